Imports WMPLib

Partial Public Class MainForm

    ''' <summary>
    ''' The media page is set up once, the first time it is shown.
    ''' </summary>
    Private _mediaPageReady As Boolean = False

#Region "media page set-up"
    Private Sub ShowMediaPage(ByVal sender As Object, ByVal e As EventArgs) Handles tabmain.SelectedIndexChanged
        If tabmain.SelectedTab Is tabmedia AndAlso Not _mediaPageReady Then
            _mediaPageReady = True
            My.Forms.frmdisprogress.Show()
            MediaPlayerUtils.musiccdcomponents()
            MediaPlayerUtils.treecdromddriveconf()
            MediaPlayerUtils.loadnavigationtree()
            MediaPlayerUtils.applyfonts()
            MediaPlayerUtils.applycolors()
            AddHandler lstvwBurn.ItemChecked, AddressOf OnListItemChecked
            AddHandler lstvwBurn.ItemCheck, AddressOf OnListItemCheck
            timmusic.Start()
            timermenu.Start()
            My.Forms.frmdisprogress.Close()
        End If
    End Sub

    ''' <summary>
    ''' Puts the home address from the settings into the address box.
    ''' </summary>
    Public Sub setwebvalues(ByVal ctrl As Control)
        Try
            tstxt.Text = MediaPlayerUtils.StatusText
        Catch ex As Exception
            MediaPlayerUtils.ShowError(ex.Message, "web values")
        End Try
    End Sub

    ''' <summary>
    ''' searches the drives again: the three drive trees are emptied first, since each fill adds
    ''' another root
    ''' </summary>
    Private Sub ToolStripbtnsearchdrives_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripbtnsearchdrives.Click, ToolStripBtnrefreshview.Click, refreshViewMenuItem.Click
        MediaTreeView.Nodes.Clear()
        treeDrives.Nodes.Clear()
        treeBurn.Nodes.Clear()
        MediaPlayerUtils.treecdromddriveconf()
    End Sub
#End Region

#Region "CD-ROM drive of the player (IWMPCdrom)"
    ''' <summary>
    ''' index in the player's CD-ROM collection of the drive whose specifier starts with the letter,
    ''' -1 when there is none
    ''' </summary>
    Public Function rtncdromdriveinteger(ByVal driveletter As String) As Integer
        Dim i As Integer
        For i = 0 To AxWindowsMediaPlayer1.cdromCollection.count - 1
            If AxWindowsMediaPlayer1.cdromCollection.Item(i).driveSpecifier.ToUpper.StartsWith(driveletter.ToUpper) Then
                Return i
            End If
        Next
        Return -1
    End Function

    Public ReadOnly Property driveSpecifier As String Implements IWMPCdrom.driveSpecifier
        Get
            If AxWindowsMediaPlayer1.cdromCollection.count > 0 Then
                Return AxWindowsMediaPlayer1.cdromCollection.Item(0).driveSpecifier
            End If
            Return String.Empty
        End Get
    End Property

    Public ReadOnly Property Playlist As IWMPPlaylist Implements IWMPCdrom.Playlist
        Get
            If AxWindowsMediaPlayer1.cdromCollection.count > 0 Then
                Return AxWindowsMediaPlayer1.cdromCollection.Item(0).Playlist
            End If
            Return Nothing
        End Get
    End Property

    Public Sub eject() Implements IWMPCdrom.eject
        If AxWindowsMediaPlayer1.cdromCollection.count > 0 Then
            AxWindowsMediaPlayer1.cdromCollection.Item(0).eject()
        End If
    End Sub
#End Region

