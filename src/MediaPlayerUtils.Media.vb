Partial Module MediaPlayerUtils

    ''' <summary>
    ''' creates (or adds to) a playlist of the library from "directory^filename" entries and
    ''' rebuilds the playlist combo
    ''' </summary>
    Public Sub CreatePlaylist(ByVal playlistname As String, ByVal lstfiles As ArrayList)
        Dim lstmedia As New ArrayList
        Dim parts() As String
        Try
            For Each line As String In lstfiles
                parts = line.Split("^"c)
                lstmedia.Add(String.Concat(parts(0), "\", parts(1)))
            Next
            appendplaylistmedia(playlistname, lstmedia)
            cleanallplalists()
        Catch ex As Exception
            ShowError(ex.Message, "playlist creation")
        End Try
    End Sub

    ''' <summary>
    ''' returns the summary of a playlist as "caption^value" rows
    ''' </summary>
    Public Function playlist_info(ByVal playlistname As String) As ArrayList
        Dim lstinfo As New ArrayList
        Dim playlists As WMPLib.IWMPPlaylistArray
        Try
            With MainForm.DefInstance.AxWindowsMediaPlayer1
                playlists = .playlistCollection.getByName(playlistname)
                If playlists.count > 0 Then
                    lstinfo.Add("List Name^" & playlists.Item(0).name)
                    lstinfo.Add("No of Records^" & playlists.Item(0).count)
                End If
            End With
            Return lstinfo
        Catch ex As Exception
            ShowError(ex.Message, "playlist information")
            Return lstinfo
        End Try
    End Function

    ''' <summary>
    ''' saves the layout of the tree to its file under lib\ and redraws it
    ''' </summary>
    Public Sub RefreshTree(ByVal lscmp As System.Windows.Forms.TreeView)
        playlistitunessstr(lscmp)
        lscmp.Refresh()
    End Sub

End Module
