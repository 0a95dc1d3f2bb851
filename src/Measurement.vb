''' <summary>
''' Holds three dimensions, of which Area multiplies Length by Width and Ratio divides Length by
''' Width.
''' </summary>
Public NotInheritable Class Measurement
    Public Height As Double
    Public Length As Double
    Public Width As Double
    Public Function Area() As Double
        Return Length * Width
    End Function

    Public Function Ratio() As Double
        Return Length / Width
    End Function
End Class
