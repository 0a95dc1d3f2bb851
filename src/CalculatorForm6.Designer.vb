Partial Class CalculatorForm6
    Inherits System.Windows.Forms.Form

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
    Public InfoTips As System.Windows.Forms.ToolTip
    Friend WithEvents CloseButton As System.Windows.Forms.Button
    Friend WithEvents CalculateButton As System.Windows.Forms.Button
    Public WithEvents TierFourInput As System.Windows.Forms.TextBox
    Public WithEvents TierThreeInput As System.Windows.Forms.TextBox
    Public WithEvents TierTwoInput As System.Windows.Forms.TextBox
    Public WithEvents TierOneInput As System.Windows.Forms.TextBox
    Friend WithEvents WarningLabel As System.Windows.Forms.Label
    Friend WithEvents DividerOne As System.Windows.Forms.Label
    Friend WithEvents TierOneLabel As System.Windows.Forms.Label
    Friend WithEvents DividerTwo As System.Windows.Forms.Label
    Friend WithEvents TierTwoLabel As System.Windows.Forms.Label
    Friend WithEvents DividerThree As System.Windows.Forms.Label
    Friend WithEvents TierThreeLabel As System.Windows.Forms.Label
    Friend WithEvents DividerFour As System.Windows.Forms.Label
    Friend WithEvents TierFourLabel As System.Windows.Forms.Label

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CalculatorForm6))
        Me.InfoTips = New System.Windows.Forms.ToolTip(Me.components)
        Me.CloseButton = New System.Windows.Forms.Button
        Me.CalculateButton = New System.Windows.Forms.Button
        Me.TierFourInput = New System.Windows.Forms.TextBox
        Me.TierThreeInput = New System.Windows.Forms.TextBox
        Me.TierTwoInput = New System.Windows.Forms.TextBox
        Me.TierOneInput = New System.Windows.Forms.TextBox
        Me.WarningLabel = New System.Windows.Forms.Label
        Me.DividerOne = New System.Windows.Forms.Label
        Me.TierOneLabel = New System.Windows.Forms.Label
        Me.DividerTwo = New System.Windows.Forms.Label
        Me.TierTwoLabel = New System.Windows.Forms.Label
        Me.DividerThree = New System.Windows.Forms.Label
        Me.TierThreeLabel = New System.Windows.Forms.Label
        Me.DividerFour = New System.Windows.Forms.Label
        Me.TierFourLabel = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'CloseButton
        '
        Me.CloseButton.BackColor = System.Drawing.SystemColors.Control
        Me.CloseButton.Cursor = System.Windows.Forms.Cursors.Default
        Me.CloseButton.Font = New System.Drawing.Font(ResourceStrings.caq(634684799), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CloseButton.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CloseButton.Location = New System.Drawing.Point(330, 186)
        Me.CloseButton.Name = ResourceStrings.caq(634657488)
        Me.CloseButton.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CloseButton.Size = New System.Drawing.Size(74, 36)
        Me.CloseButton.TabIndex = 5
        Me.CloseButton.Text = ResourceStrings.caq(634723207)
        Me.CloseButton.UseVisualStyleBackColor = False
        '
        'CalculateButton
        '
        Me.CalculateButton.BackColor = System.Drawing.SystemColors.Control
        Me.CalculateButton.Cursor = System.Windows.Forms.Cursors.Default
        Me.CalculateButton.Font = New System.Drawing.Font(ResourceStrings.caq(634684799), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CalculateButton.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CalculateButton.Location = New System.Drawing.Point(330, 130)
        Me.CalculateButton.Name = ResourceStrings.caq(634684779)
        Me.CalculateButton.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CalculateButton.Size = New System.Drawing.Size(74, 37)
        Me.CalculateButton.TabIndex = 4
        Me.CalculateButton.Text = ResourceStrings.caq(634684772)
        Me.CalculateButton.UseVisualStyleBackColor = False
        '
        'TierFourInput
        '
        Me.TierFourInput.AcceptsReturn = True
        Me.TierFourInput.BackColor = System.Drawing.SystemColors.Window
        Me.TierFourInput.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TierFourInput.Font = New System.Drawing.Font(ResourceStrings.caq(634684799), 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TierFourInput.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TierFourInput.Location = New System.Drawing.Point(134, 207)
        Me.TierFourInput.MaxLength = 0
        Me.TierFourInput.Name = ResourceStrings.caq(634911185)
        Me.TierFourInput.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TierFourInput.Size = New System.Drawing.Size(30, 23)
        Me.TierFourInput.TabIndex = 3
        '
        'TierThreeInput
        '
        Me.TierThreeInput.AcceptsReturn = True
        Me.TierThreeInput.BackColor = System.Drawing.SystemColors.Window
        Me.TierThreeInput.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TierThreeInput.Font = New System.Drawing.Font(ResourceStrings.caq(634684799), 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TierThreeInput.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TierThreeInput.Location = New System.Drawing.Point(134, 175)
        Me.TierThreeInput.MaxLength = 0
        Me.TierThreeInput.Name = ResourceStrings.caq(634911180)
        Me.TierThreeInput.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TierThreeInput.Size = New System.Drawing.Size(30, 23)
        Me.TierThreeInput.TabIndex = 2
        '
        'TierTwoInput
        '
        Me.TierTwoInput.AcceptsReturn = True
        Me.TierTwoInput.BackColor = System.Drawing.SystemColors.Window
        Me.TierTwoInput.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TierTwoInput.Font = New System.Drawing.Font(ResourceStrings.caq(634684799), 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TierTwoInput.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TierTwoInput.Location = New System.Drawing.Point(134, 142)
        Me.TierTwoInput.MaxLength = 0
        Me.TierTwoInput.Name = ResourceStrings.caq(634911167)
        Me.TierTwoInput.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TierTwoInput.Size = New System.Drawing.Size(30, 23)
        Me.TierTwoInput.TabIndex = 1
        '
        'TierOneInput
        '
        Me.TierOneInput.AcceptsReturn = True
        Me.TierOneInput.BackColor = System.Drawing.SystemColors.Window
        Me.TierOneInput.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TierOneInput.Font = New System.Drawing.Font(ResourceStrings.caq(634684799), 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TierOneInput.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TierOneInput.Location = New System.Drawing.Point(134, 103)
        Me.TierOneInput.MaxLength = 0
        Me.TierOneInput.Name = ResourceStrings.caq(634911146)
        Me.TierOneInput.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TierOneInput.Size = New System.Drawing.Size(30, 23)
        Me.TierOneInput.TabIndex = 0
        '
        'WarningLabel
        '
        Me.WarningLabel.BackColor = System.Drawing.SystemColors.Window
        Me.WarningLabel.Cursor = System.Windows.Forms.Cursors.Default
        Me.WarningLabel.Font = New System.Drawing.Font(ResourceStrings.caq(634684799), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WarningLabel.ForeColor = System.Drawing.Color.Red
        Me.WarningLabel.Location = New System.Drawing.Point(10, 4)
        Me.WarningLabel.Name = ResourceStrings.caq(634684854)
        Me.WarningLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.WarningLabel.Size = New System.Drawing.Size(404, 72)
        Me.WarningLabel.TabIndex = 10
        Me.WarningLabel.Text = ResourceStrings.caq(634684833)
        '
        'DividerOne
        '
        Me.DividerOne.BackColor = System.Drawing.SystemColors.Window
        Me.DividerOne.Location = New System.Drawing.Point(68, 110)
        Me.DividerOne.Name = ResourceStrings.caq(634684611)
        Me.DividerOne.Size = New System.Drawing.Size(18, 1)
        Me.DividerOne.TabIndex = 11
        '
        'TierOneLabel
        '
        Me.TierOneLabel.BackColor = System.Drawing.SystemColors.Window
        Me.TierOneLabel.Cursor = System.Windows.Forms.Cursors.Default
        Me.TierOneLabel.Font = New System.Drawing.Font(ResourceStrings.caq(634684799), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TierOneLabel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TierOneLabel.Location = New System.Drawing.Point(92, 101)
        Me.TierOneLabel.Name = ResourceStrings.caq(634684604)
        Me.TierOneLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TierOneLabel.Size = New System.Drawing.Size(32, 29)
        Me.TierOneLabel.TabIndex = 9
        Me.TierOneLabel.Text = ResourceStrings.caq(634690982)
        '
        'DividerTwo
        '
        Me.DividerTwo.BackColor = System.Drawing.SystemColors.Window
        Me.DividerTwo.Location = New System.Drawing.Point(68, 148)
        Me.DividerTwo.Name = ResourceStrings.caq(634684570)
        Me.DividerTwo.Size = New System.Drawing.Size(18, 1)
        Me.DividerTwo.TabIndex = 12
        '
        'TierTwoLabel
        '
        Me.TierTwoLabel.BackColor = System.Drawing.SystemColors.Window
        Me.TierTwoLabel.Cursor = System.Windows.Forms.Cursors.Default
        Me.TierTwoLabel.Font = New System.Drawing.Font(ResourceStrings.caq(634684799), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TierTwoLabel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TierTwoLabel.Location = New System.Drawing.Point(92, 140)
        Me.TierTwoLabel.Name = ResourceStrings.caq(634684555)
        Me.TierTwoLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TierTwoLabel.Size = New System.Drawing.Size(32, 30)
        Me.TierTwoLabel.TabIndex = 8
        Me.TierTwoLabel.Text = ResourceStrings.caq(634707151)
        '
        'DividerThree
        '
        Me.DividerThree.BackColor = System.Drawing.SystemColors.Window
        Me.DividerThree.Location = New System.Drawing.Point(70, 183)
        Me.DividerThree.Name = ResourceStrings.caq(634708377)
        Me.DividerThree.Size = New System.Drawing.Size(16, 2)
        Me.DividerThree.TabIndex = 13
        '
        'TierThreeLabel
        '
        Me.TierThreeLabel.BackColor = System.Drawing.SystemColors.Window
        Me.TierThreeLabel.Cursor = System.Windows.Forms.Cursors.Default
        Me.TierThreeLabel.Font = New System.Drawing.Font(ResourceStrings.caq(634684799), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TierThreeLabel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TierThreeLabel.Location = New System.Drawing.Point(92, 175)
        Me.TierThreeLabel.Name = ResourceStrings.caq(634685287)
        Me.TierThreeLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TierThreeLabel.Size = New System.Drawing.Size(33, 29)
        Me.TierThreeLabel.TabIndex = 7
        Me.TierThreeLabel.Text = ResourceStrings.caq(634691043)
        '
        'DividerFour
        '
        Me.DividerFour.BackColor = System.Drawing.SystemColors.Window
        Me.DividerFour.Location = New System.Drawing.Point(68, 218)
        Me.DividerFour.Name = ResourceStrings.caq(634708392)
        Me.DividerFour.Size = New System.Drawing.Size(18, 1)
        Me.DividerFour.TabIndex = 14
        '
        'TierFourLabel
        '
        Me.TierFourLabel.BackColor = System.Drawing.SystemColors.Window
        Me.TierFourLabel.Cursor = System.Windows.Forms.Cursors.Default
        Me.TierFourLabel.Font = New System.Drawing.Font(ResourceStrings.caq(634684799), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TierFourLabel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TierFourLabel.Location = New System.Drawing.Point(92, 210)
        Me.TierFourLabel.Name = ResourceStrings.caq(634685224)
        Me.TierFourLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TierFourLabel.Size = New System.Drawing.Size(32, 29)
        Me.TierFourLabel.TabIndex = 6
        Me.TierFourLabel.Text = ResourceStrings.caq(634690624)
        '
        'CalculatorForm6
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 16)
        Me.BackColor = System.Drawing.SystemColors.Window
        Me.ClientSize = New System.Drawing.Size(413, 243)
        Me.Controls.Add(Me.CloseButton)
        Me.Controls.Add(Me.CalculateButton)
        Me.Controls.Add(Me.TierFourInput)
        Me.Controls.Add(Me.TierThreeInput)
        Me.Controls.Add(Me.TierTwoInput)
        Me.Controls.Add(Me.TierOneInput)
        Me.Controls.Add(Me.WarningLabel)
        Me.Controls.Add(Me.DividerOne)
        Me.Controls.Add(Me.TierOneLabel)
        Me.Controls.Add(Me.DividerTwo)
        Me.Controls.Add(Me.TierTwoLabel)
        Me.Controls.Add(Me.DividerThree)
        Me.Controls.Add(Me.TierThreeLabel)
        Me.Controls.Add(Me.DividerFour)
        Me.Controls.Add(Me.TierFourLabel)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font(ResourceStrings.caq(634684799), 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject(ResourceStrings.caq(634683753)), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(4, 28)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = ResourceStrings.caq(634911141)
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = ResourceStrings.caq(634760289)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
