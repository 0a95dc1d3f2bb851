Imports System.IO
Imports System.Drawing
Imports WindowsApplication4

''' <summary>
''' The main window's engineering panels, plant logs, picture viewer and menu. Each job is driven
''' by its own controls: a click raises the control's Click event, typed text its TextChanged. The
''' program's messages (MsgBox and other modal forms) are closed as they come up and their forms
''' kept, so no test waits on a dialog. Log paths are written with backslashes, as the program
''' joins them, and so need MONO_IOMAP=all.
''' </summary>
<Collection("MainForm")>
Public Class PanelsTests

    Private ReadOnly main As MainForm = MainForm.DefInstance

    <Fact>
    Public Sub TrussSolvesTheBoxMarkedWithAQuestionMark()
        FormulaSolver.StartPage = "NOTHING"
        main.treeView1.Nodes.Clear()
        main.treeView1.SelectedNode = main.treeView1.Nodes.Add("truss").Nodes.Add("two forces")
        ShowAround(main.Frame2_truss)
        FormulaSolver.ApplyModeVisibility(0)
        For Each box As TextBox In {main.txt_f2, main.txt_f6, main.txt_x1, main.txt_x2, main.txt_x3}
            box.Text = "1"
        Next
        main.txt_f3.Text = "10"
        main.txt_a3.Text = "90"
        main.txt_f4.Text = "10"
        main.txt_a4.Text = "30"
        main.txt_f5.Text = "5"
        main.txt_f1.Text = "?"
        ' Case 0 with F1 unknown: -f5 + f3 sin a3 + f4 sin a4 = -5 + 10 + 5.
        Assert.Equal("634887552", frmsolutions.DefInstance.lab_ans_1.Text)
        Assert.Equal(10.0, CDbl(frmsolutions.DefInstance.AnswerPrs7Label.Text), 9)
        Assert.Equal("634887552 + " & frmsolutions.DefInstance.AnswerPrs7Label.Text, main.lab_ans_11.Text)
    End Sub

    <Fact>
    Public Sub FlowsheetFromAFreshStartFillsTheGridAndWritesTheBalance()
        ' No Command1 press: the window's Load has set the flowsheet up.
        OpenUnits()
        main.tabmain.SelectedTab = main.Tabequations
        ModalDialogs.Closing(Sub() main.treeView1.SelectedNode = main.treeView1.Nodes(19).Nodes(0))
        main.fstreams.Text = "1"
        main.pstreams.Text = "1"
        ' A blank product-change count is asked for, as a blank stream count is.
        main.pchange.Text = String.Empty
        Assert.Single(ModalDialogs.Closing(Sub() Click(main.en_okay)))
        Assert.False(main.next_comp.Enabled)
        main.pchange.Text = "1"
        Click(main.en_okay)
        Assert.True(main.next_comp.Enabled)
        main.com_name.Text = "water"
        main._Text5_1.Text = "2"
        main._Text5_2.Text = "4.18"
        main.Temp_change.Text = "10"
        main.nstream.Text = "1"
        Assert.Empty(ModalDialogs.Closing(Sub() Click(main.next_comp)))
        Click(main.prod_comp)
        Click(main.h_change)
        Assert.Equal(83.6, CDbl(main.StreamGrid(1, 1).Value), 6)
        Assert.Equal(83.6, CDbl(main.StreamGrid(2, 2).Value), 6)
        Assert.Equal(Format(83.6, FormulaSolver.NumberFormat), main.StreamGrid.Item(1, 5).Value)
        ' Products less feeds less the heat change 2 x 4.18: 83.6 - 83.6 - 8.36.
        Assert.Equal(Format(-8.36, FormulaSolver.NumberFormat), main.StreamGrid.Item(1, 9).Value)
    End Sub

    ''' <summary>Types the six values into the stream balance fields and returns the fields.</summary>
    Private Function StreamFields(ByVal ParamArray values() As String) As TextBox()
        Dim fields() As TextBox = {main._stream_info_0, main._stream_info_1, main._stream_info_2, main._stream_info_3, main._stream_info_4, main._stream_info_5}
        For i As Integer = 0 To 5
            fields(i).Text = values(i)
        Next
        Return fields
    End Function

    <Theory>
    <InlineData(0, 120.0)>
    <InlineData(1, 75.0)>
    <InlineData(2, 120.0)>
    <InlineData(3, 60.0)>
    <InlineData(4, 180.0)>
    <InlineData(5, 40.0)>
    Public Sub StreamBalanceFillsTheQuestionMark(ByVal position As Integer, ByVal expected As Double)
        Dim fields() As TextBox = StreamFields("80", "50", "100", "40", "200", "50")
        fields(position).Text = "?"
        Click(main.dresults)
        Assert.Equal(expected, CDbl(fields(position).Text), 6)
        Assert.True(SimulationSettings.StreamBalanceSolved)
    End Sub

    <Theory>
    <InlineData(0, 1, "80", "50", "")>
    <InlineData(0, 2, "80", "120", "")>
    <InlineData(0, 3, "80", "40", "")>
    <InlineData(0, 4, "80", "200", "")>
    <InlineData(0, 5, "80", "44", "")>
    <InlineData(1, 2, "50", "120", "")>
    <InlineData(1, 4, "50", "200", "")>
    <InlineData(2, 3, "120", "40", "")>
    <InlineData(2, 4, "120", "200", "")>
    <InlineData(2, 5, "120", "44", "")>
    <InlineData(3, 4, "40", "200", "")>
    <InlineData(4, 5, "200", "44", "")>
    <InlineData(1, 3, "?", "?", "Not applicable")>
    Public Sub StreamBalanceFillsTwoQuestionMarks(ByVal first As Integer, ByVal second As Integer, ByVal expectedFirst As String, ByVal expectedSecond As String, ByVal message As String)
        ' 80 at 50 and 120 at 40 give 200 at 44; two unknown shares (fields 1 and 3) cannot be solved.
        ' Fields 0 and 1 are solved from the component's 40 in field 0 and per_sub_2_str1's 100 % more.
        main.per_sub_2_str1.Text = "100"
        Dim fields() As TextBox = StreamFields("80", "50", "120", "40", "200", "44")
        fields(first).Text = "?"
        fields(second).Text = "?"
        Dim shown As String = String.Join("|", ModalDialogs.Closing(Sub() Click(main.dresults)).Select(AddressOf ModalDialogs.Message))
        Assert.Equal(message, shown)
        Assert.Equal(expectedFirst, fields(first).Text)
        Assert.Equal(expectedSecond, fields(second).Text)
    End Sub

    <Fact>
    Public Sub StreamBalanceWithoutAQuestionMarkMarksNothingSolved()
        SimulationSettings.StreamBalanceSolved = False
        StreamFields("80", "50", "120", "40", "200", "44")
        Click(main.dresults)
        Assert.False(SimulationSettings.StreamBalanceSolved)
    End Sub

    Private Sub AddComponent(ByVal name As String, ByVal molar As String, ByVal mass As String)
        main.comp_name.Text = name
        main._data_1_2.Text = molar
        main._data_1_3.Text = mass
        Click(main.mol_okay)
    End Sub

    <Fact>
    Public Sub MixtureByMassGivesMolePercent()
        Click(main.mol_clear)
        Assert.False(main.Command4.Enabled)
        main.compn.Text = "2"
        main._data_1_0.Text = "50"
        main.massv.Checked = True
        Assert.True(main.Command4.Enabled)
        AddComponent("A", "2", "30")
        AddComponent("B", "3", "30")
        ' Moles 15 and 10 of 25 in all, the same on a second press.
        For press As Integer = 1 To 2
            Click(main.Command4)
            Assert.Equal(15.0, CDbl(main.cis.Item(4, 1).Value), 6)
            Assert.Equal(60.0, CDbl(main.cis.Item(5, 1).Value), 6)
            Assert.Equal(40.0, CDbl(main.cis.Item(5, 2).Value), 6)
            Assert.Equal(25.0, CDbl(main.cis.Item(4, 4).Value), 6)
        Next
    End Sub

    <Fact>
    Public Sub MixtureOfMassesOverMolarMassesGivesMolePercent()
        Click(main.mol_clear)
        main.compn.Text = "2"
        main.massmol.Checked = True
        ' Molar masses 2 and 3 in the first column, masses 30 and 30 in the second: moles 15 and 10.
        main.comp_name.Text = "A" : main._data_1_1.Text = "2" : main._data_1_2.Text = "30" : Click(main.mol_okay)
        main.comp_name.Text = "B" : main._data_1_1.Text = "3" : main._data_1_2.Text = "30" : Click(main.mol_okay)
        Click(main.Command4)
        Assert.Equal(60.0, CDbl(main.cis.Item(4, 1).Value), 6)
        Assert.Equal(40.0, CDbl(main.cis.Item(4, 2).Value), 6)
        Assert.Equal(100.0, CDbl(main.cis.Item(4, 5).Value), 6)
    End Sub

    <Fact>
    Public Sub MixtureComponentWithoutANameIsNotAdded()
        Click(main.mol_clear)
        main.compn.Text = "2"
        AddComponent("", "2", "30")
        Assert.Equal(1, FormulaSolver.RecordIndex)
        Assert.Equal(0, main.cis.RowCount)
    End Sub

    <Fact>
    Public Sub DistillationCountsStagesOfEachSection()
        main.f_text.Text = "50"
        main.tops_text.Text = "95"
        main.bots_text.Text = "5"
        main.R_flux.Text = "2"
        main.Rel_vol.Text = "2.5"
        main.rel_strip.Text = "2.5"
        Click(main.Command5)
        Assert.Equal("5", main.Rect_num.Text)
        Assert.Equal("6", main.strip_num.Text)
        Assert.Equal("11", main.txtsmoker.Text)
    End Sub

    <Fact>
    Public Sub ReactionAmountsFollowTheReactantThatRunsOut()
        ' O2 + 2 H2 -> 2 H2O from 32 g of O2 and 8 g of H2: O2 runs out, giving 36 g of water.
        main.amol.Text = "1" : main.bmol.Text = "2" : main.cmol.Text = "" : main.dmol.Text = "2"
        main.ch1m.Text = "32" : main.ch1mw.Text = "32"
        main.ch2m.Text = "8" : main.ch2mw.Text = "2"
        main.ch4mw.Text = "18"
        main.acon.Text = "2" : main.bcon.Text = "" : main.ccon.Text = ""
        main.mmswap.Checked = False
        main.Option4.Checked = True
        Click(main.calch)
        Assert.Equal(36.0, CDbl(main.ch4m.Text), 6)
        Assert.Equal(0.5, CDbl(main.vch1.Text), 6)
        main.Option2.Checked = True
        Click(main.calch)
        Assert.Equal(72.0, CDbl(main.ch4m.Text), 6)
    End Sub

    <Fact>
    Public Sub ConverterConvertsATypedValueByTheFactorShown()
        main.txtconvert.Text = String.Empty
        main.lab_disuntconv.Text = "1000"
        main.txtconvert.Text = "2"
        Assert.Equal(Format(2000.0, FormulaSolver.NumberFormat), main.lab_resultsln.Text)
        Assert.Equal(Format(0.002, FormulaSolver.NumberFormat), main.lb_rev_rslt.Text)
    End Sub

    Private Shared Function WriteLog() As String
        Dim folder As String = Path.Combine(Application.StartupPath, "..", "Data", "Logs")
        Directory.CreateDirectory(folder)
        ' Name, LabelSlot18's field, date, then Flow to DebitMax; Fogo and I are the 11th and 12th values.
        Dim rest As String = ",1,2,3,4,5,6,7,8,{0},{1},9,10,1,0.1,0.001,0,1,100,_,20,80,5"
        File.WriteAllLines(Path.Combine(folder, "Legea_Regionala.log"), {
            "R1,first,2026-01-01" & String.Format(rest, 500, "_"),
            "R2,second,2026-01-02" & String.Format(rest, 1000, 300)})
        Return "Legea_Regionala.log"
    End Function

    <Fact>
    Public Sub PlantLogListsRecordsAndWorksOutLabel28()
        Dim log As String = WriteLog()
        OpenUnits()
        main.TextBoxSlot06.Text = String.Empty
        DataLoader.LoadDataFile(log)
        Assert.Same(main.SetPanelSlot01, HitIn(main.PanelOne, main.Combox_dataload))
        Assert.Equal(New String() {"R1", "R2"}, main.Combox_dataload.Items.Cast(Of Object).Select(Function(o) CStr(o)).ToArray())
        ' The first record, shown on loading, has no I value, so Label28 stays 0.
        Assert.Equal("0", main.Label28.Text)
        DataLoader.LookupRecord(log, "R2")
        Assert.Equal("second", main.LabelSlot18.Text)
        Assert.Equal("298", main.TextBoxSlot06.Text)
        Assert.Equal(Math.Pow(10, 1000 * (1 / 298 - 1 / 300)), CDbl(main.Label28.Text), 9)
    End Sub

    <Fact>
    Public Sub PlantLogRecordMissingLeavesTheLabels()
        Dim log As String = WriteLog()
        main.Label28.Text = "kept"
        main.LabelSlot18.Text = "kept"
        DataLoader.LookupRecord(log, "R9")
        Assert.Equal("kept", main.Label28.Text)
        Assert.Equal("kept", main.LabelSlot18.Text)
    End Sub

    ''' <summary>Lays the window out as Main does at start and shows it on the units page, with the unit tree.</summary>
    Private Sub OpenUnits()
        FormulaSolver.LayoutMainForm()
        ModalDialogs.Closing(Sub() main.Show())
        main.tabmain.SelectedTab = main.Tabequations
        main.tabmain.SelectedTab = main.Tabunits
    End Sub

    <Fact>
    Public Sub PictureItemOfTheUnitTreeShowsThePictureInFront()
        Dim folder As String = Path.Combine(Application.StartupPath, "..", "Images")
        Directory.CreateDirectory(folder)
        Using picture As New Bitmap(30, 20)
            picture.Save(Path.Combine(folder, ResourceStrings.GetString(634756239)), Imaging.ImageFormat.Png)
        End Using
        OpenUnits()
        main.PictureBoxOne.Image = Nothing
        ' Group 3's sixteenth item: DispatchUnitCommand loads the picture named by key 634756239.
        ModalDialogs.Closing(Sub() main.treeView1.SelectedNode = main.treeView1.Nodes(3).Nodes(15))
        Assert.Equal(New Size(30, 20), main.PictureBoxOne.Image.Size)
        Assert.Same(main.PictureBoxOne, HitIn(main.PanelOne, main.PictureBoxOne))
    End Sub

    <Fact>
    Public Sub ModeScreenSlotButtonOpensItsDialogAndTheMenuPanelComesBack()
        OpenUnits()
        ' As the unit tree's first mode item does (its key is hidden here, see README).
        FormulaSolver.ShowModeScreen(1)
        Assert.Same(main.SetOptionsPanel, HitIn(main.PanelOne, main.ButtonSlot03))
        Assert.IsType(Of CalculatorForm3)(Assert.Single(ModalDialogs.Closing(Sub() Click(main.ButtonSlot03))))
        FormulaSolver.ShowMenuPanel()
        Assert.Same(main.ConvertPanel, HitIn(main.PanelOne, main.ConvertPanel))
    End Sub

    <Fact>
    Public Sub ModeScreenScrollsToSlotTwoWholeAndItOpensItsDialog()
        OpenUnits()
        FormulaSolver.ShowModeScreen(1)
        ' As the panel's scroll bar does.
        main.SetOptionsPanel.ScrollControlIntoView(main.ButtonSlot02)
        For Each c As Control In {main.ButtonSlot02, main.SixteenthMenuItem}
            Assert.True(main.SetOptionsPanel.ClientRectangle.Contains(c.Bounds))
        Next
        Assert.Same(main.SetOptionsPanel, HitIn(main.PanelOne, main.ButtonSlot02))
        Assert.IsType(Of CalculatorForm5)(Assert.Single(ModalDialogs.Closing(Sub() Click(main.ButtonSlot02))))
        main.SetOptionsPanel.AutoScrollPosition = Point.Empty
    End Sub

    <Fact>
    Public Sub PictureZoomsAndRotates()
        main.PictureBoxOne.SizeMode = PictureBoxSizeMode.Normal
        main.PictureBoxOne.Image = New Bitmap(40, 20)
        main.PictureBoxOne.Size = New Size(200, 100)
        DataLoader.ApplyImageCommand(3, String.Empty)
        Assert.Equal(New Size(210, 105), main.PictureBoxOne.Size)
        DataLoader.ApplyImageCommand(5, String.Empty)
        Assert.Equal(New Size(20, 40), main.PictureBoxOne.Image.Size)
    End Sub

    <Fact>
    Public Sub AboutMenuShowsTheProductText()
        Dim seen As List(Of Form) = ModalDialogs.Closing(Sub() Click(main.AboutToolStripMenuItem))
        Assert.IsType(Of DisclaimerForm)(Assert.Single(seen))
    End Sub
End Class
