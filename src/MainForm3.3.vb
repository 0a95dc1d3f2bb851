Partial Friend NotInheritable Class MainForm3
    Inherits System.Windows.Forms.Form

    Public WithEvents m1TextBox179 As System.Windows.Forms.TextBox
    Public WithEvents m1TextBox180 As System.Windows.Forms.TextBox
    Public WithEvents m1TextBox181 As System.Windows.Forms.TextBox
    Public WithEvents m1TextBox182 As System.Windows.Forms.TextBox
    Public WithEvents m1TextBox183 As System.Windows.Forms.TextBox
    Public WithEvents m1TextBox184 As System.Windows.Forms.TextBox
    Public WithEvents m1TextBox185 As System.Windows.Forms.TextBox
    Public WithEvents m1TextBox186 As System.Windows.Forms.TextBox
    Public WithEvents m1TextBox187 As System.Windows.Forms.TextBox
    Public WithEvents m1TextBox188 As System.Windows.Forms.TextBox
    Public WithEvents m1TextBox189 As System.Windows.Forms.TextBox
    Public WithEvents m1TextBox190 As System.Windows.Forms.TextBox
    Public WithEvents m1TextBox191 As System.Windows.Forms.TextBox
    Public WithEvents m1TextBox192 As System.Windows.Forms.TextBox
    Public WithEvents m1TextBox193 As System.Windows.Forms.TextBox
    Public WithEvents m1TextBox194 As System.Windows.Forms.TextBox
    Public WithEvents m1TextBox195 As System.Windows.Forms.TextBox
    Public WithEvents m1TextBox196 As System.Windows.Forms.TextBox
    Public WithEvents m1TextBox197 As System.Windows.Forms.TextBox
    Public WithEvents m1TextBox198 As System.Windows.Forms.TextBox
    Public WithEvents m1TextBox199 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' These are the import and export buttons. Their click handlers bind through the WithEvents
    ''' fields, so the fields must hold the live button instances for the handlers to fire.
    ''' </summary>
    Public WithEvents importMatrixButton As System.Windows.Forms.Button
    Public WithEvents exportMatrixButton As System.Windows.Forms.Button
    Public WithEvents dmatTextBox As System.Windows.Forms.TextBox
    Public WithEvents amatTextBox As System.Windows.Forms.TextBox
    Public WithEvents rantButton As System.Windows.Forms.Button
    Public WithEvents rflexButton As System.Windows.Forms.Button
    Public WithEvents label2 As System.Windows.Forms.Label
    Public WithEvents label5 As System.Windows.Forms.Label
    Public WithEvents label6 As System.Windows.Forms.Label
    Public WithEvents label7 As System.Windows.Forms.Label
    Public WithEvents label8 As System.Windows.Forms.Label
    Public WithEvents frame7Group As System.Windows.Forms.GroupBox
    Public WithEvents frame1Group1 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' The numeric suffixes do not follow declaration order. Field order has no effect on layout,
    ''' z-order or tab order, which come from control properties and the order controls are added to
    ''' a container.
    ''' </summary>
    Public WithEvents m1TextBox5 As System.Windows.Forms.TextBox
    Public WithEvents m1TextBox4 As System.Windows.Forms.TextBox
    Public WithEvents m1TextBox3 As System.Windows.Forms.TextBox
    Public WithEvents m1TextBox2 As System.Windows.Forms.TextBox
    Public WithEvents m1TextBox1 As System.Windows.Forms.TextBox
    Public WithEvents m1TextBox0 As System.Windows.Forms.TextBox
    Public WithEvents m1TextBox6 As System.Windows.Forms.TextBox
    Public WithEvents m1TextBox7 As System.Windows.Forms.TextBox
    Public WithEvents m1TextBox8 As System.Windows.Forms.TextBox
    Public WithEvents m1TextBox9 As System.Windows.Forms.TextBox
    Public WithEvents m1TextBox10 As System.Windows.Forms.TextBox
    Public WithEvents m1TextBox11 As System.Windows.Forms.TextBox
    Public WithEvents m1TextBox12 As System.Windows.Forms.TextBox
    Public WithEvents m1TextBox13 As System.Windows.Forms.TextBox
    Public WithEvents m1TextBox14 As System.Windows.Forms.TextBox
    Public WithEvents m1TextBox15 As System.Windows.Forms.TextBox
    Public WithEvents m1TextBox16 As System.Windows.Forms.TextBox
    Public WithEvents m1TextBox17 As System.Windows.Forms.TextBox
    Public WithEvents m1TextBox18 As System.Windows.Forms.TextBox
    Public WithEvents m1TextBox19 As System.Windows.Forms.TextBox
    Public WithEvents m1TextBox20 As System.Windows.Forms.TextBox
    Public WithEvents m1TextBox21 As System.Windows.Forms.TextBox
    Public WithEvents m1TextBox22 As System.Windows.Forms.TextBox
    Public WithEvents m1TextBox23 As System.Windows.Forms.TextBox
    Public WithEvents m1TextBox24 As System.Windows.Forms.TextBox
    Public WithEvents m1TextBox25 As System.Windows.Forms.TextBox
    Public WithEvents m1TextBox26 As System.Windows.Forms.TextBox
    Public WithEvents m1TextBox27 As System.Windows.Forms.TextBox
    Public WithEvents m1TextBox28 As System.Windows.Forms.TextBox
    Public WithEvents m1TextBox29 As System.Windows.Forms.TextBox
    Public WithEvents m1TextBox30 As System.Windows.Forms.TextBox
    Public WithEvents m1TextBox31 As System.Windows.Forms.TextBox
    Public WithEvents m1TextBox32 As System.Windows.Forms.TextBox
    Public WithEvents m1TextBox33 As System.Windows.Forms.TextBox
    Public WithEvents m1TextBox34 As System.Windows.Forms.TextBox
    Public WithEvents m1TextBox35 As System.Windows.Forms.TextBox
    Public WithEvents m1TextBox36 As System.Windows.Forms.TextBox
    Public WithEvents m1TextBox37 As System.Windows.Forms.TextBox
    Public WithEvents m1TextBox38 As System.Windows.Forms.TextBox
    Public WithEvents m1TextBox39 As System.Windows.Forms.TextBox
    Public WithEvents m1TextBox40 As System.Windows.Forms.TextBox
    Public WithEvents m1TextBox41 As System.Windows.Forms.TextBox
    Public WithEvents m1TextBox42 As System.Windows.Forms.TextBox
    Public WithEvents m1TextBox43 As System.Windows.Forms.TextBox
    Public WithEvents m1TextBox44 As System.Windows.Forms.TextBox
    Public WithEvents m1TextBox45 As System.Windows.Forms.TextBox
    Public WithEvents m1TextBox46 As System.Windows.Forms.TextBox
    Public WithEvents m1TextBox47 As System.Windows.Forms.TextBox
    Public WithEvents m1TextBox48 As System.Windows.Forms.TextBox
    Public WithEvents m1TextBox49 As System.Windows.Forms.TextBox
    Public WithEvents m1TextBox50 As System.Windows.Forms.TextBox
End Class
