Friend NotInheritable Class CalculatorForm6

#Region "Static instance"
    ' Required for static properties, events, etc.
    Private Shared defaultInstance As CalculatorForm6
    Private Shared initializingDefaultInstance As Boolean

    Public Sub New()
        MyBase.New()
        If defaultInstance Is Nothing Then
            If initializingDefaultInstance Then
                defaultInstance = Me
            Else
                ' EntryPoint is Nothing when the assembly has no entry point, and the empty Catch
                ' keeps construction going.
                Try
                    'For the start-up form, the first instance created is the default instance.
                    If System.Reflection.Assembly.GetExecutingAssembly.EntryPoint.DeclaringType Is Me.GetType Then
                        defaultInstance = Me
                    End If
                Catch
                End Try
            End If
        End If
        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub
#End Region

    Public Shared Function GetDefaultInstance() As CalculatorForm6
        ' Create a new instance of the form if none exists or the form was disposed.
        If defaultInstance Is Nothing OrElse defaultInstance.IsDisposed Then
            ' The flag makes the constructor adopt the new form as the default instance, and it is
            ' cleared right after.
            initializingDefaultInstance = True
            defaultInstance = New CalculatorForm6
            initializingDefaultInstance = False
        End If
        Return defaultInstance
    End Function

    Public Shared Sub SetDefaultInstance(ByVal vb6Form As CalculatorForm6)
        'Assign the given form to the default instance
        defaultInstance = vb6Form
    End Sub

    Private Sub CalculateButton_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CalculateButton.Click
        On Error GoTo L0
        Dim v1, v2, v3 As Double
        v1 = 0 : v2 = 0 : v3 = 0
        ' AmountOf gives 0 for empty text, so empty, zero or negative text adds nothing, while
        ' text such as "5x" passes the check and then fails in CDbl, jumping to L0 with no totals
        ' written. Tier one of 100 adds 1.5, 27 and 5.5.
        If AmountOf(TierOneInput.Text) > 0 Then v1 = v1 + CDbl(TierOneInput.Text) * 0.015 : v2 = v2 + CDbl(TierOneInput.Text) * 0.27 : v3 = v3 + CDbl(TierOneInput.Text) * 0.055
        If AmountOf(TierTwoInput.Text) > 0 Then v1 = v1 + CDbl(TierTwoInput.Text) * 0.015 : v2 = v2 + CDbl(TierTwoInput.Text) * 0.27 : v3 = v3 + CDbl(TierTwoInput.Text) * 0.055
        If AmountOf(TierThreeInput.Text) > 0 Then v1 = v1 + CDbl(TierThreeInput.Text) * 0.008 : v2 = v2 + CDbl(TierThreeInput.Text) * 0.24 : v3 = v3 + CDbl(TierThreeInput.Text) * 0.045
        If AmountOf(TierFourInput.Text) > 0 Then v1 = v1 + CDbl(TierFourInput.Text) * 0.003 : v2 = v2 + CDbl(TierFourInput.Text) * 0.24 : v3 = v3 + CDbl(TierFourInput.Text) * 0.047

        WindowsApplication4.MainForm.DefInstance.FifthMenuItem.Text = CStr(v1)
        WindowsApplication4.MainForm.DefInstance.NinthMenuItem.Text = CStr(v2)
        WindowsApplication4.MainForm.DefInstance.LabelSlot04.Text = CStr(v3)
        ' This closes the default instance, which is this form only when it was opened through
        ' GetDefaultInstance.
        GetDefaultInstance().Close()
        Exit Sub
L0:
        Call ErrorHandler.HandleError(99)
    End Sub

    Private Sub CloseButton_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CloseButton.Click
        GetDefaultInstance().Close()
    End Sub

    Private Sub TierOneInput_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TierOneInput.KeyPress
        Dim eventSenderASCII As Short = CShort(Asc(eventArgs.KeyChar))
        Dim KeyAscii As Short = eventSenderASCII
        Select Case KeyAscii
            ' Printable ASCII other than digits is forwarded, while digits and control keys are
            ' not.
            Case 47, 46, 32 To 45, 58 To 126
                Call FormulaSolver.SendKeystroke()
        End Select
        If eventSenderASCII = 0 Then
            eventArgs.Handled = True
        End If
    End Sub
End Class
