''' <summary>
''' Drives a worksheet-building window. Each problem-type check box is paired with a NumericUpDown
''' count, and those counts are summed into total. total's TextChanged handler enables or disables
''' generation, caps the number of types and estimates the page count. Generate empties the shared
''' collections and previews, then calls questionType, colorText when questRepeat has entries,
''' warning and createView. createView copies the RTF in questionPreview and answerPreview into the
''' large preview form and into two small views with scaled-down fonts. Changing pageNum rebuilds a
''' single page through createWorksheet, and print and save reuse questionPreview.
''' </summary>
Public Class fPreview

    ''' <summary>
    ''' place holds the last rounding places; lastNumber holds the previous problems-per-page value.
    ''' </summary>
    Dim place As Integer
    ''' <summary>
    ''' maxProblems_ValueChanged compares against lastNumber to tell whether the user stepped up or
    ''' down. It starts at 0.
    ''' </summary>
    Dim lastNumber As Integer

    ''' <summary>
    ''' The button stays disabled for the whole run and is re-enabled at the end, so a second click
    ''' cannot start a run inside this one.
    ''' </summary>
    Private Sub generateForms_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles generateForms.Click
        generateForms.Enabled = False
        preview.Enabled = True
        ' Val reads the leading number of the text, so "3" lets pageNum go up to 3. Non-numeric
        ' text gives 0.
        pageNum.Maximum = Val(numForms.Text)

        ' These collections are emptied first so that questionType starts from nothing left over
        ' by an earlier run.
        questRepeat.Clear()
        questList.Clear()
        cbQuestype.Clear()
        cbQuestnum.Clear()
        clear.Enabled = True
        questionPreview.Clear()
        answerPreview.Clear()
        tempQuestList.Clear()
        ProgressBar1.Show()
        questionType()

        ' questionType has filled cbQuestype by this point. If it is still empty, only a message
        ' is shown, and the method still goes on to warning and createView.
        If cbQuestype.Count = 0 Then MsgBox("You must choose a type of problem.")
        If questRepeat.Count > 0 Then
            Call colorText()
        End If

        warning()
        Call createView()
        ' Replaces the estimate written by total_TextChanged with the totalPages value set during
        ' generation.
        totalPagez.Text = totalPages
        ProgressBar1.Value = 0

        ProgressBar1.Hide()
        generateForms.Enabled = True

    End Sub
    Private Sub fPreview_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Multiple choice allows 14 problems per page and other modes allow 30. Both are even, so
        ' maxProblems_ValueChanged leaves the value as set.
        maxProblems.Maximum = IIf(multChoice.Checked = True, 14, 30)
        maxProblems.Value = maxProblems.Maximum

        ' The wording is inverted because a checked hints box means tooltips are off, matching
        ' hints_CheckedChanged.
        hints.Text = IIf(hints.Checked = True, "Turn on mouse tips.", "Turn off mouse tips.")
        ' Only check boxes sitting directly inside a Panel that sits directly on the form get
        ' these handlers. Boxes placed straight on the form or nested deeper are not wired.
        For Each ctrl As Control In Controls

            If TypeOf ctrl Is Panel Then
                For Each ctr As Control In ctrl.Controls
                    If TypeOf ctr Is CheckBox Then
                        AddHandler CType(ctr, CheckBox).CheckedChanged, AddressOf CheckBox_CheckChanged
                        AddHandler CType(ctr, CheckBox).MouseEnter, AddressOf CheckBox_MouseEnter
                        AddHandler CType(ctr, CheckBox).MouseLeave, AddressOf CheckBox_MouseLeave
                        AddHandler CType(ctr, CheckBox).MouseUp, AddressOf CheckBox_MouseUp
                        AddHandler CType(ctr, CheckBox).MouseDown, AddressOf CheckBox_MouseDown
                        ' The starting image has to match the checked state here, because
                        ' CheckedChanged only fires on later changes.
                        ctr.BackgroundImage = IIf(CType(ctr, CheckBox).Checked = True, My.Resources.grayButtonPress, Nothing)
                    End If
                Next
            End If
        Next

        ' Only NumericUpDowns placed directly on the form get the Validating handler. Ones inside
        ' panels are not reached by this loop.
        For Each ctrl1 As Control In Controls
            If TypeOf ctrl1 Is NumericUpDown Then
                AddHandler CType(ctrl1, NumericUpDown).Validating, AddressOf NumericUpDown_Validating
            End If

        Next

    End Sub


    ''' <summary>
    ''' Both small views are hidden while every character's font is rewritten, so the step-by-step
    ''' reformatting is not shown. They are made visible again at the end.
    ''' </summary>
    Sub createView()

        userViewQuestions.Visible = False
        userViewAnswers.Visible = False

        ' The large preview receives the unscaled RTF. Only the two small views are shrunk below.
        fLargePreview.largePreviewQuestions.Rtf = questionPreview.Rtf
        fLargePreview.largePreviewAnswers.Rtf = answerPreview.Rtf
        ' Pass 0 handles the questions view and pass 1 the answers view. Each IIf and If in the
        ' body picks the control by z.
        For z As Integer = 0 To 1
            If z = 0 Then
                userViewQuestions.Rtf = questionPreview.Rtf
                userViewQuestions.SelectAll()

            Else
                userViewAnswers.Rtf = answerPreview.Rtf
                userViewAnswers.SelectAll()
            End If

            Dim currFont As Font

            ' After SelectAll, SelectionStart is 0 and SelectionLength is the length of the whole
            ' text.
            Dim startPos As Integer = IIf(z = 0, userViewQuestions.SelectionStart, userViewAnswers.SelectionStart)
            Dim length As Integer = IIf(z = 0, userViewQuestions.SelectionLength, userViewAnswers.SelectionLength)

            ' Fonts are changed one character at a time because SelectionFont returns Nothing when
            ' a selection spans mixed fonts. A single whole-text change would therefore lose every
            ' size.
            For l As Integer = 0 To length - 1

                If z = 0 Then
                    userViewQuestions.SelectionStart = startPos + l
                    userViewQuestions.SelectionLength = 1
                Else
                    userViewAnswers.SelectionStart = startPos + l
                    userViewAnswers.SelectionLength = 1
                End If

                currFont = IIf(z = 0, userViewQuestions.SelectionFont, userViewAnswers.SelectionFont)

                If currFont IsNot Nothing Then


                    ' 12-point text becomes 7.5 points in both views.
                    If currFont.Size = 12 Then

                        If z = 0 Then
                            userViewQuestions.SelectionFont = New Font(currFont.Name, 7.5F, currFont.Style)
                        Else
                            userViewAnswers.SelectionFont = New Font(currFont.Name, 7.5F, currFont.Style)
                        End If

                    Else

                        ' Other sizes are scaled by 7/12 for questions and 7.5/12 for answers. For
                        ' example, a 24-point question becomes 14 and a 24-point answer becomes
                        ' 15. A 12-point question never reaches this branch, which is why it gets
                        ' 7.5 instead of 7.
                        Dim fontSize As Decimal = (currFont.Size * IIf(z = 0, 7, 7.5)) / 12
                        If z = 0 Then
                            userViewQuestions.SelectionFont = New Font(currFont.Name, Convert.ToSingle(fontSize), currFont.Style)
                        Else
                            userViewAnswers.SelectionFont = New Font(currFont.Name, Convert.ToSingle(fontSize), currFont.Style)
                        End If

                    End If

                End If

            Next


        Next
        ' Moves the caret back to the start so the questions view opens at the top rather than at
        ' the last character styled.
        userViewQuestions.Select(0, 0)
        userViewQuestions.Visible = True
        userViewAnswers.Visible = True

    End Sub

    Private Sub fPreview_close(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.FormClosing

        ' User settings are written on every close of this form.
        My.Settings.Save()

    End Sub
    ''' <summary>
    ''' Checking the box enables its count and sets both its Minimum and its Value to 1, so a chosen
    ''' type always has at least one problem. Unchecking drops both to 0 and disables the count.
    ''' Setting Value raises quesType1_ValueChanged, which refreshes total.
    ''' </summary>
    Private Sub ratioToDecimal_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ratioToDecimal.CheckedChanged
        quesType1.Enabled = IIf(ratioToDecimal.Checked = True, True, False)
        quesType1.Minimum = IIf(ratioToDecimal.Checked = True, 1, 0)
        quesType1.Value = IIf(ratioToDecimal.Checked = True, 1, 0)
    End Sub

    ''' <summary>
    ''' Same pairing as ratioToDecimal, applied to quesType2.
    ''' </summary>
    Private Sub ratioToPercent_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ratioToPercent.CheckedChanged
        quesType2.Enabled = IIf(ratioToPercent.Checked = True, True, False)
        quesType2.Minimum = IIf(ratioToPercent.Checked = True, 1, 0)
        quesType2.Value = IIf(ratioToPercent.Checked = True, 1, 0)

    End Sub

    ''' <summary>
    ''' Same pairing, applied to quesType3.
    ''' </summary>
    Private Sub decimalToRatio_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles decimalToRatio.CheckedChanged
        quesType3.Enabled = IIf(decimalToRatio.Checked = True, True, False)
        quesType3.Minimum = IIf(decimalToRatio.Checked = True, 1, 0)
        quesType3.Value = IIf(decimalToRatio.Checked = True, 1, 0)


    End Sub

    ''' <summary>
    ''' Same pairing, applied to quesType4.
    ''' </summary>
    Private Sub percentToRatio_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles percentToRatio.CheckedChanged
        quesType4.Enabled = IIf(percentToRatio.Checked = True, True, False)
        quesType4.Minimum = IIf(percentToRatio.Checked = True, 1, 0)
        quesType4.Value = IIf(percentToRatio.Checked = True, 1, 0)
    End Sub

    ''' <summary>
    ''' Same pairing, applied to quesType5.
    ''' </summary>
    Private Sub percentToDecimal_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles percentToDecimal.CheckedChanged
        quesType5.Enabled = IIf(percentToDecimal.Checked = True, True, False)
        quesType5.Minimum = IIf(percentToDecimal.Checked = True, 1, 0)
        quesType5.Value = IIf(percentToDecimal.Checked = True, 1, 0)
    End Sub

    ''' <summary>
    ''' Same pairing, applied to quesType6.
    ''' </summary>
    Private Sub decimalToPercent_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles decimalToPercent.CheckedChanged
        quesType6.Enabled = IIf(decimalToPercent.Checked = True, True, False)
        quesType6.Minimum = IIf(decimalToPercent.Checked = True, 1, 0)
        quesType6.Value = IIf(decimalToPercent.Checked = True, 1, 0)
    End Sub

    ''' <summary>
    ''' Same pairing, applied to questype7.
    ''' </summary>
    Private Sub integerToInteger_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles integerToInteger.CheckedChanged
        questype7.Enabled = IIf(integerToInteger.Checked = True, True, False)
        questype7.Minimum = IIf(integerToInteger.Checked = True, 1, 0)
        questype7.Value = IIf(integerToInteger.Checked = True, 1, 0)
    End Sub

    ''' <summary>
    ''' This type drives more than its count. It also sets percentOption, maxNumber and percentOnly,
    ''' and only then quesType8, whose change updates total.
    ''' </summary>
    Private Sub percentOfNumber_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles percentOfNumber.CheckedChanged
        percentOption.Minimum = IIf(percentOfNumber.Checked = True, 1, 0)
        percentOption.Value = IIf(percentOfNumber.Checked = True, 1, 0)
        percentOption.Enabled = IIf(percentOfNumber.Checked = True, True, False)

        ' When on, the largest number starts at and cannot go below 10. When off, it is 0 and
        ' disabled.
        maxNumber.Minimum = IIf(percentOfNumber.Checked = True, 10, 0)
        maxNumber.Value = IIf(percentOfNumber.Checked = True, 10, 0)
        maxNumber.Enabled = IIf(percentOfNumber.Checked = True, True, False)

        percentOnly.Checked = IIf(percentOfNumber.Checked = True, True, False)

        quesType8.Minimum = IIf(percentOfNumber.Checked = True, 1, 0)
        quesType8.Value = IIf(percentOfNumber.Checked = True, 1, 0)
        quesType8.Enabled = IIf(percentOfNumber.Checked = True, True, False)
    End Sub


    Private Sub numerator_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numerator.ValueChanged
        ' place is re-read on every change so the sample tooltips always round to the current
        ' decimalPlaces.
        place = Convert.ToInt32(decimalPlaces.Value)
        ' Decimal division feeds Math.Round, which rounds halves to even by default. With 2
        ' places, 1/8 = 0.125 shows as 0.12. The percent tip multiplies that rounded value by 100.
        ToolTip1.SetToolTip(ratioToDecimal, numerator.Value & "/" & denominator.Value & " = " & Math.Round(numerator.Value / denominator.Value, place))
        ToolTip1.SetToolTip(ratioToPercent, numerator.Value & "/" & denominator.Value & " = " & Math.Round(numerator.Value / denominator.Value, place) * 100 & "%")
        ToolTip1.SetToolTip(decimalToRatio, Math.Round(numerator.Value / denominator.Value, place) & " = " & numerator.Value & "/" & denominator.Value)
        ToolTip1.SetToolTip(numerator, "The numerator will be between 1 and " & numerator.Value & " both inclusive.")
        ToolTip1.SetToolTip(integerToInteger, numerator.Value & " is what percent of " & denominator.Value & "?")

    End Sub

    Private Sub denominator_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles denominator.ValueChanged
        ' Recomputes the same sample tips as the numerator handler from the new denominator.
        place = Convert.ToInt32(decimalPlaces.Value)
        ToolTip1.SetToolTip(ratioToDecimal, numerator.Value & "/" & denominator.Value & " = " & Math.Round(numerator.Value / denominator.Value, place))
        ToolTip1.SetToolTip(ratioToPercent, numerator.Value & "/" & denominator.Value & " = " & Math.Round(numerator.Value / denominator.Value, place) * 100 & "%")
        ToolTip1.SetToolTip(integerToInteger, numerator.Value & " is what percent of " & denominator.Value & "?")
        ToolTip1.SetToolTip(denominator, "The denominator will be between 1 and " & denominator.Value & " both inclusive.")
        ToolTip1.SetToolTip(integerToInteger, numerator.Value & " is what percent of " & denominator.Value & "?")
    End Sub

    Private Sub decimalPlaces_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles decimalPlaces.ValueChanged
        ' This is the one handler that also refreshes the percentToRatio sample tip.
        place = Convert.ToInt32(decimalPlaces.Value)
        ToolTip1.SetToolTip(ratioToDecimal, numerator.Value & "/" & denominator.Value & " = " & Math.Round(numerator.Value / denominator.Value, place))
        ToolTip1.SetToolTip(ratioToPercent, numerator.Value & "/" & denominator.Value & " = " & Math.Round(numerator.Value / denominator.Value, place) * 100 & "%")
        ToolTip1.SetToolTip(decimalToRatio, Math.Round(numerator.Value / denominator.Value, place) & " = " & numerator.Value & "/" & denominator.Value)
        ToolTip1.SetToolTip(percentToRatio, Math.Round(numerator.Value / denominator.Value, place) * 100 & "%" & " = " & numerator.Value & "/" & denominator.Value)
    End Sub

    Private Sub pageNum_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pageNum.ValueChanged

        questionPreview.Clear()
        answerPreview.Clear()
        ' Nothing is rebuilt unless totalQuestions is above 1.
        If totalQuestions > 1 Then

            ' pageNum counts from 1 while createWorksheet takes a zero-based page, so page 1 is
            ' passed as 0.
            createWorksheet(pageNum.Value - 1)
            ' Coloured before createView copies the worksheet, as Generate does.
            If questRepeat.Count > 0 Then
                Call colorText()
            End If
            createView()
        End If

    End Sub

    Private Sub createHeader_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles createHeader.Click
        fHeader.Show()

    End Sub

    Private Sub saveAllButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles saveAllButton.Click
        ' Save all passes 2 to save. Both save buttons do nothing while questionPreview is empty.
        If questionPreview.Text <> "" Then
            save(2)
        End If
    End Sub

    Private Sub saveOneOnly_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles saveOneOnly.Click
        If questionPreview.Text <> "" Then
            ' Save one passes 1 to save.
            save(1)
        End If
    End Sub


#Region "Decrement"

    Private Sub quesType1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles quesType1.ValueChanged
        ' total is recomputed from all eight counts on every change to any of them.
        total.Text = quesType1.Value + quesType2.Value + quesType3.Value + quesType4.Value + quesType5.Value + quesType6.Value + questype7.Value + quesType8.Value
        ' Reaching 100 steps this count back by one. That raises this handler again and total
        ' becomes 99. For example, with a sum of 99, raising quesType1 from 5 to 6 gives 100, so
        ' it drops back to 5.
        If Val(total.Text) = 100 Then
            quesType1.Value -= 1
        End If
    End Sub

    Private Sub quesType2_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles quesType2.ValueChanged
        ' Same 100 limit for quesType2.
        total.Text = quesType1.Value + quesType2.Value + quesType3.Value + quesType4.Value + quesType5.Value + quesType6.Value + questype7.Value + quesType8.Value
        If Val(total.Text) = 100 Then
            quesType2.Value -= 1
        End If
    End Sub

    Private Sub quesType3_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles quesType3.ValueChanged
        ' Same 100 limit for quesType3.
        total.Text = quesType1.Value + quesType2.Value + quesType3.Value + quesType4.Value + quesType5.Value + quesType6.Value + questype7.Value + quesType8.Value
        If Val(total.Text) = 100 Then
            quesType3.Value -= 1
        End If
    End Sub

    Private Sub quesType4_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles quesType4.ValueChanged
        ' Same 100 limit for quesType4.
        total.Text = quesType1.Value + quesType2.Value + quesType3.Value + quesType4.Value + quesType5.Value + quesType6.Value + questype7.Value + quesType8.Value
        If Val(total.Text) = 100 Then
            quesType4.Value -= 1
        End If
    End Sub

    Private Sub quesType5_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles quesType5.ValueChanged
        ' Same 100 limit for quesType5.
        total.Text = quesType1.Value + quesType2.Value + quesType3.Value + quesType4.Value + quesType5.Value + quesType6.Value + questype7.Value + quesType8.Value
        If Val(total.Text) = 100 Then
            quesType5.Value -= 1
        End If
    End Sub

    Private Sub quesType6_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles quesType6.ValueChanged
        ' Same 100 limit for quesType6.
        total.Text = quesType1.Value + quesType2.Value + quesType3.Value + quesType4.Value + quesType5.Value + quesType6.Value + questype7.Value + quesType8.Value
        If Val(total.Text) = 100 Then
            quesType6.Value -= 1
        End If
    End Sub

    Private Sub questype7_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles questype7.ValueChanged
        ' Same 100 limit for questype7.
        total.Text = quesType1.Value + quesType2.Value + quesType3.Value + quesType4.Value + quesType5.Value + quesType6.Value + questype7.Value + quesType8.Value
        If Val(total.Text) = 100 Then
            questype7.Value -= 1
        End If
    End Sub

    Private Sub quesType8_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles quesType8.ValueChanged
        ' Same 100 limit for quesType8.
        total.Text = quesType1.Value + quesType2.Value + quesType3.Value + quesType4.Value + quesType5.Value + quesType6.Value + questype7.Value + quesType8.Value
        If Val(total.Text) = 100 Then
            quesType8.Value -= 1
        End If
    End Sub

#End Region

    Private Sub reduceOption_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles reduceOption.CheckedChanged
        If reduceOption.Checked = True Then
            ' The tooltip explains whichever reducing behaviour is now selected.
            ToolTip1.SetToolTip(reduceOption, "Fractions that appear in a question" & vbCrLf & " are reduced to lowest terms.")
        Else
            ToolTip1.SetToolTip(reduceOption, "2/4 and 1/2 are different question.")
        End If
    End Sub


    Private Sub total_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles total.TextChanged

        'GENERATION 
        If numForms.SelectedIndex > 0 Then
            ' Past the first form-count entry, generation is only switched on when a toggle is
            ' checked. This branch never switches it off.
            If toggleAnswers.Checked = True Or toggleQuestions.Checked = True Then
                generateForms.Enabled = True
            End If
        Else
            ' With the first form-count entry selected, generation is available exactly when at
            ' least one problem is counted.
            If Val(total.Text) > 0 Then
                generateForms.Enabled = True
            Else
                generateForms.Enabled = False
            End If
        End If

        'MAXIMUM NUMBER OF QUESTIONS
        If Val(total.Text) >= 99 Then

            ' At 99 or more, unchecked type boxes are disabled so no new type can be added.
            ' Checked ones stay enabled so they can still be turned off.
            ratioToDecimal.Enabled = IIf(ratioToDecimal.Checked = True, True, False)
            ratioToPercent.Enabled = IIf(ratioToPercent.Checked = True, True, False)
            decimalToRatio.Enabled = IIf(decimalToRatio.Checked = True, True, False)
            percentToRatio.Enabled = IIf(percentToRatio.Checked = True, True, False)
            percentToDecimal.Enabled = IIf(percentToDecimal.Checked = True, True, False)
            decimalToPercent.Enabled = IIf(decimalToPercent.Checked = True, True, False)
            integerToInteger.Enabled = IIf(integerToInteger.Checked = True, True, False)
            percentOfNumber.Enabled = IIf(percentOfNumber.Checked = True, True, False)

            warnings.Text = ""
            warnings.Text += "The maximum number of questions is 99.  Try decreasing" & vbLf
            warnings.Text += " the number of one of the question types you currently have chosen." & vbLf


        Else


            ' Below 99, every type box is available again and the warning text is reset.
            ratioToDecimal.Enabled = True
            ratioToPercent.Enabled = True
            decimalToRatio.Enabled = True
            percentToRatio.Enabled = True
            percentToDecimal.Enabled = True
            decimalToPercent.Enabled = True
            integerToInteger.Enabled = True
            percentOfNumber.Enabled = True
            warnings.Text = ""
            warnings.Text += "Messages."

        End If


        'TOTAL PAGES
        If Val(total.Text) > maxProblems.Value Then

            ' Estimates pages from the question total. With 20 questions and 14 per page,
            ' Ceiling(20/14) = 2; 28 questions also take 2.
            totalPagez.Text = System.Math.Ceiling((Val(total.Text) / maxProblems.Value))
        ElseIf Val(total.Text) > 0 And Val(total.Text) <= maxProblems.Value Then
            ' Any total from 1 up to maxProblems fits on one page. A total of 0 shows "0".
            totalPagez.Text = "1"
        Else
            totalPagez.Text = "0"
        End If

    End Sub

    Private Sub hints_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hints.CheckedChanged
        ' Checking hints turns the tooltips off, and the caption names what the next click would
        ' do.
        ToolTip1.Active = IIf(hints.Checked = True, False, True)
        hints.Text = IIf(hints.Checked = True, "Turn on mouse tips.", "Turn off mouse tips.")
    End Sub

    ''' <summary>
    ''' Any change to the form count invalidates what was generated, so print, save, preview and
    ''' clear are switched off.
    ''' </summary>
    Private Sub numForms_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numForms.TextChanged
        printFile.Enabled = False
        saveOneOnly.Enabled = False
        saveAllButton.Enabled = False
        preview.Enabled = False
        ' Generation stays available only if some problems are counted.
        generateForms.Enabled = IIf(Val(total.Text) > 0, True, False)
        clear.Enabled = False
        ' Both toggles are switched on only for more than one form in multiple-choice mode.
        ' Otherwise they are cleared, and toggleAnswers is also disabled.
        If Val(numForms.Text) > 1 And multChoice.Checked = True Then
            toggleQuestions.Enabled = True
            toggleQuestions.Checked = True

            toggleAnswers.Enabled = True
            toggleAnswers.Checked = True
        Else
            toggleQuestions.Checked = False
            toggleAnswers.Enabled = False
            toggleAnswers.Checked = False
        End If
    End Sub

    Private Sub clear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles clear.Click
        questionPreview.Clear()
        answerPreview.Clear()
        userViewQuestions.Clear()
        userViewAnswers.Clear()
        fLargePreview.largePreviewQuestions.Clear()
        fLargePreview.largePreviewAnswers.Clear()
        userViewAnswers.Visible = False
        userViewQuestions.Visible = False
        largePreview.Visible = False
        ' Going back to the first form count can raise numForms_TextChanged, which resets the
        ' output buttons and toggles.
        numForms.SelectedIndex = 0
        numForms.Enabled = True

        maxNumber.Value = 10
        printFile.Enabled = False
        saveOneOnly.Enabled = False
        saveAllButton.Enabled = False
        clear.Enabled = False
        ' Leaves preview mode if it is showing, using the "Back" caption as the state flag.
        If preview.Text = "Back" Then
            Me.Width = 454
            panelPreview.Visible = False
            preview.Text = "Preview"
        End If


    End Sub


    Private Sub percentOption_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles percentOption.ValueChanged
        ' These tips restate the current percent and the largest number in their wording.
        ToolTip1.SetToolTip(percentOnly, "All problems will be" & vbLf & " " & percentOption.Value & "% of a number.")
        ToolTip1.SetToolTip(maxPercent, "Problems will be between 1 and" & vbLf & " " & percentOption.Value & "% of a number.")
        ToolTip1.SetToolTip(percentOfNumber, "What is " & percentOption.Value & "% of " & maxNumber.Value & "?")

    End Sub

    Private Sub maxNumber_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles maxNumber.ValueChanged
        ' Same tips as percentOption_ValueChanged, refreshed when maxNumber changes.
        ToolTip1.SetToolTip(percentOnly, "All problems will be" & vbLf & " " & percentOption.Value & "% of a number.")
        ToolTip1.SetToolTip(maxPercent, "Problems will be between 1 and" & vbLf & " " & percentOption.Value & "% of a number.")
        ToolTip1.SetToolTip(percentOfNumber, "What is " & percentOption.Value & "% of " & maxNumber.Value & "?")

    End Sub

    Private Sub printFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles printFile.Click

        questionPreview.Clear()
        answerPreview.Clear()
        printFile.Enabled = False
        ' The current page is rebuilt so the print holds only that page.
        createWorksheet(pageNum.Value - 1)

        ' The answers are appended to the questions as plain text so that one document prints
        ' both.
        questionPreview.AppendText(answerPreview.Text)
        PrintDialog1.UseEXDialog = False
        If PrintDialog1.ShowDialog() = DialogResult.OK Then
            Dim pdf As New Drawing.Printing.PrintDocument
            Dim pt As New library.printRTB
            pdf.PrinterSettings.PrinterName = PrintDialog1.PrinterSettings.PrinterName

            ' PrintDocument margins are in hundredths of an inch, so 50 means half an inch on each
            ' side.
            pdf.DefaultPageSettings.Margins.Top = 50
            pdf.DefaultPageSettings.Margins.Bottom = 50
            pdf.DefaultPageSettings.Margins.Left = 50

            pdf.DefaultPageSettings.Margins.Right = 50
            pt.Font = questionPreview.Font
            pt.Rtf = questionPreview.Rtf
            pt.PrintRichTextContents(pdf)
        End If
        ' The previews are cleared and the page rebuilt afterwards, so the appended answers do not
        ' stay in questionPreview after printing.
        questionPreview.Clear()
        answerPreview.Clear()

        printFile.Enabled = True
        generateForms.Enabled = False
        createWorksheet(pageNum.Value - 1)
        generateForms.Enabled = True
    End Sub

    Private Sub verticalNumbering_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles verticalNumbering.CheckedChanged
        If verticalNumbering.Checked = True Then
            verticalNumbering.Text = "Uncheck for horizontal numbering"
        Else
            verticalNumbering.Text = "Check for vertical numbering"
        End If


    End Sub

    Private Sub multChoice_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles multChoice.CheckedChanged
        ' Same per-page limits as on load. The value jumps to the new maximum.
        maxProblems.Maximum = IIf(multChoice.Checked = True, 14, 30)
        maxProblems.Value = maxProblems.Maximum

    End Sub

    Private Sub openEnded_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles openEnded.CheckedChanged
        ' The per-page value is reset according to the multiple-choice state. Answer toggling is
        ' disabled for open-ended problems, and toggleAnswers is always unchecked.
        maxProblems.Value = IIf(multChoice.Checked = True, 14, 30)
        toggleAnswers.Enabled = IIf(openEnded.Checked = True, False, True)
        If toggleAnswers.Checked = True Then
            toggleAnswers.Checked = False
        End If
    End Sub

    Private Sub maxProblems_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles maxProblems.ValueChanged


        ' Keeps the per-page count even by pushing an odd value further in the direction it moved.
        ' Stepping 14 down to 13 gives 12, and stepping 12 up to 13 gives 14. The inner assignment
        ' re-raises this handler with the even value.
        If maxProblems.Value Mod 2 <> 0 Then

            If maxProblems.Value > lastNumber Then
                maxProblems.Value += 1

            Else
                maxProblems.Value -= 1

            End If

        End If
        ' Stored after any adjustment so the next change compares against the even value.
        lastNumber = maxProblems.Value

    End Sub

    Private Sub preview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles preview.Click

        ' The caption doubles as the mode flag. "Preview" means the parameters view is showing.
        If preview.Text = "Preview" Then
            preview.Text = "Back"
            panelPreview.Visible = True
            panelPreview.BringToFront()
            userViewQuestions.Visible = True
            userViewQuestions.Select(0, 0)
            userViewAnswers.Visible = True
            pageNum.Visible = True
            largePreview.Visible = True
            Label6.Visible = True
            Me.Width = 755
            printFile.Enabled = True
            saveOneOnly.Enabled = True
            numForms.Enabled = False

            ' Saving all forms only makes sense when more than one form is chosen.
            If Val(numForms.Text) > 1 Then
                saveAllButton.Enabled = True
            End If

            preview.ToolTipText = "Change parameters"
        Else
            preview.Text = "Preview"
            panelPreview.Visible = False
            panelPreview.SendToBack()
            userViewQuestions.Visible = False
            userViewAnswers.Visible = False
            largePreview.Visible = False
            pageNum.Visible = False
            Label6.Visible = False
            Me.Width = 475
            printFile.Enabled = False
            saveOneOnly.Enabled = False
            saveAllButton.Enabled = False
            numForms.Enabled = True
            preview.ToolTipText = "Preview worksheet"

        End If

    End Sub

    Private Sub ToolStripLabel1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripLabel1.Click
        ' Opens the web page in the default browser through the shell.
        System.Diagnostics.Process.Start("http://www.ralnonix.example")

    End Sub

    ''' <summary>
    ''' The shared check-box handlers use late binding on sender, so they rely on it having Checked
    ''' and BackgroundImage. A checked box shows the pressed image.
    ''' </summary>
    Private Sub CheckBox_CheckChanged(ByVal sender As Object, ByVal e As EventArgs)

        If sender.checked Then
            sender.BackgroundImage = My.Resources.grayButtonPress
        Else
            sender.BackgroundImage = Nothing
        End If
    End Sub

    Private Sub CheckBox_MouseEnter(ByVal sender As Object, ByVal e As EventArgs)
        ' Hovering shows the linear image only on unchecked boxes, so a checked box keeps its
        ' pressed look.
        If sender.checked = False Then
            sender.BackgroundImage = My.Resources.grayButtonLinear
        End If
    End Sub

    Private Sub CheckBox_MouseLeave(ByVal sender As Object, ByVal e As EventArgs)
        ' Leaving clears the hover image from unchecked boxes only.
        If sender.checked = False Then
            sender.BackgroundImage = Nothing
        End If

    End Sub

    Private Sub CheckBox_MouseDown(ByVal sender As Object, ByVal e As EventArgs)
        ' The pressed image is shown for every box while the button is down, checked or not.
        sender.BackgroundImage = My.Resources.grayButtonPress
    End Sub

    Private Sub CheckBox_MouseUp(ByVal sender As Object, ByVal e As EventArgs)
        ' On release, an unchecked box returns to the hover image because the pointer is still
        ' over it.
        If sender.checked = False Then
            sender.BackgroundImage = My.Resources.grayButtonLinear
        End If
    End Sub
    Private Sub NumericUpDown_Validating(ByVal sender As Object, ByVal e As EventArgs)

        ' A NumericUpDown whose text was blanked gets its current Value written back, so the box
        ' is not left empty.
        If sender.text = "" Then
            sender.text = sender.value
        End If

    End Sub

    Private Sub largePreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles largePreview.Click
        ' The RTF is copied on every click so the large view shows the page currently in the
        ' previews.
        fLargePreview.Show()
        fLargePreview.largePreviewQuestions.Rtf = questionPreview.Rtf
        fLargePreview.largePreviewAnswers.Rtf = answerPreview.Rtf
    End Sub
End Class
