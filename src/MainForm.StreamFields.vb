' Declares a Windows Forms window's buttons, text boxes, labels, picture box and menu-strip items
' as WithEvents fields, so handlers in this class can bind to them with Handles clauses; the class
' also implements the Windows Media Player CD drive interface.
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form
    Implements WMPLib.IWMPCdrom

    ''' <summary>
    ''' Assigning another control to a WithEvents field moves its Handles-bound handlers onto the
    ''' new control, and assigning Nothing detaches them.
    ''' </summary>
    Public WithEvents next_comp As Button
    Public WithEvents prod_comp As Button
    Public WithEvents h_change As Button
    Public WithEvents en_okay As Button
    Public WithEvents Command1 As Button
    Public WithEvents Temp_change As TextBox
    Public WithEvents pstreams As TextBox
    Public WithEvents en_print As Button
    Public WithEvents Command2 As Button
    Public WithEvents com_name As TextBox
    Public WithEvents Label20 As Label
    Public WithEvents _Label2_0 As Label
    Public WithEvents _Label3_0 As Label
    Public WithEvents Label21 As Label
    Public WithEvents Label22 As Label
    Public WithEvents Label38 As Label
    Public WithEvents _Label7_0 As Label
    Public WithEvents _Label8_0 As Label
    Public WithEvents nstream As Label
    Public WithEvents _Label10_1 As Label
    Public WithEvents Label39 As Label
    Public WithEvents Label43 As Label
    Public WithEvents n_num_lab As Label
    ''' <summary>
    ''' Friend, unlike the Public fields above, limits access to code in the same assembly.
    ''' </summary>
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents audioToolsMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Unlike the other menu-strip items, this combo box is Public, so other assemblies can reach
    ''' it.
    ''' </summary>
    Public WithEvents cmdmlists As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents helpMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents helpFilesMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents aboutMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents webPageMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lbSurCityStatMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
