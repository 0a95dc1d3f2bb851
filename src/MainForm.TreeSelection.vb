' Routes the main form's tree selections, media-player and form events, and equation-box key
' presses to FormulaSolver, DataLoader and the form's own routines. A tree selection is sent first
' by FormulaSolver.StartPage and then by the chosen node's text, together with the node's index
' and its parent's index. Many branches then move the selection back to the parent node, so that
' the same child can be chosen again. Player events, the player's context menu opening and form
' closing all call FormulaSolver.ResetSelection. The key handlers pass most printable characters
' on as keystrokes and hand the rest to a per-box digit handler.
Imports System.Text
Partial Public Class MainForm
	Inherits System.Windows.Forms.Form
	Implements WMPLib.IWMPCdrom

	''' <summary>
	''' The body is empty, so a call has no effect on targetMenu and attaches neither handler.
	''' </summary>
	Private Sub WireMenuHandlers(ByVal targetMenu As Menu, ByVal firstHandler As EventHandler, ByVal secondHandler As EventHandler)
	End Sub

	''' <summary>
	''' Acts on one selection in two steps: it picks a branch from the upper-cased
	''' FormulaSolver.StartPage, then usually from the node's own text or position. A node counts as
	''' a command only when it has a parent, so top-level nodes act as category headers. The only
	''' exception is the branch at the StartPage match on 634753029, which reads the text of any
	''' node.
	''' </summary>
	Private Sub OnTreeNodeAfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles treeView1.AfterSelect
		' The parent is Nothing for top-level nodes. Almost every branch tests it before it reads
		' e.Node.Parent.Index, which would throw on a root.
		Dim pr As TreeNode = e.Node.Parent
		Dim Val As String
		Dim sendval As String
		' StartPage is upper-cased here. The first three cases upper-case their resource text as
		' well. The later cases compare the raw resource text, so they match only when that text
		' is already upper-case.
		Val = FormulaSolver.StartPage.ToUpper()
		Select Case Val
			' Child node: the handler gets the node text, the parent index as a string and the
			' child index. Then the selection moves to the parent. Setting SelectedNode raises
			' AfterSelect again, this time for the parent; with a root parent, that second call
			' finds no parent and clears the selection. Since the child is no longer selected,
			' clicking it again fires a new AfterSelect.
			Case UCase(ResourceStrings.GetString(634753436))
				If Not IsNothing(pr) Then
					Cunitsprograms(e.Node.Text(), CStr(e.Node.Parent.Index), e.Node.Index)
					treeView1.SelectedNode = pr
				Else
					' pr is Nothing here, so the selection is cleared. The re-entrant AfterSelect
					' that this might raise is stopped by the same Nothing test.
					treeView1.SelectedNode = pr
				End If
			' Same pattern as the branch above. Only the target routine differs; the node text and
			' both indexes are passed through unchanged.
			Case UCase(ResourceStrings.GetString(634753411))
				If Not IsNothing(pr) Then
					Cextprograms(e.Node.Text(), CStr(e.Node.Parent.Index), e.Node.Index)
					treeView1.SelectedNode = pr
				Else
					treeView1.SelectedNode = pr
				End If
			' Same child/root pattern, passing the same three values to Cspreadsheet_Setup.
			Case UCase(ResourceStrings.GetString(634753137))
				If Not IsNothing(pr) Then
					Cspreadsheet_Setup(e.Node.Text(), CStr(e.Node.Parent.Index), e.Node.Index)
					treeView1.SelectedNode = pr
				Else
					treeView1.SelectedNode = pr
				End If
			' Unlike the branches above, the parent index goes to TreeNodeCache.HandleSelection as
			' a number, not converted with CStr.
			Case ResourceStrings.GetString(634753126)
				If Not IsNothing(pr) Then
					TreeNodeCache.HandleSelection(e.Node.Text(), e.Node.Parent.Index, e.Node.Index)
					treeView1.SelectedNode = pr
				Else
					treeView1.SelectedNode = pr
				End If
			' The parent index becomes FormulaSolver.OperationCode before the labels are cleared
			' and the unit screen is drawn. ShowUnitCalculation gets the tree view itself as the
			' sender Control. This branch leaves the selection on the child.
			Case ResourceStrings.GetString(634753100)
				If Not IsNothing(pr) Then
					FormulaSolver.OperationCode = e.Node.Parent.Index
					FormulaSolver.ClearMainFormLabels()
					FormulaSolver.ShowUnitCalculation(e.Node.Text(), e.Node.Parent.Index, e.Node.Index, CType(sender, Control))
					' Parent indexes 20, 22, 27, 28 and 31 through 36 compute a value at once. For
					' example, a child under parent 33 runs calc_value, while one under parent 21
					' falls to the Else branch.
					Select Case e.Node.Parent.Index
						Case 20, 22, 27, 28, 31, 32, 33, 34, 35, 36
							calc_value()
						Case Else
							' All other groups start by calling HandleDigitInput(0). The key
							' handler below maps its equation inputs to 1 through 10, which leaves
							' 0 for this path.
							FormulaSolver.HandleDigitInput(0)
					End Select
				End If
			Case ResourceStrings.GetString(634753076)
				If Not IsNothing(pr) Then
					' The node text is stored in _currentNodeText before RunCommand runs, so that
					' code reached from RunCommand can read which item was chosen.
					_currentNodeText = e.Node.Text()
					FormulaSolver.RunCommand(e.Node.Text(), e.Node.Parent.Index, e.Node.Index)
				End If
			Case ResourceStrings.GetString(634753054)
				If Not IsNothing(pr) Then
					' Only the node text and the tree view reach ShowCalculation; the indexes are
					' not passed.
					FormulaSolver.ShowCalculation(e.Node.Text(), CType(sender, Control))
				End If
			Case ResourceStrings.GetString(634753029)
				' The upper-cased node text is compared with each resource string, so every case
				' needs upper-case resource text to match. Each case either loads a data file
				' named by a second resource string or opens a numbered mode screen (1 to 7). Some
				' of these cases call ShowRegistrationIfNeeded before the action and some after
				' it.
				Select Case e.Node.Text().ToUpper
					Case ResourceStrings.GetString(634753256)
						sendval = ResourceStrings.GetString(634753228)
						DataLoader.LoadDataFile(sendval)
					Case ResourceStrings.GetString(634753200)
						sendval = ResourceStrings.GetString(634753174)
						DataLoader.LoadDataFile(sendval)
					Case ResourceStrings.GetString(634753919)
						' The mode number goes straight to ShowModeScreen, and only the
						' registration check that follows differs from case to case.
						FormulaSolver.ShowModeScreen(1)
						FormulaSolver.ShowRegistrationIfNeeded()
					Case ResourceStrings.GetString(634753875)
						FormulaSolver.ShowModeScreen(2)
					Case ResourceStrings.GetString(634753835)
						FormulaSolver.ShowModeScreen(3)
						FormulaSolver.ShowRegistrationIfNeeded()
					Case ResourceStrings.GetString(634753806)
						FormulaSolver.ShowModeScreen(4)
					Case ResourceStrings.GetString(634754020)
						FormulaSolver.ShowRegistrationIfNeeded()
						sendval = ResourceStrings.GetString(634754006)
						DataLoader.LoadDataFile(sendval)
					Case ResourceStrings.GetString(634753979)
						sendval = ResourceStrings.GetString(634753975)
						DataLoader.LoadDataFile(sendval)
					Case ResourceStrings.GetString(634753958)
						FormulaSolver.ShowRegistrationIfNeeded()
						sendval = ResourceStrings.GetString(634753937)
						DataLoader.LoadDataFile(sendval)
					Case ResourceStrings.GetString(634753927)
						FormulaSolver.ShowModeScreen(5)
					Case ResourceStrings.GetString(634753634)
						FormulaSolver.ShowModeScreen(6)
						FormulaSolver.ShowRegistrationIfNeeded()
					Case ResourceStrings.GetString(634753607)
						FormulaSolver.ShowModeScreen(7)
					Case ResourceStrings.GetString(634753574)
						sendval = ResourceStrings.GetString(634753559)
						DataLoader.LoadDataFile(sendval)
					Case ResourceStrings.GetString(634753541)
						sendval = ResourceStrings.GetString(634753783)
						DataLoader.LoadDataFile(sendval)
					Case ResourceStrings.GetString(634753766)
						sendval = ResourceStrings.GetString(634753729)
						DataLoader.LoadDataFile(sendval)
					Case ResourceStrings.GetString(634753718)
						FormulaSolver.ShowRegistrationIfNeeded()
						FormulaSolver.ShowMenuPanel()
					' These three texts match and then run no statement, so selecting them ends
					' the handler with no action.
					Case ResourceStrings.GetString(634753675), ResourceStrings.GetString(634756461), ResourceStrings.GetString(634756436)
				End Select
			Case ResourceStrings.GetString(634756404)
				' sendval gets a default before the parent test. The root path below reads only
				' this default, while child paths overwrite it before use.
				sendval = ResourceStrings.GetString(634698752)
				If Not IsNothing(pr) Then
					' Within this page, most child texts call ApplyImageCommand with mode 1 and a
					' text looked up per node. The cases from 634756120 to 634756277 pass modes 2
					' to 8 with fixed strings instead.
					Select Case e.Node.Text.ToUpper
						Case ResourceStrings.GetString(634756368)
							sendval = ResourceStrings.GetString(634756600)
							' In mode 1 the second argument is always the sendval that was just
							' assigned. The mode 2 to 8 cases pass their string directly and do
							' not use sendval.
							DataLoader.ApplyImageCommand(1, sendval)
						Case ResourceStrings.GetString(634756581)
							sendval = ResourceStrings.GetString(634756553)
							DataLoader.ApplyImageCommand(1, sendval)
						Case ResourceStrings.GetString(634756536)
							FormulaSolver.ShowRegistrationIfNeeded()
							sendval = ResourceStrings.GetString(634756514)
							DataLoader.ApplyImageCommand(1, sendval)
						Case ResourceStrings.GetString(634756496)
							sendval = ResourceStrings.GetString(634756218)
							DataLoader.ApplyImageCommand(1, sendval)
						Case ResourceStrings.GetString(634756200)
							sendval = ResourceStrings.GetString(634756178)
							DataLoader.ApplyImageCommand(1, sendval)
						Case ResourceStrings.GetString(634756160)
							FormulaSolver.ShowRegistrationIfNeeded()
							sendval = ResourceStrings.GetString(634756138)
							DataLoader.ApplyImageCommand(1, sendval)
						' Mode 2 is the only case here that reuses a resource string from the
						' data-file branch above (634753228).
						Case ResourceStrings.GetString(634756120)
							sendval = ResourceStrings.GetString(634756120)
							DataLoader.ApplyImageCommand(2, ResourceStrings.GetString(634753228))
						' Modes 3 to 8 all pass the same string (634756600) and then move the
						' selection back to the parent, as the first branches of the handler do.
						' The mode-1 cases leave the child selected.
						Case ResourceStrings.GetString(634756104)
							sendval = ResourceStrings.GetString(634669834)
							DataLoader.ApplyImageCommand(3, ResourceStrings.GetString(634756600))
							' This test runs inside the outer parent check, so the parent branch
							' is the one that runs.
							If Not IsNothing(pr) Then
								treeView1.SelectedNode = pr
							Else
								treeView1.SelectedNode = treeView1.TopNode()
							End If
						Case ResourceStrings.GetString(634756346)
							sendval = ResourceStrings.GetString(634669834)
							DataLoader.ApplyImageCommand(4, ResourceStrings.GetString(634756600))
							If Not IsNothing(pr) Then
								treeView1.SelectedNode = pr
							Else
								treeView1.SelectedNode = treeView1.TopNode()
							End If
						Case ResourceStrings.GetString(634756331)
							sendval = ResourceStrings.GetString(634669834)
							DataLoader.ApplyImageCommand(5, ResourceStrings.GetString(634756600))
							If Not IsNothing(pr) Then
								treeView1.SelectedNode = pr
							Else
								treeView1.SelectedNode = treeView1.TopNode()
							End If
						Case ResourceStrings.GetString(634756316)
							sendval = ResourceStrings.GetString(634669834)
							DataLoader.ApplyImageCommand(6, ResourceStrings.GetString(634756600))
							If Not IsNothing(pr) Then
								treeView1.SelectedNode = pr
							Else
								treeView1.SelectedNode = treeView1.TopNode()
							End If
						Case ResourceStrings.GetString(634756289)
							sendval = ResourceStrings.GetString(634669834)
							DataLoader.ApplyImageCommand(7, ResourceStrings.GetString(634756600))
							If Not IsNothing(pr) Then
								treeView1.SelectedNode = pr
							Else
								treeView1.SelectedNode = treeView1.TopNode()
							End If
						Case ResourceStrings.GetString(634756277)
							sendval = ResourceStrings.GetString(634669834)
							DataLoader.ApplyImageCommand(8, ResourceStrings.GetString(634756600))
							If Not IsNothing(pr) Then
								treeView1.SelectedNode = pr
							Else
								treeView1.SelectedNode = treeView1.TopNode()
							End If
						Case ResourceStrings.GetString(634756250)
							sendval = ResourceStrings.GetString(634756239)
							DataLoader.ApplyImageCommand(1, sendval)
						Case ResourceStrings.GetString(634756977)
							FormulaSolver.ShowRegistrationIfNeeded()
							sendval = ResourceStrings.GetString(634756958)
							DataLoader.ApplyImageCommand(1, sendval)
						Case ResourceStrings.GetString(634756931)
							sendval = ResourceStrings.GetString(634756904)
							DataLoader.ApplyImageCommand(1, sendval)
						Case ResourceStrings.GetString(634756893)
							sendval = ResourceStrings.GetString(634757114)
							DataLoader.ApplyImageCommand(1, sendval)
						Case ResourceStrings.GetString(634757096)
							sendval = ResourceStrings.GetString(634757077)
							DataLoader.ApplyImageCommand(1, sendval)
						Case ResourceStrings.GetString(634757051)
							sendval = ResourceStrings.GetString(634757030)
							DataLoader.ApplyImageCommand(1, sendval)
						Case ResourceStrings.GetString(634757007)
							sendval = ResourceStrings.GetString(634756724)
							DataLoader.ApplyImageCommand(1, sendval)
						' A Select Case runs only the first case that matches. When this text is
						' chosen, this block runs and the identical block after it does not.
						Case ResourceStrings.GetString(634756702)
							sendval = ResourceStrings.GetString(634756668)
							DataLoader.ApplyImageCommand(1, sendval)
						Case ResourceStrings.GetString(634756702)
							sendval = ResourceStrings.GetString(634756668)
							DataLoader.ApplyImageCommand(1, sendval)
						' Here too, only this first of the two matching blocks ever runs.
						Case ResourceStrings.GetString(634756632)
							sendval = ResourceStrings.GetString(634756858)
							DataLoader.ApplyImageCommand(1, sendval)
						Case ResourceStrings.GetString(634756632)
							sendval = ResourceStrings.GetString(634756858)
							DataLoader.ApplyImageCommand(1, sendval)
						Case ResourceStrings.GetString(634756834)
							sendval = ResourceStrings.GetString(634756813)
							DataLoader.ApplyImageCommand(1, sendval)
						Case ResourceStrings.GetString(634756790)
							sendval = ResourceStrings.GetString(634756753)
							DataLoader.ApplyImageCommand(1, sendval)
						Case ResourceStrings.GetString(634755450)
							sendval = ResourceStrings.GetString(634755418)
							DataLoader.ApplyImageCommand(1, sendval)
						Case ResourceStrings.GetString(634755393)
							sendval = ResourceStrings.GetString(634755363)
							DataLoader.ApplyImageCommand(1, sendval)
						Case ResourceStrings.GetString(634755339)
							sendval = ResourceStrings.GetString(634755565)
							DataLoader.ApplyImageCommand(1, sendval)
						Case ResourceStrings.GetString(634755534)
							sendval = ResourceStrings.GetString(634755490)
							DataLoader.ApplyImageCommand(1, sendval)
						Case ResourceStrings.GetString(634755466)
							sendval = ResourceStrings.GetString(634755189)
							DataLoader.ApplyImageCommand(1, sendval)
						Case ResourceStrings.GetString(634755164)
							sendval = ResourceStrings.GetString(634755139)
							DataLoader.ApplyImageCommand(1, sendval)
						Case ResourceStrings.GetString(634755125)
							sendval = ResourceStrings.GetString(634755109)
							DataLoader.ApplyImageCommand(1, sendval)
						Case ResourceStrings.GetString(634755080)
							sendval = ResourceStrings.GetString(634755326)
							DataLoader.ApplyImageCommand(1, sendval)
						Case ResourceStrings.GetString(634755296)
							sendval = ResourceStrings.GetString(634755276)
							DataLoader.ApplyImageCommand(1, sendval)
						Case ResourceStrings.GetString(634755242)
							sendval = ResourceStrings.GetString(634755222)
							DataLoader.ApplyImageCommand(1, sendval)
						Case ResourceStrings.GetString(634755960)
							sendval = ResourceStrings.GetString(634755922)
							DataLoader.ApplyImageCommand(1, sendval)
						Case ResourceStrings.GetString(634755891)
							sendval = ResourceStrings.GetString(634755871)
							DataLoader.ApplyImageCommand(1, sendval)
						Case ResourceStrings.GetString(634755841)
							sendval = ResourceStrings.GetString(634756068)
							DataLoader.ApplyImageCommand(1, sendval)
						Case ResourceStrings.GetString(634756033)
							sendval = ResourceStrings.GetString(634755994)
							DataLoader.ApplyImageCommand(1, sendval)
						Case ResourceStrings.GetString(634755974)
							sendval = ResourceStrings.GetString(634755681)
							DataLoader.ApplyImageCommand(1, sendval)
						Case ResourceStrings.GetString(634755657)
							sendval = ResourceStrings.GetString(634755637)
							DataLoader.ApplyImageCommand(1, sendval)
						Case ResourceStrings.GetString(634755614)
							sendval = ResourceStrings.GetString(634755834)
							DataLoader.ApplyImageCommand(1, sendval)
						Case ResourceStrings.GetString(634755811)
							FormulaSolver.ShowRegistrationIfNeeded()
							sendval = ResourceStrings.GetString(634755789)
							DataLoader.ApplyImageCommand(1, sendval)
						Case ResourceStrings.GetString(634755764)
							sendval = ResourceStrings.GetString(634755727)
							DataLoader.ApplyImageCommand(1, sendval)
						Case ResourceStrings.GetString(634758516)
							sendval = ResourceStrings.GetString(634758474)
							DataLoader.ApplyImageCommand(1, sendval)
						Case ResourceStrings.GetString(634758449)
							sendval = ResourceStrings.GetString(634758410)
							DataLoader.ApplyImageCommand(1, sendval)
						Case ResourceStrings.GetString(634758634)
							sendval = ResourceStrings.GetString(634758615)
							DataLoader.ApplyImageCommand(1, sendval)
						Case ResourceStrings.GetString(634758579)
							sendval = ResourceStrings.GetString(634758553)
							DataLoader.ApplyImageCommand(1, sendval)
						Case ResourceStrings.GetString(634758534)
							sendval = ResourceStrings.GetString(634758252)
							DataLoader.ApplyImageCommand(1, sendval)
						Case ResourceStrings.GetString(634758217)
							sendval = ResourceStrings.GetString(634758197)
							DataLoader.ApplyImageCommand(1, sendval)
						Case ResourceStrings.GetString(634758161)
							sendval = ResourceStrings.GetString(634758399)
							DataLoader.ApplyImageCommand(1, sendval)
						Case ResourceStrings.GetString(634758372)
							sendval = ResourceStrings.GetString(634758338)
							DataLoader.ApplyImageCommand(1, sendval)
						Case ResourceStrings.GetString(634758319)
							sendval = ResourceStrings.GetString(634758292)
							DataLoader.ApplyImageCommand(1, sendval)
						Case ResourceStrings.GetString(634759024)
							sendval = ResourceStrings.GetString(634758997)
							DataLoader.ApplyImageCommand(1, sendval)
						Case ResourceStrings.GetString(634758965)
							sendval = ResourceStrings.GetString(634758933)
							DataLoader.ApplyImageCommand(1, sendval)
						Case ResourceStrings.GetString(634759159)
							sendval = ResourceStrings.GetString(634759123)
							DataLoader.ApplyImageCommand(1, sendval)
						Case ResourceStrings.GetString(634759090)
							sendval = ResourceStrings.GetString(634759065)
							DataLoader.ApplyImageCommand(1, sendval)
						Case ResourceStrings.GetString(634759047)
							sendval = ResourceStrings.GetString(634758766)
							DataLoader.ApplyImageCommand(1, sendval)
						Case ResourceStrings.GetString(634758740)
							sendval = ResourceStrings.GetString(634758705)
							DataLoader.ApplyImageCommand(1, sendval)
						Case ResourceStrings.GetString(634758686)
							sendval = ResourceStrings.GetString(634758890)
							DataLoader.ApplyImageCommand(1, sendval)
						Case ResourceStrings.GetString(634758878)
							sendval = ResourceStrings.GetString(634758824)
							DataLoader.ApplyImageCommand(1, sendval)
						Case ResourceStrings.GetString(634758812)
							sendval = ResourceStrings.GetString(634757486)
							DataLoader.ApplyImageCommand(1, sendval)
						Case ResourceStrings.GetString(634757458)
							sendval = ResourceStrings.GetString(634757444)
							DataLoader.ApplyImageCommand(1, sendval)
						Case ResourceStrings.GetString(634757423)
							sendval = ResourceStrings.GetString(634757623)
							DataLoader.ApplyImageCommand(1, sendval)
						Case ResourceStrings.GetString(634757604)
							sendval = ResourceStrings.GetString(634757547)
							DataLoader.ApplyImageCommand(1, sendval)
						Case ResourceStrings.GetString(634757533)
							sendval = ResourceStrings.GetString(634757228)
							DataLoader.ApplyImageCommand(1, sendval)
						Case ResourceStrings.GetString(634757206)
							sendval = ResourceStrings.GetString(634757142)
							DataLoader.ApplyImageCommand(1, sendval)
						Case ResourceStrings.GetString(634757373)
							sendval = ResourceStrings.GetString(634757309)
							DataLoader.ApplyImageCommand(1, sendval)
							' This is one of the few cases in this page where the registration
							' check comes after the image command, not before it.
							FormulaSolver.ShowRegistrationIfNeeded()
						Case ResourceStrings.GetString(634757284)
							sendval = ResourceStrings.GetString(634757988)
							DataLoader.ApplyImageCommand(1, sendval)
						Case ResourceStrings.GetString(634757955)
							sendval = ResourceStrings.GetString(634757891)
							DataLoader.ApplyImageCommand(1, sendval)
						Case ResourceStrings.GetString(634758122)
							sendval = ResourceStrings.GetString(634758058)
							DataLoader.ApplyImageCommand(1, sendval)
						Case ResourceStrings.GetString(634758033)
							sendval = ResourceStrings.GetString(634757713)
							DataLoader.ApplyImageCommand(1, sendval)
					End Select
				Else
					' pr is Nothing on this path, so sendval still holds the default set before
					' the parent test.
					Select Case sendval
						Case ResourceStrings.GetString(634669834)
					End Select
				End If
			Case ResourceStrings.GetString(634757688)
				If Not IsNothing(pr) Then
					' TreeViewEventArgs derives from EventArgs, so this widening cast always
					' succeeds. The dispatcher gets the tree view as sender and the selection
					' event as e.
					FormulaSolver.DispatchGraphToolButton(e.Node.Text(), sender, CType(e, EventArgs))
					FormulaSolver.ShowRegistrationIfNeeded()
				End If
			Case ResourceStrings.GetString(634757674)
				If Not IsNothing(pr) Then
					' The branches for 634757674 and 634757669 both call DispatchMenuItem. Only
					' the first follows it with a registration check.
					FormulaSolver.DispatchMenuItem(e.Node.Text(), sender, CType(e, EventArgs))
					FormulaSolver.ShowRegistrationIfNeeded()
				End If
			Case ResourceStrings.GetString(634757669)
				If Not IsNothing(pr) Then
					FormulaSolver.DispatchMenuItem(e.Node.Text(), sender, CType(e, EventArgs))
				End If
			Case ResourceStrings.GetString(634757650)
				If Not IsNothing(pr) Then
					' The registration check runs after HandleIgnoredCommand returns. If that call
					' throws, the check is skipped.
					FormulaSolver.HandleIgnoredCommand(e.Node.Text(), sender, CType(e, EventArgs))
					FormulaSolver.ShowRegistrationIfNeeded()
				End If
			Case ResourceStrings.GetString(634757632)
				If Not IsNothing(pr) Then
					' The last two pages forward only child selections to their tool-button
					' dispatchers, with no registration check and no change of selection.
					FormulaSolver.DispatchChemToolButton(e.Node.Text(), sender, CType(e, EventArgs))
				End If
			Case ResourceStrings.GetString(634757871)
				If Not IsNothing(pr) Then
					FormulaSolver.DispatchDesignToolButton(e.Node.Text(), sender, CType(e, EventArgs))
				End If
		End Select
	End Sub
    ''' <summary>
    ''' Forms Windows and player events with argument types derived from EventArgs share this single
    ''' method through Visual Basic's relaxed delegate conversion. On each of them the FormulaSolver
    ''' selection state is reset, and the arguments are not read. Because MouseMoveEvent is among
    ''' them, moving the mouse over the player resets the selection again and again.
    ''' </summary>
    Private Sub RunCommand01(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.FormClosing, _
    AxWindowsMediaPlayer1.CdromMediaChange, AxWindowsMediaPlayer1.OpenStateChange, AxWindowsMediaPlayer1.MouseUpEvent, _
    AxWindowsMediaPlayer1.ModeChange, AxWindowsMediaPlayer1.MouseMoveEvent, AxWindowsMediaPlayer1.PlayStateChange, _
    AxWindowsMediaPlayer1.MouseDownEvent, AxWindowsMediaPlayer1.ClickEvent, AxWindowsMediaPlayer1.CdromBurnStateChange, _
    AxWindowsMediaPlayer1.CdromBurnError
        ' This reset also runs during FormClosing. The closing is not cancelled here, since e is
        ' never cast to FormClosingEventArgs.
        FormulaSolver.ResetSelection()
    End Sub

    ''' <summary>
    ''' Opening the player's context menu resets the selection in the same way the player events
    ''' above do.
    ''' </summary>
    Private Sub RunCommand02(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnumediaplayer.Opening
        FormulaSolver.ResetSelection()
    End Sub

    ''' <summary>
    ''' This handler and the ones after it up to RunCommand21 have the same body as RunCommand02.
    ''' RunCommand03 to 05 take the player's Enter, Leave and Move; the rest carry no Handles clause.
    ''' </summary>
    Private Sub RunCommand03(ByVal sender As Object, ByVal e As System.EventArgs) Handles AxWindowsMediaPlayer1.Enter
        FormulaSolver.ResetSelection()
    End Sub

    Private Sub RunCommand04(ByVal sender As Object, ByVal e As System.EventArgs) Handles AxWindowsMediaPlayer1.Leave
        FormulaSolver.ResetSelection()
    End Sub

    Private Sub RunCommand05(ByVal sender As Object, ByVal e As System.EventArgs) Handles AxWindowsMediaPlayer1.Move
        FormulaSolver.ResetSelection()
    End Sub

    ''' <summary>
    ''' Without a Handles clause this method runs only if code attaches it with AddHandler or calls
    ''' it directly.
    ''' </summary>
    Private Sub RunCommand06(ByVal sender As Object, ByVal e As System.EventArgs)
        FormulaSolver.ResetSelection()
    End Sub

    Private Sub RunCommand07(ByVal sender As Object, ByVal e As System.EventArgs)
        FormulaSolver.ResetSelection()
    End Sub

    Private Sub RunCommand08(ByVal sender As Object, ByVal e As System.EventArgs)
        FormulaSolver.ResetSelection()
    End Sub

    Private Sub RunCommand09(ByVal sender As Object, ByVal e As System.EventArgs)
        FormulaSolver.ResetSelection()
    End Sub

    Private Sub RunCommand10(ByVal sender As Object, ByVal e As System.EventArgs)
        FormulaSolver.ResetSelection()
    End Sub

    Private Sub RunCommand11(ByVal sender As Object, ByVal e As System.EventArgs)
        FormulaSolver.ResetSelection()
    End Sub

    Private Sub RunCommand12(ByVal sender As Object, ByVal e As System.EventArgs)
        FormulaSolver.ResetSelection()
    End Sub

    Private Sub RunCommand13(ByVal sender As Object, ByVal e As System.EventArgs)
        FormulaSolver.ResetSelection()
    End Sub

    Private Sub RunCommand14(ByVal sender As Object, ByVal e As System.EventArgs)
        FormulaSolver.ResetSelection()
    End Sub

    Private Sub RunCommand15(ByVal sender As Object, ByVal e As System.EventArgs)
        FormulaSolver.ResetSelection()
    End Sub

    Private Sub RunCommand16(ByVal sender As Object, ByVal e As System.EventArgs)
        FormulaSolver.ResetSelection()
    End Sub

    Private Sub RunCommand17(ByVal sender As Object, ByVal e As System.EventArgs)
        FormulaSolver.ResetSelection()
    End Sub

    Private Sub RunCommand18(ByVal sender As Object, ByVal e As System.EventArgs)
        FormulaSolver.ResetSelection()
    End Sub

    Private Sub RunCommand19(ByVal sender As Object, ByVal e As System.EventArgs)
        FormulaSolver.ResetSelection()
    End Sub

    Private Sub RunCommand20(ByVal sender As Object, ByVal e As System.EventArgs)
        FormulaSolver.ResetSelection()
    End Sub

    Private Sub RunCommand21(ByVal sender As Object, ByVal e As System.EventArgs)
        FormulaSolver.ResetSelection()
    End Sub





	''' <summary>
	''' Accepts the same character set as ProcessMenuKeyChoice but has no fallback. A key outside
	''' the set is neither forwarded nor used to pick an input, and the key still reaches the
	''' control unless it is NUL.
	''' </summary>
	Private Sub FilterPrintableKey(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
		' Asc turns the character into its code, and CShort keeps it in a Short for the range
		' test.
		Dim availableentrys As Short = CShort(Asc(e.KeyChar))
		Select Case availableentrys
			' The excluded codes are controls below 32, '-' (45), '.' (46), the digits 48 to 57,
			' '?' (63), 'E' (69), 'e' (101) and codes above 126. For example, 'a' (97) is
			' forwarded while '7' (55) and 'e' are not.
			Case 32 To 44, 47, 58 To 62, 64 To 68, 70 To 100, 102 To 126
				FormulaSolver.SendKeystroke()
		End Select
		' Only the NUL character (code 0) is marked handled; every other key, forwarded or not,
		' still goes to the text box.
		If availableentrys = 0 Then
			e.Handled = True
		End If
    End Sub

	''' <summary>
	''' Handles key presses for the ten equation inputs. A printable character outside the numeric
	''' set is forwarded as a keystroke. Digits, the sign, the point, the exponent letter and
	''' control keys instead select which input is active, as an index from 1 to 10.
	''' </summary>
	Private Sub ProcessMenuKeyChoice(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles EquationInput10.KeyPress, EquationInput1.KeyPress, EquationInput2.KeyPress, EquationInput3.KeyPress, EquationInput4.KeyPress, EquationInput5.KeyPress, EquationInput6.KeyPress, EquationInput7.KeyPress, EquationInput8.KeyPress, EquationInput9.KeyPress

		Dim availableentrys As Short = CShort(Asc(e.KeyChar))
		' stcmb and chk are declared but not read later in this method.
		Dim stcmb As Control() = Nothing
		Dim chk As New Windows.Forms.CheckBox
		Try
			Select Case availableentrys
				' Same set as FilterPrintableKey: '3' (51) goes to the Case Else below, while 'x'
				' (120) goes to SendKeystroke.
				Case 32 To 44, 47, 58 To 62, 64 To 68, 70 To 100, 102 To 126
					FormulaSolver.SendKeystroke()

				Case Else
					' CallByName reads, at run time, a property whose name comes from the resource
					' table, and turns the result to a string. Each of the ten resource strings
					' maps to a digit index from 1 to 10. A sender whose value matches none of
					' them is ignored.
					Select Case CallByName(sender, ResourceStrings.GetString(634757849), CallType.Get).ToString()
						Case ResourceStrings.GetString(634650741)
							FormulaSolver.HandleDigitInput(1)
						Case ResourceStrings.GetString(634650703)
							FormulaSolver.HandleDigitInput(2)
						Case ResourceStrings.GetString(634650684)
							FormulaSolver.HandleDigitInput(3)
						Case ResourceStrings.GetString(634651065)
							FormulaSolver.HandleDigitInput(4)
						Case ResourceStrings.GetString(634651027)
							FormulaSolver.HandleDigitInput(5)
						Case ResourceStrings.GetString(634650714)
							FormulaSolver.HandleDigitInput(6)
						Case ResourceStrings.GetString(634651008)
							FormulaSolver.HandleDigitInput(7)
						Case ResourceStrings.GetString(634651054)
							FormulaSolver.HandleDigitInput(8)
						Case ResourceStrings.GetString(634651092)
							FormulaSolver.HandleDigitInput(9)
						Case ResourceStrings.GetString(634650902)
							' Index 10 is the last mapping, so indexes 1 to 10 here plus 0 from
							' the tree handler are the values this file passes to
							' HandleDigitInput.
							FormulaSolver.HandleDigitInput(10)
					End Select
			End Select
			' This test sits inside the Try after both branches, so NUL is still marked handled
			' after the sender lookup.
			If availableentrys = 0 Then
				e.Handled = True
			End If
		Catch ex As Exception
		End Try
    End Sub

	''' <summary>
	''' The body is the same as FilterPrintableKey's, so a change to the accepted range in one of
	''' these methods would need the same change in the other and in ProcessMenuKeyChoice.
	''' </summary>
	Private Sub ValidateKeyPressInput(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
		Dim availableentrys As Short = CShort(Asc(e.KeyChar))
		Select Case availableentrys
			Case 32 To 44, 47, 58 To 62, 64 To 68, 70 To 100, 102 To 126
				FormulaSolver.SendKeystroke()
		End Select
		' Apart from NUL, marking the key handled is left to the code that receives it, including
		' any keystroke that SendKeystroke sends on.
		If availableentrys = 0 Then
			e.Handled = True
		End If
    End Sub

End Class
