' Evaluates a formula typed as text to a Double, showing a message box for each problem it finds
' and returning False in that case. TryEvaluate first removes line breaks and quotes. When
' ShiftPending is set, it also folds each S, C or T and the two characters after it into one
' uppercase letter. It then scans the text into parallel values and operators arrays, and
' evaluates each bracket by calling itself on the bracket's contents. The arrays are reduced in
' passes: powers first, then products, quotients and the S, C and T functions, then sums and
' differences; how a function is computed depends on CurrentFunction and on which labels of the
' main form are visible. IsOperator decides whether a "(" follows an operator or needs an implied
' multiplication.
Partial Module FormulaSolver

    ''' <summary>
    ''' Returns True and sets result only when the whole text parses; every failure path shows a
    ''' message and returns False. result is reset to 0 before parsing and is assigned only at the
    ''' end. offset and the two context arguments are only handed on to the recursive calls, with
    ''' offset increased by the bracket's position at each level.
    ''' </summary>
    Public Function TryEvaluate(ByVal expression As String, ByRef result As Double, ByVal offset As Short, ByVal contextA As Object, ByVal contextB As Object) As Boolean
        ' Any runtime error jumps to ErrorHandler, including an overflow of the Byte or Short
        ' counters below; the function then returns False.
        On Error GoTo ErrorHandler
        Dim resumeBracket As Boolean
        Dim values() As Double
        Dim operators() As String
        Dim bracketValue As Double
        Dim funcValue As Double
        Dim closeCount As Byte
        Dim openCount As Byte
        Dim scan As Byte
        Dim angle As Double
        Dim colour As Integer
        Dim token As String
        Dim innerText As String
        Dim text As String = Trim(expression)
        ' Line breaks and double quotes are removed rather than rejected, so text that contains
        ' them still parses.
        text = text.Replace(Environment.NewLine, String.Empty)
        text = text.Replace(ChrW(34), String.Empty)
        Dim length As Short = Len(text)
        Dim normalized As String = String.Empty
        For index As Short = 1 To length
            Dim ch As String
            ch = Mid(text, index, 1)
            ' With ShiftPending set, a name such as "sin" or "Cos" becomes its uppercase first
            ' letter: that letter is kept and the loop variable jumps two further, dropping the
            ' next two characters, so "2sin30" becomes "2S30". The bound was fixed from length
            ' beforehand, so skipping past the end only ends the loop.
            If ShiftPending = True Then
                Select Case ch
                    Case "S", "s"
                        ch = UCase(ch)
                        index = index + 2
                    Case "C", "c"
                        ch = UCase(ch)
                        index = index + 2
                    Case "T", "t"
                        ch = UCase(ch)
                        index = index + 2
                End Select
            End If

            normalized = String.Concat(normalized, ch)

        Next index
        ' The flag is cleared after the whole text is folded, so the recursive calls for bracket
        ' contents see it unset and leave their already folded text as it is.
        ShiftPending = False

        Dim expr As String = Trim(normalized)
        length = Len(expr)
        ' Set before any check, so each Exit Function below reports failure.
        TryEvaluate = False
        Dim position As Short = 0
        Dim count As Short = 0
        Dim numberText As String = String.Empty
        result = 0
        Dim negate As Boolean = False
        Dim hasBracketValue As Boolean = False
        Dim hasDecimalPoint As Boolean = False
        ' Stays True throughout, so a digit after a closed bracket, or a "(" after a value, is
        ' always read as multiplication.
        Dim allowImplicitMultiply As Boolean = True
        If length = 0 Then
            MsgBox("Die Eingabe dar nur eine Fehlermeldung verursacht haben", MsgBoxStyle.Exclamation, "Fehler bei Berechnung")
            Exit Function
        End If
        ' The scan fills values(1..count) and operators(1..count), where operators(i) joins
        ' values(i) to values(i+1); index 0 of each array is never used. A number is collected
        ' character by character in numberText and stored only when an operator or a bracket ends
        ' it.
        For position = 1 To length
            token = Mid(expr, position, 1)
            Select Case token
                Case "0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "."
                    If token = "." Then
                        ' Only one decimal point is allowed per number; hasDecimalPoint is reset
                        ' when the number is stored.
                        If hasDecimalPoint = True Then
                            MsgBox("Punkt 3 Wissenschaftlich lösen", MsgBoxStyle.Exclamation, "Fehler bei Berechnung")
                            Exit Function
                        Else
                            hasDecimalPoint = True
                        End If
                    End If
                    numberText = String.Concat(numberText, token)

                    ' A digit right after a closed bracket, as in "(2)3", becomes an implied "*".
                    ' The bracket value 2 is stored with "*", while the digit stays in numberText
                    ' as the next operand, giving 6.
                    If hasBracketValue = True Then
                        If allowImplicitMultiply = True Then
                            token = "*"
                            GoTo StoreValue
                        Else
                            MsgBox("uner lubt und auch fehlerhaft", MsgBoxStyle.Exclamation, "Fehler bei Berechnung")
                            Exit Function
                        End If
                    End If

                Case "("
                    ' If the character before "(" is not one of IsOperator's tokens (a digit or
                    ' ")", for example), the pending operand is first stored with an implied "*".
                    ' resumeBracket then brings control back to ParseBracket, so "2(3+4)" gives
                    ' 2*7 = 14.
                    If position > 1 Then
                        If IsOperator(Mid(expr, position - 1, 1)) = False Then
                            If allowImplicitMultiply = True Then
                                token = "*"
                                resumeBracket = True
                                GoTo StoreValue
                            Else
                                MsgBox("operator fehlt ", MsgBoxStyle.Exclamation, "Fehler bei Berechnung")
                                Exit Function
                            End If
                        End If
                    End If
ParseBracket:
                    ' Brackets are counted from the opening one onward; the first ")" that brings
                    ' closes level with opens is the match. The text between is evaluated by a
                    ' recursive call, whose own message already explains a failure. scan and both
                    ' counters are Byte, so a bracket in text longer than 255 characters overflows
                    ' into ErrorHandler.
                    openCount = 1
                    closeCount = 0
                    For scan = position + 1 To length
                        If Mid(expr, scan, 1) = "(" Then
                            openCount = openCount + 1
                        End If
                        If Mid(expr, scan, 1) = ")" Then
                            closeCount = closeCount + 1
                        End If
                        If Mid(expr, scan, 1) = ")" And closeCount = openCount Then
                            innerText = Mid(expr, position + 1, scan - 1 - position)
                            If Not TryEvaluate(innerText, bracketValue, position + offset, contextA, contextB) Then
                                Exit Function
                            End If
                            hasBracketValue = True
                            Exit For
                        End If
                    Next scan
                    ' No matching ")" was found before the end of the text.
                    If hasBracketValue = False Then
                        MsgBox("Der Term wurde nicht geklammert oder umfasst keine gültige Einheit", MsgBoxStyle.Exclamation, "Fehler bei Berechnung")
                        Exit Function
                    End If
                    ' Moves the scan onto the matching ")", so Next continues after the bracket
                    ' and its contents are not read twice.
                    position = scan
                    resumeBracket = False
                Case ")"
                    ' Every matched ")" is skipped by the jump above, so any ")" reached here has
                    ' no "(" before it.
                    MsgBox("Schließende Klammer vermisst", MsgBoxStyle.Exclamation, "Fehler bei Berechnung")
                    Exit Function
                Case "*", "/", "+", "-", "^", "S", "s", "T", "C"
                    ' With no operand pending, "+" and "-" act as signs: each "-" flips negate, so
                    ' "--5" is 5 and "-(2)" is -2. A function letter may also open a term, but any
                    ' other operator there, as in "*5" or "2**3", is an error.
                    If numberText = String.Empty And Not hasBracketValue Then
                        If token = "-" Or token = "+" Then
                            If token = "-" Then
                                negate = Not negate
                            End If
                            Continue For
                        End If
                        If token <> "S" And token <> "T" And token <> "C" Then
                            MsgBox("vor 2 oder 3 was anderes als etwas vor Punkt-vor-Strich-Arithmetik Punkt 3 experiment falsch eingegabe" & token & " ist nicht verfügbar", MsgBoxStyle.Exclamation, "Fehler bei Berechnung")
                            Exit Function
                        End If
                    End If
                    ' An operator as the last character has no right operand.
                    If position = length Then
                        MsgBox("Eingabe war falsch, nach Operator fehlt Wert vor Punkt 3" & token & " ist nicht verfügbar", MsgBoxStyle.Exclamation, "Fehler bei Berechnung")
                        Exit Function
                    End If
' Reached either at the end of an operator case or by a jump from the digit and "(" cases, with
' token set to "*". Each pass adds one slot to both arrays; the two checks below loop back here,
' so a single function letter can add up to three slots, as in "-2S30".
StoreValue:
                    count += 1
                    ReDim Preserve values(count)
                    ReDim Preserve operators(count)
                    ' A sign in front of a power base or a function is not applied to the base or
                    ' placeholder. An extra slot holding -1 with operator "*" is stored first, or
                    ' with "/" or "^" if that was the preceding operator. negate is cleared before
                    ' the jump back, so the next pass stores the unsigned base or placeholder
                    ' (after a number written before it, below) and does not come back here.
                    If negate And (token = "^" Or token = "S" Or token = "C" Or token = "T") Then
                        values(count) = -1
                        operators(count) = "*"
                        negate = False
                        If count > 1 Then
                            Dim previousOperator As String = operators(count - 1)
                            Select Case previousOperator
                                Case "/"
                                    operators(count) = "/"
                                Case "^"
                                    operators(count) = "^"
                            End Select
                        End If
                        GoTo StoreValue
                    End If
                    ' A number written right before a function multiplies it, as a number before
                    ' "(" does: the number is stored with "*", and the jump back stores the
                    ' function's placeholder with its own operator, so 2S30 is 2*S30.
                    If numberText <> String.Empty And (token = "S" Or token = "C" Or token = "T") Then
                        values(count) = Val(numberText)
                        operators(count) = "*"
                        numberText = String.Empty
                        GoTo StoreValue
                    End If
                    ' A pending bracket value takes priority over numberText, and negate applies
                    ' to it as it does to a number, so "-(1+2)*2" stores -3.
                    If hasBracketValue = True Then
                        values(count) = bracketValue
                        If negate = True Then
                            values(count) = -values(count)
                        End If
                        Randomize()
                        colour = RGB(CInt(Rnd() * 150 + 50), CInt(Rnd() * 150 + 50), CInt(Rnd() * 150 + 50))
                        hasBracketValue = False
                    Else
                        ' For a function letter with no number before it, this slot is the
                        ' placeholder. The function pass reads the slots on either side of it,
                        ' never the placeholder itself.
                        values(count) = Val(numberText)
                        If negate = True Then
                            values(count) = -values(count)
                        End If
                        numberText = String.Empty
                        hasDecimalPoint = False
                    End If
                    negate = False
                    operators(count) = token
                    ' A "(" that needed an implied "*" resumes here, once the operand before it is
                    ' stored, and then parses its bracket.
                    If resumeBracket = True Then
                        GoTo ParseBracket
                    End If
                Case Else
                    MsgBox("Weiteres Zeichen: " & token & " ist nicht verfügbar", MsgBoxStyle.Exclamation, "Fehler bei Berechnung")
                    Exit Function
            End Select
        Next position
        ' The last operand gets its own slot; operators is not extended, since no operator follows
        ' it.
        count += 1
        ReDim Preserve values(count)
        If hasBracketValue = True Then
            values(count) = bracketValue
            If negate = True Then
                values(count) = -values(count)
            End If
            Randomize()
            colour = RGB(CInt(Rnd() * 150 + 50), CInt(Rnd() * 150 + 50), CInt(Rnd() * 150 + 50))
        ElseIf numberText <> String.Empty Then
            values(count) = Val(numberText)
            If negate = True Then
                values(count) = -values(count)
            End If
        ElseIf negate = True Then
            MsgBox("Die Eingabe verursachte einen Fehler Punkt 3 Link", MsgBoxStyle.Exclamation, "Fehler bei Berechnung")
            Exit Function
        Else
            MsgBox(" Ungültiges Zeichen entdeckt, ist eine Funktion vorhanden", MsgBoxStyle.Exclamation, "Fehler bei Berechnung")
            Exit Function
        End If

        ' count now holds the number of operators, one less than the number of values.
        count -= 1
        ' Powers are applied first, left to right: each "^" writes base^exponent into the
        ' exponent's slot, so a chain groups from the left. For example, 2^3^2 gives 8, then 8^2 =
        ' 64.
        For position = 1 To count
            If operators(position) = "^" Then
                values(position + 1) = System.Math.Pow(values(position), values(position + 1))
            End If
        Next position
        ' Copies each power result back over its base, right to left, so every slot of a chain
        ' holds the same value (64, 64, 64 above) and a "*" before the chain reads the result.
        For position = count To 1 Step -1
            If operators(position) = "^" Then
                values(position) = values(position + 1)
            End If
        Next position
        ' Products, quotients and functions are applied left to right: each "*" or "/" writes the
        ' running result into its right slot, so the last slot of a term ends up holding the whole
        ' term; "3*2^2" gives 12. Slots joined by "+" or "-" are left alone here. Division by zero
        ' gives Infinity or NaN, as Double division does, rather than an error.
        For position = 1 To count
            Select Case operators(position)
                Case "^"
                    ' The value of a power chain is already in its first slot; copying it forward
                    ' lets a following "*" or "/" pick it up.
                    values(position + 1) = values(position)
                Case "*"
                    values(position + 1) = values(position) * values(position + 1)
                Case "/"
                    values(position + 1) = values(position) / values(position + 1)
                Case "S"
                    ' values(position + 1) is the argument. CurrentFunction chooses circular or
                    ' hyperbolic, and the main form's visible labels choose radians or degrees,
                    ' plain or inverse. The circular branch also needs the text of CosButton to
                    ' equal a fixed string.
                    Select Case CurrentFunction
                        Case "trig"
                            If WindowsApplication4.MainForm.DefInstance.RadianLabel.Visible = True And WindowsApplication4.MainForm.DefInstance.CosButton.Text.ToLower = "kllll" Then
                                'sin
                                If WindowsApplication4.MainForm.DefInstance.InverseLabel.Visible = False Then
                                    funcValue = System.Math.Sin(values(position + 1))
                                Else
                                    ' Arcsine is built as Atan(x / Sqrt(1 - x^2)). At x = 1 the
                                    ' divisor is 0, the quotient is +Infinity and Atan gives π/2;
                                    ' beyond ±1 the square root is NaN.
                                    funcValue = System.Math.Atan(values(position + 1) / System.Math.Pow((-1.0 * values(position + 1) * values(position + 1)) + 1.0, 0.5))
                                End If
                            ElseIf WindowsApplication4.MainForm.DefInstance.DegreeLabel.Visible = True And WindowsApplication4.MainForm.DefInstance.CosButton.Text.ToLower = "kllll" Then
                                'sin degree
                                If WindowsApplication4.MainForm.DefInstance.InverseLabel.Visible = False Then
                                    ' Degrees are converted to radians first: 30 becomes 0.5236,
                                    ' and Sin gives 0.5.
                                    angle = values(position + 1) * Pi / 180.0
                                    funcValue = System.Math.Sin(angle)
                                Else
                                    angle = values(position + 1) * (Pi / 180.0)
                                    angle = System.Math.Atan(values(position + 1) / System.Math.Pow((-1.0 * values(position + 1) * values(position + 1)) + 1.0, 0.5))
                                    ' The inverse works in radians and converts the result back:
                                    ' 0.5 gives 0.5236, which becomes 30.
                                    funcValue = angle * 180.0 / Pi
                                End If
                            End If
                        Case "hyp"
                            If WindowsApplication4.MainForm.DefInstance.RadianLabel.Visible = True And WindowsApplication4.MainForm.DefInstance.HyperbolicLabel.Visible = True Then
                                'sinh
                                If WindowsApplication4.MainForm.DefInstance.InverseLabel.Visible = False Then
                                    ' sinh is computed from its exponential form, (e^x - e^-x) /
                                    ' 2. In degree mode below, the argument is used unconverted.
                                    funcValue = (System.Math.Exp(values(position + 1)) - System.Math.Exp(-1.0 * values(position + 1))) / 2.0
                                Else
                                    ' asinh is computed as Log(x + Sqrt(x^2 + 1)).
                                    funcValue = System.Math.Log(values(position + 1) + System.Math.Pow(values(position + 1) * 1.0 * values(position + 1) + 1.0, 0.5))
                                End If
                            ElseIf WindowsApplication4.MainForm.DefInstance.DegreeLabel.Visible = True And WindowsApplication4.MainForm.DefInstance.HyperbolicLabel.Visible = True Then
                                'sinh degree
                                If WindowsApplication4.MainForm.DefInstance.InverseLabel.Visible = False Then
                                    angle = values(position + 1)
                                    funcValue = (System.Math.Exp(angle) - System.Math.Exp(-angle)) / 2.0
                                Else
                                    angle = values(position + 1)
                                    funcValue = System.Math.Log(angle + System.Math.Pow((angle * angle) + 1.0, 0.5))
                                End If
                            End If
                    End Select

                    ' Combines the function value with what came before the placeholder. As the
                    ' first operator, the value simply replaces the argument. After "*" or "/",
                    ' values(position - 1), which already holds the running product, is multiplied
                    ' or divided by it, so "2S30" in degrees is 2 * 0.5 = 1. After "+" or "-", the
                    ' value stands alone and the final pass adds or subtracts it.
                    Select Case position - 1
                        Case Is <= 0

                            values(position + 1) = funcValue

                        Case Is >= 1
                            Dim previousOperator As String = operators(position - 1)

                            Select Case previousOperator
                                Case "*"
                                    values(position + 1) = values(position - 1) * funcValue
                                Case "/"
                                    values(position + 1) = values(position - 1) / funcValue
                                Case "+", "-"
                                    values(position + 1) = funcValue
                            End Select

                    End Select

                ' Cosine and cosh follow the pattern of the "S" case, including the same
                ' combination step.
                Case "C"
                    Select Case CurrentFunction
                        Case "trig"
                            If WindowsApplication4.MainForm.DefInstance.RadianLabel.Visible = True And WindowsApplication4.MainForm.DefInstance.CosButton.Text.ToLower = "kllll" Then
                                'cos
                                If WindowsApplication4.MainForm.DefInstance.InverseLabel.Visible = False Then
                                    funcValue = System.Math.Cos(values(position + 1))
                                Else
                                    ' Arccosine is computed as Atan(-x / Sqrt(1 - x^2)) + 1.5708:
                                    ' x = 0 gives 1.5708, and x = 1 gives -π/2 + 1.5708, about 0.
                                    funcValue = System.Math.Atan((-1.0 * values(position + 1)) / System.Math.Pow((-1.0 * values(position + 1) * values(position + 1)) + 1.0, 0.5)) + 1.5708
                                End If
                            ElseIf WindowsApplication4.MainForm.DefInstance.DegreeLabel.Visible = True And WindowsApplication4.MainForm.DefInstance.CosButton.Text.ToLower = "kllll" Then
                                'cos degree
                                If WindowsApplication4.MainForm.DefInstance.InverseLabel.Visible = False Then
                                    angle = values(position + 1) * Pi / 180.0
                                    funcValue = System.Math.Cos(angle)
                                Else
                                    angle = values(position + 1) * 180.0 / Pi
                                    angle = System.Math.Atan((-1.0 * values(position + 1)) / System.Math.Pow((-1.0 * values(position + 1) * values(position + 1)) + 1.0, 0.5)) + 1.5708
                                    funcValue = angle * 180.0 / Pi
                                End If
                            End If

                        Case "hyp"
                            If WindowsApplication4.MainForm.DefInstance.RadianLabel.Visible = True And WindowsApplication4.MainForm.DefInstance.HyperbolicLabel.Visible = True Then
                                'cosh
                                If WindowsApplication4.MainForm.DefInstance.InverseLabel.Visible = False Then
                                    funcValue = (System.Math.Exp(values(position + 1)) + System.Math.Exp(-1.0 * values(position + 1))) / 2.0
                                Else
                                    ' acosh is computed as Log(x + Sqrt(x^2 - 1)); for x below 1
                                    ' the square root is NaN.
                                    funcValue = System.Math.Log(values(position + 1) + System.Math.Pow(values(position + 1) * 1.0 * values(position + 1) - 1.0, 0.5))
                                End If
                            ElseIf WindowsApplication4.MainForm.DefInstance.DegreeLabel.Visible = True And WindowsApplication4.MainForm.DefInstance.HyperbolicLabel.Visible = True Then
                                'cosh degree
                                If WindowsApplication4.MainForm.DefInstance.InverseLabel.Visible = False Then
                                    angle = values(position + 1)
                                    funcValue = (System.Math.Exp(angle) + System.Math.Exp(-angle)) / 2.0
                                Else
                                    angle = values(position + 1)
                                    funcValue = System.Math.Log(angle + System.Math.Pow((angle * angle) - 1.0, 0.5))
                                End If
                            End If
                    End Select
                    ' Same combination with the preceding slot as for "S".
                    Select Case position - 1
                        Case Is <= 0

                            values(position + 1) = funcValue

                        Case Is >= 1
                            Dim previousOperator As String = operators(position - 1)

                            Select Case previousOperator
                                Case "*"
                                    values(position + 1) = values(position - 1) * funcValue
                                Case "/"
                                    values(position + 1) = values(position - 1) / funcValue
                                Case "+", "-"
                                    values(position + 1) = funcValue
                            End Select

                    End Select
                Case "T"
                    Select Case CurrentFunction
                        Case "trig"
                            If WindowsApplication4.MainForm.DefInstance.RadianLabel.Visible = True And WindowsApplication4.MainForm.DefInstance.CosButton.Text.ToLower = "kllll" Then
                                'tan
                                If WindowsApplication4.MainForm.DefInstance.InverseLabel.Visible = False Then
                                    funcValue = System.Math.Tan(values(position + 1))
                                Else
                                    ' The inverse tangent needs no rewriting, because Atan takes
                                    ' any x.
                                    funcValue = System.Math.Atan(values(position + 1))
                                End If
                            ElseIf WindowsApplication4.MainForm.DefInstance.DegreeLabel.Visible = True And WindowsApplication4.MainForm.DefInstance.CosButton.Text.ToLower = "kllll" Then
                                'tan degree
                                If WindowsApplication4.MainForm.DefInstance.InverseLabel.Visible = False Then
                                    angle = values(position + 1) * Pi / 180.0
                                    funcValue = System.Math.Tan(angle)
                                Else
                                    ' The degree arctangent converts after Atan: Atan(1) is π/4,
                                    ' giving 45.
                                    angle = System.Math.Atan(values(position + 1))
                                    funcValue = angle * 180.0 / Pi
                                End If
                            End If
                        Case "hyp"
                            If WindowsApplication4.MainForm.DefInstance.RadianLabel.Visible = True And WindowsApplication4.MainForm.DefInstance.HyperbolicLabel.Visible = True Then
                                'tanh
                                If WindowsApplication4.MainForm.DefInstance.InverseLabel.Visible = False Then
                                    ' tanh is computed as (e^x - e^-x) / (e^x + e^-x). For x above
                                    ' about 709 both exponentials are Infinity, and the ratio is
                                    ' NaN.
                                    funcValue = (System.Math.Exp(values(position + 1)) - System.Math.Exp(-1.0 * values(position + 1))) / (System.Math.Exp(values(position + 1)) + System.Math.Exp(-values(position + 1)))
                                Else
                                    ' atanh is computed as Log((1 + x) / (1 - x)) / 2; x = 1
                                    ' divides by zero and gives Infinity.
                                    funcValue = System.Math.Log((1.0 + values(position + 1)) / (1.0 - values(position + 1))) / 2.0
                                End If
                            ElseIf WindowsApplication4.MainForm.DefInstance.DegreeLabel.Visible = True And WindowsApplication4.MainForm.DefInstance.HyperbolicLabel.Visible = True Then
                                'tanh degree
                                If WindowsApplication4.MainForm.DefInstance.InverseLabel.Visible = False Then
                                    angle = values(position + 1)
                                    funcValue = (System.Math.Exp(angle) - System.Math.Exp(-1.0 * angle)) / (System.Math.Exp(angle) + System.Math.Exp(-angle))
                                Else
                                    angle = values(position + 1)
                                    funcValue = System.Math.Log((1.0 + angle) / (1.0 - angle)) / 2.0
                                End If
                            End If
                    End Select
                    ' Same combination with the preceding slot as for "S".
                    Select Case position - 1
                        Case Is <= 0

                            values(position + 1) = funcValue

                        Case Is >= 1
                            Dim previousOperator As String = operators(position - 1)

                            Select Case previousOperator
                                Case "*"
                                    values(position + 1) = values(position - 1) * funcValue
                                Case "/"
                                    values(position + 1) = values(position - 1) / funcValue
                                Case "+", "-"
                                    values(position + 1) = funcValue
                            End Select

                    End Select

            End Select
        Next position
        ' Right to left, each slot left of a "^", "*", "/" or function copies the slot to its
        ' right. A term's total, held in its last slot, thus reaches its first slot, which is
        ' where the preceding "+" or "-" reads it. For "1+2*3", the product pass leaves 6 in the
        ' third slot and this pass copies it to the second.
        For position = count To 1 Step -1
            Select Case operators(position)
                Case "^"
                    values(position) = values(position + 1)
                Case "*"
                    values(position) = values(position + 1)
                Case "/"
                    values(position) = values(position + 1)
                Case "S", "C", "T"
                    values(position) = values(position + 1)
            End Select
        Next position
        ' Sums and differences come last, left to right from the first term, reading
        ' values(position + 1) after each "+" or "-"; "1+2*3" gives 1 + 6 = 7.
        result = values(1)
        For position = 1 To count
            Select Case operators(position)
                Case "+"
                    result = result + values(position + 1)
                Case "-"
                    result = result - values(position + 1)
            End Select
        Next position
        Return True

ErrorHandler:
        ' Reached only through a runtime error, since the success path returns before it; the
        ' message shows Err.Description padded with 20 spaces.
        MsgBox(Err.Description & New String(" "c, 20), MsgBoxStyle.Critical, "Unbekannter Fehler bei Integration")
    End Function

    ''' <summary>
    ''' True when token equals one of the eight single characters * / + - ^ S C T, so brackets and
    ''' digits give False. Slot 0 of the list stays empty, and the search covers 1 to 8, stopping at
    ''' the first match.
    ''' </summary>
    Public Function IsOperator(ByVal token As String) As Boolean
        Dim operatorList(8) As String
        Dim found As Boolean
        operatorList(1) = "*"
        operatorList(2) = "/"
        operatorList(3) = "+"
        operatorList(4) = "-"
        operatorList(5) = "^"
        operatorList(6) = "S"
        operatorList(7) = "C"
        operatorList(8) = "T"
        found = False
        For index As Byte = 1 To 8
            If token = operatorList(index) Then
                found = True
                Exit For
            End If
        Next index
        Return found
    End Function

End Module
