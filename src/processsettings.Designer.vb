<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class processsettings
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
        Me.CloseButton = New System.Windows.Forms.Button()
        Me.ApplyButton = New System.Windows.Forms.Button()
        Me.SaveCheckBox = New System.Windows.Forms.CheckBox()
        Me.SelectButton = New System.Windows.Forms.Button()
        Me.DataFileLabel = New System.Windows.Forms.Label()
        Me.SecondLabel = New System.Windows.Forms.Label()
        Me.TitleLabel = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'CloseButton
        '
        Me.CloseButton.Location = New System.Drawing.Point(102, 249)
        Me.CloseButton.Margin = New System.Windows.Forms.Padding(4)
        Me.CloseButton.Name = "btnclosesetpro"
        Me.CloseButton.Size = New System.Drawing.Size(100, 28)
        Me.CloseButton.TabIndex = 1
        Me.CloseButton.Text = "Close"
        Me.CloseButton.UseVisualStyleBackColor = True
        '
        'ApplyButton
        '
        Me.ApplyButton.Location = New System.Drawing.Point(310, 249)
        Me.ApplyButton.Margin = New System.Windows.Forms.Padding(4)
        Me.ApplyButton.Name = "btnapplysetpro"
        Me.ApplyButton.Size = New System.Drawing.Size(100, 28)
        Me.ApplyButton.TabIndex = 2
        Me.ApplyButton.Text = "Apply"
        Me.ApplyButton.UseVisualStyleBackColor = True
        '
        'SaveCheckBox
        '
        Me.SaveCheckBox.Location = New System.Drawing.Point(12, 67)
        Me.SaveCheckBox.Name = "chksaveprosimdata"
        Me.SaveCheckBox.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.SaveCheckBox.Size = New System.Drawing.Size(379, 48)
        Me.SaveCheckBox.TabIndex = 13
        Me.SaveCheckBox.Text = "Save ProSimSDK Data To File"
        Me.SaveCheckBox.UseVisualStyleBackColor = True
        '
        'SelectButton
        '
        Me.SelectButton.Location = New System.Drawing.Point(16, 170)
        Me.SelectButton.Margin = New System.Windows.Forms.Padding(4)
        Me.SelectButton.Name = "btnprosimdataselect"
        Me.SelectButton.Size = New System.Drawing.Size(41, 28)
        Me.SelectButton.TabIndex = 12
        Me.SelectButton.Text = "..."
        Me.SelectButton.UseVisualStyleBackColor = True
        '
        'DataFileLabel
        '
        Me.DataFileLabel.AutoSize = True
        Me.DataFileLabel.Location = New System.Drawing.Point(13, 212)
        Me.DataFileLabel.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.DataFileLabel.Name = "lbdatafilesaveprosim"
        Me.DataFileLabel.Size = New System.Drawing.Size(89, 17)
        Me.DataFileLabel.TabIndex = 11
        Me.DataFileLabel.Text = "Data Save File"
        '
        'SecondLabel
        '
        Me.SecondLabel.AutoSize = True
        Me.SecondLabel.Location = New System.Drawing.Point(13, 129)
        Me.SecondLabel.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SecondLabel.Name = "Label4"
        Me.SecondLabel.Size = New System.Drawing.Size(248, 17)
        Me.SecondLabel.TabIndex = 10
        Me.SecondLabel.Text = "Select the file to save the ProSimSDK data to"
        '
        'TitleLabel
        '
        Me.TitleLabel.AutoSize = True
        Me.TitleLabel.Dock = System.Windows.Forms.DockStyle.Left
        Me.TitleLabel.Location = New System.Drawing.Point(0, 0)
        Me.TitleLabel.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TitleLabel.Name = "Label1"
        Me.TitleLabel.Size = New System.Drawing.Size(722, 17)
        Me.TitleLabel.TabIndex = 9
        Me.TitleLabel.Text = "The ProSimSDK records aircraft performance parameters and saves them into a file " & _
            "which is selected below. This file is then used for graphical analysis."
        '
        'processsettings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Window
        Me.ClientSize = New System.Drawing.Size(746, 336)
        Me.Controls.Add(Me.SaveCheckBox)
        Me.Controls.Add(Me.SelectButton)
        Me.Controls.Add(Me.DataFileLabel)
        Me.Controls.Add(Me.SecondLabel)
        Me.Controls.Add(Me.TitleLabel)
        Me.Controls.Add(Me.ApplyButton)
        Me.Controls.Add(Me.CloseButton)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "processsettings"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "processsettings"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents CloseButton As System.Windows.Forms.Button
    Friend WithEvents ApplyButton As System.Windows.Forms.Button
    Friend WithEvents SaveCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents SelectButton As System.Windows.Forms.Button
    Friend WithEvents DataFileLabel As System.Windows.Forms.Label
    Friend WithEvents SecondLabel As System.Windows.Forms.Label
    Friend WithEvents TitleLabel As System.Windows.Forms.Label
End Class
