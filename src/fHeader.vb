Public Class fHeader
    Public dummyTitle As String
    Public overlength As Integer
    Private Sub clear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles clear.Click
        newStandard.Text = "Type here to add."
        title.Text = ""

    End Sub

    Private Sub ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ok.Click
        If fPreview.userViewQuestions.TextLength > 0 Then
            fPreview.questionPreview.Clear()
            fPreview.answerPreview.Clear()
            createWorksheet(fPreview.pageNum.Value - 1)
            fPreview.createView()

        End If
        ' The form is hidden, not closed, so FormClosed does not run; standards added this session
        ' reach settings only there.
        Me.Hide()
        My.Settings.Save()
    End Sub

    Private Sub stateStandards_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles stateStandards.SelectedIndexChanged
        'All of this nonsense is a function to allow you to add onto a pre-existing title.
        'If there is nothing in the title box, then the combobox text goes in the box.
        If (title.Text = "") Then
            title.Text = stateStandards.SelectedItem
        Else
            'Otherwise, the title text gets put in a dummy variable and the title box is cleared.
            dummyTitle = title.Text
            title.Text = ""
            ' With a 25-character title and a 10-character standard, 35 exceeds 30, so overlength
            ' is 25 + 10 - 30 = 5; at 30 or under it is 0.
            overlength = IIf(Len(dummyTitle) + Len(stateStandards.Text) > 30, Len(dummyTitle) + Len(stateStandards.Text) - 30, 0)
            'Everything below just modifies the title box.
            If overlength > 0 Then
                ' Cuts overlength characters, and one more for the space, from the old title's end,
                ' so the three make 30; none of the title is left when the standard fills 30.
                title.Text = dummyTitle.Remove(Math.Max(Len(dummyTitle) - overlength - 1, 0)) & " " & stateStandards.Text
            Else
                title.Text = dummyTitle & " " & stateStandards.SelectedItem
            End If
        End If
    End Sub

    Private Sub header_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim items As String
        'restore user saved settings to the combolist
        For Each items In My.Settings.comboBoxCollection

            stateStandards.Items.Add(items)
        Next
    End Sub

    Private Sub fHeader_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        My.Settings.keepText = instructions.Text
        My.Settings.keepTitle = title.Text
        ' Clearing first makes the saved list match the combo box, so removed standards are
        ' dropped and none are doubled.
        My.Settings.comboBoxCollection.Clear()
        For Each item As String In stateStandards.Items
            My.Settings.comboBoxCollection.Add(item)
        Next
        My.Settings.Save()
    End Sub

    Private Sub addStandard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles addStandard.Click
        ' An empty box and the placeholder text are refused.
        If newStandard.Text = "" Or newStandard.Text = "Type here to add." Then
            MsgBox("You need to enter a standard.")
            newStandard.Focus()

        Else
            Using writer As New System.IO.StreamWriter(Environ("userprofile") & "\Desktop\standards.txt", True)
                writer.WriteLine(newStandard.Text)

            End Using
            stateStandards.Items.Add(newStandard.Text)
            stateStandards.Refresh()
            newStandard.Text = "Type here to add."
        End If
    End Sub

    Private Sub RemoveStandardToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RemoveStandardToolStripMenuItem.Click
        If stateStandards.Items.Count <> 1 Then
            If MsgBox("Are you sure you want to delete this standard?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                ' With no selection nothing is removed, but the title is still cleared.
                If stateStandards.SelectedIndex >= 0 Then
                    stateStandards.Items.RemoveAt(stateStandards.SelectedIndex)
                End If
                stateStandards.Refresh()
                title.Text = ""
            End If
        Else
            MsgBox("You must have one standard/title in the box.")
        End If
    End Sub

    Private Sub newStandard_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles newStandard.Click
        newStandard.Clear()
    End Sub
    Private Sub instructions_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles instructions.TextChanged
        ' Shows the characters left; with MaxLength 75, 20 typed shows 55.
        instructionCount.Text = instructions.MaxLength - Len(instructions.Text)
    End Sub

    Private Sub title_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles title.TextChanged
        titleCount.Text = title.MaxLength - Len(title.Text)
    End Sub
End Class
