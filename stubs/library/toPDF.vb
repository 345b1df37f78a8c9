' Stand-in for toPDF of the missing "library" assembly: writes a RichTextBox's text as a PDF
' through PDFsharp.
Imports PdfSharp.Drawing
Imports PdfSharp.Fonts
Imports PdfSharp.Pdf

Namespace library
    Public Class toPDF

        ''' <summary>
        ''' Writes the box's text to fileName on pages of pageWidth by pageHeight inches inside the
        ''' margins (inches), each line in the font it has in the box; a form feed (ChrW(12)) or a
        ''' full page starts a new page. title and author go into the document's information.
        ''' </summary>
        Public Sub toPDF(box As RichTextBox, marginTop As Double, marginBottom As Double, marginLeft As Double, marginRight As Double,
                         pageWidth As Double, pageHeight As Double, title As String, author As String, fileName As String)
            If GlobalFontSettings.FontResolver Is Nothing Then GlobalFontSettings.FontResolver = New fontFiles
            Dim document As New PdfDocument
            document.Info.Title = title
            document.Info.Author = author
            Dim gfx As XGraphics = Nothing
            Dim y, bottom As Double
            Dim position As Integer = 0
            Dim sections() As String = box.Text.Split(ChrW(12))
            For Each section As String In sections
                gfx = Nothing
                For Each line As String In section.Split(ChrW(10))
                    Dim font As Font = lineFont(box, position, line.Length)
                    Dim xfont As New XFont(font.Name, font.SizeInPoints, IIf(font.Bold, XFontStyleEx.Bold, XFontStyleEx.Regular))
                    Dim height As Double = xfont.GetHeight()
                    If gfx Is Nothing OrElse y + height > bottom Then
                        Dim pdfPage As PdfPage = document.AddPage()
                        pdfPage.Width = XUnit.FromInch(pageWidth)
                        pdfPage.Height = XUnit.FromInch(pageHeight)
                        gfx = XGraphics.FromPdfPage(pdfPage)
                        y = XUnit.FromInch(marginTop).Point
                        bottom = XUnit.FromInch(pageHeight - marginBottom).Point
                    End If
                    If line <> "" Then gfx.DrawString(line, xfont, XBrushes.Black, XUnit.FromInch(marginLeft).Point, y, XStringFormats.TopLeft)
                    y += height
                    position += line.Length + 1
                Next
            Next
            document.Save(fileName)
        End Sub

        ''' <summary>Hands PDFsharp the machine's TrueType monospace font (DejaVu Sans Mono), found by fontconfig.</summary>
        Private Class fontFiles
            Implements IFontResolver

            Public Function ResolveTypeface(familyName As String, bold As Boolean, italic As Boolean) As FontResolverInfo Implements IFontResolver.ResolveTypeface
                Return New FontResolverInfo(IIf(bold, "DejaVu Sans Mono:style=Bold", "DejaVu Sans Mono:style=Book"))
            End Function

            Public Function GetFont(faceName As String) As Byte() Implements IFontResolver.GetFont
                Dim match As New Diagnostics.ProcessStartInfo("fc-match", "-f %{file} """ & faceName & """")
                match.UseShellExecute = False
                match.RedirectStandardOutput = True
                Using fcMatch As Diagnostics.Process = Diagnostics.Process.Start(match)
                    Dim file As String = fcMatch.StandardOutput.ReadToEnd()
                    fcMatch.WaitForExit()
                    Return System.IO.File.ReadAllBytes(file)
                End Using
            End Function
        End Class
    End Class
End Namespace
