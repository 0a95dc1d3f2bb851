' Fills and exports the result grids of the single MainForm instance. The four recalculation
' routines work over rows 1 to compn of the cis grid in the same way: a first pass derives per-row
' cells and builds column sums, and a second pass divides by those finished sums and writes
' running totals into a totals row below the data. The sums live in module-level fields, and each
' routine zeroes the ones it accumulates before use; the two reset routines zero them along with
' the form inputs. Each recalculation routine ends at a label calling
' ErrorHandler.HandleError(99), which both normal completion and an error reach. A separate
' routine writes a summary block of two input series into StreamGrid, and export writes one of
' three grids, picked by ExportMode, to a text file with cells padded to a fixed width.
Partial Module FormulaSolver

    Sub WriteSummaryToGrid()
        With MainForm.DefInstance
            Dim dfs As Integer
            Dim i As Integer
            Dim Row As Integer
            Dim F_str_, P_str_ As Double
            Row = SummaryRowBase + 3
            .StreamGrid.Item(0, Row).Value = ResourceStrings.GetString(634889983)
            F_str_ = 0.0#
            ' fstreams.Text is converted to the loop bound; when it is 0 the loop is skipped and
            ' F_str_ stays 0. Column 0 holds the row label, so the values occupy columns 1 to
            ' fstreams.
            For i = 1 To .fstreams.Text
                F_str_ += FirstSeriesValues(1, i)
                .StreamGrid.Item(i, Row).Value = Format(FirstSeriesValues(1, i), NumberFormat)
            Next i
            Row = SummaryRowBase + 4
            .StreamGrid.Item(0, Row).Value = ResourceStrings.GetString(634889965)
            .StreamGrid.Item(1, Row).Value = Format(F_str_, NumberFormat)
            Row = SummaryRowBase + 5
            .StreamGrid.Item(0, Row).Value = ResourceStrings.GetString(634889948)

            P_str_ = 0.0#
            For i = 1 To .pstreams.Text
                P_str_ += SecondSeriesValues(1, i)
                ' Second-series values are shifted right past the first-series columns. With 2
                ' first-series values, i = 1 lands in column 3, so the two series never share a
                ' column.
                dfs = CInt(.fstreams.Text) + i
                .StreamGrid.Item(dfs, Row).Value = Format(SecondSeriesValues(1, i), NumberFormat)
            Next i
            Row = SummaryRowBase + 6
            .StreamGrid.Item(0, Row).Value = ResourceStrings.GetString(634889921)
            .StreamGrid.Item(1, Row).Value = Format(P_str_, NumberFormat)
            Row = SummaryRowBase + 7
            .StreamGrid.Item(0, Row).Value = ResourceStrings.GetString(634889904)
            .StreamGrid.Item(1, Row).Value = Format(CDbl(._Text5_7.Text), NumberFormat)
            Row = SummaryRowBase + 8
            .StreamGrid.Item(0, Row).Value = ResourceStrings.GetString(634889893)
            ' The last row is the balance P minus F minus the _Text5_7 value. Example:
            ' first-series values 2 and 3 (F = 5), one second-series value 10 (P = 10) and
            ' _Text5_7 = 1 give 10 - 5 - 1 = 4.
            .StreamGrid.Item(1, Row).Value = Format(P_str_ - F_str_ - ._Text5_7.Text, NumberFormat)
        End With
        ErrorHandler.HandleError(99)
    End Sub

    Sub ExportGridToFile()
        Dim Text_ As String = String.Empty
        On Error GoTo err_
        With MainForm.DefInstance
            Dim x As Integer, Column As Integer, u As Short, U_y As Object
            Dim z As Object, Len_ As Short
            ' File number 1 is used for every mode, and the FileClose(1) at the end relies on
            ' that.
            x = 1
            .SaveResultDialog.Filter = ResourceStrings.GetString(634889876)
            ' Cancelling returns before any file is opened, so neither the error messages nor the
            ' final FileClose run. Any ExportMode other than 1, 2 or 3 opens no file and writes
            ' nothing.
            If .SaveResultDialog.ShowDialog() <> DialogResult.OK Then Exit Sub
            Select Case ExportMode
                Case 1
                    FileOpen(x, .SaveResultDialog.FileName, OpenMode.Output)
                    ' CurrentRowIndex is a module-level field, not a local, so after export it is
                    ' left one past the last row. ResetInputsAndGrid and ClearGridForNewEntry set
                    ' it back to 1.
                    For CurrentRowIndex = 0 To ExportRowLimit1
                        For Column = 0 To ColumnTotal - 1
                            Len_ = Len(.StreamGrid.Item(Column, CurrentRowIndex).Value)
                            z = .StreamGrid.Item(Column, CurrentRowIndex).Value
                            ' Padding only lengthens short cells: a 15-character value gets the
                            ' padding string appended 5 times. A cell of 20 or more characters is
                            ' written whole, so later columns on that line shift right.
                            If Len_ < 20 Then
                                U_y = 20 - Len_
                                For u = 1 To U_y
                                    z = z + ResourceStrings.GetString(634698752)
                                Next
                            End If
                            Text_ = Text_ + z + ResourceStrings.GetString(634774984)
                        Next Column
                        ' WriteLine writes the whole row as one value, and the buffer is then
                        ' emptied so the next row starts fresh.
                        WriteLine(x, Text_)
                        Text_ = String.Empty
                    Next CurrentRowIndex
                    FileClose(x)
                Case 2
                    FileOpen(x, .SaveResultDialog.FileName, OpenMode.Output)
                    ' Same padding scheme as mode 1, over the cis grid with its own row and column
                    ' limits.
                    For CurrentRowIndex = 0 To ExportRowLimit2
                        For Column = 0 To ExportColumnLimit2 - 1
                            Len_ = Len(.cis.Item(Column, CurrentRowIndex).Value)
                            z = .cis.Item(Column, CurrentRowIndex).Value
                            If Len_ < 20 Then
                                U_y = 20 - Len_
                                For u = 1 To U_y
                                    z = z + ResourceStrings.GetString(634698752)
                                Next
                            End If
                            Text_ = Text_ + z + ResourceStrings.GetString(634774984)
                        Next Column
                        WriteLine(x, Text_)
                        Text_ = String.Empty
                    Next CurrentRowIndex
                    FileClose(x)
                Case 3
                    FileOpen(x, .SaveResultDialog.FileName, OpenMode.Output)
                    ' Same scheme again over DataGridHeat, indexed directly rather than through
                    ' Item.
                    For CurrentRowIndex = 0 To ExportRowLimit3
                        For Column = 0 To ExportColumnLimit3 - 1
                            Len_ = Len(.DataGridHeat(Column, CurrentRowIndex).Value)
                            z = .DataGridHeat(Column, CurrentRowIndex).Value
                            If Len_ < 20 Then
                                U_y = 20 - Len_
                                For u = 1 To U_y
                                    z = z + ResourceStrings.GetString(634698752)
                                Next
                            End If
                            Text_ = Text_ + z + ResourceStrings.GetString(634774984)
                        Next Column
                        WriteLine(x, Text_)
                        Text_ = String.Empty
                    Next CurrentRowIndex
                    FileClose(x)
            End Select
        End With
