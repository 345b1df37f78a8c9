''' <summary>
''' Maps an answer-choice position from 0 to 3 onto the letters A to D; any other position yields an
''' empty string.
''' </summary>
Module pmGetLetter
    Public Function getLetter(x As Integer) As String
        Dim letter As String = ""

        Select Case x
            Case 0
                letter = "A"
            Case 1
                letter = "B"
            Case 2
                letter = "C"
            Case 3
                letter = "D"

        End Select

        Return letter
    End Function
End Module
