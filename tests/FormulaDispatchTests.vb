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
    End Sub

    <Fact>
    Public Sub KeyLayoutItemsFromTwentySixSolveSolveFormulaDownward()
        ' Group 13, last item: ShowKeyLayout 47, three boxes, SolveFormula 54: 1 / (1 - 1 / 4).
        Assert.Equal("1.333", Solve(13, 46, Nothing, "1", "4"))
    End Sub

    <Fact>
    Public Sub SettingsOpenAgainAfterScientificNotation()
        Dim format As String = FormulaSolver.NumberFormat
        Dim key As String = FormulaSolver._stringValueSeven
        Dim messages As New List(Of String)
        FormulaSolver._stringValueSeven = "wa4-dispatch-tests"
        Microsoft.Win32.Registry.LocalMachine.CreateSubKey(FormulaSolver._stringValueSeven).Close()
        Try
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
        Finally
            Microsoft.Win32.Registry.LocalMachine.DeleteSubKeyTree(FormulaSolver._stringValueSeven)
            FormulaSolver._stringValueSeven = key
            FormulaSolver.NumberFormat = format
        End Try
    End Sub

End Class
