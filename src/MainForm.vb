' Holds the per-window state of a Windows Forms main form that also implements the Windows Media
' Player CD-ROM interop interface. The state falls into three groups: private numeric, string,
' array, bitmap and graphics fields; designer-style WithEvents controls, dialogs, timers, print
' objects and processes; and two Win32 functions that read and write profile (INI-format) files by
' section and key. Each field belongs to one form instance, except the two Shared fields, which
' all instances see. Events from the WithEvents fields reach any procedure with a matching Handles
' clause in any part of this partial class. Dynamic arrays stay Nothing until they are sized, and
' dialog properties hold a user's choice only after ShowDialog returns OK.
Imports System.Runtime.InteropServices

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form
    Implements WMPLib.IWMPCdrom

#Region "All varaibles"

    ''' <summary>
    ''' A type converter for ListView items, held in an ordinary field rather than a WithEvents one,
    ''' so no Handles clause can bind to it. It stays Nothing until code assigns an instance.
    ''' </summary>
    Private _listItemConverter As System.Windows.Forms.ListViewItemConverter
    ''' <summary>
    ''' Integer fields start at 0 on each new form and range from -2,147,483,648 to 2,147,483,647.
    ''' While integer overflow checks are on, which is the VB default, 2,147,483,647 + 1 throws
    ''' OverflowException instead of wrapping to the negative end.
    ''' </summary>
    Private _valueM As Integer
    Private _valueN As Integer
    ''' <summary>
    ''' The only Public field in this block, so any code holding a reference to a MainForm instance
    ''' can read or overwrite it. It is Nothing until assigned. VB's = operator treats Nothing and
    ''' "" as equal, but calling a method such as Length on it while it is Nothing throws
    ''' NullReferenceException.
    ''' </summary>
    Public mnuselect As String
    ''' <summary>
    ''' Declared without WithEvents, so a TreeView stored here raises events to this form only
    ''' through AddHandler, never through Handles clauses. It is also not placed in any Controls
    ''' collection by this declaration, so it is not shown unless code adds it to one.
    ''' </summary>
    Private _treeViewAux As TreeView
    ''' <summary>
    ''' String fields default to Nothing, not "". Under the default Option Compare Binary,
    ''' comparisons between them are case-sensitive.
    ''' </summary>
    Private _textQ As String
    Private _textR As String
    ''' <summary>
    ''' Starts False on every new form instance.
    ''' </summary>
    Private _isDrawing As Boolean
    ''' <summary>
    ''' Bitmap and Graphics both wrap GDI+ resources and implement IDisposable. If code replaces
    ''' either without calling Dispose, the old resource stays alive until finalization. A Graphics
    ''' created over a bitmap draws into that bitmap's pixels, so it must not be used after the
    ''' bitmap is disposed.
    ''' </summary>
    Private _canvasBitmap As System.Drawing.Bitmap
    ''' <summary>
    ''' A Graphics object is tied to the surface it was created for. When the form or bitmap behind
    ''' it changes size or is recreated, drawing through the old Graphics does not reach the new
    ''' surface.
    ''' </summary>
    Private _graphicsContext As System.Drawing.Graphics
    Private _countD As Integer
    Private _countE As Integer
    Private _countF As Integer
    ''' <summary>
    ''' Short holds -32,768 to 32,767. CShort rounds halves to the nearest even number, so
    ''' CShort(2.5) is 2 and CShort(3.5) is 4. A value that rounds outside the range throws
    ''' OverflowException.
    ''' </summary>
    Private _shortG As Short
    ''' <summary>
    ''' These two counters are declared side by side as Short values. Both start at 0 on each new
    ''' form, so any balance between them is kept per form instance, and an increment past 32,767
    ''' throws under checked arithmetic.
    ''' </summary>
    Private _openParenCount As Short
    Private _closeParenCount As Short
    Private _exponentDepth As Short
    Private _radixShift As Short
    ''' <summary>
    ''' If this field receives a System.Windows.Forms.Keys value, only a bare KeyCode fits, since
    ''' key codes go no higher than 254. A KeyData value carrying modifier bits, such as Keys.Shift
    ''' at 65,536, is beyond Short's range, and converting it with CShort throws OverflowException.
    ''' </summary>
    Private _lastKeyCode As Short
    ''' <summary>
    ''' An array whose elements are themselves Array objects. The field is Nothing until a ReDim
    ''' sizes it, and each element starts as Nothing, so the outer array and each inner array must
    ''' both be created before an element can be indexed.
    ''' </summary>
    Private _arrayM() As Array
    ''' <summary>
    ''' Dynamic Short arrays are Nothing until ReDim. UBound or indexing on Nothing throws. After
    ''' ReDim x(n) the array has n + 1 elements, indexed 0 to n, all starting at 0.
    ''' </summary>
    Private _shortArrayN() As Short
    Private _shortArrayO() As Short
    ''' <summary>
    ''' Double fields start at 0.0. Double division by zero does not throw: 1 / 0 gives Infinity and
    ''' 0 / 0 gives NaN. Because NaN compares unequal to everything, including itself, IsNaN must be
    ''' used to test for it.
    ''' </summary>
    Private _doubleP As Double
    Private _doubleQ As Double
    Private _doubleR As Double
    Private _doubleS As Double
    Private _doubleT As Double
    Private _doubleU As Double
    Private _doubleV As Double
    Private _doubleW As Double
    ''' <summary>
    ''' A flag kept as a Short rather than a Boolean. In VB, CShort(True) is -1 and CBool of any
    ''' nonzero Short is True, so 1 and -1 both read as True when converted.
    ''' </summary>
    Private _previewFlag As Short
    ''' <summary>
    ''' A Short that starts at 0, so a slot number of 0 cannot be told apart from "never set" unless
    ''' the code reserves 0 for that purpose.
    ''' </summary>
    Private _memorySlot As Short
    Private _shortZ As Short
    ''' <summary>
    ''' Eight more String fields with the same Nothing default. String &amp; Nothing yields the
    ''' other string unchanged, so concatenation is safe on them, while member calls are not until a
    ''' value is assigned.
    ''' </summary>
    Private _textA As String
    Private _textB As String
    Private _textC As String
    Private _textD As String
    Private _textE As String
    Private _textF As String
    Private _textG As String
    Private _textH As String
    ''' <summary>
    ''' Starts False whenever a form is constructed.
    ''' </summary>
    Private _isActiveI As Boolean
    Private _textJ As String
    ''' <summary>
    ''' The same Double rules apply here. Values of magnitude about 1.8E308 or more become Infinity
    ''' rather than throwing, so an overflowed result has to be checked with Double.IsInfinity.
    ''' </summary>
    Private _doubleK As Double
    Private _doubleL As Double
    Private _doubleM As Double
    Private _doubleN As Double
    Private _doubleO As Double
    Private _shortP As Short
    ''' <summary>
    ''' Both fields are Short and start at 0 before any assignment. If code uses 0 as a real
    ''' operator or level code, that value is indistinguishable from the initial state.
    ''' </summary>
    Private _pendingOperator As Short
    Private _precedenceLevel As Short
    ''' <summary>
    ''' Dynamic Double arrays, Nothing until sized. ReDim Preserve keeps existing values when only
    ''' the last dimension changes. A plain ReDim clears every element back to 0.0.
    ''' </summary>
    Private _doubleArrayS() As Double
    Private _doubleArrayT() As Double
    ''' <summary>
    ''' Binary floating point cannot hold most decimal fractions exactly. For example, 0.1 + 0.2
    ''' stored here equals 0.30000000000000004, not 0.3, so equality tests on accumulated results
    ''' need a tolerance or rounding.
    ''' </summary>
    Private _accumulatorA As Double
    Private _accumulatorB As Double
    Private _accumulatorC As Double
    Private _accumulatorD As Double
    Private _accumulatorE As Double
    ''' <summary>
    ''' Boolean fields default to False. CShort(True) is -1 in VB, so summing flags converted to
    ''' Short gives negative counts.
    ''' </summary>
    Private _flagZ As Boolean
    Private _flagA As Boolean
    Private _flagB As Boolean
    Private _flagC As Boolean
    Private _flagD As Boolean
    ''' <summary>
    ''' A String array paired with two Short indexes. It is Nothing until ReDim, and after ReDim
    ''' h(9) valid indexes are 0 through 9. An index of 10, or a negative index, throws
    ''' IndexOutOfRangeException, so both index fields must stay within 0 and UBound.
    ''' </summary>
    Private _entryHistory() As String
    ''' <summary>
    ''' Starts at 0, which is also the first valid array index, so an index of 0 alone does not show
    ''' whether any entry exists.
    ''' </summary>
    Private _historyIndex As Short
    Private _historyLastIndex As Short
    ''' <summary>
    ''' Both paths default to Nothing. A relative path passed to .NET file APIs resolves against the
    ''' process's current directory. The same relative name passed to the profile functions at the
    ''' end of this class resolves against the Windows directory instead, so one relative string can
    ''' name two different files.
    ''' </summary>
    Private _dataFilePath As String
    Private _backupFilePath As String
    ''' <summary>
    ''' Under the default Option Compare Binary, = on these strings is an ordinal, case-sensitive
    ''' comparison. "ABC" = "abc" is False unless both sides have been brought to the same case.
    ''' </summary>
    Private _groupNameUpper As String
    Private _unitNameUpper As String
    ''' <summary>
    ''' An IContainer disposes every component added to it when the container itself is disposed.
    ''' Components not added to it need their own Dispose.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Another Integer counter, 0 on each new form instance.
    ''' </summary>
    Private _countT As Integer

#End Region

#Region "WinFormsDesigner"

    ''' <summary>
    ''' Every WithEvents field rewires itself on assignment: storing a new object removes the
    ''' Handles-clause handlers from the old object and attaches them to the new one, while storing
    ''' Nothing detaches them. A ColorDialog's Color property holds the user's pick only after
    ''' ShowDialog returns OK.
    ''' </summary>
    Friend WithEvents SetColorDialog As System.Windows.Forms.ColorDialog
    ''' <summary>
    ''' SelectedIndex is -1 and SelectedItem is Nothing while nothing is selected, including when
    ''' the Items list is empty. Setting SelectedIndex from code also raises SelectedIndexChanged.
    ''' </summary>
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents pan_heat As System.Windows.Forms.Panel
    ''' <summary>
    ''' Click is raised both by mouse clicks and by PerformClick. Click is not raised while Enabled
    ''' is False.
    ''' </summary>
    Friend WithEvents Button1 As System.Windows.Forms.Button
    ''' <summary>
    ''' When AllowUserToAddRows is True, the grid keeps an extra empty row for new entry at the
    ''' bottom, and Rows.Count includes it. For example, three data rows report a count of 4, and
    ''' the last row's IsNewRow is True.
    ''' </summary>
    Friend WithEvents StreamGrid As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridHeat As System.Windows.Forms.DataGridView
    ''' <summary>
    ''' A cell's Value is an Object and may be Nothing or DBNull.Value. Calling ToString on a
    ''' Nothing value throws, while Convert.ToString returns an empty string for both.
    ''' </summary>
    Friend WithEvents cis As System.Windows.Forms.DataGridView
    ''' <summary>
    ''' Assigning a new Image to a PictureBox does not dispose the image it replaces. Dispose the
    ''' old image explicitly when repeatedly swapping bitmaps.
    ''' </summary>
    Friend WithEvents PBHBal1 As System.Windows.Forms.PictureBox
    Friend WithEvents pbStreams As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' The grid shows columns in the order of its Columns collection and their DisplayIndex values,
    ''' not in the order these fields are declared. Cell indexes follow the Columns collection.
    ''' </summary>
    Friend WithEvents Column14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column15 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column16 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column17 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column18 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column19 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column20 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column21 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column22 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column0 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column13 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' SplitterDistance must leave at least Panel1MinSize and Panel2MinSize pixels on each side.
    ''' Setting a value that breaks this while the container is laid out throws an exception, so
    ''' sizes are best set after the container has its final size.
    ''' </summary>
    Friend WithEvents SplitContainermain As System.Windows.Forms.SplitContainer
    Friend WithEvents SplitContainertreeviewinstru As System.Windows.Forms.SplitContainer
    Friend WithEvents tabmediaweb As System.Windows.Forms.TabPage
    ''' <summary>
    ''' A form's MainMenuStrip setting decides which strip receives Alt-key menu activation and MDI
    ''' merging. Simply placing a MenuStrip on the form does not change that setting.
    ''' </summary>
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents AudioToolsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpFilesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents webmenugoforward As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' A ToolStripTextBox's Text is never Nothing; an empty box reads as "".
    ''' </summary>
    Friend WithEvents tstxt As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents menuwebgo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuwebrefresh As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuhome As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuwebstop As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WebPageToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LbsurcitystatToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuencrptstatus As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' SelectedIndex is -1 only when the control has no tabs. The Selecting event can cancel a tab
    ''' change before SelectedIndexChanged fires.
    ''' </summary>
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents tabmedia As System.Windows.Forms.TabPage
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents SplitContainer4 As System.Windows.Forms.SplitContainer
    ''' <summary>
    ''' ToolStrip buttons raise Click only while enabled. With CheckOnClick True, Checked toggles
    ''' before the Click handler runs.
    ''' </summary>
    Friend WithEvents mnuaudiovideoopts As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripbtnopen As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripbtnexplorer As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripBtnswitch As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripBtnimportcdrom As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripmnusettings As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripBtnadditem As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripBtnrefreshview As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripBtnremoveitem As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripBtnAddtoPlayNow As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripbtnclearmusiclist As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripbtnsearchdrives As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripBtnmusiclistmenu As System.Windows.Forms.ToolStripButton
    ''' <summary>
    ''' SelectedNode is Nothing until a node is selected, and it becomes Nothing again after the
    ''' selected node is removed, so it must be checked before its members are read.
    ''' </summary>
    Friend WithEvents treenetwork As System.Windows.Forms.TreeView
    ''' <summary>
    ''' In Details view, SubItems(0) is the item's Text and SubItems(i) appears under column i. An
    ''' item with fewer sub-items than columns shows blanks in the remaining columns, and reading a
    ''' missing SubItems index throws.
    ''' </summary>
    Friend WithEvents MusicListView As System.Windows.Forms.ListView
    Friend WithEvents coltype As System.Windows.Forms.ColumnHeader
    Friend WithEvents colsize As System.Windows.Forms.ColumnHeader
    Friend WithEvents colalbum As System.Windows.Forms.ColumnHeader
    Friend WithEvents colrate As System.Windows.Forms.ColumnHeader
    Friend WithEvents coldateacc As System.Windows.Forms.ColumnHeader
    Friend WithEvents coldatemod As System.Windows.Forms.ColumnHeader
    Friend WithEvents colrating As System.Windows.Forms.ColumnHeader
    ''' <summary>
    ''' Navigate returns before the page has loaded. The Document content is ready only when
    ''' DocumentCompleted fires, and for pages with frames that event can fire more than once.
    ''' </summary>
    Friend WithEvents WebBrowser2 As System.Windows.Forms.WebBrowser
    Friend WithEvents panvidcontrols As System.Windows.Forms.Panel
    Friend WithEvents toolstripav As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripavstop As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripavplay As System.Windows.Forms.ToolStripButton
    ''' <summary>
    ''' Value must lie between Minimum and Maximum. With the defaults of 0 and 100, setting Value to
    ''' 101 or to -1 throws ArgumentOutOfRangeException, so computed values need clamping first.
    ''' </summary>
    Friend WithEvents ToolStripPB1 As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents ToolStripavrr As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripavr As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripavf As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripavff As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripavrandom As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripavcplay As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStriparwind As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripavmute As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripavopts As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripPBvolume As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents ToolStripstatuslb As System.Windows.Forms.ToolStripLabel
    Friend WithEvents labtracktotaltime As System.Windows.Forms.Label
    ''' <summary>
    ''' Value is a Decimal and must stay within Minimum and Maximum, or setting it throws
    ''' ArgumentOutOfRangeException. ValueChanged fires for changes made from code as well as by the
    ''' user.
    ''' </summary>
    Friend WithEvents balupdown As System.Windows.Forms.NumericUpDown
    Friend WithEvents labtimeprogress As System.Windows.Forms.Label
    Friend WithEvents labtrack As System.Windows.Forms.Label
    Friend WithEvents Lbbalance As System.Windows.Forms.Label
    Friend WithEvents ToolStripBtnclearlistfiles As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStriplbDrive As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripBtnselectallfilestburn As System.Windows.Forms.ToolStripButton
    Friend WithEvents WindowsExploreToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AddFilesToPlayToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RefreshViewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AddSubItemToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemswwebmedia As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LaunchInWebrowserToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenInNewTabToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AddToFavsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintPreviewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveAsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CopyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewSourceToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RefreshToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ForwardToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BackToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' When the menu opens, SourceControl gives the control that was right-clicked, so one context
    ''' menu can serve several controls.
    ''' </summary>
    Friend WithEvents mnuplaylistview As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents PlaySelectedToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents FromPlayToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FromMusicListToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ClearStripMenuItem10 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents YesClearToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents statsStripMenuItem11 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuStripburn As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents MoveToBurnViewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FilesizeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' SelectedPath holds the user's folder only after ShowDialog returns OK. On Cancel it keeps
    ''' its previous value.
    ''' </summary>
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    ''' <summary>
    ''' A Windows Forms Timer raises Tick on the UI thread and only while Enabled is True. Interval
    ''' is in milliseconds and must be at least 1; setting 0 throws. A long Tick handler delays
    ''' later ticks instead of overlapping them.
    ''' </summary>
    Friend WithEvents timeripping As System.Windows.Forms.Timer
    Friend WithEvents PlayToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StopToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents pcontrolsStripMenuItem7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents nextStripMenuItem7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents prevStripMenuItem7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cplayStripMenuItem7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents rwindStripMenuItem7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents randStripMenuItem7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents frevStripMenuItem7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents forwStripMenuItem7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ZoomToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator17 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMnuItemswitchwebmedia As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents timmusic As System.Windows.Forms.Timer
    ''' <summary>
    ''' FileName holds a single choice, and FileNames returns every choice when Multiselect is True.
    ''' Both reflect the user's selection only after an OK result.
    ''' </summary>
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents webcontmenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItemopenctab As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemOpenNewtab As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents AddCurrentWebPageToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CreateNewMainEntryToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AddSubNodeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItemiefavs As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator13 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItemWritetoiefavs As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents DeleteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TabWebPage As System.Windows.Forms.TabPage
    Friend WithEvents SplitContainer5 As System.Windows.Forms.SplitContainer
    ''' <summary>
    ''' Nodes added to the root appear at the top level, and each node's own Nodes collection holds
    ''' its children. FullPath joins node texts with PathSeparator, which is a backslash by default.
    ''' </summary>
    Friend WithEvents Treewebview As System.Windows.Forms.TreeView
    ''' <summary>
    ''' This browser is separate from WebBrowser2, so each keeps its own navigation history and
    ''' document.
    ''' </summary>
    Friend WithEvents PreviewBrowser As System.Windows.Forms.WebBrowser
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents QuitProgramToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SettingsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContMStripmusiclist As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem22 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator22 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem24 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem25 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem26 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem27 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator23 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator24 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem31 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem32 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator25 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SplitContainer7 As System.Windows.Forms.SplitContainer
    ''' <summary>
    ''' With AutoSize True, a label grows to fit its Text, so long result strings can overlap
    ''' neighbouring controls that are placed by fixed coordinates.
    ''' </summary>
    Friend WithEvents lab_ans_prs_71 As System.Windows.Forms.Label
    Friend WithEvents lab_ans_prs_81 As System.Windows.Forms.Label
    Friend WithEvents lab_ans_21 As System.Windows.Forms.Label
    Friend WithEvents lab_ans_prs_101 As System.Windows.Forms.Label
    Friend WithEvents lab_ans_prs_91 As System.Windows.Forms.Label
    Friend WithEvents lab_ans_41 As System.Windows.Forms.Label
    Friend WithEvents lab_ans_31 As System.Windows.Forms.Label
    Friend WithEvents lab_ans_prs_121 As System.Windows.Forms.Label
    Friend WithEvents lab_ans_prs_111 As System.Windows.Forms.Label
    Friend WithEvents lab_ans_61 As System.Windows.Forms.Label
    Friend WithEvents lab_ans_51 As System.Windows.Forms.Label
    Friend WithEvents lab_ans_prs_131 As System.Windows.Forms.Label
    Friend WithEvents lab_ans_71 As System.Windows.Forms.Label
    Friend WithEvents SymbolsUsedToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SplitContainer9 As System.Windows.Forms.SplitContainer
    Friend WithEvents FileExplorerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintDialog2 As System.Windows.Forms.PrintDialog
    Friend WithEvents lbdiscspacewarning As System.Windows.Forms.Label
    Friend WithEvents SplitContainer11 As System.Windows.Forms.SplitContainer
    Friend WithEvents tabprosim As System.Windows.Forms.TabPage
    Friend WithEvents tabchemdesigner As System.Windows.Forms.TabPage
    ''' <summary>
    ''' Each cell value must match an entry in the column's Items, or a matching value member when
    ''' the column is data-bound. Otherwise the grid raises DataError when it formats the cell.
    ''' </summary>
    Friend WithEvents colitemoutput1 As System.Windows.Forms.DataGridViewComboBoxColumn
    ''' <summary>
    ''' Check-box cells hold a Boolean, or a CheckState when ThreeState is True. A click is
    ''' committed to the cell only when the edit ends, so CurrentCellDirtyStateChanged combined with
    ''' CommitEdit is needed to read the new value immediately.
    ''' </summary>
    Friend WithEvents collevel As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents collowlevel As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents LineToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SquareToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CircleToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ColorToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TextToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeleteToolStripMenuItemprosim As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SelectToolToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' Two more Integer fields, declared between designer fields, that also start at 0 on each new
    ''' form.
    ''' </summary>
    Private _countE2 As Integer
    Private _countF2 As Integer

    Friend WithEvents DeleteToolStripMenuItems1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClearScreenToolStripMenuItems1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SelectToolToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StructuresToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CompoundsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SymbolsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImageToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TextToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DrawToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Items on a StatusStrip keep their order in the Items collection. A status label with Spring
    ''' set to True takes up the remaining width.
    ''' </summary>
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ldstarttime As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lbendtime As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lbcurrenttime As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents AddTextToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TextFontColourToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LineStyleToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PatternToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' ToolStripMenuItems do not uncheck their siblings automatically. When a set of style items is
    ''' meant to be mutually exclusive, code must clear each sibling's Checked state itself.
    ''' </summary>
    Friend WithEvents DashToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DashDotToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DashDotDotToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DotToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SolidToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StartCapToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RoundAnchorSTToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ArrowAnchorSTToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NoneToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EndCapToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RoundAnchorENToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ArrowAnchorToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NoneToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WidthToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' A ToolStripComboBox returns its Text as a string, and text typed by the user is not limited
    ''' to the listed items. Parsing with Single.TryParse avoids exceptions on input such as "abc".
    ''' A GDI+ pen of width 0 still draws a one-pixel line.
    ''' </summary>
    Friend WithEvents ToolStriplinewidthprosim As System.Windows.Forms.ToolStripComboBox
    ''' <summary>
    ''' ToolStrip items that do not fit collapse into the overflow drop-down according to each
    ''' item's Overflow setting.
    ''' </summary>
    Friend WithEvents ToolStrip3graphs As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripButton2newgraph As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton3savegraph As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton2copygraph As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton2pastegraph As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton2printgraph As System.Windows.Forms.ToolStripButton
    ''' <summary>
    ''' A split button raises ButtonClick when its main face is pressed and DropDownItemClicked when
    ''' an item in its list is chosen. Handling only one of these leaves the other path inert.
    ''' </summary>
    Friend WithEvents ToolStripSplitButton3toolsgraph As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents DataToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripButton2opengraph As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton2Settingsgraph As System.Windows.Forms.ToolStripButton
    ''' <summary>
    ''' Series and chart areas are looked up by name, and a name that does not exist throws. Adding
    ''' many points redraws the chart after each change unless Points.SuspendUpdates is called
    ''' first.
    ''' </summary>
    ''' <summary>
    ''' Color is offered and returned only while ShowColor is True, and Font is replaced only on an
    ''' OK result.
    ''' </summary>
    Friend WithEvents FontDialog1 As System.Windows.Forms.FontDialog
    Friend WithEvents AddTextToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FontToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LineToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SquareToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CircleToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripButton1graphprintpreview As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton2graphprintpage As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripMenuItem39linestyle As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem39Patternchem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem39dashchem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem39dashdotchem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem39dashdotdotchem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem39dotchem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem39solidchem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem39startcapchem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RoundAnchorStartchem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ArrowAnchorStartchem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents nonechem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem39endcapchem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RoundAnchorEndchem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ArrowAnchorEndchem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents noneendchem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem39withchem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' This width box is a separate control from the other line-width box, so a value set in one
    ''' does not appear in the other.
    ''' </summary>
    Friend WithEvents widthlinechem As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ColourToolStripMenuItemchem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Printchemdes As System.Windows.Forms.ToolStripButton
    Friend WithEvents Printpreviewchemdes As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator26 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SaveToolStripMenuItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnclearselectionchem As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnclearprosimselbox As System.Windows.Forms.ToolStripButton
    Friend WithEvents tabperiodic As System.Windows.Forms.TabPage
    Friend WithEvents as_Renamed As System.Windows.Forms.Label
    Friend WithEvents In_Renamed As System.Windows.Forms.Label
    Friend WithEvents ga As System.Windows.Forms.Label
    Friend WithEvents c As System.Windows.Forms.Label
    Friend WithEvents aI As System.Windows.Forms.Label
    Friend WithEvents fr As System.Windows.Forms.Label
    Friend WithEvents une As System.Windows.Forms.Label
    Friend WithEvents uno As System.Windows.Forms.Label
    Friend WithEvents hg As System.Windows.Forms.Label
    Friend WithEvents au As System.Windows.Forms.Label
    Friend WithEvents cd As System.Windows.Forms.Label
    Friend WithEvents ag As System.Windows.Forms.Label
    Friend WithEvents zn As System.Windows.Forms.Label
    Friend WithEvents cu As System.Windows.Forms.Label
    Friend WithEvents uns As System.Windows.Forms.Label
    Friend WithEvents unh As System.Windows.Forms.Label
    Friend WithEvents pt As System.Windows.Forms.Label
    Friend WithEvents ir As System.Windows.Forms.Label
    Friend WithEvents pd As System.Windows.Forms.Label
    Friend WithEvents rh As System.Windows.Forms.Label
    Friend WithEvents ni As System.Windows.Forms.Label
    Friend WithEvents co As System.Windows.Forms.Label
    Friend WithEvents unp As System.Windows.Forms.Label
    Friend WithEvents os As System.Windows.Forms.Label
    Friend WithEvents re As System.Windows.Forms.Label
    Friend WithEvents ru As System.Windows.Forms.Label
    Friend WithEvents tc As System.Windows.Forms.Label
    Friend WithEvents fe As System.Windows.Forms.Label
    Friend WithEvents mn As System.Windows.Forms.Label
    Friend WithEvents ta As System.Windows.Forms.Label
    Friend WithEvents mo As System.Windows.Forms.Label
    Friend WithEvents nb As System.Windows.Forms.Label
    Friend WithEvents cr As System.Windows.Forms.Label
    Friend WithEvents v As System.Windows.Forms.Label
    Friend WithEvents unq As System.Windows.Forms.Label
    Friend WithEvents act As System.Windows.Forms.Label
    Friend WithEvents hf As System.Windows.Forms.Label
    Friend WithEvents lan As System.Windows.Forms.Label
    Friend WithEvents zr As System.Windows.Forms.Label
    Friend WithEvents y As System.Windows.Forms.Label
    Friend WithEvents ti1 As System.Windows.Forms.Label
    Friend WithEvents sc As System.Windows.Forms.Label
    Friend WithEvents ra As System.Windows.Forms.Label
    Friend WithEvents lbb As System.Windows.Forms.Label
    Friend WithEvents ba As System.Windows.Forms.Label
    Friend WithEvents cs As System.Windows.Forms.Label
    Friend WithEvents sr As System.Windows.Forms.Label
    Friend WithEvents rb As System.Windows.Forms.Label
    Friend WithEvents ca As System.Windows.Forms.Label
    Friend WithEvents lbk As System.Windows.Forms.Label
    Friend WithEvents mg As System.Windows.Forms.Label
    Friend WithEvents na As System.Windows.Forms.Label
    Friend WithEvents be As System.Windows.Forms.Label
    Friend WithEvents ToolStripMenuItemandroid As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem39 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem43 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem44 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem45 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem48 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem46 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem47 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem49 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem50 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem51 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem52 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem53 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem54 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem55 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem56 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem57 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AndroidToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GoogleAppStoreToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ChemMathsDroidToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UnitsConvertToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EngineerToolsToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HealthMaintainToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NutritionHealthToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LottoRandomNumberToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ChemDataToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AmazonAppStoreToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ChemMathsDroidToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UnitsConvertToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EngineerToolsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HealthMaintainToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NutritionHealthToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LottoRandomNumberToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ChemDataToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' A Panel clips its child controls to its bounds. Content beyond the edges is reachable only
    ''' when AutoScroll is True.
    ''' </summary>
    Friend WithEvents panel_unit As System.Windows.Forms.Panel
    ''' <summary>
    ''' SelectedIndexChanged fires for changes made from code too, including setting SelectedIndex
    ''' to -1 or clearing Items. Handlers therefore see -1 and must not index Items with it.
    ''' </summary>
    Friend WithEvents cmb_covertlist As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents lbcc4 As System.Windows.Forms.Label
    Friend WithEvents lbcc3 As System.Windows.Forms.Label
    Friend WithEvents lbcc2 As System.Windows.Forms.Label
    Friend WithEvents lbcc1 As System.Windows.Forms.Label
    Friend WithEvents Label107 As System.Windows.Forms.Label
    Friend WithEvents lbinstru_2 As System.Windows.Forms.Label
    ''' <summary>
    ''' TextBox.Text is "" when empty, never Nothing. CDbl("") and CDbl("abc") throw
    ''' InvalidCastException, whereas Double.TryParse returns False and leaves the result at 0.
    ''' Parsing also follows the current culture, so "1,5" reads as 1.5 only where the comma is the
    ''' decimal separator.
    ''' </summary>
    Friend WithEvents tbox_molw As System.Windows.Forms.TextBox
    Friend WithEvents lab_32 As System.Windows.Forms.Label
    Friend WithEvents lab_31 As System.Windows.Forms.Label
    Friend WithEvents lab_30 As System.Windows.Forms.Label
    Friend WithEvents lab_29 As System.Windows.Forms.Label
    Friend WithEvents lab_28 As System.Windows.Forms.Label
    Friend WithEvents lab_27 As System.Windows.Forms.Label
    Friend WithEvents Lab_26 As System.Windows.Forms.Label
    Friend WithEvents Lab_25 As System.Windows.Forms.Label
    Friend WithEvents Lab_24 As System.Windows.Forms.Label
    Friend WithEvents Lab_23 As System.Windows.Forms.Label
    Friend WithEvents Lab_22 As System.Windows.Forms.Label
    Friend WithEvents Lab_21 As System.Windows.Forms.Label
    Friend WithEvents Lab_20 As System.Windows.Forms.Label
    Friend WithEvents Lab_19 As System.Windows.Forms.Label
    Friend WithEvents Lab_18 As System.Windows.Forms.Label
    Friend WithEvents Lab_17 As System.Windows.Forms.Label
    Friend WithEvents Lab_16 As System.Windows.Forms.Label
    Friend WithEvents Lab_15 As System.Windows.Forms.Label
    Friend WithEvents Lab_14 As System.Windows.Forms.Label
    Friend WithEvents Lab_13 As System.Windows.Forms.Label
    Friend WithEvents Lab_11 As System.Windows.Forms.Label
    Friend WithEvents Lab_10 As System.Windows.Forms.Label
    Friend WithEvents Lab_8 As System.Windows.Forms.Label
    Friend WithEvents Lab_7 As System.Windows.Forms.Label
    Friend WithEvents Lab_6 As System.Windows.Forms.Label
    Friend WithEvents Lab_5 As System.Windows.Forms.Label
    Friend WithEvents Lab_4 As System.Windows.Forms.Label
    Friend WithEvents Lab_3 As System.Windows.Forms.Label
    Friend WithEvents Lab_2 As System.Windows.Forms.Label
    Friend WithEvents Lab_1 As System.Windows.Forms.Label
    ''' <summary>
    ''' Pressing Enter on the form raises this button's Click only when the button is the form's
    ''' AcceptButton.
    ''' </summary>
    Friend WithEvents btn_apply1 As System.Windows.Forms.Button
    Friend WithEvents tbox_sd As System.Windows.Forms.TextBox
    Friend WithEvents tbox_id As System.Windows.Forms.TextBox
    Friend WithEvents tbox_24 As System.Windows.Forms.TextBox
    Friend WithEvents tbox_23 As System.Windows.Forms.TextBox
    Friend WithEvents tbox_22 As System.Windows.Forms.TextBox
    Friend WithEvents tbox_21 As System.Windows.Forms.TextBox
    Friend WithEvents tbox_20 As System.Windows.Forms.TextBox
    Friend WithEvents tbox_19 As System.Windows.Forms.TextBox
    Friend WithEvents tbox_18 As System.Windows.Forms.TextBox
    Friend WithEvents tbox_17 As System.Windows.Forms.TextBox
    Friend WithEvents tbox_16 As System.Windows.Forms.TextBox
    Friend WithEvents tbox_15 As System.Windows.Forms.TextBox
    Friend WithEvents tbox_14 As System.Windows.Forms.TextBox
    Friend WithEvents tbox_13 As System.Windows.Forms.TextBox
    Friend WithEvents tbox_12 As System.Windows.Forms.TextBox
    Friend WithEvents tbox_11 As System.Windows.Forms.TextBox
    Friend WithEvents tbox_10 As System.Windows.Forms.TextBox
    Friend WithEvents tbox_9 As System.Windows.Forms.TextBox
    Friend WithEvents tbox_8 As System.Windows.Forms.TextBox
    Friend WithEvents tbox_7 As System.Windows.Forms.TextBox
    Friend WithEvents tbox_6 As System.Windows.Forms.TextBox
    Friend WithEvents Tbox_5 As System.Windows.Forms.TextBox
    Friend WithEvents TBox_4 As System.Windows.Forms.TextBox
    Friend WithEvents tbox_3 As System.Windows.Forms.TextBox
    Friend WithEvents tbox_2 As System.Windows.Forms.TextBox
    Friend WithEvents tbox_1 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel1_grpbx2 As System.Windows.Forms.Panel
    Friend WithEvents btn_chem_8 As System.Windows.Forms.Button
    Friend WithEvents lab_chem_ans_6 As System.Windows.Forms.Label
    Friend WithEvents lab_chem_ans_5 As System.Windows.Forms.Label
    Friend WithEvents lbinstru_1 As System.Windows.Forms.Label
    Friend WithEvents lab_chem_ans_4 As System.Windows.Forms.Label
    Friend WithEvents lab_chem_ans_13 As System.Windows.Forms.Label
    Friend WithEvents lab_chem_ans_7 As System.Windows.Forms.Label
    Friend WithEvents lbc5 As System.Windows.Forms.Label
    Friend WithEvents lab_chem_ans_3 As System.Windows.Forms.Label
    Friend WithEvents lab_chem_ans_21 As System.Windows.Forms.Label
    Friend WithEvents lab_chem_ans_2 As System.Windows.Forms.Label
    Friend WithEvents lab_chem_ans_17 As System.Windows.Forms.Label
    Friend WithEvents lab_chem_ans_1 As System.Windows.Forms.Label
    Friend WithEvents btn_chem_7 As System.Windows.Forms.Button
    Friend WithEvents btn_chem_6 As System.Windows.Forms.Button
    Friend WithEvents lab_chem_ans_12 As System.Windows.Forms.Label
    Friend WithEvents btn_chem_5 As System.Windows.Forms.Button
    Friend WithEvents lbc4 As System.Windows.Forms.Label
    Friend WithEvents btn_chem_4 As System.Windows.Forms.Button
    Friend WithEvents lab_chem_ans_11 As System.Windows.Forms.Label
    Friend WithEvents btn_chem_3 As System.Windows.Forms.Button
    Friend WithEvents btn_chem_2 As System.Windows.Forms.Button
    Friend WithEvents lab_chem_ans_10 As System.Windows.Forms.Label
    Friend WithEvents btn_chem_1 As System.Windows.Forms.Button
    Friend WithEvents lbc3 As System.Windows.Forms.Label
    Friend WithEvents lab_chem_ans_20 As System.Windows.Forms.Label
    Friend WithEvents lab_chem_ans_19 As System.Windows.Forms.Label
    Friend WithEvents lbc2 As System.Windows.Forms.Label
    Friend WithEvents lab_chem_ans_18 As System.Windows.Forms.Label
    Friend WithEvents lab_chem_ans_16 As System.Windows.Forms.Label
    Friend WithEvents lab_chem_ans_15 As System.Windows.Forms.Label
    Friend WithEvents lab_chem_ans_14 As System.Windows.Forms.Label
    Friend WithEvents lab_chem_name_4 As System.Windows.Forms.Label
    Friend WithEvents lab_chem_name_3 As System.Windows.Forms.Label
    ''' <summary>
    ''' Like the other TextBoxes, Text is "" when empty. MaxLength defaults to 32,767 characters for
    ''' typed input.
    ''' </summary>
    Friend WithEvents txt_chem_1 As System.Windows.Forms.TextBox
    Friend WithEvents lab_chem_ans_9 As System.Windows.Forms.Label
    Friend WithEvents txt_chem_4 As System.Windows.Forms.TextBox
    Friend WithEvents lab_chem_ans_8 As System.Windows.Forms.Label
    Friend WithEvents txt_chem_2 As System.Windows.Forms.TextBox
    Friend WithEvents txt_chem_3 As System.Windows.Forms.TextBox
    Friend WithEvents lab_chem_name_1 As System.Windows.Forms.Label
    Friend WithEvents lab_chem_name_2 As System.Windows.Forms.Label
    Friend WithEvents grpbox_chemical As System.Windows.Forms.GroupBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents btn_apply As System.Windows.Forms.Button
    Friend WithEvents vptemp As System.Windows.Forms.TextBox
    Friend WithEvents ptemp As System.Windows.Forms.TextBox
    Friend WithEvents cname As System.Windows.Forms.Label
    Friend WithEvents chem_lab_9 As System.Windows.Forms.Label
    Friend WithEvents chem_lab_10 As System.Windows.Forms.Label
    Friend WithEvents chem_lab_11 As System.Windows.Forms.Label
    Friend WithEvents chem_lab_12 As System.Windows.Forms.Label
    Friend WithEvents chem_lab_13 As System.Windows.Forms.Label
    Friend WithEvents chem_lab_14 As System.Windows.Forms.Label
    Friend WithEvents chem_lab_15 As System.Windows.Forms.Label
    Friend WithEvents chem_lab_5 As System.Windows.Forms.Label
    Friend WithEvents chem_lab_6 As System.Windows.Forms.Label
    Friend WithEvents chem_lab_7 As System.Windows.Forms.Label
    Friend WithEvents chem_lab_8 As System.Windows.Forms.Label
    Friend WithEvents chem_lab_3 As System.Windows.Forms.Label
    Friend WithEvents chem_lab_4 As System.Windows.Forms.Label
    Friend WithEvents chem_lab_2 As System.Windows.Forms.Label
    Friend WithEvents chem_lab_1 As System.Windows.Forms.Label
    Friend WithEvents chem_lab_name As System.Windows.Forms.Label
    Friend WithEvents chem_lab_16 As System.Windows.Forms.Label
    ''' <summary>
    ''' A RichTextBox stores line breaks as a single line-feed character, unlike TextBox, which uses
    ''' a carriage return plus line feed. Splitting its Text on vbCrLf finds no breaks, so splitting
    ''' on vbLf is needed.
    ''' </summary>
    Friend WithEvents richcalcdisplay As System.Windows.Forms.RichTextBox
    Friend WithEvents ToolStripcalculator As System.Windows.Forms.ToolStrip
    ''' <summary>
    ''' Clipboard calls need a single-threaded apartment thread, which the Windows Forms UI thread
    ''' normally is. Clipboard.GetText returns "" when the clipboard holds no text.
    ''' </summary>
    Friend WithEvents ToolStripBtncopycalc As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripBtnpastecalc As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSplitbtnops As System.Windows.Forms.ToolStripSplitButton
    ''' <summary>
    ''' The .NET Math trigonometric functions take radians. A degree value must be multiplied by
    ''' Math.PI / 180 first: Math.Sin(90) is about 0.894, while Math.Sin(90 * Math.PI / 180) is 1.
    ''' </summary>
    Friend WithEvents DegToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DegToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HypToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RadToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HypToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Math.Sqrt of a negative number returns NaN rather than throwing. For example, Math.Sqrt(-4)
    ''' is NaN, not an error.
    ''' </summary>
    Friend WithEvents SqrtToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SqrToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Math.Pow with a negative base and a fractional exponent returns NaN. For example,
    ''' Math.Pow(-8, 1 / 3) is NaN even though the real cube root of -8 is -2.
    ''' </summary>
    Friend WithEvents YxToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RadToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem23 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem28 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem29 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem30 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem33 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem34 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem35 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem36 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem37 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OperationsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem38 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents XToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AtomicMassToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AVogadrosNumberToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BoHrRadiusToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BohrMagnetonToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BoltzmannConstantToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CurieConstantToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ElectronComptonWavelengthToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EleCtronMagneticMomentToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ElementaryChargeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ELectronMassToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ElecTronToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeuteriumAtomMassToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FaradayConstantToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HEliumAtomMassToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HydrogenAtomMassToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GravitationalConstantToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GraVitationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MUronToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MoreToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MolarVolumeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NuclearMagnetonToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NeutronMassToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ProtonMassToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PeRmeabilityConstantToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RydbergConstantToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SpeedOfLightToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PermIttivityConstantToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UNiversalGasConstantToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StefanbotlzmanConstantToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents More1ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ProtonMagneticMomentToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RatiOProtonToElectronMassToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PlancKConstantToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Another Panel. Its child controls move and hide with it, because their Location is relative
    ''' to the panel rather than to the form.
    ''' </summary>
    Friend WithEvents pan_datafiles As System.Windows.Forms.Panel
    Friend WithEvents Lab_equs10 As System.Windows.Forms.Label
    Friend WithEvents Lab_equs9 As System.Windows.Forms.Label
    Friend WithEvents Lab_equs8 As System.Windows.Forms.Label
    Friend WithEvents Lab_equs7 As System.Windows.Forms.Label
    Friend WithEvents Lab_equs6 As System.Windows.Forms.Label
    Friend WithEvents Lab_equs5 As System.Windows.Forms.Label
    Friend WithEvents Lab_equs4 As System.Windows.Forms.Label
    Friend WithEvents Lab_equs3 As System.Windows.Forms.Label
    Friend WithEvents Lab_equs2 As System.Windows.Forms.Label
    Friend WithEvents Lab_equs1 As System.Windows.Forms.Label
    Friend WithEvents _L7_0_ As System.Windows.Forms.Label
    Friend WithEvents _dis_x_2_ As System.Windows.Forms.Label
    Friend WithEvents _dis_x_1_ As System.Windows.Forms.Label
    Friend WithEvents _dis_x_0_ As System.Windows.Forms.Label
    Friend WithEvents _Lab_an_5_ As System.Windows.Forms.Label
    Friend WithEvents _Lab_an_4_ As System.Windows.Forms.Label
    Friend WithEvents _Lab_an_3_ As System.Windows.Forms.Label
    Friend WithEvents _Lab_an_2_ As System.Windows.Forms.Label
    Friend WithEvents _Lab_an_1_ As System.Windows.Forms.Label
    Friend WithEvents _Lab_an_0_ As System.Windows.Forms.Label
    Friend WithEvents _L7_5_ As System.Windows.Forms.Label
    Friend WithEvents _L7_1_ As System.Windows.Forms.Label
    Friend WithEvents _L7_4_ As System.Windows.Forms.Label
    Friend WithEvents _L7_3_ As System.Windows.Forms.Label
    Friend WithEvents _L7_2_ As System.Windows.Forms.Label

    ''' <summary>
    ''' Point is a structure, so assigning this field copies its X and Y values. Until it is set,
    ''' both are 0, the same as a press at the container's top-left corner.
    ''' </summary>
    Private _dragStartLocation As System.Drawing.Point
    ''' <summary>
    ''' Shared, so a single value is seen by every MainForm instance and every thread. Nothing in
    ''' these declarations synchronises access to it.
    ''' </summary>
    Private Shared _activeForm As MainForm
    ''' <summary>
    ''' Also Shared, so it starts False once per application domain, not once per form, and it keeps
    ''' its value across form instances.
    ''' </summary>
    Private Shared _isCreatingDefInstance As Boolean

    ''' <summary>
    ''' With SizeMode Normal, an image larger than the box is cropped at the bottom-right. Zoom
    ''' keeps the aspect ratio, and StretchImage distorts it to fill the box.
    ''' </summary>
    Friend WithEvents picbox_equations As System.Windows.Forms.PictureBox
    Friend WithEvents lab_equname As System.Windows.Forms.Label
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' A second open-file dialog, separate from OpenFileDialog1, so each remembers its own Filter,
    ''' InitialDirectory and last FileName.
    ''' </summary>
    Friend WithEvents dlgfile As System.Windows.Forms.OpenFileDialog
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    ''' <summary>
    ''' Print raises PrintPage once per page. The handler must set e.HasMorePages to True to get
    ''' another page; otherwise printing stops after the current one.
    ''' </summary>
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    ''' <summary>
    ''' FileName holds the chosen path only after OK. With OverwritePrompt True, which is the
    ''' default, the user confirms before an existing file is chosen.
    ''' </summary>
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    ''' <summary>
    ''' LoadFile with RichTextBoxStreamType.RichText expects RTF content and throws
    ''' ArgumentException on a plain text file. Loading plain text needs the PlainText stream type.
    ''' </summary>
    Friend WithEvents rtxt_instr As System.Windows.Forms.RichTextBox
    Friend WithEvents cmbdatalist As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' A Process raises Exited only when EnableRaisingEvents is True before the process ends.
    ''' HasExited, ExitCode and similar members throw if no process has been started through this
    ''' object.
    ''' </summary>
    Friend WithEvents Processapps As System.Diagnostics.Process
    Friend WithEvents Processhelp As System.Diagnostics.Process

    ''' <summary>
    ''' An unsigned 32-bit field, ranging from 0 to 4,294,967,295 and starting at 0. Under checked
    ''' arithmetic, subtracting 1 from 0 throws OverflowException instead of wrapping.
    ''' </summary>
    Private _flagsErf As UInteger

