' Manages the picture boxes placed on a drawing canvas: it paints eight 5-pixel handles and a
' frame around each box, hit-tests those handles, and creates boxes with their mouse, drag and
' paint handlers. It also saves and loads the layout as pipe-delimited text lines. Saving walks
' DrawingModule._activeControlKeys, _activeShapeData and _pageControlNames and writes
' PICTURECONTROL, MENUDISPLAY and LABELCONTROL records. Opening reads those records back,
' rebuilding boxes through createpiccontrolchemdes and passing labels to
' DrawingModule.AddCanvasLabel. Flags shared in GridDrawingModule decide whether handles are
' painted black or white. saveprosimfile separately appends the grid's rows to a text file as
' padded columns.
Imports System.IO
Imports System.Text
Imports System.Runtime.InteropServices

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form


    '  WritePrivateProfileString API used to write to the Windows INI files

    Public Sub UndrawSelRectAndSetFlags(ByVal sender As Object)

        '!!!!!erase any existing selection rectangle!!!!
        If Not GridDrawingModule.IsImportBusy Then
            ' Hide is called late-bound on an Object, so sender must expose Hide; once
            ' IsImportBusy is set, later calls leave the control alone until something clears the
            ' flag.
            sender.Hide()
        End If

        'set flags to show that pic was dragged
        GridDrawingModule.IsImportBusy = True
        ' Both flags are set on every call, whether or not the control was hidden.
        GridDrawingModule.HasPendingNodes = True
    End Sub

    'Graphic function drawing selection RECTANGLE around chosen object
    Private Sub PaintSelectionHandles(sender As Object, e As PaintEventArgs)

        ' The pens are created on each paint and disposed at the end of the method, so every
        ' repaint allocates fresh GDI objects.
        Dim myPen As Pen = New Pen(System.Drawing.Color.Black, 1)
        Dim myPenthick As Pen = New Pen(System.Drawing.Color.Black, 2)

        Dim caprect As Rectangle
        ' The frame spans the whole client area of the sender, which must expose Width and Height
        ' through late binding.
        caprect = New System.Drawing.Rectangle(0, 0, sender.Width, sender.Height)
        Dim rectTopLeft, rectTopRight, rectTopMid, rectBottomRight, rectMidRight, rectBottomLeft, rectMidLeft, rectMidBottom As Rectangle

        ' The half sizes are Single, and the subtraction of 2.5 produces fractional values that
        ' the Integer Rectangle constructor rounds. For example, width 100 gives 50 - 2.5 = 47.5,
        ' which rounds to 48, and width 101 gives 48 exactly.
        Dim halfofx As Single = sender.Width / 2
        Dim halfofy As Single = sender.Height / 2

        rectTopLeft = New System.Drawing.Rectangle(0, 0, 5, 5)
        rectTopMid = New System.Drawing.Rectangle(halfofx - 2.5, 0, 5, 5)
        rectTopRight = New System.Drawing.Rectangle(sender.Width - 5, 0, 5, 5)
        rectMidRight = New System.Drawing.Rectangle(sender.Width - 5, halfofy - 2.5, 5, 5)
        rectBottomRight = New System.Drawing.Rectangle(sender.Width - 5, sender.Height - 5, 5, 5)
        rectMidBottom = New System.Drawing.Rectangle(halfofx - 2.5, sender.Height - 5, 5, 5)
        rectBottomLeft = New System.Drawing.Rectangle(0, sender.Height - 5, 5, 5)
        rectMidLeft = New System.Drawing.Rectangle(0, halfofy - 2.5, 5, 5)

        ' The repeated IsPanelCollapsed test makes this equivalent to collapsed, not import-busy
        ' and not stable. Only then are the handles drawn in black.
        If (GridDrawingModule.IsPanelCollapsed And Not GridDrawingModule.IsImportBusy And (GridDrawingModule.IsPanelCollapsed And Not GridDrawingModule.IsStable)) Then


            e.Graphics.DrawRectangle(myPenthick, caprect)

            e.Graphics.DrawRectangle(myPen, rectTopLeft)

            e.Graphics.DrawRectangle(myPen, rectTopMid)
            e.Graphics.DrawRectangle(myPen, rectTopRight)
            e.Graphics.DrawRectangle(myPen, rectMidLeft)
            e.Graphics.DrawRectangle(myPen, rectMidRight)
            e.Graphics.DrawRectangle(myPen, rectBottomLeft)
            e.Graphics.DrawRectangle(myPen, rectMidBottom)
            e.Graphics.DrawRectangle(myPen, rectBottomRight)
        Else
            ' In every other state, the same frame and handles are painted in white instead of
            ' black, with their own pens that are disposed inside this branch.
            Dim myWhitePen As Pen = New Pen(System.Drawing.Color.White, 1)
            Dim myWhitePenthick As Pen = New Pen(System.Drawing.Color.White, 2)
            e.Graphics.DrawRectangle(myWhitePenthick, caprect)

            e.Graphics.DrawRectangle(myWhitePen, rectTopLeft)

            e.Graphics.DrawRectangle(myWhitePen, rectTopMid)
            e.Graphics.DrawRectangle(myWhitePen, rectTopRight)
            e.Graphics.DrawRectangle(myWhitePen, rectMidLeft)
            e.Graphics.DrawRectangle(myWhitePen, rectMidRight)
            e.Graphics.DrawRectangle(myWhitePen, rectBottomLeft)
            e.Graphics.DrawRectangle(myWhitePen, rectMidBottom)
            e.Graphics.DrawRectangle(myWhitePen, rectBottomRight)
            myWhitePen.Dispose()
            myWhitePenthick.Dispose()
        End If
        myPen.Dispose()
        myPenthick.Dispose()
    End Sub

    ''' <summary>
    ''' Restores the form's arrow cursor when the pointer leaves a picture box. The cursor is set on
    ''' the form, not on the box.
    ''' </summary>
    Private Sub ResetCursorOnLeave(ByVal sender As Object, ByVal e As EventArgs)
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' The handle tests use inclusive bounds, so each one accepts a 6x6 pixel area, the same pixels
    ''' DrawRectangle covers for a 5x5 rectangle. The sender is not consulted for the corner at the
    ''' origin.
    ''' </summary>
    Private Function HitTopLeft(ByVal sender As Object, ByVal pt As Point) As Boolean
        Dim hit As Boolean = False
        If pt.X >= 0 And pt.X <= 5 And pt.Y >= 0 And pt.Y <= 5 Then
            hit = True
        End If
        Return hit
    End Function

    Private Function HitTopCenter(ByVal sender As Object, ByVal pt As Point) As Boolean
        Dim hit As Boolean = False
        ' The test compares against the unrounded centre. For width 100, X from 47.5 to 52.5
        ' matches, so integer X 48 through 52 hits, while the painted handle starts at the rounded
        ' 48.
        If pt.X >= sender.Width / 2 - 2.5 And pt.X <= sender.Width / 2 + 2.5 And pt.Y >= 0 And pt.Y <= 5 Then
            hit = True
        End If
        Return hit
    End Function

    Private Function HitTopRight(ByVal sender As Object, ByVal pt As Point) As Boolean
        Dim hit As Boolean = False
        ' The right-side tests accept X up to Width itself, one pixel past the last client column.
        If pt.X >= sender.Width - 5 And pt.X <= sender.Width And pt.Y >= 0 And pt.Y <= 5 Then
            hit = True
        End If
        Return hit
    End Function

    Private Function HitMiddleRight(ByVal sender As Object, ByVal pt As Point) As Boolean
        Dim hit As Boolean = False
        ' The vertical range is the unrounded half height plus or minus 2.5. For height 60, Y from
        ' 27.5 to 32.5 hits, which means integers 28 to 32.
        If pt.X >= sender.Width - 5 And pt.X <= sender.Width And pt.Y >= sender.Height / 2 - 2.5 And pt.Y <= sender.Height / 2 + 2.5 Then
            hit = True
        End If
        Return hit
    End Function

    Private Function HitBottomRight(ByVal sender As Object, ByVal pt As Point) As Boolean
        Dim hit As Boolean = False
        ' The bottom-right corner combines the right-edge X range with the bottom-edge Y range
        ' used by the other bottom handles.
        If pt.X >= sender.Width - 5 And pt.X <= sender.Width And pt.Y >= sender.Height - 5 And pt.Y <= sender.Height Then
            hit = True
        End If
        Return hit
    End Function

    Private Function HitBottomCenter(ByVal sender As Object, ByVal pt As Point) As Boolean
        Dim hit As Boolean = False
        If pt.X >= sender.Width / 2 - 2.5 And pt.X <= sender.Width / 2 + 2.5 And pt.Y >= sender.Height - 5 And pt.Y <= sender.Height Then
            hit = True
        End If
        Return hit
    End Function

    Private Function HitBottomLeft(ByVal sender As Object, ByVal pt As Point) As Boolean
        Dim hit As Boolean = False
        If pt.X >= 0 And pt.X <= 5 And pt.Y >= sender.Height - 5 And pt.Y <= sender.Height Then
            hit = True
        End If
        Return hit
    End Function

    Private Function HitMiddleLeft(ByVal sender As Object, ByVal pt As Point) As Boolean
        Dim hit As Boolean = False
        If pt.X >= 0 And pt.X <= 5 And pt.Y >= sender.Height / 2 - 2.5 And pt.Y <= sender.Height / 2 + 2.5 Then
            hit = True
        End If
        Return hit
    End Function


    'ToolStripButton2 chemnew_Click
    Public Sub ToolStripButton2chemnew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolStripButton2ChemNew.Click
        ' The confirmation step runs before the canvas is cleared, so ClearDrawing always follows
        ' it in this order.
        DrawingModule.ConfirmedAction()
        DrawingModule.ClearDrawing()
    End Sub

    ''' <summary>
    ''' The output path comes from the settings' prosimdatfilename, and the writer opens it in
    ''' append mode, so each call adds rows after any earlier content. Any exception makes the
    ''' function return False.
    ''' </summary>
    Public Function saveprosimfile(ByVal sfilename As String, ByVal icount As Integer) As Boolean

        Try

            Dim filesave As SaveFileDialog = New SaveFileDialog()
            Dim rowcnt As ArrayList = New ArrayList
            Dim columncnt As ArrayList = New ArrayList

            Dim exportedline As String = String.Empty
            Dim sHeader As String = String.Empty
            Dim converter As System.ComponentModel.TypeConverter = System.ComponentModel.TypeDescriptor.GetConverter(GetType(Font))
            Dim savedcellval As String = String.Empty
            Dim headertext As String = String.Empty
            Dim outputheaders As String = String.Empty
            Dim columnindex As Integer = 0

            Dim sw As StreamWriter = New StreamWriter(SettingsModule.GetSettings().prosimdatfilename.ToString, True)
            Dim rowindex As Integer = 0
            Dim stringleng As Integer
            ' Resets the shared page name, which the open and save paths also use as a scratch
            ' value.
            GridDrawingModule.CurrentPageName = String.Empty

            ' Each grid row becomes one output line, with every cell followed by " |".
            For rowindex = 0 To grddata.Rows.Count - 1 Step 1
                For columnindex = 0 To grddata.Columns.Count - 1 Step 1

                    headertext = grddata.Rows(rowindex).Cells(columnindex).OwningColumn.HeaderText
                    If Not IsNothing(grddata.Rows(rowindex).Cells(columnindex).Value) Then
                        savedcellval = grddata.Rows(rowindex).Cells(columnindex).Value.ToString

                    Else
                        savedcellval = "" 'change all to empty fields
                    End If
                    ' Numeric text is normalised to five decimals. For example, "3.5" becomes
                    ' "3.50000" and "12" becomes "12.00000".
                    If IsNumeric(savedcellval) Then
                        savedcellval = CDbl(savedcellval).ToString("#0.00000")
                    End If
                    ' Values shorter than 20 characters are padded to 20, and the header is padded
                    ' only in that case. Longer values are written at full length, so columns then
                    ' stop lining up.
                    If savedcellval.Length < 20 Then
                        stringleng = 20 - savedcellval.Length
                        savedcellval = savedcellval.PadRight(20, " "c)
                        headertext = headertext.PadRight(20, " "c)
                    End If
                    exportedline = exportedline & savedcellval & " |"
                    outputheaders = outputheaders & headertext & " |"
                Next
                ' icount is passed ByVal, so the header line is written at most once per call, and
                ' only when the caller passes a value below 1. The header line ends with the
                ' current date and time.
                If icount < 1 Then
                    sw.WriteLine(outputheaders & " " & System.DateTime.Now.ToString) 'spreadsheet output e.g. excel format headers prosim
                    icount = icount + 1
                End If
                ' The row line is written and the per-row buffers are cleared. The header buffer
                ' keeps growing, but it is written only once.
                sw.WriteLine(exportedline)
                headertext = String.Empty
                savedcellval = String.Empty
                exportedline = String.Empty

            Next

            sw.Close()
            Return True
        Catch ex As Exception
            Return False
        End Try

    End Function
    'OPEN CHEM drawing
    Public Sub ToolStripButton3chemopen_Click(sender As Object, e As EventArgs) Handles toolStripButton3ChemOpen.Click
        Dim fs As Stream = Nothing
        Dim savedstr As String = String.Empty
        Dim istrcnt As Integer = 0
        Dim rows, columns As Integer

        Dim ofd As OpenFileDialog = New OpenFileDialog()
        ' The dialog starts in the Prosimagefolder folder under the application's start-up path
        ' and shows only *.frndraw files.
        ofd.InitialDirectory = System.Windows.Forms.Application.StartupPath & "\Prosimagefolder"
        ofd.Filter = "Prosim Freinsdraw Graph files|*.frndraw"
        ofd.FilterIndex = 1
        ofd.RestoreDirectory = True
        If ofd.ShowDialog() = DialogResult.OK Then
            Try
                fs = ofd.OpenFile()
                Dim srslt As StreamReader = New StreamReader(fs)
                If Not IsNothing(srslt) Then
                    savedstr = srslt.ReadLine()
                    Do While (Not savedstr Is Nothing)
                        ' Lines of four characters or fewer are skipped without being split.
                        If savedstr.Length > 4 Then

                            Dim substrarr() As String = savedstr.Split(GridDrawingModule.FieldSeparators, StringSplitOptions.RemoveEmptyEntries)
                            ' The first field picks the record type. Any type other than the three
                            ' handled here is ignored.
                            Select Case substrarr(0)

                                Case "PICTURECONTROL"
                                    GridDrawingModule.CurrentPageName = substrarr(1)

                                    ' With the layout that Save writes, index 4 is top, 5 is left,
                                    ' 6 is height and 7 is width. Shorter records keep the rows
                                    ' and columns values from the previous record, which start at
                                    ' 0.
                                    If substrarr.Length > 6 Then
                                        rows = CInt(substrarr(6))
                                        columns = CInt(substrarr(7))
                                    End If
                                    ' Clearing the lock flag makes createpiccontrolchemdes use the
                                    ' stored image path as written, rather than rebuilding it
                                    ' under the equipment image folder.
                                    FormulaSolver._isLockedFlag = False
                                    ' The argument order maps the fields to top, left, height and
                                    ' width, in that order.
                                    createpiccontrolchemdes(GridDrawingModule.CurrentPageName, True, CInt(substrarr(4)), CInt(substrarr(5)), rows, columns)
                                Case "MENUDISPLAY"
                                    ' Drops the first 12 characters, which is the length of the
                                    ' "MENUDISPLAY|" prefix that Save adds, and stores the rest of
                                    ' the line unchanged.
                                    DrawingModule._activeShapeData.Add(savedstr.Substring(12, savedstr.Length - 12))
                                Case "LABELCONTROL"
                                    DrawingModule.AddCanvasLabel(True, substrarr)
                                Case Else
                            End Select
                        End If
                        savedstr = srslt.ReadLine()
                    Loop
                    srslt.Close()
                End If
            Catch Ex As Exception
                ' Any failure while reading or rebuilding a record stops the load at that line.
                ' Records already processed stay on the canvas.
                MessageBox.Show("Cannot read file from disk. Original error: " & Ex.Message)
            Finally
                ' Check this again, since we need to make sure we didn't throw an exception on open.
                If (Not (fs Is Nothing)) Then
                    fs.Close()
                End If
            End Try
        End If
    End Sub
    Public Sub createpiccontrolchemdes(ByVal snamecreate As String, ByVal bload As Boolean, ByVal itop As Integer, ByVal ileft As Integer, ByVal iheight As Integer, ByVal iwidth As Integer)
        Dim newpc As New PictureBox
        Dim fullselect As String
        Dim sep As Char() = New Char(0) {}
        sep(0) = "^"c
        ' The name arrives as "name^imagepath". Without a caret, substrarr1(1) does not exist and
        ' the access throws.
        Dim substrarr1() As String = snamecreate.Split(sep)
        If bload Then
            newpc.Name = substrarr1(0)
            newpc.Location = New Point(ileft, itop)
            ' When either stored dimension is zero, the box keeps its default size.
            If iheight > 0 And iwidth > 0 Then
                newpc.Height = iheight
                newpc.Width = iwidth
            End If
        Else
            ' A new box gets a name built from the current key count. For example, with three keys
            ' already registered, "X" becomes "Xn4".
            newpc.Name = substrarr1(0) & "n" & CStr(DrawingModule._activeControlKeys.Count + 1)
            newpc.Location = New Point(100, 200)
        End If
        ' The box is placed on the tab page that the resource key resolves to.
        tabmain.TabPages(ResourceStrings.GetString(634680979)).Controls.Add(newpc)
        If FormulaSolver._isLockedFlag Then
            ' When the lock flag is set, the "(drawimage)" marker is removed and the file name is
            ' resolved in the Prosimequipimages folder under the start-up path. Otherwise the path
            ' is used as given, whether loading or creating.
            substrarr1(1) = substrarr1(1).Replace("(drawimage)", String.Empty)
            fullselect = System.Windows.Forms.Application.StartupPath & "\Prosimequipimages\" & substrarr1(1)
        Else
            If bload Then
                fullselect = substrarr1(1)
            Else
                fullselect = substrarr1(1)
            End If
        End If
        ' A picture that cannot be read leaves the box empty and the item is still placed.
        Try
            newpc.Image = System.Drawing.Image.FromFile(fullselect)
        Catch ex As Exception
        End Try
        ' ImageLocation is set even when loading failed, because SaveToolStripMenuItem_Click reads
        ' this value back when writing the record.
        newpc.ImageLocation = fullselect
        newpc.SizeMode = PictureBoxSizeMode.StretchImage
        ' These handlers wire the box into the selection, dragging, tooltip and handle-painting
        ' code, and PaintSelectionHandles runs on every repaint.
        AddHandler newpc.MouseDoubleClick, AddressOf DrawingModule.ToggleSelectionMode
        AddHandler newpc.MouseDown, AddressOf OnPictureMouseDown
        AddHandler newpc.DragEnter, AddressOf OnPictureDragEnter
        AddHandler newpc.DragDrop, AddressOf OnPictureDragDrop
        AddHandler newpc.MouseMove, AddressOf OnPictureMouseMove
        AddHandler newpc.MouseUp, AddressOf OnPictureMouseUp
        AddHandler newpc.MouseHover, AddressOf DrawingModule.CreateToolTip
        AddHandler newpc.Paint, AddressOf PaintSelectionHandles
        AddHandler newpc.MouseLeave, AddressOf ResetCursorOnLeave
        newpc.AllowDrop = True
        ' Registering the name is what makes SaveToolStripMenuItem_Click write this box. A box
        ' missing from the list is never saved.
        DrawingModule._activeControlKeys.Add(newpc.Name)
    End Sub

    'SAVE CHEM FILE
    Public Sub SaveToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveToolStripMenuItem.Click

        Dim filesave As SaveFileDialog = New SaveFileDialog()
        Dim cntlist As ArrayList = New ArrayList
        Dim cntlistlabel As ArrayList = New ArrayList
        Dim sOutputLine As String = String.Empty
        Dim cost As String = String.Empty
        Dim converter As System.ComponentModel.TypeConverter = System.ComponentModel.TypeDescriptor.GetConverter(GetType(Font))
        Dim pcname As String = String.Empty
        Dim picfilenamestr As String = String.Empty
        Dim pcxposition, pcyposition, pcheight, pcwidth As Integer

        GridDrawingModule.CurrentPageName = String.Empty

        Dim arrcnt1 As Control()
        Dim lblname As System.Windows.Forms.Label
        Dim pcbx As System.Windows.Forms.PictureBox
        Dim filesw As StreamWriter

        filesave.InitialDirectory = System.Windows.Forms.Application.StartupPath & "\Prosimagefolder"

        filesave.Title = "Save chemdes Graph File"
        filesave.CheckFileExists = False
        filesave.CheckPathExists = True
        filesave.DefaultExt = "frndraw"
        filesave.Filter = "Chemdes Graph Files (*.frndraw)|*.frndraw|All files (*.*)|*.*"
        ' Index 2 preselects the "All files" filter, and DefaultExt still adds .frndraw to a bare
        ' file name.
        filesave.FilterIndex = 2
        filesave.RestoreDirectory = True
        filesave.OverwritePrompt = True
        If (filesave.ShowDialog() = DialogResult.OK) Then
            ' The file is opened with append False, so an existing file is replaced.
            filesw = New StreamWriter(filesave.FileName, False)

            For Each cost In DrawingModule._activeControlKeys

                ' Each registered name is looked up again on the main tab. Names with no matching
                ' control are skipped.
                arrcnt1 = GridDrawingModule.FindControlsInTab(cost, "TabMainpage")

                If arrcnt1.Length > 0 Then

                    ' The first match is assigned to a PictureBox variable, so a control of
                    ' another type with the same name would fail the conversion.
                    pcbx = arrcnt1(0)
                    pcyposition = arrcnt1(0).Top
                    pcxposition = arrcnt1(0).Left
                    pcheight = arrcnt1(0).Height
                    pcwidth = arrcnt1(0).Width
                    ' ===ADD PICTURECONTROL COMMENT Start===
                    pcname = cost
                    picfilenamestr = pcbx.ImageLocation.ToString
                    GridDrawingModule.CurrentPageName = pcname & "^" & picfilenamestr
                    ' The record holds the type, name^image, name, image path, top, left, height
                    ' and width. This is the field order the open handler indexes.
                    sOutputLine = "PICTURECONTROL" & "|" & GridDrawingModule.CurrentPageName & "|" & pcname & "|" & picfilenamestr & "|" & pcyposition & "|" & pcxposition & "|" & pcheight & "|" & pcwidth

                    filesw.WriteLine(sOutputLine)
                    sOutputLine = String.Empty 'clear the string

                End If
            Next
            For Each cost In DrawingModule._activeShapeData
                ' The "MENUDISPLAY|" prefix is 12 characters, which the loader strips with
                ' Substring(12).
                cost = "MENUDISPLAY|" & cost
                filesw.WriteLine(cost)
            Next
            sOutputLine = String.Empty
            For Each cost In DrawingModule._pageControlNames
                arrcnt1 = GridDrawingModule.FindControlsInTab(cost, "TabMainpage")

                If arrcnt1.Length > 0 Then

                    ' The label record stores its name, text, font, top, left, colour, height and
                    ' width. The loader hands the split fields to DrawingModule.AddCanvasLabel.
                    lblname = arrcnt1(0)

                    sOutputLine = "LABELCONTROL" & "|" & lblname.Name.ToString

                    sOutputLine = sOutputLine & "|" & lblname.Text

                    ' The font is written as the string form produced by the Font TypeConverter,
                    ' and the colour as its signed ARGB integer.
                    sOutputLine = sOutputLine & "|" & converter.ConvertToString(lblname.Font)
                    sOutputLine = sOutputLine & "|" & lblname.Top.ToString
                    sOutputLine = sOutputLine & "|" & lblname.Left.ToString
                    sOutputLine = sOutputLine & "|" & lblname.ForeColor.ToArgb().ToString
                    sOutputLine = sOutputLine & "|" & lblname.Height.ToString
                    sOutputLine = sOutputLine & "|" & lblname.Width.ToString
                    ' ===ADD LABEL COMMENT Finish===
                    filesw.WriteLine(sOutputLine)
                    sOutputLine = String.Empty 'clear the string
                End If
            Next

            ' The writer is closed only on the path where the dialog returned OK, the only path
            ' that creates it.
            filesw.Close()

        End If

    End Sub

    Private Sub NoOperation()

    End Sub

    Private Sub PrintCurrentDocument(ByVal sender As Object, ByVal e As EventArgs)

        ' Make a new printdocument.
        Dim prind As New System.Drawing.Printing.PrintDocument
        ' Each page is rendered by DrawPrintSample, and Print sends the document to the default
        ' printer.
        AddHandler prind.PrintPage, AddressOf DrawPrintSample

        ' Print it.
        prind.Print()

    End Sub
    Private Sub DrawPrintSample(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        ' Get the Graphics object.
        Dim gr As Graphics = e.Graphics

        ' Draw a line and a rectangle.
        gr.DrawLine(Pens.Blue, 10, 10, 10, 100)
        ' Draws fixed sample shapes at fixed page coordinates, not the canvas contents.
        gr.DrawLine(Pens.Blue, 10, 10, 100, 10)
        gr.DrawRectangle(Pens.Yellow, 20, 20, 200, 200)
        gr.FillEllipse(Brushes.Gray, 40, 40, 100, 100)
    End Sub


End Class
