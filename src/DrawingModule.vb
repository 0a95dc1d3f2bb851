''' <summary>
''' Holds the shared state of a drawing canvas on a tab page of MainForm, and the routines that
''' change it. AddCanvasLabel creates labels on that page, wires their mouse, drag and paint events
''' to LabelEventHandlers, and records each name in _pageControlNames. Other canvas controls are
''' tracked by key in _activeControlKeys, and shapes are kept as delimited strings in
''' _activeShapeData. DeleteSelectedItems removes whatever lies inside the one queued selection
''' rectangle. ClearDrawing, reached from PromptClearAll, removes every tracked control and resets
''' the lists and counters, and ToggleSelectionMode flips the flag that PaintSelectionHandles reads.
''' </summary>
Module DrawingModule

#Region "Drawing declarations"
    ''' <summary>
    ''' Label numbering: a new label takes its name from this counter and then adds one, a loaded
    ''' label moves it past the label's numeric suffix, and ClearDrawing sets it back to zero.
    ''' </summary>
    Public _pageCounter As Integer
    Public _isLineMode As Boolean
    Public _shapeStartX As Single
    Public _shapeStartY As Single
    Public _offsetX As Single
    Public _offsetY As Single
    Public _isRectangleMode As Boolean
    Public _isEllipseMode As Boolean
    Public _isResizing As Boolean
    Public _tabCounter As Integer
    Public _itemCounter As Integer = 0
    Public _activeControlKeys As New ArrayList
    ''' <summary>
    ''' Shape records that are split on GridDrawingModule.FieldSeparators; fields 4 to 7 hold the
    ''' coordinates that DeleteSelectedItems tests against a selection.
    ''' </summary>
    Public _activeShapeData As New ArrayList
    Public _pageControlNames As New ArrayList
    Public _spareNames As New ArrayList
    ''' <summary>
    ''' Selection rectangles as delimited strings, with X, Y, width and height in fields 4 to 7;
    ''' DeleteSelectedItems acts only when exactly one is queued.
    ''' </summary>
    Public _pendingSelections As New ArrayList
    Public _isGridEnabled As Boolean = False
    ''' <summary>
    ''' Scratch list for DeleteSelectedItems: keys are collected here during the For Each and taken
    ''' out of _activeControlKeys afterwards, because an ArrayList cannot change while it is being
    ''' enumerated.
    ''' </summary>
    Public _removedKeys As New ArrayList
    Public _clickCount As Integer = 0
