' Declares the menu items, toolbar buttons, tab page and labels that make up part of the main
' form, as fields of the partial MainForm class. Every field is WithEvents, so any method in the
' class with a Handles clause naming one of them is wired to that control's events. Assigning a
' different control to such a field moves those handlers to the new control. The class is a
' Windows Forms form that also implements WMPLib.IWMPCdrom, so the compiler requires that
' interface's members to be defined somewhere in the class.
Imports Microsoft.VisualBasic.PowerPacks
Imports System.Math
Imports System.Object
Imports System.String

Imports Microsoft.VisualBasic.Devices

Imports System.Drawing.Printing
Imports System.Drawing.Drawing2D

Imports System.IO.Ports

Imports WMPLib


Partial Public Class MainForm
    Inherits System.Windows.Forms.Form
    Implements WMPLib.IWMPCdrom

    ''' <summary>
    ''' Friend fields are visible anywhere in this assembly, while the Public fields further down
    ''' can also be reached from other assemblies that hold a MainForm reference.
    ''' </summary>
    Friend WithEvents MenuItem02 As ToolStripMenuItem
    Friend WithEvents MenuItem03 As ToolStripMenuItem
    Friend WithEvents MenuItem04 As ToolStripMenuItem
    Friend WithEvents MenuItem05 As ToolStripMenuItem
    Friend WithEvents MenuItem06 As ToolStripMenuItem
    Friend WithEvents MenuItem07 As ToolStripMenuItem
    Friend WithEvents MenuItem08 As ToolStripMenuItem
    Friend WithEvents MenuItem092 As ToolStripMenuItem
    Friend WithEvents MenuItem113 As ToolStripMenuItem
    Friend WithEvents MenuItem123 As ToolStripMenuItem
    ''' <summary>
    ''' Despite its name this field is typed as a Label, so it has no list items or selected index,
    ''' and code using it works only with Label members such as Text.
    ''' </summary>
    Friend WithEvents ComboBoxSelection As Label
    Friend WithEvents MenuItem143 As ToolStripMenuItem
    Friend WithEvents PrintButton2 As ToolStripButton
    Friend WithEvents PrintPreviewButton3 As ToolStripButton
    Friend WithEvents SeparatorItem As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SaveButton As ToolStripButton
    Friend WithEvents ToolButton01 As ToolStripButton
    Friend WithEvents ToolButton02 As ToolStripButton
    Friend WithEvents TabPageContent As TabPage
    Public WithEvents MouseLabel01 As Label
    Public WithEvents MouseLabel02 As Label
    Public WithEvents MouseLabel03 As Label
    Public WithEvents Label66 As Label
    Public WithEvents Label75 As Label
    Public WithEvents Label76 As Label
    Public WithEvents Label82 As Label
    Public WithEvents Label83 As Label
    Public WithEvents Label84 As Label
    ''' <summary>
    ''' The Line fields are ordinary Labels rather than PowerPacks shapes, so they behave like any
    ''' other Label in layout and events.
    ''' </summary>
    Public WithEvents Line15 As Label
    Public WithEvents Label85 As Label
    Public WithEvents Label87 As Label
    Public WithEvents Label88 As Label
    Public WithEvents Label89 As Label
    Public WithEvents Label90 As Label
    Public WithEvents Label91 As Label
    Public WithEvents Label92 As Label
    Public WithEvents Label93 As Label
    Public WithEvents Line13 As Label
    Public WithEvents Line12 As Label
    Public WithEvents Line11 As Label
    Public WithEvents Line10 As Label
    Public WithEvents Line9 As Label
    Public WithEvents Line8 As Label
    Public WithEvents Line7 As Label
    Public WithEvents Line6 As Label
    Public WithEvents Line5 As Label
    Public WithEvents Line4 As Label
    Public WithEvents Line3 As Label
    Public WithEvents Label94 As Label
    Public WithEvents Label95 As Label
    ''' <summary>
    ''' The _Label121_ fields are fourteen separate fields numbered 0 to 13, not an array, so code
    ''' that treats them as a group has to name each one.
    ''' </summary>
    Public WithEvents _Label121_13 As Label
    Public WithEvents _Label121_12 As Label
    Public WithEvents _Label121_11 As Label
    Public WithEvents _Label121_10 As Label
    Public WithEvents _Label121_9 As Label
    Public WithEvents _Label121_8 As Label
    Public WithEvents _Label121_7 As Label
    Public WithEvents _Label121_6 As Label
    Public WithEvents _Label121_5 As Label
    Public WithEvents _Label121_4 As Label
    Public WithEvents _Label121_3 As Label
    Public WithEvents _Label121_2 As Label
    Public WithEvents _Label121_1 As Label
    Public WithEvents Label129 As Label
    Public WithEvents Label128 As Label
    Public WithEvents Label127 As Label
    Public WithEvents Label126 As Label
    Public WithEvents Label125 As Label
    Public WithEvents Label124 As Label
    Public WithEvents Label123 As Label
    Public WithEvents Label122 As Label
    Public WithEvents _Label121_0 As Label
    ''' <summary>
    ''' MouseLabel01 through MouseLabel10 are declared in two separate runs, and the order in which
    ''' fields are declared does not affect how the controls are arranged.
    ''' </summary>
    Public WithEvents MouseLabel04 As Label
    Public WithEvents MouseLabel05 As Label
    Public WithEvents MouseLabel06 As Label
    Public WithEvents MouseLabel07 As Label
    Public WithEvents MouseLabel08 As Label
    Public WithEvents MouseLabel09 As Label
    Public WithEvents MouseLabel10 As Label
End Class
