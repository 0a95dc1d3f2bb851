Imports System.IO
Imports System.Reflection
Imports WindowsApplication4

''' <summary>
''' The media page (MainForm's tabmedia, MediaPlayerUtils) on the player and shell stand-ins: no
''' CD drive, playlists in memory. Each job runs from the window's own controls and menus; the
''' program's messages (MsgBox) are closed as they come up (ModalDialogs) and read. Media paths are
''' written with backslashes, as the program splits them (MONO_IOMAP=all). The extension separator
''' is a hidden string: the program reads the extension from one character past where the
''' separator starts (its real text is one character), so with the stand-in text the extension it
''' reads is the separator's remaining characters followed by the file's own extension.
''' </summary>
<Collection("MainForm")>
Public Class MediaTests

    ''' <summary>
    ''' The separator is taken from the program's resource strings as the program itself takes it;
    ''' Ext keeps everything after its first character.
    ''' </summary>
    Private Shared ReadOnly Sep As String = ResourceStrings.caq(634706902)
    Private Shared ReadOnly Ext As String = Sep.Substring(1)
    ''' <summary>
    ''' One folder under the temp path, shared by every test; the constructor rewrites its two files
    ''' each time.
    ''' </summary>
    Private Shared ReadOnly Folder As String = Path.Combine(Path.GetTempPath(), "wa4-media-tests")
    ''' <summary>
    ''' The shared default MainForm, so lists and playlists left by one test carry into the next
    ''' unless the constructor empties them.
    ''' </summary>
    Private ReadOnly main As MainForm = MainForm.DefInstance

    Public Sub New()
        Directory.CreateDirectory(Folder)
        ' The file names join a base name, the separator and an extension, so the extension the
        ' program reads is Ext followed by mp3 or wav.
        File.WriteAllText(Path.Combine(Folder, "one" & Sep & "mp3"), "1")
        File.WriteAllText(Path.Combine(Folder, "two" & Sep & "wav"), "2")
        ' What Main does before the window: the folders under the program's folder (lib\).
        MediaPlayerUtils.Initialize_paths()
        ' The window is shown once; later tests find it visible and skip this step.
        If Not main.Visible Then ModalDialogs.Closing(Sub() main.Show())
        ' Form Load gives the lists their menus after reading the program's key, which Main names;
        ' no Main runs here, so Load stops before that step: it is run as Load runs it.
        GetType(MainForm).GetMethod("createcontectmnu", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(main, Nothing)
        ' Selecting the media tab runs the page's first-showing set-up, and any messages it raises
        ' are closed.
        ModalDialogs.Closing(Sub() main.tabmain.SelectedTab = main.tabmedia)
        ' mp3 enabled (flag 1), wav listed but disabled (flag 0).
        MediaPlayerUtils.SupportedExtensions = New String() {Ext & "MP31", Ext & "WAV0"}
        ' The only alternate entry carries flag 0.
        MediaPlayerUtils.AlternateExtensions = New String() {"CDDA0"}
        ' Both lists are emptied so each test starts with no rows from an earlier one.
        main.MusicListView.Items.Clear()
        main.lstvwBurn.Items.Clear()
    End Sub

    Private Shared Function Win(ByVal name As String) As String
        ' A path such as /tmp/wa4-media-tests/x comes back as \tmp\wa4-media-tests\x.
        Return Path.Combine(Folder, name).Replace("/", "\")
    End Function

    Private Shared Function Texts(ByVal dialogs As List(Of Form)) As String()
        Return dialogs.Select(Function(f) ModalDialogs.Message(f)).ToArray()
    End Function

    ''' <summary>
    ''' Chooses the two files in the open dialog of the media toolbar's open button (their names typed
    ''' into its file name box, its Open button pressed) and selects both rows of the music list.
    ''' </summary>
    Private Sub ListTwoFiles()
        ' Each full path is quoted and the two are separated by a space, the form in which the
        ' open dialog's name box takes several files at once.
        Dim names As String = """" & Path.Combine(Folder, "one" & Sep & "mp3") & """ """ & Path.Combine(Folder, "two" & Sep & "wav") & """"
        Dim others As New List(Of Form)
        Dim answered As Boolean = False
        ModalDialogs.Handling(Sub() main.ToolStripbtnopen.PerformClick(),
                              Sub(f)
                                  Dim open As Button = f.Controls.OfType(Of Button)().FirstOrDefault(Function(b) b.Text = "Open")
                                  ' The answered flag keeps a later tick from typing the names
                                  ' again into the dialog while it is still closing.
                                  If open IsNot Nothing AndAlso Not answered Then
                                      answered = True
                                      ' The file name box is the dialog's one editable combo box
                                      ' (DropDown style).
                                      f.Controls.OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = names
                                      open.PerformClick()
                                  Else
                                      ' Any other modal form counts as an unexpected message and
                                      ' is closed; the assert below requires there be none.
                                      others.Add(f)
                                      f.Close()
                                  End If
                              End Sub)
        Assert.Empty(others)
        ' Every row is selected, so later actions act on both files.
        For Each it As ListViewItem In main.MusicListView.Items
            it.Selected = True
        Next
    End Sub

    ''' <summary>
    ''' Presses the media toolbar's add button and, in the frmplaylistname it opens, names the
    ''' playlist, ticks "add the selected files" and presses Create; returns the other dialogs.
    ''' </summary>
    Private Function CreateFromToolbar(ByVal name As String) As List(Of Form)
        Dim others As New List(Of Form)
        Dim answered As Boolean = False
        ModalDialogs.Handling(Sub() main.ToolStripBtnadditem.PerformClick(),
                              Sub(f)
                                  Dim dlg As frmplaylistname = TryCast(f, frmplaylistname)
                                  If dlg Is Nothing Then
                                      ' A form can still be open at the next tick after Close, so
                                      ' it is added only once.
                                      If Not others.Contains(f) Then others.Add(f)
                                      f.Close()
                                  ElseIf Not answered Then
                                      answered = True
                                      dlg.NameTextBox.Text = name
                                      dlg.chkaddfiles.Checked = True
                                      ' Pressed after this tick, so the timer closes the message it shows.
                                      dlg.BeginInvoke(New Action(Sub() dlg.CreateButton.PerformClick()))
                                  End If
                              End Sub)
        ' Fails the test if the playlist name dialog never came up.
        Assert.True(answered)
        Return others
    End Function

    ''' <summary>The item of the control's context menu named name.</summary>
    Private Shared Function MenuItemOf(ByVal c As Control, ByVal name As String) As ToolStripItem
        ' The item collection's string indexer gives Nothing when no item has that name.
        Return c.ContextMenuStrip.Items(name)
    End Function

    ''' <summary>
    ''' Runs the page's first-showing set-up again on emptied controls, without the drive tree's
    ''' file, and returns the messages it showed.
    ''' </summary>
    Private Function SetUpAgain() As String()
        ' The combos and trees are emptied so the set-up fills them from nothing, and any
        ' duplicates would then come from the set-up itself.
        main.cmdmlists.Items.Clear()
        main.toolStripCmdBurnCd.Items.Clear()
        For Each tv As TreeView In {main.MediaTreeView, main.treeDrives, main.treeBurn, main.NavigationTree}
            tv.Nodes.Clear()
        Next
        ' The drive tree's file is deleted so the set-up must write it again.
        File.Delete(Path.Combine(Application.StartupPath, "lib", "cdrom.ipm"))
        ' Clearing the private ready flag makes the next selection of the tab run the set-up
        ' again.
        GetType(MainForm).GetField("_mediaPageReady", BindingFlags.Instance Or BindingFlags.NonPublic).SetValue(main, False)
        ' Leaving the media tab first makes selecting it below a real change of tab.
        main.tabmain.SelectedTab = main.Tabunits
        Return Texts(ModalDialogs.Closing(Sub() main.tabmain.SelectedTab = main.tabmedia))
    End Function

    <Fact>
    Public Sub MediaPageSetUpFinishesWithoutACdDrive()
        Assert.Empty(SetUpAgain())
        ' With no CD drive, the CD combo gets no items while the burn combo gets exactly one.
        Assert.Equal(0, main.toolStripCmdCdrom.Items.Count)
        Assert.Equal(1, main.toolStripCmdBurnCd.Items.Count)
        Assert.Equal("noplaylistfound!!!", main.cmdmlists.Text)
        Assert.Equal("Mini", main.AxWindowsMediaPlayer1.uiMode)
        ' The position bar starts at the player's volume setting.
        Assert.Equal(main.AxWindowsMediaPlayer1.settings.volume, main.SetPositionTrackBar.Value)
        Assert.True(main.timmusic.Enabled)
    End Sub

    <Fact>
    Public Sub DriveTreesListTheReadyDrivesAndKeepTheirFileUnderLib()
        SetUpAgain()
        ' Each tree has one root whose children are one node per ready drive.
        Dim ready As Integer = DriveInfo.GetDrives().Count(Function(d) d.IsReady)
        For Each tv As TreeView In {main.MediaTreeView, main.treeDrives, main.treeBurn}
            Assert.Equal(ready, tv.Nodes(0).Nodes.Count)
        Next
        ' The file's first line is its header, rootname;volumelabel.
        Assert.Equal("rootname;volumelabel", File.ReadAllLines(Path.Combine(Application.StartupPath, "lib", "cdrom.ipm"))(0))
    End Sub

    <Fact>
    Public Sub AppearanceComesFromTheSettings()
        Assert.Equal(SettingsModule.GetSettings().lbrip011, main.MusicListView.Font)
        Assert.Equal(SettingsModule.GetSettings().lstmusicplay, main.lstvwBurn.BackColor)
        Assert.Equal(SettingsModule.GetSettings().TabControl1, main.tabBurn.BackColor)
    End Sub

    <Fact>
    Public Sub PlaylistCreatedFromTwoChosenFilesIsListedAndShown()
        ListTwoFiles()
        ' Creating the playlist raises exactly one message, this one.
        Assert.Equal(New String() {"playlist/musiclibrary media list created"}, Texts(CreateFromToolbar("media list")))
        Assert.Contains("media list", main.cmdmlists.Items.Cast(Of Object).Select(Function(o) CStr(o)))
        ' getByName returns a playlist array; Item(0) is the playlist itself, and count is its two
        ' media items.
        Assert.Equal(2, main.AxWindowsMediaPlayer1.playlistCollection.getByName("media list").Item(0).count)

        ' The rows are cleared so that the two rows afterwards must come from choosing the
        ' playlist in the combo.
        main.MusicListView.Items.Clear()
        main.cmdmlists.SelectedItem = "media list"
        Assert.Equal(2, main.MusicListView.Items.Count)
    End Sub

    <Fact>
    Public Sub EmptyPlaylistNameCreatesNothing()
        ListTwoFiles()
        ' The playlist count is taken before, so a name of only spaces must leave it unchanged and
        ' raise no other dialog.
        Dim before As Integer = main.AxWindowsMediaPlayer1.playlistCollection.getAll().count
        Assert.Empty(CreateFromToolbar("   "))
        Assert.Equal(before, main.AxWindowsMediaPlayer1.playlistCollection.getAll().count)
    End Sub

    <Fact>
    Public Sub PlaylistChosenInTheComboIsDeletedByTheRemoveButton()
        ListTwoFiles()
        CreateFromToolbar("road mix")
        main.cmdmlists.SelectedItem = "road mix"
        ' The remove button deletes the chosen playlist without a message, removing it from the
        ' combo and from the player's collection.
        Assert.Empty(ModalDialogs.Closing(Sub() main.ToolStripBtnremoveitem.PerformClick()))
        Assert.DoesNotContain("road mix", main.cmdmlists.Items.Cast(Of Object).Select(Function(o) CStr(o)))
        Assert.Equal(0, main.AxWindowsMediaPlayer1.playlistCollection.getByName("road mix").count)
    End Sub

    <Fact>
    Public Sub SearchingTheDrivesAgainLeavesOneRootPerTree()
        SetUpAgain()
        Dim ready As Integer = DriveInfo.GetDrives().Count(Function(d) d.IsReady)
        ' The drives are searched twice, from the toolbar and from the burn tree's menu, and each
        ' tree must still hold a single root.
        Assert.Empty(ModalDialogs.Closing(Sub() main.ToolStripbtnsearchdrives.PerformClick()))
        Assert.Empty(ModalDialogs.Closing(Sub() MenuItemOf(main.treeBurn, "refreshViewMenuItem").PerformClick()))
        For Each tv As TreeView In {main.MediaTreeView, main.treeDrives, main.treeBurn}
            Assert.Equal(1, tv.Nodes.Count)
            Assert.Equal(ready, tv.Nodes(0).Nodes.Count)
        Next
    End Sub

    <Fact>
    Public Sub PlayingTheSelectedRowsPlaysTheSupportedFileAndFillsNowPlaying()
        ListTwoFiles()
        main.PlaySelectedToolStripMenuItem.PerformClick()
        ' Only the mp3, flagged 1, enters the working playlist; the wav, flagged 0, is left out,
        ' giving 1 item for 2 selected rows.
        Assert.Equal(1, main.AxWindowsMediaPlayer1.playlistCollection.getByName(MediaPlayerUtils.WorkingPlaylistName).Item(0).count)
        Assert.Equal(WMPLib.WMPPlayState.wmppsPlaying, main.AxWindowsMediaPlayer1.playState)

        ' The box is emptied so the text read afterwards can only have been written by the tick.
        main.ResultTextBox.Text = String.Empty
        ' The private timer handler is called directly instead of waiting for the timer.
        Dim tick As MethodInfo = GetType(MainForm).GetMethod("timmusic_Tick", BindingFlags.Instance Or BindingFlags.NonPublic)
        Assert.Empty(ModalDialogs.Closing(Sub() tick.Invoke(main, New Object() {main.timmusic, EventArgs.Empty})))
        ' The tick writes the playing file's name, the mp3, into the result box.
        Assert.Equal("one" & Sep & "mp3", main.ResultTextBox.Text)
        Assert.Equal("00:00", main.ToolStripstatuslb.Text)
    End Sub

    <Fact>
    Public Sub ExtensionIsSupportedOnlyWhenListedWithFlagOne()
        ' The first element of the returned array is the support flag: mp3 is listed with flag 1,
        ' wav with 0, and ogg is not listed at all.
        Assert.True(CBool(MediaPlayerUtils.cdromtrackcheckandconvert(Win("one" & Sep & "mp3"))(0)))
        Assert.False(CBool(MediaPlayerUtils.cdromtrackcheckandconvert(Win("two" & Sep & "wav"))(0)))
        Assert.False(CBool(MediaPlayerUtils.cdromtrackcheckandconvert(Win("three" & Sep & "ogg"))(0)))
    End Sub

    <Fact>
    Public Sub CdTrackAddressesAreNotSplitAsFilePaths()
        ' No drive here to look the track up, but neither address may come back as a file name.
        For Each address As String In {"cdda:#/0#3", "cdrom:#/D/3"}
            Dim found As ArrayList = Nothing
            ' The call is wrapped in Closing because, with no drive, it may raise messages.
            ModalDialogs.Closing(Sub() found = MediaPlayerUtils.Getcdromtrackplaylist(address))
            Assert.DoesNotContain(address, found.Cast(Of String)())
        Next
    End Sub

    <Fact>
    Public Sub FileDetailsOpenFromTheMusicListsAndTheBurnListsMenus()
        ListTwoFiles()
        ' The statistics item opens exactly one details form, which lists both selected files.
        Dim info As frminfo = ModalDialogs.Closing(Sub() MenuItemOf(main.MusicListView, "statsStripMenuItem11").PerformClick()).OfType(Of frminfo)().Single()
        Assert.Equal(2, info.infoListView.Items.Count)
        ' The shell stand-in knows no lengths, so the total stays at zero time.
        Assert.Equal("size(00:00:00", info.LabTotalTimeLabel.Text)

        ' The rows are moved to the burn list first, so the burn list's file-size item has
        ' something to report.
        ModalDialogs.Closing(Sub() MenuItemOf(main.lstvwBurn, "MoveToBurnViewToolStripMenuItem").PerformClick())
        Dim burn As frminfoplaylist = ModalDialogs.Closing(Sub() MenuItemOf(main.lstvwBurn, "FilesizeToolStripMenuItem").PerformClick()).OfType(Of frminfoplaylist)().Single()
        ' The last row of the summary is the record count, two.
        Assert.Equal({"No of Records", "2"}, burn.playlistinfoListView.Items.Cast(Of ListViewItem)().Last().SubItems.Cast(Of ListViewItem.ListViewSubItem)().Select(Function(i) i.Text).ToArray())
        Assert.Equal(2, main.AxWindowsMediaPlayer1.playlistCollection.getByName(MediaPlayerUtils.BurnPlaylistName).Item(0).count)
    End Sub

    <Fact>
    Public Sub CdImportWithoutADriveEndsInTheProgramsMessage()
        ' Drive letter D gives -1, meaning no CD drive by that letter, which is what makes the
        ' import fail.
        Assert.Equal(-1, main.rtncdromdriveinteger("D"))
        Dim seen As List(Of Form) = ModalDialogs.Closing(Sub() main.ToolStripBtnimportcdrom.PerformClick())
        ' The import ends in exactly one dialog captioned MUS Module and adds no rows.
        Assert.Equal(New String() {"MUS Module"}, seen.Select(Function(f) f.Text).ToArray())
        Assert.Empty(main.MusicListView.Items)
    End Sub

    <Fact>
    Public Sub BurningWithoutABurnerEndsInTheProgramsMessage()
        ListTwoFiles()
        ModalDialogs.Closing(Sub() main.MoveToBurnViewToolStripMenuItem.PerformClick())
        ' Moving to the burn view leaves both rows checked there.
        Assert.Equal(2, main.lstvwBurn.CheckedItems.Count)
        Dim seen As String() = Texts(ModalDialogs.Closing(Sub() main.toolStripBtnBurnSelectedBurn.PerformClick()))
        ' The burn attempt's final message is the one checked, and the burn playlist keeps its two
        ' items.
        Assert.Equal("cant burn playlist", seen.Last())
        Assert.Equal(2, main.AxWindowsMediaPlayer1.playlistCollection.getByName(MediaPlayerUtils.BurnPlaylistName).Item(0).count)
    End Sub

    <Fact>
    Public Sub StopTakesTheSizeOfTheDriveInTheBurnBoxAsTheDiscCapacity()
        Dim drive As DriveInfo = DriveInfo.GetDrives().First(Function(d) d.IsReady)
        ' Typing a ready drive's name into the burn box makes stop take that drive's total size as
        ' the disc capacity.
        main.toolStripCmdBurnCd.Text = drive.Name
        Assert.Empty(ModalDialogs.Closing(Sub() main.ToolStripavstop.PerformClick()))
        Assert.Equal(drive.TotalSize, MediaPlayerUtils.TotalBytes)
        ' The box's caption names no drive: the program's message, the capacity kept.
        main.toolStripCmdBurnCd.SelectedIndex = 0
        Assert.Equal(New String() {"MUS Module"}, ModalDialogs.Closing(Sub() main.ToolStripavstop.PerformClick()).Select(Function(f) f.Text).ToArray())
        Assert.Equal(drive.TotalSize, MediaPlayerUtils.TotalBytes)
        ' The capacity is reset so later tests do not inherit this drive's size.
        MediaPlayerUtils.TotalBytes = 0
    End Sub

    <Fact>
    Public Sub FavouriteIsSavedUnderTheGivenName()
        ' The Web Bookmark menu entry must open a favourites dialog.
        Assert.Contains(ModalDialogs.Closing(Sub() FormulaSolver.DispatchMenuItem("Web Bookmark", Nothing, EventArgs.Empty)), Function(f) TypeOf f Is frmiedialogfavs)
        ' The address box supplies the URL that the saved favourite points to.
        main.tstxt.Text = "http://example.org/"
        Dim dlg As New frmiedialogfavs
        dlg.Show()
        dlg.DisplayNameTextBox.Text = "wa4-media-fav"
        Assert.Empty(ModalDialogs.Closing(Sub() dlg.SaveButton.PerformClick()))
        Assert.True(dlg.IsDisposed)
        ' The file is looked for in Favorites, or in the Personal folder when Favorites gives an
        ' empty path.
        Dim folder As String = Environment.GetFolderPath(Environment.SpecialFolder.Favorites)
        If folder = String.Empty Then folder = Environment.GetFolderPath(Environment.SpecialFolder.Personal)
        Dim file As String = Path.Combine(folder, "wa4-media-fav.url")
        Assert.Contains("URL=http://example.org/", IO.File.ReadAllText(file))
        ' The written .url file is removed so the test leaves nothing behind.
        IO.File.Delete(file)
    End Sub

    <Fact>
    Public Sub HomeButtonOpensTheHomeAddressInTheBrowserPage()
        ' The address box is emptied so that its text afterwards must come from the home button.
        main.tstxt.Text = String.Empty
        Assert.Empty(ModalDialogs.Closing(Sub() main.ToolStripMenuhome.PerformClick()))
        Assert.Equal(MediaPlayerUtils.StatusText, main.tstxt.Text)
        Assert.Same(main.TabWebPage, main.tabmain.SelectedTab)
    End Sub

    <Fact>
    Public Sub HelpWindowShowsTheShortcutKeysAndCloses()
        ' The build ships the help file beside the program; the test host's folder is the start path.
        Dim shipped As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Galberia_shortcutkeys..txt")
        ' The copy overwrites any file left by an earlier run.
        File.Copy(shipped, Path.Combine(Application.StartupPath, "Galberia_shortcutkeys..txt"), True)
        Assert.Empty(ModalDialogs.Closing(Sub() main.HelpFilesToolStripMenuItem.PerformClick()))
        ' The help window is reached through DialogFactory, and closing it must dispose it.
        Dim help As frmDisplayhelp = DialogFactory.Forms.HelpForm
        Assert.Contains("Shortcut", help.rchSymboltxt.Text)
        help.BtnClose.PerformClick()
        Assert.True(help.IsDisposed)
    End Sub

    <Fact>
    Public Sub ClearButtonEmptiesTheMusicList()
        ListTwoFiles()
        ' Clearing needs no dialog handling and must leave no rows.
        main.ToolStripbtnclearmusiclist.PerformClick()
        Assert.Empty(main.MusicListView.Items)
    End Sub

    <Fact>
    Public Sub AddToPlayNowAppendsTheSelectedRowsToThePlayingList()
        ListTwoFiles()
        ' The working playlist is removed first, so its count afterwards is only what this button
        ' appended: both rows, the disabled wav included.
        MediaPlayerUtils.remove_playlist(MediaPlayerUtils.WorkingPlaylistName, False)
        Assert.Empty(ModalDialogs.Closing(Sub() main.ToolStripBtnAddtoPlayNow.PerformClick()))
        Assert.Equal(2, main.AxWindowsMediaPlayer1.playlistCollection.getByName(MediaPlayerUtils.WorkingPlaylistName).Item(0).count)
    End Sub

    <Fact>
    Public Sub PositionBarMovesThePlayingItemToItsPercentage()
        ListTwoFiles()
        main.PlaySelectedToolStripMenuItem.PerformClick()
        Dim controls As WMPLib.IWMPControls3 = CType(main.AxWindowsMediaPlayer1.Ctlcontrols, WMPLib.IWMPControls3)
        ' The position is set to 30 first, so reading 0 afterwards shows that the scroll handler
        ' moved it.
        controls.currentPosition = 30
        main.SetPositionTrackBar.Value = 50
        ' OnScroll is protected, so it is called by reflection to raise Scroll as a user drag
        ' would.
        Dim scroll As MethodInfo = GetType(TrackBar).GetMethod("OnScroll", BindingFlags.Instance Or BindingFlags.NonPublic)
        Assert.Empty(ModalDialogs.Closing(Sub() scroll.Invoke(main.SetPositionTrackBar, New Object() {EventArgs.Empty})))
        ' The player stand-in's media have no length, so half-way is the start.
        Assert.Equal(0.0, controls.currentPosition)
    End Sub

    <Fact>
    Public Sub PlayerBarAndTheControlsBesideItTakeAClickAtTheirCentre()
        For Each item As ToolStripItem In {main.ToolStripavplay, main.ToolStripavstop}
            ' A click at each button's centre inside the panel must land on the player toolbar,
            ' not on a control covering it.
            Assert.Same(main.toolstripav, HitItemIn(main.panvidcontrols, item))
        Next
        For Each c As Control In {main.labTrackInfo, main.labtracktotaltime, main.balupdown, main.labtimeprogress, main.labtrack, main.Lbbalance, main.SetPositionTrackBar}
            ' Each control must lie wholly inside the panel's client area and be the control hit
            ' at its own centre.
            Assert.True(main.panvidcontrols.ClientRectangle.Contains(c.Bounds), c.Name)
            Assert.Same(c, HitIn(main.panvidcontrols, c))
        Next
    End Sub

    <Fact>
    Public Sub RipAndBurnHeadersOpenTheirTabsWhoseToolbarsAreInFront()
        For Each bar As ToolStrip In {main.toolStripBurn, main.toolStripRip}
            ' Tab 0 is the rip header and tab 1 the burn header; the height range guards against a
            ' header drawn with no size.
            Dim header As Rectangle = main.TabControl1.GetTabRect(If(bar Is main.toolStripRip, 0, 1))
            Assert.InRange(header.Height, 16, 40)
            ' The header is clicked at its centre, and that click must bring the matching toolbar
            ' into view.
            ClickAt(main.TabControl1, New Point(header.X + header.Width \ 2, header.Y + header.Height \ 2))
            Assert.True(bar.Visible)
            For Each item As ToolStripItem In bar.Items
                ' Items moved to the overflow menu are skipped, since they are not laid out on the
                ' bar itself.
                If Not item.IsOnOverflow Then Assert.Same(bar, HitItemIn(bar.Parent, item))
            Next
        Next
    End Sub

    <Fact>
    Public Sub AddressTypedIntoTheWebBoxIsOpenedByGo()
        Dim box As TextBox = main.tstxt.TextBox
        ' The hit test must reach the text box hosted inside the menu strip item, and the box must
        ' be wide enough for the sample address.
        Assert.Same(box, HitItemIn(main.MenuStrip1, main.tstxt))
        Assert.True(box.Width > TextRenderer.MeasureText("http://example.org/", box.Font).Width)
        box.Text = "http://example.org/"
        ' Go must open the typed address on the web page tab without raising a message.
        Assert.Empty(ModalDialogs.Closing(Sub() main.menuwebgo.PerformClick()))
        Assert.Same(main.TabWebPage, main.tabmain.SelectedTab)
    End Sub

End Class
