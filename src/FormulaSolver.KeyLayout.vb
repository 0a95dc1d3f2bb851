Partial Module FormulaSolver

    ''' <summary>
    ''' Treats the first value as the product of the second and third, and solves for whichever one
    ''' is flagged using the other two. For example, second 6 and third 2 give first 12; first 12
    ''' and third 2 give second 6; first 12 and second 6 give third 2.
    ''' </summary>
    Public Sub ComputeFirstResult(ByVal firstValue As Double, _
                   ByVal secondValue As Double, _
                   ByVal thirdValue As Double, _
                   ByVal fourthValue As Double, _
                   ByVal fifthValue As Double, _
                   ByVal sixthValue As Double _
                  )
        ' Any runtime error inside the With block jumps straight to errtrap and skips the
        ' remaining branches.
        On Error GoTo errtrap

        With MainForm.DefInstance

            ' The solve flags come from shared state and are tested in order. If several are True,
            ' only the first one counts. If none is True, Result keeps whatever text it held
            ' before this call. Only the first three parameters take part in any branch.
            If SolveForFirst Then
                ' CStr turns the Double product into text, so Result always holds a string. For
                ' example, 6 and 2 are stored as "12".
                Result = CStr(secondValue * thirdValue)
            ElseIf SolveForSecond Then
                ' A thirdValue of 0 makes this Double division give infinity, or NaN when
                ' firstValue is also 0. No error is raised, so the handler at errtrap is not
                ' called and that non-numeric text goes into Result.
                Result = CStr(firstValue / thirdValue)
            ElseIf SolveForThird Then
                ' This is the same rearrangement as the branch above with the divisor swapped: 12
                ' / 6 gives 2. A secondValue of 0 ends the same way as the zero case there.
                Result = CStr(firstValue / secondValue)
            End If

        End With

' This label is reached both after a normal run and after an error, which is why the handler below
' is guarded by Err.Number.
errtrap:

        ' Err.Number stays 0 when nothing failed, so HandleError runs only after a real runtime
        ' error.
        If Err.Number > 0 Then
            ' The handler always gets the fixed argument 0, so this argument cannot tell it which
            ' branch or which input failed.
            ErrorHandler.HandleError(0)
        End If

    End Sub

    ''' <summary>
    ''' Treats the second value as the product of the first and third, the reverse of the roles in
    ''' ComputeFirstResult. For example, first 3 and third 4 give second 12; second 12 and third 4
    ''' give first 3; second 12 and first 3 give third 4.
    ''' </summary>
    Public Sub ComputeSecondResult(ByVal firstValue As Double, _
                   ByVal secondValue As Double, _
                   ByVal thirdValue As Double, _
                   ByVal fourthValue As Double, _
                   ByVal fifthValue As Double, _
                   ByVal sixthValue As Double _
                  )
        ' Uses the same error routing as ComputeFirstResult: errtrap is also reached on the normal
        ' path, and only a nonzero Err.Number calls the handler.
        On Error GoTo errtrap

        With MainForm.DefInstance
            ' As in ComputeFirstResult, only the first True flag picks a branch, and with no flag
            ' set Result is left as it was.
            If SolveForFirst Then
                ' Solving for the first value divides the product by the third: second 12 and
                ' third 4 give 3. A third value of 0 gives infinity or NaN text instead of a
                ' trapped error.
                Result = CStr(secondValue / thirdValue)
            ElseIf SolveForSecond Then
                ' This is the only branch here that multiplies, because in this sub the second
                ' value is the product. Here 3 times 4 is stored as "12".
                Result = CStr(firstValue * thirdValue)
            ElseIf SolveForThird Then
                ' This divides by firstValue, so a first value of 0 leaves non-numeric text in
                ' Result rather than reaching the handler.
                Result = CStr(secondValue / firstValue)
            End If

        End With

