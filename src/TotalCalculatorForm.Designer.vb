Partial Class TotalCalculatorForm
#Region "Windows Form Designer generated code "
	Public Sub New()
		MyBase.New()
        If m_vb6FormDefInstance Is Nothing Then
            If m_InitializingDefInstance Then
                m_vb6FormDefInstance = Me
            Else
                Try
                    'For the start-up form, the first instance created is the default instance.
                    If System.Reflection.Assembly.GetExecutingAssembly.EntryPoint.DeclaringType Is Me.GetType Then
                        m_vb6FormDefInstance = Me
                    End If
                Catch
                End Try
            End If
        End If
        'This call is required by the Windows Form Designer.
        InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
    Public HelpToolTip As System.Windows.Forms.ToolTip
    Public WithEvents CalculateButton As System.Windows.Forms.Button
    Public WithEvents FactorInput8 As System.Windows.Forms.TextBox
    Public WithEvents FactorInput9 As System.Windows.Forms.TextBox
    Public WithEvents FactorInput10 As System.Windows.Forms.TextBox
    Public WithEvents FactorInput1 As System.Windows.Forms.TextBox
    Public WithEvents FactorInput2 As System.Windows.Forms.TextBox
    Public WithEvents FactorInput3 As System.Windows.Forms.TextBox
    Public WithEvents FactorInput4 As System.Windows.Forms.TextBox
    Public WithEvents FactorInput5 As System.Windows.Forms.TextBox
    Public WithEvents FactorInput6 As System.Windows.Forms.TextBox
    Public WithEvents FactorInput7 As System.Windows.Forms.TextBox
    Public WithEvents TextLabel1 As System.Windows.Forms.Label
    Public WithEvents TextLabel2 As System.Windows.Forms.Label
    Public WithEvents TextLabel3 As System.Windows.Forms.Label
    Public WithEvents TextLabel4 As System.Windows.Forms.Label
    Public WithEvents TextLabel5 As System.Windows.Forms.Label
    Public WithEvents TextLabel6 As System.Windows.Forms.Label
    Public WithEvents TextLabel7 As System.Windows.Forms.Label
    Public WithEvents TextLabel8 As System.Windows.Forms.Label
    Public WithEvents TextLabel9 As System.Windows.Forms.Label
    Public WithEvents TextLabel10 As System.Windows.Forms.Label
    Public WithEvents TextLabel11 As System.Windows.Forms.Label
    Public WithEvents TextLabel12 As System.Windows.Forms.Label
    Public WithEvents TextLabel13 As System.Windows.Forms.Label
    Public WithEvents TextLabel14 As System.Windows.Forms.Label
    Public WithEvents TextLabel15 As System.Windows.Forms.Label
    Public WithEvents TextLabel16 As System.Windows.Forms.Label
    Public WithEvents TextLabel17 As System.Windows.Forms.Label
    Public WithEvents TextLabel18 As System.Windows.Forms.Label
    Public WithEvents TextLabel19 As System.Windows.Forms.Label
    Public WithEvents TextLabel20 As System.Windows.Forms.Label
    Public WithEvents TextLabel21 As System.Windows.Forms.Label
    Public WithEvents TextLabel22 As System.Windows.Forms.Label
    Public WithEvents TextLabel23 As System.Windows.Forms.Label
    Public WithEvents TextLabel24 As System.Windows.Forms.Label
    Public WithEvents TextLabel25 As System.Windows.Forms.Label
    Public WithEvents TextLabel26 As System.Windows.Forms.Label
    Public WithEvents TextLabel27 As System.Windows.Forms.Label
    Public WithEvents TextLabel28 As System.Windows.Forms.Label
    Public WithEvents TextLabel29 As System.Windows.Forms.Label
    Public WithEvents TextLabel30 As System.Windows.Forms.Label
    Public WithEvents TextLabel31 As System.Windows.Forms.Label
    Public WithEvents TextLabel32 As System.Windows.Forms.Label
    Public WithEvents TextLabel33 As System.Windows.Forms.Label
    Public WithEvents TextLabel34 As System.Windows.Forms.Label
    Public WithEvents TextLabel35 As System.Windows.Forms.Label
    Public WithEvents TextLabel36 As System.Windows.Forms.Label
    Public WithEvents TextLabel37 As System.Windows.Forms.Label
    Public WithEvents TextLabel38 As System.Windows.Forms.Label
    Public WithEvents TextLabel39 As System.Windows.Forms.Label
    Public WithEvents TextLabel40 As System.Windows.Forms.Label
    Public WithEvents TextLabel41 As System.Windows.Forms.Label
    Public WithEvents TextLabel42 As System.Windows.Forms.Label
    Public WithEvents TextLabel43 As System.Windows.Forms.Label
    Public WithEvents TextLabel44 As System.Windows.Forms.Label
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TotalCalculatorForm))
        Me.HelpToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.CalculateButton = New System.Windows.Forms.Button()
        Me.FactorInput8 = New System.Windows.Forms.TextBox()
        Me.FactorInput9 = New System.Windows.Forms.TextBox()
        Me.FactorInput10 = New System.Windows.Forms.TextBox()
        Me.FactorInput1 = New System.Windows.Forms.TextBox()
        Me.FactorInput2 = New System.Windows.Forms.TextBox()
        Me.FactorInput3 = New System.Windows.Forms.TextBox()
        Me.FactorInput4 = New System.Windows.Forms.TextBox()
        Me.FactorInput5 = New System.Windows.Forms.TextBox()
        Me.FactorInput6 = New System.Windows.Forms.TextBox()
        Me.FactorInput7 = New System.Windows.Forms.TextBox()
        Me.TextLabel1 = New System.Windows.Forms.Label()
        Me.TextLabel2 = New System.Windows.Forms.Label()
        Me.TextLabel3 = New System.Windows.Forms.Label()
        Me.TextLabel4 = New System.Windows.Forms.Label()
        Me.TextLabel5 = New System.Windows.Forms.Label()
        Me.TextLabel6 = New System.Windows.Forms.Label()
        Me.TextLabel7 = New System.Windows.Forms.Label()
        Me.TextLabel8 = New System.Windows.Forms.Label()
        Me.TextLabel9 = New System.Windows.Forms.Label()
        Me.TextLabel10 = New System.Windows.Forms.Label()
        Me.TextLabel11 = New System.Windows.Forms.Label()
        Me.TextLabel12 = New System.Windows.Forms.Label()
        Me.TextLabel13 = New System.Windows.Forms.Label()
        Me.TextLabel14 = New System.Windows.Forms.Label()
        Me.TextLabel15 = New System.Windows.Forms.Label()
        Me.TextLabel16 = New System.Windows.Forms.Label()
        Me.TextLabel17 = New System.Windows.Forms.Label()
        Me.TextLabel18 = New System.Windows.Forms.Label()
        Me.TextLabel19 = New System.Windows.Forms.Label()
        Me.TextLabel20 = New System.Windows.Forms.Label()
        Me.TextLabel21 = New System.Windows.Forms.Label()
        Me.TextLabel22 = New System.Windows.Forms.Label()
        Me.TextLabel23 = New System.Windows.Forms.Label()
        Me.TextLabel24 = New System.Windows.Forms.Label()
        Me.TextLabel25 = New System.Windows.Forms.Label()
        Me.TextLabel26 = New System.Windows.Forms.Label()
        Me.TextLabel27 = New System.Windows.Forms.Label()
        Me.TextLabel28 = New System.Windows.Forms.Label()
        Me.TextLabel29 = New System.Windows.Forms.Label()
        Me.TextLabel30 = New System.Windows.Forms.Label()
        Me.TextLabel31 = New System.Windows.Forms.Label()
        Me.TextLabel32 = New System.Windows.Forms.Label()
        Me.TextLabel33 = New System.Windows.Forms.Label()
        Me.TextLabel34 = New System.Windows.Forms.Label()
        Me.TextLabel35 = New System.Windows.Forms.Label()
        Me.TextLabel36 = New System.Windows.Forms.Label()
        Me.TextLabel37 = New System.Windows.Forms.Label()
        Me.TextLabel38 = New System.Windows.Forms.Label()
        Me.TextLabel39 = New System.Windows.Forms.Label()
        Me.TextLabel40 = New System.Windows.Forms.Label()
        Me.TextLabel41 = New System.Windows.Forms.Label()
        Me.TextLabel42 = New System.Windows.Forms.Label()
        Me.TextLabel43 = New System.Windows.Forms.Label()
        Me.TextLabel44 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'CalculateButton
        '
        Me.CalculateButton.BackColor = System.Drawing.SystemColors.Control
        Me.CalculateButton.Cursor = System.Windows.Forms.Cursors.Default
        Me.CalculateButton.Font = New System.Drawing.Font(ResourceStrings.caq(634684799), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CalculateButton.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CalculateButton.Location = New System.Drawing.Point(401, 384)
        Me.CalculateButton.Name = ResourceStrings.caq(634684779)
        Me.CalculateButton.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CalculateButton.Size = New System.Drawing.Size(98, 42)
        Me.CalculateButton.TabIndex = 10
        Me.CalculateButton.Text = ResourceStrings.caq(634684772)
        Me.CalculateButton.UseVisualStyleBackColor = False
        '
        'FactorInput8
        '
        Me.FactorInput8.AcceptsReturn = True
        Me.FactorInput8.BackColor = System.Drawing.SystemColors.Window
        Me.FactorInput8.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.FactorInput8.Font = New System.Drawing.Font(ResourceStrings.caq(634684799), 6.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FactorInput8.ForeColor = System.Drawing.SystemColors.WindowText
        Me.FactorInput8.Location = New System.Drawing.Point(343, 85)
        Me.FactorInput8.MaxLength = 0
        Me.FactorInput8.Name = ResourceStrings.caq(634912226)
        Me.FactorInput8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FactorInput8.Size = New System.Drawing.Size(31, 26)
        Me.FactorInput8.TabIndex = 7
        '
        'FactorInput9
        '
        Me.FactorInput9.AcceptsReturn = True
        Me.FactorInput9.BackColor = System.Drawing.SystemColors.Window
        Me.FactorInput9.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.FactorInput9.Font = New System.Drawing.Font(ResourceStrings.caq(634684799), 6.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FactorInput9.ForeColor = System.Drawing.SystemColors.WindowText
        Me.FactorInput9.Location = New System.Drawing.Point(343, 134)
        Me.FactorInput9.MaxLength = 0
        Me.FactorInput9.Name = ResourceStrings.caq(634912215)
        Me.FactorInput9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FactorInput9.Size = New System.Drawing.Size(31, 26)
        Me.FactorInput9.TabIndex = 8
        '
        'FactorInput10
        '
        Me.FactorInput10.AcceptsReturn = True
        Me.FactorInput10.BackColor = System.Drawing.SystemColors.Window
        Me.FactorInput10.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.FactorInput10.Font = New System.Drawing.Font(ResourceStrings.caq(634684799), 6.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FactorInput10.ForeColor = System.Drawing.SystemColors.WindowText
        Me.FactorInput10.Location = New System.Drawing.Point(343, 177)
        Me.FactorInput10.MaxLength = 0
        Me.FactorInput10.Name = ResourceStrings.caq(634912196)
        Me.FactorInput10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FactorInput10.Size = New System.Drawing.Size(31, 26)
        Me.FactorInput10.TabIndex = 9
        '
        'FactorInput1
        '
        Me.FactorInput1.AcceptsReturn = True
        Me.FactorInput1.BackColor = System.Drawing.SystemColors.Window
        Me.FactorInput1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.FactorInput1.Font = New System.Drawing.Font(ResourceStrings.caq(634684799), 6.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FactorInput1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.FactorInput1.Location = New System.Drawing.Point(124, 80)
        Me.FactorInput1.MaxLength = 0
        Me.FactorInput1.Name = ResourceStrings.caq(634912169)
        Me.FactorInput1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FactorInput1.Size = New System.Drawing.Size(32, 26)
        Me.FactorInput1.TabIndex = 0
        '
        'FactorInput2
        '
        Me.FactorInput2.AcceptsReturn = True
        Me.FactorInput2.BackColor = System.Drawing.SystemColors.Window
        Me.FactorInput2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.FactorInput2.Font = New System.Drawing.Font(ResourceStrings.caq(634684799), 6.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FactorInput2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.FactorInput2.Location = New System.Drawing.Point(124, 117)
        Me.FactorInput2.MaxLength = 0
        Me.FactorInput2.Name = ResourceStrings.caq(634912158)
        Me.FactorInput2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FactorInput2.Size = New System.Drawing.Size(32, 26)
        Me.FactorInput2.TabIndex = 1
        '
        'FactorInput3
        '
        Me.FactorInput3.AcceptsReturn = True
        Me.FactorInput3.BackColor = System.Drawing.SystemColors.Window
        Me.FactorInput3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.FactorInput3.Font = New System.Drawing.Font(ResourceStrings.caq(634684799), 6.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FactorInput3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.FactorInput3.Location = New System.Drawing.Point(124, 153)
        Me.FactorInput3.MaxLength = 0
        Me.FactorInput3.Name = ResourceStrings.caq(634912131)
        Me.FactorInput3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FactorInput3.Size = New System.Drawing.Size(32, 25)
        Me.FactorInput3.TabIndex = 2
        '
        'FactorInput4
        '
        Me.FactorInput4.AcceptsReturn = True
        Me.FactorInput4.BackColor = System.Drawing.SystemColors.Window
        Me.FactorInput4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.FactorInput4.Font = New System.Drawing.Font(ResourceStrings.caq(634684799), 6.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FactorInput4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.FactorInput4.Location = New System.Drawing.Point(127, 252)
        Me.FactorInput4.MaxLength = 0
        Me.FactorInput4.Name = ResourceStrings.caq(634911856)
        Me.FactorInput4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FactorInput4.Size = New System.Drawing.Size(31, 26)
        Me.FactorInput4.TabIndex = 3
        '
        'FactorInput5
        '
        Me.FactorInput5.AcceptsReturn = True
        Me.FactorInput5.BackColor = System.Drawing.SystemColors.Window
        Me.FactorInput5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.FactorInput5.Font = New System.Drawing.Font(ResourceStrings.caq(634684799), 6.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FactorInput5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.FactorInput5.Location = New System.Drawing.Point(128, 313)
        Me.FactorInput5.MaxLength = 0
        Me.FactorInput5.Name = ResourceStrings.caq(634911845)
        Me.FactorInput5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FactorInput5.Size = New System.Drawing.Size(32, 25)
        Me.FactorInput5.TabIndex = 4
        '
        'FactorInput6
        '
        Me.FactorInput6.AcceptsReturn = True
        Me.FactorInput6.BackColor = System.Drawing.SystemColors.Window
        Me.FactorInput6.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.FactorInput6.Font = New System.Drawing.Font(ResourceStrings.caq(634684799), 6.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FactorInput6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.FactorInput6.Location = New System.Drawing.Point(128, 354)
        Me.FactorInput6.MaxLength = 0
        Me.FactorInput6.Name = ResourceStrings.caq(634911818)
        Me.FactorInput6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FactorInput6.Size = New System.Drawing.Size(33, 26)
        Me.FactorInput6.TabIndex = 5
        '
        'FactorInput7
        '
        Me.FactorInput7.AcceptsReturn = True
        Me.FactorInput7.BackColor = System.Drawing.SystemColors.Window
        Me.FactorInput7.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.FactorInput7.Font = New System.Drawing.Font(ResourceStrings.caq(634684799), 6.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FactorInput7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.FactorInput7.Location = New System.Drawing.Point(128, 401)
        Me.FactorInput7.MaxLength = 0
        Me.FactorInput7.Name = ResourceStrings.caq(634911807)
        Me.FactorInput7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FactorInput7.Size = New System.Drawing.Size(33, 26)
        Me.FactorInput7.TabIndex = 6
        '
        'TextLabel1
        '
        Me.TextLabel1.BackColor = System.Drawing.SystemColors.Window
        Me.TextLabel1.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextLabel1.Font = New System.Drawing.Font(ResourceStrings.caq(634684799), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextLabel1.ForeColor = System.Drawing.Color.Blue
        Me.TextLabel1.Location = New System.Drawing.Point(6, 4)
        Me.TextLabel1.Name = ResourceStrings.caq(634684854)
        Me.TextLabel1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextLabel1.Size = New System.Drawing.Size(494, 55)
        Me.TextLabel1.TabIndex = 29
        Me.TextLabel1.Text = ResourceStrings.caq(634684833)
        '
        'TextLabel2
        '
        Me.TextLabel2.AutoSize = True
        Me.TextLabel2.BackColor = System.Drawing.SystemColors.Window
        Me.TextLabel2.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextLabel2.Font = New System.Drawing.Font(ResourceStrings.caq(634684799), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextLabel2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TextLabel2.Location = New System.Drawing.Point(278, 87)
        Me.TextLabel2.Name = ResourceStrings.caq(634690804)
        Me.TextLabel2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextLabel2.Size = New System.Drawing.Size(41, 17)
        Me.TextLabel2.TabIndex = 28
        Me.TextLabel2.Text = ResourceStrings.caq(634911788)
        '
        'TextLabel3
        '
        Me.TextLabel3.BackColor = System.Drawing.SystemColors.Window
        Me.TextLabel3.Location = New System.Drawing.Point(284, 71)
        Me.TextLabel3.Name = ResourceStrings.caq(634911770)
        Me.TextLabel3.Size = New System.Drawing.Size(0, 14)
        Me.TextLabel3.TabIndex = 30
        '
        'TextLabel4
        '
        Me.TextLabel4.BackColor = System.Drawing.SystemColors.Window
        Me.TextLabel4.Location = New System.Drawing.Point(259, 92)
        Me.TextLabel4.Name = ResourceStrings.caq(634911765)
        Me.TextLabel4.Size = New System.Drawing.Size(15, 2)
        Me.TextLabel4.TabIndex = 31
        '
        'TextLabel5
        '
        Me.TextLabel5.BackColor = System.Drawing.SystemColors.Window
        Me.TextLabel5.Location = New System.Drawing.Point(284, 110)
        Me.TextLabel5.Name = ResourceStrings.caq(634911744)
        Me.TextLabel5.Size = New System.Drawing.Size(0, 14)
        Me.TextLabel5.TabIndex = 32
        '
        'TextLabel6
        '
        Me.TextLabel6.AutoSize = True
        Me.TextLabel6.BackColor = System.Drawing.SystemColors.Window
        Me.TextLabel6.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextLabel6.Font = New System.Drawing.Font(ResourceStrings.caq(634684799), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextLabel6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TextLabel6.Location = New System.Drawing.Point(277, 140)
        Me.TextLabel6.Name = ResourceStrings.caq(634690770)
        Me.TextLabel6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextLabel6.Size = New System.Drawing.Size(30, 17)
        Me.TextLabel6.TabIndex = 27
        Me.TextLabel6.Text = ResourceStrings.caq(634911987)
        '
        'TextLabel7
        '
        Me.TextLabel7.BackColor = System.Drawing.SystemColors.Window
        Me.TextLabel7.Location = New System.Drawing.Point(260, 148)
        Me.TextLabel7.Name = ResourceStrings.caq(634911978)
        Me.TextLabel7.Size = New System.Drawing.Size(14, 0)
        Me.TextLabel7.TabIndex = 33
        '
        'TextLabel8
        '
        Me.TextLabel8.AutoSize = True
        Me.TextLabel8.BackColor = System.Drawing.SystemColors.Window
        Me.TextLabel8.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextLabel8.Font = New System.Drawing.Font(ResourceStrings.caq(634684799), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextLabel8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TextLabel8.Location = New System.Drawing.Point(275, 180)
        Me.TextLabel8.Name = ResourceStrings.caq(634690744)
        Me.TextLabel8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextLabel8.Size = New System.Drawing.Size(50, 17)
        Me.TextLabel8.TabIndex = 26
        Me.TextLabel8.Text = ResourceStrings.caq(634911973)
        '
        'TextLabel9
        '
        Me.TextLabel9.BackColor = System.Drawing.SystemColors.Window
        Me.TextLabel9.Location = New System.Drawing.Point(260, 188)
        Me.TextLabel9.Name = ResourceStrings.caq(634911954)
        Me.TextLabel9.Size = New System.Drawing.Size(14, 0)
        Me.TextLabel9.TabIndex = 34
        '
        'TextLabel10
        '
        Me.TextLabel10.AutoSize = True
        Me.TextLabel10.BackColor = System.Drawing.SystemColors.Window
        Me.TextLabel10.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextLabel10.Font = New System.Drawing.Font(ResourceStrings.caq(634684799), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextLabel10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TextLabel10.Location = New System.Drawing.Point(56, 80)
        Me.TextLabel10.Name = ResourceStrings.caq(634690883)
        Me.TextLabel10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextLabel10.Size = New System.Drawing.Size(20, 17)
        Me.TextLabel10.TabIndex = 25
        Me.TextLabel10.Text = ResourceStrings.caq(634707134)
        '
        'TextLabel11
        '
        Me.TextLabel11.BackColor = System.Drawing.SystemColors.Window
        Me.TextLabel11.Location = New System.Drawing.Point(85, 85)
        Me.TextLabel11.Name = ResourceStrings.caq(634659551)
        Me.TextLabel11.Size = New System.Drawing.Size(10, 1)
        Me.TextLabel11.TabIndex = 35
        '
        'TextLabel12
        '
        Me.TextLabel12.BackColor = System.Drawing.SystemColors.Window
        Me.TextLabel12.Location = New System.Drawing.Point(37, 86)
        Me.TextLabel12.Name = ResourceStrings.caq(634659564)
        Me.TextLabel12.Size = New System.Drawing.Size(10, 1)
        Me.TextLabel12.TabIndex = 36
        '
        'TextLabel13
        '
        Me.TextLabel13.BackColor = System.Drawing.SystemColors.Window
        Me.TextLabel13.Location = New System.Drawing.Point(67, 129)
        Me.TextLabel13.Name = ResourceStrings.caq(634911938)
        Me.TextLabel13.Size = New System.Drawing.Size(10, 1)
        Me.TextLabel13.TabIndex = 37
        '
        'TextLabel14
        '
        Me.TextLabel14.BackColor = System.Drawing.SystemColors.Window
        Me.TextLabel14.Location = New System.Drawing.Point(67, 123)
        Me.TextLabel14.Name = ResourceStrings.caq(634911922)
        Me.TextLabel14.Size = New System.Drawing.Size(10, 1)
        Me.TextLabel14.TabIndex = 38
        '
        'TextLabel15
        '
        Me.TextLabel15.AutoSize = True
        Me.TextLabel15.BackColor = System.Drawing.SystemColors.Window
        Me.TextLabel15.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextLabel15.Font = New System.Drawing.Font(ResourceStrings.caq(634684799), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextLabel15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TextLabel15.Location = New System.Drawing.Point(47, 118)
        Me.TextLabel15.Name = ResourceStrings.caq(634690856)
        Me.TextLabel15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextLabel15.Size = New System.Drawing.Size(19, 17)
        Me.TextLabel15.TabIndex = 24
        Me.TextLabel15.Text = ResourceStrings.caq(634684937)
        '
        'TextLabel16
        '
        Me.TextLabel16.BackColor = System.Drawing.SystemColors.Window
        Me.TextLabel16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextLabel16.ForeColor = System.Drawing.Color.Black
        Me.TextLabel16.Location = New System.Drawing.Point(34, 128)
        Me.TextLabel16.Name = ResourceStrings.caq(634911906)
        Me.TextLabel16.Size = New System.Drawing.Size(10, 11)
        Me.TextLabel16.TabIndex = 39
        Me.TextLabel16.Text = ResourceStrings.caq(634911906)
        '
        'TextLabel17
        '
        Me.TextLabel17.AutoSize = True
        Me.TextLabel17.BackColor = System.Drawing.SystemColors.Window
        Me.TextLabel17.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextLabel17.Font = New System.Drawing.Font(ResourceStrings.caq(634684799), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextLabel17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TextLabel17.Location = New System.Drawing.Point(86, 117)
        Me.TextLabel17.Name = ResourceStrings.caq(634690838)
        Me.TextLabel17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextLabel17.Size = New System.Drawing.Size(19, 17)
        Me.TextLabel17.TabIndex = 23
        Me.TextLabel17.Text = ResourceStrings.caq(634684937)
        '
        'TextLabel18
        '
        Me.TextLabel18.BackColor = System.Drawing.SystemColors.Window
        Me.TextLabel18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextLabel18.ForeColor = System.Drawing.Color.Black
        Me.TextLabel18.Location = New System.Drawing.Point(32, 113)
        Me.TextLabel18.Name = ResourceStrings.caq(634659569)
        Me.TextLabel18.Size = New System.Drawing.Size(11, 11)
        Me.TextLabel18.TabIndex = 40
        Me.TextLabel18.Text = ResourceStrings.caq(634659569)
        '
        'TextLabel19
        '
        Me.TextLabel19.AutoSize = True
        Me.TextLabel19.BackColor = System.Drawing.SystemColors.Window
        Me.TextLabel19.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextLabel19.Font = New System.Drawing.Font(ResourceStrings.caq(634684799), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextLabel19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TextLabel19.Location = New System.Drawing.Point(53, 153)
        Me.TextLabel19.Name = ResourceStrings.caq(634691068)
        Me.TextLabel19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextLabel19.Size = New System.Drawing.Size(19, 17)
        Me.TextLabel19.TabIndex = 22
        Me.TextLabel19.Text = ResourceStrings.caq(634684937)
        '
        'TextLabel20
        '
        Me.TextLabel20.BackColor = System.Drawing.SystemColors.Window
        Me.TextLabel20.Location = New System.Drawing.Point(32, 162)
        Me.TextLabel20.Name = ResourceStrings.caq(634659334)
        Me.TextLabel20.Size = New System.Drawing.Size(10, 2)
        Me.TextLabel20.TabIndex = 41
        '
        'TextLabel21
        '
        Me.TextLabel21.BackColor = System.Drawing.SystemColors.Window
        Me.TextLabel21.Location = New System.Drawing.Point(74, 162)
        Me.TextLabel21.Name = ResourceStrings.caq(634659339)
        Me.TextLabel21.Size = New System.Drawing.Size(11, 2)
        Me.TextLabel21.TabIndex = 42
        '
        'TextLabel22
        '
        Me.TextLabel22.BackColor = System.Drawing.SystemColors.Window
        Me.TextLabel22.Location = New System.Drawing.Point(60, 176)
        Me.TextLabel22.Name = ResourceStrings.caq(634659352)
        Me.TextLabel22.Size = New System.Drawing.Size(1, 16)
        Me.TextLabel22.TabIndex = 43
        '
        'TextLabel23
        '
        Me.TextLabel23.AutoSize = True
        Me.TextLabel23.BackColor = System.Drawing.SystemColors.Window
        Me.TextLabel23.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextLabel23.Font = New System.Drawing.Font(ResourceStrings.caq(634684799), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextLabel23.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TextLabel23.Location = New System.Drawing.Point(92, 153)
        Me.TextLabel23.Name = ResourceStrings.caq(634691034)
        Me.TextLabel23.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextLabel23.Size = New System.Drawing.Size(20, 17)
        Me.TextLabel23.TabIndex = 21
        Me.TextLabel23.Text = ResourceStrings.caq(634707134)
        '
        'TextLabel24
        '
        Me.TextLabel24.AutoSize = True
        Me.TextLabel24.BackColor = System.Drawing.SystemColors.Window
        Me.TextLabel24.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextLabel24.Font = New System.Drawing.Font(ResourceStrings.caq(634684799), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextLabel24.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TextLabel24.Location = New System.Drawing.Point(54, 190)
        Me.TextLabel24.Name = ResourceStrings.caq(634691017)
        Me.TextLabel24.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextLabel24.Size = New System.Drawing.Size(18, 17)
        Me.TextLabel24.TabIndex = 20
        Me.TextLabel24.Text = ResourceStrings.caq(634685121)
        '
        'TextLabel25
        '
        Me.TextLabel25.AutoSize = True
        Me.TextLabel25.BackColor = System.Drawing.SystemColors.Window
        Me.TextLabel25.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextLabel25.Font = New System.Drawing.Font(ResourceStrings.caq(634684799), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextLabel25.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TextLabel25.Location = New System.Drawing.Point(54, 230)
        Me.TextLabel25.Name = ResourceStrings.caq(634690999)
        Me.TextLabel25.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextLabel25.Size = New System.Drawing.Size(20, 17)
        Me.TextLabel25.TabIndex = 19
        Me.TextLabel25.Text = ResourceStrings.caq(634707134)
        '
        'TextLabel26
        '
        Me.TextLabel26.AutoSize = True
        Me.TextLabel26.BackColor = System.Drawing.SystemColors.Window
        Me.TextLabel26.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextLabel26.Font = New System.Drawing.Font(ResourceStrings.caq(634684799), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextLabel26.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TextLabel26.Location = New System.Drawing.Point(54, 262)
        Me.TextLabel26.Name = ResourceStrings.caq(634690974)
        Me.TextLabel26.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextLabel26.Size = New System.Drawing.Size(19, 17)
        Me.TextLabel26.TabIndex = 18
        Me.TextLabel26.Text = ResourceStrings.caq(634684937)
        '
        'TextLabel27
        '
        Me.TextLabel27.AutoSize = True
        Me.TextLabel27.BackColor = System.Drawing.SystemColors.Window
        Me.TextLabel27.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextLabel27.Font = New System.Drawing.Font(ResourceStrings.caq(634684799), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextLabel27.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TextLabel27.Location = New System.Drawing.Point(86, 261)
        Me.TextLabel27.Name = ResourceStrings.caq(634690948)
        Me.TextLabel27.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextLabel27.Size = New System.Drawing.Size(30, 17)
        Me.TextLabel27.TabIndex = 17
        Me.TextLabel27.Text = ResourceStrings.caq(634911987)
        '
        'TextLabel28
        '
        Me.TextLabel28.BackColor = System.Drawing.SystemColors.Window
        Me.TextLabel28.Location = New System.Drawing.Point(59, 247)
        Me.TextLabel28.Name = ResourceStrings.caq(634911890)
        Me.TextLabel28.Size = New System.Drawing.Size(1, 14)
        Me.TextLabel28.TabIndex = 44
        '
        'TextLabel29
        '
        Me.TextLabel29.BackColor = System.Drawing.SystemColors.Window
        Me.TextLabel29.Location = New System.Drawing.Point(55, 247)
        Me.TextLabel29.Name = ResourceStrings.caq(634911874)
        Me.TextLabel29.Size = New System.Drawing.Size(1, 14)
        Me.TextLabel29.TabIndex = 45
        '
        'TextLabel30
        '
        Me.TextLabel30.BackColor = System.Drawing.SystemColors.Window
        Me.TextLabel30.Location = New System.Drawing.Point(72, 268)
        Me.TextLabel30.Name = ResourceStrings.caq(634912626)
        Me.TextLabel30.Size = New System.Drawing.Size(13, 2)
        Me.TextLabel30.TabIndex = 46
        '
        'TextLabel31
        '
        Me.TextLabel31.BackColor = System.Drawing.SystemColors.Window
        Me.TextLabel31.Location = New System.Drawing.Point(42, 268)
        Me.TextLabel31.Name = ResourceStrings.caq(634912610)
        Me.TextLabel31.Size = New System.Drawing.Size(8, 2)
        Me.TextLabel31.TabIndex = 47
        '
        'TextLabel32
        '
        Me.TextLabel32.AutoSize = True
        Me.TextLabel32.BackColor = System.Drawing.SystemColors.Window
        Me.TextLabel32.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextLabel32.Font = New System.Drawing.Font(ResourceStrings.caq(634684799), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextLabel32.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TextLabel32.Location = New System.Drawing.Point(55, 292)
        Me.TextLabel32.Name = ResourceStrings.caq(634690667)
        Me.TextLabel32.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextLabel32.Size = New System.Drawing.Size(20, 17)
        Me.TextLabel32.TabIndex = 16
        Me.TextLabel32.Text = ResourceStrings.caq(634707134)
        '
        'TextLabel33
        '
        Me.TextLabel33.AutoSize = True
        Me.TextLabel33.BackColor = System.Drawing.SystemColors.Window
        Me.TextLabel33.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextLabel33.Font = New System.Drawing.Font(ResourceStrings.caq(634684799), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextLabel33.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TextLabel33.Location = New System.Drawing.Point(55, 324)
        Me.TextLabel33.Name = ResourceStrings.caq(634690641)
        Me.TextLabel33.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextLabel33.Size = New System.Drawing.Size(19, 17)
        Me.TextLabel33.TabIndex = 15
        Me.TextLabel33.Text = ResourceStrings.caq(634684937)
        '
        'TextLabel34
        '
        Me.TextLabel34.AutoSize = True
        Me.TextLabel34.BackColor = System.Drawing.SystemColors.Window
        Me.TextLabel34.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextLabel34.Font = New System.Drawing.Font(ResourceStrings.caq(634684799), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextLabel34.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TextLabel34.Location = New System.Drawing.Point(88, 322)
        Me.TextLabel34.Name = ResourceStrings.caq(634690616)
        Me.TextLabel34.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextLabel34.Size = New System.Drawing.Size(20, 17)
        Me.TextLabel34.TabIndex = 14
        Me.TextLabel34.Text = ResourceStrings.caq(634707134)
        '
        'TextLabel35
        '
        Me.TextLabel35.BackColor = System.Drawing.SystemColors.Window
        Me.TextLabel35.Location = New System.Drawing.Point(60, 309)
        Me.TextLabel35.Name = ResourceStrings.caq(634912594)
        Me.TextLabel35.Size = New System.Drawing.Size(1, 15)
        Me.TextLabel35.TabIndex = 48
        '
        'TextLabel36
        '
        Me.TextLabel36.BackColor = System.Drawing.SystemColors.Window
        Me.TextLabel36.Location = New System.Drawing.Point(56, 309)
        Me.TextLabel36.Name = ResourceStrings.caq(634912578)
        Me.TextLabel36.Size = New System.Drawing.Size(2, 15)
        Me.TextLabel36.TabIndex = 49
        '
        'TextLabel37
        '
        Me.TextLabel37.BackColor = System.Drawing.SystemColors.Window
        Me.TextLabel37.Location = New System.Drawing.Point(73, 331)
        Me.TextLabel37.Name = ResourceStrings.caq(634912562)
        Me.TextLabel37.Size = New System.Drawing.Size(13, 1)
        Me.TextLabel37.TabIndex = 50
        '
        'TextLabel38
        '
        Me.TextLabel38.BackColor = System.Drawing.SystemColors.Window
        Me.TextLabel38.Location = New System.Drawing.Point(43, 331)
        Me.TextLabel38.Name = ResourceStrings.caq(634912546)
        Me.TextLabel38.Size = New System.Drawing.Size(9, 1)
        Me.TextLabel38.TabIndex = 51
        '
        'TextLabel39
        '
        Me.TextLabel39.BackColor = System.Drawing.SystemColors.Window
        Me.TextLabel39.Location = New System.Drawing.Point(103, 329)
        Me.TextLabel39.Name = ResourceStrings.caq(634661856)
        Me.TextLabel39.Size = New System.Drawing.Size(15, 1)
        Me.TextLabel39.TabIndex = 52
        '
        'TextLabel40
        '
        Me.TextLabel40.AutoSize = True
        Me.TextLabel40.BackColor = System.Drawing.SystemColors.Window
        Me.TextLabel40.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextLabel40.Font = New System.Drawing.Font(ResourceStrings.caq(634684799), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextLabel40.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TextLabel40.Location = New System.Drawing.Point(54, 358)
        Me.TextLabel40.Name = ResourceStrings.caq(634690599)
        Me.TextLabel40.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextLabel40.Size = New System.Drawing.Size(59, 17)
        Me.TextLabel40.TabIndex = 13
        Me.TextLabel40.Text = ResourceStrings.caq(634912530)
        '
        'TextLabel41
        '
        Me.TextLabel41.BackColor = System.Drawing.SystemColors.Window
        Me.TextLabel41.Location = New System.Drawing.Point(34, 364)
        Me.TextLabel41.Name = ResourceStrings.caq(634660972)
        Me.TextLabel41.Size = New System.Drawing.Size(16, 2)
        Me.TextLabel41.TabIndex = 53
        '
        'TextLabel42
        '
        Me.TextLabel42.AutoSize = True
        Me.TextLabel42.BackColor = System.Drawing.SystemColors.Window
        Me.TextLabel42.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextLabel42.Font = New System.Drawing.Font(ResourceStrings.caq(634684799), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextLabel42.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TextLabel42.Location = New System.Drawing.Point(55, 405)
        Me.TextLabel42.Name = ResourceStrings.caq(634690573)
        Me.TextLabel42.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextLabel42.Size = New System.Drawing.Size(51, 17)
        Me.TextLabel42.TabIndex = 12
        Me.TextLabel42.Text = ResourceStrings.caq(634912526)
        '
        'TextLabel43
        '
        Me.TextLabel43.BackColor = System.Drawing.SystemColors.WindowText
        Me.TextLabel43.Location = New System.Drawing.Point(35, 412)
        Me.TextLabel43.Name = ResourceStrings.caq(634660977)
        Me.TextLabel43.Size = New System.Drawing.Size(15, 0)
        Me.TextLabel43.TabIndex = 54
        '
        'TextLabel44
        '
        Me.TextLabel44.BackColor = System.Drawing.SystemColors.Window
        Me.TextLabel44.Location = New System.Drawing.Point(60, 391)
        Me.TextLabel44.Name = ResourceStrings.caq(634912763)
        Me.TextLabel44.Size = New System.Drawing.Size(1, 14)
        Me.TextLabel44.TabIndex = 55
        '
        'TotalCalculatorForm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 16)
        Me.BackColor = System.Drawing.SystemColors.Window
        Me.ClientSize = New System.Drawing.Size(502, 433)
        Me.Controls.Add(Me.CalculateButton)
        Me.Controls.Add(Me.FactorInput8)
        Me.Controls.Add(Me.FactorInput9)
        Me.Controls.Add(Me.FactorInput10)
        Me.Controls.Add(Me.FactorInput1)
        Me.Controls.Add(Me.FactorInput2)
        Me.Controls.Add(Me.FactorInput3)
        Me.Controls.Add(Me.FactorInput4)
        Me.Controls.Add(Me.FactorInput5)
        Me.Controls.Add(Me.FactorInput6)
        Me.Controls.Add(Me.FactorInput7)
        Me.Controls.Add(Me.TextLabel2)
        Me.Controls.Add(Me.TextLabel6)
        Me.Controls.Add(Me.TextLabel8)
        Me.Controls.Add(Me.TextLabel10)
        Me.Controls.Add(Me.TextLabel15)
        Me.Controls.Add(Me.TextLabel17)
        Me.Controls.Add(Me.TextLabel19)
        Me.Controls.Add(Me.TextLabel23)
        Me.Controls.Add(Me.TextLabel24)
        Me.Controls.Add(Me.TextLabel25)
        Me.Controls.Add(Me.TextLabel26)
        Me.Controls.Add(Me.TextLabel27)
        Me.Controls.Add(Me.TextLabel32)
        Me.Controls.Add(Me.TextLabel33)
        Me.Controls.Add(Me.TextLabel34)
        Me.Controls.Add(Me.TextLabel40)
        Me.Controls.Add(Me.TextLabel42)
        Me.Controls.Add(Me.TextLabel1)
        Me.Controls.Add(Me.TextLabel3)
        Me.Controls.Add(Me.TextLabel4)
        Me.Controls.Add(Me.TextLabel5)
        Me.Controls.Add(Me.TextLabel7)
        Me.Controls.Add(Me.TextLabel9)
        Me.Controls.Add(Me.TextLabel11)
        Me.Controls.Add(Me.TextLabel12)
        Me.Controls.Add(Me.TextLabel13)
        Me.Controls.Add(Me.TextLabel14)
        Me.Controls.Add(Me.TextLabel16)
        Me.Controls.Add(Me.TextLabel18)
        Me.Controls.Add(Me.TextLabel20)
        Me.Controls.Add(Me.TextLabel21)
        Me.Controls.Add(Me.TextLabel22)
        Me.Controls.Add(Me.TextLabel28)
        Me.Controls.Add(Me.TextLabel29)
        Me.Controls.Add(Me.TextLabel30)
        Me.Controls.Add(Me.TextLabel31)
        Me.Controls.Add(Me.TextLabel35)
        Me.Controls.Add(Me.TextLabel36)
        Me.Controls.Add(Me.TextLabel37)
        Me.Controls.Add(Me.TextLabel38)
        Me.Controls.Add(Me.TextLabel39)
        Me.Controls.Add(Me.TextLabel41)
        Me.Controls.Add(Me.TextLabel43)
        Me.Controls.Add(Me.TextLabel44)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font(ResourceStrings.caq(634684799), 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject(ResourceStrings.caq(634683753)), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(4, 28)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = ResourceStrings.caq(634912758)
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = ResourceStrings.caq(634760596)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region 
End Class
