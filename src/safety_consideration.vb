''' <summary>
''' FormulaSolver.OpenReportDialog opens this form (through My.Forms) when the main window's title
''' names the Operator; the program holds nothing more of it, so it is an empty dialog.
''' </summary>
Public Class safety_consideration
    Inherits System.Windows.Forms.Form
End Class
