Module pmCreateForm
    ''' <summary>
    ''' The number of pages the last form built took.
    ''' </summary>
    Public totalPages As Integer
    ' Half of the 75-character line that fits letter paper at 12pt with half-inch margins.
    Const columnWidth As Integer = 38

    ''' <summary>
    ''' Appends form number form (0-based) of the arrays multiForm built to questionPreview, and its
    ''' key to answerPreview. Each page holds maxProblems questions, two to a row, and starts after a
    ''' form feed; the header from fHeader goes on the first page.
    ''' </summary>
    Sub createWorksheet(form As Integer)
        Dim first, rows, row, y As Integer
        Dim rowLines(), cell() As String
        Dim titleStart, keyStart As Integer
        With fPreview
            titleStart = .questionPreview.TextLength
            .questionPreview.AppendText(fHeader.title.Text & vbLf)
            .questionPreview.AppendText("Name: ______________________________" & vbLf)
            If fHeader.DandP.Checked Then .questionPreview.AppendText("Date: ______________  Period: ______" & vbLf)
            If fHeader.instructions.Text <> "" Then .questionPreview.AppendText(fHeader.instructions.Text & vbLf)
            .questionPreview.AppendText(vbLf)

            totalPages = 0
            For first = 0 To totalQuestions - 1 Step .maxProblems.Value
                If first > 0 Then .questionPreview.AppendText(ChrW(12))
                totalPages += 1
                ' Rows on this page; the last page may hold fewer questions.
                rows = (Math.Min(.maxProblems.Value, totalQuestions - first) + 1) \ 2
                For row = 0 To rows - 1
                    rowLines = New String() {"", "", "", "", ""}
                    For column As Integer = 0 To 1
                        ' Vertical numbering runs down the left column of the page, then down the
                        ' right; horizontal runs across each row.
                        y = first + IIf(.verticalNumbering.Checked, column * rows + row, row * 2 + column)
                        If y < totalQuestions Then
                            cell = questionCell(form, y)
                            For l As Integer = 0 To cell.Length - 1
                                rowLines(l) = IIf(column = 0, cell(l).PadRight(columnWidth), rowLines(l) & cell(l))
                            Next
                        End If
                    Next
                    For Each line As String In rowLines
                        If line <> "" Then .questionPreview.AppendText(line.TrimEnd() & vbLf)
                    Next
                    .questionPreview.AppendText(IIf(.separator.Checked, New String("-"c, 75), "") & vbLf)
                Next
            Next

            keyStart = .answerPreview.TextLength
            .answerPreview.AppendText("Key " & form + 1 & vbLf)
            For y = 0 To totalQuestions - 1
                .answerPreview.AppendText(number(y) & IIf(.multChoice.Checked, wsLetter(form)(y), wsAns(form)(y)) & vbLf)
            Next

            ' The headings are set in 16pt bold once all text is in, so no text after them takes
            ' their font.
            .questionPreview.Select(titleStart, Len(fHeader.title.Text))
            .questionPreview.SelectionFont = New Font(.questionPreview.Font.Name, 16, FontStyle.Bold)
            .answerPreview.Select(keyStart, Len("Key " & form + 1))
            .answerPreview.SelectionFont = New Font(.answerPreview.Font.Name, 16, FontStyle.Bold)
            .questionPreview.Select(0, 0)
        End With
    End Sub

    ''' <summary>
    ''' The lines of question y: its number and text, then its four choices (multiple choice) or a
    ''' line to write the answer on (free response).
    ''' </summary>
    Private Function questionCell(form As Integer, y As Integer) As String()
        Dim cell() As String = {number(y) & wsQues(form)(y), "    Answer: ____________"}
        If fPreview.multChoice.Checked Then
            ReDim Preserve cell(4)
            For z As Integer = 0 To 3
                cell(z + 1) = "    " & getLetter(z) & ") " & wsAnswerPos(form)(y)(z)
            Next
        End If
        Return cell
    End Function

    ''' <summary>
    ''' The number written before question y (0-based), also the form questRepeat keeps: " 3. ",
    ''' "12. ".
    ''' </summary>
    Function number(y As Integer) As String
        Return IIf(y + 1 < 10, " " & (y + 1) & ". ", (y + 1) & ". ")
    End Function

    ''' <summary>
    ''' Marks each repeated question's number from questRepeat in red in the worksheet and its
    ''' small view.
    ''' </summary>
    Sub colorText()
        With fPreview
            For Each box As RichTextBox In New RichTextBox() {.questionPreview, .userViewQuestions}
                For Each repeat As String In questRepeat
                    Dim at As Integer = box.Text.IndexOf(repeat)
                    If at >= 0 Then
                        box.Select(at, Len(repeat))
                        box.SelectionColor = Color.Red
                    End If
                Next
                box.Select(0, 0)
            Next
        End With
    End Sub
End Module
