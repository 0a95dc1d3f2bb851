Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms.DataVisualization.Charting
Imports WindowsApplication4

''' <summary>
''' The graph page of the main window, driven through its own controls: the graph toolbar's
''' buttons, the data window they open (frmGraphData, whose buttons, tabs and boxes act on the main
''' chart), the series menu under the toolbar's tools button, and a click or hover on a chart point.
''' Message boxes and file dialogs are answered as they come up.
''' </summary>
<Collection("MainForm")>
Public Class ChartsTests
    Implements IDisposable

    ''' <summary>
    ''' The main window is shared with the calculator tests. The common Collection keeps the two
    ''' classes from running at the same time.
    ''' </summary>
    Private ReadOnly main As MainForm = MainForm.DefInstance
    ''' <summary>
    ''' The chart is set once, in the constructor, to the main window's graph chart. Ys, PixelOf and
    ''' the asserts all read series from it.
    ''' </summary>
    Private ReadOnly chart As Chart

    ''' <summary>
    ''' xUnit builds a new instance for each test, so this constructor runs before every test and
    ''' Dispose after it.
    ''' </summary>
    Public Sub New()
        ' The window is shown inside Closing, so a message raised while it opens is closed instead
        ' of blocking the constructor.
        If Not main.Visible Then ModalDialogs.Closing(Sub() main.Show())
        main.tabmain.SelectedTab = main.TabPgraphs
        chart = main.GraphChart
        ' The setting is turned off here and again in Dispose. Each test then starts with it off,
        ' whatever an earlier test left.
        SettingsModule.GetSettings().gphxvalues = False
        ' New graph empties the chart and closes the data window, as the save-and-open test
        ' checks. Each test therefore starts from a blank graph.
        main.ToolStripButton2newgraph.PerformClick()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' OpenForms is copied with ToList first. Closing a form removes it from
        ' Application.OpenForms, which would change the collection while it is being walked.
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If TypeOf f Is frmGraphData OrElse TypeOf f Is frmgraphdisplay Then f.Close()
        Next
        SettingsModule.GetSettings().gphxvalues = False
    End Sub

    ''' <summary>
    ''' Raise fires an event by calling the control's protected On... method through reflection. The
    ''' form's own handlers then run as they would for real input.
    ''' </summary>
    Private Shared Sub Raise(ByVal target As Object, ByVal name As String, ByVal e As EventArgs)
        Dim m As MethodInfo = Nothing
        Dim t As Type = target.GetType()
        Do While m Is Nothing
            ' DeclaredOnly finds only methods declared on that exact type, so the loop climbs base
            ' types until one declares the name. For example, OnCellMouseClick is found on
            ' DataGridView. A name that no type declares ends in an exception once the walk runs
            ' past Object.
            m = t.GetMethod(name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.DeclaredOnly)
            t = t.BaseType
        Loop
        ' The On... methods used here take a single event-args parameter, so e is passed as the
        ' only argument.
        m.Invoke(target, New Object() {e})
    End Sub

    ''' <summary>The graph toolbar's settings button, which opens (or brings up) the data window.</summary>
    Private Function OpenData() As frmGraphData
        main.ToolStripButton2Settingsgraph.PerformClick()
        ' Single fails if the button opened a second window, so calling OpenData twice checks that
        ' the same window is brought up.
        Return Application.OpenForms.OfType(Of frmGraphData)().Single()
    End Function

    ''' <summary>Opens the data window on an empty grid and types the rows in, row 0 the series names.</summary>
    Private Function DataWith(ByVal ParamArray rows()() As String) As frmGraphData
        Dim data As frmGraphData = OpenData()
        ' The columns are removed, and the insert-column button is pressed once for each name in
        ' row 0. Columns are thus made the way the form makes them, which is what gives the name
        ' Column_2 checked later.
        data.graphdataview.Columns.Clear()
        For c As Integer = 1 To rows(0).Length
            data.ToolStripButton2insertcolumn.PerformClick()
        Next
        For Each r As String() In rows
            ' Each string array becomes one row, row 0 included, so the names sit in the first
            ' grid row. A Nothing element leaves that cell empty.
            data.graphdataview.Rows.Add(r)
        Next
        Return data
    End Function

    ''' <summary>Runs a click or edit, closing any message it shows (a broken join shows one).</summary>
    Private Shared Function Run(ByVal action As Action) As List(Of Form)
        ' The list of closed forms is returned so callers can count messages: Assert.Single for
        ' one expected message, Assert.Empty for none.
        Return ModalDialogs.Closing(action)
    End Function

    Private Shared Sub Plot(ByVal data As frmGraphData)
        Run(Sub() data.ToolStripbtnplotdata.PerformClick())
    End Sub

    Private Function Ys(ByVal name As String) As Double()
        ' Ys gives the first Y value of each point, in point order. A series with no points gives
        ' an empty array.
        Return chart.Series(name).Points.Select(Function(p) p.YValues(0)).ToArray()
    End Function

    ''' <summary>The pixel of a point on the chart, found with the chart's own hit test.</summary>
    Private Function PixelOf(ByVal series As String, ByVal index As Integer) As Point
        ' Refresh lays the chart out with its current points before the hit tests. The scan visits
        ' every second pixel, row by row from the top left, and returns the first pixel that hits
        ' the point, so the point must cover a 2×2 area to be found.
        chart.Refresh()
        For y As Integer = 0 To chart.Height - 1 Step 2
            For x As Integer = 0 To chart.Width - 1 Step 2
                Dim r As HitTestResult = chart.HitTest(x, y)
                If r.ChartElementType = ChartElementType.DataPoint AndAlso r.Series.Name = series AndAlso r.PointIndex = index Then Return New Point(x, y)
            Next
        Next
        Throw New InvalidOperationException("point not on the chart")
    End Function

    ''' <summary>
    ''' Answers the file dialog the action shows with the given file, as typing its name and OK does;
    ''' closes any other modal form (a message).
    ''' </summary>
    Private Shared Function Answering(ByVal file As String, ByVal action As Action) As Boolean
        Dim answered As Boolean = False
        ModalDialogs.Handling(action, Sub(f)
                                          ' The file-name box is taken as a control whose type is
                                          ' exactly ComboBox, not a subclass, with the editable
                                          ' DropDown style. A form without such a box or without
                                          ' an accept button is treated as a message and closed.
                                          Dim box As ComboBox = AllControls(f).OfType(Of ComboBox)().FirstOrDefault(Function(c) c.GetType() Is GetType(ComboBox) AndAlso c.DropDownStyle = ComboBoxStyle.DropDown)
                                          If box Is Nothing OrElse f.AcceptButton Is Nothing Then
                                              f.Close()
                                          Else
                                              box.Text = file
                                              ' answered is set before the accept click, because
                                              ' that click closes the dialog and ends the
                                              ' handler's part in it.
                                              answered = True
                                              f.AcceptButton.PerformClick()
                                          End If
                                      End Sub)
        Return answered
    End Function

    Private Shared Function AllControls(ByVal c As Control) As IEnumerable(Of Control)
        ' The list is depth first: each child comes before its own descendants, at any depth.
        Return c.Controls.Cast(Of Control)().SelectMany(Function(k) {k}.Concat(AllControls(k)))
    End Function

    ' ---- job 1: the settings button opens the data window, filled from the chart ----

    <Fact>
    Public Sub SettingsButtonOpensOneDataWindowFilledFromTheChart()
        ' Two series with three points each fill the window with four rows: the names row plus
        ' three value rows.
        chart.Series.Add("A").Points.AddY(1) : chart.Series("A").Points.AddY(2) : chart.Series("A").Points.AddY(3)
        chart.Series.Add("B").Points.AddY(4) : chart.Series("B").Points.AddY(5) : chart.Series("B").Points.AddY(6)
        Dim grid As DataGridView = OpenData().graphdataview
        OpenData()
        ' The cells of a row are joined and split on a hidden separator, so only the columns and
        ' the row count are checked here.
        Assert.Equal({"A", "B"}, grid.Columns.Cast(Of DataGridViewColumn)().Select(Function(c) c.HeaderText).ToArray())
        Assert.Equal(4, grid.Rows.Cast(Of DataGridViewRow)().Count(Function(r) Not r.IsNewRow))
    End Sub

    ' ---- job 2: typed data is plotted; X values off and on; a text cell ----

    <Fact>
    Public Sub PlotButtonMakesEachColumnASeriesWithoutXValues()
        ' Each grid column becomes a series named by its row-0 cell, with the rows as Y values in
        ' order.
        Plot(DataWith({"A", "B"}, {"1", "4"}, {"2", "5"}, {"3", "6"}))
        Assert.Equal({1.0, 2.0, 3.0}, Ys("A"))
        Assert.Equal({4.0, 5.0, 6.0}, Ys("B"))
        Assert.True(chart.Series("A").Enabled)
    End Sub

    <Fact>
    Public Sub XValuesBoxMakesColumnZeroTheX()
        ' With X values on, column 0 gives the X of each point. The series "x" is still made but
        ' disabled, so only "y" shows.
        Dim data As frmGraphData = DataWith({"x", "y"}, {"0", "0"}, {"1", "1"}, {"2", "4"})
        data.ShowXValuesCheckBox.Checked = True
        Plot(data)
        Assert.Equal({0.0, 1.0, 4.0}, Ys("y"))
        Assert.Equal({0.0, 1.0, 2.0}, chart.Series("y").Points.Select(Function(p) p.XValue).ToArray())
        Assert.False(chart.Series("x").Enabled)
    End Sub

    <Fact>
    Public Sub RowWithEmptyFirstCellIsSkippedWithoutXValues()
        ' A row whose first cell is empty is skipped for every column, so B loses its 5 and keeps
        ' 4 and 6.
        Plot(DataWith({"A", "B"}, {"1", "4"}, {Nothing, "5"}, {"3", "6"}))
        Assert.Equal({4.0, 6.0}, Ys("B"))
    End Sub

    <Fact>
    Public Sub TextWhereANumberBelongsStopsThePlotWithAMessage()
        Dim data As frmGraphData = DataWith({"x", "y"}, {"0", "0"}, {"1", "one"}, {"2", "4"})
        data.ShowXValuesCheckBox.Checked = True
        ' "one" in row 2 stops the plot with one message. The points read before it stay, so "y"
        ' holds only its first value.
        Dim shown As List(Of Form) = ModalDialogs.Closing(Sub() data.ToolStripbtnplotdata.PerformClick())
        Assert.Single(shown)
        Assert.Equal({0.0}, Ys("y"))
    End Sub

    ' ---- job 3: editing the grid ----

    <Fact>
    Public Sub GridButtonsAddColumnsAndRowsAndTheMenuDeletesSelectedRows()
        ' A, 1 and 2 make three rows plus the grid's new-entry row, four in all. Insert row adds a
        ' fifth. After row 1 ("1") is deleted, row 1 holds "2".
        Dim data As frmGraphData = DataWith({"A"}, {"1"}, {"2"})
        data.ToolStripButton2insertcolumn.PerformClick()
        data.ToolStripButton1insertrow.PerformClick()
        Assert.Equal("Column_2", data.graphdataview.Columns(1).Name)
        Assert.Equal(5, data.graphdataview.Rows.Count)
        data.graphdataview.ClearSelection()
        data.graphdataview.Rows(1).Selected = True
        Run(Sub() data.ToolStripMenuItem1deleterow.PerformClick())
        Assert.Equal("2", CStr(data.graphdataview.Item(0, 1).Value))
    End Sub

    <Fact>
    Public Sub DeleteColumnClearsTheSeriesNamedInRowZero()
        Dim data As frmGraphData = DataWith({"A", "B"}, {"1", "4"}, {"2", "5"})
        Plot(data)
        ' A right click on cell (column 1, row 1) marks column 1 as the one the menu acts on.
        ' Deleting it removes the column and empties series B, named in that column's row 0, while
        ' A keeps both points.
        Raise(data.graphdataview, "OnCellMouseClick", New DataGridViewCellMouseEventArgs(1, 1, 0, 0, New MouseEventArgs(MouseButtons.Right, 1, 0, 0, 0)))
        Run(Sub() data.ToolStripMenuItem1deletecolumn.PerformClick())
        Assert.Equal(1, data.graphdataview.Columns.Count)
        Assert.Empty(Ys("B"))
        Assert.Equal(2, Ys("A").Length)
    End Sub

    <Fact>
    Public Sub ClearButtonEmptiesGridAndChart()
        Dim data As frmGraphData = DataWith({"A"}, {"1"})
        Plot(data)
        ' Clear removes every grid column and every chart series, not only the points.
        Run(Sub() data.ToolStripcleardata.PerformClick())
        Assert.Equal(0, data.graphdataview.Columns.Count)
        Assert.Equal(0, chart.Series.Count)
    End Sub

    ' ---- job 4: pasted or dragged text ----

    <Fact>
    Public Sub ToolbarPasteButtonPutsClipboardRowsInTheGridAndPlotsThem()
        ' Tabs split the cells and CRLF splits the rows. Row 0 holds the names A and B.
        Clipboard.SetText("A" & vbTab & "B" & vbCrLf & "1" & vbTab & "4" & vbCrLf & "2" & vbTab & "5")
        Run(Sub() main.ToolStripButton2pastegraph.PerformClick())
        Dim grid As DataGridView = Application.OpenForms.OfType(Of frmGraphData)().Single().graphdataview
        ' Rows.Count - 2 is the last data row, since the final row is the grid's new-entry row.
        Assert.Equal("5", CStr(grid.Item(1, grid.Rows.Count - 2).Value))
        Assert.Equal({4.0, 5.0}, Ys("B"))
    End Sub

    <Fact>
    Public Sub TextDroppedOnTheGridFillsRowsAndCells()
        Dim data As frmGraphData = OpenData()
        data.graphdataview.Columns.Clear()
        ' The drop carries the text under the System.String format. It has no names row, so row 1
        ' holds "2" and "5" and two columns are made to fit the two cells.
        Dim drop As New DataObject(GetType(String).FullName, "1" & vbTab & "4" & vbCrLf & "2" & vbTab & "5")
        Raise(data.graphdataview, "OnDragDrop", New DragEventArgs(drop, 0, 0, 0, DragDropEffects.Copy, DragDropEffects.Copy))
        Assert.Equal(2, data.graphdataview.Columns.Count)
        Assert.Equal("5", CStr(data.graphdataview.Item(1, 1).Value))
    End Sub

    ' ---- job 5: the series tab ----

    ''' <summary>
    ''' A change reaches the chosen series. With no series chosen, the marker size and the colour
    ''' and font links change nothing (no dialog opens); a name no series has ends in a message.
    ''' </summary>
    <Fact>
    Public Sub SeriesTabChangesReachOnlyTheChosenSeries()
        Dim data As frmGraphData = DataWith({"A"}, {"1"}, {"2"})
        Plot(data)
        data.GraphEditTabControl.SelectedTab = data.TabPagegraphsettings
        data.SeriesComboBox.Text = "A"
        ' The value change runs inside Run, so any message it raises is closed. Border width 3
        ' reaches series A.
        Run(Sub() data.NumericUpDown3.Value = 3)
        Assert.Equal(3, chart.Series("A").BorderWidth)
        data.SeriesComboBox.Text = ""
        ' A colour or font dialog that comes up is answered with its OK button.
        Dim shown As New List(Of Form)
        ModalDialogs.Handling(Sub()
                                  ' With the combo box empty, the marker-size change and all four
                                  ' link clicks find no series. No dialog comes up, and A's marker
                                  ' size stays at 5.
                                  data.SeriesMarkerSizeBox.Value = 9
                                  For Each link As LinkLabel In {data.LinkLabel1, data.LinkLabel2, data.LinkLabel3, data.LinkLabel4}
                                      Raise(link, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(link.Links(0)))
                                  Next
                              End Sub, Sub(f)
                                           shown.Add(f)
                                           AllControls(f).OfType(Of Button)().First(Function(b) b.Text = "OK").PerformClick()
                                       End Sub)
        Assert.Empty(shown)
        Assert.Equal(5, chart.Series("A").MarkerSize)
        data.SeriesComboBox.Text = "Z"
        ' "Z" names no series, so the same change ends in exactly one message.
        Assert.Single(Run(Sub() data.SeriesMarkerSizeBox.Value = 4))
    End Sub

    <Fact>
    Public Sub SeriesTabFlagsGiveOwnAreaAnd3DOnThePlot()
        Dim data As frmGraphData = DataWith({"A", "B"}, {"1", "4"})
        data.SeriesComboBox.Text = "B"
        ' The two boxes act only on the series chosen in the combo box: B gets its own chart area
        ' with 3D on, while A's area stays flat.
        data.ExtraDataCheckBox.Checked = True
        data.ShowGridCheckBox.Checked = True
        Plot(data)
        Assert.NotEqual(chart.Series("A").ChartArea, chart.Series("B").ChartArea)
        Assert.True(chart.ChartAreas(chart.Series("B").ChartArea).Area3DStyle.Enable3D)
        Assert.False(chart.ChartAreas(chart.Series("A").ChartArea).Area3DStyle.Enable3D)
    End Sub

    ' ---- job 6: titles ----

    <Fact>
    Public Sub TopTitleTextAndPickedColourReachTheChart()
        Dim data As frmGraphData = OpenData()
        ' The colour is set on the link before the text changes, so the text change carries both
        ' to the title, which is fetched by its resource name.
        data.lnktitlefontcolor.LinkColor = Color.Red
        data.TextBox2.Text = "Top"
        Dim top As Title = chart.Titles(ResourceStrings.GetString(634696907))
        Assert.Equal("Top", top.Text)
        Assert.Equal(Color.Red.ToArgb(), top.ForeColor.ToArgb())
    End Sub

    ' ---- job 7: a built-in function ----

    <Fact>
    Public Sub LinearFunctionIsPlottedFromItsCoefficients()
        Dim data As frmGraphData = OpenData()
        data.GraphEditTabControl.SelectedTab = data.OptionsTab
        ' The stand-in's text for the function "y = mx + c" is its key.
        data.boxGraphOptions.Text = ResourceStrings.caq(634696346)
        ' With m = 2, c = 1 and x from 0 to 3 in steps of 1, y = 2x + 1 gives 1, 3, 5 and 7, and
        ' the last point's X is 3.
        data.CoefficientBox1.Value = 2
        data.CoefficientBox2.Value = 1
        data.LowerLimitBox.Value = 0
        data.UpperLimitBox.Value = 3
        data.IncrementBox.Value = 1
        Run(Sub() data.ApplyButton.PerformClick())
        ' The plotted series is named after the header of column 1.
        Dim s As Series = chart.Series(data.graphdataview.Columns(1).HeaderText)
        Assert.Equal({1.0, 3.0, 5.0, 7.0}, s.Points.Select(Function(p) p.YValues(0)).ToArray())
        Assert.Equal(3.0, s.Points(3).XValue)
        ' A zero step adds no column and returns.
        data.IncrementBox.Value = 0
        Run(Sub() data.ApplyButton.PerformClick())
        ' Still two columns: the zero-step apply added none.
        Assert.Equal(2, data.graphdataview.Columns.Count)
        ' The first function, y = |a*x^n - c|, shows a box for each of its three coefficients.
        data.boxGraphOptions.Text = ResourceStrings.caq(634696645)
        ' The selection-changed handler is raised explicitly, so the form lays out the boxes for
        ' the newly chosen function.
        Raise(data.boxGraphOptions, "OnSelectedIndexChanged", EventArgs.Empty)
        Assert.True(data.CoefficientBox3.Visible)
    End Sub

    ' ---- job 8: the series menu ----

    ''' <summary>Rests the mouse on the tools menu's series item, then on the entry of series name.</summary>
    Private Function SeriesEntry(ByVal name As String) As ToolStripMenuItem
        ' The entry is looked up only after the hover is raised, so the series item's submenu must
        ' hold the entries by then.
        Raise(main.HoverMenuItemD, "OnMouseHover", EventArgs.Empty)
        Dim entry As ToolStripMenuItem = main.HoverMenuItemD.DropDownItems.OfType(Of ToolStripMenuItem)().First(Function(i) i.Text = name)
        Raise(entry, "OnMouseHover", EventArgs.Empty)
        Return entry
    End Function

    <Fact>
    Public Sub SeriesMenuSetsChartTypeAndLegend()
        Plot(DataWith({"A", "B"}, {"1", "4"}, {"2", "5"}))
        Dim entry As ToolStripMenuItem = SeriesEntry("A")
        ' Item 0 of a series entry is the chart-type submenu, and item 2 toggles the legend. B
        ' keeps the Column type, which shows the change reached only A.
        Dim types As ToolStripMenuItem = CType(entry.DropDownItems(0), ToolStripMenuItem)
        Raise(types, "OnMouseHover", EventArgs.Empty)
        Run(Sub() types.DropDownItems.Cast(Of ToolStripItem)().First(Function(i) i.Text = "Linha").PerformClick())
        Run(Sub() entry.DropDownItems(2).PerformClick())
        Assert.Equal(SeriesChartType.Line, chart.Series("A").ChartType)
        Assert.False(chart.Series("A").IsVisibleInLegend)
        Assert.Equal(SeriesChartType.Column, chart.Series("B").ChartType)
    End Sub

    <Fact>
    Public Sub SeriesBorderMenuSetsTheDashStyle()
        Plot(DataWith({"A"}, {"1"}, {"2"}))
        ' Item 3 of the entry is the border submenu, and its first item sets the Dash style.
        Dim border As ToolStripMenuItem = CType(SeriesEntry("A").DropDownItems(3), ToolStripMenuItem)
        Raise(border, "OnMouseHover", EventArgs.Empty)
        Run(Sub() border.DropDownItems(0).PerformClick())
        Assert.Equal(ChartDashStyle.Dash, chart.Series("A").BorderDashStyle)
    End Sub

    ' ---- job 9: a clicked point ----

    <Fact>
    Public Sub ClickedPointOpensThePointWindowWhichWritesBackToThatPoint()
        Plot(DataWith({"A", "B"}, {"1", "4"}, {"2", "5"}, {"3", "6"}))
        ' Point 1 of A has the value 2. The pixel found by the hit test serves as the click
        ' position.
        Dim p As Point = PixelOf("A", 1)
        Raise(chart, "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, p.X, p.Y, 0))
        Dim pointWindow As frmgraphdisplay = Application.OpenForms.OfType(Of frmgraphdisplay)().Single()
        Assert.Equal("2", pointWindow.YValueTextBox.Text)
        pointWindow.YValueTextBox.Text = "9"
        ' Apply writes 9 back into point 1 of A only, leaving A's other points and all of B as
        ' they were.
        Run(Sub() pointWindow.ApplyGraphButton.PerformClick())
        Assert.Equal({1.0, 9.0, 3.0}, Ys("A"))
        Assert.Equal({4.0, 5.0, 6.0}, Ys("B"))
    End Sub

    <Fact>
    Public Sub HoverOverAPointGivesItsTooltip()
        Plot(DataWith({"A"}, {"1"}, {"2"}))
        Dim text As String = Nothing
        ' The handler reads the text set by the chart's own tooltip handling. It is removed in the
        ' Finally so that it does not stay on the shared chart.
        Dim read As EventHandler(Of ToolTipEventArgs) = Sub(s, e) text = e.Text
        AddHandler chart.GetToolTipText, read
        Try
            Dim p As Point = PixelOf("A", 1)
            Raise(chart, "OnMouseMove", New MouseEventArgs(MouseButtons.None, 0, p.X, p.Y, 0))
        Finally
            RemoveHandler chart.GetToolTipText, read
        End Try
        Assert.Contains("Sensor_1" & ResourceStrings.caq(634776606) & "A", text)
        Assert.Contains(ResourceStrings.caq(634776813) & "2", text)
    End Sub

    ' ---- job 10: the toolbar and the tree's graph commands ----

    <Fact>
    Public Sub SavedChartComesBackAfterNewThroughOpen()
        Plot(DataWith({"A", "B"}, {"1", "4"}, {"2", "5"}))
        chart.Series("A").BorderWidth = 3
        chart.Series("A").MarkerSize = 7
        chart.Series("A").BorderDashStyle = ChartDashStyle.Dash
        ' The file is deleted first, so the Exists check proves this save wrote it. It is deleted
        ' again at the end.
        Dim file As String = Path.Combine(Application.StartupPath, "proSimGraphs", "My Charts", "ChartsTests.txt")
        IO.File.Delete(file)
        Assert.True(Answering(file, Sub() main.ToolStripButton3savegraph.PerformClick()), "save dialog answered")
        Assert.True(IO.File.Exists(file), "file written")
        ' DoEvents lets the messages left after the save dialog run before New graph is pressed.
        Application.DoEvents()
        main.ToolStripButton2newgraph.PerformClick()
        Assert.Equal(0, chart.Series.Count)
        Assert.Empty(Application.OpenForms.OfType(Of frmGraphData)())
        Assert.True(Answering(file, Sub() main.ToolStripButton2opengraph.PerformClick()), "open dialog answered")
        Assert.Equal({1.0, 2.0}, Ys("A"))
        Assert.Equal({4.0, 5.0}, Ys("B"))
        Assert.Equal(3, chart.Series("A").BorderWidth)
        Assert.Equal(7, chart.Series("A").MarkerSize)
        Assert.Equal(ChartDashStyle.Dash, chart.Series("A").BorderDashStyle)
        ' Series B never had a colour set, and it comes back with an empty colour rather than a
        ' picked one. Only one chart area is restored.
        Assert.True(chart.Series("B").Color.IsEmpty)
        Assert.Equal(1, chart.ChartAreas.Count)
        IO.File.Delete(file)
    End Sub

    <Fact>
    Public Sub CopyButtonSavesTheChartAsTheImageTypeNamed()
        Plot(DataWith({"A"}, {"1"}, {"2"}))
        ' The "N" format gives a unique name of 32 hex digits with no dashes. The .png extension
        ' names the image type, which the test reads back from the file's raw format.
        Dim file As String = Path.Combine(Path.GetTempPath(), "ChartsTests-" & Guid.NewGuid().ToString("N") & ".png")
        Assert.True(Answering(file, Sub() main.ToolStripButton2copygraph.PerformClick()))
        Using picture As Image = Image.FromFile(file)
            Assert.Equal(Imaging.ImageFormat.Png.Guid, picture.RawFormat.Guid)
            Assert.Equal(chart.Width, picture.Width)
        End Using
        IO.File.Delete(file)
    End Sub

    <Fact>
    Public Sub ChartContextMenuReachesTheToolbarHandlers()
        ' The context-menu item keyed settingsgraph opens exactly one data window, just as the
        ' toolbar button does.
        main.GraphChart.ContextMenuStrip.Items("settingsgraph").PerformClick()
        Assert.Single(Application.OpenForms.OfType(Of frmGraphData)())
    End Sub

    <Fact>
    Public Sub PrintPreviewButtonPreviewsTheChart()
        ' The first form shown is the preview. The messages that follow it are closed by Run.
        Dim shown As List(Of Form) = Run(Sub() main.ToolStripButton1graphprintpreview.PerformClick())
        ' Without an installed printer the preview is followed by the handler's "Error" message.
        Assert.IsAssignableFrom(Of PrintPreviewDialog)(shown.First())
    End Sub

    <Fact>
    Public Sub TreeGraphCommandsReachTheToolbarHandlers()
        ' The tree view is passed as the sender. "Graph Settings" opens the data window, and
        ' "Graph New" empties the chart and closes that window.
        FormulaSolver.DispatchGraphToolButton("Graph Settings", main.treeView1, EventArgs.Empty)
        Assert.Single(Application.OpenForms.OfType(Of frmGraphData)())
        chart.Series.Add("A")
        FormulaSolver.DispatchGraphToolButton("Graph New", main.treeView1, EventArgs.Empty)
        Assert.Equal(0, chart.Series.Count)
        Assert.Empty(Application.OpenForms.OfType(Of frmGraphData)())
    End Sub
End Class
