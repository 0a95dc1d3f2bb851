Partial Module FormulaSolver

    ''' <summary>
    ''' The input boxes of the formula page in the order the solvers number their quantities:
    ''' S with EquationInput10, R with EquationInput1, Q with EquationInput2, P with EquationInput3,
    ''' then EquationInput4 to EquationInput9 (see SetVisibleControls and CaptureVisibleInput).
    ''' </summary>
    Private Function InputBoxes() As Control()
        With MainForm.DefInstance
            Return New Control() {.EquationInput10, .EquationInput1, .EquationInput2, .EquationInput3, .EquationInput4, .EquationInput5, .EquationInput6, .EquationInput7, .EquationInput8, .EquationInput9}
        End With
    End Function

    ''' <summary>
    ''' Reads the visible input boxes into the values the solvers read, in box order. The ticked
    ''' point's box (ResetOtherCheckBoxes disables it and shows "X") and hidden boxes give 0; text
    ''' that is not a number throws to the caller's error handler. ShowStreamCalculation reads no
    ''' box while a shown one is empty (CaptureVisibleInput).
    ''' </summary>
    Public Sub ReadInputValues()
        Dim boxes() As Control = InputBoxes()
        Dim v(9) As Double
        For i As Integer = 0 To 9
            If boxes(i).Visible And boxes(i).Text <> String.Empty And boxes(i).Enabled Then v(i) = CDbl(boxes(i).Text)
        Next
        FirstTerm = v(0) : InnerDimension = v(1) : InputZ = v(2) : Depth = v(3) : FifthTerm = v(4)
        SideB = v(5) : _equationValueSeven = v(6) : _equationValueEight = v(7) : _equationValueNine = v(8) : _equationValueTen = v(9)
    End Sub

    ''' <summary>
    ''' A formula was picked in the formula tree: lays out its input screen. The group picks the
    ''' layout table and the item its case: group 12 SetStepLabels, 13 ShowKeyLayout, 14
    ''' ApplyPreset (its cases that show boxes, in ascending order), 15 SetControlTexts (which has
    ''' no case 7, so items from the seventh on take the next case), and groups 31 to 36
    ''' ShowCalculation by the formula's name. Groups 25, 27 and 28 have no layout table: they show
    ''' as many uncaptioned boxes as their solver's case reads. Groups 19 and 29 show an
    ''' engineering frame instead of the formula panel. Each pick starts from a clean page:
    ''' the last layout hidden, no point ticked (SelectPointCheckBox frees its box), the boxes
    ''' empty and no unknown chosen.
    ''' </summary>
    Public Sub ShowUnitCalculation(ByVal nodeText As String, ByVal parentIndex As Integer, ByVal index As Integer, ByVal source As Control)
        Try
            HideAllPanels()
            For k As Integer = 1 To 10
                CType(MainForm.DefInstance.Controls.Find("chk_POIs_" & k, True)(0), CheckBox).Checked = False : InputBoxes()(k - 1).Text = String.Empty
            Next
            SolveForFirst = False : SolveForSecond = False : SolveForThird = False : SolveForFourth = False : SolveForFifth = False : Op6Flag = False : Op7Flag = False : Op8Flag = False : Op9Flag = False : Op10Flag = False
            Select Case parentIndex
                Case 12
                    SetStepLabels(index + 1)
                Case 13
                    ShowKeyLayout(index + 1)
                Case 14
                    ApplyPreset(New Byte() {1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15, 16, 17, 18, 20, 21, 22, 23, 24, 25, 26, 27, 30, 31, 32, 34, 35, 36, 37, 38, 39, 40, 42, 43, 44, 45, 46, _
                        48, 49, 50, 51, 53, 54, 55, 56, 57, 58, 59, 61, 62, 63, 65, 66, 67, 68, 69, 71, 72, 73, 74, 75, 77, 78, 79}(index))
                Case 25, 27, 28
                    ' The inputs each case of SolveUnknown, ComputeSectionProperties and ComputeShapeGeometry reads.
                    If parentIndex = 25 Then SetVisibleControls(New Byte() {4, 5, 2, 2, 5, 3, 3, 5, 3, 5, 4, 2, 2, 4, 3, 3, 3, 3, 3, 3}(index))
                    If parentIndex = 27 Then SetVisibleControls(New Byte() {3, 1, 1, 3, 2, 4, 1, 3, 1, 3, 2, 4, 3, 2, 3, 2, 1, 2, 2, 1, 2}(index))
                    If parentIndex = 28 Then SetVisibleControls(New Byte() {2, 3, 1, 2, 2, 3, 3, 2, 5, 1, 3, 1, 1, 1, 2, 1, 2, 3, 1, 1, 1, 1, 3, 2, 2, 1, 3, 5, 2, 2, 1, 1, 4, 3, 2, 2, 3, 3, 1, 2}(index))
                    With MainForm.DefInstance
                        For Each caption As Control In New Control() {.EquationLabel2, .EquationLabel1, .LabelEleven, .LabelTen, .LabelNine}
                            caption.Text = String.Empty
                        Next
                    End With
                Case 15
                    SetControlTexts(CByte(IIf(index < 6, index + 1, index + 2)))
                Case 31 To 36
                    ShowCalculation(nodeText, source)
                Case 19
                    ' Items 0 to 4: the five frames LayoutMainForm docks after the truss, in its order.
                    ShowEquationsFrame(index + 1)
                    Exit Sub
                Case 29
                    ' The truss frame's eight problem types, which SolveSection numbers as the items.
                    ShowEquationsFrame(0)
                    ApplyModeVisibility(index)
                    Exit Sub
            End Select
            MainForm.DefInstance.panel_equations.Visible = True
        Catch ex As Exception
            MediaPlayerUtils.ShowError(ex.Message, nodeText)
        End Try
    End Sub

    ''' <summary>
    ''' Shows engineering frame k, in LayoutMainForm's order (the truss, Frame1, Frame3, Frame8,
    ''' Frame9, Frame2), on the equations page in place of the formula panel, the other frames
    ''' hidden. A formula pick shows the formula panel again, in front of the frames.
    ''' </summary>
    Private Sub ShowEquationsFrame(ByVal k As Integer)
        With MainForm.DefInstance
            Dim frames() As Control = {.Frame2_truss, .Frame1, .Frame3, .Frame8, .Frame9, .Frame2}
            For i As Integer = 0 To 5
                frames(i).Visible = (i = k)
            Next
            .panel_equations.Visible = False
        End With
    End Sub

    ''' <summary>
    ''' Calculate was pressed: reads the boxes, runs the solver of the picked formula for the
    ''' unknown that the SolveFor flags mark, and shows the answer in that unknown's box. Groups
    ''' 31 to 36 show their steps through frmsolutions, and groups 27 and 28 (no unknown) their
    ''' answers in the answer rows. A box that is not a number goes to ErrorHandler, which shows its
    ''' message in the answer rows. While a shown box is empty nothing is solved: HasPendingInput
    ''' tells the caller.
    ''' </summary>
    Public Sub ShowStreamCalculation(ByVal nodeText As String, ByVal parentIndex As Integer, ByVal index As Integer, ByVal source As Control)
        Dim message As String = String.Empty
        Dim flags() As Boolean = {SolveForFirst, SolveForSecond, SolveForThird, SolveForFourth, SolveForFifth, Op6Flag, Op7Flag, Op8Flag, Op9Flag, Op10Flag}
        On Error GoTo L0
        HasPendingInput = False
        CaptureVisibleInput(0)
        If HasPendingInput Then Exit Sub
        ReadInputValues()
        Result = 0
        ' The solver codes follow their layout cases: SetStepLabels 1 to 17 lay out RecalculateValue
        ' 37 to 53, 18 to 22 lay out 36 down to 32 and 23 to 55 lay out 242 to 274, ShowKeyLayout 1
        ' to 25 lays out SolveFormula 76 to 100 and 26 to 47 lay out 75 down to 54 (both tables list
        ' these in the same order), and the thirteen SetControlTexts cases ComputeValue 160 to 172
        ' (same number of boxes and unknowns in each pair).
        Select Case parentIndex
            Case 12
                If index < 17 Then
                    RecalculateValue(message, index + 37, FirstTerm, InnerDimension, InputZ, Depth, FifthTerm, SideB)
                ElseIf index < 22 Then
                    RecalculateValue(message, 53 - index, FirstTerm, InnerDimension, InputZ, Depth, FifthTerm, SideB)
                Else
                    RecalculateValue(message, index + 220, FirstTerm, InnerDimension, InputZ, Depth, FifthTerm, SideB)
                End If
            Case 13
                SolveFormula(message, CInt(IIf(index < 25, index + 76, 100 - index)), FirstTerm, InnerDimension, InputZ, Depth, FifthTerm)
            Case 14
                ' Same shape as group 12: items 0 to 44 solve SolveForUnknown 114 to 158, 45 to 54
                ' 113 down to 104, and 56 to 67 276 to 287. Item 55 (ApplyPreset 65) would be 275,
                ' which has no case, so it answers nothing.
                If index = 55 Then Exit Sub
                SolveForUnknown(message, CInt(IIf(index < 45, index + 114, IIf(index < 55, 158 - index, index + 220))), FirstTerm, InnerDimension, InputZ, Depth, FifthTerm, SideB)
            Case 25
                SolveUnknown(message, index)
            Case 27
                ComputeSectionProperties(index)
                ' Cases 9 to 15, 18 and 20 also give a second answer (see ComputeSectionProperties).
                ShowAnswers(nodeText, nodeText, CStr(IIf(Array.IndexOf(New Integer() {9, 10, 11, 12, 13, 14, 15, 18, 20}, index) >= 0, nodeText, String.Empty)), String.Empty, Result, SecondResult, 0)
                Exit Sub
            Case 28
                ComputeShapeGeometry(message, index)
                If message <> String.Empty Then MsgBox(message, MsgBoxStyle.Information) : Exit Sub
                ShowAnswers(nodeText, PrimaryLabel, SecondaryLabel, TertiaryLabel, PrimaryOutput, SecondaryOutput, TertiaryOutput)
                Exit Sub
            Case 15
                ComputeValue(message, CByte(160 + index), FirstTerm, InnerDimension, InputZ, Depth, FifthTerm)
            Case 31 To 36
                ' ShowCalculation fills the steps and shows them itself (UpdateSolutionLabels).
                ShowCalculation(nodeText, source)
                Exit Sub
            Case Else
                ' No solver is joined to this group, so no box is given an answer.
                Exit Sub
        End Select
        If message <> String.Empty Then MsgBox(message, MsgBoxStyle.Information)
        For i As Integer = 0 To 9
            If flags(i) Then InputBoxes()(i).Text = Format(Result, NumberFormat) : Exit For
        Next
        Exit Sub
L0:
        ErrorHandler.HandleError(0)
    End Sub

    ''' <summary>
    ''' Shows the answers of a formula with no unknown in the answer rows, each after its caption,
    ''' as SolveAndShowSection does; a row whose caption is empty stays hidden, as do rows 4 to 7.
    ''' </summary>
    Private Sub ShowAnswers(ByVal title As String, ByVal first As String, ByVal second As String, ByVal third As String, ByVal a As Double, ByVal b As Double, ByVal c As Double)
        With frmsolutions.DefInstance
            .lab_solution.Text = title
            .lab_ans_1.Text = first
            .AnswerPrs7Label.Text = Format(a, NumberFormat)
            .Answer2Label.Text = second
            .AnswerPrs8Label.Text = Format(b, NumberFormat)
            .Answer3Label.Text = third
            .AnswerPrs9Label.Text = Format(c, NumberFormat)
            .Answer4Label.Text = String.Empty : .Answer5Label.Text = String.Empty : .Answer6Label.Text = String.Empty : .Answer7Label.Text = String.Empty
        End With
        UpdateSolutionLabels(String.Empty)
    End Sub

End Module
