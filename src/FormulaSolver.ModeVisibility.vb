' Lays out the main form for a chosen formula mode and solves that formula for whichever quantity
' is unknown. ApplyModeVisibility hides every input box and label, shows and captions only the
' ones the mode uses, then clears the entries. SolveUnknown and ComputeSeriesValue share one
' scheme. The flags SolveForFirst to SolveForFifth pick the unknown among FirstTerm,
' InnerDimension, InputZ, Depth and FifthTerm, in that order, and each branch computes it from the
' others. The answer goes into the shared Result, or a message string goes into ecu when no
' formula is coded for that unknown.
Imports System.Math

Partial Module FormulaSolver

    ''' <summary>
    ''' Rebuilds the layout from scratch for mode evento, so the result depends only on evento and
    ''' not on the previous mode. Modes 0 to 7 each show their own set; any other value leaves every
    ''' listed control hidden and still clears the entries.
    ''' </summary>
    Public Sub ApplyModeVisibility(ByVal evento As Integer)
        ' Failures here report code 99 to ErrorHandler.HandleError, while the two solvers below
        ' report 0.
        On Error GoTo err_

        With WindowsApplication4.MainForm.DefInstance
            ClearMainFormLabels()
            ' Every control any mode might use is hidden first; each Case then turns on only its
            ' own, so boxes from a wider mode never linger in a narrower one.
            .EquationLabel12.Visible = False
            .EquationLabel11.Visible = False
            .EquationLabel10.Visible = False
            .EquationLabel9.Visible = False
            .EquationLabel8.Visible = False
            .EquationLabel7.Visible = False
            .ClickMenuItemT.Visible = False
            .EquationLabel18.Visible = False
            .EquationLabel17.Visible = False
            .EquationLabel16.Visible = False
            .EquationLabel15.Visible = False
            .EquationLabel14.Visible = False
            .ClickMenuItemU.Visible = False
            .EquationLabel5.Visible = False
            .EquationLabel4.Visible = False
            ._dis_x_3.Visible = False
            ._dis_x_4.Visible = False
            ._dis_x_5.Visible = False
            .txt_f1.Visible = False
            .txt_f2.Visible = False
            .txt_f3.Visible = False
            .txt_f4.Visible = False
            .txt_f5.Visible = False
            .txt_f6.Visible = False
            .txt_a1.Visible = False
            .txt_a2.Visible = False
            .txt_a3.Visible = False
            .txt_a4.Visible = False
            .txt_a5.Visible = False
            .txt_a6.Visible = False
            .txt_x1.Visible = False
            .txt_x2.Visible = False
            .txt_x3.Visible = False
            .txt_x4.Visible = False
            .txt_x5.Visible = False
            .txt_x6.Visible = False

            ' Captions come from ResourceStrings.caq by numeric key, and several keys are shared
            ' between modes: 634886546 captions ClickMenuItemT in modes 2, 3 and 4.
            Select Case evento

                ' Mode 0 shows six f boxes, x1 to x3, a3 and a4, both menu items and
                ' EquationLabel4, 5, 9, 10 and 14 to 18.
                Case 0
                    .EquationLabel10.Visible = True
                    .EquationLabel9.Visible = True
                    .txt_f1.Visible = True
                    .txt_f2.Visible = True
                    .txt_f3.Visible = True
                    .txt_f4.Visible = True
                    .txt_f5.Visible = True
                    .txt_f6.Visible = True
                    .ClickMenuItemT.Visible = True
                    .EquationLabel18.Visible = True
                    .EquationLabel17.Visible = True
                    .EquationLabel16.Visible = True
                    .EquationLabel15.Visible = True
                    .EquationLabel14.Visible = True
                    .ClickMenuItemU.Visible = True
                    .EquationLabel5.Visible = True
                    .EquationLabel4.Visible = True
                    .txt_x1.Visible = True
                    .txt_x2.Visible = True
                    .txt_x3.Visible = True
                    .txt_a3.Visible = True
                    .txt_a4.Visible = True

                    .ClickMenuItemT.Text = ResourceStrings.caq(634887932)
                    .EquationLabel18.Text = ResourceStrings.caq(634887909)
                    .EquationLabel17.Text = ResourceStrings.caq(634887887)
                    .EquationLabel16.Text = ResourceStrings.caq(634887858)
                    .EquationLabel15.Text = ResourceStrings.caq(634887845)
                    .EquationLabel14.Text = ResourceStrings.caq(634887823)
                    .EquationLabel10.Text = ResourceStrings.caq(634886513)
                    .EquationLabel9.Text = ResourceStrings.caq(634886480)
                    .ClickMenuItemU.Text = ResourceStrings.caq(634886455)
                    .EquationLabel5.Text = ResourceStrings.caq(634886424)
                    .EquationLabel4.Text = ResourceStrings.caq(634886401)

                ' Mode 1 is mode 0 without txt_f6 and EquationLabel14, reusing its keys except for
                ' ClickMenuItemT, EquationLabel18 and EquationLabel15.
                Case 1
                    .EquationLabel10.Visible = True
                    .EquationLabel9.Visible = True
                    .txt_f1.Visible = True
                    .txt_f2.Visible = True
                    .txt_f3.Visible = True
                    .txt_f4.Visible = True
                    .txt_f5.Visible = True
                    .ClickMenuItemT.Visible = True
                    .EquationLabel18.Visible = True
                    .EquationLabel17.Visible = True
                    .EquationLabel16.Visible = True
                    .EquationLabel15.Visible = True
                    .ClickMenuItemU.Visible = True
                    .EquationLabel5.Visible = True
                    .EquationLabel4.Visible = True
                    .txt_x1.Visible = True
                    .txt_x2.Visible = True
                    .txt_x3.Visible = True
                    .txt_a3.Visible = True
                    .txt_a4.Visible = True

                    .ClickMenuItemT.Text = ResourceStrings.caq(634886634)
                    .EquationLabel18.Text = ResourceStrings.caq(634886620)
                    .EquationLabel17.Text = ResourceStrings.caq(634887887)
                    .EquationLabel16.Text = ResourceStrings.caq(634887858)
                    .EquationLabel15.Text = ResourceStrings.caq(634886598)
                    .ClickMenuItemU.Text = ResourceStrings.caq(634886455)
                    .EquationLabel5.Text = ResourceStrings.caq(634886424)
                    .EquationLabel4.Text = ResourceStrings.caq(634886401)
                    .EquationLabel10.Text = ResourceStrings.caq(634886513)
                    .EquationLabel9.Text = ResourceStrings.caq(634886480)

                ' Modes 2 and 3 show three f boxes and x1 and differ only in the keys for
                ' ClickMenuItemU and EquationLabel17; mode 4 adds txt_x2 and EquationLabel5 to
                ' mode 2 and changes only the ClickMenuItemU key.
                Case 2
                    .txt_f1.Visible = True
                    .txt_f2.Visible = True
                    .txt_f3.Visible = True
                    .txt_x1.Visible = True
                    .ClickMenuItemU.Visible = True
                    .ClickMenuItemU.Text = ResourceStrings.caq(634886568)
                    .ClickMenuItemT.Visible = True
                    .EquationLabel18.Visible = True
                    .EquationLabel17.Visible = True
                    .ClickMenuItemT.Text = ResourceStrings.caq(634886546)
                    .EquationLabel18.Text = ResourceStrings.caq(634886262)
                    .EquationLabel17.Text = ResourceStrings.caq(634886218)

                Case 3
                    .txt_f1.Visible = True
                    .txt_f2.Visible = True
                    .txt_f3.Visible = True
                    .txt_x1.Visible = True
                    .ClickMenuItemU.Visible = True
                    .ClickMenuItemU.Text = ResourceStrings.caq(634886186)
                    .ClickMenuItemT.Visible = True
                    .EquationLabel18.Visible = True
                    .EquationLabel17.Visible = True
                    .ClickMenuItemT.Text = ResourceStrings.caq(634886546)
                    .EquationLabel18.Text = ResourceStrings.caq(634886262)
                    .EquationLabel17.Text = ResourceStrings.caq(634886183)

                Case 4
                    .txt_f1.Visible = True
                    .txt_f2.Visible = True
                    .txt_f3.Visible = True
                    .txt_x1.Visible = True
                    .txt_x2.Visible = True
                    .ClickMenuItemU.Visible = True
                    .EquationLabel5.Visible = True
                    .ClickMenuItemU.Text = ResourceStrings.caq(634886146)
                    .EquationLabel5.Text = ResourceStrings.caq(634886379)
                    .ClickMenuItemT.Visible = True
                    .EquationLabel18.Visible = True
                    .EquationLabel17.Visible = True
                    .ClickMenuItemT.Text = ResourceStrings.caq(634886546)
                    .EquationLabel18.Text = ResourceStrings.caq(634886262)
                    .EquationLabel17.Text = ResourceStrings.caq(634886218)

                ' Mode 5 is mode 0 without a3, a4, EquationLabel9 and 10; EquationLabel14 to 18
                ' keep mode 0's keys, the other captions get their own.
                Case 5
                    .txt_f1.Visible = True
                    .txt_f2.Visible = True
                    .txt_f3.Visible = True
                    .txt_f4.Visible = True
                    .txt_f5.Visible = True
                    .txt_f6.Visible = True
                    .ClickMenuItemT.Visible = True
                    .EquationLabel18.Visible = True
                    .EquationLabel17.Visible = True
                    .EquationLabel16.Visible = True
                    .EquationLabel15.Visible = True
                    .EquationLabel14.Visible = True
                    .ClickMenuItemU.Visible = True
                    .EquationLabel5.Visible = True
                    .EquationLabel4.Visible = True
                    .txt_x1.Visible = True
                    .txt_x2.Visible = True
                    .txt_x3.Visible = True

                    .ClickMenuItemT.Text = ResourceStrings.caq(634886364)
                    .EquationLabel18.Text = ResourceStrings.caq(634887909)
                    .EquationLabel17.Text = ResourceStrings.caq(634887887)
                    .EquationLabel16.Text = ResourceStrings.caq(634887858)
                    .EquationLabel15.Text = ResourceStrings.caq(634887845)
                    .EquationLabel14.Text = ResourceStrings.caq(634887823)
                    .ClickMenuItemU.Text = ResourceStrings.caq(634886342)
                    .EquationLabel5.Text = ResourceStrings.caq(634886312)
                    .EquationLabel4.Text = ResourceStrings.caq(634886290)

                ' Case 7 sits before Case 6, which changes nothing because Select Case matches by
                ' value. Mode 7 uses a1 to a3 instead of x boxes and is the only mode showing
                ' EquationLabel10, 11 and 12 together.
                Case 7
                    .EquationLabel12.Visible = True
                    .EquationLabel11.Visible = True
                    .EquationLabel10.Visible = True
                    .txt_f1.Visible = True
                    .txt_f2.Visible = True
                    .txt_f3.Visible = True
                    .txt_f4.Visible = True
                    .txt_f5.Visible = True
                    .txt_f6.Visible = True
                    .ClickMenuItemT.Visible = True
                    .EquationLabel18.Visible = True
                    .EquationLabel17.Visible = True
                    .EquationLabel16.Visible = True
                    .EquationLabel15.Visible = True
                    .EquationLabel14.Visible = True
                    .txt_a1.Visible = True
                    .txt_a2.Visible = True
                    .txt_a3.Visible = True

                    .ClickMenuItemT.Text = ResourceStrings.caq(634886276)
                    .EquationLabel18.Text = ResourceStrings.caq(634887022)
                    .EquationLabel17.Text = ResourceStrings.caq(634886992)
                    .EquationLabel16.Text = ResourceStrings.caq(634886970)
                    .EquationLabel15.Text = ResourceStrings.caq(634886956)
                    .EquationLabel14.Text = ResourceStrings.caq(634886934)
                    .EquationLabel12.Text = ResourceStrings.caq(634887160)
                    .EquationLabel11.Text = ResourceStrings.caq(634887142)
                    .EquationLabel10.Text = ResourceStrings.caq(634887116)

                ' Mode 6 is a narrower mode 7, with three f boxes, a1 and a2, and the same key for
                ' every caption it sets.
                Case 6
                    .EquationLabel12.Visible = True
                    .EquationLabel11.Visible = True
                    .txt_f1.Visible = True
                    .txt_f2.Visible = True
                    .txt_f3.Visible = True
                    .ClickMenuItemT.Visible = True
                    .EquationLabel18.Visible = True
                    .EquationLabel17.Visible = True
                    .ClickMenuItemT.Text = ResourceStrings.caq(634886276)
                    .EquationLabel18.Text = ResourceStrings.caq(634887022)
                    .EquationLabel17.Text = ResourceStrings.caq(634886992)
                    .EquationLabel12.Text = ResourceStrings.caq(634887160)
                    .EquationLabel11.Text = ResourceStrings.caq(634887142)
                    .txt_a1.Visible = True
                    .txt_a2.Visible = True

            End Select

            ' Runs for every evento, including values with no Case, after the layout is set.
            ClearAllEntries(0)

        End With
        Exit Sub

err_:
        ErrorHandler.HandleError(99)

    End Sub

    ''' <summary>
    ''' The formula is chosen by evento, and the unknown by the first true flag, since each ElseIf
    ''' chain stops at its first match. Where a branch writes a message to ecu, Result is not
    ''' touched; with no true flag, or an evento outside 0 to 19, nothing is assigned.
    ''' </summary>
    Public Sub SolveUnknown(ByRef ecu As String, ByVal evento As Integer)
        ' No Exit Sub precedes err_, so a successful run falls through to it and the Err.Number
        ' test skips the handler.
        On Error GoTo err_
        With WindowsApplication4.MainForm.DefInstance
            Select Case evento

                ' Mode 0 is FirstTerm = InnerDimension * InputZ + Depth: 2, 3 and 1 give 7, and
                ' FirstTerm 7 gives back InnerDimension (7 - 1) / 3 = 2. A zero InputZ or
                ' InnerDimension is a zero divisor in the second or third branch.
                Case 0
                    If SolveForFirst = True Then
                        Result = (InnerDimension * InputZ) + Depth

                    ElseIf SolveForSecond = True Then
                        Result = (FirstTerm - Depth) / InputZ

                    ElseIf SolveForThird = True Then
                        Result = (FirstTerm - Depth) / InnerDimension

                    ElseIf SolveForFourth = True Then
                        Result = (FirstTerm - (InnerDimension * InputZ))

                    End If

                ' Mode 1 is FirstTerm = (InnerDimension - InputZ) / (Depth - FifthTerm): 5, 1, 3,
                ' 1 give 4 / 2 = 2, and FirstTerm 2 gives back InnerDimension 1 + 2 * 2 = 5. Depth
                ' equal to FifthTerm, or FirstTerm of 0 in the last two branches, is a zero
                ' divisor.
                Case 1
                    If SolveForFirst = True Then
                        Result = (InnerDimension - InputZ) / (Depth - FifthTerm)

                    ElseIf SolveForSecond = True Then
                        Result = InputZ + (FirstTerm * (Depth - FifthTerm))

                    ElseIf SolveForThird = True Then
                        Result = InnerDimension - (FirstTerm * (Depth - FifthTerm))

                    ElseIf SolveForFourth = True Then
                        Result = FifthTerm + ((InnerDimension - InputZ) / FirstTerm)

                    ElseIf SolveForFifth = True Then
                        Result = Depth - ((InnerDimension - InputZ) / FirstTerm)

                    End If

                ' Tangent and arctangent in radians, as System.Math uses: 0.7854 gives about 1,
                ' and 1 gives back about 0.7854.
                Case 2
                    If SolveForFirst = True Then
                        Result = Math.Tan(InnerDimension)

                    ElseIf SolveForSecond = True Then
                        Result = Math.Atan(FirstTerm)

                    End If

                ' Both branches are the negative reciprocal, so 2 gives -0.5 and -0.5 gives 2; a
                ' zero input is a zero divisor.
                Case 3
                    If SolveForFirst = True Then
                        Result = -1 / InnerDimension

                    ElseIf SolveForSecond = True Then
                        Result = -1 / FirstTerm

                    End If


                ' Only the distance is computed: 4, 1, 5, 1 give sqrt(9 + 16) = 5. The other four
                ' unknowns all get message key 634887082.
                Case 4
                    If SolveForFirst = True Then
                        Result = Math.Sqrt((InnerDimension - InputZ) ^ 2 + (Depth - FifthTerm) ^ 2)

                    ElseIf SolveForSecond = True Then
                        ecu = ResourceStrings.caq(634887082)

                    ElseIf SolveForThird Then
                        ecu = ResourceStrings.caq(634887082)

                    ElseIf SolveForFourth Then
                        ecu = ResourceStrings.caq(634887082)

                    ElseIf SolveForFifth Then
                        ecu = ResourceStrings.caq(634887082)
                    End If

                ' Modes 5 and 6 are the same mean and its inverses: 3 and 7 give 5, and FirstTerm
                ' 5 with InputZ 7 gives 2 * 5 - 7 = 3.
                Case 5
                    If SolveForFirst = True Then
                        Result = (InnerDimension + InputZ) / 2

                    ElseIf SolveForSecond Then
                        Result = (FirstTerm * 2) - InputZ


                    ElseIf SolveForThird Then
                        Result = (FirstTerm * 2) - InnerDimension
                    End If

                Case 6
                    If SolveForFirst Then
                        Result = (InnerDimension + InputZ) / 2

                    ElseIf SolveForSecond Then
                        Result = (FirstTerm * 2) - InputZ

                    ElseIf SolveForThird Then
                        Result = (FirstTerm * 2) - InnerDimension

                    End If

                ' The same relation as mode 1, rearranged in another written order, so equal
                ' inputs give equal results.
                Case 7
                    If SolveForFirst = True Then
                        Result = (InnerDimension - InputZ) / (Depth - FifthTerm)


                    ElseIf SolveForSecond = True Then
                        Result = (FirstTerm * (Depth - FifthTerm)) + InputZ

                    ElseIf SolveForThird = True Then
                        Result = -(FirstTerm * (Depth - FifthTerm)) + InnerDimension

                    ElseIf SolveForFourth = True Then
                        Result = ((InnerDimension - InputZ) / FirstTerm) + FifthTerm

                    ElseIf SolveForFifth Then
                        Result = -((InnerDimension - InputZ) / FirstTerm) + Depth

                    End If

                ' atan((InnerDimension - InputZ) / (1 + InnerDimension * InputZ)) in radians: 1
                ' and 0 give about 0.7854. A product of -1 makes the divisor zero, and the other
                ' two unknowns get separate message keys.
                Case 8
                    If SolveForFirst Then
                        Result = Math.Atan((InnerDimension - InputZ) / (1 + (InnerDimension * InputZ)))

                    ElseIf SolveForSecond = True Then
                        ecu = ResourceStrings.caq(634887040)

                    ElseIf SolveForThird = True Then
                        ecu = ResourceStrings.caq(634886765)


                    End If

                ' Mode 9 holds FirstTerm^2 + InnerDimension^2 + InputZ * FirstTerm + Depth *
                ' InnerDimension + FifthTerm = 0 and solves only for the last three terms. With 1,
                ' 2, 3 and 4, FifthTerm is -16, and feeding -16 back gives InputZ (-1 - 4 - 8 +
                ' 16) / 1 = 3.
                Case 9
                    If SolveForFirst = True Then
                        ecu = ResourceStrings.caq(634886730)

                    ElseIf SolveForSecond = True Then
                        ecu = ResourceStrings.caq(634886730)

                    ElseIf SolveForThird Then
                        ' -1 * FirstTerm ^ 2 is -(FirstTerm ^ 2), since ^ binds tighter than *, so
                        ' the term is negative for any FirstTerm.
                        Result = ((-1 * FirstTerm ^ 2) - ((InnerDimension ^ 2)) - (Depth * InnerDimension) - FifthTerm) / FirstTerm

                    ElseIf SolveForFourth Then
                        Result = ((-1 * FirstTerm ^ 2) - (InnerDimension ^ 2) - (InputZ * FirstTerm) - FifthTerm) / InnerDimension

                    ElseIf SolveForFifth Then
                        Result = ((-1 * FirstTerm ^ 2) - (InnerDimension ^ 2) - (InputZ * FirstTerm) - (Depth * InnerDimension))

                    End If

                ' Mode 10 is FirstTerm^2 = InnerDimension^2 + InputZ^2 - Depth: 3, 4 and 0 give 5.
                ' Math.Sqrt returns NaN for a negative argument rather than raising an error.
                Case 10
                    If SolveForFirst = True Then
                        Result = Math.Sqrt((InnerDimension ^ 2) + (InputZ ^ 2) - Depth)

                    ElseIf SolveForSecond = True Then
                        Result = Math.Sqrt((FirstTerm ^ 2) - (InputZ ^ 2) + Depth)

                    ElseIf SolveForThird = True Then
                        Result = Math.Sqrt((FirstTerm ^ 2) - (InnerDimension ^ 2) + Depth)

                    ElseIf SolveForFourth Then
                        ' No root here, so Depth may come out negative: 5, 3 and 4 give 0.
                        Result = -(FirstTerm ^ 2) + (InnerDimension ^ 2) + (InputZ ^ 2)

                    End If

                ' Modes 11 and 12 are the same halving with a sign change: 6 gives -3, and -3
                ' gives back 6.
                Case 11
                    If SolveForFirst = True Then
                        Result = -InnerDimension / 2

                    ElseIf SolveForSecond Then
                        Result = -2 * FirstTerm

                    End If

                Case 12
                    If SolveForFirst Then
                        Result = -InnerDimension / 2

                    ElseIf SolveForSecond Then
                        Result = -2 * FirstTerm

                    End If

                ' FirstTerm^2 = InputZ^2 * (1 + InnerDimension^2 / Depth^2): 3, 4 and 4 give
                ' sqrt(16 * 25 / 16) = 5. Every branch returns the non-negative root, and a zero
                ' Depth or InputZ can make a divisor zero.
                Case 13
                    If SolveForFirst Then
                        Result = Math.Sqrt((1 + ((InnerDimension ^ 2) / (Depth ^ 2))) * (InputZ ^ 2))

                    ElseIf SolveForSecond Then
                        Result = Math.Sqrt((-1 + ((FirstTerm ^ 2) / (InputZ ^ 2))) * (Depth ^ 2))

                    ElseIf SolveForThird Then
                        Result = Math.Sqrt((FirstTerm ^ 2) / (1 + ((InnerDimension ^ 2) / (Depth ^ 2))))

                    ElseIf SolveForFourth Then
                        Result = Math.Sqrt((InnerDimension ^ 2) / (-1 + ((FirstTerm ^ 2) / (InputZ ^ 2))))

                    End If

                ' FirstTerm^2 = InnerDimension^2 + InputZ^2: 3 and 4 give 5. The inverse branches
                ' give NaN when FirstTerm is the smaller value.
                Case 14
                    If SolveForFirst Then
                        Result = Math.Sqrt((InnerDimension ^ 2) + (InputZ ^ 2))

                    ElseIf SolveForSecond Then
                        Result = Math.Sqrt((FirstTerm ^ 2) - (InputZ ^ 2))

                    ElseIf SolveForThird Then
                        Result = Math.Sqrt((FirstTerm ^ 2) - (InnerDimension ^ 2))

                    End If

                ' tan(FirstTerm) = InnerDimension / InputZ with the angle in radians: 1 and 1 give
                ' about 0.7854, and that angle with InputZ 2 gives InnerDimension about 2.
                Case 15
                    If SolveForFirst Then
                        Result = Math.Atan(InnerDimension / InputZ)
                    ElseIf SolveForSecond Then
                        Result = InputZ * Math.Tan(FirstTerm)


                    ElseIf SolveForThird Then
                        Result = InnerDimension / Math.Tan(FirstTerm)
                    End If

                ' Modes 16 to 18 are the same relation, FirstTerm * InputZ = InnerDimension^2: 6
                ' and 4 give 9, sqrt(9 * 4) gives back 6, and 36 / 9 gives back 4.
                Case 16
                    If SolveForFirst = True Then
                        Result = (InnerDimension ^ 2) / InputZ
                    ElseIf SolveForSecond Then
                        Result = Math.Sqrt((FirstTerm * InputZ))


                    ElseIf SolveForThird Then
                        Result = (InnerDimension ^ 2) / FirstTerm

                    End If


                Case 17
                    If SolveForFirst = True Then
                        Result = (InnerDimension ^ 2) / InputZ
                    ElseIf SolveForSecond Then
                        Result = Math.Sqrt((FirstTerm * InputZ))


                    ElseIf SolveForThird Then
                        Result = (InnerDimension ^ 2) / FirstTerm

                    End If

                Case 18
                    If SolveForFirst = True Then
                        Result = (InnerDimension ^ 2) / InputZ
                    ElseIf SolveForSecond Then
                        Result = Math.Sqrt((FirstTerm * InputZ))


                    ElseIf SolveForThird = True Then
                        Result = (InnerDimension ^ 2) / FirstTerm

                    End If

                ' Here InnerDimension is the largest value, InnerDimension^2 = FirstTerm^2 +
                ' InputZ^2: 5 and 4 give 3, and 3 with 4 gives back 5.
                Case 19
                    If SolveForFirst = True Then
                        Result = Math.Sqrt((InnerDimension ^ 2) - (InputZ ^ 2))


                    ElseIf SolveForSecond = True Then
                        Result = Math.Sqrt((FirstTerm ^ 2) + (InputZ ^ 2))

                    ElseIf SolveForThird = True Then
                        Result = Math.Sqrt(-(FirstTerm ^ 2) + (InnerDimension ^ 2))

                    End If

            End Select

        End With

