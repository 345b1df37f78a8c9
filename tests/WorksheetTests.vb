''' <summary>
''' Generates worksheets through the main window and checks the text that createWorksheet and
''' questionCell write. The checks cover numbered questions with lettered choices or answer lines,
''' each form's key, paging by form feeds, and numbering across or down the two columns. They also
''' check red marks on repeated questions and the lowest terms of ratio choices. Expected text is
''' built from pmMultiForm's arrays and from number, so the tests follow whatever questions were
''' drawn.
''' </summary>
Public Class WorksheetTests
    Inherits FormTests

    <Fact>
    Sub GenerateMakesEveryFormWithChoicesAndKey()
        Dim main = openMain()
        main.ratioToDecimal.Checked = True
        ' The second type starts at a count of 1, so 3 + 1 gives 4 questions.
        main.integerToInteger.Checked = True
        main.quesType1.Value = 3
        main.numForms.SelectedIndex = 1
        main.generateForms.PerformClick()

        Assert.Equal(2, pmMultiForm.numberOfForms)
        Assert.Equal(4, pmQuesType.totalQuestions)
        Dim worksheet As String = main.questionPreview.Text
        Dim key As String = main.answerPreview.Text
        For y As Integer = 0 To 3
            Assert.Contains(number(y) & pmMultiForm.wsQues(0)(y), worksheet)
            For z As Integer = 0 To 3
                Assert.Contains(pmGetLetter.getLetter(z) & ") " & pmMultiForm.wsAnswerPos(0)(y)(z), worksheet)
            Next
            Assert.Contains(number(y) & pmMultiForm.wsLetter(0)(y) & vbLf, key)
            ' The key's letter marks the choice that holds the answer.
            Assert.Equal(pmMultiForm.wsAns(0)(y), pmMultiForm.wsAnswerPos(0)(y)(Asc(pmMultiForm.wsLetter(0)(y)) - 65))
        Next
        ' The settings are reset by openMain, so the date line is off.
        Assert.DoesNotContain("Date:", worksheet)
        ' Four questions fit on one page, so no form feed is written.
        Assert.DoesNotContain(CStr(ChrW(12)), worksheet)
        Assert.Equal("1", main.totalPagez.Text)
        Assert.Equal("Messages", main.warnings.Text)
        ' Trailing whitespace is trimmed, as it may differ between the two boxes.
        Assert.Equal(worksheet.TrimEnd(), main.userViewQuestions.Text.TrimEnd())

        ' A count typed into the box, not picked from its list, leaves no item selected.
        main.numForms.Focus()
        main.numForms.SelectAll()
        answerDialog("Percents and Decimals", "3")
        For wait As Integer = 1 To 300
            Application.DoEvents()
            If main.numForms.Text = "3" Then Exit For
            Threading.Thread.Sleep(10)
        Next
        main.generateForms.PerformClick()
        main.preview.PerformClick()
        Assert.Equal(3, pmMultiForm.numberOfForms)
        ' The form scroll reaches as far as the number of forms.
        Assert.Equal(3D, main.pageNum.Maximum)
        Assert.True(main.saveAllButton.Enabled)
    End Sub

    <Fact>
    Sub FormScrollAndLargePreviewShowTheChosenForm()
        Dim main = openMain()
        main.ratioToPercent.Checked = True
        main.quesType2.Value = 6
        ' Index 2 gives more than two forms, so page 2 shows the middle form, index 1.
        main.numForms.SelectedIndex = 2
        main.generateForms.PerformClick()
        main.preview.PerformClick()

        main.pageNum.Value = 2
        Dim worksheet As String = main.userViewQuestions.Text
        Dim position As Integer = 0
        ' With numbering across, y = row × 2 + column, so column 0 holds y = 0, 2 and 4, and their
        ' positions must rise.
        For y As Integer = 0 To 5 Step 2
            ' Two to a row, so questions 1, 3 and 5 start their rows in order.
            Dim found As Integer = worksheet.IndexOf(number(y) & pmMultiForm.wsQues(1)(y), position)
            Assert.True(found >= position, number(y) & "of form 2 is not in place")
            position = found
        Next
        Assert.StartsWith("Key 2", main.userViewAnswers.Text)

        main.largePreview.PerformClick()
        Dim large = WindowsApplication1.My.MyProject.Forms.fLargePreview
        Assert.True(large.Visible)
        Assert.Equal(main.questionPreview.Text.TrimEnd(), large.largePreviewQuestions.Text.TrimEnd())
        Assert.Equal(main.answerPreview.Text.TrimEnd(), large.largePreviewAnswers.Text.TrimEnd())
        ' Question text in the large view keeps 12pt, unlike the 16pt heading.
        large.largePreviewQuestions.Select(large.largePreviewQuestions.Text.IndexOf(number(0)), 1)
        Assert.Equal(12.0F, large.largePreviewQuestions.SelectionFont.Size, 1)
    End Sub

    <Fact>
    Sub RatioChoicesAreInLowestTermsWhenTheKeyIs()
        ' 0.97 is 97/100 in lowest terms; choices near it over 100 are lowest terms only when odd and
        ' not a multiple of 5.
        Dim main = openMain()
        main.reduceOption.Checked = True
        pmGetAnswer.numerator = 97
        pmGetAnswer.denominator = 100
        pmGetAnswer.reduced = False
        ' The key answer comes back unreduced as 97/100; the loop then draws 200 other choices.
        Assert.Equal("97/100", pmGetAnswer.getAnswer(True, "ratio", 3))
        For choice As Integer = 1 To 200
            ' Val reads only the leading numerator, up to the slash.
            Dim numerator As Integer = Val(pmGetAnswer.getAnswer(False, "ratio", 3))
            Assert.True(numerator Mod 2 <> 0 And numerator Mod 5 <> 0, numerator & "/100 is not in lowest terms")
        Next
    End Sub

    <Fact>
    Sub FreeResponseLeavesRoomAndPutsAnswersInKey()
        Dim main = openMain()
        main.openEnded.Checked = True
        main.decimalToPercent.Checked = True
        main.quesType6.Value = 3
        main.generateForms.PerformClick()

        ' In free response questionCell writes an answer line in place of lettered choices, and
        ' the key holds wsAns rather than a letter.
        Assert.DoesNotContain("A) ", main.questionPreview.Text)
        Assert.Contains("Answer: ", main.questionPreview.Text)
        For y As Integer = 0 To 2
            Assert.Contains(number(y) & pmMultiForm.wsAns(0)(y) & vbLf, main.answerPreview.Text)
        Next
    End Sub

    <Fact>
    Sub NumberingRunsAcrossOrDownEachPage()
        Dim main = openMain()
        main.ratioToDecimal.Checked = True
        main.quesType1.Value = 5
        main.separator.Checked = True
        main.generateForms.PerformClick()
        Dim lines() As String = main.questionPreview.Text.Split(ChrW(10))
        ' Numbering across puts questions 1 and 2 on the same line, and the separator is a 75-dash
        ' line.
        Assert.Contains(lines, Function(line) line.StartsWith(" 1. ") And line.Contains(" 2. "))
        Assert.Contains(lines, Function(line) line = New String("-"c, 75))

        main.verticalNumbering.Checked = True
        main.separator.Checked = False
        main.generateForms.PerformClick()
        lines = main.questionPreview.Text.Split(ChrW(10))
        ' Numbering down with 5 questions gives rows = (5 + 1) \ 2 = 3, so the left column holds 1
        ' to 3 and the right holds 4 and 5. Row 0 then pairs 1 with 4, and row 2 holds 3 alone
        ' because index 5 is past the total.
        Assert.Contains(lines, Function(line) line.StartsWith(" 1. ") And line.Contains(" 4. "))
        Assert.Contains(lines, Function(line) line.StartsWith(" 3. ") And line.LastIndexOf(". Convert") < 5)
        Assert.DoesNotContain(lines, Function(line) line.StartsWith("---"))
        ' Every line fits 75 characters, since the left cell is padded to 38 and the right cell
        ' follows it.
        Assert.All(lines, Sub(line) Assert.True(line.Length <= 75))
    End Sub

    <Fact>
    Sub EachPageHoldsMaxProblemsAfterAFormFeed()
        Dim main = openMain()
        main.openEnded.Checked = True
        main.ratioToDecimal.Checked = True
        main.ratioToPercent.Checked = True
        ' Free response allows 20 a page, so 50 questions give pages of 20, 20 and 10, with two
        ' form feeds.
        main.quesType1.Value = 25
        main.quesType2.Value = 25
        main.maxProblems.Value = 20
        main.generateForms.PerformClick()

        Dim pages() As String = main.questionPreview.Text.Split(ChrW(12))
        Assert.Equal(3, pages.Length)
        Assert.Equal(3, pmCreateForm.totalPages)
        Assert.Equal("3", main.totalPagez.Text)
        ' Each form feed comes just before a page's first row, and numbers of 10 and above have no
        ' leading space.
        Assert.StartsWith("21. ", pages(1))
        Assert.StartsWith("41. ", pages(2))
        Assert.Contains("40. ", pages(1))
        Assert.DoesNotContain("41. ", pages(1))
    End Sub

    <Fact>
    Sub RepeatedQuestionsAreReportedAndMarkedRed()
        ' "1% of n" with n up to 10 has only ten questions, so twelve must repeat.
        Dim main = openMain()
        main.percentOfNumber.Checked = True
        main.quesType8.Value = 12
        main.generateForms.PerformClick()

        Assert.True(pmQuesType.questRepeat.Count > 0)
        Assert.StartsWith(String.Format("You have {0} repeated questions.", pmQuesType.questRepeat.Count), main.warnings.Text)
        For Each box As RichTextBox In {main.questionPreview, main.userViewQuestions}
            For y As Integer = 0 To 11
                ' IndexOf finds the first place a number appears, the same place colorText marks.
                ' Each number must be red exactly when it is in questRepeat.
                box.Select(box.Text.IndexOf(number(y)), 1)
                Assert.Equal(pmQuesType.questRepeat.Contains(number(y)), box.SelectionColor.ToArgb() = Color.Red.ToArgb())
            Next
        Next
    End Sub
End Class