' Normal completion also falls through to this label. Err.Number is then 0, which matches Case
' Else and shows no message.
err_:
        Select Case Err.Number
            Case 53
                MsgBox(ResourceStrings.GetString(634888566), MsgBoxStyle.Exclamation)
            ' Every code from 1 to 423 except 53 and 75 shares one generic message. Codes above
            ' 423, other than 32755, fall into Case Else with no message.
            Case 1 To 52, 54 To 74, 76 To 423
                MsgBox(ResourceStrings.GetString(634888526), MsgBoxStyle.Exclamation)
            Case 75
                MsgBox(ResourceStrings.GetString(634888695), MsgBoxStyle.Exclamation)
            Case 32755 'Cancel Button in CMD dialog
            Case Else
        End Select
        ' An error after FileOpen leaves file 1 open; on the normal path it is already closed.
        FileClose(1)
    End Sub

    ''' <summary>
    ''' Fills columns 3 to 5 of cis for rows 1 to compn: column 3 is amount (column 2) over base
    ''' (column 1), column 4 is that ratio's percent share of all ratios, and column 5 is the same
    ''' share as a fraction. Totals go in row compn + 3 and are rewritten each iteration, so they
    ''' hold the final sums when the loop ends. For the example below they come to 4, 5, 3, 100 and
    ''' 1 in columns 1 to 5.
    ''' </summary>
    Sub ComputeRunningTotals()
        On Error GoTo err_
        ' These accumulators are module-level, so they are zeroed here; otherwise a second run
        ' would add to the first run's totals.
        SumRatio = 0 : SumAmount = 0 : SumBase = 0
        With MainForm.DefInstance.cis
            Dim g As Double, f As Double
            Dim F_col As Double, E_col As Double
            Dim n_comp As Integer, Row As Integer
            Dim total As Double
            ' Each share is of the final total of the ratios, so that total is summed first.
            For Row = 1 To MainForm.DefInstance.compn.Text
                total += .Item(2, Row).Value / .Item(1, Row).Value
            Next Row
            For Row = 1 To MainForm.DefInstance.compn.Text
                CurrentAmount = .Item(2, Row).Value
                CurrentBase = .Item(1, Row).Value
                .Item(3, Row).Value = CStr(CurrentAmount / CurrentBase)
                n_comp = CInt(MainForm.DefInstance.compn.Text) + 3
                SumRatio += CurrentAmount / CurrentBase
                ' Because the totals row is written inside the loop, an error partway through
                ' leaves it holding the sums of the rows done so far.
                .Item(3, n_comp).Value = CStr(SumRatio)
                n_comp = MainForm.DefInstance.compn.Text + 3
                SumAmount += CurrentAmount
                .Item(2, n_comp).Value = CStr(SumAmount)
                n_comp = CInt(MainForm.DefInstance.compn.Text) + 3
                SumBase += CurrentBase
                .Item(1, n_comp).Value = CStr(SumBase)
                ' Each row's ratio over the total of all the ratios. Example: amounts 2 and 3 over
                ' bases 1 and 3 give ratios 2 and 1; row 1 gets 2/3*100 = 66.7 and row 2 gets
                ' 1/3*100 = 33.3.
                f = CurrentAmount / CurrentBase / total * 100
                .Item(4, Row).Value = f
                g = CurrentAmount / CurrentBase / total
                .Item(5, Row).Value = g
                n_comp = CInt(MainForm.DefInstance.compn.Text) + 3
                F_col += f
                .Item(4, n_comp).Value = F_col
                n_comp = CInt(MainForm.DefInstance.compn.Text) + 3
                E_col += g
                .Item(5, n_comp).Value = E_col
            Next Row
        End With
' Both the error path and normal completion reach this call.
err_:
        ErrorHandler.HandleError(99)
    End Sub

    ''' <summary>
    ''' The label directly follows the On Error statement, so HandleError(99) is called at once.
    ''' </summary>
    Sub ErrorFallback()
        On Error GoTo err_
