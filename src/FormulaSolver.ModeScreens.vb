''' <summary>
''' Switches the single main form instance, MainForm.DefInstance, between seven mode screens and a
''' convert panel by toggling control visibility and assigning text returned by ResourceStrings.caq.
''' ShowModeScreen first clears through ResetSolutionTexts and HideAllResultControls and applies
''' shared defaults. It then shows only the controls its mode case needs and ends each case by
''' calling calc_chem on the form. HideAllResultControls hides every control any mode case shows, so
''' switching modes leaves none of the previous mode's controls on screen. ShowMenuPanel goes the
''' other way: it hides the mode selector and brings ConvertPanel to the front before ShowControls
''' runs.
''' </summary>
Module FormulaSolver

    ''' <summary>
    ''' Builds the screen for modes 1 to 7. Any other Byte value (0 or 8 to 255) matches no case, so
    ''' the form keeps every result control hidden and the shared defaults applied, and calc_chem is
    ''' not called.
    ''' </summary>
    Public Sub ShowModeScreen(ByVal mode As Byte)
        ' The four parts start from the same key as the default SeventhMenuItem text. A case
        ' overwrites two to four of them and joins them into SeventhMenuItem.Text; part4 is
        ' assigned and joined only in modes 4 and 5.
        Dim part1 As String = ResourceStrings.caq(634698752)
        Dim part2 As String = ResourceStrings.caq(634698752)
        Dim part3 As String = ResourceStrings.caq(634698752)
        Dim part4 As String = ResourceStrings.caq(634698752)
        ' Clearing comes before the With block because HideAllResultControls drops everything the
        ' previous mode showed, so each case below only has to switch on its own controls.
        ResetSolutionTexts()
        HideAllResultControls()
        With WindowsApplication4.MainForm.DefInstance
            ' These defaults apply to every mode. Each of cases 1 to 7 builds its own
            ' SeventhMenuItem text, which replaces this one.
            .SeventhMenuItem.Text = ResourceStrings.caq(634698752)
            .panel_equations.Visible = False
            .ActionButton.Visible = False
            .ComboBoxSelection.Visible = True
            .ConvertPanel.Visible = False
            ' This is the reverse of ShowMenuPanel, which shows ConvertPanel and brings it to the
            ' front instead.
            .SetOptionsPanel.BringToFront()
            .GetFirstStatusLabel.Visible = False
            .GetOpenButton.Text = ResourceStrings.caq(634708649)
            .FifthLabel.Text = ResourceStrings.caq(634710579)
            ' GetExtractMenuItem and LabelSlot22 get their text here for all modes. Only modes 2
            ' and 3 make both visible, and modes 6 and 7 show GetExtractMenuItem alone.
            .GetExtractMenuItem.Text = ResourceStrings.caq(634708709)
            .LabelSlot22.Text = ResourceStrings.caq(634710783)
            Select Case mode
                ' Only mode 1 shows t23 and the larger group of labels and menu
                ' items from TenthMenuItem to LabelSlot21.
                Case 1
                    .ComboBoxSelection.Text = ResourceStrings.caq(634814651)
                    .ButtonSlot03.Visible = True
                    .ButtonSlot03.Text = ResourceStrings.caq(634760508)
                    .ButtonSlot02.Text = ResourceStrings.caq(634760643)
                    ' Here ButtonSlot04 takes key 634708458 and ButtonSlot05 takes 634760596. Mode
                    ' 4 passes the same two keys the other way round, so the two buttons swap
                    ' captions between modes 1 and 4.
                    .ButtonSlot04.Text = ResourceStrings.caq(634708458)
                    .ButtonSlot05.Text = ResourceStrings.caq(634760596)
                    .ButtonSlot06.Text = ResourceStrings.caq(634760583)
                    .EquationComboBox.Text = ResourceStrings.caq(634760289)
                    .t23.Text = ResourceStrings.caq(634814625)
                    .ButtonSlot02.Visible = True
                    .ButtonSlot04.Visible = True
                    .ButtonSlot05.Visible = True
                    .ButtonSlot06.Visible = True
                    .EquationComboBox.Visible = True
                    .t23.Visible = True
                    .SixteenthMenuItem.Visible = True
                    .FourteenthMenuItem.Visible = True
                    .LabelSlot17.Visible = True
                    .EighthMenuItem.Visible = True
                    .LabelSlot18.Visible = True
                    .FifthMenuItem.Visible = True
                    .TenthMenuItem.Visible = True
                    .LabelSlot14.Visible = True
                    .LabelSlot13.Visible = True
                    .LabelSlot19.Visible = True
                    .NineteenthMenuItem.Visible = True
                    .SeventeenthMenuItem.Visible = True
                    .NinthMenuItem.Visible = True
                    .LabelSlot10.Visible = True
                    .LabelSlot09.Visible = True
                    .LabelSlot08.Visible = True
                    .FifteenthMenuItem.Visible = True
                    .FileExplorerMenuItem.Visible = True
                    .LabelSlot20.Visible = True
                    .LabelSlot04.Visible = True
                    .LabelSlot21.Visible = True
                    .LabelSlot15.Visible = True
                    .LabelSlot16.Visible = True
                    .GetOpenButton.Visible = True
                    .FifthLabel.Visible = True
                    .LabelSlot15.Text = ResourceStrings.caq(634814610)
                    ' The same key goes to LabelSlot16 in modes 1 and 2, while mode 6 puts it on
                    ' LabelSlot15.
                    .LabelSlot16.Text = ResourceStrings.caq(634654798)
                    part1 = ResourceStrings.caq(634815357)
                    part2 = ResourceStrings.caq(634815294)
                    part3 = ResourceStrings.caq(634815459)
                    ' With three parts the menu text is part1 & part2 & part3, and part4 keeps its
                    ' initial value without being joined.
                    .SeventhMenuItem.Text = part1 & part2 & part3
                    ' Modes 1 to 5 call ResetCounters before calc_chem. Modes 6 and 7 skip it, so
                    ' calc_chem runs there without that reset.
                    ResetCounters()
                    ' calc_chem comes last in every case, after the mode's texts and visibility
                    ' are already in place.
                    .calc_chem()
                Case 2
                    .ComboBoxSelection.Text = ResourceStrings.caq(634748927)
                    .LabelSlot15.Visible = True
                    .LabelSlot16.Visible = True
                    ' Modes 2 and 3 show exactly the same controls and differ only in the keys
                    ' passed to ResourceStrings.caq, so a layout change made to one is not picked
                    ' up by the other.
                    .LabelSlot12.Visible = True
                    .LabelSlot11.Visible = True
                    .LabelSlot15.Text = ResourceStrings.caq(634815073)
                    .LabelSlot16.Text = ResourceStrings.caq(634654798)
                    .LabelSlot12.Text = ResourceStrings.caq(634815042)
                    .LabelSlot11.Text = ResourceStrings.caq(634815019)
                    .ButtonSlot03.Visible = True
                    .ButtonSlot02.Visible = True
                    .ButtonSlot03.Text = ResourceStrings.caq(634760493)
                    .ButtonSlot02.Text = ResourceStrings.caq(634760632)
                    .SixteenthMenuItem.Visible = True
                    .FourteenthMenuItem.Visible = True
                    .GetOpenButton.Visible = True
                    .FifthLabel.Visible = True
                    .GetExtractMenuItem.Visible = True
                    .LabelSlot22.Visible = True
                    part1 = ResourceStrings.caq(634814992)
                    part2 = ResourceStrings.caq(634815185)
                    part3 = ResourceStrings.caq(634815111)
                    .SeventhMenuItem.Text = part1 & part2 & part3
                    ResetCounters()
                    .calc_chem()
                Case 3
                    .ComboBoxSelection.Text = ResourceStrings.caq(634817816)
                    .LabelSlot15.Visible = True
                    .LabelSlot16.Visible = True
                    .LabelSlot12.Visible = True
                    .LabelSlot11.Visible = True
                    .LabelSlot15.Text = ResourceStrings.caq(634818033)
                    .LabelSlot16.Text = ResourceStrings.caq(634818014)
                    .LabelSlot12.Text = ResourceStrings.caq(634817979)
                    .LabelSlot11.Text = ResourceStrings.caq(634817953)
                    .ButtonSlot03.Visible = True
                    .ButtonSlot02.Visible = True
                    .ButtonSlot03.Text = ResourceStrings.caq(634760470)
                    .ButtonSlot02.Text = ResourceStrings.caq(634760622)
                    .SixteenthMenuItem.Visible = True
                    .FourteenthMenuItem.Visible = True
                    .GetOpenButton.Visible = True
                    .FifthLabel.Visible = True
                    .GetExtractMenuItem.Visible = True
                    .LabelSlot22.Visible = True
                    part1 = ResourceStrings.caq(634817940)
                    part2 = ResourceStrings.caq(634817622)
                    part3 = ResourceStrings.caq(634817542)
                    .SeventhMenuItem.Text = part1 & part2 & part3
                    ResetCounters()
                    .calc_chem()
                Case 4
                    ' Mode 4 shows the same five buttons and EquationComboBox as mode 1, plus the
                    ' six items from SixteenthMenuItem to FifthMenuItem. It does not show t23 or
                    ' the group from TenthMenuItem onward.
                    .ComboBoxSelection.Text = ResourceStrings.caq(634753806)
                    .LabelSlot15.Visible = True
                    .LabelSlot16.Visible = True
                    .LabelSlot15.Text = ResourceStrings.caq(634817709)
                    .LabelSlot16.Text = ResourceStrings.caq(634817664)
                    .ButtonSlot03.Visible = True
                    .ButtonSlot02.Visible = True
                    .ButtonSlot04.Visible = True
                    .ButtonSlot05.Visible = True
                    .ButtonSlot06.Visible = True
                    .EquationComboBox.Visible = True
                    .ButtonSlot03.Text = ResourceStrings.caq(634760691)
                    .ButtonSlot02.Text = ResourceStrings.caq(634708822)
                    .ButtonSlot04.Text = ResourceStrings.caq(634760596)
                    .ButtonSlot05.Text = ResourceStrings.caq(634708458)
                    .ButtonSlot06.Text = ResourceStrings.caq(634760304)
                    .EquationComboBox.Text = ResourceStrings.caq(634760275)
                    .SixteenthMenuItem.Visible = True
                    .FourteenthMenuItem.Visible = True
                    .LabelSlot17.Visible = True
                    .EighthMenuItem.Visible = True
                    .LabelSlot18.Visible = True
                    .FifthMenuItem.Visible = True
                    .GetOpenButton.Visible = True
                    .FifthLabel.Visible = True
                    part1 = ResourceStrings.caq(634818397)
                    part2 = ResourceStrings.caq(634818318)
                    part3 = ResourceStrings.caq(634818458)
                    part4 = ResourceStrings.caq(634818109)
                    ' Four parts are joined here, and mode 5 is the only other case that fills
                    ' part4.
                    .SeventhMenuItem.Text = part1 & part2 & part3 & part4
                    ResetCounters()
                    .calc_chem()
                Case 5
                    .ComboBoxSelection.Text = ResourceStrings.caq(634748607)
                    .LabelSlot15.Visible = True
                    .LabelSlot16.Visible = True
                    .LabelSlot15.Text = ResourceStrings.caq(634818250)
                    .LabelSlot16.Text = ResourceStrings.caq(634818225)
                    .ButtonSlot03.Visible = True
                    .ButtonSlot02.Visible = True
                    .ButtonSlot03.Text = ResourceStrings.caq(634760664)
                    .ButtonSlot02.Text = ResourceStrings.caq(634684009)
                    ' Mode 5 shows SixteenthMenuItem but not FourteenthMenuItem, unlike modes 1 to
                    ' 4, which show both.
                    .SixteenthMenuItem.Visible = True
                    .GetOpenButton.Visible = True
                    .FifthLabel.Visible = True
                    part1 = ResourceStrings.caq(634818188)
                    part2 = ResourceStrings.caq(634816829)
                    part3 = ResourceStrings.caq(634817009)
                    part4 = ResourceStrings.caq(634816926)
                    .SeventhMenuItem.Text = part1 & part2 & part3 & part4
                    ResetCounters()
                    .calc_chem()
                Case 6
                    .ComboBoxSelection.Text = ResourceStrings.caq(634814854)
                    .LabelSlot15.Visible = True
                    .LabelSlot16.Visible = True
                    .LabelSlot12.Visible = True
                    ' Modes 6 and 7 show no ButtonSlot controls at all. Their screen is three
                    ' labels plus GetOpenButton, FifthLabel and GetExtractMenuItem.
                    .LabelSlot15.Text = ResourceStrings.caq(634654798)
                    .LabelSlot16.Text = ResourceStrings.caq(634816599)
                    .LabelSlot12.Text = ResourceStrings.caq(634816574)
                    .GetOpenButton.Visible = True
                    .FifthLabel.Visible = True
                    .GetExtractMenuItem.Visible = True
                    part1 = ResourceStrings.caq(634816535)
                    part2 = ResourceStrings.caq(634816704)
                    .SeventhMenuItem.Text = part1 & part2
                    .calc_chem()
                Case 7
                    ' Mode 7 makes the same controls visible as mode 6 and differs only in the
                    ' keys used for their text.
                    .ComboBoxSelection.Text = ResourceStrings.caq(634817377)
                    .LabelSlot15.Visible = True
                    .LabelSlot16.Visible = True
                    .LabelSlot12.Visible = True
                    .LabelSlot15.Text = ResourceStrings.caq(634817337)
                    .LabelSlot16.Text = ResourceStrings.caq(634817319)
                    .LabelSlot12.Text = ResourceStrings.caq(634817530)
                    .GetOpenButton.Visible = True
                    .FifthLabel.Visible = True
                    .GetExtractMenuItem.Visible = True
                    part1 = ResourceStrings.caq(634817506)
                    part2 = ResourceStrings.caq(634817447)
                    .SeventhMenuItem.Text = part1 & part2
                    .calc_chem()
            End Select
        End With
    End Sub

    ''' <summary>
    ''' Hides every control that any case of ShowModeScreen can make visible; ComboBoxSelection is
    ''' left out because ShowModeScreen sets it directly. A control added to a mode case must also
    ''' be hidden here, or it stays visible after switching to a mode that does not use it.
    ''' </summary>
    Public Sub HideAllResultControls()
        With WindowsApplication4.MainForm.DefInstance
            .ButtonSlot03.Visible = False
            .ButtonSlot02.Visible = False
            .ButtonSlot04.Visible = False
            .ButtonSlot05.Visible = False
            .ButtonSlot06.Visible = False
            .EquationComboBox.Visible = False
            ' Only mode 1 shows t23, so this line is what removes it when leaving that mode.
            .t23.Visible = False
            .LabelSlot15.Visible = False
            .LabelSlot16.Visible = False
            .LabelSlot12.Visible = False
            .LabelSlot11.Visible = False
            .SixteenthMenuItem.Visible = False
            .FourteenthMenuItem.Visible = False
            .LabelSlot17.Visible = False
            .EighthMenuItem.Visible = False
            .LabelSlot18.Visible = False
            .FifthMenuItem.Visible = False
            ' Modes 1 and 4 share the block above, but only mode 1 shows the items from here down
            ' to LabelSlot21.
            .TenthMenuItem.Visible = False
            .LabelSlot14.Visible = False
            .LabelSlot13.Visible = False
            .LabelSlot19.Visible = False
            .NineteenthMenuItem.Visible = False
            .SeventeenthMenuItem.Visible = False
            .NinthMenuItem.Visible = False
            .LabelSlot10.Visible = False
            .LabelSlot09.Visible = False
            .LabelSlot08.Visible = False
            .FifteenthMenuItem.Visible = False
            .FileExplorerMenuItem.Visible = False
            .LabelSlot20.Visible = False
            .LabelSlot04.Visible = False
            .LabelSlot21.Visible = False
            .GetOpenButton.Visible = False
            .FifthLabel.Visible = False
            ' Mode 1 leaves these last two hidden. They become visible only in modes 2, 3, 6 and 7
            ' as noted in ShowModeScreen.
            .GetExtractMenuItem.Visible = False
            .LabelSlot22.Visible = False
        End With
    End Sub

    ''' <summary>
    ''' Leaves the mode screens for ConvertPanel. It clears through ResetSolutionTexts, hides the
    ''' mode selector and equation controls, and ends with ShowControls inside the With block.
    ''' </summary>
    Public Sub ShowMenuPanel()
        ResetSolutionTexts()
        With WindowsApplication4.MainForm.DefInstance
            .panel_equations.Visible = False
            .ActionButton.Visible = False
            ' ComboBoxSelection is hidden here, the one control ShowModeScreen always makes
            ' visible.
            .ComboBoxSelection.Visible = False
            .GetFirstStatusLabel.Visible = False
            .ConvertPanel.Visible = True
            ' Bringing ConvertPanel to the front reverses the z-order step ShowModeScreen takes
            ' with SetOptionsPanel.
            .ConvertPanel.BringToFront()
            ShowControls()
        End With
    End Sub

End Module
