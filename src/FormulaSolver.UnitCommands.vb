' Drives the main form from text commands and fills its unit and tree controls. RunCommand first
' sets the form state, then branches on a category number: category 0 runs LoadUnitConversions,
' category 1 loads data files or mode screens, category 3 goes through DispatchUnitCommand, and
' the other categories hand off to other forms or dialogs. LoadUnitConversions runs three
' dependent OleDb queries, and each one feeds the next. Its results pass through the shared fields
' QueryResult, PendingCommand, Command and DbReader. The Build*Tree methods add top-level nodes to
' treeView1, using _lastNodeIndex to find the node just added and give it children.
Imports System.Data.OleDb

Partial Module FormulaSolver



    ''' <summary>
    ''' Runs three queries, each depending on the one before: the unit groups, then the units of the
    ''' first group, then the conversion value of the first unit. The upper-cased c picks whether
    ''' that value goes to lab_disuntconv or txt_unitvalue; any other c runs the queries but writes
    ''' nothing. Any exception is shown in a critical message box, and Finally closes the connection
    ''' on every path.
    ''' </summary>
    Public Sub LoadUnitConversions(ByVal c As String)

        Try

            ' The connection is opened here and again before the later queries; the single Finally
            ' block below is what closes it.
            OpenConnection()

            ' Upper-cased once so the comparisons in the reader loop do not depend on the caller's
            ' casing, provided the resource strings are upper case.
            c = c.ToUpper

            'Retrieve records from table and apply to the combo boxes
            Dim sqlstatement As String

            'Fetch the unit groups
            sqlstatement = ResourceStrings.GetString(634815981)

            ' The adapter is kept in the shared UnitsAdapter field and disposed right after Fill;
            ' the rows already copied into groupData stay usable.
            UnitsAdapter = CreateDataAdapter(sqlstatement)

            Dim groupData As New DataSet
            groupData.Clear()
            UnitsAdapter.Fill(groupData, ResourceStrings.GetString(634779791))

            UnitsAdapter.Dispose()

            'The data set is not disposed: the view still uses it
            Dim ForuserView As New DataView
            ForuserView = groupData.Tables(ResourceStrings.GetString(634779791)).DefaultView

            Dim msgvar As Boolean
            msgvar = True

            Dim lnk As New ComboBox
            lnk = MainForm.DefInstance.cmd_unitsgroupadd

            ' Binding the default view makes the combo list every group row, showing the column
            ' named by DisplayMember.
            lnk.DataSource = ForuserView
            lnk.DisplayMember = ResourceStrings.GetString(634780530)
            msgvar = False
            Dim rowCount As Integer = 0
            Dim coll As Integer = 0
            Dim myString As String = String.Empty

            rowCount = ForuserView.Count

            'Take the value of the first row
            For Each thisRow As DataRowView In ForuserView
                For coll = 0 To ForuserView.Table.Columns.Count - 1
                    myString = thisRow.Item(1).ToString
                Next coll
                Exit For
            Next

            OpenConnection()
            ' QueryResult is read after this call and spliced into both later statements, so it
            ' links the group chosen here to the unit and conversion queries.
            LoadQueryResult(myString)

            'Units that belong to the group
            sqlstatement = ResourceStrings.GetString(634778016) & QueryResult & ResourceStrings.GetString(634777716)

            ' ValuesAdapter is also a shared field; as with UnitsAdapter, it is disposed straight
            ' after Fill.
            ValuesAdapter = CreateDataAdapter(sqlstatement)

            Dim unitData As New DataSet
            ValuesAdapter.Fill(unitData, ResourceStrings.GetString(634777681))

            ValuesAdapter.Dispose()

            Dim ForuserBUView As New DataView
            ForuserBUView = unitData.Tables(ResourceStrings.GetString(634777681)).DefaultView

            unitData.Dispose()

            Dim lnk2 As New ComboBox
            msgvar = True
            lnk2 = MainForm.DefInstance.cmb_unitslist1
            lnk2.DataSource = ForuserBUView
            lnk2.DisplayMember = ResourceStrings.GetString(634777669)
            msgvar = False

            ' Takes column index 5 of the first unit row as the combo's text; that text is the
            ' unit used in the conversion query. With no unit rows the combo text is left as it
            ' was.
            For Each thisRow As DataRowView In ForuserBUView
                For coll = 0 To ForuserBUView.Table.Columns.Count - 1
                    lnk2.Text = thisRow.Item(5).ToString
                Next coll
                Exit For
            Next

            ' Single quotes are doubled so the unit text can sit inside a quoted SQL literal; for
            ' example, a unit shown as in' becomes in''.
            Dim str As String = lnk2.Text.Replace("'", "''")

            'Fetch the conversion for the selected unit
            sqlstatement = ResourceStrings.GetString(634777646) & str & ResourceStrings.GetString(634779870) & QueryResult

            OpenConnection()

            ' Command and DbReader are module-level fields, so they hold this query's objects
            ' until the next caller replaces them.
            Command = CreateCommand(sqlstatement)
            DbReader = Command.ExecuteReader
            ' Rows whose first column is DBNull are skipped, and every other row overwrites the
            ' target control. The last non-null value therefore wins, and no rows leaves the
            ' control unchanged.
            While DbReader.Read
                If DbReader.IsDBNull(0) Then
                    'skip
                Else
                    If c = ResourceStrings.GetString(634778071) Then
                        MainForm.DefInstance.lab_disuntconv.Text = DbReader.Item(0)
                    ElseIf c = ResourceStrings.GetString(634778049) Then
                        MainForm.DefInstance.txt_unitvalue.Text = DbReader.Item(0)
                    End If
                End If
            End While
            DbReader.Close()

            sqlstatement = String.Empty

        Catch ex As Exception
            ' The message is a resource prefix followed by the exception text, with the
            ' application's product name as the title.
            MsgBox(ResourceStrings.GetString(634815924) & ex.Message, MsgBoxStyle.Critical, Application.ProductName)
        Finally
            CloseConnection()
        End Try
    End Sub

    ''' <summary>
    ''' c is the command text, e picks the category branch (0 to 6), and f is passed on only to
    ''' categories 2 and 4. ApplyFormState(1) always runs first, so an e outside 0 to 6 does nothing
    ''' else.
    ''' </summary>
    Public Sub RunCommand(ByVal c As String, ByVal e As Integer, ByVal f As Integer)
        ApplyFormState(1)

        Select Case e
            Case 0
                'Primary conversion operation
                ShowTopicText(0, String.Empty)
                ' Only two commands are recognised here; each stores a resource string in
                ' PendingCommand, and LoadUnitConversions compares it against its own two resource
                ' strings to choose the control it fills.
                Dim convertoperation As String = c.ToUpper
                If convertoperation = ResourceStrings.GetString(634815520) Then
                    PendingCommand = ResourceStrings.GetString(634815509)
                    ApplyFormState(2)
                    ' IsProcessing is raised only for the duration of the load and lowered once it
                    ' returns.
                    IsProcessing = True
                    LoadUnitConversions(PendingCommand)
                    IsProcessing = False
                    ' After the load, a conversion box that is empty or still shows the given
                    ' resource text is set to a default text; any other content is kept.
                    If MainForm.DefInstance.txtconvert.Text = ResourceStrings.GetString(634701986) _
                       Or MainForm.DefInstance.txtconvert.Text = String.Empty Then
                        MainForm.DefInstance.txtconvert.Text = ResourceStrings.GetString(634708649)
                    End If
                ElseIf convertoperation = ResourceStrings.GetString(634815495) Then

                    PendingCommand = ResourceStrings.GetString(634778328)
                    ApplyFormState(3)
                    IsProcessing = True
                    LoadUnitConversions(PendingCommand)
                    IsProcessing = False
                    ' In this branch the registration check comes after the load, so the converted
                    ' value is already on the form when the dialog appears.
                    ShowRegistrationIfNeeded()

                End If

            Case 1
                'Lower level unit operations
                ShowTopicText(2, String.Empty)
                ' Each lower-level command either loads a data file or shows mode screen 1 to 7.
                ' Some commands also call ShowRegistrationIfNeeded, before the load for data files
                ' and after the screen for mode screens; unmatched text does nothing after the
                ' form state is set.
                ApplyFormState(9)
                Dim unitoperation As String = c.ToUpper

                If unitoperation = ResourceStrings.GetString(634753256) Then
                    DataLoader.LoadDataFile(ResourceStrings.GetString(634753228))
                ElseIf unitoperation = ResourceStrings.GetString(634753200) Then
                    ShowRegistrationIfNeeded()
                    DataLoader.LoadDataFile(ResourceStrings.GetString(634753174))
                ElseIf unitoperation = ResourceStrings.GetString(634753919) Then
                    ShowModeScreen(1)
                    ShowRegistrationIfNeeded()
                ElseIf unitoperation = ResourceStrings.GetString(634753875) Then
                    ShowModeScreen(2)
                ElseIf unitoperation = ResourceStrings.GetString(634753835) Then
                    ShowModeScreen(3)
                    ShowRegistrationIfNeeded()
                ElseIf unitoperation = ResourceStrings.GetString(634753806) Then
                    ShowModeScreen(4)
                ElseIf unitoperation = ResourceStrings.GetString(634754020) Then
                    ShowRegistrationIfNeeded()
                    DataLoader.LoadDataFile(ResourceStrings.GetString(634754006))
                ElseIf unitoperation = ResourceStrings.GetString(634753979) Then
                    DataLoader.LoadDataFile(ResourceStrings.GetString(634753975))
                ElseIf unitoperation = ResourceStrings.GetString(634753958) Then
                    ShowRegistrationIfNeeded()
                    DataLoader.LoadDataFile(ResourceStrings.GetString(634753937))
                ElseIf unitoperation = ResourceStrings.GetString(634753927) Then
                    ShowModeScreen(5)
                ElseIf unitoperation = ResourceStrings.GetString(634717332) Then
                    ShowModeScreen(6)
                    ShowRegistrationIfNeeded()
                ElseIf unitoperation = ResourceStrings.GetString(634718045) Then
                    ShowModeScreen(7)
                ElseIf unitoperation = ResourceStrings.GetString(634760575) Then
                    DataLoader.LoadDataFile(ResourceStrings.GetString(634753559))
                ElseIf unitoperation = ResourceStrings.GetString(634760541) Then
                    ShowRegistrationIfNeeded()
                    DataLoader.LoadDataFile(ResourceStrings.GetString(634753783))
                ElseIf unitoperation = ResourceStrings.GetString(634753766) Then
                    DataLoader.LoadDataFile(ResourceStrings.GetString(634753729))
                ElseIf unitoperation = ResourceStrings.GetString(634753718) Then
                    ShowRegistrationIfNeeded()
                    ' This command is the only one here that ends on the menu panel rather than a
                    ' data file or mode screen.
                    ShowMenuPanel()
                End If

            Case 2
                'Spreadsheets
                ShowTopicText(6, String.Empty)
                ApplyFormState(10)
                ' The spreadsheet reader receives all three arguments unchanged, so e is always 2
                ' when it arrives there.
                TreeNodeCache.ReadSpreadsheet(c, e, f)

            Case 3
                'Textual documents
                ShowTopicText(4, String.Empty)
                ApplyFormState(11)
                ' Text-document commands go through DispatchUnitCommand, which ignores e and f.
                DispatchUnitCommand(c)

            Case 4
                ShowTopicText(16, String.Empty)
                ' CStr(e) here is always the string "4", since this branch runs only when e is 4.
                MainForm.DefInstance.Cspreadsheet_Setup(c, CStr(e), f)
            Case 5
                ShowTopicText(19, String.Empty)
                MainForm.DefInstance.launchunitspro()
            Case 6
                ShowTopicText(21, String.Empty)
                ' ShowDialog is modal, so RunCommand returns only after the input dialog closes.
                DialogFactory.GetDialogs().GetUserInputDialog().ShowDialog()

        End Select


    End Sub


    ''' <summary>
    ''' Maps an upper-cased text-document command to DataLoader.ApplyImageCommand (the three matrix
    ''' items to the matrix tool). The first argument is a mode from 1 to 8. The first match wins,
    ''' and unmatched commands do nothing.
    ''' </summary>
    Public Sub DispatchUnitCommand(ByVal c As String)

        ' Upper-cased so each comparison below ignores the caller's casing, provided the resource
        ' strings are upper case.
        Dim textdoc As String = c.ToUpper
        If textdoc = ResourceStrings.GetString(634756368) Then
            DataLoader.ApplyImageCommand(1, ResourceStrings.GetString(634756600))
        ElseIf textdoc = ResourceStrings.GetString(634756581) Then
            ' Where ShowRegistrationIfNeeded comes first, its modal dialog must close before the
            ' command is applied.
            ShowRegistrationIfNeeded()
            DataLoader.ApplyImageCommand(1, ResourceStrings.GetString(634756553))
        ElseIf textdoc = ResourceStrings.GetString(634756536) Then
            ShowRegistrationIfNeeded()
            DataLoader.ApplyImageCommand(1, ResourceStrings.GetString(634756514))
        ElseIf textdoc = ResourceStrings.GetString(634756496) Then
            DataLoader.ApplyImageCommand(1, ResourceStrings.GetString(634756218))
        ElseIf textdoc = ResourceStrings.GetString(634756200) Then
            DataLoader.ApplyImageCommand(1, ResourceStrings.GetString(634756178))
        ElseIf textdoc = ResourceStrings.GetString(634756160) Then
            ShowRegistrationIfNeeded()
            DataLoader.ApplyImageCommand(1, ResourceStrings.GetString(634756138))
        ElseIf textdoc = ResourceStrings.GetString(634756120) Then
            ' Mode 2 reuses the resource string that RunCommand hands to DataLoader.LoadDataFile
            ' for its first lower-level command.
            DataLoader.ApplyImageCommand(2, ResourceStrings.GetString(634753228))
        ElseIf textdoc = ResourceStrings.GetString(634756104) Then
            ' Modes 3 to 8 each have a single command, and all of them pass the same resource
            ' string that the first mode-1 command uses.
            DataLoader.ApplyImageCommand(3, ResourceStrings.GetString(634756600))
        ElseIf textdoc = ResourceStrings.GetString(634756346) Then
            DataLoader.ApplyImageCommand(4, ResourceStrings.GetString(634756600))
        ElseIf textdoc = ResourceStrings.GetString(634756331) Then
            DataLoader.ApplyImageCommand(5, ResourceStrings.GetString(634756600))
        ElseIf textdoc = ResourceStrings.GetString(634756316) Then
            DataLoader.ApplyImageCommand(6, ResourceStrings.GetString(634756600))
        ElseIf textdoc = ResourceStrings.GetString(634756289) Then
            ShowRegistrationIfNeeded()
            DataLoader.ApplyImageCommand(7, ResourceStrings.GetString(634756600))
        ElseIf textdoc = ResourceStrings.GetString(634756277) Then
            DataLoader.ApplyImageCommand(8, ResourceStrings.GetString(634756600))
        ElseIf textdoc = ResourceStrings.GetString(634756250) Then
            DataLoader.ApplyImageCommand(1, ResourceStrings.GetString(634756239))
        ElseIf textdoc = ResourceStrings.GetString(634756977) Then
            ShowRegistrationIfNeeded()
            DataLoader.ApplyImageCommand(1, ResourceStrings.GetString(634756958))
        ElseIf textdoc = ResourceStrings.GetString(634756931) Then
            ShowRegistrationIfNeeded()
            DataLoader.ApplyImageCommand(1, ResourceStrings.GetString(634756904))
        ElseIf textdoc = ResourceStrings.GetString(634756893) Then
            DataLoader.ApplyImageCommand(1, ResourceStrings.GetString(634757114))
        ElseIf textdoc = ResourceStrings.GetString(634757096) Then
            ShowRegistrationIfNeeded()
            DataLoader.ApplyImageCommand(1, ResourceStrings.GetString(634757077))
        ElseIf textdoc = ResourceStrings.GetString(634757051) Then
            DataLoader.ApplyImageCommand(1, ResourceStrings.GetString(634757030))
        ElseIf textdoc = ResourceStrings.GetString(634757007) Then
            DataLoader.ApplyImageCommand(1, ResourceStrings.GetString(634756724))
        ElseIf textdoc = ResourceStrings.GetString(634756702) Then
            ShowRegistrationIfNeeded()
            DataLoader.ApplyImageCommand(1, ResourceStrings.GetString(634756668))
        ElseIf textdoc = ResourceStrings.GetString(634756632) Then
            DataLoader.ApplyImageCommand(1, ResourceStrings.GetString(634756858))
        ElseIf textdoc = ResourceStrings.GetString(634756834) Then
            ShowRegistrationIfNeeded()
            DataLoader.ApplyImageCommand(1, ResourceStrings.GetString(634756813))
        ElseIf textdoc = ResourceStrings.GetString(634756790) Then
            DataLoader.ApplyImageCommand(1, ResourceStrings.GetString(634756753))
        ElseIf textdoc = ResourceStrings.GetString(634755450) Then
            DataLoader.ApplyImageCommand(1, ResourceStrings.GetString(634755418))
        ElseIf textdoc = ResourceStrings.GetString(634755393) Then
            DataLoader.ApplyImageCommand(1, ResourceStrings.GetString(634755363))
        ElseIf textdoc = ResourceStrings.GetString(634755339) Then
            ShowRegistrationIfNeeded()
            DataLoader.ApplyImageCommand(1, ResourceStrings.GetString(634755565))
        ElseIf textdoc = ResourceStrings.GetString(634755534) Then
            DataLoader.ApplyImageCommand(1, ResourceStrings.GetString(634755490))
        ElseIf textdoc = ResourceStrings.GetString(634755466) Then
            DataLoader.ApplyImageCommand(1, ResourceStrings.GetString(634755189))
        ElseIf textdoc = ResourceStrings.GetString(634755164) Then
            DataLoader.ApplyImageCommand(1, ResourceStrings.GetString(634755139))
        ElseIf textdoc = ResourceStrings.GetString(634755125) Then
            DataLoader.ApplyImageCommand(1, ResourceStrings.GetString(634755109))
        ElseIf textdoc = ResourceStrings.GetString(634755080) Then
            ShowRegistrationIfNeeded()
            DataLoader.ApplyImageCommand(1, ResourceStrings.GetString(634755326))
        ElseIf textdoc = ResourceStrings.GetString(634755296) Then
            DataLoader.ApplyImageCommand(1, ResourceStrings.GetString(634755276))
        ElseIf textdoc = ResourceStrings.GetString(634755242) Then
            DataLoader.ApplyImageCommand(1, ResourceStrings.GetString(634755222))
        ElseIf textdoc = ResourceStrings.GetString(634755960) Then
            DataLoader.ApplyImageCommand(1, ResourceStrings.GetString(634755922))
        ElseIf textdoc = ResourceStrings.GetString(634755891) Then
            DataLoader.ApplyImageCommand(1, ResourceStrings.GetString(634755871))
        ElseIf textdoc = ResourceStrings.GetString(634755841) Then
            DataLoader.ApplyImageCommand(1, ResourceStrings.GetString(634756068))
        ElseIf textdoc = ResourceStrings.GetString(634756033) Then
            ShowRegistrationIfNeeded()
            DataLoader.ApplyImageCommand(1, ResourceStrings.GetString(634755994))
        ElseIf textdoc = ResourceStrings.GetString(634755974) Then
            DataLoader.ApplyImageCommand(1, ResourceStrings.GetString(634755681))
        ElseIf textdoc = ResourceStrings.GetString(634755657) Then
            DataLoader.ApplyImageCommand(1, ResourceStrings.GetString(634755637))
        ElseIf textdoc = ResourceStrings.GetString(634755614) Then
            DataLoader.ApplyImageCommand(1, ResourceStrings.GetString(634755834))
        ElseIf textdoc = ResourceStrings.GetString(634755811) Then
            ShowRegistrationIfNeeded()
            DataLoader.ApplyImageCommand(1, ResourceStrings.GetString(634755789))
        ElseIf textdoc = ResourceStrings.GetString(634755764) Then
            ' Here the registration check follows the command, so the command is applied before
            ' any registration dialog opens, as in three later branches.
            DataLoader.ApplyImageCommand(1, ResourceStrings.GetString(634755727))
            ShowRegistrationIfNeeded()
        ElseIf textdoc = ResourceStrings.GetString(634758516) Then
            DataLoader.ApplyImageCommand(1, ResourceStrings.GetString(634758474))
        ElseIf textdoc = ResourceStrings.GetString(634758449) Then
            DataLoader.ApplyImageCommand(1, ResourceStrings.GetString(634758410))
        ElseIf textdoc = ResourceStrings.GetString(634758634) Then
            DataLoader.ApplyImageCommand(1, ResourceStrings.GetString(634758615))
        ElseIf textdoc = ResourceStrings.GetString(634758579) Then
            DataLoader.ApplyImageCommand(1, ResourceStrings.GetString(634758553))
        ElseIf textdoc = ResourceStrings.GetString(634758534) Then
            DataLoader.ApplyImageCommand(1, ResourceStrings.GetString(634758252))
        ElseIf textdoc = ResourceStrings.GetString(634758217) Then
            ShowRegistrationIfNeeded()
            DataLoader.ApplyImageCommand(1, ResourceStrings.GetString(634758197))
        ElseIf textdoc = ResourceStrings.GetString(634758161) Then
            DataLoader.ApplyImageCommand(1, ResourceStrings.GetString(634758399))
        ElseIf textdoc = ResourceStrings.GetString(634758372) Then
            DataLoader.ApplyImageCommand(1, ResourceStrings.GetString(634758338))
        ElseIf textdoc = ResourceStrings.GetString(634758319) Then
            DataLoader.ApplyImageCommand(1, ResourceStrings.GetString(634758292))
        ElseIf textdoc = ResourceStrings.GetString(634759024) Then
            DataLoader.ApplyImageCommand(1, ResourceStrings.GetString(634758997))
        ElseIf textdoc = ResourceStrings.GetString(634758965) Then
            ShowRegistrationIfNeeded()
            DataLoader.ApplyImageCommand(1, ResourceStrings.GetString(634758933))
        ElseIf textdoc = ResourceStrings.GetString(634759159) Then
            DataLoader.ApplyImageCommand(1, ResourceStrings.GetString(634759123))
        ElseIf textdoc = ResourceStrings.GetString(634759090) Then
            DataLoader.ApplyImageCommand(1, ResourceStrings.GetString(634759065))
        ElseIf textdoc = ResourceStrings.GetString(634759047) Then
            DataLoader.ApplyImageCommand(1, ResourceStrings.GetString(634758766))
            ShowRegistrationIfNeeded()
        ElseIf textdoc = ResourceStrings.GetString(634758740) Then
            DataLoader.ApplyImageCommand(1, ResourceStrings.GetString(634758705))
        ElseIf textdoc = ResourceStrings.GetString(634758686) Then
            DataLoader.ApplyImageCommand(1, ResourceStrings.GetString(634758890))
        ElseIf textdoc = ResourceStrings.GetString(634758878) Then
            DataLoader.ApplyImageCommand(1, ResourceStrings.GetString(634758824))
        ElseIf textdoc = ResourceStrings.GetString(634758812) Then
            DataLoader.ApplyImageCommand(1, ResourceStrings.GetString(634757486))
        ElseIf textdoc = ResourceStrings.GetString(634757458) Then
            DataLoader.ApplyImageCommand(1, ResourceStrings.GetString(634757444))
        ElseIf textdoc = ResourceStrings.GetString(634757423) Then
            DataLoader.ApplyImageCommand(1, ResourceStrings.GetString(634757623))
        ElseIf textdoc = ResourceStrings.GetString(634757604) Then
            DataLoader.ApplyImageCommand(1, ResourceStrings.GetString(634757547))
        ElseIf textdoc = ResourceStrings.GetString(634757533) Then
            DataLoader.ApplyImageCommand(1, ResourceStrings.GetString(634757228))
        ElseIf textdoc = ResourceStrings.GetString(634757206) Then
            DataLoader.ApplyImageCommand(1, ResourceStrings.GetString(634757142))
        ElseIf textdoc = ResourceStrings.GetString(634757373) Then
            DataLoader.ApplyImageCommand(1, ResourceStrings.GetString(634757309))
            ShowRegistrationIfNeeded()
        ElseIf textdoc = ResourceStrings.GetString(634757284) Then
            DataLoader.ApplyImageCommand(1, ResourceStrings.GetString(634757988))
        ElseIf textdoc = ResourceStrings.GetString(634757955) Then
            DataLoader.ApplyImageCommand(1, ResourceStrings.GetString(634757891))
        ElseIf textdoc = ResourceStrings.GetString(634758122) Then
            DataLoader.ApplyImageCommand(1, ResourceStrings.GetString(634758058))
            ShowRegistrationIfNeeded()
        ElseIf textdoc = ResourceStrings.GetString(634758033) Then
            DataLoader.ApplyImageCommand(1, ResourceStrings.GetString(634757713))
        ElseIf textdoc = ResourceStrings.GetString(634722986) Or textdoc = ResourceStrings.GetString(634722962) _
           Or textdoc = ResourceStrings.GetString(634722950) Then
            ' The three matrix items of the group open the matrix tool on the panel its Load shows.
            MainForm3.GetInstance().Show()
        End If
    End Sub


    ''' <summary>
    ''' Opens the registration dialog modally only while the main form's caption contains the
    ''' resource text; otherwise it returns at once. Callers that run it before an action make that
    ''' action wait for the dialog to close.
    ''' </summary>
    Public Sub ShowRegistrationIfNeeded()
        If MainForm.DefInstance.Text.Contains(ResourceStrings.GetString(634815728)) Then
            DialogFactory.GetDialogs().GetRegistrationDialog().ShowDialog()

        End If
    End Sub

    Public Sub ReserveValues(ByVal c As Double, ByVal e As Double)
    End Sub

    Public Sub ResetSelection()
    End Sub

    Public Sub SendKeystroke()
        ' Sends the key sequence in the resource string, in SendKeys syntax, to whichever window
        ' has focus at that moment.
        SendKeys.Send(ResourceStrings.GetString(634780095))

    End Sub

    ''' <summary>
    ''' The calculator dialogs' test for a filled box: the whole text read in the current culture,
    ''' as their products read it (so "0,5" under a decimal comma is 0.5, where Val stops at the
    ''' comma); other text gives Val's leading number, 0 when blank.
    ''' </summary>
    Public Function AmountOf(ByVal s As String) As Double
        Dim d As Double
        ' Double.TryParse with no culture argument uses the current culture and accepts thousands
        ' separators; under a US culture, "1,000" gives 1000 here, while Val alone would give 1.
        If Double.TryParse(s, d) Then Return d
        ' Reached when the whole text is not a number; for example, "12abc" fails TryParse and Val
        ' returns its leading 12.
        Return Val(s)
    End Function
    Private Sub ReleaseMainForm()

        Dim Form1a = MainForm.DefInstance
        Form1a = Nothing
    End Sub

    ''' <summary>
    ''' Hides twenty equation labels, input boxes and the output toggle on the main form. Nothing
    ''' here shows them again, so a caller that needs one visible must set it after this call.
    ''' </summary>
    Public Sub HideAllPanels()
        Dim Form1r = MainForm.DefInstance

        Form1r.EquationLabel2().Visible = False
        Form1r.EquationLabel1().Visible = False
        Form1r.LabelEleven().Visible = False
        Form1r.LabelTen().Visible = False
        Form1r.LabelNine().Visible = False
        Form1r.LabelEight().Visible = False
        Form1r.LabelSeven().Visible = False
        Form1r.LabelSix().Visible = False
        Form1r.LabelFive().Visible = False
        Form1r.EquationInput2().Visible = False
        Form1r.EquationInput10().Visible = False
        Form1r.EquationInput1().Visible = False
        Form1r.ToggleOutputButton().Visible = False
        Form1r.EquationInput3().Visible = False
        Form1r.EquationInput4().Visible = False
        Form1r.EquationInput5().Visible = False
        Form1r.EquationInput6().Visible = False
        Form1r.EquationInput7().Visible = False
        Form1r.EquationInput8().Visible = False
        Form1r.EquationInput9().Visible = False

        Form1r = Nothing

    End Sub

    Public Sub SetBackgroundImage(ByVal c As String)

        ' The path is the startup folder, then a resource fragment, then the shared _captionText.
        ' Image.FromFile throws when the file is missing, and with no Catch here the exception
        ' reaches the caller.
        MainForm.DefInstance.ComboBoxSelection().Image = Image.FromFile(Application.StartupPath & ResourceStrings.GetString(634815717) & _captionText)

    End Sub

    ''' <summary>
    ''' TreeNode(text, i, i) uses image index i both normally and when the node is selected; two
    ''' nodes share image 6. Nodes.Add returns the new node's index, so _lastNodeIndex always holds
    ''' the most recent top-level node, and that lets each group fetch its parent right after adding
    ''' it.
    ''' </summary>
    Public Sub BuildFullTree(ByVal c As String)
        'Image, title and subheading listing for the main form's tree view
        MainForm.DefInstance.treeView1.Visible = True
        ResetMainForm()
        Dim tree1 = MainForm.DefInstance.treeView1
        'Add the parent nodes and keep the index of the last one
        _lastNodeIndex = tree1.Nodes.Add(New TreeNode(ResourceStrings.GetString(634748046), 2, 2))
        _lastNodeIndex = tree1.Nodes.Add(New TreeNode(ResourceStrings.GetString(634748770), 1, 1))
        _lastNodeIndex = tree1.Nodes.Add(New TreeNode(ResourceStrings.GetString(634748736), 3, 3))
        _lastNodeIndex = tree1.Nodes.Add(New TreeNode(ResourceStrings.GetString(634748708), 4, 4))
        _lastNodeIndex = tree1.Nodes.Add(New TreeNode(ResourceStrings.GetString(634748927), 5, 5))
        _lastNodeIndex = tree1.Nodes.Add(New TreeNode(ResourceStrings.GetString(634748887), 6, 6))
        _lastNodeIndex = tree1.Nodes.Add(New TreeNode(ResourceStrings.GetString(634748850), 6, 6))
        _lastNodeIndex = tree1.Nodes.Add(New TreeNode(ResourceStrings.GetString(634815696), 7, 7))

        ' If ResetMainForm leaves the tree empty, the eighth add above returns 7. CurrentNode is
        ' then the image-7 node and receives three children.
        CurrentNode = tree1.Nodes.Item(_lastNodeIndex)
        CurrentNode.Nodes.Add(New TreeNode(ResourceStrings.GetString(634748808)))
        CurrentNode.Nodes.Add(New TreeNode(ResourceStrings.GetString(634748538)))
        CurrentNode.Nodes.Add(New TreeNode(ResourceStrings.GetString(634748534)))
        _lastNodeIndex = tree1.Nodes.Add(New TreeNode(ResourceStrings.GetString(634748513), 8, 8))
        _lastNodeIndex = tree1.Nodes.Add(New TreeNode(ResourceStrings.GetString(634815658), 9, 9))

        ' _groupNodeThree and _groupNodeTwo are module fields, so references to these two groups
        ' outlive this call.
        _groupNodeThree = tree1.Nodes.Item(_lastNodeIndex)
        _groupNodeThree.Nodes.Add(New TreeNode(ResourceStrings.GetString(634815633)))
        _groupNodeThree.Nodes.Add(New TreeNode(ResourceStrings.GetString(634815618)))
        _lastNodeIndex = tree1.Nodes.Add(New TreeNode(ResourceStrings.GetString(634816380), 10, 10))

        _groupNodeTwo = tree1.Nodes.Item(_lastNodeIndex)
        _groupNodeTwo.Nodes.Add(New TreeNode(ResourceStrings.GetString(634816348)))
        _groupNodeTwo.Nodes.Add(New TreeNode(ResourceStrings.GetString(634816320)))
        _lastNodeIndex = tree1.Nodes.Add(New TreeNode(ResourceStrings.GetString(634748607), 11, 11))

        tree1 = Nothing

    End Sub

    ''' <summary>
    ''' Adds six top-level nodes with image indices 1 to 6 and no children, after making the tree
    ''' visible and calling ResetMainForm.
    ''' </summary>
    Public Sub BuildShortTree()
        'Image, title and subheading listing for the main form's tree view
        MainForm.DefInstance.treeView1.Visible = True
        ResetMainForm()
        Dim tree1 = MainForm.DefInstance.treeView1
        'Add the parent nodes and keep the index of the last one
        _lastNodeIndex = tree1.Nodes.Add(New TreeNode(ResourceStrings.GetString(634816310), 2, 2))
        _lastNodeIndex = tree1.Nodes.Add(New TreeNode(ResourceStrings.GetString(634816280), 1, 1))
        _lastNodeIndex = tree1.Nodes.Add(New TreeNode(ResourceStrings.GetString(634816264), 3, 3))
        _lastNodeIndex = tree1.Nodes.Add(New TreeNode(ResourceStrings.GetString(634816500), 4, 4))
        _lastNodeIndex = tree1.Nodes.Add(New TreeNode(ResourceStrings.GetString(634816476), 5, 5))
        _lastNodeIndex = tree1.Nodes.Add(New TreeNode(ResourceStrings.GetString(634816452), 6, 6))

        tree1 = Nothing
    End Sub

    ''' <summary>
    ''' Starts with the same six nodes as BuildShortTree, then adds the later top-level texts of
    ''' BuildFullTree without their children. It ends with one more node using image 12, so
    ''' _lastNodeIndex points at that last node.
    ''' </summary>
    Public Sub BuildExtendedTree()

        'Image, title and subheading listing for the main form's tree view
        MainForm.DefInstance.treeView1.Visible = True
        ResetMainForm()
        Dim tree1 = MainForm.DefInstance.treeView1
        'Add the parent nodes and keep the index of the last one
        _lastNodeIndex = tree1.Nodes.Add(New TreeNode(ResourceStrings.GetString(634816310), 2, 2))
        _lastNodeIndex = tree1.Nodes.Add(New TreeNode(ResourceStrings.GetString(634816280), 1, 1))
        _lastNodeIndex = tree1.Nodes.Add(New TreeNode(ResourceStrings.GetString(634816264), 3, 3))
        _lastNodeIndex = tree1.Nodes.Add(New TreeNode(ResourceStrings.GetString(634816500), 4, 4))
        _lastNodeIndex = tree1.Nodes.Add(New TreeNode(ResourceStrings.GetString(634816476), 5, 5))
        _lastNodeIndex = tree1.Nodes.Add(New TreeNode(ResourceStrings.GetString(634816452), 6, 6))
        _lastNodeIndex = tree1.Nodes.Add(New TreeNode(ResourceStrings.GetString(634748850), 6, 6))
        _lastNodeIndex = tree1.Nodes.Add(New TreeNode(ResourceStrings.GetString(634815696), 7, 7))
        _lastNodeIndex = tree1.Nodes.Add(New TreeNode(ResourceStrings.GetString(634748513), 8, 8))
        _lastNodeIndex = tree1.Nodes.Add(New TreeNode(ResourceStrings.GetString(634815658), 9, 9))
        _lastNodeIndex = tree1.Nodes.Add(New TreeNode(ResourceStrings.GetString(634816380), 10, 10))
        _lastNodeIndex = tree1.Nodes.Add(New TreeNode(ResourceStrings.GetString(634748607), 11, 11))

        _lastNodeIndex = tree1.Nodes.Add(New TreeNode(ResourceStrings.GetString(634661791), 12, 12))
        tree1 = Nothing
    End Sub

    ''' <summary>
    ''' Unlike the other builders, it neither calls ResetMainForm nor makes the tree visible, so its
    ''' nodes are appended to whatever the tree already holds. It also hides the first status label.
    ''' </summary>
    Public Sub BuildCompactTree()
        MainForm.DefInstance.GetFirstStatusLabel().Visible = False
        Dim tree1 = MainForm.DefInstance.treeView1

        'Add the parent nodes and keep the index of the last one
        _lastNodeIndex = tree1.Nodes.Add(New TreeNode(ResourceStrings.GetString(634816428), 2, 2))

        _lastNodeIndex = tree1.Nodes.Add(New TreeNode(ResourceStrings.GetString(634816405), 1, 1))

        _lastNodeIndex = tree1.Nodes.Add(New TreeNode(ResourceStrings.GetString(634816113), 3, 3))
        ' CurrentNode is the third node added here and receives four children; its index is
        ' absolute, so it is the third node only if the tree started empty.
        CurrentNode = tree1.Nodes.Item(_lastNodeIndex)
        CurrentNode.Nodes.Add(New TreeNode(ResourceStrings.GetString(634816101)))
        CurrentNode.Nodes.Add(New TreeNode(ResourceStrings.GetString(634816067)))
        CurrentNode.Nodes.Add(New TreeNode(ResourceStrings.GetString(634726321)))
        CurrentNode.Nodes.Add(New TreeNode(ResourceStrings.GetString(634726281)))

        tree1 = Nothing

    End Sub
End Module
