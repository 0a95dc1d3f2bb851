' Holds the main form's per-instance state, its constructor, and its Windows Forms control
' references, and declares that the class implements WMPLib.IWMPCdrom. Construction runs in a
' fixed order: the base Form constructor, then the field initializers in declaration order, then
' registration of this instance in the shared _activeForm, and finally InitializeComponent. The
' controls are declared WithEvents so methods can handle their events with Handles clauses, and
' each reference holds Nothing until it is assigned.
Imports System
Imports System.Drawing.Printing
Imports System.Drawing
Imports Microsoft.Win32
Imports System.Windows.Forms
Imports System.Text

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form
    Implements WMPLib.IWMPCdrom

    Private _hasChanges As Boolean = False
    ''' <summary>
    ''' Starts as a detached empty node rather than Nothing, so reading its properties before any
    ''' node is chosen gives empty values instead of a null reference.
    ''' </summary>
    Private mySelectedNode As TreeNode = New TreeNode
    Dim TabTarget As SizeF = New SizeF()
    Private _originPoint As Point = New Point()
    Private _offsetW As Integer = 0
    Private _offsetX As Integer = 0
    Private _offsetY As Integer = 0
    Private _offsetZ As Integer = 0
    Private _isEnabledA As Boolean = False
    Private _countB As Integer = 0
    Private _countC As Integer = 0
    ''' <summary>
    ''' ReadOnly and fixed once per instance to the folder the application started from.
    ''' </summary>
    Private ReadOnly _dataPath As String = Application.StartupPath()
    ''' <summary>
    ''' Built from _dataPath, so _dataPath must stay declared above this field; VB runs initializers
    ''' in declaration order, and otherwise the concatenation would see Nothing and yield only the
    ''' resource string.
    ''' </summary>
    Private ReadOnly _textI As String = _dataPath & ResourceStrings.GetString(634708806)
    Private _unitSaved As Boolean = False
    Private _isBindingUnitList As Boolean = False
    Private _byteP As Byte = 0
    Private _sqlText As String = String.Empty
    Private _currentNodeText As String = String.Empty
    Private _nextValveNumber As Integer = 0
    ''' <summary>
    ''' An untyped ArrayList, so items are stored as Object and must be cast when read back.
    ''' </summary>
    Private _arrayListDqb As ArrayList = New ArrayList()
    Private _textDqc As String = String.Empty
    Private _isDragging As Boolean = False
    ''' <summary>
    ''' Preallocates room for 500 characters; appending beyond that grows the buffer automatically.
    ''' </summary>
    Private _stringBuilderErg As StringBuilder = New StringBuilder(500)

    Public Sub New()
        ' The field initializers above run right after this call, before the _activeForm check
        ' below.
        MyBase.New()
        ' Only the first qualifying instance is registered; once _activeForm is set, later
        ' instances leave it unchanged.
        If _activeForm Is Nothing Then
            ' When _isCreatingDefInstance is set, this form is taken without checking the entry point.
            ' Otherwise it is taken only if its type declares the assembly's entry point.
            If _isCreatingDefInstance Then
                _activeForm = Me
            Else
                ' EntryPoint is Nothing for an assembly with no entry point, so reading
                ' DeclaringType throws; the empty Catch swallows that and leaves _activeForm
                ' unset.
                Try
                    ' The test is exact type identity, so an instance of a class derived from
                    ' MainForm does not match and is not registered here.
                    If System.Reflection.Assembly.GetExecutingAssembly().EntryPoint.DeclaringType Is Me.GetType() Then
                        _activeForm = Me
                    End If
                Catch
                End Try
            End If
        End If
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' WithEvents lets methods bind to this control's events with Handles clauses; reassigning the
    ''' field moves those bindings to the new control.
    ''' </summary>
    Public WithEvents treeView1 As System.Windows.Forms.TreeView
    Public WithEvents tabmain As System.Windows.Forms.TabControl
    Public WithEvents Tabunits As System.Windows.Forms.TabPage
    Public WithEvents Tabequations As System.Windows.Forms.TabPage
    ''' <summary>
    ''' Declared Friend, so unlike the Public controls around it, it is visible only within this
    ''' assembly.
    ''' </summary>
    Friend WithEvents panHeat As System.Windows.Forms.Panel
    Public WithEvents Frame8 As System.Windows.Forms.GroupBox
    Public WithEvents f_text As System.Windows.Forms.TextBox
    Public WithEvents tops_text As System.Windows.Forms.TextBox
    Public WithEvents Command5 As System.Windows.Forms.Button
    Public WithEvents R_flux As System.Windows.Forms.TextBox
    Public WithEvents bots_text As System.Windows.Forms.TextBox
    Public WithEvents Rel_vol As System.Windows.Forms.TextBox
    Public WithEvents rel_strip As System.Windows.Forms.TextBox
    ''' <summary>
    ''' These are Label controls despite their names, so they are used and positioned like any other
    ''' Label.
    ''' </summary>
    Public WithEvents Line40 As System.Windows.Forms.Label
    Public WithEvents Line39 As System.Windows.Forms.Label
    Public WithEvents Line38 As System.Windows.Forms.Label
    Public WithEvents Line37 As System.Windows.Forms.Label
    Public WithEvents Line36 As System.Windows.Forms.Label
    Public WithEvents Line35 As System.Windows.Forms.Label
    Public WithEvents Line34 As System.Windows.Forms.Label
    Public WithEvents Line33 As System.Windows.Forms.Label
    Public WithEvents Line32 As System.Windows.Forms.Label
    Public WithEvents Line31 As System.Windows.Forms.Label
    Public WithEvents Line30 As System.Windows.Forms.Label
    Public WithEvents Line29 As System.Windows.Forms.Label
    Public WithEvents Line28 As System.Windows.Forms.Label
    Public WithEvents Line27 As System.Windows.Forms.Label
    Public WithEvents Label60 As System.Windows.Forms.Label
    Public WithEvents Label61 As System.Windows.Forms.Label
    Public WithEvents Label62 As System.Windows.Forms.Label
    Public WithEvents Label63 As System.Windows.Forms.Label
    Public WithEvents _Label8_2 As System.Windows.Forms.Label
    Public WithEvents Label64 As System.Windows.Forms.Label
    Public WithEvents Label65 As System.Windows.Forms.Label
    Public WithEvents Rect_num As System.Windows.Forms.Label
    Public WithEvents strip_num As System.Windows.Forms.Label
    Public WithEvents txtsmoker As System.Windows.Forms.Label
    Public WithEvents _Label8_1 As System.Windows.Forms.Label
    Public WithEvents Label67 As System.Windows.Forms.Label
    Public WithEvents Frame9 As System.Windows.Forms.GroupBox
    Public WithEvents Label42 As System.Windows.Forms.Label
    Public WithEvents Frame10 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Four RadioButtons declared together; nothing in this constructor links them, so how they
    ''' group depends on the containers they are placed in.
    ''' </summary>
    Public WithEvents Option1 As System.Windows.Forms.RadioButton
    Public WithEvents Option2 As System.Windows.Forms.RadioButton
    Public WithEvents Option3 As System.Windows.Forms.RadioButton
    Public WithEvents Option4 As System.Windows.Forms.RadioButton
    Public WithEvents amol As System.Windows.Forms.TextBox
    Public WithEvents ch1 As System.Windows.Forms.TextBox
    Public WithEvents bmol As System.Windows.Forms.TextBox
    Public WithEvents ch2 As System.Windows.Forms.TextBox
    Public WithEvents cmol As System.Windows.Forms.TextBox
    Public WithEvents ch3 As System.Windows.Forms.TextBox
    Public WithEvents dmol As System.Windows.Forms.TextBox
    Public WithEvents ch4 As System.Windows.Forms.TextBox
    Public WithEvents ch1m As System.Windows.Forms.TextBox
    Public WithEvents ch1mw As System.Windows.Forms.TextBox
    Public WithEvents ch2m As System.Windows.Forms.TextBox
    Public WithEvents ch2mw As System.Windows.Forms.TextBox
    Public WithEvents ch3m As System.Windows.Forms.TextBox
    Public WithEvents ch3mw As System.Windows.Forms.TextBox
    Public WithEvents ch4m As System.Windows.Forms.TextBox
    Public WithEvents ch4mw As System.Windows.Forms.TextBox
    Public WithEvents acon As System.Windows.Forms.TextBox
    Public WithEvents bcon As System.Windows.Forms.TextBox
    Public WithEvents ccon As System.Windows.Forms.TextBox
    ''' <summary>
    ''' A CheckBox, so code reads its Checked value rather than text.
    ''' </summary>
    Public WithEvents mmswap As System.Windows.Forms.CheckBox
    Public WithEvents vch1 As System.Windows.Forms.TextBox
    Public WithEvents vch2 As System.Windows.Forms.TextBox
    Public WithEvents vch3 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' A Button; its Click can be handled through a Handles clause because it is declared
    ''' WithEvents.
    ''' </summary>
    Public WithEvents calch As System.Windows.Forms.Button
    Public WithEvents _Label9_5 As System.Windows.Forms.Label
    Public WithEvents _Label9_1 As System.Windows.Forms.Label
    Public WithEvents _Label9_2 As System.Windows.Forms.Label
    Public WithEvents _Label9_3 As System.Windows.Forms.Label
    Public WithEvents _Label2_4 As System.Windows.Forms.Label
    Public WithEvents _Label3_4 As System.Windows.Forms.Label
    Public WithEvents _Label2_1 As System.Windows.Forms.Label
    Public WithEvents _Label3_1 As System.Windows.Forms.Label
    Public WithEvents _Label2_2 As System.Windows.Forms.Label
    Public WithEvents _Label3_2 As System.Windows.Forms.Label
    Public WithEvents _Label2_3 As System.Windows.Forms.Label
    Public WithEvents _Label3_3 As System.Windows.Forms.Label
    Public WithEvents _Line1_2 As System.Windows.Forms.Label
    Public WithEvents Line44 As System.Windows.Forms.Label
    Public WithEvents Line43 As System.Windows.Forms.Label
    Public WithEvents Label68 As System.Windows.Forms.Label
    Public WithEvents Label69 As System.Windows.Forms.Label
    ''' <summary>
    ''' Last of the control references; like the rest it is Nothing until assigned.
    ''' </summary>
    Public WithEvents _Label7_5 As System.Windows.Forms.Label

End Class
