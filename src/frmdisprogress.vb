''' <summary>
''' Declares this form class with no members or behavior of its own.
''' </summary>
Public Class frmdisprogress

End Class
