Partial Public Class MainForm

    ''' <summary>
    ''' Puts the side tree and FormulaSolver.StartPage in step with the page shown in tabmain: the
    ''' equations page gets the formula tree, the units page the unit tree that LayoutMainForm
    ''' builds at start. Other pages keep the tree they have. Meant for tabmain's page change.
    ''' </summary>
    Public Sub ShowPageTree()
        If tabmain.SelectedTab Is Tabequations Then
            FormulaSolver.StartPage = ResourceStrings.GetString(634753100)
            FormulaSolver.PopulateTree()
            panel_equations.Visible = True
        ElseIf tabmain.SelectedTab Is Tabunits Then
            FormulaSolver.StartPage = ResourceStrings.GetString(634753076)
            FormulaSolver.BuildUnitTree()
        End If
    End Sub

    ''' <summary>
    ''' Units-programs page: starts the program the picked node names.
    ''' </summary>
    Public Sub Cunitsprograms(ByVal c As String, ByVal d As String, ByVal f As Integer)
        FormulaSolver.StartProcess(c, String.Empty)
    End Sub

    ''' <summary>
    ''' External-programs page: starts the program the picked node names.
    ''' </summary>
    Public Sub Cextprograms(ByVal c As String, ByVal d As String, ByVal f As Integer)
        FormulaSolver.StartProcess(c, String.Empty)
    End Sub

    ''' <summary>
    ''' Spreadsheet page and the units tree's group 4: opens the spreadsheet the picked node names.
    ''' </summary>
    Public Sub Cspreadsheet_Setup(ByVal c As String, ByVal d As String, ByVal f As Integer)
        FormulaSolver.StartProcess(c, String.Empty)
    End Sub

    ''' <summary>
    ''' Units tree's group 5: opens the units program, as its menu item does.
    ''' </summary>
    Public Sub launchunitspro()
        ShowUnitHelp(UnitsConvertToolStripMenuItem, EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' Settings ("cmdsettings"): the number format of the answers.
    ''' </summary>
    Public Sub ToolStripMenuItem9_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripMenuItem9.Click
        UnitSettingsDialog.GetInstance().ShowDialog()
    End Sub

    ''' <summary>
    ''' A point's check box shows beside its box only (start_point_num_k with chk_POIs_k), as
    ''' ResetOtherCheckBoxes and CheckForCheckedRow, which skip hidden check boxes, expect.
    ''' </summary>
    Private Sub ShowPointCheckBox(ByVal sender As Object, ByVal e As EventArgs) Handles EquationInput10.VisibleChanged, _
        EquationInput1.VisibleChanged, EquationInput2.VisibleChanged, EquationInput3.VisibleChanged, EquationInput4.VisibleChanged, _
        EquationInput5.VisibleChanged, EquationInput6.VisibleChanged, EquationInput7.VisibleChanged, EquationInput8.VisibleChanged, _
        EquationInput9.VisibleChanged
        Controls.Find("chk_POIs_" & CType(sender, Control).Name.Substring(16), True)(0).Visible = CType(sender, Control).Visible
    End Sub

    ''' <summary>
    ''' A point's check box: ticking it makes that point the unknown. ResetOtherCheckBoxes clears
    ''' the other ticks and marks the point's box "X" (disabled, so ReadInputValues skips it), and
    ''' the point's solve-for flag is set, paired with start_point_num_k as in HandleDigitInput.
    ''' Unticking it makes its box an input again, enabled and white, and empty where it showed "X".
    ''' </summary>
    Private Sub SelectPointCheckBox(ByVal sender As Object, ByVal e As EventArgs) Handles chk_POIs_1.CheckedChanged, _
        chk_POIs_2.CheckedChanged, chk_POIs_3.CheckedChanged, chk_POIs_4.CheckedChanged, chk_POIs_5.CheckedChanged, _
        chk_POIs_6.CheckedChanged, chk_POIs_7.CheckedChanged, chk_POIs_8.CheckedChanged, chk_POIs_9.CheckedChanged, _
        chk_POIs_10.CheckedChanged
        FormulaSolver.ResetOtherCheckBoxes(sender)
        Dim k As Integer = CInt(CType(sender, CheckBox).Name.Substring(9))
        If Not CType(sender, CheckBox).Checked Then
            Dim box As Control = Controls.Find("start_point_num_" & k, True)(0)
            box.Enabled = True : box.BackColor = Color.White
            If box.Text = "X" Then box.Text = String.Empty
            Exit Sub
        End If
        FormulaSolver.SolveForFirst = (k = 1) : FormulaSolver.SolveForSecond = (k = 2) : FormulaSolver.SolveForThird = (k = 3) : FormulaSolver.SolveForFourth = (k = 4) : FormulaSolver.SolveForFifth = (k = 5)
        FormulaSolver.Op6Flag = (k = 6) : FormulaSolver.Op7Flag = (k = 7) : FormulaSolver.Op8Flag = (k = 8) : FormulaSolver.Op9Flag = (k = 9) : FormulaSolver.Op10Flag = (k = 10)
    End Sub

End Class
