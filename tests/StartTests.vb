Imports System.IO
Imports System.Text.RegularExpressions
Imports WindowsApplication4

''' <summary>
''' The trial rule at start (MainForm.Main): an unlicensed copy counts each run and, from the
''' twentieth, goes to the password check instead. Main ends the process on that path, so it runs
''' as its own process on a registry store of its own (Mono's MONO_REGISTRY_PATH), holding the key
''' as the install step makes it, with the counter set.
''' </summary>
<Collection("MainForm")>
Public Class StartTests

    Private Const KeyName As String = "634708784"
    Private Const CounterName As String = "634708669"

    Private Shared Function MakeStore(ByVal counter As Integer) As String
        Dim store As String = Path.Combine(Path.GetTempPath(), "wa4-registry-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Path.Combine(store, "LocalMachine", KeyName))
        File.WriteAllText(Path.Combine(store, "LocalMachine", KeyName, "values.xml"),
            "<values>" & vbLf & "<value name=""" & CounterName & """" & vbLf & "type=""int"">" & counter & "</value>" & vbLf & "</values>" & vbLf)
        Return store
    End Function

    Private Shared Function Counter(ByVal store As String) As String
        Dim text As String = File.ReadAllText(Path.Combine(store, "LocalMachine", KeyName, "values.xml"))
        Return Regex.Match(text, "name=""" & CounterName & """\s*type=""\w+"">([^<]*)<").Groups(1).Value
    End Function

    Private Shared Function StartCopy(ByVal store As String) As Process
        Dim psi As New ProcessStartInfo("mono", """" & GetType(MainForm).Assembly.Location & """")
        psi.UseShellExecute = False
        psi.EnvironmentVariables("MONO_REGISTRY_PATH") = store
        psi.EnvironmentVariables("MONO_IOMAP") = "all"
        Return Process.Start(psi)
    End Function

    ''' <summary>
    ''' Runs a copy whose counter stands at the given number for up to the given time, or until the
    ''' counter changes, and returns the counter then and whether the copy was still running.
    ''' </summary>
    Private Shared Function Run(ByVal start As Integer, ByVal seconds As Integer, ByRef running As Boolean) As String
        Dim store As String = MakeStore(start)
        Dim copy As Process = StartCopy(store)
        Dim found As String = CStr(start)
        Try
            Dim until As Date = Now.AddSeconds(seconds)
            Do While Now < until And Not copy.HasExited
                found = Counter(store)
                If found <> CStr(start) Then Exit Do
                Threading.Thread.Sleep(250)
            Loop
            running = Not copy.HasExited
            Return found
        Finally
            If Not copy.HasExited Then copy.Kill()
            copy.WaitForExit()
            Directory.Delete(store, True)
        End Try
    End Function

    <Fact>
    Public Sub RunBelowTwentyGoesOnAndIsCounted()
        Dim running As Boolean
        Assert.Equal("6", Run(5, 90, running))
        Assert.True(running)
    End Sub

    <Fact>
    Public Sub RunAtTwentyGoesToThePasswordCheckUncounted()
        Dim running As Boolean
        Assert.Equal("20", Run(20, 30, running))
        Assert.True(running)
    End Sub

    <Fact>
    Public Sub PasswordCheckRefusesAWrongPassword()
        Dim pw As PasswordForm = PasswordForm.GetInstance()
        Dim messages As Integer = 0
        Dim closer As New Timer With {.Interval = 200}
        AddHandler closer.Tick, Sub()
                                    For Each f As Form In Application.OpenForms
                                        If f.GetType().Name = "MessageBoxForm" Then messages += 1 : f.Close() : Exit For
                                    Next
                                End Sub
        Dim mode As String = FormulaSolver.ProjectMode
        FormulaSolver.ProjectMode = "0"
        FormulaSolver._labelTextThree = ResourceStrings.GetString(634708532)
        FormulaSolver._stringValueSeven = KeyName
        Try
            pw.Show()
            pw.txtpass.Text = "wrong"
            closer.Start()
            pw.btnpass.PerformClick()
            closer.Stop()
            Assert.Equal(1, messages)
            Assert.False(pw.IsDisposed)
            Assert.Equal(String.Empty, pw.txtpass.Text)
        Finally
            closer.Dispose()
            pw.Dispose()
            FormulaSolver.ProjectMode = mode
        End Try
    End Sub

End Class
