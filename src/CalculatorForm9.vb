''' <summary>
''' A calculator dialog keeps one shared default instance of itself and turns the quantities typed
''' into its input boxes into a single total. On the button click, each box that passes the AmountOf
''' test adds its value times a fixed rate; the last rate is negative, so that box subtracts. The
''' total goes into one of two menu items on the main form, chosen by a shared flag in
''' FormulaSolver, and the default instance is then closed. Any error leaves the dialog open and
''' writes "0" to that menu item instead.
''' </summary>
Friend NotInheritable Class CalculatorForm9
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Set by the constructor or replaced by GetDefaultInstance; it stays Nothing until one of them
    ''' assigns it.
    ''' </summary>
    Private Shared defaultInstance As CalculatorForm9
    ''' <summary>
    ''' True only while GetDefaultInstance runs New, so the constructor adopts that object as the
    ''' default.
    ''' </summary>
    Private Shared initializingDefaultInstance As Boolean

    ''' <summary>
    ''' Outside GetDefaultInstance, only an instance of the entry point's declaring type becomes the
    ''' default; a failing reflection call is swallowed and leaves it Nothing.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        If defaultInstance Is Nothing Then
            If initializingDefaultInstance Then
                defaultInstance = Me
            Else
                Try
                    'The start-up form's first instance is the default instance.
                    If System.Reflection.Assembly.GetExecutingAssembly().EntryPoint.DeclaringType Is Me.GetType() Then
                        defaultInstance = Me
                    End If
                Catch
                End Try
            End If
        End If
        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Builds a fresh form when none exists or the stored one is disposed, so callers never get a
    ''' disposed form.
    ''' </summary>
    Public Shared Function GetDefaultInstance() As CalculatorForm9
        If defaultInstance Is Nothing OrElse defaultInstance.IsDisposed Then
            initializingDefaultInstance = True
            defaultInstance = New CalculatorForm9()
            initializingDefaultInstance = False
        End If
        Return defaultInstance
    End Function

    ''' <summary>
    ''' Overwrites without checks; passing Nothing makes the next GetDefaultInstance call build a
    ''' new form.
    ''' </summary>
    Public Shared Sub SetDefaultInstance(ByVal value As CalculatorForm9)
        defaultInstance = value
    End Sub

    Private Sub Command1_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles GetCalculateButton.Click
        ' Any error below, including a failed text conversion, jumps to the label with Err set.
        On Error GoTo Err_Command1_Click
        ' Stays 0 when no box passes its test, so 0 is written.
        Dim Expr_C As Double = 0

        ' AmountOf reads the leading number of text such as "3x", but the product converts the
        ' whole text, so "3x" passes this test and then raises an error.
        If AmountOf(GetInput0.Text) > 0 Then
            ' Text converts implicitly to Double; for example, "2" here plus "10" in GetInput1
            ' gives 33 + 19.8 = 52.8.
            Expr_C = Expr_C + GetInput0.Text * 16.5
        End If

        If AmountOf(GetInput1.Text) > 0 Then
            Expr_C = Expr_C + GetInput1.Text * 1.98
        End If

        If AmountOf(GetInput2.Text) > 0 Then
            Expr_C = Expr_C + GetInput2.Text * 5.48
        End If

        If AmountOf(GetInput3.Text) > 0 Then
            Expr_C = Expr_C + GetInput3.Text * 5.69
        End If

        If AmountOf(GetInput4.Text) > 0 Then
            Expr_C = Expr_C + GetInput4.Text * 19.5
        End If

        If AmountOf(GetInput5.Text) > 0 Then
            Expr_C = Expr_C + GetInput5.Text * (17.0)
        End If

        If AmountOf(GetInput6.Text) > 0 Then
            Expr_C = Expr_C + GetInput6.Text * 7.07
        End If

        If AmountOf(GetInput7.Text) > 0 Then
            Expr_C = Expr_C + GetInput7.Text * 6.7
        End If

        If AmountOf(GetInput8.Text) > 0 Then
            Expr_C = Expr_C + GetInput8.Text * 2.88
        End If

        If AmountOf(GetInput9.Text) > 0 Then
            Expr_C = Expr_C + GetInput9.Text * 17.9
        End If

        If AmountOf(GetInput10.Text) > 0 Then
            Expr_C = Expr_C + GetInput10.Text * 16.6
        End If

        If AmountOf(GetInput11.Text) > 0 Then
            Expr_C = Expr_C + GetInput11.Text * 20.1
        End If

        If AmountOf(GetInput12.Text) > 0 Then
            Expr_C = Expr_C + GetInput12.Text * 5.59
        End If

        If AmountOf(GetInput13.Text) > 0 Then
            Expr_C = Expr_C + GetInput13.Text * 22.8
        End If

        If AmountOf(GetInput14.Text) > 0 Then
            Expr_C = Expr_C + GetInput14.Text * 37.9
        End If

        If AmountOf(GetInput15.Text) > 0 Then
            Expr_C = Expr_C + GetInput15.Text * 18.9
        End If

        If AmountOf(GetInput16.Text) > 0 Then
            Expr_C = Expr_C + GetInput16.Text * 26.9
        End If

        If AmountOf(GetInput17.Text) > 0 Then
            Expr_C = Expr_C + GetInput17.Text * 35.9
        End If

        If AmountOf(GetInput18.Text) > 0 Then
            Expr_C = Expr_C + GetInput18.Text * 14.9
        End If

        If AmountOf(GetInput19.Text) > 0 Then
            Expr_C = Expr_C + GetInput19.Text * 12.7
        End If

        If AmountOf(GetInput20.Text) > 0 Then
            Expr_C = Expr_C + GetInput20.Text * 114.8
        End If

        If AmountOf(GetInput21.Text) > 0 Then
            Expr_C = Expr_C + GetInput21.Text * 69.7
        End If

        If AmountOf(GetInput22.Text) > 0 Then
            Expr_C = Expr_C + GetInput22.Text * 37.7
        End If

        If AmountOf(GetInput23.Text) > 0 Then
            Expr_C = Expr_C + GetInput23.Text * 67.2
        End If

        If AmountOf(GetInput24.Text) > 0 Then
            Expr_C = Expr_C + GetInput24.Text * 41.1
        End If

        If AmountOf(GetInput25.Text) > 0 Then
            ' Here a quantity of 1 lowers the total by 20.
            Expr_C = Expr_C + GetInput25.Text * (-20)
        End If

        ' The shared flag picks which menu item receives the total.
        If FormulaSolver._pendingChangeFlag Then
            ' The Double becomes text on assignment, so 52.8 shows as "52.8".
            WindowsApplication4.MainForm.DefInstance.SixteenthMenuItem.Text = Expr_C
        Else
            WindowsApplication4.MainForm.DefInstance.FourteenthMenuItem.Text = Expr_C
        End If
        ' Closes whatever GetDefaultInstance returns, which may be a newly built form rather than
        ' this one.
        GetDefaultInstance().Close()
' Success also falls through to here, but Err.Number is then 0, so nothing more happens.
Err_Command1_Click:

        ' After an error the dialog stays open and the result goes to the field the mode flag
        ' selects.
        If Err.Number > 0 Then
            ' An error raised by Close also lands here and replaces the total already written with
            ' "0".
            If FormulaSolver._pendingChangeFlag Then
                WindowsApplication4.MainForm.DefInstance.SixteenthMenuItem.Text = "0"
            Else
                WindowsApplication4.MainForm.DefInstance.FourteenthMenuItem.Text = "0"
            End If
        Else
        End If
    End Sub

End Class
