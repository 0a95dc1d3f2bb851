''' <summary>
''' Drives the Windows Media Player control on MainForm: startup setup of icons and player settings,
''' drive discovery through DriveInfo, WMI and the player's cdromCollection, playlist building,
''' parsing of track addresses, list views filled from shell detail columns, CD burning and erasing,
''' and theming from SettingsModule. Public fields hold state shared across calls, such as
''' TotalBytes, which Get_Machine_Properties sets and getburnplaylistinformation divides by. Track
''' addresses pass through Getcdromtrackplaylist, which turns cdda:, cdrom: or plain paths into a
''' name and folder pair for the list fillers. Most routines catch every exception and report it
''' through ShowError's message box.
''' </summary>
Module MediaPlayerUtils

#Region "MUSIC"
    ''' <summary>
    ''' Each entry is an extension followed by a one-digit switch. cdromtrackcheckandconvert drops
    ''' the last character to get the extension and accepts the entry only when that digit is 1, so
    ''' "MP31" is enabled for mp3 and "MP30" is not. A last character that is not a digit makes CInt
    ''' raise during the check. The array must be assigned before any playlist is filled.
    ''' </summary>
    Public SupportedExtensions() As String
    ''' <summary>
    ''' Startup switch read by musiccdcomponents: 1 turns the player's autoStart on, and any other
    ''' value turns it off.
    ''' </summary>
    Public AutoStartSetting As Integer
    ''' <summary>
    ''' Name compared with the playlist combo items at startup to choose the selected entry, and
    ''' passed to start_play when LoadLastPlaylist is 1.
    ''' </summary>
    Public SelectedPlaylistName As String
    ''' <summary>
    ''' When 1, musiccdcomponents lists the items of SelectedPlaylistName into MusicListView at the
    ''' end of startup, provided neither placeholder text is involved.
    ''' </summary>
    Public LoadLastPlaylist As Integer
    Public CleanupEnabled As Integer
    Public SeekOffset As Integer
    Public RefreshInterval As Integer
    Public RepeatMode As Integer
    ''' <summary>
    ''' 1 keeps MainForm on top; any other value clears TopMost.
    ''' </summary>
    Public TopMostSetting As Integer
    Public CurrentDriveName As String
    ''' <summary>
    ''' Same entry format as SupportedExtensions (an extension plus a 0 or 1 switch), but matched
    ''' against the text before the first semicolon of an address. A match here also sets the third
    ''' result element of cdromtrackcheckandconvert.
    ''' </summary>
    Public AlternateExtensions() As String
    Public ScanOffset As Integer
    Public ScanLimit As Integer
    Public SelectedTrackIndex As Integer
    Public ErrorCount As Integer
    Public VolumeLevel As Integer
    Public BalanceLevel As Integer
    ''' <summary>
    ''' Starts with a ResourceStrings.caq text. fncgetdrives appends every drive specifier plus "
    ''' came up: " to it and never resets it, so each further call adds the same specifiers again.
    ''' </summary>
    Public DriveList As String = ResourceStrings.caq(634707077)
    ''' <summary>
    ''' Drive count used as the loop bound in fncgetdrives. musiccdcomponents takes it from the
    ''' player's cdromCollection, while Get_Machine_Properties recounts CDRom-type drives from
    ''' DriveInfo, so the value depends on which ran last.
    ''' </summary>
    Public DriveCount As Integer = 0    'number of cdroms
    ''' <summary>
    ''' Root names of every drive, such as "C:\" and "D:\", taken from load_cdrom_inform(False) at
    ''' startup.
    ''' </summary>
    Public DriveItems As New ArrayList
    ''' <summary>
    ''' Playlist names from the player's library. cleanallplalists replaces them, and so does
    ''' musiccdcomponents when UsePlaylistFolder is set.
    ''' </summary>
    Public PlaylistNames As New ArrayList     'liste de playlists
    Public PendingItems As New ArrayList
    ''' <summary>
    ''' Player playlist that startplaylistmedia empties and refills, cdrompalyit plays and
    ''' removeplaylistitems prunes.
    ''' </summary>
    Public WorkingPlaylistName As String = "Played.wpl"      'playlist en cours
    ''' <summary>
    ''' Second playlist that removeplaylistitems prunes together with WorkingPlaylistName.
    ''' </summary>
    Public AltPlaylistName As String = String.Empty
    ''' <summary>
    ''' Attribute "name;value" strings of the item being played. screeninformation clears and
    ''' rebuilds them on each call while playback runs.
    ''' </summary>
    Public CurrentMediaAttributes As New ArrayList
    ''' <summary>
    ''' 0 checks SetSecondRadioOption at startup, 1 and 2 both check SetThirdRadioOption, and other
    ''' values leave both options as designed.
    ''' </summary>
    Public ViewMode As Integer = 0
    ''' <summary>
    ''' Playlist that getimage fills, that Getcdrommediaplaylist case 3 hands to the burner and that
    ''' getburnplaylistinformation sizes.
    ''' </summary>
    Public BurnPlaylistName As String = "Burnpl" ' playist for the burn order
    ''' <summary>
    ''' Root names of CDRom-type drives only; they fill both the burn combo and the rip combo.
    ''' </summary>
    Public CdromDrives As New ArrayList
    Public LastDriveName As String = String.Empty
    ''' <summary>
    ''' Capacity in bytes of the first ready CD-ROM drive found by Get_Machine_Properties. It is
    ''' only written while still 0, so the first value sticks. getburnplaylistinformation divides
    ''' the playlist size by it and shows 0 percent while it is 0.
    ''' </summary>
    Public TotalBytes As Long = 0
    Public StatusText As String = ResourceStrings.caq(634705415)
    Public IsBusy As Boolean = False
    Public ScannedItems As New ArrayList
    ''' <summary>
    ''' Running total of the file lengths in the burn playlist. getburnplaylistinformation resets it
    ''' to 0 before summing, so it holds only the last computation.
    ''' </summary>
    Public BytesProcessed As Long = 0
    Public ProgressStep As Integer = 0
    Public RetryCount As Integer = 0
    ''' <summary>
    ''' When False (the default), startup fills the playlist combo with the placeholder only and
    ''' does not read the player's playlists.
    ''' </summary>
    Public UsePlaylistFolder As Boolean = False
#End Region

