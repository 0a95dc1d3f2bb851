<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class MainForm2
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
	Public _toolTip As System.Windows.Forms.ToolTip
	Public WithEvents Command1 As System.Windows.Forms.Button
	Public WithEvents GetInput3 As System.Windows.Forms.TextBox
	Public WithEvents GetInput2 As System.Windows.Forms.TextBox
	Public WithEvents _h_h_1 As System.Windows.Forms.TextBox
	Public WithEvents GetInput0 As System.Windows.Forms.TextBox
	Public WithEvents GetDescriptionLabel As System.Windows.Forms.Label
	Public WithEvents GetUnit3Label As System.Windows.Forms.Label
	Public WithEvents GetLine3 As System.Windows.Forms.Label
	Public WithEvents GetUnit2Label As System.Windows.Forms.Label
	Public WithEvents GetLine2 As System.Windows.Forms.Label
	Public WithEvents GetUnit1Label As System.Windows.Forms.Label
	Public WithEvents GetLine1 As System.Windows.Forms.Label
	Public WithEvents GetUnit0Label As System.Windows.Forms.Label
	Public WithEvents _Line1_0 As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm2))
        Me._toolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.Command1 = New System.Windows.Forms.Button()
        Me.GetInput3 = New System.Windows.Forms.TextBox()
        Me.GetInput2 = New System.Windows.Forms.TextBox()
        Me._h_h_1 = New System.Windows.Forms.TextBox()
        Me.GetInput0 = New System.Windows.Forms.TextBox()
        Me.GetDescriptionLabel = New System.Windows.Forms.Label()
        Me.GetUnit3Label = New System.Windows.Forms.Label()
        Me.GetLine3 = New System.Windows.Forms.Label()
        Me.GetUnit2Label = New System.Windows.Forms.Label()
        Me.GetLine2 = New System.Windows.Forms.Label()
        Me.GetUnit1Label = New System.Windows.Forms.Label()
        Me.GetLine1 = New System.Windows.Forms.Label()
        Me.GetUnit0Label = New System.Windows.Forms.Label()
        Me._Line1_0 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Command1
        '
        Me.Command1.BackColor = System.Drawing.SystemColors.Control
        Me.Command1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Command1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command1.Location = New System.Drawing.Point(346, 204)
        Me.Command1.Name = "Command1"
        Me.Command1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command1.Size = New System.Drawing.Size(75, 41)
        Me.Command1.TabIndex = 4
        Me.Command1.Text = "Calcul"
        Me.Command1.UseVisualStyleBackColor = False
        '
        'GetInput3
        '
        Me.GetInput3.AcceptsReturn = True
        Me.GetInput3.BackColor = System.Drawing.SystemColors.Window
        Me.GetInput3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.GetInput3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetInput3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.GetInput3.Location = New System.Drawing.Point(114, 219)
        Me.GetInput3.MaxLength = 0
        Me.GetInput3.Name = "_h_h_3"
        Me.GetInput3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GetInput3.Size = New System.Drawing.Size(30, 25)
        Me.GetInput3.TabIndex = 3
        '
        'GetInput2
        '
        Me.GetInput2.AcceptsReturn = True
        Me.GetInput2.BackColor = System.Drawing.SystemColors.Window
        Me.GetInput2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.GetInput2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetInput2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.GetInput2.Location = New System.Drawing.Point(114, 171)
        Me.GetInput2.MaxLength = 0
        Me.GetInput2.Name = "_h_h_2"
        Me.GetInput2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GetInput2.Size = New System.Drawing.Size(30, 25)
        Me.GetInput2.TabIndex = 2
        '
        '_h_h_1
        '
        Me._h_h_1.AcceptsReturn = True
        Me._h_h_1.BackColor = System.Drawing.SystemColors.Window
        Me._h_h_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._h_h_1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._h_h_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me._h_h_1.Location = New System.Drawing.Point(114, 118)
        Me._h_h_1.MaxLength = 0
        Me._h_h_1.Name = "_h_h_1"
        Me._h_h_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._h_h_1.Size = New System.Drawing.Size(30, 26)
        Me._h_h_1.TabIndex = 1
        '
        'GetInput0
        '
        Me.GetInput0.AcceptsReturn = True
        Me.GetInput0.BackColor = System.Drawing.SystemColors.Window
        Me.GetInput0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.GetInput0.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetInput0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.GetInput0.Location = New System.Drawing.Point(114, 73)
        Me.GetInput0.MaxLength = 0
        Me.GetInput0.Name = "_h_h_0"
        Me.GetInput0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GetInput0.Size = New System.Drawing.Size(30, 25)
        Me.GetInput0.TabIndex = 0
        '
        'GetDescriptionLabel
        '
        Me.GetDescriptionLabel.BackColor = System.Drawing.SystemColors.Window
        Me.GetDescriptionLabel.Cursor = System.Windows.Forms.Cursors.Default
        Me.GetDescriptionLabel.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetDescriptionLabel.ForeColor = System.Drawing.Color.Blue
        Me.GetDescriptionLabel.Location = New System.Drawing.Point(6, 6)
        Me.GetDescriptionLabel.Name = "Label5"
        Me.GetDescriptionLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GetDescriptionLabel.Size = New System.Drawing.Size(416, 54)
        Me.GetDescriptionLabel.TabIndex = 10
        Me.GetDescriptionLabel.Text = "Ajouter ou supprimer un depart"
        '
        'GetUnit3Label
        '
        Me.GetUnit3Label.BackColor = System.Drawing.SystemColors.Window
        Me.GetUnit3Label.Cursor = System.Windows.Forms.Cursors.Default
        Me.GetUnit3Label.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetUnit3Label.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GetUnit3Label.Location = New System.Drawing.Point(61, 217)
        Me.GetUnit3Label.Name = "_Label1_3"
        Me.GetUnit3Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GetUnit3Label.Size = New System.Drawing.Size(41, 25)
        Me.GetUnit3Label.TabIndex = 9
        Me.GetUnit3Label.Text = "Couche"
        '
        'GetLine3
        '
        Me.GetLine3.BackColor = System.Drawing.SystemColors.WindowText
        Me.GetLine3.Location = New System.Drawing.Point(38, 225)
        Me.GetLine3.Name = "_Line1_3"
        Me.GetLine3.Size = New System.Drawing.Size(18, 1)
        Me.GetLine3.TabIndex = 11
        '
        'GetUnit2Label
        '
        Me.GetUnit2Label.BackColor = System.Drawing.SystemColors.Window
        Me.GetUnit2Label.Cursor = System.Windows.Forms.Cursors.Default
        Me.GetUnit2Label.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetUnit2Label.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GetUnit2Label.Location = New System.Drawing.Point(60, 165)
        Me.GetUnit2Label.Name = "_Label1_2"
        Me.GetUnit2Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GetUnit2Label.Size = New System.Drawing.Size(44, 37)
        Me.GetUnit2Label.TabIndex = 8
        Me.GetUnit2Label.Text = "Condition"
        '
        'GetLine2
        '
        Me.GetLine2.BackColor = System.Drawing.SystemColors.WindowText
        Me.GetLine2.Location = New System.Drawing.Point(38, 176)
        Me.GetLine2.Name = "_Line1_2"
        Me.GetLine2.Size = New System.Drawing.Size(17, 1)
        Me.GetLine2.TabIndex = 12
        '
        'GetUnit1Label
        '
        Me.GetUnit1Label.BackColor = System.Drawing.SystemColors.Window
        Me.GetUnit1Label.Cursor = System.Windows.Forms.Cursors.Default
        Me.GetUnit1Label.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetUnit1Label.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GetUnit1Label.Location = New System.Drawing.Point(60, 117)
        Me.GetUnit1Label.Name = "_Label1_1"
        Me.GetUnit1Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GetUnit1Label.Size = New System.Drawing.Size(41, 33)
        Me.GetUnit1Label.TabIndex = 7
        Me.GetUnit1Label.Text = "Lithologue"
        '
        'GetLine1
        '
        Me.GetLine1.BackColor = System.Drawing.SystemColors.WindowText
        Me.GetLine1.Location = New System.Drawing.Point(38, 124)
        Me.GetLine1.Name = "_Line1_1"
        Me.GetLine1.Size = New System.Drawing.Size(17, 2)
        Me.GetLine1.TabIndex = 13
        '
        'GetUnit0Label
        '
        Me.GetUnit0Label.BackColor = System.Drawing.SystemColors.Window
        Me.GetUnit0Label.Cursor = System.Windows.Forms.Cursors.Default
        Me.GetUnit0Label.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetUnit0Label.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GetUnit0Label.Location = New System.Drawing.Point(61, 71)
        Me.GetUnit0Label.Name = "_Label1_0"
        Me.GetUnit0Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GetUnit0Label.Size = New System.Drawing.Size(39, 32)
        Me.GetUnit0Label.TabIndex = 6
        Me.GetUnit0Label.Text = "Debit"
        '
        '_Line1_0
        '
        Me._Line1_0.BackColor = System.Drawing.SystemColors.WindowText
        Me._Line1_0.Location = New System.Drawing.Point(38, 80)
        Me._Line1_0.Name = "_Line1_0"
        Me._Line1_0.Size = New System.Drawing.Size(18, 1)
        Me._Line1_0.TabIndex = 14
        '
        'MainForm2
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 16)
        Me.BackColor = System.Drawing.SystemColors.Window
        Me.ClientSize = New System.Drawing.Size(433, 296)
        Me.Controls.Add(Me.Command1)
        Me.Controls.Add(Me.GetInput3)
        Me.Controls.Add(Me.GetInput2)
        Me.Controls.Add(Me._h_h_1)
        Me.Controls.Add(Me.GetInput0)
        Me.Controls.Add(Me.GetDescriptionLabel)
        Me.Controls.Add(Me.GetUnit3Label)
        Me.Controls.Add(Me.GetLine3)
        Me.Controls.Add(Me.GetUnit2Label)
        Me.Controls.Add(Me.GetLine2)
        Me.Controls.Add(Me.GetUnit1Label)
        Me.Controls.Add(Me.GetLine1)
        Me.Controls.Add(Me.GetUnit0Label)
        Me.Controls.Add(Me._Line1_0)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(4, 28)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ConsumPart"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Bilans"
        Me.ResumeLayout(False)

    End Sub
#End Region
End Class
