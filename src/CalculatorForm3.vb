''' <summary>
''' Keeps one shared default instance of the form and turns numbers typed into eleven boxes into
''' three weighted totals. The constructor and GetInstance work together through two shared fields
''' to decide which instance becomes the default. Clicking Command1 multiplies each box's value by
''' three per-box factors, adds the results into three sums, writes them to MainForm's default
''' instance and closes the default form. A run-time error on the way replaces all three outputs
''' with "error".
''' </summary>
Friend Class CalculatorForm3
    Inherits System.Windows.Forms.Form

    Private Shared m_vb6FormDefInstance As CalculatorForm3
    Private Shared m_InitializingDefInstance As Boolean

    Public Sub New()
        MyBase.New()
        ' Only the first instance can claim the default slot. Later constructions leave an
        ' existing default untouched, even a disposed one, until GetInstance replaces it.
        If m_vb6FormDefInstance Is Nothing Then
            ' The flag is true only while GetInstance runs its own New, so that object becomes the
            ' default.
            If m_InitializingDefInstance Then
                m_vb6FormDefInstance = Me
            Else
                ' Any exception from the reflection lookup is swallowed, and the new form then
                ' does not become the default.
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

    Public Shared Function GetInstance() As CalculatorForm3
        ' A closed and disposed default is rebuilt here.
        If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
            ' Setting the flag before New and clearing it after lets the constructor recognise
            ' this call.
            m_InitializingDefInstance = True
            m_vb6FormDefInstance = New CalculatorForm3()
            m_InitializingDefInstance = False
        End If
        Return m_vb6FormDefInstance
    End Function

    ''' <summary>
    ''' Replaces the default without checks; passing Nothing makes the next GetInstance build a
    ''' fresh form.
    ''' </summary>
    Public Shared Sub SetDefaultInstance(ByVal instance As CalculatorForm3)
        m_vb6FormDefInstance = instance
    End Sub

    Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
        On Error GoTo ErrorHandler
        Dim i_b As Double
        Dim i_zh As Double
        Dim i_j As Double

        ' Example: 100 in _n_r_0 and 50 in _n_r_2 give i_b = 2 + 0.6 = 2.6, i_zh = 22.7 + 10.5 =
        ' 33.2 and i_j = 5.5 + 2.55 = 8.05.
        i_b = 0
        i_zh = 0
        i_j = 0
        ' AmountOf gives 0 for an empty box, so empty boxes and values of zero or less are skipped.
        ' Text that passes AmountOf but does not convert fully, such as "5a", fails in the
        ' multiplication and jumps to ErrorHandler.
        If AmountOf(_n_r_0.Text) > 0 Then
            i_b = _n_r_0.Text * 0.02 + i_b
            i_zh = _n_r_0.Text * 0.227 + i_zh
            i_j = _n_r_0.Text * 0.055 + i_j
        End If
        If AmountOf(_n_r_1.Text) > 0 Then
            i_b = _n_r_1.Text * 0.02 + i_b
            i_zh = _n_r_1.Text * 0.227 + i_zh
            i_j = _n_r_1.Text * 0.055 + i_j
        End If
        If AmountOf(_n_r_2.Text) > 0 Then
            i_b = _n_r_2.Text * 0.012 + i_b
            i_zh = _n_r_2.Text * 0.21 + i_zh
            i_j = _n_r_2.Text * 0.051 + i_j
        End If
        If AmountOf(_n_r_3.Text) > 0 Then
            i_b = _n_r_3.Text * 0 + i_b
            i_zh = _n_r_3.Text * 0.21 + i_zh
            i_j = _n_r_3.Text * 0.041 + i_j
        End If
        If AmountOf(_n_r_4.Text) > 0 Then
            i_b = _n_r_4.Text * 0.018 + i_b
            i_zh = _n_r_4.Text * 0.198 + i_zh
            i_j = _n_r_4.Text * 0.045 + i_j
        End If
        If AmountOf(_n_r_5.Text) > 0 Then
            i_b = _n_r_5.Text * 0.018 + i_b
            i_zh = _n_r_5.Text * 0.198 + i_zh
            i_j = _n_r_5.Text * 0.045 + i_j
        End If
        If AmountOf(_n_r_6.Text) > 0 Then
            i_b = _n_r_6.Text * 0 + i_b
            i_zh = _n_r_6.Text * 0.198 + i_zh
            i_j = _n_r_6.Text * 0.036 + i_j
        End If
        If AmountOf(_n_r_7.Text) > 0 Then
            i_b = _n_r_7.Text * 0 + i_b
            i_zh = _n_r_7.Text * 0.198 + i_zh
            i_j = _n_r_7.Text * 0.036 + i_j
        End If
        If AmountOf(_n_r_8.Text) > 0 Then
            i_b = _n_r_8.Text * 0.005 + i_b
            i_zh = _n_r_8.Text * 0.153 + i_zh
            i_j = _n_r_8.Text * 0.036 + i_j
        End If
        ' Every factor for _n_r_9 is zero, so it never changes the totals, though its text is
        ' still converted.
        If AmountOf(_n_r_9.Text) > 0 Then
            i_b = _n_r_9.Text * 0 + i_b
            i_zh = _n_r_9.Text * 0 + i_zh
            i_j = _n_r_9.Text * 0 + i_j
        End If
        If AmountOf(_n_r_10.Text) > 0 Then
            i_b = _n_r_10.Text * 0.005 + i_b
            i_zh = _n_r_10.Text * 0.153 + i_zh
            i_j = _n_r_10.Text * 0.036 + i_j
        End If

        WindowsApplication4.MainForm.DefInstance.SixteenthMenuItem.Text = i_b
        WindowsApplication4.MainForm.DefInstance.LabelSlot14.Text = i_zh
        WindowsApplication4.MainForm.DefInstance.LabelSlot09.Text = i_j

        ' A successful pass falls through into ErrorHandler with Err.Number at 0, so the error
        ' branch is skipped.
        GetInstance().Close()
ErrorHandler:
        If Err.Number > 0 Then
            WindowsApplication4.MainForm.DefInstance.SixteenthMenuItem.Text = "error"
            WindowsApplication4.MainForm.DefInstance.LabelSlot14.Text = "error"
            WindowsApplication4.MainForm.DefInstance.LabelSlot09.Text = "error"
        End If
    End Sub

    Private Sub CalculatorForm3_Closed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        ' Closes whichever form GetInstance returns, which is a newly built one if the old default
        ' is disposed.
        GetInstance().Close()
    End Sub

    Private Sub CalculatorForm3_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Activated

    End Sub
End Class
