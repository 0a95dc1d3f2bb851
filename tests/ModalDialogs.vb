Imports System.Reflection

''' <summary>
''' Closes the modal dialogs (the program's MsgBox windows and modal forms) that come up while a
''' test runs an action, so no test waits on one. A Windows Forms timer looks over
''' Application.OpenForms every 50 ms while the action runs (a modal dialog runs its own message
''' loop, so the timer still ticks) and closes every modal form it finds.
''' </summary>
Public NotInheritable Class ModalDialogs

    Private Sub New()
    End Sub

    ''' <summary>Runs the action and returns the modal dialogs it showed, each closed.</summary>
    Public Shared Function Closing(ByVal action As Action) As List(Of Form)
        Dim seen As New List(Of Form)
        Handling(action, Sub(f)
                             If Not seen.Contains(f) Then seen.Add(f)
                             f.Close()
                         End Sub)
        Return seen
    End Function

    ''' <summary>
    ''' Runs the action while a timer hands every modal form that is open, each interval ms, to
    ''' handle (which answers or closes it).
    ''' </summary>
    Public Shared Sub Handling(ByVal action As Action, ByVal handle As Action(Of Form), Optional ByVal interval As Integer = 50)
        Dim t As New Timer With {.Interval = interval}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                   If f.Modal Then handle(f)
                               Next
                           End Sub
        t.Start()
        Try
            action()
        Finally
            t.Stop()
            t.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' The message a MsgBox window showed (Mono draws it from the form's msgbox_text field), or the
    ''' window's caption for any other form.
    ''' </summary>
    Public Shared Function Message(ByVal f As Form) As String
        Dim field As FieldInfo = f.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic)
        If field Is Nothing Then Return f.Text
        Return CStr(field.GetValue(f))
    End Function

End Class
