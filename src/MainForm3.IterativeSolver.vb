' Solves a square linear system of two to ten equations typed into the form's text boxes and
' writes the unknowns into result label groups. The system size picks the path: two equations are
' solved directly by Cramer's rule, and three to ten are solved by repeated Jacobi sweeps, with a
' Gauss-Seidel sweep also available for three. Coefficients come from one text-box array indexed
' as 10 times the column plus the row, right-hand sides from a second array, and starting guesses
' from ten separate boxes. The iterative paths count displayed rows in the form's _filledCount
' field and use FormulaSolver.CurrentRowIndex as their loop counter, and every runtime error is
' passed to ErrorHandler.HandleError.
Partial Friend NotInheritable Class MainForm3
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs when the execute button is clicked. Every coefficient, guess and count is read again
    ''' from the controls on each click, and any label this run does not write keeps its earlier
    ''' text.
    ''' </summary>
    Private Sub OnCalculateClick(ByVal c As Object, ByVal e As System.EventArgs) Handles _executeButton.Click
        ' Any failure below, such as text that CDbl or CInt cannot convert, jumps to ErrorExit.
        ' The method then ends after reporting instead of letting the exception leave the click
        ' event, and labels already written by this run keep their new values.
        On Error GoTo ErrorExit
        ' Result rows are filled from index 0 on every run. The counter advances once per
        ' displayed sweep, so a run with an iteration count of at least two writes rows 0, 1 and
        ' 2.
        _filledCount = 0
        ' The next-value variables are Object, so they can hold either strings from CStr or boxed
        ' Doubles. Later arithmetic on them is late bound and turns each operand into a number at
        ' the point of use.
        Dim next1, next2, next3, next4, next5, next6, next7, next8, next9, next10 As Object
        ' Starting guesses are kept as raw box text and become numbers only when they are first
        ' multiplied inside a sweep, so bad text in a guess box fails inside the loop rather than
        ' here. All ten boxes are read whatever the system size.
        Dim x1 As Object = GetInitialX1Box().Text
        Dim x10 As Object
        Dim x2 As Object = GetInitialX2Box().Text
        Dim x3 As Object = GetInitialX3Box().Text
        Dim x4 As Object = GetInitialX4Box().Text
        Dim x5 As Object = GetInitialX5Box().Text
        Dim x6 As Object = GetInitialX6Box().Text
        Dim x7 As Object = GetInitialX7Box().Text
        Dim x8 As Object = GetInitialX8Box().Text
        Dim x9 As Object = GetInitialX9Box().Text
        x10 = GetInitialX10Box().Text
        ' The size box text is compared numerically with each Case, so the text 3 selects the
        ' three-unknown path. A number outside 2 to 10 matches no Case, and the method ends
        ' without writing any result. Text that cannot become a number raises an error that is
        ' handled at ErrorExit.
        Select Case GetInputBox61().Text
            ' Two unknowns are solved in closed form by Cramer's rule. The method option, the
            ' iteration count and the starting guesses play no part here, and only the first label
            ' of groups 01 and 02 is written.
            Case 2
                ' This is the determinant of the two-by-two system, a0*a11 - a10*a1, kept
                ' unrounded for the zero test and both quotients below. Example: 2*x1 + x2 = 5
                ' and x1 + 3*x2 = 10 give 2*3 - 1*1 = 5.
                _resultRows = CDbl(GetFirstTextBoxes()(0).Text) * CDbl(GetFirstTextBoxes()(11).Text) - CDbl(GetFirstTextBoxes()(10).Text) * CDbl(GetFirstTextBoxes()(1).Text)
                ' An exact zero determinant means the two equations have no single solution, so
                ' the method warns and leaves before any division. Only an exact zero is caught,
                ' so a very small nonzero determinant still divides and can give very large
                ' results.
                If _resultRows = 0 Then
                    MsgBox(ResourceStrings.GetString(634722641), MsgBoxStyle.Exclamation, ResourceStrings.GetString(634722656))
                    Exit Sub
                End If
                ' This is the numerator for x1, b0*a11 - b1*a10. In the example
                ' it is 5*3 - 10*1 = 5, so x1 = 5/5 = 1.
                _colsD = CDbl(GetSecondTextBoxes()(0).Text) * CDbl(GetFirstTextBoxes()(11).Text) - CDbl(GetSecondTextBoxes()(1).Text) * CDbl(GetFirstTextBoxes()(10).Text)
                ' This is the numerator for x2, b1*a0 - b0*a1: the x1 coefficient column with the
                ' right-hand sides swapped in. In the example it is 10*2 - 5*1 = 15, so x2 = 15/5
                ' = 3. Both equations check: 2*1 + 3 = 5 and 1 + 3*3 = 10.
                _resultCols = CDbl(GetSecondTextBoxes()(1).Text) * CDbl(GetFirstTextBoxes()(0).Text) - CDbl(GetSecondTextBoxes()(0).Text) * CDbl(GetFirstTextBoxes()(1).Text)
                ' Both quotients use the unrounded determinant and numerators. They are rounded
                ' only for display, through a format pattern read from the resource strings.
                GetLabelGroup01()(0).Text = Format(_colsD / _resultRows, ResourceStrings.GetString(634722618))
                GetLabelGroup02()(0).Text = Format(_resultCols / _resultRows, ResourceStrings.GetString(634722618))
            ' Three unknowns can use either sweep. If neither option is checked, nothing is
            ' computed and no label changes.
            Case 3
                ' The Jacobi option is tested first, so Jacobi runs whenever it is checked,
                ' regardless of the other option.
                If GetJacobiOption().Checked Then
                    ' The loop runs from 0 to the iteration count inclusive, so a count of N
                    ' performs N + 1 sweeps and a negative count performs none. The counter is
                    ' FormulaSolver.CurrentRowIndex rather than a local, so it is rewritten on
                    ' every pass and is left at N + 1 when the loop completes.
                    For FormulaSolver.CurrentRowIndex = 0 To CInt(GetIterationsBox().Text)
                        ' Coefficients are indexed 10*column + row, both counted from zero, so row
                        ' r has its diagonal at 11*r and its xk coefficient at 10*(k-1) + r. Each
                        ' new value is the right-hand side minus the off-diagonal terms, divided
                        ' by the diagonal, using only the previous sweep's guesses. Example: 4x1 +
                        ' x2 + x3 = 6, with the same pattern in the other rows and guesses of 0,
                        ' gives 1.5 for each unknown, then 0.75, then 1.125, closing in on 1. A
                        ' zero diagonal gives 1/0, which in Double arithmetic is infinity, not an
                        ' error.
                        next1 = CStr(1 / CDbl(GetFirstTextBoxes()(0).Text) * (CDbl(GetSecondTextBoxes()(0).Text) - CDbl(GetFirstTextBoxes()(10).Text) * x2 - CDbl(GetFirstTextBoxes()(20).Text) * x3))
                        next2 = CStr(1 / CDbl(GetFirstTextBoxes()(11).Text) * (CDbl(GetSecondTextBoxes()(1).Text) - CDbl(GetFirstTextBoxes()(1).Text) * x1 - CDbl(GetFirstTextBoxes()(21).Text) * x3))
                        next3 = CStr(1 / CDbl(GetFirstTextBoxes()(22).Text) * (CDbl(GetSecondTextBoxes()(2).Text) - CDbl(GetFirstTextBoxes()(2).Text) * x1 - CDbl(GetFirstTextBoxes()(12).Text) * x2))
                        ' Only the last three sweeps are displayed. With a count of 10, passes 8,
                        ' 9 and 10 satisfy 10 - pass <= 2 and fill rows 0, 1 and 2. With a count
                        ' of 1 both passes qualify, and with 0 only one row is written.
                        If Val(GetIterationsBox().Text) - FormulaSolver.CurrentRowIndex <= 2 Then
                            ' The row index comes from _filledCount, so each group written here
                            ' needs at least three labels to hold the three displayed sweeps.
                            GetLabelGroup01()(_filledCount).Text = CStr(next1)
                            GetLabelGroup02()(_filledCount).Text = CStr(next2)
                            ' The third unknown is shown in GetThirdResultLabels and the first two
                            ' in groups 01 and 02. Every size from three up writes these same
                            ' three groups.
                            GetThirdResultLabels()(_filledCount).Text = CStr(next3)
                            ' This advances only on displayed sweeps, so it ends equal to the
                            ' number of rows written, which is at most three.
                            _filledCount += 1
                        End If
                        ' Guesses are replaced only after all new values exist, and this is what
                        ' keeps the sweep Jacobi. Assigning x1 before next2 is computed would feed
                        ' the new value into the same sweep.
                        x1 = next1
                        x2 = next2
                        x3 = next3
                    Next
                ElseIf GetGaussSeidelOption().Checked Then
                    ' Gauss-Seidel uses the same coefficient layout, pass count and display rule
                    ' as the Jacobi loop. Only the point at which fresh values are used differs.
                    For FormulaSolver.CurrentRowIndex = 0 To CInt(GetIterationsBox().Text)
                        next1 = CStr(1 / CDbl(GetFirstTextBoxes()(0).Text) * (CDbl(GetSecondTextBoxes()(0).Text) - CDbl(GetFirstTextBoxes()(10).Text) * x2 - CDbl(GetFirstTextBoxes()(20).Text) * x3))
                        ' Unlike Jacobi, next2 uses next1 from this sweep instead of x1. With the
                        ' 4, 1, 1 example and guesses of 0, next1 = 1.5 and next2 = (6 - 1.5 - 0)
                        ' / 4 = 1.125.
                        next2 = CStr(1 / CDbl(GetFirstTextBoxes()(11).Text) * (CDbl(GetSecondTextBoxes()(1).Text) - CDbl(GetFirstTextBoxes()(1).Text) * CDbl(next1) - CDbl(GetFirstTextBoxes()(21).Text) * x3))
                        ' next3 uses both fresh values: (6 - 1.5 - 1.125) / 4 = 0.84375 in the
                        ' example. The unknowns are updated in order x1, x2, x3, and next1 always
                        ' reads the previous sweep's x2 and x3.
                        next3 = CStr(1 / CDbl(GetFirstTextBoxes()(22).Text) * (CDbl(GetSecondTextBoxes()(2).Text) - CDbl(GetFirstTextBoxes()(2).Text) * CDbl(next1) - CDbl(GetFirstTextBoxes()(12).Text) * CDbl(next2)))
                        If Val(GetIterationsBox().Text) - FormulaSolver.CurrentRowIndex <= 2 Then
                            GetLabelGroup01()(_filledCount).Text = CStr(next1)
                            GetLabelGroup02()(_filledCount).Text = CStr(next2)
                            GetThirdResultLabels()(_filledCount).Text = CStr(next3)
                            _filledCount += 1
                        End If
                        ' These copies carry the sweep's values into the next pass, where next1
                        ' reads x2 and x3 and next2 reads x3.
                        x1 = next1
                        x2 = next2
                        x3 = next3
                    Next
                End If
            ' Four unknowns add the x4 column, indices 30 to 33, to the same Jacobi sweep. Each
            ' larger size below extends the layout by one more column and one more row in the same
            ' way.
            Case 4
                If GetJacobiOption().Checked Then
                    For FormulaSolver.CurrentRowIndex = 0 To CInt(GetIterationsBox().Text)
                        ' Row 0 now also subtracts a30*x4. All terms still use the previous
                        ' sweep's guesses.
                        next1 = CStr(1 / CDbl(GetFirstTextBoxes()(0).Text) * (CDbl(GetSecondTextBoxes()(0).Text) - CDbl(GetFirstTextBoxes()(10).Text) * x2 - CDbl(GetFirstTextBoxes()(20).Text) * x3 - CDbl(GetFirstTextBoxes()(30).Text) * x4))
                        next2 = CStr(1 / CDbl(GetFirstTextBoxes()(11).Text) * (CDbl(GetSecondTextBoxes()(1).Text) - CDbl(GetFirstTextBoxes()(1).Text) * x1 - CDbl(GetFirstTextBoxes()(21).Text) * x3 - CDbl(GetFirstTextBoxes()(31).Text) * x4))
                        next3 = CStr(1 / CDbl(GetFirstTextBoxes()(22).Text) * (CDbl(GetSecondTextBoxes()(2).Text) - CDbl(GetFirstTextBoxes()(2).Text) * x1 - CDbl(GetFirstTextBoxes()(12).Text) * x2 - CDbl(GetFirstTextBoxes()(32).Text) * x4))
                        ' Row 3 divides by its diagonal at index 33 and subtracts the entries at
                        ' 3, 13 and 23, times x1, x2 and x3.
                        next4 = CStr(1 / CDbl(GetFirstTextBoxes()(33).Text) * (CDbl(GetSecondTextBoxes()(3).Text) - CDbl(GetFirstTextBoxes()(3).Text) * x1 - CDbl(GetFirstTextBoxes()(13).Text) * x2 - CDbl(GetFirstTextBoxes()(23).Text) * x3))
                        If Val(GetIterationsBox().Text) - FormulaSolver.CurrentRowIndex <= 2 Then
                            GetLabelGroup01()(_filledCount).Text = CStr(next1)
                            GetLabelGroup02()(_filledCount).Text = CStr(next2)
                            GetThirdResultLabels()(_filledCount).Text = CStr(next3)
                            ' The fourth value goes to row _filledCount of label group 04, next to
                            ' the three groups used for size three.
                            GetLabelGroup04()(_filledCount).Text = CStr(next4)
                            _filledCount += 1
                        End If
                        x1 = next1
                        x2 = next2
                        x3 = next3
                        x4 = next4
                    Next
                End If
            ' Five unknowns add column 4, indices 40 to 44, and a fifth right-hand side at index
            ' 4.
            Case 5
                If GetJacobiOption().Checked Then
                    For FormulaSolver.CurrentRowIndex = 0 To CInt(GetIterationsBox().Text)
                        next1 = CStr(1 / CDbl(GetFirstTextBoxes()(0).Text) * (CDbl(GetSecondTextBoxes()(0).Text) - CDbl(GetFirstTextBoxes()(10).Text) * x2 - CDbl(GetFirstTextBoxes()(20).Text) * x3 - CDbl(GetFirstTextBoxes()(30).Text) * x4 - CDbl(GetFirstTextBoxes()(40).Text) * x5))
                        next2 = CStr(1 / CDbl(GetFirstTextBoxes()(11).Text) * (CDbl(GetSecondTextBoxes()(1).Text) - CDbl(GetFirstTextBoxes()(1).Text) * x1 - CDbl(GetFirstTextBoxes()(21).Text) * x3 - CDbl(GetFirstTextBoxes()(31).Text) * x4 - CDbl(GetFirstTextBoxes()(41).Text) * x5))
                        next3 = CStr(1 / CDbl(GetFirstTextBoxes()(22).Text) * (CDbl(GetSecondTextBoxes()(2).Text) - CDbl(GetFirstTextBoxes()(2).Text) * x1 - CDbl(GetFirstTextBoxes()(12).Text) * x2 - CDbl(GetFirstTextBoxes()(32).Text) * x4 - CDbl(GetFirstTextBoxes()(42).Text) * x5))
                        next4 = CStr(1 / CDbl(GetFirstTextBoxes()(33).Text) * (CDbl(GetSecondTextBoxes()(3).Text) - CDbl(GetFirstTextBoxes()(3).Text) * x1 - CDbl(GetFirstTextBoxes()(13).Text) * x2 - CDbl(GetFirstTextBoxes()(23).Text) * x3 - CDbl(GetFirstTextBoxes()(43).Text) * x5))
                        ' Row 4 divides by the diagonal at 44 and subtracts the entries at 4, 14,
                        ' 24 and 34.
                        next5 = CStr(1 / CDbl(GetFirstTextBoxes()(44).Text) * (CDbl(GetSecondTextBoxes()(4).Text) - CDbl(GetFirstTextBoxes()(4).Text) * x1 - CDbl(GetFirstTextBoxes()(14).Text) * x2 - CDbl(GetFirstTextBoxes()(24).Text) * x3 - CDbl(GetFirstTextBoxes()(34).Text) * x4))
                        If Val(GetIterationsBox().Text) - FormulaSolver.CurrentRowIndex <= 2 Then
                            GetLabelGroup01()(_filledCount).Text = CStr(next1)
                            GetLabelGroup02()(_filledCount).Text = CStr(next2)
                            GetThirdResultLabels()(_filledCount).Text = CStr(next3)
                            GetLabelGroup04()(_filledCount).Text = CStr(next4)
                            ' The fifth unknown is shown in label group 05.
                            GetLabelGroup05()(_filledCount).Text = CStr(next5)
                            _filledCount += 1
                        End If
                        x1 = next1
                        x2 = next2
                        x3 = next3
                        x4 = next4
                        x5 = next5
                    Next
                End If
            ' Six unknowns add column 5, indices 50 to 55, and the right-hand side at index 5.
            Case 6
                If GetJacobiOption().Checked Then
                    For FormulaSolver.CurrentRowIndex = 0 To CInt(GetIterationsBox().Text)
                        next1 = CStr(1 / CDbl(GetFirstTextBoxes()(0).Text) * (CDbl(GetSecondTextBoxes()(0).Text) - CDbl(GetFirstTextBoxes()(10).Text) * x2 - CDbl(GetFirstTextBoxes()(20).Text) * x3 - CDbl(GetFirstTextBoxes()(30).Text) * x4 - CDbl(GetFirstTextBoxes()(40).Text) * x5 - CDbl(GetFirstTextBoxes()(50).Text) * x6))
                        next2 = CStr(1 / CDbl(GetFirstTextBoxes()(11).Text) * (CDbl(GetSecondTextBoxes()(1).Text) - CDbl(GetFirstTextBoxes()(1).Text) * x1 - CDbl(GetFirstTextBoxes()(21).Text) * x3 - CDbl(GetFirstTextBoxes()(31).Text) * x4 - CDbl(GetFirstTextBoxes()(41).Text) * x5 - CDbl(GetFirstTextBoxes()(51).Text) * x6))
                        next3 = CStr(1 / CDbl(GetFirstTextBoxes()(22).Text) * (CDbl(GetSecondTextBoxes()(2).Text) - CDbl(GetFirstTextBoxes()(2).Text) * x1 - CDbl(GetFirstTextBoxes()(12).Text) * x2 - CDbl(GetFirstTextBoxes()(32).Text) * x4 - CDbl(GetFirstTextBoxes()(42).Text) * x5 - CDbl(GetFirstTextBoxes()(52).Text) * x6))
                        next4 = CStr(1 / CDbl(GetFirstTextBoxes()(33).Text) * (CDbl(GetSecondTextBoxes()(3).Text) - CDbl(GetFirstTextBoxes()(3).Text) * x1 - CDbl(GetFirstTextBoxes()(13).Text) * x2 - CDbl(GetFirstTextBoxes()(23).Text) * x3 - CDbl(GetFirstTextBoxes()(43).Text) * x5 - CDbl(GetFirstTextBoxes()(53).Text) * x6))
                        next5 = CStr(1 / CDbl(GetFirstTextBoxes()(44).Text) * (CDbl(GetSecondTextBoxes()(4).Text) - CDbl(GetFirstTextBoxes()(4).Text) * x1 - CDbl(GetFirstTextBoxes()(14).Text) * x2 - CDbl(GetFirstTextBoxes()(24).Text) * x3 - CDbl(GetFirstTextBoxes()(34).Text) * x4 - CDbl(GetFirstTextBoxes()(54).Text) * x6))
                        ' Unlike next1 to next5, this value stays a Double rather than passing
                        ' through CStr. The display still converts it with CStr, and the
                        ' late-bound arithmetic in the next sweep accepts either form.
                        next6 = 1 / CDbl(GetFirstTextBoxes()(55).Text) * (CDbl(GetSecondTextBoxes()(5).Text) - CDbl(GetFirstTextBoxes()(5).Text) * x1 - CDbl(GetFirstTextBoxes()(15).Text) * x2 - CDbl(GetFirstTextBoxes()(25).Text) * x3 - CDbl(GetFirstTextBoxes()(35).Text) * x4 - CDbl(GetFirstTextBoxes()(45).Text) * x5)
                        If Val(GetIterationsBox().Text) - FormulaSolver.CurrentRowIndex <= 2 Then
                            GetLabelGroup01()(_filledCount).Text = CStr(next1)
                            GetLabelGroup02()(_filledCount).Text = CStr(next2)
                            GetThirdResultLabels()(_filledCount).Text = CStr(next3)
                            GetLabelGroup04()(_filledCount).Text = CStr(next4)
                            GetLabelGroup05()(_filledCount).Text = CStr(next5)
                            ' The sixth unknown is shown in label group 06.
                            GetLabelGroup06()(_filledCount).Text = CStr(next6)
                            _filledCount += 1
                        End If
                        x1 = next1
                        x2 = next2
                        x3 = next3
                        x4 = next4
                        x5 = next5
                        x6 = next6
                    Next
                End If
            ' Seven unknowns add column 6, indices 60 to 66. From here on, next6 and later values
            ' are also kept as Doubles.
            Case 7
                If GetJacobiOption().Checked Then
                    For FormulaSolver.CurrentRowIndex = 0 To CInt(GetIterationsBox().Text)
                        next1 = CStr(1 / CDbl(GetFirstTextBoxes()(0).Text) * (CDbl(GetSecondTextBoxes()(0).Text) - CDbl(GetFirstTextBoxes()(10).Text) * x2 - CDbl(GetFirstTextBoxes()(20).Text) * x3 - CDbl(GetFirstTextBoxes()(30).Text) * x4 - CDbl(GetFirstTextBoxes()(40).Text) * x5 - CDbl(GetFirstTextBoxes()(50).Text) * x6 - CDbl(GetFirstTextBoxes()(60).Text) * x7))
                        next2 = CStr(1 / CDbl(GetFirstTextBoxes()(11).Text) * (CDbl(GetSecondTextBoxes()(1).Text) - CDbl(GetFirstTextBoxes()(1).Text) * x1 - CDbl(GetFirstTextBoxes()(21).Text) * x3 - CDbl(GetFirstTextBoxes()(31).Text) * x4 - CDbl(GetFirstTextBoxes()(41).Text) * x5 - CDbl(GetFirstTextBoxes()(51).Text) * x6 - CDbl(GetFirstTextBoxes()(61).Text) * x7))
                        next3 = CStr(1 / CDbl(GetFirstTextBoxes()(22).Text) * (CDbl(GetSecondTextBoxes()(2).Text) - CDbl(GetFirstTextBoxes()(2).Text) * x1 - CDbl(GetFirstTextBoxes()(12).Text) * x2 - CDbl(GetFirstTextBoxes()(32).Text) * x4 - CDbl(GetFirstTextBoxes()(42).Text) * x5 - CDbl(GetFirstTextBoxes()(52).Text) * x6 - CDbl(GetFirstTextBoxes()(62).Text) * x7))
                        next4 = CStr(1 / CDbl(GetFirstTextBoxes()(33).Text) * (CDbl(GetSecondTextBoxes()(3).Text) - CDbl(GetFirstTextBoxes()(3).Text) * x1 - CDbl(GetFirstTextBoxes()(13).Text) * x2 - CDbl(GetFirstTextBoxes()(23).Text) * x3 - CDbl(GetFirstTextBoxes()(43).Text) * x5 - CDbl(GetFirstTextBoxes()(53).Text) * x6 - CDbl(GetFirstTextBoxes()(63).Text) * x7))
                        next5 = CStr(1 / CDbl(GetFirstTextBoxes()(44).Text) * (CDbl(GetSecondTextBoxes()(4).Text) - CDbl(GetFirstTextBoxes()(4).Text) * x1 - CDbl(GetFirstTextBoxes()(14).Text) * x2 - CDbl(GetFirstTextBoxes()(24).Text) * x3 - CDbl(GetFirstTextBoxes()(34).Text) * x4 - CDbl(GetFirstTextBoxes()(54).Text) * x6 - CDbl(GetFirstTextBoxes()(64).Text) * x7))
                        next6 = 1 / CDbl(GetFirstTextBoxes()(55).Text) * (CDbl(GetSecondTextBoxes()(5).Text) - CDbl(GetFirstTextBoxes()(5).Text) * x1 - CDbl(GetFirstTextBoxes()(15).Text) * x2 - CDbl(GetFirstTextBoxes()(25).Text) * x3 - CDbl(GetFirstTextBoxes()(35).Text) * x4 - CDbl(GetFirstTextBoxes()(45).Text) * x5 - CDbl(GetFirstTextBoxes()(65).Text) * x7)
                        ' Row 6 divides by the diagonal at 66. Row r's diagonal stays at 11*r all
                        ' the way to 99 for ten unknowns.
                        next7 = 1 / CDbl(GetFirstTextBoxes()(66).Text) * (CDbl(GetSecondTextBoxes()(6).Text) - CDbl(GetFirstTextBoxes()(6).Text) * x1 - CDbl(GetFirstTextBoxes()(16).Text) * x2 - CDbl(GetFirstTextBoxes()(26).Text) * x3 - CDbl(GetFirstTextBoxes()(36).Text) * x4 - CDbl(GetFirstTextBoxes()(46).Text) * x5 - CDbl(GetFirstTextBoxes()(56).Text) * x6)
                        If Val(GetIterationsBox().Text) - FormulaSolver.CurrentRowIndex <= 2 Then
                            GetLabelGroup01()(_filledCount).Text = CStr(next1)
                            GetLabelGroup02()(_filledCount).Text = CStr(next2)
                            GetThirdResultLabels()(_filledCount).Text = CStr(next3)
                            GetLabelGroup04()(_filledCount).Text = CStr(next4)
                            GetLabelGroup05()(_filledCount).Text = CStr(next5)
                            GetLabelGroup06()(_filledCount).Text = CStr(next6)
                            ' The seventh unknown is shown in the GetFirstLabels group. The result
                            ' column for each unknown follows this assignment, not the group
                            ' names.
                            GetFirstLabels()(_filledCount).Text = CStr(next7)
                            _filledCount += 1
                        End If
                        x1 = next1
                        x2 = next2
                        x3 = next3
                        x4 = next4
                        x5 = next5
                        x6 = next6
                        x7 = next7
                    Next
                End If
            ' Eight unknowns add column 7, indices 70 to 77, and the right-hand side at index 7.
            Case 8
                If GetJacobiOption().Checked Then
                    For FormulaSolver.CurrentRowIndex = 0 To CInt(GetIterationsBox().Text)
                        next1 = CStr(1 / CDbl(GetFirstTextBoxes()(0).Text) * (CDbl(GetSecondTextBoxes()(0).Text) - CDbl(GetFirstTextBoxes()(10).Text) * x2 - CDbl(GetFirstTextBoxes()(20).Text) * x3 - CDbl(GetFirstTextBoxes()(30).Text) * x4 - CDbl(GetFirstTextBoxes()(40).Text) * x5 - CDbl(GetFirstTextBoxes()(50).Text) * x6 - CDbl(GetFirstTextBoxes()(60).Text) * x7 - CDbl(GetFirstTextBoxes()(70).Text) * x8))
                        next2 = CStr(1 / CDbl(GetFirstTextBoxes()(11).Text) * (CDbl(GetSecondTextBoxes()(1).Text) - CDbl(GetFirstTextBoxes()(1).Text) * x1 - CDbl(GetFirstTextBoxes()(21).Text) * x3 - CDbl(GetFirstTextBoxes()(31).Text) * x4 - CDbl(GetFirstTextBoxes()(41).Text) * x5 - CDbl(GetFirstTextBoxes()(51).Text) * x6 - CDbl(GetFirstTextBoxes()(61).Text) * x7 - CDbl(GetFirstTextBoxes()(71).Text) * x8))
                        next3 = CStr(1 / CDbl(GetFirstTextBoxes()(22).Text) * (CDbl(GetSecondTextBoxes()(2).Text) - CDbl(GetFirstTextBoxes()(2).Text) * x1 - CDbl(GetFirstTextBoxes()(12).Text) * x2 - CDbl(GetFirstTextBoxes()(32).Text) * x4 - CDbl(GetFirstTextBoxes()(42).Text) * x5 - CDbl(GetFirstTextBoxes()(52).Text) * x6 - CDbl(GetFirstTextBoxes()(62).Text) * x7 - CDbl(GetFirstTextBoxes()(72).Text) * x8))
                        next4 = CStr(1 / CDbl(GetFirstTextBoxes()(33).Text) * (CDbl(GetSecondTextBoxes()(3).Text) - CDbl(GetFirstTextBoxes()(3).Text) * x1 - CDbl(GetFirstTextBoxes()(13).Text) * x2 - CDbl(GetFirstTextBoxes()(23).Text) * x3 - CDbl(GetFirstTextBoxes()(43).Text) * x5 - CDbl(GetFirstTextBoxes()(53).Text) * x6 - CDbl(GetFirstTextBoxes()(63).Text) * x7 - CDbl(GetFirstTextBoxes()(73).Text) * x8))
                        next5 = CStr(1 / CDbl(GetFirstTextBoxes()(44).Text) * (CDbl(GetSecondTextBoxes()(4).Text) - CDbl(GetFirstTextBoxes()(4).Text) * x1 - CDbl(GetFirstTextBoxes()(14).Text) * x2 - CDbl(GetFirstTextBoxes()(24).Text) * x3 - CDbl(GetFirstTextBoxes()(34).Text) * x4 - CDbl(GetFirstTextBoxes()(54).Text) * x6 - CDbl(GetFirstTextBoxes()(64).Text) * x7 - CDbl(GetFirstTextBoxes()(74).Text) * x8))
                        next6 = 1 / CDbl(GetFirstTextBoxes()(55).Text) * (CDbl(GetSecondTextBoxes()(5).Text) - CDbl(GetFirstTextBoxes()(5).Text) * x1 - CDbl(GetFirstTextBoxes()(15).Text) * x2 - CDbl(GetFirstTextBoxes()(25).Text) * x3 - CDbl(GetFirstTextBoxes()(35).Text) * x4 - CDbl(GetFirstTextBoxes()(45).Text) * x5 - CDbl(GetFirstTextBoxes()(65).Text) * x7 - CDbl(GetFirstTextBoxes()(75).Text) * x8)
                        next7 = 1 / CDbl(GetFirstTextBoxes()(66).Text) * (CDbl(GetSecondTextBoxes()(6).Text) - CDbl(GetFirstTextBoxes()(6).Text) * x1 - CDbl(GetFirstTextBoxes()(16).Text) * x2 - CDbl(GetFirstTextBoxes()(26).Text) * x3 - CDbl(GetFirstTextBoxes()(36).Text) * x4 - CDbl(GetFirstTextBoxes()(46).Text) * x5 - CDbl(GetFirstTextBoxes()(56).Text) * x6 - CDbl(GetFirstTextBoxes()(76).Text) * x8)
                        ' Row 7 divides by the diagonal at 77 and subtracts the entries at 7, 17,
                        ' 27, 37, 47, 57 and 67, times x1 to x7.
                        next8 = 1 / CDbl(GetFirstTextBoxes()(77).Text) * (CDbl(GetSecondTextBoxes()(7).Text) - CDbl(GetFirstTextBoxes()(7).Text) * x1 - CDbl(GetFirstTextBoxes()(17).Text) * x2 - CDbl(GetFirstTextBoxes()(27).Text) * x3 - CDbl(GetFirstTextBoxes()(37).Text) * x4 - CDbl(GetFirstTextBoxes()(47).Text) * x5 - CDbl(GetFirstTextBoxes()(57).Text) * x6 - CDbl(GetFirstTextBoxes()(67).Text) * x7)
                        If Val(GetIterationsBox().Text) - FormulaSolver.CurrentRowIndex <= 2 Then
                            GetLabelGroup01()(_filledCount).Text = CStr(next1)
                            GetLabelGroup02()(_filledCount).Text = CStr(next2)
                            GetThirdResultLabels()(_filledCount).Text = CStr(next3)
                            GetLabelGroup04()(_filledCount).Text = CStr(next4)
                            GetLabelGroup05()(_filledCount).Text = CStr(next5)
                            GetLabelGroup06()(_filledCount).Text = CStr(next6)
                            GetFirstLabels()(_filledCount).Text = CStr(next7)
                            ' The eighth unknown is shown in the GetEighthResultLabels group.
                            GetEighthResultLabels()(_filledCount).Text = CStr(next8)
                            _filledCount += 1
                        End If
                        x1 = next1
                        x2 = next2
                        x3 = next3
                        x4 = next4
                        x5 = next5
                        x6 = next6
                        x7 = next7
                        x8 = next8
                    Next
                End If
            ' Nine unknowns add column 8, indices 80 to 88, and the right-hand side at index 8.
            Case 9
                If GetJacobiOption().Checked Then
                    For FormulaSolver.CurrentRowIndex = 0 To CInt(GetIterationsBox().Text)
                        next1 = CStr(1 / CDbl(GetFirstTextBoxes()(0).Text) * (CDbl(GetSecondTextBoxes()(0).Text) - CDbl(GetFirstTextBoxes()(10).Text) * x2 - CDbl(GetFirstTextBoxes()(20).Text) * x3 - CDbl(GetFirstTextBoxes()(30).Text) * x4 - CDbl(GetFirstTextBoxes()(40).Text) * x5 - CDbl(GetFirstTextBoxes()(50).Text) * x6 - CDbl(GetFirstTextBoxes()(60).Text) * x7 - CDbl(GetFirstTextBoxes()(70).Text) * x8 - CDbl(GetFirstTextBoxes()(80).Text) * x9))
                        next2 = CStr(1 / CDbl(GetFirstTextBoxes()(11).Text) * (CDbl(GetSecondTextBoxes()(1).Text) - CDbl(GetFirstTextBoxes()(1).Text) * x1 - CDbl(GetFirstTextBoxes()(21).Text) * x3 - CDbl(GetFirstTextBoxes()(31).Text) * x4 - CDbl(GetFirstTextBoxes()(41).Text) * x5 - CDbl(GetFirstTextBoxes()(51).Text) * x6 - CDbl(GetFirstTextBoxes()(61).Text) * x7 - CDbl(GetFirstTextBoxes()(71).Text) * x8 - CDbl(GetFirstTextBoxes()(81).Text) * x9))
                        next3 = CStr(1 / CDbl(GetFirstTextBoxes()(22).Text) * (CDbl(GetSecondTextBoxes()(2).Text) - CDbl(GetFirstTextBoxes()(2).Text) * x1 - CDbl(GetFirstTextBoxes()(12).Text) * x2 - CDbl(GetFirstTextBoxes()(32).Text) * x4 - CDbl(GetFirstTextBoxes()(42).Text) * x5 - CDbl(GetFirstTextBoxes()(52).Text) * x6 - CDbl(GetFirstTextBoxes()(62).Text) * x7 - CDbl(GetFirstTextBoxes()(72).Text) * x8 - CDbl(GetFirstTextBoxes()(82).Text) * x9))
                        next4 = CStr(1 / CDbl(GetFirstTextBoxes()(33).Text) * (CDbl(GetSecondTextBoxes()(3).Text) - CDbl(GetFirstTextBoxes()(3).Text) * x1 - CDbl(GetFirstTextBoxes()(13).Text) * x2 - CDbl(GetFirstTextBoxes()(23).Text) * x3 - CDbl(GetFirstTextBoxes()(43).Text) * x5 - CDbl(GetFirstTextBoxes()(53).Text) * x6 - CDbl(GetFirstTextBoxes()(63).Text) * x7 - CDbl(GetFirstTextBoxes()(73).Text) * x8 - CDbl(GetFirstTextBoxes()(83).Text) * x9))
                        next5 = CStr(1 / CDbl(GetFirstTextBoxes()(44).Text) * (CDbl(GetSecondTextBoxes()(4).Text) - CDbl(GetFirstTextBoxes()(4).Text) * x1 - CDbl(GetFirstTextBoxes()(14).Text) * x2 - CDbl(GetFirstTextBoxes()(24).Text) * x3 - CDbl(GetFirstTextBoxes()(34).Text) * x4 - CDbl(GetFirstTextBoxes()(54).Text) * x6 - CDbl(GetFirstTextBoxes()(64).Text) * x7 - CDbl(GetFirstTextBoxes()(74).Text) * x8 - CDbl(GetFirstTextBoxes()(84).Text) * x9))
                        next6 = 1 / CDbl(GetFirstTextBoxes()(55).Text) * (CDbl(GetSecondTextBoxes()(5).Text) - CDbl(GetFirstTextBoxes()(5).Text) * x1 - CDbl(GetFirstTextBoxes()(15).Text) * x2 - CDbl(GetFirstTextBoxes()(25).Text) * x3 - CDbl(GetFirstTextBoxes()(35).Text) * x4 - CDbl(GetFirstTextBoxes()(45).Text) * x5 - CDbl(GetFirstTextBoxes()(65).Text) * x7 - CDbl(GetFirstTextBoxes()(75).Text) * x8 - CDbl(GetFirstTextBoxes()(85).Text) * x9)
                        next7 = 1 / CDbl(GetFirstTextBoxes()(66).Text) * (CDbl(GetSecondTextBoxes()(6).Text) - CDbl(GetFirstTextBoxes()(6).Text) * x1 - CDbl(GetFirstTextBoxes()(16).Text) * x2 - CDbl(GetFirstTextBoxes()(26).Text) * x3 - CDbl(GetFirstTextBoxes()(36).Text) * x4 - CDbl(GetFirstTextBoxes()(46).Text) * x5 - CDbl(GetFirstTextBoxes()(56).Text) * x6 - CDbl(GetFirstTextBoxes()(76).Text) * x8 - CDbl(GetFirstTextBoxes()(86).Text) * x9)
                        next8 = 1 / CDbl(GetFirstTextBoxes()(77).Text) * (CDbl(GetSecondTextBoxes()(7).Text) - CDbl(GetFirstTextBoxes()(7).Text) * x1 - CDbl(GetFirstTextBoxes()(17).Text) * x2 - CDbl(GetFirstTextBoxes()(27).Text) * x3 - CDbl(GetFirstTextBoxes()(37).Text) * x4 - CDbl(GetFirstTextBoxes()(47).Text) * x5 - CDbl(GetFirstTextBoxes()(57).Text) * x6 - CDbl(GetFirstTextBoxes()(67).Text) * x7 - CDbl(GetFirstTextBoxes()(87).Text) * x9)
                        ' Row 8 divides by the diagonal at 88 and subtracts the entries 8 through
                        ' 78 in steps of ten, times x1 to x8.
                        next9 = 1 / CDbl(GetFirstTextBoxes()(88).Text) * (CDbl(GetSecondTextBoxes()(8).Text) - CDbl(GetFirstTextBoxes()(8).Text) * x1 - CDbl(GetFirstTextBoxes()(18).Text) * x2 - CDbl(GetFirstTextBoxes()(28).Text) * x3 - CDbl(GetFirstTextBoxes()(38).Text) * x4 - CDbl(GetFirstTextBoxes()(48).Text) * x5 - CDbl(GetFirstTextBoxes()(58).Text) * x6 - CDbl(GetFirstTextBoxes()(68).Text) * x7 - CDbl(GetFirstTextBoxes()(78).Text) * x8)
                        If Val(GetIterationsBox().Text) - FormulaSolver.CurrentRowIndex <= 2 Then
                            GetLabelGroup01()(_filledCount).Text = CStr(next1)
                            GetLabelGroup02()(_filledCount).Text = CStr(next2)
                            GetThirdResultLabels()(_filledCount).Text = CStr(next3)
                            GetLabelGroup04()(_filledCount).Text = CStr(next4)
                            GetLabelGroup05()(_filledCount).Text = CStr(next5)
                            GetLabelGroup06()(_filledCount).Text = CStr(next6)
                            GetFirstLabels()(_filledCount).Text = CStr(next7)
                            GetEighthResultLabels()(_filledCount).Text = CStr(next8)
                            ' The ninth unknown is shown in the GetThirdLabels group, which is
                            ' separate from GetThirdResultLabels, the group that holds x3.
                            GetThirdLabels()(_filledCount).Text = CStr(next9)
                            _filledCount += 1
                        End If
                        x1 = next1
                        x2 = next2
                        x3 = next3
                        x4 = next4
                        x5 = next5
                        x6 = next6
                        x7 = next7
                        x8 = next8
                        x9 = next9
                    Next
                End If
            ' Ten unknowns use the full coefficient array, indices 0 to 99, and all ten right-hand
            ' sides, indices 0 to 9.
            Case 10
                If GetJacobiOption().Checked Then
                    For FormulaSolver.CurrentRowIndex = 0 To CInt(GetIterationsBox().Text)
                        next1 = CStr(1 / CDbl(GetFirstTextBoxes()(0).Text) * (CDbl(GetSecondTextBoxes()(0).Text) - CDbl(GetFirstTextBoxes()(10).Text) * x2 - CDbl(GetFirstTextBoxes()(20).Text) * x3 - CDbl(GetFirstTextBoxes()(30).Text) * x4 - CDbl(GetFirstTextBoxes()(40).Text) * x5 - CDbl(GetFirstTextBoxes()(50).Text) * x6 - CDbl(GetFirstTextBoxes()(60).Text) * x7 - CDbl(GetFirstTextBoxes()(70).Text) * x8 - CDbl(GetFirstTextBoxes()(80).Text) * x9 - CDbl(GetFirstTextBoxes()(90).Text) * x10))
                        next2 = CStr(1 / CDbl(GetFirstTextBoxes()(11).Text) * (CDbl(GetSecondTextBoxes()(1).Text) - CDbl(GetFirstTextBoxes()(1).Text) * x1 - CDbl(GetFirstTextBoxes()(21).Text) * x3 - CDbl(GetFirstTextBoxes()(31).Text) * x4 - CDbl(GetFirstTextBoxes()(41).Text) * x5 - CDbl(GetFirstTextBoxes()(51).Text) * x6 - CDbl(GetFirstTextBoxes()(61).Text) * x7 - CDbl(GetFirstTextBoxes()(71).Text) * x8 - CDbl(GetFirstTextBoxes()(81).Text) * x9 - CDbl(GetFirstTextBoxes()(91).Text) * x10))
                        next3 = CStr(1 / CDbl(GetFirstTextBoxes()(22).Text) * (CDbl(GetSecondTextBoxes()(2).Text) - CDbl(GetFirstTextBoxes()(2).Text) * x1 - CDbl(GetFirstTextBoxes()(12).Text) * x2 - CDbl(GetFirstTextBoxes()(32).Text) * x4 - CDbl(GetFirstTextBoxes()(42).Text) * x5 - CDbl(GetFirstTextBoxes()(52).Text) * x6 - CDbl(GetFirstTextBoxes()(62).Text) * x7 - CDbl(GetFirstTextBoxes()(72).Text) * x8 - CDbl(GetFirstTextBoxes()(82).Text) * x9 - CDbl(GetFirstTextBoxes()(92).Text) * x10))
                        next4 = CStr(1 / CDbl(GetFirstTextBoxes()(33).Text) * (CDbl(GetSecondTextBoxes()(3).Text) - CDbl(GetFirstTextBoxes()(3).Text) * x1 - CDbl(GetFirstTextBoxes()(13).Text) * x2 - CDbl(GetFirstTextBoxes()(23).Text) * x3 - CDbl(GetFirstTextBoxes()(43).Text) * x5 - CDbl(GetFirstTextBoxes()(53).Text) * x6 - CDbl(GetFirstTextBoxes()(63).Text) * x7 - CDbl(GetFirstTextBoxes()(73).Text) * x8 - CDbl(GetFirstTextBoxes()(83).Text) * x9 - CDbl(GetFirstTextBoxes()(93).Text) * x10))
                        next5 = CStr(1 / CDbl(GetFirstTextBoxes()(44).Text) * (CDbl(GetSecondTextBoxes()(4).Text) - CDbl(GetFirstTextBoxes()(4).Text) * x1 - CDbl(GetFirstTextBoxes()(14).Text) * x2 - CDbl(GetFirstTextBoxes()(24).Text) * x3 - CDbl(GetFirstTextBoxes()(34).Text) * x4 - CDbl(GetFirstTextBoxes()(54).Text) * x6 - CDbl(GetFirstTextBoxes()(64).Text) * x7 - CDbl(GetFirstTextBoxes()(74).Text) * x8 - CDbl(GetFirstTextBoxes()(84).Text) * x9 - CDbl(GetFirstTextBoxes()(94).Text) * x10))
                        next6 = 1 / CDbl(GetFirstTextBoxes()(55).Text) * (CDbl(GetSecondTextBoxes()(5).Text) - CDbl(GetFirstTextBoxes()(5).Text) * x1 - CDbl(GetFirstTextBoxes()(15).Text) * x2 - CDbl(GetFirstTextBoxes()(25).Text) * x3 - CDbl(GetFirstTextBoxes()(35).Text) * x4 - CDbl(GetFirstTextBoxes()(45).Text) * x5 - CDbl(GetFirstTextBoxes()(65).Text) * x7 - CDbl(GetFirstTextBoxes()(75).Text) * x8 - CDbl(GetFirstTextBoxes()(85).Text) * x9 - CDbl(GetFirstTextBoxes()(95).Text) * x10)
                        next7 = 1 / CDbl(GetFirstTextBoxes()(66).Text) * (CDbl(GetSecondTextBoxes()(6).Text) - CDbl(GetFirstTextBoxes()(6).Text) * x1 - CDbl(GetFirstTextBoxes()(16).Text) * x2 - CDbl(GetFirstTextBoxes()(26).Text) * x3 - CDbl(GetFirstTextBoxes()(36).Text) * x4 - CDbl(GetFirstTextBoxes()(46).Text) * x5 - CDbl(GetFirstTextBoxes()(56).Text) * x6 - CDbl(GetFirstTextBoxes()(76).Text) * x8 - CDbl(GetFirstTextBoxes()(86).Text) * x9 - CDbl(GetFirstTextBoxes()(96).Text) * x10)
                        next8 = 1 / CDbl(GetFirstTextBoxes()(77).Text) * (CDbl(GetSecondTextBoxes()(7).Text) - CDbl(GetFirstTextBoxes()(7).Text) * x1 - CDbl(GetFirstTextBoxes()(17).Text) * x2 - CDbl(GetFirstTextBoxes()(27).Text) * x3 - CDbl(GetFirstTextBoxes()(37).Text) * x4 - CDbl(GetFirstTextBoxes()(47).Text) * x5 - CDbl(GetFirstTextBoxes()(57).Text) * x6 - CDbl(GetFirstTextBoxes()(67).Text) * x7 - CDbl(GetFirstTextBoxes()(87).Text) * x9 - CDbl(GetFirstTextBoxes()(97).Text) * x10)
                        next9 = 1 / CDbl(GetFirstTextBoxes()(88).Text) * (CDbl(GetSecondTextBoxes()(8).Text) - CDbl(GetFirstTextBoxes()(8).Text) * x1 - CDbl(GetFirstTextBoxes()(18).Text) * x2 - CDbl(GetFirstTextBoxes()(28).Text) * x3 - CDbl(GetFirstTextBoxes()(38).Text) * x4 - CDbl(GetFirstTextBoxes()(48).Text) * x5 - CDbl(GetFirstTextBoxes()(58).Text) * x6 - CDbl(GetFirstTextBoxes()(68).Text) * x7 - CDbl(GetFirstTextBoxes()(78).Text) * x8 - CDbl(GetFirstTextBoxes()(98).Text) * x10)
                        ' Row 9 divides by the last diagonal at 99 and subtracts the entries 9
                        ' through 89 in steps of ten, times x1 to x9.
                        next10 = 1 / CDbl(GetFirstTextBoxes()(99).Text) * (CDbl(GetSecondTextBoxes()(9).Text) - CDbl(GetFirstTextBoxes()(9).Text) * x1 - CDbl(GetFirstTextBoxes()(19).Text) * x2 - CDbl(GetFirstTextBoxes()(29).Text) * x3 - CDbl(GetFirstTextBoxes()(39).Text) * x4 - CDbl(GetFirstTextBoxes()(49).Text) * x5 - CDbl(GetFirstTextBoxes()(59).Text) * x6 - CDbl(GetFirstTextBoxes()(69).Text) * x7 - CDbl(GetFirstTextBoxes()(79).Text) * x8 - CDbl(GetFirstTextBoxes()(89).Text) * x9)
                        If Val(GetIterationsBox().Text) - FormulaSolver.CurrentRowIndex <= 2 Then
                            GetLabelGroup01()(_filledCount).Text = CStr(next1)
                            GetLabelGroup02()(_filledCount).Text = CStr(next2)
                            GetThirdResultLabels()(_filledCount).Text = CStr(next3)
                            GetLabelGroup04()(_filledCount).Text = CStr(next4)
                            GetLabelGroup05()(_filledCount).Text = CStr(next5)
                            GetLabelGroup06()(_filledCount).Text = CStr(next6)
                            GetFirstLabels()(_filledCount).Text = CStr(next7)
                            GetEighthResultLabels()(_filledCount).Text = CStr(next8)
                            GetThirdLabels()(_filledCount).Text = CStr(next9)
                            ' The tenth unknown is shown in the GetFourthLabels group.
                            GetFourthLabels()(_filledCount).Text = CStr(next10)
                            _filledCount += 1
                        End If
                        ' As in every Jacobi Case, all ten guesses are replaced together, only
                        ' after the whole sweep has been computed from the old ones.
                        x1 = next1
                        x2 = next2
                        x3 = next3
                        x4 = next4
                        x5 = next5
                        x6 = next6
                        x7 = next7
                        x8 = next8
                        x9 = next9
                        x10 = next10
                    Next
                End If
        End Select
        ' Normal completion leaves here, so the handler below runs only when an error has jumped
        ' to ErrorExit.
        Exit Sub
ErrorExit:
        ' Code 99 is passed to the handler, which decides what is reported. No cleanup follows, so
        ' labels written before the error keep their new text.
        ErrorHandler.HandleError(99)
    End Sub
End Class
