Imports System.Reflection
Imports System.Windows.Forms.DataVisualization.Charting
Imports WindowsApplication4

''' <summary>
''' The graph page: its data window (frmGraphData, the default instance MainForm reaches), the
''' series menu and the point window, all acting on MainForm.GraphChart.
''' </summary>
<Xunit.Collection("MainForm")>
Public Class ChartsTests
    Implements IDisposable

    Private ReadOnly chart As Chart
    Private ReadOnly data As frmGraphData

    Public Sub New()
        chart = MainForm.DefInstance.GraphChart
        MainForm.DefInstance.ToolStripButton2newgraph_Click(Nothing, EventArgs.Empty)
        data = Global.WindowsApplication4.My.MyProject.Forms.frmGraphData
        data.Show()
        data.graphdataview.Columns.Clear()
        data.graphdataview.Rows.Clear()
        data.CheckBox1.Checked = True
        data.ShowXValuesCheckBox.Checked = False
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Global.WindowsApplication4.My.MyProject.Forms.frmGraphData.Close()
        SettingsModule.GetSettings().gphxvalues = False
    End Sub

    Private Shared Sub CallPrivate(ByVal target As Object, ByVal name As String, ByVal ParamArray args() As Object)
        target.GetType().GetMethod(name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).Invoke(target, args)
    End Sub

    Private Sub FillGrid(ByVal ParamArray rows()() As String)
        Dim c As Integer
        For c = 1 To rows(0).Length
            data.graphdataview.Columns.Add("Column_" & c, "Column_" & c)
        Next
        For Each r As String() In rows
            data.graphdataview.Rows.Add(r)
        Next
    End Sub

    Private Sub AddSeries(ByVal name As String, ByVal ParamArray ys() As Double)
        Dim s As Series = chart.Series.Add(name)
        For Each y As Double In ys
            s.Points.AddY(y)
        Next
    End Sub

    Private Function Cell(ByVal c As Integer, ByVal r As Integer) As String
        Return CStr(data.graphdataview.Item(c, r).Value)
    End Function

    <Fact>
    Public Sub SettingsButtonOpensDataWindowFilledFromTheChart()
        AddSeries("A", 1, 2, 3)
        AddSeries("B", 4, 5, 6)
        data.Close()
        MainForm.DefInstance.ToolStripButton2Settingsgraph_Click(Nothing, EventArgs.Empty)
        Dim grid As DataGridView = Global.WindowsApplication4.My.MyProject.Forms.frmGraphData.graphdataview
        ' The cells of a row are joined and split on a hidden separator, so only the columns
        ' and the row count are checked here.
        Assert.Equal({"A", "B"}, grid.Columns.Cast(Of DataGridViewColumn)().Select(Function(c) c.HeaderText).ToArray())
        Assert.Equal(4, grid.Rows.Cast(Of DataGridViewRow)().Count(Function(r) Not r.IsNewRow))
    End Sub

    <Fact>
    Public Sub PlotWithXValuesTakesColumnZeroAsX()
        FillGrid({"x", "y"}, {"0", "0"}, {"1", "1"}, {"2", "4"})
        data.ShowXValuesCheckBox.Checked = True
        data.DrawPlotGraph()
        Dim y As Series = chart.Series("y")
        Assert.Equal(3, y.Points.Count)
        Assert.Equal(2.0, y.Points(2).XValue)
        Assert.Equal(4.0, y.Points(2).YValues(0))
        Assert.False(chart.Series("x").Enabled)
    End Sub

    <Fact>
    Public Sub PlotWithoutXValuesMakesEachColumnASeries()
        FillGrid({"A", "B"}, {"1", "4"}, {"2", "5"})
        data.DrawPlotGraph()
        Assert.True(chart.Series("A").Enabled)
        Assert.Equal(2, chart.Series("A").Points.Count)
        Assert.Equal(5.0, chart.Series("B").Points(1).YValues(0))
    End Sub

    <Fact>
    Public Sub RowWithEmptyFirstCellIsSkippedWithoutXValues()
        FillGrid({"A", "B"}, {"1", "4"}, {Nothing, "5"}, {"3", "6"})
        data.DrawPlotGraph()
        Assert.Equal({4.0, 6.0}, chart.Series("B").Points.Select(Function(p) p.YValues(0)).ToArray())
    End Sub

    <Fact>
    Public Sub DeleteColumnClearsTheSeriesNamedInRowZero()
        FillGrid({"A", "B"}, {"1", "4"}, {"2", "5"})
        data.DrawPlotGraph()
        CallPrivate(data, "OnGraphCellMouseClick", data.graphdataview, New DataGridViewCellMouseEventArgs(1, 1, 0, 0, New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0)))
        data.ToolStripMenuItem1deletecolumn.PerformClick()
        Assert.Equal(1, data.graphdataview.Columns.Count)
        Assert.Equal(0, chart.Series("B").Points.Count)
        Assert.Equal(2, chart.Series("A").Points.Count)
    End Sub

    <Fact>
    Public Sub DraggedTextFillsRowsAndCells()
        MainForm.DefInstance.paste_data(1, "1" & vbTab & "4" & vbCrLf & "2" & vbTab & "5" & vbCrLf & "3" & vbTab & "6")
        Assert.Equal(2, data.graphdataview.Columns.Count)
        Assert.Equal("5", Cell(1, 1))
        Assert.Equal("3", Cell(0, 2))
    End Sub

    <Fact>
    Public Sub SeriesBorderWidthFollowsTheSeriesTab()
        AddSeries("A", 1, 2)
        data.SeriesComboBox.Items.Add("A")
        data.SeriesComboBox.SelectedIndex = 0
        data.NumericUpDown3.Value = 3
        Assert.Equal(3, chart.Series("A").BorderWidth)
    End Sub

    <Fact>
    Public Sub TopTitleTextAndPickedColourReachTheChart()
        data.lnktitlefontcolor.LinkColor = Color.Red
        data.TextBox2.Text = "Top"
        Dim top As Title = chart.Titles(ResourceStrings.GetString(634696907))
        Assert.Equal("Top", top.Text)
        Assert.Equal(Color.Red.ToArgb(), top.ForeColor.ToArgb())
    End Sub

    <Fact>
    Public Sub LinearFunctionIsPlottedFromItsCoefficients()
        data.GraphEditTabControl.SelectedTab = data.OptionsTab
        data.boxGraphOptions.Text = ResourceStrings.caq(634696346)
        data.AxisOffsetBox.Value = 2
        data.DecimalPlacesBox.Value = 1
        data.ExtraValueBox.Value = 0
        data.StepSizeBox.Value = 3
        data.ScaleBox.Value = 1
        data.ApplyButton.PerformClick()
        Dim s As Series = chart.Series("Column_2")
        Assert.Equal({1.0, 3.0, 5.0, 7.0}, s.Points.Select(Function(p) p.YValues(0)).ToArray())
        Assert.Equal(3.0, s.Points(3).XValue)
    End Sub

    <Fact>
    Public Sub SeriesMenuSetsChartTypeAndLegend()
        AddSeries("A", 1, 2)
        ChartMenuHandlers.BuildSeriesMenu()
        Dim entry As ToolStripMenuItem = CType(MainForm.DefInstance.HoverMenuItemD.DropDownItems(0), ToolStripMenuItem)
        ChartMenuHandlers.OnSeriesMenuHover(entry, EventArgs.Empty)
        Dim types As ToolStripMenuItem = CType(entry.DropDownItems(0), ToolStripMenuItem)
        ChartMenuHandlers.OnChartTypeMenuHover(types, EventArgs.Empty)
        types.DropDownItems.Cast(Of ToolStripItem)().First(Function(i) i.Text = "Linha").PerformClick()
        entry.DropDownItems(2).PerformClick()
        Assert.Equal(SeriesChartType.Line, chart.Series("A").ChartType)
        Assert.False(chart.Series("A").IsVisibleInLegend)
    End Sub

    <Fact>
    Public Sub PointWindowWritesBackToTheClickedPoint()
        AddSeries("A", 1, 2, 3)
        AddSeries("B", 4, 5, 6)
        ChartMenuHandlers.CurrentLabel = "A"
        ChartMenuHandlers.ZeroValueText = "1"
        ChartMenuHandlers.SecondDoubleValue = 2
        Using f As New frmgraphdisplay
            f.Show()
            f.YValueTextBox.Text = "9"
            f.ApplyGraphButton.PerformClick()
        End Using
        Assert.Equal(9.0, chart.Series("A").Points(1).YValues(0))
        Assert.Equal(5.0, chart.Series("B").Points(1).YValues(0))
    End Sub

    <Fact>
    Public Sub OpenReadsBackTheSaveFormat()
        Dim file As String = IO.Path.GetTempFileName()
        IO.File.WriteAllLines(file, {"Chart1.Series.Add(A", "Chart1.Series(i).BorderWidth = 3",
            "Chart1.Series(i).IsX_value_Shown = True", "Chart1.Series(i).Points.AddXY(1, 2",
            "Chart1.Series(i).Points.AddXY(2, 4", "Chart1.Series(i).ChartType = " & CInt(SeriesChartType.Line).ToString,
            "Chart1.Series(i).ChartArea = ProSimGraphs", "Chart1.Series(i).Enabled = True"})
        MainForm.DefInstance.LoadGraphFile(file)
        Dim a As Series = chart.Series("A")
        Assert.Equal(3, a.BorderWidth)
        Assert.Equal(SeriesChartType.Line, a.ChartType)
        Assert.Equal(2.0, a.Points(1).XValue)
        Assert.Equal(4.0, a.Points(1).YValues(0))
    End Sub
End Class
