' Solves a set of algebraic formulas for whichever variable the caller picked, writing the answer
' to the shared Result value. Each routine reads the module-level flags (SolveForFirst through
' SolveForFifth, Op6Flag, Op7Flag) in order, and only the first true one picks the rearranged
' formula. If no flag is true, Result keeps its previous value. SolveByOperation also uses a
' numeric operation code to pick the formula, and reports variables that cannot be solved through
' its ByRef message argument. Each routine sends runtime errors to a Failed label, which calls
' ErrorHandler.HandleError.
Partial Module FormulaSolver

    ''' <summary>
    ''' Solves value1 = value2·√(2·value3·value4); for example 3, 2 and 4 give √16 = 4, so 12.
    ''' value5 is accepted but not read.
    ''' </summary>
    Public Sub SolveSqrtOfTwoProduct(ByVal value1 As Double, ByVal value2 As Double, ByVal value3 As Double, ByVal value4 As Double, ByVal value5 As Double)
        On Error GoTo Failed
        Dim form As WindowsApplication4.MainForm = WindowsApplication4.MainForm.DefInstance
        If SolveForFirst = True Then
            Result = CDbl(CStr(value2 * Math.Sqrt(2 * value3 * value4)))
        ElseIf SolveForSecond = True Then
            Result = CDbl(CStr(value1 / Math.Sqrt(2 * value3 * value4)))
        ElseIf SolveForThird = True Then
            ' Squares both sides to isolate value3: 12² / (3²·2·4) = 144 / 72 = 2, which recovers
            ' the earlier input.
            Result = CDbl(CStr((value1 ^ 2) / ((value2 ^ 2) * 2 * value4)))
        ElseIf SolveForFourth = True Then
            Result = CDbl(CStr((value1 ^ 2) / ((value2 ^ 2) * 2 * value3)))
        End If
        form = Nothing
' On a normal run the code also falls through to this label, but Err.Number is then 0, so the
' handler only fires after a jump caused by an error.
Failed:
        If Err.Number > 0 Then
            ErrorHandler.HandleError(0)
        End If
    End Sub

    ''' <summary>
    ''' Solves value1 = value2·value3·√(2·value4·value5); for example 2, 3, 2 and 1 give 2·3·√4 =
    ''' 12.
    ''' </summary>
    Public Sub SolveRootProductMixed(ByVal value1 As Double, ByVal value2 As Double, ByVal value3 As Double, ByVal value4 As Double, ByVal value5 As Double)
        On Error GoTo Failed
        Dim form As WindowsApplication4.MainForm = WindowsApplication4.MainForm.DefInstance
        If SolveForFirst = True Then
            Result = CDbl(CStr(value2 * value3 * Math.Sqrt(2 * value4 * value5)))
        ElseIf SolveForSecond = True Then
            Result = CDbl(CStr(value1 / (value3 * Math.Sqrt(2 * value4 * value5))))
        ElseIf SolveForThird = True Then
            Result = CDbl(CStr(value1 / (value2 * Math.Sqrt(2 * value4 * value5))))
        ElseIf SolveForFourth = True Then
            ' The root term holds value4 and value5, so they are isolated by squaring: 144 /
            ' (4·9·2·1) = 2.
            Result = CDbl(CStr((value1 ^ 2) / ((value2 ^ 2) * (value3 ^ 2) * 2 * value5)))
        ElseIf SolveForFifth = True Then
            Result = CDbl(CStr((value1 ^ 2) / ((value2 ^ 2) * (value3 ^ 2) * 2 * value4)))
        End If
        form = Nothing
