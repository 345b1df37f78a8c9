Imports System.Reflection
Imports Microsoft.VisualBasic.ApplicationServices

Public Class MainWindowTests
    Inherits FormTests

    <Fact>
    Sub StartOpensMainWindowWithLastRunSettings()
        ' closeForms puts the settings back to their defaults; Save and then Reload make the form
        ' read the chosen values back from storage, as on a new start.
        closeForms()
        Dim settings = WindowsApplication1.My.MySettings.Default
        settings.keepChoice = True
        settings.keepRatio = CheckState.Checked
        settings.keepReduce = CheckState.Checked
        settings.checkStatus = CheckState.Checked
        settings.Save()
        settings.Reload()

        Dim app As New WindowsApplication1.My.MyApplication
        ' OnCreateMainForm and MainForm are non-public members of WindowsFormsApplicationBase, so
        ' reflection is used to build the main form as the application's start does without
        ' calling Run.
        GetType(WindowsFormsApplicationBase).GetMethod("OnCreateMainForm", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(app, Nothing)
        Dim main As fPreview = GetType(WindowsFormsApplicationBase).GetProperty("MainForm", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(app)
        main.Show()

        ' keepChoice True leaves free response chosen, which is why the problem maximum is 30 and
        ' not 14.
        Assert.True(main.openEnded.Checked)
        Assert.False(main.multChoice.Checked)
        Assert.Equal(30D, main.maxProblems.Maximum)
        Assert.True(main.ratioAbove1.Checked)
        Assert.True(main.reduceOption.Checked)
        ' checkStatus checked turns hints on, and a checked hints box switches the tips off and
        ' offers to turn them on.
        Assert.True(main.hints.Checked)
        Assert.Equal("Turn on mouse tips.", main.hints.Text)
        Assert.False(main.ToolTip1.Active)
        Assert.NotNull(main.ratioAbove1.BackgroundImage)
        Assert.True(main.ToolStrip1.Visible And main.Panel1.Visible And main.Panel2.Visible)
    End Sub

    <Fact>
    Sub CheckedTypeCountsFromOneAndTotalStopsAt99()
        Dim main = openMain()
        ' Nothing can be generated until a question type is checked.
        Assert.False(main.generateForms.Enabled)
        main.ratioToDecimal.Checked = True
        Assert.True(main.quesType1.Enabled)
        ' Checking a type enables its count at 1, so the total and the page count both become 1.
        Assert.Equal(1D, main.quesType1.Value)
        Assert.Equal("1", main.total.Text)
        Assert.Equal("1", main.totalPagez.Text)
        Assert.True(main.generateForms.Enabled)

        main.ratioToPercent.Checked = True
        main.decimalToRatio.Checked = True
        main.percentToRatio.Checked = True
        main.quesType1.Value = 25
        main.quesType2.Value = 25
        main.quesType3.Value = 25
        main.quesType4.Value = 24
        Assert.Equal("99", main.total.Text)
        ' 25 + 25 + 25 + 24 = 99 questions at 14 a page take 8 pages, since 7 pages hold 98.
        Assert.Equal("8", main.totalPagez.Text)
        Assert.StartsWith("The maximum number of questions is 99.", main.warnings.Text)
        ' At the 99 limit, types that are not checked are disabled.
        Assert.False(main.integerToInteger.Enabled)

        main.quesType4.Value = 25
        ' 25 would bring the total to 100, so the count stays at 24.
        Assert.Equal(24D, main.quesType4.Value)
        Assert.Equal("99", main.total.Text)

        For Each type In {main.ratioToDecimal, main.ratioToPercent, main.decimalToRatio, main.percentToRatio}
            type.Checked = False
        Next
        ' Unchecking every type brings back the empty state, with no total, no pages, no message
        ' and no generate button.
        Assert.Equal("0", main.total.Text)
        Assert.Equal("0", main.totalPagez.Text)
        Assert.Equal("Messages.", main.warnings.Text)
        Assert.False(main.quesType1.Enabled)
        Assert.False(main.generateForms.Enabled)
    End Sub

    <Fact>
    Sub ClearEmptiesPreviewsAndSwitchesOutputOff()
        Dim main = openMain()
        main.ratioToDecimal.Checked = True
        ' Index 1 makes two forms, so the form scroll and Save All have something to show.
        main.numForms.SelectedIndex = 1
        main.generateForms.PerformClick()
        main.preview.PerformClick()
        Assert.True(main.saveAllButton.Enabled)

        main.clear.PerformClick()
        ' The three texts are joined so that one check covers all of them.
        Assert.Equal("", main.userViewQuestions.Text & main.userViewAnswers.Text & main.questionPreview.Text)
        Assert.Equal("", WindowsApplication1.My.MyProject.Forms.fLargePreview.largePreviewQuestions.Text)
        Assert.False(main.userViewQuestions.Visible Or main.panelPreview.Visible Or main.largePreview.Visible)
        Assert.Equal(0, main.numForms.SelectedIndex)
        Assert.False(main.printFile.Enabled Or main.saveOneOnly.Enabled Or main.saveAllButton.Enabled Or main.clear.Enabled)
        Assert.Equal("Preview", main.preview.Text)
    End Sub

    <Fact>
    Sub ProblemsPerPageFollowTheChoiceAndStayEven()
        Dim main = openMain()
        ' Multiple choice, the default, allows at most 14 problems a page.
        Assert.Equal(14D, main.maxProblems.Maximum)
        main.numForms.SelectedIndex = 2
        Assert.True(main.toggleQuestions.Checked And main.toggleAnswers.Checked)

        main.openEnded.Checked = True
        Assert.Equal(30D, main.maxProblems.Maximum)
        Assert.Equal(30D, main.maxProblems.Value)
        Assert.False(main.toggleAnswers.Enabled Or main.toggleAnswers.Checked)

        ' Odd values move on to the next even value in the direction of the step: 30 down to 29
        ' gives 28, 28 down to 27 gives 26, and 26 up to 27 gives 28. An even count fills each
        ' two-question row that createWorksheet lays out.
        main.maxProblems.Value = 29
        Assert.Equal(28D, main.maxProblems.Value)
        main.maxProblems.Value = 27
        Assert.Equal(26D, main.maxProblems.Value)
        main.maxProblems.Value = 27
        Assert.Equal(28D, main.maxProblems.Value)

        main.multChoice.Checked = True
        ' Going back to multiple choice lowers both the maximum and the value to 14.
        Assert.Equal(14D, main.maxProblems.Maximum)
        Assert.Equal(14D, main.maxProblems.Value)
    End Sub

    <Fact>
    Sub TipsFollowTheValues()
        Dim main = openMain()
        main.numerator.Value = 15
        ' The tips are rebuilt from the current values whenever one of them changes.
        Assert.Equal("15/10 = 1.5", main.ToolTip1.GetToolTip(main.ratioToDecimal))
        main.decimalPlaces.Value = 3
        Assert.Equal("15/10 = 150.0%", main.ToolTip1.GetToolTip(main.ratioToPercent))

        main.percentOfNumber.Checked = True
        Assert.True(main.percentOption.Enabled And main.maxNumber.Enabled And main.percentOnly.Checked)
        main.percentOption.Value = 20
        Assert.Equal("What is 20% of 10?", main.ToolTip1.GetToolTip(main.percentOfNumber))

        ' Checking hints turns the tips off and unchecking turns them back on, which is the
        ' reverse of the box's wording.
        main.hints.Checked = True
        Assert.False(main.ToolTip1.Active)
        Assert.Equal("Turn on mouse tips.", main.hints.Text)
        main.hints.Checked = False
        Assert.True(main.ToolTip1.Active)
    End Sub
End Class
