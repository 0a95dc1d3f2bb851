' Declares the control fields for one part of the form and imports the VB6 compatibility namespace
' that supplies the GroupBoxArray and LabelArray types used below. Every field is WithEvents, so
' handler methods elsewhere in the partial class can attach through Handles clauses. As with any
' field, each one stays Nothing until code assigns it a control. They are Public, so code
' elsewhere in the assembly can also read or replace them.
Imports Microsoft.VisualBasic.Compatibility.VB6

Partial Friend NotInheritable Class MainForm3
    Inherits Form

    ''' <summary>
    ''' These fifty text boxes are numbered 50 through 99. Because each field is WithEvents,
    ''' assigning a new control to it detaches the Handles-bound handlers from the old control and
    ''' attaches them to the new one. Assigning Nothing leaves those handlers with no source.
    ''' </summary>
    Public WithEvents _m1TextBox50 As TextBox
    Public WithEvents _m1TextBox51 As TextBox
    Public WithEvents _m1TextBox52 As TextBox
    Public WithEvents _m1TextBox53 As TextBox
    Public WithEvents _m1TextBox54 As TextBox
    Public WithEvents _m1TextBox55 As TextBox
    Public WithEvents _m1TextBox56 As TextBox
    Public WithEvents _m1TextBox57 As TextBox
    Public WithEvents _m1TextBox58 As TextBox
    Public WithEvents _m1TextBox59 As TextBox
    Public WithEvents _m1TextBox60 As TextBox
    Public WithEvents _m1TextBox61 As TextBox
    Public WithEvents _m1TextBox62 As TextBox
    Public WithEvents _m1TextBox63 As TextBox
    Public WithEvents _m1TextBox64 As TextBox
    Public WithEvents _m1TextBox65 As TextBox
    Public WithEvents _m1TextBox66 As TextBox
    Public WithEvents _m1TextBox67 As TextBox
    Public WithEvents _m1TextBox68 As TextBox
    Public WithEvents _m1TextBox69 As TextBox
    Public WithEvents _m1TextBox70 As TextBox
    Public WithEvents _m1TextBox71 As TextBox
    Public WithEvents _m1TextBox72 As TextBox
    Public WithEvents _m1TextBox73 As TextBox
    Public WithEvents _m1TextBox74 As TextBox
    Public WithEvents _m1TextBox75 As TextBox
    Public WithEvents _m1TextBox76 As TextBox
    Public WithEvents _m1TextBox77 As TextBox
    Public WithEvents _m1TextBox78 As TextBox
    Public WithEvents _m1TextBox79 As TextBox
    Public WithEvents _m1TextBox80 As TextBox
    Public WithEvents _m1TextBox81 As TextBox
    Public WithEvents _m1TextBox82 As TextBox
    Public WithEvents _m1TextBox83 As TextBox
    Public WithEvents _m1TextBox84 As TextBox
    Public WithEvents _m1TextBox85 As TextBox
    Public WithEvents _m1TextBox86 As TextBox
    Public WithEvents _m1TextBox87 As TextBox
    Public WithEvents _m1TextBox88 As TextBox
    Public WithEvents _m1TextBox89 As TextBox
    Public WithEvents _m1TextBox90 As TextBox
    Public WithEvents _m1TextBox91 As TextBox
    Public WithEvents _m1TextBox92 As TextBox
    Public WithEvents _m1TextBox93 As TextBox
    Public WithEvents _m1TextBox94 As TextBox
    Public WithEvents _m1TextBox95 As TextBox
    Public WithEvents _m1TextBox96 As TextBox
    Public WithEvents _m1TextBox97 As TextBox
    Public WithEvents _m1TextBox98 As TextBox
    Public WithEvents _m1TextBox99 As TextBox
    ''' <summary>
    ''' These ten text boxes follow a separate naming series, numbered 0 through 9.
    ''' </summary>
    Public WithEvents _x11TextBox0 As TextBox
    Public WithEvents _x11TextBox1 As TextBox
    Public WithEvents _x11TextBox2 As TextBox
    Public WithEvents _x11TextBox3 As TextBox
    Public WithEvents _x11TextBox4 As TextBox
    Public WithEvents _x11TextBox5 As TextBox
    Public WithEvents _x11TextBox6 As TextBox
    Public WithEvents _x11TextBox7 As TextBox
    Public WithEvents _x11TextBox8 As TextBox
    Public WithEvents _x11TextBox9 As TextBox
    Public WithEvents _line1 As Label
    Public WithEvents _line2 As Label
    ''' <summary>
    ''' Group boxes act as containers, so a control only shows inside one after it is added to that
    ''' group's Controls collection, not merely by being declared here.
    ''' </summary>
    Public WithEvents _frame1Group0 As GroupBox
    Public WithEvents _matsqTextBox As TextBox
    Public WithEvents _matsetButton As Button
    Public WithEvents _matResetButton As Button
    Public WithEvents _label1 As Label
    Public WithEvents _frame3Group As GroupBox
    Public WithEvents _cmdMat2Button As Button
    Public WithEvents _cmdOperMatButton As Button
    Public WithEvents _cmdSolMatButton As Button
    Public WithEvents _cmdMat1Button As Button
    Public WithEvents _frame9Group As GroupBox
    Public WithEvents _label13Item1 As Label
    Public WithEvents _label13Item02 As Label
    ''' <summary>
    ''' The array fields index member controls by number. A single handler on an array can then
    ''' serve every member and find which control raised the event through the array's index lookup.
    ''' </summary>
    Public WithEvents _frame1Array As GroupBoxArray
    Public WithEvents _la4Array As LabelArray
    Public WithEvents _la5Array As LabelArray
    Public WithEvents _la6Array As LabelArray
    Public WithEvents _la7Array As LabelArray
    Public WithEvents _la8Array As LabelArray
    Public WithEvents _la9Array As LabelArray
    Public WithEvents _label13Array As LabelArray
    Public WithEvents _label3Array As LabelArray
End Class
