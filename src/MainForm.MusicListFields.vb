' Declares the form's list column headers, a toolbar button and a label as WithEvents fields, so
' Handles clauses can bind their events.
Imports WMPLib

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form
    Implements IWMPCdrom

    Public WithEvents colfileName As System.Windows.Forms.ColumnHeader
    Public WithEvents collength As System.Windows.Forms.ColumnHeader
    Public WithEvents colLocation As System.Windows.Forms.ColumnHeader
    ''' <summary>
    ''' Friend keeps these two controls visible only within the assembly, unlike the Public column
    ''' headers above.
    ''' </summary>
    Friend WithEvents toolStripAvLoop As System.Windows.Forms.ToolStripButton
    Friend WithEvents labTrackInfo As System.Windows.Forms.Label
End Class
