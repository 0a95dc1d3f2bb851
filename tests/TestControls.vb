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

    ''' <summary>The shown child of the container that a click on the tool strip item's centre lands on.</summary>
    Public Function HitItemIn(ByVal container As Control, ByVal item As ToolStripItem) As Control
        Dim centre As Point = container.PointToClient(item.Owner.PointToScreen(New Point(item.Bounds.X + item.Width \ 2, item.Bounds.Y + item.Height \ 2)))
        Return container.GetChildAtPoint(centre, GetChildAtPointSkip.Invisible)
    End Function

    ''' <summary>
    ''' Runs the steps with the program's settings kept under a registry key of their own (name),
    ''' then removes that key and puts the program's key and number format back.
    ''' </summary>
    Public Sub WithOwnSettingsKey(ByVal name As String, ByVal steps As Action)
        Dim format As String = FormulaSolver.NumberFormat
        Dim key As String = FormulaSolver._stringValueSeven
        FormulaSolver._stringValueSeven = name
        Microsoft.Win32.Registry.LocalMachine.CreateSubKey(name).Close()
        Try
            steps()
        Finally
            Microsoft.Win32.Registry.LocalMachine.DeleteSubKeyTree(name)
            FormulaSolver._stringValueSeven = key
            FormulaSolver.NumberFormat = format
        End Try
    End Sub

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
