Public Class frmsplash

    Private Shared m_vb6FormDefInstance As frmsplash
    Private Shared m_InitializingDefInstance As Boolean

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Public Shared Property DefInstance() As frmsplash
        Get
            ' A disposed form cannot be shown again, so the getter builds a new one instead of
            ' returning the closed instance; the flag is true only while that constructor runs.
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = New frmsplash()
                m_InitializingDefInstance = False
            End If
            DefInstance = m_vb6FormDefInstance
        End Get
        Set(ByVal Value As frmsplash)
            ' Setting Nothing here makes the next read create a fresh form.
            m_vb6FormDefInstance = Value
        End Set
    End Property

    Private Sub frmsplash_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lbcopyright.Text = FormulaSolver.ErrorTitle & " " & FormulaSolver._stringValueEight & "."
        lbpurchase.Text = "© " & FormulaSolver.ErrorTitle & " Copyright ""2015"
    End Sub

    Private Sub Applature1()
        Timer1.Start()
        ProgressBar1.Value = 1
        ProgressBar1.Step = 1
        ' The loop runs at once and does not wait for timer ticks: with Interval 100, xx takes 0,
        ' 100 … 500, so six steps move the bar from 1 to 7 before the form closes.
        For xx = 0 To 599 Step Timer1.Interval
            ProgressBar1.PerformStep()
        Next xx

        Timer1.Stop()
        Me.Close()

    End Sub

    ''' <summary>
    ''' End stops the whole application immediately, not just this form.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        End
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        FormulaSolver.RunSplashProgress()
    End Sub

    Public Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
    End Sub

    Private Sub Label4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label4.Click

    End Sub

    Private Sub Label2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbcopyright.Click

    End Sub

    Private Sub LinkLabel2_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked

        ' Process.Start opens the address in the default browser, and any exception shows a
        ' message box instead of stopping the program.
        Try

            System.Diagnostics.Process.Start("http://www.melsatra.com")

        Catch ex As Exception

            MsgBox("Sorry that getting somethings wrong, you can contact with melsatra.com through other way!", MsgBoxStyle.Information)

        End Try
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        ' Same handling as the other link label.
        Try

            System.Diagnostics.Process.Start("http://www.garravo.com")

        Catch ex As Exception

            MsgBox("Sorry that getting somethings wrong, you can contact with garravo.com through other way!", MsgBoxStyle.Information)

        End Try
    End Sub

End Class
