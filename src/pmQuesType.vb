' Builds a multiple-choice worksheet from the question types checked on fPreview. Each checked
' type adds its requested count of questions. For each question it picks a random slot for the
' correct answer and asks pmGetAnswer for a question, retrying up to 500 times to avoid a text
' already used in this call. It then collects four distinct choices, with the correct answer at
' the chosen slot. Results go into the parallel public arrays through the shared index counter,
' and every question text is also appended to questList. When all questions are built, repeated
' texts are recorded in questRepeat, which pmWarnings reads, and then pmMultiForm.multiForm is
' called.
Imports WindowsApplication1.pmGetLetter
Imports WindowsApplication1.pmGetAnswer
''' <summary>
''' Fills question, answer, answerPos, letter and correctPos in parallel; the same index is the same
''' question in each.
''' </summary>
Module pmQuesType
    Public randum As New Random(DateTime.Now.Millisecond)
    Public question() As String
    Public answer() As String
    Public answerPos()() As String
    Public letter() As String
    ''' <summary>
    ''' correctPos(i) is the 0-based slot, 0 to 3, of the correct choice in answerPos(i); letter(i) is
    ''' what getLetter returns for that slot.
    ''' </summary>
    Public correctPos() As Integer
    ''' <summary>
    ''' Decimal places read from the decimalPlaces control and used as N in the "F{N}" format
    ''' strings for types 5, 6 and 8.
    ''' </summary>
    Private place As Integer
    ''' <summary>
    ''' Index of the next question slot. It is reset to 0 at the start of questionType, so each call
    ''' overwrites from index 0, and after the loops it equals the number of questions built.
    ''' </summary>
    Private counter As Integer
    Public totalQuestions As Integer
    ''' <summary>
    ''' Failed attempts at a fresh question text for the current question; reset for each question
    ''' and capped at 500.
    ''' </summary>
    Public totalTries As Integer

    ''' <summary>
    ''' cbQuestype and cbQuestnum are filled together, so the same 1-based Collection index gives a
    ''' type number (1 to 8) and the count requested for it.
    ''' </summary>
    Public cbQuestype As New Collection
    Public cbQuestnum As New Collection
    ''' <summary>
    ''' Every question text built, in order and including duplicates; it is scanned at the end to
    ''' fill questRepeat.
    ''' </summary>
    Public questList As New ArrayList
    Public questRepeat As New ArrayList
    ''' <summary>
    ''' Question texts accepted during the current call; it is cleared before building, so the
    ''' duplicate check covers only this call.
    ''' </summary>
    Public tempQuestList As New ArrayList
    Public Sub questionType()

        Dim x As Integer

        Dim li As Integer
        Dim i As Integer
        Dim questIndex As Object
        Dim j As Integer
        Dim dAnswer As Double
        With fPreview
            'gets array of checkboxes to build coresponding
            '     array of question count for each type
            counter = 0 'global integer used to:
            '1.  build array for numbers of questions
            '2.  build print array to match numbers of questions in array
            totalQuestions = 0

            ' Types are added in the fixed order 1 to 8, which sets the order of questions in the
            ' arrays; e.g. ratioToPercent with 3 and percentOfNumber with 2 give questions 0-2 of
            ' type 2 and 3-4 of type 8.
            If .ratioToDecimal.Checked = True Then
                cbQuestype.Add(1) : cbQuestnum.Add(.quesType1.Value)
                totalQuestions += .quesType1.Value
            End If
            If .ratioToPercent.Checked = True Then
                cbQuestype.Add(2) : cbQuestnum.Add(.quesType2.Value)
                totalQuestions += .quesType2.Value
            End If
            If .decimalToRatio.Checked = True Then
                cbQuestype.Add(3) : cbQuestnum.Add(.quesType3.Value)
                totalQuestions += .quesType3.Value
            End If
            If .percentToRatio.Checked = True Then
                cbQuestype.Add(4) : cbQuestnum.Add(.quesType4.Value)
                totalQuestions += .quesType4.Value
            End If
            If .percentToDecimal.Checked Then
                cbQuestype.Add(5) : cbQuestnum.Add(.quesType5.Value)
                totalQuestions += .quesType5.Value
            End If
            If .decimalToPercent.Checked = True Then
                cbQuestype.Add(6) : cbQuestnum.Add(.quesType6.Value)
                totalQuestions += .quesType6.Value
            End If
            If .integerToInteger.Checked Then
                cbQuestype.Add(7) : cbQuestnum.Add(.questype7.Value)
                totalQuestions += .questype7.Value
            End If
            If .percentOfNumber.Checked Then
                cbQuestype.Add(8) : cbQuestnum.Add(.quesType8.Value)
                totalQuestions += .quesType8.Value
            End If

            ' The inner loop increments the bar once per built question, so it reaches exactly
            ' this maximum.
            .ProgressBar1.Maximum = totalQuestions
            'reset values of:
            tempQuestList.Clear()
            place = CInt(.decimalPlaces.Value)

            'builds randum array of questiontypes from collected arrays
            'assign each answer spot a random letter
            For i = 1 To cbQuestnum.Count
                ' A count of 0 runs no iterations, so a checked type with zero questions adds
                ' nothing.
                For questIndex = 0 To cbQuestnum(i) - 1
                    ' Each array grows by one to index counter, which keeps all five the same
                    ' length; Preserve keeps the questions already built.
                    ReDim Preserve question(counter)
                    ReDim Preserve answer(counter)
                    ReDim Preserve answerPos(counter)
                    ReDim Preserve letter(counter)
                    ReDim Preserve correctPos(counter)
                    Dim tempArray As New ArrayList
                    Dim ansList As String
                    ' Rnd returns a value in [0, 1), so this gives 0 to 3; e.g. Rnd 0.73 times 4
                    ' is 2.92, floored to 2.
                    correctPos(counter) = Int(Rnd() * 4)
                    letter(counter) = pmGetLetter.getLetter(correctPos(counter))

                    totalTries = 0

                    Select Case cbQuestype(i)
                        Case 1 'ratio to decimal
                            ' Leaves on the first text not yet in tempQuestList. After 500 misses
                            ' the last generated text is kept anyway without being added to
                            ' tempQuestList, and it then shows up in the repeat scan at the end.
                            Do
                                question(counter) = pmGetAnswer.createQuestion(1)
                                'make sure question isn't already used
                                If Not tempQuestList.Contains(question(counter)) Then
                                    tempQuestList.Add(question(counter)) : Exit Do
                                End If
                                totalTries += 1
                            Loop While totalTries <> 500
                            'assign the correct answer
                            answer(counter) = pmGetAnswer.getAnswer(True, "decimal", 1)

                            'get random answer for the incorrect answer locations
                            Do While tempArray.Count < 4
                                ' The correct answer goes in when the list is exactly correctPos long,
                                ' so it lands at index correctPos. Duplicates are skipped, and the loop runs
                                ' until four distinct strings exist. IIf evaluates both branches,
                                ' so getAnswer(False, ...) runs on every pass.
                                ansList = IIf(tempArray.Count = correctPos(counter), answer(counter), pmGetAnswer.getAnswer(False, "decimal", 1))
                                If Not tempArray.Contains(ansList) Then
                                    tempArray.Add(ansList)
                                End If
                            Loop
                        Case 2 'ratio to percent
                            Do
                                question(counter) = pmGetAnswer.createQuestion(2)
                                If Not tempQuestList.Contains(question(counter)) Then
                                    tempQuestList.Add(question(counter)) : Exit Do
                                End If
                                totalTries += 1
                            Loop While totalTries <> 500
                            answer(counter) = pmGetAnswer.getAnswer(True, "percent", 2)
                            Do While tempArray.Count < 4
                                ansList = IIf(tempArray.Count = correctPos(counter), answer(counter), pmGetAnswer.getAnswer(False, "percent", 2))
                                If Not tempArray.Contains(ansList) Then
                                    tempArray.Add(ansList)
                                End If
                            Loop
                        Case 3 'decimal to ratio
                            Do
                                question(counter) = pmGetAnswer.createQuestion(3)
                                If Not tempQuestList.Contains(question(counter)) Then
                                    tempQuestList.Add(question(counter)) : Exit Do
                                End If
                                totalTries += 1
                            Loop While totalTries <> 500
                            answer(counter) = pmGetAnswer.getAnswer(True, "ratio", 3)
                            'get random answer for the incorrect answer locations
                            Do While tempArray.Count < 4
                                ansList = IIf(tempArray.Count = correctPos(counter), answer(counter), pmGetAnswer.getAnswer(False, "ratio", 3))
                                If Not tempArray.Contains(ansList) Then
                                    tempArray.Add(ansList)
                                End If
                            Loop
                        Case 4 'percent to ratio
                            Do
                                question(counter) = pmGetAnswer.createQuestion(4)
                                If Not tempQuestList.Contains(question(counter)) Then
                                    tempQuestList.Add(question(counter)) : Exit Do
                                End If
                                totalTries += 1
                            Loop While totalTries <> 500
                            answer(counter) = pmGetAnswer.getAnswer(True, "ratio", 4)
                            Do While tempArray.Count < 4
                                ansList = IIf(tempArray.Count = correctPos(counter), answer(counter), pmGetAnswer.getAnswer(False, "ratio", 4))
                                If Not tempArray.Contains(ansList) Then
                                    tempArray.Add(ansList)
                                End If
                            Loop
                        Case 5 'percent to decimal
                            Do
                                question(counter) = pmGetAnswer.createQuestion(5)
                                If Not tempQuestList.Contains(question(counter)) Then
                                    tempQuestList.Add(question(counter)) : Exit Do
                                End If
                                totalTries += 1
                            Loop While totalTries <> 500
                            ' Types 5 and 6 take the correct answer from pmGetAnswer.deciAnswer
                            ' rounded to place digits; e.g. 0.5 with place 2 gives "0.50".
                            answer(counter) = pmGetAnswer.deciAnswer.ToString(String.Format("F{0}", place))
                            Do While tempArray.Count < 4
                                ansList = IIf(tempArray.Count = correctPos(counter), answer(counter), pmGetAnswer.getAnswer(False, "sum", 5))
                                If Not tempArray.Contains(ansList) Then
                                    tempArray.Add(ansList)
                                End If
                            Loop
                        Case 6 'decimal to percent
                            Do
                                question(counter) = pmGetAnswer.createQuestion(6)
                                If Not tempQuestList.Contains(question(counter)) Then
                                    tempQuestList.Add(question(counter)) : Exit Do
                                End If
                                totalTries += 1
                            Loop While totalTries <> 500
                            answer(counter) = pmGetAnswer.deciAnswer.ToString(String.Format("F{0}", place))
                            Do While tempArray.Count < 4
                                ansList = IIf(tempArray.Count = correctPos(counter), answer(counter), pmGetAnswer.getAnswer(False, "difference", 6))
                                If Not tempArray.Contains(ansList) Then
                                    tempArray.Add(ansList)
                                End If
                            Loop
                        Case 7 'integer to integer
                            Do
                                question(counter) = pmGetAnswer.createQuestion(7)
                                If Not tempQuestList.Contains(question(counter)) Then
                                    tempQuestList.Add(question(counter)) : Exit Do
                                End If
                                totalTries += 1
                            Loop While totalTries <> 500
                            answer(counter) = pmGetAnswer.getAnswer(True, "percent", 7)
                            Do While tempArray.Count < 4
                                ansList = IIf(tempArray.Count = correctPos(counter), answer(counter), pmGetAnswer.getAnswer(False, "percent", 7))
                                If Not tempArray.Contains(ansList) Then
                                    tempArray.Add(ansList)
                                End If
                            Loop
                        Case 8 'percent of number
                            Do
                                question(counter) = pmGetAnswer.createQuestion(8)
                                If Not tempQuestList.Contains(question(counter)) Then
                                    tempQuestList.Add(question(counter)) : Exit Do
                                End If
                                totalTries += 1
                            Loop While totalTries <> 500
                            ' The correct answer is percent times number over 100, shown with at
                            ' least two decimals; e.g. tempPercent 15 and tempNumber 40 give 6,
                            ' written "6.00" when place is 0, 1 or 2.
                            dAnswer = (pmGetAnswer.tempPercent * pmGetAnswer.tempNumber) / 100
                            answer(counter) = dAnswer.ToString(String.Format("F{0}", IIf(place < 2, 2, place)))
                            Do While tempArray.Count < 4
                                ' Filling slot correctPos first, together with the Count = correctPos
                                ' check below, keeps distractors out of the correct slot.
                                If tempArray.Count = correctPos(counter) Then tempArray.Add(answer(counter))
                                ' Distractors keep the same tempPercent with a new random
                                ' tempNumber from 3 up to maxNumber+3. This overwrites
                                ' pmGetAnswer.tempNumber, so afterwards it no longer holds the
                                ' question's number.
                                Dim tempDec As Decimal
                                'makes sure wrong answer isn't correct answer again
                                Do
                                    pmGetAnswer.tempNumber = Rnd() * CSng(.maxNumber.Value) + 3
                                    tempDec = (pmGetAnswer.tempPercent * pmGetAnswer.tempNumber) / 100
                                    ' tempDec is rounded to place digits, not the two-decimal
                                    ' minimum used for the answer, and stored back as a Decimal.
                                    ' Distractors therefore enter the list as Decimal values,
                                    ' while the correct answer is a String.
                                    tempDec = tempDec.ToString(String.Format("F{0}", place))
                                Loop While tempDec = answer(counter)
                                ' In a pass that adds the correct answer, Count has already moved
                                ' past correctPos, so a distractor can be added in the same pass.
                                ' The list can then end with five entries, and only indexes 0 to 3
                                ' are copied below.
                                If Not tempArray.Contains(tempDec) And Not tempArray.Count = correctPos(counter) Then
                                    tempArray.Add(tempDec)
                                End If
                            Loop
                    End Select

                    For x = 0 To 3 'four answer choices
                        ' answerPos(counter) starts as Nothing after the outer ReDim and grows by
                        ' one on each pass, so every row ends with exactly four entries; tempArray
                        ' items are converted to String on assignment.
                        ReDim Preserve answerPos(counter)(x)
                        answerPos(counter)(x) = tempArray(x)
                    Next
                    questList.Add(question(counter))
                    counter += 1
                    fPreview.ProgressBar1.Increment(1)
                Next
            Next

            ' Compares every pair of questions, and each question whose text matches any other
            ' adds one entry, so two identical texts add two entries; e.g. texts A, B, A add
            ' pmCreateForm.number(0) and pmCreateForm.number(2).
            For li = 0 To questList.Count - 1
                For j = 0 To questList.Count - 1
                    If li <> j AndAlso questList(li) = questList(j) Then
                        questRepeat.Add(pmCreateForm.number(li))
                        Exit For
                    End If
                Next
            Next
        End With

        ' Runs only after all the arrays and questRepeat are filled.
        pmMultiForm.multiForm()
    End Sub
End Module
