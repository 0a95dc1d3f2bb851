' Declares the form's control references: menu items, status-bar labels, a tab page, text boxes, a
' timer, a chart and a font dialog. Every field is WithEvents, so any method in the class with a
' Handles clause on one of them is attached automatically when an object is assigned. Reassigning
' a field detaches those handlers from the old object before attaching them to the new one.
#Region "Imports"
Imports System.Data.OleDb
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports System.Drawing.Drawing2D
Imports System.Threading
Imports Microsoft.VisualBasic.Compatibility.VB6
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Windows
Imports WMPLib

Imports System.Net.Mail
Imports Microsoft.Win32

#End Region

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form
    Implements IWMPCdrom

#Region "Fields"

    ''' <summary>
    ''' These menu-item fields are Friend, so other code in the same assembly can reach them; they
    ''' hold Nothing until an item is assigned.
    ''' </summary>
    Friend WithEvents FirstHoverMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SecondHoverMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ThirdHoverMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FirstClickMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DrawMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Public, unlike most fields here, so code outside the assembly can also read or replace these
    ''' controls.
    ''' </summary>
    Public WithEvents TabPgraphs As System.Windows.Forms.TabPage
    Public WithEvents txttyping As System.Windows.Forms.TextBox
    ''' <summary>
    ''' A Windows Forms Timer raises Tick on the UI thread, so its handlers can update controls
    ''' directly; it raises nothing until it is enabled or started.
    ''' </summary>
    Public WithEvents Tprosim As System.Windows.Forms.Timer
    ''' <summary>
    ''' The status strip and its labels are separate fields, so each label's text can be set
    ''' directly without searching the strip's item collection.
    ''' </summary>
    Friend WithEvents MainStatusStrip As System.Windows.Forms.StatusStrip
    Friend WithEvents StatusLabelTwo As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents StatusLabelThree As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents StatusLabelFour As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents StatusLabelFive As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents StatusLabelSix As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ClickMenuItemB As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClickMenuItemC As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItemD As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItemE As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClickMenuItemD As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DashDotMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClickMenuItemF As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClickMenuItemG As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClickMenuItemH As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItemF As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClickMenuItemI As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClickMenuItemJ As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClickMenuItemK As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItemG As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RoundAnchorENMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClickMenuItemM As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClickMenuItemN As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItemH As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Declared WithEvents, this combo box's TextChanged event can be handled through a Handles
    ''' clause.
    ''' </summary>
    Friend WithEvents TextChangedComboBox As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents HoverMenuItemD As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' The Chart control from System.Windows.Forms.DataVisualization.Charting, matching the
    ''' Charting import above.
    ''' </summary>
    Friend WithEvents GraphChart As System.Windows.Forms.DataVisualization.Charting.Chart
    ''' <summary>
    ''' The only field created with New at its declaration, so it is never Nothing once the form
    ''' exists.
    ''' </summary>
    Friend WithEvents FontPicker As New System.Windows.Forms.FontDialog
    Friend WithEvents ClickMenuItemP As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClickMenuItemQ As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClickMenuItemR As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClickMenuItemS As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClickMenuItemT As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Public, like the other text box, so it is reachable from outside the assembly.
    ''' </summary>
    Public WithEvents txchemtyping As System.Windows.Forms.TextBox
    Friend WithEvents MenuItemI As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItemJ As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClickMenuItemU As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem01 As System.Windows.Forms.ToolStripMenuItem

#End Region


End Class
