''' <summary>
''' Loads a text file from the application's startup folder into a rich text box when shown, and
''' closes on button click.
''' </summary>
Public Class frmDisplayhelp

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim flpath As String = Application.StartupPath & "\Galberia_shortcutkeys..txt"
        ' The single-argument LoadFile reads the file as rich text format.
        rchSymboltxt.LoadFile(flpath)
    End Sub

    Private Sub BtnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub
End Class
