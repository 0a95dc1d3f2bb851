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
    Private Const NumberFormatName As String = "634701952"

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
    ''' Runs a copy whose counter stands at the given number until Main has read the key (it then
    ''' stores the number format it seeds, before the trial decision), gives a counted run's write
    ''' time to land (Mono saves a changed key within 3 s), and returns the counter then and
    ''' whether the copy was still running.
    ''' </summary>
    Private Shared Function Run(ByVal start As Integer, ByRef running As Boolean) As String
        Dim store As String = MakeStore(start)
        Dim copy As Process = StartCopy(store)
        Dim values As String = Path.Combine(store, "LocalMachine", KeyName, "values.xml")
        Try
            Dim until As Date = Now.AddSeconds(60)
            Do While Now < until And Not copy.HasExited And Not File.ReadAllText(values).Contains(NumberFormatName)
                Threading.Thread.Sleep(100)
            Loop
            Threading.Thread.Sleep(3500)
            running = Not copy.HasExited
            Return Counter(store)
        Finally
            If Not copy.HasExited Then copy.Kill()
            copy.WaitForExit()
            Directory.Delete(store, True)
        End Try
    End Function

    <Fact>
    Public Sub RunBelowTwentyGoesOnAndIsCounted()
        Dim running As Boolean
        Assert.Equal("6", Run(5, running))
        Assert.True(running)
    End Sub

    ''' <summary>Held at the password check: still running, and the run is not counted.</summary>
    <Fact>
    Public Sub RunAtTwentyGoesToThePasswordCheckUncounted()
        Dim running As Boolean
        Assert.Equal("20", Run(20, running))
        Assert.True(running)
    End Sub

    <Fact>
    Public Sub PasswordCheckRefusesAWrongPassword()
        Dim pw As PasswordForm = PasswordForm.GetInstance()
        Dim mode As String = FormulaSolver.ProjectMode
        Dim password As String = FormulaSolver._labelTextThree
        FormulaSolver.ProjectMode = "0"
        FormulaSolver._labelTextThree = ResourceStrings.GetString(634708532)
        Try
            pw.Show()
            pw.txtpass.Text = "wrong"
            Assert.Equal(1, ModalDialogs.Closing(Sub() pw.btnpass.PerformClick()).Count)
            Assert.False(pw.IsDisposed)
            Assert.Equal(String.Empty, pw.txtpass.Text)
        Finally
            pw.Dispose()
            FormulaSolver.ProjectMode = mode
            FormulaSolver._labelTextThree = password
        End Try
    End Sub

End Class
