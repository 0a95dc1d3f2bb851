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
    ''' Picks item index of group parent on the equations page, types the values into the boxes
    ''' after the first, solves for the first and returns its box's text.
    ''' </summary>
    Private Function SolveFirst(ByVal parent As Integer, ByVal index As Integer, ByVal ParamArray values() As String) As String
        Dim format As String = FormulaSolver.NumberFormat
        FormulaSolver.NumberFormat = "0.###"
        Try
            ModalDialogs.Closing(Sub() main.Show())
            main.tabmain.SelectedTab = main.Tabunits
            main.tabmain.SelectedTab = main.Tabequations
            ModalDialogs.Closing(Sub() main.treeView1.SelectedNode = main.treeView1.Nodes(parent).Nodes(index))
            Dim boxes() As TextBox = {main.EquationInput10, main.EquationInput1, main.EquationInput2, main.EquationInput3}
            Assert.True(boxes(values.Length).Visible)
            boxes(0).Text = String.Empty
            For i As Integer = 0 To values.Length - 1
                boxes(i + 1).Text = values(i)
            Next
            FormulaSolver.SolveForFirst = True : FormulaSolver.SolveForSecond = False
            FormulaSolver.SolveForThird = False : FormulaSolver.SolveForFourth = False : FormulaSolver.SolveForFifth = False
            ModalDialogs.Closing(Sub() Click(main.CalculateButton))
            Return boxes(0).Text
        Finally
            FormulaSolver.SolveForFirst = False
            FormulaSolver.NumberFormat = format
        End Try
    End Function

    <Fact>
    Public Sub StepLabelsItemsEighteenToTwentyTwoSolveRecalculateValueDownward()
        ' Group 12, item 17: SetStepLabels 18, four boxes, RecalculateValue 36 (product of three).
        Assert.Equal("24", SolveFirst(12, 17, "2", "3", "4"))
    End Sub

    <Fact>
    Public Sub KeyLayoutItemsFromTwentySixSolveSolveFormulaDownward()
        ' Group 13, last item: ShowKeyLayout 47, three boxes, SolveFormula 54: 1 / (1 - 1 / 4).
        Assert.Equal("1.333", SolveFirst(13, 46, "1", "4"))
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
