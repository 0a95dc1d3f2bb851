Imports System.Reflection
Imports WindowsApplication4

''' <summary>
''' The matrix and linear-system tool (MainForm3). Each job runs through the form's own buttons:
''' the size is typed and set, the cells typed (cell k of a grid is row k Mod 10, column k \ 10;
''' grid B starts at cell 100), the job's button clicked and the result cells read. Messages the
''' program raises are closed and counted.
''' </summary>
<Collection("MainForm")>
Public Class MatrixTests
    Implements IDisposable

    ''' <summary>
    ''' The one MainForm3 every test here drives; the constructor obtains it and Dispose releases
    ''' it, so each test gets its own.
    ''' </summary>
    Private ReadOnly tool As MainForm3

    Public Sub New()
        ' Clearing the stored instance first makes GetInstance hand back a new form instead of one
        ' an earlier test filled or disposed.
        MainForm3.SetInstance(Nothing)
        tool = MainForm3.GetInstance()
        ' The form is shown so that clicks act as on a displayed window and Visible on its panels
        ' and grids reports what the tests check.
        tool.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' xUnit makes a new class instance for each test and calls Dispose after it, so each
        ' test's form is released before the next one is built.
        tool.Dispose()
    End Sub

    ''' <summary>Clicks the button and returns how many messages came up.</summary>
    Private Shared Function Press(ByVal button As Button) As Integer
        ' Closing returns one entry per dialog that came up, each already closed, so 0 means the
        ' button raised no message and 1 means one.
        Return ModalDialogs.Closing(Sub() Click(button)).Count
    End Function

    ''' <summary>Sets the size and types the rows of A (and of B, when given) into the grids.</summary>
    Private Sub Enter(ByVal a As Double(,), Optional ByVal b As Double(,) = Nothing)
        ' Only the first dimension is read, so the array must be square: n gives both the size
        ' typed and the bounds of both loops.
        Dim n As Integer = a.GetLength(0)
        ' The size is typed and set before any cell is written, and the assert makes a rejected
        ' size fail here rather than in a later step.
        tool.GetInputBox61().Text = CStr(n)
        Assert.Equal(0, Press(tool._matsetButton))
        For r As Integer = 0 To n - 1
            For c As Integer = 0 To n - 1
                ' Grids are stored column by column, ten cells to a column: row 1, column 0 is
                ' cell 1, and row 0, column 1 is cell 10.
                tool.GetFirstTextBoxes()(10 * c + r).Text = CStr(a(r, c))
                ' Grid B uses the same layout shifted by 100, so B(1, 1) goes to cell 111.
                If b IsNot Nothing Then tool.GetFirstTextBoxes()(100 + 10 * c + r).Text = CStr(b(r, c))
            Next
        Next
    End Sub

    ''' <summary>The result grid's cell at row r, column c.</summary>
    Private Function Result(ByVal r As Integer, ByVal c As Integer) As String
        ' The result labels use the same column-by-column layout, so Result(1, 0) reads label 1
        ' and Result(0, 1) reads label 10.
        Return tool.GetSixthLabels()(10 * c + r).Text
    End Function

    ''' <summary>Sets the size 2 and types A = {{1, 2}, {3, 4}} and B = {{5, 6}, {7, 8}} into the grids.</summary>
    Private Sub EnterTwoGrids()
        Enter({{1, 2}, {3, 4}}, {{5, 6}, {7, 8}})
    End Sub

    ''' <summary>The 2 x 2 result grid's cells (0, 0), (0, 1), (1, 0) and (1, 1).</summary>
    Private Function Results() As String()
        ' The cells are returned row by row, so each expected array in the tests reads like the
        ' matrix written out row after row.
        Return {Result(0, 0), Result(0, 1), Result(1, 0), Result(1, 1)}
    End Function

    ''' <summary>The second grid's cells 100, 110, 101 and 111.</summary>
    Private Function SecondGrid() As String()
        ' Cells 100, 110, 101 and 111 are B(0,0), B(0,1), B(1,0) and B(1,1), row by row like
        ' Results.
        Return {tool.GetFirstTextBoxes()(100).Text, tool.GetFirstTextBoxes()(110).Text, tool.GetFirstTextBoxes()(101).Text, tool.GetFirstTextBoxes()(111).Text}
    End Function

    Private Function Field(ByVal name As String) As Object
        ' Reads a private field of the tool by reflection; if no field has that name, GetField
        ' returns Nothing and GetValue throws.
        Return GetType(MainForm3).GetField(name, BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(tool)
    End Function

    ''' <summary>Types the right-hand sides and zero guesses and picks the Jacobi method.</summary>
    Private Sub ForJacobi(ByVal rhs As Double(), ByVal iterations As Integer)
        ' Right-hand side i goes into the second text boxes at index i, one per equation.
        For i As Integer = 0 To rhs.Length - 1
            tool.GetSecondTextBoxes()(i).Text = CStr(rhs(i))
        Next
        ' All ten starting guesses are set to zero, including those above the current size, so
        ' every sweep starts from the zero vector.
        For Each guess As TextBox In {tool.GetInitialX1Box(), tool.GetInitialX2Box(), tool.GetInitialX3Box(), tool.GetInitialX4Box(), tool.GetInitialX5Box(),
                                      tool.GetInitialX6Box(), tool.GetInitialX7Box(), tool.GetInitialX8Box(), tool.GetInitialX9Box(), tool.GetInitialX10Box()}
            guess.Text = "0"
        Next
        tool.GetIterationsBox().Text = CStr(iterations)
        tool.GetJacobiOption().Checked = True
    End Sub

    <Fact>
    Public Sub AddsTheTwoGrids()
        EnterTwoGrids()
        Assert.Equal(0, Press(tool._addMatrixButton))
        ' Cell by cell: 1+5=6, 2+6=8, 3+7=10, 4+8=12.
        Assert.Equal({"6", "8", "10", "12"}, Results())
    End Sub

    <Fact>
    Public Sub SubtractsTheSecondGridFromTheFirst()
        EnterTwoGrids()
        Assert.Equal(0, Press(tool._subtractMatrixButton))
        ' Each cell of A is 4 less than the same cell of B, so every result is -4.
        Assert.Equal({"-4", "-4", "-4", "-4"}, Results())
    End Sub

    <Fact>
    Public Sub MultipliesTheFirstGridByTheSecond()
        EnterTwoGrids()
        Assert.Equal(0, Press(tool._multiplyMatrixButton))
        ' Row 1 of A times columns of B: 1*5+2*7=19 and 1*6+2*8=22; row 2: 3*5+4*7=43 and
        ' 3*6+4*8=50.
        Assert.Equal({"19", "22", "43", "50"}, Results())
    End Sub

    <Fact>
    Public Sub ALetterInACellIsReportedInAMessage()
        EnterTwoGrids()
        ' Cell 0 is A(0, 0); a non-number there must produce exactly one message and no other.
        tool.GetFirstTextBoxes()(0).Text = "x"
        Assert.Equal(1, Press(tool._subtractMatrixButton))
    End Sub

    <Fact>
    Public Sub SolvesATwoByTwoSystemExactly()
        ' 0.5 x1 + 0.5 x2 = 1.5, 0.5 x1 - 0.5 x2 = -0.5: the determinant -0.5 is not rounded away.
        Enter({{0.5, 0.5}, {0.5, -0.5}})
        tool.GetSecondTextBoxes()(0).Text = "1.5"
        tool.GetSecondTextBoxes()(1).Text = "-0.5"
        ' By Cramer's rule the determinant is 0.5*(-0.5)-0.5*0.5=-0.5, the x1 numerator
        ' 1.5*(-0.5)-0.5*(-0.5)=-0.5, and the x2 numerator 0.5*(-0.5)-1.5*0.5=-1.
        Assert.Equal(0, Press(tool._executeButton))
        ' The field read as the determinant is _resultRows, and the next two fields hold the
        ' numerators, giving x1=-0.5/-0.5=1 and x2=-1/-0.5=2.
        Dim det As Double = CDbl(Field("_resultRows"))
        Assert.Equal(1.0, CDbl(Field("_colsD")) / det)
        Assert.Equal(2.0, CDbl(Field("_resultCols")) / det)
        ' The first label must show x1 = 1 in the format the program takes from its resource
        ' strings.
        Assert.Equal(Format(1.0, ResourceStrings.GetString(634722618)), tool.GetLabelGroup01()(0).Text)
    End Sub

    <Fact>
    Public Sub JacobiShowsTheLastThreeSweeps()
        Enter({{4, 1, 0}, {1, 4, 1}, {0, 1, 4}})
        ForJacobi({5, 6, 5}, 2)
        Assert.Equal(0, Press(tool._executeButton))
        ' The three labels hold x1 after successive sweeps from zero: 5/4=1.25, then
        ' (5-1.5)/4=0.875, then (5-0.875)/4=1.03125.
        Assert.Equal({"1.25", "0.875", "1.03125"}, tool.GetLabelGroup01().Select(Function(l) l.Text).ToArray())
    End Sub

    <Fact>
    Public Sub JacobiOfSizeTenUpdatesTheTenthUnknown()
        ' x1..x8 = 0, x9 = 1, x9 + x10 = 3: the tenth estimate is 3 - x9 of the sweep before.
        Dim a(9, 9) As Double
        For i As Integer = 0 To 9
            a(i, i) = 1
        Next
        ' Row ten becomes x9 + x10 = 3, so only the tenth unknown depends on another unknown.
        a(9, 8) = 1
        Enter(a)
        ForJacobi({0, 0, 0, 0, 0, 0, 0, 0, 1, 3}, 2)
        Assert.Equal(0, Press(tool._executeButton))
        ' The tenth estimate is 3-0=3 after the first sweep and then 3-1=2, while x9 stays at 1 in
        ' every sweep.
        Assert.Equal({"3", "2", "2"}, tool.GetFourthLabels().Select(Function(l) l.Text).ToArray())
        Assert.Equal({"1", "1", "1"}, tool.GetThirdLabels().Select(Function(l) l.Text).ToArray())
    End Sub

    <Fact>
    Public Sub ClearEmptiesTheSweeps()
        Enter({{4, 1, 0}, {1, 4, 1}, {0, 1, 4}})
        ForJacobi({5, 6, 5}, 2)
        Assert.Equal(0, Press(tool._executeButton))
        ' The clear button must empty the sweep labels without raising a message.
        Assert.Equal(0, Press(tool._cm1Button))
        Assert.Equal({"", "", ""}, tool.GetLabelGroup01().Select(Function(l) l.Text).ToArray())
    End Sub

    <Fact>
    Public Sub TransposesTheFirstGrid()
        Enter({{1, 2, 3}, {4, 5, 6}, {7, 8, 9}})
        Assert.Equal(0, Press(tool._t1Button))
        ' Transposing the 3 x 3 grid moves column 1 (1, 4, 7) into row 1, and row 2 starts with 2.
        Assert.Equal({"1", "4", "7", "2"}, {Result(0, 0), Result(0, 1), Result(0, 2), Result(1, 0)})
    End Sub

    <Fact>
    Public Sub TransposesTheSecondGrid()
        EnterTwoGrids()
        Assert.Equal(0, Press(tool._t2Button))
        ' B = {{5, 6}, {7, 8}} transposed is {{5, 7}, {6, 8}}; the result grid is read, not B's
        ' own cells.
        Assert.Equal({"5", "7", "6", "8"}, Results())
    End Sub

    <Fact>
    Public Sub ShowsTheChosenSectionOfTheResult()
        EnterTwoGrids()
        Assert.Equal(0, Press(tool._addMatrixButton))
        ' The sum is {{6, 8}, {10, 12}}, and section 2 shows its second column, 8 and 12.
        tool.GetSectionCombo().Text = "2"
        Assert.Equal(0, Press(tool._applyButton))
        Assert.Equal({"8", "12"}, {tool.GetFifthLabels()(0).Text, tool.GetFifthLabels()(1).Text})
    End Sub

    <Fact>
    Public Sub ScalarFillsTheSecondGridsDiagonal()
        EnterTwoGrids()
        ' The scalar 5 on the diagonal replaces B's 5 and 8, and its off-diagonal cells 6 and 7
        ' become 0.
        tool.GetInputBox23().Text = "5"
        Assert.Equal(0, Press(tool._importMatrixButton))
        Assert.Equal({"5", "0", "0", "5"}, SecondGrid())
    End Sub

    ''' <summary>The second grid's cells 100, 110, 101 and 111 after the button, for angle 1.</summary>
    Private Function Transform(ByVal button As Button) As String()
        EnterTwoGrids()
        tool.GetInputBox24().Text = "1"
        Assert.Equal(0, Press(button))
        Return SecondGrid()
    End Function

    <Fact>
    Public Sub RotationWritesItsMatrix()
        ' For angle 1, B becomes {{cos 1, sin 1}, {-sin 1, cos 1}}, and the expected text is built
        ' with the same CStr the cells are compared with.
        Assert.Equal({CStr(Math.Cos(1)), CStr(Math.Sin(1)), CStr(-Math.Sin(1)), CStr(Math.Cos(1))}, Transform(tool._rantButton))
    End Sub

    <Fact>
    Public Sub ClockwiseRotationWritesItsMatrix()
        ' The clockwise matrix is the same one with the signs of the sine terms swapped.
        Assert.Equal({CStr(Math.Cos(1)), CStr(-Math.Sin(1)), CStr(Math.Sin(1)), CStr(Math.Cos(1))}, Transform(tool._exportMatrixButton))
    End Sub

    <Fact>
    Public Sub ReflectionWritesItsMatrix()
        ' The reflection uses twice the angle: {{cos 2, sin 2}, {sin 2, -cos 2}} for an angle of
        ' 1.
        Assert.Equal({CStr(Math.Cos(2)), CStr(Math.Sin(2)), CStr(Math.Sin(2)), CStr(-Math.Cos(2))}, Transform(tool._rflexButton))
    End Sub

    <Fact>
    Public Sub ResetEmptiesAndHidesTheGrids()
        EnterTwoGrids()
        Assert.Equal(0, Press(tool._addMatrixButton))
        Assert.Equal(0, Press(tool._matResetButton))
        ' Cell 11 is A(1, 1), which was filled by EnterTwoGrids before the reset.
        Assert.Equal("", tool.GetFirstTextBoxes()(11).Text)
        Assert.False(tool.GetFirstTextBoxes()(11).Visible)
        Assert.Equal("", Result(1, 1))
    End Sub

    <Fact>
    Public Sub EachMatrixItemOfTheUnitTreeOpensTheToolWhoseResetEmptiesEveryResultCell()
        Dim main As MainForm = MainForm.DefInstance
        ' Showing the main window can raise messages, which are closed here.
        ModalDialogs.Closing(Sub() main.Show())
        ' Selecting another tab first makes the later selection of the units tab a real change of
        ' tab.
        main.tabmain.SelectedTab = main.Tabequations
        main.tabmain.SelectedTab = main.Tabunits
        For index As Integer = 7 To 9
            ' The tool is hidden before each node is selected, so Visible afterwards shows that
            ' this node showed this same instance.
            tool.Hide()
            ' Nodes 7, 8 and 9 under the fourth top-level node are the three items checked.
            ModalDialogs.Closing(Sub() main.treeView1.SelectedNode = main.treeView1.Nodes(3).Nodes(index))
            Assert.True(tool.Visible)
        Next
        EnterTwoGrids()
        Assert.Equal(0, Press(tool._addMatrixButton))
        Assert.Equal({"6", "8", "10", "12"}, Results())
        Assert.Equal(0, Press(tool._matResetButton))
        ' Every result label is checked, not only the 2 x 2 cells that the sum filled.
        Assert.All(tool.GetSixthLabels(), Sub(l) Assert.Equal("", l.Text))
    End Sub

    <Fact>
    Public Sub EachPanelButtonShowsItsOwnPanel()
        Dim panels As Control() = {tool.GetSectionBox01(), tool.GetSectionGroup1(), tool.GetSectionGroup2(), tool.GetGroupBox1()}
        Dim shown = Function(b As Button) As Integer()
                        Assert.Equal(0, Press(b))
                        ' Returns the indexes of the visible panels, so a result of {0} means only
                        ' the first panel is shown.
                        Return Enumerable.Range(0, 4).Where(Function(i) panels(i).Visible).ToArray()
                    End Function
        Assert.Equal({0}, shown(tool._cmdOperMatButton))
        Assert.Equal({1}, shown(tool._cmdSolMatButton))
        Assert.Equal({2}, shown(tool._cmdMat1Button))
        Assert.Equal({3}, shown(tool._cmdMat2Button))
    End Sub

    <Fact>
    Public Sub ExitClosesTheTool()
        ' Clicked directly, with no dialog handling, because exit is expected to raise no message.
        Click(tool._modeButton)
        Assert.True(tool.IsDisposed)
        ' Once the tool is disposed, GetInstance must build another form rather than return the
        ' disposed one.
        Assert.NotSame(tool, MainForm3.GetInstance())
    End Sub

End Class