Failed:
        If Err.Number > 0 Then
            ErrorHandler.HandleError(0)
        End If
    End Sub

    ''' <summary>
    ''' Same flag scheme, but operation chooses the formula. A Select with no Case Else means an
    ''' unknown code leaves both Result and message untouched.
    ''' </summary>
    Public Sub SolveByOperation(ByRef message As String, ByVal operation As Integer, ByVal value1 As Double, ByVal value2 As Double, ByVal value3 As Double, ByVal value4 As Double, ByVal value5 As Double, ByVal value6 As Double, ByVal value7 As Double)
        On Error GoTo Failed
        Dim form As WindowsApplication4.MainForm = WindowsApplication4.MainForm.DefInstance

        Select Case operation
            Case 293

                ' Only value1 can be solved here. Any other choice, including no flag at all, gets
                ' the message for that resource key instead of a Result.
                If SolveForFirst = True Then
                    Result = CDbl(CStr(value2 * value3 * value4))
                Else
                    message = ResourceStrings.caq(634885604)
                End If


            Case 290
                If SolveForFirst = True Then
                    ' value2 is shared by both products: value1 = value2·(value3·value4 +
                    ' value5·value6).
                    Result = CDbl(CStr(value2 * value3 * value4 + value2 * value5 * value6))
                Else
                    message = ResourceStrings.caq(634885604)
                End If

            Case 288
                ' value1 = value2 + value3·value4·value5; for example 10 + 2·3·4 = 34, and solving
                ' for value3 gives (34 − 10) / (3·4) = 2.
                If SolveForFirst = True Then
                    Result = value2 + value3 * value4 * value5
                ElseIf SolveForSecond = True Then
                    Result = value1 - value3 * value4 * value5
                ElseIf SolveForThird = True Then
                    Result = CDbl(CStr((value1 - value2) / (value4 * value5)))
                ElseIf SolveForFourth = True Then
                    Result = CDbl(CStr((value1 - value2) / (value3 * value5)))
                ElseIf SolveForFifth = True Then
                    Result = CDbl(CStr((value1 - value2) / (value3 * value4)))
                End If
            Case 289
                ' Like 288, but the last factor is the difference value5 − value6. With 10, 2, 3,
                ' 7 and 3: 10 + 6·4 = 34.
                If SolveForFirst = True Then
                    Result = value2 + value3 * value4 * (value5 - value6)
                ElseIf SolveForSecond = True Then
                    Result = value1 - value3 * value4 * (value5 - value6)
                ElseIf SolveForThird = True Then

                    Result = CDbl(CStr((value1 - value2) / (value4 * (value5 - value6))))
                ElseIf SolveForFourth = True Then
                    Result = CDbl(CStr((value1 - value2) / (value3 * (value5 - value6))))
                ElseIf SolveForFifth = True Then
                    ' Adds value6 back after the division: 24 / 6 + 3 = 7 in the example above.
                    Result = ((value1 - value2) / (value3 * value4) + value6)
                ElseIf Op6Flag = True Then

                    ' value6 comes in with a minus sign, so the quotient is negated before value5
                    ' is added: −4 + 7 = 3.
                    Result = (-(value1 - value2) / (value3 * value4) + value5)
                End If

            Case 291
                If SolveForFirst = True Then
                    ' value1 = value2 / (1 − value3/(value4·value5)); for example value3 = 1 and
                    ' value4 = value5 = 2 give 1 − 0.25 = 0.75, so value2 = 3 yields 4.
                    Result = CDbl(CStr(value2 * (1 / (1 - (value3 / (value4 * value5))))))
                ElseIf SolveForSecond = True Then

                    Result = CDbl(CStr(value1 * (1 - (value3 / (value4 * value5)))))

                ElseIf SolveForThird Or SolveForFourth Or SolveForFifth Then
                    message = ResourceStrings.caq(634885559)
                    Result = CDbl(CStr(0))
                End If

            Case 292
                If SolveForFirst = True Then
                    ' Same shape as 291, but the correction term is (value3 −
                    ' value4)/(value5·value6) and it is added rather than subtracted.
                    Result = CDbl(CStr(value2 * (1 / (1 + ((value3 - value4) / (value5 * value6))))))
                ElseIf SolveForSecond = True Then
                    Result = CDbl(CStr(value1 * (1 + ((value3 - value4) / (value5 * value6)))))

                ElseIf SolveForThird Or SolveForFourth Or SolveForFifth Or Op6Flag Then
                    message = ResourceStrings.caq(634885559)
                    Result = CDbl(CStr(0))
                End If
            Case 175
                If SolveForFirst = True Then
                    Result = CDbl(CStr(value2 / value3))
                ElseIf SolveForSecond = True Then
                    Result = CDbl(CStr(value1 * value3))
                ElseIf SolveForThird = True Then
                    ' Inverts value1 = value2/value3 for the divisor.
                    Result = CDbl(CStr(value2 / value1))
                End If
            Case 176
                If SolveForFirst = True Then
                    ' value1 = value2·value3/value4, so each of the other three variables comes
                    ' from cross-multiplying.
                    Result = CDbl(CStr((value2 * value3) / value4))
                ElseIf SolveForSecond = True Then
                    Result = CDbl(CStr((value1 * value4) / value3))
                ElseIf SolveForThird = True Then

                    Result = CDbl(CStr((value1 * value4) / value2))
                ElseIf SolveForFourth = True Then
                    Result = CDbl(CStr((value2 * value3) / value1))
                End If
            Case 177
                If SolveForFirst = True Then
                    ' Weighted average of value3 and value5 with weights value2 and value4; for
                    ' example weights 1 and 3 on 10 and 2 give 16/4 = 4.
                    Result = CDbl(CStr((value2 * value3) / (value2 + value4) + (value4 * value5) / (value2 + value4)))
                ElseIf SolveForSecond = True Then
                    ' The weights are not solved. Exit Sub returns before the Failed check, and
                    ' Result is left as it was.
                    message = ResourceStrings.caq(634885240)
                    Exit Sub
                ElseIf SolveForThird = True Then

                    ' Removes value5's weighted share and rescales: (4 − 6/4)·4/1 = 10, which
                    ' recovers value3 from the example.
                    Result = CDbl(CStr(((value1 - (value4 * value5) / (value2 + value4)) * (value2 + value4)) / value2))
                ElseIf SolveForFourth = True Then
                    message = ResourceStrings.caq(634885240)
                    Exit Sub
                ElseIf SolveForFifth = True Then
                    Result = CDbl(CStr(((value1 - (value2 * value3) / (value2 + value4)) * (value2 + value4)) / value4))
                End If
            Case 178

                If SolveForFirst = True Then
                    ' Same formulas and unsolvable cases as operation 177.
                    Result = CDbl(CStr((value2 * value3) / (value2 + value4) + (value4 * value5) / (value2 + value4)))
                ElseIf SolveForSecond = True Then
                    message = ResourceStrings.caq(634885240)
                    Exit Sub
                ElseIf SolveForThird = True Then

                    Result = CDbl(CStr(((value1 - (value4 * value5) / (value2 + value4)) * (value2 + value4)) / value2))
                ElseIf SolveForFourth = True Then
                    message = ResourceStrings.caq(634885240)
                    Exit Sub
                ElseIf SolveForFifth = True Then
                    Result = CDbl(CStr(((value1 - (value2 * value3) / (value2 + value4)) * (value2 + value4)) / value4))
                End If
            Case 179

                If SolveForFirst = True Then
                    ' value1·value2 = value3·value4 + value5·value6 + value7; for example 6 + 4 +
                    ' 2 = 12 with value2 = 3 gives value1 = 4.
                    Result = CDbl(CStr((value3 * value4 + value5 * value6 + value7) / value2))
                ElseIf SolveForSecond = True Then
                    Result = CDbl(CStr((value3 * value4 + value5 * value6 + value7) / value1))
                ElseIf SolveForThird = True Then
                    Result = CDbl(CStr((value1 * value2 - value5 * value6 - value7) / value4))
                ElseIf SolveForFourth = True Then
                    Result = CDbl(CStr((value1 * value2 - value5 * value6 - value7) / value3))
                ElseIf SolveForFifth = True Then
                    ' Each factor of a pair is solved by dividing the remaining amount by its
                    ' partner, so value5 uses value6 and value6 uses value5.
                    Result = CDbl(CStr((value1 * value2 - value3 * value4 - value7) / value6))
                ElseIf Op6Flag = True Then
                    Result = CDbl(CStr((value1 * value2 - value3 * value4 - value7) / value5))
                ElseIf Op7Flag = True Then
                    ' value7 is a bare term, so it is the leftover amount with no division.
                    Result = CDbl(CStr(value1 * value2 - value3 * value4 - value5 * value6))
                End If



            Case 180
                If SolveForFirst = True Then
                    ' value1 = value2 + value3, and the other two cases are plain subtractions.
                    Result = value2 + value3
                ElseIf SolveForSecond = True Then
                    Result = value1 - value3
                ElseIf SolveForThird = True Then
                    Result = value1 - value2
                End If

            Case 181
                If SolveForFirst = True Then
                    ' Same as operation 179 without the value7 term, so there is no seventh case.
                    Result = CDbl(CStr((value3 * value4 + value5 * value6) / value2))
                ElseIf SolveForSecond = True Then
                    Result = CDbl(CStr((value3 * value4 + value5 * value6) / value1))
                ElseIf SolveForThird = True Then
                    Result = CDbl(CStr((value1 * value2 - value5 * value6) / value4))
                ElseIf SolveForFourth = True Then
                    Result = CDbl(CStr((value1 * value2 - value5 * value6) / value3))
                ElseIf SolveForFifth = True Then
                    Result = CDbl(CStr((value1 * value2 - value3 * value4) / value6))
                ElseIf Op6Flag = True Then
                    Result = CDbl(CStr((value1 * value2 - value3 * value4) / value5))
                End If


        End Select
        form = Nothing
Failed:
        If Err.Number > 0 Then
            ErrorHandler.HandleError(0)
        End If
    End Sub

End Module
