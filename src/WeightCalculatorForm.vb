' Multiplies each of five text-box values by its own fixed factor, sums them, writes the total
' into a label on the main form's default instance, and closes itself; a shared DefInstance
' creates the form lazily and recreates it once disposed.
Partial Friend NotInheritable Class WeightCalculatorForm
    Inherits System.Windows.Forms.Form

#Region "Upgrade Support "
    Private Shared VBfmt As WeightCalculatorForm
    Private Shared InitializingDefInstance As Boolean
    Public Shared Property DefInstance() As WeightCalculatorForm
        Get
            ' A disposed instance is replaced, so DefInstance never returns a disposed form.
            If VBfmt Is Nothing OrElse VBfmt.IsDisposed Then
                InitializingDefInstance = True
                VBfmt = New WeightCalculatorForm()
                InitializingDefInstance = False
            End If
            DefInstance = VBfmt
        End Get
        Set(ByVal Value As WeightCalculatorForm)
            VBfmt = Value
        End Set
    End Property

#End Region

    Private Sub Command1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Command1.Click

        On Error GoTo MOOOOOOOOOOOOOOOOOOOOOOOOOOOOOOO
        Dim peso As Double = 0

        ' Val gives 0 for empty or non-numeric text, so such boxes add nothing; "2" adds 2 × 31.4
        ' = 62.8, but "2x" passes Val and then fails in CDbl, jumping to the handler.
        If Val(_comp_con_35.Text) > 0 Then
            peso += (CDbl(_comp_con_35.Text) * 31.4)
        End If
        If Val(_comp_con_28.Text) > 0 Then
            peso += (CDbl(_comp_con_28.Text) * 58.62)
        End If
        If Val(_comp_con_29.Text) > 0 Then
            peso += (CDbl(_comp_con_29.Text) * 43.96)
        End If
        If Val(_comp_con_30.Text) > 0 Then
            peso += (CDbl(_comp_con_30.Text) * 18.84)
        End If
        If Val(_comp_con_31.Text) > 0 Then
            peso += (CDbl(_comp_con_31.Text) * 58.7)
        End If
        WindowsApplication4.MainForm.DefInstance.LabelSlot18.Text = CStr(peso)


        DefInstance.Close()

MOOOOOOOOOOOOOOOOOOOOOOOOOOOOOOO:

        ' Successful runs also fall through here with Err.Number 0, leaving the computed label
        ' untouched.
        If Err.Number > 0 Then
            WindowsApplication4.MainForm.DefInstance.LabelSlot18.Text = ResourceStrings.caq(634908983)
        Else
        End If

    End Sub
End Class
