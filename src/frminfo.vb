''' <summary>
''' Lists details for the rows selected in the main form's list view. On load, it joins each
''' selected row's fourth column and text with a backslash and passes the list to MediaPlayerUtils,
''' which fills infoListView and the total-time label. With nothing selected, it tells the user and
''' closes.
''' </summary>
Public Class frminfo

    Private Sub frminfo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim tempRow As String = String.Empty
        Dim row As String = String.Empty
        Dim listviewvar As New ListView()
        Dim idxCount As Integer
        Dim temp As New ArrayList

        infoListView.View = View.Details
        listviewvar = MainForm.DefInstance.GetlistviewValues
        If listviewvar.SelectedItems.Count > 0 Then
            For idxCount = 0 To listviewvar.SelectedItems.Count - 1
                row = listviewvar.SelectedItems.Item(idxCount).Text
                ' Index 3 is the fourth column, so each selected row needs at least four subitems
                ' or this throws.
                tempRow = listviewvar.SelectedItems.Item(idxCount).SubItems.Item(3).Text
                temp.Add(tempRow & "\" & row)
            Next
            MediaPlayerUtils.updatelistviewplaylistboxwithlist(temp, infoListView, LabTotalTimeLabel)
        Else
            MsgBox("No row info selected", MsgBoxStyle.Information, "Select Atleast One")
            Me.Close()
        End If

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Empties the list before closing, so no entries remain in it.
        infoListView.Items.Clear()
        Me.Close()
    End Sub
End Class
