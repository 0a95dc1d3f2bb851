Partial Public Class MainForm
    Inherits Form

    ' Periodic table element labels named by the handlers of MainForm.PeriodicTable.vb / MainForm.UnitGroups.vb
    Public WithEvents H As System.Windows.Forms.Label
    Public WithEvents Nd As System.Windows.Forms.Label
    Public WithEvents ac As System.Windows.Forms.Label
    Public WithEvents am As System.Windows.Forms.Label
    Public WithEvents ar As System.Windows.Forms.Label
    Public WithEvents at As System.Windows.Forms.Label
    Public WithEvents bi As System.Windows.Forms.Label
    Public WithEvents bk As System.Windows.Forms.Label
    Public WithEvents br As System.Windows.Forms.Label
    Public WithEvents ce As System.Windows.Forms.Label
    Public WithEvents cf As System.Windows.Forms.Label
    Public WithEvents cl As System.Windows.Forms.Label
    Public WithEvents cm As System.Windows.Forms.Label
    Public WithEvents dy As System.Windows.Forms.Label
    Public WithEvents er As System.Windows.Forms.Label
    Public WithEvents es1 As System.Windows.Forms.Label
    Public WithEvents eu As System.Windows.Forms.Label
    Public WithEvents f As System.Windows.Forms.Label
    Public WithEvents fm As System.Windows.Forms.Label
    Public WithEvents gd As System.Windows.Forms.Label
    Public WithEvents ge As System.Windows.Forms.Label
    Public WithEvents he As System.Windows.Forms.Label
    Public WithEvents ho As System.Windows.Forms.Label
    Public WithEvents kr As System.Windows.Forms.Label
    Public WithEvents l As System.Windows.Forms.Label
    Public WithEvents la As System.Windows.Forms.Label
    Public WithEvents li As System.Windows.Forms.Label
    Public WithEvents lr As System.Windows.Forms.Label
    Public WithEvents lu As System.Windows.Forms.Label
    Public WithEvents md As System.Windows.Forms.Label
    Public WithEvents n As System.Windows.Forms.Label
    Public WithEvents ne As System.Windows.Forms.Label
    Public WithEvents no As System.Windows.Forms.Label
    Public WithEvents np As System.Windows.Forms.Label
    Public WithEvents o As System.Windows.Forms.Label
    Public WithEvents p As System.Windows.Forms.Label
    Public WithEvents pa As System.Windows.Forms.Label
    Public WithEvents pb As System.Windows.Forms.Label
    Public WithEvents pm As System.Windows.Forms.Label
    Public WithEvents po As System.Windows.Forms.Label
    Public WithEvents pr As System.Windows.Forms.Label
    Public WithEvents pu As System.Windows.Forms.Label
    Public WithEvents rn As System.Windows.Forms.Label
    Public WithEvents se As System.Windows.Forms.Label
    Public WithEvents sm As System.Windows.Forms.Label
    Public WithEvents sn As System.Windows.Forms.Label
    Public WithEvents tI As System.Windows.Forms.Label
    Public WithEvents tb As System.Windows.Forms.Label
    Public WithEvents te As System.Windows.Forms.Label
    Public WithEvents th As System.Windows.Forms.Label
    Public WithEvents tm As System.Windows.Forms.Label
    Public WithEvents u As System.Windows.Forms.Label
    Public WithEvents unn As System.Windows.Forms.Label
    Public WithEvents uub As System.Windows.Forms.Label
    Public WithEvents uun As System.Windows.Forms.Label
    Public WithEvents xe As System.Windows.Forms.Label
    Public WithEvents yb As System.Windows.Forms.Label

    ' Design files (.cvs) live under StartupPath & fieldlibrary.
    Public Const fieldlibrary As String = "\Prosimfolder"
    ' Record type of a saved grid item, and the separator of the "column,value" fields that
    ' getsaveitemdata writes for it.
    Public Const typputitem As String = "putitem"
    Public Const splithlcontrol As String = ","
    ' Default of a link cell: no link (valve_start and OnProsimTick skip "ddlinkfrom").
    Public Const typValue As String = "ddlinkfrom"
    ' grddata columns that the design code names: each is the hidden name its column carries in
    ' the layout. The item name and number (the key name_number of its picture), the six link
    ' lists (RefreshComboChoices; a new item's link cells start at typValue), the check boxes a
    ' new item clears and the text cells it sets to "-1".
    Public ReadOnly strGraphAxes As String = ResourceStrings.GetString(634675257)
    Public ReadOnly strGraphColumnName As String = ResourceStrings.GetString(634675229)
    Public ReadOnly striftark As String = ResourceStrings.GetString(634675440)
    Public ReadOnly striftblue As String = ResourceStrings.GetString(634675403)
    Public ReadOnly strGraphDroplistSelection As String = ResourceStrings.GetString(634675440)
    Public ReadOnly strGraphOrtwin As String = ResourceStrings.GetString(634675403)
    Public ReadOnly strGraphNormCheck As String = ResourceStrings.GetString(634676053)
    Public ReadOnly strGraphType As String = ResourceStrings.GetString(634676181)
    Public ReadOnly strGraphAlarmCheck As String = ResourceStrings.GetString(634676210)
    Public ReadOnly strGraphConnectType As String = ResourceStrings.GetString(634675881)
    Public ReadOnly striftpink As String = ResourceStrings.GetString(634675372)
    Public ReadOnly GraphSet As String = ResourceStrings.GetString(634676124)
    Public ReadOnly striftmagenta As String = ResourceStrings.GetString(634675332)
    Public ReadOnly striftgreen As String = ResourceStrings.GetString(634675727)
    Public ReadOnly GraphStop As String = ResourceStrings.GetString(634675838)
    Public ReadOnly GraphGo As String = ResourceStrings.GetString(634676007)
    Public ReadOnly GraphRequest As String = ResourceStrings.GetString(634676137)
    Public ReadOnly GraphProcedure As String = ResourceStrings.GetString(634678722)
    Public ReadOnly GraphDisplayfile As String = ResourceStrings.GetString(634678680)
    Public ReadOnly strguid As String = ResourceStrings.GetString(634675929)
    Public ReadOnly GraphDown As String = ResourceStrings.GetString(634678376)
    Public ReadOnly GraphBypass As String = ResourceStrings.GetString(634675795)
    Public ReadOnly strNormHigh As String = ResourceStrings.GetString(634675372)
    Public ReadOnly strNormLow As String = ResourceStrings.GetString(634675754)
    Public ReadOnly GraphPlot As String = ResourceStrings.GetString(634675332)
    Public ReadOnly GraphUp As String = ResourceStrings.GetString(634675727)
    Public ReadOnly strprnt As String = ResourceStrings.GetString(634675843)
    Public ReadOnly GraphPicInspector As String = ResourceStrings.GetString(634678585)
    Public ReadOnly GraphPicProcedure As String = ResourceStrings.GetString(634678553)
    Public ReadOnly GraphPicColour As String = ResourceStrings.GetString(634678780)
    Public ReadOnly strGraphSymbol As String = ResourceStrings.GetString(634678619)
    Public ReadOnly stricontrol As String = ResourceStrings.GetString(634675843)
    ' Rows picked for provariables_Deleteall.
    Public prostrprnt As New ArrayList

    ''' <summary>
    ''' Fills the element panel for the element whose key the periodic table label handlers pass.
    ''' imode 1 reads the element's row from the database; the label clicked shows the symbol.
    ''' </summary>
    Public Sub getperiodic_data(ByVal imode As Integer, ByVal selement As String, ByVal sender As Object)
        Dim tboxes() As TextBox = {tbox_1, tbox_2, tbox_3, TBox_4, Tbox_5, tbox_6, tbox_7, tbox_8, tbox_9, tbox_10, tbox_11, tbox_12, _
            tbox_13, tbox_14, tbox_15, tbox_16, tbox_17, tbox_18, tbox_19, tbox_20, tbox_21, tbox_22, tbox_23, tbox_24}
        Dim i As Integer
        Try
            tbox_id.Text = selement
            tbox_sd.Text = sender.Text
            btn_apply.Enabled = True
            btn_apply1.Enabled = True
            For Each btnchem As Button In New Button() {btn_chem_1, btn_chem_2, btn_chem_3, btn_chem_4, btn_chem_5, btn_chem_6, btn_chem_7, btn_chem_8}
                btnchem.Enabled = True
            Next
            If imode = 1 Then
                FormulaSolver.OpenConnection()
                FormulaSolver.Command = FormulaSolver.CreateCommand("select * from tbl_periodic where [symbol] = ?")
                CType(FormulaSolver.Command, System.Data.OleDb.OleDbCommand).Parameters.AddWithValue("@symbol", selement)
                FormulaSolver.DbReader = FormulaSolver.Command.ExecuteReader()
                If FormulaSolver.DbReader.Read() Then
                    For i = 0 To Math.Min(tboxes.Length, FormulaSolver.DbReader.FieldCount) - 1
                        tboxes(i).Text = FormulaSolver.DbReader(i).ToString
                    Next
                    tbox_molw.Text = tbox_3.Text
                End If
                FormulaSolver.DbReader.Close()
            End If
        Catch ex As Exception
            MediaPlayerUtils.ReportError(ex.Message, "getperiodic_data")
        End Try
    End Sub

    ''' <summary>
    ''' Value of column scolumn in the row whose item (name_number) the link cell avalues(ilink)
    ''' ("column,name_number") names; 0 when there is no link, no such row or no number.
    ''' </summary>
    Private Function prosim_linkvalue(ByVal avalues As ArrayList, ByVal ilink As Integer, ByVal scolumn As String) As Double
        Dim values() As String = avalues(ilink).Split(",")
        Dim ibreak As Integer
        prosim_linkvalue = 0
        If values(1).ToLower = typValue Or values(1).ToLower = "none" Or Not values(1).Contains("_") Then Exit Function
        For ibreak = 0 To grddata.Rows.Count - 1
            If Not IsNothing(grddata.Rows(ibreak).Cells(strGraphAxes).Value) And Not IsNothing(grddata.Rows(ibreak).Cells(strGraphColumnName).Value) Then
                If (grddata.Rows(ibreak).Cells(strGraphAxes).Value.ToString & "_" & grddata.Rows(ibreak).Cells(strGraphColumnName).Value.ToString).ToLower = values(1).ToLower Then
                    If IsNumeric(grddata.Rows(ibreak).Cells(scolumn).Value) Then prosim_linkvalue = CDbl(grddata.Rows(ibreak).Cells(scolumn).Value)
                End If
            End If
        Next
    End Function

    ''
    '' flowmeter function: the flow in is the flow out of the item its input link names, and
    '' passes on as its own flow out
    ''
    Public Sub flowmeter_start(ByVal avalues As ArrayList, ByVal irow As Integer)
        Dim _paintArgs As PaintEventArgs = Nothing
        With grddata.Rows(irow)
            .Cells(colFlowIn.Name).Value = prosim_linkvalue(avalues, colItemInput.Index, colFlowOut.Name)
            .Cells(colFlowOut.Name).Value = .Cells(colFlowIn.Name).Value
        End With
        GridDrawingModule.DrawGridConnections(Nothing, _paintArgs)
    End Sub

    ''
    '' pump function: the flow out is the open per cent of its capacity (the vessel volume cell);
    '' the flow in is the flow out of the item its input link names
    ''
    Public Sub pump_start(ByVal avalues As ArrayList, ByVal irow As Integer)
        Dim _paintArgs As PaintEventArgs = Nothing
        With grddata.Rows(irow)
            .Cells(colFlowIn.Name).Value = prosim_linkvalue(avalues, colItemInput.Index, colFlowOut.Name)
            .Cells(colFlowOut.Name).Value = Val(.Cells(colVesselVolume.Name).Value) * Val(.Cells(colOpenPercent.Name).Value) / 100
        End With
        GridDrawingModule.DrawGridConnections(Nothing, _paintArgs)
    End Sub

    ''
    '' vessel function: the volume grows by the flow in (the flow out of the item its input link
    '' names) and falls by the flow in of the item its output link names, kept between 0 and the
    '' vessel volume; the per cent volume is the level
    ''
    Public Sub vessel_start(ByVal avalues As ArrayList, ByVal irow As Integer)
        Dim _paintArgs As PaintEventArgs = Nothing
        Dim dvolume As Double
        With grddata.Rows(irow)
            .Cells(colFlowIn.Name).Value = prosim_linkvalue(avalues, colItemInput.Index, colFlowOut.Name)
            .Cells(colFlowOut.Name).Value = prosim_linkvalue(avalues, colItemOutput.Index, colFlowIn.Name)
            dvolume = Val(.Cells(colTotVolume.Name).Value) + CDbl(.Cells(colFlowIn.Name).Value) - CDbl(.Cells(colFlowOut.Name).Value)
            If dvolume < 0 Then dvolume = 0
            If Val(.Cells(colVesselVolume.Name).Value) > 0 And dvolume > Val(.Cells(colVesselVolume.Name).Value) Then dvolume = Val(.Cells(colVesselVolume.Name).Value)
            .Cells(colTotVolume.Name).Value = dvolume
            If Val(.Cells(colVesselVolume.Name).Value) > 0 Then .Cells(colPerVolume.Name).Value = 100.0 * dvolume / Val(.Cells(colVesselVolume.Name).Value)
        End With
        GridDrawingModule.DrawGridConnections(Nothing, _paintArgs)
    End Sub

    ''
    '' control function: moves its open per cent (0 to 100) by the amount the per cent volume of the
    '' item its input link names lies above its high per cent set point
    ''
    Public Sub control_start(ByVal avalues As ArrayList, ByVal irow As Integer)
        Dim _paintArgs As PaintEventArgs = Nothing
        Dim doutput As Double
        With grddata.Rows(irow)
            doutput = Val(.Cells(colOpenPercent.Name).Value) + prosim_linkvalue(avalues, colItemInput.Index, colPerVolume.Name) - Val(.Cells(colHighPercentage.Name).Value)
            If doutput < 0 Then doutput = 0
            If doutput > 100 Then doutput = 100
            .Cells(colOpenPercent.Name).Value = doutput
        End With
        GridDrawingModule.DrawGridConnections(Nothing, _paintArgs)
    End Sub

    ''' <summary>
    ''' Builds the context menus of the design panel, the design grid and the chemistry canvas
    ''' (promenu_Click, gphmenupros_Click and chemenucnt_Click tell their items apart by Name) and
    ''' joins the design panel, the chemistry canvas and their tool menus to their handlers (Form
    ''' Load).
    ''' </summary>
    Private Sub createprosimmenus(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Dim mnupro As New ContextMenuStrip
        Dim mnugrid As New ContextMenuStrip
        Dim mnuchem As New ContextMenuStrip
        Dim sname As String
        Try
            For Each sname In New String() {"newgraph", "expanchemical", "exptoclipboard", "copy", "paste", "selectall", "delete", "start", "stop", "goproperties", "print", "printpreview"}
                mnupro.Items.Add(sname, Nothing, AddressOf promenu_Click).Name = sname
            Next
            For Each sname In New String() {"newgraph", "premove"}
                mnugrid.Items.Add(sname, Nothing, AddressOf gphmenupros_Click).Name = sname
            Next
            For Each sname In New String() {"newcharacter", "expanchemical", "exptoclipboard", "copy", "paste", "selectall", "delete", "print", "printpreview"}
                mnuchem.Items.Add(sname, Nothing, AddressOf chemenucnt_Click).Name = sname
            Next
            Splitprosim.Panel2.ContextMenuStrip = mnupro
            grddata.ContextMenuStrip = mnugrid
            GetMenuSeparatorOne().ContextMenuStrip = mnuchem

            ' The drawing happens on Panel2, so its events go to the panel handlers.
            AddHandler Splitprosim.Panel2.Paint, AddressOf OnPanel2Paint
            AddHandler Splitprosim.Panel2.MouseDown, AddressOf OnMouseUpRecordShape
            AddHandler Splitprosim.Panel2.MouseMove, AddressOf OnMouseMovePreview
            AddHandler Splitprosim.Panel2.MouseUp, AddressOf OnMouseUpRepaint
            AddHandler Splitprosim.Panel2.Click, AddressOf RefreshMarkers
            AddHandler Splitprosim.Panel2.DragDrop, AddressOf OnPanelDragDrop

            AddHandler SolidToolStripMenuItem.Click, AddressOf SetLineTypeZero
            AddHandler DashToolStripMenuItem.Click, AddressOf SetLineTypeOne
            AddHandler DotToolStripMenuItem.Click, AddressOf SetLineTypeTwo
            AddHandler DashDotToolStripMenuItem.Click, AddressOf SetLineTypeThree
            AddHandler DashDotDotToolStripMenuItem.Click, AddressOf SetLineTypeFour
            AddHandler NoneToolStripMenuItem.Click, AddressOf SetStartLineZero
            AddHandler ArrowAnchorSTToolStripMenuItem.Click, AddressOf SetStartLineOne
            AddHandler RoundAnchorSTToolStripMenuItem.Click, AddressOf SetStartLineTwo
            AddHandler NoneToolStripMenuItem1.Click, AddressOf SetEndLineZero
            AddHandler ArrowAnchorToolStripMenuItem.Click, AddressOf SetEndLineOne
            AddHandler RoundAnchorENToolStripMenuItem.Click, AddressOf SetEndLineTwo
            AddHandler ToolStriplinewidthprosim.TextChanged, AddressOf SetLineWidthFromText
            AddHandler ColorToolStripMenuItem.MouseEnter, AddressOf LoadColourMenu
            AddHandler TextFontColourToolStripMenuItem.Click, AddressOf ChooseFontAndColour
            AddHandler LineToolStripMenuItem.Click, AddressOf EnableProcessLineDrawing
            AddHandler SquareToolStripMenuItem.Click, AddressOf EnableProcessRectangleDrawing
            AddHandler CircleToolStripMenuItem.Click, AddressOf EnableProcessEllipseDrawing
            AddHandler AddTextToolStripMenuItem.Click, AddressOf RebuildLabels
            AddHandler SelectToolToolStripMenuItem.Click, AddressOf OnToggleLineMode
            AddHandler DeleteToolStripMenuItemprosim.Click, AddressOf OnDeleteClick
            AddHandler btnclearprosimselbox.Click, AddressOf RemoveItemsInSelection
            AddHandler btnclearselectionchem.Click, AddressOf ClearItemsInRegion

            ' The chemistry canvas and its tool menus.
            AddHandler GetMenuSeparatorOne().MouseClick, AddressOf HandleDrawingClick
            AddHandler GetMenuSeparatorOne().MouseMove, AddressOf DrawRubberBand
            AddHandler GetMenuSeparatorOne().MouseUp, AddressOf HandleCanvasMouseUp
            AddHandler GetMenuSeparatorOne().Paint, AddressOf CanvasPaint
            AddHandler GetMenuSeparatorOne().DragDrop, AddressOf ClearCanvas
            AddHandler ClearScreenToolStripMenuItems1.Click, AddressOf ToolStripButton2chemnew_Click
            AddHandler DeleteToolStripMenuItems1.Click, AddressOf ClearItemsInRegion
            AddHandler LineToolStripMenuItem1.Click, AddressOf EnableLineDrawing
            AddHandler SquareToolStripMenuItem1.Click, AddressOf EnableRectangleDrawing
            AddHandler CircleToolStripMenuItem1.Click, AddressOf EnableEllipseDrawing
            AddHandler AddTextToolStripMenuItem1.Click, AddressOf ResetDrawingState
            AddHandler FontToolStripMenuItem1.Click, AddressOf ChooseFont2
            AddHandler StructuresToolStripMenuItem.MouseEnter, AddressOf LoadStructureMenu
            AddHandler CompoundsToolStripMenuItem.MouseEnter, AddressOf LoadCompoundsMenu
            AddHandler SymbolsToolStripMenuItem.MouseEnter, AddressOf LoadSymbolsMenu
            AddHandler ColourToolStripMenuItemchem1.MouseEnter, AddressOf LoadColourItems
            AddHandler ToolStripMenuItem39solidchem.Click, AddressOf SetLineTypeZero2
            AddHandler ToolStripMenuItem39dotchem.Click, AddressOf SetLineTypeOne2
            AddHandler ToolStripMenuItem39dashdotchem.Click, AddressOf SetLineTypeTwo2
            AddHandler ToolStripMenuItem39dashdotdotchem.Click, AddressOf SetLineTypeThree2
            AddHandler ToolStripMenuItem39dashchem.Click, AddressOf SetLineTypeFour2
            AddHandler nonechem.Click, AddressOf SetStartLineZero2
            AddHandler ArrowAnchorStartchem.Click, AddressOf SetStartLineOne2
            AddHandler RoundAnchorStartchem.Click, AddressOf SetStartLineTwo2
            AddHandler noneendchem.Click, AddressOf SetEndLineZero2
            AddHandler ArrowAnchorEndchem.Click, AddressOf SetEndLineOne2
            AddHandler RoundAnchorEndchem.Click, AddressOf SetEndLineTwo2
        Catch ex As Exception
            MediaPlayerUtils.ReportError(ex.Message, "createprosimmenus")
        End Try
    End Sub

End Class
