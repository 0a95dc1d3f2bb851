<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CalculatorForm3
#Region "Windows Form Designer generated code "
    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Public Hints As System.Windows.Forms.ToolTip
    Public WithEvents _n_r_10 As System.Windows.Forms.TextBox
    Public WithEvents _n_r_9 As System.Windows.Forms.TextBox
    Public WithEvents _n_r_8 As System.Windows.Forms.TextBox
    Public WithEvents _n_r_7 As System.Windows.Forms.TextBox
    Public WithEvents _n_r_6 As System.Windows.Forms.TextBox
    Public WithEvents _n_r_5 As System.Windows.Forms.TextBox
    Public WithEvents _n_r_4 As System.Windows.Forms.TextBox
    Public WithEvents _n_r_3 As System.Windows.Forms.TextBox
    Public WithEvents _n_r_2 As System.Windows.Forms.TextBox
    Public WithEvents _n_r_1 As System.Windows.Forms.TextBox
    Public WithEvents _n_r_0 As System.Windows.Forms.TextBox
    Public WithEvents Command1 As System.Windows.Forms.Button
    Public WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents Line11 As System.Windows.Forms.Label
    Public WithEvents _Line5_5 As System.Windows.Forms.Label
    Public WithEvents _Label1_10 As System.Windows.Forms.Label
    Public WithEvents _Line1_9 As System.Windows.Forms.Label
    Public WithEvents _Label1_9 As System.Windows.Forms.Label
    Public WithEvents Line10 As System.Windows.Forms.Label
    Public WithEvents Line9 As System.Windows.Forms.Label
    Public WithEvents _Line5_4 As System.Windows.Forms.Label
    Public WithEvents _Label1_8 As System.Windows.Forms.Label
    Public WithEvents _Line1_8 As System.Windows.Forms.Label
    Public WithEvents Line8 As System.Windows.Forms.Label
    Public WithEvents _Line7_1 As System.Windows.Forms.Label
    Public WithEvents _Line5_3 As System.Windows.Forms.Label
    Public WithEvents _Label1_7 As System.Windows.Forms.Label
    Public WithEvents _Line1_7 As System.Windows.Forms.Label
    Public WithEvents _Line7_0 As System.Windows.Forms.Label
    Public WithEvents _Line6_1 As System.Windows.Forms.Label
    Public WithEvents _Line5_2 As System.Windows.Forms.Label
    Public WithEvents _Label1_6 As System.Windows.Forms.Label
    Public WithEvents _Line1_6 As System.Windows.Forms.Label
    Public WithEvents _Line6_0 As System.Windows.Forms.Label
    Public WithEvents _Line5_1 As System.Windows.Forms.Label
    Public WithEvents _Label1_5 As System.Windows.Forms.Label
    Public WithEvents _Line1_5 As System.Windows.Forms.Label
    Public WithEvents _Line5_0 As System.Windows.Forms.Label
    Public WithEvents _Label1_4 As System.Windows.Forms.Label
    Public WithEvents _Line1_4 As System.Windows.Forms.Label
    Public WithEvents Line4 As System.Windows.Forms.Label
    Public WithEvents _Line3_1 As System.Windows.Forms.Label
    Public WithEvents _Line2_2 As System.Windows.Forms.Label
    Public WithEvents _Label1_3 As System.Windows.Forms.Label
    Public WithEvents _Line1_3 As System.Windows.Forms.Label
    Public WithEvents _Line3_0 As System.Windows.Forms.Label
    Public WithEvents _Line2_1 As System.Windows.Forms.Label
    Public WithEvents _Label1_2 As System.Windows.Forms.Label
    Public WithEvents _Line1_2 As System.Windows.Forms.Label
    Public WithEvents _Line2_0 As System.Windows.Forms.Label
    Public WithEvents _Label1_1 As System.Windows.Forms.Label
    Public WithEvents _Line1_1 As System.Windows.Forms.Label
    Public WithEvents _Label1_0 As System.Windows.Forms.Label
    Public WithEvents _Line1_0 As System.Windows.Forms.Label
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CalculatorForm3))
        Me.Hints = New System.Windows.Forms.ToolTip(Me.components)
        Me._n_r_10 = New System.Windows.Forms.TextBox()
        Me._n_r_9 = New System.Windows.Forms.TextBox()
        Me._n_r_8 = New System.Windows.Forms.TextBox()
        Me._n_r_7 = New System.Windows.Forms.TextBox()
        Me._n_r_6 = New System.Windows.Forms.TextBox()
        Me._n_r_5 = New System.Windows.Forms.TextBox()
        Me._n_r_4 = New System.Windows.Forms.TextBox()
        Me._n_r_3 = New System.Windows.Forms.TextBox()
        Me._n_r_2 = New System.Windows.Forms.TextBox()
        Me._n_r_1 = New System.Windows.Forms.TextBox()
        Me._n_r_0 = New System.Windows.Forms.TextBox()
        Me.Command1 = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Line11 = New System.Windows.Forms.Label()
        Me._Line5_5 = New System.Windows.Forms.Label()
        Me._Label1_10 = New System.Windows.Forms.Label()
        Me._Line1_9 = New System.Windows.Forms.Label()
        Me._Label1_9 = New System.Windows.Forms.Label()
        Me.Line10 = New System.Windows.Forms.Label()
        Me.Line9 = New System.Windows.Forms.Label()
        Me._Line5_4 = New System.Windows.Forms.Label()
        Me._Label1_8 = New System.Windows.Forms.Label()
        Me._Line1_8 = New System.Windows.Forms.Label()
        Me.Line8 = New System.Windows.Forms.Label()
        Me._Line7_1 = New System.Windows.Forms.Label()
        Me._Line5_3 = New System.Windows.Forms.Label()
        Me._Label1_7 = New System.Windows.Forms.Label()
        Me._Line1_7 = New System.Windows.Forms.Label()
        Me._Line7_0 = New System.Windows.Forms.Label()
        Me._Line6_1 = New System.Windows.Forms.Label()
        Me._Line5_2 = New System.Windows.Forms.Label()
        Me._Label1_6 = New System.Windows.Forms.Label()
        Me._Line1_6 = New System.Windows.Forms.Label()
        Me._Line6_0 = New System.Windows.Forms.Label()
        Me._Line5_1 = New System.Windows.Forms.Label()
        Me._Label1_5 = New System.Windows.Forms.Label()
        Me._Line1_5 = New System.Windows.Forms.Label()
        Me._Line5_0 = New System.Windows.Forms.Label()
        Me._Label1_4 = New System.Windows.Forms.Label()
        Me._Line1_4 = New System.Windows.Forms.Label()
        Me.Line4 = New System.Windows.Forms.Label()
        Me._Line3_1 = New System.Windows.Forms.Label()
        Me._Line2_2 = New System.Windows.Forms.Label()
        Me._Label1_3 = New System.Windows.Forms.Label()
        Me._Line1_3 = New System.Windows.Forms.Label()
        Me._Line3_0 = New System.Windows.Forms.Label()
        Me._Line2_1 = New System.Windows.Forms.Label()
        Me._Label1_2 = New System.Windows.Forms.Label()
        Me._Line1_2 = New System.Windows.Forms.Label()
        Me._Line2_0 = New System.Windows.Forms.Label()
        Me._Label1_1 = New System.Windows.Forms.Label()
        Me._Line1_1 = New System.Windows.Forms.Label()
        Me._Label1_0 = New System.Windows.Forms.Label()
        Me._Line1_0 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        '_n_r_10
        '
        Me._n_r_10.AcceptsReturn = True
        Me._n_r_10.BackColor = System.Drawing.SystemColors.Window
        Me._n_r_10.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._n_r_10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._n_r_10.ForeColor = System.Drawing.SystemColors.WindowText
        Me._n_r_10.Location = New System.Drawing.Point(245, 209)
        Me._n_r_10.MaxLength = 0
        Me._n_r_10.Name = "_n_r_10"
        Me._n_r_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._n_r_10.Size = New System.Drawing.Size(27, 29)
        Me._n_r_10.TabIndex = 9
        '
        '_n_r_9
        '
        Me._n_r_9.AcceptsReturn = True
        Me._n_r_9.BackColor = System.Drawing.SystemColors.Window
        Me._n_r_9.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._n_r_9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._n_r_9.ForeColor = System.Drawing.SystemColors.WindowText
        Me._n_r_9.Location = New System.Drawing.Point(245, 249)
        Me._n_r_9.MaxLength = 0
        Me._n_r_9.Name = "_n_r_9"
        Me._n_r_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._n_r_9.Size = New System.Drawing.Size(27, 28)
        Me._n_r_9.TabIndex = 10
        '
        '_n_r_8
        '
        Me._n_r_8.AcceptsReturn = True
        Me._n_r_8.BackColor = System.Drawing.SystemColors.Window
        Me._n_r_8.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._n_r_8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._n_r_8.ForeColor = System.Drawing.SystemColors.WindowText
        Me._n_r_8.Location = New System.Drawing.Point(245, 169)
        Me._n_r_8.MaxLength = 0
        Me._n_r_8.Name = "_n_r_8"
        Me._n_r_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._n_r_8.Size = New System.Drawing.Size(27, 28)
        Me._n_r_8.TabIndex = 8
        '
        '_n_r_7
        '
        Me._n_r_7.AcceptsReturn = True
        Me._n_r_7.BackColor = System.Drawing.SystemColors.Window
        Me._n_r_7.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._n_r_7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._n_r_7.ForeColor = System.Drawing.SystemColors.WindowText
        Me._n_r_7.Location = New System.Drawing.Point(245, 126)
        Me._n_r_7.MaxLength = 0
        Me._n_r_7.Name = "_n_r_7"
        Me._n_r_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._n_r_7.Size = New System.Drawing.Size(27, 29)
        Me._n_r_7.TabIndex = 7
        '
        '_n_r_6
        '
        Me._n_r_6.AcceptsReturn = True
        Me._n_r_6.BackColor = System.Drawing.SystemColors.Window
        Me._n_r_6.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._n_r_6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._n_r_6.ForeColor = System.Drawing.SystemColors.WindowText
        Me._n_r_6.Location = New System.Drawing.Point(245, 68)
        Me._n_r_6.MaxLength = 0
        Me._n_r_6.Name = "_n_r_6"
        Me._n_r_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._n_r_6.Size = New System.Drawing.Size(27, 29)
        Me._n_r_6.TabIndex = 6
        '
        '_n_r_5
        '
        Me._n_r_5.AcceptsReturn = True
        Me._n_r_5.BackColor = System.Drawing.SystemColors.Window
        Me._n_r_5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._n_r_5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._n_r_5.ForeColor = System.Drawing.SystemColors.WindowText
        Me._n_r_5.Location = New System.Drawing.Point(84, 308)
        Me._n_r_5.MaxLength = 0
        Me._n_r_5.Name = "_n_r_5"
        Me._n_r_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._n_r_5.Size = New System.Drawing.Size(26, 29)
        Me._n_r_5.TabIndex = 5
        '
        '_n_r_4
        '
        Me._n_r_4.AcceptsReturn = True
        Me._n_r_4.BackColor = System.Drawing.SystemColors.Window
        Me._n_r_4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._n_r_4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._n_r_4.ForeColor = System.Drawing.SystemColors.WindowText
        Me._n_r_4.Location = New System.Drawing.Point(84, 266)
        Me._n_r_4.MaxLength = 0
        Me._n_r_4.Name = "_n_r_4"
        Me._n_r_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._n_r_4.Size = New System.Drawing.Size(26, 28)
        Me._n_r_4.TabIndex = 4
        '
        '_n_r_3
        '
        Me._n_r_3.AcceptsReturn = True
        Me._n_r_3.BackColor = System.Drawing.SystemColors.Window
        Me._n_r_3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._n_r_3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._n_r_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me._n_r_3.Location = New System.Drawing.Point(84, 220)
        Me._n_r_3.MaxLength = 0
        Me._n_r_3.Name = "_n_r_3"
        Me._n_r_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._n_r_3.Size = New System.Drawing.Size(26, 29)
        Me._n_r_3.TabIndex = 3
        '
        '_n_r_2
        '
        Me._n_r_2.AcceptsReturn = True
        Me._n_r_2.BackColor = System.Drawing.SystemColors.Window
        Me._n_r_2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._n_r_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._n_r_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me._n_r_2.Location = New System.Drawing.Point(84, 164)
        Me._n_r_2.MaxLength = 0
        Me._n_r_2.Name = "_n_r_2"
        Me._n_r_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._n_r_2.Size = New System.Drawing.Size(26, 29)
        Me._n_r_2.TabIndex = 2
        '
        '_n_r_1
        '
        Me._n_r_1.AcceptsReturn = True
        Me._n_r_1.BackColor = System.Drawing.SystemColors.Window
        Me._n_r_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._n_r_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._n_r_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me._n_r_1.Location = New System.Drawing.Point(85, 124)
        Me._n_r_1.MaxLength = 0
        Me._n_r_1.Name = "_n_r_1"
        Me._n_r_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._n_r_1.Size = New System.Drawing.Size(27, 30)
        Me._n_r_1.TabIndex = 1
        '
        '_n_r_0
        '
        Me._n_r_0.AcceptsReturn = True
        Me._n_r_0.BackColor = System.Drawing.SystemColors.Window
        Me._n_r_0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._n_r_0.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._n_r_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me._n_r_0.Location = New System.Drawing.Point(84, 74)
        Me._n_r_0.MaxLength = 0
        Me._n_r_0.Name = "_n_r_0"
        Me._n_r_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._n_r_0.Size = New System.Drawing.Size(26, 28)
        Me._n_r_0.TabIndex = 0
        '
        'Command1
        '
        Me.Command1.BackColor = System.Drawing.SystemColors.Control
        Me.Command1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Command1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command1.Location = New System.Drawing.Point(463, 303)
        Me.Command1.Name = "Command1"
        Me.Command1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command1.Size = New System.Drawing.Size(88, 40)
        Me.Command1.TabIndex = 21
        Me.Command1.Text = "ÞÀÉÑ"
        Me.Command1.UseVisualStyleBackColor = False
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.SystemColors.Window
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Blue
        Me.Label5.Location = New System.Drawing.Point(5, 9)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(543, 55)
        Me.Label5.TabIndex = 24
        Me.Label5.Text = "ÏÅÐÅÊËÞ×ÈÒ Ñ×¨Ò çíà÷åíèå â âûáðàííîé âàìè åäèíèöå èçìåðåíèÿ»"
        '
        'Line11
        '
        Me.Line11.BackColor = System.Drawing.SystemColors.Window
        Me.Line11.Location = New System.Drawing.Point(152, 217)
        Me.Line11.Name = "Line11"
        Me.Line11.Size = New System.Drawing.Size(12, 1)
        Me.Line11.TabIndex = 25
        '
        '_Line5_5
        '
        Me._Line5_5.BackColor = System.Drawing.SystemColors.Window
        Me._Line5_5.Location = New System.Drawing.Point(152, 225)
        Me._Line5_5.Name = "_Line5_5"
        Me._Line5_5.Size = New System.Drawing.Size(12, 1)
        Me._Line5_5.TabIndex = 26
        '
        '_Label1_10
        '
        Me._Label1_10.BackColor = System.Drawing.SystemColors.Window
        Me._Label1_10.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label1_10.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_10.Location = New System.Drawing.Point(170, 212)
        Me._Label1_10.Name = "_Label1_10"
        Me._Label1_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_10.Size = New System.Drawing.Size(40, 26)
        Me._Label1_10.TabIndex = 22
        Me._Label1_10.Text = "= ÔÅÐÐÎÌÀÃÍÈÒ"
        '
        '_Line1_9
        '
        Me._Line1_9.BackColor = System.Drawing.SystemColors.Window
        Me._Line1_9.Location = New System.Drawing.Point(154, 220)
        Me._Line1_9.Name = "_Line1_9"
        Me._Line1_9.Size = New System.Drawing.Size(13, 2)
        Me._Line1_9.TabIndex = 27
        '
        '_Label1_9
        '
        Me._Label1_9.BackColor = System.Drawing.SystemColors.Window
        Me._Label1_9.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label1_9.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_9.Location = New System.Drawing.Point(167, 252)
        Me._Label1_9.Name = "_Label1_9"
        Me._Label1_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_9.Size = New System.Drawing.Size(38, 26)
        Me._Label1_9.TabIndex = 20
        Me._Label1_9.Text = "= ³ÍÂÎÄ"
        '
        'Line10
        '
        Me.Line10.BackColor = System.Drawing.SystemColors.Window
        Me.Line10.Location = New System.Drawing.Point(200, 178)
        Me.Line10.Name = "Line10"
        Me.Line10.Size = New System.Drawing.Size(23, 2)
        Me.Line10.TabIndex = 28
        '
        'Line9
        '
        Me.Line9.BackColor = System.Drawing.SystemColors.Window
        Me.Line9.Location = New System.Drawing.Point(151, 185)
        Me.Line9.Name = "Line9"
        Me.Line9.Size = New System.Drawing.Size(13, 1)
        Me.Line9.TabIndex = 29
        '
        '_Line5_4
        '
        Me._Line5_4.BackColor = System.Drawing.SystemColors.Window
        Me._Line5_4.Location = New System.Drawing.Point(151, 175)
        Me._Line5_4.Name = "_Line5_4"
        Me._Line5_4.Size = New System.Drawing.Size(13, 1)
        Me._Line5_4.TabIndex = 30
        '
        '_Label1_8
        '
        Me._Label1_8.BackColor = System.Drawing.SystemColors.Window
        Me._Label1_8.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label1_8.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_8.Location = New System.Drawing.Point(170, 172)
        Me._Label1_8.Name = "_Label1_8"
        Me._Label1_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_8.Size = New System.Drawing.Size(30, 25)
        Me._Label1_8.TabIndex = 19
        Me._Label1_8.Text = "= Í×"
        '
        '_Line1_8
        '
        Me._Line1_8.BackColor = System.Drawing.SystemColors.Window
        Me._Line1_8.Location = New System.Drawing.Point(152, 180)
        Me._Line1_8.Name = "_Line1_8"
        Me._Line1_8.Size = New System.Drawing.Size(12, 0)
        Me._Line1_8.TabIndex = 31
        '
        'Line8
        '
        Me.Line8.BackColor = System.Drawing.SystemColors.Window
        Me.Line8.Location = New System.Drawing.Point(202, 140)
        Me.Line8.Name = "Line8"
        Me.Line8.Size = New System.Drawing.Size(22, 0)
        Me.Line8.TabIndex = 32
        '
        '_Line7_1
        '
        Me._Line7_1.BackColor = System.Drawing.SystemColors.Window
        Me._Line7_1.Location = New System.Drawing.Point(200, 135)
        Me._Line7_1.Name = "_Line7_1"
        Me._Line7_1.Size = New System.Drawing.Size(24, 2)
        Me._Line7_1.TabIndex = 33
        '
        '_Line5_3
        '
        Me._Line5_3.BackColor = System.Drawing.SystemColors.Window
        Me._Line5_3.Location = New System.Drawing.Point(151, 134)
        Me._Line5_3.Name = "_Line5_3"
        Me._Line5_3.Size = New System.Drawing.Size(17, 1)
        Me._Line5_3.TabIndex = 34
        '
        '_Label1_7
        '
        Me._Label1_7.BackColor = System.Drawing.SystemColors.Window
        Me._Label1_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label1_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_7.Location = New System.Drawing.Point(174, 130)
        Me._Label1_7.Name = "_Label1_7"
        Me._Label1_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_7.Size = New System.Drawing.Size(30, 26)
        Me._Label1_7.TabIndex = 18
        Me._Label1_7.Text = "= Í×"
        '
        '_Line1_7
        '
        Me._Line1_7.BackColor = System.Drawing.SystemColors.Window
        Me._Line1_7.Location = New System.Drawing.Point(152, 138)
        Me._Line1_7.Name = "_Line1_7"
        Me._Line1_7.Size = New System.Drawing.Size(17, 1)
        Me._Line1_7.TabIndex = 35
        '
        '_Line7_0
        '
        Me._Line7_0.BackColor = System.Drawing.SystemColors.Window
        Me._Line7_0.Location = New System.Drawing.Point(205, 81)
        Me._Line7_0.Name = "_Line7_0"
        Me._Line7_0.Size = New System.Drawing.Size(24, 1)
        Me._Line7_0.TabIndex = 36
        '
        '_Line6_1
        '
        Me._Line6_1.BackColor = System.Drawing.SystemColors.Window
        Me._Line6_1.Location = New System.Drawing.Point(179, 63)
        Me._Line6_1.Name = "_Line6_1"
        Me._Line6_1.Size = New System.Drawing.Size(1, 13)
        Me._Line6_1.TabIndex = 37
        '
        '_Line5_2
        '
        Me._Line5_2.BackColor = System.Drawing.SystemColors.Window
        Me._Line5_2.Location = New System.Drawing.Point(156, 79)
        Me._Line5_2.Name = "_Line5_2"
        Me._Line5_2.Size = New System.Drawing.Size(13, 1)
        Me._Line5_2.TabIndex = 38
        '
        '_Label1_6
        '
        Me._Label1_6.BackColor = System.Drawing.SystemColors.Window
        Me._Label1_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label1_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_6.Location = New System.Drawing.Point(175, 76)
        Me._Label1_6.Name = "_Label1_6"
        Me._Label1_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_6.Size = New System.Drawing.Size(30, 25)
        Me._Label1_6.TabIndex = 17
        Me._Label1_6.Text = "= Í×"
        '
        '_Line1_6
        '
        Me._Line1_6.BackColor = System.Drawing.SystemColors.Window
        Me._Line1_6.Location = New System.Drawing.Point(157, 84)
        Me._Line1_6.Name = "_Line1_6"
        Me._Line1_6.Size = New System.Drawing.Size(12, 0)
        Me._Line1_6.TabIndex = 39
        '
        '_Line6_0
        '
        Me._Line6_0.BackColor = System.Drawing.SystemColors.WindowText
        Me._Line6_0.Location = New System.Drawing.Point(26, 300)
        Me._Line6_0.Name = "_Line6_0"
        Me._Line6_0.Size = New System.Drawing.Size(2, 13)
        Me._Line6_0.TabIndex = 40
        '
        '_Line5_1
        '
        Me._Line5_1.BackColor = System.Drawing.SystemColors.WindowText
        Me._Line5_1.Location = New System.Drawing.Point(5, 316)
        Me._Line5_1.Name = "_Line5_1"
        Me._Line5_1.Size = New System.Drawing.Size(13, 0)
        Me._Line5_1.TabIndex = 41
        '
        '_Label1_5
        '
        Me._Label1_5.BackColor = System.Drawing.SystemColors.Window
        Me._Label1_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label1_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_5.Location = New System.Drawing.Point(24, 311)
        Me._Label1_5.Name = "_Label1_5"
        Me._Label1_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_5.Size = New System.Drawing.Size(38, 26)
        Me._Label1_5.TabIndex = 16
        Me._Label1_5.Text = "= ÔÅÐÐÎÌÀÃÍÈÒ"
        '
        '_Line1_5
        '
        Me._Line1_5.BackColor = System.Drawing.SystemColors.WindowText
        Me._Line1_5.Location = New System.Drawing.Point(6, 319)
        Me._Line1_5.Name = "_Line1_5"
        Me._Line1_5.Size = New System.Drawing.Size(12, 1)
        Me._Line1_5.TabIndex = 42
        '
        '_Line5_0
        '
        Me._Line5_0.BackColor = System.Drawing.SystemColors.WindowText
        Me._Line5_0.Location = New System.Drawing.Point(6, 274)
        Me._Line5_0.Name = "_Line5_0"
        Me._Line5_0.Size = New System.Drawing.Size(13, 2)
        Me._Line5_0.TabIndex = 43
        '
        '_Label1_4
        '
        Me._Label1_4.BackColor = System.Drawing.SystemColors.Window
        Me._Label1_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label1_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_4.Location = New System.Drawing.Point(25, 270)
        Me._Label1_4.Name = "_Label1_4"
        Me._Label1_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_4.Size = New System.Drawing.Size(39, 30)
        Me._Label1_4.TabIndex = 15
        Me._Label1_4.Text = "= ÑÈÌÂÎË"
        '
        '_Line1_4
        '
        Me._Line1_4.BackColor = System.Drawing.SystemColors.WindowText
        Me._Line1_4.Location = New System.Drawing.Point(7, 278)
        Me._Line1_4.Name = "_Line1_4"
        Me._Line1_4.Size = New System.Drawing.Size(12, 1)
        Me._Line1_4.TabIndex = 44
        '
        'Line4
        '
        Me.Line4.BackColor = System.Drawing.SystemColors.Window
        Me.Line4.Location = New System.Drawing.Point(44, 228)
        Me.Line4.Name = "Line4"
        Me.Line4.Size = New System.Drawing.Size(23, 0)
        Me.Line4.TabIndex = 45
        '
        '_Line3_1
        '
        Me._Line3_1.BackColor = System.Drawing.SystemColors.WindowText
        Me._Line3_1.Location = New System.Drawing.Point(26, 238)
        Me._Line3_1.Name = "_Line3_1"
        Me._Line3_1.Size = New System.Drawing.Size(2, 18)
        Me._Line3_1.TabIndex = 46
        '
        '_Line2_2
        '
        Me._Line2_2.BackColor = System.Drawing.SystemColors.WindowText
        Me._Line2_2.Location = New System.Drawing.Point(26, 204)
        Me._Line2_2.Name = "_Line2_2"
        Me._Line2_2.Size = New System.Drawing.Size(2, 16)
        Me._Line2_2.TabIndex = 47
        '
        '_Label1_3
        '
        Me._Label1_3.BackColor = System.Drawing.SystemColors.Window
        Me._Label1_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label1_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_3.Location = New System.Drawing.Point(24, 220)
        Me._Label1_3.Name = "_Label1_3"
        Me._Label1_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_3.Size = New System.Drawing.Size(23, 24)
        Me._Label1_3.TabIndex = 14
        Me._Label1_3.Text = "= Í×"
        '
        '_Line1_3
        '
        Me._Line1_3.BackColor = System.Drawing.SystemColors.WindowText
        Me._Line1_3.Location = New System.Drawing.Point(6, 226)
        Me._Line1_3.Name = "_Line1_3"
        Me._Line1_3.Size = New System.Drawing.Size(12, 2)
        Me._Line1_3.TabIndex = 48
        '
        '_Line3_0
        '
        Me._Line3_0.BackColor = System.Drawing.SystemColors.WindowText
        Me._Line3_0.Location = New System.Drawing.Point(26, 185)
        Me._Line3_0.Name = "_Line3_0"
        Me._Line3_0.Size = New System.Drawing.Size(2, 18)
        Me._Line3_0.TabIndex = 49
        '
        '_Line2_1
        '
        Me._Line2_1.BackColor = System.Drawing.SystemColors.WindowText
        Me._Line2_1.Location = New System.Drawing.Point(26, 151)
        Me._Line2_1.Name = "_Line2_1"
        Me._Line2_1.Size = New System.Drawing.Size(2, 15)
        Me._Line2_1.TabIndex = 50
        '
        '_Label1_2
        '
        Me._Label1_2.BackColor = System.Drawing.SystemColors.Window
        Me._Label1_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label1_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_2.Location = New System.Drawing.Point(22, 167)
        Me._Label1_2.Name = "_Label1_2"
        Me._Label1_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_2.Size = New System.Drawing.Size(44, 23)
        Me._Label1_2.TabIndex = 13
        Me._Label1_2.Text = "= ÔÅÐÐÎÌÀÃÍÈÒ"
        '
        '_Line1_2
        '
        Me._Line1_2.BackColor = System.Drawing.SystemColors.WindowText
        Me._Line1_2.Location = New System.Drawing.Point(6, 172)
        Me._Line1_2.Name = "_Line1_2"
        Me._Line1_2.Size = New System.Drawing.Size(12, 2)
        Me._Line1_2.TabIndex = 51
        '
        '_Line2_0
        '
        Me._Line2_0.BackColor = System.Drawing.SystemColors.Window
        Me._Line2_0.Location = New System.Drawing.Point(30, 110)
        Me._Line2_0.Name = "_Line2_0"
        Me._Line2_0.Size = New System.Drawing.Size(1, 14)
        Me._Line2_0.TabIndex = 52
        '
        '_Label1_1
        '
        Me._Label1_1.BackColor = System.Drawing.SystemColors.Window
        Me._Label1_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label1_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_1.Location = New System.Drawing.Point(26, 126)
        Me._Label1_1.Name = "_Label1_1"
        Me._Label1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_1.Size = New System.Drawing.Size(39, 22)
        Me._Label1_1.TabIndex = 12
        Me._Label1_1.Text = "= ÑÈÌÂÎË"
        '
        '_Line1_1
        '
        Me._Line1_1.BackColor = System.Drawing.SystemColors.WindowText
        Me._Line1_1.Location = New System.Drawing.Point(8, 132)
        Me._Line1_1.Name = "_Line1_1"
        Me._Line1_1.Size = New System.Drawing.Size(12, 0)
        Me._Line1_1.TabIndex = 53
        '
        '_Label1_0
        '
        Me._Label1_0.BackColor = System.Drawing.SystemColors.Window
        Me._Label1_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_0.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label1_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_0.Location = New System.Drawing.Point(31, 76)
        Me._Label1_0.Name = "_Label1_0"
        Me._Label1_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_0.Size = New System.Drawing.Size(39, 22)
        Me._Label1_0.TabIndex = 11
        Me._Label1_0.Text = "= ÂÎÄÀ"
        '
        '_Line1_0
        '
        Me._Line1_0.BackColor = System.Drawing.SystemColors.WindowText
        Me._Line1_0.Location = New System.Drawing.Point(14, 81)
        Me._Line1_0.Name = "_Line1_0"
        Me._Line1_0.Size = New System.Drawing.Size(12, 1)
        Me._Line1_0.TabIndex = 54
        '
        'CalculatorForm3
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 16)
        Me.BackColor = System.Drawing.SystemColors.Window
        Me.ClientSize = New System.Drawing.Size(556, 350)
        Me.Controls.Add(Me._n_r_10)
        Me.Controls.Add(Me._n_r_9)
        Me.Controls.Add(Me._n_r_8)
        Me.Controls.Add(Me._n_r_7)
        Me.Controls.Add(Me._n_r_6)
        Me.Controls.Add(Me._n_r_5)
        Me.Controls.Add(Me._n_r_4)
        Me.Controls.Add(Me._n_r_3)
        Me.Controls.Add(Me._n_r_2)
        Me.Controls.Add(Me._n_r_1)
        Me.Controls.Add(Me._n_r_0)
        Me.Controls.Add(Me.Command1)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Line11)
        Me.Controls.Add(Me._Line5_5)
        Me.Controls.Add(Me._Label1_10)
        Me.Controls.Add(Me._Line1_9)
        Me.Controls.Add(Me._Label1_9)
        Me.Controls.Add(Me.Line10)
        Me.Controls.Add(Me.Line9)
        Me.Controls.Add(Me._Line5_4)
        Me.Controls.Add(Me._Label1_8)
        Me.Controls.Add(Me._Line1_8)
        Me.Controls.Add(Me.Line8)
        Me.Controls.Add(Me._Line7_1)
        Me.Controls.Add(Me._Line5_3)
        Me.Controls.Add(Me._Label1_7)
        Me.Controls.Add(Me._Line1_7)
        Me.Controls.Add(Me._Line7_0)
        Me.Controls.Add(Me._Line6_1)
        Me.Controls.Add(Me._Line5_2)
        Me.Controls.Add(Me._Label1_6)
        Me.Controls.Add(Me._Line1_6)
        Me.Controls.Add(Me._Line6_0)
        Me.Controls.Add(Me._Line5_1)
        Me.Controls.Add(Me._Label1_5)
        Me.Controls.Add(Me._Line1_5)
        Me.Controls.Add(Me._Line5_0)
        Me.Controls.Add(Me._Label1_4)
        Me.Controls.Add(Me._Line1_4)
        Me.Controls.Add(Me.Line4)
        Me.Controls.Add(Me._Line3_1)
        Me.Controls.Add(Me._Line2_2)
        Me.Controls.Add(Me._Label1_3)
        Me.Controls.Add(Me._Line1_3)
        Me.Controls.Add(Me._Line3_0)
        Me.Controls.Add(Me._Line2_1)
        Me.Controls.Add(Me._Label1_2)
        Me.Controls.Add(Me._Line1_2)
        Me.Controls.Add(Me._Line2_0)
        Me.Controls.Add(Me._Label1_1)
        Me.Controls.Add(Me._Line1_1)
        Me.Controls.Add(Me._Label1_0)
        Me.Controls.Add(Me._Line1_0)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(4, 28)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "altfood"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ÂÎÄÀ"
        Me.ResumeLayout(False)

    End Sub
#End Region
End Class
