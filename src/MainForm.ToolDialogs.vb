' Starts formula calculations for the selected tree node, loads data records for the current node,
' and opens tool forms chosen by a button's caption before rerunning calc_chem. It also restores
' saved settings from the registry on load and filters keys in the numeric input boxes. Most state
' lives in FormulaSolver and MediaPlayerUtils fields that these handlers share. The stream tally
' runs in order: ValidateStreamCounts sizes the arrays and sets the product count,
' ProcessComponentTick counts it down, and ResetDefaults restores the starting values and
' re-enables the first step.
Imports System.ComponentModel
Imports System.Data.OleDb
Imports WMPLib
Imports Microsoft.Win32
Imports System.Management
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form
    Implements IWMPCdrom



    ''' <summary>
    ''' Runs the same page dispatch as HandleTreeNodeAction, but anchors the result to
    ''' CalculateButton instead of the event sender and also sets OperationCode on the COMPONENT
    ''' page. Both locals are created only to be overwritten at once.
    ''' </summary>
    Public Sub calc_value()
        Dim par_node As TreeNode = New TreeNode
        Dim par As Button = New Button
        Try
            ' With no node selected, SelectedNode is Nothing and reading Parent throws; the empty
            ' Catch then ends the call with nothing shown and the solution texts not yet reset.
            par_node = treeView1.SelectedNode.Parent
            par = CalculateButton
            FormulaSolver.ResetSolutionTexts()
            ' Only StartPage is upper-cased, so the resource string in the third case matches only
            ' if it is itself upper-case.
            Select Case FormulaSolver.StartPage.ToUpper
                Case "NOTHING"
                    Exit Sub
                Case "COMPONENT"
                    If Not IsNothing(par_node) Then
                        ' OperationCode is the parent's position among its siblings: a node under
                        ' the third top-level node gives 2.
                        FormulaSolver.OperationCode = treeView1.SelectedNode.Parent.Index
                        FormulaSolver.ShowCalculation(treeView1.SelectedNode.Text, par)
                    End If
                Case ResourceStrings.GetString(634753100)
                    If Not IsNothing(par_node) Then
                        FormulaSolver.OperationCode = treeView1.SelectedNode.Parent.Index
                        ' Passes the node text, the parent's index and the node's own index; for
                        ' the second child of the first group that is (text, 0, 1).
                        FormulaSolver.ShowStreamCalculation(treeView1.SelectedNode.Text, treeView1.SelectedNode.Parent.Index, treeView1.SelectedNode.Index, par)
                    Else
                        MsgBox("Hey move to the node", MsgBoxStyle.Information)
                    End If


            End Select
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Has no Try, so an exception from the solver propagates out of the handler. On the COMPONENT
    ''' page OperationCode is not set here, so ShowCalculation sees whatever value an earlier stream
    ''' calculation or calc_value left.
    ''' </summary>
    Private Sub HandleTreeNodeAction(sender As Object, e As EventArgs) Handles CalculateButton.Click
        ' With no node selected a_st stays Nothing, as for a root node.
        Dim a_st As TreeNode = treeView1.SelectedNode?.Parent
        FormulaSolver.ResetSolutionTexts()
        Select Case FormulaSolver.StartPage.ToUpper
            Case "NOTHING"
                Exit Sub

            Case "COMPONENT"
                If Not IsNothing(a_st) Then
                    FormulaSolver.ShowCalculation(treeView1.SelectedNode.Text, CType(sender, Control))
                End If
            Case ResourceStrings.GetString(634753100)
                If Not IsNothing(a_st) Then
                    FormulaSolver.OperationCode = treeView1.SelectedNode.Parent.Index
                    FormulaSolver.ShowStreamCalculation(treeView1.SelectedNode.Text, treeView1.SelectedNode.Parent.Index, treeView1.SelectedNode.Index, CType(sender, Control))
                    ' A shown box left empty: its message goes to the answer rows, as a box that is not a number's does.
                    If FormulaSolver.HasPendingInput Then FormulaSolver.UpdateSolutionLabels(ResourceStrings.caq(634906204))
                Else
                    MsgBox("Hey move to the node", MsgBoxStyle.Information)
                End If


        End Select
    End Sub


    ''' <summary>
    ''' Picks a lookup source from the current node's upper-cased text and looks up the chosen combo
    ''' text there; node texts with no case and an empty selection do no lookup, and any exception
    ''' is swallowed.
    ''' </summary>
    Private Sub DispatchDataloadSelection(sender As Object, e As EventArgs) Handles Combox_dataload.SelectedIndexChanged
        Try
            If Not Combox_dataload.Text = String.Empty Then
                ' For example, node text Carnot_Ref_Sys becomes CARNOT_REF_SYS and looks up
                ' data_loader.TEXT_7 with the combo text.
                Select Case _currentNodeText.ToUpper
                    Case "EFF_FLASH_DISTIL"
                        DataLoader.LookupRecord(ResourceStrings.GetString(634753228), Combox_dataload.Text)
                    Case "REFLUX_DISTIL_APP2"
                        DataLoader.LookupRecord("data_loader.TEXT_ref", Combox_dataload.Text)
                    Case "MO_DISTIL_APP2"
                        DataLoader.LookupRecord("data_loader.TEXT_mo", Combox_dataload.Text)
                    Case "FREEZING_SEP_APP1"
                        DataLoader.LookupRecord("data_loader.TEXT_6", Combox_dataload.Text)
                    Case "CARNOT_REF_SYS"
                        DataLoader.LookupRecord("data_loader.TEXT_7", Combox_dataload.Text)
                    Case "MULTI_STAGE_FLHD"
                        DataLoader.LookupRecord(ResourceStrings.GetString(634753729), Combox_dataload.Text)
                    Case "DIETHYL_CPSSR"
                        DataLoader.LookupRecord("data_loader.TEXT_more", Combox_dataload.Text)
                    Case "AMMONIA_REF_NEW"
                        DataLoader.LookupRecord(ResourceStrings.GetString(634753783), Combox_dataload.Text)
                End Select
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Opens the form whose resource caption equals ButtonSlot03's text; the first match wins, and
    ''' a caption matching none opens nothing. ShowDialog is modal, so calc_chem runs only after
    ''' that form closes, and it runs even when nothing opened.
    ''' </summary>
    Private Sub OpenToolButtonDialog(sender As Object, e As EventArgs) Handles ButtonSlot03.Click
        Dim str As String = ButtonSlot03.Text

        If str = ResourceStrings.GetString(634760508) Then
            CalculatorForm3.GetInstance().ShowDialog()
        ElseIf str = ResourceStrings.GetString(634760493) Then
            DifferentialLqForm.GetDefaultInstance().ShowDialog()
        ElseIf str = ResourceStrings.GetString(634760470) Then
            ' Set to True before CalculatorForm9 opens; OpenSecondaryToolDialog sets it False
            ' before opening the same form, so this flag is what differs between the two buttons'
            ' paths.
            FormulaSolver._pendingChangeFlag = True
            CalculatorForm9.GetDefaultInstance().ShowDialog()
        ElseIf str = ResourceStrings.GetString(634760691) Then
            ComponentConnectionForm.GetDefaultInstance().ShowDialog()
        ElseIf str = ResourceStrings.GetString(634760664) Then
            CalculatorForm8.GetDefaultInstance().ShowDialog()
        End If
        calc_chem()
    End Sub


    ''' <summary>
    ''' Same caption dispatch as OpenToolButtonDialog, for ButtonSlot02.
    ''' </summary>
    Private Sub OpenSecondaryToolDialog(sender As Object, e As EventArgs) Handles ButtonSlot02.Click
        Dim str As String = ButtonSlot02.Text

        If str = ResourceStrings.GetString(634760643) Then
            CalculatorForm5.GetInstance().ShowDialog()
        ElseIf str = ResourceStrings.GetString(634760632) Then
            DifferentialResultsForm.GetDefaultInstance().ShowDialog()
        ElseIf str = ResourceStrings.GetString(634760622) Then
            FormulaSolver._pendingChangeFlag = False
            CalculatorForm9.GetDefaultInstance().ShowDialog()
        ElseIf str = ResourceStrings.GetString(634708822) Then
            CalculatorForm.GetInstance().ShowDialog()

        ElseIf str = ResourceStrings.GetString(634684009) Then
            ' Show is modeless, so unlike the other branches calc_chem runs at once, before the
            ' user works in this form.
            BeamVerificationForm.GetDefaultInstance().Show()

        End If
        calc_chem()

    End Sub

    Private Sub OpenSlot04Dialog(sender As Object, e As EventArgs) Handles ButtonSlot04.Click
        Dim str As String = ButtonSlot04.Text

        ' OpenSlot05Dialog tests the same two keys with the forms the other way round.
        If str = ResourceStrings.GetString(634708458) Then
            MainForm2.GetDefaultInstance().ShowDialog()
        ElseIf str = ResourceStrings.GetString(634760596) Then
            TotalCalculatorForm.GetDefaultInstance().ShowDialog()
        End If
        calc_chem()
    End Sub
    Private Sub OpenSlot05Dialog(sender As Object, e As EventArgs) Handles ButtonSlot05.Click
        Dim str As String = ButtonSlot05.Text

        If str = ResourceStrings.GetString(634760596) Then
            CalculatorForm4.Instance().ShowDialog()
        ElseIf str = ResourceStrings.GetString(634708458) Then
            TotalsForm.GetDefaultInstance().ShowDialog()
        End If
        calc_chem()
    End Sub
    Private Sub OpenSlot06Dialog(sender As Object, e As EventArgs) Handles ButtonSlot06.Click
        Dim str As String = ButtonSlot06.Text

        If str = ResourceStrings.GetString(634760583) Then
            MainForm4.GetDefInstance().ShowDialog()
        ElseIf str = ResourceStrings.GetString(634760304) Then
            WeightCalculatorForm.DefInstance.ShowDialog()
        End If
        calc_chem()
    End Sub
    ''' <summary>
    ''' Runs on Click, not on a selection change, so it acts on the combo text present at the moment
    ''' of the click.
    ''' </summary>
    Private Sub OpenEquationComboDialog(sender As Object, e As EventArgs) Handles EquationComboBox.Click
        Dim str As String = EquationComboBox.Text

        If str = ResourceStrings.GetString(634760289) Then
            CalculatorForm6.GetDefaultInstance().ShowDialog()
        ElseIf str = ResourceStrings.GetString(634760275) Then
            CalculatorForm7.GetInstance().ShowDialog()
        End If
        calc_chem()
    End Sub


    Private Sub OpenCalculatorForm2Dialog(sender As Object, e As EventArgs) Handles t23.Click
        CalculatorForm2.GetInstance().ShowDialog()
        calc_chem()
    End Sub

    ''' <summary>
    ''' Wraps calc_chem in an event-handler signature; with no Handles clause it runs only where
    ''' attached at run time.
    ''' </summary>
    Private Sub RefreshChemistry(sender As Object, e As EventArgs)
        calc_chem()
    End Sub


    ''' <summary>
    ''' Uses the same lookup source as the MULTI_STAGE_FLHD case above whatever node is current, and
    ''' looks up even an empty combo text, which ApplyDataloadIfSet skips.
    ''' </summary>
    Private Sub ApplyDataload(sender As Object, e As EventArgs)
        DataLoader.LookupRecord(ResourceStrings.GetString(634753729), Combox_dataload.Text)
    End Sub
    ''' <summary>
    ''' AndAlso short-circuits, so Text is never read when the combo itself is Nothing.
    ''' </summary>
    Private Sub ApplyDataloadIfSet()
        If Not IsNothing(Combox_dataload) AndAlso Not Combox_dataload.Text = String.Empty Then
            DataLoader.LookupRecord(ResourceStrings.GetString(634753729), Combox_dataload.Text)
        End If
    End Sub
    Private Sub InvokeStatusRefresh(sender As Object, e As EventArgs)
        SendStatusUpdate()
    End Sub

    Private Sub SendStatusUpdate()
        FormulaSolver.CalculateSolution("Zoom")
    End Sub
    ''' <summary>
    ''' Runs on form Load. Reads settings, each with a default for an absent value, from an
    ''' HKEY_LOCAL_MACHINE key named by FormulaSolver._stringValueSeven, then sets images, list
    ''' views, layout and menus, reads a second key for UsePlaylistFolder, and removes tabs by
    ''' ProjectMode. Exceptions are reported through error_messg under MainForm_Load.
    ''' </summary>
    Private Sub LoadSettingsFromRegistry(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Dim str As String
        Dim s_f_regedit As Boolean = False
        Dim regedit_file As RegistryKey = Nothing
        str = "SOFTWARE\Microsoft\Windows\CurrentVersion\Extensions"

        Dim regedit_layout As RegistryKey = Nothing
        Dim k As String
        ' kalla is a sentinel default: only a stored value that differs from it turns
        ' UsePlaylistFolder on, so a missing value and a value equal to kalla act alike.
        Dim layort As String = "kalla"
        Try

            ' The key is only read here, so it is opened read-only under HKEY_LOCAL_MACHINE;
            ' creating it when missing needs write access there. Any failure jumps to the Catch,
            ' so every step after it in this handler is skipped.
            regedit_file = Registry.LocalMachine.OpenSubKey(FormulaSolver._stringValueSeven, False)

            If IsNothing(regedit_file) Then
                regedit_file = Registry.LocalMachine.CreateSubKey(FormulaSolver._stringValueSeven)
            End If

            ' GetValue returns an Object, the stored value or the given default; it is converted
            ' to each property's type on assignment, so a stored value that cannot convert throws
            ' and skips the rest of the load.
            MediaPlayerUtils.SelectedTrackIndex = regedit_file.GetValue(ResourceStrings.GetString(634702768), 0)
            MediaPlayerUtils.ErrorCount = regedit_file.GetValue(ResourceStrings.GetString(634703022), 0)
            MediaPlayerUtils.VolumeLevel = regedit_file.GetValue(ResourceStrings.GetString(634703056), 0)
            MediaPlayerUtils.BalanceLevel = regedit_file.GetValue(ResourceStrings.GetString(634702850), 0)
            MediaPlayerUtils.ScanLimit = regedit_file.GetValue(ResourceStrings.GetString(634702752), 0)
            MediaPlayerUtils.ScanOffset = regedit_file.GetValue(ResourceStrings.GetString(634702738), 0)
            MediaPlayerUtils.StatusText = regedit_file.GetValue(ResourceStrings.GetString(634702723), ResourceStrings.GetString(634705415))
            MediaPlayerUtils.ProgressStep = regedit_file.GetValue(ResourceStrings.GetString(634702432), 0)
            MediaPlayerUtils.RetryCount = regedit_file.GetValue(ResourceStrings.GetString(634702416), 0)

            setwebvalues(SetBrowseButton)
            PanelOne.AutoScroll = True
            PictureBoxOne.SizeMode = PictureBoxSizeMode.AutoSize

            ' Taken after AutoSize so they follow the picture's own size. CInt rounds halves to
            ' even: a width of 101 gives 50.5 and then 50, a width of 103 gives 51.5 and then 52.
            _countD = CInt(PictureBoxOne.Width / 2)
            _countE = PictureBoxOne.Height
            _countF = CInt(PictureBoxOne.Height / 2)

            _countT = PictureBoxOne.Width
            ' ImageIndex values are positions in each control's ImageList; here only ActionButton
            ' and SetButtonSlot04 are given SetIconImageList.
            ActionButton.ImageList = DefInstance.SetIconImageList
            ActionButton.ImageIndex = 28
            SetBrowseButton.ImageIndex = 36
            SetButtonSlot01.ImageIndex = 42
            SetButtonSlot02.ImageIndex = 44
            SetButtonSlot03.ImageIndex = 26

            SetButtonSlot04.ImageIndex = 29
            SetButtonSlot05.ImageIndex = 35
            ButtonSlot05.ImageIndex = 47
            ButtonSlot04.ImageIndex = 20
            ButtonSlot02.ImageIndex = 30


            DefInstance.EighthMenuItem.Text = String.Empty
            DefInstance.SeventhMenuItem.Text = String.Empty
            DefInstance.TenthMenuItem.Text = String.Empty
            DefInstance.EleventhMenuItem.Text = String.Empty

            DefInstance.EighthMenuItem.ImageIndex = 36
            DefInstance.SeventhMenuItem.ImageIndex = 14
            DefInstance.TenthMenuItem.ImageIndex = 12
            DefInstance.EleventhMenuItem.ImageIndex = 74

            DefInstance.SetButtonSlot04.ImageList = DefInstance.SetIconImageList
            DefInstance.InfoLabel24.ImageIndex = 64
            DefInstance.InfoLabel25.ImageIndex = 49
            DefInstance.ComboBoxSelection.ImageIndex = 27

            DefInstance.SetButtonSlot01.ImageIndex = 34
            Me.AxWindowsMediaPlayer1.ContextMenuStrip = mnumediaplayer

            ResultListView.View = View.Details

            lstvwBurn.View = View.Details

            vwRipTracksList.View = View.Details

            setlayout(MediaPlayerUtils.ProgressStep)

            createcontectmnu()


            ' A missing Extensions key leaves UsePlaylistFolder False; an existing one is closed
            ' after its single value is read.
            regedit_layout = Registry.LocalMachine.OpenSubKey(str, False)
            If IsNothing(regedit_layout) Then
                MediaPlayerUtils.UsePlaylistFolder = False

            Else
                layort = regedit_layout.GetValue("{5D6AD1BD-AE88-4062-9128-25AA3B1DFB2A}", "kalla").ToString
                If Not layort = "kalla" Then
                    MediaPlayerUtils.UsePlaylistFolder = True
                End If
                regedit_layout.Close()
            End If
            ' Entries are stored as one pipe-separated string: a|b|c yields three entries, and an
            ' empty stored string yields one empty entry.
            k = regedit_file.GetValue("Symbles_ad", ResourceStrings.GetString(634760218))

            MediaPlayerUtils.SupportedExtensions = k.Split("|")

            MediaPlayerUtils.AutoStartSetting = regedit_file.GetValue("Results_No", ResourceStrings.GetString(634701986))
            MediaPlayerUtils.SelectedPlaylistName = regedit_file.GetValue("Results_Unit", "Van Neas")
            MediaPlayerUtils.LoadLastPlaylist = regedit_file.GetValue("SA_lux", 0)
            MediaPlayerUtils.CleanupEnabled = regedit_file.GetValue("SA_Layout", 0)
            MediaPlayerUtils.SeekOffset = regedit_file.GetValue("SA_inpro", 0)
            MediaPlayerUtils.RefreshInterval = regedit_file.GetValue("SA_exprop", 0)
            MediaPlayerUtils.RepeatMode = regedit_file.GetValue("Match_sa", 0)

            MediaPlayerUtils.TopMostSetting = regedit_file.GetValue("agency_name", 0)

            ' CurrentDriveName keeps the whole string; the default splits into two entries, 110
            ' and 100.5, in AlternateExtensions.
            MediaPlayerUtils.CurrentDriveName = regedit_file.GetValue("bt_ex_quet", "110|100.5")
            MediaPlayerUtils.AlternateExtensions = MediaPlayerUtils.CurrentDriveName.Split("|")
            MediaPlayerUtils.ViewMode = regedit_file.GetValue("report_w10", MediaPlayerUtils.ViewMode)


            ClearDisplayClick(sender, e)

            ' Mode 1 removes e_agency and ex_layout, mode 2 removes those and Tech_Agency, mode 3
            ' removes only Tech_Agency, and any other value keeps every tab; pages are found by
            ' their Name key.
            Select Case CInt(FormulaSolver.ProjectMode)

                Case 3


                    tabmain.TabPages.Remove(tabmain.TabPages.Item("Tech_Agency"))
                Case 1
                    tabmain.TabPages.Remove(tabmain.TabPages.Item("e_agency"))
                    tabmain.TabPages.Remove(tabmain.TabPages.Item("ex_layout"))
                Case 2
                    tabmain.TabPages.Remove(tabmain.TabPages.Item("e_agency"))
                    tabmain.TabPages.Remove(tabmain.TabPages.Item("ex_layout"))
                    tabmain.TabPages.Remove(tabmain.TabPages.Item("Tech_Agency"))
            End Select


        Catch ex As Exception
            MediaPlayerUtils.error_messg(ex.Message, "MainForm_Load")
        End Try

    End Sub

    ''' <summary>
    ''' Pans PanelOne while the left button drags, measured from _originPoint. AutoScrollPosition
    ''' reads back negative but is set with positive offsets, so subtracting the read value adds the
    ''' current scroll: origin X 100, mouse X 70 and a read X of -50 give x = 30 and a new scroll of
    ''' 80 when the panel's range allows it; _countB then reads -80 back and becomes 110.
    ''' </summary>
    Private Sub PanPictureOnDrag(sender As Object, e As MouseEventArgs)
        If e.Button = MouseButtons.Left Then
            Dim x As Integer = _originPoint.X - e.X
            Dim y As Integer = _originPoint.Y - e.Y
            PanelOne.AutoScrollPosition = New Point((x - PanelOne.AutoScrollPosition.X), (y - PanelOne.AutoScrollPosition.Y))
            _countB = x - PanelOne.AutoScrollPosition.X
            _countC = y - PanelOne.AutoScrollPosition.Y
        End If
    End Sub


    Private Sub PaintHighlight(sender As Object, e As PaintEventArgs)
        Dim pen As Pen = New Pen(Color.Red, 3)
        Dim g As Graphics
        g = e.Graphics
    End Sub

    ''' <summary>
    ''' Confirms the stream counts, sizes the solver arrays from them, enables the component inputs,
    ''' and disables itself so the counts stay fixed until ResetDefaults enables it again.
    ''' </summary>
    Private Sub ValidateStreamCounts(sender As System.Object, e As System.EventArgs) Handles en_okay.Click


        ' Val returns 0 for blank or non-numeric text, so both counts and pchange, which sizes
        ' _resultMatrix below, must be positive numbers to go on.
        If Val(pstreams.Text) > 0 And Val(fstreams.Text) > 0 And Val(pchange.Text) > 0 Then
            next_comp.Enabled = True
            FormulaSolver._shortValueFourteen = pchange.Text
            ' ReDim without Preserve drops earlier values; bounds are upper bounds, so fstreams 4
            ' gives an array indexed (0 To 1, 0 To 4).
            ReDim FormulaSolver.FirstSeriesValues(1, fstreams.Text)
            ReDim FormulaSolver.SecondSeriesValues(1, pstreams.Text)
            ReDim FormulaSolver._resultMatrix(1, pchange.Text)
            n_num_lab.Enabled = True
            _Label10_1.Enabled = True
            nstream.Enabled = True

            Label11.Enabled = True
            _Label7_0.Enabled = True
            _Label8_0.Enabled = True
            Label15.Enabled = True
            ncomp.Enabled = True
            Text4.Enabled = True
            com_name.Enabled = True

            _Text5_1.Enabled = True
            _Text5_2.Enabled = True
            Temp_change.Enabled = True
            Label38.Enabled = True
            Label39.Enabled = True
            en_okay.Enabled = False
        Else
            MsgBox("You have to write the number of streams ", MsgBoxStyle.Information, FormulaSolver.ErrorTitle & " chemistry calculation")
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' Adds one product's term to the running total and counts down the products left, which
    ''' ValidateStreamCounts set from pchange; the click that reaches zero disables the button and
    ''' writes the summary to the grid.
    ''' </summary>
    Private Sub ProcessComponentTick(sender As System.Object, e As System.EventArgs) Handles h_change.Click
        On Error GoTo erhand
        ' Val treats blank or non-numeric text as 0: a total of 10 with _Text5_2 3 and _Text5_1 4
        ' gives 10 + 3 times 4 = 22.
        _Text5_7.Text = Val(_Text5_7.Text) + (Val(_Text5_2.Text) * Val(_Text5_1.Text))
        FormulaSolver._shortValueFifteen = FormulaSolver._shortValueFifteen + 1
        FormulaSolver._shortValueFourteen = FormulaSolver._shortValueFourteen - 1
        ' With pchange 2, the first click leaves 1 and reports it; the second leaves 0 and
        ' disables the button, so the test below writes the summary on that same click.
        If FormulaSolver._shortValueFourteen > 0 Then
            MsgBox("the number of product Remains" & FormulaSolver._shortValueFourteen)
        Else
            h_change.Enabled = False
        End If
        If h_change.Enabled = False Then
            FormulaSolver.WriteSummaryToGrid()
        End If
erhand:
        ErrorHandler.HandleError(99)
    End Sub

    ''' <summary>
    ''' Returns the stream tally to its starting state: one-element solver arrays, reset input texts
    ''' and labels, restarted counters, and en_okay enabled so ValidateStreamCounts can run again.
    ''' </summary>
    Private Sub ResetDefaults(sender As System.Object, e As System.EventArgs)
        On Error GoTo Erhand
        ReDim FormulaSolver.FirstSeriesValues(1, 1)
        ReDim FormulaSolver.SecondSeriesValues(1, 1)
        ReDim FormulaSolver._resultMatrix(1, 1)
        FormulaSolver.FirstSeriesValues(1, 1) = 0
        FormulaSolver.SecondSeriesValues(1, 1) = 0
        FormulaSolver._resultMatrix(1, 1) = 0
        next_comp.Enabled = False
        prod_comp.Enabled = False
        h_change.Enabled = False
        Label11.Text = "The number of flow streams"
        _Label7_0.Text = "The number of Streams of Products"
        _Label7_0.Enabled = False
        _Label8_0.Text = "The number of Streams of feed"
        _Label8_0.Enabled = False
        Label15.Enabled = False
        ncomp.Text = 0
        Text4.Text = 0
        Text4.Enabled = True
        _Text5_5.Text = 0
        _Text5_6.Text = 0
        _Text5_7.Text = 0
        Temp_change.Enabled = False
        Temp_change.Text = 1
        fstreams.Text = 1

        pstreams.Text = 1
        pchange.Text = 1
        nstream.Text = 1

        ' Most counters restart at 0, while _shortValueFifteen, _shortValueTen and SummaryRowBase
        ' restart at 1 and the row and column positions at 2.
        FormulaSolver.RowOffset = 2
        FormulaSolver.CurrentColumn = 2
        FormulaSolver._shortValueEighteen = 0
        FormulaSolver._shortValueFifteen = 1
        FormulaSolver._shortValueSeventeen = 0
        FormulaSolver._shortValueNineteen = 0
        FormulaSolver._shortValueSixteen = 0
        FormulaSolver._shortValueTwenty = 0
        FormulaSolver._shortValueTen = 1
        FormulaSolver.SummaryRowBase = 1
        FormulaSolver.HeadersInitialized = 0

        en_okay.Enabled = True
Erhand:
        ' A normal run also reaches this label with Err.Number 0, which matches no case and ends
        ' the method. Errors 1 to 1000 show a message and resume at the next statement; 3009,
        ' 30010 and 30014 resume silently; any other number ends the method and skips the
        ' remaining resets.
        Select Case Err.Number
            Case 1 To 1000
                MsgBox("Invalid Number Or Word ", MsgBoxStyle.OkOnly)
                Resume Next
            Case 3009
                Resume Next
            Case 30010
                Resume Next
            Case 30014
                Resume Next

        End Select
    End Sub

    ''' <summary>
    ''' Sets the export to stop eight rows past SummaryRowBase, so a base of 1 gives 9, chooses mode
    ''' 1, and sets both before calling ExportGridToFile.
    ''' </summary>
    Private Sub StartNextPhase(sender As System.Object, e As System.EventArgs)
        FormulaSolver.ExportRowLimit1 = FormulaSolver.SummaryRowBase + 8
        FormulaSolver.ExportMode = 1
        FormulaSolver.ExportGridToFile()


    End Sub
    Private Sub OnPlaceholderClick(ByVal sender As Object, ByVal e As EventArgs)

    End Sub

    ''' <summary>
    ''' Sends a key to SendKeystroke when its code falls in the listed ranges. Among codes 32 to 126
    ''' only the digits, minus, full stop, question mark, E and e fall outside them; control codes
    ''' such as Backspace also match no case. FilterKeyPressNoColonRange uses these same ranges in
    ''' another order.
    ''' </summary>
    Private Sub FilterKeyPressWithDigits(sender As Object, e As KeyPressEventArgs) Handles _stream_info_1.KeyPress, _stream_info_5.KeyPress, _stream_info_0.KeyPress, _stream_info_4.KeyPress, _stream_info_2.KeyPress, _stream_info_3.KeyPress
        ' 65- 90 letter

        Dim red As Short
        red = Asc(e.KeyChar)
        Select Case red
            Case 32 To 44, 47, 58 To 62, 64 To 68, 70 To 100, 102 To 126
                FormulaSolver.SendKeystroke()
        End Select
        ' Only the null character, code 0, is marked handled; keys routed to SendKeystroke are not
        ' marked handled by this method.
        If red = 0 Then e.Handled = True

    End Sub


    ''' <summary>
    ''' These ranges also take in minus (45) and the question mark (63), so among codes 32 to 126
    ''' only the digits, full stop, E and e stay outside them; FilterKeyPressNoComma and
    ''' FilterKeyPressStrict use exactly the same ranges.
    ''' </summary>
    Private Sub FilterKeyPressExcludingSpace(sender As Object, e As KeyPressEventArgs) Handles f_text.KeyPress, tops_text.KeyPress, R_flux.KeyPress, bots_text.KeyPress, Rel_vol.KeyPress, rel_strip.KeyPress, fstreams.KeyPress, pchange.KeyPress, Text4.KeyPress, _Text5_1.KeyPress, _Text5_2.KeyPress, ncomp.KeyPress, Temp_change.KeyPress, pstreams.KeyPress
        '(32) Blank)
        '(44) Comma
        '(48-57) Number
        '(.)(46)

        '65- 90 letter
        Dim red As Short
        red = Asc(e.KeyChar)

        Select Case red
            Case 58 To 68, 32 To 45, 47, 70 To 100, 102 To 126
                FormulaSolver.SendKeystroke()
        End Select
        If red = 0 Then e.Handled = True

    End Sub

    Private Sub FilterKeyPressNoComma(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles amol.KeyPress, bmol.KeyPress, cmol.KeyPress, _data_1_0.KeyPress, _data_1_1.KeyPress, _data_1_2.KeyPress, _data_1_3.KeyPress
        Dim red As Short
        red = Asc(e.KeyChar)
        Select Case red
            Case 58 To 68, 32 To 45, 47, 70 To 100, 102 To 126
                FormulaSolver.SendKeystroke()
        End Select
        If red = 0 Then e.Handled = True
    End Sub

    Private Sub FilterKeyPressNoColonRange(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles ch1m.KeyPress, ch2m.KeyPress, ch3m.KeyPress
        '(32) Blank)
        '(44) Comma
        '(48-57) Number
        '(.)(46)

        '65- 90 letter
        Dim red As Short
        red = Asc(e.KeyChar)
        Select Case red
            Case 58 To 62, 32 To 44, 47, 70 To 100, 102 To 126, 64 To 68
                FormulaSolver.SendKeystroke()
        End Select
        If red = 0 Then e.Handled = True
    End Sub


    Private Sub FilterKeyPressStrict(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles ch1mw.KeyPress, ch2mw.KeyPress, ch3mw.KeyPress, acon.KeyPress, bcon.KeyPress, ccon.KeyPress
        '(32) Blank)
        '(44) Comma
        '(48-57) Number
        '(.)(46)

        '65- 90 letter
        Dim red As Short
        red = Asc(e.KeyChar)
        Select Case red
            Case 58 To 68, 32 To 45, 47, 70 To 100, 102 To 126
                FormulaSolver.SendKeystroke()
        End Select
        If red = 0 Then e.Handled = True
    End Sub

    ''' <summary>
    ''' Uses the ranges of FilterKeyPressWithDigits, but every key outside them, such as a digit,
    ''' full stop, minus, E, e or Backspace, calls ClearAllEntries with the box's index; typing 5 in
    ''' txt_a2 calls ClearAllEntries(11).
    ''' </summary>
    Private Sub MapKeyToSelection(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles txt_a6.KeyPress, txt_f6.KeyPress, txt_a5.KeyPress, txt_f5.KeyPress _
                , txt_a4.KeyPress, txt_f4.KeyPress, txt_x3.KeyPress, txt_a3.KeyPress, txt_f3.KeyPress, txt_x2.KeyPress _
                , txt_a2.KeyPress, txt_f2.KeyPress, txt_x1.KeyPress, txt_a1.KeyPress, txt_f1.KeyPress _
                , txt_x4.KeyPress, txt_x5.KeyPress, txt_x6.KeyPress


        '(32) Blank)
        '(44) Comma
        '(48-57) Number
        '(.)(46)

        '65- 90 letter

        Dim red As Short
        red = Asc(e.KeyChar)
        Select Case red
            Case 58 To 62, 32 To 44, 47, 64 To 68, 70 To 100, 102 To 126
                FormulaSolver.SendKeystroke()
            Case Else
                ' sender is typed Object, so Name is found by late binding at run time, and a
                ' sender without a Name member throws.
                Dim txt As String = sender.Name.ToString
                ' The index follows the control name: txt_f1 to txt_f6 give 1 to 6, txt_x1 to
                ' txt_x3 give 7 to 9, txt_a1 to txt_a6 give 10 to 15, and txt_x4 to txt_x6 give 16
                ' to 18. A renamed box matches no case and clears nothing.
                Select Case txt

                    Case "txt_f1"
                        FormulaSolver.ClearAllEntries(1)
                    Case "txt_f2"
                        FormulaSolver.ClearAllEntries(2)

                    Case "txt_f3"
                        FormulaSolver.ClearAllEntries(3)

                    Case "txt_f4"
                        FormulaSolver.ClearAllEntries(4)

                    Case "txt_f5"
                        FormulaSolver.ClearAllEntries(5)

                    Case "txt_f6"
                        FormulaSolver.ClearAllEntries(6)
                    Case "txt_x1"
                        FormulaSolver.ClearAllEntries(7)
                    Case "txt_x2"
                        FormulaSolver.ClearAllEntries(8)

                    Case "txt_x3"
                        FormulaSolver.ClearAllEntries(9)
                    Case "txt_a1"
                        FormulaSolver.ClearAllEntries(10)
                    Case "txt_a2"
                        FormulaSolver.ClearAllEntries(11)

                    Case "txt_a3"
                        FormulaSolver.ClearAllEntries(12)

                    Case "txt_a4"
                        FormulaSolver.ClearAllEntries(13)

                    Case "txt_a5"
                        FormulaSolver.ClearAllEntries(14)

                    Case "txt_a6"
                        FormulaSolver.ClearAllEntries(15)
                    Case "txt_x4"
                        FormulaSolver.ClearAllEntries(16)
                    Case "txt_x5"
                        FormulaSolver.ClearAllEntries(17)
                    Case "txt_x6"
                        FormulaSolver.ClearAllEntries(18)

                End Select
        End Select
        If red = 0 Then e.Handled = True


    End Sub

End Class
