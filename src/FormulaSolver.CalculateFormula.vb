' Evaluates one closed-form formula chosen by formulaId, reading its operands from the module's
' shared values (InnerDimension, InputZ, Depth, FifthTerm, SideB, _equationValueSeven and, for
' reverse solving, FirstTerm) and writing the answer as text into Result. The SolveForFirst
' through SolveForFifth flags pick which quantity is unknown. Most cases can only produce the
' first one; for any other choice they set message from ResourceStrings.caq with a case-specific
' key and set Result to "0". A runtime error jumps to L0 and is passed to
' ErrorHandler.HandleError. Callers must set the operands and flags before the call and read
' Result afterwards.
Option Strict Off
Option Explicit On

Imports System.Math

Partial Module FormulaSolver

    ''' <summary>
    ''' message is ByRef so the caller sees it, but it is written only on branches that refuse a
    ''' direction, so after a successful calculation it still holds whatever the caller passed in.
    ''' </summary>
    Public Sub CalculateFormula(ByVal formulaId As Integer, ByRef message As String)
        ' A runtime error skips the remaining steps and lands on L0; normal completion also falls
        ' through to L0, which is why the handler tests Err.Number before doing anything.
        On Error GoTo L0
        ' Scratch values used only by formula 395 to split its long expression into three parts.
        Dim firstPart As Double, lowerLog As Double, upperLog As Double
        With WindowsApplication4.MainForm.DefInstance
            ' Case values are matched by value, not position, so 400 sitting between 392 and 393
            ' changes nothing; an id with no Case leaves both Result and message untouched.
            Select Case formulaId
                Case 1000
                    If SolveForFirst = True Then
                        ' Plain product, e.g. InnerDimension 3 and InputZ 4 give "12".
                        Result = CStr(InnerDimension * InputZ)
                    Else
                        message = ResourceStrings.caq(634885178)
                        Result = CStr(0)
                    End If

                Case 363
                    If SolveForFirst = True Then
                        ' Same expression as case 364; the 0.2 is subtracted from Depth only
                        ' inside the second summand of the divisor.
                        Result = CStr(InnerDimension * InputZ * Depth / (2 * FifthTerm * SideB + InnerDimension * (Depth - 0.2)))
                    Else
                        message = ResourceStrings.caq(634885126)
                        Result = CStr(0)
                    End If

                Case 379
                    If SolveForFirst = True Then
                        ' Example: InnerDimension 5 and InputZ 250 give 5 * 1000 / 250 = "20".
                        Result = CStr(InnerDimension * 1000 / InputZ)
                    Else
                        message = ResourceStrings.caq(634885333)
                        Result = CStr(0)
                    End If

                Case 380
                    If SolveForFirst = True Then
                        Result = CStr(InnerDimension / (20 * InputZ + Depth))
                    Else
                        message = ResourceStrings.caq(634885287)
                        Result = CStr(0)
                    End If

                Case 381
                    If SolveForFirst = True Then
                        ' Twice the square root of 2 * InnerDimension * InputZ - InputZ ^ 2;
                        ' InnerDimension 5 and InputZ 2 give 2 * Sqrt(16) = "8". When InputZ
                        ' exceeds twice InnerDimension the base is negative and the 0.5 power
                        ' yields NaN.
                        Result = CStr(2 * ((2 * InnerDimension * InputZ - (InputZ ^ 2)) ^ 0.5))
                    Else
                        message = ResourceStrings.caq(634886003)
                        Result = CStr(0)
                    End If

                Case 382
                    If SolveForFirst = True Then
                        Result = CStr(InnerDimension ^ 2 * InputZ * (Depth - FifthTerm) / (18 * SideB))
                    Else
                        message = ResourceStrings.caq(634885967)
                        Result = CStr(0)
                    End If

                Case 383
                    If SolveForFirst = True Then
                        Result = CStr((InnerDimension - InputZ) * Depth / FifthTerm + InputZ)
                    Else
                        message = ResourceStrings.caq(634885914)
                        Result = CStr(0)
                    End If

                Case 384
                    If SolveForFirst = True Then
                        Result = CStr(1 / InnerDimension + InputZ / (Depth * FifthTerm))
                    Else
                        message = ResourceStrings.caq(634886133)
                        Result = CStr(0)
                    End If

                Case 385
                    If SolveForFirst = True Then
                        ' Divides a difference by the log of a ratio of distances from Depth;
                        ' Depth equal to InnerDimension makes that ratio's divisor zero, and equal
                        ' InnerDimension and InputZ give 0 / Log(1), which is NaN.
                        Result = CStr((InnerDimension - InputZ) / Log((Depth - InputZ) / (Depth - InnerDimension)))
                    Else
                        message = ResourceStrings.caq(634886087)
                        Result = CStr(0)
                    End If

                Case 386
                    If SolveForFirst = True Then
                        ' Cases 386, 387 and 390 share this cube-root term and differ only in the
                        ' leading factor (0.76, 0.95, 0.0926); 386 and 390 also share their
                        ' message key. A negative product under the root, such as InputZ below
                        ' Depth with the other operands positive, gives NaN because ^ with a
                        ' fractional exponent does not take odd roots of negatives.
                        Result = CStr(0.76 * InnerDimension * ((InputZ * (InputZ - Depth) * FifthTerm / (SideB / _equationValueSeven)) ^ (1 / 3)))
                    Else
                        message = ResourceStrings.caq(634886032)
                        Result = CStr(0)
                    End If

                Case 387
                    If SolveForFirst = True Then
                        Result = CStr(0.95 * InnerDimension * ((InputZ * (InputZ - Depth) * FifthTerm / (SideB / _equationValueSeven)) ^ (1 / 3)))
                    Else
                        message = ResourceStrings.caq(634885728)
                        Result = CStr(0)
                    End If

                Case 388
                    If SolveForFirst = True Then
                        ' Example: InnerDimension 6 and InputZ 3 give "8".
                        Result = CStr(4 * InnerDimension / InputZ)
                    Else
                        message = ResourceStrings.caq(634885680)
                        Result = CStr(0)
                    End If

                Case 389
                    If SolveForFirst = True Then
                        ' Pi comes from System.Math through the Imports at the top.
                        Result = CStr(InnerDimension / (InputZ * Pi * Depth))
                    Else
                        message = ResourceStrings.caq(634885634)
                        Result = CStr(0)
                    End If

                Case 390
                    If SolveForFirst = True Then
                        Result = CStr(0.0926 * InnerDimension * ((InputZ * (InputZ - Depth) * FifthTerm / (SideB / _equationValueSeven)) ^ (1 / 3)))
                    Else
                        message = ResourceStrings.caq(634886032)
                        Result = CStr(0)
                    End If

                Case 391
                    If SolveForFirst = True Then
                        ' The negative exponent means (Depth / FifthTerm) ^ -0.14 equals 1 /
                        ' (Depth / FifthTerm) ^ 0.14, so raising Depth lowers the result.
                        Result = CStr(InnerDimension * (InputZ ^ 0.67) * ((Depth / FifthTerm) ^ -0.14))
                    Else
                        message = ResourceStrings.caq(634885853)
                        Result = CStr(0)
                    End If

                Case 392
                    If SolveForFirst = True Then
                        ' The exponents are 0.33 rather than 1/3, so a product InnerDimension *
                        ' InputZ of 8 contributes about 1.986, not exactly 2.
                        Result = CStr(1.86 * ((InnerDimension * InputZ) ^ 0.33) * ((Depth / FifthTerm) ^ 0.33) * ((SideB / _equationValueSeven) ^ 0.14))
                    Else
                        message = ResourceStrings.caq(634885800)
                        Result = CStr(0)
                    End If

                Case 400
                    If SolveForFirst = True Then
                        ' Only InnerDimension is read here; InnerDimension 1 makes Log(1) zero,
                        ' Exp(0) is 1 and the result is exactly "0.0225".
                        Result = CStr(0.0225 * Exp(-0.0225 * (Log(InnerDimension) ^ 2)))
                    Else
                        message = ResourceStrings.caq(634884475)
                        Result = CStr(0)
                    End If

                Case 393
                    If SolveForFirst = True Then
                        Result = CStr(InnerDimension * (InputZ ^ -0.205) * (Depth ^ -0.505))
                    Else
                        message = ResourceStrings.caq(634884439)
                        Result = CStr(0)
                    End If

                Case 394
                    If SolveForFirst = True Then
                        Result = CStr(InnerDimension * (InputZ ^ 0.8) * (Depth ^ 0.33) * ((FifthTerm / SideB) ^ 0.14))
                    Else
                        message = ResourceStrings.caq(634885800)
                        Result = CStr(0)
                    End If

                Case 395
                    If SolveForFirst = True Then
                        ' Log of a non-positive argument returns NaN or negative infinity instead
                        ' of raising, so InputZ of 1 or other out-of-range inputs reach Result as
                        ' text without triggering the handler.
                        firstPart = ((InnerDimension ^ 2) + 1) * Log((1 - InputZ) / (1 - InnerDimension * InputZ))
                        ' lowerLog and upperLog differ only in the sign in front of the square
                        ' root.
                        lowerLog = (InnerDimension - 1) * Log(2 - InputZ * (InnerDimension + 1 - Sqrt((InnerDimension ^ 2) + 1)))
                        upperLog = (InnerDimension - 1) * Log(2 - InputZ * (InnerDimension + 1 + Sqrt((InnerDimension ^ 2) + 1)))
                        ' Dividing by lowerLog / upperLog equals multiplying firstPart by upperLog
                        ' / lowerLog; with InnerDimension 1 both logs are multiplied by zero, the
                        ' quotient is 0 / 0 and the result is NaN.
                        Result = CStr(firstPart / (lowerLog / upperLog))
                    Else
                        message = ResourceStrings.caq(634884386)
                        Result = CStr(0)
                    End If

                Case 396
                    If SolveForFirst = True Then
                        ' Ratio of two differences; Depth equal to FifthTerm makes the divisor
                        ' zero.
                        Result = CStr((InnerDimension - InputZ) / (Depth - FifthTerm))
                    Else
                        message = ResourceStrings.caq(634884605)
                        Result = CStr(0)
                    End If

                Case 397
                    If SolveForFirst = True Then
                        ' The numerator is the difference of the two differences and the Log takes
                        ' their ratio. Equal differences give 0 / Log(1), which is NaN, as does a
                        ' negative ratio.
                        Result = CStr(((InnerDimension - InputZ) - (Depth - FifthTerm)) / Log((InnerDimension - InputZ) / (Depth - FifthTerm)))
                    Else
                        message = ResourceStrings.caq(634886087)
                        Result = CStr(0)
                    End If

                Case 398
                    If SolveForFirst = True Then
                        ' Cases 398 and 399 use the same ratio InputZ / Depth, raised to 1 /
                        ' FifthTerm here and to FifthTerm in 399. Example: InnerDimension 1,
                        ' InputZ 8, Depth 1, FifthTerm 3 give 8 ^ (1/3) = 2 here and 512 in 399.
                        Result = CStr(InnerDimension * ((InputZ / Depth) ^ (1 / FifthTerm)))
                    Else
                        message = ResourceStrings.caq(634884517)
                        Result = CStr(0)
                    End If

                Case 399
                    If SolveForFirst = True Then
                        Result = CStr(InnerDimension * ((InputZ / Depth) ^ FifthTerm))
                    Else
                        message = ResourceStrings.caq(634884208)
                        Result = CStr(0)
                    End If

                Case 350
                    If SolveForFirst = True Then
                        ' ^ binds tighter than *, so only Depth is squared: InnerDimension 2,
                        ' InputZ 3 and Depth 4 give 0.5 * 2 * 3 * 16 = "48".
                        Result = CStr(0.5 * InnerDimension * InputZ * Depth ^ 2)
                    Else
                        message = ResourceStrings.caq(634884163)
                        Result = CStr(0)
                    End If

                Case 351
                    If SolveForFirst = True Then
                        ' Cases 351 and 352 share a message key, and both add 0.8 * InputZ to
                        ' another operand before multiplying.
                        Result = CStr(240 * InnerDimension * InputZ * (Depth + (0.8 * InputZ)) * FifthTerm)
                    Else
                        message = ResourceStrings.caq(634884126)
                        Result = CStr(0)
                    End If

                Case 352
                    If SolveForFirst = True Then
                        Result = CStr(InnerDimension * Pi * InputZ * Depth * FifthTerm * (SideB + (0.8 * InputZ)) * _equationValueSeven * 0.001)
                    Else
                        message = ResourceStrings.caq(634884126)
                        Result = CStr(0)
                    End If

                Case 353
                    If SolveForFirst = True Then
                        ' The only single-formula case whose Else computes instead of refusing:
                        ' any flag other than SolveForFirst returns FirstTerm / 0.5, the inverse
                        ' of this branch, so InnerDimension 10 gives "5" and FirstTerm 5 gives
                        ' "10".
                        Result = CStr(0.5 * InnerDimension)
                    Else
                        Result = CStr(FirstTerm / 0.5)
                    End If

                Case 354
                    If SolveForFirst = True Then
                        ' Cases 354 and 355 differ only in the sign of the Depth term. Example:
                        ' InnerDimension 3, InputZ 1, Depth 1, FifthTerm 0 give 0.5 * (4 - 4) = 0
                        ' here and 0.5 * (4 + 4) = 4 in 355.
                        Result = CStr(0.5 * ((InnerDimension + InputZ) - (Depth * (((InnerDimension - InputZ) ^ 2) + (4 * (FifthTerm ^ 2))))))
                    Else
                        message = ResourceStrings.caq(634884329)
                        Result = CStr(0)
                    End If

                Case 355
                    If SolveForFirst = True Then
                        Result = CStr(0.5 * ((InnerDimension + InputZ) + (Depth * (((InnerDimension - InputZ) ^ 2) + (4 * (FifthTerm ^ 2))))))
                    Else
                        message = ResourceStrings.caq(634884292)
                        Result = CStr(0)
                    End If

                Case 356
                    If SolveForFirst = True Then
                        Result = CStr(InnerDimension / (InputZ * ((Depth / 2) + FifthTerm)))
                    Else
                        message = ResourceStrings.caq(634884247)
                        Result = CStr(0)
                    End If

                Case 357
                    If SolveForFirst = True Then
                        ' Difference of fourth powers times Pi / 64: InnerDimension 2 and InputZ 0
                        ' give Pi * 16 / 64, about 0.785.
                        Result = CStr(Pi * ((InnerDimension ^ 4) - (InputZ ^ 4)) / 64)
                    Else
                        message = ResourceStrings.caq(634884962)
                        Result = CStr(0)
                    End If

                Case 358
                    If SolveForFirst = True Then
                        Result = CStr(InnerDimension / (Pi * (InputZ + Depth) * Depth))
                    Else
                        message = ResourceStrings.caq(634884925)
                        Result = CStr(0)
                    End If

                Case 361
                    If SolveForFirst = True Then
                        ' Sqrt returns a Double, so the division is floating point: a FifthTerm of
                        ' 1 or -1 makes the divisor zero and the result non-finite, and larger
                        ' magnitudes give NaN, neither of which raises an error for the handler.
                        Result = CStr(2 * InnerDimension * InputZ ^ 2 / (Depth ^ 2 * Sqrt(3 * (1 - FifthTerm ^ 2))))
                    Else
                        message = ResourceStrings.caq(634884925)
                        Result = CStr(0)
                    End If

                Case 362
                    If SolveForFirst = True Then
                        ' Each branch rearranges FirstTerm = 24 * InnerDimension * InputZ / Depth
                        ' ^ 3 for one unknown. Because this is an If/ElseIf chain, the first true
                        ' flag wins, and with no flag set Result keeps its old value. Example:
                        ' InnerDimension 1, InputZ 1, Depth 2 give 24 / 8 = 3, and the fourth
                        ' branch with FirstTerm 3 gives (24 / 3) ^ (1/3) = 2.
                        Result = CStr(24 * InnerDimension * InputZ / Depth ^ 3)
                    ElseIf SolveForSecond = True Then
                        Result = CStr(FirstTerm * Depth ^ 3 / (24 * InputZ))
                    ElseIf SolveForThird = True Then
                        Result = CStr(FirstTerm * Depth ^ 3 / (24 * InnerDimension))
                    ElseIf SolveForFourth = True Then
                        Result = CStr((24 * InnerDimension * InputZ / FirstTerm) ^ (1 / 3))
                    End If

                Case 364
                    If SolveForFirst = True Then
                        Result = CStr(InnerDimension * InputZ * Depth / (2 * FifthTerm * SideB + InnerDimension * (Depth - 0.2)))
                    Else
                        message = ResourceStrings.caq(634884925)
                        Result = CStr(0)
                    End If

                Case 365
                    If SolveForFirst = True Then
                        ' Only the first and third unknowns are solved; the third branch
                        ' multiplies FirstTerm by this same divisor and divides by InnerDimension.
                        Result = CStr(InnerDimension * InputZ / ((2 * Depth * FifthTerm) - (0.2 * InnerDimension)))
                    ElseIf SolveForSecond = True Then
                        ' Cases 365, 366 and 367 share this key for the second unknown and key
                        ' 634885042 for their last refused direction.
                        message = ResourceStrings.caq(634884873)
                        Result = CStr(0)
                    ElseIf SolveForThird = True Then
                        Result = CStr(FirstTerm * ((2 * Depth * FifthTerm) - (0.2 * InnerDimension)) / InnerDimension)
                    ElseIf SolveForFourth = True Then
                        message = ResourceStrings.caq(634885093)
                        Result = CStr(0)
                    ElseIf SolveForFifth = True Then
                        message = ResourceStrings.caq(634885042)
                        Result = CStr(0)
                    End If

                Case 366
                    If SolveForFirst = True Then
                        ' Same shape as 365 with 4 * Depth in the divisor, so InnerDimension equal
                        ' to 4 * Depth makes the divisor zero.
                        Result = CStr(InnerDimension * InputZ / ((4 * Depth) - InnerDimension))
                    ElseIf SolveForSecond = True Then
                        message = ResourceStrings.caq(634884873)
                        Result = CStr(0)
                    ElseIf SolveForThird = True Then
                        Result = CStr(FirstTerm * ((4 * Depth) - InnerDimension) / InnerDimension)
                    ElseIf SolveForFourth = True Then
                        message = ResourceStrings.caq(634885042)
                        Result = CStr(0)
                    End If

                Case 367
                    If SolveForFirst = True Then
                        ' Case 367 uses 2 * Depth where 366 uses 4 * Depth.
                        Result = CStr(InnerDimension * InputZ / ((2 * Depth) - InnerDimension))
                    ElseIf SolveForSecond = True Then
                        message = ResourceStrings.caq(634884873)
                        Result = CStr(0)
                    ElseIf SolveForThird = True Then
                        Result = CStr(FirstTerm * ((2 * Depth) - InnerDimension) / InnerDimension)
                    ElseIf SolveForFourth = True Then
                        message = ResourceStrings.caq(634885042)
                        Result = CStr(0)
                    End If

                Case 369
                    If SolveForFirst = True Then
                        ' Cases 369 and 370 differ only in the signs around SideB; here FifthTerm
                        ' equal to SideB makes the inner divisor zero. Example for 370:
                        ' InnerDimension 1, InputZ 2, Depth 1, FifthTerm 1, SideB 1 give 1 * (3 /
                        ' 2) = 1.5.
                        Result = CStr(InnerDimension * InputZ / (2 * Depth) * ((2 * FifthTerm - SideB) / (FifthTerm - SideB)))
                    Else
                        message = ResourceStrings.caq(634884329)
                        Result = CStr(0)
                    End If

                Case 370
                    If SolveForFirst = True Then
                        Result = CStr(InnerDimension * InputZ / (2 * Depth) * ((2 * FifthTerm + SideB) / (FifthTerm + SideB)))
                    Else
                        message = ResourceStrings.caq(634884329)
                        Result = CStr(0)
                    End If

                Case 371
                    If SolveForFirst = True Then
                        ' Evaluated left to right: InnerDimension * InputZ / Depth is scaled by
                        ' one minus a fraction that stays below one half when all operands are
                        ' positive.
                        Result = CStr(InnerDimension * InputZ / Depth * (1 - (InputZ * FifthTerm / (2 * (SideB + InputZ * FifthTerm)))))
                    Else
                        message = ResourceStrings.caq(634884329)
                        Result = CStr(0)
                    End If

                Case 372
                    If SolveForFirst = True Then
                        Result = CStr(InnerDimension * InputZ / Depth * (1 - 0.5 * (InputZ / FifthTerm)))
                    Else
                        message = ResourceStrings.caq(634884329)
                        Result = CStr(0)
                    End If

                Case 373
                    If SolveForFirst = True Then
                        ' Each branch isolates one quantity of FirstTerm = InnerDimension * InputZ
                        ' ^ 2 / (2 * Depth * FifthTerm). Example: 2, 3, 1, 1 give 18 / 2 = 9, and
                        ' the third branch with FirstTerm 9 returns Sqrt(2 * 9 * 1 * 1 / 2) = 3,
                        ' taking only the positive root.
                        Result = CStr(InnerDimension * InputZ ^ 2 / (2 * Depth * FifthTerm))
                    ElseIf SolveForSecond = True Then
                        Result = CStr(2 * FirstTerm * Depth * FifthTerm / InputZ ^ 2)
                    ElseIf SolveForThird = True Then
                        Result = CStr(Sqrt(2 * FirstTerm * Depth * FifthTerm / InnerDimension))
                    ElseIf SolveForFourth = True Then
                        Result = CStr(InnerDimension * InputZ ^ 2 / (2 * FirstTerm * FifthTerm))
                    ElseIf SolveForFifth = True Then
                        Result = CStr(InnerDimension * InputZ ^ 2 / (2 * FirstTerm * Depth))
                    End If

                Case 374
                    If SolveForFirst = True Then
                        ' Cos and Acos work in radians, so FifthTerm is read as radians and the
                        ' fifth branch returns an angle from 0 to Pi. An Acos argument outside -1
                        ' to 1 gives NaN. Example: InnerDimension 1, InputZ 1, FirstTerm 1, Depth
                        ' 2 give Acos(0.5), about 1.047.
                        Result = CStr(InnerDimension * InputZ / (Depth * Cos(FifthTerm)))
                    ElseIf SolveForSecond = True Then
                        Result = CStr(FirstTerm * Depth * Cos(FifthTerm) / InputZ)
                    ElseIf SolveForThird = True Then
                        Result = CStr(FirstTerm * Depth * Cos(FifthTerm) / InnerDimension)
                    ElseIf SolveForFourth = True Then
                        Result = CStr(InnerDimension * InputZ / (FirstTerm * Cos(FifthTerm)))
                    ElseIf SolveForFifth = True Then
                        Result = CStr(Acos(InnerDimension * InputZ / (FirstTerm * Depth)))
                    End If

                Case 375
                    If SolveForFirst = True Then
                        ' Same as 374 with an extra factor 2 in the divisor, which each inverse
                        ' branch carries over.
                        Result = CStr(InnerDimension * InputZ / (2 * Depth * Cos(FifthTerm)))
                    ElseIf SolveForSecond = True Then
                        Result = CStr(2 * FirstTerm * Depth * Cos(FifthTerm) / InputZ)
                    ElseIf SolveForThird = True Then
                        Result = CStr(2 * FirstTerm * Depth * Cos(FifthTerm) / InnerDimension)
                    ElseIf SolveForFourth = True Then
                        Result = CStr(InnerDimension * InputZ / (2 * FirstTerm * Cos(FifthTerm)))
                    ElseIf SolveForFifth = True Then
                        Result = CStr(Acos(InnerDimension * InputZ / (2 * FirstTerm * Depth)))
                    End If

                Case 378
                    If SolveForFirst = True Then
                        ' Example: InnerDimension 10 and InputZ 4 give 3; the second branch
                        ' returns 2 * 3 + 4 = 10 and the third -2 * 3 + 10 = 4, recovering the
                        ' inputs. Only three directions exist, so the fourth and fifth flags leave
                        ' Result unchanged.
                        Result = CStr((InnerDimension - InputZ) / 2)
                    ElseIf SolveForSecond = True Then
                        Result = CStr(2 * FirstTerm + InputZ)
                    ElseIf SolveForThird = True Then
                        Result = CStr(-2 * FirstTerm + InnerDimension)
                    End If

                Case 368
                    If SolveForFirst = True Then
                        ' Cases 368 and 377 follow the same four-way pattern, with divisors 2 *
                        ' Depth and 4 * Depth.
                        Result = CStr(InnerDimension * InputZ / (2 * Depth))
                    ElseIf SolveForSecond = True Then
                        Result = CStr(2 * FirstTerm * Depth / InputZ)
                    ElseIf SolveForThird = True Then
                        Result = CStr(2 * FirstTerm * Depth / InnerDimension)
                    ElseIf SolveForFourth = True Then
                        Result = CStr(InnerDimension * InputZ / (2 * FirstTerm))
                    End If

                Case 377
                    If SolveForFirst = True Then
                        Result = CStr(InnerDimension * InputZ / (4 * Depth))
                    ElseIf SolveForSecond = True Then
                        Result = CStr(4 * FirstTerm * Depth / InputZ)
                    ElseIf SolveForThird = True Then
                        Result = CStr(4 * FirstTerm * Depth / InnerDimension)
                    ElseIf SolveForFourth = True Then
                        Result = CStr(InnerDimension * InputZ / (4 * FirstTerm))
                    End If
            End Select
        End With
L0:
        ' Only positive error numbers reach the handler, and it always receives 0, so formulaId is
        ' not passed on. Result keeps its earlier value if the error struck before the assignment.
        If Err.Number > 0 Then
            ErrorHandler.HandleError(0)
        End If
    End Sub
End Module
