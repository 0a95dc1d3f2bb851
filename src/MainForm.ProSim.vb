Partial Public Class MainForm
    Inherits Form

    ' Periodic table element labels named by the handlers of MainForm.24.vb / MainForm.25.vb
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
    ' grddata column names, in save order. Columns 0 and 1 name the item (type_number).
    Public Const strGraphAxes As String = "ncliname"
    Public Const strGraphColumnName As String = "vclicoltabname"
    Public Const striftark As String = "gridicoltabname"
    Public Const striftblue As String = "gridoperated"
    Public Const strGraphDroplistSelection As String = "gridnote"
    Public Const strGraphOrtwin As String = "griddinote"
    Public Const strGraphNormCheck As String = "gridmantype"
    Public Const strGraphType As String = "gridnmanautomode"
    Public Const strGraphAlarmCheck As String = "gridnsubgrpnbr"
    Public Const strGraphConnectType As String = "griddeadlock"
    Public Const striftpink As String = "gridlinkfromname"
    Public Const GraphSet As String = "gridoperationtime"
    Public Const striftmagenta As String = "griddemandfrom"
    Public Const striftgreen As String = "gridlinkvolume"
    Public Const GraphStop As String = "gridfromposition"
    Public Const GraphGo As String = "gridblowdown"
    Public Const GraphRequest As String = "gridupto"
    Public Const GraphProcedure As String = "gridupringvol"
    Public Const GraphDisplayfile As String = "gridpres"
    Public Const strguid As String = "griddumadata"
    Public Const GraphDown As String = "gridloadlvmgt"
    Public Const GraphBypass As String = "gridrlmincap"
    Public Const strNormHigh As String = "gridrlmaxcap"
    Public Const strNormLow As String = "gridmass"
    Public Const GraphPlot As String = "gridav"
    Public Const GraphUp As String = "gridnextvol"
    Public Const strprnt As String = "gridcurrentvol"
    Public Const GraphPicInspector As String = "gridloweriy"
    Public Const GraphPicProcedure As String = "gridavglevel"
    Public Const GraphPicColour As String = "griddemand"
    Public Const strGraphSymbol As String = "gridavgdemand"
    Public Const stricontrol As String = "gridlinkupto"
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
            MediaPlayerUtils.aaw(ex.Message.ToString, "getperiodic_data")
        End Try
    End Sub

    ''' <summary>
    ''' Value of column scolumn in the row that the link cell avalues(ilink) ("column,name_tab")
    ''' names; 0 when there is no link, no such row or no number.
    ''' </summary>
    Private Function prosim_linkvalue(ByVal avalues As ArrayList, ByVal ilink As Integer, ByVal scolumn As String) As Double
        Dim values() As String = avalues(ilink).Split(",")
        Dim sr() As String
        Dim ibreak As Integer
        prosim_linkvalue = 0
        If values(1).ToLower = "ddlinkfrom" Or values(1).ToLower = "none" Or Not values(1).Contains("_") Then Exit Function
        sr = values(1).Split("_"c)
        For ibreak = 0 To grddata.Rows.Count - 1
            If Not IsNothing(grddata.Rows(ibreak).Cells("ncliname").Value) And Not IsNothing(grddata.Rows(ibreak).Cells("vclicoltabname").Value) Then
                If grddata.Rows(ibreak).Cells("ncliname").Value.ToString.ToLower = sr(0).ToLower And grddata.Rows(ibreak).Cells("vclicoltabname").Value.ToString.ToLower = sr(1).ToLower Then
                    If IsNumeric(grddata.Rows(ibreak).Cells(scolumn).Value) Then prosim_linkvalue = CDbl(grddata.Rows(ibreak).Cells(scolumn).Value)
                End If
            End If
        Next
    End Function

    ''
    '' flowmeter function: reads the flow (griddemand) of the item its first link names
    ''
    Public Sub flowmeter_start(ByVal avalues As ArrayList, ByVal irow As Integer)
        Dim _paintArgs As PaintEventArgs = Nothing
        grddata.Rows(irow).Cells("griddemand").Value = prosim_linkvalue(avalues, 2, "griddemand")
        grddata.Rows(irow).Cells("gridavgdemand").Value = (Val(grddata.Rows(irow).Cells("gridavgdemand").Value) * GridDrawingModule.PendingRowIndex + CDbl(grddata.Rows(irow).Cells("griddemand").Value)) / (GridDrawingModule.PendingRowIndex + 1)
        GridDrawingModule.DrawGridConnections(Nothing, _paintArgs)
    End Sub

    ''
    '' pump function: in auto mode the flow is the speed percent (gridupringvol) of the capacity
    '' (gridrlmaxcap); otherwise the demand of the item its first link names
    ''
    Public Sub pump_start(ByVal avalues As ArrayList, ByVal irow As Integer)
        Dim _paintArgs As PaintEventArgs = Nothing
        With grddata.Rows(irow)
            If .Cells("gridnmanautomode").Value = True Then
                .Cells("griddemand").Value = Val(.Cells("gridrlmaxcap").Value) * (Val(.Cells("gridupringvol").Value) / 100)
            Else
                .Cells("griddemand").Value = prosim_linkvalue(avalues, 2, "griddemand")
            End If
        End With
        GridDrawingModule.DrawGridConnections(Nothing, _paintArgs)
    End Sub

    ''
    '' vessel function: the volume grows by the inflow (first link) and falls by the outflow
    '' (second link), kept between 0 and the capacity; the level is the volume in percent
    ''
    Public Sub vessel_start(ByVal avalues As ArrayList, ByVal irow As Integer)
        Dim _paintArgs As PaintEventArgs = Nothing
        Dim dvolume As Double
        With grddata.Rows(irow)
            dvolume = Val(.Cells("gridcurrentvol").Value) + prosim_linkvalue(avalues, 2, "griddemand") - prosim_linkvalue(avalues, 3, "griddemand")
            If dvolume < 0 Then dvolume = 0
            If Val(.Cells("gridrlmaxcap").Value) > 0 And dvolume > Val(.Cells("gridrlmaxcap").Value) Then dvolume = Val(.Cells("gridrlmaxcap").Value)
            .Cells("gridnextvol").Value = .Cells("gridcurrentvol").Value
            .Cells("gridcurrentvol").Value = dvolume
            If Val(.Cells("gridrlmaxcap").Value) > 0 Then .Cells("gridavglevel").Value = 100.0 * dvolume / Val(.Cells("gridrlmaxcap").Value)
        End With
        GridDrawingModule.DrawGridConnections(Nothing, _paintArgs)
    End Sub

    ''
    '' control function: compares the level (gridavglevel) of the item its first link names with
    '' the set point (gridupto) and writes the output percent (gridupringvol), 0 to 100
    ''
    Public Sub control_start(ByVal avalues As ArrayList, ByVal irow As Integer)
        Dim _paintArgs As PaintEventArgs = Nothing
        Dim doutput As Double
        With grddata.Rows(irow)
            .Cells("gridloweriy").Value = prosim_linkvalue(avalues, 2, "gridavglevel")
            doutput = Val(.Cells("gridupringvol").Value) + (Val(.Cells("gridupto").Value) - CDbl(.Cells("gridloweriy").Value))
            If doutput < 0 Then doutput = 0
            If doutput > 100 Then doutput = 100
            .Cells("gridupringvol").Value = doutput
        End With
        GridDrawingModule.DrawGridConnections(Nothing, _paintArgs)
    End Sub

    ''' <summary>
    ''' Builds the context menus of the design panel, the design grid and the chemistry canvas
    ''' (promenu_Click, gphmenupros_Click and chemenucnt_Click tell their items apart by Name) and
    ''' joins the design panel and its tool menus to their handlers (Form Load).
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
            AddHandler StartCapToolStripMenuItem.Click, AddressOf SetStartLineZero
            AddHandler ArrowAnchorSTToolStripMenuItem.Click, AddressOf SetStartLineOne
            AddHandler EndCapToolStripMenuItem.Click, AddressOf SetEndLineZero
            AddHandler ArrowAnchorToolStripMenuItem.Click, AddressOf SetEndLineOne
            AddHandler ToolStriplinewidthprosim.TextChanged, AddressOf SetLineWidthFromText
            AddHandler ColorToolStripMenuItem.MouseEnter, AddressOf LoadColourMenu
            AddHandler TextFontColourToolStripMenuItem.Click, AddressOf ChooseFontAndColour
            AddHandler LineToolStripMenuItem.Click, AddressOf EnableCrossModeRw
            AddHandler SelectToolToolStripMenuItem.Click, AddressOf OnToggleLineMode
            AddHandler DeleteToolStripMenuItemprosim.Click, AddressOf OnDeleteClick
            AddHandler ClearScreenToolStripMenuItems1.Click, AddressOf ToolStripButton2cleareverything_Click
            AddHandler btnclearprosimselbox.Click, AddressOf RemoveItemsInSelection
            AddHandler btnclearselectionchem.Click, AddressOf ClearItemsInRegion
        Catch ex As Exception
            MediaPlayerUtils.aaw(ex.Message.ToString, "createprosimmenus")
        End Try
    End Sub

End Class
