Imports Microsoft.Win32

''' <summary>
''' The engineering panels of the main window: the forces on a truss (Frame2_truss), the stream
''' flowsheet, the mixture composition (Frammol), the distillation column (Frame8), the reaction
''' amounts (Frame10), the unit converter's database copy and unit look-up, and the main menu.
''' </summary>
Partial Public Class MainForm

#Region "Forces on a truss"
    ''' <summary>
    ''' FormulaSolver.ClearAllEntries calls this once for each slot flag it sets. A slot's box
    ''' (forces txt_f1 to txt_f6 are slots 1 to 6, distances txt_x1 to txt_x3 slots 7 to 9, angles
    ''' txt_a1 to txt_a6 slots 10 to 15, distances txt_x4 to txt_x6 slots 16 to 18) is the unknown
    ''' when it is shown and holds text that is not a number, such as "?". Only then is the problem
    ''' type picked in the tree solved, and its answers shown. As in calc_value, with no node
    ''' selected the empty Catch ends the sub.
    ''' </summary>
    Public Sub cal_forces_stuff()
        Dim boxes() As TextBox = {txt_f1, txt_f2, txt_f3, txt_f4, txt_f5, txt_f6, txt_x1, txt_x2, txt_x3, _
            txt_a1, txt_a2, txt_a3, txt_a4, txt_a5, txt_a6, txt_x4, txt_x5, txt_x6}
        Dim flags() As Boolean = {FormulaSolver.Slot1Flag, FormulaSolver.Slot2Flag, FormulaSolver.Slot3Flag, _
            FormulaSolver.Slot4Flag, FormulaSolver.Slot5Flag, FormulaSolver.Slot6Flag, FormulaSolver.Slot7Flag, _
            FormulaSolver.Slot8Flag, FormulaSolver.Slot9Flag, FormulaSolver.Slot10Flag, FormulaSolver.Slot11Flag, _
            FormulaSolver.Slot12Flag, FormulaSolver.Slot13Flag, FormulaSolver.Slot14Flag, FormulaSolver.Slot15Flag, _
            FormulaSolver.Slot16Flag, FormulaSolver.Slot17Flag, FormulaSolver.Slot18Flag}
        Try
            For i As Integer = 0 To 17
                If flags(i) And boxes(i).Visible And boxes(i).Text <> String.Empty And Not IsNumeric(boxes(i).Text) Then
                    FormulaSolver.SolveAndShowSection(treeView1.SelectedNode.Index)
                End If
            Next
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' A changed value solves the frame again with no box excluded. SolveSection writes
    ''' placeholders into the hidden boxes, which raises this too; only a shown box solves again.
    ''' </summary>
    Private Sub SolveForcesOnChange(ByVal sender As Object, ByVal e As EventArgs) Handles txt_f1.TextChanged, _
        txt_f2.TextChanged, txt_f3.TextChanged, txt_f4.TextChanged, txt_f5.TextChanged, txt_f6.TextChanged, _
        txt_a1.TextChanged, txt_a2.TextChanged, txt_a3.TextChanged, txt_a4.TextChanged, txt_a5.TextChanged, _
        txt_a6.TextChanged, txt_x1.TextChanged, txt_x2.TextChanged, txt_x3.TextChanged, txt_x4.TextChanged, _
        txt_x5.TextChanged, txt_x6.TextChanged
        If CType(sender, TextBox).Visible Then FormulaSolver.ClearAllEntries(0)
    End Sub

    Private Sub SolveForcesClick(ByVal sender As Object, ByVal e As EventArgs) Handles TcalButton.Click
        FormulaSolver.ClearAllEntries(0)
    End Sub

    ''' <summary>
    ''' _distr_3 to _distr_5 show the further distances txt_x4 to txt_x6 and their captions _dis_x_3
    ''' to _dis_x_5, which ApplyModeVisibility only hides.
    ''' </summary>
    Private Sub ShowFurtherDistances(ByVal sender As Object, ByVal e As EventArgs) Handles _distr_3.CheckedChanged, _
        _distr_4.CheckedChanged, _distr_5.CheckedChanged
        Dim checks() As CheckBox = {_distr_3, _distr_4, _distr_5}
        Dim boxes() As TextBox = {txt_x4, txt_x5, txt_x6}
        Dim captions() As Label = {_dis_x_3, _dis_x_4, _dis_x_5}
        For i As Integer = 0 To 2
            boxes(i).Visible = checks(i).Checked
            captions(i).Visible = checks(i).Checked
        Next
    End Sub
#End Region

#Region "Stream flowsheet"
    ''' <summary>
    ''' The component in com_name enters feed stream nstream: its row of the grid and the feed
    ''' totals. Products can then be entered.
    ''' </summary>
    Private Sub AddFeedComponent(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles next_comp.Click
        On Error GoTo erhand
        FormulaSolver.FillStreamGrid()
        prod_comp.Enabled = True
        Exit Sub
erhand:
        ErrorHandler.HandleError(99)
    End Sub

    ''' <summary>
    ''' The component in com_name leaves by product stream nstream. The heat changes (h_change)
    ''' can then be entered.
    ''' </summary>
    Private Sub AddProductComponent(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles prod_comp.Click
        On Error GoTo erhand
        FormulaSolver.UpdateStreamRow()
        h_change.Enabled = True
        Exit Sub
erhand:
        ErrorHandler.HandleError(99)
    End Sub
#End Region

#Region "Mixture composition"
    ''' <summary>
    ''' Picking a basis (weights, massv, volume or massmol) lets Command4 compute;
    ''' ResetInputsAndGrid clears the choice and disables it again.
    ''' </summary>
    Private Sub ChooseMixtureBasis(ByVal sender As Object, ByVal e As EventArgs) Handles weights.CheckedChanged, _
        massv.CheckedChanged, volume.CheckedChanged, massmol.CheckedChanged
        Command4.Enabled = weights.Checked Or massv.Checked Or volume.Checked Or massmol.Checked
    End Sub

    ''' <summary>
    ''' Adds the component in comp_name with the values _data_1_1 to _data_1_4 as the next row of
    ''' cis, which holds compn rows and the total rows after them. A component needs a name;
    ''' without one no row is added.
    ''' </summary>
    Private Sub AddMixtureComponent(ByVal sender As Object, ByVal e As EventArgs) Handles mol_okay.Click
        On Error GoTo err_
        If comp_name.Text = String.Empty Then
            comp_name.Focus()
            Exit Sub
        End If
        If cis.ColumnCount < 9 Then cis.ColumnCount = 9
        If cis.RowCount < CInt(compn.Text) + 4 Then cis.RowCount = CInt(compn.Text) + 4
        cis.Item(0, FormulaSolver.RecordIndex).Value = comp_name.Text
        cis.Item(1, FormulaSolver.RecordIndex).Value = _data_1_1.Text
        cis.Item(2, FormulaSolver.RecordIndex).Value = _data_1_2.Text
        cis.Item(3, FormulaSolver.RecordIndex).Value = _data_1_3.Text
        cis.Item(4, FormulaSolver.RecordIndex).Value = _data_1_4.Text
        FormulaSolver.RecordIndex = FormulaSolver.RecordIndex + 1
        comp_name.Text = String.Empty
        Exit Sub
err_:
        ErrorHandler.HandleError(99)
    End Sub

    ''' <summary>
    ''' Computes the mixture on the chosen basis: by weight percent, by mass, by volume percent,
    ''' or masses over molar masses.
    ''' </summary>
    Private Sub ComputeMixture(ByVal sender As Object, ByVal e As EventArgs) Handles Command4.Click
        If weights.Checked Then
            FormulaSolver.RecalculateTotalsAlternate()
        ElseIf massv.Checked Then
            FormulaSolver.RecalculateWithTotals()
        ElseIf volume.Checked Then
            FormulaSolver.RecalculateDerivedColumns()
        ElseIf massmol.Checked Then
            FormulaSolver.ComputeRunningTotals()
        End If
    End Sub

    Private Sub ClearMixture(ByVal sender As Object, ByVal e As EventArgs) Handles mol_clear.Click
        FormulaSolver.ResetInputsAndGrid()
    End Sub

    ''' <summary>
    ''' Exports the whole grid: the compn component rows and the total rows after them.
    ''' </summary>
    Private Sub SaveMixture(ByVal sender As Object, ByVal e As EventArgs) Handles mol_save.Click
        FormulaSolver.ExportRowLimit2 = cis.RowCount - 1
        FormulaSolver.ExportColumnLimit2 = cis.ColumnCount
        FormulaSolver.ExportMode = 2
        FormulaSolver.ExportGridToFile()
    End Sub
#End Region

#Region "Distillation and reaction amounts"
    ''' <summary>
    ''' Distillation (Frame8): steps the stages of a column from the tops composition down to the
    ''' feed (rectifying section, relative volatility Rel_vol) and on to the bottoms (stripping
    ''' section, rel_strip), between the equilibrium curve y = a x / (1 + (a - 1) x) and the
    ''' operating lines of reflux ratio R_flux, the feed entering at its boiling point. Feed, tops
    ''' and bottoms are mole percent of the lighter component. Rect_num and strip_num show the
    ''' stages of each section and txtsmoker the whole column; below the least reflux the count
    ''' stops at 1000.
    ''' </summary>
    Private Sub CountColumnStages(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Command5.Click
        On Error GoTo err_
        Dim xF, xD, xB, R, alphaR, alphaS, x, y, yF As Double
        Dim rect, strip As Integer
        xF = CDbl(f_text.Text) / 100
        xD = CDbl(tops_text.Text) / 100
        xB = CDbl(bots_text.Text) / 100
        R = CDbl(R_flux.Text)
        alphaR = CDbl(Rel_vol.Text)
        alphaS = CDbl(rel_strip.Text)
        ' The two operating lines meet above the feed composition.
        yF = R / (R + 1) * xF + xD / (R + 1)
        x = xD
        y = xD
        Do While x > xB And rect + strip < 1000
            If x > xF Then
                x = y / (alphaR - (alphaR - 1) * y)
                rect = rect + 1
            Else
                x = y / (alphaS - (alphaS - 1) * y)
                strip = strip + 1
            End If
            If x > xF Then
                y = R / (R + 1) * x + xD / (R + 1)
            Else
                y = xB + (yF - xB) / (xF - xB) * (x - xB)
            End If
        Loop
        Rect_num.Text = CStr(rect)
        strip_num.Text = CStr(strip)
        txtsmoker.Text = CStr(rect + strip)
        Exit Sub
err_:
        ErrorHandler.HandleError(99)
    End Sub

    ''' <summary>
    ''' Reaction amounts (Frame10) for amol A + bmol B + cmol C -> dmol D: ch1m to ch3m are the
    ''' reactants' masses and ch1mw to ch4mw the molar masses (with mmswap checked ch1m to ch3m are
    ''' moles, and so is the answer). Option1 to Option3 take A, B or C as the reactant that sets
    ''' the extent, Option4 (or no choice) the one that runs out first. The product's amount goes
    ''' to ch4m, and for each reactant with a concentration (acon to ccon, mol per litre) the
    ''' volume of its solution to vch1 to vch3. A reactant with no coefficient takes no part.
    ''' </summary>
    Private Sub ComputeReactionAmounts(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles calch.Click
        On Error GoTo err_
        Dim coef() As Double = {Val(amol.Text), Val(bmol.Text), Val(cmol.Text)}
        Dim amounts() As TextBox = {ch1m, ch2m, ch3m}
        Dim molar() As TextBox = {ch1mw, ch2mw, ch3mw}
        Dim cons() As TextBox = {acon, bcon, ccon}
        Dim vols() As TextBox = {vch1, vch2, vch3}
        Dim n(2) As Double
        Dim extent As Double = -1
        Dim i As Integer
        For i = 0 To 2
            If coef(i) > 0 Then
                If mmswap.Checked Then
                    n(i) = CDbl(amounts(i).Text)
                Else
                    n(i) = CDbl(amounts(i).Text) / CDbl(molar(i).Text)
                End If
                If extent < 0 Or n(i) / coef(i) < extent Then extent = n(i) / coef(i)
            End If
        Next
        If Option1.Checked Then extent = n(0) / coef(0)
        If Option2.Checked Then extent = n(1) / coef(1)
        If Option3.Checked Then extent = n(2) / coef(2)
        If mmswap.Checked Then
            ch4m.Text = CStr(Val(dmol.Text) * extent)
        Else
            ch4m.Text = CStr(Val(dmol.Text) * extent * CDbl(ch4mw.Text))
        End If
        For i = 0 To 2
            If coef(i) > 0 And Val(cons(i).Text) > 0 Then vols(i).Text = CStr(coef(i) * extent / Val(cons(i).Text))
        Next
        Exit Sub
err_:
        ErrorHandler.HandleError(99)
    End Sub
#End Region

#Region "Unit converter"
    ''' <summary>
    ''' A typed value is converted by the factor shown in lab_disuntconv. While either is empty
    ''' (the panel is being cleared or no unit is chosen yet) nothing is converted.
    ''' </summary>
    Private Sub ConvertTypedValue(ByVal sender As Object, ByVal e As EventArgs) Handles txtconvert.TextChanged
        If txtconvert.Text <> String.Empty And lab_disuntconv.Text <> String.Empty Then calcresult()
    End Sub

    Private Sub RestoreUnitDatabase(ByVal sender As Object, ByVal e As EventArgs) Handles btnrestore.Click
        savedata(ResourceStrings.caq(634780230))
    End Sub

    ''' <summary>
    ''' Keeps a copy of the unit database db.mdb in the backup folder chosen with btnbackuppath
    ''' (same registry value as ChooseExportFolder), and brings it back. The import caption of
    ''' btnimportexport and btnrestore copy the kept file over db.mdb; any other mode (the export
    ''' caption, and addnewunit before it changes the units) copies db.mdb into the folder.
    ''' </summary>
    Public Sub savedata(ByVal mode As String)
        Dim privatekey As RegistryKey = Nothing
        Dim database As String = IO.Path.Combine(Application.StartupPath, "db.mdb")
        Try
            _backupFilePath = Application.StartupPath + ResourceStrings.caq(634708806)
            privatekey = Registry.LocalMachine.OpenSubKey(FormulaSolver._stringValueSeven, False)
            If Not IsNothing(privatekey) Then _backupFilePath = CStr(privatekey.GetValue(ResourceStrings.caq(634780417), _backupFilePath))
            If mode = ResourceStrings.caq(634780230) Then
                FileCopy(IO.Path.Combine(_backupFilePath, "db.mdb"), database)
            Else
                IO.Directory.CreateDirectory(_backupFilePath)
                FileCopy(database, IO.Path.Combine(_backupFilePath, "db.mdb"))
            End If
        Catch ex As Exception
            MsgBox(ResourceStrings.caq(634780656) + ex.Message, MsgBoxStyle.Critical, ResourceStrings.caq(634780278))
        End Try
    End Sub

    ''' <summary>
    ''' The converter's counterpart of cmdpopulateadd, which looks up the group or unit just chosen
    ''' and puts the shown unit's conversion in txt_unitvalue: here it goes to lab_disuntconv, by
    ''' which the typed value is converted again.
    ''' </summary>
    Public Sub cmdpopulatesel(ByVal strcmdbox As String)
        cmdpopulateadd(strcmdbox)
        lab_disuntconv.Text = txt_unitvalue.Text
        ConvertTypedValue(Me, EventArgs.Empty)
    End Sub
#End Region

#Region "Main menu"
    Private Sub ExitProgram(ByVal sender As Object, ByVal e As EventArgs) Handles ExitToolStripMenuItem.Click, _
        QuitProgramToolStripMenuItem.Click
        Me.Close()
    End Sub
#End Region

End Class
