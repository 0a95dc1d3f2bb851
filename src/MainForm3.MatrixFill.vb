' Fills and copies square matrices of up to 10×10 held in text boxes. The first grid sits at box
' offsets 0–99 and the second at 100–199, each with a row stride of 10, and results go into a
' label grid with the same stride. The button handlers read the size from GetInputBox61 and either
' write a rotation or reflection matrix into the second grid, or copy a grid transposed into the
' labels and then call LoadLevelRows. The fill routines share the form fields _colsB,
' _blockOffset2, _filledCount, _colsC and _colStep as walking indices, so callers must set _colsC
' and _colStep before the copy routines run.
Option Explicit On
Partial Friend NotInheritable Class MainForm3
    Inherits Form

    ''' <summary>
    ''' Writes a reflection matrix for the angle in GetInputBox24 into the second grid, using cos 2θ
    ''' on the diagonal (negated at offset 111) and sin 2θ off it. The angle text is converted
    ''' implicitly and Math.Cos and Math.Sin take it in radians.
    ''' </summary>
    Private Sub ApplyReflectionMatrix(ByVal c As System.Object, ByVal e As System.EventArgs) Handles _rflexButton.Click
        On Error GoTo fin
        Dim i As String = GetInputBox61().Text
        If i = "2" Then
            ' For example, an angle of 0.5 gives 2θ = 1, so offset 100 gets about 0.5403, offsets
            ' 110 and 101 get about 0.8415, and offset 111 gets about -0.5403.
            GetFirstTextBoxes()(100).Text = Math.Cos(2 * GetInputBox24().Text)
            GetFirstTextBoxes()(110).Text = Math.Sin(2 * GetInputBox24().Text)
            GetFirstTextBoxes()(101).Text = Math.Sin(2 * GetInputBox24().Text)
            GetFirstTextBoxes()(111).Text = (-1) * Math.Cos(2 * GetInputBox24().Text)
        ElseIf i = "3" Then
            GetFirstTextBoxes()(100).Text = Math.Cos(2 * GetInputBox24().Text)
            GetFirstTextBoxes()(110).Text = Math.Sin(2 * GetInputBox24().Text)
            GetFirstTextBoxes()(101).Text = Math.Sin(2 * GetInputBox24().Text)
            GetFirstTextBoxes()(111).Text = (-1) * Math.Cos(2 * GetInputBox24().Text)
            ' For size 3 the 2×2 block is embedded in a 3×3 matrix by zeroing the third row and
            ' column and putting 1 in the corner.
            GetFirstTextBoxes()(112).Text = 0
            GetFirstTextBoxes()(102).Text = 0
            GetFirstTextBoxes()(120).Text = 0
            GetFirstTextBoxes()(121).Text = 0
            GetFirstTextBoxes()(122).Text = 1
        ElseIf Val(i) >= 4 AndAlso Val(i) <= 10 Then
            ' Sizes 4 to 10 get a message and leave without writing anything, while any other text
            ' (such as 1, 11 or blank) falls through to fin unchanged.
            MsgBox(ResourceStrings.GetString(634723095), MsgBoxStyle.Exclamation, ResourceStrings.GetString(634722656))
            Exit Sub
        End If
' This label is also reached after a normal finish, so HandleError(99) runs on every path that
' does not exit early.
fin:
        ErrorHandler.HandleError(99)
    End Sub

    ''' <summary>
    ''' Writes the rotation pattern for the angle in GetInputBox24 into the second grid, with cos θ
    ''' on the diagonal, -sin θ at offset 110 and sin θ at offset 101, padding to 3×3 for size 3 as
    ''' the reflection handler does.
    ''' </summary>
    Private Sub OnTrigValueChanged(ByVal c As System.Object, ByVal e As System.EventArgs) Handles _exportMatrixButton.Click
        On Error GoTo fin
        ' The size text is converted to Double here, so non-numeric text raises an error and jumps
        ' straight to fin.
        Dim i As Double = GetInputBox61().Text
        If i = 2 Then
            GetFirstTextBoxes()(100).Text = Math.Cos(GetInputBox24().Text)
            GetFirstTextBoxes()(110).Text = (-1) * Math.Sin(GetInputBox24().Text)
            GetFirstTextBoxes()(101).Text = Math.Sin(GetInputBox24().Text)
            GetFirstTextBoxes()(111).Text = Math.Cos(GetInputBox24().Text)
        ElseIf i = 3 Then
            GetFirstTextBoxes()(100).Text = Math.Cos(GetInputBox24().Text)
            GetFirstTextBoxes()(110).Text = (-1) * Math.Sin(GetInputBox24().Text)
            GetFirstTextBoxes()(101).Text = Math.Sin(GetInputBox24().Text)
            GetFirstTextBoxes()(111).Text = Math.Cos(GetInputBox24().Text)
            GetFirstTextBoxes()(112).Text = 0
            GetFirstTextBoxes()(102).Text = 0
            GetFirstTextBoxes()(120).Text = 0
            GetFirstTextBoxes()(121).Text = 0
            GetFirstTextBoxes()(122).Text = 1
        ElseIf i >= 4 AndAlso i <= 10 Then
            MsgBox(ResourceStrings.GetString(634723247), MsgBoxStyle.Exclamation, ResourceStrings.GetString(634722656))
            Exit Sub
        End If
