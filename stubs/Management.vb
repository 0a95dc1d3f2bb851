' Stand-in for System.Management (WMI, a Windows host service), which Mono lists but does not
' implement (its searcher throws NotImplementedException). A query answers no objects: this machine
' reports no USB disks through WMI, so callers go on with the drives DriveInfo gives.
Namespace Global.System.Management

    Public Class ManagementObjectSearcher
        Public Sub New(ByVal queryString As String)
        End Sub

        Public Function [Get]() As ManagementObjectCollection
            Return New ManagementObjectCollection()
        End Function
    End Class

    Public Class ManagementObjectCollection
        Implements Global.System.Collections.IEnumerable

        Public ReadOnly Property Count As Integer
            Get
                Return 0
            End Get
        End Property

        Public Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return New Global.System.Collections.Generic.List(Of ManagementObject)().GetEnumerator()
        End Function
    End Class

    Public Class ManagementObject
        Default Public ReadOnly Property Item(ByVal propertyName As String) As Object
            Get
                Return Nothing
            End Get
        End Property
    End Class

End Namespace
