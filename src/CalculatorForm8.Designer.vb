Partial Class CalculatorForm8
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
    Public HintToolTip As System.Windows.Forms.ToolTip
    Public WithEvents CalculateButton As System.Windows.Forms.Button
    Public WithEvents Coefficient23 As System.Windows.Forms.TextBox
    Public WithEvents Coefficient22 As System.Windows.Forms.TextBox
    Public WithEvents Coefficient21 As System.Windows.Forms.TextBox
    Public WithEvents Coefficient20 As System.Windows.Forms.TextBox
    Public WithEvents Coefficient19 As System.Windows.Forms.TextBox
    Public WithEvents Coefficient18 As System.Windows.Forms.TextBox
    Public WithEvents Coefficient17 As System.Windows.Forms.TextBox
    Public WithEvents Coefficient16 As System.Windows.Forms.TextBox
    Public WithEvents Coefficient15 As System.Windows.Forms.TextBox
    Public WithEvents Coefficient14 As System.Windows.Forms.TextBox
    Public WithEvents Coefficient13 As System.Windows.Forms.TextBox
    Public WithEvents Coefficient12 As System.Windows.Forms.TextBox
    Public WithEvents Coefficient11 As System.Windows.Forms.TextBox
    Public WithEvents Coefficient10 As System.Windows.Forms.TextBox
    Public WithEvents Coefficient9 As System.Windows.Forms.TextBox
    Public WithEvents Coefficient8 As System.Windows.Forms.TextBox
    Public WithEvents Coefficient7 As System.Windows.Forms.TextBox
    Public WithEvents Coefficient6 As System.Windows.Forms.TextBox
    Public WithEvents Coefficient5 As System.Windows.Forms.TextBox
    Public WithEvents Coefficient4 As System.Windows.Forms.TextBox
    Public WithEvents Coefficient3 As System.Windows.Forms.TextBox
    Public WithEvents Coefficient2 As System.Windows.Forms.TextBox
    Public WithEvents Coefficient1 As System.Windows.Forms.TextBox
    Public WithEvents Coefficient0 As System.Windows.Forms.TextBox
    Public WithEvents WarningLabel As System.Windows.Forms.Label
    Public WithEvents InstructionLabel As System.Windows.Forms.Label
    Public WithEvents SeparatorLine24 As System.Windows.Forms.Label
    Public WithEvents SeparatorLine23 As System.Windows.Forms.Label
    Public WithEvents CaptionLabel29 As System.Windows.Forms.Label
    Public WithEvents CaptionLabel28 As System.Windows.Forms.Label
    Public WithEvents SeparatorLine22 As System.Windows.Forms.Label
    Public WithEvents SeparatorLine21 As System.Windows.Forms.Label
    Public WithEvents SeparatorLine20 As System.Windows.Forms.Label
    Public WithEvents SeparatorLine19 As System.Windows.Forms.Label
    Public WithEvents SeparatorLine18 As System.Windows.Forms.Label
    Public WithEvents SeparatorLine17 As System.Windows.Forms.Label
    Public WithEvents SeparatorLine16 As System.Windows.Forms.Label
    Public WithEvents SeparatorLine15 As System.Windows.Forms.Label
    Public WithEvents SeparatorLine14 As System.Windows.Forms.Label
    Public WithEvents SeparatorLine13 As System.Windows.Forms.Label
    Public WithEvents SeparatorLine12 As System.Windows.Forms.Label
    Public WithEvents SeparatorLine11 As System.Windows.Forms.Label
    Public WithEvents CaptionLabel27 As System.Windows.Forms.Label
    Public WithEvents CaptionLabel26 As System.Windows.Forms.Label
    Public WithEvents CaptionLabel25 As System.Windows.Forms.Label
    Public WithEvents CaptionLabel24 As System.Windows.Forms.Label
    Public WithEvents CaptionLabel23 As System.Windows.Forms.Label
    Public WithEvents CaptionLabel22 As System.Windows.Forms.Label
    Public WithEvents CaptionLabel21 As System.Windows.Forms.Label
    Public WithEvents CaptionLabel20 As System.Windows.Forms.Label
    Public WithEvents CaptionLabel19 As System.Windows.Forms.Label
    Public WithEvents CaptionLabel18 As System.Windows.Forms.Label
    Public WithEvents CaptionLabel17 As System.Windows.Forms.Label
    Public WithEvents CaptionLabel16 As System.Windows.Forms.Label
    Public WithEvents CaptionLabel15 As System.Windows.Forms.Label
    Public WithEvents CaptionLabel14 As System.Windows.Forms.Label
    Public WithEvents CaptionLabel13 As System.Windows.Forms.Label
    Public WithEvents CaptionLabel12 As System.Windows.Forms.Label
    Public WithEvents SeparatorLine10 As System.Windows.Forms.Label
    Public WithEvents SeparatorLine9 As System.Windows.Forms.Label
    Public WithEvents CaptionLabel11 As System.Windows.Forms.Label
    Public WithEvents CaptionLabel10 As System.Windows.Forms.Label
    Public WithEvents SeparatorLine8 As System.Windows.Forms.Label
    Public WithEvents SeparatorLine7 As System.Windows.Forms.Label
    Public WithEvents SeparatorLine6 As System.Windows.Forms.Label
    Public WithEvents SeparatorLine5 As System.Windows.Forms.Label
    Public WithEvents CaptionLabel9 As System.Windows.Forms.Label
    Public WithEvents CaptionLabel8 As System.Windows.Forms.Label
    Public WithEvents CaptionLabel7 As System.Windows.Forms.Label
    Public WithEvents CaptionLabel6 As System.Windows.Forms.Label
    Public WithEvents CaptionLabel5 As System.Windows.Forms.Label
    Public WithEvents SeparatorLine4 As System.Windows.Forms.Label
    Public WithEvents SeparatorLine3 As System.Windows.Forms.Label
    Public WithEvents SeparatorLine2 As System.Windows.Forms.Label
    Public WithEvents SeparatorLine1 As System.Windows.Forms.Label
    Public WithEvents CaptionLabel4 As System.Windows.Forms.Label
    Public WithEvents CaptionLabel3 As System.Windows.Forms.Label
    Public WithEvents CaptionLabel2 As System.Windows.Forms.Label
    Public WithEvents CaptionLabel1 As System.Windows.Forms.Label
    Public WithEvents CaptionLabel0 As System.Windows.Forms.Label
    Public WithEvents UnitLabel6 As System.Windows.Forms.Label
    Public WithEvents UnitLabel5 As System.Windows.Forms.Label
    Public WithEvents UnitLabel4 As System.Windows.Forms.Label
    Public WithEvents UnitLabel3 As System.Windows.Forms.Label
    Public WithEvents UnitLabel2 As System.Windows.Forms.Label
    Public WithEvents UnitLabel1 As System.Windows.Forms.Label
    Public WithEvents UnitLabel0 As System.Windows.Forms.Label
    Public WithEvents AxisLabel6 As System.Windows.Forms.Label
    Public WithEvents AxisLabel5 As System.Windows.Forms.Label
    Public WithEvents AxisLabel4 As System.Windows.Forms.Label
    Public WithEvents AxisLabel3 As System.Windows.Forms.Label
    Public WithEvents AxisLabel2 As System.Windows.Forms.Label
    Public WithEvents AxisLabel1 As System.Windows.Forms.Label
    Public WithEvents AxisLabel0 As System.Windows.Forms.Label
    Public WithEvents TitleLabel As System.Windows.Forms.Label
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()

        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CalculatorForm8))
        Me.HintToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.CalculateButton = New System.Windows.Forms.Button
        Me.Coefficient23 = New System.Windows.Forms.TextBox
        Me.Coefficient22 = New System.Windows.Forms.TextBox
        Me.Coefficient21 = New System.Windows.Forms.TextBox
        Me.Coefficient20 = New System.Windows.Forms.TextBox
        Me.Coefficient19 = New System.Windows.Forms.TextBox
        Me.Coefficient18 = New System.Windows.Forms.TextBox
        Me.Coefficient17 = New System.Windows.Forms.TextBox
        Me.Coefficient16 = New System.Windows.Forms.TextBox
        Me.Coefficient15 = New System.Windows.Forms.TextBox
        Me.Coefficient14 = New System.Windows.Forms.TextBox
        Me.Coefficient13 = New System.Windows.Forms.TextBox
        Me.Coefficient12 = New System.Windows.Forms.TextBox
        Me.Coefficient11 = New System.Windows.Forms.TextBox
        Me.Coefficient10 = New System.Windows.Forms.TextBox
        Me.Coefficient9 = New System.Windows.Forms.TextBox
        Me.Coefficient8 = New System.Windows.Forms.TextBox
        Me.Coefficient7 = New System.Windows.Forms.TextBox
        Me.Coefficient6 = New System.Windows.Forms.TextBox
        Me.Coefficient5 = New System.Windows.Forms.TextBox
        Me.Coefficient4 = New System.Windows.Forms.TextBox
        Me.Coefficient3 = New System.Windows.Forms.TextBox
        Me.Coefficient2 = New System.Windows.Forms.TextBox
        Me.Coefficient1 = New System.Windows.Forms.TextBox
        Me.Coefficient0 = New System.Windows.Forms.TextBox
        Me.WarningLabel = New System.Windows.Forms.Label
        Me.InstructionLabel = New System.Windows.Forms.Label
        Me.SeparatorLine24 = New System.Windows.Forms.Label
        Me.SeparatorLine23 = New System.Windows.Forms.Label
        Me.CaptionLabel29 = New System.Windows.Forms.Label
        Me.CaptionLabel28 = New System.Windows.Forms.Label
        Me.SeparatorLine22 = New System.Windows.Forms.Label
        Me.SeparatorLine21 = New System.Windows.Forms.Label
        Me.SeparatorLine20 = New System.Windows.Forms.Label
        Me.SeparatorLine19 = New System.Windows.Forms.Label
        Me.SeparatorLine18 = New System.Windows.Forms.Label
        Me.SeparatorLine17 = New System.Windows.Forms.Label
        Me.SeparatorLine16 = New System.Windows.Forms.Label
        Me.SeparatorLine15 = New System.Windows.Forms.Label
        Me.SeparatorLine14 = New System.Windows.Forms.Label
        Me.SeparatorLine13 = New System.Windows.Forms.Label
        Me.SeparatorLine12 = New System.Windows.Forms.Label
        Me.SeparatorLine11 = New System.Windows.Forms.Label
        Me.CaptionLabel27 = New System.Windows.Forms.Label
        Me.CaptionLabel26 = New System.Windows.Forms.Label
        Me.CaptionLabel25 = New System.Windows.Forms.Label
        Me.CaptionLabel24 = New System.Windows.Forms.Label
        Me.CaptionLabel23 = New System.Windows.Forms.Label
        Me.CaptionLabel22 = New System.Windows.Forms.Label
        Me.CaptionLabel21 = New System.Windows.Forms.Label
        Me.CaptionLabel20 = New System.Windows.Forms.Label
        Me.CaptionLabel19 = New System.Windows.Forms.Label
        Me.CaptionLabel18 = New System.Windows.Forms.Label
        Me.CaptionLabel17 = New System.Windows.Forms.Label
        Me.CaptionLabel16 = New System.Windows.Forms.Label
        Me.CaptionLabel15 = New System.Windows.Forms.Label
        Me.CaptionLabel14 = New System.Windows.Forms.Label
        Me.CaptionLabel13 = New System.Windows.Forms.Label
        Me.CaptionLabel12 = New System.Windows.Forms.Label
        Me.SeparatorLine10 = New System.Windows.Forms.Label
        Me.SeparatorLine9 = New System.Windows.Forms.Label
        Me.CaptionLabel11 = New System.Windows.Forms.Label
        Me.CaptionLabel10 = New System.Windows.Forms.Label
        Me.SeparatorLine8 = New System.Windows.Forms.Label
        Me.SeparatorLine7 = New System.Windows.Forms.Label
        Me.SeparatorLine6 = New System.Windows.Forms.Label
        Me.SeparatorLine5 = New System.Windows.Forms.Label
        Me.CaptionLabel9 = New System.Windows.Forms.Label
        Me.CaptionLabel8 = New System.Windows.Forms.Label
        Me.CaptionLabel7 = New System.Windows.Forms.Label
        Me.CaptionLabel6 = New System.Windows.Forms.Label
        Me.CaptionLabel5 = New System.Windows.Forms.Label
        Me.SeparatorLine4 = New System.Windows.Forms.Label
        Me.SeparatorLine3 = New System.Windows.Forms.Label
        Me.SeparatorLine2 = New System.Windows.Forms.Label
        Me.SeparatorLine1 = New System.Windows.Forms.Label
        Me.CaptionLabel4 = New System.Windows.Forms.Label
        Me.CaptionLabel3 = New System.Windows.Forms.Label
        Me.CaptionLabel2 = New System.Windows.Forms.Label
        Me.CaptionLabel1 = New System.Windows.Forms.Label
        Me.CaptionLabel0 = New System.Windows.Forms.Label
        Me.UnitLabel6 = New System.Windows.Forms.Label
        Me.UnitLabel5 = New System.Windows.Forms.Label
        Me.UnitLabel4 = New System.Windows.Forms.Label
        Me.UnitLabel3 = New System.Windows.Forms.Label
        Me.UnitLabel2 = New System.Windows.Forms.Label
        Me.UnitLabel1 = New System.Windows.Forms.Label
        Me.UnitLabel0 = New System.Windows.Forms.Label
        Me.AxisLabel6 = New System.Windows.Forms.Label
        Me.AxisLabel5 = New System.Windows.Forms.Label
        Me.AxisLabel4 = New System.Windows.Forms.Label
        Me.AxisLabel3 = New System.Windows.Forms.Label
        Me.AxisLabel2 = New System.Windows.Forms.Label
        Me.AxisLabel1 = New System.Windows.Forms.Label
        Me.AxisLabel0 = New System.Windows.Forms.Label
        Me.TitleLabel = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'CalculateButton
        '
        Me.CalculateButton.BackColor = System.Drawing.SystemColors.Control
        Me.CalculateButton.Cursor = System.Windows.Forms.Cursors.Default
        Me.CalculateButton.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CalculateButton.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CalculateButton.Location = New System.Drawing.Point(485, 591)
        Me.CalculateButton.Name = "Command1"
        Me.CalculateButton.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CalculateButton.Size = New System.Drawing.Size(111, 37)
        Me.CalculateButton.TabIndex = 69
        Me.CalculateButton.Text = "Обновить"
        Me.CalculateButton.UseVisualStyleBackColor = False
        '
        'Coefficient23
        '
        Me.Coefficient23.AcceptsReturn = True
        Me.Coefficient23.BackColor = System.Drawing.SystemColors.Window
        Me.Coefficient23.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Coefficient23.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Coefficient23.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Coefficient23.Location = New System.Drawing.Point(548, 315)
        Me.Coefficient23.MaxLength = 0
        Me.Coefficient23.Name = "_st1_9"
        Me.Coefficient23.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Coefficient23.Size = New System.Drawing.Size(38, 25)
        Me.Coefficient23.TabIndex = 68
        '
        'Coefficient22
        '
        Me.Coefficient22.AcceptsReturn = True
        Me.Coefficient22.BackColor = System.Drawing.SystemColors.Window
        Me.Coefficient22.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Coefficient22.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Coefficient22.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Coefficient22.Location = New System.Drawing.Point(548, 286)
        Me.Coefficient22.MaxLength = 0
        Me.Coefficient22.Name = "_st1_8"
        Me.Coefficient22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Coefficient22.Size = New System.Drawing.Size(38, 25)
        Me.Coefficient22.TabIndex = 67
        '
        'Coefficient21
        '
        Me.Coefficient21.AcceptsReturn = True
        Me.Coefficient21.BackColor = System.Drawing.SystemColors.Window
        Me.Coefficient21.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Coefficient21.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Coefficient21.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Coefficient21.Location = New System.Drawing.Point(548, 256)
        Me.Coefficient21.MaxLength = 0
        Me.Coefficient21.Name = "_st1_7"
        Me.Coefficient21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Coefficient21.Size = New System.Drawing.Size(38, 26)
        Me.Coefficient21.TabIndex = 66
        '
        'Coefficient20
        '
        Me.Coefficient20.AcceptsReturn = True
        Me.Coefficient20.BackColor = System.Drawing.SystemColors.Window
        Me.Coefficient20.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Coefficient20.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Coefficient20.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Coefficient20.Location = New System.Drawing.Point(548, 228)
        Me.Coefficient20.MaxLength = 0
        Me.Coefficient20.Name = "_st1_6"
        Me.Coefficient20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Coefficient20.Size = New System.Drawing.Size(38, 24)
        Me.Coefficient20.TabIndex = 65
        '
        'Coefficient19
        '
        Me.Coefficient19.AcceptsReturn = True
        Me.Coefficient19.BackColor = System.Drawing.SystemColors.Window
        Me.Coefficient19.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Coefficient19.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Coefficient19.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Coefficient19.Location = New System.Drawing.Point(548, 478)
        Me.Coefficient19.MaxLength = 0
        Me.Coefficient19.Name = "_st1_5"
        Me.Coefficient19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Coefficient19.Size = New System.Drawing.Size(38, 25)
        Me.Coefficient19.TabIndex = 64
        '
        'Coefficient18
        '
        Me.Coefficient18.AcceptsReturn = True
        Me.Coefficient18.BackColor = System.Drawing.SystemColors.Window
        Me.Coefficient18.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Coefficient18.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Coefficient18.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Coefficient18.Location = New System.Drawing.Point(548, 431)
        Me.Coefficient18.MaxLength = 0
        Me.Coefficient18.Name = "_st1_4"
        Me.Coefficient18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Coefficient18.Size = New System.Drawing.Size(38, 26)
        Me.Coefficient18.TabIndex = 63
        '
        'Coefficient17
        '
        Me.Coefficient17.AcceptsReturn = True
        Me.Coefficient17.BackColor = System.Drawing.SystemColors.Window
        Me.Coefficient17.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Coefficient17.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Coefficient17.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Coefficient17.Location = New System.Drawing.Point(548, 363)
        Me.Coefficient17.MaxLength = 0
        Me.Coefficient17.Name = "_st1_3"
        Me.Coefficient17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Coefficient17.Size = New System.Drawing.Size(38, 25)
        Me.Coefficient17.TabIndex = 62
        '
        'Coefficient16
        '
        Me.Coefficient16.AcceptsReturn = True
        Me.Coefficient16.BackColor = System.Drawing.SystemColors.Window
        Me.Coefficient16.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Coefficient16.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Coefficient16.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Coefficient16.Location = New System.Drawing.Point(548, 526)
        Me.Coefficient16.MaxLength = 0
        Me.Coefficient16.Name = "_st1_2"
        Me.Coefficient16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Coefficient16.Size = New System.Drawing.Size(36, 25)
        Me.Coefficient16.TabIndex = 61
        '
        'Coefficient15
        '
        Me.Coefficient15.AcceptsReturn = True
        Me.Coefficient15.BackColor = System.Drawing.SystemColors.Window
        Me.Coefficient15.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Coefficient15.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Coefficient15.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Coefficient15.Location = New System.Drawing.Point(188, 469)
        Me.Coefficient15.MaxLength = 0
        Me.Coefficient15.Name = "_st1_1"
        Me.Coefficient15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Coefficient15.Size = New System.Drawing.Size(38, 26)
        Me.Coefficient15.TabIndex = 60
        '
        'Coefficient14
        '
        Me.Coefficient14.AcceptsReturn = True
        Me.Coefficient14.BackColor = System.Drawing.SystemColors.Window
        Me.Coefficient14.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Coefficient14.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Coefficient14.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Coefficient14.Location = New System.Drawing.Point(188, 388)
        Me.Coefficient14.MaxLength = 0
        Me.Coefficient14.Name = "_st1_0"
        Me.Coefficient14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Coefficient14.Size = New System.Drawing.Size(38, 26)
        Me.Coefficient14.TabIndex = 59
        '
        'Coefficient13
        '
        Me.Coefficient13.AcceptsReturn = True
        Me.Coefficient13.BackColor = System.Drawing.SystemColors.Window
        Me.Coefficient13.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Coefficient13.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Coefficient13.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Coefficient13.Location = New System.Drawing.Point(152, 324)
        Me.Coefficient13.MaxLength = 0
        Me.Coefficient13.Name = "_db_6"
        Me.Coefficient13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Coefficient13.Size = New System.Drawing.Size(38, 26)
        Me.Coefficient13.TabIndex = 28
        '
        'Coefficient12
        '
        Me.Coefficient12.AcceptsReturn = True
        Me.Coefficient12.BackColor = System.Drawing.SystemColors.Window
        Me.Coefficient12.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Coefficient12.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Coefficient12.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Coefficient12.Location = New System.Drawing.Point(433, 315)
        Me.Coefficient12.MaxLength = 0
        Me.Coefficient12.Name = "_db_5"
        Me.Coefficient12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Coefficient12.Size = New System.Drawing.Size(37, 25)
        Me.Coefficient12.TabIndex = 26
        '
        'Coefficient11
        '
        Me.Coefficient11.AcceptsReturn = True
        Me.Coefficient11.BackColor = System.Drawing.SystemColors.Window
        Me.Coefficient11.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Coefficient11.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Coefficient11.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Coefficient11.Location = New System.Drawing.Point(433, 229)
        Me.Coefficient11.MaxLength = 0
        Me.Coefficient11.Name = "_db_4"
        Me.Coefficient11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Coefficient11.Size = New System.Drawing.Size(37, 26)
        Me.Coefficient11.TabIndex = 24
        '
        'Coefficient10
        '
        Me.Coefficient10.AcceptsReturn = True
        Me.Coefficient10.BackColor = System.Drawing.SystemColors.Window
        Me.Coefficient10.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Coefficient10.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Coefficient10.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Coefficient10.Location = New System.Drawing.Point(433, 272)
        Me.Coefficient10.MaxLength = 0
        Me.Coefficient10.Name = "_db_3"
        Me.Coefficient10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Coefficient10.Size = New System.Drawing.Size(37, 26)
        Me.Coefficient10.TabIndex = 22
        '
        'Coefficient9
        '
        Me.Coefficient9.AcceptsReturn = True
        Me.Coefficient9.BackColor = System.Drawing.SystemColors.Window
        Me.Coefficient9.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Coefficient9.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Coefficient9.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Coefficient9.Location = New System.Drawing.Point(152, 293)
        Me.Coefficient9.MaxLength = 0
        Me.Coefficient9.Name = "_db_2"
        Me.Coefficient9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Coefficient9.Size = New System.Drawing.Size(38, 26)
        Me.Coefficient9.TabIndex = 20
        '
        'Coefficient8
        '
        Me.Coefficient8.AcceptsReturn = True
        Me.Coefficient8.BackColor = System.Drawing.SystemColors.Window
        Me.Coefficient8.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Coefficient8.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Coefficient8.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Coefficient8.Location = New System.Drawing.Point(152, 265)
        Me.Coefficient8.MaxLength = 0
        Me.Coefficient8.Name = "_db_1"
        Me.Coefficient8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Coefficient8.Size = New System.Drawing.Size(38, 25)
        Me.Coefficient8.TabIndex = 18
        '
        'Coefficient7
        '
        Me.Coefficient7.AcceptsReturn = True
        Me.Coefficient7.BackColor = System.Drawing.SystemColors.Window
        Me.Coefficient7.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Coefficient7.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Coefficient7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Coefficient7.Location = New System.Drawing.Point(152, 235)
        Me.Coefficient7.MaxLength = 0
        Me.Coefficient7.Name = "_db_0"
        Me.Coefficient7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Coefficient7.Size = New System.Drawing.Size(38, 25)
        Me.Coefficient7.TabIndex = 16
        '
        'Coefficient6
        '
        Me.Coefficient6.AcceptsReturn = True
        Me.Coefficient6.BackColor = System.Drawing.SystemColors.Window
        Me.Coefficient6.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Coefficient6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Coefficient6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Coefficient6.Location = New System.Drawing.Point(418, 140)
        Me.Coefficient6.MaxLength = 0
        Me.Coefficient6.Name = "_am_6"
        Me.Coefficient6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Coefficient6.Size = New System.Drawing.Size(33, 26)
        Me.Coefficient6.TabIndex = 14
        '
        'Coefficient5
        '
        Me.Coefficient5.AcceptsReturn = True
        Me.Coefficient5.BackColor = System.Drawing.SystemColors.Window
        Me.Coefficient5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Coefficient5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Coefficient5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Coefficient5.Location = New System.Drawing.Point(378, 140)
        Me.Coefficient5.MaxLength = 0
        Me.Coefficient5.Name = "_am_5"
        Me.Coefficient5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Coefficient5.Size = New System.Drawing.Size(32, 26)
        Me.Coefficient5.TabIndex = 13
        '
        'Coefficient4
        '
        Me.Coefficient4.AcceptsReturn = True
        Me.Coefficient4.BackColor = System.Drawing.SystemColors.Window
        Me.Coefficient4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Coefficient4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Coefficient4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Coefficient4.Location = New System.Drawing.Point(338, 140)
        Me.Coefficient4.MaxLength = 0
        Me.Coefficient4.Name = "_am_4"
        Me.Coefficient4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Coefficient4.Size = New System.Drawing.Size(33, 26)
        Me.Coefficient4.TabIndex = 12
        '
        'Coefficient3
        '
        Me.Coefficient3.AcceptsReturn = True
        Me.Coefficient3.BackColor = System.Drawing.SystemColors.Window
        Me.Coefficient3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Coefficient3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Coefficient3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Coefficient3.Location = New System.Drawing.Point(298, 140)
        Me.Coefficient3.MaxLength = 0
        Me.Coefficient3.Name = "_am_3"
        Me.Coefficient3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Coefficient3.Size = New System.Drawing.Size(33, 26)
        Me.Coefficient3.TabIndex = 11
        '
        'Coefficient2
        '
        Me.Coefficient2.AcceptsReturn = True
        Me.Coefficient2.BackColor = System.Drawing.SystemColors.Window
        Me.Coefficient2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Coefficient2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Coefficient2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Coefficient2.Location = New System.Drawing.Point(258, 140)
        Me.Coefficient2.MaxLength = 0
        Me.Coefficient2.Name = "_am_2"
        Me.Coefficient2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Coefficient2.Size = New System.Drawing.Size(32, 26)
        Me.Coefficient2.TabIndex = 10
        '
        'Coefficient1
        '
        Me.Coefficient1.AcceptsReturn = True
        Me.Coefficient1.BackColor = System.Drawing.SystemColors.Window
        Me.Coefficient1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Coefficient1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Coefficient1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Coefficient1.Location = New System.Drawing.Point(218, 140)
        Me.Coefficient1.MaxLength = 0
        Me.Coefficient1.Name = "_am_1"
        Me.Coefficient1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Coefficient1.Size = New System.Drawing.Size(33, 26)
        Me.Coefficient1.TabIndex = 4
        '
        'Coefficient0
        '
        Me.Coefficient0.AcceptsReturn = True
        Me.Coefficient0.BackColor = System.Drawing.SystemColors.Window
        Me.Coefficient0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Coefficient0.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Coefficient0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Coefficient0.Location = New System.Drawing.Point(178, 140)
        Me.Coefficient0.MaxLength = 0
        Me.Coefficient0.Name = "_am_0"
        Me.Coefficient0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Coefficient0.Size = New System.Drawing.Size(33, 26)
        Me.Coefficient0.TabIndex = 2
        '
        'WarningLabel
        '
        Me.WarningLabel.BackColor = System.Drawing.SystemColors.Window
        Me.WarningLabel.Cursor = System.Windows.Forms.Cursors.Default
        Me.WarningLabel.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WarningLabel.ForeColor = System.Drawing.Color.Red
        Me.WarningLabel.Location = New System.Drawing.Point(10, 14)
        Me.WarningLabel.Name = "Label4"
        Me.WarningLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.WarningLabel.Size = New System.Drawing.Size(578, 86)
        Me.WarningLabel.TabIndex = 71
        Me.WarningLabel.Text = "корректировка меняет данные для всего графического поля и цифровые данные в табли" & _
            "цах, а также настройки. Данные изменяются после щелчка мыши по кнопке Обновить с" & _
            "имвол.(&&)"
        '
        'InstructionLabel
        '
        Me.InstructionLabel.BackColor = System.Drawing.SystemColors.Window
        Me.InstructionLabel.Cursor = System.Windows.Forms.Cursors.Default
        Me.InstructionLabel.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InstructionLabel.ForeColor = System.Drawing.Color.Blue
        Me.InstructionLabel.Location = New System.Drawing.Point(18, 185)
        Me.InstructionLabel.Name = "Label2"
        Me.InstructionLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.InstructionLabel.Size = New System.Drawing.Size(187, 37)
        Me.InstructionLabel.TabIndex = 70
        Me.InstructionLabel.Text = "Во вкладке Dynamic(динамическая) меню Pars(настройки)."
        '
        'SeparatorLine24
        '
        Me.SeparatorLine24.BackColor = System.Drawing.SystemColors.WindowText
        Me.SeparatorLine24.Location = New System.Drawing.Point(8, 575)
        Me.SeparatorLine24.Name = "Line24"
        Me.SeparatorLine24.Size = New System.Drawing.Size(594, 1)
        Me.SeparatorLine24.TabIndex = 72
        '
        'SeparatorLine23
        '
        Me.SeparatorLine23.BackColor = System.Drawing.SystemColors.WindowText
        Me.SeparatorLine23.Location = New System.Drawing.Point(8, 176)
        Me.SeparatorLine23.Name = "Line23"
        Me.SeparatorLine23.Size = New System.Drawing.Size(591, 1)
        Me.SeparatorLine23.TabIndex = 73
        '
        'CaptionLabel29
        '
        Me.CaptionLabel29.BackColor = System.Drawing.SystemColors.Window
        Me.CaptionLabel29.Cursor = System.Windows.Forms.Cursors.Default
        Me.CaptionLabel29.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CaptionLabel29.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CaptionLabel29.Location = New System.Drawing.Point(482, 443)
        Me.CaptionLabel29.Name = "_st_29"
        Me.CaptionLabel29.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CaptionLabel29.Size = New System.Drawing.Size(14, 19)
        Me.CaptionLabel29.TabIndex = 58
        Me.CaptionLabel29.Text = "5"
        Me.CaptionLabel29.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'CaptionLabel28
        '
        Me.CaptionLabel28.BackColor = System.Drawing.SystemColors.Window
        Me.CaptionLabel28.Cursor = System.Windows.Forms.Cursors.Default
        Me.CaptionLabel28.Font = New System.Drawing.Font("Arial", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CaptionLabel28.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CaptionLabel28.Location = New System.Drawing.Point(524, 324)
        Me.CaptionLabel28.Name = "_st_28"
        Me.CaptionLabel28.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CaptionLabel28.Size = New System.Drawing.Size(14, 19)
        Me.CaptionLabel28.TabIndex = 57
        Me.CaptionLabel28.Text = "5"
        Me.CaptionLabel28.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'SeparatorLine22
        '
        Me.SeparatorLine22.BackColor = System.Drawing.SystemColors.WindowText
        Me.SeparatorLine22.Location = New System.Drawing.Point(428, 491)
        Me.SeparatorLine22.Name = "Line22"
        Me.SeparatorLine22.Size = New System.Drawing.Size(33, 1)
        Me.SeparatorLine22.TabIndex = 74
        '
        'SeparatorLine21
        '
        Me.SeparatorLine21.BackColor = System.Drawing.Color.Red
        Me.SeparatorLine21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SeparatorLine21.ForeColor = System.Drawing.Color.Black
        Me.SeparatorLine21.Location = New System.Drawing.Point(365, 500)
        Me.SeparatorLine21.Name = "Line21"
        Me.SeparatorLine21.Size = New System.Drawing.Size(36, 12)
        Me.SeparatorLine21.TabIndex = 75
        Me.SeparatorLine21.Text = "Line21"
        '
        'SeparatorLine20
        '
        Me.SeparatorLine20.BackColor = System.Drawing.Color.Red
        Me.SeparatorLine20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SeparatorLine20.ForeColor = System.Drawing.Color.Black
        Me.SeparatorLine20.Location = New System.Drawing.Point(362, 474)
        Me.SeparatorLine20.Name = "Line20"
        Me.SeparatorLine20.Size = New System.Drawing.Size(41, 8)
        Me.SeparatorLine20.TabIndex = 76
        Me.SeparatorLine20.Text = "Line20"
        '
        'SeparatorLine19
        '
        Me.SeparatorLine19.BackColor = System.Drawing.SystemColors.WindowText
        Me.SeparatorLine19.Location = New System.Drawing.Point(488, 441)
        Me.SeparatorLine19.Name = "Line19"
        Me.SeparatorLine19.Size = New System.Drawing.Size(21, 1)
        Me.SeparatorLine19.TabIndex = 77
        '
        'SeparatorLine18
        '
        Me.SeparatorLine18.BackColor = System.Drawing.SystemColors.WindowText
        Me.SeparatorLine18.Location = New System.Drawing.Point(433, 441)
        Me.SeparatorLine18.Name = "Line18"
        Me.SeparatorLine18.Size = New System.Drawing.Size(24, 1)
        Me.SeparatorLine18.TabIndex = 78
        '
        'SeparatorLine17
        '
        Me.SeparatorLine17.BackColor = System.Drawing.SystemColors.WindowText
        Me.SeparatorLine17.Location = New System.Drawing.Point(368, 443)
        Me.SeparatorLine17.Name = "Line17"
        Me.SeparatorLine17.Size = New System.Drawing.Size(33, 1)
        Me.SeparatorLine17.TabIndex = 79
        '
        'SeparatorLine16
        '
        Me.SeparatorLine16.BackColor = System.Drawing.SystemColors.WindowText
        Me.SeparatorLine16.Location = New System.Drawing.Point(368, 436)
        Me.SeparatorLine16.Name = "Line16"
        Me.SeparatorLine16.Size = New System.Drawing.Size(33, 0)
        Me.SeparatorLine16.TabIndex = 80
        '
        'SeparatorLine15
        '
        Me.SeparatorLine15.BackColor = System.Drawing.SystemColors.WindowText
        Me.SeparatorLine15.Location = New System.Drawing.Point(308, 437)
        Me.SeparatorLine15.Name = "Line15"
        Me.SeparatorLine15.Size = New System.Drawing.Size(24, 1)
        Me.SeparatorLine15.TabIndex = 81
        '
        'SeparatorLine14
        '
        Me.SeparatorLine14.BackColor = System.Drawing.SystemColors.WindowText
        Me.SeparatorLine14.Location = New System.Drawing.Point(409, 377)
        Me.SeparatorLine14.Name = "Line14"
        Me.SeparatorLine14.Size = New System.Drawing.Size(1, 17)
        Me.SeparatorLine14.TabIndex = 82
        '
        'SeparatorLine13
        '
        Me.SeparatorLine13.BackColor = System.Drawing.SystemColors.WindowText
        Me.SeparatorLine13.Location = New System.Drawing.Point(404, 377)
        Me.SeparatorLine13.Name = "Line13"
        Me.SeparatorLine13.Size = New System.Drawing.Size(2, 17)
        Me.SeparatorLine13.TabIndex = 83
        '
        'SeparatorLine12
        '
        Me.SeparatorLine12.BackColor = System.Drawing.SystemColors.WindowText
        Me.SeparatorLine12.Location = New System.Drawing.Point(418, 363)
        Me.SeparatorLine12.Name = "Line12"
        Me.SeparatorLine12.Size = New System.Drawing.Size(28, 1)
        Me.SeparatorLine12.TabIndex = 84
        '
        'SeparatorLine11
        '
        Me.SeparatorLine11.BackColor = System.Drawing.SystemColors.WindowText
        Me.SeparatorLine11.Location = New System.Drawing.Point(373, 363)
        Me.SeparatorLine11.Name = "Line11"
        Me.SeparatorLine11.Size = New System.Drawing.Size(19, 1)
        Me.SeparatorLine11.TabIndex = 85
        '
        'CaptionLabel27
        '
        Me.CaptionLabel27.BackColor = System.Drawing.SystemColors.Window
        Me.CaptionLabel27.Cursor = System.Windows.Forms.Cursors.Default
        Me.CaptionLabel27.Font = New System.Drawing.Font("Arial", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CaptionLabel27.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CaptionLabel27.Location = New System.Drawing.Point(488, 315)
        Me.CaptionLabel27.Name = "_st_27"
        Me.CaptionLabel27.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CaptionLabel27.Size = New System.Drawing.Size(48, 19)
        Me.CaptionLabel27.TabIndex = 56
        Me.CaptionLabel27.Text = "Clear Av"
        Me.CaptionLabel27.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'CaptionLabel26
        '
        Me.CaptionLabel26.BackColor = System.Drawing.SystemColors.Window
        Me.CaptionLabel26.Cursor = System.Windows.Forms.Cursors.Default
        Me.CaptionLabel26.Font = New System.Drawing.Font("Arial", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CaptionLabel26.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CaptionLabel26.Location = New System.Drawing.Point(488, 286)
        Me.CaptionLabel26.Name = "_st_26"
        Me.CaptionLabel26.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CaptionLabel26.Size = New System.Drawing.Size(48, 19)
        Me.CaptionLabel26.TabIndex = 55
        Me.CaptionLabel26.Text = "total_Av"
        Me.CaptionLabel26.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'CaptionLabel25
        '
        Me.CaptionLabel25.BackColor = System.Drawing.SystemColors.Window
        Me.CaptionLabel25.Cursor = System.Windows.Forms.Cursors.Default
        Me.CaptionLabel25.Font = New System.Drawing.Font("Arial", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CaptionLabel25.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CaptionLabel25.Location = New System.Drawing.Point(488, 260)
        Me.CaptionLabel25.Name = "_st_25"
        Me.CaptionLabel25.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CaptionLabel25.Size = New System.Drawing.Size(42, 19)
        Me.CaptionLabel25.TabIndex = 54
        Me.CaptionLabel25.Text = "Pr Pt F"
        Me.CaptionLabel25.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'CaptionLabel24
        '
        Me.CaptionLabel24.BackColor = System.Drawing.SystemColors.Window
        Me.CaptionLabel24.Cursor = System.Windows.Forms.Cursors.Default
        Me.CaptionLabel24.Font = New System.Drawing.Font("Arial", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CaptionLabel24.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CaptionLabel24.Location = New System.Drawing.Point(488, 229)
        Me.CaptionLabel24.Name = "_st_24"
        Me.CaptionLabel24.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CaptionLabel24.Size = New System.Drawing.Size(42, 20)
        Me.CaptionLabel24.TabIndex = 53
        Me.CaptionLabel24.Text = "R2 Sv T"
        Me.CaptionLabel24.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'CaptionLabel23
        '
        Me.CaptionLabel23.BackColor = System.Drawing.SystemColors.Window
        Me.CaptionLabel23.Cursor = System.Windows.Forms.Cursors.Default
        Me.CaptionLabel23.Font = New System.Drawing.Font("Arial", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CaptionLabel23.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CaptionLabel23.Location = New System.Drawing.Point(464, 484)
        Me.CaptionLabel23.Name = "_st_23"
        Me.CaptionLabel23.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CaptionLabel23.Size = New System.Drawing.Size(23, 18)
        Me.CaptionLabel23.TabIndex = 52
        Me.CaptionLabel23.Text = "TOTA"
        Me.CaptionLabel23.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'CaptionLabel22
        '
        Me.CaptionLabel22.BackColor = System.Drawing.SystemColors.Window
        Me.CaptionLabel22.Cursor = System.Windows.Forms.Cursors.Default
        Me.CaptionLabel22.Font = New System.Drawing.Font("Arial", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CaptionLabel22.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CaptionLabel22.Location = New System.Drawing.Point(404, 484)
        Me.CaptionLabel22.Name = "_st_22"
        Me.CaptionLabel22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CaptionLabel22.Size = New System.Drawing.Size(23, 18)
        Me.CaptionLabel22.TabIndex = 51
        Me.CaptionLabel22.Text = "Apl"
        Me.CaptionLabel22.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'CaptionLabel21
        '
        Me.CaptionLabel21.BackColor = System.Drawing.SystemColors.Window
        Me.CaptionLabel21.Cursor = System.Windows.Forms.Cursors.Default
        Me.CaptionLabel21.Font = New System.Drawing.Font("Arial", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CaptionLabel21.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CaptionLabel21.Location = New System.Drawing.Point(343, 505)
        Me.CaptionLabel21.Name = "_st_21"
        Me.CaptionLabel21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CaptionLabel21.Size = New System.Drawing.Size(22, 19)
        Me.CaptionLabel21.TabIndex = 50
        Me.CaptionLabel21.Text = "and"
        Me.CaptionLabel21.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'CaptionLabel20
        '
        Me.CaptionLabel20.BackColor = System.Drawing.SystemColors.Window
        Me.CaptionLabel20.Cursor = System.Windows.Forms.Cursors.Default
        Me.CaptionLabel20.Font = New System.Drawing.Font("Arial", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CaptionLabel20.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CaptionLabel20.Location = New System.Drawing.Point(343, 464)
        Me.CaptionLabel20.Name = "_st_20"
        Me.CaptionLabel20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CaptionLabel20.Size = New System.Drawing.Size(22, 20)
        Me.CaptionLabel20.TabIndex = 49
        Me.CaptionLabel20.Text = "and"
        Me.CaptionLabel20.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'CaptionLabel19
        '
        Me.CaptionLabel19.BackColor = System.Drawing.SystemColors.Window
        Me.CaptionLabel19.Cursor = System.Windows.Forms.Cursors.Default
        Me.CaptionLabel19.Font = New System.Drawing.Font("Arial", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CaptionLabel19.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CaptionLabel19.Location = New System.Drawing.Point(512, 431)
        Me.CaptionLabel19.Name = "_st_19"
        Me.CaptionLabel19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CaptionLabel19.Size = New System.Drawing.Size(23, 19)
        Me.CaptionLabel19.TabIndex = 48
        Me.CaptionLabel19.Text = "TOTA"
        Me.CaptionLabel19.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'CaptionLabel18
        '
        Me.CaptionLabel18.BackColor = System.Drawing.SystemColors.Window
        Me.CaptionLabel18.Cursor = System.Windows.Forms.Cursors.Default
        Me.CaptionLabel18.Font = New System.Drawing.Font("Arial", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CaptionLabel18.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CaptionLabel18.Location = New System.Drawing.Point(463, 431)
        Me.CaptionLabel18.Name = "_st_18"
        Me.CaptionLabel18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CaptionLabel18.Size = New System.Drawing.Size(25, 19)
        Me.CaptionLabel18.TabIndex = 47
        Me.CaptionLabel18.Text = "Apl"
        Me.CaptionLabel18.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'CaptionLabel17
        '
        Me.CaptionLabel17.BackColor = System.Drawing.SystemColors.Window
        Me.CaptionLabel17.Cursor = System.Windows.Forms.Cursors.Default
        Me.CaptionLabel17.Font = New System.Drawing.Font("Arial", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CaptionLabel17.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CaptionLabel17.Location = New System.Drawing.Point(404, 431)
        Me.CaptionLabel17.Name = "_st_17"
        Me.CaptionLabel17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CaptionLabel17.Size = New System.Drawing.Size(26, 19)
        Me.CaptionLabel17.TabIndex = 46
        Me.CaptionLabel17.Text = "Apl"
        Me.CaptionLabel17.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'CaptionLabel16
        '
        Me.CaptionLabel16.BackColor = System.Drawing.SystemColors.Window
        Me.CaptionLabel16.Cursor = System.Windows.Forms.Cursors.Default
        Me.CaptionLabel16.Font = New System.Drawing.Font("Arial", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CaptionLabel16.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CaptionLabel16.Location = New System.Drawing.Point(338, 431)
        Me.CaptionLabel16.Name = "_st_16"
        Me.CaptionLabel16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CaptionLabel16.Size = New System.Drawing.Size(29, 19)
        Me.CaptionLabel16.TabIndex = 45
        Me.CaptionLabel16.Text = "Apl"
        Me.CaptionLabel16.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'CaptionLabel15
        '
        Me.CaptionLabel15.BackColor = System.Drawing.SystemColors.Window
        Me.CaptionLabel15.Cursor = System.Windows.Forms.Cursors.Default
        Me.CaptionLabel15.Font = New System.Drawing.Font("Arial", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CaptionLabel15.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CaptionLabel15.Location = New System.Drawing.Point(398, 393)
        Me.CaptionLabel15.Name = "_st_15"
        Me.CaptionLabel15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CaptionLabel15.Size = New System.Drawing.Size(22, 19)
        Me.CaptionLabel15.TabIndex = 44
        Me.CaptionLabel15.Text = "corr"
        Me.CaptionLabel15.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'CaptionLabel14
        '
        Me.CaptionLabel14.BackColor = System.Drawing.SystemColors.Window
        Me.CaptionLabel14.Cursor = System.Windows.Forms.Cursors.Default
        Me.CaptionLabel14.Font = New System.Drawing.Font("Arial", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CaptionLabel14.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CaptionLabel14.Location = New System.Drawing.Point(449, 356)
        Me.CaptionLabel14.Name = "_st_14"
        Me.CaptionLabel14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CaptionLabel14.Size = New System.Drawing.Size(21, 18)
        Me.CaptionLabel14.TabIndex = 43
        Me.CaptionLabel14.Text = "and"
        Me.CaptionLabel14.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'CaptionLabel13
        '
        Me.CaptionLabel13.BackColor = System.Drawing.SystemColors.Window
        Me.CaptionLabel13.Cursor = System.Windows.Forms.Cursors.Default
        Me.CaptionLabel13.Font = New System.Drawing.Font("Arial", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CaptionLabel13.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CaptionLabel13.Location = New System.Drawing.Point(398, 356)
        Me.CaptionLabel13.Name = "_st_13"
        Me.CaptionLabel13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CaptionLabel13.Size = New System.Drawing.Size(22, 18)
        Me.CaptionLabel13.TabIndex = 42
        Me.CaptionLabel13.Text = "cns"
        Me.CaptionLabel13.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'CaptionLabel12
        '
        Me.CaptionLabel12.BackColor = System.Drawing.SystemColors.Window
        Me.CaptionLabel12.Cursor = System.Windows.Forms.Cursors.Default
        Me.CaptionLabel12.Font = New System.Drawing.Font("Arial", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CaptionLabel12.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CaptionLabel12.Location = New System.Drawing.Point(349, 356)
        Me.CaptionLabel12.Name = "_st_12"
        Me.CaptionLabel12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CaptionLabel12.Size = New System.Drawing.Size(22, 18)
        Me.CaptionLabel12.TabIndex = 41
        Me.CaptionLabel12.Text = "sep"
        Me.CaptionLabel12.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'SeparatorLine10
        '
        Me.SeparatorLine10.BackColor = System.Drawing.SystemColors.WindowText
        Me.SeparatorLine10.Location = New System.Drawing.Point(373, 538)
        Me.SeparatorLine10.Name = "Line10"
        Me.SeparatorLine10.Size = New System.Drawing.Size(12, 1)
        Me.SeparatorLine10.TabIndex = 86
        '
        'SeparatorLine9
        '
        Me.SeparatorLine9.BackColor = System.Drawing.SystemColors.WindowText
        Me.SeparatorLine9.Location = New System.Drawing.Point(325, 538)
        Me.SeparatorLine9.Name = "Line9"
        Me.SeparatorLine9.Size = New System.Drawing.Size(12, 1)
        Me.SeparatorLine9.TabIndex = 87
        '
        'CaptionLabel11
        '
        Me.CaptionLabel11.BackColor = System.Drawing.SystemColors.Window
        Me.CaptionLabel11.Cursor = System.Windows.Forms.Cursors.Default
        Me.CaptionLabel11.Font = New System.Drawing.Font("Arial", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CaptionLabel11.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CaptionLabel11.Location = New System.Drawing.Point(365, 538)
        Me.CaptionLabel11.Name = "_st_11"
        Me.CaptionLabel11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CaptionLabel11.Size = New System.Drawing.Size(13, 18)
        Me.CaptionLabel11.TabIndex = 40
        Me.CaptionLabel11.Text = "5"
        Me.CaptionLabel11.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'CaptionLabel10
        '
        Me.CaptionLabel10.BackColor = System.Drawing.SystemColors.Window
        Me.CaptionLabel10.Cursor = System.Windows.Forms.Cursors.Default
        Me.CaptionLabel10.Font = New System.Drawing.Font("Arial", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CaptionLabel10.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CaptionLabel10.Location = New System.Drawing.Point(343, 528)
        Me.CaptionLabel10.Name = "_st_10"
        Me.CaptionLabel10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CaptionLabel10.Size = New System.Drawing.Size(29, 20)
        Me.CaptionLabel10.TabIndex = 39
        Me.CaptionLabel10.Text = "Apl"
        Me.CaptionLabel10.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'SeparatorLine8
        '
        Me.SeparatorLine8.BackColor = System.Drawing.SystemColors.WindowText
        Me.SeparatorLine8.Location = New System.Drawing.Point(92, 495)
        Me.SeparatorLine8.Name = "Line8"
        Me.SeparatorLine8.Size = New System.Drawing.Size(2, 21)
        Me.SeparatorLine8.TabIndex = 88
        '
        'SeparatorLine7
        '
        Me.SeparatorLine7.BackColor = System.Drawing.SystemColors.WindowText
        Me.SeparatorLine7.Location = New System.Drawing.Point(103, 484)
        Me.SeparatorLine7.Name = "Line7"
        Me.SeparatorLine7.Size = New System.Drawing.Size(28, 0)
        Me.SeparatorLine7.TabIndex = 89
        '
        'SeparatorLine6
        '
        Me.SeparatorLine6.BackColor = System.Drawing.SystemColors.WindowText
        Me.SeparatorLine6.Location = New System.Drawing.Point(92, 448)
        Me.SeparatorLine6.Name = "Line6"
        Me.SeparatorLine6.Size = New System.Drawing.Size(2, 21)
        Me.SeparatorLine6.TabIndex = 90
        '
        'SeparatorLine5
        '
        Me.SeparatorLine5.BackColor = System.Drawing.SystemColors.WindowText
        Me.SeparatorLine5.Location = New System.Drawing.Point(62, 484)
        Me.SeparatorLine5.Name = "Line5"
        Me.SeparatorLine5.Size = New System.Drawing.Size(17, 0)
        Me.SeparatorLine5.TabIndex = 91
        '
        'CaptionLabel9
        '
        Me.CaptionLabel9.BackColor = System.Drawing.SystemColors.Window
        Me.CaptionLabel9.Cursor = System.Windows.Forms.Cursors.Default
        Me.CaptionLabel9.Font = New System.Drawing.Font("Arial", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CaptionLabel9.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CaptionLabel9.Location = New System.Drawing.Point(83, 516)
        Me.CaptionLabel9.Name = "_st_9"
        Me.CaptionLabel9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CaptionLabel9.Size = New System.Drawing.Size(21, 19)
        Me.CaptionLabel9.TabIndex = 38
        Me.CaptionLabel9.Text = "and"
        Me.CaptionLabel9.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'CaptionLabel8
        '
        Me.CaptionLabel8.BackColor = System.Drawing.SystemColors.Window
        Me.CaptionLabel8.Cursor = System.Windows.Forms.Cursors.Default
        Me.CaptionLabel8.Font = New System.Drawing.Font("Arial", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CaptionLabel8.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CaptionLabel8.Location = New System.Drawing.Point(128, 474)
        Me.CaptionLabel8.Name = "_st_8"
        Me.CaptionLabel8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CaptionLabel8.Size = New System.Drawing.Size(23, 18)
        Me.CaptionLabel8.TabIndex = 37
        Me.CaptionLabel8.Text = "and"
        Me.CaptionLabel8.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'CaptionLabel7
        '
        Me.CaptionLabel7.BackColor = System.Drawing.SystemColors.Window
        Me.CaptionLabel7.Cursor = System.Windows.Forms.Cursors.Default
        Me.CaptionLabel7.Font = New System.Drawing.Font("Arial", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CaptionLabel7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CaptionLabel7.Location = New System.Drawing.Point(38, 474)
        Me.CaptionLabel7.Name = "_st_7"
        Me.CaptionLabel7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CaptionLabel7.Size = New System.Drawing.Size(22, 18)
        Me.CaptionLabel7.TabIndex = 36
        Me.CaptionLabel7.Text = "and"
        Me.CaptionLabel7.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'CaptionLabel6
        '
        Me.CaptionLabel6.BackColor = System.Drawing.SystemColors.Window
        Me.CaptionLabel6.Cursor = System.Windows.Forms.Cursors.Default
        Me.CaptionLabel6.Font = New System.Drawing.Font("Arial", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CaptionLabel6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CaptionLabel6.Location = New System.Drawing.Point(83, 474)
        Me.CaptionLabel6.Name = "_st_6"
        Me.CaptionLabel6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CaptionLabel6.Size = New System.Drawing.Size(21, 18)
        Me.CaptionLabel6.TabIndex = 35
        Me.CaptionLabel6.Text = "cns"
        Me.CaptionLabel6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'CaptionLabel5
        '
        Me.CaptionLabel5.BackColor = System.Drawing.SystemColors.Window
        Me.CaptionLabel5.Cursor = System.Windows.Forms.Cursors.Default
        Me.CaptionLabel5.Font = New System.Drawing.Font("Arial", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CaptionLabel5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CaptionLabel5.Location = New System.Drawing.Point(83, 431)
        Me.CaptionLabel5.Name = "_st_5"
        Me.CaptionLabel5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CaptionLabel5.Size = New System.Drawing.Size(21, 19)
        Me.CaptionLabel5.TabIndex = 34
        Me.CaptionLabel5.Text = "and"
        Me.CaptionLabel5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'SeparatorLine4
        '
        Me.SeparatorLine4.BackColor = System.Drawing.Color.Red
        Me.SeparatorLine4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SeparatorLine4.ForeColor = System.Drawing.Color.Black
        Me.SeparatorLine4.Location = New System.Drawing.Point(133, 405)
        Me.SeparatorLine4.Name = "Line4"
        Me.SeparatorLine4.Size = New System.Drawing.Size(16, 9)
        Me.SeparatorLine4.TabIndex = 92
        Me.SeparatorLine4.Text = "Line4"
        '
        'SeparatorLine3
        '
        Me.SeparatorLine3.BackColor = System.Drawing.Color.Red
        Me.SeparatorLine3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SeparatorLine3.ForeColor = System.Drawing.Color.Black
        Me.SeparatorLine3.Location = New System.Drawing.Point(133, 379)
        Me.SeparatorLine3.Name = "Line3"
        Me.SeparatorLine3.Size = New System.Drawing.Size(16, 9)
        Me.SeparatorLine3.TabIndex = 93
        Me.SeparatorLine3.Text = "Line3"
        '
        'SeparatorLine2
        '
        Me.SeparatorLine2.BackColor = System.Drawing.Color.Red
        Me.SeparatorLine2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SeparatorLine2.ForeColor = System.Drawing.Color.Black
        Me.SeparatorLine2.Location = New System.Drawing.Point(44, 405)
        Me.SeparatorLine2.Name = "Line2"
        Me.SeparatorLine2.Size = New System.Drawing.Size(17, 9)
        Me.SeparatorLine2.TabIndex = 94
        Me.SeparatorLine2.Text = "Line2"
        '
        'SeparatorLine1
        '
        Me.SeparatorLine1.BackColor = System.Drawing.Color.Red
        Me.SeparatorLine1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SeparatorLine1.ForeColor = System.Drawing.Color.Black
        Me.SeparatorLine1.Location = New System.Drawing.Point(44, 379)
        Me.SeparatorLine1.Name = "Line1"
        Me.SeparatorLine1.Size = New System.Drawing.Size(17, 9)
        Me.SeparatorLine1.TabIndex = 95
        Me.SeparatorLine1.Text = "Line1"
        '
        'CaptionLabel4
        '
        Me.CaptionLabel4.BackColor = System.Drawing.SystemColors.Window
        Me.CaptionLabel4.Cursor = System.Windows.Forms.Cursors.Default
        Me.CaptionLabel4.Font = New System.Drawing.Font("Arial", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CaptionLabel4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CaptionLabel4.Location = New System.Drawing.Point(62, 388)
        Me.CaptionLabel4.Name = "_st_4"
        Me.CaptionLabel4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CaptionLabel4.Size = New System.Drawing.Size(74, 19)
        Me.CaptionLabel4.TabIndex = 33
        Me.CaptionLabel4.Text = "Flag alarm ac"
        Me.CaptionLabel4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'CaptionLabel3
        '
        Me.CaptionLabel3.BackColor = System.Drawing.SystemColors.Window
        Me.CaptionLabel3.Cursor = System.Windows.Forms.Cursors.Default
        Me.CaptionLabel3.Font = New System.Drawing.Font("Arial", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CaptionLabel3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CaptionLabel3.Location = New System.Drawing.Point(152, 414)
        Me.CaptionLabel3.Name = "_st_3"
        Me.CaptionLabel3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CaptionLabel3.Size = New System.Drawing.Size(23, 19)
        Me.CaptionLabel3.TabIndex = 32
        Me.CaptionLabel3.Text = "and"
        Me.CaptionLabel3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'CaptionLabel2
        '
        Me.CaptionLabel2.BackColor = System.Drawing.SystemColors.Window
        Me.CaptionLabel2.Cursor = System.Windows.Forms.Cursors.Default
        Me.CaptionLabel2.Font = New System.Drawing.Font("Arial", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CaptionLabel2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CaptionLabel2.Location = New System.Drawing.Point(152, 363)
        Me.CaptionLabel2.Name = "_st_2"
        Me.CaptionLabel2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CaptionLabel2.Size = New System.Drawing.Size(23, 19)
        Me.CaptionLabel2.TabIndex = 31
        Me.CaptionLabel2.Text = "and"
        Me.CaptionLabel2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'CaptionLabel1
        '
        Me.CaptionLabel1.BackColor = System.Drawing.SystemColors.Window
        Me.CaptionLabel1.Cursor = System.Windows.Forms.Cursors.Default
        Me.CaptionLabel1.Font = New System.Drawing.Font("Arial", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CaptionLabel1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CaptionLabel1.Location = New System.Drawing.Point(23, 410)
        Me.CaptionLabel1.Name = "_st_1"
        Me.CaptionLabel1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CaptionLabel1.Size = New System.Drawing.Size(21, 18)
        Me.CaptionLabel1.TabIndex = 30
        Me.CaptionLabel1.Text = "and"
        Me.CaptionLabel1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'CaptionLabel0
        '
        Me.CaptionLabel0.BackColor = System.Drawing.SystemColors.Window
        Me.CaptionLabel0.Cursor = System.Windows.Forms.Cursors.Default
        Me.CaptionLabel0.Font = New System.Drawing.Font("Arial", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CaptionLabel0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CaptionLabel0.Location = New System.Drawing.Point(23, 363)
        Me.CaptionLabel0.Name = "_st_0"
        Me.CaptionLabel0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CaptionLabel0.Size = New System.Drawing.Size(21, 19)
        Me.CaptionLabel0.TabIndex = 29
        Me.CaptionLabel0.Text = "and"
        Me.CaptionLabel0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'UnitLabel6
        '
        Me.UnitLabel6.BackColor = System.Drawing.SystemColors.Window
        Me.UnitLabel6.Cursor = System.Windows.Forms.Cursors.Default
        Me.UnitLabel6.Font = New System.Drawing.Font("Arial", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UnitLabel6.ForeColor = System.Drawing.Color.Blue
        Me.UnitLabel6.Location = New System.Drawing.Point(18, 324)
        Me.UnitLabel6.Name = "_Label3_6"
        Me.UnitLabel6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UnitLabel6.Size = New System.Drawing.Size(134, 26)
        Me.UnitLabel6.TabIndex = 27
        Me.UnitLabel6.Text = "Light,fertilizer and colt 2 type"
        Me.UnitLabel6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'UnitLabel5
        '
        Me.UnitLabel5.BackColor = System.Drawing.SystemColors.Window
        Me.UnitLabel5.Cursor = System.Windows.Forms.Cursors.Default
        Me.UnitLabel5.Font = New System.Drawing.Font("Arial", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UnitLabel5.ForeColor = System.Drawing.Color.Blue
        Me.UnitLabel5.Location = New System.Drawing.Point(203, 313)
        Me.UnitLabel5.Name = "_Label3_5"
        Me.UnitLabel5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UnitLabel5.Size = New System.Drawing.Size(229, 35)
        Me.UnitLabel5.TabIndex = 25
        Me.UnitLabel5.Text = "while your crop cover 75 percent cover ,the clear available must equal at consum " & _
            "less than 4 mm water stress , less than 6-8 mm yield exceed less than 11 mm pla" & _
            "nt DEATH "
        Me.UnitLabel5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'UnitLabel4
        '
        Me.UnitLabel4.BackColor = System.Drawing.SystemColors.Window
        Me.UnitLabel4.Cursor = System.Windows.Forms.Cursors.Default
        Me.UnitLabel4.Font = New System.Drawing.Font("Arial", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UnitLabel4.ForeColor = System.Drawing.Color.Blue
        Me.UnitLabel4.Location = New System.Drawing.Point(203, 229)
        Me.UnitLabel4.Name = "_Label3_4"
        Me.UnitLabel4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UnitLabel4.Size = New System.Drawing.Size(228, 36)
        Me.UnitLabel4.TabIndex = 23
        Me.UnitLabel4.Text = "Д-ная зав-ть ВВ от значения tot avalebl 0-3 percent 130% от от 6-8 percent $ 60% " & _
            "от 9,11 percent $"
        Me.UnitLabel4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'UnitLabel3
        '
        Me.UnitLabel3.BackColor = System.Drawing.SystemColors.Window
        Me.UnitLabel3.Cursor = System.Windows.Forms.Cursors.Default
        Me.UnitLabel3.Font = New System.Drawing.Font("Arial", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UnitLabel3.ForeColor = System.Drawing.Color.Blue
        Me.UnitLabel3.Location = New System.Drawing.Point(203, 270)
        Me.UnitLabel3.Name = "_Label3_3"
        Me.UnitLabel3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UnitLabel3.Size = New System.Drawing.Size(229, 35)
        Me.UnitLabel3.TabIndex = 21
        Me.UnitLabel3.Text = "PT=(.9+.7) *Pan   pan>4mm pt=1.2*pan pan< 4 pt=1.26*pan pan about equal 4 pt=1.01" & _
            "*pan"
        Me.UnitLabel3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'UnitLabel2
        '
        Me.UnitLabel2.BackColor = System.Drawing.SystemColors.Window
        Me.UnitLabel2.Cursor = System.Windows.Forms.Cursors.Default
        Me.UnitLabel2.Font = New System.Drawing.Font("Arial", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UnitLabel2.ForeColor = System.Drawing.Color.Blue
        Me.UnitLabel2.Location = New System.Drawing.Point(18, 297)
        Me.UnitLabel2.Name = "_Label3_2"
        Me.UnitLabel2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UnitLabel2.Size = New System.Drawing.Size(134, 25)
        Me.UnitLabel2.TabIndex = 19
        Me.UnitLabel2.Text = "Deciduous Vegetables"
        Me.UnitLabel2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'UnitLabel1
        '
        Me.UnitLabel1.BackColor = System.Drawing.SystemColors.Window
        Me.UnitLabel1.Cursor = System.Windows.Forms.Cursors.Default
        Me.UnitLabel1.Font = New System.Drawing.Font("Arial", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UnitLabel1.ForeColor = System.Drawing.Color.Blue
        Me.UnitLabel1.Location = New System.Drawing.Point(18, 270)
        Me.UnitLabel1.Name = "_Label3_1"
        Me.UnitLabel1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UnitLabel1.Size = New System.Drawing.Size(134, 23)
        Me.UnitLabel1.TabIndex = 17
        Me.UnitLabel1.Text = "Deciduous Orchard"
        Me.UnitLabel1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'UnitLabel0
        '
        Me.UnitLabel0.BackColor = System.Drawing.SystemColors.Window
        Me.UnitLabel0.Cursor = System.Windows.Forms.Cursors.Default
        Me.UnitLabel0.Font = New System.Drawing.Font("Arial", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UnitLabel0.ForeColor = System.Drawing.Color.Blue
        Me.UnitLabel0.Location = New System.Drawing.Point(18, 235)
        Me.UnitLabel0.Name = "_Label3_0"
        Me.UnitLabel0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UnitLabel0.Size = New System.Drawing.Size(134, 26)
        Me.UnitLabel0.TabIndex = 15
        Me.UnitLabel0.Text = "Alfalfa and Pasture "
        Me.UnitLabel0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'AxisLabel6
        '
        Me.AxisLabel6.BackColor = System.Drawing.SystemColors.Window
        Me.AxisLabel6.Cursor = System.Windows.Forms.Cursors.Default
        Me.AxisLabel6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AxisLabel6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.AxisLabel6.Location = New System.Drawing.Point(418, 116)
        Me.AxisLabel6.Name = "_al_6"
        Me.AxisLabel6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.AxisLabel6.Size = New System.Drawing.Size(33, 18)
        Me.AxisLabel6.TabIndex = 9
        Me.AxisLabel6.Text = "Beta"
        Me.AxisLabel6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'AxisLabel5
        '
        Me.AxisLabel5.BackColor = System.Drawing.SystemColors.Window
        Me.AxisLabel5.Cursor = System.Windows.Forms.Cursors.Default
        Me.AxisLabel5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AxisLabel5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.AxisLabel5.Location = New System.Drawing.Point(379, 116)
        Me.AxisLabel5.Name = "_al_5"
        Me.AxisLabel5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.AxisLabel5.Size = New System.Drawing.Size(33, 18)
        Me.AxisLabel5.TabIndex = 8
        Me.AxisLabel5.Text = "P24"
        Me.AxisLabel5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'AxisLabel4
        '
        Me.AxisLabel4.BackColor = System.Drawing.SystemColors.Window
        Me.AxisLabel4.Cursor = System.Windows.Forms.Cursors.Default
        Me.AxisLabel4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AxisLabel4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.AxisLabel4.Location = New System.Drawing.Point(338, 116)
        Me.AxisLabel4.Name = "_al_4"
        Me.AxisLabel4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.AxisLabel4.Size = New System.Drawing.Size(33, 18)
        Me.AxisLabel4.TabIndex = 7
        Me.AxisLabel4.Text = "Gamma"
        Me.AxisLabel4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'AxisLabel3
        '
        Me.AxisLabel3.BackColor = System.Drawing.SystemColors.Window
        Me.AxisLabel3.Cursor = System.Windows.Forms.Cursors.Default
        Me.AxisLabel3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AxisLabel3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.AxisLabel3.Location = New System.Drawing.Point(298, 116)
        Me.AxisLabel3.Name = "_al_3"
        Me.AxisLabel3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.AxisLabel3.Size = New System.Drawing.Size(33, 18)
        Me.AxisLabel3.TabIndex = 6
        Me.AxisLabel3.Text = "Gmax"
        Me.AxisLabel3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'AxisLabel2
        '
        Me.AxisLabel2.BackColor = System.Drawing.SystemColors.Window
        Me.AxisLabel2.Cursor = System.Windows.Forms.Cursors.Default
        Me.AxisLabel2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AxisLabel2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.AxisLabel2.Location = New System.Drawing.Point(258, 116)
        Me.AxisLabel2.Name = "_al_2"
        Me.AxisLabel2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.AxisLabel2.Size = New System.Drawing.Size(32, 18)
        Me.AxisLabel2.TabIndex = 5
        Me.AxisLabel2.Text = "cns"
        Me.AxisLabel2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'AxisLabel1
        '
        Me.AxisLabel1.BackColor = System.Drawing.SystemColors.Window
        Me.AxisLabel1.Cursor = System.Windows.Forms.Cursors.Default
        Me.AxisLabel1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AxisLabel1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.AxisLabel1.Location = New System.Drawing.Point(218, 116)
        Me.AxisLabel1.Name = "_al_1"
        Me.AxisLabel1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.AxisLabel1.Size = New System.Drawing.Size(33, 18)
        Me.AxisLabel1.TabIndex = 3
        Me.AxisLabel1.Text = "corr"
        Me.AxisLabel1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'AxisLabel0
        '
        Me.AxisLabel0.BackColor = System.Drawing.SystemColors.Window
        Me.AxisLabel0.Cursor = System.Windows.Forms.Cursors.Default
        Me.AxisLabel0.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AxisLabel0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.AxisLabel0.Location = New System.Drawing.Point(176, 116)
        Me.AxisLabel0.Name = "_al_0"
        Me.AxisLabel0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.AxisLabel0.Size = New System.Drawing.Size(34, 19)
        Me.AxisLabel0.TabIndex = 1
        Me.AxisLabel0.Text = "sep"
        Me.AxisLabel0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'TitleLabel
        '
        Me.TitleLabel.BackColor = System.Drawing.SystemColors.Window
        Me.TitleLabel.Cursor = System.Windows.Forms.Cursors.Default
        Me.TitleLabel.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TitleLabel.ForeColor = System.Drawing.Color.Blue
        Me.TitleLabel.Location = New System.Drawing.Point(28, 121)
        Me.TitleLabel.Name = "Label1"
        Me.TitleLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TitleLabel.Size = New System.Drawing.Size(114, 35)
        Me.TitleLabel.TabIndex = 0
        Me.TitleLabel.Text = "таблица для просчета KC crop"
        '
        'CalculatorForm8
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 16)
        Me.BackColor = System.Drawing.SystemColors.Window
        Me.ClientSize = New System.Drawing.Size(610, 634)
        Me.Controls.Add(Me.CalculateButton)
        Me.Controls.Add(Me.Coefficient23)
        Me.Controls.Add(Me.Coefficient22)
        Me.Controls.Add(Me.Coefficient21)
        Me.Controls.Add(Me.Coefficient20)
        Me.Controls.Add(Me.Coefficient19)
        Me.Controls.Add(Me.Coefficient18)
        Me.Controls.Add(Me.Coefficient17)
        Me.Controls.Add(Me.Coefficient16)
        Me.Controls.Add(Me.Coefficient15)
        Me.Controls.Add(Me.Coefficient14)
        Me.Controls.Add(Me.Coefficient13)
        Me.Controls.Add(Me.Coefficient12)
        Me.Controls.Add(Me.Coefficient11)
        Me.Controls.Add(Me.Coefficient10)
        Me.Controls.Add(Me.Coefficient9)
        Me.Controls.Add(Me.Coefficient8)
        Me.Controls.Add(Me.Coefficient7)
        Me.Controls.Add(Me.Coefficient6)
        Me.Controls.Add(Me.Coefficient5)
        Me.Controls.Add(Me.Coefficient4)
        Me.Controls.Add(Me.Coefficient3)
        Me.Controls.Add(Me.Coefficient2)
        Me.Controls.Add(Me.Coefficient1)
        Me.Controls.Add(Me.Coefficient0)
        Me.Controls.Add(Me.WarningLabel)
        Me.Controls.Add(Me.InstructionLabel)
        Me.Controls.Add(Me.SeparatorLine24)
        Me.Controls.Add(Me.SeparatorLine23)
        Me.Controls.Add(Me.CaptionLabel29)
        Me.Controls.Add(Me.CaptionLabel28)
        Me.Controls.Add(Me.SeparatorLine22)
        Me.Controls.Add(Me.SeparatorLine21)
        Me.Controls.Add(Me.SeparatorLine20)
        Me.Controls.Add(Me.SeparatorLine19)
        Me.Controls.Add(Me.SeparatorLine18)
        Me.Controls.Add(Me.SeparatorLine17)
        Me.Controls.Add(Me.SeparatorLine16)
        Me.Controls.Add(Me.SeparatorLine15)
        Me.Controls.Add(Me.SeparatorLine14)
        Me.Controls.Add(Me.SeparatorLine13)
        Me.Controls.Add(Me.SeparatorLine12)
        Me.Controls.Add(Me.SeparatorLine11)
        Me.Controls.Add(Me.CaptionLabel27)
        Me.Controls.Add(Me.CaptionLabel26)
        Me.Controls.Add(Me.CaptionLabel25)
        Me.Controls.Add(Me.CaptionLabel24)
        Me.Controls.Add(Me.CaptionLabel23)
        Me.Controls.Add(Me.CaptionLabel22)
        Me.Controls.Add(Me.CaptionLabel21)
        Me.Controls.Add(Me.CaptionLabel20)
        Me.Controls.Add(Me.CaptionLabel19)
        Me.Controls.Add(Me.CaptionLabel18)
        Me.Controls.Add(Me.CaptionLabel17)
        Me.Controls.Add(Me.CaptionLabel16)
        Me.Controls.Add(Me.CaptionLabel15)
        Me.Controls.Add(Me.CaptionLabel14)
        Me.Controls.Add(Me.CaptionLabel13)
        Me.Controls.Add(Me.CaptionLabel12)
        Me.Controls.Add(Me.SeparatorLine10)
        Me.Controls.Add(Me.SeparatorLine9)
        Me.Controls.Add(Me.CaptionLabel11)
        Me.Controls.Add(Me.CaptionLabel10)
        Me.Controls.Add(Me.SeparatorLine8)
        Me.Controls.Add(Me.SeparatorLine7)
        Me.Controls.Add(Me.SeparatorLine6)
        Me.Controls.Add(Me.SeparatorLine5)
        Me.Controls.Add(Me.CaptionLabel9)
        Me.Controls.Add(Me.CaptionLabel8)
        Me.Controls.Add(Me.CaptionLabel7)
        Me.Controls.Add(Me.CaptionLabel6)
        Me.Controls.Add(Me.CaptionLabel5)
        Me.Controls.Add(Me.SeparatorLine4)
        Me.Controls.Add(Me.SeparatorLine3)
        Me.Controls.Add(Me.SeparatorLine2)
        Me.Controls.Add(Me.SeparatorLine1)
        Me.Controls.Add(Me.CaptionLabel4)
        Me.Controls.Add(Me.CaptionLabel3)
        Me.Controls.Add(Me.CaptionLabel2)
        Me.Controls.Add(Me.CaptionLabel1)
        Me.Controls.Add(Me.CaptionLabel0)
        Me.Controls.Add(Me.UnitLabel6)
        Me.Controls.Add(Me.UnitLabel5)
        Me.Controls.Add(Me.UnitLabel4)
        Me.Controls.Add(Me.UnitLabel3)
        Me.Controls.Add(Me.UnitLabel2)
        Me.Controls.Add(Me.UnitLabel1)
        Me.Controls.Add(Me.UnitLabel0)
        Me.Controls.Add(Me.AxisLabel6)
        Me.Controls.Add(Me.AxisLabel5)
        Me.Controls.Add(Me.AxisLabel4)
        Me.Controls.Add(Me.AxisLabel3)
        Me.Controls.Add(Me.AxisLabel2)
        Me.Controls.Add(Me.AxisLabel1)
        Me.Controls.Add(Me.AxisLabel0)
        Me.Controls.Add(Me.TitleLabel)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(123, 88)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmeditC"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Таблица для расчета Kc"
        Me.ResumeLayout(False)

    End Sub
#End Region
End Class
