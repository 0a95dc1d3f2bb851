' Switches the form among four overlapping panels and manages the matrix grid controls behind
' them. On load, AlignPanels stacks SectionBox01, SectionGroup2 and SectionGroup1 exactly over
' GroupBox1's bounds, so each Show handler only toggles visibility to pick which panel occupies
' that spot and sets the caption in LabelGroup07(1). BuildGrid, ResetBoard and LoadLevelRows fill,
' clear and page the indexed control arrays; ValidateAndStart checks the combo against the size
' box before calling FillDifferenceNegated and then LoadLevelRows. Several loops use the shared
' FormulaSolver.CurrentRowIndex as their counter, so its value after any of these handlers is the
' loop's end value plus one.
Partial Friend NotInheritable Class MainForm3
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Of the four panel handlers, only this one shows LabelGroup07(0) and enables the size box,
    ''' caption, action buttons and SectionBox02; the other three disable all of them, so input is
    ''' only possible from this screen.
    ''' </summary>
    Private Sub ShowGameScreen(ByVal c As Object, ByVal e As System.EventArgs) Handles _cmdOperMatButton.Click
        GetLabelGroup07()(0).Visible = True
        GetLabelGroup07()(1).Visible = True
        GetLabelGroup07()(1).Text = ResourceStrings.GetString(634723925)
        GetSectionGroup1().Visible = False
        GetGroupBox1().Visible = False
        GetSectionGroup2().Visible = False
        GetSectionBox02().Enabled = True
        GetCaptionLabel03().Enabled = True
        GetInputBox61().Enabled = True
        GetActionButton01().Enabled = True
        GetActionButton02().Enabled = True
        GetSectionBox01().Visible = True
    End Sub

    Private Sub ShowMenu(ByVal c As Object, ByVal e As System.EventArgs) Handles _cmdMat1Button.Click
        GetLabelGroup07()(0).Visible = False
        GetLabelGroup07()(1).Text = ResourceStrings.GetString(634722601)
        GetSectionGroup1().Visible = False
        GetGroupBox1().Visible = False
        GetSectionGroup2().Visible = True
        GetSectionBox02().Enabled = False
        GetCaptionLabel03().Enabled = False
        GetInputBox61().Enabled = False
        GetActionButton01().Enabled = False
        GetActionButton02().Enabled = False
        GetSectionBox01().Visible = False
    End Sub

    Private Sub ShowOptions(ByVal c As Object, ByVal e As System.EventArgs) Handles _cmdMat2Button.Click
        GetLabelGroup07()(0).Visible = False
        GetLabelGroup07()(1).Text = ResourceStrings.GetString(634722805)
        GetSectionGroup1().Visible = False
        GetGroupBox1().Visible = True
        GetSectionGroup2().Visible = False
        GetSectionBox02().Enabled = False
        GetCaptionLabel03().Enabled = False
        GetInputBox61().Enabled = False
        GetActionButton01().Enabled = False
        GetActionButton02().Enabled = False
        GetSectionBox01().Visible = False
    End Sub

    ''' <summary>
    ''' Besides showing SectionGroup1, this handler runs ClearGrids directly with the clear button
    ''' as sender, so the result labels are emptied exactly as if that button had been clicked.
    ''' </summary>
    Private Sub ShowIntroAndReset(ByVal c As Object, ByVal e As System.EventArgs) Handles _cmdSolMatButton.Click
        GetLabelGroup07()(0).Visible = False
        GetLabelGroup07()(1).Text = ResourceStrings.GetString(634722692)
        GetSectionGroup1().Visible = True
        GetGroupBox1().Visible = False
        GetSectionGroup2().Visible = False
        GetSectionBox02().Enabled = False
        GetCaptionLabel03().Enabled = False
        GetInputBox61().Enabled = False
        GetActionButton01().Enabled = False
        GetActionButton02().Enabled = False
        GetSectionBox01().Visible = False
        ClearGrids(GetClearButton(), New System.EventArgs())
    End Sub

    ''' <summary>
    ''' Empties six three-element label groups and then four more three-element label arrays
    ''' (indexes 0 to 2). The counter is the shared FormulaSolver.CurrentRowIndex, which is left at
    ''' 3 afterwards, and any out-of-range index jumps straight to L0.
    ''' </summary>
    Private Sub ClearGrids(ByVal c As Object, ByVal e As System.EventArgs) Handles _cm1Button.Click
        On Error GoTo L0
        For FormulaSolver.CurrentRowIndex = 0 To 2
            GetLabelGroup01()(FormulaSolver.CurrentRowIndex).Text = String.Empty
            GetLabelGroup02()(FormulaSolver.CurrentRowIndex).Text = String.Empty
            GetLabelGroup03()(FormulaSolver.CurrentRowIndex).Text = String.Empty
            GetLabelGroup04()(FormulaSolver.CurrentRowIndex).Text = String.Empty
            GetLabelGroup05()(FormulaSolver.CurrentRowIndex).Text = String.Empty
            GetLabelGroup06()(FormulaSolver.CurrentRowIndex).Text = String.Empty
        Next
        For FormulaSolver.CurrentRowIndex = 0 To 2
            GetFirstLabels()(FormulaSolver.CurrentRowIndex).Text = String.Empty
            GetSecondLabels()(FormulaSolver.CurrentRowIndex).Text = String.Empty
            GetThirdLabels()(FormulaSolver.CurrentRowIndex).Text = String.Empty
            GetFourthLabels()(FormulaSolver.CurrentRowIndex).Text = String.Empty
        Next
