''' <summary>
''' Drives the header dialog from the main window as a user would and checks where each entry lands.
''' It adds a standard, which goes to standards.txt on the Desktop of a fresh home folder and into
''' the dialog's list, and then picks it as the title. After filling the instructions and the date
''' line and pressing ok, the shown worksheet is rebuilt with that header and a bold title. Closing
''' keeps title, text and standards in the settings, so a reopened dialog lists the standard again.
''' </summary>
Public Class HeaderTests
    Inherits FormTests

    <Fact>
    Sub HeaderAddsStandardsAndOkRebuildsTheShownForm()
        Dim settings = WindowsApplication1.My.MySettings.Default
        ' userprofile is pointed at a new temporary folder, so standards.txt is read back from
        ' that folder's Desktop.
        Dim home As String = newFolder()
        IO.Directory.CreateDirectory(IO.Path.Combine(home, "Desktop"))
        Environment.SetEnvironmentVariable("userprofile", home)
        Dim main = openMain()
        main.ratioToDecimal.Checked = True
        ' A form is generated first, so ok has a shown worksheet to rebuild.
        main.generateForms.PerformClick()
        main.createHeader.PerformClick()
        Dim header = WindowsApplication1.My.MyProject.Forms.fHeader
        Assert.True(header.Visible)

        header.newStandard.Text = "7.RP.3"
        header.addStandard.PerformClick()
        Assert.Equal("7.RP.3", IO.File.ReadAllLines(IO.Path.Combine(home, "Desktop", "standards.txt")).Last())
        Assert.Contains("7.RP.3", header.stateStandards.Items.Cast(Of String))
        Assert.Equal("Type here to add.", header.newStandard.Text)

        header.title.Text = ""
        header.stateStandards.SelectedItem = "7.RP.3"
        ' Picking a standard while the title is empty makes the standard the title.
        Assert.Equal("7.RP.3", header.title.Text)
        Assert.Equal("44", header.titleCount.Text)
        header.instructions.Text = "Show your work."
        Assert.Equal("60", header.instructionCount.Text)
        header.DandP.Checked = True
        header.ok.PerformClick()

        Assert.False(header.Visible)
        Assert.StartsWith("7.RP.3" & vbLf & "Name: ", main.questionPreview.Text)
        Assert.Contains(vbLf & "Date: ", main.questionPreview.Text)
        Assert.Contains(vbLf & "Show your work." & vbLf, main.questionPreview.Text)
        Assert.StartsWith("7.RP.3", main.userViewQuestions.Text)
        ' createWorksheet sets the title's span in 16pt bold, and the first six characters are
        ' exactly "7.RP.3".
        main.questionPreview.Select(0, 6)
        Assert.True(main.questionPreview.SelectionFont.Bold)

        header.Close()
        ' These values are read after Close, since closing the dialog is what the test expects to
        ' store them.
        Assert.Equal("7.RP.3", settings.keepTitle)
        Assert.Equal("Show your work.", settings.keepText)
        Assert.Contains("7.RP.3", settings.comboBoxCollection.Cast(Of String))

        ' My.Forms makes a new instance when the closed form is asked for, so this is a fresh
        ' dialog filled from the settings.
        header = WindowsApplication1.My.MyProject.Forms.fHeader
        header.Show()
        Assert.Contains("7.RP.3", header.stateStandards.Items.Cast(Of String))
        header.clear.PerformClick()
        Assert.Equal("", header.title.Text)

        ' A standard longer than the title cuts the title so that the two make 30 characters.
        header.title.Text = "Quiz"
        header.newStandard.Text = "Percents, decimals and ratio"
        header.addStandard.PerformClick()
        header.stateStandards.SelectedItem = "Percents, decimals and ratio"
        ' The standard is 28 characters long, so only "Q" and one space of the title are left to
        ' make 30.
        Assert.Equal("Q Percents, decimals and ratio", header.title.Text)
    End Sub
End Class
