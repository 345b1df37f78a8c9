''' <summary>
''' Checks that printing, saving the shown form and saving all forms each give a PDF whose text,
''' read back with pdftotext, holds every question and key line of the right form over more than one
''' page. A print job is found as a new PDF in the PDF folder under the user profile, which the test
''' polls.
''' </summary>
Public Class OutputTests
    Inherits FormTests

    ''' <summary>Two forms of 16 questions, more than the 14 a page holds, shown in the preview.</summary>
    Private Function generated() As fPreview
        Dim main = openMain()
        main.ratioToDecimal.Checked = True
        ' Sixteen questions at the default 14 a page need two worksheet pages, and index 1 makes
        ' two forms.
        main.quesType1.Value = 16
        main.numForms.SelectedIndex = 1
        main.generateForms.PerformClick()
        main.preview.PerformClick()
        Return main
    End Function

    Private Sub assertFormInPdf(text As String, form As Integer)
        For y As Integer = 0 To 15
            Assert.Contains(number(y) & pmMultiForm.wsQues(form)(y), text)
            ' Generation is in multiple choice, so each key line is the number followed by the
            ' letter.
            Assert.Contains(number(y) & pmMultiForm.wsLetter(form)(y), text)
        Next
        Assert.Contains("Key " & form + 1, text)
        ' pdftotext ends every page with a form feed, so more than two pieces means at least two
        ' pages.
        Assert.True(text.Split(ChrW(12)).Length > 2, "16 questions take two pages")
    End Sub

    <Fact>
    Sub PrintSendsFormAndKeyToThePrinter()
        Dim main = generated()
        Dim printed As String = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")
        ' The files already present are noted, so that only a new file counts as this job.
        Dim before As New List(Of String)(If(IO.Directory.Exists(printed), IO.Directory.GetFiles(printed), {}))
        Dim worksheet As String = main.questionPreview.Text

        ' The dialog answerer is started before the click, because the click does not return while
        ' the modal Print dialog is open.
        answerDialog("Print")
        main.printFile.PerformClick()
        Assert.Equal(worksheet, main.questionPreview.Text)
        Assert.True(main.printFile.Enabled)

        Dim job As String = Nothing
        ' The test waits up to 300 × 100 ms = 30 s, and keeps waiting until the file's text can be
        ' read, since a job's file may be there before it is complete.
        For wait As Integer = 1 To 300
            If IO.Directory.Exists(printed) Then job = IO.Directory.GetFiles(printed, "*.pdf").FirstOrDefault(Function(file) Not before.Contains(file))
            If job IsNot Nothing AndAlso readPdf("pdftotext", job) <> "" Then Exit For
            Threading.Thread.Sleep(100)
        Next
        assertFormInPdf(readPdf("pdftotext", job), 0)
    End Sub

    <Fact>
    Sub SaveOnlyWritesTheShownFormAsPdf()
        Dim main = generated()
        ' Page 2 of the form scroll shows the second form, so index 1 is expected in the PDF.
        main.pageNum.Value = 2
        Dim name As String = IO.Path.Combine(newFolder(), "unit test")
        answerDialog("Save As", name)
        main.saveOneOnly.PerformClick()

        Dim file As String = name & ".pdf"
        Assert.True(IO.File.Exists(file))
        assertFormInPdf(readPdf("pdftotext", file), 1)
        ' Letter paper is 8.5 × 11 inches, or 612 × 792 points at 72 points to the inch.
        Assert.Contains("612 x 792 pts (letter)", readPdf("pdfinfo", file))
        Assert.True(main.saveOneOnly.Enabled And main.saveAllButton.Enabled)
    End Sub

    <Fact>
    Sub SaveAllWritesEveryFormUnderItsNumber()
        Dim main = generated()
        Dim name As String = IO.Path.Combine(newFolder(), "quiz")
        answerDialog("Save As", name)
        main.saveAllButton.PerformClick()

        ' Each form is saved under the name with its 1-based number added.
        assertFormInPdf(readPdf("pdftotext", name & " 1.pdf"), 0)
        assertFormInPdf(readPdf("pdftotext", name & " 2.pdf"), 1)
        Assert.True(main.saveAllButton.Enabled)
        ' No other file is written beside the two forms.
        Assert.Equal(2, IO.Directory.GetFiles(IO.Path.GetDirectoryName(name)).Length)

        ' Forms saved before under the same name are not written over.
        IO.File.WriteAllText(name & " 1.pdf", "kept")
        answerDialog("Save As", name)
        main.saveAllButton.PerformClick()
        Assert.Equal("kept", IO.File.ReadAllText(name & " 1.pdf"))
    End Sub
End Class
