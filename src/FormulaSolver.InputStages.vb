' Reveals input fields on the main form in stages, so that stage number c makes the first c label
' and input pairs visible. Each case repeats every pair of the case below it and adds one more, so
' case n shows 2n controls. The code only ever sets Visible to True and never hides anything.
' Calling with a lower stage after a higher one therefore leaves the extra pairs on screen.
Imports System.Windows.Forms.DataVisualization.Charting

Imports System.IO.Ports

Imports System.IO.File


Partial Module FormulaSolver

''' <summary>
''' c picks how many pairs to show, from 1 to 10. There is no Case Else, so zero, a negative number
''' or anything above 10 matches no case and leaves the form unchanged.
''' </summary>
Public Sub ShowStage(ByVal c As Integer)
' Every property set below goes to the shared DefInstance of MainForm, so only that instance is
' affected, not any other MainForm object that may be open.
With WindowsApplication4.MainForm.DefInstance
Select Case c
' The first pair is EquationLabel2 with EquationInput10, not EquationInput1, so input 10 appears
' before inputs 1 to 9.
Case 1
.EquationLabel2.Visible = True
.EquationInput10.Visible = True

Case 2
.EquationLabel2.Visible = True
.EquationInput10.Visible = True
.EquationLabel1.Visible = True
.EquationInput1.Visible = True

' From here on the label names count down while the input numbers count up: LabelEleven goes with
' EquationInput2, LabelTen with EquationInput3, and so on down to LabelFour with EquationInput9.
Case 3
.EquationLabel2.Visible = True
.EquationInput10.Visible = True
.EquationLabel1.Visible = True
.EquationInput1.Visible = True
.LabelEleven.Visible = True
.EquationInput2.Visible = True

Case 4
.EquationLabel2.Visible = True
.EquationInput10.Visible = True
.EquationLabel1.Visible = True
.EquationInput1.Visible = True
.LabelEleven.Visible = True
.EquationInput2.Visible = True
.LabelTen.Visible = True
.EquationInput3.Visible = True

        ' Worked example: c = 5 shows EquationInput10 plus EquationInput1 to EquationInput4, each
        ' with its label, for ten visible controls in total.
        Case 5
            .EquationLabel2.Visible = True
            .EquationInput10.Visible = True
            .EquationLabel1.Visible = True
            .EquationInput1.Visible = True
            .LabelEleven.Visible = True
            .EquationInput2.Visible = True
            .LabelTen.Visible = True
            .EquationInput3.Visible = True
            .LabelNine.Visible = True
            .EquationInput4.Visible = True

    Case 6
      .EquationLabel2.Visible = True
      .EquationInput10.Visible = True
      .EquationLabel1.Visible = True
      .EquationInput1.Visible = True
      .LabelEleven.Visible = True
      .EquationInput2.Visible = True
      .LabelTen.Visible = True
      .EquationInput3.Visible = True
      .LabelNine.Visible = True
      .EquationInput4.Visible = True
      .LabelEight.Visible = True
      .EquationInput5.Visible = True


        Case 7
            .EquationLabel2.Visible = True
            .EquationInput10.Visible = True
            .EquationLabel1.Visible = True
            .EquationInput1.Visible = True
            .LabelEleven.Visible = True
            .EquationInput2.Visible = True
            .LabelTen.Visible = True
            .EquationInput3.Visible = True
            .LabelNine.Visible = True
            .EquationInput4.Visible = True
            .LabelEight.Visible = True
            .EquationInput5.Visible = True
            .LabelSeven.Visible = True
            .EquationInput6.Visible = True
        Case 8
      .EquationLabel2.Visible = True
      .EquationInput10.Visible = True
      .EquationLabel1.Visible = True
      .EquationInput1.Visible = True
      .LabelEleven.Visible = True
      .EquationInput2.Visible = True
      .LabelTen.Visible = True
      .EquationInput3.Visible = True
      .LabelNine.Visible = True
      .EquationInput4.Visible = True
            .LabelEight.Visible = True
            .EquationInput5.Visible = True
            .LabelSeven.Visible = True
            .EquationInput6.Visible = True
            .LabelSix.Visible = True
            .EquationInput7.Visible = True

      Case 9
            .EquationLabel2.Visible = True
            .EquationInput10.Visible = True
            .EquationLabel1.Visible = True
            .EquationInput1.Visible = True
            .LabelEleven.Visible = True
            .EquationInput2.Visible = True
            .LabelTen.Visible = True
            .EquationInput3.Visible = True
            .LabelNine.Visible = True
            .EquationInput4.Visible = True
            .LabelEight.Visible = True
            .EquationInput5.Visible = True
            .LabelSeven.Visible = True
            .EquationInput6.Visible = True
            .LabelSix.Visible = True
            .EquationInput7.Visible = True
            .LabelFive.Visible = True
            .EquationInput8.Visible = True
        ' Visual Basic Select Case does not fall through to the next case. Each case must
        ' therefore list every earlier pair again in full, and a new stage would need the whole
        ' list of earlier pairs copied into it.
        Case 10
      .EquationLabel2.Visible = True
      .EquationInput10.Visible = True
      .EquationLabel1.Visible = True
      .EquationInput1.Visible = True
      .LabelEleven.Visible = True
      .EquationInput2.Visible = True
      .LabelTen.Visible = True
      .EquationInput3.Visible = True
      .LabelNine.Visible = True
      .EquationInput4.Visible = True
            .LabelEight.Visible = True
            .EquationInput5.Visible = True
            .LabelSeven.Visible = True
            .EquationInput6.Visible = True
            .LabelSix.Visible = True
            .EquationInput7.Visible = True
            .LabelFive.Visible = True
            .EquationInput8.Visible = True
            ' LabelFour is paired with EquationInput9, bringing case 10 to twenty visible
            ' controls.
            .LabelFour.Visible = True
            .EquationInput9.Visible = True


    End Select
End With
End Sub


End Module
