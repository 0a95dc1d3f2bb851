' Collects up to ten amounts, multiplies each by its own three fixed coefficients and sums the
' products into three totals that are written into three menu items of the main form. The form is
' reached through a shared default instance, which is created on demand and recreated after
' disposal. Pressing the calculate button reads every input, and then either publishes the totals
' and closes the form or publishes "####" when a conversion or arithmetic error occurs.
Option Strict Off
Option Explicit On
Partial Friend NotInheritable Class CalculatorForm4
	Inherits System.Windows.Forms.Form
#Region "Upgrade Support "
	Private Shared m_vb6FormDefInstance As CalculatorForm4
	Private Shared m_InitializingDefInstance As Boolean
	''' <summary>
	''' Returns the shared form and builds a new one when none exists or the old one has been
	''' disposed, for example after Close, so callers never receive a disposed form.
	''' </summary>
	Public Shared Function Instance() As CalculatorForm4
		If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
			' Setting this flag first lets the constructor know that Instance is creating it, so
			' the new object registers itself as the default.
			m_InitializingDefInstance = True
			m_vb6FormDefInstance = New CalculatorForm4()
			m_InitializingDefInstance = False
		End If
		Instance = m_vb6FormDefInstance
	End Function
	''' <summary>
	''' Replaces the shared form, and passing Nothing makes the next Instance call build a fresh
	''' one.
	''' </summary>
	Public Shared Sub SetInstance(ByVal value As CalculatorForm4)
		m_vb6FormDefInstance = value
	End Sub
#End Region

	<System.Diagnostics.DebuggerNonUserCode()> _
	Public Sub New()
		MyBase.New()
		' Only the first construction claims the default slot. Later forms built directly with New
		' stay independent of Instance.
		If m_vb6FormDefInstance Is Nothing Then
			If m_InitializingDefInstance Then
				m_vb6FormDefInstance = Me
			Else
				' Any exception from the entry-point lookup is swallowed, which leaves the default
				' instance unset.
				Try
					'For the start-up form, the first instance created is the default instance.
					If System.Reflection.Assembly.GetExecutingAssembly.EntryPoint.DeclaringType Is Me.GetType Then
						m_vb6FormDefInstance = Me
					End If
				Catch
				End Try
			End If
		End If
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	
    ''' <summary>
    ''' The three totals are linear sums over the rows that pass the check, with one fixed
    ''' coefficient per row and per total.
    ''' </summary>
    Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CalculateButton.Click
        Dim K, O, KK As Double
        On Error GoTo Hata
        K = 0
        O = 0
        KK = 0
        ' AmountOf treats empty or non-numeric text as 0, so blank fields and values of zero or
        ' below skip the row. The products below convert the whole text, so text like "12a" passes this
        ' test, raises an error and jumps to Hata.
        If AmountOf(AmountInput0.Text) > 0 Then
            ' For example, 100 in the first field adds 8.2 to K, 6 to O and 1.8 to KK.
            K = AmountInput0.Text * 0.082 + K
            O = AmountInput0.Text * 0.06 + O
            KK = AmountInput0.Text * 0.018 + KK
        End If
        If AmountOf(AmountInput1.Text) > 0 Then
            K = AmountInput1.Text * 0.031 + K
            ' This coefficient is negative, so 100 here lowers O by 2.
            O = AmountInput1.Text * -0.02 + O
            KK = AmountInput1.Text * 0.03 + KK
        End If
        If AmountOf(AmountInput2.Text) > 0 Then
            K = AmountInput2.Text * 0.021 + K
            O = AmountInput2.Text * 0.16 + O
            KK = AmountInput2.Text * 0.02 + KK
        End If
        If AmountOf(AmountInput3.Text) > 0 Then
            K = AmountInput3.Text * 0.014 + K
            O = AmountInput3.Text * 0.12 + O
            KK = AmountInput3.Text * 0.08 + KK
        End If
        If AmountOf(AmountInput4.Text) > 0 Then
            K = AmountInput4.Text * 0.04 + K
            O = AmountInput4.Text * 0.29 + O
            KK = AmountInput4.Text * 0.06 + KK
        End If
        If AmountOf(AmountInput5.Text) > 0 Then
            K = AmountInput5.Text * 0.033 + K
            O = AmountInput5.Text * 0.2 + O
            KK = AmountInput5.Text * 0.05 + KK
        End If
        If AmountOf(AmountInput6.Text) > 0 Then
            K = AmountInput6.Text * 0.048 + K
            O = AmountInput6.Text * 0.33 + O
            KK = AmountInput6.Text * 0.073 + KK
        End If
        If AmountOf(AmountInput7.Text) > 0 Then
            K = AmountInput7.Text * 0.085 + K
            O = AmountInput7.Text * 0.4 + O
            KK = AmountInput7.Text * 0.08 + KK
        End If
        If AmountOf(AmountInput8.Text) > 0 Then
            K = AmountInput8.Text * 0.047 + K
            O = AmountInput8.Text * 0.47 + O
            KK = AmountInput8.Text * 0.08 + KK
        End If
        If AmountOf(AmountInput9.Text) > 0 Then
            K = AmountInput9.Text * 0.02 + K
            O = AmountInput9.Text * 0.12 + O
            KK = AmountInput9.Text * 0.011 + KK
        End If
        ' The menu items are written only after every row converts, so a failing row never leaves
        ' partial totals shown.
        WindowsApplication4.MainForm.DefInstance.EighthMenuItem.Text = CStr(K)
        WindowsApplication4.MainForm.DefInstance.NineteenthMenuItem.Text = CStr(O)
        WindowsApplication4.MainForm.DefInstance.FileExplorerMenuItem.Text = CStr(KK)
        ' On success, execution then falls into Hata with Err.Number at 0, and nothing is
        ' overwritten.
        Instance().Close()
Hata: 
        ' An error jumps here before Close, so the form stays open and all three menu items show
        ' "####".
        If Err.Number > 0 Then
            WindowsApplication4.MainForm.DefInstance.EighthMenuItem.Text = "####"
            WindowsApplication4.MainForm.DefInstance.NineteenthMenuItem.Text = "####"
            WindowsApplication4.MainForm.DefInstance.FileExplorerMenuItem.Text = "####"
        Else
        End If
    End Sub
	
    Private Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        Instance().Close()
    End Sub
	
    Private Sub AmountInput9_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles AmountInput9.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Select Case KeyAscii
            ' Together these ranges cover codes 32 to 126 except the digits 48 to 57, so digits
            ' and control keys such as Backspace never reach this call.
            Case 47, 46, 32 To 45, 58 To 126
                FormulaSolver.SendKeystroke()
        End Select
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub
End Class
