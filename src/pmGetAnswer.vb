''' <summary>
''' Generates one practice question from a random fraction and produces the text of its correct and
''' wrong answers, reading limits and options from the fPreview form and drawing numbers from
''' randum. createQuestion draws numerator and denominator, clears reduced and builds the question
''' text, calling getAnswer with valid True for most types. Those valid calls leave state in this
''' module's fields (tempNum, tempDen, reduced, tempDeciAnswer, lastNumber). A later getAnswer call
''' with valid False reads that state to draw a wrong answer near the correct one, so wrong answers
''' depend on an earlier valid call for the same question. Results come back as Object: usually
''' text, a bare whole number when a ratio's denominator is 1, or Nothing when no case applies.
''' </summary>
Module pmGetAnswer
    ''' <summary>
    ''' numerator and denominator hold the fraction drawn by createQuestion; tempNum and tempDen
    ''' hold the ratio parts that wrong-answer draws centre on; lastNumber is the final digit of a
    ''' sum or difference answer.
    ''' </summary>
    Public numerator, denominator, tempNumber, tempPercent, tempDen, tempNum, lastNumber As Integer
    Public tempDeciAnswer As Double
    Public deciAnswer As Double
    Public firstNum, secondNum As Double
    Public temp As String
    Public temp1 As String
    ''' <summary>
    ''' True only when a type 3 or 4 correct ratio lost a common factor; createQuestion clears it
    ''' for each question.
    ''' </summary>
    Public reduced As Boolean

    ''' <summary>
    ''' With valid True, returns the correct answer, or for sum and difference the expression to
    ''' evaluate while storing its answer; with valid False, returns one randomly drawn wrong
    ''' answer.
    ''' </summary>
    Public Function getAnswer(valid As Boolean, answerType As String, questionType As Integer)
        Dim rounded As Double
        Dim ratio As Object
        Dim firstTemp, secondTemp, lastDigit, lowest, x As Integer
        Dim decimalPlaces As Integer
        Dim expression As String
        Dim toggleDuplicate As Boolean
        Dim tempAnswer, tempDecimal As Double

        With fPreview
            ' Both operands are Integer, but / divides in floating point, so 3 and 4 give 0.75
            ' rather than 0.
            tempAnswer = numerator / denominator
            decimalPlaces = Convert.ToInt32(.decimalPlaces.Value)
            toggleDuplicate = False

            If valid = False Then
                ' Sum and difference skip this draw; their wrong answers come from the loop
                ' further down.
                If questionType <> 5 And questionType <> 6 Then
                    ' Repeats until the candidate has a denominator above 1 and a positive
                    ' numerator, is not a whole number and, unless ratioAbove1 is checked, is
                    ' below 1. And binds tighter than AndAlso, so the Mod test runs only once
                    ' firstTemp exceeds 1.
                    Do
                        ' When the correct ratio kept its 10^decimalPlaces denominator, wrong
                        ' ratios share that denominator and only the numerator varies within
                        ' tempNum ±10.
                        If reduced = False And (questionType = 3 Or questionType = 4) Then
                            Do
                                ' Each candidate is judged afresh, also after the outer test refused one.
                                toggleDuplicate = False
                                secondTemp = randum.Next(tempNum - 10, tempNum + 11)
                                firstTemp = 10 ^ decimalPlaces
                                'problems with dup answers arise with ex: .4  48/100 40/100

                                lowest = Math.Min(firstTemp, secondTemp)
                                ' Counting down, the first common factor met is the largest. With
                                ' reduceOption checked, a reducible candidate exits early and
                                ' stays refused; only one reaching x = 1 and differing from
                                ' tempNum is accepted. With 2 places and tempNum 37, 40/100 is
                                ' refused and 41/100 accepted. A numerator of 0 or less skips the
                                ' loop and is refused.
                                For x = lowest To 1 Step -1
                                    If secondTemp Mod x = 0 And firstTemp Mod x = 0 And x > 1 And .reduceOption.Checked = True Then
                                        Exit For
                                    ElseIf x = 1 And secondTemp <> tempNum Then
                                        toggleDuplicate = True
                                    End If
                                Next
                            Loop Until secondTemp <> tempNum And toggleDuplicate = True
                        Else
                            Do
                                ' Next excludes its upper bound, hence +11. Both parts vary by up
                                ' to 10 until the candidate no longer rounds to the correct
                                ' decimal.
                                secondTemp = randum.Next(tempNum - 10, tempNum + 11)
                                firstTemp = randum.Next(tempDen - 10, tempDen + 11)
                                tempDecimal = Math.Round(secondTemp / firstTemp, decimalPlaces)

                            Loop Until tempDecimal <> Math.Round(tempAnswer, decimalPlaces)
                        End If

                    Loop Until firstTemp > 1 And secondTemp > 0 AndAlso (secondTemp Mod firstTemp <> 0 And IIf(.ratioAbove1.Checked = False, secondTemp < firstTemp, secondTemp <> firstTemp)) 'when radio ratio with an answer above 1 chosen
                End If
                Select Case answerType
                    Case "decimal" 'decimal
                        rounded = Math.Round(tempDecimal, decimalPlaces)
                        Return rounded.ToString(String.Format("F{0}", decimalPlaces))
                    Case "percent" 'percent
                        If questionType = 7 Or questionType = 2 Or questionType = 4 Then
                            rounded = Math.Round(tempDecimal, decimalPlaces)
                            ' The P format multiplies by 100, so decimalPlaces - 2 digits keep the
                            ' same precision: with 3 places, 0.375 shows as 37.5 with a percent
                            ' sign.
                            Return rounded.ToString(String.Format("P{0}", decimalPlaces - 2))
                        Else
                            rounded = Math.Round(tempDecimal, decimalPlaces)
                            Return rounded.ToString(String.Format("P{0}", decimalPlaces - 2))
                        End If
                    Case "ratio"
                        If questionType = 3 Or questionType = 4 Then
                            ' A reduced correct answer appears in lowest terms, so the candidate
                            ' is reduced by its largest common factor too, keeping every choice in
                            ' one form; 6/8 becomes 3/4.
                            If reduced Then
                                lowest = Math.Min(firstTemp, secondTemp)
                                For x = lowest To 2 Step -1
                                    If secondTemp Mod x = 0 And firstTemp Mod x = 0 Then
                                        secondTemp /= x
                                        firstTemp /= x
                                        Exit For
                                    End If
                                Next
                                ' IIf yields the bare numerator when the denominator is 1, so 4/1
                                ' shows as 4 and the result is a number, not text.
                                ratio = IIf(firstTemp > 1, secondTemp & "/" & firstTemp, secondTemp)
                            Else
                                ratio = IIf(firstTemp > 1, secondTemp & "/" & firstTemp, secondTemp)
                            End If

                            Return ratio
                        End If

                        ' Copying into tempNum and tempDen overwrites the shared values, so a
                        ' following wrong-answer call draws around this candidate.
                        lowest = Math.Min(firstTemp, secondTemp)
                        tempNum = secondTemp
                        tempDen = firstTemp
                        If .reduceOption.Checked Then
                            For x = lowest To 2 Step -1
                                If tempNum Mod x = 0 And tempDen Mod x = 0 Then
                                    tempNum /= x
                                    tempDen /= x
                                    Exit For
                                End If
                            Next
                        End If
                        ratio = IIf(tempDen > 1, tempNum & "/" & tempDen, tempNum)

                        Return ratio
                End Select

                ' Candidates lie between 0 and the correct answer + 1 and are kept only if
                ' different, within 2 of it and ending in lastNumber; with answer 1.37, 0.87 is
                ' kept and 0.85 redrawn, so the final digit gives no hint.
                If answerType = "sum" Or answerType = "difference" Then
                    Do
                        tempDecimal = Math.Round(Rnd() * (tempDeciAnswer + 1), decimalPlaces)

                        If tempDecimal <> tempDeciAnswer And tempDecimal < tempDeciAnswer + 2 And tempDecimal > tempDeciAnswer - 2 Then
                            temp1 = tempDecimal.ToString(String.Format("F{0}", decimalPlaces))
                            ' GetChar is 1-based, so position Len(temp1) is the last character.
                            temp1 = GetChar(temp1, Len(temp1))
                            lastDigit = CInt(temp1)

                            If lastDigit = lastNumber Then
                                Exit Do
                            End If
                        End If
                    Loop

                    Return tempDecimal.ToString(String.Format("F{0}", decimalPlaces))
                End If
            Else
                Select Case answerType
                    Case "decimal"
                        rounded = Math.Round(tempAnswer, decimalPlaces)
                        Return rounded.ToString(String.Format("F{0}", decimalPlaces))
                    Case "percent"
                        ' Only question types 7, 2 and 4 get percent output here; any other type
                        ' leaves the Select and returns Nothing.
                        If questionType = 7 Or questionType = 2 Or questionType = 4 Then
                            rounded = Math.Round(tempAnswer, decimalPlaces)
                            Return rounded.ToString(String.Format("P{0}", decimalPlaces - 2))
                        End If
                    Case "ratio"
                        If questionType = 3 Or questionType = 4 Then
                            ' The question's decimal becomes a fraction over 10^decimalPlaces;
                            ' assigning the Double to an Integer rounds it, so 2/7 with 2 places
                            ' gives 29/100 and leaves reduced False, while 3/4 gives 75/100, which
                            ' reduces by 25 to 3/4.
                            tempNum = Math.Round(tempAnswer, decimalPlaces) * (10 ^ decimalPlaces)
                            tempDen = 10 ^ decimalPlaces

                            lowest = Math.Min(tempNum, tempDen)
                            If .reduceOption.Checked Then
                                For x = lowest To 2 Step -1
                                    If tempNum Mod x = 0 And tempDen Mod x = 0 Then
                                        ' /= divides in floating point, but x divides both parts
                                        ' exactly, so nothing is lost converting back.
                                        tempNum /= x
                                        tempDen /= x
                                        reduced = True
                                        Exit For
                                    End If
                                Next
                            End If
                            ratio = IIf(tempDen > 1, tempNum & "/" & tempDen, tempNum)

                            Return ratio
                        End If

                        ' Other types show the drawn fraction itself, reduced when reduceOption is
                        ' checked, and store it as the centre for wrong answers.
                        lowest = Math.Min(numerator, denominator)
                        tempNum = numerator
                        tempDen = denominator
                        If .reduceOption.Checked Then
                            For x = lowest To 2 Step -1
                                If tempNum Mod x = 0 And tempDen Mod x = 0 Then
                                    tempNum /= x
                                    tempDen /= x
                                    Exit For
                                End If
                            Next
                        End If
                        ratio = IIf(tempDen > 1, tempNum & "/" & tempDen, tempNum)

                        Return ratio
                    Case "sum"
                        Do
                            ' Each operand is a random numerator over a random denominator within
                            ' the form's limits, halved and rounded; the draw repeats until the
                            ' operands differ.
                            firstNum = Math.Round(randum.Next(1, .numerator.Value + 1) / randum.Next(1, .denominator.Value + 1) / 2, decimalPlaces)
                            secondNum = Math.Round(randum.Next(1, .numerator.Value + 1) / randum.Next(1, .denominator.Value + 1) / 2, decimalPlaces)
                        Loop Until firstNum <> secondNum

                        ' The answer stays in deciAnswer and tempDeciAnswer and its last digit in
                        ' lastNumber for later wrong-answer calls; the caller receives only the
                        ' expression.
                        deciAnswer = Math.Round(firstNum + secondNum, decimalPlaces)
                        tempDeciAnswer = deciAnswer
                        expression = String.Format("{0} + {1}", firstNum.ToString(String.Format("F{0}", decimalPlaces)), secondNum.ToString(String.Format("F{0}", decimalPlaces)))
                        temp = deciAnswer.ToString(String.Format("F{0}", decimalPlaces))
                        temp = GetChar(temp, Len(temp))
                        lastNumber = CInt(temp)
                        Return expression
                    Case "difference"
                        Do
                            ' Operands are not halved here, and the draw repeats until the first
                            ' is larger, so the difference is positive.
                            firstNum = Math.Round(randum.Next(1, .numerator.Value + 1) / randum.Next(1, .denominator.Value + 1), decimalPlaces)
                            secondNum = Math.Round(randum.Next(1, .numerator.Value + 1) / randum.Next(1, .denominator.Value + 1), decimalPlaces)
                        Loop Until firstNum <> secondNum And firstNum > secondNum

                        deciAnswer = Math.Round(firstNum - secondNum, decimalPlaces)
                        tempDeciAnswer = deciAnswer
                        expression = String.Format("{0} - {1}", firstNum.ToString(String.Format("F{0}", decimalPlaces)), secondNum.ToString(String.Format("F{0}", decimalPlaces)))
                        temp = deciAnswer.ToString(String.Format("F{0}", decimalPlaces))
                        temp = GetChar(temp, Len(temp))
                        lastNumber = CInt(temp)
                        Return expression

                End Select
            End If
        End With
        ' Reached when no case above returned, for example an unrecognised answerType.
        Return Nothing
    End Function

    ''' <summary>
    ''' Returns the question text for questionType 1 to 8; any other type returns Nothing.
    ''' </summary>
    Public Function createQuestion(questionType As Integer) As String
        Dim ratio As String
        Dim question As String
        Dim decimalPlaces As Integer

        With fPreview
            decimalPlaces = Convert.ToInt32(.decimalPlaces.Value)
            ' Cleared per question so only this question's own ratio reduction can set it.
            reduced = False

            Do
                ' Without ratioAbove1 only proper fractions are kept; the outer loop refuses whole
                ' numbers such as 6/3 in either case.
                If .ratioAbove1.Checked = False Then
                    Do
                        numerator = randum.Next(1, .numerator.Value + 1)
                        denominator = randum.Next(2, .denominator.Value + 1)
                    Loop Until numerator < denominator
                Else
                    numerator = randum.Next(1, .numerator.Value + 1)
                    denominator = randum.Next(2, .denominator.Value + 1)
                End If
            Loop Until numerator Mod denominator <> 0
        End With

        Select Case questionType
            Case 1
                ' IIf evaluates both arguments, so getAnswer always runs and sets tempNum and
                ' tempDen; the condition always holds after the loop above.
                ratio = IIf(numerator Mod denominator <> 0, getAnswer(True, "ratio", 1), numerator / denominator & ".0")
                question = "Convert " & ratio & " to a decimal."
            Case 2
                question = "Convert " & getAnswer(True, "ratio", 2) & " to a percent."
            Case 3
                question = "Convert " & getAnswer(True, "decimal", 3) & " to a ratio."
            Case 4
                question = "Convert " & getAnswer(True, "percent", 4) & " to a ratio."
            Case 5
                question = "Evaluate: " & getAnswer(True, "sum", 5)

            Case 6
                question = "Evaluate: " & getAnswer(True, "difference", 6)
            Case 7
                ' Type 7 builds its text from the fraction directly, storing no answer state.
                question = numerator & " is what percent of " & denominator & "?"
            Case 8
                ' With maxPercent checked the percent is random up to percentOption, otherwise
                ' exactly percentOption.
                tempNumber = randum.Next(1, fPreview.maxNumber.Value + 1)
                tempPercent = IIf(fPreview.maxPercent.Checked = True, randum.Next(1, fPreview.percentOption.Value + 1), fPreview.percentOption.Value)
                question = tempPercent & "% of " & tempNumber & " is what number?"
        End Select

        Return question
    End Function

End Module
