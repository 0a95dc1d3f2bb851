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

End Class
