' Computes force balances, moment balances and fixed-end beam values for eight problem types. It
' reads six forces, six angles in degrees and six distances from MainForm's text boxes.
' SolveSection checks that every visible box holds text, turns the angles into radians and then
' into cosines and sines, and joins pieces chosen by eighteen slot flags into a key. The problem
' type c and that key together pick one closed-form formula, whose answers go to the shared
' Result, SecondResult and _equationValueFourteen along with PrimaryLabel, SecondaryLabel and
' TertiaryLabel. SolveAndShowSection clears the labels, runs SolveSection, then copies labels and
' formatted answers to frmsolutions. The slot flags and text boxes must be set before either call.
Imports System.Math

Partial Module FormulaSolver
    ''' <summary>
    ''' Solves the problem type chosen by c (0 to 7) for the unknowns picked by the slot flags.
    ''' Forces, angles in degrees and distances come from MainForm. Up to three answers go to
    ''' Result, SecondResult and _equationValueFourteen, each with its own label.
    ''' </summary>
    Public Sub SolveSection(ByVal c As Integer)
        ' eval is the key that every inner Select Case matches against. It is built only from the
        ' slot flags, never from the box values, so the flags alone decide which formula runs.
        Dim eval As String
        ' f1 to f6 take the txt_f boxes and a1 to a6 the txt_a boxes, turned from degrees into
        ' radians. x1 to x6 take the txt_x boxes, which the formulas use as lever arms or spans.
        ' Any variable whose box text is not numeric keeps its default of 0.
        Dim f1 As Double, f2 As Double, f3 As Double, f4 As Double, f5 As Double, f6 As Double
        Dim a1 As Double, a2 As Double, a3 As Double, a4 As Double, a5 As Double, a6 As Double
        Dim x1 As Double, x2 As Double, x3 As Double, x4 As Double, x5 As Double, x6 As Double
        ' Each cN and sN pair holds the cosine and sine of aN. Both are computed once, before any
        ' branch runs, so every formula reads the same values.
        Dim c1 As Double, s1 As Double, c2 As Double, s2 As Double, c3 As Double, s3 As Double, c4 As Double, s4 As Double, c5 As Double, s5 As Double, c6 As Double, s6 As Double
        ' d1 holds one branch's first answer as a Double so later lines in that branch can build
        ' on it. In several branches it is read back from Result after Result has been assigned.
        Dim d1 As Double
        ' MCu is the format argument shared by all twelve cosine and sine conversions below.
        Dim MCu As String = String.Empty
        ' Any runtime error in the body jumps straight to the label at the end and skips the
        ' remaining assignments. Result and the labels may then hold a mix of new and earlier
        ' values.
        On Error GoTo here
        ' eval must start empty, because every flag after the first appends to it. With no flag
        ' set it stays empty.
        eval = String.Empty
        ' All .txt_ references below point to the one MainForm instance, so the boxes that are
        ' filled in here stay changed on the form after the call.
        With WindowsApplication4.MainForm.DefInstance
            ' Each visible box is checked before its hidden-box fill. A visible empty box puts
            ' that box's message in PrimaryLabel and returns at once. Result, SecondResult and
            ' _equationValueFourteen then keep whatever they held before.
            If .txt_f1.Visible = True And .txt_f1.Text = String.Empty Then PrimaryLabel = ResourceStrings.caq(634885007) : Exit Sub
            ' A hidden force box gets a fixed number, 1 to 6 by its index, so the IsNumeric reads
            ' below succeed. The text written here remains in the box on the form.
            If .txt_f1.Visible = False Then .txt_f1.Text = 1
            If .txt_f2.Visible = True And .txt_f2.Text = String.Empty Then PrimaryLabel = ResourceStrings.caq(634884724) : Exit Sub
            If .txt_f2.Visible = False Then .txt_f2.Text = 2
            If .txt_f3.Visible = True And .txt_f3.Text = String.Empty Then PrimaryLabel = ResourceStrings.caq(634884689) : Exit Sub
            If .txt_f3.Visible = False Then .txt_f3.Text = 3
            If .txt_f4.Visible = True And .txt_f4.Text = String.Empty Then PrimaryLabel = ResourceStrings.caq(634884670) : Exit Sub
            If .txt_f4.Visible = False Then .txt_f4.Text = 4
            If .txt_f5.Visible = True And .txt_f5.Text = String.Empty Then PrimaryLabel = ResourceStrings.caq(634884635) : Exit Sub
            If .txt_f5.Visible = False Then .txt_f5.Text = 5
            If .txt_f6.Visible = True And .txt_f6.Text = String.Empty Then PrimaryLabel = ResourceStrings.caq(634884608) : Exit Sub
            If .txt_f6.Visible = False Then .txt_f6.Text = 6
            ' Hidden angle boxes all get 1, which the conversion below reads as 1 degree, about
            ' 0.01745 radians.
            If .txt_a1.Visible = True And .txt_a1.Text = String.Empty Then PrimaryLabel = ResourceStrings.caq(634884845) : Exit Sub
            If .txt_a1.Visible = False Then .txt_a1.Text = 1
            If .txt_a2.Visible = True And .txt_a2.Text = String.Empty Then PrimaryLabel = ResourceStrings.caq(634884810) : Exit Sub
            If .txt_a2.Visible = False Then .txt_a2.Text = 1
            If .txt_a3.Visible = True And .txt_a3.Text = String.Empty Then PrimaryLabel = ResourceStrings.caq(634884791) : Exit Sub
            If .txt_a3.Visible = False Then .txt_a3.Text = 1
            If .txt_a4.Visible = True And .txt_a4.Text = String.Empty Then PrimaryLabel = ResourceStrings.caq(634884670) : Exit Sub
            If .txt_a4.Visible = False Then .txt_a4.Text = 1
            If .txt_a5.Visible = True And .txt_a5.Text = String.Empty Then PrimaryLabel = ResourceStrings.caq(634884764) : Exit Sub
            If .txt_a5.Visible = False Then .txt_a5.Text = 1
            If .txt_a6.Visible = True And .txt_a6.Text = String.Empty Then PrimaryLabel = ResourceStrings.caq(634887545) : Exit Sub
            If .txt_a6.Visible = False Then .txt_a6.Text = 1
            ' Hidden distance boxes also all get 1, so a formula that reads a hidden distance uses
            ' a lever arm of 1.
            If .txt_x1.Visible = True And .txt_x1.Text = String.Empty Then PrimaryLabel = ResourceStrings.caq(634887526) : Exit Sub
            If .txt_x1.Visible = False Then .txt_x1.Text = 1
            If .txt_x2.Visible = True And .txt_x2.Text = String.Empty Then PrimaryLabel = ResourceStrings.caq(634887491) : Exit Sub
            If .txt_x2.Visible = False Then .txt_x2.Text = 1
            If .txt_x3.Visible = True And .txt_x3.Text = String.Empty Then PrimaryLabel = ResourceStrings.caq(634887464) : Exit Sub
            If .txt_x3.Visible = False Then .txt_x3.Text = 1
            If .txt_x4.Visible = True And .txt_x4.Text = String.Empty Then PrimaryLabel = ResourceStrings.caq(634887445) : Exit Sub
            If .txt_x4.Visible = False Then .txt_x4.Text = 1
            If .txt_x5.Visible = True And .txt_x5.Text = String.Empty Then PrimaryLabel = ResourceStrings.caq(634887666) : Exit Sub
            If .txt_x5.Visible = False Then .txt_x5.Text = 1
            If .txt_x6.Visible = True And .txt_x6.Text = String.Empty Then PrimaryLabel = ResourceStrings.caq(634887647) : Exit Sub
            If .txt_x6.Visible = False Then .txt_x6.Text = 1

            ' The key joins the piece of every set flag, always in slot order 1 to 18. Each Case
            ' string below must list its pieces in that same order. A flag combination with no
            ' matching Case leaves Result, SecondResult, _equationValueFourteen and all labels
            ' as they were.
            If Slot1Flag = True Then eval = ResourceStrings.caq(634701986)
            ' Each set flag appends its own piece in fixed slot order. With only slot 1 set the
            ' key equals caq(634701986), and with only slot 2 set it equals caq(634708649); these
            ' are the first single-slot Case keys below.
            If Slot2Flag = True Then eval = eval + ResourceStrings.caq(634708649)
            If Slot3Flag = True Then eval = eval + ResourceStrings.caq(634710579)
            If Slot4Flag = True Then eval = eval + ResourceStrings.caq(634708709)
            If Slot5Flag = True Then eval = eval + ResourceStrings.caq(634710783)
            If Slot6Flag = True Then eval = eval + ResourceStrings.caq(634710749)
            If Slot7Flag = True Then eval = eval + ResourceStrings.caq(634710707)
            If Slot8Flag = True Then eval = eval + ResourceStrings.caq(634710673)
            If Slot9Flag = True Then eval = eval + ResourceStrings.caq(634713463)
            If Slot10Flag = True Then eval = eval + ResourceStrings.caq(634713429)
            If Slot11Flag = True Then eval = eval + ResourceStrings.caq(634680484)
            If Slot12Flag = True Then eval = eval + ResourceStrings.caq(634683153)

            ' Slots 13 to 18 are appended after slot 12. A key that mixes a low slot with a high
            ' slot therefore always has the low slot's piece first.
            If Slot13Flag = True Then eval = eval + ResourceStrings.caq(634887620)
            If Slot14Flag = True Then eval = eval + ResourceStrings.caq(634887602)
            If Slot15Flag = True Then eval = eval + ResourceStrings.caq(634887592)
            If Slot16Flag = True Then eval = eval + ResourceStrings.caq(634887590)
            If Slot17Flag = True Then eval = eval + ResourceStrings.caq(634887580)
            If Slot18Flag = True Then eval = eval + ResourceStrings.caq(634887562)

            ' Assigning the box text to a Double relies on implicit string-to-number conversion.
            ' The IsNumeric guard keeps text that cannot convert from raising an error, and leaves
            ' the variable at 0.
            If IsNumeric(.txt_f1.Text) = True Then f1 = .txt_f1.Text
            If IsNumeric(.txt_f2.Text) = True Then f2 = .txt_f2.Text
            If IsNumeric(.txt_f3.Text) = True Then f3 = .txt_f3.Text
            If IsNumeric(.txt_f4.Text) = True Then f4 = .txt_f4.Text
            If IsNumeric(.txt_f5.Text) = True Then f5 = .txt_f5.Text
            If IsNumeric(.txt_f6.Text) = True Then f6 = .txt_f6.Text

            ' Degrees become radians by multiplying by Pi/180, so 90 in the box gives about 1.5708
            ' and 30 gives about 0.5236.
            If IsNumeric(.txt_a1.Text) = True Then a1 = CDbl(.txt_a1.Text) * Pi / 180
            If IsNumeric(.txt_a2.Text) = True Then a2 = CDbl(.txt_a2.Text) * Pi / 180
            If IsNumeric(.txt_a3.Text) = True Then a3 = CDbl(.txt_a3.Text) * Pi / 180
            If IsNumeric(.txt_a4.Text) = True Then a4 = CDbl(.txt_a4.Text) * Pi / 180
            If IsNumeric(.txt_a5.Text) = True Then a5 = CDbl(.txt_a5.Text) * Pi / 180
            If IsNumeric(.txt_a6.Text) = True Then a6 = CDbl(.txt_a6.Text) * Pi / 180

            ' Each cosine and sine goes through Format with MCu before it is stored back into a
            ' Double.
            If IsNumeric(a1) = True Then c1 = Format(Cos(a1), MCu)
            If IsNumeric(a1) = True Then s1 = Format(Sin(a1), MCu)
            If IsNumeric(a2) = True Then c2 = Format(Cos(a2), MCu)
            If IsNumeric(a2) = True Then s2 = Format(Sin(a2), MCu)
            If IsNumeric(a3) = True Then c3 = Format(Cos(a3), MCu)
            If IsNumeric(a3) = True Then s3 = Format(Sin(a3), MCu)
            If IsNumeric(a4) = True Then c4 = Format(Cos(a4), MCu)
            If IsNumeric(a4) = True Then s4 = Format(Sin(a4), MCu)
            ' Pairs 5 and 6 are computed the same way as pairs 1 to 4, just inside one If block
            ' each.
            If IsNumeric(a5) = True Then
                c5 = Format(Cos(a5), MCu)
                s5 = Format(Sin(a5), MCu)
            End If
            If IsNumeric(a6) = True Then
                c6 = Format(Cos(a6), MCu)
                s6 = Format(Sin(a6), MCu)
            End If


            ' The distances are read the same way as the forces and are never converted.
            If IsNumeric(.txt_x1.Text) = True Then x1 = .txt_x1.Text
            If IsNumeric(.txt_x2.Text) = True Then x2 = .txt_x2.Text
            If IsNumeric(.txt_x3.Text) = True Then x3 = .txt_x3.Text

            If IsNumeric(.txt_x4.Text) = True Then x4 = .txt_x4.Text
            If IsNumeric(.txt_x5.Text) = True Then x5 = .txt_x5.Text
            If IsNumeric(.txt_x6.Text) = True Then x6 = .txt_x6.Text

            ' A value of c outside 0 to 7 matches no Case, so nothing is solved and no label is
            ' set.
            Select Case c
                Case 0
                    ' Select Case on a string tests the Case keys from top to bottom and runs only
                    ' the first one equal to eval.
                    Select Case eval
                        Case ResourceStrings.caq(634701986)
                            ' For example, f5 = 4, f3 = 10 at 30 degrees and f4 = 6 at 90 degrees
                            ' give about -4 + 5 + 6 = 7.
                            Result = -f5 + f3 * s3 + f4 * s4
                            PrimaryLabel = ResourceStrings.caq(634887552)
                        Case ResourceStrings.caq(634708649)
                            ' For example, f6 = 2, f3 = 10 at 60 degrees and f4 = 4 at 0 degrees
                            ' give about 2 + 5 + 4 = 11.
                            Result = f6 + f3 * c3 + f4 * c4
                            PrimaryLabel = ResourceStrings.caq(634887292)
                        Case ResourceStrings.caq(634710579)
                            ' The branch avoids dividing by s3 when it is zero. In that case it
                            ' solves the cosine balance with f6 and f2 and divides by c3 instead.
                            If s3 = 0 Then
                                Result = CStr((-f4 * c4 + f6 - f2) / c3)
                            Else
                                ' For example, f4 = 6 at 90 degrees, f5 = 4, f1 = 8 and a3 = 30
                                ' degrees give -(6 - 4 - 8) / 0.5 = 12.
                                Result = CStr(-(f4 * s4 - f5 - f1) / s3)
                            End If
                            PrimaryLabel = ResourceStrings.caq(634887272)
                        Case ResourceStrings.caq(634708709)
                            ' This mirrors the slot 3 branch with the roles of the third and
                            ' fourth forces swapped. A zero s4 switches to the cosine balance
                            ' divided by c4.
                            If s4 = 0 Then
                                Result = CStr((-f3 * c3 + f6 - f2) / c4)
                            Else
                                Result = CStr(-(f3 * s3 - f5 - f1) / s4)
                            End If
                            PrimaryLabel = ResourceStrings.caq(634887269)
                        Case ResourceStrings.caq(634710783)
                            ' For example, f1 = 3, f3 = 10 at 30 degrees and f4 = 6 at 90 degrees
                            ' give about -3 + 5 + 6 = 8.
                            Result = -f1 + f3 * s3 + f4 * s4
                            PrimaryLabel = ResourceStrings.caq(634887250)
                        Case ResourceStrings.caq(634710749)
                            ' For example, f2 = 20, f3 = 10 at 60 degrees and f4 = 4 at 0 degrees
                            ' give about 20 - 5 - 4 = 11.
                            Result = f2 - f3 * c3 - f4 * c4
                            PrimaryLabel = ResourceStrings.caq(634887246)
                        Case ResourceStrings.caq(634887226)
                            ' d1 comes from a moment balance and then feeds both force sums. With
                            ' x1 = 2, x2 = 4, x3 = 6, f4 = 3, f5 = 10 and both angles at 90
                            ' degrees, d1 = (-12 + 60) / 2 = 24 and SecondResult = -10 + 24 + 3 =
                            ' 17.
                            d1 = (-x2 * f4 * s4 + f5 * x3) / (x1 * s3)
                            Result = d1
                            SecondResult = -f5 + d1 * s3 + f4 * s4
                            _equationValueFourteen = f6 + d1 * c3 + f4 * c4
                            PrimaryLabel = ResourceStrings.caq(634887272)
                            SecondaryLabel = ResourceStrings.caq(634887552)
                            TertiaryLabel = ResourceStrings.caq(634887292)
                        Case ResourceStrings.caq(634762461)
                            ' Result is read back in arithmetic by SecondResult, so the order of
                            ' these two lines matters. With x1 = 2, x2 = 4, x3 = 6, f5 = 10, f1 =
                            ' 4 and s4 near 1, Result = (40 - 8) / 2 = 16. SecondResult is then
                            ' -(16 - 10 - 4) / s3, which is -4 when s3 is 0.5.
                            Result = CStr(((x3 - x1) * f5 - f1 * x1) / ((x2 - x1) * s4))
                            SecondResult = CStr(-((Result * s4 - f5 - f1) / s3))
                            PrimaryLabel = ResourceStrings.caq(634887269)
                            SecondaryLabel = ResourceStrings.caq(634887272)
                        Case ResourceStrings.caq(634887216)
                            ' With x3 = 6, f5 = 10, f3 = 4, x1 = 2, x2 = 4 and s3 and s4 near 1,
                            ' d1 = (60 - 8) / 4 = 13 and SecondResult = -10 + 4 + 13 = 7.
                            d1 = (x3 * f5 - f3 * x1 * s3) / (x2 * s4)
                            Result = d1
                            SecondResult = -f5 + f3 * s3 + d1 * s4
                            _equationValueFourteen = f6 + f3 * c3 + d1 * c4
                            PrimaryLabel = ResourceStrings.caq(634887269)
                            SecondaryLabel = ResourceStrings.caq(634887552)
                            TertiaryLabel = ResourceStrings.caq(634887292)
                        Case ResourceStrings.caq(634887214)
                            ' When x3 equals x1 the divisor is zero. Double division then yields
                            ' an infinity or NaN rather than an error, so the error label is not
                            ' reached. With x1 = 2, f1 = 5, x2 = 4, f4 = 3, s4 near 1 and x3 = 6,
                            ' d1 = (-10 - 6) / -4 = 4.
                            d1 = (-x1 * f1 - (x2 - x1) * f4 * s4) / -(x3 - x1)
                            Result = d1
                            SecondResult = CStr(-((f4 * s4 - d1 - f1) / s3))
                            ' The third answer uses only inputs and does not depend on d1.
                            _equationValueFourteen = -f4 * c4 - f3 * c3 + f2
                            PrimaryLabel = ResourceStrings.caq(634887250)
                            SecondaryLabel = ResourceStrings.caq(634887272)
                            TertiaryLabel = ResourceStrings.caq(634887246)
                        Case ResourceStrings.caq(634887204)
                            ' The divisor is zero when x3 equals x2 or s4 is zero. With x3 = 6, f1
                            ' = 2, x1 = 2, f3 = 5, x2 = 4 and both sines near 1, d1 = (-12 + 20) /
                            ' -2 = -4 and SecondResult = -2 + 5 - 4 = -1.
                            d1 = (-x3 * f1 + (x3 - x1) * f3 * s3) / -((x3 - x2) * s4)
                            Result = d1
                            SecondResult = -f1 + f3 * s3 + d1 * s4
                            _equationValueFourteen = -d1 * c4 - f3 * c3 + f2
                            PrimaryLabel = ResourceStrings.caq(634887269)
                            SecondaryLabel = ResourceStrings.caq(634887250)
                            TertiaryLabel = ResourceStrings.caq(634887246)
                        Case ResourceStrings.caq(634762408)
                            ' Both answers come straight from inputs, and neither reads the other.
                            Result = -f5 + f3 * s3 + f4 * s4
                            SecondResult = f2 - f3 * c3 - f4 * c4
                            PrimaryLabel = ResourceStrings.caq(634887552)
                            SecondaryLabel = ResourceStrings.caq(634887246)
                        Case ResourceStrings.caq(634762417)
                            ' With f4 = 3, x2 = 4, x1 = 2, f3 = 5, x3 = 6 and both sines near 1,
                            ' d1 = (12 + 10) / 6, about 3.667, and SecondResult is about -3.667 +
                            ' 5 + 3 = 4.333. An x3 of zero divides by zero.
                            d1 = -(-f4 * x2 * s4 - x1 * f3 * s3) / x3
                            Result = d1
                            SecondResult = -d1 + f3 * s3 + f4 * s4
                            PrimaryLabel = ResourceStrings.caq(634887250)
                            SecondaryLabel = ResourceStrings.caq(634887552)
                        Case ResourceStrings.caq(634683390)
                            ' The two sums are independent. The second one adds f6 where the
                            ' single-slot keys subtract from f2.
                            Result = -f1 + f3 * s3 + f4 * s4
                            SecondResult = f6 + f3 * c3 + f4 * c4
                            PrimaryLabel = ResourceStrings.caq(634887250)
                            SecondaryLabel = ResourceStrings.caq(634887292)
                    End Select
                Case 1
                    ' Only f6 feeds the formulas below. c6 and s6 were computed above from the box
                    ' value, so zeroing a6 here does not change them.
                    f6 = 0 : a6 = 0 : x6 = 0
                    Select Case eval
                        Case ResourceStrings.caq(634701986)
                            Result = -f5 + f3 * s3 + f4 * s4
                            PrimaryLabel = ResourceStrings.caq(634887186)
                        Case ResourceStrings.caq(634708649)
                            ' Since f6 is now zero, this reduces to f3 * c3 + f4 * c4. For
                            ' example, f3 = 10 at 60 degrees and f4 = 4 at 0 degrees give about 9.
                            Result = f6 + f3 * c3 + f4 * c4
                            PrimaryLabel = ResourceStrings.caq(634887182)
                        Case ResourceStrings.caq(634710579)
                            ' Here there is no cosine fallback as there is for c = 0, so a zero s3
                            ' leads to a Double division by zero. With f4 = 6 at 90 degrees, f5 =
                            ' 4, f1 = 8 and a3 = 30 degrees the result is 12.
                            Result = CStr(-(f4 * s4 - f5 - f1) / s3)
                            PrimaryLabel = ResourceStrings.caq(634887272)
                        Case ResourceStrings.caq(634708709)
                            Result = CStr(-(f3 * s3 - f5 - f1) / s4)
                            PrimaryLabel = ResourceStrings.caq(634887269)
                        Case ResourceStrings.caq(634710783)
                            Result = -f1 + f3 * s3 + f4 * s4
                            PrimaryLabel = ResourceStrings.caq(634887418)
                        Case ResourceStrings.caq(634887226)
                            ' The formulas match c = 0, but f6 is already zero, so the third
                            ' answer is d1 * c3 + f4 * c4. Only the labels differ from c = 0.
                            d1 = (-x2 * f4 * s4 + f5 * x3) / (x1 * s3)
                            Result = d1
                            SecondResult = -f5 + d1 * s3 + f4 * s4
                            _equationValueFourteen = f6 + d1 * c3 + f4 * c4
                            PrimaryLabel = ResourceStrings.caq(634887272)
                            SecondaryLabel = ResourceStrings.caq(634887414)
                            TertiaryLabel = ResourceStrings.caq(634887394)
                        Case ResourceStrings.caq(634762461)
                            ' Same pair as for c = 0: Result must be assigned first, because
                            ' SecondResult reads it.
                            Result = CStr(((x3 - x1) * f5 - f1 * x1) / ((x2 - x1) * s4))
                            SecondResult = CStr(-((Result * s4 - f5 - f1) / s3))
                            PrimaryLabel = ResourceStrings.caq(634887269)
                            SecondaryLabel = ResourceStrings.caq(634887272)
                        Case ResourceStrings.caq(634887216)
                            d1 = (x3 * f5 - f3 * x1 * s3) / (x2 * s4)
                            Result = d1
                            SecondResult = -f5 + f3 * s3 + d1 * s4
                            _equationValueFourteen = f6 + f3 * c3 + d1 * c4
                            PrimaryLabel = ResourceStrings.caq(634887269)
                            SecondaryLabel = ResourceStrings.caq(634887186)
                            TertiaryLabel = ResourceStrings.caq(634887182)
                        Case ResourceStrings.caq(634762407)
                            ' d1 uses the same moment formula as for c = 0, but this key gives
                            ' only two answers and sets no third value.
                            d1 = (-x1 * f1 - (x2 - x1) * f4 * s4) / -(x3 - x1)
                            Result = d1
                            SecondResult = CStr(-((f4 * s4 - d1 - f1) / s3))
                            PrimaryLabel = ResourceStrings.caq(634887390)
                            SecondaryLabel = ResourceStrings.caq(634887272)
                        Case ResourceStrings.caq(634763067)
                            d1 = (-x3 * f1 + (x3 - x1) * f3 * s3) / -((x3 - x2) * s4)
                            Result = d1
                            SecondResult = -f1 + f3 * s3 + d1 * s4
                            PrimaryLabel = ResourceStrings.caq(634887269)
                            SecondaryLabel = ResourceStrings.caq(634887418)
                        Case ResourceStrings.caq(634762417)
                            ' Same moment solve as the matching c = 0 key. The second answer
                            ' subtracts d1 from the two vertical components.
                            d1 = -(-f4 * x2 * s4 - x1 * f3 * s3) / x3
                            Result = d1
                            SecondResult = -d1 + f3 * s3 + f4 * s4
                            PrimaryLabel = ResourceStrings.caq(634887418)
                            SecondaryLabel = ResourceStrings.caq(634887414)
                        Case ResourceStrings.caq(634683390)
                            Result = -f1 + f3 * s3 + f4 * s4
                            SecondResult = f6 + f3 * c3 + f4 * c4
                            PrimaryLabel = ResourceStrings.caq(634887418)
                            SecondaryLabel = ResourceStrings.caq(634887394)
                    End Select
                Case 2
                    Select Case eval
                        ' f3 is a uniform load over span x1. f3 = 10 and x1 = 6 give Result -30
                        ' and SecondResult -30, the wL/2 and wL²/12 fixed-end values.
                        Case ResourceStrings.caq(634701986)
                            Result = CStr(-f3 * x1 / 2)
                            SecondResult = CStr(-f3 * x1 ^ 2 / 12)
                            PrimaryLabel = ResourceStrings.caq(634887370)
                            SecondaryLabel = ResourceStrings.caq(634887367)
                        Case ResourceStrings.caq(634708649)
                            ' Same formulas and numbers as the slot 1 key; only PrimaryLabel
                            ' differs.
                            Result = CStr(-f3 * x1 / 2)
                            SecondResult = CStr(-f3 * x1 ^ 2 / 12)
                            PrimaryLabel = ResourceStrings.caq(634887356)
                            SecondaryLabel = ResourceStrings.caq(634887367)
                        Case ResourceStrings.caq(634710579)
                            ' Result holds the load found from f1, and d1 carries it to the
                            ' next step. SecondResult is the moment: f1 = 30 and x1 = 6
                            ' give d1 = -10, then 30.
                            Result = CStr(-2 * f1 / x1)
                            d1 = Result
                            SecondResult = CStr(-d1 * x1 ^ 2 / 12)
                            PrimaryLabel = ResourceStrings.caq(634887337)
                            SecondaryLabel = ResourceStrings.caq(634887367)
                        Case ResourceStrings.caq(634887620)
                            ' Here Result is the span found from f1 and the load f3, and d1
                            ' carries that span into the moment. With f1 = 30 and f3 = 10, Result
                            ' = -6 and SecondResult = -10 * 36 / 12 = -30.
                            Result = CStr(-2 * f1 / f3)
                            d1 = Result
                            SecondResult = CStr(-f3 * d1 ^ 2 / 12)
                            PrimaryLabel = ResourceStrings.caq(634887334)
                            SecondaryLabel = ResourceStrings.caq(634887367)
                    End Select
                Case 3
                    Select Case eval
                        Case ResourceStrings.caq(634701986)
                            ' Point load f3 at distances x1 and x2 from the two ends, so the span
                            ' is x1 + x2. f3 = 12, x1 = 2, x2 = 4 give Result about -8.889.
                            ' SecondResult is about -10.667 and _equationValueFourteen about
                            ' 5.333.
                            Result = CStr(-(f3 * x2 ^ 2) * (3 * x1 + x2) / (x1 + x2) ^ 3)
                            SecondResult = CStr(-(f3 * x1 * x2 ^ 2) / (x1 + x2) ^ 2)
                            _equationValueFourteen = CStr((f3 * x1 ^ 2 * x2) / (x1 + x2) ^ 2)
                            PrimaryLabel = ResourceStrings.caq(634887370)
                            SecondaryLabel = ResourceStrings.caq(634887324)
                            TertiaryLabel = ResourceStrings.caq(634887304)
                        Case ResourceStrings.caq(634708649)
                            ' With f3 = 12, x1 = 2 and x2 = 4 this gives about -3.111. Added to
                            ' the slot 1 value of about -8.889, it makes -12, which is -f3.
                            Result = CStr(-(f3 * x1 ^ 2) * (x1 + 3 * x2) / (x1 + x2) ^ 3)
                            SecondResult = CStr(-(f3 * x1 * x2 ^ 2) / (x1 + x2) ^ 2)
                            _equationValueFourteen = CStr((f3 * x1 ^ 2 * x2) / (x1 + x2) ^ 2)
                            PrimaryLabel = ResourceStrings.caq(634887356)
                            SecondaryLabel = ResourceStrings.caq(634887324)
                            TertiaryLabel = ResourceStrings.caq(634887304)
                        Case ResourceStrings.caq(634710579)
                            ' This inverts the slot 1 formula to recover the load from f1. f1 =
                            ' -8.889, x1 = 2 and x2 = 4 give about 12, and that value of d1 then
                            ' gives about -10.667 and 5.333. The divisor is zero when x2 is 0 or 3
                            ' * x1 + x2 is 0.
                            Result = CStr(-(f1 * (x1 + x2) ^ 3) / (x2 ^ 2 * (3 * x1 + x2)))

                            d1 = Result

                            SecondResult = CStr(-(d1 * x1 * x2 ^ 2) / (x1 + x2) ^ 2)
                            _equationValueFourteen = CStr((d1 * x1 ^ 2 * x2) / (x1 + x2) ^ 2)
                            PrimaryLabel = ResourceStrings.caq(634887300)
                            SecondaryLabel = ResourceStrings.caq(634887324)
                            TertiaryLabel = ResourceStrings.caq(634887304)
                    End Select
                Case 4
                    Select Case eval
                        Case ResourceStrings.caq(634701986)
                            ' Load rising linearly over span x1. f3 = 20 and x1 = 3 give Result -9
                            ' (3wL/20). SecondResult is -6 (wL²/30) and _equationValueFourteen
                            ' is 9 (wL²/20).
                            Result = CStr(-3 * f3 * x1 / 20)
                            SecondResult = CStr(-f3 * x1 ^ 2 / 30)
                            _equationValueFourteen = CStr(f3 * x1 ^ 2 / 20)
                            PrimaryLabel = ResourceStrings.caq(634887370)
                            SecondaryLabel = ResourceStrings.caq(634887324)
                            TertiaryLabel = ResourceStrings.caq(634887304)
                        Case ResourceStrings.caq(634708649)
                            ' With f3 = 20 and x1 = 3 this gives -21. Added to the slot 1 value of
                            ' -9, it makes -30, which is -f3 * x1 / 2.
                            Result = CStr(-7 * f3 * x1 / 20)
                            SecondResult = CStr(-f3 * x1 ^ 2 / 30)
                            _equationValueFourteen = CStr(f3 * x1 ^ 2 / 20)
                            PrimaryLabel = ResourceStrings.caq(634887356)
                            SecondaryLabel = ResourceStrings.caq(634887324)
                            TertiaryLabel = ResourceStrings.caq(634887304)
                        Case ResourceStrings.caq(634710579)
                            ' This inverts the slot 1 formula to find the load from f1. f1 = -9
                            ' and x1 = 3 give 20, and then d1 gives SecondResult = -6 and a third
                            ' answer of 9.
                            Result = CStr(-20 * f1 / (3 * x1))

                            d1 = Result

                            SecondResult = CStr(-d1 * x1 ^ 2 / 30)
                            _equationValueFourteen = CStr(d1 * x1 ^ 2 / 20)
                            PrimaryLabel = ResourceStrings.caq(634887337)
                            SecondaryLabel = ResourceStrings.caq(634887324)
                            TertiaryLabel = ResourceStrings.caq(634887304)
                        Case ResourceStrings.caq(634887620)
                            ' This solves for the span from f1 and load f3. f1 = -9 and f3 = 20
                            ' give 3, and that span reproduces -6 and 9.
                            Result = CStr(-20 * f1 / (f3 * 3))

                            d1 = Result
                            SecondResult = CStr(-f3 * d1 ^ 2 / 30)
                            _equationValueFourteen = CStr(f3 * d1 ^ 2 / 20)
                            PrimaryLabel = ResourceStrings.caq(634887334)
                            SecondaryLabel = ResourceStrings.caq(634887324)
                            TertiaryLabel = ResourceStrings.caq(634887304)
                    End Select
                Case 5
                    Select Case eval
                        Case ResourceStrings.caq(634708649)
                            ' No c = 5 branch uses cosines or sines; forces are added or negated
                            ' directly, so the angle boxes have no effect here. For example, f6 =
                            ' 7 gives -7.
                            Result = -f6
                            PrimaryLabel = ResourceStrings.caq(634887292)
                        Case ResourceStrings.caq(634710749)
                            Result = -f2
                            PrimaryLabel = ResourceStrings.caq(634887246)
                        Case ResourceStrings.caq(634701986)
                            ' For example, f5 = 4, f3 = 5 and f4 = 6 give -4 + 5 + 6 = 7.
                            Result = -f5 + f3 + f4
                            PrimaryLabel = ResourceStrings.caq(634887552)
                        Case ResourceStrings.caq(634710783)
                            Result = -f1 + f3 + f4
                            PrimaryLabel = ResourceStrings.caq(634887250)
                        Case ResourceStrings.caq(634710579)
                            ' For example, f4 = 6, f5 = 4 and f1 = 5 give -6 + 4 + 5 = 3.
                            Result = -f4 + f5 + f1
                            PrimaryLabel = ResourceStrings.caq(634887272)
                        Case ResourceStrings.caq(634708709)
                            Result = -f3 + f5 + f1
                            PrimaryLabel = ResourceStrings.caq(634887269)
                        Case ResourceStrings.caq(634887620)
                            ' This is a moment balance solved for the distance paired with f2. x3
                            ' = 4, f4 = 5, x2 = 2, f3 = 5 and f2 = -10 give (-20 - 10) / -10 = 3,
                            ' while f2 = 0 divides by zero.
                            Result = CStr((-x3 * f4 - x2 * f3) / f2)
                            PrimaryLabel = ResourceStrings.caq(634888050)
                        Case ResourceStrings.caq(634887602)
                            ' For example, x3 = 4, f4 = 5, x1 = 1, f2 = 10 and f3 = -5 give (-20 -
                            ' 10) / -5 = 6.
                            Result = CStr((-x3 * f4 - x1 * f2) / f3)
                            PrimaryLabel = ResourceStrings.caq(634888047)
                        Case ResourceStrings.caq(634887592)
                            Result = CStr((-x1 * f2 - x2 * f3) / f4)
                            PrimaryLabel = ResourceStrings.caq(634888036)
                        Case ResourceStrings.caq(634683381)
                            ' The moment solve divides by x1, and d1 copies Result so the second
                            ' answer is just its negation. x3 = 4, f4 = 5, x2 = 2, f3 = 5 and x1 =
                            ' 3 give -10 and 10.
                            Result = CStr((-x3 * f4 - x2 * f3) / x1)
                            d1 = Result
                            SecondResult = -d1
                            PrimaryLabel = ResourceStrings.caq(634887292)
                            SecondaryLabel = ResourceStrings.caq(634887246)
                        Case ResourceStrings.caq(634762470)
                            ' This key and the next three all fix Result at -f6 and differ only in
                            ' the force sum for SecondResult, which does not read Result.
                            Result = -f6
                            SecondResult = -f5 + f3 + f4
                            PrimaryLabel = ResourceStrings.caq(634887292)
                            SecondaryLabel = ResourceStrings.caq(634887552)
                        Case ResourceStrings.caq(634683390)
                            Result = -f6
                            SecondResult = -f1 + f3 + f4
                            PrimaryLabel = ResourceStrings.caq(634887292)
                            SecondaryLabel = ResourceStrings.caq(634887250)
                        Case ResourceStrings.caq(634683144)
                            Result = -f6
                            SecondResult = -f1 - f5 + f4
                            PrimaryLabel = ResourceStrings.caq(634887292)
                            SecondaryLabel = ResourceStrings.caq(634887272)
                        Case ResourceStrings.caq(634683143)
                            Result = -f6
                            SecondResult = -f1 - f5 + f3
                            PrimaryLabel = ResourceStrings.caq(634887292)
                            SecondaryLabel = ResourceStrings.caq(634887269)
                        Case ResourceStrings.caq(634888017)
                            ' d1 is -f6 and becomes the divisor, so f6 = 0 divides by zero. With
                            ' f6 = -5, x3 = 4, f4 = 5, x2 = 2 and f3 = 5, d1 = 5 and SecondResult
                            ' = (-20 - 10) / 5 = -6.
                            Result = -f6
                            d1 = Result
                            SecondResult = CStr((-x3 * f4 - x2 * f3) / d1)
                            PrimaryLabel = ResourceStrings.caq(634887292)
                            SecondaryLabel = ResourceStrings.caq(634888050)
                        Case ResourceStrings.caq(634888014)
                            Result = -f6
                            d1 = Result
                            SecondResult = CStr((-x3 * f4 - x1 * d1) / f3)
                            PrimaryLabel = ResourceStrings.caq(634887292)
                            SecondaryLabel = ResourceStrings.caq(634888047)
                        Case ResourceStrings.caq(634887995)
                            Result = -f6
                            d1 = Result
                            SecondResult = CStr((-x1 * d1 - x2 * f3) / f4)
                            PrimaryLabel = ResourceStrings.caq(634887292)
                            SecondaryLabel = ResourceStrings.caq(634888036)
                        Case ResourceStrings.caq(634887984)
                            ' The first two answers come from one moment solve and its negation.
                            ' The third is an independent force sum.
                            Result = CStr((-x3 * f4 - x2 * f3) / x1)
                            d1 = Result
                            SecondResult = -d1
                            _equationValueFourteen = -f5 + f3 + f4
                            PrimaryLabel = ResourceStrings.caq(634887292)
                            SecondaryLabel = ResourceStrings.caq(634887246)
                            TertiaryLabel = ResourceStrings.caq(634887552)
                        Case ResourceStrings.caq(634887982)
                            Result = CStr((-x3 * f4 - x2 * f3) / x1)
                            d1 = Result
                            SecondResult = -d1
                            _equationValueFourteen = -f1 + f3 + f4
                            PrimaryLabel = ResourceStrings.caq(634887292)
                            SecondaryLabel = ResourceStrings.caq(634887246)
                            TertiaryLabel = ResourceStrings.caq(634887250)
                        Case ResourceStrings.caq(634887972)
                            ' The force sum becomes d1, which is then a force in the moment
                            ' balance. With f1 = 1, f5 = 2, f4 = 6, x3 = 4, x2 = 2 and x1 = 2,
                            ' Result = 3 and SecondResult = (-24 - 6) / 2 = -15, so the third
                            ' answer is 15.
                            Result = -f1 - f5 + f4
                            d1 = Result
                            SecondResult = CStr((-x3 * f4 - x2 * d1) / x1)
                            ' This reads SecondResult back, so it must follow the assignment
                            ' above.
                            _equationValueFourteen = CStr(-SecondResult)
                            PrimaryLabel = ResourceStrings.caq(634887292)
                            SecondaryLabel = ResourceStrings.caq(634887272)
                            TertiaryLabel = ResourceStrings.caq(634887246)
                        Case ResourceStrings.caq(634887954)
                            Result = -f1 - f5 + f3
                            d1 = Result
                            SecondResult = CStr((-x3 * d1 - x2 * f3) / x1)
                            _equationValueFourteen = CStr(-SecondResult)
                            PrimaryLabel = ResourceStrings.caq(634887292)
                            SecondaryLabel = ResourceStrings.caq(634887269)
                            TertiaryLabel = ResourceStrings.caq(634887246)
                        Case ResourceStrings.caq(634762408)
                            ' This key and the next seven fix Result at -f2 and vary only the
                            ' second answer.
                            Result = -f2
                            SecondResult = -f5 + f3 + f4
                            PrimaryLabel = ResourceStrings.caq(634887246)
                            SecondaryLabel = ResourceStrings.caq(634887552)
                        Case ResourceStrings.caq(634762452)
                            Result = -f2
                            SecondResult = -f1 + f3 + f4
                            PrimaryLabel = ResourceStrings.caq(634887246)
                            SecondaryLabel = ResourceStrings.caq(634887250)
                        Case ResourceStrings.caq(634762398)
                            Result = -f2
                            SecondResult = -f1 - f5 + f4
                            PrimaryLabel = ResourceStrings.caq(634887246)
                            SecondaryLabel = ResourceStrings.caq(634887272)
                        Case ResourceStrings.caq(634763058)
                            Result = -f2
                            SecondResult = -f1 - f5 + f3
                            PrimaryLabel = ResourceStrings.caq(634887246)
                            SecondaryLabel = ResourceStrings.caq(634887269)
                        Case ResourceStrings.caq(634887944)
                            Result = -f2
                            d1 = Result
                            ' d1 is -f2, so f2 = 0 divides by zero. With f2 = 10, x3 = 4, f4 = 5,
                            ' x2 = 2 and f3 = 5, d1 = -10 and SecondResult = 30 / -10 = -3.
                            SecondResult = CStr(-(-x3 * f4 - x2 * f3) / d1)
                            PrimaryLabel = ResourceStrings.caq(634887246)
                            SecondaryLabel = ResourceStrings.caq(634888050)
                        Case ResourceStrings.caq(634887941)
                            Result = -f2
                            d1 = Result
                            SecondResult = CStr((-x3 * f4 + x1 * d1) / f3)
                            PrimaryLabel = ResourceStrings.caq(634887246)
                            SecondaryLabel = ResourceStrings.caq(634888047)
                        Case ResourceStrings.caq(634888178)
                            Result = -f2
                            d1 = Result
                            SecondResult = CStr((x1 * d1 - x2 * f3) / f4)
                            PrimaryLabel = ResourceStrings.caq(634887246)
                            SecondaryLabel = ResourceStrings.caq(634888036)
                        Case ResourceStrings.caq(634888175)
                            ' The moment solve divides by x2, and d1 feeds the third answer's
                            ' force sum. x1 = 1, f2 = 10, x3 = 4, f4 = 5 and x2 = 2 give Result =
                            ' -15 and a third answer of 5 - 15 - f5.
                            Result = CStr((-x1 * f2 - x3 * f4) / x2)
                            d1 = Result
                            SecondResult = -f2
                            _equationValueFourteen = f4 + d1 - f5
                            PrimaryLabel = ResourceStrings.caq(634887272)
                            SecondaryLabel = ResourceStrings.caq(634887246)
                            TertiaryLabel = ResourceStrings.caq(634887552)
                        Case ResourceStrings.caq(634888165)
                            ' Same pattern as the key above, but it solves by dividing by x3, and
                            ' the third sum uses f3 in place of f4.
                            Result = CStr((-x1 * f2 - x2 * f3) / x3)
                            d1 = Result
                            SecondResult = -f2
                            _equationValueFourteen = d1 + f3 - f5
                            PrimaryLabel = ResourceStrings.caq(634887269)
                            SecondaryLabel = ResourceStrings.caq(634887246)
                            TertiaryLabel = ResourceStrings.caq(634887552)
                        Case ResourceStrings.caq(634888147)
                            Result = -f6
                            ' SecondResult reads Result in arithmetic, so Result must be set
                            ' first.
                            SecondResult = CStr((-x1 * Result - x3 * f4) / x2)
                            ' d1 takes the value just stored in SecondResult, and the line
                            ' after depends on it.
                            d1 = SecondResult
                            _equationValueFourteen = f4 + d1 - f1
                            PrimaryLabel = ResourceStrings.caq(634887292)
                            SecondaryLabel = ResourceStrings.caq(634887272)
                            TertiaryLabel = ResourceStrings.caq(634887250)
                        Case ResourceStrings.caq(634888137)
                            Result = -f6
                            ' Same chain as the key above, dividing by x3 instead of x2; f3 takes
                            ' the place of f4 in both the moment and the force sum.
                            SecondResult = CStr((-x1 * Result - x2 * f3) / x3)
                            d1 = SecondResult
                            _equationValueFourteen = d1 + f3 - f1
                            PrimaryLabel = ResourceStrings.caq(634887292)
                            SecondaryLabel = ResourceStrings.caq(634887269)
                            TertiaryLabel = ResourceStrings.caq(634887250)
                    End Select
                Case 6
                    Select Case eval
                        Case ResourceStrings.caq(634701986)
                            ' The branch avoids dividing by s2 when it is zero. In that case it
                            ' divides by c2 and uses the cosine terms instead of the f3 sine
                            ' equation.
                            If s2 = 0 Then
                                Result = CStr(-f2 * c1 / c2)
                            Else
                                Result = CStr((f3 - f2 * s1) / s2)
                            End If
                            PrimaryLabel = ResourceStrings.caq(634888135)
                        Case ResourceStrings.caq(634708649)
                            ' Same choice as the slot 1 branch with the roles swapped: a zero s1
                            ' switches to a division by c1.
                            If s1 = 0 Then
                                Result = CStr(-f1 * c2 / c1)
                            Else
                                Result = CStr((f3 - f1 * s2) / s1)
                            End If
                            PrimaryLabel = ResourceStrings.caq(634888124)
                        Case ResourceStrings.caq(634710579)
                            ' This equals f1 * s2 + f2 * s1. For example, f1 = 4 with s2 near 0.5
                            ' and f2 = 6 with s1 near 1 give about 8.
                            Result = CStr(-(-f1 * s2 - f2 * s1))
                            PrimaryLabel = ResourceStrings.caq(634888105)
                        Case ResourceStrings.caq(634710707)
                            ' Atan(d1 / Sqrt(1 - d1 * d1)) is the arcsine of d1, and it is then
                            ' turned into degrees. f3 = 10, f1 = 4, s2 = 0.5 and f2 = 16 give d1 =
                            ' 0.5 and a Result of about 30. When d1 is larger than 1 in size, Sqrt
                            ' of the negative value gives NaN.
                            d1 = (f3 - f1 * s2) / f2
                            Result = CStr(Math.Atan(d1 / Math.Sqrt(-d1 * d1 + 1)) * 180 / Pi)
                            PrimaryLabel = ResourceStrings.caq(634888102)
                        Case ResourceStrings.caq(634710673)
                            ' Same arcsine-to-degrees step with the first two forces swapped, so a
                            ' zero f1 divides by zero.
                            d1 = (f3 - f2 * s1) / f1
                            Result = CStr(Math.Atan(d1 / Math.Sqrt(-d1 * d1 + 1)) * 180 / Pi)
                            PrimaryLabel = ResourceStrings.caq(634888086)
                    End Select
                Case 7
                    Select Case eval
                        Case ResourceStrings.caq(634701986)
                            ' This equals f5 * c3 + f2 * c2 + f3 * c1 + f6. For example, f5 = 2 at
                            ' 0 degrees, f2 = 4 at 60 degrees, f3 = 6 at 90 degrees and f6 = 1
                            ' give about 5.
                            Result = -(-f5 * c3 - f2 * c2 - f3 * c1 - f6)
                            PrimaryLabel = ResourceStrings.caq(634888135)
                        Case ResourceStrings.caq(634708649)
                            ' The sine balance with f4 divides by s2. When s2 is zero it falls
                            ' back to the cosine balance with f1 and f6, divided by c2.
                            If s2 = 0 Then
                                Result = CStr((-f5 * c3 + f1 - f3 * c1 - f6) / c2)
                            Else
                                Result = CStr((-f3 * s1 - f5 * s3 + f4) / s2)
                            End If
                            PrimaryLabel = ResourceStrings.caq(634888124)
                        Case ResourceStrings.caq(634710579)
                            If s1 = 0 Then
                                Result = CStr((-f5 * c3 - f2 * c2 + f1 - f6) / c1)
                            Else
                                Result = CStr((-f2 * s2 - f5 * s3 + f4) / s1)
                            End If
                            PrimaryLabel = ResourceStrings.caq(634888105)
                        Case ResourceStrings.caq(634708709)
                            ' This equals f3 * s1 + f2 * s2 + f5 * s3 and needs no divisor.
                            Result = CStr(-(-f3 * s1 - f2 * s2 - f5 * s3))
                            PrimaryLabel = ResourceStrings.caq(634888070)
                        Case ResourceStrings.caq(634710783)
                            If s3 = 0 Then
                                Result = CStr((-f2 * c2 - f3 * c1 + f1 - f6) / c3)
                            Else
                                Result = CStr((-f3 * s1 - f2 * s2 + f4) / s3)
                            End If
                            PrimaryLabel = ResourceStrings.caq(634887795)
                        Case ResourceStrings.caq(634710749)
                            ' This is the cosine balance solved for the remainder of f1. Unlike
                            ' the slot 1 sum it does not include f6.
                            Result = f1 - f3 * c1 - f2 * c2 - f5 * c3
                            PrimaryLabel = ResourceStrings.caq(634887784)
                        Case ResourceStrings.caq(634710707)
                            ' This is the arcsine of the sine balance over f3, in degrees. With f5
                            ' * s3 = 0, f2 = 4, s2 = 0.5, f4 = 7 and f3 = 10, d1 = 0.5 and the
                            ' Result is about 30.
                            d1 = (-f5 * s3 - f2 * s2 + f4) / f3
                            Result = CStr(Math.Atan(d1 / Math.Sqrt(-d1 * d1 + 1)) * 180 / Pi)
                            PrimaryLabel = ResourceStrings.caq(634888102)
                        Case ResourceStrings.caq(634710673)
                            d1 = (-f5 * s3 - f3 * s1 + f4) / f2
                            Result = CStr(Math.Atan(d1 / Math.Sqrt(-d1 * d1 + 1)) * 180 / Pi)
                            PrimaryLabel = ResourceStrings.caq(634888086)
                        Case ResourceStrings.caq(634713463)
                            ' Same step with f5 as the divisor, so f5 = 0 divides by zero and an
                            ' f5 smaller than the sine remainder gives NaN.
                            d1 = (-f2 * s2 - f3 * s1 + f4) / f5
                            Result = CStr(Math.Atan(d1 / Math.Sqrt(-d1 * d1 + 1)) * 180 / Pi)
                            PrimaryLabel = ResourceStrings.caq(634887781)
                        Case ResourceStrings.caq(634763058)
                            ' The two answers are independent sums of the inputs, one of sine
                            ' components and one of cosine components.
                            Result = CStr(-(-f3 * s1 - f2 * s2 - f5 * s3))
                            SecondResult = f1 - f3 * c1 - f2 * c2 - f5 * c3
                            PrimaryLabel = ResourceStrings.caq(634887765)
                            SecondaryLabel = ResourceStrings.caq(634887746)
                        Case ResourceStrings.caq(634762398)
                            ' Result is read back into d1 before SecondResult uses it, so this
                            ' order must hold.
                            Result = CStr((-f5 * s3 - f2 * s2 + f4) / s1)
                            d1 = Result
                            SecondResult = f1 - d1 * c1 - f2 * c2 - f5 * c3
                            PrimaryLabel = ResourceStrings.caq(634887743)
                            SecondaryLabel = ResourceStrings.caq(634887746)
                        Case ResourceStrings.caq(634762435)
                            ' Same Result as the key above, but the second answer is the sum that
                            ' includes f6 instead of the remainder of f1.
                            Result = CStr((-f5 * s3 - f2 * s2 + f4) / s1)
                            d1 = Result
                            SecondResult = -(-f5 * c3 - f2 * c2 - d1 * c1 - f6)
                            PrimaryLabel = ResourceStrings.caq(634887743)
                            SecondaryLabel = ResourceStrings.caq(634887272)
                        Case ResourceStrings.caq(634762426)
                            Result = CStr(-(-f3 * s1 - f2 * s2 - f5 * s3))
                            d1 = Result
                            SecondResult = -(-f5 * c3 - f2 * c2 - f3 * c1 - f6)
                            PrimaryLabel = ResourceStrings.caq(634887765)
                            SecondaryLabel = ResourceStrings.caq(634887272)
                        Case ResourceStrings.caq(634762470)
                            ' Result solves the sine balance for the second force's magnitude, and
                            ' d1 then replaces f2 in the cosine sum.
                            Result = CStr((-f5 * s3 - f3 * s1 + f4) / s2)
                            d1 = Result
                            SecondResult = -(-f5 * c3 - d1 * c2 - f3 * c1 - f6)
                            PrimaryLabel = ResourceStrings.caq(634887269)
                            SecondaryLabel = ResourceStrings.caq(634887272)
                        Case ResourceStrings.caq(634762452)
                            ' Result solves for the magnitude paired with s3, and d1 then replaces
                            ' f5 in the cosine sum.
                            Result = CStr((-f2 * s2 - f3 * s1 + f4) / s3)
                            d1 = Result
                            SecondResult = f1 - f3 * c1 - f2 * c2 - d1 * c3
                            PrimaryLabel = ResourceStrings.caq(634887732)
                            SecondaryLabel = ResourceStrings.caq(634887746)
                        Case ResourceStrings.caq(634762417)
                            Result = CStr((-f2 * s2 - f3 * s1 + f4) / s3)
                            d1 = Result
                            SecondResult = -(-d1 * c3 - f2 * c2 - f3 * c1 - f6)
                            PrimaryLabel = ResourceStrings.caq(634887732)
                            SecondaryLabel = ResourceStrings.caq(634887272)
                        Case ResourceStrings.caq(634672053)
                            d1 = (-f5 * s3 - f2 * s2 + f4) / f3
                            ' Unlike the c = 6 branches and the earlier c = 7 angle branches, this
                            ' angle stays in radians, because d1 is passed straight to Math.Cos
                            ' two lines down. Converting it to degrees here would also change
                            ' SecondResult.
                            Result = CStr(Math.Atan(d1 / Math.Sqrt(-d1 * d1 + 1)))
                            d1 = Result
                            SecondResult = f1 - f3 * Math.Cos(d1) - f2 * c2 - f5 * c3
                            PrimaryLabel = ResourceStrings.caq(634888102)
                            SecondaryLabel = ResourceStrings.caq(634887746)
                        Case ResourceStrings.caq(634887713)
                            d1 = (-f5 * s3 - f3 * s1 + f4) / f2
                            ' As in the branch above, the angle stays in radians for Math.Cos. A
                            ' d1 of 0.5 gives a Result of about 0.5236, whose cosine, about 0.866,
                            ' multiplies f2.
                            Result = CStr(Math.Atan(d1 / Math.Sqrt(-d1 * d1 + 1)))
                            d1 = Result
                            SecondResult = f1 - f3 * c1 - f2 * Math.Cos(d1) - f5 * c3
                            PrimaryLabel = ResourceStrings.caq(634888086)
                            SecondaryLabel = ResourceStrings.caq(634887746)
                        Case ResourceStrings.caq(634887704)
                            d1 = (-f2 * s2 - f3 * s1 + f4) / f5
                            Result = CStr(Math.Atan(d1 / Math.Sqrt(-d1 * d1 + 1)))
                            d1 = Result
                            SecondResult = f1 - f3 * c1 - f2 * c2 - f5 * Math.Cos(d1)
                            PrimaryLabel = ResourceStrings.caq(634887781)
                            SecondaryLabel = ResourceStrings.caq(634887746)
                        Case ResourceStrings.caq(634887703)
                            d1 = (-f5 * s3 - f2 * s2 + f4) / f3
                            ' These last three keys repeat the three radian branches above, but
                            ' their second answer is the cosine sum with f6 instead of the
                            ' remainder of f1.
                            Result = CStr(Math.Atan(d1 / Math.Sqrt(-d1 * d1 + 1)))
                            d1 = Result
                            SecondResult = -(-f5 * c3 - f2 * c2 - f3 * Math.Cos(d1) - f6)
                            PrimaryLabel = ResourceStrings.caq(634888102)
                            SecondaryLabel = ResourceStrings.caq(634887272)
                        Case ResourceStrings.caq(634887694)
                            d1 = (-f5 * s3 - f3 * s1 + f4) / f2
                            Result = CStr(Math.Atan(d1 / Math.Sqrt(-d1 * d1 + 1)))
                            d1 = Result
                            SecondResult = -(-f5 * c3 - f2 * Math.Cos(d1) - f3 * c1 - f6)
                            PrimaryLabel = ResourceStrings.caq(634888086)
                            SecondaryLabel = ResourceStrings.caq(634887272)
                        Case ResourceStrings.caq(634887685)
                            d1 = (-f2 * s2 - f3 * s1 + f4) / f5
                            Result = CStr(Math.Atan(d1 / Math.Sqrt(-d1 * d1 + 1)))
                            d1 = Result
                            SecondResult = -(-f5 * Math.Cos(d1) - f2 * c2 - f3 * c1 - f6)
                            PrimaryLabel = ResourceStrings.caq(634887781)
                            SecondaryLabel = ResourceStrings.caq(634887272)
                    End Select
            End Select


        End With
here:
        ' On normal completion control falls through to this label with Err.Number at 0, so the
        ' handler runs only after a jump here. An early Exit Sub skips this line entirely.
        If Err.Number > 0 Then ErrorHandler.HandleError(0)

    End Sub

    ''' <summary>
    ''' Solves the truss frame for problem type c and shows each answer after its label in the
    ''' answer rows of the solutions form, which UpdateSolutionLabels copies to the main window. The
    ''' labels are cleared first, so a case that finds one answer shows one row.
    ''' </summary>
    Public Sub SolveAndShowSection(ByVal c As Integer)
        ' After a validation exit in SolveSection only PrimaryLabel gets text, so the second and
        ' third label rows stay empty.
        PrimaryLabel = String.Empty : SecondaryLabel = String.Empty : TertiaryLabel = String.Empty
        SolveSection(c)
        With frmsolutions.DefInstance
            .lab_ans_1.Text = PrimaryLabel
            ' All three values are formatted with NumberFormat even when the matched case set
            ' fewer of them. An unset answer keeps its earlier value, shown next to an empty
            ' label.
            .AnswerPrs7Label.Text = Format(Result, NumberFormat)
            .Answer2Label.Text = SecondaryLabel
            .AnswerPrs8Label.Text = Format(SecondResult, NumberFormat)
            .Answer3Label.Text = TertiaryLabel
            .AnswerPrs9Label.Text = Format(_equationValueFourteen, NumberFormat)
        End With
        ' This is called once per solve, after all six answer rows on frmsolutions hold this
        ' call's text.
        UpdateSolutionLabels(String.Empty)
    End Sub
End Module
