Partial Module FormulaSolver


    ''' <summary>
    ''' c picks the preset. As a Byte it is always 0 to 255. A value with no Case below changes no
    ''' label and no visible count, and leaves only the default caption set at the start. Labels are
    ''' filled in the order EquationLabel2, EquationLabel1, LabelEleven, LabelTen, then LabelNine.
    ''' The count passed to SetVisibleControls in each branch equals the number of these that the
    ''' branch writes.
    ''' </summary>
    Public Sub ApplyPreset(ByVal c As Byte)

        ' This is set before the Select so that every path ends with a defined caption instead of
        ' the one left by the previous preset. That includes values with no branch and branches
        ' that assign no caption of their own. Branches that do set a caption overwrite this one.
        _captionText = ResourceStrings.GetString(634842959)
        ' Every label is written on the default instance of MainForm. A preset applied here
        ' appears only on that instance, not on a MainForm created separately with New.
        With WindowsApplication4.MainForm.DefInstance

            ' The Case values are distinct, so the order of the branches does not matter. The
            ' listing runs from 79 down to 53 and then from 1 up to 51. Values such as 0, 19, 28,
            ' 33, 41, 47, 52, 60, 64, 70, 76 and anything above 79 have no branch.
            Select Case c
                ' The presets from 79 down to 65 write labels only, so they keep the default
                ' caption from the top of the method.
                Case 79
                    ' SetVisibleControls runs before any text is written. Labels past the count
                    ' passed are not written in this branch, so they keep whatever text an earlier
                    ' preset gave them.
                    SetVisibleControls(2)
                    ' Six presets pass 2 and so write only EquationLabel2 and EquationLabel1: 79,
                    ' 77, 31, 44, 45 and 51. For example, ApplyPreset(54) followed by
                    ' ApplyPreset(79) leaves LabelEleven, LabelTen and LabelNine holding the texts
                    ' of 634804917, 634808193 and 634808070 from preset 54.
                    .EquationLabel2.Text = ResourceStrings.GetString(634804372)
                    .EquationLabel1.Text = ResourceStrings.GetString(634805072)

                ' Presets 79, 78 and 77 take every label from ids that no other branch reads.
                ' Their resources can be edited without changing any other preset.
                Case 78
                    SetVisibleControls(3)
                    .EquationLabel2.Text = ResourceStrings.GetString(634805003)
                    .EquationLabel1.Text = ResourceStrings.GetString(634805201)
                    .LabelEleven.Text = ResourceStrings.GetString(634805191)

                Case 77
                    ' This branch passes 2 like 79. After 78, LabelEleven keeps the text of
                    ' 634805191, because this branch does not write it.
                    SetVisibleControls(2)
                    .EquationLabel2.Text = ResourceStrings.GetString(634805151)
                    .EquationLabel1.Text = ResourceStrings.GetString(634804836)

                Case 75
                    SetVisibleControls(3)
                    ' The first two ids here, 634804764 and 634804982, are used by 75 alone. Only
                    ' its LabelEleven id is shared.
                    .EquationLabel2.Text = ResourceStrings.GetString(634804764)
                    .EquationLabel1.Text = ResourceStrings.GetString(634804982)
                    ' This resource id also serves 72, 69, 66, 63, 62, 59, 58, 54, 53, 1, 3 and 4,
                    ' in slot Q, P or S depending on the preset. Changing that resource changes
                    ' the label in all of them.
                    .LabelEleven.Text = ResourceStrings.GetString(634804917)

                Case 74
                    SetVisibleControls(3)
                    .EquationLabel2.Text = ResourceStrings.GetString(634804889)
                    ' The id 634807674 also fills EquationLabel1 in 72, so editing that resource
                    ' changes both presets.
                    .EquationLabel1.Text = ResourceStrings.GetString(634807674)
                    ' The id 634807652 is LabelEleven in both 74 and 68, so these two presets
                    ' share that label text.
                    .LabelEleven.Text = ResourceStrings.GetString(634807652)

                Case 73
                    ' P is written only in branches that pass 4 or 5, and LabelNine only in
                    ' branches that pass 5. Keep the count and the set of labels written in step
                    ' when adding a slot to a preset.
                    SetVisibleControls(4)
                    .EquationLabel2.Text = ResourceStrings.GetString(634807614)
                    ' The id 634807580 fills EquationLabel1 here but LabelEleven in 71. The same
                    ' resource can land in a different slot depending on the preset.
                    .EquationLabel1.Text = ResourceStrings.GetString(634807580)
                    ' Presets 73 and 67 write the same ids, 634807794 and 634807764, into
                    ' LabelEleven and LabelTen. They differ only in their first two labels.
                    .LabelEleven.Text = ResourceStrings.GetString(634807794)
                    .LabelTen.Text = ResourceStrings.GetString(634807764)

                Case 72
                    ' Preset 72 combines ids from its neighbours: EquationLabel1 matches 74 and
                    ' LabelEleven matches 75. Only its EquationLabel2 id, 634807417, appears in no
                    ' other branch.
                    SetVisibleControls(3)
                    .EquationLabel2.Text = ResourceStrings.GetString(634807417)
                    .EquationLabel1.Text = ResourceStrings.GetString(634807674)
                    .LabelEleven.Text = ResourceStrings.GetString(634804917)

                Case 71
                    SetVisibleControls(3)
                    .EquationLabel2.Text = ResourceStrings.GetString(634807363)
                    ' The id 634807317 is EquationLabel1 in both 71 and 65.
                    .EquationLabel1.Text = ResourceStrings.GetString(634807317)
                    .LabelEleven.Text = ResourceStrings.GetString(634807580)

                Case 69
                    SetVisibleControls(3)
                    ' The id 634807519 is EquationLabel1 here and EquationLabel2 in 68, so 68 and
                    ' 69 show that text in different positions.
                    .EquationLabel2.Text = ResourceStrings.GetString(634807539)
                    .EquationLabel1.Text = ResourceStrings.GetString(634807519)
                    .LabelEleven.Text = ResourceStrings.GetString(634804917)

                Case 68
                    SetVisibleControls(3)
                    .EquationLabel2.Text = ResourceStrings.GetString(634807519)
                    ' The id 634807494 fills three nearby presets in different slots:
                    ' EquationLabel1 in 68 and 66, and EquationLabel2 in 65.
                    .EquationLabel1.Text = ResourceStrings.GetString(634807494)
                    .LabelEleven.Text = ResourceStrings.GetString(634807652)

                Case 67
                    ' Only two presets between 79 and 65 pass 4: this one and 73. Both also write
                    ' LabelTen.
                    SetVisibleControls(4)
                    .EquationLabel2.Text = ResourceStrings.GetString(634807459)
                    ' The id 634807444 is EquationLabel1 here and LabelEleven in 65.
                    .EquationLabel1.Text = ResourceStrings.GetString(634807444)
                    .LabelEleven.Text = ResourceStrings.GetString(634807794)
                    .LabelTen.Text = ResourceStrings.GetString(634807764)

                Case 66
                    SetVisibleControls(3)
                    ' The id 634808171 is read only by preset 66. Its other two ids are shared,
                    ' 634807494 with 68 and 65, and 634804917 with the wider group.
                    .EquationLabel2.Text = ResourceStrings.GetString(634808171)
                    .EquationLabel1.Text = ResourceStrings.GetString(634807494)
                    .LabelEleven.Text = ResourceStrings.GetString(634804917)

                Case 65
                    ' Preset 65 introduces no new resource. All three of its ids come from other
                    ' branches: 634807494 from 68 and 66, 634807317 from 71, and 634807444 from
                    ' 67.
                    SetVisibleControls(3)
                    .EquationLabel2.Text = ResourceStrings.GetString(634807494)
                    .EquationLabel1.Text = ResourceStrings.GetString(634807317)
                    .LabelEleven.Text = ResourceStrings.GetString(634807444)

                Case 63
                    SetVisibleControls(4)
                    ' The id 634808097 fills EquationLabel1 in 63, 61 and every branch from 59
                    ' down to 53. Preset 62 is the only branch in that range with a different
                    ' EquationLabel1.
                    .EquationLabel2.Text = ResourceStrings.GetString(634808123)
                    .EquationLabel1.Text = ResourceStrings.GetString(634808097)
                    .LabelEleven.Text = ResourceStrings.GetString(634808070)
                    ' Only three presets put 634804917 into LabelTen: 63, 1 and 3.
                    .LabelTen.Text = ResourceStrings.GetString(634804917)
                    ' From 63 down to 53 every branch replaces the default caption. The branches
                    ' 63 to 61 share one caption id and 59 to 53 share another, so editing either
                    ' resource renames the whole group.
                    _captionText = ResourceStrings.GetString(634808279)

                Case 62
                    ' Preset 62 is the only branch from 63 to 53 that passes 3. LabelTen therefore
                    ' keeps the text of whatever preset ran before it.
                    SetVisibleControls(3)
                    .EquationLabel2.Text = ResourceStrings.GetString(634808260)
                    .EquationLabel1.Text = ResourceStrings.GetString(634808070)
                    .LabelEleven.Text = ResourceStrings.GetString(634804917)
                    _captionText = ResourceStrings.GetString(634808279)

                Case 61
                    SetVisibleControls(4)
                    .EquationLabel2.Text = ResourceStrings.GetString(634808229)
                    .EquationLabel1.Text = ResourceStrings.GetString(634808097)
                    ' The id 634808260 sits in LabelEleven here, but in EquationLabel2 in 62, 56
                    ' and 54, and in LabelTen in 55. The id 634808229 is EquationLabel2 both here
                    ' and in 53.
                    .LabelEleven.Text = ResourceStrings.GetString(634808260)
                    .LabelTen.Text = ResourceStrings.GetString(634808070)
                    _captionText = ResourceStrings.GetString(634808279)

                Case 59
                    SetVisibleControls(4)
                    ' Presets 59 through 56 differ only in EquationLabel2, which holds 634804917,
                    ' 634804917, 634807895 and 634808260 in turn. Their other three labels and
                    ' their caption are identical.
                    .EquationLabel2.Text = ResourceStrings.GetString(634804917)
                    .EquationLabel1.Text = ResourceStrings.GetString(634808097)
                    .LabelEleven.Text = ResourceStrings.GetString(634808193)
                    .LabelTen.Text = ResourceStrings.GetString(634808070)
                    _captionText = ResourceStrings.GetString(634807905)

                ' 58 and 59 write the same ids into the same slots and set the same caption. They
                ' are separate branches, so an edit to one does not carry over to the other.
                Case 58
                    SetVisibleControls(4)
                    .EquationLabel2.Text = ResourceStrings.GetString(634804917)
                    .EquationLabel1.Text = ResourceStrings.GetString(634808097)
                    .LabelEleven.Text = ResourceStrings.GetString(634808193)
                    .LabelTen.Text = ResourceStrings.GetString(634808070)
                    _captionText = ResourceStrings.GetString(634807905)

                Case 57
                    SetVisibleControls(4)
                    ' The id 634807895 is read by preset 57 alone. It is the only label resource
                    ' in the 59 to 53 group that no other preset uses.
                    .EquationLabel2.Text = ResourceStrings.GetString(634807895)
                    .EquationLabel1.Text = ResourceStrings.GetString(634808097)
                    .LabelEleven.Text = ResourceStrings.GetString(634808193)
                    .LabelTen.Text = ResourceStrings.GetString(634808070)
                    _captionText = ResourceStrings.GetString(634807905)

                Case 56
                    SetVisibleControls(4)
                    .EquationLabel2.Text = ResourceStrings.GetString(634808260)
                    .EquationLabel1.Text = ResourceStrings.GetString(634808097)
                    .LabelEleven.Text = ResourceStrings.GetString(634808193)
                    ' The id 634808070 sits in LabelTen for 61 and for 59 to 56, in LabelEleven
                    ' for 55 and in LabelNine for 54. Its slot follows how many labels the preset
                    ' fills.
                    .LabelTen.Text = ResourceStrings.GetString(634808070)
                    _captionText = ResourceStrings.GetString(634807905)

                Case 55
                    SetVisibleControls(4)
                    .EquationLabel2.Text = ResourceStrings.GetString(634808123)
                    .EquationLabel1.Text = ResourceStrings.GetString(634808097)
                    .LabelEleven.Text = ResourceStrings.GetString(634808070)
                    ' Preset 55 repeats the first three ids of 63 but puts 634808260 in LabelTen
                    ' and takes the 59 to 53 caption. It therefore never shows the same screen as
                    ' 63.
                    .LabelTen.Text = ResourceStrings.GetString(634808260)
                    _captionText = ResourceStrings.GetString(634807905)

                Case 54
                    ' In a five-input preset the fifth label is LabelNine. The presets that pass 5 are 54, 12, 14, 16, 26, 39 and 40.
                    SetVisibleControls(5)
                    .EquationLabel2.Text = ResourceStrings.GetString(634808260)
                    .EquationLabel1.Text = ResourceStrings.GetString(634808097)
                    .LabelEleven.Text = ResourceStrings.GetString(634804917)
                    .LabelTen.Text = ResourceStrings.GetString(634808193)
                    ' ApplyPreset(54) runs as follows. _captionText first takes the default,
                    ' SetVisibleControls(5) runs, and the five labels receive 634808260,
                    ' 634808097, 634804917, 634808193 and 634808070 in turn. The caption then
                    ' becomes 634807905.
                    .LabelNine.Text = ResourceStrings.GetString(634808070)
                    _captionText = ResourceStrings.GetString(634807905)

                Case 53
                    SetVisibleControls(4)
                    ' Preset 53 matches 54 in its first four slots except EquationLabel2, which
                    ' holds 634808229 instead of 634808260. Because 53 passes 4, going from 54 to
                    ' 53 leaves LabelNine with the text of 634808070.
                    .EquationLabel2.Text = ResourceStrings.GetString(634808229)
                    .EquationLabel1.Text = ResourceStrings.GetString(634808097)
                    .LabelEleven.Text = ResourceStrings.GetString(634804917)
                    .LabelTen.Text = ResourceStrings.GetString(634808193)
                    _captionText = ResourceStrings.GetString(634807905)

                ' From 1 to 51 every branch sets its own caption except 17. Several runs share one
                ' caption id: 1 to 3, 9 with 11, 20 to 23, 24 to 25, 26 to 27, 34 to 36, 37 to 40,
                ' 42 to 46 and 48 to 51.
                Case 1
                    SetVisibleControls(4)
                    ' Presets 1, 2 and 3 all use 634807858 for EquationLabel1 and 634808193 for
                    ' LabelEleven. Preset 2 differs from 1 only in LabelTen, and preset 3 differs
                    ' from 1 only in EquationLabel2.
                    .EquationLabel2.Text = ResourceStrings.GetString(634787711)
                    .EquationLabel1.Text = ResourceStrings.GetString(634807858)
                    .LabelEleven.Text = ResourceStrings.GetString(634808193)
                    .LabelTen.Text = ResourceStrings.GetString(634804917)
                    _captionText = ResourceStrings.GetString(634807824)

                Case 2
                    SetVisibleControls(4)
                    .EquationLabel2.Text = ResourceStrings.GetString(634787711)
                    .EquationLabel1.Text = ResourceStrings.GetString(634807858)
                    .LabelEleven.Text = ResourceStrings.GetString(634808193)
                    ' The id 634808229 moves between slots across these presets: LabelTen in 2,
                    ' EquationLabel2 in 3 and EquationLabel1 in 4.
                    .LabelTen.Text = ResourceStrings.GetString(634808229)
                    _captionText = ResourceStrings.GetString(634807824)

                Case 3
                    SetVisibleControls(4)
                    .EquationLabel2.Text = ResourceStrings.GetString(634808229)
                    .EquationLabel1.Text = ResourceStrings.GetString(634807858)
                    .LabelEleven.Text = ResourceStrings.GetString(634808193)
                    .LabelTen.Text = ResourceStrings.GetString(634804917)
                    _captionText = ResourceStrings.GetString(634807824)

                Case 4
                    SetVisibleControls(3)
                    ' Preset 4 drops to three labels and has its own caption, 634807812. It still
                    ' reuses 634787711, 634808229 and 634804917 from presets 1 to 3.
                    .EquationLabel2.Text = ResourceStrings.GetString(634787711)
                    .EquationLabel1.Text = ResourceStrings.GetString(634808229)
                    .LabelEleven.Text = ResourceStrings.GetString(634804917)
                    _captionText = ResourceStrings.GetString(634807812)

                Case 5
                    SetVisibleControls(3)
                    ' Both ids here reappear later. 634808042 is EquationLabel1 in 9 and 10, and
                    ' 634808029 is EquationLabel1 in 7 and 8.
                    .EquationLabel2.Text = ResourceStrings.GetString(634808042)
                    .EquationLabel1.Text = ResourceStrings.GetString(634808029)
                    .LabelEleven.Text = ResourceStrings.GetString(634808193)
                    _captionText = ResourceStrings.GetString(634808000)

                Case 6
                    SetVisibleControls(3)
                    .EquationLabel2.Text = ResourceStrings.GetString(634808193)
                    .EquationLabel1.Text = ResourceStrings.GetString(634787711)
                    ' The id 634793009 is LabelEleven here, EquationLabel1 in 35, 36 and 50, and
                    ' LabelTen in 48 and 49.
                    .LabelEleven.Text = ResourceStrings.GetString(634793009)
                    _captionText = ResourceStrings.GetString(634807988)

                Case 7
                    SetVisibleControls(3)
                    .EquationLabel2.Text = ResourceStrings.GetString(634807960)
                    .EquationLabel1.Text = ResourceStrings.GetString(634808029)
                    ' The id 634787711 is EquationLabel2 in 1, 2, 4 and 50, EquationLabel1 in 6,
                    ' and LabelEleven here and in 49.
                    .LabelEleven.Text = ResourceStrings.GetString(634787711)
                    _captionText = ResourceStrings.GetString(634806649)

                Case 8
                    SetVisibleControls(4)
                    .EquationLabel2.Text = ResourceStrings.GetString(634806632)
                    .EquationLabel1.Text = ResourceStrings.GetString(634808029)
                    ' Apart from EquationLabel1, every id preset 8 uses appears in no other
                    ' branch. That covers 634806632, 634788669, 634801212 and the caption
                    ' 634806607.
                    .LabelEleven.Text = ResourceStrings.GetString(634788669)
                    .LabelTen.Text = ResourceStrings.GetString(634801212)
                    _captionText = ResourceStrings.GetString(634806607)

                Case 9
                    SetVisibleControls(3)
                    .EquationLabel2.Text = ResourceStrings.GetString(634806590)
                    .EquationLabel1.Text = ResourceStrings.GetString(634808042)
                    .LabelEleven.Text = ResourceStrings.GetString(634808229)
                    ' The caption id 634806567 is shared with 11 but not with 10, which lies
                    ' between them. Preset 10 has its own caption, 634806777.
                    _captionText = ResourceStrings.GetString(634806567)

                Case 10
                    SetVisibleControls(3)
                    .EquationLabel2.Text = ResourceStrings.GetString(634806549)
                    .EquationLabel1.Text = ResourceStrings.GetString(634808042)
                    ' Presets 9 and 10 differ only in EquationLabel2 and the caption. Both use
                    ' 634808042 for EquationLabel1 and 634808229 for LabelEleven.
                    .LabelEleven.Text = ResourceStrings.GetString(634808229)
                    _captionText = ResourceStrings.GetString(634806777)

                Case 11
                    SetVisibleControls(3)
                    .EquationLabel2.Text = ResourceStrings.GetString(634806766)
                    ' Preset 11 shares no label id with 9. The only thing the two have in common
                    ' is the caption.
                    .EquationLabel1.Text = ResourceStrings.GetString(634806738)
                    .LabelEleven.Text = ResourceStrings.GetString(634806724)
                    _captionText = ResourceStrings.GetString(634806567)

                Case 12
                    SetVisibleControls(5)
                    .EquationLabel2.Text = ResourceStrings.GetString(634806687)
                    .EquationLabel1.Text = ResourceStrings.GetString(634806658)
                    .LabelEleven.Text = ResourceStrings.GetString(634806370)
                    .LabelTen.Text = ResourceStrings.GetString(634806336)
                    ' LabelNine reuses 634808229, the id seen in 2, 3, 4, 9 and 10. The other four
                    ' label ids and the caption 634806310 appear in no other branch.
                    .LabelNine.Text = ResourceStrings.GetString(634808229)
                    _captionText = ResourceStrings.GetString(634806310)

                Case 13
                    SetVisibleControls(3)
                    .EquationLabel2.Text = ResourceStrings.GetString(634806283)
                    ' The id 634806525 is EquationLabel1 here and in 40, 42, 48 and 49, and
                    ' LabelEleven in 46.
                    .EquationLabel1.Text = ResourceStrings.GetString(634806525)
                    .LabelEleven.Text = ResourceStrings.GetString(634806496)
                    _captionText = ResourceStrings.GetString(634806464)

                Case 14
                    SetVisibleControls(5)
                    .EquationLabel2.Text = ResourceStrings.GetString(634806454)
                    ' Presets 14, 15 and 16 all put 634806411 in EquationLabel1, and 14 and 16
                    ' both end with 634807061 in LabelNine. Even so, each of the three sets a
                    ' different caption.
                    .EquationLabel1.Text = ResourceStrings.GetString(634806411)
                    .LabelEleven.Text = ResourceStrings.GetString(634807141)
                    .LabelTen.Text = ResourceStrings.GetString(634807101)
                    .LabelNine.Text = ResourceStrings.GetString(634807061)
                    _captionText = ResourceStrings.GetString(634807277)

                Case 15
                    ' Preset 15 passes 4 even though its neighbours 14 and 16 pass 5. Going to 15
                    ' from either of them leaves LabelNine holding the text of 634807061.
                    SetVisibleControls(4)
                    .EquationLabel2.Text = ResourceStrings.GetString(634807248)
                    .EquationLabel1.Text = ResourceStrings.GetString(634806411)
                    .LabelEleven.Text = ResourceStrings.GetString(634807216)
                    .LabelTen.Text = ResourceStrings.GetString(634807185)
                    _captionText = ResourceStrings.GetString(634806877)

                Case 16
                    SetVisibleControls(5)
                    .EquationLabel2.Text = ResourceStrings.GetString(634806849)
                    .EquationLabel1.Text = ResourceStrings.GetString(634806411)
                    .LabelEleven.Text = ResourceStrings.GetString(634806816)
                    .LabelTen.Text = ResourceStrings.GetString(634807032)
                    .LabelNine.Text = ResourceStrings.GetString(634807061)
                    _captionText = ResourceStrings.GetString(634806992)

                ' This branch writes three labels but no caption, so it shows the default from the
                ' top of the method. Its neighbours 16 and 18 each set their own.
                Case 17
                    SetVisibleControls(3)
                    ' The id 634806980 is EquationLabel2 here and EquationLabel1 in 18.
                    .EquationLabel2.Text = ResourceStrings.GetString(634806980)
                    .EquationLabel1.Text = ResourceStrings.GetString(634806948)
                    .LabelEleven.Text = ResourceStrings.GetString(634806918)

                Case 18
                    SetVisibleControls(3)
                    .EquationLabel2.Text = ResourceStrings.GetString(634809697)
                    .EquationLabel1.Text = ResourceStrings.GetString(634806980)
                    .LabelEleven.Text = ResourceStrings.GetString(634809657)
                    _captionText = ResourceStrings.GetString(634809625)

                Case 20
                    SetVisibleControls(3)
                    ' The id 634809615 is EquationLabel2 in 20, 21, 30 and 31, and LabelEleven in
                    ' 24.
                    .EquationLabel2.Text = ResourceStrings.GetString(634809615)
                    .EquationLabel1.Text = ResourceStrings.GetString(634809835)
                    .LabelEleven.Text = ResourceStrings.GetString(634809794)
                    _captionText = ResourceStrings.GetString(634809752)

                Case 21
                    SetVisibleControls(4)
                    .EquationLabel2.Text = ResourceStrings.GetString(634809615)
                    ' Preset 21 is the only four-label preset from 20 to 23. Its ids 634809736,
                    ' 634809451 and 634809423 are read by no other branch.
                    .EquationLabel1.Text = ResourceStrings.GetString(634809736)
                    .LabelEleven.Text = ResourceStrings.GetString(634809451)
                    .LabelTen.Text = ResourceStrings.GetString(634809423)
                    _captionText = ResourceStrings.GetString(634809752)

                Case 22
                    SetVisibleControls(3)
                    ' From 22 to 27 every branch puts 634809379 in EquationLabel2. Those branches
                    ' still fall under three different caption ids.
                    .EquationLabel2.Text = ResourceStrings.GetString(634809379)
                    .EquationLabel1.Text = ResourceStrings.GetString(634809346)
                    .LabelEleven.Text = ResourceStrings.GetString(634809576)
                    _captionText = ResourceStrings.GetString(634809752)

                Case 23
                    SetVisibleControls(3)
                    ' Preset 23 repeats the EquationLabel1 and LabelEleven ids of 20 (634809835
                    ' and 634809794) and its caption. Only EquationLabel2 differs.
                    .EquationLabel2.Text = ResourceStrings.GetString(634809379)
                    .EquationLabel1.Text = ResourceStrings.GetString(634809835)
                    .LabelEleven.Text = ResourceStrings.GetString(634809794)
                    _captionText = ResourceStrings.GetString(634809752)

                Case 24
                    SetVisibleControls(3)
                    .EquationLabel2.Text = ResourceStrings.GetString(634809379)
                    .EquationLabel1.Text = ResourceStrings.GetString(634809550)
                    .LabelEleven.Text = ResourceStrings.GetString(634809615)
                    _captionText = ResourceStrings.GetString(634809519)

                Case 25
                    SetVisibleControls(3)
                    .EquationLabel2.Text = ResourceStrings.GetString(634809379)
                    .EquationLabel1.Text = ResourceStrings.GetString(634809550)
                    ' Presets 24 and 25 differ only in LabelEleven, which holds 634809615 in 24
                    ' and 634809502 in 25.
                    .LabelEleven.Text = ResourceStrings.GetString(634809502)
                    _captionText = ResourceStrings.GetString(634809519)

                Case 26
                    SetVisibleControls(5)
                    .EquationLabel2.Text = ResourceStrings.GetString(634809379)
                    .EquationLabel1.Text = ResourceStrings.GetString(634810234)
                    ' The id 634809550 moves from EquationLabel1 in 24 and 25 to LabelEleven here.
                    .LabelEleven.Text = ResourceStrings.GetString(634809550)
                    .LabelTen.Text = ResourceStrings.GetString(634810204)
                    .LabelNine.Text = ResourceStrings.GetString(634810175)
                    _captionText = ResourceStrings.GetString(634810138)

                Case 27
                    SetVisibleControls(3)
                    .EquationLabel2.Text = ResourceStrings.GetString(634809379)
                    .EquationLabel1.Text = ResourceStrings.GetString(634810120)
                    ' Preset 27 shares only EquationLabel2 and the caption with 26. Because it
                    ' passes 3, going from 26 to 27 leaves 26's LabelTen and LabelNine texts
                    ' (634810204 and 634810175) in place.
                    .LabelEleven.Text = ResourceStrings.GetString(634810348)
                    _captionText = ResourceStrings.GetString(634810138)

                ' This preset changes only the caption. It neither calls SetVisibleControls nor
                ' writes any label, so the visible count and every label text stay as the previous
                ' preset left them.
                Case 29
                    ' Applying 29 right after 26 leaves all five labels with 26's texts and the
                    ' count at 5. Only _captionText changes, from 634810138 to 634810304.
                    _captionText = ResourceStrings.GetString(634810304)

                Case 30
                    SetVisibleControls(3)
                    .EquationLabel2.Text = ResourceStrings.GetString(634809615)
                    ' Besides EquationLabel2, preset 30 uses ids found nowhere else: 634810293,
                    ' 634810249 and the caption 634809964.
                    .EquationLabel1.Text = ResourceStrings.GetString(634810293)
                    .LabelEleven.Text = ResourceStrings.GetString(634810249)
                    _captionText = ResourceStrings.GetString(634809964)

                Case 31
                    SetVisibleControls(2)
                    .EquationLabel2.Text = ResourceStrings.GetString(634809615)
                    .EquationLabel1.Text = ResourceStrings.GetString(634809936)
                    _captionText = ResourceStrings.GetString(634809909)

                Case 32
                    SetVisibleControls(4)
                    ' Preset 32 shares no id with any other branch, neither for a label nor for
                    ' the caption.
                    .EquationLabel2.Text = ResourceStrings.GetString(634809881)
                    .EquationLabel1.Text = ResourceStrings.GetString(634810091)
                    .LabelEleven.Text = ResourceStrings.GetString(634810054)
                    .LabelTen.Text = ResourceStrings.GetString(634809997)
                    _captionText = ResourceStrings.GetString(634808651)

                Case 34
                    SetVisibleControls(3)
                    .EquationLabel2.Text = ResourceStrings.GetString(634808632)
                    ' The id 634808595 fills EquationLabel1 here and LabelEleven in 36. The id
                    ' 634808828 fills LabelEleven here and LabelTen in 35.
                    .EquationLabel1.Text = ResourceStrings.GetString(634808595)
                    .LabelEleven.Text = ResourceStrings.GetString(634808828)
                    _captionText = ResourceStrings.GetString(634808782)

                Case 35
                    SetVisibleControls(4)
                    ' Presets 35 and 36 share EquationLabel2 and EquationLabel1 (634808765 and
                    ' 634793009). Preset 35 adds 634808734 and 634808828, while 36 takes 634808595
                    ' as its third label.
                    .EquationLabel2.Text = ResourceStrings.GetString(634808765)
                    .EquationLabel1.Text = ResourceStrings.GetString(634793009)
                    .LabelEleven.Text = ResourceStrings.GetString(634808734)
                    .LabelTen.Text = ResourceStrings.GetString(634808828)
                    _captionText = ResourceStrings.GetString(634808782)

                Case 36
                    SetVisibleControls(3)
                    .EquationLabel2.Text = ResourceStrings.GetString(634808765)
                    .EquationLabel1.Text = ResourceStrings.GetString(634793009)
                    .LabelEleven.Text = ResourceStrings.GetString(634808595)
                    _captionText = ResourceStrings.GetString(634808782)

                Case 37
                    SetVisibleControls(3)
                    ' The id 634808632 is also EquationLabel2 in 34, but this preset belongs to
                    ' the next caption run.
                    .EquationLabel2.Text = ResourceStrings.GetString(634808632)
                    .EquationLabel1.Text = ResourceStrings.GetString(634808434)
                    .LabelEleven.Text = ResourceStrings.GetString(634808420)
                    _captionText = ResourceStrings.GetString(634808361)

                Case 38
                    SetVisibleControls(4)
                    .EquationLabel2.Text = ResourceStrings.GetString(634808344)
                    .EquationLabel1.Text = ResourceStrings.GetString(634808562)
                    ' Presets 38, 39 and 40 all use 634808070, 634808562 and 634808533, each time
                    ' in a different arrangement of slots. For example, 634808533 is LabelTen
                    ' here, LabelEleven in 39 and LabelNine in 40.
                    .LabelEleven.Text = ResourceStrings.GetString(634808070)
                    .LabelTen.Text = ResourceStrings.GetString(634808533)
                    _captionText = ResourceStrings.GetString(634808361)

                Case 39
                    SetVisibleControls(5)
                    .EquationLabel2.Text = ResourceStrings.GetString(634808499)
                    .EquationLabel1.Text = ResourceStrings.GetString(634808070)
                    .LabelEleven.Text = ResourceStrings.GetString(634808533)
                    .LabelTen.Text = ResourceStrings.GetString(634808562)
                    ' The id 634808469 is read only by preset 39. Preset 40 also passes 5, so
                    ' moving between 39 and 40 rewrites all five labels.
                    .LabelNine.Text = ResourceStrings.GetString(634808469)
                    _captionText = ResourceStrings.GetString(634808361)

                Case 40
                    SetVisibleControls(5)
                    .EquationLabel2.Text = ResourceStrings.GetString(634809185)
                    .EquationLabel1.Text = ResourceStrings.GetString(634806525)
                    .LabelEleven.Text = ResourceStrings.GetString(634808070)
                    .LabelTen.Text = ResourceStrings.GetString(634808562)
                    .LabelNine.Text = ResourceStrings.GetString(634808533)
                    _captionText = ResourceStrings.GetString(634808361)

                Case 42
                    SetVisibleControls(3)
                    .EquationLabel2.Text = ResourceStrings.GetString(634809147)
                    .EquationLabel1.Text = ResourceStrings.GetString(634806525)
                    ' The id 634809114 moves through this group: LabelEleven in 42, EquationLabel2
                    ' in 43 and EquationLabel1 in 46.
                    .LabelEleven.Text = ResourceStrings.GetString(634809114)
                    _captionText = ResourceStrings.GetString(634809342)

                Case 43
                    SetVisibleControls(3)
                    .EquationLabel2.Text = ResourceStrings.GetString(634809114)
                    ' The id 634806549 is EquationLabel1 here, and EquationLabel2 in 46 and in 10.
                    .EquationLabel1.Text = ResourceStrings.GetString(634806549)
                    .LabelEleven.Text = ResourceStrings.GetString(634809315)
                    _captionText = ResourceStrings.GetString(634809342)

                Case 44
                    SetVisibleControls(2)
                    .EquationLabel2.Text = ResourceStrings.GetString(634809286)
                    ' The id 634809286 is EquationLabel2 in 44 and EquationLabel1 in 45. Both
                    ' presets pass 2, so LabelEleven keeps the text left by the preset applied
                    ' before them.
                    .EquationLabel1.Text = ResourceStrings.GetString(634809251)
                    _captionText = ResourceStrings.GetString(634809342)

                Case 45
                    SetVisibleControls(2)
                    .EquationLabel2.Text = ResourceStrings.GetString(634809218)
                    .EquationLabel1.Text = ResourceStrings.GetString(634809286)
                    _captionText = ResourceStrings.GetString(634809342)

                Case 46
                    SetVisibleControls(3)
                    ' Preset 46 uses only ids that already appear in 42 and 43 (634806549,
                    ' 634809114 and 634806525), arranged in a different order.
                    .EquationLabel2.Text = ResourceStrings.GetString(634806549)
                    .EquationLabel1.Text = ResourceStrings.GetString(634809114)
                    .LabelEleven.Text = ResourceStrings.GetString(634806525)
                    _captionText = ResourceStrings.GetString(634809342)

                Case 48
                    SetVisibleControls(4)
                    .EquationLabel2.Text = ResourceStrings.GetString(634808928)
                    .EquationLabel1.Text = ResourceStrings.GetString(634806525)
                    .LabelEleven.Text = ResourceStrings.GetString(634808734)
                    .LabelTen.Text = ResourceStrings.GetString(634793009)
                    _captionText = ResourceStrings.GetString(634808902)

                Case 49
                    SetVisibleControls(4)
                    .EquationLabel2.Text = ResourceStrings.GetString(634808928)
                    .EquationLabel1.Text = ResourceStrings.GetString(634806525)
                    ' Presets 48 and 49 differ only in LabelEleven: 634808734, which is shared
                    ' with 35, against 634787711.
                    .LabelEleven.Text = ResourceStrings.GetString(634787711)
                    .LabelTen.Text = ResourceStrings.GetString(634793009)
                    _captionText = ResourceStrings.GetString(634808902)

                Case 50
                    SetVisibleControls(3)
                    .EquationLabel2.Text = ResourceStrings.GetString(634787711)
                    .EquationLabel1.Text = ResourceStrings.GetString(634793009)
                    ' The id 634808875 is LabelEleven here and EquationLabel1 in 51.
                    .LabelEleven.Text = ResourceStrings.GetString(634808875)
                    _captionText = ResourceStrings.GetString(634808902)

                Case 51
                    SetVisibleControls(2)
                    ' Going from 50 to 51 lowers the count from 3 to 2 and rewrites the first two
                    ' labels. LabelEleven still holds the text of 634808875 from 50, the same id
                    ' that 51 puts into EquationLabel1.
                    .EquationLabel2.Text = ResourceStrings.GetString(634808860)
                    .EquationLabel1.Text = ResourceStrings.GetString(634808875)
                    _captionText = ResourceStrings.GetString(634808902)

            End Select

        End With
    End Sub


End Module
