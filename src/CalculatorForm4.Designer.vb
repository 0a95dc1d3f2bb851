<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CalculatorForm4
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
	Public WithEvents CalculateButton As System.Windows.Forms.Button
	Public WithEvents AmountInput9 As System.Windows.Forms.TextBox
	Public WithEvents AmountInput8 As System.Windows.Forms.TextBox
	Public WithEvents AmountInput7 As System.Windows.Forms.TextBox
	Public WithEvents AmountInput6 As System.Windows.Forms.TextBox
	Public WithEvents AmountInput5 As System.Windows.Forms.TextBox
	Public WithEvents AmountInput4 As System.Windows.Forms.TextBox
	Public WithEvents AmountInput3 As System.Windows.Forms.TextBox
	Public WithEvents AmountInput2 As System.Windows.Forms.TextBox
	Public WithEvents AmountInput1 As System.Windows.Forms.TextBox
	Public WithEvents AmountInput0 As System.Windows.Forms.TextBox
	Public WithEvents TitleLabel As System.Windows.Forms.Label
	Public WithEvents InputLabel8 As System.Windows.Forms.Label
	Public WithEvents divider2Segment2 As System.Windows.Forms.Label
	Public WithEvents divider3Segment2 As System.Windows.Forms.Label
	Public WithEvents InputLabel7 As System.Windows.Forms.Label
	Public WithEvents InputLabel6 As System.Windows.Forms.Label
	Public WithEvents InputLabel5 As System.Windows.Forms.Label
	Public WithEvents scaleLabel2 As System.Windows.Forms.Label
	Public WithEvents divider2Segment1 As System.Windows.Forms.Label
	Public WithEvents divider3Segment1 As System.Windows.Forms.Label
	Public WithEvents divider4Segment2 As System.Windows.Forms.Label
	Public WithEvents divider1Segment5 As System.Windows.Forms.Label
	Public WithEvents scaleLabel1 As System.Windows.Forms.Label
	Public WithEvents divider4Segment1 As System.Windows.Forms.Label
	Public WithEvents divider4Segment0 As System.Windows.Forms.Label
	Public WithEvents divider3Segment0 As System.Windows.Forms.Label
	Public WithEvents divider2Segment0 As System.Windows.Forms.Label
	Public WithEvents scaleLabel0 As System.Windows.Forms.Label
	Public WithEvents inputLabel4 As System.Windows.Forms.Label
	Public WithEvents divider1Segment4 As System.Windows.Forms.Label
	Public WithEvents inputLabel3 As System.Windows.Forms.Label
	Public WithEvents divider1Segment3 As System.Windows.Forms.Label
	Public WithEvents inputLabel2 As System.Windows.Forms.Label
	Public WithEvents divider1Segment2 As System.Windows.Forms.Label
	Public WithEvents inputLabel1 As System.Windows.Forms.Label
	Public WithEvents divider1Segment1 As System.Windows.Forms.Label
	Public WithEvents inputLabel0 As System.Windows.Forms.Label
	Public WithEvents divider1Segment0 As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CalculatorForm4))
        Me.Hints = New System.Windows.Forms.ToolTip(Me.components)
        Me.CalculateButton = New System.Windows.Forms.Button
        Me.AmountInput9 = New System.Windows.Forms.TextBox
        Me.AmountInput8 = New System.Windows.Forms.TextBox
        Me.AmountInput7 = New System.Windows.Forms.TextBox
        Me.AmountInput6 = New System.Windows.Forms.TextBox
        Me.AmountInput5 = New System.Windows.Forms.TextBox
        Me.AmountInput4 = New System.Windows.Forms.TextBox
        Me.AmountInput3 = New System.Windows.Forms.TextBox
        Me.AmountInput2 = New System.Windows.Forms.TextBox
        Me.AmountInput1 = New System.Windows.Forms.TextBox
        Me.AmountInput0 = New System.Windows.Forms.TextBox
        Me.TitleLabel = New System.Windows.Forms.Label
        Me.InputLabel8 = New System.Windows.Forms.Label
        Me.divider2Segment2 = New System.Windows.Forms.Label
        Me.divider3Segment2 = New System.Windows.Forms.Label
        Me.InputLabel7 = New System.Windows.Forms.Label
        Me.InputLabel6 = New System.Windows.Forms.Label
        Me.InputLabel5 = New System.Windows.Forms.Label
        Me.scaleLabel2 = New System.Windows.Forms.Label
        Me.divider2Segment1 = New System.Windows.Forms.Label
        Me.divider3Segment1 = New System.Windows.Forms.Label
        Me.divider4Segment2 = New System.Windows.Forms.Label
        Me.divider1Segment5 = New System.Windows.Forms.Label
        Me.scaleLabel1 = New System.Windows.Forms.Label
        Me.divider4Segment1 = New System.Windows.Forms.Label
        Me.divider4Segment0 = New System.Windows.Forms.Label
        Me.divider3Segment0 = New System.Windows.Forms.Label
        Me.divider2Segment0 = New System.Windows.Forms.Label
        Me.scaleLabel0 = New System.Windows.Forms.Label
        Me.inputLabel4 = New System.Windows.Forms.Label
        Me.divider1Segment4 = New System.Windows.Forms.Label
        Me.inputLabel3 = New System.Windows.Forms.Label
        Me.divider1Segment3 = New System.Windows.Forms.Label
        Me.inputLabel2 = New System.Windows.Forms.Label
        Me.divider1Segment2 = New System.Windows.Forms.Label
        Me.inputLabel1 = New System.Windows.Forms.Label
        Me.divider1Segment1 = New System.Windows.Forms.Label
        Me.inputLabel0 = New System.Windows.Forms.Label
        Me.divider1Segment0 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'CalculateButton
        '
        Me.CalculateButton.BackColor = System.Drawing.SystemColors.Control
        Me.CalculateButton.Cursor = System.Windows.Forms.Cursors.Default
        Me.CalculateButton.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CalculateButton.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CalculateButton.Location = New System.Drawing.Point(463, 434)
        Me.CalculateButton.Name = "Command1"
        Me.CalculateButton.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CalculateButton.Size = New System.Drawing.Size(90, 46)
        Me.CalculateButton.TabIndex = 10
        Me.CalculateButton.Text = "Hesapla"
        Me.CalculateButton.UseVisualStyleBackColor = False
        '
        'AmountInput9
        '
        Me.AmountInput9.AcceptsReturn = True
        Me.AmountInput9.BackColor = System.Drawing.SystemColors.Window
        Me.AmountInput9.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.AmountInput9.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AmountInput9.ForeColor = System.Drawing.SystemColors.WindowText
        Me.AmountInput9.Location = New System.Drawing.Point(308, 453)
        Me.AmountInput9.MaxLength = 0
        Me.AmountInput9.Name = "_o_o_9"
        Me.AmountInput9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.AmountInput9.Size = New System.Drawing.Size(32, 27)
        Me.AmountInput9.TabIndex = 9
        '
        'AmountInput8
        '
        Me.AmountInput8.AcceptsReturn = True
        Me.AmountInput8.BackColor = System.Drawing.SystemColors.Window
        Me.AmountInput8.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.AmountInput8.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AmountInput8.ForeColor = System.Drawing.SystemColors.WindowText
        Me.AmountInput8.Location = New System.Drawing.Point(202, 418)
        Me.AmountInput8.MaxLength = 0
        Me.AmountInput8.Name = "_o_o_8"
        Me.AmountInput8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.AmountInput8.Size = New System.Drawing.Size(32, 26)
        Me.AmountInput8.TabIndex = 8
        '
        'AmountInput7
        '
        Me.AmountInput7.AcceptsReturn = True
        Me.AmountInput7.BackColor = System.Drawing.SystemColors.Window
        Me.AmountInput7.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.AmountInput7.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AmountInput7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.AmountInput7.Location = New System.Drawing.Point(202, 375)
        Me.AmountInput7.MaxLength = 0
        Me.AmountInput7.Name = "_o_o_7"
        Me.AmountInput7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.AmountInput7.Size = New System.Drawing.Size(32, 27)
        Me.AmountInput7.TabIndex = 7
        '
        'AmountInput6
        '
        Me.AmountInput6.AcceptsReturn = True
        Me.AmountInput6.BackColor = System.Drawing.SystemColors.Window
        Me.AmountInput6.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.AmountInput6.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AmountInput6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.AmountInput6.Location = New System.Drawing.Point(202, 330)
        Me.AmountInput6.MaxLength = 0
        Me.AmountInput6.Name = "_o_o_6"
        Me.AmountInput6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.AmountInput6.Size = New System.Drawing.Size(32, 26)
        Me.AmountInput6.TabIndex = 6
        '
        'AmountInput5
        '
        Me.AmountInput5.AcceptsReturn = True
        Me.AmountInput5.BackColor = System.Drawing.SystemColors.Window
        Me.AmountInput5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.AmountInput5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AmountInput5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.AmountInput5.Location = New System.Drawing.Point(202, 281)
        Me.AmountInput5.MaxLength = 0
        Me.AmountInput5.Name = "_o_o_5"
        Me.AmountInput5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.AmountInput5.Size = New System.Drawing.Size(32, 27)
        Me.AmountInput5.TabIndex = 5
        '
        'AmountInput4
        '
        Me.AmountInput4.AcceptsReturn = True
        Me.AmountInput4.BackColor = System.Drawing.SystemColors.Window
        Me.AmountInput4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.AmountInput4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AmountInput4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.AmountInput4.Location = New System.Drawing.Point(202, 231)
        Me.AmountInput4.MaxLength = 0
        Me.AmountInput4.Name = "_o_o_4"
        Me.AmountInput4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.AmountInput4.Size = New System.Drawing.Size(32, 27)
        Me.AmountInput4.TabIndex = 4
        '
        'AmountInput3
        '
        Me.AmountInput3.AcceptsReturn = True
        Me.AmountInput3.BackColor = System.Drawing.SystemColors.Window
        Me.AmountInput3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.AmountInput3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AmountInput3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.AmountInput3.Location = New System.Drawing.Point(202, 183)
        Me.AmountInput3.MaxLength = 0
        Me.AmountInput3.Name = "_o_o_3"
        Me.AmountInput3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.AmountInput3.Size = New System.Drawing.Size(32, 27)
        Me.AmountInput3.TabIndex = 3
        '
        'AmountInput2
        '
        Me.AmountInput2.AcceptsReturn = True
        Me.AmountInput2.BackColor = System.Drawing.SystemColors.Window
        Me.AmountInput2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.AmountInput2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AmountInput2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.AmountInput2.Location = New System.Drawing.Point(202, 143)
        Me.AmountInput2.MaxLength = 0
        Me.AmountInput2.Name = "_o_o_2"
        Me.AmountInput2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.AmountInput2.Size = New System.Drawing.Size(32, 27)
        Me.AmountInput2.TabIndex = 2
        '
        'AmountInput1
        '
        Me.AmountInput1.AcceptsReturn = True
        Me.AmountInput1.BackColor = System.Drawing.SystemColors.Window
        Me.AmountInput1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.AmountInput1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AmountInput1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.AmountInput1.Location = New System.Drawing.Point(202, 107)
        Me.AmountInput1.MaxLength = 0
        Me.AmountInput1.Name = "_o_o_1"
        Me.AmountInput1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.AmountInput1.Size = New System.Drawing.Size(32, 26)
        Me.AmountInput1.TabIndex = 1
        '
        'AmountInput0
        '
        Me.AmountInput0.AcceptsReturn = True
        Me.AmountInput0.BackColor = System.Drawing.SystemColors.Window
        Me.AmountInput0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.AmountInput0.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AmountInput0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.AmountInput0.Location = New System.Drawing.Point(202, 73)
        Me.AmountInput0.MaxLength = 0
        Me.AmountInput0.Name = "_o_o_0"
        Me.AmountInput0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.AmountInput0.Size = New System.Drawing.Size(32, 27)
        Me.AmountInput0.TabIndex = 0
        '
        'TitleLabel
        '
        Me.TitleLabel.BackColor = System.Drawing.SystemColors.Window
        Me.TitleLabel.Cursor = System.Windows.Forms.Cursors.Default
        Me.TitleLabel.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TitleLabel.ForeColor = System.Drawing.Color.Blue
        Me.TitleLabel.Location = New System.Drawing.Point(2, 6)
        Me.TitleLabel.Name = "Label5"
        Me.TitleLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TitleLabel.Size = New System.Drawing.Size(544, 54)
        Me.TitleLabel.TabIndex = 24
        Me.TitleLabel.Text = "Toprak bünyesini oluşturan sert maddelerin ağırlıkça yüzdeleri bilindiği takdirde" & _
            " %bileşimin bulunması"
        '
        'InputLabel8
        '
        Me.InputLabel8.AutoSize = True
        Me.InputLabel8.BackColor = System.Drawing.SystemColors.Window
        Me.InputLabel8.Cursor = System.Windows.Forms.Cursors.Default
        Me.InputLabel8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InputLabel8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.InputLabel8.Location = New System.Drawing.Point(29, 455)
        Me.InputLabel8.Name = "_Label1_8"
        Me.InputLabel8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.InputLabel8.Size = New System.Drawing.Size(236, 17)
        Me.InputLabel8.TabIndex = 23
        Me.InputLabel8.Text = "Periklazın ilave edilmesinden sonraki ağırlığı"
        '
        'divider2Segment2
        '
        Me.divider2Segment2.BackColor = System.Drawing.SystemColors.WindowText
        Me.divider2Segment2.Location = New System.Drawing.Point(6, 464)
        Me.divider2Segment2.Name = "_Line2_2"
        Me.divider2Segment2.Size = New System.Drawing.Size(19, 1)
        Me.divider2Segment2.TabIndex = 25
        '
        'divider3Segment2
        '
        Me.divider3Segment2.BackColor = System.Drawing.SystemColors.WindowText
        Me.divider3Segment2.Location = New System.Drawing.Point(6, 458)
        Me.divider3Segment2.Name = "_Line3_2"
        Me.divider3Segment2.Size = New System.Drawing.Size(19, 1)
        Me.divider3Segment2.TabIndex = 26
        '
        'InputLabel7
        '
        Me.InputLabel7.AutoSize = True
        Me.InputLabel7.BackColor = System.Drawing.SystemColors.Window
        Me.InputLabel7.Cursor = System.Windows.Forms.Cursors.Default
        Me.InputLabel7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InputLabel7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.InputLabel7.Location = New System.Drawing.Point(4, 420)
        Me.InputLabel7.Name = "_Label1_7"
        Me.InputLabel7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.InputLabel7.Size = New System.Drawing.Size(122, 17)
        Me.InputLabel7.TabIndex = 22
        Me.InputLabel7.Text = "¼ 13 alümin içeren kaolen"
        '
        'InputLabel6
        '
        Me.InputLabel6.AutoSize = True
        Me.InputLabel6.BackColor = System.Drawing.SystemColors.Window
        Me.InputLabel6.Cursor = System.Windows.Forms.Cursors.Default
        Me.InputLabel6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InputLabel6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.InputLabel6.Location = New System.Drawing.Point(5, 378)
        Me.InputLabel6.Name = "_Label1_6"
        Me.InputLabel6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.InputLabel6.Size = New System.Drawing.Size(112, 17)
        Me.InputLabel6.TabIndex = 21
        Me.InputLabel6.Text = "ki. ağ. ¼ 50 serbest kum"
        '
        'InputLabel5
        '
        Me.InputLabel5.AutoSize = True
        Me.InputLabel5.BackColor = System.Drawing.SystemColors.Window
        Me.InputLabel5.Cursor = System.Windows.Forms.Cursors.Default
        Me.InputLabel5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InputLabel5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.InputLabel5.Location = New System.Drawing.Point(60, 335)
        Me.InputLabel5.Name = "_Label1_5"
        Me.InputLabel5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.InputLabel5.Size = New System.Drawing.Size(96, 17)
        Me.InputLabel5.TabIndex = 20
        Me.InputLabel5.Text = "¼ 99 serbest kum"
        '
        'scaleLabel2
        '
        Me.scaleLabel2.AutoSize = True
        Me.scaleLabel2.BackColor = System.Drawing.SystemColors.Control
        Me.scaleLabel2.Cursor = System.Windows.Forms.Cursors.Default
        Me.scaleLabel2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.scaleLabel2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.scaleLabel2.Location = New System.Drawing.Point(6, 334)
        Me.scaleLabel2.Name = "_Label2_2"
        Me.scaleLabel2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.scaleLabel2.Size = New System.Drawing.Size(29, 17)
        Me.scaleLabel2.TabIndex = 19
        Me.scaleLabel2.Text = "1500"
        '
        'divider2Segment1
        '
        Me.divider2Segment1.BackColor = System.Drawing.SystemColors.Window
        Me.divider2Segment1.Location = New System.Drawing.Point(34, 340)
        Me.divider2Segment1.Name = "_Line2_1"
        Me.divider2Segment1.Size = New System.Drawing.Size(19, 1)
        Me.divider2Segment1.TabIndex = 27
        '
        'divider3Segment1
        '
        Me.divider3Segment1.BackColor = System.Drawing.SystemColors.Window
        Me.divider3Segment1.Location = New System.Drawing.Point(34, 346)
        Me.divider3Segment1.Name = "_Line3_1"
        Me.divider3Segment1.Size = New System.Drawing.Size(19, 1)
        Me.divider3Segment1.TabIndex = 28
        '
        'divider4Segment2
        '
        Me.divider4Segment2.BackColor = System.Drawing.SystemColors.WindowText
        Me.divider4Segment2.Location = New System.Drawing.Point(24, 322)
        Me.divider4Segment2.Name = "_Line4_2"
        Me.divider4Segment2.Size = New System.Drawing.Size(1, 10)
        Me.divider4Segment2.TabIndex = 29
        '
        'divider1Segment5
        '
        Me.divider1Segment5.BackColor = System.Drawing.SystemColors.WindowText
        Me.divider1Segment5.Location = New System.Drawing.Point(6, 292)
        Me.divider1Segment5.Name = "_Line1_5"
        Me.divider1Segment5.Size = New System.Drawing.Size(14, 1)
        Me.divider1Segment5.TabIndex = 30
        '
        'scaleLabel1
        '
        Me.scaleLabel1.AutoSize = True
        Me.scaleLabel1.BackColor = System.Drawing.SystemColors.Window
        Me.scaleLabel1.Cursor = System.Windows.Forms.Cursors.Default
        Me.scaleLabel1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.scaleLabel1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.scaleLabel1.Location = New System.Drawing.Point(20, 284)
        Me.scaleLabel1.Name = "_Label2_1"
        Me.scaleLabel1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.scaleLabel1.Size = New System.Drawing.Size(73, 17)
        Me.scaleLabel1.TabIndex = 18
        Me.scaleLabel1.Text = "900"
        '
        'divider4Segment1
        '
        Me.divider4Segment1.BackColor = System.Drawing.SystemColors.WindowText
        Me.divider4Segment1.Location = New System.Drawing.Point(25, 272)
        Me.divider4Segment1.Name = "_Line4_1"
        Me.divider4Segment1.Size = New System.Drawing.Size(1, 11)
        Me.divider4Segment1.TabIndex = 31
        '
        'divider4Segment0
        '
        Me.divider4Segment0.BackColor = System.Drawing.SystemColors.WindowText
        Me.divider4Segment0.Location = New System.Drawing.Point(26, 219)
        Me.divider4Segment0.Name = "_Line4_0"
        Me.divider4Segment0.Size = New System.Drawing.Size(0, 10)
        Me.divider4Segment0.TabIndex = 32
        '
        'divider3Segment0
        '
        Me.divider3Segment0.BackColor = System.Drawing.SystemColors.Window
        Me.divider3Segment0.Location = New System.Drawing.Point(41, 244)
        Me.divider3Segment0.Name = "_Line3_0"
        Me.divider3Segment0.Size = New System.Drawing.Size(18, 0)
        Me.divider3Segment0.TabIndex = 33
        '
        'divider2Segment0
        '
        Me.divider2Segment0.BackColor = System.Drawing.SystemColors.Window
        Me.divider2Segment0.Location = New System.Drawing.Point(41, 238)
        Me.divider2Segment0.Name = "_Line2_0"
        Me.divider2Segment0.Size = New System.Drawing.Size(19, 1)
        Me.divider2Segment0.TabIndex = 34
        '
        'scaleLabel0
        '
        Me.scaleLabel0.AutoSize = True
        Me.scaleLabel0.BackColor = System.Drawing.SystemColors.Control
        Me.scaleLabel0.Cursor = System.Windows.Forms.Cursors.Default
        Me.scaleLabel0.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.scaleLabel0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.scaleLabel0.Location = New System.Drawing.Point(23, 231)
        Me.scaleLabel0.Name = "_Label2_0"
        Me.scaleLabel0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.scaleLabel0.Size = New System.Drawing.Size(19, 17)
        Me.scaleLabel0.TabIndex = 17
        Me.scaleLabel0.Text = "750"
        '
        'inputLabel4
        '
        Me.inputLabel4.AutoSize = True
        Me.inputLabel4.BackColor = System.Drawing.SystemColors.Window
        Me.inputLabel4.Cursor = System.Windows.Forms.Cursors.Default
        Me.inputLabel4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.inputLabel4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.inputLabel4.Location = New System.Drawing.Point(68, 229)
        Me.inputLabel4.Name = "_Label1_4"
        Me.inputLabel4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.inputLabel4.Size = New System.Drawing.Size(97, 17)
        Me.inputLabel4.TabIndex = 16
        Me.inputLabel4.Text = "¼ 16-30 'luk kum"
        '
        'divider1Segment4
        '
        Me.divider1Segment4.BackColor = System.Drawing.SystemColors.WindowText
        Me.divider1Segment4.Location = New System.Drawing.Point(8, 239)
        Me.divider1Segment4.Name = "_Line1_4"
        Me.divider1Segment4.Size = New System.Drawing.Size(14, 1)
        Me.divider1Segment4.TabIndex = 35
        '
        'inputLabel3
        '
        Me.inputLabel3.AutoSize = True
        Me.inputLabel3.BackColor = System.Drawing.SystemColors.Window
        Me.inputLabel3.Cursor = System.Windows.Forms.Cursors.Default
        Me.inputLabel3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.inputLabel3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.inputLabel3.Location = New System.Drawing.Point(24, 183)
        Me.inputLabel3.Name = "_Label1_3"
        Me.inputLabel3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.inputLabel3.Size = New System.Drawing.Size(68, 17)
        Me.inputLabel3.TabIndex = 15
        Me.inputLabel3.Text = "¼ 46-100 '"
        '
        'divider1Segment3
        '
        Me.divider1Segment3.BackColor = System.Drawing.SystemColors.WindowText
        Me.divider1Segment3.Location = New System.Drawing.Point(8, 191)
        Me.divider1Segment3.Name = "_Line1_3"
        Me.divider1Segment3.Size = New System.Drawing.Size(14, 1)
        Me.divider1Segment3.TabIndex = 36
        '
        'inputLabel2
        '
        Me.inputLabel2.AutoSize = True
        Me.inputLabel2.BackColor = System.Drawing.SystemColors.Window
        Me.inputLabel2.Cursor = System.Windows.Forms.Cursors.Default
        Me.inputLabel2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.inputLabel2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.inputLabel2.Location = New System.Drawing.Point(26, 143)
        Me.inputLabel2.Name = "_Label1_2"
        Me.inputLabel2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.inputLabel2.Size = New System.Drawing.Size(97, 17)
        Me.inputLabel2.TabIndex = 14
        Me.inputLabel2.Text = "¼ 16-30 'luk kum"
        '
        'divider1Segment2
        '
        Me.divider1Segment2.BackColor = System.Drawing.SystemColors.WindowText
        Me.divider1Segment2.Location = New System.Drawing.Point(10, 151)
        Me.divider1Segment2.Name = "_Line1_2"
        Me.divider1Segment2.Size = New System.Drawing.Size(14, 2)
        Me.divider1Segment2.TabIndex = 37
        '
        'inputLabel1
        '
        Me.inputLabel1.AutoSize = True
        Me.inputLabel1.BackColor = System.Drawing.SystemColors.Window
        Me.inputLabel1.Cursor = System.Windows.Forms.Cursors.Default
        Me.inputLabel1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.inputLabel1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.inputLabel1.Location = New System.Drawing.Point(26, 108)
        Me.inputLabel1.Name = "_Label1_1"
        Me.inputLabel1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.inputLabel1.Size = New System.Drawing.Size(95, 17)
        Me.inputLabel1.TabIndex = 13
        Me.inputLabel1.Text = "¼ 46-400 'luk kil"
        '
        'divider1Segment1
        '
        Me.divider1Segment1.BackColor = System.Drawing.SystemColors.WindowText
        Me.divider1Segment1.Location = New System.Drawing.Point(11, 116)
        Me.divider1Segment1.Name = "_Line1_1"
        Me.divider1Segment1.Size = New System.Drawing.Size(14, 1)
        Me.divider1Segment1.TabIndex = 38
        '
        'inputLabel0
        '
        Me.inputLabel0.AutoSize = True
        Me.inputLabel0.BackColor = System.Drawing.SystemColors.Window
        Me.inputLabel0.Cursor = System.Windows.Forms.Cursors.Default
        Me.inputLabel0.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.inputLabel0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.inputLabel0.Location = New System.Drawing.Point(29, 73)
        Me.inputLabel0.Name = "_Label1_0"
        Me.inputLabel0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.inputLabel0.Size = New System.Drawing.Size(98, 17)
        Me.inputLabel0.TabIndex = 12
        Me.inputLabel0.Text = "¼ 100'den ince"
        '
        'divider1Segment0
        '
        Me.divider1Segment0.BackColor = System.Drawing.SystemColors.WindowText
        Me.divider1Segment0.Location = New System.Drawing.Point(13, 80)
        Me.divider1Segment0.Name = "_Line1_0"
        Me.divider1Segment0.Size = New System.Drawing.Size(13, 1)
        Me.divider1Segment0.TabIndex = 39
        '
        'CalculatorForm4
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 16)
        Me.BackColor = System.Drawing.SystemColors.Window
        Me.ClientSize = New System.Drawing.Size(559, 491)
        Me.Controls.Add(Me.CalculateButton)
        Me.Controls.Add(Me.AmountInput9)
        Me.Controls.Add(Me.AmountInput8)
        Me.Controls.Add(Me.AmountInput7)
        Me.Controls.Add(Me.AmountInput6)
        Me.Controls.Add(Me.AmountInput5)
        Me.Controls.Add(Me.AmountInput4)
        Me.Controls.Add(Me.AmountInput3)
        Me.Controls.Add(Me.AmountInput2)
        Me.Controls.Add(Me.AmountInput1)
        Me.Controls.Add(Me.AmountInput0)
        Me.Controls.Add(Me.TitleLabel)
        Me.Controls.Add(Me.InputLabel8)
        Me.Controls.Add(Me.divider2Segment2)
        Me.Controls.Add(Me.divider3Segment2)
        Me.Controls.Add(Me.InputLabel7)
        Me.Controls.Add(Me.InputLabel6)
        Me.Controls.Add(Me.InputLabel5)
        Me.Controls.Add(Me.scaleLabel2)
        Me.Controls.Add(Me.divider2Segment1)
        Me.Controls.Add(Me.divider3Segment1)
        Me.Controls.Add(Me.divider4Segment2)
        Me.Controls.Add(Me.divider1Segment5)
        Me.Controls.Add(Me.scaleLabel1)
        Me.Controls.Add(Me.divider4Segment1)
        Me.Controls.Add(Me.divider4Segment0)
        Me.Controls.Add(Me.divider3Segment0)
        Me.Controls.Add(Me.divider2Segment0)
        Me.Controls.Add(Me.scaleLabel0)
        Me.Controls.Add(Me.inputLabel4)
        Me.Controls.Add(Me.divider1Segment4)
        Me.Controls.Add(Me.inputLabel3)
        Me.Controls.Add(Me.divider1Segment3)
        Me.Controls.Add(Me.inputLabel2)
        Me.Controls.Add(Me.divider1Segment2)
        Me.Controls.Add(Me.inputLabel1)
        Me.Controls.Add(Me.divider1Segment1)
        Me.Controls.Add(Me.inputLabel0)
        Me.Controls.Add(Me.divider1Segment0)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(5, 29)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form104"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Toprak Bünyesinin Bileşimi"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region
End Class
