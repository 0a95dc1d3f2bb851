Imports System.Math

Partial Module FormulaSolver
    ''' <summary>
    ''' Solves the formula selected by e for whichever unknown the SolveFor flags mark, and writes
    ''' the answer as text into Result. c is ByRef so a message set here reaches the caller.
    ''' </summary>
    Public Sub RecalculateValue(ByRef c As String, ByVal e As Integer, ByVal f As Double, ByVal l As Double, ByVal n As Double, ByVal o As Double, ByVal p As Double, ByVal u As Double)

        ' Any runtime error in a case below jumps straight to L0, skipping every later statement,
        ' including the v = Nothing reset.
        On Error GoTo L0

        ' v is assigned on the next statement, and only the branches that read EquationInput
        ' controls go through it. Branches built on l, n, o and f, or on FirstTerm,
        ' InnerDimension, InputZ and Depth, never touch it.
        Dim v As WindowsApplication4.MainForm
        ' The form instance is read through DefInstance so the cases can read control text
        ' directly instead of relying on the numeric parameters.
        v = WindowsApplication4.MainForm.DefInstance

        ' Codes with no matching Case fall through without touching Result or c. Several codes
        ' share a branch where their formulas are the same.
        Select Case e
            ' The two branches are reciprocals of each other. With l = 4 the first gives 0.25, and
            ' f = 0.25 in the second gives 4 back.
            Case 258

                ' Only the first flag that is True is used, so the order of these ElseIf tests
                ' decides which unknown wins if more than one is set.
                If SolveForFirst Then
                    ' Division of Doubles by zero gives Infinity rather than raising an error, so
                    ' a zero input ends up as Infinity text in Result and the error handler is not
                    ' called.
                    Result = CStr(1 / l)
                ElseIf SolveForSecond Then
                    ' This branch reads f, the value the first branch produces, so each branch
                    ' undoes the other.
                    Result = CStr(1 / f)
                End If

            ' All three solved branches share the factor Depth / Log(FifthTerm / SideB). A ratio
            ' between 0 and 1 gives a negative Log, so the results change sign rather than
            ' failing.
            Case 274

                ' Example: InnerDimension, InputZ and Depth at 1, with FifthTerm / SideB equal to
                ' E (about 2.718), give Log = 1, so the result is 2 * Pi, about 6.283.
                If SolveForFirst Then
                    ' Log is the natural logarithm. FifthTerm / SideB must be positive for a real
                    ' result, and a ratio of exactly 1 makes the divisor zero.
                    Result = CStr(2 * Pi * InnerDimension * InputZ * (Depth / Log(FifthTerm / SideB)))
                ElseIf SolveForSecond Then
                    ' FirstTerm is divided by the same product with InnerDimension left out.
                    ' Feeding 6.283 back, with the other values at 1, returns 1.
                    Result = CStr(FirstTerm / (2 * Pi * InputZ * (Depth / Log(FifthTerm / SideB))))
                ElseIf SolveForThird Then
                    ' The same inversion, with InputZ left out. A zero InnerDimension or Depth
                    ' makes the divisor zero, giving Infinity, or NaN when FirstTerm is also zero.
                    Result = CStr(FirstTerm / (2 * Pi * InnerDimension * (Depth / Log(FifthTerm / SideB))))
                ElseIf SolveForFourth Then
                    ' This unknown is not solved. The message goes back through c and Result is
                    ' set to zero.
                    c = ResourceStrings.caq(634882758)
                    ' Result gets the text "0" next to the message, so the caller sees a defined
                    ' value here. Case 12 differs: it sets only c.
                    Result = CStr(0)
                ElseIf SolveForFifth Then
                    ' The fifth unknown passes caq a different argument from the fourth.
                    c = ResourceStrings.caq(634882718)
                    Result = CStr(0)
                End If

            ' Each branch isolates one of four values in f = l * n / o, reading f in place of the
            ' value being solved.
            Case 53

                If SolveForFirst Then
                    ' Example: l = 6, n = 2, o = 3 gives 4, and the second branch turns f = 4 back
                    ' into 4 * 3 / 2 = 6 for l.
                    Result = CStr(l * n / o)
                ElseIf SolveForSecond Then
                    ' CStr formats with the current culture, so the decimal separator in Result
                    ' follows the system settings.
                    Result = CStr(f * o / n)
                ElseIf SolveForThird Then
                    ' Example: f = 4, o = 3, l = 6 gives 12 / 6 = 2, recovering n.
                    Result = CStr(f * o / l)
                ElseIf SolveForFourth Then
                    ' Example: l = 6, n = 2, f = 4 gives 3, recovering o. A zero f gives Infinity
                    ' text rather than an error.
                    Result = CStr(l * n / f)
                End If

            ' EquationInput10 supplies the value the first branch would compute, and
            ' EquationInput1 to EquationInput4 hold the rest. Case 25 repeats these five formulas
            ' branch for branch.
            Case 273

                ' A blank text box also fails conversion to Double, so an empty input ends at L0
                ' rather than counting as zero.
                If SolveForFirst Then
                    ' Control Text values are Strings. Under late binding, * and / convert them to
                    ' Double at each use, so non-numeric text raises a conversion error that lands
                    ' at L0.
                    Result = CStr(v.EquationInput2.Text * v.EquationInput1.Text * v.EquationInput3.Text / v.EquationInput4.Text)

                ElseIf SolveForSecond Then
                    ' Example: EquationInput10 = 12, EquationInput4 = 2, EquationInput2 = 2 and
                    ' EquationInput3 = 3 give 24 / 6 = 4. That is the EquationInput1 that makes
                    ' the first branch return 12.
                    Result = CStr(v.EquationInput10.Text * v.EquationInput4.Text / (v.EquationInput2.Text * v.EquationInput3.Text))

                ElseIf SolveForThird Then
                    Result = CStr(v.EquationInput10.Text * v.EquationInput4.Text / (v.EquationInput1.Text * v.EquationInput3.Text))

                ElseIf SolveForFourth Then
                    ' With the same numbers, 24 / (2 * 4) = 3 recovers EquationInput3.
                    Result = CStr(v.EquationInput10.Text * v.EquationInput4.Text / (v.EquationInput2.Text * v.EquationInput1.Text))

                ElseIf SolveForFifth Then
                    ' The fifth unknown sits in the divisor of the first branch, so the first
                    ' branch's product is divided by EquationInput10. With the numbers above, 4 *
                    ' 2 * 3 / 12 = 2.
                    Result = CStr(v.EquationInput1.Text * v.EquationInput2.Text * v.EquationInput3.Text / v.EquationInput10.Text)

                End If

            ' This is a three-factor product with Sqrt(3) and Cos(Depth). The fourth branch
            ' divides out every factor except the cosine, so its result is the cosine value, not
            ' Depth.
            Case 272

                If SolveForFirst Then
                    ' 1.7320508075688772 is Sqrt(3). Cos and Sin take Depth as an angle in
                    ' radians.
                    Result = CStr(1.7320508075688772 * InnerDimension * InputZ * Cos(Depth))
                ElseIf SolveForSecond Then
                    ' Example: InnerDimension = 10, InputZ = 2 and Depth = 0 make Cos equal 1, and
                    ' the first branch gives about 34.64. This branch turns FirstTerm = 34.64 back
                    ' into about 10.
                    Result = CStr(FirstTerm / (1.7320508075688772 * InputZ * Cos(Depth)))
                ElseIf SolveForThird Then
                    ' At Depth = Pi / 2 the Double cosine is only close to zero, so the quotient
                    ' comes out very large instead of Infinity.
                    Result = CStr(FirstTerm / (1.7320508075688772 * InnerDimension * Cos(Depth)))
                ElseIf SolveForFourth Then
                    ' With the values above, 34.64 / (1.732 * 10 * 2) gives about 1, which is
                    ' Cos(0).
                    Result = CStr(FirstTerm / (1.7320508075688772 * InnerDimension * InputZ))
                End If

            ' The layout matches Case 272 with Sin in place of Cos. At Depth = 0 the first branch
            ' gives 0, and the second and third divide by zero.
            Case 271

                If SolveForFirst Then
                    ' Example: InnerDimension = 10, InputZ = 2 and Depth = Pi / 2 give about
                    ' 34.64.
                    Result = CStr(1.7320508075688772 * InnerDimension * InputZ * Sin(Depth))
                ElseIf SolveForSecond Then
                    Result = CStr(FirstTerm / (1.7320508075688772 * InputZ * Sin(Depth)))
                ElseIf SolveForThird Then
                    Result = CStr(FirstTerm / (1.7320508075688772 * InnerDimension * Sin(Depth)))
                ElseIf SolveForFourth Then
                    ' As in Case 272, this yields the sine factor itself: about 1 for the example
                    ' values.
                    Result = CStr(FirstTerm / (1.7320508075688772 * InnerDimension * InputZ))
                End If

            Case 270

                If SolveForFirst Then
                    ' Example: InnerDimension = 10 gives about 17.32. Case 267 uses the same pair
                    ' of formulas.
                    Result = CStr(InnerDimension * 1.7320508075688772)
                ElseIf SolveForSecond Then
                    ' This inverts the first branch: FirstTerm = 17.32 gives back about 10.
                    Result = CStr(FirstTerm / 1.7320508075688772)
                End If

            Case 251

                If SolveForFirst Then
                    ' Example: InnerDimension = 2, InputZ = 3, Depth = 4 gives 0.5 * 4 * 3 / 4 =
                    ' 1.5. The second branch returns Sqrt(1.5 * 4 / 1.5) = 2.
                    Result = CStr(0.5 * Pow(InnerDimension, 2.0) * InputZ / Depth)

                ElseIf SolveForSecond Then
                    ' Sqrt of a negative quotient returns NaN, not an error, so mixed-sign inputs
                    ' show NaN.
                    Result = CStr(Sqrt(FirstTerm * Depth / (0.5 * InputZ)))

                ElseIf SolveForThird Then
                    ' Example: FirstTerm = 1.5, Depth = 4 and InnerDimension = 2 give 6 / 2 = 3,
                    ' recovering InputZ.
                    Result = CStr(FirstTerm * Depth / (0.5 * Pow(InnerDimension, 2.0)))

                ElseIf SolveForFourth Then
                    ' With the same values, 0.5 * 4 * 3 / 1.5 = 4 recovers Depth. A zero FirstTerm
                    ' gives Infinity.
                    Result = CStr(0.5 * Pow(InnerDimension, 2.0) * InputZ / FirstTerm)

                End If

            ' Identical to Case 270 branch for branch.
            Case 267

                If SolveForFirst Then
                    Result = CStr(InnerDimension * 1.7320508075688772)
                ElseIf SolveForSecond Then
                    Result = CStr(FirstTerm / 1.7320508075688772)
                End If

            Case 268

                If SolveForFirst Then
                    ' For this code the first and second unknowns take each other's value
                    ' unchanged.
                    Result = CStr(InnerDimension)
                ElseIf SolveForSecond Then
                    Result = CStr(FirstTerm)
                End If

            ' Case 269 repeats Case 268: each unknown is set to the other value unchanged.
            Case 269

                If SolveForFirst Then
                    Result = CStr(InnerDimension)
                ElseIf SolveForSecond Then
                    Result = CStr(FirstTerm)
                End If

            ' The first branch is EquationInput1 times the square of EquationInput2. Example: 3
            ' and 2 give 12, and EquationInput10 = 12 with EquationInput2 = 2 gives 3 in the
            ' second branch.
            Case 41, 264, 266

                If SolveForFirst Then
                    ' Pow also receives the Text directly and converts it to Double before
                    ' squaring.
                    Result = CStr(v.EquationInput1.Text * Pow(v.EquationInput2.Text, 2))
                ElseIf SolveForSecond Then
                    ' Squaring makes the sign of EquationInput2 irrelevant here, but a zero
                    ' EquationInput2 makes the quotient Infinity.
                    Result = CStr(v.EquationInput10.Text / Pow(v.EquationInput2.Text, 2))
                ElseIf SolveForThird Then
                    ' Sqrt of a negative quotient gives NaN text. A zero divisor gives Infinity
                    ' instead.
                    Result = CStr(Sqrt(v.EquationInput10.Text / v.EquationInput1.Text))
                End If

            ' The first branch is the square of EquationInput1 over EquationInput2. Example: 6 and
            ' 4 give 9. The second branch gives Sqrt(9 * 4) = 6, and the third gives 36 / 9 = 4.
            Case 42, 245

                If SolveForFirst Then
                    Result = CStr(Pow(v.EquationInput1.Text, 2) / v.EquationInput2.Text)
                ElseIf SolveForSecond Then
                    ' Sqrt returns only the non-negative root, so a negative EquationInput1 comes
                    ' back positive here.
                    Result = CStr(Sqrt(v.EquationInput10.Text * v.EquationInput2.Text))
                ElseIf SolveForThird Then
                    Result = CStr(Pow(v.EquationInput1.Text, 2) / v.EquationInput10.Text)
                End If

            ' Half of EquationInput1 times the square of EquationInput2. Example: 4 and 3 give 18.
            ' The second branch gives 18 * 2 / 9 = 4, and the third gives Sqrt(36 / 4) = 3.
            Case 43

                If SolveForFirst Then
                    Result = CStr(0.5 * v.EquationInput1.Text * Pow(v.EquationInput2.Text, 2))

                ElseIf SolveForSecond Then
                    Result = CStr(v.EquationInput10.Text * 2.0 / Pow(v.EquationInput2.Text, 2))
                ElseIf SolveForThird Then
                    Result = CStr(Sqrt(v.EquationInput10.Text * 2.0 / v.EquationInput1.Text))
                End If

            ' The product of the two inputs. The second and third branches divide EquationInput10
            ' by the other input. Example: 5 and 4 give 20, and 20 / 4 returns 5.
            Case 44

                If SolveForFirst Then
                    Result = CStr(v.EquationInput1.Text * v.EquationInput2.Text)

                ElseIf SolveForSecond Then
                    ' A zero EquationInput2 gives Infinity, or NaN when EquationInput10 is also
                    ' zero. Neither raises an error or reaches L0.
                    Result = CStr(v.EquationInput10.Text / v.EquationInput2.Text)

                ElseIf SolveForThird Then
                    Result = CStr(v.EquationInput10.Text / v.EquationInput1.Text)
                End If

            ' Same three formulas as Case 44.
            Case 45

                If SolveForFirst Then
                    Result = CStr(v.EquationInput1.Text * v.EquationInput2.Text)

                ElseIf SolveForSecond Then
                    Result = CStr(v.EquationInput10.Text / v.EquationInput2.Text)

                ElseIf SolveForThird Then
                    Result = CStr(v.EquationInput10.Text / v.EquationInput1.Text)
                End If

            ' Same three formulas as Case 44.
            Case 46

                If SolveForFirst Then
                    Result = CStr(v.EquationInput1.Text * v.EquationInput2.Text)

                ElseIf SolveForSecond Then
                    Result = CStr(v.EquationInput10.Text / v.EquationInput2.Text)

                ElseIf SolveForThird Then
                    Result = CStr(v.EquationInput10.Text / v.EquationInput1.Text)
                End If

            ' Each branch is the reciprocal of 2 * Pi times the other two values. Example: 1 and 1
            ' / (2 * Pi) give 1. The second branch, with EquationInput10 = 1 and the same
            ' EquationInput2, returns 1.
            Case 47

                If SolveForFirst Then
                    Result = CStr(1 / (2 * Pi * v.EquationInput1.Text * v.EquationInput2.Text))

                ElseIf SolveForSecond Then
                    Result = CStr(1 / (2 * Pi * v.EquationInput10.Text * v.EquationInput2.Text))

                ElseIf SolveForThird Then
                    Result = CStr(1 / (2 * Pi * v.EquationInput10.Text * v.EquationInput1.Text))
                End If

            ' Same three formulas as Case 43.
            Case 48, 250

                If SolveForFirst Then
                    Result = CStr(0.5 * v.EquationInput1.Text * Pow(v.EquationInput2.Text, 2))

                ElseIf SolveForSecond Then
                    Result = CStr(v.EquationInput10.Text * 2.0 / Pow(v.EquationInput2.Text, 2))

                ElseIf SolveForThird Then
                    Result = CStr(Sqrt(v.EquationInput10.Text * 2.0 / v.EquationInput1.Text))
                End If

            ' The quotient of EquationInput1 and EquationInput2. Example: 12 and 4 give 3. The
            ' second branch gives 3 * 4 = 12, and the third gives 12 / 3 = 4.
            Case 49

                If SolveForFirst Then
                    Result = CStr(v.EquationInput1.Text / v.EquationInput2.Text)

                ElseIf SolveForSecond Then
                    Result = CStr(v.EquationInput10.Text * v.EquationInput2.Text)

                ElseIf SolveForThird Then
                    Result = CStr(v.EquationInput1.Text / v.EquationInput10.Text)
                End If

            ' Same three formulas as Case 44.
            Case 50

                If SolveForFirst Then
                    Result = CStr(v.EquationInput1.Text * v.EquationInput2.Text)

                ElseIf SolveForSecond Then
                    Result = CStr(v.EquationInput10.Text / v.EquationInput2.Text)

                ElseIf SolveForThird Then
                    Result = CStr(v.EquationInput10.Text / v.EquationInput1.Text)
                End If

            ' 2 * Pi times the product. Example: 1 and 2 give about 12.566, and dividing that by 2
            ' * Pi * 2 in the second branch returns 1.
            Case 51

                If SolveForFirst Then
                    Result = CStr(2 * Pi * v.EquationInput1.Text * v.EquationInput2.Text)

                ElseIf SolveForSecond Then
                    Result = CStr(v.EquationInput10.Text / (2 * Pi * v.EquationInput2.Text))

                ElseIf SolveForThird Then
                    Result = CStr(v.EquationInput10.Text / (2 * Pi * v.EquationInput1.Text))
                End If

            Case 52

                If SolveForFirst Then
                    ' The product under the root must be positive. Zero makes the whole expression
                    ' Infinity.
                    Result = CStr(1 / (2 * Pi * Sqrt(v.EquationInput1.Text * v.EquationInput2.Text)))

                ElseIf SolveForSecond Then
                    ' This reverses the first branch: squaring 1 / (2 * Pi * R) and dividing by
                    ' the other input leaves the unknown.
                    Result = CStr(Pow(1 / (2 * Pi * v.EquationInput10.Text), 2) / v.EquationInput2.Text)

                ElseIf SolveForThird Then
                    ' This mirrors the second branch with EquationInput1 and EquationInput2
                    ' swapped. Example: EquationInput10 = 1 / (2 * Pi) makes the squared term 1,
                    ' so the result is 1 / EquationInput1.
                    Result = CStr(Pow(1 / (2 * Pi * v.EquationInput10.Text), 2) / v.EquationInput1.Text)
                End If

            ' The same product and two quotients as Case 44, shared by seven codes.
            Case 40, 247, 253, 254, 259, 261, 262

                If SolveForFirst Then
                    Result = CStr(v.EquationInput1.Text * v.EquationInput2.Text)

                ElseIf SolveForSecond Then
                    Result = CStr(v.EquationInput10.Text / v.EquationInput2.Text)

                ElseIf SolveForThird Then
                    Result = CStr(v.EquationInput10.Text / v.EquationInput1.Text)
                End If

            ' The square of InnerDimension times Depth and InputZ. Example: 2, 3 and 5 give 60.
            ' The second branch gives Sqrt(60 / 15) = 2, the third 60 / 12 = 5 and the fourth 60 /
            ' 20 = 3.
            Case 34

                If SolveForFirst Then
                    Result = CStr(Pow(InnerDimension, 2) * Depth * InputZ)

                ElseIf SolveForSecond Then
                    ' A zero InputZ or Depth gives Infinity inside the root. A negative quotient
                    ' gives NaN.
                    Result = CStr(Sqrt(FirstTerm / (InputZ * Depth)))

                ElseIf SolveForThird Then
                    Result = CStr(FirstTerm / (Pow(InnerDimension, 2) * Depth))

                ElseIf SolveForFourth Then
                    Result = CStr(FirstTerm / (InputZ * Pow(InnerDimension, 2)))

                End If

            ' The square of InnerDimension times Depth, over InputZ. Example: 2, 3 and 4 give 3.
            ' The second branch gives Sqrt(3 * 4 / 3) = 2, the third 12 / 3 = 4 and the fourth 3 *
            ' 4 / 4 = 3.
            Case 35

                If SolveForFirst Then
                    Result = CStr(Pow(InnerDimension, 2) * Depth / InputZ)

                ElseIf SolveForSecond Then
                    Result = CStr(Sqrt(FirstTerm * InputZ / Depth))

                ElseIf SolveForThird Then
                    Result = CStr(Pow(InnerDimension, 2) * Depth / FirstTerm)

                ElseIf SolveForFourth Then
                    Result = CStr(FirstTerm * InputZ / Pow(InnerDimension, 2))
                End If

            ' A three-factor product shared by five codes. Example: 2, 3 and 4 give 24, and each
            ' later branch divides 24 by the two known factors, such as 24 / 12 = 2.
            Case 36, 252, 255, 256, 257

                If SolveForFirst Then
                    Result = CStr(InnerDimension * InputZ * Depth)

                ElseIf SolveForSecond Then
                    Result = CStr(FirstTerm / (InputZ * Depth))

                ElseIf SolveForThird Then
                    Result = CStr(FirstTerm / (InnerDimension * Depth))

                ElseIf SolveForFourth Then
                    Result = CStr(FirstTerm / (InnerDimension * InputZ))

                End If

            Case 37

                If SolveForFirst Then
                    ' "a - -b" adds the two values. With two String operands, + would concatenate
                    ' the text instead of summing it, while unary minus forces numeric conversion.
                    ' Example: 6 and 3 give 18 / 9 = 2.
                    Result = CStr(v.EquationInput1.Text * v.EquationInput2.Text / (v.EquationInput1.Text - -v.EquationInput2.Text))

                ElseIf SolveForSecond Then
                    ' Example: inputs 3 and 2 give 3 * 2 / (3 - 2) = 6, reversing the first
                    ' branch. Equal inputs make the divisor zero.
                    Result = CStr(v.EquationInput2.Text * v.EquationInput10.Text / (v.EquationInput2.Text - v.EquationInput10.Text))

                ElseIf SolveForThird Then
                    ' This mirrors the second branch with EquationInput1 in place of
                    ' EquationInput2. Example: 6 and 2 give 12 / 4 = 3.
                    Result = CStr(v.EquationInput1.Text * v.EquationInput10.Text / (v.EquationInput1.Text - v.EquationInput10.Text))

                End If

            ' The first branch is EquationInput1 * EquationInput3 / (EquationInput3 +
            ' EquationInput2). Example: EquationInput1 = 10, EquationInput2 = 3 and EquationInput3
            ' = 2 give 20 / 5 = 4.
            Case 38

                If SolveForFirst Then
                    ' The "- -" sum is used for the same reason as above: it keeps the arithmetic
                    ' numeric when the operands are Text.
                    Result = CStr(v.EquationInput1.Text * v.EquationInput3.Text / (v.EquationInput3.Text - -v.EquationInput2.Text))

                ElseIf SolveForSecond Then
                    ' With the example above, 4 * 5 / 2 = 10 returns EquationInput1.
                    Result = CStr((v.EquationInput10.Text * (v.EquationInput3.Text - -v.EquationInput2.Text)) / v.EquationInput3.Text)

                ElseIf SolveForThird Then
                    ' Example: (10 * 2 - 4 * 2) / 4 = 3, recovering EquationInput2.
                    Result = CStr((v.EquationInput1.Text * v.EquationInput3.Text - v.EquationInput10.Text * v.EquationInput3.Text) / v.EquationInput10.Text)

                ElseIf SolveForFourth Then
                    ' Example: 4 * 3 / (10 - 4) = 2, recovering EquationInput3. EquationInput1
                    ' equal to EquationInput10 makes the divisor zero.
                    Result = CStr(v.EquationInput10.Text * v.EquationInput2.Text / (v.EquationInput1.Text - v.EquationInput10.Text))

                End If

            ' Like Case 38 but with EquationInput2 in the numerator. Example: 10, 2 and 3 give 20
            ' / 5 = 4. The second branch returns 10, the third 12 / 6 = 2 and the fourth (20 - 8)
            ' / 4 = 3.
            Case 39
                If SolveForFirst Then
                    Result = CStr(v.EquationInput1.Text * v.EquationInput2.Text / (v.EquationInput3.Text - -v.EquationInput2.Text))

                ElseIf SolveForSecond Then
                    Result = CStr(v.EquationInput10.Text * (v.EquationInput3.Text - -v.EquationInput2.Text) / v.EquationInput2.Text)

                ElseIf SolveForThird Then
                    Result = CStr(v.EquationInput10.Text * v.EquationInput3.Text / (v.EquationInput1.Text - v.EquationInput10.Text))

                ElseIf SolveForFourth Then
                    Result = CStr((v.EquationInput1.Text * v.EquationInput2.Text - v.EquationInput10.Text * v.EquationInput2.Text) / v.EquationInput10.Text)

                End If

            ' The quotient of InnerDimension and InputZ. Example: 12 and 4 give 3. The second
            ' branch gives 3 * 4 = 12, and the third gives 12 / 3 = 4.
            Case 33, 242, 248, 260

                If SolveForFirst Then
                    Result = CStr(InnerDimension / InputZ)

                ElseIf SolveForSecond Then
                    Result = CStr(FirstTerm * InputZ)

                ElseIf SolveForThird Then
                    Result = CStr(InnerDimension / FirstTerm)

                End If

            ' Codes 1, 2, 3 and 5 hand off to other routines and set neither Result nor c here. An
            ' error those routines do not handle themselves is caught by this method's On Error
            ' and lands at L0.
            Case 1
                ' These calls pass fixed 1.0 arguments, not the entered values.
                SolveSqrtOfTwoProduct(1.0, 1.0, 1.0, 1.0, 1.0)
            Case 2
                SolveRootProductMixed(1.0, 1.0, 1.0, 1.0, 1.0)
            ' Code 3 makes the same call as code 1.
            Case 3
                SolveSqrtOfTwoProduct(1.0, 1.0, 1.0, 1.0, 1.0)
            Case 4

                If SolveForFirst Then
                    ' Example: inputs 2 and 8 give 2 * Sqrt(16) = 8. The second branch returns 64
                    ' / (4 * 8) = 2.
                    Result = CStr(2 * Sqrt(v.EquationInput1.Text * v.EquationInput2.Text))

                ElseIf SolveForSecond Then
                    Result = CStr(Pow(v.EquationInput10.Text, 2) / (4 * v.EquationInput2.Text))

                ElseIf SolveForThird Then
                    ' This mirrors the second branch. Example: 64 / (4 * 2) = 8, recovering
                    ' EquationInput2.
                    Result = CStr(Pow(v.EquationInput10.Text, 2) / (4 * v.EquationInput1.Text))

                End If

            ' Code 5 makes the same call as code 2.
            Case 5
                SolveRootProductMixed(1.0, 1.0, 1.0, 1.0, 1.0)
            ' A three-factor product of text inputs. Example: 2, 3 and 4 give 24, and each later
            ' branch divides EquationInput10 by the other two, such as 24 / 12 = 2.
            Case 6

                If SolveForFirst Then
                    Result = CStr(v.EquationInput1.Text * v.EquationInput2.Text * v.EquationInput3.Text)

                ElseIf SolveForSecond Then
                    Result = CStr(v.EquationInput10.Text / (v.EquationInput2.Text * v.EquationInput3.Text))

                ElseIf SolveForThird Then
                    Result = CStr(v.EquationInput10.Text / (v.EquationInput1.Text * v.EquationInput3.Text))

                ElseIf SolveForFourth Then
                    Result = CStr(v.EquationInput10.Text / (v.EquationInput1.Text * v.EquationInput2.Text))

                End If
            Case 7

                If SolveForFirst Then
                    ' 0.6666666666666666 is 2/3. Pow(x, 1.5) of a negative input returns NaN, so
                    ' both of those inputs must be zero or positive.
                    Result = CStr(0.6666666666666666 * v.EquationInput1.Text * v.EquationInput2.Text * Sqrt(2.0 * v.EquationInput3.Text) * ((Pow(v.EquationInput5.Text, 1.5) - Pow(v.EquationInput4.Text, 1.5))))

                ElseIf SolveForSecond Then
                    ' Multiplying by 3 / 2 undoes the 2/3 factor of the first branch, and the
                    ' remaining product is then divided out.
                    Result = CStr((v.EquationInput10.Text * 3.0 / 2.0) / (v.EquationInput2.Text * Sqrt(2.0 * v.EquationInput3.Text) * ((Pow(v.EquationInput5.Text, 1.5) - Pow(v.EquationInput4.Text, 1.5)))))

                ElseIf SolveForThird Then
                    ' This matches the second branch with EquationInput1 in the divisor instead of
                    ' EquationInput2. Equal EquationInput4 and EquationInput5 make the Pow
                    ' difference zero and the result Infinity.
                    Result = CStr((v.EquationInput10.Text * 3.0 / 2.0) / (v.EquationInput1.Text * Sqrt(2.0 * v.EquationInput3.Text) * ((Pow(v.EquationInput5.Text, 1.5) - Pow(v.EquationInput4.Text, 1.5)))))

                Else
                    ' Exit Select leaves without setting Result, so it keeps whatever value it
                    ' already held.
                    Exit Select
                End If
            ' The first branch is EquationInput1 * Sqrt(2 * (EquationInput2 * EquationInput3 +
            ' EquationInput4 / EquationInput5)). Example: 1, 2, 3, 2 and 1 give Sqrt(2 * (6 + 2))
            ' = 4.
            Case 8

                If SolveForFirst Then
                    ' Inside the root, "- -" turns the two terms into a numeric sum. A negative
                    ' total gives NaN.
                    Result = CStr(v.EquationInput1.Text * Sqrt(2.0 * (v.EquationInput2.Text * v.EquationInput3.Text - -v.EquationInput4.Text / v.EquationInput5.Text)))

                ElseIf SolveForSecond Then
                    ' This divides EquationInput10 by the same root. Example: 4 / 4 = 1,
                    ' recovering EquationInput1.
                    Result = CStr(v.EquationInput10.Text / Sqrt(2.0 * (v.EquationInput2.Text * v.EquationInput3.Text - -v.EquationInput4.Text / v.EquationInput5.Text)))

                ElseIf SolveForThird Then
                    ' Squaring the ratio undoes the root. The result is halved, the EquationInput4
                    ' / EquationInput5 term is removed, and the rest is divided by EquationInput3.
                    ' Example: (16 / 1 / 2 - 2) / 3 = 2, recovering EquationInput2.
                    Result = CStr((Pow(v.EquationInput10.Text, 2) / Pow(v.EquationInput1.Text, 2) / 2.0 - v.EquationInput4.Text / v.EquationInput5.Text) / v.EquationInput3.Text)

                ElseIf SolveForFourth Then
                    ' The third branch's numerator divided by EquationInput2 instead: (8 - 2) / 2
                    ' = 3, recovering EquationInput3.
                    Result = CStr((Pow(v.EquationInput10.Text, 2) / Pow(v.EquationInput1.Text, 2) / 2.0 - v.EquationInput4.Text / v.EquationInput5.Text) / v.EquationInput2.Text)

                Else
                    Exit Select
                End If
            ' Like Case 8 with an extra factor EquationInput2 outside the root, so every later
            ' input index shifts by one. Example: 1, 1, 2, 3, 2 and 1 give Sqrt(2 * (6 + 2)) = 4.
            Case 9

                If SolveForFirst Then
                    Result = CStr(v.EquationInput1.Text * v.EquationInput2.Text * Sqrt(2.0 * (v.EquationInput3.Text * v.EquationInput4.Text - -v.EquationInput5.Text / v.EquationInput6.Text)))

                ElseIf SolveForSecond Then
                    Result = CStr(v.EquationInput10.Text / (v.EquationInput2.Text * Sqrt(2.0 * (v.EquationInput3.Text * v.EquationInput4.Text - -v.EquationInput5.Text / v.EquationInput6.Text))))

                ElseIf SolveForThird Then
                    Result = CStr(v.EquationInput10.Text / (v.EquationInput1.Text * Sqrt(2.0 * (v.EquationInput3.Text * v.EquationInput4.Text - -v.EquationInput5.Text / v.EquationInput6.Text))))

                ElseIf SolveForFourth Then
                    ' Example: (Pow(4 / 1, 2) / 2 - 2) / 3 = 2, recovering EquationInput3.
                    Result = CStr((Pow(v.EquationInput10.Text / (v.EquationInput1.Text * v.EquationInput2.Text), 2) / 2.0 - v.EquationInput5.Text / v.EquationInput6.Text) / v.EquationInput4.Text)

                ElseIf SolveForFifth Then
                    ' Dividing by EquationInput3 instead gives (8 - 2) / 2 = 3 for EquationInput4.
                    Result = CStr((Pow(v.EquationInput10.Text / (v.EquationInput1.Text * v.EquationInput2.Text), 2) / 2.0 - v.EquationInput5.Text / v.EquationInput6.Text) / v.EquationInput3.Text)

                Else
                    Exit Select
                End If
            ' The first branch is EquationInput1 * Sqrt(2 * EquationInput2 / EquationInput3).
            ' Example: 3, 8 and 4 give 3 * 2 = 6. The third branch gives (6 / 3)^2 * 4 / 2 = 8,
            ' and the fourth gives 2 * 8 / 4 = 4.
            Case 10

                If SolveForFirst Then
                    Result = CStr(v.EquationInput1.Text * Sqrt(2.0 * (v.EquationInput2.Text / v.EquationInput3.Text)))

                ElseIf SolveForSecond Then
                    ' With the values above, 6 / 2 = 3 recovers EquationInput1.
                    Result = CStr(v.EquationInput10.Text / Sqrt(2.0 * (v.EquationInput2.Text / v.EquationInput3.Text)))

                ElseIf SolveForThird Then
                    Result = CStr(Pow(v.EquationInput10.Text / v.EquationInput1.Text, 2) * v.EquationInput3.Text / 2.0)

                ElseIf SolveForFourth Then
                    Result = CStr(2.0 * v.EquationInput2.Text / Pow(v.EquationInput10.Text / v.EquationInput1.Text, 2))

                End If

            ' Case 10 with an extra factor EquationInput2 before the root. Example: 1, 3, 8 and 4
            ' give 3 * 2 = 6. The fourth branch returns (6 / 3)^2 * 4 / 2 = 8, and the fifth
            ' returns 8 * 2 / 4 = 4.
            Case 11

                If SolveForFirst Then
                    Result = CStr(v.EquationInput1.Text * v.EquationInput2.Text * Sqrt(2.0 * (v.EquationInput3.Text / v.EquationInput4.Text)))

                ElseIf SolveForSecond Then
                    Result = CStr(v.EquationInput10.Text / (v.EquationInput2.Text * Sqrt(2.0 * (v.EquationInput3.Text / v.EquationInput4.Text))))

                ElseIf SolveForThird Then
                    Result = CStr(v.EquationInput10.Text / (v.EquationInput1.Text * Sqrt(2.0 * (v.EquationInput3.Text / v.EquationInput4.Text))))

                ElseIf SolveForFourth Then
                    Result = CStr(Pow(v.EquationInput10.Text / (v.EquationInput1.Text * v.EquationInput2.Text), 2) * v.EquationInput4.Text / 2.0)

                ElseIf SolveForFifth Then
                    Result = CStr(v.EquationInput3.Text * 2.0 / Pow(v.EquationInput10.Text / (v.EquationInput1.Text * v.EquationInput2.Text), 2))

                End If

            Case 12

                If SolveForFirst Then
                    ' The fourth power of the ratio must stay below 1. A ratio of exactly 1 makes
                    ' the first root zero, and the quotient becomes Infinity.
                    Result = CStr(v.EquationInput1.Text / Sqrt(1.0 - Pow(v.EquationInput2.Text / v.EquationInput3.Text, 4)) * Sqrt(2.0 * (v.EquationInput4.Text - v.EquationInput5.Text) / v.EquationInput6.Text))

                ElseIf SolveForSecond Then
                    ' Multiplying by the first root and dividing by the second reverses the first
                    ' branch. A negative EquationInput4 - EquationInput5 over a positive
                    ' EquationInput6 gives NaN from the second root.
                    Result = CStr(v.EquationInput10.Text * Sqrt(1.0 - Pow(v.EquationInput2.Text / v.EquationInput3.Text, 4)) / Sqrt(2.0 * (v.EquationInput4.Text - v.EquationInput5.Text) / v.EquationInput6.Text))

                Else
                    ' Only the first two unknowns are solved here. For the rest, only c is set and
                    ' Result is not assigned.
                    c = ResourceStrings.caq(634885494)
                End If

            ' Uses the same two formulas as Case 12, with a different caq argument for the other
            ' unknowns.
            Case 13

                If SolveForFirst Then
                    Result = CStr(v.EquationInput1.Text / Sqrt(1.0 - Pow(v.EquationInput2.Text / v.EquationInput3.Text, 4)) * Sqrt(2.0 * (v.EquationInput4.Text - v.EquationInput5.Text) / v.EquationInput6.Text))

                ElseIf SolveForSecond Then
                    Result = CStr(v.EquationInput10.Text * Sqrt(1.0 - Pow(v.EquationInput2.Text / v.EquationInput3.Text, 4)) / Sqrt(2.0 * (v.EquationInput4.Text - v.EquationInput5.Text) / v.EquationInput6.Text))

                Else
                    c = ResourceStrings.caq(634885455)
                End If

            ' Pi / 4 times the square of EquationInput1 times EquationInput2. Example: 2 and 3
            ' give about 9.425. The second branch gives Sqrt(9.425 * 4 / (Pi * 3)) = 2, and the
            ' third gives 9.425 * 4 / (Pi * 4) = 3.
            Case 14

                If SolveForFirst Then
                    Result = CStr(Pi / 4.0 * (Pow(v.EquationInput1.Text, 2) * v.EquationInput2.Text))

                ElseIf SolveForSecond Then
                    Result = CStr(Sqrt(v.EquationInput10.Text * 4.0 / (Pi * v.EquationInput2.Text)))

                ElseIf SolveForThird Then
                    Result = CStr(v.EquationInput10.Text * 4.0 / (Pi * Pow(v.EquationInput1.Text, 2)))

                End If

            ' Same three formulas as Case 14.
            Case 15

                If SolveForFirst Then
                    Result = CStr(Pi / 4.0 * (Pow(v.EquationInput1.Text, 2) * v.EquationInput2.Text))

                ElseIf SolveForSecond Then
                    Result = CStr(Sqrt(v.EquationInput10.Text * 4.0 / (Pi * v.EquationInput2.Text)))

                ElseIf SolveForThird Then
                    Result = CStr(v.EquationInput10.Text * 4.0 / (Pi * Pow(v.EquationInput1.Text, 2)))

                End If

            ' The difference of the two inputs. Example: 7 and 2 give 5. The second branch adds
            ' back 5 + 2 = 7, and the third gives 7 - 5 = 2.
            Case 16

                If SolveForFirst Then
                    Result = CStr(v.EquationInput1.Text - v.EquationInput2.Text)

                ElseIf SolveForSecond Then
                    Result = CStr(v.EquationInput10.Text - -v.EquationInput2.Text)

                ElseIf SolveForThird Then
                    Result = CStr(v.EquationInput1.Text - v.EquationInput10.Text)

                End If

            Case 17

                If SolveForFirst Then
                    ' Example: Text values "1", "2", "3" sum to 6 here, whereas chaining them with
                    ' + would concatenate them to "123".
                    Result = CStr(v.EquationInput1.Text - -v.EquationInput2.Text - -v.EquationInput3.Text)

                ElseIf SolveForSecond Then
                    ' Subtraction already converts String operands to numbers, so these lines need
                    ' no double negation.
                    Result = CStr(v.EquationInput10.Text - v.EquationInput2.Text - v.EquationInput3.Text)

                ElseIf SolveForThird Then
                    ' Example: a sum of 6 with the other inputs at 1 and 3 gives 6 - 1 - 3 = 2,
                    ' recovering EquationInput2.
                    Result = CStr(v.EquationInput10.Text - v.EquationInput1.Text - v.EquationInput3.Text)

                ElseIf SolveForFourth Then
                    Result = CStr(v.EquationInput10.Text - v.EquationInput1.Text - v.EquationInput2.Text)

                End If

            ' Same four formulas as Case 17.
            Case 18

                If SolveForFirst Then
                    Result = CStr(v.EquationInput1.Text - -v.EquationInput2.Text - -v.EquationInput3.Text)

                ElseIf SolveForSecond Then
                    Result = CStr(v.EquationInput10.Text - v.EquationInput2.Text - v.EquationInput3.Text)

                ElseIf SolveForThird Then
                    Result = CStr(v.EquationInput10.Text - v.EquationInput1.Text - v.EquationInput3.Text)

                ElseIf SolveForFourth Then
                    Result = CStr(v.EquationInput10.Text - v.EquationInput1.Text - v.EquationInput2.Text)

                End If

            ' The square of EquationInput1 over twice EquationInput2. Example: 6 and 3 give 6. The
            ' second branch gives Pow(36, 0.5) = 6, and the third gives 36 / 12 = 3.
            Case 19

                If SolveForFirst Then
                    Result = CStr(Pow(v.EquationInput1.Text, 2) / (2 * v.EquationInput2.Text))

                ElseIf SolveForSecond Then
                    Result = CStr(Pow(v.EquationInput10.Text * 2 * v.EquationInput2.Text, 0.5))

                ElseIf SolveForThird Then
                    Result = CStr(Pow(v.EquationInput1.Text, 2) / (2 * v.EquationInput10.Text))

                End If

            Case 20

                If SolveForFirst Then
                    ' Evaluation runs left to right: the product is divided by 3.599 and then
                    ' multiplied by 1000000.0.
                    Result = CStr(v.EquationInput1.Text * v.EquationInput2.Text / 3.599 * 1000000.0)

                ElseIf SolveForSecond Then
                    ' This reverses the first branch by applying the constants in the opposite
                    ' order. Example: EquationInput1 = 3.599 and EquationInput2 = 1 give 1000000,
                    ' and 1000000 * 3.599 / 1000000.0 / 1 returns 3.599.
                    Result = CStr(v.EquationInput10.Text * 3.599 / 1000000.0 / v.EquationInput2.Text)

                ElseIf SolveForThird Then
                    Result = CStr(v.EquationInput10.Text * 3.599 / 1000000.0 / v.EquationInput1.Text)

                End If

            ' The first branch subtracts both later inputs from EquationInput1. Example: 10, 3 and
            ' 2 give 5, and the second branch gives 5 + 3 + 2 = 10.
            Case 21

                If SolveForFirst Then
                    Result = CStr(v.EquationInput1.Text - v.EquationInput2.Text - v.EquationInput3.Text)

                ElseIf SolveForSecond Then
                    Result = CStr(v.EquationInput10.Text - -v.EquationInput2.Text - -v.EquationInput3.Text)

                ElseIf SolveForThird Then
                    ' The leading unary minus negates EquationInput10 before the rest of the
                    ' expression. This equals EquationInput1 - EquationInput10 - EquationInput3.
                    Result = CStr(-v.EquationInput10.Text - -v.EquationInput1.Text - v.EquationInput3.Text)

                ElseIf SolveForFourth Then
                    ' Example: -5 + 10 - 3 = 2, recovering EquationInput3.
                    Result = CStr(-v.EquationInput10.Text - -v.EquationInput1.Text - v.EquationInput2.Text)

                End If

            ' The first branch is EquationInput1 + EquationInput2 - EquationInput3 +
            ' EquationInput4. Example: 1, 2, 3 and 4 give 4.
            Case 22

                If SolveForFirst Then
                    Result = CStr(v.EquationInput1.Text - -v.EquationInput2.Text - v.EquationInput3.Text - -v.EquationInput4.Text)

                ElseIf SolveForSecond Then
                    ' With the example values, 4 - 2 + 3 - 4 = 1 returns EquationInput1.
                    Result = CStr(v.EquationInput10.Text - v.EquationInput2.Text - -v.EquationInput3.Text - v.EquationInput4.Text)

                ElseIf SolveForThird Then
                    Result = CStr(v.EquationInput10.Text - v.EquationInput1.Text - -v.EquationInput3.Text - v.EquationInput4.Text)

                ElseIf SolveForFourth Then
                    ' Each "- -" is an addition, so this is -EquationInput10 + EquationInput1 +
                    ' EquationInput2 + EquationInput4.
                    Result = CStr(-v.EquationInput10.Text - -v.EquationInput1.Text - -v.EquationInput2.Text - -v.EquationInput4.Text)

                ElseIf SolveForFifth Then
                    ' Example: 4 - 1 - 2 + 3 = 4, recovering EquationInput4.
                    Result = CStr(v.EquationInput10.Text - v.EquationInput1.Text - v.EquationInput2.Text - -v.EquationInput3.Text)

                End If

            ' The first branch is EquationInput1 * Sqrt(EquationInput2) / (EquationInput3 *
            ' EquationInput4)^0.75. Example: 2, 4, 1 and 16 give 4 / 8 = 0.5. The second branch
            ' gives 0.5 * 8 / 2 = 2, and the third gives Pow(2, 2) = 4.
            Case 23

                If SolveForFirst Then
                    Result = CStr(v.EquationInput1.Text * Pow(v.EquationInput2.Text, 0.5) / Pow(v.EquationInput3.Text * v.EquationInput4.Text, 0.75))

                ElseIf SolveForSecond Then
                    Result = CStr(v.EquationInput10.Text * Pow(v.EquationInput3.Text * v.EquationInput4.Text, 0.75) / Pow(v.EquationInput2.Text, 0.5))

                ElseIf SolveForThird Then
                    Result = CStr(Pow(v.EquationInput10.Text * Pow(v.EquationInput3.Text * v.EquationInput4.Text, 0.75) / v.EquationInput1.Text, 2))

                ElseIf SolveForFourth Then
                    ' Raising to 4/3 undoes the 0.75 power. Example: Pow(4 / 8 / 0.5, 4 / 3) = 1,
                    ' recovering EquationInput3.
                    Result = CStr(Pow(v.EquationInput1.Text * Pow(v.EquationInput2.Text, 0.5) / Pow(v.EquationInput4.Text, 0.75) / v.EquationInput10.Text, 4.0 / 3.0))

                ElseIf SolveForFifth Then
                    ' Example: Pow(4 / 1 / 0.5, 4 / 3) = Pow(8, 4 / 3) = 16, recovering
                    ' EquationInput4.
                    Result = CStr(Pow(v.EquationInput1.Text * Pow(v.EquationInput2.Text, 0.5) / Pow(v.EquationInput3.Text, 0.75) / v.EquationInput10.Text, 4.0 / 3.0))

                End If

            ' Repeats Case 273 branch for branch.
            Case 25

                If SolveForFirst Then
                    Result = CStr(v.EquationInput1.Text * v.EquationInput2.Text * v.EquationInput3.Text / v.EquationInput4.Text)

                ElseIf SolveForSecond Then
                    Result = CStr(v.EquationInput10.Text * v.EquationInput4.Text / (v.EquationInput3.Text * v.EquationInput2.Text))

                ElseIf SolveForThird Then
                    Result = CStr(v.EquationInput10.Text * v.EquationInput4.Text / (v.EquationInput3.Text * v.EquationInput1.Text))

                ElseIf SolveForFourth Then
                    Result = CStr(v.EquationInput10.Text * v.EquationInput4.Text / (v.EquationInput2.Text * v.EquationInput1.Text))

                ElseIf SolveForFifth Then
                    Result = CStr(v.EquationInput1.Text * v.EquationInput2.Text * v.EquationInput3.Text / v.EquationInput10.Text)

                End If

            ' Case 23 with the single input EquationInput3 under the 0.75 power. Example: 2, 4 and
            ' 16 give 4 / 8 = 0.5, and the third branch gives Pow(0.5 * 8 / 2, 2) = 4.
            Case 26

                If SolveForFirst Then
                    Result = CStr(v.EquationInput1.Text * Pow(v.EquationInput2.Text, 0.5) / Pow(v.EquationInput3.Text, 0.75))

                ElseIf SolveForSecond Then
                    Result = CStr(v.EquationInput10.Text * Pow(v.EquationInput3.Text, 0.75) / Pow(v.EquationInput2.Text, 0.5))

                ElseIf SolveForThird Then
                    Result = CStr(Pow(v.EquationInput10.Text * Pow(v.EquationInput3.Text, 0.75) / v.EquationInput1.Text, 2))

                ElseIf SolveForFourth Then
                    ' Example: Pow(2 * 2 / 0.5, 4 / 3) = 16, recovering EquationInput3.
                    Result = CStr(Pow(v.EquationInput1.Text * Pow(v.EquationInput2.Text, 0.5) / v.EquationInput10.Text, 4.0 / 3.0))

                End If

            ' EquationInput1 times the fourth root of EquationInput2, over the square root of
            ' EquationInput3. Example: 3, 16 and 4 give 3 * 2 / 2 = 3. The third branch gives
            ' Pow(3 * 2 / 3, 4) = 16, and the fourth gives Pow(3 * 2 / 3, 2) = 4.
            Case 27

                If SolveForFirst Then
                    Result = CStr(v.EquationInput1.Text * Pow(v.EquationInput2.Text, 0.25) / Pow(v.EquationInput3.Text, 0.5))

                ElseIf SolveForSecond Then
                    Result = CStr(v.EquationInput10.Text * Pow(v.EquationInput3.Text, 0.5) / Pow(v.EquationInput2.Text, 0.25))

                ElseIf SolveForThird Then
                    Result = CStr(Pow(v.EquationInput10.Text * Pow(v.EquationInput3.Text, 0.5) / v.EquationInput1.Text, 4))

                ElseIf SolveForFourth Then
                    Result = CStr(Pow(v.EquationInput1.Text * Pow(v.EquationInput2.Text, 0.25) / v.EquationInput10.Text, 2))

                End If

            Case 30

                If SolveForFirst Then
                    ' The expression under the root must be positive. If EquationInput1 equals
                    ' EquationInput2, the squared ratio minus 1 is zero and the result becomes
                    ' Infinity.
                    Result = CStr(1 / v.EquationInput1.Text * Sqrt(2.0 * (v.EquationInput3.Text - v.EquationInput4.Text) * v.EquationInput5.Text * v.EquationInput6.Text / (v.EquationInput4.Text * (Pow(v.EquationInput1.Text / v.EquationInput2.Text, 2) - 1.0))))

                Else
                    ' Only the first unknown has a formula. Any other choice sets only the message
                    ' in c.
                    c = ResourceStrings.caq(634885408)
                End If

            ' As in Case 30, only the first unknown is solved. An EquationInput3 / EquationInput2
            ' ratio of 1 makes the first root zero and the result Infinity. A ratio larger than 1
            ' in size gives NaN.
            Case 31

                If SolveForFirst Then
                    Result = CStr(v.EquationInput1.Text * v.EquationInput3.Text / Sqrt(1.0 - Pow(v.EquationInput3.Text / v.EquationInput2.Text, 2)) * Sqrt(2.0 * (v.EquationInput5.Text - v.EquationInput4.Text) / v.EquationInput6.Text))

                Else
                    c = ResourceStrings.caq(634885382)
                End If

            ' Same three formulas as the 33, 242, 248, 260 group.
            Case 32

                If SolveForFirst Then
                    Result = CStr(InnerDimension / InputZ)

                ElseIf SolveForSecond Then
                    Result = CStr(FirstTerm * InputZ)

                ElseIf SolveForThird Then
                    Result = CStr(InnerDimension / FirstTerm)

                End If

            Case 263, 265

                If SolveForFirst Then
                    ' These cases read the numeric parameters l, n, o and f instead of form text,
                    ' so no string conversion happens here.
                    Result = CStr(l * n * o)

                ElseIf SolveForSecond Then
                    ' Example: l, n and o = 2, 3 and 4 give 24 in the first branch, and f = 24
                    ' here gives 24 / 12 = 2.
                    Result = CStr(f / (o * n))

                ElseIf SolveForThird Then
                    Result = CStr(f / (o * l))

                ElseIf SolveForFourth Then
                    Result = CStr(f / (l * n))

                Else
                    ' No fifth unknown exists for these codes, so Result is left unchanged.
                    Exit Select
                End If

            ' Half the product of three values. Example: 2, 3 and 4 give 12, and the second branch
            ' gives 12 / 6 = 2.
            Case 249

                If SolveForFirst Then
                    Result = CStr(0.5 * InnerDimension * InputZ * Depth)

                ElseIf SolveForSecond Then
                    Result = CStr(FirstTerm / (0.5 * InputZ * Depth))

                ElseIf SolveForThird Then
                    Result = CStr(FirstTerm / (0.5 * Depth * InnerDimension))

                ElseIf SolveForFourth Then
                    Result = CStr(FirstTerm / (0.5 * InputZ * InnerDimension))

                End If

            ' InnerDimension * InputZ / Depth. Example: 6, 2 and 3 give 4. The second branch gives
            ' 4 * 3 / 2 = 6, the third 4 * 3 / 6 = 2 and the fourth 12 / 4 = 3.
            Case 243, 244

                If SolveForFirst Then
                    Result = CStr(InnerDimension * InputZ / Depth)

                ElseIf SolveForSecond Then
                    Result = CStr(FirstTerm * Depth / InputZ)

                ElseIf SolveForThird Then
                    Result = CStr(FirstTerm * Depth / InnerDimension)

                ElseIf SolveForFourth Then
                    Result = CStr(InnerDimension * InputZ / FirstTerm)

                End If

            ' l over the product of n and o. Example: 24, 3 and 4 give 2. The second branch gives
            ' 2 * 3 * 4 = 24, the third 24 / 8 = 3 and the fourth 24 / 6 = 4.
            Case 246

                If SolveForFirst Then
                    Result = CStr(l / (n * o))

                ElseIf SolveForSecond Then
                    Result = CStr(f * n * o)

                ElseIf SolveForThird Then
                    Result = CStr(l / (o * f))

                ElseIf SolveForFourth Then
                    Result = CStr(l / (n * f))

                End If

        End Select
        ' This is reached only when no error occurred, since an error jumps past it to L0.
        v = Nothing
' Both the normal path and the error path arrive here.
L0:
        ' Err.Number is nonzero only when an error was trapped above, so a successful solve skips
        ' the handler.
        If Err.Number > 0 Then
            ' An error inside a branch stops before the assignment, so Result still holds its
            ' value from before the call when this runs. The argument is the constant 0 rather
            ' than e.
            ErrorHandler.HandleError(0)
        End If

    End Sub

End Module
