''' <summary>
''' Reads comma-separated log files from the Data\Logs folder one level above the startup path and
''' shows their records on MainForm.DefInstance; it also runs numbered picture commands on
''' PictureBoxOne. LoadDataFile fills Combox_dataload with the first field of every record, sets the
''' captions and visible labels for that file, closes it, and then calls LookupRecord for the first
''' name in the list. LookupRecord opens the same file again and scans it for the record whose first
''' field matches the name, ignoring case, and writes that record's fields, or values computed from
''' them, into the value labels. Both procedures use file number 1 and the module field LOADNAME as
''' their read buffer, so one must close the file before the other opens it. ApplyImageCommand
''' shares no state with them.
''' </summary>
Module DataLoader
    ''' <summary>
    ''' Buffer for the field most recently read by Input; LoadDataFile and LookupRecord both write
    ''' it, so its value after either call is whatever field was read last.
    ''' </summary>
    Private LOADNAME As String
    ''' <summary>
    ''' Reset on every load and raised once per record, but only in the Disposal.log and
    ''' DisposalPR.log branches.
    ''' </summary>
    Private RecordCount As Integer
    ''' <summary>
    ''' Position inside the current record; the value 1 means the next field read is a record name.
    ''' </summary>
    Private FieldCounter As Integer


    '--------------------------------------------------------------------------------
    ' Procedura citirii unui fisier de date
    '--------------------------------------------------------------------------------
    Public Sub LoadDataFile(ByVal fileName As String)
        ' The wait cursor is put back to default only on the normal path after the file is closed;
        ' the error path through IesireEroare does not reset it.
        Cursor.Current = Cursors.WaitCursor
        ' This handler covers the form preparation and the FileOpen, so a missing log file or an
        ' unreadable path goes to ErrorHandler.HandleError.
        On Error GoTo IesireEroare
        MainForm.DefInstance.GetFirstStatusLabel.Visible = True
        MainForm.DefInstance.SetPanelSlot01.BringToFront()
        ' The list is emptied so it holds only names from the file being loaded; its first item
        ' later chooses the record that LookupRecord shows.
        MainForm.DefInstance.Combox_dataload.Items.Clear()
        ' FormulaSolver.HideResultControls runs before the branch below sets Visible = True on
        ' just the labels that its file fills.
        FormulaSolver.HideResultControls()

        'Open the file.
        FileOpen(1, Application.StartupPath & "\..\Data\Logs\" & fileName, OpenMode.Input)
        ' Once the file is open, error trapping is off, so a read error, or the empty-list case
        ' further down, goes to the caller instead of HandleError.
        On Error GoTo 0
        ' FieldCounter starts at 1 so the very first field read is taken as a record name.
        RecordCount = 0
        FieldCounter = 1
        ' The match is on the whole file name; no Case Else exists, so any other name reads no
        ' fields and leaves the list empty.
        Select Case fileName
            'Disposal n
            Case "Disposal.log"
                ' Each Input reads one comma-separated field. Only a field read while FieldCounter
                ' is 1 is a record name; every other field is skipped here and read again later by
                ' LookupRecord.
                While Not EOF(1)
                    Input(1, LOADNAME)
                    If FieldCounter = 1 Then
                        MainForm.DefInstance.Combox_dataload.Items.Add(LOADNAME)
                        ' Setting -14 and then adding 1 leaves -13. Each later field adds 1, so
                        ' the counter is 1 again on the 15th field after the name. A record is
                        ' therefore 15 fields, the name and the 14 that LookupRecord reads for
                        ' this file. In general, -N gives records of N + 1 fields.
                        FieldCounter = -14
                        RecordCount = RecordCount + 1
                    End If
                    FieldCounter = FieldCounter + 1
                End While
                ' Disposal.log uses ten captions paired with the ten value labels Label28 to
                ' Label37 that LookupRecord fills for this file.
                With MainForm.DefInstance
                    .LabelSlot33.Visible = True
                    .LabelSlot32.Visible = True
                    .LabelSlot30.Visible = True
                    .LabelSlot31.Visible = True
                    .LabelSlot26.Visible = True
                    .LabelSlot27.Visible = True
                    .LabelSlot28.Visible = True
                    .LabelSlot29.Visible = True
                    .LabelSlot19.Visible = True
                    .LabelSlot20.Visible = True
                    .Label28.Visible = True
                    .Label29.Visible = True
                    .Label30.Visible = True
                    .Label31.Visible = True
                    .Label32.Visible = True
                    .Label33.Visible = True
                    .Label34.Visible = True
                    .Label35.Visible = True
                    .Label36.Visible = True
                    .Label37.Visible = True
                    ' Every branch writes the same status text. LabelSlot34 gets a heading for the
                    ' file, but its Visible property is not changed anywhere in this module.
                    .GetFirstStatusLabel.Text = "MAIN / PURGE "
                    .LabelSlot34.Text = "Flow Evacuated"
                    .LabelSlot33.Text = "Return Collector"
                    .LabelSlot32.Text = "Q - Max"
                    .LabelSlot30.Text = "Condensate Factor"
                    .LabelSlot31.Text = "Asumption Value"
                    .LabelSlot26.Text = "Time"
                    .LabelSlot27.Text = "Temperature [C]"
                    .LabelSlot28.Text = "Iteration Nr"
                    .LabelSlot29.Text = "Evacuated Vol/Day"
                    .LabelSlot19.Text = "Minimum Flow"
                    .LabelSlot20.Text = "Step Nr"
                End With

                'Disposal pr
            Case "DisposalPR.log"
                ' This branch uses the same counting scheme, but each record is shorter.
                While Not EOF(1)
                    Input(1, LOADNAME)
                    If FieldCounter = 1 Then
                        MainForm.DefInstance.Combox_dataload.Items.Add(LOADNAME)
                        ' With -10, each record is 11 fields: the name plus Date, Flow, Scale,
                        ' NumberTemp, Iteration, Step, Qf, Ambient, Debit and Fogo, in the order
                        ' LookupRecord reads them.
                        FieldCounter = -10
                        RecordCount = RecordCount + 1
                    End If
                    FieldCounter = FieldCounter + 1
                End While
                ' The captions and visible labels are the same as for Disposal.log. LookupRecord
                ' fills Label28 to Label37 here with one field each, not with the combined text it
                ' builds for Disposal.log.
                With MainForm.DefInstance
                    .LabelSlot33.Visible = True
                    .LabelSlot32.Visible = True
                    .LabelSlot30.Visible = True
                    .LabelSlot31.Visible = True
                    .LabelSlot26.Visible = True
                    .LabelSlot27.Visible = True
                    .LabelSlot28.Visible = True
                    .LabelSlot29.Visible = True
                    .LabelSlot19.Visible = True
                    .LabelSlot20.Visible = True
                    .Label28.Visible = True
                    .Label29.Visible = True
                    .Label30.Visible = True
                    .Label31.Visible = True
                    .Label32.Visible = True
                    .Label33.Visible = True
                    .Label34.Visible = True
                    .Label35.Visible = True
                    .Label36.Visible = True
                    .Label37.Visible = True
                    .GetFirstStatusLabel.Text = "MAIN / PURGE "
                    .LabelSlot34.Text = "Flow Evacuated"
                    .LabelSlot33.Text = "Return Collector"
                    .LabelSlot32.Text = "Q - Max"
                    .LabelSlot30.Text = "Condensate Factor"
                    .LabelSlot31.Text = "Asumption Value"
                    .LabelSlot26.Text = "Time"
                    .LabelSlot27.Text = "Temperature [C]"
                    .LabelSlot28.Text = "Iteration Nr"
                    .LabelSlot29.Text = "Evacuated Vol/Day"
                    .LabelSlot19.Text = "Minimum Flow"
                    .LabelSlot20.Text = "Step Nr"
                End With

                'Goose A
            Case "GooseA.log"
                ' None of the Goose branches raise RecordCount.
                While Not EOF(1)
                    Input(1, LOADNAME)
                    If FieldCounter = 1 Then
                        MainForm.DefInstance.Combox_dataload.Items.Add(LOADNAME)
                        ' With -6, each record is 7 fields: the name and six values, matching the
                        ' six Inputs after the name in LookupRecord.
                        FieldCounter = -6
                    End If
                    FieldCounter = FieldCounter + 1
                End While
                ' Six captions (LabelSlot26, 27 and 30 to 33) and six value labels (Label32 to
                ' Label37) are shown, one per value field.
                With MainForm.DefInstance
                    .GetFirstStatusLabel.Text = "MAIN / PURGE "
                    .LabelSlot34.Text = "Goose A"
                    .LabelSlot33.Visible = True
                    .LabelSlot32.Visible = True
                    .LabelSlot30.Visible = True
                    .LabelSlot31.Visible = True
                    .LabelSlot26.Visible = True
                    .LabelSlot27.Visible = True
                    .Label37.Visible = True
                    .Label36.Visible = True
                    .Label35.Visible = True
                    .Label34.Visible = True
                    .Label33.Visible = True
                    .Label32.Visible = True
                    .LabelSlot33.Text = "T - Max"
                    .LabelSlot32.Text = "T - Min"
                    .LabelSlot30.Text = " Q - Design "
                    .LabelSlot31.Text = "Q - Max"
                    .LabelSlot26.Text = "Condensate Factor"
                    .LabelSlot27.Text = "Temperature [C]"
                End With
                'Goose B
            Case "GooseB.log"
                While Not EOF(1)
                    Input(1, LOADNAME)
                    If FieldCounter = 1 Then
                        MainForm.DefInstance.Combox_dataload.Items.Add(LOADNAME)
                        ' With -5, each record is 6 fields: the name and five values.
                        FieldCounter = -5
                    End If
                    FieldCounter = FieldCounter + 1
                End While
                ' Only five value labels (Label33 to Label37) and five captions are shown, because
                ' LookupRecord fills five labels for this file.
                With MainForm.DefInstance
                    .GetFirstStatusLabel.Text = "MAIN / PURGE "
                    .LabelSlot34.Text = "Goose B"
                    .LabelSlot33.Visible = True
                    .LabelSlot32.Visible = True
                    .LabelSlot30.Visible = True
                    .LabelSlot31.Visible = True
                    .LabelSlot26.Visible = True
                    .Label37.Visible = True
                    .Label36.Visible = True
                    .Label35.Visible = True
                    .Label34.Visible = True
                    .Label33.Visible = True
                    .LabelSlot33.Text = "T - Max"
                    .LabelSlot32.Text = "T - Min"
                    .LabelSlot30.Text = " Q - Design "
                    .LabelSlot31.Text = "Q - Max"
                    .LabelSlot26.Text = "Condensate Factor"
                End With
                'Goose Big
            Case "GooseBig.log"
                While Not EOF(1)
                    Input(1, LOADNAME)
                    If FieldCounter = 1 Then
                        MainForm.DefInstance.Combox_dataload.Items.Add(LOADNAME)
                        ' GooseBig.log has the same record length and the same layout as
                        ' GooseB.log; only the LabelSlot34 heading differs.
                        FieldCounter = -5
                    End If
                    FieldCounter = FieldCounter + 1
                End While
                With MainForm.DefInstance
                    .GetFirstStatusLabel.Text = "MAIN / PURGE "
                    .LabelSlot34.Text = "Goose Big"
                    .LabelSlot33.Visible = True
                    .LabelSlot32.Visible = True
                    .LabelSlot30.Visible = True
                    .LabelSlot31.Visible = True
                    .LabelSlot26.Visible = True
                    .Label37.Visible = True
                    .Label36.Visible = True
                    .Label35.Visible = True
                    .Label34.Visible = True
                    .Label33.Visible = True
                    .LabelSlot33.Text = "T - Max"
                    .LabelSlot32.Text = "T - Min"
                    .LabelSlot30.Text = " Q - Design "
                    .LabelSlot31.Text = "Q - Max"
                    .LabelSlot26.Text = "Condensate Factor"
                End With

            Case "GooseSpecial1.log"
                While Not EOF(1)
                    Input(1, LOADNAME)
                    If FieldCounter = 1 Then
                        MainForm.DefInstance.Combox_dataload.Items.Add(LOADNAME)
                        ' GooseSpecial1.log matches GooseA.log: 7 fields per record and six value
                        ' labels.
                        FieldCounter = -6
                    End If
                    FieldCounter = FieldCounter + 1
                End While
                With MainForm.DefInstance
                    .GetFirstStatusLabel.Text = "MAIN / PURGE "
                    .LabelSlot34.Text = "Goose Special1"
                    .LabelSlot33.Visible = True
                    .LabelSlot32.Visible = True
                    .LabelSlot30.Visible = True
                    .LabelSlot31.Visible = True
                    .LabelSlot26.Visible = True
                    .LabelSlot27.Visible = True
                    .Label37.Visible = True
                    .Label36.Visible = True
                    .Label35.Visible = True
                    .Label34.Visible = True
                    .Label33.Visible = True
                    .Label32.Visible = True
                    .LabelSlot33.Text = "T - Max"
                    .LabelSlot32.Text = "T - Min"
                    .LabelSlot30.Text = " Q - Design "
                    .LabelSlot31.Text = "Q - Max"
                    .LabelSlot26.Text = "Condensate Factor"
                    .LabelSlot27.Text = "Temperature [C]"
                End With

            Case "GooseSpecial2.log"
                While Not EOF(1)
                    Input(1, LOADNAME)
                    If FieldCounter = 1 Then
                        MainForm.DefInstance.Combox_dataload.Items.Add(LOADNAME)
                        ' With -5, each record is 6 fields. Six value labels are still shown
                        ' because LookupRecord puts the record name itself in Label37 for this
                        ' file.
                        FieldCounter = -5
                    End If
                    FieldCounter = FieldCounter + 1
                End While
                With MainForm.DefInstance
                    .GetFirstStatusLabel.Text = "MAIN / PURGE "
                    .LabelSlot34.Text = "Goose Special2"
                    .LabelSlot33.Visible = True
                    .LabelSlot32.Visible = True
                    .LabelSlot30.Visible = True
                    .LabelSlot31.Visible = True
                    .LabelSlot26.Visible = True
                    .LabelSlot27.Visible = True
                    .Label37.Visible = True
                    .Label36.Visible = True
                    .Label35.Visible = True
                    .Label34.Visible = True
                    .Label33.Visible = True
                    .Label32.Visible = True
                    .LabelSlot33.Text = "T - Max"
                    .LabelSlot32.Text = "T - Min"
                    .LabelSlot30.Text = " Q - Design "
                    .LabelSlot31.Text = "Q - Max"
                    .LabelSlot26.Text = "Condensate Factor"
                    .LabelSlot27.Text = "Temperature [C]"
                End With

                'Legea Regionala
            Case "Legea_Regionala.log"
                ' In this file each record is 25 fields, the largest of all the files handled
                ' here.
                While Not EOF(1)
                    Input(1, LOADNAME)
                    If FieldCounter = 1 Then
                        MainForm.DefInstance.Combox_dataload.Items.Add(LOADNAME)
                        ' 25 fields per record: the name, the field LookupRecord shows in
                        ' LabelSlot18, and 23 values, as LookupRecord reads them.
                        FieldCounter = -24
                    End If
                    FieldCounter = FieldCounter + 1
                End While
                ' Beyond the value labels, this file shows the input boxes TextBoxSlot06 and
                ' TextBoxSlot05 with Label8 and Label9, and LabelSlot18 for the record's second
                ' field. Label7 and Label23 to Label37 are the value labels LookupRecord fills,
                ' either with fields or with computed numbers.
                With MainForm.DefInstance
                    .LabelSlot17.Visible = True
                    .Label8.Visible = True
                    .TextBoxSlot06.Visible = True
                    .Label9.Visible = True
                    .TextBoxSlot05.Visible = True
                    .LabelSlot18.Visible = True
                    .LabelSlot33.Visible = True
                    .LabelSlot32.Visible = True
                    .LabelSlot30.Visible = True
                    .LabelSlot31.Visible = True
                    .LabelSlot26.Visible = True
                    .LabelSlot27.Visible = True
                    .LabelSlot28.Visible = True
                    .LabelSlot29.Visible = True
                    .LabelSlot19.Visible = True
                    .LabelSlot20.Visible = True
                    .LabelSlot21.Visible = True
                    .LabelSlot22.Visible = True
                    .LabelSlot23.Visible = True
                    .LabelSlot24.Visible = True
                    .LabelSlot25.Visible = True
                    .LabelSlot35.Visible = True
                    .Label7.Visible = True
                    .Label23.Visible = True
                    .Label24.Visible = True
                    .Label25.Visible = True
                    .Label26.Visible = True
                    .Label27.Visible = True
                    .Label28.Visible = True
                    .Label29.Visible = True
                    .Label30.Visible = True
                    .Label31.Visible = True
                    .Label32.Visible = True
                    .Label33.Visible = True
                    .Label34.Visible = True
                    .Label35.Visible = True
                    .Label36.Visible = True
                    .Label37.Visible = True
                    .GetFirstStatusLabel.Text = "MAIN / PURGE "
                    .LabelSlot34.Text = "Fixed PR Flow"
                    .LabelSlot33.Text = "Q - Max"
                    .LabelSlot32.Text = "T - Max"
                    .LabelSlot30.Text = "T - Min"
                    .LabelSlot31.Text = "Return Collector"
                    .LabelSlot26.Text = " Q - Design "
                    .LabelSlot27.Text = "Condensate Factor"
                    .LabelSlot28.Text = "Asumption Value"
                    .LabelSlot29.Text = "Time"
                    .LabelSlot19.Text = "Temperature [C]"
                    .LabelSlot20.Text = "Iteration Nr"
                    .LabelSlot21.Text = "Evacuated Vol/Day"
                    .LabelSlot22.Text = "Minimum Flow"
                    .LabelSlot23.Text = "Step Nr"
                    .LabelSlot24.Text = "Constructiv Satisfaction"
                    ' LabelSlot25 and LabelSlot35 are made visible but given empty captions.
                    .LabelSlot25.Text = ""
                    .LabelSlot35.Text = ""
                End With


        End Select

        ' The file must be closed before LookupRecord, because that procedure opens file number 1
        ' again, and opening a number that is already open raises an error.
        FileClose(1)
        Cursor.Current = Cursors.Default
        ' This shows the first record name. If no names were read, Items(0) raises an error, which
        ' reaches the caller because trapping was turned off after the open.
        MainForm.DefInstance.Combox_dataload.Text = MainForm.DefInstance.Combox_dataload.Items(0)

        ' The same fileName is passed, so LookupRecord takes the matching branch and fills the
        ' value labels for the first record.
        LookupRecord(fileName, MainForm.DefInstance.Combox_dataload.Text)
        ' Exit Sub keeps the normal path from falling into the error label below.
        Exit Sub

IesireEroare:
        ' Code 99 is handed to ErrorHandler.HandleError, and the sub then ends.
        ErrorHandler.HandleError(99)
    End Sub

    ''' <summary>
    ''' Finds the first record in the log file whose name equals recordName, ignoring case, and
    ''' writes its fields to the value labels that LoadDataFile made visible for that file. Each
    ''' branch except Legea_Regionala.log reads one whole fixed-length record per pass. A "_" field
    ''' is shown as "0". When no record matches, the file is closed at end of file and the labels
    ''' keep their previous text.
    ''' </summary>
    Public Sub LookupRecord(ByVal fileName As String, ByVal recordName As String) 'Read the text whitin the file selected

        ' This holds an exponent as a String. The Double computed for it is turned into text and
        ' then back into a number when passed to Math.Pow.
        Dim LOADNAMEa As String
        ' Each local holds one field. The same local stands for different columns in different
        ' files, so which label a field ends up in depends on the branch.
        Dim LoopFogo As String = String.Empty
        Dim LoopI As String = String.Empty
        Dim LoopPressure As String = String.Empty
        Dim LoopOptimal As String = String.Empty
        Dim LoopProcess As String = String.Empty
        Dim LoopTurbines As String = String.Empty
        Dim LoopASU As String = String.Empty
        Dim LoopAmbient As String = String.Empty
        Dim LoopWork As String = String.Empty
        Dim LoopDebitMax As String = String.Empty
        Dim LoopDebitMin As String = String.Empty
        Dim LoopDebit As String = String.Empty
        Dim LoopQ As String = String.Empty
        Dim LoopQ1 As String = String.Empty
        Dim LoopQ2 As String = String.Empty
        Dim LoopDate As String = String.Empty
        Dim LoopFlow As String = String.Empty
        Dim LoopScale As String = String.Empty
        Dim LoopTMED As String = String.Empty
        Dim LoopNumberTemp As String = String.Empty
        Dim LoopIteration As String = String.Empty
        Dim LoopStep As String = String.Empty
        Dim LoopQf As String = String.Empty

        ' The handler below resumes at the next statement for error numbers 1 to 1000, so a bad
        ' field or conversion skips one statement and the lookup carries on.
        On Error GoTo IesireEroare
        With MainForm.DefInstance
            Select Case fileName
                Case "Disposal.log"
                    ' With an empty name, nothing is opened and the labels are left unchanged.
                    If recordName <> String.Empty Then
                        FileOpen(1, Application.StartupPath & "\..\Data\Logs\" & fileName, OpenMode.Input)
                        ' Each pass reads all 15 fields of a record, so the next pass starts on
                        ' the next record's name. UCase on both sides makes "pump1" match "PUMP1".
                        While Not EOF(1)
                            Input(1, LOADNAME)
                            Input(1, LoopDate)
                            Input(1, LoopFlow)
                            Input(1, LoopScale)
                            Input(1, LoopNumberTemp)
                            Input(1, LoopIteration)
                            Input(1, LoopStep)
                            Input(1, LoopQf)
                            Input(1, LoopAmbient)
                            Input(1, LoopDebit)
                            Input(1, LoopFogo)
                            Input(1, LoopI)
                            Input(1, LoopQ)
                            Input(1, LoopTMED)
                            Input(1, LoopProcess)

                            ' The first matching record wins; later records with the same name are
                            ' never reached.
                            If UCase(LOADNAME) = UCase(recordName) Then
                                .Label37.Text = LoopDate
                                .Label36.Text = LoopFlow
                                ' In this branch only the fields after Flow have "_" turned into
                                ' "0"; Date and Flow are shown exactly as read.
                                If LoopScale = "_" Then
                                    LoopScale = "0"
                                End If
                                If LoopNumberTemp = "_" Then
                                    LoopNumberTemp = "0"
                                End If
                                If LoopIteration = "_" Then
                                    LoopIteration = "0"
                                End If
                                If LoopStep = "_" Then
                                    LoopStep = "0"
                                End If
                                If LoopQf = "_" Then
                                    LoopQf = "0"
                                End If
                                If LoopAmbient = "_" Then
                                    LoopAmbient = "0"
                                End If
                                If LoopDebit = "_" Then
                                    LoopDebit = "0"
                                End If
                                If LoopFogo = "_" Then
                                    LoopFogo = "0"
                                End If
                                If LoopI = "_" Then
                                    LoopI = "0"
                                End If
                                If LoopQ = "_" Then
                                    LoopQ = "0"
                                End If
                                If LoopTMED = "_" Then
                                    LoopTMED = "0"
                                End If
                                If LoopProcess = "_" Then
                                    LoopProcess = "0"
                                End If
                                .Label37.Text = LoopDate
                                .Label36.Text = LoopFlow
                                .Label35.Text = LoopScale
                                .Label34.Text = LoopNumberTemp
                                .Label33.Text = LoopIteration
                                .Label32.Text = LoopStep
                                .Label31.Text = LoopQf
                                .Label30.Text = LoopAmbient
                                .Label29.Text = LoopDebit
                                ' Five fields are joined into one text, for example Fogo 5, I 2, Q
                                ' 3, TMED 4 and Process 1 give "5=2/3/4/1".
                                .Label28.Text = LoopFogo & "=" & LoopI & "/" & LoopQ & "/" & LoopTMED & "/" & LoopProcess


                                ' The file is closed before leaving, so file number 1 is free for
                                ' the next load or lookup.
                                FileClose(1)
                                Exit Sub
                            Else
                                ' Testing for end of file after a record that does not match
                                ' closes the file and leaves when the name is not found.
                                If EOF(1) Then
                                    FileClose(1)
                                    Exit Sub
                                End If
                            End If
                        End While
                    End If
                ' Each pass reads the 11 fields of a DisposalPR.log record.
                Case "DisposalPR.log"
                    If recordName <> String.Empty Then
                        FileOpen(1, Application.StartupPath & "\..\Data\Logs\" & fileName, OpenMode.Input)
                        While Not EOF(1)
                            Input(1, LOADNAME)
                            Input(1, LoopDate)
                            Input(1, LoopFlow)
                            Input(1, LoopScale)
                            Input(1, LoopNumberTemp)
                            Input(1, LoopIteration)
                            Input(1, LoopStep)
                            Input(1, LoopQf)
                            Input(1, LoopAmbient)
                            Input(1, LoopDebit)
                            Input(1, LoopFogo)
                            If UCase(LOADNAME) = UCase(recordName) Then
                                ' Unlike the Disposal.log branch, Date and Flow also have "_"
                                ' turned into "0" here.
                                If LoopDate = "_" Then
                                    LoopDate = "0"
                                End If
                                If LoopFlow = "_" Then
                                    LoopFlow = "0"
                                End If
                                .Label37.Text = LoopDate
                                .Label36.Text = LoopFlow
                                If LoopScale = "_" Then
                                    LoopScale = "0"
                                End If
                                If LoopNumberTemp = "_" Then
                                    LoopNumberTemp = "0"
                                End If
                                If LoopIteration = "_" Then
                                    LoopIteration = "0"
                                End If
                                If LoopStep = "_" Then
                                    LoopStep = "0"
                                End If
                                If LoopQf = "_" Then
                                    LoopQf = "0"
                                End If
                                If LoopAmbient = "_" Then
                                    LoopAmbient = "0"
                                End If
                                If LoopDebit = "_" Then
                                    LoopDebit = "0"
                                End If
                                If LoopFogo = "_" Then
                                    LoopFogo = "0"
                                End If
                                .Label35.Text = LoopScale
                                .Label34.Text = LoopNumberTemp
                                .Label33.Text = LoopIteration
                                .Label32.Text = LoopStep
                                .Label31.Text = LoopQf
                                .Label30.Text = LoopAmbient
                                .Label29.Text = LoopDebit
                                ' Fogo is shown alone here, not combined with other fields as in
                                ' the Disposal.log branch.
                                .Label28.Text = LoopFogo

                                FileClose(1)
                                Exit Sub
                            Else
                                If EOF(1) Then
                                    FileClose(1)
                                    Exit Sub
                                End If
                            End If
                        End While
                    End If
                ' Each pass reads the 6 fields of a GooseB.log record, and the match fills five
                ' labels, Label33 to Label37.
                Case "GooseB.log"
                    If recordName <> String.Empty Then
                        FileOpen(1, Application.StartupPath & "\..\Data\Logs\" & fileName, OpenMode.Input)
                        While Not EOF(1)
                            Input(1, LOADNAME)
                            Input(1, LoopDate)
                            Input(1, LoopFlow)
                            Input(1, LoopScale)
                            Input(1, LoopNumberTemp)
                            Input(1, LoopIteration)
                            If UCase(LOADNAME) = UCase(recordName) Then
                                If LoopDate = "_" Then
                                    LoopDate = "0"
                                End If
                                If LoopFlow = "_" Then
                                    LoopFlow = "0"
                                End If
                                .Label37.Text = LoopDate
                                .Label36.Text = LoopFlow
                                If LoopScale = "_" Then
                                    LoopScale = "0"
                                End If
                                If LoopNumberTemp = "_" Then
                                    LoopNumberTemp = "0"
                                End If
                                If LoopIteration = "_" Then
                                    LoopIteration = "0"
                                End If
                                .Label35.Text = LoopScale
                                .Label34.Text = LoopNumberTemp
                                .Label33.Text = LoopIteration
                                FileClose(1)
                                Exit Sub
                            Else
                                If EOF(1) Then
                                    FileClose(1)
                                    Exit Sub
                                End If
                            End If
                        End While
                    End If
                ' This branch is the same as the GooseB.log one: 6 fields read and five labels
                ' filled.
                Case "GooseBig.log"
                    If recordName <> String.Empty Then
                        FileOpen(1, Application.StartupPath & "\..\Data\Logs\" & fileName, OpenMode.Input)
                        While Not EOF(1)
                            Input(1, LOADNAME)
                            Input(1, LoopDate)
                            Input(1, LoopFlow)
                            Input(1, LoopScale)
                            Input(1, LoopNumberTemp)
                            Input(1, LoopIteration)
                            If UCase(LOADNAME) = UCase(recordName) Then
                                If LoopDate = "_" Then
                                    LoopDate = "0"
                                End If
                                If LoopFlow = "_" Then
                                    LoopFlow = "0"
                                End If
                                .Label37.Text = LoopDate
                                .Label36.Text = LoopFlow
                                If LoopScale = "_" Then
                                    LoopScale = "0"
                                End If
                                If LoopNumberTemp = "_" Then
                                    LoopNumberTemp = "0"
                                End If
                                If LoopIteration = "_" Then
                                    LoopIteration = "0"
                                End If
                                .Label35.Text = LoopScale
                                .Label34.Text = LoopNumberTemp
                                .Label33.Text = LoopIteration
                                FileClose(1)
                                Exit Sub
                            Else
                                If EOF(1) Then
                                    FileClose(1)
                                    Exit Sub
                                End If
                            End If
                        End While
                    End If
                ' Each pass reads 7 fields, and a match fills six labels, Label32 to Label37.
                Case "GooseA.log"
                    If recordName <> String.Empty Then
                        FileOpen(1, Application.StartupPath & "\..\Data\Logs\" & fileName, OpenMode.Input)
                        While Not EOF(1)
                            Input(1, LOADNAME)
                            Input(1, LoopDate)
                            Input(1, LoopFlow)
                            Input(1, LoopScale)
                            Input(1, LoopNumberTemp)
                            Input(1, LoopIteration)
                            Input(1, LoopStep)
                            If UCase(LOADNAME) = UCase(recordName) Then
                                If LoopDate = "_" Then
                                    LoopDate = "0"
                                End If
                                If LoopFlow = "_" Then
                                    LoopFlow = "0"
                                End If
                                .Label37.Text = LoopDate
                                .Label36.Text = LoopFlow
                                If LoopScale = "_" Then
                                    LoopScale = "0"
                                End If
                                If LoopNumberTemp = "_" Then
                                    LoopNumberTemp = "0"
                                End If
                                If LoopIteration = "_" Then
                                    LoopIteration = "0"
                                End If
                                If LoopStep = "_" Then
                                    LoopStep = "0"
                                End If
                                .Label35.Text = LoopScale
                                .Label34.Text = LoopNumberTemp
                                .Label33.Text = LoopIteration
                                .Label32.Text = LoopStep
                                FileClose(1)
                                Exit Sub
                            Else
                                If EOF(1) Then
                                    FileClose(1)
                                    Exit Sub
                                End If
                            End If
                        End While
                    End If
                ' This branch is the same as the GooseA.log one: 7 fields read and six labels
                ' filled.
                Case "GooseSpecial1.log"
                    If recordName <> String.Empty Then
                        FileOpen(1, Application.StartupPath & "\..\Data\Logs\" & fileName, OpenMode.Input)
                        While Not EOF(1)
                            Input(1, LOADNAME)
                            Input(1, LoopDate)
                            Input(1, LoopFlow)
                            Input(1, LoopScale)
                            Input(1, LoopNumberTemp)
                            Input(1, LoopIteration)
                            Input(1, LoopStep)
                            If UCase(LOADNAME) = UCase(recordName) Then
                                If LoopDate = "_" Then
                                    LoopDate = "0"
                                End If
                                If LoopFlow = "_" Then
                                    LoopFlow = "0"
                                End If
                                .Label37.Text = LoopDate
                                .Label36.Text = LoopFlow
                                If LoopScale = "_" Then
                                    LoopScale = "0"
                                End If
                                If LoopNumberTemp = "_" Then
                                    LoopNumberTemp = "0"
                                End If
                                If LoopIteration = "_" Then
                                    LoopIteration = "0"
                                End If
                                If LoopStep = "_" Then
                                    LoopStep = "0"
                                End If
                                .Label35.Text = LoopScale
                                .Label34.Text = LoopNumberTemp
                                .Label33.Text = LoopIteration
                                .Label32.Text = LoopStep
                                FileClose(1)
                                Exit Sub
                            Else
                                If EOF(1) Then
                                    FileClose(1)
                                    Exit Sub
                                End If
                            End If
                        End While
                    End If
                ' Each pass reads 6 fields, the same as for GooseB.log, but the labels are filled
                ' shifted by one.
                Case "GooseSpecial2.log"
                    If recordName <> String.Empty Then
                        FileOpen(1, Application.StartupPath & "\..\Data\Logs\" & fileName, OpenMode.Input)
                        While Not EOF(1)
                            Input(1, LOADNAME)
                            Input(1, LoopDate)
                            Input(1, LoopFlow)
                            Input(1, LoopScale)
                            Input(1, LoopNumberTemp)
                            Input(1, LoopIteration)
                            If UCase(LOADNAME) = UCase(recordName) Then
                                If LoopDate = "_" Then
                                    LoopDate = "0"
                                End If
                                If LoopFlow = "_" Then
                                    LoopFlow = "0"
                                End If
                                ' Label37 shows the record name, so each field appears one label
                                ' lower than in the other Goose branches: Date in Label36 down to
                                ' Iteration in Label32.
                                .Label37.Text = LOADNAME
                                .Label36.Text = LoopDate
                                If LoopScale = "_" Then
                                    LoopScale = "0"
                                End If
                                If LoopNumberTemp = "_" Then
                                    LoopNumberTemp = "0"
                                End If
                                If LoopIteration = "_" Then
                                    LoopIteration = "0"
                                End If
                                .Label35.Text = LoopFlow
                                .Label34.Text = LoopScale
                                .Label33.Text = LoopNumberTemp
                                .Label32.Text = LoopIteration
                                FileClose(1)
                                Exit Sub
                            Else
                                If EOF(1) Then
                                    FileClose(1)
                                    Exit Sub
                                End If
                            End If
                        End While
                    End If
                ' This branch has no empty-name check. It reads one field per pass and compares it
                ' with recordName, so any field, not only a record's first one, can count as the
                ' match.
                Case "Legea_Regionala.log"
                    FileOpen(1, Application.StartupPath & "\..\Data\Logs\" & fileName, OpenMode.Input)
                    While Not EOF(1)
                        Input(1, LOADNAME)
                        If UCase(LOADNAME) = UCase(recordName) Then
                            ' The field after the matched name goes into LOADNAME and is shown in
                            ' LabelSlot18. The next 23 Inputs consume the rest of the record.
                            Input(1, LOADNAME)
                            Input(1, LoopDate)
                            Input(1, LoopFlow)
                            Input(1, LoopScale)
                            Input(1, LoopNumberTemp)
                            Input(1, LoopIteration)
                            Input(1, LoopStep)
                            Input(1, LoopQf)
                            Input(1, LoopAmbient)
                            Input(1, LoopDebit)
                            Input(1, LoopFogo)
                            Input(1, LoopI)
                            Input(1, LoopQ)
                            Input(1, LoopTMED)
                            Input(1, LoopProcess)
                            Input(1, LoopTurbines)
                            Input(1, LoopASU)
                            Input(1, LoopWork)
                            Input(1, LoopQ1)
                            Input(1, LoopOptimal)
                            Input(1, LoopDebitMin)
                            Input(1, LoopQ2)
                            Input(1, LoopPressure)
                            Input(1, LoopDebitMax)

                            .LabelSlot18.Text = LOADNAME

                            ' Date is shown as read. Each value after it is shown as "0" when its
                            ' field is "_".
                            .Label37.Text = LoopDate
                            If LoopFlow = "_" Then
                                .Label36.Text = "0"
                            Else
                                .Label36.Text = LoopFlow
                            End If
                            If LoopScale = "_" Then
                                .Label35.Text = "0"
                            Else
                                .Label35.Text = LoopScale
                            End If
                            If LoopNumberTemp = "_" Then
                                .Label34.Text = "0"
                            Else
                                .Label34.Text = LoopNumberTemp
                            End If
                            If LoopIteration = "_" Then
                                .Label33.Text = "0"
                            Else
                                .Label33.Text = LoopIteration
                            End If
                            If LoopStep = "_" Then
                                .Label32.Text = "0"
                            Else
                                .Label32.Text = LoopStep
                            End If
                            If LoopQf = "_" Then
                                .Label31.Text = "0"
                            Else
                                .Label31.Text = LoopQf
                            End If
                            If LoopAmbient = "_" Then
                                .Label30.Text = "0"
                            Else
                                .Label30.Text = LoopAmbient
                            End If
                            If LoopDebit = "_" Then
                                .Label29.Text = "0"
                            Else
                                .Label29.Text = LoopDebit
                            End If

                            ' Label28 = 10 ^ (Fogo × (1/T − 1/I)), where T is the number in
                            ' TextBoxSlot06. For example, Fogo 1000, T 250 and I 500 give 1000 ×
                            ' (0.004 − 0.002) = 2, so Label28 shows 100.
                            If LoopFogo = "_" Or LoopI = "_" Then
                                .Label28.Text = "0"
                            Else
                                LOADNAMEa = LoopFogo * (1 / CDbl(.TextBoxSlot06.Text) - 1 / CDbl(LoopI))
                                .Label28.Text = Math.Pow(10, LOADNAMEa)
                            End If
                            If LoopQ = "_" Then
                                .Label27.Text = "0"
                            Else
                                .Label27.Text = LoopQ
                            End If
                            If LoopTMED = "_" Then
                                .Label26.Text = "0"
                            Else
                                .Label26.Text = LoopTMED
                            End If
                            ' Label25 is the cubic Process + Turbines·T + ASU·T² + Work·T³, where
                            ' ^ binds before *. For example, 1, 0.5, 0.01 and 0.001 with T = 10
                            ' give 1 + 5 + 1 + 1 = 8. String fields become numbers through the
                            ' numeric operators.
                            If LoopProcess = "_" Or LoopTurbines = "_" Or LoopASU = "_" Or LoopWork = "_" Then
                                .Label25.Text = "0"
                            Else
                                .Label25.Text = LoopProcess + LoopTurbines * CDbl(.TextBoxSlot06.Text) + _
                                LoopASU * CDbl(.TextBoxSlot06.Text) ^ 2 + LoopWork * CDbl(.TextBoxSlot06.Text) ^ 3
                            End If
                            ' Label23 and Label7 are Q2 and Pressure plus 273, so "25" shows as
                            ' 298 and "80" as 353. Label24 is Exp(Q1 − Optimal / Label23); for
                            ' example, Q1 10 and Optimal 2980 with 298 give Exp(0) = 1.
                            If LoopQ2 = "_" Or LoopPressure = "_" Or LoopQ1 = "_" Or LoopOptimal = "_" Or LoopDebitMin = "_" Then
                                .Label23.Text = 0
                                .Label7.Text = 0
                                .Label24.Text = "0"
                            Else
                                .Label23.Text = LoopQ2 + 273
                                .Label7.Text = LoopPressure + 273
                                .Label24.Text = Math.Exp(LoopQ1 - LoopOptimal / .Label23.Text)
                            End If

                            ' The file is closed here. The rest of this branch uses only the
                            ' locals and the form.
                            FileClose(1)

                            ' If TextBoxSlot06 was empty, the CDbl calls above raised error 13 and
                            ' were resumed past. The default of 298 set here is what the
                            ' calculations below use.
                            If .TextBoxSlot06.Text = String.Empty Then
                                .TextBoxSlot06.Text = 298
                            End If

                            ' Label28 is computed again with the current TextBoxSlot06, so the
                            ' value left on screen uses the 298 default when the box was empty.
                            If LoopFogo = "_" Or LoopI = "_" Then
                            Else
                                LOADNAMEa = LoopFogo * (1 / CDbl(.TextBoxSlot06.Text) - 1 / CDbl(LoopI))
                                .Label28.Text = CDbl(CStr(Math.Pow(10, LOADNAMEa)))
                            End If
                            ' This second pass checks only Process for "_". If another of the four
                            ' fields is "_", the expression raises error 13, the handler skips the
                            ' assignment, and Label25 keeps its earlier "0".
                            If LoopProcess = "_" Then
                            Else
                                .Label25.Text = CDbl(LoopProcess + LoopTurbines * CDbl(.TextBoxSlot06.Text) + _
                                LoopASU * CDbl(.TextBoxSlot06.Text) ^ 2 + LoopWork * CDbl(.TextBoxSlot06.Text) ^ 3)
                            End If
                            ' TextBoxSlot05 is set to Label23, so the lower-bound test never
                            ' holds. "invalid" appears only when Label23 exceeds Label7; for
                            ' example, Q2 90 and Pressure 80 give 363 > 353.
                            .TextBoxSlot05.Text = .Label23.Text
                            If Val(.TextBoxSlot05.Text) < Val(.Label23.Text) Or Val(.TextBoxSlot05.Text) > Val(.Label7.Text) Then

                                .Label24.Text = "invalid"
                            Else
                                ' Inside the range, Label24 uses TextBoxSlot05 plus DebitMin as
                                ' the divisor. For example, 298 + 0 with Q1 10 and Optimal 2980
                                ' gives Exp(0) = 1.
                                .Label24.Text = CDbl(CStr(Math.Exp(LoopQ1 - LoopOptimal / (CDbl(.TextBoxSlot05.Text) + LoopDebitMin))))

                            End If
                            ' The file was already closed above, so the procedure can exit
                            ' directly.
                            Exit Sub
                        Else
                            If EOF(1) Then
                                FileClose(1)
                                Exit Sub
                            End If
                        End If
                    End While
            End Select
        End With


' This label is also reached without an error when no branch exits first, for example with an
' unlisted file name or an empty name in a guarded branch. Err.Number is then 0, which matches
' neither case.
IesireEroare:
        Select Case Err.Number
            ' Errors 13 and 1 to 12 or 14 to 1000 all resume at the statement after the one that
            ' failed. Any other number falls through to End Sub with no Resume.
            Case 13
                Resume Next
            Case 1 To 12, 14 To 1000
                Resume Next
        End Select
    End Sub

    ''' <summary>
    ''' Applies one numbered action to PictureBoxOne: 1 loads imageName from the Images folder, 2
    ''' lets the user pick a JPG, 3 and 4 zoom in and out about the centre, and 5 to 8 rotate or
    ''' flip the current image. The picture box is brought to the front and redrawn for every
    ''' command.
    ''' </summary>
    Public Sub ApplyImageCommand(ByVal command As Integer, ByVal imageName As String)
        Dim acestFisier As String
        With MainForm.DefInstance
            ' This runs for every command value, including values not listed below, which
            ' otherwise only reach the final Refresh.
            .PictureBoxOne.BringToFront()
            Select Case command
                Case 1
                    Try
                        ' The file is read through a managed stream (the backslashes are mapped as
                        ' for the other file calls), which stays open while the Image is in use. If
                        ' loading fails, the error is only written to the console and the previous
                        ' picture stays shown.
                        .PictureBoxOne.Image = System.Drawing.Image.FromStream(IO.File.OpenRead(Application.StartupPath & "\..\Images\" & imageName))
                    Catch exp As Exception
                        Console.WriteLine(exp.StackTrace)
                    End Try
                Case 2
                    Try
                        ' A new dialog is created on every call and stored in the form's
                        ' OpenEquationDialog. FilterIndex is 1-based and selects the single JPG
                        ' filter.
                        .OpenEquationDialog = New OpenFileDialog()
                        .OpenEquationDialog.Filter = "JPG Image Files (*.jpg)|*.jpg"
                        .OpenEquationDialog.FilterIndex = 1
                        If .OpenEquationDialog.ShowDialog() = DialogResult.OK Then
                            acestFisier = .OpenEquationDialog.FileName
                            ' Image.FromFile keeps the chosen file locked while the Image is in
                            ' use. If the user cancels, the current picture stays.
                            .PictureBoxOne.Image = System.Drawing.Image.FromFile(acestFisier)
                        End If
                    Catch exp As Exception
                        ' As with command 1, a failure is only written to the console.
                        Console.WriteLine(exp.StackTrace)
                    End Try
                Case 3
                    ' Top and Left move first, while Height and Width still hold their old values,
                    ' which keeps the centre fixed. For example, Top 100 with Height 200 becomes
                    ' Top 95 with Height 210, and the centre stays at 200. Fractional results are
                    ' rounded when stored in the integer properties.
                    .PictureBoxOne.Top = .PictureBoxOne.Top - .PictureBoxOne.Height * 0.025
                    .PictureBoxOne.Left = .PictureBoxOne.Left - .PictureBoxOne.Width * 0.025
                    .PictureBoxOne.Height = .PictureBoxOne.Height + .PictureBoxOne.Height * 0.05
                    .PictureBoxOne.Width = .PictureBoxOne.Width + .PictureBoxOne.Width * 0.05
                Case 4
                    ' This is the reverse step, but it is taken on the current size, so zooming in
                    ' and then out is not exact: 200 → 210 → 199.5 before rounding.
                    .PictureBoxOne.Top = .PictureBoxOne.Top + .PictureBoxOne.Height * 0.025
                    .PictureBoxOne.Left = .PictureBoxOne.Left + .PictureBoxOne.Width * 0.025
                    .PictureBoxOne.Height = .PictureBoxOne.Height - .PictureBoxOne.Height * 0.05
                    .PictureBoxOne.Width = .PictureBoxOne.Width - .PictureBoxOne.Width * 0.05
                Case 5
                    ' An empty picture box has no Image, so the rotate and flip commands do
                    ' nothing in that case.
                    If IsNothing(.PictureBoxOne.Image) = False Then
                        ' RotateFlip changes the Image object itself, and the PictureBox is not
                        ' told about it; the Refresh at the end redraws it. This case rotates 90°
                        ' clockwise.
                        .PictureBoxOne.Image.RotateFlip(System.Drawing.RotateFlipType.Rotate90FlipNone)
                    End If
                Case 6
                    If IsNothing(.PictureBoxOne.Image) = False Then
                        ' This rotates 90° and then flips horizontally.
                        .PictureBoxOne.Image.RotateFlip(System.Drawing.RotateFlipType.Rotate90FlipX)
                    End If
                Case 7
                    If IsNothing(.PictureBoxOne.Image) = False Then
                        ' This rotates 270°, which is the same as 90° counter-clockwise.
                        .PictureBoxOne.Image.RotateFlip(System.Drawing.RotateFlipType.Rotate270FlipNone)
                    End If
                Case 8
                    If IsNothing(.PictureBoxOne.Image) = False Then
                        ' This rotates 270° and then flips horizontally.
                        .PictureBoxOne.Image.RotateFlip(System.Drawing.RotateFlipType.Rotate270FlipX)
                    End If
            End Select
            ' The redraw is needed for the in-place RotateFlip changes to show.
            .PictureBoxOne.Refresh()
        End With
    End Sub

End Module
