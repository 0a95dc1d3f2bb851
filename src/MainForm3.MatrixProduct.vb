' Computes square-matrix results on a form whose text boxes and labels are laid out in rows of
' ten, so the cell at row r and column c of a block sits at index r*10 + c. Matrix sizes from 2 to
' 10 are read from GetInputBox61 on every click rather than kept between clicks. The first operand
' occupies text-box indices 0–99, the second starts at 100, and each product lands in
' GetSixthLabels at the same row-of-ten position. The fields _colsB, _blockOffset2 and
' _filledCount are cursors shared with the rest of the class and are overwritten on every
' multiply. Key filters limit typed input to numeric characters.
Imports System.Math

Partial Friend Class MainForm3
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Fills result label 10*i + j with the sum over k of first(10*k + j) times second(100 + 10*i +
    ''' k), for i, j and k from 0 to n-1. Text is converted to numbers implicitly, so a non-numeric
    ''' cell raises an error instead of giving a number.
    ''' </summary>
    Private Sub CalculateValues(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _multiplyMatrixButton.Click
        On Error GoTo ManejoErrores
        ' Val turns non-numeric text into 0, so an empty row box always passes this check. A row
        ' value larger than the size shows the message and leaves every label unchanged.
        If Val(GetRowInputBox().Text) > Val(GetInputBox61().Text) Then
            MsgBox(ResourceStrings.caq(634722526), MsgBoxStyle.Information)
            Exit Sub
        End If
        ' _colsB walks the result column in the first block, _blockOffset2 walks the result row in
        ' the second block starting at 100, and _filledCount is the label index being written.
        _colsB = 0
        _blockOffset2 = 100
        _filledCount = 0
        Dim N1 As Integer
        Dim i1, j1 As Integer
        ' The text is compared numerically against each Case. A size with no matching Case writes
        ' no labels, but LoadLevelRows still runs.
        Select Case GetInputBox61().Text
            Case 2
                ' The 2×2 case uses a single loop of four steps instead of nested loops and jumps
                ' to the second row partway through.
                For N1 = 1 To 4
                    GetSixthLabels()(_filledCount).Text = GetFirstTextBoxes()(_colsB).Text * GetFirstTextBoxes()(_blockOffset2).Text + GetFirstTextBoxes()(_colsB + 10).Text * GetFirstTextBoxes()(_blockOffset2 + 1).Text
                    ' After label 1 the cursors are set to one below their next values, so the
                    ' increments below bring them to label 10, column 0 and second-block row 110.
                    ' The four writes therefore go to labels 0, 1, 10 and 11.
                    If _filledCount = 1 Then
                        _filledCount = 9
                        _colsB = -1
                        _blockOffset2 = 110
                    End If
                    _colsB = CShort(_colsB + 1)
                    _filledCount = CShort(_filledCount + 1)
                Next N1
            Case 3
                _colsB = 0
                _filledCount = 0
                For i1 = 1 To 3
                    For j1 = 1 To 3
                        ' Worked example for n = 3, i = 1, j = 2: label 12 = first(2)*second(110)
                        ' + first(12)*second(111) + first(22)*second(112). Cases 4 to 10 use the
                        ' same pattern with more terms.
                        GetSixthLabels()(_filledCount).Text = GetFirstTextBoxes()(_colsB).Text * GetFirstTextBoxes()(_blockOffset2).Text + GetFirstTextBoxes()(_colsB + 10).Text * GetFirstTextBoxes()(_blockOffset2 + 1).Text + GetFirstTextBoxes()(_colsB + 20).Text * GetFirstTextBoxes()(_blockOffset2 + 2).Text
                        _filledCount = CShort(_filledCount + 1)
                        _colsB = CShort(_colsB + 1)
                    Next j1
                    _colsB = 0
                    _blockOffset2 = CShort(_blockOffset2 + 10)
                    ' Three labels were written this row, so adding 7 moves _filledCount from 3 to
                    ' 10, the start of the next row of ten. Every case adds 10 - n here.
                    _filledCount = CShort(_filledCount + 7)
                Next i1
            Case 4
                _colsB = 0
                _filledCount = 0
                For i1 = 1 To 4
                    For j1 = 1 To 4
                        GetSixthLabels()(_filledCount).Text = GetFirstTextBoxes()(_colsB).Text * GetFirstTextBoxes()(_blockOffset2).Text + GetFirstTextBoxes()(_colsB + 10).Text * GetFirstTextBoxes()(_blockOffset2 + 1).Text + GetFirstTextBoxes()(_colsB + 20).Text * GetFirstTextBoxes()(_blockOffset2 + 2).Text + GetFirstTextBoxes()(_colsB + 30).Text * GetFirstTextBoxes()(_blockOffset2 + 3).Text
                        _filledCount = CShort(_filledCount + 1)
                        _colsB = CShort(_colsB + 1)
                    Next j1
                    _colsB = 0
                    _blockOffset2 = CShort(_blockOffset2 + 10)
                    _filledCount = CShort(_filledCount + 6)
                Next i1
            Case 5
                _colsB = 0
                _filledCount = 0
                For i1 = 1 To 5
                    For j1 = 1 To 5
                        GetSixthLabels()(_filledCount).Text = GetFirstTextBoxes()(_colsB).Text * GetFirstTextBoxes()(_blockOffset2).Text + GetFirstTextBoxes()(_colsB + 10).Text * GetFirstTextBoxes()(_blockOffset2 + 1).Text + GetFirstTextBoxes()(_colsB + 20).Text * GetFirstTextBoxes()(_blockOffset2 + 2).Text + GetFirstTextBoxes()(_colsB + 30).Text * GetFirstTextBoxes()(_blockOffset2 + 3).Text + GetFirstTextBoxes()(_colsB + 40).Text * GetFirstTextBoxes()(_blockOffset2 + 4).Text
                        _filledCount = CShort(_filledCount + 1)
                        _colsB = CShort(_colsB + 1)
                    Next j1
                    _colsB = 0
                    _blockOffset2 = CShort(_blockOffset2 + 10)
                    _filledCount = CShort(_filledCount + 5)
                Next i1
            Case 6
                _colsB = 0
                _filledCount = 0
                For i1 = 1 To 6
                    For j1 = 1 To 6
                        GetSixthLabels()(_filledCount).Text = GetFirstTextBoxes()(_colsB).Text * GetFirstTextBoxes()(_blockOffset2).Text + GetFirstTextBoxes()(_colsB + 10).Text * GetFirstTextBoxes()(_blockOffset2 + 1).Text + GetFirstTextBoxes()(_colsB + 20).Text * GetFirstTextBoxes()(_blockOffset2 + 2).Text + GetFirstTextBoxes()(_colsB + 30).Text * GetFirstTextBoxes()(_blockOffset2 + 3).Text + GetFirstTextBoxes()(_colsB + 40).Text * GetFirstTextBoxes()(_blockOffset2 + 4).Text + GetFirstTextBoxes()(_colsB + 50).Text * GetFirstTextBoxes()(_blockOffset2 + 5).Text
                        _filledCount = CShort(_filledCount + 1)
                        _colsB = CShort(_colsB + 1)
                    Next j1
                    _colsB = 0
                    _blockOffset2 = CShort(_blockOffset2 + 10)
                    _filledCount = CShort(_filledCount + 4)
                Next i1
            Case 7
                _colsB = 0
                _filledCount = 0
                For i1 = 1 To 7
                    For j1 = 1 To 7
                        GetSixthLabels()(_filledCount).Text = GetFirstTextBoxes()(_colsB).Text * GetFirstTextBoxes()(_blockOffset2).Text + GetFirstTextBoxes()(_colsB + 10).Text * GetFirstTextBoxes()(_blockOffset2 + 1).Text + GetFirstTextBoxes()(_colsB + 20).Text * GetFirstTextBoxes()(_blockOffset2 + 2).Text + GetFirstTextBoxes()(_colsB + 30).Text * GetFirstTextBoxes()(_blockOffset2 + 3).Text + GetFirstTextBoxes()(_colsB + 40).Text * GetFirstTextBoxes()(_blockOffset2 + 4).Text + GetFirstTextBoxes()(_colsB + 50).Text * GetFirstTextBoxes()(_blockOffset2 + 5).Text + GetFirstTextBoxes()(_colsB + 60).Text * GetFirstTextBoxes()(_blockOffset2 + 6).Text
                        _filledCount = CShort(_filledCount + 1)
                        _colsB = CShort(_colsB + 1)
                    Next j1
                    _colsB = 0
                    _blockOffset2 = CShort(_blockOffset2 + 10)
                    _filledCount = CShort(_filledCount + 3)
                Next i1
            Case 8
                _colsB = 0
                _filledCount = 0
                For i1 = 1 To 8
                    For j1 = 1 To 8
                        GetSixthLabels()(_filledCount).Text = GetFirstTextBoxes()(_colsB).Text * GetFirstTextBoxes()(_blockOffset2).Text + GetFirstTextBoxes()(_colsB + 10).Text * GetFirstTextBoxes()(_blockOffset2 + 1).Text + GetFirstTextBoxes()(_colsB + 20).Text * GetFirstTextBoxes()(_blockOffset2 + 2).Text + GetFirstTextBoxes()(_colsB + 30).Text * GetFirstTextBoxes()(_blockOffset2 + 3).Text + GetFirstTextBoxes()(_colsB + 40).Text * GetFirstTextBoxes()(_blockOffset2 + 4).Text + GetFirstTextBoxes()(_colsB + 50).Text * GetFirstTextBoxes()(_blockOffset2 + 5).Text + GetFirstTextBoxes()(_colsB + 60).Text * GetFirstTextBoxes()(_blockOffset2 + 6).Text + GetFirstTextBoxes()(_colsB + 70).Text * GetFirstTextBoxes()(_blockOffset2 + 7).Text
                        _filledCount = CShort(_filledCount + 1)
                        _colsB = CShort(_colsB + 1)
                    Next j1
                    _colsB = 0
                    _blockOffset2 = CShort(_blockOffset2 + 10)
                    _filledCount = CShort(_filledCount + 2)
                Next i1
            Case 9
                _colsB = 0
                _filledCount = 0
                For i1 = 1 To 9
                    For j1 = 1 To 9
                        GetSixthLabels()(_filledCount).Text = GetFirstTextBoxes()(_colsB).Text * GetFirstTextBoxes()(_blockOffset2).Text + GetFirstTextBoxes()(_colsB + 10).Text * GetFirstTextBoxes()(_blockOffset2 + 1).Text + GetFirstTextBoxes()(_colsB + 20).Text * GetFirstTextBoxes()(_blockOffset2 + 2).Text + GetFirstTextBoxes()(_colsB + 30).Text * GetFirstTextBoxes()(_blockOffset2 + 3).Text + GetFirstTextBoxes()(_colsB + 40).Text * GetFirstTextBoxes()(_blockOffset2 + 4).Text + GetFirstTextBoxes()(_colsB + 50).Text * GetFirstTextBoxes()(_blockOffset2 + 5).Text + GetFirstTextBoxes()(_colsB + 60).Text * GetFirstTextBoxes()(_blockOffset2 + 6).Text + GetFirstTextBoxes()(_colsB + 70).Text * GetFirstTextBoxes()(_blockOffset2 + 7).Text + GetFirstTextBoxes()(_colsB + 80).Text * GetFirstTextBoxes()(_blockOffset2 + 8).Text
                        _filledCount = CShort(_filledCount + 1)
                        _colsB = CShort(_colsB + 1)
                    Next j1
                    _colsB = 0
                    _blockOffset2 = CShort(_blockOffset2 + 10)
                    ' For n = 9 only one step is needed: 9 + 1 = 10.
                    _filledCount = CShort(_filledCount + 1)
                Next i1
            Case 10
                _colsB = 0
                _filledCount = 0
                For i1 = 1 To 10
                    For j1 = 1 To 10
                        GetSixthLabels()(_filledCount).Text = GetFirstTextBoxes()(_colsB).Text * GetFirstTextBoxes()(_blockOffset2).Text + GetFirstTextBoxes()(_colsB + 10).Text * GetFirstTextBoxes()(_blockOffset2 + 1).Text + GetFirstTextBoxes()(_colsB + 20).Text * GetFirstTextBoxes()(_blockOffset2 + 2).Text + GetFirstTextBoxes()(_colsB + 30).Text * GetFirstTextBoxes()(_blockOffset2 + 3).Text + GetFirstTextBoxes()(_colsB + 40).Text * GetFirstTextBoxes()(_blockOffset2 + 4).Text + GetFirstTextBoxes()(_colsB + 50).Text * GetFirstTextBoxes()(_blockOffset2 + 5).Text + GetFirstTextBoxes()(_colsB + 60).Text * GetFirstTextBoxes()(_blockOffset2 + 6).Text + GetFirstTextBoxes()(_colsB + 70).Text * GetFirstTextBoxes()(_blockOffset2 + 7).Text + GetFirstTextBoxes()(_colsB + 80).Text * GetFirstTextBoxes()(_blockOffset2 + 8).Text + GetFirstTextBoxes()(_colsB + 90).Text * GetFirstTextBoxes()(_blockOffset2 + 9).Text
                        _filledCount = CShort(_filledCount + 1)
                        _colsB = CShort(_colsB + 1)
                    Next j1
                    _colsB = 0
                    ' With n = 10 a full row already ends on a multiple of ten, so _filledCount is
                    ' not advanced further.
                    _blockOffset2 = CShort(_blockOffset2 + 10)
                Next i1
        End Select
        ' Runs LoadLevelRows with the multiply button as sender once the labels have been filled.
        LoadLevelRows(GetMultiplyButton(), New System.EventArgs())
' Any runtime error above, such as non-numeric cell text, jumps here and is passed to
' ErrorHandler.HandleError with code 99.
ManejoErrores:
        ErrorHandler.HandleError(99)
    End Sub

    ''' <summary>
    ''' Checks the size and stores 10 - n in _blockOffset before calling FillVisibleCells, which
    ''' reads that value.
    ''' </summary>
    Private Sub OnSizeChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _matsetButton.Click
        On Error GoTo ManejoErrores
        ' Val turns empty or non-numeric text into 0, which fails the lower bound and shows the
        ' message.
        If Val(GetInputBox61().Text) < 2 Or Val(GetInputBox61().Text) > 10 Then
            MsgBox(ResourceStrings.caq(634723184), MsgBoxStyle.Exclamation, ResourceStrings.caq(634722656))
            Exit Sub
        End If
        Select Case GetInputBox61().Text
            Case 2
                ' Each case keeps _blockOffset = 10 - n. For example, size 4 gives 6 and size 10
                ' gives 0.
                _blockOffset = 8
                FillVisibleCells()
            Case 3
                _blockOffset = 7
                FillVisibleCells()
            Case 4
                _blockOffset = 6
                FillVisibleCells()
            Case 5
                _blockOffset = 5
                FillVisibleCells()
            Case 6
                _blockOffset = 4
                FillVisibleCells()
            Case 7
                _blockOffset = 3
                FillVisibleCells()
            Case 8
                _blockOffset = 2
                FillVisibleCells()
            Case 9
                _blockOffset = 1
                FillVisibleCells()
            Case 10
                _blockOffset = 0
                FillVisibleCells()
        End Select
ManejoErrores:
        ErrorHandler.HandleError(99)
    End Sub

    ''' <summary>
    ''' Suppresses a keystroke by setting its code to 0 when it is a printable ASCII character
    ''' outside the numeric set.
    ''' </summary>
    Private Sub FilterKeyPress3(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs)
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        ' The only printable ASCII characters let through are digits 0–9, '-', '.', 'E', 'e' and
        ' '?'. Codes below 32, such as Backspace, match no case and also pass.
        Select Case KeyAscii
            Case 47
                KeyAscii = 0
            Case 32 To 44
                KeyAscii = 0
            Case 58 To 62
                KeyAscii = 0
            Case 64 To 68
                KeyAscii = 0
            Case 70 To 100
                KeyAscii = 0
            Case 102 To 126
                KeyAscii = 0
            Case Else
        End Select
        ' Setting Handled to True stops the character from reaching the text box.
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Applies the same row-against-size check as the multiply handler, then fills the labels
    ''' through FillDifference and runs LoadLevelRows in the same order.
    ''' </summary>
    Private Sub SubtractMatricesClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _subtractMatrixButton.Click
        On Error GoTo ManejoErrores
        If Val(GetRowInputBox().Text) > Val(GetInputBox61().Text) Then
            MsgBox(ResourceStrings.caq(634722526), MsgBoxStyle.Information)
            Exit Sub
        End If
        FillDifference()
        LoadLevelRows(GetMultiplyButton(), New System.EventArgs())
ManejoErrores:
        ErrorHandler.HandleError(99)
    End Sub

    Private Sub ResetLayout()
    End Sub

    Private Sub ClearSelection()
    End Sub

    ''' <summary>
    ''' Closes whatever form GetInstance returns. It runs no checks and has no error handler.
    ''' </summary>
    Private Sub OnExitClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _modeButton.Click
        GetInstance().Close()
    End Sub

    Private Sub ReleaseResources()
    End Sub

    ''' <summary>
    ''' Uses the same accepted character set as FilterKeyPress3.
    ''' </summary>
    Private Sub FilterKeyInput(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs)
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Select Case KeyAscii
            Case 47
                KeyAscii = 0
            Case 32 To 44
                KeyAscii = 0
            Case 58 To 62
                KeyAscii = 0
            Case 64 To 68
                KeyAscii = 0
            Case 70 To 100
                KeyAscii = 0
            Case 102 To 126
                KeyAscii = 0
            Case Else
        End Select
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Writes a plane rotation into the second block (indices from 100), using the angle in
    ''' GetInputBox24.
    ''' </summary>
    Private Sub ApplyRotationMatrix(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _rantButton.Click
        On Error GoTo ManejoErrores
        ' CDbl raises an error on empty or non-numeric text, which sends control to the handler
        ' label.
        Dim mulmij As Double = CDbl(GetInputBox61().Text)
        Select Case mulmij
            Case 2
                ' Math.Cos and Math.Sin take radians. Row 100 gets cos and -sin, row 110 gets sin
                ' and cos. An angle of 0 gives 1, 0 / 0, 1.
                GetFirstTextBoxes()(100).Text = Cos(CDbl(GetInputBox24().Text))
                GetFirstTextBoxes()(110).Text = Sin(CDbl(GetInputBox24().Text))
                GetFirstTextBoxes()(101).Text = -1 * Sin(CDbl(GetInputBox24().Text))
                GetFirstTextBoxes()(111).Text = Cos(CDbl(GetInputBox24().Text))
            Case 3
                GetFirstTextBoxes()(100).Text = Cos(CDbl(GetInputBox24().Text))
                GetFirstTextBoxes()(110).Text = Sin(CDbl(GetInputBox24().Text))
                GetFirstTextBoxes()(101).Text = -1 * Sin(CDbl(GetInputBox24().Text))
                GetFirstTextBoxes()(111).Text = Cos(CDbl(GetInputBox24().Text))
                ' For size 3 the third row and column are set to 0 with a 1 at index 122, so the
                ' third coordinate is left unchanged by the rotation.
                GetFirstTextBoxes()(112).Text = 0
                GetFirstTextBoxes()(102).Text = 0
                GetFirstTextBoxes()(120).Text = 0
                GetFirstTextBoxes()(121).Text = 0
                GetFirstTextBoxes()(122).Text = 1
            ' Sizes 4 to 10 are refused with a message. Any other value matches no case and writes
            ' nothing.
            Case 4 To 10
                MsgBox(ResourceStrings.caq(634723166), MsgBoxStyle.Exclamation, ResourceStrings.caq(634722656))
                Exit Sub
        End Select
ManejoErrores:
        ErrorHandler.HandleError(99)
    End Sub

End Class
