' Computes engineering-style results from numbers the user typed into the main form and shows them
' on the solutions form; a second routine hides a fixed set of main-form controls.
' CalculateSolution picks one formula by matching its argument against resource strings. It reads
' the needed fields with CDbl, combines them with System.Math.Pow, and writes formatted answers
' and captions to the solutions form. UpdateSolutionLabels then runs once for every outcome that
' does not raise an error. The main form and the solutions form are reached only through their
' DefInstance properties, so both routines act on those shared instances.
Imports System.Math

Partial Module FormulaSolver

    Sub HideResultControls()
        ' Only Visible is changed; each control keeps its text and value, so setting Visible back
        ' to True shows what was there before.
        With MainForm.DefInstance
            .LabelSlot17.Visible = False
            .Label8.Visible = False
            .EighthLabel.Visible = False
            .Label9.Visible = False
            .GetConvertMenuItem.Visible = False
            .LabelSlot18.Visible = False
            .ClickMenuItemH.Visible = False
            .ClickMenuItemG.Visible = False
            .LabelSlot30.Visible = False
            .ClickMenuItemF.Visible = False
            .ClickMenuItemC.Visible = False
            .LabelSlot27.Visible = False
            .LabelSlot28.Visible = False
            .ClickMenuItemD.Visible = False
            .LabelSlot19.Visible = False
            .FirstHoverMenuItem.Visible = False
            .LabelSlot21.Visible = False
            .LabelSlot22.Visible = False
            .FirstClickMenuItem.Visible = False
            .LabelSlot24.Visible = False
            .ClickMenuItemB.Visible = False
            .ClickMenuItemI.Visible = False
            .Label7.Visible = False
            .Label23.Visible = False
            .Label24.Visible = False
            .Label25.Visible = False
            .Label26.Visible = False
            .Label27.Visible = False
            .Label28.Visible = False
            .Label29.Visible = False
            .Label30.Visible = False
            .Label31.Visible = False
            .Label32.Visible = False
            .Label33.Visible = False
            .Label34.Visible = False
            .Label35.Visible = False
            .Label36.Visible = False
            .Label37.Visible = False
            .ComboBoxSelection.Visible = False
            .panel_equations.Visible = False
            .ConvertPanel.Visible = False
            .ActionButton.Visible = False
        End With
    End Sub

    ''' <summary>
    ''' Any matched case reads its own fields, so the same text can hold values that count in one
    ''' formula and are ignored in another.
    ''' </summary>
    Sub CalculateSolution(ByVal x As String)
        ' A CDbl on blank or non-numeric text raises an error and jumps to err_. That skips
        ' UpdateSolutionLabels, and any label already made visible or given text before the
        ' failing line keeps that state.
        On Error GoTo err_
        ' Runs before the Select Case, so it takes effect even when no case matches.
        ResetSolutionTexts()
        ' The terms are shared scratch values; a case that uses one either assigns it first or, as
        ' in the weighted-sum case, resets it explicitly.
        Dim firstTerm As Double = 0
        Dim secondTerm As Double = 0
        Dim thirdTerm As Double = 0

        ' Cases are tested in order against resource strings, and the first equal one wins. If
        ' nothing matches, no answer is computed, but UpdateSolutionLabels still runs.
        Select Case x
            Case ResourceStrings.GetString(634717429)
                With MainForm.DefInstance
                    ' Inside the nested With, a leading dot refers to the solutions form, which is
                    ' why every main-form field is written out in full.
                    With frmsolutions.DefInstance
                        .lab_ans_1.Visible = True
                        .Answer2Label.Visible = True
                        .Answer3Label.Visible = True
                        .AnswerPrs7Label.Visible = True
                        .AnswerPrs8Label.Visible = True
                        .AnswerPrs9Label.Visible = True
                        .lab_ans_1.Text = ResourceStrings.GetString(634816052)
                        .Answer2Label.Text = ResourceStrings.GetString(634816017)
                        .Answer3Label.Text = ResourceStrings.GetString(634816240)
                        ' Each term is a plain sum of seven fields, and the three sums use
                        ' separate field sets.
                        firstTerm = CDbl(MainForm.DefInstance.SixteenthMenuItem.Text) + CDbl(MainForm.DefInstance.FourteenthMenuItem.Text) + CDbl(MainForm.DefInstance.LabelSlot17.Text) + CDbl(MainForm.DefInstance.EighthMenuItem.Text) + CDbl(MainForm.DefInstance.LabelSlot18.Text) + CDbl(MainForm.DefInstance.FifthMenuItem.Text) + CDbl(MainForm.DefInstance.TenthMenuItem.Text)
                        secondTerm = CDbl(MainForm.DefInstance.LabelSlot14.Text) + CDbl(MainForm.DefInstance.LabelSlot13.Text) + CDbl(MainForm.DefInstance.LabelSlot19.Text) + CDbl(MainForm.DefInstance.NineteenthMenuItem.Text) + CDbl(MainForm.DefInstance.SeventeenthMenuItem.Text) + CDbl(MainForm.DefInstance.NinthMenuItem.Text) + CDbl(MainForm.DefInstance.LabelSlot10.Text)
                        thirdTerm = CDbl(MainForm.DefInstance.LabelSlot09.Text) + CDbl(MainForm.DefInstance.LabelSlot08.Text) + CDbl(MainForm.DefInstance.FifteenthMenuItem.Text) + CDbl(MainForm.DefInstance.FileExplorerMenuItem.Text) + CDbl(MainForm.DefInstance.LabelSlot20.Text) + CDbl(MainForm.DefInstance.LabelSlot04.Text) + CDbl(MainForm.DefInstance.LabelSlot21.Text)
                        ' The denominator is 0.567 + t - t². For t = 0.2 it is 0.567 + 0.2 - 0.04
                        ' = 0.727.
                        .AnswerPrs7Label.Text = Format((CDbl(MainForm.DefInstance.GetOpenButton.Text) / (0.567 + firstTerm - Pow(firstTerm, 2))), NumberFormat)
                        ' For secondTerm = 0.16 the divisor is (0.34 + 0.16)² = 0.25, so the field
                        ' value is multiplied by four.
                        .AnswerPrs8Label.Text = Format((CDbl(MainForm.DefInstance.FifthLabel.Text) / Pow((0.34 + secondTerm), 2)), NumberFormat)
                        .AnswerPrs9Label.Text = Format((0.04 + thirdTerm), NumberFormat)
                        .lab_solution.Text = ResourceStrings.GetString(634816212)
                    End With
                End With
            Case ResourceStrings.GetString(634717414)
                With frmsolutions.DefInstance
                    .lab_ans_1.Visible = True
                    .AnswerPrs7Label.Visible = True
                    .lab_ans_1.Text = ResourceStrings.GetString(634816169)
                    ' Pow with 0.5 is a square root, so inputs of 4 and 9 give √36 = 6 before the
                    ' scaling factors are applied.
                    firstTerm = 1.1730000000000002E-13 * Pow(CDbl(MainForm.DefInstance.GetOpenButton.Text) * CDbl(MainForm.DefInstance.FifthLabel.Text), 0.5) * CDbl(MainForm.DefInstance.GetExtractMenuItem.Text)
                    secondTerm = CDbl(MainForm.DefInstance.txtReIn.Text) * Pow(CDbl(MainForm.DefInstance.SixteenthMenuItem.Text) + CDbl(MainForm.DefInstance.FourteenthMenuItem.Text), 0.6)
                    ' The result is the scaled square-root product divided by txtReIn times (sum
                    ' of two fields)^0.6.
                    .AnswerPrs7Label.Text = Format((firstTerm / secondTerm), NumberFormat)
                    .lab_solution.Text = ResourceStrings.GetString(634816143)
                End With
            Case ResourceStrings.GetString(634717371)
                With frmsolutions.DefInstance
                    .lab_ans_1.Visible = True
                    .AnswerPrs7Label.Visible = True
                    .lab_ans_1.Text = ResourceStrings.GetString(634814838)
                    .lab_solution.Text = ResourceStrings.GetString(634814807)
                    ' Both reciprocals are added before the square root. With 2 and 2 the sum is 1
                    ' and the root is 1.
                    firstTerm = 1.0129999999999999E-07 * Pow(CDbl(MainForm.DefInstance.txtReIn.Text), 1.75) * Pow((1 / CDbl(MainForm.DefInstance.GetOpenButton.Text)) + (1 / CDbl(MainForm.DefInstance.FifthLabel.Text)), 0.5)
                    ' In VB, 1 / 3 is floating-point division, so this takes cube roots. For 8 and
                    ' 27 it gives (2 + 3)² = 25, then multiplies by the third field.
                    secondTerm = CDbl(MainForm.DefInstance.GetExtractMenuItem.Text) * Pow(Pow(CDbl(MainForm.DefInstance.SixteenthMenuItem.Text), (1 / 3)) + Pow(CDbl(MainForm.DefInstance.FourteenthMenuItem.Text), (1 / 3)), 2)
                    .AnswerPrs7Label.Text = Format((firstTerm / secondTerm), NumberFormat)
                End With
            Case ResourceStrings.GetString(634717354)
                With frmsolutions.DefInstance
                    .lab_ans_1.Visible = True
                    .AnswerPrs7Label.Visible = True
                    .lab_ans_1.Text = ResourceStrings.GetString(634814777)
                    .lab_solution.Text = ResourceStrings.GetString(634814737)
                    ' Six fields are summed here, and FifthLabel is added on the next line before
                    ' dividing by GetOpenButton.
                    firstTerm = CDbl(MainForm.DefInstance.SixteenthMenuItem.Text) + CDbl(MainForm.DefInstance.FourteenthMenuItem.Text) + CDbl(MainForm.DefInstance.LabelSlot17.Text) + CDbl(MainForm.DefInstance.EighthMenuItem.Text) + CDbl(MainForm.DefInstance.LabelSlot18.Text) + CDbl(MainForm.DefInstance.FifthMenuItem.Text)
                    firstTerm = firstTerm + CDbl(MainForm.DefInstance.FifthLabel.Text)
                    .AnswerPrs7Label.Text = Format((firstTerm / CDbl(MainForm.DefInstance.GetOpenButton.Text)), NumberFormat)
                End With
            Case ResourceStrings.GetString(634717338)
                With frmsolutions.DefInstance
                    .lab_ans_1.Visible = True
                    .AnswerPrs7Label.Visible = True
                    .lab_ans_1.Text = ResourceStrings.GetString(634814959)
                    .lab_solution.Text = ResourceStrings.GetString(634814923)
                    ' The exponent is x = p·q·0.001/r − 2.9. When p·q·0.001/r equals 2.9, x is 0.
                    secondTerm = CDbl(MainForm.DefInstance.SixteenthMenuItem.Text) * CDbl(MainForm.DefInstance.FifthLabel.Text) * 0.001 / CDbl(MainForm.DefInstance.GetOpenButton.Text) - 2.9
                    secondTerm = Pow(10, secondTerm)
                    ' Ten is raised to a power twice. With x = 0 the first step gives 1, and
                    ' 10¹/10 then displays 1.
                    .AnswerPrs7Label.Text = Format((Pow(10, secondTerm) / 10), NumberFormat)
                End With
            Case ResourceStrings.GetString(634718057)
                With frmsolutions.DefInstance
                    .lab_ans_1.Visible = True
                    .AnswerPrs7Label.Visible = True
                    .lab_ans_1.Text = ResourceStrings.GetString(634814894)
                    .lab_solution.Text = ResourceStrings.GetString(634814854)
                    Dim inputA As Double = CDbl(MainForm.DefInstance.GetOpenButton.Text)
                    Dim inputB As Double = CDbl(MainForm.DefInstance.FifthLabel.Text)
                    Dim inputC As Double = CDbl(MainForm.DefInstance.GetExtractMenuItem.Text)
                    ' The cube root is applied to B⁴/A. With B = 2 and A = 2, 16/2 = 8 gives 2,
                    ' which is then scaled by C and the constant.
                    .AnswerPrs7Label.Text = Format(((3.5600000000000005E-05 * inputC) * Pow((Pow(inputB, 4) / (inputA)), (1 / 3))), NumberFormat)
                End With
            Case ResourceStrings.GetString(634718012)
                With frmsolutions.DefInstance
                    .lab_ans_1.Visible = True
                    .AnswerPrs7Label.Visible = True
                    .lab_ans_1.Text = ResourceStrings.GetString(634814555)
                    .lab_solution.Text = ResourceStrings.GetString(634814526)
                    Dim factorA As Double = CDbl(MainForm.DefInstance.GetOpenButton.Text)
                    Dim factorB As Double = CDbl(MainForm.DefInstance.FifthLabel.Text)
                    Dim factorC As Double = CDbl(MainForm.DefInstance.GetExtractMenuItem.Text)
                    ' Only 10.4 is divided by C, before adding B. With C = 2 the bracket is B +
                    ' 5.2.
                    .AnswerPrs7Label.Text = Format((factorA * (factorB + 10.4 / factorC)), NumberFormat)
                End With
            ' This case builds a weighted sum of up to twenty-two fields, each with its own
            ' multiplier.
            Case ResourceStrings.GetString(634760260)
                firstTerm = 0
                ' Val reads only leading numeric characters and gives 0 for blank text, so empty
                ' or non-positive fields add nothing. Text such as "12abc" passes the Val test but
                ' fails CDbl, which sends control to err_.
                If Val(MainForm.DefInstance.GetRotateMenuItem.Text) > 0 Then
                    firstTerm = firstTerm + CDbl(MainForm.DefInstance.GetRotateMenuItem.Text) * 4.8
                End If
                If Val(MainForm.DefInstance.t2.Text) > 0 Then
                    firstTerm = firstTerm + CDbl(MainForm.DefInstance.t2.Text) * 17.1
                End If
                If Val(MainForm.DefInstance.GetTimeLabel.Text) > 0 Then
                    firstTerm = firstTerm + CDbl(MainForm.DefInstance.GetTimeLabel.Text) * 11.3
                End If
                If Val(MainForm.DefInstance.GetCountLabel.Text) > 0 Then
                    firstTerm = firstTerm + CDbl(MainForm.DefInstance.GetCountLabel.Text) * 20
                End If
                If Val(MainForm.DefInstance.t5.Text) > 0 Then
                    firstTerm = firstTerm + CDbl(MainForm.DefInstance.t5.Text) * 60
                End If
                If Val(MainForm.DefInstance.FifthSeparator.Text) > 0 Then
                    firstTerm = firstTerm + CDbl(MainForm.DefInstance.FifthSeparator.Text) * 12.5
                End If
                If Val(MainForm.DefInstance.FourthSeparator.Text) > 0 Then
                    firstTerm = firstTerm + CDbl(MainForm.DefInstance.FourthSeparator.Text) * 48.2
                End If
                If Val(MainForm.DefInstance.GetFileCountLabel.Text) > 0 Then
                    firstTerm = firstTerm + CDbl(MainForm.DefInstance.GetFileCountLabel.Text) * 37.7
                End If
                If Val(MainForm.DefInstance.GetReportMenuItem.Text) > 0 Then
                    firstTerm = firstTerm + CDbl(MainForm.DefInstance.GetReportMenuItem.Text) * 25.7
                End If
                If Val(MainForm.DefInstance.FirstSeparator.Text) > 0 Then
                    firstTerm = firstTerm + CDbl(MainForm.DefInstance.FirstSeparator.Text) * 54.3
                End If
                If Val(MainForm.DefInstance.GetDeleteMenuItem.Text) > 0 Then
                    firstTerm = firstTerm + CDbl(MainForm.DefInstance.GetDeleteMenuItem.Text) * 68
                End If
                If Val(MainForm.DefInstance.t12.Text) > 0 Then
                    firstTerm = firstTerm + CDbl(MainForm.DefInstance.t12.Text) * 91
                End If
                If Val(MainForm.DefInstance.t13.Text) > 0 Then
                    firstTerm = firstTerm + CDbl(MainForm.DefInstance.t13.Text) * 62.5
                End If
                If Val(MainForm.DefInstance.CalculateButton.Text) > 0 Then
                    firstTerm = firstTerm + CDbl(MainForm.DefInstance.CalculateButton.Text) * 25
                End If
                If Val(MainForm.DefInstance.ButtonOne.Text) > 0 Then
                    firstTerm = firstTerm + CDbl(MainForm.DefInstance.ButtonOne.Text) * 38.6
                End If
                If Val(MainForm.DefInstance.ButtonSlot04.Text) > 0 Then
                    firstTerm = firstTerm + CDbl(MainForm.DefInstance.ButtonSlot04.Text) * 57.9
                End If
                If Val(MainForm.DefInstance.ButtonSlot03.Text) > 0 Then
                    firstTerm = firstTerm + CDbl(MainForm.DefInstance.ButtonSlot03.Text) * 50.1
                End If
                If Val(MainForm.DefInstance.ButtonSlot02.Text) > 0 Then
                    firstTerm = firstTerm + CDbl(MainForm.DefInstance.ButtonSlot02.Text) * 23.2
                End If
                If Val(MainForm.DefInstance.t19.Text) > 0 Then
                    firstTerm = firstTerm + CDbl(MainForm.DefInstance.t19.Text) * 23.2
                End If
                If Val(MainForm.DefInstance.t20.Text) > 0 Then
                    firstTerm = firstTerm + CDbl(MainForm.DefInstance.t20.Text) * 46.6
                End If
                If Val(MainForm.DefInstance.ButtonSlot06.Text) > 0 Then
                    firstTerm = firstTerm + CDbl(MainForm.DefInstance.ButtonSlot06.Text) * 16.7
                End If
                If Val(MainForm.DefInstance.EquationComboBox.Text) > 0 Then
                    firstTerm = firstTerm + CDbl(MainForm.DefInstance.EquationComboBox.Text) * 11.6
                End If
                If Val(MainForm.DefInstance.t23.Text) > 0 Then
                    firstTerm = firstTerm + CDbl(MainForm.DefInstance.t23.Text) * 8.5
                End If
                If Val(MainForm.DefInstance.GetFormatComboBox.Text) > 0 Then
                    firstTerm = firstTerm + CDbl(MainForm.DefInstance.GetFormatComboBox.Text) * 6.1
                End If
                ' The weighted sum is shown unchanged as the first answer, and the second answer
                ' is derived from it.
                With frmsolutions.DefInstance
                    .lab_ans_1.Visible = True
                    .Answer2Label.Visible = True
                    .AnswerPrs7Label.Visible = True
                    .AnswerPrs8Label.Visible = True
                    .lab_ans_1.Text = ResourceStrings.GetString(634814493)
                    .Answer2Label.Text = ResourceStrings.GetString(634814715)
                    .lab_solution.Text = ResourceStrings.GetString(634814683)
                    .AnswerPrs7Label.Text = Format(firstTerm, NumberFormat)
                    ' The result is (sum × (status − selection) / panel)⁴ × 10⁻¹². For a sum of
                    ' 100, a difference of 10 and a divisor of 1000, the inner value is 1, giving
                    ' 1E-12.
                    .AnswerPrs8Label.Text = Format((Pow(((firstTerm * (CDbl(MainForm.DefInstance.GetFirstStatusLabel.Text) - CDbl(MainForm.DefInstance.ComboBoxSelection.Text))) / CDbl(MainForm.DefInstance.ConvertPanel.Text)), 4) * 1.0E-12), NumberFormat)
                End With
        End Select
        ' Reached after any case, including no match, but only when no conversion error occurred.
        Call UpdateSolutionLabels(String.Empty)
        Exit Sub
err_:
        ' Every runtime error in the routine ends here, and the routine exits without updating the
        ' labels further.
        ErrorHandler.HandleError(0)
    End Sub

End Module
