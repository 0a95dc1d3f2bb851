''' <summary>
''' Saves a favourite under the typed display name through MainForm.SaveIEFavourite and closes; an
''' empty name shows a message and keeps the dialog open.
''' </summary>
Public Class frmiedialogfavs

    Sub frmiefavoritesdisplaysave(ByVal sender As Object, ByVal e As EventArgs) Handles SaveButton.Click
        If DisplayNameTextBox.Text <> String.Empty Then
            MainForm.SaveIEFavourite(DisplayNameTextBox.Text)
            Me.Close()
        Else
            MsgBox("Please enter a valid title.")
            Exit Sub
        End If
    End Sub

    Private Sub btncancel(ByVal sender As Object, ByVal e As EventArgs) Handles btncanceliebookmarks.Click
        Me.Close()
    End Sub

End Class
