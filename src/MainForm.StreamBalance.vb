' Partial form code that holds six stream entry boxes, resets the shared solver state, exports the
' grid, and solves for the one or two stream values the user marks with a question mark.
' OnFormLoad runs on load and on Command1. It shrinks the FormulaSolver arrays, restarts its
' counters and returns the form controls and grid to their starting values. OnCalculateClick turns
' the question marks into a key and computes the unknowns from the other boxes into shared
' SimulationSettings fields. It then calls the exit_ routine paired with that key and sets
' StreamBalanceSolved. The export handlers only set FormulaSolver limits and a mode before calling
' ExportGridToFile, and the Command2 export reads SummaryRowBase, which the reset restarts.
Imports WMPLib

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form
    Implements IWMPCdrom

    ''' <summary>
    ''' OnCalculateClick reads these six boxes by index 0 to 5. A box holding exactly "?" is an
    ''' unknown, and any other box a case uses must convert to a number. The index order fixes the
    ''' order of tags in the key.
    ''' </summary>
    Public WithEvents _stream_info_1 As System.Windows.Forms.TextBox
    Public WithEvents _stream_info_5 As System.Windows.Forms.TextBox
    Public WithEvents _stream_info_0 As System.Windows.Forms.TextBox
    Public WithEvents _stream_info_4 As System.Windows.Forms.TextBox
    Public WithEvents _stream_info_2 As System.Windows.Forms.TextBox
    Public WithEvents _stream_info_3 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Only the Tm_dot case reads this box, as a percentage added on top of a difference, so 20
    ''' scales that difference by 1.2.
    ''' </summary>
    Public WithEvents per_sub_2_str1 As System.Windows.Forms.TextBox
    Public WithEvents fstreams As System.Windows.Forms.TextBox
    Public WithEvents pchange As System.Windows.Forms.TextBox
    ''' <summary>
    ''' The reset sets Text4, ncomp and the _Text5 boxes to 0, and it re-enables Text4.
    ''' </summary>
    Public WithEvents Text4 As System.Windows.Forms.TextBox
    Public WithEvents ncomp As System.Windows.Forms.TextBox
    Public WithEvents _Text5_5 As System.Windows.Forms.TextBox
    Public WithEvents _Text5_6 As System.Windows.Forms.TextBox
    Public WithEvents _Text5_7 As System.Windows.Forms.TextBox

    Private Sub OnCalcStreamsClick(e As Object, z As EventArgs) Handles Command2.Click
        ' The row limit follows SummaryRowBase, so right after a reset (SummaryRowBase 1) it is 9.
        ' The limit and mode are assigned before ExportGridToFile runs.
        FormulaSolver.ExportRowLimit1 = FormulaSolver.SummaryRowBase + 8
        FormulaSolver.ExportMode = 1
        FormulaSolver.ExportGridToFile()
    End Sub

    ''' <summary>
    ''' Runs when the form loads and on Command1.Click. It clears the solver arrays, counters,
    ''' controls and grid before a new flowsheet is entered.
    ''' </summary>
    Private Sub OnFormLoad(e As Object, z As EventArgs) Handles MyBase.Load, Command1.Click

        On Error GoTo prob
        ' ReDim without Preserve drops the previous contents and leaves each array indexed 0 to 1
        ' in both dimensions, so (1,1) is the last element.
        ReDim FormulaSolver.FirstSeriesValues(1, 1)
        ReDim FormulaSolver.SecondSeriesValues(1, 1)
        ReDim FormulaSolver._resultMatrix(1, 1)
        FormulaSolver.FirstSeriesValues(1, 1) = 0
        FormulaSolver.SecondSeriesValues(1, 1) = 0
        FormulaSolver._resultMatrix(1, 1) = 0
        next_comp.Enabled = False
        prod_comp.Enabled = False
        h_change.Enabled = False
        Label11.Text = "Parent"
        _Label7_0.Text = "Mix"
        _Label7_0.Enabled = False
        _Label8_0.Text = "Separator"
        _Label8_0.Enabled = False
        Label15.Enabled = False
        ' Numbers assigned to Text go through implicit conversion and show as "0" or "1".
        ncomp.Text = 0
        Text4.Text = 0
        Text4.Enabled = True
        _Text5_5.Text = 0
        _Text5_6.Text = 0
        _Text5_7.Text = 0
        Temp_change.Enabled = False
        Temp_change.Text = 1
        fstreams.Text = 1
        pstreams.Text = 1
        pchange.Text = 1
        nstream.Text = 1
        ' The shared solver counters restart at fixed values: RowOffset and CurrentColumn at 2,
        ' SummaryRowBase at 1, and HeadersInitialized at 0.
        FormulaSolver.RowOffset = 2
        FormulaSolver.CurrentColumn = 2
        FormulaSolver._shortValueEighteen = 0
        FormulaSolver._shortValueFifteen = 1
        FormulaSolver._shortValueSeventeen = 0
        FormulaSolver._shortValueNineteen = 0
        FormulaSolver._shortValueSixteen = 0
        FormulaSolver._shortValueTwenty = 0
        FormulaSolver._shortValueTen = 1
        FormulaSolver.SummaryRowBase = 1
        FormulaSolver.HeadersInitialized = 0
        en_okay.Enabled = True
        StreamGrid.Rows.Clear()
        StreamGrid.Refresh()
