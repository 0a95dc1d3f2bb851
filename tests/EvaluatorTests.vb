Imports WindowsApplication4

Public Class EvaluatorTests
    <Fact>
    Public Sub TryEvaluateHonoursPrecedenceAndBrackets()
        Dim result As Double
        Assert.True(FormulaSolver.TryEvaluate("2+3*4", result, 0, Nothing, Nothing))
        Assert.Equal(14.0, result, 6)
        Assert.True(FormulaSolver.TryEvaluate("(2+3)*4", result, 0, Nothing, Nothing))
        Assert.Equal(20.0, result, 6)
    End Sub
End Class
