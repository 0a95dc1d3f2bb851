Partial Public Class MainForm

    ' Controls that the code uses under these names and that no other file declares.
    ' Formula input screen: the ten captions (the first two are the declared EquationLabel1/2).
    Friend WithEvents LabelEleven As System.Windows.Forms.Label
    Friend WithEvents LabelTen As System.Windows.Forms.Label
    Friend WithEvents LabelNine As System.Windows.Forms.Label
    Friend WithEvents LabelEight As System.Windows.Forms.Label
    Friend WithEvents LabelSeven As System.Windows.Forms.Label
    Friend WithEvents LabelSix As System.Windows.Forms.Label
    Friend WithEvents LabelFive As System.Windows.Forms.Label
    Friend WithEvents LabelFour As System.Windows.Forms.Label
    Friend WithEvents TextBoxSlot01 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxSlot04 As System.Windows.Forms.TextBox
    Friend WithEvents txt_ans_61 As System.Windows.Forms.TextBox
    Friend WithEvents ToggleOutputButton As System.Windows.Forms.Button
    ' Truss frame.
    Friend WithEvents EquationLabel18 As System.Windows.Forms.Label
    ' The screens area of the units page.
    Friend WithEvents PanelTwo As System.Windows.Forms.Panel
    Friend WithEvents PanelOne As System.Windows.Forms.Panel
    Friend WithEvents SetOptionsPanel As System.Windows.Forms.Panel
    Friend WithEvents SetPanelSlot01 As System.Windows.Forms.Panel
    Friend WithEvents PictureBoxOne As System.Windows.Forms.PictureBox
    ' Mode screens: dialog buttons, the 3 x 7 result fields, inputs, captions.
    Friend WithEvents ButtonSlot02 As System.Windows.Forms.Button
    Friend WithEvents ButtonSlot03 As System.Windows.Forms.Button
    Friend WithEvents ButtonSlot04 As System.Windows.Forms.Button
    Friend WithEvents ButtonSlot05 As System.Windows.Forms.Button
    Friend WithEvents ButtonSlot06 As System.Windows.Forms.Button
    Friend WithEvents ButtonOne As System.Windows.Forms.Button
    Friend WithEvents SetButtonSlot01 As System.Windows.Forms.Button
    Friend WithEvents SetButtonSlot02 As System.Windows.Forms.Button
    Friend WithEvents SetButtonSlot03 As System.Windows.Forms.Button
    Friend WithEvents SetButtonSlot04 As System.Windows.Forms.Button
    Friend WithEvents SetButtonSlot05 As System.Windows.Forms.Button
    Friend WithEvents SetBrowseButton As System.Windows.Forms.Button
    Friend WithEvents SixteenthMenuItem As System.Windows.Forms.Label
    Friend WithEvents FourteenthMenuItem As System.Windows.Forms.Label
    Friend WithEvents LabelSlot17 As System.Windows.Forms.Label
    Friend WithEvents EighthMenuItem As System.Windows.Forms.Label
    Friend WithEvents LabelSlot18 As System.Windows.Forms.Label
    Friend WithEvents FifthMenuItem As System.Windows.Forms.Label
    Friend WithEvents TenthMenuItem As System.Windows.Forms.Label
    Friend WithEvents LabelSlot14 As System.Windows.Forms.Label
    Friend WithEvents LabelSlot13 As System.Windows.Forms.Label
    Friend WithEvents LabelSlot19 As System.Windows.Forms.Label
    Friend WithEvents NineteenthMenuItem As System.Windows.Forms.Label
    Friend WithEvents SeventeenthMenuItem As System.Windows.Forms.Label
    Friend WithEvents NinthMenuItem As System.Windows.Forms.Label
    Friend WithEvents LabelSlot10 As System.Windows.Forms.Label
    Friend WithEvents LabelSlot09 As System.Windows.Forms.Label
    Friend WithEvents LabelSlot08 As System.Windows.Forms.Label
    Friend WithEvents FifteenthMenuItem As System.Windows.Forms.Label
    Friend WithEvents LabelSlot20 As System.Windows.Forms.Label
    Friend WithEvents LabelSlot04 As System.Windows.Forms.Label
    Friend WithEvents LabelSlot21 As System.Windows.Forms.Label
    Friend WithEvents GetOpenButton As System.Windows.Forms.TextBox
    Friend WithEvents FifthLabel As System.Windows.Forms.TextBox
    Friend WithEvents GetExtractMenuItem As System.Windows.Forms.TextBox
    Friend WithEvents LabelSlot22 As System.Windows.Forms.TextBox
    Friend WithEvents txtReIn As System.Windows.Forms.TextBox
    Friend WithEvents LabelSlot11 As System.Windows.Forms.Label
    Friend WithEvents LabelSlot12 As System.Windows.Forms.Label
    Friend WithEvents LabelSlot15 As System.Windows.Forms.Label
    Friend WithEvents LabelSlot16 As System.Windows.Forms.Label
    Friend WithEvents SeventhMenuItem As System.Windows.Forms.Label
    Friend WithEvents EleventhMenuItem As System.Windows.Forms.Label
    Friend WithEvents GetConvertMenuItem As System.Windows.Forms.Label
    Friend WithEvents LabelSlot01 As System.Windows.Forms.Label
    Friend WithEvents LabelSlot07 As System.Windows.Forms.Label
    Friend WithEvents SetLabelSlot09 As System.Windows.Forms.Label
    Friend WithEvents SetLabelSlot12 As System.Windows.Forms.Label
    Friend WithEvents SetLabelSlot13 As System.Windows.Forms.Label
    Friend WithEvents SetLabelSlot14 As System.Windows.Forms.Label
    Friend WithEvents SetLabelSlot18 As System.Windows.Forms.Label
    Friend WithEvents SetLabelSlot19 As System.Windows.Forms.Label
    Friend WithEvents SetLabelSlot20 As System.Windows.Forms.Label
    Friend WithEvents SetLabelSlot21 As System.Windows.Forms.Label
    Friend WithEvents CountLabel03 As System.Windows.Forms.Label
    Friend WithEvents CountLabel05 As System.Windows.Forms.Label
    Friend WithEvents CountLabel10 As System.Windows.Forms.Label
    Friend WithEvents CountLabel19 As System.Windows.Forms.Label
    Friend WithEvents SolutionRow1PartnerLabel As System.Windows.Forms.Label
    Friend WithEvents SolutionRow3CopyLabel As System.Windows.Forms.Label
    Friend WithEvents SolutionRow4PartnerLabel As System.Windows.Forms.Label
    Friend WithEvents SolutionRow5CopyLabel As System.Windows.Forms.Label
    Friend WithEvents SolutionRow6Label As System.Windows.Forms.Label
    Friend WithEvents EighteenthMenuItem As System.Windows.Forms.Label
    Friend WithEvents LabelSlot06 As System.Windows.Forms.Label
    Friend WithEvents EighthLabel As System.Windows.Forms.Label
    ' The menu panel's input boxes (FormulaSolver.18 ShowControls, CalculateSolution).
    Friend WithEvents GetRotateMenuItem As System.Windows.Forms.TextBox
    Friend WithEvents t2 As System.Windows.Forms.TextBox
    Friend WithEvents GetTimeLabel As System.Windows.Forms.TextBox
    Friend WithEvents GetCountLabel As System.Windows.Forms.TextBox
    Friend WithEvents t5 As System.Windows.Forms.TextBox
    Friend WithEvents FifthSeparator As System.Windows.Forms.TextBox
    Friend WithEvents FourthSeparator As System.Windows.Forms.TextBox
    Friend WithEvents GetFileCountLabel As System.Windows.Forms.TextBox
    Friend WithEvents GetReportMenuItem As System.Windows.Forms.TextBox
    Friend WithEvents FirstSeparator As System.Windows.Forms.TextBox
    Friend WithEvents GetDeleteMenuItem As System.Windows.Forms.TextBox
    Friend WithEvents t12 As System.Windows.Forms.TextBox
    Friend WithEvents t13 As System.Windows.Forms.TextBox
    Friend WithEvents t19 As System.Windows.Forms.TextBox
    Friend WithEvents t20 As System.Windows.Forms.TextBox
    Friend WithEvents t23 As System.Windows.Forms.TextBox
    Friend WithEvents GetFormatComboBox As System.Windows.Forms.TextBox
    Friend WithEvents FormulaControl07 As System.Windows.Forms.TextBox
    Friend WithEvents ThirdMenuItem As System.Windows.Forms.TextBox
    Friend WithEvents FormulaControl08 As System.Windows.Forms.TextBox
    Friend WithEvents MenuItem35 As System.Windows.Forms.TextBox
    Friend WithEvents FormulaControl09 As System.Windows.Forms.TextBox
    Friend WithEvents FormulaControl10 As System.Windows.Forms.TextBox
    Friend WithEvents FormulaControl11 As System.Windows.Forms.TextBox
    ' Plant-log lookup (DataLoader).
    Friend WithEvents GetFirstStatusLabel As System.Windows.Forms.Label
    Friend WithEvents LabelSlot23 As System.Windows.Forms.Label
    Friend WithEvents LabelSlot24 As System.Windows.Forms.Label
    Friend WithEvents LabelSlot25 As System.Windows.Forms.Label
    Friend WithEvents LabelSlot26 As System.Windows.Forms.Label
    Friend WithEvents LabelSlot27 As System.Windows.Forms.Label
    Friend WithEvents LabelSlot28 As System.Windows.Forms.Label
    Friend WithEvents LabelSlot29 As System.Windows.Forms.Label
    Friend WithEvents LabelSlot30 As System.Windows.Forms.Label
    Friend WithEvents LabelSlot31 As System.Windows.Forms.Label
    Friend WithEvents LabelSlot32 As System.Windows.Forms.Label
    Friend WithEvents LabelSlot33 As System.Windows.Forms.Label
    Friend WithEvents LabelSlot34 As System.Windows.Forms.Label
    Friend WithEvents LabelSlot35 As System.Windows.Forms.Label
    Friend WithEvents TextBoxSlot05 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxSlot06 As System.Windows.Forms.TextBox
    ' Media page.
    Friend WithEvents MediaTreeView As System.Windows.Forms.TreeView
    Friend WithEvents SetRipProgressBar As System.Windows.Forms.ProgressBar
    Friend WithEvents SetSecondRadioOption As System.Windows.Forms.RadioButton
    Friend WithEvents SetThirdRadioOption As System.Windows.Forms.RadioButton
    Friend WithEvents SetFirstStatusLabel As System.Windows.Forms.Label
    Friend WithEvents NinthLabel As System.Windows.Forms.Label
    Friend WithEvents SetPositionTrackBar As System.Windows.Forms.TrackBar
    Friend WithEvents SetToolStripPauseButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents SetToolStripNextButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents PrincipalToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents SetExportButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents SetSaveButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents SetPrintButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents pdf As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnPrint As System.Windows.Forms.ToolStripButton
    Friend WithEvents btn_media_vision As System.Windows.Forms.ToolStripButton
    Friend WithEvents btn_cmd_getall As System.Windows.Forms.ToolStripButton
    Friend WithEvents btn_cmd_data As System.Windows.Forms.ToolStripButton
    Friend WithEvents btn_cmd_sequences As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolsDropDownButton As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents SetDeleteMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SetSwitchMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SetReportMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SetRenameMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SetMoveMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NavigationTree As System.Windows.Forms.TreeView
    Friend WithEvents TreeView5 As System.Windows.Forms.TreeView
    Friend WithEvents ResultListView As System.Windows.Forms.ListView
    ' Pages that the code finds in tabmain by name.
    Friend WithEvents TabMainpage As System.Windows.Forms.TabPage
    Friend WithEvents Tech_Agency As System.Windows.Forms.TabPage
    Friend WithEvents e_agency As System.Windows.Forms.TabPage
    Friend WithEvents ex_layout As System.Windows.Forms.TabPage
    ' Check boxes that pick the unknown beside each input (HandleDigitInput finds them by name).
    Friend WithEvents chk_POIs_1 As System.Windows.Forms.CheckBox
    Friend WithEvents chk_POIs_2 As System.Windows.Forms.CheckBox
    Friend WithEvents chk_POIs_3 As System.Windows.Forms.CheckBox
    Friend WithEvents chk_POIs_4 As System.Windows.Forms.CheckBox
    Friend WithEvents chk_POIs_5 As System.Windows.Forms.CheckBox
    Friend WithEvents chk_POIs_6 As System.Windows.Forms.CheckBox
    Friend WithEvents chk_POIs_7 As System.Windows.Forms.CheckBox
    Friend WithEvents chk_POIs_8 As System.Windows.Forms.CheckBox
    Friend WithEvents chk_POIs_9 As System.Windows.Forms.CheckBox
    Friend WithEvents chk_POIs_10 As System.Windows.Forms.CheckBox

    ' Names of the process grid's columns, as MainForm.18 reads its cells by them: item name and
    ' number, the two input and two output links, the upper and lower limits with their outlets,
    ' the total and the per-cent volume. The columns carry the hidden names GridDrawingModule
    ' reads them by.
    Friend ReadOnly colname As String = ResourceStrings.GetString(634675257)
    Friend ReadOnly colunit As String = ResourceStrings.GetString(634675229)
    Friend ReadOnly colcatname As String = ResourceStrings.GetString(634675440)
    Friend ReadOnly collabel As String = ResourceStrings.GetString(634675403)
    Friend ReadOnly colinputmeth As String = ResourceStrings.GetString(634675372)
    Friend ReadOnly colslider As String = ResourceStrings.GetString(634675332)
    Friend ReadOnly colupslimit As String = ResourceStrings.GetString(634678722)
    Friend ReadOnly coldownslimit As String = ResourceStrings.GetString(634678680)
    Friend ReadOnly coldontfind As String = ResourceStrings.GetString(634678376)
    Friend ReadOnly colstarvation As String = ResourceStrings.GetString(634675795)
    Friend ReadOnly colchlrec As String = ResourceStrings.GetString(634771861)
    Friend Const coltimeblock As String = "colPerVolume"

    ''' <summary>
    ''' The chemistry designer's drawing surface: its tab page.
    ''' </summary>
    Friend Function GetMenuSeparatorOne() As System.Windows.Forms.TabPage
        Return tabchemdesigner
    End Function

    ''' <summary>
    ''' Creates the main window's controls and components, names each after its field, and puts it in
    ''' its container. Texts, fonts and pictures come from the program's code at run time.
    ''' </summary>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.btnChem3 = New System.Windows.Forms.Button()
        Me.btnChem2 = New System.Windows.Forms.Button()
        Me.labChemAns10 = New System.Windows.Forms.Label()
        Me.btnChem1 = New System.Windows.Forms.Button()
        Me.lbc3b = New System.Windows.Forms.Label()
        Me.labChemAns20 = New System.Windows.Forms.Label()
        Me.labChemAns19 = New System.Windows.Forms.Label()
        Me.lbc2b = New System.Windows.Forms.Label()
        Me.labChemAns18 = New System.Windows.Forms.Label()
        Me.labChemAns16 = New System.Windows.Forms.Label()
        Me.lbc1 = New System.Windows.Forms.Label()
        Me.labChemAns15 = New System.Windows.Forms.Label()
        Me.labChemAns14 = New System.Windows.Forms.Label()
        Me.labChemName4 = New System.Windows.Forms.Label()
        Me.labChemName3 = New System.Windows.Forms.Label()
        Me.txtChem1 = New System.Windows.Forms.TextBox()
        Me.labChemAns9 = New System.Windows.Forms.Label()
        Me.txtChem4 = New System.Windows.Forms.TextBox()
        Me.labChemAns8 = New System.Windows.Forms.Label()
        Me.txtChem2 = New System.Windows.Forms.TextBox()
        Me.txtChem3 = New System.Windows.Forms.TextBox()
        Me.labChemName1 = New System.Windows.Forms.Label()
        Me.labChemName2 = New System.Windows.Forms.Label()
        Me.grpboxChemical = New System.Windows.Forms.GroupBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.btnApply = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.chemLab9 = New System.Windows.Forms.Label()
        Me.chemLab10 = New System.Windows.Forms.Label()
        Me.chemLab11 = New System.Windows.Forms.Label()
        Me.chemLab12 = New System.Windows.Forms.Label()
        Me.chemLab13 = New System.Windows.Forms.Label()
        Me.chemLab14 = New System.Windows.Forms.Label()
        Me.chemLab15 = New System.Windows.Forms.Label()
        Me.chemLab5 = New System.Windows.Forms.Label()
        Me.chemLab6 = New System.Windows.Forms.Label()
        Me.chemLab7 = New System.Windows.Forms.Label()
        Me.chemLab8 = New System.Windows.Forms.Label()
        Me.chemLab3 = New System.Windows.Forms.Label()
        Me.chemLab4 = New System.Windows.Forms.Label()
        Me.chemLab2 = New System.Windows.Forms.Label()
        Me.chemLab1 = New System.Windows.Forms.Label()
        Me.chemLabName = New System.Windows.Forms.Label()
        Me.Combox_dataload = New System.Windows.Forms.ComboBox()
        Me.chemLab16 = New System.Windows.Forms.Label()
        Me.lb_rev_rslt = New System.Windows.Forms.Label()
        Me.lb_reverse = New System.Windows.Forms.Label()
        Me.InverseLabel = New System.Windows.Forms.Label()
        Me.HyperbolicLabel = New System.Windows.Forms.Label()
        Me.shlight = New System.Windows.Forms.Label()
        Me.RadianLabel = New System.Windows.Forms.Label()
        Me.DegreeLabel = New System.Windows.Forms.Label()
        Me.lmem = New System.Windows.Forms.Label()
        Me._Number_7 = New System.Windows.Forms.Button()
        Me._Number_8 = New System.Windows.Forms.Button()
        Me._Number_9 = New System.Windows.Forms.Button()
        Me.Button26 = New System.Windows.Forms.Button()
        Me.CancelEntry = New System.Windows.Forms.Button()
        Me._Number_4 = New System.Windows.Forms.Button()
        Me._Number_5 = New System.Windows.Forms.Button()
        Me._Number_6 = New System.Windows.Forms.Button()
        Me.Button27 = New System.Windows.Forms.Button()
        Me.Button28 = New System.Windows.Forms.Button()
        Me._Number_1 = New System.Windows.Forms.Button()
        Me.EquationLabel1 = New System.Windows.Forms.Label()
        Me.EquationLabel2 = New System.Windows.Forms.Label()
        Me.EquationLabel3 = New System.Windows.Forms.Label()
        Me.EquationLabel4 = New System.Windows.Forms.Label()
        Me.EquationLabel5 = New System.Windows.Forms.Label()
        Me.EquationLabel6 = New System.Windows.Forms.Label()
        Me.EquationLabel7 = New System.Windows.Forms.Label()
        Me.EquationLabel8 = New System.Windows.Forms.Label()
        Me.EquationLabel9 = New System.Windows.Forms.Label()
        Me.EquationLabel10 = New System.Windows.Forms.Label()
        Me.EquationLabel11 = New System.Windows.Forms.Label()
        Me.EquationLabel12 = New System.Windows.Forms.Label()
        Me.EquationLabel13 = New System.Windows.Forms.Label()
        Me.EquationLabel14 = New System.Windows.Forms.Label()
        Me.EquationLabel15 = New System.Windows.Forms.Label()
        Me.EquationLabel16 = New System.Windows.Forms.Label()
        Me.EquationLabel17 = New System.Windows.Forms.Label()
        Me.LogoPictureBox = New System.Windows.Forms.PictureBox()
        Me.EquationInput1 = New System.Windows.Forms.TextBox()
        Me.EquationInput2 = New System.Windows.Forms.TextBox()
        Me.EquationInput3 = New System.Windows.Forms.TextBox()
        Me.EquationInput4 = New System.Windows.Forms.TextBox()
        Me.EquationInput5 = New System.Windows.Forms.TextBox()
        Me.EquationInput6 = New System.Windows.Forms.TextBox()
        Me.EquationInput7 = New System.Windows.Forms.TextBox()
        Me.EquationInput8 = New System.Windows.Forms.TextBox()
        Me.EquationInput9 = New System.Windows.Forms.TextBox()
        Me.CalculateButton = New System.Windows.Forms.Button()
        Me.panel_equations = New System.Windows.Forms.Panel()
        Me.EquationInput10 = New System.Windows.Forms.TextBox()
        Me.EquationComboBox = New System.Windows.Forms.ComboBox()
        Me.OpenEquationDialog = New System.Windows.Forms.OpenFileDialog()
        Me.PrintResultDialog = New System.Windows.Forms.PrintDialog()
        Me.ResultPrintDocument = New System.Drawing.Printing.PrintDocument()
        Me.SaveResultDialog = New System.Windows.Forms.SaveFileDialog()
        Me.ResultRichTextBox = New System.Windows.Forms.RichTextBox()
        Me.ResultComboBox = New System.Windows.Forms.ComboBox()
        Me.HelpProcess = New System.Diagnostics.Process()
        Me.SecondaryProcess = New System.Diagnostics.Process()
        Me._stream_info_1 = New System.Windows.Forms.TextBox()
        Me._stream_info_5 = New System.Windows.Forms.TextBox()
        Me._stream_info_0 = New System.Windows.Forms.TextBox()
        Me._stream_info_4 = New System.Windows.Forms.TextBox()
        Me._stream_info_2 = New System.Windows.Forms.TextBox()
        Me._stream_info_3 = New System.Windows.Forms.TextBox()
        Me.per_sub_2_str1 = New System.Windows.Forms.TextBox()
        Me.fstreams = New System.Windows.Forms.TextBox()
        Me.pchange = New System.Windows.Forms.TextBox()
        Me.Text4 = New System.Windows.Forms.TextBox()
        Me.ncomp = New System.Windows.Forms.TextBox()
        Me._Text5_5 = New System.Windows.Forms.TextBox()
        Me._Text5_6 = New System.Windows.Forms.TextBox()
        Me._Text5_7 = New System.Windows.Forms.TextBox()
        Me.AxWindowsMediaPlayer1 = New AxWMPLib.AxWindowsMediaPlayer()
        Me.tabRip = New System.Windows.Forms.TabPage()
        Me.toolStripRip = New System.Windows.Forms.ToolStrip()
        Me.toolStripLabelLbDrive = New System.Windows.Forms.ToolStripLabel()
        Me.toolStripCmdCdrom = New System.Windows.Forms.ToolStripComboBox()
        Me.toolStripBtnGetFiles = New System.Windows.Forms.ToolStripButton()
        Me.toolStripBtnSelectAllFiles = New System.Windows.Forms.ToolStripButton()
        Me.toolStripBtnClearAllSelected = New System.Windows.Forms.ToolStripButton()
        Me.toolStripBtnInvertSelection = New System.Windows.Forms.ToolStripButton()
        Me.toolStripBtnRipFiles = New System.Windows.Forms.ToolStripButton()
        Me.toolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator()
        Me.toolStripBtnStopRipping = New System.Windows.Forms.ToolStripButton()
        Me.lbStatusRip = New System.Windows.Forms.ToolStripLabel()
        Me.lbOverallProg = New System.Windows.Forms.Label()
        Me.txtRipProgress = New System.Windows.Forms.Label()
        Me.chkVbr = New System.Windows.Forms.CheckBox()
        Me.tbQuality = New System.Windows.Forms.TrackBar()
        Me.tbBitrate = New System.Windows.Forms.TrackBar()
        Me.gpbxEncoder = New System.Windows.Forms.GroupBox()
        Me.radOptMed = New System.Windows.Forms.RadioButton()
        Me.radOptWav = New System.Windows.Forms.RadioButton()
        Me.radOptLame = New System.Windows.Forms.RadioButton()
        Me.treeDrives = New System.Windows.Forms.TreeView()
        Me.txtQuality = New System.Windows.Forms.Label()
        Me.cmdQualityRate = New System.Windows.Forms.ComboBox()
        Me.label40 = New System.Windows.Forms.Label()
        Me.cmdBitrate = New System.Windows.Forms.ComboBox()
        Me.label41 = New System.Windows.Forms.Label()
        Me.label50 = New System.Windows.Forms.Label()
        Me.label100 = New System.Windows.Forms.Label()
        Me.cmdMusFormat = New System.Windows.Forms.ComboBox()
        Me.cmdCodec = New System.Windows.Forms.ComboBox()
        Me.cmdEncoder = New System.Windows.Forms.ComboBox()
        Me.button10 = New System.Windows.Forms.Button()
        Me.label101 = New System.Windows.Forms.Label()
        Me.button11 = New System.Windows.Forms.Button()
        Me.pbTrackRip = New System.Windows.Forms.ProgressBar()
        Me.lbRip1 = New System.Windows.Forms.Label()
        Me.lbPro1 = New System.Windows.Forms.Label()
        Me.lbRip011 = New System.Windows.Forms.Label()
        Me.progRiping = New System.Windows.Forms.ProgressBar()
        Me.btnSelFolder = New System.Windows.Forms.Button()
        Me.txtSaveLocation = New System.Windows.Forms.TextBox()
        Me.labRipLocation = New System.Windows.Forms.Label()
        Me.vwRipTracksList = New System.Windows.Forms.ListView()
        Me.colchkrip = New System.Windows.Forms.ColumnHeader()
        Me.coltrackname = New System.Windows.Forms.ColumnHeader()
        Me.colTpye = New System.Windows.Forms.ColumnHeader()
        Me.colfext = New System.Windows.Forms.ColumnHeader()
        Me.coltag = New System.Windows.Forms.ColumnHeader()
        Me.colGood = New System.Windows.Forms.ColumnHeader()
        Me.colStyle = New System.Windows.Forms.ColumnHeader()
        Me.tabBurn = New System.Windows.Forms.TabPage()
        Me.lbFileSize = New System.Windows.Forms.Label()
        Me.label102 = New System.Windows.Forms.Label()
        Me.label103 = New System.Windows.Forms.Label()
        Me.label104 = New System.Windows.Forms.Label()
        Me.progressBarFilesPercentage = New System.Windows.Forms.ProgressBar()
        Me.lstvwBurn = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader()
        Me.columnHeader3 = New System.Windows.Forms.ColumnHeader()
        Me.treeView1 = New System.Windows.Forms.TreeView()
        Me.tabmain = New System.Windows.Forms.TabControl()
        Me.Tabunits = New System.Windows.Forms.TabPage()
        Me.Tabequations = New System.Windows.Forms.TabPage()
        Me.panHeat = New System.Windows.Forms.Panel()
        Me.Frame8 = New System.Windows.Forms.GroupBox()
        Me.f_text = New System.Windows.Forms.TextBox()
        Me.tops_text = New System.Windows.Forms.TextBox()
        Me.Command5 = New System.Windows.Forms.Button()
        Me.R_flux = New System.Windows.Forms.TextBox()
        Me.bots_text = New System.Windows.Forms.TextBox()
        Me.Rel_vol = New System.Windows.Forms.TextBox()
        Me.rel_strip = New System.Windows.Forms.TextBox()
        Me.Line40 = New System.Windows.Forms.Label()
        Me.Line39 = New System.Windows.Forms.Label()
        Me.Line38 = New System.Windows.Forms.Label()
        Me.Line37 = New System.Windows.Forms.Label()
        Me.Line36 = New System.Windows.Forms.Label()
        Me.Line35 = New System.Windows.Forms.Label()
        Me.Line34 = New System.Windows.Forms.Label()
        Me.Line33 = New System.Windows.Forms.Label()
        Me.Line32 = New System.Windows.Forms.Label()
        Me.Line31 = New System.Windows.Forms.Label()
        Me.Line30 = New System.Windows.Forms.Label()
        Me.Line29 = New System.Windows.Forms.Label()
        Me.Line28 = New System.Windows.Forms.Label()
        Me.Line27 = New System.Windows.Forms.Label()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me._Label8_2 = New System.Windows.Forms.Label()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.Rect_num = New System.Windows.Forms.Label()
        Me.strip_num = New System.Windows.Forms.Label()
        Me.txtsmoker = New System.Windows.Forms.Label()
        Me._Label8_1 = New System.Windows.Forms.Label()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.Frame9 = New System.Windows.Forms.GroupBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Frame10 = New System.Windows.Forms.GroupBox()
        Me.Option1 = New System.Windows.Forms.RadioButton()
        Me.Option2 = New System.Windows.Forms.RadioButton()
        Me.Option3 = New System.Windows.Forms.RadioButton()
        Me.Option4 = New System.Windows.Forms.RadioButton()
        Me.amol = New System.Windows.Forms.TextBox()
        Me.ch1 = New System.Windows.Forms.TextBox()
        Me.bmol = New System.Windows.Forms.TextBox()
        Me.ch2 = New System.Windows.Forms.TextBox()
        Me.cmol = New System.Windows.Forms.TextBox()
        Me.ch3 = New System.Windows.Forms.TextBox()
        Me.dmol = New System.Windows.Forms.TextBox()
        Me.ch4 = New System.Windows.Forms.TextBox()
        Me.ch1m = New System.Windows.Forms.TextBox()
        Me.ch1mw = New System.Windows.Forms.TextBox()
        Me.ch2m = New System.Windows.Forms.TextBox()
        Me.ch2mw = New System.Windows.Forms.TextBox()
        Me.ch3m = New System.Windows.Forms.TextBox()
        Me.ch3mw = New System.Windows.Forms.TextBox()
        Me.ch4m = New System.Windows.Forms.TextBox()
        Me.ch4mw = New System.Windows.Forms.TextBox()
        Me.acon = New System.Windows.Forms.TextBox()
        Me.bcon = New System.Windows.Forms.TextBox()
        Me.ccon = New System.Windows.Forms.TextBox()
        Me.mmswap = New System.Windows.Forms.CheckBox()
        Me.vch1 = New System.Windows.Forms.TextBox()
        Me.vch2 = New System.Windows.Forms.TextBox()
        Me.vch3 = New System.Windows.Forms.TextBox()
        Me.calch = New System.Windows.Forms.Button()
        Me._Label9_5 = New System.Windows.Forms.Label()
        Me._Label9_1 = New System.Windows.Forms.Label()
        Me._Label9_2 = New System.Windows.Forms.Label()
        Me._Label9_3 = New System.Windows.Forms.Label()
        Me._Label2_4 = New System.Windows.Forms.Label()
        Me._Label3_4 = New System.Windows.Forms.Label()
        Me._Label2_1 = New System.Windows.Forms.Label()
        Me._Label3_1 = New System.Windows.Forms.Label()
        Me._Label2_2 = New System.Windows.Forms.Label()
        Me._Label3_2 = New System.Windows.Forms.Label()
        Me._Label2_3 = New System.Windows.Forms.Label()
        Me._Label3_3 = New System.Windows.Forms.Label()
        Me._Line1_2 = New System.Windows.Forms.Label()
        Me.Line44 = New System.Windows.Forms.Label()
        Me.Line43 = New System.Windows.Forms.Label()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.Label69 = New System.Windows.Forms.Label()
        Me._Label7_5 = New System.Windows.Forms.Label()
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader()
        Me.lbFilesBurnPercentage = New System.Windows.Forms.Label()
        Me.treeBurn = New System.Windows.Forms.TreeView()
        Me.lbTotalSpace = New System.Windows.Forms.Label()
        Me.lbFreeSpace = New System.Windows.Forms.Label()
        Me.grpCdTypeBurn = New System.Windows.Forms.GroupBox()
        Me.radAudio = New System.Windows.Forms.RadioButton()
        Me.radData = New System.Windows.Forms.RadioButton()
        Me.lbCdromName = New System.Windows.Forms.Label()
        Me.txtCdVolume = New System.Windows.Forms.TextBox()
        Me.lbSpaceRqd = New System.Windows.Forms.Label()
        Me.lbSizeBlank = New System.Windows.Forms.Label()
        Me.lbDriveTime = New System.Windows.Forms.Label()
        Me.progBurnBar = New System.Windows.Forms.ProgressBar()
        Me.toolStripBurn = New System.Windows.Forms.ToolStrip()
        Me.toolStripLabelLbDrive2 = New System.Windows.Forms.ToolStripLabel()
        Me.toolStripCmdBurnCd = New System.Windows.Forms.ToolStripComboBox()
        Me.btnEjectCd = New System.Windows.Forms.ToolStripButton()
        Me.toolStripBtnFileExplorer = New System.Windows.Forms.ToolStripButton()
        Me.toolStripBtnSelectAllFilesBurn = New System.Windows.Forms.ToolStripButton()
        Me.toolStripBtnRemoveFiles = New System.Windows.Forms.ToolStripButton()
        Me.toolStripBtnClearFileList = New System.Windows.Forms.ToolStripButton()
        Me.lbFileSizes = New System.Windows.Forms.ToolStripLabel()
        Me.toolStripBtnChkFileSize = New System.Windows.Forms.ToolStripButton()
        Me.toolStripBtnBurnSelectedBurn = New System.Windows.Forms.ToolStripButton()
        Me.toolStripSeparator18 = New System.Windows.Forms.ToolStripSeparator()
        Me.toolStripBtnStopBurn = New System.Windows.Forms.ToolStripButton()
        Me.toolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator()
        Me.toolStripSeparator19 = New System.Windows.Forms.ToolStripSeparator()
        Me.toolStripSeparator20 = New System.Windows.Forms.ToolStripSeparator()
        Me.toolStripSeparator21 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnEraseCd = New System.Windows.Forms.ToolStripButton()
        Me.lbStatusBurn = New System.Windows.Forms.ToolStripLabel()
        Me.toolStripBtnRefresh = New System.Windows.Forms.ToolStripButton()
        Me.timBurning = New System.Windows.Forms.Timer(Me.components)
        Me.imageList2 = New System.Windows.Forms.ImageList(Me.components)
        Me.mnuDiskFolder = New System.Windows.Forms.ContextMenuStrip()
        Me.windowsExploreMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.addFilesToPlayMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.refreshViewMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.toolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.toolStripAddItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.addSubItemMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.toolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.toolStripRemoveItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.toolStripSeparator16 = New System.Windows.Forms.ToolStripSeparator()
        Me.switchMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.launchInWebrowserMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.webBrowserContMenu = New System.Windows.Forms.ContextMenuStrip()
        Me.openInNewTabMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.webContextMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.printMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.printPreviewMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPrintDialog = New System.Windows.Forms.ToolStripMenuItem()
        Me.saveAsMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.copyMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuCopyWeb = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPasteWeb = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuCutWeb = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPageCache = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuUseCachePage = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuRegainPageAgain = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuRegainIfExpired = New System.Windows.Forms.ToolStripMenuItem()
        Me.next_comp = New System.Windows.Forms.Button()
        Me.prod_comp = New System.Windows.Forms.Button()
        Me.h_change = New System.Windows.Forms.Button()
        Me.en_okay = New System.Windows.Forms.Button()
        Me.Command1 = New System.Windows.Forms.Button()
        Me.Temp_change = New System.Windows.Forms.TextBox()
        Me.pstreams = New System.Windows.Forms.TextBox()
        Me.en_print = New System.Windows.Forms.Button()
        Me.Command2 = New System.Windows.Forms.Button()
        Me.com_name = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me._Label2_0 = New System.Windows.Forms.Label()
        Me._Label3_0 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me._Label7_0 = New System.Windows.Forms.Label()
        Me._Label8_0 = New System.Windows.Forms.Label()
        Me.nstream = New System.Windows.Forms.Label()
        Me._Label10_1 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.n_num_lab = New System.Windows.Forms.Label()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.audioToolsMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmdmlists = New System.Windows.Forms.ToolStripComboBox()
        Me.helpMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.helpFilesMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.aboutMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.webPageMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.lbSurCityStatMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.grdData = New System.Windows.Forms.DataGridView()
        Me.colItemName = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.colItemNumber = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colItemInput = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.colItemInput1 = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.colItemOutput = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.colItemOutput2 = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.colVesselVolume = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colVesselPerOverfill = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colTxtManualValue = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colManual = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.colOpenPercent = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colTime = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.colTimeTxt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colTxtTimeOpenPer = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colTankCheck = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.colTankNumber = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.colVessFlowOutPercent = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colCrtlValve = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.colCrtlValveNo = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.colProport = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.colHLevel = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.colLLevel = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.colHighPercentage = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colOutHighPercent = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colLowPercentage = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colOutLowPercent = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colFlowIn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colFlowIn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colFlowOut = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colFlowOut1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colTotVolume = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colPerVolume = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.toolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.toolStripButton1SaveDesign = New System.Windows.Forms.ToolStripButton()
        Me.toolStripButton2OpenDesign = New System.Windows.Forms.ToolStripButton()
        Me.toolStripButton1NewDesign = New System.Windows.Forms.ToolStripButton()
        Me.btnStartGo = New System.Windows.Forms.ToolStripButton()
        Me.toolStripButton1Stop = New System.Windows.Forms.ToolStripButton()
        Me.btnSettingsGo = New System.Windows.Forms.ToolStripButton()
        Me.toolStripDropDownButton1 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.lineMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.squareMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.circleMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.colorMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.textMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.deleteMenuItemProsim = New System.Windows.Forms.ToolStripMenuItem()
        Me.selectToolMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.toolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.toolStripTextBox1ProcessTime = New System.Windows.Forms.ToolStripTextBox()
        Me.toolStripButton1Print = New System.Windows.Forms.ToolStripButton()
        Me.toolStripButton1PrintPreview = New System.Windows.Forms.ToolStripButton()
        Me.toolStripButton2ClearEverything = New System.Windows.Forms.ToolStripButton()
        Me.printForm1 = New Microsoft.VisualBasic.PowerPacks.Printing.PrintForm()
        Me.toolStripMenuItem21 = New System.Windows.Forms.ToolStripMenuItem()
        Me.toolStrip2 = New System.Windows.Forms.ToolStrip()
        Me.toolStripButton2ChemNew = New System.Windows.Forms.ToolStripButton()
        Me.toolStripButton3ChemOpen = New System.Windows.Forms.ToolStripButton()
        Me.toolStripSplitButton2 = New System.Windows.Forms.ToolStripSplitButton()
        Me.deleteMenuItems1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.clearScreenMenuItems1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.selectToolMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.toolStripSplitButton3ChemInsert = New System.Windows.Forms.ToolStripSplitButton()
        Me.structuresMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.colfileName = New System.Windows.Forms.ColumnHeader()
        Me.collength = New System.Windows.Forms.ColumnHeader()
        Me.colLocation = New System.Windows.Forms.ColumnHeader()
        Me.toolStripAvLoop = New System.Windows.Forms.ToolStripButton()
        Me.labTrackInfo = New System.Windows.Forms.Label()
        Me.HotspotLabel01 = New System.Windows.Forms.Label()
        Me.HotspotLabel02 = New System.Windows.Forms.Label()
        Me.HotspotLabel03 = New System.Windows.Forms.Label()
        Me.HotspotLabel04 = New System.Windows.Forms.Label()
        Me.HotspotLabel05 = New System.Windows.Forms.Label()
        Me.HotspotLabel06 = New System.Windows.Forms.Label()
        Me.HotspotLabel07 = New System.Windows.Forms.Label()
        Me.HotspotLabel08 = New System.Windows.Forms.Label()
        Me.HotspotLabel09 = New System.Windows.Forms.Label()
        Me.HotspotLabel10 = New System.Windows.Forms.Label()
        Me.HotspotLabel11 = New System.Windows.Forms.Label()
        Me.HotspotLabel12 = New System.Windows.Forms.Label()
        Me.HotspotLabel13 = New System.Windows.Forms.Label()
        Me.HotspotLabel14 = New System.Windows.Forms.Label()
        Me.HotspotLabel15 = New System.Windows.Forms.Label()
        Me.HotspotLabel16 = New System.Windows.Forms.Label()
        Me.HotspotLabel17 = New System.Windows.Forms.Label()
        Me.HotspotLabel18 = New System.Windows.Forms.Label()
        Me.HotspotLabel19 = New System.Windows.Forms.Label()
        Me.HotspotLabel20 = New System.Windows.Forms.Label()
        Me.HotspotLabel21 = New System.Windows.Forms.Label()
        Me.HotspotLabel22 = New System.Windows.Forms.Label()
        Me.HotspotLabel23 = New System.Windows.Forms.Label()
        Me.HotspotLabel24 = New System.Windows.Forms.Label()
        Me.HotspotLabel25 = New System.Windows.Forms.Label()
        Me.HotspotLabel26 = New System.Windows.Forms.Label()
        Me.HotspotLabel27 = New System.Windows.Forms.Label()
        Me.HotspotLabel28 = New System.Windows.Forms.Label()
        Me.HotspotLabel29 = New System.Windows.Forms.Label()
        Me.HotspotLabel30 = New System.Windows.Forms.Label()
        Me.HotspotLabel31 = New System.Windows.Forms.Label()
        Me.HotspotLabel32 = New System.Windows.Forms.Label()
        Me.HotspotLabel33 = New System.Windows.Forms.Label()
        Me.HotspotLabel34 = New System.Windows.Forms.Label()
        Me.EditLabel = New System.Windows.Forms.Label()
        Me.HotspotLabel36 = New System.Windows.Forms.Label()
        Me.HotspotLabel37 = New System.Windows.Forms.Label()
        Me.HotspotLabel38 = New System.Windows.Forms.Label()
        Me.HotspotLabel39 = New System.Windows.Forms.Label()
        Me.HotspotLabel40 = New System.Windows.Forms.Label()
        Me.HotspotLabel41 = New System.Windows.Forms.Label()
        Me.HotspotLabel42 = New System.Windows.Forms.Label()
        Me.HotspotLabel43 = New System.Windows.Forms.Label()
        Me.HotspotLabel44 = New System.Windows.Forms.Label()
        Me.HotspotLabel45 = New System.Windows.Forms.Label()
        Me.HotspotLabel46 = New System.Windows.Forms.Label()
        Me.HotspotLabel47 = New System.Windows.Forms.Label()
        Me.HotspotLabel48 = New System.Windows.Forms.Label()
        Me.HotspotLabel49 = New System.Windows.Forms.Label()
        Me.viewSourceMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.refreshMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.forwardMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.backMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.playSelectedMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.fromPlayMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.fromMusicListMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.yesClearMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SetIconImageList = New System.Windows.Forms.ImageList(Me.components)
        ' The icons were in the resources, which are not recreated: blank images hold the places
        ' the code's ImageIndex values (0 to 76) point at, so a button or tree shows no icon.
        For i As Integer = 0 To 76 : Me.SetIconImageList.Images.Add(New System.Drawing.Bitmap(16, 16)) : Next
        Me.moveToBurnViewMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.filesizeMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnumediaplayer = New System.Windows.Forms.ContextMenuStrip()
        Me.playMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.stopMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.zoomMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.timermenu = New System.Windows.Forms.Timer(Me.components)
        Me.addCurrentWebPageMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.createNewMainEntryMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.addSubNodeMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label = New System.Windows.Forms.Label()
        Me.WordLabel = New System.Windows.Forms.Label()
        Me.SubBlockLabel = New System.Windows.Forms.Label()
        Me.PsiLabel = New System.Windows.Forms.Label()
        Me.UuoLabel = New System.Windows.Forms.Label()
        Me.lbuus = New System.Windows.Forms.Label()
        Me.LvLabel = New System.Windows.Forms.Label()
        Me.UupLabel = New System.Windows.Forms.Label()
        Me.FlLabel = New System.Windows.Forms.Label()
        Me.UutLabel = New System.Windows.Forms.Label()
        Me.Label111 = New System.Windows.Forms.Label()
        Me.Frame2_truss = New System.Windows.Forms.GroupBox()
        Me._distr_5 = New System.Windows.Forms.CheckBox()
        Me.txt_x6 = New System.Windows.Forms.TextBox()
        Me.txt_a6 = New System.Windows.Forms.TextBox()
        Me.txt_f6 = New System.Windows.Forms.TextBox()
        Me.YTextBox = New System.Windows.Forms.TextBox()
        Me.YdTextBox = New System.Windows.Forms.TextBox()
        Me.TcalButton = New System.Windows.Forms.Button()
        Me._distr_4 = New System.Windows.Forms.CheckBox()
        Me._distr_3 = New System.Windows.Forms.CheckBox()
        Me.txt_x5 = New System.Windows.Forms.TextBox()
        Me.txt_a5 = New System.Windows.Forms.TextBox()
        Me.txt_f5 = New System.Windows.Forms.TextBox()
        Me.txt_x4 = New System.Windows.Forms.TextBox()
        Me.txt_a4 = New System.Windows.Forms.TextBox()
        Me.txt_f4 = New System.Windows.Forms.TextBox()
        Me.txt_x3 = New System.Windows.Forms.TextBox()
        Me.txt_a3 = New System.Windows.Forms.TextBox()
        Me.txt_f3 = New System.Windows.Forms.TextBox()
        Me.txt_x2 = New System.Windows.Forms.TextBox()
        Me.txt_a2 = New System.Windows.Forms.TextBox()
        Me.txt_f2 = New System.Windows.Forms.TextBox()
        Me.txt_x1 = New System.Windows.Forms.TextBox()
        Me.txt_a1 = New System.Windows.Forms.TextBox()
        Me.txt_f1 = New System.Windows.Forms.TextBox()
        Me._dis_x_5 = New System.Windows.Forms.Label()
        Me._dis_x_4 = New System.Windows.Forms.Label()
        Me._dis_x_3 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.MenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem7 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem8 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem9 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem10 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem11 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem12 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem13 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem14 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem15 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem16 = New System.Windows.Forms.ToolStripMenuItem()
        Me.deleteMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.exitMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.quitProgramMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.helpMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.settingsMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.aboutMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.lab_solution1 = New System.Windows.Forms.Label()
        Me.lab_ans_11 = New System.Windows.Forms.Label()
        Me.lbtitleresults = New System.Windows.Forms.Label()
        Me.symbolsUsedMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.fileExplorerMenuItem = New System.Windows.Forms.Label()
        Me.resultLabel = New System.Windows.Forms.Label()
        Me.Splitprosim = New System.Windows.Forms.SplitContainer()
        Me.MenuItemOne = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItemTwo2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItemThree2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItemFour2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItemFive = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItemSix = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItemSeven = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItemEight = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItemNine = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItemTen = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItemEleven = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItemTwelve2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItemThirteen = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItemFourteen = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItemFifteen = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItemSixteen = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItemSeventeen = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItemEighteen2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItemNineteen = New System.Windows.Forms.ToolStripMenuItem()
        Me.ConvertPanel = New System.Windows.Forms.Panel()
        Me.btncancel = New System.Windows.Forms.Button()
        Me.btnrefresh_unitc = New System.Windows.Forms.Button()
        Me.btnrefresh_unitg = New System.Windows.Forms.Button()
        Me.lab_unitgroup = New System.Windows.Forms.Label()
        Me.lab_unitsconvert = New System.Windows.Forms.Label()
        Me.lab_entconvert = New System.Windows.Forms.Label()
        Me.labunitconvert = New System.Windows.Forms.Label()
        Me.btn_calcresults = New System.Windows.Forms.Button()
        Me.lab_valueconvert = New System.Windows.Forms.Label()
        Me.btndelete1 = New System.Windows.Forms.Button()
        Me.btndelete = New System.Windows.Forms.Button()
        Me.lab_resultsln = New System.Windows.Forms.Label()
        Me.lab_resulttxt = New System.Windows.Forms.Label()
        Me.txtconvert = New System.Windows.Forms.TextBox()
        Me.lab_disuntconv = New System.Windows.Forms.Label()
        Me.cmb_unitslist1 = New System.Windows.Forms.ComboBox()
        Me.cmd_unitsgroupadd = New System.Windows.Forms.ComboBox()
        Me.lab_title = New System.Windows.Forms.Label()
        Me.txt_unitvalue = New System.Windows.Forms.TextBox()
        Me.UnitsComboBox = New System.Windows.Forms.ComboBox()
        Me.btnbackuppath = New System.Windows.Forms.Button()
        Me.btnimportexport = New System.Windows.Forms.Button()
        Me.UnitsGroupBox = New System.Windows.Forms.GroupBox()
        Me.InfoLabel01 = New System.Windows.Forms.Label()
        Me.InfoLabel02 = New System.Windows.Forms.Label()
        Me.InfoLabel03 = New System.Windows.Forms.Label()
        Me.InfoLabel04 = New System.Windows.Forms.Label()
        Me.InfoLabel05 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.InfoLabel06 = New System.Windows.Forms.Label()
        Me.ResultTextBox = New System.Windows.Forms.TextBox()
        Me.InfoLabel07 = New System.Windows.Forms.Label()
        Me.InfoLabel08 = New System.Windows.Forms.Label()
        Me.InfoLabel09 = New System.Windows.Forms.Label()
        Me.InfoLabel10 = New System.Windows.Forms.Label()
        Me.InfoLabel11 = New System.Windows.Forms.Label()
        Me.InfoLabel12 = New System.Windows.Forms.Label()
        Me.InfoLabel13 = New System.Windows.Forms.Label()
        Me.InfoLabel14 = New System.Windows.Forms.Label()
        Me.InfoLabel15 = New System.Windows.Forms.Label()
        Me.InfoLabel16 = New System.Windows.Forms.Label()
        Me.InfoLabel17 = New System.Windows.Forms.Label()
        Me.InfoLabel18 = New System.Windows.Forms.Label()
        Me.InfoLabel19 = New System.Windows.Forms.Label()
        Me.InfoLabel20 = New System.Windows.Forms.Label()
        Me.InfoLabel21 = New System.Windows.Forms.Label()
        Me.InfoLabel22 = New System.Windows.Forms.Label()
        Me.InfoLabel23 = New System.Windows.Forms.Label()
        Me.InfoLabel24 = New System.Windows.Forms.Label()
        Me.InfoLabel25 = New System.Windows.Forms.Label()
        Me.InfoLabel26 = New System.Windows.Forms.Label()
        Me.InfoLabel27 = New System.Windows.Forms.Label()
        Me.InfoLabel28 = New System.Windows.Forms.Label()
        Me.InfoLabel29 = New System.Windows.Forms.Label()
        Me.FirstHoverMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SecondHoverMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ThirdHoverMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FirstClickMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DrawMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TabPgraphs = New System.Windows.Forms.TabPage()
        Me.txttyping = New System.Windows.Forms.TextBox()
        Me.Tprosim = New System.Windows.Forms.Timer(Me.components)
        Me.MainStatusStrip = New System.Windows.Forms.StatusStrip()
        Me.StatusLabelTwo = New System.Windows.Forms.ToolStripStatusLabel()
        Me.StatusLabelThree = New System.Windows.Forms.ToolStripStatusLabel()
        Me.StatusLabelFour = New System.Windows.Forms.ToolStripStatusLabel()
        Me.StatusLabelFive = New System.Windows.Forms.ToolStripStatusLabel()
        Me.StatusLabelSix = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ClickMenuItemB = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClickMenuItemC = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItemD = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItemE = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClickMenuItemD = New System.Windows.Forms.ToolStripMenuItem()
        Me.DashDotMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClickMenuItemF = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClickMenuItemG = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClickMenuItemH = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItemF = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClickMenuItemI = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClickMenuItemJ = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClickMenuItemK = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItemG = New System.Windows.Forms.ToolStripMenuItem()
        Me.RoundAnchorENMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClickMenuItemM = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClickMenuItemN = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItemH = New System.Windows.Forms.ToolStripMenuItem()
        Me.TextChangedComboBox = New System.Windows.Forms.ToolStripComboBox()
        Me.HoverMenuItemD = New System.Windows.Forms.ToolStripMenuItem()
        Me.GraphChart = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.ClickMenuItemP = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClickMenuItemQ = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClickMenuItemR = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClickMenuItemS = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClickMenuItemT = New System.Windows.Forms.ToolStripMenuItem()
        Me.txchemtyping = New System.Windows.Forms.TextBox()
        Me.MenuItemI = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItemJ = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClickMenuItemU = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem01 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem02 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem03 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem04 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem05 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem06 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem07 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem08 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem092 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem113 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem123 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ComboBoxSelection = New System.Windows.Forms.Label()
        Me.MenuItem143 = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintButton2 = New System.Windows.Forms.ToolStripButton()
        Me.PrintPreviewButton3 = New System.Windows.Forms.ToolStripButton()
        Me.SeparatorItem = New System.Windows.Forms.ToolStripSeparator()
        Me.SaveButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolButton01 = New System.Windows.Forms.ToolStripButton()
        Me.ToolButton02 = New System.Windows.Forms.ToolStripButton()
        Me.TabPageContent = New System.Windows.Forms.TabPage()
        Me.MouseLabel01 = New System.Windows.Forms.Label()
        Me.MouseLabel02 = New System.Windows.Forms.Label()
        Me.MouseLabel03 = New System.Windows.Forms.Label()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.Label83 = New System.Windows.Forms.Label()
        Me.Label84 = New System.Windows.Forms.Label()
        Me.Line15 = New System.Windows.Forms.Label()
        Me.Label85 = New System.Windows.Forms.Label()
        Me.Label87 = New System.Windows.Forms.Label()
        Me.Label88 = New System.Windows.Forms.Label()
        Me.Label89 = New System.Windows.Forms.Label()
        Me.Label90 = New System.Windows.Forms.Label()
        Me.Label91 = New System.Windows.Forms.Label()
        Me.Label92 = New System.Windows.Forms.Label()
        Me.Label93 = New System.Windows.Forms.Label()
        Me.Line13 = New System.Windows.Forms.Label()
        Me.Line12 = New System.Windows.Forms.Label()
        Me.Line11 = New System.Windows.Forms.Label()
        Me.Line10 = New System.Windows.Forms.Label()
        Me.Line9 = New System.Windows.Forms.Label()
        Me.Line8 = New System.Windows.Forms.Label()
        Me.Line7 = New System.Windows.Forms.Label()
        Me.Line6 = New System.Windows.Forms.Label()
        Me.Line5 = New System.Windows.Forms.Label()
        Me.Line4 = New System.Windows.Forms.Label()
        Me.Line3 = New System.Windows.Forms.Label()
        Me.Label94 = New System.Windows.Forms.Label()
        Me.Label95 = New System.Windows.Forms.Label()
        Me._Label121_13 = New System.Windows.Forms.Label()
        Me._Label121_12 = New System.Windows.Forms.Label()
        Me._Label121_11 = New System.Windows.Forms.Label()
        Me._Label121_10 = New System.Windows.Forms.Label()
        Me._Label121_9 = New System.Windows.Forms.Label()
        Me._Label121_8 = New System.Windows.Forms.Label()
        Me._Label121_7 = New System.Windows.Forms.Label()
        Me._Label121_6 = New System.Windows.Forms.Label()
        Me._Label121_5 = New System.Windows.Forms.Label()
        Me._Label121_4 = New System.Windows.Forms.Label()
        Me._Label121_3 = New System.Windows.Forms.Label()
        Me._Label121_2 = New System.Windows.Forms.Label()
        Me._Label121_1 = New System.Windows.Forms.Label()
        Me.Label129 = New System.Windows.Forms.Label()
        Me.Label128 = New System.Windows.Forms.Label()
        Me.Label127 = New System.Windows.Forms.Label()
        Me.Label126 = New System.Windows.Forms.Label()
        Me.Label125 = New System.Windows.Forms.Label()
        Me.Label124 = New System.Windows.Forms.Label()
        Me.Label123 = New System.Windows.Forms.Label()
        Me.Label122 = New System.Windows.Forms.Label()
        Me._Label121_0 = New System.Windows.Forms.Label()
        Me.MouseLabel04 = New System.Windows.Forms.Label()
        Me.MouseLabel05 = New System.Windows.Forms.Label()
        Me.MouseLabel06 = New System.Windows.Forms.Label()
        Me.MouseLabel07 = New System.Windows.Forms.Label()
        Me.MouseLabel08 = New System.Windows.Forms.Label()
        Me.MouseLabel09 = New System.Windows.Forms.Label()
        Me.MouseLabel10 = New System.Windows.Forms.Label()
        Me.EndMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.toolStripMenuItem13 = New System.Windows.Forms.ToolStripSeparator()
        Me.toolStripMenuItem40 = New System.Windows.Forms.ToolStripMenuItem()
        Me.xMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.toolStripMenuItem41 = New System.Windows.Forms.ToolStripMenuItem()
        Me.toolStripMenuItem42 = New System.Windows.Forms.ToolStripMenuItem()
        Me.toolStripSplitBtnCnts = New System.Windows.Forms.ToolStripSplitButton()
        Me.atomicMassMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.avogadrosNumberMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.bohrRadiusMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.bohrMagnetonMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.boltzmannConstantMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.curieConstantMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.electronComptonWavelengthMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.electronMagneticMomentMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.elementaryChargeMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.electronMassMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.electronMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItemTwentySix = New System.Windows.Forms.ToolStripMenuItem()
        Me.faradayConstantMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.heliumAtomMassMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.hydrogenAtomMassMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.gravitationalConstantMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.gravitationMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.muonMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.moreMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.molarVolumeMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.nuclearMagnetonMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItemTwentySeven = New System.Windows.Forms.ToolStripMenuItem()
        Me.protonMassMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.permeabilityConstantMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.rydbergConstantMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.speedOfLightMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.permittivityConstantMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.universalGasConstantMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.stefanBoltzmannConstantMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.more1MenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.protonMagneticMomentMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ratioProtonToElectronMassMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.planckConstantMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.impan = New System.Windows.Forms.Panel()
        Me.pb1 = New System.Windows.Forms.PictureBox()
        Me.panDataFiles = New System.Windows.Forms.Panel()
        Me.splitContainer6 = New System.Windows.Forms.SplitContainer()
        Me.grpDataGrid = New System.Windows.Forms.GroupBox()
        Me.label97 = New System.Windows.Forms.Label()
        Me.label86 = New System.Windows.Forms.Label()
        Me.btnDataGrid = New System.Windows.Forms.Button()
        Me.numColumns = New System.Windows.Forms.NumericUpDown()
        Me.lbFileDescription = New System.Windows.Forms.Label()
        Me.dataGridViewData = New System.Windows.Forms.DataGridView()
        Me.column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.panel1 = New System.Windows.Forms.Panel()
        Me.panel2 = New System.Windows.Forms.Panel()
        Me.btnrestore = New System.Windows.Forms.Button()
        Me.labEqus10 = New System.Windows.Forms.Label()
        Me.labEqus9 = New System.Windows.Forms.Label()
        Me.labEqus8 = New System.Windows.Forms.Label()
        Me.labEqus7 = New System.Windows.Forms.Label()
        Me.labEqus6 = New System.Windows.Forms.Label()
        Me.labEqus5 = New System.Windows.Forms.Label()
        Me.labEqus4 = New System.Windows.Forms.Label()
        Me.labEqus3 = New System.Windows.Forms.Label()
        Me.lab8 = New System.Windows.Forms.Label()
        Me.lab7 = New System.Windows.Forms.Label()
        Me.lab6 = New System.Windows.Forms.Label()
        Me.lab5 = New System.Windows.Forms.Label()
        Me.lab4 = New System.Windows.Forms.Label()
        Me.lab3 = New System.Windows.Forms.Label()
        Me.lab2 = New System.Windows.Forms.Label()
        Me.lab1 = New System.Windows.Forms.Label()
        Me.btnApply1 = New System.Windows.Forms.Button()
        Me.tboxSd = New System.Windows.Forms.TextBox()
        Me.tboxId = New System.Windows.Forms.TextBox()
        Me.tbox24 = New System.Windows.Forms.TextBox()
        Me.tbox23 = New System.Windows.Forms.TextBox()
        Me.tbox22 = New System.Windows.Forms.TextBox()
        Me.tbox21 = New System.Windows.Forms.TextBox()
        Me.tbox20 = New System.Windows.Forms.TextBox()
        Me.tbox19 = New System.Windows.Forms.TextBox()
        Me.tbox18 = New System.Windows.Forms.TextBox()
        Me.tbox17 = New System.Windows.Forms.TextBox()
        Me.tbox16 = New System.Windows.Forms.TextBox()
        Me.tbox15 = New System.Windows.Forms.TextBox()
        Me.tbox14 = New System.Windows.Forms.TextBox()
        Me.tbox13 = New System.Windows.Forms.TextBox()
        Me.tbox12 = New System.Windows.Forms.TextBox()
        Me.tbox11 = New System.Windows.Forms.TextBox()
        Me.tbox10 = New System.Windows.Forms.TextBox()
        Me.tbox9 = New System.Windows.Forms.TextBox()
        Me.tbox8 = New System.Windows.Forms.TextBox()
        Me.tbox7 = New System.Windows.Forms.TextBox()
        Me.tbox6 = New System.Windows.Forms.TextBox()
        Me.tbox5 = New System.Windows.Forms.TextBox()
        Me.tbox4 = New System.Windows.Forms.TextBox()
        Me.tbox3 = New System.Windows.Forms.TextBox()
        Me.tbox2 = New System.Windows.Forms.TextBox()
        Me.tbox1 = New System.Windows.Forms.TextBox()
        Me.panel1Grpbx2 = New System.Windows.Forms.Panel()
        Me.btnChem8 = New System.Windows.Forms.Button()
        Me.labChemAns6 = New System.Windows.Forms.Label()
        Me.Label106 = New System.Windows.Forms.Label()
        Me.labChemAns5 = New System.Windows.Forms.Label()
        Me.lbInstru1 = New System.Windows.Forms.Label()
        Me.labChemAns4 = New System.Windows.Forms.Label()
        Me.labChemAns13 = New System.Windows.Forms.Label()
        Me.labChemAns7 = New System.Windows.Forms.Label()
        Me.labChemAns3 = New System.Windows.Forms.Label()
        Me.labChemAns21 = New System.Windows.Forms.Label()
        Me.labChemAns2 = New System.Windows.Forms.Label()
        Me.labChemAns17 = New System.Windows.Forms.Label()
        Me.labChemAns1 = New System.Windows.Forms.Label()
        Me.btnChem7 = New System.Windows.Forms.Button()
        Me.btnChem6 = New System.Windows.Forms.Button()
        Me.labChemAns12 = New System.Windows.Forms.Label()
        Me.btnChem5 = New System.Windows.Forms.Button()
        Me.lbc4b = New System.Windows.Forms.Label()
        Me.btnChem4 = New System.Windows.Forms.Button()
        Me.labChemAns11 = New System.Windows.Forms.Label()
        Me._Label8_7 = New System.Windows.Forms.Label()
        Me._Label10_0 = New System.Windows.Forms.Label()
        Me._Label7_1 = New System.Windows.Forms.Label()
        Me._Label8_6 = New System.Windows.Forms.Label()
        Me._Label7_2 = New System.Windows.Forms.Label()
        Me._Label8_5 = New System.Windows.Forms.Label()
        Me._Label7_3 = New System.Windows.Forms.Label()
        Me._Label8_3 = New System.Windows.Forms.Label()
        Me._Label7_4 = New System.Windows.Forms.Label()
        Me._Label8_4 = New System.Windows.Forms.Label()
        Me._Label9_4 = New System.Windows.Forms.Label()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.Line42 = New System.Windows.Forms.Label()
        Me.Line41 = New System.Windows.Forms.Label()
        Me.Label74 = New System.Windows.Forms.Label()
        Me._Line1_1 = New System.Windows.Forms.Label()
        Me.Frame2 = New System.Windows.Forms.GroupBox()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.unitf = New System.Windows.Forms.GroupBox()
        Me.weights = New System.Windows.Forms.RadioButton()
        Me.volume = New System.Windows.Forms.RadioButton()
        Me.massv = New System.Windows.Forms.RadioButton()
        Me.massmol = New System.Windows.Forms.RadioButton()
        Me.Frammol = New System.Windows.Forms.GroupBox()
        Me.compn = New System.Windows.Forms.TextBox()
        Me.mol_okay = New System.Windows.Forms.Button()
        Me.Command4 = New System.Windows.Forms.Button()
        Me.ptable = New System.Windows.Forms.Button()
        Me.mol_clear = New System.Windows.Forms.Button()
        Me.comp_name = New System.Windows.Forms.TextBox()
        Me._data_1_0 = New System.Windows.Forms.TextBox()
        Me._data_1_1 = New System.Windows.Forms.TextBox()
        Me._data_1_2 = New System.Windows.Forms.TextBox()
        Me._data_1_3 = New System.Windows.Forms.TextBox()
        Me._data_1_4 = New System.Windows.Forms.TextBox()
        Me.mol_print = New System.Windows.Forms.Button()
        Me.mol_save = New System.Windows.Forms.Button()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me._data_label_0 = New System.Windows.Forms.Label()
        Me._data_label_1 = New System.Windows.Forms.Label()
        Me._data_label_2 = New System.Windows.Forms.Label()
        Me._data_label_3 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Frame3 = New System.Windows.Forms.GroupBox()
        Me.ActionButton = New System.Windows.Forms.Button()
        Me.cdilution = New System.Windows.Forms.GroupBox()
        Me.redilutionf = New System.Windows.Forms.GroupBox()
        Me.Frame7 = New System.Windows.Forms.GroupBox()
        Me.dresults = New System.Windows.Forms.Button()
        Me.massoutf = New System.Windows.Forms.GroupBox()
        Me.Frame6 = New System.Windows.Forms.GroupBox()
        Me.Frame5 = New System.Windows.Forms.GroupBox()
        Me.Frame4 = New System.Windows.Forms.GroupBox()
        Me.per_sub2_str2 = New System.Windows.Forms.TextBox()
        Me.per_sub2_str3 = New System.Windows.Forms.TextBox()
        Me.Check1 = New System.Windows.Forms.CheckBox()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Frame1 = New System.Windows.Forms.GroupBox()
        Me._Text5_1 = New System.Windows.Forms.TextBox()
        Me._Text5_2 = New System.Windows.Forms.TextBox()
        Me._Text5_3 = New System.Windows.Forms.TextBox()
        Me._Text5_4 = New System.Windows.Forms.TextBox()
        Me._Text5_8 = New System.Windows.Forms.TextBox()
        Me._Text5_9 = New System.Windows.Forms.TextBox()
        Me._Text5_10 = New System.Windows.Forms.TextBox()
        Me._Text5_11 = New System.Windows.Forms.TextBox()
        Me.H = New System.Windows.Forms.Label()
        Me.Nd = New System.Windows.Forms.Label()
        Me.ac = New System.Windows.Forms.Label()
        Me.am = New System.Windows.Forms.Label()
        Me.ar = New System.Windows.Forms.Label()
        Me.at = New System.Windows.Forms.Label()
        Me.bi = New System.Windows.Forms.Label()
        Me.bk = New System.Windows.Forms.Label()
        Me.br = New System.Windows.Forms.Label()
        Me.ce = New System.Windows.Forms.Label()
        Me.cf = New System.Windows.Forms.Label()
        Me.cl = New System.Windows.Forms.Label()
        Me.cm = New System.Windows.Forms.Label()
        Me.dy = New System.Windows.Forms.Label()
        Me.er = New System.Windows.Forms.Label()
        Me.es1 = New System.Windows.Forms.Label()
        Me.eu = New System.Windows.Forms.Label()
        Me.f = New System.Windows.Forms.Label()
        Me.fm = New System.Windows.Forms.Label()
        Me.gd = New System.Windows.Forms.Label()
        Me.ge = New System.Windows.Forms.Label()
        Me.he = New System.Windows.Forms.Label()
        Me.ho = New System.Windows.Forms.Label()
        Me.kr = New System.Windows.Forms.Label()
        Me.l = New System.Windows.Forms.Label()
        Me.la = New System.Windows.Forms.Label()
        Me.li = New System.Windows.Forms.Label()
        Me.lr = New System.Windows.Forms.Label()
        Me.lu = New System.Windows.Forms.Label()
        Me.md = New System.Windows.Forms.Label()
        Me.n = New System.Windows.Forms.Label()
        Me.ne = New System.Windows.Forms.Label()
        Me.no = New System.Windows.Forms.Label()
        Me.np = New System.Windows.Forms.Label()
        Me.o = New System.Windows.Forms.Label()
        Me.p = New System.Windows.Forms.Label()
        Me.pa = New System.Windows.Forms.Label()
        Me.pb = New System.Windows.Forms.Label()
        Me.pm = New System.Windows.Forms.Label()
        Me.po = New System.Windows.Forms.Label()
        Me.pr = New System.Windows.Forms.Label()
        Me.pu = New System.Windows.Forms.Label()
        Me.rn = New System.Windows.Forms.Label()
        Me.se = New System.Windows.Forms.Label()
        Me.sm = New System.Windows.Forms.Label()
        Me.sn = New System.Windows.Forms.Label()
        Me.tI = New System.Windows.Forms.Label()
        Me.tb = New System.Windows.Forms.Label()
        Me.te = New System.Windows.Forms.Label()
        Me.th = New System.Windows.Forms.Label()
        Me.tm = New System.Windows.Forms.Label()
        Me.u = New System.Windows.Forms.Label()
        Me.unn = New System.Windows.Forms.Label()
        Me.uub = New System.Windows.Forms.Label()
        Me.uun = New System.Windows.Forms.Label()
        Me.xe = New System.Windows.Forms.Label()
        Me.yb = New System.Windows.Forms.Label()
        Me.SetColorDialog = New System.Windows.Forms.ColorDialog()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.pan_heat = New System.Windows.Forms.Panel()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.StreamGrid = New System.Windows.Forms.DataGridView()
        Me.DataGridHeat = New System.Windows.Forms.DataGridView()
        Me.cis = New System.Windows.Forms.DataGridView()
        Me.PBHBal1 = New System.Windows.Forms.PictureBox()
        Me.pbStreams = New System.Windows.Forms.PictureBox()
        Me.Column14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column17 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column18 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column19 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column20 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column21 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column22 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column0 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SplitContainermain = New System.Windows.Forms.SplitContainer()
        Me.SplitContainertreeviewinstru = New System.Windows.Forms.SplitContainer()
        Me.tabmediaweb = New System.Windows.Forms.TabPage()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.AudioToolsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpFilesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.webmenugoforward = New System.Windows.Forms.ToolStripMenuItem()
        Me.tstxt = New System.Windows.Forms.ToolStripTextBox()
        Me.menuwebgo = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuwebrefresh = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuhome = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuwebstop = New System.Windows.Forms.ToolStripMenuItem()
        Me.WebPageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LbsurcitystatToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuencrptstatus = New System.Windows.Forms.ToolStripMenuItem()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.tabmedia = New System.Windows.Forms.TabPage()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer()
        Me.SplitContainer4 = New System.Windows.Forms.SplitContainer()
        Me.mnuaudiovideoopts = New System.Windows.Forms.ToolStrip()
        Me.ToolStripbtnopen = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripbtnexplorer = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripBtnswitch = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripBtnimportcdrom = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripmnusettings = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripBtnadditem = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripBtnrefreshview = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripBtnremoveitem = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripBtnAddtoPlayNow = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripbtnclearmusiclist = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripbtnsearchdrives = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripBtnmusiclistmenu = New System.Windows.Forms.ToolStripButton()
        Me.treenetwork = New System.Windows.Forms.TreeView()
        Me.MusicListView = New System.Windows.Forms.ListView()
        Me.coltype = New System.Windows.Forms.ColumnHeader()
        Me.colsize = New System.Windows.Forms.ColumnHeader()
        Me.colalbum = New System.Windows.Forms.ColumnHeader()
        Me.colrate = New System.Windows.Forms.ColumnHeader()
        Me.coldateacc = New System.Windows.Forms.ColumnHeader()
        Me.coldatemod = New System.Windows.Forms.ColumnHeader()
        Me.colrating = New System.Windows.Forms.ColumnHeader()
        Me.WebBrowser2 = New System.Windows.Forms.WebBrowser()
        Me.panvidcontrols = New System.Windows.Forms.Panel()
        Me.toolstripav = New System.Windows.Forms.ToolStrip()
        Me.ToolStripavstop = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripavplay = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripPB1 = New System.Windows.Forms.ToolStripProgressBar()
        Me.ToolStripavrr = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripavr = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripavf = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripavff = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripavrandom = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripavcplay = New System.Windows.Forms.ToolStripButton()
        Me.ToolStriparwind = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripavmute = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripavopts = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripPBvolume = New System.Windows.Forms.ToolStripProgressBar()
        Me.ToolStripstatuslb = New System.Windows.Forms.ToolStripLabel()
        Me.labtracktotaltime = New System.Windows.Forms.Label()
        Me.balupdown = New System.Windows.Forms.NumericUpDown()
        Me.labtimeprogress = New System.Windows.Forms.Label()
        Me.labtrack = New System.Windows.Forms.Label()
        Me.Lbbalance = New System.Windows.Forms.Label()
        Me.ToolStripBtnclearlistfiles = New System.Windows.Forms.ToolStripButton()
        Me.ToolStriplbDrive = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripBtnselectallfilestburn = New System.Windows.Forms.ToolStripButton()
        Me.WindowsExploreToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AddFilesToPlayToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RefreshViewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AddSubItemToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemswwebmedia = New System.Windows.Forms.ToolStripMenuItem()
        Me.LaunchInWebrowserToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenInNewTabToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AddToFavsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintPreviewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveAsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CopyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ViewSourceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RefreshToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ForwardToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BackToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuplaylistview = New System.Windows.Forms.ContextMenuStrip()
        Me.PlaySelectedToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.FromPlayToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FromMusicListToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.ClearStripMenuItem10 = New System.Windows.Forms.ToolStripMenuItem()
        Me.YesClearToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.statsStripMenuItem11 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenuStripburn = New System.Windows.Forms.ContextMenuStrip()
        Me.MoveToBurnViewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FilesizeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.timeripping = New System.Windows.Forms.Timer(Me.components)
        Me.PlayToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.StopToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.pcontrolsStripMenuItem7 = New System.Windows.Forms.ToolStripMenuItem()
        Me.nextStripMenuItem7 = New System.Windows.Forms.ToolStripMenuItem()
        Me.prevStripMenuItem7 = New System.Windows.Forms.ToolStripMenuItem()
        Me.cplayStripMenuItem7 = New System.Windows.Forms.ToolStripMenuItem()
        Me.rwindStripMenuItem7 = New System.Windows.Forms.ToolStripMenuItem()
        Me.randStripMenuItem7 = New System.Windows.Forms.ToolStripMenuItem()
        Me.frevStripMenuItem7 = New System.Windows.Forms.ToolStripMenuItem()
        Me.forwStripMenuItem7 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.ZoomToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator17 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMnuItemswitchwebmedia = New System.Windows.Forms.ToolStripMenuItem()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.timmusic = New System.Windows.Forms.Timer(Me.components)
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.webcontmenu = New System.Windows.Forms.ContextMenuStrip()
        Me.ToolStripMenuItemopenctab = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemOpenNewtab = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.AddCurrentWebPageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CreateNewMainEntryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AddSubNodeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItemiefavs = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItemWritetoiefavs = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator()
        Me.DeleteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TabWebPage = New System.Windows.Forms.TabPage()
        Me.SplitContainer5 = New System.Windows.Forms.SplitContainer()
        Me.Treewebview = New System.Windows.Forms.TreeView()
        Me.PreviewBrowser = New System.Windows.Forms.WebBrowser()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.QuitProgramToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.SettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContMStripmusiclist = New System.Windows.Forms.ContextMenuStrip()
        Me.ToolStripMenuItem22 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator22 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem24 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem25 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem26 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem27 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator23 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator24 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem31 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem32 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator25 = New System.Windows.Forms.ToolStripSeparator()
        Me.SplitContainer7 = New System.Windows.Forms.SplitContainer()
        Me.lab_ans_prs_71 = New System.Windows.Forms.Label()
        Me.lab_ans_prs_81 = New System.Windows.Forms.Label()
        Me.lab_ans_21 = New System.Windows.Forms.Label()
        Me.lab_ans_prs_101 = New System.Windows.Forms.Label()
        Me.lab_ans_prs_91 = New System.Windows.Forms.Label()
        Me.lab_ans_41 = New System.Windows.Forms.Label()
        Me.lab_ans_31 = New System.Windows.Forms.Label()
        Me.lab_ans_prs_121 = New System.Windows.Forms.Label()
        Me.lab_ans_prs_111 = New System.Windows.Forms.Label()
        Me.lab_ans_61 = New System.Windows.Forms.Label()
        Me.lab_ans_51 = New System.Windows.Forms.Label()
        Me.lab_ans_prs_131 = New System.Windows.Forms.Label()
        Me.lab_ans_71 = New System.Windows.Forms.Label()
        Me.SymbolsUsedToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SplitContainer9 = New System.Windows.Forms.SplitContainer()
        Me.FileExplorerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintDialog2 = New System.Windows.Forms.PrintDialog()
        Me.lbdiscspacewarning = New System.Windows.Forms.Label()
        Me.SplitContainer11 = New System.Windows.Forms.SplitContainer()
        Me.tabprosim = New System.Windows.Forms.TabPage()
        Me.tabchemdesigner = New System.Windows.Forms.TabPage()
        Me.colitemoutput1 = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.collevel = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.collowlevel = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.LineToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SquareToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CircleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ColorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TextToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeleteToolStripMenuItemprosim = New System.Windows.Forms.ToolStripMenuItem()
        Me.SelectToolToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeleteToolStripMenuItems1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClearScreenToolStripMenuItems1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.SelectToolToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.StructuresToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CompoundsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SymbolsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TextToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.DrawToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ldstarttime = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lbendtime = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lbcurrenttime = New System.Windows.Forms.ToolStripStatusLabel()
        Me.AddTextToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TextFontColourToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LineStyleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PatternToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DashToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DashDotToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DashDotDotToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DotToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SolidToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StartCapToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RoundAnchorSTToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ArrowAnchorSTToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NoneToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EndCapToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RoundAnchorENToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ArrowAnchorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NoneToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.WidthToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStriplinewidthprosim = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStrip3graphs = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButton2newgraph = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton3savegraph = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton2copygraph = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton2pastegraph = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton2printgraph = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSplitButton3toolsgraph = New System.Windows.Forms.ToolStripSplitButton()
        Me.DataToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripButton2opengraph = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton2Settingsgraph = New System.Windows.Forms.ToolStripButton()
        Me.FontDialog1 = New System.Windows.Forms.FontDialog()
        Me.AddTextToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.FontToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.LineToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.SquareToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CircleToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripButton1graphprintpreview = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton2graphprintpage = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripMenuItem39linestyle = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem39Patternchem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem39dashchem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem39dashdotchem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem39dashdotdotchem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem39dotchem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem39solidchem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem39startcapchem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RoundAnchorStartchem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ArrowAnchorStartchem = New System.Windows.Forms.ToolStripMenuItem()
        Me.nonechem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem39endcapchem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RoundAnchorEndchem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ArrowAnchorEndchem = New System.Windows.Forms.ToolStripMenuItem()
        Me.noneendchem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem39withchem = New System.Windows.Forms.ToolStripMenuItem()
        Me.widthlinechem = New System.Windows.Forms.ToolStripComboBox()
        Me.ColourToolStripMenuItemchem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Printchemdes = New System.Windows.Forms.ToolStripButton()
        Me.Printpreviewchemdes = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator26 = New System.Windows.Forms.ToolStripSeparator()
        Me.SaveToolStripMenuItem = New System.Windows.Forms.ToolStripButton()
        Me.btnclearselectionchem = New System.Windows.Forms.ToolStripButton()
        Me.btnclearprosimselbox = New System.Windows.Forms.ToolStripButton()
        Me.tabperiodic = New System.Windows.Forms.TabPage()
        Me.as_Renamed = New System.Windows.Forms.Label()
        Me.In_Renamed = New System.Windows.Forms.Label()
        Me.ga = New System.Windows.Forms.Label()
        Me.c = New System.Windows.Forms.Label()
        Me.aI = New System.Windows.Forms.Label()
        Me.fr = New System.Windows.Forms.Label()
        Me.une = New System.Windows.Forms.Label()
        Me.uno = New System.Windows.Forms.Label()
        Me.hg = New System.Windows.Forms.Label()
        Me.au = New System.Windows.Forms.Label()
        Me.cd = New System.Windows.Forms.Label()
        Me.ag = New System.Windows.Forms.Label()
        Me.zn = New System.Windows.Forms.Label()
        Me.cu = New System.Windows.Forms.Label()
        Me.uns = New System.Windows.Forms.Label()
        Me.unh = New System.Windows.Forms.Label()
        Me.pt = New System.Windows.Forms.Label()
        Me.ir = New System.Windows.Forms.Label()
        Me.pd = New System.Windows.Forms.Label()
        Me.rh = New System.Windows.Forms.Label()
        Me.ni = New System.Windows.Forms.Label()
        Me.co = New System.Windows.Forms.Label()
        Me.unp = New System.Windows.Forms.Label()
        Me.os = New System.Windows.Forms.Label()
        Me.re = New System.Windows.Forms.Label()
        Me.ru = New System.Windows.Forms.Label()
        Me.tc = New System.Windows.Forms.Label()
        Me.fe = New System.Windows.Forms.Label()
        Me.mn = New System.Windows.Forms.Label()
        Me.ta = New System.Windows.Forms.Label()
        Me.mo = New System.Windows.Forms.Label()
        Me.nb = New System.Windows.Forms.Label()
        Me.cr = New System.Windows.Forms.Label()
        Me.v = New System.Windows.Forms.Label()
        Me.unq = New System.Windows.Forms.Label()
        Me.act = New System.Windows.Forms.Label()
        Me.hf = New System.Windows.Forms.Label()
        Me.lan = New System.Windows.Forms.Label()
        Me.zr = New System.Windows.Forms.Label()
        Me.y = New System.Windows.Forms.Label()
        Me.ti1 = New System.Windows.Forms.Label()
        Me.sc = New System.Windows.Forms.Label()
        Me.ra = New System.Windows.Forms.Label()
        Me.lbb = New System.Windows.Forms.Label()
        Me.ba = New System.Windows.Forms.Label()
        Me.cs = New System.Windows.Forms.Label()
        Me.sr = New System.Windows.Forms.Label()
        Me.rb = New System.Windows.Forms.Label()
        Me.ca = New System.Windows.Forms.Label()
        Me.lbk = New System.Windows.Forms.Label()
        Me.mg = New System.Windows.Forms.Label()
        Me.na = New System.Windows.Forms.Label()
        Me.be = New System.Windows.Forms.Label()
        Me.ToolStripMenuItemandroid = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem39 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem43 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem44 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem45 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem48 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem46 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem47 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem49 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem50 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem51 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem52 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem53 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem54 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem55 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem56 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem57 = New System.Windows.Forms.ToolStripMenuItem()
        Me.AndroidToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GoogleAppStoreToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ChemMathsDroidToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UnitsConvertToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.EngineerToolsToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HealthMaintainToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.NutritionHealthToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.LottoRandomNumberToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ChemDataToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.AmazonAppStoreToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ChemMathsDroidToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.UnitsConvertToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EngineerToolsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HealthMaintainToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NutritionHealthToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LottoRandomNumberToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ChemDataToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.panel_unit = New System.Windows.Forms.Panel()
        Me.cmb_covertlist = New System.Windows.Forms.ComboBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.lbcc4 = New System.Windows.Forms.Label()
        Me.lbcc3 = New System.Windows.Forms.Label()
        Me.lbcc2 = New System.Windows.Forms.Label()
        Me.lbcc1 = New System.Windows.Forms.Label()
        Me.Label107 = New System.Windows.Forms.Label()
        Me.lbinstru_2 = New System.Windows.Forms.Label()
        Me.tbox_molw = New System.Windows.Forms.TextBox()
        Me.lab_32 = New System.Windows.Forms.Label()
        Me.lab_31 = New System.Windows.Forms.Label()
        Me.lab_30 = New System.Windows.Forms.Label()
        Me.lab_29 = New System.Windows.Forms.Label()
        Me.lab_28 = New System.Windows.Forms.Label()
        Me.lab_27 = New System.Windows.Forms.Label()
        Me.Lab_26 = New System.Windows.Forms.Label()
        Me.Lab_25 = New System.Windows.Forms.Label()
        Me.Lab_24 = New System.Windows.Forms.Label()
        Me.Lab_23 = New System.Windows.Forms.Label()
        Me.Lab_22 = New System.Windows.Forms.Label()
        Me.Lab_21 = New System.Windows.Forms.Label()
        Me.Lab_20 = New System.Windows.Forms.Label()
        Me.Lab_19 = New System.Windows.Forms.Label()
        Me.Lab_18 = New System.Windows.Forms.Label()
        Me.Lab_17 = New System.Windows.Forms.Label()
        Me.Lab_16 = New System.Windows.Forms.Label()
        Me.Lab_15 = New System.Windows.Forms.Label()
        Me.Lab_14 = New System.Windows.Forms.Label()
        Me.Lab_13 = New System.Windows.Forms.Label()
        Me.Lab_11 = New System.Windows.Forms.Label()
        Me.Lab_10 = New System.Windows.Forms.Label()
        Me.Lab_8 = New System.Windows.Forms.Label()
        Me.Lab_7 = New System.Windows.Forms.Label()
        Me.Lab_6 = New System.Windows.Forms.Label()
        Me.Lab_5 = New System.Windows.Forms.Label()
        Me.Lab_4 = New System.Windows.Forms.Label()
        Me.Lab_3 = New System.Windows.Forms.Label()
        Me.Lab_2 = New System.Windows.Forms.Label()
        Me.Lab_1 = New System.Windows.Forms.Label()
        Me.btn_apply1 = New System.Windows.Forms.Button()
        Me.tbox_sd = New System.Windows.Forms.TextBox()
        Me.tbox_id = New System.Windows.Forms.TextBox()
        Me.tbox_24 = New System.Windows.Forms.TextBox()
        Me.tbox_23 = New System.Windows.Forms.TextBox()
        Me.tbox_22 = New System.Windows.Forms.TextBox()
        Me.tbox_21 = New System.Windows.Forms.TextBox()
        Me.tbox_20 = New System.Windows.Forms.TextBox()
        Me.tbox_19 = New System.Windows.Forms.TextBox()
        Me.tbox_18 = New System.Windows.Forms.TextBox()
        Me.tbox_17 = New System.Windows.Forms.TextBox()
        Me.tbox_16 = New System.Windows.Forms.TextBox()
        Me.tbox_15 = New System.Windows.Forms.TextBox()
        Me.tbox_14 = New System.Windows.Forms.TextBox()
        Me.tbox_13 = New System.Windows.Forms.TextBox()
        Me.tbox_12 = New System.Windows.Forms.TextBox()
        Me.tbox_11 = New System.Windows.Forms.TextBox()
        Me.tbox_10 = New System.Windows.Forms.TextBox()
        Me.tbox_9 = New System.Windows.Forms.TextBox()
        Me.tbox_8 = New System.Windows.Forms.TextBox()
        Me.tbox_7 = New System.Windows.Forms.TextBox()
        Me.tbox_6 = New System.Windows.Forms.TextBox()
        Me.Tbox_5 = New System.Windows.Forms.TextBox()
        Me.TBox_4 = New System.Windows.Forms.TextBox()
        Me.tbox_3 = New System.Windows.Forms.TextBox()
        Me.tbox_2 = New System.Windows.Forms.TextBox()
        Me.tbox_1 = New System.Windows.Forms.TextBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Panel1_grpbx2 = New System.Windows.Forms.Panel()
        Me.btn_chem_8 = New System.Windows.Forms.Button()
        Me.lab_chem_ans_6 = New System.Windows.Forms.Label()
        Me.lab_chem_ans_5 = New System.Windows.Forms.Label()
        Me.lbinstru_1 = New System.Windows.Forms.Label()
        Me.lab_chem_ans_4 = New System.Windows.Forms.Label()
        Me.lab_chem_ans_13 = New System.Windows.Forms.Label()
        Me.lab_chem_ans_7 = New System.Windows.Forms.Label()
        Me.lbc5 = New System.Windows.Forms.Label()
        Me.lab_chem_ans_3 = New System.Windows.Forms.Label()
        Me.lab_chem_ans_21 = New System.Windows.Forms.Label()
        Me.lab_chem_ans_2 = New System.Windows.Forms.Label()
        Me.lab_chem_ans_17 = New System.Windows.Forms.Label()
        Me.lab_chem_ans_1 = New System.Windows.Forms.Label()
        Me.btn_chem_7 = New System.Windows.Forms.Button()
        Me.btn_chem_6 = New System.Windows.Forms.Button()
        Me.lab_chem_ans_12 = New System.Windows.Forms.Label()
        Me.btn_chem_5 = New System.Windows.Forms.Button()
        Me.lbc4 = New System.Windows.Forms.Label()
        Me.btn_chem_4 = New System.Windows.Forms.Button()
        Me.lab_chem_ans_11 = New System.Windows.Forms.Label()
        Me.btn_chem_3 = New System.Windows.Forms.Button()
        Me.btn_chem_2 = New System.Windows.Forms.Button()
        Me.lab_chem_ans_10 = New System.Windows.Forms.Label()
        Me.btn_chem_1 = New System.Windows.Forms.Button()
        Me.lbc3 = New System.Windows.Forms.Label()
        Me.lab_chem_ans_20 = New System.Windows.Forms.Label()
        Me.lab_chem_ans_19 = New System.Windows.Forms.Label()
        Me.lbc2 = New System.Windows.Forms.Label()
        Me.lab_chem_ans_18 = New System.Windows.Forms.Label()
        Me.lab_chem_ans_16 = New System.Windows.Forms.Label()
        Me.lab_chem_ans_15 = New System.Windows.Forms.Label()
        Me.lab_chem_ans_14 = New System.Windows.Forms.Label()
        Me.lab_chem_name_4 = New System.Windows.Forms.Label()
        Me.lab_chem_name_3 = New System.Windows.Forms.Label()
        Me.txt_chem_1 = New System.Windows.Forms.TextBox()
        Me.lab_chem_ans_9 = New System.Windows.Forms.Label()
        Me.txt_chem_4 = New System.Windows.Forms.TextBox()
        Me.lab_chem_ans_8 = New System.Windows.Forms.Label()
        Me.txt_chem_2 = New System.Windows.Forms.TextBox()
        Me.txt_chem_3 = New System.Windows.Forms.TextBox()
        Me.lab_chem_name_1 = New System.Windows.Forms.Label()
        Me.lab_chem_name_2 = New System.Windows.Forms.Label()
        Me.grpbox_chemical = New System.Windows.Forms.GroupBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.btn_apply = New System.Windows.Forms.Button()
        Me.vptemp = New System.Windows.Forms.TextBox()
        Me.ptemp = New System.Windows.Forms.TextBox()
        Me.cname = New System.Windows.Forms.Label()
        Me.chem_lab_9 = New System.Windows.Forms.Label()
        Me.chem_lab_10 = New System.Windows.Forms.Label()
        Me.chem_lab_11 = New System.Windows.Forms.Label()
        Me.chem_lab_12 = New System.Windows.Forms.Label()
        Me.chem_lab_13 = New System.Windows.Forms.Label()
        Me.chem_lab_14 = New System.Windows.Forms.Label()
        Me.chem_lab_15 = New System.Windows.Forms.Label()
        Me.chem_lab_5 = New System.Windows.Forms.Label()
        Me.chem_lab_6 = New System.Windows.Forms.Label()
        Me.chem_lab_7 = New System.Windows.Forms.Label()
        Me.chem_lab_8 = New System.Windows.Forms.Label()
        Me.chem_lab_3 = New System.Windows.Forms.Label()
        Me.chem_lab_4 = New System.Windows.Forms.Label()
        Me.chem_lab_2 = New System.Windows.Forms.Label()
        Me.chem_lab_1 = New System.Windows.Forms.Label()
        Me.chem_lab_name = New System.Windows.Forms.Label()
        Me.chem_lab_16 = New System.Windows.Forms.Label()
        Me.richcalcdisplay = New System.Windows.Forms.RichTextBox()
        Me.ToolStripcalculator = New System.Windows.Forms.ToolStrip()
        Me.ToolStripBtncopycalc = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripBtnpastecalc = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSplitbtnops = New System.Windows.Forms.ToolStripSplitButton()
        Me.DegToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DegToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HypToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.RadToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HypToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SqrtToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SqrToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.YxToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RadToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem23 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem28 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem29 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem30 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem33 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem34 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem35 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem36 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem37 = New System.Windows.Forms.ToolStripMenuItem()
        Me.OperationsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem38 = New System.Windows.Forms.ToolStripMenuItem()
        Me.XToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AtomicMassToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AVogadrosNumberToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BoHrRadiusToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BohrMagnetonToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BoltzmannConstantToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CurieConstantToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ElectronComptonWavelengthToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EleCtronMagneticMomentToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ElementaryChargeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ELectronMassToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ElecTronToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeuteriumAtomMassToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FaradayConstantToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HEliumAtomMassToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HydrogenAtomMassToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GravitationalConstantToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GraVitationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MUronToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MoreToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MolarVolumeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NuclearMagnetonToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NeutronMassToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ProtonMassToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PeRmeabilityConstantToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RydbergConstantToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SpeedOfLightToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PermIttivityConstantToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UNiversalGasConstantToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StefanbotlzmanConstantToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.More1ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ProtonMagneticMomentToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RatiOProtonToElectronMassToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PlancKConstantToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.pan_datafiles = New System.Windows.Forms.Panel()
        Me.Lab_equs10 = New System.Windows.Forms.Label()
        Me.Lab_equs9 = New System.Windows.Forms.Label()
        Me.Lab_equs8 = New System.Windows.Forms.Label()
        Me.Lab_equs7 = New System.Windows.Forms.Label()
        Me.Lab_equs6 = New System.Windows.Forms.Label()
        Me.Lab_equs5 = New System.Windows.Forms.Label()
        Me.Lab_equs4 = New System.Windows.Forms.Label()
        Me.Lab_equs3 = New System.Windows.Forms.Label()
        Me.Lab_equs2 = New System.Windows.Forms.Label()
        Me.Lab_equs1 = New System.Windows.Forms.Label()
        Me._L7_0_ = New System.Windows.Forms.Label()
        Me._dis_x_2_ = New System.Windows.Forms.Label()
        Me._dis_x_1_ = New System.Windows.Forms.Label()
        Me._dis_x_0_ = New System.Windows.Forms.Label()
        Me._Lab_an_5_ = New System.Windows.Forms.Label()
        Me._Lab_an_4_ = New System.Windows.Forms.Label()
        Me._Lab_an_3_ = New System.Windows.Forms.Label()
        Me._Lab_an_2_ = New System.Windows.Forms.Label()
        Me._Lab_an_1_ = New System.Windows.Forms.Label()
        Me._Lab_an_0_ = New System.Windows.Forms.Label()
        Me._L7_5_ = New System.Windows.Forms.Label()
        Me._L7_1_ = New System.Windows.Forms.Label()
        Me._L7_4_ = New System.Windows.Forms.Label()
        Me._L7_3_ = New System.Windows.Forms.Label()
        Me._L7_2_ = New System.Windows.Forms.Label()
        Me.picbox_equations = New System.Windows.Forms.PictureBox()
        Me.lab_equname = New System.Windows.Forms.Label()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.dlgfile = New System.Windows.Forms.OpenFileDialog()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.rtxt_instr = New System.Windows.Forms.RichTextBox()
        Me.cmbdatalist = New System.Windows.Forms.ComboBox()
        Me.Processapps = New System.Diagnostics.Process()
        Me.Processhelp = New System.Diagnostics.Process()
        Me._Number_2 = New System.Windows.Forms.Button()
        Me._Number_3 = New System.Windows.Forms.Button()
        Me.Button29 = New System.Windows.Forms.Button()
        Me.Button30 = New System.Windows.Forms.Button()
        Me._Number_0 = New System.Windows.Forms.Button()
        Me.Decimal_Renamed = New System.Windows.Forms.Button()
        Me.calc_Operator_4 = New System.Windows.Forms.Button()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.CcpiButton = New System.Windows.Forms.Button()
        Me.Button14 = New System.Windows.Forms.Button()
        Me.Button15 = New System.Windows.Forms.Button()
        Me.Button16 = New System.Windows.Forms.Button()
        Me.btninv = New System.Windows.Forms.Button()
        Me.Button18 = New System.Windows.Forms.Button()
        Me.Button19 = New System.Windows.Forms.Button()
        Me.TanButton = New System.Windows.Forms.Button()
        Me.dalton = New System.Windows.Forms.Button()
        Me.curie_const = New System.Windows.Forms.Button()
        Me.btnratio = New System.Windows.Forms.Button()
        Me.bohrcon = New System.Windows.Forms.Button()
        Me.rybergcon = New System.Windows.Forms.Button()
        Me.volmcon = New System.Windows.Forms.Button()
        Me.boltcon = New System.Windows.Forms.Button()
        Me.pmeacon = New System.Windows.Forms.Button()
        Me.mprocon = New System.Windows.Forms.Button()
        Me.remecon = New System.Windows.Forms.Button()
        Me.facon = New System.Windows.Forms.Button()
        Me.mve = New System.Windows.Forms.Button()
        Me.gav = New System.Windows.Forms.Button()
        Me.kn = New System.Windows.Forms.Button()
        Me.rgas = New System.Windows.Forms.Button()
        Me.planke = New System.Windows.Forms.Button()
        Me.epson = New System.Windows.Forms.Button()
        Me.cme = New System.Windows.Forms.Button()
        Me.btnce = New System.Windows.Forms.Button()
        Me.cav = New System.Windows.Forms.Button()
        Me.lght = New System.Windows.Forms.Button()
        Me.Button22 = New System.Windows.Forms.Button()
        Me.Button23 = New System.Windows.Forms.Button()
        Me.grav = New System.Windows.Forms.Button()
        Me.CosButton = New System.Windows.Forms.Button()
        Me.SinButton = New System.Windows.Forms.Button()
        Me.Label108 = New System.Windows.Forms.Label()
        Me.Line2 = New System.Windows.Forms.Label()
        Me.Line1 = New System.Windows.Forms.Label()
        Me.MainToolStrip = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSplitButton1 = New System.Windows.Forms.ToolStripSplitButton()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem7 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem8 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem9 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem10 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem11 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem12 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem14 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem15 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem16 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem17 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem18 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem19 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem20 = New System.Windows.Forms.ToolStripMenuItem()
        Me.LabelEleven = New System.Windows.Forms.Label()
        Me.LabelTen = New System.Windows.Forms.Label()
        Me.LabelNine = New System.Windows.Forms.Label()
        Me.LabelEight = New System.Windows.Forms.Label()
        Me.LabelSeven = New System.Windows.Forms.Label()
        Me.LabelSix = New System.Windows.Forms.Label()
        Me.LabelFive = New System.Windows.Forms.Label()
        Me.LabelFour = New System.Windows.Forms.Label()
        Me.TextBoxSlot01 = New System.Windows.Forms.TextBox()
        Me.TextBoxSlot04 = New System.Windows.Forms.TextBox()
        Me.txt_ans_61 = New System.Windows.Forms.TextBox()
        Me.ToggleOutputButton = New System.Windows.Forms.Button()
        Me.EquationLabel18 = New System.Windows.Forms.Label()
        Me.PanelTwo = New System.Windows.Forms.Panel()
        Me.PanelOne = New System.Windows.Forms.Panel()
        Me.SetOptionsPanel = New System.Windows.Forms.Panel()
        Me.SetPanelSlot01 = New System.Windows.Forms.Panel()
        Me.PictureBoxOne = New System.Windows.Forms.PictureBox()
        Me.ButtonSlot02 = New System.Windows.Forms.Button()
        Me.ButtonSlot03 = New System.Windows.Forms.Button()
        Me.ButtonSlot04 = New System.Windows.Forms.Button()
        Me.ButtonSlot05 = New System.Windows.Forms.Button()
        Me.ButtonSlot06 = New System.Windows.Forms.Button()
        Me.ButtonOne = New System.Windows.Forms.Button()
        Me.SetButtonSlot01 = New System.Windows.Forms.Button()
        Me.SetButtonSlot02 = New System.Windows.Forms.Button()
        Me.SetButtonSlot03 = New System.Windows.Forms.Button()
        Me.SetButtonSlot04 = New System.Windows.Forms.Button()
        Me.SetButtonSlot05 = New System.Windows.Forms.Button()
        Me.SetBrowseButton = New System.Windows.Forms.Button()
        Me.SixteenthMenuItem = New System.Windows.Forms.Label()
        Me.FourteenthMenuItem = New System.Windows.Forms.Label()
        Me.LabelSlot17 = New System.Windows.Forms.Label()
        Me.EighthMenuItem = New System.Windows.Forms.Label()
        Me.LabelSlot18 = New System.Windows.Forms.Label()
        Me.FifthMenuItem = New System.Windows.Forms.Label()
        Me.TenthMenuItem = New System.Windows.Forms.Label()
        Me.LabelSlot14 = New System.Windows.Forms.Label()
        Me.LabelSlot13 = New System.Windows.Forms.Label()
        Me.LabelSlot19 = New System.Windows.Forms.Label()
        Me.NineteenthMenuItem = New System.Windows.Forms.Label()
        Me.SeventeenthMenuItem = New System.Windows.Forms.Label()
        Me.NinthMenuItem = New System.Windows.Forms.Label()
        Me.LabelSlot10 = New System.Windows.Forms.Label()
        Me.LabelSlot09 = New System.Windows.Forms.Label()
        Me.LabelSlot08 = New System.Windows.Forms.Label()
        Me.FifteenthMenuItem = New System.Windows.Forms.Label()
        Me.LabelSlot20 = New System.Windows.Forms.Label()
        Me.LabelSlot04 = New System.Windows.Forms.Label()
        Me.LabelSlot21 = New System.Windows.Forms.Label()
        Me.GetOpenButton = New System.Windows.Forms.TextBox()
        Me.FifthLabel = New System.Windows.Forms.TextBox()
        Me.GetExtractMenuItem = New System.Windows.Forms.TextBox()
        Me.LabelSlot22 = New System.Windows.Forms.TextBox()
        Me.txtReIn = New System.Windows.Forms.TextBox()
        Me.LabelSlot11 = New System.Windows.Forms.Label()
        Me.LabelSlot12 = New System.Windows.Forms.Label()
        Me.LabelSlot15 = New System.Windows.Forms.Label()
        Me.LabelSlot16 = New System.Windows.Forms.Label()
        Me.SeventhMenuItem = New System.Windows.Forms.Label()
        Me.EleventhMenuItem = New System.Windows.Forms.Label()
        Me.GetConvertMenuItem = New System.Windows.Forms.Label()
        Me.LabelSlot01 = New System.Windows.Forms.Label()
        Me.LabelSlot07 = New System.Windows.Forms.Label()
        Me.SetLabelSlot09 = New System.Windows.Forms.Label()
        Me.SetLabelSlot12 = New System.Windows.Forms.Label()
        Me.SetLabelSlot13 = New System.Windows.Forms.Label()
        Me.SetLabelSlot14 = New System.Windows.Forms.Label()
        Me.SetLabelSlot18 = New System.Windows.Forms.Label()
        Me.SetLabelSlot19 = New System.Windows.Forms.Label()
        Me.SetLabelSlot20 = New System.Windows.Forms.Label()
        Me.SetLabelSlot21 = New System.Windows.Forms.Label()
        Me.CountLabel03 = New System.Windows.Forms.Label()
        Me.CountLabel05 = New System.Windows.Forms.Label()
        Me.CountLabel10 = New System.Windows.Forms.Label()
        Me.CountLabel19 = New System.Windows.Forms.Label()
        Me.SolutionRow1PartnerLabel = New System.Windows.Forms.Label()
        Me.SolutionRow3CopyLabel = New System.Windows.Forms.Label()
        Me.SolutionRow4PartnerLabel = New System.Windows.Forms.Label()
        Me.SolutionRow5CopyLabel = New System.Windows.Forms.Label()
        Me.SolutionRow6Label = New System.Windows.Forms.Label()
        Me.EighteenthMenuItem = New System.Windows.Forms.Label()
        Me.LabelSlot06 = New System.Windows.Forms.Label()
        Me.EighthLabel = New System.Windows.Forms.Label()
        Me.GetRotateMenuItem = New System.Windows.Forms.TextBox()
        Me.t2 = New System.Windows.Forms.TextBox()
        Me.GetTimeLabel = New System.Windows.Forms.TextBox()
        Me.GetCountLabel = New System.Windows.Forms.TextBox()
        Me.t5 = New System.Windows.Forms.TextBox()
        Me.FifthSeparator = New System.Windows.Forms.TextBox()
        Me.FourthSeparator = New System.Windows.Forms.TextBox()
        Me.GetFileCountLabel = New System.Windows.Forms.TextBox()
        Me.GetReportMenuItem = New System.Windows.Forms.TextBox()
        Me.FirstSeparator = New System.Windows.Forms.TextBox()
        Me.GetDeleteMenuItem = New System.Windows.Forms.TextBox()
        Me.t12 = New System.Windows.Forms.TextBox()
        Me.t13 = New System.Windows.Forms.TextBox()
        Me.t19 = New System.Windows.Forms.TextBox()
        Me.t20 = New System.Windows.Forms.TextBox()
        Me.t23 = New System.Windows.Forms.TextBox()
        Me.GetFormatComboBox = New System.Windows.Forms.TextBox()
        Me.FormulaControl07 = New System.Windows.Forms.TextBox()
        Me.ThirdMenuItem = New System.Windows.Forms.TextBox()
        Me.FormulaControl08 = New System.Windows.Forms.TextBox()
        Me.MenuItem35 = New System.Windows.Forms.TextBox()
        Me.FormulaControl09 = New System.Windows.Forms.TextBox()
        Me.FormulaControl10 = New System.Windows.Forms.TextBox()
        Me.FormulaControl11 = New System.Windows.Forms.TextBox()
        Me.GetFirstStatusLabel = New System.Windows.Forms.Label()
        Me.LabelSlot23 = New System.Windows.Forms.Label()
        Me.LabelSlot24 = New System.Windows.Forms.Label()
        Me.LabelSlot25 = New System.Windows.Forms.Label()
        Me.LabelSlot26 = New System.Windows.Forms.Label()
        Me.LabelSlot27 = New System.Windows.Forms.Label()
        Me.LabelSlot28 = New System.Windows.Forms.Label()
        Me.LabelSlot29 = New System.Windows.Forms.Label()
        Me.LabelSlot30 = New System.Windows.Forms.Label()
        Me.LabelSlot31 = New System.Windows.Forms.Label()
        Me.LabelSlot32 = New System.Windows.Forms.Label()
        Me.LabelSlot33 = New System.Windows.Forms.Label()
        Me.LabelSlot34 = New System.Windows.Forms.Label()
        Me.LabelSlot35 = New System.Windows.Forms.Label()
        Me.TextBoxSlot05 = New System.Windows.Forms.TextBox()
        Me.TextBoxSlot06 = New System.Windows.Forms.TextBox()
        Me.MediaTreeView = New System.Windows.Forms.TreeView()
        Me.SetRipProgressBar = New System.Windows.Forms.ProgressBar()
        Me.SetSecondRadioOption = New System.Windows.Forms.RadioButton()
        Me.SetThirdRadioOption = New System.Windows.Forms.RadioButton()
        Me.SetFirstStatusLabel = New System.Windows.Forms.Label()
        Me.NinthLabel = New System.Windows.Forms.Label()
        Me.SetPositionTrackBar = New System.Windows.Forms.TrackBar()
        Me.SetToolStripPauseButton = New System.Windows.Forms.ToolStripButton()
        Me.SetToolStripNextButton = New System.Windows.Forms.ToolStripButton()
        Me.PrincipalToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.SetExportButton = New System.Windows.Forms.ToolStripButton()
        Me.SetSaveButton = New System.Windows.Forms.ToolStripButton()
        Me.SetPrintButton = New System.Windows.Forms.ToolStripButton()
        Me.pdf = New System.Windows.Forms.ToolStripButton()
        Me.btnPrint = New System.Windows.Forms.ToolStripButton()
        Me.btn_media_vision = New System.Windows.Forms.ToolStripButton()
        Me.btn_cmd_getall = New System.Windows.Forms.ToolStripButton()
        Me.btn_cmd_data = New System.Windows.Forms.ToolStripButton()
        Me.btn_cmd_sequences = New System.Windows.Forms.ToolStripButton()
        Me.ToolsDropDownButton = New System.Windows.Forms.ToolStripDropDownButton()
        Me.SetDeleteMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SetSwitchMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SetReportMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SetRenameMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SetMoveMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NavigationTree = New System.Windows.Forms.TreeView()
        Me.TreeView5 = New System.Windows.Forms.TreeView()
        Me.ResultListView = New System.Windows.Forms.ListView()
        Me.TabMainpage = New System.Windows.Forms.TabPage()
        Me.Tech_Agency = New System.Windows.Forms.TabPage()
        Me.e_agency = New System.Windows.Forms.TabPage()
        Me.ex_layout = New System.Windows.Forms.TabPage()
        Me.chk_POIs_1 = New System.Windows.Forms.CheckBox()
        Me.chk_POIs_2 = New System.Windows.Forms.CheckBox()
        Me.chk_POIs_3 = New System.Windows.Forms.CheckBox()
        Me.chk_POIs_4 = New System.Windows.Forms.CheckBox()
        Me.chk_POIs_5 = New System.Windows.Forms.CheckBox()
        Me.chk_POIs_6 = New System.Windows.Forms.CheckBox()
        Me.chk_POIs_7 = New System.Windows.Forms.CheckBox()
        Me.chk_POIs_8 = New System.Windows.Forms.CheckBox()
        Me.chk_POIs_9 = New System.Windows.Forms.CheckBox()
        Me.chk_POIs_10 = New System.Windows.Forms.CheckBox()
        Me.SuspendLayout()
        ' Each control is named after its field, except where the code finds it by another name:
        ' the chemistry designer's page is named by the key the drawing code uses, and the formula inputs
        ' are start_point_num_1 to _10 to HandleDigitInput, in the order of the solve-for flags.
        Me.btnChem3.Name = "btnChem3"
        Me.btnChem2.Name = "btnChem2"
        Me.labChemAns10.Name = "labChemAns10"
        Me.btnChem1.Name = "btnChem1"
        Me.lbc3b.Name = "lbc3b"
        Me.labChemAns20.Name = "labChemAns20"
        Me.labChemAns19.Name = "labChemAns19"
        Me.lbc2b.Name = "lbc2b"
        Me.labChemAns18.Name = "labChemAns18"
        Me.labChemAns16.Name = "labChemAns16"
        Me.lbc1.Name = "lbc1"
        Me.labChemAns15.Name = "labChemAns15"
        Me.labChemAns14.Name = "labChemAns14"
        Me.labChemName4.Name = "labChemName4"
        Me.labChemName3.Name = "labChemName3"
        Me.txtChem1.Name = "txtChem1"
        Me.labChemAns9.Name = "labChemAns9"
        Me.txtChem4.Name = "txtChem4"
        Me.labChemAns8.Name = "labChemAns8"
        Me.txtChem2.Name = "txtChem2"
        Me.txtChem3.Name = "txtChem3"
        Me.labChemName1.Name = "labChemName1"
        Me.labChemName2.Name = "labChemName2"
        Me.grpboxChemical.Name = "grpboxChemical"
        Me.Label9.Name = "Label9"
        Me.Label8.Name = "Label8"
        Me.btnApply.Name = "btnApply"
        Me.Label7.Name = "Label7"
        Me.Label23.Name = "Label23"
        Me.Label24.Name = "Label24"
        Me.Label25.Name = "Label25"
        Me.Label26.Name = "Label26"
        Me.Label27.Name = "Label27"
        Me.Label28.Name = "Label28"
        Me.Label29.Name = "Label29"
        Me.Label30.Name = "Label30"
        Me.Label31.Name = "Label31"
        Me.Label32.Name = "Label32"
        Me.Label33.Name = "Label33"
        Me.Label34.Name = "Label34"
        Me.Label35.Name = "Label35"
        Me.Label36.Name = "Label36"
        Me.Label37.Name = "Label37"
        Me.chemLab9.Name = "chemLab9"
        Me.chemLab10.Name = "chemLab10"
        Me.chemLab11.Name = "chemLab11"
        Me.chemLab12.Name = "chemLab12"
        Me.chemLab13.Name = "chemLab13"
        Me.chemLab14.Name = "chemLab14"
        Me.chemLab15.Name = "chemLab15"
        Me.chemLab5.Name = "chemLab5"
        Me.chemLab6.Name = "chemLab6"
        Me.chemLab7.Name = "chemLab7"
        Me.chemLab8.Name = "chemLab8"
        Me.chemLab3.Name = "chemLab3"
        Me.chemLab4.Name = "chemLab4"
        Me.chemLab2.Name = "chemLab2"
        Me.chemLab1.Name = "chemLab1"
        Me.chemLabName.Name = "chemLabName"
        Me.Combox_dataload.Name = "Combox_dataload"
        Me.chemLab16.Name = "chemLab16"
        Me.lb_rev_rslt.Name = "lb_rev_rslt"
        Me.lb_reverse.Name = "lb_reverse"
        Me.InverseLabel.Name = "InverseLabel"
        Me.HyperbolicLabel.Name = "HyperbolicLabel"
        Me.shlight.Name = "shlight"
        Me.RadianLabel.Name = "RadianLabel"
        Me.DegreeLabel.Name = "DegreeLabel"
        Me.lmem.Name = "lmem"
        Me._Number_7.Name = "_Number_7"
        Me._Number_8.Name = "_Number_8"
        Me._Number_9.Name = "_Number_9"
        Me.Button26.Name = "Button26"
        Me.CancelEntry.Name = "CancelEntry"
        Me._Number_4.Name = "_Number_4"
        Me._Number_5.Name = "_Number_5"
        Me._Number_6.Name = "_Number_6"
        Me.Button27.Name = "Button27"
        Me.Button28.Name = "Button28"
        Me._Number_1.Name = "_Number_1"
        Me.EquationLabel1.Name = "EquationLabel1"
        Me.EquationLabel2.Name = "EquationLabel2"
        Me.EquationLabel3.Name = "EquationLabel3"
        Me.EquationLabel4.Name = "EquationLabel4"
        Me.EquationLabel5.Name = "EquationLabel5"
        Me.EquationLabel6.Name = "EquationLabel6"
        Me.EquationLabel7.Name = "EquationLabel7"
        Me.EquationLabel8.Name = "EquationLabel8"
        Me.EquationLabel9.Name = "EquationLabel9"
        Me.EquationLabel10.Name = "EquationLabel10"
        Me.EquationLabel11.Name = "EquationLabel11"
        Me.EquationLabel12.Name = "EquationLabel12"
        Me.EquationLabel13.Name = "EquationLabel13"
        Me.EquationLabel14.Name = "EquationLabel14"
        Me.EquationLabel15.Name = "EquationLabel15"
        Me.EquationLabel16.Name = "EquationLabel16"
        Me.EquationLabel17.Name = "EquationLabel17"
        Me.LogoPictureBox.Name = "LogoPictureBox"
        Me.EquationInput1.Name = "start_point_num_2"
        Me.EquationInput2.Name = "start_point_num_3"
        Me.EquationInput3.Name = "start_point_num_4"
        Me.EquationInput4.Name = "start_point_num_5"
        Me.EquationInput5.Name = "start_point_num_6"
        Me.EquationInput6.Name = "start_point_num_7"
        Me.EquationInput7.Name = "start_point_num_8"
        Me.EquationInput8.Name = "start_point_num_9"
        Me.EquationInput9.Name = "start_point_num_10"
        Me.CalculateButton.Name = "CalculateButton"
        Me.panel_equations.Name = "panel_equations"
        Me.EquationInput10.Name = "start_point_num_1"
        Me.EquationComboBox.Name = "EquationComboBox"
        Me.ResultRichTextBox.Name = "ResultRichTextBox"
        Me.ResultComboBox.Name = "ResultComboBox"
        Me._stream_info_1.Name = "_stream_info_1"
        Me._stream_info_5.Name = "_stream_info_5"
        Me._stream_info_0.Name = "_stream_info_0"
        Me._stream_info_4.Name = "_stream_info_4"
        Me._stream_info_2.Name = "_stream_info_2"
        Me._stream_info_3.Name = "_stream_info_3"
        Me.per_sub_2_str1.Name = "per_sub_2_str1"
        Me.fstreams.Name = "fstreams"
        Me.pchange.Name = "pchange"
        Me.Text4.Name = "Text4"
        Me.ncomp.Name = "ncomp"
        Me._Text5_5.Name = "_Text5_5"
        Me._Text5_6.Name = "_Text5_6"
        Me._Text5_7.Name = "_Text5_7"
        Me.AxWindowsMediaPlayer1.Name = "AxWindowsMediaPlayer1"
        Me.tabRip.Name = "tabRip"
        Me.toolStripRip.Name = "toolStripRip"
        Me.toolStripLabelLbDrive.Name = "toolStripLabelLbDrive"
        Me.toolStripCmdCdrom.Name = "toolStripCmdCdrom"
        Me.toolStripBtnGetFiles.Name = "toolStripBtnGetFiles"
        Me.toolStripBtnSelectAllFiles.Name = "toolStripBtnSelectAllFiles"
        Me.toolStripBtnClearAllSelected.Name = "toolStripBtnClearAllSelected"
        Me.toolStripBtnInvertSelection.Name = "toolStripBtnInvertSelection"
        Me.toolStripBtnRipFiles.Name = "toolStripBtnRipFiles"
        Me.toolStripSeparator14.Name = "toolStripSeparator14"
        Me.toolStripBtnStopRipping.Name = "toolStripBtnStopRipping"
        Me.lbStatusRip.Name = "lbStatusRip"
        Me.lbOverallProg.Name = "lbOverallProg"
        Me.txtRipProgress.Name = "txtRipProgress"
        Me.chkVbr.Name = "chkVbr"
        Me.tbQuality.Name = "tbQuality"
        Me.tbBitrate.Name = "tbBitrate"
        Me.gpbxEncoder.Name = "gpbxEncoder"
        Me.radOptMed.Name = "radOptMed"
        Me.radOptWav.Name = "radOptWav"
        Me.radOptLame.Name = "radOptLame"
        Me.treeDrives.Name = "treeDrives"
        Me.txtQuality.Name = "txtQuality"
        Me.cmdQualityRate.Name = "cmdQualityRate"
        Me.label40.Name = "label40"
        Me.cmdBitrate.Name = "cmdBitrate"
        Me.label41.Name = "label41"
        Me.label50.Name = "label50"
        Me.label100.Name = "label100"
        Me.cmdMusFormat.Name = "cmdMusFormat"
        Me.cmdCodec.Name = "cmdCodec"
        Me.cmdEncoder.Name = "cmdEncoder"
        Me.button10.Name = "button10"
        Me.label101.Name = "label101"
        Me.button11.Name = "button11"
        Me.pbTrackRip.Name = "pbTrackRip"
        Me.lbRip1.Name = "lbRip1"
        Me.lbPro1.Name = "lbPro1"
        Me.lbRip011.Name = "lbRip011"
        Me.progRiping.Name = "progRiping"
        Me.btnSelFolder.Name = "btnSelFolder"
        Me.txtSaveLocation.Name = "txtSaveLocation"
        Me.labRipLocation.Name = "labRipLocation"
        Me.vwRipTracksList.Name = "vwRipTracksList"
        Me.vwRipTracksList.CheckBoxes = True
        Me.tabBurn.Name = "tabBurn"
        Me.lbFileSize.Name = "lbFileSize"
        Me.label102.Name = "label102"
        Me.label103.Name = "label103"
        Me.label104.Name = "label104"
        Me.progressBarFilesPercentage.Name = "progressBarFilesPercentage"
        Me.lstvwBurn.Name = "lstvwBurn"
        Me.lstvwBurn.CheckBoxes = True
        Me.treeView1.Name = "treeView1"
        Me.tabmain.Name = "tabmain"
        Me.Tabunits.Name = ResourceStrings.GetString(634654484)
        Me.Tabequations.Name = "Tabequations"
        Me.panHeat.Name = "panHeat"
        Me.Frame8.Name = "Frame8"
        Me.f_text.Name = "f_text"
        Me.tops_text.Name = "tops_text"
        Me.Command5.Name = "Command5"
        Me.R_flux.Name = "R_flux"
        Me.bots_text.Name = "bots_text"
        Me.Rel_vol.Name = "Rel_vol"
        Me.rel_strip.Name = "rel_strip"
        Me.Line40.Name = "Line40"
        Me.Line39.Name = "Line39"
        Me.Line38.Name = "Line38"
        Me.Line37.Name = "Line37"
        Me.Line36.Name = "Line36"
        Me.Line35.Name = "Line35"
        Me.Line34.Name = "Line34"
        Me.Line33.Name = "Line33"
        Me.Line32.Name = "Line32"
        Me.Line31.Name = "Line31"
        Me.Line30.Name = "Line30"
        Me.Line29.Name = "Line29"
        Me.Line28.Name = "Line28"
        Me.Line27.Name = "Line27"
        Me.Label60.Name = "Label60"
        Me.Label61.Name = "Label61"
        Me.Label62.Name = "Label62"
        Me.Label63.Name = "Label63"
        Me._Label8_2.Name = "_Label8_2"
        Me.Label64.Name = "Label64"
        Me.Label65.Name = "Label65"
        Me.Rect_num.Name = "Rect_num"
        Me.strip_num.Name = "strip_num"
        Me.txtsmoker.Name = "txtsmoker"
        Me._Label8_1.Name = "_Label8_1"
        Me.Label67.Name = "Label67"
        Me.Frame9.Name = "Frame9"
        Me.Label42.Name = "Label42"
        Me.Frame10.Name = "Frame10"
        Me.Option1.Name = "Option1"
        Me.Option2.Name = "Option2"
        Me.Option3.Name = "Option3"
        Me.Option4.Name = "Option4"
        Me.amol.Name = "amol"
        Me.ch1.Name = "ch1"
        Me.bmol.Name = "bmol"
        Me.ch2.Name = "ch2"
        Me.cmol.Name = "cmol"
        Me.ch3.Name = "ch3"
        Me.dmol.Name = "dmol"
        Me.ch4.Name = "ch4"
        Me.ch1m.Name = "ch1m"
        Me.ch1mw.Name = "ch1mw"
        Me.ch2m.Name = "ch2m"
        Me.ch2mw.Name = "ch2mw"
        Me.ch3m.Name = "ch3m"
        Me.ch3mw.Name = "ch3mw"
        Me.ch4m.Name = "ch4m"
        Me.ch4mw.Name = "ch4mw"
        Me.acon.Name = "acon"
        Me.bcon.Name = "bcon"
        Me.ccon.Name = "ccon"
        Me.mmswap.Name = "mmswap"
        Me.vch1.Name = "vch1"
        Me.vch2.Name = "vch2"
        Me.vch3.Name = "vch3"
        Me.calch.Name = "calch"
        Me._Label9_5.Name = "_Label9_5"
        Me._Label9_1.Name = "_Label9_1"
        Me._Label9_2.Name = "_Label9_2"
        Me._Label9_3.Name = "_Label9_3"
        Me._Label2_4.Name = "_Label2_4"
        Me._Label3_4.Name = "_Label3_4"
        Me._Label2_1.Name = "_Label2_1"
        Me._Label3_1.Name = "_Label3_1"
        Me._Label2_2.Name = "_Label2_2"
        Me._Label3_2.Name = "_Label3_2"
        Me._Label2_3.Name = "_Label2_3"
        Me._Label3_3.Name = "_Label3_3"
        Me._Line1_2.Name = "_Line1_2"
        Me.Line44.Name = "Line44"
        Me.Line43.Name = "Line43"
        Me.Label68.Name = "Label68"
        Me.Label69.Name = "Label69"
        Me._Label7_5.Name = "_Label7_5"
        Me.lbFilesBurnPercentage.Name = "lbFilesBurnPercentage"
        Me.treeBurn.Name = "treeBurn"
        Me.lbTotalSpace.Name = "lbTotalSpace"
        Me.lbFreeSpace.Name = "lbFreeSpace"
        Me.grpCdTypeBurn.Name = "grpCdTypeBurn"
        Me.radAudio.Name = "radAudio"
        Me.radData.Name = "radData"
        Me.lbCdromName.Name = "lbCdromName"
        Me.txtCdVolume.Name = "txtCdVolume"
        Me.lbSpaceRqd.Name = "lbSpaceRqd"
        Me.lbSizeBlank.Name = "lbSizeBlank"
        Me.lbDriveTime.Name = "lbDriveTime"
        Me.progBurnBar.Name = "progBurnBar"
        Me.toolStripBurn.Name = "toolStripBurn"
        Me.toolStripLabelLbDrive2.Name = "toolStripLabelLbDrive2"
        Me.toolStripCmdBurnCd.Name = "toolStripCmdBurnCd"
        Me.btnEjectCd.Name = "btnEjectCd"
        Me.toolStripBtnFileExplorer.Name = "toolStripBtnFileExplorer"
        Me.toolStripBtnSelectAllFilesBurn.Name = "toolStripBtnSelectAllFilesBurn"
        Me.toolStripBtnRemoveFiles.Name = "toolStripBtnRemoveFiles"
        Me.toolStripBtnClearFileList.Name = "toolStripBtnClearFileList"
        Me.lbFileSizes.Name = "lbFileSizes"
        Me.toolStripBtnChkFileSize.Name = "toolStripBtnChkFileSize"
        Me.toolStripBtnBurnSelectedBurn.Name = "toolStripBtnBurnSelectedBurn"
        Me.toolStripSeparator18.Name = "toolStripSeparator18"
        Me.toolStripBtnStopBurn.Name = "toolStripBtnStopBurn"
        Me.toolStripSeparator15.Name = "toolStripSeparator15"
        Me.toolStripSeparator19.Name = "toolStripSeparator19"
        Me.toolStripSeparator20.Name = "toolStripSeparator20"
        Me.toolStripSeparator21.Name = "toolStripSeparator21"
        Me.btnEraseCd.Name = "btnEraseCd"
        Me.lbStatusBurn.Name = "lbStatusBurn"
        Me.toolStripBtnRefresh.Name = "toolStripBtnRefresh"
        Me.mnuDiskFolder.Name = "mnuDiskFolder"
        Me.windowsExploreMenuItem.Name = "windowsExploreMenuItem"
        Me.addFilesToPlayMenuItem.Name = "addFilesToPlayMenuItem"
        Me.refreshViewMenuItem.Name = "refreshViewMenuItem"
        Me.toolStripSeparator8.Name = "toolStripSeparator8"
        Me.toolStripAddItem.Name = "toolStripAddItem"
        Me.addSubItemMenuItem.Name = "addSubItemMenuItem"
        Me.toolStripSeparator9.Name = "toolStripSeparator9"
        Me.toolStripRemoveItem.Name = "toolStripRemoveItem"
        Me.toolStripSeparator16.Name = "toolStripSeparator16"
        Me.switchMenuItem.Name = "switchMenuItem"
        Me.launchInWebrowserMenuItem.Name = "launchInWebrowserMenuItem"
        Me.webBrowserContMenu.Name = "webBrowserContMenu"
        Me.openInNewTabMenuItem.Name = "openInNewTabMenuItem"
        Me.webContextMenuItem.Name = "webContextMenuItem"
        Me.printMenuItem.Name = "printMenuItem"
        Me.printPreviewMenuItem.Name = "printPreviewMenuItem"
        Me.mnuPrintDialog.Name = "mnuPrintDialog"
        Me.saveAsMenuItem.Name = "saveAsMenuItem"
        Me.copyMenuItem.Name = "copyMenuItem"
        Me.mnuCopyWeb.Name = "mnuCopyWeb"
        Me.mnuPasteWeb.Name = "mnuPasteWeb"
        Me.mnuCutWeb.Name = "mnuCutWeb"
        Me.mnuPageCache.Name = "mnuPageCache"
        Me.mnuUseCachePage.Name = "mnuUseCachePage"
        Me.mnuRegainPageAgain.Name = "mnuRegainPageAgain"
        Me.mnuRegainIfExpired.Name = "mnuRegainIfExpired"
        Me.next_comp.Name = "next_comp"
        Me.prod_comp.Name = "prod_comp"
        Me.h_change.Name = "h_change"
        Me.en_okay.Name = "en_okay"
        Me.Command1.Name = "Command1"
        Me.Temp_change.Name = "Temp_change"
        Me.pstreams.Name = "pstreams"
        Me.en_print.Name = "en_print"
        Me.Command2.Name = "Command2"
        Me.com_name.Name = "com_name"
        Me.Label20.Name = "Label20"
        Me._Label2_0.Name = "_Label2_0"
        Me._Label3_0.Name = "_Label3_0"
        Me.Label21.Name = "Label21"
        Me.Label22.Name = "Label22"
        Me.Label38.Name = "Label38"
        Me._Label7_0.Name = "_Label7_0"
        Me._Label8_0.Name = "_Label8_0"
        Me.nstream.Name = "nstream"
        Me._Label10_1.Name = "_Label10_1"
        Me.Label39.Name = "Label39"
        Me.Label43.Name = "Label43"
        Me.n_num_lab.Name = "n_num_lab"
        Me.PictureBox4.Name = "PictureBox4"
        Me.audioToolsMenuItem.Name = "audioToolsMenuItem"
        Me.cmdmlists.Name = "cmdmlists"
        Me.helpMenuItem.Name = "helpMenuItem"
        Me.helpFilesMenuItem.Name = "helpFilesMenuItem"
        Me.aboutMenuItem.Name = "aboutMenuItem"
        Me.webPageMenuItem.Name = "webPageMenuItem"
        Me.lbSurCityStatMenuItem.Name = "lbSurCityStatMenuItem"
        Me.grdData.Name = "grdData"
        Me.colItemName.Name = ResourceStrings.GetString(634675257)
        Me.colItemName.Items.AddRange(New Object() {"valve", "ejector", "control", "selectc", "schedule"})
        Me.colItemNumber.Name = ResourceStrings.GetString(634675229)
        Me.colItemInput.Name = ResourceStrings.GetString(634675440)
        Me.colItemInput1.Name = ResourceStrings.GetString(634675403)
        Me.colItemOutput.Name = ResourceStrings.GetString(634675372)
        Me.colItemOutput2.Name = ResourceStrings.GetString(634675332)
        Me.colVesselVolume.Name = ResourceStrings.GetString(634676053)
        Me.colVesselPerOverfill.Name = ResourceStrings.GetString(634676210)
        Me.colTxtManualValue.Name = ResourceStrings.GetString(634675754)
        Me.colManual.Name = ResourceStrings.GetString(634676181)
        Me.colOpenPercent.Name = ResourceStrings.GetString(634676124)
        Me.colTime.Name = ResourceStrings.GetString(634675881)
        Me.colTimeTxt.Name = ResourceStrings.GetString(634675838)
        Me.colTxtTimeOpenPer.Name = ResourceStrings.GetString(634676007)
        Me.colTankCheck.Name = ResourceStrings.GetString(634675929)
        Me.colTankNumber.Name = ResourceStrings.GetString(634675727)
        Me.colVessFlowOutPercent.Name = ResourceStrings.GetString(634676137)
        Me.colCrtlValve.Name = ResourceStrings.GetString(634678619)
        Me.colCrtlValveNo.Name = ResourceStrings.GetString(634675843)
        Me.colProport.Name = ResourceStrings.GetString(634678585)
        Me.colHLevel.Name = ResourceStrings.GetString(634678553)
        Me.colLLevel.Name = ResourceStrings.GetString(634678780)
        Me.colHighPercentage.Name = ResourceStrings.GetString(634678722)
        Me.colOutHighPercent.Name = ResourceStrings.GetString(634678680)
        Me.colLowPercentage.Name = ResourceStrings.GetString(634678376)
        Me.colOutLowPercent.Name = ResourceStrings.GetString(634675795)
        Me.colFlowIn.Name = ResourceStrings.GetString(634678339)
        Me.colFlowIn1.Name = ResourceStrings.GetString(634678307)
        Me.colFlowOut.Name = ResourceStrings.GetString(634678275)
        Me.colFlowOut1.Name = ResourceStrings.GetString(634678497)
        Me.colTotVolume.Name = ResourceStrings.GetString(634771861)
        Me.colPerVolume.Name = "colPerVolume"
        Me.toolStrip1.Name = "toolStrip1"
        Me.toolStripButton1SaveDesign.Name = "toolStripButton1SaveDesign"
        Me.toolStripButton2OpenDesign.Name = "toolStripButton2OpenDesign"
        Me.toolStripButton1NewDesign.Name = "toolStripButton1NewDesign"
        Me.btnStartGo.Name = "btnStartGo"
        Me.toolStripButton1Stop.Name = "toolStripButton1Stop"
        Me.btnSettingsGo.Name = "btnSettingsGo"
        Me.toolStripDropDownButton1.Name = "toolStripDropDownButton1"
        Me.lineMenuItem.Name = "lineMenuItem"
        Me.squareMenuItem.Name = "squareMenuItem"
        Me.circleMenuItem.Name = "circleMenuItem"
        Me.colorMenuItem.Name = "colorMenuItem"
        Me.textMenuItem.Name = "textMenuItem"
        Me.deleteMenuItemProsim.Name = "deleteMenuItemProsim"
        Me.selectToolMenuItem.Name = "selectToolMenuItem"
        Me.toolStripLabel1.Name = "toolStripLabel1"
        Me.toolStripTextBox1ProcessTime.Name = "toolStripTextBox1ProcessTime"
        ' Mono sizes the box by its text box's preferred width (0 when empty); the minimum holds a number.
        Me.toolStripTextBox1ProcessTime.TextBox.MinimumSize = New System.Drawing.Size(60, 0)
        Me.toolStripButton1Print.Name = "toolStripButton1Print"
        Me.toolStripButton1PrintPreview.Name = "toolStripButton1PrintPreview"
        Me.toolStripButton2ClearEverything.Name = "toolStripButton2ClearEverything"
        Me.toolStripMenuItem21.Name = "toolStripMenuItem21"
        Me.toolStrip2.Name = "toolStrip2"
        Me.toolStripButton2ChemNew.Name = "toolStripButton2ChemNew"
        Me.toolStripButton3ChemOpen.Name = "toolStripButton3ChemOpen"
        Me.toolStripSplitButton2.Name = "toolStripSplitButton2"
        Me.deleteMenuItems1.Name = "deleteMenuItems1"
        Me.clearScreenMenuItems1.Name = "clearScreenMenuItems1"
        Me.selectToolMenuItem1.Name = "selectToolMenuItem1"
        Me.toolStripSplitButton3ChemInsert.Name = "toolStripSplitButton3ChemInsert"
        Me.structuresMenuItem.Name = "structuresMenuItem"
        Me.toolStripAvLoop.Name = "toolStripAvLoop"
        Me.labTrackInfo.Name = "labTrackInfo"
        Me.HotspotLabel01.Name = "HotspotLabel01"
        Me.HotspotLabel02.Name = "HotspotLabel02"
        Me.HotspotLabel03.Name = "HotspotLabel03"
        Me.HotspotLabel04.Name = "HotspotLabel04"
        Me.HotspotLabel05.Name = "HotspotLabel05"
        Me.HotspotLabel06.Name = "HotspotLabel06"
        Me.HotspotLabel07.Name = "HotspotLabel07"
        Me.HotspotLabel08.Name = "HotspotLabel08"
        Me.HotspotLabel09.Name = "HotspotLabel09"
        Me.HotspotLabel10.Name = "HotspotLabel10"
        Me.HotspotLabel11.Name = "HotspotLabel11"
        Me.HotspotLabel12.Name = "HotspotLabel12"
        Me.HotspotLabel13.Name = "HotspotLabel13"
        Me.HotspotLabel14.Name = "HotspotLabel14"
        Me.HotspotLabel15.Name = "HotspotLabel15"
        Me.HotspotLabel16.Name = "HotspotLabel16"
        Me.HotspotLabel17.Name = "HotspotLabel17"
        Me.HotspotLabel18.Name = "HotspotLabel18"
        Me.HotspotLabel19.Name = "HotspotLabel19"
        Me.HotspotLabel20.Name = "HotspotLabel20"
        Me.HotspotLabel21.Name = "HotspotLabel21"
        Me.HotspotLabel22.Name = "HotspotLabel22"
        Me.HotspotLabel23.Name = "HotspotLabel23"
        Me.HotspotLabel24.Name = "HotspotLabel24"
        Me.HotspotLabel25.Name = "HotspotLabel25"
        Me.HotspotLabel26.Name = "HotspotLabel26"
        Me.HotspotLabel27.Name = "HotspotLabel27"
        Me.HotspotLabel28.Name = "HotspotLabel28"
        Me.HotspotLabel29.Name = "HotspotLabel29"
        Me.HotspotLabel30.Name = "HotspotLabel30"
        Me.HotspotLabel31.Name = "HotspotLabel31"
        Me.HotspotLabel32.Name = "HotspotLabel32"
        Me.HotspotLabel33.Name = "HotspotLabel33"
        Me.HotspotLabel34.Name = "HotspotLabel34"
        Me.EditLabel.Name = "EditLabel"
        Me.HotspotLabel36.Name = "HotspotLabel36"
        Me.HotspotLabel37.Name = "HotspotLabel37"
        Me.HotspotLabel38.Name = "HotspotLabel38"
        Me.HotspotLabel39.Name = "HotspotLabel39"
        Me.HotspotLabel40.Name = "HotspotLabel40"
        Me.HotspotLabel41.Name = "HotspotLabel41"
        Me.HotspotLabel42.Name = "HotspotLabel42"
        Me.HotspotLabel43.Name = "HotspotLabel43"
        Me.HotspotLabel44.Name = "HotspotLabel44"
        Me.HotspotLabel45.Name = "HotspotLabel45"
        Me.HotspotLabel46.Name = "HotspotLabel46"
        Me.HotspotLabel47.Name = "HotspotLabel47"
        Me.HotspotLabel48.Name = "HotspotLabel48"
        Me.HotspotLabel49.Name = "HotspotLabel49"
        Me.viewSourceMenuItem.Name = "viewSourceMenuItem"
        Me.refreshMenuItem.Name = "refreshMenuItem"
        Me.forwardMenuItem.Name = "forwardMenuItem"
        Me.backMenuItem.Name = "backMenuItem"
        Me.playSelectedMenuItem.Name = "playSelectedMenuItem"
        Me.fromPlayMenuItem.Name = "fromPlayMenuItem"
        Me.fromMusicListMenuItem.Name = "fromMusicListMenuItem"
        Me.yesClearMenuItem.Name = "yesClearMenuItem"
        Me.moveToBurnViewMenuItem.Name = "moveToBurnViewMenuItem"
        Me.filesizeMenuItem.Name = "filesizeMenuItem"
        Me.mnumediaplayer.Name = "mnumediaplayer"
        Me.playMenuItem1.Name = "playMenuItem1"
        Me.stopMenuItem.Name = "stopMenuItem"
        Me.zoomMenuItem.Name = "zoomMenuItem"
        Me.addCurrentWebPageMenuItem.Name = "addCurrentWebPageMenuItem"
        Me.createNewMainEntryMenuItem.Name = "createNewMainEntryMenuItem"
        Me.addSubNodeMenuItem.Name = "addSubNodeMenuItem"
        Me.Label.Name = "Label"
        Me.WordLabel.Name = "WordLabel"
        Me.SubBlockLabel.Name = "SubBlockLabel"
        Me.PsiLabel.Name = "PsiLabel"
        Me.UuoLabel.Name = "UuoLabel"
        Me.lbuus.Name = "lbuus"
        Me.LvLabel.Name = "LvLabel"
        Me.UupLabel.Name = "UupLabel"
        Me.FlLabel.Name = "FlLabel"
        Me.UutLabel.Name = "UutLabel"
        Me.Label111.Name = "Label111"
        Me.Frame2_truss.Name = "Frame2_truss"
        Me._distr_5.Name = "_distr_5"
        Me.txt_x6.Name = "txt_x6"
        Me.txt_a6.Name = "txt_a6"
        Me.txt_f6.Name = "txt_f6"
        Me.YTextBox.Name = "YTextBox"
        Me.YdTextBox.Name = "YdTextBox"
        Me.TcalButton.Name = "TcalButton"
        Me._distr_4.Name = "_distr_4"
        Me._distr_3.Name = "_distr_3"
        Me.txt_x5.Name = "txt_x5"
        Me.txt_a5.Name = "txt_a5"
        Me.txt_f5.Name = "txt_f5"
        Me.txt_x4.Name = "txt_x4"
        Me.txt_a4.Name = "txt_a4"
        Me.txt_f4.Name = "txt_f4"
        Me.txt_x3.Name = "txt_x3"
        Me.txt_a3.Name = "txt_a3"
        Me.txt_f3.Name = "txt_f3"
        Me.txt_x2.Name = "txt_x2"
        Me.txt_a2.Name = "txt_a2"
        Me.txt_f2.Name = "txt_f2"
        Me.txt_x1.Name = "txt_x1"
        Me.txt_a1.Name = "txt_a1"
        Me.txt_f1.Name = "txt_f1"
        Me._dis_x_5.Name = "_dis_x_5"
        Me._dis_x_4.Name = "_dis_x_4"
        Me._dis_x_3.Name = "_dis_x_3"
        Me.Label12.Name = "Label12"
        Me.Label13.Name = "Label13"
        Me.Label14.Name = "Label14"
        Me.Label15.Name = "Label15"
        Me.Label17.Name = "Label17"
        Me.Label18.Name = "Label18"
        Me.Label19.Name = "Label19"
        Me.MenuItem1.Name = "MenuItem1"
        Me.MenuItem2.Name = "MenuItem2"
        Me.MenuItem3.Name = "MenuItem3"
        Me.MenuItem4.Name = "MenuItem4"
        Me.MenuItem5.Name = "MenuItem5"
        Me.MenuItem6.Name = "MenuItem6"
        Me.MenuItem7.Name = "MenuItem7"
        Me.MenuItem8.Name = "MenuItem8"
        Me.MenuItem9.Name = "MenuItem9"
        Me.MenuItem10.Name = "MenuItem10"
        Me.MenuItem11.Name = "MenuItem11"
        Me.MenuItem12.Name = "MenuItem12"
        Me.MenuItem13.Name = "MenuItem13"
        Me.MenuItem14.Name = "MenuItem14"
        Me.MenuItem15.Name = "MenuItem15"
        Me.MenuItem16.Name = "MenuItem16"
        Me.deleteMenuItem.Name = "deleteMenuItem"
        Me.exitMenuItem.Name = "exitMenuItem"
        Me.quitProgramMenuItem.Name = "quitProgramMenuItem"
        Me.helpMenuItem1.Name = "helpMenuItem1"
        Me.settingsMenuItem.Name = "settingsMenuItem"
        Me.aboutMenuItem1.Name = "aboutMenuItem1"
        Me.lab_solution1.Name = "lab_solution1"
        Me.lab_ans_11.Name = "lab_ans_11"
        Me.lbtitleresults.Name = "lbtitleresults"
        Me.symbolsUsedMenuItem.Name = "symbolsUsedMenuItem"
        Me.fileExplorerMenuItem.Name = "fileExplorerMenuItem"
        Me.resultLabel.Name = "resultLabel"
        Me.Splitprosim.Name = "Splitprosim"
        Me.MenuItemOne.Name = "MenuItemOne"
        Me.MenuItemTwo2.Name = "MenuItemTwo2"
        Me.MenuItemThree2.Name = "MenuItemThree2"
        Me.MenuItemFour2.Name = "MenuItemFour2"
        Me.MenuItemFive.Name = "MenuItemFive"
        Me.MenuItemSix.Name = "MenuItemSix"
        Me.MenuItemSeven.Name = "MenuItemSeven"
        Me.MenuItemEight.Name = "MenuItemEight"
        Me.MenuItemNine.Name = "MenuItemNine"
        Me.MenuItemTen.Name = "MenuItemTen"
        Me.MenuItemEleven.Name = "MenuItemEleven"
        Me.MenuItemTwelve2.Name = "MenuItemTwelve2"
        Me.MenuItemThirteen.Name = "MenuItemThirteen"
        Me.MenuItemFourteen.Name = "MenuItemFourteen"
        Me.MenuItemFifteen.Name = "MenuItemFifteen"
        Me.MenuItemSixteen.Name = "MenuItemSixteen"
        Me.MenuItemSeventeen.Name = "MenuItemSeventeen"
        Me.MenuItemEighteen2.Name = "MenuItemEighteen2"
        Me.MenuItemNineteen.Name = "MenuItemNineteen"
        Me.ConvertPanel.Name = "ConvertPanel"
        Me.btncancel.Name = "btncancel"
        Me.btnrefresh_unitc.Name = "btnrefresh_unitc"
        Me.btnrefresh_unitg.Name = "btnrefresh_unitg"
        Me.lab_unitgroup.Name = "lab_unitgroup"
        Me.lab_unitsconvert.Name = "lab_unitsconvert"
        Me.lab_entconvert.Name = "lab_entconvert"
        Me.labunitconvert.Name = "labunitconvert"
        Me.btn_calcresults.Name = "btn_calcresults"
        Me.lab_valueconvert.Name = "lab_valueconvert"
        Me.btndelete1.Name = "btndelete1"
        Me.btndelete.Name = "btndelete"
        Me.lab_resultsln.Name = "lab_resultsln"
        Me.lab_resulttxt.Name = "lab_resulttxt"
        Me.txtconvert.Name = "txtconvert"
        Me.lab_disuntconv.Name = "lab_disuntconv"
        Me.cmb_unitslist1.Name = "cmb_unitslist1"
        Me.cmd_unitsgroupadd.Name = "cmd_unitsgroupadd"
        Me.lab_title.Name = "lab_title"
        Me.txt_unitvalue.Name = "txt_unitvalue"
        Me.UnitsComboBox.Name = "UnitsComboBox"
        Me.btnbackuppath.Name = "btnbackuppath"
        Me.btnimportexport.Name = "btnimportexport"
        Me.UnitsGroupBox.Name = "UnitsGroupBox"
        Me.InfoLabel01.Name = "InfoLabel01"
        Me.InfoLabel02.Name = "InfoLabel02"
        Me.InfoLabel03.Name = "InfoLabel03"
        Me.InfoLabel04.Name = "InfoLabel04"
        Me.InfoLabel05.Name = "InfoLabel05"
        Me.Label11.Name = "Label11"
        Me.InfoLabel06.Name = "InfoLabel06"
        Me.ResultTextBox.Name = "ResultTextBox"
        Me.InfoLabel07.Name = "InfoLabel07"
        Me.InfoLabel08.Name = "InfoLabel08"
        Me.InfoLabel09.Name = "InfoLabel09"
        Me.InfoLabel10.Name = "InfoLabel10"
        Me.InfoLabel11.Name = "InfoLabel11"
        Me.InfoLabel12.Name = "InfoLabel12"
        Me.InfoLabel13.Name = "InfoLabel13"
        Me.InfoLabel14.Name = "InfoLabel14"
        Me.InfoLabel15.Name = "InfoLabel15"
        Me.InfoLabel16.Name = "InfoLabel16"
        Me.InfoLabel17.Name = "InfoLabel17"
        Me.InfoLabel18.Name = "InfoLabel18"
        Me.InfoLabel19.Name = "InfoLabel19"
        Me.InfoLabel20.Name = "InfoLabel20"
        Me.InfoLabel21.Name = "InfoLabel21"
        Me.InfoLabel22.Name = "InfoLabel22"
        Me.InfoLabel23.Name = "InfoLabel23"
        Me.InfoLabel24.Name = "InfoLabel24"
        Me.InfoLabel25.Name = "InfoLabel25"
        Me.InfoLabel26.Name = "InfoLabel26"
        Me.InfoLabel27.Name = "InfoLabel27"
        Me.InfoLabel28.Name = "InfoLabel28"
        Me.InfoLabel29.Name = "InfoLabel29"
        Me.FirstHoverMenuItem.Name = "FirstHoverMenuItem"
        Me.SecondHoverMenuItem.Name = "SecondHoverMenuItem"
        Me.ThirdHoverMenuItem.Name = "ThirdHoverMenuItem"
        Me.FirstClickMenuItem.Name = "FirstClickMenuItem"
        Me.DrawMenuItem.Name = "DrawMenuItem"
        Me.TabPgraphs.Name = "TabPgraphs"
        Me.txttyping.Name = "txttyping"
        Me.MainStatusStrip.Name = "MainStatusStrip"
        Me.StatusLabelTwo.Name = "StatusLabelTwo"
        Me.StatusLabelThree.Name = "StatusLabelThree"
        Me.StatusLabelFour.Name = "StatusLabelFour"
        Me.StatusLabelFive.Name = "StatusLabelFive"
        Me.StatusLabelSix.Name = "StatusLabelSix"
        Me.ClickMenuItemB.Name = "ClickMenuItemB"
        Me.ClickMenuItemC.Name = "ClickMenuItemC"
        Me.MenuItemD.Name = "MenuItemD"
        Me.MenuItemE.Name = "MenuItemE"
        Me.ClickMenuItemD.Name = "ClickMenuItemD"
        Me.DashDotMenuItem.Name = "DashDotMenuItem"
        Me.ClickMenuItemF.Name = "ClickMenuItemF"
        Me.ClickMenuItemG.Name = "ClickMenuItemG"
        Me.ClickMenuItemH.Name = "ClickMenuItemH"
        Me.MenuItemF.Name = "MenuItemF"
        Me.ClickMenuItemI.Name = "ClickMenuItemI"
        Me.ClickMenuItemJ.Name = "ClickMenuItemJ"
        Me.ClickMenuItemK.Name = "ClickMenuItemK"
        Me.MenuItemG.Name = "MenuItemG"
        Me.RoundAnchorENMenuItem.Name = "RoundAnchorENMenuItem"
        Me.ClickMenuItemM.Name = "ClickMenuItemM"
        Me.ClickMenuItemN.Name = "ClickMenuItemN"
        Me.MenuItemH.Name = "MenuItemH"
        Me.TextChangedComboBox.Name = "TextChangedComboBox"
        Me.HoverMenuItemD.Name = "HoverMenuItemD"
        Me.GraphChart.Name = "GraphChart"
        Me.ClickMenuItemP.Name = "ClickMenuItemP"
        Me.ClickMenuItemQ.Name = "ClickMenuItemQ"
        Me.ClickMenuItemR.Name = "ClickMenuItemR"
        Me.ClickMenuItemS.Name = "ClickMenuItemS"
        Me.ClickMenuItemT.Name = "ClickMenuItemT"
        Me.txchemtyping.Name = "txchemtyping"
        Me.MenuItemI.Name = "MenuItemI"
        Me.MenuItemJ.Name = "MenuItemJ"
        Me.ClickMenuItemU.Name = "ClickMenuItemU"
        Me.MenuItem01.Name = "MenuItem01"
        Me.MenuItem02.Name = "MenuItem02"
        Me.MenuItem03.Name = "MenuItem03"
        Me.MenuItem04.Name = "MenuItem04"
        Me.MenuItem05.Name = "MenuItem05"
        Me.MenuItem06.Name = "MenuItem06"
        Me.MenuItem07.Name = "MenuItem07"
        Me.MenuItem08.Name = "MenuItem08"
        Me.MenuItem092.Name = "MenuItem092"
        Me.MenuItem113.Name = "MenuItem113"
        Me.MenuItem123.Name = "MenuItem123"
        Me.ComboBoxSelection.Name = "ComboBoxSelection"
        Me.MenuItem143.Name = "MenuItem143"
        Me.PrintButton2.Name = "PrintButton2"
        Me.PrintPreviewButton3.Name = "PrintPreviewButton3"
        Me.SeparatorItem.Name = "SeparatorItem"
        Me.SaveButton.Name = "SaveButton"
        Me.ToolButton01.Name = "ToolButton01"
        Me.ToolButton02.Name = "ToolButton02"
        Me.TabPageContent.Name = "TabPageContent"
        Me.MouseLabel01.Name = "MouseLabel01"
        Me.MouseLabel02.Name = "MouseLabel02"
        Me.MouseLabel03.Name = "MouseLabel03"
        Me.Label66.Name = "Label66"
        Me.Label75.Name = "Label75"
        Me.Label76.Name = "Label76"
        Me.Label82.Name = "Label82"
        Me.Label83.Name = "Label83"
        Me.Label84.Name = "Label84"
        Me.Line15.Name = "Line15"
        Me.Label85.Name = "Label85"
        Me.Label87.Name = "Label87"
        Me.Label88.Name = "Label88"
        Me.Label89.Name = "Label89"
        Me.Label90.Name = "Label90"
        Me.Label91.Name = "Label91"
        Me.Label92.Name = "Label92"
        Me.Label93.Name = "Label93"
        Me.Line13.Name = "Line13"
        Me.Line12.Name = "Line12"
        Me.Line11.Name = "Line11"
        Me.Line10.Name = "Line10"
        Me.Line9.Name = "Line9"
        Me.Line8.Name = "Line8"
        Me.Line7.Name = "Line7"
        Me.Line6.Name = "Line6"
        Me.Line5.Name = "Line5"
        Me.Line4.Name = "Line4"
        Me.Line3.Name = "Line3"
        Me.Label94.Name = "Label94"
        Me.Label95.Name = "Label95"
        Me._Label121_13.Name = "_Label121_13"
        Me._Label121_12.Name = "_Label121_12"
        Me._Label121_11.Name = "_Label121_11"
        Me._Label121_10.Name = "_Label121_10"
        Me._Label121_9.Name = "_Label121_9"
        Me._Label121_8.Name = "_Label121_8"
        Me._Label121_7.Name = "_Label121_7"
        Me._Label121_6.Name = "_Label121_6"
        Me._Label121_5.Name = "_Label121_5"
        Me._Label121_4.Name = "_Label121_4"
        Me._Label121_3.Name = "_Label121_3"
        Me._Label121_2.Name = "_Label121_2"
        Me._Label121_1.Name = "_Label121_1"
        Me.Label129.Name = "Label129"
        Me.Label128.Name = "Label128"
        Me.Label127.Name = "Label127"
        Me.Label126.Name = "Label126"
        Me.Label125.Name = "Label125"
        Me.Label124.Name = "Label124"
        Me.Label123.Name = "Label123"
        Me.Label122.Name = "Label122"
        Me._Label121_0.Name = "_Label121_0"
        Me.MouseLabel04.Name = "MouseLabel04"
        Me.MouseLabel05.Name = "MouseLabel05"
        Me.MouseLabel06.Name = "MouseLabel06"
        Me.MouseLabel07.Name = "MouseLabel07"
        Me.MouseLabel08.Name = "MouseLabel08"
        Me.MouseLabel09.Name = "MouseLabel09"
        Me.MouseLabel10.Name = "MouseLabel10"
        Me.EndMenuItem.Name = "EndMenuItem"
        Me.toolStripMenuItem13.Name = "toolStripMenuItem13"
        Me.toolStripMenuItem40.Name = "toolStripMenuItem40"
        Me.xMenuItem.Name = "xMenuItem"
        Me.toolStripMenuItem41.Name = "toolStripMenuItem41"
        Me.toolStripMenuItem42.Name = "toolStripMenuItem42"
        Me.toolStripSplitBtnCnts.Name = "toolStripSplitBtnCnts"
        Me.atomicMassMenuItem.Name = "atomicMassMenuItem"
        Me.avogadrosNumberMenuItem.Name = "avogadrosNumberMenuItem"
        Me.bohrRadiusMenuItem.Name = "bohrRadiusMenuItem"
        Me.bohrMagnetonMenuItem.Name = "bohrMagnetonMenuItem"
        Me.boltzmannConstantMenuItem.Name = "boltzmannConstantMenuItem"
        Me.curieConstantMenuItem.Name = "curieConstantMenuItem"
        Me.electronComptonWavelengthMenuItem.Name = "electronComptonWavelengthMenuItem"
        Me.electronMagneticMomentMenuItem.Name = "electronMagneticMomentMenuItem"
        Me.elementaryChargeMenuItem.Name = "elementaryChargeMenuItem"
        Me.electronMassMenuItem.Name = "electronMassMenuItem"
        Me.electronMenuItem.Name = "electronMenuItem"
        Me.MenuItemTwentySix.Name = "MenuItemTwentySix"
        Me.faradayConstantMenuItem.Name = "faradayConstantMenuItem"
        Me.heliumAtomMassMenuItem.Name = "heliumAtomMassMenuItem"
        Me.hydrogenAtomMassMenuItem.Name = "hydrogenAtomMassMenuItem"
        Me.gravitationalConstantMenuItem.Name = "gravitationalConstantMenuItem"
        Me.gravitationMenuItem.Name = "gravitationMenuItem"
        Me.muonMenuItem.Name = "muonMenuItem"
        Me.moreMenuItem.Name = "moreMenuItem"
        Me.molarVolumeMenuItem.Name = "molarVolumeMenuItem"
        Me.nuclearMagnetonMenuItem.Name = "nuclearMagnetonMenuItem"
        Me.MenuItemTwentySeven.Name = "MenuItemTwentySeven"
        Me.protonMassMenuItem.Name = "protonMassMenuItem"
        Me.permeabilityConstantMenuItem.Name = "permeabilityConstantMenuItem"
        Me.rydbergConstantMenuItem.Name = "rydbergConstantMenuItem"
        Me.speedOfLightMenuItem.Name = "speedOfLightMenuItem"
        Me.permittivityConstantMenuItem.Name = "permittivityConstantMenuItem"
        Me.universalGasConstantMenuItem.Name = "universalGasConstantMenuItem"
        Me.stefanBoltzmannConstantMenuItem.Name = "stefanBoltzmannConstantMenuItem"
        Me.more1MenuItem.Name = "more1MenuItem"
        Me.protonMagneticMomentMenuItem.Name = "protonMagneticMomentMenuItem"
        Me.ratioProtonToElectronMassMenuItem.Name = "ratioProtonToElectronMassMenuItem"
        Me.planckConstantMenuItem.Name = "planckConstantMenuItem"
        Me.impan.Name = "impan"
        Me.pb1.Name = "pb1"
        Me.panDataFiles.Name = "panDataFiles"
        Me.splitContainer6.Name = "splitContainer6"
        Me.grpDataGrid.Name = "grpDataGrid"
        Me.label97.Name = "label97"
        Me.label86.Name = "label86"
        Me.btnDataGrid.Name = "btnDataGrid"
        Me.numColumns.Name = "numColumns"
        Me.lbFileDescription.Name = "lbFileDescription"
        Me.dataGridViewData.Name = "dataGridViewData"
        Me.column2.Name = "column2"
        Me.panel1.Name = "panel1"
        Me.panel2.Name = "panel2"
        Me.btnrestore.Name = "btnrestore"
        Me.labEqus10.Name = "labEqus10"
        Me.labEqus9.Name = "labEqus9"
        Me.labEqus8.Name = "labEqus8"
        Me.labEqus7.Name = "labEqus7"
        Me.labEqus6.Name = "labEqus6"
        Me.labEqus5.Name = "labEqus5"
        Me.labEqus4.Name = "labEqus4"
        Me.labEqus3.Name = "labEqus3"
        Me.lab8.Name = "lab8"
        Me.lab7.Name = "lab7"
        Me.lab6.Name = "lab6"
        Me.lab5.Name = "lab5"
        Me.lab4.Name = "lab4"
        Me.lab3.Name = "lab3"
        Me.lab2.Name = "lab2"
        Me.lab1.Name = "lab1"
        Me.btnApply1.Name = "btnApply1"
        Me.tboxSd.Name = "tboxSd"
        Me.tboxId.Name = "tboxId"
        Me.tbox24.Name = "tbox24"
        Me.tbox23.Name = "tbox23"
        Me.tbox22.Name = "tbox22"
        Me.tbox21.Name = "tbox21"
        Me.tbox20.Name = "tbox20"
        Me.tbox19.Name = "tbox19"
        Me.tbox18.Name = "tbox18"
        Me.tbox17.Name = "tbox17"
        Me.tbox16.Name = "tbox16"
        Me.tbox15.Name = "tbox15"
        Me.tbox14.Name = "tbox14"
        Me.tbox13.Name = "tbox13"
        Me.tbox12.Name = "tbox12"
        Me.tbox11.Name = "tbox11"
        Me.tbox10.Name = "tbox10"
        Me.tbox9.Name = "tbox9"
        Me.tbox8.Name = "tbox8"
        Me.tbox7.Name = "tbox7"
        Me.tbox6.Name = "tbox6"
        Me.tbox5.Name = "tbox5"
        Me.tbox4.Name = "tbox4"
        Me.tbox3.Name = "tbox3"
        Me.tbox2.Name = "tbox2"
        Me.tbox1.Name = "tbox1"
        Me.panel1Grpbx2.Name = "panel1Grpbx2"
        Me.btnChem8.Name = "btnChem8"
        Me.labChemAns6.Name = "labChemAns6"
        Me.Label106.Name = "Label106"
        Me.labChemAns5.Name = "labChemAns5"
        Me.lbInstru1.Name = "lbInstru1"
        Me.labChemAns4.Name = "labChemAns4"
        Me.labChemAns13.Name = "labChemAns13"
        Me.labChemAns7.Name = "labChemAns7"
        Me.labChemAns3.Name = "labChemAns3"
        Me.labChemAns21.Name = "labChemAns21"
        Me.labChemAns2.Name = "labChemAns2"
        Me.labChemAns17.Name = "labChemAns17"
        Me.labChemAns1.Name = "labChemAns1"
        Me.btnChem7.Name = "btnChem7"
        Me.btnChem6.Name = "btnChem6"
        Me.labChemAns12.Name = "labChemAns12"
        Me.btnChem5.Name = "btnChem5"
        Me.lbc4b.Name = "lbc4b"
        Me.btnChem4.Name = "btnChem4"
        Me.labChemAns11.Name = "labChemAns11"
        Me._Label8_7.Name = "_Label8_7"
        Me._Label10_0.Name = "_Label10_0"
        Me._Label7_1.Name = "_Label7_1"
        Me._Label8_6.Name = "_Label8_6"
        Me._Label7_2.Name = "_Label7_2"
        Me._Label8_5.Name = "_Label8_5"
        Me._Label7_3.Name = "_Label7_3"
        Me._Label8_3.Name = "_Label8_3"
        Me._Label7_4.Name = "_Label7_4"
        Me._Label8_4.Name = "_Label8_4"
        Me._Label9_4.Name = "_Label9_4"
        Me.Label70.Name = "Label70"
        Me.Label71.Name = "Label71"
        Me.Label72.Name = "Label72"
        Me.Label73.Name = "Label73"
        Me.Line42.Name = "Line42"
        Me.Line41.Name = "Line41"
        Me.Label74.Name = "Label74"
        Me._Line1_1.Name = "_Line1_1"
        Me.Frame2.Name = "Frame2"
        Me.Label81.Name = "Label81"
        Me.Label80.Name = "Label80"
        Me.Label79.Name = "Label79"
        Me.unitf.Name = "unitf"
        Me.weights.Name = "weights"
        Me.volume.Name = "volume"
        Me.massv.Name = "massv"
        Me.massmol.Name = "massmol"
        Me.Frammol.Name = "Frammol"
        Me.compn.Name = "compn"
        Me.mol_okay.Name = "mol_okay"
        Me.Command4.Name = "Command4"
        Me.ptable.Name = "ptable"
        Me.mol_clear.Name = "mol_clear"
        Me.comp_name.Name = "comp_name"
        Me._data_1_0.Name = "_data_1_0"
        Me._data_1_1.Name = "_data_1_1"
        Me._data_1_2.Name = "_data_1_2"
        Me._data_1_3.Name = "_data_1_3"
        Me._data_1_4.Name = "_data_1_4"
        Me.mol_print.Name = "mol_print"
        Me.mol_save.Name = "mol_save"
        Me.Label44.Name = "Label44"
        Me.Label45.Name = "Label45"
        Me._data_label_0.Name = "_data_label_0"
        Me._data_label_1.Name = "_data_label_1"
        Me._data_label_2.Name = "_data_label_2"
        Me._data_label_3.Name = "_data_label_3"
        Me.Label46.Name = "Label46"
        Me.Frame3.Name = "Frame3"
        Me.ActionButton.Name = "ActionButton"
        Me.cdilution.Name = "cdilution"
        Me.redilutionf.Name = "redilutionf"
        Me.Frame7.Name = "Frame7"
        Me.dresults.Name = "dresults"
        Me.massoutf.Name = "massoutf"
        Me.Frame6.Name = "Frame6"
        Me.Frame5.Name = "Frame5"
        Me.Frame4.Name = "Frame4"
        Me.per_sub2_str2.Name = "per_sub2_str2"
        Me.per_sub2_str3.Name = "per_sub2_str3"
        Me.Check1.Name = "Check1"
        Me.Label47.Name = "Label47"
        Me.Label48.Name = "Label48"
        Me.Label49.Name = "Label49"
        Me.Label51.Name = "Label51"
        Me.Label52.Name = "Label52"
        Me.Label53.Name = "Label53"
        Me.Label54.Name = "Label54"
        Me.Label55.Name = "Label55"
        Me.Label56.Name = "Label56"
        Me.Label57.Name = "Label57"
        Me.Label58.Name = "Label58"
        Me.Frame1.Name = "Frame1"
        Me._Text5_1.Name = "_Text5_1"
        Me._Text5_2.Name = "_Text5_2"
        Me._Text5_3.Name = "_Text5_3"
        Me._Text5_4.Name = "_Text5_4"
        Me._Text5_8.Name = "_Text5_8"
        Me._Text5_9.Name = "_Text5_9"
        Me._Text5_10.Name = "_Text5_10"
        Me._Text5_11.Name = "_Text5_11"
        Me.H.Name = "H"
        Me.Nd.Name = "Nd"
        Me.ac.Name = "ac"
        Me.am.Name = "am"
        Me.ar.Name = "ar"
        Me.at.Name = "at"
        Me.bi.Name = "bi"
        Me.bk.Name = "bk"
        Me.br.Name = "br"
        Me.ce.Name = "ce"
        Me.cf.Name = "cf"
        Me.cl.Name = "cl"
        Me.cm.Name = "cm"
        Me.dy.Name = "dy"
        Me.er.Name = "er"
        Me.es1.Name = "es1"
        Me.eu.Name = "eu"
        Me.f.Name = "f"
        Me.fm.Name = "fm"
        Me.gd.Name = "gd"
        Me.ge.Name = "ge"
        Me.he.Name = "he"
        Me.ho.Name = "ho"
        Me.kr.Name = "kr"
        Me.l.Name = "l"
        Me.la.Name = "la"
        Me.li.Name = "li"
        Me.lr.Name = "lr"
        Me.lu.Name = "lu"
        Me.md.Name = "md"
        Me.n.Name = "n"
        Me.ne.Name = "ne"
        Me.no.Name = "no"
        Me.np.Name = "np"
        Me.o.Name = "o"
        Me.p.Name = "p"
        Me.pa.Name = "pa"
        Me.pb.Name = "pb"
        Me.pm.Name = "pm"
        Me.po.Name = "po"
        Me.pr.Name = "pr"
        Me.pu.Name = "pu"
        Me.rn.Name = "rn"
        Me.se.Name = "se"
        Me.sm.Name = "sm"
        Me.sn.Name = "sn"
        Me.tI.Name = "tI"
        Me.tb.Name = "tb"
        Me.te.Name = "te"
        Me.th.Name = "th"
        Me.tm.Name = "tm"
        Me.u.Name = "u"
        Me.unn.Name = "unn"
        Me.uub.Name = "uub"
        Me.uun.Name = "uun"
        Me.xe.Name = "xe"
        Me.yb.Name = "yb"
        Me.ComboBox1.Name = "ComboBox1"
        Me.pan_heat.Name = "pan_heat"
        Me.Button1.Name = "Button1"
        Me.StreamGrid.Name = "StreamGrid"
        Me.DataGridHeat.Name = "DataGridHeat"
        Me.cis.Name = "cis"
        Me.PBHBal1.Name = "PBHBal1"
        Me.pbStreams.Name = "pbStreams"
        Me.Column14.Name = "Column14"
        Me.Column15.Name = "Column15"
        Me.Column16.Name = "Column16"
        Me.Column17.Name = "Column17"
        Me.Column18.Name = "Column18"
        Me.Column19.Name = "Column19"
        Me.Column20.Name = "Column20"
        Me.Column21.Name = "Column21"
        Me.Column22.Name = "Column22"
        Me.Column0.Name = "Column0"
        Me.Column4.Name = "Column4"
        Me.Column5.Name = "Column5"
        Me.Column3.Name = "Column3"
        Me.Column6.Name = "Column6"
        Me.Column7.Name = "Column7"
        Me.Column8.Name = "Column8"
        Me.Column9.Name = "Column9"
        Me.Column10.Name = "Column10"
        Me.Column11.Name = "Column11"
        Me.Column12.Name = "Column12"
        Me.Column13.Name = "Column13"
        Me.SplitContainermain.Name = "SplitContainermain"
        Me.SplitContainertreeviewinstru.Name = "SplitContainertreeviewinstru"
        Me.tabmediaweb.Name = "TabPage33"
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.AudioToolsToolStripMenuItem.Name = "AudioToolsToolStripMenuItem"
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpFilesToolStripMenuItem.Name = "HelpFilesToolStripMenuItem"
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.webmenugoforward.Name = "webmenugoforward"
        Me.tstxt.Name = "tstxt"
        ' A tool strip text box takes its box's preferred width, 0 under Mono: the minimum gives an address room.
        Me.tstxt.TextBox.MinimumSize = New System.Drawing.Size(200, 0)
        Me.menuwebgo.Name = "menuwebgo"
        Me.menuwebrefresh.Name = "menuwebrefresh"
        Me.ToolStripMenuhome.Name = "ToolStripMenuhome"
        Me.menuwebstop.Name = "menuwebstop"
        Me.WebPageToolStripMenuItem.Name = "WebPageToolStripMenuItem"
        Me.LbsurcitystatToolStripMenuItem.Name = "LbsurcitystatToolStripMenuItem"
        Me.mnuencrptstatus.Name = "mnuencrptstatus"
        Me.TabControl1.Name = "TabControl1"
        Me.tabmedia.Name = "tabmedia"
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer2.Name = "SplitContainer2"
        Me.SplitContainer4.Name = "SplitContainer4"
        Me.mnuaudiovideoopts.Name = "mnuaudiovideoopts"
        Me.ToolStripbtnopen.Name = "ToolStripbtnopen"
        Me.ToolStripbtnexplorer.Name = "ToolStripbtnexplorer"
        Me.ToolStripBtnswitch.Name = "ToolStripBtnswitch"
        Me.ToolStripBtnimportcdrom.Name = "ToolStripBtnimportcdrom"
        Me.ToolStripmnusettings.Name = "ToolStripmnusettings"
        Me.ToolStripBtnadditem.Name = "ToolStripBtnadditem"
        Me.ToolStripBtnrefreshview.Name = "ToolStripBtnrefreshview"
        Me.ToolStripBtnremoveitem.Name = "ToolStripBtnremoveitem"
        Me.ToolStripBtnAddtoPlayNow.Name = "ToolStripBtnAddtoPlayNow"
        Me.ToolStripbtnclearmusiclist.Name = "ToolStripbtnclearmusiclist"
        Me.ToolStripbtnsearchdrives.Name = "ToolStripbtnsearchdrives"
        Me.ToolStripBtnmusiclistmenu.Name = "ToolStripBtnmusiclistmenu"
        Me.treenetwork.Name = "treenetwork"
        Me.MusicListView.Name = "MusicListView"
        Me.MusicListView.View = System.Windows.Forms.View.Details
        Me.WebBrowser2.Name = "myWebBrowser"
        Me.panvidcontrols.Name = "panvidcontrols"
        Me.toolstripav.Name = "toolstripav"
        Me.ToolStripavstop.Name = "ToolStripavstop"
        Me.ToolStripavplay.Name = "ToolStripavplay"
        Me.ToolStripPB1.Name = "ToolStripPB1"
        Me.ToolStripavrr.Name = "ToolStripavrr"
        Me.ToolStripavr.Name = "ToolStripavr"
        Me.ToolStripavf.Name = "ToolStripavf"
        Me.ToolStripavff.Name = "ToolStripavff"
        Me.ToolStripavrandom.Name = "ToolStripavrandom"
        Me.ToolStripavcplay.Name = "ToolStripavcplay"
        Me.ToolStriparwind.Name = "ToolStriparwind"
        Me.ToolStripavmute.Name = "ToolStripavmute"
        Me.ToolStripavopts.Name = "ToolStripavopts"
        Me.ToolStripPBvolume.Name = "ToolStripPBvolume"
        Me.ToolStripstatuslb.Name = "ToolStripstatuslb"
        Me.labtracktotaltime.Name = "labtracktotaltime"
        Me.balupdown.Name = "balupdown"
        Me.labtimeprogress.Name = "labtimeprogress"
        Me.labtrack.Name = "labtrack"
        Me.Lbbalance.Name = "Lbbalance"
        Me.ToolStripBtnclearlistfiles.Name = "ToolStripBtnclearlistfiles"
        Me.ToolStriplbDrive.Name = "ToolStriplbDrive"
        Me.ToolStripBtnselectallfilestburn.Name = "ToolStripBtnselectallfilestburn"
        Me.WindowsExploreToolStripMenuItem.Name = "WindowsExploreToolStripMenuItem"
        Me.AddFilesToPlayToolStripMenuItem.Name = "AddFilesToPlayToolStripMenuItem"
        Me.RefreshViewToolStripMenuItem.Name = "RefreshViewToolStripMenuItem"
        Me.AddSubItemToolStripMenuItem.Name = "AddSubItemToolStripMenuItem"
        Me.ToolStripMenuItemswwebmedia.Name = "ToolStripMenuItemswwebmedia"
        Me.LaunchInWebrowserToolStripMenuItem.Name = "LaunchInWebrowserToolStripMenuItem"
        Me.OpenInNewTabToolStripMenuItem.Name = "OpenInNewTabToolStripMenuItem"
        Me.AddToFavsToolStripMenuItem.Name = "AddToFavsToolStripMenuItem"
        Me.PrintToolStripMenuItem.Name = "PrintToolStripMenuItem"
        Me.PrintPreviewToolStripMenuItem.Name = "PrintPreviewToolStripMenuItem"
        Me.SaveAsToolStripMenuItem.Name = "SaveAsToolStripMenuItem"
        Me.CopyToolStripMenuItem.Name = "CopyToolStripMenuItem"
        Me.ViewSourceToolStripMenuItem.Name = "ViewSourceToolStripMenuItem"
        Me.RefreshToolStripMenuItem.Name = "RefreshToolStripMenuItem"
        Me.ForwardToolStripMenuItem.Name = "ForwardToolStripMenuItem"
        Me.BackToolStripMenuItem.Name = "BackToolStripMenuItem"
        Me.mnuplaylistview.Name = "mnuplaylistview"
        Me.PlaySelectedToolStripMenuItem.Name = "PlaySelectedToolStripMenuItem"
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.FromPlayToolStripMenuItem.Name = "FromPlayToolStripMenuItem"
        Me.FromMusicListToolStripMenuItem.Name = "FromMusicListToolStripMenuItem"
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ClearStripMenuItem10.Name = "ClearStripMenuItem10"
        Me.YesClearToolStripMenuItem.Name = "YesClearToolStripMenuItem"
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.statsStripMenuItem11.Name = "statsStripMenuItem11"
        Me.ContextMenuStripburn.Name = "ContextMenuStripburn"
        Me.MoveToBurnViewToolStripMenuItem.Name = "MoveToBurnViewToolStripMenuItem"
        Me.FilesizeToolStripMenuItem.Name = "FilesizeToolStripMenuItem"
        Me.PlayToolStripMenuItem1.Name = "PlayToolStripMenuItem1"
        Me.StopToolStripMenuItem.Name = "StopToolStripMenuItem"
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.pcontrolsStripMenuItem7.Name = "pcontrolsStripMenuItem7"
        Me.nextStripMenuItem7.Name = "nextStripMenuItem7"
        Me.prevStripMenuItem7.Name = "prevStripMenuItem7"
        Me.cplayStripMenuItem7.Name = "cplayStripMenuItem7"
        Me.rwindStripMenuItem7.Name = "rwindStripMenuItem7"
        Me.randStripMenuItem7.Name = "randStripMenuItem7"
        Me.frevStripMenuItem7.Name = "frevStripMenuItem7"
        Me.forwStripMenuItem7.Name = "forwStripMenuItem7"
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ZoomToolStripMenuItem.Name = "ZoomToolStripMenuItem"
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator17.Name = "ToolStripSeparator17"
        Me.ToolStripMnuItemswitchwebmedia.Name = "ToolStripMnuItemswitchwebmedia"
        Me.webcontmenu.Name = "webcontmenu"
        Me.ToolStripMenuItemopenctab.Name = "ToolStripMenuItemopenctab"
        Me.ToolStripMenuItemOpenNewtab.Name = "ToolStripMenuItemOpenNewtab"
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.AddCurrentWebPageToolStripMenuItem.Name = "AddCurrentWebPageToolStripMenuItem"
        Me.CreateNewMainEntryToolStripMenuItem.Name = "CreateNewMainEntryToolStripMenuItem"
        Me.AddSubNodeToolStripMenuItem.Name = "AddSubNodeToolStripMenuItem"
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripMenuItemiefavs.Name = "ToolStripMenuItemiefavs"
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        Me.ToolStripMenuItemWritetoiefavs.Name = "ToolStripMenuItemWritetoiefavs"
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.DeleteToolStripMenuItem.Name = "DeleteToolStripMenuItem"
        Me.TabWebPage.Name = ResourceStrings.GetString(634677074)
        Me.SplitContainer5.Name = "SplitContainer5"
        Me.Treewebview.Name = "Treewebview"
        Me.PreviewBrowser.Name = "PreviewBrowser"
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.QuitProgramToolStripMenuItem.Name = "QuitProgramToolStripMenuItem"
        Me.HelpToolStripMenuItem1.Name = "HelpToolStripMenuItem1"
        Me.SettingsToolStripMenuItem.Name = "SettingsToolStripMenuItem"
        Me.AboutToolStripMenuItem1.Name = "AboutToolStripMenuItem1"
        Me.ContMStripmusiclist.Name = "ContMStripmusiclist"
        Me.ToolStripMenuItem22.Name = "ToolStripMenuItem22"
        Me.ToolStripSeparator22.Name = "ToolStripSeparator22"
        Me.ToolStripMenuItem24.Name = "ToolStripMenuItem24"
        Me.ToolStripMenuItem25.Name = "ToolStripMenuItem25"
        Me.ToolStripMenuItem26.Name = "ToolStripMenuItem26"
        Me.ToolStripMenuItem27.Name = "ToolStripMenuItem27"
        Me.ToolStripSeparator23.Name = "ToolStripSeparator23"
        Me.ToolStripSeparator24.Name = "ToolStripSeparator24"
        Me.ToolStripMenuItem31.Name = "ToolStripMenuItem31"
        Me.ToolStripMenuItem32.Name = "ToolStripMenuItem32"
        Me.ToolStripSeparator25.Name = "ToolStripSeparator25"
        Me.SplitContainer7.Name = "SplitContainer7"
        Me.lab_ans_prs_71.Name = "lab_ans_prs_71"
        Me.lab_ans_prs_81.Name = "lab_ans_prs_81"
        Me.lab_ans_21.Name = "lab_ans_21"
        Me.lab_ans_prs_101.Name = "lab_ans_prs_101"
        Me.lab_ans_prs_91.Name = "lab_ans_prs_91"
        Me.lab_ans_41.Name = "lab_ans_41"
        Me.lab_ans_31.Name = "lab_ans_31"
        Me.lab_ans_prs_121.Name = "lab_ans_prs_121"
        Me.lab_ans_prs_111.Name = "lab_ans_prs_111"
        Me.lab_ans_61.Name = "lab_ans_61"
        Me.lab_ans_51.Name = "lab_ans_51"
        Me.lab_ans_prs_131.Name = "lab_ans_prs_131"
        Me.lab_ans_71.Name = "lab_ans_71"
        Me.SymbolsUsedToolStripMenuItem.Name = "SymbolsUsedToolStripMenuItem"
        Me.SplitContainer9.Name = "SplitContainer9"
        Me.FileExplorerToolStripMenuItem.Name = "FileExplorerToolStripMenuItem"
        Me.lbdiscspacewarning.Name = "lbdiscspacewarning"
        Me.SplitContainer11.Name = "SplitContainer11"
        Me.tabprosim.Name = "tabprosim"
        Me.tabchemdesigner.Name = ResourceStrings.GetString(634680979)
        Me.colitemoutput1.Name = "colitemoutput1"
        Me.collevel.Name = "collevel"
        Me.collowlevel.Name = "collowlevel"
        Me.LineToolStripMenuItem.Name = "LineToolStripMenuItem"
        Me.SquareToolStripMenuItem.Name = "SquareToolStripMenuItem"
        Me.CircleToolStripMenuItem.Name = "CircleToolStripMenuItem"
        Me.ColorToolStripMenuItem.Name = "ColorToolStripMenuItem"
        Me.TextToolStripMenuItem.Name = "TextToolStripMenuItem"
        Me.DeleteToolStripMenuItemprosim.Name = "DeleteToolStripMenuItemprosim"
        Me.SelectToolToolStripMenuItem.Name = "SelectToolToolStripMenuItem"
        Me.DeleteToolStripMenuItems1.Name = "DeleteToolStripMenuItems1"
        Me.ClearScreenToolStripMenuItems1.Name = "ClearScreenToolStripMenuItems1"
        Me.SelectToolToolStripMenuItem1.Name = "SelectToolToolStripMenuItem1"
        Me.StructuresToolStripMenuItem.Name = "StructuresToolStripMenuItem"
        Me.CompoundsToolStripMenuItem.Name = "CompoundsToolStripMenuItem"
        Me.SymbolsToolStripMenuItem.Name = "SymbolsToolStripMenuItem"
        Me.ImageToolStripMenuItem.Name = "ImageToolStripMenuItem"
        Me.TextToolStripMenuItem1.Name = "TextToolStripMenuItem1"
        Me.DrawToolStripMenuItem.Name = "DrawToolStripMenuItem"
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ldstarttime.Name = "ldstarttime"
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.lbendtime.Name = "lbendtime"
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.lbcurrenttime.Name = "lbcurrenttime"
        Me.AddTextToolStripMenuItem.Name = "AddTextToolStripMenuItem"
        Me.TextFontColourToolStripMenuItem.Name = "TextFontColourToolStripMenuItem"
        Me.LineStyleToolStripMenuItem.Name = "LineStyleToolStripMenuItem"
        Me.PatternToolStripMenuItem.Name = "PatternToolStripMenuItem"
        Me.DashToolStripMenuItem.Name = "DashToolStripMenuItem"
        Me.DashDotToolStripMenuItem.Name = "DashDotToolStripMenuItem"
        Me.DashDotDotToolStripMenuItem.Name = "DashDotDotToolStripMenuItem"
        Me.DotToolStripMenuItem.Name = "DotToolStripMenuItem"
        Me.SolidToolStripMenuItem.Name = "SolidToolStripMenuItem"
        Me.StartCapToolStripMenuItem.Name = "StartCapToolStripMenuItem"
        Me.RoundAnchorSTToolStripMenuItem.Name = "RoundAnchorSTToolStripMenuItem"
        Me.ArrowAnchorSTToolStripMenuItem.Name = "ArrowAnchorSTToolStripMenuItem"
        Me.NoneToolStripMenuItem.Name = "NoneToolStripMenuItem"
        Me.EndCapToolStripMenuItem.Name = "EndCapToolStripMenuItem"
        Me.RoundAnchorENToolStripMenuItem.Name = "RoundAnchorENToolStripMenuItem"
        Me.ArrowAnchorToolStripMenuItem.Name = "ArrowAnchorToolStripMenuItem"
        Me.NoneToolStripMenuItem1.Name = "NoneToolStripMenuItem1"
        Me.WidthToolStripMenuItem.Name = "WidthToolStripMenuItem"
        Me.ToolStriplinewidthprosim.Name = "ToolStriplinewidthprosim"
        Me.ToolStrip3graphs.Name = "ToolStrip3graphs"
        Me.ToolStripButton2newgraph.Name = "ToolStripButton2newgraph"
        Me.ToolStripButton3savegraph.Name = "ToolStripButton3savegraph"
        Me.ToolStripButton2copygraph.Name = "ToolStripButton2copygraph"
        Me.ToolStripButton2pastegraph.Name = "ToolStripButton2pastegraph"
        Me.ToolStripButton2printgraph.Name = "ToolStripButton2printgraph"
        Me.ToolStripSplitButton3toolsgraph.Name = "ToolStripSplitButton3toolsgraph"
        Me.DataToolStripMenuItem.Name = "DataToolStripMenuItem"
        Me.ToolStripButton2opengraph.Name = "ToolStripButton2opengraph"
        Me.ToolStripButton2Settingsgraph.Name = "ToolStripButton2Settingsgraph"
        Me.AddTextToolStripMenuItem1.Name = "AddTextToolStripMenuItem1"
        Me.FontToolStripMenuItem1.Name = "FontToolStripMenuItem1"
        Me.LineToolStripMenuItem1.Name = "LineToolStripMenuItem1"
        Me.SquareToolStripMenuItem1.Name = "SquareToolStripMenuItem1"
        Me.CircleToolStripMenuItem1.Name = "CircleToolStripMenuItem1"
        Me.ToolStripButton1graphprintpreview.Name = "ToolStripButton1graphprintpreview"
        Me.ToolStripButton2graphprintpage.Name = "ToolStripButton2graphprintpage"
        Me.ToolStripMenuItem39linestyle.Name = "ToolStripMenuItem39linestyle"
        Me.ToolStripMenuItem39Patternchem.Name = "ToolStripMenuItem39Patternchem"
        Me.ToolStripMenuItem39dashchem.Name = "ToolStripMenuItem39dashchem"
        Me.ToolStripMenuItem39dashdotchem.Name = "ToolStripMenuItem39dashdotchem"
        Me.ToolStripMenuItem39dashdotdotchem.Name = "ToolStripMenuItem39dashdotdotchem"
        Me.ToolStripMenuItem39dotchem.Name = "ToolStripMenuItem39dotchem"
        Me.ToolStripMenuItem39solidchem.Name = "ToolStripMenuItem39solidchem"
        Me.ToolStripMenuItem39startcapchem.Name = "ToolStripMenuItem39startcapchem"
        Me.RoundAnchorStartchem.Name = "RoundAnchorStartchem"
        Me.ArrowAnchorStartchem.Name = "ArrowAnchorStartchem"
        Me.nonechem.Name = "nonechem"
        Me.ToolStripMenuItem39endcapchem.Name = "ToolStripMenuItem39endcapchem"
        Me.RoundAnchorEndchem.Name = "RoundAnchorEndchem"
        Me.ArrowAnchorEndchem.Name = "ArrowAnchorEndchem"
        Me.noneendchem.Name = "noneendchem"
        Me.ToolStripMenuItem39withchem.Name = "ToolStripMenuItem39withchem"
        Me.widthlinechem.Name = "widthlinechem"
        Me.ColourToolStripMenuItemchem1.Name = "ColourToolStripMenuItemchem1"
        Me.Printchemdes.Name = "Printchemdes"
        Me.Printpreviewchemdes.Name = "Printpreviewchemdes"
        Me.ToolStripSeparator26.Name = "ToolStripSeparator26"
        Me.SaveToolStripMenuItem.Name = "SaveToolStripMenuItem"
        Me.btnclearselectionchem.Name = "btnclearselectionchem"
        Me.btnclearprosimselbox.Name = "btnclearprosimselbox"
        Me.tabperiodic.Name = "tabperiodic"
        Me.as_Renamed.Name = "as_Renamed"
        Me.In_Renamed.Name = "In_Renamed"
        Me.ga.Name = "ga"
        Me.c.Name = "c"
        Me.aI.Name = "aI"
        Me.fr.Name = "fr"
        Me.une.Name = "une"
        Me.uno.Name = "uno"
        Me.hg.Name = "hg"
        Me.au.Name = "au"
        Me.cd.Name = "cd"
        Me.ag.Name = "ag"
        Me.zn.Name = "zn"
        Me.cu.Name = "cu"
        Me.uns.Name = "uns"
        Me.unh.Name = "unh"
        Me.pt.Name = "pt"
        Me.ir.Name = "ir"
        Me.pd.Name = "pd"
        Me.rh.Name = "rh"
        Me.ni.Name = "ni"
        Me.co.Name = "co"
        Me.unp.Name = "unp"
        Me.os.Name = "os"
        Me.re.Name = "re"
        Me.ru.Name = "ru"
        Me.tc.Name = "tc"
        Me.fe.Name = "fe"
        Me.mn.Name = "mn"
        Me.ta.Name = "ta"
        Me.mo.Name = "mo"
        Me.nb.Name = "nb"
        Me.cr.Name = "cr"
        Me.v.Name = "v"
        Me.unq.Name = "unq"
        Me.act.Name = "act"
        Me.hf.Name = "hf"
        Me.lan.Name = "lan"
        Me.zr.Name = "zr"
        Me.y.Name = "y"
        Me.ti1.Name = "ti1"
        Me.sc.Name = "sc"
        Me.ra.Name = "ra"
        Me.lbb.Name = "lbb"
        Me.ba.Name = "ba"
        Me.cs.Name = "cs"
        Me.sr.Name = "sr"
        Me.rb.Name = "rb"
        Me.ca.Name = "ca"
        Me.lbk.Name = "lbk"
        Me.mg.Name = "mg"
        Me.na.Name = "na"
        Me.be.Name = "be"
        Me.ToolStripMenuItemandroid.Name = "ToolStripMenuItemandroid"
        Me.ToolStripMenuItem39.Name = "ToolStripMenuItem39"
        Me.ToolStripMenuItem43.Name = "ToolStripMenuItem43"
        Me.ToolStripMenuItem44.Name = "ToolStripMenuItem44"
        Me.ToolStripMenuItem45.Name = "ToolStripMenuItem45"
        Me.ToolStripMenuItem48.Name = "ToolStripMenuItem48"
        Me.ToolStripMenuItem46.Name = "ToolStripMenuItem46"
        Me.ToolStripMenuItem47.Name = "ToolStripMenuItem47"
        Me.ToolStripMenuItem49.Name = "ToolStripMenuItem49"
        Me.ToolStripMenuItem50.Name = "ToolStripMenuItem50"
        Me.ToolStripMenuItem51.Name = "ToolStripMenuItem51"
        Me.ToolStripMenuItem52.Name = "ToolStripMenuItem52"
        Me.ToolStripMenuItem53.Name = "ToolStripMenuItem53"
        Me.ToolStripMenuItem54.Name = "ToolStripMenuItem54"
        Me.ToolStripMenuItem55.Name = "ToolStripMenuItem55"
        Me.ToolStripMenuItem56.Name = "ToolStripMenuItem56"
        Me.ToolStripMenuItem57.Name = "ToolStripMenuItem57"
        Me.AndroidToolStripMenuItem.Name = "AndroidToolStripMenuItem"
        Me.GoogleAppStoreToolStripMenuItem.Name = "GoogleAppStoreToolStripMenuItem"
        Me.ChemMathsDroidToolStripMenuItem.Name = "ChemMathsDroidToolStripMenuItem"
        Me.UnitsConvertToolStripMenuItem1.Name = "UnitsConvertToolStripMenuItem1"
        Me.EngineerToolsToolStripMenuItem1.Name = "EngineerToolsToolStripMenuItem1"
        Me.HealthMaintainToolStripMenuItem1.Name = "HealthMaintainToolStripMenuItem1"
        Me.NutritionHealthToolStripMenuItem1.Name = "NutritionHealthToolStripMenuItem1"
        Me.LottoRandomNumberToolStripMenuItem1.Name = "LottoRandomNumberToolStripMenuItem1"
        Me.ChemDataToolStripMenuItem1.Name = "ChemDataToolStripMenuItem1"
        Me.AmazonAppStoreToolStripMenuItem.Name = "AmazonAppStoreToolStripMenuItem"
        Me.ChemMathsDroidToolStripMenuItem1.Name = "ChemMathsDroidToolStripMenuItem1"
        Me.UnitsConvertToolStripMenuItem.Name = "UnitsConvertToolStripMenuItem"
        Me.EngineerToolsToolStripMenuItem.Name = "EngineerToolsToolStripMenuItem"
        Me.HealthMaintainToolStripMenuItem.Name = "HealthMaintainToolStripMenuItem"
        Me.NutritionHealthToolStripMenuItem.Name = "NutritionHealthToolStripMenuItem"
        Me.LottoRandomNumberToolStripMenuItem.Name = "LottoRandomNumberToolStripMenuItem"
        Me.ChemDataToolStripMenuItem.Name = "ChemDataToolStripMenuItem"
        Me.panel_unit.Name = "panel_unit"
        Me.cmb_covertlist.Name = "cmb_covertlist"
        Me.GroupBox3.Name = "GroupBox3"
        Me.lbcc4.Name = "lbcc4"
        Me.lbcc3.Name = "lbcc3"
        Me.lbcc2.Name = "lbcc2"
        Me.lbcc1.Name = "lbcc1"
        Me.Label107.Name = "Label107"
        Me.lbinstru_2.Name = "lbinstru_2"
        Me.tbox_molw.Name = "tbox_molw"
        Me.lab_32.Name = "lab_32"
        Me.lab_31.Name = "lab_31"
        Me.lab_30.Name = "lab_30"
        Me.lab_29.Name = "lab_29"
        Me.lab_28.Name = "lab_28"
        Me.lab_27.Name = "lab_27"
        Me.Lab_26.Name = "Lab_26"
        Me.Lab_25.Name = "Lab_25"
        Me.Lab_24.Name = "Lab_24"
        Me.Lab_23.Name = "Lab_23"
        Me.Lab_22.Name = "Lab_22"
        Me.Lab_21.Name = "Lab_21"
        Me.Lab_20.Name = "Lab_20"
        Me.Lab_19.Name = "Lab_19"
        Me.Lab_18.Name = "Lab_18"
        Me.Lab_17.Name = "Lab_17"
        Me.Lab_16.Name = "Lab_16"
        Me.Lab_15.Name = "Lab_15"
        Me.Lab_14.Name = "Lab_14"
        Me.Lab_13.Name = "Lab_13"
        Me.Lab_11.Name = "Lab_11"
        Me.Lab_10.Name = "Lab_10"
        Me.Lab_8.Name = "Lab_8"
        Me.Lab_7.Name = "Lab_7"
        Me.Lab_6.Name = "Lab_6"
        Me.Lab_5.Name = "Lab_5"
        Me.Lab_4.Name = "Lab_4"
        Me.Lab_3.Name = "Lab_3"
        Me.Lab_2.Name = "Lab_2"
        Me.Lab_1.Name = "Lab_1"
        Me.btn_apply1.Name = "btn_apply1"
        Me.tbox_sd.Name = "tbox_sd"
        Me.tbox_id.Name = "tbox_id"
        Me.tbox_24.Name = "tbox_24"
        Me.tbox_23.Name = "tbox_23"
        Me.tbox_22.Name = "tbox_22"
        Me.tbox_21.Name = "tbox_21"
        Me.tbox_20.Name = "tbox_20"
        Me.tbox_19.Name = "tbox_19"
        Me.tbox_18.Name = "tbox_18"
        Me.tbox_17.Name = "tbox_17"
        Me.tbox_16.Name = "tbox_16"
        Me.tbox_15.Name = "tbox_15"
        Me.tbox_14.Name = "tbox_14"
        Me.tbox_13.Name = "tbox_13"
        Me.tbox_12.Name = "tbox_12"
        Me.tbox_11.Name = "tbox_11"
        Me.tbox_10.Name = "tbox_10"
        Me.tbox_9.Name = "tbox_9"
        Me.tbox_8.Name = "tbox_8"
        Me.tbox_7.Name = "tbox_7"
        Me.tbox_6.Name = "tbox_6"
        Me.Tbox_5.Name = "Tbox_5"
        Me.TBox_4.Name = "TBox_4"
        Me.tbox_3.Name = "tbox_3"
        Me.tbox_2.Name = "tbox_2"
        Me.tbox_1.Name = "tbox_1"
        Me.GroupBox2.Name = "GroupBox2"
        Me.Panel1_grpbx2.Name = "Panel1_grpbx2"
        Me.btn_chem_8.Name = "btn_chem_8"
        Me.lab_chem_ans_6.Name = "lab_chem_ans_6"
        Me.lab_chem_ans_5.Name = "lab_chem_ans_5"
        Me.lbinstru_1.Name = "lbinstru_1"
        Me.lab_chem_ans_4.Name = "lab_chem_ans_4"
        Me.lab_chem_ans_13.Name = "lab_chem_ans_13"
        Me.lab_chem_ans_7.Name = "lab_chem_ans_7"
        Me.lbc5.Name = "lbc5"
        Me.lab_chem_ans_3.Name = "lab_chem_ans_3"
        Me.lab_chem_ans_21.Name = "lab_chem_ans_21"
        Me.lab_chem_ans_2.Name = "lab_chem_ans_2"
        Me.lab_chem_ans_17.Name = "lab_chem_ans_17"
        Me.lab_chem_ans_1.Name = "lab_chem_ans_1"
        Me.btn_chem_7.Name = "btn_chem_7"
        Me.btn_chem_6.Name = "btn_chem_6"
        Me.lab_chem_ans_12.Name = "lab_chem_ans_12"
        Me.btn_chem_5.Name = "btn_chem_5"
        Me.lbc4.Name = "lbc4"
        Me.btn_chem_4.Name = "btn_chem_4"
        Me.lab_chem_ans_11.Name = "lab_chem_ans_11"
        Me.btn_chem_3.Name = "btn_chem_3"
        Me.btn_chem_2.Name = "btn_chem_2"
        Me.lab_chem_ans_10.Name = "lab_chem_ans_10"
        Me.btn_chem_1.Name = "btn_chem_1"
        Me.lbc3.Name = "lbc3"
        Me.lab_chem_ans_20.Name = "lab_chem_ans_20"
        Me.lab_chem_ans_19.Name = "lab_chem_ans_19"
        Me.lbc2.Name = "lbc2"
        Me.lab_chem_ans_18.Name = "lab_chem_ans_18"
        Me.lab_chem_ans_16.Name = "lab_chem_ans_16"
        Me.lab_chem_ans_15.Name = "lab_chem_ans_15"
        Me.lab_chem_ans_14.Name = "lab_chem_ans_14"
        Me.lab_chem_name_4.Name = "lab_chem_name_4"
        Me.lab_chem_name_3.Name = "lab_chem_name_3"
        Me.txt_chem_1.Name = "txt_chem_1"
        Me.lab_chem_ans_9.Name = "lab_chem_ans_9"
        Me.txt_chem_4.Name = "txt_chem_4"
        Me.lab_chem_ans_8.Name = "lab_chem_ans_8"
        Me.txt_chem_2.Name = "txt_chem_2"
        Me.txt_chem_3.Name = "txt_chem_3"
        Me.lab_chem_name_1.Name = "lab_chem_name_1"
        Me.lab_chem_name_2.Name = "lab_chem_name_2"
        Me.grpbox_chemical.Name = "grpbox_chemical"
        Me.Label10.Name = "Label10"
        Me.btn_apply.Name = "btn_apply"
        Me.vptemp.Name = "vptemp"
        Me.ptemp.Name = "ptemp"
        Me.cname.Name = "cname"
        Me.chem_lab_9.Name = "chem_lab_9"
        Me.chem_lab_10.Name = "chem_lab_10"
        Me.chem_lab_11.Name = "chem_lab_11"
        Me.chem_lab_12.Name = "chem_lab_12"
        Me.chem_lab_13.Name = "chem_lab_13"
        Me.chem_lab_14.Name = "chem_lab_14"
        Me.chem_lab_15.Name = "chem_lab_15"
        Me.chem_lab_5.Name = "chem_lab_5"
        Me.chem_lab_6.Name = "chem_lab_6"
        Me.chem_lab_7.Name = "chem_lab_7"
        Me.chem_lab_8.Name = "chem_lab_8"
        Me.chem_lab_3.Name = "chem_lab_3"
        Me.chem_lab_4.Name = "chem_lab_4"
        Me.chem_lab_2.Name = "chem_lab_2"
        Me.chem_lab_1.Name = "chem_lab_1"
        Me.chem_lab_name.Name = "chem_lab_name"
        Me.chem_lab_16.Name = "chem_lab_16"
        Me.richcalcdisplay.Name = "richcalcdisplay"
        Me.ToolStripcalculator.Name = "ToolStripcalculator"
        Me.ToolStripBtncopycalc.Name = "ToolStripBtncopycalc"
        Me.ToolStripBtnpastecalc.Name = "ToolStripBtnpastecalc"
        Me.ToolStripSplitbtnops.Name = "ToolStripSplitbtnops"
        Me.DegToolStripMenuItem.Name = "DegToolStripMenuItem"
        Me.DegToolStripMenuItem1.Name = "DegToolStripMenuItem1"
        Me.HypToolStripMenuItem1.Name = "HypToolStripMenuItem1"
        Me.RadToolStripMenuItem1.Name = "RadToolStripMenuItem1"
        Me.HypToolStripMenuItem.Name = "HypToolStripMenuItem"
        Me.SqrtToolStripMenuItem.Name = "SqrtToolStripMenuItem"
        Me.SqrToolStripMenuItem.Name = "SqrToolStripMenuItem"
        Me.YxToolStripMenuItem.Name = "YxToolStripMenuItem"
        Me.RadToolStripMenuItem.Name = "RadToolStripMenuItem"
        Me.ToolStripMenuItem23.Name = "ToolStripMenuItem23"
        Me.ToolStripMenuItem28.Name = "ToolStripMenuItem28"
        Me.ToolStripMenuItem29.Name = "ToolStripMenuItem29"
        Me.ToolStripMenuItem30.Name = "ToolStripMenuItem30"
        Me.ToolStripMenuItem33.Name = "ToolStripMenuItem33"
        Me.ToolStripMenuItem34.Name = "ToolStripMenuItem34"
        Me.ToolStripMenuItem35.Name = "ToolStripMenuItem35"
        Me.ToolStripMenuItem36.Name = "ToolStripMenuItem36"
        Me.ToolStripMenuItem37.Name = "ToolStripMenuItem37"
        Me.OperationsToolStripMenuItem.Name = "OperationsToolStripMenuItem"
        Me.ToolStripMenuItem38.Name = "ToolStripMenuItem38"
        Me.XToolStripMenuItem.Name = "XToolStripMenuItem"
        Me.AtomicMassToolStripMenuItem.Name = "AtomicMassToolStripMenuItem"
        Me.AVogadrosNumberToolStripMenuItem.Name = "AVogadrosNumberToolStripMenuItem"
        Me.BoHrRadiusToolStripMenuItem.Name = "BoHrRadiusToolStripMenuItem"
        Me.BohrMagnetonToolStripMenuItem.Name = "BohrMagnetonToolStripMenuItem"
        Me.BoltzmannConstantToolStripMenuItem.Name = "BoltzmannConstantToolStripMenuItem"
        Me.CurieConstantToolStripMenuItem.Name = "CurieConstantToolStripMenuItem"
        Me.ElectronComptonWavelengthToolStripMenuItem.Name = "ElectronComptonWavelengthToolStripMenuItem"
        Me.EleCtronMagneticMomentToolStripMenuItem.Name = "EleCtronMagneticMomentToolStripMenuItem"
        Me.ElementaryChargeToolStripMenuItem.Name = "ElementaryChargeToolStripMenuItem"
        Me.ELectronMassToolStripMenuItem.Name = "ELectronMassToolStripMenuItem"
        Me.ElecTronToolStripMenuItem.Name = "ElecTronToolStripMenuItem"
        Me.DeuteriumAtomMassToolStripMenuItem.Name = "DeuteriumAtomMassToolStripMenuItem"
        Me.FaradayConstantToolStripMenuItem.Name = "FaradayConstantToolStripMenuItem"
        Me.HEliumAtomMassToolStripMenuItem.Name = "HEliumAtomMassToolStripMenuItem"
        Me.HydrogenAtomMassToolStripMenuItem.Name = "HydrogenAtomMassToolStripMenuItem"
        Me.GravitationalConstantToolStripMenuItem.Name = "GravitationalConstantToolStripMenuItem"
        Me.GraVitationToolStripMenuItem.Name = "GraVitationToolStripMenuItem"
        Me.MUronToolStripMenuItem.Name = "MUronToolStripMenuItem"
        Me.MoreToolStripMenuItem.Name = "MoreToolStripMenuItem"
        Me.MolarVolumeToolStripMenuItem.Name = "MolarVolumeToolStripMenuItem"
        Me.NuclearMagnetonToolStripMenuItem.Name = "NuclearMagnetonToolStripMenuItem"
        Me.NeutronMassToolStripMenuItem.Name = "NeutronMassToolStripMenuItem"
        Me.ProtonMassToolStripMenuItem.Name = "ProtonMassToolStripMenuItem"
        Me.PeRmeabilityConstantToolStripMenuItem.Name = "PeRmeabilityConstantToolStripMenuItem"
        Me.RydbergConstantToolStripMenuItem.Name = "RydbergConstantToolStripMenuItem"
        Me.SpeedOfLightToolStripMenuItem.Name = "SpeedOfLightToolStripMenuItem"
        Me.PermIttivityConstantToolStripMenuItem.Name = "PermIttivityConstantToolStripMenuItem"
        Me.UNiversalGasConstantToolStripMenuItem.Name = "UNiversalGasConstantToolStripMenuItem"
        Me.StefanbotlzmanConstantToolStripMenuItem.Name = "StefanbotlzmanConstantToolStripMenuItem"
        Me.More1ToolStripMenuItem.Name = "More1ToolStripMenuItem"
        Me.ProtonMagneticMomentToolStripMenuItem.Name = "ProtonMagneticMomentToolStripMenuItem"
        Me.RatiOProtonToElectronMassToolStripMenuItem.Name = "RatiOProtonToElectronMassToolStripMenuItem"
        Me.PlancKConstantToolStripMenuItem.Name = "PlancKConstantToolStripMenuItem"
        Me.pan_datafiles.Name = "pan_datafiles"
        Me.Lab_equs10.Name = "Lab_equs10"
        Me.Lab_equs9.Name = "Lab_equs9"
        Me.Lab_equs8.Name = "Lab_equs8"
        Me.Lab_equs7.Name = "Lab_equs7"
        Me.Lab_equs6.Name = "Lab_equs6"
        Me.Lab_equs5.Name = "Lab_equs5"
        Me.Lab_equs4.Name = "Lab_equs4"
        Me.Lab_equs3.Name = "Lab_equs3"
        Me.Lab_equs2.Name = "Lab_equs2"
        Me.Lab_equs1.Name = "Lab_equs1"
        Me._L7_0_.Name = "_L7_0_"
        Me._dis_x_2_.Name = "_dis_x_2_"
        Me._dis_x_1_.Name = "_dis_x_1_"
        Me._dis_x_0_.Name = "_dis_x_0_"
        Me._Lab_an_5_.Name = "_Lab_an_5_"
        Me._Lab_an_4_.Name = "_Lab_an_4_"
        Me._Lab_an_3_.Name = "_Lab_an_3_"
        Me._Lab_an_2_.Name = "_Lab_an_2_"
        Me._Lab_an_1_.Name = "_Lab_an_1_"
        Me._Lab_an_0_.Name = "_Lab_an_0_"
        Me._L7_5_.Name = "_L7_5_"
        Me._L7_1_.Name = "_L7_1_"
        Me._L7_4_.Name = "_L7_4_"
        Me._L7_3_.Name = "_L7_3_"
        Me._L7_2_.Name = "_L7_2_"
        Me.picbox_equations.Name = "picbox_equations"
        Me.lab_equname.Name = "lab_equname"
        Me.ComboBox2.Name = "ComboBox2"
        Me.rtxt_instr.Name = "rtxt_instr"
        Me.cmbdatalist.Name = "cmbdatalist"
        Me._Number_2.Name = "_Number_2"
        Me._Number_3.Name = "_Number_3"
        Me.Button29.Name = "Button29"
        Me.Button30.Name = "Button30"
        Me._Number_0.Name = "_Number_0"
        Me.Decimal_Renamed.Name = "Decimal_Renamed"
        Me.calc_Operator_4.Name = "calc_Operator_4"
        Me.Button13.Name = "Button13"
        Me.CcpiButton.Name = "CcpiButton"
        Me.Button14.Name = "Button14"
        Me.Button15.Name = "Button15"
        Me.Button16.Name = "Button16"
        Me.btninv.Name = "btninv"
        Me.Button18.Name = "Button18"
        Me.Button19.Name = "Button19"
        Me.TanButton.Name = "TanButton"
        Me.dalton.Name = "dalton"
        Me.curie_const.Name = "curie_const"
        Me.btnratio.Name = "btnratio"
        Me.bohrcon.Name = "bohrcon"
        Me.rybergcon.Name = "rybergcon"
        Me.volmcon.Name = "volmcon"
        Me.boltcon.Name = "boltcon"
        Me.pmeacon.Name = "pmeacon"
        Me.mprocon.Name = "mprocon"
        Me.remecon.Name = "remecon"
        Me.facon.Name = "facon"
        Me.mve.Name = "mve"
        Me.gav.Name = "gav"
        Me.kn.Name = "kn"
        Me.rgas.Name = "rgas"
        Me.planke.Name = "planke"
        Me.epson.Name = "epson"
        Me.cme.Name = "cme"
        Me.btnce.Name = "btnce"
        Me.cav.Name = "cav"
        Me.lght.Name = "lght"
        Me.Button22.Name = "Button22"
        Me.Button23.Name = "Button23"
        Me.grav.Name = "grav"
        Me.CosButton.Name = "CosButton"
        Me.SinButton.Name = "SinButton"
        Me.Label108.Name = "Label108"
        Me.Line2.Name = "Line2"
        Me.Line1.Name = "Line1"
        Me.MainToolStrip.Name = "MainToolStrip"
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripSplitButton1.Name = "ToolStripSplitButton1"
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        Me.ToolStripMenuItem7.Name = "ToolStripMenuItem7"
        Me.ToolStripMenuItem8.Name = "ToolStripMenuItem8"
        Me.ToolStripMenuItem9.Name = "ToolStripMenuItem9"
        Me.ToolStripMenuItem10.Name = "ToolStripMenuItem10"
        Me.ToolStripMenuItem11.Name = "ToolStripMenuItem11"
        Me.ToolStripMenuItem12.Name = "ToolStripMenuItem12"
        Me.ToolStripMenuItem14.Name = "ToolStripMenuItem14"
        Me.ToolStripMenuItem15.Name = "ToolStripMenuItem15"
        Me.ToolStripMenuItem16.Name = "ToolStripMenuItem16"
        Me.ToolStripMenuItem17.Name = "ToolStripMenuItem17"
        Me.ToolStripMenuItem18.Name = "ToolStripMenuItem18"
        Me.ToolStripMenuItem19.Name = "ToolStripMenuItem19"
        Me.ToolStripMenuItem20.Name = "ToolStripMenuItem20"
        Me.LabelEleven.Name = "LabelEleven"
        Me.LabelTen.Name = "LabelTen"
        Me.LabelNine.Name = "LabelNine"
        Me.LabelEight.Name = "LabelEight"
        Me.LabelSeven.Name = "LabelSeven"
        Me.LabelSix.Name = "LabelSix"
        Me.LabelFive.Name = "LabelFive"
        Me.LabelFour.Name = "LabelFour"
        Me.TextBoxSlot01.Name = "TextBoxSlot01"
        Me.TextBoxSlot04.Name = "TextBoxSlot04"
        Me.txt_ans_61.Name = "txt_ans_61"
        Me.ToggleOutputButton.Name = "ToggleOutputButton"
        Me.EquationLabel18.Name = "EquationLabel18"
        Me.PanelTwo.Name = "PanelTwo"
        Me.PanelOne.Name = "PanelOne"
        Me.SetOptionsPanel.Name = "SetOptionsPanel"
        Me.SetPanelSlot01.Name = "SetPanelSlot01"
        Me.PictureBoxOne.Name = "PictureBoxOne"
        Me.ButtonSlot02.Name = "ButtonSlot02"
        Me.ButtonSlot03.Name = "ButtonSlot03"
        Me.ButtonSlot04.Name = "ButtonSlot04"
        Me.ButtonSlot05.Name = "ButtonSlot05"
        Me.ButtonSlot06.Name = "ButtonSlot06"
        Me.ButtonOne.Name = "ButtonOne"
        Me.SetButtonSlot01.Name = "SetButtonSlot01"
        Me.SetButtonSlot02.Name = "SetButtonSlot02"
        Me.SetButtonSlot03.Name = "SetButtonSlot03"
        Me.SetButtonSlot04.Name = "SetButtonSlot04"
        Me.SetButtonSlot05.Name = "SetButtonSlot05"
        Me.SetBrowseButton.Name = "SetBrowseButton"
        Me.SixteenthMenuItem.Name = "SixteenthMenuItem"
        Me.FourteenthMenuItem.Name = "FourteenthMenuItem"
        Me.LabelSlot17.Name = "LabelSlot17"
        Me.EighthMenuItem.Name = "EighthMenuItem"
        Me.LabelSlot18.Name = "LabelSlot18"
        Me.FifthMenuItem.Name = "FifthMenuItem"
        Me.TenthMenuItem.Name = "TenthMenuItem"
        Me.LabelSlot14.Name = "LabelSlot14"
        Me.LabelSlot13.Name = "LabelSlot13"
        Me.LabelSlot19.Name = "LabelSlot19"
        Me.NineteenthMenuItem.Name = "NineteenthMenuItem"
        Me.SeventeenthMenuItem.Name = "SeventeenthMenuItem"
        Me.NinthMenuItem.Name = "NinthMenuItem"
        Me.LabelSlot10.Name = "LabelSlot10"
        Me.LabelSlot09.Name = "LabelSlot09"
        Me.LabelSlot08.Name = "LabelSlot08"
        Me.FifteenthMenuItem.Name = "FifteenthMenuItem"
        Me.LabelSlot20.Name = "LabelSlot20"
        Me.LabelSlot04.Name = "LabelSlot04"
        Me.LabelSlot21.Name = "LabelSlot21"
        Me.GetOpenButton.Name = "GetOpenButton"
        Me.FifthLabel.Name = "FifthLabel"
        Me.GetExtractMenuItem.Name = "GetExtractMenuItem"
        Me.LabelSlot22.Name = "LabelSlot22"
        Me.txtReIn.Name = "txtReIn"
        Me.LabelSlot11.Name = "LabelSlot11"
        Me.LabelSlot12.Name = "LabelSlot12"
        Me.LabelSlot15.Name = "LabelSlot15"
        Me.LabelSlot16.Name = "LabelSlot16"
        Me.SeventhMenuItem.Name = "SeventhMenuItem"
        Me.EleventhMenuItem.Name = "EleventhMenuItem"
        Me.GetConvertMenuItem.Name = "GetConvertMenuItem"
        Me.LabelSlot01.Name = "LabelSlot01"
        Me.LabelSlot07.Name = "LabelSlot07"
        Me.SetLabelSlot09.Name = "SetLabelSlot09"
        Me.SetLabelSlot12.Name = "SetLabelSlot12"
        Me.SetLabelSlot13.Name = "SetLabelSlot13"
        Me.SetLabelSlot14.Name = "SetLabelSlot14"
        Me.SetLabelSlot18.Name = "SetLabelSlot18"
        Me.SetLabelSlot19.Name = "SetLabelSlot19"
        Me.SetLabelSlot20.Name = "SetLabelSlot20"
        Me.SetLabelSlot21.Name = "SetLabelSlot21"
        Me.CountLabel03.Name = "CountLabel03"
        Me.CountLabel05.Name = "CountLabel05"
        Me.CountLabel10.Name = "CountLabel10"
        Me.CountLabel19.Name = "CountLabel19"
        Me.SolutionRow1PartnerLabel.Name = "SolutionRow1PartnerLabel"
        Me.SolutionRow3CopyLabel.Name = "SolutionRow3CopyLabel"
        Me.SolutionRow4PartnerLabel.Name = "SolutionRow4PartnerLabel"
        Me.SolutionRow5CopyLabel.Name = "SolutionRow5CopyLabel"
        Me.SolutionRow6Label.Name = "SolutionRow6Label"
        Me.EighteenthMenuItem.Name = "EighteenthMenuItem"
        Me.LabelSlot06.Name = "LabelSlot06"
        Me.EighthLabel.Name = "EighthLabel"
        Me.GetRotateMenuItem.Name = "GetRotateMenuItem"
        Me.t2.Name = "t2"
        Me.GetTimeLabel.Name = "GetTimeLabel"
        Me.GetCountLabel.Name = "GetCountLabel"
        Me.t5.Name = "t5"
        Me.FifthSeparator.Name = "FifthSeparator"
        Me.FourthSeparator.Name = "FourthSeparator"
        Me.GetFileCountLabel.Name = "GetFileCountLabel"
        Me.GetReportMenuItem.Name = "GetReportMenuItem"
        Me.FirstSeparator.Name = "FirstSeparator"
        Me.GetDeleteMenuItem.Name = "GetDeleteMenuItem"
        Me.t12.Name = "t12"
        Me.t13.Name = "t13"
        Me.t19.Name = "t19"
        Me.t20.Name = "t20"
        Me.t23.Name = "t23"
        Me.GetFormatComboBox.Name = "GetFormatComboBox"
        Me.FormulaControl07.Name = "FormulaControl07"
        Me.ThirdMenuItem.Name = "ThirdMenuItem"
        Me.FormulaControl08.Name = "FormulaControl08"
        Me.MenuItem35.Name = "MenuItem35"
        Me.FormulaControl09.Name = "FormulaControl09"
        Me.FormulaControl10.Name = "FormulaControl10"
        Me.FormulaControl11.Name = "FormulaControl11"
        Me.GetFirstStatusLabel.Name = "GetFirstStatusLabel"
        Me.LabelSlot23.Name = "LabelSlot23"
        Me.LabelSlot24.Name = "LabelSlot24"
        Me.LabelSlot25.Name = "LabelSlot25"
        Me.LabelSlot26.Name = "LabelSlot26"
        Me.LabelSlot27.Name = "LabelSlot27"
        Me.LabelSlot28.Name = "LabelSlot28"
        Me.LabelSlot29.Name = "LabelSlot29"
        Me.LabelSlot30.Name = "LabelSlot30"
        Me.LabelSlot31.Name = "LabelSlot31"
        Me.LabelSlot32.Name = "LabelSlot32"
        Me.LabelSlot33.Name = "LabelSlot33"
        Me.LabelSlot34.Name = "LabelSlot34"
        Me.LabelSlot35.Name = "LabelSlot35"
        Me.TextBoxSlot05.Name = "TextBoxSlot05"
        Me.TextBoxSlot06.Name = "TextBoxSlot06"
        Me.MediaTreeView.Name = "MediaTreeView"
        Me.SetRipProgressBar.Name = "SetRipProgressBar"
        Me.SetSecondRadioOption.Name = "SetSecondRadioOption"
        Me.SetThirdRadioOption.Name = "SetThirdRadioOption"
        Me.SetFirstStatusLabel.Name = "SetFirstStatusLabel"
        Me.NinthLabel.Name = "NinthLabel"
        Me.SetPositionTrackBar.Name = "SetPositionTrackBar"
        Me.SetToolStripPauseButton.Name = "SetToolStripPauseButton"
        Me.SetToolStripNextButton.Name = "SetToolStripNextButton"
        Me.PrincipalToolStripButton.Name = "PrincipalToolStripButton"
        Me.SetExportButton.Name = "SetExportButton"
        Me.SetSaveButton.Name = "SetSaveButton"
        Me.SetPrintButton.Name = "SetPrintButton"
        Me.pdf.Name = "pdf"
        Me.btnPrint.Name = "btnPrint"
        Me.btn_media_vision.Name = "btn_media_vision"
        Me.btn_cmd_getall.Name = "btn_cmd_getall"
        Me.btn_cmd_data.Name = "btn_cmd_data"
        Me.btn_cmd_sequences.Name = "btn_cmd_sequences"
        Me.ToolsDropDownButton.Name = "ToolsDropDownButton"
        Me.SetDeleteMenuItem.Name = "SetDeleteMenuItem"
        Me.SetSwitchMenuItem.Name = "SetSwitchMenuItem"
        Me.SetReportMenuItem.Name = "SetReportMenuItem"
        Me.SetRenameMenuItem.Name = "SetRenameMenuItem"
        Me.SetMoveMenuItem.Name = "SetMoveMenuItem"
        Me.NavigationTree.Name = "NavigationTree"
        Me.TreeView5.Name = "TreeView5"
        Me.ResultListView.Name = "ResultListView"
        Me.TabMainpage.Name = "TabMainpage"
        Me.Tech_Agency.Name = "Tech_Agency"
        Me.e_agency.Name = "e_agency"
        Me.ex_layout.Name = "ex_layout"
        Me.chk_POIs_1.Name = "chk_POIs_1"
        Me.chk_POIs_2.Name = "chk_POIs_2"
        Me.chk_POIs_3.Name = "chk_POIs_3"
        Me.chk_POIs_4.Name = "chk_POIs_4"
        Me.chk_POIs_5.Name = "chk_POIs_5"
        Me.chk_POIs_6.Name = "chk_POIs_6"
        Me.chk_POIs_7.Name = "chk_POIs_7"
        Me.chk_POIs_8.Name = "chk_POIs_8"
        Me.chk_POIs_9.Name = "chk_POIs_9"
        Me.chk_POIs_10.Name = "chk_POIs_10"
        Me.printForm1.Form = Me
        Me.PanelOne.AutoScroll = True
        Me.balupdown.Minimum = -10
        Me.balupdown.Maximum = 10
        Me.SetPositionTrackBar.Maximum = 100
        Me.SplitContainertreeviewinstru.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.SplitContainer4.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.SplitContainer2.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.btnChem3.SetBounds(6, 20, 120, 24)
        Me.btnChem2.SetBounds(136, 20, 120, 24)
        Me.labChemAns10.SetBounds(266, 20, 120, 22)
        Me.btnChem1.SetBounds(396, 20, 120, 24)
        Me.lbc3b.SetBounds(526, 20, 120, 22)
        Me.labChemAns20.SetBounds(656, 20, 120, 22)
        Me.labChemAns19.SetBounds(6, 46, 120, 22)
        Me.lbc2b.SetBounds(136, 46, 120, 22)
        Me.labChemAns18.SetBounds(266, 46, 120, 22)
        Me.labChemAns16.SetBounds(396, 46, 120, 22)
        Me.lbc1.SetBounds(266, 228, 120, 22)
        Me.lbc1.AutoSize = True
        Me.labChemAns15.SetBounds(656, 46, 120, 22)
        Me.labChemAns14.SetBounds(6, 72, 120, 22)
        Me.labChemName4.SetBounds(136, 72, 120, 22)
        Me.labChemName3.SetBounds(266, 72, 120, 22)
        Me.txtChem1.SetBounds(396, 72, 120, 22)
        Me.labChemAns9.SetBounds(526, 72, 120, 22)
        Me.txtChem4.SetBounds(656, 72, 120, 22)
        Me.labChemAns8.SetBounds(6, 98, 120, 22)
        Me.txtChem2.SetBounds(136, 98, 120, 22)
        Me.txtChem3.SetBounds(266, 98, 120, 22)
        Me.labChemName1.SetBounds(396, 98, 120, 22)
        Me.labChemName2.SetBounds(526, 98, 120, 22)
        Me.grpboxChemical.SetBounds(6, 6, 792, 214)
        Me.Label9.SetBounds(6, 6, 120, 22)
        Me.Label8.SetBounds(136, 6, 120, 22)
        Me.btnApply.SetBounds(656, 98, 120, 24)
        Me.Label7.SetBounds(266, 6, 120, 22)
        Me.Label23.SetBounds(396, 6, 120, 22)
        Me.Label24.SetBounds(526, 6, 120, 22)
        Me.Label25.SetBounds(656, 6, 120, 22)
        Me.Label26.SetBounds(6, 32, 120, 22)
        Me.Label27.SetBounds(136, 32, 120, 22)
        Me.Label28.SetBounds(266, 32, 120, 22)
        Me.Label29.SetBounds(396, 32, 120, 22)
        Me.Label30.SetBounds(526, 32, 120, 22)
        Me.Label31.SetBounds(656, 32, 120, 22)
        Me.Label32.SetBounds(6, 58, 120, 22)
        Me.Label33.SetBounds(136, 58, 120, 22)
        Me.Label34.SetBounds(266, 58, 120, 22)
        Me.Label35.SetBounds(396, 58, 120, 22)
        Me.Label36.SetBounds(526, 58, 120, 22)
        Me.Label37.SetBounds(656, 58, 120, 22)
        Me.chemLab9.SetBounds(6, 124, 120, 22)
        Me.chemLab10.SetBounds(136, 124, 120, 22)
        Me.chemLab11.SetBounds(266, 124, 120, 22)
        Me.chemLab12.SetBounds(396, 124, 120, 22)
        Me.chemLab13.SetBounds(526, 124, 120, 22)
        Me.chemLab14.SetBounds(656, 124, 120, 22)
        Me.chemLab15.SetBounds(6, 150, 120, 22)
        Me.chemLab5.SetBounds(136, 150, 120, 22)
        Me.chemLab6.SetBounds(266, 150, 120, 22)
        Me.chemLab7.SetBounds(396, 150, 120, 22)
        Me.chemLab8.SetBounds(526, 150, 120, 22)
        Me.chemLab3.SetBounds(656, 150, 120, 22)
        Me.chemLab4.SetBounds(6, 176, 120, 22)
        Me.chemLab2.SetBounds(136, 176, 120, 22)
        Me.chemLab1.SetBounds(266, 176, 120, 22)
        Me.chemLabName.SetBounds(396, 176, 120, 22)
        Me.Combox_dataload.SetBounds(6, 84, 120, 22)
        Me.chemLab16.SetBounds(526, 176, 120, 22)
        Me.lb_rev_rslt.SetBounds(6, 6, 120, 22)
        Me.lb_reverse.SetBounds(136, 6, 120, 22)
        Me.InverseLabel.SetBounds(6, 6, 120, 22)
        Me.HyperbolicLabel.SetBounds(136, 6, 120, 22)
        Me.shlight.SetBounds(266, 6, 120, 22)
        Me.RadianLabel.SetBounds(396, 6, 120, 22)
        Me.DegreeLabel.SetBounds(526, 6, 120, 22)
        Me.lmem.SetBounds(656, 6, 120, 22)
        Me._Number_7.SetBounds(6, 32, 120, 24)
        Me._Number_8.SetBounds(136, 32, 120, 24)
        Me._Number_9.SetBounds(266, 32, 120, 24)
        Me.Button26.SetBounds(396, 32, 120, 24)
        Me.CancelEntry.SetBounds(526, 32, 120, 24)
        Me._Number_4.SetBounds(656, 32, 120, 24)
        Me._Number_5.SetBounds(6, 58, 120, 24)
        Me._Number_6.SetBounds(136, 58, 120, 24)
        Me.Button27.SetBounds(266, 58, 120, 24)
        Me.Button28.SetBounds(396, 58, 120, 24)
        Me._Number_1.SetBounds(526, 58, 120, 24)
        Me.EquationLabel1.SetBounds(6, 32, 250, 20)
        Me.EquationLabel2.SetBounds(6, 6, 250, 20)
        Me.EquationLabel3.SetBounds(6, 20, 120, 22)
        Me.EquationLabel4.SetBounds(136, 20, 120, 22)
        Me.EquationLabel5.SetBounds(266, 20, 120, 22)
        Me.EquationLabel6.SetBounds(396, 20, 120, 22)
        Me.EquationLabel7.SetBounds(526, 20, 120, 22)
        Me.EquationLabel8.SetBounds(656, 20, 120, 22)
        Me.EquationLabel9.SetBounds(6, 46, 120, 22)
        Me.EquationLabel10.SetBounds(136, 46, 120, 22)
        Me.EquationLabel11.SetBounds(266, 46, 120, 22)
        Me.EquationLabel12.SetBounds(396, 46, 120, 22)
        Me.EquationLabel13.SetBounds(526, 46, 120, 22)
        Me.EquationLabel14.SetBounds(656, 46, 120, 22)
        Me.EquationLabel15.SetBounds(6, 72, 120, 22)
        Me.EquationLabel16.SetBounds(136, 72, 120, 22)
        Me.EquationLabel17.SetBounds(266, 72, 120, 22)
        Me.LogoPictureBox.SetBounds(6, 334, 420, 200)
        Me.EquationInput1.SetBounds(266, 32, 120, 22)
        Me.EquationInput2.SetBounds(266, 58, 120, 22)
        Me.EquationInput3.SetBounds(266, 84, 120, 22)
        Me.EquationInput4.SetBounds(266, 110, 120, 22)
        Me.EquationInput5.SetBounds(266, 136, 120, 22)
        Me.EquationInput6.SetBounds(266, 162, 120, 22)
        Me.EquationInput7.SetBounds(266, 188, 120, 22)
        Me.EquationInput8.SetBounds(266, 214, 120, 22)
        Me.EquationInput9.SetBounds(266, 240, 120, 22)
        Me.CalculateButton.SetBounds(6, 276, 120, 24)
        Me.panel_equations.Dock = System.Windows.Forms.DockStyle.Fill
        Me.EquationInput10.SetBounds(266, 6, 120, 22)
        Me.EquationComboBox.SetBounds(136, 396, 120, 22)
        Me.ResultRichTextBox.SetBounds(6, 540, 420, 200)
        Me.ResultComboBox.SetBounds(266, 276, 120, 22)
        Me._stream_info_1.SetBounds(6, 20, 120, 22)
        Me._stream_info_5.SetBounds(136, 20, 120, 22)
        Me._stream_info_0.SetBounds(266, 20, 120, 22)
        Me._stream_info_4.SetBounds(396, 20, 120, 22)
        Me._stream_info_2.SetBounds(526, 20, 120, 22)
        Me._stream_info_3.SetBounds(656, 20, 120, 22)
        Me.per_sub_2_str1.SetBounds(6, 20, 120, 22)
        Me.fstreams.SetBounds(6, 20, 120, 22)
        Me.pchange.SetBounds(136, 20, 120, 22)
        Me.Text4.SetBounds(266, 20, 120, 22)
        Me.ncomp.SetBounds(6, 20, 120, 22)
        Me._Text5_5.SetBounds(396, 20, 120, 22)
        Me._Text5_6.SetBounds(526, 20, 120, 22)
        Me._Text5_7.SetBounds(656, 20, 120, 22)
        Me.AxWindowsMediaPlayer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbOverallProg.SetBounds(6, 32, 120, 22)
        Me.txtRipProgress.SetBounds(136, 32, 120, 22)
        Me.chkVbr.SetBounds(266, 32, 120, 22)
        Me.tbQuality.SetBounds(396, 32, 120, 22)
        Me.tbBitrate.SetBounds(526, 32, 120, 22)
        Me.gpbxEncoder.SetBounds(6, 64, 792, 574)
        Me.radOptMed.SetBounds(6, 20, 120, 22)
        Me.radOptWav.SetBounds(136, 20, 120, 22)
        Me.radOptLame.SetBounds(266, 20, 120, 22)
        Me.treeDrives.SetBounds(6, 156, 420, 200)
        Me.txtQuality.SetBounds(396, 20, 120, 22)
        Me.cmdQualityRate.SetBounds(526, 20, 120, 22)
        Me.label40.SetBounds(656, 20, 120, 22)
        Me.cmdBitrate.SetBounds(6, 46, 120, 22)
        Me.label41.SetBounds(136, 46, 120, 22)
        Me.label50.SetBounds(266, 46, 120, 22)
        Me.label100.SetBounds(396, 46, 120, 22)
        Me.cmdMusFormat.SetBounds(526, 46, 120, 22)
        Me.cmdCodec.SetBounds(656, 46, 120, 22)
        Me.cmdEncoder.SetBounds(6, 72, 120, 22)
        Me.button10.SetBounds(136, 72, 120, 24)
        Me.label101.SetBounds(266, 72, 120, 22)
        Me.button11.SetBounds(396, 72, 120, 24)
        Me.pbTrackRip.SetBounds(526, 72, 120, 22)
        Me.lbRip1.SetBounds(656, 72, 120, 22)
        Me.lbPro1.SetBounds(6, 98, 120, 22)
        Me.lbRip011.SetBounds(136, 98, 120, 22)
        Me.progRiping.SetBounds(266, 98, 120, 22)
        Me.btnSelFolder.SetBounds(396, 98, 120, 24)
        Me.txtSaveLocation.SetBounds(526, 98, 120, 22)
        Me.labRipLocation.SetBounds(656, 98, 120, 22)
        Me.vwRipTracksList.SetBounds(6, 362, 420, 200)
        Me.lbFileSize.SetBounds(6, 6, 120, 22)
        Me.label102.SetBounds(136, 6, 120, 22)
        Me.label103.SetBounds(266, 6, 120, 22)
        Me.label104.SetBounds(396, 6, 120, 22)
        Me.progressBarFilesPercentage.SetBounds(526, 6, 120, 22)
        Me.lstvwBurn.SetBounds(6, 90, 420, 200)
        Me.treeView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabmain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabmain.ItemSize = New System.Drawing.Size(42, 22)
        Me.panHeat.SetBounds(6, 226, 200, 60)
        Me.Frame8.SetBounds(6, 292, 792, 266)
        Me.f_text.SetBounds(6, 20, 120, 22)
        Me.tops_text.SetBounds(136, 20, 120, 22)
        Me.Command5.SetBounds(266, 20, 120, 24)
        Me.R_flux.SetBounds(396, 20, 120, 22)
        Me.bots_text.SetBounds(526, 20, 120, 22)
        Me.Rel_vol.SetBounds(656, 20, 120, 22)
        Me.rel_strip.SetBounds(6, 46, 120, 22)
        Me.Line40.SetBounds(136, 46, 120, 22)
        Me.Line39.SetBounds(266, 46, 120, 22)
        Me.Line38.SetBounds(396, 46, 120, 22)
        Me.Line37.SetBounds(526, 46, 120, 22)
        Me.Line36.SetBounds(656, 46, 120, 22)
        Me.Line35.SetBounds(6, 72, 120, 22)
        Me.Line34.SetBounds(136, 72, 120, 22)
        Me.Line33.SetBounds(266, 72, 120, 22)
        Me.Line32.SetBounds(396, 72, 120, 22)
        Me.Line31.SetBounds(526, 72, 120, 22)
        Me.Line30.SetBounds(656, 72, 120, 22)
        Me.Line29.SetBounds(6, 98, 120, 22)
        Me.Line28.SetBounds(136, 98, 120, 22)
        Me.Line27.SetBounds(266, 98, 120, 22)
        Me.Label60.SetBounds(396, 98, 120, 22)
        Me.Label61.SetBounds(526, 98, 120, 22)
        Me.Label62.SetBounds(656, 98, 120, 22)
        Me.Label63.SetBounds(6, 124, 120, 22)
        Me._Label8_2.SetBounds(136, 124, 120, 22)
        Me.Label64.SetBounds(266, 124, 120, 22)
        Me.Label65.SetBounds(396, 124, 120, 22)
        Me.Rect_num.SetBounds(526, 124, 120, 22)
        Me.strip_num.SetBounds(656, 124, 120, 22)
        Me.txtsmoker.SetBounds(6, 150, 120, 22)
        Me._Label8_1.SetBounds(136, 150, 120, 22)
        Me.Label67.SetBounds(266, 150, 120, 22)
        Me.Frame9.SetBounds(6, 564, 200, 60)
        Me.Label42.SetBounds(6, 20, 120, 22)
        Me.Frame10.SetBounds(6, 46, 792, 240)
        Me.Option1.SetBounds(6, 20, 120, 22)
        Me.Option2.SetBounds(136, 20, 120, 22)
        Me.Option3.SetBounds(266, 20, 120, 22)
        Me.Option4.SetBounds(396, 20, 120, 22)
        Me.amol.SetBounds(526, 20, 120, 22)
        Me.ch1.SetBounds(656, 20, 120, 22)
        Me.bmol.SetBounds(6, 46, 120, 22)
        Me.ch2.SetBounds(136, 46, 120, 22)
        Me.cmol.SetBounds(266, 46, 120, 22)
        Me.ch3.SetBounds(396, 46, 120, 22)
        Me.dmol.SetBounds(526, 46, 120, 22)
        Me.ch4.SetBounds(656, 46, 120, 22)
        Me.ch1m.SetBounds(6, 72, 120, 22)
        Me.ch1mw.SetBounds(136, 72, 120, 22)
        Me.ch2m.SetBounds(266, 72, 120, 22)
        Me.ch2mw.SetBounds(396, 72, 120, 22)
        Me.ch3m.SetBounds(526, 72, 120, 22)
        Me.ch3mw.SetBounds(656, 72, 120, 22)
        Me.ch4m.SetBounds(6, 98, 120, 22)
        Me.ch4mw.SetBounds(136, 98, 120, 22)
        Me.acon.SetBounds(266, 98, 120, 22)
        Me.bcon.SetBounds(396, 98, 120, 22)
        Me.ccon.SetBounds(526, 98, 120, 22)
        Me.mmswap.SetBounds(656, 98, 120, 22)
        Me.vch1.SetBounds(6, 124, 120, 22)
        Me.vch2.SetBounds(136, 124, 120, 22)
        Me.vch3.SetBounds(266, 124, 120, 22)
        Me.calch.SetBounds(396, 124, 120, 24)
        Me._Label9_5.SetBounds(526, 124, 120, 22)
        Me._Label9_1.SetBounds(656, 124, 120, 22)
        Me._Label9_2.SetBounds(6, 150, 120, 22)
        Me._Label9_3.SetBounds(136, 150, 120, 22)
        Me._Label2_4.SetBounds(266, 150, 120, 22)
        Me._Label3_4.SetBounds(396, 150, 120, 22)
        Me._Label2_1.SetBounds(526, 150, 120, 22)
        Me._Label3_1.SetBounds(656, 150, 120, 22)
        Me._Label2_2.SetBounds(6, 176, 120, 22)
        Me._Label3_2.SetBounds(136, 176, 120, 22)
        Me._Label2_3.SetBounds(266, 176, 120, 22)
        Me._Label3_3.SetBounds(396, 176, 120, 22)
        Me._Line1_2.SetBounds(526, 176, 120, 22)
        Me.Line44.SetBounds(656, 176, 120, 22)
        Me.Line43.SetBounds(6, 202, 120, 22)
        Me.Label68.SetBounds(136, 202, 120, 22)
        Me.Label69.SetBounds(266, 202, 120, 22)
        Me._Label7_5.SetBounds(396, 202, 120, 22)
        Me.lbFilesBurnPercentage.SetBounds(656, 6, 120, 22)
        Me.treeBurn.SetBounds(6, 296, 420, 200)
        Me.lbTotalSpace.SetBounds(6, 32, 120, 22)
        Me.lbFreeSpace.SetBounds(136, 32, 120, 22)
        Me.grpCdTypeBurn.SetBounds(6, 502, 792, 100)
        Me.toolStripBurn.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.radAudio.SetBounds(6, 20, 120, 22)
        Me.radData.SetBounds(136, 20, 120, 22)
        Me.lbCdromName.SetBounds(266, 20, 120, 22)
        Me.txtCdVolume.SetBounds(396, 20, 120, 22)
        Me.lbSpaceRqd.SetBounds(526, 20, 120, 22)
        Me.lbSizeBlank.SetBounds(656, 20, 120, 22)
        Me.lbDriveTime.SetBounds(6, 46, 120, 22)
        Me.progBurnBar.SetBounds(136, 46, 120, 22)
        Me.next_comp.SetBounds(6, 46, 120, 24)
        Me.prod_comp.SetBounds(136, 46, 120, 24)
        Me.h_change.SetBounds(266, 46, 120, 24)
        Me.en_okay.SetBounds(396, 46, 120, 24)
        Me.Command1.SetBounds(526, 46, 120, 24)
        Me.Temp_change.SetBounds(656, 46, 120, 22)
        Me.pstreams.SetBounds(6, 72, 120, 22)
        Me.en_print.SetBounds(136, 72, 120, 24)
        Me.Command2.SetBounds(266, 72, 120, 24)
        Me.com_name.SetBounds(396, 72, 120, 22)
        Me.Label20.SetBounds(526, 72, 120, 22)
        Me._Label2_0.SetBounds(656, 72, 120, 22)
        Me._Label3_0.SetBounds(6, 98, 120, 22)
        Me.Label21.SetBounds(136, 98, 120, 22)
        Me.Label22.SetBounds(266, 98, 120, 22)
        Me.Label38.SetBounds(396, 98, 120, 22)
        Me._Label7_0.SetBounds(526, 98, 120, 22)
        Me._Label8_0.SetBounds(656, 98, 120, 22)
        Me.nstream.SetBounds(6, 124, 120, 22)
        Me._Label10_1.SetBounds(136, 124, 120, 22)
        Me.Label39.SetBounds(266, 124, 120, 22)
        Me.Label43.SetBounds(396, 124, 120, 22)
        Me.n_num_lab.SetBounds(526, 124, 120, 22)
        Me.PictureBox4.SetBounds(6, 208, 420, 200)
        Me.grdData.Dock = System.Windows.Forms.DockStyle.Fill
        Me.labTrackInfo.SetBounds(6, 6, 120, 22)
        Me.HotspotLabel01.SetBounds(6, 6, 120, 22)
        Me.HotspotLabel02.SetBounds(136, 6, 120, 22)
        Me.HotspotLabel03.SetBounds(266, 6, 120, 22)
        Me.HotspotLabel04.SetBounds(396, 6, 120, 22)
        Me.HotspotLabel05.SetBounds(526, 6, 120, 22)
        Me.HotspotLabel06.SetBounds(656, 6, 120, 22)
        Me.HotspotLabel07.SetBounds(6, 32, 120, 22)
        Me.HotspotLabel08.SetBounds(136, 32, 120, 22)
        Me.HotspotLabel09.SetBounds(266, 32, 120, 22)
        Me.HotspotLabel10.SetBounds(396, 32, 120, 22)
        Me.HotspotLabel11.SetBounds(526, 32, 120, 22)
        Me.HotspotLabel12.SetBounds(656, 32, 120, 22)
        Me.HotspotLabel13.SetBounds(6, 58, 120, 22)
        Me.HotspotLabel14.SetBounds(136, 58, 120, 22)
        Me.HotspotLabel15.SetBounds(266, 58, 120, 22)
        Me.HotspotLabel16.SetBounds(396, 58, 120, 22)
        Me.HotspotLabel17.SetBounds(526, 58, 120, 22)
        Me.HotspotLabel18.SetBounds(656, 58, 120, 22)
        Me.HotspotLabel19.SetBounds(6, 84, 120, 22)
        Me.HotspotLabel20.SetBounds(136, 84, 120, 22)
        Me.HotspotLabel21.SetBounds(266, 84, 120, 22)
        Me.HotspotLabel22.SetBounds(396, 84, 120, 22)
        Me.HotspotLabel23.SetBounds(526, 84, 120, 22)
        Me.HotspotLabel24.SetBounds(656, 84, 120, 22)
        Me.HotspotLabel25.SetBounds(6, 110, 120, 22)
        Me.HotspotLabel26.SetBounds(136, 110, 120, 22)
        Me.HotspotLabel27.SetBounds(266, 110, 120, 22)
        Me.HotspotLabel28.SetBounds(396, 110, 120, 22)
        Me.HotspotLabel29.SetBounds(526, 110, 120, 22)
        Me.HotspotLabel30.SetBounds(656, 110, 120, 22)
        Me.HotspotLabel31.SetBounds(6, 136, 120, 22)
        Me.HotspotLabel32.SetBounds(136, 136, 120, 22)
        Me.HotspotLabel33.SetBounds(266, 136, 120, 22)
        Me.HotspotLabel34.SetBounds(396, 136, 120, 22)
        Me.EditLabel.SetBounds(526, 136, 120, 22)
        Me.HotspotLabel36.SetBounds(656, 136, 120, 22)
        Me.HotspotLabel37.SetBounds(6, 162, 120, 22)
        Me.HotspotLabel38.SetBounds(136, 162, 120, 22)
        Me.HotspotLabel39.SetBounds(266, 162, 120, 22)
        Me.HotspotLabel40.SetBounds(396, 162, 120, 22)
        Me.HotspotLabel41.SetBounds(526, 162, 120, 22)
        Me.HotspotLabel42.SetBounds(656, 162, 120, 22)
        Me.HotspotLabel43.SetBounds(6, 188, 120, 22)
        Me.HotspotLabel44.SetBounds(136, 188, 120, 22)
        Me.HotspotLabel45.SetBounds(266, 188, 120, 22)
        Me.HotspotLabel46.SetBounds(396, 188, 120, 22)
        Me.HotspotLabel47.SetBounds(526, 188, 120, 22)
        Me.HotspotLabel48.SetBounds(656, 188, 120, 22)
        Me.HotspotLabel49.SetBounds(6, 214, 120, 22)
        Me.Label.SetBounds(136, 214, 120, 22)
        Me.WordLabel.SetBounds(266, 214, 120, 22)
        Me.SubBlockLabel.SetBounds(396, 214, 120, 22)
        Me.PsiLabel.SetBounds(526, 214, 120, 22)
        Me.UuoLabel.SetBounds(656, 214, 120, 22)
        Me.lbuus.SetBounds(6, 240, 120, 22)
        Me.LvLabel.SetBounds(136, 240, 120, 22)
        Me.UupLabel.SetBounds(266, 240, 120, 22)
        Me.FlLabel.SetBounds(396, 240, 120, 22)
        Me.UutLabel.SetBounds(526, 240, 120, 22)
        Me.Label111.SetBounds(656, 240, 120, 22)
        Me.Frame2_truss.SetBounds(6, 876, 792, 266)
        Me._distr_5.SetBounds(396, 72, 120, 22)
        Me.txt_x6.SetBounds(526, 72, 120, 22)
        Me.txt_a6.SetBounds(656, 72, 120, 22)
        Me.txt_f6.SetBounds(6, 98, 120, 22)
        Me.YTextBox.SetBounds(136, 98, 120, 22)
        Me.YdTextBox.SetBounds(266, 98, 120, 22)
        Me.TcalButton.SetBounds(396, 98, 120, 24)
        Me._distr_4.SetBounds(526, 98, 120, 22)
        Me._distr_3.SetBounds(656, 98, 120, 22)
        Me.txt_x5.SetBounds(6, 124, 120, 22)
        Me.txt_a5.SetBounds(136, 124, 120, 22)
        Me.txt_f5.SetBounds(266, 124, 120, 22)
        Me.txt_x4.SetBounds(396, 124, 120, 22)
        Me.txt_a4.SetBounds(526, 124, 120, 22)
        Me.txt_f4.SetBounds(656, 124, 120, 22)
        Me.txt_x3.SetBounds(6, 150, 120, 22)
        Me.txt_a3.SetBounds(136, 150, 120, 22)
        Me.txt_f3.SetBounds(266, 150, 120, 22)
        Me.txt_x2.SetBounds(396, 150, 120, 22)
        Me.txt_a2.SetBounds(526, 150, 120, 22)
        Me.txt_f2.SetBounds(656, 150, 120, 22)
        Me.txt_x1.SetBounds(6, 176, 120, 22)
        Me.txt_a1.SetBounds(136, 176, 120, 22)
        Me.txt_f1.SetBounds(266, 176, 120, 22)
        Me._dis_x_5.SetBounds(396, 176, 120, 22)
        Me._dis_x_4.SetBounds(526, 176, 120, 22)
        Me._dis_x_3.SetBounds(656, 176, 120, 22)
        Me.Label12.SetBounds(6, 202, 120, 22)
        Me.Label13.SetBounds(136, 202, 120, 22)
        Me.Label14.SetBounds(266, 202, 120, 22)
        Me.Label15.SetBounds(396, 202, 120, 22)
        Me.Label17.SetBounds(526, 202, 120, 22)
        Me.Label18.SetBounds(656, 202, 120, 22)
        Me.Label19.SetBounds(6, 228, 120, 22)
        Me.lab_solution1.SetBounds(6, 6, 120, 22)
        Me.lab_ans_11.SetBounds(136, 6, 120, 22)
        Me.lbtitleresults.SetBounds(266, 6, 120, 22)
        Me.fileExplorerMenuItem.SetBounds(396, 6, 120, 22)
        Me.resultLabel.SetBounds(526, 6, 120, 22)
        Me.Splitprosim.Panel2MinSize = 300
        Me.Splitprosim.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ConvertPanel.SetBounds(6, 1148, 792, 188)
        Me.btncancel.SetBounds(266, 6, 120, 24)
        Me.btnrefresh_unitc.SetBounds(396, 6, 120, 24)
        Me.btnrefresh_unitg.SetBounds(526, 6, 120, 24)
        Me.lab_unitgroup.SetBounds(656, 6, 120, 22)
        Me.lab_unitsconvert.SetBounds(6, 32, 120, 22)
        Me.lab_entconvert.SetBounds(136, 32, 120, 22)
        Me.labunitconvert.SetBounds(266, 32, 120, 22)
        Me.btn_calcresults.SetBounds(396, 32, 120, 24)
        Me.lab_valueconvert.SetBounds(526, 32, 120, 22)
        Me.btndelete1.SetBounds(656, 32, 120, 24)
        Me.btndelete.SetBounds(6, 58, 120, 24)
        Me.lab_resultsln.SetBounds(136, 58, 120, 22)
        Me.lab_resulttxt.SetBounds(266, 58, 120, 22)
        Me.txtconvert.SetBounds(396, 58, 120, 22)
        Me.lab_disuntconv.SetBounds(526, 58, 120, 22)
        Me.cmb_unitslist1.SetBounds(656, 58, 120, 22)
        Me.cmd_unitsgroupadd.SetBounds(6, 84, 120, 22)
        Me.lab_title.SetBounds(136, 84, 120, 22)
        Me.txt_unitvalue.SetBounds(266, 84, 120, 22)
        Me.UnitsComboBox.SetBounds(396, 84, 120, 22)
        Me.btnbackuppath.SetBounds(526, 84, 120, 24)
        Me.btnimportexport.SetBounds(656, 84, 120, 24)
        Me.UnitsGroupBox.SetBounds(6, 116, 272, 60)
        Me.InfoLabel01.SetBounds(656, 6, 120, 22)
        Me.InfoLabel02.SetBounds(6, 32, 120, 22)
        Me.InfoLabel03.SetBounds(136, 32, 120, 22)
        Me.InfoLabel04.SetBounds(266, 32, 120, 22)
        Me.InfoLabel05.SetBounds(396, 32, 120, 22)
        Me.Label11.SetBounds(6, 20, 120, 22)
        Me.InfoLabel06.SetBounds(526, 32, 120, 22)
        Me.ResultTextBox.SetBounds(136, 20, 120, 22)
        Me.InfoLabel07.SetBounds(656, 32, 120, 22)
        Me.InfoLabel08.SetBounds(6, 58, 120, 22)
        Me.InfoLabel09.SetBounds(136, 58, 120, 22)
        Me.InfoLabel10.SetBounds(266, 58, 120, 22)
        Me.InfoLabel11.SetBounds(396, 58, 120, 22)
        Me.InfoLabel12.SetBounds(526, 58, 120, 22)
        Me.InfoLabel13.SetBounds(656, 58, 120, 22)
        Me.InfoLabel14.SetBounds(6, 84, 120, 22)
        Me.InfoLabel15.SetBounds(136, 84, 120, 22)
        Me.InfoLabel16.SetBounds(266, 84, 120, 22)
        Me.InfoLabel17.SetBounds(396, 84, 120, 22)
        Me.InfoLabel18.SetBounds(526, 84, 120, 22)
        Me.InfoLabel19.SetBounds(656, 84, 120, 22)
        Me.InfoLabel20.SetBounds(6, 110, 120, 22)
        Me.InfoLabel21.SetBounds(136, 110, 120, 22)
        Me.InfoLabel22.SetBounds(266, 110, 120, 22)
        Me.InfoLabel23.SetBounds(396, 110, 120, 22)
        Me.InfoLabel24.SetBounds(526, 110, 120, 22)
        Me.InfoLabel25.SetBounds(656, 110, 120, 22)
        Me.InfoLabel26.SetBounds(6, 136, 120, 22)
        Me.InfoLabel27.SetBounds(136, 136, 120, 22)
        Me.InfoLabel28.SetBounds(266, 136, 120, 22)
        Me.InfoLabel29.SetBounds(396, 136, 120, 22)
        Me.txttyping.SetBounds(6, 6, 120, 22)
        Me.txttyping.Visible = False
        Me.GraphChart.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txchemtyping.SetBounds(6, 6, 120, 22)
        Me.txchemtyping.Visible = False
        Me.ComboBoxSelection.SetBounds(396, 276, 120, 22)
        Me.MouseLabel01.SetBounds(656, 58, 120, 22)
        Me.MouseLabel02.SetBounds(6, 84, 120, 22)
        Me.MouseLabel03.SetBounds(136, 84, 120, 22)
        Me.Label66.SetBounds(266, 84, 120, 22)
        Me.Label75.SetBounds(396, 84, 120, 22)
        Me.Label76.SetBounds(526, 84, 120, 22)
        Me.Label82.SetBounds(656, 84, 120, 22)
        Me.Label83.SetBounds(6, 110, 120, 22)
        Me.Label84.SetBounds(136, 110, 120, 22)
        Me.Line15.SetBounds(266, 110, 120, 22)
        Me.Label85.SetBounds(396, 110, 120, 22)
        Me.Label87.SetBounds(526, 110, 120, 22)
        Me.Label88.SetBounds(656, 110, 120, 22)
        Me.Label89.SetBounds(6, 136, 120, 22)
        Me.Label90.SetBounds(136, 136, 120, 22)
        Me.Label91.SetBounds(266, 136, 120, 22)
        Me.Label92.SetBounds(396, 136, 120, 22)
        Me.Label93.SetBounds(526, 136, 120, 22)
        Me.Line13.SetBounds(656, 136, 120, 22)
        Me.Line12.SetBounds(6, 162, 120, 22)
        Me.Line11.SetBounds(136, 162, 120, 22)
        Me.Line10.SetBounds(266, 162, 120, 22)
        Me.Line9.SetBounds(396, 162, 120, 22)
        Me.Line8.SetBounds(526, 162, 120, 22)
        Me.Line7.SetBounds(656, 162, 120, 22)
        Me.Line6.SetBounds(6, 188, 120, 22)
        Me.Line5.SetBounds(136, 188, 120, 22)
        Me.Line4.SetBounds(266, 188, 120, 22)
        Me.Line3.SetBounds(396, 188, 120, 22)
        Me.Label94.SetBounds(526, 188, 120, 22)
        Me.Label95.SetBounds(656, 188, 120, 22)
        Me._Label121_13.SetBounds(6, 214, 120, 22)
        Me._Label121_12.SetBounds(136, 214, 120, 22)
        Me._Label121_11.SetBounds(266, 214, 120, 22)
        Me._Label121_10.SetBounds(396, 214, 120, 22)
        Me._Label121_9.SetBounds(526, 214, 120, 22)
        Me._Label121_8.SetBounds(656, 214, 120, 22)
        Me._Label121_7.SetBounds(6, 240, 120, 22)
        Me._Label121_6.SetBounds(136, 240, 120, 22)
        Me._Label121_5.SetBounds(266, 240, 120, 22)
        Me._Label121_4.SetBounds(396, 240, 120, 22)
        Me._Label121_3.SetBounds(526, 240, 120, 22)
        Me._Label121_2.SetBounds(656, 240, 120, 22)
        Me._Label121_1.SetBounds(6, 266, 120, 22)
        Me.Label129.SetBounds(136, 266, 120, 22)
        Me.Label128.SetBounds(266, 266, 120, 22)
        Me.Label127.SetBounds(396, 266, 120, 22)
        Me.Label126.SetBounds(526, 266, 120, 22)
        Me.Label125.SetBounds(656, 266, 120, 22)
        Me.Label124.SetBounds(6, 292, 120, 22)
        Me.Label123.SetBounds(136, 292, 120, 22)
        Me.Label122.SetBounds(266, 292, 120, 22)
        Me._Label121_0.SetBounds(396, 292, 120, 22)
        Me.MouseLabel04.SetBounds(526, 292, 120, 22)
        Me.MouseLabel05.SetBounds(656, 292, 120, 22)
        Me.MouseLabel06.SetBounds(6, 318, 120, 22)
        Me.MouseLabel07.SetBounds(136, 318, 120, 22)
        Me.MouseLabel08.SetBounds(266, 318, 120, 22)
        Me.MouseLabel09.SetBounds(396, 318, 120, 22)
        Me.MouseLabel10.SetBounds(526, 318, 120, 22)
        Me.impan.SetBounds(6, 1342, 432, 218)
        Me.pb1.SetBounds(6, 6, 420, 200)
        Me.panDataFiles.SetBounds(6, 1566, 864, 394)
        Me.splitContainer6.SetBounds(6, 6, 852, 376)
        Me.grpDataGrid.SetBounds(6, 6, 816, 358)
        Me.label97.SetBounds(6, 20, 120, 22)
        Me.label86.SetBounds(136, 20, 120, 22)
        Me.btnDataGrid.SetBounds(266, 20, 120, 24)
        Me.numColumns.SetBounds(396, 20, 120, 22)
        Me.lbFileDescription.SetBounds(526, 20, 120, 22)
        Me.dataGridViewData.SetBounds(6, 52, 420, 200)
        Me.panel1.SetBounds(6, 258, 804, 88)
        Me.panel2.SetBounds(6, 6, 792, 70)
        Me.btnrestore.SetBounds(6, 6, 120, 24)
        Me.labEqus10.SetBounds(136, 6, 120, 22)
        Me.labEqus9.SetBounds(266, 6, 120, 22)
        Me.labEqus8.SetBounds(396, 6, 120, 22)
        Me.labEqus7.SetBounds(526, 6, 120, 22)
        Me.labEqus6.SetBounds(656, 6, 120, 22)
        Me.labEqus5.SetBounds(6, 32, 120, 22)
        Me.labEqus4.SetBounds(136, 32, 120, 22)
        Me.labEqus3.SetBounds(266, 32, 120, 22)
        Me.lab8.SetBounds(6, 6, 120, 22)
        Me.lab7.SetBounds(136, 6, 120, 22)
        Me.lab6.SetBounds(266, 6, 120, 22)
        Me.lab5.SetBounds(396, 6, 120, 22)
        Me.lab4.SetBounds(526, 6, 120, 22)
        Me.lab3.SetBounds(656, 6, 120, 22)
        Me.lab2.SetBounds(6, 32, 120, 22)
        Me.lab1.SetBounds(136, 32, 120, 22)
        Me.btnApply1.SetBounds(266, 32, 120, 24)
        Me.tboxSd.SetBounds(396, 32, 120, 22)
        Me.tboxId.SetBounds(526, 32, 120, 22)
        Me.tbox24.SetBounds(656, 32, 120, 22)
        Me.tbox23.SetBounds(6, 58, 120, 22)
        Me.tbox22.SetBounds(136, 58, 120, 22)
        Me.tbox21.SetBounds(266, 58, 120, 22)
        Me.tbox20.SetBounds(396, 58, 120, 22)
        Me.tbox19.SetBounds(526, 58, 120, 22)
        Me.tbox18.SetBounds(656, 58, 120, 22)
        Me.tbox17.SetBounds(6, 84, 120, 22)
        Me.tbox16.SetBounds(136, 84, 120, 22)
        Me.tbox15.SetBounds(266, 84, 120, 22)
        Me.tbox14.SetBounds(396, 84, 120, 22)
        Me.tbox13.SetBounds(526, 84, 120, 22)
        Me.tbox12.SetBounds(656, 84, 120, 22)
        Me.tbox11.SetBounds(6, 110, 120, 22)
        Me.tbox10.SetBounds(136, 110, 120, 22)
        Me.tbox9.SetBounds(266, 110, 120, 22)
        Me.tbox8.SetBounds(396, 110, 120, 22)
        Me.tbox7.SetBounds(526, 110, 120, 22)
        Me.tbox6.SetBounds(656, 110, 120, 22)
        Me.tbox5.SetBounds(6, 136, 120, 22)
        Me.tbox4.SetBounds(136, 136, 120, 22)
        Me.tbox3.SetBounds(266, 136, 120, 22)
        Me.tbox2.SetBounds(396, 136, 120, 22)
        Me.tbox1.SetBounds(526, 136, 120, 22)
        Me.panel1Grpbx2.SetBounds(6, 1966, 792, 278)
        Me.btnChem8.SetBounds(656, 136, 120, 24)
        Me.labChemAns6.SetBounds(6, 162, 120, 22)
        Me.Label106.SetBounds(136, 162, 120, 22)
        Me.labChemAns5.SetBounds(266, 162, 120, 22)
        Me.lbInstru1.SetBounds(396, 162, 120, 22)
        Me.labChemAns4.SetBounds(526, 162, 120, 22)
        Me.labChemAns13.SetBounds(656, 162, 120, 22)
        Me.labChemAns7.SetBounds(6, 188, 120, 22)
        Me.labChemAns3.SetBounds(136, 188, 120, 22)
        Me.labChemAns21.SetBounds(266, 188, 120, 22)
        Me.labChemAns2.SetBounds(396, 188, 120, 22)
        Me.labChemAns17.SetBounds(526, 188, 120, 22)
        Me.labChemAns1.SetBounds(656, 188, 120, 22)
        Me.btnChem7.SetBounds(6, 214, 120, 24)
        Me.btnChem6.SetBounds(136, 214, 120, 24)
        Me.labChemAns12.SetBounds(266, 214, 120, 22)
        Me.btnChem5.SetBounds(396, 214, 120, 24)
        Me.lbc4b.SetBounds(526, 214, 120, 22)
        Me.btnChem4.SetBounds(656, 214, 120, 24)
        Me.labChemAns11.SetBounds(6, 240, 120, 22)
        Me._Label8_7.SetBounds(396, 150, 120, 22)
        Me._Label10_0.SetBounds(526, 150, 120, 22)
        Me._Label7_1.SetBounds(656, 150, 120, 22)
        Me._Label8_6.SetBounds(6, 176, 120, 22)
        Me._Label7_2.SetBounds(136, 176, 120, 22)
        Me._Label8_5.SetBounds(266, 176, 120, 22)
        Me._Label7_3.SetBounds(396, 176, 120, 22)
        Me._Label8_3.SetBounds(526, 176, 120, 22)
        Me._Label7_4.SetBounds(656, 176, 120, 22)
        Me._Label8_4.SetBounds(6, 202, 120, 22)
        Me._Label9_4.SetBounds(136, 202, 120, 22)
        Me.Label70.SetBounds(266, 202, 120, 22)
        Me.Label71.SetBounds(396, 202, 120, 22)
        Me.Label72.SetBounds(526, 202, 120, 22)
        Me.Label73.SetBounds(656, 202, 120, 22)
        Me.Line42.SetBounds(6, 228, 120, 22)
        Me.Line41.SetBounds(136, 228, 120, 22)
        Me.Label74.SetBounds(266, 228, 120, 22)
        Me._Line1_1.SetBounds(396, 228, 120, 22)
        Me.Frame2.SetBounds(6, 2250, 402, 60)
        Me.Label81.SetBounds(6, 20, 120, 22)
        Me.Label80.SetBounds(136, 20, 120, 22)
        Me.Label79.SetBounds(266, 20, 120, 22)
        Me.unitf.SetBounds(6, 130, 532, 60)
        Me.weights.SetBounds(6, 20, 120, 22)
        Me.volume.SetBounds(136, 20, 120, 22)
        Me.massv.SetBounds(266, 20, 120, 22)
        Me.massmol.SetBounds(396, 20, 120, 22)
        Me.Frammol.SetBounds(6, 46, 792, 408)
        Me.compn.SetBounds(136, 20, 120, 22)
        Me.mol_okay.SetBounds(266, 20, 120, 24)
        Me.Command4.SetBounds(396, 20, 120, 24)
        Me.ptable.SetBounds(526, 20, 120, 24)
        Me.mol_clear.SetBounds(656, 20, 120, 24)
        Me.comp_name.SetBounds(6, 46, 120, 22)
        Me._data_1_0.SetBounds(136, 46, 120, 22)
        Me._data_1_1.SetBounds(266, 46, 120, 22)
        Me._data_1_2.SetBounds(396, 46, 120, 22)
        Me._data_1_3.SetBounds(526, 46, 120, 22)
        Me._data_1_4.SetBounds(656, 46, 120, 22)
        Me.mol_print.SetBounds(6, 72, 120, 24)
        Me.mol_save.SetBounds(136, 72, 120, 24)
        Me.Label44.SetBounds(266, 72, 120, 22)
        Me.Label45.SetBounds(396, 72, 120, 22)
        Me._data_label_0.SetBounds(526, 72, 120, 22)
        Me._data_label_1.SetBounds(656, 72, 120, 22)
        Me._data_label_2.SetBounds(6, 98, 120, 22)
        Me._data_label_3.SetBounds(136, 98, 120, 22)
        Me.Label46.SetBounds(266, 98, 120, 22)
        Me.Frame3.SetBounds(6, 2730, 804, 596)
        Me.ActionButton.SetBounds(6, 46, 120, 24)
        Me.cdilution.SetBounds(6, 78, 200, 60)
        Me.redilutionf.SetBounds(6, 144, 200, 60)
        Me.Frame7.SetBounds(6, 210, 200, 60)
        Me.dresults.SetBounds(6, 20, 120, 24)
        Me.massoutf.SetBounds(6, 276, 200, 60)
        Me.Frame6.SetBounds(6, 342, 200, 60)
        Me.Frame5.SetBounds(6, 408, 200, 60)
        Me.Frame4.SetBounds(6, 474, 792, 110)
        Me.per_sub2_str2.SetBounds(136, 20, 120, 22)
        Me.per_sub2_str3.SetBounds(266, 20, 120, 22)
        Me.Check1.SetBounds(396, 20, 120, 22)
        Me.Label47.SetBounds(526, 20, 120, 22)
        Me.Label48.SetBounds(656, 20, 120, 22)
        Me.Label49.SetBounds(6, 46, 120, 22)
        Me.Label51.SetBounds(136, 46, 120, 22)
        Me.Label52.SetBounds(266, 46, 120, 22)
        Me.Label53.SetBounds(396, 46, 120, 22)
        Me.Label54.SetBounds(526, 46, 120, 22)
        Me.Label55.SetBounds(656, 46, 120, 22)
        Me.Label56.SetBounds(6, 72, 120, 22)
        Me.Label57.SetBounds(136, 72, 120, 22)
        Me.Label58.SetBounds(266, 72, 120, 22)
        Me.Frame1.SetBounds(6, 3332, 792, 832)
        Me._Text5_1.SetBounds(656, 124, 120, 22)
        Me._Text5_2.SetBounds(6, 150, 120, 22)
        Me._Text5_3.SetBounds(136, 150, 120, 22)
        Me._Text5_4.SetBounds(266, 150, 120, 22)
        Me._Text5_8.SetBounds(396, 150, 120, 22)
        Me._Text5_9.SetBounds(526, 150, 120, 22)
        Me._Text5_10.SetBounds(656, 150, 120, 22)
        Me._Text5_11.SetBounds(6, 176, 120, 22)
        Me.H.SetBounds(6, 266, 120, 22)
        Me.Nd.SetBounds(136, 266, 120, 22)
        Me.ac.SetBounds(266, 266, 120, 22)
        Me.am.SetBounds(396, 266, 120, 22)
        Me.ar.SetBounds(526, 266, 120, 22)
        Me.at.SetBounds(656, 266, 120, 22)
        Me.bi.SetBounds(6, 292, 120, 22)
        Me.bk.SetBounds(136, 292, 120, 22)
        Me.br.SetBounds(266, 292, 120, 22)
        Me.ce.SetBounds(396, 292, 120, 22)
        Me.cf.SetBounds(526, 292, 120, 22)
        Me.cl.SetBounds(656, 292, 120, 22)
        Me.cm.SetBounds(6, 318, 120, 22)
        Me.dy.SetBounds(136, 318, 120, 22)
        Me.er.SetBounds(266, 318, 120, 22)
        Me.es1.SetBounds(396, 318, 120, 22)
        Me.eu.SetBounds(526, 318, 120, 22)
        Me.f.SetBounds(656, 318, 120, 22)
        Me.fm.SetBounds(6, 344, 120, 22)
        Me.gd.SetBounds(136, 344, 120, 22)
        Me.ge.SetBounds(266, 344, 120, 22)
        Me.he.SetBounds(396, 344, 120, 22)
        Me.ho.SetBounds(526, 344, 120, 22)
        Me.kr.SetBounds(656, 344, 120, 22)
        Me.l.SetBounds(6, 370, 120, 22)
        Me.la.SetBounds(136, 370, 120, 22)
        Me.li.SetBounds(266, 370, 120, 22)
        Me.lr.SetBounds(396, 370, 120, 22)
        Me.lu.SetBounds(526, 370, 120, 22)
        Me.md.SetBounds(656, 370, 120, 22)
        Me.n.SetBounds(6, 396, 120, 22)
        Me.ne.SetBounds(136, 396, 120, 22)
        Me.no.SetBounds(266, 396, 120, 22)
        Me.np.SetBounds(396, 396, 120, 22)
        Me.o.SetBounds(526, 396, 120, 22)
        Me.p.SetBounds(656, 396, 120, 22)
        Me.pa.SetBounds(6, 422, 120, 22)
        Me.pb.SetBounds(136, 422, 120, 22)
        Me.pm.SetBounds(266, 422, 120, 22)
        Me.po.SetBounds(396, 422, 120, 22)
        Me.pr.SetBounds(526, 422, 120, 22)
        Me.pu.SetBounds(656, 422, 120, 22)
        Me.rn.SetBounds(6, 448, 120, 22)
        Me.se.SetBounds(136, 448, 120, 22)
        Me.sm.SetBounds(266, 448, 120, 22)
        Me.sn.SetBounds(396, 448, 120, 22)
        Me.tI.SetBounds(526, 448, 120, 22)
        Me.tb.SetBounds(656, 448, 120, 22)
        Me.te.SetBounds(6, 474, 120, 22)
        Me.th.SetBounds(136, 474, 120, 22)
        Me.tm.SetBounds(266, 474, 120, 22)
        Me.u.SetBounds(396, 474, 120, 22)
        Me.unn.SetBounds(526, 474, 120, 22)
        Me.uub.SetBounds(656, 474, 120, 22)
        Me.uun.SetBounds(6, 500, 120, 22)
        Me.xe.SetBounds(136, 500, 120, 22)
        Me.yb.SetBounds(266, 500, 120, 22)
        Me.ComboBox1.SetBounds(6, 6, 120, 22)
        Me.pan_heat.SetBounds(6, 4170, 432, 456)
        Me.Button1.SetBounds(136, 6, 120, 24)
        Me.StreamGrid.SetBounds(6, 414, 420, 200)
        Me.DataGridHeat.SetBounds(6, 38, 420, 200)
        Me.cis.SetBounds(6, 196, 420, 200)
        Me.cis.AllowUserToAddRows = False
        Me.PBHBal1.SetBounds(6, 244, 420, 200)
        Me.pbStreams.SetBounds(6, 620, 420, 200)
        Me.SplitContainermain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainertreeviewinstru.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.ItemSize = New System.Drawing.Size(42, 22)
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.treenetwork.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MusicListView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WebBrowser2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panvidcontrols.Dock = System.Windows.Forms.DockStyle.Bottom
        ' The player bar goes under the labels and position bar it shares its panel with; they stand in three columns.
        Me.panvidcontrols.Height = 106
        Me.toolstripav.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.labtracktotaltime.SetBounds(136, 6, 120, 22)
        Me.balupdown.SetBounds(266, 6, 120, 22)
        Me.labtimeprogress.SetBounds(136, 32, 120, 22)
        Me.labtrack.SetBounds(136, 58, 120, 22)
        Me.Lbbalance.SetBounds(266, 32, 120, 22)
        Me.SplitContainer5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Treewebview.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PreviewBrowser.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lab_ans_prs_71.SetBounds(440, 310, 340, 22)
        Me.lab_ans_prs_81.SetBounds(440, 336, 340, 22)
        Me.lab_ans_21.SetBounds(6, 162, 120, 22)
        Me.lab_ans_prs_101.SetBounds(440, 388, 340, 22)
        Me.lab_ans_prs_91.SetBounds(440, 362, 340, 22)
        Me.lab_ans_41.SetBounds(396, 162, 120, 22)
        Me.lab_ans_31.SetBounds(526, 162, 120, 22)
        Me.lab_ans_prs_121.SetBounds(440, 440, 340, 22)
        Me.lab_ans_prs_111.SetBounds(440, 414, 340, 22)
        Me.lab_ans_61.SetBounds(136, 188, 120, 22)
        Me.lab_ans_51.SetBounds(266, 188, 120, 22)
        Me.lab_ans_prs_131.SetBounds(440, 466, 340, 22)
        Me.lab_ans_71.SetBounds(440, 466, 340, 22)
        Me.SplitContainer9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbdiscspacewarning.SetBounds(266, 32, 120, 22)
        Me.SplitContainer11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.as_Renamed.SetBounds(396, 500, 120, 22)
        Me.In_Renamed.SetBounds(526, 500, 120, 22)
        Me.ga.SetBounds(656, 500, 120, 22)
        Me.c.SetBounds(6, 526, 120, 22)
        Me.aI.SetBounds(136, 526, 120, 22)
        Me.fr.SetBounds(266, 526, 120, 22)
        Me.une.SetBounds(396, 526, 120, 22)
        Me.uno.SetBounds(526, 526, 120, 22)
        Me.hg.SetBounds(656, 526, 120, 22)
        Me.au.SetBounds(6, 552, 120, 22)
        Me.cd.SetBounds(136, 552, 120, 22)
        Me.ag.SetBounds(266, 552, 120, 22)
        Me.zn.SetBounds(396, 552, 120, 22)
        Me.cu.SetBounds(526, 552, 120, 22)
        Me.uns.SetBounds(656, 552, 120, 22)
        Me.unh.SetBounds(6, 578, 120, 22)
        Me.pt.SetBounds(136, 578, 120, 22)
        Me.ir.SetBounds(266, 578, 120, 22)
        Me.pd.SetBounds(396, 578, 120, 22)
        Me.rh.SetBounds(526, 578, 120, 22)
        Me.ni.SetBounds(656, 578, 120, 22)
        Me.co.SetBounds(6, 604, 120, 22)
        Me.unp.SetBounds(136, 604, 120, 22)
        Me.os.SetBounds(266, 604, 120, 22)
        Me.re.SetBounds(396, 604, 120, 22)
        Me.ru.SetBounds(526, 604, 120, 22)
        Me.tc.SetBounds(656, 604, 120, 22)
        Me.fe.SetBounds(6, 630, 120, 22)
        Me.mn.SetBounds(136, 630, 120, 22)
        Me.ta.SetBounds(266, 630, 120, 22)
        Me.mo.SetBounds(396, 630, 120, 22)
        Me.nb.SetBounds(526, 630, 120, 22)
        Me.cr.SetBounds(656, 630, 120, 22)
        Me.v.SetBounds(6, 656, 120, 22)
        Me.unq.SetBounds(136, 656, 120, 22)
        Me.act.SetBounds(266, 656, 120, 22)
        Me.hf.SetBounds(396, 656, 120, 22)
        Me.lan.SetBounds(526, 656, 120, 22)
        Me.zr.SetBounds(656, 656, 120, 22)
        Me.y.SetBounds(6, 682, 120, 22)
        Me.ti1.SetBounds(136, 682, 120, 22)
        Me.sc.SetBounds(266, 682, 120, 22)
        Me.ra.SetBounds(396, 682, 120, 22)
        Me.lbb.SetBounds(526, 682, 120, 22)
        Me.ba.SetBounds(656, 682, 120, 22)
        Me.cs.SetBounds(6, 708, 120, 22)
        Me.sr.SetBounds(136, 708, 120, 22)
        Me.rb.SetBounds(266, 708, 120, 22)
        Me.ca.SetBounds(396, 708, 120, 22)
        Me.lbk.SetBounds(526, 708, 120, 22)
        Me.mg.SetBounds(656, 708, 120, 22)
        Me.na.SetBounds(6, 734, 120, 22)
        Me.be.SetBounds(136, 734, 120, 22)
        Me.panel_unit.SetBounds(6, 4632, 200, 60)
        Me.cmb_covertlist.SetBounds(6, 6, 120, 22)
        Me.GroupBox3.SetBounds(786, 6, 792, 318)
        Me.lbcc4.SetBounds(6, 20, 120, 22)
        Me.lbcc3.SetBounds(136, 20, 120, 22)
        Me.lbcc2.SetBounds(266, 20, 120, 22)
        Me.lbcc1.SetBounds(396, 20, 120, 22)
        Me.Label107.SetBounds(526, 20, 120, 22)
        Me.lbinstru_2.SetBounds(656, 20, 120, 22)
        Me.tbox_molw.SetBounds(6, 46, 120, 22)
        Me.lab_32.SetBounds(136, 46, 120, 22)
        Me.lab_31.SetBounds(266, 46, 120, 22)
        Me.lab_30.SetBounds(396, 46, 120, 22)
        Me.lab_29.SetBounds(526, 46, 120, 22)
        Me.lab_28.SetBounds(656, 46, 120, 22)
        Me.lab_27.SetBounds(6, 72, 120, 22)
        Me.Lab_26.SetBounds(136, 72, 120, 22)
        Me.Lab_25.SetBounds(266, 72, 120, 22)
        Me.Lab_24.SetBounds(396, 72, 120, 22)
        Me.Lab_23.SetBounds(526, 72, 120, 22)
        Me.Lab_22.SetBounds(656, 72, 120, 22)
        Me.Lab_21.SetBounds(6, 98, 120, 22)
        Me.Lab_20.SetBounds(136, 98, 120, 22)
        Me.Lab_19.SetBounds(266, 98, 120, 22)
        Me.Lab_18.SetBounds(396, 98, 120, 22)
        Me.Lab_17.SetBounds(526, 98, 120, 22)
        Me.Lab_16.SetBounds(656, 98, 120, 22)
        Me.Lab_15.SetBounds(6, 124, 120, 22)
        Me.Lab_14.SetBounds(136, 124, 120, 22)
        Me.Lab_13.SetBounds(266, 124, 120, 22)
        Me.Lab_11.SetBounds(396, 124, 120, 22)
        Me.Lab_10.SetBounds(526, 124, 120, 22)
        Me.Lab_8.SetBounds(656, 124, 120, 22)
        Me.Lab_7.SetBounds(6, 150, 120, 22)
        Me.Lab_6.SetBounds(136, 150, 120, 22)
        Me.Lab_5.SetBounds(266, 150, 120, 22)
        Me.Lab_4.SetBounds(396, 150, 120, 22)
        Me.Lab_3.SetBounds(526, 150, 120, 22)
        Me.Lab_2.SetBounds(656, 150, 120, 22)
        Me.Lab_1.SetBounds(6, 176, 120, 22)
        Me.btn_apply1.SetBounds(136, 176, 120, 24)
        Me.tbox_sd.SetBounds(266, 176, 120, 22)
        Me.tbox_id.SetBounds(396, 176, 120, 22)
        Me.tbox_24.SetBounds(526, 176, 120, 22)
        Me.tbox_23.SetBounds(656, 176, 120, 22)
        Me.tbox_22.SetBounds(6, 202, 120, 22)
        Me.tbox_21.SetBounds(136, 202, 120, 22)
        Me.tbox_20.SetBounds(266, 202, 120, 22)
        Me.tbox_19.SetBounds(396, 202, 120, 22)
        Me.tbox_18.SetBounds(526, 202, 120, 22)
        Me.tbox_17.SetBounds(656, 202, 120, 22)
        Me.tbox_16.SetBounds(6, 228, 120, 22)
        Me.tbox_15.SetBounds(136, 228, 120, 22)
        Me.tbox_14.SetBounds(266, 228, 120, 22)
        Me.tbox_13.SetBounds(396, 228, 120, 22)
        Me.tbox_12.SetBounds(526, 228, 120, 22)
        Me.tbox_11.SetBounds(656, 228, 120, 22)
        Me.tbox_10.SetBounds(6, 254, 120, 22)
        Me.tbox_9.SetBounds(136, 254, 120, 22)
        Me.tbox_8.SetBounds(266, 254, 120, 22)
        Me.tbox_7.SetBounds(396, 254, 120, 22)
        Me.tbox_6.SetBounds(526, 254, 120, 22)
        Me.Tbox_5.SetBounds(656, 254, 120, 22)
        Me.TBox_4.SetBounds(6, 280, 120, 22)
        Me.tbox_3.SetBounds(136, 280, 120, 22)
        Me.tbox_2.SetBounds(266, 280, 120, 22)
        Me.tbox_1.SetBounds(396, 280, 120, 22)
        Me.GroupBox2.SetBounds(6, 5022, 200, 60)
        Me.Panel1_grpbx2.SetBounds(6, 5088, 792, 200)
        Me.btn_chem_8.SetBounds(6, 6, 120, 24)
        Me.lab_chem_ans_6.SetBounds(136, 6, 120, 22)
        Me.lab_chem_ans_5.SetBounds(266, 6, 120, 22)
        Me.lbinstru_1.SetBounds(396, 6, 120, 22)
        Me.lab_chem_ans_4.SetBounds(526, 6, 120, 22)
        Me.lab_chem_ans_13.SetBounds(656, 6, 120, 22)
        Me.lab_chem_ans_7.SetBounds(6, 32, 120, 22)
        Me.lbc5.SetBounds(136, 32, 120, 22)
        Me.lab_chem_ans_3.SetBounds(266, 32, 120, 22)
        Me.lab_chem_ans_21.SetBounds(396, 32, 120, 22)
        Me.lab_chem_ans_2.SetBounds(526, 32, 120, 22)
        Me.lab_chem_ans_17.SetBounds(656, 32, 120, 22)
        Me.lab_chem_ans_1.SetBounds(6, 58, 120, 22)
        Me.btn_chem_7.SetBounds(136, 58, 120, 24)
        Me.btn_chem_6.SetBounds(266, 58, 120, 24)
        Me.lab_chem_ans_12.SetBounds(396, 58, 120, 22)
        Me.btn_chem_5.SetBounds(526, 58, 120, 24)
        Me.lbc4.SetBounds(656, 58, 120, 22)
        Me.btn_chem_4.SetBounds(6, 84, 120, 24)
        Me.lab_chem_ans_11.SetBounds(136, 84, 120, 22)
        Me.btn_chem_3.SetBounds(266, 84, 120, 24)
        Me.btn_chem_2.SetBounds(396, 84, 120, 24)
        Me.lab_chem_ans_10.SetBounds(526, 84, 120, 22)
        Me.btn_chem_1.SetBounds(656, 84, 120, 24)
        Me.lbc3.SetBounds(6, 110, 120, 22)
        Me.lab_chem_ans_20.SetBounds(136, 110, 120, 22)
        Me.lab_chem_ans_19.SetBounds(266, 110, 120, 22)
        Me.lbc2.SetBounds(396, 110, 120, 22)
        Me.lab_chem_ans_18.SetBounds(526, 110, 120, 22)
        Me.lab_chem_ans_16.SetBounds(656, 110, 120, 22)
        Me.lab_chem_ans_15.SetBounds(6, 136, 120, 22)
        Me.lab_chem_ans_14.SetBounds(136, 136, 120, 22)
        Me.lab_chem_name_4.SetBounds(266, 136, 120, 22)
        Me.lab_chem_name_3.SetBounds(396, 136, 120, 22)
        Me.txt_chem_1.SetBounds(526, 136, 120, 22)
        Me.lab_chem_ans_9.SetBounds(656, 136, 120, 22)
        Me.txt_chem_4.SetBounds(6, 162, 120, 22)
        Me.lab_chem_ans_8.SetBounds(136, 162, 120, 22)
        Me.txt_chem_2.SetBounds(266, 162, 120, 22)
        Me.txt_chem_3.SetBounds(396, 162, 120, 22)
        Me.lab_chem_name_1.SetBounds(526, 162, 120, 22)
        Me.lab_chem_name_2.SetBounds(656, 162, 120, 22)
        Me.grpbox_chemical.SetBounds(6, 5294, 792, 136)
        Me.Label10.SetBounds(6, 20, 120, 22)
        Me.btn_apply.SetBounds(136, 20, 120, 24)
        Me.vptemp.SetBounds(266, 20, 120, 22)
        Me.ptemp.SetBounds(396, 20, 120, 22)
        Me.cname.SetBounds(526, 20, 120, 22)
        Me.chem_lab_9.SetBounds(656, 20, 120, 22)
        Me.chem_lab_10.SetBounds(6, 46, 120, 22)
        Me.chem_lab_11.SetBounds(136, 46, 120, 22)
        Me.chem_lab_12.SetBounds(266, 46, 120, 22)
        Me.chem_lab_13.SetBounds(396, 46, 120, 22)
        Me.chem_lab_14.SetBounds(526, 46, 120, 22)
        Me.chem_lab_15.SetBounds(656, 46, 120, 22)
        Me.chem_lab_5.SetBounds(6, 72, 120, 22)
        Me.chem_lab_6.SetBounds(136, 72, 120, 22)
        Me.chem_lab_7.SetBounds(266, 72, 120, 22)
        Me.chem_lab_8.SetBounds(396, 72, 120, 22)
        Me.chem_lab_3.SetBounds(526, 72, 120, 22)
        Me.chem_lab_4.SetBounds(656, 72, 120, 22)
        Me.chem_lab_2.SetBounds(6, 98, 120, 22)
        Me.chem_lab_1.SetBounds(136, 98, 120, 22)
        Me.chem_lab_name.SetBounds(266, 98, 120, 22)
        Me.chem_lab_16.SetBounds(396, 98, 120, 22)
        Me.richcalcdisplay.SetBounds(6, 558, 420, 200)
        ' The calculator page's two tool strips stand right of the display, in front of the split container.
        Me.ToolStripcalculator.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStripcalculator.SetBounds(436, 558, 340, 25)
        Me.MainToolStrip.Dock = System.Windows.Forms.DockStyle.None
        Me.MainToolStrip.SetBounds(436, 588, 340, 25)
        Me.pan_datafiles.SetBounds(6, 5436, 792, 354)
        Me.Lab_equs10.SetBounds(6, 6, 120, 22)
        Me.Lab_equs9.SetBounds(136, 6, 120, 22)
        Me.Lab_equs8.SetBounds(266, 6, 120, 22)
        Me.Lab_equs7.SetBounds(396, 6, 120, 22)
        Me.Lab_equs6.SetBounds(526, 6, 120, 22)
        Me.Lab_equs5.SetBounds(656, 6, 120, 22)
        Me.Lab_equs4.SetBounds(6, 32, 120, 22)
        Me.Lab_equs3.SetBounds(136, 32, 120, 22)
        Me.Lab_equs2.SetBounds(266, 32, 120, 22)
        Me.Lab_equs1.SetBounds(396, 32, 120, 22)
        Me._L7_0_.SetBounds(526, 32, 120, 22)
        Me._dis_x_2_.SetBounds(656, 32, 120, 22)
        Me._dis_x_1_.SetBounds(6, 58, 120, 22)
        Me._dis_x_0_.SetBounds(136, 58, 120, 22)
        Me._Lab_an_5_.SetBounds(266, 58, 120, 22)
        Me._Lab_an_4_.SetBounds(396, 58, 120, 22)
        Me._Lab_an_3_.SetBounds(526, 58, 120, 22)
        Me._Lab_an_2_.SetBounds(656, 58, 120, 22)
        Me._Lab_an_1_.SetBounds(6, 84, 120, 22)
        Me._Lab_an_0_.SetBounds(136, 84, 120, 22)
        Me._L7_5_.SetBounds(266, 84, 120, 22)
        Me._L7_1_.SetBounds(396, 84, 120, 22)
        Me._L7_4_.SetBounds(526, 84, 120, 22)
        Me._L7_3_.SetBounds(656, 84, 120, 22)
        Me._L7_2_.SetBounds(6, 110, 120, 22)
        Me.picbox_equations.SetBounds(6, 142, 420, 200)
        Me.lab_equname.SetBounds(136, 110, 120, 22)
        Me.ComboBox2.SetBounds(266, 110, 120, 22)
        Me.rtxt_instr.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbdatalist.SetBounds(396, 110, 120, 22)
        Me._Number_2.SetBounds(656, 318, 120, 24)
        Me._Number_3.SetBounds(6, 344, 120, 24)
        Me.Button29.SetBounds(136, 344, 120, 24)
        Me.Button30.SetBounds(266, 344, 120, 24)
        Me._Number_0.SetBounds(396, 344, 120, 24)
        Me.Decimal_Renamed.SetBounds(526, 344, 120, 24)
        Me.calc_Operator_4.SetBounds(656, 344, 120, 24)
        Me.Button13.SetBounds(6, 370, 120, 24)
        Me.CcpiButton.SetBounds(136, 370, 120, 24)
        Me.Button14.SetBounds(266, 370, 120, 24)
        Me.Button15.SetBounds(396, 370, 120, 24)
        Me.Button16.SetBounds(526, 370, 120, 24)
        Me.btninv.SetBounds(656, 370, 120, 24)
        Me.Button18.SetBounds(6, 396, 120, 24)
        Me.Button19.SetBounds(136, 396, 120, 24)
        Me.TanButton.SetBounds(266, 396, 120, 24)
        Me.dalton.SetBounds(396, 396, 120, 24)
        Me.curie_const.SetBounds(526, 396, 120, 24)
        Me.btnratio.SetBounds(656, 396, 120, 24)
        Me.bohrcon.SetBounds(6, 422, 120, 24)
        Me.rybergcon.SetBounds(136, 422, 120, 24)
        Me.volmcon.SetBounds(266, 422, 120, 24)
        Me.boltcon.SetBounds(396, 422, 120, 24)
        Me.pmeacon.SetBounds(526, 422, 120, 24)
        Me.mprocon.SetBounds(656, 422, 120, 24)
        Me.remecon.SetBounds(6, 448, 120, 24)
        Me.facon.SetBounds(136, 448, 120, 24)
        Me.mve.SetBounds(266, 448, 120, 24)
        Me.gav.SetBounds(396, 448, 120, 24)
        Me.kn.SetBounds(526, 448, 120, 24)
        Me.rgas.SetBounds(656, 448, 120, 24)
        Me.planke.SetBounds(6, 474, 120, 24)
        Me.epson.SetBounds(136, 474, 120, 24)
        Me.cme.SetBounds(266, 474, 120, 24)
        Me.btnce.SetBounds(396, 474, 120, 24)
        Me.cav.SetBounds(526, 474, 120, 24)
        Me.lght.SetBounds(656, 474, 120, 24)
        Me.Button22.SetBounds(6, 500, 120, 24)
        Me.Button23.SetBounds(136, 500, 120, 24)
        Me.grav.SetBounds(266, 500, 120, 24)
        Me.CosButton.SetBounds(396, 500, 120, 24)
        Me.SinButton.SetBounds(526, 500, 120, 24)
        Me.Label108.SetBounds(656, 500, 120, 22)
        Me.Line2.SetBounds(6, 526, 120, 22)
        Me.Line1.SetBounds(136, 526, 120, 22)
        Me.LabelEleven.SetBounds(6, 58, 250, 20)
        Me.LabelTen.SetBounds(6, 84, 250, 20)
        Me.LabelNine.SetBounds(6, 110, 250, 20)
        Me.LabelEight.SetBounds(6, 136, 250, 20)
        Me.LabelSeven.SetBounds(6, 162, 250, 20)
        Me.LabelSix.SetBounds(6, 188, 250, 20)
        Me.LabelFive.SetBounds(6, 214, 250, 20)
        Me.LabelFour.SetBounds(6, 240, 250, 20)
        Me.TextBoxSlot01.SetBounds(526, 276, 120, 22)
        Me.TextBoxSlot04.SetBounds(656, 276, 120, 22)
        Me.txt_ans_61.SetBounds(6, 302, 120, 22)
        Me.ToggleOutputButton.SetBounds(136, 302, 120, 24)
        Me.EquationLabel18.SetBounds(136, 228, 120, 22)
        Me.PanelTwo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelOne.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SetOptionsPanel.SetBounds(6, 5796, 792, 642)
        Me.SetPanelSlot01.SetBounds(6, 6444, 792, 174)
        Me.PictureBoxOne.SetBounds(6, 6, 420, 200)
        ' Nothing in the code shows these panels of the units page, so they start hidden and what
        ' the code shows (ConvertPanel, SetOptionsPanel, SetPanelSlot01, PictureBoxOne) is in front.
        Me.grpboxChemical.Visible = False
        Me.panHeat.Visible = False
        Me.impan.Visible = False
        Me.panDataFiles.Visible = False
        Me.panel1Grpbx2.Visible = False
        Me.pan_heat.Visible = False
        Me.panel_unit.Visible = False
        Me.GroupBox2.Visible = False
        Me.Panel1_grpbx2.Visible = False
        Me.grpbox_chemical.Visible = False
        Me.pan_datafiles.Visible = False
        Me.ButtonSlot02.SetBounds(656, 188, 120, 24)
        Me.ButtonSlot03.SetBounds(6, 214, 120, 24)
        Me.ButtonSlot04.SetBounds(136, 214, 120, 24)
        Me.ButtonSlot05.SetBounds(266, 214, 120, 24)
        Me.ButtonSlot06.SetBounds(396, 214, 120, 24)
        Me.ButtonOne.SetBounds(526, 214, 120, 24)
        Me.SetButtonSlot01.SetBounds(656, 214, 120, 24)
        Me.SetButtonSlot02.SetBounds(6, 240, 120, 24)
        Me.SetButtonSlot03.SetBounds(136, 240, 120, 24)
        Me.SetButtonSlot04.SetBounds(266, 240, 120, 24)
        Me.SetButtonSlot05.SetBounds(396, 240, 120, 24)
        Me.SetBrowseButton.SetBounds(526, 240, 120, 24)
        Me.SixteenthMenuItem.SetBounds(656, 240, 120, 22)
        Me.FourteenthMenuItem.SetBounds(6, 266, 120, 22)
        Me.LabelSlot17.SetBounds(136, 266, 120, 22)
        Me.EighthMenuItem.SetBounds(266, 266, 120, 22)
        Me.LabelSlot18.SetBounds(396, 266, 120, 22)
        Me.FifthMenuItem.SetBounds(526, 266, 120, 22)
        Me.TenthMenuItem.SetBounds(656, 266, 120, 22)
        Me.LabelSlot14.SetBounds(6, 292, 120, 22)
        Me.LabelSlot13.SetBounds(136, 292, 120, 22)
        Me.LabelSlot19.SetBounds(266, 292, 120, 22)
        Me.NineteenthMenuItem.SetBounds(396, 292, 120, 22)
        Me.SeventeenthMenuItem.SetBounds(526, 292, 120, 22)
        Me.NinthMenuItem.SetBounds(656, 292, 120, 22)
        Me.LabelSlot10.SetBounds(6, 318, 120, 22)
        Me.LabelSlot09.SetBounds(136, 318, 120, 22)
        Me.LabelSlot08.SetBounds(266, 318, 120, 22)
        Me.FifteenthMenuItem.SetBounds(396, 318, 120, 22)
        Me.LabelSlot20.SetBounds(526, 318, 120, 22)
        Me.LabelSlot04.SetBounds(656, 318, 120, 22)
        Me.LabelSlot21.SetBounds(6, 344, 120, 22)
        Me.GetOpenButton.SetBounds(136, 344, 120, 22)
        Me.FifthLabel.SetBounds(266, 344, 120, 22)
        Me.GetExtractMenuItem.SetBounds(396, 344, 120, 22)
        Me.LabelSlot22.SetBounds(526, 344, 120, 22)
        Me.txtReIn.SetBounds(656, 344, 120, 22)
        Me.LabelSlot11.SetBounds(6, 370, 120, 22)
        Me.LabelSlot12.SetBounds(136, 370, 120, 22)
        Me.LabelSlot15.SetBounds(266, 370, 120, 22)
        Me.LabelSlot16.SetBounds(396, 370, 120, 22)
        Me.SeventhMenuItem.SetBounds(526, 370, 120, 22)
        Me.EleventhMenuItem.SetBounds(656, 370, 120, 22)
        Me.GetConvertMenuItem.SetBounds(6, 396, 120, 22)
        Me.LabelSlot01.SetBounds(396, 396, 120, 22)
        Me.LabelSlot07.SetBounds(526, 396, 120, 22)
        Me.SetLabelSlot09.SetBounds(656, 396, 120, 22)
        Me.SetLabelSlot12.SetBounds(6, 422, 120, 22)
        Me.SetLabelSlot13.SetBounds(136, 422, 120, 22)
        Me.SetLabelSlot14.SetBounds(266, 422, 120, 22)
        Me.SetLabelSlot18.SetBounds(396, 422, 120, 22)
        Me.SetLabelSlot19.SetBounds(526, 422, 120, 22)
        Me.SetLabelSlot20.SetBounds(656, 422, 120, 22)
        Me.SetLabelSlot21.SetBounds(6, 448, 120, 22)
        Me.CountLabel03.SetBounds(136, 448, 120, 22)
        Me.CountLabel05.SetBounds(266, 448, 120, 22)
        Me.CountLabel10.SetBounds(396, 448, 120, 22)
        Me.CountLabel19.SetBounds(526, 448, 120, 22)
        Me.SolutionRow1PartnerLabel.SetBounds(656, 448, 120, 22)
        Me.SolutionRow3CopyLabel.SetBounds(6, 474, 120, 22)
        Me.SolutionRow4PartnerLabel.SetBounds(136, 474, 120, 22)
        Me.SolutionRow5CopyLabel.SetBounds(440, 414, 340, 22)
        Me.SolutionRow6Label.SetBounds(440, 440, 340, 22)
        Me.EighteenthMenuItem.SetBounds(526, 474, 120, 22)
        Me.LabelSlot06.SetBounds(656, 474, 120, 22)
        Me.EighthLabel.SetBounds(6, 500, 120, 22)
        Me.GetRotateMenuItem.SetBounds(136, 500, 120, 22)
        Me.t2.SetBounds(266, 500, 120, 22)
        Me.GetTimeLabel.SetBounds(396, 500, 120, 22)
        Me.GetCountLabel.SetBounds(526, 500, 120, 22)
        Me.t5.SetBounds(656, 500, 120, 22)
        Me.FifthSeparator.SetBounds(6, 526, 120, 22)
        Me.FourthSeparator.SetBounds(136, 526, 120, 22)
        Me.GetFileCountLabel.SetBounds(266, 526, 120, 22)
        Me.GetReportMenuItem.SetBounds(396, 526, 120, 22)
        Me.FirstSeparator.SetBounds(526, 526, 120, 22)
        Me.GetDeleteMenuItem.SetBounds(656, 526, 120, 22)
        Me.t12.SetBounds(6, 552, 120, 22)
        Me.t13.SetBounds(136, 552, 120, 22)
        Me.t19.SetBounds(266, 552, 120, 22)
        Me.t20.SetBounds(396, 552, 120, 22)
        Me.t23.SetBounds(526, 552, 120, 22)
        Me.GetFormatComboBox.SetBounds(656, 552, 120, 22)
        Me.FormulaControl07.SetBounds(6, 578, 120, 22)
        Me.ThirdMenuItem.SetBounds(136, 578, 120, 22)
        Me.FormulaControl08.SetBounds(266, 578, 120, 22)
        Me.MenuItem35.SetBounds(396, 578, 120, 22)
        Me.FormulaControl09.SetBounds(526, 578, 120, 22)
        Me.FormulaControl10.SetBounds(656, 578, 120, 22)
        Me.FormulaControl11.SetBounds(6, 604, 120, 22)
        Me.GetFirstStatusLabel.SetBounds(136, 84, 120, 22)
        Me.LabelSlot23.SetBounds(266, 84, 120, 22)
        Me.LabelSlot24.SetBounds(396, 84, 120, 22)
        Me.LabelSlot25.SetBounds(526, 84, 120, 22)
        Me.LabelSlot26.SetBounds(656, 84, 120, 22)
        Me.LabelSlot27.SetBounds(6, 110, 120, 22)
        Me.LabelSlot28.SetBounds(136, 110, 120, 22)
        Me.LabelSlot29.SetBounds(266, 110, 120, 22)
        Me.LabelSlot30.SetBounds(396, 110, 120, 22)
        Me.LabelSlot31.SetBounds(526, 110, 120, 22)
        Me.LabelSlot32.SetBounds(656, 110, 120, 22)
        Me.LabelSlot33.SetBounds(6, 136, 120, 22)
        Me.LabelSlot34.SetBounds(136, 136, 120, 22)
        Me.LabelSlot35.SetBounds(266, 136, 120, 22)
        Me.TextBoxSlot05.SetBounds(396, 136, 120, 22)
        Me.TextBoxSlot06.SetBounds(526, 136, 120, 22)
        Me.MediaTreeView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SetRipProgressBar.SetBounds(656, 32, 120, 22)
        Me.SetSecondRadioOption.SetBounds(6, 124, 120, 22)
        Me.SetThirdRadioOption.SetBounds(136, 124, 120, 22)
        Me.SetFirstStatusLabel.SetBounds(656, 32, 120, 22)
        Me.NinthLabel.SetBounds(6, 58, 120, 22)
        Me.SetPositionTrackBar.SetBounds(6, 32, 120, 22)
        Me.NavigationTree.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TreeView5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ResultListView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chk_POIs_1.SetBounds(396, 6, 20, 20)
        Me.chk_POIs_2.SetBounds(396, 32, 20, 20)
        Me.chk_POIs_3.SetBounds(396, 58, 20, 20)
        Me.chk_POIs_4.SetBounds(396, 84, 20, 20)
        Me.chk_POIs_5.SetBounds(396, 110, 20, 20)
        Me.chk_POIs_6.SetBounds(396, 136, 20, 20)
        Me.chk_POIs_7.SetBounds(396, 162, 20, 20)
        Me.chk_POIs_8.SetBounds(396, 188, 20, 20)
        Me.chk_POIs_9.SetBounds(396, 214, 20, 20)
        Me.chk_POIs_10.SetBounds(396, 240, 20, 20)
        Me.tabRip.AutoScroll = True
        Me.tabBurn.AutoScroll = True
        Me.SetOptionsPanel.AutoScroll = True
        Me.Tabunits.AutoScroll = True
        Me.Tabequations.AutoScroll = True
        Me.TabPgraphs.AutoScroll = True
        Me.TabPageContent.AutoScroll = True
        Me.tabmediaweb.AutoScroll = True
        Me.tabmedia.AutoScroll = True
        Me.TabWebPage.AutoScroll = True
        Me.tabprosim.AutoScroll = True
        Me.tabchemdesigner.AutoScroll = True
        Me.tabperiodic.AutoScroll = True
        Me.TabMainpage.AutoScroll = True
        Me.Tech_Agency.AutoScroll = True
        Me.e_agency.AutoScroll = True
        Me.ex_layout.AutoScroll = True
        Me.vwRipTracksList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colchkrip, Me.coltrackname, Me.colTpye, Me.colfext, Me.coltag, Me.colGood, Me.colStyle})
        Me.lstvwBurn.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.columnHeader3, Me.ColumnHeader4})
        Me.grdData.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colItemName, Me.colItemNumber, Me.colItemInput, Me.colItemInput1, Me.colItemOutput, Me.colItemOutput2, Me.colVesselVolume, Me.colVesselPerOverfill, Me.colTxtManualValue, Me.colManual, Me.colOpenPercent, Me.colTime, Me.colTimeTxt, Me.colTxtTimeOpenPer, Me.colTankCheck, Me.colTankNumber, Me.colVessFlowOutPercent, Me.colCrtlValve, Me.colCrtlValveNo, Me.colProport, Me.colHLevel, Me.colLLevel, Me.colHighPercentage, Me.colOutHighPercent, Me.colLowPercentage, Me.colOutLowPercent, Me.colFlowIn, Me.colFlowIn1, Me.colFlowOut, Me.colFlowOut1, Me.colTotVolume, Me.colPerVolume})
        Me.MusicListView.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colfileName, Me.collength, Me.coltype, Me.colLocation, Me.colsize, Me.colalbum, Me.colrate, Me.coldateacc, Me.coldatemod, Me.colrating})
        Me.dataGridViewData.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.column2})
        Me.cis.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column14, Me.Column15, Me.Column16, Me.Column17, Me.Column18, Me.Column19, Me.Column20, Me.Column21, Me.Column22, Me.Column0, Me.Column4, Me.Column5, Me.Column3, Me.Column6, Me.Column7, Me.Column8, Me.Column9, Me.Column10, Me.Column11, Me.Column12, Me.Column13})
        Me.toolStripRip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.toolStripLabelLbDrive, Me.toolStripCmdCdrom, Me.toolStripBtnGetFiles, Me.toolStripBtnSelectAllFiles, Me.toolStripBtnClearAllSelected, Me.toolStripBtnInvertSelection, Me.toolStripBtnRipFiles, Me.toolStripSeparator14, Me.toolStripBtnStopRipping, Me.lbStatusRip})
        Me.toolStripBurn.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.toolStripLabelLbDrive2, Me.toolStripCmdBurnCd, Me.btnEjectCd, Me.toolStripBtnFileExplorer, Me.toolStripBtnSelectAllFilesBurn, Me.toolStripBtnRemoveFiles, Me.toolStripBtnClearFileList, Me.lbFileSizes, Me.toolStripBtnChkFileSize, Me.toolStripBtnBurnSelectedBurn, Me.toolStripSeparator18, Me.toolStripBtnStopBurn})
        Me.toolStripBurn.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.toolStripSeparator15, Me.toolStripSeparator19, Me.toolStripSeparator20, Me.toolStripSeparator21, Me.btnEraseCd, Me.lbStatusBurn, Me.toolStripBtnRefresh})
        Me.mnuDiskFolder.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.windowsExploreMenuItem, Me.addFilesToPlayMenuItem, Me.refreshViewMenuItem, Me.toolStripSeparator8, Me.toolStripAddItem, Me.addSubItemMenuItem, Me.toolStripSeparator9, Me.toolStripRemoveItem, Me.toolStripSeparator16, Me.switchMenuItem, Me.launchInWebrowserMenuItem, Me.SetDeleteMenuItem})
        Me.mnuDiskFolder.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SetSwitchMenuItem, Me.SetReportMenuItem, Me.SetRenameMenuItem, Me.SetMoveMenuItem})
        Me.webBrowserContMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.openInNewTabMenuItem, Me.webContextMenuItem, Me.printMenuItem, Me.printPreviewMenuItem, Me.mnuPrintDialog, Me.saveAsMenuItem, Me.copyMenuItem, Me.mnuCopyWeb, Me.mnuPasteWeb, Me.mnuCutWeb, Me.mnuPageCache, Me.mnuUseCachePage})
        Me.webBrowserContMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuRegainPageAgain, Me.mnuRegainIfExpired, Me.audioToolsMenuItem, Me.helpMenuItem, Me.helpFilesMenuItem, Me.aboutMenuItem, Me.webPageMenuItem, Me.lbSurCityStatMenuItem, Me.viewSourceMenuItem, Me.refreshMenuItem, Me.forwardMenuItem, Me.backMenuItem})
        Me.webBrowserContMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.playSelectedMenuItem, Me.fromPlayMenuItem, Me.fromMusicListMenuItem, Me.yesClearMenuItem, Me.moveToBurnViewMenuItem, Me.filesizeMenuItem, Me.MenuItem1, Me.MenuItem2, Me.MenuItem3, Me.MenuItem4, Me.MenuItem5, Me.MenuItem6})
        Me.webBrowserContMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuItem7, Me.MenuItem8, Me.MenuItem9, Me.MenuItem10, Me.MenuItem11, Me.MenuItem12, Me.MenuItem13, Me.MenuItem14, Me.MenuItem15, Me.MenuItem16, Me.deleteMenuItem, Me.exitMenuItem})
        Me.webBrowserContMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.quitProgramMenuItem, Me.helpMenuItem1, Me.settingsMenuItem, Me.aboutMenuItem1, Me.symbolsUsedMenuItem, Me.MenuItemOne, Me.MenuItemTwo2, Me.MenuItemThree2, Me.MenuItemFour2, Me.MenuItemFive, Me.MenuItemSix, Me.MenuItemSeven})
        Me.webBrowserContMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuItemEight, Me.MenuItemNine, Me.MenuItemTen, Me.MenuItemEleven, Me.MenuItemTwelve2, Me.MenuItemThirteen, Me.MenuItemFourteen, Me.MenuItemFifteen, Me.MenuItemSixteen, Me.MenuItemSeventeen, Me.MenuItemEighteen2, Me.MenuItemNineteen})
        Me.webBrowserContMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FirstHoverMenuItem, Me.SecondHoverMenuItem, Me.ThirdHoverMenuItem, Me.FirstClickMenuItem, Me.DrawMenuItem, Me.ClickMenuItemB, Me.ClickMenuItemC, Me.MenuItemD, Me.MenuItemE, Me.ClickMenuItemD, Me.DashDotMenuItem, Me.ClickMenuItemF})
        Me.webBrowserContMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ClickMenuItemG, Me.ClickMenuItemH, Me.MenuItemF, Me.ClickMenuItemI, Me.ClickMenuItemJ, Me.ClickMenuItemK, Me.MenuItemG, Me.RoundAnchorENMenuItem, Me.ClickMenuItemM, Me.ClickMenuItemN, Me.MenuItemH, Me.TextChangedComboBox})
        Me.webBrowserContMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ClickMenuItemP, Me.ClickMenuItemQ, Me.ClickMenuItemR, Me.ClickMenuItemS, Me.ClickMenuItemT, Me.MenuItemI, Me.MenuItemJ, Me.ClickMenuItemU, Me.MenuItem01, Me.MenuItem02, Me.MenuItem03, Me.MenuItem04})
        Me.webBrowserContMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuItem05, Me.MenuItem06, Me.MenuItem07, Me.MenuItem08, Me.MenuItem092, Me.MenuItem113, Me.MenuItem123, Me.MenuItem143, Me.PrintButton2, Me.PrintPreviewButton3, Me.SeparatorItem, Me.SaveButton})
        Me.webBrowserContMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolButton01, Me.ToolButton02, Me.EndMenuItem, Me.toolStripMenuItem13, Me.toolStripMenuItem40, Me.xMenuItem, Me.toolStripMenuItem41, Me.toolStripMenuItem42, Me.toolStripSplitBtnCnts})
        Me.mnuaudiovideoopts.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmdmlists, Me.ToolStripbtnopen, Me.ToolStripbtnexplorer, Me.ToolStripBtnswitch, Me.ToolStripBtnimportcdrom, Me.ToolStripmnusettings, Me.ToolStripBtnadditem, Me.ToolStripBtnrefreshview, Me.ToolStripBtnremoveitem, Me.ToolStripBtnAddtoPlayNow, Me.ToolStripbtnclearmusiclist, Me.ToolStripbtnsearchdrives})
        Me.mnuaudiovideoopts.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripBtnmusiclistmenu, Me.PrincipalToolStripButton, Me.SetExportButton, Me.SetSaveButton, Me.SetPrintButton, Me.pdf, Me.btnPrint, Me.btn_media_vision, Me.btn_cmd_getall, Me.btn_cmd_data, Me.btn_cmd_sequences, Me.ToolsDropDownButton})
        Me.toolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.toolStripButton1SaveDesign, Me.toolStripButton2OpenDesign, Me.toolStripButton1NewDesign, Me.btnStartGo, Me.toolStripButton1Stop, Me.btnSettingsGo, Me.toolStripDropDownButton1, Me.toolStripLabel1, Me.toolStripTextBox1ProcessTime, Me.toolStripButton1Print, Me.toolStripButton1PrintPreview, Me.toolStripButton2ClearEverything})
        Me.toolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnclearprosimselbox})
        Me.toolStripDropDownButton1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.lineMenuItem, Me.squareMenuItem, Me.circleMenuItem, Me.colorMenuItem, Me.textMenuItem, Me.deleteMenuItemProsim, Me.selectToolMenuItem, Me.toolStripMenuItem21, Me.LineToolStripMenuItem, Me.SquareToolStripMenuItem, Me.CircleToolStripMenuItem, Me.ColorToolStripMenuItem})
        Me.toolStripDropDownButton1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TextToolStripMenuItem, Me.DeleteToolStripMenuItemprosim, Me.SelectToolToolStripMenuItem, Me.AddTextToolStripMenuItem, Me.TextFontColourToolStripMenuItem, Me.LineStyleToolStripMenuItem, Me.PatternToolStripMenuItem, Me.DashToolStripMenuItem, Me.DashDotToolStripMenuItem, Me.DashDotDotToolStripMenuItem, Me.DotToolStripMenuItem, Me.SolidToolStripMenuItem})
        Me.toolStripDropDownButton1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StartCapToolStripMenuItem, Me.RoundAnchorSTToolStripMenuItem, Me.ArrowAnchorSTToolStripMenuItem, Me.NoneToolStripMenuItem, Me.EndCapToolStripMenuItem, Me.RoundAnchorENToolStripMenuItem, Me.ArrowAnchorToolStripMenuItem, Me.NoneToolStripMenuItem1, Me.WidthToolStripMenuItem, Me.ToolStriplinewidthprosim})
        Me.toolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.toolStripButton2ChemNew, Me.toolStripButton3ChemOpen, Me.toolStripSplitButton2, Me.toolStripSplitButton3ChemInsert, Me.Printchemdes, Me.Printpreviewchemdes, Me.ToolStripSeparator26, Me.SaveToolStripMenuItem, Me.btnclearselectionchem})
        Me.toolStripSplitButton2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.deleteMenuItems1, Me.clearScreenMenuItems1, Me.selectToolMenuItem1, Me.DeleteToolStripMenuItems1, Me.ClearScreenToolStripMenuItems1, Me.SelectToolToolStripMenuItem1, Me.ToolStripMenuItem39linestyle, Me.ToolStripMenuItem39Patternchem, Me.ToolStripMenuItem39dashchem, Me.ToolStripMenuItem39dashdotchem, Me.ToolStripMenuItem39dashdotdotchem, Me.ToolStripMenuItem39dotchem})
        Me.toolStripSplitButton2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem39solidchem, Me.ToolStripMenuItem39startcapchem, Me.RoundAnchorStartchem, Me.ArrowAnchorStartchem, Me.nonechem, Me.ToolStripMenuItem39endcapchem, Me.RoundAnchorEndchem, Me.ArrowAnchorEndchem, Me.noneendchem, Me.ToolStripMenuItem39withchem, Me.widthlinechem, Me.ColourToolStripMenuItemchem1})
        Me.toolStripSplitButton3ChemInsert.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.structuresMenuItem, Me.StructuresToolStripMenuItem, Me.CompoundsToolStripMenuItem, Me.SymbolsToolStripMenuItem, Me.ImageToolStripMenuItem, Me.TextToolStripMenuItem1, Me.DrawToolStripMenuItem, Me.AddTextToolStripMenuItem1, Me.FontToolStripMenuItem1, Me.LineToolStripMenuItem1, Me.SquareToolStripMenuItem1, Me.CircleToolStripMenuItem1})
        Me.toolstripav.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.toolStripAvLoop, Me.ToolStripavstop, Me.ToolStripavplay, Me.ToolStripPB1, Me.ToolStripavrr, Me.ToolStripavr, Me.ToolStripavf, Me.ToolStripavff, Me.ToolStripavrandom, Me.ToolStripavcplay, Me.ToolStriparwind, Me.ToolStripavmute})
        Me.toolstripav.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripavopts, Me.ToolStripPBvolume, Me.ToolStripstatuslb, Me.ToolStripBtnclearlistfiles, Me.ToolStriplbDrive, Me.ToolStripBtnselectallfilestburn, Me.WindowsExploreToolStripMenuItem, Me.AddFilesToPlayToolStripMenuItem, Me.RefreshViewToolStripMenuItem, Me.AddSubItemToolStripMenuItem, Me.ToolStripMenuItemswwebmedia, Me.LaunchInWebrowserToolStripMenuItem})
        Me.toolstripav.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenInNewTabToolStripMenuItem, Me.AddToFavsToolStripMenuItem, Me.PrintToolStripMenuItem, Me.PrintPreviewToolStripMenuItem, Me.SaveAsToolStripMenuItem, Me.CopyToolStripMenuItem, Me.ViewSourceToolStripMenuItem, Me.RefreshToolStripMenuItem, Me.ForwardToolStripMenuItem, Me.BackToolStripMenuItem, Me.SetToolStripPauseButton, Me.SetToolStripNextButton})
        Me.mnumediaplayer.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.playMenuItem1, Me.stopMenuItem, Me.zoomMenuItem, Me.addCurrentWebPageMenuItem, Me.createNewMainEntryMenuItem, Me.addSubNodeMenuItem})
        Me.MainStatusStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StatusLabelTwo, Me.StatusLabelThree, Me.StatusLabelFour, Me.StatusLabelFive, Me.StatusLabelSix})
        Me.ToolStripSplitButton3toolsgraph.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HoverMenuItemD, Me.DataToolStripMenuItem})
        Me.toolStripSplitBtnCnts.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.atomicMassMenuItem, Me.avogadrosNumberMenuItem, Me.bohrRadiusMenuItem, Me.bohrMagnetonMenuItem, Me.boltzmannConstantMenuItem, Me.curieConstantMenuItem, Me.electronComptonWavelengthMenuItem, Me.electronMagneticMomentMenuItem, Me.elementaryChargeMenuItem, Me.electronMassMenuItem, Me.electronMenuItem, Me.MenuItemTwentySix})
        Me.toolStripSplitBtnCnts.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.faradayConstantMenuItem, Me.heliumAtomMassMenuItem, Me.hydrogenAtomMassMenuItem, Me.gravitationalConstantMenuItem, Me.gravitationMenuItem, Me.muonMenuItem, Me.moreMenuItem, Me.molarVolumeMenuItem, Me.nuclearMagnetonMenuItem, Me.MenuItemTwentySeven, Me.protonMassMenuItem, Me.permeabilityConstantMenuItem})
        Me.toolStripSplitBtnCnts.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.rydbergConstantMenuItem, Me.speedOfLightMenuItem, Me.permittivityConstantMenuItem, Me.universalGasConstantMenuItem, Me.stefanBoltzmannConstantMenuItem, Me.more1MenuItem, Me.protonMagneticMomentMenuItem, Me.ratioProtonToElectronMassMenuItem, Me.planckConstantMenuItem})
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AudioToolsToolStripMenuItem, Me.HelpToolStripMenuItem, Me.webmenugoforward, Me.tstxt, Me.menuwebgo, Me.menuwebrefresh, Me.ToolStripMenuhome, Me.menuwebstop, Me.WebPageToolStripMenuItem, Me.LbsurcitystatToolStripMenuItem, Me.mnuencrptstatus, Me.ExitToolStripMenuItem})
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.QuitProgramToolStripMenuItem, Me.HelpToolStripMenuItem1, Me.SettingsToolStripMenuItem, Me.AboutToolStripMenuItem1, Me.ToolStripMenuItemandroid})
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HelpFilesToolStripMenuItem, Me.AboutToolStripMenuItem})
        Me.mnuplaylistview.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PlaySelectedToolStripMenuItem, Me.ToolStripSeparator1, Me.ToolStripSeparator2, Me.FromPlayToolStripMenuItem, Me.FromMusicListToolStripMenuItem, Me.ToolStripSeparator6, Me.ClearStripMenuItem10, Me.YesClearToolStripMenuItem, Me.ToolStripSeparator7, Me.statsStripMenuItem11})
        Me.ContextMenuStripburn.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MoveToBurnViewToolStripMenuItem, Me.FilesizeToolStripMenuItem, Me.PlayToolStripMenuItem1, Me.StopToolStripMenuItem, Me.ToolStripSeparator3, Me.pcontrolsStripMenuItem7, Me.nextStripMenuItem7, Me.prevStripMenuItem7, Me.cplayStripMenuItem7, Me.rwindStripMenuItem7, Me.randStripMenuItem7, Me.frevStripMenuItem7})
        Me.ContextMenuStripburn.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.forwStripMenuItem7, Me.ToolStripSeparator4, Me.ZoomToolStripMenuItem, Me.ToolStripSeparator5, Me.ToolStripSeparator17, Me.ToolStripMnuItemswitchwebmedia})
        Me.webcontmenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItemopenctab, Me.ToolStripMenuItemOpenNewtab, Me.ToolStripSeparator10, Me.AddCurrentWebPageToolStripMenuItem, Me.CreateNewMainEntryToolStripMenuItem, Me.AddSubNodeToolStripMenuItem, Me.ToolStripSeparator11, Me.ToolStripMenuItemiefavs, Me.ToolStripSeparator13, Me.ToolStripMenuItemWritetoiefavs, Me.ToolStripSeparator12, Me.DeleteToolStripMenuItem})
        Me.ContMStripmusiclist.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem22, Me.ToolStripSeparator22, Me.ToolStripMenuItem24, Me.ToolStripMenuItem25, Me.ToolStripMenuItem26, Me.ToolStripMenuItem27, Me.ToolStripSeparator23, Me.ToolStripSeparator24, Me.ToolStripMenuItem31, Me.ToolStripMenuItem32, Me.ToolStripSeparator25, Me.SymbolsUsedToolStripMenuItem})
        Me.ContMStripmusiclist.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileExplorerToolStripMenuItem})
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.ldstarttime, Me.ToolStripStatusLabel3, Me.lbendtime, Me.ToolStripStatusLabel2, Me.lbcurrenttime})
        Me.ToolStrip3graphs.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton2newgraph, Me.ToolStripButton3savegraph, Me.ToolStripButton2copygraph, Me.ToolStripButton2pastegraph, Me.ToolStripButton2printgraph, Me.ToolStripSplitButton3toolsgraph, Me.ToolStripButton2opengraph, Me.ToolStripButton2Settingsgraph, Me.ToolStripButton1graphprintpreview, Me.ToolStripButton2graphprintpage})
        Me.ToolStripMenuItemandroid.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem39, Me.ToolStripMenuItem43, Me.ToolStripMenuItem44, Me.ToolStripMenuItem45, Me.ToolStripMenuItem48, Me.ToolStripMenuItem46, Me.ToolStripMenuItem47, Me.ToolStripMenuItem49, Me.ToolStripMenuItem50, Me.ToolStripMenuItem51, Me.ToolStripMenuItem52, Me.ToolStripMenuItem53})
        Me.ToolStripMenuItemandroid.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem54, Me.ToolStripMenuItem55, Me.ToolStripMenuItem56, Me.ToolStripMenuItem57, Me.AndroidToolStripMenuItem, Me.GoogleAppStoreToolStripMenuItem, Me.ChemMathsDroidToolStripMenuItem, Me.UnitsConvertToolStripMenuItem1, Me.EngineerToolsToolStripMenuItem1, Me.HealthMaintainToolStripMenuItem1, Me.NutritionHealthToolStripMenuItem1, Me.LottoRandomNumberToolStripMenuItem1})
        Me.ToolStripMenuItemandroid.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ChemDataToolStripMenuItem1, Me.AmazonAppStoreToolStripMenuItem, Me.ChemMathsDroidToolStripMenuItem1, Me.UnitsConvertToolStripMenuItem, Me.EngineerToolsToolStripMenuItem, Me.HealthMaintainToolStripMenuItem, Me.NutritionHealthToolStripMenuItem, Me.LottoRandomNumberToolStripMenuItem, Me.ChemDataToolStripMenuItem})
        Me.ToolStripcalculator.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripBtncopycalc, Me.ToolStripBtnpastecalc, Me.ToolStripSplitbtnops})
        Me.ToolStripSplitbtnops.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DegToolStripMenuItem, Me.DegToolStripMenuItem1, Me.HypToolStripMenuItem1, Me.RadToolStripMenuItem1, Me.HypToolStripMenuItem, Me.SqrtToolStripMenuItem, Me.SqrToolStripMenuItem, Me.YxToolStripMenuItem, Me.RadToolStripMenuItem, Me.ToolStripMenuItem23, Me.ToolStripMenuItem28, Me.ToolStripMenuItem29})
        Me.ToolStripSplitbtnops.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem30, Me.ToolStripMenuItem33, Me.ToolStripMenuItem34, Me.ToolStripMenuItem35, Me.ToolStripMenuItem36, Me.ToolStripMenuItem37, Me.OperationsToolStripMenuItem, Me.ToolStripMenuItem38, Me.XToolStripMenuItem, Me.AtomicMassToolStripMenuItem, Me.AVogadrosNumberToolStripMenuItem, Me.BoHrRadiusToolStripMenuItem})
        Me.ToolStripSplitbtnops.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BohrMagnetonToolStripMenuItem, Me.BoltzmannConstantToolStripMenuItem, Me.CurieConstantToolStripMenuItem, Me.ElectronComptonWavelengthToolStripMenuItem, Me.EleCtronMagneticMomentToolStripMenuItem, Me.ElementaryChargeToolStripMenuItem, Me.ELectronMassToolStripMenuItem, Me.ElecTronToolStripMenuItem, Me.DeuteriumAtomMassToolStripMenuItem, Me.FaradayConstantToolStripMenuItem, Me.HEliumAtomMassToolStripMenuItem, Me.HydrogenAtomMassToolStripMenuItem})
        Me.ToolStripSplitbtnops.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GravitationalConstantToolStripMenuItem, Me.GraVitationToolStripMenuItem, Me.MUronToolStripMenuItem, Me.MoreToolStripMenuItem, Me.MolarVolumeToolStripMenuItem, Me.NuclearMagnetonToolStripMenuItem, Me.NeutronMassToolStripMenuItem, Me.ProtonMassToolStripMenuItem, Me.PeRmeabilityConstantToolStripMenuItem, Me.RydbergConstantToolStripMenuItem, Me.SpeedOfLightToolStripMenuItem, Me.PermIttivityConstantToolStripMenuItem})
        Me.ToolStripSplitbtnops.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UNiversalGasConstantToolStripMenuItem, Me.StefanbotlzmanConstantToolStripMenuItem, Me.More1ToolStripMenuItem, Me.ProtonMagneticMomentToolStripMenuItem, Me.RatiOProtonToElectronMassToolStripMenuItem, Me.PlancKConstantToolStripMenuItem})
        Me.MainToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton1, Me.ToolStripButton2, Me.ToolStripSplitButton1})
        Me.ToolStripSplitButton1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1, Me.ToolStripMenuItem2, Me.ToolStripMenuItem3, Me.ToolStripMenuItem4, Me.ToolStripMenuItem5, Me.ToolStripMenuItem6, Me.ToolStripMenuItem7, Me.ToolStripMenuItem8, Me.ToolStripMenuItem9, Me.ToolStripMenuItem10, Me.ToolStripMenuItem11, Me.ToolStripMenuItem12})
        Me.ToolStripSplitButton1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem14, Me.ToolStripMenuItem15, Me.ToolStripMenuItem16, Me.ToolStripMenuItem17, Me.ToolStripMenuItem18, Me.ToolStripMenuItem19, Me.ToolStripMenuItem20})
        Me.TabControl1.TabPages.AddRange(New System.Windows.Forms.TabPage() {Me.tabRip, Me.tabBurn})
        Me.tabmain.TabPages.AddRange(New System.Windows.Forms.TabPage() {Me.Tabunits, Me.Tabequations, Me.tabprosim, Me.tabchemdesigner, Me.TabPgraphs, Me.tabperiodic, Me.tabmedia, Me.TabWebPage, Me.tabmediaweb, Me.TabPageContent, Me.TabMainpage, Me.Tech_Agency, Me.e_agency, Me.ex_layout})
        Me.grpboxChemical.Controls.AddRange(New System.Windows.Forms.Control() {Me.btnChem3, Me.btnChem2, Me.labChemAns10, Me.btnChem1, Me.lbc3b, Me.labChemAns20, Me.labChemAns19, Me.lbc2b, Me.labChemAns18, Me.labChemAns16, Me.lbc1, Me.labChemAns15})
        Me.grpboxChemical.Controls.AddRange(New System.Windows.Forms.Control() {Me.labChemAns14, Me.labChemName4, Me.labChemName3, Me.txtChem1, Me.labChemAns9, Me.txtChem4, Me.labChemAns8, Me.txtChem2, Me.txtChem3, Me.labChemName1, Me.labChemName2, Me.btnApply})
        Me.grpboxChemical.Controls.AddRange(New System.Windows.Forms.Control() {Me.chemLab9, Me.chemLab10, Me.chemLab11, Me.chemLab12, Me.chemLab13, Me.chemLab14, Me.chemLab15, Me.chemLab5, Me.chemLab6, Me.chemLab7, Me.chemLab8, Me.chemLab3})
        Me.grpboxChemical.Controls.AddRange(New System.Windows.Forms.Control() {Me.chemLab4, Me.chemLab2, Me.chemLab1, Me.chemLabName, Me.chemLab16})
        Me.PanelOne.Controls.AddRange(New System.Windows.Forms.Control() {Me.grpboxChemical, Me.panHeat, Me.Frame8, Me.Frame9, Me.Frame10, Me.Frame2_truss, Me.ConvertPanel, Me.impan, Me.panDataFiles, Me.panel1Grpbx2, Me.Frame2, Me.Frammol})
        Me.PanelOne.Controls.AddRange(New System.Windows.Forms.Control() {Me.Frame3, Me.Frame1, Me.pan_heat, Me.panel_unit, Me.GroupBox2, Me.Panel1_grpbx2, Me.grpbox_chemical, Me.pan_datafiles, Me.SetOptionsPanel, Me.SetPanelSlot01, Me.PictureBoxOne})
        Me.SetPanelSlot01.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label9, Me.Label8, Me.Label7, Me.Label23, Me.Label24, Me.Label25, Me.Label26, Me.Label27, Me.Label28, Me.Label29, Me.Label30, Me.Label31})
        Me.SetPanelSlot01.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label32, Me.Label33, Me.Label34, Me.Label35, Me.Label36, Me.Label37, Me.Combox_dataload, Me.GetFirstStatusLabel, Me.LabelSlot23, Me.LabelSlot24, Me.LabelSlot25, Me.LabelSlot26})
        Me.SetPanelSlot01.Controls.AddRange(New System.Windows.Forms.Control() {Me.LabelSlot27, Me.LabelSlot28, Me.LabelSlot29, Me.LabelSlot30, Me.LabelSlot31, Me.LabelSlot32, Me.LabelSlot33, Me.LabelSlot34, Me.LabelSlot35, Me.TextBoxSlot05, Me.TextBoxSlot06})
        Me.ConvertPanel.Controls.AddRange(New System.Windows.Forms.Control() {Me.lb_rev_rslt, Me.lb_reverse, Me.btncancel, Me.btnrefresh_unitc, Me.btnrefresh_unitg, Me.lab_unitgroup, Me.lab_unitsconvert, Me.lab_entconvert, Me.labunitconvert, Me.btn_calcresults, Me.lab_valueconvert, Me.btndelete1})
        Me.ConvertPanel.Controls.AddRange(New System.Windows.Forms.Control() {Me.btndelete, Me.lab_resultsln, Me.lab_resulttxt, Me.txtconvert, Me.lab_disuntconv, Me.cmb_unitslist1, Me.cmd_unitsgroupadd, Me.lab_title, Me.txt_unitvalue, Me.UnitsComboBox, Me.btnbackuppath, Me.btnimportexport})
        Me.ConvertPanel.Controls.AddRange(New System.Windows.Forms.Control() {Me.UnitsGroupBox})
        Me.TabPageContent.Controls.AddRange(New System.Windows.Forms.Control() {Me.InverseLabel, Me.HyperbolicLabel, Me.shlight, Me.RadianLabel, Me.DegreeLabel, Me.lmem, Me._Number_7, Me._Number_8, Me._Number_9, Me.Button26, Me.CancelEntry})
        Me.TabPageContent.Controls.AddRange(New System.Windows.Forms.Control() {Me._Number_4, Me._Number_5, Me._Number_6, Me.Button27, Me.Button28, Me._Number_1, Me.MouseLabel01, Me.MouseLabel02, Me.MouseLabel03, Me.Label66, Me.Label75, Me.Label76})
        Me.TabPageContent.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label82, Me.Label83, Me.Label84, Me.Line15, Me.Label85, Me.Label87, Me.Label88, Me.Label89, Me.Label90, Me.Label91, Me.Label92, Me.Label93})
        Me.TabPageContent.Controls.AddRange(New System.Windows.Forms.Control() {Me.Line13, Me.Line12, Me.Line11, Me.Line10, Me.Line9, Me.Line8, Me.Line7, Me.Line6, Me.Line5, Me.Line4, Me.Line3, Me.Label94})
        Me.TabPageContent.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label95, Me._Label121_13, Me._Label121_12, Me._Label121_11, Me._Label121_10, Me._Label121_9, Me._Label121_8, Me._Label121_7, Me._Label121_6, Me._Label121_5, Me._Label121_4, Me._Label121_3})
        Me.TabPageContent.Controls.AddRange(New System.Windows.Forms.Control() {Me._Label121_2, Me._Label121_1, Me.Label129, Me.Label128, Me.Label127, Me.Label126, Me.Label125, Me.Label124, Me.Label123, Me.Label122, Me._Label121_0, Me.MouseLabel04})
        Me.TabPageContent.Controls.AddRange(New System.Windows.Forms.Control() {Me.MouseLabel05, Me.MouseLabel06, Me.MouseLabel07, Me.MouseLabel08, Me.MouseLabel09, Me.MouseLabel10, Me.richcalcdisplay, Me._Number_2, Me._Number_3, Me.Button29, Me.Button30, Me._Number_0})
        Me.TabPageContent.Controls.AddRange(New System.Windows.Forms.Control() {Me.Decimal_Renamed, Me.calc_Operator_4, Me.Button13, Me.CcpiButton, Me.Button14, Me.Button15, Me.Button16, Me.btninv, Me.Button18, Me.Button19, Me.TanButton, Me.dalton})
        Me.TabPageContent.Controls.AddRange(New System.Windows.Forms.Control() {Me.curie_const, Me.btnratio, Me.bohrcon, Me.rybergcon, Me.volmcon, Me.boltcon, Me.pmeacon, Me.mprocon, Me.remecon, Me.facon, Me.mve, Me.gav})
        Me.TabPageContent.Controls.AddRange(New System.Windows.Forms.Control() {Me.kn, Me.rgas, Me.planke, Me.epson, Me.cme, Me.btnce, Me.cav, Me.lght, Me.Button22, Me.Button23, Me.grav, Me.CosButton})
        Me.TabPageContent.Controls.AddRange(New System.Windows.Forms.Control() {Me.SinButton, Me.Label108, Me.Line2, Me.Line1, Me.ToolStripcalculator, Me.MainToolStrip, Me.SplitContainer11})
        Me.panel_equations.Controls.AddRange(New System.Windows.Forms.Control() {Me.EquationLabel1, Me.EquationLabel2, Me.LogoPictureBox, Me.EquationInput1, Me.EquationInput2, Me.EquationInput3, Me.EquationInput4, Me.EquationInput5, Me.EquationInput6, Me.EquationInput7, Me.EquationInput8, Me.EquationInput9})
        Me.panel_equations.Controls.AddRange(New System.Windows.Forms.Control() {Me.CalculateButton, Me.EquationInput10, Me.ResultRichTextBox, Me.ResultComboBox, Me.ComboBoxSelection, Me.LabelEleven, Me.LabelTen, Me.LabelNine, Me.LabelEight, Me.LabelSeven, Me.LabelSix})
        Me.panel_equations.Controls.AddRange(New System.Windows.Forms.Control() {Me.LabelFive, Me.LabelFour, Me.TextBoxSlot01, Me.TextBoxSlot04, Me.txt_ans_61, Me.ToggleOutputButton, Me.chk_POIs_1, Me.chk_POIs_2, Me.chk_POIs_3, Me.chk_POIs_4, Me.chk_POIs_5, Me.chk_POIs_6})
        Me.panel_equations.Controls.AddRange(New System.Windows.Forms.Control() {Me.chk_POIs_7, Me.chk_POIs_8, Me.chk_POIs_9, Me.chk_POIs_10})
        ' Steps 5 to 7 (UpdateSolutionLabels writes them to SolutionRow5CopyLabel, SolutionRow6Label and
        ' lab_ans_71) go under steps 1 to 4, in front of the rows it only ever hides.
        Me.panel_equations.Controls.AddRange(New System.Windows.Forms.Control() {Me.SolutionRow5CopyLabel, Me.SolutionRow6Label, Me.lab_ans_71})
        Me.panel_equations.Controls.AddRange(New System.Windows.Forms.Control() {Me.lab_ans_prs_71, Me.lab_ans_prs_81, Me.lab_ans_prs_91, Me.lab_ans_prs_101, Me.lab_ans_prs_111, Me.lab_ans_prs_121, Me.lab_ans_prs_131})
        Me.Frame2_truss.Controls.AddRange(New System.Windows.Forms.Control() {Me.EquationLabel3, Me.EquationLabel4, Me.EquationLabel5, Me.EquationLabel6, Me.EquationLabel7, Me.EquationLabel8, Me.EquationLabel9, Me.EquationLabel10, Me.EquationLabel11, Me.EquationLabel12, Me.EquationLabel13, Me.EquationLabel14})
        Me.Frame2_truss.Controls.AddRange(New System.Windows.Forms.Control() {Me.EquationLabel15, Me.EquationLabel16, Me.EquationLabel17, Me._distr_5, Me.txt_x6, Me.txt_a6, Me.txt_f6, Me.YTextBox, Me.YdTextBox, Me.TcalButton, Me._distr_4, Me._distr_3})
        Me.Frame2_truss.Controls.AddRange(New System.Windows.Forms.Control() {Me.txt_x5, Me.txt_a5, Me.txt_f5, Me.txt_x4, Me.txt_a4, Me.txt_f4, Me.txt_x3, Me.txt_a3, Me.txt_f3, Me.txt_x2, Me.txt_a2, Me.txt_f2})
        Me.Frame2_truss.Controls.AddRange(New System.Windows.Forms.Control() {Me.txt_x1, Me.txt_a1, Me.txt_f1, Me._dis_x_5, Me._dis_x_4, Me._dis_x_3, Me.Label12, Me.Label13, Me.Label14, Me.Label15, Me.Label17, Me.Label18})
        Me.Frame2_truss.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label19, Me.EquationLabel18})
        Me.Tabequations.Controls.AddRange(New System.Windows.Forms.Control() {Me.panel_equations})
        ' The engineering frames (declared after Tabequations) show on the equations page in place
        ' of the formula panel, hidden until a formula-tree pick shows one (ShowUnitCalculation);
        ' each holds the frame declared after it and the truss frame its answer row lbc1. The page
        ' scrolls to the largest frame (Frame3's width, Frame1's height).
        Me.Tabequations.Controls.AddRange(New System.Windows.Forms.Control() {Me.Frame2_truss, Me.Frame1, Me.Frame3, Me.Frame8, Me.Frame9, Me.Frame2})
        Me.Frame9.Controls.Add(Me.Frame10)
        Me.Frame2.Controls.Add(Me.Frammol)
        Me.Frame2_truss.Controls.Add(Me.lbc1)
        Me.Tabequations.AutoScrollMinSize = New System.Drawing.Size(810, 840)
        Me.Frame2_truss.Visible = False
        Me.Frame1.Visible = False
        Me.Frame3.Visible = False
        Me.Frame8.Visible = False
        Me.Frame9.Visible = False
        Me.Frame2.Visible = False
        Me.Frame3.Controls.AddRange(New System.Windows.Forms.Control() {Me._stream_info_1, Me._stream_info_5, Me._stream_info_0, Me._stream_info_4, Me._stream_info_2, Me._stream_info_3, Me.ActionButton, Me.cdilution, Me.redilutionf, Me.Frame7, Me.massoutf, Me.Frame6})
        Me.Frame3.Controls.AddRange(New System.Windows.Forms.Control() {Me.Frame5, Me.Frame4})
        Me.Frame4.Controls.AddRange(New System.Windows.Forms.Control() {Me.per_sub_2_str1, Me.per_sub2_str2, Me.per_sub2_str3, Me.Check1, Me.Label47, Me.Label48, Me.Label49, Me.Label51, Me.Label52, Me.Label53, Me.Label54, Me.Label55})
        Me.Frame4.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label56, Me.Label57, Me.Label58})
        Me.Frame1.Controls.AddRange(New System.Windows.Forms.Control() {Me.fstreams, Me.pchange, Me.Text4, Me._Text5_5, Me._Text5_6, Me._Text5_7, Me.next_comp, Me.prod_comp, Me.h_change, Me.en_okay, Me.Command1, Me.Temp_change})
        Me.Frame1.Controls.AddRange(New System.Windows.Forms.Control() {Me.pstreams, Me.en_print, Me.Command2, Me.com_name, Me.Label20, Me._Label2_0, Me._Label3_0, Me.Label21, Me.Label22, Me.Label38, Me._Label7_0, Me._Label8_0})
        Me.Frame1.Controls.AddRange(New System.Windows.Forms.Control() {Me.nstream, Me._Label10_1, Me.Label39, Me.Label43, Me.n_num_lab, Me.PictureBox4, Me._Text5_1, Me._Text5_2, Me._Text5_3, Me._Text5_4, Me._Text5_8, Me._Text5_9})
        Me.Frame1.Controls.AddRange(New System.Windows.Forms.Control() {Me._Text5_10, Me._Text5_11, Me.StreamGrid, Me.pbStreams})
        Me.Frammol.Controls.AddRange(New System.Windows.Forms.Control() {Me.ncomp, Me.unitf, Me.compn, Me.mol_okay, Me.Command4, Me.ptable, Me.mol_clear, Me.comp_name, Me._data_1_0, Me._data_1_1, Me._data_1_2, Me._data_1_3})
        Me.Frammol.Controls.AddRange(New System.Windows.Forms.Control() {Me._data_1_4, Me.mol_print, Me.mol_save, Me.Label44, Me.Label45, Me._data_label_0, Me._data_label_1, Me._data_label_2, Me._data_label_3, Me.Label46, Me.cis})
        Me.SplitContainer2.Panel1.Controls.AddRange(New System.Windows.Forms.Control() {Me.AxWindowsMediaPlayer1, Me.panvidcontrols})
        Me.tabRip.Controls.AddRange(New System.Windows.Forms.Control() {Me.lbOverallProg, Me.txtRipProgress, Me.chkVbr, Me.tbQuality, Me.tbBitrate, Me.gpbxEncoder, Me.SetRipProgressBar, Me.toolStripRip})
        Me.gpbxEncoder.Controls.AddRange(New System.Windows.Forms.Control() {Me.radOptMed, Me.radOptWav, Me.radOptLame, Me.treeDrives, Me.txtQuality, Me.cmdQualityRate, Me.label40, Me.cmdBitrate, Me.label41, Me.label50, Me.label100, Me.cmdMusFormat})
        Me.gpbxEncoder.Controls.AddRange(New System.Windows.Forms.Control() {Me.cmdCodec, Me.cmdEncoder, Me.button10, Me.label101, Me.button11, Me.pbTrackRip, Me.lbRip1, Me.lbPro1, Me.lbRip011, Me.progRiping, Me.btnSelFolder, Me.txtSaveLocation})
        Me.gpbxEncoder.Controls.AddRange(New System.Windows.Forms.Control() {Me.labRipLocation, Me.vwRipTracksList, Me.SetSecondRadioOption, Me.SetThirdRadioOption})
        Me.tabBurn.Controls.AddRange(New System.Windows.Forms.Control() {Me.lbFileSize, Me.label102, Me.label103, Me.label104, Me.progressBarFilesPercentage, Me.lstvwBurn, Me.lbFilesBurnPercentage, Me.treeBurn, Me.lbTotalSpace, Me.lbFreeSpace, Me.grpCdTypeBurn, Me.lbdiscspacewarning})
        Me.tabBurn.Controls.AddRange(New System.Windows.Forms.Control() {Me.SetFirstStatusLabel, Me.NinthLabel})
        Me.SplitContainertreeviewinstru.Panel1.Controls.AddRange(New System.Windows.Forms.Control() {Me.treeView1})
        Me.SplitContainermain.Panel2.Controls.AddRange(New System.Windows.Forms.Control() {Me.tabmain})
        Me.Frame8.Controls.AddRange(New System.Windows.Forms.Control() {Me.f_text, Me.tops_text, Me.Command5, Me.R_flux, Me.bots_text, Me.Rel_vol, Me.rel_strip, Me.Line40, Me.Line39, Me.Line38, Me.Line37, Me.Line36})
        Me.Frame8.Controls.AddRange(New System.Windows.Forms.Control() {Me.Line35, Me.Line34, Me.Line33, Me.Line32, Me.Line31, Me.Line30, Me.Line29, Me.Line28, Me.Line27, Me.Label60, Me.Label61, Me.Label62})
        Me.Frame8.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label63, Me._Label8_2, Me.Label64, Me.Label65, Me.Rect_num, Me.strip_num, Me.txtsmoker, Me._Label8_1, Me.Label67, Me._Label8_7, Me._Label10_0, Me._Label7_1})
        Me.Frame8.Controls.AddRange(New System.Windows.Forms.Control() {Me._Label8_6, Me._Label7_2, Me._Label8_5, Me._Label7_3, Me._Label8_3, Me._Label7_4, Me._Label8_4, Me._Label9_4, Me.Label70, Me.Label71, Me.Label72, Me.Label73})
        Me.Frame8.Controls.AddRange(New System.Windows.Forms.Control() {Me.Line42, Me.Line41, Me.Label74, Me._Line1_1})
        Me.Frame9.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label42})
        Me.Frame10.Controls.AddRange(New System.Windows.Forms.Control() {Me.Option1, Me.Option2, Me.Option3, Me.Option4, Me.amol, Me.ch1, Me.bmol, Me.ch2, Me.cmol, Me.ch3, Me.dmol, Me.ch4})
        Me.Frame10.Controls.AddRange(New System.Windows.Forms.Control() {Me.ch1m, Me.ch1mw, Me.ch2m, Me.ch2mw, Me.ch3m, Me.ch3mw, Me.ch4m, Me.ch4mw, Me.acon, Me.bcon, Me.ccon, Me.mmswap})
        Me.Frame10.Controls.AddRange(New System.Windows.Forms.Control() {Me.vch1, Me.vch2, Me.vch3, Me.calch, Me._Label9_5, Me._Label9_1, Me._Label9_2, Me._Label9_3, Me._Label2_4, Me._Label3_4, Me._Label2_1, Me._Label3_1})
        Me.Frame10.Controls.AddRange(New System.Windows.Forms.Control() {Me._Label2_2, Me._Label3_2, Me._Label2_3, Me._Label3_3, Me._Line1_2, Me.Line44, Me.Line43, Me.Label68, Me.Label69, Me._Label7_5})
        Me.grpCdTypeBurn.Controls.AddRange(New System.Windows.Forms.Control() {Me.radAudio, Me.radData, Me.lbCdromName, Me.txtCdVolume, Me.lbSpaceRqd, Me.lbSizeBlank, Me.lbDriveTime, Me.progBurnBar, Me.toolStripBurn})
        Me.Splitprosim.Panel1.Controls.AddRange(New System.Windows.Forms.Control() {Me.grdData})
        Me.tabprosim.Controls.AddRange(New System.Windows.Forms.Control() {Me.Splitprosim, Me.toolStrip1, Me.StatusStrip1})
        Me.tabchemdesigner.Controls.AddRange(New System.Windows.Forms.Control() {Me.txchemtyping, Me.toolStrip2})
        Me.panvidcontrols.Controls.AddRange(New System.Windows.Forms.Control() {Me.labTrackInfo, Me.labtracktotaltime, Me.balupdown, Me.labtimeprogress, Me.labtrack, Me.Lbbalance, Me.SetPositionTrackBar, Me.toolstripav})
        Me.tabperiodic.Controls.AddRange(New System.Windows.Forms.Control() {Me.HotspotLabel01, Me.HotspotLabel02, Me.HotspotLabel03, Me.HotspotLabel04, Me.HotspotLabel05, Me.HotspotLabel06, Me.HotspotLabel07, Me.HotspotLabel08, Me.HotspotLabel09, Me.HotspotLabel10, Me.HotspotLabel11, Me.HotspotLabel12})
        Me.tabperiodic.Controls.AddRange(New System.Windows.Forms.Control() {Me.HotspotLabel13, Me.HotspotLabel14, Me.HotspotLabel15, Me.HotspotLabel16, Me.HotspotLabel17, Me.HotspotLabel18, Me.HotspotLabel19, Me.HotspotLabel20, Me.HotspotLabel21, Me.HotspotLabel22, Me.HotspotLabel23, Me.HotspotLabel24})
        Me.tabperiodic.Controls.AddRange(New System.Windows.Forms.Control() {Me.HotspotLabel25, Me.HotspotLabel26, Me.HotspotLabel27, Me.HotspotLabel28, Me.HotspotLabel29, Me.HotspotLabel30, Me.HotspotLabel31, Me.HotspotLabel32, Me.HotspotLabel33, Me.HotspotLabel34, Me.EditLabel, Me.HotspotLabel36})
        Me.tabperiodic.Controls.AddRange(New System.Windows.Forms.Control() {Me.HotspotLabel37, Me.HotspotLabel38, Me.HotspotLabel39, Me.HotspotLabel40, Me.HotspotLabel41, Me.HotspotLabel42, Me.HotspotLabel43, Me.HotspotLabel44, Me.HotspotLabel45, Me.HotspotLabel46, Me.HotspotLabel47, Me.HotspotLabel48})
        Me.tabperiodic.Controls.AddRange(New System.Windows.Forms.Control() {Me.HotspotLabel49, Me.Label, Me.WordLabel, Me.SubBlockLabel, Me.PsiLabel, Me.UuoLabel, Me.lbuus, Me.LvLabel, Me.UupLabel, Me.FlLabel, Me.UutLabel, Me.Label111})
        Me.tabperiodic.Controls.AddRange(New System.Windows.Forms.Control() {Me.H, Me.Nd, Me.ac, Me.am, Me.ar, Me.at, Me.bi, Me.bk, Me.br, Me.ce, Me.cf, Me.cl})
        Me.tabperiodic.Controls.AddRange(New System.Windows.Forms.Control() {Me.cm, Me.dy, Me.er, Me.es1, Me.eu, Me.f, Me.fm, Me.gd, Me.ge, Me.he, Me.ho, Me.kr})
        Me.tabperiodic.Controls.AddRange(New System.Windows.Forms.Control() {Me.l, Me.la, Me.li, Me.lr, Me.lu, Me.md, Me.n, Me.ne, Me.no, Me.np, Me.o, Me.p})
        Me.tabperiodic.Controls.AddRange(New System.Windows.Forms.Control() {Me.pa, Me.pb, Me.pm, Me.po, Me.pr, Me.pu, Me.rn, Me.se, Me.sm, Me.sn, Me.tI, Me.tb})
        Me.tabperiodic.Controls.AddRange(New System.Windows.Forms.Control() {Me.te, Me.th, Me.tm, Me.u, Me.unn, Me.uub, Me.uun, Me.xe, Me.yb, Me.as_Renamed, Me.In_Renamed, Me.ga})
        Me.tabperiodic.Controls.AddRange(New System.Windows.Forms.Control() {Me.c, Me.aI, Me.fr, Me.une, Me.uno, Me.hg, Me.au, Me.cd, Me.ag, Me.zn, Me.cu, Me.uns})
        Me.tabperiodic.Controls.AddRange(New System.Windows.Forms.Control() {Me.unh, Me.pt, Me.ir, Me.pd, Me.rh, Me.ni, Me.co, Me.unp, Me.os, Me.re, Me.ru, Me.tc})
        Me.tabperiodic.Controls.AddRange(New System.Windows.Forms.Control() {Me.fe, Me.mn, Me.ta, Me.mo, Me.nb, Me.cr, Me.v, Me.unq, Me.act, Me.hf, Me.lan, Me.zr})
        Me.tabperiodic.Controls.AddRange(New System.Windows.Forms.Control() {Me.y, Me.ti1, Me.sc, Me.ra, Me.lbb, Me.ba, Me.cs, Me.sr, Me.rb, Me.ca, Me.lbk, Me.mg})
        Me.tabperiodic.Controls.AddRange(New System.Windows.Forms.Control() {Me.na, Me.be, Me.GroupBox3})
        Me.SetOptionsPanel.Controls.AddRange(New System.Windows.Forms.Control() {Me.lab_solution1, Me.lab_ans_11, Me.lbtitleresults, Me.fileExplorerMenuItem, Me.resultLabel, Me.InfoLabel01, Me.InfoLabel02, Me.InfoLabel03, Me.InfoLabel04, Me.InfoLabel05, Me.InfoLabel06, Me.InfoLabel07})
        Me.SetOptionsPanel.Controls.AddRange(New System.Windows.Forms.Control() {Me.InfoLabel08, Me.InfoLabel09, Me.InfoLabel10, Me.InfoLabel11, Me.InfoLabel12, Me.InfoLabel13, Me.InfoLabel14, Me.InfoLabel15, Me.InfoLabel16, Me.InfoLabel17, Me.InfoLabel18, Me.InfoLabel19})
        Me.SetOptionsPanel.Controls.AddRange(New System.Windows.Forms.Control() {Me.InfoLabel20, Me.InfoLabel21, Me.InfoLabel22, Me.InfoLabel23, Me.InfoLabel24, Me.InfoLabel25, Me.InfoLabel26, Me.InfoLabel27, Me.InfoLabel28, Me.InfoLabel29})
        Me.SetOptionsPanel.Controls.AddRange(New System.Windows.Forms.Control() {Me.lab_ans_21, Me.lab_ans_41, Me.lab_ans_31, Me.lab_ans_61, Me.lab_ans_51, Me.ButtonSlot02})
        Me.SetOptionsPanel.Controls.AddRange(New System.Windows.Forms.Control() {Me.ButtonSlot03, Me.ButtonSlot04, Me.ButtonSlot05, Me.ButtonSlot06, Me.ButtonOne, Me.SetButtonSlot01, Me.SetButtonSlot02, Me.SetButtonSlot03, Me.SetButtonSlot04, Me.SetButtonSlot05, Me.SetBrowseButton, Me.SixteenthMenuItem})
        Me.SetOptionsPanel.Controls.AddRange(New System.Windows.Forms.Control() {Me.FourteenthMenuItem, Me.LabelSlot17, Me.EighthMenuItem, Me.LabelSlot18, Me.FifthMenuItem, Me.TenthMenuItem, Me.LabelSlot14, Me.LabelSlot13, Me.LabelSlot19, Me.NineteenthMenuItem, Me.SeventeenthMenuItem, Me.NinthMenuItem})
        Me.SetOptionsPanel.Controls.AddRange(New System.Windows.Forms.Control() {Me.LabelSlot10, Me.LabelSlot09, Me.LabelSlot08, Me.FifteenthMenuItem, Me.LabelSlot20, Me.LabelSlot04, Me.LabelSlot21, Me.GetOpenButton, Me.FifthLabel, Me.GetExtractMenuItem, Me.LabelSlot22, Me.txtReIn})
        Me.SetOptionsPanel.Controls.AddRange(New System.Windows.Forms.Control() {Me.LabelSlot11, Me.LabelSlot12, Me.LabelSlot15, Me.LabelSlot16, Me.SeventhMenuItem, Me.EleventhMenuItem, Me.GetConvertMenuItem, Me.EquationComboBox, Me.LabelSlot01, Me.LabelSlot07, Me.SetLabelSlot09})
        Me.SetOptionsPanel.Controls.AddRange(New System.Windows.Forms.Control() {Me.SetLabelSlot12, Me.SetLabelSlot13, Me.SetLabelSlot14, Me.SetLabelSlot18, Me.SetLabelSlot19, Me.SetLabelSlot20, Me.SetLabelSlot21, Me.CountLabel03, Me.CountLabel05, Me.CountLabel10, Me.CountLabel19, Me.SolutionRow1PartnerLabel})
        Me.SetOptionsPanel.Controls.AddRange(New System.Windows.Forms.Control() {Me.SolutionRow3CopyLabel, Me.SolutionRow4PartnerLabel, Me.EighteenthMenuItem, Me.LabelSlot06, Me.EighthLabel, Me.GetRotateMenuItem, Me.t2, Me.GetTimeLabel, Me.GetCountLabel, Me.t5})
        Me.SetOptionsPanel.Controls.AddRange(New System.Windows.Forms.Control() {Me.FifthSeparator, Me.FourthSeparator, Me.GetFileCountLabel, Me.GetReportMenuItem, Me.FirstSeparator, Me.GetDeleteMenuItem, Me.t12, Me.t13, Me.t19, Me.t20, Me.t23, Me.GetFormatComboBox})
        Me.SetOptionsPanel.Controls.AddRange(New System.Windows.Forms.Control() {Me.FormulaControl07, Me.ThirdMenuItem, Me.FormulaControl08, Me.MenuItem35, Me.FormulaControl09, Me.FormulaControl10, Me.FormulaControl11})
        Me.UnitsGroupBox.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label11, Me.ResultTextBox})
        Me.Splitprosim.Panel2.Controls.AddRange(New System.Windows.Forms.Control() {Me.txttyping})
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.SplitContainermain, Me.MainStatusStrip, Me.MenuStrip1})
        Me.TabPgraphs.Controls.AddRange(New System.Windows.Forms.Control() {Me.GraphChart, Me.ToolStrip3graphs})
        Me.impan.Controls.AddRange(New System.Windows.Forms.Control() {Me.pb1})
        Me.panDataFiles.Controls.AddRange(New System.Windows.Forms.Control() {Me.splitContainer6})
        Me.splitContainer6.Panel1.Controls.AddRange(New System.Windows.Forms.Control() {Me.grpDataGrid})
        Me.grpDataGrid.Controls.AddRange(New System.Windows.Forms.Control() {Me.label97, Me.label86, Me.btnDataGrid, Me.numColumns, Me.lbFileDescription, Me.dataGridViewData, Me.panel1})
        Me.panel1.Controls.AddRange(New System.Windows.Forms.Control() {Me.panel2})
        Me.panel2.Controls.AddRange(New System.Windows.Forms.Control() {Me.btnrestore, Me.labEqus10, Me.labEqus9, Me.labEqus8, Me.labEqus7, Me.labEqus6, Me.labEqus5, Me.labEqus4, Me.labEqus3})
        Me.panel1Grpbx2.Controls.AddRange(New System.Windows.Forms.Control() {Me.lab8, Me.lab7, Me.lab6, Me.lab5, Me.lab4, Me.lab3, Me.lab2, Me.lab1, Me.btnApply1, Me.tboxSd, Me.tboxId, Me.tbox24})
        Me.panel1Grpbx2.Controls.AddRange(New System.Windows.Forms.Control() {Me.tbox23, Me.tbox22, Me.tbox21, Me.tbox20, Me.tbox19, Me.tbox18, Me.tbox17, Me.tbox16, Me.tbox15, Me.tbox14, Me.tbox13, Me.tbox12})
        Me.panel1Grpbx2.Controls.AddRange(New System.Windows.Forms.Control() {Me.tbox11, Me.tbox10, Me.tbox9, Me.tbox8, Me.tbox7, Me.tbox6, Me.tbox5, Me.tbox4, Me.tbox3, Me.tbox2, Me.tbox1, Me.btnChem8})
        Me.panel1Grpbx2.Controls.AddRange(New System.Windows.Forms.Control() {Me.labChemAns6, Me.Label106, Me.labChemAns5, Me.lbInstru1, Me.labChemAns4, Me.labChemAns13, Me.labChemAns7, Me.labChemAns3, Me.labChemAns21, Me.labChemAns2, Me.labChemAns17, Me.labChemAns1})
        Me.panel1Grpbx2.Controls.AddRange(New System.Windows.Forms.Control() {Me.btnChem7, Me.btnChem6, Me.labChemAns12, Me.btnChem5, Me.lbc4b, Me.btnChem4, Me.labChemAns11})
        Me.Frame2.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label81, Me.Label80, Me.Label79})
        Me.unitf.Controls.AddRange(New System.Windows.Forms.Control() {Me.weights, Me.volume, Me.massv, Me.massmol})
        Me.Frame7.Controls.AddRange(New System.Windows.Forms.Control() {Me.dresults})
        Me.pan_heat.Controls.AddRange(New System.Windows.Forms.Control() {Me.ComboBox1, Me.Button1, Me.DataGridHeat, Me.PBHBal1})
        Me.SplitContainermain.Panel1.Controls.AddRange(New System.Windows.Forms.Control() {Me.SplitContainertreeviewinstru})
        Me.SplitContainer7.Panel2.Controls.AddRange(New System.Windows.Forms.Control() {Me.TabControl1})
        Me.tabmedia.Controls.AddRange(New System.Windows.Forms.Control() {Me.SplitContainer1, Me.mnuaudiovideoopts})
        Me.SplitContainer1.Panel2.Controls.AddRange(New System.Windows.Forms.Control() {Me.SplitContainer2})
        Me.SplitContainer1.Panel1.Controls.AddRange(New System.Windows.Forms.Control() {Me.SplitContainer4})
        Me.SplitContainer4.Panel2.Controls.AddRange(New System.Windows.Forms.Control() {Me.treenetwork})
        Me.SplitContainer7.Panel1.Controls.AddRange(New System.Windows.Forms.Control() {Me.MusicListView})
        Me.SplitContainer9.Panel2.Controls.AddRange(New System.Windows.Forms.Control() {Me.WebBrowser2})
        Me.TabWebPage.Controls.AddRange(New System.Windows.Forms.Control() {Me.SplitContainer5})
        Me.SplitContainer5.Panel1.Controls.AddRange(New System.Windows.Forms.Control() {Me.Treewebview})
        Me.SplitContainer5.Panel2.Controls.AddRange(New System.Windows.Forms.Control() {Me.PreviewBrowser})
        Me.SplitContainer2.Panel2.Controls.AddRange(New System.Windows.Forms.Control() {Me.SplitContainer7})
        Me.tabmediaweb.Controls.AddRange(New System.Windows.Forms.Control() {Me.SplitContainer9})
        Me.panel_unit.Controls.AddRange(New System.Windows.Forms.Control() {Me.cmb_covertlist})
        Me.GroupBox3.Controls.AddRange(New System.Windows.Forms.Control() {Me.lbcc4, Me.lbcc3, Me.lbcc2, Me.lbcc1, Me.Label107, Me.lbinstru_2, Me.tbox_molw, Me.lab_32, Me.lab_31, Me.lab_30, Me.lab_29, Me.lab_28})
        Me.GroupBox3.Controls.AddRange(New System.Windows.Forms.Control() {Me.lab_27, Me.Lab_26, Me.Lab_25, Me.Lab_24, Me.Lab_23, Me.Lab_22, Me.Lab_21, Me.Lab_20, Me.Lab_19, Me.Lab_18, Me.Lab_17, Me.Lab_16})
        Me.GroupBox3.Controls.AddRange(New System.Windows.Forms.Control() {Me.Lab_15, Me.Lab_14, Me.Lab_13, Me.Lab_11, Me.Lab_10, Me.Lab_8, Me.Lab_7, Me.Lab_6, Me.Lab_5, Me.Lab_4, Me.Lab_3, Me.Lab_2})
        Me.GroupBox3.Controls.AddRange(New System.Windows.Forms.Control() {Me.Lab_1, Me.btn_apply1, Me.tbox_sd, Me.tbox_id, Me.tbox_24, Me.tbox_23, Me.tbox_22, Me.tbox_21, Me.tbox_20, Me.tbox_19, Me.tbox_18, Me.tbox_17})
        Me.GroupBox3.Controls.AddRange(New System.Windows.Forms.Control() {Me.tbox_16, Me.tbox_15, Me.tbox_14, Me.tbox_13, Me.tbox_12, Me.tbox_11, Me.tbox_10, Me.tbox_9, Me.tbox_8, Me.tbox_7, Me.tbox_6, Me.Tbox_5})
        Me.GroupBox3.Controls.AddRange(New System.Windows.Forms.Control() {Me.TBox_4, Me.tbox_3, Me.tbox_2, Me.tbox_1})
        Me.Panel1_grpbx2.Controls.AddRange(New System.Windows.Forms.Control() {Me.btn_chem_8, Me.lab_chem_ans_6, Me.lab_chem_ans_5, Me.lbinstru_1, Me.lab_chem_ans_4, Me.lab_chem_ans_13, Me.lab_chem_ans_7, Me.lbc5, Me.lab_chem_ans_3, Me.lab_chem_ans_21, Me.lab_chem_ans_2, Me.lab_chem_ans_17})
        Me.Panel1_grpbx2.Controls.AddRange(New System.Windows.Forms.Control() {Me.lab_chem_ans_1, Me.btn_chem_7, Me.btn_chem_6, Me.lab_chem_ans_12, Me.btn_chem_5, Me.lbc4, Me.btn_chem_4, Me.lab_chem_ans_11, Me.btn_chem_3, Me.btn_chem_2, Me.lab_chem_ans_10, Me.btn_chem_1})
        Me.Panel1_grpbx2.Controls.AddRange(New System.Windows.Forms.Control() {Me.lbc3, Me.lab_chem_ans_20, Me.lab_chem_ans_19, Me.lbc2, Me.lab_chem_ans_18, Me.lab_chem_ans_16, Me.lab_chem_ans_15, Me.lab_chem_ans_14, Me.lab_chem_name_4, Me.lab_chem_name_3, Me.txt_chem_1, Me.lab_chem_ans_9})
        Me.Panel1_grpbx2.Controls.AddRange(New System.Windows.Forms.Control() {Me.txt_chem_4, Me.lab_chem_ans_8, Me.txt_chem_2, Me.txt_chem_3, Me.lab_chem_name_1, Me.lab_chem_name_2})
        Me.grpbox_chemical.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label10, Me.btn_apply, Me.vptemp, Me.ptemp, Me.cname, Me.chem_lab_9, Me.chem_lab_10, Me.chem_lab_11, Me.chem_lab_12, Me.chem_lab_13, Me.chem_lab_14, Me.chem_lab_15})
        Me.grpbox_chemical.Controls.AddRange(New System.Windows.Forms.Control() {Me.chem_lab_5, Me.chem_lab_6, Me.chem_lab_7, Me.chem_lab_8, Me.chem_lab_3, Me.chem_lab_4, Me.chem_lab_2, Me.chem_lab_1, Me.chem_lab_name, Me.chem_lab_16})
        Me.pan_datafiles.Controls.AddRange(New System.Windows.Forms.Control() {Me.Lab_equs10, Me.Lab_equs9, Me.Lab_equs8, Me.Lab_equs7, Me.Lab_equs6, Me.Lab_equs5, Me.Lab_equs4, Me.Lab_equs3, Me.Lab_equs2, Me.Lab_equs1, Me._L7_0_, Me._dis_x_2_})
        Me.pan_datafiles.Controls.AddRange(New System.Windows.Forms.Control() {Me._dis_x_1_, Me._dis_x_0_, Me._Lab_an_5_, Me._Lab_an_4_, Me._Lab_an_3_, Me._Lab_an_2_, Me._Lab_an_1_, Me._Lab_an_0_, Me._L7_5_, Me._L7_1_, Me._L7_4_, Me._L7_3_})
        Me.pan_datafiles.Controls.AddRange(New System.Windows.Forms.Control() {Me._L7_2_, Me.picbox_equations, Me.lab_equname, Me.ComboBox2, Me.cmbdatalist})
        Me.SplitContainertreeviewinstru.Panel2.Controls.AddRange(New System.Windows.Forms.Control() {Me.rtxt_instr})
        Me.Tabunits.Controls.AddRange(New System.Windows.Forms.Control() {Me.PanelTwo})
        Me.PanelTwo.Controls.AddRange(New System.Windows.Forms.Control() {Me.PanelOne})
        Me.SplitContainer4.Panel1.Controls.AddRange(New System.Windows.Forms.Control() {Me.MediaTreeView})
        Me.SplitContainer9.Panel1.Controls.AddRange(New System.Windows.Forms.Control() {Me.NavigationTree})
        Me.SplitContainer11.Panel1.Controls.AddRange(New System.Windows.Forms.Control() {Me.TreeView5})
        Me.SplitContainer11.Panel2.Controls.AddRange(New System.Windows.Forms.Control() {Me.ResultListView})
        Me.MainMenuStrip = Me.MenuStrip1
        Me.ClientSize = New System.Drawing.Size(1024, 720)
        Me.Name = "MainForm"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

End Class