#End Region

    Public Sub SkipText(ByRef text As String)
    End Sub

    Public Sub PromptClearAll()
        Dim msgboxanswer As Integer = 0
        ' OkCancel (1) Or AbortRetryIgnore (2) gives 3, the YesNoCancel button set, so the answer
        ' is Yes, No or Cancel. Yes runs ConfirmedAction and wipes the drawing; No and Cancel do
        ' nothing.
        msgboxanswer = MsgBox("Your working Graph will be wiped. Sure Want to Proceed?", MsgBoxStyle.OkCancel Or MsgBoxStyle.AbortRetryIgnore Or MsgBoxStyle.Question, "Warning")
        Select Case msgboxanswer
            Case MsgBoxResult.Cancel
            Case MsgBoxResult.Yes
                ConfirmedAction()
                ClearDrawing()
            Case MsgBoxResult.No
        End Select
    End Sub

    ''' <summary>
    ''' Removes every control named in _activeControlKeys and _pageControlNames from the canvas tab
    ''' page, empties those lists and _activeShapeData, and zeroes both counters. RemoveByKey
    ''' ignores a key that has no matching control.
    ''' </summary>
    Public Sub ClearDrawing()
        Dim key As String = String.Empty
        For Each key In _activeControlKeys
            WindowsApplication4.MainForm.DefInstance.tabmain.TabPages(ResourceStrings.GetString(634680979)).Controls.RemoveByKey(key)
        Next
        For Each key In _pageControlNames
            WindowsApplication4.MainForm.DefInstance.tabmain.TabPages(ResourceStrings.GetString(634680979)).Controls.RemoveByKey(key)
        Next
        _activeControlKeys.Clear()
        _activeShapeData.Clear()
        _pageControlNames.Clear()
        _itemCounter = 0
        _pageCounter = 0
        ' A fill made through CreateGraphics happens outside any Paint event, so it lasts only
        ' until the control next repaints; DrawStoredShapes then draws whatever GridDrawingModule
        ' still holds for the canvas page.
        WindowsApplication4.MainForm.DefInstance.tabchemdesigner.CreateGraphics.Clear(Color.White)
        GridDrawingModule.DrawStoredShapes(ResourceStrings.GetString(634680979))
        GridDrawingModule.IsRedrawNeeded = False
    End Sub

    Public Sub ConfirmedAction()
    End Sub

    ''' <summary>
    ''' Flips GridDrawingModule.IsPanelCollapsed and calls Refresh on the late-bound sender, so its
    ''' Paint handlers run again at once with the new flag.
    ''' </summary>
    Public Sub ToggleSelectionMode(ByVal sender As Object, ByVal e As MouseEventArgs)
        If Not GridDrawingModule.IsPanelCollapsed Then
            GridDrawingModule.IsPanelCollapsed = True
            sender.Refresh()
        Else
            GridDrawingModule.IsPanelCollapsed = False
            sender.Refresh()
        End If
    End Sub

    Public Sub CreateToolTip(ByVal sender As Object, ByVal e As EventArgs)
        Dim tipText As String
        Dim tip As New ToolTip
        tipText = String.Empty
    End Sub

    ''' <summary>
    ''' Draws a 2-pixel border and eight 5 by 5 handles at the sender's corners and edge midpoints,
    ''' or draws the same shapes in white to cover them. Width and Height are read from the sender
    ''' by late binding.
    ''' </summary>
    Public Sub PaintSelectionHandles(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs)
        Dim GraphicalObject As New Pen(Color.Black, 1.0F)
        Dim RectangleFirstLine As New Pen(Color.Black, 2.0F)
        Dim Rect As New Rectangle(0, 0, sender.Width, sender.Height)
        Dim Square1 As Rectangle
        Dim Square2 As Rectangle
        Dim Square3 As Rectangle
        Dim Square4 As Rectangle
        Dim Square5 As Rectangle
        Dim Square6 As Rectangle
        Dim Square7 As Rectangle
        Dim Square8 As Rectangle
        Dim CentertoEdgey As Single
        Dim CentertoEdgex As Single = sender.Width / 2
        CentertoEdgey = sender.Height / 2

        Square1 = New Rectangle(0, 0, 5, 5)

        ' Each midpoint handle starts 2.5 before the centre, and CInt rounds half to even: on a 40
        ' by 20 control, 20 - 2.5 = 17.5 becomes 18, and 10 - 2.5 = 7.5 becomes 8.
        Square2 = New Rectangle(CInt(CentertoEdgex - 2.5), 0, 5, 5)
        Square3 = New Rectangle(sender.Width - 5, 0, 5, 5)

        Square4 = New Rectangle(sender.Width - 5, CInt(CentertoEdgey - 2.5), 5, 5)
        Square5 = New Rectangle(CInt(CentertoEdgex - 2.5), sender.Height - 5, 5, 5)

        Square6 = New Rectangle(sender.Width - 5, sender.Height - 5, 5, 5)
        Square7 = New Rectangle(0, sender.Height - 5, 5, 5)

        Square8 = New Rectangle(0, CInt(CentertoEdgey - 2.5), 5, 5)
        ' The test reduces to IsPanelCollapsed being True while IsImportBusy and IsStable are both
        ' False; in any other state the white pens paint over an outline left by an earlier paint.
        If GridDrawingModule.IsPanelCollapsed And Not GridDrawingModule.IsImportBusy And (GridDrawingModule.IsPanelCollapsed And Not GridDrawingModule.IsStable) Then
            e.Graphics.DrawRectangle(RectangleFirstLine, Rect)
            e.Graphics.DrawRectangle(GraphicalObject, Square1)
            e.Graphics.DrawRectangle(GraphicalObject, Square2)
            e.Graphics.DrawRectangle(GraphicalObject, Square3)
            e.Graphics.DrawRectangle(GraphicalObject, Square4)
            e.Graphics.DrawRectangle(GraphicalObject, Square5)
            e.Graphics.DrawRectangle(GraphicalObject, Square6)
            e.Graphics.DrawRectangle(GraphicalObject, Square7)
            e.Graphics.DrawRectangle(GraphicalObject, Square8)
        Else
            Dim Go As New Pen(Color.White, 1.0F)
            Dim Sq As New Pen(Color.White, 2.0F)
            e.Graphics.DrawRectangle(Sq, Rect)
            e.Graphics.DrawRectangle(Go, Square1)
            e.Graphics.DrawRectangle(Go, Square2)
            e.Graphics.DrawRectangle(Go, Square3)
            e.Graphics.DrawRectangle(Go, Square4)
            e.Graphics.DrawRectangle(Go, Square5)
            e.Graphics.DrawRectangle(Go, Square6)
            e.Graphics.DrawRectangle(Go, Square7)
            e.Graphics.DrawRectangle(Go, Square8)
        End If
    End Sub

    ''' <summary>
    ''' Creates one Label on the canvas tab page, either from a saved record (first True) or as a
    ''' blank label at (100, 200) with font and colour from SettingsModule. It records the name in
    ''' _pageControlNames so that ClearDrawing and DeleteSelectedItems can find the label.
    ''' </summary>
    Public Sub AddCanvasLabel(ByVal first As Boolean, ByVal arrayindex() As String)
        Dim LabelList As ArrayList
        Dim LabelBackColor As Color
        Dim Txtnewlabel As New System.Windows.Forms.Label
        Dim FirstTab As New TabControl
        LabelList = New ArrayList
        Dim LabelLocation As Point
        Dim MySplitLabelname() As String
        Dim LabelFont As System.Drawing.Font
        Dim Labelname As String = String.Empty
        Dim Labeltext As String = String.Empty
        LabelLocation = New Point(100, 200)
        Dim ConvertLabelFont As System.ComponentModel.TypeConverter = System.ComponentModel.TypeDescriptor.GetConverter(GetType(System.Drawing.Font))

        ' Saved-record layout: 1 name, 2 text, 3 font text for the Font TypeConverter, 4 top, 5
        ' left, 6 ARGB fore colour (zero or non-numeric keeps the default), and 7 and 8 height and
        ' width when the array is longer than seven. Field 0 is not read.
        If first = True Then
            Labelname = arrayindex(1)
            Labeltext = arrayindex(2)
            LabelLocation = New Point(CInt(arrayindex(5)), CInt(arrayindex(4)))
            LabelFont = CType(ConvertLabelFont.ConvertFromString(arrayindex(3)), System.Drawing.Font)
            If IsNumeric(arrayindex(6)) AndAlso CInt(arrayindex(6)) <> 0 Then
                Txtnewlabel.ForeColor = Color.FromArgb(CInt(arrayindex(6)))
            End If
            If arrayindex.Length > 7 Then
                Txtnewlabel.Height = CInt(arrayindex(7))
                Txtnewlabel.Width = CInt(arrayindex(8))
            End If
        Else
            Labelname = "" & _pageCounter.ToString
            Labeltext = ""
            LabelBackColor = Color.White
            LabelFont = SettingsModule.GetSettings().fontchemdes
            Txtnewlabel.ForeColor = SettingsModule.GetSettings().colourchemdestext
        End If
        Txtnewlabel.Name = Labelname
        ' ShowChemTypingBox keeps the Tag as the name of the label that txchemtyping writes back to.
        Txtnewlabel.Tag = Labelname
        Txtnewlabel.BackColor = LabelBackColor
        Txtnewlabel.Location = LabelLocation
        Txtnewlabel.Text = Labeltext
        Txtnewlabel.Font = LabelFont
        WindowsApplication4.MainForm.DefInstance.tabmain.TabPages(ResourceStrings.GetString(634680979)).Controls.Add(Txtnewlabel)
        AddHandler Txtnewlabel.MouseDoubleClick, AddressOf LabelEventHandlers.ShowChemTypingBox
        AddHandler Txtnewlabel.MouseDown, AddressOf LabelEventHandlers.BeginLabelDrag
        AddHandler Txtnewlabel.DragEnter, AddressOf LabelEventHandlers.SetDragEffect
        AddHandler Txtnewlabel.DragDrop, AddressOf LabelEventHandlers.ClearDroppedImage
        AddHandler Txtnewlabel.MouseMove, AddressOf LabelEventHandlers.MoveOrResizeLabel
        AddHandler Txtnewlabel.MouseUp, AddressOf LabelEventHandlers.ResetDragState
        AddHandler Txtnewlabel.Paint, AddressOf LabelEventHandlers.PaintHandles
        AddHandler Txtnewlabel.MouseLeave, AddressOf LabelEventHandlers.ResetCursor
        AddHandler Txtnewlabel.MouseClick, AddressOf LabelEventHandlers.ToggleEditMode
        ' DragEnter and DragDrop are raised only while AllowDrop is True.
        Txtnewlabel.AllowDrop = True
        _pageControlNames.Add(Txtnewlabel.Name)
        ' A loaded name must hold a number after its first underscore, or index 1 fails; the
        ' counter grows by one plus that number, so counter 0 and suffix 4 give 5.
        If first = True Then
            MySplitLabelname = Labelname.Split("_"c)
            _pageCounter = _pageCounter + (1 + CInt(MySplitLabelname(1)))
        Else
            _pageCounter = _pageCounter + 1
        End If
    End Sub

    ''' <summary>
    ''' Removes the tracked controls, labels and shapes that fall inside the single queued
    ''' rectangle. A control or label counts as inside when its top-left corner lies within the
    ''' rectangle, edges included. A shape counts when fields 4 and 5 are at or past the rectangle's
    ''' top-left and fields 6 and 7 are at or before its bottom-right. For example, selection 10,
    ''' 10, 100, 50 takes a control at left 50, top 30 and a shape from (20, 15) to (90, 55).
    ''' </summary>
    Public Sub DeleteSelectedItems()
        Dim removedLabels As New ArrayList
        Dim foundControls() As Control
        Dim index As Integer = 0
        Dim selHeight As Integer
        Dim itemLeft As Integer
        Dim itemTop As Integer
        Dim selWidth As Integer
        Dim shapeFields() As String
        Dim key As String = String.Empty
        Dim selection() As String
        Dim selX As Integer
        Dim selY As Integer
        ' With zero or several queued selections nothing is removed and _pendingSelections is left
        ' as it is.
        If _pendingSelections.Count = 1 Then
            selection = _pendingSelections(0).Split(GridDrawingModule.FieldSeparators, StringSplitOptions.RemoveEmptyEntries)
            selX = CInt(selection(4))
            selY = CInt(selection(5))
            selWidth = CInt(selection(6))
            selHeight = CInt(selection(7))
            For Each key In _activeControlKeys
                ' Each key must still find at least one control, because only the first result is
                ' read.
                foundControls = GridDrawingModule.FindControlsInTab(key, ResourceStrings.GetString(634680979))
                itemTop = foundControls(0).Top
                itemLeft = foundControls(0).Left
                If itemLeft >= selX And itemLeft <= selX + selWidth And itemTop >= selY And itemTop <= selY + selHeight Then
                    _removedKeys.Add(key)
                    WindowsApplication4.MainForm.DefInstance.tabmain.TabPages(ResourceStrings.GetString(634680979)).Controls.RemoveByKey(key)
                End If
            Next
            For Each key In _removedKeys
                _activeControlKeys.Remove(key)
            Next
            _removedKeys.Clear()
            For Each key In _pageControlNames
                foundControls = GridDrawingModule.FindControlsInTab(key, ResourceStrings.GetString(634680979))
                itemTop = foundControls(0).Top
                itemLeft = foundControls(0).Left
                If itemLeft >= selX And itemLeft <= selX + selWidth And itemTop >= selY And itemTop <= selY + selHeight Then
                    removedLabels.Add(key)
                    WindowsApplication4.MainForm.DefInstance.tabmain.TabPages(ResourceStrings.GetString(634680979)).Controls.RemoveByKey(key)
                End If
            Next
            For Each key In removedLabels
                ' Removed labels also leave GridDrawingModule.LabelRecords, by name.
                GridDrawingModule.LabelRecords.Remove(key)
                _pageControlNames.Remove(key)
            Next
            ' The position in _activeShapeData is used as the position in LineRecords, so the two
            ' lists must stay in the same order: a selected shape leaves both, and the walk runs
            ' from the end so a removal moves no position still to come.
            For index = _activeShapeData.Count - 1 To 0 Step -1
                shapeFields = _activeShapeData(index).Split(GridDrawingModule.FieldSeparators, StringSplitOptions.RemoveEmptyEntries)
                If CDbl(shapeFields(4)) >= selX And CDbl(shapeFields(6)) <= selX + selWidth And CDbl(shapeFields(5)) >= selY And CDbl(shapeFields(7)) <= selY + selHeight Then
                    GridDrawingModule.LineRecords(index) = "" & shapeFields(2) & "" & shapeFields(3) & "" & shapeFields(4) & "" & shapeFields(5) & "" & shapeFields(6) & "" & shapeFields(7)
                    GridDrawingModule.LineRecords.Remove(GridDrawingModule.LineRecords(index))
                    _activeShapeData.RemoveAt(index)
                End If
            Next
            _pendingSelections.Clear()
        End If
    End Sub

    Public Sub ToggleGridMode()
        If _isGridEnabled Then
            _isGridEnabled = False
        Else
            _isGridEnabled = True
        End If
    End Sub

End Module
