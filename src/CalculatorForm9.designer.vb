<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class CalculatorForm9
	Inherits System.Windows.Forms.Form

	'Form overrides dispose to clean up the component list.
	Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub

	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public HintToolTip As System.Windows.Forms.ToolTip
    Public WithEvents GetCalculateButton As System.Windows.Forms.Button
    Public WithEvents GetNoteInput As System.Windows.Forms.TextBox
    Public WithEvents GetInput25 As System.Windows.Forms.TextBox
    Public WithEvents GetInput24 As System.Windows.Forms.TextBox
    Public WithEvents GetInput23 As System.Windows.Forms.TextBox
    Public WithEvents GetInput22 As System.Windows.Forms.TextBox
    Public WithEvents GetInput21 As System.Windows.Forms.TextBox
    Public WithEvents GetInput20 As System.Windows.Forms.TextBox
    Public WithEvents GetInput19 As System.Windows.Forms.TextBox
    Public WithEvents GetInput18 As System.Windows.Forms.TextBox
    Public WithEvents GetInput17 As System.Windows.Forms.TextBox
    Public WithEvents GetInput16 As System.Windows.Forms.TextBox
    Public WithEvents GetInput15 As System.Windows.Forms.TextBox
    Public WithEvents GetInput14 As System.Windows.Forms.TextBox
    Public WithEvents GetInput13 As System.Windows.Forms.TextBox
    Public WithEvents GetInput12 As System.Windows.Forms.TextBox
    Public WithEvents GetInput11 As System.Windows.Forms.TextBox
    Public WithEvents GetInput10 As System.Windows.Forms.TextBox
    Public WithEvents GetInput9 As System.Windows.Forms.TextBox
    Public WithEvents GetInput8 As System.Windows.Forms.TextBox
    Public WithEvents GetInput7 As System.Windows.Forms.TextBox
    Public WithEvents GetInput6 As System.Windows.Forms.TextBox
    Public WithEvents GetInput5 As System.Windows.Forms.TextBox
    Public WithEvents GetInput4 As System.Windows.Forms.TextBox
    Public WithEvents GetInput3 As System.Windows.Forms.TextBox
    Public WithEvents GetInput2 As System.Windows.Forms.TextBox
    Public WithEvents GetInput1 As System.Windows.Forms.TextBox
    Public WithEvents GetInput0 As System.Windows.Forms.TextBox
    Public WithEvents GetTitleLabel As System.Windows.Forms.Label
    Public WithEvents GetCaption55 As System.Windows.Forms.Label
    Public WithEvents GetCaption54 As System.Windows.Forms.Label
    Public WithEvents GetCaption53 As System.Windows.Forms.Label
    Public WithEvents GetCaption52 As System.Windows.Forms.Label
    Public WithEvents GetCaption51 As System.Windows.Forms.Label
    Public WithEvents GetCaption50 As System.Windows.Forms.Label
    Public WithEvents GetCaption49 As System.Windows.Forms.Label
    Public WithEvents GetCaption48 As System.Windows.Forms.Label
    Public WithEvents GetCaption47 As System.Windows.Forms.Label
    Public WithEvents GetCaption46 As System.Windows.Forms.Label
    Public WithEvents GetCaption45 As System.Windows.Forms.Label
    Public WithEvents GetCaption44 As System.Windows.Forms.Label
    Public WithEvents GetCaption43 As System.Windows.Forms.Label
    Public WithEvents GetCaption42 As System.Windows.Forms.Label
    Public WithEvents GetCaption41 As System.Windows.Forms.Label
    Public WithEvents GetCaption40 As System.Windows.Forms.Label
    Public WithEvents GetCaption39 As System.Windows.Forms.Label
    Public WithEvents GetCaption38 As System.Windows.Forms.Label
    Public WithEvents GetCaption37 As System.Windows.Forms.Label
    Public WithEvents GetCaption36 As System.Windows.Forms.Label
    Public WithEvents GetCaption35 As System.Windows.Forms.Label
    Public WithEvents GetCaption34 As System.Windows.Forms.Label
    Public WithEvents GetCaption33 As System.Windows.Forms.Label
    Public WithEvents GetCaption32 As System.Windows.Forms.Label
    Public WithEvents GetCaption31 As System.Windows.Forms.Label
    Public WithEvents GetCaption30 As System.Windows.Forms.Label
    Public WithEvents GetCaption29 As System.Windows.Forms.Label

	'NOTE: The following procedure is required by the Windows Form Designer
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CalculatorForm9))
		Me.HintToolTip = New System.Windows.Forms.ToolTip(Me.components)
		Me.GetCalculateButton = New System.Windows.Forms.Button()
		Me.GetNoteInput = New System.Windows.Forms.TextBox()
		Me.GetInput25 = New System.Windows.Forms.TextBox()
		Me.GetInput24 = New System.Windows.Forms.TextBox()
		Me.GetInput23 = New System.Windows.Forms.TextBox()
		Me.GetInput22 = New System.Windows.Forms.TextBox()
		Me.GetInput21 = New System.Windows.Forms.TextBox()
		Me.GetInput20 = New System.Windows.Forms.TextBox()
		Me.GetInput19 = New System.Windows.Forms.TextBox()
		Me.GetInput18 = New System.Windows.Forms.TextBox()
		Me.GetInput17 = New System.Windows.Forms.TextBox()
		Me.GetInput16 = New System.Windows.Forms.TextBox()
		Me.GetInput15 = New System.Windows.Forms.TextBox()
		Me.GetInput14 = New System.Windows.Forms.TextBox()
		Me.GetInput13 = New System.Windows.Forms.TextBox()
		Me.GetInput12 = New System.Windows.Forms.TextBox()
		Me.GetInput11 = New System.Windows.Forms.TextBox()
		Me.GetInput10 = New System.Windows.Forms.TextBox()
		Me.GetInput9 = New System.Windows.Forms.TextBox()
		Me.GetInput8 = New System.Windows.Forms.TextBox()
		Me.GetInput7 = New System.Windows.Forms.TextBox()
		Me.GetInput6 = New System.Windows.Forms.TextBox()
		Me.GetInput5 = New System.Windows.Forms.TextBox()
		Me.GetInput4 = New System.Windows.Forms.TextBox()
		Me.GetInput3 = New System.Windows.Forms.TextBox()
		Me.GetInput2 = New System.Windows.Forms.TextBox()
		Me.GetInput1 = New System.Windows.Forms.TextBox()
		Me.GetInput0 = New System.Windows.Forms.TextBox()
		Me.GetTitleLabel = New System.Windows.Forms.Label()
		Me.GetCaption55 = New System.Windows.Forms.Label()
		Me.GetCaption54 = New System.Windows.Forms.Label()
		Me.GetCaption53 = New System.Windows.Forms.Label()
		Me.GetCaption52 = New System.Windows.Forms.Label()
		Me.GetCaption51 = New System.Windows.Forms.Label()
		Me.GetCaption50 = New System.Windows.Forms.Label()
		Me.GetCaption49 = New System.Windows.Forms.Label()
		Me.GetCaption48 = New System.Windows.Forms.Label()
		Me.GetCaption47 = New System.Windows.Forms.Label()
		Me.GetCaption46 = New System.Windows.Forms.Label()
		Me.GetCaption45 = New System.Windows.Forms.Label()
		Me.GetCaption44 = New System.Windows.Forms.Label()
		Me.GetCaption43 = New System.Windows.Forms.Label()
		Me.GetCaption42 = New System.Windows.Forms.Label()
		Me.GetCaption41 = New System.Windows.Forms.Label()
		Me.GetCaption40 = New System.Windows.Forms.Label()
		Me.GetCaption39 = New System.Windows.Forms.Label()
		Me.GetCaption38 = New System.Windows.Forms.Label()
		Me.GetCaption37 = New System.Windows.Forms.Label()
		Me.GetCaption36 = New System.Windows.Forms.Label()
		Me.GetCaption35 = New System.Windows.Forms.Label()
		Me.GetCaption34 = New System.Windows.Forms.Label()
		Me.GetCaption33 = New System.Windows.Forms.Label()
		Me.GetCaption32 = New System.Windows.Forms.Label()
		Me.GetCaption31 = New System.Windows.Forms.Label()
		Me.GetCaption30 = New System.Windows.Forms.Label()
		Me.GetCaption29 = New System.Windows.Forms.Label()
		Me.SuspendLayout()
		'
		'GetCalculateButton
		'
		Me.GetCalculateButton.BackColor = System.Drawing.SystemColors.Control
		Me.GetCalculateButton.Cursor = System.Windows.Forms.Cursors.Default
		Me.GetCalculateButton.Font = New System.Drawing.Font(ResourceStrings.GetString(634684799), 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.GetCalculateButton.ForeColor = System.Drawing.SystemColors.ControlText
		Me.GetCalculateButton.Location = New System.Drawing.Point(403, 519)
		Me.GetCalculateButton.Name = ResourceStrings.GetString(634684779)
		Me.GetCalculateButton.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.GetCalculateButton.Size = New System.Drawing.Size(109, 39)
		Me.GetCalculateButton.TabIndex = 28
		Me.GetCalculateButton.Text = ResourceStrings.GetString(634684772)
		Me.GetCalculateButton.UseVisualStyleBackColor = False
		'
		'GetNoteInput
		'
		Me.GetNoteInput.AcceptsReturn = True
		Me.GetNoteInput.BackColor = System.Drawing.SystemColors.Window
		Me.GetNoteInput.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.GetNoteInput.Font = New System.Drawing.Font(ResourceStrings.GetString(634684799), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.GetNoteInput.ForeColor = System.Drawing.SystemColors.WindowText
		Me.GetNoteInput.Location = New System.Drawing.Point(258, 92)
		Me.GetNoteInput.MaxLength = 0
		Me.GetNoteInput.Name = ResourceStrings.GetString(634704424)
		Me.GetNoteInput.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.GetNoteInput.Size = New System.Drawing.Size(26, 30)
		Me.GetNoteInput.TabIndex = 26
		'
		'GetInput25
		'
		Me.GetInput25.AcceptsReturn = True
		Me.GetInput25.BackColor = System.Drawing.SystemColors.Window
		Me.GetInput25.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.GetInput25.Font = New System.Drawing.Font(ResourceStrings.GetString(634684799), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.GetInput25.ForeColor = System.Drawing.SystemColors.WindowText
		Me.GetInput25.Location = New System.Drawing.Point(334, 498)
		Me.GetInput25.MaxLength = 0
		Me.GetInput25.Name = ResourceStrings.GetString(634704408)
		Me.GetInput25.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.GetInput25.Size = New System.Drawing.Size(27, 29)
		Me.GetInput25.TabIndex = 25
		'
		'GetInput24
		'
		Me.GetInput24.AcceptsReturn = True
		Me.GetInput24.BackColor = System.Drawing.SystemColors.Window
		Me.GetInput24.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.GetInput24.Font = New System.Drawing.Font(ResourceStrings.GetString(634684799), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.GetInput24.ForeColor = System.Drawing.SystemColors.WindowText
		Me.GetInput24.Location = New System.Drawing.Point(176, 398)
		Me.GetInput24.MaxLength = 0
		Me.GetInput24.Name = ResourceStrings.GetString(634704392)
		Me.GetInput24.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.GetInput24.Size = New System.Drawing.Size(28, 29)
		Me.GetInput24.TabIndex = 24
		'
		'GetInput23
		'
		Me.GetInput23.AcceptsReturn = True
		Me.GetInput23.BackColor = System.Drawing.SystemColors.Window
		Me.GetInput23.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.GetInput23.Font = New System.Drawing.Font(ResourceStrings.GetString(634684799), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.GetInput23.ForeColor = System.Drawing.SystemColors.WindowText
		Me.GetInput23.Location = New System.Drawing.Point(176, 366)
		Me.GetInput23.MaxLength = 0
		Me.GetInput23.Name = ResourceStrings.GetString(634704632)
		Me.GetInput23.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.GetInput23.Size = New System.Drawing.Size(28, 29)
		Me.GetInput23.TabIndex = 23
		'
		'GetInput22
		'
		Me.GetInput22.AcceptsReturn = True
		Me.GetInput22.BackColor = System.Drawing.SystemColors.Window
		Me.GetInput22.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.GetInput22.Font = New System.Drawing.Font(ResourceStrings.GetString(634684799), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.GetInput22.ForeColor = System.Drawing.SystemColors.WindowText
		Me.GetInput22.Location = New System.Drawing.Point(176, 334)
		Me.GetInput22.MaxLength = 0
		Me.GetInput22.Name = ResourceStrings.GetString(634704616)
		Me.GetInput22.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.GetInput22.Size = New System.Drawing.Size(28, 29)
		Me.GetInput22.TabIndex = 22
		'
		'GetInput21
		'
		Me.GetInput21.AcceptsReturn = True
		Me.GetInput21.BackColor = System.Drawing.SystemColors.Window
		Me.GetInput21.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.GetInput21.Font = New System.Drawing.Font(ResourceStrings.GetString(634684799), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.GetInput21.ForeColor = System.Drawing.SystemColors.WindowText
		Me.GetInput21.Location = New System.Drawing.Point(176, 299)
		Me.GetInput21.MaxLength = 0
		Me.GetInput21.Name = ResourceStrings.GetString(634704600)
		Me.GetInput21.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.GetInput21.Size = New System.Drawing.Size(28, 28)
		Me.GetInput21.TabIndex = 21
		'
		'GetInput20
		'
		Me.GetInput20.AcceptsReturn = True
		Me.GetInput20.BackColor = System.Drawing.SystemColors.Window
		Me.GetInput20.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.GetInput20.Font = New System.Drawing.Font(ResourceStrings.GetString(634684799), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.GetInput20.ForeColor = System.Drawing.SystemColors.WindowText
		Me.GetInput20.Location = New System.Drawing.Point(212, 452)
		Me.GetInput20.MaxLength = 0
		Me.GetInput20.Name = ResourceStrings.GetString(634704584)
		Me.GetInput20.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.GetInput20.Size = New System.Drawing.Size(27, 28)
		Me.GetInput20.TabIndex = 20
		'
		'GetInput19
		'
		Me.GetInput19.AcceptsReturn = True
		Me.GetInput19.BackColor = System.Drawing.SystemColors.Window
		Me.GetInput19.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.GetInput19.Font = New System.Drawing.Font(ResourceStrings.GetString(634684799), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.GetInput19.ForeColor = System.Drawing.SystemColors.WindowText
		Me.GetInput19.Location = New System.Drawing.Point(176, 261)
		Me.GetInput19.MaxLength = 0
		Me.GetInput19.Name = ResourceStrings.GetString(634704568)
		Me.GetInput19.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.GetInput19.Size = New System.Drawing.Size(28, 29)
		Me.GetInput19.TabIndex = 19
		'
		'GetInput18
		'
		Me.GetInput18.AcceptsReturn = True
		Me.GetInput18.BackColor = System.Drawing.SystemColors.Window
		Me.GetInput18.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.GetInput18.Font = New System.Drawing.Font(ResourceStrings.GetString(634684799), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.GetInput18.ForeColor = System.Drawing.SystemColors.WindowText
		Me.GetInput18.Location = New System.Drawing.Point(176, 228)
		Me.GetInput18.MaxLength = 0
		Me.GetInput18.Name = ResourceStrings.GetString(634704552)
		Me.GetInput18.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.GetInput18.Size = New System.Drawing.Size(28, 29)
		Me.GetInput18.TabIndex = 18
		'
		'GetInput17
		'
		Me.GetInput17.AcceptsReturn = True
		Me.GetInput17.BackColor = System.Drawing.SystemColors.Window
		Me.GetInput17.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.GetInput17.Font = New System.Drawing.Font(ResourceStrings.GetString(634684799), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.GetInput17.ForeColor = System.Drawing.SystemColors.WindowText
		Me.GetInput17.Location = New System.Drawing.Point(176, 196)
		Me.GetInput17.MaxLength = 0
		Me.GetInput17.Name = ResourceStrings.GetString(634704536)
		Me.GetInput17.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.GetInput17.Size = New System.Drawing.Size(28, 29)
		Me.GetInput17.TabIndex = 17
		'
		'GetInput16
		'
		Me.GetInput16.AcceptsReturn = True
		Me.GetInput16.BackColor = System.Drawing.SystemColors.Window
		Me.GetInput16.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.GetInput16.Font = New System.Drawing.Font(ResourceStrings.GetString(634684799), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.GetInput16.ForeColor = System.Drawing.SystemColors.WindowText
		Me.GetInput16.Location = New System.Drawing.Point(176, 162)
		Me.GetInput16.MaxLength = 0
		Me.GetInput16.Name = ResourceStrings.GetString(634704520)
		Me.GetInput16.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.GetInput16.Size = New System.Drawing.Size(28, 29)
		Me.GetInput16.TabIndex = 16
		'
		'GetInput15
		'
		Me.GetInput15.AcceptsReturn = True
		Me.GetInput15.BackColor = System.Drawing.SystemColors.Window
		Me.GetInput15.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.GetInput15.Font = New System.Drawing.Font(ResourceStrings.GetString(634684799), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.GetInput15.ForeColor = System.Drawing.SystemColors.WindowText
		Me.GetInput15.Location = New System.Drawing.Point(176, 126)
		Me.GetInput15.MaxLength = 0
		Me.GetInput15.Name = ResourceStrings.GetString(634707320)
		Me.GetInput15.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.GetInput15.Size = New System.Drawing.Size(28, 29)
		Me.GetInput15.TabIndex = 15
		'
		'GetInput14
		'
		Me.GetInput14.AcceptsReturn = True
		Me.GetInput14.BackColor = System.Drawing.SystemColors.Window
		Me.GetInput14.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.GetInput14.Font = New System.Drawing.Font(ResourceStrings.GetString(634684799), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.GetInput14.ForeColor = System.Drawing.SystemColors.WindowText
		Me.GetInput14.Location = New System.Drawing.Point(176, 92)
		Me.GetInput14.MaxLength = 0
		Me.GetInput14.Name = ResourceStrings.GetString(634707304)
		Me.GetInput14.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.GetInput14.Size = New System.Drawing.Size(28, 30)
		Me.GetInput14.TabIndex = 14
		'
		'GetInput13
		'
		Me.GetInput13.AcceptsReturn = True
		Me.GetInput13.BackColor = System.Drawing.SystemColors.Window
		Me.GetInput13.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.GetInput13.Font = New System.Drawing.Font(ResourceStrings.GetString(634684799), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.GetInput13.ForeColor = System.Drawing.SystemColors.WindowText
		Me.GetInput13.Location = New System.Drawing.Point(78, 527)
		Me.GetInput13.MaxLength = 0
		Me.GetInput13.Name = ResourceStrings.GetString(634707288)
		Me.GetInput13.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.GetInput13.Size = New System.Drawing.Size(26, 29)
		Me.GetInput13.TabIndex = 13
		'
		'GetInput12
		'
		Me.GetInput12.AcceptsReturn = True
		Me.GetInput12.BackColor = System.Drawing.SystemColors.Window
		Me.GetInput12.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.GetInput12.Font = New System.Drawing.Font(ResourceStrings.GetString(634684799), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.GetInput12.ForeColor = System.Drawing.SystemColors.WindowText
		Me.GetInput12.Location = New System.Drawing.Point(78, 494)
		Me.GetInput12.MaxLength = 0
		Me.GetInput12.Name = ResourceStrings.GetString(634707272)
		Me.GetInput12.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.GetInput12.Size = New System.Drawing.Size(26, 29)
		Me.GetInput12.TabIndex = 12
		'
		'GetInput11
		'
		Me.GetInput11.AcceptsReturn = True
		Me.GetInput11.BackColor = System.Drawing.SystemColors.Window
		Me.GetInput11.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.GetInput11.Font = New System.Drawing.Font(ResourceStrings.GetString(634684799), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.GetInput11.ForeColor = System.Drawing.SystemColors.WindowText
		Me.GetInput11.Location = New System.Drawing.Point(78, 462)
		Me.GetInput11.MaxLength = 0
		Me.GetInput11.Name = ResourceStrings.GetString(634707256)
		Me.GetInput11.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.GetInput11.Size = New System.Drawing.Size(26, 29)
		Me.GetInput11.TabIndex = 11
		'
		'GetInput10
		'
		Me.GetInput10.AcceptsReturn = True
		Me.GetInput10.BackColor = System.Drawing.SystemColors.Window
		Me.GetInput10.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.GetInput10.Font = New System.Drawing.Font(ResourceStrings.GetString(634684799), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.GetInput10.ForeColor = System.Drawing.SystemColors.WindowText
		Me.GetInput10.Location = New System.Drawing.Point(78, 425)
		Me.GetInput10.MaxLength = 0
		Me.GetInput10.Name = ResourceStrings.GetString(634707240)
		Me.GetInput10.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.GetInput10.Size = New System.Drawing.Size(26, 28)
		Me.GetInput10.TabIndex = 10
		'
		'GetInput9
		'
		Me.GetInput9.AcceptsReturn = True
		Me.GetInput9.BackColor = System.Drawing.SystemColors.Window
		Me.GetInput9.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.GetInput9.Font = New System.Drawing.Font(ResourceStrings.GetString(634684799), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.GetInput9.ForeColor = System.Drawing.SystemColors.WindowText
		Me.GetInput9.Location = New System.Drawing.Point(78, 391)
		Me.GetInput9.MaxLength = 0
		Me.GetInput9.Name = ResourceStrings.GetString(634707224)
		Me.GetInput9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.GetInput9.Size = New System.Drawing.Size(26, 29)
		Me.GetInput9.TabIndex = 9
		'
		'GetInput8
		'
		Me.GetInput8.AcceptsReturn = True
		Me.GetInput8.BackColor = System.Drawing.SystemColors.Window
		Me.GetInput8.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.GetInput8.Font = New System.Drawing.Font(ResourceStrings.GetString(634684799), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.GetInput8.ForeColor = System.Drawing.SystemColors.WindowText
		Me.GetInput8.Location = New System.Drawing.Point(78, 356)
		Me.GetInput8.MaxLength = 0
		Me.GetInput8.Name = ResourceStrings.GetString(634707209)
		Me.GetInput8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.GetInput8.Size = New System.Drawing.Size(26, 28)
		Me.GetInput8.TabIndex = 8
		'
		'GetInput7
		'
		Me.GetInput7.AcceptsReturn = True
		Me.GetInput7.BackColor = System.Drawing.SystemColors.Window
		Me.GetInput7.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.GetInput7.Font = New System.Drawing.Font(ResourceStrings.GetString(634684799), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.GetInput7.ForeColor = System.Drawing.SystemColors.WindowText
		Me.GetInput7.Location = New System.Drawing.Point(78, 322)
		Me.GetInput7.MaxLength = 0
		Me.GetInput7.Name = ResourceStrings.GetString(634707450)
		Me.GetInput7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.GetInput7.Size = New System.Drawing.Size(26, 29)
		Me.GetInput7.TabIndex = 7
		'
		'GetInput6
		'
		Me.GetInput6.AcceptsReturn = True
		Me.GetInput6.BackColor = System.Drawing.SystemColors.Window
		Me.GetInput6.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.GetInput6.Font = New System.Drawing.Font(ResourceStrings.GetString(634684799), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.GetInput6.ForeColor = System.Drawing.SystemColors.WindowText
		Me.GetInput6.Location = New System.Drawing.Point(78, 292)
		Me.GetInput6.MaxLength = 0
		Me.GetInput6.Name = ResourceStrings.GetString(634707435)
		Me.GetInput6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.GetInput6.Size = New System.Drawing.Size(26, 28)
		Me.GetInput6.TabIndex = 6
		'
		'GetInput5
		'
		Me.GetInput5.AcceptsReturn = True
		Me.GetInput5.BackColor = System.Drawing.SystemColors.Window
		Me.GetInput5.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.GetInput5.Font = New System.Drawing.Font(ResourceStrings.GetString(634684799), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.GetInput5.ForeColor = System.Drawing.SystemColors.WindowText
		Me.GetInput5.Location = New System.Drawing.Point(78, 255)
		Me.GetInput5.MaxLength = 0
		Me.GetInput5.Name = ResourceStrings.GetString(634707428)
		Me.GetInput5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.GetInput5.Size = New System.Drawing.Size(26, 29)
		Me.GetInput5.TabIndex = 5
		'
		'GetInput4
		'
		Me.GetInput4.AcceptsReturn = True
		Me.GetInput4.BackColor = System.Drawing.SystemColors.Window
		Me.GetInput4.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.GetInput4.Font = New System.Drawing.Font(ResourceStrings.GetString(634684799), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.GetInput4.ForeColor = System.Drawing.SystemColors.WindowText
		Me.GetInput4.Location = New System.Drawing.Point(78, 222)
		Me.GetInput4.MaxLength = 0
		Me.GetInput4.Name = ResourceStrings.GetString(634707413)
		Me.GetInput4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.GetInput4.Size = New System.Drawing.Size(26, 29)
		Me.GetInput4.TabIndex = 4
		'
		'GetInput3
		'
		Me.GetInput3.AcceptsReturn = True
		Me.GetInput3.BackColor = System.Drawing.SystemColors.Window
		Me.GetInput3.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.GetInput3.Font = New System.Drawing.Font(ResourceStrings.GetString(634684799), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.GetInput3.ForeColor = System.Drawing.SystemColors.WindowText
		Me.GetInput3.Location = New System.Drawing.Point(78, 187)
		Me.GetInput3.MaxLength = 0
		Me.GetInput3.Name = ResourceStrings.GetString(634707398)
		Me.GetInput3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.GetInput3.Size = New System.Drawing.Size(26, 28)
		Me.GetInput3.TabIndex = 3
		'
		'GetInput2
		'
		Me.GetInput2.AcceptsReturn = True
		Me.GetInput2.BackColor = System.Drawing.SystemColors.Window
		Me.GetInput2.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.GetInput2.Font = New System.Drawing.Font(ResourceStrings.GetString(634684799), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.GetInput2.ForeColor = System.Drawing.SystemColors.WindowText
		Me.GetInput2.Location = New System.Drawing.Point(78, 155)
		Me.GetInput2.MaxLength = 0
		Me.GetInput2.Name = ResourceStrings.GetString(634707383)
		Me.GetInput2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.GetInput2.Size = New System.Drawing.Size(26, 28)
		Me.GetInput2.TabIndex = 2
		'
		'GetInput1
		'
		Me.GetInput1.AcceptsReturn = True
		Me.GetInput1.BackColor = System.Drawing.SystemColors.Window
		Me.GetInput1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.GetInput1.Font = New System.Drawing.Font(ResourceStrings.GetString(634684799), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.GetInput1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.GetInput1.Location = New System.Drawing.Point(78, 123)
		Me.GetInput1.MaxLength = 0
		Me.GetInput1.Name = ResourceStrings.GetString(634707360)
		Me.GetInput1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.GetInput1.Size = New System.Drawing.Size(26, 28)
		Me.GetInput1.TabIndex = 1
		'
		'GetInput0
		'
		Me.GetInput0.AcceptsReturn = True
		Me.GetInput0.BackColor = System.Drawing.SystemColors.Window
		Me.GetInput0.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.GetInput0.Font = New System.Drawing.Font(ResourceStrings.GetString(634684799), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.GetInput0.ForeColor = System.Drawing.SystemColors.WindowText
		Me.GetInput0.Location = New System.Drawing.Point(78, 92)
		Me.GetInput0.MaxLength = 0
		Me.GetInput0.Name = ResourceStrings.GetString(634707345)
		Me.GetInput0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.GetInput0.Size = New System.Drawing.Size(26, 30)
		Me.GetInput0.TabIndex = 0
		'
		'GetTitleLabel
		'
		Me.GetTitleLabel.BackColor = System.Drawing.SystemColors.Window
		Me.GetTitleLabel.Cursor = System.Windows.Forms.Cursors.Default
		Me.GetTitleLabel.Font = New System.Drawing.Font(ResourceStrings.GetString(634684799), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.GetTitleLabel.ForeColor = System.Drawing.Color.Blue
		Me.GetTitleLabel.Location = New System.Drawing.Point(5, 10)
		Me.GetTitleLabel.Name = ResourceStrings.GetString(634707330)
		Me.GetTitleLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.GetTitleLabel.Size = New System.Drawing.Size(477, 64)
		Me.GetTitleLabel.TabIndex = 56
		Me.GetTitleLabel.Text = ResourceStrings.GetString(634707058)
		'
		'GetCaption55
		'
		Me.GetCaption55.AutoSize = True
		Me.GetCaption55.BackColor = System.Drawing.SystemColors.Window
		Me.GetCaption55.Cursor = System.Windows.Forms.Cursors.Default
		Me.GetCaption55.Font = New System.Drawing.Font(ResourceStrings.GetString(634684799), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.GetCaption55.ForeColor = System.Drawing.SystemColors.ControlText
		Me.GetCaption55.Location = New System.Drawing.Point(217, 94)
		Me.GetCaption55.Name = ResourceStrings.GetString(634690616)
		Me.GetCaption55.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.GetCaption55.Size = New System.Drawing.Size(26, 17)
		Me.GetCaption55.TabIndex = 55
		Me.GetCaption55.Text = ResourceStrings.GetString(634707000)
		'
		'GetCaption54
		'
		Me.GetCaption54.AutoSize = True
		Me.GetCaption54.BackColor = System.Drawing.SystemColors.Window
		Me.GetCaption54.Cursor = System.Windows.Forms.Cursors.Default
		Me.GetCaption54.Font = New System.Drawing.Font(ResourceStrings.GetString(634684799), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.GetCaption54.ForeColor = System.Drawing.SystemColors.ControlText
		Me.GetCaption54.Location = New System.Drawing.Point(110, 495)
		Me.GetCaption54.Name = ResourceStrings.GetString(634690641)
		Me.GetCaption54.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.GetCaption54.Size = New System.Drawing.Size(195, 17)
		Me.GetCaption54.TabIndex = 54
		Me.GetCaption54.Text = ResourceStrings.GetString(634706999)
		'
		'GetCaption53
		'
		Me.GetCaption53.AutoSize = True
		Me.GetCaption53.BackColor = System.Drawing.SystemColors.Window
		Me.GetCaption53.Cursor = System.Windows.Forms.Cursors.Default
		Me.GetCaption53.Font = New System.Drawing.Font(ResourceStrings.GetString(634684799), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.GetCaption53.ForeColor = System.Drawing.SystemColors.ControlText
		Me.GetCaption53.Location = New System.Drawing.Point(130, 404)
		Me.GetCaption53.Name = ResourceStrings.GetString(634690667)
		Me.GetCaption53.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.GetCaption53.Size = New System.Drawing.Size(38, 17)
		Me.GetCaption53.TabIndex = 53
		Me.GetCaption53.Text = ResourceStrings.GetString(634690866)
		'
		'GetCaption52
		'
		Me.GetCaption52.AutoSize = True
		Me.GetCaption52.BackColor = System.Drawing.SystemColors.Window
		Me.GetCaption52.Cursor = System.Windows.Forms.Cursors.Default
		Me.GetCaption52.Font = New System.Drawing.Font(ResourceStrings.GetString(634684799), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.GetCaption52.ForeColor = System.Drawing.SystemColors.ControlText
		Me.GetCaption52.Location = New System.Drawing.Point(132, 367)
		Me.GetCaption52.Name = ResourceStrings.GetString(634690948)
		Me.GetCaption52.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.GetCaption52.Size = New System.Drawing.Size(31, 17)
		Me.GetCaption52.TabIndex = 52
		Me.GetCaption52.Text = ResourceStrings.GetString(634688038)
		'
		'GetCaption51
		'
		Me.GetCaption51.AutoSize = True
		Me.GetCaption51.BackColor = System.Drawing.SystemColors.Window
		Me.GetCaption51.Cursor = System.Windows.Forms.Cursors.Default
		Me.GetCaption51.Font = New System.Drawing.Font(ResourceStrings.GetString(634684799), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.GetCaption51.ForeColor = System.Drawing.SystemColors.ControlText
		Me.GetCaption51.Location = New System.Drawing.Point(132, 335)
		Me.GetCaption51.Name = ResourceStrings.GetString(634690974)
		Me.GetCaption51.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.GetCaption51.Size = New System.Drawing.Size(30, 17)
		Me.GetCaption51.TabIndex = 51
		Me.GetCaption51.Text = ResourceStrings.GetString(634688028)
		'
		'GetCaption50
		'
		Me.GetCaption50.AutoSize = True
		Me.GetCaption50.BackColor = System.Drawing.SystemColors.Window
		Me.GetCaption50.Cursor = System.Windows.Forms.Cursors.Default
		Me.GetCaption50.Font = New System.Drawing.Font(ResourceStrings.GetString(634684799), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.GetCaption50.ForeColor = System.Drawing.SystemColors.ControlText
		Me.GetCaption50.Location = New System.Drawing.Point(130, 300)
		Me.GetCaption50.Name = ResourceStrings.GetString(634690999)
		Me.GetCaption50.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.GetCaption50.Size = New System.Drawing.Size(35, 17)
		Me.GetCaption50.TabIndex = 50
		Me.GetCaption50.Text = ResourceStrings.GetString(634706955)
		'
		'GetCaption49
		'
		Me.GetCaption49.AutoSize = True
		Me.GetCaption49.BackColor = System.Drawing.SystemColors.Window
		Me.GetCaption49.Cursor = System.Windows.Forms.Cursors.Default
		Me.GetCaption49.Font = New System.Drawing.Font(ResourceStrings.GetString(634684799), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.GetCaption49.ForeColor = System.Drawing.SystemColors.ControlText
		Me.GetCaption49.Location = New System.Drawing.Point(130, 452)
		Me.GetCaption49.Name = ResourceStrings.GetString(634691017)
		Me.GetCaption49.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.GetCaption49.Size = New System.Drawing.Size(63, 17)
		Me.GetCaption49.TabIndex = 49
		Me.GetCaption49.Text = ResourceStrings.GetString(634706945)
		'
		'GetCaption48
		'
		Me.GetCaption48.AutoSize = True
		Me.GetCaption48.BackColor = System.Drawing.SystemColors.Window
		Me.GetCaption48.Cursor = System.Windows.Forms.Cursors.Default
		Me.GetCaption48.Font = New System.Drawing.Font(ResourceStrings.GetString(634684799), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.GetCaption48.ForeColor = System.Drawing.SystemColors.ControlText
		Me.GetCaption48.Location = New System.Drawing.Point(133, 263)
		Me.GetCaption48.Name = ResourceStrings.GetString(634691034)
		Me.GetCaption48.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.GetCaption48.Size = New System.Drawing.Size(26, 17)
		Me.GetCaption48.TabIndex = 48
		Me.GetCaption48.Text = ResourceStrings.GetString(634688245)
		'
		'GetCaption47
		'
		Me.GetCaption47.AutoSize = True
		Me.GetCaption47.BackColor = System.Drawing.SystemColors.Window
		Me.GetCaption47.Cursor = System.Windows.Forms.Cursors.Default
		Me.GetCaption47.Font = New System.Drawing.Font(ResourceStrings.GetString(634684799), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.GetCaption47.ForeColor = System.Drawing.SystemColors.ControlText
		Me.GetCaption47.Location = New System.Drawing.Point(132, 229)
		Me.GetCaption47.Name = ResourceStrings.GetString(634691068)
		Me.GetCaption47.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.GetCaption47.Size = New System.Drawing.Size(36, 17)
		Me.GetCaption47.TabIndex = 47
		Me.GetCaption47.Text = ResourceStrings.GetString(634688164)
		'
		'GetCaption46
		'
		Me.GetCaption46.AutoSize = True
		Me.GetCaption46.BackColor = System.Drawing.SystemColors.Window
		Me.GetCaption46.Cursor = System.Windows.Forms.Cursors.Default
		Me.GetCaption46.Font = New System.Drawing.Font(ResourceStrings.GetString(634684799), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.GetCaption46.ForeColor = System.Drawing.SystemColors.ControlText
		Me.GetCaption46.Location = New System.Drawing.Point(132, 197)
		Me.GetCaption46.Name = ResourceStrings.GetString(634690838)
		Me.GetCaption46.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.GetCaption46.Size = New System.Drawing.Size(38, 17)
		Me.GetCaption46.TabIndex = 46
		Me.GetCaption46.Text = ResourceStrings.GetString(634690927)
		'
		'GetCaption45
		'
		Me.GetCaption45.AutoSize = True
		Me.GetCaption45.BackColor = System.Drawing.SystemColors.Window
		Me.GetCaption45.Cursor = System.Windows.Forms.Cursors.Default
		Me.GetCaption45.Font = New System.Drawing.Font(ResourceStrings.GetString(634684799), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.GetCaption45.ForeColor = System.Drawing.SystemColors.ControlText
		Me.GetCaption45.Location = New System.Drawing.Point(133, 164)
		Me.GetCaption45.Name = ResourceStrings.GetString(634690856)
		Me.GetCaption45.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.GetCaption45.Size = New System.Drawing.Size(39, 17)
		Me.GetCaption45.TabIndex = 45
		Me.GetCaption45.Text = ResourceStrings.GetString(634688001)
		'
		'GetCaption44
		'
		Me.GetCaption44.AutoSize = True
		Me.GetCaption44.BackColor = System.Drawing.SystemColors.Window
		Me.GetCaption44.Cursor = System.Windows.Forms.Cursors.Default
		Me.GetCaption44.Font = New System.Drawing.Font(ResourceStrings.GetString(634684799), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.GetCaption44.ForeColor = System.Drawing.SystemColors.ControlText
		Me.GetCaption44.Location = New System.Drawing.Point(132, 127)
		Me.GetCaption44.Name = ResourceStrings.GetString(634690883)
		Me.GetCaption44.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.GetCaption44.Size = New System.Drawing.Size(31, 17)
		Me.GetCaption44.TabIndex = 44
		Me.GetCaption44.Text = ResourceStrings.GetString(634688010)
		'
		'GetCaption43
		'
		Me.GetCaption43.AutoSize = True
		Me.GetCaption43.BackColor = System.Drawing.SystemColors.Window
		Me.GetCaption43.Cursor = System.Windows.Forms.Cursors.Default
		Me.GetCaption43.Font = New System.Drawing.Font(ResourceStrings.GetString(634684799), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.GetCaption43.ForeColor = System.Drawing.SystemColors.ControlText
		Me.GetCaption43.Location = New System.Drawing.Point(133, 94)
		Me.GetCaption43.Name = ResourceStrings.GetString(634690917)
		Me.GetCaption43.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.GetCaption43.Size = New System.Drawing.Size(25, 17)
		Me.GetCaption43.TabIndex = 43
		Me.GetCaption43.Text = ResourceStrings.GetString(634707196)
		'
		'GetCaption42
		'
		Me.GetCaption42.AutoSize = True
		Me.GetCaption42.BackColor = System.Drawing.SystemColors.Window
		Me.GetCaption42.Cursor = System.Windows.Forms.Cursors.Default
		Me.GetCaption42.Font = New System.Drawing.Font(ResourceStrings.GetString(634684799), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.GetCaption42.ForeColor = System.Drawing.SystemColors.ControlText
		Me.GetCaption42.Location = New System.Drawing.Point(26, 528)
		Me.GetCaption42.Name = ResourceStrings.GetString(634690936)
		Me.GetCaption42.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.GetCaption42.Size = New System.Drawing.Size(23, 17)
		Me.GetCaption42.TabIndex = 42
		Me.GetCaption42.Text = ResourceStrings.GetString(634707179)
		'
		'GetCaption41
		'
		Me.GetCaption41.AutoSize = True
		Me.GetCaption41.BackColor = System.Drawing.SystemColors.Window
		Me.GetCaption41.Cursor = System.Windows.Forms.Cursors.Default
		Me.GetCaption41.Font = New System.Drawing.Font(ResourceStrings.GetString(634684799), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.GetCaption41.ForeColor = System.Drawing.SystemColors.ControlText
		Me.GetCaption41.Location = New System.Drawing.Point(26, 500)
		Me.GetCaption41.Name = ResourceStrings.GetString(634688146)
		Me.GetCaption41.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.GetCaption41.Size = New System.Drawing.Size(22, 17)
		Me.GetCaption41.TabIndex = 41
		Me.GetCaption41.Text = ResourceStrings.GetString(634707170)
		'
		'GetCaption40
		'
		Me.GetCaption40.AutoSize = True
		Me.GetCaption40.BackColor = System.Drawing.SystemColors.Window
		Me.GetCaption40.Cursor = System.Windows.Forms.Cursors.Default
		Me.GetCaption40.Font = New System.Drawing.Font(ResourceStrings.GetString(634684799), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.GetCaption40.ForeColor = System.Drawing.SystemColors.ControlText
		Me.GetCaption40.Location = New System.Drawing.Point(28, 462)
		Me.GetCaption40.Name = ResourceStrings.GetString(634688181)
		Me.GetCaption40.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.GetCaption40.Size = New System.Drawing.Size(25, 17)
		Me.GetCaption40.TabIndex = 40
		Me.GetCaption40.Text = ResourceStrings.GetString(634688040)
		'
		'GetCaption39
		'
		Me.GetCaption39.AutoSize = True
		Me.GetCaption39.BackColor = System.Drawing.SystemColors.Window
		Me.GetCaption39.Cursor = System.Windows.Forms.Cursors.Default
		Me.GetCaption39.Font = New System.Drawing.Font(ResourceStrings.GetString(634684799), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.GetCaption39.ForeColor = System.Drawing.SystemColors.ControlText
		Me.GetCaption39.Location = New System.Drawing.Point(26, 425)
		Me.GetCaption39.Name = ResourceStrings.GetString(634688207)
		Me.GetCaption39.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.GetCaption39.Size = New System.Drawing.Size(28, 17)
		Me.GetCaption39.TabIndex = 39
		Me.GetCaption39.Text = ResourceStrings.GetString(634690900)
		'
		'GetCaption38
		'
		Me.GetCaption38.AutoSize = True
		Me.GetCaption38.BackColor = System.Drawing.SystemColors.Window
		Me.GetCaption38.Cursor = System.Windows.Forms.Cursors.Default
		Me.GetCaption38.Font = New System.Drawing.Font(ResourceStrings.GetString(634684799), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.GetCaption38.ForeColor = System.Drawing.SystemColors.ControlText
		Me.GetCaption38.Location = New System.Drawing.Point(26, 391)
		Me.GetCaption38.Name = ResourceStrings.GetString(634685097)
		Me.GetCaption38.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.GetCaption38.Size = New System.Drawing.Size(26, 17)
		Me.GetCaption38.TabIndex = 38
		Me.GetCaption38.Text = ResourceStrings.GetString(634688190)
		'
		'GetCaption37
		'
		Me.GetCaption37.AutoSize = True
		Me.GetCaption37.BackColor = System.Drawing.SystemColors.Window
		Me.GetCaption37.Cursor = System.Windows.Forms.Cursors.Default
		Me.GetCaption37.Font = New System.Drawing.Font(ResourceStrings.GetString(634684799), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.GetCaption37.ForeColor = System.Drawing.SystemColors.ControlText
		Me.GetCaption37.Location = New System.Drawing.Point(25, 356)
		Me.GetCaption37.Name = ResourceStrings.GetString(634685137)
		Me.GetCaption37.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.GetCaption37.Size = New System.Drawing.Size(26, 17)
		Me.GetCaption37.TabIndex = 37
		Me.GetCaption37.Text = ResourceStrings.GetString(634707161)
		'
		'GetCaption36
		'
		Me.GetCaption36.AutoSize = True
		Me.GetCaption36.BackColor = System.Drawing.SystemColors.Window
		Me.GetCaption36.Cursor = System.Windows.Forms.Cursors.Default
		Me.GetCaption36.Font = New System.Drawing.Font(ResourceStrings.GetString(634684799), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.GetCaption36.ForeColor = System.Drawing.SystemColors.ControlText
		Me.GetCaption36.Location = New System.Drawing.Point(28, 322)
		Me.GetCaption36.Name = ResourceStrings.GetString(634684953)
		Me.GetCaption36.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.GetCaption36.Size = New System.Drawing.Size(27, 17)
		Me.GetCaption36.TabIndex = 36
		Me.GetCaption36.Text = ResourceStrings.GetString(634707152)
		'
		'GetCaption35
		'
		Me.GetCaption35.AutoSize = True
		Me.GetCaption35.BackColor = System.Drawing.SystemColors.Window
		Me.GetCaption35.Cursor = System.Windows.Forms.Cursors.Default
		Me.GetCaption35.Font = New System.Drawing.Font(ResourceStrings.GetString(634684799), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.GetCaption35.ForeColor = System.Drawing.SystemColors.ControlText
		Me.GetCaption35.Location = New System.Drawing.Point(23, 293)
		Me.GetCaption35.Name = ResourceStrings.GetString(634685029)
		Me.GetCaption35.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.GetCaption35.Size = New System.Drawing.Size(26, 17)
		Me.GetCaption35.TabIndex = 35
		Me.GetCaption35.Text = ResourceStrings.GetString(634688245)
		'
		'GetCaption34
		'
		Me.GetCaption34.AutoSize = True
		Me.GetCaption34.BackColor = System.Drawing.SystemColors.Window
		Me.GetCaption34.Cursor = System.Windows.Forms.Cursors.Default
		Me.GetCaption34.Font = New System.Drawing.Font(ResourceStrings.GetString(634684799), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.GetCaption34.ForeColor = System.Drawing.SystemColors.ControlText
		Me.GetCaption34.Location = New System.Drawing.Point(26, 260)
		Me.GetCaption34.Name = ResourceStrings.GetString(634685351)
		Me.GetCaption34.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.GetCaption34.Size = New System.Drawing.Size(18, 17)
		Me.GetCaption34.TabIndex = 34
		Me.GetCaption34.Text = ResourceStrings.GetString(634690812)
		'
		'GetCaption33
		'
		Me.GetCaption33.AutoSize = True
		Me.GetCaption33.BackColor = System.Drawing.SystemColors.Window
		Me.GetCaption33.Cursor = System.Windows.Forms.Cursors.Default
		Me.GetCaption33.Font = New System.Drawing.Font(ResourceStrings.GetString(634684799), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.GetCaption33.ForeColor = System.Drawing.SystemColors.ControlText
		Me.GetCaption33.Location = New System.Drawing.Point(26, 223)
		Me.GetCaption33.Name = ResourceStrings.GetString(634685395)
		Me.GetCaption33.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.GetCaption33.Size = New System.Drawing.Size(22, 17)
		Me.GetCaption33.TabIndex = 33
		Me.GetCaption33.Text = ResourceStrings.GetString(634707151)
		'
		'GetCaption32
		'
		Me.GetCaption32.AutoSize = True
		Me.GetCaption32.BackColor = System.Drawing.SystemColors.Window
		Me.GetCaption32.Cursor = System.Windows.Forms.Cursors.Default
		Me.GetCaption32.Font = New System.Drawing.Font(ResourceStrings.GetString(634684799), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.GetCaption32.ForeColor = System.Drawing.SystemColors.ControlText
		Me.GetCaption32.Location = New System.Drawing.Point(28, 190)
		Me.GetCaption32.Name = ResourceStrings.GetString(634685224)
		Me.GetCaption32.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.GetCaption32.Size = New System.Drawing.Size(18, 17)
		Me.GetCaption32.TabIndex = 32
		Me.GetCaption32.Text = ResourceStrings.GetString(634707142)
		'
		'GetCaption31
		'
		Me.GetCaption31.AutoSize = True
		Me.GetCaption31.BackColor = System.Drawing.SystemColors.Window
		Me.GetCaption31.Cursor = System.Windows.Forms.Cursors.Default
		Me.GetCaption31.Font = New System.Drawing.Font(ResourceStrings.GetString(634684799), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.GetCaption31.ForeColor = System.Drawing.SystemColors.ControlText
		Me.GetCaption31.Location = New System.Drawing.Point(26, 155)
		Me.GetCaption31.Name = ResourceStrings.GetString(634685287)
		Me.GetCaption31.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.GetCaption31.Size = New System.Drawing.Size(20, 17)
		Me.GetCaption31.TabIndex = 31
		Me.GetCaption31.Text = ResourceStrings.GetString(634707134)
		'
		'GetCaption30
		'
		Me.GetCaption30.AutoSize = True
		Me.GetCaption30.BackColor = System.Drawing.SystemColors.Window
		Me.GetCaption30.Cursor = System.Windows.Forms.Cursors.Default
		Me.GetCaption30.Font = New System.Drawing.Font(ResourceStrings.GetString(634684799), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.GetCaption30.ForeColor = System.Drawing.SystemColors.ControlText
		Me.GetCaption30.Location = New System.Drawing.Point(26, 122)
		Me.GetCaption30.Name = ResourceStrings.GetString(634684555)
		Me.GetCaption30.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.GetCaption30.Size = New System.Drawing.Size(18, 17)
		Me.GetCaption30.TabIndex = 30
		Me.GetCaption30.Text = ResourceStrings.GetString(634685121)
		'
		'GetCaption29
		'
		Me.GetCaption29.AutoSize = True
		Me.GetCaption29.BackColor = System.Drawing.SystemColors.Window
		Me.GetCaption29.Cursor = System.Windows.Forms.Cursors.Default
		Me.GetCaption29.Font = New System.Drawing.Font(ResourceStrings.GetString(634684799), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.GetCaption29.ForeColor = System.Drawing.SystemColors.ControlText
		Me.GetCaption29.Location = New System.Drawing.Point(30, 91)
		Me.GetCaption29.Name = ResourceStrings.GetString(634690599)
		Me.GetCaption29.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.GetCaption29.Size = New System.Drawing.Size(19, 17)
		Me.GetCaption29.TabIndex = 29
		Me.GetCaption29.Text = ResourceStrings.GetString(634684937)
		'
		'CalculatorForm9
		'
		Me.AutoScaleBaseSize = New System.Drawing.Size(6, 16)
		Me.BackColor = System.Drawing.SystemColors.Window
		Me.ClientSize = New System.Drawing.Size(518, 560)
		Me.Controls.Add(Me.GetCalculateButton)
		Me.Controls.Add(Me.GetNoteInput)
		Me.Controls.Add(Me.GetInput25)
		Me.Controls.Add(Me.GetInput24)
		Me.Controls.Add(Me.GetInput23)
		Me.Controls.Add(Me.GetInput22)
		Me.Controls.Add(Me.GetInput21)
		Me.Controls.Add(Me.GetInput20)
		Me.Controls.Add(Me.GetInput19)
		Me.Controls.Add(Me.GetInput18)
		Me.Controls.Add(Me.GetInput17)
		Me.Controls.Add(Me.GetInput16)
		Me.Controls.Add(Me.GetInput15)
		Me.Controls.Add(Me.GetInput14)
		Me.Controls.Add(Me.GetInput13)
		Me.Controls.Add(Me.GetInput12)
		Me.Controls.Add(Me.GetInput11)
		Me.Controls.Add(Me.GetInput10)
		Me.Controls.Add(Me.GetInput9)
		Me.Controls.Add(Me.GetInput8)
		Me.Controls.Add(Me.GetInput7)
		Me.Controls.Add(Me.GetInput6)
		Me.Controls.Add(Me.GetInput5)
		Me.Controls.Add(Me.GetInput4)
		Me.Controls.Add(Me.GetInput3)
		Me.Controls.Add(Me.GetInput2)
		Me.Controls.Add(Me.GetInput1)
		Me.Controls.Add(Me.GetInput0)
		Me.Controls.Add(Me.GetTitleLabel)
		Me.Controls.Add(Me.GetCaption55)
		Me.Controls.Add(Me.GetCaption54)
		Me.Controls.Add(Me.GetCaption53)
		Me.Controls.Add(Me.GetCaption52)
		Me.Controls.Add(Me.GetCaption51)
		Me.Controls.Add(Me.GetCaption50)
		Me.Controls.Add(Me.GetCaption49)
		Me.Controls.Add(Me.GetCaption48)
		Me.Controls.Add(Me.GetCaption47)
		Me.Controls.Add(Me.GetCaption46)
		Me.Controls.Add(Me.GetCaption45)
		Me.Controls.Add(Me.GetCaption44)
		Me.Controls.Add(Me.GetCaption43)
		Me.Controls.Add(Me.GetCaption42)
		Me.Controls.Add(Me.GetCaption41)
		Me.Controls.Add(Me.GetCaption40)
		Me.Controls.Add(Me.GetCaption39)
		Me.Controls.Add(Me.GetCaption38)
		Me.Controls.Add(Me.GetCaption37)
		Me.Controls.Add(Me.GetCaption36)
		Me.Controls.Add(Me.GetCaption35)
		Me.Controls.Add(Me.GetCaption34)
		Me.Controls.Add(Me.GetCaption33)
		Me.Controls.Add(Me.GetCaption32)
		Me.Controls.Add(Me.GetCaption31)
		Me.Controls.Add(Me.GetCaption30)
		Me.Controls.Add(Me.GetCaption29)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Font = New System.Drawing.Font(ResourceStrings.GetString(634684799), 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.Icon = CType(resources.GetObject(ResourceStrings.GetString(634683753)), System.Drawing.Icon)
		Me.Location = New System.Drawing.Point(3, 28)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = ResourceStrings.GetString(634707126)
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = ResourceStrings.GetString(634707104)
		Me.ResumeLayout(False)
		Me.PerformLayout()
	End Sub
End Class
