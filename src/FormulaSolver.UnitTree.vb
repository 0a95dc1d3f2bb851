' Drives the main window and the solutions window from one module. ShowAnswerSteps reveals answer
' rows up to a count, ResetMainForm returns the main form to its start values, and BuildUnitTree
' refills the tree view with top-level groups and their children. ApplyFormState switches the main
' form's controls to a numbered state, and OpenConnection and CloseConnection manage the shared
' OleDb connection. BuildUnitTree calls ResetMainForm first, and that reset clears the tree, so
' every rebuild starts from an empty node list. Node building goes through the module-level
' CurrentNode and _lastNodeIndex, and all display text comes from BIT with numeric keys.
' Connection2 must be opened through OpenConnection before use.
Imports System.Data.OleDb
Imports ResourceStrings

Partial Module FormulaSolver

    ''' <summary>
    ''' Reveals the first nou answer rows on frmsolutions. Each row is an AnswerN label (row 1 uses
    ''' lab_ans_1) paired with the AnswerPrs label numbered six higher, so row 1 pairs with
    ''' AnswerPrs7 and row 7 with AnswerPrs13. Cases are cumulative: nou = 3 shows rows 1, 2 and 3.
    ''' Nothing is ever hidden here, so rows shown by an earlier, larger call stay visible. A value
    ''' outside 1 to 7 matches no case and changes nothing.
    ''' </summary>
    Public Sub ShowAnswerSteps(ByVal nou As Integer)
        ' Every case works on the same frmsolutions.DefInstance, so the labels change on that one
        ' form instance whichever case runs.
        With frmsolutions.DefInstance
            Select Case nou
                ' The smallest case shows only the first row.
                Case 1
                    .lab_ans_1.Visible = True
                    .AnswerPrs7Label.Visible = True
                Case 2
                    .lab_ans_1.Visible = True
                    .AnswerPrs7Label.Visible = True
                    .Answer2Label.Visible = True
                    .AnswerPrs8Label.Visible = True
                Case 3
                    .lab_ans_1.Visible = True
                    .AnswerPrs7Label.Visible = True
                    .Answer2Label.Visible = True
                    .AnswerPrs8Label.Visible = True
                    .Answer3Label.Visible = True
                    .AnswerPrs9Label.Visible = True
                Case 4
                    .lab_ans_1.Visible = True
                    .AnswerPrs7Label.Visible = True
                    .Answer2Label.Visible = True
                    .AnswerPrs8Label.Visible = True
                    .Answer3Label.Visible = True
                    .AnswerPrs9Label.Visible = True
                    .Answer4Label.Visible = True
                    .AnswerPrs10Label.Visible = True
                Case 5
                    .lab_ans_1.Visible = True
                    .AnswerPrs7Label.Visible = True
                    .Answer2Label.Visible = True
                    .AnswerPrs8Label.Visible = True
                    .Answer3Label.Visible = True
                    .AnswerPrs9Label.Visible = True
                    .Answer4Label.Visible = True
                    .AnswerPrs10Label.Visible = True
                    .Answer5Label.Visible = True
                    .AnswerPrs11Label.Visible = True
                Case 6
                    .lab_ans_1.Visible = True
                    .AnswerPrs7Label.Visible = True
                    .Answer2Label.Visible = True
                    .AnswerPrs8Label.Visible = True
                    .Answer3Label.Visible = True
                    .AnswerPrs9Label.Visible = True
                    .Answer4Label.Visible = True
                    .AnswerPrs10Label.Visible = True
                    .Answer5Label.Visible = True
                    .AnswerPrs11Label.Visible = True
                    .Answer6Label.Visible = True
                    .AnswerPrs12Label.Visible = True
                ' Case 7 is the largest count handled. A further row would need a new case that
                ' repeats every line of case 7 and adds the new pair.
                Case 7
                    .lab_ans_1.Visible = True
                    .AnswerPrs7Label.Visible = True
                    .Answer2Label.Visible = True
                    .AnswerPrs8Label.Visible = True
                    .Answer3Label.Visible = True
                    .AnswerPrs9Label.Visible = True
                    .Answer4Label.Visible = True
                    .AnswerPrs10Label.Visible = True
                    .Answer5Label.Visible = True
                    .AnswerPrs11Label.Visible = True
                    .Answer6Label.Visible = True
                    .AnswerPrs12Label.Visible = True
                    .Answer7Label.Visible = True
                    .AnswerPrs13Label.Visible = True
            End Select
        End With
    End Sub
    ''' <summary>
    ''' Puts the main form back to its starting look. It empties the tree, hides the status label,
    ''' the combo, and the convert and equation panels, and writes fixed start numbers into the ten
    ''' equation inputs. BuildUnitTree relies on this running first.
    ''' </summary>
    Public Sub ResetMainForm()
        'this is button reset condition codings
        With MainForm.DefInstance
            ' Clearing here is what lets BuildUnitTree add its groups without duplicating them
            ' when it runs a second time.
            .treeView1.Nodes.Clear()
            .GetFirstStatusLabel().Visible = False 'output fram clear function
            .ConvertPanel.Visible = False

            .ComboBoxSelection.Visible = False 'calculation fram clear function

            .ConvertPanel.Visible = False 'convert fram clear function
            .panel_equations.Visible = False
            .GetFirstStatusLabel().Visible = False

            .ActionButton.Visible = False 'value convert funtion
            .GetFormatComboBox().Visible = False
            ' The Integer literals are converted to text by VB. Inputs 1 to 8 receive 2 to 9,
            ' input 9 receives 10 and input 10 receives 1, so the ten boxes start with the ten
            ' distinct values 1 to 10.
            .EquationInput10.Text = 1
            .EquationInput9.Text = 10

            .EquationInput1.Text = 2
            .EquationInput2.Text = 3
            .EquationInput3.Text = 4
            .EquationInput4.Text = 5
            .EquationInput5.Text = 6
            .EquationInput6.Text = 7
            .EquationInput7.Text = 8
            .EquationInput8.Text = 9
        End With
    End Sub
    ''' <summary>
    ''' ShowDialog is modal, so the caller continues only after the about form is closed.
    ''' </summary>
    Public Sub ShowAbout()
        DialogFactory.GetInstance().CreateAboutForm().ShowDialog()
    End Sub

    ''' <summary>
    ''' Rebuilds the whole tree: reset, make the tree visible, then add seven top-level groups in a
    ''' fixed order, each followed at once by its children. Each group is added with Nodes.Add,
    ''' fetched back by index into CurrentNode, and filled through CurrentNode.Nodes. The order of
    ''' the Add calls is the display order.
    ''' </summary>
    Public Sub BuildUnitTree()
        Dim i As Integer = 0
        ' The reset clears treeView1, so the groups below are always added to an empty tree.
        ResetMainForm()
        MainForm.DefInstance.treeView1.Visible = True
        With MainForm.DefInstance.treeView1

            ' The (text, 2, 2) overload sets both the image index and the selected image index to
            ' 2, so group headers keep the same icon when selected. Child nodes pass no index and
            ' use the tree's default image. Nodes.Add returns the new node's position, which the
            ' next line uses to fetch the node back.
            _lastNodeIndex = .Nodes.Add(New TreeNode(BIT(634748115), 2, 2))
            CurrentNode = .Nodes.Item(_lastNodeIndex)
            ' Children are appended in display order. Their positions matter, because the styling
            ' loops further down pick children by index.
            CurrentNode.Nodes.Add((New TreeNode(BIT(634748100))))
            CurrentNode.Nodes.Add((New TreeNode(BIT(634748073))))

            ' The second group has sixteen plain children and no styling pass.
            _lastNodeIndex = .Nodes.Add(New TreeNode(BIT(634748058), 2, 2))
            CurrentNode = .Nodes.Item(_lastNodeIndex)
            CurrentNode.Nodes.Add(New TreeNode(BIT(634748046)))
            CurrentNode.Nodes.Add(New TreeNode(BIT(634748770)))
            CurrentNode.Nodes.Add(New TreeNode(BIT(634748736)))
            CurrentNode.Nodes.Add(New TreeNode(BIT(634748708)))
            CurrentNode.Nodes.Add(New TreeNode(BIT(634748927)))
            CurrentNode.Nodes.Add(New TreeNode(BIT(634748887)))
            CurrentNode.Nodes.Add(New TreeNode(BIT(634748850)))
            CurrentNode.Nodes.Add(New TreeNode(BIT(634748808)))
            CurrentNode.Nodes.Add(New TreeNode(BIT(634748538)))
            CurrentNode.Nodes.Add(New TreeNode(BIT(634748534)))
            CurrentNode.Nodes.Add(New TreeNode(BIT(634748513)))
            CurrentNode.Nodes.Add(New TreeNode(BIT(634748486)))
            CurrentNode.Nodes.Add(New TreeNode(BIT(634748452)))
            CurrentNode.Nodes.Add(New TreeNode(BIT(634748667)))
            CurrentNode.Nodes.Add(New TreeNode(BIT(634748632)))
            CurrentNode.Nodes.Add(New TreeNode(BIT(634748607)))


            ' The third group starts with five children that the loop below styles as headings,
            ' followed by plain entries.
            _lastNodeIndex = .Nodes.Add(New TreeNode(BIT(634686793), 2, 2))
            CurrentNode = .Nodes.Item(_lastNodeIndex)
            CurrentNode.Nodes.Add(New TreeNode(BIT(634684071)))
            CurrentNode.Nodes.Add(New TreeNode(BIT(634684042)))
            CurrentNode.Nodes.Add(New TreeNode(BIT(634686842)))
            CurrentNode.Nodes.Add(New TreeNode(BIT(634686826)))
            CurrentNode.Nodes.Add(New TreeNode(BIT(634686809)))


            'MAKE IT BELOW CAPITAL CAPTION'
            For i = 0 To 4

                ' Styles children 0 to 4 blue, which are exactly the five added just above. The
                ' loop must stay between those adds and the next ones. Moved earlier, it would
                ' index nodes that do not exist yet. Moved later, it would still style only the
                ' first five.
                CurrentNode.Nodes(i).ForeColor = Color.Blue
                ' A new 7.8 point italic font is created for each node, with the family name taken
                ' from BIT.
                CurrentNode.Nodes(i).NodeFont = New Font(BIT(634684799), 7.8F, FontStyle.Italic)
            Next

            ' Children added after the loop keep the tree's default colour and font.
            CurrentNode.Nodes.Add(New TreeNode(BIT(634686776)))
            CurrentNode.Nodes.Add(New TreeNode(BIT(634686963)))
            CurrentNode.Nodes.Add(New TreeNode(BIT(634686902)))
            CurrentNode.Nodes.Add(New TreeNode(BIT(634686867)))
            CurrentNode.Nodes.Add(New TreeNode(BIT(634686561)))
            CurrentNode.Nodes.Add(New TreeNode(BIT(634686522)))
            CurrentNode.Nodes.Add(New TreeNode(BIT(634686481)))
            CurrentNode.Nodes.Add(New TreeNode(BIT(634686689)))
            CurrentNode.Nodes.Add(New TreeNode(BIT(634686652)))
            CurrentNode.Nodes.Add(New TreeNode(BIT(634686600)))
            CurrentNode.Nodes.Add(New TreeNode(BIT(634687280)))
            CurrentNode.Nodes.Add(New TreeNode(BIT(634687433)))
            CurrentNode.Nodes.Add(New TreeNode(BIT(634687422)))
            CurrentNode.Nodes.Add(New TreeNode(BIT(634687392)))
            CurrentNode.Nodes.Add(New TreeNode(BIT(634687362)))
            CurrentNode.Nodes.Add(New TreeNode(BIT(634687074)))

            CurrentNode.Nodes.Add(New TreeNode(BIT(634687057)))
            CurrentNode.Nodes.Add(New TreeNode(BIT(634687047)))
            CurrentNode.Nodes.Add(New TreeNode(BIT(634687029)))
            CurrentNode.Nodes.Add(New TreeNode(BIT(634687005)))
            CurrentNode.Nodes.Add(New TreeNode(BIT(634687227)))
            CurrentNode.Nodes.Add(New TreeNode(BIT(634687199)))
            CurrentNode.Nodes.Add(New TreeNode(BIT(634687158)))
            CurrentNode.Nodes.Add(New TreeNode(BIT(634687125)))
            CurrentNode.Nodes.Add(New TreeNode(BIT(634687158)))

            ' The fourth and largest group follows the same pattern as the third: a set of styled
            ' leading children, then a long run of plain ones.
            _lastNodeIndex = .Nodes.Add(New TreeNode(BIT(634748570), 2, 2))
            CurrentNode = .Nodes.Item(_lastNodeIndex)
            ' Key 634684042 was also used as a child of the third group, so the same text appears
            ' under both groups.
            CurrentNode.Nodes.Add(New TreeNode(BIT(634684042)))
            CurrentNode.Nodes.Add(New TreeNode(BIT(634725525)))
            CurrentNode.Nodes.Add(New TreeNode(BIT(634725511)))
            CurrentNode.Nodes.Add(New TreeNode(BIT(634726256)))
            CurrentNode.Nodes.Add(New TreeNode(BIT(634726233)))
            CurrentNode.Nodes.Add(New TreeNode(BIT(634726222)))
            CurrentNode.Nodes.Add(New TreeNode(BIT(634726194)))
            ' The bound 6 matches the seven children added above, at positions 0 to 6. If a styled
            ' child is added or removed, this bound has to change with it.
            For i = 0 To 6

                CurrentNode.Nodes(i).ForeColor = Color.Blue
                CurrentNode.Nodes(i).NodeFont = New Font(BIT(634684799), 7.8F, FontStyle.Italic)
            Next

            ' From here to the end of the group, children are plain entries with default styling.
            ' The blank lines only group the Add calls and have no effect on the tree.
            CurrentNode.Nodes.Add(New TreeNode(BIT(634722986)))
            CurrentNode.Nodes.Add(New TreeNode(BIT(634722962)))
            CurrentNode.Nodes.Add(New TreeNode(BIT(634722950)))
            CurrentNode.Nodes.Add(New TreeNode(BIT(634725736)))
            CurrentNode.Nodes.Add(New TreeNode(BIT(634725714)))
            CurrentNode.Nodes.Add(New TreeNode(BIT(634725700)))
            CurrentNode.Nodes.Add(New TreeNode(BIT(634725678)))
            CurrentNode.Nodes.Add(New TreeNode(BIT(634725642)))

            CurrentNode.Nodes.Add(New TreeNode(BIT(634756250)))
            CurrentNode.Nodes.Add(New TreeNode(BIT(634756977)))
            CurrentNode.Nodes.Add(New TreeNode(BIT(634756931)))
            CurrentNode.Nodes.Add(New TreeNode(BIT(634756893)))
            CurrentNode.Nodes.Add(New TreeNode(BIT(634757096)))
            CurrentNode.Nodes.Add(New TreeNode(BIT(634725865)))
            CurrentNode.Nodes.Add(New TreeNode(BIT(634725849)))
            CurrentNode.Nodes.Add(New TreeNode(BIT(634725832)))
            CurrentNode.Nodes.Add(New TreeNode(BIT(634725803)))
            CurrentNode.Nodes.Add(New TreeNode(BIT(634725775)))
            CurrentNode.Nodes.Add(New TreeNode(BIT(634725473)))
            CurrentNode.Nodes.Add(New TreeNode(BIT(634725443)))
            CurrentNode.Nodes.Add(New TreeNode(BIT(634725411)))
            CurrentNode.Nodes.Add(New TreeNode(BIT(634725390)))
            CurrentNode.Nodes.Add(New TreeNode(BIT(634725609)))
            CurrentNode.Nodes.Add(New TreeNode(BIT(634725579)))
            CurrentNode.Nodes.Add(New TreeNode(BIT(634725545)))
            CurrentNode.Nodes.Add(New TreeNode(BIT(634755960)))
            CurrentNode.Nodes.Add(New TreeNode(BIT(634755891)))
            CurrentNode.Nodes.Add(New TreeNode(BIT(634755841)))
            CurrentNode.Nodes.Add(New TreeNode(BIT(634756033)))
            CurrentNode.Nodes.Add(New TreeNode(BIT(634758740)))
            CurrentNode.Nodes.Add(New TreeNode(BIT(634759047)))
            CurrentNode.Nodes.Add(New TreeNode(BIT(634759090)))
            CurrentNode.Nodes.Add(New TreeNode(BIT(634759159)))
            CurrentNode.Nodes.Add(New TreeNode(BIT(634758965)))
            CurrentNode.Nodes.Add(New TreeNode(BIT(634759024)))
            CurrentNode.Nodes.Add(New TreeNode(BIT(634758319)))
            CurrentNode.Nodes.Add(New TreeNode(BIT(634758372)))
            CurrentNode.Nodes.Add(New TreeNode(BIT(634758161)))
            CurrentNode.Nodes.Add(New TreeNode(BIT(634758217)))
            CurrentNode.Nodes.Add(New TreeNode(BIT(634758534)))
            CurrentNode.Nodes.Add(New TreeNode(BIT(634758579)))
            CurrentNode.Nodes.Add(New TreeNode(BIT(634758634)))

            CurrentNode.Nodes.Add(New TreeNode(BIT(634758449)))
            CurrentNode.Nodes.Add(New TreeNode(BIT(634758516)))
            CurrentNode.Nodes.Add(New TreeNode(BIT(634755764)))
            CurrentNode.Nodes.Add(New TreeNode(BIT(634755811)))
            CurrentNode.Nodes.Add(New TreeNode(BIT(634755614)))
            CurrentNode.Nodes.Add(New TreeNode(BIT(634755657)))
            CurrentNode.Nodes.Add(New TreeNode(BIT(634755974)))

            CurrentNode.Nodes.Add(New TreeNode(BIT(634757007)))
            CurrentNode.Nodes.Add(New TreeNode(BIT(634757051)))

            CurrentNode.Nodes.Add(New TreeNode(BIT(634758686)))
            CurrentNode.Nodes.Add(New TreeNode(BIT(634758878)))
            CurrentNode.Nodes.Add(New TreeNode(BIT(634758812)))

            CurrentNode.Nodes.Add(New TreeNode(BIT(634757458)))
            CurrentNode.Nodes.Add(New TreeNode(BIT(634757423)))
            CurrentNode.Nodes.Add(New TreeNode(BIT(634757604)))
            CurrentNode.Nodes.Add(New TreeNode(BIT(634757533)))

            CurrentNode.Nodes.Add(New TreeNode(BIT(634757206)))
            CurrentNode.Nodes.Add(New TreeNode(BIT(634757373)))
            CurrentNode.Nodes.Add(New TreeNode(BIT(634757284)))
            CurrentNode.Nodes.Add(New TreeNode(BIT(634757955)))
            CurrentNode.Nodes.Add(New TreeNode(BIT(634758122)))
            CurrentNode.Nodes.Add(New TreeNode(BIT(634758033)))


            ' The last three groups are small: four children, then one, then one.
            _lastNodeIndex = .Nodes.Add(New TreeNode(BIT(634762104), 2, 2))
            CurrentNode = .Nodes.Item(_lastNodeIndex)
            CurrentNode.Nodes.Add(New TreeNode(BIT(634761625)))
            CurrentNode.Nodes.Add(New TreeNode(BIT(634761319)))
            CurrentNode.Nodes.Add(New TreeNode(BIT(634761271)))
            CurrentNode.Nodes.Add(New TreeNode(BIT(634761216)))

            _lastNodeIndex = .Nodes.Add(New TreeNode(BIT(634748545), 2, 2))
            CurrentNode = .Nodes.Item(_lastNodeIndex)
            CurrentNode.Nodes.Add(New TreeNode(BIT(634747249)))

            ' When the method returns, CurrentNode is left pointing at this final group and
            ' _lastNodeIndex holds its index.
            _lastNodeIndex = .Nodes.Add(New TreeNode(BIT(634747239), 2, 2))
            CurrentNode = .Nodes.Item(_lastNodeIndex)
            CurrentNode.Nodes.Add(New TreeNode(BIT(634694913)))
        End With
    End Sub

    ''' <summary>
    ''' Sets the main form to the numbered state temp. Case 1 hides the convert and unit controls
    ''' and empties their text. Case 2 shows a pick-only convert view and case 3 an editable view
    ''' with value entry, buttons and balloon tooltips. Cases 4 and 5 show the two pickers with the
    ''' delete buttons under different titles. Cases 6 and 8 recaption buttons, 7 clears entry
    ''' fields, 10 and 11 each show one control, and 9 or an unlisted number does nothing. Only case
    ''' 1 hides the unit controls, so going from one of states 2 to 5 to another without case 1
    ''' leaves the earlier controls showing.
    ''' </summary>
    Public Sub ApplyFormState(ByVal temp As Integer)
        'text view condition coding
        Dim toolTip22 As New ToolTip
        ' All four ToolTip objects are created on every call, whatever the state, but only case 3
        ' attaches them to buttons.
        Dim toolTip33 As New ToolTip
        Dim toolTip44 As New ToolTip
        Dim toolTip77 As New ToolTip
        With MainForm.DefInstance
            Select Case temp
                ' Hides every control that states 2 to 5 can show, then blanks the entry fields,
                ' so a later show starts empty.
                Case 1
                    .ConvertPanel.Visible = False
                    .ComboBoxSelection.Visible = False
                    .ConvertPanel.Visible = False
                    .GetFirstStatusLabel().Visible = False
                    .GetFirstStatusLabel().Visible = False
                    .GetFormatComboBox().Visible = False
                    .lab_title.Visible = False
                    .btnrestore.Visible = False
                    .btndelete.Visible = False
                    .btndelete1.Visible = False
                    .cmd_unitsgroupadd.Visible = False
                    .cmb_unitslist1.Visible = False
                    .txt_unitvalue.Visible = False
                    .lab_disuntconv.Visible = False
                    .lab_valueconvert.Visible = False 'lab_valueconvert is convert unit funtion '
                    .txtconvert.Visible = False 'txtconvert is convert unit funtion '
                    .lab_resulttxt.Visible = False
                    .lab_resultsln.Visible = False
                    .lb_rev_rslt.Visible = False
                    .lb_reverse.Visible = False
                    .btn_calcresults.Visible = False
                    .lab_unitgroup.Visible = False
                    .lab_unitsconvert.Visible = False
                    .lab_entconvert.Visible = False
                    .labunitconvert.Visible = False
                    .lab_valueconvert.Visible = False 'inverse sign funtion'
                    ' Blanking Text only affects what is typed or shown in the combo boxes. Their
                    ' item lists are left alone.
                    .cmd_unitsgroupadd.Text = String.Empty
                    .cmb_unitslist1.Text = String.Empty
                    .txt_unitvalue.Text = String.Empty
                    .lab_disuntconv.Text = String.Empty
                    .txtconvert.Text = String.Empty
                'convert unit funtion
                Case 2
                    ' BringToFront raises the panel above any overlapping controls on the form, so
                    ' its contents are not hidden behind them.
                    .ConvertPanel.Visible = True
                    .ConvertPanel.BringToFront()
                    .lab_title.Text = BIT(634747217)
                    .lab_title.Visible = True
                    .cmd_unitsgroupadd.Visible = True
                    .cmb_unitslist1.Visible = True
                    .lab_disuntconv.Visible = True
                    .lab_valueconvert.Visible = True 'lab_valueconvert is convert unit funtion '
                    .txtconvert.Visible = True 'txtconvert is convert unit funtion '
                    .lab_resulttxt.Visible = True
                    .lab_resultsln.Visible = True
                    .lb_rev_rslt.Visible = True
                    .lb_reverse.Visible = True

                    .lab_unitgroup.Visible = True
                    .lab_unitgroup.Text = BIT(634747387)
                    .lab_unitsconvert.Visible = True
                    .lab_unitsconvert.Text = BIT(634747359)
                    .labunitconvert.Visible = True
                    .labunitconvert.Text = BIT(634747321)
                    ' DropDownList blocks typing, so in this state the user can only pick from the
                    ' existing items. Case 3 switches both combos to DropDown, which accepts typed
                    ' text.
                    .cmd_unitsgroupadd.DropDownStyle = ComboBoxStyle.DropDownList
                    .cmb_unitslist1.DropDownStyle = ComboBoxStyle.DropDownList

                ' Unlike case 2, this state shows the value box, the calculate, restore and delete
                ' buttons, and an entry label. It does not show the result or reverse labels.
                Case 3
                    .ConvertPanel.Visible = True
                    .ConvertPanel.BringToFront()
                    .lab_title.Text = BIT(634747300)
                    .btnrestore.Visible = True
                    ' Each button gets its own balloon tooltip, with title and body text from BIT.
                    ' ShowAlways lets the tip appear even when the form is not the active window.
                    With toolTip22
                        .ShowAlways = True
                        .ToolTipTitle = BIT(634746956)
                        .IsBalloon = True
                        .UseAnimation = True
                        .UseFading = True
                        .SetToolTip(MainForm.DefInstance.btnrestore, BIT(634746929))
                    End With
                    .lab_title.Visible = True
                    .cmd_unitsgroupadd.Visible = True
                    .cmb_unitslist1.Visible = True
                    .txt_unitvalue.Visible = True
                    .btn_calcresults.Visible = True
                    With toolTip33
                        .ShowAlways = True
                        .ToolTipTitle = BIT(634747131)
                        .IsBalloon = True
                        .UseAnimation = True
                        .UseFading = True
                        .SetToolTip(MainForm.DefInstance.btn_calcresults, BIT(634747117))
                    End With
                    .lab_unitgroup.Visible = True
                    .lab_unitgroup.Text = BIT(634747066)
                    .lab_unitsconvert.Visible = True
                    .lab_unitsconvert.Text = BIT(634747034)
                    .lab_entconvert.Visible = True
                    .lab_entconvert.Text = BIT(634747771)
                    .btndelete.Visible = True
                    With toolTip44
                        .ShowAlways = True
                        .ToolTipTitle = BIT(634747740)
                        .IsBalloon = True
                        .UseAnimation = True
                        .UseFading = True
                        .SetToolTip(MainForm.DefInstance.btndelete, BIT(634747716))
                    End With
                    .btndelete1.Visible = True
                    With toolTip77
                        .ShowAlways = True
                        .ToolTipTitle = BIT(634747664)
                        .IsBalloon = True
                        .UseAnimation = True
                        .UseFading = True

                        .SetToolTip(MainForm.DefInstance.btndelete1, BIT(634747891))
                    End With
                    ' DropDown makes both combos editable, so a name that is not yet in the list
                    ' can be typed in.
                    .cmd_unitsgroupadd.DropDownStyle = ComboBoxStyle.DropDown
                    .cmb_unitslist1.DropDownStyle = ComboBoxStyle.DropDown


                ' Cases 4 and 5 never touch ConvertPanel, so these controls appear within whatever
                ' panel state was already set. The two cases differ only in their BIT captions.
                Case 4

                    .lab_title.Text = BIT(634747842)
                    .lab_title.Visible = True
                    .btndelete.Visible = True
                    .btndelete1.Visible = True


                    .cmd_unitsgroupadd.Visible = True
                    .cmb_unitslist1.Visible = True
                    .lab_unitgroup.Visible = True
                    .lab_unitgroup.Text = BIT(634747504)
                    .lab_unitsconvert.Visible = True
                    .lab_unitsconvert.Text = BIT(634747449)
                    .cmd_unitsgroupadd.DropDownStyle = ComboBoxStyle.DropDownList
                    .cmb_unitslist1.DropDownStyle = ComboBoxStyle.DropDownList
                Case 5
                    .lab_title.Text = BIT(634747400)
                    .lab_title.Visible = True
                    .btndelete.Visible = True
                    .btndelete1.Visible = True


                    .cmd_unitsgroupadd.Visible = True
                    .cmb_unitslist1.Visible = True
                    .lab_unitgroup.Visible = True
                    .lab_unitgroup.Text = BIT(634747570)
                    .lab_unitsconvert.Visible = True
                    .lab_unitsconvert.Text = BIT(634815866)
                    .cmd_unitsgroupadd.DropDownStyle = ComboBoxStyle.DropDownList
                    .cmb_unitslist1.DropDownStyle = ComboBoxStyle.DropDownList
                ' Changes only the caption of the backup button.
                Case 6
                    .btnbackuppath.Text = BIT(634815816)
                ' Clears the unit list text, the value and the displayed conversion, but leaves
                ' the group combo alone, so the chosen group is kept.
                Case 7
                    .cmb_unitslist1.Text = String.Empty
                    .txt_unitvalue.Text = String.Empty
                    .lab_disuntconv.Text = String.Empty
                ' Hides the convert panel and recaptions two buttons, leaving the other controls
                ' as they were.
                Case 8
                    .ConvertPanel.Visible = False
                    .btnimportexport.Text = BIT(634815778)
                    .btnbackuppath.Text = BIT(634815764)
                ' Case 9 is matched but does nothing, so it behaves the same as an unlisted
                ' number.
                Case 9
                Case 10
                    .GetFormatComboBox().Visible = True
                Case 11
                    .GetFirstStatusLabel().Visible = True
            End Select
        End With
    End Sub

    ''' <summary>
    ''' Fills in DefaultConnectionString only when Connection2 has no connection string, so a string
    ''' set elsewhere is kept. Errors from Open are not caught here and reach the caller.
    ''' </summary>
    Public Sub OpenConnection()
        ' data_base functional coding if the data is disconnected
        If Connection2.ConnectionString = String.Empty Then
            Connection2.ConnectionString = DefaultConnectionString
        End If

        ' Calling Open on an OleDbConnection that is already open throws, so checking the state
        ' first makes repeated calls harmless.
        If Connection2.State <> ConnectionState.Open Then
            Connection2.Open()
        End If
    End Sub

    ''' <summary>
    ''' Closes Connection2 only when its state is Open. In any other state the connection is left as
    ''' it is.
    ''' </summary>
    Public Sub CloseConnection()
        'data_base functional coding if the data is open
        If Connection2.State = ConnectionState.Open Then
            ' Close keeps the ConnectionString, so a later OpenConnection reopens the connection
            ' without setting the string again.
            Connection2.Close()

        End If

    End Sub
End Module