errtrap:

        If Err.Number > 0 Then
            ' The fixed argument 0 matches the call in ComputeFirstResult, so both solvers report
            ' a failure in the same way.
            ErrorHandler.HandleError(0)
        End If

    End Sub

    ''' <summary>
    ''' Sets the captions of the input menu items for one formula topic and how many fields are
    ''' visible (3, 4 or 5). Only the captions a topic names are written, so LabelTen and
    ''' LabelNine keep whatever text an earlier topic left there in topics that do not set
    ''' them.
    ''' </summary>
    Public Sub ShowKeyLayout(ByVal topicNumber As Integer)

        ' This is assigned on every call before the topic is matched, so it is set even when the
        ' topic number has no Case.
        _captionText = ResourceStrings.GetString(634842959)

        ' Every dotted caption below is written on the form returned by MainForm.DefInstance, so
        ' the changes appear on that instance only.
        With MainForm.DefInstance

            ' Topics 1 to 47 each have exactly one Case, and Select Case matches by value, so the
            ' order of the Cases does not matter. A number outside 1 to 47 matches nothing, and
            ' this routine then changes no caption or field count.
            Select Case topicNumber

                ' Some resource ids are shared between topics. For example, 634811873 is the S
                ' caption of topics 46, 45, 43 and 42, and 634813595 is the R caption of topics 2,
                ' 8, 9, 20 and 21. Editing one of those strings changes every topic that uses it.
                Case 47
                    SetVisibleControls(3)
                    .EquationLabel2.Text = ResourceStrings.GetString(634811774)
                    ' The R and Q ids here, 634811719 and 634811664, come back swapped in topic
                    ' 44. That topic shows the same two strings in the opposite fields.
                    .EquationLabel1.Text = ResourceStrings.GetString(634811719)
                    .LabelEleven.Text = ResourceStrings.GetString(634811664)

                ' Four-field topics set LabelTen as well as S, R and Q.
                Case 46
                    SetVisibleControls(4)
                    ' S uses the shared id. Topic 43 reuses this topic's R id 634811832 as its
                    ' fourth caption and puts this topic's LabelTen id 634811486 in R.
                    .EquationLabel2.Text = ResourceStrings.GetString(634811873)
                    .EquationLabel1.Text = ResourceStrings.GetString(634811832)
                    .LabelEleven.Text = ResourceStrings.GetString(634811791)
                    .LabelTen.Text = ResourceStrings.GetString(634811486)

                Case 45
                    ' Q id 634811634 is the same in topic 42, and this topic's R id 634811437
                    ' becomes the S caption of topic 40.
                    .EquationLabel2.Text = ResourceStrings.GetString(634811873)
                    .EquationLabel1.Text = ResourceStrings.GetString(634811437)
                    .LabelEleven.Text = ResourceStrings.GetString(634811634)
                    SetVisibleControls(3)

                Case 44
                    SetVisibleControls(3)
                    ' S id 634811589 is used by no other topic, so editing that string affects
                    ' this layout alone.
                    .EquationLabel2.Text = ResourceStrings.GetString(634811589)
                    .EquationLabel1.Text = ResourceStrings.GetString(634811664)
                    .LabelEleven.Text = ResourceStrings.GetString(634811719)

                Case 43
                    ' The R and Q ids here, 634811486 and 634811535, are the same pair that topic
                    ' 39 shows. S and LabelTen follow topic 46 with its R and LabelTen exchanged.
                    .EquationLabel2.Text = ResourceStrings.GetString(634811873)
                    .EquationLabel1.Text = ResourceStrings.GetString(634811486)
                    .LabelEleven.Text = ResourceStrings.GetString(634811535)
                    .LabelTen.Text = ResourceStrings.GetString(634811832)
                    SetVisibleControls(4)

                Case 42
                    .EquationLabel2.Text = ResourceStrings.GetString(634811873)
                    ' R id 634812254 appears nowhere else, while S and Q match topic 45, so topics
                    ' 42 and 45 differ only in their R caption.
                    .EquationLabel1.Text = ResourceStrings.GetString(634812254)
                    .LabelEleven.Text = ResourceStrings.GetString(634811634)
                    SetVisibleControls(3)

                Case 41
                    ' S reuses the Q id 634811634 of topics 45 and 42. Q reuses 634811486, which
                    ' other topics show as R or LabelTen, so one string can sit in different
                    ' fields depending on the topic.
                    .EquationLabel2.Text = ResourceStrings.GetString(634811634)
                    .EquationLabel1.Text = ResourceStrings.GetString(634811832)
                    .LabelEleven.Text = ResourceStrings.GetString(634811486)
                    SetVisibleControls(3)

                Case 40
                    ' Every id here is borrowed: S from topic 45's R, R from topic 46's R, and Q
                    ' from topic 46's Q.
                    .EquationLabel2.Text = ResourceStrings.GetString(634811437)
                    .EquationLabel1.Text = ResourceStrings.GetString(634811832)
                    .LabelEleven.Text = ResourceStrings.GetString(634811791)
                    SetVisibleControls(3)

                Case 39
                    ' Only S differs from the R and Q that topic 43 shows, so moving between
                    ' topics 39 and 43 changes S, the fourth caption and the field count.
                    .EquationLabel2.Text = ResourceStrings.GetString(634812213)
                    .EquationLabel1.Text = ResourceStrings.GetString(634811486)
                    .LabelEleven.Text = ResourceStrings.GetString(634811535)
                    SetVisibleControls(3)

                Case 38
                    ' None of these three ids is used by another topic.
                    .EquationLabel2.Text = ResourceStrings.GetString(634812163)
                    .EquationLabel1.Text = ResourceStrings.GetString(634812370)
                    .LabelEleven.Text = ResourceStrings.GetString(634812349)
                    SetVisibleControls(3)

                Case 37
                    ' R 634811979 and LabelTen 634812151 come back in topic 36 as its R and Q.
                    .EquationLabel2.Text = ResourceStrings.GetString(634812293)
                    .EquationLabel1.Text = ResourceStrings.GetString(634811979)
                    .LabelEleven.Text = ResourceStrings.GetString(634811925)
                    .LabelTen.Text = ResourceStrings.GetString(634812151)
                    SetVisibleControls(4)

                Case 36
                    .EquationLabel2.Text = ResourceStrings.GetString(634812094)
                    .EquationLabel1.Text = ResourceStrings.GetString(634811979)
                    .LabelEleven.Text = ResourceStrings.GetString(634812151)
                    SetVisibleControls(3)

                Case 35
                    ' Q here is 634811832, which topics 46, 41 and 40 use as R and topic 43 uses
                    ' as LabelTen. The other three ids belong only to this topic.
                    .EquationLabel2.Text = ResourceStrings.GetString(634810744)
                    .EquationLabel1.Text = ResourceStrings.GetString(634806525)
                    .LabelEleven.Text = ResourceStrings.GetString(634811832)
                    .LabelTen.Text = ResourceStrings.GetString(634810705)
                    SetVisibleControls(4)

                Case 34
                    ' Topics 34 and 33 use ids found in no other topic, so their captions can be
                    ' edited without touching any other layout.
                    .EquationLabel2.Text = ResourceStrings.GetString(634810663)
                    .EquationLabel1.Text = ResourceStrings.GetString(634810879)
                    .LabelEleven.Text = ResourceStrings.GetString(634810800)
                    .LabelTen.Text = ResourceStrings.GetString(634810774)
                    SetVisibleControls(4)

                Case 33
                    .EquationLabel2.Text = ResourceStrings.GetString(634810465)
                    .EquationLabel1.Text = ResourceStrings.GetString(634810430)
                    .LabelEleven.Text = ResourceStrings.GetString(634810391)
                    .LabelTen.Text = ResourceStrings.GetString(634810618)
                    SetVisibleControls(4)

                Case 32
                    .EquationLabel2.Text = ResourceStrings.GetString(634810572)
                    .EquationLabel1.Text = ResourceStrings.GetString(634810521)
                    ' Q id 634811250 is shared with topic 29's Q and topic 30's LabelTen.
                    .LabelEleven.Text = ResourceStrings.GetString(634811250)
                    SetVisibleControls(3)

                ' Five-field topics also set LabelNine, the fifth caption.
                Case 31
                    ' LabelNine is written only by topics 31, 1, 8, 12, 13, 15, 16, 20, 21 and 24.
                    ' In every other topic it keeps text from an earlier call.
                    .EquationLabel2.Text = ResourceStrings.GetString(634811222)
                    .EquationLabel1.Text = ResourceStrings.GetString(634811186)
                    .LabelEleven.Text = ResourceStrings.GetString(634843226)
                    .LabelTen.Text = ResourceStrings.GetString(634811384)
                    .LabelNine.Text = ResourceStrings.GetString(634811337)
                    SetVisibleControls(5)

                Case 30
                    .EquationLabel2.Text = ResourceStrings.GetString(634811298)
                    .EquationLabel1.Text = ResourceStrings.GetString(634811006)
                    .LabelEleven.Text = ResourceStrings.GetString(634810954)
                    .LabelTen.Text = ResourceStrings.GetString(634811250)
                    SetVisibleControls(4)

                Case 29
                    ' R 634810884 here is the S caption of topic 27.
                    .EquationLabel2.Text = ResourceStrings.GetString(634810925)
                    .EquationLabel1.Text = ResourceStrings.GetString(634810884)
                    .LabelEleven.Text = ResourceStrings.GetString(634811250)
                    SetVisibleControls(3)

                Case 28
                    .EquationLabel2.Text = ResourceStrings.GetString(634811101)
                    .EquationLabel1.Text = ResourceStrings.GetString(634811051)
                    .LabelEleven.Text = ResourceStrings.GetString(634811012)
                    SetVisibleControls(3)

                Case 27
                    .EquationLabel2.Text = ResourceStrings.GetString(634810884)
                    .EquationLabel1.Text = ResourceStrings.GetString(634813791)
                    .LabelEleven.Text = ResourceStrings.GetString(634813751)
                    .LabelTen.Text = ResourceStrings.GetString(634813707)
                    SetVisibleControls(4)

                Case 26
                    ' Q 634813855 is also topic 10's Q.
                    .EquationLabel2.Text = ResourceStrings.GetString(634813927)
                    .EquationLabel1.Text = ResourceStrings.GetString(634813880)
                    .LabelEleven.Text = ResourceStrings.GetString(634813855)
                    SetVisibleControls(3)

                Case 1
                    ' These assignments run in a different order from the other Cases. Each one
                    ' writes a different control, so the captions that end up on screen are the
                    ' same as with the usual order.
                    .EquationLabel2.Text = ResourceStrings.GetString(634813545)
                    .LabelEleven.Text = ResourceStrings.GetString(634813513)
                    .LabelNine.Text = ResourceStrings.GetString(634813489)
                    .EquationLabel1.Text = ResourceStrings.GetString(634813468)
                    .LabelTen.Text = ResourceStrings.GetString(634813680)
                    SetVisibleControls(5)

                Case 2
                    .EquationLabel2.Text = ResourceStrings.GetString(634813635)
                    .EquationLabel1.Text = ResourceStrings.GetString(634813595)
                    .LabelEleven.Text = ResourceStrings.GetString(634814330)
                    SetVisibleControls(3)

                Case 3
                    ' Topics 3 to 7 take every caption from ids that no other topic uses, so each
                    ' of their strings can be changed without affecting another layout.
                    .EquationLabel2.Text = ResourceStrings.GetString(634814302)
                    .EquationLabel1.Text = ResourceStrings.GetString(634814259)
                    .LabelEleven.Text = ResourceStrings.GetString(634814227)
                    SetVisibleControls(3)

                Case 4
                    .EquationLabel2.Text = ResourceStrings.GetString(634814452)
                    .EquationLabel1.Text = ResourceStrings.GetString(634814409)
                    .LabelEleven.Text = ResourceStrings.GetString(634814386)
                    SetVisibleControls(3)

                Case 5
                    .EquationLabel2.Text = ResourceStrings.GetString(634814360)
                    .EquationLabel1.Text = ResourceStrings.GetString(634814337)
                    .LabelEleven.Text = ResourceStrings.GetString(634804917)
                    SetVisibleControls(3)

                Case 6
                    .EquationLabel2.Text = ResourceStrings.GetString(634793335)
                    .EquationLabel1.Text = ResourceStrings.GetString(634806687)
                    .LabelEleven.Text = ResourceStrings.GetString(634814058)
                    SetVisibleControls(3)

                Case 7
                    .EquationLabel2.Text = ResourceStrings.GetString(634814044)
                    .EquationLabel1.Text = ResourceStrings.GetString(634813989)
                    .LabelEleven.Text = ResourceStrings.GetString(634814205)
                    SetVisibleControls(3)

                Case 8
                    .EquationLabel2.Text = ResourceStrings.GetString(634814163)
                    .EquationLabel1.Text = ResourceStrings.GetString(634813595)
                    .LabelEleven.Text = ResourceStrings.GetString(634814127)
                    ' Topic 8's LabelTen and LabelNine ids, 634812794 and 634812767, are the same
                    ' in topics 12 and 13, so those three five-field layouts share their last two
                    ' captions.
                    .LabelTen.Text = ResourceStrings.GetString(634812794)
                    .LabelNine.Text = ResourceStrings.GetString(634812767)
                    SetVisibleControls(5)

                Case 9
                    .EquationLabel2.Text = ResourceStrings.GetString(634812733)
                    .EquationLabel1.Text = ResourceStrings.GetString(634813595)
                    .LabelEleven.Text = ResourceStrings.GetString(634812698)
                    SetVisibleControls(3)

                Case 10
                    .EquationLabel2.Text = ResourceStrings.GetString(634812915)
                    .EquationLabel1.Text = ResourceStrings.GetString(634812865)
                    .LabelEleven.Text = ResourceStrings.GetString(634813855)
                    SetVisibleControls(3)

                Case 11
                    .EquationLabel2.Text = ResourceStrings.GetString(634812829)
                    .EquationLabel1.Text = ResourceStrings.GetString(634812532)
                    .LabelEleven.Text = ResourceStrings.GetString(634812487)
                    .LabelTen.Text = ResourceStrings.GetString(634812432)
                    SetVisibleControls(4)

                Case 12
                    .EquationLabel2.Text = ResourceStrings.GetString(634812651)
                    .EquationLabel1.Text = ResourceStrings.GetString(634812630)
                    ' Q 634812562 matches topic 13, so topics 12 and 13 differ only in S and R.
                    .LabelEleven.Text = ResourceStrings.GetString(634812562)
                    .LabelTen.Text = ResourceStrings.GetString(634812794)
                    .LabelNine.Text = ResourceStrings.GetString(634812767)
                    SetVisibleControls(5)

                Case 13
                    .EquationLabel2.Text = ResourceStrings.GetString(634813300)
                    .EquationLabel1.Text = ResourceStrings.GetString(634813264)
                    .LabelEleven.Text = ResourceStrings.GetString(634812562)
                    .LabelTen.Text = ResourceStrings.GetString(634812794)
                    .LabelNine.Text = ResourceStrings.GetString(634812767)
                    SetVisibleControls(5)

                Case 14
                    .EquationLabel2.Text = ResourceStrings.GetString(634813212)
                    .EquationLabel1.Text = ResourceStrings.GetString(634813416)
                    .LabelEleven.Text = ResourceStrings.GetString(634813388)
                    ' LabelTen 634813315 is shared with topics 15 and 17, while S, R and Q here
                    ' belong to this topic alone.
                    .LabelTen.Text = ResourceStrings.GetString(634813315)
                    SetVisibleControls(4)

                Case 15
                    .EquationLabel2.Text = ResourceStrings.GetString(634813019)
                    .EquationLabel1.Text = ResourceStrings.GetString(634812973)
                    .LabelEleven.Text = ResourceStrings.GetString(634813162)
                    .LabelTen.Text = ResourceStrings.GetString(634813315)
                    .LabelNine.Text = ResourceStrings.GetString(634813129)
                    SetVisibleControls(5)

                Case 16
                    .EquationLabel2.Text = ResourceStrings.GetString(634813078)
                    ' Q 634881361 is also topic 17's Q. The other ids here are used by no other
                    ' topic.
                    .EquationLabel1.Text = ResourceStrings.GetString(634881393)
                    .LabelEleven.Text = ResourceStrings.GetString(634881361)
                    .LabelTen.Text = ResourceStrings.GetString(634846434)
                    .LabelNine.Text = ResourceStrings.GetString(634783801)
                    SetVisibleControls(5)

                Case 17
                    .EquationLabel2.Text = ResourceStrings.GetString(634788346)
                    .EquationLabel1.Text = ResourceStrings.GetString(634881298)
                    .LabelEleven.Text = ResourceStrings.GetString(634881361)
                    .LabelTen.Text = ResourceStrings.GetString(634813315)
                    SetVisibleControls(4)

                Case 18
                    ' S 634881496 is shared with topics 23 and 24. R 634881442 and LabelTen
                    ' 634881086 recur in topic 19, and in topics 20 and 21 the same two ids move
                    ' to LabelTen and LabelNine.
                    .EquationLabel2.Text = ResourceStrings.GetString(634881496)
                    .EquationLabel1.Text = ResourceStrings.GetString(634881442)
                    .LabelEleven.Text = ResourceStrings.GetString(634881130)
                    .LabelTen.Text = ResourceStrings.GetString(634881086)
                    SetVisibleControls(4)

                Case 19
                    .EquationLabel2.Text = ResourceStrings.GetString(634881026)
                    .EquationLabel1.Text = ResourceStrings.GetString(634881442)
                    .LabelEleven.Text = ResourceStrings.GetString(634881246)
                    .LabelTen.Text = ResourceStrings.GetString(634881086)
                    SetVisibleControls(4)

                Case 20
                    ' Topics 20 and 21 match in every id but Q: 634881162 here and 634881865
                    ' there. Both move 634881442 from R down to LabelTen.
                    .EquationLabel2.Text = ResourceStrings.GetString(634881194)
                    .EquationLabel1.Text = ResourceStrings.GetString(634813595)
                    .LabelEleven.Text = ResourceStrings.GetString(634881162)
                    .LabelTen.Text = ResourceStrings.GetString(634881442)
                    .LabelNine.Text = ResourceStrings.GetString(634881086)
                    SetVisibleControls(5)

                Case 21
                    .EquationLabel2.Text = ResourceStrings.GetString(634881194)
                    .EquationLabel1.Text = ResourceStrings.GetString(634813595)
                    .LabelEleven.Text = ResourceStrings.GetString(634881865)
                    .LabelTen.Text = ResourceStrings.GetString(634881442)
                    .LabelNine.Text = ResourceStrings.GetString(634881086)
                    SetVisibleControls(5)

                Case 22
                    .EquationLabel2.Text = ResourceStrings.GetString(634881802)
                    ' R and Q here equal the Q captions of topics 20 and 21, and topic 25 reuses
                    ' the same R and Q with a different S.
                    .EquationLabel1.Text = ResourceStrings.GetString(634881162)
                    .LabelEleven.Text = ResourceStrings.GetString(634881865)
                    SetVisibleControls(3)

                Case 23
                    .EquationLabel2.Text = ResourceStrings.GetString(634881496)
                    ' Topics 23 and 24 share S, R and LabelTen. Topic 24 adds LabelNine and has
                    ' its own Q.
                    .EquationLabel1.Text = ResourceStrings.GetString(634882033)
                    .LabelEleven.Text = ResourceStrings.GetString(634881988)
                    .LabelTen.Text = ResourceStrings.GetString(634881934)
                    SetVisibleControls(4)

                Case 24
                    .EquationLabel2.Text = ResourceStrings.GetString(634881496)
                    .EquationLabel1.Text = ResourceStrings.GetString(634882033)
                    .LabelEleven.Text = ResourceStrings.GetString(634881629)
                    .LabelTen.Text = ResourceStrings.GetString(634881934)
                    .LabelNine.Text = ResourceStrings.GetString(634881571)
                    SetVisibleControls(5)

                Case 25
                    ' S 634881770 is used only by this topic, and its R and Q match topic 22.
                    .EquationLabel2.Text = ResourceStrings.GetString(634881770)
                    .EquationLabel1.Text = ResourceStrings.GetString(634881162)
                    .LabelEleven.Text = ResourceStrings.GetString(634881865)
                    SetVisibleControls(3)

            End Select

        End With

    End Sub

End Module