err_:
        If Err.Number > 0 Then
            ErrorHandler.HandleError(0)
        End If

    End Sub

    ''' <summary>
    ''' Sequence, series and counting formulas, using the same flag scheme as SolveUnknown. Each
    ''' value passes through CStr before it is assigned to Result.
    ''' </summary>
    Public Sub ComputeSeriesValue(ByRef ecu As String, ByVal evento As Integer)
        On Error GoTo err_
        Dim factorial, coef, root As Double
        With WindowsApplication4.MainForm.DefInstance
            Select Case evento

                ' Arithmetic nth term, with InnerDimension the first term, InputZ the position and
                ' Depth the difference: 2, 5, 3 give 14. From 14 the later branches give back (14
                ' - 2) / 3 + 1 = 5 and (14 - 2) / 4 = 3; InputZ of 1 zeroes the last divisor.
                Case 0
                    If SolveForFirst Then
                        Result = CStr(InnerDimension + (InputZ - 1) * Depth)

                    ElseIf SolveForSecond Then
                        Result = CStr(FirstTerm - (InputZ - 1) * Depth)

                    ElseIf SolveForThird Then
                        Result = CStr((FirstTerm - InnerDimension) / Depth + 1)

                    ElseIf SolveForFourth Then
                        Result = CStr((FirstTerm - InnerDimension) / (InputZ - 1))

                    End If

                ' Arithmetic sum: 4 terms from 2 with difference 3 give 2 * 13 = 26, and the
                ' second branch gives back (52 / 4 - 9) / 2 = 2.
                Case 1
                    If SolveForFirst Then
                        Result = CStr(InputZ / 2 * (2 * InnerDimension + (InputZ - 1) * Depth))

                    ElseIf SolveForSecond Then
                        Result = CStr((FirstTerm * 2 / InputZ - (InputZ - 1) * Depth) / 2)

                    ElseIf SolveForThird Then
                        ' Finding the count means solving Depth * n^2 + coef * n - 2 * FirstTerm =
                        ' 0, and root is the square root of its discriminant. Sum 16 from first
                        ' term 1 with difference 2 gives coef 0 and root sqrt(8 * 2 * 16) = 16.
                        coef = CStr(2 * InnerDimension - Depth)
                        root = Math.Sqrt(coef ^ 2 - 4 * Depth * -2 * FirstTerm)
                        ' Math.Sqrt returns NaN for a negative discriminant; this test turns that
                        ' into message key 634886695 instead of a count.
                        If Double.IsNaN(root) Or root < 0 Then
                            ecu = ResourceStrings.caq(634886695)
                        Else
                            ' The root taken with + root is reported. With the numbers above the
                            ' roots are -4 and 4, and only the positive one is a term
                            ' count. A Depth of 0 makes the divisor zero.
                            Result = CStr((-coef + root) / (2 * Depth))
                        End If

                    ElseIf SolveForFourth Then
                        ' Solves the sum for Depth: 2 * 26 / 4 = 13, minus 2 * 2 is 9, over 4 - 1
                        ' gives 3.
                        coef = FirstTerm * 2 / InputZ
                        root = coef - 2 * InnerDimension
                        Result = CStr(root / (InputZ - 1))

                    End If

                ' Geometric nth term with Depth as the ratio: 3, ratio 2, position 4 give 24. From
                ' 24 the inverses give log(8) / log(2) + 1 = 4 and 8^(1/3) = 2; a ratio of 1
                ' zeroes the log divisor.
                Case 2
                    If SolveForFirst Then
                        Result = CStr(InnerDimension * Depth ^ (InputZ - 1))

                    ElseIf SolveForSecond Then
                        Result = CStr(FirstTerm / Depth ^ (InputZ - 1))

                    ElseIf SolveForThird Then
                        Result = CStr(Math.Log(FirstTerm / InnerDimension) / Math.Log(Depth) + 1)

                    ElseIf SolveForFourth Then
                        Result = CStr((FirstTerm / InnerDimension) ^ (1 / (InputZ - 1)))

                    End If

                ' Finite geometric sum: 3, ratio 2, 4 terms give 3 * -15 / -1 = 45, and the third
                ' branch gives back log(16) / log(2) = 4. A ratio of 1 is a zero divisor in every
                ' branch, and with no fourth branch, solving for the ratio assigns nothing.
                Case 3
                    If SolveForFirst Then
                        Result = CStr(InnerDimension * (1 - Depth ^ InputZ) / (1 - Depth))

                    ElseIf SolveForSecond Then
                        Result = CStr(FirstTerm * (1 - Depth) / (1 - Depth ^ InputZ))

                    ElseIf SolveForThird Then
                        Result = CStr(Math.Log(1 - FirstTerm * (1 - Depth) / InnerDimension) / Math.Log(Depth))

                    End If

                ' Infinite geometric sum: first term 6 and ratio 0.5 give 12, 12 * 0.5 gives back
                ' 6, and 1 - 6 / 12 gives back 0.5. InputZ takes no part, so that unknown gets a
                ' message.
                Case 4
                    If SolveForFirst Then
                        Result = CStr(InnerDimension / (1 - Depth))

                    ElseIf SolveForSecond Then
                        Result = CStr(FirstTerm * (1 - Depth))

                    ElseIf SolveForThird Then
                        ecu = ResourceStrings.caq(634886870)

                    ElseIf SolveForFourth Then
                        Result = CStr(1 - InnerDimension / FirstTerm)

                    End If

                ' Ordered selections, InnerDimension! / (InnerDimension - InputZ)!, built with two
                ' loops: 5 and 2 give 120 / 6 = 20. Equal inputs skip the first loop and leave
                ' factorial at 1, the value of 0!.
                Case 5
                    If SolveForFirst Then
                        coef = InnerDimension - InputZ
                        factorial = 1
                        ' CurrentRowIndex is not declared in this method, so these loops leave it
                        ' changed after the call.
                        For CurrentRowIndex = 1 To coef
                            factorial = factorial * CurrentRowIndex
                        Next
                        Result = 1
                        For CurrentRowIndex = 1 To InnerDimension
                            Result = Result * CurrentRowIndex
                        Next
                        Result = CStr(Result / factorial)

                    ElseIf SolveForSecond Then
                        ecu = ResourceStrings.caq(634886870)

                    ElseIf SolveForThird Then
                        ecu = ResourceStrings.caq(634886870)

                    End If

                ' Unordered selections reuse mode 5's loops and add SecondResult for InputZ!: 5
                ' and 2 give 120 / (6 * 2) = 10.
                Case 6
                    If SolveForFirst Then
                        coef = InnerDimension - InputZ
                        factorial = 1
                        For CurrentRowIndex = 1 To coef
                            factorial = factorial * CurrentRowIndex
                        Next
                        Result = 1
                        For CurrentRowIndex = 1 To InnerDimension
                            Result = Result * CurrentRowIndex
                        Next
                        SecondResult = 1
                        For CurrentRowIndex = 1 To InputZ
                            SecondResult = SecondResult * CurrentRowIndex
                        Next
                        Result = CStr(Result / (factorial * SecondResult))

                    ElseIf SolveForSecond Then
                        ecu = ResourceStrings.caq(634886870)

                    ElseIf SolveForThird Then
                        ecu = ResourceStrings.caq(634886870)

                    End If

            End Select

        End With

' As in SolveUnknown, the normal path falls through to this label, and only a raised error reaches
' HandleError(0).
err_:
        If Err.Number > 0 Then
            ErrorHandler.HandleError(0)
        End If

    End Sub
End Module
