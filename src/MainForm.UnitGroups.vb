Imports WMPLib

Partial Public Class MainForm
    Inherits Form
    Implements IWMPCdrom

    ''' <summary>
    ''' Each of these handlers runs on both a click and a hover over its control. It forwards three
    ''' values to getperiodic_data: the constant 1, one resource string fetched through
    ''' ResourceStrings.caq, and the control itself as sender. A new control of this kind needs only
    ''' its own handler with its own resource key.
    ''' </summary>
    Private Sub HandlePeriodicRequest01(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles unh.MouseClick, unh.MouseHover
        getperiodic_data(1, ResourceStrings.caq(634775790), sender)
    End Sub

    Private Sub HandlePeriodicRequest02(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles unn.MouseClick, unn.MouseHover
        getperiodic_data(1, ResourceStrings.caq(634775781), sender)
    End Sub

    Private Sub HandlePeriodicRequest03(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles uno.MouseClick, uno.MouseHover
        getperiodic_data(1, ResourceStrings.caq(634775772), sender)
    End Sub

    Private Sub HandlePeriodicRequest04(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles unp.MouseClick, unp.MouseHover
        getperiodic_data(1, ResourceStrings.caq(634775755), sender)
    End Sub

    Private Sub HandlePeriodicRequest05(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles uub.MouseClick, uub.MouseHover
        getperiodic_data(1, ResourceStrings.caq(634775746), sender)
    End Sub

    Private Sub HandlePeriodicRequest06(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles uun.MouseClick, uun.MouseHover
        getperiodic_data(1, ResourceStrings.caq(634775737), sender)
    End Sub

    Private Sub HandlePeriodicRequest07(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles unq.MouseClick, unq.MouseHover
        getperiodic_data(1, ResourceStrings.caq(634775728), sender)
    End Sub

    Private Sub HandlePeriodicRequest08(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles uns.MouseClick, uns.MouseHover
        getperiodic_data(1, ResourceStrings.caq(634775727), sender)
    End Sub

    Private Sub HandlePeriodicRequest09(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles v.MouseClick, v.MouseHover
        getperiodic_data(1, ResourceStrings.caq(634665452), sender)
    End Sub

    Private Sub HandlePeriodicRequest10(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles WordLabel.MouseClick, WordLabel.MouseHover
        getperiodic_data(1, ResourceStrings.caq(634775718), sender)
    End Sub

    Private Sub HandlePeriodicRequest11(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles xe.MouseClick, xe.MouseHover
        getperiodic_data(1, ResourceStrings.caq(634663433), sender)
    End Sub

    Private Sub HandlePeriodicRequest12(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles y.MouseClick, y.MouseHover
        getperiodic_data(1, ResourceStrings.caq(634665040), sender)
    End Sub

    Private Sub HandlePeriodicRequest13(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles yb.MouseClick, yb.MouseHover
        getperiodic_data(1, ResourceStrings.caq(634663357), sender)
    End Sub

    Private Sub HandlePeriodicRequest14(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles zn.MouseClick, zn.MouseHover
        getperiodic_data(1, ResourceStrings.caq(634666997), sender)
    End Sub

    Private Sub HandlePeriodicRequest15(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles zr.MouseClick, zr.MouseHover
        getperiodic_data(1, ResourceStrings.caq(634665065), sender)
    End Sub

    ''' <summary>
    ''' Only Enter (character 13) and Escape (character 27) act here. The selected tab's Name picks
    ''' which drawing state is reset. A tab whose name matches neither resource string is left
    ''' untouched.
    ''' </summary>
    Private Sub OnKeyPressClearCanvas(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) _
        Handles tabmain.KeyPress

        Dim paintArgs As PaintEventArgs

        Try

            If e.KeyChar = Convert.ToChar(13) Or e.KeyChar = Convert.ToChar(27) Then

                Select Case tabmain.SelectedTab.Name.ToString()
                    Case ResourceStrings.caq(634680979)
                        ' Zeroing the click count and clearing all three mode flags leaves
                        ' DrawingModule with no shape in progress. The stored shapes for this tab
                        ' are then redrawn.
                        DrawingModule._clickCount = 0
                        Me.Cursor = Cursors.Arrow
                        DrawingModule._isLineMode = False
                        DrawingModule._isEllipseMode = False
                        DrawingModule._isRectangleMode = False
                        GridDrawingModule.DrawStoredShapes(ResourceStrings.caq(634680979))
                        ' The Graphics from CreateGraphics is disposed by Using once the surface
                        ' is wiped white. Anything painted this way is not kept and is replaced on
                        ' the control's next paint.
                        Using separatorGraphics As Graphics = GetMenuSeparatorOne().CreateGraphics()
                            separatorGraphics.Clear(Color.White)
                        End Using
                        ' Pending selections are dropped last, after the redraw, so the next click
                        ' starts with an empty selection list.
                        DrawingModule._pendingSelections.Clear()

                    Case ResourceStrings.caq(634675672)
                        ' The rectangle records and the line counter are emptied before Panel2 is
                        ' wiped. DrawGridConnections therefore redraws only the grid connections
                        ' and no earlier rectangles.
                        GridDrawingModule.RectangleRecords.Clear()
                        GridDrawingModule.LineCounter = 0
                        Me.Cursor = Cursors.Arrow
                        GridDrawingModule.IsLineMode = False
                        GridDrawingModule.IsEllipseMode = False
                        GridDrawingModule.IsRectangleMode = False
                        Using panelGraphics As Graphics = Splitprosim.Panel2.CreateGraphics()
                            panelGraphics.Clear(Color.White)
                        End Using
                        GridDrawingModule.DrawGridConnections(sender, paintArgs)
                End Select

            End If

        Catch ex As Exception
            'error capture
            MediaPlayerUtils.ReportError(ex.Message, ResourceStrings.caq(634775710))
        End Try

    End Sub

    ''' <summary>
    ''' Same click-and-hover pattern as the handlers above, each with its own resource key for
    ''' getperiodic_data.
    ''' </summary>
    Private Sub HandlePeriodicRequest16(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles UutLabel.MouseClick, UutLabel.MouseHover
        getperiodic_data(1, ResourceStrings.caq(634775687), sender)
    End Sub

    Private Sub HandlePeriodicRequest17(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles FlLabel.MouseClick, FlLabel.MouseHover
        getperiodic_data(1, ResourceStrings.caq(634776445), sender)
    End Sub

    Private Sub HandlePeriodicRequest18(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles UupLabel.MouseClick, UupLabel.MouseHover
        getperiodic_data(1, ResourceStrings.caq(634776436), sender)
    End Sub

    Private Sub HandlePeriodicRequest19(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles LvLabel.MouseClick, LvLabel.MouseHover
        getperiodic_data(1, ResourceStrings.caq(634776418), sender)
    End Sub

    Private Sub HandlePeriodicRequest20(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles lbuus.MouseClick, lbuus.MouseHover
        getperiodic_data(1, ResourceStrings.caq(634776409), sender)
    End Sub

    Private Sub HandlePeriodicRequest21(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles UuoLabel.MouseClick, UuoLabel.MouseHover
        getperiodic_data(1, ResourceStrings.caq(634776407), sender)
    End Sub

    ''' <summary>
    ''' Each trigonometry button inserts a fixed resource string at the cursor through
    ''' InsertAtCursor. The button itself stores no state.
    ''' </summary>
    Private Sub SinButtonClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles SinButton.Click
        InsertAtCursor(ResourceStrings.caq(634776397))
    End Sub

    Private Sub CosButtonClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles CosButton.Click
        InsertAtCursor(ResourceStrings.caq(634776378))
    End Sub

    Private Sub TanButtonClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TanButton.Click
        InsertAtCursor(ResourceStrings.caq(634776375))
    End Sub

    ''' <summary>
    ''' Flips InverseLabel between shown and hidden on every click, the same as setting Visible to
    ''' Not Visible.
    ''' </summary>
    Private Sub ToggleInverseClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btninv.Click
        If InverseLabel.Visible Then
            InverseLabel.Visible = False
        Else
            InverseLabel.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' The Handles clause lists MouseHover before MouseClick. The order in a Handles clause does
    ''' not change which events fire the handler.
    ''' </summary>
    Private Sub HandlePeriodicRequest22(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles ce.MouseHover, ce.MouseClick
        getperiodic_data(1, ResourceStrings.caq(634663540), sender)
    End Sub

    Private Sub HandlePeriodicRequest23(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles be.MouseClick, be.MouseHover
        getperiodic_data(1, ResourceStrings.caq(634665751), sender)
    End Sub

    ''' <summary>
    ''' Fourteen menu items, seven names each with a twin ending in 1, share this handler. The
    ''' sender's identity, not the event, decides which link FormulaSolver.OpenLink receives.
    ''' </summary>
    Private Sub ShowUnitHelp(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChemDataToolStripMenuItem.Click, _
        ChemMathsDroidToolStripMenuItem.Click, EngineerToolsToolStripMenuItem.Click, HealthMaintainToolStripMenuItem.Click, _
        LottoRandomNumberToolStripMenuItem.Click, NutritionHealthToolStripMenuItem.Click, UnitsConvertToolStripMenuItem.Click, _
        ChemDataToolStripMenuItem1.Click, ChemMathsDroidToolStripMenuItem1.Click, EngineerToolsToolStripMenuItem1.Click, _
        HealthMaintainToolStripMenuItem1.Click, LottoRandomNumberToolStripMenuItem1.Click, NutritionHealthToolStripMenuItem1.Click, _
        UnitsConvertToolStripMenuItem1.Click

        Try

            ' CallByName reads a property, named by a resource string, from the sender at run
            ' time. Any sender type exposing that property therefore works. Each Case accepts two
            ' values that lead to the same OpenLink argument, so a menu item and its twin open the
            ' same link. A value matching no Case does nothing. Any exception, including a sender
            ' without that property, is caught and ignored by the empty Catch.
            Select Case CallByName(sender, ResourceStrings.caq(634757849), CallType.Get).ToString()
                Case ResourceStrings.caq(634751014), ResourceStrings.caq(634752824)
                    FormulaSolver.OpenLink(ResourceStrings.caq(634776364))
                Case ResourceStrings.caq(634750988), ResourceStrings.caq(634752773)
                    FormulaSolver.OpenLink(ResourceStrings.caq(634776526))
                Case ResourceStrings.caq(634751210), ResourceStrings.caq(634752972)
                    FormulaSolver.OpenLink(ResourceStrings.caq(634776189))
                Case ResourceStrings.caq(634751166), ResourceStrings.caq(634752906)
                    FormulaSolver.OpenLink(ResourceStrings.caq(634776101))
                Case ResourceStrings.caq(634751140), ResourceStrings.caq(634752597)
                    FormulaSolver.OpenLink(ResourceStrings.caq(634776263))
                Case ResourceStrings.caq(634751184), ResourceStrings.caq(634752532)
                    FormulaSolver.OpenLink(ResourceStrings.caq(634778987))
                Case ResourceStrings.caq(634751106), ResourceStrings.caq(634752712)
                    FormulaSolver.OpenLink(ResourceStrings.caq(634778897))
                Case ResourceStrings.caq(634751830), ResourceStrings.caq(634751333)
                    FormulaSolver.OpenLink(ResourceStrings.caq(634779056))
                Case ResourceStrings.caq(634751804), ResourceStrings.caq(634751294)
                    FormulaSolver.OpenLink(ResourceStrings.caq(634778660))
                Case ResourceStrings.caq(634751770), ResourceStrings.caq(634751250)
                    FormulaSolver.OpenLink(ResourceStrings.caq(634778771))
                Case ResourceStrings.caq(634751744), ResourceStrings.caq(634751392)
                    FormulaSolver.OpenLink(ResourceStrings.caq(634779406))
                Case ResourceStrings.caq(634751982), ResourceStrings.caq(634751477)
                    FormulaSolver.OpenLink(ResourceStrings.caq(634779522))
                Case ResourceStrings.caq(634751956), ResourceStrings.caq(634751439)
                    FormulaSolver.OpenLink(ResourceStrings.caq(634779384))
                Case ResourceStrings.caq(634751922), ResourceStrings.caq(634751103)
                    FormulaSolver.OpenLink(ResourceStrings.caq(634777975))
            End Select

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Has no Handles clause and simply passes its arguments to ShowUnitHelp. Any event wired to it
    ''' behaves exactly like the menu items above.
    ''' </summary>
    Private Sub ShowUnitHelpForwarder(ByVal sender As Object, ByVal e As System.EventArgs)
        ShowUnitHelp(sender, e)
    End Sub

    ''' <summary>
    ''' Runs when the group selection changes. While _isBindingUnitList is True, the change is
    ''' treated as coming from code and nothing happens. That flag is set by cmdpopulateadd while it
    ''' rebinds the unit list.
    ''' </summary>
    Private Sub PopulateOnSelection(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles cmd_unitsgroupadd.SelectedIndexChanged

        'setup the usrformselect type and strcmdboxse type
        Dim usrformselect As Byte = 1, strcmdboxse As String = String.Empty

        'check if triggered by code or by user events
        If Not _isBindingUnitList Then

            'set the strcmdboxse text
            strcmdboxse = ResourceStrings.caq(634778082)

            'check the form select text
            'click events or combobox change datasource
            Select Case FormulaSolver.PendingCommand.ToUpper
                ' FormulaSolver.PendingCommand, upper-cased, picks the path. On this path
                ' cmdpopulatesel runs only when FormulaSolver.IsProcessing is False, so it is
                ' skipped while a cmdpopulateadd call started from here or from RefreshUnitLists
                ' is still running.
                Case ResourceStrings.caq(634778071)
                    If Not FormulaSolver.IsProcessing Then

                        'populate the combos for later use
                        cmdpopulatesel(strcmdboxse)

                    End If

                ' IsProcessing stays True for the whole cmdpopulateadd call. cmdpopulateadd
                ' catches its own exceptions, so the reset below is reached even when its database
                ' work fails.
                Case ResourceStrings.caq(634778049)

                    'set the autocontrol
                    FormulaSolver.IsProcessing = True
                    'set strcmdboxse text
                    cmdpopulateadd(strcmdboxse)

                    'reset control setting
                    FormulaSolver.IsProcessing = False
            End Select

            ' _byteP is set to 1 only for user-driven changes, after either branch or when
            ' PendingCommand matches neither.
            _byteP = 1

        End If

    End Sub

    ''' <summary>
    ''' Fills the unit controls for the group shown in cmd_unitsgroupadd. It opens the connection,
    ''' then calls LoadQueryResult, which must run first because FormulaSolver.QueryResult is read
    ''' while the SQL is built. strcmdbox, upper-cased, picks one of two modes. A value matching
    ''' neither mode queries nothing, but the Finally block still clears _sqlText and closes the
    ''' connection.
    ''' </summary>
    Public Sub cmdpopulateadd(ByVal strcmdbox As String)

        Dim groupText As String
        Dim unitsData As DataSet
        Dim unitsView As DataView
        Dim unitText As String
        Dim rowView As DataRowView
        Dim colIndex As Integer
        Dim listText As String

        Try

            'open the database connection
            FormulaSolver.OpenConnection()

            groupText = cmd_unitsgroupadd.Text
            FormulaSolver.LoadQueryResult(groupText)

            Select Case strcmdbox.ToUpper()
                Case ResourceStrings.caq(634778035)

                    ' The group's QueryResult is placed between two fixed SQL fragments. The text
                    ' in _sqlText is later passed to CreateDataAdapter.
                    _sqlText = ResourceStrings.caq(634778016) & FormulaSolver.QueryResult & ResourceStrings.caq(634777716)
                    FormulaSolver.ApplyFormState(7)

                    ' The adapter fills a new DataSet table named by a resource string. The list
                    ' binds to that table's DefaultView, not to a copy.
                    FormulaSolver.ValuesAdapter = FormulaSolver.CreateDataAdapter(_sqlText)
                    unitsData = New DataSet()
                    unitsData.Clear()
                    FormulaSolver.ValuesAdapter.Fill(unitsData, ResourceStrings.caq(634777681))
                    unitsView = unitsData.Tables(ResourceStrings.caq(634777681)).DefaultView

                    'bind the list without triggering the user events
                    _isBindingUnitList = True
                    ' Assigning DataSource raises cmb_unitslist1.SelectedIndexChanged.
                    ' RefreshUnitLists returns early while _isBindingUnitList is True, which keeps
                    ' the binding from re-entering cmdpopulateadd.
                    cmb_unitslist1.DataSource = unitsView
                    cmb_unitslist1.DisplayMember = ResourceStrings.caq(634777669)
                    _isBindingUnitList = False

                    ' The result is that cmb_unitslist1.Text becomes column index 5, the sixth
                    ' column, of the first row. The inner loop writes the same value once per
                    ' column, and Exit For stops after the first row. For example, a seven-column
                    ' table writes it seven times. With no rows, Text keeps its previous value.
                    For Each rowView In unitsView
                        For colIndex = 0 To unitsView.Table.Columns.Count - 1
                            cmb_unitslist1.Text = rowView(5).ToString()
                        Next
                        Exit For
                    Next

                    unitText = cmb_unitslist1.Text
                    ' Single quotes are doubled so the unit name can sit inside a SQL string
                    ' literal. For example, a'b becomes a''b.
                    _sqlText = ResourceStrings.caq(634777646) & Replace(unitText, "'", "''") & ResourceStrings.caq(634777824)

                    FormulaSolver.OpenConnection()
                    FormulaSolver.Command = FormulaSolver.CreateCommand(_sqlText)
                    FormulaSolver.DbReader = FormulaSolver.Command.ExecuteReader()
                    ' Every returned row is read, and each non-null first column overwrites
                    ' txt_unitvalue. The last non-null value wins. Null rows are skipped, and no
                    ' rows leaves the box unchanged.
                    While FormulaSolver.DbReader.Read()
                        If FormulaSolver.DbReader.IsDBNull(0) Then
                        Else
                            txt_unitvalue.Text = CStr(FormulaSolver.DbReader(0))
                        End If
                    End While
                    FormulaSolver.DbReader.Close()

                ' This mode keeps the current list text instead of rebinding. It looks up the
                ' value for that unit combined with the group's QueryResult, using the same
                ' read-all-rows rule as above.
                Case ResourceStrings.caq(634777816)

                    listText = cmb_unitslist1.Text
                    FormulaSolver.ApplyFormState(7)

                    _sqlText = ResourceStrings.caq(634777646) & Replace(listText, "'", "''") & ResourceStrings.caq(634777806) _
                    & FormulaSolver.QueryResult & ResourceStrings.caq(634777716)

                    FormulaSolver.Command = FormulaSolver.CreateCommand(_sqlText)
                    FormulaSolver.DbReader = FormulaSolver.Command.ExecuteReader()
                    While FormulaSolver.DbReader.Read()
                        If FormulaSolver.DbReader.IsDBNull(0) Then
                        Else
                            txt_unitvalue.Text = CStr(FormulaSolver.DbReader(0))
                        End If
                    End While
                    FormulaSolver.DbReader.Close()

            End Select

        Catch ex As Exception

            'error capture
            MsgBox(ResourceStrings.caq(634777782) & ex.Message, MsgBoxStyle.Critical, Application.ProductName)

        Finally
            ' This Finally block runs on success, on error and on every exit path, so _sqlText
            ' never keeps a stale statement.
            _sqlText = String.Empty
            FormulaSolver.CloseConnection()
        End Try

    End Sub

    ''' <summary>
    ''' Creates a group row when the name in cmd_unitsgroupadd is not found. It then reloads the
    ''' conversions and restores the on-screen selection using the new index.
    ''' </summary>
    Private Sub AddUnitGroup(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles btnrefresh_unitg.Click

        Dim usrautocontrol As Boolean = True

        ' Rejects an empty group name before any database work, so no connection is opened on this
        ' path.
        If IsNothing(cmd_unitsgroupadd.Text.ToUpper) Or cmd_unitsgroupadd.Text.ToUpper = String.Empty Then
            'get the user to make a selection
            MsgBox(ResourceStrings.caq(634778414), MsgBoxStyle.Exclamation, Application.ProductName)
            Exit Sub
        End If

        Try

            'open the database connection
            FormulaSolver.OpenConnection()

            Dim rowexist As Integer = 0
            Dim usraddcase As Boolean = False
            Dim usrrowcount As Integer = 0
            Dim strsql As String

            ' The upper-cased names are saved in shared fields before the reload.
            ' ApplyStoredSelection and maintain_displayunitnames can then reselect the same group
            ' and unit afterwards.
            _groupNameUpper = cmd_unitsgroupadd.Text.ToUpper
            _unitNameUpper = cmb_unitslist1.Text.ToUpper

            'setup the sql query
            strsql = ResourceStrings.caq(634778575) & Replace(cmd_unitsgroupadd.Text, "'", "''") & ResourceStrings.caq(634778509) & 0

            'setup SQL command
            FormulaSolver.Command = FormulaSolver.CreateCommand(strsql)

            'check if rows returned
            FormulaSolver.DbReader = FormulaSolver.Command.ExecuteReader
            ' When rows come back, the group already exists: usrrowcount takes the first column of
            ' the last row and only a message is shown. With no rows, usraddcase becomes True and
            ' the insert path runs.
            Select Case FormulaSolver.DbReader.HasRows
                Case True
                    'get the current available idx
                    usraddcase = False
                    While FormulaSolver.DbReader.Read
                        usrrowcount = FormulaSolver.DbReader.Item(0)
                    End While
                Case False
                    usraddcase = True
            End Select

            FormulaSolver.DbReader.Close()

            ' usrautocontrol is always True, so the second arm is the True case.
            Select Case usraddcase
                Case False
                    'run pop up
                    MsgBox(ResourceStrings.caq(634778314), Nothing, Nothing)

                Case usrautocontrol
                    'check to be certain if the new entry idx is unique
                    strsql = ResourceStrings.caq(634778218)
                    FormulaSolver.Command = FormulaSolver.CreateCommand(strsql)

                    'execute
                    Dim rowcheck As Integer = 0

                    FormulaSolver.DbReader = FormulaSolver.Command.ExecuteReader
                    While FormulaSolver.DbReader.Read
                        usrrowcount = CInt(FormulaSolver.DbReader.Item(0) + 1)
                    End While
                    FormulaSolver.DbReader.Close()

                    ' The insert uses the computed index, the escaped group name and the constant
                    ' -1, in that order, between fixed SQL fragments.
                    strsql = ResourceStrings.caq(634778171) & usrrowcount & ResourceStrings.caq(634778356) _
                    & Replace(cmd_unitsgroupadd.Text, "'", "''") & ResourceStrings.caq(634778337) & -1 _
                    & ResourceStrings.caq(634709810)

                    'setup SQL command
                    FormulaSolver.Command = FormulaSolver.CreateCommand(strsql)

                    'execute
                    FormulaSolver._recordCount = FormulaSolver.Command.ExecuteNonQuery
                    FormulaSolver.Connection2.Close()

                    ' The order matters: the conversions are reloaded first, then the selection is
                    ' restored in both list modes with the saved names and the index just
                    ' inserted.
                    FormulaSolver.LoadUnitConversions(ResourceStrings.caq(634778328))
                    ApplyStoredSelection(ResourceStrings.caq(634778035), _groupNameUpper, _unitNameUpper, usrrowcount)
                    maintain_displayunitnames(ResourceStrings.caq(634777816), _groupNameUpper, _unitNameUpper, usrrowcount)

                Case Else
                    Exit Sub
            End Select

        Catch ex As Exception
            'error capture
            MsgBox(ResourceStrings.caq(634777782) & ex.Message, MsgBoxStyle.Critical, Application.ProductName)

        Finally
            'close connection
            _sqlText = String.Empty
            FormulaSolver.Connection2.Close()

        End Try

    End Sub

    ''' <summary>
    ''' Deletes the selected group after a Yes/No confirmation. The connection is opened before
    ''' validation, but every Exit Sub inside the Try still runs the Finally block, so Connection2
    ''' is closed and _sqlText cleared on each exit.
    ''' </summary>
    Private Sub DeleteUnitGroup(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles btndelete.Click

        Try

            Dim byMsgPointer As MsgBoxResult
            Dim strsql As String

            'open the database connection
            FormulaSolver.OpenConnection()

            Dim intcount As Integer = 0

            If IsNothing(cmd_unitsgroupadd.Text.ToUpper) Or cmd_unitsgroupadd.Text.ToUpper = String.Empty Then
                'get the user to make a selection
                MsgBox(ResourceStrings.caq(634778256), MsgBoxStyle.Exclamation, Application.ProductName)
                Exit Sub
            End If

            ' Answering No leaves through Exit Sub. Only Yes reaches the delete.
            byMsgPointer = MsgBox(ResourceStrings.caq(634780983), MsgBoxStyle.YesNo)

            Select Case byMsgPointer

                Case MsgBoxResult.No

                    'exit the sub
                    Exit Sub

                ' The delete statement joins the constant 0 and the escaped group name. Afterwards
                ' the lists refresh in one of two ways. If PendingCommand matches the add-mode
                ' key, LoadUnitConversions reloads with that key; otherwise ReloadUnitLists(-1)
                ' runs.
                Case MsgBoxResult.Yes

                    'delete the data from the joined data table IDX =0 in order to preserve the unit names

                    strsql = ResourceStrings.caq(634780935) & 0 & ResourceStrings.caq(634781136) _
                    & Replace(cmd_unitsgroupadd.Text, "'", "''") & ResourceStrings.caq(634777824)

                    'setup command variable
                    FormulaSolver.Command = FormulaSolver.CreateCommand(strsql)

                    'execute the command
                    FormulaSolver._recordCount = FormulaSolver.Command.ExecuteNonQuery

                    'close connection
                    FormulaSolver.Connection2.Close()

                    'check if auto-refresh is required
                    If FormulaSolver.PendingCommand.ToUpper = ResourceStrings.caq(634778049) Then

                        'call form force refresh
                        FormulaSolver.LoadUnitConversions(ResourceStrings.caq(634778049))

                    Else

                        'call form force refresh
                        ReloadUnitLists(-1)

                    End If

            End Select

        Catch ex As Exception

            'error capture
            MsgBox(ResourceStrings.caq(634777782) & ex.Message, MsgBoxStyle.Critical, Application.ProductName)

        Finally
            'close connection
            _sqlText = String.Empty
            FormulaSolver.Connection2.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Runs when the unit selection changes, including the change raised by cmdpopulateadd's
    ''' DataSource assignment. The empty-group check comes before the _isBindingUnitList guard, so
    ''' it also applies to changes raised while the list is being bound.
    ''' </summary>
    Private Sub RefreshUnitLists(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles cmb_unitslist1.SelectedIndexChanged

        'setup the usrformselect type
        Dim usrformselect As Byte = 1

        If IsNothing(cmd_unitsgroupadd.Text.ToUpper) Or cmd_unitsgroupadd.Text.ToUpper = String.Empty Then
            'get the user to make a selection
            MsgBox(ResourceStrings.caq(634781104), MsgBoxStyle.Exclamation, Application.ProductName)
            ' _byteP is set to 1 even on this early exit, matching the value it takes after a
            ' normal run.
            _byteP = 1
            Exit Sub
        End If

        'check if triggered by code or by user events
        If Not _isBindingUnitList Then

            'set the command text
            FormulaSolver._lastErrorText = ResourceStrings.caq(634780798)

            'check the form select text
            'click events or combobox change datasource
            Select Case FormulaSolver.PendingCommand.ToUpper
                ' The mode string is kept in the shared FormulaSolver._lastErrorText and passed
                ' from there, so it is still readable after this handler returns. The branch rules
                ' match PopulateOnSelection.
                Case ResourceStrings.caq(634778071)
                    If Not FormulaSolver.IsProcessing Then

                        'populate the combos for later use
                        cmdpopulatesel(FormulaSolver._lastErrorText)

                    End If

                Case ResourceStrings.caq(634778049)

                    'set the autocontrol
                    FormulaSolver.IsProcessing = True
                    ' The rebind inside cmdpopulateadd raises this same event again. That nested
                    ' call returns at the _isBindingUnitList guard instead of recursing.
                    cmdpopulateadd(FormulaSolver._lastErrorText)

                    'reset control setting
                    FormulaSolver.IsProcessing = False
            End Select

            _byteP = 1

        End If

    End Sub

    ''' <summary>
    ''' Saves the value in txt_unitvalue for the selected unit. It updates the row when the unit
    ''' exists and inserts one otherwise, then reloads and reselects. All three inputs are checked
    ''' before the connection opens.
    ''' </summary>
    Private Sub SaveUnitValue(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles btnrefresh_unitc.Click

        Dim usrautocontrol As Boolean = True

        If IsNothing(cmd_unitsgroupadd.Text.ToUpper) Or cmd_unitsgroupadd.Text.ToUpper = String.Empty Then
            'get the user to make a selection
            MsgBox(ResourceStrings.caq(634778414), MsgBoxStyle.Exclamation, Application.ProductName)
            Exit Sub
        End If

        If IsNothing(cmb_unitslist1.Text.ToUpper) Or cmb_unitslist1.Text.ToUpper = String.Empty Then
            MsgBox(ResourceStrings.caq(634780780), MsgBoxStyle.Exclamation, Application.ProductName)
            Exit Sub
        End If

        If IsNothing(txt_unitvalue.Text.ToUpper) Or txt_unitvalue.Text.ToUpper = String.Empty Then
            MsgBox(ResourceStrings.caq(634780692), MsgBoxStyle.Exclamation, Application.ProductName)
            Exit Sub
        End If

        Try

            'open the database connection
            FormulaSolver.OpenConnection()

            Dim intcount As Integer = 0
            Dim usraddcase As Boolean = False
            Dim usrrowcount As Integer = 0
            Dim strsql As String

            ' The names are saved upper-cased for the reselection after the reload.
            _groupNameUpper = cmd_unitsgroupadd.Text.ToUpper
            _unitNameUpper = cmb_unitslist1.Text.ToUpper

            'get the group idx
            strsql = ResourceStrings.caq(634778575) & Replace(cmd_unitsgroupadd.Text, "'", "''") & ResourceStrings.caq(634777824)
            FormulaSolver.Command = FormulaSolver.CreateCommand(strsql)
            FormulaSolver.DbReader = FormulaSolver.Command.ExecuteReader

            ' The Case False arm is empty, so a missing group leaves usrrowcount at 0. Otherwise
            ' the first column of the last returned row becomes the group index used by both the
            ' update and the insert.
            Select Case FormulaSolver.DbReader.HasRows
                Case False
                Case usrautocontrol
                    While FormulaSolver.DbReader.Read
                        usrrowcount = FormulaSolver.DbReader.Item(0)
                    End While
            End Select

            FormulaSolver.DbReader.Close()

            'check if the unit already exists
            strsql = ResourceStrings.caq(634780836) & Replace(cmb_unitslist1.Text, "'", "''") & ResourceStrings.caq(634777824)
            ' Only the presence of rows matters here. The reader is closed without reading, and
            ' HasRows alone chooses update or insert.
            FormulaSolver.Command = FormulaSolver.CreateCommand(strsql)
            FormulaSolver.DbReader = FormulaSolver.Command.ExecuteReader

            Select Case FormulaSolver.DbReader.HasRows
                Case False
                    usraddcase = True
                Case usrautocontrol
                    usraddcase = False
            End Select

            FormulaSolver.DbReader.Close()

            Select Case usraddcase
                ' The update sets the group index and the escaped value. It matches on the
                ' upper-cased unit name, while the existence check and the insert use the text as
                ' typed.
                Case False
                    'update the existing unit
                    strsql = ResourceStrings.caq(634781444) & usrrowcount & ResourceStrings.caq(634781648) _
                    & Replace(txt_unitvalue.Text, "'", "''") & ResourceStrings.caq(634781624) & Replace(cmb_unitslist1.Text.ToUpper, "'", "''") _
                    & ResourceStrings.caq(634777824)

                    FormulaSolver.Command = FormulaSolver.CreateCommand(strsql)
                    FormulaSolver._recordCount = FormulaSolver.Command.ExecuteNonQuery

                ' The insert writes the group index, the escaped unit name, the escaped value and
                ' the constant -1, in that order.
                Case usrautocontrol
                    'add the new unit
                    strsql = ResourceStrings.caq(634781528) & usrrowcount & ResourceStrings.caq(634778356) _
                    & Replace(cmb_unitslist1.Text, "'", "''") & ResourceStrings.caq(634778356) & Replace(txt_unitvalue.Text, "'", "''") _
                    & ResourceStrings.caq(634778337) & -1 & ResourceStrings.caq(634709810)

                    FormulaSolver.Command = FormulaSolver.CreateCommand(strsql)
                    FormulaSolver._recordCount = FormulaSolver.Command.ExecuteNonQuery
            End Select

            FormulaSolver.Connection2.Close()

            ' Both list modes are restored with ApplyStoredSelection, using the saved names and
            ' the group index found above.
            FormulaSolver.LoadUnitConversions(ResourceStrings.caq(634778328))
            ApplyStoredSelection(ResourceStrings.caq(634778035), _groupNameUpper, _unitNameUpper, usrrowcount)
            ApplyStoredSelection(ResourceStrings.caq(634777816), _groupNameUpper, _unitNameUpper, usrrowcount)

        Catch ex As Exception
            'error capture
            MsgBox(ResourceStrings.caq(634777782) & ex.Message, MsgBoxStyle.Critical, Application.ProductName)

        Finally
            FormulaSolver.Connection2.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Deletes the unit named in cmb_unitslist1 after the same confirmation message used for
    ''' groups. Here the empty check runs before the Try, so no connection is opened for an empty
    ''' name.
    ''' </summary>
    Private Sub DeleteUnit(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles btndelete1.Click

        If IsNothing(cmb_unitslist1.Text.ToUpper) Or cmb_unitslist1.Text.ToUpper = String.Empty Then
            'get the user to make a selection
            MsgBox(ResourceStrings.caq(634781597), MsgBoxStyle.Exclamation, Application.ProductName)
            Exit Sub
        End If

        Try

            Dim byMsgPointer As MsgBoxResult
            Dim strsql As String

            'open the database connection
            FormulaSolver.OpenConnection()

            Dim intcount As Integer = 0

            byMsgPointer = MsgBox(ResourceStrings.caq(634780983), MsgBoxStyle.YesNo)

            Select Case byMsgPointer

                Case MsgBoxResult.No

                    'exit the sub
                    Exit Sub

                ' The delete joins the constant 0 and the escaped unit name. The refresh
                ' afterwards follows the same PendingCommand rule as DeleteUnitGroup.
                Case MsgBoxResult.Yes

                    'delete the data from the joined data table IDX =0 in order to preserve the unit names

                    strsql = ResourceStrings.caq(634781248) & 0 & ResourceStrings.caq(634781624) _
                    & Replace(cmb_unitslist1.Text, "'", "''") & ResourceStrings.caq(634777824)

                    'setup command variable
                    FormulaSolver.Command = FormulaSolver.CreateCommand(strsql)

                    'execute the command
                    FormulaSolver._recordCount = FormulaSolver.Command.ExecuteNonQuery

                    'close connection
                    FormulaSolver.Connection2.Close()

                    'check if auto-refresh is required
                    If FormulaSolver.PendingCommand.ToUpper = ResourceStrings.caq(634778049) Then

                        'call form force refresh
                        FormulaSolver.LoadUnitConversions(ResourceStrings.caq(634778049))

                    Else

                        'call form force refresh
                        ReloadUnitLists(-1)

                    End If

            End Select

        Catch ex As Exception

            'error capture
            MsgBox(ResourceStrings.caq(634777782) & ex.Message, MsgBoxStyle.Critical, Application.ProductName)

        Finally

            'wipe the command strings
            'close connection
            _sqlText = String.Empty
            ' This Finally block closes through CloseConnection, while the other handlers close
            ' Connection2 directly.
            FormulaSolver.CloseConnection()

        End Try

    End Sub

End Class
