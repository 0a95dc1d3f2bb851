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

            If SolveForFirst Then
                Result = CStr(secondValue * thirdValue)
            ElseIf SolveForSecond Then
                Result = CStr(firstValue / thirdValue)
            ElseIf SolveForThird Then
                Result = CStr(firstValue / secondValue)
            End If

        End With

' This label is reached both after a normal run and after an error, which is why the handler below
' is guarded by Err.Number.
errtrap:

        ' Err.Number stays 0 when nothing failed, so HandleError runs only after a real runtime
        ' error.
        If Err.Number > 0 Then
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
            If SolveForFirst Then
                Result = CStr(secondValue / thirdValue)
            ElseIf SolveForSecond Then
                Result = CStr(firstValue * thirdValue)
            ElseIf SolveForThird Then
                Result = CStr(secondValue / firstValue)
            End If

        End With

errtrap:

        If Err.Number > 0 Then
            ErrorHandler.HandleError(0)
        End If

    End Sub

    ''' <summary>
    ''' Sets the captions of the input menu items for one formula topic and how many fields are
    ''' visible (3, 4 or 5). Only the captions a topic names are written, so ClickMenuItemP and
    ''' HoverMenuItemD keep whatever text an earlier topic left there in topics that do not set
    ''' them.
    ''' </summary>
    Public Sub ShowKeyLayout(ByVal topicNumber As Integer)

        ' This is assigned on every call before the topic is matched, so it is set even when the
        ' topic number has no Case.
        _captionText = ResourceStrings.GetString(634842959)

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
                    .ClickMenuItemS.Text = ResourceStrings.GetString(634811774)
                    .ClickMenuItemR.Text = ResourceStrings.GetString(634811719)
                    .ClickMenuItemQ.Text = ResourceStrings.GetString(634811664)

                ' Four-field topics set ClickMenuItemP as well as S, R and Q.
                Case 46
                    SetVisibleControls(4)
                    .ClickMenuItemS.Text = ResourceStrings.GetString(634811873)
                    .ClickMenuItemR.Text = ResourceStrings.GetString(634811832)
                    .ClickMenuItemQ.Text = ResourceStrings.GetString(634811791)
                    .ClickMenuItemP.Text = ResourceStrings.GetString(634811486)

                Case 45
                    .ClickMenuItemS.Text = ResourceStrings.GetString(634811873)
                    .ClickMenuItemR.Text = ResourceStrings.GetString(634811437)
                    .ClickMenuItemQ.Text = ResourceStrings.GetString(634811634)
                    SetVisibleControls(3)

                Case 44
                    SetVisibleControls(3)
                    .ClickMenuItemS.Text = ResourceStrings.GetString(634811589)
                    .ClickMenuItemR.Text = ResourceStrings.GetString(634811664)
                    .ClickMenuItemQ.Text = ResourceStrings.GetString(634811719)

                Case 43
                    .ClickMenuItemS.Text = ResourceStrings.GetString(634811873)
                    .ClickMenuItemR.Text = ResourceStrings.GetString(634811486)
                    .ClickMenuItemQ.Text = ResourceStrings.GetString(634811535)
                    .ClickMenuItemP.Text = ResourceStrings.GetString(634811832)
                    SetVisibleControls(4)

                Case 42
                    .ClickMenuItemS.Text = ResourceStrings.GetString(634811873)
                    .ClickMenuItemR.Text = ResourceStrings.GetString(634812254)
                    .ClickMenuItemQ.Text = ResourceStrings.GetString(634811634)
                    SetVisibleControls(3)

                Case 41
                    .ClickMenuItemS.Text = ResourceStrings.GetString(634811634)
                    .ClickMenuItemR.Text = ResourceStrings.GetString(634811832)
                    .ClickMenuItemQ.Text = ResourceStrings.GetString(634811486)
                    SetVisibleControls(3)

                Case 40
                    .ClickMenuItemS.Text = ResourceStrings.GetString(634811437)
                    .ClickMenuItemR.Text = ResourceStrings.GetString(634811832)
                    .ClickMenuItemQ.Text = ResourceStrings.GetString(634811791)
                    SetVisibleControls(3)

                Case 39
                    .ClickMenuItemS.Text = ResourceStrings.GetString(634812213)
                    .ClickMenuItemR.Text = ResourceStrings.GetString(634811486)
                    .ClickMenuItemQ.Text = ResourceStrings.GetString(634811535)
                    SetVisibleControls(3)

                Case 38
                    .ClickMenuItemS.Text = ResourceStrings.GetString(634812163)
                    .ClickMenuItemR.Text = ResourceStrings.GetString(634812370)
                    .ClickMenuItemQ.Text = ResourceStrings.GetString(634812349)
                    SetVisibleControls(3)

                Case 37
                    .ClickMenuItemS.Text = ResourceStrings.GetString(634812293)
                    .ClickMenuItemR.Text = ResourceStrings.GetString(634811979)
                    .ClickMenuItemQ.Text = ResourceStrings.GetString(634811925)
                    .ClickMenuItemP.Text = ResourceStrings.GetString(634812151)
                    SetVisibleControls(4)

                Case 36
                    .ClickMenuItemS.Text = ResourceStrings.GetString(634812094)
                    .ClickMenuItemR.Text = ResourceStrings.GetString(634811979)
                    .ClickMenuItemQ.Text = ResourceStrings.GetString(634812151)
                    SetVisibleControls(3)

                Case 35
                    .ClickMenuItemS.Text = ResourceStrings.GetString(634810744)
                    .ClickMenuItemR.Text = ResourceStrings.GetString(634806525)
                    .ClickMenuItemQ.Text = ResourceStrings.GetString(634811832)
                    .ClickMenuItemP.Text = ResourceStrings.GetString(634810705)
                    SetVisibleControls(4)

                Case 34
                    .ClickMenuItemS.Text = ResourceStrings.GetString(634810663)
                    .ClickMenuItemR.Text = ResourceStrings.GetString(634810879)
                    .ClickMenuItemQ.Text = ResourceStrings.GetString(634810800)
                    .ClickMenuItemP.Text = ResourceStrings.GetString(634810774)
                    SetVisibleControls(4)

                Case 33
                    .ClickMenuItemS.Text = ResourceStrings.GetString(634810465)
                    .ClickMenuItemR.Text = ResourceStrings.GetString(634810430)
                    .ClickMenuItemQ.Text = ResourceStrings.GetString(634810391)
                    .ClickMenuItemP.Text = ResourceStrings.GetString(634810618)
                    SetVisibleControls(4)

                Case 32
                    .ClickMenuItemS.Text = ResourceStrings.GetString(634810572)
                    .ClickMenuItemR.Text = ResourceStrings.GetString(634810521)
                    .ClickMenuItemQ.Text = ResourceStrings.GetString(634811250)
                    SetVisibleControls(3)

                ' Five-field topics also set HoverMenuItemD, the fifth caption.
                Case 31
                    .ClickMenuItemS.Text = ResourceStrings.GetString(634811222)
                    .ClickMenuItemR.Text = ResourceStrings.GetString(634811186)
                    .ClickMenuItemQ.Text = ResourceStrings.GetString(634843226)
                    .ClickMenuItemP.Text = ResourceStrings.GetString(634811384)
                    .HoverMenuItemD.Text = ResourceStrings.GetString(634811337)
                    SetVisibleControls(5)

                Case 30
                    .ClickMenuItemS.Text = ResourceStrings.GetString(634811298)
                    .ClickMenuItemR.Text = ResourceStrings.GetString(634811006)
                    .ClickMenuItemQ.Text = ResourceStrings.GetString(634810954)
                    .ClickMenuItemP.Text = ResourceStrings.GetString(634811250)
                    SetVisibleControls(4)

                Case 29
                    .ClickMenuItemS.Text = ResourceStrings.GetString(634810925)
                    .ClickMenuItemR.Text = ResourceStrings.GetString(634810884)
                    .ClickMenuItemQ.Text = ResourceStrings.GetString(634811250)
                    SetVisibleControls(3)

                Case 28
                    .ClickMenuItemS.Text = ResourceStrings.GetString(634811101)
                    .ClickMenuItemR.Text = ResourceStrings.GetString(634811051)
                    .ClickMenuItemQ.Text = ResourceStrings.GetString(634811012)
                    SetVisibleControls(3)

                Case 27
                    .ClickMenuItemS.Text = ResourceStrings.GetString(634810884)
                    .ClickMenuItemR.Text = ResourceStrings.GetString(634813791)
                    .ClickMenuItemQ.Text = ResourceStrings.GetString(634813751)
                    .ClickMenuItemP.Text = ResourceStrings.GetString(634813707)
                    SetVisibleControls(4)

                Case 26
                    .ClickMenuItemS.Text = ResourceStrings.GetString(634813927)
                    .ClickMenuItemR.Text = ResourceStrings.GetString(634813880)
                    .ClickMenuItemQ.Text = ResourceStrings.GetString(634813855)
                    SetVisibleControls(3)

                Case 1
                    .ClickMenuItemS.Text = ResourceStrings.GetString(634813545)
                    .ClickMenuItemQ.Text = ResourceStrings.GetString(634813513)
                    .HoverMenuItemD.Text = ResourceStrings.GetString(634813489)
                    .ClickMenuItemR.Text = ResourceStrings.GetString(634813468)
                    .ClickMenuItemP.Text = ResourceStrings.GetString(634813680)
                    SetVisibleControls(5)

                Case 2
                    .ClickMenuItemS.Text = ResourceStrings.GetString(634813635)
                    .ClickMenuItemR.Text = ResourceStrings.GetString(634813595)
                    .ClickMenuItemQ.Text = ResourceStrings.GetString(634814330)
                    SetVisibleControls(3)

                Case 3
                    .ClickMenuItemS.Text = ResourceStrings.GetString(634814302)
                    .ClickMenuItemR.Text = ResourceStrings.GetString(634814259)
                    .ClickMenuItemQ.Text = ResourceStrings.GetString(634814227)
                    SetVisibleControls(3)

                Case 4
                    .ClickMenuItemS.Text = ResourceStrings.GetString(634814452)
                    .ClickMenuItemR.Text = ResourceStrings.GetString(634814409)
                    .ClickMenuItemQ.Text = ResourceStrings.GetString(634814386)
                    SetVisibleControls(3)

                Case 5
                    .ClickMenuItemS.Text = ResourceStrings.GetString(634814360)
                    .ClickMenuItemR.Text = ResourceStrings.GetString(634814337)
                    .ClickMenuItemQ.Text = ResourceStrings.GetString(634804917)
                    SetVisibleControls(3)

                Case 6
                    .ClickMenuItemS.Text = ResourceStrings.GetString(634793335)
                    .ClickMenuItemR.Text = ResourceStrings.GetString(634806687)
                    .ClickMenuItemQ.Text = ResourceStrings.GetString(634814058)
                    SetVisibleControls(3)

                Case 7
                    .ClickMenuItemS.Text = ResourceStrings.GetString(634814044)
                    .ClickMenuItemR.Text = ResourceStrings.GetString(634813989)
                    .ClickMenuItemQ.Text = ResourceStrings.GetString(634814205)
                    SetVisibleControls(3)

                Case 8
                    .ClickMenuItemS.Text = ResourceStrings.GetString(634814163)
                    .ClickMenuItemR.Text = ResourceStrings.GetString(634813595)
                    .ClickMenuItemQ.Text = ResourceStrings.GetString(634814127)
                    .ClickMenuItemP.Text = ResourceStrings.GetString(634812794)
                    .HoverMenuItemD.Text = ResourceStrings.GetString(634812767)
                    SetVisibleControls(4)

                Case 9
                    .ClickMenuItemS.Text = ResourceStrings.GetString(634812733)
                    .ClickMenuItemR.Text = ResourceStrings.GetString(634813595)
                    .ClickMenuItemQ.Text = ResourceStrings.GetString(634812698)
                    SetVisibleControls(3)

                Case 10
                    .ClickMenuItemS.Text = ResourceStrings.GetString(634812915)
                    .ClickMenuItemR.Text = ResourceStrings.GetString(634812865)
                    .ClickMenuItemQ.Text = ResourceStrings.GetString(634813855)
                    SetVisibleControls(3)

                Case 11
                    .ClickMenuItemS.Text = ResourceStrings.GetString(634812829)
                    .ClickMenuItemR.Text = ResourceStrings.GetString(634812532)
                    .ClickMenuItemQ.Text = ResourceStrings.GetString(634812487)
                    .ClickMenuItemP.Text = ResourceStrings.GetString(634812432)
                    SetVisibleControls(4)

                Case 12
                    .ClickMenuItemS.Text = ResourceStrings.GetString(634812651)
                    .ClickMenuItemR.Text = ResourceStrings.GetString(634812630)
                    .ClickMenuItemQ.Text = ResourceStrings.GetString(634812562)
                    .ClickMenuItemP.Text = ResourceStrings.GetString(634812794)
                    .HoverMenuItemD.Text = ResourceStrings.GetString(634812767)
                    SetVisibleControls(5)

                Case 13
                    .ClickMenuItemS.Text = ResourceStrings.GetString(634813300)
                    .ClickMenuItemR.Text = ResourceStrings.GetString(634813264)
                    .ClickMenuItemQ.Text = ResourceStrings.GetString(634812562)
                    .ClickMenuItemP.Text = ResourceStrings.GetString(634812794)
                    .HoverMenuItemD.Text = ResourceStrings.GetString(634812767)
                    SetVisibleControls(5)

                Case 14
                    .ClickMenuItemS.Text = ResourceStrings.GetString(634813212)
                    .ClickMenuItemR.Text = ResourceStrings.GetString(634813416)
                    .ClickMenuItemQ.Text = ResourceStrings.GetString(634813388)
                    .ClickMenuItemP.Text = ResourceStrings.GetString(634813315)
                    SetVisibleControls(4)

                Case 15
                    .ClickMenuItemS.Text = ResourceStrings.GetString(634813019)
                    .ClickMenuItemR.Text = ResourceStrings.GetString(634812973)
                    .ClickMenuItemQ.Text = ResourceStrings.GetString(634813162)
                    .ClickMenuItemP.Text = ResourceStrings.GetString(634813315)
                    .HoverMenuItemD.Text = ResourceStrings.GetString(634813129)
                    SetVisibleControls(5)

                Case 16
                    .ClickMenuItemS.Text = ResourceStrings.GetString(634813078)
                    .ClickMenuItemR.Text = ResourceStrings.GetString(634881393)
                    .ClickMenuItemQ.Text = ResourceStrings.GetString(634881361)
                    .ClickMenuItemP.Text = ResourceStrings.GetString(634846434)
                    .HoverMenuItemD.Text = ResourceStrings.GetString(634783801)
                    SetVisibleControls(5)

                Case 17
                    .ClickMenuItemS.Text = ResourceStrings.GetString(634788346)
                    .ClickMenuItemR.Text = ResourceStrings.GetString(634881298)
                    .ClickMenuItemQ.Text = ResourceStrings.GetString(634881361)
                    .ClickMenuItemP.Text = ResourceStrings.GetString(634813315)
                    SetVisibleControls(4)

                Case 18
                    .ClickMenuItemS.Text = ResourceStrings.GetString(634881496)
                    .ClickMenuItemR.Text = ResourceStrings.GetString(634881442)
                    .ClickMenuItemQ.Text = ResourceStrings.GetString(634881130)
                    .ClickMenuItemP.Text = ResourceStrings.GetString(634881086)
                    SetVisibleControls(4)

                Case 19
                    .ClickMenuItemS.Text = ResourceStrings.GetString(634881026)
                    .ClickMenuItemR.Text = ResourceStrings.GetString(634881442)
                    .ClickMenuItemQ.Text = ResourceStrings.GetString(634881246)
                    .ClickMenuItemP.Text = ResourceStrings.GetString(634881086)
                    SetVisibleControls(4)

                Case 20
                    .ClickMenuItemS.Text = ResourceStrings.GetString(634881194)
                    .ClickMenuItemR.Text = ResourceStrings.GetString(634813595)
                    .ClickMenuItemQ.Text = ResourceStrings.GetString(634881162)
                    .ClickMenuItemP.Text = ResourceStrings.GetString(634881442)
                    .HoverMenuItemD.Text = ResourceStrings.GetString(634881086)
                    SetVisibleControls(5)

                Case 21
                    .ClickMenuItemS.Text = ResourceStrings.GetString(634881194)
                    .ClickMenuItemR.Text = ResourceStrings.GetString(634813595)
                    .ClickMenuItemQ.Text = ResourceStrings.GetString(634881865)
                    .ClickMenuItemP.Text = ResourceStrings.GetString(634881442)
                    .HoverMenuItemD.Text = ResourceStrings.GetString(634881086)
                    SetVisibleControls(5)

                Case 22
                    .ClickMenuItemS.Text = ResourceStrings.GetString(634881802)
                    .ClickMenuItemR.Text = ResourceStrings.GetString(634881162)
                    .ClickMenuItemQ.Text = ResourceStrings.GetString(634881865)
                    SetVisibleControls(3)

                Case 23
                    .ClickMenuItemS.Text = ResourceStrings.GetString(634881496)
                    .ClickMenuItemR.Text = ResourceStrings.GetString(634882033)
                    .ClickMenuItemQ.Text = ResourceStrings.GetString(634881988)
                    .ClickMenuItemP.Text = ResourceStrings.GetString(634881934)
                    SetVisibleControls(4)

                Case 24
                    .ClickMenuItemS.Text = ResourceStrings.GetString(634881496)
                    .ClickMenuItemR.Text = ResourceStrings.GetString(634882033)
                    .ClickMenuItemQ.Text = ResourceStrings.GetString(634881629)
                    .ClickMenuItemP.Text = ResourceStrings.GetString(634881934)
                    .HoverMenuItemD.Text = ResourceStrings.GetString(634881571)
                    SetVisibleControls(5)

                Case 25
                    .ClickMenuItemS.Text = ResourceStrings.GetString(634881770)
                    .ClickMenuItemR.Text = ResourceStrings.GetString(634881162)
                    .ClickMenuItemQ.Text = ResourceStrings.GetString(634881865)
                    SetVisibleControls(3)

            End Select

        End With

    End Sub

End Module
