''' <summary>
''' Shows on fPreview.warnings either a count of repeated questions followed by hints, or the
''' default "Messages" text, based on questRepeat as filled by pmQuesType.questionType. Each hint is
''' appended only when its group of question types accounts for the whole number in the total field,
''' and some hints also need counts above fixed thresholds.
''' </summary>
Module pmWarnings
    Sub warning()
        If pmQuesType.questRepeat.Count > 0 Then
            ' The noun matches the count: 1 gives "You have 1 repeated question.", 3 gives "You
            ' have 3 repeated questions."
            Dim questWord As String = IIf(pmQuesType.questRepeat.Count = 1, " question.", " questions.")
            Dim Text As String
            With fPreview
                .warnings.Text = String.Format("You have {0} repeated" & questWord, pmQuesType.questRepeat.Count) & vbCrLf
                If (.ratioToDecimal.Checked Or .ratioToPercent.Checked) And (Val(.total.Text) = .quesType1.Value + .quesType2.Value) Then
                    ' Both ratio hints test only the type 1 count. The first needs more than 25
                    ' with reduceOption checked; the second needs more than 35 with reduceOption
                    ' and ratioAbove1 both unchecked, so at most one of them applies.
                    If .reduceOption.Checked And .quesType1.Value > 25 Then
                        Text = "Try un-checking the reduce ratio box above or increasing" & vbCrLf & _
                               " the value(s) of the numerator and/or denominator.  Checking" & vbCrLf & _
                               " the 'Include ratios above 1' box may also help."
                        .warnings.Text &= Text
                    End If
                    If Not .reduceOption.Checked And Not .ratioAbove1.Checked And .quesType1.Value > 35 Then
                        Text = "Consider increasing the maximum value(s) for the numerator" & vbCrLf & _
                               " and/or denominator.  You could also try checking" & vbCrLf & _
                               " the 'Include ratios above 1' box."
                        .warnings.Text &= Text
                    End If
                End If

                ' Needs ratioAbove1 unchecked and more than 10 questions of type 3 or type 4,
                ' besides types 3 and 4 making up the whole total.
                If (.decimalToRatio.Checked Or .percentToRatio.Checked) And Not .ratioAbove1.Checked And _
                    (.quesType3.Value > 10 Or .quesType4.Value > 10) And (Val(.total.Text) = .quesType3.Value + .quesType4.Value) Then
                    Text = "Try including ratios above 1 or increasing the number of places to round" & vbCrLf & _
                           " to increase the number of question possibilities."
                    .warnings.Text &= Text
                End If

                If (.decimalToPercent.Checked Or .percentToDecimal.Checked) And (Val(.total.Text) = .quesType5.Value + .quesType6.Value) Then
                    Text = "Try including ratios greater than 1 and/or" & vbCrLf & _
                           " increasing the values for the numerator and denominator."
                    .warnings.Text &= Text
                End If

                If .integerToInteger.Checked And Val(.total.Text) = .questype7.Value Then
                    Text = "Try increasing the value of the numerator (1st number)" & vbCrLf & _
                           " and/or the denominator (2nd number)."
                    .warnings.Text &= Text
                End If

                If .percentOfNumber.Checked And Val(.total.Text) = .quesType8.Value Then
                    Text = "Consider increasing the maximum number to take the percent" & vbCrLf & _
                           " of or check the max percent option."
                    .warnings.Text &= Text
                End If
            End With
        Else
            ' With no repeats the box is reset to this text, which replaces any earlier warning.
            fPreview.warnings.Text = "Messages"
        End If
    End Sub
End Module
