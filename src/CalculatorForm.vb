Friend NotInheritable Class CalculatorForm
#Region "Upgrade Support "
    Private Shared m_vb6FormDefInstance As CalculatorForm
    Private Shared m_InitializingDefInstance As Boolean

    Public Sub New()
        MyBase.New()
        If m_vb6FormDefInstance Is Nothing Then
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
#End Region

#Region "My Code"
    Public Shared Function GetInstance() As CalculatorForm
        ' If the default instance query returns an instance of the form
        ' that is in the process of being disposed then a new instance
        ' must be returned.
        If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
            ' The flag makes the constructor register the new form as the default instance.
            m_InitializingDefInstance = True
            m_vb6FormDefInstance = New CalculatorForm()
            m_InitializingDefInstance = False
        End If
        Return m_vb6FormDefInstance
    End Function
    Public Shared Sub SetInstance(ByVal instance As CalculatorForm)
        m_vb6FormDefInstance = instance
    End Sub
    Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
        Dim TotMoles As Double
        On Error GoTo ErrHandler

        ' Empty, zero or negative counts add nothing. With one of each group, 18.42 + 12.14 +
        ' 22.19 + 25.96 = 78.71.
        TotMoles = 0

        If AmountOf(_comp_con_9.Text) > 0 Then
            ' AmountOf reads the leading number of text such as "2x", but the product converts the
            ' whole text, so "2x" passes this check, then fails and writes "NULL".
            TotMoles = TotMoles + (_comp_con_9.Text * 18.42)
        End If

        If AmountOf(_comp_con_10.Text) > 0 Then
            TotMoles = TotMoles + (_comp_con_10.Text * 12.14)
        End If

        If AmountOf(_comp_con_11.Text) > 0 Then
            TotMoles = TotMoles + (_comp_con_11.Text * 22.19)
        End If

        If AmountOf(_comp_con_12.Text) > 0 Then
            TotMoles = TotMoles + (_comp_con_12.Text * 25.96)
        End If

        WindowsApplication4.MainForm.DefInstance.FourteenthMenuItem.Text = CStr(TotMoles)

        GetInstance().Close()

' Success also falls through to here. Err.Number is 0 then, so the written total is kept.
ErrHandler:
        If Err.Number > 0 Then
            WindowsApplication4.MainForm.DefInstance.FourteenthMenuItem.Text = "NULL"
        End If
    End Sub
#End Region
End Class
