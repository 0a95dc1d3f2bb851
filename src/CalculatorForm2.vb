' Holds a calculator form that keeps one shared default instance and writes computed figures into
' the main form's default instance. GetInstance creates the instance on first use or after
' disposal, and the constructor adopts itself as default during that call, or when its type
' declares the entry point. The Calculate handler reads two text boxes and fills three main-form
' controls with results, or with one resource string if any step raises.
Option Strict Off
Option Explicit On
Partial Friend NotInheritable Class CalculatorForm2

	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		If m_vb6FormDefInstance Is Nothing Then
			If m_InitializingDefInstance Then
				m_vb6FormDefInstance = Me
			Else
				' Any failure in the entry-point lookup, such as EntryPoint being Nothing, is
				' swallowed and leaves no default instance.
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

#Region "Upgrade Support "
	Private Shared m_vb6FormDefInstance As CalculatorForm2
	Private Shared m_InitializingDefInstance As Boolean
	Public Shared Function GetInstance() As CalculatorForm2
		' A disposed form is replaced, so callers never receive a closed instance.
		If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
			' The flag makes the constructor store the new object as the default instance.
			m_InitializingDefInstance = True
			m_vb6FormDefInstance = New CalculatorForm2()
			m_InitializingDefInstance = False
		End If
		GetInstance = m_vb6FormDefInstance
	End Function
	Public Shared Sub SetInstance(ByVal value As CalculatorForm2)
		m_vb6FormDefInstance = value
	End Sub
#End Region 

    Private Sub CalculateButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalculateButton.Click
        On Error GoTo ErrHandler
        Dim Item1, Item2, Item3 As Double
        Item1 = 0
        Item2 = 0
        Item3 = 0

        ' AmountOf yields 0 for non-numeric text, skipping the block; text like "5x" passes
        ' AmountOf but CDbl raises, which shows the placeholder.
        If AmountOf(QuantityTextBox.Text) > 0 Then
            Item1 = (CDbl(QuantityTextBox.Text) * 0.03) + Item1
            Item2 = (CDbl(QuantityTextBox.Text) * 0.54) + Item2
            Item3 = 0
        End If
        ' Worked case: quantity 10 and value 100 give Item1 = 0.3 + 3 = 3.3, while Item2 falls
        ' from 5.4 back to 0.
        If AmountOf(ValueTextBox.Text) > 0 Then
            Item1 = (CDbl(ValueTextBox.Text) * 0.03) + Item1
            Item2 = 0
            Item3 = 0
        End If

        WindowsApplication4.MainForm.DefInstance.TenthMenuItem.Text = Item1
        WindowsApplication4.MainForm.DefInstance.LabelSlot10.Text = Item2
        WindowsApplication4.MainForm.DefInstance.LabelSlot21.Text = Item3
' A successful run also falls through here, but Err.Number is 0 then, so the computed texts
' remain.
ErrHandler:
        If Err.Number > 0 Then
            WindowsApplication4.MainForm.DefInstance.TenthMenuItem.Text = ResourceStrings.GetString(634722853)
            WindowsApplication4.MainForm.DefInstance.LabelSlot10.Text = ResourceStrings.GetString(634722853)
            WindowsApplication4.MainForm.DefInstance.LabelSlot21.Text = ResourceStrings.GetString(634722853)
        End If
    End Sub

    Private Sub CloseButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseButton.Click
        ' Closes the shared default instance, creating one first if none is live.
        GetInstance().Close()
    End Sub

    Private Sub ValueTextBox_KeyPress(ByVal sender As Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles ValueTextBox.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Select Case KeyAscii
            ' Every printable ASCII code except the digits 48 to 57 triggers SendKeystroke.
            Case 47, 46, 32 To 45, 58 To 126
                FormulaSolver.SendKeystroke()
        End Select
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

End Class
