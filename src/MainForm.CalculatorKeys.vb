' Handles the main form's user-interface events, most of them for a calculator keypad, plus a few
' for a tree view, closable tabs, the split layout, a burn list and help. Digit, operator and
' constant buttons all edit richcalcdisplay at the caret: digits and constants go through
' InsertAtCursor, and operators are passed as codes to OperatorM_Click. prom_solve normalizes the
' display text, evaluates it with FormulaSolver, writes the result back and appends it to the
' _entryHistory array. ResetState and ClearDisplayClick return the shared calculator fields to
' their starting values. The visibility of the degree, radian and hyperbolic labels is the only
' record of those modes kept here.
Imports System.Runtime.InteropServices

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form
    Implements WMPLib.IWMPCdrom

#Region "GLOBAL Declaration section"



#End Region


#Region "Event for Context menu on Tree Node"
    ''' <summary>
    ''' Adds a child node only when the selected node is a root (Level 0). Deeper nodes get an
    ''' information box instead, so this handler never builds a third level. Any exception goes to
    ''' ShowError and the handler returns.
    ''' </summary>
    Private Sub AddChildNode(ByVal sender As Object, ByVal e As System.EventArgs)

        'We need to make sure something is selected before going further
        Dim trvselnode As TreeNode

        Try

            If Not IsNothing(treeView1.SelectedNode) Then
                trvselnode = treeView1.SelectedNode
                ' Level counts from 0 at the roots, so "< 1" accepts top-level nodes only.
                If trvselnode.Level < 1 Then
                    treeView1.SelectedNode.Nodes.Add(ResourceStrings.GetString(634770849))
                Else

                    MsgBox(ResourceStrings.GetString(634770838), MsgBoxStyle.Information, ResourceStrings.GetString(634770912))
                End If


            End If

            ' Runs after the add or the message, and also when nothing is selected.
            MediaPlayerUtils.RefreshTree(treeView1)


        Catch ex As Exception

            MediaPlayerUtils.ShowError(ex.Message, ResourceStrings.GetString(634770539))
            Return
        End Try

    End Sub
#End Region

#Region "Change Application Icon"
    ''' <summary>
    ''' Copies MediaPlayerUtils.StatusText into tstxt before calling SearchForFiles(0), so the
    ''' search runs on that text. Errors are shown under their own title string.
    ''' </summary>
    Public Sub ToolStripMenuhome_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuhome.Click

        Try

            tstxt.Text = MediaPlayerUtils.StatusText
            Me.SearchForFiles(0)


        Catch ex As Exception
            MediaPlayerUtils.ShowError(ex.Message, ResourceStrings.GetString(634770499))
            Return
        End Try
    End Sub
#End Region

#Region "Event for closing tab using middle mouse button"
    ''' <summary>
    ''' Closes the selected tab on mouse-up, but only when its caption ends with a marker string and
    ''' the pointer is inside the close zone at the right end of its header. This is the same test
    ''' OnTabCloseHover uses to draw its box.
    ''' </summary>
    Private Sub OnTabCloseClick(ByVal sender As Object, ByVal e As MouseEventArgs) Handles tabmain.MouseUp
        Dim foundControls() As System.Windows.Forms.Control
        Dim closedTabIndex As Integer
        Dim wb As New WebBrowser
        Dim tabRect As Rectangle

        Try
            With tabmain


                If .SelectedTab.Text.EndsWith(ResourceStrings.GetString(634769267)) Then

                    tabRect = .GetTabRect(.SelectedIndex)
                    If tabRect.Contains(e.Location) Then
                        ' The close zone is the rightmost TabTarget.Width pixels of the tab
                        ' header. For example, with the tab's right edge at 200 and a width of 16,
                        ' only X values above 184 qualify.
                        If e.Location.X > tabRect.Right - TabTarget.Width Then
                            closedTabIndex = (.SelectedTab.TabIndex)

                            ' Searches every descendant of the tab for a control named by a fixed
                            ' prefix plus the tab's TabIndex. The control is disposed only when
                            ' exactly one match is found, so zero or several matches skip the
                            ' disposal.
                            foundControls = tabmain.SelectedTab.Controls.Find(ResourceStrings.GetString(634675690) + closedTabIndex.ToString, True)
                            If foundControls.Length = 1 Then
                                wb = DirectCast(foundControls(0), WebBrowser)
                                wb.Dispose()

                            End If

                            .TabPages.Remove(.SelectedTab)
                            ' After the removal, the selection moves to one below the TabIndex
                            ' value that was read before the page was removed.
                            .SelectedIndex = closedTabIndex - 1
                            GC.Collect()
                        End If

                    End If

                End If
            End With

        Catch ex As Exception
            MediaPlayerUtils.ShowError(ex.Message, ResourceStrings.GetString(634770477))
            Return
        End Try
    End Sub
