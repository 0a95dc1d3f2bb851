''' <summary>
''' Keeps one shared DisclaimerForm. GetInstance builds a new one when none exists or the last one
''' was disposed, and the constructor sees the flag GetInstance raises and records itself as that
''' shared instance.
''' </summary>
Friend NotInheritable Class DisclaimerForm
    Inherits System.Windows.Forms.Form

#Region "Upgrade Support "
    Private Shared m_vb6FormDefInstance As DisclaimerForm
    Private Shared m_InitializingDefInstance As Boolean

    Public Sub New()
        MyBase.New()
        If m_vb6FormDefInstance Is Nothing Then
            ' Only a construction started by GetInstance registers itself here. A plain New leaves
            ' the shared instance alone.
            If m_InitializingDefInstance Then
                m_vb6FormDefInstance = Me
            End If
        End If
        InitializeComponent()
    End Sub

    Public Shared Function GetInstance() As DisclaimerForm
        If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
            m_InitializingDefInstance = True
            m_vb6FormDefInstance = New DisclaimerForm()
            m_InitializingDefInstance = False
        End If
        GetInstance = m_vb6FormDefInstance
    End Function

    Public Shared Sub SetInstance(ByVal value As DisclaimerForm)
        m_vb6FormDefInstance = value
    End Sub
#End Region

End Class
