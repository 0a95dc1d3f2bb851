' Handles the ProSim line-style menu and the graph toolbar on the main form. The small handlers
' write the user's choices into the object returned by GetSettings: title colour, text font and
' colour, dash style, start and end codes, and line width. Of these, only the title colour handler
' calls Save. The toolbar buttons work on GraphChart directly: they reset it to one empty chart
' area, write its titles, series and points to a text file one property per line, open the graph
' data form, or export the chart as an image whose format follows the chosen file extension. Every
' handler except the line type, start, end, new graph and settings ones catches its exceptions and
' shows the message in an Error box.
Imports System.Drawing.Printing
Imports System.Drawing.Drawing2D
Imports System.Data.OleDb
Imports System.ComponentModel
Imports System.IO
Imports System.IO.Ports
Imports System.Math

Imports System.Windows.Forms.VisualStyles.VisualStyleElement.StartPanel
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Security.Permissions

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form
    Implements WMPLib.IWMPCdrom

    ''' <summary>
    ''' Stores the clicked control's background colour as the graph title colour and saves the
    ''' settings at once.
    ''' </summary>
    Public Sub mycolourprosim_Click(sender As Object, e As EventArgs)
        ' sender is read late-bound, so a sender without a BackColor property raises an exception
        ' here, and the Catch reports it.
        Try
            'text colour for the graph title
            GetSettings().colourprosimgr = sender.BackColor
            GetSettings().Save()

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error")
        End Try
    End Sub

    'font type
    Private Sub ChooseFontAndColour(ByVal sender As Object, ByVal e As EventArgs)
        ' Lets the user pick one font and one colour for ProSim text. Both are stored only when
        ' the dialog returns OK, and they are not saved here.
        Dim fontDialog1 As New FontDialog()
        Try
            ' Show the font dialog box and allow the user to make color and size selections.
            fontDialog1.ShowColor = True
            ' Apply is shown, but only the OK result is checked below, so pressing Apply alone
            ' stores nothing.
            fontDialog1.ShowApply = True
            fontDialog1.ShowEffects = True
            fontDialog1.ShowHelp = True
            ' Check the results of the font dialog and set the label properties.
            If (fontDialog1.ShowDialog() = DialogResult.OK) Then
                'change font and font colour

                GetSettings().colourprosimtext = fontDialog1.Color
                GetSettings().fontprosim = fontDialog1.Font
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error")
        End Try
    End Sub

    ''' <summary>
    ''' Passes False and Nothing to createlabel, and any exception it throws is reported in a
    ''' message box.
    ''' </summary>
    Private Sub RebuildLabels(ByVal sender As Object, ByVal e As EventArgs)

        Try
            createlabel(False, Nothing)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error")
        End Try
    End Sub

    'line types for prosim
    Private Sub SetLineTypeZero(ByVal sender As Object, ByVal e As EventArgs)
        ' Each line type handler's number matches the DashStyle integer it stores: Solid is 0,
        ' Dash 1, Dot 2, DashDot 3 and DashDotDot 4. That is why SetLineTypeTwo sets Dot and
        ' SetLineTypeOne sets Dash.
        GetSettings().linetyoprosim = DashStyle.Solid 'solid
    End Sub

    Private Sub SetLineTypeTwo(ByVal sender As Object, ByVal e As EventArgs)
        GetSettings().linetyoprosim = DashStyle.Dot  'dot
    End Sub

    Private Sub SetLineTypeOne(ByVal sender As Object, ByVal e As EventArgs)
        GetSettings().linetyoprosim = DashStyle.Dash  'dash
    End Sub

    Private Sub SetLineTypeThree(ByVal sender As Object, ByVal e As EventArgs)
        GetSettings().linetyoprosim = DashStyle.DashDot  'dashdot
    End Sub

    Private Sub SetLineTypeFour(ByVal sender As Object, ByVal e As EventArgs)
        GetSettings().linetyoprosim = DashStyle.DashDotDot  'dashdotdot
    End Sub

    'line start and end prosim

    Private Sub SetStartLineTwo(ByVal sender As Object, ByVal e As EventArgs)
        ' Start-of-line choices are stored as plain integer codes 0, 1 or 2, and none of these
        ' handlers saves the settings.
        GetSettings().startlineprosm = 2
    End Sub

    Private Sub SetStartLineOne(ByVal sender As Object, ByVal e As EventArgs)
        GetSettings().startlineprosm = 1
    End Sub

    Private Sub SetStartLineZero(ByVal sender As Object, ByVal e As EventArgs)
        GetSettings().startlineprosm = 0
    End Sub

    '2 prosim
    Private Sub SetEndLineTwo(ByVal sender As Object, ByVal e As EventArgs)
        ' End-of-line codes are 0 for none, 1 for arrow and 2 for diamond, as the inline comments
        ' mark.
        GetSettings().endlineprosim = 2  'diamond
    End Sub

    Private Sub SetEndLineOne(ByVal sender As Object, ByVal e As EventArgs)
        GetSettings().endlineprosim = 1   'arrow
    End Sub

    Private Sub SetEndLineZero(ByVal sender As Object, ByVal e As EventArgs)
        GetSettings().endlineprosim = 0    'none
    End Sub

    'line width prosim
    Private Sub SetLineWidthFromText(ByVal sender As Object, ByVal e As EventArgs)
        'lets user change the line width in prosim
        Try
            ' Empty text is skipped, so the stored width stays as it was. Any exception raised
            ' while assigning the text to the setting is shown to the user.
            If Not ToolStriplinewidthprosim.Text = String.Empty Then
                GetSettings().linewidthprosim = ToolStriplinewidthprosim.Text
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error")  ' shows eny exception message to the user
        End Try
    End Sub

    ''' <summary>
    ''' Resets the chart to a blank state. If the graph data form is open, its grid columns and rows
    ''' are emptied before it closes.
    ''' </summary>
    Public Sub ToolStripButton2newgraph_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripButton2newgraph.Click
        'clears everything from the graph
        'clears all data from the table stored on the the memory

        If FormulaSolver.IsFormOpen(ResourceStrings.caq(634696752)) = True Then
            frmGraphData.graphdataview.Columns.Clear()
            frmGraphData.graphdataview.Rows.Clear()
            frmGraphData.Close()
        End If

        ' Titles, series and chart areas are removed, in that order.
        GraphChart.Titles.Clear()
        GraphChart.Series.Clear()
        GraphChart.ChartAreas.Clear()
        ' One chart area named ProSimGraphs is re-added, so series added later still have an area
        ' to plot in.
        GraphChart.ChartAreas.Add("ProSimGraphs")
    End Sub

    Public Sub ToolStripButton3savegraph_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripButton3savegraph.Click
        ' Writes the chart to a user-chosen text file, one "property = value" line per setting.
        ' All title lines come first, then each series in index order with its points.
        Dim tusave As New SaveFileDialog
        Dim settings As ArrayList = New ArrayList
        Dim series As ArrayList = New ArrayList
        Dim i As Integer = 0
        Dim o As Integer = 0
        Dim wr As StreamWriter = Nothing
        Dim listtitles As ArrayList = New ArrayList 'list of all chart titles that needs to be stored, colour, font and text
        Dim varfinal As String = String.Empty
        Dim txtfonttitle As String = String.Empty
        Dim converter As TypeConverter = TypeDescriptor.GetConverter(GetType(Font))
        Dim txtfonttitle2 As String = String.Empty
        Dim txtfontserie As String = String.Empty
        Dim finaltitle3 As String = String.Empty
        ' CurrentPageName is cleared before the dialog opens, whether or not the user goes on to
        ' save.
        GridDrawingModule.CurrentPageName = String.Empty

        Try

            tusave.InitialDirectory = Application.StartupPath & "/proSimGraphs/My Charts/"
            tusave.Title = "Causual Save A Chart" 'saved chart
            tusave.CheckFileExists = False
            tusave.CheckPathExists = True
            tusave.DefaultExt = "txt"
            tusave.Filter = "All Files (*.*)|*.*|Text Files (*.txt)|*.txt"
            tusave.FilterIndex = 2
            tusave.RestoreDirectory = True
            tusave.OverwritePrompt = True

            If tusave.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' The writer opens with append False, so an existing file is truncated here. If
                ' building the lines later fails, the Finally closes the file with nothing
                ' written.
                wr = New System.IO.StreamWriter(tusave.FileName, False)
                'store charts settings

                'titles
                If GraphChart.Titles.Count > 0 Then
                    ' Once any title exists, the titles named Graph1, Graph2, Graph3 and Graph5
                    ' are all looked up by name and no Graph4 line is written. Colours are stored
                    ' as ToArgb integers, so opaque red becomes -65536. Fonts go through the Font
                    ' TypeConverter, giving text such as "Arial, 12pt".
                    listtitles.Add("Chart1.Titles.Item(1).Text = " & GraphChart.Titles("Graph1").Text.ToString) 'title text
                    listtitles.Add("Chart1.Titles.Item(1).ForeColor = " & GraphChart.Titles("Graph1").ForeColor.ToArgb.ToString) 'title foreground colour
                    listtitles.Add("Chart1.Titles.Item(1).Font = " & converter.ConvertToString(GraphChart.Titles("Graph1").Font))

                    listtitles.Add("Chart1.Titles.Item(2).Text = " & GraphChart.Titles("Graph2").Text.ToString) 'second title
                    listtitles.Add("Chart1.Titles.Item(2).ForeColor = " & GraphChart.Titles("Graph2").ForeColor.ToArgb.ToString) 'title foreground colour
                    listtitles.Add("Chart1.Titles.Item(2).Font = " & converter.ConvertToString(GraphChart.Titles("Graph2").Font))

                    listtitles.Add("Chart1.Titles.Item(3).Text = " & GraphChart.Titles("Graph3").Text.ToString) 'third title
                    listtitles.Add("Chart1.Titles.Item(3).ForeColor = " & GraphChart.Titles("Graph3").ForeColor.ToArgb.ToString) 'title foreground colour
                    listtitles.Add("Chart1.Titles.Item(3).Font = " & converter.ConvertToString(GraphChart.Titles("Graph3").Font))

                    listtitles.Add("Chart1.Titles.Item(5).Text = " & GraphChart.Titles("Graph5").Text.ToString) 'fifth title value
                    listtitles.Add("Chart1.Titles.Item(5).ForeColor = " & GraphChart.Titles("Graph5").ForeColor.ToArgb.ToString) 'title foreground colour
                    listtitles.Add("Chart1.Titles.Item(5).Font = " & converter.ConvertToString(GraphChart.Titles("Graph5").Font))
                End If


                'series
                If GraphChart.Series.Count > 0 Then ' if series are displayed on the chart they will be saved
                    ' Each series writes its identity, its border and marker settings, the 3D flag
                    ' of its own chart area, its palette and styles, all its points, then its
                    ' chart type, area and enabled state.
                    For i = 0 To (GraphChart.Series.Count - 1)

                        settings.Add("Chart1.Series.Add(" & GraphChart.Series(i).Name.ToString)
                        settings.Add("Chart1.Series(i).AxisLabel = " & GraphChart.Series(i).AxisLabel.ToString) 'label name value

                        settings.Add("Chart1.Series(i).BorderWidth = " & GraphChart.Series(i).BorderWidth.ToString) ' border
                        settings.Add("Chart1.Series(i).MarkerStep = " & GraphChart.Series(i).MarkerStep.ToString) 'step value
                        ' Enum properties such as MarkerStyle, Palette, BorderDashStyle,
                        ' BackHatchStyle and ChartType are written as their integer values, not
                        ' their names.
                        settings.Add("Chart1.Series(i).MarkerStyle = " & CInt(GraphChart.Series(i).MarkerStyle).ToString) 'shape of the marker
                        settings.Add("Chart1.Series(i).Color = " & GraphChart.Series(i).Color.ToArgb.ToString) 'series colour
                        settings.Add("Chart1.Series(i).BorderColor = " & GraphChart.Series(i).BorderColor.ToArgb.ToString) 'series forecolour
                        settings.Add("Chart1.Series(i).Font = " & converter.ConvertToString(GraphChart.Series(i).Font))
                        settings.Add("Chart1.Series(i).MarkerBorderColor = " & GraphChart.Series(i).MarkerBorderColor.ToArgb.ToString) 'series border colour
                        settings.Add("Chart1.Series(i).MarkerSize = " & GraphChart.Series(i).MarkerSize.ToString) 'marker size
                        settings.Add("Chart1.Series(i).MarkerColor = " & GraphChart.Series(i).MarkerColor.ToArgb.ToString) 'marker colour

                        ' The gphxvalues setting is recorded with every series. The point lines
                        ' below follow it, so a reader of the file can tell whether X values are
                        ' present.
                        settings.Add("Chart1.Series(i).IsX_value_Shown = " & GetSettings().gphxvalues.ToString)

                        ' chartareas3d
                        If GraphChart.ChartAreas(GraphChart.Series(i).ChartArea).Area3DStyle.Enable3D = True Then
                            ' The 3D flag is written once per series and taken from that series'
                            ' chart area. Two series in the same area therefore repeat the same
                            ' line.
                            settings.Add("Chart1.ChartAreas.Area3DStyle.Enable3D = True")
                        Else
                            settings.Add("Chart1.ChartAreas.Area3DStyle.Enable3D = False")
                        End If

                        settings.Add("Chart1.Series(i).Palette = " & CInt(GraphChart.Series(i).Palette).ToString) 'palette colour
                        settings.Add("Chart1.Series(i).BorderDashStyle = " & CInt(GraphChart.Series(i).BorderDashStyle).ToString) 'series style
                        settings.Add("Chart1.Series(i).BackHatchStyle = " & CInt(GraphChart.Series(i).BackHatchStyle).ToString) 'back hatch
                        settings.Add("Chart1.Series(i).IsVisibleInLegend = " & GraphChart.Series(i).IsVisibleInLegend.ToString) 'if legend is displayed


                        'loop to get points of the series
                        For o = 0 To (GraphChart.Series(GraphChart.Series(i).Name.ToString).Points.Count - 1)

                            ' With gphxvalues on, each point line holds its X value and first Y
                            ' value separated by a comma, for example 3 and 7.5. With it off, only
                            ' the Y value is written.
                            If GetSettings().gphxvalues = True Then
                                settings.Add("Chart1.Series(i).Points.AddXY(" & GraphChart.Series(GraphChart.Series(i).Name.ToString).Points(o).XValue.ToString & ", " & GraphChart.Series(GraphChart.Series(i).Name.ToString).Points(o).YValues(0).ToString)
                            Else
                                settings.Add("Chart1.Series(i).Points.AddXY(" & GraphChart.Series(GraphChart.Series(i).Name.ToString).Points(o).YValues(0).ToString)
                            End If
                        Next

                        settings.Add("Chart1.Series(i).ChartType = " & CInt(GraphChart.Series(i).ChartType).ToString) ' charttype
                        settings.Add("Chart1.Series(i).ChartArea = " & GraphChart.Series(i).ChartArea.ToString) ' chart area

                        'check if the seris will be visible or not
                        If GraphChart.Series(i).Enabled = True Then
                            settings.Add("Chart1.Series(i).Enabled = True")
                        Else
                            settings.Add("Chart1.Series(i).Enabled = False")
                        End If
                    Next
                End If
                'saves titles

                For Each finaltitle3 In listtitles
                    ' Titles are written before series settings, so the title lines always lead
                    ' the file.
                    wr.WriteLine(finaltitle3)

                Next
                'saves series settings
                For Each varfinal In settings
                    wr.WriteLine(varfinal)
                Next

                wr.Close()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error")
        Finally
            ' Closing here covers both the normal path and a failure partway through. It runs only
            ' when the writer was created, that is, only after the user confirmed the dialog.
            If Not IsNothing(wr) Then
                wr.Close()
            End If
        End Try
    End Sub


    ''' <summary>
    ''' Opens the graph data form if it is not already open, and brings it to the front either way.
    ''' </summary>
    Public Sub ToolStripButton2Settingsgraph_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripButton2Settingsgraph.Click
        'displays graph settings form
        If FormulaSolver.IsFormOpen(ResourceStrings.caq(634696752)) = True Then
            frmGraphData.BringToFront()
        Else
            frmGraphData.Show()
            frmGraphData.BringToFront()
        End If

    End Sub

    ''' <summary>
    ''' Saves an image of the chart, choosing the format from the extension of the file name the
    ''' user typed.
    ''' </summary>
    Public Sub ToolStripButton2copygraph_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripButton2copygraph.Click
        Dim finaltype As String = String.Empty

        Try
            'choose the location were you want to save the graph image
            SaveResultDialog.InitialDirectory = Application.StartupPath & "\proSimGraphs\" 'decides the initial directory to save the file
            SaveResultDialog.Title = "Copy or save your Chart with ProSim" 'dialogue box title
            SaveResultDialog.CheckFileExists = False
            SaveResultDialog.CheckPathExists = True
            ' DefaultExt gives a file name typed without an extension a .bmp ending, so such a
            ' name falls into the bmp case below.
            SaveResultDialog.DefaultExt = "bmp" 'the type of file
            SaveResultDialog.Filter = "Bmp File (*.bmp)|*.bmp|Emf File (*.emf)|*.emf|Gif File (*.gif)|*.gif|Jpeg File (*.jpeg)|*.jpeg|Png File (*.png)|*.png|Tiff File (*.tiff)|*.tiff"
            SaveResultDialog.FilterIndex = 0
            SaveResultDialog.RestoreDirectory = True
            SaveResultDialog.OverwritePrompt = True

            ' Only OK continues; cancelling leaves no file and shows no message.
            If SaveResultDialog.ShowDialog() = DialogResult.OK Then
                'saves as the type the user wants

                finaltype = SaveResultDialog.FileName.ToString.Substring(SaveResultDialog.FileName.LastIndexOf(".") + 1, SaveResultDialog.FileName.Length - SaveResultDialog.FileName.LastIndexOf(".") - 1)

                'creates the image with different format in the path(folder) that the user wants, while staying on the same page
                Select Case finaltype.ToLower
                    ' The extension is everything after the last dot, lowercased: "chart.TIFF" has
                    ' its dot at index 5, so Substring(6, 4) gives "TIFF", then "tiff". An
                    ' extension such as "jpg" or "tif" matches no case, so nothing is saved and no
                    ' message is shown.
                    Case "bmp"
                        GraphChart.SaveImage(SaveResultDialog.FileName, ChartImageFormat.Bmp)
                    Case "emf"
                        GraphChart.SaveImage(SaveResultDialog.FileName, ChartImageFormat.Emf)
                    Case "gif"
                        GraphChart.SaveImage(SaveResultDialog.FileName, ChartImageFormat.Gif)
                    Case "jpeg"
                        GraphChart.SaveImage(SaveResultDialog.FileName, ChartImageFormat.Jpeg)
                    Case "png"
                        GraphChart.SaveImage(SaveResultDialog.FileName, ChartImageFormat.Png)
                    Case "tiff"
                        GraphChart.SaveImage(SaveResultDialog.FileName, ChartImageFormat.Tiff)
                End Select
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error")
        End Try

    End Sub

End Class
