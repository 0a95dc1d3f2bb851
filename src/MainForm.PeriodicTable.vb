' Handles user actions on the main form's chemistry designer tab, its results chart, its print
' buttons and its periodic-table element labels. Region clearing reads the bounds of the single
' pending selection and removes the control keys, page control names and shape records that fall
' inside it. It removes them from both the shared DrawingModule lists and the designer tab page,
' then repaints the stored shapes. Every element label forwards both its clicks and its hovers to
' getperiodic_data with a first argument of 1, a resource key and the label itself as sender.
' Chart tooltips, printing and the inline text box that writes typed text into a designer label
' are also handled here.
Imports System.Text
Imports System.Runtime.InteropServices
Imports System.Windows.Forms.DataVisualization.Charting
Imports Microsoft.VisualBasic.PowerPacks.Printing

Partial Public Class MainForm
    Inherits Form



    ''' <summary>
    ''' Deletes everything lying inside the one pending selection rectangle, working through three
    ''' shared lists in turn: the active control keys, the page control names, then the shape
    ''' records. Its signature fits EventHandler, so e is the sender and z the event arguments. Any
    ''' field or index failure lands in the Catch and is only reported by message box; whatever was
    ''' already removed by then stays removed.
    ''' </summary>
    Private Sub ClearItemsInRegion(ByVal e As Object, ByVal z As EventArgs)
        'remove object and from array
        Dim chemstoremove As New ArrayList
        Dim kf As Control()
        Dim chemtop, chemleft As Integer
        Dim Count As Integer = 0
        Dim myvalue() As String
        Dim tgu As String = String.Empty
        Dim newstr As String()
        Dim s As String = String.Empty
        ' tup, lef, wid and thei receive fields 4 to 7 of the selection record. The tests below
        ' compare Left against tup..tup+wid and Top against lef..lef+thei, so tup is the
        ' horizontal bound and lef the vertical one, whatever the names suggest.
        Dim ftg, tup, lef, thei, wid As Integer
        Dim fgh As Exception
        Try
            ftg = 0
            ' Runs only with exactly one pending selection. With zero or several, nothing is
            ' removed, but the designer is still cleared and redrawn after the If.
            If DrawingModule._pendingSelections.Count = 1 Then
                Dim ghf = DrawingModule._pendingSelections.Item(0)
                Dim ghty As Object
                ' The selection entry is invoked late-bound with the shared field separators and
                ' RemoveEmptyEntries. The result is taken as a string array, so empty fields are
                ' dropped and never shift the positions read below.
                ghty = CallByName(ghf, ResourceStrings.caq(634774830), CallType.Method, GridDrawingModule.FieldSeparators, StringSplitOptions.RemoveEmptyEntries)
                newstr = ghty
                ' Implicit String to Integer conversion applies here. A record with fewer than
                ' eight fields, or a non-numeric field, throws and goes straight to the Catch
                ' before anything is removed.
                tup = newstr(4)
                lef = newstr(5)
                wid = newstr(6)
                thei = newstr(7)
                ' Only the first control found for each key is tested, and only by its top-left
                ' point. A control whose corner is inside the rectangle is removed even if the
                ' rest of it extends past the edges.
                For Each s In DrawingModule._activeControlKeys
                    kf = GridDrawingModule.FindControlsInTab(s, ResourceStrings.caq(634680979))
                    If kf.Length > 0 Then
                        chemtop = kf(0).Top
                        chemleft = kf(0).Left
                        ' Worked example: fields 4..7 of 10, 20, 100 and 50 accept Left 10..110
                        ' and Top 20..70, with both edges included. A label at Left 50, Top 30 is
                        ' removed, while one at Left 120 stays.
                        If chemleft >= tup And chemleft <= tup + wid And chemtop >= lef And chemtop <= lef + thei Then
                            chemstoremove.Add(s)
                            ' The control is removed from the tab page here, but its key is only
                            ' queued. Changing _activeControlKeys while the For Each walks it
                            ' would make the enumerator throw.
                            Me.tabmain.TabPages(ResourceStrings.caq(634680979)).Controls.RemoveByKey(s)
                        End If
                    End If
                Next
                s = String.Empty
                ' The second pass drops the queued keys from the shared list, keeping it
                ' consistent with what is still on the tab page.
                For Each s In chemstoremove
                    DrawingModule._activeControlKeys.Remove(s)
                Next
                tgu = String.Empty
                chemstoremove.Clear()

                ' Same containment test, but each match is recorded by its position in
                ' _pageControlNames rather than by name. That lets the removal below use RemoveAt.
                For ftg = 0 To DrawingModule._pageControlNames.Count - 1
                    tgu = DrawingModule._pageControlNames(ftg)

                    kf = GridDrawingModule.FindControlsInTab(tgu, ResourceStrings.caq(634680979))
                    If kf.Length > 0 Then
                        chemtop = kf(0).Top
                        chemleft = kf(0).Left
                        If chemleft >= tup And chemleft <= tup + wid And chemtop >= lef And chemtop <= lef + thei Then
                            ' The index is stored as text because chemstoremove is an untyped
                            ' ArrayList. It is turned back into a number implicitly at RemoveAt.
                            chemstoremove.Add(ftg.ToString)
                            Me.tabmain.TabPages(ResourceStrings.caq(634680979)).Controls.RemoveByKey(tgu)
                        End If
                    End If
                Next
                ' Indexes are removed from highest to lowest so earlier positions stay valid. For
                ' example, with matches at 1 and 3, removing 3 first leaves 1 untouched; removing
                ' 1 first would move the old item 3 to position 2, and the wrong entry would be
                ' deleted.
                For ftg = chemstoremove.Count - 1 To 0 Step -1
                    tgu = chemstoremove(ftg)
                    DrawingModule._pageControlNames.RemoveAt(tgu)
                Next
                tgu = String.Empty
                chemstoremove.Clear()
                ' Shape records are split the same way and need at least twelve fields, since
                ' positions up to 11 are read. A shorter record throws into the Catch, after the
                ' controls have already been removed.
                For ftg = 0 To DrawingModule._activeShapeData.Count - 1
                    Dim xg = DrawingModule._activeShapeData(ftg)
                    Dim fyt As Object
                    fyt = CallByName(xg, ResourceStrings.caq(634706510), CallType.Method, GridDrawingModule.FieldSeparators, StringSplitOptions.RemoveEmptyEntries)
                    myvalue = fyt
                    ' Unlike the control passes, this tests both corners of the stored shape.
                    ' Fields 4 and 5 must be at or past the near edges, and fields 6 and 7 within
                    ' the far edges, so only shapes wholly inside the selection qualify. The
                    ' string fields are converted to numbers for these comparisons.
                    If myvalue(4) >= tup And myvalue(6) <= tup + wid And myvalue(5) >= lef And myvalue(7) <= lef + thei Then
                        DrawingModule._activeShapeData.Item(ftg) = (ResourceStrings.caq(634774810) & myvalue(2) & ResourceStrings.caq(634772033) & myvalue(3) & ResourceStrings.caq(634772033) & myvalue(4) & ResourceStrings.caq(634772033) & myvalue(5) & ResourceStrings.caq(634772033) & myvalue(6) & ResourceStrings.caq(634772033) & myvalue(7) & myvalue(8) & ResourceStrings.caq(634772033) & myvalue(9) & ResourceStrings.caq(634772033) & myvalue(10) & ResourceStrings.caq(634772033) & myvalue(11))
                        ' The index is queued so that removal happens after the loop, when index
                        ' shifts can no longer disturb it.
                        chemstoremove.Add(ftg.ToString)
                    End If
                Next
                ' Removal runs in descending order for the same reason as the page control names
                ' above.
                For ftg = chemstoremove.Count - 1 To 0 Step -1
                    tgu = chemstoremove(ftg)
                    DrawingModule._activeShapeData.RemoveAt(tgu)
                Next
                ' The selection is consumed once, so the same rectangle never applies to a later
                ' call.
                DrawingModule._pendingSelections.Clear()
            End If
            ' The designer surface is wiped white and every stored shape that survived is redrawn.
            ' This runs whether or not anything was removed.
            tabchemdesigner.CreateGraphics().Clear(Color.White)
            GridDrawingModule.DrawStoredShapes(ResourceStrings.caq(634680979))
        Catch fgh
            ' Every failure in the method ends up here; the exception text is appended to a fixed
            ' resource message.
            MsgBox(ResourceStrings.caq(634775987) & fgh.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Flips the shared _isGridEnabled flag each time it is raised, so two calls restore the
    ''' original value.
    ''' </summary>
    Private Sub ToggleRunFlag(ByVal e As Object, ByVal z As EventArgs)
        If DrawingModule._isGridEnabled Then
            DrawingModule._isGridEnabled = False

        Else
            DrawingModule._isGridEnabled = True
        End If
    End Sub

    ''' <summary>
    ''' Pressing Enter (13) or Escape (27) commits the text box contents to the designer label whose
    ''' name is GridDrawingModule.CurrentPageName. Both keys commit; neither discards the typed
    ''' text.
    ''' </summary>
    Private Sub OnChemTypingKeyPress(ByVal e As Object, ByVal z As KeyPressEventArgs) Handles txchemtyping.KeyPress
        Dim s() As Control

        Try

            If z.KeyChar = Convert.ToChar(13) Or z.KeyChar = Convert.ToChar(27) Then

                ' If no control on the designer tab has that name, the key press does nothing and
                ' the text box stays visible and editable.
                s = GridDrawingModule.FindControlsInTab(GridDrawingModule.CurrentPageName, ResourceStrings.caq(634680979))
                If s.Length > 0 Then
                    ' The found control must be a Label. Any other type makes CType throw, and the
                    ' error is shown through the Catch below.
                    With CType(s(0), Label)
                        ' Font and colour come from the current settings at commit time, so a
                        ' label takes whatever is configured when editing ends.
                        .Font = SettingsModule.GetSettings().fontchemdes
                        .ForeColor = SettingsModule.GetSettings().colourchemdestext
                        s(0).Text = txchemtyping.Text
                        ' Hiding the box and making it read-only ends the edit. Further key
                        ' presses cannot change the text until other code shows it again.
                        txchemtyping.Visible = False
                        txchemtyping.ReadOnly = True
                    End With
                End If
            End If
        Catch erx As Exception
            MsgBox(ResourceStrings.caq(634775955) & erx.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Builds chart tooltip text only when the mouse is over a data point inside a chart area. For
    ''' any other element, z.Text is left as supplied.
    ''' </summary>
    Private Sub FormatChartToolTip(ByVal e As Object, ByVal z As ToolTipEventArgs) Handles GraphChart.GetToolTipText
        ' Check selected chart element and set tooltip text
        Dim result As HitTestResult = GraphChart.HitTest(z.X, z.Y)


        ' The test reads z.HitTestResult, but the values below come from the separate HitTest
        ' call, which uses the same mouse position. And evaluates both operands, so both checks
        ' always run.
        If Not IsNothing(z.HitTestResult.ChartArea) And z.HitTestResult.ChartElementType = ChartElementType.DataPoint Then
            Dim xt As String = String.Empty
            Dim x, y As String
            Dim xvalue As Double
            ' Only the first Y value of the point is shown. For a point at X 2.5 and Y 7, the
            ' strings "2.5" and "7" go into the tooltip, formatted by the current culture.
            xvalue = result.Series.Points(result.PointIndex).XValue
            x = xvalue.ToString
            y = result.Series.Points(result.PointIndex).YValues(0).ToString
            ' The tooltip is assembled from resource fragments around the chart area name, series
            ' name, X and Y.
            xt = ResourceStrings.caq(634776618) + result.ChartArea.Name.ToString + ResourceStrings.caq(634776606) + result.Series.Name.ToString + ResourceStrings.caq(634759988)
            xt = xt + ResourceStrings.caq(634776582) + x + ResourceStrings.caq(634776813) + y + ResourceStrings.caq(634759988)
            z.Text = xt
        End If
    End Sub

    ''' <summary>
    ''' Prints the form's client area in landscape straight to the printer. It sets landscape,
    ''' action and form again on every click, so no earlier setting carries over.
    ''' </summary>
    Public Sub ToolStripButton1print_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolStripButton1Print.Click
        printForm1.PrinterSettings.DefaultPageSettings.Landscape = True
        printForm1.PrintAction = System.Drawing.Printing.PrintAction.PrintToPrinter
        printForm1.Form = Me
        printForm1.Print(Me, PrintForm.PrintOption.CompatibleModeClientAreaOnly)
    End Sub

    ''' <summary>
    ''' Does the same as the toolbar print button, using the same printForm1 settings.
    ''' </summary>
    Public Sub Printchemdes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Printchemdes.Click
        printForm1.PrinterSettings.DefaultPageSettings.Landscape = True
        printForm1.PrintAction = System.Drawing.Printing.PrintAction.PrintToPrinter
        printForm1.Form = Me
        printForm1.Print(Me, PrintForm.PrintOption.CompatibleModeClientAreaOnly)
    End Sub

    ''' <summary>
    ''' Differs from the print handlers only in PrintToPreview, so the page opens in a preview
    ''' window instead of going to the printer.
    ''' </summary>
    Public Sub Printpreviewchemdes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Printpreviewchemdes.Click
        printForm1.PrinterSettings.DefaultPageSettings.Landscape = True
        printForm1.PrintAction = System.Drawing.Printing.PrintAction.PrintToPreview
        printForm1.Form = Me
        printForm1.Print(Me, PrintForm.PrintOption.CompatibleModeClientAreaOnly)
    End Sub

    ''' <summary>
    ''' Calls Tprosim.Stop and changes no other state.
    ''' </summary>
    Public Sub ToolStripButton1stop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolStripButton1Stop.Click

        Tprosim.Stop()

    End Sub

    ''' <summary>
    ''' Drops the pending selection without removing anything, then redraws so the designer shows
    ''' only the stored shapes.
    ''' </summary>
    Private Sub ResetSession(ByVal e As Object, ByVal z As EventArgs)
        DrawingModule._pendingSelections.Clear()
        tabchemdesigner.CreateGraphics().Clear(Color.White)
        GridDrawingModule.DrawStoredShapes(ResourceStrings.caq(634680979))
    End Sub

    ''' <summary>
    ''' Repaints the right-hand panel of Splitprosim. RectangleRecords is emptied before
    ''' DrawGridConnections runs, so anything recorded during the draw starts from an empty list.
    ''' </summary>
    Private Sub RedrawSimulationPanel(ByVal e As Object, ByVal z As EventArgs)
        Dim pe As PaintEventArgs
        Try
            GridDrawingModule.RectangleRecords.Clear()
            Me.Splitprosim.Panel2.CreateGraphics.Clear(Color.White)
            GridDrawingModule.DrawGridConnections(e, pe)
            ' The flag is cleared only after drawing succeeds. If drawing throws, the Catch skips
            ' this line and IsRedrawNeeded keeps its earlier value.
            GridDrawingModule.IsRedrawNeeded = False
        Catch fg As Exception
            MediaPlayerUtils.ReportError(fg.Message, ResourceStrings.caq(634775671))
        End Try

    End Sub

    ''' <summary>
    ''' Shared by both About menu items through a single Handles list.
    ''' </summary>
    Private Sub ShowAboutClick(ByVal e As Object, ByVal z As EventArgs) Handles AboutToolStripMenuItem.Click, _
        AboutToolStripMenuItem1.Click
        FormulaSolver.ShowAbout()

    End Sub

    ''' <summary>
    ''' Leaves all clearing to DrawingModule.ClearDrawing; nothing on the form is touched directly.
    ''' </summary>
    Private Sub RefreshSession(ByVal e As Object, ByVal z As EventArgs)
        DrawingModule.ClearDrawing()
    End Sub


    ''' <summary>
    ''' Each element label gets a handler like this one. Both a click and a hover call
    ''' getperiodic_data with the fixed argument 1, a resource key for that label and the label
    ''' itself as sender.
    ''' </summary>
    Private Sub OnPeriodicDataRequest01(ByVal e As Object, ByVal z As EventArgs) Handles ne.MouseClick, ne.MouseHover
        getperiodic_data(1, ResourceStrings.caq(634666367), e)
    End Sub

    Private Sub OnPeriodicDataRequest02(ByVal e As Object, ByVal z As EventArgs) Handles ac.MouseClick, ac.MouseHover
        getperiodic_data(1, ResourceStrings.caq(634663309), e)
    End Sub

    Private Sub OnPeriodicDataRequest03(ByVal e As Object, ByVal z As EventArgs) Handles ag.MouseClick, ag.MouseHover
        getperiodic_data(1, ResourceStrings.caq(634666765), e)
    End Sub

    Private Sub OnPeriodicDataRequest04(ByVal e As Object, ByVal z As EventArgs) Handles aI.MouseClick, aI.MouseHover
        getperiodic_data(1, ResourceStrings.caq(634666163), e)
    End Sub

    Private Sub OnPeriodicDataRequest05(ByVal e As Object, ByVal z As EventArgs) Handles am.MouseClick, am.MouseHover
        getperiodic_data(1, ResourceStrings.caq(634663056), e)
    End Sub

    Private Sub OnPeriodicDataRequest06(ByVal e As Object, ByVal z As EventArgs) Handles ar.MouseClick, ar.MouseHover
        getperiodic_data(1, ResourceStrings.caq(634663592), e)
    End Sub

    ''' <summary>
    ''' The label field is named as_Renamed because As is a reserved word in Visual Basic; otherwise
    ''' it is wired the same way as the other labels.
    ''' </summary>
    Private Sub OnPeriodicDataRequest07(ByVal e As Object, ByVal z As EventArgs) Handles as_Renamed.MouseClick, as_Renamed.MouseHover
        getperiodic_data(1, ResourceStrings.caq(634775638), e)
    End Sub

    Private Sub OnPeriodicDataRequest08(ByVal e As Object, ByVal z As EventArgs) Handles at.MouseClick, at.MouseHover
        getperiodic_data(1, ResourceStrings.caq(634663458), e)
    End Sub

    Private Sub OnPeriodicDataRequest09(ByVal e As Object, ByVal z As EventArgs) Handles au.MouseClick, au.MouseHover
        getperiodic_data(1, ResourceStrings.caq(634666813), e)
    End Sub

    Private Sub OnPeriodicDataRequest10(ByVal e As Object, ByVal z As EventArgs) Handles lbb.MouseClick, lbb.MouseHover
        getperiodic_data(1, ResourceStrings.caq(634775629), e)
    End Sub

    Private Sub OnPeriodicDataRequest11(ByVal e As Object, ByVal z As EventArgs) Handles ba.MouseClick, ba.MouseHover
        getperiodic_data(1, ResourceStrings.caq(634665180), e)
    End Sub

    Private Sub OnPeriodicDataRequest12(ByVal e As Object, ByVal z As EventArgs) Handles bi.MouseClick, bi.MouseHover
        getperiodic_data(1, ResourceStrings.caq(634666295), e)
    End Sub

    Private Sub OnPeriodicDataRequest13(ByVal e As Object, ByVal z As EventArgs) Handles bk.MouseClick, bk.MouseHover
        getperiodic_data(1, ResourceStrings.caq(634663153), e)
    End Sub

    Private Sub OnPeriodicDataRequest14(ByVal e As Object, ByVal z As EventArgs) Handles br.MouseClick, br.MouseHover
        getperiodic_data(1, ResourceStrings.caq(634663616), e)
    End Sub

    Private Sub OnPeriodicDataRequest15(ByVal e As Object, ByVal z As EventArgs) Handles c.MouseClick, c.MouseHover
        getperiodic_data(1, ResourceStrings.caq(634666186), e)
    End Sub

    Private Sub OnPeriodicDataRequest16(ByVal e As Object, ByVal z As EventArgs) Handles cd.MouseClick, cd.MouseHover
        getperiodic_data(1, ResourceStrings.caq(634666789), e)
    End Sub

    Private Sub OnPeriodicDataRequest17(ByVal e As Object, ByVal z As EventArgs) Handles cf.MouseClick, cf.MouseHover
        getperiodic_data(1, ResourceStrings.caq(634662920), e)
    End Sub

    Private Sub OnPeriodicDataRequest18(ByVal e As Object, ByVal z As EventArgs) Handles cl.MouseClick, cl.MouseHover
        getperiodic_data(1, ResourceStrings.caq(634663568), e)
    End Sub

    Private Sub OnPeriodicDataRequest19(ByVal e As Object, ByVal z As EventArgs) Handles cm.MouseClick, cm.MouseHover
        getperiodic_data(1, ResourceStrings.caq(634663082), e)
    End Sub

    Private Sub OnPeriodicDataRequest20(ByVal e As Object, ByVal z As EventArgs) Handles co.MouseClick, co.MouseHover
        getperiodic_data(1, ResourceStrings.caq(634666517), e)
    End Sub

    Private Sub OnPeriodicDataRequest21(ByVal e As Object, ByVal z As EventArgs) Handles cr.MouseClick, cr.MouseHover
        getperiodic_data(1, ResourceStrings.caq(634665221), e)
    End Sub

    Private Sub OnPeriodicDataRequest22(ByVal e As Object, ByVal z As EventArgs) Handles cs.MouseClick, cs.MouseHover
        getperiodic_data(1, ResourceStrings.caq(634665156), e)
    End Sub

    Private Sub OnPeriodicDataRequest23(ByVal e As Object, ByVal z As EventArgs) Handles cu.MouseClick, cu.MouseHover
        getperiodic_data(1, ResourceStrings.caq(634666973), e)
    End Sub

    Private Sub OnPeriodicDataRequest24(ByVal e As Object, ByVal z As EventArgs) Handles dy.MouseClick, dy.MouseHover
        getperiodic_data(1, ResourceStrings.caq(634663129), e)
    End Sub

    Private Sub OnPeriodicDataRequest25(ByVal e As Object, ByVal z As EventArgs) Handles er.MouseClick, er.MouseHover
        getperiodic_data(1, ResourceStrings.caq(634662969), e)
    End Sub

    Private Sub OnPeriodicDataRequest26(ByVal e As Object, ByVal z As EventArgs) Handles es1.MouseClick, es1.MouseHover
        getperiodic_data(1, ResourceStrings.caq(634775621), e)
    End Sub

    Private Sub OnPeriodicDataRequest27(ByVal e As Object, ByVal z As EventArgs) Handles eu.MouseClick, eu.MouseHover
        getperiodic_data(1, ResourceStrings.caq(634663782), e)
    End Sub

    Private Sub OnPeriodicDataRequest28(ByVal e As Object, ByVal z As EventArgs) Handles f.MouseClick, f.MouseHover
        getperiodic_data(1, ResourceStrings.caq(634666343), e)
    End Sub

    Private Sub OnPeriodicDataRequest29(ByVal e As Object, ByVal z As EventArgs) Handles fe.MouseClick, fe.MouseHover
        getperiodic_data(1, ResourceStrings.caq(634665342), e)
    End Sub

    Private Sub OnPeriodicDataRequest30(ByVal e As Object, ByVal z As EventArgs) Handles fm.MouseClick, fm.MouseHover
        getperiodic_data(1, ResourceStrings.caq(634663028), e)
    End Sub

    Private Sub OnPeriodicDataRequest31(ByVal e As Object, ByVal z As EventArgs) Handles fr.MouseClick, fr.MouseHover
        getperiodic_data(1, ResourceStrings.caq(634666148), e)
    End Sub

    Private Sub OnPeriodicDataRequest32(ByVal e As Object, ByVal z As EventArgs) Handles ga.MouseClick, ga.MouseHover
        getperiodic_data(1, ResourceStrings.caq(634666211), e)
    End Sub

    Private Sub OnPeriodicDataRequest33(ByVal e As Object, ByVal z As EventArgs) Handles gd.MouseClick, gd.MouseHover
        getperiodic_data(1, ResourceStrings.caq(634663807), e)
    End Sub

    Private Sub OnPeriodicDataRequest34(ByVal e As Object, ByVal z As EventArgs) Handles ge.MouseClick, ge.MouseHover
        getperiodic_data(1, ResourceStrings.caq(634666020), e)
    End Sub

    ''' <summary>
    ''' Hovering triggers the same call as clicking, so merely resting the pointer on a label
    ''' requests its data.
    ''' </summary>
    Private Sub OnPeriodicDataRequest35(ByVal e As Object, ByVal z As EventArgs) Handles H.MouseClick, H.MouseHover
        getperiodic_data(1, ResourceStrings.caq(634775612), e)
    End Sub

    Private Sub OnPeriodicDataRequest36(ByVal e As Object, ByVal z As EventArgs) Handles he.MouseClick, he.MouseHover
        getperiodic_data(1, ResourceStrings.caq(634663232), e)
    End Sub

    Private Sub OnPeriodicDataRequest37(ByVal e As Object, ByVal z As EventArgs) Handles hf.MouseClick, hf.MouseHover
        getperiodic_data(1, ResourceStrings.caq(634665371), e)
    End Sub

    Private Sub OnPeriodicDataRequest38(ByVal e As Object, ByVal z As EventArgs) Handles hg.MouseClick, hg.MouseHover
        getperiodic_data(1, ResourceStrings.caq(634666837), e)
    End Sub

    Private Sub OnPeriodicDataRequest39(ByVal e As Object, ByVal z As EventArgs) Handles ho.MouseClick, ho.MouseHover
        getperiodic_data(1, ResourceStrings.caq(634662944), e)
    End Sub

    ''' <summary>
    ''' In_Renamed follows the same pattern as as_Renamed, since In is also a reserved word.
    ''' </summary>
    Private Sub OnPeriodicDataRequest40(ByVal e As Object, ByVal z As EventArgs) Handles In_Renamed.MouseClick, In_Renamed.MouseHover
        getperiodic_data(1, ResourceStrings.caq(634775604), e)
    End Sub

    Private Sub OnPeriodicDataRequest41(ByVal e As Object, ByVal z As EventArgs) Handles ir.MouseClick, ir.MouseHover
        getperiodic_data(1, ResourceStrings.caq(634666609), e)
    End Sub

    Private Sub OnPeriodicDataRequest42(ByVal e As Object, ByVal z As EventArgs) Handles lbk.MouseClick, lbk.MouseHover
        getperiodic_data(1, ResourceStrings.caq(634775587), e)
    End Sub

    Private Sub OnPeriodicDataRequest43(ByVal e As Object, ByVal z As EventArgs) Handles kr.MouseClick, kr.MouseHover
        getperiodic_data(1, ResourceStrings.caq(634663641), e)
    End Sub

    Private Sub OnPeriodicDataRequest44(ByVal e As Object, ByVal z As EventArgs) Handles l.MouseClick, l.MouseHover
        getperiodic_data(1, ResourceStrings.caq(634775579), e)
    End Sub

    Private Sub OnPeriodicDataRequest45(ByVal e As Object, ByVal z As EventArgs) Handles la.MouseClick, la.MouseHover
        getperiodic_data(1, ResourceStrings.caq(634663507), e)
    End Sub

    Private Sub OnPeriodicDataRequest46(ByVal e As Object, ByVal z As EventArgs) Handles li.MouseClick, li.MouseHover
        getperiodic_data(1, ResourceStrings.caq(634665983), e)
    End Sub

    Private Sub OnPeriodicDataRequest47(ByVal e As Object, ByVal z As EventArgs) Handles lr.MouseClick, lr.MouseHover
        getperiodic_data(1, ResourceStrings.caq(634663199), e)
    End Sub

    Private Sub OnPeriodicDataRequest48(ByVal e As Object, ByVal z As EventArgs) Handles lu.MouseClick, lu.MouseHover
        getperiodic_data(1, ResourceStrings.caq(634663175), e)
    End Sub

    Private Sub OnPeriodicDataRequest49(ByVal e As Object, ByVal z As EventArgs)
        getperiodic_data(1, ResourceStrings.caq(634665983), e)
    End Sub

    Private Sub OnPeriodicDataRequest50(ByVal e As Object, ByVal z As EventArgs) Handles md.MouseClick, md.MouseHover
        getperiodic_data(1, ResourceStrings.caq(634663382), e)
    End Sub

    Private Sub OnPeriodicDataRequest51(ByVal e As Object, ByVal z As EventArgs) Handles mg.MouseClick, mg.MouseHover
        getperiodic_data(1, ResourceStrings.caq(634665794), e)
    End Sub

    Private Sub OnPeriodicDataRequest52(ByVal e As Object, ByVal z As EventArgs) Handles mn.MouseClick, mn.MouseHover
        getperiodic_data(1, ResourceStrings.caq(634665317), e)
    End Sub

    Private Sub OnPeriodicDataRequest53(ByVal e As Object, ByVal z As EventArgs) Handles mo.MouseClick, mo.MouseHover
        getperiodic_data(1, ResourceStrings.caq(634665259), e)
    End Sub

    Private Sub OnPeriodicDataRequest54(ByVal e As Object, ByVal z As EventArgs) Handles n.MouseClick, n.MouseHover
        getperiodic_data(1, ResourceStrings.caq(634666373), e)
    End Sub

    Private Sub OnPeriodicDataRequest55(ByVal e As Object, ByVal z As EventArgs) Handles na.MouseClick, na.MouseHover
        getperiodic_data(1, ResourceStrings.caq(634665769), e)
    End Sub

    Private Sub OnPeriodicDataRequest56(ByVal e As Object, ByVal z As EventArgs) Handles Nd.MouseClick, Nd.MouseHover
        getperiodic_data(1, ResourceStrings.caq(634775571), e)
    End Sub

    Private Sub OnPeriodicDataRequest57(ByVal e As Object, ByVal z As EventArgs) Handles nb.MouseClick, nb.MouseHover
        getperiodic_data(1, ResourceStrings.caq(634665235), e)
    End Sub

    Private Sub OnPeriodicDataRequest58(ByVal e As Object, ByVal z As EventArgs) Handles ni.MouseClick, ni.MouseHover
        getperiodic_data(1, ResourceStrings.caq(634666542), e)
    End Sub

    Private Sub OnPeriodicDataRequest59(ByVal e As Object, ByVal z As EventArgs) Handles no.MouseClick, no.MouseHover
        getperiodic_data(1, ResourceStrings.caq(634663407), e)
    End Sub

    Private Sub OnPeriodicDataRequest60(ByVal e As Object, ByVal z As EventArgs) Handles np.MouseClick, np.MouseHover
        getperiodic_data(1, ResourceStrings.caq(634663734), e)
    End Sub

    Private Sub OnPeriodicDataRequest61(ByVal e As Object, ByVal z As EventArgs) Handles o.MouseClick, o.MouseHover
        getperiodic_data(1, ResourceStrings.caq(634666398), e)
    End Sub

    Private Sub OnPeriodicDataRequest62(ByVal e As Object, ByVal z As EventArgs) Handles os.MouseClick, os.MouseHover
        getperiodic_data(1, ResourceStrings.caq(634666715), e)
    End Sub

    Private Sub OnPeriodicDataRequest63(ByVal e As Object, ByVal z As EventArgs) Handles pa.MouseClick, pa.MouseHover
        getperiodic_data(1, ResourceStrings.caq(634663892), e)
    End Sub

    Private Sub OnPeriodicDataRequest64(ByVal e As Object, ByVal z As EventArgs) Handles p.MouseClick, p.MouseHover
        getperiodic_data(1, ResourceStrings.caq(634666420), e)
    End Sub

    Private Sub OnPeriodicDataRequest65(ByVal e As Object, ByVal z As EventArgs) Handles pd.MouseClick, pd.MouseHover
        getperiodic_data(1, ResourceStrings.caq(634666584), e)
    End Sub

    Private Sub OnPeriodicDataRequest66(ByVal e As Object, ByVal z As EventArgs) Handles pb.MouseClick, pb.MouseHover
        getperiodic_data(1, ResourceStrings.caq(634666094), e)
    End Sub

    Private Sub OnPeriodicDataRequest67(ByVal e As Object, ByVal z As EventArgs) Handles po.MouseClick, po.MouseHover
        getperiodic_data(1, ResourceStrings.caq(634666312), e)
    End Sub

    Private Sub OnPeriodicDataRequest68(ByVal e As Object, ByVal z As EventArgs) Handles pm.MouseClick, pm.MouseHover
        getperiodic_data(1, ResourceStrings.caq(634663684), e)
    End Sub

    Private Sub OnPeriodicDataRequest69(ByVal e As Object, ByVal z As EventArgs) Handles pr.MouseClick, pr.MouseHover
        getperiodic_data(1, ResourceStrings.caq(634663846), e)
    End Sub

    Private Sub OnPeriodicDataRequest70(ByVal e As Object, ByVal z As EventArgs) Handles pt.MouseClick, pt.MouseHover
        getperiodic_data(1, ResourceStrings.caq(634666890), e)
    End Sub

    Private Sub OnPeriodicDataRequest71(ByVal e As Object, ByVal z As EventArgs) Handles pu.MouseClick, pu.MouseHover
        getperiodic_data(1, ResourceStrings.caq(634663758), e)
    End Sub

    Private Sub OnPeriodicDataRequest72(ByVal e As Object, ByVal z As EventArgs) Handles ra.MouseClick, ra.MouseHover
        getperiodic_data(1, ResourceStrings.caq(634664974), e)
    End Sub

    Private Sub OnPeriodicDataRequest73(ByVal e As Object, ByVal z As EventArgs) Handles rb.MouseClick, rb.MouseHover
        getperiodic_data(1, ResourceStrings.caq(634665108), e)
    End Sub

    Private Sub OnPeriodicDataRequest74(ByVal e As Object, ByVal z As EventArgs) Handles re.MouseClick, re.MouseHover
        getperiodic_data(1, ResourceStrings.caq(634666690), e)
    End Sub

    Private Sub OnPeriodicDataRequest75(ByVal e As Object, ByVal z As EventArgs) Handles rh.MouseClick, rh.MouseHover
        getperiodic_data(1, ResourceStrings.caq(634666567), e)
    End Sub

    Private Sub OnPeriodicDataRequest76(ByVal e As Object, ByVal z As EventArgs) Handles rn.MouseClick, rn.MouseHover
        getperiodic_data(1, ResourceStrings.caq(634663482), e)
    End Sub

    Private Sub OnPeriodicDataRequest77(ByVal e As Object, ByVal z As EventArgs) Handles ru.MouseClick, ru.MouseHover
        getperiodic_data(1, ResourceStrings.caq(634666665), e)
    End Sub

    ''' <summary>
    ''' This handler and those for SubBlockLabel and PsiLabel use the same click-and-hover wiring as
    ''' the element labels, each with its own key.
    ''' </summary>
    Private Sub OnPeriodicDataRequest78(ByVal e As Object, ByVal z As EventArgs) Handles Label.MouseClick, Label.MouseHover
        getperiodic_data(1, ResourceStrings.caq(634772880), e)
    End Sub

    Private Sub OnPeriodicDataRequest79(ByVal e As Object, ByVal z As EventArgs) Handles SubBlockLabel.MouseClick, SubBlockLabel.MouseHover
        getperiodic_data(1, ResourceStrings.caq(634775562), e)
    End Sub

    Private Sub OnPeriodicDataRequest80(ByVal e As Object, ByVal z As EventArgs) Handles sc.MouseClick, sc.MouseHover
        getperiodic_data(1, ResourceStrings.caq(634664999), e)
    End Sub

    Private Sub OnPeriodicDataRequest81(ByVal e As Object, ByVal z As EventArgs) Handles se.MouseClick, se.MouseHover
        getperiodic_data(1, ResourceStrings.caq(634666245), e)
    End Sub

    Private Sub OnPeriodicDataRequest82(ByVal e As Object, ByVal z As EventArgs) Handles PsiLabel.MouseClick, PsiLabel.MouseHover
        getperiodic_data(1, ResourceStrings.caq(634775553), e)
    End Sub

    Private Sub OnPeriodicDataRequest83(ByVal e As Object, ByVal z As EventArgs) Handles sm.MouseClick, sm.MouseHover
        getperiodic_data(1, ResourceStrings.caq(634663709), e)
    End Sub

    Private Sub OnPeriodicDataRequest84(ByVal e As Object, ByVal z As EventArgs) Handles sn.MouseClick, sn.MouseHover
        getperiodic_data(1, ResourceStrings.caq(634666070), e)
    End Sub

    Private Sub OnPeriodicDataRequest85(ByVal e As Object, ByVal z As EventArgs) Handles sr.MouseClick, sr.MouseHover
        getperiodic_data(1, ResourceStrings.caq(634665132), e)
    End Sub

    Private Sub OnPeriodicDataRequest86(ByVal e As Object, ByVal z As EventArgs) Handles ta.MouseClick, ta.MouseHover
        getperiodic_data(1, ResourceStrings.caq(634665292), e)
    End Sub

    Private Sub OnPeriodicDataRequest87(ByVal e As Object, ByVal z As EventArgs) Handles tb.MouseClick, tb.MouseHover
        getperiodic_data(1, ResourceStrings.caq(634663105), e)
    End Sub

    Private Sub OnPeriodicDataRequest88(ByVal e As Object, ByVal z As EventArgs) Handles tc.MouseClick, tc.MouseHover
        getperiodic_data(1, ResourceStrings.caq(634666647), e)
    End Sub

    Private Sub OnPeriodicDataRequest89(ByVal e As Object, ByVal z As EventArgs) Handles th.MouseClick, th.MouseHover
        getperiodic_data(1, ResourceStrings.caq(634663821), e)
    End Sub

    Private Sub OnPeriodicDataRequest90(ByVal e As Object, ByVal z As EventArgs) Handles tI.MouseClick, tI.MouseHover
        getperiodic_data(1, ResourceStrings.caq(634666270), e)
    End Sub

    Private Sub OnPeriodicDataRequest91(ByVal e As Object, ByVal z As EventArgs) Handles ti1.MouseClick, ti1.MouseHover
        getperiodic_data(1, ResourceStrings.caq(634775800), e)
    End Sub

    Private Sub OnPeriodicDataRequest92(ByVal e As Object, ByVal z As EventArgs) Handles tm.MouseClick, tm.MouseHover
        getperiodic_data(1, ResourceStrings.caq(634663332), e)
    End Sub

    Private Sub OnPeriodicDataRequest93(ByVal e As Object, ByVal z As EventArgs) Handles te.MouseClick, te.MouseHover
        getperiodic_data(1, ResourceStrings.caq(634666270), e)
    End Sub

    Private Sub OnPeriodicDataRequest94(ByVal e As Object, ByVal z As EventArgs) Handles u.MouseClick, u.MouseHover
        getperiodic_data(1, ResourceStrings.caq(634663907), e)
    End Sub

    ''' <summary>
    ''' Last handler in the series; like the others, it only forwards to getperiodic_data and keeps
    ''' no state of its own.
    ''' </summary>
    Private Sub OnPeriodicDataRequest95(ByVal e As Object, ByVal z As EventArgs) Handles une.MouseClick, une.MouseHover
        getperiodic_data(1, ResourceStrings.caq(634775799), e)
    End Sub

End Class
