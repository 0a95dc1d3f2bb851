<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DisclaimerForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Friend WithEvents TextBox_info As System.Windows.Forms.TextBox
    Friend WithEvents btnok As System.Windows.Forms.Button

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TextBox_info = New System.Windows.Forms.TextBox
        Me.btnok = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'TextBox_info
        '
        Me.TextBox_info.Location = New System.Drawing.Point(12, 12)
        Me.TextBox_info.Multiline = True
        Me.TextBox_info.Name = "TextBox_info"
        Me.TextBox_info.ReadOnly = True
        Me.TextBox_info.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox_info.Size = New System.Drawing.Size(360, 180)
        Me.TextBox_info.TabIndex = 0
        '
        'btnok
        '
        Me.btnok.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnok.Location = New System.Drawing.Point(297, 200)
        Me.btnok.Name = "btnok"
        Me.btnok.Size = New System.Drawing.Size(75, 28)
        Me.btnok.TabIndex = 1
        Me.btnok.Text = "OK"
        '
        'DisclaimerForm
        '
        Me.AcceptButton = Me.btnok
        Me.ClientSize = New System.Drawing.Size(384, 240)
        Me.Controls.Add(Me.btnok)
        Me.Controls.Add(Me.TextBox_info)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DisclaimerForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
