Module pmMultiForm
    Dim temp, rand As Integer
    Dim questionIndex(), answerIndex() As Integer

    Public wsQues()() As String
    Public wsAns()() As String
    Public wsLetter()() As String
    Public wsAnswerPos()()() As String
    Public tempAnswerPos()()() As String
    Public wsCorrectPos()() As String

    Public numberOfForms As Integer

    Sub multiForm()
        Dim y As Integer = 0
        numberOfForms = Val(fPreview.numForms.Text)

        For x = 0 To numberOfForms - 1
            ' ReDim Preserve grows each outer array by one per form, keeping the forms already
            ' built.
            ReDim Preserve wsAnswerPos(x)
            ReDim Preserve wsQues(x)
            ReDim Preserve wsAns(x)
            ReDim Preserve wsLetter(x)
            ReDim Preserve tempAnswerPos(x)
            ReDim Preserve wsCorrectPos(x)

            'creates increasing array starting at 0
            For z = 0 To question.Length - 1
                ReDim Preserve questionIndex(z)
                questionIndex(z) = z
            Next

            'scrambles the array randomly 
            For element = questionIndex.Length - 1 To 1 Step -1
                ' Each position from the end swaps with a random one at or before it, so every
                ' order is equally likely.
                rand = Int(Rnd() * (element + 1))
                temp = questionIndex(element)
                questionIndex(element) = questionIndex(rand)
                questionIndex(rand) = temp
            Next

            'sets up questions with original order
            For y = 0 To totalQuestions - 1
                ReDim Preserve wsAnswerPos(x)(y)
                ReDim Preserve wsQues(x)(y)
                ReDim Preserve wsAns(x)(y)
                ReDim Preserve wsLetter(x)(y)
                ReDim Preserve wsCorrectPos(x)(y)
                ReDim Preserve tempAnswerPos(x)(y)

                'loads ques & ans based on arranged order of index
                wsQues(x)(y) = IIf(fPreview.toggleQuestions.Checked = True, question(questionIndex(y)), question(y))
                ' The same index is used across all parallel arrays, so each question stays with
                ' its answer, choices, letter and correctPos.
                wsAns(x)(y) = IIf(fPreview.toggleQuestions.Checked = True, answer(questionIndex(y)), answer(y))
                wsAnswerPos(x)(y) = IIf(fPreview.toggleQuestions.Checked = True, answerPos(questionIndex(y)), answerPos(y))
                tempAnswerPos(x)(y) = IIf(fPreview.toggleQuestions.Checked = True, answerPos(questionIndex(y)), answerPos(y))
                wsLetter(x)(y) = IIf(fPreview.toggleQuestions.Checked = True, letter(questionIndex(y)), letter(y))
                wsCorrectPos(x)(y) = IIf(fPreview.toggleQuestions.Checked = True, correctPos(questionIndex(y)), correctPos(y))

                If fPreview.toggleAnswers.Checked = True Then
                    For z = 0 To 3
                        ReDim Preserve answerIndex(z)
                        answerIndex(z) = z
                    Next

                    For element = 3 To 1 Step -1
                        ' Each question has exactly four answer choices, shuffled as the questions.
                        rand = Int(Rnd() * (element + 1))
                        temp = answerIndex(element)
                        answerIndex(element) = answerIndex(rand)
                        answerIndex(rand) = temp
                    Next

                    'for order of answers
                    For z = 0 To 3
                        ReDim Preserve wsAnswerPos(x)(y)(z)
                        ' Writes go to the array ReDim Preserve allocates, and reads come from
                        ' tempAnswerPos, so the shuffle never reads a slot it already overwrote.
                        wsAnswerPos(x)(y)(z) = tempAnswerPos(x)(y)(answerIndex(z))

                        'at the end of the loop getLetter()
                        If answerIndex(z) = wsCorrectPos(x)(y) Then
                            wsLetter(x)(y) = getLetter(z)
                        End If
                    Next
                End If
            Next
        Next

        ' Shows the first form once all forms are built.
        createWorksheet(0)
    End Sub

End Module
