' Drives the shared main form instance. It docks and sizes the panels, fills the tree view with a
' root node and child entries for each category, and writes help text built from resource strings
' into the result box. It also zeroes a set of counter labels, opens links or external programs,
' and records which equation input holds text waiting to be used. Every routine reaches the form
' through MainForm.DefInstance and passes results through module-level fields such as ContentText,
' CurrentNode, _lastNodeIndex, LastEnteredText and HasPendingInput, not through return values.
' LayoutMainForm needs the tree built before it selects a node, and it shows topic 0 last, so that
' text is what the box ends up holding.
Imports Microsoft.VisualBasic.PowerPacks
Imports System.Windows.Forms.Design
Imports System.Text
Imports System.Drawing.Point
Imports System.Environment
Imports System.Windows.Forms.DialogResult
Imports System.Math
Imports System.Reflection
Imports System.Net.Mail
Imports System.Management.ManagementObjectCollection
Imports System.Security.AccessControl
Imports Microsoft.VisualBasic.FileIO
Imports System.Windows.Forms.DataVisualization.Charting

Partial Module FormulaSolver

    'tree view node index
    'tree view node ident handle

    ' insert flags

    'for screen entry flags

#Region "Drawing command flags"
    'drawing command flags

    Public Sub CaptureVisibleInput(ByVal c As Byte)
        ' Checks the ten equation inputs in the order 10, 1, 2 … 9, stores the text of a matching
        ' input in LastEnteredText and sets HasPendingInput. Each match overwrites the one before,
        ' so the last match in that order wins: if inputs 10 and 3 are both visible and empty,
        ' input 3's text is kept. HasPendingInput is only ever set to True here and never cleared,
        ' so the caller has to reset it before calling.
        With MainForm.DefInstance
            ' First pass: a visible input with empty text counts as a match, so the text stored in
            ' this pass is always empty. VB's And does not short-circuit, so both property reads
            ' run on every one of these lines.
            If .EquationInput10.Visible And .EquationInput10.Text = String.Empty Then LastEnteredText = .EquationInput10.Text : HasPendingInput = True
            If .EquationInput1.Visible And .EquationInput1.Text = String.Empty Then LastEnteredText = .EquationInput1.Text : HasPendingInput = True
            If .EquationInput2.Visible And .EquationInput2.Text = String.Empty Then LastEnteredText = .EquationInput2.Text : HasPendingInput = True
            If .EquationInput3.Visible And .EquationInput3.Text = String.Empty Then LastEnteredText = .EquationInput3.Text : HasPendingInput = True
            If .EquationInput4.Visible And .EquationInput4.Text = String.Empty Then LastEnteredText = .EquationInput4.Text : HasPendingInput = True
            If .EquationInput5.Visible And .EquationInput5.Text = String.Empty Then LastEnteredText = .EquationInput5.Text : HasPendingInput = True
            If .EquationInput6.Visible And .EquationInput6.Text = String.Empty Then LastEnteredText = .EquationInput6.Text : HasPendingInput = True
            If .EquationInput7.Visible And .EquationInput7.Text = String.Empty Then LastEnteredText = .EquationInput7.Text : HasPendingInput = True
            If .EquationInput8.Visible And .EquationInput8.Text = String.Empty Then LastEnteredText = .EquationInput8.Text : HasPendingInput = True
            If .EquationInput9.Visible And .EquationInput9.Text = String.Empty Then LastEnteredText = .EquationInput9.Text : HasPendingInput = True
            ' Only c = 1 runs the second pass, and any other byte value stops after the
            ' empty-input pass. Second-pass matches run after the first pass, so they override
            ' whatever it stored.
            Select Case c
                Case Is = 1
                    ' The second pass pairs each input with a mode flag: input 10 with
                    ' SolveForFirst, inputs 1 to 4 with SolveForSecond to SolveForFifth, and
                    ' inputs 5 to 9 with Op6Flag to Op10Flag. A visible input whose flag is set is
                    ' taken whether or not its text is empty. If inputs 2 and 7 both qualify,
                    ' input 7's text ends up stored.
                    If .EquationInput10.Visible And SolveForFirst Then LastEnteredText = .EquationInput10.Text : HasPendingInput = True
                    If .EquationInput1.Visible And SolveForSecond Then LastEnteredText = .EquationInput1.Text : HasPendingInput = True
                    If .EquationInput2.Visible And SolveForThird Then LastEnteredText = .EquationInput2.Text : HasPendingInput = True
                    If .EquationInput3.Visible And SolveForFourth Then LastEnteredText = .EquationInput3.Text : HasPendingInput = True
                    If .EquationInput4.Visible And SolveForFifth Then LastEnteredText = .EquationInput4.Text : HasPendingInput = True
                    If .EquationInput5.Visible And Op6Flag Then LastEnteredText = .EquationInput5.Text : HasPendingInput = True
                    If .EquationInput6.Visible And Op7Flag Then LastEnteredText = .EquationInput6.Text : HasPendingInput = True
                    If .EquationInput7.Visible And Op8Flag Then LastEnteredText = .EquationInput7.Text : HasPendingInput = True
                    If .EquationInput8.Visible And Op9Flag Then LastEnteredText = .EquationInput8.Text : HasPendingInput = True
                    If .EquationInput9.Visible And Op10Flag Then LastEnteredText = .EquationInput9.Text : HasPendingInput = True
            End Select
        End With
    End Sub

