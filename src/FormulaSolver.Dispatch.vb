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
    ''' Reads the visible input boxes into the values the solvers read, in box order. An empty box
    ''' (the unknown) and the ticked point's box (ResetOtherCheckBoxes disables it and shows "X")
    ''' give 0; text that is not a number throws to the caller's error handler.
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
    ''' layout table and the item its case: group 12 SetStepLabels, 13 ShowKeyLayout, 15
    ''' SetControlTexts (which has no case 7, so items from the seventh on take the next case),
    ''' groups 31 to 36 ShowCalculation by the formula's name; groups 19 and 29 show an engineering
    ''' frame instead of the formula panel.
    ''' </summary>
    Public Sub ShowUnitCalculation(ByVal nodeText As String, ByVal parentIndex As Integer, ByVal index As Integer, ByVal source As Control)
        Try
            Select Case parentIndex
                Case 12
                    SetStepLabels(index + 1)
                Case 13
                    ShowKeyLayout(index + 1)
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
            MediaPlayerUtils.ShowError(ex.Message.ToString(), nodeText)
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
    ''' 31 to 36 show their steps through frmsolutions. A box that is not a number goes to
    ''' ErrorHandler, which shows its message in the answer rows.
    ''' </summary>
    Public Sub ShowStreamCalculation(ByVal nodeText As String, ByVal parentIndex As Integer, ByVal index As Integer, ByVal source As Control)
        Dim message As String = String.Empty
        Dim flags() As Boolean = {SolveForFirst, SolveForSecond, SolveForThird, SolveForFourth, SolveForFifth, Op6Flag, Op7Flag, Op8Flag, Op9Flag, Op10Flag}
        On Error GoTo L0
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

End Module
