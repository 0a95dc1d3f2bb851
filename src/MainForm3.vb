' Declares the fields of a Windows Forms window class: one component container, one tooltip, more
' than three hundred controls (buttons, radio buttons, text boxes, labels and group boxes), two
' Shared fields, and several Short and Double fields. No methods appear here, so no data or
' control passes through these declarations; they fix the names and types that the class's methods
' work with. Every control field is declared WithEvents, so a method whose Handles clause names
' one receives that control's events. Importing System.Math lets Math members such as Abs, Sqrt or
' Round be called without the Math prefix.
Imports System.Math
Imports Microsoft.VisualBasic.Compatibility
Imports Microsoft.VisualBasic.Compatibility.VB6
Partial Friend NotInheritable Class MainForm3
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Typed as IContainer, the .NET interface that groups IComponent objects; disposing a
    ''' container disposes every component added to it, so a component created with this container
    ''' as its owner is released along with it. It holds Nothing until assigned, and being Private,
    ''' unlike the Friend control fields, it can be reached only from inside MainForm3.
    ''' </summary>
    Private _components As System.ComponentModel.IContainer
	''' <summary>
	''' Public, but MainForm3 itself is Friend, so the field is still reachable only from within the
	''' same assembly. One ToolTip object can carry hint text for many controls, one string per
	''' control set through its SetToolTip method. Unlike the control fields it is not WithEvents,
	''' so no Handles clause can bind to its events such as Popup.
	''' </summary>
	Public _hintToolTip As System.Windows.Forms.ToolTip
	''' <summary>
	''' WithEvents means each assignment to this field detaches the handlers declared with Handles
	''' _modeButton.Click, or any other event of it, from the old button and attaches them to the
	''' new one. Setting the field to Nothing detaches them, so a button still on screen but no
	''' longer stored here raises Click with no Handles handler.
	''' </summary>
	Friend WithEvents _modeButton As System.Windows.Forms.Button
	''' <summary>
	''' A RadioButton with AutoCheck on, its default, clears every sibling RadioButton in the same
	''' parent container when it becomes checked. This one and _ginterRadio therefore form one
	''' exclusive choice only if they share a parent; if they sit in different containers, both can
	''' be checked at once.
	''' </summary>
	Friend WithEvents _jinterRadio As System.Windows.Forms.RadioButton
	Friend WithEvents _ginterRadio As System.Windows.Forms.RadioButton
	''' <summary>
	''' A TextBox keeps its contents only as a String in Text, so any number read from it must be
	''' converted, and the control itself does no numeric checking: empty text, spaces or letters
	''' all reach the converting code unchanged.
	''' </summary>
	Friend WithEvents _niterTextBox As System.Windows.Forms.TextBox
	''' <summary>
	''' A Label with UseMnemonic on, the default, treats an &amp; in its Text as an access-key
	''' marker that moves focus to the next control in tab order when pressed, and does not display
	''' it; a literal ampersand must be written as &amp;&amp;.
	''' </summary>
	Friend WithEvents _niterLabel As System.Windows.Forms.Label
	''' <summary>
	''' A GroupBox is a container: controls in its Controls collection move with it, and radio
	''' buttons placed inside it form their own exclusive set, separate from radio buttons outside
	''' it.
	''' </summary>
	Friend WithEvents _jinterGroup As System.Windows.Forms.GroupBox
	''' <summary>
	''' A Button raises Click on a mouse press and, while it has focus, on the Space key; if it is
	''' set as the form's AcceptButton, Enter raises Click as well, so a Click handler can run
	''' without a mouse.
	''' </summary>
	Friend WithEvents _executeButton As System.Windows.Forms.Button
	Friend WithEvents _cm1Button As System.Windows.Forms.Button
	Friend WithEvents _frame6Group As System.Windows.Forms.GroupBox
	''' <summary>
	''' Ten TextBox fields numbered 1 to 10, while most other numbered series here start at 0.
	''' VB.NET builds no control array from numbered names, so a loop over these must name each
	''' field or first gather the ten into an array; a loop index running 0 to 9 would need an
	''' offset of 1 to reach each field's name.
	''' </summary>
	Friend WithEvents _extraField1 As System.Windows.Forms.TextBox
	Friend WithEvents _extraField2 As System.Windows.Forms.TextBox
	Friend WithEvents _extraField3 As System.Windows.Forms.TextBox
	Friend WithEvents _extraField4 As System.Windows.Forms.TextBox
	Friend WithEvents _extraField5 As System.Windows.Forms.TextBox
	Friend WithEvents _extraField6 As System.Windows.Forms.TextBox
	Friend WithEvents _extraField7 As System.Windows.Forms.TextBox
	Friend WithEvents _extraField8 As System.Windows.Forms.TextBox
	Friend WithEvents _extraField9 As System.Windows.Forms.TextBox
	Friend WithEvents _extraField10 As System.Windows.Forms.TextBox
	''' <summary>
	''' The ItemN suffixes number members of a series, but the fields are not declared in series
	''' order: several Item0 fields come first, Items 1 and 2 follow, and _label3Item1 to
	''' _label3Item9 come last. No field has an initializer, so the order of declaration has no
	''' runtime effect, and any indexed access must pair each number with its field by name.
	''' </summary>
	Friend WithEvents _label3Item0 As System.Windows.Forms.Label
	Friend WithEvents _label4Item0 As System.Windows.Forms.Label
	Friend WithEvents _label5Item0 As System.Windows.Forms.Label
	Friend WithEvents _label6Item0 As System.Windows.Forms.Label
	Friend WithEvents _label7Item0 As System.Windows.Forms.Label
	Friend WithEvents _label8Item0 As System.Windows.Forms.Label
	Friend WithEvents _label9Item0 As System.Windows.Forms.Label
	Friend WithEvents _label4Item1 As System.Windows.Forms.Label
	Friend WithEvents _label4Item2 As System.Windows.Forms.Label
	Friend WithEvents _label5Item1 As System.Windows.Forms.Label
	Friend WithEvents _label5Item2 As System.Windows.Forms.Label
	Friend WithEvents _label6Item1 As System.Windows.Forms.Label
	Friend WithEvents _label6Item2 As System.Windows.Forms.Label
	Friend WithEvents _label7Item1 As System.Windows.Forms.Label
	Friend WithEvents _label7Item2 As System.Windows.Forms.Label
	Friend WithEvents _label8Item1 As System.Windows.Forms.Label
	Friend WithEvents _label8Item2 As System.Windows.Forms.Label
	Friend WithEvents _label9Item1 As System.Windows.Forms.Label
	Friend WithEvents _label9Item2 As System.Windows.Forms.Label
	Friend WithEvents _label3Item1 As System.Windows.Forms.Label
	Friend WithEvents _label3Item2 As System.Windows.Forms.Label
	Friend WithEvents _label3Item3 As System.Windows.Forms.Label
	Friend WithEvents _label3Item4 As System.Windows.Forms.Label
	Friend WithEvents _label3Item5 As System.Windows.Forms.Label
	Friend WithEvents _label3Item6 As System.Windows.Forms.Label
	Friend WithEvents _label3Item7 As System.Windows.Forms.Label
	Friend WithEvents _label3Item8 As System.Windows.Forms.Label
	Friend WithEvents _label3Item9 As System.Windows.Forms.Label
	''' <summary>
	''' Of the label series here, only 16, 17 and 18 declare Items 0, 1 and 2; 13 declares Item0
	''' alone and 15 declares Items 1 and 2, so code that walks these labels by number cannot assume
	''' one shape for every series.
	''' </summary>
	Friend WithEvents _label13Item0 As System.Windows.Forms.Label
	Friend WithEvents _label16Item0 As System.Windows.Forms.Label
	Friend WithEvents _label17Item0 As System.Windows.Forms.Label
	Friend WithEvents _label18Item0 As System.Windows.Forms.Label
	Friend WithEvents _label15Item1 As System.Windows.Forms.Label
	Friend WithEvents _label15Item2 As System.Windows.Forms.Label
	Friend WithEvents _label16Item1 As System.Windows.Forms.Label
	Friend WithEvents _label16Item2 As System.Windows.Forms.Label
	Friend WithEvents _label17Item1 As System.Windows.Forms.Label
	Friend WithEvents _label17Item2 As System.Windows.Forms.Label
	Friend WithEvents _label18Item1 As System.Windows.Forms.Label
	Friend WithEvents _label18Item2 As System.Windows.Forms.Label
	Friend WithEvents _frame4Group As System.Windows.Forms.GroupBox
	''' <summary>
	''' Besides Handles clauses, these buttons accept handlers attached with AddHandler. Those are
	''' tied to the button object, not to the field, so reassigning the field moves Handles handlers
	''' but leaves AddHandler handlers on the old button until RemoveHandler runs.
	''' </summary>
	Friend WithEvents _addMatrixButton As System.Windows.Forms.Button
	Friend WithEvents _multiplyMatrixButton As System.Windows.Forms.Button
	Friend WithEvents _subtractMatrixButton As System.Windows.Forms.Button
	Friend WithEvents _t1Button As System.Windows.Forms.Button
	Friend WithEvents _t2Button As System.Windows.Forms.Button
	''' <summary>
	''' Setting a GroupBox's Enabled to False makes every control inside it report Enabled as False
	''' and ignore input; setting it back restores each child's own setting, because the child's
	''' stored value is not overwritten.
	''' </summary>
	Friend WithEvents _frame8Group As System.Windows.Forms.GroupBox
	''' <summary>
	''' The count arrives as text. Val on an empty box returns 0, while CShort or CInt on an empty
	''' string throws InvalidCastException, so the conversion used decides whether an empty box
	''' means zero or an error.
	''' </summary>
	Friend WithEvents _columnCountTextBox As System.Windows.Forms.TextBox
	Friend WithEvents _applyButton As System.Windows.Forms.Button
	''' <summary>
	''' One hundred separate Label fields numbered 0 to 99, each needing its own Text assignment.
	''' The user cannot type into a Label, so these can show values but cannot take input, unlike
	''' the TextBox series.
	''' </summary>
	Friend WithEvents _smatLabel0 As System.Windows.Forms.Label
	Friend WithEvents _smatLabel1 As System.Windows.Forms.Label
	Friend WithEvents _smatLabel2 As System.Windows.Forms.Label
	Friend WithEvents _smatLabel3 As System.Windows.Forms.Label
	Friend WithEvents _smatLabel4 As System.Windows.Forms.Label
	Friend WithEvents _smatLabel5 As System.Windows.Forms.Label
	Friend WithEvents _smatLabel6 As System.Windows.Forms.Label
	Friend WithEvents _smatLabel7 As System.Windows.Forms.Label
	Friend WithEvents _smatLabel8 As System.Windows.Forms.Label
	Friend WithEvents _smatLabel9 As System.Windows.Forms.Label
	Friend WithEvents _smatLabel10 As System.Windows.Forms.Label
	Friend WithEvents _smatLabel11 As System.Windows.Forms.Label
	Friend WithEvents _smatLabel12 As System.Windows.Forms.Label
	Friend WithEvents _smatLabel13 As System.Windows.Forms.Label
	Friend WithEvents _smatLabel14 As System.Windows.Forms.Label
	Friend WithEvents _smatLabel15 As System.Windows.Forms.Label
	Friend WithEvents _smatLabel16 As System.Windows.Forms.Label
	Friend WithEvents _smatLabel17 As System.Windows.Forms.Label
	Friend WithEvents _smatLabel18 As System.Windows.Forms.Label
	Friend WithEvents _smatLabel19 As System.Windows.Forms.Label
	Friend WithEvents _smatLabel20 As System.Windows.Forms.Label
	Friend WithEvents _smatLabel21 As System.Windows.Forms.Label
	Friend WithEvents _smatLabel22 As System.Windows.Forms.Label
	Friend WithEvents _smatLabel23 As System.Windows.Forms.Label
	Friend WithEvents _smatLabel24 As System.Windows.Forms.Label
	Friend WithEvents _smatLabel25 As System.Windows.Forms.Label
	Friend WithEvents _smatLabel26 As System.Windows.Forms.Label
	Friend WithEvents _smatLabel27 As System.Windows.Forms.Label
	Friend WithEvents _smatLabel28 As System.Windows.Forms.Label
	Friend WithEvents _smatLabel29 As System.Windows.Forms.Label
	Friend WithEvents _smatLabel30 As System.Windows.Forms.Label
	Friend WithEvents _smatLabel31 As System.Windows.Forms.Label
	Friend WithEvents _smatLabel32 As System.Windows.Forms.Label
	Friend WithEvents _smatLabel33 As System.Windows.Forms.Label
	Friend WithEvents _smatLabel34 As System.Windows.Forms.Label
	Friend WithEvents _smatLabel35 As System.Windows.Forms.Label
	Friend WithEvents _smatLabel36 As System.Windows.Forms.Label
	Friend WithEvents _smatLabel37 As System.Windows.Forms.Label
	Friend WithEvents _smatLabel38 As System.Windows.Forms.Label
	Friend WithEvents _smatLabel39 As System.Windows.Forms.Label
	Friend WithEvents _smatLabel40 As System.Windows.Forms.Label
	Friend WithEvents _smatLabel41 As System.Windows.Forms.Label
	Friend WithEvents _smatLabel42 As System.Windows.Forms.Label
	Friend WithEvents _smatLabel43 As System.Windows.Forms.Label
	Friend WithEvents _smatLabel44 As System.Windows.Forms.Label
	Friend WithEvents _smatLabel45 As System.Windows.Forms.Label
	Friend WithEvents _smatLabel46 As System.Windows.Forms.Label
	Friend WithEvents _smatLabel47 As System.Windows.Forms.Label
	Friend WithEvents _smatLabel48 As System.Windows.Forms.Label
	Friend WithEvents _smatLabel49 As System.Windows.Forms.Label
	Friend WithEvents _smatLabel50 As System.Windows.Forms.Label
	Friend WithEvents _smatLabel51 As System.Windows.Forms.Label
	Friend WithEvents _smatLabel52 As System.Windows.Forms.Label
	Friend WithEvents _smatLabel53 As System.Windows.Forms.Label
	Friend WithEvents _smatLabel54 As System.Windows.Forms.Label
	Friend WithEvents _smatLabel55 As System.Windows.Forms.Label
	Friend WithEvents _smatLabel56 As System.Windows.Forms.Label
	Friend WithEvents _smatLabel57 As System.Windows.Forms.Label
	Friend WithEvents _smatLabel58 As System.Windows.Forms.Label
	Friend WithEvents _smatLabel59 As System.Windows.Forms.Label
	Friend WithEvents _smatLabel60 As System.Windows.Forms.Label
	Friend WithEvents _smatLabel61 As System.Windows.Forms.Label
	Friend WithEvents _smatLabel62 As System.Windows.Forms.Label
	Friend WithEvents _smatLabel63 As System.Windows.Forms.Label
	Friend WithEvents _smatLabel64 As System.Windows.Forms.Label
	Friend WithEvents _smatLabel65 As System.Windows.Forms.Label
	Friend WithEvents _smatLabel66 As System.Windows.Forms.Label
	Friend WithEvents _smatLabel67 As System.Windows.Forms.Label
	Friend WithEvents _smatLabel68 As System.Windows.Forms.Label
	Friend WithEvents _smatLabel69 As System.Windows.Forms.Label
	Friend WithEvents _smatLabel70 As System.Windows.Forms.Label
	Friend WithEvents _smatLabel71 As System.Windows.Forms.Label
	Friend WithEvents _smatLabel72 As System.Windows.Forms.Label
	Friend WithEvents _smatLabel73 As System.Windows.Forms.Label
	Friend WithEvents _smatLabel74 As System.Windows.Forms.Label
	Friend WithEvents _smatLabel75 As System.Windows.Forms.Label
	Friend WithEvents _smatLabel76 As System.Windows.Forms.Label
	Friend WithEvents _smatLabel77 As System.Windows.Forms.Label
	Friend WithEvents _smatLabel78 As System.Windows.Forms.Label
	Friend WithEvents _smatLabel79 As System.Windows.Forms.Label
	Friend WithEvents _smatLabel80 As System.Windows.Forms.Label
	Friend WithEvents _smatLabel81 As System.Windows.Forms.Label
	Friend WithEvents _smatLabel82 As System.Windows.Forms.Label
	Friend WithEvents _smatLabel83 As System.Windows.Forms.Label
	Friend WithEvents _smatLabel84 As System.Windows.Forms.Label
	Friend WithEvents _smatLabel85 As System.Windows.Forms.Label
	Friend WithEvents _smatLabel86 As System.Windows.Forms.Label
	Friend WithEvents _smatLabel87 As System.Windows.Forms.Label
	Friend WithEvents _smatLabel88 As System.Windows.Forms.Label
	Friend WithEvents _smatLabel89 As System.Windows.Forms.Label
	Friend WithEvents _smatLabel90 As System.Windows.Forms.Label
	Friend WithEvents _smatLabel91 As System.Windows.Forms.Label
	Friend WithEvents _smatLabel92 As System.Windows.Forms.Label
	Friend WithEvents _smatLabel93 As System.Windows.Forms.Label
	Friend WithEvents _smatLabel94 As System.Windows.Forms.Label
	Friend WithEvents _smatLabel95 As System.Windows.Forms.Label
	Friend WithEvents _smatLabel96 As System.Windows.Forms.Label
	Friend WithEvents _smatLabel97 As System.Windows.Forms.Label
	Friend WithEvents _smatLabel98 As System.Windows.Forms.Label
	Friend WithEvents _smatLabel99 As System.Windows.Forms.Label
	''' <summary>
	''' Ten labels numbered 0 to 9, declared in ascending order. With AutoSize on, a Label grows to
	''' fit its Text, so a long number written here can widen the label until it overlaps nearby
	''' controls.
	''' </summary>
	Friend WithEvents _mansLabel0 As System.Windows.Forms.Label
	Friend WithEvents _mansLabel1 As System.Windows.Forms.Label
	Friend WithEvents _mansLabel2 As System.Windows.Forms.Label
	Friend WithEvents _mansLabel3 As System.Windows.Forms.Label
	Friend WithEvents _mansLabel4 As System.Windows.Forms.Label
	Friend WithEvents _mansLabel5 As System.Windows.Forms.Label
	Friend WithEvents _mansLabel6 As System.Windows.Forms.Label
	Friend WithEvents _mansLabel7 As System.Windows.Forms.Label
	Friend WithEvents _mansLabel8 As System.Windows.Forms.Label
	Friend WithEvents _mansLabel9 As System.Windows.Forms.Label
	''' <summary>
	''' VB.NET identifiers are not case-sensitive, so a new member named _Label9 would clash with
	''' this field, while _label9Item0 to _label9Item2 are distinct names and do not.
	''' </summary>
	Friend WithEvents _label9 As System.Windows.Forms.Label
	Friend WithEvents _label10 As System.Windows.Forms.Label
	Friend WithEvents _label11 As System.Windows.Forms.Label
	Friend WithEvents _label12 As System.Windows.Forms.Label
	Friend WithEvents _frame2Group As System.Windows.Forms.GroupBox
	''' <summary>
	''' One hundred TextBoxes numbered 100 to 199, a run separate from the fifty numbered 0 to 49
	''' declared further down. Position i from 0 to 99 within this run is the field named 100 + i;
	''' for example, position 37 is _m1TextBox137.
	''' </summary>
	Friend WithEvents _m1TextBox100 As System.Windows.Forms.TextBox
	Friend WithEvents _m1TextBox101 As System.Windows.Forms.TextBox
	Friend WithEvents _m1TextBox102 As System.Windows.Forms.TextBox
	Friend WithEvents _m1TextBox103 As System.Windows.Forms.TextBox
	Friend WithEvents _m1TextBox104 As System.Windows.Forms.TextBox
	Friend WithEvents _m1TextBox105 As System.Windows.Forms.TextBox
	Friend WithEvents _m1TextBox106 As System.Windows.Forms.TextBox
	Friend WithEvents _m1TextBox107 As System.Windows.Forms.TextBox
	Friend WithEvents _m1TextBox108 As System.Windows.Forms.TextBox
	Friend WithEvents _m1TextBox109 As System.Windows.Forms.TextBox
	Friend WithEvents _m1TextBox110 As System.Windows.Forms.TextBox
	Friend WithEvents _m1TextBox111 As System.Windows.Forms.TextBox
	Friend WithEvents _m1TextBox112 As System.Windows.Forms.TextBox
	Friend WithEvents _m1TextBox113 As System.Windows.Forms.TextBox
	Friend WithEvents _m1TextBox114 As System.Windows.Forms.TextBox
	Friend WithEvents _m1TextBox115 As System.Windows.Forms.TextBox
	Friend WithEvents _m1TextBox116 As System.Windows.Forms.TextBox
	Friend WithEvents _m1TextBox117 As System.Windows.Forms.TextBox
	Friend WithEvents _m1TextBox118 As System.Windows.Forms.TextBox
	Friend WithEvents _m1TextBox119 As System.Windows.Forms.TextBox
	Friend WithEvents _m1TextBox120 As System.Windows.Forms.TextBox
	Friend WithEvents _m1TextBox121 As System.Windows.Forms.TextBox
	Friend WithEvents _m1TextBox122 As System.Windows.Forms.TextBox
	Friend WithEvents _m1TextBox123 As System.Windows.Forms.TextBox
	Friend WithEvents _m1TextBox124 As System.Windows.Forms.TextBox
	Friend WithEvents _m1TextBox125 As System.Windows.Forms.TextBox
	Friend WithEvents _m1TextBox126 As System.Windows.Forms.TextBox
	Friend WithEvents _m1TextBox127 As System.Windows.Forms.TextBox
	Friend WithEvents _m1TextBox128 As System.Windows.Forms.TextBox
	Friend WithEvents _m1TextBox129 As System.Windows.Forms.TextBox
	Friend WithEvents _m1TextBox130 As System.Windows.Forms.TextBox
	Friend WithEvents _m1TextBox131 As System.Windows.Forms.TextBox
	Friend WithEvents _m1TextBox132 As System.Windows.Forms.TextBox
	Friend WithEvents _m1TextBox133 As System.Windows.Forms.TextBox
	Friend WithEvents _m1TextBox134 As System.Windows.Forms.TextBox
	Friend WithEvents _m1TextBox135 As System.Windows.Forms.TextBox
	Friend WithEvents _m1TextBox136 As System.Windows.Forms.TextBox
	Friend WithEvents _m1TextBox137 As System.Windows.Forms.TextBox
	Friend WithEvents _m1TextBox138 As System.Windows.Forms.TextBox
	Friend WithEvents _m1TextBox139 As System.Windows.Forms.TextBox
	Friend WithEvents _m1TextBox140 As System.Windows.Forms.TextBox
	Friend WithEvents _m1TextBox141 As System.Windows.Forms.TextBox
	Friend WithEvents _m1TextBox142 As System.Windows.Forms.TextBox
	Friend WithEvents _m1TextBox143 As System.Windows.Forms.TextBox
	Friend WithEvents _m1TextBox144 As System.Windows.Forms.TextBox
	Friend WithEvents _m1TextBox145 As System.Windows.Forms.TextBox
	Friend WithEvents _m1TextBox146 As System.Windows.Forms.TextBox
	Friend WithEvents _m1TextBox147 As System.Windows.Forms.TextBox
	Friend WithEvents _m1TextBox148 As System.Windows.Forms.TextBox
	Friend WithEvents _m1TextBox149 As System.Windows.Forms.TextBox
	Friend WithEvents _m1TextBox150 As System.Windows.Forms.TextBox
	Friend WithEvents _m1TextBox151 As System.Windows.Forms.TextBox
	Friend WithEvents _m1TextBox152 As System.Windows.Forms.TextBox
	Friend WithEvents _m1TextBox153 As System.Windows.Forms.TextBox
	Friend WithEvents _m1TextBox154 As System.Windows.Forms.TextBox
	Friend WithEvents _m1TextBox155 As System.Windows.Forms.TextBox
	Friend WithEvents _m1TextBox156 As System.Windows.Forms.TextBox
	Friend WithEvents _m1TextBox157 As System.Windows.Forms.TextBox
	Friend WithEvents _m1TextBox158 As System.Windows.Forms.TextBox
	Friend WithEvents _m1TextBox159 As System.Windows.Forms.TextBox
	Friend WithEvents _m1TextBox160 As System.Windows.Forms.TextBox
	Friend WithEvents _m1TextBox161 As System.Windows.Forms.TextBox
	Friend WithEvents _m1TextBox162 As System.Windows.Forms.TextBox
	Friend WithEvents _m1TextBox163 As System.Windows.Forms.TextBox
	Friend WithEvents _m1TextBox164 As System.Windows.Forms.TextBox
	Friend WithEvents _m1TextBox165 As System.Windows.Forms.TextBox
	Friend WithEvents _m1TextBox166 As System.Windows.Forms.TextBox
	Friend WithEvents _m1TextBox167 As System.Windows.Forms.TextBox
	Friend WithEvents _m1TextBox168 As System.Windows.Forms.TextBox
	Friend WithEvents _m1TextBox169 As System.Windows.Forms.TextBox
	Friend WithEvents _m1TextBox170 As System.Windows.Forms.TextBox
	Friend WithEvents _m1TextBox171 As System.Windows.Forms.TextBox
	Friend WithEvents _m1TextBox172 As System.Windows.Forms.TextBox
	Friend WithEvents _m1TextBox173 As System.Windows.Forms.TextBox
	Friend WithEvents _m1TextBox174 As System.Windows.Forms.TextBox
	Friend WithEvents _m1TextBox175 As System.Windows.Forms.TextBox
	Friend WithEvents _m1TextBox176 As System.Windows.Forms.TextBox
	Friend WithEvents _m1TextBox177 As System.Windows.Forms.TextBox
	Friend WithEvents _m1TextBox178 As System.Windows.Forms.TextBox
	Friend WithEvents _m1TextBox179 As System.Windows.Forms.TextBox
	Friend WithEvents _m1TextBox180 As System.Windows.Forms.TextBox
	Friend WithEvents _m1TextBox181 As System.Windows.Forms.TextBox
	Friend WithEvents _m1TextBox182 As System.Windows.Forms.TextBox
	Friend WithEvents _m1TextBox183 As System.Windows.Forms.TextBox
	Friend WithEvents _m1TextBox184 As System.Windows.Forms.TextBox
	Friend WithEvents _m1TextBox185 As System.Windows.Forms.TextBox
	Friend WithEvents _m1TextBox186 As System.Windows.Forms.TextBox
	Friend WithEvents _m1TextBox187 As System.Windows.Forms.TextBox
	Friend WithEvents _m1TextBox188 As System.Windows.Forms.TextBox
	Friend WithEvents _m1TextBox189 As System.Windows.Forms.TextBox
	Friend WithEvents _m1TextBox190 As System.Windows.Forms.TextBox
	Friend WithEvents _m1TextBox191 As System.Windows.Forms.TextBox
	Friend WithEvents _m1TextBox192 As System.Windows.Forms.TextBox
	Friend WithEvents _m1TextBox193 As System.Windows.Forms.TextBox
	Friend WithEvents _m1TextBox194 As System.Windows.Forms.TextBox
	Friend WithEvents _m1TextBox195 As System.Windows.Forms.TextBox
	Friend WithEvents _m1TextBox196 As System.Windows.Forms.TextBox
	Friend WithEvents _m1TextBox197 As System.Windows.Forms.TextBox
	Friend WithEvents _m1TextBox198 As System.Windows.Forms.TextBox
	Friend WithEvents _m1TextBox199 As System.Windows.Forms.TextBox
	Friend WithEvents _importMatrixButton As System.Windows.Forms.Button
	Friend WithEvents _exportMatrixButton As System.Windows.Forms.Button
	Friend WithEvents _dmatTextBox As System.Windows.Forms.TextBox
	Friend WithEvents _amatTextBox As System.Windows.Forms.TextBox
	Friend WithEvents _rantButton As System.Windows.Forms.Button
	Friend WithEvents _rflexButton As System.Windows.Forms.Button
	Friend WithEvents _label2 As System.Windows.Forms.Label
	Friend WithEvents _label5 As System.Windows.Forms.Label
	Friend WithEvents _label6 As System.Windows.Forms.Label
	Friend WithEvents _label7 As System.Windows.Forms.Label
	Friend WithEvents _label8 As System.Windows.Forms.Label
	Friend WithEvents _frame7Group As System.Windows.Forms.GroupBox
	Friend WithEvents _frame1Group1 As System.Windows.Forms.GroupBox
	''' <summary>
	''' Fields 0 to 5 are declared in reverse order and 6 onward in ascending order. With no
	''' initializers this has no runtime effect, and it sets neither tab order nor screen position,
	''' which come from each control's TabIndex and Location.
	''' </summary>
	Friend WithEvents _m1TextBox5 As System.Windows.Forms.TextBox
	Friend WithEvents _m1TextBox4 As System.Windows.Forms.TextBox
	Friend WithEvents _m1TextBox3 As System.Windows.Forms.TextBox
	Friend WithEvents _m1TextBox2 As System.Windows.Forms.TextBox
	Friend WithEvents _m1TextBox1 As System.Windows.Forms.TextBox
	Friend WithEvents _m1TextBox0 As System.Windows.Forms.TextBox
	Friend WithEvents _m1TextBox6 As System.Windows.Forms.TextBox
	Friend WithEvents _m1TextBox7 As System.Windows.Forms.TextBox
	Friend WithEvents _m1TextBox8 As System.Windows.Forms.TextBox
	Friend WithEvents _m1TextBox9 As System.Windows.Forms.TextBox
	Friend WithEvents _m1TextBox10 As System.Windows.Forms.TextBox
	Friend WithEvents _m1TextBox11 As System.Windows.Forms.TextBox
	Friend WithEvents _m1TextBox12 As System.Windows.Forms.TextBox
	Friend WithEvents _m1TextBox13 As System.Windows.Forms.TextBox
	Friend WithEvents _m1TextBox14 As System.Windows.Forms.TextBox
	Friend WithEvents _m1TextBox15 As System.Windows.Forms.TextBox
	Friend WithEvents _m1TextBox16 As System.Windows.Forms.TextBox
	Friend WithEvents _m1TextBox17 As System.Windows.Forms.TextBox
	Friend WithEvents _m1TextBox18 As System.Windows.Forms.TextBox
	Friend WithEvents _m1TextBox19 As System.Windows.Forms.TextBox
	Friend WithEvents _m1TextBox20 As System.Windows.Forms.TextBox
	Friend WithEvents _m1TextBox21 As System.Windows.Forms.TextBox
	Friend WithEvents _m1TextBox22 As System.Windows.Forms.TextBox
	Friend WithEvents _m1TextBox23 As System.Windows.Forms.TextBox
	Friend WithEvents _m1TextBox24 As System.Windows.Forms.TextBox
	Friend WithEvents _m1TextBox25 As System.Windows.Forms.TextBox
	Friend WithEvents _m1TextBox26 As System.Windows.Forms.TextBox
	Friend WithEvents _m1TextBox27 As System.Windows.Forms.TextBox
	Friend WithEvents _m1TextBox28 As System.Windows.Forms.TextBox
	Friend WithEvents _m1TextBox29 As System.Windows.Forms.TextBox
	Friend WithEvents _m1TextBox30 As System.Windows.Forms.TextBox
	Friend WithEvents _m1TextBox31 As System.Windows.Forms.TextBox
	Friend WithEvents _m1TextBox32 As System.Windows.Forms.TextBox
	Friend WithEvents _m1TextBox33 As System.Windows.Forms.TextBox
	Friend WithEvents _m1TextBox34 As System.Windows.Forms.TextBox
	Friend WithEvents _m1TextBox35 As System.Windows.Forms.TextBox
	Friend WithEvents _m1TextBox36 As System.Windows.Forms.TextBox
	Friend WithEvents _m1TextBox37 As System.Windows.Forms.TextBox
	Friend WithEvents _m1TextBox38 As System.Windows.Forms.TextBox
	Friend WithEvents _m1TextBox39 As System.Windows.Forms.TextBox
	Friend WithEvents _m1TextBox40 As System.Windows.Forms.TextBox
	Friend WithEvents _m1TextBox41 As System.Windows.Forms.TextBox
	Friend WithEvents _m1TextBox42 As System.Windows.Forms.TextBox
	Friend WithEvents _m1TextBox43 As System.Windows.Forms.TextBox
	Friend WithEvents _m1TextBox44 As System.Windows.Forms.TextBox
	Friend WithEvents _m1TextBox45 As System.Windows.Forms.TextBox
	Friend WithEvents _m1TextBox46 As System.Windows.Forms.TextBox
	Friend WithEvents _m1TextBox47 As System.Windows.Forms.TextBox
	Friend WithEvents _m1TextBox48 As System.Windows.Forms.TextBox
	''' <summary>
	''' Last of the fifty fields numbered 0 to 49; with the 100 to 199 run this makes 150 _m1TextBox
	''' fields in all.
	''' </summary>
	Friend WithEvents _m1TextBox49 As System.Windows.Forms.TextBox
