<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmiedialogfavs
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
        Me.BookmarkDisplayLabel = New System.Windows.Forms.Label()
        Me.DisplayNameTextBox = New System.Windows.Forms.TextBox()
        Me.SaveButton = New System.Windows.Forms.Button()
        Me.btncanceliebookmarks = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'BookmarkDisplayLabel
        '
        Me.BookmarkDisplayLabel.AutoSize = True
        Me.BookmarkDisplayLabel.Location = New System.Drawing.Point(13, 24)
        Me.BookmarkDisplayLabel.Name = "lbiefavdisplaybkmks"
        Me.BookmarkDisplayLabel.Size = New System.Drawing.Size(253, 17)
        Me.BookmarkDisplayLabel.TabIndex = 0
        Me.BookmarkDisplayLabel.Text = "Enter a name for your Bookmark"
        '
        'DisplayNameTextBox
        '
        Me.DisplayNameTextBox.Location = New System.Drawing.Point(65, 64)
        Me.DisplayNameTextBox.Name = "txtiedisplaynamefavs"
        Me.DisplayNameTextBox.Size = New System.Drawing.Size(176, 22)
        Me.DisplayNameTextBox.TabIndex = 1
        '
        'SaveButton
        '
        Me.SaveButton.Location = New System.Drawing.Point(52, 108)
        Me.SaveButton.Name = "btnsaveiebookmarks"
        Me.SaveButton.Size = New System.Drawing.Size(75, 23)
        Me.SaveButton.TabIndex = 2
        Me.SaveButton.Text = "Save"
        Me.SaveButton.UseVisualStyleBackColor = True
        '
        'btncanceliebookmarks
        '
        Me.btncanceliebookmarks.Location = New System.Drawing.Point(200, 108)
        Me.btncanceliebookmarks.Name = "btncanceliebookmarks"
        Me.btncanceliebookmarks.Size = New System.Drawing.Size(75, 23)
        Me.btncanceliebookmarks.TabIndex = 3
        Me.btncanceliebookmarks.Text = "Cancel"
        Me.btncanceliebookmarks.UseVisualStyleBackColor = True
        '
        'frmiedialogfavs
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(347, 192)
        Me.Controls.Add(Me.btncanceliebookmarks)
        Me.Controls.Add(Me.SaveButton)
        Me.Controls.Add(Me.DisplayNameTextBox)
        Me.Controls.Add(Me.BookmarkDisplayLabel)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmiedialogfavs"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Favorites Dialog"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BookmarkDisplayLabel As System.Windows.Forms.Label
    Friend WithEvents DisplayNameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents SaveButton As System.Windows.Forms.Button
    Friend WithEvents btncanceliebookmarks As System.Windows.Forms.Button
End Class
