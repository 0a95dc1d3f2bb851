' Evaluates a typed arithmetic expression and returns its value through a ByRef result. First it
' rebuilds the text: while FormulaSolver.ShiftPending is set, certain characters are uppercased
' and the two characters after each are dropped, and the flag is then cleared. Next it splits the
' text into two parallel arrays: iValue holds the operands and sTrigo holds the operator that
' follows each one. Bracketed parts are evaluated through FormulaSolver.TryEvaluate and stored as
' single operands. Fixed passes then apply powers, scaling, multiply and divide, and the function
' tokens, whose angle and hyperbolic modes come from the form's label and button state, before
' adding and subtracting left to right.
Imports System.Math

Partial Public Class MainForm
    Inherits Form

#Region "Functions [ExpEval,MatEval] and[FormatString]"

    ''' <summary>
    ''' Returns True only when evaluation reaches the end. Every message-box exit and the error
    ''' handler return False. OffSet is added to the scan position before it is passed to nested
    ''' bracket evaluations.
    ''' </summary>
    Public Function EvalExpgr(ByVal Expression As String, ByRef Result As Double, ByVal OffSet As Short, ByVal ObjSrc As Object, ByVal ObjDes As Object, Optional ByVal z As Double = 0) As Boolean

        ' This function evaluates mathematical expressions using the Order of Operations 
        ' E^x , -x , x*y, x/y, x+y, x-y, (x+y), (x-y), (x*y), (x/y) .. etc
        On Error GoTo Errhandle
        Dim di As Byte, Point As Byte, custom As Boolean, bgn As String, bgm As String
        Dim bgv As String = String.Empty, Resul_Var As Double
        Dim COLOR As Integer
        Dim len1 As Short, IsNegative As Boolean, iValue() As Double = Nothing
        Dim count As Short = 0, counter As Short = 0
        Dim Custom1 As String, ignor As Boolean
        ' iValue and sTrigo grow together, and slot 0 of each is never used. sTrigo(k) is the
        ' operator between iValue(k) and iValue(k + 1). Var_Negative marks that a bracket result
        ' in Resul_Var waits to be stored as the next operand.
        Dim Var_Negative As Boolean, CustomVar As Boolean, sTrigo() As String = Nothing
        Dim i As Short, j As Byte, lyl As Double, stt As Double, su As String

        Expression = Trim(Expression) ' remove spaces
        len1 = Len(Expression)        ' checking lenght
        bgn = String.Empty
        For i = 1 To len1
            bgm = Mid(Expression, i, 1) ' read every word
            ' When a listed character matches, i is advanced by 2 and the loop's Next adds one
            ' more. The two characters after it never reach bgn. For example, a match at position
            ' 1 resumes the scan at position 4.
            If FormulaSolver.ShiftPending Then
                Select Case bgm
                    Case ResourceStrings.caq(634690812), ResourceStrings.caq(634772880)
                        bgm = UCase(bgm)
                        i = i + 2
                    Case ResourceStrings.caq(634684937), ResourceStrings.caq(634666186)
                        bgm = UCase(bgm)
                        i = i + 2
                    Case ResourceStrings.caq(634772872), ResourceStrings.caq(634772864)
                        bgm = UCase(bgm)
                        i = i + 2
                End Select
            End If
            bgn = bgn & bgm ' joints into one string
        Next
        ' The flag is cleared here, so only this one call sees it.
        FormulaSolver.ShiftPending = False
        Expression = Trim(bgn)
        len1 = Len(Expression) ' check the lenght again
        ' Every later Exit Function returns this False. Result is set to 0 so a failed call leaves
        ' 0 in the caller's variable.
        EvalExpgr = False ' define the function  the result is false
        count = 0 ' define variables
        counter = 0
        Custom1 = String.Empty
        Result = 0
        IsNegative = False
        Var_Negative = False
        CustomVar = False
        custom = True

        ' Only spaces were typed, or nothing at all.
        If len1 = 0 Then
            MsgBox(ResourceStrings.caq(634772600), MsgBoxStyle.Exclamation, ResourceStrings.caq(634772547))
            Exit Function
        End If
        For count = 1 To len1
            su = Mid(Expression, count, 1)
            Select Case su
                ' These characters are appended to Custom1 to build the current operand text. The
                ' text is converted to Double only when it is stored.
                Case ResourceStrings.caq(634701986), ResourceStrings.caq(634708649), ResourceStrings.caq(634710579), ResourceStrings.caq(634708709), ResourceStrings.caq(634710783), _
                ResourceStrings.caq(634710749), ResourceStrings.caq(634710707), ResourceStrings.caq(634710673), ResourceStrings.caq(634713463), ResourceStrings.caq(634713429), ResourceStrings.caq(634706902)

                    ' The 634706902 character may occur only once per operand. CustomVar records
                    ' that it was seen and is cleared when the operand is stored.
                    If su = ResourceStrings.caq(634706902) Then
                        If CustomVar Then
                            MsgBox(ResourceStrings.caq(634772533), MsgBoxStyle.Exclamation, ResourceStrings.caq(634772547))
                            Exit Function
                        Else
                            CustomVar = True
                        End If
                    End If

                    Custom1 = Custom1 & su
                    If Var_Negative Then
                        ' custom is set True above and never changed in this method, so this path
                        ' always runs. An operand right after a bracket result is treated as if
                        ' the 634772495 token had been typed, and the multiply pass handles that
                        ' token. The bracket value is stored with that operator, and the character
                        ' just appended stays in Custom1.
                        If custom Then
                            su = ResourceStrings.caq(634772495)
                            GoTo NextOfExp
                        Else
                            MsgBox(ResourceStrings.caq(634772487), MsgBoxStyle.Exclamation, ResourceStrings.caq(634772547))
                            Exit Function
                        End If
                    End If

                Case ResourceStrings.caq(634709818) ' open ( check for (this)
                    ' check if ( come after math symbol
                    If count > 1 Then
                        ' An opener that does not follow an operator is treated like the 634772495
                        ' token. The operand already collected is stored first. ignor then sends
                        ' control back to gahm to scan this same bracket.
                        If Not FormulaSolver.IsOperator(Mid(Expression, count - 1, 1)) Then ' check for missing symbols
                            If custom Then
                                su = ResourceStrings.caq(634772495)
                                ignor = True
                                GoTo NextOfExp
                            Else
                                MsgBox(ResourceStrings.caq(634772660), MsgBoxStyle.Exclamation, ResourceStrings.caq(634772547))
                                Exit Function
                            End If
                        End If
                    End If
                    ' new loop that checks for ( to ) and the end of it
gahm:
                    ' Point counts openers, including the one at count, and di counts closers. The
                    ' matching closer is the first one at which di equals Point. For "(1+(2))" the
                    ' scan reaches Point 2 at j=4, then di 1 at j=6 and di 2 at j=7, so bgv is
                    ' "1+(2)".
                    Point = 1 ' open counter ( opened at .. 
                    di = 0 ' close ( counter ( counted while Search ) for the same point
                    For j = count + 1 To len1
                        If Mid(Expression, j, 1) = ResourceStrings.caq(634709818) Then Point = Point + 1 ' open Point
                        If Mid(Expression, j, 1) = ResourceStrings.caq(634709810) Then di = di + 1 '  close Count
                        If Mid(Expression, j, 1) = ResourceStrings.caq(634709810) And di = Point Then
                            bgv = Mid(Expression, count + 1, (j - 1) - count) ' find the ) which matchs ( by Point
                            ' evaluates the expression between ( ) in place
                            If Not FormulaSolver.TryEvaluate(bgv, Resul_Var, count + OffSet, ObjSrc, ObjDes) Then Exit Function
                            Var_Negative = True
                            Exit For
                        End If
                    Next j
                    ' No match was found, so the scan reached the end of the text.
                    If Not Var_Negative Then
                        MsgBox(ResourceStrings.caq(634773336), MsgBoxStyle.Exclamation, ResourceStrings.caq(634772547))
                        Exit Function
                    Else
                        ' Setting count to the closer's position makes the loop's Next resume just
                        ' past it. The bracket's contents are not parsed again here.
                        count = j ' let program count jus after previus ). to skip value of Result
                        ignor = False
                    End If

                Case ResourceStrings.caq(634709810) ' )
                    MsgBox(ResourceStrings.caq(634773304), MsgBoxStyle.Exclamation, ResourceStrings.caq(634772547))
                    Exit Function

                Case ResourceStrings.caq(634772495), ResourceStrings.caq(634706147), ResourceStrings.caq(634713592), ResourceStrings.caq(634706399), ResourceStrings.caq(634709237), ResourceStrings.caq(634690812), ResourceStrings.caq(634772880), ResourceStrings.caq(634772872), ResourceStrings.caq(634684937), ResourceStrings.caq(634702701), ResourceStrings.caq(634714501)

                    ' An operator with no operand in hand and no pending bracket result is a
                    ' prefix. Each 634706399 toggles IsNegative, so two of them cancel. 634713592
                    ' is ignored.
                    If Custom1 = String.Empty And Not Var_Negative Then
                        ' Ignor if expression starts with plus or Minus like this -3 , +3
                        If su = ResourceStrings.caq(634706399) Or su = ResourceStrings.caq(634713592) Then
                            If su = ResourceStrings.caq(634706399) Then
                                IsNegative = Not IsNegative
                            End If
                            GoTo IgnorMath
                        ElseIf su = ResourceStrings.caq(634690812) Or su = ResourceStrings.caq(634772880) Then
                            count = count + 2
                            GoTo IgnorMath
                        ElseIf su = ResourceStrings.caq(634690812) Or su = ResourceStrings.caq(634772872) Or su = ResourceStrings.caq(634684937) Then

                        Else
                            MsgBox(ResourceStrings.caq(634773272) & su & ResourceStrings.caq(634773486), MsgBoxStyle.Exclamation, ResourceStrings.caq(634772547))
                            Exit Function
                        End If
                    End If

                    ' An operator as the last character has no right-hand operand.
                    If count = len1 Then
                        MsgBox(ResourceStrings.caq(634773476) & su & ResourceStrings.caq(634773486), MsgBoxStyle.Exclamation, ResourceStrings.caq(634772547))
                        Exit Function
                    End If

                    ' store, grow the array of values by one
NextOfExp:
                    ' Each stored operand gets a new slot in both arrays. ReDim Preserve keeps the
                    ' earlier entries.
                    counter = counter + 1
                    ReDim Preserve iValue(counter)
                    ReDim Preserve sTrigo(counter)

                    If IsNegative And su = ResourceStrings.caq(634709237) Then
                        iValue(counter) = ResourceStrings.caq(634773428)
                        sTrigo(counter) = ResourceStrings.caq(634772495)
                        IsNegative = False
                        If counter > 1 Then
                            Select Case sTrigo(counter - 1)
                                Case ResourceStrings.caq(634706147)
                                    sTrigo(counter) = ResourceStrings.caq(634706147)
                                Case ResourceStrings.caq(634709237)
                                    sTrigo(counter) = ResourceStrings.caq(634709237)
                            End Select
                        End If
                        GoTo NextOfExp
                    End If

                    ' Store ,, adding values custom to Array
                    If Var_Negative Then
                        iValue(counter) = Resul_Var
                        If IsNegative Then iValue(counter) = -iValue(counter)
                        Randomize()
                        COLOR = RGB(Rnd() * 150 + 50, Rnd() * 150 + 50, Rnd() * 150 + 50)
                        Var_Negative = False
                    Else
                        ' Implicit conversion of the collected text to Double happens here. Text
                        ' that cannot convert raises an error, which goes to Errhandle.
                        iValue(counter) = Custom1
                        If IsNegative Then iValue(counter) = -iValue(counter)
                        Custom1 = String.Empty
                        CustomVar = False
                    End If

                    IsNegative = False
                    sTrigo(counter) = su

                    If ignor Then GoTo gahm

                Case Else
                    MsgBox(ResourceStrings.caq(634773411) & su & ResourceStrings.caq(634773486), MsgBoxStyle.Exclamation, ResourceStrings.caq(634772547))
                    Exit Function

            End Select
IgnorMath:
        Next
        ' Stores the last operand, which has no operator after it. sTrigo is not enlarged, so it
        ' holds one entry fewer than iValue.
        counter = counter + 1 ' recount storage values
        ReDim Preserve iValue(counter)

        If Var_Negative Then
            iValue(counter) = Resul_Var
            If IsNegative Then iValue(counter) = -iValue(counter)
            Randomize()
            COLOR = RGB(Rnd() * 150 + 50, Rnd() * 150 + 50, Rnd() * 150 + 50)
        ElseIf Custom1 <> String.Empty Then
            iValue(counter) = Custom1
            If IsNegative Then iValue(counter) = -iValue(counter)
        Else
            ' Nothing followed the last operator. A lone prefix sign, or no operand at all, gets
            ' its own message.
            If IsNegative Then
                MsgBox(ResourceStrings.caq(634773380), MsgBoxStyle.Exclamation, ResourceStrings.caq(634772547))
                Exit Function
            Else
                MsgBox(ResourceStrings.caq(634773041), MsgBoxStyle.Exclamation, ResourceStrings.caq(634772547))
                Exit Function
            End If
        End If

        ' evaluation of power , math symbols and mult devide
        counter = counter - 1
        ' After the decrement, counter is the number of operators. Powers fold left to right by
        ' writing into the right-hand slot. For 2, 3, 2 joined by two power tokens, slot 2 becomes
        ' 8 and slot 3 becomes 64.
        For i = 1 To counter
            If sTrigo(i) = ResourceStrings.caq(634709237) Then ' power: 2 ^ 3 = 8
                iValue(i + 1) = iValue(i) ^ iValue(i + 1)
            End If
        Next i
        For i = 1 To counter
            If sTrigo(i) = ResourceStrings.caq(634714501) Or sTrigo(i) = ResourceStrings.caq(634702701) Then
                ' Either scaling token multiplies the left value by ten to the right value. For 5
                ' and 3, the right slot becomes 5000.
                iValue(i + 1) = iValue(i) * (10 ^ iValue(i + 1))
            End If
        Next i
        ' Copies each folded power result back leftward, so every slot in the run holds the final
        ' value. A multiply or divide to the left then reads the whole power, not just its base.
        For i = counter To 1 Step -1
            If sTrigo(i) = ResourceStrings.caq(634709237) Then
                iValue(i) = iValue(i + 1)
            End If
        Next i
        For i = counter To 1 Step -1
            If sTrigo(i) = ResourceStrings.caq(634714501) Or sTrigo(i) = ResourceStrings.caq(634702701) Then
                iValue(i) = iValue(i + 1)
            End If
        Next i
        ' Multiply, divide and function tokens carry their result forward into slot i + 1. For
        ' power and scaling tokens, the already-folded value is simply passed along. For 2 + 3 *
        ' 4, slot 3 becomes 12 while the add is left for the final sum.
        For i = 1 To counter
            Select Case sTrigo(i)
                Case ResourceStrings.caq(634709237)
                    iValue(i + 1) = iValue(i)
                Case ResourceStrings.caq(634714501), ResourceStrings.caq(634702701)
                    iValue(i + 1) = iValue(i)
                Case ResourceStrings.caq(634772495)
                    iValue(i + 1) = iValue(i) * iValue(i + 1)
                Case ResourceStrings.caq(634706147)
                    iValue(i + 1) = iValue(i) / iValue(i + 1)
                Case ResourceStrings.caq(634690812)
                    ' act on  basic function
                    Select Case FormulaSolver.CurrentFunction
                        Case ResourceStrings.caq(634770410)
                            ' The operand is the value after the token. In degree mode it is
                            ' converted with Pi/180, so 30 gives about 0.5236 and a sine of 0.5.
                            ' The inverse form is arcsine written as Atan(x / (1 - x*x)^0.5), and
                            ' in degree mode its result is converted back with 180/Pi. If neither
                            ' branch matches, stt keeps its last value, which is 0 at first.
                            If RadianLabel.Visible And SinButton.Text = ResourceStrings.caq(634714308) Then
                                If Not InverseLabel.Visible Then
                                    stt = Sin(iValue(i + 1))
                                Else
                                    stt = Atan(iValue(i + 1) / (-iValue(i + 1) * iValue(i + 1) + 1) ^ 0.5)
                                End If
                            ElseIf DegreeLabel.Visible And SinButton.Text = ResourceStrings.caq(634714308) Then
                                If Not InverseLabel.Visible Then
                                    lyl = iValue(i + 1) * FormulaSolver.Pi / 180
                                    stt = Sin(lyl)
                                Else
                                    lyl = Atan(iValue(i + 1) / (-iValue(i + 1) * iValue(i + 1) + 1) ^ 0.5)
                                    stt = lyl * 180 / FormulaSolver.Pi
                                End If
                            End If
                        Case ResourceStrings.caq(634770304)
                            ' The hyperbolic forms are built from Exp and Log. The inverse is
                            ' Log(x + (x*x + 1)^0.5). The degree branch uses the same formulas on
                            ' the raw value, with no angle conversion.
                            If RadianLabel.Visible And HyperbolicLabel.Visible Then
                                If Not InverseLabel.Visible Then
                                    stt = (Exp(iValue(i + 1)) - Exp(-iValue(i + 1))) / 2
                                Else
                                    stt = Log(iValue(i + 1) + (iValue(i + 1) * 1 * iValue(i + 1) + 1) ^ 0.5)
                                End If
                            ElseIf DegreeLabel.Visible And HyperbolicLabel.Visible Then
                                If Not InverseLabel.Visible Then
                                    lyl = iValue(i + 1)
                                    stt = (Exp(lyl) - Exp(-lyl)) / 2
                                Else
                                    lyl = iValue(i + 1)
                                    stt = Log(lyl + (lyl * lyl + 1) ^ 0.5)
                                End If
                            End If
                    End Select
                    ' The function result is combined with the value two slots back, using the
                    ' operator in front of the token. It multiplies or divides for those
                    ' operators. For a leading token, or an additive operator, it is taken alone,
                    ' and the sum pass adds it later.
                    Select Case i - 1
                        Case Is <= 0
                            iValue(i + 1) = stt
                        Case Is >= 1
                            Select Case sTrigo(i - 1)
                                Case ResourceStrings.caq(634772495)
                                    iValue(i + 1) = iValue(i - 1) * stt
                                Case ResourceStrings.caq(634706147)
                                    iValue(i + 1) = iValue(i - 1) / stt
                                Case ResourceStrings.caq(634713592), ResourceStrings.caq(634706399)
                                    iValue(i + 1) = stt
                            End Select
                    End Select
                Case ResourceStrings.caq(634684937)
                    Select Case FormulaSolver.CurrentFunction
                        Case ResourceStrings.caq(634770410)
                            ' The cosine branch mirrors the sine branch. Degree mode again
                            ' converts the input with Pi/180 and the inverse result with 180/Pi.
                            If RadianLabel.Visible And CosButton.Text = ResourceStrings.caq(634714333) Then
                                If Not InverseLabel.Visible Then
                                    stt = Cos(iValue(i + 1))
                                Else
                                    ' Adding half of pi to the arcsine form gives arccos, so x = 0
                                    ' gives half of pi.
                                    stt = Atan(-iValue(i + 1) / (-iValue(i + 1) * iValue(i + 1) + 1) ^ 0.5) + FormulaSolver.Pi / 2
                                End If
                            ElseIf DegreeLabel.Visible And CosButton.Text = ResourceStrings.caq(634714333) Then
                                If Not InverseLabel.Visible Then
                                    lyl = iValue(i + 1) * FormulaSolver.Pi / 180
                                    stt = Cos(lyl)
                                Else
                                    lyl = Atan(-iValue(i + 1) / (-iValue(i + 1) * iValue(i + 1) + 1) ^ 0.5) + FormulaSolver.Pi / 2
                                    stt = lyl * 180 / FormulaSolver.Pi
                                End If
                            End If
                        Case ResourceStrings.caq(634770304)
                            ' The inverse uses Log(x + (x*x - 1)^0.5), so inputs below 1 give no
                            ' real root. The degree branch again uses the raw value.
                            If RadianLabel.Visible And HyperbolicLabel.Visible Then
                                If Not InverseLabel.Visible Then
                                    stt = (Exp(iValue(i + 1)) + Exp(-iValue(i + 1))) / 2
                                Else
                                    stt = Log(iValue(i + 1) + (iValue(i + 1) * 1 * iValue(i + 1) - 1) ^ 0.5)
                                End If
                            ElseIf DegreeLabel.Visible And HyperbolicLabel.Visible Then
                                If Not InverseLabel.Visible Then
                                    lyl = iValue(i + 1)
                                    stt = (Exp(lyl) + Exp(-lyl)) / 2
                                Else
                                    lyl = iValue(i + 1)
                                    stt = Log(lyl + (lyl * lyl - 1) ^ 0.5)
                                End If
                            End If
                    End Select
                    ' This is the same combination rule as for the first function token.
                    Select Case i - 1
                        Case Is <= 0
                            iValue(i + 1) = stt
                        Case Is >= 1
                            Select Case sTrigo(i - 1)
                                Case ResourceStrings.caq(634772495)
                                    iValue(i + 1) = iValue(i - 1) * stt
                                Case ResourceStrings.caq(634706147)
                                    iValue(i + 1) = iValue(i - 1) / stt
                                Case ResourceStrings.caq(634713592), ResourceStrings.caq(634706399)
                                    iValue(i + 1) = stt
                            End Select
                    End Select
                Case ResourceStrings.caq(634772872)
                    Select Case FormulaSolver.CurrentFunction
                        Case ResourceStrings.caq(634770410)
                            ' The tangent uses Tan directly, and its inverse is Atan. Degree mode
                            ' converts in and out just as the sine branch does.
                            If RadianLabel.Visible And TanButton.Text = ResourceStrings.caq(634773244) Then
                                If Not InverseLabel.Visible Then
                                    stt = Tan(iValue(i + 1))
                                Else
                                    stt = Atan(iValue(i + 1))
                                End If
                            ElseIf DegreeLabel.Visible And TanButton.Text = ResourceStrings.caq(634773244) Then
                                If Not InverseLabel.Visible Then
                                    lyl = iValue(i + 1) * FormulaSolver.Pi / 180
                                    stt = Tan(lyl)
                                Else
                                    lyl = Atan(iValue(i + 1))
                                    stt = lyl * 180 / FormulaSolver.Pi
                                End If
                            End If
                        Case ResourceStrings.caq(634770304)
                            ' The hyperbolic tangent is (e^x - e^-x) / (e^x + e^-x). Its inverse
                            ' is Log((1 + x) / (1 - x)) / 2, which divides by zero at x = 1.
                            If RadianLabel.Visible And HyperbolicLabel.Visible Then
                                If Not InverseLabel.Visible Then
                                    stt = (Exp(iValue(i + 1)) - Exp(-iValue(i + 1))) / (Exp(iValue(i + 1)) + Exp(-iValue(i + 1)))
                                Else
                                    stt = Log((1 + iValue(i + 1)) / (1 - iValue(i + 1))) / 2
                                End If
                            ElseIf DegreeLabel.Visible And HyperbolicLabel.Visible Then
                                If Not InverseLabel.Visible Then
                                    lyl = iValue(i + 1)
                                    stt = (Exp(lyl) - Exp(-lyl)) / (Exp(lyl) + Exp(-lyl))
                                Else
                                    lyl = iValue(i + 1)
                                    stt = Log((1 + lyl) / (1 - lyl)) / 2
                                End If
                            End If
                    End Select
                    ' This is the same combination rule as for the other function tokens.
                    Select Case i - 1
                        Case Is <= 0
                            iValue(i + 1) = stt
                        Case Is >= 1
                            Select Case sTrigo(i - 1)
                                Case ResourceStrings.caq(634772495)
                                    iValue(i + 1) = iValue(i - 1) * stt
                                Case ResourceStrings.caq(634706147)
                                    iValue(i + 1) = iValue(i - 1) / stt
                                Case ResourceStrings.caq(634713592), ResourceStrings.caq(634706399)
                                    iValue(i + 1) = stt
                            End Select
                    End Select
            End Select
        Next i

        ' Copies carried results back leftward, so the first slot of each multiplicative run holds
        ' the run's total. In the 2 + 3 * 4 trace, slot 2 becomes 12 and slot 1 stays 2.
        For i = counter To 1 Step -1
            Select Case sTrigo(i)
                Case ResourceStrings.caq(634709237), ResourceStrings.caq(634714501), ResourceStrings.caq(634702701)
                    iValue(i) = iValue(i + 1)
                Case ResourceStrings.caq(634772495)
                    iValue(i) = iValue(i + 1)
                Case ResourceStrings.caq(634706147)
                    iValue(i) = iValue(i + 1)
                Case ResourceStrings.caq(634690812), ResourceStrings.caq(634684937), ResourceStrings.caq(634772872), ResourceStrings.caq(634715925)
                    iValue(i) = iValue(i + 1)
            End Select
        Next

        ' Only additive operators remain meaningful. Each adds or subtracts the run total to its
        ' right, so the trace gives 2 + 12 = 14.
        Result = iValue(1) ' passes value to (Result)
        For i = 1 To counter
            Select Case sTrigo(i)
                Case ResourceStrings.caq(634713592) ' add plus
                    Result = Result + iValue(i + 1)
                Case ResourceStrings.caq(634706399) ' add minus
                    Result = Result - iValue(i + 1)
            End Select
        Next

        EvalExpgr = True
        Exit Function
' Any runtime error in the method lands here, such as a failed Double conversion or an overflow.
' It shows Err.Description and returns False.
Errhandle:
        MsgBox(Err.Description & Space(20), MsgBoxStyle.Critical, ResourceStrings.caq(634773225))
        Exit Function
    End Function

#End Region


End Class
