Partial Friend NotInheritable Class MainForm3
    Inherits System.Windows.Forms.Form

    Public Sub New()
        If _instance Is Nothing Then
            If _initialized Then
                _instance = Me
            Else
                Try
                    If System.Reflection.Assembly.GetExecutingAssembly().EntryPoint.DeclaringType Is Me.GetType() Then
                        _instance = Me
                    End If
                Catch
                End Try
            End If
        End If
        InitializeComponent()
    End Sub

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso _components IsNot Nothing Then
            _components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Public WithEvents modeButton As System.Windows.Forms.Button
    Public WithEvents jinterRadio As System.Windows.Forms.RadioButton
    Public WithEvents ginterRadio As System.Windows.Forms.RadioButton
    Public WithEvents niterTextBox As System.Windows.Forms.TextBox
    Public WithEvents niterLabel As System.Windows.Forms.Label
    Public WithEvents jinterGroup As System.Windows.Forms.GroupBox
    Public WithEvents executeButton As System.Windows.Forms.Button
    Public WithEvents cm1Button As System.Windows.Forms.Button
    Public WithEvents frame6Group As System.Windows.Forms.GroupBox
    Public WithEvents extraField1 As System.Windows.Forms.TextBox
    Public WithEvents extraField2 As System.Windows.Forms.TextBox
    Public WithEvents extraField3 As System.Windows.Forms.TextBox
    Public WithEvents extraField4 As System.Windows.Forms.TextBox
    Public WithEvents extraField5 As System.Windows.Forms.TextBox
    Public WithEvents extraField6 As System.Windows.Forms.TextBox
    Public WithEvents extraField7 As System.Windows.Forms.TextBox
    Public WithEvents extraField8 As System.Windows.Forms.TextBox
    Public WithEvents extraField9 As System.Windows.Forms.TextBox
    Public WithEvents extraField10 As System.Windows.Forms.TextBox
    Public WithEvents label3Item0 As System.Windows.Forms.Label
    Public WithEvents label4Item0 As System.Windows.Forms.Label
    Public WithEvents label5Item0 As System.Windows.Forms.Label
    Public WithEvents label6Item0 As System.Windows.Forms.Label
    Public WithEvents label7Item0 As System.Windows.Forms.Label
    Public WithEvents label8Item0 As System.Windows.Forms.Label
    Public WithEvents label9Item0 As System.Windows.Forms.Label
    Public WithEvents label4Item1 As System.Windows.Forms.Label
    Public WithEvents label4Item2 As System.Windows.Forms.Label
    Public WithEvents label5Item1 As System.Windows.Forms.Label
    Public WithEvents label5Item2 As System.Windows.Forms.Label
    Public WithEvents label6Item1 As System.Windows.Forms.Label
    Public WithEvents label6Item2 As System.Windows.Forms.Label
    Public WithEvents label7Item1 As System.Windows.Forms.Label
    Public WithEvents label7Item2 As System.Windows.Forms.Label
    Public WithEvents label8Item1 As System.Windows.Forms.Label
    Public WithEvents label8Item2 As System.Windows.Forms.Label
    Public WithEvents label9Item1 As System.Windows.Forms.Label
    Public WithEvents label9Item2 As System.Windows.Forms.Label
    Public WithEvents label3Item1 As System.Windows.Forms.Label
    Public WithEvents label3Item2 As System.Windows.Forms.Label
    Public WithEvents label3Item3 As System.Windows.Forms.Label
    Public WithEvents label3Item4 As System.Windows.Forms.Label
    Public WithEvents label3Item5 As System.Windows.Forms.Label
    Public WithEvents label3Item6 As System.Windows.Forms.Label
    Public WithEvents label3Item7 As System.Windows.Forms.Label
    Public WithEvents label3Item8 As System.Windows.Forms.Label
    Public WithEvents label3Item9 As System.Windows.Forms.Label
    Public WithEvents label13Item0 As System.Windows.Forms.Label
    Public WithEvents label16Item0 As System.Windows.Forms.Label
    Public WithEvents label17Item0 As System.Windows.Forms.Label
    Public WithEvents label18Item0 As System.Windows.Forms.Label
    Public WithEvents label15Item1 As System.Windows.Forms.Label
    Public WithEvents label15Item2 As System.Windows.Forms.Label
    Public WithEvents label16Item1 As System.Windows.Forms.Label
    Public WithEvents label16Item2 As System.Windows.Forms.Label
    Public WithEvents label17Item1 As System.Windows.Forms.Label
    Public WithEvents label17Item2 As System.Windows.Forms.Label
    Public WithEvents label18Item1 As System.Windows.Forms.Label
    Public WithEvents label18Item2 As System.Windows.Forms.Label
    Public WithEvents frame4Group As System.Windows.Forms.GroupBox
    Public WithEvents addMatrixButton As System.Windows.Forms.Button
    Public WithEvents multiplyMatrixButton As System.Windows.Forms.Button
    Public WithEvents subtractMatrixButton As System.Windows.Forms.Button
    Public WithEvents t1Button As System.Windows.Forms.Button
    Public WithEvents t2Button As System.Windows.Forms.Button
    Public WithEvents frame8Group As System.Windows.Forms.GroupBox
    Public WithEvents columnCountTextBox As System.Windows.Forms.TextBox
    Public WithEvents applyButton As System.Windows.Forms.Button
    Public WithEvents smatLabel0 As System.Windows.Forms.Label
    Public WithEvents smatLabel1 As System.Windows.Forms.Label
    Public WithEvents smatLabel2 As System.Windows.Forms.Label
    Public WithEvents smatLabel3 As System.Windows.Forms.Label
    Public WithEvents smatLabel4 As System.Windows.Forms.Label
    Public WithEvents smatLabel5 As System.Windows.Forms.Label
    Public WithEvents smatLabel6 As System.Windows.Forms.Label
    Public WithEvents smatLabel7 As System.Windows.Forms.Label
    Public WithEvents smatLabel8 As System.Windows.Forms.Label
    Public WithEvents smatLabel9 As System.Windows.Forms.Label
    Public WithEvents smatLabel10 As System.Windows.Forms.Label
    Public WithEvents smatLabel11 As System.Windows.Forms.Label
    Public WithEvents smatLabel12 As System.Windows.Forms.Label
    Public WithEvents smatLabel13 As System.Windows.Forms.Label
    Public WithEvents smatLabel14 As System.Windows.Forms.Label
End Class
