' Runs a timed process simulation over the rows of grddata and supplies the form's label editing,
' drawing-mode, printing and font handlers. On each Tprosim tick, OnProsimTick visits every row,
' snapshots it as "column,value" strings through getsaveitemdata and passes that list to the
' routine for the row's type; valve_start reads other rows matched by name pairs and writes
' computed volumes back into the grid. GridDrawingModule.PendingRowIndex is the shared step
' counter: the tick advances it, compares it with ElapsedSeconds to decide whether to stop, and
' valve_start tests it against operation times. ShowTypingBox must run before CommitTypingOnEnter,
' because it stores the name of the label being edited.
Imports System.Runtime.InteropServices
Imports System.Text
Imports WMPLib
Imports Microsoft.VisualBasic.PowerPacks.Printing

Partial Public Class MainForm
    Inherits Form
    Implements IWMPCdrom

    ''' <summary>
    ''' Pointer position inside the dragged control, recorded by editlabel_MouseMove only while no
    ''' button is down and then used as the grab point for the move offsets.
    ''' </summary>
    Private _lastMouseY As Single
    ''' <summary>
    ''' Index of the first tab page to draw on the next printed page; PrintPage sets it when a page
    ''' fills and resets it to 0 after the last tab.
    ''' </summary>
    Private _printPageIndex As Integer
    Private _lastMouseX As Single

#Region "Windowsbuilt-in Functions"


