' Stand-in for the program's hidden string table. The real strings are hidden and are not
' recreated here: each key's number is returned as its text, so one key gives one text
' everywhere and different keys give different texts.
Namespace Global
    Public Module ResourceStrings
        Public Function GetString(ByVal key As Integer) As String
            Return CStr(key)
        End Function

        Public Function caq(ByVal key As Integer) As String
            Return CStr(key)
        End Function

        Public Function BIT(ByVal key As Integer) As String
            Return CStr(key)
        End Function
    End Module
End Namespace
