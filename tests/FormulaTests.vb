Imports WindowsApplication4

''' <summary>
''' The formula jobs of the main window, driven through its own controls: the equations page
''' brings the formula tree, a picked formula lays out its input boxes, the calculate button solves
''' it; the expression calculator's buttons; the number format dialog. Message boxes and other
''' modal forms are closed as they come up, so no test waits on a dialog.
''' </summary>
<Collection("MainForm")>
Public Class FormulaTests

    Private ReadOnly main As MainForm = MainForm.DefInstance

    ''' <summary>Shows the window on the equations page, which builds the formula tree.</summary>
    Private Sub OpenEquations()
        ModalDialogs.Closing(Sub() main.Show())
        main.tabmain.SelectedTab = main.Tabunits
        main.tabmain.SelectedTab = main.Tabequations
    End Sub

    ''' <summary>Picks item index of group parent in the formula tree, as a click does.</summary>
    Private Function Pick(ByVal parent As Integer, ByVal index As Integer) As List(Of Form)
        Return ModalDialogs.Closing(Sub() main.treeView1.SelectedNode = main.treeView1.Nodes(parent).Nodes(index))
    End Function

    ''' <summary>The formula's ten boxes in point order (start_point_num_1 to _10).</summary>
    Private Function Boxes() As TextBox()
        Return {main.EquationInput10, main.EquationInput1, main.EquationInput2, main.EquationInput3, main.EquationInput4, main.EquationInput5, main.EquationInput6, main.EquationInput7, main.EquationInput8, main.EquationInput9}
    End Function

    ''' <summary>Types the values into the formula's boxes from the first on; Nothing skips a box.</summary>
    Private Sub TypeIn(ByVal ParamArray values() As String)
        For i As Integer = 0 To values.Length - 1
            If values(i) IsNot Nothing Then Boxes()(i).Text = values(i)
        Next
    End Sub

    ''' <summary>The points whose boxes are shown, as "1110000000".</summary>
    Private Function Shown() As String
        Return String.Concat(Boxes().Select(Function(b) If(b.Visible, "1", "0")))
    End Function

    ''' <summary>Presses the calculate button, closing any message it raises.</summary>
    Private Sub Calculate()
        ModalDialogs.Closing(Sub() Click(main.CalculateButton))
    End Sub

    ''' <summary>Runs the test's steps with the number format "0.###", then puts the format back.</summary>
    Private Sub InFormat(ByVal steps As Action)
        Dim format As String = FormulaSolver.NumberFormat
        FormulaSolver.NumberFormat = "0.###"
        Try
            steps()
        Finally
            FormulaSolver.NumberFormat = format
        End Try
    End Sub

    <Fact>
    Public Sub EquationsPageShowsTheFormulaTree()
        OpenEquations()
        Assert.Equal(ResourceStrings.GetString(634753100), FormulaSolver.StartPage)
        Assert.Equal(37, main.treeView1.Nodes.Count)
        Assert.Equal(ResourceStrings.caq(634724622), main.treeView1.Nodes(32).Nodes(11).Text)
        ' With no formula picked, calculate asks for one.
        main.treeView1.SelectedNode = Nothing
        Assert.Single(ModalDialogs.Closing(Sub() Click(main.CalculateButton)))
        main.tabmain.SelectedTab = main.Tabunits
        Assert.Equal(ResourceStrings.GetString(634753076), FormulaSolver.StartPage)
    End Sub

    <Fact>
    Public Sub ChangingPageResetsEveryFormulaBox()
        OpenEquations()
        Pick(32, 11)
        TypeIn("10", "0.001", "20", "120")
        ' The equations page's tree starts with ResetMainForm, which puts 1 to 10 in the boxes.
        main.tabmain.SelectedTab = main.Tabunits
        main.tabmain.SelectedTab = main.Tabequations
        Assert.Equal({"1", "2", "3", "4"}, Boxes().Take(4).Select(Function(b) b.Text).ToArray())
    End Sub

    <Fact>
    Public Sub FirstFormulaShowsItsBoxesAndSolvesWithSteps()
        InFormat(Sub()
                     OpenEquations()
                     Pick(32, 11)
                     ' Four captioned boxes: the first term, the coefficient, and the two points.
                     Assert.Equal(ResourceStrings.caq(634727687), main.EquationLabel2.Text)
                     Assert.Equal(ResourceStrings.caq(634727811), main.LabelTen.Text)
                     Assert.True(main.EquationInput3.Visible)
                     TypeIn("10", "0.001", "20", "120")
                     Calculate()
                     ' 10 * (1 + 0.001 * (120 - 20)): the difference 100, then 11.
                     Assert.Equal("100", frmsolutions.DefInstance.AnswerPrs7Label.Text)
                     Assert.Equal(ResourceStrings.caq(634728288) & " + 100", main.lab_ans_11.Text)
                     Assert.Equal(ResourceStrings.caq(634728255) & " + 11", main.lab_ans_prs_81.Text)
                 End Sub)
    End Sub

    <Fact>
    Public Sub EachPickShowsOnlyItsBoxesAndStartsWithNoUnknown()
        InFormat(Sub()
                     OpenEquations()
                     ' Group 12, first item: SetStepLabels 1, RecalculateValue 37 (S = R * Q / (R + Q)).
                     Pick(12, 0)
                     Assert.Equal("1110000000", Shown())
                     Assert.True(main.chk_POIs_3.Visible)
                     Assert.False(main.chk_POIs_4.Visible)
                     Assert.All(Boxes(), Sub(b) Assert.Equal(String.Empty, b.Text))
                     main.chk_POIs_1.Checked = True
                     TypeIn(Nothing, "6", "3")
                     Calculate()
                     Assert.Equal("2", main.EquationInput10.Text)
                     ' Group 15, first item: SetControlTexts 1, ComputeValue 160 (S = R * Q); the tick,
                     ' the disabled box and the old values are gone.
                     Pick(15, 0)
                     Assert.Equal("1110000000", Shown())
                     Assert.False(main.chk_POIs_1.Checked)
                     Assert.True(main.EquationInput10.Enabled)
                     Assert.All(Boxes(), Sub(b) Assert.Equal(String.Empty, b.Text))
                     Assert.False(FormulaSolver.SolveForFirst)
                     main.chk_POIs_1.Checked = True
                     TypeIn(Nothing, "2", "3")
                     Calculate()
                     Assert.Equal("6", main.EquationInput10.Text)
                     ' Item 12: ComputeValue 172 (6 = 2 * (5 - P / 3)) for the fourth point: (5 - 6 / 2) * 3.
                     Pick(15, 12)
                     main.chk_POIs_4.Checked = True
                     TypeIn("6", "2", "5", Nothing, "3")
                     Calculate()
                     Assert.Equal("6", main.EquationInput3.Text)
                 End Sub)
    End Sub

    <Fact>
    Public Sub TickingAPointChoosesTheUnknown()
        InFormat(Sub()
                     OpenEquations()
                     ' RecalculateValue 44 (S = R * Q): point 1 ticked, then point 2.
                     Pick(12, 7)
                     main.chk_POIs_1.Checked = True
                     TypeIn(Nothing, "3", "4")
                     Calculate()
                     Assert.Equal("12", main.EquationInput10.Text)
                     main.chk_POIs_2.Checked = True
                     Assert.Equal("X", main.EquationInput1.Text)
                     Assert.True(main.EquationInput10.Enabled)
                     Calculate()
                     Assert.Equal("3", main.EquationInput1.Text)
                     ' Unticked, the point's box is an input again.
                     main.chk_POIs_2.Checked = False
                     Assert.True(main.EquationInput1.Enabled)
                     Assert.Equal(Color.White, main.EquationInput1.BackColor)
                 End Sub)
    End Sub

    <Fact>
    Public Sub TypingInABoxSolvesTheOtherPoints()
        InFormat(Sub()
                     OpenEquations()
                     Pick(12, 7)
                     TypeIn("1", "3", "4")
                     ' Point 3 (start_point_num_3) was typed in: the other points are solved from the rest.
                     ModalDialogs.Closing(Sub() FormulaSolver.HandleDigitInput(3))
                     Assert.Equal("12", main.EquationInput10.Text)
                     Assert.Equal("3", main.EquationInput1.Text)
                     Assert.Equal("4", main.EquationInput2.Text)
                 End Sub)
    End Sub

    <Fact>
    Public Sub AnEmptyFirstAnswerHidesTheFirstRowShownBefore()
        InFormat(Sub()
                     OpenEquations()
                     Pick(32, 11)
                     TypeIn("10", "0.001", "20", "120")
                     Calculate()
                     ' lab_ans_11 sits on the units page's result panel.
                     ShowAround(main.SetOptionsPanel)
                     Assert.True(main.lab_ans_11.Visible)
                     ' A later solve whose first answer is empty hides the whole first row.
                     frmsolutions.DefInstance.lab_ans_1.Text = String.Empty
                     FormulaSolver.UpdateSolutionLabels(String.Empty)
                     Assert.False(main.lab_ans_11.Visible)
                     Assert.False(main.lbc1.Visible)
                 End Sub)
    End Sub

    <Fact>
    Public Sub ALetterInABoxShowsTheErrorInTheAnswers()
        OpenEquations()
        Pick(32, 11)
        TypeIn("10", "x", "20", "120")
        Calculate()
        Assert.Equal(ResourceStrings.caq(634906204), main.lab_ans_11.Text)
    End Sub

    <Fact>
    Public Sub AnEmptyBoxGivesItsMessageInTheAnswers()
        OpenEquations()
        Pick(32, 11)
        TypeIn("10", "0.001", String.Empty, "120")
        Calculate()
        Assert.Equal(ResourceStrings.caq(634906204), main.lab_ans_prs_71.Text)
        Assert.Equal(ResourceStrings.caq(634906204), main.lab_ans_prs_81.Text)
    End Sub

    <Fact>
    Public Sub SevenStepsShowOnTheFormulaPanel()
        InFormat(Sub()
                     OpenEquations()
                     Pick(32, 0)
                     TypeIn("1", "2", "3", "4", "5", "6", "7", "8", "9")
                     Calculate()
                     ' Steps 5 to 7: 7 * 5 * 9 / 100, 1 * 4 * (8 - 3) and 5 * 6 * (8 - 3).
                     For Each row As Label In {main.SolutionRow5CopyLabel, main.SolutionRow6Label, main.lab_ans_71}
                         Assert.Same(main.panel_equations, row.Parent)
                         Assert.True(row.Visible)
                     Next
                     Assert.Equal(ResourceStrings.caq(634730800) & " + 3.15", main.SolutionRow5CopyLabel.Text)
                     Assert.Equal(ResourceStrings.caq(634731000) & " + 20", main.SolutionRow6Label.Text)
                     Assert.Equal(ResourceStrings.caq(634730960) & " + 150", main.lab_ans_71.Text)
                 End Sub)
    End Sub

    <Fact>
    Public Sub TrussGroupShowsItsFrameAndSolvesTheQuestionMark()
        InFormat(Sub()
                     FormulaSolver.LayoutMainForm()
                     OpenEquations()
                     ' Group 29, seventh item: problem type 6 of the truss frame.
                     Pick(29, 6)
                     Assert.Same(main.Frame2_truss, HitIn(main.Tabequations, main.txt_f3))
                     main.txt_f1.Text = "10" : main.txt_f2.Text = "20" : main.txt_a1.Text = "30" : main.txt_a2.Text = "90"
                     main.txt_f3.Text = "?"
                     ' F3 = f1 sin a2 + f2 sin a1 = 10 + 10, the whole answer in view.
                     Assert.Equal(ResourceStrings.caq(634888105) & " + 20", main.lbc1.Text)
                     Assert.True(main.lbc1.Visible And main.lbc1.Width >= main.lbc1.PreferredWidth)
                     ' Problem type 2, the load from f1 = 30 over x1 = 6: -10, then the moment 10 * 36 / 12.
                     Pick(29, 2)
                     main.txt_f1.Text = "30" : main.txt_f2.Text = "0" : main.txt_x1.Text = "6"
                     main.txt_f3.Text = "?"
                     Assert.Equal(ResourceStrings.caq(634887337) & " + -10", main.lbc1.Text)
                     Assert.Equal(ResourceStrings.caq(634887367) & " + 30", main.lab_ans_prs_81.Text)
                 End Sub)
    End Sub

    <Fact>
    Public Sub Group19ShowsTheEngineeringFramesAndAFormulaPickTheFormulaPanel()
        FormulaSolver.LayoutMainForm()
        OpenEquations()
        Dim frames() As Control = {main.Frame1, main.Frame3, main.Frame8, main.Frame9, main.Frame2}
        Dim held() As Control = {main.en_okay, main.dresults, main.Command5, main.calch, main.Command4}
        For i As Integer = 0 To 4
            Pick(19, i)
            Assert.Same(frames(i), HitIn(main.Tabequations, held(i)))
        Next
        Pick(19, 2)
        main.f_text.Text = "50" : main.tops_text.Text = "95" : main.bots_text.Text = "5"
        main.R_flux.Text = "2" : main.Rel_vol.Text = "2.5" : main.rel_strip.Text = "2.5"
        Click(main.Command5)
        Assert.Equal("11", main.txtsmoker.Text)
        Pick(32, 11)
        Assert.Same(main.panel_equations, HitIn(main.Tabequations, main.Command5))
    End Sub

    <Fact>
    Public Sub ItemsWithoutASolverChangeNoBox()
        OpenEquations()
        ' Group 16 is not routed to a solver.
        Pick(16, 0)
        FormulaSolver.SolveForFirst = True
        Try
            TypeIn("5", "1")
            Calculate()
            Assert.Equal("5", main.EquationInput10.Text)
        Finally
            FormulaSolver.SolveForFirst = False
        End Try
    End Sub

    <Fact>
    Public Sub CalculatorButtonsEvaluateAnExpression()
        ModalDialogs.Closing(Sub() main.Show())
        main.tabmain.SelectedTab = main.TabPageContent
        Click(main.Button26)
        For Each b As Control In {main._Number_2, main.Button30, main._Number_3, main.Button29, main._Number_4}
            Click(b)
        Next
        Assert.Equal("2+3*4", main.richcalcdisplay.Text)
        Click(main.calc_Operator_4)
        Assert.Equal("14", main.richcalcdisplay.Text)
        Click(main.Button26)
        For Each b As Control In {main.Button19, main._Number_2, main.Button30, main._Number_3, main.Button18, main.Button29, main._Number_4}
            Click(b)
        Next
        Click(main.calc_Operator_4)
        Assert.Equal("20", main.richcalcdisplay.Text)
        ' A sign before a power base negates the power: -2^2 is -4.
        main.richcalcdisplay.Text = "-2^2"
        Click(main.calc_Operator_4)
        Assert.Equal("-4", main.richcalcdisplay.Text)
        ' A number before a function multiplies it: after the hyp key (its set named as the
        ' evaluator names it, the key's own text being hidden), 2cos(0) is 2 * cosh 0.
        Click(main.Button22)
        FormulaSolver.CurrentFunction = "hyp"
        main.InverseLabel.Visible = False
        main.richcalcdisplay.Text = "2cos(0)"
        Click(main.calc_Operator_4)
        Assert.Equal("2", main.richcalcdisplay.Text)
        main.InverseLabel.Visible = True
        Click(main.Button26)
    End Sub

    <Fact>
    Public Sub ClickOnATabHeaderOpensItsPage()
        ModalDialogs.Closing(Sub() main.Show())
        main.tabmain.SelectedTab = main.Tabunits
        Dim header As Rectangle = main.tabmain.GetTabRect(9)
        Assert.InRange(header.Height, 16, 40)
        ClickAt(main.tabmain, New Point(header.X + header.Width \ 2, header.Y + header.Height \ 2))
        Assert.Same(main.TabPageContent, main.tabmain.SelectedTab)
    End Sub

    <Fact>
    Public Sub CalculatorKeysAndToolStripsAreInFrontOfThePage()
        ModalDialogs.Closing(Sub() main.Show())
        main.tabmain.SelectedTab = main.TabPageContent
        Click(main.Button26)
        For Each key As Control In {main._Number_2, main.Button30, main._Number_3, main.calc_Operator_4}
            Assert.Same(key, main.TabPageContent.GetChildAtPoint(New Point(key.Left + key.Width \ 2, key.Top + key.Height \ 2)))
            Click(key)
        Next
        Assert.Equal("5", main.richcalcdisplay.Text)
        ' The split buttons of the copy and paste strip and of the settings strip are in front too.
        For Each item As ToolStripItem In {main.ToolStripSplitbtnops, main.ToolStripSplitButton1}
            Assert.Same(item.Owner, HitItemIn(main.TabPageContent, item))
        Next
    End Sub

    <Fact>
    Public Sub CalculatorCopiesAndPastesItsDisplay()
        ModalDialogs.Closing(Sub() main.Show())
        main.tabmain.SelectedTab = main.TabPageContent
        main.richcalcdisplay.Text = "2+3"
        main.ToolStripBtncopycalc.PerformClick()
        main.ToolStripBtnpastecalc.PerformClick()
        Assert.Equal("2+32+3", main.richcalcdisplay.Text)
    End Sub

    <Fact>
    Public Sub SettingsMenuSetsTwoDecimalPlaces()
        WithOwnSettingsKey("wa4-formula-tests", Sub()
            Dim dialog As UnitSettingsDialog = UnitSettingsDialog.GetInstance()
            Dim t As New Timer With {.Interval = 100}
            AddHandler t.Tick, Sub()
                                   If dialog.Visible Then
                                       t.Stop()
                                       dialog.numdecplaces.Value = 2
                                       dialog.chkscinotation.Checked = False
                                       dialog.btnok.PerformClick()
                                   End If
                               End Sub
            t.Start()
            main.ToolStripMenuItem9.PerformClick()
            t.Dispose()
            Assert.Equal("0.00", FormulaSolver.NumberFormat)
            Assert.Equal("0.00", CStr(Microsoft.Win32.Registry.LocalMachine.OpenSubKey(FormulaSolver._stringValueSeven).GetValue("Unitset")))
            OpenEquations()
            Pick(12, 7)
            main.chk_POIs_1.Checked = True
            TypeIn(Nothing, "3", "4")
            Calculate()
            Assert.Equal("12.00", main.EquationInput10.Text)
        End Sub)
    End Sub

End Class
