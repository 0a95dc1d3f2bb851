''' <summary>
''' Lets the user restyle the series of MainForm's GraphChart through nested drop-down menus.
''' BuildSeriesMenu fills HoverMenuItemD with one item per series. Hovering a series item stores its
''' caption in SelectedSeriesName and builds a six-entry settings submenu. Hovering or clicking
''' those entries builds further submenus, and clicking a leaf changes one property of the series
''' named by SelectedSeriesName. Every leaf handler reads only the clicked caption and that shared
''' name, and the captions double as the Select Case keys, so a caption and its Case string must
''' change together.
''' </summary>
Module ChartMenuHandlers
    ''' <summary>
    ''' Key into GraphChart.Series that every leaf handler uses. OnSeriesMenuHover overwrites it
    ''' with the hovered item's caption. Until then it holds this default, so any lookup before the
    ''' first hover targets a series named 'Série 1', and the Series indexer throws if no series has
    ''' that name.
    ''' </summary>
    Public SelectedSeriesName As String = "Série 1"
    Public FirstDoubleValue As Double = 0.0R
    Public SecondDoubleValue As Double = 0.0R
    Public CurrentLabel As String = String.Empty
    Public ZeroValueText As String = 0
    Public ExtraText As String = String.Empty
    Public chrtre As String = String.Empty


    Public Sub BindChartTypeMenuItems()

        Dim index As Integer = 0
        ' Empties HoverMenuItemD, the same drop-down BuildSeriesMenu refills with series names, so
        ' calling this method discards the series items and any submenus already built under them.
        MainForm.DefInstance.HoverMenuItemD.DropDownItems.Clear()
        For index = 0 To MainForm.DefInstance.HoverMenuItemD.DropDownItems.Count - 1
            AddHandler MainForm.DefInstance.HoverMenuItemD.DropDownItems.Item(index).Click, AddressOf OnChartTypeClicked
        Next
    End Sub


    ''' <summary>
    ''' Click handler for the leaves built by OnChartTypeMenuHover. It maps the clicked caption to a
    ''' SeriesChartType and assigns it to the series named by SelectedSeriesName. Example: hover
    ''' 'Série 1', hover 'Tipo de gráfico', click 'Linha'; chartTypeName is 'Linha', that Case
    ''' matches, and Series('Série 1').ChartType becomes Line. A caption that matches no Case leaves
    ''' the series as it was.
    ''' </summary>
    Public Sub OnChartTypeClicked(ByVal sender As Object, ByVal e As EventArgs)
        Try
            ' sender is typed Object, so .Text is resolved by late binding at run time. If the
            ' sender has no Text member, the exception is caught by the outer Try at the end of
            ' the method.
            Dim chartTypeName As String = sender.Text.ToString

            ' The Case strings must equal the captions added in OnChartTypeMenuHover, including
            ' the Portuguese ones ('Área', 'Barras', 'Bolha', 'Coluna', 'Linha', 'Ponto') that
            ' stand for English enum members.
            Select Case chartTypeName

                Case Is = "Área"
                    ' Each Case has its own Try, so whatever the Series lookup or the ChartType
                    ' setter throws is passed to ReportError instead of leaving the handler.
                    Try
                        MainForm.DefInstance.GraphChart.Series(SelectedSeriesName).ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Area
                    Catch ex As Exception
                        MediaPlayerUtils.ReportError(ex.Message, "#sw_activex#")
                    End Try
                ' 'Barras' maps to Bar, which the chart draws as horizontal bars, while 'Coluna'
                ' further down maps to Column, the vertical form.
                Case Is = "Barras"
                    Try
                        MainForm.DefInstance.GraphChart.Series(SelectedSeriesName).ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Bar
                    Catch ex As Exception
                        MediaPlayerUtils.ReportError(ex.Message, "#sw_activex#")
                    End Try
                Case Is = "Boxplot"
                    Try
                        MainForm.DefInstance.GraphChart.Series(SelectedSeriesName).ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.BoxPlot
                    Catch ex As Exception
                        MediaPlayerUtils.ReportError(ex.Message, "#sw_activex#")
                    End Try
                Case Is = "Bolha"
                    Try
                        MainForm.DefInstance.GraphChart.Series(SelectedSeriesName).ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Bubble
                    Catch ex As Exception
                        MediaPlayerUtils.ReportError(ex.Message, "#sw_activex#")
                    End Try
                ' Candlestick, like Stock further down, draws each point from four Y values (high,
                ' low, open, close), so it only renders as intended on a series whose points carry
                ' that many values.
                Case Is = "Candlestick"
                    Try
                        MainForm.DefInstance.GraphChart.Series(SelectedSeriesName).ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Candlestick
                    Catch ex As Exception
                        MediaPlayerUtils.ReportError(ex.Message, "#sw_activex#")
                    End Try
                Case Is = "Coluna"
                    Try
                        MainForm.DefInstance.GraphChart.Series(SelectedSeriesName).ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Column
                    Catch ex As Exception
                        MediaPlayerUtils.ReportError(ex.Message, "#sw_activex#")
                    End Try
                Case Is = "Doughnut"
                    Try
                        MainForm.DefInstance.GraphChart.Series(SelectedSeriesName).ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Doughnut
                    Catch ex As Exception
                        MediaPlayerUtils.ReportError(ex.Message, "#sw_activex#")
                    End Try
                Case Is = "ErrorBar"
                    Try
                        MainForm.DefInstance.GraphChart.Series(SelectedSeriesName).ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.ErrorBar
                    Catch ex As Exception
                        MediaPlayerUtils.ReportError(ex.Message, "#sw_activex#")
                    End Try
                Case Is = "FastLine"
                    Try
                        MainForm.DefInstance.GraphChart.Series(SelectedSeriesName).ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.FastLine
                    Catch ex As Exception
                        MediaPlayerUtils.ReportError(ex.Message, "#sw_activex#")
                    End Try
                Case Is = "FastPoint"
                    Try
                        MainForm.DefInstance.GraphChart.Series(SelectedSeriesName).ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.FastPoint
                    Catch ex As Exception
                        MediaPlayerUtils.ReportError(ex.Message, "#sw_activex#")
                    End Try
                Case Is = "Funnel"
                    Try
                        MainForm.DefInstance.GraphChart.Series(SelectedSeriesName).ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Funnel
                    Catch ex As Exception
                        MediaPlayerUtils.ReportError(ex.Message, "#sw_activex#")
                    End Try
                Case Is = "Kagi"
                    Try
                        MainForm.DefInstance.GraphChart.Series(SelectedSeriesName).ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Kagi
                    Catch ex As Exception
                        MediaPlayerUtils.ReportError(ex.Message, "#sw_activex#")
                    End Try
                Case Is = "Linha"
                    Try
                        MainForm.DefInstance.GraphChart.Series(SelectedSeriesName).ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
                    Catch ex As Exception
                        MediaPlayerUtils.ReportError(ex.Message, "#sw_activex#")
                    End Try
                Case Is = "Pie"
                    Try
                        MainForm.DefInstance.GraphChart.Series(SelectedSeriesName).ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Pie
                    Catch ex As Exception
                        MediaPlayerUtils.ReportError(ex.Message, "#sw_activex#")
                    End Try
                Case Is = "Ponto"
                    Try
                        MainForm.DefInstance.GraphChart.Series(SelectedSeriesName).ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Point
                    Catch ex As Exception
                        MediaPlayerUtils.ReportError(ex.Message, "#sw_activex#")
                    End Try
                Case Is = "Polar"
                    Try
                        MainForm.DefInstance.GraphChart.Series(SelectedSeriesName).ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Polar
                    Catch ex As Exception
                        MediaPlayerUtils.ReportError(ex.Message, "#sw_activex#")
                    End Try
                Case Is = "Pyramid"
                    Try
                        MainForm.DefInstance.GraphChart.Series(SelectedSeriesName).ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Pyramid
                    Catch ex As Exception
                        MediaPlayerUtils.ReportError(ex.Message, "#sw_activex#")
                    End Try
                Case Is = "Radar"
                    Try
                        MainForm.DefInstance.GraphChart.Series(SelectedSeriesName).ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Radar
                    Catch ex As Exception
                        MediaPlayerUtils.ReportError(ex.Message, "#sw_activex#")
                    End Try
                Case Is = "RangeColumn"
                    Try
                        MainForm.DefInstance.GraphChart.Series(SelectedSeriesName).ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.RangeColumn
                    Catch ex As Exception
                        MediaPlayerUtils.ReportError(ex.Message, "#sw_activex#")
                    End Try
                Case Is = "RangeBar"
                    Try
                        MainForm.DefInstance.GraphChart.Series(SelectedSeriesName).ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.RangeBar
                    Catch ex As Exception
                        MediaPlayerUtils.ReportError(ex.Message, "#sw_activex#")
                    End Try
                Case Is = "Renko"
                    Try
                        MainForm.DefInstance.GraphChart.Series(SelectedSeriesName).ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Renko
                    Catch ex As Exception
                        MediaPlayerUtils.ReportError(ex.Message, "#sw_activex#")
                    End Try
                Case Is = "Spline"
                    Try
                        MainForm.DefInstance.GraphChart.Series(SelectedSeriesName).ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Spline
                    Catch ex As Exception
                        MediaPlayerUtils.ReportError(ex.Message, "#sw_activex#")
                    End Try
                Case Is = "SplineArea"
                    Try
                        MainForm.DefInstance.GraphChart.Series(SelectedSeriesName).ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.SplineArea
                    Catch ex As Exception
                        MediaPlayerUtils.ReportError(ex.Message, "#sw_activex#")
                    End Try
                ' The stacked types pile this series on the other series of the same stacked type
                ' in its chart area, so the result depends on those series as well. StackedArea100
                ' scales each X position to the percentage of their total.
                Case Is = "StackedBar"
                    Try
                        MainForm.DefInstance.GraphChart.Series(SelectedSeriesName).ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.StackedBar
                    Catch ex As Exception
                        MediaPlayerUtils.ReportError(ex.Message, "#sw_activex#")
                    End Try
                Case Is = "StackedArea"
                    Try
                        MainForm.DefInstance.GraphChart.Series(SelectedSeriesName).ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.StackedArea
                    Catch ex As Exception
                        MediaPlayerUtils.ReportError(ex.Message, "#sw_activex#")
                    End Try
                Case Is = "StackedArea100"
                    Try
                        MainForm.DefInstance.GraphChart.Series(SelectedSeriesName).ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.StackedArea100
                    Catch ex As Exception
                        MediaPlayerUtils.ReportError(ex.Message, "#sw_activex#")
                    End Try
                Case Is = "StackedColumn"
                    Try
                        MainForm.DefInstance.GraphChart.Series(SelectedSeriesName).ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.StackedColumn
                    Catch ex As Exception
                        MediaPlayerUtils.ReportError(ex.Message, "#sw_activex#")
                    End Try
                Case Is = "StepLine"
                    Try
                        MainForm.DefInstance.GraphChart.Series(SelectedSeriesName).ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.StepLine
                    Catch ex As Exception
                        MediaPlayerUtils.ReportError(ex.Message, "#sw_activex#")
                    End Try
                Case Is = "Stock"
                    Try
                        MainForm.DefInstance.GraphChart.Series(SelectedSeriesName).ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Stock
                    Catch ex As Exception
                        MediaPlayerUtils.ReportError(ex.Message, "#sw_activex#")
                    End Try
                Case Is = "ThreeLineBreak"
                    Try
                        MainForm.DefInstance.GraphChart.Series(SelectedSeriesName).ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.ThreeLineBreak
                    Catch ex As Exception
                        MediaPlayerUtils.ReportError(ex.Message, "#sw_activex#")
                    End Try

            End Select
        Catch ex As Exception
            ' Catches failures outside the per-case Try blocks, chiefly the late-bound read of
            ' sender.Text. It reports them through MediaPlayerUtils.ReportError with the same tag
            ' the inner blocks use.
            MediaPlayerUtils.ReportError(ex.Message, "#sw_activex#")
        End Try
    End Sub


    ''' <summary>
    ''' Click handler for the leaves built by OnHatchMenuHover. Each caption is the name of a
    ''' ChartHatchStyle member, and the matching Case sets BackHatchStyle on the series named by
    ''' SelectedSeriesName. There are 55 Cases, one for each caption OnHatchMenuHover adds, in the
    ''' same order. Exceptions from the Series lookup or the setter are not caught in this method.
    ''' </summary>
    Public Sub OnBackHatchStyleClicked(ByVal sender As Object, ByVal e As EventArgs)
        ' Late-bound read, as in OnChartTypeClicked; a sender without a Text member raises an
        ' exception here.
        Dim hatchName As String = sender.Text.ToString

        Select Case hatchName

            Case Is = "BackwardDiagonal"
                MainForm.DefInstance.GraphChart.Series(SelectedSeriesName).BackHatchStyle = System.Windows.Forms.DataVisualization.Charting.ChartHatchStyle.BackwardDiagonal
            Case Is = "Cross"
                MainForm.DefInstance.GraphChart.Series(SelectedSeriesName).BackHatchStyle = System.Windows.Forms.DataVisualization.Charting.ChartHatchStyle.Cross
            Case Is = "DarkDownwardDiagonal"
                MainForm.DefInstance.GraphChart.Series(SelectedSeriesName).BackHatchStyle = System.Windows.Forms.DataVisualization.Charting.ChartHatchStyle.DarkDownwardDiagonal
            Case Is = "DarkHorizontal"
                MainForm.DefInstance.GraphChart.Series(SelectedSeriesName).BackHatchStyle = System.Windows.Forms.DataVisualization.Charting.ChartHatchStyle.DarkHorizontal
            Case Is = "DarkUpwardDiagonal"
                MainForm.DefInstance.GraphChart.Series(SelectedSeriesName).BackHatchStyle = System.Windows.Forms.DataVisualization.Charting.ChartHatchStyle.DarkUpwardDiagonal
            Case Is = "DarkVertical"
                MainForm.DefInstance.GraphChart.Series(SelectedSeriesName).BackHatchStyle = System.Windows.Forms.DataVisualization.Charting.ChartHatchStyle.DarkVertical
            Case Is = "DashedDownwardDiagonal"
                MainForm.DefInstance.GraphChart.Series(SelectedSeriesName).BackHatchStyle = System.Windows.Forms.DataVisualization.Charting.ChartHatchStyle.DashedDownwardDiagonal
            Case Is = "DashedHorizontal"
                MainForm.DefInstance.GraphChart.Series(SelectedSeriesName).BackHatchStyle = System.Windows.Forms.DataVisualization.Charting.ChartHatchStyle.DashedHorizontal
            Case Is = "DashedUpwardDiagonal"
                MainForm.DefInstance.GraphChart.Series(SelectedSeriesName).BackHatchStyle = System.Windows.Forms.DataVisualization.Charting.ChartHatchStyle.DashedUpwardDiagonal
            Case Is = "DashedVertical"
                MainForm.DefInstance.GraphChart.Series(SelectedSeriesName).BackHatchStyle = System.Windows.Forms.DataVisualization.Charting.ChartHatchStyle.DashedVertical
            Case Is = "DiagonalBrick"
                MainForm.DefInstance.GraphChart.Series(SelectedSeriesName).BackHatchStyle = System.Windows.Forms.DataVisualization.Charting.ChartHatchStyle.DiagonalBrick
            Case Is = "DiagonalCross"
                MainForm.DefInstance.GraphChart.Series(SelectedSeriesName).BackHatchStyle = System.Windows.Forms.DataVisualization.Charting.ChartHatchStyle.DiagonalCross
            Case Is = "Divot"
                MainForm.DefInstance.GraphChart.Series(SelectedSeriesName).BackHatchStyle = System.Windows.Forms.DataVisualization.Charting.ChartHatchStyle.Divot
            Case Is = "DottedDiamond"
                MainForm.DefInstance.GraphChart.Series(SelectedSeriesName).BackHatchStyle = System.Windows.Forms.DataVisualization.Charting.ChartHatchStyle.DottedDiamond
            Case Is = "DottedGrid"
                MainForm.DefInstance.GraphChart.Series(SelectedSeriesName).BackHatchStyle = System.Windows.Forms.DataVisualization.Charting.ChartHatchStyle.DottedGrid
            Case Is = "ForwardDiagonal"
                MainForm.DefInstance.GraphChart.Series(SelectedSeriesName).BackHatchStyle = System.Windows.Forms.DataVisualization.Charting.ChartHatchStyle.ForwardDiagonal
            Case Is = "Horizontal"
                MainForm.DefInstance.GraphChart.Series(SelectedSeriesName).BackHatchStyle = System.Windows.Forms.DataVisualization.Charting.ChartHatchStyle.Horizontal
            Case Is = "HorizontalBrick"
                MainForm.DefInstance.GraphChart.Series(SelectedSeriesName).BackHatchStyle = System.Windows.Forms.DataVisualization.Charting.ChartHatchStyle.HorizontalBrick
            Case Is = "LargeCheckerBoard"
                MainForm.DefInstance.GraphChart.Series(SelectedSeriesName).BackHatchStyle = System.Windows.Forms.DataVisualization.Charting.ChartHatchStyle.LargeCheckerBoard
            Case Is = "LargeConfetti"
                MainForm.DefInstance.GraphChart.Series(SelectedSeriesName).BackHatchStyle = System.Windows.Forms.DataVisualization.Charting.ChartHatchStyle.LargeConfetti
            Case Is = "LargeGrid"
                MainForm.DefInstance.GraphChart.Series(SelectedSeriesName).BackHatchStyle = System.Windows.Forms.DataVisualization.Charting.ChartHatchStyle.LargeGrid
            Case Is = "LightDownwardDiagonal"
                MainForm.DefInstance.GraphChart.Series(SelectedSeriesName).BackHatchStyle = System.Windows.Forms.DataVisualization.Charting.ChartHatchStyle.LightDownwardDiagonal
            Case Is = "LightHorizontal"
                MainForm.DefInstance.GraphChart.Series(SelectedSeriesName).BackHatchStyle = System.Windows.Forms.DataVisualization.Charting.ChartHatchStyle.LightHorizontal
            Case Is = "LightUpwardDiagonal"
                MainForm.DefInstance.GraphChart.Series(SelectedSeriesName).BackHatchStyle = System.Windows.Forms.DataVisualization.Charting.ChartHatchStyle.LightUpwardDiagonal
            Case Is = "LightVertical"
                MainForm.DefInstance.GraphChart.Series(SelectedSeriesName).BackHatchStyle = System.Windows.Forms.DataVisualization.Charting.ChartHatchStyle.LightVertical
            Case Is = "NarrowHorizontal"
                MainForm.DefInstance.GraphChart.Series(SelectedSeriesName).BackHatchStyle = System.Windows.Forms.DataVisualization.Charting.ChartHatchStyle.NarrowHorizontal
            Case Is = "NarrowVertical"
                MainForm.DefInstance.GraphChart.Series(SelectedSeriesName).BackHatchStyle = System.Windows.Forms.DataVisualization.Charting.ChartHatchStyle.NarrowVertical
            ' ChartHatchStyle.None removes the hatch, so the series back color fills without a
            ' pattern again.
            Case Is = "None"
                MainForm.DefInstance.GraphChart.Series(SelectedSeriesName).BackHatchStyle = System.Windows.Forms.DataVisualization.Charting.ChartHatchStyle.None
            Case Is = "OutlinedDiamond"
                MainForm.DefInstance.GraphChart.Series(SelectedSeriesName).BackHatchStyle = System.Windows.Forms.DataVisualization.Charting.ChartHatchStyle.OutlinedDiamond
            Case Is = "Percent05"
                ' The PercentNN styles are dot fills that grow denser from Percent05 to Percent90.
                MainForm.DefInstance.GraphChart.Series(SelectedSeriesName).BackHatchStyle = System.Windows.Forms.DataVisualization.Charting.ChartHatchStyle.Percent05
            Case Is = "Percent10"
                MainForm.DefInstance.GraphChart.Series(SelectedSeriesName).BackHatchStyle = System.Windows.Forms.DataVisualization.Charting.ChartHatchStyle.Percent10
            Case Is = "Percent20"
                MainForm.DefInstance.GraphChart.Series(SelectedSeriesName).BackHatchStyle = System.Windows.Forms.DataVisualization.Charting.ChartHatchStyle.Percent20
            Case Is = "Percent25"
                MainForm.DefInstance.GraphChart.Series(SelectedSeriesName).BackHatchStyle = System.Windows.Forms.DataVisualization.Charting.ChartHatchStyle.Percent25
            Case Is = "Percent30"
                MainForm.DefInstance.GraphChart.Series(SelectedSeriesName).BackHatchStyle = System.Windows.Forms.DataVisualization.Charting.ChartHatchStyle.Percent30
            Case Is = "Percent40"
                MainForm.DefInstance.GraphChart.Series(SelectedSeriesName).BackHatchStyle = System.Windows.Forms.DataVisualization.Charting.ChartHatchStyle.Percent40
            Case Is = "Percent50"
                MainForm.DefInstance.GraphChart.Series(SelectedSeriesName).BackHatchStyle = System.Windows.Forms.DataVisualization.Charting.ChartHatchStyle.Percent50
            Case Is = "Percent60"
                MainForm.DefInstance.GraphChart.Series(SelectedSeriesName).BackHatchStyle = System.Windows.Forms.DataVisualization.Charting.ChartHatchStyle.Percent60
            Case Is = "Percent70"
                MainForm.DefInstance.GraphChart.Series(SelectedSeriesName).BackHatchStyle = System.Windows.Forms.DataVisualization.Charting.ChartHatchStyle.Percent70
            Case Is = "Percent75"
                MainForm.DefInstance.GraphChart.Series(SelectedSeriesName).BackHatchStyle = System.Windows.Forms.DataVisualization.Charting.ChartHatchStyle.Percent75
            Case Is = "Percent80"
                MainForm.DefInstance.GraphChart.Series(SelectedSeriesName).BackHatchStyle = System.Windows.Forms.DataVisualization.Charting.ChartHatchStyle.Percent80
            Case Is = "Percent90"
                MainForm.DefInstance.GraphChart.Series(SelectedSeriesName).BackHatchStyle = System.Windows.Forms.DataVisualization.Charting.ChartHatchStyle.Percent90
            Case Is = "Plaid"
                MainForm.DefInstance.GraphChart.Series(SelectedSeriesName).BackHatchStyle = System.Windows.Forms.DataVisualization.Charting.ChartHatchStyle.Plaid
            Case Is = "Shingle"
                MainForm.DefInstance.GraphChart.Series(SelectedSeriesName).BackHatchStyle = System.Windows.Forms.DataVisualization.Charting.ChartHatchStyle.Shingle
            Case Is = "SmallCheckerBoard"
                MainForm.DefInstance.GraphChart.Series(SelectedSeriesName).BackHatchStyle = System.Windows.Forms.DataVisualization.Charting.ChartHatchStyle.SmallCheckerBoard
            Case Is = "SmallConfetti"
                MainForm.DefInstance.GraphChart.Series(SelectedSeriesName).BackHatchStyle = System.Windows.Forms.DataVisualization.Charting.ChartHatchStyle.SmallConfetti
            Case Is = "SmallGrid"
                MainForm.DefInstance.GraphChart.Series(SelectedSeriesName).BackHatchStyle = System.Windows.Forms.DataVisualization.Charting.ChartHatchStyle.SmallGrid
            Case Is = "SolidDiamond"
                MainForm.DefInstance.GraphChart.Series(SelectedSeriesName).BackHatchStyle = System.Windows.Forms.DataVisualization.Charting.ChartHatchStyle.SolidDiamond
            Case Is = "Sphere"
                MainForm.DefInstance.GraphChart.Series(SelectedSeriesName).BackHatchStyle = System.Windows.Forms.DataVisualization.Charting.ChartHatchStyle.Sphere
            Case Is = "Trellis"
                MainForm.DefInstance.GraphChart.Series(SelectedSeriesName).BackHatchStyle = System.Windows.Forms.DataVisualization.Charting.ChartHatchStyle.Trellis
            Case Is = "Vertical"
                MainForm.DefInstance.GraphChart.Series(SelectedSeriesName).BackHatchStyle = System.Windows.Forms.DataVisualization.Charting.ChartHatchStyle.Vertical
            Case Is = "Wave"
                MainForm.DefInstance.GraphChart.Series(SelectedSeriesName).BackHatchStyle = System.Windows.Forms.DataVisualization.Charting.ChartHatchStyle.Wave
            Case Is = "Weave"
                MainForm.DefInstance.GraphChart.Series(SelectedSeriesName).BackHatchStyle = System.Windows.Forms.DataVisualization.Charting.ChartHatchStyle.Weave
            Case Is = "WideDownwardDiagonal"
                MainForm.DefInstance.GraphChart.Series(SelectedSeriesName).BackHatchStyle = System.Windows.Forms.DataVisualization.Charting.ChartHatchStyle.WideDownwardDiagonal
            Case Is = "WideUpwardDiagonal"
                MainForm.DefInstance.GraphChart.Series(SelectedSeriesName).BackHatchStyle = System.Windows.Forms.DataVisualization.Charting.ChartHatchStyle.WideUpwardDiagonal
            Case Is = "ZigZag"
                MainForm.DefInstance.GraphChart.Series(SelectedSeriesName).BackHatchStyle = System.Windows.Forms.DataVisualization.Charting.ChartHatchStyle.ZigZag


        End Select


    End Sub

    ''' <summary>
    ''' Rebuilds HoverMenuItemD with one item per series, in GraphChart.Series order, captioned with
    ''' the series name, and hooks OnSeriesMenuHover to each item. The new items have no drop-down
    ''' items yet, so the first hover on each builds its settings submenu. Example: with series
    ''' 'Série 1' and 'Série 2', the menu gets two items, and hovering the second sets
    ''' SelectedSeriesName to 'Série 2'. Call it again after series are added, removed or renamed,
    ''' because the captions are the lookup keys.
    ''' </summary>
    Public Sub BuildSeriesMenu()

        Dim seriesIndex As Integer = 0
        Dim itemIndex As Integer = 0
        ' Clearing first keeps a second call from listing each series twice, and it drops the
        ' submenus that were built for the old items.
        MainForm.DefInstance.HoverMenuItemD.DropDownItems.Clear()
        For seriesIndex = 0 To MainForm.DefInstance.GraphChart.Series.Count - 1

            MainForm.DefInstance.HoverMenuItemD.DropDownItems.Add(MainForm.DefInstance.GraphChart.Series(seriesIndex).Name.ToString)

        Next
        ' A separate pass over the menu; at this point it holds only the series items just added,
        ' so each item gets one MouseHover handler.
        For itemIndex = 0 To MainForm.DefInstance.HoverMenuItemD.DropDownItems.Count - 1
            AddHandler MainForm.DefInstance.HoverMenuItemD.DropDownItems.Item(itemIndex).MouseHover, AddressOf OnSeriesMenuHover
        Next
    End Sub



    ''' <summary>
    ''' MouseHover handler for a series item. On every hover it records the item's caption as
    ''' SelectedSeriesName, and on the first hover only it builds the six-entry settings submenu.
    ''' The leaf handlers read SelectedSeriesName later, so the series they change is the one whose
    ''' item was hovered last.
    ''' </summary>
    Public Sub OnSeriesMenuHover(ByVal sender As Object, ByVal e As EventArgs)


        Dim menuItem As New ToolStripMenuItem
        ' Assigning sender converts it from Object; the conversion throws InvalidCastException if
        ' the sender is not a ToolStripMenuItem.
        menuItem = sender
        ' This runs before the HasDropDownItems test, so returning to a series item whose submenu
        ' already exists still switches the target series.
        SelectedSeriesName = menuItem.Text.ToString

        ' An item that already has its submenu is left alone, so the six entries and their
        ' handlers are attached once per series item instead of on every hover.
        If menuItem.HasDropDownItems = True Then

        Else
            menuItem.DropDownItems.Clear()

            ' The wiring below uses positions 0 to 5, so these Add calls must keep this order;
            ' inserting or moving an entry would hook the wrong handler to it.
            menuItem.DropDownItems.Add("Tipo de gráfico")
            menuItem.DropDownItems.Add("Cor")
            menuItem.DropDownItems.Add("Ocultar de Legenda")
            menuItem.DropDownItems.Add("Borda")
            ' The caption at position 4 comes from ResourceStrings.caq; that entry opens the
            ' palette submenu.
            menuItem.DropDownItems.Add(ResourceStrings.caq(634906666))
            menuItem.DropDownItems.Add("Listagem de Séries")


            ' Entries 0, 1, 3 and 4 build their submenus on hover, while entries 2 and 5 act
            ' directly on Click. Entry 1 ('Cor') is wired to the hatch-style list, and entry 5
            ' ('Listagem de Séries') is wired to the Enabled toggle.
            AddHandler menuItem.DropDownItems.Item(0).MouseHover, AddressOf OnChartTypeMenuHover
            AddHandler menuItem.DropDownItems.Item(1).MouseHover, AddressOf OnHatchMenuHover
            AddHandler menuItem.DropDownItems.Item(2).Click, AddressOf OnToggleLegendClicked
            AddHandler menuItem.DropDownItems.Item(3).MouseHover, AddressOf OnBorderDashMenuHover
            AddHandler menuItem.DropDownItems.Item(4).MouseHover, AddressOf OnPaletteMenuHover
            AddHandler menuItem.DropDownItems.Item(5).Click, AddressOf OnToggleEnabledClicked

        End If


    End Sub

    ''' <summary>
    ''' MouseHover handler for the 'Tipo de gráfico' entry. It clears and refills the submenu with
    ''' chart-type captions and hooks OnChartTypeClicked to each. The old items are discarded on
    ''' every hover, so each fresh item carries a single Click handler and one click changes the
    ''' chart type once. The captions are the keys OnChartTypeClicked matches, so renaming one means
    ''' renaming its Case.
    ''' </summary>
    Public Sub OnChartTypeMenuHover(ByVal sender As Object, ByVal e As EventArgs)
        Dim menuItem As New ToolStripMenuItem
        Dim index As Integer = 0
        menuItem = sender

        ' Clearing before the Adds keeps repeated hovers from stacking duplicate captions in the
        ' list.
        menuItem.DropDownItems.Clear()

        menuItem.DropDownItems.Add("Área")
        menuItem.DropDownItems.Add("Barras")
        menuItem.DropDownItems.Add("Boxplot")
        menuItem.DropDownItems.Add("Bolha")
        menuItem.DropDownItems.Add("Candlestick")
        menuItem.DropDownItems.Add("Coluna")
        menuItem.DropDownItems.Add("Doughnut")
        menuItem.DropDownItems.Add("ErrorBar")
        menuItem.DropDownItems.Add("FastLine")
        menuItem.DropDownItems.Add("FastPoint")
        menuItem.DropDownItems.Add("Funnel")
        menuItem.DropDownItems.Add("Kagi")
        menuItem.DropDownItems.Add("Linha")
        menuItem.DropDownItems.Add("Pie")
        menuItem.DropDownItems.Add("Ponto")
        menuItem.DropDownItems.Add("PointAndFigure")
        menuItem.DropDownItems.Add("Polar")
        menuItem.DropDownItems.Add("Pyramid")
        menuItem.DropDownItems.Add("Radar")
        menuItem.DropDownItems.Add("RangeColumn")
        menuItem.DropDownItems.Add("RangeBar")
        menuItem.DropDownItems.Add("Renko")
        menuItem.DropDownItems.Add("Spline")
        menuItem.DropDownItems.Add("SplineArea")
        menuItem.DropDownItems.Add("StackedBar")
        menuItem.DropDownItems.Add("StackedArea")
        menuItem.DropDownItems.Add("StackedArea100")
        menuItem.DropDownItems.Add("StackedColumn")
        menuItem.DropDownItems.Add("StepLine")
        menuItem.DropDownItems.Add("Stock")
        menuItem.DropDownItems.Add("ThreeLineBreak")

        ' Runs over the items just added, so every caption above, from 'Área' to 'ThreeLineBreak',
        ' gets the same Click handler.
        For index = 0 To menuItem.DropDownItems.Count - 1
            AddHandler menuItem.DropDownItems.Item(index).Click, AddressOf OnChartTypeClicked
        Next
    End Sub

    ''' <summary>
    ''' MouseHover handler for the entry at position 1. It rebuilds the list of 55 ChartHatchStyle
    ''' names, in the same order as the Cases in OnBackHatchStyleClicked, and hooks that handler to
    ''' each. It clears and refills the list the same way OnChartTypeMenuHover does.
    ''' </summary>
    Public Sub OnHatchMenuHover(ByVal sender As Object, ByVal e As EventArgs)
        Dim index As Integer = 0
        Dim menuItem As New ToolStripMenuItem
        menuItem = sender

        menuItem.DropDownItems.Clear()

        menuItem.DropDownItems.Add("BackwardDiagonal")
        menuItem.DropDownItems.Add("Cross")
        menuItem.DropDownItems.Add("DarkDownwardDiagonal")
        menuItem.DropDownItems.Add("DarkHorizontal")
        menuItem.DropDownItems.Add("DarkUpwardDiagonal")
        menuItem.DropDownItems.Add("DarkVertical")
        menuItem.DropDownItems.Add("DashedDownwardDiagonal")
        menuItem.DropDownItems.Add("DashedHorizontal")
        menuItem.DropDownItems.Add("DashedUpwardDiagonal")
        menuItem.DropDownItems.Add("DashedVertical")
        menuItem.DropDownItems.Add("DiagonalBrick")
        menuItem.DropDownItems.Add("DiagonalCross")
        menuItem.DropDownItems.Add("Divot")
        menuItem.DropDownItems.Add("DottedDiamond")
        menuItem.DropDownItems.Add("DottedGrid")
        menuItem.DropDownItems.Add("ForwardDiagonal")
        menuItem.DropDownItems.Add("Horizontal")
        menuItem.DropDownItems.Add("HorizontalBrick")
        menuItem.DropDownItems.Add("LargeCheckerBoard")
        menuItem.DropDownItems.Add("LargeConfetti")
        menuItem.DropDownItems.Add("LargeGrid")
        menuItem.DropDownItems.Add("LightDownwardDiagonal")
        menuItem.DropDownItems.Add("LightHorizontal")
        menuItem.DropDownItems.Add("LightUpwardDiagonal")
        menuItem.DropDownItems.Add("LightVertical")
        menuItem.DropDownItems.Add("NarrowHorizontal")
        menuItem.DropDownItems.Add("NarrowVertical")
        ' Offering 'None' lets the user take a hatch off a series again through the same menu.
        menuItem.DropDownItems.Add("None")
        menuItem.DropDownItems.Add("OutlinedDiamond")
        menuItem.DropDownItems.Add("Percent05")
        menuItem.DropDownItems.Add("Percent10")
        menuItem.DropDownItems.Add("Percent20")
        menuItem.DropDownItems.Add("Percent25")
        menuItem.DropDownItems.Add("Percent30")
        menuItem.DropDownItems.Add("Percent40")
        menuItem.DropDownItems.Add("Percent50")
        menuItem.DropDownItems.Add("Percent60")
        menuItem.DropDownItems.Add("Percent70")
        menuItem.DropDownItems.Add("Percent75")
        menuItem.DropDownItems.Add("Percent80")
        menuItem.DropDownItems.Add("Percent90")
        menuItem.DropDownItems.Add("Plaid")
        menuItem.DropDownItems.Add("Shingle")
        menuItem.DropDownItems.Add("SmallCheckerBoard")
        menuItem.DropDownItems.Add("SmallConfetti")
        menuItem.DropDownItems.Add("SmallGrid")
        menuItem.DropDownItems.Add("SolidDiamond")
        menuItem.DropDownItems.Add("Sphere")
        menuItem.DropDownItems.Add("Trellis")
        menuItem.DropDownItems.Add("Vertical")
        menuItem.DropDownItems.Add("Wave")
        menuItem.DropDownItems.Add("Weave")
        menuItem.DropDownItems.Add("WideDownwardDiagonal")
        menuItem.DropDownItems.Add("WideUpwardDiagonal")
        menuItem.DropDownItems.Add("ZigZag")

        For index = 0 To menuItem.DropDownItems.Count - 1
            AddHandler menuItem.DropDownItems.Item(index).Click, AddressOf OnBackHatchStyleClicked
        Next
    End Sub

    ''' <summary>
    ''' Click handler for 'Ocultar de Legenda'. It flips IsVisibleInLegend on the selected series
    ''' and rewrites the item's caption to name the action the next click will take. Example: a
    ''' visible series is hidden from the legend and the caption becomes 'Exibir em Legenda'; the
    ''' next click shows it again and restores 'Ocultar de Legenda'. Each series item owns its own
    ''' submenu, so each series keeps its own caption.
    ''' </summary>
    Public Sub OnToggleLegendClicked(ByVal sender As Object, ByVal e As EventArgs)
        Dim chart As New System.Windows.Forms.DataVisualization.Charting.Chart
        Dim menuItem As New ToolStripMenuItem
        menuItem = sender
        ' Works on the form's chart; the Series lookups below throw if SelectedSeriesName names no
        ' series in it.
        chart = MainForm.DefInstance.GraphChart


        If chart.Series.Item(SelectedSeriesName).IsVisibleInLegend = True Then


            menuItem.Text = "Exibir em Legenda"
            chart.Series.Item(SelectedSeriesName).IsVisibleInLegend = False
        Else

            menuItem.Text = "Ocultar de Legenda"
            chart.Series.Item(SelectedSeriesName).IsVisibleInLegend = True

        End If

    End Sub
    ''' <summary>
    ''' Click handler for the entry at position 5. It flips the selected series' Enabled flag (a
    ''' disabled series is not drawn) and sets the caption to the next action: 'Habilitar' after
    ''' disabling, 'Desabilitar' after enabling. The first click replaces the starting caption,
    ''' 'Listagem de Séries'.
    ''' </summary>
    Public Sub OnToggleEnabledClicked(ByVal sender As Object, ByVal e As EventArgs)
        Dim chart As New System.Windows.Forms.DataVisualization.Charting.Chart
        Dim menuItem As New ToolStripMenuItem
        menuItem = sender
        chart = MainForm.DefInstance.GraphChart


        If chart.Series.Item(SelectedSeriesName).Enabled = True Then


            menuItem.Text = "Habilitar"
            chart.Series.Item(SelectedSeriesName).Enabled = False
        Else

            menuItem.Text = "Desabilitar"
            chart.Series.Item(SelectedSeriesName).Enabled = True


        End If

    End Sub

    ''' <summary>
    ''' MouseHover handler for 'Borda'. It rebuilds six Portuguese dash-style captions and hooks
    ''' OnBorderDashStyleClicked to each, clearing first so repeated hovers leave only one set.
    ''' </summary>
    Public Sub OnBorderDashMenuHover(ByVal sender As Object, ByVal e As EventArgs)
        Dim index As Integer = 0
        Dim menuItem As New ToolStripMenuItem
        menuItem = sender

        menuItem.DropDownItems.Clear()

        menuItem.DropDownItems.Add("Tracejado")
        menuItem.DropDownItems.Add("Tracejado-Ponto")
        menuItem.DropDownItems.Add("Tracejado-Ponto-Ponto")
        menuItem.DropDownItems.Add("Ponto")
        menuItem.DropDownItems.Add("Nenhum")
        menuItem.DropDownItems.Add("Sólido")


        For index = 0 To menuItem.DropDownItems.Count - 1
            AddHandler menuItem.DropDownItems.Item(index).Click, AddressOf OnBorderDashStyleClicked
        Next
    End Sub

    ''' <summary>
    ''' Maps a dash-style caption to a ChartDashStyle and sets BorderDashStyle on the selected
    ''' series. The caption is lowercased and compared with lowercase Cases, so 'Tracejado-Ponto'
    ''' becomes 'tracejado-ponto' and selects DashDot. Captions such as 'Ponto' and 'Nenhum' also
    ''' appear in other submenus, but each submenu hooks its own handler, so the strings never reach
    ''' the wrong Select.
    ''' </summary>
    Public Sub OnBorderDashStyleClicked(ByVal sender As Object, ByVal e As EventArgs)
        Dim menuItem As New ToolStripMenuItem
        menuItem = sender
        ' ToLower uses the current culture and keeps accents, so 'Sólido' becomes 'sólido' and
        ' matches its Case below.
        Dim styleName As String = menuItem.Text.ToLower()

        Select Case styleName

            'border style
            Case Is = "tracejado"
                MainForm.DefInstance.GraphChart.Series(SelectedSeriesName).BorderDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dash
            Case Is = "tracejado-ponto"
                MainForm.DefInstance.GraphChart.Series(SelectedSeriesName).BorderDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.DashDot
            Case Is = "tracejado-ponto-ponto"
                MainForm.DefInstance.GraphChart.Series(SelectedSeriesName).BorderDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.DashDotDot
            Case Is = "ponto"
                MainForm.DefInstance.GraphChart.Series(SelectedSeriesName).BorderDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dot
            Case Is = "nenhum"
                MainForm.DefInstance.GraphChart.Series(SelectedSeriesName).BorderDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.NotSet
            Case Is = "sólido"
                MainForm.DefInstance.GraphChart.Series(SelectedSeriesName).BorderDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Solid


        End Select

    End Sub
    ''' <summary>
    ''' Click handler for the palette submenu. It lowercases the caption, matches it against 13
    ''' lowercase Cases and assigns the matching ChartColorPalette to the selected series' Palette.
    ''' Example: 'Escalas de cinza' becomes 'escalas de cinza' and selects Grayscale; 'Sea-Green'
    ''' becomes 'sea-green' and selects SeaGreen. The Cases mirror the Adds in OnPaletteMenuHover
    ''' one for one, so editing a caption there means updating its lowercase form here.
    ''' </summary>
    Public Sub OnPaletteClicked(ByVal sender As Object, ByVal e As EventArgs)
        Dim menuItem As New ToolStripMenuItem
        menuItem = sender
        Dim paletteName As String = menuItem.Text.ToLower()

        Select Case paletteName

            Case Is = "bagas"
                MainForm.DefInstance.GraphChart.Series(SelectedSeriesName).Palette = System.Windows.Forms.DataVisualization.Charting.ChartColorPalette.Berry
            Case Is = "brilhante"
                MainForm.DefInstance.GraphChart.Series(SelectedSeriesName).Palette = System.Windows.Forms.DataVisualization.Charting.ChartColorPalette.Bright
            Case Is = "pastel-brilhante"
                MainForm.DefInstance.GraphChart.Series(SelectedSeriesName).Palette = System.Windows.Forms.DataVisualization.Charting.ChartColorPalette.BrightPastel
            Case Is = "chocolate"
                MainForm.DefInstance.GraphChart.Series(SelectedSeriesName).Palette = System.Windows.Forms.DataVisualization.Charting.ChartColorPalette.Chocolate
            Case Is = "tom-da-terra"
                MainForm.DefInstance.GraphChart.Series(SelectedSeriesName).Palette = System.Windows.Forms.DataVisualization.Charting.ChartColorPalette.EarthTones
            Case Is = "excel"
                MainForm.DefInstance.GraphChart.Series(SelectedSeriesName).Palette = System.Windows.Forms.DataVisualization.Charting.ChartColorPalette.Excel
            Case Is = "fogo"
                MainForm.DefInstance.GraphChart.Series(SelectedSeriesName).Palette = System.Windows.Forms.DataVisualization.Charting.ChartColorPalette.Fire
            Case Is = "escalas de cinza"
                MainForm.DefInstance.GraphChart.Series(SelectedSeriesName).Palette = System.Windows.Forms.DataVisualization.Charting.ChartColorPalette.Grayscale
            Case Is = "claro"
                MainForm.DefInstance.GraphChart.Series(SelectedSeriesName).Palette = System.Windows.Forms.DataVisualization.Charting.ChartColorPalette.Light
            Case Is = "nenhum"
                MainForm.DefInstance.GraphChart.Series(SelectedSeriesName).Palette = System.Windows.Forms.DataVisualization.Charting.ChartColorPalette.None
            Case Is = "pastel"
                MainForm.DefInstance.GraphChart.Series(SelectedSeriesName).Palette = System.Windows.Forms.DataVisualization.Charting.ChartColorPalette.Pastel
            Case Is = "sea-green"
                MainForm.DefInstance.GraphChart.Series(SelectedSeriesName).Palette = System.Windows.Forms.DataVisualization.Charting.ChartColorPalette.SeaGreen
            Case Is = "semitransparent"
                MainForm.DefInstance.GraphChart.Series(SelectedSeriesName).Palette = System.Windows.Forms.DataVisualization.Charting.ChartColorPalette.SemiTransparent

        End Select


    End Sub
    ''' <summary>
    ''' MouseHover handler for the entry at position 4. After clearing the previous items, it
    ''' rebuilds 13 palette captions, mixing Portuguese names with enum-style ones such as
    ''' 'Sea-Green' and 'SemiTransparent', and hooks OnPaletteClicked to each.
    ''' </summary>
    Public Sub OnPaletteMenuHover(ByVal sender As Object, ByVal e As EventArgs)
        Dim index As Integer = 0
        Dim menuItem As New ToolStripMenuItem
        menuItem = sender

        menuItem.DropDownItems.Clear()

        menuItem.DropDownItems.Add("Bagas")
        menuItem.DropDownItems.Add("Brilhante")
        menuItem.DropDownItems.Add("Pastel-Brilhante")
        menuItem.DropDownItems.Add("Chocolate")
        menuItem.DropDownItems.Add("Tom-da-terra")
        menuItem.DropDownItems.Add("Excel")
        menuItem.DropDownItems.Add("Fogo")
        menuItem.DropDownItems.Add("Escalas de cinza")
        menuItem.DropDownItems.Add("Claro")
        menuItem.DropDownItems.Add("Nenhum")
        menuItem.DropDownItems.Add("Pastel")
        menuItem.DropDownItems.Add("Sea-Green")
        menuItem.DropDownItems.Add("SemiTransparent")


        ' Each caption gets one handler, because the items are new after the Clear above.
        For index = 0 To menuItem.DropDownItems.Count - 1
            AddHandler menuItem.DropDownItems.Item(index).Click, AddressOf OnPaletteClicked
        Next
    End Sub
End Module
