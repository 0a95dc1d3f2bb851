''' <summary>
''' The tool opener OpenToolButtonDialog (MainForm.ToolDialogs.vb) opens this form; the program holds nothing more of
''' it, so it is an empty dialog.
''' </summary>
Friend NotInheritable Class ComponentConnectionForm
    Inherits System.Windows.Forms.Form

    Private Shared m_vb6FormDefInstance As ComponentConnectionForm

    Public Shared Function GetDefaultInstance() As ComponentConnectionForm
        If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
            m_vb6FormDefInstance = New ComponentConnectionForm()
        End If
        Return m_vb6FormDefInstance
    End Function
End Class
