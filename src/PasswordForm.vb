' A password-reset dialog: when the typed password matches a stored value, it rewrites a fixed set
' of values under a writable HKEY_LOCAL_MACHINE subkey, retitles the main form and closes itself.
' A shared default instance, kept in _defaultInstance, lets other code fetch or replace the one
' dialog through GetInstance and SetInstance. btnpass_Click branches on FormulaSolver.ProjectMode,
' but the four handled modes run the same steps. If opening the key fails, the process ends. Any
' other mode makes the button do nothing.
Imports System.Security.Cryptography
Imports Microsoft.Win32
Friend NotInheritable Class PasswordForm

    Sub New()
        ' The constructor becomes the default instance only when none exists yet. It also has to
        ' be running inside GetInstance or be the program's startup form, so a second New
        ' PasswordForm never replaces an existing default.
        If _defaultInstance Is Nothing Then
            If s_ShowDefInst Then
                _defaultInstance = Me
            Else
                Try
                    ' EntryPoint is Nothing when the executing assembly has no entry point, so the
                    ' property chain can throw. The empty Catch treats that as "not the startup
                    ' form" and leaves _defaultInstance unset.
                    If System.Reflection.Assembly.GetExecutingAssembly().EntryPoint.DeclaringType Is Me.GetType Then
                        _defaultInstance = Me
                    End If
                Catch
                End Try
            End If
        End If
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' This is the shared dialog handed out by GetInstance. It can hold a disposed form after
    ''' btnpass or btncancel disposes it, which GetInstance checks for.
    ''' </summary>
    Private Shared _defaultInstance As PasswordForm
    ''' <summary>
    ''' This flag is set to True only for the duration of the New call in GetInstance. It tells the
    ''' constructor to register itself without the entry-point test.
    ''' </summary>
    Private Shared s_ShowDefInst As Boolean

    ''' <summary>
    ''' GetInstance returns the current default dialog, building a new one when there is none or the
    ''' old one was disposed. For example, after btncancel disposes the form, the next call creates
    ''' a fresh PasswordForm.
    ''' </summary>
    Public Shared Function GetInstance() As PasswordForm
        If _defaultInstance Is Nothing OrElse _defaultInstance.IsDisposed Then
            s_ShowDefInst = True
            _defaultInstance = New PasswordForm
            s_ShowDefInst = False
        End If

        Return _defaultInstance

    End Function

    ''' <summary>
    ''' SetInstance replaces the default with no checks. Passing Nothing makes the next GetInstance
    ''' build a new dialog.
    ''' </summary>
    Public Shared Sub SetInstance(ByVal instance As PasswordForm)
        _defaultInstance = instance
    End Sub

    ''' <summary>
    ''' Every mode branch does the same work. An uppercased match writes eight registry values,
    ''' updates the main form's title, shows a notice and disposes this dialog. A mismatch keeps the
    ''' dialog open for another try.
    ''' </summary>
    Private Sub btnpass_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnpass.Click
        ' ulo starts as Nothing so the catch filters below can tell a failed open (still Nothing)
        ' from a failure after the key was obtained.
        Dim ulo As RegistryKey = Nothing
        ' ProjectMode is matched as a string. Only "0" through "3" have branches. Any other value,
        ' including Nothing, falls through with no message and no change.
        Select Case FormulaSolver.ProjectMode
            Case "0"
                'check if password is correct
                If String.Equals(txtpass.Text.ToUpper, FormulaSolver._labelTextThree, StringComparison.Ordinal) Then
                    Try
                        ' OpenSubKey with True asks for write access. It returns Nothing if the
                        ' subkey does not exist, so the first SetValue then throws with ulo still
                        ' Nothing and lands in the filtered Catch. Writing under LocalMachine
                        ' normally needs administrative rights.
                        ulo = Registry.LocalMachine.OpenSubKey(FormulaSolver._stringValueSeven, True)
                        ' Each value's data is built by concatenating
                        ' FormulaSolver._stringValueSeventeen with resource strings in a fixed
                        ' order. The name/value pairs written here are repeated in every mode
                        ' branch and must stay in step with them.
                        ulo.SetValue(ResourceStrings.caq(634701608), FormulaSolver._stringValueSeventeen & ResourceStrings.caq(634701592) & FormulaSolver._stringValueSeventeen & ResourceStrings.caq(634701591))
                        ' This value is set to the same stored string the input was just checked
                        ' against.
                        ulo.SetValue(ResourceStrings.caq(634701571), FormulaSolver._labelTextThree)
                        ulo.SetValue(ResourceStrings.caq(634701822), FormulaSolver._stringValueSeventeen & ResourceStrings.caq(634701812) & FormulaSolver._stringValueSeventeen & ResourceStrings.caq(634701795))
                        ulo.SetValue(ResourceStrings.caq(634701791), FormulaSolver._stringValueSeventeen & ResourceStrings.caq(634701771) & FormulaSolver._stringValueSeventeen & ResourceStrings.caq(634701762))
                        ' This writes the same data as the line above, under a different value
                        ' name.
                        ulo.SetValue(ResourceStrings.caq(634701758), FormulaSolver._stringValueSeventeen & ResourceStrings.caq(634701771) & FormulaSolver._stringValueSeventeen & ResourceStrings.caq(634701762))
                        ulo.SetValue(ResourceStrings.caq(634701737), FormulaSolver._stringValueSeventeen & FormulaSolver._stringValueSeventeen & ResourceStrings.caq(634701734))
                        ulo.SetValue(ResourceStrings.caq(634701715), FormulaSolver._stringValueSeventeen & FormulaSolver._stringValueSeventeen & ResourceStrings.caq(634701734) & FormulaSolver._stringValueSeventeen)
                        ulo.SetValue(ResourceStrings.caq(634701709), ResourceStrings.caq(634701432) & FormulaSolver._stringValueSeventeen & ResourceStrings.caq(634701734) & FormulaSolver._stringValueSeventeen)

                        ' The key is closed only after all eight writes succeed. Closing flushes
                        ' the handle opened on the line after Try.
                        ulo.Close()

                    Catch ex As Exception When ulo Is Nothing
                        ' Execution gets here only when ulo is still Nothing, meaning the key
                        ' could not be opened or was missing. After the message, End terminates
                        ' the whole process at once, so the title update and notice below never
                        ' run.
                        MsgBox(FormulaSolver.ErrorTitle & ResourceStrings.caq(634701419))
                        End
                    End Try
                    'if password is correct, give a restart notification
                    WindowsApplication4.MainForm.DefInstance.Text = FormulaSolver.ErrorTitle & ResourceStrings.caq(634701325) & FormulaSolver._stringValueEight & ResourceStrings.caq(634701316)
                    ' The notice appears only after the writes complete and the main form's title
                    ' has been replaced with a string built from FormulaSolver values.
                    MsgBox("Passwords have been set to default." & vbNewLine & "App will close and you can try running it afresh for changes")
                    ' Dispose closes this dialog and marks it disposed. Because of that,
                    ' GetInstance builds a new one on its next call rather than returning this
                    ' object.
                    Me.Dispose()
                Else
                    'if password is wrong, prompt user to reenter password
                    MsgBox("Password is incorrect. Password reset Cancelled!" & vbNewLine & "Attempt failed" & vbNewLine & "Enter Correct password to reset")
                    ' On a wrong password, the box is emptied and refocused so the user can retry
                    ' in the same dialog. No attempt count is kept.
                    Me.txtpass.Clear()
                    Me.txtpass.Focus()

                End If
            ' Mode "1" repeats the mode "0" steps exactly. A change to the values written or the
            ' comparison has to be made in all four branches.
            Case "1"
                'check if password is correct
                If String.Equals(txtpass.Text.ToUpper, FormulaSolver._labelTextThree, StringComparison.Ordinal) Then
                    Try
                        ulo = Registry.LocalMachine.OpenSubKey(FormulaSolver._stringValueSeven, True)
                        ulo.SetValue(ResourceStrings.caq(634701608), FormulaSolver._stringValueSeventeen & ResourceStrings.caq(634701592) & FormulaSolver._stringValueSeventeen & ResourceStrings.caq(634701591))
                        ulo.SetValue(ResourceStrings.caq(634701571), FormulaSolver._labelTextThree)
                        ulo.SetValue(ResourceStrings.caq(634701822), FormulaSolver._stringValueSeventeen & ResourceStrings.caq(634701812) & FormulaSolver._stringValueSeventeen & ResourceStrings.caq(634701795))
                        ulo.SetValue(ResourceStrings.caq(634701791), FormulaSolver._stringValueSeventeen & ResourceStrings.caq(634701771) & FormulaSolver._stringValueSeventeen & ResourceStrings.caq(634701762))
                        ulo.SetValue(ResourceStrings.caq(634701758), FormulaSolver._stringValueSeventeen & ResourceStrings.caq(634701771) & FormulaSolver._stringValueSeventeen & ResourceStrings.caq(634701762))
                        ulo.SetValue(ResourceStrings.caq(634701737), FormulaSolver._stringValueSeventeen & FormulaSolver._stringValueSeventeen & ResourceStrings.caq(634701734))
                        ulo.SetValue(ResourceStrings.caq(634701715), FormulaSolver._stringValueSeventeen & FormulaSolver._stringValueSeventeen & ResourceStrings.caq(634701734) & FormulaSolver._stringValueSeventeen)
                        ulo.SetValue(ResourceStrings.caq(634701709), ResourceStrings.caq(634701432) & FormulaSolver._stringValueSeventeen & ResourceStrings.caq(634701734) & FormulaSolver._stringValueSeventeen)

                        ulo.Close()

                    Catch ex As Exception When ulo Is Nothing
                        MsgBox(FormulaSolver.ErrorTitle & ResourceStrings.caq(634701419))
                        End
                    End Try
                    'if password is correct, give a restart notification
                    WindowsApplication4.MainForm.DefInstance.Text = FormulaSolver.ErrorTitle & ResourceStrings.caq(634701325) & FormulaSolver._stringValueEight & ResourceStrings.caq(634701316)
                    MsgBox("Passwords have been set to default." & vbNewLine & "App will close and you can try running it afresh for changes")
                    Me.Dispose()
                Else
                    'if password is wrong, prompt user to reenter password
                    MsgBox("Password is incorrect. Password reset Cancelled!" & vbNewLine & "Attempt failed" & vbNewLine & "Enter Correct password to reset")
                    Me.txtpass.Clear()
                    Me.txtpass.Focus()

                End If
            ' Mode "2" repeats the mode "0" steps exactly, including the process exit when the key
            ' cannot be opened.
            Case "2"
                'check if password is correct
                If String.Equals(txtpass.Text.ToUpper, FormulaSolver._labelTextThree, StringComparison.Ordinal) Then
                    Try
                        ulo = Registry.LocalMachine.OpenSubKey(FormulaSolver._stringValueSeven, True)
                        ulo.SetValue(ResourceStrings.caq(634701608), FormulaSolver._stringValueSeventeen & ResourceStrings.caq(634701592) & FormulaSolver._stringValueSeventeen & ResourceStrings.caq(634701591))
                        ulo.SetValue(ResourceStrings.caq(634701571), FormulaSolver._labelTextThree)
                        ulo.SetValue(ResourceStrings.caq(634701822), FormulaSolver._stringValueSeventeen & ResourceStrings.caq(634701812) & FormulaSolver._stringValueSeventeen & ResourceStrings.caq(634701795))
                        ulo.SetValue(ResourceStrings.caq(634701791), FormulaSolver._stringValueSeventeen & ResourceStrings.caq(634701771) & FormulaSolver._stringValueSeventeen & ResourceStrings.caq(634701762))
                        ulo.SetValue(ResourceStrings.caq(634701758), FormulaSolver._stringValueSeventeen & ResourceStrings.caq(634701771) & FormulaSolver._stringValueSeventeen & ResourceStrings.caq(634701762))
                        ulo.SetValue(ResourceStrings.caq(634701737), FormulaSolver._stringValueSeventeen & FormulaSolver._stringValueSeventeen & ResourceStrings.caq(634701734))
                        ulo.SetValue(ResourceStrings.caq(634701715), FormulaSolver._stringValueSeventeen & FormulaSolver._stringValueSeventeen & ResourceStrings.caq(634701734) & FormulaSolver._stringValueSeventeen)
                        ulo.SetValue(ResourceStrings.caq(634701709), ResourceStrings.caq(634701432) & FormulaSolver._stringValueSeventeen & ResourceStrings.caq(634701734) & FormulaSolver._stringValueSeventeen)

                        ulo.Close()

                    Catch ex As Exception When ulo Is Nothing
                        MsgBox(FormulaSolver.ErrorTitle & ResourceStrings.caq(634701419))
                        End
                    End Try
                    'if password is correct, give a restart notification
                    WindowsApplication4.MainForm.DefInstance.Text = FormulaSolver.ErrorTitle & ResourceStrings.caq(634701325) & FormulaSolver._stringValueEight & ResourceStrings.caq(634701316)
                    MsgBox("Passwords have been set to default." & vbNewLine & "App will close and you can try running it afresh for changes")
                    Me.Dispose()
                Else
                    'if password is wrong, prompt user to reenter password
                    MsgBox("Password is incorrect. Password reset Cancelled!" & vbNewLine & "Attempt failed" & vbNewLine & "Enter Correct password to reset")
                    Me.txtpass.Clear()
                    Me.txtpass.Focus()

                End If
            ' Mode "3" repeats the mode "0" steps exactly.
            Case "3"
                'check if password is correct
                If String.Equals(txtpass.Text.ToUpper, FormulaSolver._labelTextThree, StringComparison.Ordinal) Then
                    Try
                        ulo = Registry.LocalMachine.OpenSubKey(FormulaSolver._stringValueSeven, True)
                        ulo.SetValue(ResourceStrings.caq(634701608), FormulaSolver._stringValueSeventeen & ResourceStrings.caq(634701592) & FormulaSolver._stringValueSeventeen & ResourceStrings.caq(634701591))
                        ulo.SetValue(ResourceStrings.caq(634701571), FormulaSolver._labelTextThree)
                        ulo.SetValue(ResourceStrings.caq(634701822), FormulaSolver._stringValueSeventeen & ResourceStrings.caq(634701812) & FormulaSolver._stringValueSeventeen & ResourceStrings.caq(634701795))
                        ulo.SetValue(ResourceStrings.caq(634701791), FormulaSolver._stringValueSeventeen & ResourceStrings.caq(634701771) & FormulaSolver._stringValueSeventeen & ResourceStrings.caq(634701762))
                        ulo.SetValue(ResourceStrings.caq(634701758), FormulaSolver._stringValueSeventeen & ResourceStrings.caq(634701771) & FormulaSolver._stringValueSeventeen & ResourceStrings.caq(634701762))
                        ulo.SetValue(ResourceStrings.caq(634701737), FormulaSolver._stringValueSeventeen & FormulaSolver._stringValueSeventeen & ResourceStrings.caq(634701734))
                        ulo.SetValue(ResourceStrings.caq(634701715), FormulaSolver._stringValueSeventeen & FormulaSolver._stringValueSeventeen & ResourceStrings.caq(634701734) & FormulaSolver._stringValueSeventeen)
                        ulo.SetValue(ResourceStrings.caq(634701709), ResourceStrings.caq(634701432) & FormulaSolver._stringValueSeventeen & ResourceStrings.caq(634701734) & FormulaSolver._stringValueSeventeen)

                        ulo.Close()

                    Catch ex As Exception When ulo Is Nothing
                        MsgBox(FormulaSolver.ErrorTitle & ResourceStrings.caq(634701419))
                        End
                    End Try
                    'if password is correct, give a restart notification
                    WindowsApplication4.MainForm.DefInstance.Text = FormulaSolver.ErrorTitle & ResourceStrings.caq(634701325) & FormulaSolver._stringValueEight & ResourceStrings.caq(634701316)
                    MsgBox("Passwords have been set to default." & vbNewLine & "App will close and you can try running it afresh for changes")
                    Me.Dispose()
                Else
                    'if password is wrong, prompt user to reenter password
                    MsgBox("Password is incorrect. Password reset Cancelled!" & vbNewLine & "Attempt failed" & vbNewLine & "Enter Correct password to reset")
                    Me.txtpass.Clear()
                    Me.txtpass.Focus()
                End If

        End Select
    End Sub

    ''' <summary>
    ''' Cancel disposes the dialog without touching the registry. The next GetInstance call then
    ''' creates a fresh form.
    ''' </summary>
    Private Sub btncancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btncancel.Click
        Me.Dispose()

    End Sub

    ''' <summary>
    ''' This handler runs when the form loads and has an empty body, so loading sets up nothing
    ''' beyond InitializeComponent.
    ''' </summary>
    Private Sub authencation_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' This handler is wired to ComboBox1 but has an empty body, so changing the selection has no
    ''' effect on the reset.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged

    End Sub
End Class
