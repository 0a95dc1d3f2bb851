''' <summary>
''' Keeps one shared default instance of the form, created on demand and again once disposed, and
''' turns four numeric inputs into three weighted totals. Clicking Command1 adds each positive input
''' times fixed per-field factors, writes the totals to MainForm's default instance and closes this
''' form; text that fails conversion sends an error message there instead.
''' </summary>
Friend Class MainForm2
	Inherits System.Windows.Forms.Form
	Private Shared m_vb6FormDefInstance As MainForm2
	Private Shared m_InitializingDefInstance As Boolean
	Public Sub New()
		MyBase.New()
		If m_vb6FormDefInstance Is Nothing Then
			' Only set while GetDefaultInstance is constructing, so that call's new form becomes
			' the default.
			If m_InitializingDefInstance Then
				m_vb6FormDefInstance = Me
			Else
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
	Public Shared Function GetDefaultInstance() As MainForm2
		' A disposed default is replaced, so callers never get a closed form back.
		If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
			m_InitializingDefInstance = True
			m_vb6FormDefInstance = New MainForm2()
			m_InitializingDefInstance = False
		End If
		GetDefaultInstance = m_vb6FormDefInstance
	End Function
	Public Shared Sub SetDefaultInstance(ByVal Value As MainForm2)
		m_vb6FormDefInstance = Value
	End Sub
	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
		On Error GoTo BilanError
		
		
		Dim ConsumDebit As Double
		Dim AllonPart As Double
		Dim ConsumCS As Double
		
		ConsumDebit = 0
		AllonPart = 0
		ConsumCS = 0
		
		' Val reads the leading number, so "10abc" passes this test, but the implicit conversion
		' in the multiplication below raises and jumps to BilanError. Example: an input of 10 adds
		' 0.18, 2.24 and 0.18 to the three totals.
		If Val(GetInput0.Text) > 0 Then
			ConsumDebit = GetInput0.Text * 0.018 + ConsumDebit
			AllonPart = GetInput0.Text * 0.224 + AllonPart
			ConsumCS = GetInput0.Text * 0.018 + ConsumCS
		End If
		
		If Val(_h_h_1.Text) > 0 Then
			ConsumDebit = _h_h_1.Text * 0.017 + ConsumDebit
			AllonPart = _h_h_1.Text * 0.32 + AllonPart
			ConsumCS = _h_h_1.Text * 0.049 + ConsumCS
		End If
		
		If Val(GetInput2.Text) > 0 Then
			ConsumDebit = GetInput2.Text * 0.01 + ConsumDebit
			AllonPart = GetInput2.Text * 0.5 + AllonPart
			ConsumCS = GetInput2.Text * 0.07 + ConsumCS
		End If
		
		If Val(GetInput3.Text) > 0 Then
			ConsumDebit = GetInput3.Text * 0.012 + ConsumDebit
			AllonPart = GetInput3.Text * 0.83 + AllonPart
			ConsumCS = GetInput3.Text * 0.095 + ConsumCS
		End If
		
		WindowsApplication4.MainForm.DefInstance.LabelSlot17.Text = ConsumDebit
		WindowsApplication4.MainForm.DefInstance.LabelSlot19.Text = AllonPart
		WindowsApplication4.MainForm.DefInstance.FifteenthMenuItem.Text = ConsumCS
		Me.Close()
		Exit Sub
		
BilanError: 
		
		' On error this form stays open and no totals are written.
		If Err.Number > 0 Then
			WindowsApplication4.MainForm.DefInstance.FifteenthMenuItem.Text = "Erreur de saisie."
			Exit Sub
		End If
	End Sub
	Private Sub CloseForm(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		' Closes the shared default instance, which need not be the form that raised the event.
		GetDefaultInstance().Close()
	End Sub
End Class
