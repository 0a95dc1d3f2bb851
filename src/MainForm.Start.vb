Partial Public Class MainForm

    ''' <summary>
    ''' A page change puts the side tree in step with the page shown, and repaints the drawing
    ''' pages, whose pictures are drawn straight on screen and are gone once the page was hidden.
    ''' </summary>
    Private Sub tabmain_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles tabmain.SelectedIndexChanged
        ShowPageTree()
        If tabmain.SelectedTab Is tabprosim Then
            RedrawSimulationPanel(sender, e)
        ElseIf tabmain.SelectedTab Is tabchemdesigner Then
            ResetSession(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' Gives the media page's lists and folder tree their context menus (Form Load).
    ''' </summary>
    Private Sub createcontectmnu()
        MusicListView.ContextMenuStrip = mnuplaylistview
        lstvwBurn.ContextMenuStrip = ContextMenuStripburn
        treeBurn.ContextMenuStrip = mnuDiskFolder
        PreviewBrowser.ContextMenuStrip = webBrowserContMenu
    End Sub

End Class
