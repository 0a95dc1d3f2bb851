' Handlers on this form write each edit straight into the main form's shared chart,
' MainForm.DefInstance.GraphChart. Marker and border settings go to the series named in
' SeriesComboBox. The four title text boxes and their colour and font labels feed setgraphtitles,
' which rebuilds all four titles from those controls. Picked colours and fonts come from the main
' form's SetColorDialog and FontPicker and are stored on a label first, so setgraphtitles can read
' them back. DrawPlotGraph clears all points and chart areas and replots every column of
' graphdataview, using column 0 as X values when gphxvalues is on. The other handlers edit that
' grid, keep the entries in _graphItems and set gphxvalues.
Imports System.Windows.Forms.DataVisualization.Charting

Partial Public Class frmGraphData
    Inherits System.Windows.Forms.Form

#Region " Properties "

    Private Sub ChooseMarkerBorderColor(ByVal c As Object, ByVal e As LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        ' ch is pointed at the main form's chart, so a series change here is drawn there at once.
        Dim ch As New Chart
        ch = MainForm.DefInstance.GraphChart
        ' Cancel leaves both the label colour and the series unchanged. The series changed is the
        ' one named in SeriesComboBox.
        Try
            If Not (SeriesComboBox.Text = String.Empty) Then
                If MainForm.DefInstance.SetColorDialog.ShowDialog() <> Windows.Forms.DialogResult.Cancel Then
                    LinkLabel2.BackColor = MainForm.DefInstance.SetColorDialog.Color
                    ' The label is recoloured before the series lookup. If no series has this
                    ' name, Series.Item throws, so the label keeps the new colour while the chart
                    ' does not change.
                    ch.Series.Item(SeriesComboBox.Text).MarkerBorderColor = MainForm.DefInstance.SetColorDialog.Color
                End If
            End If
        Catch ex As Exception
            MediaPlayerUtils.debughandlerr(ex.Message, "ChooseMarkerBorderColor")
        End Try
    End Sub

    ''' <summary>
    ''' This follows the same pattern as ChooseMarkerBorderColor: the chosen colour becomes
    ''' LinkLabel4's background and the series' MarkerColor.
    ''' </summary>
    Private Sub ChooseMarkerColor(ByVal c As Object, ByVal e As LinkLabelLinkClickedEventArgs) Handles LinkLabel4.LinkClicked
        Dim ch As New Chart
        ch = MainForm.DefInstance.GraphChart
        Try
            If Not (SeriesComboBox.Text = String.Empty) Then
                If MainForm.DefInstance.SetColorDialog.ShowDialog() <> Windows.Forms.DialogResult.Cancel Then
                    LinkLabel4.BackColor = MainForm.DefInstance.SetColorDialog.Color
                    ch.Series.Item(SeriesComboBox.Text).MarkerColor = MainForm.DefInstance.SetColorDialog.Color
                End If
            End If
        Catch ex As Exception
            MediaPlayerUtils.debughandlerr(ex.Message, "ChooseMarkerColor")
        End Try
    End Sub

    ''' <summary>
    ''' ValueChanged fires on every change, including values set from code, so filling the box also
    ''' writes to the selected series.
    ''' </summary>
    Private Sub SetMarkerSize(ByVal c As Object, ByVal e As EventArgs) Handles SeriesMarkerSizeBox.ValueChanged
        Dim ch As New Chart
        ch = MainForm.DefInstance.GraphChart
        Try
            If Not (SeriesComboBox.Text = String.Empty) Then
                ' CInt on the Decimal value rounds half to even, so 2.5 becomes 2 and 3.5 becomes
                ' 4.
                ch.Series.Item(SeriesComboBox.Text).MarkerSize = CInt(SeriesMarkerSizeBox.Value)
            End If
        Catch ex As Exception
            MediaPlayerUtils.debughandlerr(ex.Message, "SetMarkerSize")
        End Try
    End Sub

    ''' <summary>
    ''' MarkerStep controls how often a marker is drawn along the series. A value of 3 marks every
    ''' third point instead of every point.
    ''' </summary>
    Private Sub SetMarkerStep(ByVal c As Object, ByVal e As EventArgs) Handles NumericUpDown1.ValueChanged
        Dim ch As New Chart
        Try
            If Not (SeriesComboBox.Text = String.Empty) Then
                ' The chart is fetched only once a series name is present, so with an empty
                ' SeriesComboBox nothing is touched.
                ch = MainForm.DefInstance.GraphChart
                ch.Series.Item(SeriesComboBox.Text).MarkerStep = CInt(NumericUpDown1.Value)
            End If
        Catch ex As Exception
            MediaPlayerUtils.debughandlerr(ex.Message, ResourceStrings.GetString(634697420))
        End Try
    End Sub

    ''' <summary>
    ''' This writes the width of the outline drawn around each marker of the selected series.
    ''' </summary>
    Private Sub SetMarkerBorderWidth(ByVal c As Object, ByVal e As EventArgs) Handles NumericUpDown2.ValueChanged
        Dim ch As New Chart
        Try
            If Not (SeriesComboBox.Text = String.Empty) Then
                ch = MainForm.DefInstance.GraphChart
                ch.Series.Item(SeriesComboBox.Text).MarkerBorderWidth = CInt(NumericUpDown2.Value)
            End If
        Catch ex As Exception
            MediaPlayerUtils.debughandlerr(ex.Message, ResourceStrings.GetString(634697379))
        End Try
    End Sub

    ''' <summary>
    ''' BorderWidth is the series' own line or outline thickness, separate from the marker border
    ''' set above.
    ''' </summary>
    Private Sub SetSeriesBorderWidth(ByVal c As Object, ByVal e As EventArgs) Handles NumericUpDown3.ValueChanged
        Dim ch As New Chart
        Try
            If Not (SeriesComboBox.Text = String.Empty) Then
                ch = MainForm.DefInstance.GraphChart
                ch.Series.Item(SeriesComboBox.Text).BorderWidth = CInt(NumericUpDown3.Value)
            End If
        Catch ex As Exception
            MediaPlayerUtils.debughandlerr(ex.Message, ResourceStrings.GetString(634696059))
        End Try
    End Sub

    ''' <summary>
    ''' TextChanged fires on every keystroke, so each character typed rewrites the selected series'
    ''' AxisLabel.
    ''' </summary>
    Private Sub SetAxisLabel(ByVal c As Object, ByVal e As EventArgs) Handles TextBox1.TextChanged
        Dim ch As New Chart
        Try
            If Not (SeriesComboBox.Text = String.Empty) Then
                ch = MainForm.DefInstance.GraphChart
                ch.Series.Item(SeriesComboBox.Text).AxisLabel = TextBox1.Text
            End If
        Catch ex As Exception
            MediaPlayerUtils.debughandlerr(ex.Message, ResourceStrings.GetString(634696025))
        End Try
    End Sub


    ''' <summary>
    ''' Any edit rebuilds all four titles, not only the top one, and does so only while
    ''' _isInitialized is False.
    ''' </summary>
    Private Sub HandleTopTitleEdit(ByVal c As Object, ByVal e As EventArgs) Handles TextBox2.TextChanged
        Try
            If _isInitialized = False Then
                setgraphtitles()
            End If
        Catch ex As Exception
            MediaPlayerUtils.debughandlerr(ex.Message, ResourceStrings.GetString(634695999))
        End Try
    End Sub

    ''' <summary>
    ''' All titles are cleared and added again in the order top, left, right, bottom, so repeated
    ''' calls never duplicate them. Any other title on the chart is also removed.
    ''' </summary>
    Public Sub setgraphtitles()
        Dim ch As New Chart
        Try
            ch = MainForm.DefInstance.GraphChart
            ch.Titles.Clear()
            ' Titles.Add returns the new title, which starts with the name "0" and is renamed at
            ' once. Every later lookup uses the new name, not the number.
            ch.Titles.Add(CStr(0)).Name = ResourceStrings.GetString(634696907)
            ch.Titles.Item(ResourceStrings.GetString(634696907)).Text = TextBox2.Text.ToString
            ch.Titles.Item(ResourceStrings.GetString(634696907)).Docking = Docking.Top
            ' Title colours are read from each label's LinkColor, where the colour pickers put them.
            ch.Titles.Item(ResourceStrings.GetString(634696907)).ForeColor = lnktitlefontcolor.LinkColor
            ' The font is taken from the label's own Font, which ChooseTopTitleFont sets. The
            ' label therefore shows the font the title will use.
            ch.Titles.Item(ResourceStrings.GetString(634696907)).Font = lnktitlefont.Font
            ch.Titles.Add(CStr(1)).Name = ResourceStrings.GetString(634696897)
            ch.Titles.Item(ResourceStrings.GetString(634696897)).Text = TextBox5.Text.ToString
            ch.Titles.Item(ResourceStrings.GetString(634696897)).Docking = Docking.Left
            ch.Titles.Item(ResourceStrings.GetString(634696897)).ForeColor = LinkLabel11.LinkColor
            ch.Titles.Item(ResourceStrings.GetString(634696897)).Font = LinkLabel7.Font
            ch.Titles.Add(CStr(2)).Name = ResourceStrings.GetString(634696894)
            ch.Titles.Item(ResourceStrings.GetString(634696894)).Text = txtyaxis2.Text.ToString
            ch.Titles.Item(ResourceStrings.GetString(634696894)).Docking = Docking.Right
            ch.Titles.Item(ResourceStrings.GetString(634696894)).ForeColor = lnky2color.LinkColor
            ch.Titles.Item(ResourceStrings.GetString(634696894)).Font = lnky2axisfont.Font
            ch.Titles.Add(CStr(3)).Name = ResourceStrings.GetString(634696874)
            ch.Titles.Item(ResourceStrings.GetString(634696874)).Text = TextBox3.Text.ToString
            ch.Titles.Item(ResourceStrings.GetString(634696874)).Docking = Docking.Bottom
            ch.Titles.Item(ResourceStrings.GetString(634696874)).ForeColor = LinkLabel9.LinkColor
            ch.Titles.Item(ResourceStrings.GetString(634696874)).Font = LinkLabel5.Font
        Catch ex As Exception
            MediaPlayerUtils.debughandlerr(ex.Message, ResourceStrings.GetString(634695964))
        End Try
    End Sub

    ''' <summary>
    ''' This does the same as HandleTopTitleEdit for the left-docked title: it is guarded by
    ''' _isInitialized and rebuilds all four titles.
    ''' </summary>
    Private Sub HandleLeftTitleEdit(ByVal c As Object, ByVal e As EventArgs) Handles TextBox5.TextChanged
        Try
            If _isInitialized = False Then
                setgraphtitles()
            End If
        Catch ex As Exception
            MediaPlayerUtils.debughandlerr(ex.Message, ResourceStrings.GetString(634695943))
        End Try
    End Sub

    ''' <summary>
    ''' This does the same for the right-docked title, whose text comes from txtyaxis2.
    ''' </summary>
    Private Sub HandleRightTitleEdit(ByVal c As Object, ByVal e As EventArgs) Handles txtyaxis2.TextChanged
        Try
            If _isInitialized = False Then
                setgraphtitles()
            End If
        Catch ex As Exception
            MediaPlayerUtils.debughandlerr(ex.Message, ResourceStrings.GetString(634696152))
        End Try
    End Sub

    ''' <summary>
    ''' This does the same for the bottom-docked title, whose text comes from TextBox3.
    ''' </summary>
    Private Sub HandleBottomTitleEdit(ByVal c As Object, ByVal e As EventArgs) Handles TextBox3.TextChanged
        Try
            If _isInitialized = False Then
                setgraphtitles()
            End If
        Catch ex As Exception
            MediaPlayerUtils.debughandlerr(ex.Message, ResourceStrings.GetString(634696112))
        End Try
    End Sub

    ''' <summary>
    ''' Unlike the title text handlers, this rebuild runs whatever _isInitialized is. The colour
    ''' must be stored on the label before setgraphtitles runs, because setgraphtitles reads it back
    ''' from there.
    ''' </summary>
    Private Sub ChooseTopTitleLinkColor(ByVal c As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnktitlefontcolor.LinkClicked
        Dim ch As New Chart
        ch = MainForm.DefInstance.GraphChart
        Try
            If MainForm.DefInstance.SetColorDialog.ShowDialog() <> Windows.Forms.DialogResult.Cancel Then
                lnktitlefontcolor.LinkColor = MainForm.DefInstance.SetColorDialog.Color
                setgraphtitles()
            End If
        Catch ex As Exception
            MediaPlayerUtils.debughandlerr(ex.Message, ResourceStrings.GetString(634696079))
        End Try
    End Sub

    ''' <summary>
    ''' This matches ChooseTopTitleLinkColor, storing the colour on LinkLabel11 for the left title.
    ''' </summary>
    Private Sub ChooseLeftTitleLinkColor(ByVal c As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel11.LinkClicked
        Dim ch As New Chart
        ch = MainForm.DefInstance.GraphChart
        Try
            If MainForm.DefInstance.SetColorDialog.ShowDialog() <> Windows.Forms.DialogResult.Cancel Then
                LinkLabel11.LinkColor = MainForm.DefInstance.SetColorDialog.Color
                setgraphtitles()
            End If
        Catch ex As Exception
            MediaPlayerUtils.debughandlerr(ex.Message, ResourceStrings.GetString(634695777))
        End Try
    End Sub
    ''' <summary>
    ''' There is no Try here, so an exception from ShowDialog reaches the caller. setgraphtitles
    ''' still catches its own errors.
    ''' </summary>
    Private Sub ChooseRightTitleLinkColor(ByVal c As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnky2color.LinkClicked
        Dim ch As New Chart
        ch = MainForm.DefInstance.GraphChart
        If MainForm.DefInstance.SetColorDialog.ShowDialog() <> Windows.Forms.DialogResult.Cancel Then
            lnky2color.LinkColor = MainForm.DefInstance.SetColorDialog.Color
            setgraphtitles()
        End If
    End Sub
    ''' <summary>
    ''' This matches the right-title handler, storing the colour on LinkLabel9 for the bottom title.
    ''' It also has no Try.
    ''' </summary>
    Private Sub ChooseBottomTitleLinkColor(ByVal c As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel9.LinkClicked
        Dim ch As New Chart
        ch = MainForm.DefInstance.GraphChart
        If MainForm.DefInstance.SetColorDialog.ShowDialog() <> Windows.Forms.DialogResult.Cancel Then
            LinkLabel9.LinkColor = MainForm.DefInstance.SetColorDialog.Color
            setgraphtitles()
        End If
    End Sub
    ''' <summary>
    ''' The chosen font is stored as the label's Font, which setgraphtitles copies to the top title.
    ''' </summary>
    Private Sub ChooseTopTitleFont(ByVal c As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnktitlefont.LinkClicked
        Dim ch As New Chart
        ch = MainForm.DefInstance.GraphChart
        If MainForm.DefInstance.FontPicker.ShowDialog() <> Windows.Forms.DialogResult.Cancel Then
            lnktitlefont.Font = MainForm.DefInstance.FontPicker.Font
            setgraphtitles()
        End If
    End Sub

    ''' <summary>
    ''' LinkLabel7's Font becomes the left title's font on the rebuild.
    ''' </summary>
    Private Sub ChooseLeftTitleFont(ByVal c As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel7.LinkClicked
        Dim ch As New Chart
        ch = MainForm.DefInstance.GraphChart
        If MainForm.DefInstance.FontPicker.ShowDialog() <> Windows.Forms.DialogResult.Cancel Then
            LinkLabel7.Font = MainForm.DefInstance.FontPicker.Font
            setgraphtitles()
        End If
    End Sub

    ''' <summary>
    ''' lnky2axisfont's Font becomes the right title's font on the rebuild.
    ''' </summary>
    Private Sub ChooseRightTitleFont(ByVal c As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnky2axisfont.LinkClicked
        Dim ch As New Chart
        ch = MainForm.DefInstance.GraphChart
        If MainForm.DefInstance.FontPicker.ShowDialog() <> Windows.Forms.DialogResult.Cancel Then
            lnky2axisfont.Font = MainForm.DefInstance.FontPicker.Font
            setgraphtitles()
        End If
    End Sub

    ''' <summary>
    ''' LinkLabel5's Font becomes the bottom title's font on the rebuild.
    ''' </summary>
    Private Sub ChooseBottomTitleFont(ByVal c As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel5.LinkClicked
        Dim ch As New Chart
        ch = MainForm.DefInstance.GraphChart
        If MainForm.DefInstance.FontPicker.ShowDialog() <> Windows.Forms.DialogResult.Cancel Then
            LinkLabel5.Font = MainForm.DefInstance.FontPicker.Font
            setgraphtitles()
        End If
    End Sub


#End Region

#Region " Methods "

    ''' <summary>
    ''' Each grid column becomes one series named from row 0 or its header. Series are reused by
    ''' name, and their areas are rebuilt from scratch on every call.
    ''' </summary>
    Public Sub DrawPlotGraph()
        Dim gphseries As Integer = 0
        Dim gphrows As Integer = 0
        Dim grphoffset As Integer
        Dim strseriesename As String = String.Empty
        grphoffset = 0
        Dim ch As New Chart
        Dim chartareaindex As Integer = 0
        Dim flag3dcheck As Boolean = False
        Dim flagseriesdelete As Boolean = False
        Dim chartareastring As String = String.Empty
        Try
            ch = MainForm.DefInstance.GraphChart
            ' Only points are cleared. Series from earlier draws stay in the chart, so a series
            ' whose column is gone remains with no points.
            For gphseries = 0 To ch.Series.Count - 1
                ch.Series.Item(gphseries).Points.Clear()
            Next
            ' Right after Clear the name "Sensor_1" is always unique, so this default area is
            ' always recreated here.
            ch.ChartAreas.Clear()
            If ch.ChartAreas.IsUniqueName("Sensor_1") Then
                ch.ChartAreas.Add("Sensor_1")
            End If
            For gphseries = 0 To graphdataview.Columns.Count - 1
                ' With CheckBox1 checked, row 0 supplies the series name and grphoffset skips it
                ' as data. For example, a column whose row 0 cell is "Temp" becomes series "Temp"
                ' plotted from row 1.
                If CheckBox1.Checked = True Then
                    If Not IsNothing(graphdataview.Item(gphseries, 0).Value) Then
                        strseriesename = graphdataview.Item(gphseries, 0).Value.ToString
                        grphoffset = 1
                    Else
                        strseriesename = graphdataview.Columns(gphseries).HeaderText.ToString
                        grphoffset = 1
                    End If
                Else
                    strseriesename = graphdataview.Columns(gphseries).HeaderText.ToString
                    grphoffset = 0
                End If
                ' With gphxvalues on, columns 1 and up get XY points against column 0. Column 0
                ' itself falls to the Else branch below.
                If SettingsModule.GetSettings().gphxvalues = True And gphseries <> 0 Then
                    ' A series is created only for a new name. Two columns with the same name
                    ' share one series, and their points accumulate in it.
                    If ch.Series.IsUniqueName(strseriesename) Then
                        ch.Series.Add(strseriesename)
                    End If
                    ' When checkextradata(name, 1) returns True, the series gets its own new area
                    ' named by NextUniqueName. Otherwise it joins "Sensor_1".
                    If checkextradata(strseriesename, 1) Then
                        chartareastring = ch.ChartAreas.NextUniqueName
                        ch.ChartAreas.Add(chartareastring)
                        ch.Series.Item(strseriesename).ChartArea = chartareastring
                    Else
                        If ch.ChartAreas.IsUniqueName("Sensor_1") Then
                            ch.ChartAreas.Add("Sensor_1")
                        End If
                        ch.Series.Item(strseriesename).ChartArea = "Sensor_1"
                    End If
                    For gphrows = grphoffset To graphdataview.Rows.Count - 1
                        ' Both branches add a point only when the column 0 cell is not Nothing. A
                        ' numeric X cell goes through CDbl, and any other X cell is passed to the
                        ' chart raw.
                        If IsNumeric(graphdataview.Item(gphseries, gphrows).Value) Then
                            If Not IsNothing(graphdataview.Item(0, gphrows).Value) Then
                                If IsNumeric(graphdataview.Item(0, gphrows).Value) Then
                                    ch.Series.Item(strseriesename).Points.AddXY(CDbl(graphdataview.Item(0, gphrows).Value), CDbl(graphdataview.Item(gphseries, gphrows).Value))
                                Else
                                    ch.Series.Item(strseriesename).Points.AddXY(graphdataview.Item(0, gphrows).Value, graphdataview.Item(gphseries, gphrows).Value)
                                End If
                            End If
                        Else
                            If Not IsNothing(graphdataview.Item(0, gphrows).Value) Then
                                If IsNumeric(graphdataview.Item(0, gphrows).Value) Then
                                    ' Here the Y cell failed IsNumeric. A Nothing Y converts to 0,
                                    ' but text makes CDbl throw, and the outer Catch then ends the
                                    ' whole redraw, so later columns are not plotted.
                                    ch.Series.Item(strseriesename).Points.AddXY(CDbl(graphdataview.Item(0, gphrows).Value), CDbl(graphdataview.Item(gphseries, gphrows).Value))
                                Else
                                    ch.Series.Item(strseriesename).Points.AddXY(graphdataview.Item(0, gphrows).Value, graphdataview.Item(gphseries, gphrows).Value)
                                End If
                            End If
                        End If
                    Next
                Else
                    If ch.Series.IsUniqueName(strseriesename) Then
                        ch.Series.Add(strseriesename)
                    End If
                    If checkextradata(strseriesename, 1) Then
                        chartareastring = ch.ChartAreas.NextUniqueName
                        ch.ChartAreas.Add(chartareastring)
                        ch.Series.Item(strseriesename).ChartArea = chartareastring
                    Else
                        If ch.ChartAreas.IsUniqueName("Sensor_1") Then
                            ch.ChartAreas.Add("Sensor_1")
                        End If
                        ch.Series.Item(strseriesename).ChartArea = "Sensor_1"
                    End If
                    For gphrows = grphoffset To graphdataview.Rows.Count - 1
                        ' With gphxvalues off, points are Y only and take their X from the point
                        ' index. A row is still skipped when its column 0 cell is Nothing, so row
                        ' 3 with an empty first cell adds no point to any series.
                        If SettingsModule.GetSettings().gphxvalues = False Then
                            ch.Series.Item(strseriesename).Enabled = True
                            If Not IsNothing(graphdataview.Item(0, gphrows).Value) Then
                                If IsNumeric(graphdataview.Item(gphseries, gphrows).Value) Then
                                    ch.Series.Item(strseriesename).Points.AddY(CDbl(graphdataview.Item(gphseries, gphrows).Value))
                                Else
                                    ch.Series.Item(strseriesename).Points.AddY(graphdataview.Item(gphseries, gphrows).Value)
                                End If
                            End If
                        Else
                            ' This is reached only for column 0 when gphxvalues is on. That series
                            ' is filled but disabled, so the X column is not drawn as a line.
                            ch.Series.Item(strseriesename).Enabled = False
                            If Not IsNothing(graphdataview.Item(0, gphrows).Value) Then
                                If IsNumeric(graphdataview.Item(0, gphrows).Value) Then
                                    ch.Series.Item(strseriesename).Points.AddXY(CDbl(graphdataview.Item(0, gphrows).Value), CDbl(graphdataview.Item(gphseries, gphrows).Value))
                                Else
                                    ch.Series.Item(strseriesename).Points.AddXY(graphdataview.Item(0, gphrows).Value, graphdataview.Item(gphseries, gphrows).Value)
                                End If
                            End If
                        End If

                    Next
                End If
            Next
            ' 3D is turned on per area, not per series. If one series in "Sensor_1" passes
            ' checkextradata(name, 0), every series sharing that area is drawn in 3D.
            For gphseries = 0 To ch.Series.Count - 1
                If checkextradata(ch.Series.Item(gphseries).Name, 0) Then
                    ch.ChartAreas(ch.Series.Item(gphseries).ChartArea).Area3DStyle.Enable3D = True
                End If
            Next
        Catch ex As Exception
            MediaPlayerUtils.debughandlerr(ex.Message, ResourceStrings.GetString(634695739))
        End Try
    End Sub

    Private Sub AddDataRow(ByVal c As Object, ByVal e As EventArgs) Handles ToolStripButton1insertrow.Click, InsertRowToolStripMenuItem.Click
        Try
            ' DataGridView refuses to add a row while it has no columns, so an empty grid first
            ' gets "Column_1".
            If graphdataview.Columns.Count = 0 Then
                graphdataview.Columns.Add("Column_1", "Column_1")
                graphdataview.Rows.Add()
            Else
                graphdataview.Rows.Add()
            End If
        Catch ex As Exception
            MediaPlayerUtils.debughandlerr(ex.Message, ResourceStrings.GetString(634695704))
        End Try
    End Sub

    Private Sub AddDataColumn(ByVal c As Object, ByVal e As EventArgs) Handles ToolStripButton2insertcolumn.Click, AddNewColumnToolStripMenuItem.Click
        Try
            ' The name comes from the column count plus one: three columns give "Column_4". After
            ' a deletion it can repeat a header, for example Column_1 and Column_3 give "Column_3"
            ' again, and DrawPlotGraph would then merge those columns into one series.
            Dim iCol = graphdataview.Columns.Count + 1
            graphdataview.Columns.Add("Column_" & iCol.ToString, "Column_" & iCol.ToString)
        Catch ex As Exception
            MediaPlayerUtils.debughandlerr(ex.Message, ResourceStrings.GetString(634695916))
        End Try
    End Sub


    Private Sub RemoveSelectedRows(ByVal c As Object, ByVal e As EventArgs) Handles ToolStripMenuItem1deleterow.Click
        Dim removerow As Integer
        removerow = 0
        Dim rowstodeletelist As New ArrayList
        Dim itemstring As String = String.Empty
        Try
            ' The grid's new-row placeholder is left out, since it cannot be removed.
            For removerow = 0 To graphdataview.Rows.Count - 1
                If graphdataview.Rows.Item(removerow).Selected = True Then
                    If graphdataview.Rows.Item(removerow).IsNewRow = False Then
                        rowstodeletelist.Add(graphdataview.Rows.Item(removerow).Index.ToString)
                    End If
                End If
            Next
            If rowstodeletelist.Count > 0 Then
                ' Indices are added in ascending order and then reversed, so removal runs from the
                ' highest index down. For selected rows 1 and 3, removing 1 first would shift row
                ' 3 to index 2.
                rowstodeletelist.Reverse()
                For Each itemstring In rowstodeletelist
                    graphdataview.Rows.RemoveAt(CInt(itemstring))
                Next
            End If
        Catch ex As Exception
            ' Exceptions are filtered by searching their Message text for these type names, not by
            ' the exception's type. Matches are dropped silently and everything else is reported.
            If ex.Message.Contains("System.ArgumentOutOfRange") Or ex.Message.Contains("System.InvalidOperationException") Then
            Else
                MediaPlayerUtils.debughandlerr(ex.Message, ResourceStrings.GetString(634696570))
            End If
        End Try
    End Sub

    Private Sub RemoveSelectedColumn(ByVal c As Object, ByVal e As EventArgs) Handles ToolStripMenuItem1deletecolumn.Click
        Dim removerow As Integer
        removerow = 0
        Dim rowstodeletelist As New ArrayList
        Dim itemstring As String = String.Empty
        Try
            ' _dataIndex values 0 and -1 both leave the grid unchanged, so column 0 is never
            ' removed by this handler.
            If Not (_dataIndex = 0) And Not (_dataIndex = -1) Then
                ' Only the points are cleared; the series stays in the chart and is looked up by
                ' the name DrawPlotGraph gave it: the row 0 cell, else the column's header text.
                If CheckBox1.Checked And Not IsNothing(graphdataview.Item(_dataIndex, 0).Value) Then itemstring = graphdataview.Item(_dataIndex, 0).Value.ToString Else itemstring = graphdataview.Columns(_dataIndex).HeaderText
                ' Points are cleared before the column is removed because the name is read from
                ' that column. If Series.Item throws here, the column stays in the grid.
                MainForm.DefInstance.GraphChart.Series.Item(itemstring).Points.Clear()
                graphdataview.Columns.RemoveAt(_dataIndex)
            End If
        Catch ex As Exception
            ' The same message-text filter as RemoveSelectedRows applies, here for out-of-range
            ' and null-reference texts.
            If ex.Message.Contains("System.ArgumentOutOfRange") Or ex.Message.Contains("System.NullReferenceException") Then
            Else
                MediaPlayerUtils.debughandlerr(ex.Message, ResourceStrings.GetString(634696480))
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Both checkboxes share this handler, so changing either one stores the current state of both.
    ''' </summary>
    Private Sub RememberSeriesSelection(ByVal c As Object, ByVal e As EventArgs) Handles ExtraDataCheckBox.CheckedChanged, ShowGridCheckBox.CheckedChanged
        Dim flagseriesexists As Boolean
        Dim iobjectindex As Integer = 0
        flagseriesexists = False
        Try
            If Not (SeriesComboBox.Text = String.Empty) Then
                For iobjectindex = 0 To _graphItems.Count - 1
                    ' Entries are "name,3D,own area", e.g. "A,True,False". Every entry containing
                    ' the name followed by a comma is overwritten, and a new one is added only when
                    ' none matched.
                    If _graphItems(iobjectindex).Contains(SeriesComboBox.Text & ",") Then
                        _graphItems(iobjectindex) = SeriesComboBox.Text & "," & ExtraDataCheckBox.Checked.ToString & "," & ShowGridCheckBox.Checked.ToString
                        flagseriesexists = True
                    End If
                Next
                If flagseriesexists = False Then
                    _graphItems.Add(SeriesComboBox.Text & "," & ExtraDataCheckBox.Checked.ToString & "," & ShowGridCheckBox.Checked.ToString)
                End If
            End If
        Catch ex As Exception
            MediaPlayerUtils.debughandlerr(ex.Message, ResourceStrings.GetString(634696677))
        End Try
    End Sub

    ''' <summary>
    ''' Nothing is redrawn here. DrawPlotGraph reads gphxvalues from SettingsModule.GetSettings()
    ''' the next time it runs.
    ''' </summary>
    Private Sub SetXValuesEnabled(ByVal c As Object, ByVal e As EventArgs) Handles ShowXValuesCheckBox.CheckedChanged
        If ShowXValuesCheckBox.Checked = True Then
            SettingsModule.GetSettings().gphxvalues = True
        Else
            SettingsModule.GetSettings().gphxvalues = False
        End If
    End Sub

#End Region

End Class
