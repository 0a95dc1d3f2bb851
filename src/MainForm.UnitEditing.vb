' Handles the unit-conversion panel of the main form: saving unit groups and unit values,
' computing conversions, filtering key presses, and two settings buttons. A save runs from
' AddUnitClick through addnewunit. addnewunit finds or creates the group row, then updates or
' inserts the unit row, and only then sets _unitSaved so the conversions are reloaded. All
' database work goes through the shared FormulaSolver connection, command and reader, so each
' method opens the connection, closes its reader before issuing the next command, and closes the
' connection in Finally. Names typed by the user are embedded in SQL text with single quotes
' doubled.
Option Explicit On
Imports System.Data.OleDb
Imports System.Drawing.Imaging
Imports System.Data
Imports System.Runtime.InteropServices
Imports System.Text
Imports System.Data.SqlClient
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Math
Imports Microsoft.Win32
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form
    Implements WMPLib.IWMPCdrom



    ''' <summary>
    ''' Save handler: the group name, unit name and unit value must all be non-empty, and any empty
    ''' one shows the same message with nothing written. The upper-cased names are stored in
    ''' _groupNameUpper and _unitNameUpper before validation, so they change even when the save is
    ''' rejected.
    ''' </summary>
    Private Sub AddUnitClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_calcresults.Click
        With Me
            Dim ln As Double = 0
            Dim rev As Double = 0
            _groupNameUpper = .cmd_unitsgroupadd.Text.ToUpper
            _unitNameUpper = .cmb_unitslist1.Text.ToUpper

            If (IsNothing(.cmd_unitsgroupadd.Text.ToUpper) = True Or .cmd_unitsgroupadd.Text.ToUpper = "") Then MsgBox(ResourceStrings.caq(634781202), MsgBoxStyle.Exclamation, Application.ProductName) : Exit Sub
            If (IsNothing(.cmb_unitslist1.Text.ToUpper) = True Or .cmb_unitslist1.Text.ToUpper = "") Then MsgBox(ResourceStrings.caq(634781202), MsgBoxStyle.Exclamation, Application.ProductName) : Exit Sub
            If (IsNothing(.txt_unitvalue.Text.ToUpper) = True Or .txt_unitvalue.Text.ToUpper = "") Then MsgBox(ResourceStrings.caq(634781202), MsgBoxStyle.Exclamation, Application.ProductName) : Exit Sub

            addnewunit()
            ' addnewunit resets _unitSaved to False and sets it True only after its last statement
            ' succeeds, so the conversion table is reloaded only after a complete save.
            If (_unitSaved = True) Then FormulaSolver.LoadUnitConversions(ResourceStrings.caq(634778328))

        End With
    End Sub

    ''' <summary>
    ''' Computes a forward and a reverse result for the value in txtconvert, using the text in
    ''' lab_disuntconv as either one of four special keys or a plain factor. Both results are
    ''' written with FormulaSolver.NumberFormat.
    ''' </summary>
    Sub calcresult()
        Try
            Dim Lineresult, revresult As Double
            Dim currlinevalue As String
            Lineresult = 0
            revresult = 0
            currlinevalue = txtconvert.Text
            Dim currline As String
            currline = lab_disuntconv.Text
            If (IsNothing(currlinevalue.ToUpper) = True Or currlinevalue.ToUpper = "" Or currline = "" Or IsNothing(currline.ToUpper) = True) Then MsgBox(ResourceStrings.caq(634781202), MsgBoxStyle.Exclamation, Application.ProductName) : Exit Sub

            ' The four keyed cases use offset formulas that no single factor can express. For
            ' example, in the first case an input of 300 gives (300 - 273.15) * 1.8 + 32 = 80.33
            ' forward and (300 - 32) * 5/9 + 273.15 = 422.04 reverse.
            Select Case (currline)
                Case ResourceStrings.caq(634781359)
                    Lineresult = ((currlinevalue - 273.15) * 1.8) + 32
                    revresult = ((currlinevalue - 32.0) * (5 / 9)) + 273.15
                Case ResourceStrings.caq(634781321)
                    Lineresult = currlinevalue - 273.15
                    revresult = currlinevalue + 273.15
                Case ResourceStrings.caq(634780024)
                    Lineresult = (currlinevalue + 273.15) * (9 / 5)
                    revresult = (currlinevalue - 459.67 - 32) * (5 / 9)
                Case ResourceStrings.caq(634780007)
                    Lineresult = (currlinevalue * (9 / 5)) + 32.0
                    revresult = (currlinevalue - 32.0) * (5.0 / 9.0)
                Case Else
                    ' Any other label text is used as a numeric factor, with both strings
                    ' implicitly converted to Double: value 10 with factor 2.5 gives 4 reverse and
                    ' 25 forward. A factor of 0 gives Infinity in the reverse result, while
                    ' non-numeric text throws and ends in the Catch message.
                    revresult = currlinevalue / currline
                    Lineresult = currlinevalue * currline
            End Select
            lab_resultsln.Text = (Format(Lineresult, FormulaSolver.NumberFormat))
            lb_rev_rslt.Text = (Format(revresult, FormulaSolver.NumberFormat))
        Catch ex As Exception
            MsgBox(ResourceStrings.caq(634779988), MsgBoxStyle.Information)
        End Try

    End Sub
    ''' <summary>
    ''' Saves the unit on the form. It resolves the group id from the group name, creating the group
    ''' when no row matches. It then updates the unit's value when a row for this unit name already
    ''' belongs to that group, or inserts a new unit row otherwise.
    ''' </summary>
    Sub addnewunit()
        Dim addunit As Boolean = True
        Try
            Dim unitgroupid, rowcounts As Integer
            Dim addnewunitrequired, addnewunitrowsrequired As Boolean
            Dim addnewreccounts As Integer
            unitgroupid = 0
            addnewunitrequired = False
            addnewunitrowsrequired = False
            rowcounts = 0
            ' savedata runs before the connection is opened, with a fixed argument.
            savedata(ResourceStrings.caq(634779931))
            'fetch the unitgroupid based on the unitgroupname
            FormulaSolver.OpenConnection()
            _unitSaved = False
            With Me
                Dim sqlstmt As String
                ' Single quotes are doubled so a name containing an apostrophe stays inside the
                ' SQL string literal.
                sqlstmt = ResourceStrings.caq(634778575) + Replace(.cmd_unitsgroupadd.Text, "'", "''") + ResourceStrings.caq(634777824)
                FormulaSolver.Command = FormulaSolver.CreateCommand(sqlstmt)
                FormulaSolver.DbReader = FormulaSolver.Command.ExecuteReader
                Select Case FormulaSolver.DbReader.HasRows
                    Case False
                        addnewunitrequired = True
                    Case True
                        addnewunitrequired = False
                        ' If several rows match the group name, the id from the last row read is
                        ' used.
                        While FormulaSolver.DbReader.Read
                            unitgroupid = (CInt(FormulaSolver.DbReader(0)))
                        End While
                End Select
                FormulaSolver.DbReader.Close()
                Select Case addnewunitrequired
                    Case False
                    Case True
                        sqlstmt = ResourceStrings.caq(634778218)
                        FormulaSolver.Command = FormulaSolver.CreateCommand(sqlstmt)
                        addnewreccounts = 0
                        ' The new group id is the first column of the last returned row plus one,
                        ' so a result of 7 gives 8. If this query returns no rows, the id stays 0.
                        FormulaSolver.DbReader = FormulaSolver.Command.ExecuteReader
                        While FormulaSolver.DbReader.Read
                            unitgroupid = CInt(FormulaSolver.DbReader(0) + 1)
                        End While
                        FormulaSolver.DbReader.Close()
                        ' The group row is inserted with the new id, the typed name and -1. The
                        ' unit statements below reuse this same unitgroupid.
                        sqlstmt = ResourceStrings.caq(634779919) + CStr(unitgroupid) + ResourceStrings.caq(634778356) + Replace(.cmd_unitsgroupadd.Text, "'", "''") + ResourceStrings.caq(634778337) + CStr(-1) + ResourceStrings.caq(634709810)
                        FormulaSolver.Command = FormulaSolver.CreateCommand(sqlstmt)
                        FormulaSolver._recordCount = FormulaSolver.Command.ExecuteNonQuery
                End Select
                'have unit id to check for the unitid in the group table
                sqlstmt = ResourceStrings.caq(634780836) + Replace(.cmb_unitslist1.Text, "'", "''") + ResourceStrings.caq(634777824)
                ' Looks up existing rows for the unit name, whose first column is then compared
                ' with the resolved group id.
                FormulaSolver.Command = FormulaSolver.CreateCommand(sqlstmt)
                FormulaSolver.DbReader = FormulaSolver.Command.ExecuteReader
                Select Case FormulaSolver.DbReader.HasRows
                    Case False
                        addnewunitrowsrequired = True
                    Case True
                        ' A row matching the group id decides an update, and reading stops there.
                        ' Otherwise a new unit row is inserted.
                        While FormulaSolver.DbReader.Read
                            If unitgroupid = CInt(FormulaSolver.DbReader(0)) Then
                                addnewunitrowsrequired = False
                                Exit While
                            Else
                                addnewunitrowsrequired = True
                            End If
                        End While
                End Select
                FormulaSolver.DbReader.Close()
                Select Case addnewunitrowsrequired
                    Case False
                        ' Update path: writes the typed value to the unit with this name inside
                        ' the resolved group.
                        sqlstmt = ResourceStrings.caq(634781444) + CStr(unitgroupid) + ResourceStrings.caq(634781648) + Replace(.txt_unitvalue.Text, "'", "''") + ResourceStrings.caq(634781624) + Replace(.cmb_unitslist1.Text, "'", "''") + ResourceStrings.caq(634777824)
                        FormulaSolver.Command = FormulaSolver.CreateCommand(sqlstmt)
                        FormulaSolver._recordCount = FormulaSolver.Command.ExecuteNonQuery

                    Case True
                        ' Insert path: a new row of group id, unit name, value and -1, in the same
                        ' layout as the new group row.
                        sqlstmt = ResourceStrings.caq(634781528) + CStr(unitgroupid) + ResourceStrings.caq(634778356) + Replace(.cmb_unitslist1.Text, "'", "''") + ResourceStrings.caq(634778356) + Replace(.txt_unitvalue.Text, "'", "''") + ResourceStrings.caq(634778337) + CStr(-1) + ResourceStrings.caq(634709810)
                        FormulaSolver.Command = FormulaSolver.CreateCommand(sqlstmt)
                        FormulaSolver._recordCount = FormulaSolver.Command.ExecuteNonQuery
                End Select
                ' Reached only if every statement above succeeded; an exception skips this line
                ' and leaves _unitSaved False.
                _unitSaved = True
            End With
        Catch ex As Exception
            ' The error is shown and swallowed, so the caller learns of the failure only through
            ' _unitSaved.
            MsgBox(ResourceStrings.caq(634777782) + ex.Message, MsgBoxStyle.Critical, Application.ProductName)

        Finally
            ' The shared _sqlText is cleared and the shared connection closed even after an error.
            _sqlText = String.Empty
            FormulaSolver.CloseConnection()
        End Try
    End Sub

    ''' <summary>
    ''' Shared by txt_unitvalue and txtconvert. Backspace, the decimal point, plus, minus, e, E and
    ''' digits 48 to 57 pass without action, so entries such as -1.5E3 can be typed. Any other key
    ''' triggers SendKeys, but e.Handled is never set, so the typed key itself still reaches the
    ''' box.
    ''' </summary>
    Sub txt_unitvalue_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_unitvalue.KeyPress, txtconvert.KeyPress
        Dim keyascii As Integer = AscW(e.KeyChar)
        Dim numrpressed As Boolean = Char.IsNumber(e.KeyChar)
        Dim alphapressed As Boolean = Char.IsLetter(e.KeyChar)
        Dim dowork As Byte = 1
        Try

            Select Case keyascii
                Case 8
                Case 46
                Case 43, 45, 101, 69
                Case Is < 48, Is > 57
                    SendKeys.Send(ResourceStrings.caq(634780095))
            End Select
            ' _byteP is set to 1 on every key press, whichever case ran.
            _byteP = 1

        Catch ex As Exception

        Finally

        End Try

    End Sub

    ''' <summary>
    ''' Unit-name filter. Letters, backspace, space and ( ) / \ ^ are accepted silently. Digits are
    ''' challenged only when FormulaSolver.PendingCommand matches one mode key, and then a message
    ''' is shown and SendKeys runs.
    ''' </summary>
    Sub cmb_unitslist1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmb_unitslist1.KeyPress
        Dim keyascii As Integer = AscW(e.KeyChar)
        Dim numrpressed As Boolean = Char.IsNumber(e.KeyChar)
        Dim alphapressed As Boolean = Char.IsLetter(e.KeyChar)

        Try
            Select Case keyascii
                Case 65 To 90, 97 To 122, 8, 32, 40, 41, 47, 92, 94
                Case 48 To 57
                    If (FormulaSolver.PendingCommand.ToUpper = ResourceStrings.caq(634778071)) Then
                        MsgBox(ResourceStrings.caq(634780077), MsgBoxStyle.Information, Application.ProductName)
                        SendKeys.Send(ResourceStrings.caq(634780095))
                    End If
                ' The remaining control and punctuation characters, including Enter, always
                ' trigger SendKeys. Which message appears depends on which of two mode keys
                ' PendingCommand matches, and no message appears for other modes. Codes above 126
                ' match no case and pass.
                Case 0 To 7, 9 To 31, 33 To 39, 42 To 46, 58 To 64, 91, 93, 95, 96, 123 To 126
                    If (FormulaSolver.PendingCommand.ToUpper = ResourceStrings.caq(634778071)) Then
                        MsgBox(ResourceStrings.caq(634780077), MsgBoxStyle.Information, Application.ProductName)
                    ElseIf (FormulaSolver.PendingCommand.ToUpper = ResourceStrings.caq(634778049)) Then
                        MsgBox(ResourceStrings.caq(634779697), MsgBoxStyle.Information, Application.ProductName)
                    End If
                    SendKeys.Send(ResourceStrings.caq(634780095))
            End Select

        Catch ex As Exception

        Finally

        End Try

    End Sub
    ''' <summary>
    ''' Rebinds cmb_unitslist1 to the units of the given group and shows the first unit's name. It
    ''' then loads that unit's stored value into txt_unitvalue.
    ''' </summary>
    Sub maintain_displayunitnames(ByVal unitcontrol As String, ByVal unitgrptxt As String, ByVal unitconvrttxt As String, ByVal unitgroup As Integer)
        Try

            Dim ds30 As DataSet
            Dim dv30 As DataView
            FormulaSolver.OpenConnection()
            With Me
                ' DataSource must be cleared before Items.Clear, because WinForms does not allow
                ' changing Items while a DataSource is set.
                .cmb_unitslist1.DataSource = Nothing
                .cmb_unitslist1.Items.Clear()
                _sqlText = ResourceStrings.caq(634778016) + CStr(unitgroup) + ResourceStrings.caq(634777716)               'selectl data with selected unit type
                FormulaSolver.ValuesAdapter = FormulaSolver.CreateDataAdapter(_sqlText)
                ds30 = New DataSet
                ds30.Clear()
                FormulaSolver.ValuesAdapter.Fill(ds30, ResourceStrings.caq(634777681))
                dv30 = ds30.Tables(ResourceStrings.caq(634777681)).DefaultView
                ' _isBindingUnitList is True only while the list is being rebound, and it is set back to False
                ' right after DisplayMember is assigned.
                _isBindingUnitList = True
                .cmb_unitslist1.DataSource = dv30
                .cmb_unitslist1.DisplayMember = ResourceStrings.caq(634777669)
                _isBindingUnitList = False
                Dim objItem As DataRowView
                Dim intColumn As Integer
                ' Only the first row is used: the inner loop assigns column 5 of that row
                ' repeatedly, and Exit For stops after it. With an empty result the loop body
                ' never runs and the text stays as the binding left it.
                For Each objItem In dv30
                    For intColumn = 0 To dv30.Table.Columns.Count - 1
                        .cmb_unitslist1.Text = (objItem.Item(5).ToString)
                    Next
                    Exit For
                Next
                Dim currunitname As String
                currunitname = .cmb_unitslist1.Text
                ' The stored value is looked up by the displayed unit name together with the group
                ' id.
                _sqlText = ResourceStrings.caq(634777646) & Replace(currunitname, "'", "''") & ResourceStrings.caq(634779870) & unitgroup
                FormulaSolver.Command = FormulaSolver.CreateCommand(_sqlText)
                FormulaSolver.DbReader = FormulaSolver.Command.ExecuteReader
                ' Null values are skipped, and if several rows come back, the last non-null value
                ' wins. With none, the text box keeps its previous contents.
                While FormulaSolver.DbReader.Read
                    If FormulaSolver.DbReader.IsDBNull(0) = True Then Continue While
                    .txt_unitvalue.Text = CStr(FormulaSolver.DbReader(0))
                End While
                FormulaSolver.DbReader.Close()
                FormulaSolver.Connection2.Close()
            End With
        Catch ex As Exception
            MsgBox(ResourceStrings.caq(634777782) + ex.Message, MsgBoxStyle.Critical, Application.ProductName)
        Finally
            ' The reader is closed here only if still open, so a failure between ExecuteReader and
            ' Close does not leave the shared FormulaSolver.DbReader open.
            If FormulaSolver.DbReader IsNot Nothing AndAlso Not FormulaSolver.DbReader.IsClosed Then FormulaSolver.DbReader.Close()
            FormulaSolver.CloseConnection()
        End Try
    End Sub
    ''' <summary>
    ''' Clears both combos and rebinds the group list from a query filtered by unitid. It then fills
    ''' the unit list for whichever group the group combo displays after binding.
    ''' </summary>
    Private Sub ReloadUnitLists(ByVal unitid As Integer)
        Try
            FormulaSolver.OpenConnection()
            With Me
                .cmd_unitsgroupadd.Text = String.Empty
                .cmb_unitslist1.Text = String.Empty
                _sqlText = ResourceStrings.caq(634779846) + CStr(unitid)
                FormulaSolver.UnitsAdapter = FormulaSolver.CreateDataAdapter(_sqlText)
                Dim unitcount As Integer
                Dim ds8 As DataSet
                Dim dv8 As DataView
                ds8 = New DataSet
                ds8.Clear()
                FormulaSolver.UnitsAdapter.Fill(ds8, ResourceStrings.caq(634779791))
                dv8 = ds8.Tables(ResourceStrings.caq(634779791)).DefaultView
                .cmd_unitsgroupadd.DataSource = dv8
                .cmd_unitsgroupadd.DisplayMember = ResourceStrings.caq(634780530)

                ' Binding makes the group combo display its first row, and that text is what the
                ' lookup below resolves.
                unitcount = dv8.Count

                'unitname list from the selected unitgroup
                FormulaSolver.OpenConnection()
                ' LoadQueryResult turns the displayed group name into FormulaSolver.QueryResult,
                ' which keys the unit query below. With no groups bound, the text passed is empty.
                FormulaSolver.LoadQueryResult(.cmd_unitsgroupadd.Text)

                _sqlText = ResourceStrings.caq(634780518) + CStr(FormulaSolver.QueryResult)
                FormulaSolver.ValuesAdapter = FormulaSolver.CreateDataAdapter(_sqlText)
                Dim ds10 As DataSet
                Dim dv10 As DataView
                ds10 = New DataSet
                ds10.Clear()
                FormulaSolver.ValuesAdapter.Fill(ds10, ResourceStrings.caq(634777681))
                dv10 = ds10.Tables(ResourceStrings.caq(634777681)).DefaultView
                ' The flag is raised around the rebinding, as in maintain_displayunitnames.
                _isBindingUnitList = True
                .cmb_unitslist1.DataSource = dv10
                .cmb_unitslist1.DisplayMember = ResourceStrings.caq(634777669)
                _isBindingUnitList = False
            End With
        Catch ex As Exception
            MsgBox(ResourceStrings.caq(634777782) + ex.Message, MsgBoxStyle.Critical, Application.ProductName)
        Finally
            FormulaSolver.CloseConnection()
        End Try
    End Sub
    ''' <summary>
    ''' Restores a stored selection, with the upper-cased control name choosing the case. The first
    ''' case only sets the group and unit texts. The second sets the unit text and reloads that
    ''' unit's value for unitgroupid from the database, and any other name does nothing.
    ''' </summary>
    Private Sub ApplyStoredSelection(ByVal unitgroupcontrol As String, ByVal unitgroup As String, ByVal selectedunit As String, ByVal unitgroupid As Integer)
        Try
            Select Case unitgroupcontrol.ToUpper
                Case ResourceStrings.caq(634778035)
                    Me.cmd_unitsgroupadd.Text = unitgroup
                    Me.cmb_unitslist1.Text = selectedunit
                    Me.cmb_unitslist1.Text = selectedunit
                Case ResourceStrings.caq(634777816)
                    Me.cmb_unitslist1.Text = selectedunit
                    Dim unitname As String
                    unitname = selectedunit
                    _sqlText = ResourceStrings.caq(634777646) + Replace(unitname, "'", "''") + ResourceStrings.caq(634777806) + CStr(unitgroupid) + ResourceStrings.caq(634777716)
                    FormulaSolver.OpenConnection()
                    FormulaSolver.Command = FormulaSolver.CreateCommand(_sqlText)
                    FormulaSolver.DbReader = FormulaSolver.Command.ExecuteReader
                    ' As in maintain_displayunitnames, null values are skipped and the last
                    ' non-null value is kept.
                    While FormulaSolver.DbReader.Read
                        If FormulaSolver.DbReader.IsDBNull(0) = True Then Continue While
                        Me.txt_unitvalue.Text = CStr(FormulaSolver.DbReader(0))
                    End While
                    FormulaSolver.DbReader.Close()
                    FormulaSolver.Connection2.Close()

            End Select

        Catch ex As Exception
            MsgBox(ResourceStrings.caq(634777782) + ex.Message, MsgBoxStyle.Critical, Application.ProductName)
        Finally
            FormulaSolver.CloseConnection()
        End Try
    End Sub
    ''' <summary>
    ''' Applies the same character rules and messages as the unit-name filter to the group-name
    ''' combo, so both names accept the same characters.
    ''' </summary>
    Sub Cmd_unitsgroupadd_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmd_unitsgroupadd.KeyPress
        Dim keyascii As Integer = AscW(e.KeyChar)
        Dim numrpressed As Boolean = Char.IsNumber(e.KeyChar)
        Dim alphapressed As Boolean = Char.IsLetter(e.KeyChar)
        Try
            Select Case keyascii
                Case 65 To 90, 97 To 122, 8, 32, 40, 41, 47, 92, 94
                Case 48 To 57
                    If (FormulaSolver.PendingCommand.ToUpper = ResourceStrings.caq(634778071)) Then
                        MsgBox(ResourceStrings.caq(634780077), MsgBoxStyle.Information, Application.ProductName)
                        SendKeys.Send(ResourceStrings.caq(634780095))
                    End If
                Case 0 To 7, 9 To 31, 33 To 39, 42 To 46, 58 To 64, 91, 93, 95, 96, 123 To 126
                    If (FormulaSolver.PendingCommand.ToUpper = ResourceStrings.caq(634778071)) Then
                        MsgBox(ResourceStrings.caq(634780077), MsgBoxStyle.Information, Application.ProductName)
                    ElseIf (FormulaSolver.PendingCommand.ToUpper = ResourceStrings.caq(634778049)) Then
                        MsgBox(ResourceStrings.caq(634779697), MsgBoxStyle.Information, Application.ProductName)
                    End If
                    SendKeys.Send(ResourceStrings.caq(634780095))
            End Select

        Catch ex As Exception

        Finally

        End Try
    End Sub
    ''' <summary>
    ''' Lets the user pick the export folder and stores it in a writable subkey of
    ''' HKEY_LOCAL_MACHINE, named from a resource prefix plus FormulaSolver.ErrorTitle. The stored
    ''' path seeds the dialog, falling back to the startup path plus a suffix when the value is
    ''' absent.
    ''' </summary>
    Private Sub ChooseExportFolder(sender As Object, e As EventArgs) Handles btnbackuppath.Click
        Dim folderbrowser As New FolderBrowserDialog
        Dim privatekey As RegistryKey = Nothing
        Try

            FormulaSolver._stringValueSeven = ResourceStrings.caq(634780457) + FormulaSolver.ErrorTitle
            ' OpenSubKey returns Nothing when the key does not exist, and opening it writable can
            ' fail without sufficient rights. Both cases end in the Catch message.
            privatekey = Registry.LocalMachine.OpenSubKey(FormulaSolver._stringValueSeven, True)
            folderbrowser.SelectedPath = CStr(privatekey.GetValue(ResourceStrings.caq(634780417), Application.StartupPath + ResourceStrings.caq(634708806)))
            If folderbrowser.ShowDialog = System.Windows.Forms.DialogResult.OK Then
                ' The path is stored lower-cased, and a cancelled dialog writes nothing.
                privatekey.SetValue(ResourceStrings.caq(634780417), folderbrowser.SelectedPath.ToLower)
            End If

        Catch ex As Exception
            MsgBox(ResourceStrings.caq(634780656) + ex.Message, MsgBoxStyle.Critical, ResourceStrings.caq(634780278))
        Finally
            ' The key is closed whether or not the dialog or the registry access failed.
            If privatekey IsNot Nothing Then privatekey.Close()
        End Try

    End Sub

    ''' <summary>
    ''' The upper-cased button caption selects the action, and the same caption is passed to
    ''' savedata as its argument. A caption matching neither key does nothing.
    ''' </summary>
    Private Sub ImportExportClick(sender As Object, e As EventArgs) Handles btnimportexport.Click
        Dim dorequiredwork As String
        dorequiredwork = btnimportexport.Text.ToUpper
        Select Case dorequiredwork
            Case ResourceStrings.caq(634780243)
                savedata(btnimportexport.Text.ToUpper)
            Case ResourceStrings.caq(634780230)
                savedata(btnimportexport.Text.ToUpper)
        End Select
    End Sub

End Class
