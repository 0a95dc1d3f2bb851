<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmgraphdisplay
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmgraphdisplay))
        Me.XValueLabel = New System.Windows.Forms.Label()
        Me.XValueTextBox = New System.Windows.Forms.TextBox()
        Me.CancelGraphButton = New System.Windows.Forms.Button()
        Me.YValueTextBox = New System.Windows.Forms.TextBox()
        Me.YValueLabel = New System.Windows.Forms.Label()
        Me.ApplyGraphButton = New System.Windows.Forms.Button()
        Me.Label1graseries = New System.Windows.Forms.Label()
        Me.Label2grachrtarea = New System.Windows.Forms.Label()
        Me.SeriesValueLabel = New System.Windows.Forms.Label()
        Me.ChartAreaValueLabel = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'XValueLabel
        '
        Me.XValueLabel.AutoSize = True
        Me.XValueLabel.Location = New System.Drawing.Point(16, 11)
        Me.XValueLabel.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.XValueLabel.Name = "lbxvaluept"
        Me.XValueLabel.Size = New System.Drawing.Size(61, 17)
        Me.XValueLabel.TabIndex = 0
        Me.XValueLabel.Text = "xValue = "
        '
        'XValueTextBox
        '
        Me.XValueTextBox.Location = New System.Drawing.Point(211, 11)
        Me.XValueTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.XValueTextBox.Name = "txtxvaluept"
        Me.XValueTextBox.Size = New System.Drawing.Size(132, 22)
        Me.XValueTextBox.TabIndex = 1
        '
        'CancelGraphButton
        '
        Me.CancelGraphButton.BackColor = System.Drawing.Color.White
        Me.CancelGraphButton.Location = New System.Drawing.Point(3, 145)
        Me.CancelGraphButton.Margin = New System.Windows.Forms.Padding(4)
        Me.CancelGraphButton.Name = "btncancelgraph"
        Me.CancelGraphButton.Size = New System.Drawing.Size(125, 28)
        Me.CancelGraphButton.TabIndex = 2
        Me.CancelGraphButton.Text = "Cancel"
        Me.CancelGraphButton.UseVisualStyleBackColor = False
        '
        'YValueTextBox
        '
        Me.YValueTextBox.Location = New System.Drawing.Point(211, 43)
        Me.YValueTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.YValueTextBox.Name = "txtyvaluept"
        Me.YValueTextBox.Size = New System.Drawing.Size(132, 22)
        Me.YValueTextBox.TabIndex = 4
        '
        'YValueLabel
        '
        Me.YValueLabel.AutoSize = True
        Me.YValueLabel.Location = New System.Drawing.Point(16, 43)
        Me.YValueLabel.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.YValueLabel.Name = "lbyvaluept"
        Me.YValueLabel.Size = New System.Drawing.Size(57, 17)
        Me.YValueLabel.TabIndex = 3
        Me.YValueLabel.Text = "yValue = "
        '
        'ApplyGraphButton
        '
        Me.ApplyGraphButton.BackColor = System.Drawing.Color.White
        Me.ApplyGraphButton.Location = New System.Drawing.Point(164, 145)
        Me.ApplyGraphButton.Margin = New System.Windows.Forms.Padding(4)
        Me.ApplyGraphButton.Name = "btnapplygraph"
        Me.ApplyGraphButton.Size = New System.Drawing.Size(84, 28)
        Me.ApplyGraphButton.TabIndex = 5
        Me.ApplyGraphButton.Text = "Apply"
        Me.ApplyGraphButton.UseVisualStyleBackColor = False
        '
        'Label1graseries
        '
        Me.Label1graseries.AutoSize = True
        Me.Label1graseries.Location = New System.Drawing.Point(16, 86)
        Me.Label1graseries.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1graseries.Name = "Label1graseries"
        Me.Label1graseries.Size = New System.Drawing.Size(56, 17)
        Me.Label1graseries.TabIndex = 6
        Me.Label1graseries.Text = "series = "
        '
        'Label2grachrtarea
        '
        Me.Label2grachrtarea.AutoSize = True
        Me.Label2grachrtarea.Location = New System.Drawing.Point(16, 113)
        Me.Label2grachrtarea.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2grachrtarea.Name = "Label2grachrtarea"
        Me.Label2grachrtarea.Size = New System.Drawing.Size(84, 17)
        Me.Label2grachrtarea.TabIndex = 7
        Me.Label2grachrtarea.Text = "chartArea = "
        '
        'SeriesValueLabel
        '
        Me.SeriesValueLabel.AutoSize = True
        Me.SeriesValueLabel.Location = New System.Drawing.Point(207, 86)
        Me.SeriesValueLabel.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SeriesValueLabel.Name = "Lb1graseries"
        Me.SeriesValueLabel.Size = New System.Drawing.Size(0, 17)
        Me.SeriesValueLabel.TabIndex = 8
        '
        'ChartAreaValueLabel
        '
        Me.ChartAreaValueLabel.AutoSize = True
        Me.ChartAreaValueLabel.Location = New System.Drawing.Point(207, 113)
        Me.ChartAreaValueLabel.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ChartAreaValueLabel.Name = "Lb2grachrtarea"
        Me.ChartAreaValueLabel.Size = New System.Drawing.Size(0, 17)
        Me.ChartAreaValueLabel.TabIndex = 9
        '
        'frmgraphdisplay
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FloralWhite
        Me.ClientSize = New System.Drawing.Size(459, 239)
        Me.Controls.Add(Me.ChartAreaValueLabel)
        Me.Controls.Add(Me.SeriesValueLabel)
        Me.Controls.Add(Me.Label2grachrtarea)
        Me.Controls.Add(Me.Label1graseries)
        Me.Controls.Add(Me.ApplyGraphButton)
        Me.Controls.Add(Me.YValueTextBox)
        Me.Controls.Add(Me.YValueLabel)
        Me.Controls.Add(Me.CancelGraphButton)
        Me.Controls.Add(Me.XValueTextBox)
        Me.Controls.Add(Me.XValueLabel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmgraphdisplay"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Change chart properties"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents XValueLabel As System.Windows.Forms.Label
    Friend WithEvents XValueTextBox As System.Windows.Forms.TextBox
    Friend WithEvents CancelGraphButton As System.Windows.Forms.Button
    Friend WithEvents YValueTextBox As System.Windows.Forms.TextBox
    Friend WithEvents YValueLabel As System.Windows.Forms.Label
    Friend WithEvents ApplyGraphButton As System.Windows.Forms.Button
    Friend WithEvents Label1graseries As System.Windows.Forms.Label
    Friend WithEvents Label2grachrtarea As System.Windows.Forms.Label
    Friend WithEvents SeriesValueLabel As System.Windows.Forms.Label
    Friend WithEvents ChartAreaValueLabel As System.Windows.Forms.Label
End Class