#Region "playlists and now playing"
    ''' <summary>
    ''' names a new playlist of the library for the selected rows of the music list
    ''' </summary>
    Private Sub ToolStripBtnadditem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripBtnadditem.Click
        My.Forms.frmplaylistname.ShowDialog()
    End Sub

    ''' <summary>
    ''' deletes the playlist chosen in the combo from the library and rebuilds the combo
    ''' </summary>
    Private Sub ToolStripBtnremoveitem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripBtnremoveitem.Click
        MediaPlayerUtils.remove_playlist(cmdmlists.Text, True)
        MediaPlayerUtils.cleanallplalists()
    End Sub

    Private Sub cmdmlists_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmdmlists.SelectedIndexChanged
        If cmdmlists.SelectedIndex >= 0 AndAlso cmdmlists.Text.ToUpper <> "NOPLAYLISTFOUND!!!" Then
            MusicListView.Items.Clear()
            MediaPlayerUtils.start_play(cmdmlists.Text)
        End If
    End Sub

    ''' <summary>
    ''' the files of the selected rows of the music list (location column, then the name)
    ''' </summary>
    Private Function SelectedMusicFiles() As ArrayList
        Dim lstmedia As New ArrayList
        For Each ml As ListViewItem In MusicListView.SelectedItems
            lstmedia.Add(String.Concat(ml.SubItems(3).Text, "\", ml.Text))
        Next
        Return lstmedia
    End Function

    Private Sub playSelectedMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles playSelectedMenuItem.Click, PlaySelectedToolStripMenuItem.Click
        MediaPlayerUtils.startplaylistmedia(SelectedMusicFiles())
    End Sub

    Private Sub fromPlayMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles fromPlayMenuItem.Click, FromPlayToolStripMenuItem.Click
        MediaPlayerUtils.removeplaylistitems(SelectedMusicFiles())
    End Sub

    ''' <summary>
    ''' adds the selected rows of the music list to the playlist being played
    ''' </summary>
    Private Sub ToolStripBtnAddtoPlayNow_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripBtnAddtoPlayNow.Click
        MediaPlayerUtils.appendplaylistmedia(MediaPlayerUtils.WorkingPlaylistName, SelectedMusicFiles())
    End Sub

    Private Sub fromMusicListMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles fromMusicListMenuItem.Click, FromMusicListToolStripMenuItem.Click
        For Each ml As ListViewItem In MusicListView.SelectedItems
            ml.Remove()
        Next
    End Sub

    Private Sub yesClearMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles yesClearMenuItem.Click, YesClearToolStripMenuItem.Click, ToolStripbtnclearmusiclist.Click
        MusicListView.Items.Clear()
    End Sub

    Private Sub moveToBurnViewMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles moveToBurnViewMenuItem.Click, MoveToBurnViewToolStripMenuItem.Click
        MediaPlayerUtils.getmediacamerext(SelectedMusicFiles())
        burnfilesamountdisplay()
    End Sub

    Private Sub filesizeMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles filesizeMenuItem.Click, FilesizeToolStripMenuItem.Click
        burnfilesamountdisplay()
        My.Forms.frminfoplaylist.ShowDialog()
    End Sub

    Private Sub statsStripMenuItem11_Click(ByVal sender As Object, ByVal e As EventArgs) Handles statsStripMenuItem11.Click
        My.Forms.frminfo.ShowDialog()
    End Sub

    Private Sub playMenuItem1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles playMenuItem1.Click, PlayToolStripMenuItem1.Click
        AxWindowsMediaPlayer1.Ctlcontrols.play()
    End Sub

    ''' <summary>
    ''' moves the playing item to the percentage the position bar is set to
    ''' </summary>
    Private Sub SetPositionTrackBar_Scroll(ByVal sender As Object, ByVal e As EventArgs) Handles SetPositionTrackBar.Scroll
        MediaPlayerUtils.valuemusicposition(SetPositionTrackBar.Value)
    End Sub

    Private Sub timmusic_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles timmusic.Tick
        MediaPlayerUtils.screeninformation()
    End Sub

    ''' <summary>
    ''' Keeps the player menu's play and stop items in step with the play state.
    ''' </summary>
    Private Sub timermenu_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles timermenu.Tick
        playMenuItem1.Enabled = AxWindowsMediaPlayer1.playState <> WMPPlayState.wmppsPlaying
        stopMenuItem.Enabled = Not playMenuItem1.Enabled
    End Sub

    ''' <summary>
    ''' Opens files into the music list.
    ''' </summary>
    Public Sub ToolStripButton1_Click_1(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripbtnopen.Click
        Dim files As ArrayList = ChooseMediaFiles()
        If files IsNot Nothing Then MediaPlayerUtils.getmusiccdromformatselected(files)
    End Sub

    ''' <summary>
    ''' The files picked in the open dialog, with "\" as separator since the media routines split
    ''' paths at "\"; Nothing when the dialog is cancelled.
    ''' </summary>
    Private Function ChooseMediaFiles() As ArrayList
        OpenFileDialog1.Multiselect = True
        If OpenFileDialog1.ShowDialog() <> DialogResult.OK Then Return Nothing
        Return New ArrayList(OpenFileDialog1.FileNames.Select(Function(f) f.Replace("/", "\")).ToArray())
    End Function

    Public Sub ToolStripavplay_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripavplay.Click
        MediaPlayerUtils.cdrompalyit(String.Empty)
    End Sub

    Public Function GetlistviewValues() As ListView
        Return MusicListView
    End Function
#End Region

#Region "CD rip and burn"
    ''' <summary>
    ''' fills the burn playlist with the checked rows of the burn view and shows their size
    ''' </summary>
    Public Sub burnfilesamountdisplay()
        Dim lstmedia As New ArrayList
        For Each itm As ListViewItem In lstvwBurn.CheckedItems
            lstmedia.Add(String.Concat(itm.SubItems(1).Text, "\", itm.Text))
        Next
        MediaPlayerUtils.getimage(lstmedia)
        MediaPlayerUtils.getburnplaylistinformation(MediaPlayerUtils.BurnPlaylistName)
    End Sub

    ''' <summary>
    ''' Loads the tracks of the CD in the selected drive into the music list.
    ''' </summary>
    Public Sub ToolStripBtnimportcdrom_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripBtnimportcdrom.Click
        Try
            MediaPlayerUtils.getmusiccdromformatselected(MediaPlayerUtils.load_cdrom_inform(rtncdromdriveinteger(toolStripCmdCdrom.Text), True))
        Catch ex As Exception
            MediaPlayerUtils.ShowError(ex.Message, "cdrom files grabber")
        End Try
    End Sub

    ''' <summary>
    ''' Chooses files for the burn view.
    ''' </summary>
    Public Sub ToolStripBtnfileexplorer_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripbtnexplorer.Click
        Dim files As ArrayList = ChooseMediaFiles()
        If files IsNot Nothing Then
            MediaPlayerUtils.getmediacamerext(files)
            burnfilesamountdisplay()
        End If
    End Sub

    ''' <summary>
    ''' Disk Info: takes the size of the disc in the burn drive as the capacity the burn usage
    ''' percentage is worked out on.
    ''' </summary>
    Public Sub ToolStripavstop_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripavstop.Click
        Try
            MediaPlayerUtils.TotalBytes = CLng(MediaPlayerUtils.getdriveinformation(toolStripCmdBurnCd.Text)(3))
        Catch ex As Exception
            MediaPlayerUtils.ShowError(ex.Message, "belong to the information drives")
        End Try
    End Sub

    Private Sub btnEraseCd_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnEraseCd.Click
        MediaPlayerUtils.Getcdrommediaplaylist(0, toolStripCmdBurnCd.Text)
    End Sub

    Private Sub toolStripBtnBurnSelectedBurn_Click(ByVal sender As Object, ByVal e As EventArgs) Handles toolStripBtnBurnSelectedBurn.Click
        burnfilesamountdisplay()
        MediaPlayerUtils.Getcdrommediaplaylist(3, toolStripCmdBurnCd.Text)
    End Sub

    Private Sub toolStripBtnStopBurn_Click(ByVal sender As Object, ByVal e As EventArgs) Handles toolStripBtnStopBurn.Click
        MediaPlayerUtils.Getcdrommediaplaylist(4, toolStripCmdBurnCd.Text)
    End Sub

    Private Sub btnEjectCd_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnEjectCd.Click
        MediaPlayerUtils.Getcdrommediaplaylist(8, toolStripCmdBurnCd.Text)
    End Sub

    ''' <summary>
    ''' Shows the burn progress while a burn runs.
    ''' </summary>
    Private Sub timBurning_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles timBurning.Tick
        Dim lstprogress As ArrayList = MediaPlayerUtils.Getcdrommediaplaylist(7, toolStripCmdBurnCd.Text)
        If lstprogress.Count > 0 Then
            progressBarFilesPercentage.Value = CInt(lstprogress(0))
        End If
    End Sub
#End Region

#Region "web and favourites"
    Public Sub SearchForFiles(ByVal index As Integer)
        FormulaSolver.NavigateBrowser(tstxt.Text)
    End Sub

    Public Sub menuwebgo_Click(ByVal sender As Object, ByVal e As EventArgs) Handles menuwebgo.Click
        SearchForFiles(0)
    End Sub

    Public Sub webmenugoforward_Click(ByVal sender As Object, ByVal e As EventArgs) Handles forwardMenuItem.Click, webmenugoforward.Click, ForwardToolStripMenuItem.Click
        PreviewBrowser.GoForward()
    End Sub

    Private Sub backMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles backMenuItem.Click, BackToolStripMenuItem.Click
        PreviewBrowser.GoBack()
    End Sub

    Public Sub menuwebrefresh_Click(ByVal sender As Object, ByVal e As EventArgs) Handles refreshMenuItem.Click, menuwebrefresh.Click, RefreshToolStripMenuItem.Click
        PreviewBrowser.Refresh()
    End Sub

    Public Sub menuwebstop_Click(ByVal sender As Object, ByVal e As EventArgs) Handles menuwebstop.Click
        PreviewBrowser.Stop()
    End Sub

    Public Sub WebPageToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles WebPageToolStripMenuItem.Click
        FormulaSolver.OpenLink(tstxt.Text)
    End Sub

    Public Sub ToolStripBtnswitch_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripBtnswitch.Click
        If tabmain.SelectedTab Is tabmedia Then
            tabmain.SelectedTab = tabmediaweb
        Else
            tabmain.SelectedTab = tabmedia
        End If
    End Sub

    Public Sub ToolStripMenuItem10_Click(ByVal sender As Object, ByVal e As EventArgs) Handles addCurrentWebPageMenuItem.Click, AddToFavsToolStripMenuItem.Click
        My.Forms.frmiedialogfavs.ShowDialog()
    End Sub

    ''' <summary>
    ''' Saves the address in the address box as an Internet shortcut named name in the favourites
    ''' folder (the documents folder where the system has none).
    ''' </summary>
    Public Shared Sub SaveIEFavourite(ByVal name As String)
        Dim favfolder As String = Environment.GetFolderPath(Environment.SpecialFolder.Favorites)
        Try
            If favfolder = String.Empty Then
                favfolder = Environment.GetFolderPath(Environment.SpecialFolder.Personal)
            End If
            System.IO.File.WriteAllText(System.IO.Path.Combine(favfolder, name & ".url"), "[InternetShortcut]" & vbCrLf & "URL=" & DefInstance.tstxt.Text & vbCrLf)
        Catch ex As Exception
            MediaPlayerUtils.ShowError(ex.Message, "favourites")
        End Try
    End Sub

    Private Sub addSubNodeMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles addSubNodeMenuItem.Click
        AddChildNode(sender, e)
    End Sub
#End Region

End Class