#End Region

    ''' <summary>
    ''' Sets up the main form's panels for first display, then builds the unit tree, switches tabs,
    ''' selects the first entry and shows the opening topic. Any exception, including one from
    ''' indexing a tree node that does not exist, is caught and reported through
    ''' MediaPlayerUtils.ShowError with a resource-string title. The layout can therefore stop
    ''' part-way, with only the earlier steps applied.
    ''' </summary>
    Public Sub LayoutMainForm()
        Dim rootNode As TreeNode
        Dim tree As TreeView
        Try
            With MainForm.DefInstance
                .treeView1.Height = 128
                .PanelTwo.Dock = DockStyle.Fill
                .SetPanelSlot01.Dock = DockStyle.Fill
                .PanelTwo.Width = .PanelTwo.Width
                .PanelTwo.Left = 0
                .PanelOne.Dock = DockStyle.Fill
                .PanelOne.BackColor = Color.White
                .panel_equations.Dock = DockStyle.Fill
                .SetPanelSlot01.Dock = DockStyle.Fill
                .ConvertPanel.Dock = DockStyle.Fill
                .ConvertPanel.Dock = DockStyle.Fill
                .PanelOne.Dock = DockStyle.Fill
                .ConvertPanel.Top = 0
                .ConvertPanel.Left = 0
                ' ConvertPanel is first sized to match PanelOne, but its height is replaced by 220
                ' a few lines further down, so only the width taken from PanelOne remains.
                .ConvertPanel.Width = .PanelOne.Width
                .ConvertPanel.Height = .PanelOne.Height
                .Frame2_truss.Dock = DockStyle.Fill
                .SetOptionsPanel.Dock = DockStyle.Fill
                ' Fixed heights: 220 pixels for ConvertPanel, SetOptionsPanel and
                ' ResultRichTextBox, 400 for SetPanelSlot01, and 128 for the tree set at the top.
                .ConvertPanel.Height = 220
                .SetOptionsPanel.Height = 220
                .SetPanelSlot01.Height = 400
                .ResultRichTextBox.Height = 220
                .Frame1.Dock = DockStyle.Fill
                .Frame3.Dock = DockStyle.Fill
                .Frame8.Dock = DockStyle.Fill
                .Frame9.Dock = DockStyle.Fill
                .Frame2.Dock = DockStyle.Fill
                ' StartPage is module-level state, assigned from a resource string before any tree
                ' or topic work starts.
                StartPage = ResourceStrings.GetString(634753076)
                ' BuildUnitTree must run before the node lookups below. Nodes(0).Nodes(0) needs at
                ' least one root node with at least one child, otherwise the index exception ends
                ' up in the Catch.
                BuildUnitTree()
                ' SelectTab with a string argument selects the tab page whose Name matches the
                ' resource string.
                .tabmain.SelectTab(ResourceStrings.GetString(634654484))
                tree = .treeView1
                rootNode = .treeView1.Nodes(0)
                ' Setting SelectedNode raises the tree's selection events, so any handler attached
                ' to them runs at this point. ShowTopicText runs afterwards, so topic 0's text is
                ' what the box finally shows.
                tree.SelectedNode = .treeView1.Nodes(0).Nodes(0)
                ShowTopicText(0, String.Empty)
            End With
        Catch ex As Exception
            MediaPlayerUtils.ShowError(ex.Message, ResourceStrings.GetString(634888623))
        End Try
    End Sub

    ''' <summary>
    ''' Writes "0" into twenty counter labels, since CStr(0) yields the string "0". The labels are
    ''' independent of each other, so their order does not matter. There is no guard: the form
    ''' instance and all twenty labels must exist.
    ''' </summary>
    Public Sub ResetCounters()
        With MainForm.DefInstance
            .SetLabelSlot20.Text = CStr(0)
            .SetLabelSlot18.Text = CStr(0)
            .CountLabel03.Text = CStr(0)
            .SetLabelSlot12.Text = CStr(0)
            .CountLabel05.Text = CStr(0)
            .SetLabelSlot09.Text = CStr(0)
            .SetLabelSlot14.Text = CStr(0)
            .LabelSlot14.Text = CStr(0)
            .LabelSlot13.Text = CStr(0)
            .CountLabel10.Text = CStr(0)
            .LabelSlot01.Text = CStr(0)
            .SetLabelSlot21.Text = CStr(0)
            .SetLabelSlot13.Text = CStr(0)
            .LabelSlot10.Text = CStr(0)
            .LabelSlot09.Text = CStr(0)
            .LabelSlot08.Text = CStr(0)
            .SetLabelSlot19.Text = CStr(0)
            .LabelSlot07.Text = CStr(0)
            .CountLabel19.Text = CStr(0)
            .LabelSlot04.Text = CStr(0)
        End With
    End Sub

    ''' <summary>
    ''' Loads url into the form's embedded PreviewBrowser and brings the tab named by a resource
    ''' string to the front. If either step throws, the user sees a message box with url placed
    ''' between two resource strings, and the exception is discarded. Nothing is rethrown, so
    ''' callers cannot tell that navigation failed.
    ''' </summary>
    Public Sub NavigateBrowser(ByVal url As String)
        Try
            MainForm.DefInstance.PreviewBrowser.Navigate(url)
            MainForm.DefInstance.tabmain.SelectTab(ResourceStrings.GetString(634677074))
        Catch ex As Exception
            MsgBox(ResourceStrings.GetString(634888595) & url & ResourceStrings.GetString(634888316))
        End Try
    End Sub

    ''' <summary>
    ''' Asks Process.Start to open url and falls back to the in-form browser when that throws.
    ''' </summary>
    Public Sub OpenLink(ByVal url As String)
        Try
            Try
                Process.Start(url)
            Catch ex As Exception
                ' NavigateBrowser catches and reports its own errors, so the outer handler below
                ' only sees exceptions that escape this call.
                NavigateBrowser(url)
            End Try
        Catch ex2 As Exception
            ' Uses the same message layout as NavigateBrowser: first resource string, then url,
            ' then second resource string.
            MsgBox(ResourceStrings.GetString(634888595) & url & ResourceStrings.GetString(634888316))
        End Try
    End Sub

    ''' <summary>
    ''' Runs an external program through one of two Process components kept on the form, chosen by
    ''' whether arguments were given.
    ''' </summary>
    Public Sub StartProcess(ByVal fileName As String, ByVal arguments As String)
        Try
            ' Nothing and the empty string both take this branch. VB's Or evaluates both sides,
            ' but comparing Nothing to String.Empty with = gives True in Visual Basic instead of
            ' throwing. For example, StartProcess(file, "") and StartProcess(file, Nothing) both
            ' start SecondaryProcess.
            If IsNothing(arguments) Or arguments = String.Empty Then
                ' Only FileName is set on SecondaryProcess. Its Arguments and other StartInfo
                ' settings keep whatever values the component already holds.
                MainForm.DefInstance.SecondaryProcess.StartInfo.FileName = fileName
                MainForm.DefInstance.SecondaryProcess.Start()
            Else
                ' HelpProcess gets both the file name and the arguments, overwriting any values
                ' left from an earlier call on that component.
                MainForm.DefInstance.HelpProcess.StartInfo.FileName = fileName
                MainForm.DefInstance.HelpProcess.StartInfo.Arguments = arguments
                MainForm.DefInstance.HelpProcess.Start()
            End If
        Catch ex As Exception
            ' Failures such as a missing file are shown in a critical message box titled
            ' ErrorTitle, with the exception text appended, and are not rethrown.
            MsgBox(ResourceStrings.GetString(634888263) & ex.Message, MsgBoxStyle.Critical, ErrorTitle)
        End Try
    End Sub

    ''' <summary>
    ''' Replaces ResultRichTextBox's text with a topic built by joining resource strings in a fixed
    ''' order. Topic numbers 0 to 30 are handled, and any other number leaves both ContentText and
    ''' the box unchanged. ContentText is a module-level field overwritten on every handled call, so
    ''' afterwards it holds the text last shown. Assigning Text replaces the whole contents as plain
    ''' text.
    ''' </summary>
    Public Sub ShowTopicText(ByVal topic As Integer, ByVal prefix As String)
        With MainForm.DefInstance
            Select Case topic
                Case 0
                    ContentText = ResourceStrings.GetString(634888352)
                    ContentText &= ResourceStrings.GetString(634888975)
                    ContentText &= ResourceStrings.GetString(634889127)
                    .ResultRichTextBox.Text = ContentText
                Case 1
                    ContentText = ResourceStrings.GetString(634888785)
                    ContentText &= ResourceStrings.GetString(634888936)
                    ContentText &= ResourceStrings.GetString(634888884)
                    ContentText &= ResourceStrings.GetString(634891604)
                    .ResultRichTextBox.Text = ContentText
                Case 2
                    ContentText = ResourceStrings.GetString(634891759)
                    ContentText &= ResourceStrings.GetString(634891378)
                    ContentText &= ResourceStrings.GetString(634891488)
                    ContentText &= ResourceStrings.GetString(634892124)
                    .ResultRichTextBox.Text = ContentText
                Case 3
                    ContentText = ResourceStrings.GetString(634892241)
                    ContentText &= ResourceStrings.GetString(634891894)
                    ContentText &= ResourceStrings.GetString(634892031)
                    ContentText &= ResourceStrings.GetString(634891909)
                    .ResultRichTextBox.Text = ContentText
                Case 4
                    ContentText = ResourceStrings.GetString(634890530)
                    ContentText &= ResourceStrings.GetString(634890691)
                    ContentText &= ResourceStrings.GetString(634890250)
                    ContentText &= ResourceStrings.GetString(634890377)
                    .ResultRichTextBox.Text = ContentText
                Case 5
                    ContentText = ResourceStrings.GetString(634891062)
                    ContentText &= ResourceStrings.GetString(634891224)
                    ContentText &= ResourceStrings.GetString(634890781)
                    ContentText &= ResourceStrings.GetString(634890888)
                    ContentText &= ResourceStrings.GetString(634893802)
                    .ResultRichTextBox.Text = ContentText
                Case 6
                    ' Topics 5 and 6 open with the same fragment, and topics 7 and 8 end with the
                    ' same one. Fragments are looked up by number, so one resource string can
                    ' serve several topics.
                    ContentText = ResourceStrings.GetString(634891062)
                    ContentText &= ResourceStrings.GetString(634893719)
                    ContentText &= ResourceStrings.GetString(634893342)
                    .ResultRichTextBox.Text = ContentText
                Case 7
                    ContentText = ResourceStrings.GetString(634893503)
                    ContentText &= ResourceStrings.GetString(634894172)
                    ContentText &= ResourceStrings.GetString(634894110)
                    .ResultRichTextBox.Text = ContentText
                Case 8
                    ContentText = ResourceStrings.GetString(634894276)
                    ContentText &= ResourceStrings.GetString(634893927)
                    ContentText &= ResourceStrings.GetString(634894110)
                    .ResultRichTextBox.Text = ContentText
                Case 9
                    ' Only topic 9 uses prefix, placing it in front of its first fragment; every
                    ' other topic ignores it, which is why LayoutMainForm can pass String.Empty.
                    ' Topic 9 also reuses fragments that appear in topics 1 and 3.
                    ContentText = prefix & ResourceStrings.GetString(634893986)
                    ContentText &= ResourceStrings.GetString(634888785)
                    ContentText &= ResourceStrings.GetString(634893978)
                    ContentText &= ResourceStrings.GetString(634892031)
                    ContentText &= ResourceStrings.GetString(634891604)
                    .ResultRichTextBox.Text = ContentText
                Case 10
                    ContentText = ResourceStrings.GetString(634892635)
                    ContentText &= ResourceStrings.GetString(634892798)
                    ContentText &= ResourceStrings.GetString(634892677)
                    ContentText &= ResourceStrings.GetString(634892330)
                    .ResultRichTextBox.Text = ContentText
                Case 11
                    ContentText = ResourceStrings.GetString(634892482)
                    ContentText &= ResourceStrings.GetString(634893124)
                    ContentText &= ResourceStrings.GetString(634892843)
                    ContentText &= ResourceStrings.GetString(634895734)
                    .ResultRichTextBox.Text = ContentText
                Case 12
                    ContentText = ResourceStrings.GetString(634895626)
                    ContentText &= ResourceStrings.GetString(634895772)
                    ContentText &= ResourceStrings.GetString(634895453)
                    ContentText &= ResourceStrings.GetString(634895499)
                    .ResultRichTextBox.Text = ContentText
                Case 13
                    ContentText = ResourceStrings.GetString(634896175)
                    ContentText &= ResourceStrings.GetString(634895977)
                    ContentText &= ResourceStrings.GetString(634894633)
                    ContentText &= ResourceStrings.GetString(634894847)
                    .ResultRichTextBox.Text = ContentText
                Case 14
                    ContentText = ResourceStrings.GetString(634894739)
                    ContentText &= ResourceStrings.GetString(634894516)
                    .ResultRichTextBox.Text = ContentText
                Case 15
                    ContentText = ResourceStrings.GetString(634895182)
                    ContentText &= ResourceStrings.GetString(634894945)
                    ContentText &= ResourceStrings.GetString(634894999)
                    ContentText &= ResourceStrings.GetString(634897713)
                    .ResultRichTextBox.Text = ContentText
                Case 16
                    ContentText = ResourceStrings.GetString(634897866)
                    ContentText &= ResourceStrings.GetString(634897513)
                    .ResultRichTextBox.Text = ContentText
                Case 17
                    ContentText = ResourceStrings.GetString(634897412)
                    ContentText &= ResourceStrings.GetString(634897561)
                    .ResultRichTextBox.Text = ContentText
                Case 18
                    ContentText = ResourceStrings.GetString(634898237)
                    ContentText &= ResourceStrings.GetString(634898391)
                    .ResultRichTextBox.Text = ContentText
                Case 19
                    ContentText = ResourceStrings.GetString(634898030)
                    ContentText &= ResourceStrings.GetString(634897926)
                    .ResultRichTextBox.Text = ContentText
                Case 20
                    ContentText = ResourceStrings.GetString(634898067)
                    ContentText &= ResourceStrings.GetString(634896672)
                    .ResultRichTextBox.Text = ContentText
                Case 21
                    ContentText = ResourceStrings.GetString(634896831)
                    ContentText &= ResourceStrings.GetString(634896618)
                    .ResultRichTextBox.Text = ContentText
                Case 22
                    ' Topic 22 is the longest, joined from eleven fragments in the order listed.
                    ContentText = ResourceStrings.GetString(634896557)
                    ContentText &= ResourceStrings.GetString(634897238)
                    ContentText &= ResourceStrings.GetString(634897407)
                    ContentText &= ResourceStrings.GetString(634897314)
                    ContentText &= ResourceStrings.GetString(634897021)
                    ContentText &= ResourceStrings.GetString(634896931)
                    ContentText &= ResourceStrings.GetString(634896913)
                    ContentText &= ResourceStrings.GetString(634897094)
                    ContentText &= ResourceStrings.GetString(634899817)
                    ContentText &= ResourceStrings.GetString(634899759)
                    ContentText &= ResourceStrings.GetString(634899923)
                    .ResultRichTextBox.Text = ContentText
                Case 23
                    ContentText = ResourceStrings.GetString(634899574)
                    ContentText &= ResourceStrings.GetString(634899483)
                    ContentText &= ResourceStrings.GetString(634899661)
                    ContentText &= ResourceStrings.GetString(634900338)
                    ContentText &= ResourceStrings.GetString(634900260)
                    ContentText &= ResourceStrings.GetString(634900431)
                    ContentText &= ResourceStrings.GetString(634900087)
                    .ResultRichTextBox.Text = ContentText
                Case 24
                    ContentText = ResourceStrings.GetString(634900020)
                    ContentText &= ResourceStrings.GetString(634900190)
                    ContentText &= ResourceStrings.GetString(634900109)
                    ContentText &= ResourceStrings.GetString(634898756)
                    ContentText &= ResourceStrings.GetString(634898887)
                    ContentText &= ResourceStrings.GetString(634898538)
                    ContentText &= ResourceStrings.GetString(634898449)
                    ContentText &= ResourceStrings.GetString(634898631)
                    ContentText &= ResourceStrings.GetString(634899304)
                    ContentText &= ResourceStrings.GetString(634899262)
                    .ResultRichTextBox.Text = ContentText
                Case 25
                    ContentText = ResourceStrings.GetString(634899441)
                    ContentText &= ResourceStrings.GetString(634899351)
                    ContentText &= ResourceStrings.GetString(634899000)
                    ContentText &= ResourceStrings.GetString(634898970)
                    .ResultRichTextBox.Text = ContentText
                Case 26
                    ' Topics 26 and 30 consist of a single fragment, assigned rather than
                    ' appended.
                    ContentText = ResourceStrings.GetString(634899164)
                    .ResultRichTextBox.Text = ContentText
                Case 27
                    ContentText = ResourceStrings.GetString(634899087)
                    ContentText &= ResourceStrings.GetString(634901770)
                    ContentText &= ResourceStrings.GetString(634901897)
                    ContentText &= ResourceStrings.GetString(634901520)
                    .ResultRichTextBox.Text = ContentText
                Case 28
                    ContentText = ResourceStrings.GetString(634902310)
                    ContentText &= ResourceStrings.GetString(634902249)
                    ContentText &= ResourceStrings.GetString(634900972)
                    .ResultRichTextBox.Text = ContentText
                Case 29
                    ContentText = ResourceStrings.GetString(634900732)
                    ContentText &= ResourceStrings.GetString(634901271)
                    ContentText &= ResourceStrings.GetString(634901404)
                    .ResultRichTextBox.Text = ContentText
                Case 30
                    ContentText = ResourceStrings.GetString(634901200)
                    .ResultRichTextBox.Text = ContentText
            End Select
        End With
    End Sub

