' Declares the module-wide state used by the program's calculations, exports and data access, and
' builds the main form's navigation tree and equation controls. ShowTreeView and
' PopulateAlternateTree each reset the main form, clear treeView1 and rebuild it from fixed
' captions. Both keep references to the top-level group nodes in shared module fields, so each
' build overwrites what the other stored. PopulateAlternateTree also zeroes the equation inputs
' and empties the result box. EnableMainControls and DisableMainControls show or hide the same
' labels, inputs and combo box, and HideSolutionLabels hides the answer labels on the solutions
' form.
Imports System.Data.OleDb

Partial Module FormulaSolver
    ''' <summary>
    ''' Holds the index that the latest root-level Nodes.Add returned. It is used only to read that
    ''' node straight back into one of the group-node fields.
    ''' </summary>
    Private _lastNodeIndex As Integer
    ''' <summary>
    ''' All these TreeNode references are Nothing until a tree build assigns them. Once the tree is
    ''' rebuilt they still point to nodes that Nodes.Clear has removed, until they are assigned
    ''' again.
    ''' </summary>
    Private CurrentNode, _groupNodeTwo, _groupNodeThree, _fourthSectionNode, _fifthSectionNode, _sixthSectionNode, _seventhSectionNode, _eighthSectionNode, _ninthSectionNode, _tenthSectionNode, _eleventhSectionNode, _twelfthSectionNode, _thirteenthSectionNode, _fourteenthSectionNode, _fifteenthSectionNode, _sixteenthSectionNode, _seventeenthSectionNode, _eighteenthSectionNode, _nineteenthSectionNode, _twentiethSectionNode, _twentyFirstSectionNode, _twentySecondSectionNode, _twentyThirdSectionNode, _twentyFourthSectionNode, _twentyFifthSectionNode, _twentySixthSectionNode, _twentySeventhSectionNode, _twentyEighthSectionNode, _twentyNinthSectionNode, _thirtiethSectionNode, _thirtyFirstSectionNode, _thirtySecondSectionNode, _thirtyThirdSectionNode, _thirtyFourthSectionNode, _thirtyFifthSectionNode, _thirtySixthSectionNode, _thirtySeventhSectionNode, _thirtyEighthSectionNode As System.Windows.Forms.TreeNode
    Private _captionText As String
    Private FirstTerm As Double
    Private InnerDimension As Double
    Private InputZ As Double
    Private Depth As Double
    Private FifthTerm As Double
    Private SideB As Double
    Private _equationValueSeven As Double
    Private _equationValueEight As Double
    Private _equationValueNine As Double
    Private _equationValueTen As Double
    Private _equationValueEleven As Double
    Private Result As Double
    Private SecondResult As Double
    Private _equationValueFourteen As Double
    Private _equationValueFifteen As Double
    Private _equationValueSixteen As Double
    Private _equationValueSeventeen As Double
    Private _equationValueEighteen As Double
    Public Pi As Double = 3.14159265359
    Public _pendingChangeFlag As Boolean
    ''' <summary>
    ''' An upper bound of 23 gives 24 elements, indexed 0 to 23.
    ''' </summary>
    Public _inputValues(23) As Double
    ''' <summary>
    ''' Each of the three matrices is declared with upper bounds (1, 1), which gives 2 rows by 2
    ''' columns, with index 0 or 1 in each dimension.
    ''' </summary>
    Public FirstSeriesValues(1, 1) As Double
    Public SecondSeriesValues(1, 1) As Double
    Public _resultMatrix(1, 1) As Double
    Public ExportRowLimit2 As Short
    Public ExportColumnLimit2 As Short
    Public ExportRowLimit3 As Short
    Public ExportColumnLimit3 As Short
    Public ColumnTotal As Short
    Public ExportRowLimit1 As Short
    Public RowOffset As Short
    Public CurrentColumn As Short
    Public SummaryRowBase As Short
    Public _shortValueTen As Short
    Public _shortValueEleven As Short
    Public LastColumn As Short
    Public ProcessedCount As Short
    Public _shortValueFourteen As Short
    Public _shortValueFifteen As Short
    Public _shortValueSixteen As Short
    Public _shortValueSeventeen As Short
    Public _shortValueEighteen As Short
    Public _shortValueNineteen As Short
    Public _shortValueTwenty As Short
    Public HeadersInitialized As Short
    Private CurrentBase, _measureTwo, CurrentAmount, SumBase, SumRatio, SumAmount, SumShareB, SumWeight, PercentInput, SumColumnTwo, RatioSixth, ValueFour, TotalEight, ValueTwo, SumColumnThree, ValueOne, SumFour, SumFive As Double
    Public _ratioX As Double
    Public _ratioY As Double
    Public ExportMode As Byte
    Public _scaleFactor As Double
    Public _displayOrder As Short
    Public _isVisibleFlag As Boolean
    Public HasPendingInput As Boolean = False
    Public CurrentRowIndex As Short
    ''' <summary>
    ''' RecordIndex starts at 1, while the other Short counters start at 0.
    ''' </summary>
    Public RecordIndex As Short = 1
    Public StartPage, ContentText, _labelTextThree As String
    Private LastEnteredText As String = "display"
    Private PrimaryLabel, SecondaryLabel, TertiaryLabel As String
    Private PrimaryOutput, SecondaryOutput, TertiaryOutput As Double
    Public NumberFormat As String
    Public _captionText2 As String = "0"
    ''' <summary>
    ''' Now is a Date, and this assignment turns it into text through implicit conversion. The value
    ''' is the time the module's fields were initialised, formatted for the current culture, and it
    ''' is not updated later.
    ''' </summary>
    Public _startTimeText As String = Now
    Public ErrorTitle, _stringValueTwo, _stringValueThree, _stringValueFour, _stringValueFive, _stringValueSix, _stringValueSeven, _stringValueEight, _stringValueNine, _stringValueTen, _stringValueEleven, _stringValueTwelve, _stringValueThirteen, _stringValueFourteen, ProjectMode, _stringValueSixteen, _stringValueSeventeen As String
    Private _answerLines() As String
    Private _startIndex, _endIndex As Short

    Public _isReadyFlag As Boolean = True
    Public _isBusyFlag As Boolean = False
    Public _isCancelledFlag As Boolean = False
    Public _defaultPathText As String = "10.30.238.104"
    Public _isLoadingFlag As Boolean = False
    ''' <summary>
    ''' Both lists are created when the module initialises, so they are not Nothing until some code
    ''' reassigns them.
    ''' </summary>
    Public _pendingItems As ArrayList = New ArrayList
    Public _selectedItems As ArrayList = New ArrayList
    Public ShiftPending As Boolean
    Public CurrentFunction As String
    Public KeepText As Boolean = False
    Public _isLockedFlag As Boolean = False
    ''' <summary>
    ''' Selects the Jet OLE DB provider, with a data source named db.mdb in the application's
    ''' startup folder. Application.StartupPath is read once during module initialisation, so the
    ''' string stays fixed for the whole run.
    ''' </summary>
    Public DefaultConnectionString As String = "Provider=Microsoft.jet.OLEDB.4.0;Data Source=" & Application.StartupPath & "\db.mdb"
    ''' <summary>
    ''' The connection is created with no connection string, and a connection string has to be set
    ''' on it before Open is called.
    ''' </summary>
    Public Connection As New System.Data.OleDb.OleDbConnection
    ''' <summary>
    ''' OleDbConnection is a class, so Connection2 refers to the same object as Connection. Opening,
    ''' closing or changing the connection string through either name affects both.
    ''' </summary>
    Public Connection2 As System.Data.OleDb.OleDbConnection = Connection
    ''' <summary>
    ''' UnitsAdapter and ValuesAdapter below are further names for this same adapter object. A
    ''' command set through one of them replaces the command seen through the other two.
    ''' </summary>
    Public _dataAdapter As New System.Data.OleDb.OleDbDataAdapter
    Public UnitsAdapter As System.Data.OleDb.OleDbDataAdapter = _dataAdapter
    Public ValuesAdapter As System.Data.OleDb.OleDbDataAdapter = _dataAdapter
    Public _recordCount As Integer
    Public IsProcessing As Boolean = False
    Public PendingCommand As String = String.Empty
    Public _lastErrorText As String = String.Empty
    Public QueryResult As Integer = 0
    Public SolveForFirst As Boolean = False
    Public SolveForSecond As Boolean = False
    Public SolveForThird As Boolean = False
    Public SolveForFourth As Boolean = False
    Public SolveForFifth As Boolean = False
    Public Op6Flag As Boolean = False
    Public Op7Flag As Boolean = False
    Public Op8Flag As Boolean = False
    Public Op9Flag As Boolean = False
    Public Op10Flag As Boolean = False
    Public Slot1Flag As Boolean = False
    Public Slot2Flag As Boolean = False
    Public Slot3Flag As Boolean = False
    Public Slot4Flag As Boolean = False
    Public Slot5Flag As Boolean = False
    Public Slot6Flag As Boolean = False
    Public Slot7Flag As Boolean = False
    Public Slot8Flag As Boolean = False
    Public Slot9Flag As Boolean = False
    Public Slot10Flag As Boolean = False
    Public Slot11Flag As Boolean = False
    Public Slot12Flag As Boolean = False
    Public Slot13Flag As Boolean = False
    Public Slot14Flag As Boolean = False
    Public Slot15Flag As Boolean = False
    Public Slot16Flag As Boolean = False
    Public Slot17Flag As Boolean = False
    Public Slot18Flag As Boolean = False
    Public OperationCode As Integer = 0

    ''' <summary>
    ''' Resets the main form first, then shows the first status label and rebuilds the tree with
    ''' three top-level groups. Nodes.Add returns the new node's index in the root collection. After
    ''' Clear, the three root Adds return 0, 1 and 2, and each result is read back through
    ''' .Nodes(_lastNodeIndex) into CurrentNode, _groupNodeTwo and _groupNodeThree.
    ''' </summary>
    Public Sub ShowTreeView()
        ResetMainForm()
        MainForm.DefInstance.GetFirstStatusLabel().Visible = True
        MainForm.DefInstance.treeView1.Visible = True
        MainForm.DefInstance.treeView1.Nodes.Clear()
        MainForm.DefInstance.treeView1.Refresh()
        With MainForm.DefInstance.treeView1
            .Visible = True
            .Nodes.Clear()
            .Refresh()

            ' The two image arguments set both the normal and the selected image index to 2. The
            ' other two groups use 1, so this group's icon differs from theirs.
            _lastNodeIndex = .Nodes.Add(New TreeNode("Funciones para el analisis", 2, 2))
            CurrentNode = .Nodes(_lastNodeIndex)

            ' Children are appended in order, and that order fixes each node's Index within its
            ' parent. Here the first child is at index 0 and "1,1" is at index 1, through "1,12"
            ' at index 12.
            CurrentNode.Nodes.Add(New TreeNode("Where's waldo"))
            CurrentNode.Nodes.Add(New TreeNode("1,1"))
            CurrentNode.Nodes.Add(New TreeNode("1,2"))
            CurrentNode.Nodes.Add(New TreeNode("1,3"))
            CurrentNode.Nodes.Add(New TreeNode("1,4"))
            CurrentNode.Nodes.Add(New TreeNode("1,5"))
            CurrentNode.Nodes.Add(New TreeNode("1,6"))
            CurrentNode.Nodes.Add(New TreeNode("1,7"))
            CurrentNode.Nodes.Add(New TreeNode("1,8"))
            CurrentNode.Nodes.Add(New TreeNode("1,9"))
            CurrentNode.Nodes.Add(New TreeNode("1,10"))
            CurrentNode.Nodes.Add(New TreeNode("1,11"))
            CurrentNode.Nodes.Add(New TreeNode("1,12"))

            _lastNodeIndex = .Nodes.Add(New TreeNode("Explorador de graficas", 1, 1))
            _groupNodeTwo = .Nodes(_lastNodeIndex)

            ' This group gets its children in runs that share the caption's first number. There
            ' are 51 children in all, at indices 0 to 50, and inserting or reordering any of them
            ' shifts the indices of every child after it.
            _groupNodeTwo.Nodes.Add(New TreeNode("1,1"))
            _groupNodeTwo.Nodes.Add(New TreeNode("1,2"))
            _groupNodeTwo.Nodes.Add(New TreeNode("1,3"))
            _groupNodeTwo.Nodes.Add(New TreeNode("1,4"))
            _groupNodeTwo.Nodes.Add(New TreeNode("1,5"))
            _groupNodeTwo.Nodes.Add(New TreeNode("1,6"))
            _groupNodeTwo.Nodes.Add(New TreeNode("1,7"))
            _groupNodeTwo.Nodes.Add(New TreeNode("1,8"))
            _groupNodeTwo.Nodes.Add(New TreeNode("1,9"))
            _groupNodeTwo.Nodes.Add(New TreeNode("1,10"))
            _groupNodeTwo.Nodes.Add(New TreeNode("1,11"))
            _groupNodeTwo.Nodes.Add(New TreeNode("1,12"))
            _groupNodeTwo.Nodes.Add(New TreeNode("1,13"))

            _groupNodeTwo.Nodes.Add(New TreeNode("16,1"))
            _groupNodeTwo.Nodes.Add(New TreeNode("16,2"))
            _groupNodeTwo.Nodes.Add(New TreeNode("16,3"))
            _groupNodeTwo.Nodes.Add(New TreeNode("16,4"))
            _groupNodeTwo.Nodes.Add(New TreeNode("16,5"))

            _groupNodeTwo.Nodes.Add(New TreeNode("19,1"))
            _groupNodeTwo.Nodes.Add(New TreeNode("19,2"))
            _groupNodeTwo.Nodes.Add(New TreeNode("19,3"))
            _groupNodeTwo.Nodes.Add(New TreeNode("19,4"))
            _groupNodeTwo.Nodes.Add(New TreeNode("19,5"))
            _groupNodeTwo.Nodes.Add(New TreeNode("19,6"))
            _groupNodeTwo.Nodes.Add(New TreeNode("19,7"))
            _groupNodeTwo.Nodes.Add(New TreeNode("19,8"))

            _groupNodeTwo.Nodes.Add(New TreeNode("22,1"))
            _groupNodeTwo.Nodes.Add(New TreeNode("22,2"))
            _groupNodeTwo.Nodes.Add(New TreeNode("22,3"))
            _groupNodeTwo.Nodes.Add(New TreeNode("22,4"))
            _groupNodeTwo.Nodes.Add(New TreeNode("22,5"))
            _groupNodeTwo.Nodes.Add(New TreeNode("22,6"))
            _groupNodeTwo.Nodes.Add(New TreeNode("22,7"))
            _groupNodeTwo.Nodes.Add(New TreeNode("22,8"))

            _groupNodeTwo.Nodes.Add(New TreeNode("23,1"))
            _groupNodeTwo.Nodes.Add(New TreeNode("23,2"))
            _groupNodeTwo.Nodes.Add(New TreeNode("23,3"))
            _groupNodeTwo.Nodes.Add(New TreeNode("23,4"))
            _groupNodeTwo.Nodes.Add(New TreeNode("23,5"))
            _groupNodeTwo.Nodes.Add(New TreeNode("23,6"))
            _groupNodeTwo.Nodes.Add(New TreeNode("23,7"))

            _groupNodeTwo.Nodes.Add(New TreeNode("28,1"))
            _groupNodeTwo.Nodes.Add(New TreeNode("28,2"))

            _groupNodeTwo.Nodes.Add(New TreeNode("29,1"))
            _groupNodeTwo.Nodes.Add(New TreeNode("29,2"))
            _groupNodeTwo.Nodes.Add(New TreeNode("29,3"))
            _groupNodeTwo.Nodes.Add(New TreeNode("29,4"))

            _groupNodeTwo.Nodes.Add(New TreeNode("30,1"))
            _groupNodeTwo.Nodes.Add(New TreeNode("30,2"))
            _groupNodeTwo.Nodes.Add(New TreeNode("30,3"))

            _groupNodeTwo.Nodes.Add(New TreeNode("34,1"))

            _lastNodeIndex = .Nodes.Add(New TreeNode("Sistema Local", 1, 1))
            _groupNodeThree = .Nodes(_lastNodeIndex)
            'add children

            _groupNodeThree.Nodes.Add(New TreeNode("Buscar"))
            ' The first child of this group takes index 0, and the six numeric captions after it
            ' take indices 1 to 6.
            _groupNodeThree.Nodes.Add(New TreeNode("27,1"))
            _groupNodeThree.Nodes.Add(New TreeNode("27,5"))
            _groupNodeThree.Nodes.Add(New TreeNode("35,1"))
            _groupNodeThree.Nodes.Add(New TreeNode("35,3"))
            _groupNodeThree.Nodes.Add(New TreeNode("35,5"))
            _groupNodeThree.Nodes.Add(New TreeNode("35,7"))
        End With
        ' Redraws once more after the With block, when all three groups and their children are in
        ' place.
        MainForm.DefInstance.treeView1.Refresh()
    End Sub

    ''' <summary>
    ''' Rebuilds the tree with six top-level groups in place of the ShowTreeView layout, and reuses
    ''' CurrentNode, _groupNodeTwo and _groupNodeThree for its first three groups. It also fills
    ''' _fourthSectionNode to _sixthSectionNode. After the tree is built it sets each equation input
    ''' back to zero and clears the result box, so the inputs start from zero for the new tree.
    ''' </summary>
    Public Sub PopulateAlternateTree()
        ResetMainForm()
        With MainForm.DefInstance.treeView1
            .Visible = True
            .Nodes.Clear()
            .Refresh()
            ' Image index 2 marks the first group, as in ShowTreeView, and the remaining groups
            ' use image 1.
            _lastNodeIndex = .Nodes.Add(New TreeNode("Flujo Vehicular", 2, 2))
            CurrentNode = .Nodes(_lastNodeIndex)

            CurrentNode.Nodes.Add(New TreeNode("Cortes"))
            CurrentNode.Nodes.Add(New TreeNode("Calculos"))
            CurrentNode.Nodes.Add(New TreeNode("Sistema Flujo"))
            CurrentNode.Nodes.Add(New TreeNode("Controles de semaforo"))

            _lastNodeIndex = .Nodes.Add(New TreeNode("Visibilidad", 1, 1))
            _groupNodeTwo = .Nodes(_lastNodeIndex)

            ' Sixteen children are added, vis1 to vis16, at indices 0 to 15.
            _groupNodeTwo.Nodes.Add(New TreeNode("vis1"))
            _groupNodeTwo.Nodes.Add(New TreeNode("vis2"))
            _groupNodeTwo.Nodes.Add(New TreeNode("vis3"))
            _groupNodeTwo.Nodes.Add(New TreeNode("vis4"))
            _groupNodeTwo.Nodes.Add(New TreeNode("vis5"))
            _groupNodeTwo.Nodes.Add(New TreeNode("vis6"))
            _groupNodeTwo.Nodes.Add(New TreeNode("vis7"))
            _groupNodeTwo.Nodes.Add(New TreeNode("vis8"))
            _groupNodeTwo.Nodes.Add(New TreeNode("vis9"))
            _groupNodeTwo.Nodes.Add(New TreeNode("vis10"))
            _groupNodeTwo.Nodes.Add(New TreeNode("vis11"))
            _groupNodeTwo.Nodes.Add(New TreeNode("vis12"))
            _groupNodeTwo.Nodes.Add(New TreeNode("vis13"))
            _groupNodeTwo.Nodes.Add(New TreeNode("vis14"))
            _groupNodeTwo.Nodes.Add(New TreeNode("vis15"))
            _groupNodeTwo.Nodes.Add(New TreeNode("vis16"))

            _lastNodeIndex = .Nodes.Add(New TreeNode("Infraestructura", 1, 1))
            _groupNodeThree = .Nodes(_lastNodeIndex)

            _groupNodeThree.Nodes.Add(New TreeNode("ci1"))
            _groupNodeThree.Nodes.Add(New TreeNode("ci2"))
            _groupNodeThree.Nodes.Add(New TreeNode("ci3"))

            _lastNodeIndex = .Nodes.Add(New TreeNode("Estacionamiento", 1, 1))
            _fourthSectionNode = .Nodes(_lastNodeIndex)

            _fourthSectionNode.Nodes.Add(New TreeNode("ee1"))
            _fourthSectionNode.Nodes.Add(New TreeNode("ee2"))
            _fourthSectionNode.Nodes.Add(New TreeNode("ee3"))
            _fourthSectionNode.Nodes.Add(New TreeNode("ee4"))

            _lastNodeIndex = .Nodes.Add(New TreeNode("Intersecciones", 1, 1))
            _fifthSectionNode = .Nodes(_lastNodeIndex)

            ' This group receives two runs of children: itp1 to itp7 at indices 0 to 6, then urb1
            ' to urb5 at indices 7 to 11.
            _fifthSectionNode.Nodes.Add(New TreeNode("itp1"))
            _fifthSectionNode.Nodes.Add(New TreeNode("itp2"))
            _fifthSectionNode.Nodes.Add(New TreeNode("itp3"))
            _fifthSectionNode.Nodes.Add(New TreeNode("itp4"))
            _fifthSectionNode.Nodes.Add(New TreeNode("itp5"))
            _fifthSectionNode.Nodes.Add(New TreeNode("itp6"))
            _fifthSectionNode.Nodes.Add(New TreeNode("itp7"))

            _fifthSectionNode.Nodes.Add(New TreeNode("urb1"))
            _fifthSectionNode.Nodes.Add(New TreeNode("urb2"))
            _fifthSectionNode.Nodes.Add(New TreeNode("urb3"))
            _fifthSectionNode.Nodes.Add(New TreeNode("urb4"))
            _fifthSectionNode.Nodes.Add(New TreeNode("urb5"))

            _lastNodeIndex = .Nodes.Add(New TreeNode("Banquetas", 1, 1))
            _sixthSectionNode = .Nodes(_lastNodeIndex)

            ' These three children sit at indices 0 to 2 under the last group.
            _sixthSectionNode.Nodes.Add(New TreeNode("Dimensionamiento"))
            _sixthSectionNode.Nodes.Add(New TreeNode("Area Requerida Peat"))
            _sixthSectionNode.Nodes.Add(New TreeNode("Reses. Duales (o+1)"))
        End With
        ' Redraws the finished tree before the equation inputs are reset below.
        MainForm.DefInstance.treeView1.Refresh()

        With MainForm.DefInstance
            ' Text is a String. The integer 0 becomes "0" through implicit conversion, which needs
            ' Option Strict to be off. EquationInput3 is reset together with the inputs.
            .EquationInput10().Text = 0
            .EquationInput9().Text = 0
            .EquationInput1().Text = 0
            .EquationInput2().Text = 0
            .EquationInput3().Text = 0
            .EquationInput4().Text = 0
            .EquationInput5().Text = 0
            .EquationInput6().Text = 0
            .EquationInput7().Text = 0
            .EquationInput8().Text = 0
            ShowTopicText(8, "")
            ' ResetText sets the rich text box's Text back to its default, which empties the
            ' result display.
            .ResultRichTextBox().ResetText()
        End With
    End Sub

    ''' <summary>
    ''' Shows panel_equations and makes every listed label, input and the combo box both visible and
    ''' enabled. ActionButton stays hidden. Each control set here has a matching pair of lines in
    ''' DisableMainControls, so a control added to the panel needs an entry in both routines to be
    ''' switched consistently. ConvertPanel and the first status label are hidden by
    ''' DisableMainControls but not touched here, so they stay hidden after a disable-then-enable
    ''' cycle.
    ''' </summary>
    Private Sub EnableMainControls()
        With MainForm.DefInstance
            .panel_equations.Visible = True
            .ActionButton().Visible = False
            .EquationLabel2().Visible = True
            .EquationLabel2().Enabled = True
            .EquationLabel1().Visible = True
            .EquationLabel1().Enabled = True
            .LabelEleven().Visible = True
            .LabelEleven().Enabled = True
            .LabelTen().Visible = True
            .LabelTen().Enabled = True
            .LabelNine().Visible = True
            .LabelNine().Enabled = True
            .LabelEight().Visible = True
            .LabelEight().Enabled = True

            .LabelSeven().Visible = True
            .LabelSeven().Enabled = True
            .LabelSix().Visible = True
            .LabelSix().Enabled = True
            .LabelFive().Visible = True
            .LabelFive().Enabled = True
            .LabelFour().Visible = True
            .LabelFour().Enabled = True

            ' The inputs are switched on in the same order that DisableMainControls switches them
            ' off. EquationInput10 comes first and EquationInput9 comes last, just before the
            ' combo box.
            .EquationInput10().Visible = True
            .EquationInput10().Enabled = True
            .EquationInput1().Visible = True
            .EquationInput1().Enabled = True
            .EquationInput2().Visible = True
            .EquationInput2().Enabled = True

            .EquationInput3().Visible = True
            .EquationInput3().Enabled = True
            .EquationInput4().Visible = True
            .EquationInput4().Enabled = True

            .EquationInput5().Visible = True
            .EquationInput5().Enabled = True
            .EquationInput6().Visible = True
            .EquationInput6().Enabled = True

            .EquationInput7().Visible = True
            .EquationInput7().Enabled = True
            .EquationInput8().Visible = True
            .EquationInput8().Enabled = True

            .EquationInput9().Visible = True
            .EquationInput9().Enabled = True
            .ComboBoxSelection().Visible = True
            .ComboBoxSelection().Enabled = True
        End With
    End Sub

    ''' <summary>
    ''' Hides fourteen answer labels on the solutions form: lab_ans_1, Answer2 to Answer7, and
    ''' AnswerPrs7 to AnswerPrs13. Their Enabled state and text are left unchanged, so setting
    ''' Visible back to True shows whatever each label held before.
    ''' </summary>
    Private Sub HideSolutionLabels()
        With frmsolutions.DefInstance
            .lab_ans_1.Visible = False
            .Answer2Label().Visible = False
            .Answer3Label().Visible = False
            .Answer4Label().Visible = False
            .Answer5Label().Visible = False
            .Answer6Label().Visible = False
            .Answer7Label().Visible = False
            .AnswerPrs7Label().Visible = False
            .AnswerPrs8Label().Visible = False
            .AnswerPrs9Label().Visible = False
            .AnswerPrs10Label().Visible = False
            .AnswerPrs11Label().Visible = False
            .AnswerPrs12Label().Visible = False
            .AnswerPrs13Label().Visible = False
        End With
    End Sub

    ''' <summary>
    ''' Hides the equation panel, ActionButton, ConvertPanel and the first status label, and sets
    ''' every listed label, input and the combo box to invisible and disabled. Setting Enabled to
    ''' False as well as Visible means a hidden control also takes no input focus or typing, until
    ''' EnableMainControls turns both properties back on.
    ''' </summary>
    Private Sub DisableMainControls()
        With MainForm.DefInstance
            .panel_equations.Visible = False
            .ActionButton().Visible = False
            .GetFirstStatusLabel().Visible = False
            .ConvertPanel().Visible = False
            .GetFirstStatusLabel().Visible = False
            .EquationLabel2().Visible = False
            .EquationLabel2().Enabled = False
            .EquationLabel1().Visible = False
            .EquationLabel1().Enabled = False
            .LabelEleven().Visible = False
            .LabelEleven().Enabled = False
            .LabelTen().Visible = False
            .LabelTen().Enabled = False
            .LabelNine().Visible = False
            .LabelNine().Enabled = False
            .LabelEight().Visible = False
            .LabelEight().Enabled = False

            .LabelSeven().Visible = False
            .LabelSeven().Enabled = False
            .LabelSix().Visible = False
            .LabelSix().Enabled = False
            .LabelFive().Visible = False
            .LabelFive().Enabled = False
            .LabelFour().Visible = False
            .LabelFour().Enabled = False

            .EquationInput10().Visible = False
            .EquationInput10().Enabled = False
            .EquationInput1().Visible = False
            .EquationInput1().Enabled = False
            .EquationInput2().Visible = False
            .EquationInput2().Enabled = False

            .EquationInput3().Visible = False
            .EquationInput3().Enabled = False
            .EquationInput4().Visible = False
            .EquationInput4().Enabled = False

            .EquationInput5().Visible = False
            .EquationInput5().Enabled = False
            .EquationInput6().Visible = False
            .EquationInput6().Enabled = False

            .EquationInput7().Visible = False
            .EquationInput7().Enabled = False
            .EquationInput8().Visible = False
            .EquationInput8().Enabled = False

            .EquationInput9().Visible = False
            .EquationInput9().Enabled = False
            .ComboBoxSelection().Visible = False
            .ComboBoxSelection().Enabled = False
        End With
    End Sub

    Private Sub ReleaseMainFormA()
        With MainForm.DefInstance
        End With
    End Sub

    Private Sub ReleaseMainFormB()
        With MainForm.DefInstance
        End With
    End Sub

    Private Sub ReleaseMainFormC()
        With MainForm.DefInstance
        End With
    End Sub

End Module
