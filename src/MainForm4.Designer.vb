Partial Class MainForm4
#Region "Windows Form Designer generated code "
	Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing AndAlso components IsNot Nothing Then
			components.Dispose()
		End If
		MyBase.Dispose(Disposing)
	End Sub

	Private components As System.ComponentModel.IContainer

	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm4))
		Me.HintProvider = New System.Windows.Forms.ToolTip(Me.components)
		Me.CalculateButton = New System.Windows.Forms.Button
		Me.ValueInput6 = New System.Windows.Forms.TextBox
		Me.ValueInput5 = New System.Windows.Forms.TextBox
		Me.ValueInput4 = New System.Windows.Forms.TextBox
		Me.ValueInput3 = New System.Windows.Forms.TextBox
		Me.ValueInput2 = New System.Windows.Forms.TextBox
		Me.ValueInput1 = New System.Windows.Forms.TextBox
		Me._nit_0 = New System.Windows.Forms.TextBox
		Me.TitleLabel = New System.Windows.Forms.Label
		Me.Separator17 = New System.Windows.Forms.Label
		Me.Separator18 = New System.Windows.Forms.Label
		Me.Caption15 = New System.Windows.Forms.Label
		Me.Separator19 = New System.Windows.Forms.Label
		Me.Separator20 = New System.Windows.Forms.Label
		Me._Label1_3 = New System.Windows.Forms.Label
		Me.Separator21 = New System.Windows.Forms.Label
		Me.Separator22 = New System.Windows.Forms.Label
		Me._Label1_2 = New System.Windows.Forms.Label
		Me.Separator23 = New System.Windows.Forms.Label
		Me._Line1_0 = New System.Windows.Forms.Label
		Me.Caption12 = New System.Windows.Forms.Label
		Me.Separator25 = New System.Windows.Forms.Label
		Me._Label1_1 = New System.Windows.Forms.Label
		Me.Caption10 = New System.Windows.Forms.Label
		Me.Separator26 = New System.Windows.Forms.Label
		Me.Separator27 = New System.Windows.Forms.Label
		Me.Caption9 = New System.Windows.Forms.Label
		Me.SuspendLayout()
		'
		'CalculateButton
		'
		Me.CalculateButton.BackColor = System.Drawing.SystemColors.Control
		Me.CalculateButton.Cursor = System.Windows.Forms.Cursors.Default
		Me.CalculateButton.Font = New System.Drawing.Font("Calibri", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.CalculateButton.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CalculateButton.Location = New System.Drawing.Point(410, 325)
		Me.CalculateButton.Name = "_Command1"
		Me.CalculateButton.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CalculateButton.Size = New System.Drawing.Size(98, 41)
		Me.CalculateButton.TabIndex = 7
		Me.CalculateButton.Text = "Calculs/Fermer"
		Me.CalculateButton.UseVisualStyleBackColor = False
		'
		'ValueInput6
		'
		Me.ValueInput6.AcceptsReturn = True
		Me.ValueInput6.BackColor = System.Drawing.SystemColors.Window
		Me.ValueInput6.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.ValueInput6.Font = New System.Drawing.Font("Calibri", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ValueInput6.ForeColor = System.Drawing.SystemColors.WindowText
		Me.ValueInput6.Location = New System.Drawing.Point(176, 338)
		Me.ValueInput6.MaxLength = 0
		Me.ValueInput6.Name = "_nit_6"
		Me.ValueInput6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ValueInput6.Size = New System.Drawing.Size(35, 29)
		Me.ValueInput6.TabIndex = 6
		'
		'ValueInput5
		'
		Me.ValueInput5.AcceptsReturn = True
		Me.ValueInput5.BackColor = System.Drawing.SystemColors.Window
		Me.ValueInput5.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.ValueInput5.Font = New System.Drawing.Font("Calibri", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ValueInput5.ForeColor = System.Drawing.SystemColors.WindowText
		Me.ValueInput5.Location = New System.Drawing.Point(176, 292)
		Me.ValueInput5.MaxLength = 0
		Me.ValueInput5.Name = "_nit_5"
		Me.ValueInput5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ValueInput5.Size = New System.Drawing.Size(35, 29)
		Me.ValueInput5.TabIndex = 5
		'
		'ValueInput4
		'
		Me.ValueInput4.AcceptsReturn = True
		Me.ValueInput4.BackColor = System.Drawing.SystemColors.Window
		Me.ValueInput4.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.ValueInput4.Font = New System.Drawing.Font("Calibri", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ValueInput4.ForeColor = System.Drawing.SystemColors.WindowText
		Me.ValueInput4.Location = New System.Drawing.Point(176, 255)
		Me.ValueInput4.MaxLength = 0
		Me.ValueInput4.Name = "_nit_4"
		Me.ValueInput4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ValueInput4.Size = New System.Drawing.Size(35, 29)
		Me.ValueInput4.TabIndex = 4
		'
		'ValueInput3
		'
		Me.ValueInput3.AcceptsReturn = True
		Me.ValueInput3.BackColor = System.Drawing.SystemColors.Window
		Me.ValueInput3.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.ValueInput3.Font = New System.Drawing.Font("Calibri", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ValueInput3.ForeColor = System.Drawing.SystemColors.WindowText
		Me.ValueInput3.Location = New System.Drawing.Point(176, 213)
		Me.ValueInput3.MaxLength = 0
		Me.ValueInput3.Name = "_nit_3"
		Me.ValueInput3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ValueInput3.Size = New System.Drawing.Size(35, 29)
		Me.ValueInput3.TabIndex = 3
		'
		'ValueInput2
		'
		Me.ValueInput2.AcceptsReturn = True
		Me.ValueInput2.BackColor = System.Drawing.SystemColors.Window
		Me.ValueInput2.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.ValueInput2.Font = New System.Drawing.Font("Calibri", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ValueInput2.ForeColor = System.Drawing.SystemColors.WindowText
		Me.ValueInput2.Location = New System.Drawing.Point(176, 175)
		Me.ValueInput2.MaxLength = 0
		Me.ValueInput2.Name = "_nit_2"
		Me.ValueInput2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ValueInput2.Size = New System.Drawing.Size(35, 29)
		Me.ValueInput2.TabIndex = 2
		'
		'ValueInput1
		'
		Me.ValueInput1.AcceptsReturn = True
		Me.ValueInput1.BackColor = System.Drawing.SystemColors.Window
		Me.ValueInput1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.ValueInput1.Font = New System.Drawing.Font("Calibri", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ValueInput1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.ValueInput1.Location = New System.Drawing.Point(176, 127)
		Me.ValueInput1.MaxLength = 0
		Me.ValueInput1.Name = "_nit_1"
		Me.ValueInput1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ValueInput1.Size = New System.Drawing.Size(35, 29)
		Me.ValueInput1.TabIndex = 1
		'
		'_nit_0
		'
		Me._nit_0.AcceptsReturn = True
		Me._nit_0.BackColor = System.Drawing.SystemColors.Window
		Me._nit_0.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._nit_0.Font = New System.Drawing.Font("Calibri", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._nit_0.ForeColor = System.Drawing.SystemColors.WindowText
		Me._nit_0.Location = New System.Drawing.Point(176, 71)
		Me._nit_0.MaxLength = 0
		Me._nit_0.Name = "_nit_0"
		Me._nit_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._nit_0.Size = New System.Drawing.Size(35, 29)
		Me._nit_0.TabIndex = 0
		'
		'TitleLabel
		'
		Me.TitleLabel.BackColor = System.Drawing.SystemColors.Window
		Me.TitleLabel.Cursor = System.Windows.Forms.Cursors.Default
		Me.TitleLabel.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TitleLabel.ForeColor = System.Drawing.Color.Blue
		Me.TitleLabel.Location = New System.Drawing.Point(6, 5)
		Me.TitleLabel.Name = "Label5"
		Me.TitleLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TitleLabel.Size = New System.Drawing.Size(500, 54)
		Me.TitleLabel.TabIndex = 16
		Me.TitleLabel.Text = "Entrer le nombre d'élèves qui ont choisi chaque sport."
		'
		'Separator17
		'
		Me.Separator17.BackColor = System.Drawing.SystemColors.WindowText
		Me.Separator17.Location = New System.Drawing.Point(29, 242)
		Me.Separator17.Name = "_Line5_3"
		Me.Separator17.Size = New System.Drawing.Size(1, 14)
		Me.Separator17.TabIndex = 17
		'
		'Separator18
		'
		Me.Separator18.BackColor = System.Drawing.SystemColors.WindowText
		Me.Separator18.Location = New System.Drawing.Point(12, 263)
		Me.Separator18.Name = "_Line1_4"
		Me.Separator18.Size = New System.Drawing.Size(14, 2)
		Me.Separator18.TabIndex = 18
		'
		'Caption15
		'
		Me.Caption15.BackColor = System.Drawing.SystemColors.Window
		Me.Caption15.Cursor = System.Windows.Forms.Cursors.Default
		Me.Caption15.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Caption15.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Caption15.Location = New System.Drawing.Point(26, 257)
		Me.Caption15.Name = "_Label1_4"
		Me.Caption15.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Caption15.Size = New System.Drawing.Size(138, 27)
		Me.Caption15.TabIndex = 15
		Me.Caption15.Text = "Tennis de table"
		'
		'Separator19
		'
		Me.Separator19.BackColor = System.Drawing.SystemColors.WindowText
		Me.Separator19.Location = New System.Drawing.Point(26, 199)
		Me.Separator19.Name = "_Line5_2"
		Me.Separator19.Size = New System.Drawing.Size(2, 14)
		Me.Separator19.TabIndex = 19
		'
		'Separator20
		'
		Me.Separator20.BackColor = System.Drawing.SystemColors.WindowText
		Me.Separator20.Location = New System.Drawing.Point(8, 220)
		Me.Separator20.Name = "_Line1_3"
		Me.Separator20.Size = New System.Drawing.Size(15, 2)
		Me.Separator20.TabIndex = 20
		'
		'_Label1_3
		'
		Me._Label1_3.BackColor = System.Drawing.SystemColors.Window
		Me._Label1_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_3.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label1_3.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label1_3.Location = New System.Drawing.Point(24, 214)
		Me._Label1_3.Name = "_Label1_3"
		Me._Label1_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_3.Size = New System.Drawing.Size(138, 28)
		Me._Label1_3.TabIndex = 14
		Me._Label1_3.Text = "Football"
		'
		'Separator21
		'
		Me.Separator21.BackColor = System.Drawing.SystemColors.WindowText
		Me.Separator21.Location = New System.Drawing.Point(28, 160)
		Me.Separator21.Name = "_Line5_1"
		Me.Separator21.Size = New System.Drawing.Size(1, 14)
		Me.Separator21.TabIndex = 21
		'
		'Separator22
		'
		Me.Separator22.BackColor = System.Drawing.SystemColors.WindowText
		Me.Separator22.Location = New System.Drawing.Point(11, 181)
		Me.Separator22.Name = "_Line1_2"
		Me.Separator22.Size = New System.Drawing.Size(14, 1)
		Me.Separator22.TabIndex = 22
		'
		'_Label1_2
		'
		Me._Label1_2.BackColor = System.Drawing.SystemColors.Window
		Me._Label1_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_2.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label1_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label1_2.Location = New System.Drawing.Point(26, 175)
		Me._Label1_2.Name = "_Label1_2"
		Me._Label1_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_2.Size = New System.Drawing.Size(138, 28)
		Me._Label1_2.TabIndex = 13
		Me._Label1_2.Text = "Basketball"
		'
		'Separator23
		'
		Me.Separator23.BackColor = System.Drawing.SystemColors.WindowText
		Me.Separator23.Location = New System.Drawing.Point(29, 112)
		Me.Separator23.Name = "_Line5_0"
		Me.Separator23.Size = New System.Drawing.Size(1, 14)
		Me.Separator23.TabIndex = 23
		'
		'_Line1_0
		'
		Me._Line1_0.BackColor = System.Drawing.SystemColors.WindowText
		Me._Line1_0.Location = New System.Drawing.Point(13, 81)
		Me._Line1_0.Name = "_Line1_0"
		Me._Line1_0.Size = New System.Drawing.Size(13, 1)
		Me._Line1_0.TabIndex = 24
		'
		'Caption12
		'
		Me.Caption12.BackColor = System.Drawing.SystemColors.Window
		Me.Caption12.Cursor = System.Windows.Forms.Cursors.Default
		Me.Caption12.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Caption12.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Caption12.Location = New System.Drawing.Point(29, 74)
		Me.Caption12.Name = "_Label1_0"
		Me.Caption12.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Caption12.Size = New System.Drawing.Size(134, 29)
		Me.Caption12.TabIndex = 12
		Me.Caption12.Text = "Badminton"
		'
		'Separator25
		'
		Me.Separator25.BackColor = System.Drawing.SystemColors.WindowText
		Me.Separator25.Location = New System.Drawing.Point(12, 133)
		Me.Separator25.Name = "_Line1_1"
		Me.Separator25.Size = New System.Drawing.Size(14, 1)
		Me.Separator25.TabIndex = 25
		'
		'_Label1_1
		'
		Me._Label1_1.BackColor = System.Drawing.SystemColors.Window
		Me._Label1_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_1.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label1_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label1_1.Location = New System.Drawing.Point(26, 127)
		Me._Label1_1.Name = "_Label1_1"
		Me._Label1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_1.Size = New System.Drawing.Size(138, 28)
		Me._Label1_1.TabIndex = 11
		Me._Label1_1.Text = "Football"
		'
		'Caption10
		'
		Me.Caption10.BackColor = System.Drawing.SystemColors.Window
		Me.Caption10.Cursor = System.Windows.Forms.Cursors.Default
		Me.Caption10.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Caption10.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Caption10.Location = New System.Drawing.Point(23, 292)
		Me.Caption10.Name = "_Label2_1"
		Me.Caption10.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Caption10.Size = New System.Drawing.Size(128, 32)
		Me.Caption10.TabIndex = 10
		Me.Caption10.Text = "Handball"
		'
		'Separator26
		'
		Me.Separator26.BackColor = System.Drawing.SystemColors.WindowText
		Me.Separator26.Location = New System.Drawing.Point(7, 300)
		Me.Separator26.Name = "_Line1_5"
		Me.Separator26.Size = New System.Drawing.Size(13, 0)
		Me.Separator26.TabIndex = 26
		'
		'Separator27
		'
		Me.Separator27.BackColor = System.Drawing.SystemColors.WindowText
		Me.Separator27.Location = New System.Drawing.Point(7, 345)
		Me.Separator27.Name = "_Line2_1"
		Me.Separator27.Size = New System.Drawing.Size(19, 1)
		Me.Separator27.TabIndex = 27
		'
		'Caption9
		'
		Me.Caption9.BackColor = System.Drawing.SystemColors.Window
		Me.Caption9.Cursor = System.Windows.Forms.Cursors.Default
		Me.Caption9.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Caption9.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Caption9.Location = New System.Drawing.Point(26, 336)
		Me.Caption9.Name = "_Label1_5"
		Me.Caption9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Caption9.Size = New System.Drawing.Size(119, 26)
		Me.Caption9.TabIndex = 9
		Me.Caption9.Text = "Natation"
		'
		'MainForm4
		'
		Me.AutoScaleBaseSize = New System.Drawing.Size(6, 16)
		Me.BackColor = System.Drawing.SystemColors.Window
		Me.ClientSize = New System.Drawing.Size(515, 377)
		Me.Controls.Add(CalculateButton)
		Me.Controls.Add(ValueInput6)
		Me.Controls.Add(ValueInput5)
		Me.Controls.Add(ValueInput4)
		Me.Controls.Add(ValueInput3)
		Me.Controls.Add(ValueInput2)
		Me.Controls.Add(ValueInput1)
		Me.Controls.Add(_nit_0)
		Me.Controls.Add(TitleLabel)
		Me.Controls.Add(Separator17)
		Me.Controls.Add(Separator18)
		Me.Controls.Add(Caption15)
		Me.Controls.Add(Separator19)
		Me.Controls.Add(Separator20)
		Me.Controls.Add(_Label1_3)
		Me.Controls.Add(Separator21)
		Me.Controls.Add(Separator22)
		Me.Controls.Add(_Label1_2)
		Me.Controls.Add(Separator23)
		Me.Controls.Add(_Line1_0)
		Me.Controls.Add(Caption12)
		Me.Controls.Add(Separator25)
		Me.Controls.Add(_Label1_1)
		Me.Controls.Add(Caption10)
		Me.Controls.Add(Separator26)
		Me.Controls.Add(Separator27)
		Me.Controls.Add(Caption9)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Font = New System.Drawing.Font("Calibri", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
		Me.Icon = CType(resources.GetObject("Form1.Icon"), System.Drawing.Icon)
		Me.Location = New System.Drawing.Point(4, 28)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "Form1"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "Pourcentage des sports choisis"
		Me.ResumeLayout(False)

	End Sub
	Public HintProvider As System.Windows.Forms.ToolTip
	Public WithEvents CalculateButton As System.Windows.Forms.Button
	Public WithEvents ValueInput6 As System.Windows.Forms.TextBox
	Public WithEvents ValueInput5 As System.Windows.Forms.TextBox
	Public WithEvents ValueInput4 As System.Windows.Forms.TextBox
	Public WithEvents ValueInput3 As System.Windows.Forms.TextBox
	Public WithEvents ValueInput2 As System.Windows.Forms.TextBox
	Public WithEvents ValueInput1 As System.Windows.Forms.TextBox
	Public WithEvents _nit_0 As System.Windows.Forms.TextBox
	Public WithEvents TitleLabel As System.Windows.Forms.Label
	Public WithEvents Separator17 As System.Windows.Forms.Label
	Public WithEvents Separator18 As System.Windows.Forms.Label
	Public WithEvents Caption15 As System.Windows.Forms.Label
	Public WithEvents Separator19 As System.Windows.Forms.Label
	Public WithEvents Separator20 As System.Windows.Forms.Label
	Public WithEvents _Label1_3 As System.Windows.Forms.Label
	Public WithEvents Separator21 As System.Windows.Forms.Label
	Public WithEvents Separator22 As System.Windows.Forms.Label
	Public WithEvents _Label1_2 As System.Windows.Forms.Label
	Public WithEvents Separator23 As System.Windows.Forms.Label
	Public WithEvents _Line1_0 As System.Windows.Forms.Label
	Public WithEvents Caption12 As System.Windows.Forms.Label
	Public WithEvents Separator25 As System.Windows.Forms.Label
	Public WithEvents _Label1_1 As System.Windows.Forms.Label
	Public WithEvents Caption10 As System.Windows.Forms.Label
	Public WithEvents Separator26 As System.Windows.Forms.Label
	Public WithEvents Separator27 As System.Windows.Forms.Label
	Public WithEvents Caption9 As System.Windows.Forms.Label
#End Region
End Class
