Partial Friend NotInheritable Class MainForm3
    Inherits System.Windows.Forms.Form

End Class
