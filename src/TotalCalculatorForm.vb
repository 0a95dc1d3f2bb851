' Computes a weighted total from ten text inputs and passes it to the main form. The click handler
' adds each positive entry times its fixed rate, writes the sum into MainForm's LabelSlot17, then
' closes the shared default instance, which GetDefaultInstance lazily rebuilds when missing or
' disposed.
Partial Friend Class TotalCalculatorForm
    Inherits System.Windows.Forms.Form
#Region "Upgrade Support "
    Private Shared m_vb6FormDefInstance As TotalCalculatorForm
    Private Shared m_InitializingDefInstance As Boolean
    Public Shared Function GetDefaultInstance() As TotalCalculatorForm
        If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
            m_InitializingDefInstance = True
            m_vb6FormDefInstance = New TotalCalculatorForm()
            m_InitializingDefInstance = False
        End If
        GetDefaultInstance = m_vb6FormDefInstance
    End Function
    Public Shared Sub SetDefaultInstance(ByVal value As TotalCalculatorForm)
        m_vb6FormDefInstance = value
    End Sub
#End Region 

    Private Sub CalculateButton_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CalculateButton.Click
        Dim x As Double
        On Error GoTo L0
        x = 0
        ' Val gates each term so blank or non-positive entries are skipped, while CDbl parses the
        ' full text and throws on trailing characters such as "2x", which jumps to L0. Example:
        ' "2" here adds 2 × 35.17 = 70.34.
        If Val(FactorInput1.Text) > 0 Then x = x + CDbl(FactorInput1.Text) * 35.17
        If Val(FactorInput2.Text) > 0 Then x = x + CDbl(FactorInput2.Text) * 53
        If Val(FactorInput3.Text) > 0 Then x = x + CDbl(FactorInput3.Text) * 53
        If Val(FactorInput4.Text) > 0 Then x = x + CDbl(FactorInput4.Text) * 79.97
        If Val(FactorInput5.Text) > 0 Then x = x + CDbl(FactorInput5.Text) * 60.71
        If Val(FactorInput6.Text) > 0 Then x = x + CDbl(FactorInput6.Text) * 73.27
        If Val(FactorInput7.Text) > 0 Then x = x + CDbl(FactorInput7.Text) * 76.2
        If Val(FactorInput8.Text) > 0 Then x = x + CDbl(FactorInput8.Text) * 111.37
        If Val(FactorInput9.Text) > 0 Then x = x + CDbl(FactorInput9.Text) * 44.8
        If Val(FactorInput10.Text) > 0 Then x = x + CDbl(FactorInput10.Text) * 119.32

        WindowsApplication4.MainForm.DefInstance.LabelSlot17.Text = x
        GetDefaultInstance().Close()
' Normal completion also reaches this label, but Err.Number is zero then, so the computed total
' stays in the label.
L0:     If Err.Number > 0 Then WindowsApplication4.MainForm.DefInstance.LabelSlot17.Text = ResourceStrings.caq(634909309)
    End Sub
End Class
