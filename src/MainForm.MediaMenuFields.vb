' Declares fields for the main window's menu items, the icon image list, a media context menu and
' a timer. Each is WithEvents, so any method in the class with a matching Handles clause is
' attached to whatever object is assigned to the field. Each field is Nothing until assigned.
Imports WMPLib
Imports System.IO.File
Imports System.Threading
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form
    Implements IWMPCdrom


#Region " ToolStripEx Items "
    Friend WithEvents viewSourceMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents refreshMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents forwardMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents backMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents playSelectedMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents fromPlayMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents fromMusicListMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents yesClearMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' The icon list that the media page's trees and buttons take their images from.
    ''' </summary>
    Friend WithEvents SetIconImageList As System.Windows.Forms.ImageList
    Friend WithEvents moveToBurnViewMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents filesizeMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Public rather than Friend, like timermenu, so this menu can be reached from outside the
    ''' assembly.
    ''' </summary>
    Public WithEvents mnumediaplayer As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents playMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents stopMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents zoomMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Assigning a new timer here detaches Handles-bound handlers from the old instance and
    ''' attaches them to the new one.
    ''' </summary>
    Public WithEvents timermenu As System.Windows.Forms.Timer
#End Region
    Friend WithEvents addCurrentWebPageMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents createNewMainEntryMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents addSubNodeMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
