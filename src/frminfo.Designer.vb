<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frminfo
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
        Me.infoListView = New System.Windows.Forms.ListView()
        Me.NameColumn = New System.Windows.Forms.ColumnHeader()
        Me.DurationColumn = New System.Windows.Forms.ColumnHeader()
        Me.ItemTypeColumn = New System.Windows.Forms.ColumnHeader()
        Me.LocationColumn = New System.Windows.Forms.ColumnHeader()
        Me.SizeColumn = New System.Windows.Forms.ColumnHeader()
        Me.MediaTitleColumn = New System.Windows.Forms.ColumnHeader()
        Me.QualityColumn = New System.Windows.Forms.ColumnHeader()
        Me.DateCreatedColumn = New System.Windows.Forms.ColumnHeader()
        Me.DateAccessedColumn = New System.Windows.Forms.ColumnHeader()
        Me.RatingColumn = New System.Windows.Forms.ColumnHeader()
        Me.DateTakenColumn = New System.Windows.Forms.ColumnHeader()
        Me.AttributesColumn = New System.Windows.Forms.ColumnHeader()
        Me.OfflineStatusColumn = New System.Windows.Forms.ColumnHeader()
        Me.OfflineAvailabilityColumn = New System.Windows.Forms.ColumnHeader()
        Me.PerceivedTypeColumn = New System.Windows.Forms.ColumnHeader()
        Me.Location2Column = New System.Windows.Forms.ColumnHeader()
        Me.KindColumn = New System.Windows.Forms.ColumnHeader()
        Me.OwnerColumn = New System.Windows.Forms.ColumnHeader()
        Me.ConductorsColumn = New System.Windows.Forms.ColumnHeader()
        Me.YearColumn = New System.Windows.Forms.ColumnHeader()
        Me.GenreColumn = New System.Windows.Forms.ColumnHeader()
        Me.ContributingArtistsColumn = New System.Windows.Forms.ColumnHeader()
        Me.TagsColumn = New System.Windows.Forms.ColumnHeader()
        Me.AuthorsColumn = New System.Windows.Forms.ColumnHeader()
        Me.TitleColumn = New System.Windows.Forms.ColumnHeader()
        Me.SubjectColumn = New System.Windows.Forms.ColumnHeader()
        Me.CategoriesColumn = New System.Windows.Forms.ColumnHeader()
        Me.CommentsColumn = New System.Windows.Forms.ColumnHeader()
        Me.CopyrightColumn = New System.Windows.Forms.ColumnHeader()
        Me.ProtectedColumn = New System.Windows.Forms.ColumnHeader()
        Me.CameraModelColumn = New System.Windows.Forms.ColumnHeader()
        Me.DimensionsColumn = New System.Windows.Forms.ColumnHeader()
        Me.CameraMakerColumn = New System.Windows.Forms.ColumnHeader()
        Me.CompanyColumn = New System.Windows.Forms.ColumnHeader()
        Me.FileDescriptionColumn = New System.Windows.Forms.ColumnHeader()
        Me.ProgramNameColumn = New System.Windows.Forms.ColumnHeader()
        Me.IsOnlineColumn = New System.Windows.Forms.ColumnHeader()
        Me.IsRecurringColumn = New System.Windows.Forms.ColumnHeader()
        Me.OptionalAttendeeAddressesColumn = New System.Windows.Forms.ColumnHeader()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.LabTotalTimeLabel = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'infoListView
        '
        Me.infoListView.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.NameColumn, Me.DurationColumn, Me.ItemTypeColumn, Me.LocationColumn, Me.SizeColumn, Me.MediaTitleColumn, Me.QualityColumn, Me.DateCreatedColumn, Me.DateAccessedColumn, Me.RatingColumn, Me.DateTakenColumn, Me.AttributesColumn, Me.OfflineStatusColumn, Me.OfflineAvailabilityColumn, Me.PerceivedTypeColumn, Me.Location2Column, Me.KindColumn, Me.OwnerColumn, Me.ConductorsColumn, Me.YearColumn, Me.GenreColumn, Me.ContributingArtistsColumn, Me.TagsColumn, Me.AuthorsColumn, Me.TitleColumn, Me.SubjectColumn, Me.CategoriesColumn, Me.CommentsColumn, Me.CopyrightColumn, Me.ProtectedColumn, Me.CameraModelColumn, Me.DimensionsColumn, Me.CameraMakerColumn, Me.CompanyColumn, Me.FileDescriptionColumn, Me.ProgramNameColumn, Me.IsOnlineColumn, Me.IsRecurringColumn, Me.OptionalAttendeeAddressesColumn})
        Me.infoListView.FullRowSelect = True
        Me.infoListView.GridLines = True
        Me.infoListView.HideSelection = False
        Me.infoListView.Location = New System.Drawing.Point(12, 59)
        Me.infoListView.Name = "infoListView"
        Me.infoListView.Size = New System.Drawing.Size(748, 316)
        Me.infoListView.TabIndex = 0
        Me.infoListView.UseCompatibleStateImageBehavior = False
        '
        'NameColumn
        '
        Me.NameColumn.Text = "File name"
        '
        'DurationColumn
        '
        Me.DurationColumn.Text = "Duration"
        '
        'ItemTypeColumn
        '
        Me.ItemTypeColumn.Text = "Item type"
        '
        'LocationColumn
        '
        Me.LocationColumn.Text = "Location"
        '
        'SizeColumn
        '
        Me.SizeColumn.Text = "Size"
        '
        'MediaTitleColumn
        '
        Me.MediaTitleColumn.Text = "Title"
        '
        'QualityColumn
        '
        Me.QualityColumn.Text = "Quality"
        '
        'DateCreatedColumn
        '
        Me.DateCreatedColumn.Text = "Date created"
        '
        'DateAccessedColumn
        '
        Me.DateAccessedColumn.Text = "Date accessed"
        '
        'RatingColumn
        '
        Me.RatingColumn.Text = "Rating"
        '
        'DateTakenColumn
        '
        Me.DateTakenColumn.Text = "Date taken"
        '
        'AttributesColumn
        '
        Me.AttributesColumn.Text = "Attributes"
        '
        'OfflineStatusColumn
        '
        Me.OfflineStatusColumn.Text = "Offline status"
        '
        'OfflineAvailabilityColumn
        '
        Me.OfflineAvailabilityColumn.Text = "Offline availability"
        '
        'PerceivedTypeColumn
        '
        Me.PerceivedTypeColumn.Text = "Perceived type"
        '
        'Location2Column
        '
        Me.Location2Column.Text = "Location"
        '
        'KindColumn
        '
        Me.KindColumn.Text = "File type"
        '
        'OwnerColumn
        '
        Me.OwnerColumn.Text = "Owner"
        '
        'ConductorsColumn
        '
        Me.ConductorsColumn.Text = "Conductors"
        '
        'YearColumn
        '
        Me.YearColumn.Text = "Year"
        '
        'GenreColumn
        '
        Me.GenreColumn.Text = "Genre"
        '
        'ContributingArtistsColumn
        '
        Me.ContributingArtistsColumn.Text = "Contributing artists"
        '
        'TagsColumn
        '
        Me.TagsColumn.Text = "Tags"
        '
        'AuthorsColumn
        '
        Me.AuthorsColumn.Text = "Authors"
        '
        'TitleColumn
        '
        Me.TitleColumn.Text = "Title"
        '
        'SubjectColumn
        '
        Me.SubjectColumn.Text = "Subject"
        '
        'CategoriesColumn
        '
        Me.CategoriesColumn.Text = "Categories"
        '
        'CommentsColumn
        '
        Me.CommentsColumn.Text = "Comments"
        '
        'CopyrightColumn
        '
        Me.CopyrightColumn.Text = "Copyright"
        '
        'ProtectedColumn
        '
        Me.ProtectedColumn.Text = "Protected"
        '
        'CameraModelColumn
        '
        Me.CameraModelColumn.Text = "Camera model"
        '
        'DimensionsColumn
        '
        Me.DimensionsColumn.Text = "Dimensions"
        '
        'CameraMakerColumn
        '
        Me.CameraMakerColumn.Text = "Camera maker"
        '
        'CompanyColumn
        '
        Me.CompanyColumn.Text = "Company"
        '
        'FileDescriptionColumn
        '
        Me.FileDescriptionColumn.Text = "File description"
        '
        'ProgramNameColumn
        '
        Me.ProgramNameColumn.Text = "Program name"
        '
        'IsOnlineColumn
        '
        Me.IsOnlineColumn.Text = "Is online"
        '
        'IsRecurringColumn
        '
        Me.IsRecurringColumn.Text = "Is recurring"
        '
        'OptionalAttendeeAddressesColumn
        '
        Me.OptionalAttendeeAddressesColumn.Text = "Optional attendee addresses"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(607, 22)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(96, 30)
        Me.Button1.TabIndex = 1
        Me.Button1.Text = "Done"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'LabTotalTimeLabel
        '
        Me.LabTotalTimeLabel.AutoSize = True
        Me.LabTotalTimeLabel.Location = New System.Drawing.Point(13, 22)
        Me.LabTotalTimeLabel.Name = "labtotaltime"
        Me.LabTotalTimeLabel.Size = New System.Drawing.Size(87, 17)
        Me.LabTotalTimeLabel.TabIndex = 2
        Me.LabTotalTimeLabel.Text = "labTotalTime"
        '
        'frminfo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(763, 387)
        Me.Controls.Add(Me.LabTotalTimeLabel)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.infoListView)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frminfo"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Info"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents NameColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents SizeColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents ItemTypeColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents MediaTitleColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents DateCreatedColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents DateAccessedColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents AttributesColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents OfflineStatusColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents OfflineAvailabilityColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents PerceivedTypeColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents OwnerColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents KindColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents DateTakenColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents ContributingArtistsColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents YearColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents GenreColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents ConductorsColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents TagsColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents RatingColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents AuthorsColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents TitleColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents SubjectColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents CategoriesColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents CommentsColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents CopyrightColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents ProtectedColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents CameraModelColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents DimensionsColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents CameraMakerColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents CompanyColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents FileDescriptionColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents ProgramNameColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents DurationColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents IsOnlineColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents IsRecurringColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents LocationColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents OptionalAttendeeAddressesColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents LabTotalTimeLabel As System.Windows.Forms.Label
    Public WithEvents infoListView As System.Windows.Forms.ListView
    Friend WithEvents QualityColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents Location2Column As System.Windows.Forms.ColumnHeader

End Class
