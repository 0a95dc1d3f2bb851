Partial Class frmGraphData
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me._components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmGraphData))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripcleardata = New System.Windows.Forms.ToolStripButton()
        Me.ToolStrippastedata = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripbtnplotdata = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton1insertrow = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton2insertcolumn = New System.Windows.Forms.ToolStripButton()
        Me.graphdataview = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.GraphEditTabControl = New System.Windows.Forms.TabControl()
        Me.TabPagegraphdata = New System.Windows.Forms.TabPage()
        Me.ShowXValuesCheckBox = New System.Windows.Forms.CheckBox()
        Me.TabPage1titles = New System.Windows.Forms.TabPage()
        Me.LinkLabel5 = New System.Windows.Forms.LinkLabel()
        Me.lnky2axisfont = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel7 = New System.Windows.Forms.LinkLabel()
        Me.lnktitlefont = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel9 = New System.Windows.Forms.LinkLabel()
        Me.lnky2color = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel11 = New System.Windows.Forms.LinkLabel()
        Me.lnktitlefontcolor = New System.Windows.Forms.LinkLabel()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.Label5bottom = New System.Windows.Forms.Label()
        Me.txtyaxis2 = New System.Windows.Forms.TextBox()
        Me.Label4right = New System.Windows.Forms.Label()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.Label3grsideleft = New System.Windows.Forms.Label()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.lbgraphtitle = New System.Windows.Forms.Label()
        Me.TabPagegraphsettings = New System.Windows.Forms.TabPage()
        Me.ShowGridCheckBox = New System.Windows.Forms.CheckBox()
        Me.ExtraDataCheckBox = New System.Windows.Forms.CheckBox()
        Me.SeriesMarkerSizeBox = New System.Windows.Forms.NumericUpDown()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.LinkLabel4 = New System.Windows.Forms.LinkLabel()
        Me.lbmarkerpointcolour = New System.Windows.Forms.Label()
        Me.LinkLabel2 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel3 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.Label2MarkerStyle = New System.Windows.Forms.Label()
        Me.NumericUpDown1 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown2 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown3 = New System.Windows.Forms.NumericUpDown()
        Me.Label7MarkerStep = New System.Windows.Forms.Label()
        Me.Label6MarkerBorderWidth = New System.Windows.Forms.Label()
        Me.lbMarkerBorderColor = New System.Windows.Forms.Label()
        Me.Label4Font = New System.Windows.Forms.Label()
        Me.Label3Color = New System.Windows.Forms.Label()
        Me.Label2BorderWidth = New System.Windows.Forms.Label()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label2xaxislb = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.SeriesComboBox = New System.Windows.Forms.ComboBox()
        Me.OptionsTab = New System.Windows.Forms.TabPage()
        Me.AutoScaleCheckBox = New System.Windows.Forms.CheckBox()
        Me.ApplyButton = New System.Windows.Forms.Button()
        Me.CoefficientLabel4 = New System.Windows.Forms.Label()
        Me.CoefficientLabel3 = New System.Windows.Forms.Label()
        Me.CoefficientLabel2 = New System.Windows.Forms.Label()
        Me.CoefficientLabel1 = New System.Windows.Forms.Label()
        Me.boxGraphOptions = New System.Windows.Forms.ComboBox()
        Me.TitleLabel = New System.Windows.Forms.Label()
        Me.SubtitleLabel = New System.Windows.Forms.Label()
        Me.CoefficientBox4 = New System.Windows.Forms.NumericUpDown()
        Me.CoefficientBox6 = New System.Windows.Forms.NumericUpDown()
        Me.CoefficientBox3 = New System.Windows.Forms.NumericUpDown()
        Me.LowerLimitBox = New System.Windows.Forms.NumericUpDown()
        Me.CoefficientBox2 = New System.Windows.Forms.NumericUpDown()
        Me.CoefficientBox5 = New System.Windows.Forms.NumericUpDown()
        Me.CoefficientBox1 = New System.Windows.Forms.NumericUpDown()
        Me.AxisNameLabel = New System.Windows.Forms.Label()
        Me.AxisUnitLabel = New System.Windows.Forms.Label()
        Me.SeriesNameLabel = New System.Windows.Forms.Label()
        Me.CoefficientLabel6 = New System.Windows.Forms.Label()
        Me.UpperLimitBox = New System.Windows.Forms.NumericUpDown()
        Me.CoefficientLabel5 = New System.Windows.Forms.Label()
        Me.IncrementBox = New System.Windows.Forms.NumericUpDown()
        Me.ContextMenuStrip1graphs = New System.Windows.Forms.ContextMenuStrip(Me._components)
        Me.ToolStripMenuItem1plotgraph = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ImportMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PasteClipboardDataToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem1cleardata = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem1deleterow = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1deletecolumn = New System.Windows.Forms.ToolStripMenuItem()
        Me.InsertRowToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AddNewColumnToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExportMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip1.SuspendLayout()
        CType(Me.graphdataview, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GraphEditTabControl.SuspendLayout()
        Me.TabPagegraphdata.SuspendLayout()
        Me.TabPage1titles.SuspendLayout()
        Me.TabPagegraphsettings.SuspendLayout()
        CType(Me.SeriesMarkerSizeBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.OptionsTab.SuspendLayout()
        CType(Me.CoefficientBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CoefficientBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CoefficientBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LowerLimitBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CoefficientBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CoefficientBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CoefficientBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UpperLimitBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IncrementBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1graphs.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripcleardata, Me.ToolStrippastedata, Me.ToolStripbtnplotdata, Me.ToolStripButton1insertrow, Me.ToolStripButton2insertcolumn})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = ResourceStrings.caq(634693140)
        Me.ToolStrip1.Size = New System.Drawing.Size(927, 25)
        Me.ToolStrip1.TabIndex = 0
        Me.ToolStrip1.Text = ResourceStrings.caq(634693140)
        '
        'ToolStripcleardata
        '
        Me.ToolStripcleardata.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripcleardata.Image = CType(resources.GetObject(ResourceStrings.caq(634693371)), System.Drawing.Image)
        Me.ToolStripcleardata.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripcleardata.Name = ResourceStrings.caq(634693348)
        Me.ToolStripcleardata.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripcleardata.Text = ResourceStrings.caq(634693315)
        '
        'ToolStrippastedata
        '
        Me.ToolStrippastedata.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStrippastedata.Image = CType(resources.GetObject(ResourceStrings.caq(634693288)), System.Drawing.Image)
        Me.ToolStrippastedata.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStrippastedata.Name = ResourceStrings.caq(634693257)
        Me.ToolStrippastedata.Size = New System.Drawing.Size(23, 22)
        Me.ToolStrippastedata.Text = ResourceStrings.caq(634691952)
        '
        'ToolStripbtnplotdata
        '
        Me.ToolStripbtnplotdata.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripbtnplotdata.Image = CType(resources.GetObject(ResourceStrings.caq(634691933)), System.Drawing.Image)
        Me.ToolStripbtnplotdata.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripbtnplotdata.Name = ResourceStrings.caq(634691900)
        Me.ToolStripbtnplotdata.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripbtnplotdata.Text = ResourceStrings.caq(634691865)
        '
        'ToolStripButton1insertrow
        '
        Me.ToolStripButton1insertrow.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton1insertrow.Image = CType(resources.GetObject(ResourceStrings.caq(634691840)), System.Drawing.Image)
        Me.ToolStripButton1insertrow.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1insertrow.Name = ResourceStrings.caq(634692058)
        Me.ToolStripButton1insertrow.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton1insertrow.Text = ResourceStrings.caq(634692026)
        Me.ToolStripButton1insertrow.ToolTipText = ResourceStrings.caq(634692026)
        '
        'ToolStripButton2insertcolumn
        '
        Me.ToolStripButton2insertcolumn.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton2insertcolumn.Image = CType(resources.GetObject(ResourceStrings.caq(634692009)), System.Drawing.Image)
        Me.ToolStripButton2insertcolumn.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton2insertcolumn.Name = ResourceStrings.caq(634691968)
        Me.ToolStripButton2insertcolumn.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton2insertcolumn.Text = ResourceStrings.caq(634691685)
        Me.ToolStripButton2insertcolumn.ToolTipText = ResourceStrings.caq(634691685)
        '
        'graphdataview
        '
        Me.graphdataview.AllowDrop = True
        Me.graphdataview.AllowUserToOrderColumns = True
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font(ResourceStrings.caq(634690269), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.graphdataview.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.graphdataview.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.graphdataview.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font(ResourceStrings.caq(634690269), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.graphdataview.DefaultCellStyle = DataGridViewCellStyle2
        Me.graphdataview.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.graphdataview.Location = New System.Drawing.Point(4, 45)
        Me.graphdataview.Margin = New System.Windows.Forms.Padding(4)
        Me.graphdataview.Name = ResourceStrings.caq(634691657)
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font(ResourceStrings.caq(634690269), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.graphdataview.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.graphdataview.Size = New System.Drawing.Size(911, 370)
        Me.graphdataview.TabIndex = 1
        '
        'Column1
        '
        Me.Column1.HeaderText = ResourceStrings.caq(634691645)
        Me.Column1.Name = ResourceStrings.caq(634691631)
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Checked = True
        Me.CheckBox1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox1.Location = New System.Drawing.Point(8, 7)
        Me.CheckBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckBox1.Name = ResourceStrings.caq(634691609)
        Me.CheckBox1.Size = New System.Drawing.Size(229, 21)
        Me.CheckBox1.TabIndex = 2
        Me.CheckBox1.Text = ResourceStrings.caq(634691584)
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'GraphEditTabControl
        '
        Me.GraphEditTabControl.Controls.Add(Me.TabPagegraphdata)
        Me.GraphEditTabControl.Controls.Add(Me.TabPage1titles)
        Me.GraphEditTabControl.Controls.Add(Me.TabPagegraphsettings)
        Me.GraphEditTabControl.Controls.Add(Me.OptionsTab)
        Me.GraphEditTabControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GraphEditTabControl.Location = New System.Drawing.Point(0, 25)
        Me.GraphEditTabControl.Margin = New System.Windows.Forms.Padding(4)
        Me.GraphEditTabControl.Name = ResourceStrings.caq(634691800)
        Me.GraphEditTabControl.SelectedIndex = 0
        Me.GraphEditTabControl.Size = New System.Drawing.Size(927, 448)
        Me.GraphEditTabControl.TabIndex = 3
        '
        'TabPagegraphdata
        '
        Me.TabPagegraphdata.BackColor = System.Drawing.SystemColors.Window
        Me.TabPagegraphdata.Controls.Add(Me.ShowXValuesCheckBox)
        Me.TabPagegraphdata.Controls.Add(Me.graphdataview)
        Me.TabPagegraphdata.Controls.Add(Me.CheckBox1)
        Me.TabPagegraphdata.Location = New System.Drawing.Point(4, 25)
        Me.TabPagegraphdata.Margin = New System.Windows.Forms.Padding(4)
        Me.TabPagegraphdata.Name = ResourceStrings.caq(634691777)
        Me.TabPagegraphdata.Padding = New System.Windows.Forms.Padding(4)
        Me.TabPagegraphdata.Size = New System.Drawing.Size(919, 419)
        Me.TabPagegraphdata.TabIndex = 0
        Me.TabPagegraphdata.Text = ResourceStrings.caq(634691754)
        '
        'ShowXValuesCheckBox
        '
        Me.ShowXValuesCheckBox.AutoSize = True
        Me.ShowXValuesCheckBox.Location = New System.Drawing.Point(350, 8)
        Me.ShowXValuesCheckBox.Margin = New System.Windows.Forms.Padding(4)
        Me.ShowXValuesCheckBox.Name = ResourceStrings.caq(634691737)
        Me.ShowXValuesCheckBox.Size = New System.Drawing.Size(230, 21)
        Me.ShowXValuesCheckBox.TabIndex = 3
        Me.ShowXValuesCheckBox.Text = ResourceStrings.caq(634691717)
        Me.ShowXValuesCheckBox.UseVisualStyleBackColor = True
        '
        'TabPage1titles
        '
        Me.TabPage1titles.BackColor = System.Drawing.SystemColors.Window
        Me.TabPage1titles.Controls.Add(Me.LinkLabel5)
        Me.TabPage1titles.Controls.Add(Me.lnky2axisfont)
        Me.TabPage1titles.Controls.Add(Me.LinkLabel7)
        Me.TabPage1titles.Controls.Add(Me.lnktitlefont)
        Me.TabPage1titles.Controls.Add(Me.LinkLabel9)
        Me.TabPage1titles.Controls.Add(Me.lnky2color)
        Me.TabPage1titles.Controls.Add(Me.LinkLabel11)
        Me.TabPage1titles.Controls.Add(Me.lnktitlefontcolor)
        Me.TabPage1titles.Controls.Add(Me.TextBox3)
        Me.TabPage1titles.Controls.Add(Me.Label5bottom)
        Me.TabPage1titles.Controls.Add(Me.txtyaxis2)
        Me.TabPage1titles.Controls.Add(Me.Label4right)
        Me.TabPage1titles.Controls.Add(Me.TextBox5)
        Me.TabPage1titles.Controls.Add(Me.Label3grsideleft)
        Me.TabPage1titles.Controls.Add(Me.TextBox2)
        Me.TabPage1titles.Controls.Add(Me.lbgraphtitle)
        Me.TabPage1titles.Location = New System.Drawing.Point(4, 25)
        Me.TabPage1titles.Margin = New System.Windows.Forms.Padding(4)
        Me.TabPage1titles.Name = ResourceStrings.caq(634692447)
        Me.TabPage1titles.Padding = New System.Windows.Forms.Padding(4)
        Me.TabPage1titles.Size = New System.Drawing.Size(919, 419)
        Me.TabPage1titles.TabIndex = 2
        Me.TabPage1titles.Text = ResourceStrings.caq(634692418)
        '
        'LinkLabel5
        '
        Me.LinkLabel5.AutoSize = True
        Me.LinkLabel5.Location = New System.Drawing.Point(761, 111)
        Me.LinkLabel5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LinkLabel5.Name = ResourceStrings.caq(634692407)
        Me.LinkLabel5.Size = New System.Drawing.Size(36, 17)
        Me.LinkLabel5.TabIndex = 32
        Me.LinkLabel5.TabStop = True
        Me.LinkLabel5.Text = ResourceStrings.caq(634692380)
        '
        'lnky2axisfont
        '
        Me.lnky2axisfont.AutoSize = True
        Me.lnky2axisfont.Location = New System.Drawing.Point(761, 79)
        Me.lnky2axisfont.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lnky2axisfont.Name = ResourceStrings.caq(634692361)
        Me.lnky2axisfont.Size = New System.Drawing.Size(36, 17)
        Me.lnky2axisfont.TabIndex = 31
        Me.lnky2axisfont.TabStop = True
        Me.lnky2axisfont.Text = ResourceStrings.caq(634692380)
        '
        'LinkLabel7
        '
        Me.LinkLabel7.AutoSize = True
        Me.LinkLabel7.Location = New System.Drawing.Point(761, 49)
        Me.LinkLabel7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LinkLabel7.Name = ResourceStrings.caq(634692599)
        Me.LinkLabel7.Size = New System.Drawing.Size(36, 17)
        Me.LinkLabel7.TabIndex = 30
        Me.LinkLabel7.TabStop = True
        Me.LinkLabel7.Text = ResourceStrings.caq(634692380)
        '
        'lnktitlefont
        '
        Me.lnktitlefont.AutoSize = True
        Me.lnktitlefont.Location = New System.Drawing.Point(761, 18)
        Me.lnktitlefont.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lnktitlefont.Name = ResourceStrings.caq(634692574)
        Me.lnktitlefont.Size = New System.Drawing.Size(36, 17)
        Me.lnktitlefont.TabIndex = 29
        Me.lnktitlefont.TabStop = True
        Me.lnktitlefont.Text = ResourceStrings.caq(634692380)
        '
        'LinkLabel9
        '
        Me.LinkLabel9.AutoSize = True
        Me.LinkLabel9.Location = New System.Drawing.Point(604, 111)
        Me.LinkLabel9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LinkLabel9.Name = ResourceStrings.caq(634692550)
        Me.LinkLabel9.Size = New System.Drawing.Size(49, 17)
        Me.LinkLabel9.TabIndex = 28
        Me.LinkLabel9.TabStop = True
        Me.LinkLabel9.Text = ResourceStrings.caq(634692513)
        '
        'lnky2color
        '
        Me.lnky2color.AutoSize = True
        Me.lnky2color.Location = New System.Drawing.Point(604, 79)
        Me.lnky2color.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lnky2color.Name = ResourceStrings.caq(634692508)
        Me.lnky2color.Size = New System.Drawing.Size(49, 17)
        Me.lnky2color.TabIndex = 27
        Me.lnky2color.TabStop = True
        Me.lnky2color.Text = ResourceStrings.caq(634692513)
        '
        'LinkLabel11
        '
        Me.LinkLabel11.AutoSize = True
        Me.LinkLabel11.Location = New System.Drawing.Point(604, 49)
        Me.LinkLabel11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LinkLabel11.Name = ResourceStrings.caq(634692216)
        Me.LinkLabel11.Size = New System.Drawing.Size(49, 17)
        Me.LinkLabel11.TabIndex = 26
        Me.LinkLabel11.TabStop = True
        Me.LinkLabel11.Text = ResourceStrings.caq(634692513)
        '
        'lnktitlefontcolor
        '
        Me.lnktitlefontcolor.AutoSize = True
        Me.lnktitlefontcolor.Location = New System.Drawing.Point(604, 18)
        Me.lnktitlefontcolor.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lnktitlefontcolor.Name = ResourceStrings.caq(634692198)
        Me.lnktitlefontcolor.Size = New System.Drawing.Size(49, 17)
        Me.lnktitlefontcolor.TabIndex = 25
        Me.lnktitlefontcolor.TabStop = True
        Me.lnktitlefontcolor.Text = ResourceStrings.caq(634692513)
        '
        'TextBox3
        '
        Me.TextBox3.Location = New System.Drawing.Point(277, 111)
        Me.TextBox3.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox3.Name = ResourceStrings.caq(634692172)
        Me.TextBox3.Size = New System.Drawing.Size(317, 22)
        Me.TextBox3.TabIndex = 11
        '
        'Label5bottom
        '
        Me.Label5bottom.AutoSize = True
        Me.Label5bottom.Location = New System.Drawing.Point(11, 111)
        Me.Label5bottom.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5bottom.Name = ResourceStrings.caq(634692143)
        Me.Label5bottom.Size = New System.Drawing.Size(144, 17)
        Me.Label5bottom.TabIndex = 10
        Me.Label5bottom.Text = ResourceStrings.caq(634692124)
        '
        'txtyaxis2
        '
        Me.txtyaxis2.Location = New System.Drawing.Point(277, 79)
        Me.txtyaxis2.Margin = New System.Windows.Forms.Padding(4)
        Me.txtyaxis2.Name = ResourceStrings.caq(634692351)
        Me.txtyaxis2.Size = New System.Drawing.Size(317, 22)
        Me.txtyaxis2.TabIndex = 9
        '
        'Label4right
        '
        Me.Label4right.AutoSize = True
        Me.Label4right.Location = New System.Drawing.Point(11, 79)
        Me.Label4right.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4right.Name = ResourceStrings.caq(634692315)
        Me.Label4right.Size = New System.Drawing.Size(129, 17)
        Me.Label4right.TabIndex = 8
        Me.Label4right.Text = ResourceStrings.caq(634692297)
        '
        'TextBox5
        '
        Me.TextBox5.Location = New System.Drawing.Point(277, 47)
        Me.TextBox5.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox5.Name = ResourceStrings.caq(634692277)
        Me.TextBox5.Size = New System.Drawing.Size(317, 22)
        Me.TextBox5.TabIndex = 7
        '
        'Label3grsideleft
        '
        Me.Label3grsideleft.AutoSize = True
        Me.Label3grsideleft.Location = New System.Drawing.Point(11, 47)
        Me.Label3grsideleft.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3grsideleft.Name = ResourceStrings.caq(634692242)
        Me.Label3grsideleft.Size = New System.Drawing.Size(125, 17)
        Me.Label3grsideleft.TabIndex = 6
        Me.Label3grsideleft.Text = ResourceStrings.caq(634695035)
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(277, 15)
        Me.TextBox2.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox2.Name = ResourceStrings.caq(634695008)
        Me.TextBox2.Size = New System.Drawing.Size(317, 22)
        Me.TextBox2.TabIndex = 5
        '
        'lbgraphtitle
        '
        Me.lbgraphtitle.AutoSize = True
        Me.lbgraphtitle.Location = New System.Drawing.Point(11, 15)
        Me.lbgraphtitle.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbgraphtitle.Name = ResourceStrings.caq(634694985)
        Me.lbgraphtitle.Size = New System.Drawing.Size(121, 17)
        Me.lbgraphtitle.TabIndex = 4
        Me.lbgraphtitle.Text = ResourceStrings.caq(634694974)
        '
        'TabPagegraphsettings
        '
        Me.TabPagegraphsettings.BackColor = System.Drawing.SystemColors.Window
        Me.TabPagegraphsettings.Controls.Add(Me.ShowGridCheckBox)
        Me.TabPagegraphsettings.Controls.Add(Me.ExtraDataCheckBox)
        Me.TabPagegraphsettings.Controls.Add(Me.SeriesMarkerSizeBox)
        Me.TabPagegraphsettings.Controls.Add(Me.Label2)
        Me.TabPagegraphsettings.Controls.Add(Me.LinkLabel4)
        Me.TabPagegraphsettings.Controls.Add(Me.lbmarkerpointcolour)
        Me.TabPagegraphsettings.Controls.Add(Me.LinkLabel2)
        Me.TabPagegraphsettings.Controls.Add(Me.LinkLabel3)
        Me.TabPagegraphsettings.Controls.Add(Me.LinkLabel1)
        Me.TabPagegraphsettings.Controls.Add(Me.Label2MarkerStyle)
        Me.TabPagegraphsettings.Controls.Add(Me.NumericUpDown1)
        Me.TabPagegraphsettings.Controls.Add(Me.NumericUpDown2)
        Me.TabPagegraphsettings.Controls.Add(Me.NumericUpDown3)
        Me.TabPagegraphsettings.Controls.Add(Me.Label7MarkerStep)
        Me.TabPagegraphsettings.Controls.Add(Me.Label6MarkerBorderWidth)
        Me.TabPagegraphsettings.Controls.Add(Me.lbMarkerBorderColor)
        Me.TabPagegraphsettings.Controls.Add(Me.Label4Font)
        Me.TabPagegraphsettings.Controls.Add(Me.Label3Color)
        Me.TabPagegraphsettings.Controls.Add(Me.Label2BorderWidth)
        Me.TabPagegraphsettings.Controls.Add(Me.ComboBox2)
        Me.TabPagegraphsettings.Controls.Add(Me.TextBox1)
        Me.TabPagegraphsettings.Controls.Add(Me.Label2xaxislb)
        Me.TabPagegraphsettings.Controls.Add(Me.Label1)
        Me.TabPagegraphsettings.Controls.Add(Me.SeriesComboBox)
        Me.TabPagegraphsettings.Location = New System.Drawing.Point(4, 25)
        Me.TabPagegraphsettings.Margin = New System.Windows.Forms.Padding(4)
        Me.TabPagegraphsettings.Name = ResourceStrings.caq(634694948)
        Me.TabPagegraphsettings.Padding = New System.Windows.Forms.Padding(4)
        Me.TabPagegraphsettings.Size = New System.Drawing.Size(919, 419)
        Me.TabPagegraphsettings.TabIndex = 1
        Me.TabPagegraphsettings.Text = ResourceStrings.caq(634694913)
        '
        'ShowGridCheckBox
        '
        Me.ShowGridCheckBox.AutoSize = True
        Me.ShowGridCheckBox.Location = New System.Drawing.Point(538, 184)
        Me.ShowGridCheckBox.Name = ResourceStrings.caq(634695154)
        Me.ShowGridCheckBox.Size = New System.Drawing.Size(171, 21)
        Me.ShowGridCheckBox.TabIndex = 28
        Me.ShowGridCheckBox.Text = ResourceStrings.caq(634695140)
        Me.ShowGridCheckBox.UseVisualStyleBackColor = True
        '
        'ExtraDataCheckBox
        '
        Me.ExtraDataCheckBox.AutoSize = True
        Me.ExtraDataCheckBox.Location = New System.Drawing.Point(538, 139)
        Me.ExtraDataCheckBox.Name = ResourceStrings.caq(634695104)
        Me.ExtraDataCheckBox.Size = New System.Drawing.Size(113, 21)
        Me.ExtraDataCheckBox.TabIndex = 27
        Me.ExtraDataCheckBox.Text = ResourceStrings.caq(634695095)
        Me.ExtraDataCheckBox.UseVisualStyleBackColor = True
        '
        'SeriesMarkerSizeBox
        '
        Me.SeriesMarkerSizeBox.Location = New System.Drawing.Point(664, 312)
        Me.SeriesMarkerSizeBox.Margin = New System.Windows.Forms.Padding(4)
        Me.SeriesMarkerSizeBox.Name = ResourceStrings.caq(634695067)
        Me.SeriesMarkerSizeBox.Size = New System.Drawing.Size(116, 22)
        Me.SeriesMarkerSizeBox.TabIndex = 26
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(408, 315)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = ResourceStrings.caq(634684650)
        Me.Label2.Size = New System.Drawing.Size(91, 17)
        Me.Label2.TabIndex = 25
        Me.Label2.Text = ResourceStrings.caq(634695055)
        '
        'LinkLabel4
        '
        Me.LinkLabel4.AutoSize = True
        Me.LinkLabel4.Location = New System.Drawing.Point(279, 285)
        Me.LinkLabel4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LinkLabel4.Name = ResourceStrings.caq(634694771)
        Me.LinkLabel4.Size = New System.Drawing.Size(117, 17)
        Me.LinkLabel4.TabIndex = 24
        Me.LinkLabel4.TabStop = True
        Me.LinkLabel4.Text = ResourceStrings.caq(634694745)
        '
        'lbmarkerpointcolour
        '
        Me.lbmarkerpointcolour.AutoSize = True
        Me.lbmarkerpointcolour.Location = New System.Drawing.Point(11, 285)
        Me.lbmarkerpointcolour.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbmarkerpointcolour.Name = ResourceStrings.caq(634694722)
        Me.lbmarkerpointcolour.Size = New System.Drawing.Size(133, 17)
        Me.lbmarkerpointcolour.TabIndex = 23
        Me.lbmarkerpointcolour.Text = ResourceStrings.caq(634694696)
        '
        'LinkLabel2
        '
        Me.LinkLabel2.AutoSize = True
        Me.LinkLabel2.Location = New System.Drawing.Point(279, 253)
        Me.LinkLabel2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LinkLabel2.Name = ResourceStrings.caq(634694677)
        Me.LinkLabel2.Size = New System.Drawing.Size(128, 17)
        Me.LinkLabel2.TabIndex = 22
        Me.LinkLabel2.TabStop = True
        Me.LinkLabel2.Text = ResourceStrings.caq(634694899)
        '
        'LinkLabel3
        '
        Me.LinkLabel3.AutoSize = True
        Me.LinkLabel3.Location = New System.Drawing.Point(279, 174)
        Me.LinkLabel3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LinkLabel3.Name = ResourceStrings.caq(634694875)
        Me.LinkLabel3.Size = New System.Drawing.Size(68, 17)
        Me.LinkLabel3.TabIndex = 21
        Me.LinkLabel3.TabStop = True
        Me.LinkLabel3.Text = ResourceStrings.caq(634694857)
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Location = New System.Drawing.Point(279, 143)
        Me.LinkLabel1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LinkLabel1.Name = ResourceStrings.caq(634694841)
        Me.LinkLabel1.Size = New System.Drawing.Size(73, 17)
        Me.LinkLabel1.TabIndex = 20
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = ResourceStrings.caq(634694830)
        '
        'Label2MarkerStyle
        '
        Me.Label2MarkerStyle.AutoSize = True
        Me.Label2MarkerStyle.Location = New System.Drawing.Point(12, 222)
        Me.Label2MarkerStyle.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2MarkerStyle.Name = ResourceStrings.caq(634694813)
        Me.Label2MarkerStyle.Size = New System.Drawing.Size(95, 17)
        Me.Label2MarkerStyle.TabIndex = 16
        Me.Label2MarkerStyle.Text = ResourceStrings.caq(634694789)
        '
        'NumericUpDown1
        '
        Me.NumericUpDown1.Location = New System.Drawing.Point(279, 348)
        Me.NumericUpDown1.Margin = New System.Windows.Forms.Padding(4)
        Me.NumericUpDown1.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown1.Name = ResourceStrings.caq(634695528)
        Me.NumericUpDown1.Size = New System.Drawing.Size(116, 22)
        Me.NumericUpDown1.TabIndex = 15
        Me.NumericUpDown1.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'NumericUpDown2
        '
        Me.NumericUpDown2.Location = New System.Drawing.Point(279, 317)
        Me.NumericUpDown2.Margin = New System.Windows.Forms.Padding(4)
        Me.NumericUpDown2.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown2.Name = ResourceStrings.caq(634695516)
        Me.NumericUpDown2.Size = New System.Drawing.Size(116, 22)
        Me.NumericUpDown2.TabIndex = 14
        Me.NumericUpDown2.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'NumericUpDown3
        '
        Me.NumericUpDown3.Location = New System.Drawing.Point(279, 102)
        Me.NumericUpDown3.Margin = New System.Windows.Forms.Padding(4)
        Me.NumericUpDown3.Name = ResourceStrings.caq(634695481)
        Me.NumericUpDown3.Size = New System.Drawing.Size(116, 22)
        Me.NumericUpDown3.TabIndex = 13
        '
        'Label7MarkerStep
        '
        Me.Label7MarkerStep.AutoSize = True
        Me.Label7MarkerStep.Location = New System.Drawing.Point(12, 356)
        Me.Label7MarkerStep.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7MarkerStep.Name = ResourceStrings.caq(634695468)
        Me.Label7MarkerStep.Size = New System.Drawing.Size(93, 17)
        Me.Label7MarkerStep.TabIndex = 12
        Me.Label7MarkerStep.Text = ResourceStrings.caq(634695445)
        '
        'Label6MarkerBorderWidth
        '
        Me.Label6MarkerBorderWidth.AutoSize = True
        Me.Label6MarkerBorderWidth.Location = New System.Drawing.Point(12, 326)
        Me.Label6MarkerBorderWidth.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6MarkerBorderWidth.Name = ResourceStrings.caq(634695673)
        Me.Label6MarkerBorderWidth.Size = New System.Drawing.Size(147, 17)
        Me.Label6MarkerBorderWidth.TabIndex = 11
        Me.Label6MarkerBorderWidth.Text = ResourceStrings.caq(634695643)
        '
        'lbMarkerBorderColor
        '
        Me.lbMarkerBorderColor.AutoSize = True
        Me.lbMarkerBorderColor.Location = New System.Drawing.Point(11, 253)
        Me.lbMarkerBorderColor.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbMarkerBorderColor.Name = ResourceStrings.caq(634695623)
        Me.lbMarkerBorderColor.Size = New System.Drawing.Size(144, 17)
        Me.lbMarkerBorderColor.TabIndex = 10
        Me.lbMarkerBorderColor.Text = ResourceStrings.caq(634695597)
        '
        'Label4Font
        '
        Me.Label4Font.AutoSize = True
        Me.Label4Font.Location = New System.Drawing.Point(12, 174)
        Me.Label4Font.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4Font.Name = ResourceStrings.caq(634695561)
        Me.Label4Font.Size = New System.Drawing.Size(80, 17)
        Me.Label4Font.TabIndex = 9
        Me.Label4Font.Text = ResourceStrings.caq(634695288)
        '
        'Label3Color
        '
        Me.Label3Color.AutoSize = True
        Me.Label3Color.Location = New System.Drawing.Point(11, 143)
        Me.Label3Color.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3Color.Name = ResourceStrings.caq(634695277)
        Me.Label3Color.Size = New System.Drawing.Size(85, 17)
        Me.Label3Color.TabIndex = 8
        Me.Label3Color.Text = ResourceStrings.caq(634695251)
        '
        'Label2BorderWidth
        '
        Me.Label2BorderWidth.AutoSize = True
        Me.Label2BorderWidth.Location = New System.Drawing.Point(12, 102)
        Me.Label2BorderWidth.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2BorderWidth.Name = ResourceStrings.caq(634695239)
        Me.Label2BorderWidth.Size = New System.Drawing.Size(99, 17)
        Me.Label2BorderWidth.TabIndex = 7
        Me.Label2BorderWidth.Text = ResourceStrings.caq(634695215)
        '
        'ComboBox2
        '
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Location = New System.Drawing.Point(279, 212)
        Me.ComboBox2.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox2.Name = ResourceStrings.caq(634695186)
        Me.ComboBox2.Size = New System.Drawing.Size(356, 24)
        Me.ComboBox2.TabIndex = 6
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(279, 70)
        Me.TextBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox1.Name = ResourceStrings.caq(634695173)
        Me.TextBox1.Size = New System.Drawing.Size(196, 22)
        Me.TextBox1.TabIndex = 3
        '
        'Label2xaxislb
        '
        Me.Label2xaxislb.AutoSize = True
        Me.Label2xaxislb.Location = New System.Drawing.Point(12, 70)
        Me.Label2xaxislb.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2xaxislb.Name = ResourceStrings.caq(634695407)
        Me.Label2xaxislb.Size = New System.Drawing.Size(89, 17)
        Me.Label2xaxislb.TabIndex = 2
        Me.Label2xaxislb.Text = ResourceStrings.caq(634695379)
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 26)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = ResourceStrings.caq(634690234)
        Me.Label1.Size = New System.Drawing.Size(111, 17)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = ResourceStrings.caq(634695367)
        '
        'SeriesComboBox
        '
        Me.SeriesComboBox.FormattingEnabled = True
        Me.SeriesComboBox.Location = New System.Drawing.Point(279, 22)
        Me.SeriesComboBox.Margin = New System.Windows.Forms.Padding(4)
        Me.SeriesComboBox.Name = ResourceStrings.caq(634695343)
        Me.SeriesComboBox.Size = New System.Drawing.Size(356, 24)
        Me.SeriesComboBox.TabIndex = 0
        '
        'OptionsTab
        '
        Me.OptionsTab.Controls.Add(Me.AutoScaleCheckBox)
        Me.OptionsTab.Controls.Add(Me.ApplyButton)
        Me.OptionsTab.Controls.Add(Me.CoefficientLabel4)
        Me.OptionsTab.Controls.Add(Me.CoefficientLabel3)
        Me.OptionsTab.Controls.Add(Me.CoefficientLabel2)
        Me.OptionsTab.Controls.Add(Me.CoefficientLabel1)
        Me.OptionsTab.Controls.Add(Me.boxGraphOptions)
        Me.OptionsTab.Controls.Add(Me.TitleLabel)
        Me.OptionsTab.Controls.Add(Me.SubtitleLabel)
        Me.OptionsTab.Controls.Add(Me.CoefficientBox4)
        Me.OptionsTab.Controls.Add(Me.CoefficientBox6)
        Me.OptionsTab.Controls.Add(Me.CoefficientBox3)
        Me.OptionsTab.Controls.Add(Me.LowerLimitBox)
        Me.OptionsTab.Controls.Add(Me.CoefficientBox2)
        Me.OptionsTab.Controls.Add(Me.CoefficientBox5)
        Me.OptionsTab.Controls.Add(Me.CoefficientBox1)
        Me.OptionsTab.Controls.Add(Me.AxisNameLabel)
        Me.OptionsTab.Controls.Add(Me.AxisUnitLabel)
        Me.OptionsTab.Controls.Add(Me.SeriesNameLabel)
        Me.OptionsTab.Controls.Add(Me.CoefficientLabel6)
        Me.OptionsTab.Controls.Add(Me.UpperLimitBox)
        Me.OptionsTab.Controls.Add(Me.CoefficientLabel5)
        Me.OptionsTab.Controls.Add(Me.IncrementBox)
        Me.OptionsTab.Location = New System.Drawing.Point(4, 25)
        Me.OptionsTab.Name = ResourceStrings.caq(634695313)
        Me.OptionsTab.Size = New System.Drawing.Size(919, 419)
        Me.OptionsTab.TabIndex = 3
        Me.OptionsTab.Text = ResourceStrings.caq(634694009)
        Me.OptionsTab.UseVisualStyleBackColor = True
        '
        'AutoScaleCheckBox
        '
        Me.AutoScaleCheckBox.AutoSize = True
        Me.AutoScaleCheckBox.Location = New System.Drawing.Point(575, 153)
        Me.AutoScaleCheckBox.Name = ResourceStrings.caq(634693985)
        Me.AutoScaleCheckBox.Size = New System.Drawing.Size(190, 21)
        Me.AutoScaleCheckBox.TabIndex = 63
        Me.AutoScaleCheckBox.Text = ResourceStrings.caq(634693961)
        Me.AutoScaleCheckBox.UseVisualStyleBackColor = True
        '
        'ApplyButton
        '
        Me.ApplyButton.Location = New System.Drawing.Point(575, 238)
        Me.ApplyButton.Name = ResourceStrings.caq(634693930)
        Me.ApplyButton.Size = New System.Drawing.Size(171, 37)
        Me.ApplyButton.TabIndex = 62
        Me.ApplyButton.Text = ResourceStrings.caq(634693912)
        Me.ApplyButton.UseVisualStyleBackColor = True
        '
        'CoefficientLabel4
        '
        Me.CoefficientLabel4.AutoSize = True
        Me.CoefficientLabel4.Location = New System.Drawing.Point(51, 226)
        Me.CoefficientLabel4.Name = ResourceStrings.caq(634693891)
        Me.CoefficientLabel4.Size = New System.Drawing.Size(30, 17)
        Me.CoefficientLabel4.TabIndex = 61
        Me.CoefficientLabel4.Text = ResourceStrings.caq(634694142)
        '
        'CoefficientLabel3
        '
        Me.CoefficientLabel3.AutoSize = True
        Me.CoefficientLabel3.Location = New System.Drawing.Point(51, 201)
        Me.CoefficientLabel3.Name = ResourceStrings.caq(634694132)
        Me.CoefficientLabel3.Size = New System.Drawing.Size(29, 17)
        Me.CoefficientLabel3.TabIndex = 60
        Me.CoefficientLabel3.Text = ResourceStrings.caq(634694119)
        '
        'CoefficientLabel2
        '
        Me.CoefficientLabel2.AutoSize = True
        Me.CoefficientLabel2.Location = New System.Drawing.Point(51, 173)
        Me.CoefficientLabel2.Name = ResourceStrings.caq(634694109)
        Me.CoefficientLabel2.Size = New System.Drawing.Size(29, 17)
        Me.CoefficientLabel2.TabIndex = 59
        Me.CoefficientLabel2.Text = ResourceStrings.caq(634694088)
        '
        'CoefficientLabel1
        '
        Me.CoefficientLabel1.AutoSize = True
        Me.CoefficientLabel1.Location = New System.Drawing.Point(51, 152)
        Me.CoefficientLabel1.Name = ResourceStrings.caq(634694086)
        Me.CoefficientLabel1.Size = New System.Drawing.Size(29, 17)
        Me.CoefficientLabel1.TabIndex = 58
        Me.CoefficientLabel1.Text = ResourceStrings.caq(634694065)
        '
        'boxGraphOptions
        '
        Me.boxGraphOptions.FormattingEnabled = True
        Me.boxGraphOptions.Location = New System.Drawing.Point(54, 76)
        Me.boxGraphOptions.Name = ResourceStrings.caq(634694063)
        Me.boxGraphOptions.Size = New System.Drawing.Size(287, 24)
        Me.boxGraphOptions.TabIndex = 57
        '
        'TitleLabel
        '
        Me.TitleLabel.Location = New System.Drawing.Point(52, 116)
        Me.TitleLabel.Name = ResourceStrings.caq(634694033)
        Me.TitleLabel.Size = New System.Drawing.Size(333, 17)
        Me.TitleLabel.TabIndex = 56
        '
        'SubtitleLabel
        '
        Me.SubtitleLabel.Location = New System.Drawing.Point(8, 10)
        Me.SubtitleLabel.Name = ResourceStrings.caq(634694017)
        Me.SubtitleLabel.Size = New System.Drawing.Size(840, 50)
        Me.SubtitleLabel.TabIndex = 55
        Me.SubtitleLabel.Text = ResourceStrings.caq(634693750)
        '
        'CoefficientBox4
        '
        Me.CoefficientBox4.Location = New System.Drawing.Point(118, 221)
        Me.CoefficientBox4.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.CoefficientBox4.Minimum = New Decimal(New Integer() {1000000, 0, 0, -2147483648})
        Me.CoefficientBox4.Name = ResourceStrings.caq(634693649)
        Me.CoefficientBox4.Size = New System.Drawing.Size(58, 22)
        Me.CoefficientBox4.TabIndex = 52
        '
        'CoefficientBox6
        '
        Me.CoefficientBox6.Location = New System.Drawing.Point(117, 271)
        Me.CoefficientBox6.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.CoefficientBox6.Minimum = New Decimal(New Integer() {1000000, 0, 0, -2147483648})
        Me.CoefficientBox6.Name = ResourceStrings.caq(634693645)
        Me.CoefficientBox6.Size = New System.Drawing.Size(59, 22)
        Me.CoefficientBox6.TabIndex = 54
        '
        'CoefficientBox3
        '
        Me.CoefficientBox3.Location = New System.Drawing.Point(119, 196)
        Me.CoefficientBox3.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.CoefficientBox3.Minimum = New Decimal(New Integer() {1000000, 0, 0, -2147483648})
        Me.CoefficientBox3.Name = ResourceStrings.caq(634693881)
        Me.CoefficientBox3.Size = New System.Drawing.Size(58, 22)
        Me.CoefficientBox3.TabIndex = 51
        '
        'LowerLimitBox
        '
        Me.LowerLimitBox.Location = New System.Drawing.Point(407, 152)
        Me.LowerLimitBox.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.LowerLimitBox.Minimum = New Decimal(New Integer() {1000000, 0, 0, -2147483648})
        Me.LowerLimitBox.Name = ResourceStrings.caq(634693877)
        Me.LowerLimitBox.Size = New System.Drawing.Size(79, 22)
        Me.LowerLimitBox.TabIndex = 47
        '
        'CoefficientBox2
        '
        Me.CoefficientBox2.Location = New System.Drawing.Point(119, 171)
        Me.CoefficientBox2.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.CoefficientBox2.Minimum = New Decimal(New Integer() {1000000, 0, 0, -2147483648})
        Me.CoefficientBox2.Name = ResourceStrings.caq(634693862)
        Me.CoefficientBox2.Size = New System.Drawing.Size(58, 22)
        Me.CoefficientBox2.TabIndex = 50
        '
        'CoefficientBox5
        '
        Me.CoefficientBox5.Location = New System.Drawing.Point(117, 247)
        Me.CoefficientBox5.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.CoefficientBox5.Minimum = New Decimal(New Integer() {1000000, 0, 0, -2147483648})
        Me.CoefficientBox5.Name = ResourceStrings.caq(634693842)
        Me.CoefficientBox5.Size = New System.Drawing.Size(59, 22)
        Me.CoefficientBox5.TabIndex = 53
        '
        'CoefficientBox1
        '
        Me.CoefficientBox1.Location = New System.Drawing.Point(119, 147)
        Me.CoefficientBox1.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.CoefficientBox1.Minimum = New Decimal(New Integer() {1000000, 0, 0, -2147483648})
        Me.CoefficientBox1.Name = ResourceStrings.caq(634693838)
        Me.CoefficientBox1.Size = New System.Drawing.Size(58, 22)
        Me.CoefficientBox1.TabIndex = 49
        '
        'AxisNameLabel
        '
        Me.AxisNameLabel.AutoSize = True
        Me.AxisNameLabel.Location = New System.Drawing.Point(286, 152)
        Me.AxisNameLabel.Name = ResourceStrings.caq(634693818)
        Me.AxisNameLabel.Size = New System.Drawing.Size(71, 17)
        Me.AxisNameLabel.TabIndex = 41
        Me.AxisNameLabel.Text = ResourceStrings.caq(634693812)
        '
        'AxisUnitLabel
        '
        Me.AxisUnitLabel.AutoSize = True
        Me.AxisUnitLabel.Location = New System.Drawing.Point(285, 176)
        Me.AxisUnitLabel.Name = ResourceStrings.caq(634693787)
        Me.AxisUnitLabel.Size = New System.Drawing.Size(74, 17)
        Me.AxisUnitLabel.TabIndex = 44
        Me.AxisUnitLabel.Text = ResourceStrings.caq(634693781)
        '
        'SeriesNameLabel
        '
        Me.SeriesNameLabel.AutoSize = True
        Me.SeriesNameLabel.Location = New System.Drawing.Point(284, 204)
        Me.SeriesNameLabel.Name = ResourceStrings.caq(634693764)
        Me.SeriesNameLabel.Size = New System.Drawing.Size(50, 17)
        Me.SeriesNameLabel.TabIndex = 45
        Me.SeriesNameLabel.Text = ResourceStrings.caq(634694518)
        '
        'CoefficientLabel6
        '
        Me.CoefficientLabel6.AutoSize = True
        Me.CoefficientLabel6.Location = New System.Drawing.Point(52, 273)
        Me.CoefficientLabel6.Name = ResourceStrings.caq(634694497)
        Me.CoefficientLabel6.Size = New System.Drawing.Size(28, 17)
        Me.CoefficientLabel6.TabIndex = 43
        Me.CoefficientLabel6.Text = ResourceStrings.caq(634694492)
        '
        'UpperLimitBox
        '
        Me.UpperLimitBox.Location = New System.Drawing.Point(407, 180)
        Me.UpperLimitBox.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.UpperLimitBox.Minimum = New Decimal(New Integer() {1000000, 0, 0, -2147483648})
        Me.UpperLimitBox.Name = ResourceStrings.caq(634694474)
        Me.UpperLimitBox.Size = New System.Drawing.Size(79, 22)
        Me.UpperLimitBox.TabIndex = 46
        Me.UpperLimitBox.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'CoefficientLabel5
        '
        Me.CoefficientLabel5.AutoSize = True
        Me.CoefficientLabel5.Location = New System.Drawing.Point(51, 248)
        Me.CoefficientLabel5.Name = ResourceStrings.caq(634694459)
        Me.CoefficientLabel5.Size = New System.Drawing.Size(29, 17)
        Me.CoefficientLabel5.TabIndex = 42
        Me.CoefficientLabel5.Text = ResourceStrings.caq(634694454)
        '
        'IncrementBox
        '
        Me.IncrementBox.DecimalPlaces = 1
        Me.IncrementBox.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.IncrementBox.Location = New System.Drawing.Point(407, 206)
        Me.IncrementBox.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.IncrementBox.Minimum = New Decimal(New Integer() {1000000, 0, 0, -2147483648})
        Me.IncrementBox.Name = ResourceStrings.caq(634694444)
        Me.IncrementBox.Size = New System.Drawing.Size(79, 22)
        Me.IncrementBox.TabIndex = 48
        Me.IncrementBox.Value = New Decimal(New Integer() {1, 0, 0, 65536})
        '
        'ContextMenuStrip1graphs
        '
        Me.ContextMenuStrip1graphs.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1plotgraph, Me.ToolStripSeparator1, Me.ImportMenuItem, Me.PasteClipboardDataToolStripMenuItem, Me.ToolStripSeparator2, Me.ToolStripMenuItem1cleardata, Me.ToolStripSeparator3, Me.ToolStripMenuItem1deleterow, Me.ToolStripMenuItem1deletecolumn, Me.InsertRowToolStripMenuItem, Me.AddNewColumnToolStripMenuItem, Me.ExportMenuItem})
        Me.ContextMenuStrip1graphs.Name = ResourceStrings.caq(634694430)
        Me.ContextMenuStrip1graphs.Size = New System.Drawing.Size(220, 238)
        '
        'ToolStripMenuItem1plotgraph
        '
        Me.ToolStripMenuItem1plotgraph.Name = ResourceStrings.caq(634694648)
        Me.ToolStripMenuItem1plotgraph.Size = New System.Drawing.Size(219, 24)
        Me.ToolStripMenuItem1plotgraph.Text = ResourceStrings.caq(634694622)
        Me.ToolStripMenuItem1plotgraph.ToolTipText = ResourceStrings.caq(634694605)
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = ResourceStrings.caq(634694562)
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(216, 6)
        '
        'ImportMenuItem
        '
        Me.ImportMenuItem.Name = ResourceStrings.caq(634694536)
        Me.ImportMenuItem.Size = New System.Drawing.Size(219, 24)
        Me.ImportMenuItem.Text = ResourceStrings.caq(634694241)
        '
        'PasteClipboardDataToolStripMenuItem
        '
        Me.PasteClipboardDataToolStripMenuItem.Name = ResourceStrings.caq(634694217)
        Me.PasteClipboardDataToolStripMenuItem.Size = New System.Drawing.Size(219, 24)
        Me.PasteClipboardDataToolStripMenuItem.Text = ResourceStrings.caq(634694183)
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = ResourceStrings.caq(634694156)
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(216, 6)
        '
        'ToolStripMenuItem1cleardata
        '
        Me.ToolStripMenuItem1cleardata.Name = ResourceStrings.caq(634694378)
        Me.ToolStripMenuItem1cleardata.Size = New System.Drawing.Size(219, 24)
        Me.ToolStripMenuItem1cleardata.Text = ResourceStrings.caq(634694344)
        Me.ToolStripMenuItem1cleardata.ToolTipText = ResourceStrings.caq(634694334)
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = ResourceStrings.caq(634694299)
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(216, 6)
        '
        'ToolStripMenuItem1deleterow
        '
        Me.ToolStripMenuItem1deleterow.Name = ResourceStrings.caq(634694273)
        Me.ToolStripMenuItem1deleterow.Size = New System.Drawing.Size(219, 24)
        Me.ToolStripMenuItem1deleterow.Text = ResourceStrings.caq(634697063)
        Me.ToolStripMenuItem1deleterow.ToolTipText = ResourceStrings.caq(634697046)
        '
        'ToolStripMenuItem1deletecolumn
        '
        Me.ToolStripMenuItem1deletecolumn.Name = ResourceStrings.caq(634697003)
        Me.ToolStripMenuItem1deletecolumn.Size = New System.Drawing.Size(219, 24)
        Me.ToolStripMenuItem1deletecolumn.Text = ResourceStrings.caq(634696974)
        Me.ToolStripMenuItem1deletecolumn.ToolTipText = ResourceStrings.caq(634697202)
        '
        'InsertRowToolStripMenuItem
        '
        Me.InsertRowToolStripMenuItem.Name = ResourceStrings.caq(634697169)
        Me.InsertRowToolStripMenuItem.Size = New System.Drawing.Size(219, 24)
        Me.InsertRowToolStripMenuItem.Text = ResourceStrings.caq(634697136)
        '
        'AddNewColumnToolStripMenuItem
        '
        Me.AddNewColumnToolStripMenuItem.Name = ResourceStrings.caq(634697126)
        Me.AddNewColumnToolStripMenuItem.Size = New System.Drawing.Size(219, 24)
        Me.AddNewColumnToolStripMenuItem.Text = ResourceStrings.caq(634696826)
        '
        'ExportMenuItem
        '
        Me.ExportMenuItem.Name = ResourceStrings.caq(634696813)
        Me.ExportMenuItem.Size = New System.Drawing.Size(219, 24)
        Me.ExportMenuItem.Text = ResourceStrings.caq(634696780)
        '
        'frmGraphData
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(927, 473)
        Me.ContextMenuStrip = Me.ContextMenuStrip1graphs
        Me.Controls.Add(Me.GraphEditTabControl)
        Me.Controls.Add(Me.ToolStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject(ResourceStrings.caq(634683753)), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = ResourceStrings.caq(634696752)
        Me.Text = ResourceStrings.caq(634696741)
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        CType(Me.graphdataview, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GraphEditTabControl.ResumeLayout(False)
        Me.TabPagegraphdata.ResumeLayout(False)
        Me.TabPagegraphdata.PerformLayout()
        Me.TabPage1titles.ResumeLayout(False)
        Me.TabPage1titles.PerformLayout()
        Me.TabPagegraphsettings.ResumeLayout(False)
        Me.TabPagegraphsettings.PerformLayout()
        CType(Me.SeriesMarkerSizeBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.OptionsTab.ResumeLayout(False)
        Me.OptionsTab.PerformLayout()
        CType(Me.CoefficientBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CoefficientBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CoefficientBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LowerLimitBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CoefficientBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CoefficientBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CoefficientBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UpperLimitBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IncrementBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1graphs.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
