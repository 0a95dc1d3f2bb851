' A form with one shared default instance that is created lazily and reused. The constructor makes
' itself that default only when DefInstance is building it, or when the form's type declares the
' assembly's entry point. The solve button closes the form, and the load and label click handlers
' do nothing.
Imports System.Windows.Forms

Public Class frmsolutions

    Private Shared m_vb6FormDefInstance As frmsolutions
    Private Shared m_InitializingDefInstance As Boolean

    Public Sub New()
        MyBase.New()
        InitializeComponent()
        ' Once a default exists, later instances never replace it.
        If m_vb6FormDefInstance Is Nothing Then
            If m_InitializingDefInstance Then
                m_vb6FormDefInstance = Me
            Else
                Try
                    ' If the assembly has no entry point, EntryPoint is Nothing, and the empty
                    ' Catch swallows the exception, so no default is set.
                    If System.Reflection.Assembly.GetExecutingAssembly().EntryPoint.DeclaringType Is Me.GetType() Then
                        m_vb6FormDefInstance = Me
                    End If
                Catch
                End Try
            End If
        End If
    End Sub

    Public Shared Property DefInstance() As frmsolutions
        Get
            ' A disposed default is replaced by a fresh form rather than returned.
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                ' This flag makes the constructor register the new form as the default.
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = New frmsolutions()
                m_InitializingDefInstance = False
            End If
            DefInstance = m_vb6FormDefInstance
        End Get
        Set(ByVal Value As frmsolutions)
            m_vb6FormDefInstance = Value
        End Set
    End Property

    Private Sub btn_sol_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SolveButton.Click

        Me.Close()

    End Sub

    Private Sub frmsolutions_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub lab_ans_6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Answer7Label.Click

    End Sub

    Private Sub lab_ans_prs_12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AnswerPrs13Label.Click

    End Sub

    Private Sub lab_ans_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lab_ans_1.Click

    End Sub

    Private Sub lab_ans_prs_9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Answer4Label.Click

    End Sub

End Class
