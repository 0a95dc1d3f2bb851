''' <summary>
''' Dialog for the numeric display format. On load it selects the combo index held in
''' FormulaSolver._captionText2 and ticks scientific notation if the stored Unitset registry value
''' contains an e. OK builds FormulaSolver.NumberFormat, saves it to that registry key and stores
''' the combo index. Shared members keep a default instance that GetInstance creates on demand and
''' recreates after disposal.
''' </summary>
Friend NotInheritable Class UnitSettingsDialog
    Inherits System.Windows.Forms.Form

#Region "Upgrade Support "
    Private Shared m_vb6FormDefInstance As UnitSettingsDialog
    Private Shared m_InitializingDefInstance As Boolean

    ''' <summary>
    ''' Stores itself as the default instance while GetInstance is building one, or when this class
    ''' declares the entry point; the empty Catch absorbs a missing entry point and leaves no
    ''' default.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        If m_vb6FormDefInstance Is Nothing Then
            If m_InitializingDefInstance Then
                m_vb6FormDefInstance = Me
            Else
                Try
                    'For the start-up form, the first instance created is the default instance.
                    If System.Reflection.Assembly.GetExecutingAssembly.EntryPoint.DeclaringType Is Me.GetType Then
                        m_vb6FormDefInstance = Me
                    End If
                Catch
                End Try
            End If
        End If
        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    Public Shared Function GetInstance() As UnitSettingsDialog
        If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
            m_InitializingDefInstance = True
            m_vb6FormDefInstance = New UnitSettingsDialog()
            m_InitializingDefInstance = False
        End If
        GetInstance = m_vb6FormDefInstance
    End Function

    Public Shared Sub SetInstance(ByVal value As UnitSettingsDialog)
        m_vb6FormDefInstance = value
    End Sub
#End Region

    Private Sub btnok_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnok.Click
        Dim coun As Integer
        Dim lcregk As Microsoft.Win32.RegistryKey
        Dim sendok As String = String.Empty
        lcregk = Nothing
        coun = 0
        Try
            ' OpenSubKey returns Nothing when the key is missing, so the format is still set but
            ' not saved. Three places with scientific notation ticked give "0.000[e-5]". A failed
            ' write shows the message and keeps the dialog open.
            lcregk = Microsoft.Win32.Registry.LocalMachine.OpenSubKey(FormulaSolver._stringValueSeven, True)
            ' The loop leaves Value zeros after the point: 2 gives "0.00", and 0 gives "0.".
            For coun = 1 To CInt(numdecplaces.Value)
                sendok &= "0"
            Next
            If chkscinotation.Checked = True Then
                FormulaSolver.NumberFormat = "0." & sendok & "[e-5]"
            Else
                FormulaSolver.NumberFormat = "0." & sendok
            End If
            If IsNothing(lcregk) = False Then
                lcregk.SetValue("Unitset", FormulaSolver.NumberFormat)
                lcregk.Close()
            End If
            FormulaSolver._captionText2 = CStr(cmbunitset.SelectedIndex)
            ' Closes the default instance, which is this form only when it came from GetInstance,
            ' SetInstance or start-up.
            GetInstance().Close()
        Catch ex As Exception
            MsgBox("Error Encountered: " & ex.Message)
        End Try
    End Sub

    Private Sub frmopt_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim lcregk As Microsoft.Win32.RegistryKey = Nothing
        Dim lcUnitset As String = String.Empty
        Try
            cmbunitset.SelectedIndex = CInt(FormulaSolver._captionText2)
            lcregk = Microsoft.Win32.Registry.LocalMachine.OpenSubKey(FormulaSolver._stringValueSeven, False)
            ' A missing value reads as "2" and a missing key leaves the text empty; neither
            ' contains an e, so the box is cleared.
            If IsNothing(lcregk) = False Then lcUnitset = CStr(lcregk.GetValue("Unitset", "2"))
            If lcUnitset.Contains("e") Then
                chkscinotation.Checked = True
            Else
                chkscinotation.Checked = False
            End If
            If IsNothing(lcregk) = False Then
                lcregk.Close()
            End If
        Catch ex As Exception
            MsgBox("Error Encountered: " & ex.Message)
        End Try
    End Sub

End Class
