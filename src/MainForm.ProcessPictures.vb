' Builds the form's equation buttons and the diagram of picture items. Operator, power and decimal
' buttons insert text at the cursor, and createpiccontrol places a named, numbered PictureBox for
' each item kind on Splitprosim's second panel. Each placed picture is wired to the mouse handlers
' below, which share form-level state. OnPictureMouseDown records the picture's original bounds,
' the press point and which of eight edge handles was hit. OnPictureMouseMove resizes from that
' handle or moves the picture inside its parent's client area, and OnPictureMouseUp clears the
' flags. Moving and resizing need IsSnapEnabled, which is set on MouseDown and cleared on MouseUp.
Imports System.Data.SqlClient
Imports System.Data.DataTable
Imports System.Collections
Imports System.Runtime.InteropServices
Imports System.Drawing
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Drawing.Drawing2D


Partial Public Class MainForm
    Inherits System.Windows.Forms.Form


#Region "Operator menu"


    ''' <summary>
    ''' Maps a menu index to an action: 0 to 3 insert the four arithmetic signs, 5 and 6 insert
    ''' parentheses, 4 runs prom_solve instead of inserting text, and any other index does nothing.
    ''' </summary>
    Public Sub OperatorM_Click(ByVal op_option As Integer)
        Select Case op_option
            Case 0
                InsertAtCursor("+")
            Case 1
                InsertAtCursor("-")
            Case 2
                InsertAtCursor("*")
            Case 3
                InsertAtCursor("/")
            Case 4
                prom_solve()
            Case 5
                InsertAtCursor("(")
            Case 6
                InsertAtCursor(")")
        End Select

    End Sub


    ''' <summary>
    ''' The caption is set before the insertion, so it changes even when InsertAtCursor throws.
    ''' </summary>
    Private Sub OnInfoClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles mprocon.Click
        Label108.Text = "Channel"
        Call InsertAtCursor("^")
    End Sub

#End Region

    ''' <summary>
    ''' Shows the same three controls as OnMouseMenuOpened. The two differ only in their event
    ''' argument type, so one or the other can be attached to a plain event or a mouse event.
    ''' </summary>
    Private Sub OnMenuOpened(ByVal sender As Object, ByVal e As System.EventArgs)

        InfoLabel05.Visible = True
        EquationInput6.Visible = True
        InfoLabel10.Visible = True
    End Sub

    Private Sub OnMouseMenuOpened(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)

        InfoLabel05.Visible = True
        EquationInput6.Visible = True
        InfoLabel10.Visible = True
    End Sub

    Private Sub DecimalPointClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Decimal_Renamed.Click
        ' The inserted text comes from ResourceStrings.caq rather than from a literal.
        InsertAtCursor(ResourceStrings.caq(634706902))
    End Sub

    Private Sub OnAddRowClick(ByVal sender As Object, ByVal e As System.EventArgs)
        grddata.Rows.Add()
    End Sub

    ''' <summary>
    ''' Leaves IsPanelCollapsed False in every case. While it is False, OnPictureMouseMove takes
    ''' none of its resize branches, until OnPictureMouseUp sets it True again after a move.
    ''' </summary>
    Private Sub OnStopClick(ByVal sender As Object, ByVal e As System.EventArgs)
        If IsPanelCollapsed Then
            IsPanelCollapsed = False
        End If
    End Sub


#Region "piccontrol"
    ''' <summary>
    ''' Creates one picture item. When bload is True, snamecreate must hold a kind and a number
    ''' joined by an underscore, such as "valve_4". Otherwise the number is read from the counter
    ''' for that kind. The name goes back through scrltname, the number goes back as text through
    ''' icrltnumber, and the name is added to ChoiceValues.
    ''' </summary>
    Public Sub createpiccontrol(ByRef scrltname As String, ByRef icrltnumber As String, ByVal snamecreate As String, ByVal bload As Boolean)

        Dim picallmotor As New PictureBox 'Creating PictureBox
        Dim tabmotor As New TabControl
        Dim ArrImageFilepic As New ArrayList
        Dim arrtemp() As String
        Dim icountnumber As Integer = 0
        Dim ssname As String = String.Empty
        Dim strquery As String = String.Empty
        Dim itypnamepic As Integer = 0
        Dim imagefile As String = String.Empty
        If bload Then
            ' Only the first two parts are read. With no underscore, arrtemp(1) does not exist and
            ' the call throws, and a non-numeric part throws on the conversion to Integer.
            arrtemp = snamecreate.Split("_"c)
            snamecreate = arrtemp(0)
            icountnumber = arrtemp(1)
        Else
            ' Kinds are matched without regard to case, but the name built below keeps snamecreate
            ' as passed. A kind that is not listed, "valbypass" included, leaves the number at 0
            ' and the image file empty.
            Select Case snamecreate.ToLower
                Case "valve"
                    icountnumber = _nextValveNumber
                    imagefile = "Valve.jpg"
                Case "ejector"
                    icountnumber = PipeCount
                    imagefile = "ejector.jpg"
                Case "control"
                    icountnumber = NodeCount
                    imagefile = "control.jpg"
                Case "valbypass"
                Case "selectc"
                    icountnumber = ValveCount
                    imagefile = "selectjun.jpg"
                Case "schedule"
                    icountnumber = PumpCount
                    imagefile = "scd.jpg"

            End Select
        End If


        ' The picture is chosen by kind a second time so that a loaded item, which skipped the
        ' counter branch above, still gets its image.
        Select Case snamecreate.ToLower
            Case "valve"
                imagefile = "Valve.jpg"
            Case "ejector"
                imagefile = "ejector.jpg"
            Case "control"
                imagefile = "control.jpg"
            Case "selectc"
                imagefile = "selectjun.jpg"
            Case "schedule"
                imagefile = "scd.jpg"

        End Select

        ' Example: kind "ejector" with PipeCount 3 gives the name "ejector_3".
        picallmotor.Name = snamecreate + "_" + icountnumber.ToString 'name of pnl
        picallmotor.BackColor = Color.Blue
        picallmotor.Location = New Point(100, 200) 'Location of Device
        Splitprosim.Panel2.Controls.Add(picallmotor)
        ' Image.FromFile keeps the file open while the image lives. A picture that cannot be
        ' read leaves the blue box without an image and the item is still placed.
        Try
            picallmotor.Image = System.Drawing.Image.FromFile(Application.StartupPath + "\Images\" + imagefile)
        Catch ex As Exception
        End Try
        ' StretchImage scales the picture to the box, so the handle resizes in OnPictureMouseMove
        ' rescale the image as well.
        picallmotor.SizeMode = PictureBoxSizeMode.StretchImage

        ' Every item is wired to the same handlers, which all use one set of form-level drag
        ' fields, so that state always describes the most recently pressed item.
        AddHandler picallmotor.MouseDoubleClick, AddressOf TogglePanel
        AddHandler picallmotor.MouseDown, AddressOf OnPictureMouseDown
        AddHandler picallmotor.DragEnter, AddressOf OnPictureDragEnter
        AddHandler picallmotor.DragDrop, AddressOf OnPictureDragDrop
        AddHandler picallmotor.MouseMove, AddressOf OnPictureMouseMove

        AddHandler picallmotor.MouseUp, AddressOf OnPictureMouseUp
        AddHandler picallmotor.MouseHover, AddressOf ShowRowTooltip
        AddHandler picallmotor.Paint, AddressOf PaintSelectionHandles
        AddHandler picallmotor.MouseLeave, AddressOf ResetCursorOnLeave
        AddHandler picallmotor.MouseClick, AddressOf ShowRowTooltip

        ' DragEnter and DragDrop fire only on controls that have AllowDrop set.
        picallmotor.AllowDrop = True
        ChoiceValues.Add(picallmotor.Name)
        scrltname = picallmotor.Name
        icrltnumber = icountnumber.ToString
        ' The counter moves past the number just used. Loading "valve_4" with _nextValveNumber at 0 leaves
        ' it at 5, and since the counters only grow here, later new valves do not get 4 again.
        Select Case snamecreate.ToLower
            Case "valve"
                _nextValveNumber = Math.Max(_nextValveNumber, icountnumber + 1)
            Case "ejector"
                PipeCount = Math.Max(PipeCount, icountnumber + 1)
            Case "control"
                NodeCount = Math.Max(NodeCount, icountnumber + 1)
            Case "selectc"
                ValveCount = Math.Max(ValveCount, icountnumber + 1)
            Case "schedule"
                PumpCount = Math.Max(PumpCount, icountnumber + 1)
        End Select


    End Sub
#End Region

#Region " Code cho phép kéo thả PictureBox"

    Private Sub OnPictureDragEnter(ByVal sender As Object, ByVal e As DragEventArgs)
        ' Only bitmap data is accepted. KeyState 9 is the left button (1) plus Ctrl (8), so a
        ' Ctrl-drag copies and any other key state moves.
        If e.Data.GetDataPresent(DataFormats.Bitmap) Then
            If e.KeyState = 9 Then
                e.Effect = DragDropEffects.Copy
            Else
                e.Effect = DragDropEffects.Move
            End If
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    ''' <summary>
    ''' sender is late-bound, so the Image assignment is resolved at run time on whatever control
    ''' raised the drop.
    ''' </summary>
    Private Sub OnPictureDragDrop(ByVal sender As Object, ByVal e As DragEventArgs)
        '' Neu nhu keyboard nhan phim CTRL thi pic luc nay se trong trang thai Copy 
        '' Neu nhu thà chuọt bên trong pic có hình thi trong pic dó cung có một hình trungf nhu nó

        ' The dropped bitmap is shown in this picture whether it was copied or moved.
        sender.image() = e.Data.GetData(DataFormats.Bitmap)
    End Sub

    ''' <summary>
    ''' Starts a press by storing the picture's original bounds: GroupIndex and ScanCount hold Top
    ''' and Left, and TileIndex and TileCount hold Height and Width. LastMousePosition holds the
    ''' press point in screen coordinates. OnPictureMouseMove measures every resize from these
    ''' values, not from the picture's changing bounds.
    ''' </summary>
    Private Sub OnPictureMouseDown(ByVal sender As Object, ByVal e As MouseEventArgs)
        _isDragging = True
        _dragStartLocation = sender.PointToScreen(New Point(e.X, e.Y))
        Dim pic As PictureBox = CType(sender, PictureBox)
        GroupIndex = pic.Top
        ScanCount = pic.Left
        Dim ptleftloc As New Point(pic.Left, pic.Top)
        ScanIndex = Me.PointToScreen(ptleftloc).Y
        BatchSize = Me.PointToScreen(ptleftloc).X
        ' IsSnapEnabled marks the button as down. IsStable stays False until the pointer travels
        ' more than 3 pixels from ViewOrigin.
        IsSnapEnabled = True
        IsStable = False
        ViewOrigin = e.Location
        LastMousePosition = sender.PointToScreen(ViewOrigin)
        ' Brings the picture in front of its sibling items so it is drawn over them while it is
        ' dragged.
        CType(sender, PictureBox).BringToFront()

        TileIndex = sender.Height
        TileCount = sender.Width

        ' Tests the handles in a fixed order and sets a flag only for the first hit: top-left
        ' HasPendingPipes, top-centre IsAutoSaveOn, top-right IsTraceOn, middle-right
        ' IsGridVisible, bottom-right IsLegendShown, bottom-centre IsZoomLocked, bottom-left
        ' IsSelectionActive, middle-left IsExportBusy. A press on no handle sets IsValidated,
        ' which shuts out every resize branch and leaves only moving.
        If HitTopLeft(sender, ViewOrigin) Then
            HasPendingPipes = True
        ElseIf HitTopCenter(sender, ViewOrigin) Then
            IsAutoSaveOn = True
        ElseIf HitTopRight(sender, ViewOrigin) Then
            IsTraceOn = True
        ElseIf HitMiddleRight(sender, ViewOrigin) Then
            IsGridVisible = True
        ElseIf HitBottomRight(sender, ViewOrigin) Then
            IsLegendShown = True
        ElseIf HitBottomCenter(sender, ViewOrigin) Then
            IsZoomLocked = True
        ElseIf HitBottomLeft(sender, ViewOrigin) Then
            IsSelectionActive = True
        ElseIf HitMiddleLeft(sender, ViewOrigin) Then
            IsExportBusy = True
        Else
            Me.Cursor = Cursors.Hand
            IsValidated = True ' move
        End If
    End Sub

    ''' <summary>
    ''' Runs both while hovering and while dragging. A resize branch is taken when the pointer is
    ''' over that handle with no press, which only sets the cursor. It is also taken when that
    ''' handle's flag was set at mouse-down, which keeps the resize going after the pointer leaves
    ''' the handle. Every resize branch also needs IsPanelCollapsed True and IsValidated False.
    ''' </summary>
    Private Sub OnPictureMouseMove(ByVal sender As Object, ByVal e As MouseEventArgs)
        Dim PicMouseMovepoint As Point
        Dim txt As PictureBox
        Dim row As Integer
        DragStartPoint = e.Location
        PicMouseMovepoint = sender.PointToScreen(DragStartPoint)
        Dim ccc As Control
        Dim coloumn As Integer

        ' Marks the press as a drag once the pointer leaves a 7-by-7 pixel box around the press
        ' point, so a click with slight jitter does not move the picture.
        If ((DragStartPoint.X < ViewOrigin.X - 3) Or (DragStartPoint.X > ViewOrigin.X + 3) Or (DragStartPoint.Y < ViewOrigin.Y - 3) Or (DragStartPoint.Y > ViewOrigin.Y + 3)) And IsSnapEnabled Then
            IsStable = True
        End If

        txt = CType(sender, PictureBox)

        ccc = txt.Parent
        ' row and coloumn are the parent's client height and width, which bound both moving and
        ' growing.
        row = ccc.ClientRectangle.Height
        coloumn = ccc.ClientRectangle.Width

        DragStartPoint = e.Location
        If ((DragStartPoint.X < ViewOrigin.X - 3) Or (DragStartPoint.X > ViewOrigin.X + 3) Or (DragStartPoint.Y < ViewOrigin.Y - 3) Or (DragStartPoint.Y > ViewOrigin.Y + 3)) And IsSnapEnabled Then
            IsStable = True
        End If
        PicMouseMovepoint = sender.PointToScreen(DragStartPoint)

        ' Resize deltas are taken in screen coordinates from the press point because the picture
        ' moves as Top and Left change. Its own coordinates would shift under the pointer.
        If ((HitTopLeft(sender, DragStartPoint) And Not IsSnapEnabled) Or (HasPendingPipes)) And IsPanelCollapsed And Not IsValidated Then
            Me.Cursor = Cursors.SizeNWSE
            If IsSnapEnabled Then
                UndrawSelRectAndSetFlags(txt)
                Dim diffwidth As Single = PicMouseMovepoint.X - LastMousePosition.X
                Dim diffheight As Single = PicMouseMovepoint.Y - LastMousePosition.Y

                ' The bottom edge stays fixed: Height shrinks by the delta and Top moves by it.
                ' Example: with Top 50 and Height 40, moving the pointer up 70 gives 50-70 below
                ' 0, so Top becomes 0 and Height 90. Moving down 35 would leave a height of 5, so
                ' Height is held at 10 and Top at 80, still ending at 90.
                If (TileIndex - diffheight) < 10 Then

                    txt.Height = 10
                    txt.Top = GroupIndex + TileIndex - 10
                    IsPanelCollapsed = True
                ElseIf GroupIndex + diffheight < 0 Then
                    txt.Top = 0
                    txt.Height = GroupIndex + TileIndex
                Else
                    txt.Height = TileIndex - diffheight
                    txt.Top = GroupIndex + diffheight
                End If


                ' The same rules apply to the width, keeping the right edge fixed while the left
                ' edge follows the pointer and stopping at the parent's left side.
                If (TileCount - diffwidth) < 10 Then
                    txt.Width = 10
                    txt.Left = ScanCount + TileCount - 10
                    IsPanelCollapsed = True
                ElseIf ScanCount + diffwidth < 0 Then
                    txt.Left = 0
                    txt.Width = ScanCount + TileCount
                Else
                    txt.Width = TileCount - diffwidth
                    txt.Left = ScanCount + diffwidth
                End If
            End If
        ElseIf ((HitTopCenter(sender, DragStartPoint) And Not IsSnapEnabled) Or (IsAutoSaveOn)) And IsPanelCollapsed And Not IsValidated Then 'Check chuột nằm trong vùng phía trên
            Me.Cursor = Cursors.SizeNS
            If IsSnapEnabled Then
                UndrawSelRectAndSetFlags(txt)
                ' Only the height changes, by the same top-edge rules as the top-left handle.
                Dim diffheight As Single = PicMouseMovepoint.Y - LastMousePosition.Y

                If (TileIndex - diffheight) < 10 Then

                    txt.Height = 10
                    txt.Top = GroupIndex + TileIndex - 10
                    IsPanelCollapsed = True
                ElseIf GroupIndex + diffheight < 0 Then
                    txt.Height = GroupIndex + TileIndex
                    txt.Top = 0
                Else
                    txt.Height = TileIndex - diffheight
                    txt.Top = GroupIndex + diffheight

                End If


            End If

        ElseIf ((HitTopRight(sender, DragStartPoint) And Not IsSnapEnabled) Or (IsTraceOn)) And IsPanelCollapsed And Not IsValidated Then
            Me.Cursor = Cursors.SizeNESW
            If IsSnapEnabled Then
                UndrawSelRectAndSetFlags(txt)
                Dim diffwidth As Single = PicMouseMovepoint.X - LastMousePosition.X
                Dim diffheight As Single = PicMouseMovepoint.Y - LastMousePosition.Y

                If (TileIndex - diffheight) < 10 Then

                    txt.Height = 10
                    txt.Top = GroupIndex + TileIndex - 10
                    IsPanelCollapsed = True
                ElseIf GroupIndex + diffheight < 0 Then
                    txt.Height = GroupIndex + TileIndex
                    txt.Top = 0
                Else
                    txt.Height = TileIndex - diffheight
                    txt.Top = GroupIndex + diffheight

                End If

                ' The left edge stays put and the width grows by the delta, capped so the right
                ' edge stops at the parent's width. Example: Left 100, Width 50 and parent width
                ' 300 with the pointer moved right 200 gives 350, so Width becomes 200.
                If (TileCount + diffwidth) < 10 Then

                    txt.Width = 10
                    IsPanelCollapsed = True
                ElseIf txt.Left + TileCount + diffwidth > coloumn Then
                    txt.Width = coloumn - ScanCount
                Else
                    txt.Width = TileCount + diffwidth
                End If

            End If
        ElseIf ((HitMiddleRight(sender, DragStartPoint) And Not IsSnapEnabled) Or (IsGridVisible)) And IsPanelCollapsed And Not IsValidated Then 'Check chuột nằm trong vùng bên phải
            Me.Cursor = Cursors.SizeWE
            If IsSnapEnabled Then
                UndrawSelRectAndSetFlags(txt)
                ' Only the width changes, by the same right-edge rules as the top-right handle.
                Dim diffwidth As Single = PicMouseMovepoint.X - LastMousePosition.X

                If (TileCount + diffwidth) < 10 Then

                    txt.Width = 10
                    IsPanelCollapsed = True
                ElseIf txt.Left + TileCount + diffwidth > coloumn Then
                    txt.Width = coloumn - ScanCount
                Else
                    txt.Width = TileCount + diffwidth

                End If

            End If


            ' Resize bottom Right
        ElseIf ((HitBottomRight(sender, DragStartPoint) And Not IsSnapEnabled) Or (IsLegendShown)) And IsPanelCollapsed And Not IsValidated Then
            Me.Cursor = Cursors.SizeNWSE

            If IsSnapEnabled Then
                UndrawSelRectAndSetFlags(txt)
                Dim diffwidth As Single = PicMouseMovepoint.X - LastMousePosition.X
                Dim diffheight As Single = PicMouseMovepoint.Y - LastMousePosition.Y

                If (TileCount + diffwidth) < 10 Then

                    txt.Width = 10
                    IsPanelCollapsed = True
                ElseIf txt.Left + TileCount + diffwidth > coloumn Then
                    txt.Width = coloumn - ScanCount
                Else
                    txt.Width = TileCount + diffwidth

                End If

                ' Height grows by the delta, down to a minimum of 10, and is capped at the
                ' parent's client height minus the original top.
                If (TileIndex + diffheight) < 10 Then
                    txt.Height = 10
                    IsPanelCollapsed = True


                ElseIf txt.Top + TileIndex + diffheight > row Then
                    txt.Height = row - GroupIndex
                Else
                    txt.Height = TileIndex + diffheight
                End If

            End If

        ElseIf ((HitBottomCenter(sender, DragStartPoint) And Not IsSnapEnabled) Or (IsZoomLocked)) And IsPanelCollapsed And Not IsValidated Then

            Me.Cursor = Cursors.SizeNS

            If IsSnapEnabled Then
                UndrawSelRectAndSetFlags(txt)

                ' Only the height changes, by the bottom-edge rules used for the bottom-right
                ' handle.
                Dim diffheight As Single = PicMouseMovepoint.Y - LastMousePosition.Y


                If (TileIndex + diffheight) < 10 Then

                    txt.Height = 10
                    IsPanelCollapsed = True
                ElseIf txt.Top + TileIndex + diffheight > row Then
                    txt.Height = row - GroupIndex
                Else
                    txt.Height = TileIndex + diffheight
                End If


            End If

            ' resize BLB
        ElseIf ((HitBottomLeft(sender, DragStartPoint) And Not IsSnapEnabled) Or (IsSelectionActive)) And IsPanelCollapsed And Not IsValidated Then

            Me.Cursor = Cursors.SizeNESW

            If IsSnapEnabled Then
                UndrawSelRectAndSetFlags(txt)
                Dim diffwidth As Single = PicMouseMovepoint.X - LastMousePosition.X
                Dim diffheight As Single = PicMouseMovepoint.Y - LastMousePosition.Y

                ' Combines the bottom-edge height rules with the left-edge width rules, so the top
                ' and right edges stay where they were.
                If (TileIndex + diffheight) < 10 Then

                    txt.Height = 10
                    IsPanelCollapsed = True
                ElseIf txt.Top + TileIndex + diffheight > row Then
                    txt.Height = row - GroupIndex
                Else
                    txt.Height = TileIndex + diffheight
                End If


                If (TileCount - diffwidth) < 10 Then

                    txt.Width = 10
                    txt.Left = ScanCount + TileCount - 10
                    IsPanelCollapsed = True
                ElseIf ScanCount + diffwidth < 0 Then
                    txt.Left = 0
                    txt.Width = ScanCount + TileCount
                Else
                    txt.Width = TileCount - diffwidth
                    txt.Left = ScanCount + diffwidth
                End If

            End If

            ' resize left
        ElseIf ((HitMiddleLeft(sender, DragStartPoint) And Not IsSnapEnabled) Or (IsExportBusy)) And IsPanelCollapsed And Not IsValidated Then
            Me.Cursor = Cursors.SizeWE

            If IsSnapEnabled Then
                UndrawSelRectAndSetFlags(txt)
                ' Only the width changes, keeping the right edge fixed as for the top-left handle.
                Dim diffwidth As Single = PicMouseMovepoint.X - LastMousePosition.X

                If TileCount - diffwidth < 10 Then

                    txt.Width = 10
                    txt.Left = ScanCount + TileCount - 10
                    IsPanelCollapsed = True

                ElseIf ScanCount + diffwidth < 0 Then
                    txt.Left = 0
                    txt.Width = ScanCount + TileCount
                Else
                    txt.Width = TileCount - diffwidth
                    txt.Left = ScanCount + diffwidth
                End If

            End If

        Else

            ' With no press, the cursor returns to an arrow when the pointer is on no handle.
            If IsSnapEnabled = False Then Me.Cursor = Cursors.Arrow

            ' Moving needs a press past the drag threshold, and the top-centre, top-right and
            ' middle-right flags must be clear. HasPendingNodes tells OnPictureMouseUp that the
            ' picture moved.
            If IsStable And IsSnapEnabled And Not IsAutoSaveOn And Not IsGridVisible And Not IsTraceOn Then

                HasPendingNodes = True
                ' The delta is the pointer's offset from the grab point in the picture's own
                ' coordinates. Because the picture follows the pointer, each event adds only the
                ' distance since the previous one. Example: grab at x 10, pointer now at x 30 and
                ' Left 20 gives Left 40.
                Dim diffX As Single = DragStartPoint.X - ViewOrigin.X
                Dim diffY As Single = DragStartPoint.Y - ViewOrigin.Y

                Dim X As Single = txt.Location.X

                Dim Y As Single = txt.Location.Y

                ' Clamped so the whole picture stays inside the parent: with Left 260, Width 50
                ' and parent width 300, a delta of 20 gives 330, so Left becomes 250.
                If X + diffX < 0 Then ' bên trái
                    txt.Left = 0

                ElseIf X + txt.Width + diffX > coloumn Then ' bên phải

                    txt.Left = coloumn - txt.Width
                Else
                    txt.Left = X + diffX
                End If

                ' The same clamping keeps the top and bottom edges within the parent's client
                ' height.
                If Y + diffY < 0 Then ' bên trên

                    txt.Top = 0

                ElseIf Y + txt.Height + diffY > row Then '  bên dưới

                    txt.Top = row - txt.Height
                Else
                    txt.Top = Y + diffY
                End If


            End If


        End If

    End Sub

    ''' <summary>
    ''' Ends the press. It clears the eight handle flags and move mode, and it clears IsSnapEnabled
    ''' last, so later OnPictureMouseMove calls treat the pointer as hovering again.
    ''' </summary>
    Private Sub OnPictureMouseUp(ByVal sender As Object, ByVal e As MouseEventArgs)
        Dim arrlist As New ArrayList
        Dim arrtemp() As String = Nothing
        Dim stemp As String = String.Empty
        Dim pic As PictureBox
        Dim diffX As Single
        Dim diffY As Single
        Dim picname As String
        Dim X As Single
        Dim Y As Single
        Try
            _isDragging = False
            pic = CType(sender, PictureBox)
            HasPendingPipes = False
            IsAutoSaveOn = False
            IsTraceOn = False
            IsGridVisible = False
            IsLegendShown = False
            IsZoomLocked = False
            IsSelectionActive = False
            IsExportBusy = False
            ' IsPanelCollapsed is set True when IsImportBusy was set, when the press passed the
            ' drag threshold or when the picture moved, which allows the resize branches again.
            If IsImportBusy Then
                IsPanelCollapsed = True
            End If
            IsImportBusy = False
            IsValidated = False
            If IsStable Then
                IsPanelCollapsed = True
            End If
            IsStable = False
            Me.Cursor = Cursors.Arrow
            DragEndPoint = e.Location
            diffX = DragEndPoint.X - ViewOrigin.X
            diffY = DragEndPoint.Y - ViewOrigin.Y
            X = pic.Location.X
            Y = pic.Location.Y
            ' After a move, the picture is invalidated so its Paint handler,
            ' PaintSelectionHandles, draws it again at the new place.
            If HasPendingNodes Then
                IsPanelCollapsed = True
                pic.Invalidate()
            End If
            HasPendingNodes = False
            IsSnapEnabled = False
        Catch ex As Exception
            ' Any failure is passed to ReportError with its message instead of leaving the handler.
            MediaPlayerUtils.ReportError(ex.Message, ResourceStrings.caq(634773125))
        End Try
    End Sub

#End Region

End Class
