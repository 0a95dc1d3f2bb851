''' <summary>
''' Lets labels on a form be moved and resized with the mouse, and draws a border and eight small
''' grab handles when edit mode is on. BeginLabelDrag records the label's starting bounds and which
''' handle, if any, was pressed. MoveOrResizeLabel then either sets the cursor while the pointer
''' hovers, or applies the resize or move for that handle while the button is held. ResetDragState
''' clears the flags on release and triggers a repaint. All of this state lives in public module
''' fields, so only one label gesture can be tracked at a time, and calls must come in down, move,
''' up order; PaintHandles draws or erases the handles from the same flags.
''' </summary>
Module LabelEventHandlers
    ''' <summary>
    ''' MouseDownPoint and CurrentMousePoint are in label client coordinates. AnchorPoint is the
    ''' press point converted to screen coordinates, so resize deltas stay correct while the label
    ''' itself moves.
    ''' </summary>
    Public MouseDownPoint, AnchorPoint, CurrentMousePoint, ReleasePoint As Point
    ''' <summary>
    ''' When False, hovering shows no resize cursors and every handle branch is skipped.
    ''' ToggleEditMode flips this flag, and ResetDragState turns it on after any resize or drag.
    ''' </summary>
    Public IsEditMode As Boolean = False
    Public SavedScale As Single
    ''' <summary>
    ''' StartTop, StartLeft, StartHeight and StartWidth hold the label bounds at press time. Every
    ''' resize branch measures from them rather than from the current bounds, so repeated move
    ''' events don't stack their changes.
    ''' </summary>
    Public StartTop As Integer = 0
    Public StartLeft As Integer = 0
    Public OffsetTop As Integer = 0
    Public OffsetLeft As Integer = 0
    Public StartHeight, StartWidth As Integer
    ''' <summary>
    ''' True between press and release. It decides whether MoveOrResizeLabel only updates the cursor
    ''' or actually changes the label.
    ''' </summary>
    Public IsMouseDown As Boolean
    ''' <summary>
    ''' Set whenever a move or resize changes the label. The release handler uses it to force a
    ''' repaint and then clears it.
    ''' </summary>
    Public HasChanged As Boolean = False
    ''' <summary>
    ''' BeginLabelDrag sets one of these eight handle flags, or IsOverBody. The flag stays set until
    ''' release, so the same handle keeps driving the resize even after the pointer leaves its small
    ''' square.
    ''' </summary>
    Public IsTopLeftHit As Boolean = False
    Public IsTopHit As Boolean = False
    Public IsTopRightHit As Boolean = False
    Public IsRightHit As Boolean = False
    Public IsBottomRightHit As Boolean = False
    Public IsBottomHit As Boolean = False
    Public IsBottomLeftHit As Boolean = False
    Public IsLeftHit As Boolean = False
    ''' <summary>
    ''' Set on the first resize step of a gesture. PaintHandles hides the border while it is True.
    ''' </summary>
    Public IsResizing As Boolean = False
    Public IsOverBody As Boolean = False
    ''' <summary>
    ''' Becomes True once the pointer strays more than 3 pixels from the press point on either axis,
    ''' so a plain click does not move the label.
    ''' </summary>
    Public IsDragMoved As Boolean = False

    ''' <summary>
    ''' Covers the clicked label with the shared txttyping box at the same Top, Left, Width and
    ''' Height, moves the label's text into it, and blanks the label so the text is not drawn twice.
    ''' The label's Top and Left are copied as they are, so the box lines up only when it shares the
    ''' label's container coordinates. The label's Tag is stored in CurrentPageName.
    ''' </summary>
    Public Sub ShowTypingBox(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Dim labelTag As String = sender.Tag
        MainForm.DefInstance.txttyping.Top = sender.Top
        MainForm.DefInstance.txttyping.Left = sender.Left
        MainForm.DefInstance.txttyping.Text = sender.Text
        MainForm.DefInstance.txttyping.Height = sender.Height
        MainForm.DefInstance.txttyping.Width = sender.Width
        MainForm.DefInstance.txttyping.Visible = True
        MainForm.DefInstance.txttyping.ReadOnly = False
        sender.Text = String.Empty
        CurrentPageName = sender.Tag
        MainForm.DefInstance.txttyping.BringToFront()
    End Sub

    ''' <summary>
    ''' Captures the label's bounds and the press point, then classifies the press by testing the
    ''' handles in a fixed order: top-left, top, top-right, right, bottom-right, bottom,
    ''' bottom-left, left. On a small label the squares overlap and the earlier test wins. For a
    ''' label 8 pixels wide, a press at (4,2) lies in the top-left, top and top-right squares and is
    ''' taken as top-left.
    ''' </summary>
    Public Sub BeginLabelDrag(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Dim lbl As Label = CType(sender, Label)
        StartTop = lbl.Top
        StartLeft = lbl.Left
        Dim labelOrigin As Point = New Point(lbl.Left, lbl.Top)
        OffsetTop = sender.PointToScreen(labelOrigin).Y
        OffsetLeft = sender.PointToScreen(labelOrigin).X
        IsMouseDown = True
        IsDragMoved = False
        MouseDownPoint = e.Location
        ' Screen coordinates are needed here because the resize branches later change the label's
        ' Top or Left, which would shift client coordinates under a pointer that hasn't moved.
        AnchorPoint = sender.PointToScreen(MouseDownPoint)
        ' Raises the label above its siblings so it stays visible while dragged over them.
        lbl.BringToFront()
        StartHeight = sender.Height
        StartWidth = sender.Width
        If IsInTopLeftHandle(sender, MouseDownPoint) Then
            IsTopLeftHit = True
        ElseIf IsInTopHandle(sender, MouseDownPoint) Then
            IsTopHit = True
        ElseIf IsInTopRightHandle(sender, MouseDownPoint) Then
            IsTopRightHit = True
        ElseIf IsInRightHandle(sender, MouseDownPoint) Then
            IsRightHit = True
        ElseIf IsInBottomRightHandle(sender, MouseDownPoint) Then
            IsBottomRightHit = True
        ElseIf IsInBottomHandle(sender, MouseDownPoint) Then
            IsBottomHit = True
        ElseIf IsInBottomLeftHandle(sender, MouseDownPoint) Then
            IsBottomLeftHit = True
        ElseIf IsInLeftHandle(sender, MouseDownPoint) Then
            IsLeftHit = True
        Else
            ' No handle was hit, so the press is on the body. IsOverBody then blocks every resize
            ' branch in MoveOrResizeLabel, even in edit mode.
            MainForm.DefInstance.Cursor = Cursors.Hand
            IsOverBody = True
        End If
    End Sub

    ''' <summary>
    ''' With no button held, only picks a cursor: the one for the handle under the pointer in edit
    ''' mode, otherwise the arrow. With the button held, the handle flag recorded on press chooses
    ''' the branch, and the Or part of each condition keeps a resize going after the pointer leaves
    ''' the handle. Resize deltas are screen offsets from AnchorPoint applied to the start bounds,
    ''' while the body move uses the client offset from MouseDownPoint.
    ''' </summary>
    Public Sub MoveOrResizeLabel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        CurrentMousePoint = e.Location
        Dim lbl As Label

        Dim screenPoint As Point = sender.PointToScreen(CurrentMousePoint)
        Dim ctTargetParent As Control = sender.Parent
        Dim ctHeight As Integer = ctTargetParent.ClientRectangle.Height
        Dim ctWidth As Integer = ctTargetParent.ClientRectangle.Width
        ' For a press at (10,10), a move to (14,10) passes the 3-pixel threshold but (13,13) does
        ' not.
        If (CurrentMousePoint.X < MouseDownPoint.X - 3 Or CurrentMousePoint.X > MouseDownPoint.X + 3 Or CurrentMousePoint.Y < MouseDownPoint.Y - 3 Or CurrentMousePoint.Y > MouseDownPoint.Y + 3) And IsMouseDown Then IsDragMoved = True

        lbl = CType(sender, Label)
        ' Edges are clamped against this parent's client area.
        ctTargetParent = lbl.Parent
        ctHeight = ctTargetParent.ClientRectangle.Height
        ctWidth = ctTargetParent.ClientRectangle.Width

        CurrentMousePoint = e.Location
        If (CurrentMousePoint.X < MouseDownPoint.X - 3 Or CurrentMousePoint.X > MouseDownPoint.X + 3 Or CurrentMousePoint.Y < MouseDownPoint.Y - 3 Or CurrentMousePoint.Y > MouseDownPoint.Y + 3) And IsMouseDown Then IsDragMoved = True
        screenPoint = sender.PointToScreen(CurrentMousePoint)

        ' Top-left keeps the label's bottom-right corner fixed: dy and dx are subtracted from the
        ' start height and width and added to the start top and left.
        If (IsInTopLeftHandle(sender, CurrentMousePoint) And Not IsMouseDown Or IsTopLeftHit) And IsEditMode And Not IsOverBody Then       ' if top left corner, resize from top and left
            MainForm.DefInstance.Cursor = Cursors.SizeNWSE
            If IsMouseDown Then
                RequestFocusOnce(lbl)
                Dim dx As Single = screenPoint.X - AnchorPoint.X
                Dim dy As Single = screenPoint.Y - AnchorPoint.Y
                ' Minimum height is 10, and Top is set so the bottom edge stays put. With StartTop
                ' 50, StartHeight 40 and dy 35, 40 - 35 = 5 is too small, so Height becomes 10 and
                ' Top becomes 80, keeping the bottom at 90.
                If StartHeight - dy < 10 Then    ' stop resizing if it's getting too small
                    lbl.Height = 10
                    lbl.Top = StartTop + StartHeight - 10
                    IsEditMode = True
                Else
                    ' Dragging above the parent's top pins Top at 0 and stretches the height to
                    ' the old bottom. StartTop 20, StartHeight 30 and dy -25 give Top 0 and Height
                    ' 50.
                    If StartTop + dy < 0 Then
                        lbl.Top = 0
                        lbl.Height = StartTop + StartHeight
                    Else
                        lbl.Height = StartHeight - dy
                        lbl.Top = StartTop + dy
                    End If
                End If
                ' Same rules horizontally: the width has a floor of 10 with the right edge held,
                ' and the left edge is pinned at 0.
                If StartWidth - dx < 10 Then
                    lbl.Width = 10
                    lbl.Left = StartLeft + StartWidth - 10
                    IsEditMode = True
                Else
                    If StartLeft + dx < 0 Then
                        lbl.Left = 0
                        lbl.Width = StartLeft + StartWidth
                    Else
                        lbl.Width = StartWidth - dx
                        lbl.Left = StartLeft + dx
                    End If
                End If
            End If
        ElseIf (IsInTopHandle(sender, CurrentMousePoint) And Not IsMouseDown Or IsTopHit) And IsEditMode And Not IsOverBody Then       ' if top, resize from top
            ' Top edge only, with the same floor and clamp as the top half of the top-left case.
            MainForm.DefInstance.Cursor = Cursors.SizeNS
            If IsMouseDown Then
                RequestFocusOnce(lbl)
                Dim dy As Single = screenPoint.Y - AnchorPoint.Y
                If StartHeight - dy < 10 Then    ' stop resizing if it's getting too small
                    lbl.Height = 10
                    lbl.Top = StartTop + StartHeight - 10
                    IsEditMode = True
                Else
                    If StartTop + dy < 0 Then
                        lbl.Height = StartTop + StartHeight
                        lbl.Top = 0
                    Else
                        lbl.Height = StartHeight - dy
                        lbl.Top = StartTop + dy
                    End If
                End If
            End If
        ElseIf (IsInTopRightHandle(sender, CurrentMousePoint) And Not IsMouseDown Or IsTopRightHit) And IsEditMode And Not IsOverBody Then       ' if top right corner, resize from top and right
            ' The top edge follows the top-left rules, while the right edge moves with dx and Left
            ' stays put.
            MainForm.DefInstance.Cursor = Cursors.SizeNESW
            If IsMouseDown Then
                RequestFocusOnce(lbl)
                Dim dx As Single = screenPoint.X - AnchorPoint.X
                Dim dy As Single = screenPoint.Y - AnchorPoint.Y
                If StartHeight - dy < 10 Then    ' stop resizing if it's getting too small
                    lbl.Height = 10
                    lbl.Top = StartTop + StartHeight - 10
                    IsEditMode = True
                Else
                    If StartTop + dy < 0 Then
                        lbl.Height = StartTop + StartHeight
                        lbl.Top = 0
                    Else
                        lbl.Height = StartHeight - dy
                        lbl.Top = StartTop + dy
                    End If
                End If
                ' Width has a floor of 10 with Left unchanged. If the new right edge would pass
                ' the parent's client width, the width is cut to reach it exactly: ctWidth 400,
                ' Left 300, StartWidth 80 and dx 40 give 420 > 400, so Width becomes 100.
                If StartWidth + dx < 10 Then
                    lbl.Width = 10
                    IsEditMode = True
                Else
                    If lbl.Left + StartWidth + dx > ctWidth Then
                        lbl.Width = ctWidth - StartLeft
                    Else
                        lbl.Width = StartWidth + dx
                    End If
                End If
            End If
        ElseIf (IsInRightHandle(sender, CurrentMousePoint) And Not IsMouseDown Or IsRightHit) And IsEditMode And Not IsOverBody Then            ' if right, resize only to the right
            ' Right edge only, clamped as in the top-right case.
            MainForm.DefInstance.Cursor = Cursors.SizeWE
            If IsMouseDown Then
                RequestFocusOnce(lbl)
                Dim dx As Single = screenPoint.X - AnchorPoint.X
                If StartWidth + dx < 10 Then
                    lbl.Width = 10
                    IsEditMode = True
                Else
                    If lbl.Left + StartWidth + dx > ctWidth Then
                        lbl.Width = ctWidth - StartLeft
                    Else
                        lbl.Width = StartWidth + dx
                    End If
                End If
            End If
        ElseIf (IsInBottomRightHandle(sender, CurrentMousePoint) And Not IsMouseDown Or IsBottomRightHit) And IsEditMode And Not IsOverBody Then       ' if bottom right corner, resize from right and bottom
            ' Keeps the top-left corner fixed. Width and height grow by dx and dy, each with a
            ' floor of 10 and a cap at the parent's right or bottom edge.
            MainForm.DefInstance.Cursor = Cursors.SizeNWSE
            If IsMouseDown Then
                RequestFocusOnce(lbl)
                Dim dx As Single = screenPoint.X - AnchorPoint.X
                Dim dy As Single = screenPoint.Y - AnchorPoint.Y
                If StartWidth + dx < 10 Then
                    lbl.Width = 10
                    IsEditMode = True
                Else
                    If lbl.Left + StartWidth + dx > ctWidth Then
                        lbl.Width = ctWidth - StartLeft
                    Else
                        lbl.Width = StartWidth + dx
                    End If
                End If
                If StartHeight + dy < 10 Then
                    lbl.Height = 10
                    IsEditMode = True
                Else
                    ' The height cap is ctHeight - StartTop, so the bottom edge meets the parent's
                    ' bottom.
                    If lbl.Top + StartHeight + dy > ctHeight Then
                        lbl.Height = ctHeight - StartTop
                    Else
                        lbl.Height = StartHeight + dy
                    End If
                End If
            End If
        ElseIf (IsInBottomHandle(sender, CurrentMousePoint) And Not IsMouseDown Or IsBottomHit) And IsEditMode And Not IsOverBody Then         ' if bottom, resize from bottom only
            ' Bottom edge only, with the same floor and cap as the bottom-right height.
            MainForm.DefInstance.Cursor = Cursors.SizeNS
            If IsMouseDown Then
                RequestFocusOnce(lbl)
                Dim dy As Single = screenPoint.Y - AnchorPoint.Y
                If StartHeight + dy < 10 Then
                    lbl.Height = 10
                    IsEditMode = True
                Else
                    If lbl.Top + StartHeight + dy > ctHeight Then
                        lbl.Height = ctHeight - StartTop
                    Else
                        lbl.Height = StartHeight + dy
                    End If
                End If
            End If
        ElseIf (IsInBottomLeftHandle(sender, CurrentMousePoint) And Not IsMouseDown Or IsBottomLeftHit) And IsEditMode And Not IsOverBody Then       ' if bottom left corner, resize from left and bottom
            ' Uses the bottom rules for height and the left-edge rules for width, so the top-right
            ' corner stays fixed.
            MainForm.DefInstance.Cursor = Cursors.SizeNESW
            If IsMouseDown Then
                RequestFocusOnce(lbl)
                Dim dx As Single = screenPoint.X - AnchorPoint.X
                Dim dy As Single = screenPoint.Y - AnchorPoint.Y
                If StartHeight + dy < 10 Then
                    lbl.Height = 10
                    IsEditMode = True
                Else
                    If lbl.Top + StartHeight + dy > ctHeight Then
                        lbl.Height = ctHeight - StartTop
                    Else
                        lbl.Height = StartHeight + dy
                    End If
                End If
                If StartWidth - dx < 10 Then
                    lbl.Width = 10
                    lbl.Left = StartLeft + StartWidth - 10
                    IsEditMode = True
                Else
                    If StartLeft + dx < 0 Then
                        lbl.Left = 0
                        lbl.Width = StartLeft + StartWidth
                    Else
                        lbl.Width = StartWidth - dx
                        lbl.Left = StartLeft + dx
                    End If
                End If
            End If
        ElseIf (IsInLeftHandle(sender, CurrentMousePoint) And Not IsMouseDown Or IsLeftHit) And IsEditMode And Not IsOverBody Then       ' if left, resize from left only
            ' Left edge only: the right edge stays fixed, with a floor of 10 and Left pinned at 0.
            MainForm.DefInstance.Cursor = Cursors.SizeWE
            If IsMouseDown Then
                RequestFocusOnce(lbl)
                Dim dx As Single = screenPoint.X - AnchorPoint.X
                If StartWidth - dx < 10 Then
                    lbl.Width = 10
                    lbl.Left = StartLeft + StartWidth - 10
                    IsEditMode = True
                Else
                    If StartLeft + dx < 0 Then
                        lbl.Left = 0
                        lbl.Width = StartLeft + StartWidth
                    Else
                        lbl.Width = StartWidth - dx
                        lbl.Left = StartLeft + dx
                    End If
                End If
            End If
        ElseIf Not IsMouseDown Then
            ' Not pressed, and either edit mode is off or no handle is under the pointer, so the
            ' arrow is restored.
            MainForm.DefInstance.Cursor = Cursors.Arrow
        Else
            ' Reached when pressed on the body, or on a handle while edit mode is off. The label
            ' moves only after the drag threshold, and not when the press set the top, right or
            ' top-right flag.
            If IsDragMoved Then
                If IsMouseDown And Not IsTopHit And Not IsRightHit And Not IsTopRightHit Then  ' if middle, then move
                    HasChanged = True
                    ' The delta is taken in client coordinates. Each move shifts the label under
                    ' the pointer, so the pointer's client position returns toward MouseDownPoint
                    ' and each event applies only the latest step. A press at (10,10) with the
                    ' pointer now at (16,12) moves the label by 6 and 2.
                    Dim dx As Single = CurrentMousePoint.X - MouseDownPoint.X
                    Dim dy As Single = CurrentMousePoint.Y - MouseDownPoint.Y
                    Dim labelX As Single = lbl.Location.X
                    Dim labelY As Single = lbl.Location.Y
                    ' Each axis is clamped so the whole label stays inside the parent's client
                    ' area: Left 0 at the left edge, ctWidth - Width at the right.
                    If labelX + dx < 0 Then
                        lbl.Left = 0
                    ElseIf labelX + lbl.Width + dx > ctWidth Then
                        lbl.Left = ctWidth - lbl.Width
                    Else
                        lbl.Left = labelX + dx
                    End If
                    If labelY + dy < 0 Then
                        lbl.Top = 0
                    ElseIf labelY + lbl.Height + dy > ctHeight Then
                        lbl.Top = ctHeight - lbl.Height
                    Else
                        lbl.Top = labelY + dy
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Called on each resize step. Only the first call in a gesture invalidates the label, so
    ''' PaintHandles repaints once with IsResizing True and hides the border, rather than redrawing
    ''' on every move.
    ''' </summary>
    Public Sub RequestFocusOnce(ByVal sender As Object)
        If Not IsResizing Then
            sender.Invalidate()
        End If
        IsResizing = True
        HasChanged = True
    End Sub

    ''' <summary>
    ''' Each hit test checks a point in label client coordinates against an inclusive 5-pixel band
    ''' matching a square that PaintHandles draws. The sender is late-bound, so Width and Height are
    ''' read at run time from whatever object is passed.
    ''' </summary>
    Public Function IsInTopLeftHandle(ByVal sender As Object, ByVal e As Point) As Boolean
        Dim hit As Boolean = False
        If e.X >= 0 And e.X <= 5 And e.Y >= 0 And e.Y <= 5 Then         ' if top left corner, resize from the top-left
            hit = True
        End If
        Return hit
    End Function

    ''' <summary>
    ''' Middle handles are centred. For Width 100 the top handle spans X 47.5 to 52.5, so integer X
    ''' 48 through 52 hit when Y is 0 to 5.
    ''' </summary>
    Public Function IsInTopHandle(ByVal sender As Object, ByVal e As Point) As Boolean
        Dim hit As Boolean = False
        If e.X >= sender.Width / 2 - 2.5 And e.X <= sender.Width / 2 + 2.5 And e.Y >= 0 And e.Y <= 5 Then         ' if top, resize from the top
            hit = True
        End If
        Return hit
    End Function

    Public Function IsInTopRightHandle(ByVal sender As Object, ByVal e As Point) As Boolean
        Dim hit As Boolean = False
        ' Right-side handles span Width - 5 through Width inclusive.
        If e.X >= sender.Width - 5 And e.X <= sender.Width And e.Y >= 0 And e.Y <= 5 Then
            hit = True
        End If
        Return hit
    End Function

    Public Function IsInRightHandle(ByVal sender As Object, ByVal e As Point) As Boolean
        Dim hit As Boolean = False
        ' Centred vertically the same way the top handle is centred horizontally, using Height / 2
        ' plus or minus 2.5.
        If e.X >= sender.Width - 5 And e.X <= sender.Width And e.Y >= sender.Height / 2 - 2.5 And e.Y <= sender.Height / 2 + 2.5 Then         ' if right, resize from the right
            hit = True
        End If
        Return hit
    End Function

    Public Function IsInBottomRightHandle(ByVal sender As Object, ByVal e As Point) As Boolean
        Dim hit As Boolean = False
        If e.X >= sender.Width - 5 And e.X <= sender.Width And e.Y >= sender.Height - 5 And e.Y <= sender.Height Then
            hit = True
        End If
        Return hit
    End Function

    Public Function IsInBottomHandle(ByVal sender As Object, ByVal e As Point) As Boolean
        Dim hit As Boolean = False
        If e.X >= sender.Width / 2 - 2.5 And e.X <= sender.Width / 2 + 2.5 And e.Y >= sender.Height - 5 And e.Y <= sender.Height Then         ' if bottom, resize from the bottom
            hit = True
        End If
        Return hit
    End Function

    Public Function IsInBottomLeftHandle(ByVal sender As Object, ByVal e As Point) As Boolean
        Dim hit As Boolean = False
        ' Left-side handles span X 0 through 5, and bottom ones span Height - 5 through Height.
        If e.X >= 0 And e.X <= 5 And e.Y >= sender.Height - 5 And e.Y <= sender.Height Then
            hit = True
        End If
        Return hit
    End Function

    Public Function IsInLeftHandle(ByVal sender As Object, ByVal e As Point) As Boolean
        Dim hit As Boolean = False
        If e.X >= 0 And e.X <= 5 And e.Y >= sender.Height / 2 - 2.5 And e.Y <= sender.Height / 2 + 2.5 Then
            hit = True
        End If
        Return hit
    End Function

    ''' <summary>
    ''' Accepts only bitmap data. KeyState 9 is the left button with Ctrl held and gives Copy; any
    ''' other combination gives Move.
    ''' </summary>
    Public Sub SetDragEffect(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs)
        If e.Data.GetDataPresent(DataFormats.Bitmap) Then
            If e.KeyState = 9 Then 'toggle copy on ctrl key down
                e.Effect = DragDropEffects.Copy
            Else
                e.Effect = DragDropEffects.Move
            End If
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    Public Sub ClearDroppedImage(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs)
        ' Clears the sender's Image unless KeyState is exactly 8 (Ctrl alone), so a drop with only
        ' Ctrl held keeps the image.
        If e.KeyState <> 8 Then
            sender.Image = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Ends a gesture: clears the handle flags, and turns edit mode on if the gesture resized or
    ''' dragged so the handles reappear after release.
    ''' </summary>
    Public Sub ResetDragState(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Dim brvalues As ArrayList = New ArrayList()
        Dim brtags() As String = Nothing
        Dim brarraystring As String = String.Empty
        ' Any exception, such as a sender that is not a Label, is caught and discarded, leaving
        ' the flags not yet reached unchanged.
        Try
            Dim labelTag As String = sender.Tag
            Dim lbl As Label = CType(sender, Label)
            IsTopLeftHit = False
            IsTopHit = False
            IsTopRightHit = False
            IsRightHit = False
            IsBottomRightHit = False
            IsBottomHit = False
            IsBottomLeftHit = False
            IsLeftHit = False
            ' IsResizing is read before it is cleared; swapping these lines would lose the resize
            ' signal.
            If IsResizing Then
                IsEditMode = True
            End If
            IsResizing = False
            IsOverBody = False
            If IsDragMoved Then
                IsEditMode = True
            End If
            IsDragMoved = False
            MainForm.DefInstance.Cursor = Cursors.Arrow
            ReleasePoint = e.Location
            Dim dx As Single = ReleasePoint.X - MouseDownPoint.X
            Dim dy As Single = ReleasePoint.Y - MouseDownPoint.Y
            Dim labelX As Single = lbl.Location.X
            Dim labelY As Single = lbl.Location.Y
            ' By now IsResizing and IsDragMoved are False, so the repaint triggered here draws the
            ' border and handles again.
            If HasChanged Then
                IsEditMode = True
                lbl.Invalidate()     'redraw the selection border removal if toggled/dragged
            End If
            HasChanged = False
            IsMouseDown = False
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Draws a 2-pixel black outline and eight 5-pixel handle squares at the hit-test positions
    ''' when edit mode is on and no resize or drag is in progress. Otherwise it draws the same
    ''' shapes in white to paint over them.
    ''' </summary>
    Public Sub PaintHandles(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs)
        Dim borderinside As New Pen(Color.Black, 1)
        Dim borderoutside As New Pen(Color.Black, 2)
        Dim canvas As New Rectangle(0, 0, sender.Width, sender.Height)
        Dim hcenter As Single = sender.Width / 2
        Dim vcenter As Single = sender.Height / 2
        'rectangles for possible anchor point drawing
        Dim TL As New Rectangle(0, 0, 5, 5)
        ' The centred squares use hcenter - 2.5 and vcenter - 2.5, which are converted to whole
        ' pixels for the Rectangle.
        Dim hmiddle As New Rectangle(hcenter - 2.5, 0, 5, 5)
        Dim TR As New Rectangle(sender.Width - 5, 0, 5, 5)
        Dim vmiddleright As New Rectangle(sender.Width - 5, vcenter - 2.5, 5, 5)
        Dim hmiddlebottom As New Rectangle(hcenter - 2.5, sender.Height - 5, 5, 5)
        Dim BR As New Rectangle(sender.Width - 5, sender.Height - 5, 5, 5)
        Dim BL As New Rectangle(0, sender.Height - 5, 5, 5)
        Dim vmiddleleft As New Rectangle(0, vcenter - 2.5, 5, 5)

        If IsEditMode And Not IsResizing And IsEditMode And Not IsDragMoved Then         ' Toggles show controls and border with drag
            e.Graphics.DrawRectangle(borderoutside, canvas)
            e.Graphics.DrawRectangle(borderinside, TL)
            e.Graphics.DrawRectangle(borderinside, hmiddle)
            e.Graphics.DrawRectangle(borderinside, TR)
            e.Graphics.DrawRectangle(borderinside, vmiddleright)
            e.Graphics.DrawRectangle(borderinside, hmiddlebottom)
            e.Graphics.DrawRectangle(borderinside, BR)
            e.Graphics.DrawRectangle(borderinside, BL)
            e.Graphics.DrawRectangle(borderinside, vmiddleleft)
        Else
            'Remove the border and the 9 resize placeholders
            Dim whiteinside As New Pen(Color.White, 1)
            Dim whiteoutside As New Pen(Color.White, 2)
            e.Graphics.DrawRectangle(whiteoutside, canvas)
            e.Graphics.DrawRectangle(whiteinside, TL)
            e.Graphics.DrawRectangle(whiteinside, hmiddle)
            e.Graphics.DrawRectangle(whiteinside, TR)
            e.Graphics.DrawRectangle(whiteinside, vmiddleright)
            e.Graphics.DrawRectangle(whiteinside, hmiddlebottom)
            e.Graphics.DrawRectangle(whiteinside, BR)
            e.Graphics.DrawRectangle(whiteinside, BL)
            e.Graphics.DrawRectangle(whiteinside, vmiddleleft)
            ' These white pens exist only in this branch, so they are disposed here; the black
            ' pens are disposed after the If.
            whiteinside.Dispose()
            whiteoutside.Dispose()
        End If
        borderinside.Dispose()
        borderoutside.Dispose()
    End Sub

    Public Sub ResetCursor(ByVal sender As Object, ByVal e As System.EventArgs)
        MainForm.DefInstance.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Flips edit mode and repaints the sender so PaintHandles shows or hides its handles. The flag
    ''' is module-wide, so it affects every label using these handlers, though only this one
    ''' repaints now.
    ''' </summary>
    Public Sub ToggleEditMode(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)        ' Toggles show controls and border with mouse click
        If Not IsEditMode Then
            IsEditMode = True
            sender.Invalidate()
        Else
            IsEditMode = False
            sender.Invalidate()
        End If
    End Sub

    ''' <summary>
    ''' Works like ShowTypingBox but overlays the txchemtyping box instead.
    ''' </summary>
    Public Sub ShowChemTypingBox(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Dim labelTag As String = sender.Tag
        MainForm.DefInstance.txchemtyping.Top = sender.Top
        MainForm.DefInstance.txchemtyping.Left = sender.Left
        MainForm.DefInstance.txchemtyping.Text = sender.Text
        MainForm.DefInstance.txchemtyping.Height = sender.Height
        MainForm.DefInstance.txchemtyping.Width = sender.Width
        MainForm.DefInstance.txchemtyping.Visible = True
        MainForm.DefInstance.txchemtyping.ReadOnly = False
        sender.Text = String.Empty
        CurrentPageName = sender.Tag
        MainForm.DefInstance.txchemtyping.BringToFront()
    End Sub

End Module
