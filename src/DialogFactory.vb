''' <summary>
''' The program's dialogs under the names its callers use: the about box is DisclaimerForm (the
''' product and version text that Main puts in its TextBox_info), the registration dialog is
''' PasswordForm, the user input dialog is frmiedialogfavs and the help form is frmDisplayhelp.
''' </summary>
Friend NotInheritable Class DialogFactory
    Private Shared ReadOnly m_instance As New DialogFactory

    Public Shared Function GetInstance() As DialogFactory
        Return m_instance
    End Function

    Public Shared Function GetDialogs() As DialogFactory
        Return m_instance
    End Function

    Public Shared ReadOnly Property Forms() As DialogFactory
        Get
            Return m_instance
        End Get
    End Property

    Public Function CreateAboutForm() As DisclaimerForm
        Return DisclaimerForm.GetInstance()
    End Function

    Public Function GetRegistrationDialog() As PasswordForm
        Return PasswordForm.GetInstance()
    End Function

    Public Function GetUserInputDialog() As frmiedialogfavs
        Return My.Forms.frmiedialogfavs
    End Function

    Public ReadOnly Property HelpForm() As frmDisplayhelp
        Get
            Return My.Forms.frmDisplayhelp
        End Get
    End Property
End Class
