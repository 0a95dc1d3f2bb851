<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Friend Class CalculatorForm2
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
	Public HelpToolTip As System.Windows.Forms.ToolTip
	Public WithEvents CloseButton As System.Windows.Forms.Button
	Public WithEvents CalculateButton As System.Windows.Forms.Button
	Public WithEvents ValueTextBox As System.Windows.Forms.TextBox
	Public WithEvents QuantityTextBox As System.Windows.Forms.TextBox
	Public WithEvents DescriptionLabel As System.Windows.Forms.Label
	Public WithEvents BottomRule As System.Windows.Forms.Label
	Public WithEvents LowerLeftRule As System.Windows.Forms.Label
	Public WithEvents UpperLeftRule As System.Windows.Forms.Label
	Public WithEvents AmountLabel As System.Windows.Forms.Label
	Public WithEvents SmallBottomRule As System.Windows.Forms.Label
	Public WithEvents MidRule As System.Windows.Forms.Label
	Public WithEvents LeftRuleMiddle As System.Windows.Forms.Label
	Public WithEvents TopLeftRule As System.Windows.Forms.Label
	Public WithEvents TotalLabel As System.Windows.Forms.Label
	Public WithEvents SmallTopRule As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CalculatorForm2))
        Me.HelpToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.CloseButton = New System.Windows.Forms.Button
        Me.CalculateButton = New System.Windows.Forms.Button
        Me.ValueTextBox = New System.Windows.Forms.TextBox
        Me.QuantityTextBox = New System.Windows.Forms.TextBox
        Me.DescriptionLabel = New System.Windows.Forms.Label
        Me.BottomRule = New System.Windows.Forms.Label
        Me.LowerLeftRule = New System.Windows.Forms.Label
        Me.UpperLeftRule = New System.Windows.Forms.Label
        Me.AmountLabel = New System.Windows.Forms.Label
        Me.SmallBottomRule = New System.Windows.Forms.Label
        Me.MidRule = New System.Windows.Forms.Label
        Me.LeftRuleMiddle = New System.Windows.Forms.Label
        Me.TopLeftRule = New System.Windows.Forms.Label
        Me.TotalLabel = New System.Windows.Forms.Label
        Me.SmallTopRule = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'CloseButton
        '
        Me.CloseButton.BackColor = System.Drawing.SystemColors.Control
        Me.CloseButton.Cursor = System.Windows.Forms.Cursors.Default
        Me.CloseButton.Font = New System.Drawing.Font(ResourceStrings.GetString(634684799), 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CloseButton.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CloseButton.Location = New System.Drawing.Point(329, 159)
        Me.CloseButton.Name = ResourceStrings.GetString(634657488)
        Me.CloseButton.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CloseButton.Size = New System.Drawing.Size(72, 42)
        Me.CloseButton.TabIndex = 3
        Me.CloseButton.Text = ResourceStrings.GetString(634723207)
        Me.CloseButton.UseVisualStyleBackColor = False
        '
        'CalculateButton
        '
        Me.CalculateButton.BackColor = System.Drawing.SystemColors.Control
        Me.CalculateButton.Cursor = System.Windows.Forms.Cursors.Default
        Me.CalculateButton.Font = New System.Drawing.Font(ResourceStrings.GetString(634684799), 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CalculateButton.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CalculateButton.Location = New System.Drawing.Point(330, 102)
        Me.CalculateButton.Name = ResourceStrings.GetString(634684779)
        Me.CalculateButton.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CalculateButton.Size = New System.Drawing.Size(72, 42)
        Me.CalculateButton.TabIndex = 2
        Me.CalculateButton.Text = ResourceStrings.GetString(634684772)
        Me.CalculateButton.UseVisualStyleBackColor = False
        '
        'ValueTextBox
        '
        Me.ValueTextBox.AcceptsReturn = True
        Me.ValueTextBox.BackColor = System.Drawing.SystemColors.Window
        Me.ValueTextBox.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.ValueTextBox.Font = New System.Drawing.Font(ResourceStrings.GetString(634684799), 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ValueTextBox.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ValueTextBox.Location = New System.Drawing.Point(110, 135)
        Me.ValueTextBox.MaxLength = 0
        Me.ValueTextBox.Name = ResourceStrings.GetString(634722931)
        Me.ValueTextBox.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ValueTextBox.Size = New System.Drawing.Size(30, 35)
        Me.ValueTextBox.TabIndex = 1
        '
        'QuantityTextBox
        '
        Me.QuantityTextBox.AcceptsReturn = True
        Me.QuantityTextBox.BackColor = System.Drawing.SystemColors.Window
        Me.QuantityTextBox.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.QuantityTextBox.Font = New System.Drawing.Font(ResourceStrings.GetString(634684799), 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.QuantityTextBox.ForeColor = System.Drawing.SystemColors.WindowText
        Me.QuantityTextBox.Location = New System.Drawing.Point(110, 73)
        Me.QuantityTextBox.MaxLength = 0
        Me.QuantityTextBox.Name = ResourceStrings.GetString(634722926)
        Me.QuantityTextBox.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.QuantityTextBox.Size = New System.Drawing.Size(30, 34)
        Me.QuantityTextBox.TabIndex = 0
        '
        'DescriptionLabel
        '
        Me.DescriptionLabel.BackColor = System.Drawing.SystemColors.Window
        Me.DescriptionLabel.Cursor = System.Windows.Forms.Cursors.Default
        Me.DescriptionLabel.Font = New System.Drawing.Font(ResourceStrings.GetString(634684799), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DescriptionLabel.ForeColor = System.Drawing.Color.Blue
        Me.DescriptionLabel.Location = New System.Drawing.Point(5, 4)
        Me.DescriptionLabel.Name = ResourceStrings.GetString(634684854)
        Me.DescriptionLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DescriptionLabel.Size = New System.Drawing.Size(389, 60)
        Me.DescriptionLabel.TabIndex = 6
        Me.DescriptionLabel.Text = ResourceStrings.GetString(634684833)
        '
        'BottomRule
        '
        Me.BottomRule.BackColor = System.Drawing.SystemColors.WindowText
        Me.BottomRule.Location = New System.Drawing.Point(66, 153)
        Me.BottomRule.Name = ResourceStrings.GetString(634722905)
        Me.BottomRule.Size = New System.Drawing.Size(23, 1)
        Me.BottomRule.TabIndex = 7
        '
        'LowerLeftRule
        '
        Me.LowerLeftRule.BackColor = System.Drawing.SystemColors.WindowText
        Me.LowerLeftRule.Location = New System.Drawing.Point(40, 175)
        Me.LowerLeftRule.Name = ResourceStrings.GetString(634685251)
        Me.LowerLeftRule.Size = New System.Drawing.Size(1, 18)
        Me.LowerLeftRule.TabIndex = 8
        '
        'UpperLeftRule
        '
        Me.UpperLeftRule.BackColor = System.Drawing.SystemColors.WindowText
        Me.UpperLeftRule.Location = New System.Drawing.Point(40, 130)
        Me.UpperLeftRule.Name = ResourceStrings.GetString(634685302)
        Me.UpperLeftRule.Size = New System.Drawing.Size(1, 15)
        Me.UpperLeftRule.TabIndex = 9
        '
        'AmountLabel
        '
        Me.AmountLabel.BackColor = System.Drawing.SystemColors.Window
        Me.AmountLabel.Cursor = System.Windows.Forms.Cursors.Default
        Me.AmountLabel.Font = New System.Drawing.Font(ResourceStrings.GetString(634684799), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AmountLabel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.AmountLabel.Location = New System.Drawing.Point(36, 146)
        Me.AmountLabel.Name = ResourceStrings.GetString(634684604)
        Me.AmountLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.AmountLabel.Size = New System.Drawing.Size(30, 26)
        Me.AmountLabel.TabIndex = 5
        Me.AmountLabel.Text = ResourceStrings.GetString(634661373)
        '
        'SmallBottomRule
        '
        Me.SmallBottomRule.BackColor = System.Drawing.SystemColors.WindowText
        Me.SmallBottomRule.Location = New System.Drawing.Point(19, 151)
        Me.SmallBottomRule.Name = ResourceStrings.GetString(634684611)
        Me.SmallBottomRule.Size = New System.Drawing.Size(12, 2)
        Me.SmallBottomRule.TabIndex = 10
        '
        'MidRule
        '
        Me.MidRule.BackColor = System.Drawing.SystemColors.WindowText
        Me.MidRule.Location = New System.Drawing.Point(66, 86)
        Me.MidRule.Name = ResourceStrings.GetString(634722890)
        Me.MidRule.Size = New System.Drawing.Size(23, 1)
        Me.MidRule.TabIndex = 11
        '
        'LeftRuleMiddle
        '
        Me.LeftRuleMiddle.BackColor = System.Drawing.SystemColors.WindowText
        Me.LeftRuleMiddle.Location = New System.Drawing.Point(40, 102)
        Me.LeftRuleMiddle.Name = ResourceStrings.GetString(634708165)
        Me.LeftRuleMiddle.Size = New System.Drawing.Size(1, 19)
        Me.LeftRuleMiddle.TabIndex = 12
        '
        'TopLeftRule
        '
        Me.TopLeftRule.BackColor = System.Drawing.SystemColors.WindowText
        Me.TopLeftRule.Location = New System.Drawing.Point(40, 63)
        Me.TopLeftRule.Name = ResourceStrings.GetString(634708028)
        Me.TopLeftRule.Size = New System.Drawing.Size(1, 15)
        Me.TopLeftRule.TabIndex = 13
        '
        'TotalLabel
        '
        Me.TotalLabel.BackColor = System.Drawing.SystemColors.Window
        Me.TotalLabel.Cursor = System.Windows.Forms.Cursors.Default
        Me.TotalLabel.Font = New System.Drawing.Font(ResourceStrings.GetString(634684799), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TotalLabel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TotalLabel.Location = New System.Drawing.Point(36, 79)
        Me.TotalLabel.Name = ResourceStrings.GetString(634685224)
        Me.TotalLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TotalLabel.Size = New System.Drawing.Size(26, 22)
        Me.TotalLabel.TabIndex = 4
        Me.TotalLabel.Text = ResourceStrings.GetString(634690753)
        '
        'SmallTopRule
        '
        Me.SmallTopRule.BackColor = System.Drawing.SystemColors.WindowText
        Me.SmallTopRule.Location = New System.Drawing.Point(19, 84)
        Me.SmallTopRule.Name = ResourceStrings.GetString(634708392)
        Me.SmallTopRule.Size = New System.Drawing.Size(12, 1)
        Me.SmallTopRule.TabIndex = 14
        '
        'CalculatorForm2
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 16)
        Me.BackColor = System.Drawing.SystemColors.Window
        Me.ClientSize = New System.Drawing.Size(407, 249)
        Me.Controls.Add(Me.CloseButton)
        Me.Controls.Add(Me.CalculateButton)
        Me.Controls.Add(Me.ValueTextBox)
        Me.Controls.Add(Me.QuantityTextBox)
        Me.Controls.Add(Me.DescriptionLabel)
        Me.Controls.Add(Me.BottomRule)
        Me.Controls.Add(Me.LowerLeftRule)
        Me.Controls.Add(Me.UpperLeftRule)
        Me.Controls.Add(Me.AmountLabel)
        Me.Controls.Add(Me.SmallBottomRule)
        Me.Controls.Add(Me.MidRule)
        Me.Controls.Add(Me.LeftRuleMiddle)
        Me.Controls.Add(Me.TopLeftRule)
        Me.Controls.Add(Me.TotalLabel)
        Me.Controls.Add(Me.SmallTopRule)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font(ResourceStrings.GetString(634684799), 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject(ResourceStrings.GetString(634683753)), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(4, 28)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = ResourceStrings.GetString(634722875)
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = ResourceStrings.GetString(634722865)
        Me.ResumeLayout(False)

    End Sub
#End Region 
End Class