#End Region

#Region "Event for Draw a cross Icon"
    ''' <summary>
    ''' Runs the same close-zone test as OnTabCloseClick on every mouse move. When the pointer is in
    ''' the zone, it outlines a red 11x11 box 15 pixels in from the tab's right edge and 5 pixels
    ''' down.
    ''' </summary>
    Private Sub OnTabCloseHover(ByVal sender As Object, ByVal e As MouseEventArgs) Handles tabmain.MouseMove
        Dim tabRect As Rectangle
        Dim tabGraphics As Graphics

        Try
            With tabmain
                If .SelectedTab.Text.EndsWith(ResourceStrings.GetString(634769267)) Then
                    tabRect = .GetTabRect(.SelectedIndex)
                    If tabRect.Contains(e.Location) Then
                        If e.Location.X > tabRect.Right - TabTarget.Width Then
                            ' Drawing through CreateGraphics is not part of the control's own
                            ' painting, so the box vanishes at the next repaint and comes back
                            ' only on the next qualifying mouse move.
                            tabGraphics = .CreateGraphics()
                            With tabGraphics
                                ' With the tab's right edge at 200, the box spans x 185 to 196 and
                                ' y 5 to 16.
                                .DrawRectangle(System.Drawing.Pens.Red, _
                                  New System.Drawing.Rectangle(tabRect.Right - 15, 5, 11, 11))
                                tabGraphics.Dispose()
                            End With
                        End If
                    End If
                End If
            End With

        Catch ex As Exception
            MediaPlayerUtils.ShowError(ex.Message, ResourceStrings.GetString(634770455))
            Return
        End Try
    End Sub
#End Region

#Region "Change layout of Application "

    ''' <summary>
    ''' A value of 0 places the panels side by side, with the splitter at 65% of the form's width.
    ''' Any other value stacks them, with the splitter at 65% of the form's height.
    ''' </summary>
    Sub setlayout(ByVal iorientvalue As Integer)
        If iorientvalue = 0 Then

            ' Assigning the other orientation first means the second assignment always changes the
            ' value.
            Splitprosim.Orientation = Orientation.Horizontal
            Splitprosim.Orientation = Orientation.Vertical
            ' For example, a form width of 1000 gives a distance of 650. A fractional product is
            ' rounded when it is converted to the Integer property.
            Splitprosim.SplitterDistance = Me.Width * 0.65

        Else
            Splitprosim.Orientation = Orientation.Vertical
            Splitprosim.Orientation = Orientation.Horizontal
            Splitprosim.SplitterDistance = Me.Height * 0.65

        End If

    End Sub

#End Region

#Region "Burn CD/DVD"

    ''' <summary>
    ''' Only items with more than one subitem refresh the amount shown by burnfilesamountdisplay;
    ''' items holding only their main text are ignored.
    ''' </summary>
    Private Sub OnListItemChecked(ByVal sender As Object, ByVal e As ItemCheckedEventArgs)
        If e.Item.SubItems.Count > 1 Then
            burnfilesamountdisplay()
        End If

    End Sub

    Private Sub OnListItemCheck(ByVal sender As Object, ByVal e As ItemCheckEventArgs)

        If e.NewValue = CheckState.Unchecked Then

        End If

    End Sub

#End Region

#Region "Drop Down Button Events"
    Private Sub ShowHelpForm(ByVal sender As Object, ByVal e As System.EventArgs) Handles HelpFilesToolStripMenuItem.Click, _
        HelpToolStripMenuItem1.Click

        ' Show opens the help form without blocking, so the main form stays usable.
        DialogFactory.Forms.HelpForm.Show()

    End Sub
    ''' <summary>
    ''' Reads a property of sender, then a property of that result, through late-bound CallByName
    ''' with two resource-named members, and converts the value to a string. The text is put in
    ''' tstxt and searched only when RetryCount is exactly 1.
    ''' </summary>
    Private Sub ApplyTreeSelectionText(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim trvnde As String
        Dim temptv As New TreeView
        Dim mtst As String, u1 As Uri
        ' This runs before the Try, so a missing member, or Nothing returned by the inner call,
        ' raises out of the handler instead of reaching ShowError.
        mtst = CStr(CallByName(CallByName(sender, ResourceStrings.GetString(634763577), CallType.Get), ResourceStrings.GetString(634698149), CallType.Get))
        trvnde = temptv.Name
        u1 = Nothing

        Try

            If MediaPlayerUtils.RetryCount = 1 Then

                tstxt.Text = mtst
                Me.SearchForFiles(0)


            End If

        Catch ex As Exception

            MediaPlayerUtils.ShowError(ex.Message, ResourceStrings.GetString(634770687))
            Return
        End Try
    End Sub


    ''' <summary>
    ''' DegreeLabel's visibility is the angle mode, and the two labels are always switched in
    ''' opposition. ToggleAngleLabelsClick and ToggleAngleModeClick repeat this logic, so all three
    ''' must change together.
    ''' </summary>
    Private Sub ToggleAngleLabels(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button23.Click
        If DegreeLabel.Visible = True Then
            DegreeLabel.Visible = False
            RadianLabel.Visible = True

        Else
            RadianLabel.Visible = False
            DegreeLabel.Visible = True


        End If

    End Sub
    ''' <summary>
    ''' Operator buttons pass a code to OperatorM_Click: Button30 is 0, Button27 is 1, Button29 is
    ''' 2, Button28 is 3, calc_Operator_4 is 4, Button19 is 5 and Button18 is 6.
    ''' </summary>
    Private Sub OperatorFiveClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button19.Click
        OperatorM_Click(5)

    End Sub

    Private Sub OperatorSixClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button18.Click
        OperatorM_Click(6)
    End Sub

    ''' <summary>
    ''' Flips InverseLabel's visibility and changes nothing else.
    ''' </summary>
    Private Sub ToggleInverseLabel(ByVal sender As Object, ByVal e As System.EventArgs)

        If InverseLabel.Visible = True Then
            InverseLabel.Visible = False
        Else
            InverseLabel.Visible = True
        End If

    End Sub


    ''' <summary>
    ''' Each function button inserts a fixed resource string at the caret through InsertAtCursor,
    ''' replacing any selected text.
    ''' </summary>
    Private Sub InsertFunctionOneClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button14.Click
        InsertAtCursor(ResourceStrings.GetString(634770649))
    End Sub
    Private Sub InsertFunctionTwoClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button15.Click
        InsertAtCursor(ResourceStrings.GetString(634770646))
    End Sub

    Private Sub InsertFunctionThreeClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button16.Click
        InsertAtCursor(ResourceStrings.GetString(634709237))
    End Sub

    ''' <summary>
    ''' Inserts the same string that prom_solve uses as the replacement when it normalizes the
    ''' display.
    ''' </summary>
    Private Sub InsertFunctionFourClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button13.Click
        InsertAtCursor(ResourceStrings.GetString(634770637))
    End Sub

    ''' <summary>
    ''' Each constant button sets a caption in Label108 and then inserts its matching text at the
    ''' caret. ClearDisplayClick and ResetState blank the caption again.
    ''' </summary>
    Private Sub SelectFunctionFiveClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles facon.Click
        Label108.Text = ResourceStrings.GetString(634770618)
        InsertAtCursor(ResourceStrings.GetString(634770587))
    End Sub
    Private Sub SelectFunctionSixClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnce.Click
        Label108.Text = ResourceStrings.GetString(634770562)
        InsertAtCursor(ResourceStrings.GetString(634771310))
    End Sub
    Private Sub SelectFunctionSevenClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles cme.Click
        Label108.Text = ResourceStrings.GetString(634771274)
        InsertAtCursor(ResourceStrings.GetString(634771249))
    End Sub
    Private Sub SelectFunctionEightClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnratio.Click
        Label108.Text = ResourceStrings.GetString(634771230)
        InsertAtCursor(ResourceStrings.GetString(634771445))

    End Sub

    Private Sub DivideDisplayByThousand(ByVal sender As Object, ByVal e As System.EventArgs)
        ' CDbl is culture-aware and throws on an empty or non-numeric display; the empty Catch
        ' leaves that display as it is, as prom_solve does. For example, "2500" becomes "2.5".
        Try
            richcalcdisplay.Text = CStr(CDbl(richcalcdisplay.Text) / 1000)
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Normalizes the display text, then asks FormulaSolver.TryEvaluate for a value. On success it
    ''' writes the value back, maps the same characters again and records the result in the history.
    ''' Every exception is swallowed, which leaves the display as it was at that point.
    ''' </summary>
    Public Sub prom_solve()
        Dim value As Double, expression, ch As String, result, trimmed As String, length As Byte, index As Byte

        Try

            expression = Trim(richcalcdisplay.Text)
            ' Strips one resource string and replaces every occurrence of two others with a shared
            ' replacement. The comparison is binary (case-sensitive) and starts at position 1, so
            ' the display shows exactly the text that gets evaluated.
            expression = Replace(expression, ResourceStrings.GetString(634698752), String.Empty)
            expression = Replace(expression, ResourceStrings.GetString(634702701), ResourceStrings.GetString(634770637), 1, -1, CompareMethod.Binary)
            expression = Replace(expression, ResourceStrings.GetString(634714501), ResourceStrings.GetString(634770637), 1, -1, CompareMethod.Binary)
            richcalcdisplay.Text = expression
            ' Clearing the selection and then setting its length selects the expression's length
            ' from the current SelectionStart.
            richcalcdisplay.SelectionLength = 0
            richcalcdisplay.SelectionLength = Len(expression)
            ' ShiftPending is set before every evaluation attempt.
            FormulaSolver.ShiftPending = True

            ' When TryEvaluate returns False, the display keeps the normalized expression, the
            ' history is untouched and only focus is restored.
            If FormulaSolver.TryEvaluate(expression, value, 0, richcalcdisplay, richcalcdisplay) Then

                richcalcdisplay.Text = CStr(value)
                result = String.Empty
                trimmed = Trim(richcalcdisplay.Text)
                ' length is a Byte, so a result longer than 255 characters throws here. The empty
                ' Catch then leaves CStr(value) displayed, with no history entry and no focus
                ' change.
                length = Len(trimmed)
                ' Rebuilds the text one character at a time. An empty text gives a length of 0, so
                ' the loop is skipped and an empty string is written.
                For index = 1 To length

                    ch = Mid(trimmed, index, 1)
                    ' Each Case matches only when its resource string equals the single character
                    ' ch.
                    Select Case ch
                        Case ResourceStrings.GetString(634702701)
                            ch = ResourceStrings.GetString(634770637)
                        Case ResourceStrings.GetString(634714501)
                            ch = ResourceStrings.GetString(634770637)

                    End Select
                    result = result & ch

                Next index
                richcalcdisplay.Text = result
                ' Puts the caret at the end so the next key press appends to the result.
                richcalcdisplay.SelectionStart = Len(richcalcdisplay.Text)
                ' Compares the normalized input, not the result, with the current history entry.
                ' When they differ, the array grows by one, the result is stored at the new index
                ' and _historyLastIndex marks it as newest. For example, after ResetState the
                ' history is {""}; evaluating "2+3" to 5 makes it {"", "5"} with the index at 1.
                If expression <> _entryHistory(_historyIndex) Then
                    _historyIndex = _historyIndex + 1
                    ReDim Preserve _entryHistory(_historyIndex)
                    _entryHistory(_historyIndex) = richcalcdisplay.Text
                    _historyLastIndex = _historyIndex
                End If
            End If
            ' Reached whether or not TryEvaluate succeeded; only an exception skips it.
            richcalcdisplay.Focus()

        Catch ex As Exception

        End Try
    End Sub

    Private Sub OperatorFourClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles calc_Operator_4.Click
        OperatorM_Click(4)
    End Sub
    ''' <summary>
    ''' Digit buttons pass their digit to NumberM_Click. The Digit handlers further down do the same
    ''' but have no Handles clause.
    ''' </summary>
    Private Sub NumberSevenClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles _Number_7.Click
        NumberM_Click(7)

    End Sub

    Private Sub NumberEightClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles _Number_8.Click

        NumberM_Click(8)

    End Sub

    Private Sub NumberNineClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles _Number_9.Click
        NumberM_Click(9)
    End Sub
    Private Sub NumberFourClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles _Number_4.Click
        NumberM_Click(4)

    End Sub

    Private Sub NumberFiveClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles _Number_5.Click
        NumberM_Click(5)

    End Sub

    Private Sub NumberSixClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles _Number_6.Click
        NumberM_Click(6)
    End Sub
    Private Sub NumberThreeClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles _Number_3.Click
        NumberM_Click(3)
    End Sub

    Private Sub NumberTwoClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles _Number_2.Click
        NumberM_Click(2)
    End Sub

    Private Sub NumberOneClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles _Number_1.Click
        NumberM_Click(1)
    End Sub

    Private Sub NumberZeroClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles _Number_0.Click
        NumberM_Click(0)
    End Sub

    ''' <summary>
    ''' Replaces the selection with text and puts the caret right after the insertion. For example,
    ''' text "12345" with the caret at 2 and one character selected, given "9", becomes "12" &amp;
    ''' "9" &amp; "45" = "12945", with the caret at 3.
    ''' </summary>
    Private Sub InsertAtCursor(ByVal text As String)
        ' The caret is held as a Short, so a SelectionStart above 32767 overflows and the
        ' exception leaves this method.
        Dim caret As Short
        caret = richcalcdisplay.SelectionStart

        ' Mid is 1-based: the first part keeps the caret's count of characters, and the second
        ' resumes after the selected span. A caret of 0 gives an empty first part.
        richcalcdisplay.Text = Mid(richcalcdisplay.Text, 1, caret) & text _
        & Mid(richcalcdisplay.Text, caret + 1 + richcalcdisplay.SelectionLength)

        ' Selecting everything and then collapsing the selection clears any old selection before
        ' the caret is placed.
        richcalcdisplay.SelectionStart = 0
        richcalcdisplay.SelectionLength = Len(richcalcdisplay.Text)
        richcalcdisplay.SelectionLength = 0
        richcalcdisplay.SelectionStart = caret + Len(text)
        richcalcdisplay.Focus()

    End Sub

    Private Sub SelectFunctionNineClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles bohrcon.Click
        Label108.Text = ResourceStrings.GetString(634771419)
        InsertAtCursor(ResourceStrings.GetString(634771405))
    End Sub

    Private Sub SelectFunctionTenClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles pmeacon.Click
        Label108.Text = ResourceStrings.GetString(634771369)
        InsertAtCursor(ResourceStrings.GetString(634771343))
    End Sub

    Private Sub SelectFunctionElevenClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles boltcon.Click
        Label108.Text = ResourceStrings.GetString(634771049)
        InsertAtCursor(ResourceStrings.GetString(634771018))

    End Sub

    Private Sub SelectFunctionTwelveClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles volmcon.Click
        Label108.Text = ResourceStrings.GetString(634770992)
        InsertAtCursor(ResourceStrings.GetString(634770951))

    End Sub

    Private Sub SelectFunctionThirteenClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles rybergcon.Click
        Label108.Text = ResourceStrings.GetString(634771178)
        InsertAtCursor(ResourceStrings.GetString(634771156))

    End Sub


    Private Sub SelectFunctionFourteenClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles dalton.Click
        Label108.Text = ResourceStrings.GetString(634771127)
        InsertAtCursor(ResourceStrings.GetString(634771093))
    End Sub

    Private Sub SelectFunctionFifteenClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lght.Click
        Label108.Text = ResourceStrings.GetString(634769790)
        InsertAtCursor(ResourceStrings.GetString(634769756))
    End Sub

    Private Sub SelectFunctionSixteenClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles cav.Click
        Label108.Text = ResourceStrings.GetString(634769740)
        InsertAtCursor(ResourceStrings.GetString(634769717))

    End Sub

    Private Sub SelectFunctionSeventeenClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles epson.Click
        Label108.Text = ResourceStrings.GetString(634769683)
        InsertAtCursor(ResourceStrings.GetString(634769905))

    End Sub
    Private Sub SelectFunctionEighteenClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles gav.Click
        Label108.Text = ResourceStrings.GetString(634769874)
        InsertAtCursor(ResourceStrings.GetString(634769832))

    End Sub


    Private Sub SelectFunctionNineteenClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles rgas.Click
        Label108.Text = ResourceStrings.GetString(634769808)
        InsertAtCursor(ResourceStrings.GetString(634769513))

    End Sub


    Private Sub SelectFunctionTwentyClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles kn.Click
        Label108.Text = ResourceStrings.GetString(634769499)
        InsertAtCursor(ResourceStrings.GetString(634769456))

    End Sub

    Private Sub SelectFunctionTwentyOneClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles curie_const.Click
        Label108.Text = ResourceStrings.GetString(634769433)
        InsertAtCursor(ResourceStrings.GetString(634769655))

    End Sub

    Private Sub SelectFunctionTwentyTwoClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles mve.Click
        Label108.Text = ResourceStrings.GetString(634769627)
        InsertAtCursor(ResourceStrings.GetString(634769603))
    End Sub

    Private Sub SelectFunctionTwentyThreeClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grav.Click
        Label108.Text = ResourceStrings.GetString(634769579)
        InsertAtCursor(ResourceStrings.GetString(634769550))
    End Sub

    Private Sub SelectFunctionTwentyFourClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles planke.Click
        Label108.Text = ResourceStrings.GetString(634770299)
        InsertAtCursor(ResourceStrings.GetString(634770279))
    End Sub

    Private Sub SelectFunctionTwentyFiveClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles remecon.Click
        Label108.Text = ResourceStrings.GetString(634770252)
        InsertAtCursor(ResourceStrings.GetString(634770201))
    End Sub

    ''' <summary>
    ''' Unlike the neighbouring constant buttons, this one inserts its text without changing
    ''' Label108.
    ''' </summary>
    Private Sub InsertFunctionTwentySixClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles CcpiButton.Click
        InsertAtCursor(ResourceStrings.GetString(634770182))

    End Sub


    Private Sub OperatorOneClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button27.Click
        OperatorM_Click(1)


    End Sub

    Private Sub OperatorThreeClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button28.Click
        OperatorM_Click(3)

    End Sub

    Private Sub OperatorTwoClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button29.Click

        OperatorM_Click(2)

    End Sub

    Private Sub OperatorZeroClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button30.Click

        OperatorM_Click(0)


    End Sub


    ''' <summary>
    ''' Clears the display, _doubleS, _doubleT and the caption, then hands every other field to
    ''' ResetState.
    ''' </summary>
    Private Sub ClearDisplayClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button26.Click
        richcalcdisplay.Text = String.Empty
        _doubleS = 0.0
        _doubleT = 0.0
        Label108.Text = String.Empty
        ResetState()

    End Sub

    ''' <summary>
    ''' Returns the calculator state shared with prom_solve and the toggles to its starting values.
    ''' It does not touch the display text.
    ''' </summary>
    Private Sub ResetState()
        _historyIndex = 0
        ' ReDim Preserve with an upper bound of 0 keeps only the first element, which is then
        ' blanked. The history becomes one empty entry, which prom_solve compares against on the
        ' next evaluation.
        ReDim Preserve _entryHistory(_historyIndex)
        _entryHistory(0) = String.Empty

        ' Uses the same string as the hyperbolic-off branch, so CurrentFunction matches the hidden
        ' HyperbolicLabel.
        FormulaSolver.CurrentFunction = ResourceStrings.GetString(634770410)
        HyperbolicLabel.Visible = False

        _previewFlag = 0
        _memorySlot = 0
        _shortZ = 0
        _closeParenCount = 0
        _exponentDepth = 0
        _openParenCount = 0
        _radixShift = 0
        _shortG = 0
        _lastKeyCode = 0

        _pendingOperator = 0
        _precedenceLevel = 0

        _accumulatorA = 0.0
        _accumulatorB = 0.0
        _accumulatorC = 0.0
        _accumulatorD = 0.0
        _accumulatorE = 0.0
        _flagZ = False
        _flagA = False
        ' _flagC is the only flag here that starts out True.
        _flagC = True
        _flagB = False


        Label108.Text = String.Empty

    End Sub

    Private Sub ClearAndSendKeysClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles CancelEntry.Click
        richcalcdisplay.Text = String.Empty
        ' SendKeys sends to whichever control has focus. Right after this button is clicked, that
        ' is normally the button itself, not richcalcdisplay.
        SendKeys.Send(ResourceStrings.GetString(634770405))

    End Sub


    ''' <summary>
    ''' Calling SetDataObject without the copy flag means the text leaves the clipboard when the
    ''' application exits. Only the plain text is placed there, without the rich-text formatting.
    ''' </summary>
    Private Sub CopyDisplayClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripBtncopycalc.Click
        Dim d As DataObject = New DataObject()

        d.SetData(DataFormats.Text, richcalcdisplay.Text)
        Clipboard.SetDataObject(d)

    End Sub

    Private Sub PasteDisplayClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripBtnpastecalc.Click
        ' When the clipboard holds no text, an exclamation box titled with the product name is
        ' shown and the display is left unchanged.
        If Clipboard.GetDataObject().GetDataPresent(DataFormats.Text) = False Then
            MsgBox(ResourceStrings.GetString(634770386), MsgBoxStyle.Exclamation, Application.ProductName)
        Else

            ' Appends the clipboard text to the end whatever the caret or selection, unlike
            ' InsertAtCursor. Select then moves the caret to the end.
            richcalcdisplay.Text += Clipboard.GetDataObject().GetData(DataFormats.Text)
            richcalcdisplay.Select(richcalcdisplay.Text.Length, 0)

        End If
    End Sub

    ''' <summary>
    ''' HyperbolicLabel's visibility is the hyperbolic mode, and each flip sets CurrentFunction to
    ''' the matching one of two resource strings. ToggleHyperbolicModeClick repeats this logic for
    ''' the menu items.
    ''' </summary>
    Private Sub ToggleHyperbolicLabelClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button22.Click
        If HyperbolicLabel.Visible = True Then

            FormulaSolver.CurrentFunction = ResourceStrings.GetString(634770410)
            HyperbolicLabel.Visible = False
        Else
            FormulaSolver.CurrentFunction = ResourceStrings.GetString(634770304)
            HyperbolicLabel.Visible = True
        End If

    End Sub

    Private Sub ToggleAngleLabelsClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles DegToolStripMenuItem1.Click, RadToolStripMenuItem1.Click
        If DegreeLabel.Visible = True Then
            DegreeLabel.Visible = False
            RadianLabel.Visible = True

        Else

            RadianLabel.Visible = False
            DegreeLabel.Visible = True

        End If

    End Sub

    Private Sub ToggleHyperbolicModeClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles HypToolStripMenuItem.Click, HypToolStripMenuItem1.Click
        If HyperbolicLabel.Visible = True Then

            FormulaSolver.CurrentFunction = ResourceStrings.GetString(634770410)
            HyperbolicLabel.Visible = False
        Else
            FormulaSolver.CurrentFunction = ResourceStrings.GetString(634770304)
            HyperbolicLabel.Visible = True
        End If

    End Sub

    Private Sub ToggleAngleModeClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles DegToolStripMenuItem.Click, RadToolStripMenuItem.Click
        If DegreeLabel.Visible = True Then
            DegreeLabel.Visible = False
            RadianLabel.Visible = True

        Else

            RadianLabel.Visible = False
            DegreeLabel.Visible = True

        End If

    End Sub

    ''' <summary>
    ''' Uses the same keys as InsertFunctionOneClick and InsertFunctionTwoClick, so both pairs
    ''' insert identical text.
    ''' </summary>
    Private Sub InsertConstantOneClick(ByVal sender As Object, ByVal e As System.EventArgs)
        InsertAtCursor(ResourceStrings.GetString(634770649))
    End Sub

    Private Sub InsertConstantTwoClick(ByVal sender As Object, ByVal e As System.EventArgs)
        InsertAtCursor(ResourceStrings.GetString(634770646))

    End Sub

    Private Sub DigitZeroClick(ByVal sender As Object, ByVal e As System.EventArgs)
        NumberM_Click(0)

    End Sub

    Private Sub DigitOneClick(ByVal sender As Object, ByVal e As System.EventArgs)
        NumberM_Click(1)
    End Sub

    Private Sub DigitTwoClick(ByVal sender As Object, ByVal e As System.EventArgs)
        NumberM_Click(2)

    End Sub

    Private Sub DigitThreeClick(ByVal sender As Object, ByVal e As System.EventArgs)
        NumberM_Click(3)
    End Sub

    Private Sub DigitFourClick(ByVal sender As Object, ByVal e As System.EventArgs)
        NumberM_Click(4)
    End Sub

    Private Sub DigitFiveClick(ByVal sender As Object, ByVal e As System.EventArgs)
        NumberM_Click(5)
    End Sub

    Private Sub DigitSixClick(ByVal sender As Object, ByVal e As System.EventArgs)
        NumberM_Click(6)
    End Sub

    Private Sub DigitSevenClick(ByVal sender As Object, ByVal e As System.EventArgs)
        NumberM_Click(7)
    End Sub

    Private Sub DigitEightClick(ByVal sender As Object, ByVal e As System.EventArgs)
        NumberM_Click(8)
    End Sub

    Private Sub DigitNineClick(ByVal sender As Object, ByVal e As System.EventArgs)
        NumberM_Click(9)
    End Sub

    ''' <summary>
    ''' Inserts the first character of the number's string form. For 0 to 9 this is the digit
    ''' itself, but 12 would insert "1" and -3 would insert "-".
    ''' </summary>
    Public Sub NumberM_Click(ByVal num_option As Integer)

        InsertAtCursor(num_option.ToString.Substring(0, 1))
    End Sub


    ''' <summary>
    ''' These operator handlers have no Handles clause and pass the same codes as the button
    ''' handlers above. Code 3 appears twice.
    ''' </summary>
    Private Sub OperatorOneRepeatClick(ByVal sender As Object, ByVal e As System.EventArgs)
        OperatorM_Click(1)

    End Sub

    Private Sub OperatorThreeRepeatClick(ByVal sender As Object, ByVal e As System.EventArgs)
        OperatorM_Click(3)


    End Sub

    Private Sub OperatorThreeSecondClick(ByVal sender As Object, ByVal e As System.EventArgs)
        OperatorM_Click(3)
    End Sub


    Private Sub OperatorZeroRepeatClick(ByVal sender As Object, ByVal e As System.EventArgs)
        OperatorM_Click(0)
    End Sub

    Private Sub OperatorFourRepeatClick(ByVal sender As Object, ByVal e As System.EventArgs)

        OperatorM_Click(4)

    End Sub


    ''' <summary>
    ''' More constant handlers without a Handles clause, each setting a caption and then inserting
    ''' text.
    ''' </summary>
    Private Sub SelectFunctionTwentySevenClick(ByVal sender As Object, ByVal e As System.EventArgs)
        Label108.Text = ResourceStrings.GetString(634770045)
        InsertAtCursor(ResourceStrings.GetString(634770011))

    End Sub

    Private Sub SelectFunctionTwentyEightClick(ByVal sender As Object, ByVal e As System.EventArgs)
        Label108.Text = ResourceStrings.GetString(634769984)
        InsertAtCursor(ResourceStrings.GetString(634769946))

    End Sub


    Private Sub SelectFunctionTwentyNineClick(ByVal sender As Object, ByVal e As System.EventArgs)
        Label108.Text = ResourceStrings.GetString(634769926)
        InsertAtCursor(ResourceStrings.GetString(634770137))

    End Sub


    ''' <summary>
    ''' Reuses the keys of SelectFunctionTwentyFiveClick, so both handlers show the same caption and
    ''' insert the same text.
    ''' </summary>
    Private Sub SelectFunctionThirtyClick(ByVal sender As Object, ByVal e As System.EventArgs)
        Label108.Text = ResourceStrings.GetString(634770252)
        InsertAtCursor(ResourceStrings.GetString(634770201))

    End Sub


    Private Sub SelectFunctionThirtyOneClick(ByVal sender As Object, ByVal e As System.EventArgs)
        Label108.Text = ResourceStrings.GetString(634770112)
        InsertAtCursor(ResourceStrings.GetString(634770082))

    End Sub

    Private Sub SelectFunctionThirtyTwoClick(ByVal sender As Object, ByVal e As System.EventArgs)
        Label108.Text = ResourceStrings.GetString(634770066)
        InsertAtCursor(ResourceStrings.GetString(634772863))

    End Sub


    Private Sub SelectFunctionThirtyThreeClick(ByVal sender As Object, ByVal e As System.EventArgs)
        Label108.Text = ResourceStrings.GetString(634772847)
        InsertAtCursor(ResourceStrings.GetString(634772810))

    End Sub

    Private Sub SelectFunctionThirtyFourClick(ByVal sender As Object, ByVal e As System.EventArgs)
        Label108.Text = ResourceStrings.GetString(634772792)
        InsertAtCursor(ResourceStrings.GetString(634772771))

    End Sub

    Private Sub SelectFunctionThirtyFiveClick(ByVal sender As Object, ByVal e As System.EventArgs)
        Label108.Text = ResourceStrings.GetString(634772744)
        InsertAtCursor(ResourceStrings.GetString(634772970))

    End Sub

    Private Sub SelectFunctionThirtySixClick(ByVal sender As Object, ByVal e As System.EventArgs)
        Label108.Text = ResourceStrings.GetString(634772951)
        InsertAtCursor(ResourceStrings.GetString(634772916))

    End Sub


#End Region

End Class