#End Region

#Region "Register Functions"

    ''' <summary>
    ''' Writes keyValue under keyName in section appName of a profile file, and creates the file if
    ''' it does not exist. Passing Nothing as keyValue deletes the key, and Nothing as keyName
    ''' deletes the whole section. It returns False on failure, and because SetLastError is True the
    ''' cause is available from Marshal.GetLastWin32Error. With no CharSet set, strings go through
    ''' the ANSI entry point, and a fileName without a path is placed in the Windows directory.
    ''' </summary>
    <DllImport("kernel32.dll", EntryPoint:="WritePrivateProfileString", SetLastError:=True)> _
    Private Shared Function WritePrivateProfileString(ByVal appName As String, ByVal keyName As String, ByVal keyValue As String, ByVal fileName As String) As Boolean
    End Function

    ''' <summary>
    ''' Copies the value of keyName in section appName into returnedString and returns the number of
    ''' characters copied, not counting the terminating null. When the key is absent, nullString is
    ''' copied instead. The StringBuilder's capacity must be at least nSize. Values too long are
    ''' cut: with nSize 255, a 300-character value returns 254 characters. The text stops at the
    ''' first null, which cuts off any multi-string list returned when a name is Nothing.
    ''' </summary>
    <DllImport("kernel32.dll", EntryPoint:="GetPrivateProfileString", SetLastError:=True)> _
    Private Shared Function GetPrivateProfileString(ByVal appName As String, ByVal keyName As String, ByVal nullString As String, ByVal returnedString As System.Text.StringBuilder, ByVal nSize As Integer, ByVal fileName As String) As Integer
    End Function

#End Region

End Class
