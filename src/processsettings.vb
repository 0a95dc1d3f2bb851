' Settings form for the recording file: it shows the stored path, lets the user pick a new one,
' and turns saving on or off, all through the shared object from SettingsModule.GetSettings().
' Load copies the stored path into DataFileLabel. The select button writes the chosen path to both
' the label and the settings right away, without waiting for Apply. Apply sets saveprosimfile from
' the checkbox and label.
Imports system
Imports system.windows.forms
Imports System.Math
Imports system.drawing
Imports system.collections
Imports System.Threading.Thread
Imports System.Data.OleDb
Public Class processsettings


    Private Sub btnprosimdataselect_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SelectButton.Click


        ' Any exception while building or showing the dialog is swallowed, so the label and the
        ' settings stay unchanged and no message appears.
        Try
            Dim SaveFile As New SaveFileDialog

            Dim targetfile As String = String.Empty
            Dim headerList As New ArrayList
            Dim lines As New ArrayList

            Dim mycomputer As String = String.Empty
            Dim cvspointer As String = String.Empty
            Dim filteditem As String = String.Empty

            SaveFile.InitialDirectory = Application.StartupPath + "\" + "tmp"
            SaveFile.Title = "Save Prosim Recordings As CVS"
            ' A name that does not exist yet is accepted, but its folder must exist, and an
            ' existing file asks for confirmation before it is overwritten.
            SaveFile.CheckFileExists = False
            SaveFile.CheckPathExists = True
            SaveFile.DefaultExt = "CVS"
            SaveFile.Filter = _
               "FlightsimData|*.cvs"
            SaveFile.FilterIndex = 2
            SaveFile.RestoreDirectory = True
            SaveFile.OverwritePrompt = True

            ' Only OK writes the path; Cancel leaves both the label and the stored filename as
            ' they were.
            If (SaveFile.ShowDialog() = System.Windows.Forms.DialogResult.OK) Then
                DataFileLabel.Text = SaveFile.FileName
                SettingsModule.GetSettings().prosimdatfilename = SaveFile.FileName
            End If
        Catch ex As Exception

        End Try

    End Sub
    Private Sub processsettings_load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' This assumes prosimdatfilename is not Nothing, because calling ToString on Nothing
        ' throws.
        DataFileLabel.Text = SettingsModule.GetSettings().prosimdatfilename.ToString


    End Sub

    Private Sub btnapplysetpro_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ApplyButton.Click
        ' And evaluates both sides. Saving turns on only when the box is ticked and the label is
        ' non-empty, so a ticked box with an empty label still gives False.
        If (SaveCheckBox.Checked = True And DataFileLabel.Text <> String.Empty) Then
            SettingsModule.GetSettings().prosimdatfilename = DataFileLabel.Text
            SettingsModule.GetSettings().saveprosimfile = True
        Else
            SettingsModule.GetSettings().saveprosimfile = False
        End If
    End Sub

    Private Sub btnclosesetpro_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CloseButton.Click
        ' Closing undoes nothing, so a path picked earlier stays in the settings even if Apply was
        ' never pressed.
        Me.Close()
    End Sub
End Class
