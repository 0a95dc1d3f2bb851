''' <summary>
''' Builds a playlist from the typed name and, when the add-files box is checked, from the rows
''' selected in the main window's music list, each packed as "directory^name" text for
''' MediaPlayerUtils.CreatePlaylist.
''' </summary>
Public Class frmplaylistname

    Private Sub createml(ByVal sender As Object, ByVal e As EventArgs) Handles CreateButton.Click

        Dim selectedplayfilesarray As New ArrayList

        Dim intcount As Integer

        Dim playlistname As String = String.Empty

        Dim selectedplayfilesdirectory As String = String.Empty

        Try

            ' A blank or all-space name skips creation and shows no message, yet the form still
            ' closes.
            If NameTextBox.Text.Trim.Length > 0 Then

                If chkaddfiles.Checked Then

                    If MainForm.DefInstance.MusicListView.SelectedItems.Count > 0 Then

                        For intcount = 0 To MainForm.DefInstance.MusicListView.SelectedItems.Count - 1

                            playlistname = MainForm.DefInstance.MusicListView.SelectedItems(intcount).Text

                            ' The fourth column of each selected row supplies the directory, and
                            ' the row's own text follows the caret.
                            selectedplayfilesdirectory = MainForm.DefInstance.MusicListView.SelectedItems(intcount).SubItems(3).Text

                            selectedplayfilesarray.Add(selectedplayfilesdirectory & "^" & playlistname)

                        Next

                    End If

                End If

                ' If the box is unchecked or nothing is selected, this passes an empty list.
                MediaPlayerUtils.CreatePlaylist(NameTextBox.Text.Trim, selectedplayfilesarray)

                MsgBox("playlist/musiclibrary " & NameTextBox.Text & " created" _
                       , MsgBoxStyle.Information, "information")
            End If

            Me.Close()

        Catch ex As Exception

            ' A failure skips Close, so the form stays open.
            MediaPlayerUtils.ShowError(ex.Message, "erroe at creating pl or ml")

        End Try

    End Sub

    Private Sub cancel(ByVal sender As Object, ByVal e As EventArgs) Handles btncancel.Click
        Me.Close()
    End Sub
End Class
