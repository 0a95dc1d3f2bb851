Imports System.ComponentModel
Imports System.Drawing.Printing
Imports System.IO
Imports System.Windows.Forms.DataVisualization.Charting

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Prints the main chart for the graph toolbar's print, print preview and page setup.
    ''' </summary>
    Private WithEvents GraphPrintDocument As New PrintDocument

    ''' <summary>
    ''' Puts text into the graph data grid, one grid row per line and one cell per tab-separated
    ''' value, below the rows already filled. mode 1 takes the dragged text; mode 0 reads the
    ''' clipboard. Missing columns are added the way AddDataColumn names them.
    ''' </summary>
    Public Sub paste_data(ByVal mode As Integer, ByVal text As String)
        Dim grid As DataGridView = frmGraphData.graphdataview
        Dim lines() As String
        Dim cells() As String
        Dim r As Integer = 0
        Dim c As Integer = 0
        Dim row As Integer = 0
        Try
            If mode = 0 Then text = Clipboard.GetText()
            If text Is Nothing OrElse text = String.Empty Then Exit Sub
            lines = text.Replace(vbCrLf, vbLf).Replace(vbCr, vbLf).TrimEnd(vbLf.ToCharArray).Split(vbLf.ToCharArray)
            For r = 0 To lines.Length - 1
                cells = lines(r).Split(vbTab.ToCharArray)
                While grid.Columns.Count < cells.Length
                    grid.Columns.Add("Column_" & (grid.Columns.Count + 1).ToString, "Column_" & (grid.Columns.Count + 1).ToString)
                End While
                row = grid.Rows.Add()
                For c = 0 To cells.Length - 1
                    grid.Item(c, row).Value = cells(c).Trim()
                Next
            Next
        Catch ex As Exception
            MediaPlayerUtils.ReportError(ex.Message, "paste_data")
        End Try
    End Sub

    ''' <summary>
    ''' Reads back a chart written by ToolStripButton3savegraph_Click: the title lines, then one
    ''' block per series that starts with its Series.Add line.
    ''' </summary>
    Public Sub ToolStripButton2opengraph_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripButton2opengraph.Click
        Dim tuopen As New OpenFileDialog
        Try
            tuopen.InitialDirectory = Application.StartupPath & "/proSimGraphs/My Charts/"
            tuopen.DefaultExt = "txt"
            tuopen.Filter = "All Files (*.*)|*.*|Text Files (*.txt)|*.txt"
            tuopen.FilterIndex = 2
            tuopen.RestoreDirectory = True
            If tuopen.ShowDialog = Windows.Forms.DialogResult.OK Then
                LoadGraphFile(tuopen.FileName)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error")
        End Try
    End Sub

    Public Sub LoadGraphFile(ByVal fileName As String)
        Dim converter As TypeConverter = TypeDescriptor.GetConverter(GetType(Font))
        Dim s As Series = Nothing
        Dim t As Title = Nothing
        Dim line As String = String.Empty
        Dim key As String = String.Empty
        Dim v As String = String.Empty
        Dim xy() As String
        Dim area3d As Boolean = False
        Dim xshown As Boolean = False

        ToolStripButton2newgraph_Click(Me, EventArgs.Empty)
        ' The saved chart's areas come back with the series lines that name them.
        GraphChart.ChartAreas.Clear()
        For Each line In File.ReadAllLines(fileName)
            If line.StartsWith("Chart1.Series.Add(") Then
                s = GraphChart.Series.Add(line.Substring("Chart1.Series.Add(".Length))
            ElseIf line.StartsWith("Chart1.Series(i).Points.AddXY(") Then
                xy = line.Substring("Chart1.Series(i).Points.AddXY(".Length).Split(New String() {", "}, StringSplitOptions.None)
                If xshown And xy.Length > 1 Then
                    s.Points.AddXY(CDbl(xy(0)), CDbl(xy(1)))
                Else
                    s.Points.AddY(CDbl(xy(xy.Length - 1)))
                End If
            ElseIf line.Contains(" = ") Then
                key = line.Substring(0, line.IndexOf(" = "))
                v = line.Substring(line.IndexOf(" = ") + 3)
                If key.StartsWith("Chart1.Titles.Item(") Then
                    ' The saved titles are Graph1, Graph2, Graph3 and Graph5, numbered in the key.
                    Dim tname As String = "Graph" & key.Substring(19, key.IndexOf(")") - 19)
                    If GraphChart.Titles.IsUniqueName(tname) Then GraphChart.Titles.Add(tname)
                    t = GraphChart.Titles(tname)
                    Select Case key.Substring(key.IndexOf(").") + 2)
                        Case "Text" : t.Text = v
                        Case "ForeColor" : t.ForeColor = SavedColor(v)
                        Case "Font" : t.Font = CType(converter.ConvertFromString(v), Font)
                    End Select
                Else
                    Select Case key
                        Case "Chart1.Series(i).AxisLabel" : s.AxisLabel = v
                        Case "Chart1.Series(i).BorderWidth" : s.BorderWidth = CInt(v)
                        Case "Chart1.Series(i).MarkerStep" : s.MarkerStep = CInt(v)
                        Case "Chart1.Series(i).MarkerStyle" : s.MarkerStyle = CType(CInt(v), MarkerStyle)
                        Case "Chart1.Series(i).Color" : s.Color = SavedColor(v)
                        Case "Chart1.Series(i).BorderColor" : s.BorderColor = SavedColor(v)
                        Case "Chart1.Series(i).Font" : s.Font = CType(converter.ConvertFromString(v), Font)
                        Case "Chart1.Series(i).MarkerBorderColor" : s.MarkerBorderColor = SavedColor(v)
                        Case "Chart1.Series(i).MarkerSize" : s.MarkerSize = CInt(v)
                        Case "Chart1.Series(i).MarkerColor" : s.MarkerColor = SavedColor(v)
                        Case "Chart1.Series(i).IsX_value_Shown"
                            xshown = CBool(v)
                            GetSettings().gphxvalues = xshown
                        Case "Chart1.ChartAreas.Area3DStyle.Enable3D" : area3d = CBool(v)
                        Case "Chart1.Series(i).Palette" : s.Palette = CType(CInt(v), ChartColorPalette)
                        Case "Chart1.Series(i).BorderDashStyle" : s.BorderDashStyle = CType(CInt(v), ChartDashStyle)
                        Case "Chart1.Series(i).BackHatchStyle" : s.BackHatchStyle = CType(CInt(v), ChartHatchStyle)
                        Case "Chart1.Series(i).IsVisibleInLegend" : s.IsVisibleInLegend = CBool(v)
                        Case "Chart1.Series(i).ChartType" : s.ChartType = CType(CInt(v), SeriesChartType)
                        Case "Chart1.Series(i).ChartArea"
                            If GraphChart.ChartAreas.IsUniqueName(v) Then GraphChart.ChartAreas.Add(v)
                            s.ChartArea = v
                            If area3d Then GraphChart.ChartAreas(v).Area3DStyle.Enable3D = True
                        Case "Chart1.Series(i).Enabled" : s.Enabled = CBool(v)
                    End Select
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Save writes a colour never set (Color.Empty) as its ToArgb, 0; it is read back as Empty, so the
    ''' chart's own colours apply again rather than transparent black.
    ''' </summary>
    Private Shared Function SavedColor(ByVal v As String) As Color
        If CInt(v) = 0 Then Return Color.Empty
        Return Color.FromArgb(CInt(v))
    End Function

    ''' <summary>
    ''' Pastes the clipboard's rows into the graph data window and plots them.
    ''' </summary>
    Public Sub ToolStripButton2pastegraph_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripButton2pastegraph.Click
        Try
            ToolStripButton2Settingsgraph_Click(sender, e)
            paste_data(0, String.Empty)
            frmGraphData.DrawPlotGraph()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error")
        End Try
    End Sub

    Public Sub ToolStripButton2printgraph_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripButton2printgraph.Click
        Dim pd As New PrintDialog
        RunGraphPrintJob(Sub()
                             pd.Document = GraphPrintDocument
                             If pd.ShowDialog() = DialogResult.OK Then
                                 GraphPrintDocument.Print()
                             End If
                         End Sub)
    End Sub

    Public Sub ToolStripButton1graphprintpreview_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripButton1graphprintpreview.Click
        Dim pv As New PrintPreviewDialog
        RunGraphPrintJob(Sub()
                             pv.Document = GraphPrintDocument
                             pv.ShowDialog()
                         End Sub)
    End Sub

    Public Sub ToolStripButton2graphprintpage_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripButton2graphprintpage.Click
        Dim ps As New PageSetupDialog
        RunGraphPrintJob(Sub()
                             ps.Document = GraphPrintDocument
                             ps.ShowDialog()
                         End Sub)
    End Sub

    ''' <summary>
    ''' Runs one of the chart's print jobs (print, preview, page setup); an error is shown in a message.
    ''' </summary>
    Private Sub RunGraphPrintJob(ByVal job As Action)
        Try
            job()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error")
        End Try
    End Sub

    ''' <summary>
    ''' Draws the chart as it stands on screen, scaled into the page margins.
    ''' </summary>
    Private Sub GraphPrintDocument_PrintPage(ByVal sender As Object, ByVal e As PrintPageEventArgs) Handles GraphPrintDocument.PrintPage
        Using picture As New Bitmap(Math.Max(1, GraphChart.Width), Math.Max(1, GraphChart.Height))
            GraphChart.DrawToBitmap(picture, New Rectangle(0, 0, picture.Width, picture.Height))
            e.Graphics.DrawImage(picture, e.MarginBounds)
        End Using
    End Sub

    ''' <summary>
    ''' A click on a data point opens frmgraphdisplay with that point's values.
    ''' </summary>
    Private Sub GraphChart_MouseClick(ByVal sender As Object, ByVal e As MouseEventArgs) Handles GraphChart.MouseClick
        Dim result As HitTestResult = GraphChart.HitTest(e.X, e.Y)
        If result.ChartElementType = ChartElementType.DataPoint Then
            ChartMenuHandlers.FirstDoubleValue = result.Series.Points(result.PointIndex).XValue
            ChartMenuHandlers.SecondDoubleValue = result.Series.Points(result.PointIndex).YValues(0)
            ChartMenuHandlers.CurrentLabel = result.Series.Name
            ChartMenuHandlers.chrtre = result.Series.ChartArea
            ChartMenuHandlers.ZeroValueText = result.PointIndex.ToString
            Dim pointform As New frmgraphdisplay
            pointform.Show()
        End If
    End Sub

    Private Sub HoverMenuItemD_MouseHover(ByVal sender As Object, ByVal e As EventArgs) Handles HoverMenuItemD.MouseHover
        ChartMenuHandlers.BuildSeriesMenu()
    End Sub

    ''' <summary>
    ''' The chart's context menu, whose items gphmenucnt_Click tells apart by Name (Form Load).
    ''' </summary>
    Private Sub creategraphmenu(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Dim mnugraph As New ContextMenuStrip
        Dim sname As String
        For Each sname In New String() {"opengraph", "savegraph", "copygraph", "pastegraph", "settingsgraph", "printgraph", "graphprintpreview", "graphprintpage"}
            mnugraph.Items.Add(sname, Nothing, AddressOf gphmenucnt_Click).Name = sname
        Next
        GraphChart.ContextMenuStrip = mnugraph
    End Sub

End Class
