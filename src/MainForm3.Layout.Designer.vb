Partial Friend NotInheritable Class MainForm3
    Inherits System.Windows.Forms.Form

    ' The first label of the seventh result row (the _label15 run has no Item0 field).
    Friend WithEvents _label15Item0 As System.Windows.Forms.Label

    ' Creates one control, names it, places it in its container and returns it.
    Private Function Place(Of T As {Control, New})(ByVal parent As Control, ByVal name As String, ByVal x As Integer, ByVal y As Integer, ByVal w As Integer, ByVal h As Integer) As T
        Dim c As New T
        c.Name = name
        c.SetBounds(x, y, w, h)
        parent.Controls.Add(c)
        Return c
    End Function

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.SuspendLayout()
        Me._frame9Group = Place(Of GroupBox)(Me, "_frame9Group", 8, 4, 650, 48)
        Me._frame3Group = Place(Of GroupBox)(Me, "_frame3Group", 664, 4, 330, 48)
        Me._frame1Group0 = Place(Of GroupBox)(Me, "_frame1Group0", 8, 56, 986, 290)
        Me._frame2Group = Place(Of GroupBox)(Me, "_frame2Group", 8, 350, 500, 330)
        Me._frame8Group = Place(Of GroupBox)(Me, "_frame8Group", 514, 350, 480, 330)
        Me._frame4Group = Place(Of GroupBox)(Me, "_frame4Group", 514, 350, 480, 330)
        Me._frame1Group1 = Place(Of GroupBox)(Me, "_frame1Group1", 514, 350, 480, 330)
        Me._frame7Group = Place(Of GroupBox)(Me, "_frame7Group", 514, 350, 480, 330)
        Me._label13Item0 = Place(Of Label)(Me, "_label13Item0", 8, 686, 300, 18)
        Me._label13Item1 = Place(Of Label)(Me, "_label13Item1", 314, 686, 300, 18)
        Me._label13Item02 = Place(Of Label)(Me, "_label13Item02", 620, 686, 300, 18)
        Me._cmdOperMatButton = Place(Of Button)(Me._frame9Group, "_cmdOperMatButton", 8, 16, 120, 24)
        Me._cmdSolMatButton = Place(Of Button)(Me._frame9Group, "_cmdSolMatButton", 136, 16, 120, 24)
        Me._cmdMat1Button = Place(Of Button)(Me._frame9Group, "_cmdMat1Button", 264, 16, 120, 24)
        Me._cmdMat2Button = Place(Of Button)(Me._frame9Group, "_cmdMat2Button", 392, 16, 120, 24)
        Me._modeButton = Place(Of Button)(Me._frame9Group, "_modeButton", 520, 16, 120, 24)
        Me._label1 = Place(Of Label)(Me._frame3Group, "_label1", 8, 20, 80, 18)
        Me._matsqTextBox = Place(Of TextBox)(Me._frame3Group, "_matsqTextBox", 92, 18, 40, 20)
        Me._matsetButton = Place(Of Button)(Me._frame3Group, "_matsetButton", 140, 16, 88, 24)
        Me._matResetButton = Place(Of Button)(Me._frame3Group, "_matResetButton", 234, 16, 88, 24)
        Me._label5 = Place(Of Label)(Me._frame1Group0, "_label5", 8, 16, 440, 16)
        Me._label6 = Place(Of Label)(Me._frame1Group0, "_label6", 524, 16, 440, 16)
        Me._m1TextBox0 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox0", 8, 34, 42, 20)
        Me._m1TextBox1 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox1", 8, 58, 42, 20)
        Me._m1TextBox2 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox2", 8, 82, 42, 20)
        Me._m1TextBox3 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox3", 8, 106, 42, 20)
        Me._m1TextBox4 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox4", 8, 130, 42, 20)
        Me._m1TextBox5 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox5", 8, 154, 42, 20)
        Me._m1TextBox6 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox6", 8, 178, 42, 20)
        Me._m1TextBox7 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox7", 8, 202, 42, 20)
        Me._m1TextBox8 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox8", 8, 226, 42, 20)
        Me._m1TextBox9 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox9", 8, 250, 42, 20)
        Me._m1TextBox10 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox10", 52, 34, 42, 20)
        Me._m1TextBox11 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox11", 52, 58, 42, 20)
        Me._m1TextBox12 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox12", 52, 82, 42, 20)
        Me._m1TextBox13 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox13", 52, 106, 42, 20)
        Me._m1TextBox14 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox14", 52, 130, 42, 20)
        Me._m1TextBox15 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox15", 52, 154, 42, 20)
        Me._m1TextBox16 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox16", 52, 178, 42, 20)
        Me._m1TextBox17 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox17", 52, 202, 42, 20)
        Me._m1TextBox18 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox18", 52, 226, 42, 20)
        Me._m1TextBox19 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox19", 52, 250, 42, 20)
        Me._m1TextBox20 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox20", 96, 34, 42, 20)
        Me._m1TextBox21 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox21", 96, 58, 42, 20)
        Me._m1TextBox22 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox22", 96, 82, 42, 20)
        Me._m1TextBox23 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox23", 96, 106, 42, 20)
        Me._m1TextBox24 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox24", 96, 130, 42, 20)
        Me._m1TextBox25 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox25", 96, 154, 42, 20)
        Me._m1TextBox26 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox26", 96, 178, 42, 20)
        Me._m1TextBox27 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox27", 96, 202, 42, 20)
        Me._m1TextBox28 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox28", 96, 226, 42, 20)
        Me._m1TextBox29 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox29", 96, 250, 42, 20)
        Me._m1TextBox30 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox30", 140, 34, 42, 20)
        Me._m1TextBox31 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox31", 140, 58, 42, 20)
        Me._m1TextBox32 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox32", 140, 82, 42, 20)
        Me._m1TextBox33 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox33", 140, 106, 42, 20)
        Me._m1TextBox34 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox34", 140, 130, 42, 20)
        Me._m1TextBox35 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox35", 140, 154, 42, 20)
        Me._m1TextBox36 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox36", 140, 178, 42, 20)
        Me._m1TextBox37 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox37", 140, 202, 42, 20)
        Me._m1TextBox38 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox38", 140, 226, 42, 20)
        Me._m1TextBox39 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox39", 140, 250, 42, 20)
        Me._m1TextBox40 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox40", 184, 34, 42, 20)
        Me._m1TextBox41 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox41", 184, 58, 42, 20)
        Me._m1TextBox42 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox42", 184, 82, 42, 20)
        Me._m1TextBox43 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox43", 184, 106, 42, 20)
        Me._m1TextBox44 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox44", 184, 130, 42, 20)
        Me._m1TextBox45 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox45", 184, 154, 42, 20)
        Me._m1TextBox46 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox46", 184, 178, 42, 20)
        Me._m1TextBox47 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox47", 184, 202, 42, 20)
        Me._m1TextBox48 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox48", 184, 226, 42, 20)
        Me._m1TextBox49 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox49", 184, 250, 42, 20)
        Me._m1TextBox50 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox50", 228, 34, 42, 20)
        Me._m1TextBox51 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox51", 228, 58, 42, 20)
        Me._m1TextBox52 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox52", 228, 82, 42, 20)
        Me._m1TextBox53 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox53", 228, 106, 42, 20)
        Me._m1TextBox54 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox54", 228, 130, 42, 20)
        Me._m1TextBox55 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox55", 228, 154, 42, 20)
        Me._m1TextBox56 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox56", 228, 178, 42, 20)
        Me._m1TextBox57 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox57", 228, 202, 42, 20)
        Me._m1TextBox58 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox58", 228, 226, 42, 20)
        Me._m1TextBox59 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox59", 228, 250, 42, 20)
        Me._m1TextBox60 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox60", 272, 34, 42, 20)
        Me._m1TextBox61 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox61", 272, 58, 42, 20)
        Me._m1TextBox62 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox62", 272, 82, 42, 20)
        Me._m1TextBox63 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox63", 272, 106, 42, 20)
        Me._m1TextBox64 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox64", 272, 130, 42, 20)
        Me._m1TextBox65 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox65", 272, 154, 42, 20)
        Me._m1TextBox66 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox66", 272, 178, 42, 20)
        Me._m1TextBox67 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox67", 272, 202, 42, 20)
        Me._m1TextBox68 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox68", 272, 226, 42, 20)
        Me._m1TextBox69 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox69", 272, 250, 42, 20)
        Me._m1TextBox70 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox70", 316, 34, 42, 20)
        Me._m1TextBox71 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox71", 316, 58, 42, 20)
        Me._m1TextBox72 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox72", 316, 82, 42, 20)
        Me._m1TextBox73 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox73", 316, 106, 42, 20)
        Me._m1TextBox74 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox74", 316, 130, 42, 20)
        Me._m1TextBox75 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox75", 316, 154, 42, 20)
        Me._m1TextBox76 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox76", 316, 178, 42, 20)
        Me._m1TextBox77 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox77", 316, 202, 42, 20)
        Me._m1TextBox78 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox78", 316, 226, 42, 20)
        Me._m1TextBox79 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox79", 316, 250, 42, 20)
        Me._m1TextBox80 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox80", 360, 34, 42, 20)
        Me._m1TextBox81 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox81", 360, 58, 42, 20)
        Me._m1TextBox82 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox82", 360, 82, 42, 20)
        Me._m1TextBox83 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox83", 360, 106, 42, 20)
        Me._m1TextBox84 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox84", 360, 130, 42, 20)
        Me._m1TextBox85 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox85", 360, 154, 42, 20)
        Me._m1TextBox86 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox86", 360, 178, 42, 20)
        Me._m1TextBox87 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox87", 360, 202, 42, 20)
        Me._m1TextBox88 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox88", 360, 226, 42, 20)
        Me._m1TextBox89 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox89", 360, 250, 42, 20)
        Me._m1TextBox90 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox90", 404, 34, 42, 20)
        Me._m1TextBox91 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox91", 404, 58, 42, 20)
        Me._m1TextBox92 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox92", 404, 82, 42, 20)
        Me._m1TextBox93 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox93", 404, 106, 42, 20)
        Me._m1TextBox94 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox94", 404, 130, 42, 20)
        Me._m1TextBox95 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox95", 404, 154, 42, 20)
        Me._m1TextBox96 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox96", 404, 178, 42, 20)
        Me._m1TextBox97 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox97", 404, 202, 42, 20)
        Me._m1TextBox98 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox98", 404, 226, 42, 20)
        Me._m1TextBox99 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox99", 404, 250, 42, 20)
        Me._line1 = Place(Of Label)(Me._frame1Group0, "_line1", 452, 34, 2, 238)
        Me._x11TextBox0 = Place(Of TextBox)(Me._frame1Group0, "_x11TextBox0", 460, 34, 50, 20)
        Me._x11TextBox1 = Place(Of TextBox)(Me._frame1Group0, "_x11TextBox1", 460, 58, 50, 20)
        Me._x11TextBox2 = Place(Of TextBox)(Me._frame1Group0, "_x11TextBox2", 460, 82, 50, 20)
        Me._x11TextBox3 = Place(Of TextBox)(Me._frame1Group0, "_x11TextBox3", 460, 106, 50, 20)
        Me._x11TextBox4 = Place(Of TextBox)(Me._frame1Group0, "_x11TextBox4", 460, 130, 50, 20)
        Me._x11TextBox5 = Place(Of TextBox)(Me._frame1Group0, "_x11TextBox5", 460, 154, 50, 20)
        Me._x11TextBox6 = Place(Of TextBox)(Me._frame1Group0, "_x11TextBox6", 460, 178, 50, 20)
        Me._x11TextBox7 = Place(Of TextBox)(Me._frame1Group0, "_x11TextBox7", 460, 202, 50, 20)
        Me._x11TextBox8 = Place(Of TextBox)(Me._frame1Group0, "_x11TextBox8", 460, 226, 50, 20)
        Me._x11TextBox9 = Place(Of TextBox)(Me._frame1Group0, "_x11TextBox9", 460, 250, 50, 20)
        Me._line2 = Place(Of Label)(Me._frame1Group0, "_line2", 516, 34, 2, 238)
        Me._m1TextBox100 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox100", 524, 34, 42, 20)
        Me._m1TextBox101 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox101", 524, 58, 42, 20)
        Me._m1TextBox102 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox102", 524, 82, 42, 20)
        Me._m1TextBox103 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox103", 524, 106, 42, 20)
        Me._m1TextBox104 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox104", 524, 130, 42, 20)
        Me._m1TextBox105 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox105", 524, 154, 42, 20)
        Me._m1TextBox106 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox106", 524, 178, 42, 20)
        Me._m1TextBox107 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox107", 524, 202, 42, 20)
        Me._m1TextBox108 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox108", 524, 226, 42, 20)
        Me._m1TextBox109 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox109", 524, 250, 42, 20)
        Me._m1TextBox110 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox110", 568, 34, 42, 20)
        Me._m1TextBox111 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox111", 568, 58, 42, 20)
        Me._m1TextBox112 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox112", 568, 82, 42, 20)
        Me._m1TextBox113 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox113", 568, 106, 42, 20)
        Me._m1TextBox114 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox114", 568, 130, 42, 20)
        Me._m1TextBox115 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox115", 568, 154, 42, 20)
        Me._m1TextBox116 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox116", 568, 178, 42, 20)
        Me._m1TextBox117 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox117", 568, 202, 42, 20)
        Me._m1TextBox118 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox118", 568, 226, 42, 20)
        Me._m1TextBox119 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox119", 568, 250, 42, 20)
        Me._m1TextBox120 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox120", 612, 34, 42, 20)
        Me._m1TextBox121 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox121", 612, 58, 42, 20)
        Me._m1TextBox122 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox122", 612, 82, 42, 20)
        Me._m1TextBox123 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox123", 612, 106, 42, 20)
        Me._m1TextBox124 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox124", 612, 130, 42, 20)
        Me._m1TextBox125 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox125", 612, 154, 42, 20)
        Me._m1TextBox126 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox126", 612, 178, 42, 20)
        Me._m1TextBox127 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox127", 612, 202, 42, 20)
        Me._m1TextBox128 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox128", 612, 226, 42, 20)
        Me._m1TextBox129 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox129", 612, 250, 42, 20)
        Me._m1TextBox130 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox130", 656, 34, 42, 20)
        Me._m1TextBox131 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox131", 656, 58, 42, 20)
        Me._m1TextBox132 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox132", 656, 82, 42, 20)
        Me._m1TextBox133 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox133", 656, 106, 42, 20)
        Me._m1TextBox134 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox134", 656, 130, 42, 20)
        Me._m1TextBox135 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox135", 656, 154, 42, 20)
        Me._m1TextBox136 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox136", 656, 178, 42, 20)
        Me._m1TextBox137 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox137", 656, 202, 42, 20)
        Me._m1TextBox138 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox138", 656, 226, 42, 20)
        Me._m1TextBox139 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox139", 656, 250, 42, 20)
        Me._m1TextBox140 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox140", 700, 34, 42, 20)
        Me._m1TextBox141 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox141", 700, 58, 42, 20)
        Me._m1TextBox142 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox142", 700, 82, 42, 20)
        Me._m1TextBox143 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox143", 700, 106, 42, 20)
        Me._m1TextBox144 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox144", 700, 130, 42, 20)
        Me._m1TextBox145 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox145", 700, 154, 42, 20)
        Me._m1TextBox146 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox146", 700, 178, 42, 20)
        Me._m1TextBox147 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox147", 700, 202, 42, 20)
        Me._m1TextBox148 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox148", 700, 226, 42, 20)
        Me._m1TextBox149 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox149", 700, 250, 42, 20)
        Me._m1TextBox150 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox150", 744, 34, 42, 20)
        Me._m1TextBox151 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox151", 744, 58, 42, 20)
        Me._m1TextBox152 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox152", 744, 82, 42, 20)
        Me._m1TextBox153 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox153", 744, 106, 42, 20)
        Me._m1TextBox154 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox154", 744, 130, 42, 20)
        Me._m1TextBox155 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox155", 744, 154, 42, 20)
        Me._m1TextBox156 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox156", 744, 178, 42, 20)
        Me._m1TextBox157 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox157", 744, 202, 42, 20)
        Me._m1TextBox158 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox158", 744, 226, 42, 20)
        Me._m1TextBox159 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox159", 744, 250, 42, 20)
        Me._m1TextBox160 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox160", 788, 34, 42, 20)
        Me._m1TextBox161 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox161", 788, 58, 42, 20)
        Me._m1TextBox162 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox162", 788, 82, 42, 20)
        Me._m1TextBox163 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox163", 788, 106, 42, 20)
        Me._m1TextBox164 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox164", 788, 130, 42, 20)
        Me._m1TextBox165 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox165", 788, 154, 42, 20)
        Me._m1TextBox166 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox166", 788, 178, 42, 20)
        Me._m1TextBox167 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox167", 788, 202, 42, 20)
        Me._m1TextBox168 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox168", 788, 226, 42, 20)
        Me._m1TextBox169 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox169", 788, 250, 42, 20)
        Me._m1TextBox170 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox170", 832, 34, 42, 20)
        Me._m1TextBox171 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox171", 832, 58, 42, 20)
        Me._m1TextBox172 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox172", 832, 82, 42, 20)
        Me._m1TextBox173 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox173", 832, 106, 42, 20)
        Me._m1TextBox174 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox174", 832, 130, 42, 20)
        Me._m1TextBox175 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox175", 832, 154, 42, 20)
        Me._m1TextBox176 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox176", 832, 178, 42, 20)
        Me._m1TextBox177 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox177", 832, 202, 42, 20)
        Me._m1TextBox178 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox178", 832, 226, 42, 20)
        Me._m1TextBox179 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox179", 832, 250, 42, 20)
        Me._m1TextBox180 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox180", 876, 34, 42, 20)
        Me._m1TextBox181 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox181", 876, 58, 42, 20)
        Me._m1TextBox182 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox182", 876, 82, 42, 20)
        Me._m1TextBox183 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox183", 876, 106, 42, 20)
        Me._m1TextBox184 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox184", 876, 130, 42, 20)
        Me._m1TextBox185 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox185", 876, 154, 42, 20)
        Me._m1TextBox186 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox186", 876, 178, 42, 20)
        Me._m1TextBox187 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox187", 876, 202, 42, 20)
        Me._m1TextBox188 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox188", 876, 226, 42, 20)
        Me._m1TextBox189 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox189", 876, 250, 42, 20)
        Me._m1TextBox190 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox190", 920, 34, 42, 20)
        Me._m1TextBox191 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox191", 920, 58, 42, 20)
        Me._m1TextBox192 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox192", 920, 82, 42, 20)
        Me._m1TextBox193 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox193", 920, 106, 42, 20)
        Me._m1TextBox194 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox194", 920, 130, 42, 20)
        Me._m1TextBox195 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox195", 920, 154, 42, 20)
        Me._m1TextBox196 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox196", 920, 178, 42, 20)
        Me._m1TextBox197 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox197", 920, 202, 42, 20)
        Me._m1TextBox198 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox198", 920, 226, 42, 20)
        Me._m1TextBox199 = Place(Of TextBox)(Me._frame1Group0, "_m1TextBox199", 920, 250, 42, 20)
        Me._label9 = Place(Of Label)(Me._frame2Group, "_label9", 8, 14, 200, 16)
        Me._smatLabel0 = Place(Of Label)(Me._frame2Group, "_smatLabel0", 8, 32, 46, 20)
        Me._smatLabel1 = Place(Of Label)(Me._frame2Group, "_smatLabel1", 8, 54, 46, 20)
        Me._smatLabel2 = Place(Of Label)(Me._frame2Group, "_smatLabel2", 8, 76, 46, 20)
        Me._smatLabel3 = Place(Of Label)(Me._frame2Group, "_smatLabel3", 8, 98, 46, 20)
        Me._smatLabel4 = Place(Of Label)(Me._frame2Group, "_smatLabel4", 8, 120, 46, 20)
        Me._smatLabel5 = Place(Of Label)(Me._frame2Group, "_smatLabel5", 8, 142, 46, 20)
        Me._smatLabel6 = Place(Of Label)(Me._frame2Group, "_smatLabel6", 8, 164, 46, 20)
        Me._smatLabel7 = Place(Of Label)(Me._frame2Group, "_smatLabel7", 8, 186, 46, 20)
        Me._smatLabel8 = Place(Of Label)(Me._frame2Group, "_smatLabel8", 8, 208, 46, 20)
        Me._smatLabel9 = Place(Of Label)(Me._frame2Group, "_smatLabel9", 8, 230, 46, 20)
        Me._smatLabel10 = Place(Of Label)(Me._frame2Group, "_smatLabel10", 56, 32, 46, 20)
        Me._smatLabel11 = Place(Of Label)(Me._frame2Group, "_smatLabel11", 56, 54, 46, 20)
        Me._smatLabel12 = Place(Of Label)(Me._frame2Group, "_smatLabel12", 56, 76, 46, 20)
        Me._smatLabel13 = Place(Of Label)(Me._frame2Group, "_smatLabel13", 56, 98, 46, 20)
        Me._smatLabel14 = Place(Of Label)(Me._frame2Group, "_smatLabel14", 56, 120, 46, 20)
        Me._smatLabel15 = Place(Of Label)(Me._frame2Group, "_smatLabel15", 56, 142, 46, 20)
        Me._smatLabel16 = Place(Of Label)(Me._frame2Group, "_smatLabel16", 56, 164, 46, 20)
        Me._smatLabel17 = Place(Of Label)(Me._frame2Group, "_smatLabel17", 56, 186, 46, 20)
        Me._smatLabel18 = Place(Of Label)(Me._frame2Group, "_smatLabel18", 56, 208, 46, 20)
        Me._smatLabel19 = Place(Of Label)(Me._frame2Group, "_smatLabel19", 56, 230, 46, 20)
        Me._smatLabel20 = Place(Of Label)(Me._frame2Group, "_smatLabel20", 104, 32, 46, 20)
        Me._smatLabel21 = Place(Of Label)(Me._frame2Group, "_smatLabel21", 104, 54, 46, 20)
        Me._smatLabel22 = Place(Of Label)(Me._frame2Group, "_smatLabel22", 104, 76, 46, 20)
        Me._smatLabel23 = Place(Of Label)(Me._frame2Group, "_smatLabel23", 104, 98, 46, 20)
        Me._smatLabel24 = Place(Of Label)(Me._frame2Group, "_smatLabel24", 104, 120, 46, 20)
        Me._smatLabel25 = Place(Of Label)(Me._frame2Group, "_smatLabel25", 104, 142, 46, 20)
        Me._smatLabel26 = Place(Of Label)(Me._frame2Group, "_smatLabel26", 104, 164, 46, 20)
        Me._smatLabel27 = Place(Of Label)(Me._frame2Group, "_smatLabel27", 104, 186, 46, 20)
        Me._smatLabel28 = Place(Of Label)(Me._frame2Group, "_smatLabel28", 104, 208, 46, 20)
        Me._smatLabel29 = Place(Of Label)(Me._frame2Group, "_smatLabel29", 104, 230, 46, 20)
        Me._smatLabel30 = Place(Of Label)(Me._frame2Group, "_smatLabel30", 152, 32, 46, 20)
        Me._smatLabel31 = Place(Of Label)(Me._frame2Group, "_smatLabel31", 152, 54, 46, 20)
        Me._smatLabel32 = Place(Of Label)(Me._frame2Group, "_smatLabel32", 152, 76, 46, 20)
        Me._smatLabel33 = Place(Of Label)(Me._frame2Group, "_smatLabel33", 152, 98, 46, 20)
        Me._smatLabel34 = Place(Of Label)(Me._frame2Group, "_smatLabel34", 152, 120, 46, 20)
        Me._smatLabel35 = Place(Of Label)(Me._frame2Group, "_smatLabel35", 152, 142, 46, 20)
        Me._smatLabel36 = Place(Of Label)(Me._frame2Group, "_smatLabel36", 152, 164, 46, 20)
        Me._smatLabel37 = Place(Of Label)(Me._frame2Group, "_smatLabel37", 152, 186, 46, 20)
        Me._smatLabel38 = Place(Of Label)(Me._frame2Group, "_smatLabel38", 152, 208, 46, 20)
        Me._smatLabel39 = Place(Of Label)(Me._frame2Group, "_smatLabel39", 152, 230, 46, 20)
        Me._smatLabel40 = Place(Of Label)(Me._frame2Group, "_smatLabel40", 200, 32, 46, 20)
        Me._smatLabel41 = Place(Of Label)(Me._frame2Group, "_smatLabel41", 200, 54, 46, 20)
        Me._smatLabel42 = Place(Of Label)(Me._frame2Group, "_smatLabel42", 200, 76, 46, 20)
        Me._smatLabel43 = Place(Of Label)(Me._frame2Group, "_smatLabel43", 200, 98, 46, 20)
        Me._smatLabel44 = Place(Of Label)(Me._frame2Group, "_smatLabel44", 200, 120, 46, 20)
        Me._smatLabel45 = Place(Of Label)(Me._frame2Group, "_smatLabel45", 200, 142, 46, 20)
        Me._smatLabel46 = Place(Of Label)(Me._frame2Group, "_smatLabel46", 200, 164, 46, 20)
        Me._smatLabel47 = Place(Of Label)(Me._frame2Group, "_smatLabel47", 200, 186, 46, 20)
        Me._smatLabel48 = Place(Of Label)(Me._frame2Group, "_smatLabel48", 200, 208, 46, 20)
        Me._smatLabel49 = Place(Of Label)(Me._frame2Group, "_smatLabel49", 200, 230, 46, 20)
        Me._smatLabel50 = Place(Of Label)(Me._frame2Group, "_smatLabel50", 248, 32, 46, 20)
        Me._smatLabel51 = Place(Of Label)(Me._frame2Group, "_smatLabel51", 248, 54, 46, 20)
        Me._smatLabel52 = Place(Of Label)(Me._frame2Group, "_smatLabel52", 248, 76, 46, 20)
        Me._smatLabel53 = Place(Of Label)(Me._frame2Group, "_smatLabel53", 248, 98, 46, 20)
        Me._smatLabel54 = Place(Of Label)(Me._frame2Group, "_smatLabel54", 248, 120, 46, 20)
        Me._smatLabel55 = Place(Of Label)(Me._frame2Group, "_smatLabel55", 248, 142, 46, 20)
        Me._smatLabel56 = Place(Of Label)(Me._frame2Group, "_smatLabel56", 248, 164, 46, 20)
        Me._smatLabel57 = Place(Of Label)(Me._frame2Group, "_smatLabel57", 248, 186, 46, 20)
        Me._smatLabel58 = Place(Of Label)(Me._frame2Group, "_smatLabel58", 248, 208, 46, 20)
        Me._smatLabel59 = Place(Of Label)(Me._frame2Group, "_smatLabel59", 248, 230, 46, 20)
        Me._smatLabel60 = Place(Of Label)(Me._frame2Group, "_smatLabel60", 296, 32, 46, 20)
        Me._smatLabel61 = Place(Of Label)(Me._frame2Group, "_smatLabel61", 296, 54, 46, 20)
        Me._smatLabel62 = Place(Of Label)(Me._frame2Group, "_smatLabel62", 296, 76, 46, 20)
        Me._smatLabel63 = Place(Of Label)(Me._frame2Group, "_smatLabel63", 296, 98, 46, 20)
        Me._smatLabel64 = Place(Of Label)(Me._frame2Group, "_smatLabel64", 296, 120, 46, 20)
        Me._smatLabel65 = Place(Of Label)(Me._frame2Group, "_smatLabel65", 296, 142, 46, 20)
        Me._smatLabel66 = Place(Of Label)(Me._frame2Group, "_smatLabel66", 296, 164, 46, 20)
        Me._smatLabel67 = Place(Of Label)(Me._frame2Group, "_smatLabel67", 296, 186, 46, 20)
        Me._smatLabel68 = Place(Of Label)(Me._frame2Group, "_smatLabel68", 296, 208, 46, 20)
        Me._smatLabel69 = Place(Of Label)(Me._frame2Group, "_smatLabel69", 296, 230, 46, 20)
        Me._smatLabel70 = Place(Of Label)(Me._frame2Group, "_smatLabel70", 344, 32, 46, 20)
        Me._smatLabel71 = Place(Of Label)(Me._frame2Group, "_smatLabel71", 344, 54, 46, 20)
        Me._smatLabel72 = Place(Of Label)(Me._frame2Group, "_smatLabel72", 344, 76, 46, 20)
        Me._smatLabel73 = Place(Of Label)(Me._frame2Group, "_smatLabel73", 344, 98, 46, 20)
        Me._smatLabel74 = Place(Of Label)(Me._frame2Group, "_smatLabel74", 344, 120, 46, 20)
        Me._smatLabel75 = Place(Of Label)(Me._frame2Group, "_smatLabel75", 344, 142, 46, 20)
        Me._smatLabel76 = Place(Of Label)(Me._frame2Group, "_smatLabel76", 344, 164, 46, 20)
        Me._smatLabel77 = Place(Of Label)(Me._frame2Group, "_smatLabel77", 344, 186, 46, 20)
        Me._smatLabel78 = Place(Of Label)(Me._frame2Group, "_smatLabel78", 344, 208, 46, 20)
        Me._smatLabel79 = Place(Of Label)(Me._frame2Group, "_smatLabel79", 344, 230, 46, 20)
        Me._smatLabel80 = Place(Of Label)(Me._frame2Group, "_smatLabel80", 392, 32, 46, 20)
        Me._smatLabel81 = Place(Of Label)(Me._frame2Group, "_smatLabel81", 392, 54, 46, 20)
        Me._smatLabel82 = Place(Of Label)(Me._frame2Group, "_smatLabel82", 392, 76, 46, 20)
        Me._smatLabel83 = Place(Of Label)(Me._frame2Group, "_smatLabel83", 392, 98, 46, 20)
        Me._smatLabel84 = Place(Of Label)(Me._frame2Group, "_smatLabel84", 392, 120, 46, 20)
        Me._smatLabel85 = Place(Of Label)(Me._frame2Group, "_smatLabel85", 392, 142, 46, 20)
        Me._smatLabel86 = Place(Of Label)(Me._frame2Group, "_smatLabel86", 392, 164, 46, 20)
        Me._smatLabel87 = Place(Of Label)(Me._frame2Group, "_smatLabel87", 392, 186, 46, 20)
        Me._smatLabel88 = Place(Of Label)(Me._frame2Group, "_smatLabel88", 392, 208, 46, 20)
        Me._smatLabel89 = Place(Of Label)(Me._frame2Group, "_smatLabel89", 392, 230, 46, 20)
        Me._smatLabel90 = Place(Of Label)(Me._frame2Group, "_smatLabel90", 440, 32, 46, 20)
        Me._smatLabel91 = Place(Of Label)(Me._frame2Group, "_smatLabel91", 440, 54, 46, 20)
        Me._smatLabel92 = Place(Of Label)(Me._frame2Group, "_smatLabel92", 440, 76, 46, 20)
        Me._smatLabel93 = Place(Of Label)(Me._frame2Group, "_smatLabel93", 440, 98, 46, 20)
        Me._smatLabel94 = Place(Of Label)(Me._frame2Group, "_smatLabel94", 440, 120, 46, 20)
        Me._smatLabel95 = Place(Of Label)(Me._frame2Group, "_smatLabel95", 440, 142, 46, 20)
        Me._smatLabel96 = Place(Of Label)(Me._frame2Group, "_smatLabel96", 440, 164, 46, 20)
        Me._smatLabel97 = Place(Of Label)(Me._frame2Group, "_smatLabel97", 440, 186, 46, 20)
        Me._smatLabel98 = Place(Of Label)(Me._frame2Group, "_smatLabel98", 440, 208, 46, 20)
        Me._smatLabel99 = Place(Of Label)(Me._frame2Group, "_smatLabel99", 440, 230, 46, 20)
        Me._label10 = Place(Of Label)(Me._frame2Group, "_label10", 8, 256, 120, 18)
        Me._columnCountTextBox = Place(Of TextBox)(Me._frame2Group, "_columnCountTextBox", 132, 254, 40, 20)
        Me._applyButton = Place(Of Button)(Me._frame2Group, "_applyButton", 180, 252, 88, 24)
        Me._label11 = Place(Of Label)(Me._frame2Group, "_label11", 276, 256, 100, 18)
        Me._label12 = Place(Of Label)(Me._frame2Group, "_label12", 8, 280, 200, 16)
        Me._mansLabel0 = Place(Of Label)(Me._frame2Group, "_mansLabel0", 8, 298, 46, 20)
        Me._mansLabel1 = Place(Of Label)(Me._frame2Group, "_mansLabel1", 56, 298, 46, 20)
        Me._mansLabel2 = Place(Of Label)(Me._frame2Group, "_mansLabel2", 104, 298, 46, 20)
        Me._mansLabel3 = Place(Of Label)(Me._frame2Group, "_mansLabel3", 152, 298, 46, 20)
        Me._mansLabel4 = Place(Of Label)(Me._frame2Group, "_mansLabel4", 200, 298, 46, 20)
        Me._mansLabel5 = Place(Of Label)(Me._frame2Group, "_mansLabel5", 248, 298, 46, 20)
        Me._mansLabel6 = Place(Of Label)(Me._frame2Group, "_mansLabel6", 296, 298, 46, 20)
        Me._mansLabel7 = Place(Of Label)(Me._frame2Group, "_mansLabel7", 344, 298, 46, 20)
        Me._mansLabel8 = Place(Of Label)(Me._frame2Group, "_mansLabel8", 392, 298, 46, 20)
        Me._mansLabel9 = Place(Of Label)(Me._frame2Group, "_mansLabel9", 440, 298, 46, 20)
        Me._addMatrixButton = Place(Of Button)(Me._frame8Group, "_addMatrixButton", 16, 24, 160, 28)
        Me._subtractMatrixButton = Place(Of Button)(Me._frame8Group, "_subtractMatrixButton", 16, 58, 160, 28)
        Me._multiplyMatrixButton = Place(Of Button)(Me._frame8Group, "_multiplyMatrixButton", 16, 92, 160, 28)
        Me._t1Button = Place(Of Button)(Me._frame8Group, "_t1Button", 16, 126, 160, 28)
        Me._t2Button = Place(Of Button)(Me._frame8Group, "_t2Button", 16, 160, 160, 28)
        Me._label3Item0 = Place(Of Label)(Me._frame4Group, "_label3Item0", 8, 18, 40, 18)
        Me._extraField1 = Place(Of TextBox)(Me._frame4Group, "_extraField1", 52, 16, 60, 20)
        Me._label4Item0 = Place(Of Label)(Me._frame4Group, "_label4Item0", 120, 18, 112, 18)
        Me._label4Item1 = Place(Of Label)(Me._frame4Group, "_label4Item1", 238, 18, 112, 18)
        Me._label4Item2 = Place(Of Label)(Me._frame4Group, "_label4Item2", 356, 18, 112, 18)
        Me._label3Item1 = Place(Of Label)(Me._frame4Group, "_label3Item1", 8, 40, 40, 18)
        Me._extraField2 = Place(Of TextBox)(Me._frame4Group, "_extraField2", 52, 38, 60, 20)
        Me._label5Item0 = Place(Of Label)(Me._frame4Group, "_label5Item0", 120, 40, 112, 18)
        Me._label5Item1 = Place(Of Label)(Me._frame4Group, "_label5Item1", 238, 40, 112, 18)
        Me._label5Item2 = Place(Of Label)(Me._frame4Group, "_label5Item2", 356, 40, 112, 18)
        Me._label3Item2 = Place(Of Label)(Me._frame4Group, "_label3Item2", 8, 62, 40, 18)
        Me._extraField3 = Place(Of TextBox)(Me._frame4Group, "_extraField3", 52, 60, 60, 20)
        Me._label6Item0 = Place(Of Label)(Me._frame4Group, "_label6Item0", 120, 62, 112, 18)
        Me._label6Item1 = Place(Of Label)(Me._frame4Group, "_label6Item1", 238, 62, 112, 18)
        Me._label6Item2 = Place(Of Label)(Me._frame4Group, "_label6Item2", 356, 62, 112, 18)
        Me._label3Item3 = Place(Of Label)(Me._frame4Group, "_label3Item3", 8, 84, 40, 18)
        Me._extraField4 = Place(Of TextBox)(Me._frame4Group, "_extraField4", 52, 82, 60, 20)
        Me._label7Item0 = Place(Of Label)(Me._frame4Group, "_label7Item0", 120, 84, 112, 18)
        Me._label7Item1 = Place(Of Label)(Me._frame4Group, "_label7Item1", 238, 84, 112, 18)
        Me._label7Item2 = Place(Of Label)(Me._frame4Group, "_label7Item2", 356, 84, 112, 18)
        Me._label3Item4 = Place(Of Label)(Me._frame4Group, "_label3Item4", 8, 106, 40, 18)
        Me._extraField5 = Place(Of TextBox)(Me._frame4Group, "_extraField5", 52, 104, 60, 20)
        Me._label8Item0 = Place(Of Label)(Me._frame4Group, "_label8Item0", 120, 106, 112, 18)
        Me._label8Item1 = Place(Of Label)(Me._frame4Group, "_label8Item1", 238, 106, 112, 18)
        Me._label8Item2 = Place(Of Label)(Me._frame4Group, "_label8Item2", 356, 106, 112, 18)
        Me._label3Item5 = Place(Of Label)(Me._frame4Group, "_label3Item5", 8, 128, 40, 18)
        Me._extraField6 = Place(Of TextBox)(Me._frame4Group, "_extraField6", 52, 126, 60, 20)
        Me._label9Item0 = Place(Of Label)(Me._frame4Group, "_label9Item0", 120, 128, 112, 18)
        Me._label9Item1 = Place(Of Label)(Me._frame4Group, "_label9Item1", 238, 128, 112, 18)
        Me._label9Item2 = Place(Of Label)(Me._frame4Group, "_label9Item2", 356, 128, 112, 18)
        Me._label3Item6 = Place(Of Label)(Me._frame4Group, "_label3Item6", 8, 150, 40, 18)
        Me._extraField7 = Place(Of TextBox)(Me._frame4Group, "_extraField7", 52, 148, 60, 20)
        Me._label15Item0 = Place(Of Label)(Me._frame4Group, "_label15Item0", 120, 150, 112, 18)
        Me._label15Item1 = Place(Of Label)(Me._frame4Group, "_label15Item1", 238, 150, 112, 18)
        Me._label15Item2 = Place(Of Label)(Me._frame4Group, "_label15Item2", 356, 150, 112, 18)
        Me._label3Item7 = Place(Of Label)(Me._frame4Group, "_label3Item7", 8, 172, 40, 18)
        Me._extraField8 = Place(Of TextBox)(Me._frame4Group, "_extraField8", 52, 170, 60, 20)
        Me._label16Item0 = Place(Of Label)(Me._frame4Group, "_label16Item0", 120, 172, 112, 18)
        Me._label16Item1 = Place(Of Label)(Me._frame4Group, "_label16Item1", 238, 172, 112, 18)
        Me._label16Item2 = Place(Of Label)(Me._frame4Group, "_label16Item2", 356, 172, 112, 18)
        Me._label3Item8 = Place(Of Label)(Me._frame4Group, "_label3Item8", 8, 194, 40, 18)
        Me._extraField9 = Place(Of TextBox)(Me._frame4Group, "_extraField9", 52, 192, 60, 20)
        Me._label17Item0 = Place(Of Label)(Me._frame4Group, "_label17Item0", 120, 194, 112, 18)
        Me._label17Item1 = Place(Of Label)(Me._frame4Group, "_label17Item1", 238, 194, 112, 18)
        Me._label17Item2 = Place(Of Label)(Me._frame4Group, "_label17Item2", 356, 194, 112, 18)
        Me._label3Item9 = Place(Of Label)(Me._frame4Group, "_label3Item9", 8, 216, 40, 18)
        Me._extraField10 = Place(Of TextBox)(Me._frame4Group, "_extraField10", 52, 214, 60, 20)
        Me._label18Item0 = Place(Of Label)(Me._frame4Group, "_label18Item0", 120, 216, 112, 18)
        Me._label18Item1 = Place(Of Label)(Me._frame4Group, "_label18Item1", 238, 216, 112, 18)
        Me._label18Item2 = Place(Of Label)(Me._frame4Group, "_label18Item2", 356, 216, 112, 18)
        Me._frame6Group = Place(Of GroupBox)(Me._frame4Group, "_frame6Group", 8, 240, 464, 84)
        Me._jinterGroup = Place(Of GroupBox)(Me._frame6Group, "_jinterGroup", 8, 12, 300, 66)
        Me._jinterRadio = Place(Of RadioButton)(Me._jinterGroup, "_jinterRadio", 8, 14, 140, 20)
        Me._ginterRadio = Place(Of RadioButton)(Me._jinterGroup, "_ginterRadio", 150, 14, 140, 20)
        Me._niterLabel = Place(Of Label)(Me._jinterGroup, "_niterLabel", 8, 40, 140, 18)
        Me._niterTextBox = Place(Of TextBox)(Me._jinterGroup, "_niterTextBox", 150, 38, 60, 20)
        Me._executeButton = Place(Of Button)(Me._frame6Group, "_executeButton", 316, 16, 140, 26)
        Me._cm1Button = Place(Of Button)(Me._frame6Group, "_cm1Button", 316, 48, 140, 26)
        Me._label7 = Place(Of Label)(Me._frame1Group1, "_label7", 16, 26, 160, 18)
        Me._amatTextBox = Place(Of TextBox)(Me._frame1Group1, "_amatTextBox", 180, 24, 80, 20)
        Me._rantButton = Place(Of Button)(Me._frame1Group1, "_rantButton", 16, 56, 160, 28)
        Me._exportMatrixButton = Place(Of Button)(Me._frame1Group1, "_exportMatrixButton", 16, 90, 160, 28)
        Me._rflexButton = Place(Of Button)(Me._frame1Group1, "_rflexButton", 16, 124, 160, 28)
        Me._label8 = Place(Of Label)(Me._frame7Group, "_label8", 16, 26, 160, 18)
        Me._dmatTextBox = Place(Of TextBox)(Me._frame7Group, "_dmatTextBox", 180, 24, 80, 20)
        Me._importMatrixButton = Place(Of Button)(Me._frame7Group, "_importMatrixButton", 16, 56, 160, 28)
        Me._label2 = Place(Of Label)(Me._frame7Group, "_label2", 16, 96, 400, 18)
        Me._hintToolTip = New System.Windows.Forms.ToolTip
        ' The cells show once a size is set (FillVisibleCells); the reset (ResetBoard) hides them again.
        For Each box As TextBox In GetFirstTextBoxes().Concat(GetSecondTextBoxes())
            box.Visible = False
        Next
        Me.ClientSize = New System.Drawing.Size(1002, 710)
        Me.Name = "MainForm3"
        Me.ResumeLayout(False)
    End Sub

    ' Control arrays in index order: cell k of grid A is element k, cell k of grid B element 100 + k.
    Public Function GetFirstTextBoxes() As TextBox()
        Return New TextBox() { _
            _m1TextBox0, _m1TextBox1, _m1TextBox2, _m1TextBox3, _m1TextBox4, _m1TextBox5, _m1TextBox6, _m1TextBox7, _m1TextBox8, _m1TextBox9, _
            _m1TextBox10, _m1TextBox11, _m1TextBox12, _m1TextBox13, _m1TextBox14, _m1TextBox15, _m1TextBox16, _m1TextBox17, _m1TextBox18, _m1TextBox19, _
            _m1TextBox20, _m1TextBox21, _m1TextBox22, _m1TextBox23, _m1TextBox24, _m1TextBox25, _m1TextBox26, _m1TextBox27, _m1TextBox28, _m1TextBox29, _
            _m1TextBox30, _m1TextBox31, _m1TextBox32, _m1TextBox33, _m1TextBox34, _m1TextBox35, _m1TextBox36, _m1TextBox37, _m1TextBox38, _m1TextBox39, _
            _m1TextBox40, _m1TextBox41, _m1TextBox42, _m1TextBox43, _m1TextBox44, _m1TextBox45, _m1TextBox46, _m1TextBox47, _m1TextBox48, _m1TextBox49, _
            _m1TextBox50, _m1TextBox51, _m1TextBox52, _m1TextBox53, _m1TextBox54, _m1TextBox55, _m1TextBox56, _m1TextBox57, _m1TextBox58, _m1TextBox59, _
            _m1TextBox60, _m1TextBox61, _m1TextBox62, _m1TextBox63, _m1TextBox64, _m1TextBox65, _m1TextBox66, _m1TextBox67, _m1TextBox68, _m1TextBox69, _
            _m1TextBox70, _m1TextBox71, _m1TextBox72, _m1TextBox73, _m1TextBox74, _m1TextBox75, _m1TextBox76, _m1TextBox77, _m1TextBox78, _m1TextBox79, _
            _m1TextBox80, _m1TextBox81, _m1TextBox82, _m1TextBox83, _m1TextBox84, _m1TextBox85, _m1TextBox86, _m1TextBox87, _m1TextBox88, _m1TextBox89, _
            _m1TextBox90, _m1TextBox91, _m1TextBox92, _m1TextBox93, _m1TextBox94, _m1TextBox95, _m1TextBox96, _m1TextBox97, _m1TextBox98, _m1TextBox99, _
            _m1TextBox100, _m1TextBox101, _m1TextBox102, _m1TextBox103, _m1TextBox104, _m1TextBox105, _m1TextBox106, _m1TextBox107, _m1TextBox108, _m1TextBox109, _
            _m1TextBox110, _m1TextBox111, _m1TextBox112, _m1TextBox113, _m1TextBox114, _m1TextBox115, _m1TextBox116, _m1TextBox117, _m1TextBox118, _m1TextBox119, _
            _m1TextBox120, _m1TextBox121, _m1TextBox122, _m1TextBox123, _m1TextBox124, _m1TextBox125, _m1TextBox126, _m1TextBox127, _m1TextBox128, _m1TextBox129, _
            _m1TextBox130, _m1TextBox131, _m1TextBox132, _m1TextBox133, _m1TextBox134, _m1TextBox135, _m1TextBox136, _m1TextBox137, _m1TextBox138, _m1TextBox139, _
            _m1TextBox140, _m1TextBox141, _m1TextBox142, _m1TextBox143, _m1TextBox144, _m1TextBox145, _m1TextBox146, _m1TextBox147, _m1TextBox148, _m1TextBox149, _
            _m1TextBox150, _m1TextBox151, _m1TextBox152, _m1TextBox153, _m1TextBox154, _m1TextBox155, _m1TextBox156, _m1TextBox157, _m1TextBox158, _m1TextBox159, _
            _m1TextBox160, _m1TextBox161, _m1TextBox162, _m1TextBox163, _m1TextBox164, _m1TextBox165, _m1TextBox166, _m1TextBox167, _m1TextBox168, _m1TextBox169, _
            _m1TextBox170, _m1TextBox171, _m1TextBox172, _m1TextBox173, _m1TextBox174, _m1TextBox175, _m1TextBox176, _m1TextBox177, _m1TextBox178, _m1TextBox179, _
            _m1TextBox180, _m1TextBox181, _m1TextBox182, _m1TextBox183, _m1TextBox184, _m1TextBox185, _m1TextBox186, _m1TextBox187, _m1TextBox188, _m1TextBox189, _
            _m1TextBox190, _m1TextBox191, _m1TextBox192, _m1TextBox193, _m1TextBox194, _m1TextBox195, _m1TextBox196, _m1TextBox197, _m1TextBox198, _m1TextBox199}
    End Function

    Public Function GetSecondTextBoxes() As TextBox()
        Return New TextBox() {_x11TextBox0, _x11TextBox1, _x11TextBox2, _x11TextBox3, _x11TextBox4, _x11TextBox5, _x11TextBox6, _x11TextBox7, _x11TextBox8, _x11TextBox9}
    End Function

    ' The last three estimates of unknowns 7 to 10 (GetFirstLabels to GetFourthLabels) and of
    ' unknowns 1 to 6 (GetLabelGroup01 to 06); GetLabelGroup07 holds the captions.
    Public Function GetFirstLabels() As Label()
        Return New Label() {_label15Item0, _label15Item1, _label15Item2}
    End Function

    Public Function GetSecondLabels() As Label()
        Return New Label() {_label16Item0, _label16Item1, _label16Item2}
    End Function

    Public Function GetThirdLabels() As Label()
        Return New Label() {_label17Item0, _label17Item1, _label17Item2}
    End Function

    Public Function GetFourthLabels() As Label()
        Return New Label() {_label18Item0, _label18Item1, _label18Item2}
    End Function

    Public Function GetFifthLabels() As Label()
        Return New Label() {_mansLabel0, _mansLabel1, _mansLabel2, _mansLabel3, _mansLabel4, _mansLabel5, _mansLabel6, _mansLabel7, _mansLabel8, _mansLabel9}
    End Function

    Public Function GetSixthLabels() As Label()
        Return New Label() { _
            _smatLabel0, _smatLabel1, _smatLabel2, _smatLabel3, _smatLabel4, _smatLabel5, _smatLabel6, _smatLabel7, _smatLabel8, _smatLabel9, _
            _smatLabel10, _smatLabel11, _smatLabel12, _smatLabel13, _smatLabel14, _smatLabel15, _smatLabel16, _smatLabel17, _smatLabel18, _smatLabel19, _
            _smatLabel20, _smatLabel21, _smatLabel22, _smatLabel23, _smatLabel24, _smatLabel25, _smatLabel26, _smatLabel27, _smatLabel28, _smatLabel29, _
            _smatLabel30, _smatLabel31, _smatLabel32, _smatLabel33, _smatLabel34, _smatLabel35, _smatLabel36, _smatLabel37, _smatLabel38, _smatLabel39, _
            _smatLabel40, _smatLabel41, _smatLabel42, _smatLabel43, _smatLabel44, _smatLabel45, _smatLabel46, _smatLabel47, _smatLabel48, _smatLabel49, _
            _smatLabel50, _smatLabel51, _smatLabel52, _smatLabel53, _smatLabel54, _smatLabel55, _smatLabel56, _smatLabel57, _smatLabel58, _smatLabel59, _
            _smatLabel60, _smatLabel61, _smatLabel62, _smatLabel63, _smatLabel64, _smatLabel65, _smatLabel66, _smatLabel67, _smatLabel68, _smatLabel69, _
            _smatLabel70, _smatLabel71, _smatLabel72, _smatLabel73, _smatLabel74, _smatLabel75, _smatLabel76, _smatLabel77, _smatLabel78, _smatLabel79, _
            _smatLabel80, _smatLabel81, _smatLabel82, _smatLabel83, _smatLabel84, _smatLabel85, _smatLabel86, _smatLabel87, _smatLabel88, _smatLabel89, _
            _smatLabel90, _smatLabel91, _smatLabel92, _smatLabel93, _smatLabel94, _smatLabel95, _smatLabel96, _smatLabel97, _smatLabel98, _smatLabel99}
    End Function

    Public Function GetLabelGroup01() As Label()
        Return New Label() {_label4Item0, _label4Item1, _label4Item2}
    End Function

    Public Function GetLabelGroup02() As Label()
        Return New Label() {_label5Item0, _label5Item1, _label5Item2}
    End Function

    Public Function GetLabelGroup03() As Label()
        Return New Label() {_label6Item0, _label6Item1, _label6Item2}
    End Function

    Public Function GetLabelGroup04() As Label()
        Return New Label() {_label7Item0, _label7Item1, _label7Item2}
    End Function

    Public Function GetLabelGroup05() As Label()
        Return New Label() {_label8Item0, _label8Item1, _label8Item2}
    End Function

    Public Function GetLabelGroup06() As Label()
        Return New Label() {_label9Item0, _label9Item1, _label9Item2}
    End Function

    Public Function GetLabelGroup07() As Label()
        Return New Label() {_label13Item0, _label13Item1, _label13Item02}
    End Function

    ' The third and eighth unknowns' estimates, read under a second name.
    Public Function GetThirdResultLabels() As Label()
        Return GetLabelGroup03()
    End Function

    Public Function GetEighthResultLabels() As Label()
        Return GetSecondLabels()
    End Function

    Public Function GetInputBox23() As TextBox
        Return _dmatTextBox
    End Function

    Public Function GetInputBox24() As TextBox
        Return _amatTextBox
    End Function

    Public Function GetInputBox61() As TextBox
        Return _matsqTextBox
    End Function

    Public Function GetIterationsBox() As TextBox
        Return _niterTextBox
    End Function

    Public Function GetJacobiOption() As RadioButton
        Return _jinterRadio
    End Function

    Public Function GetGaussSeidelOption() As RadioButton
        Return _ginterRadio
    End Function

    Public Function GetInitialX1Box() As TextBox
        Return _extraField1
    End Function

    Public Function GetInitialX2Box() As TextBox
        Return _extraField2
    End Function

    Public Function GetInitialX3Box() As TextBox
        Return _extraField3
    End Function

    Public Function GetInitialX4Box() As TextBox
        Return _extraField4
    End Function

    Public Function GetInitialX5Box() As TextBox
        Return _extraField5
    End Function

    Public Function GetInitialX6Box() As TextBox
        Return _extraField6
    End Function

    Public Function GetInitialX7Box() As TextBox
        Return _extraField7
    End Function

    Public Function GetInitialX8Box() As TextBox
        Return _extraField8
    End Function

    Public Function GetInitialX9Box() As TextBox
        Return _extraField9
    End Function

    Public Function GetInitialX10Box() As TextBox
        Return _extraField10
    End Function

    Public Function GetSectionGroup1() As GroupBox
        Return _frame4Group
    End Function

    Public Function GetGroupBox1() As GroupBox
        Return _frame1Group1
    End Function

    Public Function GetSectionGroup2() As GroupBox
        Return _frame7Group
    End Function

    Public Function GetSectionBox01() As GroupBox
        Return _frame8Group
    End Function

    Public Function GetSectionBox02() As GroupBox
        Return _frame3Group
    End Function

    Public Function GetCaptionLabel03() As Label
        Return _label1
    End Function

    Public Function GetActionButton01() As Button
        Return _matsetButton
    End Function

    Public Function GetActionButton02() As Button
        Return _matResetButton
    End Function

    ' The row to show: one box, read by the show-row, sum, difference, product and transpose jobs.
    Public Function GetSectionCombo() As TextBox
        Return _columnCountTextBox
    End Function

    Public Function GetRowInputBox() As TextBox
        Return _columnCountTextBox
    End Function

    Public Function GetLevelBox() As TextBox
        Return _columnCountTextBox
    End Function

    ' The show-row button, passed as sender when another job shows its row.
    Public Function GetLoadButton() As Button
        Return _applyButton
    End Function

    Public Function GetLevelButton() As Button
        Return _applyButton
    End Function

    Public Function GetMultiplyButton() As Button
        Return _applyButton
    End Function

    Public Function GetClearButton() As Button
        Return _cm1Button
    End Function
End Class