#Region "adding nodes for the treeview1"

    ''' <summary>
    ''' Resets the form through ResetMainForm, then rebuilds the tree from scratch with one root
    ''' node and four children. Clearing first makes the Add below return index 0, so afterwards
    ''' _lastNodeIndex is 0 and CurrentNode is the new root.
    ''' </summary>
    Public Sub BuildRootTree()
        ResetMainForm()
        MainForm.DefInstance.treeView1.Visible = True
        MainForm.DefInstance.treeView1.Nodes.Clear()
        MainForm.DefInstance.treeView1.Refresh()
        With MainForm.DefInstance.treeView1
            ' Nodes.Add returns the index of the added node, which is kept in _lastNodeIndex and
            ' used to fetch the node back as CurrentNode. The root gets image index 2 for both its
            ' normal and selected states. The children are created without an image index, so they
            ' show the tree's default image.
            _lastNodeIndex = .Nodes.Add(New TreeNode(ResourceStrings.GetString(634762104), 2, 2))
            CurrentNode = .Nodes(_lastNodeIndex)
            CurrentNode.Nodes.Add(New TreeNode(ResourceStrings.GetString(634761625)))
            CurrentNode.Nodes.Add(New TreeNode(ResourceStrings.GetString(634761319)))
            CurrentNode.Nodes.Add(New TreeNode(ResourceStrings.GetString(634761271)))
            CurrentNode.Nodes.Add(New TreeNode(ResourceStrings.GetString(634761216)))
        End With
    End Sub

    ''' <summary>
    ''' Follows the same pattern as BuildRootTree, but both child nodes are added only when
    ''' ProjectMode, converted with CDbl, is not 3; in mode 3 the tree holds just the root. CDbl
    ''' throws InvalidCastException if ProjectMode cannot be converted to a number, and nothing here
    ''' catches it.
    ''' </summary>
    Public Sub BuildConditionalTree()
        ResetMainForm()
        MainForm.DefInstance.treeView1.Visible = True
        MainForm.DefInstance.treeView1.Nodes.Clear()
        MainForm.DefInstance.treeView1.Refresh()
        With MainForm.DefInstance.treeView1
            _lastNodeIndex = .Nodes.Add(New TreeNode(ResourceStrings.GetString(634903829), 2, 2))
            CurrentNode = .Nodes(_lastNodeIndex)
            If CDbl(ProjectMode) <> 3 Then
                CurrentNode.Nodes.Add(New TreeNode(ResourceStrings.GetString(634761359)))
            End If
            If CDbl(ProjectMode) <> 3 Then
                ' This child uses the same resource string as the root node that BuildRootTree
                ' creates.
                CurrentNode.Nodes.Add(New TreeNode(ResourceStrings.GetString(634762104)))
            End If
        End With
    End Sub

    ''' <summary>
    ''' Rebuilds the tree for one category number, where 0 to 5 each add a root with its own list of
    ''' children. Unlike the other builders it does not call ResetMainForm, so the rest of the form
    ''' is left as it is. Category 6, and any value outside 0 to 5, leaves the tree cleared and
    ''' empty, and _lastNodeIndex and CurrentNode keep whatever an earlier build set.
    ''' </summary>
    Public Sub BuildCategoryTree(ByVal category As Integer)
        With MainForm.DefInstance.treeView1
            .Visible = True
            .Nodes.Clear()
            .Refresh()
            Select Case category
                Case 0
                    _lastNodeIndex = .Nodes.Add(New TreeNode(ResourceStrings.GetString(634904061), 2, 2))
                    CurrentNode = .Nodes(_lastNodeIndex)
                    CurrentNode.Nodes.Add(New TreeNode(ResourceStrings.GetString(634754171)))
                    CurrentNode.Nodes.Add(New TreeNode(ResourceStrings.GetString(634904035)))
                    CurrentNode.Nodes.Add(New TreeNode(ResourceStrings.GetString(634904020)))
                    CurrentNode.Nodes.Add(New TreeNode(ResourceStrings.GetString(634754493)))
                    CurrentNode.Nodes.Add(New TreeNode(ResourceStrings.GetString(634754130)))
                    CurrentNode.Nodes.Add(New TreeNode(ResourceStrings.GetString(634754535)))
                    CurrentNode.Nodes.Add(New TreeNode(ResourceStrings.GetString(634754068)))
                Case 1
                    _lastNodeIndex = .Nodes.Add(New TreeNode(ResourceStrings.GetString(634699863), 2, 2))
                    CurrentNode = .Nodes(_lastNodeIndex)
                    ' Category 1's list ends with the first six children of category 0, in the
                    ' same order. Other child labels recur across categories 1, 3, 4 and 5,
                    ' because entries are identified only by resource number.
                    CurrentNode.Nodes.Add(New TreeNode(ResourceStrings.GetString(634673488)))
                    CurrentNode.Nodes.Add(New TreeNode(ResourceStrings.GetString(634903993)))
                    CurrentNode.Nodes.Add(New TreeNode(ResourceStrings.GetString(634677701)))
                    CurrentNode.Nodes.Add(New TreeNode(ResourceStrings.GetString(634684042)))
                    CurrentNode.Nodes.Add(New TreeNode(ResourceStrings.GetString(634903975)))
                    CurrentNode.Nodes.Add(New TreeNode(ResourceStrings.GetString(634700678)))
                    CurrentNode.Nodes.Add(New TreeNode(ResourceStrings.GetString(634669745)))
                    CurrentNode.Nodes.Add(New TreeNode(ResourceStrings.GetString(634754171)))
                    CurrentNode.Nodes.Add(New TreeNode(ResourceStrings.GetString(634904035)))
                    CurrentNode.Nodes.Add(New TreeNode(ResourceStrings.GetString(634904020)))
                    CurrentNode.Nodes.Add(New TreeNode(ResourceStrings.GetString(634754493)))
                    CurrentNode.Nodes.Add(New TreeNode(ResourceStrings.GetString(634754130)))
                    CurrentNode.Nodes.Add(New TreeNode(ResourceStrings.GetString(634754535)))
                Case 2
                    _lastNodeIndex = .Nodes.Add(New TreeNode(ResourceStrings.GetString(634903956), 2, 2))
                    CurrentNode = .Nodes(_lastNodeIndex)
                    CurrentNode.Nodes.Add(New TreeNode(ResourceStrings.GetString(634694241)))
                    CurrentNode.Nodes.Add(New TreeNode(ResourceStrings.GetString(634903675)))
                Case 3
                    _lastNodeIndex = .Nodes.Add(New TreeNode(ResourceStrings.GetString(634675656), 2, 2))
                    CurrentNode = .Nodes(_lastNodeIndex)
                    CurrentNode.Nodes.Add(New TreeNode(ResourceStrings.GetString(634686842)))
                    CurrentNode.Nodes.Add(New TreeNode(ResourceStrings.GetString(634684042)))
                    CurrentNode.Nodes.Add(New TreeNode(ResourceStrings.GetString(634776799)))
                    CurrentNode.Nodes.Add(New TreeNode(ResourceStrings.GetString(634677590)))
                    CurrentNode.Nodes.Add(New TreeNode(ResourceStrings.GetString(634677510)))
                    CurrentNode.Nodes.Add(New TreeNode(ResourceStrings.GetString(634677701)))
                    CurrentNode.Nodes.Add(New TreeNode(ResourceStrings.GetString(634657508)))
                    CurrentNode.Nodes.Add(New TreeNode(ResourceStrings.GetString(634670567)))
                    CurrentNode.Nodes.Add(New TreeNode(ResourceStrings.GetString(634903648)))
                Case 4
                    _lastNodeIndex = .Nodes.Add(New TreeNode(ResourceStrings.GetString(634680965), 2, 2))
                    CurrentNode = .Nodes(_lastNodeIndex)
                    CurrentNode.Nodes.Add(New TreeNode(ResourceStrings.GetString(634679555)))
                    CurrentNode.Nodes.Add(New TreeNode(ResourceStrings.GetString(634684042)))
                    CurrentNode.Nodes.Add(New TreeNode(ResourceStrings.GetString(634686842)))
                    CurrentNode.Nodes.Add(New TreeNode(ResourceStrings.GetString(634657508)))
                    CurrentNode.Nodes.Add(New TreeNode(ResourceStrings.GetString(634670567)))
                Case 5
                    _lastNodeIndex = .Nodes.Add(New TreeNode(ResourceStrings.GetString(634683085), 2, 2))
                    CurrentNode = .Nodes(_lastNodeIndex)
                    CurrentNode.Nodes.Add(New TreeNode(ResourceStrings.GetString(634684042)))
                    CurrentNode.Nodes.Add(New TreeNode(ResourceStrings.GetString(634686842)))
                    CurrentNode.Nodes.Add(New TreeNode(ResourceStrings.GetString(634774134)))
                    CurrentNode.Nodes.Add(New TreeNode(ResourceStrings.GetString(634903637)))
                    CurrentNode.Nodes.Add(New TreeNode(ResourceStrings.GetString(634903615)))
                    CurrentNode.Nodes.Add(New TreeNode(ResourceStrings.GetString(634657508)))
                    CurrentNode.Nodes.Add(New TreeNode(ResourceStrings.GetString(634670567)))
                    CurrentNode.Nodes.Add(New TreeNode(ResourceStrings.GetString(634903589)))
                    CurrentNode.Nodes.Add(New TreeNode(ResourceStrings.GetString(634694344)))
                ' Case 6 has no body, so it ends with the same empty tree as an unlisted category
                ' number.
                Case 6
            End Select
        End With
    End Sub

    ''' <summary>
    ''' The smallest builder: resets the form, clears the tree and adds one root with a single
    ''' child. Afterwards CurrentNode is that root and _lastNodeIndex is 0.
    ''' </summary>
    Public Sub BuildSimpleTree()
        ResetMainForm()
        MainForm.DefInstance.treeView1.Visible = True
        MainForm.DefInstance.treeView1.Nodes.Clear()
        MainForm.DefInstance.treeView1.Refresh()
        With MainForm.DefInstance.treeView1
            _lastNodeIndex = .Nodes.Add(New TreeNode(ResourceStrings.GetString(634669834), 2, 2))
            CurrentNode = .Nodes(_lastNodeIndex)
            CurrentNode.Nodes.Add(New TreeNode(ResourceStrings.GetString(634903572)))
        End With
    End Sub

#End Region

End Module
