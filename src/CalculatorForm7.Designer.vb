Partial Class CalculatorForm7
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
    Public HelpTips As System.Windows.Forms.ToolTip
    Public WithEvents CalculateButton As System.Windows.Forms.Button
    Public WithEvents FirstInputBox As System.Windows.Forms.TextBox
    Public WithEvents SecondInputBox As System.Windows.Forms.TextBox
    Public WithEvents ThirdInputBox As System.Windows.Forms.TextBox
    Public WithEvents NoticeLabel As System.Windows.Forms.Label
    Public WithEvents FirstInputCaption As System.Windows.Forms.Label
    Public WithEvents FirstRule As System.Windows.Forms.Label
    Public WithEvents SecondInputCaption As System.Windows.Forms.Label
    Public WithEvents SecondRule As System.Windows.Forms.Label
    Public WithEvents ThirdRule As System.Windows.Forms.Label
    Public WithEvents ThirdInputCaption As System.Windows.Forms.Label
    Public WithEvents FourthRule As System.Windows.Forms.Label
    Public WithEvents ResultLabel As System.Windows.Forms.Label
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CalculatorForm7))
        Me.HelpTips = New System.Windows.Forms.ToolTip(Me.components)
        Me.CalculateButton = New System.Windows.Forms.Button
        Me.FirstInputBox = New System.Windows.Forms.TextBox
        Me.SecondInputBox = New System.Windows.Forms.TextBox
        Me.ThirdInputBox = New System.Windows.Forms.TextBox
        Me.NoticeLabel = New System.Windows.Forms.Label
        Me.FirstInputCaption = New System.Windows.Forms.Label
        Me.FirstRule = New System.Windows.Forms.Label
        Me.SecondInputCaption = New System.Windows.Forms.Label
        Me.SecondRule = New System.Windows.Forms.Label
        Me.ThirdRule = New System.Windows.Forms.Label
        Me.ThirdInputCaption = New System.Windows.Forms.Label
        Me.FourthRule = New System.Windows.Forms.Label
        Me.ResultLabel = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'Command1
        '
        Me.CalculateButton.BackColor = System.Drawing.SystemColors.Control
        Me.CalculateButton.Cursor = System.Windows.Forms.Cursors.Default
        Me.CalculateButton.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CalculateButton.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CalculateButton.Location = New System.Drawing.Point(335, 229)
        Me.CalculateButton.Name = "Command1"
        Me.CalculateButton.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CalculateButton.Size = New System.Drawing.Size(101, 36)
        Me.CalculateButton.TabIndex = 3
        Me.CalculateButton.Text = "alternativ"
        Me.CalculateButton.UseVisualStyleBackColor = False
        '
        '_comp_con_32
        '
        Me.FirstInputBox.AcceptsReturn = True
        Me.FirstInputBox.BackColor = System.Drawing.SystemColors.Window
        Me.FirstInputBox.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.FirstInputBox.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FirstInputBox.ForeColor = System.Drawing.SystemColors.WindowText
        Me.FirstInputBox.Location = New System.Drawing.Point(139, 95)
        Me.FirstInputBox.MaxLength = 0
        Me.FirstInputBox.Name = "_comp_con_32"
        Me.FirstInputBox.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FirstInputBox.Size = New System.Drawing.Size(31, 26)
        Me.FirstInputBox.TabIndex = 0
        '
        '_comp_con_33
        '
        Me.SecondInputBox.AcceptsReturn = True
        Me.SecondInputBox.BackColor = System.Drawing.SystemColors.Window
        Me.SecondInputBox.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.SecondInputBox.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SecondInputBox.ForeColor = System.Drawing.SystemColors.WindowText
        Me.SecondInputBox.Location = New System.Drawing.Point(139, 127)
        Me.SecondInputBox.MaxLength = 0
        Me.SecondInputBox.Name = "_comp_con_33"
        Me.SecondInputBox.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SecondInputBox.Size = New System.Drawing.Size(31, 26)
        Me.SecondInputBox.TabIndex = 1
        '
        '_comp_con_34
        '
        Me.ThirdInputBox.AcceptsReturn = True
        Me.ThirdInputBox.BackColor = System.Drawing.SystemColors.Window
        Me.ThirdInputBox.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.ThirdInputBox.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ThirdInputBox.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ThirdInputBox.Location = New System.Drawing.Point(139, 159)
        Me.ThirdInputBox.MaxLength = 0
        Me.ThirdInputBox.Name = "_comp_con_34"
        Me.ThirdInputBox.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ThirdInputBox.Size = New System.Drawing.Size(31, 26)
        Me.ThirdInputBox.TabIndex = 2
        '
        'Label5
        '
        Me.NoticeLabel.BackColor = System.Drawing.SystemColors.Window
        Me.NoticeLabel.Cursor = System.Windows.Forms.Cursors.Default
        Me.NoticeLabel.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NoticeLabel.ForeColor = System.Drawing.Color.Red
        Me.NoticeLabel.Location = New System.Drawing.Point(7, 5)
        Me.NoticeLabel.Name = "Label5"
        Me.NoticeLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.NoticeLabel.Size = New System.Drawing.Size(424, 73)
        Me.NoticeLabel.TabIndex = 9
        Me.NoticeLabel.Text = resources.GetString("Label5.Text")
        '
        '_Label1_46
        '
        Me.FirstInputCaption.BackColor = System.Drawing.SystemColors.Window
        Me.FirstInputCaption.Cursor = System.Windows.Forms.Cursors.Default
        Me.FirstInputCaption.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FirstInputCaption.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FirstInputCaption.Location = New System.Drawing.Point(67, 98)
        Me.FirstInputCaption.Name = "_Label1_46"
        Me.FirstInputCaption.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FirstInputCaption.Size = New System.Drawing.Size(34, 24)
        Me.FirstInputCaption.TabIndex = 8
        Me.FirstInputCaption.Text = "rho ="
        '
        '_Line50_6
        '
        Me.FirstRule.BackColor = System.Drawing.SystemColors.Window
        Me.FirstRule.Location = New System.Drawing.Point(52, 106)
        Me.FirstRule.Name = "_Line50_6"
        Me.FirstRule.Size = New System.Drawing.Size(10, 1)
        Me.FirstRule.TabIndex = 10
        '
        '_Label1_47
        '
        Me.SecondInputCaption.BackColor = System.Drawing.SystemColors.Window
        Me.SecondInputCaption.Cursor = System.Windows.Forms.Cursors.Default
        Me.SecondInputCaption.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SecondInputCaption.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SecondInputCaption.Location = New System.Drawing.Point(68, 130)
        Me.SecondInputCaption.Name = "_Label1_47"
        Me.SecondInputCaption.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SecondInputCaption.Size = New System.Drawing.Size(23, 24)
        Me.SecondInputCaption.TabIndex = 7
        Me.SecondInputCaption.Text = "eta"
        '
        '_Line50_7
        '
        Me.SecondRule.BackColor = System.Drawing.SystemColors.Window
        Me.SecondRule.Location = New System.Drawing.Point(54, 138)
        Me.SecondRule.Name = "_Line50_7"
        Me.SecondRule.Size = New System.Drawing.Size(10, 1)
        Me.SecondRule.TabIndex = 11
        '
        '_Line53_0
        '
        Me.ThirdRule.BackColor = System.Drawing.SystemColors.Window
        Me.ThirdRule.Location = New System.Drawing.Point(90, 138)
        Me.ThirdRule.Name = "_Line53_0"
        Me.ThirdRule.Size = New System.Drawing.Size(14, 1)
        Me.ThirdRule.TabIndex = 12
        '
        '_Label1_48
        '
        Me.ThirdInputCaption.BackColor = System.Drawing.SystemColors.Window
        Me.ThirdInputCaption.Cursor = System.Windows.Forms.Cursors.Default
        Me.ThirdInputCaption.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ThirdInputCaption.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ThirdInputCaption.Location = New System.Drawing.Point(55, 165)
        Me.ThirdInputCaption.Name = "_Label1_48"
        Me.ThirdInputCaption.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ThirdInputCaption.Size = New System.Drawing.Size(29, 26)
        Me.ThirdInputCaption.TabIndex = 6
        Me.ThirdInputCaption.Text = "kappa ="
        '
        '_Line53_1
        '
        Me.FourthRule.BackColor = System.Drawing.SystemColors.Window
        Me.FourthRule.Location = New System.Drawing.Point(84, 171)
        Me.FourthRule.Name = "_Line53_1"
        Me.FourthRule.Size = New System.Drawing.Size(14, 1)
        Me.FourthRule.TabIndex = 13
        '
        'Label7
        '
        Me.ResultLabel.BackColor = System.Drawing.SystemColors.Window
        Me.ResultLabel.Cursor = System.Windows.Forms.Cursors.Default
        Me.ResultLabel.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ResultLabel.ForeColor = System.Drawing.Color.Blue
        Me.ResultLabel.Location = New System.Drawing.Point(60, 204)
        Me.ResultLabel.Name = "Label7"
        Me.ResultLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ResultLabel.Size = New System.Drawing.Size(188, 64)
        Me.ResultLabel.TabIndex = 5
        Me.ResultLabel.Text = "geben Sie Eigengröße ein"
        '
        'frmBGrProvisorisch
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 16)
        Me.BackColor = System.Drawing.SystemColors.Window
        Me.ClientSize = New System.Drawing.Size(439, 273)
        Me.Controls.Add(Me.CalculateButton)
        Me.Controls.Add(Me.FirstInputBox)
        Me.Controls.Add(Me.SecondInputBox)
        Me.Controls.Add(Me.ThirdInputBox)
        Me.Controls.Add(Me.NoticeLabel)
        Me.Controls.Add(Me.FirstInputCaption)
        Me.Controls.Add(Me.FirstRule)
        Me.Controls.Add(Me.SecondInputCaption)
        Me.Controls.Add(Me.SecondRule)
        Me.Controls.Add(Me.ThirdRule)
        Me.Controls.Add(Me.ThirdInputCaption)
        Me.Controls.Add(Me.FourthRule)
        Me.Controls.Add(Me.ResultLabel)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(4, 28)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmBGrProvisorisch"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Stoffkennzahlen"
        Me.ResumeLayout(False)

    End Sub
#End Region
End Class
