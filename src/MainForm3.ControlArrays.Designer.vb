Partial Friend NotInheritable Class MainForm3
    Inherits System.Windows.Forms.Form

    Public WithEvents FirstLabels As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    Public WithEvents SecondLabels As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    Public WithEvents ThirdLabels As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    Public WithEvents FourthLabels As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    Public WithEvents FirstTextBoxes As Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray
    Public WithEvents FifthLabels As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    Public WithEvents SixthLabels As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    Public WithEvents SecondTextBoxes As Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray
End Class
