''' <summary>
''' Sums seven numeric text boxes into three totals, each box weighted by its own three fixed
''' factors, and shows the totals on the default MainForm instance before closing. If any box holds
''' text that cannot be multiplied, the error handler writes "_ _" to all three outputs instead. A
''' shared field keeps one default instance. GetDefInstance builds a new instance whenever that
''' field is empty or the form is disposed, and the constructor, seeing the initializing flag,
''' stores itself there. Key presses in the last box pass printable characters to FormulaSolver.
''' </summary>
Friend NotInheritable Class MainForm4
	Inherits System.Windows.Forms.Form

	Private Shared defaultInstance As MainForm4
	Private Shared initializingDefaultInstance As Boolean

	Public Sub New()
		MyBase.New()
		If defaultInstance Is Nothing Then
			If initializingDefaultInstance Then
				defaultInstance = Me
			Else
				Try
					' EntryPoint is Nothing for an assembly without one, so the Try absorbs that
					' failure and leaves the form unregistered.
					If System.Reflection.Assembly.GetExecutingAssembly().EntryPoint.DeclaringType Is Me.GetType() Then
						defaultInstance = Me
					End If
				Catch
				End Try
			End If
		End If
		InitializeComponent()
	End Sub

	Public Shared Function GetDefInstance() As MainForm4
		If defaultInstance Is Nothing OrElse defaultInstance.IsDisposed Then
			' The flag is raised only around this constructor call, so that the constructor stores
			' Me as the default instance.
			initializingDefaultInstance = True
			defaultInstance = New MainForm4()
			initializingDefaultInstance = False
		End If
		GetDefInstance = defaultInstance
	End Function

	Public Shared Sub SetDefInstance(ByVal Value As MainForm4)
		defaultInstance = Value
	End Sub

	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CalculateButton.Click
		On Error GoTo Findtextbox
		Dim temp1, temp2, temp3 As Double

		temp1 = 0
		temp2 = 0
		temp3 = 0

		' AmountOf gives 0 for empty text, so empty boxes are skipped; text like "3a" passes
		' AmountOf but fails the multiplication and jumps to the handler.
		If AmountOf(_nit_0.Text) > 0 Then
		temp1 = _nit_0.Text * 0.031 + temp1
		temp2 = _nit_0.Text * 0.095 + temp2
		temp3 = _nit_0.Text * 0.028 + temp3
		End If

		If AmountOf(ValueInput1.Text) > 0 Then
		' For example, "10" here adds 0.31, 1.35 and 0.37 to the three totals.
		temp1 = ValueInput1.Text * 0.031 + temp1
		temp2 = ValueInput1.Text * 0.135 + temp2
		temp3 = ValueInput1.Text * 0.037 + temp3
		End If

		If AmountOf(ValueInput2.Text) > 0 Then
		temp1 = ValueInput2.Text * 0.024 + temp1
		temp2 = ValueInput2.Text * 0.09 + temp2
		temp3 = ValueInput2.Text * 0.027 + temp3
		End If

		If AmountOf(ValueInput3.Text) > 0 Then
		temp1 = ValueInput3.Text * 0.014 + temp1
		temp2 = ValueInput3.Text * 0.17 + temp2
		temp3 = ValueInput3.Text * 0.042 + temp3
		End If

		If AmountOf(ValueInput4.Text) > 0 Then
		temp1 = ValueInput4.Text * 0.007 + temp1
		temp2 = ValueInput4.Text * 0.013 + temp2
		temp3 = ValueInput4.Text * 0.032 + temp3
		End If

		If AmountOf(ValueInput5.Text) > 0 Then
		temp1 = ValueInput5.Text * 0.06 + temp1
		temp2 = ValueInput5.Text * 0.36 + temp2
		temp3 = ValueInput5.Text * 0.08 + temp3
		End If

		If AmountOf(ValueInput6.Text) > 0 Then
		temp1 = ValueInput6.Text * 0.055 + temp1
		temp2 = ValueInput6.Text * 0.42 + temp2
		temp3 = ValueInput6.Text * 0.078 + temp3
		End If

		WindowsApplication4.MainForm.DefInstance.LabelSlot18.Text = temp1
		WindowsApplication4.MainForm.DefInstance.SeventeenthMenuItem.Text = temp2
		WindowsApplication4.MainForm.DefInstance.LabelSlot20.Text = temp3

		' This close runs only on success, because an error jumps past it and leaves the form
		' open.
		GetDefInstance().Close()

Findtextbox:

		' On success, execution falls through this label with Err.Number at 0, so the totals just
		' written are kept.
		If Err.Number > 0 Then
			WindowsApplication4.MainForm.DefInstance.LabelSlot18.Text = "_ _"
			WindowsApplication4.MainForm.DefInstance.SeventeenthMenuItem.Text = "_ _"
			WindowsApplication4.MainForm.DefInstance.LabelSlot20.Text = "_ _"
		End If

	End Sub

	Private Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		GetDefInstance().Close()
	End Sub

	Private Sub ValueInput6_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles ValueInput6.KeyPress
		Dim KeyAscii As Short = CShort(Asc(eventArgs.KeyChar))
		Select Case KeyAscii
			' Any printable ASCII key, code 32 through 126, calls SendKeystroke.
			Case 47, 46, 32 To 45, 58 To 126
				FormulaSolver.SendKeystroke()
		End Select
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub

End Class
