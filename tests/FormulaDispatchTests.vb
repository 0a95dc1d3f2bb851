Imports WindowsApplication4

''' <summary>
''' The dispatcher's routes from a formula tree item to its layout and solver, one per family:
''' a formula picked through the tree, values typed into its boxes, the first box solved by the
''' calculate button. Also the number format dialog, opened a second time.
''' </summary>
<Collection("MainForm")>
Public Class FormulaDispatchTests

    Private ReadOnly main As MainForm = MainForm.DefInstance

    ''' <summary>
    ''' Picks item index of group parent on the equations page and checks it shows one box per
    ''' value; types the values into the boxes (Nothing ticks that point as the unknown), presses
    ''' calculate and returns the unknown's box text, or for a formula with no unknown the first
    ''' answer row (lab_ans_prs_71) and the second (lab_ans_prs_81).
    ''' </summary>
    Private Function Solve(ByVal parent As Integer, ByVal index As Integer, ByVal ParamArray values() As String) As String
        Dim format As String = FormulaSolver.NumberFormat
        FormulaSolver.NumberFormat = "0.###"
        Try
            ModalDialogs.Closing(Sub() main.Show())
            main.tabmain.SelectedTab = main.Tabunits
            main.tabmain.SelectedTab = main.Tabequations
            ModalDialogs.Closing(Sub() main.treeView1.SelectedNode = main.treeView1.Nodes(parent).Nodes(index))
            Dim boxes() As TextBox = {main.EquationInput10, main.EquationInput1, main.EquationInput2, main.EquationInput3, main.EquationInput4, main.EquationInput5}
            Dim ticks() As CheckBox = {main.chk_POIs_1, main.chk_POIs_2, main.chk_POIs_3, main.chk_POIs_4, main.chk_POIs_5, main.chk_POIs_6}
            Assert.True(boxes(values.Length - 1).Visible)
            Assert.False(boxes(values.Length).Visible)
            Dim unknown As Integer = Array.IndexOf(values, Nothing)
            If unknown >= 0 Then ticks(unknown).Checked = True
            For i As Integer = 0 To values.Length - 1
                If i <> unknown Then boxes(i).Text = values(i)
            Next
            ModalDialogs.Closing(Sub() Click(main.CalculateButton))
            If unknown >= 0 Then Return boxes(unknown).Text
            Return main.lab_ans_prs_71.Text & " | " & main.lab_ans_prs_81.Text
        Finally
            FormulaSolver.NumberFormat = format
        End Try
    End Function

    <Fact>
    Public Sub StepLabelsItemsEighteenToTwentyTwoSolveRecalculateValueDownward()
        ' Group 12, item 17: SetStepLabels 18, four boxes, RecalculateValue 36 (product of three).
        Assert.Equal("24", Solve(12, 17, Nothing, "2", "3", "4"))
        ' Item 19: RecalculateValue 34 (S = R^2 P Q) for P: 60 = 2^2 * P * 3.
        Assert.Equal("5", Solve(12, 19, "60", "2", "3", Nothing))
    End Sub

    <Fact>
    Public Sub KeyLayoutItemsFromTwentySixSolveSolveFormulaDownward()
        ' Group 13, last item: ShowKeyLayout 47, three boxes, SolveFormula 54: 1 / (1 - 1 / 4).
        Assert.Equal("1.333", Solve(13, 46, Nothing, "1", "4"))
    End Sub

    <Fact>
    Public Sub StepLabelsItemThirtyFiveIsLaidOutAsItsTwin()
        ' Group 12, items 33 and 34 (one tree key): SetStepLabels 34, RecalculateValue 253 and 254 (S = R * Q).
        Assert.Equal("12", Solve(12, 34, Nothing, "3", "4"))
        Assert.Equal(ResourceStrings.GetString(634883365), main.EquationLabel1.Text)
    End Sub

    <Fact>
    Public Sub KeyLayoutItemEightShowsFiveBoxes()
        ' Group 13, item 7: ShowKeyLayout 8, SolveFormula 83: 2 * 3 * (15 - 10).
        Assert.Equal("30", Solve(13, 7, Nothing, "2", "3", "10", "15"))
        ' Item 23: ShowKeyLayout 24, SolveFormula 99 (12 = 3 * (4 / R) ^ 2) for R: 4 * (3 / 12) ^ (1 / 2).
        Assert.Equal("2", Solve(13, 23, "12", Nothing, "3", "4", "2"))
    End Sub

    <Fact>
    Public Sub PresetItemsSolveSolveForUnknown()
        ' Group 14, item 0: ApplyPreset 1, SolveForUnknown 114 (v = v0 + a t): 2 + 3 * 4; the
        ' first point from the rest, then the third (a = (v - v0) / t).
        Assert.Equal("14", Solve(14, 0, Nothing, "2", "3", "4"))
        Assert.Equal("3", Solve(14, 0, "14", "2", Nothing, "4"))
        ' Item 45: ApplyPreset 53, SolveForUnknown 113 (2 * 3 * Cos(0)); item 56: ApplyPreset 66, 276.
        Assert.Equal("6", Solve(14, 45, Nothing, "2", "3", "0"))
        Assert.Equal("6", Solve(14, 56, Nothing, "2", "3"))
        ' Item 55 (ApplyPreset 65) has no solver: the unknown's box keeps its mark.
        Assert.Equal("X", Solve(14, 55, Nothing, "2", "3"))
    End Sub

    <Fact>
    Public Sub PresetItemsSolveBackTheValuesOfTheirFirstRelation()
        ' Item 46: SolveForUnknown 112 (f = l n Sin(o) - p n^2 / 2) for n: 6 = 5 n Sin(pi / 2) - 2 n^2 / 2
        ' has the roots 2 and 3, both given.
        Assert.Equal("2" & ResourceStrings.caq(634809011) & "3", Solve(14, 46, "6", "5", Nothing, "1.5707963267948966", "2"))
        ' Item 34: SolveForUnknown 148 (f = (l / n (o^2 - p^2))^0.5) for p: 4 = (1 / 1 (5^2 - p^2))^0.5 at p = 3.
        Assert.Equal("3", Solve(14, 34, "4", "1", "1", "5", Nothing))
        ' Item 19: SolveForUnknown 133 (1 / f = (l - 1) (1 / n + 1 / o)) for n and o: 1 / 2.4 = 0.5 (1 / 2 + 1 / 3).
        Assert.Equal("2", Solve(14, 19, "2.4", "1.5", Nothing, "3"))
        Assert.Equal("3", Solve(14, 19, "2.4", "1.5", "2", Nothing))
        ' Item 56: SolveForUnknown 276 (f = l n) for l and n: 6 = 2 * 3.
        Assert.Equal("2", Solve(14, 56, "6", Nothing, "3"))
        Assert.Equal("3", Solve(14, 56, "6", "2", Nothing))
        ' Items 51 and 50: SolveForUnknown 107 (f = 2 l Sin(n) / o) and 108 (f = l Sin(n) / o) for o at n = pi / 6.
        Assert.Equal("2", Solve(14, 51, "3", "6", "0.5235987755982988", Nothing))
        Assert.Equal("1.5", Solve(14, 50, "2", "6", "0.5235987755982988", Nothing))
        ' Item 22: SolveForUnknown 136 (f = l / n + 1) for l: 3 = 4 / 2 + 1.
        Assert.Equal("4", Solve(14, 22, "3", Nothing, "2"))
        ' Item 28: SolveForUnknown 142 (f = l Sin(n) / Sin(o)) for the angles n and o: 1 = 2 Sin(pi / 6) / Sin(pi / 2).
        Assert.Equal("0.524", Solve(14, 28, "1", "2", Nothing, "1.5707963267948966"))
        Assert.Equal("1.571", Solve(14, 28, "1", "2", "0.5235987755982988", Nothing))
        ' Item 30: SolveForUnknown 144 (Tan(f) = l n^2 / o) for the angle f: Atan(1) = pi / 4.
        Assert.Equal("0.785", Solve(14, 30, Nothing, "1", "1", "1"))
        ' Item 31: SolveForUnknown 145 (Tan(f) = l / n) for the angle f: Atan(1) = pi / 4.
        Assert.Equal("0.785", Solve(14, 31, Nothing, "1", "1"))
    End Sub

    <Fact>
    Public Sub GroupsWithoutALayoutShowTheBoxesTheirSolverReads()
        ' Group 25, item 5: SolveUnknown 5, the mean of two values: (4 + 10) / 2.
        Assert.Equal("7", Solve(25, 5, Nothing, "4", "10"))
        ' Items 13, 14, 15 and 19: F = Z sqrt(1 + R^2 / P^2) solved for R, the hypotenuse of 3 and 4,
        ' the angle Atan(4 / 3) and the side sqrt(5^2 - 3^2).
        Assert.Equal("4", Solve(25, 13, "5", Nothing, "3", "3"))
        Assert.Equal("5", Solve(25, 14, Nothing, "3", "4"))
        Assert.Equal("0.927", Solve(25, 15, Nothing, "4", "3"))
        Assert.Equal("4", Solve(25, 19, "3", "5", Nothing))
        ' Group 27, item 9: ComputeSectionProperties 9, 0.5 * 3^2 * 2 and 2 * (3 * 3^2 + 6^2) / 12.
        Assert.Equal(main.treeView1.Nodes(27).Nodes(9).Text & " + 9 | " & main.treeView1.Nodes(27).Nodes(9).Text & " + 10.5", Solve(27, 9, "2", "3", "6"))
        ' Group 28, item 0: ComputeShapeGeometry 0, the ring pi * (3^2 - 2^2); one answer.
        Assert.StartsWith(ResourceStrings.caq(634889310) & " + 15.708 |", Solve(28, 0, "3", "2"))
        Assert.False(main.lab_ans_prs_101.Visible)
        ' Item 13, the dodecagon of side 1: the circumradius 1.932 under its label.
        Assert.EndsWith("| " & ResourceStrings.caq(634890064) & " + 1.932", Solve(28, 13, "1"))
    End Sub

    <Fact>
    Public Sub CalculationItemCaptionsEachBoxItReads()
        ' Group 34, item 1 (ShowCalculation by name): five boxes, the fourth with its own caption;
        ' 2 pi * 2 * (10 - 5) / ln((1 + 1) / 1).
        Assert.StartsWith(ResourceStrings.caq(634738765) & " + 90.647 |", Solve(34, 1, "1", "1", "5", "10", "2"))
        Assert.Equal(ResourceStrings.caq(634739018), main.LabelTen.Text)
    End Sub

    <Fact>
    Public Sub SettingsOpenAgainAfterScientificNotation()
        Dim messages As New List(Of String)
        WithOwnSettingsKey("wa4-dispatch-tests", Sub()
            ' Opened twice: each time two places in scientific notation, then OK.
            For i As Integer = 1 To 2
                ModalDialogs.Handling(Sub() main.ToolStripMenuItem9.PerformClick(),
                                      Sub(f)
                                          Dim dialog As UnitSettingsDialog = TryCast(f, UnitSettingsDialog)
                                          If dialog Is Nothing Then
                                              messages.Add(ModalDialogs.Message(f)) : f.Close()
                                          Else
                                              dialog.numdecplaces.Value = 2 : dialog.chkscinotation.Checked = True
                                              dialog.btnok.PerformClick()
                                          End If
                                      End Sub)
            Next
            Assert.Empty(messages)
            Assert.Equal("0.00[e-5]", FormulaSolver.NumberFormat)
        End Sub)
    End Sub

    <Fact>
    Public Sub SettingsSaveAndCloseWhenTheirKeyIsMissing()
        Dim messages As New List(Of String)
        Dim pressed As Boolean = False
        WithOwnSettingsKey("wa4-dispatch-tests", Sub()
            ' The key named by the unit editing page's backup folder, never made here.
            FormulaSolver._stringValueSeven = "wa4-dispatch-tests-missing"
            ModalDialogs.Handling(Sub() main.ToolStripMenuItem9.PerformClick(),
                                  Sub(f)
                                      Dim dialog As UnitSettingsDialog = TryCast(f, UnitSettingsDialog)
                                      If dialog Is Nothing Then
                                          messages.Add(ModalDialogs.Message(f)) : f.Close()
                                      ElseIf pressed Then
                                          dialog.Close()
                                      Else
                                          pressed = True
                                          dialog.numdecplaces.Value = 3 : dialog.chkscinotation.Checked = False
                                          ' Pressed after this tick, so the timer closes any message it shows.
                                          dialog.BeginInvoke(New Action(Sub() dialog.btnok.PerformClick()))
                                      End If
                                  End Sub)
            Assert.Empty(messages)
            Assert.Equal("0.000", FormulaSolver.NumberFormat)
        End Sub)
    End Sub

End Class
