Module pmSaveFile
    Private saveFile As New SaveFileDialog
    Private pdfClass As New library.toPDF
    Private wsName As String
    Private tempName As String
    ''' <summary>
    ''' saveType 1 saves only the page shown; any other value saves every page, counting down from
    ''' pageNum.Maximum to 1.
    ''' </summary>
    Sub save(saveType As Integer)
        Dim i As Integer
        Dim page As Object
        With fPreview
            saveFile.Filter = "Print Document File (*.pdf)|*.pdf|File (*)|*|All Files (*.*)|*.*"
            saveFile.InitialDirectory = (Environ("userprofile") & "\Desktop")
            i = IIf(saveType = 1, .pageNum.Value, .pageNum.Maximum)
            If saveFile.ShowDialog() = Windows.Forms.DialogResult.OK And saveFile.FileName <> "" Then
                ' Nothing is saved when a file it would write already exists: for this form, FileName
                ' plus ".pdf" (the dialog asks before FileName itself is replaced); for every form,
                ' "<name> 1.pdf", which each such save writes.
                If Not System.IO.File.Exists(IIf(saveType = 1, saveFile.FileName, System.IO.Path.ChangeExtension(saveFile.FileName, Nothing) & " 1") & ".pdf") Then
                    For page = i To IIf(saveType = 1, .pageNum.Value, 1) Step -1
                        .saveAllButton.Enabled = False
                        .saveOneOnly.Enabled = False
                        .Cursor = Cursors.WaitCursor

                        .questionPreview.Clear()
                        .answerPreview.Clear()
                        ' Pages are numbered from 1 and worksheets from 0.
                        pmCreateForm.createWorksheet(page - 1)
                        ' Answers go after the questions, so one PDF holds both.
                        .questionPreview.AppendText(.answerPreview.Text)
                        'create name for each worksheet if more than one
                        tempName = LTrim(System.IO.Path.ChangeExtension(saveFile.FileName, Nothing))
                        wsName = If(saveType = 1, tempName & ".pdf", (tempName & " ") & page & ".pdf")

                        pdfClass.toPDF(.questionPreview, 0.5, 0.5, 0.5, 0.5, 8.5, 11, "", "", wsName)
                        .saveAllButton.Enabled = IIf(Val(.numForms.Text) > 1, True, False)
                        .saveOneOnly.Enabled = True
                    Next
                End If
            End If
            .questionPreview.Clear()
            .answerPreview.Clear()

            .generateForms.Enabled = False

            ' Rebuilds the page shown, since saving left the preview holding the last page
            ' written.
            pmCreateForm.createWorksheet(.pageNum.Value - 1)

            .generateForms.Enabled = True

            .Cursor = Cursors.Default
        End With
    End Sub
End Module