err_:
        ErrorHandler.HandleError(99)
    End Sub

    ''' <summary>
    ''' Derives columns 1 and 5 to 8 of cis from the inputs in columns 2 to 4 and the _data_1_0
    ''' value, and writes column totals into row compn + 2. The shares in the second loop divide by
    ''' SumFour and SumWeight, which are only complete once the first loop has seen every row.
    ''' </summary>
    Sub RecalculateDerivedColumns()
        On Error GoTo err_
        SumFour = 0 : SumWeight = 0 : TotalEight = 0 : SumFive = 0 : SumShareB = 0 : SumColumnTwo = 0 : SumColumnThree = 0
        With MainForm.DefInstance.cis
            Dim x_ As Integer, y_ As Integer, j As Integer
            For j = 1 To MainForm.DefInstance.compn.Text
                x_ = 2
                y_ = j
                ValueTwo = .Item(x_, y_).Value
                x_ = 3
                y_ = j
                PercentInput = .Item(x_, y_).Value
                x_ = 1
                y_ = j
                ' Column 1 is column 3 read as a percentage of _data_1_0. Example: _data_1_0 = 200
                ' and column 3 = 25 give 200 * 0.25 = 50.
                .Item(x_, y_).Value = CStr(MainForm.DefInstance._data_1_0.Text * (PercentInput / 100))
                ValueOne = .Item(x_, y_).Value
                x_ = 4
                y_ = j
                ValueFour = .Item(x_, y_).Value
                SumFour += .Item(x_, y_).Value
                SumWeight += ValueOne
                x_ = 1
                y_ = MainForm.DefInstance.compn.Text + 2
                .Item(x_, y_).Value = SumWeight
                x_ = 4
                y_ = MainForm.DefInstance.compn.Text + 2
                .Item(x_, y_).Value = SumFour
                x_ = 7
                y_ = j
                .Item(x_, y_).Value = CStr(ValueFour * ValueTwo / ValueOne)
                x_ = 8
                y_ = j
                .Item(x_, y_).Value = CStr(ValueFour * ValueTwo)
                TotalEight += .Item(x_, y_).Value
            Next
            For j = 1 To MainForm.DefInstance.compn.Text
                x_ = 1
                y_ = j
                ValueOne = .Item(x_, y_).Value
                x_ = 2
                y_ = j
                ValueTwo = .Item(x_, y_).Value
                x_ = 4
                y_ = j
                ValueFour = .Item(x_, y_).Value
                x_ = 5
                y_ = j
                ' Column 5 is each row's percent share of the column 4 total. Example: column 4
                ' values 10 and 30 give SumFour 40 and shares 25 and 75.
                .Item(x_, y_).Value = CStr(ValueFour / SumFour * 100)
                SumFive += .Item(x_, y_).Value
                x_ = 5
                y_ = MainForm.DefInstance.compn.Text + 2
                .Item(x_, y_).Value = SumFive
                x_ = 6
                y_ = j
                ' Column 6 divides column 4 by the column 1 total, not by the column 4 total.
                .Item(x_, y_).Value = CStr(ValueFour / SumWeight)
                SumShareB += .Item(x_, y_).Value
                x_ = 4
                y_ = MainForm.DefInstance.compn.Text + 2
                .Item(x_, y_).Value = SumFour
                x_ = 2
                y_ = j
                SumColumnTwo += .Item(x_, y_).Value
                x_ = 2
                y_ = MainForm.DefInstance.compn.Text + 2
                .Item(x_, y_).Value = SumColumnTwo
                x_ = 3
                y_ = j
                SumColumnThree += .Item(x_, y_).Value
                x_ = 3
                y_ = MainForm.DefInstance.compn.Text + 2
                .Item(x_, y_).Value = SumColumnThree
                x_ = 8
                y_ = MainForm.DefInstance.compn.Text + 2
                ' TotalEight is already complete after the first pass, so each row of this pass
                ' writes the same value.
                .Item(x_, y_).Value = TotalEight
            Next
        End With
err_:
        ErrorHandler.HandleError(99)
    End Sub

    ''' <summary>
    ''' Builds column 4 as column 3 over column 2, then derives columns 5 to 7 from it, with totals
    ''' in row compn + 2. Column 1 of the totals row gets _data_1_0 rather than a sum.
    ''' </summary>
    Sub RecalculateWithTotals()
        On Error GoTo err_
        SumFour = 0 : SumFive = 0 : SumColumnTwo = 0 : SumColumnThree = 0
        With MainForm.DefInstance.cis
            Dim x_ As Integer, y_ As Integer, j As Integer
            For j = 1 To MainForm.DefInstance.compn.Text
                x_ = 2
                y_ = j
                ValueTwo = .Item(x_, y_).Value
                x_ = 3
                y_ = j
                PercentInput = .Item(x_, y_).Value
                x_ = 4
                y_ = j
                .Item(x_, y_).Value = CStr(PercentInput / ValueTwo)
                ValueOne = .Item(x_, y_).Value
                SumFour += ValueOne
                x_ = 6
                y_ = j
                .Item(x_, y_).Value = CStr(ValueOne / MainForm.DefInstance._data_1_0.Text)
                RatioSixth = .Item(x_, y_).Value
                x_ = 7
                y_ = j
                ' Column 6 is column 4 over _data_1_0, so the divisor here reduces algebraically
                ' to _data_1_0, and column 7 comes to column 3 over _data_1_0.
                .Item(x_, y_).Value = CStr(PercentInput / (ValueOne / RatioSixth))
            Next
            For j = 1 To MainForm.DefInstance.compn.Text
                x_ = 3
                y_ = j
                ' In this pass ValueOne holds column 3, not column 4 as in the first pass, so
                ' column 5 recomputes the column 4 ratio from the raw inputs. Example: rows of 6
                ' over 2 and 2 over 2 give ratios 3 and 1, SumFour 4, and shares 75 and 25.
                ValueOne = .Item(x_, y_).Value
                x_ = 2
                y_ = j
                ValueTwo = .Item(x_, y_).Value
                x_ = 5
                y_ = j
                .Item(x_, y_).Value = CStr(ValueOne / ValueTwo / SumFour * 100)
                SumFive += .Item(x_, y_).Value
                x_ = 5
                y_ = MainForm.DefInstance.compn.Text + 2
                .Item(x_, y_).Value = SumFive
                x_ = 4
                y_ = MainForm.DefInstance.compn.Text + 2
                .Item(x_, y_).Value = SumFour
                x_ = 2
                y_ = j
                SumColumnTwo += .Item(x_, y_).Value
                x_ = 2
                y_ = MainForm.DefInstance.compn.Text + 2
                .Item(x_, y_).Value = SumColumnTwo
                x_ = 3
                y_ = j
                SumColumnThree += .Item(x_, y_).Value
                x_ = 3
                y_ = MainForm.DefInstance.compn.Text + 2
                .Item(x_, y_).Value = SumColumnThree
                x_ = 1
                y_ = MainForm.DefInstance.compn.Text + 2
                .Item(x_, y_).Value = MainForm.DefInstance._data_1_0.Text
            Next
        End With
err_:
        ErrorHandler.HandleError(99)
    End Sub

    ''' <summary>
    ''' As in RecalculateDerivedColumns, column 1 is column 3 taken as a percentage of _data_1_0.
    ''' Here, though, column 4 is computed as column 1 over column 2 rather than read as input, and
    ''' column 6 is a fraction of the column 4 total. Example: _data_1_0 = 100, column 3 = 60 and
    ''' 40, and column 2 = 2 and 4 give column 1 = 60 and 40, column 4 = 30 and 10, SumFour 40,
    ''' column 5 = 75 and 25, and column 6 = 0.75 and 0.25.
    ''' </summary>
    Sub RecalculateTotalsAlternate()
        On Error GoTo err_
        SumFour = 0 : SumWeight = 0 : SumFive = 0 : SumShareB = 0 : SumColumnTwo = 0 : SumColumnThree = 0
        With MainForm.DefInstance.cis
            Dim x_ As Integer, y_ As Integer, j As Integer
            For j = 1 To MainForm.DefInstance.compn.Text
                x_ = 2
                y_ = j
                ValueTwo = .Item(x_, y_).Value
                x_ = 3
                y_ = j
                PercentInput = .Item(x_, y_).Value
                x_ = 1
                y_ = j
                .Item(x_, y_).Value = CStr(MainForm.DefInstance._data_1_0.Text * (PercentInput / 100))
                ValueOne = .Item(x_, y_).Value
                x_ = 4
                y_ = j
                .Item(x_, y_).Value = CStr(ValueOne / ValueTwo)
                ' SumFour adds the computed quotient directly instead of re-reading the cell,
                ' which holds the CStr text of that value.
                SumFour += ValueOne / ValueTwo
                SumWeight += ValueOne
                x_ = 1
                y_ = MainForm.DefInstance.compn.Text + 2
                .Item(x_, y_).Value = SumWeight
            Next
            For j = 1 To MainForm.DefInstance.compn.Text
                x_ = 1
                y_ = j
                ValueOne = .Item(x_, y_).Value
                x_ = 2
                y_ = j
                ValueTwo = .Item(x_, y_).Value
                x_ = 5
                y_ = j
                .Item(x_, y_).Value = CStr(ValueOne / ValueTwo / SumFour * 100)
                SumFive += .Item(x_, y_).Value
                x_ = 5
                y_ = MainForm.DefInstance.compn.Text + 2
                .Item(x_, y_).Value = SumFive
                x_ = 6
                y_ = j
                .Item(x_, y_).Value = CStr(ValueOne / ValueTwo / SumFour)
                SumShareB += .Item(x_, y_).Value
                x_ = 6
                y_ = MainForm.DefInstance.compn.Text + 2
                .Item(x_, y_).Value = SumShareB
                x_ = 4
                y_ = MainForm.DefInstance.compn.Text + 2
                .Item(x_, y_).Value = SumFour
                x_ = 2
                y_ = j
                SumColumnTwo += .Item(x_, y_).Value
                x_ = 2
                y_ = MainForm.DefInstance.compn.Text + 2
                .Item(x_, y_).Value = SumColumnTwo
                x_ = 3
                y_ = j
                SumColumnThree += .Item(x_, y_).Value
                x_ = 3
                y_ = MainForm.DefInstance.compn.Text + 2
                .Item(x_, y_).Value = SumColumnThree
            Next
        End With
