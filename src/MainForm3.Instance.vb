Partial Friend NotInheritable Class MainForm3
    Inherits System.Windows.Forms.Form

    'As it happens this not only defines the dialogue box but
    'also provides the only instance of it in the program.
    'This is perhaps not what one would want in general,
    'but in the present context it is sensible.

    'The instance
    'Set while a new instance is being created.

    'The function for inspecting the dialogue box instance
    Public Shared Function GetInstance() As MainForm3
        ' A closed form is disposed, so a fresh one is built rather than showing the disposed one.
        If _instance Is Nothing OrElse _instance.IsDisposed = True Then
            ' Stays True only while the constructor runs.
            _initialized = True
            _instance = New MainForm3
            _initialized = False
        End If
        Return _instance
    End Function

    ''' <summary>
    ''' Passing Nothing makes the next GetInstance build a new form.
    ''' </summary>
    Public Shared Sub SetInstance(c As MainForm3)
        'This provides a method for directly resetting the static variable "_instance"
        _instance = c
    End Sub

    Private Sub FilterKeyPress(c As Object, e As System.Windows.Forms.KeyPressEventArgs)
        Dim f As Short = Asc(e.KeyChar)
        Select Case f
            Case 47
                'slash (i.e.  "/" )
                f = 0
            Case 32 To 44
                f = 0
            Case 58 To 62
                f = 0
            Case 64 To 68
                f = 0
            Case 70 To 100
                f = 0
            Case 102 To 126
                f = 0
        End Select
        ' A key matched by any branch above is set to character code 0 and discarded; every
        ' other key still reaches the field.
        If f = 0 Then e.Handled = True
    End Sub

End Class
