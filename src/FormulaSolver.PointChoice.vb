' Keeps one numbered row of check boxes and start-point text boxes on MainForm marked as the row
' being entered, and recalculates the other rows through shared module-level flags.
' ResetOtherCheckBoxes and MarkCheckBoxSelected set the check states and colours. HandleDigitInput
' and ClearAllEntries walk the row or slot numbers, raising at most one flag at a time before each
' call into a form calculation method, and blank the chosen row's result control. A small data
' section builds OleDb objects on the shared Connection and reads one key into QueryResult through
' the module's Command and DbReader fields.
Imports System.Data.OleDb 
Imports System.Data
Imports System.Net.Mail
Imports Microsoft.VisualBasic.PowerPacks.Printing.Compatibility.VB6
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Data.SqlClient
Imports System.Management

Module FormulaSolver

    ''' <summary>
    ''' Shared by every caller of LoadQueryResult, which reassigns both on each call, so only one
    ''' lookup can use them at a time.
    ''' </summary>
    Public Command As OleDbCommand
    Public DbReader As OleDbDataReader

    ''' <summary>
    ''' Acts only when the sender is checked. Rows 1 to 11 are visited in order. Every other visible
    ''' row is unchecked, its text box is re-enabled and turned white, and an "X" in it is restored
    ''' to the row number. The sender's own row is disabled, turned light green and marked "X". Any
    ''' exception, such as a sender that is not a CheckBox, is swallowed silently.
    ''' </summary>
    Public Sub ResetOtherCheckBoxes(ByVal c As Object)
        Dim ctls() As Control
        Dim cnt As Integer
        Dim check1 As New CheckBox
        Dim txt1 As New TextBox
        Dim str_val1 As String = String.Empty
        cnt = 0
        Try
            check1 = CType(c, CheckBox)
            With MainForm.DefInstance
                If check1.Checked Then
                    ' The row number is the text after the last underscore of the sender's name,
                    ' so "chk_POIs_3" gives "3". A name with no underscore yields the whole name.
                    str_val1 = check1.Name.ToString.Substring((check1.Name.ToString.LastIndexOf("_") + 1))
                    cnt = 1
                    Do
                        ctls = .Controls.Find("chk_POIs_" + cnt.ToString, True)
                        ' CInt runs on every pass, so a non-numeric suffix throws on the first
                        ' pass and the catch leaves every row unchanged.
                        If CInt(str_val1) <> cnt Then
                            If ctls.Length > 0 Then
                                If ctls(0).Visible Then
                                    check1 = CType(ctls(0), CheckBox)
                                    check1.Checked = False
                                    check1.CheckState = CheckState.Unchecked
                                    ctls = .Controls.Find("start_point_num_" + cnt.ToString, True)
                                    ' A check box is assumed to have a matching start_point_num_
                                    ' text box. If that box is absent, ctls(0) throws and the
                                    ' catch ends the whole scan.
                                    txt1 = CType(ctls(0), TextBox)
                                    txt1.Enabled = True
                                    If txt1.Text = "X" Then txt1.Text = cnt.ToString
                                    txt1.BackColor = Color.White
                                End If
                            Else
                                ' The first missing check box ends the scan. Row numbers must
                                ' therefore be contiguous, or later rows are never reset.
                                Exit Do
                            End If
                        Else
                            If ctls.Length > 0 Then
                                ctls = .Controls.Find("start_point_num_" + cnt.ToString, True)
                                txt1 = CType(ctls(0), TextBox)
                                ' When the shared KeepText flag is set, whatever is already typed
                                ' in the chosen row is kept instead of being replaced by "X".
                                If txt1.Text <> "X" And Not KeepText Then txt1.Text = "X"
                                txt1.Enabled = False
                                txt1.BackColor = Color.LightGreen
                            End If
                        End If
                        cnt += 1
                    Loop Until cnt = 12
                End If
            End With
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Whatever the box's prior state, it ends checked and the paired text box ends light green.
    ''' Casting failures on either argument are swallowed.
    ''' </summary>
    Public Sub MarkCheckBoxSelected(ByVal c As Object, ByVal e As Object)
        Dim cnt As Integer
        Dim check1 As New CheckBox
        Dim txt1 As New TextBox
        Dim str_val1 As String = String.Empty
        cnt = 0
        Try
            check1 = CType(c, CheckBox)
            txt1 = CType(e, TextBox)
            With MainForm.DefInstance
                If check1.Checked Then
                    txt1.BackColor = Color.LightGreen
                Else
                    check1.Checked = True
                    check1.CheckState = CheckState.Checked
                    txt1.BackColor = Color.LightGreen
                End If
            End With
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Opens the modal safety_consideration form only while the main form's title contains ":
    ''' Operator".
    ''' </summary>
    Private Sub OpenReportDialog()
        With MainForm.DefInstance
            If .Text.Contains(": Operator") Then
                My.Forms.safety_consideration.ShowDialog()
            End If
        End With
    End Sub
    ''' <summary>
    ''' Scans rows 1 to 11 and returns at the first visible, checked box. Unlike
    ''' ResetOtherCheckBoxes, a missing row number does not stop the scan.
    ''' </summary>
    Public Sub CheckForCheckedRow()
        Dim ctls() As Control
        Dim cnt As Integer
        Dim check1 As New CheckBox
        cnt = 0

        Try
            With MainForm.DefInstance
                cnt = 1
                Do
                    ctls = .Controls.Find("chk_POIs_" + cnt.ToString, True)
                    If ctls.Length > 0 Then
                        If ctls(0).Visible Then
                            check1 = CType(ctls(0), CheckBox)
                            If check1.Checked Then
                                Exit Sub
                            End If
                        End If
                    End If
                    cnt += 1
                Loop Until cnt = 12
            End With
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Operation codes in the first Case call calc_value once with the flags untouched. For other
    ''' codes, calc_value runs once for each visible row other than cnt_choiceCnt, with only that
    ''' row's flag raised. The chosen row's result control is blanked instead. For example, with
    ''' choice 2 and rows 1 to 4 visible, the order is: calc for row 1, clear TextBoxSlot01, calc
    ''' for row 3, calc for row 4.
    ''' </summary>
    Public Sub HandleDigitInput(ByVal cnt_choiceCnt As Integer)
        Dim CTL() As Control
        Dim txt1 As TextBox
        Dim cnt1 As Integer = 0
        txt1 = New TextBox
        Try
            With MainForm.DefInstance
                Select Case OperationCode
                    Case 20, 22, 27, 28, 31, 32, 33, 34, 35, 36
                        Call MainForm.DefInstance.calc_value()
                    Case Else
                        cnt1 = 1
                        Do
                            CTL = .Controls.Find("start_point_num_" + cnt1.ToString, True)
                            If CTL.Length > 0 Then
                                If CTL(0).Visible And cnt1 <> cnt_choiceCnt Then
                                    ' All ten flags are cleared before one is raised, so
                                    ' calc_value never sees a flag left over from an earlier row.
                                    ' Row 11 raises none but still triggers a calculation.
                                    SolveForFirst = False : SolveForSecond = False : SolveForThird = False : SolveForFourth = False : SolveForFifth = False : Op6Flag = False : Op7Flag = False : Op8Flag = False : Op9Flag = False : Op10Flag = False
                                    Select Case cnt1
                                        Case 1
                                            SolveForFirst = True
                                        Case 2
                                            SolveForSecond = True
                                        Case 3
                                            SolveForThird = True
                                        Case 4
                                            SolveForFourth = True
                                        Case 5
                                            SolveForFifth = True
                                        Case 6
                                            Op6Flag = True
                                        Case 7
                                            Op7Flag = True
                                        Case 8
                                            Op8Flag = True
                                        Case 9
                                            Op9Flag = True
                                        Case 10
                                            Op10Flag = True
                                    End Select
                                    Call MainForm.DefInstance.calc_value()
                                ElseIf CTL(0).Visible And cnt1 = cnt_choiceCnt Then
                                    ' Only rows 1 to 7 have a result control to blank here. A
                                    ' chosen row from 8 to 11 is simply skipped.
                                    Select Case cnt1
                                        Case 1
                                            .lab_ans_11.Text = String.Empty
                                        Case 2
                                            .TextBoxSlot01.Text = String.Empty
                                        Case 3
                                            .TextBoxSlot05.Text = String.Empty
                                        Case 4
                                            .TextBoxSlot04.Text = String.Empty
                                        Case 5
                                            .EquationInput3.Text = String.Empty
                                        Case 6
                                            .txt_ans_61.Text = String.Empty
                                        Case 7
                                            .EquationInput5.Text = String.Empty
                                    End Select
                                End If
                            End If
                            cnt1 = cnt1 + 1
                        Loop Until cnt1 = 12
                End Select
            End With
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Visits slots 1 to 18 regardless of visibility and calls cal_forces_stuff on every pass. On
    ''' the chosen slot's pass, all eighteen flags are false. After the loop, Slot18Flag is left
    ''' True unless 18 was the chosen slot.
    ''' </summary>
    Public Sub ClearAllEntries(ByVal cnt_choiceCnt As Integer)
        Dim txt1 As TextBox
        Dim cnt1 As Integer = 0
        txt1 = New TextBox

        Try
            With MainForm.DefInstance
                cnt1 = 1
                Do
                    ' Every slot flag is reset on each pass so that at most one is set when
                    ' cal_forces_stuff runs.
                    Slot1Flag = False : Slot2Flag = False : Slot3Flag = False : Slot4Flag = False : Slot5Flag = False
                    Slot6Flag = False : Slot7Flag = False : Slot8Flag = False : Slot9Flag = False : Slot10Flag = False
                    Slot11Flag = False : Slot12Flag = False : Slot13Flag = False : Slot14Flag = False : Slot15Flag = False
                    Slot16Flag = False : Slot17Flag = False : Slot18Flag = False
                    If cnt1 <> cnt_choiceCnt Then
                        Select Case cnt1
                            Case 1
                                Slot1Flag = True
                            Case 2
                                Slot2Flag = True
                            Case 3
                                Slot3Flag = True
                            Case 4
                                Slot4Flag = True
                            Case 5
                                Slot5Flag = True
                            Case 6
                                Slot6Flag = True
                            Case 7
                                Slot7Flag = True
                            Case 8
                                Slot8Flag = True
                            Case 9
                                Slot9Flag = True
                            Case 10
                                Slot10Flag = True
                            Case 11
                                Slot11Flag = True
                            Case 12
                                Slot12Flag = True
                            Case 13
                                Slot13Flag = True
                            Case 14
                                Slot14Flag = True
                            Case 15
                                Slot15Flag = True
                            Case 16
                                Slot16Flag = True
                            Case 17
                                Slot17Flag = True
                            Case 18
                                Slot18Flag = True
                        End Select
                    Else
                        ' Only slots 1 to 6 have a display to blank. Cases 7 to 10 and slots 11 to
                        ' 18 leave everything as it is.
                        Select Case cnt1
                            Case 1
                                .lab_ans_11.Text = String.Empty
                            Case 2
                                .TextBoxSlot01.Text = String.Empty
                            Case 3
                                .TextBoxSlot05.Text = String.Empty
                            Case 4
                                .TextBoxSlot04.Text = String.Empty
                            Case 5
                                .EquationInput3.Text = String.Empty
                            Case 6
                                .txt_ans_61.Text = String.Empty
                            Case 7
                            Case 8
                            Case 9
                            Case 10
                        End Select
                    End If
                    Call MainForm.DefInstance.cal_forces_stuff()
                    cnt1 = cnt1 + 1
                Loop Until cnt1 = 19
            End With
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Returns the interface type, so LoadQueryResult casts it back to OleDbCommand. The shared
    ''' Connection must already be open before the command is executed.
    ''' </summary>
    Public Function CreateCommand(ByVal sqlstr1 As [String]) As IDbCommand
        Return New OleDbCommand(sqlstr1, Connection)
    End Function
    ''' <summary>
    ''' Binds the adapter's select text to the same shared Connection as CreateCommand.
    ''' </summary>
    Public Function CreateDataAdapter(ByVal SQLstr1 As String) As OleDbDataAdapter
        Return New OleDbDataAdapter(SQLstr1, Connection)
    End Function
    ''' <summary>
    ''' Looks up session_db_pk for a db_name and stores it in the shared QueryResult. If no row
    ''' matches, or every match is null, QueryResult keeps its previous value. When several rows
    ''' match, the last non-null one wins. On any failure, the reader is closed and a critical
    ''' message box is shown instead of rethrowing.
    ''' </summary>
    Public Sub LoadQueryResult(ByVal str_val As String)
        Dim new_str1 As String = str_val
        Try
            Dim sqlstring As String = "select [session_db_pk] from tbl_DB_info where [db_name] = ?"
            Command = CType(CreateCommand(sqlstring), OleDbCommand)
            ' OleDb binds "?" placeholders by position, so the parameter's name is ignored. What
            ' matters is that it is the first parameter added.
            Command.Parameters.AddWithValue("@db_name", new_str1)
            DbReader = Command.ExecuteReader()
            While DbReader.Read()
                If DbReader.IsDBNull(0) Then
                Else
                    ' A value that cannot convert to Integer throws here and ends up in the
                    ' message-box path.
                    QueryResult = CType(DbReader(0), Integer)
                End If
            End While
            DbReader.Close()
        Catch ex As Exception
            If DbReader IsNot Nothing AndAlso Not DbReader.IsClosed Then DbReader.Close()
            MsgBox("ERROR in get_session_id:  " + ex.Message, MsgBoxStyle.Critical, Application.ProductName)
        End Try
    End Sub
End Module
