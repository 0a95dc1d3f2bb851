' Reacts to grid edits and runs a timed simulation for the form. Rows of grddata are identified by
' a key built from their colname and colunit cells joined with "/". The cell-edit handler uses
' that key to link rows: editing a reference column copies the edited row's key into a free slot
' of the row it names. The tooltip routine finds the row whose name and unit match a control name
' of the form name_unit, and lists that row's limit cells. The start button turns a minute count
' into start and end times held in shared GridDrawingModule fields, then starts the Tprosim timer.
#Region "Imports"

Imports System.Runtime.InteropServices
Imports System.Text
Imports WMPLib

#End Region

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form
    Implements IWMPCdrom

#Region "DECLARATION"



#End Region

#Region "FUNCTIONS"

    ''' <summary>
    ''' Runs after a grddata cell edit is committed and branches on the edited column index. Columns
    ''' 2 to 5 follow one pattern. The edited row's own name/unit key is built, and one of its cells
    ''' names another row's key. The loop finds that row and writes the edited key into its first
    ''' free slot. Errors from any branch are shown through ShowMessage rather than rethrown.
    ''' </summary>
    Private Sub HandleGridCellClick(ByVal e As Object, ByVal z As System.Windows.Forms.DataGridViewCellEventArgs) Handles grddata.CellEndEdit
        Dim cois As Boolean
        Dim foundobject As Control()
        Dim objectname As String
        Dim savearray As ArrayList
        Dim objectvalue As String
        Dim additemname As String
        Dim currentindex As Integer
        Dim additemvalue As String
        Dim getitemvalue As String
        Dim previtemvalue As String
        Dim itemname As String
        Dim itemvalue As String
        Dim sumall As String
        Dim updatetext As String
        Dim pointedcol As String
        Dim coispointtype As ArrayList
        Dim defaultval As String
        Dim diffcolval As String

        ' The sender's Name is read by late binding, so a sender without a Name member throws into
        ' the Catch below.
        objectname = e.Name
        objectvalue = String.Empty
        itemname = String.Empty
        additemvalue = String.Empty
        additemname = String.Empty
        savearray = New ArrayList
        itemvalue = String.Empty
        getitemvalue = String.Empty
        defaultval = String.Empty
        sumall = String.Empty
        updatetext = String.Empty
        previtemvalue = String.Empty
        pointedcol = String.Empty
        coispointtype = New ArrayList
        ' cois records that the target row already holds the link or has just received it. It is
        ' not cleared inside the loops, so after the first link every later matching row only gets
        ' its first slot checked.
        cois = False
        diffcolval = String.Empty
        currentindex = 0
        currentindex = 0
        Try
            With grddata
                Select Case z.ColumnIndex
                    Case 0
                        ' A cleared cell ends the handler with no lookup.
                        If IsNothing(.CurrentCell.Value) Then Exit Sub
                        objectvalue = .CurrentCell.Value.ToString
                        ' With a unit present, value and unit form a key, for example Flow and m3
                        ' give Flow/m3, which is used to search the tab's controls for a grid of
                        ' that name. Without a unit, the choice goes to selectadditem with False
                        ' and an empty diffcolval.
                        If Not IsNothing(.Item(colunit, z.RowIndex).Value) Then
                            itemname = .Item(colunit, z.RowIndex).Value.ToString
                            additemvalue = objectvalue + "/" + itemname
                            foundobject = GridDrawingModule.FindControlsInTab(additemvalue, "System.Windows.Forms.DataGridView")
                        Else
                            selectadditem(z.RowIndex, z.ColumnIndex, False, objectvalue, diffcolval)
                        End If
                    ' Column 1 edits cause no action, as do columns 6 to 11 below.
                    Case 1
                    Case 2
                        ' The edited row's key is name/unit. A Nothing cell joins as empty text,
                        ' so a row with neither value gives just "/".
                        additemname = .Rows(z.RowIndex).Cells(colunit).Value
                        additemvalue = .Rows(z.RowIndex).Cells(colname).Value
                        additemvalue = additemvalue + "/" + additemname
                        ' The edited row's colcatname cell holds the key of the row to link to,
                        ' and the loop scans every row for it.
                        previtemvalue = .Rows(z.RowIndex).Cells(colcatname).Value
                        For currentindex = 0 To .Rows.Count - 1
                            itemvalue = .Rows(currentindex).Cells(colname).Value
                            itemname = .Rows(currentindex).Cells(colunit).Value
                            getitemvalue = itemvalue + "/" + itemname
                            ' Only rows whose own key equals that reference receive the link. With
                            ' duplicate keys, each of them is visited.
                            If previtemvalue = getitemvalue Then

                                defaultval = .Rows(currentindex).Cells(colinputmeth).Value

                                ' A slot holding "Input Destiny" counts as free and is overwritten
                                ' with the edited key. A slot already holding that key counts as
                                ' done. Any other value leaves the slot unchanged and lets the
                                ' second slot be tried.
                                Select Case defaultval
                                    Case "Input Destiny"
                                        .Rows(currentindex).Cells(colinputmeth).Value = additemvalue : cois = True

                                    Case additemvalue : cois = True

                                End Select

                                ' The second slot is tried only when the first neither took nor
                                ' held the key and the cell is editable.
                                If cois = False And Not .Rows(currentindex).Cells(colslider).ReadOnly Then
                                    defaultval = .Rows(currentindex).Cells(colslider).Value
                                    Select Case defaultval
                                        Case "Input Destiny"
                                            .Rows(currentindex).Cells(colslider).Value = additemvalue : cois = True

                                        Case additemvalue : cois = True
                                    End Select
                                End If
                            End If
                        Next
                    ' Same linking as column 2, but the reference key is read from the edited
                    ' row's collabel cell.
                    Case 3
                        additemname = .Rows(z.RowIndex).Cells(colunit).Value
                        additemvalue = .Rows(z.RowIndex).Cells(colname).Value
                        additemvalue = additemvalue + "/" + additemname
                        previtemvalue = .Rows(z.RowIndex).Cells(collabel).Value
                        For currentindex = 0 To .Rows.Count - 1
                            itemvalue = .Rows(currentindex).Cells(colname).Value
                            itemname = .Rows(currentindex).Cells(colunit).Value
                            getitemvalue = itemvalue + "/" + itemname
                            If previtemvalue = getitemvalue Then

                                defaultval = .Rows(currentindex).Cells(colinputmeth).Value

                                Select Case defaultval
                                    Case "Input Destiny"
                                        .Rows(currentindex).Cells(colinputmeth).Value = additemvalue : cois = True

                                    Case additemvalue : cois = True
                                End Select

                                If cois = False And Not .Rows(currentindex).Cells(colslider).ReadOnly Then

                                    defaultval = .Rows(currentindex).Cells(colslider).Value

                                    Select Case defaultval
                                        Case "Input Destiny"
                                            .Rows(currentindex).Cells(colslider).Value = additemvalue : cois = True

                                        Case additemvalue : cois = True
                                    End Select
                                End If
                            End If
                        Next
                    ' Links the other way: the reference comes from colinputmeth, and the key goes
                    ' into the target's colcatname slot, then its collabel slot.
                    Case 4
                        additemname = .Rows(z.RowIndex).Cells(colunit).Value
                        additemvalue = .Rows(z.RowIndex).Cells(colname).Value
                        additemvalue = additemvalue + "/" + additemname
                        previtemvalue = .Rows(z.RowIndex).Cells(colinputmeth).Value
                        For currentindex = 0 To .Rows.Count - 1
                            itemvalue = .Rows(currentindex).Cells(colname).Value
                            itemname = .Rows(currentindex).Cells(colunit).Value
                            getitemvalue = itemvalue + "/" + itemname
                            If previtemvalue = getitemvalue Then

                                defaultval = .Rows(currentindex).Cells(colcatname).Value

                                Select Case defaultval
                                    Case "Input Destiny"
                                        .Rows(currentindex).Cells(colcatname).Value = additemvalue : cois = True

                                    Case additemvalue : cois = True
                                End Select

                                If cois = False And Not .Rows(currentindex).Cells(collabel).ReadOnly Then

                                    defaultval = .Rows(currentindex).Cells(collabel).Value

                                    Select Case defaultval
                                        Case "Input Destiny"
                                            .Rows(currentindex).Cells(collabel).Value = additemvalue : cois = True

                                        Case additemvalue : cois = True
                                    End Select
                                End If
                            End If
                        Next
                    ' Same as column 4, with the reference taken from colslider.
                    Case 5
                        additemname = .Rows(z.RowIndex).Cells(colunit).Value
                        additemvalue = .Rows(z.RowIndex).Cells(colname).Value
                        additemvalue = additemvalue + "/" + additemname
                        previtemvalue = .Rows(z.RowIndex).Cells(colslider).Value
                        For currentindex = 0 To .Rows.Count - 1
                            itemvalue = .Rows(currentindex).Cells(colname).Value
                            itemname = .Rows(currentindex).Cells(colunit).Value
                            getitemvalue = itemvalue + "/" + itemname
                            If previtemvalue = getitemvalue Then

                                defaultval = .Rows(currentindex).Cells(colcatname).Value

                                Select Case defaultval
                                    Case "Input Destiny"
                                        .Rows(currentindex).Cells(colcatname).Value = additemvalue : cois = True

                                    Case additemvalue : cois = True
                                End Select

                                If cois = False And Not .Rows(currentindex).Cells(collabel).ReadOnly Then

                                    defaultval = .Rows(currentindex).Cells(collabel).Value

                                    Select Case defaultval
                                        Case "Input Destiny"
                                            .Rows(currentindex).Cells(collabel).Value = additemvalue : cois = True

                                        Case additemvalue : cois = True
                                    End Select
                                End If
                            End If
                        Next
                    Case 6
                    Case 7
                    Case 8
                    Case 9
                    Case 10
                    Case 11
                End Select

            End With
        Catch ex As Exception
            MediaPlayerUtils.ShowMessage(ex.Message, "Grid Edit Error")
        End Try
    End Sub

    Private Sub HandlePaint(ByVal e As Object, ByVal z As System.Windows.Forms.PaintEventArgs)

    End Sub

    ''' <summary>
    ''' Shows a balloon tooltip over the control named by the sender, listing values from the grid
    ''' row that matches the name. The name must have the form name_unit, and the two parts are
    ''' compared with the row's colname and colunit ignoring case.
    ''' </summary>
    Private Sub ShowRowTooltip(ByVal e As Object, ByVal z As System.EventArgs)
        ' Static keeps a single ToolTip alive across calls, so its settings and earlier SetToolTip
        ' entries persist between events.
        Static showtool As New ToolTip
        Dim looptp As Integer
        Dim thisacontrol As Control()
        Dim strtext As String = String.Empty
        Dim blsSplit As String()
        Dim tempText As String = String.Empty : Dim indexrow As Integer = 0

        Try
            ' Controls carrying the sender's name are looked up, filtered by a type name taken
            ' from ResourceStrings.
            thisacontrol = GridDrawingModule.FindControlsInTab(e.Name, ResourceStrings.GetString(634675672))
            With grddata
                ' A name without an underscore leaves blsSplit with one element. Reading
                ' blsSplit(1) then throws once a row with both cells set is reached.
                blsSplit = e.Name.ToString.Split(New Char() {"_"c})
                For looptp = 0 To .Rows.Count - 1
                    If Not IsNothing(.Rows(looptp).Cells(colname).Value) And Not IsNothing(.Rows(looptp).Cells(colunit).Value) Then
                        If .Rows(looptp).Cells(colname).Value.ToString.ToLower = blsSplit(0).ToLower _
                        And .Rows(looptp).Cells(colunit).Value.ToString.ToLower = blsSplit(1).ToLower Then

                            ' The text restarts with = here, so if several rows match, the tooltip
                            ' shows only the last one.
                            strtext = "Name _" & .Rows(looptp).Cells(colupslimit).Value & vbNewLine

                            strtext += "Over Horizon _" & .Rows(looptp).Cells(coldownslimit).Value & vbNewLine

                            ' Limit is the sum of the two cells, for example 80 and 15 give 95. An
                            ' empty cell shows as empty text and counts 0; a non-numeric one makes CDbl throw.
                            strtext += "Limit _" + CStr(CDbl(.Rows(looptp).Cells(colupslimit).Value) + CDbl(.Rows(looptp).Cells(coldownslimit).Value)) & vbNewLine

                            strtext += "IP _" & .Rows(looptp).Cells(coldontfind).Value & vbNewLine

                            strtext += "Under Horizon _" & .Rows(looptp).Cells(colstarvation).Value & vbNewLine

                            ' The second limit sums the coldontfind and colstarvation cells by the
                            ' same rule.
                            strtext += "Limit _" + CStr(CDbl(.Rows(looptp).Cells(coldontfind).Value) + CDbl(.Rows(looptp).Cells(colstarvation).Value)) & vbNewLine

                            strtext += "Value _" & .Rows(looptp).Cells(colchlrec).Value & vbNewLine

                            strtext += "IC _" & .Rows(looptp).Cells(coltimeblock).Value

                        End If
                    End If
                Next

            End With

            ' One ToolTip is reused across calls. If no control carried the name,
            ' thisacontrol(0) throws before any text is shown.
            With showtool
                ' ShowAlways lets the tip appear even when the form is not the active window.
                .ShowAlways = True
                .ToolTipTitle = "Variable : " & e.Name
                .IsBalloon = True
                .UseAnimation = True
                .UseFading = True
                ' The tip attaches to the first control found, under a title naming the sender.
                .SetToolTip(thisacontrol(0), strtext)
            End With

        Catch ex As Exception
            MediaPlayerUtils.ShowMessage(ex.Message, "Tooltip Error")
        End Try
    End Sub

    ''' <summary>
    ''' Starts the simulation. The toolbar text is read as a run length in minutes, and start, end
    ''' and elapsed values are stored in GridDrawingModule fields before Tprosim is started.
    ''' </summary>
    Public Sub btnstartgo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStartGo.Click
        Dim i As Integer = 0
        Dim busTemp As String = String.Empty
        Dim j As Integer = 0

        Try
            ' Non-numeric text stops here with a message and leaves every shared field untouched.
            If Not IsNumeric(toolStripTextBox1ProcessTime.Text.ToString) Then
                MsgBox("Numeric type value required in timer setting for simulation", MsgBoxStyle.Information)
                Exit Sub
            End If

            ' Run length in seconds, for example 90 minutes gives 5400.
            GridDrawingModule.ElapsedSeconds = CDbl(toolStripTextBox1ProcessTime.Text.ToString) * 60
            ' Hours in the run, rounded by CInt to the even number on halves. 30 minutes gives 0.5
            ' and so 0, 31 gives 1, and 90 gives 1.5 and so 2.
            GridDrawingModule.SelectedRowIndex = CInt(CDbl(toolStripTextBox1ProcessTime.Text.ToString) / 60)
            GridDrawingModule.SelectedColumnIndex = DateAndTime.Minute(TimeOfDay)

            ' Runs of up to 30 minutes, by the rounding above, add the duration to the current
            ' minute and carry at most one hour. At 10:50 with 20 minutes, 70 becomes 11:10, and
            ' exactly 60 becomes the next hour with minute 0.
            If GridDrawingModule.SelectedRowIndex < 1 Then
                GridDrawingModule.ZoomFactor = DateAndTime.Minute(TimeOfDay) + CDbl(toolStripTextBox1ProcessTime.Text.ToString)
                GridDrawingModule.ScrollOffset = DateAndTime.Hour(TimeOfDay)
                If GridDrawingModule.ZoomFactor > 60 Then
                    GridDrawingModule.ScrollOffset = DateAndTime.Hour(TimeOfDay) + 1
                    GridDrawingModule.ZoomFactor = GridDrawingModule.ZoomFactor - 60
                ElseIf GridDrawingModule.ZoomFactor = 60 Then
                    GridDrawingModule.ScrollOffset = DateAndTime.Hour(TimeOfDay) + 1
                    GridDrawingModule.ZoomFactor = 0
                End If
            Else
                ' Longer runs also carry the minutes past 60 into the hour. At 10:45 with 90
                ' minutes the end time is 12:15.
                GridDrawingModule.ScrollOffset = DateAndTime.Hour(TimeOfDay) + Int((DateAndTime.Minute(TimeOfDay) + CDbl(toolStripTextBox1ProcessTime.Text.ToString)) / 60)
                GridDrawingModule.ZoomFactor = (DateAndTime.Minute(TimeOfDay) + CDbl(toolStripTextBox1ProcessTime.Text.ToString)) Mod 60
            End If
            ' GridDepth keeps the current second, which is also the seconds part of the end time
            ' shown.
            GridDrawingModule.GridDepth = DateAndTime.Second(TimeOfDay)

            With grddata
                ' A row whose colname contains VIRTUAL, matched case-sensitively, sets
                ' IsSimulationRunning and ends the scan. Nothing here clears the flag, so an
                ' earlier True stays.
                For i = 0 To .Rows.Count - 1
                    If Not IsNothing(.Rows(i).Cells(colname).Value) Then
                        If .Rows(i).Cells(colname).Value.ToString.Contains("VIRTUAL") Then
                            GridDrawingModule.IsSimulationRunning = True : Exit For
                        End If
                    End If
                Next
            End With

            ' PendingRowIndex restarts at 0 for each run.
            GridDrawingModule.PendingRowIndex = 0
            ' ldstarttime shows the start time and lbendtime the planned end as HH:MM:SS.
            ldstarttime.Text = TimeOfDay
            ' The "00" format pads each part to two digits, so 9 shows as 09.
            lbendtime.Text = Format(GridDrawingModule.ScrollOffset, "00") & ":" & Format(GridDrawingModule.ZoomFactor, "00") & ":" & Format(DateAndTime.Second(TimeOfDay), "00")
            ' An interval of 1000 milliseconds makes Tprosim tick once a second.
            Tprosim.Interval = 1000
            Tprosim.Start()

        Catch ex As Exception
            MediaPlayerUtils.ShowMessage(ex.Message, "Simulation Start Error")
        End Try

    End Sub

#End Region

End Class
