' Builds several menu drop-downs from text files in the application's startup folder and records
' shapes drawn with the mouse on Splitprosim.Panel2. Each loader keeps only lines that contain
' "~", adds them to DrawingModule._spareNames, and uses the text before the first "^" as the menu
' item text. The matching click handler later finds the line again by that text and passes the
' whole line to createpiccontrolchemdes. Drawing is done in two clicks: the mouse-up handler
' counts clicks in LineCounter or LastDrawnIndex, the mouse-move handler previews the shape
' between the clicks, and the second click appends a comma-separated record and redraws through
' DrawGridConnections. The mode flags and start point live in GridDrawingModule and are shared by
' all these handlers.
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

#Region " Properties "
    ''' <summary>
    ''' Fills the Structures drop-down only while it is still empty, so later calls change nothing.
    ''' For example, a line "A^B~C" adds the whole line to _spareNames and an item with the text
    ''' "A". A line with no "^" becomes an item showing the whole line, and lines without "~" are
    ''' skipped.
    ''' </summary>
    Private Sub LoadStructureMenu(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim tlm As New ToolStripMenuItem
        Dim atfs As System.IO.Stream = Nothing
        Dim athr As System.IO.StreamReader
        Dim at() As String
        Dim tt As String = String.Empty
        at = Nothing
        Try
            Dim doters As Integer = 0
            doters = 0
            If StructuresToolStripMenuItem.DropDownItems.Count = 0 Then
                ' If Data_Sets.ini cannot be opened, the constructor throws and the catch reports
                ' it. The drop-down then stays empty, so the next call tries the file again.
                athr = New System.IO.StreamReader(Application.StartupPath + "\Data_Sets.ini")
                If Not IsNothing(athr) Then
                    tt = athr.ReadLine
                    Do Until tt Is Nothing
                        If tt.Contains("~") Then
                            DrawingModule._spareNames.Add(tt)
                            at = tt.Split("^"c)
                            StructuresToolStripMenuItem.DropDownItems.Add(at(0))
                            ' The item just added is at index doters only because the drop-down
                            ' started empty and items are added in order. That makes the Count = 0
                            ' guard above a precondition for this indexing.
                            AddHandler StructuresToolStripMenuItem.DropDownItems.Item(doters).Click, AddressOf Me.mysturcture_Click
                            doters += 1
                        End If
                        tt = athr.ReadLine
                    Loop
                    athr.Close()
                End If
            End If
        Catch ex As Exception
            MediaPlayerUtils.ReportError(ex.Message, "Error Loading File.")
        Finally
            If Not atfs Is Nothing Then
                atfs.Close()
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Menu items are created from plain strings, so sender.ToString gives the item text. The loop
    ''' compares that text with the part before "^" of every stored line, and the first match wins.
    ''' _spareNames holds lines from every loaded file, so an item whose text also appears in an
    ''' earlier-loaded file resolves to that earlier line. If no line matches, nothing happens.
    ''' </summary>
    Public Sub mysturcture_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim tt As String = String.Empty
        Dim at() As String
        at = Nothing
        Dim Ct As String = String.Empty
        Try
            Ct = sender.ToString
            For Each tt In DrawingModule._spareNames
                at = tt.Split("^"c)
                If Ct = at(0) Then
                    ' Click handlers set the flag to True before the call, while myaddusers_Click
                    ' sets it to False for a newly imported file.
                    FormulaSolver._isLockedFlag = True
                    createpiccontrolchemdes(tt, False, 0, 0, 0, 0)
                    Return
                End If
            Next
        Catch ex As Exception
            MediaPlayerUtils.ReportError(ex.Message, "Error Opening Graph.")
        End Try

    End Sub
    ''' <summary>
    ''' Follows the same pattern as the Structures loader, but reads Compounds.ini and reports
    ''' failures in a MessageBox instead of ReportError.
    ''' </summary>
    Private Sub LoadCompoundsMenu(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim tlm As New ToolStripMenuItem
        Dim atfs As System.IO.Stream = Nothing
        Dim athr As System.IO.StreamReader
        Dim at() As String
        Dim tt As String = String.Empty
        at = Nothing
        Dim doters As Integer = 0
        Try
            doters = 0
            If CompoundsToolStripMenuItem.DropDownItems.Count = 0 Then
                athr = New System.IO.StreamReader(Application.StartupPath + "\Compounds.ini")
                If Not IsNothing(athr) Then
                    tt = athr.ReadLine
                    Do Until tt Is Nothing
                        If tt.Contains("~") Then
                            DrawingModule._spareNames.Add(tt)
                            at = tt.Split("^"c)
                            CompoundsToolStripMenuItem.DropDownItems.Add(at(0))
                            ' This index matches the new item only because the Count = 0 check
                            ' guaranteed the drop-down started empty.
                            AddHandler CompoundsToolStripMenuItem.DropDownItems.Item(doters).Click, AddressOf Me.mycompounds_Click
                            doters += 1
                        End If
                        tt = athr.ReadLine
                    Loop
                    athr.Close()
                End If
            End If
        Catch ex As Exception
            MessageBox.Show("Error Loading File" & ex.Message)
        Finally
            If Not atfs Is Nothing Then
                atfs.Close()
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Performs the same text lookup over _spareNames as the other item handlers. A compound whose
    ''' text matches an entry loaded earlier from another file opens that earlier entry.
    ''' </summary>
    Public Sub mycompounds_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim tt As String = String.Empty
        Dim at() As String
        at = Nothing
        Dim Ct As String = String.Empty
        Try
            Ct = sender.ToString
            For Each tt In DrawingModule._spareNames
                at = tt.Split("^"c)
                If Ct = at(0) Then
                    FormulaSolver._isLockedFlag = True
                    createpiccontrolchemdes(tt, False, 0, 0, 0, 0)
                    Return
                End If
            Next
        Catch ex As Exception
            MediaPlayerUtils.ReportError(ex.Message, "Error Opening Graph")
        End Try
    End Sub
    ''' <summary>
    ''' Reads Symbols.ini into the Symbols drop-down using the same once-only rule. Only lines
    ''' containing "~" are kept, and they are shared with the other menus through _spareNames.
    ''' </summary>
    Private Sub LoadSymbolsMenu(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim tlm As New ToolStripMenuItem
        Dim atfs As System.IO.Stream = Nothing
        Dim athr As System.IO.StreamReader
        Dim at() As String
        Dim tt As String = String.Empty
        at = Nothing
        Dim doters As Integer = 0
        Try
            doters = 0
            If SymbolsToolStripMenuItem.DropDownItems.Count = 0 Then
                athr = New System.IO.StreamReader(Application.StartupPath + "\Symbols.ini")
                If Not IsNothing(athr) Then
                    tt = athr.ReadLine
                    SymbolsToolStripMenuItem.DropDownItems.Clear()
                    Do Until tt Is Nothing
                        If tt.Contains("~") Then
                            DrawingModule._spareNames.Add(tt)
                            at = tt.Split("^"c)
                            SymbolsToolStripMenuItem.DropDownItems.Add(at(0))
                            ' New items are wired to mysymbols_Click in the order they appear in
                            ' the file.
                            AddHandler SymbolsToolStripMenuItem.DropDownItems.Item(doters).Click, AddressOf Me.mysymbols_Click
                            doters += 1
                        End If
                        tt = athr.ReadLine
                    Loop
                    athr.Close()
                End If
            End If
        Catch ex As Exception
            MediaPlayerUtils.ReportError(ex.Message, "Error Loading File")
        Finally
            If Not atfs Is Nothing Then
                atfs.Close()
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Works like the other item handlers: it finds the stored line by item text, sets the flag and
    ''' passes the full line on.
    ''' </summary>
    Public Sub mysymbols_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim tt As String = String.Empty
        Dim at() As String
        at = Nothing
        Dim Ct As String = String.Empty
        Try
            Ct = sender.ToString
            For Each tt In DrawingModule._spareNames
                at = tt.Split("^"c)
                If Ct = at(0) Then
                    FormulaSolver._isLockedFlag = True
                    createpiccontrolchemdes(tt, False, 0, 0, 0, 0)
                    Return
                End If
            Next
        Catch ex As Exception
            MediaPlayerUtils.ReportError(ex.Message, "Error Opening Graph")
        End Try
    End Sub
    ''' <summary>
    ''' Unlike the other loaders, this one has no empty check and rebuilds the Users drop-down on
    ''' every call. It puts "Add User" at index 0 and the user entries from index 1 onward. Each
    ''' rebuild appends the file's lines to _spareNames again. Lookups stop at the first match, so
    ''' the duplicates resolve to the same line.
    ''' </summary>
    Private Sub LoadUsersMenu(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim tlm As New ToolStripMenuItem
        Dim atfs As System.IO.Stream = Nothing
        Dim athr As System.IO.StreamReader
        Dim at() As String
        Dim tt As String = String.Empty
        at = Nothing
        Dim doters As Integer = 0
        Try
            doters = 0
            ' The file is opened before the drop-down is cleared. If Owners.ini is missing, the
            ' exception skips the Clear, and the existing items stay as they were.
            athr = New System.IO.StreamReader(Application.StartupPath + "\Owners.ini")
            If Not IsNothing(athr) Then
                tt = athr.ReadLine
                ThirdHoverMenuItem.DropDownItems.Clear()
                ThirdHoverMenuItem.DropDownItems.Add("Add User")
                AddHandler ThirdHoverMenuItem.DropDownItems.Item(doters).Click, AddressOf Me.myaddusers_Click
                ' Set to 1 because index 0 is already taken by "Add User", so each user item is
                ' wired at its real position.
                doters = 1
                Do Until tt Is Nothing
                    If tt.Contains("~") Then
                        DrawingModule._spareNames.Add(tt)
                        at = tt.Split("^"c)
                        ThirdHoverMenuItem.DropDownItems.Add(at(0))
                        AddHandler ThirdHoverMenuItem.DropDownItems.Item(doters).Click, AddressOf Me.myusers_Click
                        doters += 1
                    End If
                    tt = athr.ReadLine
                Loop
                athr.Close()
            End If
        Catch ex As Exception
            MessageBox.Show("Error Loading File" & ex.Message)
        Finally
            If Not atfs Is Nothing Then
                atfs.Close()
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Looks up the clicked user entry by its text. The "Add User" item has its own handler, so it
    ''' never reaches this method.
    ''' </summary>
    Public Sub myusers_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim tt As String = String.Empty
        Dim at() As String
        at = Nothing
        Dim Ct As String = String.Empty
        Try
            Ct = sender.ToString
            For Each tt In DrawingModule._spareNames
                at = tt.Split("^"c)
                If Ct = at(0) Then
                    FormulaSolver._isLockedFlag = True
                    createpiccontrolchemdes(tt, False, 0, 0, 0, 0)
                    Return
                End If
            Next
        Catch ex As Exception
            MediaPlayerUtils.ReportError(ex.Message, "Error Opening Graph")
        End Try
    End Sub
    ''' <summary>
    ''' Lets the user pick a file, opens it with createpiccontrolchemdes, appends it to Owners.ini
    ''' and rebuilds the Users menu. Cancelling the dialog does nothing.
    ''' </summary>
    Public Sub myaddusers_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim deletethis As String = String.Empty
        Dim singleapath As New ArrayList
        Dim allf As New ArrayList
        Dim sf As Uri = Nothing
        Dim hold As String = String.Empty
        Dim myWriter As System.IO.StreamWriter = Nothing
        Try
            Dim ohdel As OpenFileDialog = New OpenFileDialog
            ohdel.FileName = ""
            ohdel.Title = "Import User Graphs"
            If ohdel.ShowDialog() = DialogResult.OK Then
                Try
                    ' Takes everything from the last backslash to the end. For example,
                    ' "C:\Data\g1.txt" has its last "\" at index 7 and a length of 14, so
                    ' Substring(7, 7) gives "\g1.txt", and the trim below leaves "g1.txt".
                    hold = ohdel.FileName.Substring(ohdel.FileName.LastIndexOf("\"), ohdel.FileName.Length - ohdel.FileName.LastIndexOf("\"))
                    hold = hold.TrimStart("\"c)
                    ' This gives a line such as "g1.txt~C:\Data\g1.txt". It contains "~", so the
                    ' loader will accept it. It has no "^", so the menu item text becomes the
                    ' whole line, not just the file name.
                    deletethis = hold + "~" + ohdel.FileName
                    FormulaSolver._isLockedFlag = False
                    createpiccontrolchemdes(deletethis, False, 0, 0, 0, 0)
                    ' The True argument opens Owners.ini in append mode, so the new line goes to
                    ' the end and earlier users stay. The writer is closed before LoadUsersMenu
                    ' runs, so the reader sees the new line.
                    myWriter = New System.IO.StreamWriter(Application.StartupPath + "\Owners.ini", True)
                    myWriter.WriteLine(deletethis)
                    myWriter.Close()
                    ' Rebuilding the menu here makes the new user appear at once, wired to
                    ' myusers_Click.
                    LoadUsersMenu(sender, e)
                Catch ex As Exception
                    MediaPlayerUtils.ReportError(ex.Message, "Error adding Graph")
                Finally
                    ' This covers a failure between opening and closing the writer. On the normal
                    ' path the writer is already closed, and closing a StreamWriter again has no
                    ' effect.
                    If Not IsNothing(myWriter) Then
                        myWriter.Close()
                    End If
                End Try
            End If
            ohdel = Nothing
        Catch ex As Exception
            MediaPlayerUtils.ReportError(ex.Message, "Error..")
        End Try
    End Sub
#End Region
    ''' <summary>
    ''' Forwards to DrawingModule.AddCanvasLabel with False and no object.
    ''' </summary>
    Private Sub ResetView(ByVal sender As Object, ByVal e As EventArgs)
        DrawingModule.AddCanvasLabel(False, Nothing)
    End Sub
    ''' <summary>
    ''' Acts only on flags that are set. Each flag is cleared, then the first control found for each
    ''' stored name is invalidated so that it repaints.
    ''' </summary>
    Private Sub RefreshMarkers(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim diproite As System.Windows.Forms.Label
        Dim fg As String = String.Empty
        Dim diproi() As System.Windows.Forms.Control
        Dim allarp As PictureBox
        ' IsPanelCollapsed is cleared before the loop, so a second call does nothing until
        ' something sets it again.
        If GridDrawingModule.IsPanelCollapsed = True Then
            GridDrawingModule.IsPanelCollapsed = False
            For Each fg In GridDrawingModule.ChoiceValues
                diproi = GridDrawingModule.FindControlsInTab(fg, "System.Windows.Forms.PictureBox")
                If diproi.Length > 0 Then
                    allarp = CType(diproi(0), PictureBox)
                    allarp.Invalidate()
                End If
            Next
        End If
        If LabelEventHandlers.IsEditMode = True Then
            LabelEventHandlers.IsEditMode = False
            For Each fg In GridDrawingModule.LabelRecords
                diproi = GridDrawingModule.FindControlsInTab(fg, "System.Windows.Forms.PictureBox")
                If diproi.Length > 0 Then
                    diproite = CType(diproi(0), System.Windows.Forms.Label)
                    diproite.Invalidate()
                End If
            Next
        End If
    End Sub
    ''' <summary>
    ''' After a drop, the splitter is refreshed and its surface is cleared to white through
    ''' CreateGraphics. The stored records are then drawn again with no PaintEventArgs. Drawing
    ''' through CreateGraphics does not persist, so a later paint can cover it.
    ''' </summary>
    Private Sub OnPanelDragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs)
        Dim diproi As PaintEventArgs = Nothing
        Dim ff As Object = Nothing
        Try
            Me.Splitprosim.Refresh()

            Using g As Graphics = Me.Splitprosim.CreateGraphics()
                g.Clear(Color.White)
            End Using
            GridDrawingModule.DrawGridConnections(sender, diproi)
        Catch ex As Exception
            MsgBox("" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Recording runs only while the cursor is Cross or Help. The first click stores the start
    ''' point, and the second appends one record to LineRecords. The label branch below runs
    ''' separately and uses its own LastDrawnIndex counter.
    ''' </summary>
    Private Sub OnMouseUpRecordShape(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Dim al As Single
        Dim fort As Single
        Dim strokeprosim As String = String.Empty
        Dim enjoytos As String = String.Empty
        Dim linestyle As String = String.Empty
        Dim linetypeprosim As String = String.Empty
        Dim startlineprosim As String = String.Empty
        Dim widthprosim As String = "End"
        Dim grt As String = String.Empty
        Dim diproi As PaintEventArgs = Nothing
        Try
            If Me.Cursor Is Cursors.Cross Or Me.Cursor Is Cursors.Help Then
                GridDrawingModule.LineCounter += 1
                ' Style settings are read on every mouse-up, so a change takes effect for the next
                ' shape. linestyle joins them as "type,start,end,width".
                enjoytos = SettingsModule.GetSettings().endlineprosim.ToString
                widthprosim = SettingsModule.GetSettings().linewidthprosim.ToString
                startlineprosim = SettingsModule.GetSettings().startlineprosm.ToString
                linetypeprosim = SettingsModule.GetSettings().linetyoprosim.ToString
                strokeprosim = SettingsModule.GetSettings().colourprosimgr.Name.ToString
                linestyle = linetypeprosim + "," + startlineprosim + "," + enjoytos + "," + widthprosim

                ' Only counts 1 and 2 do anything. Count 2 resets to 0, so a shape always takes
                ' exactly two clicks.
                Select Case GridDrawingModule.LineCounter
                    Case 1
                        ' The first click's X and Y are kept in ShapeStartX and ShapeStartY; the
                        ' mouse-move preview and the second click both read the start point
                        ' from these two fields.
                        GridDrawingModule.ShapeStartX = e.X
                        GridDrawingModule.ShapeStartY = e.Y
                    Case 2
                        If GridDrawingModule.IsLineMode Then
                            ' For example, with a start of (10,20) and a release at (50,5), this
                            ' stores "Line,<colour>,10,20,50,5,<type>,<start>,<end>,<width>".
                            grt = "Line," + strokeprosim + "," + GridDrawingModule.ShapeStartX.ToString + "," + GridDrawingModule.ShapeStartY.ToString + "," + e.X.ToString + "," + e.Y.ToString + "," + linestyle
                            GridDrawingModule.LineRecords.Add(grt)
                        End If
                        If GridDrawingModule.IsRectangleMode Then
                            ' Width and height are absolute differences, and the first click is
                            ' kept as the origin. With a start of (10,20) and a release at (50,5),
                            ' al = 40 and fort = 15, giving "Rect,<colour>,10,20,40,15,...".
                            al = Math.Abs(GridDrawingModule.ShapeStartX - e.X)
                            fort = CSng(Math.Abs(CDbl(GridDrawingModule.ShapeStartY.ToString) - e.Y))
                            grt = "Rect," + strokeprosim + "," + GridDrawingModule.ShapeStartX.ToString + "," + GridDrawingModule.ShapeStartY.ToString + "," + al.ToString + "," + fort.ToString + "," + linestyle
                            GridDrawingModule.LineRecords.Add(grt)
                        End If
                        If GridDrawingModule.IsEllipseMode Then
                            al = Math.Abs(GridDrawingModule.ShapeStartX - e.X)
                            fort = CSng(Math.Abs(CDbl(GridDrawingModule.ShapeStartY.ToString) - e.Y))
                            ' Ellipse records use the same origin, width and height layout as
                            ' rectangles, with only the leading tag changed.
                            grt = "Ellipse," + strokeprosim + "," + GridDrawingModule.ShapeStartX.ToString + "," + GridDrawingModule.ShapeStartY.ToString + "," + al.ToString + "," + fort.ToString + "," + linestyle
                            GridDrawingModule.LineRecords.Add(grt)
                        End If
                        If GridDrawingModule.IsReadOnlyMode Then
                            ' These records carry only the colour and the two points, without the
                            ' linestyle fields that the other Line records have.
                            grt = "Line," + strokeprosim + "," + GridDrawingModule.ShapeStartX.ToString + "," + GridDrawingModule.ShapeStartY.ToString + "," + e.X.ToString + "," + e.Y.ToString
                            GridDrawingModule.LineRecords.Add(grt)
                            grt = "Line," + strokeprosim + "," + GridDrawingModule.ShapeStartX.ToString + "," + GridDrawingModule.ShapeStartY.ToString + "," + e.X.ToString + "," + e.Y.ToString
                            GridDrawingModule.LineRecords.Add(grt)
                        End If

                        ' Resetting the counter, cursor and mode flags ends the shape. Further
                        ' clicks record nothing until a mode and a matching cursor are set again.
                        GridDrawingModule.LineCounter = 0
                        Me.Cursor = Cursors.Arrow
                        GridDrawingModule.IsLineMode = False
                        GridDrawingModule.IsEllipseMode = False
                        GridDrawingModule.IsRectangleMode = False
                        ' The redraw draws the new record over the last preview from the
                        ' mouse-move handler.
                        GridDrawingModule.DrawGridConnections(sender, diproi)
                End Select
            End If
            ' Label rectangles are recorded whatever the cursor is. The first click switches the
            ' cursor to UpArrow as a cue. The second click stores "Free,x,y,w,h" without colour or
            ' style, then turns ShowLabels off and restores the default cursor.
            If GridDrawingModule.ShowLabels Then
                GridDrawingModule.LastDrawnIndex += 1
                Me.Cursor = Cursors.UpArrow
                Select Case GridDrawingModule.LastDrawnIndex
                    Case 1
                        GridDrawingModule.ShapeStartX = e.X
                        GridDrawingModule.ShapeStartY = e.Y
                    Case 2
                        ' The width and height come from absolute differences, as for the shape
                        ' records, with the first click as the origin.
                        al = Math.Abs(GridDrawingModule.ShapeStartX - e.X)
                        fort = CSng(Math.Abs(CDbl(GridDrawingModule.ShapeStartY.ToString) - e.Y))
                        grt = "Free," + GridDrawingModule.ShapeStartX.ToString + "," + GridDrawingModule.ShapeStartY.ToString + "," + al.ToString + "," + fort.ToString
                        GridDrawingModule.RectangleRecords.Add(grt)
                        GridDrawingModule.LastDrawnIndex = 0
                        GridDrawingModule.ShowLabels = False
                        Me.Cursor = Cursors.Default
                        GridDrawingModule.DrawGridConnections(sender, diproi)
                End Select
            End If
        Catch ex As Exception
            MsgBox("" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Previews appear only between the first and second click, when the counter is 1. Each preview
    ''' first refreshes Panel2, which erases the previous one, and then draws a black outline from
    ''' the stored start point to the pointer.
    ''' </summary>
    Private Sub OnMouseMovePreview(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Dim diproi As PaintEventArgs = Nothing
        Dim al As Single
        Dim fort As Single
        Try
            If GridDrawingModule.IsLineMode And GridDrawingModule.LineCounter = 1 Then
                Splitprosim.Panel2.Refresh()
                Using g As Graphics = Splitprosim.Panel2.CreateGraphics()
                    g.DrawLine(Pens.Black, GridDrawingModule.ShapeStartX, GridDrawingModule.ShapeStartY, CSng(e.X), CSng(e.Y))
                End Using
            End If
            If GridDrawingModule.IsRectangleMode And GridDrawingModule.LineCounter = 1 Then
                Splitprosim.Panel2.Refresh()
                ' Here fort holds the width and al the height, which is the reverse of the
                ' mouse-up handler. Both are absolute differences from the start point.
                fort = Math.Abs(GridDrawingModule.ShapeStartX - e.X)
                al = CSng(Math.Abs(CDbl(GridDrawingModule.ShapeStartY.ToString) - e.Y))
                Using g As Graphics = Splitprosim.Panel2.CreateGraphics()
                    g.DrawRectangle(Pens.Black, GridDrawingModule.ShapeStartX, GridDrawingModule.ShapeStartY, fort, al)
                End Using
            End If
            If GridDrawingModule.IsEllipseMode And GridDrawingModule.LineCounter = 1 Then
                Splitprosim.Panel2.Refresh()
                fort = Math.Abs(GridDrawingModule.ShapeStartX - e.X)
                al = CSng(Math.Abs(CDbl(GridDrawingModule.ShapeStartY.ToString) - e.Y))
                Using g As Graphics = Splitprosim.Panel2.CreateGraphics()
                    g.DrawEllipse(Pens.Black, GridDrawingModule.ShapeStartX, GridDrawingModule.ShapeStartY, fort, al)
                End Using
            End If
            If GridDrawingModule.IsReadOnlyMode And GridDrawingModule.LineCounter = 1 Then
                Splitprosim.Panel2.Refresh()
                Using g As Graphics = Splitprosim.Panel2.CreateGraphics()
                    g.DrawLine(Pens.Black, GridDrawingModule.ShapeStartX, GridDrawingModule.ShapeStartY, CSng(e.X), CSng(e.Y))
                End Using
            End If
            ' The label preview refreshes the whole form and draws in red, which sets it apart
            ' from the black shape previews.
            If GridDrawingModule.ShowLabels And GridDrawingModule.LastDrawnIndex = 1 Then
                Me.Refresh()
                fort = Math.Abs(GridDrawingModule.ShapeStartX - e.X)
                al = CSng(Math.Abs(CDbl(GridDrawingModule.ShapeStartY.ToString) - e.Y))
                Using g As Graphics = Splitprosim.Panel2.CreateGraphics()
                    g.DrawRectangle(Pens.Red, GridDrawingModule.ShapeStartX, GridDrawingModule.ShapeStartY, fort, al)
                End Using
            End If
            ' This runs on every mouse move, even when no shape is in progress, so the stored
            ' records are drawn again each time the pointer moves.
            GridDrawingModule.DrawGridConnections(sender, diproi)

        Catch ex As Exception
            MsgBox("" & ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Redraws the stored records after a mouse-up, with no PaintEventArgs. Failures go to
    ''' ReportError instead of a message box.
    ''' </summary>
    Private Sub OnMouseUpRepaint(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Dim diproi As PaintEventArgs = Nothing
        Try
            GridDrawingModule.DrawGridConnections(sender, diproi)
        Catch ex As Exception
            MediaPlayerUtils.ReportError(ex.Message, "Error..")
        End Try
    End Sub
    Private Sub OnPanelPaintIdle(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Splitprosim.Paint

    End Sub
    ''' <summary>
    ''' Panel2 is cleared to white before all stored records are drawn again, so a preview drawn
    ''' during a move does not survive a paint. createprosimmenus joins it to Panel2.Paint, where the
    ''' drawing happens.
    ''' </summary>
    Private Sub OnPanel2Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs)
        Try
            Using g As Graphics = Splitprosim.Panel2.CreateGraphics()
                g.Clear(Color.White)
            End Using
            GridDrawingModule.DrawGridConnections(sender, e)
            ' The flag is cleared only after DrawGridConnections returns. If drawing throws, the
            ' catch runs first and the flag stays set.
            GridDrawingModule.IsRedrawNeeded = False
        Catch ex As Exception
            MsgBox("" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Adds one empty row to grddata. Filling in its cells is left to other code.
    ''' </summary>
    Public Sub ToolStripButton1NewDesign_Click(sender As Object, e As EventArgs) Handles toolStripButton1NewDesign.Click
        grddata.Rows.Add()
    End Sub

    Private Sub OnDeleteClick(sender As System.Object, e As System.EventArgs)
        deletedisplay(False)
    End Sub
    ''' <summary>
    ''' Toggles the label-drawing mode that OnMouseUpRecordShape and OnMouseMovePreview check.
    ''' LastDrawnIndex is not reset here.
    ''' </summary>
    Private Sub OnToggleLineMode(ByVal sender As Object, ByVal e As System.EventArgs)
        If GridDrawingModule.ShowLabels Then
            GridDrawingModule.ShowLabels = False
        Else
            GridDrawingModule.ShowLabels = True
        End If
    End Sub
    ''' <summary>
    ''' Builds the Colour drop-down once, while it is empty. The colour names come from
    ''' Colours_used.ini only if GridDrawingModule.ExportRows is still empty; otherwise the rows
    ''' already stored are reused. Every line is kept; unlike the other loaders, there is no "~"
    ''' filter.
    ''' </summary>
    Private Sub LoadColourMenu(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim atfs As System.IO.Stream = Nothing
        Dim grhs As System.IO.StreamReader
        Dim it As String
        Dim gat() As String
        Dim gt As String = String.Empty
        gat = Nothing
        Dim doters As Integer = 0
        it = String.Empty
        Try
            doters = 0
            If ColorToolStripMenuItem.DropDownItems.Count = 0 Then
                If GridDrawingModule.ExportRows.Count = 0 Then
                    grhs = New System.IO.StreamReader(Application.StartupPath + "\Colours_used.ini")
                    If Not IsNothing(grhs) Then
                        gt = grhs.ReadLine
                        Do Until gt Is Nothing
                            GridDrawingModule.ExportRows.Add(gt)
                            doters += 1
                            gt = grhs.ReadLine
                        Loop
                        grhs.Close()
                    End If
                End If
                doters = 0
                For Each it In GridDrawingModule.ExportRows
                    ColorToolStripMenuItem.DropDownItems.Add(it)
                    ' Each item's background shows its own colour. Color.FromName returns a colour
                    ' with all ARGB parts set to zero when the text is not a known colour name.
                    ColorToolStripMenuItem.DropDownItems.Item(doters).BackColor = Color.FromName(it)
                    ' The index matches the new item because the drop-down was empty when the loop
                    ' started.
                    AddHandler ColorToolStripMenuItem.DropDownItems.Item(doters).Click, AddressOf Me.mycolourprosim_Click
                    doters += 1
                Next
            End If
        Catch ex As Exception
            MessageBox.Show("Error Loading File" & ex.Message)
        Finally
            If Not atfs Is Nothing Then
                atfs.Close()
            End If
        End Try
    End Sub
End Class
