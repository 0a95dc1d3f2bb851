' Computes the unknown variable of one of a fixed set of algebraic relations from the known
' values. SolveFormula picks a relation by formulaId. An If/ElseIf chain over the SolveForFirst to
' SolveForFifth flags then picks which variable to isolate, so the first flag found true wins. The
' answer goes into the shared Result variable rather than being returned, so the caller sets the
' wanted flag before the call and reads Result afterward. All relations but one take their inputs
' from value1 to value5, and runtime errors go to ErrorHandler.HandleError.
Imports System.Math
Imports System.Windows
Imports System.Globalization.CultureInfo
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing

Partial Module FormulaSolver

    ''' <summary>
    ''' value1 to value5 carry the relation's variables in a fixed order, and the flag names the
    ''' position being solved for. That position's value argument is ignored by its own branch. If
    ''' formulaId matches no Case, or no handled flag is set, Result keeps whatever it held before
    ''' the call.
    ''' </summary>
    Public Sub SolveFormula(ByRef formula As String, ByVal formulaId As Integer, ByVal value1 As Double, ByVal value2 As Double, ByVal value3 As Double, ByVal value4 As Double, ByVal value5 As Double)
        ' Any runtime error jumps straight to L0, skipping the rest of the Select. A partly
        ' computed branch never assigns Result. Division by zero in Double arithmetic does not
        ' itself raise an error; it yields an infinity or NaN instead.
        On Error GoTo L0
        ' Only Case 76 uses the form reference, reading text boxes directly instead of the value
        ' parameters.
        With WindowsApplication4.MainForm.DefInstance
            ' Case labels are matched by value, so their order in the source does not matter. No
            ' identifier appears in two Case clauses, so each formulaId reaches exactly one
            ' branch.
            Select Case formulaId
                ' Relation v1 = 1 / (1 - v2/v3). Example: v2=1, v3=4 gives 1/(1-0.25) = 1.333…;
                ' solving back with v1=1.333…, v3=4 gives v2=(1-0.75)*4 = 1. v2 = v3 divides by
                ' zero when solving for v1, and v1 = 1 does so for v3.
                Case 54
                    ' Every branch wraps its expression in CDbl(CStr(...)), which converts the
                    ' Double to text and parses it back before storing it in Result.
                    If SolveForFirst Then
                        Result = CDbl(CStr(1 / (1 - value2 / value3)))
                    ElseIf SolveForSecond Then
                        ' -(1/v1 - 1) * v3 is the same as (1 - 1/v1) * v3, the rearranged form for
                        ' v2.
                        Result = CDbl(CStr(-(1 / value1 - 1) * value3))
                    ElseIf SolveForThird Then
                        Result = CDbl(CStr(-value2 / (1 / value1 - 1)))
                    End If
                ' Relation v1 = (v2 - v3) / (v2 - v4). Example: v2=10, v3=4, v4=7 gives 6/3 = 2.
                ' Then v3 = 10 - 2*3 = 4, and v4 = 10 - 6/2 = 7.
                Case 55
                    If SolveForFirst Then
                        Result = CDbl(CStr((value2 - value3) / (value2 - value4)))
                    ElseIf SolveForSecond Then
                        ' For this variable the code computes nothing. It shows a message that the
                        ' relation can't be rearranged into the requested form, and Result stays
                        ' unchanged.
                        MsgBox("Tento vzťah nie je možné upraviť na zadaný vzorec !", MsgBoxStyle.OkOnly)
                    ElseIf SolveForThird Then
                        ' Isolates v3 from v1*(v2 - v4) = v2 - v3.
                        Result = CDbl(CStr(-value1 * (value2 - value4) + value2))
                    ElseIf SolveForFourth Then
                        ' Isolates v4: v2 - v4 = (v2 - v3)/v1, so v4 = v2 - (v2 - v3)/v1. v1 = 0
                        ' divides by zero.
                        Result = CDbl(CStr(-((value2 - value3) / value1) + value2))
                    End If
                ' Plain ratio v1 = v2 / v3, the same form used by Cases 59, 69, 72, 73, 75, 77,
                ' 78, 79, 81 and 100. Example: v2=12, v3=4 gives 3, v2 = 3*4 = 12, v3 = 12/3 = 4.
                Case 56
                    If SolveForFirst Then
                        Result = CDbl(CStr(value2 / value3))
                    ElseIf SolveForSecond Then
                        Result = CDbl(CStr(value1 * value3))
                    ElseIf SolveForThird Then
                        Result = CDbl(CStr(value2 / value1))
                    End If
                ' Relation v1 = 1 / (v2/v3 - 1). Example: v2=6, v3=2 gives 1/(3-1) = 0.5. Solving
                ' back gives v2 = (1/0.5 + 1)*2 = 6 and v3 = 6/3 = 2.
                Case 57
                    If SolveForFirst Then
                        Result = CDbl(CStr(1 / (value2 / value3 - 1)))
                    ElseIf SolveForSecond Then
                        Result = CDbl(CStr((1 / value1 + 1) * value3))
                    ElseIf SolveForThird Then
                        Result = CDbl(CStr(value2 / (1 / value1 + 1)))
                    End If
                ' Relation v1 = (v2 - v3) / (v4 - v2), the denominator flipped relative to Case
                ' 55. Example: v2=5, v3=2, v4=8 gives 3/3 = 1. Then v3 = 5 - 1*3 = 2 and v4 = 3/1
                ' + 5 = 8.
                Case 58
                    If SolveForFirst Then
                        Result = CDbl(CStr((value2 - value3) / (value4 - value2)))
                    ElseIf SolveForSecond Then
                        ' As in Case 55, the v2 branch only reports that the form can't be
                        ' produced, leaving Result untouched.
                        MsgBox("Tento vzťah nie je možné upraviť na zadaný vzorec !", MsgBoxStyle.OkOnly)
                    ElseIf SolveForThird Then
                        Result = CDbl(CStr(value2 - value1 * (value4 - value2)))
                    ElseIf SolveForFourth Then
                        Result = CDbl(CStr((value2 - value3) / value1 + value2))
                    End If
                Case 59
                    If SolveForFirst Then
                        Result = CDbl(CStr(value2 / value3))
                    ElseIf SolveForSecond Then
                        Result = CDbl(CStr(value1 * value3))
                    ElseIf SolveForThird Then
                        Result = CDbl(CStr(value2 / value1))
                    End If
                ' Difference v1 = v2 - v3, shared in form with Cases 61, 62 and 97. -v1 + v2
                ' isolates v3. Example: v2=9, v3=4 gives 5, and v3 = -5 + 9 = 4.
                Case 60
                    If SolveForFirst Then
                        Result = CDbl(CStr(value2 - value3))
                    ElseIf SolveForSecond Then
                        Result = CDbl(CStr(value1 + value3))
                    ElseIf SolveForThird Then
                        Result = CDbl(CStr(-value1 + value2))
                    End If
                Case 61
                    If SolveForFirst Then
                        Result = CDbl(CStr(value2 - value3))
                    ElseIf SolveForSecond Then
                        Result = CDbl(CStr(value1 + value3))
                    ElseIf SolveForThird Then
                        Result = CDbl(CStr(-value1 + value2))
                    End If
                Case 62
                    If SolveForFirst Then
                        Result = CDbl(CStr(value2 - value3))
                    ElseIf SolveForSecond Then
                        Result = CDbl(CStr(value1 + value3))
                    ElseIf SolveForThird Then
                        Result = CDbl(CStr(-value1 + value2))
                    End If
                ' Product v1 = v2 * v3, the same form as Cases 80, 82, 84 and 85. Example: v2=3,
                ' v3=4 gives 12, v2 = 12/4 = 3, v3 = 12/3 = 4.
                Case 63
                    If SolveForFirst Then
                        Result = CDbl(CStr(value2 * value3))
                    ElseIf SolveForSecond Then
                        Result = CDbl(CStr(value1 / value3))
                    ElseIf SolveForThird Then
                        Result = CDbl(CStr(value1 / value2))
                    End If
                ' Relation v1 = v2 + v3*v4. Example: v2=1, v3=2, v4=5 gives 11, and v3 = (11-1)/5
                ' = 2. v4 = 0 or v3 = 0 makes the respective other factor divide by zero.
                Case 64
                    If SolveForFirst Then
                        Result = CDbl(CStr(value2 + value3 * value4))
                    ElseIf SolveForSecond Then
                        Result = CDbl(CStr(value1 - value3 * value4))
                    ElseIf SolveForThird Then
                        Result = CDbl(CStr((value1 - value2) / value4))
                    ElseIf SolveForFourth Then
                        Result = CDbl(CStr((value1 - value2) / value3))
                    End If
                ' Sum v1 = v2 + v3. Each other variable is v1 minus the remaining addend.
                Case 65
                    If SolveForFirst Then
                        Result = CDbl(CStr(value2 + value3))
                    ElseIf SolveForSecond Then
                        Result = CDbl(CStr(value1 - value3))
                    ElseIf SolveForThird Then
                        Result = CDbl(CStr(value1 - value2))
                    End If
                ' Relation v1 = v2 * (v3 - v4). Example: v2=2, v3=7, v4=3 gives 8. Then v3 = 8/2 +
                ' 3 = 7 and v4 = -(8/2) + 7 = 3. v3 = v4 makes the v2 branch divide by zero.
                Case 66
                    If SolveForFirst Then
                        Result = CDbl(CStr(value2 * (value3 - value4)))
                    ElseIf SolveForSecond Then
                        Result = CDbl(CStr(value1 / (value3 - value4)))
                    ElseIf SolveForThird Then
                        Result = CDbl(CStr(value1 / value2 + value4))
                    ElseIf SolveForFourth Then
                        Result = CDbl(CStr(-(value1 / value2) + value3))
                    End If
                ' Relation v1 = v2*v3/v4, the same form as Cases 71, 89, 92, 93, 94 and 98.
                ' Example: v2=6, v3=4, v4=3 gives 8. Then v2 = 8*3/4 = 6 and v4 = 6*4/8 = 3.
                Case 67
                    If SolveForFirst Then
                        Result = CDbl(CStr(value2 * value3 / value4))
                    ElseIf SolveForSecond Then
                        Result = CDbl(CStr(value1 * value4 / value3))
                    ElseIf SolveForThird Then
                        Result = CDbl(CStr(value1 * value4 / value2))
                    ElseIf SolveForFourth Then
                        Result = CDbl(CStr(value2 * value3 / value1))
                    End If
                ' Relation v1 = v2*v3 / v4², an inverse-square form. Example: v2=8, v3=2, v4=4
                ' gives 16/16 = 1.
                Case 68
                    If SolveForFirst Then
                        Result = CDbl(CStr(value2 * value3 / value4 ^ 2))
                    ElseIf SolveForSecond Then
                        Result = CDbl(CStr(value1 * value4 ^ 2 / value3))
                    ElseIf SolveForThird Then
                        Result = CDbl(CStr(value1 * value4 ^ 2 / value2))
                    ElseIf SolveForFourth Then
                        ' The square root returns only the non-negative v4. Example: v1=1, v2=8,
                        ' v3=2 gives Sqrt(16) = 4, never -4. A negative quotient gives NaN from
                        ' Math.Sqrt.
                        Result = CDbl(CStr(Sqrt(value2 * value3 / value1)))
                    End If
                Case 69
                    If SolveForFirst Then
                        Result = CDbl(CStr(value2 / value3))
                    ElseIf SolveForSecond Then
                        Result = CDbl(CStr(value1 * value3))
                    ElseIf SolveForThird Then
                        Result = CDbl(CStr(value2 / value1))
                    End If
                ' Relation v1 = v2 / (v3*v4*v5). Each denominator factor is isolated by dividing
                ' v2 by v1 and the other two factors. Example: v2=60, v3=2, v4=3, v5=5 gives 2,
                ' and v5 = 60/(2*2*3) = 5.
                Case 70
                    If SolveForFirst Then
                        Result = CDbl(CStr(value2 / (value3 * value4 * value5)))
                    ElseIf SolveForSecond Then
                        Result = CDbl(CStr(value1 * value3 * value4 * value5))
                    ElseIf SolveForThird Then
                        Result = CDbl(CStr(value2 / (value1 * value4 * value5)))
                    ElseIf SolveForFourth Then
                        Result = CDbl(CStr(value2 / (value1 * value3 * value5)))
                    ElseIf SolveForFifth Then
                        Result = CDbl(CStr(value2 / (value1 * value3 * value4)))
                    End If
                Case 71
                    If SolveForFirst Then
                        Result = CDbl(CStr(value2 * value3 / value4))
                    ElseIf SolveForSecond Then
                        Result = CDbl(CStr(value1 * value4 / value3))
                    ElseIf SolveForThird Then
                        Result = CDbl(CStr(value1 * value4 / value2))
                    ElseIf SolveForFourth Then
                        Result = CDbl(CStr(value2 * value3 / value1))
                    End If
                Case 72
                    If SolveForFirst Then
                        Result = CDbl(CStr(value2 / value3))
                    ElseIf SolveForSecond Then
                        Result = CDbl(CStr(value1 * value3))
                    ElseIf SolveForThird Then
                        Result = CDbl(CStr(value2 / value1))
                    End If
                Case 73
                    If SolveForFirst Then
                        Result = CDbl(CStr(value2 / value3))
                    ElseIf SolveForSecond Then
                        Result = CDbl(CStr(value1 * value3))
                    ElseIf SolveForThird Then
                        Result = CDbl(CStr(value2 / value1))
                    End If
                ' Relation v1 = v2 / (v3*v4), shared by four identifiers. Example: v2=24, v3=2,
                ' v4=3 gives 4, and v4 = 24/(2*4) = 3.
                Case 74, 246, 277, 282
                    If SolveForFirst Then
                        Result = CDbl(CStr(value2 / (value3 * value4)))
                    ElseIf SolveForSecond Then
                        Result = CDbl(CStr(value1 * value3 * value4))
                    ElseIf SolveForThird Then
                        Result = CDbl(CStr(value2 / (value4 * value1)))
                    ElseIf SolveForFourth Then
                        Result = CDbl(CStr(value2 / (value3 * value1)))
                    End If
                Case 75
                    If SolveForFirst Then
                        Result = CDbl(CStr(value2 / value3))
                    ElseIf SolveForSecond Then
                        Result = CDbl(CStr(value1 * value3))
                    ElseIf SolveForThird Then
                        Result = CDbl(CStr(value2 / value1))
                    End If
                ' This relation reads its inputs straight from EquationInput1, 2, 3, 4 and 10 on
                ' the main form, and the value parameters are unused here. The flags are tested in
                ' the order first, third, fifth, second, fourth, which only matters if more than
                ' one is set.
                Case 76
                    If SolveForFirst Then
                        ' Multiplying Text properties relies on VB's implicit string-to-number
                        ' conversion. Non-numeric text raises a runtime error, which the On Error
                        ' handler catches. The relation kept by all five branches is In10 * In2 =
                        ' In1 * In3 * In4. Example: In1=2, In3=3, In4=4, In2=6 gives 24/6 = 4.
                        Result = CDbl(CStr(.EquationInput4.Text * .EquationInput3.Text * .EquationInput1.Text / .EquationInput2.Text))
                    ElseIf SolveForThird Then
                        Result = CDbl(CStr(.EquationInput4.Text * .EquationInput3.Text * .EquationInput1.Text / .EquationInput10.Text))
                    ElseIf SolveForFifth Then
                        ' The three remaining branches each divide In10*In2 by the two factors of
                        ' In1, In3 and In4 other than the one being found. Example: In10=4, In2=6,
                        ' In3=3, In1=2 gives 24/6 = 4 for In4.
                        Result = CDbl(CStr(.EquationInput10.Text * .EquationInput2.Text / (.EquationInput3.Text * .EquationInput1.Text)))
                    ElseIf SolveForSecond Then
                        Result = CDbl(CStr(.EquationInput10.Text * .EquationInput2.Text / (.EquationInput4.Text * .EquationInput3.Text)))
                    ElseIf SolveForFourth Then
                        Result = CDbl(CStr(.EquationInput10.Text * .EquationInput2.Text / (.EquationInput4.Text * .EquationInput1.Text)))
                    End If
                Case 77
                    If SolveForFirst Then
                        Result = CDbl(CStr(value2 / value3))
                    ElseIf SolveForSecond Then
                        Result = CDbl(CStr(value1 * value3))
                    ElseIf SolveForThird Then
                        Result = CDbl(CStr(value2 / value1))
                    End If
                Case 81
                    If SolveForFirst Then
                        Result = CDbl(CStr(value2 / value3))
                    ElseIf SolveForSecond Then
                        Result = CDbl(CStr(value1 * value3))
                    ElseIf SolveForThird Then
                        Result = CDbl(CStr(value2 / value1))
                    End If
                Case 82
                    If SolveForFirst Then
                        Result = CDbl(CStr(value2 * value3))
                    ElseIf SolveForSecond Then
                        Result = CDbl(CStr(value1 / value3))
                    ElseIf SolveForThird Then
                        Result = CDbl(CStr(value1 / value2))
                    End If
                Case 84
                    If SolveForFirst Then
                        Result = CDbl(CStr(value2 * value3))
                    ElseIf SolveForSecond Then
                        Result = CDbl(CStr(value1 / value3))
                    ElseIf SolveForThird Then
                        Result = CDbl(CStr(value1 / value2))
                    End If
                Case 85
                    If SolveForFirst Then
                        Result = CDbl(CStr(value2 * value3))
                    ElseIf SolveForSecond Then
                        Result = CDbl(CStr(value1 / value3))
                    ElseIf SolveForThird Then
                        Result = CDbl(CStr(value1 / value2))
                    End If
                ' Relation v1 = v2 * v3 * (v5 - v4), the same form as Cases 87, 88, 95 and 96.
                ' Example: v2=2, v3=3, v4=10, v5=15 gives 30. Then v4 = -30/6 + 15 = 10 and v5 =
                ' 30/6 + 10 = 15. v4 = v5 makes the v2 and v3 branches divide by zero.
                Case 83
                    If SolveForFirst Then
                        Result = CDbl(CStr(value2 * value3 * (value5 - value4)))
                    ElseIf SolveForSecond Then
                        Result = CDbl(CStr(value1 / (value3 * (value5 - value4))))
                    ElseIf SolveForThird Then
                        Result = CDbl(CStr(value1 / (value2 * (value5 - value4))))
                    ElseIf SolveForFourth Then
                        Result = CDbl(CStr(-value1 / (value2 * value3) + value5))
                    ElseIf SolveForFifth Then
                        Result = CDbl(CStr(value1 / (value2 * value3) + value4))
                    End If
                Case 87
                    If SolveForFirst Then
                        Result = CDbl(CStr(value2 * value3 * (value5 - value4)))
                    ElseIf SolveForSecond Then
                        Result = CDbl(CStr(value1 / (value3 * (value5 - value4))))
                    ElseIf SolveForThird Then
                        Result = CDbl(CStr(value1 / (value2 * (value5 - value4))))
                    ElseIf SolveForFourth Then
                        Result = CDbl(CStr(-value1 / (value2 * value3) + value5))
                    ElseIf SolveForFifth Then
                        Result = CDbl(CStr(value1 / (value2 * value3) + value4))
                    End If
                Case 88
                    If SolveForFirst Then
                        Result = CDbl(CStr(value2 * value3 * (value5 - value4)))
                    ElseIf SolveForSecond Then
                        Result = CDbl(CStr(value1 / (value3 * (value5 - value4))))
                    ElseIf SolveForThird Then
                        Result = CDbl(CStr(value1 / (value2 * (value5 - value4))))
                    ElseIf SolveForFourth Then
                        Result = CDbl(CStr(-value1 / (value2 * value3) + value5))
                    ElseIf SolveForFifth Then
                        Result = CDbl(CStr(value1 / (value2 * value3) + value4))
                    End If
                ' Relation v1 = v2*v3*v4 / v5. Example: v2=2, v3=3, v4=4, v5=6 gives 4. Then v5 =
                ' 24/4 = 6 and v4 = 4*6/(2*3) = 4.
                Case 91
                    If SolveForFirst Then
                        Result = CDbl(CStr(value2 * value3 * value4 / value5))
                    ElseIf SolveForSecond Then
                        Result = CDbl(CStr(value1 * value5 / (value3 * value4)))
                    ElseIf SolveForThird Then
                        Result = CDbl(CStr(value1 * value5 / (value2 * value4)))
                    ElseIf SolveForFourth Then
                        Result = CDbl(CStr(value1 * value5 / (value2 * value3)))
                    ElseIf SolveForFifth Then
                        Result = CDbl(CStr(value2 * value3 * value4 / value1))
                    End If
                Case 89
                    If SolveForFirst Then
                        Result = CDbl(CStr(value2 * value3 / value4))
                    ElseIf SolveForSecond Then
                        Result = CDbl(CStr(value1 * value4 / value3))
                    ElseIf SolveForThird Then
                        Result = CDbl(CStr(value1 * value4 / value2))
                    ElseIf SolveForFourth Then
                        Result = CDbl(CStr(value2 * value3 / value1))
                    End If
                Case 92
                    If SolveForFirst Then
                        Result = CDbl(CStr(value2 * value3 / value4))
                    ElseIf SolveForSecond Then
                        Result = CDbl(CStr(value1 * value4 / value3))
                    ElseIf SolveForThird Then
                        Result = CDbl(CStr(value1 * value4 / value2))
                    ElseIf SolveForFourth Then
                        Result = CDbl(CStr(value2 * value3 / value1))
                    End If
                ' Triple product v1 = v2*v3*v4, shared by three identifiers. Example: v2=2, v3=3,
                ' v4=5 gives 30, and v3 = 30/(5*2) = 3.
                Case 86, 263, 265
                    If SolveForFirst Then
                        Result = CDbl(CStr(value2 * value3 * value4))
                    ElseIf SolveForSecond Then
                        Result = CDbl(CStr(value1 / (value4 * value3)))
                    ElseIf SolveForThird Then
                        Result = CDbl(CStr(value1 / (value4 * value2)))
                    ElseIf SolveForFourth Then
                        Result = CDbl(CStr(value1 / (value2 * value3)))
                    End If
                Case 78
                    If SolveForFirst Then
                        Result = CDbl(CStr(value2 / value3))
                    ElseIf SolveForSecond Then
                        Result = CDbl(CStr(value1 * value3))
                    ElseIf SolveForThird Then
                        Result = CDbl(CStr(value2 / value1))
                    End If
                Case 100
                    If SolveForFirst Then
                        Result = CDbl(CStr(value2 / value3))
                    ElseIf SolveForSecond Then
                        Result = CDbl(CStr(value1 * value3))
                    ElseIf SolveForThird Then
                        Result = CDbl(CStr(value2 / value1))
                    End If
                Case 79
                    If SolveForFirst Then
                        Result = CDbl(CStr(value2 / value3))
                    ElseIf SolveForSecond Then
                        Result = CDbl(CStr(value1 * value3))
                    ElseIf SolveForThird Then
                        Result = CDbl(CStr(value2 / value1))
                    End If
                Case 80
                    If SolveForFirst Then
                        Result = CDbl(CStr(value2 * value3))
                    ElseIf SolveForSecond Then
                        Result = CDbl(CStr(value1 / value3))
                    ElseIf SolveForThird Then
                        Result = CDbl(CStr(value1 / value2))
                    End If
                Case 93
                    If SolveForFirst Then
                        Result = CDbl(CStr(value2 * value3 / value4))
                    ElseIf SolveForSecond Then
                        Result = CDbl(CStr(value1 * value4 / value3))
                    ElseIf SolveForThird Then
                        Result = CDbl(CStr(value1 * value4 / value2))
                    ElseIf SolveForFourth Then
                        Result = CDbl(CStr(value2 * value3 / value1))
                    End If
                Case 94
                    If SolveForFirst Then
                        Result = CDbl(CStr(value2 * value3 / value4))
                    ElseIf SolveForSecond Then
                        Result = CDbl(CStr(value1 * value4 / value3))
                    ElseIf SolveForThird Then
                        Result = CDbl(CStr(value1 * value4 / value2))
                    ElseIf SolveForFourth Then
                        Result = CDbl(CStr(value2 * value3 / value1))
                    End If
                Case 95, 96
                    If SolveForFirst Then
                        Result = CDbl(CStr(value2 * value3 * (value5 - value4)))
                    ElseIf SolveForSecond Then
                        Result = CDbl(CStr(value1 / (value3 * (value5 - value4))))
                    ElseIf SolveForThird Then
                        Result = CDbl(CStr(value1 / (value2 * (value5 - value4))))
                    ElseIf SolveForFourth Then
                        Result = CDbl(CStr(-value1 / (value2 * value3) + value5))
                    ElseIf SolveForFifth Then
                        Result = CDbl(CStr(value1 / (value2 * value3) + value4))
                    End If
                ' Same difference v1 = v2 - v3 as Case 60, with v3 written as v2 - v1 instead of
                ' -v1 + v2.
                Case 97
                    If SolveForFirst Then
                        Result = CDbl(CStr(value2 - value3))
                    ElseIf SolveForSecond Then
                        Result = CDbl(CStr(value1 + value3))
                    ElseIf SolveForThird Then
                        Result = CDbl(CStr(value2 - value1))
                    End If
                Case 98
                    If SolveForFirst Then
                        Result = CDbl(CStr(value2 * value3 / value4))
                    ElseIf SolveForSecond Then
                        Result = CDbl(CStr(value1 * value4 / value3))
                    ElseIf SolveForThird Then
                        Result = CDbl(CStr(value1 * value4 / value2))
                    ElseIf SolveForFourth Then
                        Result = CDbl(CStr(value2 * value3 / value1))
                    End If
                ' Relation v1 = v3 * (v4/v2)^v5, with v5 as an exponent that only the first four
                ' branches solve around. Example: v3=2, v4=4, v2=2, v5=3 gives 2*64/8 = 16. A
                ' negative base with a fractional exponent yields NaN.
                Case 99
                    If SolveForFirst Then
                        Result = CDbl(CStr(value3 * value4 ^ value5 / value2 ^ value5))
                    ElseIf SolveForSecond Then
                        ' Takes the v5-th root through the power 1/v5. Example: v1=16, v3=2, v4=4,
                        ' v5=3 gives 4 * (0.125)^(1/3) = 4*0.5 = 2. v5 = 0 divides by zero in the
                        ' exponent.
                        Result = CDbl(CStr(value4 * (value3 / value1) ^ (1 / value5)))
                    ElseIf SolveForThird Then
                        Result = CDbl(CStr(value1 * value2 ^ value5 / value4 ^ value5))
                    ElseIf SolveForFourth Then
                        Result = CDbl(CStr(value2 * (value1 / value3) ^ (1 / value5)))
                    End If
                ' Reciprocal sum 1/v1 = 1/v2 + v3/v4 + 1/v5. Example: v2=2, v3=1, v4=4, v5=4 gives
                ' 0.5+0.25+0.25 = 1, so v1 = 1. Solving back, v4 = 1/(1 - 0.5 - 0.25) = 4.
                Case 90
                    If SolveForFirst Then
                        Result = CDbl(CStr(1 / (1 / value2 + value3 / value4 + 1 / value5)))
                    ElseIf SolveForSecond Then
                        Result = CDbl(CStr(1 / (1 / value1 - value3 / value4 - 1 / value5)))
                    ElseIf SolveForThird Then
                        ' v3 appears as a numerator over v4, so isolating it multiplies the
                        ' leftover reciprocal sum by v4 instead of inverting it. Example: (1 - 0.5
                        ' - 0.25)*4 = 1.
                        Result = CDbl(CStr((1 / value1 - 1 / value2 - 1 / value5) * value4))
                    ElseIf SolveForFourth Then
                        Result = CDbl(CStr(value3 / (1 / value1 - 1 / value2 - 1 / value5)))
                    ElseIf SolveForFifth Then
                        Result = CDbl(CStr(1 / (1 / value1 - value3 / value4 - 1 / value2)))
                    End If
            End Select
        End With
' Normal completion also falls through to this label, so the check below is what separates an
' error exit from a clean one.
L0:
        ' Err.Number is 0 after a clean run, so the handler runs only when a runtime error jumped
        ' here.
        If Err.Number > 0 Then ErrorHandler.HandleError(0)
    End Sub

End Module
