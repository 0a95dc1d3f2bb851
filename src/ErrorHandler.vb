''' <summary>
''' Reports the pending VB `Err` state in one of two ways, chosen by the caller's code. Code 0 sends
''' a fixed resource text to `FormulaSolver.UpdateSolutionLabels`. Any other code shows an
''' information box with a text chosen by `Err.Number`, then the number and the description.
''' </summary>
Module ErrorHandler
    Public Sub HandleError(ByVal errorCode As Integer)
        Dim messagePrefix As String = ResourceStrings.caq(634906447)
        Select Case errorCode

            Case 0
                ' With no pending error, `Err.Number` is 0, so nothing is updated.
                If Err.Number > 0 Then
                    FormulaSolver.UpdateSolutionLabels(ResourceStrings.caq(634906204))
                End If

            Case Else
                ' Error numbers below 1 or above 10000 match no case, so no box appears.
                Select Case Err.Number
                    Case 6
                        MsgBox(messagePrefix & CStr(Err.Number) & Err.Description, MsgBoxStyle.Information)
                    Case 11
                        MsgBox(ResourceStrings.caq(634906152) & CStr(Err.Number) & Err.Description, MsgBoxStyle.Information)
                    Case 13
                        MsgBox(ResourceStrings.caq(634904883) & CStr(Err.Number) & Err.Description, MsgBoxStyle.Information)
                    Case 52, 53
                        MsgBox(ResourceStrings.caq(634904643) & CStr(Err.Number) & Err.Description, MsgBoxStyle.Information)
                    Case 5
                        MsgBox(ResourceStrings.caq(634905469) & CStr(Err.Number) & Err.Description, MsgBoxStyle.Information)
                    ' These ranges cover every remaining number from 1 to 10000.
                    Case 1 To 4, 7 To 10, 12, 14 To 51, 54 To 10000
                        MsgBox(ResourceStrings.caq(634905494) & CStr(Err.Number) & Err.Description, MsgBoxStyle.Information)
                End Select
        End Select
    End Sub


End Module
