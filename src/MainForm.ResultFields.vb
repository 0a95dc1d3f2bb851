' Declares the form's menu items, labels and split container as WithEvents fields, so any part of
' this partial class can handle their events through Handles clauses and share them as form state.
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form
    Implements WMPLib.IWMPCdrom

    Friend WithEvents deleteMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents exitMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents quitProgramMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents helpMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents settingsMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents aboutMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Public rather than Friend, so code outside the assembly can also reach these result labels.
    ''' </summary>
    Public WithEvents lab_solution1 As System.Windows.Forms.Label
    Public WithEvents lab_ans_11 As System.Windows.Forms.Label
    Public WithEvents lbtitleresults As System.Windows.Forms.Label
    Friend WithEvents symbolsUsedMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents fileExplorerMenuItem As System.Windows.Forms.Label
    Friend WithEvents resultLabel As System.Windows.Forms.Label
    ''' <summary>
    ''' Also Public, so this split container is reachable from other assemblies.
    ''' </summary>
    Public WithEvents Splitprosim As System.Windows.Forms.SplitContainer
End Class
