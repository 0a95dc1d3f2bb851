' Runs a form-based formula calculator. SetControlTexts picks a mode, reveals a leading run of the
' form's paired caption and input controls through SetVisibleControls, fills those captions from
' ResourceStrings and stores a heading in _captionText. ComputeValue takes a formula code from 160
' to 172 and up to five numbers. Guided by the shared SolveForFirst to SolveForFifth flags, it
' rearranges that formula for one unknown and writes the answer as text to Result. Modes and
' formula codes are separate numbers, and no link between them appears here.
Partial Module FormulaSolver

    ''' <summary>
    ''' Sets Visible to True only and never to False, so controls shown by an earlier, larger count
    ''' stay visible after a call with a smaller count. A count of 0 or above 10 matches no case and
    ''' changes nothing.
    ''' </summary>
    Private Sub SetVisibleControls(ByVal count As Byte)
        With WindowsApplication4.MainForm.DefInstance
            ' Each count shows that many caption controls and that many input controls, paired in
            ' a fixed order: EquationLabel2 with EquationInput10, EquationLabel1 with
            ' EquationInput1, LabelEleven with EquationInput2, LabelTen with EquationInput3,
            ' LabelNine with EquationInput4, then LabelEight, LabelSeven, LabelSix, LabelFive and
            ' LabelFour with EquationInput5 to EquationInput9. For example, a count of 4 shows
            ' the first four captions with EquationInput10, EquationInput1, EquationInput2 and
            ' EquationInput3.
            Select Case count
                Case 1
                    .EquationLabel2.Visible = True
                    .EquationInput10.Visible = True
                Case 2
                    .EquationLabel2.Visible = True
                    .EquationLabel1.Visible = True
                    .EquationInput10.Visible = True
                    .EquationInput1.Visible = True
                Case 3
                    .EquationLabel2.Visible = True
                    .EquationLabel1.Visible = True
                    .LabelEleven.Visible = True
                    .EquationInput10.Visible = True
                    .EquationInput1.Visible = True
                    .EquationInput2.Visible = True
                Case 4
                    .EquationLabel2.Visible = True
                    .EquationLabel1.Visible = True
                    .LabelEleven.Visible = True
                    .LabelTen.Visible = True
                    .EquationInput10.Visible = True
                    .EquationInput1.Visible = True
                    .EquationInput2.Visible = True
                    .EquationInput3.Visible = True
                Case 5
                    .EquationLabel2.Visible = True
                    .EquationLabel1.Visible = True
                    .LabelEleven.Visible = True
                    .LabelTen.Visible = True
                    .LabelNine.Visible = True
                    .EquationInput10.Visible = True
                    .EquationInput1.Visible = True
                    .EquationInput2.Visible = True
                    .EquationInput3.Visible = True
                    .EquationInput4.Visible = True
                Case 6
                    .EquationLabel2.Visible = True
                    .EquationLabel1.Visible = True
                    .LabelEleven.Visible = True
                    .LabelTen.Visible = True
                    .LabelNine.Visible = True
                    .LabelEight.Visible = True
                    .EquationInput10.Visible = True
                    .EquationInput1.Visible = True
                    .EquationInput2.Visible = True
                    .EquationInput3.Visible = True
                    .EquationInput4.Visible = True
                    .EquationInput5.Visible = True
                Case 7
                    .EquationLabel2.Visible = True
                    .EquationLabel1.Visible = True
                    .LabelEleven.Visible = True
                    .LabelTen.Visible = True
                    .LabelNine.Visible = True
                    .LabelEight.Visible = True
                    .LabelSeven.Visible = True
                    .EquationInput10.Visible = True
                    .EquationInput1.Visible = True
                    .EquationInput2.Visible = True
                    .EquationInput3.Visible = True
                    .EquationInput4.Visible = True
                    .EquationInput5.Visible = True
                    .EquationInput6.Visible = True
                Case 8
                    .EquationLabel2.Visible = True
                    .EquationLabel1.Visible = True
                    .LabelEleven.Visible = True
                    .LabelTen.Visible = True
                    .LabelNine.Visible = True
                    .LabelEight.Visible = True
                    .LabelSeven.Visible = True
                    .LabelSix.Visible = True
                    .EquationInput10.Visible = True
                    .EquationInput1.Visible = True
                    .EquationInput2.Visible = True
                    .EquationInput3.Visible = True
                    .EquationInput4.Visible = True
                    .EquationInput5.Visible = True
                    .EquationInput6.Visible = True
                    .EquationInput7.Visible = True
                Case 9
                    .EquationLabel2.Visible = True
                    .EquationLabel1.Visible = True
                    .LabelEleven.Visible = True
                    .LabelTen.Visible = True
                    .LabelNine.Visible = True
                    .LabelEight.Visible = True
                    .LabelSeven.Visible = True
                    .LabelSix.Visible = True
                    .LabelFive.Visible = True
                    .EquationInput10.Visible = True
                    .EquationInput1.Visible = True
                    .EquationInput2.Visible = True
                    .EquationInput3.Visible = True
                    .EquationInput4.Visible = True
                    .EquationInput5.Visible = True
                    .EquationInput6.Visible = True
                    .EquationInput7.Visible = True
                    .EquationInput8.Visible = True
                Case 10
                    .EquationLabel2.Visible = True
                    .EquationLabel1.Visible = True
                    .LabelEleven.Visible = True
                    .LabelTen.Visible = True
                    .LabelNine.Visible = True
                    .LabelEight.Visible = True
                    .LabelSeven.Visible = True
                    .LabelSix.Visible = True
                    .LabelFive.Visible = True
                    .LabelFour.Visible = True
                    .EquationInput10.Visible = True
                    .EquationInput1.Visible = True
                    .EquationInput2.Visible = True
                    .EquationInput3.Visible = True
                    .EquationInput4.Visible = True
                    .EquationInput5.Visible = True
                    .EquationInput6.Visible = True
                    .EquationInput7.Visible = True
                    .EquationInput8.Visible = True
                    .EquationInput9.Visible = True
            End Select
        End With
    End Sub
    ''' <summary>
    ''' Each call begins by setting the default heading. A mode with no case (0, 7, or above 14)
    ''' therefore leaves that heading in _captionText and touches no control. Each case passes
    ''' SetVisibleControls the same number of captions it then fills: 3 for modes 1, 2, 4, 8, 11 and
    ''' 12; 4 for modes 3, 6, 9 and 10; 5 for modes 5, 13 and 14. Input controls are not written
    ''' here.
    ''' </summary>
    Public Sub SetControlTexts(ByVal mode As Byte)
        ' Every case from 1 to 14 overwrites this value, so it only survives when the mode matches
        ' no case.
        _captionText = ResourceStrings.GetString(634842959)
        With WindowsApplication4.MainForm.DefInstance
            Select Case mode
                ' Modes 1 to 6 share one heading string and modes 8 to 14 share another, assigned
                ' as the last step of each case.
                Case 1
                    SetVisibleControls(3)
                    ' Captions follow the order in which SetVisibleControls reveals the pairs. The
                    ' first string labels EquationInput10, the second EquationInput1 and the third
                    ' EquationInput2.
                    .EquationLabel2.Text = ResourceStrings.GetString(634805743)
                    .EquationLabel1.Text = ResourceStrings.GetString(634805680)
                    .LabelEleven.Text = ResourceStrings.GetString(634805368)
                    _captionText = ResourceStrings.GetString(634805319)
                Case 2
                    SetVisibleControls(3)
                    .EquationLabel2.Text = ResourceStrings.GetString(634805291)
                    .EquationLabel1.Text = ResourceStrings.GetString(634805488)
                    ' Several modes reuse the same key, 634805435 most often, so changing what
                    ' that key returns changes the caption in every mode that uses it.
                    .LabelEleven.Text = ResourceStrings.GetString(634805435)
                    _captionText = ResourceStrings.GetString(634805319)
                Case 3
                    ' Mode 3 is the first mode that needs a fourth pair, adding LabelTen with
                    ' EquationInput3.
                    SetVisibleControls(4)
                    .EquationLabel2.Text = ResourceStrings.GetString(634805414)
                    .EquationLabel1.Text = ResourceStrings.GetString(634805680)
                    .LabelEleven.Text = ResourceStrings.GetString(634806134)
                    .LabelTen.Text = ResourceStrings.GetString(634805435)
                    _captionText = ResourceStrings.GetString(634805319)
                Case 4
                    SetVisibleControls(3)
                    .EquationLabel2.Text = ResourceStrings.GetString(634806064)
                    .EquationLabel1.Text = ResourceStrings.GetString(634806270)
                    .LabelEleven.Text = ResourceStrings.GetString(634805414)
                    _captionText = ResourceStrings.GetString(634805319)
                Case 5
                    SetVisibleControls(5)
                    .EquationLabel2.Text = ResourceStrings.GetString(634806193)
                    .EquationLabel1.Text = ResourceStrings.GetString(634805887)
                    .LabelEleven.Text = ResourceStrings.GetString(634805435)
                    .LabelTen.Text = ResourceStrings.GetString(634805680)
                    .LabelNine.Text = ResourceStrings.GetString(634806134)
                    _captionText = ResourceStrings.GetString(634805319)
                Case 6
                    SetVisibleControls(4)
                    .EquationLabel2.Text = ResourceStrings.GetString(634806064)
                    .EquationLabel1.Text = ResourceStrings.GetString(634806193)
                    .LabelEleven.Text = ResourceStrings.GetString(634805435)
                    .LabelTen.Text = ResourceStrings.GetString(634806134)
                    _captionText = ResourceStrings.GetString(634805319)
                ' There is no case for mode 7, so a call with 7 keeps the default heading and
                ' leaves the controls as they were.
                Case 8
                    SetVisibleControls(3)
                    .EquationLabel2.Text = ResourceStrings.GetString(634805811)
                    .EquationLabel1.Text = ResourceStrings.GetString(634806006)
                    .LabelEleven.Text = ResourceStrings.GetString(634805435)
                    _captionText = ResourceStrings.GetString(634805929)
                Case 9
                    SetVisibleControls(4)
                    .EquationLabel2.Text = ResourceStrings.GetString(634805906)
                    .EquationLabel1.Text = ResourceStrings.GetString(634806006)
                    .LabelEleven.Text = ResourceStrings.GetString(634805435)
                    .LabelTen.Text = ResourceStrings.GetString(634804587)
                    _captionText = ResourceStrings.GetString(634805929)
                Case 10
                    SetVisibleControls(4)
                    .EquationLabel2.Text = ResourceStrings.GetString(634804510)
                    .EquationLabel1.Text = ResourceStrings.GetString(634804715)
                    .LabelEleven.Text = ResourceStrings.GetString(634805435)
                    .LabelTen.Text = ResourceStrings.GetString(634804587)
                    _captionText = ResourceStrings.GetString(634805929)
                Case 11
                    SetVisibleControls(3)
                    .EquationLabel2.Text = ResourceStrings.GetString(634804652)
                    .EquationLabel1.Text = ResourceStrings.GetString(634805906)
                    .LabelEleven.Text = ResourceStrings.GetString(634805680)
                    _captionText = ResourceStrings.GetString(634805929)
                Case 12
                    SetVisibleControls(3)
                    .EquationLabel2.Text = ResourceStrings.GetString(634804510)
                    .EquationLabel1.Text = ResourceStrings.GetString(634805906)
                    .LabelEleven.Text = ResourceStrings.GetString(634804346)
                    _captionText = ResourceStrings.GetString(634805929)
                Case 13
                    SetVisibleControls(5)
                    .EquationLabel2.Text = ResourceStrings.GetString(634804305)
                    .EquationLabel1.Text = ResourceStrings.GetString(634805906)
                    .LabelEleven.Text = ResourceStrings.GetString(634805680)
                    .LabelTen.Text = ResourceStrings.GetString(634806134)
                    .LabelNine.Text = ResourceStrings.GetString(634805435)
                    _captionText = ResourceStrings.GetString(634805929)
                Case 14
                    SetVisibleControls(5)
                    .EquationLabel2.Text = ResourceStrings.GetString(634805906)
                    .EquationLabel1.Text = ResourceStrings.GetString(634806006)
                    .LabelEleven.Text = ResourceStrings.GetString(634804257)
                    .LabelTen.Text = ResourceStrings.GetString(634804227)
                    .LabelNine.Text = ResourceStrings.GetString(634804587)
                    _captionText = ResourceStrings.GetString(634805929)
            End Select
        End With
    End Sub
    ''' <summary>
    ''' Each case is one equation with value1 on the left, and each branch is that equation
    ''' rearranged for one unknown. The flags are tested in order from First to Fifth, and only the
    ''' first true one is used. If no flag is true, the formula is outside 160 to 172, or the chosen
    ''' unknown has no branch in that case, then Result and message keep their previous values. The
    ''' message parameter is written only for the third unknown of 164 and 165.
    ''' </summary>
    Public Sub ComputeValue(ByRef message As String, ByVal formula As Byte, ByVal value1 As Double, ByVal value2 As Double, ByVal value3 As Double, ByVal value4 As Double, ByVal value5 As Double)
        ' Any run-time error jumps to label 20. Normal completion also falls through to 20, where
        ' Err.Number is 0 and nothing is reported. Dividing Doubles by zero raises no error in VB;
        ' it yields infinity or NaN, which CStr turns into text, so such inputs reach Result and
        ' not the handler.
        On Error GoTo 20
        With WindowsApplication4.MainForm.DefInstance
            Select Case formula
                ' Solves value1 = value2 * value3. For value2 10 and value3 2, the first branch
                ' gives 20, and solving for the second with value1 20 gives 20 / 2 = 10.
                Case 160
                    If SolveForFirst Then
                        Result = CStr(value2 * value3)
                    ElseIf SolveForSecond Then
                        Result = CStr(value1 / value3)
                    ElseIf SolveForThird Then
                        Result = CStr(value1 / value2)
                    End If
                ' Solves value1 = value2 * (1 - value3). The third branch is 1 - value1 / value2
                ' written with a negation. For value2 200 and value3 0.25, value1 is 150, and the
                ' third branch gives -(150/200 - 1) = 0.25.
                Case 161
                    If SolveForFirst Then
                        Result = CStr(value2 * (1 - value3))
                    ElseIf SolveForSecond Then
                        Result = CStr(value1 / (1 - value3))
                    ElseIf SolveForThird Then
                        Result = CStr(-(value1 / value2 - 1))
                    End If
                ' Here 1 - (-value3 * value4) equals 1 + value3 * value4, so value1 = value2 * (1
                ' + value3 * value4). For value2 100, value3 0.02 and value4 5, the factor is 1.1
                ' and value1 is 110. Solving for the third gives (110/100 - 1) / 5 = 0.02.
                Case 162
                    If SolveForFirst Then
                        Result = CStr(value2 * (1 - (-value3 * value4)))
                    ElseIf SolveForSecond Then
                        Result = CStr(value1 / (1 - (-value3 * value4)))
                    ElseIf SolveForThird Then
                        Result = CStr((value1 / value2 - 1) / value4)
                    ElseIf SolveForFourth Then
                        Result = CStr((value1 / value2 - 1) / value3)
                    End If
                ' Solves value1 = value2 / value3, and the third branch inverts it as value2 /
                ' value1. For value2 12 and value3 4, value1 is 3, and the third branch gives 12 /
                ' 3 = 4.
                Case 163
                    If SolveForFirst Then
                        Result = CStr(value2 / value3)
                    ElseIf SolveForSecond Then
                        Result = CStr(value1 * value3)
                    ElseIf SolveForThird Then
                        Result = CStr(value2 / value1)
                    End If
                ' Solves value1 = value2 * (1 - value3 / (value4 * (1 + value5 * value3))). value3
                ' appears twice, once alone and once beside value5. The third unknown gets no
                ' number: it sets message from a resource string and leaves Result untouched.
                Case 164
                    If SolveForFirst Then
                        Result = CStr(value2 * (1 - (value3 / (value4 * (1 - (-value5 * value3))))))
                    ElseIf SolveForSecond Then
                        Result = CStr(value1 / (1 - (value3 / (value4 * (1 - (-value5 * value3))))))
                    ElseIf SolveForThird Then
                        message = ResourceStrings.GetString(634804461)
                    ElseIf SolveForFourth Then
                        ' From 1 - value1 / value2 = value3 / (value4 * (1 + value5 * value3)),
                        ' value4 is value3 divided by both remaining factors.
                        Result = CStr(value3 / ((1 - value1 / value2) * (1 - (-value5 * value3))))
                    ElseIf SolveForFifth Then
                        ' Applies the same identity solved for value5. value3 / (value4 * (1 -
                        ' value1 / value2)) equals 1 + value5 * value3, so subtracting 1 and
                        ' dividing by value3 leaves value5.
                        Result = CStr((value3 / (value4 * (1 - value1 / value2)) - 1) / value3)
                    End If
                ' Solves value1 = value2 * (1 - value3 / (1 + value4 * value3)), the 164 form with
                ' no separate divisor and with value4 in value5's place. As in 164, the third
                ' unknown only sets message.
                Case 165
                    If SolveForFirst Then
                        Result = CStr(value2 * (1 - (value3 / (1 - (-value4 * value3)))))
                    ElseIf SolveForSecond Then
                        Result = CStr(value1 / (1 - (value3 / (1 - (-value4 * value3)))))
                    ElseIf SolveForThird Then
                        message = ResourceStrings.GetString(634804408)
                    ElseIf SolveForFourth Then
                        ' For value3 0.5 and value4 2, the first branch gives value1 = value2 *
                        ' 0.75, so 75 for value2 100. Here the fourth branch finds 1 - 0.75 =
                        ' 0.25, then 0.5 / 0.25 = 2, then (2 - 1) / 0.5 = 2.
                        Result = CStr((value3 / (1 - value1 / value2) - 1) / value3)
                    End If
                ' Uses the same equation and branches as case 161.
                Case 166
                    If SolveForFirst Then
                        Result = CStr(value2 * (1 - value3))
                    ElseIf SolveForSecond Then
                        Result = CStr(value1 / (1 - value3))
                    ElseIf SolveForThird Then
                        Result = CStr(-(value1 / value2 - 1))
                    End If
                ' Solves value1 = value2 * value3 / value4, with each branch moving the other
                ' three terms across. For value2 6, value3 4 and value4 8, the first branch gives
                ' 3, and the fourth gives 6 * 4 / 3 = 8.
                Case 167
                    If SolveForFirst Then
                        Result = CStr(value2 * (value3 / value4))
                    ElseIf SolveForSecond Then
                        Result = CStr(value1 * (value4 / value3))
                    ElseIf SolveForThird Then
                        Result = CStr(value1 * (value4 / value2))
                    ElseIf SolveForFourth Then
                        Result = CStr(value2 * (value3 / value1))
                    End If
                ' Uses the same equation and branches as case 167.
                Case 168
                    If SolveForFirst Then
                        Result = CStr(value2 * (value3 / value4))
                    ElseIf SolveForSecond Then
                        Result = CStr(value1 * (value4 / value3))
                    ElseIf SolveForThird Then
                        Result = CStr(value1 * (value4 / value2))
                    ElseIf SolveForFourth Then
                        Result = CStr(value2 * (value3 / value1))
                    End If
                ' Uses the same equation and branches as case 163.
                Case 169
                    If SolveForFirst Then
                        Result = CStr(value2 / value3)
                    ElseIf SolveForSecond Then
                        Result = CStr(value1 * value3)
                    ElseIf SolveForThird Then
                        Result = CStr(value2 / value1)
                    End If
                ' Uses the same equation and branches as cases 163 and 169.
                Case 170
                    If SolveForFirst Then
                        Result = CStr(value2 / value3)
                    ElseIf SolveForSecond Then
                        Result = CStr(value1 * value3)
                    ElseIf SolveForThird Then
                        Result = CStr(value2 / value1)
                    End If
                ' Solves value1 = value2 / (value3 * (1 + value4 * value5)). The fourth and fifth
                ' branches share value2 / (value1 * value3) - 1, which equals value4 * value5, and
                ' divide it by the other factor. For value2 60, value3 2, value4 0.5 and value5 4,
                ' value1 is 60 / 6 = 10, and the fourth branch gives (60/20 - 1) / 4 = 0.5.
                Case 171
                    If SolveForFirst Then
                        Result = CStr(value2 / (value3 * (1 - (-value4 * value5))))
                    ElseIf SolveForSecond Then
                        Result = CStr(value1 * (value3 * (1 - (-value4 * value5))))
                    ElseIf SolveForThird Then
                        Result = CStr(value2 / (value1 * (1 - (-value4 * value5))))
                    ElseIf SolveForFourth Then
                        Result = CStr((value2 / (value1 * value3) - 1) / value5)
                    ElseIf SolveForFifth Then
                        Result = CStr((value2 / (value1 * value3) - 1) / value4)
                    End If
                ' Solves value1 = value2 * (value3 - value4 / value5). For value2 4, value3 10,
                ' value4 6 and value5 3, the first branch gives 4 * (10 - 2) = 32. With value1 32,
                ' the fifth branch gives 6 / (10 - 32/4) = 3.
                Case 172
                    If SolveForFirst Then
                        Result = CStr(value2 * (value3 - value4 / value5))
                    ElseIf SolveForSecond Then
                        Result = CStr(value1 / (value3 - value4 / value5))
                    ElseIf SolveForThird Then
                        Result = CStr(value1 / value2 + value4 / value5)
                    ElseIf SolveForFourth Then
                        Result = CStr((value3 - value1 / value2) * value5)
                    ElseIf SolveForFifth Then
                        Result = CStr(value4 / (value3 - value1 / value2))
                    End If
            End Select
        End With
20:     If Err.Number > 0 Then ErrorHandler.HandleError(0)
    End Sub
End Module
