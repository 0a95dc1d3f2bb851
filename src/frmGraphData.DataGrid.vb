' Mirrors the main form's shared chart (MainForm.DefInstance.GraphChart) into a data grid and a
' set of option controls, and writes edits straight back to that same chart object. When the form
' loads, the grid gets one column per series, a first row of series names, and one row per point
' of the first series; title texts, colors and fonts are copied into the option controls.
' Switching to the series tab refills the series list, and selecting a series loads its settings.
' The color, font and marker-style handlers then change whichever series that list names. Pasted
' or dropped text goes to MainForm's paste_data, and the clear command empties both the grid and
' the chart.
Imports System.Drawing.Printing
Imports System.Drawing.Imaging
Imports System.Runtime.InteropServices
Imports System.Data
Imports System.Data.Common
Imports System.Security
Imports System.Data.OleDb
Imports WMPLib
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Math
Imports WindowsApplication4.Form2

Partial Public Class frmGraphData
    Inherits System.Windows.Forms.Form

#Region "  Variables  "

    ''' <summary>
    ''' Checked from checkextradata flag 0 whenever a series is chosen in SeriesComboBox.
    ''' </summary>
    Friend WithEvents ExtraDataCheckBox As CheckBox
    ''' <summary>
    ''' Follows the gphxvalues setting on load; when checked, the first series is disabled on the
    ''' chart.
    ''' </summary>
    Friend WithEvents ShowXValuesCheckBox As CheckBox
    Friend WithEvents OptionsTab As TabPage
    Friend WithEvents TitleLabel As Label
    Friend WithEvents SubtitleLabel As Label
    Friend WithEvents CoefficientBox4 As NumericUpDown
    Friend WithEvents CoefficientBox6 As NumericUpDown
    Friend WithEvents CoefficientBox3 As NumericUpDown
    Friend WithEvents LowerLimitBox As NumericUpDown
    Friend WithEvents CoefficientBox2 As NumericUpDown
    Friend WithEvents CoefficientBox5 As NumericUpDown
    Friend WithEvents CoefficientBox1 As NumericUpDown
    Friend WithEvents AxisNameLabel As Label
    Friend WithEvents AxisUnitLabel As Label
    Friend WithEvents SeriesNameLabel As Label
    Friend WithEvents CoefficientLabel6 As Label
    Friend WithEvents UpperLimitBox As NumericUpDown
    Friend WithEvents CoefficientLabel5 As Label
    Friend WithEvents IncrementBox As NumericUpDown
    ''' <summary>
    ''' Public, and filled on load with sixteen resource-string entries with the first one
    ''' preselected.
    ''' </summary>
    Public WithEvents boxGraphOptions As ComboBox
    Friend WithEvents CoefficientLabel4 As Label
    Friend WithEvents CoefficientLabel3 As Label
    Friend WithEvents CoefficientLabel2 As Label
    Friend WithEvents CoefficientLabel1 As Label
    Friend WithEvents ApplyButton As Button
    Friend WithEvents AutoScaleCheckBox As CheckBox
    Friend WithEvents ExportMenuItem As ToolStripMenuItem
    Friend WithEvents ImportMenuItem As ToolStripMenuItem
    ''' <summary>
    ''' Checked from checkextradata flag 1 for the selected series.
    ''' </summary>
    Friend WithEvents ShowGridCheckBox As CheckBox
#End Region

