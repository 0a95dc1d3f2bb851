Imports System.IO
Imports System.Drawing
Imports System.Reflection
Imports WindowsApplication4

''' <summary>
''' The process designer (the design grid and its drawing panel), its simulation run, the
''' chemistry canvas and the periodic table, driven through the main window's own controls: menu
''' items and tool buttons are clicked, grid edits end with the grid's CellEndEdit, mouse gestures
''' are raised on the control they land on. The program's file dialogs are answered with a path
''' and its other modal windows closed (ModalDialogs). Lines are drawn straight onto the screen
''' (CreateGraphics), so they are read back from the screen.
''' </summary>
<Collection("MainForm")>
Public Class ProSimTests

    Private ReadOnly main As MainForm = MainForm.DefInstance

    Private Shared Sub Raise(ByVal target As Object, ByVal method As String, ByVal args As EventArgs)
        target.GetType().GetMethod(method, BindingFlags.Instance Or BindingFlags.NonPublic, Nothing, New Type() {args.GetType()}, Nothing).Invoke(target, New Object() {args})
    End Sub

    ''' <summary>
    ''' Runs the action; a file dialog that comes up gets the path typed into its file name box and
    ''' its Save/Open button pressed, any other modal window is closed.
    ''' </summary>
    Private Shared Sub AnsweringFileDialogs(ByVal path As String, ByVal action As Action)
        ModalDialogs.Handling(action, Sub(f)
                                          Dim go As Button = f.Controls.OfType(Of Button)().FirstOrDefault(Function(b) b.Text = "Save" Or b.Text = "Open")
                                          If go IsNot Nothing Then
                                              f.Controls.OfType(Of ComboBox)().First(Function(c) Not c.Text.Contains("(*.")).Text = path
                                              go.PerformClick()
                                          Else
                                              f.Close()
                                          End If
                                      End Sub, 40)
    End Sub

    ''' <summary>
    ''' Shows the page, with the main window raised above any window shown since (lines are read
    ''' back from the screen). On the design page the splitter is dragged to give the grid 230
    ''' pixels, so the drawing panel holds the items NewDesign places.
    ''' </summary>
    Private Sub ShowPage(ByVal page As TabPage)
        ModalDialogs.Closing(Sub()
                                 main.Show()
                                 main.BringToFront()
                                 main.tabmain.SelectedTab = page
                                 If page Is main.tabprosim Then main.Splitprosim.SplitterDistance = 230
                                 Application.DoEvents()
                             End Sub)
    End Sub

    ''' <summary>Picks an item kind in the name cell of a new grid row, as a user does.</summary>
    Private Function AddComponent(ByVal kind As String) As Integer
        Dim r As Integer = main.grddata.Rows.Add()
        main.grddata.CurrentCell = main.grddata.Rows(r).Cells(0)
        main.grddata.Rows(r).Cells(0).Value = kind
        Raise(main.grddata, "OnCellEndEdit", New DataGridViewCellEventArgs(0, r))
        Return r
    End Function

    ''' <summary>
    ''' A new design of two items (a valve and a control item unless other kinds are given).
    ''' Their centres (100,50) and (400,200) lie on one line through the panel's corner: a line
    ''' starts at the centre of the item named by the row's name and number joined by a hidden
    ''' separator, which the stand-in's text does not match, so there it starts at the corner.
    ''' The point checked lies between the two items on either line.
    ''' </summary>
    Private Sub NewDesign(Optional ByVal first As String = "valve", Optional ByVal second As String = "control")
        ShowPage(main.tabprosim)
        ModalDialogs.Closing(Sub()
                                 main.toolStripButton2ClearEverything.PerformClick()
                                 AddComponent(first)
                                 AddComponent(second)
                             End Sub)
        main.Splitprosim.Panel2.Controls(main.grddata.Rows(0).Cells(0).Value & "_" & main.grddata.Rows(0).Cells(1).Value).Location = New Point(50, 25)
        main.Splitprosim.Panel2.Controls(main.grddata.Rows(1).Cells(0).Value & "_" & main.grddata.Rows(1).Cells(1).Value).Location = New Point(350, 175)
    End Sub

    ''' <summary>Repaints the design panel and reads the screen between the two items.</summary>
    Private Function ColourBetweenTheItems() As Color
        ModalDialogs.Closing(Sub()
                                 main.Splitprosim.Panel2.Refresh()
                                 Application.DoEvents()
                             End Sub)
        Dim bmp As New Bitmap(1, 1)
        Dim pt As Point = main.Splitprosim.Panel2.PointToScreen(New Point(250, 125))
        Using g As Graphics = Graphics.FromImage(bmp)
            g.CopyFromScreen(pt.X, pt.Y, 0, 0, New Size(1, 1))
        End Using
        Return bmp.GetPixel(0, 0)
    End Function

    <Theory>
    <InlineData("5", 0, 128, 0)>
    <InlineData("0", 0, 0, 0)>
    Public Sub LinkedItemsAreJoinedByALineGreenWhileItsFlowIsAboveZero(ByVal flow As String, ByVal r As Integer, ByVal g As Integer, ByVal b As Integer)
        NewDesign()
        Assert.Equal("valve_0", main.grddata.Rows(0).Cells(0).Value & "_" & main.grddata.Rows(0).Cells(1).Value)
        Assert.Equal("control_0", main.grddata.Rows(1).Cells(0).Value & "_" & main.grddata.Rows(1).Cells(1).Value)
        ' The valve's input link list offers the control item; picking it ends the cell's edit.
        Dim link As DataGridViewComboBoxCell = CType(main.grddata.Rows(0).Cells(main.colItemInput.Index), DataGridViewComboBoxCell)
        Assert.True(link.Items.Contains("control_0"))
        main.grddata.CurrentCell = link
        link.Value = "control_0"
        ModalDialogs.Closing(Sub() Raise(main.grddata, "OnCellEndEdit", New DataGridViewCellEventArgs(link.ColumnIndex, 0)))
        main.grddata.Rows(0).Cells(main.colFlowIn.Index).Value = flow
        Assert.Equal(Color.FromArgb(r, g, b).ToArgb(), ColourBetweenTheItems().ToArgb())
        ' The second input link column draws its line the same way, by its own flow.
        main.grddata.Rows(0).Cells(main.colItemInput.Index).Value = Nothing
        main.grddata.Rows(0).Cells(main.colItemInput1.Index).Value = "control_0"
        main.grddata.Rows(0).Cells(main.colFlowIn1.Index).Value = flow
        Assert.Equal(Color.FromArgb(r, g, b).ToArgb(), ColourBetweenTheItems().ToArgb())
    End Sub

    <Fact>
    Public Sub AnEmptyLinkCellDrawsNoLine()
        NewDesign()
        main.grddata.Rows(0).Cells(main.colItemInput.Index).Value = Nothing
        main.grddata.Rows(0).Cells(main.colFlowIn.Index).Value = "5"
        Assert.Equal(Color.White.ToArgb(), ColourBetweenTheItems().ToArgb())
    End Sub

    <Fact>
    Public Sub LabelIsAddedFromTheMenuAndDraggedWithinThePanel()
        ShowPage(main.tabprosim)
        Dim before As Integer = main.Splitprosim.Panel2.Controls.Count
        ModalDialogs.Closing(Sub() main.AddTextToolStripMenuItem.PerformClick())
        Assert.Equal(before + 1, main.Splitprosim.Panel2.Controls.Count)
        Dim lbl As Label = main.Splitprosim.Panel2.Controls.OfType(Of Label)().Last()
        Assert.StartsWith("LABEL_", lbl.Name)
        Assert.Equal(New Point(100, 200), lbl.Location)
        Raise(lbl, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 20, 10, 0))
        Raise(lbl, "OnMouseMove", New MouseEventArgs(MouseButtons.Left, 0, 60, 40, 0))
        Raise(lbl, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 60, 40, 0))
        Assert.Equal(New Point(140, 230), lbl.Location)
        ' Dragged from its top handle, it grows upwards and its bottom edge stays.
        Dim size As Size = lbl.Size
        Raise(lbl, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, lbl.Width \ 2, 2, 0))
        Raise(lbl, "OnMouseMove", New MouseEventArgs(MouseButtons.Left, 0, lbl.Width \ 2, -18, 0))
        Raise(lbl, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, lbl.Width \ 2, -18, 0))
        Assert.Equal(New Rectangle(140, 210, size.Width, size.Height + 20), lbl.Bounds)
        ' Dragged far past the corner it stops at the panel's edge.
        Raise(lbl, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 20, 10, 0))
        Raise(lbl, "OnMouseMove", New MouseEventArgs(MouseButtons.Left, 0, -500, -500, 0))
        Raise(lbl, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, -500, -500, 0))
        Assert.Equal(New Point(0, 0), lbl.Location)
        ' A double click puts its text in the typing box.
        Raise(lbl, "OnMouseDoubleClick", New MouseEventArgs(MouseButtons.Left, 2, 20, 10, 0))
        Assert.True(main.txttyping.Visible)
        Assert.Equal("LABEL", main.txttyping.Text)
    End Sub

    ''' <summary>Raises a key press on the box, as typing that key does.</summary>
    Private Shared Sub PressKey(ByVal box As TextBox, ByVal key As Char)
        Raise(box, "OnKeyPress", New KeyPressEventArgs(key))
    End Sub

    ''' <summary>
    ''' A linked design with a typed label, a moved item and a drawn line is saved, cleared and
    ''' opened: the items come back where they were, with their grid rows, and so do the label
    ''' and the line.
    ''' </summary>
    <Fact>
    Public Sub SavedDesignOpensAgainWithItsItemsLinkLabelAndLine()
        NewDesign()
        main.grddata.Rows(0).Cells(main.colItemInput.Index).Value = "control_0"
        main.grddata.Rows(0).Cells(main.colFlowIn.Index).Value = "5"
        ModalDialogs.Closing(Sub() main.AddTextToolStripMenuItem.PerformClick())
        Dim lbl As Label = main.Splitprosim.Panel2.Controls.OfType(Of Label)().Last()
        Raise(lbl, "OnMouseDoubleClick", New MouseEventArgs(MouseButtons.Left, 2, 20, 10, 0))
        main.txttyping.Text = "Feed pump"
        PressKey(main.txttyping, ChrW(13))
        Assert.Equal("Feed pump", lbl.Text)
        Assert.False(main.txttyping.Visible)
        main.Splitprosim.Panel2.Controls("valve_0").Location = New Point(60, 30)
        main.LineToolStripMenuItem.PerformClick()
        ModalDialogs.Closing(Sub()
                                 Raise(main.Splitprosim.Panel2, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 10, 300, 0))
                                 Raise(main.Splitprosim.Panel2, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 200, 320, 0))
                             End Sub)
        Dim drawn() As String = GridDrawingModule.LineRecords.Cast(Of String)().ToArray()
        Dim file As String = Path.Combine(Path.GetTempPath(), "prosim-" & Guid.NewGuid().ToString("N") & ".cvs")
        AnsweringFileDialogs(file, Sub() main.toolStripButton1SaveDesign.PerformClick())
        ModalDialogs.Closing(Sub() main.toolStripButton2ClearEverything.PerformClick())
        Assert.False(main.Splitprosim.Panel2.Controls.ContainsKey("valve_0"))
        Assert.Empty(GridDrawingModule.LineRecords)
        AnsweringFileDialogs(file, Sub() main.toolStripButton2OpenDesign.PerformClick())
        Assert.Equal(New Point(60, 30), main.Splitprosim.Panel2.Controls("valve_0").Location)
        Assert.Equal(New Point(350, 175), main.Splitprosim.Panel2.Controls("control_0").Location)
        Assert.Equal("control_0", main.grddata.Rows(0).Cells(main.colItemInput.Index).Value)
        Assert.Equal("5", main.grddata.Rows(0).Cells(main.colFlowIn.Index).Value)
        Dim back As Label = CType(main.Splitprosim.Panel2.Controls(lbl.Name), Label)
        Assert.Equal("Feed pump", back.Text)
        Assert.Equal(lbl.Location, back.Location)
        Assert.Equal(drawn, GridDrawingModule.LineRecords.Cast(Of String)().ToArray())
        IO.File.Delete(file)
    End Sub

    ''' <summary>
    ''' A placed item follows a drag with the left button and stays put once the button is up; no
    ''' message comes up. The splitter where the window's set-up puts it shows the canvas.
    ''' </summary>
    <Fact>
    Public Sub PlacedItemIsDraggedAndLetGo()
        NewDesign()
        Dim pic As Control = main.Splitprosim.Panel2.Controls("valve_0")
        Dim shown = ModalDialogs.Closing(Sub()
                                             Raise(pic, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 50, 25, 0))
                                             Raise(pic, "OnMouseMove", New MouseEventArgs(MouseButtons.Left, 0, 90, 45, 0))
                                             Raise(pic, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 90, 45, 0))
                                             Raise(pic, "OnMouseMove", New MouseEventArgs(MouseButtons.None, 0, 20, 20, 0))
                                         End Sub)
        Assert.Empty(shown)
        Assert.Equal(New Point(90, 45), pic.Location)
        ' A bitmap dropped on it (no key held) becomes its picture.
        Dim dropped As New Bitmap(4, 4)
        Raise(pic, "OnDragDrop", New DragEventArgs(New DataObject(DataFormats.Bitmap, dropped), 0, 90, 45, DragDropEffects.Move, DragDropEffects.Move))
        Assert.Same(dropped, CType(pic, PictureBox).Image)
        ' Further valves take the next numbers.
        ModalDialogs.Closing(Sub()
                                 AddComponent("valve")
                                 AddComponent("valve")
                             End Sub)
        Assert.True(main.Splitprosim.Panel2.Controls.ContainsKey("valve_2"))
        main.setlayout(0)
        Assert.True(main.Splitprosim.Panel2.Width >= 300, main.Splitprosim.Panel2.Width.ToString)
    End Sub

    ''' <summary>The tooltip a hover or click made for the control (the last one hooked to its MouseEnter).</summary>
    Private Shared Function TipOn(ByVal c As Control) As ToolTip
        Dim events = CType(GetType(ComponentModel.Component).GetProperty("Events", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(c), ComponentModel.EventHandlerList)
        Dim key As Object = GetType(Control).GetField("MouseEnterEvent", BindingFlags.Static Or BindingFlags.NonPublic).GetValue(Nothing)
        Return events(key).GetInvocationList().Select(Function(d) d.Target).OfType(Of ToolTip)().Last()
    End Function

    ''' <summary>
    ''' Hovering or clicking a placed item, with its limits typed or not, shows its row in a
    ''' tooltip and no message; its empty cells (value, volume) show as empty text.
    ''' </summary>
    <Fact>
    Public Sub HoveredOrClickedItemShowsItsRowInATooltip()
        NewDesign()
        main.grddata.Rows(1).Cells(main.colHighPercentage.Index).Value = "80"
        main.grddata.Rows(1).Cells(main.colOutHighPercent.Index).Value = "15"
        For Each name As String In {"valve_0", "control_0"}
            Dim pic As Control = HitIn(main.Splitprosim.Panel2, main.Splitprosim.Panel2.Controls(name))
            Assert.Equal(name, pic.Name)
            Assert.Empty(ModalDialogs.Closing(Sub()
                                                  Raise(pic, "OnMouseHover", EventArgs.Empty)
                                                  Raise(pic, "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, pic.Width \ 2, pic.Height \ 2, 0))
                                              End Sub))
            Assert.Equal("Variable : " & name, TipOn(pic).ToolTipTitle)
        Next
        Dim tip = Function(name As String) TipOn(main.Splitprosim.Panel2.Controls(name)).GetToolTip(main.Splitprosim.Panel2.Controls(name)).Replace(vbNewLine, "|")
        Assert.Equal("Name _80|Over Horizon _15|Limit _95|IP _-1|Under Horizon _-1|Limit _-2|Value _|IC _", tip("control_0"))
        Assert.Equal("Name _-1|Over Horizon _-1|Limit _-2|IP _-1|Under Horizon _-1|Limit _-2|Value _|IC _", tip("valve_0"))
    End Sub

    ''' <summary>The process-time box on the design toolbar holds a number and a click at its centre lands in it.</summary>
    <Fact>
    Public Sub ProcessTimeBoxHoldsANumberAndTakesAClick()
        ShowPage(main.tabprosim)
        Dim box As TextBox = main.toolStripTextBox1ProcessTime.TextBox
        Assert.True(box.Width >= 40, box.Width.ToString)
        Assert.Same(box, HitIn(main.toolStrip1, box))
    End Sub

    ''' <summary>On the chemistry page a click at the centre of New or Insert lands on the toolbar, not on the typing box.</summary>
    <Fact>
    Public Sub ChemistryToolbarButtonsAreClickable()
        ShowPage(main.tabchemdesigner)
        For Each item As ToolStripItem In New ToolStripItem() {main.toolStripButton2ChemNew, main.toolStripSplitButton3ChemInsert}
            Assert.Same(main.toolStrip2, HitItemIn(main.tabchemdesigner, item))
            Assert.Same(item, main.toolStrip2.GetItemAt(item.Bounds.X + item.Width \ 2, item.Bounds.Y + item.Height \ 2))
        Next
    End Sub

    ''' <summary>Print on the design page, on this machine with no printer, puts the page in the printed-pages folder.</summary>
    <Fact>
    Public Sub DesignPrintWithNoPrinterSavesThePage()
        NewDesign()
        Dim folder As String = Microsoft.VisualBasic.PowerPacks.Printing.PrintForm.PrintedPagesFolder
        Dim before As Integer = If(Directory.Exists(folder), Directory.GetFiles(folder, "page-*.png").Length, 0)
        Assert.Empty(ModalDialogs.Closing(Sub() main.toolStripButton1Print.PerformClick()))
        Dim pages() As String = Directory.GetFiles(folder, "page-*.png")
        Assert.Equal(before + 1, pages.Length)
        Using page As New Bitmap(pages.Max())
            Assert.Equal(New Size(1100, 850), page.Size)
        End Using
    End Sub

    <Fact>
    Public Sub SimulationRunWritesTheGridToTheChosenFileUntilStopped()
        ' The control item follows the per cent volume of the item its input link names.
        NewDesign("ejector", "control")
        main.grddata.Rows(0).Cells(main.colPerVolume.Index).Value = "40"
        main.grddata.Rows(1).Cells(main.colItemInput.Index).Value = "ejector_0"
        main.grddata.Rows(1).Cells(main.colOpenPercent.Index).Value = "10"
        main.grddata.Rows(1).Cells(main.colHighPercentage.Index).Value = "20"
        Dim file As String = Path.Combine(Path.GetTempPath(), "prosim-run-" & Guid.NewGuid().ToString("N") & ".cvs")
        ' The settings form is where the user picks the file and switches the recording on.
        Dim t As New Timer With {.Interval = 40}
        AddHandler t.Tick, Sub()
                               For Each f As processsettings In Application.OpenForms.OfType(Of processsettings)().ToList()
                                   t.Stop()
                                   f.DataFileLabel.Text = file
                                   f.SaveCheckBox.Checked = True
                                   f.ApplyButton.PerformClick()
                                   f.CloseButton.PerformClick()
                               Next
                           End Sub
        t.Start()
        main.btnSettingsGo.PerformClick()
        t.Dispose()

        main.toolStripTextBox1ProcessTime.Text = "1"
        ModalDialogs.Closing(Sub()
                                 main.btnStartGo.PerformClick()
                                 Dim until As Date = Now.AddSeconds(3.5)
                                 Do While Now < until
                                     Application.DoEvents()
                                     Threading.Thread.Sleep(20)
                                 Loop
                                 main.toolStripButton1Stop.PerformClick()
                             End Sub)
        Dim lines() As String = IO.File.ReadAllLines(file)
        ' A header line, then every grid row (the two items and the empty new row) each second.
        Assert.StartsWith(main.grddata.Columns(0).HeaderText.PadRight(20) & " |", lines(0))
        Assert.True(lines.Length >= 1 + 2 * 3, lines.Length.ToString)
        Assert.StartsWith("ejector".PadRight(20) & " |", lines(1))
        Assert.StartsWith("control".PadRight(20) & " |", lines(2))
        ' Each step opens the control by 40 - 20 points: 30, 50, 70 ...
        Assert.Contains("30.00000".PadRight(20) & " |", lines(2))
        Assert.True(CDbl(main.grddata.Rows(1).Cells(main.colOpenPercent.Index).Value) >= 50)
        Threading.Thread.Sleep(1500)
        Application.DoEvents()
        Assert.Equal(lines.Length, IO.File.ReadAllLines(file).Length)
        IO.File.Delete(file)
        ' A 45-minute run ends 45 minutes from now, carrying into the next hour.
        Dim endOf = Function(d As Date) Format((d.Hour * 60 + d.Minute + 45) \ 60, "00") & ":" & Format((d.Minute + 45) Mod 60, "00")
        Dim before As Date = Now
        main.toolStripTextBox1ProcessTime.Text = "45"
        ModalDialogs.Closing(Sub()
                                 main.btnStartGo.PerformClick()
                                 main.toolStripButton1Stop.PerformClick()
                             End Sub)
        Assert.Contains(main.lbendtime.Text.Substring(0, 5), {endOf(before), endOf(Now)})
    End Sub

    ''' <summary>Preview on the design page, on this machine with no printer, shows the sheet the stand-in printer would save, and its Close button ends it.</summary>
    <Fact>
    Public Sub DesignPrintPreviewShowsTheSheetUntilClosed()
        NewDesign()
        Dim shown As New List(Of Form)
        Dim sheet As Bitmap = Nothing
        ModalDialogs.Handling(Sub() main.toolStripButton1PrintPreview.PerformClick(),
                              Sub(f)
                                  shown.Add(f)
                                  sheet = New Bitmap(f.Controls.OfType(Of PictureBox)().Single().Image)
                                  f.Controls.OfType(Of Button)().Single().PerformClick()
                              End Sub)
        Assert.Single(shown)
        Assert.False(shown(0).Visible)
        Assert.Equal(New Size(1100, 850), sheet.Size)
        ' The window's picture starts at the inch margin: white outside it, drawn inside it.
        Assert.Equal(Color.White.ToArgb(), sheet.GetPixel(50, 50).ToArgb())
        Assert.NotEqual(Color.White.ToArgb(), sheet.GetPixel(105, 105).ToArgb())
    End Sub

    <Fact>
    Public Sub LineDrawnOnTheChemistryCanvasIsSaved()
        ShowPage(main.tabchemdesigner)
        ModalDialogs.Closing(Sub()
                                 main.toolStripButton2ChemNew.PerformClick()
                                 main.LineToolStripMenuItem1.PerformClick()
                                 Raise(main.tabchemdesigner, "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, 10, 20, 0))
                                 Raise(main.tabchemdesigner, "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, 200, 120, 0))
                             End Sub)
        Dim file As String = Path.Combine(Path.GetTempPath(), "chem-" & Guid.NewGuid().ToString("N") & ".frndraw")
        AnsweringFileDialogs(file, Sub() main.SaveToolStripMenuItem.PerformClick())
        Dim saved As String = IO.File.ReadAllText(file)
        Assert.Matches("MENUDISPLAY\|line\w*;10,20,200,120,", saved)
        IO.File.Delete(file)
    End Sub

    <Fact>
    Public Sub CopyAndDeleteOfTheChemistryCanvasMenuReachTheirActions()
        ShowPage(main.tabchemdesigner)
        Dim menu As ContextMenuStrip = main.tabchemdesigner.ContextMenuStrip
        DrawingModule._isLineMode = False
        ModalDialogs.Closing(Sub() menu.Items("copy").PerformClick())
        Assert.True(DrawingModule._isLineMode)
        DrawingModule._isLineMode = False
        main.Cursor = Cursors.Default
        Dim labels As Integer = main.tabchemdesigner.Controls.OfType(Of Label)().Count()
        ModalDialogs.Closing(Sub() menu.Items("delete").PerformClick())
        Assert.Equal(labels + 1, main.tabchemdesigner.Controls.OfType(Of Label)().Count())
    End Sub

    <Fact>
    Public Sub TextTypedIntoAChemistryLabelStays()
        ShowPage(main.tabchemdesigner)
        ModalDialogs.Closing(Sub() main.AddTextToolStripMenuItem1.PerformClick())
        Dim lbl As Label = main.tabchemdesigner.Controls.OfType(Of Label)().Last()
        Raise(lbl, "OnMouseDoubleClick", New MouseEventArgs(MouseButtons.Left, 2, 5, 5, 0))
        Assert.True(main.txchemtyping.Visible)
        main.txchemtyping.Text = "Feed pump"
        Assert.Empty(ModalDialogs.Closing(Sub() PressKey(main.txchemtyping, ChrW(13))))
        Assert.Equal("Feed pump", lbl.Text)
        Assert.False(main.txchemtyping.Visible)
    End Sub

    <Fact>
    Public Sub ClickedElementFillsItsPanel()
        ShowPage(main.tabperiodic)
        main.btn_apply.Enabled = False
        Dim shown = ModalDialogs.Closing(Sub() Raise(main.li, "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, 2, 2, 0)))
        Assert.Contains("getperiodic_data", ModalDialogs.Message(shown.Single()))
        Assert.True(main.tbox_id.Visible)
        Assert.Equal(ResourceStrings.caq(634665983), main.tbox_id.Text)
        Assert.Equal(main.li.Text, main.tbox_sd.Text)
        Assert.True(main.btn_apply.Enabled)
        Assert.True(main.btn_chem_8.Enabled)
    End Sub

End Class
