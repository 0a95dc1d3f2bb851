' Saves and reloads the designer layout as a line-based text file, and deletes panel items, labels
' and line records from the grid, the panel and the GridDrawingModule lists together. Saving
' writes one record for each placed grid item, each line record and each label. Every record
' starts with a "type|name" line, followed by one field per line. Loading reads those records
' back, rebuilding grid rows through selectadditem and labels through createlabel. A panel item's
' control name, its grid row's two name cells joined with "_" and its ChoiceValues entry are the
' same string, and the deletion methods use that string to find all three. RefreshComboChoices is
' called for the same six lists after each add or removal.
Imports System.Data.OleDb
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Drawing.Drawing2D
Imports System.ComponentModel
Imports System.Text
Imports WMPLib

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form
    Implements IWMPCdrom

    ''' <summary>
    ''' Writes in three passes: grid items, then LineRecords, then labels. Each record's first line
    ''' is "type|name" and every further field sits on its own line, which is how the reader finds
    ''' where one record ends. Rows missing either name cell, and rows whose control is not found on
    ''' the panel, are not written.
    ''' </summary>
    Public Sub ToolStripButton1savedesign_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolStripButton1SaveDesign.Click
        Dim savefiledlg As New SaveFileDialog
        Dim arrlist As New ArrayList
        Dim arrtxtlist As New ArrayList

        Dim strtextbox As String = String.Empty
        Dim strpdi As String = String.Empty
        Dim typConvTyp As ComponentModel.TypeConverter = ComponentModel.TypeDescriptor.GetConverter(GetType(Font))
        ' CurrentPageName is shared state. It is cleared here and left holding the name built from
        ' the last row whose two name cells were set.
        GridDrawingModule.CurrentPageName = String.Empty
        Dim i As Integer = 0
        Dim j As Integer = 0
        Dim striface() As Control
        Dim ilocx, ilocy, iheight, iwidth As Integer
        savefiledlg.InitialDirectory = Application.StartupPath & fieldlibrary
        savefiledlg.Title = "Files must be saved as .cvs"
        savefiledlg.CheckFileExists = False
        savefiledlg.CheckPathExists = True
        savefiledlg.DefaultExt = "cvs"
        savefiledlg.Filter = "Comma Seperated Files (*.cvs)|*.cvs"
        savefiledlg.FilterIndex = 2
        savefiledlg.RestoreDirectory = True
        savefiledlg.OverwritePrompt = True

        Try
            If savefiledlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
                ' Append is False, so an existing file of that name is replaced.
                Dim savefilestrmwrite As New IO.StreamWriter(savefiledlg.FileName(), False)
                With grddata
                    For j = 0 To .Rows.Count - 1
                        If Not IsNothing(.Rows(j).Cells(strGraphAxes).Value) And Not IsNothing(.Rows(j).Cells(strGraphColumnName).Value) Then
                            GridDrawingModule.CurrentPageName = .Rows(j).Cells(strGraphAxes).Value.ToString & "_" & .Rows(j).Cells(strGraphColumnName).Value.ToString
                            ' A panel item is named by its axes and column values joined with "_", as createpiccontrol names it.
                            ' Only the first match is saved.
                            striface = GridDrawingModule.FindControlsInTab(GridDrawingModule.CurrentPageName, ResourceStrings.GetString(634675672))
                            If striface.Length > 0 Then

                                ilocy = striface(0).Top
                                ilocx = striface(0).Left
                                iheight = striface(0).Height
                                iwidth = striface(0).Width
                                ' getsaveitemdata supplies the row's fields in order, and
                                ' selectadditem expects them between the name line and the four
                                ' geometry lines.
                                arrlist = getsaveitemdata(j, False, arrtxtlist)

                                ' The counter of this loop is the shared
                                ' FormulaSolver.CurrentRowIndex, so saving changes that value and
                                ' leaves it equal to arrlist.Count.
                                For FormulaSolver.CurrentRowIndex = 0 To arrlist.Count - 1
                                    strpdi += arrlist.Item(FormulaSolver.CurrentRowIndex) & vbCrLf
                                Next

                                ' Record layout, one field per line: "putitem|name", the saved
                                ' fields, then Top, Left, Height, Width. selectadditem reads Top
                                ' and Left back from fixed indexes 34 and 35, which line up when
                                ' arrlist holds 32 non-empty fields after type and name at 0 and
                                ' 1.
                                strpdi = "putitem|" & GridDrawingModule.CurrentPageName & vbCrLf & strpdi & ilocy & vbCrLf & ilocx & vbCrLf & iheight & vbCrLf & iwidth
                                savefilestrmwrite.WriteLine(strpdi)
                                strpdi = String.Empty

                            End If
                        End If
                    Next

                    ' Each line record is written as it stands after a "puttextbox|" prefix. Any
                    ' CRLFs inside it become extra field lines, which the loader joins again.
                    For Each strtextbox In GridDrawingModule.LineRecords
                        strpdi = "puttextbox|" + strtextbox
                        savefilestrmwrite.WriteLine(strpdi)
                    Next
                    strpdi = String.Empty


                    ' Label names are tried from LABEL_0 to LABEL_<ShapeCounter> inclusive, and
                    ' numbers with no matching control are skipped. createlabel keeps ShapeCounter
                    ' above every loaded suffix, so this range reaches them.
                    For i = 0 To GridDrawingModule.ShapeCounter

                        striface = GridDrawingModule.FindControlsInTab("LABEL_" & i.ToString, ResourceStrings.GetString(634675672))


                        If striface.Length > 0 Then

                            ' Label fields in order: name, text, font as converter string, Top,
                            ' Left, ForeColor ARGB, Height, Width. createlabel reads them at
                            ' indexes 1 to 8.
                            strpdi = "labelcontrol|" & striface(0).Name & vbCrLf & striface(0).Text & vbCrLf & typConvTyp.ConvertToString(striface(0).Font) & vbCrLf & striface(0).Top.ToString & vbCrLf & striface(0).Left.ToString & vbCrLf & striface(0).ForeColor.ToArgb.ToString & vbCrLf & striface(0).Height.ToString & vbCrLf & striface(0).Width.ToString
                            savefilestrmwrite.WriteLine(strpdi)
                            strpdi = String.Empty
                        End If

                    Next
                    savefilestrmwrite.Close()
                End With

            End If
        Catch ex As Exception
            MsgBox("Error in button toolstripsave with file save in designer " & ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Reads one lookahead line at a time. The header is held in strautoitem, and each following
    ''' line either extends the current record or starts the next one. A finished record is
    ''' dispatched on its type to selectadditem, LineRecords or createlabel, and the lookahead then
    ''' becomes the next header.
    ''' </summary>
    Public Sub ToolStripButton2OpenDesign_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolStripButton2OpenDesign.Click
        Dim strasymbol() As String
        Dim strmstream As IO.Stream = Nothing
        Dim strfileread As IO.StreamReader
        Dim irowselect As Integer
        Dim filedlg As New OpenFileDialog
        Dim strautoitem As String
        strautoitem = String.Empty

        filedlg.InitialDirectory = Application.StartupPath & fieldlibrary
        filedlg.Filter = "Comma Seperated Files (*.cvs)|*.cvs"
        filedlg.FilterIndex = 1
        filedlg.RestoreDirectory = True

        If filedlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Try
                strfileread = New IO.StreamReader(filedlg.OpenFile())
                If Not IsNothing(strfileread) Then

                    strautoitem = strfileread.ReadLine

                    Do While Not strautoitem Is Nothing

                        ' Save writes each field of a record on its own line: the record is the
                        ' "type|name" line and the lines up to the next record's first line.
                        Dim strrecordline As String = strfileread.ReadLine
                        ' A split limit of 2 cuts only at the first "|", so "puttextbox|a|b" gives
                        ' "puttextbox" and "a|b".
                        Dim arrrecord As New ArrayList(strautoitem.Split(New Char() {"|"c}, 2))
                        ' A following line ends the record only when it begins with one of the
                        ' three record prefixes. A field line that happens to begin that way is
                        ' taken as a new record.
                        Do While Not strrecordline Is Nothing AndAlso Not (strrecordline.StartsWith(typputitem & "|") Or strrecordline.StartsWith("puttextbox|") Or strrecordline.StartsWith("labelcontrol|"))
                            arrrecord.Add(strrecordline)
                            strrecordline = strfileread.ReadLine
                        Loop

                        ' Headers of four characters or fewer, such as blank lines, are skipped
                        ' together with the lines gathered after them.
                        If strautoitem.Length > 4 Then

                            strasymbol = CType(arrrecord.ToArray(GetType(String)), String())
                            ' The record is rejoined with the first field separator so that
                            ' selectadditem can split it again on the full FieldSeparators set.
                            strautoitem = String.Join(GridDrawingModule.FieldSeparators(0), strasymbol)

                            Select Case strasymbol(0)
                                Case typputitem
                                    ' With a single row the item goes into row 0; otherwise it
                                    ' goes into the last displayed row. In both cases a new row is
                                    ' appended after the index is taken, so the row that gets
                                    ' filled already existed before Add.
                                    If grddata.Rows.Count = 1 Then
                                        irowselect = 0
                                        grddata.Rows.Add()
                                    Else
                                        irowselect = grddata.Rows.GetLastRow(DataGridViewElementStates.Displayed)
                                        grddata.Rows.Add()
                                    End If
                                    selectadditem(irowselect, 0, True, strasymbol(1), strautoitem)
                                Case "puttextbox"
                                    ' Joining fields 1 onward with CRLF rebuilds the text saved
                                    ' after the prefix. For example, "puttextbox|A" followed by
                                    ' the line "B" comes back as "A" + CRLF + "B".
                                    GridDrawingModule.LineRecords.Add(String.Join(vbCrLf, strasymbol, 1, strasymbol.Length - 1))
                                Case "labelcontrol"
                                    createlabel(True, strasymbol)
                            End Select

                        End If
                        ' The lookahead line already read becomes the next header. If it is
                        ' Nothing, the outer loop ends at end of file.
                        strautoitem = strrecordline
                    Loop
                    strfileread.Close()
                End If
            Catch Ex As Exception
                MessageBox.Show("Cannot read file from disk. Original error: " & Ex.Message)
            Finally
                ' Make sure we close the file stream.
                If Not strmstream Is Nothing Then strmstream.Close()
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Places a panel item through createpiccontrol and fills grid row irow. With bload False every
    ''' cell gets a default. With bload True the cells and the control's position come from strdata,
    ''' the record rejoined by the open handler. icolumn is used only for RefreshComboChoices.
    ''' </summary>
    Public Sub selectadditem(ByVal irow As Integer, ByVal icolumn As Integer, ByVal bload As Boolean, ByVal scontrolname As String, ByVal strdata As String)
        Dim strcontrol, straddcolumnname As String
        Dim arrdata() As String
        Dim i As Integer
        Dim strloadcontrol As String
        Dim findcontrol() As Control

        strcontrol = String.Empty
        straddcolumnname = String.Empty
        strloadcontrol = String.Empty
        arrdata = Nothing
        Dim arrdisplayfield() As String = Nothing
        i = 0
        With grddata
            If bload Then
                strloadcontrol = scontrolname
                ' RemoveEmptyEntries drops empty fields, so the fixed indexes used below shift
                ' down by one for each empty field before them.
                arrdata = strdata.Split(GridDrawingModule.FieldSeparators, StringSplitOptions.RemoveEmptyEntries)
            Else
                strloadcontrol = scontrolname
            End If

            createpiccontrol(strcontrol, straddcolumnname, strloadcontrol, bload)

            ' The text before the first "_" in strcontrol goes to ApplyRowStyle; for "A_3" that is
            ' "A".
            arrdisplayfield = strcontrol.Split("_"c)

            GridDrawingModule.RefreshComboChoices(irow, icolumn, striftark, strcontrol)
            GridDrawingModule.RefreshComboChoices(irow, icolumn, striftblue, strcontrol)
            GridDrawingModule.RefreshComboChoices(irow, icolumn, striftpink, strcontrol)
            GridDrawingModule.RefreshComboChoices(irow, icolumn, striftmagenta, strcontrol)
            GridDrawingModule.RefreshComboChoices(irow, icolumn, striftgreen, strcontrol)
            GridDrawingModule.RefreshComboChoices(irow, icolumn, stricontrol, strcontrol)

            If bload = False Then

                ' A new item takes its column name from createpiccontrol and fixed defaults for
                ' every other cell, overwriting whatever the row held.
                .Rows(irow).Cells(strGraphColumnName).Value = straddcolumnname
                .Rows(irow).Cells(strGraphDroplistSelection).Value = typValue
                .Rows(irow).Cells(strGraphType).Value = False
                .Rows(irow).Cells(strGraphConnectType).Value = False
                .Rows(irow).Cells(strguid).Value = False

                .Rows(irow).Cells(strGraphSymbol).Value = False
                .Rows(irow).Cells(strGraphNormCheck).Value = "-1"
                .Rows(irow).Cells(strGraphAlarmCheck).Value = "-1"
                .Rows(irow).Cells(strGraphOrtwin).Value = typValue
                .Rows(irow).Cells(strNormLow).Value = ""
                .Rows(irow).Cells(strNormHigh).Value = typValue

                .Rows(irow).Cells(GraphPicInspector).Value = False
                .Rows(irow).Cells(GraphPicProcedure).Value = False
                .Rows(irow).Cells(GraphPicColour).Value = False
                .Rows(irow).Cells(GraphSet).Value = "-1"
                .Rows(irow).Cells(GraphPlot).Value = typValue
                .Rows(irow).Cells(GraphStop).Value = "-1"
                .Rows(irow).Cells(GraphUp).Value = typValue
                .Rows(irow).Cells(GraphGo).Value = "-1"
                .Rows(irow).Cells(GraphRequest).Value = "-1"
                .Rows(irow).Cells(GraphProcedure).Value = "-1"
                .Rows(irow).Cells(GraphDisplayfile).Value = "-1"
                .Rows(irow).Cells(GraphDown).Value = "-1"
                .Rows(irow).Cells(GraphBypass).Value = "-1"

                .Rows(irow).Cells(strprnt).Value = typValue

            Else

                For i = 0 To arrdata.Length - 1
                    ' Only fields containing splithlcontrol are written to cells. The text before
                    ' the first splithlcontrol names the column and the text after it is the value; any
                    ' further pieces are ignored.
                    If arrdata(i).Contains(splithlcontrol) Then
                        Dim strsplitstring() As String
                        strsplitstring = arrdata(i).Split(splithlcontrol)
                        .Rows(irow).Cells(strsplitstring(0)).Value = strsplitstring(1)
                    End If
                Next

                findcontrol = GridDrawingModule.FindControlsInTab(strcontrol, ResourceStrings.GetString(634675672))
                ' Top and Left come from fixed indexes 34 and 35 and are converted implicitly from
                ' text, so a short or non-numeric record throws here. findcontrol(0) also throws
                ' when no control is named strcontrol.
                findcontrol(0).Top = arrdata(34)
                findcontrol(0).Left = arrdata(35)
                '--------------------------- Added in additional information for height and width
                If arrdata.Length > 36 Then
                    ' Only records with more than 36 fields carry Height and Width at 36 and 37;
                    ' otherwise the control keeps the size createpiccontrol gave it.
                    findcontrol(0).Height = arrdata(36)
                    findcontrol(0).Width = arrdata(37)
                End If
            End If

            GridDrawingModule.ApplyRowStyle(arrdisplayfield(0), irow)

        End With
    End Sub
    ''' <summary>
    ''' Builds a label on the panel in one of two ways. With bload True it is built from a saved
    ''' labelcontrol record. Otherwise it is a new default "LABEL" at (100, 200). Either way it gets
    ''' its mouse, drag and paint handlers and its name is recorded in LabelRecords.
    ''' </summary>
    Public Sub createlabel(ByVal bload As Boolean, ByVal stextdata() As String)
        Dim lbllabel As New Label
        Dim tabctrl As New TabControl
        Dim sstring_export As New ArrayList
        Dim strlabelname, strlabeltext, arrlabelname() As String
        Dim ptlabellocation As Point
        Dim fontlabel As Font
        Dim colourlabel As Color
        strlabelname = String.Empty
        strlabeltext = String.Empty
        ptlabellocation = New Point(100, 200)
        Try
            Dim typConvTyp As ComponentModel.TypeConverter = ComponentModel.TypeDescriptor.GetConverter(GetType(Font))

            If bload Then
                strlabelname = stextdata(1)
                strlabeltext = stextdata(2)
                ' Point takes x then y, so Left from field 5 comes before Top from field 4.
                ptlabellocation = New Point(stextdata(5), stextdata(4))
                fontlabel = CType(typConvTyp.ConvertFromString(stextdata(3)), Font)
                ' A ForeColor of 0, or a non-numeric field, keeps the label's default colour.
                If IsNumeric(stextdata(6)) Then
                    If CType(stextdata(6), Integer) <> 0 Then
                        lbllabel.ForeColor = Color.FromArgb(stextdata(6))
                    End If
                End If
                ' Height and Width are read only when the record has more than seven fields.
                If stextdata.Length > 7 Then
                    lbllabel.Height = stextdata(7)
                    lbllabel.Width = stextdata(8)

                End If

            Else
                ' New labels are numbered from ShapeCounter, the upper bound of the label range
                ' the save handler walks.
                strlabelname = "LABEL_" & GridDrawingModule.ShapeCounter.ToString
                strlabeltext = "LABEL"
                colourlabel = Color.White
                fontlabel = SettingsModule.GetSettings().fontprosim
                lbllabel.ForeColor = SettingsModule.GetSettings().colourprosimtext
            End If

            lbllabel.Name = strlabelname
            ' ShowTypingBox keeps the Tag as the name of the label that txttyping writes back to.
            lbllabel.Tag = strlabelname
            ' colourlabel is set only for new labels. For loaded ones it stays Color.Empty, and an
            ' empty BackColor makes a WinForms control take its parent's background.
            lbllabel.BackColor = colourlabel
            lbllabel.Location = ptlabellocation
            lbllabel.Text = strlabeltext
            lbllabel.Font = fontlabel

            Splitprosim.Panel2.Controls.Add(lbllabel)

            AddHandler lbllabel.MouseDoubleClick, AddressOf LabelEventHandlers.ShowTypingBox
            AddHandler lbllabel.MouseDown, AddressOf LabelEventHandlers.BeginLabelDrag
            AddHandler lbllabel.DragEnter, AddressOf LabelEventHandlers.SetDragEffect
            AddHandler lbllabel.DragDrop, AddressOf LabelEventHandlers.ClearDroppedImage
            AddHandler lbllabel.MouseMove, AddressOf LabelEventHandlers.MoveOrResizeLabel
            AddHandler lbllabel.MouseUp, AddressOf LabelEventHandlers.ResetDragState
            AddHandler lbllabel.Paint, AddressOf LabelEventHandlers.PaintHandles
            AddHandler lbllabel.MouseLeave, AddressOf LabelEventHandlers.ResetCursor

            AddHandler lbllabel.MouseClick, AddressOf LabelEventHandlers.ToggleEditMode

            lbllabel.AllowDrop = True
            ' LabelRecords is the list that deletedisplay and RemoveItemsInSelection use to find
            ' labels. The control and this entry are added before the counter update, so a failure
            ' there leaves both in place.
            GridDrawingModule.LabelRecords.Add(lbllabel.Name)

            If bload Then
                arrlabelname = strlabelname.Split("_"c)
                ' The counter grows by the loaded suffix plus one, which keeps it above that
                ' suffix. Starting from 0, loading LABEL_0 and then LABEL_2 gives 1 and then 4. A
                ' name without a numeric part after "_" throws and is reported by the Catch.
                GridDrawingModule.ShapeCounter += 1 + CType(arrlabelname(1), Integer)
            Else
                GridDrawingModule.ShapeCounter += 1
            End If

        Catch ex As Exception
            MsgBox("Error in creating label" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Runs after the user deletes a grid row. The row's two name cells joined with "_" give the
    ''' item name. That name is dropped from ChoiceValues, every remaining row's six combo lists are
    ''' refreshed against it, and the panel control of that name is removed. Rows with either name
    ''' cell empty change nothing.
    ''' </summary>
    Private Sub RemoveRowEntries(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowEventArgs) Handles grddata.UserDeletedRow
        Dim istrname As String = String.Empty
        Dim ifindcontrol As Integer = 0
        Dim i As Integer
        i = 0
        If Not IsNothing((e.Row.Cells(0).Value)) And Not IsNothing(e.Row.Cells(1).Value) Then
            istrname = e.Row.Cells(0).Value.ToString & "_" & e.Row.Cells(1).Value.ToString

            GridDrawingModule.ChoiceValues.Remove(istrname)

            With grddata
                For i = 0 To .Rows.Count - 1
                    GridDrawingModule.RefreshComboChoices(i, 0, striftark, istrname)
                    GridDrawingModule.RefreshComboChoices(i, 0, striftblue, istrname)
                    GridDrawingModule.RefreshComboChoices(i, 0, striftpink, istrname)
                    GridDrawingModule.RefreshComboChoices(i, 0, striftmagenta, istrname)
                    GridDrawingModule.RefreshComboChoices(i, 0, striftgreen, istrname)
                    GridDrawingModule.RefreshComboChoices(i, 0, stricontrol, istrname)
                Next i

            End With

            ' RemoveByKey matches the control's Name and does nothing when no control has that
            ' name.
            Splitprosim.Panel2.Controls.RemoveByKey(istrname)

        End If

    End Sub
    ''' <summary>
    ''' Removes every grid item from the panel, then resets the item counters and clears the grid.
    ''' With beverything False only those items' ChoiceValues entries go, and labels and LineRecords
    ''' stay. With True, labels are also removed from the panel, and ChoiceValues, LabelRecords and
    ''' LineRecords are emptied. ShapeCounter is left unchanged either way.
    ''' </summary>
    Public Sub deletedisplay(ByVal beverything As Boolean)
        Dim strdeleteddisplayitem As String = String.Empty
        Dim arrlistdeleted As New ArrayList
        Dim igridrow As Integer = 0
        Dim strlabelname As String = String.Empty
        Dim i As Integer = 0

        Try
            With grddata
                If beverything = False Then
                    For i = 0 To .Rows.Count - 1
                        If Not IsNothing((.Rows(i).Cells(0).Value)) And Not IsNothing(.Rows(i).Cells(1).Value) Then
                            strdeleteddisplayitem = .Rows(i).Cells(0).Value.ToString & "_" & .Rows(i).Cells(1).Value.ToString
                            Splitprosim.Panel2.Controls.RemoveByKey(strdeleteddisplayitem)

                            GridDrawingModule.ChoiceValues.Remove(strdeleteddisplayitem)
                        End If
                    Next i
                    _nextValveNumber = 0
                    GridDrawingModule.NodeCount = 0
                    GridDrawingModule.PipeCount = 0
                    GridDrawingModule.ValveCount = 0
                    GridDrawingModule.PumpCount = 0
                    ' Rows are cleared only after the loop, because the loop reads each row's name
                    ' cells.
                    .Rows.Clear()
                Else
                    For i = 0 To .Rows.Count - 1
                        If Not IsNothing((.Rows(i).Cells(0).Value)) And Not IsNothing(.Rows(i).Cells(1).Value) Then
                            strdeleteddisplayitem = .Rows(i).Cells(0).Value.ToString & "_" & .Rows(i).Cells(1).Value.ToString
                            Splitprosim.Panel2.Controls.RemoveByKey(strdeleteddisplayitem)

                        End If
                    Next i

                    ' Labels are found through the names in LabelRecords, which is emptied just
                    ' after.
                    For Each strlabelname In GridDrawingModule.LabelRecords
                        Splitprosim.Panel2.Controls.RemoveByKey(strlabelname)
                    Next

                    GridDrawingModule.ChoiceValues.Clear()
                    GridDrawingModule.LabelRecords.Clear()
                    GridDrawingModule.LineRecords.Clear()
                    _nextValveNumber = 0
                    GridDrawingModule.NodeCount = 0
                    GridDrawingModule.PipeCount = 0
                    GridDrawingModule.ValveCount = 0
                    GridDrawingModule.PumpCount = 0
                    .Rows.Clear()


                End If
            End With


        Catch ex As Exception
            MsgBox("Error in the delete " & ex.Message)
        End Try

    End Sub
    Public Sub ToolStripButton2cleareverything_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolStripButton2ClearEverything.Click
        deletedisplay(True)
    End Sub
    ''' <summary>
    ''' Acts only when prostrprnt holds exactly one entry; any other count does nothing. It deletes
    ''' every striftark item whose first field, upper-cased, equals "RD_" plus that entry's field 4.
    ''' For example, with field 4 equal to 3, an entry "rd_3" + splithlcontrol + "X_1" queues "X_1"
    ''' for deleteitem.
    ''' </summary>
    Private Sub provariables_Deleteall()
        Dim arrindexdelete As New ArrayList
        Dim arrstrprnt() As String
        Dim irowselected As Integer = 0
        Dim istrprnt As String = String.Empty
        Dim strpdatacall() As String
        Dim idatagroup As Integer = 0
        Dim istrongroup As Integer = 0
        irowselected = 0

        Try
            With grddata
                If prostrprnt.Count = 1 Then

                    strpdatacall = Split(prostrprnt.Item(0), splithlcontrol)

                    ' Fields 4 and 5 are converted implicitly to Integer, and a non-numeric value
                    ' throws into the Catch.
                    idatagroup = strpdatacall(4)
                    istrongroup = strpdatacall(5)
                    For Each istrprnt In striftark
                        arrstrprnt = Split(istrprnt.ToString, splithlcontrol)
                        If UCase(arrstrprnt(0)) = "RD_" & Trim(idatagroup.ToString) Then
                            arrindexdelete.Add(arrstrprnt(1))
                        End If
                    Next

                    deleteitem(arrindexdelete)
                    arrindexdelete.Clear()

                    irowselected = 0
                End If
            End With

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Deletes what lies inside the single rectangle in RectangleRecords: grid items and labels
    ''' whose top-left corner is in it, and line records that lie wholly in it. It then repaints the
    ''' panel. Fields 4 to 7 of the rectangle record are x, y, width and height. Any other rectangle
    ''' count skips the deletion but still repaints.
    ''' </summary>
    Private Sub RemoveItemsInSelection(ByVal e As Object, ByVal z As System.EventArgs)
        Dim arrdeleteitem As New ArrayList
        Dim findcontrol() As Control
        Dim pb As PaintEventArgs = Nothing
        Dim ibby, ig1, ig, ibbx As Integer
        Dim ilocy As Integer = 0
        Dim arrtextline() As String
        Dim strpdgroup As String = String.Empty
        Dim istrnamesearch() As String
        Dim strdecpgroup As String = String.Empty
        Dim ixpos, iypos, i As Integer

        Try
            i = 0
            With grddata
                If GridDrawingModule.RectangleRecords.Count = 1 Then

                    istrnamesearch = GridDrawingModule.RectangleRecords(0).Split(GridDrawingModule.FieldSeparators, StringSplitOptions.RemoveEmptyEntries)

                    ixpos = istrnamesearch(4)
                    iypos = istrnamesearch(5)
                    ibbx = istrnamesearch(6)
                    ibby = istrnamesearch(7)

                    For Each strdecpgroup In GridDrawingModule.ChoiceValues
                        ' findcontrol(0) throws when a listed name has no control, which sends the
                        ' method to the Catch before the rest of the deletion and the repaint.
                        findcontrol = GridDrawingModule.FindControlsInTab(strdecpgroup, ResourceStrings.GetString(634675672))
                        ig = findcontrol(0).Top
                        ig1 = findcontrol(0).Left

                        ' Bounds are inclusive on both sides: with x 100 and width 50, a Left of
                        ' 100 or 150 is inside and 151 is not.
                        If ig1 >= ixpos And ig1 <= ixpos + ibbx And ig >= iypos And ig <= iypos + ibby Then
                            arrdeleteitem.Add(strdecpgroup)
                            Splitprosim.Panel2.Controls.RemoveByKey(strdecpgroup)
                        End If
                    Next strdecpgroup


                    ' deleteitem removes entries from ChoiceValues, so it runs only after the For
                    ' Each over that list has finished.
                    deleteitem(arrdeleteitem)
                    arrdeleteitem.Clear()

                    For Each strpdgroup In GridDrawingModule.LabelRecords
                        findcontrol = GridDrawingModule.FindControlsInTab(strpdgroup, ResourceStrings.GetString(634675672))
                        ig = findcontrol(0).Top
                        ig1 = findcontrol(0).Left

                        If ig1 >= ixpos And ig1 <= ixpos + ibbx And ig >= iypos And ig <= iypos + ibby Then
                            arrdeleteitem.Add(strpdgroup)
                            Splitprosim.Panel2.Controls.RemoveByKey(strpdgroup)
                        End If
                    Next strpdgroup

                    ' Labels are taken out of LabelRecords in a separate pass, so the list is not
                    ' changed while the loop above enumerates it.
                    For Each strpdgroup In arrdeleteitem
                        GridDrawingModule.LabelRecords.Remove(strpdgroup)
                    Next strpdgroup
                    arrdeleteitem.Clear()
                    strpdgroup = String.Empty

                    For i = 0 To GridDrawingModule.LineRecords.Count - 1
                        arrtextline = GridDrawingModule.LineRecords(i).Split(GridDrawingModule.FieldSeparators, StringSplitOptions.RemoveEmptyEntries)
                        ' Fields 4 and 5 must be at or past x and y, and fields 6 and 7 within x +
                        ' width and y + height, so both ends must lie inside. The text fields are
                        ' compared numerically with the integer bounds.
                        If arrtextline(4) >= ixpos And arrtextline(6) <= ixpos + ibbx And arrtextline(5) >= iypos And arrtextline(7) <= iypos + ibby Then
                            GridDrawingModule.LineRecords(i) = "textline|" & arrtextline(2) & vbCrLf & arrtextline(3) & vbCrLf & arrtextline(4) & vbCrLf & arrtextline(5) & vbCrLf & arrtextline(6) & vbCrLf & arrtextline(7) & arrtextline(8) & vbCrLf & arrtextline(9) & vbCrLf & arrtextline(10) & vbCrLf & arrtextline(11)
                            arrdeleteitem.Add(i.ToString)
                        End If
                    Next

                    ' Indexes are removed from the highest down, so each removal leaves the lower
                    ' queued indexes valid. For queued 1 and 3, index 3 goes first, then 1.
                    For idelete As Integer = arrdeleteitem.Count - 1 To 0 Step -1
                        GridDrawingModule.LineRecords.RemoveAt(CInt(arrdeleteitem(idelete)))
                    Next
                    GridDrawingModule.RectangleRecords.Clear()
                End If

            End With
            ' The panel is cleared to white and redrawn with a Nothing PaintEventArgs, and then
            ' IsRedrawNeeded is set to False.
            Splitprosim.Panel2.CreateGraphics().Clear(Color.White)

            GridDrawingModule.DrawGridConnections(e, pb)
            GridDrawingModule.IsRedrawNeeded = False

        Catch ex As Exception
            MediaPlayerUtils.ShowErrorMessage(ex.Message, "MainForm.vb/Splitprosim_Panel2_Paint")
        End Try

    End Sub
    ''' <summary>
    ''' For each name, drops it from ChoiceValues and removes the first grid row whose two name
    ''' cells joined with "_" equal it. It then refreshes the remaining rows' six combo lists
    ''' against the name and removes the panel control of that name. A name with no matching row
    ''' still loses its ChoiceValues entry and its control.
    ''' </summary>
    Public Sub deleteitem(ByVal arrdelete As ArrayList)
        Dim irowselected As Integer = 0
        Dim icount As Integer
        icount = 0

        For Each itemdelete As String In arrdelete
            GridDrawingModule.ChoiceValues.Remove(itemdelete)
            Dim dGV As DataGridView = grddata

            For icount = 0 To dGV.Rows.Count - 1
                If Not IsNothing((dGV.Rows(icount).Cells(0).Value)) And Not IsNothing(dGV.Rows(icount).Cells(1).Value) Then
                    If itemdelete = dGV.Rows(icount).Cells(0).Value.ToString & "_" & dGV.Rows(icount).Cells(1).Value.ToString Then
                        dGV.Rows.RemoveAt(icount)
                        ' Exit For is needed after RemoveAt. The loop's upper bound was fixed
                        ' before the removal, so continuing would index past the last row. It also
                        ' limits removal to one row per name.
                        Exit For
                    End If
                End If
            Next
            For icount = 0 To dGV.Rows.Count - 1
                GridDrawingModule.RefreshComboChoices(icount, 0, striftark, itemdelete)
                GridDrawingModule.RefreshComboChoices(icount, 0, striftblue, itemdelete)
                GridDrawingModule.RefreshComboChoices(icount, 0, striftpink, itemdelete)
                GridDrawingModule.RefreshComboChoices(icount, 0, striftmagenta, itemdelete)
                GridDrawingModule.RefreshComboChoices(icount, 0, striftgreen, itemdelete)
                GridDrawingModule.RefreshComboChoices(icount, 0, stricontrol, itemdelete)
            Next


            Splitprosim.Panel2.Controls.RemoveByKey(itemdelete)

        Next itemdelete

    End Sub

End Class