fin:
        ErrorHandler.HandleError(99)
    End Sub

    Private Sub OnApplyModeClick(ByVal c As System.Object, ByVal e As System.EventArgs) Handles _t1Button.Click
        On Error GoTo fin
        ' Refuses when the level number exceeds the matrix size.
        If Val(GetLevelBox().Text) > Val(GetInputBox61().Text) Then
            MsgBox(ResourceStrings.GetString(634722526), MsgBoxStyle.Information)
            Exit Sub
        End If
        Dim i As String = GetInputBox61().Text
        If i = "2" Then
            ' The 2×2 case swaps offsets 1 and 10, which is a transpose of the first grid.
            GetSixthLabels()(0).Text = GetFirstTextBoxes()(0).Text
            GetSixthLabels()(1).Text = GetFirstTextBoxes()(10).Text
            GetSixthLabels()(10).Text = GetFirstTextBoxes()(1).Text
            GetSixthLabels()(11).Text = GetFirstTextBoxes()(11).Text
        ElseIf i = "3" Then
            ' For size n, _colsC is 10n−1 and _colStep is 10−n. CopyRowsFromTable1 uses them to
            ' jump back to the top of the next column and to the start of the next result row.
            _colsC = 29
            _colStep = 7
            CopyRowsFromTable1()
        ElseIf i = "4" Then
            _colsC = 39
            _colStep = 6
            CopyRowsFromTable1()
        ElseIf i = "5" Then
            _colsC = 49
            _colStep = 5
            CopyRowsFromTable1()
        ElseIf i = "6" Then
            _colsC = 59
            _colStep = 4
            CopyRowsFromTable1()
        ElseIf i = "7" Then
            _colsC = 69
            _colStep = 3
            CopyRowsFromTable1()
        ElseIf i = "8" Then
            _colsC = 79
            _colStep = 2
            CopyRowsFromTable1()
        ElseIf i = "9" Then
            _colsC = 89
            _colStep = 1
            CopyRowsFromTable1()
        ElseIf i = "10" Then
            _colsC = 99
            _colStep = 0
            CopyRowsFromTable1()
        End If
        ' After the copy, this refreshes through LoadLevelRows as though the level button had been
        ' clicked.
        LoadLevelRows(GetLevelButton(), New System.EventArgs)
fin:
        ErrorHandler.HandleError(99)
    End Sub

    ''' <summary>
    ''' Shows the top-left n×n cells of both grids plus the first n boxes of the second text-box
    ''' set. It relies on _blockOffset, set elsewhere, to move from the end of one row to the start
    ''' of the next.
    ''' </summary>
    Public Sub FillVisibleCells()
        On Error GoTo fin
        Dim row, i As Integer
        _colsB = 0
        _blockOffset2 = 100
        For row = 1 To GetInputBox61().Text
            For i = 1 To GetInputBox61().Text
                GetFirstTextBoxes()(_colsB).Visible = True
                GetFirstTextBoxes()(_blockOffset2).Visible = True
                _blockOffset2 = _blockOffset2 + 1
                _colsB = _colsB + 1
            Next
            ' With size 3 and _blockOffset of 7, the cells shown are 0–2, 10–12 and 20–22, plus
            ' the same cells offset by 100.
            _colsB = _colsB + _blockOffset
            _blockOffset2 = _blockOffset2 + _blockOffset
            GetSecondTextBoxes()(row - 1).Visible = True
        Next
fin:
        ErrorHandler.HandleError(99)
    End Sub

    Public Sub FillDifferenceNegated()
        On Error GoTo fin
        Dim row, i As Integer
        _blockOffset2 = 100
        _colsB = 0
        _filledCount = 0
        For row = 1 To GetInputBox61().Text
            For i = 1 To GetInputBox61().Text
                ' Each result cell gets the sum of the matching cells in the two grids. An empty
                ' or non-numeric cell makes CDbl fail and jumps to fin, leaving the earlier cells
                ' filled.
                GetSixthLabels()(_filledCount).Text = CDbl(GetFirstTextBoxes()(_colsB).Text) + CDbl(GetFirstTextBoxes()(_blockOffset2).Text)
                _filledCount = _filledCount + 1
                _blockOffset2 = _blockOffset2 + 1
                _colsB = _colsB + 1
            Next
            _colsB = _colsB + _blockOffset
            _blockOffset2 = _blockOffset2 + _blockOffset
            _filledCount = _filledCount + _blockOffset
        Next
fin:
        ErrorHandler.HandleError(99)
    End Sub

    ''' <summary>
    ''' Writes first grid minus second grid into the result.
    ''' </summary>
    Public Sub FillDifference()
        On Error GoTo fin
        Dim row, i As Integer
        _blockOffset2 = 100
        _colsB = 0
        _filledCount = 0
        For row = 1 To GetInputBox61().Text
            For i = 1 To GetInputBox61().Text
                ' CDbl on an empty cell raises an error, which ends the loop partway with only the
                ' earlier result cells written.
                GetSixthLabels()(_filledCount).Text = _
                CDbl(GetFirstTextBoxes()(_colsB).Text) - CDbl(GetFirstTextBoxes()(_blockOffset2).Text)
                _filledCount = _filledCount + 1
                _blockOffset2 = _blockOffset2 + 1
                _colsB = _colsB + 1
            Next
            _colsB = _colsB + _blockOffset
            _blockOffset2 = _blockOffset2 + _blockOffset
            _filledCount = _filledCount + _blockOffset
        Next
