' Sets up the graph-data form's controls for the formula chosen in boxGraphOptions, and turns that
' formula into lists of points. UpdateGraphControls runs when the selection changes: it passes a
' coefficient count to zgraphs_visibleonoff and sets the title and coefficient label texts.
' GenerateGraphPoints runs on ApplyButton.Click: it reads the limits, the increment and the
' coefficient boxes, steps x across the range, and builds matching x and y strings that it hands
' to AddSeriesColumn. Both methods choose their case by matching the lower-cased selection text
' against the same ResourceStrings.caq keys, so a formula added to one Select must also be added
' to the other.
Partial Public Class frmGraphData
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Takes the sender as the ComboBox whose selection changed, and its lower-cased Text picks a
    ''' case. There is no Case Else, so a text that matches no key leaves every label as it was.
    ''' </summary>
    Private Sub UpdateGraphControls(ByVal c As Object, ByVal e As System.EventArgs) Handles boxGraphOptions.SelectedIndexChanged
        Dim cb_activated_is As New ComboBox
        Try
            ' Assigning the Object sender to the ComboBox variable is a late-bound cast. A sender
            ' of another type throws here and lands in the empty Catch, which ignores it without a
            ' message.
            cb_activated_is = c
            With Me
                ' Case keys are compared against the lower-cased text, so a key that holds an
                ' upper-case letter can never match.
                Select Case cb_activated_is.Text.ToLower
                    Case ResourceStrings.caq(634696645)
                        ' In every case, the number passed to zgraphs_visibleonoff equals the
                        ' count of coefficient boxes the same case reads in GenerateGraphPoints.
                        ' It is 3 here for CoefficientBox1 to 3, 4 for the cubic and wave cases, 1
                        ' for the single-coefficient cases, 2 for the line, 5 for the power case,
                        ' and -1 where no coefficient is read. Keep that count and the labels set
                        ' below in step when changing a formula.
                        zgraphs_visibleonoff(3)
                        .TitleLabel.Text = ResourceStrings.caq(634696630)
                        .CoefficientLabel1.Text = ResourceStrings.caq(634696602)
                        .CoefficientLabel2.Text = ResourceStrings.caq(634696593)
                        .CoefficientLabel3.Text = ResourceStrings.caq(634696219)

                    ' The circle formula reads CoefficientBox1 as the centre x, CoefficientBox2 as
                    ' the centre y and CoefficientBox3 as the radius, so these three labels sit
                    ' over those boxes.
                    Case ResourceStrings.caq(634696584)
                        zgraphs_visibleonoff(3)
                        .TitleLabel.Text = ResourceStrings.caq(634696315)
                        .CoefficientLabel1.Text = ResourceStrings.caq(634696289)
                        .CoefficientLabel2.Text = ResourceStrings.caq(634696280)
                        .CoefficientLabel3.Text = ResourceStrings.caq(634696279)

                    Case ResourceStrings.caq(634696270)
                        ' Cubic px^3 + qx^2 + rx + s, with p, q, r and s read from boxes 1 to 4 in
                        ' that order.
                        zgraphs_visibleonoff(4)
                        .TitleLabel.Text = ResourceStrings.caq(634696250)
                        .CoefficientLabel1.Text = ResourceStrings.caq(634696602)
                        .CoefficientLabel2.Text = ResourceStrings.caq(634696593)
                        .CoefficientLabel3.Text = ResourceStrings.caq(634696219)
                        .CoefficientLabel4.Text = ResourceStrings.caq(634696210)
                    Case ResourceStrings.caq(634696201) 'y = cos x
                        zgraphs_visibleonoff(4)
                        .TitleLabel.Text = ResourceStrings.caq(634696196)
                        .CoefficientLabel1.Text = ResourceStrings.caq(634696602)
                        .CoefficientLabel2.Text = ResourceStrings.caq(634696593)
                        .CoefficientLabel3.Text = ResourceStrings.caq(634696219)
                        .CoefficientLabel4.Text = ResourceStrings.caq(634696210)
                    ' Exponential y = e^(a*x), with one coefficient: the rate a in
                    ' CoefficientBox1.
                    Case ResourceStrings.caq(634696409) 'y = e^x
                        zgraphs_visibleonoff(1)
                        .TitleLabel.Text = ResourceStrings.caq(634696399)
                        .CoefficientLabel1.Text = ResourceStrings.caq(634696602)
                    Case ResourceStrings.caq(634697653) 'y = sinh x
                        ' Passes -1 and sets only the title. The matching formula in
                        ' GenerateGraphPoints reads no coefficient box, so no coefficient label
                        ' text is set.
                        zgraphs_visibleonoff(-1)
                        .TitleLabel.Text = ResourceStrings.caq(634696381)
                    Case ResourceStrings.caq(634696346) 'y = mx + c 
                        ' Two coefficients, slope then intercept. The second label reuses the key
                        ' that labels the third box in the other cases.
                        zgraphs_visibleonoff(2)
                        .TitleLabel.Text = ResourceStrings.caq(634696343)
                        .CoefficientLabel1.Text = ResourceStrings.caq(634696326)
                        .CoefficientLabel2.Text = ResourceStrings.caq(634696219)
                    Case ResourceStrings.caq(634699133)
                        zgraphs_visibleonoff(1)
                        .TitleLabel.Text = ResourceStrings.caq(634699107)
                        .CoefficientLabel1.Text = ResourceStrings.caq(634696602)
                    Case ResourceStrings.caq(634699089)
                        zgraphs_visibleonoff(1)
                        .TitleLabel.Text = ResourceStrings.caq(634699079)
                        .CoefficientLabel1.Text = ResourceStrings.caq(634696602)
                    Case ResourceStrings.caq(634697546) 'y = ax^2 + bx + c
                        zgraphs_visibleonoff(3)
                        .TitleLabel.Text = ResourceStrings.caq(634699056)
                        .CoefficientLabel1.Text = ResourceStrings.caq(634696602)
                        .CoefficientLabel2.Text = ResourceStrings.caq(634696593)
                        .CoefficientLabel3.Text = ResourceStrings.caq(634696219)
                    Case ResourceStrings.caq(634699032)
                        ' The count of 5 matches the five boxes the power formula reads, with the
                        ' added offset taken from CoefficientBox5.
                        zgraphs_visibleonoff(5)
                        .TitleLabel.Text = ResourceStrings.caq(634699028)
                        .CoefficientLabel1.Text = ResourceStrings.caq(634696602)
                        .CoefficientLabel2.Text = ResourceStrings.caq(634696593)
                        .CoefficientLabel3.Text = ResourceStrings.caq(634696219)
                        .CoefficientLabel4.Text = ResourceStrings.caq(634699250)
                        .CoefficientLabel4.Text = ResourceStrings.caq(634696210)

                    Case ResourceStrings.caq(634699241) 'y = sin(x)
                        zgraphs_visibleonoff(4)
                        .TitleLabel.Text = ResourceStrings.caq(634699238)
                        .CoefficientLabel1.Text = ResourceStrings.caq(634696602)
                        .CoefficientLabel2.Text = ResourceStrings.caq(634696593)
                        .CoefficientLabel3.Text = ResourceStrings.caq(634696219)
                        .CoefficientLabel4.Text = ResourceStrings.caq(634696210)
                    Case ResourceStrings.caq(634699195) 'Entered y = (a+b^2)^0.5
                        zgraphs_visibleonoff(1)
                        .TitleLabel.Text = ResourceStrings.caq(634699174)
                        .CoefficientLabel1.Text = ResourceStrings.caq(634696602)
                    Case ResourceStrings.caq(634699144) 'Entered y = (a-b^2)^0.5
                        zgraphs_visibleonoff(1)
                        .TitleLabel.Text = ResourceStrings.caq(634698859)
                        .CoefficientLabel1.Text = ResourceStrings.caq(634696602)
                    Case ResourceStrings.caq(634698845) 'Entered y = (a*b)^0.5
                        zgraphs_visibleonoff(1)
                        .TitleLabel.Text = ResourceStrings.caq(634698819)
                        .CoefficientLabel1.Text = ResourceStrings.caq(634696602)
                    ' Same -1 count as the sinh case, because the cosh formula in
                    ' GenerateGraphPoints reads no coefficient.
                    Case ResourceStrings.caq(634697639) 'Entered y = (e^(ax)+e^(-ax))/2 
                        zgraphs_visibleonoff(-1)
                        .TitleLabel.Text = ResourceStrings.caq(634698800)
                    ' The constant or table input case sets only the title. GenerateGraphPoints
                    ' has no code for this key, so applying it produces no points.
                    Case ResourceStrings.caq(634698781) 'y = Constant input  or y = Table input
                        zgraphs_visibleonoff(-1)
                        .TitleLabel.Text = ResourceStrings.caq(634698752)
                End Select
            End With
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Each case evaluates one formula at x = lower, lower + step, and so on up to upper, appending
    ''' every x and y to xV and yV. After the Select, a single AddSeriesColumn call receives the
    ''' whole lists. Nothing is added when the selection matches no key.
    ''' </summary>
    Private Sub GenerateGraphPoints(ByVal c As Object, ByVal e As System.EventArgs) Handles ApplyButton.Click
        ' cx is the x counter for every loop except the circle's lower half, which uses cyx. cy
        ' holds the y value as text, already converted from Double.
        Dim cx As Double = 0 ' Value of X
        Dim cy As String = String.Empty 'Value of Y
        ' yV and xV collect the points. Each append puts the ResourceStrings.caq(634699000)
        ' separator before the value, so both strings begin with that separator and entry N of xV
        ' pairs with entry N of yV.
        Dim yV As String = String.Empty
        Dim xV As String = String.Empty
        Dim cyx As Double = 0
        Try
            ' ReloadGraphData runs before the zero-increment check, so with AutoScaleCheckBox
            ' ticked it runs on every click, even one that then stops without drawing.
            If AutoScaleCheckBox.Checked = True Then
                ReloadGraphData(c, e)
            End If

            ' A For loop with Step 0 never moves its counter, so it would never end when lower <=
            ' upper. Stopping here keeps the click from hanging the form.
            If IncrementBox.Value = 0 Then
                Exit Sub
            End If

            With Me
                ' Uses the same keys as UpdateGraphControls, matched on the lower-cased selection
                ' text. The coefficient boxes read in each case are the ones that method labels.
                Select Case boxGraphOptions.Text.ToLower
                    Case ResourceStrings.caq(634696645)
                        ' In every case the lower limit comes from LowerLimitBox, the upper limit
                        ' from UpperLimitBox and the increment from IncrementBox.
                        Dim lower_limit As Double = Convert.ToDouble(.LowerLimitBox.Value)
                        Dim upper_limit As Double = Convert.ToDouble(.UpperLimitBox.Value)
                        Dim increment As Double = Convert.ToDouble(.IncrementBox.Value)

                        ' The bounds are read once. A positive step needs lower <= upper or the
                        ' body never runs; a negative step counts down; a zero step ended the
                        ' click above. The Double counter adds the step each pass, so a fractional
                        ' step can drift off exact multiples. This holds for every loop below.
                        For cx = lower_limit To upper_limit Step increment
                            ' y = |a*x^n - c|, a from CoefficientBox1, n from CoefficientBox2, c
                            ' from CoefficientBox3. Example: a=2, n=3, c=20, x=2 gives |16-20| = 4.
                            ' A negative x with a non-integer n gives NaN.
                            cy = Math.Abs(Convert.ToDouble(.CoefficientBox1.Value) * Math.Pow(cx, Convert.ToDouble(.CoefficientBox2.Value)) - Convert.ToDouble(.CoefficientBox3.Value)).ToString
                            ' Example: lower 0, upper 1 and step 0.5 give three points, so xV gets
                            ' three separator-plus-value entries and yV three matching ones.
                            ' Double.ToString uses the current culture, so the decimal mark
                            ' follows the user's settings, and NaN or infinite results are
                            ' appended as text like any other value.
                            xV += ResourceStrings.caq(634699000) & cx.ToString
                            yV += ResourceStrings.caq(634699000) & cy
                        Next

                    ' Circle with centre (h, k) and radius r. It is drawn as two passes over the
                    ' same x range because each x inside the circle has two y values.
                    Case ResourceStrings.caq(634696584)
                        Dim lower_limit As Double = Convert.ToDouble(.LowerLimitBox.Value)
                        Dim upper_limit As Double = Convert.ToDouble(.UpperLimitBox.Value)
                        Dim increment As Double = Convert.ToDouble(.IncrementBox.Value)

                        For cx = lower_limit To upper_limit Step increment
                            ' Upper half: y = k + sqrt(r^2 - (x-h)^2), r from CoefficientBox3, h
                            ' from CoefficientBox1, k from CoefficientBox2. Example: r=5, h=0, k=0,
                            ' x=3 gives 4. Where |x-h| > r the root is NaN.
                            cy = (Math.Sqrt((Math.Pow(Convert.ToDouble(.CoefficientBox3.Value), 2) - Math.Pow(cx - Convert.ToDouble(.CoefficientBox1.Value), 2))) + Convert.ToDouble(.CoefficientBox2.Value)).ToString
                            xV += ResourceStrings.caq(634699000) & cx.ToString
                            yV += ResourceStrings.caq(634699000) & cy
                        Next

                        ' The limits are read again for the second pass. Nothing between the loops
                        ' changes the boxes, so the values match those of the first pass.
                        cy = String.Empty 'Value of Y
                        lower_limit = Convert.ToDouble(.LowerLimitBox.Value)
                        upper_limit = Convert.ToDouble(.UpperLimitBox.Value)
                        increment = Convert.ToDouble(.IncrementBox.Value)

                        ' The lower-half points are appended after the upper half. The lists
                        ' therefore run from lower to upper once with +sqrt and again with -sqrt,
                        ' giving twice as many entries as the other cases for the same range.
                        For cyx = lower_limit To upper_limit Step increment
                            ' y = k - sqrt(r^2 - (x-h)^2). Example: r=5, h=0, k=0, x=3 gives -4,
                            ' the mirror of the first pass.
                            cy = (Convert.ToDouble(.CoefficientBox2.Value) - Math.Sqrt((Math.Pow(Convert.ToDouble(.CoefficientBox3.Value), 2) - Math.Pow(cyx - Convert.ToDouble(.CoefficientBox1.Value), 2)))).ToString
                            xV += ResourceStrings.caq(634699000) & cyx.ToString
                            yV += ResourceStrings.caq(634699000) & cy
                        Next
                    Case ResourceStrings.caq(634696270)
                        Dim lower_limit As Double = Convert.ToDouble(.LowerLimitBox.Value)
                        Dim upper_limit As Double = Convert.ToDouble(.UpperLimitBox.Value)
                        Dim increment As Double = Convert.ToDouble(.IncrementBox.Value)

                        For cx = lower_limit To upper_limit Step increment
                            ' p from CoefficientBox1, q from CoefficientBox2, r from CoefficientBox3,
                            ' s from CoefficientBox4. Example: p=1, q=0, r=-1, s=2, x=2 gives 8 - 2 +
                            ' 2 = 8.
                            cy = ((Convert.ToDouble(.CoefficientBox1.Value) * Math.Pow(cx, 3)) + (Convert.ToDouble(.CoefficientBox2.Value) * Math.Pow(cx, 2)) + (Convert.ToDouble(.CoefficientBox3.Value) * cx) + Convert.ToDouble(.CoefficientBox4.Value)).ToString  ' ( px^3+qx^2+rx+s)
                            xV += ResourceStrings.caq(634699000) & cx.ToString
                            yV += ResourceStrings.caq(634699000) & cy
                        Next
                    Case ResourceStrings.caq(634696201) 'y = cos x
                        Dim lower_limit As Double = Convert.ToDouble(.LowerLimitBox.Value)
                        Dim upper_limit As Double = Convert.ToDouble(.UpperLimitBox.Value)
                        Dim increment As Double = Convert.ToDouble(.IncrementBox.Value)

                        For cx = lower_limit To upper_limit Step increment
                            ' y = a*cos(2*pi/P*(x - s)) + d, a from CoefficientBox1, period P from
                            ' CoefficientBox3, shift s from CoefficientBox4, offset d from
                            ' CoefficientBox2. Example: a=2, P=4, s=0, d=1, x=2 gives 2*cos(pi) +
                            ' 1 = -1. P = 0 makes every point NaN.
                            cy = (Convert.ToDouble(.CoefficientBox1.Value) * Math.Cos(((2 * Math.PI) / Convert.ToDouble(.CoefficientBox3.Value)) * (cx - Convert.ToDouble(.CoefficientBox4.Value))) + 1 * Convert.ToDouble(.CoefficientBox2.Value)).ToString
                            xV += ResourceStrings.caq(634699000) & cx.ToString
                            yV += ResourceStrings.caq(634699000) & cy
                        Next
                    Case ResourceStrings.caq(634696409) 'y = e^x
                        Dim lower_limit As Double = Convert.ToDouble(.LowerLimitBox.Value)
                        Dim upper_limit As Double = Convert.ToDouble(.UpperLimitBox.Value)
                        Dim increment As Double = Convert.ToDouble(.IncrementBox.Value)
                        For cx = lower_limit To upper_limit Step increment
                            ' a from CoefficientBox1; the Double becomes text on assignment to cy.
                            ' Example: a=1, x=1 gives about 2.718. Math.Exp returns Infinity once
                            ' a*x passes about 709.
                            cy = Math.Exp(Convert.ToDouble(.CoefficientBox1.Value) * cx)
                            xV += ResourceStrings.caq(634699000) & cx.ToString
                            yV += ResourceStrings.caq(634699000) & cy
                        Next
                    Case ResourceStrings.caq(634697653) 'y = sinh x
                        Dim lower_limit As Double = Convert.ToDouble(.LowerLimitBox.Value)
                        Dim upper_limit As Double = Convert.ToDouble(.UpperLimitBox.Value)
                        Dim increment As Double = Convert.ToDouble(.IncrementBox.Value)
                        For cx = lower_limit To upper_limit Step increment
                            ' y = (e^x - e^-x)/2 with no coefficient read, matching the -1 count
                            ' in UpdateGraphControls. Example: x=0 gives 0, and x=1 gives about
                            ' 1.175.
                            cy = ((Math.Pow(Math.E, cx) - Math.Pow(Math.E, (-1 * cx))) / 2).ToString
                            xV += ResourceStrings.caq(634699000) & cx.ToString
                            yV += ResourceStrings.caq(634699000) & cy
                        Next
                    Case ResourceStrings.caq(634696346) 'y = mx + c
                        Dim lower_limit As Double = Convert.ToDouble(.LowerLimitBox.Value)
                        Dim upper_limit As Double = Convert.ToDouble(.UpperLimitBox.Value)
                        Dim increment As Double = Convert.ToDouble(.IncrementBox.Value)
                        For cx = lower_limit To upper_limit Step increment
                            ' m from CoefficientBox1, c from CoefficientBox2. Example: m=2, c=1,
                            ' x=3 gives 7.
                            cy = ((Convert.ToDouble(.CoefficientBox1.Value) * cx) + Convert.ToDouble(.CoefficientBox2.Value)).ToString
                            xV += ResourceStrings.caq(634699000) & cx.ToString
                            yV += ResourceStrings.caq(634699000) & cy
                        Next
                    Case ResourceStrings.caq(634699133)
                        Dim lower_limit As Double = Convert.ToDouble(.LowerLimitBox.Value)
                        Dim upper_limit As Double = Convert.ToDouble(.UpperLimitBox.Value)
                        Dim increment As Double = Convert.ToDouble(.IncrementBox.Value)
                        For cx = lower_limit To upper_limit Step increment
                            ' y = a*log10(x), a from CoefficientBox1. Example: a=3, x=100 gives 6. x
                            ' = 0 gives an infinite value or NaN, x < 0 gives NaN.
                            cy = ((Convert.ToDouble(.CoefficientBox1.Value) * Math.Log10(cx))).ToString
                            xV += ResourceStrings.caq(634699000) & cx.ToString
                            yV += ResourceStrings.caq(634699000) & cy
                        Next
                    Case ResourceStrings.caq(634699089)
                        Dim lower_limit As Double = Convert.ToDouble(.LowerLimitBox.Value)
                        Dim upper_limit As Double = Convert.ToDouble(.UpperLimitBox.Value)
                        Dim increment As Double = Convert.ToDouble(.IncrementBox.Value)

                        For cx = lower_limit To upper_limit Step increment
                            ' y = a*ln(x), a from CoefficientBox1. Example: a=2, x=e gives 2. Same
                            ' limits at x <= 0 as the base-10 case.
                            cy = ((Convert.ToDouble(.CoefficientBox1.Value) * Math.Log(cx))).ToString
                            xV += ResourceStrings.caq(634699000) & cx.ToString
                            yV += ResourceStrings.caq(634699000) & cy
                        Next
                    Case ResourceStrings.caq(634697546) 'y = ax^2 + bx + c
                        Dim lower_limit As Double = Convert.ToDouble(.LowerLimitBox.Value)
                        Dim upper_limit As Double = Convert.ToDouble(.UpperLimitBox.Value)
                        Dim increment As Double = Convert.ToDouble(.IncrementBox.Value)

                        For cx = lower_limit To upper_limit Step increment
                            ' a from CoefficientBox1, b from CoefficientBox2, c from CoefficientBox3.
                            ' Example: a=1, b=-3, c=2, x=1 gives 0.
                            cy = ((Convert.ToDouble(.CoefficientBox1.Value) * Math.Pow(cx, 2)) + (Convert.ToDouble(.CoefficientBox2.Value) * cx) + Convert.ToDouble(.CoefficientBox3.Value)).ToString
                            xV += ResourceStrings.caq(634699000) & cx.ToString
                            yV += ResourceStrings.caq(634699000) & cy
                        Next
                    Case ResourceStrings.caq(634699032)
                        Dim lower_limit As Double = Convert.ToDouble(.LowerLimitBox.Value)
                        Dim upper_limit As Double = Convert.ToDouble(.UpperLimitBox.Value)
                        Dim increment As Double = Convert.ToDouble(.IncrementBox.Value)

                        For cx = lower_limit To upper_limit Step increment
                            ' y = a*(b*x + c)^n + d, a from CoefficientBox1, b from
                            ' CoefficientBox2, c from CoefficientBox3, n from CoefficientBox4, d from
                            ' CoefficientBox5. Example: a=1, b=2, c=1, n=2, d=0, x=1 gives 9. A
                            ' negative base with a non-integer n gives NaN.
                            cy = (Convert.ToDouble(.CoefficientBox1.Value) * Math.Pow(Convert.ToDouble(.CoefficientBox2.Value) * cx + Convert.ToDouble(.CoefficientBox3.Value), Convert.ToDouble(.CoefficientBox4.Value)) + Convert.ToDouble(.CoefficientBox5.Value)).ToString
                            xV += ResourceStrings.caq(634699000) & cx.ToString
                            yV += ResourceStrings.caq(634699000) & cy

                        Next
                    Case ResourceStrings.caq(634699241) 'y = sin(x)
                        Dim lower_limit As Double = Convert.ToDouble(.LowerLimitBox.Value)
                        Dim upper_limit As Double = Convert.ToDouble(.UpperLimitBox.Value)
                        Dim increment As Double = Convert.ToDouble(.IncrementBox.Value)

                        For cx = lower_limit To upper_limit Step increment
                            ' The same wave as the cosine case but with Sin, reading the same
                            ' boxes: y = a*sin(2*pi/P*(x - s)) + d. Example: a=2, P=4, s=0, d=1,
                            ' x=1 gives 2*sin(pi/2) + 1 = 3. P = 0 makes every point NaN.
                            cy = (Convert.ToDouble(.CoefficientBox1.Value) * Math.Sin(((2 * Math.PI) / Convert.ToDouble(.CoefficientBox3.Value)) * (cx - Convert.ToDouble(.CoefficientBox4.Value))) + 1 * Convert.ToDouble(.CoefficientBox2.Value)).ToString
                            xV += ResourceStrings.caq(634699000) & cx.ToString
                            yV += ResourceStrings.caq(634699000) & cy
                        Next
                    Case ResourceStrings.caq(634699195) 'Entered y = (a+b^2)^0.5
                        Dim lower_limit As Double = Convert.ToDouble(.LowerLimitBox.Value)
                        Dim upper_limit As Double = Convert.ToDouble(.UpperLimitBox.Value)
                        Dim increment As Double = Convert.ToDouble(.IncrementBox.Value)

                        For cx = lower_limit To upper_limit Step increment
                            ' y = sqrt(a + x^2), a from CoefficientBox1. Example: a=9, x=4 gives 5.
                            ' Real only where a + x^2 >= 0.
                            cy = (Math.Pow((Convert.ToDouble(.CoefficientBox1.Value) + Math.Pow(cx, 2)), 0.5)).ToString
                            xV += ResourceStrings.caq(634699000) & cx.ToString
                            yV += ResourceStrings.caq(634699000) & cy
                        Next
                    Case ResourceStrings.caq(634699144) 'Entered y = (a-b^2)^0.5
                        Dim lower_limit As Double = Convert.ToDouble(.LowerLimitBox.Value)
                        Dim upper_limit As Double = Convert.ToDouble(.UpperLimitBox.Value)
                        Dim increment As Double = Convert.ToDouble(.IncrementBox.Value)

                        For cx = lower_limit To upper_limit Step increment
                            ' y = sqrt(a - x^2), with a from CoefficientBox1. Example: a=25, x=3
                            ' gives 4. Where x^2 > a the result is NaN, so only |x| <= sqrt(a)
                            ' gives real points.
                            cy = (Math.Pow((Convert.ToDouble(.CoefficientBox1.Value) - Math.Pow(cx, 2)), 0.5)).ToString
                            xV += ResourceStrings.caq(634699000) & cx.ToString
                            yV += ResourceStrings.caq(634699000) & cy
                        Next
                    Case ResourceStrings.caq(634698845) 'Entered y = (a*b)^0.5
                        Dim lower_limit As Double = Convert.ToDouble(.LowerLimitBox.Value)
                        Dim upper_limit As Double = Convert.ToDouble(.UpperLimitBox.Value)
                        Dim increment As Double = Convert.ToDouble(.IncrementBox.Value)

                        For cx = lower_limit To upper_limit Step increment
                            ' y = sqrt(a*x), with a from CoefficientBox1. Example: a=2, x=8 gives
                            ' 4. The result is NaN wherever a*x < 0, so with a positive a only x
                            ' >= 0 gives real points.
                            cy = (Math.Pow((Convert.ToDouble(.CoefficientBox1.Value) * cx), 0.5)).ToString
                            xV += ResourceStrings.caq(634699000) & cx.ToString
                            yV += ResourceStrings.caq(634699000) & cy
                        Next
                    Case ResourceStrings.caq(634697639) 'Entered y = (e^(ax)+e^(-ax))/2 
                        Dim lower_limit As Double = Convert.ToDouble(.LowerLimitBox.Value)
                        Dim upper_limit As Double = Convert.ToDouble(.UpperLimitBox.Value)
                        Dim increment As Double = Convert.ToDouble(.IncrementBox.Value)

                        For cx = lower_limit To upper_limit Step increment
                            ' y = (e^x + e^-x)/2. No coefficient box is read, matching the -1
                            ' count in UpdateGraphControls. Example: x=0 gives 1, and x=1 gives
                            ' about 1.543.
                            cy = ((Math.Pow(Math.E, cx) + Math.Pow(Math.E, (-1 * cx))) / 2).ToString
                            xV += ResourceStrings.caq(634699000) & cx.ToString
                            yV += ResourceStrings.caq(634699000) & cy
                        Next
                    ' No points are generated for this key, so xV and yV stay empty and the check
                    ' after the Select skips AddSeriesColumn.
                    Case ResourceStrings.caq(634698781) 'y = Constant input  or y = Table input

                End Select

            End With

            ' Both strings grow together in every loop, so they are empty or non-empty together.
            ' An empty pair means one of three things: the selection matched no case, it was the
            ' constant or table case, or the step never entered the range, such as a positive step
            ' with lower greater than upper. And evaluates both sides, which does no harm here
            ' because neither side has side effects.
            If (yV.Length > 0) And (xV.Length > 0) Then
                ' yV goes first and xV second, each in the separator-prefixed form built above.
                AddSeriesColumn(yV, xV)

            End If
        Catch ex As Exception
            ' Any exception from a Convert call, a formula or AddSeriesColumn lands here. The
            ' message is reported through MediaPlayerUtils.ReportError with a resource caption. An
            ' exception inside the Select leaves AddSeriesColumn uncalled, so any partly built
            ' points are dropped.
            MediaPlayerUtils.ReportError(ex.Message, ResourceStrings.caq(634698992))
        End Try
    End Sub

End Class
