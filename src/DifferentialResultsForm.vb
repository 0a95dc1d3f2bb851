''' <summary>
''' The tool opener OpenSecondaryToolDialog (MainForm.ToolDialogs.vb) opens this form; the program holds nothing more of
''' it, so it is an empty dialog.
''' </summary>
Friend NotInheritable Class DifferentialResultsForm
    Inherits System.Windows.Forms.Form

    Private Shared m_vb6FormDefInstance As DifferentialResultsForm

    Public Shared Function GetDefaultInstance() As DifferentialResultsForm
        If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
            m_vb6FormDefInstance = New DifferentialResultsForm()
        End If
        Return m_vb6FormDefInstance
    End Function
End Class