' Normal completion falls into this label with Err.Number 0, which matches no Case, so the Sub
' just ends. Numbers 1 to 1000 show a message and continue after the failing statement, while
' 3009, 30010 and 30014 continue silently.
prob:
        Select Case (Err.Number)
            Case 1 To 1000
                MsgBox("Clearing.  Error number is: ")
                Resume Next
            Case 3009
                Resume Next
            Case 30010
                Resume Next
            Case 30014
                Resume Next
        End Select
    End Sub

    Private Sub OnCalculateClick(e As Object, z As EventArgs) Handles dresults.Click

        ' An empty or non-numeric box used by the chosen case fails its implicit conversion and
        ' jumps to the problem label.
        On Error GoTo problem
        Dim inf1 As String
        Dim TT As String
        ' Each "?" appends its tag in box order, so unknowns in boxes 0 and 1 give "Tm_dot" and
        ' unknowns in boxes 2 and 3 give "Px". No unknowns give the empty key, and three or more
        ' give a key that no Case lists.
        inf1 = String.Empty
        If _stream_info_0.Text = "?" Then
            inf1 = "T"
        End If
        If _stream_info_1.Text = "?" Then
            inf1 = inf1 + "m_dot"
        End If
        If _stream_info_2.Text = "?" Then
            inf1 = inf1 + "P"
        End If
        If _stream_info_3.Text = "?" Then
            inf1 = inf1 + "x"
        End If
        If _stream_info_4.Text = "?" Then
            inf1 = inf1 + "y"
        End If
        If _stream_info_5.Text = "?" Then
            inf1 = inf1 + "h"
        End If
        TT = inf1
        Dim Tc As Double
        ' Every single unknown and every pair of two unknowns has a Case, and three of the pairs
        ' only report Not applicable. Each case reads only boxes that are not "?".
        Select Case TT
            Case Is = "T"
                ' Example: boxes 4=200, 5=10, 2=100, 3=5 and 1=50 give Tc = 20 - 5 = 15 and
                ' SettingLl = 15 / 0.5 = 30, which is then passed to todegK.
                Tc = _stream_info_4.Text * (_stream_info_5.Text / 100) - _stream_info_2.Text * (_stream_info_3.Text / 100)
                SimulationSettings.SettingLl = Tc / (_stream_info_1.Text / 100)
                SimulationSettings.todegK(SimulationSettings.SettingLl)
            Case Is = "m_dot"
                SimulationSettings.SettingLf = (_stream_info_4.Text * _stream_info_5.Text / 100 - _stream_info_2.Text * _stream_info_3.Text / 100) * (100 / _stream_info_0.Text)
                SimulationSettings.exit_stream_s()
            Case Is = "P"
                ' Only boxes 4 and 0 are used, and Abs makes their order irrelevant, so 80 and 100
                ' give 20 either way.
                SimulationSettings.SettingLg = System.Math.Abs(_stream_info_4.Text - _stream_info_0.Text)
                SimulationSettings.exit_stream_T()
            Case Is = "x"
                SimulationSettings.SettingLh = (_stream_info_4.Text * _stream_info_5.Text / 100 - _stream_info_0.Text * _stream_info_1.Text / 100) * (100 / _stream_info_2.Text)
                SimulationSettings.exit_stream_m()
            Case Is = "y"
                ' CDbl is needed because + between two Strings concatenates: "10" + "5" would give
                ' "105" instead of 15.
                SimulationSettings.SettingLj = CDbl(_stream_info_0.Text) + CDbl(_stream_info_2.Text)
                SimulationSettings.exit_stream_Mdot()
            Case Is = "h"
                SimulationSettings.SettingLk = (_stream_info_0.Text * _stream_info_1.Text / 100 + _stream_info_2.Text * _stream_info_3.Text / 100) * (100 / _stream_info_4.Text)
                SimulationSettings.exit_stream_P()
            Case Is = "Tm_dot"
                ' Example: boxes 4=200, 5=10, 2=100, 3=5 and per_sub_2_str1=20 give SettingLe = 15
                ' and SettingLl = 18.
                SimulationSettings.SettingLe = System.Math.Abs(_stream_info_4.Text * _stream_info_5.Text / 100 - _stream_info_2.Text * _stream_info_3.Text / 100)
                SimulationSettings.SettingLl = SimulationSettings.SettingLe * (1 + per_sub_2_str1.Text / 100)
                Dim bott As Double
                Dim top As Double
                Dim tops As Double
                bott = (_stream_info_4.Text * _stream_info_5.Text) / 100
                top = (_stream_info_2.Text * _stream_info_3.Text) / 100
                tops = bott - top
                ' tops keeps its sign, unlike SettingLe, so with the numbers above SettingLf = 15
                ' * 100 / 18, about 83.33, and it turns negative when the box 2 product is the
                ' larger one.
                SimulationSettings.SettingLf = tops * 100 / SimulationSettings.SettingLl
                SimulationSettings.exit_x_y_sub1()
            Case Is = "Px"
                SimulationSettings.SettingLg = System.Math.Abs(_stream_info_4.Text - _stream_info_0.Text)
                SimulationSettings.SettingLh = (_stream_info_4.Text * _stream_info_5.Text / 100 - _stream_info_0.Text * _stream_info_1.Text / 100) * (100 / SimulationSettings.SettingLg)
                SimulationSettings.exit_x_y_sub2()
            Case Is = "yh"
                SimulationSettings.SettingLj = CDbl(_stream_info_0.Text) + CDbl(_stream_info_2.Text)
                SimulationSettings.SettingLk = (_stream_info_0.Text * _stream_info_1.Text / 100 + _stream_info_2.Text * _stream_info_3.Text / 100) * (100 / SimulationSettings.SettingLj)
                SimulationSettings.exit_y_h_stream()
            Case Is = "TP"
                ' Example: boxes 4=100, 5=20, 1=10 and 3=30 give Lb=20, Lc=10, Ld=0.2,
                ' SettingLg=10/0.2=50 and SettingLl=|100-50|=50.
                SimulationSettings.SettingLb = _stream_info_4.Text * _stream_info_5.Text / 100
                SimulationSettings.SettingLc = _stream_info_4.Text * (_stream_info_1.Text / 100)
                SimulationSettings.SettingLd = System.Math.Abs(_stream_info_3.Text / 100 - _stream_info_1.Text / 100)
                If (SimulationSettings.SettingLb = SimulationSettings.SettingLc) Then
                    SimulationSettings.SettingLg = SimulationSettings.SettingLb
                Else
                    SimulationSettings.SettingLg = System.Math.Abs(SimulationSettings.SettingLb - SimulationSettings.SettingLc) / SimulationSettings.SettingLd
                End If
                SimulationSettings.SettingLl = System.Math.Abs(_stream_info_4.Text - SimulationSettings.SettingLg)
                SimulationSettings.exit_h_sub3()
            Case Is = "Tx"
                SimulationSettings.SettingLl = System.Math.Abs(_stream_info_4.Text - _stream_info_2.Text)
                SimulationSettings.SettingLb = _stream_info_4.Text * _stream_info_5.Text / 100
                SimulationSettings.SettingLc = SimulationSettings.SettingLl * (_stream_info_1.Text / 100)
                SimulationSettings.SettingLd = 100 / _stream_info_2.Text
                SimulationSettings.SettingLh = System.Math.Abs(SimulationSettings.SettingLb - SimulationSettings.SettingLc) * SimulationSettings.SettingLd
                SimulationSettings.exit_s_sub4()
            Case Is = "Ty"
                ' These products skip the /100, so SettingLj reduces to
                ' box2*|box3-box1|/|box5-box1|. Boxes 2=50, 3=40, 1=20 and 5=30 give 2000, 1000,
                ' Ld=10, SettingLj=100 and SettingLl=50.
                SimulationSettings.SettingLb = _stream_info_2.Text * _stream_info_3.Text
                SimulationSettings.SettingLc = _stream_info_2.Text * _stream_info_1.Text
                SimulationSettings.SettingLd = System.Math.Abs(_stream_info_5.Text - _stream_info_1.Text)
                ' This works like the TP case. When the products are equal, SettingLj gets
                ' SettingLb without the division.
                If (SimulationSettings.SettingLb = SimulationSettings.SettingLc) Then
                    SimulationSettings.SettingLj = SimulationSettings.SettingLb
                Else
                    SimulationSettings.SettingLj = System.Math.Abs(SimulationSettings.SettingLb - SimulationSettings.SettingLc) / SimulationSettings.SettingLd
                End If
                SimulationSettings.SettingLl = System.Math.Abs(SimulationSettings.SettingLj - _stream_info_2.Text)
                SimulationSettings.exit_Mdot_sub5()
            Case Is = "Th"
                SimulationSettings.SettingLl = System.Math.Abs(_stream_info_4.Text - _stream_info_2.Text)
                SimulationSettings.SettingLb = _stream_info_2.Text * _stream_info_3.Text / 100
                SimulationSettings.SettingLc = SimulationSettings.SettingLl * (_stream_info_1.Text / 100)
                SimulationSettings.SettingLd = 100 / _stream_info_4.Text
                SimulationSettings.SettingLk = (SimulationSettings.SettingLb + SimulationSettings.SettingLc) * SimulationSettings.SettingLd
                SimulationSettings.exit_P_sub6()
            Case Is = "Py"
                ' As in Ty, the ratio reduces to box0*|box5-box1|/|box3-box5|, and SettingLj then
                ' adds box 0 to that SettingLg.
                SimulationSettings.SettingLb = _stream_info_0.Text * _stream_info_5.Text
                SimulationSettings.SettingLc = _stream_info_0.Text * _stream_info_1.Text
                SimulationSettings.SettingLd = System.Math.Abs(_stream_info_3.Text - _stream_info_5.Text)
                If (SimulationSettings.SettingLb = SimulationSettings.SettingLc) Then
                    SimulationSettings.SettingLg = SimulationSettings.SettingLb
                Else
                    SimulationSettings.SettingLg = System.Math.Abs(SimulationSettings.SettingLb - SimulationSettings.SettingLc) / SimulationSettings.SettingLd
                End If
                SimulationSettings.SettingLj = CDbl(_stream_info_0.Text) + SimulationSettings.SettingLg
                SimulationSettings.exit_m_sub7()
            Case Is = "Ph"
                SimulationSettings.SettingLg = System.Math.Abs(_stream_info_4.Text - _stream_info_0.Text)
                SimulationSettings.SettingLb = SimulationSettings.SettingLg * _stream_info_3.Text / 100
                SimulationSettings.SettingLc = _stream_info_0.Text * (_stream_info_1.Text / 100)
                SimulationSettings.SettingLd = 100 / _stream_info_4.Text
                SimulationSettings.SettingLk = (SimulationSettings.SettingLb + SimulationSettings.SettingLc) * SimulationSettings.SettingLd
                SimulationSettings.exit_m_sub8()
            Case Is = "m_dotP"
                SimulationSettings.SettingLg = System.Math.Abs(_stream_info_4.Text - _stream_info_0.Text)
                ' SettingLg must be computed on the previous line because this formula reads it.
                ' The result is divided by box 0 without Abs, so it keeps its sign.
                SimulationSettings.SettingLf = (_stream_info_4.Text * _stream_info_5.Text - _stream_info_3.Text * SimulationSettings.SettingLg) / _stream_info_0.Text
                SimulationSettings.exit_y_sub11()
            Case Is = "m_dotx"
                ' These keys stop before StreamBalanceSolved is set, so no result is marked.
                MsgBox("Not applicable")
                Exit Sub
            Case Is = "m_doty"
                SimulationSettings.SettingLj = CDbl(_stream_info_0.Text) + CDbl(_stream_info_2.Text)
                ' SettingLj is computed first because the numerator reads it, and Abs makes
                ' SettingLf non-negative.
                SimulationSettings.SettingLf = System.Math.Abs((SimulationSettings.SettingLj * _stream_info_5.Text - _stream_info_3.Text * _stream_info_2.Text) / _stream_info_0.Text)
                SimulationSettings.exit_h_sub12()
            Case Is = "m_doth"
                MsgBox("Not applicable")
                Exit Sub
            Case Is = "xy"
                SimulationSettings.SettingLj = CDbl(_stream_info_0.Text) + CDbl(_stream_info_2.Text)
                ' This mirrors m_doty, but box 0 times box 1 is subtracted and the result is
                ' divided by box 2.
                SimulationSettings.SettingLh = System.Math.Abs((SimulationSettings.SettingLj * _stream_info_5.Text - _stream_info_0.Text * _stream_info_1.Text) / _stream_info_2.Text)
                SimulationSettings.exit_y_sub13()
            Case Is = "xh"
                MsgBox("Not applicable")
                Exit Sub
            ' Keys with no unknowns, or with three or more, end here without calling any exit_
            ' routine or changing SimulationSettings.
            Case Else
                Exit Sub
        End Select
        ' This is reached by every case that does not Exit Sub, so StreamBalanceSolved is set only when a
        ' case has computed its values.
        SimulationSettings.StreamBalanceSolved = True
problem:
        ErrorHandler.HandleError(99)
    End Sub

    Private Sub OnSwitchModeClick(e As Object, z As EventArgs)

        ' This export uses fixed limits of 14 rows and 3 columns in mode 3, so unlike the Command2
        ' export it does not depend on SummaryRowBase.
        FormulaSolver.ExportRowLimit3 = 14
        FormulaSolver.ExportColumnLimit3 = 3
        FormulaSolver.ExportMode = 3
        FormulaSolver.ExportGridToFile()
        Exit Sub

    End Sub

End Class
