' Handles menu dispatch and mouse-driven shape drawing for a chemistry design canvas on the main
' form. The menu click handlers route on the lowercased Name of the clicked item to handlers
' elsewhere in the form. EnableLineDrawing, EnableRectangleDrawing and EnableEllipseDrawing set a
' cross cursor and a mode flag on DrawingModule. HandleDrawingClick then counts two clicks: it
' records the first point, and on the second it appends an encoded shape string to
' DrawingModule._activeShapeData, clears the modes and redraws through
' GridDrawingModule.DrawStoredShapes. Between the two clicks, DrawRubberBand previews the pending
' shape, and the paint, mouse-up and drag handlers repaint the stored shapes. The small setter
' handlers write line style, width, colour and font into the shared settings object, which the
' click handler reads each time it encodes a shape.
Option Strict Off
Imports System.IO
Imports WMPLib
Imports System.Math
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Imports System.Data.OleDb
Imports WMPLib.WMPPlayState
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Routes graph menu commands by the sender's Name, lowercased so that differences in case
    ''' still match. A name with no Case falls through and does nothing. An exception from the
    ''' routed handler is caught and shown with this method's name as the caption.
    ''' </summary>
    Public Sub gphmenucnt_Click(sender As System.Object, e As System.EventArgs)
        Try
            ' Because sender is typed Object, .Name is resolved at run time, which Option Strict
            ' Off allows. A sender without a Name property raises an exception, and the Catch
            ' below shows it.
            Select Case sender.Name.ToString.ToLower

                Case "savegraph"
                    ToolStripButton3savegraph_Click(sender, e)
                Case "opengraph"
                    ToolStripButton2opengraph_Click(sender, e)
                Case "copygraph"
                    ToolStripButton2copygraph_Click(sender, e)
                Case "pastegraph"
                    ToolStripButton2pastegraph_Click(sender, e)
                Case "settingsgraph"
                    ToolStripButton2Settingsgraph_Click(sender, e)
                Case "printgraph"
                    ToolStripButton2printgraph_Click(sender, e)
                Case "graphprintpreview"
                    ToolStripButton1graphprintpreview_Click(sender, e)
                Case "graphprintpage"
                    ToolStripButton2graphprintpage_Click(sender, e)


            End Select

        Catch ex As Exception
            MediaPlayerUtils.ShowMessage(ex.Message, "gphmenucnt_Click")
        End Try


    End Sub

    ''' <summary>
    ''' Handles "newgraph" and "premove". For "premove" it builds a key "cell0___cell1" for each
    ''' selected grid row and passes the whole list to deleteitem in one call.
    ''' </summary>
    Public Sub gphmenupros_Click(sender As System.Object, e As System.EventArgs)
        Dim helplist As New ArrayList
        Dim k As Integer = 0

        Try
            Select Case sender.Name.ToString.ToLower
                Case "newgraph"
                    ToolStripButton1NewDesign_Click(sender, e)
                Case "premove"



                    Try
                        ' Example: if rows 0 and 2 are selected and hold ("A","1") and ("B","2"),
                        ' helplist becomes {"A___1","B___2"}. The grid's new-row placeholder is
                        ' skipped even when it is selected.
                        For k = 0 To Me.grddata.Rows.Count - 1
                            If Me.grddata.Rows(k).Selected Then
                                If Not Me.grddata.Rows(k).IsNewRow Then
                                    ' Both cells must hold a value, because ToString on Nothing
                                    ' would throw. A row with either cell empty is left out of the
                                    ' delete list.
                                    If Not IsNothing(Me.grddata.Rows(k).Cells(0).Value) And Not IsNothing(Me.grddata.Rows(k).Cells(1).Value) Then
                                        helplist.Add(Me.grddata.Rows(k).Cells(0).Value.ToString & "___" & _
                                                     Me.grddata.Rows(k).Cells(1).Value.ToString)

                                    End If
                                End If
                            End If
                        Next
                        ' deleteitem runs only when at least one row qualified, so an empty or
                        ' unusable selection deletes nothing.
                        If helplist.Count > 0 Then
                            deleteitem(helplist) 'Call delete function

                        End If
                    Catch ex As Exception
                        ' An error while collecting rows or deleting them is shown here under its
                        ' own caption and does not reach the outer Catch.
                        MediaPlayerUtils.ShowMessage(ex.Message, "deletemenu_Click")
                    End Try

            End Select
        Catch ex As Exception
            MediaPlayerUtils.ShowMessage(ex.Message, "gphmenupros_Click")
        End Try


    End Sub

    ''' <summary>
    ''' Process menu router. The item names map to actions only through this table: "copy", "paste"
    ''' and "selectall" enable process line, rectangle and ellipse drawing, and "exptoclipboard"
    ''' removes items in the selection. There is no Try here, so an exception from a called handler
    ''' propagates to the caller.
    ''' </summary>
    Public Sub promenu_Click(sender As System.Object, e As System.EventArgs)
        Select Case sender.Name.ToString.ToLower
            Case "newgraph"
                ToolStripButton1NewDesign_Click(sender, e)
            Case "expanchemical"
                ToggleRunFlag(sender, e)
            Case "exptoclipboard"
                RemoveItemsInSelection(sender, e)
            Case "copy"
                EnableProcessLineDrawing(sender, e)
            Case "paste"
                EnableProcessRectangleDrawing(sender, e)
            Case "selectall"
                EnableProcessEllipseDrawing(sender, e)
            Case "delete"
                EmptyHandlerD(sender, e)

            Case "start"
                btnstartgo_Click(sender, e)
            Case "stop"
                ToolStripButton1stop_Click(sender, e)


            Case "goproperties"
                btnsettingsgo_Click(sender, e)

            Case "print"
                ToolStripButton1print_Click(sender, e)
            Case "printpreview"
                ToolStripButton1printpreview_Click(sender, e)


        End Select
    End Sub

    ''' <summary>
    ''' Chemical-designer menu router. "copy", "paste" and "selectall" call this file's
    ''' EnableLineDrawing, EnableRectangleDrawing and EnableEllipseDrawing. "delete" calls ResetView
    ''' and "exptoclipboard" clears items in the region. There is no Try, so errors propagate.
    ''' </summary>
    Public Sub chemenucnt_Click(sender As System.Object, e As System.EventArgs)
        Select Case sender.Name.ToString.ToLower
            Case "newcharacter"
                LoadUsersMenu(sender, e)
            Case "expanchemical"
                ToggleRunFlag(sender, e)
            Case "exptoclipboard"
                ClearItemsInRegion(sender, e)
            Case "copy"
                EnableLineDrawing(sender, e)
            Case "paste"
                EnableRectangleDrawing(sender, e)
            Case "selectall"
                EnableEllipseDrawing(sender, e)
            Case "delete"
                ResetView(sender, e)
            Case "print"
                Printchemdes_Click(sender, e)
            Case "printpreview"
                Printpreviewchemdes_Click(sender, e)

        End Select
    End Sub

    Private Sub ResetDrawingState(ByVal sender As System.Object, ByVal e As System.EventArgs)
        DrawingModule.AddCanvasLabel(False, Nothing)
    End Sub

    ''' <summary>
    ''' Each block runs only when its shared flag is set, and it clears the flag before repainting.
    ''' IsPanelCollapsed causes every picture box named in DrawingModule._activeControlKeys to be
    ''' invalidated. IsEditMode causes every label named in _pageControlNames to be invalidated.
    ''' </summary>
    Private Sub RefreshPicturesAndLabels(sender As System.Object, e As System.EventArgs)

        Dim ctrlname As String = String.Empty

        If GridDrawingModule.IsPanelCollapsed Then
            GridDrawingModule.IsPanelCollapsed = False

            For Each ctrlname In DrawingModule._activeControlKeys
                Dim as1() As Control
                ' Only the first control found for each name is invalidated, and a name with no
                ' match is skipped. CType throws if the first match is not a PictureBox.
                as1 = GridDrawingModule.FindControlsInTab(ctrlname, String.Empty)
                If as1.Length > 0 Then
                    Dim pc3 As PictureBox = CType(as1(0), PictureBox)
                    pc3.Invalidate()

                End If

            Next

        End If

        If LabelEventHandlers.IsEditMode Then
            LabelEventHandlers.IsEditMode = False

            For Each ctrlname In DrawingModule._pageControlNames
                Dim as1() As Control
                as1 = GridDrawingModule.FindControlsInTab(ctrlname, String.Empty)
                If as1.Length > 0 Then
                    ' As above, CType throws if the first match for a page control name is not a
                    ' Label.
                    Dim las1 As Label = CType(as1(0), Label)
                    las1.Invalidate()

                End If

            Next

        End If


    End Sub

    ''' <summary>
    ''' Drag handler. It refreshes the canvas, clears it to white through a Graphics created on it,
    ''' and then redraws every stored shape on top. This order matters, because clearing after
    ''' DrawStoredShapes would wipe the shapes out.
    ''' </summary>
    Private Sub ClearCanvas(sender As System.Object, e As System.Windows.Forms.DragEventArgs)
        Try
            GetMenuSeparatorOne().Refresh()
            GetMenuSeparatorOne().CreateGraphics.Clear(Color.White)

            GridDrawingModule.DrawStoredShapes("")
        Catch ex As Exception
            MsgBox("Problem in move on  pictures problem" & ex.Message)
        End Try

    End Sub


    ''' <summary>
    ''' Places a shape with two clicks. The first click stores the start point in DrawingModule, and
    ''' the second builds the shape record. A separate block does the same for a selection rectangle
    ''' when _isGridEnabled is set.
    ''' </summary>
    Private Sub HandleDrawingClick(sender As System.Object, e As System.Windows.Forms.MouseEventArgs)
        Dim f1 As Single
        Dim f2 As Single
        Dim t1 As String
        Dim t2 As String
        Dim t3 As String
        Dim t4 As String
        Dim t5 As String
        Dim t6 As String

        Dim t7 As String = "1"
        Try

            ' This runs only while the cursor is Cross or Help. The Enable*Drawing handlers set
            ' Cross, and case 2 below resets the cursor to Arrow, which stops the count.
            If (Me.Cursor Is Cursors.Cross Or Me.Cursor Is Cursors.Help) Then
                'allows to draw lines etc
                DrawingModule._clickCount = DrawingModule._clickCount + 1 'find i mouse is down

                ' Settings are read again on every click, so a style or colour changed between the
                ' two clicks applies to the finished shape.
                t2 = SettingsModule.GetSettings().endlinechemdes.ToString
                t7 = SettingsModule.GetSettings().linewidthchemdes.ToString
                t4 = SettingsModule.GetSettings().startlinechemdes.ToString
                t3 = SettingsModule.GetSettings().linetypchemdes.ToString
                t1 = SettingsModule.GetSettings().colourchemdesgr.Name.ToString

                ' The style suffix order is line type, start cap, end cap, width. For example,
                ' line type 2, start 1, end 0 and width 3 give "2,1,0,3".
                t6 = t3 & "," & t4 & "," & t2 & "," & t7
                ' Case 1 only stores the point. Case 2 finishes the shape and sets the counter
                ' back to 0, so the next click starts a new shape.
                Select Case DrawingModule._clickCount
                    Case 1 'get coordinates

                        DrawingModule._shapeStartX = e.X
                        DrawingModule._shapeStartY = e.Y


                    Case 2 'draw line


                        If DrawingModule._isLineMode Then 'draw line
                            ' Example: colour Red, first click (10,20) and second click (50,60)
                            ' with suffix "2,1,0,3" give "lineRed;10,20,50,60,2,1,0,3". A line
                            ' stores both end points.
                            t5 = "line" & t1 & ";" & DrawingModule._shapeStartX.ToString & "," & DrawingModule._shapeStartY.ToString & "," & e.X.ToString & "," & e.Y.ToString & "," & t6
                            DrawingModule._activeShapeData.Add(t5) 'add graph to array


                        End If
                        If DrawingModule._isRectangleMode Then
                            ' A rectangle stores the first click as its corner and the absolute
                            ' differences as width and height. For example, clicks at (50,40) and
                            ' then (10,10) give "rectRed;50,40,40,30,..." and the stored corner
                            ' stays at the first click.
                            f1 = Math.Abs(DrawingModule._shapeStartX - e.X)
                            f2 = Math.Abs(DrawingModule._shapeStartY - e.Y)

                            t5 = "rect" & t1 & ";" & DrawingModule._shapeStartX.ToString & "," & DrawingModule._shapeStartY.ToString & "," & f1.ToString & "," & f2.ToString & "," & t6
                            DrawingModule._activeShapeData.Add(t5) 'add graph to array

                        End If

                        If DrawingModule._isEllipseMode Then
                            ' An ellipse uses the same bounding-box encoding as the rectangle,
                            ' with the prefix "elli". If more than one mode flag is set, each one
                            ' adds its own entry for the same two clicks.
                            f1 = Math.Abs(DrawingModule._shapeStartX - e.X)
                            f2 = Math.Abs(DrawingModule._shapeStartY - e.Y)

                            t5 = "elli" & t1 & ";" & DrawingModule._shapeStartX.ToString & "," & DrawingModule._shapeStartY.ToString & "," & f1.ToString & "," & f2.ToString & "," & t6

                            DrawingModule._activeShapeData.Add(t5) 'add graph to array
                        End If


                        ' These entries carry no style suffix. The second one starts at
                        ' GridDrawingModule.ShapeStartX and ShapeStartY, not at this designer's first click.
                        ' _isResizing is not cleared below.
                        If DrawingModule._isResizing Then
                            t5 = "line" & t1 & ";" & DrawingModule._shapeStartX.ToString & "," & DrawingModule._shapeStartY.ToString & "," & e.X.ToString & "," & e.Y.ToString
                            DrawingModule._activeShapeData.Add(t5) 'add graph to array

                            t5 = "line" & t1 & ";" & GridDrawingModule.ShapeStartX.ToString & "," & GridDrawingModule.ShapeStartY.ToString & "," & e.X.ToString & "," & e.Y.ToString
                            DrawingModule._activeShapeData.Add(t5) 'add graph to array



                        End If


                        ' This reset runs after every second click, whichever mode was active. The
                        ' Arrow cursor makes the Cross/Help test fail until a mode is enabled
                        ' again.
                        DrawingModule._clickCount = 0
                        Me.Cursor = Cursors.Arrow

                        DrawingModule._isLineMode = False
                        DrawingModule._isEllipseMode = False
                        DrawingModule._isRectangleMode = False
                        GridDrawingModule.DrawStoredShapes("")

                End Select


            End If

            'erases picture markers not graphs
            If DrawingModule._isGridEnabled = True Then
                ' The selection path keeps its own counter, _tabCounter, but shares _shapeStartX
                ' and _shapeStartY with the shape path. The cursor shows UpArrow while a selection
                ' is in progress.
                DrawingModule._tabCounter = DrawingModule._tabCounter + 1 'find i mouse is down
                Me.Cursor = Cursors.UpArrow
                Select Case DrawingModule._tabCounter
                    Case 1 'get coordinates

                        DrawingModule._shapeStartX = e.X
                        DrawingModule._shapeStartY = e.Y

                    Case 2
                        f1 = Math.Abs(DrawingModule._shapeStartX - e.X)
                        f2 = Math.Abs(DrawingModule._shapeStartY - e.Y)


                        ' A selection stores no colour or style. For example, clicks at (10,20)
                        ' and (40,60) add "rect;10,20,30,40" to _pendingSelections.
                        t5 = "rect" & ";" & DrawingModule._shapeStartX.ToString & "," & DrawingModule._shapeStartY.ToString & "," & f1.ToString & "," & f2.ToString
                        DrawingModule._pendingSelections.Add(t5)
                        ' The counter and the flag are both cleared, so each selection is a single
                        ' two-click action.
                        DrawingModule._tabCounter = 0
                        DrawingModule._isGridEnabled = False
                        Me.Cursor = Cursors.Default
                        GridDrawingModule.DrawStoredShapes("")

                End Select

            End If

        Catch ex As Exception
            MsgBox("problem in mouse down pic  problem" & ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Mouse-move preview. While a first click is recorded, it refreshes the canvas to erase the
    ''' previous preview and then draws a black outline from the stored start point to the pointer.
    ''' It uses the same absolute width and height as HandleDrawingClick, so the preview matches the
    ''' stored shape.
    ''' </summary>
    Private Sub DrawRubberBand(sender As System.Object, e As System.Windows.Forms.MouseEventArgs)
        Dim f1 As Single
        Dim f2 As Single
        Try

            If DrawingModule._isLineMode = True And DrawingModule._clickCount = 1 Then

                GetMenuSeparatorOne().Refresh()
                GetMenuSeparatorOne().CreateGraphics.DrawLine(Pens.Black, DrawingModule._shapeStartX, DrawingModule._shapeStartY, e.X, e.Y)

            End If
            If DrawingModule._isRectangleMode = True And DrawingModule._clickCount = 1 Then

                GetMenuSeparatorOne().Refresh()
                f1 = Math.Abs(DrawingModule._shapeStartX - e.X)
                f2 = Math.Abs(DrawingModule._shapeStartY - e.Y)
                GetMenuSeparatorOne().CreateGraphics.DrawRectangle(Pens.Black, DrawingModule._shapeStartX, DrawingModule._shapeStartY, f1, f2)


            End If

            If DrawingModule._isEllipseMode = True And DrawingModule._clickCount = 1 Then

                GetMenuSeparatorOne().Refresh()
                f1 = Math.Abs(DrawingModule._shapeStartX - e.X)
                f2 = Math.Abs(DrawingModule._shapeStartY - e.Y)
                GetMenuSeparatorOne().CreateGraphics.DrawEllipse(Pens.Black, DrawingModule._shapeStartX, DrawingModule._shapeStartY, f1, f2)

            End If
            If DrawingModule._isResizing = True And DrawingModule._clickCount = 1 Then

                GetMenuSeparatorOne().Refresh()

                GetMenuSeparatorOne().CreateGraphics.DrawLine(Pens.Black, DrawingModule._shapeStartX, DrawingModule._shapeStartY, e.X, e.Y)

            End If

            ' The selection preview is drawn in red. It refreshes the whole form rather than only
            ' the canvas.
            If DrawingModule._isGridEnabled = True And DrawingModule._tabCounter = 1 Then
                Me.Refresh()


                f1 = Math.Abs(DrawingModule._shapeStartX - e.X)
                f2 = Math.Abs(DrawingModule._shapeStartY - e.Y)
                GetMenuSeparatorOne().CreateGraphics.DrawRectangle(Pens.Red, DrawingModule._shapeStartX, DrawingModule._shapeStartY, f1, f2)


            End If

            ' Stored shapes are redrawn on every move, so the Refresh calls above do not leave
            ' them erased.
            GridDrawingModule.DrawStoredShapes("")

        Catch ex As Exception
            MsgBox("Problem in mouse move  graphical problem" & ex.Message)
        End Try
    End Sub

    Private Sub HandleCanvasMouseUp(sender As System.Object, e As System.Windows.Forms.MouseEventArgs)

        Try
            ' Releasing the mouse only redraws the stored shapes. Shape state changes happen on
            ' mouse down.
            GridDrawingModule.DrawStoredShapes("")
        Catch ex As Exception
            MsgBox("problem in mouse up   problem" & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' The paint handler clears the canvas to white and redraws every stored shape. It draws
    ''' through a Graphics it creates itself, not through e.Graphics.
    ''' </summary>
    Private Sub CanvasPaint(sender As System.Object, e As System.Windows.Forms.PaintEventArgs)

        Try
            GetMenuSeparatorOne().CreateGraphics.Clear(Color.White)
            GridDrawingModule.DrawStoredShapes("")
        Catch ex As Exception
            MsgBox("problem in paint  problem" & ex.Message)
        End Try

    End Sub


    ''' <summary>
    ''' Each line-type setter writes a fixed code from 0 to 4. HandleDrawingClick places this value
    ''' first in the style suffix of each new shape.
    ''' </summary>
    Private Sub SetLineTypeFour2(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SettingsModule.GetSettings().linetypchemdes = 4
    End Sub
    Private Sub SetLineTypeThree2(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SettingsModule.GetSettings().linetypchemdes = 3
    End Sub
    Private Sub SetLineTypeTwo2(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SettingsModule.GetSettings().linetypchemdes = 2
    End Sub
    Private Sub SetLineTypeOne2(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SettingsModule.GetSettings().linetypchemdes = 1
    End Sub
    Private Sub SetLineTypeZero2(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SettingsModule.GetSettings().linetypchemdes = 0
    End Sub
    ''' <summary>
    ''' The start-cap setters write 0, 1 or 2. This value is the second field of the style suffix.
    ''' </summary>
    Private Sub SetStartLineTwo2(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SettingsModule.GetSettings().startlinechemdes = 2
    End Sub
    Private Sub SetStartLineOne2(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SettingsModule.GetSettings().startlinechemdes = 1
    End Sub
    Private Sub SetStartLineZero2(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SettingsModule.GetSettings().startlinechemdes = 0
    End Sub
    ''' <summary>
    ''' The end-cap setters write 0, 1 or 2. This value is the third field of the style suffix.
    ''' </summary>
    Private Sub SetEndLineTwo2(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SettingsModule.GetSettings().endlinechemdes = 2
    End Sub
    Private Sub SetEndLineOne2(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SettingsModule.GetSettings().endlinechemdes = 1
    End Sub
    Private Sub SetEndLineZero2(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SettingsModule.GetSettings().endlinechemdes = 0
    End Sub

    ''' <summary>
    ''' Converts the combo box text to Single. Empty or non-numeric text throws an
    ''' InvalidCastException, which is not caught here. The width becomes the last field of the
    ''' style suffix.
    ''' </summary>
    Private Sub SetLineWidth(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SettingsModule.GetSettings().linewidthchemdes = CType(ComboBoxSelection().Text, Single)
    End Sub

    ''' <summary>
    ''' Sets the Cross cursor that HandleDrawingClick tests for. Other mode flags are not cleared
    ''' here, so a mode enabled earlier still applies on the next second click.
    ''' </summary>
    Private Sub EnableLineDrawing(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' One flag per mode. Rectangle and ellipse use _isRectangleMode and _isEllipseMode, which are
        ' read as shape kinds in the click handler.
        Me.Cursor = Cursors.Cross
        DrawingModule._isLineMode = True
    End Sub

    Private Sub EnableRectangleDrawing(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Cursor = Cursors.Cross
        DrawingModule._isRectangleMode = True
    End Sub

    Private Sub EnableEllipseDrawing(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Cursor = Cursors.Cross
        DrawingModule._isEllipseMode = True
    End Sub

    ''' <summary>
    ''' Builds the colour submenu only while it is empty, so items and Click handlers are never
    ''' added twice. The list of colour names is read once into GridDrawingModule.ExportRows from
    ''' standardwait.txt, one name per line, and that cached list is reused after that.
    ''' </summary>
    Private Sub LoadColourItems(sender As System.Object, e As System.EventArgs)
        Dim stri As System.IO.Stream = Nothing

        Dim myreader As System.IO.StreamReader
        Dim tline As String = String.Empty
        Dim world As String() = Nothing
        Dim kcnt As Integer = 0
        Dim tc As String = String.Empty

        Try
            kcnt = 0


            'make wheel of colours 
            If ColourToolStripMenuItemchem1.DropDownItems.Count = 0 Then 'add color buttons

                If GridDrawingModule.ExportRows.Count = 0 Then
                    ' If the file is missing, the StreamReader constructor throws, and the Catch
                    ' below reports it under the "color problem" caption.
                    myreader = New System.IO.StreamReader(Application.StartupPath + "\standardwait.txt")
                    If Not IsNothing(myreader) Then
                        tline = myreader.ReadLine()
                        Do Until tline Is Nothing
                            GridDrawingModule.ExportRows.Add(tline)

                            kcnt = kcnt + 1 'used first to draw circle
                            tline = myreader.ReadLine()

                        Loop
                        myreader.Close()


                    End If
                End If

                'populate colors scroll them add event onclick to the colorsbuttons
                kcnt = 0
                ' kcnt indexes the new items in step with the list. This works because the submenu
                ' was empty when the loop began.
                For Each tc In GridDrawingModule.ExportRows
                    ColourToolStripMenuItemchem1.DropDownItems.Add(tc)
                    ' The item's BackColor comes from Color.FromName of the line text.
                    ' mycolourchemdes_Click reads this BackColor back as the selected colour.
                    ColourToolStripMenuItemchem1.DropDownItems(kcnt).BackColor = Color.FromName(tc)
                    AddHandler ColourToolStripMenuItemchem1.DropDownItems(kcnt).Click,
                      AddressOf mycolourchemdes_Click


                    kcnt = kcnt + 1
                Next

            End If

        Catch ex As Exception
            MediaPlayerUtils.ShowMessage("colour problem" & ex.Message, "color problem")

        Finally
            If Not stri Is Nothing Then
                stri.Close()
            End If

        End Try


    End Sub
    ''' <summary>
    ''' Reads the clicked item's BackColor through late binding, stores it as the shape colour and
    ''' saves the settings. HandleDrawingClick places this colour's Name directly after the shape
    ''' prefix, for example "Red" in "lineRed;...".
    ''' </summary>
    Public Sub mycolourchemdes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Try

            'all images except letters
            SettingsModule.GetSettings().colourchemdesgr = CType(sender.BackColor, Color)
            SettingsModule.GetSettings().Save()

        Catch ex As Exception
            MediaPlayerUtils.ShowMessage(ex.Message, "mycolourchemdes_Click")
        End Try
    End Sub

    ''' <summary>
    ''' Opens a font dialog with colour selection shown. Only an OK result writes the chosen text
    ''' colour and font. Cancel leaves the settings unchanged, and nothing is saved here.
    ''' </summary>
    Private Sub ChooseFont2(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim nw As New FontDialog ' FontDialog
        'setting fondialog

        nw.ShowColor = True 'show color when come back is a button color
        nw.ShowApply = True
        nw.ShowEffects = True
        nw.ShowHelp = True

        'showing dialog


        If nw.ShowDialog = Windows.Forms.DialogResult.OK Then
            SettingsModule.GetSettings().colourchemdestext = nw.Color 'set colour for all picture boxes
            SettingsModule.GetSettings().fontchemdes = nw.Font
        End If
    End Sub

End Class
