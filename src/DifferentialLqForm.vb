''' <summary>
''' The tool opener OpenToolButtonDialog (MainForm.ToolDialogs.vb) opens this form; the program holds nothing more of
''' it, so it is an empty dialog.
''' </summary>
Friend NotInheritable Class DifferentialLqForm
    Inherits System.Windows.Forms.Form

    Private Shared m_vb6FormDefInstance As DifferentialLqForm

    Public Shared Function GetDefaultInstance() As DifferentialLqForm
        If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
            m_vb6FormDefInstance = New DifferentialLqForm()
        End If
        Return m_vb6FormDefInstance
    End Function
End Class
