' A form whose shared default instance is created on demand, and which totals three weighted
' inputs when Calculate is clicked. Each input text with a positive AmountOf is multiplied by its
' fixed rate and added to the sum. The sum is written as text into the main form's FifthMenuItem,
' and then the default instance is closed. Any runtime error in the handler jumps to the shared
' ErrorHandler.
Imports VB = Microsoft.VisualBasic
Partial Friend NotInheritable Class CalculatorForm7
    Inherits System.Windows.Forms.Form
#Region "Upgrade Support "
    Private Shared m_vb6FormDefInstance As CalculatorForm7
    Private Shared m_InitializingDefInstance As Boolean
    Public Shared Function GetInstance() As CalculatorForm7
        ' A disposed default, for example one that was closed, is replaced so callers never get it
        ' back.
        If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
            ' The flag tells the constructor to register itself as the default before
            ' InitializeComponent runs.
            m_InitializingDefInstance = True
            m_vb6FormDefInstance = New CalculatorForm7
            m_InitializingDefInstance = False
        End If
        GetInstance = m_vb6FormDefInstance
    End Function
    Public Shared Sub SetInstance(ByVal Value As CalculatorForm7)
        m_vb6FormDefInstance = Value
    End Sub
#End Region
#Region "Windows Form Designer generated code "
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

    Private Sub CalculateButton_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CalculateButton.Click
        Dim sum As Double
        On Error GoTo errlable

        ' Empty or non-numeric text has AmountOf 0, so that term is skipped; the product then
        ' converts the text itself.
        If AmountOf(FirstInputBox.Text) > 0 Then
            ' The text converts implicitly to Double, so "2" adds 89.6.
            sum = sum + FirstInputBox.Text * 44.8
        End If
        If AmountOf(SecondInputBox.Text) > 0 Then
            sum = sum + SecondInputBox.Text * 33.49
        End If
        If AmountOf(ThirdInputBox.Text) > 0 Then
            sum = sum + ThirdInputBox.Text * 14.65
        End If

        ' If all three terms are skipped, the menu shows "0".
        WindowsApplication4.MainForm.DefInstance.FifthMenuItem.Text = CStr(sum)
        ' This closes the default instance, which may not be Me.
        GetInstance().Close()
        Exit Sub

errlable:
        ' An error before the menu update leaves the menu unchanged and the form open.
        ErrorHandler.HandleError(99)
    End Sub
End Class
