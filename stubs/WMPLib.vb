' Stand-in for Windows Media Player (WMPLib / AxWMPLib), which cannot be had on this machine.
' The player keeps its media library in memory: newMedia makes a media item for a path, playlists
' really hold those items, and play() sets the play state and the current item. No sound is
' played, so positions only move when the program sets them and durations are 0. There is no CD
' drive here: the CD-ROM collection is empty, and a drive asked for by its specifier has no disc
' and cannot burn.
Imports System.IO

Namespace Global.WMPLib

    ''' <summary>
    ''' The members are numbered 0 to 4 in the order shown, so wmppsPlaying is 2 here but 3 in the
    ''' real library's enum. The real enum also has paused, buffering, media-ended, transitioning,
    ''' ready and other states. Code that compares a play state with a raw number gets different
    ''' results against this stub.
    ''' </summary>
    Public Enum WMPPlayState
        wmppsUndefined
        wmppsStopped
        wmppsPlaying
        wmppsScanForward
        wmppsScanReverse
    End Enum

    ''' <summary>
    ''' These states are numbered from 0 in the order shown. The real library's enum has further
    ''' states, such as busy and waiting for a disc, in between, so the numbers of ready, burning,
    ''' stopped and erasing differ from the real ones.
    ''' </summary>
    Public Enum WMPBurnState
        wmpbsUnknown
        wmpbsReady
        wmpbsBurning
        wmpbsStopped
        wmpbsErasing
    End Enum

    Public Enum WMPBurnFormat
        wmpbfAudioCD
        wmpbfDataCD
    End Enum

    Public Interface IWMPMedia
        ReadOnly Property name As String
        ReadOnly Property sourceURL As String
        ReadOnly Property duration As Double
        ReadOnly Property durationString As String
        ReadOnly Property attributeCount As Integer
        Function getAttributeName(ByVal lIndex As Integer) As String
        Function getItemInfo(ByVal bstrItemName As String) As String
    End Interface

    Public Interface IWMPPlaylist
        ReadOnly Property name As String
        ReadOnly Property count As Integer
        ReadOnly Property Item(ByVal lIndex As Integer) As IWMPMedia
        ReadOnly Property attributeName(ByVal lIndex As Integer) As String
        Function getItemInfo(ByVal bstrName As String) As String
        Sub appendItem(ByVal pIWMPMedia As IWMPMedia)
        Sub removeItem(ByVal pIWMPMedia As IWMPMedia)
    End Interface

    Public Interface IWMPPlaylistArray
        ReadOnly Property count As Integer
        Function Item(ByVal lIndex As Integer) As IWMPPlaylist
    End Interface

    Public Interface IWMPPlaylistCollection
        Function newPlaylist(ByVal bstrName As String) As IWMPPlaylist
        Function getAll() As IWMPPlaylistArray
        Function getByName(ByVal bstrName As String) As IWMPPlaylistArray
        Sub remove(ByVal pItem As IWMPPlaylist)
    End Interface

    Public Interface IWMPCdrom
        ReadOnly Property driveSpecifier As String
        ReadOnly Property Playlist As IWMPPlaylist
        Sub eject()
    End Interface

    Public Interface IWMPCdromBurn
        Property burnFormat As WMPBurnFormat
        Property burnPlaylist As IWMPPlaylist
        ReadOnly Property burnProgress As Integer
        ReadOnly Property burnState As WMPBurnState
        Property label As String
        Function isAvailable(ByVal bstrItem As String) As Boolean
        Function getItemInfo(ByVal bstrItem As String) As String
        Sub refreshStatus()
        Sub startBurn()
        Sub stopBurn()
        Sub [erase]()
    End Interface

    Public Interface IWMPCdromCollection
        ReadOnly Property count As Integer
        Function Item(ByVal lIndex As Integer) As IWMPCdrom
        Function getByDriveSpecifier(ByVal bstrDriveSpecifier As String) As IWMPCdrom
    End Interface

    Public Interface IWMPControls
        ''' <summary>
        ''' Only play is declared here. The real IWMPControls also declares stop, pause, next,
        ''' previous, currentPosition and currentItem. In this stub the position and current-item
        ''' members exist only on IWMPControls3.
        ''' </summary>
        Sub play()
    End Interface

    Public Interface IWMPControls3
        Inherits IWMPControls
        ReadOnly Property currentItem As IWMPMedia
        Property currentPosition As Double
        ReadOnly Property currentPositionString As String
    End Interface

    Public Interface IWMPSettings
        Property autoStart As Boolean
        Property balance As Integer
        Property volume As Integer
    End Interface

