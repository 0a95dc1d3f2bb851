' Sums up to six amount boxes, each times three rates of its own, and writes the three totals as
' text into controls of MainForm's default instance before closing. A shared default instance
' gives other code one form to reach and close. GetInstance creates it lazily, or the first form
' constructed claims it when this class declares the program entry point. The constructor reads
' the flag GetInstance sets around its own New call, so the two must stay in step. Only printable
' non-digit keys typed in the sixth box reach FormulaSolver.
Partial Class CalculatorForm5
    Private Shared defaultInstance As CalculatorForm5
    Private Shared initializingDefaultInstance As Boolean

#Region "Windows Form Designer generated code "
    Public Sub New()
        MyBase.New()
        If defaultInstance Is Nothing Then
            ' GetInstance sets this flag before calling New, so the new form takes the default
            ' slot without the reflection check.
            If initializingDefaultInstance Then
                defaultInstance = Me
            Else
                ' Any exception from the entry-point lookup is swallowed, leaving the slot empty
                ' for GetInstance to fill later.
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

#Region "Upgrade Support "
    Public Shared Function GetInstance() As CalculatorForm5
        ' A disposed form cannot be shown again, so a closed default instance is replaced by a new
        ' one.
        If defaultInstance Is Nothing OrElse defaultInstance.IsDisposed Then
            initializingDefaultInstance = True
            defaultInstance = New CalculatorForm5()
            initializingDefaultInstance = False
        End If
        Return defaultInstance
    End Function

    ''' <summary>
    ''' Passing Nothing clears the slot, so the next GetInstance call builds a fresh form.
    ''' </summary>
    Public Shared Sub SetInstance(ByVal Value As CalculatorForm5)
        defaultInstance = Value
    End Sub
#End Region

    Private Sub CalcButton_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CalcButton.Click
        On Error GoTo ErrHandler
        ' The three totals start at zero and each filled box adds its share; with only box 1 at
        ' 100, Vegen is about 1.3, Netto about 18.4 and Avgift about 4.45.
        Dim Netto As Double
        Dim Vegen As Double
        Dim Avgift As Double

        ' AmountOf returns 0 for a blank box, so empty, zero and negative amounts are skipped. It
        ' reads the leading number of "5x" while CDbl needs the whole text, so "5x" passes here but
        ' fails below and jumps to ErrHandler, skipping the main window update and the Close.
        If AmountOf(AmountBox1.Text) > 0 Then
            Vegen = CDbl(AmountBox1.Text) * 0.013 + Vegen
            Netto = CDbl(AmountBox1.Text) * 0.184 + Netto
            Avgift = CDbl(AmountBox1.Text) * 0.0445 + Avgift
        End If

        If AmountOf(AmountBox2.Text) > 0 Then
            Vegen = CDbl(AmountBox2.Text) * 0.012 + Vegen
            Netto = CDbl(AmountBox2.Text) * 0.192 + Netto
            Avgift = CDbl(AmountBox2.Text) * 0.046 + Avgift
        End If

        If AmountOf(AmountBox3.Text) > 0 Then
            Vegen = CDbl(AmountBox3.Text) * 0.007 + Vegen
            Netto = CDbl(AmountBox3.Text) * 0.154 + Netto
            Avgift = CDbl(AmountBox3.Text) * 0.031 + Avgift
        End If

        If AmountOf(AmountBox4.Text) > 0 Then
            Vegen = CDbl(AmountBox4.Text) * 0.011 + Vegen
            Netto = CDbl(AmountBox4.Text) * 0.154 + Netto
            Avgift = CDbl(AmountBox4.Text) * 0.037 + Avgift
        End If

        If AmountOf(AmountBox5.Text) > 0 Then
            Vegen = CDbl(AmountBox5.Text) * 0.011 + Vegen
            Netto = CDbl(AmountBox5.Text) * 0.154 + Netto
            Avgift = CDbl(AmountBox5.Text) * 0.036 + Avgift
        End If

        If AmountOf(AmountBox6.Text) > 0 Then
            Vegen = CDbl(AmountBox6.Text) * 0.011 + Vegen
            Netto = CDbl(AmountBox6.Text) * 0.154 + Netto
            Avgift = CDbl(AmountBox6.Text) * 0.036 + Avgift
        End If

        ' CStr formats with the current culture, so the decimal separator shown follows the user's
        ' regional settings.
        WindowsApplication4.MainForm.DefInstance.FourteenthMenuItem.Text = CStr(Vegen)
        WindowsApplication4.MainForm.DefInstance.LabelSlot13.Text = CStr(Netto)
        WindowsApplication4.MainForm.DefInstance.LabelSlot08.Text = CStr(Avgift)

        ' Closes the default instance, which is this form only when it holds that slot; if none
        ' exists, GetInstance first builds one.
        GetInstance().Close()
        Exit Sub
ErrHandler:
        ErrorHandler.HandleError(99)
    End Sub

    Private Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        GetInstance().Close()
    End Sub

    Private Sub AmountBox_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles AmountBox6.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)

        ' Digits 48 to 57 fall outside every range, so they skip SendKeystroke; every other code
        ' from 32 to 126 reaches it.
        Select Case KeyAscii
            Case 47, 46, 32 To 45, 58 To 126
                Call FormulaSolver.SendKeystroke()
        End Select

        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub
End Class
