Module pmGetLetter
    ''' <summary>
    ''' Maps a choice position 0 to 3 to letters A to D; any other value gives an empty string.
    ''' </summary>
    Public Function getLetter(x As Integer) As String
        Dim image As String = ""

        Select Case x
            Case 0
                image = "A"
            Case 1
                image = "B"
            Case 2
                image = "C"
            Case 3
                image = "D"

        End Select

        Return image
    End Function
End Module
