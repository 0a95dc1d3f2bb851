''' <summary>
''' The media tree window whose tree and labels musiccdcomponents gives their images.
''' </summary>
Public Class form5
    Inherits System.Windows.Forms.Form

    Friend WithEvents tvmedia As System.Windows.Forms.TreeView
    Friend WithEvents l3 As System.Windows.Forms.Label
    Friend WithEvents l5 As System.Windows.Forms.Label

    ''' <summary>
    ''' Builds the controls in code, so the tree fills the space left between one label docked at
    ''' the top and one at the bottom.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        tvmedia = New System.Windows.Forms.TreeView
        l3 = New System.Windows.Forms.Label
        l5 = New System.Windows.Forms.Label
        tvmedia.Dock = System.Windows.Forms.DockStyle.Fill
        l3.Dock = System.Windows.Forms.DockStyle.Top
        l5.Dock = System.Windows.Forms.DockStyle.Bottom
        ' The fill control is added first because controls later in the collection dock first;
        ' added last, the tree would lie under both labels.
        Controls.Add(tvmedia)
        Controls.Add(l3)
        Controls.Add(l5)
    End Sub

End Class
