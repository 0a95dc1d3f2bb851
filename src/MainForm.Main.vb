' Startup entry point for the main form. Main loads display strings from ResourceStrings into
' shared FormulaSolver fields, lays out the form, and initialises machine properties and paths. It
' then reads stored settings and a run counter from a key under HKEY_LOCAL_MACHINE. Below 20 runs,
' an install whose stored value lacks the marker text increments the counter and shows the splash
' dialog before the main window. A marked install, or one that passes the password dialog, opens
' the main window directly with the alternate title, and DefInstance lazily supplies a shared form
' instance.
Imports Microsoft.Win32

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' These labels and the controls declared further down are WithEvents fields, so Handles
    ''' clauses in other parts of this partial class can attach to their events.
    ''' </summary>
    Friend WithEvents EquationLabel1 As Label
    Friend WithEvents EquationLabel2 As Label
    Friend WithEvents EquationLabel3 As Label
    Friend WithEvents EquationLabel4 As Label
    Friend WithEvents EquationLabel5 As Label
    Friend WithEvents EquationLabel6 As Label
    Friend WithEvents EquationLabel7 As Label
    Friend WithEvents EquationLabel8 As Label
    Friend WithEvents EquationLabel9 As Label
    Friend WithEvents EquationLabel10 As Label
    Friend WithEvents EquationLabel11 As Label
    Friend WithEvents EquationLabel12 As Label
    Friend WithEvents EquationLabel13 As Label
    Friend WithEvents EquationLabel14 As Label
    Friend WithEvents EquationLabel15 As Label
    Friend WithEvents EquationLabel16 As Label
    Friend WithEvents EquationLabel17 As Label

    ''' <summary>
    ''' Windows Forms needs a single-threaded apartment for its common dialogs, such as the file,
    ''' print and modal dialogs used here.
    ''' </summary>
    <STAThread>
    Public Shared Sub Main(ByVal sargs() As String)
        Dim foi As Boolean = True
        Dim settingC, settingD As String
        Dim REG_Date(2) As String
        Dim mainWindow As New MainForm()
        Dim i As Byte
        Dim Check As Boolean = False
        Dim settingA, settingB, Now_ As String
        Dim registrykey As RegistryKey = Nothing
        Dim lastDay As String
        Dim timesRun As Byte
        Dim lastVersion As String
        Dim keyValues(2) As String
        Dim versionSuffix As String
        Dim REGISTRY_IN_USE As Boolean
        Dim extraValue1, extraValue2 As String
        Dim All_Keys() As String
        Dim Key As String
        Try
            ' These shared fields are filled before the registry reads, which take the key path
            ' from _stringValueSeven and defaults from _stringValueNine and _stringValueEight.
            FormulaSolver._stringValueSeven = ResourceStrings.GetString(634708784)
            FormulaSolver._stringValueNine = ResourceStrings.GetString(634708985)
            FormulaSolver._stringValueEight = ResourceStrings.GetString(634708963)
            settingA = ResourceStrings.GetString(634708952)
            settingB = ResourceStrings.GetString(634708940)
            settingC = ResourceStrings.GetString(634708919)
            settingD = ResourceStrings.GetString(634708890)
            FormulaSolver._stringValueSeventeen = ResourceStrings.GetString(634708878)
            FormulaSolver.ErrorTitle = ResourceStrings.GetString(634708585)
            FormulaSolver._stringValueSixteen = ResourceStrings.GetString(634708563)
            mainWindow.Text = FormulaSolver.ErrorTitle & ResourceStrings.GetString(634701325) & FormulaSolver._stringValueEight & ResourceStrings.GetString(634708546)
            FormulaSolver._labelTextThree = ResourceStrings.GetString(634708532)
            FormulaSolver._stringValueTen = ResourceStrings.GetString(634708505)
            FormulaSolver._stringValueEleven = ResourceStrings.GetString(634708501)
            FormulaSolver._stringValueTwelve = ResourceStrings.GetString(634708481)
            FormulaSolver._stringValueThirteen = ResourceStrings.GetString(634708733)
            versionSuffix = ResourceStrings.GetString(634708713)
            keyValues(0) = ResourceStrings.GetString(634708709)
            FormulaSolver.LayoutMainForm()
            FormulaSolver.ResetSolutionTexts()
            MediaPlayerUtils.Get_Machine_Properties()
            MediaPlayerUtils.Initialize_paths()
            FormulaSolver.ProjectMode = keyValues(0)
            DisclaimerForm.GetInstance().TextBox_info.Text = FormulaSolver.ErrorTitle & ResourceStrings.GetString(634701325) & FormulaSolver._stringValueEight
            ' The resource value assigned to _stringValueSeventeen earlier is overwritten here by
            ' joining four loaded strings and versionSuffix.
            FormulaSolver._stringValueSeventeen = FormulaSolver._stringValueTen & FormulaSolver._stringValueEleven & FormulaSolver._stringValueTwelve & FormulaSolver._stringValueThirteen & versionSuffix
            Try
                ' The key is opened writable because the method writes back a missing setting and
                ' the run counter. If the key does not exist, OpenSubKey returns Nothing and the
                ' first GetValue throws. The filtered Catch then shows a message, and End stops
                ' the process.
                registrykey = Registry.LocalMachine.OpenSubKey(FormulaSolver._stringValueSeven, True)
                ' Each GetValue supplies a default, so a missing value yields that default rather
                ' than an error. Here the default is Date.Today, converted by CStr in the current
                ' culture.
                Now_ = CStr(registrykey.GetValue(ResourceStrings.GetString(634708701), Date.Today))
                lastDay = CStr(registrykey.GetValue(ResourceStrings.GetString(634701737), FormulaSolver._stringValueNine))
                lastVersion = CStr(registrykey.GetValue(ResourceStrings.GetString(634708675), FormulaSolver._stringValueEight))
                ' CByte throws if the stored count is not a number from 0 to 255. The key is not
                ' Nothing at that point, so the filter does not match, and the outer Catch logs
                ' the error and Main returns without showing a window.
                timesRun = CByte(registrykey.GetValue(ResourceStrings.GetString(634708669), ResourceStrings.GetString(634708649)))
                FormulaSolver._stringValueTwo = CStr(registrykey.GetValue(ResourceStrings.GetString(634701608), ResourceStrings.GetString(634708641)))
                FormulaSolver._stringValueThree = CStr(registrykey.GetValue(ResourceStrings.GetString(634701571), ResourceStrings.GetString(634708618)))
                FormulaSolver._stringValueFour = CStr(registrykey.GetValue(ResourceStrings.GetString(634701822), ResourceStrings.GetString(634711411)))
                FormulaSolver._stringValueFive = CStr(registrykey.GetValue(ResourceStrings.GetString(634701791), ResourceStrings.GetString(634711397)))
                FormulaSolver._stringValueSix = CStr(registrykey.GetValue(ResourceStrings.GetString(634701758), ResourceStrings.GetString(634711375)))
                extraValue1 = CStr(registrykey.GetValue(ResourceStrings.GetString(634701715), ResourceStrings.GetString(634711345)))
                extraValue2 = CStr(registrykey.GetValue(ResourceStrings.GetString(634701709), ResourceStrings.GetString(634711322)))
                All_Keys = registrykey.GetValueNames()
                REGISTRY_IN_USE = False
                ' The setting is created only when its name is absent from the value names, so an
                ' existing value is never overwritten. After the write, the GetValue below finds
                ' the stored value and its own default goes unused.
                For Each Key In All_Keys
                    If Key = ResourceStrings.GetString(634701952) Then REGISTRY_IN_USE = True
                Next
                If Not REGISTRY_IN_USE Then
                    registrykey.SetValue(ResourceStrings.GetString(634701952), ResourceStrings.GetString(634711308))
                End If
                FormulaSolver.NumberFormat = CStr(registrykey.GetValue(ResourceStrings.GetString(634701952), ResourceStrings.GetString(634702706)))
            Catch ex As Exception When registrykey Is Nothing
                MsgBox(FormulaSolver.ErrorTitle & ResourceStrings.GetString(634711539))
                End
            End Try
            If Not IsNothing(registrykey) Then registrykey.Close()
            ' A stored value containing the marker text sets Check, which skips both the password
            ' step and the counter increment.
            If FormulaSolver._stringValueThree.Contains(FormulaSolver._labelTextThree) Then
                Check = True
            End If

            ' Example: with no marker and a stored count of 20, the message and password dialog
            ' appear; with 19, the run continues and the count becomes 20. The password branch
            ' either sets Check or ends the program, so the increment below only runs for counts
            ' under 20 and the Byte cannot overflow.
            If Not Check And timesRun >= 20 Then
                MsgBox(ResourceStrings.GetString(634711128))
                PasswordForm.GetInstance().ShowDialog()
                ' Continuing requires the main window's title to equal the alternate title also
                ' used in the unlocked branch; any other title ends the program.
                If mainWindow.Text = FormulaSolver.ErrorTitle & ResourceStrings.GetString(634701325) & FormulaSolver._stringValueEight & ResourceStrings.GetString(634701316) Then
                    Check = True
                Else
                    End
                End If
            End If
            If Not Check Then

                Try
                    ' The key was closed after the first reads, so it is reopened writable just to
                    ' store the new count.
                    registrykey = Registry.LocalMachine.OpenSubKey(FormulaSolver._stringValueSeven, True)
                    i = CByte(timesRun + 1)
                    registrykey.SetValue(ResourceStrings.GetString(634708669), i)
                    registrykey.Close()
                Catch ex As Exception When registrykey Is Nothing
                    MsgBox(FormulaSolver.ErrorTitle & ResourceStrings.GetString(634701419))
                    End
                End Try

                ' The date read from the registry, or today's date when it was absent, is shown on
                ' the splash label. The splash is modal, so the main window opens only after it
                ' closes.
                FormulaSolver._startTimeText = Now_

                frmsplash.DefInstance.Lab_date.Text = FormulaSolver._startTimeText
                frmsplash.DefInstance.ShowDialog()
                mainWindow.ShowDialog()
            ElseIf Check = foi Then

                Try
                    ' The key is opened and closed only to confirm it can still be opened; failure
                    ' ends the program, as in the other branch.
                    registrykey = Registry.LocalMachine.OpenSubKey(FormulaSolver._stringValueSeven, True)
                    registrykey.Close()
                Catch ex As Exception When registrykey Is Nothing
                    MsgBox(FormulaSolver.ErrorTitle & ResourceStrings.GetString(634701419))
                    End
                End Try

                mainWindow.Text = FormulaSolver.ErrorTitle & ResourceStrings.GetString(634701325) & FormulaSolver._stringValueEight & ResourceStrings.GetString(634701316)
                ' _isLoadingFlag is set before ShowDialog, so it is already True while the window
                ' runs. Errors raised by the dialog are logged and Main exits.
                FormulaSolver._isLoadingFlag = True
                Try
                    mainWindow.ShowDialog()
                Catch ex As Exception
                    MediaPlayerUtils.write_error(ex.Message, ResourceStrings.GetString(634711262))
                End Try
                Exit Sub

            End If
        Catch ex As Exception

            MediaPlayerUtils.write_error(ex.Message, ResourceStrings.GetString(634711262))

        End Try

    End Sub

    Public Shared Property DefInstance() As MainForm
        Get
            ' A disposed instance is replaced, so callers always get a usable form.
            ' _isCreatingDefInstance is True only while that constructor runs.
            If _activeForm Is Nothing OrElse _activeForm.IsDisposed Then
                _isCreatingDefInstance = True
                _activeForm = New MainForm()
                _isCreatingDefInstance = False
            End If

            Return _activeForm
        End Get
        Set(ByVal value As MainForm)
            ' Assigning Nothing, or a form that is later disposed, makes the next Get build a
            ' fresh form.
            _activeForm = value
        End Set
    End Property

    Friend WithEvents LogoPictureBox As PictureBox
    Friend WithEvents EquationInput1 As TextBox
    Friend WithEvents EquationInput2 As TextBox
    Friend WithEvents EquationInput3 As TextBox
    Friend WithEvents EquationInput4 As TextBox
    Friend WithEvents EquationInput5 As TextBox
    Friend WithEvents EquationInput6 As TextBox
    Friend WithEvents EquationInput7 As TextBox
    Friend WithEvents EquationInput8 As TextBox
    Friend WithEvents EquationInput9 As TextBox
    Friend WithEvents CalculateButton As Button

    ''' <summary>
    ''' panel_equations is Public, unlike the other controls, so it is reachable from outside the
    ''' assembly.
    ''' </summary>
    Public WithEvents panel_equations As Panel
    Friend WithEvents EquationInput10 As TextBox
    Friend WithEvents EquationComboBox As ComboBox
    Friend WithEvents OpenEquationDialog As OpenFileDialog
    Friend WithEvents PrintResultDialog As PrintDialog
    Friend WithEvents ResultPrintDocument As System.Drawing.Printing.PrintDocument
    Friend WithEvents SaveResultDialog As SaveFileDialog
    Friend WithEvents ResultRichTextBox As RichTextBox
    Friend WithEvents ResultComboBox As ComboBox
    ''' <summary>
    ''' Declaring the Process fields WithEvents lets handlers for their events be attached with
    ''' Handles clauses.
    ''' </summary>
    Friend WithEvents HelpProcess As Process
    Friend WithEvents SecondaryProcess As Process
End Class
