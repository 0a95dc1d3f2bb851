' Computes the one unknown quantity of a numbered formula from the known quantities and writes the
' answer as text into the module-level Result. The caller picks the formula through e and marks
' the missing quantity by setting one of the SolveForFirst through SolveForFifth flags before the
' call. Parameters f, l, n, o and p hold the first to fifth quantities, and each branch reads only
' the slots other than the one it solves for. Some formula numbers are passed on to
' ComputeFirstResult or ComputeSecondResult instead. Where a formula has no answer for the chosen
' unknown, or a quadratic has no real root, a resource string is returned through c and Result is
' left alone.
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports System.Math
Imports Microsoft.VisualBasic.Interaction
Imports Microsoft.VisualBasic.PowerPacks

Partial Module FormulaSolver
    ''' <summary>
    ''' c is ByRef, so a message written to it reaches the caller. The flags are tested in If/ElseIf
    ''' order, so if more than one is set, the earliest one wins. If the set flag has no branch in
    ''' the chosen case (for example SolveForFifth in a three-quantity formula), nothing is assigned
    ''' and Result keeps its previous text. The same is true for an e value that no Case lists.
    ''' </summary>
    Public Sub SolveForUnknown(ByRef c As String, ByVal e As Integer, ByVal f As Double, ByVal l As Double, ByVal n As Double, ByVal o As Double, ByVal p As Double, ByVal u As Double)
        ' Any runtime error jumps to L0, which skips the rest of the Select. Double arithmetic in
        ' System.Math does not raise errors for division by zero, Sqrt of a negative number, or
        ' Acos/Asin outside [-1, 1]. It returns Infinity or NaN instead, and CStr turns those into
        ' text in Result.
        On Error GoTo L0
        Dim v, y, z, ac As Double, ag As WindowsApplication4.MainForm = WindowsApplication4.MainForm.DefInstance
        ' Each Case is one relation solved in turn for each of its quantities. Cases that share a
        ' list, and identical blocks such as 143, 146 and 150, give the same numbers for the same
        ' inputs.
        Select Case e
            ' Relation f = l / (n·cos o), with the angle in radians as System.Math expects.
            Case 277, 282
                If SolveForFirst = True Then
                    Result = CStr(l / (n * Cos(o)))
                ElseIf SolveForSecond = True Then
                    Result = CStr(f * (n * Cos(o)))
                ElseIf SolveForThird = True Then
                    Result = CStr(l / (f * Cos(o)))
                ElseIf SolveForFourth = True Then
                    ' Acos gives NaN when l/(f·n) falls outside [-1, 1], for example l=3, f=1,
                    ' n=2.
                    Result = CStr(Acos(l / (f * n)))
                End If
            Case 278, 283
                If SolveForFirst = True Then
                    Result = CStr(l / n)
                ElseIf SolveForSecond = True Then
                    Result = CStr(f * n)
                ElseIf SolveForThird = True Then
                    Result = CStr(l / f)
                End If
            ' The two quantities are negatives of each other, so either one is the negation of the
            ' other.
            Case 285
                If SolveForFirst = True Then
                    Result = CStr(-l)
                ElseIf SolveForSecond = True Then
                    Result = CStr(-f)
                End If
            Case 276, 279, 280, 281, 284, 286
                If SolveForFirst = True Then
                    Result = CStr(l * n)
                ElseIf SolveForSecond = True Then
                    Result = CStr(f / n)
                ElseIf SolveForThird = True Then
                    Result = CStr(f / l)
                End If
            ' Relation f·l = ln 2. For example, l = 0.5 gives f ≈ 0.6931 / 0.5 ≈ 1.386.
            Case 287
                If SolveForFirst = True Then
                    Result = CStr(Log(2) / l)
                ElseIf SolveForSecond = True Then
                    Result = CStr(Log(2) / f)
                End If
            ' Relation f² = l² + n²·o². Solving for the second quantity gives a square root of a
            ' difference, which is NaN when n·o exceeds f.
            Case 104
                If SolveForFirst = True Then
                    Result = CStr(Sqrt(l ^ 2 + (n ^ 2 * o ^ 2)))
                ElseIf SolveForSecond = True Then
                    Result = CStr(Sqrt(f ^ 2 - (n ^ 2 * o ^ 2)))
                ElseIf SolveForThird = True Then
                    Result = CStr(Sqrt((f ^ 2 - l ^ 2) / (o ^ 2)))
                ElseIf SolveForFourth = True Then
                    Result = CStr(Sqrt((f ^ 2 - l ^ 2) / (n ^ 2)))
                End If
            ' Relation f = −l·n²/2. Solving for n takes the square root of −2f/l, which is real
            ' only when f and l have opposite signs.
            Case 105
                If SolveForFirst = True Then
                    Result = CStr(-l * (n ^ 2) / 2)
                ElseIf SolveForSecond = True Then
                    Result = CStr(-2 * f / (n ^ 2))
                ElseIf SolveForThird = True Then
                    ' A resource string is put in front of the numeric root.
                    Result = ResourceStrings.caq(634808846) & CStr(Sqrt(-2 * f / l))
                End If
            Case 106
                If SolveForFirst = True Then
                    Result = CStr(l * Sqrt(2 * n / o))
                ElseIf SolveForSecond = True Then
                    Result = CStr(f / Sqrt(2 * n / o))
                ElseIf SolveForThird = True Then
                    Result = CStr(((f / l) ^ 2) * o / 2)
                ElseIf SolveForFourth = True Then
                    Result = CStr(2 * n / ((f / l) ^ 2))
                End If
            ' Relation f = 2·l·sin(n)/o. Case 108 is the same relation without the factor 2.
            Case 107
                If SolveForFirst = True Then
                    Result = CStr(2 * l * Sin(n) / o)
                ElseIf SolveForSecond = True Then
                    Result = CStr(f * o / (2 * Sin(n)))
                ElseIf SolveForThird = True Then
                    ' The ratio y is sin(n). Atan(y/Sqrt(1−y²)) equals Asin(y): y = 0.5 gives
                    ' Atan(0.5/0.866) ≈ 0.5236 (π/6). At |y| = 1 the division gives ±Infinity and
                    ' Atan returns ±π/2. When |y| > 1 the result is NaN.
                    y = f * o / (2 * l)
                    Result = CStr(Atan(y / Sqrt(-y * y + 1)))
                ElseIf SolveForFourth = True Then
                    Result = CStr(2 * l * Sin(n) / f)
                End If
            Case 108
                If SolveForFirst = True Then
                    Result = CStr(l * Sin(n) / o)
                ElseIf SolveForSecond = True Then
                    Result = CStr(f * o / Sin(n))
                ElseIf SolveForThird = True Then
                    ' Same Asin identity as in case 107, without the factor 2.
                    y = f * o / l
                    Result = CStr(Atan(y / Sqrt(-y * y + 1)))
                ElseIf SolveForFourth = True Then
                    Result = CStr(l * Sin(n) / f)
                End If
            ' Relation f = l²·sin(2n)/o. Case 110 writes sin(2n) as 2·sin n·cos n, so the numbers
            ' match.
            Case 109
                If SolveForFirst = True Then
                    Result = CStr((l ^ 2) * Sin(2 * n) / o)
                ElseIf SolveForSecond = True Then
                    ' A resource string is put in front of the square root.
                    Result = ResourceStrings.caq(634808846) & CStr(Sqrt((f * o) / (Sin(2 * n))))
                ElseIf SolveForThird = True Then
                    ' No solution is computed for the angle. A message is returned through c and
                    ' Result is left unchanged.
                    c = ResourceStrings.caq(634809083)
                ElseIf SolveForFourth = True Then
                    Result = CStr(((l ^ 2) * Sin(2 * n)) / f)
                End If
            Case 110
                If SolveForFirst = True Then
                    Result = CStr((l ^ 2) * 2 * Sin(n) * Cos(n) / (2 * o))
                ElseIf SolveForSecond = True Then
                    Result = CStr(Sqrt(f * 2 * o / (2 * Sin(n) * Cos(n))))
                ElseIf SolveForThird = True Then
                    c = ResourceStrings.caq(634809083)
                ElseIf SolveForFourth = True Then
                    Result = CStr(((l ^ 2) * 2 * Sin(n) * Cos(n)) / (2 * f))
                End If
            ' Relation l² = f² + 2·n·o. VB applies ^ before unary minus, so (−f ^ 2 + l ^ 2) means
            ' l² − f².
            Case 111
                If SolveForFirst = True Then
                    ' The first two branches put a resource string in front of the root.
                    Result = ResourceStrings.caq(634809029) & CStr(Sqrt(l ^ 2 - (2 * n * o)))
                ElseIf SolveForSecond = True Then
                    Result = ResourceStrings.caq(634809029) & CStr(Sqrt(f ^ 2 + (2 * n * o)))
                ElseIf SolveForThird = True Then
                    Result = CStr((-f ^ 2 + l ^ 2) / (2 * o))
                ElseIf SolveForFourth = True Then
                    Result = CStr((-f ^ 2 + l ^ 2) / (2 * n))
                End If
            ' Relation f = l·n·sin(o) − p·n²/2.
            Case 112
                If SolveForFirst = True Then
                    Result = CStr(l * n * Sin(o) - p * (n ^ 2) / 2)
                ElseIf SolveForSecond = True Then
                    Result = CStr(((f + (p * (n ^ 2)) / 2) / (n * Sin(o))))
                ElseIf SolveForThird = True Then
                    ' The relation is rearranged as a quadratic in n: (−p/2)·n² + l·sin(o)·n − f =
                    ' 0. y is the square root of its discriminant. With l=10, o=π/2, p=10 and f=5,
                    ' y = Sqrt(100 − 100) = 0 and both roots are 1. No check is made for a
                    ' negative discriminant, so both roots then become NaN.
                    y = Sqrt((l * Sin(o)) ^ 2 - 4 * (-p * -f / 2))
                    z = (-l * Sin(o) + y) / (2 * (-p / 2))
                    ac = (-l * Sin(o) - y) / (2 * (-p / 2))
                    ' Both roots are joined with a resource-string separator.
                    Result = CStr(z) & ResourceStrings.caq(634809011) & CStr(ac)
                ElseIf SolveForFourth = True Then
                    ' Same Asin identity as in case 107, solved for the angle o.
                    y = ((p * (n ^ 2)) / 2 + f) / (l * n)
                    Result = CStr(Atan(y / Sqrt(-y * y + 1)))
                ElseIf SolveForFifth = True Then
                    Result = CStr(2 * ((-f + (l * n * Sin(o))) / (n ^ 2)))
                End If
            ' Relation f = l·n·cos(o).
            Case 113
                If SolveForFirst = True Then
                    Result = CStr(l * n * Cos(o))
                ElseIf SolveForSecond = True Then
                    Result = CStr(f / (n * Cos(o)))
                ElseIf SolveForThird = True Then
                    Result = CStr(f / (l * Cos(o)))
                ElseIf SolveForFourth = True Then
                    y = f / (l * n)
                    ' Atan(−y/Sqrt(1−y²)) + π/2 equals Acos(y). y = 0.5 gives −π/6 + π/2 ≈ 1.0472
                    ' (π/3).
                    Result = CStr(Atan(-y / Sqrt(-y * y + 1)) + 2 * Atan(1))
                End If
            Case 114
                If SolveForFirst = True Then
                    ' Subtracting −n·o gives f = l + n·o.
                    Result = CStr(l - (-n * o))
                ElseIf SolveForSecond = True Then
                    Result = CStr(f - (n * o))
                ElseIf SolveForThird = True Then
                    Result = CStr((f - l) / o)
                ElseIf SolveForFourth = True Then
                    Result = CStr((f - l) / n)
                End If
            Case 115
                If SolveForFirst = True Then
                    Result = CStr(Sqrt(l ^ 2 + 2 * n * o))
                ElseIf SolveForSecond = True Then
                    Result = CStr(Sqrt(f ^ 2 - 2 * n * o))
                ElseIf SolveForThird = True Then
                    Result = CStr((f ^ 2 - l ^ 2) / (2 * o))
                ElseIf SolveForFourth = True Then
                    Result = CStr((f ^ 2 - l ^ 2) / (2 * n))
                End If
            ' Relation f = l·o + ½·n·o².
            Case 116
                If SolveForFirst = True Then
                    Result = CStr((l * o) + (0.5 * n * o ^ 2))
                ElseIf SolveForSecond = True Then
                    Result = CStr(((f - (0.5 * n * o ^ 2)) / o))
                ElseIf SolveForThird = True Then
                    Result = CStr((f - l * o) / (0.5 * o ^ 2))
                ElseIf SolveForFourth = True Then
                    ' Solving for o gives the quadratic ½·n·o² + l·o − f = 0. v is its
                    ' discriminant l² + 2·n·f.
                    v = l ^ 2 - 2 * n * -f
                    ' With a negative discriminant, a message goes through c and the Sub exits at
                    ' once. This skips the cleanup and the error check below, and Result keeps its
                    ' old value.
                    If v < 0 Then c = ResourceStrings.caq(634809000) : Exit Sub
                    ' The denominator 2·(½·n) reduces to n. With l=0, n=2 and f=4: v=16, so the
                    ' roots are −2 and 2, and ½·2·2² = 4 checks out. When n = 0 the roots become
                    ' Infinity or NaN.
                    z = (-l - Sqrt(v)) / (1 * n)
                    ac = (-l + Sqrt(v)) / (1 * n)
                    Result = CStr(z) & ResourceStrings.caq(634809011) & CStr(ac)
                End If
            Case 117
                ' Cases 117 and 118 pass the module-level FirstTerm, InnerDimension and InputZ
                ' rather than this call's parameters.
                ComputeSecondResult(FirstTerm, InnerDimension, InputZ, 1, 1, 1)
            Case 118
                ComputeFirstResult(FirstTerm, InnerDimension, InputZ, 1, 1, 1)
            Case 119
                If SolveForFirst = True Then
                    Result = CStr(l ^ 2 / n)
                ElseIf SolveForSecond = True Then
                    Result = CStr(Sqrt(f * n))
                ElseIf SolveForThird = True Then
                    Result = CStr(l ^ 2 / f)
                End If
            Case 120
                If SolveForFirst = True Then
                    Result = CStr(0.5 * (l * n ^ 2))
                ElseIf SolveForSecond = True Then
                    Result = CStr(f / (0.5 * n ^ 2))
                ElseIf SolveForThird = True Then
                    Result = CStr(Sqrt((f / (0.5 * l))))
                End If
            Case 121
                If SolveForFirst = True Then
                    Result = CStr(l * n * o)
                ElseIf SolveForSecond = True Then
                    Result = CStr(f / (n * o))
                ElseIf SolveForThird = True Then
                    Result = CStr(f / (l * o))
                ElseIf SolveForFourth = True Then
                    Result = CStr(f / (l * n))
                End If
            Case 122
                ' These formula numbers pass the first three quantities on unchanged, with 1 for
                ' the remaining arguments.
                ComputeFirstResult(f, l, n, 1, 1, 1)
            Case 123
                ComputeFirstResult(f, l, n, 1, 1, 1)
            Case 124
                ComputeFirstResult(f, l, n, 1, 1, 1)
            Case 125
                ' Relation f = n·l·o/p². Case 127 repeats it exactly.
                If SolveForFirst = True Then
                    Result = CStr((n * l * o) / (p ^ 2))
                ElseIf SolveForSecond = True Then
                    Result = CStr((f * p ^ 2) / (n * o))
                ElseIf SolveForThird = True Then
                    Result = CStr((f * p ^ 2) / (l * o))
                ElseIf SolveForFourth = True Then
                    Result = CStr((f * (p ^ 2)) / (n * l))
                ElseIf SolveForFifth = True Then
                    Result = CStr(Sqrt((l * n * o) / f))
                End If
            Case 126
                If SolveForFirst = True Then
                    Result = CStr(l * (n ^ 2))
                ElseIf SolveForSecond = True Then
                    Result = CStr(f / (n ^ 2))
                ElseIf SolveForThird = True Then
                    Result = CStr(Sqrt((f / l)))
                End If
            Case 127
                If SolveForFirst = True Then
                    Result = CStr(n * l * o / (p ^ 2))
                ElseIf SolveForSecond = True Then
                    Result = CStr(f * (p ^ 2) / (n * o))
                ElseIf SolveForThird = True Then
                    Result = CStr(f * (p ^ 2) / (l * o))
                ElseIf SolveForFourth = True Then
                    Result = CStr(f * (p ^ 2) / (n * l))
                ElseIf SolveForFifth = True Then
                    Result = CStr(Sqrt(l * n * o / f))
                End If
            Case 128
                If SolveForFirst = True Then
                    Result = CStr(n * l / (o ^ 2))
                ElseIf SolveForSecond = True Then
                    Result = CStr(f * (o ^ 2) / n)
                ElseIf SolveForThird = True Then
                    Result = CStr(f * (o ^ 2) / l)
                ElseIf SolveForFourth = True Then
                    Result = CStr(Sqrt((l * n) / f))
                End If
            ' Relation f = n·l·o/p, shared by cases 129 and 273.
            Case 129, 273
                If SolveForFirst = True Then
                    Result = CStr(n * l * o / p)
                ElseIf SolveForSecond = True Then
                    Result = CStr(f * p / (n * o))
                ElseIf SolveForThird = True Then
                    Result = CStr(f * p / (l * o))
                ElseIf SolveForFourth = True Then
                    Result = CStr(f * p / (n * l))
                ElseIf SolveForFifth = True Then
                    Result = CStr(l * n * o / f)
                End If
            Case 130
                ComputeSecondResult(f, l, n, 1, 1, 1)
            Case 131
                ComputeFirstResult(f, l, n, 1, 1, 1)
            ' Reciprocal sum 1/f = 1/l + 1/n. For example, l=2 and n=2 give 1/(0.5+0.5) = 1. Case
            ' 140 is the same.
            Case 132
                If SolveForFirst = True Then
                    Result = CStr(1 / (1 / l + (1 / n)))
                ElseIf SolveForSecond = True Then
                    Result = CStr(1 / (1 / f - (1 / n)))
                ElseIf SolveForThird = True Then
                    Result = CStr(1 / (1 / f - (1 / l)))
                End If
            ' Relation 1/f = (l − 1)·(1/n + 1/o). For example, l=1.5 and n=o=2 give 1/(0.5·1) = 2.
            Case 133
                If SolveForFirst = True Then
                    Result = CStr(1 / ((l - 1) * (1 / n + (1 / o))))
                ElseIf SolveForSecond = True Then
                    Result = CStr(1 + (1 / (f * (1 / n + (1 / o)))))
                ElseIf SolveForThird = True Then
                    Result = CStr(1 / ((1 / (f * (l - 1))) - (1 / o)))
                ElseIf SolveForFourth = True Then
                    Result = CStr(1 / ((1 / (f * (l - 1))) - (1 / n)))
                End If
            Case 134
                ComputeSecondResult(f, l, n, 1, 1, 1)
            Case 135
                ComputeSecondResult(f, l, n, 1, 1, 1)
            ' Relation f = l/n + 1. When f = 1, solving for n divides by zero and yields Infinity.
            Case 136
                If SolveForFirst = True Then
                    Result = CStr(l / n + 1)
                ElseIf SolveForSecond = True Then
                    Result = CStr((f - 1) * n)
                ElseIf SolveForThird = True Then
                    Result = CStr(l / (f - 1))
                End If
            Case 137
                ComputeSecondResult(f, l, n, 1, 1, 1)
            ' Relation f = n·l/(o·p).
            Case 138
                If SolveForFirst = True Then
                    Result = CStr(n * l / (o * p))
                ElseIf SolveForSecond = True Then
                    Result = CStr(f * p * o / n)
                ElseIf SolveForThird = True Then
                    Result = CStr(f * p * o / l)
                ElseIf SolveForFourth = True Then
                    Result = CStr(l * n / (p * f))
                ElseIf SolveForFifth = True Then
                    Result = CStr(l * n / (o * f))
                End If
            Case 139
                ComputeFirstResult(f, l, n, 1, 1, 1)
            Case 140
                If SolveForFirst = True Then
                    Result = CStr(1 / (1 / l + (1 / n)))
                ElseIf SolveForSecond = True Then
                    Result = CStr(1 / (1 / f - (1 / n)))
                ElseIf SolveForThird = True Then
                    Result = CStr(1 / (1 / f - (1 / l)))
                End If
            Case 141
                ' The two quantities are related by f = −l/2, so each is solved directly from the
                ' other.
                If SolveForFirst = True Then
                    Result = CStr(-l / 2)
                ElseIf SolveForSecond = True Then
                    Result = CStr(-2 * f)
                End If
            ' Sine-ratio relation f·sin o = l·sin n. Asin returns NaN when its argument leaves
            ' [-1, 1].
            Case 142
                If SolveForFirst = True Then
                    Result = CStr(l * (Sin(n) / Sin(o)))
                ElseIf SolveForSecond = True Then
                    Result = CStr(f * (Sin(o) / Sin(n)))
                ElseIf SolveForThird = True Then
                    Result = CStr(Asin((f / l) * Sin(o)))
                ElseIf SolveForFourth = True Then
                    Result = CStr(Asin(l * Sin(n) / f))
                End If
            ' Relation f = 2π·√(l/n). For example, l = n gives 2π ≈ 6.283.
            Case 143
                If SolveForFirst = True Then
                    Result = CStr(2 * Pi * (l / n) ^ 0.5)
                ElseIf SolveForSecond = True Then
                    Result = CStr((f / (2 * Pi)) ^ 2 * n)
                ElseIf SolveForThird = True Then
                    Result = CStr(l * (2 * Pi / f) ^ 2)
                End If
            ' Relation tan f = l·n²/o, so f is an angle in radians, found by Atan and inverted
            ' with Tan.
            Case 144
                If SolveForFirst = True Then
                    Result = CStr(Atan(l * (n ^ 2) / o))
                ElseIf SolveForSecond = True Then
                    Result = CStr(Tan(f) * o / (n ^ 2))
                ElseIf SolveForThird = True Then
                    Result = CStr(Sqrt(Tan(f) * o / l))
                ElseIf SolveForFourth = True Then
                    Result = CStr(l * (n ^ 2) / Tan(f))
                End If
            Case 145
                If SolveForFirst = True Then
                    Result = CStr(Atan(l / n))
                ElseIf SolveForSecond = True Then
                    Result = CStr(Tan(f) * n)
                ElseIf SolveForThird = True Then
                    Result = CStr(l / Tan(f))
                End If
            Case 146
                If SolveForFirst = True Then
                    Result = CStr(2 * Pi * (l / n) ^ 0.5)
                ElseIf SolveForSecond = True Then
                    Result = CStr((f / (2 * Pi)) ^ 2 * n)
                ElseIf SolveForThird = True Then
                    Result = CStr(l * (2 * Pi) ^ 2 / f ^ 2)
                End If
            Case 147
                If SolveForFirst = True Then
                    Result = CStr(l * (n / o) ^ 0.5)
                ElseIf SolveForSecond = True Then
                    Result = CStr(f / (n / o) ^ 0.5)
                ElseIf SolveForThird = True Then
                    Result = CStr((f / l) ^ 2 * o)
                ElseIf SolveForFourth = True Then
                    Result = CStr(n * (l ^ 2 / f ^ 2))
                End If
            ' Relation f² = l·(o² − p²)/n. The fifth branch computes √(o² − f²·n/l).
            Case 148
                If SolveForFirst = True Then
                    Result = CStr((l / n * (o ^ 2 - p ^ 2)) ^ 0.5)
                ElseIf SolveForSecond = True Then
                    Result = CStr((f ^ 2) * n / (o ^ 2 - p ^ 2))
                ElseIf SolveForThird = True Then
                    Result = CStr(l * (o ^ 2 - p ^ 2) / f ^ 2)
                ElseIf SolveForFourth = True Then
                    Result = CStr(Sqrt(f ^ 2 * n / l + p ^ 2))
                ElseIf SolveForFifth = True Then
                    Result = CStr(Sqrt(-1 * (f ^ 2 * n / l - o ^ 2)))
                End If
            ' Relation f = l·n·o²/(2p). The fourth branch solves for o with a ^0.5 root.
            Case 149
                If SolveForFirst = True Then
                    Result = CStr(l * n * (o ^ 2 / (2 * p)))
                ElseIf SolveForSecond = True Then
                    Result = CStr(f / (n * (o ^ 2 / (2 * p))))
                ElseIf SolveForThird = True Then
                    Result = CStr(f / (l * (o ^ 2 / (2 * p))))
                ElseIf SolveForFourth = True Then
                    Result = CStr(((2 * f * p) / (l * n)) ^ 0.5)
                ElseIf SolveForFifth = True Then
                    Result = CStr(l * n * o ^ 2 / (2 * f))
                End If
            Case 150
                If SolveForFirst = True Then
                    Result = CStr(2 * Pi * (l / n) ^ 0.5)
                ElseIf SolveForSecond = True Then
                    Result = CStr((f / (2 * Pi)) ^ 2 * n)
                ElseIf SolveForThird = True Then
                    Result = CStr(l * (2 * Pi) ^ 2 / f ^ 2)
                End If
            Case 151
                ComputeSecondResult(f, l, n, 1, 1, 1)
            ' The two quantities are reciprocals, so a zero input gives Infinity.
            Case 152
                If SolveForFirst = True Then
                    Result = CStr(1 / l)
                ElseIf SolveForSecond = True Then
                    Result = CStr(1 / f)
                End If
            Case 153
                If SolveForFirst = True Then
                    Result = CStr(2 * Pi * l)
                ElseIf SolveForSecond = True Then
                    Result = CStr(f / (2 * Pi))
                End If
            ' Relation f = √(l/n), used in reverse as l = f²·n.
            Case 154
                If SolveForFirst = True Then
                    Result = CStr((l / n) ^ 0.5)
                ElseIf SolveForSecond = True Then
                    Result = CStr(f ^ 2 * n)
                ElseIf SolveForThird = True Then
                    Result = CStr(l / f ^ 2)
                End If
            ' Relation f = l·n²·o. Case 156 divides by o instead of multiplying.
            Case 155
                If SolveForFirst = True Then
                    Result = CStr(l * (n ^ 2) * o)
                ElseIf SolveForSecond = True Then
                    Result = CStr(f / ((n ^ 2) * o))
                ElseIf SolveForThird = True Then
                    Result = CStr(Sqrt(f / (l * o)))
                ElseIf SolveForFourth = True Then
                    Result = CStr(f / (l * n ^ 2))
                End If
            Case 156
                If SolveForFirst = True Then
                    Result = CStr(l * (n ^ 2) / o)
                ElseIf SolveForSecond = True Then
                    Result = CStr(f * o / (n ^ 2))
                ElseIf SolveForThird = True Then
                    Result = CStr(Sqrt(f * o / l))
                ElseIf SolveForFourth = True Then
                    Result = CStr(l * n ^ 2 / f)
                End If
            ' Relation f = 2π·l·n. Case 158 is the same relation without n.
            Case 157
                If SolveForFirst = True Then
                    Result = CStr(2 * (Pi) * l * n)
                ElseIf SolveForSecond = True Then
                    Result = CStr(f / (2 * (Pi) * n))
                ElseIf SolveForThird = True Then
                    Result = CStr(f / (2 * (Pi) * l))
                End If
            Case 158
                If SolveForFirst = True Then
                    Result = CStr(2 * (Pi) * l)
                ElseIf SolveForSecond = True Then
                    Result = CStr(f / (2 * (Pi)))
                End If
        End Select
        ag = Nothing
L0:
        ' The normal path also reaches this label, but Err.Number is then 0, so the handler runs
        ' only after an error was trapped.
        If Err.Number > 0 Then Call ErrorHandler.HandleError(0)
    End Sub
End Module
