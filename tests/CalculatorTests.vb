Imports WindowsApplication4

''' <summary>
''' The calculator dialogs of the mode screens. Each job runs as the main window runs it: the mode
''' screen is shown (FormulaSolver.ShowModeScreen), its slot is clicked, and when the dialog comes
''' up the values are typed into its boxes and its own button pressed; the dialog closes itself and
''' the result is read from the main window's field. Each form's error path (a letter in a box) is
''' run once on the form shown modelessly; a MsgBox it raises is closed and counted.
''' </summary>
<Collection("MainForm")>
Public Class CalculatorTests

    ''' <summary>
    ''' Every test shares this one main window, so a value one test writes into a field stays there
    ''' for the next. The Collection attribute keeps these tests from running in parallel with the
    ''' other tests of the same collection that use the same window.
    ''' </summary>
    Private ReadOnly main As MainForm = MainForm.DefInstance

    ''' <summary>
    ''' Shows the mode screen, checks that the slot is in view, clicks it and, when a dialog of type
    ''' T comes up, runs use on it. Returns the dialog, or Nothing if none of that type came up.
    ''' </summary>
    Private Function FromSlot(Of T As Form)(ByVal mode As Byte, ByVal slot As Control, ByVal use As Action(Of T)) As T
        ' The options panel is passed to ShowAround before the mode is switched, so the visibility
        ' check below sees the slots as ShowModeScreen leaves them.
        ShowAround(main.SetOptionsPanel)
        FormulaSolver.ShowModeScreen(mode)
        ' Failing here shows that the mode did not bring this slot into view. That is clearer than
        ' a click on a hidden control that opens nothing.
        Assert.True(slot.Visible)
        ' found is set once, from the first form of type T. Any later form, even a second T, falls
        ' to the Else branch and is closed.
        Dim found As T = Nothing
        ' The click is the action that brings the dialog up. The lambda runs for each form that
        ' comes up while the click runs, so a message box or a different dialog is closed rather
        ' than left blocking the test.
        ModalDialogs.Handling(Sub() Click(slot), Sub(f)
                                                     If TypeOf f Is T AndAlso found Is Nothing Then
                                                         found = CType(f, T)
                                                         ' use runs while the dialog is up, so its button
                                                         ' writes the main window's fields before FromSlot
                                                         ' returns and the caller can assert on them at once.
                                                         use(found)
                                                     Else
                                                         f.Close()
                                                     End If
                                                 End Sub, 100)
        ' Nothing means no dialog of type T came up. Each caller asserts NotNull so that a slot
        ' wired to a different dialog fails here, not on a stale field value.
        Return found
    End Function

    ''' <summary>
    ''' Shows the form modelessly, types a letter ("1a") into the box, presses the form's button and
    ''' returns the MsgBoxes it raised.
    ''' </summary>
    Private Shared Function OnLetter(ByVal f As Form, ByVal box As Control, ByVal button As IButtonControl) As Integer
        ' The form is shown modelessly, so PerformClick runs the form's handler directly without
        ' blocking, and the form can still be checked for Visible afterwards.
        f.Show()
        ' "1a" starts with a digit but is not a whole number, so the box's value cannot be read as
        ' one. Closing gathers the forms it closed while the action ran, and Count is the number
        ' of message boxes raised.
        Return ModalDialogs.Closing(Sub()
                                        box.Text = "1a"
                                        button.PerformClick()
                                    End Sub).Count
    End Function

    <Fact>
    Public Sub BilanOpensFromModeOneAndWritesItsThreeTotals()
        ' In mode 1 the fourth button slot opens MainForm2, and all four boxes get 1. The slot a
        ' button stands for depends on the mode: the same ButtonSlot04 in mode 4 opens
        ' TotalCalculatorForm.
        Dim f = FromSlot(Of MainForm2)(1, main.ButtonSlot04, Sub(d)
                                                                 d.GetInput0.Text = "1" : d._h_h_1.Text = "1" : d.GetInput2.Text = "1" : d.GetInput3.Text = "1"
                                                                 d.Command1.PerformClick()
                                                             End Sub)
        Assert.NotNull(f)
        ' The third argument of Assert.Equal is a precision: both doubles are rounded to six
        ' decimal places before they are compared. CDbl reads the field text under the current
        ' culture.
        Assert.Equal(0.057, CDbl(main.LabelSlot17.Text), 6)
        Assert.Equal(1.874, CDbl(main.LabelSlot19.Text), 6)
        Assert.Equal(0.232, CDbl(main.FifteenthMenuItem.Text), 6)
    End Sub

    <Fact>
    Public Sub BilanKeepsItsFormOpenOnALetter()
        Dim f = MainForm2.GetDefaultInstance()
        OnLetter(f, f.GetInput0, f.Command1)
        ' The error text goes into the same field that holds the third total on the success path.
        Assert.Equal("Erreur de saisie.", main.FifteenthMenuItem.Text)
        ' On a bad entry the form stays open, unlike the success path, where the dialog closes
        ' itself after writing.
        Assert.True(f.Visible)
        ' The form is closed so that later tests do not find a leftover instance open.
        f.Close()
    End Sub

    <Fact>
    Public Sub MainForm4OpensFromModeOneAndWritesItsThreeTotals()
        ' Only the first box is filled. Its 10 gives the three totals 0.31, 0.95 and 0.28.
        Dim f = FromSlot(Of MainForm4)(1, main.ButtonSlot06, Sub(d)
                                                                         d._nit_0.Text = "10"
                                                                         d.CalculateButton.PerformClick()
                                                                     End Sub)
        Assert.NotNull(f)
        Assert.Equal(0.31, CDbl(main.LabelSlot18.Text), 6)
        Assert.Equal(0.95, CDbl(main.SeventeenthMenuItem.Text), 6)
        Assert.Equal(0.28, CDbl(main.LabelSlot20.Text), 6)
        ' The second box adds to the second total too: 10 beside the 10 above gives 0.95 + 1.35.
        f = MainForm4.GetDefInstance()
        ' The form taken again from GetDefInstance still holds the first box's 10, which is why
        ' its new total is the sum of both boxes.
        f.Show()
        f.ValueInput1.Text = "10"
        f.CalculateButton.PerformClick()
        Assert.Equal(2.3, CDbl(main.SeventeenthMenuItem.Text), 6)
    End Sub

    <Fact>
    Public Sub MainForm4MarksItsTotalsOnALetter()
        Dim f = MainForm4.GetDefInstance()
        OnLetter(f, f._nit_0, f.CalculateButton)
        ' "_ _" replaces the first total, so a reader can see that the fields were not computed.
        Assert.Equal("_ _", main.LabelSlot18.Text)
        Assert.True(f.Visible)
        f.Close()
    End Sub

    <Fact>
    Public Sub FurfuralOpensFromModeFourAndWritesTheMoles()
        ' In mode 4 the second slot opens CalculatorForm. The same slot in mode 1 opens
        ' CalculatorForm5, and both of them write FourteenthMenuItem.
        Dim f = FromSlot(Of CalculatorForm)(4, main.ButtonSlot02, Sub(d)
                                                                      d._comp_con_9.Text = "1" : d._comp_con_10.Text = "1" : d._comp_con_11.Text = "1" : d._comp_con_12.Text = "1"
                                                                      d.Command1.PerformClick()
                                                                  End Sub)
        Assert.NotNull(f)
        ' Four boxes at 1 give 78.71 moles in FourteenthMenuItem.
        Assert.Equal(78.71, CDbl(main.FourteenthMenuItem.Text), 6)
    End Sub

    <Fact>
    Public Sub FurfuralWritesNullOnALetter()
        Dim f = CalculatorForm.GetInstance()
        OnLetter(f, f._comp_con_9, f.Command1)
        ' On a letter the field reads "NULL" instead of a number, and the form stays open.
        Assert.Equal("NULL", main.FourteenthMenuItem.Text)
        Assert.True(f.Visible)
        f.Close()
    End Sub

    <Fact>
    Public Sub CalculatorForm2OpensFromModeOnesSeventhSlotAndStaysUntilClosed()
        Dim seen As New List(Of String)
        ' This slot's dialog does not close itself after a calculation. Its close button is
        ' pressed last in use, so the modal run ends and FromSlot can return.
        Dim f = FromSlot(Of CalculatorForm2)(1, main.t23, Sub(d)
                                                              d.QuantityTextBox.Text = "100" : d.ValueTextBox.Text = "0"
                                                              d.CalculateButton.PerformClick()
                                                              ' seen records the three fields after each press.
                                                              ' The form is the same open dialog both times, so
                                                              ' the second press runs with the quantity still at
                                                              ' 100.
                                                              seen.Add(main.TenthMenuItem.Text & "/" & main.LabelSlot10.Text & "/" & main.LabelSlot21.Text)
                                                              d.ValueTextBox.Text = "200"
                                                              d.CalculateButton.PerformClick()
                                                              seen.Add(main.TenthMenuItem.Text & "/" & main.LabelSlot10.Text & "/" & main.LabelSlot21.Text)
                                                              d.CloseButton.PerformClick()
                                                          End Sub)
        Assert.NotNull(f)
        ' Quantity 100 with value 0 gives 3, 54 and 0. With value 200 it gives 9, 0 and 0.
        Assert.Equal({"3/54/0", "9/0/0"}, seen.ToArray())
    End Sub

    <Fact>
    Public Sub CalculatorForm2WritesItsErrorTextOnALetter()
        Dim f = CalculatorForm2.GetInstance()
        OnLetter(f, f.QuantityTextBox, f.CalculateButton)
        ' The assertion compares against this exact error text, so any change to the text the form
        ' writes shows up here.
        Assert.Equal("634722853", main.TenthMenuItem.Text)
        Assert.True(f.Visible)
        f.Close()
    End Sub

    <Fact>
    Public Sub CalculatorForm3OpensFromModeOneAndWritesItsThreeTotals()
        Dim f = FromSlot(Of CalculatorForm3)(1, main.ButtonSlot03, Sub(d)
                                                                       ' Box 0 at 10 writes 0.2, 2.27 and 0.55 into three
                                                                       ' fields spread over the menu items and the label
                                                                       ' slots.
                                                                       d._n_r_0.Text = "10"
                                                                       d.Command1.PerformClick()
                                                                   End Sub)
        Assert.NotNull(f)
        Assert.Equal(0.2, CDbl(main.SixteenthMenuItem.Text), 6)
        Assert.Equal(2.27, CDbl(main.LabelSlot14.Text), 6)
        Assert.Equal(0.55, CDbl(main.LabelSlot09.Text), 6)
    End Sub

    <Fact>
    Public Sub CalculatorForm3WritesErrorOnALetter()
        Dim f = CalculatorForm3.GetInstance()
        OnLetter(f, f._n_r_0, f.Command1)
        ' "error" replaces the first total, which lives in SixteenthMenuItem, and the form stays
        ' open.
        Assert.Equal("error", main.SixteenthMenuItem.Text)
        Assert.True(f.Visible)
        f.Close()
    End Sub

    <Fact>
    Public Sub CalculatorForm4OpensFromModeOneAndWritesItsThreeTotals()
        Dim f = FromSlot(Of CalculatorForm4)(1, main.ButtonSlot05, Sub(d)
                                                                       ' With 100 in box 0 the totals are 8.2, 6.0 and 1.8.
                                                                       ' The first total is in proportion to the input: 0.5
                                                                       ' gives 8.2 × 0.5 / 100 = 0.041, as checked below.
                                                                       d.AmountInput0.Text = "100"
                                                                       d.CalculateButton.PerformClick()
                                                                   End Sub)
        Assert.NotNull(f)
        Assert.Equal(8.2, CDbl(main.EighthMenuItem.Text), 6)
        Assert.Equal(6.0, CDbl(main.NineteenthMenuItem.Text), 6)
        Assert.Equal(1.8, CDbl(main.FileExplorerMenuItem.Text), 6)
        ' Under a decimal comma a fraction below one counts too: 0,5 in box 0 gives 0.041.
        Dim culture = Threading.Thread.CurrentThread.CurrentCulture
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("de-DE")
        Try
            f = CalculatorForm4.Instance()
            f.Show()
            ' Under de-DE, "0,5" is one half. The CDbl at the assert also runs under de-DE, so the
            ' field is parsed with the same decimal comma.
            f.AmountInput0.Text = "0,5"
            f.CalculateButton.PerformClick()
            Assert.Equal(0.041, CDbl(main.EighthMenuItem.Text), 6)
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = culture
        End Try
    End Sub

    <Fact>
    Public Sub CalculatorForm4MarksItsTotalsOnALetter()
        Dim f = CalculatorForm4.Instance()
        OnLetter(f, f.AmountInput0, f.CalculateButton)
        ' "####" replaces the first total in EighthMenuItem on a bad entry.
        Assert.Equal("####", main.EighthMenuItem.Text)
        Assert.True(f.Visible)
        f.Close()
    End Sub

    <Fact>
    Public Sub CalculatorForm5OpensFromModeOneAndWritesItsThreeTotals()
        ' In mode 1 the second slot opens CalculatorForm5. Box 1 at 100 writes 1.3, 18.4 and 4.45.
        Dim f = FromSlot(Of CalculatorForm5)(1, main.ButtonSlot02, Sub(d)
                                                                       d.AmountBox1.Text = "100"
                                                                       d.CalcButton.PerformClick()
                                                                   End Sub)
        Assert.NotNull(f)
        Assert.Equal(1.3, CDbl(main.FourteenthMenuItem.Text), 6)
        Assert.Equal(18.4, CDbl(main.LabelSlot13.Text), 6)
        Assert.Equal(4.45, CDbl(main.LabelSlot08.Text), 6)
    End Sub

    <Fact>
    Public Sub CalculatorForm5ReportsALetterInAMessage()
        Dim f = CalculatorForm5.GetInstance()
        ' This form reports a bad entry with exactly one MsgBox, not with text in a field.
        Dim messages = OnLetter(f, f.AmountBox1, f.CalcButton)
        Assert.Equal(1, messages)
        Assert.True(f.Visible)
        f.Close()
    End Sub

    <Fact>
    Public Sub CalculatorForm6OpensFromModeOneAndWritesItsThreeTotals()
        ' The equation combo box serves as a slot. In mode 1 a click on it opens CalculatorForm6,
        ' and in mode 4 it opens CalculatorForm7.
        Dim f = FromSlot(Of CalculatorForm6)(1, main.EquationComboBox, Sub(d)
                                                                           d.TierOneInput.Text = "100"
                                                                           d.CalculateButton.PerformClick()
                                                                       End Sub)
        Assert.NotNull(f)
        Assert.Equal(1.5, CDbl(main.FifthMenuItem.Text), 6)
        Assert.Equal(27.0, CDbl(main.NinthMenuItem.Text), 6)
        Assert.Equal(5.5, CDbl(main.LabelSlot04.Text), 6)
    End Sub

    <Fact>
    Public Sub CalculatorForm6ReportsALetterInAMessage()
        Dim f = CalculatorForm6.GetDefaultInstance()
        ' Again exactly one message box, and the form stays open for the next entry.
        Dim messages = OnLetter(f, f.TierOneInput, f.CalculateButton)
        Assert.Equal(1, messages)
        Assert.True(f.Visible)
        f.Close()
    End Sub

    <Fact>
    Public Sub CalculatorForm7OpensFromModeFourAndWritesTheSum()
        Dim f = FromSlot(Of CalculatorForm7)(4, main.EquationComboBox, Sub(d)
                                                                           ' Three boxes at 1 give a sum of 92.94, written to
                                                                           ' FifthMenuItem, which also holds CalculatorForm6's
                                                                           ' first total.
                                                                           d.FirstInputBox.Text = "1" : d.SecondInputBox.Text = "1" : d.ThirdInputBox.Text = "1"
                                                                           d.CalculateButton.PerformClick()
                                                                       End Sub)
        Assert.NotNull(f)
        Assert.Equal(92.94, CDbl(main.FifthMenuItem.Text), 6)
    End Sub

    <Fact>
    Public Sub CalculatorForm7ReportsALetterInAMessage()
        Dim f = CalculatorForm7.GetInstance()
        Dim messages = OnLetter(f, f.FirstInputBox, f.CalculateButton)
        Assert.Equal(1, messages)
        Assert.True(f.Visible)
        f.Close()
    End Sub

    <Fact>
    Public Sub CalculatorForm8OpensFromModeFiveAndWritesTheSum()
        Dim f = FromSlot(Of CalculatorForm8)(5, main.ButtonSlot03, Sub(d)
                                                                       ' Only coefficients 0 and 7 are set; the other boxes
                                                                       ' keep whatever the form holds. These two give
                                                                       ' -28.3.
                                                                       d.Coefficient0.Text = "1" : d.Coefficient7.Text = "2"
                                                                       d.CalculateButton.PerformClick()
                                                                   End Sub)
        Assert.NotNull(f)
        Assert.Equal(-28.3, CDbl(main.SixteenthMenuItem.Text), 6)
    End Sub

    <Fact>
    Public Sub CalculatorForm9FromTheThirdSlotWritesTheFirstField()
        ' In mode 3, both the third and the second slot open CalculatorForm9. The same input of 3
        ' gives 5.94 either way; only the field it lands in differs.
        Dim f = FromSlot(Of CalculatorForm9)(3, main.ButtonSlot03, Sub(d)
                                                                       d.GetInput1.Text = "3"
                                                                       d.GetCalculateButton.PerformClick()
                                                                   End Sub)
        Assert.NotNull(f)
        Assert.Equal(5.94, CDbl(main.SixteenthMenuItem.Text), 6)
    End Sub

    <Fact>
    Public Sub CalculatorForm9FromTheSecondSlotWritesTheSecondField()
        ' FourteenthMenuItem is emptied first, because another test leaves "5.94" in it. Without
        ' this, a result written to the wrong field could still pass.
        main.FourteenthMenuItem.Text = String.Empty
        Dim f = FromSlot(Of CalculatorForm9)(3, main.ButtonSlot02, Sub(d)
                                                                       d.GetInput1.Text = "3"
                                                                       d.GetCalculateButton.PerformClick()
                                                                   End Sub)
        Assert.NotNull(f)
        Assert.Equal(5.94, CDbl(main.FourteenthMenuItem.Text), 6)
    End Sub

    <Fact>
    Public Sub CalculatorForm9WritesZeroOnALetter()
        Dim f = CalculatorForm9.GetDefaultInstance()
        ' The form is used here without a slot click, so the flag is set by hand. False sends the
        ' result, 0 on a letter, to FourteenthMenuItem.
        FormulaSolver._pendingChangeFlag = False
        OnLetter(f, f.GetInput1, f.GetCalculateButton)
        Assert.Equal("0", main.FourteenthMenuItem.Text)
        ' From the third slot (flag set) the 0 goes to the sixteenth field, not the fourteenth.
        FormulaSolver._pendingChangeFlag = True
        ' The field is seeded with 5.94. The assert below can then show that the flag-true path
        ' left FourteenthMenuItem as it was and wrote only SixteenthMenuItem.
        main.FourteenthMenuItem.Text = "5.94"
        OnLetter(f, f.GetInput1, f.GetCalculateButton)
        Assert.Equal("0", main.SixteenthMenuItem.Text)
        Assert.Equal("5.94", main.FourteenthMenuItem.Text)
        Assert.True(f.Visible)
        f.Close()
    End Sub

    <Fact>
    Public Sub TotalCalculatorOpensFromModeFourAndWritesTheThirdField()
        Dim f = FromSlot(Of TotalCalculatorForm)(4, main.ButtonSlot04, Sub(d)
                                                                           ' Factor 1 at 2 and factor 8 at 1 give 181.71 in
                                                                           ' LabelSlot17, the field MainForm2 uses for its
                                                                           ' first total in mode 1.
                                                                           d.FactorInput1.Text = "2" : d.FactorInput8.Text = "1"
                                                                           d.CalculateButton.PerformClick()
                                                                       End Sub)
        Assert.NotNull(f)
        Assert.Equal(181.71, CDbl(main.LabelSlot17.Text), 6)
    End Sub

    <Fact>
    Public Sub TotalCalculatorWritesItsErrorTextOnALetter()
        Dim f = TotalCalculatorForm.GetDefaultInstance()
        OnLetter(f, f.FactorInput1, f.CalculateButton)
        ' On a letter the exact error text is written into the same field, and the form stays
        ' open.
        Assert.Equal("634909309", main.LabelSlot17.Text)
        Assert.True(f.Visible)
        f.Close()
    End Sub

    <Fact>
    Public Sub TimersCostOpensFromModeFourAndWritesTheTotal()
        ' Two blue timers and one orange one.
        Dim f = FromSlot(Of TotalsForm)(4, main.ButtonSlot05, Sub(d)
                                                                  d._comp_con_24.Text = "2" : d._comp_con_26.Text = "1"
                                                                  d.Command1.PerformClick()
                                                              End Sub)
        Assert.NotNull(f)
        ' Two blue timers and one orange one cost 66.99, written to EighthMenuItem, which
        ' CalculatorForm4 also writes.
        Assert.Equal(66.99, CDbl(main.EighthMenuItem.Text), 6)
    End Sub

    <Fact>
    Public Sub TimersCostWritesItsErrorTextOnALetter()
        Dim f = TotalsForm.GetDefaultInstance()
        OnLetter(f, f._comp_con_24, f.Command1)
        ' The form writes this exact text in place of the total when a box holds a letter.
        Assert.Equal("Error in DoEvents!", main.EighthMenuItem.Text)
        Assert.True(f.Visible)
        f.Close()
    End Sub

    <Fact>
    Public Sub WeightOpensFromModeFourAndWritesTheFifthField()
        Dim f = FromSlot(Of WeightCalculatorForm)(4, main.ButtonSlot06, Sub(d)
                                                                                    ' Box 35 at 2 and box 28 at 1 give 121.42 in
                                                                                    ' LabelSlot18, the field MainForm4 uses for its
                                                                                    ' first total.
                                                                                    d._comp_con_35.Text = "2" : d._comp_con_28.Text = "1"
                                                                                    d.Command1.PerformClick()
                                                                                End Sub)
        Assert.NotNull(f)
        Assert.Equal(121.42, CDbl(main.LabelSlot18.Text), 6)
    End Sub

    <Fact>
    Public Sub WeightWritesItsErrorTextOnALetter()
        Dim f = WeightCalculatorForm.DefInstance
        OnLetter(f, f._comp_con_35, f.Command1)
        ' On a letter the exact error text is written into LabelSlot18, and the form stays open.
        Assert.Equal("634908983", main.LabelSlot18.Text)
        Assert.True(f.Visible)
        f.Close()
    End Sub

End Class
