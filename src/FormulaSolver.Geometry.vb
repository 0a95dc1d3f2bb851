' Evaluates finance growth, triangle, section and solid-shape formulas. The formula routines read
' their inputs from shared module fields such as FirstTerm, InnerDimension, Depth, InputZ,
' FifthTerm and SideB, and pick a formula by the index passed in. They write the answer back to
' shared outputs (Result, SecondResult, or the Primary, Secondary and Tertiary outputs and labels)
' rather than returning it. The two solvers also use SolveFor flags to choose the unknown and
' report problems through the ByRef message. So inputs and flags must be set before a call and
' outputs read before the next call overwrites them. The last two routines copy form text into
' StreamGrid and keep running totals in text boxes and series arrays.
Partial Module FormulaSolver

    ''' <summary>
    ''' Treats formulaIndex 0 to 3 as growth relations among FirstTerm, InnerDimension, Depth (the
    ''' rate r in 1 + Depth) and InputZ (the period count), with FifthTerm as a per-period amount in
    ''' cases 2 and 3. The first flag found true in each ElseIf chain is the unknown written to
    ''' Result. If no flag in a chain is true, or formulaIndex is outside 0 to 3, Result keeps its
    ''' earlier value.
    ''' </summary>
    Public Sub SolveFinanceValue(ByRef message As String, formulaIndex As Integer)
        ' Any runtime error jumps to L0, which normal completion also falls into; the check there
        ' tells the two apart.
        On Error GoTo L0
        Dim dCL, dLB, dKD As Double
        With MainForm.DefInstance
            Select Case formulaIndex
                Case 0
                    ' Compound growth FirstTerm = InnerDimension·(1 + Depth)^InputZ; for example
                    ' 100, 0.05 and 2 give 100·1.1025 = 110.25.
                    If SolveForFirst = True Then
                        Result = InnerDimension * (1 + Depth) ^ InputZ
                    ElseIf SolveForThird = True Then
                        ' The period count is log(FirstTerm / InnerDimension) / log(1 + Depth);
                        ' the base-10 factors cancel in the ratio, so 110.25 and 100 at 0.05 give
                        ' 2. A non-positive ratio has no log, and Depth 0 makes the divisor zero.
                        dCL = FirstTerm / InnerDimension
                        dLB = Math.Log(dCL) / Math.Log(10)
                        dKD = Math.Log(1 + Depth) / Math.Log(10)
                        Result = dLB / dKD
                    ElseIf SolveForSecond = True Then
                        ' Inverts the same relation for the starting value: 110.25 / 1.1025 = 100.
                        Result = FirstTerm / (1 + Depth) ^ InputZ
                    ElseIf SolveForFourth = True Then
                        ' The rate is the InputZ-th root of the growth factor minus one:
                        ' 1.1025^(1/2) - 1 = 0.05. InputZ must not be zero.
                        dCL = FirstTerm / InnerDimension
                        Result = dCL ^ (1 / InputZ) - 1
                    End If
                Case 1
                    ' Simple growth FirstTerm = InnerDimension·(1 + Depth·InputZ); 100 at 0.05
                    ' over 4 periods gives 120.
                    If SolveForFirst = True Then
                        Result = InnerDimension * (1 + Depth * InputZ)
                    ElseIf SolveForThird = True Then
                        ' (120/100 - 1)/0.05 = 4 periods. The rate branch below divides the same
                        ' quantity by InputZ instead.
                        Result = (FirstTerm / InnerDimension - 1) / Depth
                    ElseIf SolveForSecond = True Then
                        Result = FirstTerm / (1 + (Depth * InputZ))
                    ElseIf SolveForFourth = True Then
                        Result = ((FirstTerm / InnerDimension) - 1) / InputZ
                    End If
                Case 2
                    If SolveForFirst = True Then
                        ' (1 + Depth - 1) is just Depth, so this is B·(1+r)^n - P·(1+r)·((1+r)^n -
                        ' 1)/r with P = FifthTerm. The extra (1 + r) grows each payment one more
                        ' period, and Depth 0 divides by zero.
                        Result = InnerDimension * (1 + Depth) ^ InputZ - FifthTerm * (1 + Depth) * (((1 + Depth) ^ InputZ - 1) / (1 + Depth - 1))
                    ElseIf SolveForFifth = True Then
                        ' Rearranges the same equation for FifthTerm: (B·(1+r)^n - F)·r /
                        ' (((1+r)^n - 1)·(1+r)).
                        Result = ((InnerDimension * (1 + Depth) ^ InputZ) - FirstTerm) * (1 + Depth - 1) / (((1 + Depth) ^ InputZ - 1) * (1 + Depth))
                    ElseIf SolveForThird = True Then
                        Dim Lambda As Double
                        Dim B As Double
                        Dim Zo As Double
                        ' Isolating (1+r)^n gives (P(1+r) - F·r)/(P(1+r) - B·r). Its log over
                        ' log(1 + Depth) is the period count, and the quotient must be positive
                        ' for the log to exist.
                        Lambda = FifthTerm * (1 + Depth) - FirstTerm * (1 + Depth - 1)
                        B = FifthTerm * (1 + Depth) - InnerDimension * (1 + Depth - 1)
                        Zo = Lambda / B
                        Result = Math.Log(Zo) / Math.Log(10)
                        Result = Result / (Math.Log(1 + Depth) / Math.Log(10))
                    ElseIf SolveForFourth Or SolveForSecond Then
                        message = ResourceStrings.caq(634886822)
                        Result = 0
                    End If
                Case 3
                    If SolveForFirst = True Then
                        ' Same shape as case 2 with the payment term added instead of subtracted,
                        ' so each branch here mirrors case 2 with FifthTerm's sign flipped.
                        Result = InnerDimension * (1 + Depth) ^ InputZ + FifthTerm * (1 + Depth) * (((1 + Depth) ^ InputZ - 1) / (1 + Depth - 1))
                    ElseIf SolveForFifth = True Then
                        Result = (FirstTerm - InnerDimension * (1 + Depth) ^ InputZ) * (1 + Depth - 1) / (((1 + Depth) ^ InputZ - 1) * (1 + Depth))
                    ElseIf SolveForThird = True Then
                        Dim Lambda As Double
                        Dim B As Double
                        Dim Zo As Double
                        ' (1+r)^n = (F·r + P(1+r))/(B·r + P(1+r)). For B 0, P 100, r 0.1 and F 231
                        ' this is 133.1/110 = 1.21, and log 1.21 / log 1.1 gives 2 periods.
                        Lambda = FirstTerm * (1 + Depth - 1) + FifthTerm * (1 + Depth)
                        B = InnerDimension * (1 + Depth - 1) + FifthTerm * (1 + Depth)
                        Zo = Lambda / B
                        Result = Math.Log(Zo) / Math.Log(10)
                        Result = Result / (Math.Log(1 + Depth) / Math.Log(10))
                    ElseIf SolveForFourth Or SolveForSecond Then
                        message = ResourceStrings.caq(634886822)
                        Result = 0
                    End If
            End Select
        End With
L0:
        ' Err.Number is 0 on the normal path, so ErrorHandler.HandleError runs only after a
        ' trapped error.
        If Err.Number > 0 Then ErrorHandler.HandleError(0)
    End Sub

    ''' <summary>
    ''' Solves a triangle with sides Depth, FifthTerm and SideB; FirstTerm, InnerDimension and
    ''' InputZ are the angles opposite them in that order, in radians. formulaIndex 0 uses the law
    ''' of cosines and 1 the law of sines, while 2 and 3 are area formulas. The first true flag in
    ''' each chain picks the unknown, with Op6Flag standing for SideB.
    ''' </summary>
    Public Sub SolveTriangle(ByRef message As String, formulaIndex As Integer)
        On Error GoTo L0
        Dim linearTerm, constantTerm, ratio As Double
        Dim beta, theta As Double

        With MainForm.DefInstance
            Select Case formulaIndex
                Case 0
                    If SolveForFirst = True Then
                        ' This ratio is cos(FirstTerm) = (FifthTerm² + SideB² -
                        ' Depth²)/(2·FifthTerm·SideB), written with numerator and denominator both
                        ' negated.
                        ratio = (Depth ^ 2 - FifthTerm ^ 2 - SideB ^ 2) / (-2 * FifthTerm * SideB)
                        ' Atan(-x/√(1-x²)) + 2·Atan(1) equals arccos x, since 2·Atan(1) is π/2;
                        ' sides 5, 3 and 4 give x = 0 and a right angle. At x = ±1 the division
                        ' yields an infinity that Atan still maps to 0 or π. For |x| > 1,
                        ' Math.Sqrt returns NaN and so does Result.
                        Result = Math.Atan(-ratio / Math.Sqrt(-ratio * ratio + 1)) + 2 * Math.Atan(1)
                    ElseIf SolveForSecond = True Then
                        ' Cosine of InnerDimension, the angle between Depth and SideB.
                        ratio = (-Depth ^ 2 + FifthTerm ^ 2 - SideB ^ 2) / (-2 * Depth * SideB)
                        Result = Math.Atan(-ratio / Math.Sqrt(-ratio * ratio + 1)) + 2 * Math.Atan(1)
                    ElseIf SolveForThird = True Then
                        ' Cosine of InputZ, the angle between Depth and FifthTerm.
                        ratio = (-Depth ^ 2 - FifthTerm ^ 2 + SideB ^ 2) / (-2 * FifthTerm * Depth)
                        Result = Math.Atan(-ratio / Math.Sqrt(-ratio * ratio + 1)) + 2 * Math.Atan(1)
                    ElseIf SolveForFourth = True Then
                        ' The branch is chosen by which two sides and which angle are positive;
                        ' zero or negative values count as unknown. An angle not enclosed by the
                        ' known sides leads to a quadratic in Depth, and the enclosed angle to the
                        ' direct law of cosines.
                        If (FifthTerm > 0 And SideB > 0 And InputZ > 0) Then
                            ' From SideB² = Depth² + FifthTerm² - 2·Depth·FifthTerm·cos(InputZ),
                            ' Depth satisfies Depth² + linearTerm·Depth + constantTerm = 0.
                            linearTerm = -2 * FifthTerm * Math.Cos(InputZ)
                            constantTerm = FifthTerm ^ 2 - SideB ^ 2
                            ' Result takes the root with +√, the larger of the two. A negative
                            ' discriminant makes it NaN.
                            beta = (-linearTerm + Math.Sqrt(linearTerm ^ 2 - 4 * constantTerm)) / 2
                            theta = (-linearTerm - Math.Sqrt(linearTerm ^ 2 - 4 * constantTerm)) / 2
                            Result = beta
                        ElseIf (FifthTerm > 0 And SideB > 0 And InnerDimension > 0) Then
                            ' Same quadratic, built from FifthTerm² = Depth² + SideB² -
                            ' 2·Depth·SideB·cos(InnerDimension).
                            linearTerm = -2 * SideB * Math.Cos(InnerDimension)
                            constantTerm = SideB ^ 2 - FifthTerm ^ 2
                            beta = (-linearTerm + Math.Sqrt(linearTerm ^ 2 - 4 * constantTerm)) / 2
                            theta = (-linearTerm - Math.Sqrt(linearTerm ^ 2 - 4 * constantTerm)) / 2
                            Result = beta
                        ElseIf (FifthTerm > 0 And SideB > 0 And FirstTerm > 0) Then
                            ' FirstTerm lies between FifthTerm and SideB, so Depth comes straight
                            ' out: 3, 4 and π/2 give 5.
                            Result = Math.Sqrt(FifthTerm ^ 2 + SideB ^ 2 - 2 * FifthTerm * SideB * Math.Cos(FirstTerm))
                        Else
                            ' Without a usable pair of sides and an angle, only the message is set
                            ' and Result is left as it was.
                            message = ResourceStrings.caq(634889599)
                        End If
                    ElseIf SolveForFifth = True Then
                        ' Solving for FifthTerm mirrors the Depth branch with those two sides
                        ' swapped. InnerDimension, enclosed by Depth and SideB, gives the direct
                        ' formula, and the other two angles each give a quadratic.
                        If (Depth > 0 And SideB > 0 And InputZ > 0) Then
                            linearTerm = -2 * Depth * Math.Cos(InputZ)
                            constantTerm = Depth ^ 2 - SideB ^ 2
                            beta = (-linearTerm + Math.Sqrt(linearTerm ^ 2 - 4 * constantTerm)) / 2
                            theta = (-linearTerm - Math.Sqrt(linearTerm ^ 2 - 4 * constantTerm)) / 2
                            Result = beta
                        ElseIf (Depth > 0 And SideB > 0 And InnerDimension > 0) Then
                            Result = Math.Sqrt(Depth ^ 2 + SideB ^ 2 - 2 * Depth * SideB * Math.Cos(InnerDimension))
                        ElseIf (Depth > 0 And SideB > 0 And FirstTerm > 0) Then
                            linearTerm = -2 * SideB * Math.Cos(FirstTerm)
                            constantTerm = SideB ^ 2 - Depth ^ 2
                            beta = (-linearTerm + Math.Sqrt(linearTerm ^ 2 - 4 * constantTerm)) / 2
                            theta = (-linearTerm - Math.Sqrt(linearTerm ^ 2 - 4 * constantTerm)) / 2
                            Result = beta
                        Else
                            message = ResourceStrings.caq(634889599)
                        End If
                    ElseIf Op6Flag = True Then
                        If (FifthTerm > 0 And Depth > 0 And InnerDimension > 0) Then
                            linearTerm = -2 * Depth * Math.Cos(InnerDimension)
                            constantTerm = Depth ^ 2 - FifthTerm ^ 2
                            beta = (-linearTerm + Math.Sqrt(linearTerm ^ 2 - 4 * constantTerm)) / 2
                            theta = (-linearTerm - Math.Sqrt(linearTerm ^ 2 - 4 * constantTerm)) / 2
                            Result = beta
                        ElseIf (FifthTerm > 0 And Depth > 0 And InputZ > 0) Then
                            Result = Math.Sqrt(Depth ^ 2 + FifthTerm ^ 2 - 2 * FifthTerm * Depth * Math.Cos(InputZ))
                        ElseIf (Depth > 0 And FifthTerm > 0 And FirstTerm > 0) Then
                            linearTerm = -2 * FifthTerm * Math.Cos(FirstTerm)
                            constantTerm = FifthTerm ^ 2 - Depth ^ 2
                            beta = (-linearTerm + Math.Sqrt(linearTerm ^ 2 - 4 * constantTerm)) / 2
                            theta = (-linearTerm - Math.Sqrt(linearTerm ^ 2 - 4 * constantTerm)) / 2
                            Result = beta
                        Else
                            message = ResourceStrings.caq(634889599)
                        End If
                    End If
                Case 1
                    If SolveForFirst = True Then
                        If (InnerDimension > 0 And Depth > 0 And FifthTerm > 0) Then
                            ' Law of sines: sin(FirstTerm) = sin(InnerDimension)·Depth /
                            ' FifthTerm.
                            ratio = Math.Sin(InnerDimension) * Depth / FifthTerm
                            ' -ratio² ≤ -1 means |ratio| ≥ 1. Here the message is set but the
                            ' arcsine below still runs, so Result becomes ±π/2 when |ratio| is
                            ' exactly 1 and NaN above it.
                            If -ratio * ratio <= -1 Then
                                message = ResourceStrings.caq(634889512)
                            End If

                            ' Atan(x/√(1-x²)) is arcsin x, so Result never exceeds π/2 in size.
                            Result = Math.Atan(ratio / Math.Sqrt(-ratio * ratio + 1))
                        ElseIf (InputZ > 0 And Depth > 0 And SideB > 0) Then
                            ratio = Math.Sin(InputZ) * Depth / SideB
                            If -ratio * ratio <= -1 Then
                                message = ResourceStrings.caq(634889690)
                            End If
                            Result = Math.Atan(ratio / Math.Sqrt(-ratio * ratio + 1))
                        Else
                            message = ResourceStrings.caq(634889599)
                        End If
                    ElseIf SolveForSecond = True Then
                        ' For InnerDimension the same range test ends the call with Exit Sub. That
                        ' leaves Result holding its earlier value and skips the L0 check.
                        If (FirstTerm > 0 And Depth > 0 And FifthTerm > 0) Then
                            ratio = Math.Sin(FirstTerm) * FifthTerm / Depth
                            If -ratio * ratio <= -1 Then
                                message = ResourceStrings.caq(634889690)
                                Exit Sub
                            End If
                            Result = Math.Atan(ratio / Math.Sqrt(-ratio * ratio + 1))
                        ElseIf (InputZ > 0 And SideB > 0 And FifthTerm > 0) Then
                            ratio = Math.Sin(InputZ) * FifthTerm / SideB
                            If -ratio * ratio <= -1 Then
                                message = ResourceStrings.caq(634889690)
                                Exit Sub
                            End If
                            Result = Math.Atan(ratio / Math.Sqrt(-ratio * ratio + 1))
                        Else
                            message = ResourceStrings.caq(634889599)
                            Exit Sub
                        End If
                    ElseIf SolveForThird = True Then
                        ' No range test is made on these ratios, so |ratio| > 1 yields NaN.
                        If (FirstTerm > 0 And Depth > 0 And SideB > 0) Then
                            ratio = Math.Sin(FirstTerm) * SideB / Depth
                            Result = Math.Atan(ratio / Math.Sqrt(-ratio * ratio + 1))
                        ElseIf (InnerDimension > 0 And FifthTerm > 0 And SideB > 0) Then
                            ratio = Math.Sin(InnerDimension) * SideB / FifthTerm
                            Result = Math.Atan(ratio / Math.Sqrt(-ratio * ratio + 1))
                        Else
                            message = ResourceStrings.caq(634889599)
                        End If
                    ElseIf SolveForFourth = True Then
                        If (FirstTerm > 0 And InnerDimension > 0 And FifthTerm > 0) Then
                            ' Depth = FifthTerm·sin(FirstTerm)/sin(InnerDimension); FirstTerm π/6,
                            ' InnerDimension π/2 and FifthTerm 10 give 5.
                            Result = FifthTerm * Math.Sin(FirstTerm) / Math.Sin(InnerDimension)
                        ElseIf (FirstTerm > 0 And InputZ > 0 And SideB > 0) Then
                            Result = SideB * Math.Sin(FirstTerm) / Math.Sin(InputZ)
                        Else
                            message = ResourceStrings.caq(634889599)
                        End If
                    End If
                Case 2
                    ' Cases 2 and 3 read FirstTerm and InnerDimension as two lengths, not angles.
                    ' Case 3 also multiplies by the sine of InputZ in radians, so 4, 5 and π/6
                    ' give 5.
                    Result = 0.5 * FirstTerm * InnerDimension
                Case 3
                    Result = 0.5 * FirstTerm * InnerDimension * Math.Sin(InputZ)
            End Select
        End With
L0:
        If Err.Number > 0 Then ErrorHandler.HandleError(0)
    End Sub

    ''' <summary>
    ''' Results go to Result and, for cases 9 to 15, 18 and 20, also to SecondResult. Every other
    ''' case leaves SecondResult holding whatever an earlier call put there.
    ''' </summary>
    Public Sub ComputeSectionProperties(sectionIndex As Integer)
        ' An index outside 0 to 20 matches no case, so Result and SecondResult both keep their old
        ' values.
        On Error GoTo L0
        With MainForm.DefInstance
            Select Case sectionIndex
                Case 0
                    ' Cases 2 and 8 use the same 4·FirstTerm/(3π) expression, so editing one does
                    ' not change the other.
                    Result = FirstTerm * InnerDimension / InputZ
                Case 1
                    Result = 2 * FirstTerm / 5
                Case 2
                    Result = 4 * FirstTerm / (3 * Pi)
                Case 3
                    Result = 2 * FirstTerm * InnerDimension / (3 * InputZ)
                Case 4
                    Result = FirstTerm ^ 3 / (12 * InnerDimension)
                Case 5
                    ' InputZ and Depth must differ, or both the cubic and the square differences
                    ' are zero and the quotient is 0/0.
                    Result = 2 * FirstTerm * (InputZ ^ 3 - Depth ^ 3) / (3 * InnerDimension * (InputZ ^ 2 - Depth ^ 2))
                Case 6
                    Result = 1 / 3 * FirstTerm
                Case 7
                    ' FirstTerm 3, InnerDimension 2 and InputZ 4 give 3·10/18 ≈ 1.667.
                    Result = FirstTerm * (InnerDimension + 2 * InputZ) / (3 * (InnerDimension + InputZ))
                Case 8
                    Result = 4 * FirstTerm / (3 * Pi)
                Case 9
                    Result = 0.5 * InnerDimension ^ 2 * FirstTerm
                    ' InnerDimension 2, FirstTerm 5 and InputZ 6 give Result 10 and SecondResult
                    ' 5·(12 + 36)/12 = 20.
                    SecondResult = FirstTerm * (3 * InnerDimension ^ 2 + (InputZ) ^ 2) / (12)
                Case 10
                    Result = (InnerDimension) ^ 2 * FirstTerm
                    SecondResult = 0.5 * InnerDimension ^ 2 * FirstTerm
                Case 11
                    Result = 0.5 * FirstTerm * (InnerDimension ^ 2 + InputZ ^ 2)
                    SecondResult = FirstTerm * (3 * InnerDimension ^ 2 + 3 * InputZ ^ 2 + Depth ^ 2) / (12)
                Case 12
                    Result = 0.3 * InnerDimension ^ 2 * FirstTerm
                    SecondResult = 0.0375 * FirstTerm * (4 * InnerDimension ^ 2 + InputZ ^ 2)
                Case 13
                    Result = 0.4 * InnerDimension ^ 2 * FirstTerm
                    ' Both outputs use the same expression in this case.
                    SecondResult = 0.4 * InnerDimension ^ 2 * FirstTerm
                Case 14
                    Result = FirstTerm * (InnerDimension ^ 2 + 0.75 * InputZ ^ 2)
                    SecondResult = FirstTerm * (4 * InnerDimension ^ 2 + 5 * InputZ ^ 2) / 8
                Case 15
                    ' Example: FirstTerm 2 and InnerDimension 6 give 2*216/12 = 36, and
                    ' SecondResult 8*6/12 = 4.
                    Result = FirstTerm * (InnerDimension) ^ 3 / (12)
                    SecondResult = FirstTerm ^ 3 * InnerDimension / 12
                Case 16
                    ' Case 17 subtracts the same term for InnerDimension, so an InnerDimension
                    ' larger than FirstTerm gives a negative Result.
                    Result = FirstTerm ^ 4 * Pi / 64
                Case 17
                    Result = (FirstTerm ^ 4 - InnerDimension ^ 4) * Pi / 64
                Case 18
                    ' The second value swaps the cube between FirstTerm and InnerDimension, as
                    ' cases 15 and 20 do.
                    Result = Pi * FirstTerm * (InnerDimension) ^ 3 / 4
                    SecondResult = Pi * FirstTerm ^ 3 * InnerDimension / 4
                Case 19
                    Result = 0.5412 * FirstTerm ^ 4
                Case 20
                    Result = FirstTerm * (InnerDimension) ^ 3 / 36
                    SecondResult = FirstTerm ^ 3 * (InnerDimension) / 48
            End Select
        End With
L0:
        If Err.Number > 0 Then ErrorHandler.HandleError(0)
    End Sub

    ''' <summary>
    ''' Fills up to three measures of the shape chosen by formulaIndex 0 to 43, and sets a label
    ''' from ResourceStrings for each output a case fills. The numeric comment inside each case
    ''' counts from 1, one ahead of the Case value.
    ''' </summary>
    Public Sub ComputeShapeGeometry(ByRef message As String, formulaIndex As Integer)
        On Error GoTo L0
        Dim sideArea As Double
        Dim coefficients(1, 1) As Double
        ' Outputs and labels are reset first, so an output a case leaves alone reads 0 with the
        ' default label rather than a value from the previous shape. PrimaryLabel starts empty,
        ' and the other two labels share one default string.
        PrimaryOutput = 0
        SecondaryOutput = 0
        TertiaryOutput = 0
        PrimaryLabel = String.Empty
        SecondaryLabel = ResourceStrings.caq(634698752)
        TertiaryLabel = ResourceStrings.caq(634698752)
        With MainForm.DefInstance
            Select Case formulaIndex
                Case 0
                    '1
                    If InnerDimension > FirstTerm Then ' Chequeando el espesor de las paredes
                        message = ResourceStrings.caq(634889621)
                    Else
                        PrimaryLabel = ResourceStrings.caq(634889310)
                        ' π(R² - r²): 3 and 1 give 8π ≈ 25.13. Equal values give 0, and the check
                        ' above stops a larger inner value.
                        PrimaryOutput = Pi * (FirstTerm ^ 2 - InnerDimension ^ 2)
                    End If
                Case 1
                    '2
                    PrimaryLabel = ResourceStrings.caq(634889292)
                    ' InputZ times a weighted sum of the squares; InnerDimension 2, FirstTerm 1
                    ' and InputZ 3 give π/12·3·9 ≈ 7.07.
                    PrimaryOutput = Pi / 12 * InputZ * (2 * InnerDimension ^ 2 + FirstTerm ^ 2)
                Case 2
                    '3
                    PrimaryLabel = ResourceStrings.caq(634889310)
                    SecondaryLabel = ResourceStrings.caq(634889264)
                    ' Radius FirstTerm gives πr² and 2πr.
                    PrimaryOutput = Pi * FirstTerm ^ 2
                    SecondaryOutput = 2 * Pi * FirstTerm
                Case 3
                    '4
                    PrimaryLabel = ResourceStrings.caq(634889247)
                    SecondaryLabel = ResourceStrings.caq(634889217)
                    TertiaryLabel = ResourceStrings.caq(634889453)
                    ' FirstTerm is an angle in radians and InnerDimension a radius: arc θ·r,
                    ' sector θ·r²/2 and segment r²/2·(θ - sin θ). θ = π/2 and r = 2 give π, π and
                    ' about 1.14.
                    PrimaryOutput = FirstTerm * InnerDimension
                    SecondaryOutput = FirstTerm * InnerDimension ^ 2 / 2
                    TertiaryOutput = InnerDimension ^ 2 / 2 * (FirstTerm - Math.Sin(FirstTerm))
                Case 4
                    '5
                    PrimaryLabel = ResourceStrings.caq(634889416)
                    SecondaryLabel = ResourceStrings.caq(634889405)
                    ' Radius FirstTerm and height InnerDimension. The surface adds the base πr² to
                    ' πr times the slant √(h² + r²).
                    PrimaryOutput = (1 / 3) * Pi * FirstTerm ^ 2 * InnerDimension
                    SecondaryOutput = Pi * FirstTerm * (FirstTerm + Math.Sqrt(InnerDimension ^ 2 + FirstTerm ^ 2))
                Case 5
                    '6
                    PrimaryLabel = ResourceStrings.caq(634889371)
                    ' Volume from two diameters and the height InputZ; equal diameters reduce it
                    ' to π/4·D²·h.
                    PrimaryOutput = Pi / 12 * InputZ * (InnerDimension ^ 2 + InnerDimension * FirstTerm + FirstTerm ^ 2)
                Case 6
                    '7'
                    PrimaryLabel = ResourceStrings.caq(634889292)
                    SecondaryLabel = ResourceStrings.caq(634889405)
                    PrimaryOutput = FirstTerm * InnerDimension * InputZ
                    ' 2, 3 and 4 give a volume of 24 and a surface of 2·(6 + 12 + 8) = 52.
                    SecondaryOutput = 2 * (FirstTerm * InnerDimension + InnerDimension * InputZ + InputZ * FirstTerm)
                Case 7
                    '8'
                    PrimaryLabel = ResourceStrings.caq(634889292)
                    SecondaryLabel = ResourceStrings.caq(634889364)
                    TertiaryLabel = ResourceStrings.caq(634889405)
                    PrimaryOutput = Pi * FirstTerm ^ 2 * InnerDimension
                    SecondaryOutput = 2 * Pi * FirstTerm * InnerDimension
                    ' TertiaryOutput is the side area plus both end caps, 2πr² + 2πrh.
                    TertiaryOutput = 2 * Pi * FirstTerm ^ 2 + (2 * Pi * FirstTerm * InnerDimension)
                Case 8
                    '9'
                    PrimaryLabel = ResourceStrings.caq(634889292)
                    SecondaryLabel = ResourceStrings.caq(634889405)
                    ' Volume and surface read different fields in this case: FifthTerm with
                    ' InnerDimension for the volume, and FirstTerm, InputZ and Depth for the
                    ' surface.
                    PrimaryOutput = (Pi / 4) * FifthTerm ^ 2 * InnerDimension
                    SecondaryOutput = Pi * FirstTerm * (InputZ + Depth + FirstTerm + Math.Sqrt(FirstTerm ^ 2 + (InputZ - Depth) ^ 2 / 4))
                Case 9
                    '10'
                    PrimaryLabel = ResourceStrings.caq(634890091)
                    SecondaryLabel = ResourceStrings.caq(634890064)
                    TertiaryLabel = ResourceStrings.caq(634890035)
                    ' Cases built only from fixed coefficients scale with FirstTerm: doubling it
                    ' doubles the length outputs, quadruples the squared ones and multiplies the
                    ' cubed ones by eight.
                    PrimaryOutput = 2.5981 * FirstTerm ^ 2
                    SecondaryOutput = 1 * FirstTerm
                    TertiaryOutput = 0.866 * FirstTerm
                Case 10
                    '11'
                    PrimaryLabel = ResourceStrings.caq(634889292)
                    ' An InnerDimension above FirstTerm makes this volume negative.
                    PrimaryOutput = Pi / 4 * InputZ * (FirstTerm ^ 2 - InnerDimension ^ 2)
                Case 11
                    '12'
                    PrimaryLabel = ResourceStrings.caq(634890012)
                    PrimaryOutput = 7.6942088 * FirstTerm ^ 2
                Case 12
                    '13'
                    PrimaryLabel = ResourceStrings.caq(634889292)
                    SecondaryLabel = ResourceStrings.caq(634889405)
                    PrimaryOutput = 7.6631189 * FirstTerm ^ 3
                    SecondaryOutput = 20.64572 * FirstTerm ^ 2
                Case 13
                    '14'
                    PrimaryLabel = ResourceStrings.caq(634890233)
                    SecondaryLabel = ResourceStrings.caq(634890064)
                    TertiaryLabel = ResourceStrings.caq(634890035)
                    PrimaryOutput = 11.1962 * FirstTerm ^ 2
                    SecondaryOutput = 1.9318 * FirstTerm
                    TertiaryOutput = 1.866 * FirstTerm
                Case 14
                    '15'
                    PrimaryLabel = ResourceStrings.caq(634890212)
                    ' π times the product of the two inputs.
                    PrimaryOutput = Pi * (FirstTerm * InnerDimension)
                Case 15
                    '16'
                    PrimaryLabel = ResourceStrings.caq(634889292)
                    SecondaryLabel = ResourceStrings.caq(634889405)
                    ' Cases 15 and 19 share these coefficients, as do cases 20 and 42 and cases 38
                    ' and 40; cases 12 and 43 differ only in rounding. Each copy is edited
                    ' separately.
                    PrimaryOutput = 2.1817 * FirstTerm ^ 3
                    SecondaryOutput = 8.6603 * FirstTerm ^ 2
                Case 16
                    '17'
                    PrimaryLabel = ResourceStrings.caq(634889292)
                    ' 4/3·π·FirstTerm·InnerDimension²; the next case squares FirstTerm instead and
                    ' adds a surface term.
                    PrimaryOutput = 4 / 3 * Pi * (FirstTerm * InnerDimension ^ 2)
                Case 17
                    '18'
                    PrimaryLabel = ResourceStrings.caq(634889292)
                    SecondaryLabel = ResourceStrings.caq(634889405)
                    PrimaryOutput = 4 / 3 * Pi * (FirstTerm ^ 2 * InnerDimension)
                    ' The surface term divides by InputZ and takes Log((1 + InputZ)/(1 - InputZ)),
                    ' so InputZ must lie strictly between 0 and 1 for a finite value. 0 yields NaN
                    ' and 1 an infinite log.
                    SecondaryOutput = 2 * Pi * FirstTerm ^ 2 + Pi * (InnerDimension ^ 2 / InputZ) * Math.Log((1 + InputZ) / (1 - InputZ))
                Case 18
                    '19'
                    PrimaryLabel = ResourceStrings.caq(634890177)
                    SecondaryLabel = ResourceStrings.caq(634890064)
                    TertiaryLabel = ResourceStrings.caq(634890035)
                    PrimaryOutput = 0.433 * FirstTerm ^ 2
                    SecondaryOutput = 0.5774 * FirstTerm
                    TertiaryOutput = 0.2887 * FirstTerm
                Case 19
                    '20'
                    PrimaryLabel = ResourceStrings.caq(634889292)
                    SecondaryLabel = ResourceStrings.caq(634889405)
                    PrimaryOutput = 2.1817 * FirstTerm ^ 3
                    SecondaryOutput = 8.6603 * FirstTerm ^ 2
                Case 20
                    '21'
                    PrimaryLabel = ResourceStrings.caq(634889292)
                    SecondaryLabel = ResourceStrings.caq(634889405)
                    PrimaryOutput = 0.4714 * FirstTerm ^ 3
                    SecondaryOutput = 3.4641 * FirstTerm ^ 2
                Case 21
                    '22'
                    PrimaryLabel = ResourceStrings.caq(634890146)
                    SecondaryLabel = ResourceStrings.caq(634890064)
                    TertiaryLabel = ResourceStrings.caq(634890035)
                    PrimaryOutput = 4.8284 * FirstTerm ^ 2
                    SecondaryOutput = 1.3065 * FirstTerm
                    TertiaryOutput = 1.2071 * FirstTerm
                Case 22
                    '23'
                    PrimaryLabel = ResourceStrings.caq(634889292)
                    PrimaryOutput = FirstTerm * InnerDimension * InputZ
                Case 23
                    '24
                    PrimaryLabel = ResourceStrings.caq(634889310)
                    PrimaryOutput = FirstTerm * InnerDimension
                Case 24
                    '25
                    PrimaryLabel = ResourceStrings.caq(634889310)
                    ' Two thirds of the FirstTerm·InnerDimension product.
                    PrimaryOutput = 2 / 3 * FirstTerm * InnerDimension
                Case 25
                    '26'
                    PrimaryLabel = ResourceStrings.caq(634890127)
                    SecondaryLabel = ResourceStrings.caq(634890064)
                    TertiaryLabel = ResourceStrings.caq(634890035)
                    PrimaryOutput = 1.7205 * FirstTerm ^ 2
                    SecondaryOutput = 0.8507 * FirstTerm
                    TertiaryOutput = 0.6882 * FirstTerm
                Case 26
                    '27'
                    PrimaryLabel = ResourceStrings.caq(634889292)
                    ' One third of the base FirstTerm·InnerDimension times the height InputZ.
                    PrimaryOutput = (1 / 3) * FirstTerm * InnerDimension * InputZ
                Case 27
                    '28'
                    PrimaryLabel = ResourceStrings.caq(634889292)
                    ' h/3·(A1 + A2 + √(A1·A2)) with areas FirstTerm·InnerDimension and
                    ' Depth·FifthTerm. Equal areas give h·A.
                    PrimaryOutput = InputZ / 3 * (FirstTerm * InnerDimension + Depth * FifthTerm + Math.Sqrt(FirstTerm * InnerDimension * Depth * FifthTerm))
                Case 28
                    '29'
                    PrimaryLabel = ResourceStrings.caq(634889310)
                    SecondaryLabel = ResourceStrings.caq(634889835)
                    PrimaryOutput = FirstTerm * InnerDimension
                    ' 3 and 4 give an area of 12 and a perimeter of 14.
                    SecondaryOutput = 2 * (FirstTerm + InnerDimension)
                Case 29
                    '30'
                    PrimaryLabel = ResourceStrings.caq(634889310)
                    PrimaryOutput = (1 / 2) * FirstTerm * InnerDimension
                Case 30
                    '31'
                    PrimaryLabel = ResourceStrings.caq(634889822)
                    SecondaryLabel = ResourceStrings.caq(634890064)
                    TertiaryLabel = ResourceStrings.caq(634890035)
                    PrimaryOutput = 1 * FirstTerm ^ 2
                    SecondaryOutput = 0.7071 * FirstTerm
                    TertiaryOutput = 0.5 * FirstTerm
                Case 31
                    '32'
                    PrimaryLabel = ResourceStrings.caq(634889292)
                    SecondaryLabel = ResourceStrings.caq(634889796)
                    PrimaryOutput = 4 / 3 * Pi * FirstTerm ^ 3
                    SecondaryOutput = 4 * Pi * FirstTerm ^ 2
                Case 32
                    '33'
                    PrimaryLabel = ResourceStrings.caq(634889292)
                    SecondaryLabel = ResourceStrings.caq(634889796)
                    ' Height InputZ between circles of radius FirstTerm and InnerDimension; the
                    ' surface term reads Depth as the sphere radius.
                    PrimaryOutput = Pi / 6 * InputZ * (3 * FirstTerm ^ 2 + 3 * InnerDimension ^ 2 + InputZ ^ 2)
                    SecondaryOutput = Pi * (2 * Depth * InputZ + FirstTerm ^ 2 + InnerDimension ^ 2)
                Case 33
                    '34'
                    PrimaryLabel = ResourceStrings.caq(634889292)
                    ' 0.75·d² equals 3·(d/2)², so FirstTerm is the base diameter and InputZ the
                    ' height.
                    PrimaryOutput = Pi / 6 * InputZ * (0.75 * FirstTerm ^ 2 + InputZ ^ 2)
                Case 34
                    '35'
                    PrimaryLabel = ResourceStrings.caq(634889292)
                    SecondaryLabel = ResourceStrings.caq(634889405)
                    PrimaryOutput = 2 / 3 * Pi * FirstTerm ^ 2 * InnerDimension
                    ' FirstTerm² - InnerDimension²/4 must not be negative, or Math.Sqrt returns
                    ' NaN.
                    SecondaryOutput = 2 * Pi * FirstTerm * (InnerDimension + Math.Sqrt(FirstTerm ^ 2 - InnerDimension ^ 2 / 4))
                Case 35
                    '36'
                    PrimaryLabel = ResourceStrings.caq(634889292)
                    SecondaryLabel = ResourceStrings.caq(634889405)
                    ' FirstTerm is the squared diameter and InnerDimension the other one; the
                    ' surface drops one FirstTerm factor and the 1/4.
                    PrimaryOutput = Pi ^ 2 / 4 * FirstTerm ^ 2 * InnerDimension
                    SecondaryOutput = Pi ^ 2 * FirstTerm * InnerDimension
                Case 36
                    '37'
                    PrimaryLabel = ResourceStrings.caq(634889310)
                    ' Mean of FirstTerm and InnerDimension times the height InputZ.
                    PrimaryOutput = 1 / 2 * (FirstTerm + InnerDimension) * InputZ
                    'Trapecio'
                Case 37
                    '38'
                    PrimaryLabel = ResourceStrings.caq(634889292)
                    PrimaryOutput = 1 / 2 * FirstTerm * InnerDimension * InputZ
                Case 38
                    '39'
                    PrimaryLabel = ResourceStrings.caq(634889292)
                    SecondaryLabel = ResourceStrings.caq(634889405)
                    PrimaryOutput = 0.1179 * (FirstTerm) ^ 3
                    SecondaryOutput = 1.7321 * (FirstTerm) ^ 2
                Case 39
                    '40'
                    PrimaryLabel = ResourceStrings.caq(634889292)
                    SecondaryLabel = ResourceStrings.caq(634889405)
                    PrimaryOutput = 2 / 3 * InnerDimension * FirstTerm ^ 2
                    ' sideArea holds 2·FirstTerm·InnerDimension. The surface adds half of πr² and
                    ' half of π·r·√(h² + r²) to it.
                    sideArea = 2 * FirstTerm * InnerDimension
                    SecondaryOutput = sideArea + (Pi / 2 * FirstTerm ^ 2) + (Pi / 2) * FirstTerm * Math.Sqrt(InnerDimension ^ 2 + FirstTerm ^ 2)
                Case 40
                    '41'
                    PrimaryLabel = ResourceStrings.caq(634889292)
                    SecondaryLabel = ResourceStrings.caq(634889405)
                    PrimaryOutput = 0.1179 * FirstTerm ^ 3
                    SecondaryOutput = 1.7321 * FirstTerm ^ 2
                Case 41
                    '42'
                    PrimaryLabel = ResourceStrings.caq(634889292)
                    SecondaryLabel = ResourceStrings.caq(634889405)
                    PrimaryOutput = 1 * FirstTerm ^ 3
                    SecondaryOutput = 6 * FirstTerm ^ 2
                Case 42
                    '43'
                    PrimaryLabel = ResourceStrings.caq(634889292)
                    SecondaryLabel = ResourceStrings.caq(634889405)
                    PrimaryOutput = 0.4714 * FirstTerm ^ 3
                    SecondaryOutput = 3.4641 * FirstTerm ^ 2
                Case 43
                    '44'
                    PrimaryLabel = ResourceStrings.caq(634889292)
                    SecondaryLabel = ResourceStrings.caq(634889405)
                    PrimaryOutput = 7.6631 * FirstTerm ^ 3
                    SecondaryOutput = 20.6458 * FirstTerm ^ 2
            End Select
        End With
L0:
        If Err.Number > 0 Then ErrorHandler.HandleError(0)

    End Sub

    ''' <summary>
    ''' Sizes StreamGrid and writes the name and value for row RowOffset - 1, with column 0 holding
    ''' names; headers are written only on the first call, while HeadersInitialized is 0. fstreams,
    ''' pstreams and nstream must hold integers and the other boxes numbers. CInt and CDbl throw on
    ''' other text, and with no On Error here the exception reaches the caller.
    ''' </summary>
    Public Sub FillStreamGrid()
        Dim j, i, c As Integer
        With MainForm.DefInstance
            ' 3 and 2 in the two stream boxes give 6 columns: 1 to 3 for the first group and 4 to
            ' 5 for the second.
            j = CInt(.fstreams.Text) + CInt(.pstreams.Text) + 1
            .StreamGrid.ColumnCount = j
            ' The 1000 extra rows keep row RowOffset - 1, written below, inside the grid;
            ' RowOffset must be at least 1.
            .StreamGrid.RowCount = 1000 + RowOffset
            ColumnTotal = CShort(CInt(.fstreams.Text) + CInt(.pstreams.Text) + 1)
            If HeadersInitialized = 0 Then
                ' The shared CurrentRowIndex is the loop counter, so it holds fstreams + 1
                ' afterwards. Headers go in row 0, since the grid indexer takes the column first.
                For CurrentRowIndex = 1 To CInt(.fstreams.Text)
                    .StreamGrid(CurrentRowIndex, 0).Value = ResourceStrings.caq(634889760) & CurrentRowIndex
                    ' Each header pass widens the column by 50 pixels; the flag keeps that from
                    ' repeating on later calls.
                    .StreamGrid.Columns(CurrentRowIndex).Width = .StreamGrid.Columns(CurrentRowIndex).Width + 50
                Next
                For c = 1 To CInt(.pstreams.Text)
                    ' The second group's headers follow the first group's columns and number
                    ' themselves from 1 again.
                    j = CInt(.fstreams.Text) + c
                    .StreamGrid(j, 0).Value = ResourceStrings.caq(634889749) & c
                    .StreamGrid.Columns(j).Width = .StreamGrid.Columns(j).Width + 50
                Next
                HeadersInitialized = 1
            End If
            'GUARDA EL NOMBRE DE LA COMPUERTA EN EL ESPACIO CORRESPONDIENTE'
            i = RowOffset - 1
            .StreamGrid(0, i).Value = .com_name.Text

            ' LastColumn receives the same row index i, as a Short.
            LastColumn = CShort(RowOffset - 1)
            'ALMACENA EL ROCE DE LA COMPUERTA EN EL ESPACIO CORRESPONDIENTE'
            j = CInt(.nstream.Text)
            ' Column nstream must be below the column count, or the indexer throws; box values 2,
            ' 3 and 4 put 24 in the cell.
            .StreamGrid(j, i).Value = CDbl(._Text5_1.Text) * CDbl(._Text5_2.Text) * CDbl(.Temp_change.Text)
            ' Subtracting the negated cell adds it to the total in _Text5_5, so 10 and 24 give 34.
            ._Text5_5.Text = CStr(CDbl(._Text5_5.Text) - CDbl(-.StreamGrid(j, i).Value))
            ' The new total is also stored under index nstream in row 1 of FirstSeriesValues,
            ' which must be dimensioned to hold that index.
            FirstSeriesValues(1, CInt(CDbl(.nstream.Text))) = CDbl(._Text5_5.Text)

        End With
    End Sub

    ''' <summary>
    ''' Writes the name and product into row CurrentColumn of the second group, in column fstreams +
    ''' nstream, which must already exist. It adds the product into _Text5_6 and records that total
    ''' in SecondSeriesValues.
    ''' </summary>
    Public Sub UpdateStreamRow()
        Dim j As Integer
        With MainForm.DefInstance
            .StreamGrid(0, CurrentColumn).Value = .com_name.Text
            'GUARDA EL ROCE DE LA COMPUERTA EN EL ESPACIO CORRESPONDIENTE'
            j = CInt(.fstreams.Text) + CInt(.nstream.Text)
            .StreamGrid(j, CurrentColumn).Value = CDbl(._Text5_1.Text) * CDbl(._Text5_2.Text) * CDbl(.Temp_change.Text)
            ' The same double negation as in FillStreamGrid adds the cell value to the running
            ' total.
            ._Text5_6.Text = CStr(CDbl(._Text5_6.Text) - CDbl(-.StreamGrid(j, CurrentColumn).Value))
            SecondSeriesValues(1, CInt(CDbl(.nstream.Text))) = CDbl(._Text5_6.Text)
            'COUNT ROW WATER _STREAMS'
            ProcessedCount = CShort(ProcessedCount + 1)
        End With

    End Sub

End Module
