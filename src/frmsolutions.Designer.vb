Partial Class frmsolutions
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer
    Friend WithEvents Answer2Label As System.Windows.Forms.Label
    Friend WithEvents Answer3Label As System.Windows.Forms.Label
    Friend WithEvents Answer4Label As System.Windows.Forms.Label
    Friend WithEvents Answer5Label As System.Windows.Forms.Label
    Friend WithEvents SolveButton As System.Windows.Forms.Button
    Friend WithEvents AnswerPrs7Label As System.Windows.Forms.Label
    Friend WithEvents AnswerPrs8Label As System.Windows.Forms.Label
    Friend WithEvents AnswerPrs9Label As System.Windows.Forms.Label
    Friend WithEvents AnswerPrs10Label As System.Windows.Forms.Label
    Friend WithEvents AnswerPrs11Label As System.Windows.Forms.Label
    Friend WithEvents AnswerPrs12Label As System.Windows.Forms.Label
    Public WithEvents lab_ans_1 As System.Windows.Forms.Label
    Public WithEvents lab_solution As System.Windows.Forms.Label
    Friend WithEvents Answer6Label As System.Windows.Forms.Label
    Friend WithEvents Answer7Label As System.Windows.Forms.Label
    Friend WithEvents AnswerPrs13Label As System.Windows.Forms.Label

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmsolutions))
        Me.lab_ans_1 = New System.Windows.Forms.Label()
        Me.Answer2Label = New System.Windows.Forms.Label()
        Me.Answer3Label = New System.Windows.Forms.Label()
        Me.Answer4Label = New System.Windows.Forms.Label()
        Me.Answer5Label = New System.Windows.Forms.Label()
        Me.Answer6Label = New System.Windows.Forms.Label()
        Me.AnswerPrs7Label = New System.Windows.Forms.Label()
        Me.AnswerPrs8Label = New System.Windows.Forms.Label()
        Me.AnswerPrs9Label = New System.Windows.Forms.Label()
        Me.AnswerPrs10Label = New System.Windows.Forms.Label()
        Me.SolveButton = New System.Windows.Forms.Button()
        Me.AnswerPrs11Label = New System.Windows.Forms.Label()
        Me.AnswerPrs12Label = New System.Windows.Forms.Label()
        Me.lab_solution = New System.Windows.Forms.Label()
        Me.Answer7Label = New System.Windows.Forms.Label()
        Me.AnswerPrs13Label = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'lab_ans_1
        '
        Me.lab_ans_1.BackColor = System.Drawing.SystemColors.Window
        Me.lab_ans_1.Location = New System.Drawing.Point(8, 70)
        Me.lab_ans_1.Name = ResourceStrings.caq(634702520)
        Me.lab_ans_1.Size = New System.Drawing.Size(286, 33)
        Me.lab_ans_1.TabIndex = 0
        Me.lab_ans_1.Text = ResourceStrings.caq(634690234)
        '
        'Answer2Label
        '
        Me.Answer2Label.BackColor = System.Drawing.SystemColors.Window
        Me.Answer2Label.Location = New System.Drawing.Point(8, 133)
        Me.Answer2Label.Name = ResourceStrings.caq(634702504)
        Me.Answer2Label.Size = New System.Drawing.Size(286, 32)
        Me.Answer2Label.TabIndex = 1
        Me.Answer2Label.Text = ResourceStrings.caq(634684650)
        '
        'Answer3Label
        '
        Me.Answer3Label.BackColor = System.Drawing.SystemColors.Window
        Me.Answer3Label.Location = New System.Drawing.Point(8, 189)
        Me.Answer3Label.Name = ResourceStrings.caq(634702488)
        Me.Answer3Label.Size = New System.Drawing.Size(286, 33)
        Me.Answer3Label.TabIndex = 2
        Me.Answer3Label.Text = ResourceStrings.caq(634684433)
        '
        'Answer4Label
        '
        Me.Answer4Label.BackColor = System.Drawing.SystemColors.Window
        Me.Answer4Label.Location = New System.Drawing.Point(8, 247)
        Me.Answer4Label.Name = ResourceStrings.caq(634702472)
        Me.Answer4Label.Size = New System.Drawing.Size(286, 32)
        Me.Answer4Label.TabIndex = 3
        Me.Answer4Label.Text = ResourceStrings.caq(634684473)
        '
        'Answer5Label
        '
        Me.Answer5Label.BackColor = System.Drawing.SystemColors.Window
        Me.Answer5Label.Location = New System.Drawing.Point(8, 313)
        Me.Answer5Label.Name = ResourceStrings.caq(634705272)
        Me.Answer5Label.Size = New System.Drawing.Size(286, 32)
        Me.Answer5Label.TabIndex = 4
        Me.Answer5Label.Text = ResourceStrings.caq(634684854)
        '
        'Answer6Label
        '
        Me.Answer6Label.BackColor = System.Drawing.SystemColors.Window
        Me.Answer6Label.Location = New System.Drawing.Point(8, 384)
        Me.Answer6Label.Name = ResourceStrings.caq(634705256)
        Me.Answer6Label.Size = New System.Drawing.Size(286, 33)
        Me.Answer6Label.TabIndex = 5
        Me.Answer6Label.Text = ResourceStrings.caq(634692870)
        '
        'AnswerPrs7Label
        '
        Me.AnswerPrs7Label.BackColor = System.Drawing.SystemColors.Window
        Me.AnswerPrs7Label.Location = New System.Drawing.Point(366, 69)
        Me.AnswerPrs7Label.Name = ResourceStrings.caq(634705240)
        Me.AnswerPrs7Label.Size = New System.Drawing.Size(253, 33)
        Me.AnswerPrs7Label.TabIndex = 6
        Me.AnswerPrs7Label.Text = ResourceStrings.caq(634693090)
        '
        'AnswerPrs8Label
        '
        Me.AnswerPrs8Label.BackColor = System.Drawing.SystemColors.Window
        Me.AnswerPrs8Label.Location = New System.Drawing.Point(366, 136)
        Me.AnswerPrs8Label.Name = ResourceStrings.caq(634705228)
        Me.AnswerPrs8Label.Size = New System.Drawing.Size(253, 32)
        Me.AnswerPrs8Label.TabIndex = 7
        Me.AnswerPrs8Label.Text = ResourceStrings.caq(634692711)
        '
        'AnswerPrs9Label
        '
        Me.AnswerPrs9Label.BackColor = System.Drawing.SystemColors.Window
        Me.AnswerPrs9Label.Location = New System.Drawing.Point(366, 193)
        Me.AnswerPrs9Label.Name = ResourceStrings.caq(634705200)
        Me.AnswerPrs9Label.Size = New System.Drawing.Size(253, 32)
        Me.AnswerPrs9Label.TabIndex = 8
        Me.AnswerPrs9Label.Text = ResourceStrings.caq(634705188)
        '
        'AnswerPrs10Label
        '
        Me.AnswerPrs10Label.BackColor = System.Drawing.SystemColors.Window
        Me.AnswerPrs10Label.Location = New System.Drawing.Point(366, 249)
        Me.AnswerPrs10Label.Name = ResourceStrings.caq(634705175)
        Me.AnswerPrs10Label.Size = New System.Drawing.Size(253, 33)
        Me.AnswerPrs10Label.TabIndex = 9
        Me.AnswerPrs10Label.Text = ResourceStrings.caq(634705402)
        '
        'SolveButton
        '
        Me.SolveButton.BackColor = System.Drawing.SystemColors.Control
        Me.SolveButton.Location = New System.Drawing.Point(268, 490)
        Me.SolveButton.Name = ResourceStrings.caq(634705396)
        Me.SolveButton.Size = New System.Drawing.Size(114, 29)
        Me.SolveButton.TabIndex = 10
        Me.SolveButton.Text = ResourceStrings.caq(634684772)
        Me.SolveButton.UseVisualStyleBackColor = False
        '
        'AnswerPrs11Label
        '
        Me.AnswerPrs11Label.BackColor = System.Drawing.SystemColors.Window
        Me.AnswerPrs11Label.Location = New System.Drawing.Point(366, 312)
        Me.AnswerPrs11Label.Name = ResourceStrings.caq(634705382)
        Me.AnswerPrs11Label.Size = New System.Drawing.Size(253, 32)
        Me.AnswerPrs11Label.TabIndex = 11
        Me.AnswerPrs11Label.Text = ResourceStrings.caq(634705353)
        '
        'AnswerPrs12Label
        '
        Me.AnswerPrs12Label.BackColor = System.Drawing.SystemColors.Window
        Me.AnswerPrs12Label.Location = New System.Drawing.Point(366, 384)
        Me.AnswerPrs12Label.Name = ResourceStrings.caq(634705339)
        Me.AnswerPrs12Label.Size = New System.Drawing.Size(253, 33)
        Me.AnswerPrs12Label.TabIndex = 12
        Me.AnswerPrs12Label.Text = ResourceStrings.caq(634705326)
        '
        'lab_solution
        '
        Me.lab_solution.BackColor = System.Drawing.SystemColors.Window
        Me.lab_solution.Location = New System.Drawing.Point(14, 12)
        Me.lab_solution.Name = ResourceStrings.caq(634705304)
        Me.lab_solution.Size = New System.Drawing.Size(614, 36)
        Me.lab_solution.TabIndex = 13
        Me.lab_solution.Text = ResourceStrings.caq(634690234)
        Me.lab_solution.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Answer7Label
        '
        Me.Answer7Label.BackColor = System.Drawing.SystemColors.Window
        Me.Answer7Label.Location = New System.Drawing.Point(8, 445)
        Me.Answer7Label.Name = ResourceStrings.caq(634705293)
        Me.Answer7Label.Size = New System.Drawing.Size(286, 33)
        Me.Answer7Label.TabIndex = 14
        Me.Answer7Label.Text = ResourceStrings.caq(634693090)
        '
        'AnswerPrs13Label
        '
        Me.AnswerPrs13Label.BackColor = System.Drawing.SystemColors.Window
        Me.AnswerPrs13Label.Location = New System.Drawing.Point(366, 445)
        Me.AnswerPrs13Label.Name = ResourceStrings.caq(634705021)
        Me.AnswerPrs13Label.Size = New System.Drawing.Size(253, 33)
        Me.AnswerPrs13Label.TabIndex = 15
        Me.AnswerPrs13Label.Text = ResourceStrings.caq(634705326)
        '
        'frmsolutions
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 15)
        Me.BackColor = System.Drawing.SystemColors.Window
        Me.ClientSize = New System.Drawing.Size(638, 527)
        Me.Controls.Add(Me.AnswerPrs13Label)
        Me.Controls.Add(Me.Answer7Label)
        Me.Controls.Add(Me.lab_solution)
        Me.Controls.Add(Me.AnswerPrs12Label)
        Me.Controls.Add(Me.AnswerPrs11Label)
        Me.Controls.Add(Me.SolveButton)
        Me.Controls.Add(Me.AnswerPrs10Label)
        Me.Controls.Add(Me.AnswerPrs9Label)
        Me.Controls.Add(Me.AnswerPrs8Label)
        Me.Controls.Add(Me.AnswerPrs7Label)
        Me.Controls.Add(Me.Answer6Label)
        Me.Controls.Add(Me.Answer5Label)
        Me.Controls.Add(Me.Answer4Label)
        Me.Controls.Add(Me.Answer3Label)
        Me.Controls.Add(Me.Answer2Label)
        Me.Controls.Add(Me.lab_ans_1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject(ResourceStrings.caq(634683753)), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = ResourceStrings.caq(634704992)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = ResourceStrings.caq(634704981)
        Me.ResumeLayout(False)

    End Sub
End Class