#Region "Upgrade Support "
    ''' <summary>
    ''' Shared, so one value serves every MainForm3 object rather than one per form. It starts as
    ''' Nothing and stays so until assigned; a member access through it before then throws
    ''' NullReferenceException.
    ''' </summary>
    Private Shared _instance As MainForm3
	''' <summary>
	''' Also Shared, starting at False, so one flag is kept for the whole type rather than per form.
	''' It keeps its value when a form is closed and another created, for as long as the application
	''' domain lives.
	''' </summary>
	Private Shared _initialized As Boolean
#End Region 
    ''' <summary>
    ''' Every field on this line but _colsD (a Double) is a Short, range -32768 to 32767, and each
    ''' starts at 0. Under default integer overflow checking, a sum or product stored here that
    ''' leaves that range throws OverflowException instead of wrapping. For example, 200 * 200 =
    ''' 40000 fails.
    ''' </summary>
    Private _colStep As Short, _blockOffset As Short, _blockOffset2 As Short, _colsB As Short, _filledCount As Short, _colsC As Short, _rowIndex As Short, _colsD As Double
	''' <summary>
	''' Both fields are Double. In VB.NET one As clause gives its type to every name listed before
	''' it, so _resultRows is not a Variant here as it would have been in VB6. Both hold 0 until
	''' assigned.
	''' </summary>
	Private _resultRows, _resultCols As Double
End Class