err_:
        ErrorHandler.HandleError(99)
    End Sub

    Sub ReleaseForm(value As String)
        With MainForm.DefInstance

        End With
    End Sub

    ''' <summary>
    ''' Returns the form to its starting state: the module-level accumulators are zeroed, both row
    ''' counters and the numeric inputs are set to 1, cis is emptied of all rows and columns, three
    ''' check boxes are cleared and Command4 is disabled. Under On Error Resume Next, a step that
    ''' fails is skipped and the rest still run.
    ''' </summary>
    Sub ResetInputsAndGrid()
        On Error Resume Next
        With MainForm.DefInstance
            CurrentRowIndex = 1
            SumRatio = 0
            SumAmount = 0
            SumBase = 0
            ValueTwo = 0
            PercentInput = 0
            ValueOne = 0
            SumWeight = 0
            SumFour = 0
            TotalEight = 0
            SumShareB = 0
            SumFive = 0
            SumColumnTwo = 0
            SumColumnThree = 0
            RecordIndex = 1
            .compn.Text = 1
            .comp_name.Text = String.Empty
            ._data_1_0.Text = 1
            ._data_1_1.Text = 1
            ._data_1_2.Text = 1
            ' This is assigned after _data_1_2 is set, so it copies the value 1.
            ._data_1_3.Text = ._data_1_2.Text
            .cis.Text = String.Empty
            .cis.Text = String.Empty
            .cis.Text = String.Empty
            ' After this the grid has no columns or rows, so Item reads and writes on cis fail
            ' until the grid is given rows and columns again.
            .cis.Columns.Clear()
            .cis.Rows.Clear()

            .weights.Checked = False
            .massv.Checked = False
            .volume.Checked = False
            .Command4.Enabled = False
        End With
    End Sub

    ''' <summary>
    ''' Makes the same resets as ResetInputsAndGrid, except that compn, the check boxes and Command4
    ''' are left as they are, _data_1_3 is set to 1 directly, and cis is rebuilt as a 2 by 2 grid
    ''' instead of being left empty.
    ''' </summary>
    Sub ClearGridForNewEntry()
        On Error Resume Next
        With MainForm.DefInstance
            CurrentRowIndex = 1
            SumRatio = 0
            SumAmount = 0
            SumBase = 0
            ValueTwo = 0
            PercentInput = 0
            ValueOne = 0
            SumWeight = 0
            SumFour = 0
            TotalEight = 0
            SumShareB = 0
            SumFive = 0
            SumColumnTwo = 0
            SumColumnThree = 0
            RecordIndex = 1

            .comp_name.Text = String.Empty
            ._data_1_0.Text = 1
            ._data_1_1.Text = 1
            ._data_1_2.Text = 1
            ._data_1_3.Text = 1
            ' If the grid has fewer than two rows or columns these writes throw, and On Error
            ' Resume Next skips them.
            .cis.Item(1, 1).Value = String.Empty
            .cis.Item(1, 0).Value = String.Empty
            .cis.Item(0, 1).Value = String.Empty
            .cis.Columns.Clear()
            .cis.Rows.Clear()
            .cis.ColumnCount = 2
            .cis.RowCount = 2
        End With
    End Sub

    Sub ClearDataWithDefaults()
        ShowTopicText(8, String.Empty)
    End Sub
End Module
