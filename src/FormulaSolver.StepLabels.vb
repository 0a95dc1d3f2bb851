' Picks which fixed texts the main form's equation and step labels show, based on an integer code
' from 1 to 55. SetStepLabels first calls SetVisibleControls with a count. It then assigns that
' many resource strings, looked up by numeric key through ResourceStrings.GetString, to labels in
' a fixed order: EquationLabel2, EquationLabel1, LabelEleven, LabelTen, LabelNine, LabelEight. All
' work goes through the single MainForm.DefInstance object. Any runtime error is routed to
' ErrorHandler.HandleError instead of being raised to the caller.
Imports System.Drawing.Drawing2D
Imports System.Math
Imports System.Drawing.Printing
Imports System.Drawing.Imaging

Partial Module FormulaSolver
    ''' <summary>
    ''' c selects the layout. Every value from 1 to 55 has a branch, but any other value (0,
    ''' negatives, 56 and above) matches no Case, so the sub returns without changing visibility or
    ''' text. Labels that a branch does not assign keep whatever text an earlier call gave them. For
    ''' example, calling with 55 and then 47 leaves LabelTen, LabelNine and LabelEight holding the
    ''' texts set for 55.
    ''' </summary>
    Public Sub SetStepLabels(ByVal c As Integer)
        ' The error handler covers the whole body, so a failure in SetVisibleControls or in any
        ' GetString call jumps to get_under. Assignments made before the failing line are not
        ' undone, so the form can end up showing a mix of new and old texts.
        On Error GoTo get_under
        ' The With block resolves MainForm.DefInstance once, and every leading-dot member below
        ' refers to that same form instance.
        With MainForm.DefInstance
            ' Each value appears in exactly one Case, so the mixed descending-then-ascending order
            ' of the branches does not change which branch runs. A new value can go anywhere, but
            ' listing a value in a second Case would leave the later one unreachable, because
            ' Select Case runs only the first match.
            Select Case c
                Case 55
                    ' In every branch the argument to SetVisibleControls equals the number of
                    ' labels that branch then fills. It is 6 here for six labels, down to 2 for
                    ' branches that set only the two equation labels, so the count and the
                    ' assignments must be changed together.
                    SetVisibleControls(6)
                    ' The same key is reused across many branches and label positions, so changing
                    ' the resource text behind one key changes every layout that uses it.
                    .EquationLabel2.Text = ResourceStrings.GetString(634880372)
                    .EquationLabel1.Text = ResourceStrings.GetString(634880341)
                    .LabelEleven.Text = ResourceStrings.GetString(634880494)
                    .LabelTen.Text = ResourceStrings.GetString(634880385)
                    .LabelNine.Text = ResourceStrings.GetString(634880102)
                    .LabelEight.Text = ResourceStrings.GetString(634880061)
                ' Case 54 fills five labels and stops at LabelNine. It shares its first three keys
                ' with 55 but uses different keys for LabelTen and LabelNine.
                Case 54
                    SetVisibleControls(5)
                    .EquationLabel2.Text = ResourceStrings.GetString(634880372)
                    .EquationLabel1.Text = ResourceStrings.GetString(634880341)
                    .LabelEleven.Text = ResourceStrings.GetString(634880494)
                    .LabelTen.Text = ResourceStrings.GetString(634880023)
                    .LabelNine.Text = ResourceStrings.GetString(634880228)
                Case 53
                    SetVisibleControls(4)
                    .EquationLabel2.Text = ResourceStrings.GetString(634880181)
                    .EquationLabel1.Text = ResourceStrings.GetString(634880156)
                    .LabelEleven.Text = ResourceStrings.GetString(634880893)
                    .LabelTen.Text = ResourceStrings.GetString(634880856)
                ' Cases 52, 53 and 44 assign the same four keys to the same labels, so they show
                ' identical texts; a change meant for all of them must be made in each branch.
                Case 52
                    SetVisibleControls(4)
                    .EquationLabel2.Text = ResourceStrings.GetString(634880181)
                    .EquationLabel1.Text = ResourceStrings.GetString(634880156)
                    .LabelEleven.Text = ResourceStrings.GetString(634880893)
                    .LabelTen.Text = ResourceStrings.GetString(634880856)
                Case 51
                    SetVisibleControls(2)
                    .EquationLabel2.Text = ResourceStrings.GetString(634880893)
                    .EquationLabel1.Text = ResourceStrings.GetString(634880818)
                ' Cases 50 and 48 use the same pair of keys, as do 51 and 49, so each pair
                ' produces the same two-label layout.
                Case 50
                    SetVisibleControls(2)
                    .EquationLabel2.Text = ResourceStrings.GetString(634880789)
                    .EquationLabel1.Text = ResourceStrings.GetString(634881008)
                Case 49
                    SetVisibleControls(2)
                    .EquationLabel2.Text = ResourceStrings.GetString(634880893)
                    .EquationLabel1.Text = ResourceStrings.GetString(634880818)
                Case 48
                    SetVisibleControls(2)
                    .EquationLabel2.Text = ResourceStrings.GetString(634880789)
                    .EquationLabel1.Text = ResourceStrings.GetString(634881008)
                ' Worked example: c = 47 calls SetVisibleControls(3) and writes three texts. Key
                ' 634880893 lands in EquationLabel1 here, while branch 49 puts the same key in
                ' EquationLabel2, so one resource text can appear in different label positions
                ' depending on the branch.
                Case 47
                    SetVisibleControls(3)
                    .EquationLabel2.Text = ResourceStrings.GetString(634880971)
                    .EquationLabel1.Text = ResourceStrings.GetString(634880893)
                    .LabelEleven.Text = ResourceStrings.GetString(634880946)
                ' Case 46 differs from 44, 52 and 53 only in the key given to EquationLabel2.
                Case 46
                    SetVisibleControls(4)
                    .EquationLabel2.Text = ResourceStrings.GetString(634880971)
                    .EquationLabel1.Text = ResourceStrings.GetString(634880156)
                    .LabelEleven.Text = ResourceStrings.GetString(634880893)
                    .LabelTen.Text = ResourceStrings.GetString(634880856)
                Case 45
                    SetVisibleControls(3)
                    .EquationLabel2.Text = ResourceStrings.GetString(634880181)
                    .EquationLabel1.Text = ResourceStrings.GetString(634880893)
                    .LabelEleven.Text = ResourceStrings.GetString(634880927)
                Case 44
                    SetVisibleControls(4)
                    .EquationLabel2.Text = ResourceStrings.GetString(634880181)
                    .EquationLabel1.Text = ResourceStrings.GetString(634880156)
                    .LabelEleven.Text = ResourceStrings.GetString(634880893)
                    .LabelTen.Text = ResourceStrings.GetString(634880856)
                Case 43
                    SetVisibleControls(3)
                    .EquationLabel2.Text = ResourceStrings.GetString(634880946)
                    .EquationLabel1.Text = ResourceStrings.GetString(634880635)
                    .LabelEleven.Text = ResourceStrings.GetString(634880856)
                Case 42
                    SetVisibleControls(3)
                    .EquationLabel2.Text = ResourceStrings.GetString(634880608)
                    .EquationLabel1.Text = ResourceStrings.GetString(634880156)
                    .LabelEleven.Text = ResourceStrings.GetString(634880893)
                Case 41
                    SetVisibleControls(3)
                    .EquationLabel2.Text = ResourceStrings.GetString(634880893)
                    .EquationLabel1.Text = ResourceStrings.GetString(634880156)
                    .LabelEleven.Text = ResourceStrings.GetString(634880635)
                Case 40
                    SetVisibleControls(3)
                    .EquationLabel2.Text = ResourceStrings.GetString(634880156)
                    .EquationLabel1.Text = ResourceStrings.GetString(634880893)
                    .LabelEleven.Text = ResourceStrings.GetString(634880635)
                Case 39
                    SetVisibleControls(2)
                    .EquationLabel2.Text = ResourceStrings.GetString(634880582)
                    .EquationLabel1.Text = ResourceStrings.GetString(634880635)
                Case 38
                    SetVisibleControls(4)
                    .EquationLabel2.Text = ResourceStrings.GetString(634880546)
                    .EquationLabel1.Text = ResourceStrings.GetString(634880517)
                    .LabelEleven.Text = ResourceStrings.GetString(634880734)
                    .LabelTen.Text = ResourceStrings.GetString(634880697)
                Case 37
                    SetVisibleControls(4)
                    .EquationLabel2.Text = ResourceStrings.GetString(634880678)
                    .EquationLabel1.Text = ResourceStrings.GetString(634883450)
                    .LabelEleven.Text = ResourceStrings.GetString(634880546)
                    .LabelTen.Text = ResourceStrings.GetString(634804917)
                ' Cases 36 and 37 start with the same EquationLabel2 key but differ in the other
                ' three labels.
                Case 36
                    SetVisibleControls(4)
                    .EquationLabel2.Text = ResourceStrings.GetString(634880678)
                    .EquationLabel1.Text = ResourceStrings.GetString(634880697)
                    .LabelEleven.Text = ResourceStrings.GetString(634880517)
                    .LabelTen.Text = ResourceStrings.GetString(634883414)
                ' Items 33 and 34 of the tree's group share one key (and RecalculateValue 253 and 254 one
                ' branch), so 35 takes the layout of 34.
                Case 34, 35
                    SetVisibleControls(3)
                    .EquationLabel2.Text = ResourceStrings.GetString(634880678)
                    .EquationLabel1.Text = ResourceStrings.GetString(634883365)
                    .LabelEleven.Text = ResourceStrings.GetString(634883577)
                Case 33
                    SetVisibleControls(4)
                    .EquationLabel2.Text = ResourceStrings.GetString(634883538)
                    .EquationLabel1.Text = ResourceStrings.GetString(634880697)
                    .LabelEleven.Text = ResourceStrings.GetString(634883496)
                    .LabelTen.Text = ResourceStrings.GetString(634883464)
                Case 32
                    SetVisibleControls(4)
                    .EquationLabel2.Text = ResourceStrings.GetString(634883191)
                    .EquationLabel1.Text = ResourceStrings.GetString(634880697)
                    .LabelEleven.Text = ResourceStrings.GetString(634883125)
                    .LabelTen.Text = ResourceStrings.GetString(634883074)
                Case 31
                    SetVisibleControls(3)
                    .EquationLabel2.Text = ResourceStrings.GetString(634883274)
                    .EquationLabel1.Text = ResourceStrings.GetString(634883252)
                    .LabelEleven.Text = ResourceStrings.GetString(634883464)
                Case 30
                    SetVisibleControls(4)
                    .EquationLabel2.Text = ResourceStrings.GetString(634883274)
                    .EquationLabel1.Text = ResourceStrings.GetString(634883365)
                    .LabelEleven.Text = ResourceStrings.GetString(634883464)
                    .LabelTen.Text = ResourceStrings.GetString(634883203)
                Case 29
                    SetVisibleControls(3)
                    .EquationLabel2.Text = ResourceStrings.GetString(634883937)
                    .EquationLabel1.Text = ResourceStrings.GetString(634883890)
                    .LabelEleven.Text = ResourceStrings.GetString(634883203)
                Case 28
                    SetVisibleControls(3)
                    .EquationLabel2.Text = ResourceStrings.GetString(634883890)
                    .EquationLabel1.Text = ResourceStrings.GetString(634883365)
                    .LabelEleven.Text = ResourceStrings.GetString(634883464)
                Case 27
                    SetVisibleControls(4)
                    .EquationLabel2.Text = ResourceStrings.GetString(634883863)
                    .EquationLabel1.Text = ResourceStrings.GetString(634880697)
                    .LabelEleven.Text = ResourceStrings.GetString(634884075)
                    .LabelTen.Text = ResourceStrings.GetString(634884000)
                Case 26
                    SetVisibleControls(3)
                    .EquationLabel2.Text = ResourceStrings.GetString(634883252)
                    .EquationLabel1.Text = ResourceStrings.GetString(634883365)
                    .LabelEleven.Text = ResourceStrings.GetString(634883937)
                Case 25
                    SetVisibleControls(4)
                    .EquationLabel2.Text = ResourceStrings.GetString(634883252)
                    .EquationLabel1.Text = ResourceStrings.GetString(634883365)
                    .LabelEleven.Text = ResourceStrings.GetString(634883203)
                    .LabelTen.Text = ResourceStrings.GetString(634883464)
                Case 24
                    SetVisibleControls(4)
                    .EquationLabel2.Text = ResourceStrings.GetString(634883203)
                    .EquationLabel1.Text = ResourceStrings.GetString(634883365)
                    .LabelEleven.Text = ResourceStrings.GetString(634883464)
                    .LabelTen.Text = ResourceStrings.GetString(634883937)
                Case 23
                    SetVisibleControls(3)
                    .EquationLabel2.Text = ResourceStrings.GetString(634883203)
                    .EquationLabel1.Text = ResourceStrings.GetString(634883684)
                    .LabelEleven.Text = ResourceStrings.GetString(634883937)
                Case 22
                    SetVisibleControls(3)
                    .EquationLabel2.Text = ResourceStrings.GetString(634880697)
                    .EquationLabel1.Text = ResourceStrings.GetString(634883203)
                    .LabelEleven.Text = ResourceStrings.GetString(634883652)
                Case 21
                    SetVisibleControls(3)
                    .EquationLabel2.Text = ResourceStrings.GetString(634883622)
                    .EquationLabel1.Text = ResourceStrings.GetString(634883464)
                    .LabelEleven.Text = ResourceStrings.GetString(634883652)
                Case 20
                    SetVisibleControls(4)
                    .EquationLabel2.Text = ResourceStrings.GetString(634883832)
                    .EquationLabel1.Text = ResourceStrings.GetString(634883464)
                    .LabelEleven.Text = ResourceStrings.GetString(634880927)
                    .LabelTen.Text = ResourceStrings.GetString(634804917)
                ' Cases 19 and 20 are identical, and case 18 differs from them only in the
                ' LabelEleven key.
                Case 19
                    SetVisibleControls(4)
                    .EquationLabel2.Text = ResourceStrings.GetString(634883832)
                    .EquationLabel1.Text = ResourceStrings.GetString(634883464)
                    .LabelEleven.Text = ResourceStrings.GetString(634880927)
                    .LabelTen.Text = ResourceStrings.GetString(634804917)
                Case 18
                    SetVisibleControls(4)
                    .EquationLabel2.Text = ResourceStrings.GetString(634883832)
                    .EquationLabel1.Text = ResourceStrings.GetString(634883464)
                    .LabelEleven.Text = ResourceStrings.GetString(634883801)
                    .LabelTen.Text = ResourceStrings.GetString(634804917)
                ' From here the branches run upward from 1 to 17, after the downward run from 55
                ' to 18 above; together they cover every integer from 1 to 55 exactly once.
                Case 1
                    SetVisibleControls(3)
                    .EquationLabel2.Text = ResourceStrings.GetString(634883781)
                    .EquationLabel1.Text = ResourceStrings.GetString(634883740)
                    .LabelEleven.Text = ResourceStrings.GetString(634882429)
                Case 2
                    SetVisibleControls(4)
                    .EquationLabel2.Text = ResourceStrings.GetString(634882398)
                    .EquationLabel1.Text = ResourceStrings.GetString(634882357)
                    .LabelEleven.Text = ResourceStrings.GetString(634883740)
                    .LabelTen.Text = ResourceStrings.GetString(634882429)
                Case 3
                    SetVisibleControls(4)
                    .EquationLabel2.Text = ResourceStrings.GetString(634882318)
                    .EquationLabel1.Text = ResourceStrings.GetString(634883464)
                    .LabelEleven.Text = ResourceStrings.GetString(634883740)
                    .LabelTen.Text = ResourceStrings.GetString(634882429)
                Case 4
                    SetVisibleControls(3)
                    .EquationLabel2.Text = ResourceStrings.GetString(634880181)
                    .EquationLabel1.Text = ResourceStrings.GetString(634882538)
                    .LabelEleven.Text = ResourceStrings.GetString(634883464)
                ' Cases 4 and 5 differ only in LabelEleven, and case 6 keeps the same
                ' EquationLabel2 key as both.
                Case 5
                    SetVisibleControls(3)
                    .EquationLabel2.Text = ResourceStrings.GetString(634880181)
                    .EquationLabel1.Text = ResourceStrings.GetString(634882538)
                    .LabelEleven.Text = ResourceStrings.GetString(634880927)
                Case 6
                    SetVisibleControls(3)
                    .EquationLabel2.Text = ResourceStrings.GetString(634880181)
                    .EquationLabel1.Text = ResourceStrings.GetString(634880927)
                    .LabelEleven.Text = ResourceStrings.GetString(634883464)
                Case 7
                    SetVisibleControls(3)
                    .EquationLabel2.Text = ResourceStrings.GetString(634882517)
                    .EquationLabel1.Text = ResourceStrings.GetString(634882466)
                    .LabelEleven.Text = ResourceStrings.GetString(634882538)
                Case 8
                    SetVisibleControls(3)
                    .EquationLabel2.Text = ResourceStrings.GetString(634882439)
                    .EquationLabel1.Text = ResourceStrings.GetString(634880927)
                    .LabelEleven.Text = ResourceStrings.GetString(634882466)
                Case 9
                    SetVisibleControls(3)
                    .EquationLabel2.Text = ResourceStrings.GetString(634882143)
                    .EquationLabel1.Text = ResourceStrings.GetString(634882466)
                    .LabelEleven.Text = ResourceStrings.GetString(634882102)
                Case 10
                    SetVisibleControls(3)
                    .EquationLabel2.Text = ResourceStrings.GetString(634883464)
                    .EquationLabel1.Text = ResourceStrings.GetString(634882466)
                    .LabelEleven.Text = ResourceStrings.GetString(634882064)
                Case 11
                    SetVisibleControls(3)
                    .EquationLabel2.Text = ResourceStrings.GetString(634882291)
                    .EquationLabel1.Text = ResourceStrings.GetString(634882271)
                    .LabelEleven.Text = ResourceStrings.GetString(634882466)
                Case 12
                    SetVisibleControls(3)
                    .EquationLabel2.Text = ResourceStrings.GetString(634882245)
                    .EquationLabel1.Text = ResourceStrings.GetString(634882202)
                    .LabelEleven.Text = ResourceStrings.GetString(634883464)
                Case 13
                    SetVisibleControls(3)
                    .EquationLabel2.Text = ResourceStrings.GetString(634882180)
                    .EquationLabel1.Text = ResourceStrings.GetString(634882202)
                    .LabelEleven.Text = ResourceStrings.GetString(634880927)
                Case 14
                    SetVisibleControls(3)
                    .EquationLabel2.Text = ResourceStrings.GetString(634882909)
                    .EquationLabel1.Text = ResourceStrings.GetString(634882869)
                    .LabelEleven.Text = ResourceStrings.GetString(634882827)
                Case 15
                    SetVisibleControls(3)
                    .EquationLabel2.Text = ResourceStrings.GetString(634883043)
                    .EquationLabel1.Text = ResourceStrings.GetString(634882271)
                    .LabelEleven.Text = ResourceStrings.GetString(634882869)
                Case 16
                    SetVisibleControls(3)
                    .EquationLabel2.Text = ResourceStrings.GetString(634882271)
                    .EquationLabel1.Text = ResourceStrings.GetString(634882869)
                    .LabelEleven.Text = ResourceStrings.GetString(634882466)
                ' Cases 2, 3 and 17 are the only four-label branches between 1 and 17; all the
                ' others in that run fill three labels.
                Case 17
                    SetVisibleControls(4)
                    .EquationLabel2.Text = ResourceStrings.GetString(634883002)
                    .EquationLabel1.Text = ResourceStrings.GetString(634882945)
                    .LabelEleven.Text = ResourceStrings.GetString(634882634)
                    .LabelTen.Text = ResourceStrings.GetString(634882572)
            End Select
        End With
        ' Exit Sub keeps the normal path from running into the handler below; without it, every
        ' successful call would also call ErrorHandler.HandleError.
        Exit Sub
' This line is reached only through the On Error jump. It reports with the fixed argument 99, and
' once that call returns the sub ends, so the caller sees a normal return even though the labels
' may be only partly updated.
get_under:      ErrorHandler.HandleError(99)
    End Sub
End Module
