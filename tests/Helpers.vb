<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Opens the program's own main window afresh, answers its modal dialogs as a user would, and
''' reads what the worksheets hold.
''' </summary>
Module Helpers

    Function openMain() As fPreview
        ' As at the program's start, no questions are left from an earlier run.
        pmQuesType.totalQuestions = 0
        pmQuesType.questRepeat.Clear()
        closeForms()
        Dim main As fPreview = WindowsApplication1.My.MyProject.Forms.fPreview
        main.Show()
        Return main
    End Function

    ''' <summary>
    ''' Disposes the forms while their fonts are alive (left to the finalizers, Mono's text boxes
    ''' may reach fonts already finalized and end the run), and puts the settings the forms are
    ''' bound to back to their defaults.
    ''' </summary>
    Sub closeForms()
        WindowsApplication1.My.MyProject.Forms.fPreview = Nothing
        WindowsApplication1.My.MyProject.Forms.fHeader = Nothing
        WindowsApplication1.My.MyProject.Forms.fLargePreview = Nothing
        WindowsApplication1.My.MySettings.Default.Reset()
    End Sub

    ''' <summary>
    ''' Waits in the background for the visible window named title, focuses it, types text (if
    ''' any) and presses Return, as a user answering the dialog.
    ''' </summary>
    Sub answerDialog(title As String, Optional text As String = "")
        Dim typing As String = IIf(text = "", "", " type '" & text & "'")
        Process.Start("sh", "-c ""xdotool search --sync --onlyvisible --name '^" & title & "$' windowfocus --sync" & typing & " && xdotool key Return""")
    End Sub

    ''' <summary>The number the worksheet writes before question y (0-based).</summary>
    Function number(y As Integer) As String
        Return IIf(y + 1 < 10, " " & (y + 1) & ". ", (y + 1) & ". ")
    End Function

    ''' <summary>A new empty folder under the temporary folder.</summary>
    Function newFolder() As String
        Dim folder As String = IO.Path.Combine(IO.Path.GetTempPath(), "worksheets" & Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(folder)
        Return folder
    End Function

    ''' <summary>What a poppler tool prints of a PDF: pdftotext gives its text, pages separated by form feeds.</summary>
    Function readPdf(tool As String, file As String) As String
        Dim info As New ProcessStartInfo(tool, """" & file & """ " & IIf(tool = "pdftotext", "-layout -", "")) With {.UseShellExecute = False, .RedirectStandardOutput = True}
        Using reader As Process = Process.Start(info)
            Return reader.StandardOutput.ReadToEnd()
        End Using
    End Function
End Module

''' <summary>Tests of the program's windows: each closes them when it ends.</summary>
Public MustInherit Class FormTests
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        closeForms()
    End Sub
End Class
