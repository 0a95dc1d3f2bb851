Partial Friend NotInheritable Class CalculatorForm5
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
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
    Public Hints As System.Windows.Forms.ToolTip
    Public WithEvents CalcButton As System.Windows.Forms.Button
    Public WithEvents AmountBox6 As System.Windows.Forms.TextBox
    Public WithEvents AmountBox5 As System.Windows.Forms.TextBox
    Public WithEvents AmountBox4 As System.Windows.Forms.TextBox
    Public WithEvents AmountBox3 As System.Windows.Forms.TextBox
    Public WithEvents AmountBox2 As System.Windows.Forms.TextBox
    Public WithEvents AmountBox1 As System.Windows.Forms.TextBox
    Public WithEvents HeaderLabel As System.Windows.Forms.Label
    Public WithEvents Tick1 As System.Windows.Forms.Label
    Public WithEvents Caption1 As System.Windows.Forms.Label
    Public WithEvents Tick2 As System.Windows.Forms.Label
    Public WithEvents Tick3 As System.Windows.Forms.Label
    Public WithEvents Rule2 As System.Windows.Forms.Label
    Public WithEvents Caption2 As System.Windows.Forms.Label
    Public WithEvents Rule3 As System.Windows.Forms.Label
    Public WithEvents Tick4 As System.Windows.Forms.Label
    Public WithEvents Rule4 As System.Windows.Forms.Label
    Public WithEvents Tick5 As System.Windows.Forms.Label
    Public WithEvents Caption3 As System.Windows.Forms.Label
    Public WithEvents Rule5 As System.Windows.Forms.Label
    Public WithEvents Rule6 As System.Windows.Forms.Label
    Public WithEvents Rule7 As System.Windows.Forms.Label
    Public WithEvents Tick6 As System.Windows.Forms.Label
    Public WithEvents Caption4 As System.Windows.Forms.Label
    Public WithEvents Rule8 As System.Windows.Forms.Label
    Public WithEvents Tick7 As System.Windows.Forms.Label
    Public WithEvents Caption5 As System.Windows.Forms.Label
    Public WithEvents Tick8 As System.Windows.Forms.Label
    Public WithEvents Tick9 As System.Windows.Forms.Label
    Public WithEvents Rule9 As System.Windows.Forms.Label
    Public WithEvents Caption6 As System.Windows.Forms.Label
    Public WithEvents Tick10 As System.Windows.Forms.Label
    Public WithEvents Tick11 As System.Windows.Forms.Label
    Public WithEvents Rule10 As System.Windows.Forms.Label
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CalculatorForm5))
        Me.Hints = New System.Windows.Forms.ToolTip(Me.components)
        Me.CalcButton = New System.Windows.Forms.Button
        Me.AmountBox6 = New System.Windows.Forms.TextBox
        Me.AmountBox5 = New System.Windows.Forms.TextBox
        Me.AmountBox4 = New System.Windows.Forms.TextBox
        Me.AmountBox3 = New System.Windows.Forms.TextBox
        Me.AmountBox2 = New System.Windows.Forms.TextBox
        Me.AmountBox1 = New System.Windows.Forms.TextBox
        Me.HeaderLabel = New System.Windows.Forms.Label
        Me.Tick1 = New System.Windows.Forms.Label
        Me.Caption1 = New System.Windows.Forms.Label
        Me.Tick2 = New System.Windows.Forms.Label
        Me.Tick3 = New System.Windows.Forms.Label
        Me.Rule2 = New System.Windows.Forms.Label
        Me.Caption2 = New System.Windows.Forms.Label
        Me.Rule3 = New System.Windows.Forms.Label
        Me.Tick4 = New System.Windows.Forms.Label
        Me.Rule4 = New System.Windows.Forms.Label
        Me.Tick5 = New System.Windows.Forms.Label
        Me.Caption3 = New System.Windows.Forms.Label
        Me.Rule5 = New System.Windows.Forms.Label
        Me.Rule6 = New System.Windows.Forms.Label
        Me.Rule7 = New System.Windows.Forms.Label
        Me.Tick6 = New System.Windows.Forms.Label
        Me.Caption4 = New System.Windows.Forms.Label
        Me.Rule8 = New System.Windows.Forms.Label
        Me.Tick7 = New System.Windows.Forms.Label
        Me.Caption5 = New System.Windows.Forms.Label
        Me.Tick8 = New System.Windows.Forms.Label
        Me.Tick9 = New System.Windows.Forms.Label
        Me.Rule9 = New System.Windows.Forms.Label
        Me.Caption6 = New System.Windows.Forms.Label
        Me.Tick10 = New System.Windows.Forms.Label
        Me.Tick11 = New System.Windows.Forms.Label
        Me.Rule10 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'CalcButton
        '
        Me.CalcButton.BackColor = System.Drawing.SystemColors.Control
        Me.CalcButton.Cursor = System.Windows.Forms.Cursors.Default
        Me.CalcButton.Font = New System.Drawing.Font(ResourceStrings.caq(634684799), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CalcButton.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CalcButton.Location = New System.Drawing.Point(287, 311)
        Me.CalcButton.Name = ResourceStrings.caq(634684779)
        Me.CalcButton.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CalcButton.Size = New System.Drawing.Size(84, 46)
        Me.CalcButton.TabIndex = 6
        Me.CalcButton.Text = ResourceStrings.caq(634684772)
        Me.CalcButton.UseVisualStyleBackColor = False
        '
        'AmountBox6
        '
        Me.AmountBox6.AcceptsReturn = True
        Me.AmountBox6.BackColor = System.Drawing.SystemColors.Window
        Me.AmountBox6.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.AmountBox6.Font = New System.Drawing.Font(ResourceStrings.caq(634684799), 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AmountBox6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.AmountBox6.Location = New System.Drawing.Point(178, 324)
        Me.AmountBox6.MaxLength = 0
        Me.AmountBox6.Name = ResourceStrings.caq(634911018)
        Me.AmountBox6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.AmountBox6.Size = New System.Drawing.Size(30, 32)
        Me.AmountBox6.TabIndex = 5
        '
        'AmountBox5
        '
        Me.AmountBox5.AcceptsReturn = True
        Me.AmountBox5.BackColor = System.Drawing.SystemColors.Window
        Me.AmountBox5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.AmountBox5.Font = New System.Drawing.Font(ResourceStrings.caq(634684799), 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AmountBox5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.AmountBox5.Location = New System.Drawing.Point(178, 276)
        Me.AmountBox5.MaxLength = 0
        Me.AmountBox5.Name = ResourceStrings.caq(634911013)
        Me.AmountBox5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.AmountBox5.Size = New System.Drawing.Size(30, 32)
        Me.AmountBox5.TabIndex = 4
        '
        'AmountBox4
        '
        Me.AmountBox4.AcceptsReturn = True
        Me.AmountBox4.BackColor = System.Drawing.SystemColors.Window
        Me.AmountBox4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.AmountBox4.Font = New System.Drawing.Font(ResourceStrings.caq(634684799), 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AmountBox4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.AmountBox4.Location = New System.Drawing.Point(178, 219)
        Me.AmountBox4.MaxLength = 0
        Me.AmountBox4.Name = ResourceStrings.caq(634910992)
        Me.AmountBox4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.AmountBox4.Size = New System.Drawing.Size(30, 31)
        Me.AmountBox4.TabIndex = 3
        '
        'AmountBox3
        '
        Me.AmountBox3.AcceptsReturn = True
        Me.AmountBox3.BackColor = System.Drawing.SystemColors.Window
        Me.AmountBox3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.AmountBox3.Font = New System.Drawing.Font(ResourceStrings.caq(634684799), 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AmountBox3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.AmountBox3.Location = New System.Drawing.Point(178, 164)
        Me.AmountBox3.MaxLength = 0
        Me.AmountBox3.Name = ResourceStrings.caq(634910979)
        Me.AmountBox3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.AmountBox3.Size = New System.Drawing.Size(30, 32)
        Me.AmountBox3.TabIndex = 2
        '
        'AmountBox2
        '
        Me.AmountBox2.AcceptsReturn = True
        Me.AmountBox2.BackColor = System.Drawing.SystemColors.Window
        Me.AmountBox2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.AmountBox2.Font = New System.Drawing.Font(ResourceStrings.caq(634684799), 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AmountBox2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.AmountBox2.Location = New System.Drawing.Point(178, 113)
        Me.AmountBox2.MaxLength = 0
        Me.AmountBox2.Name = ResourceStrings.caq(634911230)
        Me.AmountBox2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.AmountBox2.Size = New System.Drawing.Size(30, 31)
        Me.AmountBox2.TabIndex = 1
        '
        'AmountBox1
        '
        Me.AmountBox1.AcceptsReturn = True
        Me.AmountBox1.BackColor = System.Drawing.SystemColors.Window
        Me.AmountBox1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.AmountBox1.Font = New System.Drawing.Font(ResourceStrings.caq(634684799), 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AmountBox1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.AmountBox1.Location = New System.Drawing.Point(178, 70)
        Me.AmountBox1.MaxLength = 0
        Me.AmountBox1.Name = ResourceStrings.caq(634911209)
        Me.AmountBox1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.AmountBox1.Size = New System.Drawing.Size(30, 31)
        Me.AmountBox1.TabIndex = 0
        '
        'HeaderLabel
        '
        Me.HeaderLabel.BackColor = System.Drawing.SystemColors.Window
        Me.HeaderLabel.Cursor = System.Windows.Forms.Cursors.Default
        Me.HeaderLabel.Font = New System.Drawing.Font(ResourceStrings.caq(634684799), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HeaderLabel.ForeColor = System.Drawing.Color.Red
        Me.HeaderLabel.Location = New System.Drawing.Point(6, 5)
        Me.HeaderLabel.Name = ResourceStrings.caq(634684854)
        Me.HeaderLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.HeaderLabel.Size = New System.Drawing.Size(358, 55)
        Me.HeaderLabel.TabIndex = 14
        Me.HeaderLabel.Text = ResourceStrings.caq(634684833)
        '
        'Tick1
        '
        Me.Tick1.BackColor = System.Drawing.SystemColors.Window
        Me.Tick1.Location = New System.Drawing.Point(85, 244)
        Me.Tick1.Name = ResourceStrings.caq(634909636)
        Me.Tick1.Size = New System.Drawing.Size(12, 0)
        Me.Tick1.TabIndex = 15
        '
        'Caption1
        '
        Me.Caption1.BackColor = System.Drawing.SystemColors.Window
        Me.Caption1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Caption1.Font = New System.Drawing.Font(ResourceStrings.caq(634684799), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Caption1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Caption1.Location = New System.Drawing.Point(101, 235)
        Me.Caption1.Name = ResourceStrings.caq(634685029)
        Me.Caption1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Caption1.Size = New System.Drawing.Size(31, 32)
        Me.Caption1.TabIndex = 13
        Me.Caption1.Text = ResourceStrings.caq(634685208)
        '
        'Tick2
        '
        Me.Tick2.BackColor = System.Drawing.SystemColors.Window
        Me.Tick2.Location = New System.Drawing.Point(84, 239)
        Me.Tick2.Name = ResourceStrings.caq(634909070)
        Me.Tick2.Size = New System.Drawing.Size(13, 1)
        Me.Tick2.TabIndex = 16
        '
        'Tick3
        '
        Me.Tick3.BackColor = System.Drawing.SystemColors.Window
        Me.Tick3.Location = New System.Drawing.Point(106, 219)
        Me.Tick3.Name = ResourceStrings.caq(634909643)
        Me.Tick3.Size = New System.Drawing.Size(1, 16)
        Me.Tick3.TabIndex = 17
        '
        'Rule2
        '
        Me.Rule2.BackColor = System.Drawing.SystemColors.Window
        Me.Rule2.Location = New System.Drawing.Point(80, 293)
        Me.Rule2.Name = ResourceStrings.caq(634909673)
        Me.Rule2.Size = New System.Drawing.Size(17, 1)
        Me.Rule2.TabIndex = 18
        '
        'Caption2
        '
        Me.Caption2.BackColor = System.Drawing.SystemColors.Window
        Me.Caption2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Caption2.Font = New System.Drawing.Font(ResourceStrings.caq(634684799), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Caption2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Caption2.Location = New System.Drawing.Point(101, 286)
        Me.Caption2.Name = ResourceStrings.caq(634684953)
        Me.Caption2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Caption2.Size = New System.Drawing.Size(30, 25)
        Me.Caption2.TabIndex = 12
        Me.Caption2.Text = ResourceStrings.caq(634684937)
        '
        'Rule3
        '
        Me.Rule3.BackColor = System.Drawing.SystemColors.Window
        Me.Rule3.Location = New System.Drawing.Point(79, 289)
        Me.Rule3.Name = ResourceStrings.caq(634909119)
        Me.Rule3.Size = New System.Drawing.Size(17, 1)
        Me.Rule3.TabIndex = 19
        '
        'Tick4
        '
        Me.Tick4.BackColor = System.Drawing.SystemColors.Window
        Me.Tick4.Location = New System.Drawing.Point(109, 262)
        Me.Tick4.Name = ResourceStrings.caq(634909688)
        Me.Tick4.Size = New System.Drawing.Size(1, 20)
        Me.Tick4.TabIndex = 20
        '
        'Rule4
        '
        Me.Rule4.BackColor = System.Drawing.SystemColors.Window
        Me.Rule4.Location = New System.Drawing.Point(119, 292)
        Me.Rule4.Name = ResourceStrings.caq(634685419)
        Me.Rule4.Size = New System.Drawing.Size(21, 1)
        Me.Rule4.TabIndex = 21
        '
        'Tick5
        '
        Me.Tick5.BackColor = System.Drawing.SystemColors.Window
        Me.Tick5.Location = New System.Drawing.Point(80, 335)
        Me.Tick5.Name = ResourceStrings.caq(634909455)
        Me.Tick5.Size = New System.Drawing.Size(12, 1)
        Me.Tick5.TabIndex = 22
        '
        'Caption3
        '
        Me.Caption3.BackColor = System.Drawing.SystemColors.Window
        Me.Caption3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Caption3.Font = New System.Drawing.Font(ResourceStrings.caq(634684799), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Caption3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Caption3.Location = New System.Drawing.Point(98, 326)
        Me.Caption3.Name = ResourceStrings.caq(634685137)
        Me.Caption3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Caption3.Size = New System.Drawing.Size(30, 26)
        Me.Caption3.TabIndex = 11
        Me.Caption3.Text = ResourceStrings.caq(634684937)
        '
        'Rule5
        '
        Me.Rule5.BackColor = System.Drawing.SystemColors.Window
        Me.Rule5.Location = New System.Drawing.Point(79, 331)
        Me.Rule5.Name = ResourceStrings.caq(634909470)
        Me.Rule5.Size = New System.Drawing.Size(13, 1)
        Me.Rule5.TabIndex = 23
        '
        'Rule6
        '
        Me.Rule6.BackColor = System.Drawing.SystemColors.WindowText
        Me.Rule6.Location = New System.Drawing.Point(125, 340)
        Me.Rule6.Name = ResourceStrings.caq(634685415)
        Me.Rule6.Size = New System.Drawing.Size(13, 0)
        Me.Rule6.TabIndex = 24
        '
        'Rule7
        '
        Me.Rule7.BackColor = System.Drawing.SystemColors.Window
        Me.Rule7.Location = New System.Drawing.Point(116, 334)
        Me.Rule7.Name = ResourceStrings.caq(634685369)
        Me.Rule7.Size = New System.Drawing.Size(23, 1)
        Me.Rule7.TabIndex = 25
        '
        'Tick6
        '
        Me.Tick6.BackColor = System.Drawing.SystemColors.Window
        Me.Tick6.Location = New System.Drawing.Point(88, 79)
        Me.Tick6.Name = ResourceStrings.caq(634684570)
        Me.Tick6.Size = New System.Drawing.Size(12, 1)
        Me.Tick6.TabIndex = 26
        '
        'Caption4
        '
        Me.Caption4.BackColor = System.Drawing.SystemColors.Window
        Me.Caption4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Caption4.Font = New System.Drawing.Font(ResourceStrings.caq(634684799), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Caption4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Caption4.Location = New System.Drawing.Point(104, 73)
        Me.Caption4.Name = ResourceStrings.caq(634684555)
        Me.Caption4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Caption4.Size = New System.Drawing.Size(40, 22)
        Me.Caption4.TabIndex = 10
        Me.Caption4.Text = ResourceStrings.caq(634685379)
        '
        'Rule8
        '
        Me.Rule8.BackColor = System.Drawing.SystemColors.Window
        Me.Rule8.Location = New System.Drawing.Point(136, 80)
        Me.Rule8.Name = ResourceStrings.caq(634685302)
        Me.Rule8.Size = New System.Drawing.Size(18, 1)
        Me.Rule8.TabIndex = 27
        '
        'Tick7
        '
        Me.Tick7.BackColor = System.Drawing.SystemColors.Window
        Me.Tick7.Location = New System.Drawing.Point(85, 121)
        Me.Tick7.Name = ResourceStrings.caq(634708377)
        Me.Tick7.Size = New System.Drawing.Size(12, 1)
        Me.Tick7.TabIndex = 28
        '
        'Caption5
        '
        Me.Caption5.BackColor = System.Drawing.SystemColors.Window
        Me.Caption5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Caption5.Font = New System.Drawing.Font(ResourceStrings.caq(634684799), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Caption5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Caption5.Location = New System.Drawing.Point(103, 116)
        Me.Caption5.Name = ResourceStrings.caq(634685287)
        Me.Caption5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Caption5.Size = New System.Drawing.Size(39, 22)
        Me.Caption5.TabIndex = 9
        Me.Caption5.Text = ResourceStrings.caq(634685208)
        '
        'Tick8
        '
        Me.Tick8.BackColor = System.Drawing.SystemColors.Window
        Me.Tick8.Location = New System.Drawing.Point(106, 100)
        Me.Tick8.Name = ResourceStrings.caq(634708180)
        Me.Tick8.Size = New System.Drawing.Size(1, 14)
        Me.Tick8.TabIndex = 29
        '
        'Tick9
        '
        Me.Tick9.BackColor = System.Drawing.SystemColors.Window
        Me.Tick9.Location = New System.Drawing.Point(106, 132)
        Me.Tick9.Name = ResourceStrings.caq(634685251)
        Me.Tick9.Size = New System.Drawing.Size(1, 18)
        Me.Tick9.TabIndex = 30
        '
        'Rule9
        '
        Me.Rule9.BackColor = System.Drawing.SystemColors.Window
        Me.Rule9.Location = New System.Drawing.Point(85, 180)
        Me.Rule9.Name = ResourceStrings.caq(634708392)
        Me.Rule9.Size = New System.Drawing.Size(12, 0)
        Me.Rule9.TabIndex = 31
        '
        'Caption6
        '
        Me.Caption6.BackColor = System.Drawing.SystemColors.Window
        Me.Caption6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Caption6.Font = New System.Drawing.Font(ResourceStrings.caq(634684799), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Caption6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Caption6.Location = New System.Drawing.Point(103, 174)
        Me.Caption6.Name = ResourceStrings.caq(634685224)
        Me.Caption6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Caption6.Size = New System.Drawing.Size(23, 24)
        Me.Caption6.TabIndex = 8
        Me.Caption6.Text = ResourceStrings.caq(634684937)
        '
        'Tick10
        '
        Me.Tick10.BackColor = System.Drawing.SystemColors.Window
        Me.Tick10.Location = New System.Drawing.Point(106, 158)
        Me.Tick10.Name = ResourceStrings.caq(634708028)
        Me.Tick10.Size = New System.Drawing.Size(1, 14)
        Me.Tick10.TabIndex = 32
        '
        'Tick11
        '
        Me.Tick11.BackColor = System.Drawing.SystemColors.Window
        Me.Tick11.Location = New System.Drawing.Point(106, 191)
        Me.Tick11.Name = ResourceStrings.caq(634708165)
        Me.Tick11.Size = New System.Drawing.Size(1, 18)
        Me.Tick11.TabIndex = 33
        '
        'Rule10
        '
        Me.Rule10.BackColor = System.Drawing.SystemColors.Window
        Me.Rule10.Location = New System.Drawing.Point(122, 180)
        Me.Rule10.Name = ResourceStrings.caq(634685244)
        Me.Rule10.Size = New System.Drawing.Size(24, 1)
        Me.Rule10.TabIndex = 34
        '
        'CalculatorForm5
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 16)
        Me.BackColor = System.Drawing.SystemColors.Window
        Me.ClientSize = New System.Drawing.Size(377, 363)
        Me.Controls.Add(Me.CalcButton)
        Me.Controls.Add(Me.AmountBox6)
        Me.Controls.Add(Me.AmountBox5)
        Me.Controls.Add(Me.AmountBox4)
        Me.Controls.Add(Me.AmountBox3)
        Me.Controls.Add(Me.AmountBox2)
        Me.Controls.Add(Me.AmountBox1)
        Me.Controls.Add(Me.HeaderLabel)
        Me.Controls.Add(Me.Tick1)
        Me.Controls.Add(Me.Caption1)
        Me.Controls.Add(Me.Tick2)
        Me.Controls.Add(Me.Tick3)
        Me.Controls.Add(Me.Rule2)
        Me.Controls.Add(Me.Caption2)
        Me.Controls.Add(Me.Rule3)
        Me.Controls.Add(Me.Tick4)
        Me.Controls.Add(Me.Rule4)
        Me.Controls.Add(Me.Tick5)
        Me.Controls.Add(Me.Caption3)
        Me.Controls.Add(Me.Rule5)
        Me.Controls.Add(Me.Rule6)
        Me.Controls.Add(Me.Rule7)
        Me.Controls.Add(Me.Tick6)
        Me.Controls.Add(Me.Caption4)
        Me.Controls.Add(Me.Rule8)
        Me.Controls.Add(Me.Tick7)
        Me.Controls.Add(Me.Caption5)
        Me.Controls.Add(Me.Tick8)
        Me.Controls.Add(Me.Tick9)
        Me.Controls.Add(Me.Rule9)
        Me.Controls.Add(Me.Caption6)
        Me.Controls.Add(Me.Tick10)
        Me.Controls.Add(Me.Tick11)
        Me.Controls.Add(Me.Rule10)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font(ResourceStrings.caq(634684799), 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject(ResourceStrings.caq(634683753)), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(4, 28)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = ResourceStrings.caq(634911204)
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = ResourceStrings.caq(634760643)
        Me.ResumeLayout(False)

    End Sub
#End Region
End Class
