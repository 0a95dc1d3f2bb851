Imports System.IO
Imports System.Reflection
Imports WindowsApplication4

''' <summary>
''' The media page (MainForm's tabmedia, MediaPlayerUtils) on the player and shell stand-ins: no
''' CD drive, playlists in memory. The program's messages (MsgBox) are closed as they come up and
''' their captions kept, so no test waits on a dialog. Media paths are written with backslashes,
''' as the program splits them, and so need MONO_IOMAP=all. The extension separator is a hidden
''' string: its stand-in text is put into the file names, so the program's own split finds the
''' extension after it.
''' </summary>
<Collection("MainForm")>
Public Class MediaTests

    Private Const Sep As String = "634706902"
    Private Shared ReadOnly Folder As String = Path.Combine(Path.GetTempPath(), "hmedia-tests")
    Private ReadOnly main As MainForm = MainForm.DefInstance

    Public Sub New()
        Directory.CreateDirectory(Folder)
        File.WriteAllText(Path.Combine(Folder, "one" & Sep & "mp3"), "1")
        File.WriteAllText(Path.Combine(Folder, "two" & Sep & "wav"), "2")
        MediaPlayerUtils.SupportedExtensions = New String() {"MP31", "WAV0"}
        MediaPlayerUtils.AlternateExtensions = New String() {"CDDA0"}
        Messages(Sub() main.tabmain.SelectedTab = main.tabmedia)
        Messages(Sub() CallPrivate(main, "ShowMediaPage", main.tabmain, EventArgs.Empty))
        main.MusicListView.Items.Clear()
    End Sub

    Private Shared Function Win(ByVal name As String) As String
        Return Path.Combine(Folder, name).Replace("/", "\")
    End Function

    Private Shared Sub CallPrivate(ByVal target As Object, ByVal name As String, ByVal ParamArray args() As Object)
        target.GetType().GetMethod(name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).Invoke(target, args)
    End Sub

    ''' <summary>Runs the action and returns the captions of the dialogs it showed, closing each.</summary>
    Private Shared Function Messages(ByVal action As Action) As List(Of String)
        Dim seen As New List(Of String)
        Dim t As New Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                   If f.Modal Then
                                       seen.Add(f.Text)
                                       f.Close()
                                   End If
                               Next
                           End Sub
        t.Start()
        Try
            action()
        Finally
            t.Stop()
            t.Dispose()
        End Try
        Return seen
    End Function

    Private Sub ListTwoFiles()
        Messages(Sub() MediaPlayerUtils.getmusiccdromformatselected(New ArrayList From {Win("one" & Sep & "mp3"), Win("two" & Sep & "wav")}))
        For Each it As ListViewItem In main.MusicListView.Items
            it.Selected = True
        Next
    End Sub

    Private Function CreateFromDialog(ByVal name As String) As List(Of String)
        Dim dlg As New frmplaylistname
        dlg.NameTextBox.Text = name
        dlg.chkaddfiles.Checked = True
        Dim seen As List(Of String) = Messages(Sub() CallPrivate(dlg, "createml", dlg.CreateButton, EventArgs.Empty))
        dlg.Dispose()
        Return seen
    End Function

    <Fact>
    Public Sub MediaPageSetUpFinishesWithoutACdDrive()
        Assert.Equal(0, main.SetToolStripSelector.Items.Count)
        Assert.Contains("noplaylistfound!!!", main.cmdmlists.Items.Cast(Of Object).Select(Function(o) CStr(o)))
        Assert.Equal("Drives", main.SetDrivesTreeView.Nodes(0).Text)
        Assert.Equal(DriveInfo.GetDrives().Count(Function(d) d.IsReady), main.SetDrivesTreeView.Nodes(0).Nodes.Count)
    End Sub

    <Fact>
    Public Sub PlaylistCreatedFromTwoChosenFilesIsListedAndShown()
        ListTwoFiles()
        Assert.Equal(2, main.MusicListView.SelectedItems.Count)
        CreateFromDialog("hmedia list")
        Assert.Contains("hmedia list", main.cmdmlists.Items.Cast(Of Object).Select(Function(o) CStr(o)))
        Assert.Equal(2, main.AxWindowsMediaPlayer1.playlistCollection.getByName("hmedia list").Item(0).count)

        main.MusicListView.Items.Clear()
        main.cmdmlists.SelectedItem = "hmedia list"
        Assert.Equal(2, main.MusicListView.Items.Count)
    End Sub

    <Fact>
    Public Sub EmptyPlaylistNameCreatesNothing()
        ListTwoFiles()
        Dim before As Integer = main.AxWindowsMediaPlayer1.playlistCollection.getAll().count
        Assert.Empty(CreateFromDialog("   "))
        Assert.Equal(before, main.AxWindowsMediaPlayer1.playlistCollection.getAll().count)
    End Sub

    <Fact>
    Public Sub PlayingTheSelectedRowsPlaysTheSupportedFileAndFillsNowPlaying()
        ListTwoFiles()
        CallPrivate(main, "playSelectedMenuItem_Click", Nothing, EventArgs.Empty)
        Dim played As WMPLib.IWMPPlaylist = main.AxWindowsMediaPlayer1.playlistCollection.getByName(MediaPlayerUtils.WorkingPlaylistName).Item(0)
        Assert.Equal(1, played.count)
        Assert.Equal(WMPLib.WMPPlayState.wmppsPlaying, main.AxWindowsMediaPlayer1.playState)

        main.ResultTextBox.Text = String.Empty
        Messages(Sub() CallPrivate(main, "timmusic_Tick", Nothing, EventArgs.Empty))
        Assert.Equal("one" & Sep & "mp3", main.ResultTextBox.Text)
        Assert.Equal("00:00", main.SetMainToolStripLabel.Text)
    End Sub

    <Fact>
    Public Sub ExtensionIsSupportedOnlyWhenListedWithFlagOne()
        Assert.True(CBool(MediaPlayerUtils.cdromtrackcheckandconvert(Win("one" & Sep & "mp3"))(0)))
        Assert.False(CBool(MediaPlayerUtils.cdromtrackcheckandconvert(Win("two" & Sep & "wav"))(0)))
        Assert.False(CBool(MediaPlayerUtils.cdromtrackcheckandconvert(Win("three" & Sep & "ogg"))(0)))
    End Sub

    <Fact>
    Public Sub FileDetailsWindowListsTheSelectedFilesWithTheirTotalTime()
        ListTwoFiles()
        Dim info As New frminfo
        Assert.Empty(Messages(Sub() info.Show()))
        Assert.Equal(2, info.infoListView.Items.Count)
        Assert.Equal("size(00:00:00", info.LabTotalTimeLabel.Text)
        info.Close()
    End Sub

    <Fact>
    Public Sub CdImportWithoutADriveEndsInTheProgramsMessage()
        Assert.Equal(-1, main.rtncdromdriveinteger("D"))
        Dim seen As List(Of String) = Messages(Sub() main.ToolStripBtnimportcdrom_Click(Nothing, EventArgs.Empty))
        Assert.Equal(New String() {"MUS Module"}, seen.ToArray())
    End Sub

    <Fact>
    Public Sub BurningWithoutABurnerEndsInTheProgramsMessage()
        main.SetPlaylistView.Items.Clear()
        Messages(Sub() MediaPlayerUtils.getmediacamerext(New ArrayList From {Win("one" & Sep & "mp3")}))
        Dim seen As List(Of String) = Messages(Sub() CallPrivate(main, "toolStripBtnBurnSelectedBurn_Click", Nothing, EventArgs.Empty))
        Assert.Equal(1, seen.Count)
        Assert.Equal(1, main.AxWindowsMediaPlayer1.playlistCollection.getByName(MediaPlayerUtils.BurnPlaylistName).Item(0).count)
    End Sub

    <Fact>
    Public Sub FavouriteIsSavedUnderTheGivenName()
        main.tstxt.Text = "http://example.org/"
        Dim dlg As New frmiedialogfavs
        dlg.DisplayNameTextBox.Text = "hmedia-fav"
        Assert.Empty(Messages(Sub() dlg.frmiefavoritesdisplaysave(dlg.SaveButton, EventArgs.Empty)))
        Dim folder As String = Environment.GetFolderPath(Environment.SpecialFolder.Favorites)
        If folder = String.Empty Then folder = Environment.GetFolderPath(Environment.SpecialFolder.Personal)
        Dim file As String = Path.Combine(folder, "hmedia-fav.url")
        Assert.Contains("URL=http://example.org/", IO.File.ReadAllText(file))
        IO.File.Delete(file)
    End Sub

    <Fact>
    Public Sub HelpWindowShowsTheShortcutKeyFile()
        Dim help As New frmDisplayhelp
        Assert.Empty(Messages(Sub() help.Show()))
        Assert.Contains("Shortcut", help.rchSymboltxt.Text)
        help.Close()
    End Sub

End Class
