Imports System.Reflection
Imports WindowsApplication4

''' <summary>Drives the main window's controls as the user does.</summary>
Friend Module TestControls

    ''' <summary>
    ''' Raises a control's (or a menu item's) Click event as a click does, through its protected
    ''' OnClick, for controls that have no PerformClick.
    ''' </summary>
    Public Sub Click(ByVal target As Object)
        target.GetType().GetMethod("OnClick", BindingFlags.Instance Or BindingFlags.NonPublic, Nothing, New Type() {GetType(EventArgs)}, Nothing).Invoke(target, New Object() {EventArgs.Empty})
    End Sub

    ''' <summary>Presses and lets go the left mouse button at a point of the control, as a click there does.</summary>
    Public Sub ClickAt(ByVal target As Control, ByVal at As Point)
        Dim e As New MouseEventArgs(MouseButtons.Left, 1, at.X, at.Y, 0)
        For Each name As String In {"OnMouseDown", "OnMouseUp"}
            target.GetType().GetMethod(name, BindingFlags.Instance Or BindingFlags.NonPublic, Nothing, New Type() {GetType(MouseEventArgs)}, Nothing).Invoke(target, New Object() {e})
        Next
    End Sub

    ''' <summary>The shown child of the container that a click on the control's centre lands on.</summary>
    Public Function HitIn(ByVal container As Control, ByVal c As Control) As Control
        Dim centre As Point = container.PointToClient(c.PointToScreen(New Point(c.Width \ 2, c.Height \ 2)))
        Return container.GetChildAtPoint(centre, GetChildAtPointSkip.Invisible)
    End Function

    ''' <summary>Shows the main window and every container around the control.</summary>
    Public Sub ShowAround(ByVal c As Control)
        Dim main As MainForm = MainForm.DefInstance
        ModalDialogs.Closing(Sub() main.Show())
        Dim p As Control = c
        Do While p IsNot Nothing AndAlso p IsNot main
            If TypeOf p Is TabPage AndAlso TypeOf p.Parent Is TabControl Then CType(p.Parent, TabControl).SelectedTab = CType(p, TabPage)
            p.Visible = True
            p = p.Parent
        Loop
    End Sub

End Module
