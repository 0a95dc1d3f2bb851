' Shows a formula calculator in two passes, keyed by a formula name. Called from a TreeView, it
' sets up the main window for that formula: the caption, the visible prompt labels and the topic
' text. Called from a Button, it evaluates the formula from module-level inputs and writes each
' intermediate value to the solutions form. The inputs are FirstTerm, InnerDimension, Depth,
' InputZ, FifthTerm and SideB, plus _equationValueSeven to _equationValueNine. They are only read
' here, so they must be filled before the Button pass. Results go into the shared fields Result,
' SecondResult and _equationValueFourteen onward, and they keep their values after the call. After
' the formula-specific work, a common step checks the same source type again to refresh the
' background, topic text and solution labels, and runtime errors are routed to ErrorHandler.
Partial Module FormulaSolver

    ''' <summary>
    ''' The runtime type of source picks the branch in every case: a TreeView prepares input prompts
    ''' and a Button computes answers. For any other control, or for Nothing (TypeOf Nothing Is X is
    ''' False), neither branch runs. Most cases assign Result and SecondResult. Larger formulas also
    ''' assign _equationValueFourteen to _equationValueEighteen. Those fields are module-level, so a
    ''' later case that does not assign them leaves the earlier numbers in place.
    ''' </summary>
    Public Sub ShowCalculation(ByVal formulaName As String, ByVal source As System.Windows.Forms.Control)

        ' Starts empty, so a case that never assigns it passes an empty topic to ShowTopicText in
        ' the dispatch after the Select.
        Dim topicText As String = String.Empty

        ' A runtime error anywhere below, including inside the helper calls, jumps straight to L1.
        ' It then skips the rest of the case and the refresh dispatch after the Select.
        On Error GoTo L1

        ' Used only by the TreeView branches, which write prompt captions into its EquationLabel
        ' and numbered Label controls.
        Dim mainWindow As MainForm = MainForm.DefInstance

        ' The cases are checked from top to bottom against strings from ResourceStrings.caq, and
        ' the first match wins. There is no Case Else, so an unknown name does nothing here but
        ' still reaches the dispatch after End Select.
        Select Case formulaName
            ' Button pass: Result scales FirstTerm by one plus InnerDimension times the difference
            ' Depth - InputZ. SecondResult is that difference on its own.
            Case ResourceStrings.caq(634724622)
                If TypeOf source Is System.Windows.Forms.TreeView Then
                    _captionText = ResourceStrings.caq(634727698)
                    ' Four prompt labels are filled right after this call: EquationLabel2,
                    ' EquationLabel1, LabelEleven and LabelTen.
                    ShowStage(4)
                    mainWindow.EquationLabel2.Text = ResourceStrings.caq(634727687)
                    mainWindow.EquationLabel1.Text = ResourceStrings.caq(634727891)
                    mainWindow.LabelEleven.Text = ResourceStrings.caq(634727843)
                    mainWindow.LabelTen.Text = ResourceStrings.caq(634727811)
                    topicText = ResourceStrings.caq(634727523)
                    ShowTopicText(9, topicText)
                ElseIf TypeOf source Is System.Windows.Forms.Button Then
                    ' Example: FirstTerm 100, InnerDimension 0.002, Depth 50 and InputZ 20 give a
                    ' difference of 30, so 0.002 * 30 = 0.06 and Result = 100 * 1.06 = 106.
                    Result = FirstTerm * (1 + InnerDimension * (Depth - InputZ))
                    SecondResult = Depth - InputZ
                    With frmsolutions.DefInstance
                        .lab_ans_1.Text = ResourceStrings.caq(634728288)
                        .Answer2Label.Text = ResourceStrings.caq(634728255)
                        ShowAnswerSteps(2)
                        ' The difference is shown in the first value slot and the scaled Result in
                        ' the second, the reverse of the order in which they were computed.
                        .AnswerPrs7Label.Text = Format(SecondResult, NumberFormat)
                        .AnswerPrs8Label.Text = Format(Result, NumberFormat)
                        ' The solutions form echoes the formula name that was matched, so the
                        ' shown steps can be traced back to their case.
                        .lab_solution.Text = formulaName
                    End With
                End If
            ' Same shape as the first case, but the InnerDimension term is doubled. With the
            ' inputs from the first example, 100 * (1 + 2 * 0.06) gives Result 112.
            Case ResourceStrings.caq(634724832)
                If TypeOf source Is System.Windows.Forms.TreeView Then
                    _captionText = ResourceStrings.caq(634728224)
                    ShowStage(4)
                    mainWindow.EquationLabel2.Text = ResourceStrings.caq(634728215)
                    mainWindow.EquationLabel1.Text = ResourceStrings.caq(634727891)
                    mainWindow.LabelEleven.Text = ResourceStrings.caq(634727843)
                    mainWindow.LabelTen.Text = ResourceStrings.caq(634727811)
                    topicText = ResourceStrings.caq(634728419)
                    ShowTopicText(9, topicText)
                ElseIf TypeOf source Is System.Windows.Forms.Button Then
                    ' The factor 2 is applied before the multiplication by FirstTerm. SecondResult
                    ' still holds only Depth - InputZ.
                    Result = FirstTerm * (1 + 2 * InnerDimension * (Depth - InputZ))
                    SecondResult = Depth - InputZ
                    With frmsolutions.DefInstance
                        .lab_ans_1.Text = ResourceStrings.caq(634728288)
                        .Answer2Label.Text = ResourceStrings.caq(634728174)
                        ShowAnswerSteps(2)
                        .AnswerPrs7Label.Text = Format(SecondResult, NumberFormat)
                        .AnswerPrs8Label.Text = Format(Result, NumberFormat)
                        .lab_solution.Text = formulaName
                    End With
                End If
            ' Third member of the family, with the InnerDimension term tripled. The first
            ' example's inputs give 100 * (1 + 0.18) = 118.
            Case ResourceStrings.caq(634724804)
                If TypeOf source Is System.Windows.Forms.TreeView Then
                    _captionText = ResourceStrings.caq(634728151)
                    ShowStage(4)
                    mainWindow.EquationLabel2.Text = ResourceStrings.caq(634728135)
                    mainWindow.EquationLabel1.Text = ResourceStrings.caq(634727891)
                    mainWindow.LabelEleven.Text = ResourceStrings.caq(634727843)
                    mainWindow.LabelTen.Text = ResourceStrings.caq(634727811)
                    ' This branch does not call ShowTopicText itself. The topic text assigned here
                    ' is shown by the dispatch after the Select.
                    topicText = ResourceStrings.caq(634728081)
                ElseIf TypeOf source Is System.Windows.Forms.Button Then
                    Result = FirstTerm * (1 + 3 * InnerDimension * (Depth - InputZ))
                    SecondResult = Depth - InputZ
                    With frmsolutions.DefInstance
                        .lab_ans_1.Text = ResourceStrings.caq(634726800)
                        .Answer2Label.Text = ResourceStrings.caq(634726510)
                        ShowAnswerSteps(2)
                        .AnswerPrs7Label.Text = Format(SecondResult, NumberFormat)
                        .AnswerPrs8Label.Text = Format(Result, NumberFormat)
                        .lab_solution.Text = formulaName
                    End With
                End If

            ' The TreeView branch leaves _captionText untouched, so SetBackgroundImage after the
            ' Select receives whatever caption an earlier call stored.
            Case ResourceStrings.caq(634724766)
                If TypeOf source Is System.Windows.Forms.TreeView Then
                    ShowStage(4)
                    mainWindow.EquationLabel2.Text = ResourceStrings.caq(634728135)
                    mainWindow.EquationLabel1.Text = ResourceStrings.caq(634726485)
                    mainWindow.LabelEleven.Text = ResourceStrings.caq(634727843)
                    mainWindow.LabelTen.Text = ResourceStrings.caq(634727811)
                    topicText = ResourceStrings.caq(634728081)
                ElseIf TypeOf source Is System.Windows.Forms.Button Then
                    ' Same expression as the first case with a factor of one, so the same inputs
                    ' give the same Result of 106.
                    Result = FirstTerm * (1 + InnerDimension * (Depth - InputZ))
                    SecondResult = Depth - InputZ
                    With frmsolutions.DefInstance
                        .lab_ans_1.Text = ResourceStrings.caq(634728288)
                        .Answer2Label.Text = ResourceStrings.caq(634726510)
                        ShowAnswerSteps(2)
                        .AnswerPrs7Label.Text = Format(SecondResult, NumberFormat)
                        .AnswerPrs8Label.Text = Format(Result, NumberFormat)
                        .lab_solution.Text = formulaName
                    End With
                End If

            ' Unlike the cases above, five prompt labels are used here, adding LabelNine.
            Case ResourceStrings.caq(634724471)

                If TypeOf source Is System.Windows.Forms.TreeView Then
                    _captionText = ResourceStrings.caq(634726437)
                    ' LabelNine is the fifth label filled after this call.
                    ShowStage(5)
                    mainWindow.EquationLabel2.Text = ResourceStrings.caq(634726420)
                    mainWindow.EquationLabel1.Text = ResourceStrings.caq(634726633)
                    mainWindow.LabelEleven.Text = ResourceStrings.caq(634727843)
                    mainWindow.LabelTen.Text = ResourceStrings.caq(634727811)
                    mainWindow.LabelNine.Text = ResourceStrings.caq(634726592)
                    topicText = ResourceStrings.caq(634726554)
                ElseIf TypeOf source Is System.Windows.Forms.Button Then
                    ' Computed before Result on purpose, because the next line reads it.
                    SecondResult = Depth - InputZ
                    ' FirstTerm ^ 2 is evaluated before the multiplications and the final division
                    ' by FifthTerm. Example: InnerDimension 2, FirstTerm 3, Depth 10, InputZ 4 and
                    ' FifthTerm 6 give SecondResult 6 and Result 2 * 9 * 6 / 6 = 18. A zero
                    ' FifthTerm makes the divisor zero.
                    Result = InnerDimension * (FirstTerm ^ 2) * SecondResult / FifthTerm
                    With frmsolutions.DefInstance
                        .lab_ans_1.Text = ResourceStrings.caq(634728288)
                        .Answer2Label.Text = ResourceStrings.caq(634727353)
                        ShowAnswerSteps(2)
                        .AnswerPrs7Label.Text = Format(SecondResult, NumberFormat)
                        .AnswerPrs8Label.Text = Format(Result, NumberFormat)
                        .lab_solution.Text = formulaName
                    End With

                End If

            ' Matching this name runs nothing inside the Select. The dispatch after End Select
            ' still runs, with an empty topicText and, for a TreeView source, the caption from the
            ' previous call.
            Case ResourceStrings.caq(634727323)


            ' The Button pass gives a negative product scaled by 1/1000, then adds a second term
            ' proportional to InnerDimension and Depth.
            Case ResourceStrings.caq(634724352)

                If TypeOf source Is System.Windows.Forms.TreeView Then
                    _captionText = ResourceStrings.caq(634727310)
                    ShowStage(4)
                    mainWindow.EquationLabel2.Text = ResourceStrings.caq(634727038)
                    mainWindow.EquationLabel1.Text = ResourceStrings.caq(634726999)
                    mainWindow.LabelEleven.Text = ResourceStrings.caq(634726928)
                    mainWindow.LabelTen.Text = ResourceStrings.caq(634727157)
                    topicText = ResourceStrings.caq(634727121)

                ElseIf TypeOf source Is System.Windows.Forms.Button Then
                    ' Unary minus applies to InputZ before the multiplications. Example: InputZ 2,
                    ' Depth 10 and FirstTerm 1000 give -20000 / 1000 = -20.
                    Result = (-InputZ * Depth * FirstTerm) / 1000
                    ' Builds on Result, so it must follow it. Continuing the example,
                    ' InnerDimension 500 gives 0.5 * 10 * 13.6 = 68, and SecondResult = -20 + 68 =
                    ' 48.
                    SecondResult = Result + (InnerDimension / 1000 * Depth * 13.6)


                    With frmsolutions.DefInstance
                        .lab_ans_1.Text = ResourceStrings.caq(634729960)
                        .Answer2Label.Text = ResourceStrings.caq(634729942)
                        ShowAnswerSteps(2)
                        ' Result fills the first slot and SecondResult the second, matching the
                        ' order they were computed.
                        .AnswerPrs7Label.Text = Format(Result, NumberFormat)
                        .AnswerPrs8Label.Text = Format(SecondResult, NumberFormat)
                        .lab_solution.Text = formulaName
                    End With


                End If

            ' Three prompt labels are used (up to LabelEleven) and one answer step is shown.
            Case ResourceStrings.caq(634726172)

                If TypeOf source Is System.Windows.Forms.TreeView Then

                    _captionText = ResourceStrings.caq(634729919)
                    ShowStage(3)
                    mainWindow.EquationLabel2.Text = ResourceStrings.caq(634729900)
                    mainWindow.EquationLabel1.Text = ResourceStrings.caq(634729862)
                    mainWindow.LabelEleven.Text = ResourceStrings.caq(634729562)
                    topicText = ResourceStrings.caq(634729535)
                ElseIf TypeOf source Is System.Windows.Forms.Button Then

                    ' Example: FirstTerm 4, InputZ 10 and InnerDimension 7 give 4 * 3 = 12.
                    ' Reversing InputZ and InnerDimension flips the sign.
                    Result = FirstTerm * (InputZ - InnerDimension)

                    With frmsolutions.DefInstance
                        .lab_ans_1.Text = ResourceStrings.caq(634730333)
                        ' Only one step is shown, so only lab_ans_1 and AnswerPrs7Label are
                        ' filled.
                        ShowAnswerSteps(1)

                        .AnswerPrs7Label.Text = Format(Result, NumberFormat)
                        .lab_solution.Text = formulaName
                    End With
                End If

            ' Five prompt labels are used, and the Button pass fills five answer slots from one
            ' circle area.
            Case ResourceStrings.caq(634726381)

                If TypeOf source Is System.Windows.Forms.TreeView Then
                    _captionText = ResourceStrings.caq(634730316)
                    ShowStage(5)
                    mainWindow.EquationLabel2.Text = ResourceStrings.caq(634730290)
                    mainWindow.EquationLabel1.Text = ResourceStrings.caq(634730258)
                    mainWindow.LabelEleven.Text = ResourceStrings.caq(634730494)
                    mainWindow.LabelTen.Text = ResourceStrings.caq(634730448)
                    mainWindow.LabelNine.Text = ResourceStrings.caq(634730411)
                    topicText = ResourceStrings.caq(634730383)

                ElseIf TypeOf source Is System.Windows.Forms.Button Then
                    ' Area of a circle whose diameter is InnerDimension / 1000. Example:
                    ' InnerDimension 1000 gives a radius of 0.5 and Result = Pi * 0.25 ≈ 0.7854.
                    Result = Pi * (((InnerDimension / 1000) / 2) ^ 2)


                    ' The * 1000 and / 1000 cancel, so this equals FirstTerm * Result * InputZ.
                    ' Example: FirstTerm 2 and InputZ 3 with the area above give about 4.712.
                    SecondResult = (FirstTerm * 1000) * Result * InputZ / 1000

                    ' Does not use the circle area; it is Depth * InputZ scaled down by 1000.
                    _equationValueFourteen = Depth * InputZ / 1000

                    ' Same pattern as SecondResult, with FifthTerm in place of FirstTerm, so it
                    ' shares the factor Result * InputZ.
                    _equationValueFifteen = (FifthTerm * 1000) * Result * InputZ / 1000

                    ' Remainder after subtracting both parts from SecondResult. It must be
                    ' computed after both of them.
                    _equationValueSixteen = SecondResult - _equationValueFourteen - _equationValueFifteen

                    With frmsolutions.DefInstance
                        .lab_ans_1.Text = ResourceStrings.caq(634728749)
                        .Answer2Label.Text = ResourceStrings.caq(634728713)
                        .Answer3Label.Text = ResourceStrings.caq(634728941)
                        .Answer4Label.Text = ResourceStrings.caq(634728891)
                        .Answer5Label.Text = ResourceStrings.caq(634728872)
                        ShowAnswerSteps(5)
                        ' SecondResult takes the first slot and the two parts removed from it
                        ' follow, then the remainder.
                        .AnswerPrs7Label.Text = Format(SecondResult, NumberFormat)
                        .AnswerPrs8Label.Text = Format(_equationValueFourteen, NumberFormat)
                        .AnswerPrs9Label.Text = Format(_equationValueFifteen, NumberFormat)
                        .AnswerPrs10Label.Text = Format(_equationValueSixteen, NumberFormat)

                        ' Result was computed first but is shown in the last slot, after the
                        ' remainder.
                        .AnswerPrs11Label.Text = Format(Result, NumberFormat)
                        .lab_solution.Text = formulaName
                    End With

                End If


            ' Four prompt labels. The Button pass gives a single value.
            Case ResourceStrings.caq(634726321)

                If TypeOf source Is System.Windows.Forms.TreeView Then
                    _captionText = ResourceStrings.caq(634728842)
                    ShowStage(4)
                    mainWindow.EquationLabel2.Text = ResourceStrings.caq(634728561)
                    mainWindow.EquationLabel1.Text = ResourceStrings.caq(634728540)
                    mainWindow.LabelEleven.Text = ResourceStrings.caq(634728499)
                    mainWindow.LabelTen.Text = ResourceStrings.caq(634728478)
                    topicText = ResourceStrings.caq(634728703)

                ElseIf TypeOf source Is System.Windows.Forms.Button Then
                    ' Algebraically (InputZ - FirstTerm) * (Depth + InnerDimension) / 2. Example:
                    ' Depth 4, InnerDimension 8, InputZ 10 and FirstTerm 4 give 4 * 6 + 0.5 * 4 *
                    ' 6 = 24 + 12 = 36, which equals 6 * 6.
                    Result = Depth * (InputZ - FirstTerm) + (0.5 * (InnerDimension - Depth) * (InputZ - FirstTerm))


                    With frmsolutions.DefInstance
                        .lab_ans_1.Text = ResourceStrings.caq(634729235)
                        ' One answer step, so only the first label pair is written.
                        ShowAnswerSteps(1)

                        .AnswerPrs7Label.Text = Format(Result, NumberFormat)
                        .lab_solution.Text = formulaName
                    End With


                End If


            ' Five prompt labels. The Button pass chains four values, each computed from the one
            ' before it.
            Case ResourceStrings.caq(634726281)
                If TypeOf source Is System.Windows.Forms.TreeView Then
                    _captionText = ResourceStrings.caq(634729463)
                    ShowStage(5)
                    mainWindow.EquationLabel2.Text = ResourceStrings.caq(634729433)
                    mainWindow.EquationLabel1.Text = ResourceStrings.caq(634729403)
                    mainWindow.LabelEleven.Text = ResourceStrings.caq(634729373)
                    mainWindow.LabelTen.Text = ResourceStrings.caq(634729349)
                    mainWindow.LabelNine.Text = ResourceStrings.caq(634729034)
                    topicText = ResourceStrings.caq(634728986)
                ElseIf TypeOf source Is System.Windows.Forms.Button Then
                    ' Division is left-associative, so this is (60 / InputZ) / Depth. Example:
                    ' InputZ 3 and Depth 2 give 10. A zero InputZ or Depth fails here.
                    Result = 60 / InputZ / Depth
                    ' Divides by the previous Result. Example: FirstTerm 5 and InnerDimension 4
                    ' with Result 10 give 2.
                    SecondResult = FirstTerm * InnerDimension / Result

                    ' Treats FifthTerm as a percentage. FifthTerm 20 gives a divisor of 0.8, so 2
                    ' / 0.8 = 2.5. A FifthTerm of 100 makes the divisor zero.
                    _equationValueFourteen = SecondResult / ((100 - FifthTerm) / 100)

                    ' Pi * (InputZ / 30) is the divisor. With InputZ 3 it is about 0.31416, so 2.5
                    ' * 1000 / 0.31416 ≈ 7957.7.
                    _equationValueFifteen = (_equationValueFourteen * 1000) / (Pi * (InputZ / 30))

                    With frmsolutions.DefInstance
                        .lab_ans_1.Text = ResourceStrings.caq(634731998)
                        .Answer2Label.Text = ResourceStrings.caq(634731960)
                        .Answer3Label.Text = ResourceStrings.caq(634731934)
                        .Answer4Label.Text = ResourceStrings.caq(634731637)
                        ShowAnswerSteps(4)
                        ' The four values are shown in the order they were computed.
                        .AnswerPrs7Label.Text = Format(Result, NumberFormat)
                        .AnswerPrs8Label.Text = Format(SecondResult, NumberFormat)
                        .AnswerPrs9Label.Text = Format(_equationValueFourteen, NumberFormat)
                        .AnswerPrs10Label.Text = Format(_equationValueFifteen, NumberFormat)
                        .lab_solution.Text = formulaName
                    End With

                End If

            ' The largest setup: nine prompt labels down to LabelFive, and seven answer steps on
            ' the Button pass.
            Case ResourceStrings.caq(634725999)
                If TypeOf source Is System.Windows.Forms.TreeView Then

                    _captionText = ResourceStrings.caq(634731587)
                    ' Nine labels follow, from EquationLabel2 down to LabelFive.
                    ShowStage(9)
                    mainWindow.EquationLabel2.Text = ResourceStrings.caq(634731569)
                    mainWindow.EquationLabel1.Text = ResourceStrings.caq(634731548)
                    mainWindow.LabelEleven.Text = ResourceStrings.caq(634731755)
                    mainWindow.LabelTen.Text = ResourceStrings.caq(634731724)
                    mainWindow.LabelNine.Text = ResourceStrings.caq(634731670)
                    mainWindow.LabelEight.Text = ResourceStrings.caq(634732401)
                    mainWindow.LabelSeven.Text = ResourceStrings.caq(634732366)
                    mainWindow.LabelSix.Text = ResourceStrings.caq(634732317)
                    mainWindow.LabelFive.Text = ResourceStrings.caq(634732527)
                    topicText = ResourceStrings.caq(634732472)

                ElseIf TypeOf source Is System.Windows.Forms.Button Then
                    ' Example: FirstTerm 2, Depth 3, InputZ 10 and InnerDimension 4 give 2 * 3 * 6
                    ' = 36.
                    Result = FirstTerm * Depth * (InputZ - InnerDimension)
                    ' Same difference as Result, with the pair FifthTerm and SideB in place of
                    ' FirstTerm and Depth.
                    SecondResult = FifthTerm * SideB * (InputZ - InnerDimension)
                    ' Reads _equationValueEight, which this method never assigns, so it must be
                    ' set before the Button pass. With the example above and _equationValueEight
                    ' 15, this is 2 * 3 * 5 = 30.
                    _equationValueFourteen = FirstTerm * Depth * (_equationValueEight - InputZ)
                    _equationValueFifteen = FifthTerm * SideB * (_equationValueEight - InputZ)

                    ' Independent of the four products above. It multiplies _equationValueSeven,
                    ' FifthTerm and _equationValueNine and divides by 100.
                    _equationValueSixteen = _equationValueSeven * FifthTerm * _equationValueNine / 100


                    With frmsolutions.DefInstance
                        .lab_ans_1.Text = ResourceStrings.caq(634732230)
                        .Answer2Label.Text = ResourceStrings.caq(634732197)
                        .Answer3Label.Text = ResourceStrings.caq(634732165)
                        .Answer4Label.Text = ResourceStrings.caq(634730857)
                        .Answer5Label.Text = ResourceStrings.caq(634730800)
                        .Answer6Label.Text = ResourceStrings.caq(634731000)
                        .Answer7Label.Text = ResourceStrings.caq(634730960)

                        ShowAnswerSteps(7)

                        ' The first four slots follow the computation order. Slot 11 then holds
                        ' _equationValueSixteen.
                        .AnswerPrs7Label.Text = Format(Result, NumberFormat)
                        .AnswerPrs8Label.Text = Format(SecondResult, NumberFormat)
                        .AnswerPrs9Label.Text = Format(_equationValueFourteen, NumberFormat)
                        .AnswerPrs10Label.Text = Format(_equationValueFifteen, NumberFormat)

                        .AnswerPrs11Label.Text = Format(_equationValueSixteen, NumberFormat)
                        .AnswerPrs12Label.Text = Format(_equationValueFourteen, NumberFormat)
                        .AnswerPrs13Label.Text = Format(_equationValueFifteen, NumberFormat)

                        .lab_solution.Text = formulaName
                    End With
                End If

            ' Six prompt labels. The Button pass computes a product, raises it by a percentage,
            ' and then divides by SideB.
            Case ResourceStrings.caq(634725960)

                If TypeOf source Is System.Windows.Forms.TreeView Then
                    _captionText = ResourceStrings.caq(634730927)
                    ShowStage(6)
                    mainWindow.EquationLabel2.Text = ResourceStrings.caq(634730897)
                    mainWindow.EquationLabel1.Text = ResourceStrings.caq(634730616)
                    mainWindow.LabelEleven.Text = ResourceStrings.caq(634731548)
                    mainWindow.LabelTen.Text = ResourceStrings.caq(634731755)
                    mainWindow.LabelNine.Text = ResourceStrings.caq(634730576)
                    mainWindow.LabelEight.Text = ResourceStrings.caq(634730539)
                    topicText = ResourceStrings.caq(634730498)
                ElseIf TypeOf source Is System.Windows.Forms.Button Then
                    ' Example: FirstTerm 2, InnerDimension 5, Depth 30 and InputZ 10 give 2 * 5 *
                    ' 20 = 200.
                    Result = FirstTerm * InnerDimension * (Depth - InputZ)
                    ' FifthTerm is read as a percentage. With FifthTerm 40 the divisor is 0.4, so
                    ' 200 becomes 500, which is the SecondResult used in the example below. A zero
                    ' FifthTerm makes the divisor zero.
                    SecondResult = Result / (FifthTerm / 100)

                    ' Example: SecondResult 500 and SideB 2 gives 500 / 2000 = 0.25.
                    _equationValueFourteen = SecondResult / (SideB * 1000)

                    With frmsolutions.DefInstance
                        .lab_ans_1.Text = ResourceStrings.caq(634731440)
                        .Answer2Label.Text = ResourceStrings.caq(634731422)
                        .Answer3Label.Text = ResourceStrings.caq(634731134)

                        ShowAnswerSteps(3)

                        ' Three slots, in the order the values were computed.
                        .AnswerPrs7Label.Text = Format(Result, NumberFormat)
                        .AnswerPrs8Label.Text = Format(SecondResult, NumberFormat)
                        .AnswerPrs9Label.Text = Format(_equationValueFourteen, NumberFormat)
                        .lab_solution.Text = formulaName
                    End With
                End If

            ' Six prompt labels. The Button pass scales three inputs by the same FifthTerm * 60 /
            ' 1000 factor and then combines them.
            Case ResourceStrings.caq(634725942)


                If TypeOf source Is System.Windows.Forms.TreeView Then
                    _captionText = ResourceStrings.caq(634731090)
                    ShowStage(6)
                    mainWindow.EquationLabel2.Text = ResourceStrings.caq(634730897)
                    mainWindow.EquationLabel1.Text = ResourceStrings.caq(634731078)
                    mainWindow.LabelEleven.Text = ResourceStrings.caq(634731052)
                    mainWindow.LabelTen.Text = ResourceStrings.caq(634731020)
                    mainWindow.LabelNine.Text = ResourceStrings.caq(634731234)
                    mainWindow.LabelEight.Text = ResourceStrings.caq(634731212)
                    topicText = ResourceStrings.caq(634731173)

                ElseIf TypeOf source Is System.Windows.Forms.Button Then
                    ' Example: InnerDimension 10 and FifthTerm 100 give 10 * 100 * 60 / 1000 = 60.
                    ' The same FifthTerm with InputZ 2 and Depth 3 gives the -12 and -18 used
                    ' below.
                    Result = InnerDimension * FifthTerm * 60 / 1000

                    SecondResult = -InputZ * FifthTerm * 60 / 1000

                    _equationValueFourteen = -Depth * FifthTerm * 60 / 1000

                    ' Example: Result 60, SecondResult -12 (InputZ 2), _equationValueFourteen
                    ' -18 (Depth 3) gives 60 + 12 - 18 = 54.
                    _equationValueFifteen = Result - SecondResult + _equationValueFourteen

                    ' Continuing the example, 54 * 1000 = 54000. FirstTerm 9 and SideB 2 give a
                    ' divisor of 18, so the value is 3000. A zero FirstTerm or SideB makes the
                    ' divisor zero.
                    _equationValueSixteen = (_equationValueFifteen * 1000) / (FirstTerm * SideB)

                    With frmsolutions.DefInstance
                        .lab_ans_1.Text = ResourceStrings.caq(634733605)
                        .Answer2Label.Text = ResourceStrings.caq(634733818)
                        .Answer3Label.Text = ResourceStrings.caq(634733790)
                        .Answer4Label.Text = ResourceStrings.caq(634733766)
                        .Answer5Label.Text = ResourceStrings.caq(634733718)

                        ShowAnswerSteps(5)

                        ' The five slots follow the computation order.
                        .AnswerPrs7Label.Text = Format(Result, NumberFormat)
                        .AnswerPrs8Label.Text = Format(SecondResult, NumberFormat)
                        .AnswerPrs9Label.Text = Format(_equationValueFourteen, NumberFormat)
                        .AnswerPrs10Label.Text = Format(_equationValueFifteen, NumberFormat)
                        .AnswerPrs11Label.Text = Format(_equationValueSixteen, NumberFormat)
                        .lab_solution.Text = formulaName

                    End With
                End If

            ' Seven prompt labels. The Button pass solves for the single unknown
            ' _equationValueFifteen described in the comments below.
            Case ResourceStrings.caq(634725895)
                If TypeOf source Is System.Windows.Forms.TreeView Then
                    _captionText = ResourceStrings.caq(634734444)
                    ShowStage(7)
                    mainWindow.EquationLabel2.Text = ResourceStrings.caq(634734416)
                    mainWindow.EquationLabel1.Text = ResourceStrings.caq(634734399)
                    mainWindow.LabelEleven.Text = ResourceStrings.caq(634734352)
                    mainWindow.LabelTen.Text = ResourceStrings.caq(634734578)
                    mainWindow.LabelNine.Text = ResourceStrings.caq(634734543)
                    mainWindow.LabelEight.Text = ResourceStrings.caq(634734497)
                    mainWindow.LabelSeven.Text = ResourceStrings.caq(634734207)
                    topicText = ResourceStrings.caq(634734160)
                ElseIf TypeOf source Is System.Windows.Forms.Button Then
                    ' Result, SecondResult and _equationValueFourteen must all exist before
                    ' _equationValueFifteen, which reads them. _equationValueSixteen and
                    ' _equationValueSeventeen in turn read _equationValueFifteen.
                    Result = InputZ * SideB * (-Depth)
                    SecondResult = InputZ * _equationValueSeven
                    _equationValueFourteen = InputZ * FifthTerm
                    ' Solves for the value that makes _equationValueSixteen + Result +
                    ' SecondResult + _equationValueSeventeen equal zero. The divisor FirstTerm
                    ' * FifthTerm + InputZ * FifthTerm is zero when FifthTerm is zero or FirstTerm
                    ' equals -InputZ.
                    _equationValueFifteen = (InnerDimension * FifthTerm * FirstTerm - (Result + SecondResult)) / (FirstTerm * FifthTerm + _equationValueFourteen)
                    _equationValueSixteen = FirstTerm * FifthTerm * (_equationValueFifteen - InnerDimension)
                    _equationValueSeventeen = InputZ * FifthTerm * _equationValueFifteen

                    ' Six answer steps. Their slots do not follow the computation order.
                    With frmsolutions.DefInstance
                        .lab_ans_1.Text = ResourceStrings.caq(634733035)
                        .Answer2Label.Text = ResourceStrings.caq(634733005)
                        .Answer3Label.Text = ResourceStrings.caq(634732936)
                        .Answer4Label.Text = ResourceStrings.caq(634732652)
                        .Answer5Label.Text = ResourceStrings.caq(634732585)
                        .Answer6Label.Text = ResourceStrings.caq(634732549)

                        ShowAnswerSteps(6)

                        ' Example: InputZ 1, SideB 2, Depth 3, _equationValueSeven 4, FifthTerm 2,
                        ' InnerDimension 10 and FirstTerm 3 give Result -6, SecondResult 4 and
                        ' _equationValueFifteen (60 + 2) / 8 = 7.75. Then _equationValueSixteen =
                        ' 6 * (7.75 - 10) = -13.5 and _equationValueSeventeen = 15.5.
                        .AnswerPrs7Label.Text = Format(_equationValueSixteen, NumberFormat)
                        .AnswerPrs8Label.Text = Format(Result, NumberFormat)
                        .AnswerPrs9Label.Text = Format(SecondResult, NumberFormat)
                        .AnswerPrs10Label.Text = Format(_equationValueSeventeen, NumberFormat)
                        ' This sum is computed on the spot and not stored. Because of how
                        ' _equationValueFifteen is solved, it equals the negative of
                        ' _equationValueSixteen. In the example above, -6 + 4 + 15.5 = 13.5.
                        .AnswerPrs11Label.Text = Format(Result + SecondResult + _equationValueSeventeen, NumberFormat)
                        ' CStr is used instead of Format with NumberFormat, so this slot shows the
                        ' value in its default string form rather than the layout the other slots
                        ' use.
                        .AnswerPrs12Label.Text = CStr(_equationValueFifteen)

                        .lab_solution.Text = formulaName
                    End With
                End If

            ' Five prompt labels. The Button pass subtracts one product from another and then
            ' divides by FifthTerm.
            Case ResourceStrings.caq(634726100)
                If TypeOf source Is System.Windows.Forms.TreeView Then
                    _captionText = ResourceStrings.caq(634732764)
                    ShowStage(5)
                    mainWindow.EquationLabel2.Text = ResourceStrings.caq(634732737)
                    mainWindow.EquationLabel1.Text = ResourceStrings.caq(634732705)
                    mainWindow.LabelEleven.Text = ResourceStrings.caq(634732679)
                    mainWindow.LabelTen.Text = ResourceStrings.caq(634733404)
                    mainWindow.LabelNine.Text = ResourceStrings.caq(634733352)
                    topicText = ResourceStrings.caq(634733324)
                ElseIf TypeOf source Is System.Windows.Forms.Button Then

                    ' With FirstTerm 2, Depth 3 and FifthTerm 4 this is 24, the value subtracted
                    ' in the example below.
                    Result = FirstTerm * Depth * FifthTerm
                    SecondResult = InnerDimension * InputZ
                    ' Example: SecondResult 40 (InnerDimension 8, InputZ 5) minus 24 gives 16.
                    ' Then dividing by FifthTerm 4 gives 4.
                    _equationValueFourteen = SecondResult - Result
                    ' A zero FifthTerm makes this divisor zero.
                    _equationValueFifteen = _equationValueFourteen / FifthTerm

                    With frmsolutions.DefInstance
                        .lab_ans_1.Text = ResourceStrings.caq(634733219)
                        .Answer2Label.Text = ResourceStrings.caq(634733184)
                        .Answer3Label.Text = ResourceStrings.caq(634735969)
                        .Answer4Label.Text = ResourceStrings.caq(634735923)

                        ShowAnswerSteps(4)

                        .AnswerPrs7Label.Text = Format(Result, NumberFormat)
                        .AnswerPrs8Label.Text = Format(SecondResult, NumberFormat)
                        .AnswerPrs9Label.Text = Format(_equationValueFourteen, NumberFormat)
                        .AnswerPrs10Label.Text = Format(_equationValueFifteen, NumberFormat)
                        .lab_solution.Text = formulaName
                    End With
                End If

            ' Shares its caption and first two prompt labels with the previous case. The other
            ' labels and the arithmetic differ.
            Case ResourceStrings.caq(634726077)

                If TypeOf source Is System.Windows.Forms.TreeView Then


                    _captionText = ResourceStrings.caq(634732764)
                    ShowStage(5)
                    mainWindow.EquationLabel2.Text = ResourceStrings.caq(634732737)
                    mainWindow.EquationLabel1.Text = ResourceStrings.caq(634732705)
                    mainWindow.LabelEleven.Text = ResourceStrings.caq(634733404)
                    mainWindow.LabelTen.Text = ResourceStrings.caq(634733352)
                    mainWindow.LabelNine.Text = ResourceStrings.caq(634735875)
                    topicText = ResourceStrings.caq(634736102)
                ElseIf TypeOf source Is System.Windows.Forms.Button Then

                    ' Example: FirstTerm 2, InputZ 5, Depth 3 gives 30. SecondResult with
                    ' FifthTerm 4 is 12. Their sum is 42, which divided by InnerDimension 6 gives
                    ' 7.
                    Result = FirstTerm * InputZ * Depth
                    SecondResult = FifthTerm * Depth
                    _equationValueFourteen = Result + SecondResult
                    ' A zero InnerDimension makes this divisor zero.
                    _equationValueFifteen = _equationValueFourteen / InnerDimension

                    With frmsolutions.DefInstance
                        .lab_ans_1.Text = ResourceStrings.caq(634733219)
                        .Answer2Label.Text = ResourceStrings.caq(634735761)
                        .Answer3Label.Text = ResourceStrings.caq(634736502)
                        .Answer4Label.Text = ResourceStrings.caq(634736458)

                        ShowAnswerSteps(4)

                        .AnswerPrs7Label.Text = Format(Result, NumberFormat)
                        .AnswerPrs8Label.Text = Format(SecondResult, NumberFormat)
                        .AnswerPrs9Label.Text = Format(_equationValueFourteen, NumberFormat)
                        .AnswerPrs10Label.Text = Format(_equationValueFifteen, NumberFormat)
                        .lab_solution.Text = formulaName
                    End With
                End If

            ' The TreeView branch does not assign _captionText, so the background set after the
            ' Select uses the caption left by an earlier call.
            Case ResourceStrings.caq(634726042)

                If TypeOf source Is System.Windows.Forms.TreeView Then
                    ShowStage(6)
                    mainWindow.EquationLabel2.Text = ResourceStrings.caq(634736431)
                    mainWindow.EquationLabel1.Text = ResourceStrings.caq(634736397)
                    mainWindow.LabelEleven.Text = ResourceStrings.caq(634736621)
                    mainWindow.LabelTen.Text = ResourceStrings.caq(634736571)
                    mainWindow.LabelNine.Text = ResourceStrings.caq(634736528)
                    mainWindow.LabelEight.Text = ResourceStrings.caq(634736235)
                    topicText = ResourceStrings.caq(634736204)
                ElseIf TypeOf source Is System.Windows.Forms.Button Then

                    ' Example: FifthTerm 2, SideB 5, Depth 30 and InputZ 10 give 2 * 5 * 20 = 200.
                    Result = FifthTerm * SideB * (Depth - InputZ)
                    SecondResult = InnerDimension - FirstTerm
                    ' With InnerDimension 60 and FirstTerm 20, SecondResult is 40 and this gives
                    ' 5. When InnerDimension equals FirstTerm, the divisor is zero.
                    _equationValueFourteen = Result / SecondResult

                    With frmsolutions.DefInstance
                        .lab_ans_1.Text = ResourceStrings.caq(634734870)
                        .Answer2Label.Text = ResourceStrings.caq(634735094)
                        .Answer3Label.Text = ResourceStrings.caq(634735048)

                        ShowAnswerSteps(3)

                        ' SecondResult fills the first slot here, ahead of Result.
                        .AnswerPrs7Label.Text = Format(SecondResult, NumberFormat)
                        .AnswerPrs8Label.Text = Format(Result, NumberFormat)
                        .AnswerPrs9Label.Text = Format(_equationValueFourteen, NumberFormat)
                        .lab_solution.Text = formulaName
                    End With
                End If

            ' Four prompt labels. The Button pass gives a product and the same product divided by
            ' one minus a percentage.
            Case ResourceStrings.caq(634726028)


                If TypeOf source Is System.Windows.Forms.TreeView Then
                    _captionText = ResourceStrings.caq(634735023)
                    ShowStage(4)
                    mainWindow.EquationLabel2.Text = ResourceStrings.caq(634735005)
                    mainWindow.EquationLabel1.Text = ResourceStrings.caq(634734708)
                    mainWindow.LabelEleven.Text = ResourceStrings.caq(634734671)
                    mainWindow.LabelTen.Text = ResourceStrings.caq(634734618)
                    topicText = ResourceStrings.caq(634734835)
                ElseIf TypeOf source Is System.Windows.Forms.Button Then
                    ' Example: InnerDimension 3, FirstTerm 50 and InputZ 20 give 3 * 30 = 90.
                    Result = InnerDimension * (FirstTerm - InputZ)
                    ' Depth is read as a percentage. Depth 10 gives a divisor of 0.9, so 90
                    ' becomes 100. Depth 100 makes the divisor zero.
                    SecondResult = Result / (1 - (Depth / 100))


                    With frmsolutions.DefInstance
                        .lab_ans_1.Text = ResourceStrings.caq(634735533)
                        .Answer2Label.Text = ResourceStrings.caq(634735094)
                        ShowAnswerSteps(2)
                        .AnswerPrs7Label.Text = Format(Result, NumberFormat)
                        .AnswerPrs8Label.Text = Format(SecondResult, NumberFormat)
                        .lab_solution.Text = formulaName
                    End With
                End If

            ' The Button pass gives the arithmetic mean and the logarithmic mean of two absolute
            ' differences.
            Case ResourceStrings.caq(634724726)

                If TypeOf source Is System.Windows.Forms.TreeView Then
                    _captionText = ResourceStrings.caq(634735225)
                    ShowStage(4)
                    mainWindow.EquationLabel2.Text = ResourceStrings.caq(634735208)
                    mainWindow.EquationLabel1.Text = ResourceStrings.caq(634735174)
                    mainWindow.LabelEleven.Text = ResourceStrings.caq(634735123)
                    mainWindow.LabelTen.Text = ResourceStrings.caq(634735337)
                    topicText = ResourceStrings.caq(634735302)
                ElseIf TypeOf source Is System.Windows.Forms.Button Then
                    ' Mean of |InputZ - FirstTerm| and |Depth - InnerDimension|. Example: InputZ
                    ' 80, FirstTerm 60, Depth 40 and InnerDimension 30 give differences 20 and 10,
                    ' so Result is 15.
                    Result = (Math.Abs(InputZ - FirstTerm) + Math.Abs(Depth - InnerDimension)) / 2
                    ' (a - b) / ln(a / b) for the same two differences. With 20 and 10 this is 10
                    ' / ln 2 ≈ 14.427. Equal differences make both the numerator and the logarithm
                    ' zero, and a zero second difference puts zero in the ratio's divisor.
                    SecondResult = (Math.Abs(InputZ - FirstTerm) - Math.Abs(Depth - InnerDimension)) / Math.Log(Math.Abs(InputZ - FirstTerm) / Math.Abs(Depth - InnerDimension))


                    With frmsolutions.DefInstance
                        .lab_ans_1.Text = ResourceStrings.caq(634738136)
                        .Answer2Label.Text = ResourceStrings.caq(634738087)
                        ShowAnswerSteps(2)
                        .AnswerPrs7Label.Text = Format(Result, NumberFormat)
                        .AnswerPrs8Label.Text = Format(SecondResult, NumberFormat)
                        .lab_solution.Text = formulaName
                    End With
                End If
            ' The Button pass here repeats the previous case's calculation exactly. Only the
            ' caption and the topic text differ.
            Case ResourceStrings.caq(634724682)
                If TypeOf source Is System.Windows.Forms.TreeView Then
                    _captionText = ResourceStrings.caq(634737782)
                    ShowStage(4)
                    mainWindow.EquationLabel2.Text = ResourceStrings.caq(634735208)
                    mainWindow.EquationLabel1.Text = ResourceStrings.caq(634735174)
                    mainWindow.LabelEleven.Text = ResourceStrings.caq(634735123)
                    mainWindow.LabelTen.Text = ResourceStrings.caq(634735337)
                    topicText = ResourceStrings.caq(634737766)
                ElseIf TypeOf source Is System.Windows.Forms.Button Then
                    Result = (Math.Abs(InputZ - FirstTerm) + Math.Abs(Depth - InnerDimension)) / 2
                    SecondResult = (Math.Abs(InputZ - FirstTerm) - Math.Abs(Depth - InnerDimension)) / Math.Log(Math.Abs(InputZ - FirstTerm) / Math.Abs(Depth - InnerDimension))


                    With frmsolutions.DefInstance
                        .lab_ans_1.Text = ResourceStrings.caq(634738136)
                        .Answer2Label.Text = ResourceStrings.caq(634738087)
                        ShowAnswerSteps(2)
                        .AnswerPrs7Label.Text = Format(Result, NumberFormat)
                        .AnswerPrs8Label.Text = Format(SecondResult, NumberFormat)
                        .lab_solution.Text = formulaName
                    End With
                End If

            ' _captionText is assigned before the source check, so a Button call also replaces the
            ' caption that a later TreeView refresh would use.
            Case ResourceStrings.caq(634724655)
                _captionText = ResourceStrings.caq(634738553)
                If TypeOf source Is System.Windows.Forms.TreeView Then


                    ShowStage(9)
                    mainWindow.EquationLabel2.Text = ResourceStrings.caq(634735208)
                    mainWindow.EquationLabel1.Text = ResourceStrings.caq(634735174)
                    mainWindow.LabelEleven.Text = ResourceStrings.caq(634735123)
                    mainWindow.LabelTen.Text = ResourceStrings.caq(634735337)
                    mainWindow.LabelNine.Text = ResourceStrings.caq(634738525)
                    mainWindow.LabelEight.Text = ResourceStrings.caq(634738484)
                    mainWindow.LabelSeven.Text = ResourceStrings.caq(634738447)
                    mainWindow.LabelSix.Text = ResourceStrings.caq(634738662)
                    mainWindow.LabelFive.Text = ResourceStrings.caq(634738621)
                    topicText = ResourceStrings.caq(634738576)
                ElseIf TypeOf source Is System.Windows.Forms.Button Then
                    ' Reads _equationValueSeven from outside this method. Example: FifthTerm 2,
                    ' _equationValueSeven 3, InnerDimension 80 and FirstTerm 20 give 2 * 3 * 60 /
                    ' 60 = 6.
                    Result = (FifthTerm * _equationValueSeven * (InnerDimension - FirstTerm)) / 60
                    ' A logarithmic mean, like the earlier cases, but it pairs InputZ with
                    ' InnerDimension and Depth with FirstTerm. InputZ 100 and Depth 30 with the
                    ' values above give 20 and 10, so the result is ≈ 14.427.
                    SecondResult = (Math.Abs(InputZ - InnerDimension) - Math.Abs(Depth - FirstTerm)) / Math.Log(Math.Abs(InputZ - InnerDimension) / Math.Abs(Depth - FirstTerm))

                    ' Divides by _equationValueEight times (InputZ - Depth). Equal InputZ and
                    ' Depth, or a zero _equationValueEight, make the divisor zero.
                    _equationValueFourteen = Result / (_equationValueEight * (InputZ - Depth))
                    ' Reads both Result and SecondResult, so it must stay after both.
                    _equationValueFifteen = (Result * 1000) / (SideB * (SecondResult * _equationValueNine))



                    With frmsolutions.DefInstance
                        .lab_ans_1.Text = ResourceStrings.caq(634736987)
                        .Answer2Label.Text = ResourceStrings.caq(634738087)
                        .Answer3Label.Text = ResourceStrings.caq(634736964)
                        .Answer4Label.Text = ResourceStrings.caq(634736927)
                        ShowAnswerSteps(4)
                        .AnswerPrs7Label.Text = Format(Result, NumberFormat)
                        .AnswerPrs8Label.Text = Format(SecondResult, NumberFormat)
                        .AnswerPrs9Label.Text = Format(_equationValueFourteen, NumberFormat)
                        .AnswerPrs10Label.Text = Format(_equationValueFifteen, NumberFormat)
                        .lab_solution.Text = formulaName
                    End With
                End If

            ' Seven prompt labels. The Button pass uses two circle areas and six answer steps.
            Case ResourceStrings.caq(634724398)

                If TypeOf source Is System.Windows.Forms.TreeView Then
                    _captionText = ResourceStrings.caq(634736901)
                    ShowStage(7)
                    mainWindow.EquationLabel2.Text = ResourceStrings.caq(634737140)
                    mainWindow.EquationLabel1.Text = ResourceStrings.caq(634737110)
                    mainWindow.LabelEleven.Text = ResourceStrings.caq(634737079)
                    mainWindow.LabelTen.Text = ResourceStrings.caq(634737037)
                    mainWindow.LabelNine.Text = ResourceStrings.caq(634736729)
                    mainWindow.LabelEight.Text = ResourceStrings.caq(634736711)
                    mainWindow.LabelSeven.Text = ResourceStrings.caq(634736672)
                    topicText = ResourceStrings.caq(634736890)
                ElseIf TypeOf source Is System.Windows.Forms.Button Then
                    ' Circle area from diameter FirstTerm. FirstTerm 2 gives Pi ≈ 3.1416.
                    Result = Pi * (FirstTerm ^ 2) / 4

                    ' Scales that area by InputZ and Depth. Example: InputZ 2 and Depth 5 give 10
                    ' * Pi ≈ 31.416.
                    SecondResult = InputZ * Result * Depth
                    _equationValueFourteen = FifthTerm * SideB
                    _equationValueFifteen = SecondResult + _equationValueFourteen
                    ' Same circle area for diameter InnerDimension. It is shown in the second
                    ' value slot, before SecondResult.
                    _equationValueSixteen = Pi * (InnerDimension ^ 2) / 4
                    ' Divides the combined total by the second area times _equationValueSeven. A
                    ' zero InnerDimension or a zero _equationValueSeven makes the divisor zero.
                    _equationValueSeventeen = _equationValueFifteen / (_equationValueSixteen * _equationValueSeven)


                    With frmsolutions.DefInstance
                        .lab_ans_1.Text = ResourceStrings.caq(634737417)
                        .Answer2Label.Text = ResourceStrings.caq(634737652)
                        .Answer3Label.Text = ResourceStrings.caq(634737622)
                        .Answer4Label.Text = ResourceStrings.caq(634737576)
                        .Answer5Label.Text = ResourceStrings.caq(634737544)
                        .Answer6Label.Text = ResourceStrings.caq(634737261)
                        ShowAnswerSteps(6)
                        .AnswerPrs7Label.Text = Format(Result, NumberFormat)
                        .AnswerPrs8Label.Text = Format(_equationValueSixteen, NumberFormat)
                        .AnswerPrs9Label.Text = Format(SecondResult, NumberFormat)
                        .AnswerPrs10Label.Text = Format(_equationValueFourteen, NumberFormat)
                        .AnswerPrs11Label.Text = Format(_equationValueFifteen, NumberFormat)
                        .AnswerPrs12Label.Text = Format(_equationValueSeventeen, NumberFormat)

                        .lab_solution.Text = formulaName
                    End With
                End If

            ' Three prompt labels. The Button pass gives three values from one circle area.
            Case ResourceStrings.caq(634724429)

                If TypeOf source Is System.Windows.Forms.TreeView Then
                    _captionText = ResourceStrings.caq(634737228)
                    ShowStage(3)
                    mainWindow.EquationLabel2.Text = ResourceStrings.caq(634737203)
                    mainWindow.EquationLabel1.Text = ResourceStrings.caq(634737179)
                    mainWindow.LabelEleven.Text = ResourceStrings.caq(634737157)
                    topicText = ResourceStrings.caq(634737381)
                ElseIf TypeOf source Is System.Windows.Forms.Button Then
                    ' Circle area from diameter FirstTerm. Both values below are InnerDimension
                    ' times this area, and SecondResult is additionally times InputZ.
                    Result = (Pi * (FirstTerm ^ 2)) / 4
                    SecondResult = InnerDimension * Result * InputZ
                    ' Equals SecondResult / InputZ. Example: InnerDimension 2, Result 3, InputZ
                    ' 5 gives SecondResult 30 and this value 6.
                    _equationValueFourteen = InnerDimension * Result

                    With frmsolutions.DefInstance
                        .lab_ans_1.Text = ResourceStrings.caq(634739985)
                        .Answer2Label.Text = ResourceStrings.caq(634740223)
                        .Answer3Label.Text = ResourceStrings.caq(634740178)
                        ShowAnswerSteps(3)
                        .AnswerPrs7Label.Text = Format(Result, NumberFormat)
                        .AnswerPrs8Label.Text = Format(SecondResult, NumberFormat)
                        .AnswerPrs9Label.Text = Format(_equationValueFourteen, NumberFormat)
                        .lab_solution.Text = formulaName
                    End With
                End If

            ' Nine prompt labels. The Button pass combines three ratios and then distributes a
            ' difference of _equationValueEight and _equationValueSeven back over them.
            Case ResourceStrings.caq(634724570)
                If TypeOf source Is System.Windows.Forms.TreeView Then
                    _captionText = ResourceStrings.caq(634740138)
                    ShowStage(9)
                    mainWindow.EquationLabel2.Text = ResourceStrings.caq(634740126)
                    mainWindow.EquationLabel1.Text = ResourceStrings.caq(634739831)
                    mainWindow.LabelEleven.Text = ResourceStrings.caq(634739784)
                    mainWindow.LabelTen.Text = ResourceStrings.caq(634739745)
                    mainWindow.LabelNine.Text = ResourceStrings.caq(634739719)
                    mainWindow.LabelEight.Text = ResourceStrings.caq(634739941)
                    mainWindow.LabelSeven.Text = ResourceStrings.caq(634739899)
                    mainWindow.LabelSix.Text = ResourceStrings.caq(634739864)
                    mainWindow.LabelFive.Text = ResourceStrings.caq(634736927)
                    topicText = ResourceStrings.caq(634740605)
                ElseIf TypeOf source Is System.Windows.Forms.Button Then

                    ' The first of three ratios. A zero divisor in any of them fails before the
                    ' sum is formed.
                    Result = Depth / FirstTerm
                    SecondResult = FifthTerm / InnerDimension
                    _equationValueFourteen = SideB / InputZ
                    ' Reciprocal of the summed ratios. Example: Depth 1, FirstTerm 2, FifthTerm 1,
                    ' InnerDimension 4, SideB 1 and InputZ 4 give 0.5 + 0.25 + 0.25 = 1, so this
                    ' value is 1.
                    _equationValueFifteen = 1 / (Result + SecondResult + _equationValueFourteen)
                    ' With _equationValueNine 1, _equationValueEight 100 and _equationValueSeven
                    ' 20, this is 1 * 1 * 80 = 80.
                    _equationValueSixteen = (_equationValueFifteen * _equationValueNine) * (_equationValueEight - _equationValueSeven)
                    ' Steps down from _equationValueEight by Result's share: 100 - 80 * 0.5 * 1 =
                    ' 60.
                    _equationValueSeventeen = _equationValueEight - ((_equationValueSixteen * Result) * _equationValueNine)
                    ' Steps up from _equationValueSeven by _equationValueFourteen's share: 20 + 80
                    ' * 0.25 * 1 = 40.
                    _equationValueEighteen = _equationValueSeven + ((_equationValueSixteen * _equationValueFourteen) * _equationValueNine)


                    With frmsolutions.DefInstance
                        .lab_ans_1.Text = ResourceStrings.caq(634740650)
                        .Answer2Label.Text = ResourceStrings.caq(634740627)
                        .Answer3Label.Text = ResourceStrings.caq(634740612)
                        .Answer4Label.Text = ResourceStrings.caq(634740333)
                        .Answer5Label.Text = ResourceStrings.caq(634740309)
                        .Answer6Label.Text = ResourceStrings.caq(634740286)
                        .Answer7Label.Text = ResourceStrings.caq(634740227)

                        ShowAnswerSteps(7)

                        .AnswerPrs7Label.Text = Format(Result, NumberFormat)
                        .AnswerPrs8Label.Text = Format(SecondResult, NumberFormat)
                        .AnswerPrs9Label.Text = Format(_equationValueFourteen, NumberFormat)
                        .AnswerPrs10Label.Text = Format(_equationValueFifteen, NumberFormat)
                        .AnswerPrs11Label.Text = Format(_equationValueSixteen, NumberFormat)
                        .AnswerPrs12Label.Text = Format(_equationValueSeventeen, NumberFormat)
                        .AnswerPrs13Label.Text = Format(_equationValueEighteen, NumberFormat)

                        .lab_solution.Text = formulaName
                    End With
                End If
            ' Five prompt labels. The Button pass gives one value with a logarithm in the divisor.
            Case ResourceStrings.caq(634724523)

                If TypeOf source Is System.Windows.Forms.TreeView Then
                    _captionText = ResourceStrings.caq(634740432)

                    ShowStage(5)
                    mainWindow.EquationLabel2.Text = ResourceStrings.caq(634740423)
                    mainWindow.EquationLabel1.Text = ResourceStrings.caq(634740391)
                    mainWindow.LabelEleven.Text = ResourceStrings.caq(634740358)

                    mainWindow.LabelTen.Text = ResourceStrings.caq(634739018)

                    mainWindow.LabelNine.Text = ResourceStrings.caq(634738974)
                    topicText = ResourceStrings.caq(634739184)

                ElseIf TypeOf source Is System.Windows.Forms.Button Then

                    ' Example: FifthTerm 1, Depth 20, InputZ 10, InnerDimension 5 and FirstTerm 5
                    ' give 2 * Pi * 10 ≈ 62.83 divided by ln 2 ≈ 0.6931, about 90.65. A zero
                    ' InnerDimension makes the logarithm, and so the divisor, zero.
                    Result = (2 * Pi * FifthTerm * (Depth - InputZ)) / (Math.Log((InnerDimension + FirstTerm) / FirstTerm))

                    With frmsolutions.DefInstance
                        .lab_ans_1.Text = ResourceStrings.caq(634738765)
                        ShowAnswerSteps(1)
                        .AnswerPrs7Label.Text = Format(Result, NumberFormat)
                        .lab_solution.Text = formulaName
                    End With
                End If


            Case ResourceStrings.caq(634724491)
                If TypeOf source Is System.Windows.Forms.TreeView Then
                    _captionText = ResourceStrings.caq(634738724)
                    ShowStage(7)
                    mainWindow.EquationLabel2.Text = ResourceStrings.caq(634738698)
                    mainWindow.EquationLabel1.Text = ResourceStrings.caq(634740391)
                    mainWindow.LabelEleven.Text = ResourceStrings.caq(634738921)
                    mainWindow.LabelTen.Text = ResourceStrings.caq(634740358)
                    mainWindow.LabelNine.Text = ResourceStrings.caq(634739018)
                    mainWindow.LabelEight.Text = ResourceStrings.caq(634738883)
                    mainWindow.LabelSeven.Text = ResourceStrings.caq(634738833)
                    topicText = ResourceStrings.caq(634739559)
                ElseIf TypeOf source Is System.Windows.Forms.Button Then

                    ' Running sums: Result = FirstTerm + InnerDimension, then SecondResult adds
                    ' InputZ. The logarithms below take ratios of successive sums, so this order
                    ' is required.
                    Result = FirstTerm + InnerDimension
                    SecondResult = Result + InputZ
                    ' Example: FirstTerm 1, InnerDimension 1 and InputZ 2 give Result 2 and
                    ' SecondResult 4. With SideB 1 and _equationValueSeven 1, this is ln 2 + ln 2
                    ' ≈ 1.3863.
                    _equationValueFourteen = (Math.Log(Result / FirstTerm) / SideB) + (Math.Log(SecondResult / Result) / _equationValueSeven)
                    ' Continuing the example, FifthTerm 100 and Depth 20 give 2 * Pi * 80 ≈
                    ' 502.65, and dividing by 1.3863 gives ≈ 362.6.
                    _equationValueFifteen = (2 * Pi * (FifthTerm - Depth)) / (_equationValueFourteen)
                    ' Reuses the first logarithm. Here it gives 362.6 * 0.6931 / (2 * Pi) = 40,
                    ' which is exactly half of FifthTerm - Depth, because the two logarithm terms
                    ' were equal.
                    _equationValueSixteen = (_equationValueFifteen * Math.Log(Result / FirstTerm)) / (2 * Pi * SideB)


                    With frmsolutions.DefInstance
                        .lab_ans_1.Text = ResourceStrings.caq(634739619)


                        .Answer2Label.Text = ResourceStrings.caq(634739593)
                        ShowAnswerSteps(2)
                        ' Only two of the five values are shown. Result, SecondResult and
                        ' _equationValueFourteen only feed these two.
                        .AnswerPrs7Label.Text = Format(_equationValueFifteen, NumberFormat)
                        .AnswerPrs8Label.Text = Format(_equationValueSixteen, NumberFormat)
                        .lab_solution.Text = formulaName
                    End With
                End If

            ' Seven prompt labels. The Button pass scales one area by two factors that share
            ' (InputZ - _equationValueSeven).
            Case ResourceStrings.caq(634725219)
                If TypeOf source Is System.Windows.Forms.TreeView Then
                    _captionText = ResourceStrings.caq(634739311)
                    ShowStage(7)
                    mainWindow.EquationLabel2.Text = ResourceStrings.caq(634739294)
                    mainWindow.EquationLabel1.Text = ResourceStrings.caq(634739263)
                    mainWindow.LabelEleven.Text = ResourceStrings.caq(634739225)
                    mainWindow.LabelTen.Text = ResourceStrings.caq(634739446)

                    mainWindow.LabelNine.Text = ResourceStrings.caq(634739415)
                    mainWindow.LabelEight.Text = ResourceStrings.caq(634739388)

                    mainWindow.LabelSeven.Text = ResourceStrings.caq(634739353)


                    topicText = ResourceStrings.caq(634742129)

                ElseIf TypeOf source Is System.Windows.Forms.Button Then

                    ' Difference of circle areas for diameters FirstTerm and InnerDimension, times
                    ' 2 * _equationValueEight. Example: FirstTerm 4, InnerDimension 2 and
                    ' _equationValueEight 0.5 give 1 * Pi * 12 / 4 = 3 * Pi ≈ 9.4248.
                    Result = (2 * _equationValueEight) * Pi * ((FirstTerm ^ 2) - (InnerDimension ^ 2)) / 4

                    SecondResult = Depth * Result * (InputZ - _equationValueSeven)
                    ' Differs from SecondResult only in using FifthTerm instead of Depth, so the
                    ' ratio of the two equals FifthTerm / Depth.
                    _equationValueFourteen = FifthTerm * Result * (InputZ - _equationValueSeven)


                    With frmsolutions.DefInstance
                        .lab_ans_1.Text = ResourceStrings.caq(634742172)


                        .Answer2Label.Text = ResourceStrings.caq(634741865)
                        .Answer3Label.Text = ResourceStrings.caq(634741827)

                        ShowAnswerSteps(3)
                        .AnswerPrs7Label.Text = Format(Result, NumberFormat)
                        .AnswerPrs8Label.Text = Format(SecondResult, NumberFormat)
                        .AnswerPrs9Label.Text = Format(_equationValueFourteen, NumberFormat)

                        .lab_solution.Text = formulaName
                    End With
                End If

            ' Three prompt labels. This TreeView branch shows the topic text at once, and the
            ' dispatch after the Select shows it again.
            Case ResourceStrings.caq(634725172)

                If TypeOf source Is System.Windows.Forms.TreeView Then

                    _captionText = ResourceStrings.caq(634741792)
                    ShowStage(3)
                    mainWindow.EquationLabel2.Text = ResourceStrings.caq(634741769)
                    mainWindow.EquationLabel1.Text = ResourceStrings.caq(634742006)
                    mainWindow.LabelEleven.Text = ResourceStrings.caq(634741971)
                    topicText = ResourceStrings.caq(634741943)
                    ShowTopicText(9, topicText)
                ElseIf TypeOf source Is System.Windows.Forms.Button Then
                    ' A zero InnerDimension divides by zero here. A zero FirstTerm then makes
                    ' Result zero, which makes SecondResult divide by zero.
                    Result = FirstTerm / InnerDimension
                    SecondResult = InputZ / Result
                    ' Simplifies to 0.5 * InputZ * Result. Example: FirstTerm 10, InnerDimension
                    ' 2, InputZ 20 gives Result 5, SecondResult 4, and this value 0.5 * 4 * 25
                    ' = 50.
                    _equationValueFourteen = 0.5 * SecondResult * (Result ^ 2)

                    With frmsolutions.DefInstance
                        .lab_ans_1.Text = ResourceStrings.caq(634742347)
                        .Answer2Label.Text = ResourceStrings.caq(634742318)
                        .Answer3Label.Text = ResourceStrings.caq(634742272)
                        ShowAnswerSteps(3)
                        .AnswerPrs7Label.Text = Format(Result, NumberFormat)
                        .AnswerPrs8Label.Text = Format(SecondResult, NumberFormat)
                        .AnswerPrs9Label.Text = Format(_equationValueFourteen, NumberFormat)
                        .lab_solution.Text = formulaName
                    End With
                End If

            ' Three prompt labels. The Button pass gives a ratio and its multiple.
            Case ResourceStrings.caq(634725145)
                If TypeOf source Is System.Windows.Forms.TreeView Then

                    _captionText = ResourceStrings.caq(634742508)
                    ShowStage(3)
                    mainWindow.EquationLabel2.Text = ResourceStrings.caq(634742478)
                    mainWindow.EquationLabel1.Text = ResourceStrings.caq(634742444)
                    mainWindow.LabelEleven.Text = ResourceStrings.caq(634742415)
                    topicText = ResourceStrings.caq(634741099)
                    ShowTopicText(9, topicText)
                ElseIf TypeOf source Is System.Windows.Forms.Button Then
                    ' Unary minus applies to InnerDimension before the division. Example:
                    ' InnerDimension 8 and InputZ 2 give -8 / 4 = -2. A zero InputZ makes the
                    ' divisor zero.
                    Result = -InnerDimension / (2 * InputZ)
                    SecondResult = FirstTerm * Result
                    With frmsolutions.DefInstance
                        .lab_ans_1.Text = ResourceStrings.caq(634740839)
                        .Answer2Label.Text = ResourceStrings.caq(634740794)
                        ShowAnswerSteps(2)
                        .AnswerPrs7Label.Text = Format(Result, NumberFormat)
                        .AnswerPrs8Label.Text = Format(SecondResult, NumberFormat)
                        .lab_solution.Text = formulaName
                    End With
                End If


            ' Four prompt labels. The Button pass gives a value and its multiple by FirstTerm.
            Case ResourceStrings.caq(634725132)
                If TypeOf source Is System.Windows.Forms.TreeView Then
                    _captionText = ResourceStrings.caq(634740755)
                    ShowStage(4)
                    mainWindow.EquationLabel2.Text = ResourceStrings.caq(634740740)
                    mainWindow.EquationLabel1.Text = ResourceStrings.caq(634740962)
                    mainWindow.LabelEleven.Text = ResourceStrings.caq(634740941)
                    mainWindow.LabelTen.Text = ResourceStrings.caq(634740906)
                    topicText = ResourceStrings.caq(634740893)
                    ShowTopicText(9, topicText)
                ElseIf TypeOf source Is System.Windows.Forms.Button Then
                    ' The division happens before the subtraction. Example: InputZ 3,
                    ' InnerDimension 8 and Depth 4 give -3 - 2 = -5, and FirstTerm 2 then gives
                    ' SecondResult -10.
                    Result = -InputZ - (InnerDimension / Depth)
                    SecondResult = Result * FirstTerm

                    With frmsolutions.DefInstance
                        .lab_ans_1.Text = ResourceStrings.caq(634741475)
                        .Answer2Label.Text = ResourceStrings.caq(634741447)
                        ShowAnswerSteps(2)
                        .AnswerPrs7Label.Text = Format(Result, NumberFormat)
                        .AnswerPrs8Label.Text = Format(SecondResult, NumberFormat)
                        .lab_solution.Text = formulaName
                    End With

                End If

            ' topicText is not assigned here, so the dispatch after the Select shows an empty
            ' topic for this formula.
            Case ResourceStrings.caq(634741415)

                If TypeOf source Is System.Windows.Forms.TreeView Then
                    _captionText = ResourceStrings.caq(634741391)
                    ShowStage(3)
                    mainWindow.EquationLabel2.Text = ResourceStrings.caq(634740740)
                    mainWindow.EquationLabel1.Text = ResourceStrings.caq(634744183)
                    mainWindow.LabelEleven.Text = ResourceStrings.caq(634744149)
                ElseIf TypeOf source Is System.Windows.Forms.Button Then
                    ' Both values are plain products sharing FirstTerm. Neither depends on the
                    ' other, so their order does not matter.
                    Result = FirstTerm * InnerDimension
                    SecondResult = InputZ * FirstTerm

                    With frmsolutions.DefInstance
                        .lab_ans_1.Text = ResourceStrings.caq(634744107)
                        .Answer2Label.Text = ResourceStrings.caq(634744085)
                        ShowAnswerSteps(2)
                        .AnswerPrs7Label.Text = Format(Result, NumberFormat)
                        .AnswerPrs8Label.Text = Format(SecondResult, NumberFormat)
                        .lab_solution.Text = formulaName
                    End With
                End If

            ' Three prompt labels. The Button pass gives a weighted ratio and FirstTerm times it.
            Case ResourceStrings.caq(634725367)
                If TypeOf source Is System.Windows.Forms.TreeView Then
                    _captionText = ResourceStrings.caq(634744311)
                    ShowStage(3)
                    mainWindow.EquationLabel2.Text = ResourceStrings.caq(634744280)
                    mainWindow.EquationLabel1.Text = ResourceStrings.caq(634744260)
                    mainWindow.LabelEleven.Text = ResourceStrings.caq(634744224)
                    topicText = ResourceStrings.caq(634744202)
                    ShowTopicText(9, topicText)
                ElseIf TypeOf source Is System.Windows.Forms.Button Then
                    ' Example: FirstTerm 2, InputZ 10 and InnerDimension 3 give 20 / 5 = 4, and
                    ' SecondResult 8. FirstTerm equal to -InnerDimension makes the divisor zero.
                    Result = (FirstTerm * InputZ) / (FirstTerm + InnerDimension)
                    SecondResult = FirstTerm * Result
                    With frmsolutions.DefInstance
                        .lab_ans_1.Text = ResourceStrings.caq(634743958)
                        .Answer2Label.Text = ResourceStrings.caq(634744681)
                        ShowAnswerSteps(2)

                        .AnswerPrs7Label.Text = Format(Result, NumberFormat)
                        .AnswerPrs8Label.Text = Format(SecondResult, NumberFormat)

                        .lab_solution.Text = formulaName
                    End With

                End If

            ' Math.Cos and Math.Sin take radians, so InputZ and InnerDimension are read as radian
            ' angles here.
            Case ResourceStrings.caq(634725341)

                If TypeOf source Is System.Windows.Forms.TreeView Then
                    _captionText = ResourceStrings.caq(634744663)
                    ShowStage(4)
                    mainWindow.EquationLabel2.Text = ResourceStrings.caq(634740740)
                    mainWindow.EquationLabel1.Text = ResourceStrings.caq(634744637)
                    mainWindow.LabelEleven.Text = ResourceStrings.caq(634744613)
                    mainWindow.LabelTen.Text = ResourceStrings.caq(634744224)
                    topicText = ResourceStrings.caq(634744589)
                    ShowTopicText(9, topicText)
                ElseIf TypeOf source Is System.Windows.Forms.Button Then
                    _equationValueFourteen = FirstTerm * Depth
                    ' _equationValueFourteen must be computed first because SecondResult
                    ' divides it. A zero Cos(InnerDimension), or a zero value for the sum of
                    ' sines, makes a divisor zero.
                    SecondResult = _equationValueFourteen / ((Math.Cos(InputZ) / Math.Cos(InnerDimension)) * (Math.Sin(InnerDimension) + Math.Sin(InputZ)))
                    ' Reuses SecondResult, so it is computed last even though it is shown in
                    ' the first value slot.
                    Result = (Math.Cos(InputZ) / Math.Cos(InnerDimension)) * SecondResult
                    With frmsolutions.DefInstance
                        .lab_ans_1.Text = ResourceStrings.caq(634744360)
                        .Answer2Label.Text = ResourceStrings.caq(634744340)
                        .Answer3Label.Text = ResourceStrings.caq(634744560)

                        ShowAnswerSteps(3)
                        .AnswerPrs7Label.Text = Format(Result, NumberFormat)
                        .AnswerPrs8Label.Text = Format(SecondResult, NumberFormat)
                        .AnswerPrs9Label.Text = Format(_equationValueFourteen, NumberFormat)
                        .lab_solution.Text = formulaName
                    End With
                End If

            ' Four prompt labels. The Button pass gives a sine product and a square root.
            Case ResourceStrings.caq(634725308)
                If TypeOf source Is System.Windows.Forms.TreeView Then
                    _captionText = ResourceStrings.caq(634744540)
                    ShowStage(4)
                    mainWindow.EquationLabel2.Text = ResourceStrings.caq(634740740)
                    mainWindow.EquationLabel1.Text = ResourceStrings.caq(634744637)
                    mainWindow.LabelEleven.Text = ResourceStrings.caq(634744498)
                    mainWindow.LabelTen.Text = ResourceStrings.caq(634744224)
                    topicText = ResourceStrings.caq(634744466)
                    ShowTopicText(9, topicText)
                ElseIf TypeOf source Is System.Windows.Forms.Button Then
                    ' Math.Sin takes radians. Example: FifthTerm 10 and InputZ Pi / 2 give 10.
                    Result = FifthTerm * Math.Sin(InputZ)
                    ' Continuing the example, Depth 5 gives Sqrt(10 / 10) = 1. A negative ratio
                    ' makes Math.Sqrt return NaN, and a zero Result makes the divisor zero.
                    SecondResult = Math.Sqrt((2 * Depth) / Result)
                    With frmsolutions.DefInstance
                        .lab_ans_1.Text = ResourceStrings.caq(634743187)
                        .Answer2Label.Text = ResourceStrings.caq(634742902)
                        ShowAnswerSteps(2)

                        .AnswerPrs7Label.Text = Format(Result, NumberFormat)
                        .AnswerPrs8Label.Text = Format(SecondResult, NumberFormat)

                        .lab_solution.Text = formulaName
                    End With

                End If

            ' Three prompt labels. The Button pass gives a single value.
            Case ResourceStrings.caq(634725276)
                If TypeOf source Is System.Windows.Forms.TreeView Then
                    _captionText = ResourceStrings.caq(634742859)
                    ShowStage(3)
                    mainWindow.EquationLabel2.Text = ResourceStrings.caq(634740740)
                    mainWindow.EquationLabel1.Text = ResourceStrings.caq(634744637)
                    mainWindow.LabelEleven.Text = ResourceStrings.caq(634744224)
                    topicText = ResourceStrings.caq(634742844)
                    ShowTopicText(9, topicText)
                ElseIf TypeOf source Is System.Windows.Forms.Button Then
                    ' InnerDimension is read as a radian angle. Example: FirstTerm 2, InputZ 3 and
                    ' InnerDimension Pi / 6 give 6 * 0.5 = 3.
                    Result = (FirstTerm * InputZ) * Math.Sin(InnerDimension)
                    With frmsolutions.DefInstance
                        .lab_ans_1.Text = ResourceStrings.caq(634744681)
                        ShowAnswerSteps(1)
                        .AnswerPrs7Label.Text = Format(Result, NumberFormat)
                        .lab_solution.Text = formulaName
                    End With
                End If
            Case ResourceStrings.caq(634724975)

                If TypeOf source Is System.Windows.Forms.TreeView Then
                    _captionText = ResourceStrings.caq(634743556)
                    ShowStage(3)
                    mainWindow.EquationLabel2.Text = ResourceStrings.caq(634744280)
                    mainWindow.EquationLabel1.Text = ResourceStrings.caq(634744260)
                    mainWindow.LabelEleven.Text = ResourceStrings.caq(634744224)
                    topicText = ResourceStrings.caq(634743785)
                    ShowTopicText(9, topicText)
                ElseIf TypeOf source Is System.Windows.Forms.Button Then
                    ' Example: InputZ 6, InnerDimension 3, FirstTerm 1 gives 6 * 2 / 4 = 3.
                    ' SecondResult is then 1 * 6 + 1 * 3 = 9.
                    Result = (InputZ * ((InnerDimension - FirstTerm) / (FirstTerm + InnerDimension)))
                    SecondResult = (FirstTerm * InputZ) + (FirstTerm * Result)
                    With frmsolutions.DefInstance
                        .lab_ans_1.Text = ResourceStrings.caq(634743958)
                        .Answer2Label.Text = ResourceStrings.caq(634744681)
                        ShowAnswerSteps(2)
                        .AnswerPrs7Label.Text = Format(Result, NumberFormat)
                        .AnswerPrs8Label.Text = Format(SecondResult, NumberFormat)
                        .lab_solution.Text = formulaName
                    End With
                End If


            ' Four prompt labels. The Button pass gives a value over FirstTerm + InnerDimension,
            ' then a sum that reuses it.
            Case ResourceStrings.caq(634724949)
                If TypeOf source Is System.Windows.Forms.TreeView Then
                    _captionText = ResourceStrings.caq(634743312)
                    ShowStage(4)
                    mainWindow.EquationLabel2.Text = ResourceStrings.caq(634744280)
                    mainWindow.EquationLabel1.Text = ResourceStrings.caq(634744260)
                    mainWindow.LabelEleven.Text = ResourceStrings.caq(634743538)
                    mainWindow.LabelTen.Text = ResourceStrings.caq(634744224)
                    topicText = ResourceStrings.caq(634743507)
                    ShowTopicText(9, topicText)
                ElseIf TypeOf source Is System.Windows.Forms.Button Then
                    ' Depth appears twice, so the numerator grows with its square. Example:
                    ' InnerDimension 2, Depth 1, FirstTerm 2 and InputZ Pi / 2 give 2 * 1 * 2 * 1
                    ' * 1 / 4 = 1.
                    Result = (((InnerDimension * Depth) * FirstTerm) * Depth * Math.Sin(InputZ)) / (FirstTerm + InnerDimension)
                    ' Continuing the example, 2 * 1 * 1 + 2 * 1 = 4. It reads Result, so it must
                    ' come after it.
                    SecondResult = ((FirstTerm * Depth) * Math.Sin(InputZ)) + (FirstTerm * Result)
                    With frmsolutions.DefInstance
                        .lab_ans_1.Text = ResourceStrings.caq(634743958)
                        .Answer2Label.Text = ResourceStrings.caq(634744681)
                        ShowAnswerSteps(2)

                        .AnswerPrs7Label.Text = Format(Result, NumberFormat)
                        .AnswerPrs8Label.Text = Format(SecondResult, NumberFormat)
                        .lab_solution.Text = formulaName
                    End With
                End If

            ' Five prompt labels. The Button pass follows the same two-step pattern as the
            ' previous case, with sines of two angles.
            Case ResourceStrings.caq(634724911)
                If TypeOf source Is System.Windows.Forms.TreeView Then

                    _captionText = ResourceStrings.caq(634746296)
                    ShowStage(5)
                    mainWindow.EquationLabel2.Text = ResourceStrings.caq(634744280)
                    mainWindow.EquationLabel1.Text = ResourceStrings.caq(634744260)
                    mainWindow.LabelEleven.Text = ResourceStrings.caq(634744637)
                    mainWindow.LabelTen.Text = ResourceStrings.caq(634744613)
                    mainWindow.LabelNine.Text = ResourceStrings.caq(634744224)
                    topicText = ResourceStrings.caq(634746264)
                    ShowTopicText(9, topicText)
                ElseIf TypeOf source Is System.Windows.Forms.Button Then
                    ' Both Depth and InputZ are radian angles. Example: InnerDimension 3, Depth Pi
                    ' / 2, FirstTerm 1, InputZ 0 and FifthTerm 2 give (3 - 0) * 2 / 4 = 1.5.
                    Result = (((InnerDimension * Math.Sin(Depth)) - (FirstTerm * Math.Sin(InputZ))) * FifthTerm) / (FirstTerm + InnerDimension)
                    ' With InputZ 0 the sine term vanishes, leaving FirstTerm * Result = 1.5.
                    SecondResult = ((FirstTerm * FifthTerm) * Math.Sin(InputZ)) + (FirstTerm * Result)
                    With frmsolutions.DefInstance
                        .lab_ans_1.Text = ResourceStrings.caq(634743958)
                        .Answer2Label.Text = ResourceStrings.caq(634744681)
                        ShowAnswerSteps(2)
                        .AnswerPrs7Label.Text = Format(Result, NumberFormat)
                        .AnswerPrs8Label.Text = Format(SecondResult, NumberFormat)

                        .lab_solution.Text = formulaName
                    End With
                End If

            ' Five prompt labels. The Button pass gives a value and its quotient by FifthTerm.
            Case ResourceStrings.caq(634725112)

                If TypeOf source Is System.Windows.Forms.TreeView Then
                    _captionText = ResourceStrings.caq(634746749)
                    ShowStage(5)
                    mainWindow.EquationLabel2.Text = ResourceStrings.caq(634740740)
                    mainWindow.EquationLabel1.Text = ResourceStrings.caq(634740962)
                    mainWindow.LabelEleven.Text = ResourceStrings.caq(634740941)
                    mainWindow.LabelTen.Text = ResourceStrings.caq(634746712)
                    mainWindow.LabelNine.Text = ResourceStrings.caq(634744224)
                    topicText = ResourceStrings.caq(634746683)
                    ShowTopicText(9, topicText)
                ElseIf TypeOf source Is System.Windows.Forms.Button Then
                    ' ^ binds tighter than -, so this is (InputZ² - InnerDimension²) / (2 *
                    ' Depth). Example: InputZ 10, InnerDimension 4, Depth 2 gives 84 / 4 = 21.
                    ' SecondResult then divides by FifthTerm.
                    Result = ((InputZ ^ 2) - (InnerDimension ^ 2)) / (2 * Depth)
                    ' A zero FifthTerm makes this divisor zero. The example above with FifthTerm 3
                    ' gives 7.
                    SecondResult = Result / FifthTerm

                    With frmsolutions.DefInstance
                        .lab_ans_1.Text = ResourceStrings.caq(634746380)
                        .Answer2Label.Text = ResourceStrings.caq(634746600)
                        ShowAnswerSteps(2)

                        .AnswerPrs7Label.Text = Format(Result, NumberFormat)
                        .AnswerPrs8Label.Text = Format(SecondResult, NumberFormat)

                        .lab_solution.Text = formulaName
                    End With
                End If

            ' Four prompt labels. The Button pass gives a value and a sum that reuses it.
            Case ResourceStrings.caq(634725072)
                If TypeOf source Is System.Windows.Forms.TreeView Then
                    _captionText = ResourceStrings.caq(634746570)
                    ShowStage(4)
                    mainWindow.EquationLabel2.Text = ResourceStrings.caq(634744280)
                    mainWindow.EquationLabel1.Text = ResourceStrings.caq(634744260)
                    mainWindow.LabelEleven.Text = ResourceStrings.caq(634746551)
                    mainWindow.LabelTen.Text = ResourceStrings.caq(634744224)
                    topicText = ResourceStrings.caq(634746501)
                    ShowTopicText(9, topicText)
                ElseIf TypeOf source Is System.Windows.Forms.Button Then
                    ' Example: InnerDimension 6, Depth 2, InputZ 1 and FirstTerm 2 give (12 - 4) /
                    ' 8 = 1.
                    Result = ((InnerDimension * Depth) - ((InputZ * FirstTerm) * Depth)) / (FirstTerm + InnerDimension)
                    ' Continuing the example, 1 * 2 * 2 + 2 * 1 = 6.
                    SecondResult = ((InputZ * FirstTerm) * Depth) + (FirstTerm * Result)
                    With frmsolutions.DefInstance
                        .lab_ans_1.Text = ResourceStrings.caq(634746380)
                        .Answer2Label.Text = ResourceStrings.caq(634744943)
                        ShowAnswerSteps(2)
                        .AnswerPrs7Label.Text = Format(Result, NumberFormat)
                        .AnswerPrs8Label.Text = Format(SecondResult, NumberFormat)
                        .lab_solution.Text = formulaName

                    End With
                End If


            ' topicText is not assigned here, so the dispatch after the Select shows an empty
            ' topic.
            Case ResourceStrings.caq(634744924)
                If TypeOf source Is System.Windows.Forms.TreeView Then
                    _captionText = ResourceStrings.caq(634744871)
                    ShowStage(7)
                    mainWindow.EquationLabel2.Text = ResourceStrings.caq(634740740)
                    mainWindow.EquationLabel1.Text = ResourceStrings.caq(634745087)
                    mainWindow.LabelEleven.Text = ResourceStrings.caq(634745049)
                    mainWindow.LabelTen.Text = ResourceStrings.caq(634745018)
                    mainWindow.LabelNine.Text = ResourceStrings.caq(634744992)
                    mainWindow.LabelEight.Text = ResourceStrings.caq(634744224)
                ElseIf TypeOf source Is System.Windows.Forms.Button Then
                    ' ^ binds tighter than - and * tighter than -, so the divisor is (2 *
                    ' _equationValueSeven * Sin(Depth)) - (SideB * Cos(Depth)), with Depth in
                    ' radians. Example: InputZ 5, InnerDimension 3, Depth 0 and SideB 4 give 16 /
                    ' -4 = -4.
                    Result = (InputZ ^ 2 - InnerDimension ^ 2) / (2 * _equationValueSeven * Math.Sin(Depth) - SideB * Math.Cos(Depth))


                    With frmsolutions.DefInstance
                        .lab_ans_1.Text = ResourceStrings.caq(634744966)

                        ShowAnswerSteps(1)
                        .AnswerPrs7Label.Text = Format(Result, NumberFormat)
                        .lab_solution.Text = formulaName
                    End With
                End If


            ' A single prompt label and a single answer. _captionText is left as an earlier call
            ' set it.
            Case ResourceStrings.caq(634724993)
                If TypeOf source Is System.Windows.Forms.TreeView Then
                    ShowStage(1)
                    mainWindow.EquationLabel2.Text = ResourceStrings.caq(634745696)
                    topicText = ResourceStrings.caq(634745666)
                ElseIf TypeOf source Is System.Windows.Forms.Button Then
                    ' Complement to 100. FirstTerm 30 gives 70.
                    Result = 100 - (FirstTerm)
                    With frmsolutions.DefInstance
                        .lab_ans_1.Text = ResourceStrings.caq(634745824)
                        ShowAnswerSteps(1)
                        .AnswerPrs7Label.Text = Format(Result, NumberFormat)
                        .lab_solution.Text = formulaName
                    End With
                End If
            ' Three prompt labels and no caption assignment. The Button pass shows one value.
            Case ResourceStrings.caq(634727769)
                If TypeOf source Is System.Windows.Forms.TreeView Then
                    ShowStage(3)
                    mainWindow.EquationLabel2.Text = ResourceStrings.caq(634745696)
                    mainWindow.EquationLabel1.Text = ResourceStrings.caq(634745799)
                    mainWindow.LabelEleven.Text = ResourceStrings.caq(634745760)
                    topicText = ResourceStrings.caq(634745729)
                ElseIf TypeOf source Is System.Windows.Forms.Button Then
                    Result = 100 - FirstTerm
                    ' Weighted blend of InnerDimension and InputZ, with FirstTerm as a percentage
                    ' weight. Example: FirstTerm 25, InnerDimension 8 and InputZ 4 give 2 + 75 * 4
                    ' / 100 = 5.
                    SecondResult = FirstTerm * InnerDimension / 100 + Result * InputZ / 100


                    With frmsolutions.DefInstance
                        .lab_ans_1.Text = ResourceStrings.caq(634745345)
                        ShowAnswerSteps(1)
                        ' Only SecondResult is displayed. Result is used only as the complementary
                        ' weight.
                        .AnswerPrs7Label.Text = Format(SecondResult, NumberFormat)
                        .lab_solution.Text = formulaName
                    End With
                End If

            ' Four prompt labels and no caption assignment. The Button pass chains two products
            ' and a quotient.
            Case ResourceStrings.caq(634727735)
                If TypeOf source Is System.Windows.Forms.TreeView Then
                    ShowStage(4)
                    mainWindow.EquationLabel2.Text = ResourceStrings.caq(634745570)
                    mainWindow.EquationLabel1.Text = ResourceStrings.caq(634745549)
                    mainWindow.LabelEleven.Text = ResourceStrings.caq(634745496)
                    mainWindow.LabelTen.Text = ResourceStrings.caq(634748274)
                    topicText = ResourceStrings.caq(634748245)
                ElseIf TypeOf source Is System.Windows.Forms.Button Then

                    Result = (InnerDimension * InputZ)
                    SecondResult = (Result * Depth)
                    ' Example: InnerDimension 2, InputZ 3, Depth 4 and FirstTerm 6 give 6, then
                    ' 24, then 4. A zero FirstTerm makes the divisor zero.
                    _equationValueFourteen = (SecondResult / FirstTerm)

                    With frmsolutions.DefInstance
                        .lab_ans_1.Text = ResourceStrings.caq(634747952)
                        .Answer2Label.Text = ResourceStrings.caq(634747929)
                        .Answer3Label.Text = ResourceStrings.caq(634748156)
                        ShowAnswerSteps(3)
                        .AnswerPrs7Label.Text = Format(Result, NumberFormat)
                        .AnswerPrs8Label.Text = Format(SecondResult, NumberFormat)
                        .AnswerPrs9Label.Text = Format(_equationValueFourteen, NumberFormat)
                        .lab_solution.Text = formulaName
                    End With
                End If

        End Select

        ' Clears only the local reference. MainForm.DefInstance itself is not changed.
        mainWindow = Nothing
        ' Runs for every name that gets this far, including unmatched ones and the empty case. The
        ' TreeView refresh runs after the case has set the labels, caption and topic.
        If TypeOf source Is System.Windows.Forms.TreeView Then
            ' Uses the _captionText set by the matched case. Cases that do not set it pass the
            ' value from a previous call.
            SetBackgroundImage(_captionText)
            ' The topic index is fixed at 9 for every formula. Only the text varies.
            ShowTopicText(9, topicText)
            ' Called after the prompts are set up, so the solution texts shown before the next
            ' Button press come from this reset.
            ResetSolutionTexts()
        ElseIf TypeOf source Is System.Windows.Forms.Button Then
            ' The Button refresh runs after the case has written every answer label on the
            ' solutions form.
            UpdateSolutionLabels(String.Empty)
        End If


' Target of the On Error GoTo above. An error raised in any case or helper continues here.
L1:
        ' Passes 0 to ErrorHandler.HandleError. This is the last statement before the method ends.
        ErrorHandler.HandleError(0)

    End Sub
End Module
