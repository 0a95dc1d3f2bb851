<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frminfoplaylist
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
        Me.TotalTimeLabel = New System.Windows.Forms.Label
        Me.OkButton = New System.Windows.Forms.Button
        Me.playlistinfoListView = New System.Windows.Forms.ListView
        Me.NameColumn = New System.Windows.Forms.ColumnHeader
        Me.SizeColumn = New System.Windows.Forms.ColumnHeader
        Me.DirNameColumn = New System.Windows.Forms.ColumnHeader
        Me.DurationColumn = New System.Windows.Forms.ColumnHeader
        Me.TitleColumn = New System.Windows.Forms.ColumnHeader
        Me.BitrateColumn = New System.Windows.Forms.ColumnHeader
        Me.totsizeplaylist = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'TotalTimeLabel
        '
        Me.TotalTimeLabel.AutoSize = True
        Me.TotalTimeLabel.Location = New System.Drawing.Point(13, 18)
        Me.TotalTimeLabel.Name = "lbtotltime"
        Me.TotalTimeLabel.Size = New System.Drawing.Size(87, 17)
        Me.TotalTimeLabel.TabIndex = 5
        Me.TotalTimeLabel.Text = "total duration"
        '
        'OkButton
        '
        Me.OkButton.Location = New System.Drawing.Point(683, 11)
        Me.OkButton.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.OkButton.Name = "btnokplaylist"
        Me.OkButton.Size = New System.Drawing.Size(74, 32)
        Me.OkButton.TabIndex = 4
        Me.OkButton.Text = "Ok"
        Me.OkButton.UseVisualStyleBackColor = True
        '
        'playlistinfoListView
        '
        Me.playlistinfoListView.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.NameColumn, Me.SizeColumn, Me.DirNameColumn, Me.DurationColumn, Me.TitleColumn, Me.BitrateColumn})
        Me.playlistinfoListView.FullRowSelect = True
        Me.playlistinfoListView.GridLines = True
        Me.playlistinfoListView.HideSelection = False
        Me.playlistinfoListView.Location = New System.Drawing.Point(12, 55)
        Me.playlistinfoListView.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.playlistinfoListView.Name = "playlistinfoListView"
        Me.playlistinfoListView.Size = New System.Drawing.Size(748, 321)
        Me.playlistinfoListView.TabIndex = 3
        Me.playlistinfoListView.UseCompatibleStateImageBehavior = False
        '
        'NameColumn
        '
        Me.NameColumn.Text = "name"
        '
        'SizeColumn
        '
        Me.SizeColumn.Text = "size"
        '
        'DirNameColumn
        '
        Me.DirNameColumn.Text = "directoryname"
        '
        'DurationColumn
        '
        Me.DurationColumn.Text = "duration"
        '
        'TitleColumn
        '
        Me.TitleColumn.Text = "title"
        '
        'BitrateColumn
        '
        Me.BitrateColumn.Text = "bitrate"
        '
        'totsizeplaylist
        '
        Me.totsizeplaylist.AutoSize = True
        Me.totsizeplaylist.Location = New System.Drawing.Point(245, 18)
        Me.totsizeplaylist.Name = "totsizeplaylist"
        Me.totsizeplaylist.Size = New System.Drawing.Size(131, 17)
        Me.totsizeplaylist.TabIndex = 6
        Me.totsizeplaylist.Text = "total playlist size"
        '
        'frminfoplaylist
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(769, 387)
        Me.Controls.Add(Me.totsizeplaylist)
        Me.Controls.Add(Me.TotalTimeLabel)
        Me.Controls.Add(Me.OkButton)
        Me.Controls.Add(Me.playlistinfoListView)
        Me.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frminfoplaylist"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "info playlist"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TotalTimeLabel As System.Windows.Forms.Label
    Friend WithEvents OkButton As System.Windows.Forms.Button
    Public WithEvents playlistinfoListView As System.Windows.Forms.ListView
    Friend WithEvents NameColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents SizeColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents DirNameColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents DurationColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents TitleColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents BitrateColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents totsizeplaylist As System.Windows.Forms.Label
End Class
