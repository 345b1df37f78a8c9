' Stand-in for printRTB of the missing "library" assembly: a RichTextBox that prints its own text.
Namespace library
    Public Class printRTB
        Inherits RichTextBox

        Private pages() As String
        Private page, lineIndex As Integer
        Private lineStart As Integer

        ''' <summary>
        ''' Prints the text inside doc's margins, each line in the font it has in the box; a form
        ''' feed (ChrW(12)) or a full page starts a new page.
        ''' </summary>
        Public Sub PrintRichTextContents(doc As PrintDocument)
            pages = Text.Split(ChrW(12))
            page = 0
            lineIndex = 0
            lineStart = 0
            AddHandler doc.PrintPage, AddressOf printPage
            doc.Print()
            RemoveHandler doc.PrintPage, AddressOf printPage
        End Sub

        Private Sub printPage(sender As Object, e As PrintPageEventArgs)
            ' Mono's printer Graphics places and sizes text in points while the page is measured in
            ' hundredths of an inch; this scale brings the text to the page's units.
            e.Graphics.ScaleTransform(0.72F, 0.72F)
            Dim y As Single = e.MarginBounds.Top
            Dim pageLines() As String = pages(page).Split(ChrW(10))
            Do While lineIndex < pageLines.Length
                Dim line As String = pageLines(lineIndex)
                Dim font As Font = lineFont(Me, lineStart, line.Length)
                Dim height As Single = font.GetHeight(e.Graphics)
                If y + height > e.MarginBounds.Bottom And y > e.MarginBounds.Top Then
                    e.HasMorePages = True
                    Return
                End If
                e.Graphics.DrawString(line, font, Brushes.Black, e.MarginBounds.Left, y)
                y += height
                lineStart += line.Length + 1
                lineIndex += 1
            Loop
            page += 1
            lineIndex = 0
            e.HasMorePages = page < pages.Length
        End Sub
    End Class

    Friend Module boxText
        ''' <summary>The font of a line's first character, or the box's font for an empty line.</summary>
        Function lineFont(box As RichTextBox, start As Integer, length As Integer) As Font
            If length = 0 Then Return box.Font
            box.Select(start, 1)
            Return If(box.SelectionFont, box.Font)
        End Function
    End Module
End Namespace