End Namespace

Namespace Global.AxWMPLib

    Public Class AxWindowsMediaPlayer
        Inherits System.Windows.Forms.Control

        ''' <summary>
        ''' Every event here is a plain EventHandler with EventArgs. The real control raises typed
        ''' event-argument classes instead, for example one carrying newState for PlayStateChange,
        ''' or button, shift state and coordinates for the mouse events. Handlers that read those
        ''' fields cannot get them from this stub.
        ''' </summary>
        Public Event CdromMediaChange As EventHandler
        Public Event OpenStateChange As EventHandler
        Public Event PlayStateChange As EventHandler
        Public Event ModeChange As EventHandler
        Public Event ClickEvent As EventHandler
        Public Event MouseDownEvent As EventHandler
        Public Event MouseUpEvent As EventHandler
        Public Event MouseMoveEvent As EventHandler
        Public Event CdromBurnStateChange As EventHandler
        Public Event CdromBurnError As EventHandler

        Private ReadOnly _controls As PlayerControls
        Private ReadOnly _library As New Library
        Private ReadOnly _settings As New PlayerSettings
        Private ReadOnly _cdroms As New NoDrives
        Private _playlist As WMPLib.IWMPPlaylist
        Private _current As WMPLib.IWMPMedia
        Private _state As WMPLib.WMPPlayState = WMPLib.WMPPlayState.wmppsUndefined
        Private _position As Double

        Public Sub New()
            _controls = New PlayerControls(Me)
        End Sub

        Public Property uiMode As String = "full"
        Public Property enableContextMenu As Boolean = True

        Public ReadOnly Property Ctlcontrols As WMPLib.IWMPControls
            Get
                Return _controls
            End Get
        End Property

        Public ReadOnly Property settings As WMPLib.IWMPSettings
            Get
                Return _settings
            End Get
        End Property

        Public ReadOnly Property playlistCollection As WMPLib.IWMPPlaylistCollection
            Get
                Return _library
            End Get
        End Property

        Public ReadOnly Property cdromCollection As WMPLib.IWMPCdromCollection
            Get
                Return _cdroms
            End Get
        End Property

        Public ReadOnly Property playState As WMPLib.WMPPlayState
            Get
                Return _state
            End Get
        End Property

        Public ReadOnly Property currentMedia As WMPLib.IWMPMedia
            Get
                Return _current
            End Get
        End Property

        ''' <summary>Setting a playlist makes its first item current; it plays at once when autoStart is on.</summary>
        Public Property currentPlaylist As WMPLib.IWMPPlaylist
            Get
                Return _playlist
            End Get
            Set(ByVal value As WMPLib.IWMPPlaylist)
                _playlist = value
                _current = If(value IsNot Nothing AndAlso value.count > 0, value.Item(0), Nothing)
                _position = 0
                RaiseEvent OpenStateChange(Me, EventArgs.Empty)
                If _settings.autoStart Then
                    _controls.play()
                ElseIf _state <> WMPLib.WMPPlayState.wmppsStopped Then
                    SetState(WMPLib.WMPPlayState.wmppsStopped)
                End If
            End Set
        End Property

        Public Function newMedia(ByVal bstrURL As String) As WMPLib.IWMPMedia
            Return New Media(bstrURL)
        End Function

        Private Sub SetState(ByVal state As WMPLib.WMPPlayState)
            _state = state
            RaiseEvent PlayStateChange(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub OnClick(ByVal e As EventArgs)
            MyBase.OnClick(e)
            RaiseEvent ClickEvent(Me, e)
        End Sub

        Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            RaiseEvent MouseDownEvent(Me, e)
        End Sub

        Protected Overrides Sub OnMouseUp(ByVal e As MouseEventArgs)
            MyBase.OnMouseUp(e)
            RaiseEvent MouseUpEvent(Me, e)
        End Sub

        Protected Overrides Sub OnMouseMove(ByVal e As MouseEventArgs)
            MyBase.OnMouseMove(e)
            RaiseEvent MouseMoveEvent(Me, e)
        End Sub

        Private Shared Function TimeText(ByVal seconds As Double) As String
            Dim t As Integer = CInt(Math.Floor(Math.Max(0, seconds)))
            Return (t \ 60).ToString("00") & ":" & (t Mod 60).ToString("00")
        End Function

        Private NotInheritable Class PlayerControls
            Implements WMPLib.IWMPControls3
            Private ReadOnly _player As AxWindowsMediaPlayer

            Public Sub New(ByVal player As AxWindowsMediaPlayer)
                _player = player
            End Sub

            ''' <summary>Plays the current item, or the playlist's first item; with nothing to play nothing changes.</summary>
            Public Sub play() Implements WMPLib.IWMPControls.play
                Dim p As WMPLib.IWMPPlaylist = _player._playlist
                If _player._current Is Nothing AndAlso p IsNot Nothing AndAlso p.count > 0 Then
                    _player._current = p.Item(0)
                    _player._position = 0
                End If
                ' The stub goes straight to playing with a single PlayStateChange, and raises that
                ' event again even when already playing. The real player passes through
                ' intermediate states such as transitioning on the way to playing.
                If _player._current IsNot Nothing Then _player.SetState(WMPLib.WMPPlayState.wmppsPlaying)
            End Sub

            Public ReadOnly Property currentItem As WMPLib.IWMPMedia Implements WMPLib.IWMPControls3.currentItem
                Get
                    Return _player._current
                End Get
            End Property

            Public Property currentPosition As Double Implements WMPLib.IWMPControls3.currentPosition
                Get
                    Return _player._position
                End Get
                Set(ByVal value As Double)
                    _player._position = Math.Max(0, value)
                End Set
            End Property

            Public ReadOnly Property currentPositionString As String Implements WMPLib.IWMPControls3.currentPositionString
                Get
                    Return If(_player._current Is Nothing, String.Empty, TimeText(_player._position))
                End Get
            End Property
        End Class

        Private NotInheritable Class PlayerSettings
            Implements WMPLib.IWMPSettings
            Public Property autoStart As Boolean = True Implements WMPLib.IWMPSettings.autoStart
            Public Property balance As Integer = 0 Implements WMPLib.IWMPSettings.balance
            Public Property volume As Integer = 50 Implements WMPLib.IWMPSettings.volume
        End Class

        ''' <summary>A media item for a path or address. What the file system knows about it is read on request.</summary>
        Private NotInheritable Class Media
            Implements WMPLib.IWMPMedia
            Private Shared ReadOnly Attributes() As String = {"SourceURL", "Title", "FileSize", "FileType", "Duration"}
            Private ReadOnly _url As String
            Private ReadOnly _name As String

            Public Sub New(ByVal url As String)
                _url = If(url, String.Empty)
                Dim file As String = _url.Substring(Math.Max(_url.LastIndexOf("\"c), _url.LastIndexOf("/"c)) + 1)
                Dim dot As Integer = file.LastIndexOf("."c)
                _name = If(dot > 0, file.Substring(0, dot), file)
            End Sub

            Public ReadOnly Property name As String Implements WMPLib.IWMPMedia.name
                Get
                    Return _name
                End Get
            End Property

            Public ReadOnly Property sourceURL As String Implements WMPLib.IWMPMedia.sourceURL
                Get
                    Return _url
                End Get
            End Property

            Public ReadOnly Property duration As Double Implements WMPLib.IWMPMedia.duration
                Get
                    Return 0
                End Get
            End Property

            Public ReadOnly Property durationString As String Implements WMPLib.IWMPMedia.durationString
                Get
                    Return TimeText(duration)
                End Get
            End Property

            Public ReadOnly Property attributeCount As Integer Implements WMPLib.IWMPMedia.attributeCount
                Get
                    Return Attributes.Length
                End Get
            End Property

            Public Function getAttributeName(ByVal lIndex As Integer) As String Implements WMPLib.IWMPMedia.getAttributeName
                If lIndex < 0 OrElse lIndex >= Attributes.Length Then Throw New ArgumentOutOfRangeException("lIndex")
                Return Attributes(lIndex)
            End Function

            ''' <summary>Unknown attributes, and those of a file that is not there, give an empty string.</summary>
            Public Function getItemInfo(ByVal bstrItemName As String) As String Implements WMPLib.IWMPMedia.getItemInfo
                Select Case If(bstrItemName, String.Empty).ToLowerInvariant()
                    Case "sourceurl" : Return _url
                    Case "title", "name" : Return _name
                    Case "duration" : Return CStr(duration)
                    Case "filetype"
                        Dim file As String = _url.Substring(Math.Max(_url.LastIndexOf("\"c), _url.LastIndexOf("/"c)) + 1)
                        Dim dot As Integer = file.LastIndexOf("."c)
                        Return If(dot >= 0, file.Substring(dot + 1).ToLowerInvariant(), String.Empty)
                    Case "filesize"
                        Try
                            If File.Exists(_url) Then Return CStr(New FileInfo(_url).Length)
                        Catch ex As Exception
                        End Try
                End Select
                Return String.Empty
            End Function
        End Class

        Private NotInheritable Class MediaList
            Implements WMPLib.IWMPPlaylist
            Private ReadOnly _name As String
            Private ReadOnly _items As New List(Of WMPLib.IWMPMedia)

            Public Sub New(ByVal name As String)
                _name = name
            End Sub

            Public ReadOnly Property name As String Implements WMPLib.IWMPPlaylist.name
                Get
                    Return _name
                End Get
            End Property

            Public ReadOnly Property count As Integer Implements WMPLib.IWMPPlaylist.count
                Get
                    Return _items.Count
                End Get
            End Property

            Public ReadOnly Property Item(ByVal lIndex As Integer) As WMPLib.IWMPMedia Implements WMPLib.IWMPPlaylist.Item
                Get
                    Return _items(lIndex)
                End Get
            End Property

            ''' <summary>A playlist has one attribute, its name.</summary>
            Public ReadOnly Property attributeName(ByVal lIndex As Integer) As String Implements WMPLib.IWMPPlaylist.attributeName
                Get
                    If lIndex <> 0 Then Throw New ArgumentOutOfRangeException("lIndex")
                    Return "Name"
                End Get
            End Property

            Public Function getItemInfo(ByVal bstrName As String) As String Implements WMPLib.IWMPPlaylist.getItemInfo
                Return If(String.Equals(bstrName, "Name", StringComparison.OrdinalIgnoreCase), _name, String.Empty)
            End Function

            Public Sub appendItem(ByVal pIWMPMedia As WMPLib.IWMPMedia) Implements WMPLib.IWMPPlaylist.appendItem
                If pIWMPMedia Is Nothing Then Throw New ArgumentNullException("pIWMPMedia")
                _items.Add(pIWMPMedia)
            End Sub

            Public Sub removeItem(ByVal pIWMPMedia As WMPLib.IWMPMedia) Implements WMPLib.IWMPPlaylist.removeItem
                _items.Remove(pIWMPMedia)
            End Sub
        End Class

        Private NotInheritable Class PlaylistArray
            Implements WMPLib.IWMPPlaylistArray
            Private ReadOnly _lists As List(Of WMPLib.IWMPPlaylist)

            Public Sub New(ByVal lists As List(Of WMPLib.IWMPPlaylist))
                _lists = lists
            End Sub

            Public ReadOnly Property count As Integer Implements WMPLib.IWMPPlaylistArray.count
                Get
                    Return _lists.Count
                End Get
            End Property

            Public Function Item(ByVal lIndex As Integer) As WMPLib.IWMPPlaylist Implements WMPLib.IWMPPlaylistArray.Item
                Return _lists(lIndex)
            End Function
        End Class

        ''' <summary>The media library's playlists, held in memory for the life of the player.</summary>
        Private NotInheritable Class Library
            Implements WMPLib.IWMPPlaylistCollection
            Private ReadOnly _lists As New List(Of WMPLib.IWMPPlaylist)

            Public Function newPlaylist(ByVal bstrName As String) As WMPLib.IWMPPlaylist Implements WMPLib.IWMPPlaylistCollection.newPlaylist
                Dim p As New MediaList(bstrName)
                _lists.Add(p)
                Return p
            End Function

            Public Function getAll() As WMPLib.IWMPPlaylistArray Implements WMPLib.IWMPPlaylistCollection.getAll
                Return New PlaylistArray(New List(Of WMPLib.IWMPPlaylist)(_lists))
            End Function

            Public Function getByName(ByVal bstrName As String) As WMPLib.IWMPPlaylistArray Implements WMPLib.IWMPPlaylistCollection.getByName
                Return New PlaylistArray(_lists.FindAll(Function(p) String.Equals(p.name, bstrName, StringComparison.OrdinalIgnoreCase)))
            End Function

            Public Sub remove(ByVal pItem As WMPLib.IWMPPlaylist) Implements WMPLib.IWMPPlaylistCollection.remove
                _lists.Remove(pItem)
            End Sub
        End Class

        ''' <summary>No CD-ROM drive is found on this machine, so the collection is empty.</summary>
        Private NotInheritable Class NoDrives
            Implements WMPLib.IWMPCdromCollection

            Public ReadOnly Property count As Integer Implements WMPLib.IWMPCdromCollection.count
                Get
                    Return 0
                End Get
            End Property

            Public Function Item(ByVal lIndex As Integer) As WMPLib.IWMPCdrom Implements WMPLib.IWMPCdromCollection.Item
                Throw New ArgumentOutOfRangeException("lIndex", "There is no CD-ROM drive on this machine.")
            End Function

            Public Function getByDriveSpecifier(ByVal bstrDriveSpecifier As String) As WMPLib.IWMPCdrom Implements WMPLib.IWMPCdromCollection.getByDriveSpecifier
                Return New NoDiscDrive(bstrDriveSpecifier)
            End Function
        End Class

        ''' <summary>The drive named by a specifier: it holds no disc and cannot burn or erase.</summary>
        Private NotInheritable Class NoDiscDrive
            Implements WMPLib.IWMPCdrom, WMPLib.IWMPCdromBurn
            Private ReadOnly _spec As String
            Private ReadOnly _discList As MediaList

            Public Sub New(ByVal spec As String)
                _spec = spec
                _discList = New MediaList(spec)
            End Sub

            Public ReadOnly Property driveSpecifier As String Implements WMPLib.IWMPCdrom.driveSpecifier
                Get
                    Return _spec
                End Get
            End Property

            Public ReadOnly Property Playlist As WMPLib.IWMPPlaylist Implements WMPLib.IWMPCdrom.Playlist
                Get
                    Return _discList
                End Get
            End Property

            Public Sub eject() Implements WMPLib.IWMPCdrom.eject
                ' No drive tray to open.
            End Sub

            Public Property burnFormat As WMPLib.WMPBurnFormat Implements WMPLib.IWMPCdromBurn.burnFormat
            Public Property burnPlaylist As WMPLib.IWMPPlaylist Implements WMPLib.IWMPCdromBurn.burnPlaylist
            Public Property label As String = String.Empty Implements WMPLib.IWMPCdromBurn.label

            Public ReadOnly Property burnProgress As Integer Implements WMPLib.IWMPCdromBurn.burnProgress
                Get
                    Return 0
                End Get
            End Property

            Public ReadOnly Property burnState As WMPLib.WMPBurnState Implements WMPLib.IWMPCdromBurn.burnState
                Get
                    Return WMPLib.WMPBurnState.wmpbsUnknown
                End Get
            End Property

            Public Function isAvailable(ByVal bstrItem As String) As Boolean Implements WMPLib.IWMPCdromBurn.isAvailable
                Return False
            End Function

            ''' <summary>With no disc the drive reads at speed "0"; nothing else is known.</summary>
            Public Function getItemInfo(ByVal bstrItem As String) As String Implements WMPLib.IWMPCdromBurn.getItemInfo
                If String.Equals(bstrItem, "Cdrom Speed", StringComparison.OrdinalIgnoreCase) Then Return "0"
                Return String.Empty
            End Function

            Public Sub refreshStatus() Implements WMPLib.IWMPCdromBurn.refreshStatus
            End Sub

            Public Sub startBurn() Implements WMPLib.IWMPCdromBurn.startBurn
                Throw New InvalidOperationException("There is no CD burner on this machine.")
            End Sub

            Public Sub stopBurn() Implements WMPLib.IWMPCdromBurn.stopBurn
                Throw New InvalidOperationException("There is no CD burner on this machine.")
            End Sub

            Public Sub [erase]() Implements WMPLib.IWMPCdromBurn.[erase]
                Throw New InvalidOperationException("There is no CD burner on this machine.")
            End Sub
        End Class
    End Class

End Namespace
