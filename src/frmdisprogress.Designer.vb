<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmdisprogress
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.mediaProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.SuspendLayout()
        '
        'mediaProgressBar1
        '
        Me.mediaProgressBar1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.mediaProgressBar1.Location = New System.Drawing.Point(0, 0)
        Me.mediaProgressBar1.Name = "mediaProgressBar1"
        Me.mediaProgressBar1.Size = New System.Drawing.Size(465, 41)
        Me.mediaProgressBar1.TabIndex = 12
        '
        'frmdisprogress
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(465, 41)
        Me.ControlBox = False
        Me.Controls.Add(Me.mediaProgressBar1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "frmdisprogress"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Please wait..., Media  Data loading...._______________"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents mediaProgressBar1 As System.Windows.Forms.ProgressBar
End Class