fin:
        ErrorHandler.HandleError(99)
    End Sub

    ''' <summary>
    ''' Reads the first grid down each column (step 10) and writes across each result row, which
    ''' gives the transpose.
    ''' </summary>
    Public Sub CopyRowsFromTable1()
        On Error GoTo fin
        Dim row, i As Integer
        _colsB = 0
        _filledCount = 0
        For row = 1 To GetInputBox61().Text
            For i = 1 To GetInputBox61().Text
                GetSixthLabels()(_filledCount).Text = GetFirstTextBoxes()(_colsB).Text
                _filledCount = _filledCount + 1
                _colsB = _colsB + 10
            Next
            ' Tracing size 3: the reads are 0, 10, 20, after which _colsB is 30, and subtracting
            ' 29 gives 1. The writes are 0, 1, 2, and adding 7 moves to 10.
            _colsB = _colsB - _colsC
            _filledCount = _filledCount + _colStep
        Next
fin:
        ErrorHandler.HandleError(99)
    End Sub

    ''' <summary>
    ''' Mirrors OnApplyModeClick but transposes the second grid, reading from offsets 100 and up.
    ''' </summary>
    Private Sub OnCopyModeClick(ByVal c As System.Object, ByVal e As System.EventArgs) Handles _t2Button.Click
        On Error GoTo fin
        If Val(GetLevelBox().Text) > Val(GetInputBox61().Text) Then
            MsgBox(ResourceStrings.GetString(634722526), MsgBoxStyle.Information)
            Exit Sub
        End If
        Dim i As String = GetInputBox61().Text
        If i = "2" Then
            GetSixthLabels()(0).Text = GetFirstTextBoxes()(100).Text
            GetSixthLabels()(1).Text = GetFirstTextBoxes()(110).Text
            GetSixthLabels()(10).Text = GetFirstTextBoxes()(101).Text
            GetSixthLabels()(11).Text = GetFirstTextBoxes()(111).Text
        ElseIf i = "3" Then
            _colsC = 29
            _colStep = 7
            CopyRowsFromTable2()
        ElseIf i = "4" Then
            _colsC = 39
            _colStep = 6
            CopyRowsFromTable2()
        ElseIf i = "5" Then
            _colsC = 49
            _colStep = 5
            CopyRowsFromTable2()
        ElseIf i = "6" Then
            _colsC = 59
            _colStep = 4
            CopyRowsFromTable2()
        ElseIf i = "7" Then
            _colsC = 69
            _colStep = 3
            CopyRowsFromTable2()
        ElseIf i = "8" Then
            _colsC = 79
            _colStep = 2
            CopyRowsFromTable2()
        ElseIf i = "9" Then
            _colsC = 89
            _colStep = 1
            CopyRowsFromTable2()
        ElseIf i = "10" Then
            _colsC = 99
            _colStep = 0
            CopyRowsFromTable2()
        End If
        LoadLevelRows(GetLevelButton(), New System.EventArgs)
fin:
        ErrorHandler.HandleError(99)
    End Sub

    ''' <summary>
    ''' Uses the same column walk as CopyRowsFromTable1 but starts at offset 100. Since 100 is a
    ''' multiple of 10, subtracting _colsC lands on the next column of the second grid.
    ''' </summary>
    Public Sub CopyRowsFromTable2()
        On Error GoTo fin
        Dim row, i As Integer
        _blockOffset2 = 100
        _filledCount = 0
        For row = 1 To GetInputBox61().Text
            For i = 1 To GetInputBox61().Text
                GetSixthLabels()(_filledCount).Text = GetFirstTextBoxes()(_blockOffset2).Text
                _filledCount = _filledCount + 1
                _blockOffset2 = _blockOffset2 + 10
            Next
            _blockOffset2 = _blockOffset2 - _colsC
            _filledCount = _filledCount + _colStep
        Next
fin:
        ErrorHandler.HandleError(99)
    End Sub

    Private Sub OnPlaceholderClick(ByVal c As System.Object, ByVal e As System.EventArgs)
    End Sub
End Class