#Region "component et initializations subs"
    ''' <summary>
    ''' sub proc: load informations related to files tracks and disk drives present
    ''' </summary>
    Public Sub musiccdcomponents()
        ' Runs the startup sequence behind frmdisprogress, moving its bar from 5 to 100 as each
        ' stage ends. The stages are: icon indexes, player volume and balance mirrored into
        ' controls, drive and playlist combos filled, view, top-most and autostart settings
        ' applied, and finally the last playlist optionally listed. Any exception abandons the
        ' remaining stages, leaves the bar where it stopped and shows one message.
        Dim c() As System.Windows.Forms.Control
        Dim cmbplaylist As New System.Windows.Forms.ToolStripComboBox
        Dim lblrip As New System.Windows.Forms.ToolStripComboBox
        Dim lbltag As New System.Windows.Forms.ToolStripComboBox
        Dim installationPath As String = "Software\Microsoft\MediaPlayer"
        Dim drivename As String
        Dim item As String
        Try
            My.Forms.frmdisprogress.mediaProgressBar1.Value = 5
            ' The count from the player's cdromCollection becomes DriveCount, the bound that
            ' fncgetdrives loops over.
            DriveCount = MainForm.DefInstance.AxWindowsMediaPlayer1.cdromCollection.count
            ' Every ImageIndex below points into SetIconImageList, so inserting or reordering
            ' images in that list changes which icon each button and tree shows.
            MainForm.DefInstance.treeDrives.ImageList = MainForm.DefInstance.SetIconImageList
            MainForm.DefInstance.ButtonSlot03.ImageIndex = 10
            MainForm.DefInstance.ButtonSlot04.ImageIndex = 4
            MainForm.DefInstance.ButtonOne.ImageIndex = 7
            MainForm.DefInstance.CalculateButton.ImageIndex = 9
            MainForm.DefInstance.btn_cmd_sequences.ImageIndex = 1
            MainForm.DefInstance.btn_cmd_data.ImageIndex = 2
            MainForm.DefInstance.SetDeleteMenuItem.ImageIndex = 8
            MainForm.DefInstance.SetSwitchMenuItem.ImageIndex = 6
            MainForm.DefInstance.SetReportMenuItem.ImageIndex = 7
            MainForm.DefInstance.SetRenameMenuItem.ImageIndex = 11
            MainForm.DefInstance.SetMoveMenuItem.ImageIndex = 14

            MainForm.DefInstance.MediaTreeView.ImageList = MainForm.DefInstance.SetIconImageList
            MainForm.DefInstance.MediaTreeView.ImageIndex = 19

            MainForm.DefInstance.treeBurn.ImageIndex = 16
            MainForm.DefInstance.NavigationTree.ImageIndex = 21
            MainForm.DefInstance.TreeView5.ImageIndex = 14
            MainForm.DefInstance.treeDrives.ImageIndex = 15

            MainForm.DefInstance.MediaTreeView.Dock = System.Windows.Forms.DockStyle.Fill
            MainForm.DefInstance.AxWindowsMediaPlayer1.Dock = System.Windows.Forms.DockStyle.Fill
            MainForm.DefInstance.SetButtonSlot05.ImageIndex = 49
            MainForm.DefInstance.SetButtonSlot04.ImageIndex = 66
            MainForm.DefInstance.SetButtonSlot02.ImageIndex = 20
            MainForm.DefInstance.SetButtonSlot03.ImageIndex = 61
            MainForm.DefInstance.btnPrint.ImageIndex = 68

            MainForm.DefInstance.NavigationTree.ImageList = MainForm.DefInstance.SetIconImageList
            MainForm.DefInstance.treeBurn.ImageList = MainForm.DefInstance.SetIconImageList
            MainForm.DefInstance.ButtonSlot02.ImageIndex = 69
            MainForm.DefInstance.ToolStripavplay.ImageIndex = 49
            MainForm.DefInstance.pdf.ImageIndex = 53
            MainForm.DefInstance.SetToolStripPauseButton.ImageIndex = 67
            MainForm.DefInstance.SetToolStripNextButton.ImageIndex = 68
            MainForm.DefInstance.PrincipalToolStripButton.ImageIndex = 71
            MainForm.DefInstance.ToolStripavmute.ImageIndex = 70
            MainForm.DefInstance.btn_media_vision.ImageIndex = 19
            MainForm.DefInstance.ToolStripBtnrefreshview.ImageIndex = 53
            MainForm.DefInstance.ToolStripavstop.ImageIndex = 67
            MainForm.DefInstance.SetExportButton.ImageIndex = 66
            MainForm.DefInstance.SetSaveButton.ImageIndex = 72
            MainForm.DefInstance.SetPrintButton.ImageIndex = 71
            MainForm.DefInstance.btn_cmd_getall.ImageIndex = 70
            MainForm.DefInstance.ToolStripbtnopen.ImageIndex = 0
            MainForm.DefInstance.ToolStripmnusettings.ImageIndex = 68

            My.Forms.form5.tvmedia.ImageList = MainForm.DefInstance.SetIconImageList
            My.Forms.form5.l3.ImageIndex = 76
            My.Forms.form5.l5.ImageIndex = 64

            ' The player's volume (0 to 100) is copied straight into the track bar. The bar's
            ' range must accept those values, or the assignment raises and stops the rest of
            ' startup.
            MainForm.DefInstance.SetPositionTrackBar.Value = MainForm.DefInstance.AxWindowsMediaPlayer1.settings.volume
            ' A balance of zero is copied unchanged. Any other value is divided by 10 before it
            ' goes into the up-down control, so a balance of -40 shows as -4.
            If MainForm.DefInstance.AxWindowsMediaPlayer1.settings.balance = 0 Then
                MainForm.DefInstance.balupdown.Value = MainForm.DefInstance.AxWindowsMediaPlayer1.settings.balance
            Else
                MainForm.DefInstance.balupdown.Value = CDec(MainForm.DefInstance.AxWindowsMediaPlayer1.settings.balance / 10)
            End If
            ' Mini mode keeps the player's compact controls, and mnumediaplayer replaces its
            ' context menu.
            MainForm.DefInstance.AxWindowsMediaPlayer1.uiMode = "Mini"
            MainForm.DefInstance.AxWindowsMediaPlayer1.enableContextMenu = True
            MainForm.DefInstance.AxWindowsMediaPlayer1.ContextMenuStrip = MainForm.DefInstance.mnumediaplayer
            '_____________________________
            My.Forms.frmdisprogress.mediaProgressBar1.Value = 15
            ' The same drive enumeration runs twice: every drive for DriveItems, and CDRom-type
            ' drives only for CdromDrives.
            DriveItems = load_cdrom_inform(False)
            My.Forms.frmdisprogress.mediaProgressBar1.Value = 20
            CdromDrives = load_cdrom_inform(True)
            lbltag = MainForm.DefInstance.toolStripCmdBurnCd
            ' The burn combo first gets a fixed ResourceStrings.caq entry, so index 0 exists and
            ' SelectedIndex = 0 below works even when the machine has no CD drive.
            lbltag.Items.Add(ResourceStrings.caq(634707959))
            For Each drivename In CdromDrives
                lbltag.Items.Add(drivename)
            Next
            My.Forms.frmdisprogress.mediaProgressBar1.Value = 40
            lbltag.SelectedIndex = 0
            lblrip = MainForm.DefInstance.toolStripCmdCdrom
            For Each drivename In CdromDrives
                lblrip.Items.Add(drivename)
            Next
            ' Index 0 needs at least one CD-ROM drive. With none, nothing is selected and the
            ' setup goes on.
            If lblrip.Items.Count > 0 Then lblrip.SelectedIndex = 0
            My.Forms.frmdisprogress.mediaProgressBar1.Value = 60

            ' Controls.Find with True searches the nested controls of TabPage33 for one named
            ' myWebBrowser. Only when it is found does it get enabled and setwebvalues run.
            c = MainForm.DefInstance.tabmain.TabPages("TabPage33").Controls.Find("myWebBrowser", True)
            If c.Length > 0 Then
                If c(0).Enabled = False Then
                    c(0).Enabled = True
                End If
                MainForm.DefInstance.setwebvalues(MainForm.DefInstance.tabmain)
            End If

            '____________________________________________________________________

            Select Case ViewMode
                Case 0
                    MainForm.DefInstance.SetSecondRadioOption.Checked = True
                Case 1
                    MainForm.DefInstance.SetThirdRadioOption.Checked = True
                Case 2
                    MainForm.DefInstance.SetThirdRadioOption.Checked = True
            End Select
            If TopMostSetting = 1 Then
                MainForm.DefInstance.TopMost = True
            Else
                MainForm.DefInstance.TopMost = False
            End If
            If AutoStartSetting = 1 Then
                MainForm.DefInstance.AxWindowsMediaPlayer1.settings.autoStart = True
            Else
                MainForm.DefInstance.AxWindowsMediaPlayer1.settings.autoStart = False
            End If

            My.Forms.frmdisprogress.mediaProgressBar1.Value = 80
            '______________________________________________________________

            cmbplaylist = MainForm.DefInstance.cmdmlists

            ' With UsePlaylistFolder set, every library playlist name is added, and the stored
            ' name is then looked for among them.
            If UsePlaylistFolder Then
                PlaylistNames = get_playlists()
                For Each drivename In PlaylistNames
                    cmbplaylist.Items.Add(drivename)
                Next
                ' The first pass that does not match sets index 0, and a later match overrides it
                ' and exits. SelectedPlaylistName is therefore chosen when present and the first
                ' playlist otherwise; with items A, B, C and B stored, B ends selected.
                For Each item In cmbplaylist.Items
                    If item = SelectedPlaylistName Then
                        cmbplaylist.SelectedItem = SelectedPlaylistName
                        Exit For
                    End If
                    cmbplaylist.SelectedIndex = 0
                Next
                ' An empty library gives the loop no passes, so the placeholder becomes the only
                ' entry and is selected.
                If cmbplaylist.Items.Count = 0 Then
                    cmbplaylist.Items.Add("noplaylistfound!!!")
                    cmbplaylist.SelectedIndex = 0
                End If
            Else
                cmbplaylist.Items.Add("noplaylistfound!!!")
                cmbplaylist.SelectedIndex = 0
            End If

            '_____________________________________________________________
            My.Forms.frmdisprogress.mediaProgressBar1.Value = 90
            ' Listing the last playlist needs LoadLastPlaylist = 1, a stored name other than
            ' "NoPlaylistFound!!!" and a combo SelectedText other than "noplaylistfound!!!". Both
            ' comparisons are case-sensitive. This routine adds the lower-case spelling to the
            ' combo, while cleanallplalists adds the mixed-case one.
            If LoadLastPlaylist = 1 AndAlso (Not (SelectedPlaylistName = "NoPlaylistFound!!!") And Not (cmbplaylist.SelectedText = "noplaylistfound!!!")) Then
                ' start_play does not begin playback; it only adds one MusicListView row per item
                ' of the named playlist.
                start_play(SelectedPlaylistName)
            End If
            FormulaSolver.ResetSolutionTexts()
            My.Forms.frmdisprogress.mediaProgressBar1.Value = 100
        Catch ex As Exception
            ShowError(ex.Message, ResourceStrings.caq(634707880))
        End Try
    End Sub

    ''' <summary>
    ''' Shows a modal exclamation box titled "MUS Module" that reads "The error &lt;othame&gt; came
    ''' up: &lt;myerror&gt;". For example, ShowError("disk full", "paths") shows "The error paths
    ''' came up: disk full". Every Catch in this module ends here, so errors surface only as these
    ''' boxes and are neither logged nor rethrown.
    ''' </summary>
    Public Sub ShowError(ByVal myerror As String, ByVal othame As String)
        MsgBox("The error " + othame + " came up: " + myerror, MsgBoxStyle.Exclamation, "MUS Module")
    End Sub

    ' The other modules report their errors under these names, in the same manner as ShowError.
    Public Sub ReportError(ByVal myerror As String, ByVal othame As String)
        ShowError(myerror, othame)
    End Sub

    Public Sub debughandlerr(ByVal myerror As String, ByVal othame As String)
        ShowError(myerror, othame)
    End Sub

    Public Sub error_messg(ByVal myerror As String, ByVal othame As String)
        ShowError(myerror, othame)
    End Sub

    Public Sub ShowMessage(ByVal myerror As String, ByVal othame As String)
        ShowError(myerror, othame)
    End Sub

    Public Sub ShowErrorMessage(ByVal myerror As String, ByVal othame As String)
        ShowError(myerror, othame)
    End Sub

    Public Sub write_error(ByVal myerror As String, ByVal othame As String)
        ShowError(myerror, othame)
    End Sub

#End Region

#Region "cdrom drive files tracks master sub-functions "

    ''' <summary>
    ''' function gets the drive specifiers of the cdrom drives of the computer
    ''' </summary>
    Public Function fncgetdrives() As String
        ' Appends each drive specifier of the player's cdromCollection to the shared DriveList,
        ' each followed by " came up: ", and returns the whole accumulated text. DriveCount must
        ' already hold the collection size. On any error the catch returns an empty string, while
        ' DriveList keeps whatever was appended before the failure.
        Dim memory As String
        Dim i As Integer
        Try
            For i = 0 To DriveCount - 1
                DriveList += MainForm.DefInstance.AxWindowsMediaPlayer1.cdromCollection.Item(i).driveSpecifier
                DriveList += " came up: "
            Next
            memory = DriveList
        Catch ex As Exception
            ShowError(ex.Message, "cdrom drives grabber")
            memory = String.Empty
        End Try
        Return memory
    End Function

    ''' <summary>
    ''' function that loads the track names or files available on the various cdrom-computer
    ''' </summary>
    Public Function load_cdrom_inform(ByVal cdrom_drive As Integer, ByVal option_code As Boolean) As ArrayList
        ' The drive's playlist is fetched in the declaration, before the Try, so an index outside
        ' the cdromCollection raises to the caller instead of reaching ShowError.
        Dim plst As WMPLib.IWMPPlaylist = MainForm.DefInstance.AxWindowsMediaPlayer1.cdromCollection.Item(cdrom_drive).Playlist
        ' VB array bounds are upper indexes, so this array has plst.count + 1 slots, indexes 0
        ' through count.
        Dim lstSplitter(plst.count) As String
        Dim lstinformation As New ArrayList 'list of information
        Dim lstdatatracks As New ArrayList 'list files names
        Dim count As Integer
        Dim count2 As Integer
        Try
            If option_code Then
                'Stockage de la liste des noms de morceaux
                For count = 0 To plst.count - 1
                    lstSplitter(count) = plst.Item(count).name
                    lstSplitter(count) = plst.getItemInfo(plst.attributeName(count))
                Next
            Else
                'Stockage de la liste des attributs des morceaux
                For count = 0 To plst.count - 1
                    For count2 = 0 To plst.Item(count).attributeCount - 1
                    Next
                Next
            End If
            Return lstinformation
        Catch ex As Exception
            ShowError(ex.Message, "cdrom files grabber")
            Return lstinformation
        End Try
    End Function

    ''' <summary>
    ''' Runs one operation, chosen by cdromcount, on the burner whose drive specifier is oper. 0
    ''' erases after a Yes answer, 1 lists four info values, 2 lists four capability flags, 3
    ''' configures and starts burning BurnPlaylistName, 4 stops a burn, 7 returns burn progress and
    ''' 8 ejects unless the drive is busy. 5, 6 and unknown codes do nothing. Action-only codes
    ''' return an empty list.
    ''' </summary>
    Public Function Getcdrommediaplaylist(ByVal cdromcount As Integer, ByVal oper As String) As ArrayList
        ' The cast runs in the declaration, outside the Try, so a failure here goes to the caller
        ' rather than to ShowError.
        Dim buffer As WMPLib.IWMPCdromBurn = CType(MainForm.DefInstance.AxWindowsMediaPlayer1.cdromCollection.getByDriveSpecifier(oper), WMPLib.IWMPCdromBurn)
        Dim lstcommands As New ArrayList
        Dim plt As WMPLib.IWMPPlaylistArray
        Dim pl As WMPLib.IWMPPlaylist = Nothing
        Dim cancel As Integer = 0
        Try
            With buffer
                Select Case cdromcount
                    Case 0 'list actions to perform
                        If .isAvailable("Erase") Then
                            ' Only a Yes answer erases; No and any other result leave the disc
                            ' untouched.
                            cancel = MsgBox("Erase the CDRom?", MsgBoxStyle.YesNo)
                            Select Case cancel
                                Case MsgBoxResult.Yes : .[erase]()
                                Case MsgBoxResult.No
                            End Select
                        End If
                    Case 1
                        ' Returned in this fixed order: Mode, Cdrom Speed, Cdrom Driver Type,
                        ' Cdrom Driver, so element 1 is the speed.
                        lstcommands.Add(.getItemInfo("Mode"))
                        lstcommands.Add(.getItemInfo("Cdrom Speed"))
                        lstcommands.Add(.getItemInfo("Cdrom Driver Type"))
                        lstcommands.Add(.getItemInfo("Cdrom Driver"))
                    Case 2 'list possible actions to perform
                        ' Boolean flags returned in this order: EraseQuick, a ResourceStrings.caq
                        ' capability, Erase, Refresh.
                        lstcommands.Add(.isAvailable("EraseQuick"))
                        lstcommands.Add(.isAvailable(ResourceStrings.caq(634707601)))
                        lstcommands.Add(.isAvailable("Erase"))
                        lstcommands.Add(.isAvailable("Refresh"))
                    Case 3 'assign the playlist to the drive
                        Dim interloc As AxWMPLib.AxWindowsMediaPlayer = MainForm.DefInstance.AxWindowsMediaPlayer1
                        ' getimage must have created BurnPlaylistName beforehand. The first
                        ' playlist of that name becomes the drive's burn playlist.
                        plt = interloc.playlistCollection.getByName(BurnPlaylistName)
                        interloc = Nothing
                        .burnPlaylist = plt.Item(0)
                        ' Nothing happens for an empty burn playlist. The disc label is taken from
                        ' the burn combo's text.
                        If .burnPlaylist.count > 0 Then
                            .label = MainForm.DefInstance.toolStripCmdBurnCd.Text
                            ' With radData checked the burner writes a data CD; otherwise it
                            ' writes an audio CD.
                            If MainForm.DefInstance.radData.Checked Then
                                .burnFormat = WMPLib.WMPBurnFormat.wmpbfDataCD
                            Else
                                .burnFormat = WMPLib.WMPBurnFormat.wmpbfAudioCD
                            End If
                            ' refreshStatus comes after the playlist and format are set, so the
                            ' capability checks below reflect them.
                            .refreshStatus()

                            ' All four conditions are evaluated because And does not
                            ' short-circuit. The speed text goes through CBool: numeric text is
                            ' True unless it is zero, and non-numeric text raises so the catch
                            ' reports it. A condition that is False shows "cant burn playlist".
                            If .isAvailable("EraseQuick") And .isAvailable("Burn") And .isAvailable(ResourceStrings.caq(634707601)) And CBool(.getItemInfo("Cdrom Speed")) Then
                                ' Burning starts only from the Ready or Stopped state. The burn
                                ' combo is then disabled, timBurning starts and NinthLabel turns
                                ' green; case 4 undoes the timer and colour changes.
                                If .burnState = WMPLib.WMPBurnState.wmpbsReady Or .burnState = WMPLib.WMPBurnState.wmpbsStopped Then
                                    MainForm.DefInstance.toolStripCmdBurnCd.Enabled = False
                                    .startBurn()
                                    MainForm.DefInstance.timBurning.Start()
                                    MainForm.DefInstance.NinthLabel.BackColor = Color.Green
                                End If
                            Else
                                MsgBox("cant burn playlist", MsgBoxStyle.Exclamation)
                            End If
                        End If
                    Case 4
                        ' Stopping is only attempted while the drive is burning. It stops
                        ' timBurning and returns NinthLabel to the default back colour.
                        If .burnState = WMPLib.WMPBurnState.wmpbsBurning Then
                            .stopBurn()
                            MainForm.DefInstance.timBurning.Stop()
                            MainForm.DefInstance.NinthLabel.BackColor = Control.DefaultBackColor
                        End If
                    Case 5
                    Case 6
                    ' Burn progress is returned as the single list element.
                    Case 7 : lstcommands.Add(.burnProgress)
                    Case 8 'no eject while burning
                        ' Eject is refused while the drive is burning or erasing, so a running job
                        ' is not interrupted. The drive is looked up again by oper for the eject.
                        If Not .burnState = WMPLib.WMPBurnState.wmpbsBurning And Not .burnState = WMPLib.WMPBurnState.wmpbsErasing Then
                            MainForm.DefInstance.AxWindowsMediaPlayer1.cdromCollection.getByDriveSpecifier(oper).eject()
                        End If
                End Select
            End With
            buffer = Nothing
            Return lstcommands
        Catch ex As Exception
            ShowError(ex.Message, ResourceStrings.caq(634706215))
            Return lstcommands
        End Try
    End Function

    ''' <summary>
    ''' function that identifies the hard drives and certain removable
    ''' </summary>
    Public Function load_cdrom_inform(ByVal onlycdrom As Boolean) As ArrayList
        ' Returns drive root names in GetDrives order, such as "C:\" and "D:\"; with onlycdrom
        ' only CDRom-type drives are kept. IsReady is not checked, so drives without media are
        ' listed too. If enumeration fails partway, the names gathered so far are returned after
        ' the error box.
        Dim i As System.IO.DriveInfo
        Dim listCD As New ArrayList
        Try
            For Each i In System.IO.DriveInfo.GetDrives()
                If onlycdrom Then
                    If i.DriveType = System.IO.DriveType.CDRom Then
                        listCD.Add(i.Name)
                    End If
                Else
                    listCD.Add(i.Name)
                End If
            Next
            Return listCD
        Catch ex As Exception
            ShowError(ex.Message, "drives connected")
            Return listCD
        End Try
    End Function

    ''' <summary>
    ''' Treeview construction sub-function cdrom and usb
    ''' </summary>
    Public Sub treecdromddriveconf()
        ' Fills three trees from the same sources. A root node goes into MediaTreeView, treeDrives
        ' and treeBurn, followed by one child per ready drive and one per USB disk. Finally, in
        ' MediaTreeView only, the groups saved in lib\cdrom.ipm are added. Nodes.Add(key, text) is
        ' used throughout, so the roots display "cdrom-hid" and are keyed by their first argument.
        Dim listCD As New ArrayList
        Dim lcr As System.IO.DriveInfo
        Dim treeroot As TreeNode = MainForm.DefInstance.MediaTreeView.Nodes.Add(ResourceStrings.caq(634706181), "cdrom-hid")
        Dim treeroot1 As TreeNode = MainForm.DefInstance.treeDrives.Nodes.Add("Drives", "cdrom-hid")
        Dim treeroot2 As TreeNode = MainForm.DefInstance.treeBurn.Nodes.Add("Drives", "cdrom-hid")
        Dim childtreeroot As TreeNode
        Dim childtreeroot1 As TreeNode
        Dim childtreeroot2 As TreeNode
        Dim filereaderebd As System.IO.StreamReader
        Dim indexbis As Integer
        Dim objEachDrive As System.Management.ManagementObject
        Dim rootname As String
        Dim volumelbl As String
        Dim objSearcher As System.Management.ManagementObjectSearcher
        Dim appstartpath As String
        Dim line As String
        Dim lencap As String
        Dim parth As String
        Dim index As Integer
        Dim lecteurcdrom As TreeNode
        Dim writingfile As System.IO.StreamWriter
        Try
            For Each lcr In System.IO.DriveInfo.GetDrives
                ' IsReady is tested first because DriveInfo.VolumeLabel raises for a drive without
                ' media. Each child is keyed by the root name and shows root, ":-" and label; for
                ' example, key "D:\" has text "D:\:-MYDISC".
                If lcr.IsReady Then
                    childtreeroot = treeroot.Nodes.Add(lcr.ToString, String.Concat(lcr.ToString, ":-", lcr.VolumeLabel.ToString))
                    childtreeroot1 = treeroot1.Nodes.Add(lcr.ToString, String.Concat(lcr.ToString, ":-", lcr.VolumeLabel.ToString))
                    childtreeroot2 = treeroot2.Nodes.Add(lcr.ToString, String.Concat(lcr.ToString, ":-", lcr.VolumeLabel.ToString))
                End If
            Next

            ' WMI lists physical disks whose InterfaceType is USB, and each disk's Caption serves
            ' as both key and text. Such a disk can appear here as well as among the drive letters
            ' above.
            objSearcher = New System.Management.ManagementObjectSearcher("Select * from win32_diskdrive where interfaceType = 'USB'")
            For Each objEachDrive In objSearcher.Get
                childtreeroot = treeroot.Nodes.Add(objEachDrive("Caption").ToString, objEachDrive("Caption").ToString)
                childtreeroot1 = treeroot1.Nodes.Add(objEachDrive("Caption").ToString, objEachDrive("Caption").ToString)
                childtreeroot2 = treeroot2.Nodes.Add(objEachDrive("Caption").ToString, objEachDrive("Caption").ToString)
            Next

            ' lecteurcdrom starts as a detached node, so child lines read before any group line
            ' attach to it and never appear in the tree.
            lecteurcdrom = New TreeNode
            ' The file sits in the lib folder that Initialize_paths creates; CreateText fails if
            ' that folder is missing.
            appstartpath = "cdrom.ipm"
            parth = String.Concat(Application.StartupPath, "\lib\")

            If System.IO.File.Exists(String.Concat(parth, appstartpath)) = False Then
                writingfile = System.IO.File.CreateText(String.Concat(parth, appstartpath))
                writingfile.WriteLine("rootname;volumelabel")
                writingfile.Close()
            End If
            filereaderebd = System.IO.File.OpenText(String.Concat(parth, appstartpath))
            Do While filereaderebd.EndOfStream = False
                line = filereaderebd.ReadLine
                ' A line containing the group marker starts a new top-level MediaTreeView node.
                ' Its key and text are the line from index 7 on, so any seven leading characters
                ' followed by "Rock" give "Rock".
                If line.Contains(ResourceStrings.caq(634705997)) Then
                    index = 6 + 1
                    lencap = line.Substring(index, line.Length - index)
                    lecteurcdrom = MainForm.DefInstance.MediaTreeView.Nodes.Add(lencap, lencap)
                End If
                ' A child line holds a root name from index 6 up to the last separator, and a
                ' label that starts 10 characters after the separator begins. With the separator
                ' at index 12, the name is characters 6 to 11 and the label starts at 22. These
                ' offsets must match what playlistitunessstr writes.
                If line.Contains(ResourceStrings.caq(634705983)) Then
                    indexbis = line.LastIndexOf(ResourceStrings.caq(634705962))
                    rootname = line.Substring(6, indexbis - 6)
                    volumelbl = line.Substring(indexbis + 10, line.Length - (indexbis + 10))
                    childtreeroot = lecteurcdrom.Nodes.Add(rootname, volumelbl)
                End If
            Loop
            filereaderebd.Close()

        Catch ex As Exception
            ShowError(ex.Message, "computer drives")
        End Try
    End Sub

    ''' <summary>
    ''' function that splits the character string of the track and returns the file name and its location
    ''' </summary>
    Public Function Getcdromtrackplaylist(ByVal oper As String) As ArrayList
        ' Turns a track address into a two-element list: element 0 is used as the file name and
        ' element 1 as the folder or drive. cdda: addresses yield "CDAnn##" and the drive
        ' specifier, and cdrom: addresses yield the format name and title. Anything else is split
        ' at the last backslash, so "C:\Music\a.mp3" gives "a.mp3" and "C:\Music". Addresses of
        ' four characters or fewer, and cd-prefixed ones of neither kind, return an empty list.
        Dim getpathfrmthisalias As New ArrayList
        Dim lstinfo As New ArrayList
        Dim cdformat As New ArrayList
        Dim PROTOCOLNAME As String
        Dim CDNAME As String
        Try
            If oper.Length > 4 Then
                If oper.Substring(0, 2) = "cd" Then
                    If oper.Substring(0, 5) = "cdda:" Then
                        ' The drive index runs from ":#" plus 3 up to the last "#", and the track
                        ' number follows the last "#". For example, "cdda:#/0#3" gives drive 0 and
                        ' track 3, hence "CDA03##". Non-numeric parts make CInt raise into the
                        ' catch.
                        PROTOCOLNAME = oper.Substring(oper.IndexOf(":#") + 3, oper.LastIndexOf("#") - (oper.IndexOf(":#") + 3))
                        CDNAME = oper.Substring(oper.LastIndexOf("#") + 1, oper.Length - oper.LastIndexOf("#") - 1)
                        getpathfrmthisalias = getmediaplaylistduration(CInt(PROTOCOLNAME), CInt(CDNAME))
                        lstinfo.Add(getpathfrmthisalias(0))
                        lstinfo.Add(getpathfrmthisalias(1))
                    ElseIf oper.Substring(0, 6) = "cdrom:" Then
                        ' For cdrom: addresses, the single character at ":#" plus 3 is the drive
                        ' letter.
                        PROTOCOLNAME = oper.Substring(oper.IndexOf(":#") + 3, 1)
                        cdformat = load_cdrom_inform(MainForm.DefInstance.rtncdromdriveinteger(PROTOCOLNAME), False)
                        getpathfrmthisalias = cdrom_track_format(oper)
                        ' cdrom_track_format returns the title and then the format name. They are
                        ' stored reversed, so element 0, which callers treat as the file name, is
                        ' the format name.
                        lstinfo.Add(getpathfrmthisalias(1))
                        lstinfo.Add(getpathfrmthisalias(0))
                    End If
                Else
                    ' With no backslash, LastIndexOf gives -1. The whole address becomes the name,
                    ' Substring(0, -1) then raises, and the returned list holds only that name.
                    lstinfo.Add(oper.Substring(oper.LastIndexOf("\") + 1))
                    lstinfo.Add(oper.Substring(0, oper.LastIndexOf("\")))
                End If
            End If
            Return lstinfo
        Catch ex As Exception
            ShowError(ex.Message, "computer drives")
            Return lstinfo
        End Try
    End Function

    ''' <summary>
    ''' fills the music list view with the details of the selected medias
    ''' </summary>
    Public Sub getmusiccdromformatselected(ByVal image As ArrayList)
        ' For each address, gets the name and folder through Getcdromtrackplaylist and works out a
        ' duration where needed. It adds a MusicListView row when the composed path is an existing
        ' file that the shell folder lists by name. Rows hold the shell name, the duration, shell
        ' column 9, the folder, then columns 1, 14, 28, 5, 3 and 19, an order the list view's
        ' columns must follow.
        Dim infomedia As ArrayList
        Dim listarrayformat() As String
        Dim listtimespan As ArrayList
        Dim timsp As Boolean
        Dim filename As String
        Dim medialongname As String
        Dim objFolder As Shell32.Folder
        ' Shell.Application is late-bound, and its Folder objects supply the GetDetailsOf column
        ' texts used for every row.
        Dim objShell As Object = CreateObject("Shell.Application")
        Dim longpath As String
        Dim lstitmusic As System.Windows.Forms.ListViewItem
        objFolder = objShell.[Namespace](0) 'get desktop
        listarrayformat = New String(50) {}
        infomedia = New ArrayList
        filename = String.Empty
        medialongname = String.Empty
        longpath = String.Empty
        timsp = False
        listtimespan = New ArrayList
        Try
            If image.Count > 0 Then
                infomedia.Clear()
                listtimespan.Clear()
                ' The loop counter is FormulaSolver.CurrentRowIndex, a field of another module, so
                ' this loop overwrites it; after a normal finish it equals image.Count.
                For FormulaSolver.CurrentRowIndex = 0 To image.Count - 1
                    timsp = False
                    infomedia = Getcdromtrackplaylist(CStr(image(FormulaSolver.CurrentRowIndex)))
                    ' Addresses of six characters or fewer add no row.
                    If image(FormulaSolver.CurrentRowIndex).Length > 6 Then
                        ' cdda: entries and plain paths get a summed duration only when the name
                        ' contains the ResourceStrings.caq marker, while cdrom: entries get one
                        ' every time. fulldurationplaylist returns a one-element list, which is
                        ' stored as the first element of listtimespan.
                        If image(FormulaSolver.CurrentRowIndex).Substring(0, 5) = "cdda:" Then
                            filename = infomedia(0).ToString
                            medialongname = infomedia(1).ToString
                            longpath = String.Concat(medialongname, "\", filename)
                            If filename.ToLower.Contains(ResourceStrings.caq(634706057)) Then
                                listtimespan.Add(fulldurationplaylist(filename, longpath))
                                timsp = True
                            End If
                        ElseIf image(FormulaSolver.CurrentRowIndex).Substring(0, 6) = "cdrom:" Then
                            filename = infomedia(0).ToString
                            medialongname = infomedia(1).ToString
                            longpath = String.Concat(medialongname, "\", filename)
                            listtimespan.Add(fulldurationplaylist(filename, longpath))
                            timsp = True
                        Else
                            filename = infomedia(0).ToString
                            medialongname = infomedia(1).ToString
                            ' Plain paths use the address itself as the full path instead of
                            ' rebuilding it from name and folder.
                            longpath = CStr(image(FormulaSolver.CurrentRowIndex))
                            If filename.ToLower.Contains(ResourceStrings.caq(634706057)) Then
                                listtimespan.Add(fulldurationplaylist(filename, longpath))
                                timsp = True
                            End If
                        End If
                        ' Only existing files get a row, and the shell folder is opened from the
                        ' file's own directory.
                        If System.IO.File.Exists(longpath) Then
                            objFolder = objShell.[Namespace](System.IO.Path.GetDirectoryName(longpath))
                            If Not IsNothing(objFolder) Then
                                For Each strFileNAme As Shell32.FolderItem2 In objFolder.Items()
                                    ' Names are compared upper-cased, and the loop stops at the
                                    ' first match, so each address adds at most one row.
                                    If strFileNAme.Name.ToUpper = filename.ToUpper Then
                                        lstitmusic = MainForm.DefInstance.MusicListView.Items.Add(objFolder.GetDetailsOf(strFileNAme, 0))
                                        ' When a summed duration was computed, it replaces shell
                                        ' column 27. listtimespan is then cleared so the next
                                        ' summed duration is again at index 0.
                                        If timsp Then
                                            lstitmusic.SubItems.Add(listtimespan(0).Item(0).ToString)
                                            listtimespan.Clear()
                                        Else
                                            lstitmusic.SubItems.Add(objFolder.GetDetailsOf(strFileNAme, 27))
                                        End If
                                        lstitmusic.SubItems.Add(objFolder.GetDetailsOf(strFileNAme, 9))
                                        lstitmusic.SubItems.Add(infomedia(1))
                                        lstitmusic.SubItems.Add(objFolder.GetDetailsOf(strFileNAme, 1))
                                        lstitmusic.SubItems.Add(objFolder.GetDetailsOf(strFileNAme, 14))
                                        lstitmusic.SubItems.Add(objFolder.GetDetailsOf(strFileNAme, 28))
                                        lstitmusic.SubItems.Add(objFolder.GetDetailsOf(strFileNAme, 5))
                                        lstitmusic.SubItems.Add(objFolder.GetDetailsOf(strFileNAme, 3))
                                        lstitmusic.SubItems.Add(objFolder.GetDetailsOf(strFileNAme, 19))
                                        Exit For
                                    End If
                                Next
                            End If
                        End If
                    End If
                Next
            End If
        Catch ex As Exception
            ShowError(ex.Message, "music landscape")
        End Try
    End Sub

#End Region

#Region "playlist sub-functions"
    Public Sub startplaylistmedia(ByVal lstinformationmedia As ArrayList)
        ' Empties WorkingPlaylistName (or creates it), appends each address whose extension
        ' cdromtrackcheckandconvert accepts, then makes the playlist current and plays it.
        ' Emptying with remove_playlist(..., False) before appending keeps old items from mixing
        ' with new ones, and the same playlist object stays in use.
        Dim isoformatinformation As ArrayList
        Dim listplaylistnames As WMPLib.IWMPPlaylistArray
        Dim currentmedia As WMPLib.IWMPMedia
        Dim playthis As WMPLib.IWMPPlaylist
        Dim shortname As String = String.Empty
        playthis = Nothing
        currentmedia = MainForm.DefInstance.AxWindowsMediaPlayer1.currentMedia
        isoformatinformation = New ArrayList
        Dim loop1 As Integer
        Try
            loop1 = 0
            With MainForm.DefInstance.AxWindowsMediaPlayer1
                If .playlistCollection.getByName(WorkingPlaylistName).count > 0 Then
                    listplaylistnames = .playlistCollection.getByName(WorkingPlaylistName)
                    playthis = listplaylistnames.Item(0)
                    remove_playlist(WorkingPlaylistName, False)
                Else
                    playthis = .playlistCollection.newPlaylist(WorkingPlaylistName)
                End If
                For loop1 = 0 To lstinformationmedia.Count - 1
                    isoformatinformation = cdromtrackcheckandconvert(CStr(lstinformationmedia(loop1)))
                    ' Element 0 of the check result is the accepted flag; unaccepted addresses are
                    ' skipped without a message.
                    If CBool(isoformatinformation(0)) Then
                        playthis.appendItem(.newMedia(CStr(lstinformationmedia(loop1))))
                    End If
                Next
                ' Playback starts only when at least one address was accepted; otherwise the
                ' player keeps its current playlist.
                If Not IsNothing(playthis) AndAlso playthis.count > 0 Then
                    .currentPlaylist = playthis
                    .Ctlcontrols.play()
                End If
            End With
        Catch ex As Exception
            ShowError(ex.Message, "methods and operations")
        End Try
    End Sub

    ''' <summary>
    ''' Returns the name of every playlist in the player's library in collection order; an empty
    ''' library gives an empty list. getAll is called once for the count and again for the items.
    ''' </summary>
    Public Function get_playlists() As ArrayList
        Dim lstnames As ArrayList
        Dim playlists As WMPLib.IWMPPlaylistArray
        Dim playthis As WMPLib.IWMPPlaylist = Nothing
        lstnames = New ArrayList
        Dim count As Integer
        Try
            count = 0
            With MainForm.DefInstance.AxWindowsMediaPlayer1
                If .playlistCollection.getAll().count > 0 Then
                    playlists = .playlistCollection.getAll()
                    For count = 0 To playlists.count - 1
                        lstnames.Add(playlists.Item(count).name)
                    Next
                End If
            End With
            Return lstnames
        Catch ex As Exception
            ShowError(ex.Message, ResourceStrings.caq(634706756))
            Return lstnames
        End Try
    End Function

    ''' <summary>
    ''' Lists the items of the named playlist into MusicListView without changing what the player
    ''' plays. For each item, a one-element list holding its sourceURL goes to
    ''' getmusiccdromformatselected and is then cleared for the next item. An unknown name adds
    ''' nothing, and new rows add to the rows already present.
    ''' </summary>
    Public Sub start_play(ByVal playlistname As String)
        Dim lstmedia As ArrayList
        Dim playlists As WMPLib.IWMPPlaylistArray
        Dim count As Integer
        Dim playthis As WMPLib.IWMPPlaylist
        Dim shortname As String = String.Empty
        playthis = Nothing
        lstmedia = New ArrayList
        Try
            With MainForm.DefInstance.AxWindowsMediaPlayer1
                If .playlistCollection.getByName(playlistname).count > 0 Then
                    playlists = .playlistCollection.getByName(playlistname)
                    playthis = playlists.Item(0)
                    For count = 0 To playthis.count - 1
                        lstmedia.Add(playthis.Item(count).sourceURL)
                        getmusiccdromformatselected(lstmedia)
                        lstmedia.Clear()
                    Next
                End If
            End With
        Catch ex As Exception
            ShowError(ex.Message, ResourceStrings.caq(634706733))
        End Try
    End Sub

    ''' <summary>
    ''' Adds every address to the named playlist, creating it when absent. It does not empty the
    ''' playlist first and skips the extension check that fillplaylistmedia and startplaylistmedia
    ''' apply. The playlist combo is not refreshed, so a newly created name appears there only after
    ''' cleanallplalists runs.
    ''' </summary>
    Public Sub appendplaylistmedia(ByVal playlistname As String, ByVal lstmedia As ArrayList)
        Dim isoformatinformation As ArrayList
        Dim playlists As WMPLib.IWMPPlaylistArray
        Dim currentmedia As WMPLib.IWMPMedia
        Dim playthis As WMPLib.IWMPPlaylist
        Dim shortname As String = String.Empty
        playthis = Nothing
        currentmedia = MainForm.DefInstance.AxWindowsMediaPlayer1.currentMedia
        isoformatinformation = New ArrayList
        Dim loop1 As Integer
        Try
            loop1 = 0
            With MainForm.DefInstance.AxWindowsMediaPlayer1
                If .playlistCollection.getByName(playlistname).count > 0 Then
                    playlists = .playlistCollection.getByName(playlistname)
                    playthis = playlists.Item(0)
                Else
                    playthis = .playlistCollection.newPlaylist(playlistname)
                End If
                For loop1 = 0 To lstmedia.Count - 1
                    playthis.appendItem(.newMedia(CStr(lstmedia(loop1))))
                Next
            End With
        Catch ex As Exception
            ShowError(ex.Message, ResourceStrings.caq(634706716))
        End Try
    End Sub

    ''' <summary>
    ''' Works like startplaylistmedia for any playlist name, but does not play. The playlist is
    ''' emptied or created, accepted addresses are appended, and cleanallplalists then rebuilds the
    ''' playlist combo so a newly created name shows up.
    ''' </summary>
    Public Sub fillplaylistmedia(ByVal playlistname As String, ByVal lstmedia As ArrayList)
        Dim isoformatinformation As ArrayList
        Dim playlists As WMPLib.IWMPPlaylistArray
        Dim currentmedia As WMPLib.IWMPMedia
        Dim playthis As WMPLib.IWMPPlaylist
        Dim shortname As String = String.Empty
        playthis = Nothing
        currentmedia = MainForm.DefInstance.AxWindowsMediaPlayer1.currentMedia
        isoformatinformation = New ArrayList
        Dim loop1 As Integer
        Try
            loop1 = 0
            With MainForm.DefInstance.AxWindowsMediaPlayer1
                If .playlistCollection.getByName(playlistname).count > 0 Then
                    playlists = .playlistCollection.getByName(playlistname)
                    playthis = playlists.Item(0)
                    remove_playlist(playlistname, False)
                Else
                    playthis = .playlistCollection.newPlaylist(playlistname)
                End If
                For loop1 = 0 To lstmedia.Count - 1
                    isoformatinformation = cdromtrackcheckandconvert(CStr(lstmedia(loop1)))
                    If CBool(isoformatinformation(0)) Then
                        playthis.appendItem(.newMedia(CStr(lstmedia(loop1))))
                    End If
                    isoformatinformation.Clear()
                Next
                cleanallplalists()
            End With
        Catch ex As Exception
            ShowError(ex.Message, "methods and operations")
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the cmdmlists combo from the player's library: the "NoPlaylistFound!!!" placeholder
    ''' first, then every playlist name, so index 0 is the placeholder. PlaylistNames is replaced by
    ''' the fresh list.
    ''' </summary>
    Public Sub cleanallplalists()
        Dim cmbplaylist As New System.Windows.Forms.ToolStripComboBox
        Dim playlstnames As String
        Try
            cmbplaylist = MainForm.DefInstance.cmdmlists
            PlaylistNames.Clear()
            PlaylistNames = get_playlists()
            cmbplaylist.Items.Clear()
            cmbplaylist.Items.Add("NoPlaylistFound!!!")
            For Each playlstnames In PlaylistNames
                cmbplaylist.Items.Add(playlstnames)
            Next
        Catch ex As Exception
            ShowError(ex.Message, "playlists cleaning")
        End Try
    End Sub

    ''' <summary>
    ''' Removes every item whose sourceURL exactly equals one of the given addresses, from
    ''' WorkingPlaylistName and, when such a playlist exists, from AltPlaylistName. Items are
    ''' visited from last to first so a removal does not shift the indexes still to visit; with
    ''' three items, removing index 2 leaves 0 and 1 in place. Nothing is removed from either
    ''' playlist when WorkingPlaylistName does not exist.
    ''' </summary>
    Public Sub removeplaylistitems(ByVal lstmedia As ArrayList)
        Dim altplaylists As WMPLib.IWMPPlaylistArray
        Dim playlists As WMPLib.IWMPPlaylistArray
        Dim currentmedia As WMPLib.IWMPMedia
        Dim count As Integer
        Dim altplaylist As WMPLib.IWMPPlaylist
        Dim playthis As WMPLib.IWMPPlaylist
        Dim sourceurl As String
        Dim shortname As String = String.Empty
        playthis = Nothing
        currentmedia = MainForm.DefInstance.AxWindowsMediaPlayer1.currentMedia
        altplaylist = Nothing
        sourceurl = String.Empty
        Dim loop1 As Integer
        Try
            With MainForm.DefInstance.AxWindowsMediaPlayer1
                If .playlistCollection.getByName(WorkingPlaylistName).count > 0 Then
                    playlists = .playlistCollection.getByName(WorkingPlaylistName)
                    altplaylists = .playlistCollection.getByName(AltPlaylistName)
                    playthis = playlists.Item(0)
                    For loop1 = playthis.count - 1 To 0 Step -1
                        sourceurl = playthis.Item(loop1).sourceURL.ToString
                        For count = 0 To lstmedia.Count - 1
                            If sourceurl = lstmedia(count) Then
                                playthis.removeItem(playthis.Item(loop1))
                                ' Exit For stops comparing once this item is removed, so duplicate
                                ' addresses in lstmedia do not remove it twice.
                                Exit For
                            End If
                        Next
                    Next
                    If altplaylists.count > 0 Then
                        altplaylist = altplaylists.Item(0)
                        For loop1 = altplaylist.count - 1 To 0 Step -1
                            sourceurl = altplaylist.Item(loop1).sourceURL.ToString
                            For count = 0 To lstmedia.Count - 1
                                If sourceurl = lstmedia(count) Then
                                    altplaylist.removeItem(altplaylist.Item(loop1))
                                    Exit For
                                End If
                            Next
                        Next
                    End If
                End If
            End With
        Catch ex As Exception
            ShowError(ex.Message, ResourceStrings.caq(634706920))
        End Try
    End Sub

    ''' <summary>
    ''' checks the extension of a media against the supported extensions
    ''' </summary>
    Public Function cdromtrackcheckandconvert(ByVal oper As String) As ArrayList
        ' Returns found, extension and alternate as three elements. The extension is the text
        ' after the last ResourceStrings.caq separator. It is compared, ignoring case, with each
        ' SupportedExtensions entry minus its last character, and that last character must be 1;
        ' extension "mp3" matches entry "MP31" but not "MP30". Failing that, the text before the
        ' first semicolon is tried against AlternateExtensions. Without a separator, the whole
        ' address is the extension.
        Dim found As Boolean
        Dim alternate As Boolean
        Dim result As ArrayList
        Dim count As Integer
        Dim position As Integer
        Dim extension As String = String.Empty
        result = New ArrayList
        found = False
        alternate = False
        count = 0
        Try
            position = oper.LastIndexOf(ResourceStrings.caq(634706902))
            extension = oper.Substring(position + 1, oper.Length - (position + 1))
            For count = 0 To SupportedExtensions.Length - 1
                If extension.ToUpper = SupportedExtensions(count).Substring(0, SupportedExtensions(count).Length - 1).ToUpper And CInt(Right(SupportedExtensions(count), 1)) = 1 Then
                    found = True
                    Exit For
                End If
            Next
            If Not found Then
                position = oper.IndexOf(";")
                ' position > 0 ignores a semicolon at index 0, so an address starting with one
                ' skips the alternate check.
                If position > 0 Then
                    extension = oper.Substring(0, position)
                    For count = 0 To AlternateExtensions.Length - 1
                        If extension.ToUpper = AlternateExtensions(count).Substring(0, AlternateExtensions(count).Length - 1).ToUpper And CInt(Right(AlternateExtensions(count), 1)) = 1 Then
                            found = True
                            alternate = True
                            Exit For
                        End If
                    Next
                End If
            End If
            ' When nothing matches, element 1 holds the last text tried, which is the semicolon
            ' prefix if one was examined. Both extension arrays must be assigned before calling:
            ' an unassigned one makes Length raise, and the catch then returns an empty list.
            result.Add(found)
            result.Add(extension)
            result.Add(alternate)
            Return result
        Catch ex As Exception
            ShowError(ex.Message, ResourceStrings.caq(634706886))
            Return result
        End Try
    End Function

    ''' <summary>
    ''' Plays WorkingPlaylistName when it exists and has items; an existing but empty playlist plays
    ''' nothing. When it does not exist, one address per MusicListView row is built from sub-item 3
    ''' (the folder column), "\" and the row text. startplaylistmedia then creates, fills and plays
    ''' the playlist.
    ''' </summary>
    Public Sub cdrompalyit(ByVal oper As String)
        Dim lstinfomedia As ArrayList
        Dim lstinfomedia1 As ArrayList
        Dim objectinterm2 As WMPLib.IWMPPlaylistArray
        Dim playthis As WMPLib.IWMPPlaylist
        Dim fullname As String = String.Empty
        playthis = Nothing
        lstinfomedia = New ArrayList
        lstinfomedia1 = New ArrayList
        Try
            With MainForm.DefInstance.AxWindowsMediaPlayer1
                If .playlistCollection.getByName(WorkingPlaylistName).count > 0 Then
                    objectinterm2 = .playlistCollection.getByName(WorkingPlaylistName)
                    playthis = objectinterm2.Item(0)
                    If Not IsNothing(playthis) Then
                        If playthis.count > 0 Then
                            .currentPlaylist = playthis
                            .Ctlcontrols.play()
                        End If
                    End If
                Else
                    For Each ml As System.Windows.Forms.ListViewItem In MainForm.DefInstance.MusicListView.Items
                        lstinfomedia1.Add(String.Concat(ml.SubItems(3).Text, "\", ml.Text))
                    Next
                    startplaylistmedia(lstinfomedia1)
                End If
            End With
        Catch ex As Exception
            ShowError(ex.Message, ResourceStrings.caq(634706871))
        End Try
    End Sub

    ''' <summary>
    ''' Builds the name used for audio CD tracks: "CDA", the track number padded to two digits, then
    ''' "##". For example, posi 3 gives "CDA03##" and posi 12 gives "CDA12##"; the drive specifier
    ''' of cdromCollection item cdromnbr comes with it. getburnplaylistinformation uses the "##"
    ''' suffix to skip these entries when summing file sizes. The drive's playlist is fetched before
    ''' the Try, so a bad index raises to the caller.
    ''' </summary>
    Public Function getmediaplaylistduration(ByVal cdromnbr As Integer, ByVal posi As Integer) As ArrayList
        Dim listlistemed As ArrayList
        Dim plst As WMPLib.IWMPPlaylist = MainForm.DefInstance.AxWindowsMediaPlayer1.cdromCollection.Item(cdromnbr).Playlist
        Dim lstmediafromcdcmp As New ArrayList
        Dim namecdformat As String
        Dim namecdnameinfo As String
        Dim lstspliter(plst.count) As String
        namecdformat = String.Empty
        namecdnameinfo = String.Empty
        listlistemed = New ArrayList
        Try
            namecdformat = MainForm.DefInstance.AxWindowsMediaPlayer1.cdromCollection.Item(cdromnbr).driveSpecifier
            namecdnameinfo = plst.name
            lstmediafromcdcmp.Add("CDA" + posi.ToString.PadLeft(2, "0"c) + "##")
            lstmediafromcdcmp.Add(namecdformat)
            Return lstmediafromcdcmp
        Catch ex As Exception
            ShowError(ex.Message, "playlist cdroom-media")
            Return lstmediafromcdcmp
        End Try
    End Function

    ''' <summary>
    ''' procedure that gets information tracks and displays information on the forms and screens
    ''' </summary>
    Public Sub screeninformation()
        ' Updates the playback display while the player is playing or scanning and does nothing in
        ' other states. It rebuilds CurrentMediaAttributes, finds the total duration as text and
        ' seconds, and shows the current position and the total. In some branches it also puts a
        ' name or volume label into ResultTextBox. The played percentage is then passed to
        ' playposition.
        Dim valuefromcdrom As ArrayList
        Dim lstinfoinform As ArrayList
        Dim control As WMPLib.IWMPControls3
        Dim currentmedia As WMPLib.IWMPMedia
        Dim Position As Double
        Dim durat As Double
        Dim shortname As String
        Dim longname As String
        Dim plst As WMPLib.IWMPPlaylist
        Dim stringchange As String
        Dim tracksnfo As String
        Dim displayed As String = String.Empty
        plst = Nothing
        currentmedia = MainForm.DefInstance.AxWindowsMediaPlayer1.currentMedia
        control = CType(MainForm.DefInstance.AxWindowsMediaPlayer1.Ctlcontrols, WMPLib.IWMPControls3)
        durat = 0
        Dim StringDurNow As String
        Dim strig_Position As String = String.Empty
        StringDurNow = String.Empty
        Dim string_dur As String = String.Empty
        Position = 0
        Dim dur2 As Double = 0
        shortname = String.Empty
        valuefromcdrom = New ArrayList
        longname = String.Empty
        stringchange = String.Empty
        tracksnfo = String.Empty
        lstinfoinform = New ArrayList
        Dim count As Integer
        Try
            Select Case MainForm.DefInstance.AxWindowsMediaPlayer1.playState
                Case WMPLib.WMPPlayState.wmppsPlaying, WMPLib.WMPPlayState.wmppsScanForward, WMPLib.WMPPlayState.wmppsScanReverse
                    'getting the detail information track
                    CurrentMediaAttributes.Clear()
                    With MainForm.DefInstance.AxWindowsMediaPlayer1
                        For count = 0 To control.currentItem.attributeCount - 1
                            CurrentMediaAttributes.Add(String.Concat(control.currentItem.getAttributeName(count).ToString, ";", control.currentItem.getItemInfo(control.currentItem.getAttributeName(count).ToString)))
                        Next
                    End With
                    ' For cdrom: sources the total is the summed duration of the track's folder
                    ' from getITunes. That sum is computed only while labtracktotaltime holds
                    ' fewer than 8 characters. Once the label shows a value such as "00:03:25" (8
                    ' characters), later calls parse the label instead of scanning the folder
                    ' again.
                    If control.currentItem.sourceURL.Contains("cdrom:") Then
                        valuefromcdrom = Getcdromtrackplaylist(control.currentItem.sourceURL.ToString)
                        shortname = CStr(valuefromcdrom(0))
                        longname = CStr(valuefromcdrom(1))
                        stringchange = String.Concat(longname, "\", shortname)
                        If MainForm.DefInstance.labtracktotaltime.Text.Length < 8 Then
                            tracksnfo = getITunes(stringchange)(0).ToString
                            strig_Position = tracksnfo
                            durat = TimeSpan.Parse(tracksnfo).TotalSeconds
                            ' The drive root is the folder up to and including its first
                            ' backslash, so "D:\Audio" gives "D:\". Element 1 of
                            ' getdriveinformation is that drive's volume label.
                            lstinfoinform = getdriveinformation(longname.Substring(0, longname.IndexOf("\") + 1))
                            MainForm.DefInstance.ResultTextBox.Text = CStr(lstinfoinform(1))
                        Else
                            strig_Position = MainForm.DefInstance.labtracktotaltime.Text
                            durat = TimeSpan.Parse(MainForm.DefInstance.labtracktotaltime.Text).TotalSeconds
                        End If
                    Else
                        ' Other sources use the player's own duration text, duration in seconds
                        ' and item name.
                        strig_Position = control.currentItem.durationString
                        durat = control.currentItem.duration
                        MainForm.DefInstance.ResultTextBox.Text = control.currentItem.name
                    End If

                    StringDurNow = control.currentPositionString
                    Position = control.currentPosition 'in seconds

                    MainForm.DefInstance.ToolStripstatuslb.Text = StringDurNow
                    MainForm.DefInstance.labtracktotaltime.Text = strig_Position
                    ' Percentage played: 30 s into a 120 s total gives 25. A zero duration leaves
                    ' it at 0, and values outside 0 to 100 are not passed on.
                    If durat > 0 Then
                        dur2 = Position / durat * 100
                    End If
                    If dur2 >= 0 And dur2 <= 100 Then
                        playposition(dur2)
                    End If
            End Select
        Catch ex As Exception
            ShowError(ex.Message, "information and media call")
        End Try
    End Sub

    ''' <summary>
    ''' procedure that positions the music read on the media information selected
    ''' </summary>
    Public Sub playposition(ByVal dur2 As Double)
        ' CInt rounds the percentage to the nearest integer (halves to even), and the caller keeps
        ' it within 0 to 100, so SetRipProgressBar needs a Maximum of at least 100.
        MainForm.DefInstance.SetRipProgressBar.Value = CInt(dur2)
        screendisplaymedia()
    End Sub

    Public Sub screendisplaymedia()
        Dim c As Integer
        Dim longattris() As String
        For c = 0 To CurrentMediaAttributes.Count - 1
            longattris = CurrentMediaAttributes(c).Split(";")
            Select Case longattris(0).ToUpper
                Case ""
            End Select
        Next
    End Sub

    ''' <summary>
    ''' Seeks to lblact percent of the current item's duration, so 25 on a 200 s track moves to 50
    ''' s. Without a current item nothing moves.
    ''' </summary>
    Public Sub valuemusicposition(ByVal lblact As Double)
        Dim control As WMPLib.IWMPControls3 = CType(MainForm.DefInstance.AxWindowsMediaPlayer1.Ctlcontrols, WMPLib.IWMPControls3)
        Dim Position As Double
        Dim durat As Double = 0
        Position = 0
        Dim dur2 As Double = 0
        Try
            If Not IsNothing(control.currentItem) Then
                durat = control.currentItem.duration
                Position = control.currentPosition
                control.currentPosition = lblact / 100 * durat
            End If
        Catch ex As Exception
            ShowError(ex.Message, "media management call")
        End Try
    End Sub

    ''' <summary>
    ''' Returns the display name for an address. cdda: gives "CDA", the track number padded to two
    ''' digits, then "##", matching getmediaplaylistduration; "cdda:#/0#7" gives "CDA07##". cdrom:
    ''' gives the format name from cdrom_track_format. Other cd-prefixed addresses return an empty
    ''' string.
    ''' </summary>
    Public Function strcdromtrackposition(ByVal oper As String) As String
        Dim cdformat As ArrayList
        Dim str As String = String.Empty
        cdformat = New ArrayList
        Try
            If oper.Substring(0, 2) = "cd" Then
                Dim sn As String
                If oper.Substring(0, 5) = "cdda:" Then
                    sn = oper.Substring(oper.IndexOf(":#") + 3, oper.LastIndexOf("#") - (oper.IndexOf(":#") + 3))
                    Dim na As String = oper.Substring(oper.LastIndexOf("#") + 1, oper.Length - oper.LastIndexOf("#") - 1)
                    str = "CDA" + na.ToString.PadLeft(2, "0"c) + "##"
                ElseIf oper.Substring(0, 6) = "cdrom:" Then
                    sn = oper.Substring(oper.IndexOf(":#") + 3, 1)
                    cdformat = load_cdrom_inform(MainForm.DefInstance.rtncdromdriveinteger(sn), False)
                    cdformat = cdrom_track_format(oper)
                    str = CStr(cdformat(1))
                End If
            Else
                ' A plain path gives its file name. An address shorter than 2 characters raises
                ' and returns an empty string.
                str = oper.Substring(oper.LastIndexOf("\") + 1)
            End If
            Return str
        Catch ex As Exception
            ShowError(ex.Message, "playlist name-media image")
            Return str
        End Try
    End Function

    ''' <summary>
    ''' Clears all selection and fonts through gettreem. It then selects the first MusicListView row
    ''' whose text equals selected, ignoring case, and marks it green and italic. When no row
    ''' matches, every row is left unselected.
    ''' </summary>
    Public Sub setposmusicindextree(ByVal selected As String)
        Dim i As Integer
        Dim curitem As String = String.Empty
        Dim curtext As String = String.Empty
        Try
            gettreem()
            For i = 0 To MainForm.DefInstance.MusicListView.Items.Count - 1
                If selected.ToUpper = MainForm.DefInstance.MusicListView.Items(i).Text.ToUpper Then
                    MainForm.DefInstance.MusicListView.Items(i).Selected = True
                    MainForm.DefInstance.MusicListView.Items(i).ForeColor = Color.Green
                    MainForm.DefInstance.MusicListView.Items(i).Font = New Font("Times New Roman", 10, FontStyle.Italic)
                    Exit Sub
                End If
            Next
        Catch ex As Exception
            ShowError(ex.Message, "displayed information media")
        End Try
    End Sub

    ''' <summary>
    ''' Unselects every MusicListView row and resets its font to regular Times New Roman 10.
    ''' ForeColor is not reset, so rows that setposmusicindextree turned green keep that colour.
    ''' </summary>
    Public Sub gettreem()
        Dim i As Integer
        Try
            For i = 0 To MainForm.DefInstance.MusicListView.Items.Count - 1
                MainForm.DefInstance.MusicListView.Items(i).Selected = False
                MainForm.DefInstance.MusicListView.Items(i).Font = New Font("Times New Roman", 10, FontStyle.Regular)
            Next
        Catch ex As Exception
            ShowError(ex.Message, "landscaping media management")
        End Try
    End Sub

    ''' <summary>
    ''' Maps a 0 to 20 scale onto the player's volume: posvlm 10 gives CInt(10 / 20 * 100) = 50, and
    ''' 20 gives 100.
    ''' </summary>
    Public Sub playvolume(ByVal posvlm As Double)
        Dim control As WMPLib.IWMPControls3
        Dim currentmedia As WMPLib.IWMPMedia = MainForm.DefInstance.AxWindowsMediaPlayer1.currentMedia
        control = CType(MainForm.DefInstance.AxWindowsMediaPlayer1.Ctlcontrols, WMPLib.IWMPControls3)
        Dim Position As Double
        Dim durat As Double = 0
        Position = 0
        Dim dur2 As Double = 0
        Try
            MainForm.DefInstance.AxWindowsMediaPlayer1.settings.volume = CInt(posvlm / 20 * 100)
        Catch ex As Exception
            ShowError(ex.Message, ResourceStrings.caq(634706634))
        End Try
    End Sub

    ''' <summary>
    ''' splits a cdrom track address into its title and its format name
    ''' </summary>
    Public Function cdrom_track_format(ByVal oper As String) As ArrayList
        ' Parses a cdrom: address into a title and a format name. The drive letter is the single
        ' character at ":#" plus 3. The track part runs from there to a ResourceStrings.caq marker
        ' and is split on "/". All parsing runs before the Try, so a malformed address raises to
        ' the caller; Getcdromtrackplaylist and strcdromtrackposition catch it.
        Dim lstformat As ArrayList
        Dim lstdrive As ArrayList
        Dim len As Integer
        Dim endpos As Integer
        Dim startpos As Integer
        Dim title As String
        Dim formatname As String
        Dim trackpart As String
        Dim parts() As String
        Dim drive As String = String.Empty
        lstdrive = New ArrayList
        formatname = String.Empty
        lstformat = New ArrayList
        drive = oper.Substring(oper.IndexOf(":#") + 3, 1)
        lstdrive = load_cdrom_inform(MainForm.DefInstance.rtncdromdriveinteger(drive), False)
        startpos = oper.IndexOf(":#") + 3
        endpos = oper.IndexOf(ResourceStrings.caq(634706620))
        len = endpos - startpos
        trackpart = oper.Substring(startpos, len)
        parts = trackpart.Split("/"c)
        ' The title is everything from 11 characters after the start of another
        ' ResourceStrings.caq marker to the end of the address.
        title = oper.Substring(oper.IndexOf(ResourceStrings.caq(634706612)) + 11, oper.Length - (oper.IndexOf(ResourceStrings.caq(634706612)) + 11))
        Try
            lstformat.Add(title)
            ' The number of "/" parts decides the format name. One part gives "playlist". Two
            ' parts give a prefix, the second part padded to two digits and a suffix, so "x/3"
            ' uses "03". Three parts add "(" and the third part before a closing marker. Four or
            ' more leave the name empty.
            Select Case parts.Length
                Case 1
                    formatname = "playlist"
                Case 2
                    formatname = ResourceStrings.caq(634706575) + parts(1).ToString.PadLeft(2, "0"c) + ResourceStrings.caq(634706564)
                Case 3
                    formatname = ResourceStrings.caq(634706575) & parts(1).ToString.PadLeft(2, "0"c) & "(" & parts(2).ToString & ResourceStrings.caq(634706057)
            End Select
            lstformat.Add(formatname)
            Return lstformat
        Catch ex As Exception
            ShowError(ex.Message, ResourceStrings.caq(634709367))
            Return lstformat
        End Try
    End Function

#End Region

#Region "extension sub-functions formats media and counting on the lists of medias"
    ''' <summary>
    ''' function that sums the durations of the playlist files of a folder
    ''' </summary>
    Public Function fulldurationplaylist(ByVal oper As String, ByVal path As String) As ArrayList
        ' Sums shell column 27 durations over the files in the directory of path whose names fit
        ' oper. For "playlist" in any case, no extra text is needed. Otherwise the text between
        ' the first and last "(" of oper, such as "abc" from "x(abc(", is appended to a
        ' ResourceStrings.caq prefix and compared with the first six characters of each file name.
        ' The total starts at "00:00:00", so "00:03:10" plus "00:02:55" gives "00:06:05", and it
        ' is returned as a one-element list.
        Dim Playlistinfo As ArrayList
        Dim listarrayformat() As String
        Dim medialongname As String
        Dim fileextension As String
        Dim objFolder As Shell32.Folder
        Dim objShell As Object = CreateObject("Shell.Application")
        Dim addstring As System.TimeSpan
        Dim fileinform As String
        Dim swz2 As String
        Dim strExt As String
        Dim extensreturn As String
        objFolder = objShell.[Namespace](0) 'get desktop
        listarrayformat = New String(50) {}
        Playlistinfo = New ArrayList
        medialongname = String.Empty
        fileextension = String.Empty
        strExt = String.Empty
        swz2 = TimeSpan.Zero.ToString
        extensreturn = String.Empty
        Try
            If oper.ToLower = "playlist" Then
                extensreturn = String.Empty
            Else
                extensreturn = oper.Substring(oper.IndexOf("(") + 1, oper.LastIndexOf("(") - oper.IndexOf("(") - 1)
            End If
            objFolder = objShell.[Namespace](System.IO.Path.GetDirectoryName(path))
            For Each strFileName As Shell32.FolderItem2 In objFolder.Items()
                ' Or evaluates both sides, so every file name is cut to six characters; a shorter
                ' name raises, and the catch returns an empty list. Only after a name test passes
                ' does AndAlso check the four characters from the last separator against another
                ' ResourceStrings.caq value.
                If (ResourceStrings.caq(634709326) + extensreturn.ToUpper = strFileName.Name.Substring(0, 6).ToUpper Or strFileName.Name.ToLower = "playlist") AndAlso ResourceStrings.caq(634709307) = strFileName.Name.Substring(strFileName.Name.LastIndexOf(ResourceStrings.caq(634706902)), 4).ToUpper Then
                    fileinform = objFolder.GetDetailsOf(strFileName, 27)
                    ' Only column values that contain ":" and parse as a TimeSpan are added to the
                    ' total.
                    If fileinform.Contains(":") AndAlso TimeSpan.TryParse(fileinform, addstring) Then
                        swz2 = TimeSpan.Parse(swz2).Add(addstring).ToString
                    End If
                End If
            Next
            Playlistinfo.Add(swz2)
            Return Playlistinfo
        Catch ex As Exception
            ShowError(ex.Message, "decreasing the uploading pictures. ")
            Return Playlistinfo
        End Try
    End Function

    ''' <summary>
    ''' Returns the total duration of the medias found in the folder of the media
    ''' </summary>
    Public Function getITunes(ByVal mdeiaextension As String) As ArrayList
        ' Sums shell column 27 durations of every file in the directory of the given path whose
        ' four characters from the last ResourceStrings.caq separator match the value
        ' fulldurationplaylist uses. There is no name-prefix test. The result is one element, such
        ' as "00:41:07". A file name without that separator raises, and the catch returns an empty
        ' list. screeninformation uses element 0 as a CD track's total.
        Dim infomedia As ArrayList
        Dim listarrayformat() As String
        Dim medialongname As String
        Dim fileextension As String
        Dim objFolder As Shell32.Folder
        Dim objShell As Object = CreateObject("Shell.Application")
        Dim addstring As System.TimeSpan
        Dim pos As String
        Dim durationvalue As String
        Dim strExt As String
        objFolder = objShell.[Namespace](0) 'get desktop
        listarrayformat = New String(50) {}
        infomedia = New ArrayList
        medialongname = String.Empty
        fileextension = String.Empty
        strExt = String.Empty
        durationvalue = TimeSpan.Zero.ToString
        Try
            objFolder = objShell.[Namespace](System.IO.Path.GetDirectoryName(mdeiaextension))
            For Each pname As Shell32.FolderItem2 In objFolder.Items()
                If ResourceStrings.caq(634709307) = pname.Name.Substring(pname.Name.LastIndexOf(ResourceStrings.caq(634706902)), 4).ToUpper Then
                    pos = objFolder.GetDetailsOf(pname, 27)
                    If pos.Contains(":") AndAlso TimeSpan.TryParse(pos, addstring) Then
                        durationvalue = TimeSpan.Parse(durationvalue).Add(addstring).ToString
                    End If
                End If
            Next
            infomedia.Add(durationvalue)
            Return infomedia
        Catch ex As Exception
            ShowError(ex.Message, "file drive load")
            Return infomedia
        End Try
    End Function

    ''' <summary>
    ''' Return a table with the data from the names of cds folders mounted drives and the availability of these
    ''' </summary>
    Public Function getdriveinformation(ByVal oper As String) As ArrayList
        ' Returns eight values for the drive whose root name equals oper, ignoring case, in this
        ' order: name, volume label, total free space, total size, drive type, available free
        ' space, root directory and format. No match returns an empty list. A drive without media
        ' raises at VolumeLabel, so the catch returns a list holding only the name.
        Dim i As System.IO.DriveInfo
        Dim listCD As New ArrayList
        Try
            For Each i In System.IO.DriveInfo.GetDrives()
                If i.Name.ToUpper = oper.ToUpper Then
                    listCD.Add(i.Name)
                    listCD.Add(i.VolumeLabel)
                    listCD.Add(i.TotalFreeSpace)
                    listCD.Add(i.TotalSize)
                    listCD.Add(i.DriveType)
                    listCD.Add(i.AvailableFreeSpace)
                    listCD.Add(i.RootDirectory)
                    listCD.Add(i.DriveFormat)
                End If
            Next
            Return listCD
        Catch ex As Exception
            ShowError(ex.Message, "belong to the information drives")
            Return listCD
        End Try
    End Function

    ''' <summary>
    ''' Adds one row per address to listdisplay. It works like getmusiccdromformatselected, but
    ''' without the file-existence test or the cdda and cdrom branches, and with many more shell
    ''' columns. A running total of durations goes to lbllistview as "size(" followed by the total;
    ''' "00:03:00" and "00:04:30" give "size(00:07:30". An empty address list changes nothing, not
    ''' even the label.
    ''' </summary>
    Public Sub updatelistviewplaylistboxwithlist(ByVal image As ArrayList, ByVal listdisplay As System.Windows.Forms.ListView, ByVal lbllistview As Label)
        Dim infomedia As ArrayList
        Dim listarrayformat() As String
        Dim listtimespan As ArrayList
        Dim timsp As Boolean
        Dim filename As String
        Dim medialongname As String
        Dim lstitmusic As System.Windows.Forms.ListViewItem
        Dim objFolder As Shell32.Folder
        Dim objShell As Object = CreateObject("Shell.Application")
        Dim extension As String
        Dim longpath As String
        objFolder = objShell.[Namespace](0) 'get desktop
        listarrayformat = New String(50) {}
        infomedia = New ArrayList
        filename = String.Empty
        medialongname = String.Empty
        longpath = String.Empty
        timsp = False
        listtimespan = New ArrayList
        ' extension holds the running duration total. It must start as a parseable TimeSpan text
        ' for conversiontimespans.
        extension = TimeSpan.Zero.ToString
        Try
            If image.Count > 0 Then
                objFolder = objShell.[Namespace](System.IO.Path.GetDirectoryName(CStr(image(0))))
                For FormulaSolver.CurrentRowIndex = 0 To image.Count - 1
                    timsp = False
                    infomedia = Getcdromtrackplaylist(CStr(image(FormulaSolver.CurrentRowIndex)))
                    ' Every address must give two elements; an empty result from
                    ' Getcdromtrackplaylist raises here and stops the remaining addresses.
                    filename = CStr(infomedia(0))
                    medialongname = CStr(infomedia(1))
                    longpath = medialongname + "\" + filename
                    If filename.ToLower.Contains(ResourceStrings.caq(634706057)) Then
                        listtimespan.Add(fulldurationplaylist(filename, longpath))
                        timsp = True
                    End If
                    ' The directory of the rebuilt path is opened for each address. A directory
                    ' the shell cannot open yields Nothing, and Items then raises.
                    objFolder = objShell.[Namespace](System.IO.Path.GetDirectoryName(longpath))
                    For Each strFileNAme As Shell32.FolderItem2 In objFolder.Items()
                        If strFileNAme.Name.ToUpper = filename.ToUpper Then
                            lstitmusic = listdisplay.Items.Add(objFolder.GetDetailsOf(strFileNAme, 0))
                            If timsp Then
                                lstitmusic.SubItems.Add(listtimespan(0).Item(0).ToString)
                                extension = conversiontimespans(extension, listtimespan(0).Item(0).ToString)
                                listtimespan.Clear()
                            Else
                                lstitmusic.SubItems.Add(objFolder.GetDetailsOf(strFileNAme, 27))
                                extension = conversiontimespans(extension, objFolder.GetDetailsOf(strFileNAme, 27))
                            End If
                            ' After the duration come column 9, the folder, then columns 1, 14,
                            ' 28, 5, 3, 19, 4, 6 to 13, 15 to 18, 20 to 25 and 29 to 40, so
                            ' listdisplay's headers must follow this order.
                            lstitmusic.SubItems.Add(objFolder.GetDetailsOf(strFileNAme, 9))
                            lstitmusic.SubItems.Add(infomedia(1))
                            lstitmusic.SubItems.Add(objFolder.GetDetailsOf(strFileNAme, 1))
                            lstitmusic.SubItems.Add(objFolder.GetDetailsOf(strFileNAme, 14))
                            lstitmusic.SubItems.Add(objFolder.GetDetailsOf(strFileNAme, 28))
                            lstitmusic.SubItems.Add(objFolder.GetDetailsOf(strFileNAme, 5))
                            lstitmusic.SubItems.Add(objFolder.GetDetailsOf(strFileNAme, 3))
                            lstitmusic.SubItems.Add(objFolder.GetDetailsOf(strFileNAme, 19))
                            lstitmusic.SubItems.Add(objFolder.GetDetailsOf(strFileNAme, 4))
                            lstitmusic.SubItems.Add(objFolder.GetDetailsOf(strFileNAme, 6))
                            lstitmusic.SubItems.Add(objFolder.GetDetailsOf(strFileNAme, 7))
                            lstitmusic.SubItems.Add(objFolder.GetDetailsOf(strFileNAme, 8))
                            lstitmusic.SubItems.Add(objFolder.GetDetailsOf(strFileNAme, 9))
                            lstitmusic.SubItems.Add(objFolder.GetDetailsOf(strFileNAme, 10))
                            lstitmusic.SubItems.Add(objFolder.GetDetailsOf(strFileNAme, 11))
                            lstitmusic.SubItems.Add(objFolder.GetDetailsOf(strFileNAme, 12))
                            lstitmusic.SubItems.Add(objFolder.GetDetailsOf(strFileNAme, 13))
                            lstitmusic.SubItems.Add(objFolder.GetDetailsOf(strFileNAme, 15))
                            lstitmusic.SubItems.Add(objFolder.GetDetailsOf(strFileNAme, 16))
                            lstitmusic.SubItems.Add(objFolder.GetDetailsOf(strFileNAme, 17))
                            lstitmusic.SubItems.Add(objFolder.GetDetailsOf(strFileNAme, 18))
                            lstitmusic.SubItems.Add(objFolder.GetDetailsOf(strFileNAme, 20))
                            lstitmusic.SubItems.Add(objFolder.GetDetailsOf(strFileNAme, 21))
                            lstitmusic.SubItems.Add(objFolder.GetDetailsOf(strFileNAme, 22))
                            lstitmusic.SubItems.Add(objFolder.GetDetailsOf(strFileNAme, 23))
                            lstitmusic.SubItems.Add(objFolder.GetDetailsOf(strFileNAme, 24))
                            lstitmusic.SubItems.Add(objFolder.GetDetailsOf(strFileNAme, 25))
                            lstitmusic.SubItems.Add(objFolder.GetDetailsOf(strFileNAme, 29))
                            lstitmusic.SubItems.Add(objFolder.GetDetailsOf(strFileNAme, 30))
                            lstitmusic.SubItems.Add(objFolder.GetDetailsOf(strFileNAme, 31))
                            lstitmusic.SubItems.Add(objFolder.GetDetailsOf(strFileNAme, 32))
                            lstitmusic.SubItems.Add(objFolder.GetDetailsOf(strFileNAme, 33))
                            lstitmusic.SubItems.Add(objFolder.GetDetailsOf(strFileNAme, 34))
                            lstitmusic.SubItems.Add(objFolder.GetDetailsOf(strFileNAme, 35))
                            lstitmusic.SubItems.Add(objFolder.GetDetailsOf(strFileNAme, 36))
                            lstitmusic.SubItems.Add(objFolder.GetDetailsOf(strFileNAme, 37))
                            lstitmusic.SubItems.Add(objFolder.GetDetailsOf(strFileNAme, 38))
                            lstitmusic.SubItems.Add(objFolder.GetDetailsOf(strFileNAme, 39))
                            lstitmusic.SubItems.Add(objFolder.GetDetailsOf(strFileNAme, 40))
                            Exit For
                        End If
                    Next
                Next
                lbllistview.Text = "size(" + extension
            End If
        Catch ex As Exception
            ShowError(ex.Message, "locales Character media")
        Finally
            If Not IsNothing(objFolder) Then
                objFolder = Nothing
            End If
        End Try
    End Sub

    ''' <summary>
    ''' function performs the operation of total time information media
    ''' </summary>
    Public Function conversiontimespans(ByVal objext As String, ByVal objtime As String) As String
        ' Adds objtime to the objext total when objtime parses as a TimeSpan, so "00:07:30" plus
        ' "00:02:15" gives "00:09:45". Unparsable text, such as an empty shell column, leaves the
        ' total unchanged. objext itself must parse, or the catch returns it unchanged after the
        ' error box.
        Dim ts As TimeSpan
        Try
            If TimeSpan.TryParse(objtime, ts) Then
                objext = TimeSpan.Parse(objext).Add(ts).ToString
            Else
                objext = objext
            End If
            Return objext
        Catch ex As Exception
            ShowError(ex.Message, "retrieve error back information")
            Return objext
        End Try
    End Function

    ''' <summary>
    ''' Saves a tree's nodes to a text file under lib. The upper-cased tree name selects the file
    ''' and a backup name from ResourceStrings.caq values, and one pair of tree names uses
    ''' cdrom.ipm. Each top-level node whose text is not "-" writes a group line, followed by one
    ''' line per child. treecdromddriveconf and loadnavigationtree read these lines back with fixed
    ''' offsets, so the markers' lengths must stay in step with them.
    ''' </summary>
    Public Sub playlistitunessstr(ByVal lscmp As System.Windows.Forms.TreeView)
        Dim nodpos As Boolean = False
        Dim sw As System.IO.StreamWriter
        Dim mscpt As Integer = 0
        Dim nodecmp As TreeNode
        Dim strpath As String = System.Windows.Forms.Application.StartupPath + "\lib\"
        Dim StrFichierBck As String
        Dim strFichier As String
        StrFichierBck = String.Empty
        strFichier = String.Empty
        Dim maj As String = lscmp.Name.ToString.ToUpper
        Dim nodene As TreeNode
        Try
            Select Case maj
                Case ResourceStrings.caq(634709456), ResourceStrings.caq(634709446)
                    StrFichierBck = ResourceStrings.caq(634709428)
                    strFichier = ResourceStrings.caq(634709394)
                Case ResourceStrings.caq(634709380), ResourceStrings.caq(634709098)
                    StrFichierBck = ResourceStrings.caq(634706045)
                    strFichier = "cdrom.ipm"
            End Select
            ' Copy with overwrite True replaces any earlier backup, so only the contents from
            ' before this save are kept.
            If System.IO.File.Exists(strpath + strFichier) Then
                System.IO.File.Copy(strpath + strFichier, strpath + StrFichierBck, True)
            Else
                System.IO.File.Create(strpath + strFichier).Close()
            End If
            ' False opens the file for overwriting, not appending.
            sw = My.Computer.FileSystem.OpenTextFileWriter(strpath + strFichier, False)

            For Each nodecmp In lscmp.Nodes
                If nodecmp.Text.ToUpper <> "-" Then
                    nodpos = False
                    ' Group line: the marker, then the node text; readers take the text from index
                    ' 7.
                    sw.WriteLine(ResourceStrings.caq(634705997) + nodecmp.Text)
                    For Each nodene In nodecmp.Nodes
                        ' Child line: marker, node key, separator and node text. Readers take the
                        ' key from index 6 up to the separator, and the text from 10 characters
                        ' after the separator starts.
                        sw.WriteLine(ResourceStrings.caq(634705983) + nodene.Name + ResourceStrings.caq(634705962) + nodene.Text)
                        nodpos = True
                        mscpt += 1
                    Next
                End If
            Next

            sw.Close()
        Catch ex As Exception
            ShowError(ex.Message, "retrieval information media")
        End Try
    End Sub

#End Region

#Region "Tracklist (list of the tracks) sub-function"

    ''' <summary>
    ''' fills the playlist view with the checked medias of the list
    ''' </summary>
    Public Sub getmediacamerext(ByVal image As ArrayList)
        ' Adds one checked lstvwBurn row per address. The file name comes from
        ' Getcdromtrackplaylist and the folder from the address's own directory. Each row holds
        ' the shell name, the folder, then columns 1, 2, 27, 28 and 19. No existence test is made,
        ' so a directory the shell cannot open raises at Items and ends the loop for the remaining
        ' addresses.
        Dim infomedia As ArrayList
        Dim listarrayformat() As String
        Dim listtimespan As ArrayList
        Dim timsp As Boolean
        Dim filename As String
        Dim medialongname As String
        Dim objFolder As Shell32.Folder
        Dim objShell As Object = CreateObject("Shell.Application")
        Dim longpath As String
        Dim lstitmusic As System.Windows.Forms.ListViewItem
        objFolder = objShell.[Namespace](0) 'get desktop
        listarrayformat = New String(50) {}
        infomedia = New ArrayList
        filename = String.Empty
        medialongname = String.Empty
        longpath = String.Empty
        timsp = False
        listtimespan = New ArrayList
        Try
            If image.Count > 0 Then
                infomedia.Clear()
                For FormulaSolver.CurrentRowIndex = 0 To image.Count - 1
                    infomedia = Getcdromtrackplaylist(CStr(image(FormulaSolver.CurrentRowIndex)))
                    filename = infomedia(0).ToString
                    medialongname = infomedia(1).ToString
                    longpath = CStr(image(FormulaSolver.CurrentRowIndex))
                    objFolder = objShell.[Namespace](System.IO.Path.GetDirectoryName(longpath))
                    For Each strFileNAme As Shell32.FolderItem2 In objFolder.Items()
                        If strFileNAme.Name.ToUpper = filename.ToUpper Then
                            lstitmusic = MainForm.DefInstance.lstvwBurn.Items.Add(objFolder.GetDetailsOf(strFileNAme, 0))
                            lstitmusic.Checked = True
                            lstitmusic.SubItems.Add(infomedia(1))
                            lstitmusic.SubItems.Add(objFolder.GetDetailsOf(strFileNAme, 1))
                            lstitmusic.SubItems.Add(objFolder.GetDetailsOf(strFileNAme, 2))
                            lstitmusic.SubItems.Add(objFolder.GetDetailsOf(strFileNAme, 27))
                            lstitmusic.SubItems.Add(objFolder.GetDetailsOf(strFileNAme, 28))
                            lstitmusic.SubItems.Add(objFolder.GetDetailsOf(strFileNAme, 19))
                            Exit For
                        End If
                    Next
                Next
            End If
        Catch ex As Exception
            ShowError(ex.Message, "media drives load")
        Finally
            If Not IsNothing(objFolder) Then
                objFolder = Nothing
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Same pattern for vwRipTracksList: checked rows holding the shell name, the folder, then
    ''' columns 2 and 1.
    ''' </summary>
    Public Sub getmediacamermatchext(ByVal image As ArrayList)
        Dim infomedia As ArrayList
        Dim listarrayformat() As String
        Dim listtimespan As ArrayList
        Dim timsp As Boolean
        Dim filename As String
        Dim medialongname As String
        Dim objFolder As Shell32.Folder
        Dim objShell As Object = CreateObject("Shell.Application")
        Dim longpath As String
        Dim lstitmusic As System.Windows.Forms.ListViewItem
        objFolder = objShell.[Namespace](0) 'get desktop
        listarrayformat = New String(50) {}
        infomedia = New ArrayList
        filename = String.Empty
        medialongname = String.Empty
        longpath = String.Empty
        timsp = False
        listtimespan = New ArrayList
        Try
            If image.Count > 0 Then
                infomedia.Clear()
                For FormulaSolver.CurrentRowIndex = 0 To image.Count - 1
                    infomedia = Getcdromtrackplaylist(CStr(image(FormulaSolver.CurrentRowIndex)))
                    filename = infomedia(0).ToString
                    medialongname = infomedia(1).ToString
                    longpath = CStr(image(FormulaSolver.CurrentRowIndex))
                    objFolder = objShell.[Namespace](System.IO.Path.GetDirectoryName(longpath))
                    For Each strFileNAme As Shell32.FolderItem2 In objFolder.Items()
                        If strFileNAme.Name.ToUpper = filename.ToUpper Then
                            lstitmusic = MainForm.DefInstance.vwRipTracksList.Items.Add(objFolder.GetDetailsOf(strFileNAme, 0))
                            lstitmusic.Checked = True
                            lstitmusic.SubItems.Add(infomedia(1))
                            lstitmusic.SubItems.Add(objFolder.GetDetailsOf(strFileNAme, 2))
                            lstitmusic.SubItems.Add(objFolder.GetDetailsOf(strFileNAme, 1))
                            Exit For
                        End If
                    Next
                Next
            End If
        Catch ex As Exception
            ShowError(ex.Message, "media camera match extension")
        End Try
    End Sub

    ''' <summary>
    ''' fills the burn playlist with the medias and reads their attributes
    ''' </summary>
    Public Sub getimage(ByVal lstmedia As ArrayList)
        ' Empties BurnPlaylistName (or creates it) and appends every address with no extension
        ' filter, reading each appended item's attributes as name;value pairs. The playlist starts
        ' empty and gains one item per pass, so Item(ci1) is the item just appended.
        ' Getcdrommediaplaylist case 3 burns this playlist, and getburnplaylistinformation sizes
        ' it.
        Dim linediffere As ArrayList
        Dim listinfoattrimf3 As ArrayList
        Dim objectinterm2 As WMPLib.IWMPPlaylistArray
        Dim secondcount As Integer
        Dim playthis As WMPLib.IWMPPlaylist
        Dim line1 As String
        Dim cutter As String = String.Empty
        playthis = Nothing
        linediffere = New ArrayList
        line1 = String.Empty
        Dim linebis As String = String.Empty
        listinfoattrimf3 = New ArrayList
        Dim ci1 As Integer
        Try
            ci1 = 0
            With MainForm.DefInstance.AxWindowsMediaPlayer1
                If .playlistCollection.getByName(BurnPlaylistName).count > 0 Then
                    objectinterm2 = .playlistCollection.getByName(BurnPlaylistName)
                    playthis = objectinterm2.Item(0)
                    remove_playlist(BurnPlaylistName, False)
                Else
                    playthis = .playlistCollection.newPlaylist(BurnPlaylistName)
                End If
                For ci1 = 0 To lstmedia.Count - 1
                    linediffere = cdromtrackcheckandconvert(CStr(lstmedia(ci1)))
                    playthis.appendItem(.newMedia(CStr(lstmedia(ci1))))
                    For secondcount = 0 To playthis.Item(ci1).attributeCount - 1
                        playthis.Item(0).getItemInfo("Title")
                        playthis.Item(0).getItemInfo("Description")
                        line1 = playthis.Item(ci1).getAttributeName(secondcount).ToString
                        linebis = playthis.Item(ci1).getItemInfo(line1)
                        listinfoattrimf3.Add(String.Concat(line1, ";", linebis))
                    Next
                Next
            End With
        Catch ex As Exception
            ShowError(ex.Message, "landscaping")
        End Try
    End Sub
#End Region

#Region "cdrom Burnings"

    ''' <summary>
    ''' moves the files of a playlist into a destination folder
    ''' </summary>
    Public Sub moveresources(ByVal playlistname As String, ByVal destination As String)
        ' Moves the file behind each item of the named playlist into destination, keeping its file
        ' name; "C:\a\b.mp3" with destination "E:\out" becomes "E:\out\b.mp3". The inner loop
        ' moves once per item, and only for items with at least one attribute. The first failed
        ' move stops the remaining items, and the playlist entries keep their old paths. An
        ' unknown playlist name moves nothing.
        Dim lstinform As ArrayList
        Dim listofmedia As ArrayList
        Dim playlists As WMPLib.IWMPPlaylistArray
        Dim fileinfo As System.IO.FileInfo
        Dim count As Integer
        Dim playthis As WMPLib.IWMPPlaylist
        Dim durationstr As String
        Dim sourceurl As String
        Dim samp As String = String.Empty
        playthis = Nothing
        lstinform = New ArrayList
        durationstr = String.Empty
        sourceurl = String.Empty
        listofmedia = New ArrayList
        Dim loop1 As Integer
        Try
            loop1 = 0
            With MainForm.DefInstance.AxWindowsMediaPlayer1
                If .playlistCollection.getByName(playlistname).count > 0 Then
                    playlists = .playlistCollection.getByName(playlistname)
                    playthis = playlists.Item(0)
                End If
                If Not IsNothing(playthis) Then
                    For loop1 = 0 To playthis.count - 1
                        For count = 0 To playthis.Item(loop1).attributeCount - 1
                            sourceurl = playthis.Item(loop1).sourceURL
                            fileinfo = New System.IO.FileInfo(sourceurl)
                            fileinfo.MoveTo(String.Concat(destination, "\", fileinfo.Name))
                            Exit For
                        Next
                    Next
                End If
            End With
        Catch ex As Exception
            ShowError(ex.Message, "resources audio cd online media")
        End Try
    End Sub

    ''' <summary>
    ''' reads the files of the burn playlist, shows their total size and the space used on the disc
    ''' </summary>
    Public Function getburnplaylistinformation(ByVal oper As String) As ArrayList
        ' Lists the files of BurnPlaylistName as "name;length;folder;album;genre;artist;title"
        ' records and shows their total size and their share of the disc. The playlist is read
        ' only when one named oper exists. Otherwise playthis stays Nothing, the loop raises at
        ' once and the catch returns an empty list.
        Dim lstsizes As ArrayList
        Dim lstfound As ArrayList
        Dim lstinformation As ArrayList
        Dim playlists As WMPLib.IWMPPlaylistArray
        Dim fileinfo As System.IO.FileInfo
        Dim filesize As Long
        Dim playthis As WMPLib.IWMPPlaylist
        Dim title As String
        Dim album As String
        Dim genre As String
        Dim pathname As String
        Dim artist As String
        Dim lstpath As ArrayList
        Dim sample As String = String.Empty
        playthis = Nothing
        lstfound = New ArrayList
        title = String.Empty
        Dim sourceurl As String = String.Empty
        lstinformation = New ArrayList
        pathname = String.Empty
        lstpath = New ArrayList
        album = String.Empty
        genre = String.Empty
        artist = String.Empty
        filesize = 0
        lstsizes = New ArrayList
        Dim percent As Double
        Dim count As Integer
        Try
            count = 0
            BytesProcessed = 0
            Dim player As AxWMPLib.AxWindowsMediaPlayer = MainForm.DefInstance.AxWindowsMediaPlayer1
            If player.playlistCollection.getByName(oper).count > 0 Then
                playlists = player.playlistCollection.getByName(BurnPlaylistName)
                playthis = playlists.Item(0)
            End If
            For count = 0 To playthis.count - 1
                filesize = 0
                sourceurl = playthis.Item(count).getItemInfo(ResourceStrings.caq(634709191))
                lstpath = Getcdromtrackplaylist(playthis.Item(count).getItemInfo(ResourceStrings.caq(634709191)))
                album = playthis.Item(count).getItemInfo(ResourceStrings.caq(634709175))
                genre = playthis.Item(count).getItemInfo(ResourceStrings.caq(634709152))
                artist = playthis.Item(count).getItemInfo(ResourceStrings.caq(634697743))
                title = playthis.Item(count).getItemInfo(ResourceStrings.caq(634709131))
                ' Sources containing either ResourceStrings.caq marker skip entries whose name
                ' contains "##", the "CDAnn##" names of audio tracks, which have no file to
                ' measure. All other entries take their length from the file at folder plus name.
                If sourceurl.ToUpper.Contains(ResourceStrings.caq(634709886)) Or sourceurl.ToUpper.Contains(ResourceStrings.caq(634709866)) Then
                    If CBool(lstpath(0).Contains("##")) Then
                        Continue For
                    End If
                    fileinfo = My.Computer.FileSystem.GetFileInfo(CStr(lstpath(1) & "\" & lstpath(0)))
                    lstinformation.Add(fileinfo.Name & ";" & CStr(fileinfo.Length) & ";" & fileinfo.DirectoryName & ";" & album & ";" & genre & ";" & artist & ";" & title)
                    filesize = fileinfo.Length
                Else
                    fileinfo = My.Computer.FileSystem.GetFileInfo(CStr(lstpath(1) & "\" & lstpath(0)))
                    lstinformation.Add(fileinfo.Name & ";" & CStr(fileinfo.Length) & ";" & fileinfo.DirectoryName & ";" & album & ";" & genre & ";" & artist & ";" & title)
                    filesize = fileinfo.Length
                End If
                BytesProcessed += filesize
            Next
            ' Elements 0 and 3 of the conversion are the byte and gigabyte texts for the status
            ' label; element 4 is the raw byte count used for the percentage.
            lstsizes = paseconversionvalues(BytesProcessed)
            MainForm.DefInstance.SetFirstStatusLabel.Text = CStr(ResourceStrings.caq(634709846) & lstsizes(0) & ResourceStrings.caq(634709818) & lstsizes(3) & ResourceStrings.caq(634709810))
            MainForm.DefInstance.btn_cmd_sequences.Text = MainForm.DefInstance.SetFirstStatusLabel.Text
            MainForm.DefInstance.progressBarFilesPercentage.Maximum = 100
            ' Percentage of disc capacity: 350,000,000 bytes of 700,000,000 is 50, so the bar
            ' shows 50 in green and btn_cmd_getall stays enabled. From 99.9999 up, the bar's
            ' Maximum is raised to the rounded percentage so Value fits, the bar turns red and the
            ' button is disabled. With TotalBytes at 0 the percentage is 0.
            If TotalBytes > 0 Then
                percent = CDbl(lstsizes(4) / TotalBytes * 100)
            Else
                percent = 0
            End If
            If percent < 99.9999 Then
                MainForm.DefInstance.progressBarFilesPercentage.Value = CInt(Math.Floor(percent))
                MainForm.DefInstance.progressBarFilesPercentage.ForeColor = Color.Green
                MainForm.DefInstance.btn_cmd_getall.Enabled = True
                MainForm.DefInstance.lbFilesBurnPercentage.Text = String.Concat(ResourceStrings.caq(634709802), Math.Floor(percent).ToString, ResourceStrings.caq(634710008))
            Else
                MainForm.DefInstance.progressBarFilesPercentage.Maximum = CInt(percent)
                MainForm.DefInstance.progressBarFilesPercentage.Value = CInt(percent)
                MainForm.DefInstance.progressBarFilesPercentage.ForeColor = Color.Red
                MainForm.DefInstance.lbFilesBurnPercentage.Text = ResourceStrings.caq(634709993)
                MainForm.DefInstance.btn_cmd_getall.Enabled = False
            End If
            Return lstinformation
        Catch ex As Exception
            ShowError(ex.Message, ResourceStrings.caq(634709947))
            Return lstinformation
        End Try
    End Function

    ''' <summary>
    ''' With bool True the playlist is deleted from the library. With False its items are removed
    ''' from last to first until none remain, and the playlist object itself is kept.
    ''' startplaylistmedia, fillplaylistmedia and getimage rely on the False form to refill a
    ''' playlist they already hold. An unknown name does nothing.
    ''' </summary>
    Public Sub remove_playlist(ByVal oper As String, ByVal bool As Boolean)
        Dim medias As ArrayList
        Dim listplaylistnames As WMPLib.IWMPPlaylistArray
        Dim count As Integer
        Dim playthis As WMPLib.IWMPPlaylist
        Dim autre As String = String.Empty
        playthis = Nothing
        medias = New ArrayList
        count = 0
        Try
            With MainForm.DefInstance.AxWindowsMediaPlayer1
                If .playlistCollection.getByName(oper).count > 0 Then
                    listplaylistnames = .playlistCollection.getByName(oper)
                    playthis = listplaylistnames.Item(0)
                    If bool Then
                        .playlistCollection.remove(playthis)
                    Else
                        count = playthis.count
                        While playthis.count <> 0
                            playthis.removeItem(playthis.Item(playthis.count - 1))
                        End While
                    End If
                End If
            End With
        Catch ex As Exception
            ShowError(ex.Message, "media remove all")
        End Try
    End Sub

    ''' <summary>
    ''' returns an array containing the value of the number of bytes, in bytes, kilobytes, megabytes and gigabytes, as text and as numbers
    ''' </summary>
    Public Function paseconversionvalues(ByVal valueoption As Long) As ArrayList
        ' Returns eight elements: byte, kilobyte, megabyte and gigabyte texts with no decimals,
        ' then the same four amounts as numbers. For example, 3,145,728 gives "3,145,728 bytes",
        ' "3,072 kb", "3 mb", "0 gb", then 3145728, 3072, 3 and about 0.0029. The byte text always
        ' groups digits, while the other texts take grouping from regional settings. 1024 * 1024 *
        ' 1024 is 1,073,741,824, which fits in Integer without overflow.
        Dim lstvalues As New ArrayList
        Try
            lstvalues.Add(FormatNumber(valueoption, 0, TriState.UseDefault, TriState.UseDefault, TriState.True).ToString + " bytes")
            lstvalues.Add(FormatNumber(valueoption / 1024, 0, TriState.UseDefault, TriState.True, TriState.UseDefault).ToString + " kb")
            lstvalues.Add(FormatNumber(valueoption / (1024 * 1024), 0, TriState.UseDefault, TriState.True, TriState.UseDefault).ToString + " mb")
            lstvalues.Add(FormatNumber(valueoption / (1024 * 1024 * 1024), 0, TriState.UseDefault, TriState.True, TriState.UseDefault).ToString + " gb")
            lstvalues.Add(valueoption)
            lstvalues.Add(valueoption / 1024)
            lstvalues.Add(valueoption / (1024 * 1024))
            lstvalues.Add(valueoption / (1024 * 1024 * 1024))
            Return lstvalues
        Catch ex As Exception
            ShowError(ex.Message, "number of media information formats")
            Return lstvalues
        End Try
    End Function

    ''' <summary>
    ''' Splits each record from getburnplaylistinformation at its semicolons and adds a checked
    ''' lstvwBurn row from the first five fields; later fields are not shown. A record with fewer
    ''' than five fields raises at the missing index and stops the rest.
    ''' </summary>
    Public Sub mediaplayerplaylistadd(ByVal lstinfor As ArrayList)
        Dim lstsimple As ArrayList
        Dim lstinformation() As String = New String(50) {}
        lstsimple = New ArrayList
        Dim lstriasiel As ArrayList
        Dim checkedstate As Boolean
        Dim shortname As String = String.Empty
        Dim longname As String = String.Empty
        Dim p As Integer
        Dim fullname As String = String.Empty
        checkedstate = False
        lstriasiel = New ArrayList
        Dim lstsplit() As String
        Dim lisviewcmp As System.Windows.Forms.ListViewItem
        Try
            If lstinfor.Count > 0 Then
                For p = 0 To lstinfor.Count - 1
                    lstsplit = lstinfor(p).Split(";")
                    lisviewcmp = MainForm.DefInstance.lstvwBurn.Items.Add(lstsplit(0))
                    lisviewcmp.Checked = True
                    lisviewcmp.SubItems.Add(lstsplit(1))
                    lisviewcmp.SubItems.Add(lstsplit(2))
                    lisviewcmp.SubItems.Add(lstsplit(3))
                    lisviewcmp.SubItems.Add(lstsplit(4))
                Next
            End If
        Catch ex As Exception
            ShowError(ex.Message, ResourceStrings.caq(634709579))
        End Try
    End Sub

    ''' <summary>
    ''' Applies the lbrip011 font from SettingsModule to eight list and tree views, calling
    ''' GetSettings once per view.
    ''' </summary>
    Public Sub applyfonts()
        Try
            MainForm.DefInstance.MusicListView.Font = SettingsModule.GetSettings().lbrip011
            MainForm.DefInstance.vwRipTracksList.Font = SettingsModule.GetSettings().lbrip011
            MainForm.DefInstance.MediaTreeView.Font = SettingsModule.GetSettings().lbrip011
            MainForm.DefInstance.treeDrives.Font = SettingsModule.GetSettings().lbrip011
            MainForm.DefInstance.treeBurn.Font = SettingsModule.GetSettings().lbrip011
            MainForm.DefInstance.NavigationTree.Font = SettingsModule.GetSettings().lbrip011
            MainForm.DefInstance.treeView1.Font = SettingsModule.GetSettings().lbrip011
            MainForm.DefInstance.lstvwBurn.Font = SettingsModule.GetSettings().lbrip011
        Catch ex As Exception
            ShowError(ex.Message, ResourceStrings.caq(634709559))
        End Try
    End Sub

    ''' <summary>
    ''' Colours menus, list views, tab pages and panels from four SettingsModule values. Every tab
    ''' page of TabControl1 and tabmain takes the TabControl1 colour.
    ''' </summary>
    Public Sub applycolors()
        Dim c As Integer = 0
        Try
            MainForm.DefInstance.MediaTreeView.BackColor = SettingsModule.GetSettings().treenetwork
            MainForm.DefInstance.treeBurn.BackColor = SettingsModule.GetSettings().treenetwork
            MainForm.DefInstance.mnuDiskFolder.BackColor = SettingsModule.GetSettings().mnuaudiovideoopts
            MainForm.DefInstance.ContMStripmusiclist.BackColor = SettingsModule.GetSettings().mnuaudiovideoopts
            MainForm.DefInstance.mnumediaplayer.BackColor = SettingsModule.GetSettings().mnuaudiovideoopts
            MainForm.DefInstance.mnuplaylistview.BackColor = SettingsModule.GetSettings().mnuaudiovideoopts
            MainForm.DefInstance.ToolsDropDownButton.BackColor = SettingsModule.GetSettings().mnuaudiovideoopts
            MainForm.DefInstance.MusicListView.BackColor = SettingsModule.GetSettings().lstmusicplay
            MainForm.DefInstance.lstvwBurn.BackColor = SettingsModule.GetSettings().lstmusicplay
            MainForm.DefInstance.vwRipTracksList.BackColor = SettingsModule.GetSettings().lstmusicplay
            For c = 0 To MainForm.DefInstance.TabControl1.TabCount - 1
                MainForm.DefInstance.TabControl1.TabPages(c).BackColor = SettingsModule.GetSettings().TabControl1
            Next
            For c = 0 To MainForm.DefInstance.tabmain.TabCount - 1
                MainForm.DefInstance.tabmain.TabPages(c).BackColor = SettingsModule.GetSettings().TabControl1
            Next
            MainForm.DefInstance.PanelTwo.BackColor = SettingsModule.GetSettings().panel_units
            MainForm.DefInstance.PanelOne.BackColor = SettingsModule.GetSettings().panel_units
            MainForm.DefInstance.panel_equations.BackColor = SettingsModule.GetSettings().panel_units
            MainForm.DefInstance.SetPanelSlot01.BackColor = SettingsModule.GetSettings().panel_units
            MainForm.DefInstance.ConvertPanel.BackColor = SettingsModule.GetSettings().panel_units
            MainForm.DefInstance.PanelOne.BackColor = SettingsModule.GetSettings().panel_units
            MainForm.DefInstance.SetOptionsPanel.BackColor = SettingsModule.GetSettings().panel_units
        Catch ex As Exception
            ShowError(ex.Message, ResourceStrings.caq(634709530))
        End Try
    End Sub

    ''' <summary>
    ''' Reads the lib file named by ResourceStrings.caq(634709394) into NavigationTree;
    ''' playlistitunessstr writes that file for its first pair of tree names. It uses the same line
    ''' layout and offsets as treecdromddriveconf. Group nodes share one fixed ResourceStrings.caq
    ''' key, so a lookup by that key finds only the first. When missing, the file is created with a
    ''' header line, which needs the lib folder from Initialize_paths.
    ''' </summary>
    Public Sub loadnavigationtree()
        Dim listCD As New ArrayList
        Dim appstartpath As String
        Dim volumelblstring As String
        Dim parth As String
        Dim cdechild As TreeNode
        Dim lecteurcdrom As New TreeNode
        appstartpath = "cdrom.ipm"
        parth = String.Concat(System.Windows.Forms.Application.StartupPath, "\lib\")
        volumelblstring = ResourceStrings.caq(634706045)
        Dim rootnode As New TreeNode
        Try
            ' These assignments replace the values set before the Try, so the file actually read
            ' is the ResourceStrings.caq one, not cdrom.ipm.
            appstartpath = ResourceStrings.caq(634709394)
            parth = String.Concat(System.Windows.Forms.Application.StartupPath, "\lib\")
            volumelblstring = ResourceStrings.caq(634709428)
            Dim filereaderebd As System.IO.StreamReader
            Dim indexbis As Integer
            Dim rootname As String
            Dim volumelbl As String
            Dim line As String
            Dim lencap As String
            Dim index As Integer
            If System.IO.File.Exists(String.Concat(parth, appstartpath)) = False Then
                Dim writingfile As System.IO.StreamWriter = System.IO.File.CreateText(String.Concat(parth, appstartpath))
                writingfile.WriteLine("rootname;volumelabel")
                writingfile.Close()
            End If
            filereaderebd = System.IO.File.OpenText(String.Concat(parth, appstartpath))
            Do While filereaderebd.EndOfStream = False
                line = filereaderebd.ReadLine
                If line.Contains(ResourceStrings.caq(634705997)) Then
                    index = 6 + 1
                    lencap = line.Substring(index, line.Length - index)
                    lecteurcdrom = MainForm.DefInstance.NavigationTree.Nodes.Add(ResourceStrings.caq(634700517), lencap)
                End If
                If line.Contains(ResourceStrings.caq(634705983)) Then
                    indexbis = line.LastIndexOf(ResourceStrings.caq(634705962))
                    rootname = line.Substring(6, indexbis - 6)
                    volumelbl = line.Substring(indexbis + 10, line.Length - (indexbis + 10))
                    cdechild = lecteurcdrom.Nodes.Add(rootname, volumelbl)
                End If
            Loop
            filereaderebd.Close()
        Catch ex As Exception
            ShowError(ex.Message, ResourceStrings.caq(634709516))
        End Try
    End Sub

#End Region

#Region "machine and paths"
    ''' <summary>
    ''' Reads the machine's CD-ROM drives: their number, and the capacity of the first one holding a
    ''' disc, which the burn page measures its playlist against.
    ''' </summary>
    Public Sub Get_Machine_Properties()
        ' DriveCount is reset and recounted from DriveInfo, replacing the cdromCollection count
        ' taken at startup. TotalBytes is written only while it is 0 and the drive is ready,
        ' because TotalSize raises for a drive without media. A later call therefore keeps the
        ' first capacity even after the disc changes.
        Dim drive As System.IO.DriveInfo
        Try
            DriveCount = 0
            For Each drive In System.IO.DriveInfo.GetDrives
                If drive.DriveType = System.IO.DriveType.CDRom Then
                    DriveCount += 1
                    If TotalBytes = 0 And drive.IsReady Then TotalBytes = drive.TotalSize
                End If
            Next
        Catch ex As Exception
            ShowError(ex.Message, "machine properties")
        End Try
    End Sub

    ''' <summary>
    ''' Creates the folders under the program's folder that it writes into: lib (drive and
    ''' navigation lists), Prosimagefolder (chemistry drawings) and proSimGraphs\My Charts (charts).
    ''' </summary>
    Public Sub Initialize_paths()
        ' CreateDirectory also creates missing parent folders, so proSimGraphs is created along
        ' with My Charts. treecdromddriveconf, loadnavigationtree and playlistitunessstr later
        ' create files inside lib and fail when that folder is missing.
        Dim folder As String
        Try
            For Each folder In New String() {"\lib", "\Prosimagefolder", "\proSimGraphs\My Charts"}
                If Not System.IO.Directory.Exists(Application.StartupPath & folder) Then
                    System.IO.Directory.CreateDirectory(Application.StartupPath & folder)
                End If
            Next
        Catch ex As Exception
            ShowError(ex.Message, "paths")
        End Try
    End Sub
#End Region

End Module