#End Region 'Windowsbuilt-in Functions

    ''
    '' valve function
    ''
    Public Sub valve_start(ByVal avalues As ArrayList, ByVal irow As Integer)

        ' Computes a valve's ordered position as the sum of two values read from other rows,
        ' stores it in this row, and may push it into a linked "subprop" row and split it across
        ' this row's level cells.
        Dim _paintArgs As PaintEventArgs  'place holder for drawing that is done
        Dim sr() As String  'split string
        Dim data As DataGridView

        Dim _largestupvolume, _deadbandpercent, _position As Double

        _largestupvolume = 0.0
        _deadbandpercent = 0.0
        _position = 0.0

        Dim ikstart As Double = 0.0
        Dim idpos As Double
        Dim ibreak As Integer
        Dim drawsender As Object
        Dim iupos As Double = 0.0
        idpos = 0.0
        drawsender = Nothing
        Dim values() As String = Nothing
        ibreak = 0
        data = grddata

        ' Element 2 of the row snapshot is split on commas, so values(1) is that cell's text,
        ' expected in the form name_tab.
        values = avalues(2).Split(",")
        ' The lookup runs only when the reference is not typValue and the gridlinkupto cell is
        ' editable; "none" also means no link, leaving _largestupvolume at 0.
        If values(1).ToString.ToLower <> typValue And Not data.Rows(irow).Cells("gridlinkupto").ReadOnly Then
            If values(1).ToString.ToLower <> "none" Then
                ' sr(0) is compared with ncliname and sr(1) with vclicoltabname, both
                ' case-insensitively; for example "Tank_Level" matches a row with "tank" and
                ' "LEVEL".
                sr = values(1).ToString.Split(New [Char]() {"_"c})
                ' The loop never exits early, so when several rows match, the last one wins; with
                ' no match the value stays 0.
                For ibreak = 0 To data.Rows.Count - 1
                    If IsNothing(data.Rows(ibreak).Cells("ncliname").Value) = False And IsNothing(data.Rows(ibreak).Cells("vclicoltabname").Value) = False Then
                        If data.Rows(ibreak).Cells("ncliname").Value.ToString.ToLower = sr(0).ToLower And data.Rows(ibreak).Cells("vclicoltabname").Value.ToString.ToLower = sr(1).ToLower Then
                            ' An empty or non-numeric source cell counts as 0 instead of raising a
                            ' conversion error.
                            If IsNumeric(data.Rows(ibreak).Cells("gridloweriy").Value) Then
                                _largestupvolume = CType(data.Rows(ibreak).Cells("gridloweriy").Value, Double)
                            Else
                                _largestupvolume = 0
                            End If
                        End If
                    End If
                Next
            End If
        End If
        ' Same lookup as above, using snapshot element 3, gated by the gridoperated cell, and
        ' reading gridavglevel into _deadbandpercent.
        values = avalues(3).Split(",")
        If values(1).ToString.ToLower <> typValue And Not data.Rows(irow).Cells("gridoperated").ReadOnly Then
            If values(1).ToString.ToLower <> "none" Then
                sr = values(1).ToString.Split(New [Char]() {"_"c})
                For ibreak = 0 To data.Rows.Count - 1
                    If IsNothing(data.Rows(ibreak).Cells("ncliname").Value) = False And IsNothing(data.Rows(ibreak).Cells("vclicoltabname").Value) = False Then
                        If data.Rows(ibreak).Cells("ncliname").Value.ToString.ToLower = sr(0).ToLower And data.Rows(ibreak).Cells("vclicoltabname").Value.ToString.ToLower = sr(1).ToLower Then
                            If IsNumeric(data.Rows(ibreak).Cells("gridavglevel").Value) Then
                                _deadbandpercent = CType(data.Rows(ibreak).Cells("gridavglevel").Value, Double)
                            Else
                                _deadbandpercent = 0
                            End If
                        End If
                    End If
                Next
            End If
        End If

        'Ordered position
        _position = _deadbandpercent + _largestupvolume
        ' Both inputs are kept on this row so the parts of the sum stay visible in the grid.
        data.Rows(irow).Cells("gridnextvol").Value = _largestupvolume
        data.Rows(irow).Cells("gridcurrentvol").Value = _deadbandpercent
        ' With griddumadata checked and an editable, non-typValue gridlinkvolume, every row named
        ' "subprop" whose vclicoltabname equals that link text is updated.
        If data.Rows(irow).Cells("griddumadata").Value = True AndAlso (data.Rows(irow).Cells("gridlinkvolume").Value.ToString.ToLower <> typValue And Not data.Rows(irow).Cells("gridlinkvolume").ReadOnly) Then
            For ibreak = 0 To data.Rows.Count - 1
                If IsNothing(data.Rows(ibreak).Cells("ncliname").Value) = False And IsNothing(data.Rows(ibreak).Cells("vclicoltabname").Value) = False Then
                    If data.Rows(ibreak).Cells("ncliname").Value.ToString.ToLower = "subprop" And data.Rows(ibreak).Cells("vclicoltabname").Value.ToString.ToLower = data.Rows(irow).Cells("gridlinkvolume").Value.ToString.ToLower Then
                        If IsNumeric(data.Rows(ibreak).Cells("gridfromposition").Value) Then
                            ikstart = CType(data.Rows(ibreak).Cells("gridfromposition").Value, Double)
                        Else
                            ikstart = 0
                        End If
                        If IsNumeric(data.Rows(ibreak).Cells("griddemand").Value) Then
                            idpos = CType(data.Rows(ibreak).Cells("griddemand").Value, Double)
                        Else
                            idpos = 0
                        End If

                        ' iupos is demand as a percentage of fromposition; for example griddemand
                        ' 30 with gridfromposition 60 gives 50.
                        iupos = 100.0 * (idpos / ikstart)

                        If IsNumeric(data.Rows(ibreak).Cells("gridupto").Value) Then
                            idpos = CType(data.Rows(ibreak).Cells("gridupto").Value, Double)
                        Else
                            idpos = 0
                        End If

                        ' The linked demand is overwritten only when gridupto is at least that
                        ' percentage; with gridupto 70 and iupos 50, position 80 and gridupringvol
                        ' 25 give a new griddemand of 20.
                        If idpos >= iupos Then
                            data.Rows(ibreak).Cells("griddemand").Value = _position * (data.Rows(ibreak).Cells("gridupringvol").Value / 100)
                        End If
                    End If
                End If
            Next

        End If

        ' Auto mode splits the position so gridloweriy and gridavglevel add up to it: position 80
        ' with gridupringvol 25 gives 20 and 60. These are the same cells that later rows read in
        ' their lookups, so rows processed later in the same tick see the new values.
        If data.Rows(irow).Cells("gridnmanautomode").Value = True Then
            data.Rows(irow).Cells("gridloweriy").Value = _position * (data.Rows(irow).Cells("gridupringvol").Value / 100)
            data.Rows(irow).Cells("gridavglevel").Value = _position - CDbl(data.Rows(irow).Cells("gridloweriy").Value)
        End If

        ' While the step counter has not passed gridoperationtime times 60 (ticks 0 to 120 for a
        ' time of 2), the split uses gridtoposition instead; it runs after the auto-mode split, so
        ' it replaces it.
        If data.Rows(irow).Cells("griddeadlock").Value = True AndAlso IsNumeric(data.Rows(irow).Cells("gridoperationtime").Value) Then
            If data.Rows(irow).Cells("gridoperationtime").Value * 60 >= GridDrawingModule.PendingRowIndex Then
                data.Rows(irow).Cells("gridloweriy").Value = _position * (data.Rows(irow).Cells("gridtoposition").Value / 100)
                data.Rows(irow).Cells("gridavglevel").Value = _position - CDbl(data.Rows(irow).Cells("gridloweriy").Value)
            End If
        End If

        data = Nothing

        ' Redraws the grid connections after this row's cells have changed.
        GridDrawingModule.DrawGridConnections(drawsender, _paintArgs)  'draw everything
    End Sub


    ''' <summary>
    ''' When bsave is True, arrval is written into the row by fixed index (0 to 30 must exist)
    ''' and an empty list is returned. Otherwise arrval is ignored and one "column,value" string
    ''' per column comes back, with an empty value for Nothing.
    ''' </summary>
    Public Function getsaveitemdata(ByVal irow As Integer, ByVal bsave As Boolean, ByVal arrval As ArrayList) As ArrayList
        Dim icols As Integer
        Dim ResArray As New ArrayList
        icols = 0

        With grddata
            ' The save path maps fixed arrval indices to named columns regardless of the grid's
            ' column order.
            If bsave = True Then
                .Rows(irow).Cells("ncliname").Value = arrval(0)
                .Rows(irow).Cells("vclicoltabname").Value = arrval(1)
                .Rows(irow).Cells("gridicoltabname").Value = arrval(2)
                .Rows(irow).Cells("gridoperated").Value = arrval(3)
                .Rows(irow).Cells("gridnote").Value = arrval(4)
                .Rows(irow).Cells("griddinote").Value = arrval(5)
                .Rows(irow).Cells("gridmantype").Value = arrval(6)
                .Rows(irow).Cells("gridnmanautomode").Value = arrval(7)
                .Rows(irow).Cells("gridnsubgrpnbr").Value = arrval(8)
                .Rows(irow).Cells("griddeadlock").Value = arrval(9)
                .Rows(irow).Cells("gridlinkfromname").Value = arrval(10)
                .Rows(irow).Cells("gridoperationtime").Value = arrval(11)
                .Rows(irow).Cells("griddemandfrom").Value = arrval(12)
                .Rows(irow).Cells("gridlinkvolume").Value = arrval(13)
                .Rows(irow).Cells("gridfromposition").Value = arrval(14)
                .Rows(irow).Cells("gridblowdown").Value = arrval(15)
                .Rows(irow).Cells("gridupto").Value = arrval(16)
                .Rows(irow).Cells("gridupringvol").Value = arrval(17)
                .Rows(irow).Cells("gridpres").Value = arrval(18)
                .Rows(irow).Cells("griddumadata").Value = arrval(19)
                .Rows(irow).Cells("gridloadlvmgt").Value = arrval(20)
                .Rows(irow).Cells("gridrlmincap").Value = arrval(21)
                .Rows(irow).Cells("gridrlmaxcap").Value = arrval(22)
                .Rows(irow).Cells("gridmass").Value = arrval(23)
                .Rows(irow).Cells("gridav").Value = arrval(24)
                .Rows(irow).Cells("gridnextvol").Value = arrval(25)
                .Rows(irow).Cells("gridcurrentvol").Value = arrval(26)
                .Rows(irow).Cells("gridloweriy").Value = arrval(27)
                .Rows(irow).Cells("gridavglevel").Value = arrval(28)
                .Rows(irow).Cells("griddemand").Value = arrval(29)
                .Rows(irow).Cells("gridavgdemand").Value = arrval(30)

            Else

                ' The snapshot follows the grid's column order, so the positional indexes used by
                ' valve_start depend on that order.
                For icols = 0 To .Columns.Count - 1
                    If Not IsNothing(.Rows(irow).Cells(icols).Value) Then
                        ' Only the first comma separates name from value, so a value that contains
                        ' commas splits into extra parts when callers split on commas.
                        ResArray.Add(.Columns(icols).Name.ToString & "," & .Rows(irow).Cells(icols).Value.ToString)
                    Else
                        ResArray.Add(.Columns(icols).Name.ToString & ",")
                    End If
                Next

            End If

        End With

        Return ResArray

    End Function

    Private Sub OnProsimTick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tprosim.Tick
        Dim icount As Integer
        Try
            icount = 0
            ' A step runs only while the counter is below ElapsedSeconds; otherwise execution
            ' falls through to stop the timer.
            If GridDrawingModule.PendingRowIndex < GridDrawingModule.ElapsedSeconds Then
                ' When the clock reaches hour ScrollOffset, minute ZoomFactor and at least second
                ' GridDepth + 1, the timer stops, but the current step still finishes.
                If Minute(TimeOfDay) = GridDrawingModule.ZoomFactor And Second(TimeOfDay) >= GridDrawingModule.GridDepth + 1 And Hour(TimeOfDay) = GridDrawingModule.ScrollOffset Then
                    Tprosim.Stop()
                End If
                With grddata
                    For icount = 0 To .Rows.Count - 1
                        ' Rows with no type, or with typValue, are skipped. The Select compares
                        ' the original text case-sensitively, so "Valve" runs no routine.
                        If IsNothing(.Rows(icount).Cells(colname).Value) = False AndAlso .Rows(icount).Cells(colname).Value.ToString.ToLower <> typValue Then
                            Select Case (.Rows(icount).Cells(colname).Value.ToString)
                                Case "flowmeter"
                                    ' Every branch first rebuilds the shared ResultRows snapshot
                                    ' for this row. Because bsave is False, the ConnectionRecords
                                    ' argument is not used.
                                    GridDrawingModule.ResultRows = getsaveitemdata(icount, False, GridDrawingModule.ConnectionRecords)
                                    flowmeter_start(GridDrawingModule.ResultRows, icount)
                                Case "pump"
                                    GridDrawingModule.ResultRows = getsaveitemdata(icount, False, GridDrawingModule.ConnectionRecords)
                                    pump_start(GridDrawingModule.ResultRows, icount)
                                Case "vessel"
                                    GridDrawingModule.ResultRows = getsaveitemdata(icount, False, GridDrawingModule.ConnectionRecords)
                                    vessel_start(GridDrawingModule.ResultRows, icount)
                                Case "control"
                                    GridDrawingModule.ResultRows = getsaveitemdata(icount, False, GridDrawingModule.ConnectionRecords)
                                    control_start(GridDrawingModule.ResultRows, icount)
                                Case "valve"
                                    GridDrawingModule.ResultRows = getsaveitemdata(icount, False, GridDrawingModule.ConnectionRecords)
                                    valve_start(GridDrawingModule.ResultRows, icount)
                            End Select
                        End If
                    Next
                End With

                ' The file is saved with the counter value of the step just run, before the
                ' counter is incremented.
                If SettingsModule.GetSettings().saveprosimfile = True Then
                    saveprosimfile(SettingsModule.GetSettings().prosimdatfilename.ToString, GridDrawingModule.PendingRowIndex)
                End If
                GridDrawingModule.PendingRowIndex += 1

                ' Shows the counter divided by 60, with no decimals; for example 150 is shown as
                ' "3".
                ComboBoxSelection.Text = FormatNumber(GridDrawingModule.PendingRowIndex / 60, 0)
                ' Leaving here keeps the timer running for the next step.
                Exit Sub
            End If
            Tprosim.Stop()
        Catch ex As Exception

        End Try
    End Sub 'OnProsimTick

    ''' <summary>
    ''' Opens the settings form modally, which blocks the form until it closes.
    ''' </summary>
    Public Sub btnsettingsgo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSettingsGo.Click
        My.Forms.processsettings.ShowDialog()
    End Sub

    ''' <summary>
    ''' Each drawing-mode handler sets the cross cursor and raises its own flag; none of them clears
    ''' the other mode flags.
    ''' </summary>
    Private Sub EnableProcessLineDrawing(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.Cursor = Cursors.Cross
        GridDrawingModule.IsLineMode = True
    End Sub

    Private Sub EnableProcessRectangleDrawing(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.Cursor = Cursors.Cross
        GridDrawingModule.IsRectangleMode = True
    End Sub


    Private Sub EnableProcessEllipseDrawing(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.Cursor = Cursors.Cross
        GridDrawingModule.IsEllipseMode = True
    End Sub

    '----Printing----------------------------------------------------------------
    Public Sub ToolStripButton1printpreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolStripButton1PrintPreview.Click

        ' Prints a landscape full-window capture of this form to a preview rather than to a
        ' printer.
        printForm1.PrinterSettings.DefaultPageSettings.Landscape = True
        printForm1.PrintAction = System.Drawing.Printing.PrintAction.PrintToPreview
        printForm1.Form = Me
        printForm1.Print(Me, PrintForm.PrintOption.FullWindow)

    End Sub

    Private Sub PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        Dim index As Integer = 0
        Dim bmp As Bitmap
        Dim top As Integer = e.MarginBounds.Top
        ' Resumes at _printPageIndex and stacks tab-page images downward from the top margin.
        For index = _printPageIndex To TabControl1.TabPages.Count - 1

            ' DrawToBitmap renders the tab page at its current size, including pages that are not
            ' selected.
            bmp = New Bitmap(TabControl1.TabPages(index).Width, TabControl1.TabPages(index).Height)
            TabControl1.TabPages(index).DrawToBitmap(bmp, New Rectangle(Point.Empty, bmp.Size))
            e.Graphics.DrawImage(bmp, New Point(e.MarginBounds.X, top))
            top += bmp.Height
            ' Each bitmap is disposed right after drawing, so only one page image is held at a
            ' time.
            bmp.Dispose()
            bmp = Nothing

            ' Before moving to the next tab, the code checks whether it fits below. With margins
            ' from 100 to 1000 and tabs 400 high, tabs 0 and 1 end at 900, and tab 2 starts the
            ' next page. A single tab taller than the page is still drawn in full.
            If (index < TabControl1.TabPages.Count - 1) Then
                If top + TabControl1.TabPages(index + 1).Height > e.MarginBounds.Bottom Then
                    _printPageIndex = index + 1
                    e.HasMorePages = True
                    Return
                End If
            End If

        Next index
        ' Reset so the next print job starts from the first tab.
        _printPageIndex = 0
    End Sub 'PrintPage

    Private Sub EmptyHandlerD(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub


    ''' <summary>
    ''' Lays the text box over the clicked control, moves its text into the box and clears the
    ''' control. The control's Name is stored so the commit can find it again.
    ''' </summary>
    Private Sub ShowTypingBox(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        txttyping.Top = sender.top
        txttyping.Left = sender.Left
        txttyping.Text = sender.Text
        txttyping.Visible = True
        txttyping.ReadOnly = False
        sender.Text = String.Empty
        GridDrawingModule.CurrentPageName = sender.name
    End Sub

    Private Sub BeginDrag(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        _isDragging = True
        ' The start point is kept in screen coordinates, so it does not depend on which control
        ' raised the event.
        _dragStartLocation = sender.PointToScreen(New Point(e.X, e.Y))
    End Sub

    Public Sub editlabel_MouseMove(ByVal sender As Object, _
    ByVal e As System.Windows.Forms.MouseEventArgs)
        ' Mouse coordinates are relative to the control, which moves with the pointer, so the
        ' difference from the grab point stays equal to the pointer's movement.
        If e.Button = MouseButtons.None Then
            _lastMouseX = e.X
            _lastMouseY = e.Y
        Else
            Dim newY As Single = sender.Top + (e.Y - _lastMouseY)
            Dim newX As Single = sender.Left + (e.X - _lastMouseX)
            ' A move that would push any edge outside the client area is dropped on both axes; for
            ' example a move that is in range on X but below the bottom edge on Y does not move
            ' the control.
            If Not (newY < 0 Or newY + sender.Height > Me.ClientSize.Height) Then
                If Not (newX < 0 Or newX + sender.Width > Me.ClientSize.Width) Then
                    sender.Top = newY
                    sender.Left = newX
                End If
            End If
        End If
    End Sub 'editlabel_MouseMove


    Private Sub EndDrag(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Try
            ' Clearing the flag ends the drag begun by BeginDrag.
            _isDragging = False
        Catch _ex As Exception

        End Try
    End Sub

    Private Sub CommitTypingOnEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txttyping.KeyPress
        Dim currentcontrol As Control()
        ' Enter and Escape both commit the typed text. When no label with the stored name is
        ' found on the design panel, the key is ignored and the text box remains open.
        If e.KeyChar = Convert.ToChar(13) Or e.KeyChar = Convert.ToChar(27) Then
            ' The label is found by the name ShowTypingBox stored; the second argument comes from
            ' the resource table.
            currentcontrol = GridDrawingModule.FindControlsInTab(GridDrawingModule.CurrentPageName, ResourceStrings.GetString(634675672))
            If currentcontrol.Length > 0 Then
            ' Only the first match is used, and it must be a Label or the cast fails.
            Dim currentlabel As Label = CType(currentcontrol(0), Label)
            ' Committed text takes the simulation font and text colour from the current settings.
            currentlabel.Font = SettingsModule.GetSettings().fontprosim
            currentlabel.ForeColor = SettingsModule.GetSettings().colourprosimtext
            currentcontrol(0).Text = txttyping.Text
            txttyping.Visible = False
            txttyping.ReadOnly = True
            End If
        End If
    End Sub

    Private Sub EmptyHandlerE(ByVal sender As Object, ByVal e As System.EventArgs) Handles txttyping.MouseEnter
    End Sub

    Private Sub EmptyHandlerF(ByVal sender As Object, ByVal e As System.EventArgs) Handles txttyping.MouseLeave
    End Sub

    Private Sub EmptyHandlerG(ByVal sender As Object, ByVal e As System.EventArgs) Handles txttyping.TextChanged

    End Sub


    ''' <summary>
    ''' Handling DataError stops the grid from showing its default error dialog; e.ThrowException is
    ''' left unchanged.
    ''' </summary>
    Private Sub HandleDataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles grddata.DataError
        Try
        Catch ex As Exception
            MsgBox("The cell on column:" & sender.name.ToString & "contains an error:" & ex.Message)
        End Try
    End Sub 'HandleDataError

    Private Sub ChooseFont(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim fnt As New FontDialog

        fnt.ShowColor = True
        fnt.ShowApply = True
        fnt.ShowEffects = True
        fnt.ShowHelp = True

        ' The chosen font and colour are stored in GridDrawingModule only when OK is pressed.
        If fnt.ShowDialog() = DialogResult.OK Then
            GridDrawingModule.GridFont = fnt.Font
            GridDrawingModule.HighlightColor = fnt.Color
        End If
        ' The dialog is disposed after use because it is created anew on each call.
        fnt.Dispose()

    End Sub

End Class 'MainForm
