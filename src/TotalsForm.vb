' Multiplies quantities typed into five text boxes by fixed per-unit prices, sums them, writes the
' total into a menu item on the main form's shared instance and closes itself. One shared instance
' of this form is created lazily and is recreated after disposal.
Option Strict Off
Option Explicit On
Friend NotInheritable Class TotalsForm
	Inherits System.Windows.Forms.Form
'UPGRADE_NOTE: DefInst was upgraded to DefInst_Renamed. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="A9E4979A-37FA-4718-9994-97DD76ED70A7"'
	Private Shared DefInst_Renamed As TotalsForm
	Private Shared isinitializing As Boolean
	''' <summary>
	''' Creates a new form only when none exists or the previous one was disposed; isinitializing is
	''' true only while the constructor runs.
	''' </summary>
	Public Shared Function GetDefaultInstance() As TotalsForm
		If DefInst_Renamed Is Nothing OrElse DefInst_Renamed.IsDisposed Then
			isinitializing = True
			DefInst_Renamed = New TotalsForm
			isinitializing = False
		End If
		GetDefaultInstance = DefInst_Renamed
	End Function
	Public Shared Sub SetDefaultInstance(ByVal Value As TotalsForm)
		DefInst_Renamed = Value
	End Sub
	
	
	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
		On Error GoTo L0
        Dim totalCost As Double     'accumulated total cost of the timers
        totalCost = 0 'initially
		' Val gives 0 for blank or non-numeric text, so such boxes are skipped; for example, 2
		' here adds 2 * 36.01 = 72.02.
		If Val(_comp_con_23.Text) > 0 Then
            totalCost = totalCost + CDbl(_comp_con_23.Text) * 36.01
        End If
        If Val(_comp_con_24.Text) > 0 Then
            totalCost = totalCost + CDbl(_comp_con_24.Text) * 25.12
		End If
		If Val(_comp_con_25.Text) > 0 Then
            totalCost = totalCost + CDbl(_comp_con_25.Text) * 37.68
		End If
        If Val(_comp_con_26.Text) > 0 Then
            totalCost = totalCost + CDbl(_comp_con_26.Text) * 16.75
        End If
        If Val(_comp_con_27.Text) > 0 Then
            totalCost = totalCost + CDbl(_comp_con_27.Text) * 36.01
        End If
        ' Under Option Strict Off, the Double total is converted to text implicitly.
        WindowsApplication4.MainForm.DefInstance.EighthMenuItem.Text = totalCost
        GetDefaultInstance().Close()
' Normal completion also falls through to this label, but Err.Number is then 0, so the total stays
' in the menu item.
L0:
		If Err.Number > 0 Then
			WindowsApplication4.MainForm.DefInstance.EighthMenuItem.Text = "Error in DoEvents!"
		End If
	End Sub
End Class
