' Reads 24 text boxes as numbers, sums each one times a fixed weight, and shows the total as the
' text of a menu item on MainForm's default instance. Afterwards it closes this form's shared
' default instance. That instance lives in _defaultInstance: GetDefaultInstance builds one on
' demand, and SetDefaultInstance overwrites it directly. The constructor registers itself as the
' default only when no default exists yet. Form_Load puts zero in Coefficient0 through
' Coefficient13 before the user types anything.
Partial Friend NotInheritable Class CalculatorForm8
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shared across all forms of this class; it is replaced when it is Nothing or has been
    ''' disposed.
    ''' </summary>
    Private Shared _defaultInstance As CalculatorForm8
    ''' <summary>
    ''' True only while GetDefaultInstance is running New, so the constructor knows to adopt the
    ''' object being built.
    ''' </summary>
    Private Shared _initializingDefaultInstance As Boolean

    Public Sub New()
        MyBase.New()
        If _defaultInstance Is Nothing Then
            If _initializingDefaultInstance Then
                _defaultInstance = Me
            Else
                Try
                    ' Outside GetDefaultInstance, the form becomes the default only if it is the
                    ' type holding the program's entry point. An empty Catch swallows any
                    ' exception here, such as when EntryPoint is Nothing.
                    If System.Reflection.Assembly.GetExecutingAssembly.EntryPoint.DeclaringType Is Me.GetType Then
                        _defaultInstance = Me
                    End If
                Catch
                End Try
            End If
        End If

        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    Public Shared Function GetDefaultInstance() As CalculatorForm8
        If _defaultInstance Is Nothing OrElse _defaultInstance.IsDisposed Then
            ' The flag is set around New because the constructor checks it to claim the slot.
            _initializingDefaultInstance = True
            _defaultInstance = New CalculatorForm8()
            _initializingDefaultInstance = False
        End If
        GetDefaultInstance = _defaultInstance
    End Function

    ''' <summary>
    ''' No check is made, so Nothing or a disposed form can be stored; GetDefaultInstance replaces
    ''' such a value on its next call.
    ''' </summary>
    Public Shared Sub SetDefaultInstance(ByVal c As CalculatorForm8)
        _defaultInstance = c
    End Sub

    Private Sub cmdUpdate_Click(ByVal c As System.Object, ByVal e As System.EventArgs) Handles CalculateButton.Click
        'Обновить в тех случаях когда были внесены изменения в строки Таблицы задания
        On Error GoTo L0
        Dim sum As Double = 0

        ' Val reads the leading numeric part of the text and returns 0 if there is none: "12abc"
        ' gives 12, and "" gives 0.
        FormulaSolver._inputValues(0) = Val(Coefficient0.Text)
        FormulaSolver._inputValues(1) = Val(Coefficient1.Text)
        FormulaSolver._inputValues(2) = Val(Coefficient2.Text)
        FormulaSolver._inputValues(3) = Val(Coefficient3.Text)
        FormulaSolver._inputValues(4) = Val(Coefficient4.Text)
        FormulaSolver._inputValues(5) = Val(Coefficient5.Text)
        FormulaSolver._inputValues(6) = Val(Coefficient6.Text)
        FormulaSolver._inputValues(7) = Val(Coefficient7.Text)
        FormulaSolver._inputValues(8) = Val(Coefficient8.Text)
        FormulaSolver._inputValues(9) = Val(Coefficient9.Text)
        FormulaSolver._inputValues(10) = Val(Coefficient10.Text)
        FormulaSolver._inputValues(11) = Val(Coefficient11.Text)
        FormulaSolver._inputValues(12) = Val(Coefficient12.Text)
        FormulaSolver._inputValues(13) = Val(Coefficient13.Text)
        FormulaSolver._inputValues(14) = Val(Coefficient14.Text)
        FormulaSolver._inputValues(15) = Val(Coefficient15.Text)
        FormulaSolver._inputValues(16) = Val(Coefficient16.Text)
        FormulaSolver._inputValues(17) = Val(Coefficient17.Text)
        FormulaSolver._inputValues(18) = Val(Coefficient18.Text)
        FormulaSolver._inputValues(19) = Val(Coefficient19.Text)
        FormulaSolver._inputValues(20) = Val(Coefficient20.Text)
        FormulaSolver._inputValues(21) = Val(Coefficient21.Text)
        FormulaSolver._inputValues(22) = Val(Coefficient22.Text)
        FormulaSolver._inputValues(23) = Val(Coefficient23.Text)

        ' Example: Coefficient1 = "2" and Coefficient19 = "1", all others 0, gives 2*29.7 + 1*55.6
        ' = 115, shown as "115".
        sum += FormulaSolver._inputValues(0) * 2.7#
        sum += FormulaSolver._inputValues(1) * 29.7#
        sum += FormulaSolver._inputValues(2) * 50.2#
        sum += FormulaSolver._inputValues(3) * 37.0#
        sum += FormulaSolver._inputValues(4) * 60.0#
        sum += FormulaSolver._inputValues(5) * 79.0#
        sum += FormulaSolver._inputValues(6) * 110.0#
        sum += FormulaSolver._inputValues(7) * -15.5#
        sum += FormulaSolver._inputValues(8) * -24.0#
        sum += FormulaSolver._inputValues(9) * -21.0#
        sum += FormulaSolver._inputValues(10) * -9.0#
        sum += FormulaSolver._inputValues(11) * -17.0#
        sum += FormulaSolver._inputValues(12) * 3.0#
        sum += FormulaSolver._inputValues(13) * -1.0#
        sum += FormulaSolver._inputValues(14) * 8.0#
        sum += FormulaSolver._inputValues(15) * 10.0#
        sum += FormulaSolver._inputValues(16) * 10.0#
        sum += FormulaSolver._inputValues(17) * 4.0#
        sum += FormulaSolver._inputValues(18) * 6.0#
        sum += FormulaSolver._inputValues(19) * 55.6#
        sum += FormulaSolver._inputValues(20) * 57.1#
        sum += FormulaSolver._inputValues(21) * 90.0#
        sum += FormulaSolver._inputValues(22) * 104.4#
        sum += FormulaSolver._inputValues(23) * 80.0#
        WindowsApplication4.MainForm.DefInstance.SixteenthMenuItem.Text = CStr(sum)
        ' GetDefaultInstance creates a new default first if none is live, then Close is called on
        ' it.
        GetDefaultInstance().Close()
L0:
        ' A normal run also reaches L0. Err.Number is 0 then, so the result already written is
        ' kept.
        If Err.Number > 0 Then
            WindowsApplication4.MainForm.DefInstance.SixteenthMenuItem.Text = "Ошибка в таблице"
        End If
    End Sub

    ''' <summary>
    ''' Only Coefficient0 through Coefficient13 get a starting value here.
    ''' </summary>
    Private Sub Form_Load(ByVal c As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Coefficient0.Text = CStr(0)
        Coefficient1.Text = CStr(0)
        Coefficient2.Text = CStr(0)
        Coefficient3.Text = CStr(0)
        Coefficient4.Text = CStr(0)
        Coefficient5.Text = CStr(0)
        Coefficient6.Text = CStr(0)
        Coefficient7.Text = CStr(0)
        Coefficient8.Text = CStr(0)
        Coefficient9.Text = CStr(0)
        Coefficient10.Text = CStr(0)
        Coefficient11.Text = CStr(0)
        Coefficient12.Text = CStr(0)
        Coefficient13.Text = CStr(0)
    End Sub

    Private Sub Coefficient0_TextChanged(ByVal c As System.Object, ByVal e As System.EventArgs) Handles Coefficient0.TextChanged
    End Sub
End Class
