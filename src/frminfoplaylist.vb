Public Class frminfoplaylist
    Private Sub frminfoplaylist_Load(ByVal sender As System.Object, _
    ByVal e As System.EventArgs) Handles MyBase.Load

        Dim playlistinfo As New ArrayList

        ' Columns and headers only show in Details view.
        playlistinfoListView.View = View.Details

        playlistinfo = MediaPlayerUtils.playlist_info(MediaPlayerUtils.BurnPlaylistName)

        Dim values() As String
        Dim lns As String

        For Each lns In playlistinfo
            values = lns.Split("^"c)

            Select Case values(0)

                Case "List Name"

                Case "No of Records"

            End Select

            ' Each entry appends one more row, its cells taken from the text between carets, under
            ' the six columns set in the designer.
            playlistinfoListView.Items.Add(New ListViewItem(values))

        Next

    End Sub

    Private Sub btnok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OkButton.Click
        Me.Close()
    End Sub
End Class
