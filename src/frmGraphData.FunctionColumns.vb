Imports System.Windows.Forms.DataVisualization.Charting

Partial Public Class frmGraphData
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shows the first n coefficient inputs (label and box) of the built-in functions tab and
    ''' hides the rest; n of -1 hides them all.
    ''' </summary>
    Private Sub zgraphs_visibleonoff(ByVal n As Integer)
        Dim labels() As Control = {CoefficientLabel1, CoefficientLabel2, CoefficientLabel3, CoefficientLabel4, CoefficientLabel5, CoefficientLabel6}
        Dim boxes() As Control = {CoefficientBox1, CoefficientBox2, CoefficientBox3, CoefficientBox4, CoefficientBox5, CoefficientBox6}
        Dim i As Integer = 0
        For i = 0 To labels.Length - 1
            labels(i).Visible = (i < n)
            boxes(i).Visible = (i < n)
        Next
    End Sub

    ''' <summary>
    ''' Reads the flags RememberSeriesSelection stores for a series ("name,3D,own area"): i = 0
    ''' gives the 3D flag, i = 1 the own chart area flag. A series with no entry gives False.
    ''' </summary>
    Private Function checkextradata(ByVal name As String, ByVal i As Integer) As Boolean
        Dim item As String = String.Empty
        Dim parts() As String
        Try
            For Each item In _graphItems
                parts = item.Split(","c)
                If parts(0) = name And parts.Length > i + 1 Then
                    Return CBool(parts(i + 1))
                End If
            Next
        Catch ex As Exception
            MediaPlayerUtils.debughandlerr(ex.Message, "checkextradata")
        End Try
        Return False
    End Function

    ''' <summary>
    ''' Puts a built-in function's points into the grid as a new column (X values in column 0)
    ''' and plots the grid. Both lists start with the separator GenerateGraphPoints puts before
    ''' each value.
    ''' </summary>
    Private Sub AddSeriesColumn(ByVal yList As String, ByVal xList As String)
        Dim sep() As String = {ResourceStrings.caq(634699000)}
        Dim ys() As String = yList.Split(sep, StringSplitOptions.RemoveEmptyEntries)
        Dim xs() As String = xList.Split(sep, StringSplitOptions.RemoveEmptyEntries)
        Dim offset As Integer = 0
        Dim r As Integer = 0
        Dim col As Integer = 0
        If graphdataview.Columns.Count = 0 Then
            graphdataview.Columns.Add("Column_1", "Column_1")
        End If
        AddDataColumn(Me, EventArgs.Empty)
        col = graphdataview.Columns.Count - 1
        ' With CheckBox1 on, row 0 holds the series names, so the points start at row 1.
        If CheckBox1.Checked Then offset = 1
        For r = 0 To ys.Length - 1
            While graphdataview.Rows.Count - IIf(graphdataview.AllowUserToAddRows, 1, 0) < r + offset + 1
                graphdataview.Rows.Add()
            End While
            graphdataview.Item(0, r + offset).Value = xs(r)
            graphdataview.Item(col, r + offset).Value = ys(r)
        Next
        ShowXValuesCheckBox.Checked = True
        SettingsModule.GetSettings().gphxvalues = True
        DrawPlotGraph()
    End Sub

End Class
