Public Class frmgraphdisplay
    Dim tempglobal1 As Integer = 0
    Dim tempglobal2 As Integer = 0

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Sub triggerformclosing(ByVal sender As Object, ByVal e As EventArgs) Handles CancelGraphButton.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Apply edits point tempglobal2 of the clicked series and keeps the dialog open. An empty box
    ''' leaves its value unchanged; non-numeric text throws on conversion.
    ''' </summary>
    Sub triggerapplygraph(ByVal sender As Object, ByVal e As EventArgs) Handles ApplyGraphButton.Click
        If XValueTextBox.Text.ToString <> String.Empty Then
            MainForm.DefInstance.GraphChart.Series(ChartMenuHandlers.CurrentLabel).Points(tempglobal2).XValue = XValueTextBox.Text
        End If

        If YValueTextBox.Text.ToString <> String.Empty Then
            MainForm.DefInstance.GraphChart.Series(ChartMenuHandlers.CurrentLabel).Points(tempglobal2).YValues(0) = YValueTextBox.Text
        End If
    End Sub

    ''' <summary>
    ''' The ChartMenuHandlers values are read once at load, so set them before showing.
    ''' </summary>
    Private Sub frmgraphdisplay_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        XValueTextBox.Text = CStr(ChartMenuHandlers.FirstDoubleValue)
        YValueTextBox.Text = CStr(ChartMenuHandlers.SecondDoubleValue)

        SeriesValueLabel.Text = ChartMenuHandlers.CurrentLabel
        ChartAreaValueLabel.Text = ChartMenuHandlers.chrtre
        tempglobal2 = CInt(ChartMenuHandlers.ZeroValueText)
    End Sub

End Class
