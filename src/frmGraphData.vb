' Declares the controls of a Windows Forms window for entering and charting graph data. It has a
' toolbar and a context menu for editing the grid, plus tabs for data, series settings and titles.
' Every control field is declared WithEvents, so Handles clauses in other parts of this partial
' class attach to whichever instance is assigned. The constructor must run InitializeComponent
' before any of these fields are used. Dispose releases the component container and then the base
' form.
Imports System.Windows
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.ComponentModel
Imports System.Drawing

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmGraphData
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private _components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents means that assigning a new control to a field detaches the Handles-clause
    ''' handlers from the old instance and attaches them to the new one, so replacing a control
    ''' keeps its event wiring.
    ''' </summary>
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripcleardata As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStrippastedata As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripbtnplotdata As System.Windows.Forms.ToolStripButton
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents GraphEditTabControl As System.Windows.Forms.TabControl
    Friend WithEvents TabPagegraphdata As System.Windows.Forms.TabPage
    Friend WithEvents TabPagegraphsettings As System.Windows.Forms.TabPage
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents SeriesComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label2xaxislb As System.Windows.Forms.Label
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label7MarkerStep As System.Windows.Forms.Label
    Friend WithEvents Label6MarkerBorderWidth As System.Windows.Forms.Label
    Friend WithEvents lbMarkerBorderColor As System.Windows.Forms.Label
    Friend WithEvents Label4Font As System.Windows.Forms.Label
    Friend WithEvents Label3Color As System.Windows.Forms.Label
    Friend WithEvents Label2BorderWidth As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label2MarkerStyle As System.Windows.Forms.Label
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel2 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel3 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel4 As System.Windows.Forms.LinkLabel
    Friend WithEvents lbmarkerpointcolour As System.Windows.Forms.Label
    Friend WithEvents SeriesMarkerSizeBox As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TabPage1titles As System.Windows.Forms.TabPage
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents lbgraphtitle As System.Windows.Forms.Label
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents Label5bottom As System.Windows.Forms.Label
    Friend WithEvents txtyaxis2 As System.Windows.Forms.TextBox
    Friend WithEvents Label4right As System.Windows.Forms.Label
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents Label3grsideleft As System.Windows.Forms.Label
    Friend WithEvents LinkLabel5 As System.Windows.Forms.LinkLabel
    Friend WithEvents lnky2axisfont As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel7 As System.Windows.Forms.LinkLabel
    Friend WithEvents lnktitlefont As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel9 As System.Windows.Forms.LinkLabel
    Friend WithEvents lnky2color As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel11 As System.Windows.Forms.LinkLabel
    Friend WithEvents lnktitlefontcolor As System.Windows.Forms.LinkLabel
    ''' <summary>
    ''' A grid text column kept as a field so its settings can be reached by name after the form is
    ''' initialized.
    ''' </summary>
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' The context menu items below repeat several toolbar actions, such as clearing data,
    ''' inserting a row or column, and pasting clipboard data, so the same work can be started from
    ''' either place.
    ''' </summary>
    Friend WithEvents ContextMenuStrip1graphs As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem1plotgraph As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem1deleterow As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1deletecolumn As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1cleardata As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InsertRowToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AddNewColumnToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PasteClipboardDataToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripButton1insertrow As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton2insertcolumn As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator

#Region "graph data grid properties"

    ''' <summary>
    ''' Starts False, so code that checks it can tell whether setup has finished and skip work
    ''' during control initialization.
    ''' </summary>
    Private _isInitialized As Boolean = False
    ''' <summary>
    ''' The three index fields start at zero, which is the first position in any zero-based
    ''' collection they index.
    ''' </summary>
    Private _dataIndex As Integer = 0
    Private _pointIndex As Integer = 0
    Private _graphIndex As Integer = 0
    ''' <summary>
    ''' An untyped ArrayList holds items as Object, so code reading it must cast each item back to
    ''' its real type, and a wrong cast fails only at run time.
    ''' </summary>
    Private _graphItems As New ArrayList
#End Region

    ''' <summary>
    ''' InitializeComponent creates and lays out every control field above; until it returns those
    ''' fields are Nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes sure the base form is disposed even if disposing the component
        ' container throws.
        Try
            ' When disposing is False the call comes from the finalizer, and managed objects must
            ' not be touched then. The Nothing check covers a form where no container was ever
            ' created.
            If disposing AndAlso _components IsNot Nothing Then
                _components.Dispose()
            End If
        Finally
            ' Always runs last, so the base Form frees its handle and child controls after this
            ' class has released its own resources.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
