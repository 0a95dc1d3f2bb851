' Hides and shows one fixed group of main-form controls, runs a splash-screen progress bar, and
' solves a chosen formula for one unknown. The two solver methods read the values FirstTerm,
' InnerDimension, InputZ, Depth and FifthTerm, which are declared outside these methods. The
' SolveFor flags pick which unknown to find, and the answer is written as a string into Result.
' Those inputs and flags must be set before a solver is called, because each solver only reads
' them. HideControls and ShowControls toggle the same set of controls, so calling one undoes the
' other.
Imports WMPLib
Imports System.Math
Imports System.Windows.Forms.DataVisualization.Charting

Partial Module FormulaSolver

    ''' <summary>
    ''' Turns off visibility for the formula-entry controls on the default MainForm instance. Some
    ''' InfoLabels are set more than once, which does no harm because the value is the same.
    ''' </summary>
    Private Sub HideControls()
        With MainForm.DefInstance
            .GetRotateMenuItem.Visible = False
            .t2.Visible = False
            .GetTimeLabel.Visible = False

            .GetCountLabel.Visible = False
            .t5.Visible = False
            .FifthSeparator.Visible = False
            .FourthSeparator.Visible = False

            .GetFileCountLabel.Visible = False
            .GetReportMenuItem.Visible = False
            .FirstSeparator.Visible = False
            .GetDeleteMenuItem.Visible = False

            .t12.Visible = False

            .t13.Visible = False
            .CalculateButton.Visible = False
            .ButtonOne.Visible = False
            .ButtonSlot04.Visible = False
            .ButtonSlot03.Visible = False
            .ButtonSlot02.Visible = False
            .t19.Visible = False
            .t20.Visible = False
            .ButtonSlot06.Visible = False
            .EquationComboBox.Visible = False
            .t23.Visible = False
            .GetFormatComboBox.Visible = False
            .FormulaControl07.Visible = False
            .ThirdMenuItem.Visible = False
            .FormulaControl08.Visible = False
            .MenuItem35.Visible = False
            .FormulaControl09.Visible = False
            .FormulaControl10.Visible = False
            .FormulaControl11.Visible = False
            .InfoLabel29.Visible = False
            .InfoLabel28.Visible = False
            .InfoLabel27.Visible = False
            .InfoLabel26.Visible = False
            .InfoLabel25.Visible = False
            .InfoLabel24.Visible = False
            .InfoLabel23.Visible = False
            .InfoLabel22.Visible = False
            .InfoLabel21.Visible = False
            .InfoLabel20.Visible = False
            .InfoLabel19.Visible = False
            .InfoLabel26.Visible = False
            .InfoLabel25.Visible = False
            .InfoLabel24.Visible = False
            .InfoLabel23.Visible = False
            .InfoLabel22.Visible = False
            .InfoLabel21.Visible = False
            .InfoLabel20.Visible = False
            .InfoLabel19.Visible = False
            .InfoLabel18.Visible = False
            .InfoLabel17.Visible = False
            .InfoLabel16.Visible = False
            .InfoLabel15.Visible = False
            .InfoLabel14.Visible = False
            .InfoLabel13.Visible = False
            .InfoLabel12.Visible = False
            .InfoLabel11.Visible = False
            .InfoLabel10.Visible = False
            .InfoLabel09.Visible = False
            .InfoLabel08.Visible = False
            .InfoLabel07.Visible = False
            .GetFirstStatusLabel.Visible = False
            .ComboBoxSelection.Visible = False
            .ConvertPanel.Visible = False

        End With
    End Sub
    ''' <summary>
    ''' Mirrors HideControls control for control, so every control hidden there becomes visible
    ''' here. It also assigns resource-string captions to the status label, the selection combo box
    ''' and ConvertPanel.
    ''' </summary>
    Private Sub ShowControls()
        With MainForm.DefInstance
            .ConvertPanel.Text = ResourceStrings.caq(634748513)
            .GetRotateMenuItem.Visible = True
            .t2.Visible = True
            .GetTimeLabel.Visible = True

            .GetCountLabel.Visible = True
            .t5.Visible = True
            .FifthSeparator.Visible = True
            .FourthSeparator.Visible = True

            .GetFileCountLabel.Visible = True
            .GetReportMenuItem.Visible = True
            .FirstSeparator.Visible = True
            .GetDeleteMenuItem.Visible = True

            .t12.Visible = True

            .t13.Visible = True
            .CalculateButton.Visible = True
            .ButtonOne.Visible = True
            .ButtonSlot04.Visible = True
            .ButtonSlot03.Visible = True
            .ButtonSlot02.Visible = True
            .t19.Visible = True
            .t20.Visible = True
            .ButtonSlot06.Visible = True
            .EquationComboBox.Visible = True
            .t23.Visible = True
            .GetFormatComboBox.Visible = True
            .FormulaControl07.Visible = True
            .ThirdMenuItem.Visible = True
            .FormulaControl08.Visible = True
            .MenuItem35.Visible = True
            .FormulaControl09.Visible = True
            .FormulaControl10.Visible = True
            .FormulaControl11.Visible = True
            .InfoLabel29.Visible = True
            .InfoLabel28.Visible = True
            .InfoLabel27.Visible = True
            .InfoLabel26.Visible = True
            .InfoLabel25.Visible = True
            .InfoLabel24.Visible = True
            .InfoLabel23.Visible = True
            .InfoLabel22.Visible = True
            .InfoLabel21.Visible = True
            .InfoLabel20.Visible = True
            .InfoLabel19.Visible = True
            .InfoLabel26.Visible = True
            .InfoLabel25.Visible = True
            .InfoLabel24.Visible = True
            .InfoLabel23.Visible = True
            .InfoLabel22.Visible = True
            .InfoLabel21.Visible = True
            .InfoLabel20.Visible = True
            .InfoLabel19.Visible = True
            .InfoLabel18.Visible = True
            .InfoLabel17.Visible = True
            .InfoLabel16.Visible = True
            .InfoLabel15.Visible = True
            .InfoLabel14.Visible = True
            .InfoLabel13.Visible = True
            .InfoLabel12.Visible = True
            .InfoLabel11.Visible = True
            .InfoLabel10.Visible = True
            .InfoLabel09.Visible = True
            .InfoLabel08.Visible = True
            .InfoLabel07.Visible = True
            .GetFirstStatusLabel.Visible = True
            .ComboBoxSelection.Visible = True
            .ConvertPanel.Visible = True

            ' Captions are assigned after the visibility pass, so the final text of ConvertPanel
            ' is the one set here.
            .GetFirstStatusLabel.Text = ResourceStrings.caq(634708649)
            .ComboBoxSelection.Text = ResourceStrings.caq(634710579)
            .ConvertPanel.Text = ResourceStrings.caq(634708709)


        End With

    End Sub
    ''' <summary>
    ''' Advances the splash progress bar by counting timer intervals in a loop, not by waiting on
    ''' timer ticks. It then stops the timer and closes the splash form.
    ''' </summary>
    Sub RunSplashProgress()
        Dim elapsed As Integer
        With frmsplash.DefInstance
            .Timer1.Enabled = True
            elapsed = 0

            .Timer1.Start()
            .ProgressBar1.Value = 1
            .ProgressBar1.Step = 1
            ' The loop runs 600000 divided by Interval times, rounded up; with an Interval of 100
            ' that is 6000 steps. PerformStep stops at the bar's Maximum, so extra steps leave the
            ' bar full.
            While elapsed < 600000
                .ProgressBar1.PerformStep()
                elapsed = elapsed + .Timer1.Interval
            End While
            .Timer1.Stop()
            .Timer1.Enabled = False
            .Close()
        End With
    End Sub
    ''' <summary>
    ''' Rearranges one of four relations among FirstTerm, InnerDimension, InputZ, Depth and
    ''' FifthTerm and writes the missing value to Result as a string. Across every case,
    ''' SolveForFirst finds FirstTerm, SolveForSecond finds InnerDimension, SolveForThird finds
    ''' InputZ, SolveForFourth finds Depth, and SolveForFifth finds FifthTerm.
    ''' </summary>
    Public Sub SolveFirstFormula(ByVal cindex As Integer)
        ' Any runtime error in the arithmetic, such as one from dividing by zero, jumps to
        ' ErrHandler. On normal flow the code falls through to that label anyway.
        On Error GoTo ErrHandler

        With MainForm.DefInstance

            ' A cindex outside 0 to 3 matches no case, so Result keeps its previous value.
            Select Case cindex
                Case 0
                    ' Only the first flag that is true is used, in the order First to Fifth; if no
                    ' flag is set, Result is left unchanged.
                    If SolveForFirst Then
                        Result = (CStr((FifthTerm * Depth * InnerDimension - InnerDimension * InputZ) / Depth))
                    ElseIf SolveForSecond Then
                        ' This evaluates as FirstTerm * Depth / (FifthTerm * Depth - InputZ).
                        Result = (CStr(FirstTerm * Depth / (FifthTerm * Depth - InputZ)))
                    ElseIf SolveForThird Then
                        Result = (CStr((FifthTerm * Depth * InnerDimension - FirstTerm * Depth) / InnerDimension))
                    ElseIf SolveForFourth Then
                        Result = (CStr(InputZ * InnerDimension / (FifthTerm * InnerDimension - FirstTerm)))
                    ElseIf SolveForFifth Then
                        ' Case 0 is FifthTerm = FirstTerm / InnerDimension + InputZ / Depth. For
                        ' example, with FirstTerm 6, InnerDimension 2, InputZ 8 and Depth 4, this
                        ' gives 3 + 2 = 5, and the SolveForFirst branch turns 5 back into (40 -
                        ' 16) / 4 = 6.
                        Result = (CStr(FirstTerm / InnerDimension + InputZ / Depth))

                    End If
                ' Case 1 is FifthTerm * Depth * InnerDimension = FirstTerm * InputZ, solved for
                ' each term in turn.
                Case 1
                    If SolveForFirst Then
                        Result = (CStr(FifthTerm * Depth * InnerDimension / InputZ))
                    ElseIf SolveForSecond Then
                        Result = (CStr(FirstTerm * InputZ / (Depth * FifthTerm)))
                    ElseIf SolveForThird Then
                        Result = (CStr(FifthTerm * Depth * InnerDimension / FirstTerm))
                    ElseIf SolveForFourth Then
                        Result = (CStr(FirstTerm * InputZ / (InnerDimension * FifthTerm)))
                    ElseIf SolveForFifth Then
                        Result = (CStr(FirstTerm * InputZ / (Depth * InnerDimension)))
                    End If
                ' Case 2 is case 0 with the sign of InputZ / Depth reversed: FifthTerm = FirstTerm
                ' / InnerDimension - InputZ / Depth.
                Case 2
                    If SolveForFirst Then
                        Result = (CStr((FifthTerm * Depth * InnerDimension + InnerDimension * InputZ) / Depth))
                    ElseIf SolveForSecond Then
                        Result = (CStr(FirstTerm * Depth / (FifthTerm * Depth + InputZ)))
                    ElseIf SolveForThird Then
                        Result = (CStr((FirstTerm * Depth - FifthTerm * Depth * InnerDimension) / InnerDimension))
                    ElseIf SolveForFourth Then
                        Result = (CStr(InputZ * InnerDimension / (FirstTerm - FifthTerm * InnerDimension)))
                    ElseIf SolveForFifth Then
                        Result = (CStr(FirstTerm / InnerDimension - InputZ / Depth))
                    End If
                ' Case 3 is FifthTerm = FirstTerm * Depth / (InnerDimension * InputZ); each branch
                ' isolates one factor.
                Case 3
                    If SolveForFirst Then
                        Result = (CStr(FifthTerm * InnerDimension * InputZ / Depth))
                    ElseIf SolveForSecond Then
                        Result = (CStr(FirstTerm * Depth / (InputZ * FifthTerm)))
                    ElseIf SolveForThird Then
                        Result = (CStr(Depth * FirstTerm / (InnerDimension * FifthTerm)))
                    ElseIf SolveForFourth Then
                        Result = (CStr(FifthTerm * InnerDimension * InputZ / FirstTerm))
                    ElseIf SolveForFifth Then
                        Result = (CStr(FirstTerm * Depth / (InputZ * InnerDimension)))
                    End If
            End Select
        End With

' Err.Number is zero when the code falls through here without an error, so HandleError runs only
' for a real error.
ErrHandler:
        If Err.Number > 0 Then
            ErrorHandler.HandleError(0)
        End If
    End Sub
    Public Sub PrepareFormulaSelection(ByVal cindex As Integer)

        Select Case cindex
            Case 0
            Case 1
            Case 2
            Case 3
        End Select

    End Sub
    ''' <summary>
    ''' Solves one of seven relations, selected by cindex, using the same inputs and flag mapping as
    ''' SolveFirstFormula, but with no FifthTerm. Some cases respond to only two or three of the
    ''' flags; any other flag leaves Result unchanged.
    ''' </summary>
    Public Sub SolveSecondFormula(ByVal cindex As Integer)
        On Error GoTo ErrHandler
        With MainForm.DefInstance

            Select Case cindex
                ' Case 0 is FirstTerm = InnerDimension * InputZ / Depth. For example,
                ' InnerDimension 3, InputZ 4 and Depth 6 give 2.
                Case 0
                    If SolveForFirst Then
                        Result = (CStr(InnerDimension * InputZ / Depth))
                    ElseIf SolveForSecond Then
                        Result = (CStr(Depth * FirstTerm / InputZ))
                    ElseIf SolveForThird Then
                        Result = (CStr(Depth * FirstTerm / InnerDimension))
                    ElseIf SolveForFourth Then
                        Result = (CStr(InnerDimension * InputZ / FirstTerm))
                    End If
                ' Case 1 is InnerDimension squared = FirstTerm * InputZ, so InnerDimension comes
                ' from a square root.
                Case 1
                    If SolveForFirst Then
                        Result = (CStr(InnerDimension ^ 2 / InputZ))
                    ElseIf SolveForSecond Then
                        Result = (CStr(Sqrt(InputZ * FirstTerm)))
                    ElseIf SolveForThird Then
                        Result = (CStr(InnerDimension ^ 2 / FirstTerm))
                    End If
                ' Case 2 is InputZ squared = FirstTerm * InnerDimension; for example, FirstTerm 2
                ' and InnerDimension 8 give InputZ 4.
                Case 2
                    If SolveForFirst Then
                        Result = (CStr(InputZ ^ 2 / InnerDimension))
                    ElseIf SolveForSecond Then
                        Result = (CStr(InputZ ^ 2 / FirstTerm))
                    ElseIf SolveForThird Then
                        Result = (CStr(Sqrt(FirstTerm * InnerDimension)))
                    End If

                ' Case 3 is InputZ squared = FirstTerm squared + InnerDimension squared. If a leg
                ' is longer than InputZ, Math.Sqrt returns NaN instead of raising an error, so
                ' Result becomes the NaN text.
                Case 3
                    If SolveForFirst Then
                        Result = (CStr(Sqrt(((InputZ ^ 2) - (InnerDimension ^ 2)))))
                    ElseIf SolveForSecond Then
                        Result = (CStr(Sqrt(((InputZ ^ 2) - (FirstTerm ^ 2)))))
                    ElseIf SolveForThird Then
                        Result = (CStr(Sqrt(((FirstTerm ^ 2) + (InnerDimension ^ 2)))))

                    End If
                ' Case 4 is InputZ = FirstTerm * Sqrt(3) / 2; for example, FirstTerm 2 gives about
                ' 1.732.
                Case 4
                    If SolveForFirst Then
                        Result = (CStr(InputZ * 2 / Sqrt(3)))
                    ElseIf SolveForSecond Then
                        Result = (CStr(FirstTerm * Sqrt(3) / 2))
                    End If
                ' Case 5 repeats the relation of case 0, with the same formula for each flag.
                Case 5
                    If SolveForFirst Then
                        Result = (CStr(InputZ * InnerDimension / Depth))
                    ElseIf SolveForSecond Then
                        Result = (CStr(Depth * FirstTerm / InputZ))
                    ElseIf SolveForThird Then
                        Result = (CStr(Depth * FirstTerm / InnerDimension))
                    ElseIf SolveForFourth Then
                        Result = (CStr(InnerDimension * InputZ / FirstTerm))
                    End If

                ' Case 6 is InputZ = Depth * FirstTerm / (FirstTerm + InnerDimension). For
                ' example, FirstTerm 2, InnerDimension 2 and Depth 10 give InputZ 5, and
                ' SolveForFirst returns -5 * 2 / (5 - 10) = 2.
                Case 6
                    If SolveForFirst Then
                        Result = (CStr(-InputZ * InnerDimension / (InputZ - Depth)))
                    ElseIf SolveForSecond Then
                        Result = (CStr((FirstTerm * Depth - InputZ * FirstTerm) / InputZ))
                    ElseIf SolveForThird Then
                        Result = (CStr(Depth * FirstTerm / (FirstTerm + InnerDimension)))
                    ElseIf SolveForFourth Then
                        Result = (CStr(InputZ * (FirstTerm + InnerDimension) / FirstTerm))
                    End If
            End Select
        End With

' This works as in SolveFirstFormula: falling through with Err.Number zero does nothing, and only
' a raised error reaches HandleError.
ErrHandler:
        If Err.Number > 0 Then

            ErrorHandler.HandleError(0)
        Else

        End If

    End Sub
End Module