L0:
        ErrorHandler.HandleError(99)
    End Sub

    ''' <summary>
    ''' Cancels printable ASCII keys except digits, '-', '.', '?', 'E' and 'e'. Codes below 32, such
    ''' as backspace (8), and codes above 126 fall outside every range and pass through. For example
    ''' '5' (53) is kept, while '/' (47) and 'F' (70) are swallowed by setting Handled.
    ''' </summary>
    Private Sub FilterKeyPress2(ByVal c As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        Dim keyAscii As Short = CShort(Asc(e.KeyChar))
        Select Case keyAscii
            Case 47, 32 To 44, 58 To 62, 64 To 68, 70 To 100, 102 To 126
                keyAscii = 0
        End Select
        If keyAscii = 0 Then
            e.Handled = True
        End If
    End Sub

    Private Sub DoNothing(ByVal c As Object, ByVal e As System.EventArgs) Handles Me.Activated
    End Sub

    ''' <summary>
    ''' The overlaid panels copy GroupBox1's Top, Left, Height and Width, so moving or resizing
    ''' GroupBox1 in the designer moves all of them. Only SectionBox01 and SectionBox02 start
    ''' visible.
    ''' </summary>
    Private Sub AlignPanels(ByVal c As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        GetSectionGroup1().Visible = False
        GetGroupBox1().Visible = False
        GetSectionGroup2().Visible = False
        GetSectionBox02().Visible = True
        GetSectionBox01().Visible = True
        GetSectionBox01().Top = GetGroupBox1().Top
        GetSectionBox01().Left = GetGroupBox1().Left
        GetSectionBox01().Height = GetGroupBox1().Height
        GetSectionBox01().Width = GetGroupBox1().Width
        GetSectionGroup2().Top = GetGroupBox1().Top
        GetSectionGroup2().Left = GetGroupBox1().Left
        GetSectionGroup2().Height = GetGroupBox1().Height
        GetSectionGroup2().Width = GetGroupBox1().Width
        GetSectionGroup1().Top = GetGroupBox1().Top
        GetSectionGroup1().Left = GetGroupBox1().Left
        GetSectionGroup1().Height = GetGroupBox1().Height
        GetSectionGroup1().Width = GetGroupBox1().Width
    End Sub

    ''' <summary>
    ''' Builds an n-by-n block of "0" entries in the first text box array, where n is the integer in
    ''' InputBox61. A non-numeric or empty size makes CInt fail and jumps to L0, and n of zero or
    ''' less skips the loops.
    ''' </summary>
    Private Sub BuildGrid(ByVal c As Object, ByVal e As System.EventArgs) Handles _importMatrixButton.Click
        On Error GoTo L0
        Me._rowIndex = 100
        Me._blockOffset2 = 100
        Me._filledCount = 0
        ' Each row writes n zeros from _blockOffset2 onward, then puts InputBox23's text in the
        ' box at _rowIndex. With n = 2, row 1 fills boxes 100 and 101, then box 100 is overwritten
        ' with that text. _rowIndex then steps by 11, while _blockOffset2 and _filledCount step by
        ' _blockOffset, which is not set here.
        For row As Integer = 1 To CInt(GetInputBox61().Text)
            For col As Integer = 1 To CInt(GetInputBox61().Text)
                GetFirstTextBoxes()(Me._blockOffset2).Text = CStr(0)
                Me._filledCount = Me._filledCount + 1
                Me._blockOffset2 = Me._blockOffset2 + 1
            Next col
            GetFirstTextBoxes()(Me._rowIndex).Text = GetInputBox23().Text
            Me._rowIndex = Me._rowIndex + 11
            Me._blockOffset2 = Me._blockOffset2 + Me._blockOffset
            Me._filledCount = Me._filledCount + Me._blockOffset
        Next row
L0:
        ErrorHandler.HandleError(99)
    End Sub

    ''' <summary>
    ''' Copies one ten-label block of the sixth label array into the ten fifth labels. The combo
    ''' selection k from 1 to 10 picks source indexes (k-1)*10 through (k-1)*10+9. For example, 3
    ''' copies labels 20 to 29 into 0 to 9. Any other text matches no case and copies nothing.
    ''' </summary>
    Private Sub LoadLevelRows(ByVal c As Object, ByVal e As System.EventArgs) Handles _applyButton.Click
        On Error GoTo L0
        Dim str1 As String = GetSectionCombo().Text
        Select Case str1
            Case 1
                For FormulaSolver.CurrentRowIndex = 0 To 9
                    GetFifthLabels()(FormulaSolver.CurrentRowIndex).Text = GetSixthLabels()(FormulaSolver.CurrentRowIndex).Text
                Next
            Case 2
                For FormulaSolver.CurrentRowIndex = 0 To 9
                    GetFifthLabels()(FormulaSolver.CurrentRowIndex).Text = GetSixthLabels()(FormulaSolver.CurrentRowIndex + 10).Text
                Next
            Case 3
                For FormulaSolver.CurrentRowIndex = 0 To 9
                    GetFifthLabels()(FormulaSolver.CurrentRowIndex).Text = GetSixthLabels()(FormulaSolver.CurrentRowIndex + 20).Text
                Next
            Case 4
                For FormulaSolver.CurrentRowIndex = 0 To 9
                    GetFifthLabels()(FormulaSolver.CurrentRowIndex).Text = GetSixthLabels()(FormulaSolver.CurrentRowIndex + 30).Text
                Next
            Case 5
                For FormulaSolver.CurrentRowIndex = 0 To 9
                    GetFifthLabels()(FormulaSolver.CurrentRowIndex).Text = GetSixthLabels()(FormulaSolver.CurrentRowIndex + 40).Text
                Next
            Case 6
                For FormulaSolver.CurrentRowIndex = 0 To 9
                    GetFifthLabels()(FormulaSolver.CurrentRowIndex).Text = GetSixthLabels()(FormulaSolver.CurrentRowIndex + 50).Text
                Next
            Case 7
                For FormulaSolver.CurrentRowIndex = 0 To 9
                    GetFifthLabels()(FormulaSolver.CurrentRowIndex).Text = GetSixthLabels()(FormulaSolver.CurrentRowIndex + 60).Text
                Next
            Case 8
                For FormulaSolver.CurrentRowIndex = 0 To 9
                    GetFifthLabels()(FormulaSolver.CurrentRowIndex).Text = GetSixthLabels()(FormulaSolver.CurrentRowIndex + 70).Text
                Next
            Case 9
                For FormulaSolver.CurrentRowIndex = 0 To 9
                    GetFifthLabels()(FormulaSolver.CurrentRowIndex).Text = GetSixthLabels()(FormulaSolver.CurrentRowIndex + 80).Text
                Next
            Case 10
                For FormulaSolver.CurrentRowIndex = 0 To 9
                    GetFifthLabels()(FormulaSolver.CurrentRowIndex).Text = GetSixthLabels()(FormulaSolver.CurrentRowIndex + 90).Text
                Next
        End Select
L0:
        ErrorHandler.HandleError(99)
    End Sub

    ''' <summary>
    ''' Clears and hides all 200 first text boxes and the ten second text boxes, and empties the ten
    ''' fifth labels and 100 sixth labels. These are the index ranges that BuildGrid and
    ''' LoadLevelRows write into. It also puts _colsB back to 0 and _blockOffset2 back to its
    ''' starting value of 100.
    ''' </summary>
    Private Sub ResetBoard(ByVal c As Object, ByVal e As System.EventArgs) Handles _matResetButton.Click
        On Error GoTo L0
        Me._colsB = 0
        Me._blockOffset2 = 100
        Dim i As Integer
        For i = 0 To 199
            GetFirstTextBoxes()(i).Text = String.Empty
            GetFirstTextBoxes()(i).Visible = False
        Next i
        For i = 0 To 9
            GetFifthLabels()(i).Text = String.Empty
            GetSecondTextBoxes()(i).Text = String.Empty
            GetSecondTextBoxes()(i).Visible = False
        Next i
        For i = 0 To 99
            GetSixthLabels()(i).Text = String.Empty
        Next i
L0:
        ErrorHandler.HandleError(99)
    End Sub

    Private Sub ValidateAndStart(ByVal c As Object, ByVal e As System.EventArgs) Handles _addMatrixButton.Click
        On Error GoTo L0
        ' Val reads a leading number and yields 0 for non-numeric text, so an empty combo never
        ' triggers the message. A combo of "5" with a size of "3" shows the message and stops
        ' before anything is filled or loaded.
        If (Val(GetSectionCombo().Text) > Val(GetInputBox61().Text)) Then
            MsgBox(ResourceStrings.GetString(634722526), MsgBoxStyle.Information)
            Exit Sub
        End If
        ' FillDifferenceNegated runs before the page copy. LoadLevelRows is then called directly
        ' with the load button as sender, so the selected block is shown without a separate click.
        FillDifferenceNegated()
        LoadLevelRows(GetLoadButton(), New System.EventArgs())
L0:
        ErrorHandler.HandleError(99)
    End Sub
End Class