#Region " Functions "


    ''' <summary>
    ''' Allows a copy-drop only while the pointer is over a data cell, so drops on headers or empty
    ''' grid space are refused before DragDrop fires.
    ''' </summary>
    Private Sub OnGraphDragOver(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles graphdataview.DragOver
        Dim dgv As DataGridView = CType(sender, DataGridView)
        ' Drag coordinates arrive in screen space, so they are converted to grid client
        ' coordinates before the hit test.
        Dim dgvHit As DataGridView.HitTestInfo = dgv.HitTest(dgv.PointToClient(New Point(e.X, e.Y)).X, _
        dgv.PointToClient(New Point(e.X, e.Y)).Y)

        If dgvHit.Type = DataGridViewHitTestType.Cell Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    Private Sub OnGraphDragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles _
        graphdataview.DragDrop
        ' Only string payloads are accepted; any other drag data is ignored silently.
        If e.Data.GetDataPresent(GetType(String)) Then
            Dim dragged As String = CType(e.Data.GetData(GetType(String)), String)
            ' Hands the dropped text to the main form with mode 1, whereas the paste and import
            ' commands pass 0 with an empty string.
            MainForm.DefInstance.paste_data(1, dragged)
        End If
    End Sub


    Private Sub OnGraphCellMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles graphdataview.CellMouseClick
        ' Header clicks report RowIndex -1, so only clicks inside rows update _dataIndex, which
        ' keeps the last clicked column.
        If (e.RowIndex <> -1) Then
            _dataIndex = e.ColumnIndex
        End If
    End Sub

    Private Sub OnDrawGraphClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripbtnplotdata.Click, ToolStripMenuItem1plotgraph.Click
        DrawPlotGraph()
    End Sub


    ''' <summary>
    ''' Resets the grid and the shared chart to an empty state with a single chart area.
    ''' </summary>
    Private Sub ReloadGraphData(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripcleardata.Click, ToolStripMenuItem1cleardata.Click
        Dim curchart As New Chart
        curchart = MainForm.DefInstance.GraphChart
        Try
            graphdataview.Columns.Clear()
            graphdataview.Rows.Clear()
            ' Series, titles and areas are all removed from the chart the main form displays, not
            ' from a copy.
            curchart.Series.Clear()
            curchart.Titles.Clear()
            curchart.ChartAreas.Clear()
            _graphItems.Clear()
            ' Added after the clear so the chart is never left without an area for series added
            ' later.
            curchart.ChartAreas.Add(ResourceStrings.caq(634696716))
        Catch ex As Exception
            ' Any failure during the reset is reported to the user rather than rethrown.
            MediaPlayerUtils.ReportError(ex.Message, ResourceStrings.caq(634696947))
        End Try
    End Sub


    ''' <summary>
    ''' The paste toolbar button, the paste menu item and the import menu item all share this single
    ''' call.
    ''' </summary>
    Private Sub OnPasteEmptyClick(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStrippastedata.Click, PasteClipboardDataToolStripMenuItem.Click, ImportMenuItem.Click
        MainForm.DefInstance.paste_data(0, String.Empty)
    End Sub

    ''' <summary>
    ''' Runs once when the form loads and builds the grid from the chart's current contents; column
    ''' headers stay hidden because the first row itself holds the series names.
    ''' </summary>
    Private Sub LoadGraphDataGrid(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim xv As Integer = 0
        Dim chart As New Chart

        Dim c As Integer = 0
        Dim word() As String
        Dim c1() As String
        Dim xyes As String = String.Empty


        Try
            c = 0
            chart = MainForm.DefInstance.GraphChart
            graphdataview.ColumnHeadersVisible = False
            ' With no series, the grid is left untouched and only the title and option controls
            ' are filled.
            If chart.Series.Count > 0 Then
                graphdataview.Columns.Clear()
                graphdataview.Rows.Clear()
                For c = 0 To chart.Series.Count - 1
                    graphdataview.Columns.Add(chart.Series(c).Name.ToString(), chart.Series(c).Name.ToString())
                    xyes = xyes + ResourceStrings.caq(634689141) + chart.Series(c).Name.ToString()
                Next
                xyes = xyes.Trim(" "c)
                xyes = xyes.Trim(","c)
                ' The split on commas decides the cells, so a comma inside a series name would
                ' spread that name across more than one cell.
                word = xyes.Split(","c)
                graphdataview.Rows.Add(word)
                xyes = String.Empty
                ' The row count follows the first series; a later series with fewer points makes
                ' Points(xv) throw, which ends the load in the Catch below.
                For xv = 0 To chart.Series(0).Points.Count - 1
                    For c = 0 To chart.Series.Count - 1
                        If (chart.Series(c).Points(xv).IsEmpty = False) Then
                            xyes = xyes + ResourceStrings.caq(634689141) + chart.Series(c).Points(xv).YValues(0).ToString(System.Globalization.CultureInfo.InvariantCulture)
                        Else
                            ' Empty points contribute a fixed resource string instead of a number,
                            ' which keeps later values in their own columns.
                            xyes += ResourceStrings.caq(634696924)
                        End If
                    Next
                    xyes = xyes.Trim(" "c)
                    xyes = xyes.Trim(","c)
                    ' Values are joined with a point as decimal mark so the split keeps one cell each;
                    ' each cell then takes the user's decimal mark, the one the plot's CDbl reads.
                    c1 = Array.ConvertAll(xyes.Split(","c), Function(cell) cell.Replace(".", System.Globalization.NumberFormatInfo.CurrentInfo.NumberDecimalSeparator))
                    graphdataview.Rows.Add(c1)
                    xyes = String.Empty
                Next
            End If
            If chart.Titles.Count > 0 Then
                ' The other three titles are read only when the first title carries the expected
                ' name.
                If chart.Titles(0).Name = ResourceStrings.caq(634696907) Then
                    ' _isInitialized is held True only while the title controls are being filled
                    ' from the chart, and reset right after.
                    _isInitialized = True
                    TextBox2.Text = chart.Titles.Item(ResourceStrings.caq(634696907)).Text.ToString()
                    lnktitlefontcolor.LinkColor = chart.Titles.Item(ResourceStrings.caq(634696907)).ForeColor
                    lnktitlefont.Font = chart.Titles.Item(ResourceStrings.caq(634696907)).Font
                    TextBox5.Text = chart.Titles.Item(ResourceStrings.caq(634696897)).Text.ToString()
                    LinkLabel11.LinkColor = chart.Titles.Item(ResourceStrings.caq(634696897)).ForeColor
                    LinkLabel7.Font = chart.Titles.Item(ResourceStrings.caq(634696897)).Font

                    txtyaxis2.Text = chart.Titles.Item(ResourceStrings.caq(634696894)).Text.ToString()
                    lnky2color.LinkColor = chart.Titles.Item(ResourceStrings.caq(634696894)).ForeColor
                    lnky2axisfont.Font = chart.Titles.Item(ResourceStrings.caq(634696894)).Font

                    TextBox3.Text = chart.Titles.Item(ResourceStrings.caq(634696874)).Text.ToString()
                    LinkLabel9.LinkColor = chart.Titles.Item(ResourceStrings.caq(634696874)).ForeColor
                    LinkLabel5.Font = chart.Titles.Item(ResourceStrings.caq(634696874)).Font
                    _isInitialized = False
                End If
            End If
            If SettingsModule.GetSettings().plot3d Then
            End If
            boxGraphOptions.Items.Add(ResourceStrings.caq(634696869))
            boxGraphOptions.Items.Add(ResourceStrings.caq(634696840))
            boxGraphOptions.Items.Add(ResourceStrings.caq(634697593))
            boxGraphOptions.Items.Add(ResourceStrings.caq(634697590))
            boxGraphOptions.Items.Add(ResourceStrings.caq(634697570))
            boxGraphOptions.Items.Add(ResourceStrings.caq(634697565))
            boxGraphOptions.Items.Add(ResourceStrings.caq(634697546))
            boxGraphOptions.Items.Add(ResourceStrings.caq(634697531))
            boxGraphOptions.Items.Add(ResourceStrings.caq(634697513))
            boxGraphOptions.Items.Add(ResourceStrings.caq(634697492))
            boxGraphOptions.Items.Add(ResourceStrings.caq(634697719))
            boxGraphOptions.Items.Add(ResourceStrings.caq(634697701))
            boxGraphOptions.Items.Add(ResourceStrings.caq(634697675))
            boxGraphOptions.Items.Add(ResourceStrings.caq(634697671))
            boxGraphOptions.Items.Add(ResourceStrings.caq(634697653))
            boxGraphOptions.Items.Add(ResourceStrings.caq(634697639))
            boxGraphOptions.SelectedIndex = 0
            ' The setting decides both the checkbox state and whether the first series is shown,
            ' so the two stay in step on load.
            If SettingsModule.GetSettings().gphxvalues Then
                ShowXValuesCheckBox.Checked = True
                If chart.Series.Count > 0 Then
                    chart.Series(0).Enabled = False
                End If
            Else
                ShowXValuesCheckBox.Checked = False
                If chart.Series.Count > 0 Then
                    chart.Series(0).Enabled = True
                End If
            End If
        Catch ex As Exception
            ' Exceptions whose message contains a specific resource string are swallowed; all
            ' others are reported.
            If ex.Message.Contains(ResourceStrings.caq(634697617)) Then
            Else
                MediaPlayerUtils.ReportError(ex.Message, ResourceStrings.caq(634697340))
            End If
        End Try
    End Sub


    ''' <summary>
    ''' Only the tab whose lowercase name matches the resource key rebuilds the series and
    ''' marker-style lists; other tabs do nothing here.
    ''' </summary>
    Private Sub OnOptionsTabChanged(ByVal sender As Object, ByVal e As EventArgs) Handles GraphEditTabControl.SelectedIndexChanged
        Dim countxyes As Integer = 0
        Dim chart As New Chart
        chart = MainForm.DefInstance.GraphChart
        Dim tabname As String = GraphEditTabControl.SelectedTab.Name.ToString.ToLower
        If tabname = ResourceStrings.caq(634697318) Then
            SeriesComboBox.Items.Clear()
            For countxyes = 0 To MainForm.DefInstance.GraphChart.Series.Count() - 1
                SeriesComboBox.Items.Add(chart.Series(countxyes).Name.ToString())
            Next
            If (SeriesComboBox.Items.Count > 0) Then
                ' Setting the index raises SelectedIndexChanged, so LoadSeriesSettings runs at
                ' this point, before ComboBox2 is refilled below.
                SeriesComboBox.SelectedIndex = 0
            End If
            ComboBox2.Items.Clear()
            ' These ten entries must stay identical to the Case labels in ApplyMarkerStyle, which
            ' turn each one into a MarkerStyle value.
            ComboBox2.Items.Add(ResourceStrings.caq(634697283))
            ComboBox2.Items.Add(ResourceStrings.caq(634697278))
            ComboBox2.Items.Add(ResourceStrings.caq(634697258))
            ComboBox2.Items.Add(ResourceStrings.caq(634697252))
            ComboBox2.Items.Add(ResourceStrings.caq(634697233))
            ComboBox2.Items.Add(ResourceStrings.caq(634697228))
            ComboBox2.Items.Add(ResourceStrings.caq(634697471))
            ComboBox2.Items.Add(ResourceStrings.caq(634697451))
            ComboBox2.Items.Add(ResourceStrings.caq(634697447))
            ComboBox2.Items.Add(ResourceStrings.caq(634697427))
        End If
    End Sub

    ''' <summary>
    ''' Copies the settings of the series named in SeriesComboBox into the editing controls; there
    ''' is no Try here, so an unknown name or an out-of-range NumericUpDown value propagates.
    ''' </summary>
    Private Sub LoadSeriesSettings(ByVal sender As Object, ByVal e As EventArgs) Handles SeriesComboBox.SelectedIndexChanged
        Dim countxyes As Integer = 0
        Dim name As String = SeriesComboBox.Text.ToString()
        Dim chart As New Chart
        chart = MainForm.DefInstance.GraphChart
        TextBox1.Text = chart.Series(name).AxisLabel.ToString()
        NumericUpDown3.Value = chart.Series(name).BorderWidth
        NumericUpDown1.Value = chart.Series(name).MarkerStep
        ' The selection changes only when an item's text equals the enum name of the series'
        ' marker style; otherwise ComboBox2 keeps its previous selection, and a match triggers
        ' ApplyMarkerStyle.
        For countxyes = 0 To ComboBox2.Items.Count - 1
            If ComboBox2.Items.Item(countxyes).ToString = chart.Series(name).MarkerStyle.ToString() Then
                ComboBox2.SelectedIndex = countxyes
            End If
        Next
        LinkLabel1.BackColor = chart.Series(name).Color
        LinkLabel2.BackColor = chart.Series(name).BorderColor
        LinkLabel3.Font = chart.Series(name).Font
        ' LinkLabel2 ends up showing MarkerBorderColor, because this assignment replaces the
        ' BorderColor set a few lines above.
        LinkLabel2.BackColor = chart.Series(name).MarkerBorderColor
        SeriesMarkerSizeBox.Value = chart.Series(name).MarkerSize
        LinkLabel4.BackColor = chart.Series(name).MarkerColor
        ' checkextradata is asked with flag 0 for the extra-data box and flag 1 for the grid box.
        If checkextradata(name, 0) Then
            ExtraDataCheckBox.Checked = True
        Else
            ExtraDataCheckBox.Checked = False
        End If
        If checkextradata(name, 1) Then
            ShowGridCheckBox.Checked = True
        Else
            ShowGridCheckBox.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Sets the selected series' color through the main form's shared color dialog, keeping the
    ''' swatch and the series in step.
    ''' </summary>
    Private Sub OnSeriesColorLinkClicked(ByVal sender As Object, ByVal e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Dim mychart As New Chart
        mychart = MainForm.DefInstance.GraphChart
        Try
            ' With no series selected, the dialog is never shown.
            If Not (SeriesComboBox.Text = String.Empty) Then
                ' A cancelled dialog leaves both the swatch and the series unchanged.
                If MainForm.DefInstance.SetColorDialog.ShowDialog() <> Windows.Forms.DialogResult.Cancel Then
                    LinkLabel1.BackColor = MainForm.DefInstance.SetColorDialog.Color
                    mychart.Series(SeriesComboBox.Text).Color = MainForm.DefInstance.SetColorDialog.Color
                End If
            End If
        Catch ex As Exception
            ' Errors, such as a series name that no longer exists, go to the debug handler instead
            ' of a user message.
            MediaPlayerUtils.debughandlerr(ex.Message, "OnSeriesColorLinkClicked")
        End Try
    End Sub

    ''' <summary>
    ''' Maps the chosen ComboBox2 label to a MarkerStyle on the selected series; text matching none
    ''' of the ten cases leaves the style unchanged.
    ''' </summary>
    Private Sub ApplyMarkerStyle(ByVal sender As Object, ByVal e As EventArgs) Handles ComboBox2.SelectedIndexChanged
        Dim studentmechart As New Chart
        studentmechart = MainForm.DefInstance.GraphChart
        Try
            If Not (SeriesComboBox.Text = String.Empty) Then
                Select Case ComboBox2.Text.ToString()
                    Case ResourceStrings.caq(634697283)
                        ' studentmechart is the shared chart itself, so the change shows at once
                        ' on the main form.
                        studentmechart.Series(SeriesComboBox.Text).MarkerStyle = MarkerStyle.Circle
                    Case ResourceStrings.caq(634697278)
                        studentmechart.Series(SeriesComboBox.Text).MarkerStyle = MarkerStyle.Cross
                    Case ResourceStrings.caq(634697258)
                        studentmechart.Series(SeriesComboBox.Text).MarkerStyle = MarkerStyle.Diamond
                    Case ResourceStrings.caq(634697252)
                        studentmechart.Series(SeriesComboBox.Text).MarkerStyle = MarkerStyle.None
                    Case ResourceStrings.caq(634697233)
                        studentmechart.Series(SeriesComboBox.Text).MarkerStyle = MarkerStyle.Square
                    Case ResourceStrings.caq(634697228)
                        studentmechart.Series(SeriesComboBox.Text).MarkerStyle = MarkerStyle.Star10
                    Case ResourceStrings.caq(634697471)
                        studentmechart.Series(SeriesComboBox.Text).MarkerStyle = MarkerStyle.Star4
                    Case ResourceStrings.caq(634697451)
                        studentmechart.Series(SeriesComboBox.Text).MarkerStyle = MarkerStyle.Star5
                    Case ResourceStrings.caq(634697447)
                        studentmechart.Series(SeriesComboBox.Text).MarkerStyle = MarkerStyle.Star6
                    Case ResourceStrings.caq(634697427)
                        studentmechart.Series(SeriesComboBox.Text).MarkerStyle = MarkerStyle.Triangle
                End Select
            End If
        Catch ex As Exception
            MediaPlayerUtils.debughandlerr(ex.Message, "ApplyMarkerStyle")
        End Try
    End Sub

    ''' <summary>
    ''' Uses the same pattern as the color link, but with the main form's FontPicker; the label
    ''' previews the font the series now uses.
    ''' </summary>
    Private Sub OnSeriesFontLinkClicked(ByVal sender As Object, ByVal e As LinkLabelLinkClickedEventArgs) Handles LinkLabel3.LinkClicked
        Dim mychart As New Chart
        mychart = MainForm.DefInstance.GraphChart
        Try
            If Not (SeriesComboBox.Text = String.Empty) Then
                If MainForm.DefInstance.FontPicker.ShowDialog() <> Windows.Forms.DialogResult.Cancel Then
                    LinkLabel3.Font = MainForm.DefInstance.FontPicker.Font
                    mychart.Series(SeriesComboBox.Text).Font = MainForm.DefInstance.FontPicker.Font
                End If
            End If
        Catch ex As Exception
            MediaPlayerUtils.debughandlerr(ex.Message, "OnSeriesFontLinkClicked")
        End Try
    End Sub

#End Region

#Region " Properties "

    ''' <summary>
    ''' WithEvents lets the Handles clauses above bind the grid's drag, drop and click events
    ''' without adding handlers by hand.
    ''' </summary>
    Public WithEvents graphdataview As DataGridView

#End Region

End Class
