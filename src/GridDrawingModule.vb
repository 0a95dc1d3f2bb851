' Holds editor-wide state in public module fields and connects the main form's data grid to the
' drawing surfaces of its split panel and tab pages. Grid rows name their endpoints.
' DrawGridConnections turns each row into lines between the centres of the controls those names
' find, then calls DrawStoredShapes so the stored line, rectangle and ellipse records are painted
' over those lines. ApplyRowStyle locks cells by row type, and those ReadOnly flags decide which
' link cells DrawGridConnections skips; RefreshComboChoices refills the grid's combo cells from
' ChoiceValues. FindComponentEntries keeps separate lists of delimited text records keyed by a
' property read from an object, and adds, replaces or reads them by that key. All drawing goes
' through CreateGraphics, so the controls do not keep it and it has to be repeated after each
' repaint.
Imports System.Drawing.Drawing2D

Module GridDrawingModule
    Public PendingRowIndex As Integer
    Public SelectedRowIndex As Integer
    Public SelectedColumnIndex As Integer
    Public ZoomFactor As Double
    Public ScrollOffset As Double
    Public GridDepth As Integer
    Public IsLineMode As Boolean
    Public ShapeStartX As Single
    Public ShapeStartY As Single
    Public OffsetY As Single
    Public ScaleX As Single
    Public IsRectangleMode As Boolean
    Public IsEllipseMode As Boolean
    Public IsReadOnlyMode As Boolean
    Public CurrentPageName As String
    Public GridFont As Font
    Public HighlightColor As Color
    Public ShowLabels As Boolean
    Public LastDrawnIndex As Integer
    Public ViewOrigin As Point
    Public LastMousePosition As Point
    Public DragStartPoint As Point
    Public DragEndPoint As Point
    Public LineScale As Single
    Public TileIndex As Integer
    Public TileCount As Integer
    Public IsSnapEnabled As Boolean
    Public EntryCount As Integer = 0
    ''' <summary>
    ''' NodeEntries, PipeEntries, ValveEntries and PumpEntries hold the text records that
    ''' FindComponentEntries appends, replaces and reads; field 0 of each record is its key, and
    ''' lookups stop at the first record whose key matches.
    ''' </summary>
    Public NodeEntries As New ArrayList
    Public LastNodeName As String = String.Empty
    ''' <summary>
    ''' Items offered by RefreshComboChoices to the grid's combo cells; each element is converted to
    ''' String as the loop reads it and compared to other text ignoring case.
    ''' </summary>
    Public ChoiceValues As New ArrayList
    Public NodeCount As Integer = 0
    Public NodeRecords As New ArrayList
    Public PreviousNodeName As String = String.Empty
    Public PipeCount As Integer = 0
    Public ValveCount As Integer = 0
    Public PumpCount As Integer = 0
    Public PipeEntries As New ArrayList
    Public ValveEntries As New ArrayList
    ''' <summary>
    ''' Receives records for two different key prefixes in FindComponentEntries, so keys of both
    ''' kinds share this one list.
    ''' </summary>
    Public PumpEntries As New ArrayList
    Public PendingEdits As New ArrayList
    Public IsFormLoaded As Boolean = False
    Public IsRedrawNeeded As Boolean = False
    Public SelectionList As New ArrayList
    Public ElapsedSeconds As Double = 0
    Public IsSimulationRunning As Boolean = False
    Public StatusMessage As String = String.Empty
    Public ResultRows As New ArrayList
    Public ConnectionRecords As New ArrayList
    ''' <summary>
    ''' Delimited shape records that DrawStoredShapes paints on the split panel; the field layout is
    ''' described on that method.
    ''' </summary>
    Public LineRecords As New ArrayList
    Public LineCounter As Integer = 0
    Public ShapeCounter As Integer = 0
    ''' <summary>
    ''' Separator array passed to String.Split in DrawStoredShapes; it comes from a different
    ''' resource key than the separator that FindComponentEntries, JoinWithSeparator and
    ''' BuildGridText put between fields.
    ''' </summary>
    Public FieldSeparators() As String = {ResourceStrings.GetString(634772033)}
    Public LabelRecords As New ArrayList
    ''' <summary>
    ''' DrawStoredShapes outlines this list's record only while the list holds exactly one record.
    ''' </summary>
    Public RectangleRecords As New ArrayList
    ''' <summary>
    ''' TogglePanel flips this flag on each call; it starts False, so the first call sets it True.
    ''' </summary>
    Public IsPanelCollapsed As Boolean = False
    Public GroupIndex As Integer = 0
    Public ScanCount As Integer = 0
    Public ScanIndex As Integer = 0
    Public BatchSize As Integer = 0
    Public HasPendingNodes As Boolean = False
    Public HasPendingPipes As Boolean = False
    Public IsAutoSaveOn As Boolean = False
    Public IsTraceOn As Boolean = False
    Public IsGridVisible As Boolean = False
    Public IsLegendShown As Boolean = False
    Public IsZoomLocked As Boolean = False
    Public IsSelectionActive As Boolean = False
    Public IsExportBusy As Boolean = False
    Public IsImportBusy As Boolean = False
    Public IsValidated As Boolean = False
    Public IsStable As Boolean = False
    Public ExportRows As New ArrayList

    ''' <summary>
    ''' Finds the record list for an object through its key property, then adds, replaces or reads
    ''' one record. The mode is chosen in this order: opcion True appends; otherwise a valor longer
    ''' than 10 characters that contains the record separator replaces the matching record;
    ''' otherwise a valor equal, ignoring case, to one resource string returns the whole record;
    ''' otherwise valor is an integer field index. The returned list holds at most one item. It is
    ''' empty when no record matches or when the key prefix fits no case.
    ''' </summary>
    Public Function FindComponentEntries(ByVal componente As Object, ByVal opcion As Boolean, ByVal valor As String) As ArrayList
        Dim arrayreturn As ArrayList
        Dim arrcs() As String
        ' The property is read by name at run time through CallByName. Its text is the record key,
        ' and its first underscore segment chooses the list.
        Dim propiedad As String = CStr(CallByName(componente, ResourceStrings.GetString(634757849), CallType.Get))
        arrayreturn = New ArrayList
        Dim partes() As String
        Dim indice As Integer = 0
        ' For a key such as "ab_12", arrcs(0) is "ab" and chooses the list, and arrcs(1) is "12"
        ' and goes into a new record; a key with no underscore has no arrcs(1), so the append
        ' branch throws IndexOutOfRangeException.
        arrcs = propiedad.Split("_"c)
        ' The prefix is compared upper-cased, so a case can match only if its resource string is
        ' upper case.
        Select Case arrcs(0).ToUpper
            Case ResourceStrings.GetString(634907159)
                If opcion Then
                    ' Appends without checking for an existing record with the same key, so
                    ' repeated calls create duplicates and lookups only reach the first one. The
                    ' new record is the key, the separator, the key's second segment and a fixed
                    ' resource suffix.
                    NodeEntries.Add(propiedad & ResourceStrings.GetString(634709237) & arrcs(1) & ResourceStrings.GetString(634907148))
                ElseIf valor.Contains(ResourceStrings.GetString(634709237)) And valor.Length > 10 Then
                    For indice = 0 To NodeEntries.Count - 1
                        ' Each stored record is split by calling the member named by a resource
                        ' string with the separator as its argument; field 0 of the result is the
                        ' key, compared below ignoring case.
                        partes = CallByName(NodeEntries(indice), ResourceStrings.GetString(634706510), CallType.Get, ResourceStrings.GetString(634709237))
                        If propiedad.ToUpper = partes(0).ToUpper Then
                            ' Stores valor as given, without checking that its first field equals
                            ' the old key; a replacement with a different first field is
                            ' afterwards found only under its new key.
                            NodeEntries(indice) = valor
                            ' Success is reported as one fixed resource string inside the returned
                            ' list, not as a Boolean.
                            arrayreturn.Add(ResourceStrings.GetString(634907311))
                            Return arrayreturn
                        End If
                    Next
                ElseIf valor.ToUpper = ResourceStrings.GetString(634907289) Then
                    For indice = 0 To NodeEntries.Count - 1
                        partes = CallByName(NodeEntries(indice), ResourceStrings.GetString(634706510), CallType.Get, ResourceStrings.GetString(634709237))
                        If propiedad.ToUpper = partes(0).ToUpper Then
                            arrayreturn.Add(NodeEntries(indice))
                            Return arrayreturn
                        End If
                    Next
                Else
                    ' Field-index mode: valor picks one field of the matching record by position,
                    ' so index 0 returns the key itself.
                    For indice = 0 To NodeEntries.Count - 1
                        partes = CallByName(NodeEntries(indice), ResourceStrings.GetString(634706510), CallType.Get, ResourceStrings.GetString(634709237))
                        If propiedad.ToUpper = partes(0).ToUpper Then
                            partes = CallByName(NodeEntries(indice), ResourceStrings.GetString(634706510), CallType.Get, ResourceStrings.GetString(634709237))
                            ' CInt converts valor, so non-numeric text throws InvalidCastException
                            ' and an index past the last field throws IndexOutOfRangeException;
                            ' neither is caught here.
                            arrayreturn.Add(partes(CInt(valor)))
                            Return arrayreturn
                        End If
                    Next
                End If
            ' The same four modes as above, applied to PipeEntries.
            Case ResourceStrings.GetString(634907287)
                If opcion Then
                    PipeEntries.Add(propiedad & ResourceStrings.GetString(634709237) & arrcs(1) & ResourceStrings.GetString(634907148))
                ElseIf valor.Contains(ResourceStrings.GetString(634709237)) And valor.Length > 10 Then
                    For indice = 0 To PipeEntries.Count - 1
                        partes = CallByName(PipeEntries(indice), ResourceStrings.GetString(634706510), CallType.Get, ResourceStrings.GetString(634709237))
                        If propiedad.ToUpper = partes(0).ToUpper Then
                            PipeEntries(indice) = valor
                            arrayreturn.Add(ResourceStrings.GetString(634907311))
                            Return arrayreturn
                        End If
                    Next
                ElseIf valor.ToUpper = ResourceStrings.GetString(634907289) Then
                    For indice = 0 To PipeEntries.Count - 1
                        partes = CallByName(PipeEntries(indice), ResourceStrings.GetString(634706510), CallType.Get, ResourceStrings.GetString(634709237))
                        If propiedad.ToUpper = partes(0).ToUpper Then
                            arrayreturn.Add(PipeEntries(indice))
                            Return arrayreturn
                        End If
                    Next
                Else
                    For indice = 0 To PipeEntries.Count - 1
                        partes = CallByName(PipeEntries(indice), ResourceStrings.GetString(634706510), CallType.Get, ResourceStrings.GetString(634709237))
                        If propiedad.ToUpper = partes(0).ToUpper Then
                            partes = CallByName(PipeEntries(indice), ResourceStrings.GetString(634706510), CallType.Get, ResourceStrings.GetString(634709237))
                            arrayreturn.Add(partes(CInt(valor)))
                            Return arrayreturn
                        End If
                    Next
                End If
            ' The same four modes, applied to ValveEntries.
            Case ResourceStrings.GetString(634907266)
                If opcion Then
                    ValveEntries.Add(propiedad & ResourceStrings.GetString(634709237) & arrcs(1) & ResourceStrings.GetString(634907148))
                ElseIf valor.Contains(ResourceStrings.GetString(634709237)) And valor.Length > 10 Then
                    For indice = 0 To ValveEntries.Count - 1
                        partes = CallByName(ValveEntries(indice), ResourceStrings.GetString(634706510), CallType.Get, ResourceStrings.GetString(634709237))
                        If propiedad.ToUpper = partes(0).ToUpper Then
                            ValveEntries(indice) = valor
                            arrayreturn.Add(ResourceStrings.GetString(634907311))
                            Return arrayreturn
                        End If
                    Next
                ElseIf valor.ToUpper = ResourceStrings.GetString(634907289) Then
                    For indice = 0 To ValveEntries.Count - 1
                        partes = CallByName(ValveEntries(indice), ResourceStrings.GetString(634706510), CallType.Get, ResourceStrings.GetString(634709237))
                        If propiedad.ToUpper = partes(0).ToUpper Then
                            arrayreturn.Add(ValveEntries(indice))
                            Return arrayreturn
                        End If
                    Next
                Else
                    For indice = 0 To ValveEntries.Count - 1
                        partes = CallByName(ValveEntries(indice), ResourceStrings.GetString(634706510), CallType.Get, ResourceStrings.GetString(634709237))
                        If propiedad.ToUpper = partes(0).ToUpper Then
                            partes = CallByName(ValveEntries(indice), ResourceStrings.GetString(634706510), CallType.Get, ResourceStrings.GetString(634709237))
                            arrayreturn.Add(partes(CInt(valor)))
                            Return arrayreturn
                        End If
                    Next
                End If
            ' The same four modes, applied to PumpEntries.
            Case ResourceStrings.GetString(634910066)
                If opcion Then
                    PumpEntries.Add(propiedad & ResourceStrings.GetString(634709237) & arrcs(1) & ResourceStrings.GetString(634907148))
                ElseIf valor.Contains(ResourceStrings.GetString(634709237)) And valor.Length > 10 Then
                    For indice = 0 To PumpEntries.Count - 1
                        partes = CallByName(PumpEntries(indice), ResourceStrings.GetString(634706510), CallType.Get, ResourceStrings.GetString(634709237))
                        If propiedad.ToUpper = partes(0).ToUpper Then
                            PumpEntries(indice) = valor
                            arrayreturn.Add(ResourceStrings.GetString(634907311))
                            Return arrayreturn
                        End If
                    Next
                ElseIf valor.ToUpper = ResourceStrings.GetString(634907289) Then
                    For indice = 0 To PumpEntries.Count - 1
                        partes = CallByName(PumpEntries(indice), ResourceStrings.GetString(634706510), CallType.Get, ResourceStrings.GetString(634709237))
                        If propiedad.ToUpper = partes(0).ToUpper Then
                            arrayreturn.Add(PumpEntries(indice))
                            Return arrayreturn
                        End If
                    Next
                Else
                    For indice = 0 To PumpEntries.Count - 1
                        partes = CallByName(PumpEntries(indice), ResourceStrings.GetString(634706510), CallType.Get, ResourceStrings.GetString(634709237))
                        If propiedad.ToUpper = partes(0).ToUpper Then
                            partes = CallByName(PumpEntries(indice), ResourceStrings.GetString(634706510), CallType.Get, ResourceStrings.GetString(634709237))
                            arrayreturn.Add(partes(CInt(valor)))
                            Return arrayreturn
                        End If
                    Next
                End If
            ' A second prefix also maps to PumpEntries, so keys with either prefix are stored
            ' together and told apart only by their full key text.
            Case ResourceStrings.GetString(634910055)
                If opcion Then
                    PumpEntries.Add(propiedad & ResourceStrings.GetString(634709237) & arrcs(1) & ResourceStrings.GetString(634907148))
                ElseIf valor.Contains(ResourceStrings.GetString(634709237)) And valor.Length > 10 Then
                    For indice = 0 To PumpEntries.Count - 1
                        partes = CallByName(PumpEntries(indice), ResourceStrings.GetString(634706510), CallType.Get, ResourceStrings.GetString(634709237))
                        If propiedad.ToUpper = partes(0).ToUpper Then
                            PumpEntries(indice) = valor
                            arrayreturn.Add(ResourceStrings.GetString(634907311))
                            Return arrayreturn
                        End If
                    Next
                ElseIf valor.ToUpper = ResourceStrings.GetString(634907289) Then
                    For indice = 0 To PumpEntries.Count - 1
                        partes = CallByName(PumpEntries(indice), ResourceStrings.GetString(634706510), CallType.Get, ResourceStrings.GetString(634709237))
                        If propiedad.ToUpper = partes(0).ToUpper Then
                            arrayreturn.Add(PumpEntries(indice))
                            Return arrayreturn
                        End If
                    Next
                Else
                    For indice = 0 To PumpEntries.Count - 1
                        partes = CallByName(PumpEntries(indice), ResourceStrings.GetString(634706510), CallType.Get, ResourceStrings.GetString(634709237))
                        If propiedad.ToUpper = partes(0).ToUpper Then
                            partes = CallByName(PumpEntries(indice), ResourceStrings.GetString(634706510), CallType.Get, ResourceStrings.GetString(634709237))
                            arrayreturn.Add(partes(CInt(valor)))
                            Return arrayreturn
                        End If
                    Next
                End If
        End Select
        ' Reached after an append, when no record matched, or when the prefix fit no case; in each
        ' of these the list is empty.
        Return arrayreturn
    End Function

    ''' <summary>
    ''' Flips IsPanelCollapsed and calls the same named method on sender in both branches, so the
    ''' flag is the only difference between collapsing and expanding. The mouse arguments are not
    ''' read, and a sender without that member makes CallByName throw MissingMemberException.
    ''' </summary>
    Public Sub TogglePanel(ByVal sender As Object, ByVal e As MouseEventArgs)
        If Not IsPanelCollapsed Then
            IsPanelCollapsed = True
            CallByName(sender, ResourceStrings.GetString(634775010), CallType.Method)
        Else
            IsPanelCollapsed = False
            CallByName(sender, ResourceStrings.GetString(634775010), CallType.Method)
        End If
    End Sub

    ''' <summary>
    ''' Appends the separator after every value, then drops the last character, so the result ends
    ''' without a separator only when the separator is one character long. For {"a","b"} and a
    ''' one-character separator s, the loop builds "asbs" and the result is "asb". An empty array
    ''' leaves an empty string, and Substring(0, -1) then throws ArgumentOutOfRangeException.
    ''' </summary>
    Public Function JoinWithSeparator(ByVal valores() As String) As String
        Dim valor As String = String.Empty
        Dim resultado As String = String.Empty
        For Each valor In valores
            resultado = resultado & valor & ResourceStrings.GetString(634709237)
        Next
        resultado = resultado.Substring(0, resultado.Length - 1)
        Return resultado
    End Function

    ''' <summary>
    ''' For each grid row, finds the control named by the row's two name cells joined with a
    ''' resource string and uses its centre as the start point. It then draws a line to the centre
    ''' of each control named in up to four link columns. A line is green when the row's paired
    ''' numeric column is above zero, and black when that value is zero, negative or not numeric. An
    ''' empty cell or a name with no matching control skips only that line.
    ''' </summary>
    Public Sub DrawGridConnections(ByVal sender As Object, ByVal e As PaintEventArgs)
        Dim controles() As Control
        Dim fila As Integer
        Dim origen, destino As String
        origen = String.Empty
        destino = String.Empty
        fila = 0
        Dim nombreDestino, nombreSalida As String
        Dim destinoX As Integer, origenX As Integer, destinoY As Integer, origenY As Integer
        Try
            ' This Graphics is disposed at End Using before DrawStoredShapes opens its own on the
            ' same panel, so the stored shapes are drawn after, and on top of, every connection
            ' line.
            Using lienzo As Graphics = WindowsApplication4.MainForm.DefInstance.Splitprosim.Panel2.CreateGraphics()
            With WindowsApplication4.MainForm.DefInstance.grddata
                ' origenX and origenY are reset per row. A row with no source cells, or whose
                ' source control is not found, draws its lines from (0, 0), never from another
                ' row's centre.
                For fila = 0 To .Rows.Count - 1
                    origenX = 0
                    origenY = 0
                    ' Both operands only test for Nothing, so neither cell value is converted
                    ' before both are known to exist.
                    If Not IsNothing(.Rows(fila).Cells(ResourceStrings.GetString(634675257)).Value) And Not IsNothing(.Rows(fila).Cells(ResourceStrings.GetString(634675229)).Value) Then
                        origen = .Rows(fila).Cells(ResourceStrings.GetString(634675257)).Value.ToString
                        destino = .Rows(fila).Cells(ResourceStrings.GetString(634675229)).Value.ToString
                        origen = origen & ResourceStrings.GetString(634699000) & destino
                        ' The start control is matched by Name directly on the panel, not inside
                        ' nested containers, and only the first match is used.
                        controles = FindControlsInTab(origen, ResourceStrings.GetString(634675672))
                        If controles.Length > 0 Then
                            origenX = controles(0).Left
                            origenY = controles(0).Top
                            ' Centre in panel coordinates: Left 100 and Width 30 give 115. With
                            ' Width 31, 100 + 15.5 = 115.5, and CInt rounds half to even, giving
                            ' 116; Left 101 with Width 27 gives 114.5, which becomes 114.
                            origenX = CInt(origenX + controles(0).Width / 2)
                            origenY = CInt(origenY + controles(0).Height / 2)
                        End If
                    End If
                    ' The first link column is drawn whether or not its cell is ReadOnly; the
                    ' other three are skipped when locked.
                    If Not IsNothing(.Rows(fila).Cells(ResourceStrings.GetString(634675440)).Value) Then
                        nombreDestino = CStr(.Rows(fila).Cells(ResourceStrings.GetString(634675440)).Value)
                        controles = FindControlsInTab(nombreDestino, ResourceStrings.GetString(634675672))
                        If controles.Length > 0 Then
                            destinoX = controles(0).Left
                            destinoY = controles(0).Top
                            destinoX = CInt(destinoX + controles(0).Width / 2)
                            destinoY = CInt(destinoY + controles(0).Height / 2)
                            ' IsNumeric guards CDbl, so Nothing or non-numeric text draws a black
                            ' line instead of throwing.
                            If IsNumeric(.Rows(fila).Cells(ResourceStrings.GetString(634678339)).Value) Then
                                If CDbl(.Rows(fila).Cells(ResourceStrings.GetString(634678339)).Value) > 0 Then
                                    lienzo.DrawLine(Pens.Green, CSng(origenX), CSng(origenY), CSng(destinoX), CSng(destinoY))
                                Else
                                    lienzo.DrawLine(Pens.Black, CSng(origenX), CSng(origenY), CSng(destinoX), CSng(destinoY))
                                End If
                            Else
                                lienzo.DrawLine(Pens.Black, CSng(origenX), CSng(origenY), CSng(destinoX), CSng(destinoY))
                            End If
                        End If
                    End If
                    ' Skipped while the cell is ReadOnly. ApplyRowStyle locks this column and the
                    ' fourth link column for three of its four row types, so those rows draw no
                    ' line from these cells.
                    If Not IsNothing(.Rows(fila).Cells(ResourceStrings.GetString(634675403)).Value) And Not .Rows(fila).Cells(ResourceStrings.GetString(634675403)).ReadOnly Then
                        nombreDestino = CStr(.Rows(fila).Cells(ResourceStrings.GetString(634675403)).Value)
                        controles = FindControlsInTab(nombreDestino, ResourceStrings.GetString(634675672))
                        If controles.Length > 0 Then
                            destinoX = controles(0).Left
                            destinoY = controles(0).Top
                            destinoX = CInt(destinoX + controles(0).Width / 2)
                            destinoY = CInt(destinoY + controles(0).Height / 2)
                            If IsNumeric(.Rows(fila).Cells(ResourceStrings.GetString(634678307)).Value) Then
                                If CDbl(.Rows(fila).Cells(ResourceStrings.GetString(634678307)).Value) > 0 Then
                                    lienzo.DrawLine(Pens.Green, CSng(origenX), CSng(origenY), CSng(destinoX), CSng(destinoY))
                                Else
                                    lienzo.DrawLine(Pens.Black, CSng(origenX), CSng(origenY), CSng(destinoX), CSng(destinoY))
                                End If
                            Else
                                lienzo.DrawLine(Pens.Black, CSng(origenX), CSng(origenY), CSng(destinoX), CSng(destinoY))
                            End If
                        End If
                    End If
                    ' Same pattern as the link above, with its own numeric column deciding the
                    ' colour.
                    If Not IsNothing(.Rows(fila).Cells(ResourceStrings.GetString(634675372)).Value) And Not .Rows(fila).Cells(ResourceStrings.GetString(634675372)).ReadOnly Then
                        nombreSalida = CStr(.Rows(fila).Cells(ResourceStrings.GetString(634675372)).Value)
                        controles = FindControlsInTab(nombreSalida, ResourceStrings.GetString(634675672))
                        If controles.Length > 0 Then
                            destinoX = controles(0).Left
                            destinoY = controles(0).Top
                            destinoX = CInt(destinoX + controles(0).Width / 2)
                            destinoY = CInt(destinoY + controles(0).Height / 2)
                            If IsNumeric(.Rows(fila).Cells(ResourceStrings.GetString(634678275)).Value) Then
                                If CDbl(.Rows(fila).Cells(ResourceStrings.GetString(634678275)).Value) > 0 Then
                                    lienzo.DrawLine(Pens.Green, CSng(origenX), CSng(origenY), CSng(destinoX), CSng(destinoY))
                                Else
                                    lienzo.DrawLine(Pens.Black, CSng(origenX), CSng(origenY), CSng(destinoX), CSng(destinoY))
                                End If
                            Else
                                lienzo.DrawLine(Pens.Black, CSng(origenX), CSng(origenY), CSng(destinoX), CSng(destinoY))
                            End If
                        End If
                    End If
                    ' Same pattern again for the last link column and its numeric column.
                    If Not IsNothing(.Rows(fila).Cells(ResourceStrings.GetString(634675332)).Value) And Not .Rows(fila).Cells(ResourceStrings.GetString(634675332)).ReadOnly Then
                        nombreSalida = CStr(.Rows(fila).Cells(ResourceStrings.GetString(634675332)).Value)
                        controles = FindControlsInTab(nombreSalida, ResourceStrings.GetString(634675672))
                        If controles.Length > 0 Then
                            destinoX = controles(0).Left
                            destinoY = controles(0).Top
                            destinoX = CInt(destinoX + controles(0).Width / 2)
                            destinoY = CInt(destinoY + controles(0).Height / 2)
                            If IsNumeric(.Rows(fila).Cells(ResourceStrings.GetString(634678497)).Value) Then
                                If CDbl(.Rows(fila).Cells(ResourceStrings.GetString(634678497)).Value) > 0 Then
                                    lienzo.DrawLine(Pens.Green, CSng(origenX), CSng(origenY), CSng(destinoX), CSng(destinoY))
                                Else
                                    lienzo.DrawLine(Pens.Black, CSng(origenX), CSng(origenY), CSng(destinoX), CSng(destinoY))
                                End If
                            Else
                                lienzo.DrawLine(Pens.Black, CSng(origenX), CSng(origenY), CSng(destinoX), CSng(destinoY))
                            End If
                        End If
                    End If
                Next
            End With
            End Using
            ' Runs after every row is drawn, so the shapes overlay the lines. It sits inside the
            ' same Try, so an exception in the row loop skips it, and the empty Catch ends the
            ' pass without any message.
            DrawStoredShapes(ResourceStrings.GetString(634675672))
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Returns the controls whose Name matches nombre directly inside the chosen container, without
    ''' searching nested children. An empty array means no match, which is why callers test Length
    ''' before reading element 0.
    ''' </summary>
    Public Function FindControlsInTab(ByVal nombre As String, ByVal contenedor As String) As Control()
        Dim resultado() As Control = New Control() {}
        ' The argument is lowered before matching, so a case matches only if its resource string
        ' is already lower case. Any other container returns an empty array.
        Select Case contenedor.ToLower
            Case ResourceStrings.GetString(634675672)
                ' searchAllChildren is False, so a control placed inside another control on the
                ' panel is not found.
                resultado = WindowsApplication4.MainForm.DefInstance.Splitprosim.Panel2.Controls.Find(nombre, False)
            Case ResourceStrings.GetString(634680979), ResourceStrings.GetString(634661801)
                ' The tab page is looked up with the caller's original contenedor text, not the
                ' lowered form used to choose the case.
                resultado = WindowsApplication4.MainForm.DefInstance.tabmain.TabPages(contenedor).Controls.Find(nombre, False)
        End Select
        Return resultado
    End Function

    Public Sub ResetState()
    End Sub

    ''' <summary>
    ''' Joins cell values with the record separator, covering either every cell or the single cell
    ''' at column columna of row fila. Rows are not marked off from one another: a 2 by 3 grid gives
    ''' six values in one flat sequence, row by row and left to right.
    ''' </summary>
    Public Function BuildGridText(ByVal fila As Integer, ByVal columna As Integer, ByVal todo As Boolean) As String
        Dim filaActual, columnaFinal, columnaInicial, filaFinal, filaInicial As Integer
        Dim texto As String = String.Empty
        filaInicial = 0
        filaFinal = 0
        columnaFinal = 0
        columnaInicial = 0
        filaActual = 0
        With WindowsApplication4.MainForm.DefInstance.grddata
            If todo Then
                filaInicial = 0
                filaFinal = .RowCount - 1
                columnaInicial = 0
                columnaFinal = .ColumnCount - 1
            Else
                filaInicial = fila
                filaFinal = fila
                columnaInicial = columna
                columnaFinal = columna
            End If
            For filaActual = filaInicial To filaFinal
                ' The column counter is FormulaSolver.CurrentRowIndex, a shared field of another
                ' module. After the loop it holds columnaFinal + 1, which replaces whatever that
                ' module had stored there.
                For FormulaSolver.CurrentRowIndex = columnaInicial To columnaFinal
                    ' Item takes the column index first, then the row. A cell whose Value is
                    ' Nothing makes ToString throw NullReferenceException, which nothing here
                    ' catches.
                    texto = texto & .Item(FormulaSolver.CurrentRowIndex, filaActual).Value.ToString & ResourceStrings.GetString(634709237)
                Next
            Next
            texto = texto.Substring(0, texto.Length - 1)
        End With
        Return texto
    End Function

    ''' <summary>
    ''' Rebuilds the item list of the combo cell in nombreColumna for every row, then returns True.
    ''' Any failure, including a cell that is not a DataGridViewComboBoxCell, shows a message box
    ''' and returns False. Each list starts with one default resource item and then adds
    ''' ChoiceValues entries, leaving out valorActual at row fila and, in every row, the row's own
    ''' name, compared ignoring case. A column name outside the three groups changes nothing and
    ''' still returns True.
    ''' </summary>
    Public Function RefreshComboChoices(ByVal fila As Integer, ByVal columna As Integer, ByVal nombreColumna As String, ByVal valorActual As String) As Boolean
        Dim celda As DataGridViewComboBoxCell
        Dim indiceFila As Integer
        Dim combinado, actual As String
        Dim resultado As Boolean
        celda = New DataGridViewComboBoxCell
        combinado = String.Empty
        actual = String.Empty
        indiceFila = 0
        Dim indiceItem As Integer = 0
        Dim elemento As String = String.Empty
        Try
            With WindowsApplication4.MainForm.DefInstance.grddata
                Select Case nombreColumna
                    ' The four link columns that DrawGridConnections reads all get the full,
                    ' unfiltered choice list.
                    Case ResourceStrings.GetString(634675440), ResourceStrings.GetString(634675372), ResourceStrings.GetString(634675332), ResourceStrings.GetString(634675403)
                        For indiceFila = 0 To .Rows.Count - 1
                            celda = CType(.Item(nombreColumna, indiceFila), DataGridViewComboBoxCell)
                            ' Clearing Items does not clear the cell's Value; the loop after the
                            ' choices sets that value again only when a matching item is still
                            ' present.
                            celda.Items.Clear()
                            ' The default item is always added first, so it stays in every rebuilt
                            ' list and also stands in for a missing cell value or a missing row
                            ' name.
                            celda.Items.Add(ResourceStrings.GetString(634771876).ToString)
                            For Each elemento In ChoiceValues
                                If Not IsNothing(celda.Value) Then
                                    actual = celda.Value.ToString
                                Else
                                    actual = ResourceStrings.GetString(634771876)
                                End If
                                ' combinado is the row's own name, built the same way
                                ' DrawGridConnections builds a start control's name, so a row is
                                ' never offered itself as a link target.
                                If Not IsNothing(.Rows(indiceFila).Cells(ResourceStrings.GetString(634675257)).Value) And Not IsNothing(.Rows(indiceFila).Cells(ResourceStrings.GetString(634675229)).Value) Then
                                    combinado = .Rows(indiceFila).Cells(ResourceStrings.GetString(634675257)).Value.ToString & ResourceStrings.GetString(634699000) & .Rows(indiceFila).Cells(ResourceStrings.GetString(634675229)).Value.ToString
                                Else
                                    combinado = ResourceStrings.GetString(634771876)
                                End If
                                ' Example with fila 2 and valorActual "P1": row 2 leaves out "P1",
                                ' while row 0 keeps it unless row 0's own name is "P1". When a
                                ' row's name cells are empty, combinado is the default text, so
                                ' only an element equal to that text is dropped.
                                If (elemento.ToUpper <> valorActual.ToUpper Or indiceFila <> fila) AndAlso combinado.ToUpper <> elemento.ToUpper Then
                                    celda.Items.Add(elemento.ToString)
                                End If
                            Next
                            ' Reselects the earlier value, ignoring case, when one of the rebuilt
                            ' items matches it; otherwise celda.Value is left as it was.
                            For indiceItem = 0 To celda.Items.Count - 1
                                If celda.Items(indiceItem).ToString.ToUpper = actual.ToString.ToUpper Then
                                    celda.Value = actual.ToString
                                End If
                            Next
                        Next
                    ' Only choices whose lower-cased text contains one resource string are
                    ' offered. ApplyRowStyle matches the same string as a row type. Unlike the
                    ' first group, no earlier value is reselected after the rebuild.
                    Case ResourceStrings.GetString(634675727)
                        For indiceFila = 0 To .Rows.Count - 1
                            celda = CType(.Item(nombreColumna, indiceFila), DataGridViewComboBoxCell)
                            celda.Items.Clear()
                            celda.Items.Add(ResourceStrings.GetString(634771876).ToString)
                            For Each elemento In ChoiceValues
                                If elemento.ToString.ToLower.Contains(ResourceStrings.GetString(634771757)) Then
                                    If Not IsNothing(celda.Value) Then
                                        actual = celda.Value.ToString
                                    Else
                                        actual = ResourceStrings.GetString(634771876)
                                    End If
                                    If Not IsNothing(.Rows(indiceFila).Cells(ResourceStrings.GetString(634675257)).Value) And Not IsNothing(.Rows(indiceFila).Cells(ResourceStrings.GetString(634675229)).Value) Then
                                        combinado = .Rows(indiceFila).Cells(ResourceStrings.GetString(634675257)).Value.ToString & ResourceStrings.GetString(634699000) & .Rows(indiceFila).Cells(ResourceStrings.GetString(634675229)).Value.ToString
                                    Else
                                        combinado = ResourceStrings.GetString(634771876)
                                    End If
                                    If (elemento.ToUpper <> valorActual.ToUpper Or indiceFila <> fila) AndAlso combinado.ToUpper <> elemento.ToUpper Then
                                        celda.Items.Add(elemento.ToString)
                                    End If
                                End If
                            Next
                        Next
                    ' Filtered like the case above but with another resource string. Here
                    ' combinado is only the row's second name cell, so a choice is left out only
                    ' when it equals that cell alone.
                    Case ResourceStrings.GetString(634675843)
                        For indiceFila = 0 To .Rows.Count - 1
                            celda = CType(.Item(nombreColumna, indiceFila), DataGridViewComboBoxCell)
                            celda.Items.Clear()
                            celda.Items.Add(ResourceStrings.GetString(634771876).ToString)
                            For Each elemento In ChoiceValues
                                If elemento.ToString.ToLower.Contains(ResourceStrings.GetString(634910036)) Then
                                    If Not IsNothing(celda.Value) Then
                                        actual = celda.Value.ToString
                                    Else
                                        actual = ResourceStrings.GetString(634771876)
                                    End If
                                    If Not IsNothing(.Rows(indiceFila).Cells(ResourceStrings.GetString(634675257)).Value) And Not IsNothing(.Rows(indiceFila).Cells(ResourceStrings.GetString(634675229)).Value) Then
                                        combinado = .Rows(indiceFila).Cells(ResourceStrings.GetString(634675229)).Value.ToString
                                    Else
                                        combinado = ResourceStrings.GetString(634771876)
                                    End If
                                    If (elemento.ToUpper <> valorActual.ToUpper Or indiceFila <> fila) AndAlso combinado.ToUpper <> elemento.ToUpper Then
                                        celda.Items.Add(elemento.ToString)
                                    End If
                                End If
                            Next
                        Next
                End Select
            End With
            resultado = True
        Catch ex As Exception
            ' The message is a resource prefix followed by the exception text; rows rebuilt before
            ' the failure keep their new items.
            MsgBox(ResourceStrings.GetString(634910016) & ex.Message, MsgBoxStyle.OkOnly)
            resultado = False
        End Try
        Return resultado
    End Function

    ''' <summary>
    ''' Resets the row's cells to light green, then greys out and locks the cells that the given row
    ''' type does not use. The second name cell is always locked, so the row's combined name cannot
    ''' be edited through that cell in the grid. A type that matches no case gets only the base
    ''' colouring.
    ''' </summary>
    Public Sub ApplyRowStyle(ByVal tipo As String, ByVal fila As Integer)
        With WindowsApplication4.MainForm.DefInstance.grddata
            ' Only BackColor is reset here, never ReadOnly, so a cell locked by an earlier call
            ' with another type stays locked while it turns green again.
            .Rows(fila).Cells(ResourceStrings.GetString(634675257)).Style.BackColor = Color.LightGreen
            .Rows(fila).Cells(ResourceStrings.GetString(634675440)).Style.BackColor = Color.LightGreen
            .Rows(fila).Cells(ResourceStrings.GetString(634675229)).Style.BackColor = Color.LightGray
            .Rows(fila).Cells(ResourceStrings.GetString(634675229)).ReadOnly = True
            .Rows(fila).Cells(ResourceStrings.GetString(634675403)).Style.BackColor = Color.LightGreen
            .Rows(fila).Cells(ResourceStrings.GetString(634675372)).Style.BackColor = Color.LightGreen
            .Rows(fila).Cells(ResourceStrings.GetString(634675332)).Style.BackColor = Color.LightGreen
            .Rows(fila).Cells(ResourceStrings.GetString(634676210)).Style.BackColor = Color.LightGreen
            .Rows(fila).Cells(ResourceStrings.GetString(634676181)).Style.BackColor = Color.LightGreen
            .Rows(fila).Cells(ResourceStrings.GetString(634675754)).Style.BackColor = Color.LightGreen
            .Rows(fila).Cells(ResourceStrings.GetString(634676124)).Style.BackColor = Color.LightGreen
            .Rows(fila).Cells(ResourceStrings.GetString(634675881)).Style.BackColor = Color.LightGreen
            .Rows(fila).Cells(ResourceStrings.GetString(634675838)).Style.BackColor = Color.LightGreen
            .Rows(fila).Cells(ResourceStrings.GetString(634675843)).Style.BackColor = Color.LightGreen
            .Rows(fila).Cells(ResourceStrings.GetString(634675727)).Style.BackColor = Color.LightGreen
            .Rows(fila).Cells(ResourceStrings.GetString(634676053)).Style.BackColor = Color.LightGreen
            .Rows(fila).Cells(ResourceStrings.GetString(634676007)).Style.BackColor = Color.LightGreen
            .Rows(fila).Cells(ResourceStrings.GetString(634675929)).Style.BackColor = Color.LightGreen
            .Rows(fila).Cells(ResourceStrings.GetString(634676137)).Style.BackColor = Color.LightGreen
            .Rows(fila).Cells(ResourceStrings.GetString(634678619)).Style.BackColor = Color.LightGreen
            .Rows(fila).Cells(ResourceStrings.GetString(634678585)).Style.BackColor = Color.LightGreen
            .Rows(fila).Cells(ResourceStrings.GetString(634678553)).Style.BackColor = Color.LightGreen
            .Rows(fila).Cells(ResourceStrings.GetString(634678780)).Style.BackColor = Color.LightGreen
            .Rows(fila).Cells(ResourceStrings.GetString(634678722)).Style.BackColor = Color.LightGreen
            .Rows(fila).Cells(ResourceStrings.GetString(634678680)).Style.BackColor = Color.LightGreen
            .Rows(fila).Cells(ResourceStrings.GetString(634678376)).Style.BackColor = Color.LightGreen
            .Rows(fila).Cells(ResourceStrings.GetString(634675795)).Style.BackColor = Color.LightGreen
            ' tipo is lowered, so each case matches only if its resource string is lower case.
            Select Case tipo.ToLower
                Case ResourceStrings.GetString(634771811)
                    .Rows(fila).Cells(ResourceStrings.GetString(634675403)).ReadOnly = True
                    .Rows(fila).Cells(ResourceStrings.GetString(634675403)).Style.BackColor = Color.LightGray
                    .Rows(fila).Cells(ResourceStrings.GetString(634675332)).ReadOnly = True
                    .Rows(fila).Cells(ResourceStrings.GetString(634675332)).Style.BackColor = Color.LightGray
                    .Rows(fila).Cells(ResourceStrings.GetString(634676053)).ReadOnly = True
                    .Rows(fila).Cells(ResourceStrings.GetString(634676053)).Style.BackColor = Color.LightGray
                    .Rows(fila).Cells(ResourceStrings.GetString(634676007)).ReadOnly = True
                    .Rows(fila).Cells(ResourceStrings.GetString(634676007)).Style.BackColor = Color.LightGray
                    .Rows(fila).Cells(ResourceStrings.GetString(634675929)).ReadOnly = True
                    .Rows(fila).Cells(ResourceStrings.GetString(634675929)).Style.BackColor = Color.LightGray
                    ' Three of the four types set this cell's value to True; the type in the third
                    ' case locks the cell instead and does not change its value.
                    .Rows(fila).Cells(ResourceStrings.GetString(634676181)).Value = True
                Case ResourceStrings.GetString(634771785), ResourceStrings.GetString(634771716)
                    .Rows(fila).Cells(ResourceStrings.GetString(634675403)).ReadOnly = True
                    .Rows(fila).Cells(ResourceStrings.GetString(634675403)).Style.BackColor = Color.LightGray
                    .Rows(fila).Cells(ResourceStrings.GetString(634675332)).ReadOnly = True
                    .Rows(fila).Cells(ResourceStrings.GetString(634675332)).Style.BackColor = Color.LightGray
                    .Rows(fila).Cells(ResourceStrings.GetString(634675881)).ReadOnly = True
                    .Rows(fila).Cells(ResourceStrings.GetString(634675881)).Style.BackColor = Color.LightGray
                    .Rows(fila).Cells(ResourceStrings.GetString(634675843)).ReadOnly = True
                    .Rows(fila).Cells(ResourceStrings.GetString(634675843)).Style.BackColor = Color.LightGray
                    .Rows(fila).Cells(ResourceStrings.GetString(634675727)).ReadOnly = True
                    .Rows(fila).Cells(ResourceStrings.GetString(634675727)).Style.BackColor = Color.LightGray
                    .Rows(fila).Cells(ResourceStrings.GetString(634676053)).ReadOnly = True
                    .Rows(fila).Cells(ResourceStrings.GetString(634676053)).Style.BackColor = Color.LightGray
                    .Rows(fila).Cells(ResourceStrings.GetString(634676007)).ReadOnly = True
                    .Rows(fila).Cells(ResourceStrings.GetString(634676007)).Style.BackColor = Color.LightGray
                    .Rows(fila).Cells(ResourceStrings.GetString(634675929)).ReadOnly = True
                    .Rows(fila).Cells(ResourceStrings.GetString(634675929)).Style.BackColor = Color.LightGray
                    .Rows(fila).Cells(ResourceStrings.GetString(634678619)).ReadOnly = True
                    .Rows(fila).Cells(ResourceStrings.GetString(634678619)).Style.BackColor = Color.LightGray
                    .Rows(fila).Cells(ResourceStrings.GetString(634678680)).ReadOnly = True
                    .Rows(fila).Cells(ResourceStrings.GetString(634678680)).Style.BackColor = Color.LightGray
                    .Rows(fila).Cells(ResourceStrings.GetString(634678376)).ReadOnly = True
                    .Rows(fila).Cells(ResourceStrings.GetString(634678376)).Style.BackColor = Color.LightGray
                    .Rows(fila).Cells(ResourceStrings.GetString(634676181)).Value = True
                ' This type locks nearly every cell, including the last one in the base colouring,
                ' and writes 10000 into one of them. The same resource string filters one combo
                ' column in RefreshComboChoices.
                Case ResourceStrings.GetString(634771757)
                    .Rows(fila).Cells(ResourceStrings.GetString(634675403)).ReadOnly = True
                    .Rows(fila).Cells(ResourceStrings.GetString(634675403)).Style.BackColor = Color.LightGray
                    .Rows(fila).Cells(ResourceStrings.GetString(634675332)).ReadOnly = True
                    .Rows(fila).Cells(ResourceStrings.GetString(634675332)).Style.BackColor = Color.LightGray
                    .Rows(fila).Cells(ResourceStrings.GetString(634676181)).ReadOnly = True
                    .Rows(fila).Cells(ResourceStrings.GetString(634676181)).Style.BackColor = Color.LightGray
                    .Rows(fila).Cells(ResourceStrings.GetString(634675754)).ReadOnly = True
                    .Rows(fila).Cells(ResourceStrings.GetString(634675754)).Style.BackColor = Color.LightGray
                    .Rows(fila).Cells(ResourceStrings.GetString(634676124)).ReadOnly = True
                    .Rows(fila).Cells(ResourceStrings.GetString(634676124)).Style.BackColor = Color.LightGray
                    .Rows(fila).Cells(ResourceStrings.GetString(634675881)).ReadOnly = True
                    .Rows(fila).Cells(ResourceStrings.GetString(634675881)).Style.BackColor = Color.LightGray
                    .Rows(fila).Cells(ResourceStrings.GetString(634675838)).ReadOnly = True
                    .Rows(fila).Cells(ResourceStrings.GetString(634675838)).Style.BackColor = Color.LightGray
                    .Rows(fila).Cells(ResourceStrings.GetString(634675843)).ReadOnly = True
                    .Rows(fila).Cells(ResourceStrings.GetString(634675843)).Style.BackColor = Color.LightGray
                    .Rows(fila).Cells(ResourceStrings.GetString(634675727)).ReadOnly = True
                    .Rows(fila).Cells(ResourceStrings.GetString(634675727)).Style.BackColor = Color.LightGray
                    .Rows(fila).Cells(ResourceStrings.GetString(634676137)).ReadOnly = True
                    .Rows(fila).Cells(ResourceStrings.GetString(634676137)).Style.BackColor = Color.LightGray
                    .Rows(fila).Cells(ResourceStrings.GetString(634678619)).ReadOnly = True
                    .Rows(fila).Cells(ResourceStrings.GetString(634678619)).Style.BackColor = Color.LightGray
                    .Rows(fila).Cells(ResourceStrings.GetString(634678585)).ReadOnly = True
                    .Rows(fila).Cells(ResourceStrings.GetString(634678585)).Style.BackColor = Color.LightGray
                    .Rows(fila).Cells(ResourceStrings.GetString(634678553)).ReadOnly = True
                    .Rows(fila).Cells(ResourceStrings.GetString(634678553)).Style.BackColor = Color.LightGray
                    .Rows(fila).Cells(ResourceStrings.GetString(634678780)).ReadOnly = True
                    .Rows(fila).Cells(ResourceStrings.GetString(634678780)).Style.BackColor = Color.LightGray
                    .Rows(fila).Cells(ResourceStrings.GetString(634678722)).ReadOnly = True
                    .Rows(fila).Cells(ResourceStrings.GetString(634678722)).Style.BackColor = Color.LightGray
                    .Rows(fila).Cells(ResourceStrings.GetString(634678680)).ReadOnly = True
                    .Rows(fila).Cells(ResourceStrings.GetString(634678680)).Style.BackColor = Color.LightGray
                    .Rows(fila).Cells(ResourceStrings.GetString(634678376)).ReadOnly = True
                    .Rows(fila).Cells(ResourceStrings.GetString(634678376)).Style.BackColor = Color.LightGray
                    .Rows(fila).Cells(ResourceStrings.GetString(634676053)).Value = 10000
                    .Rows(fila).Cells(ResourceStrings.GetString(634675795)).ReadOnly = True
                    .Rows(fila).Cells(ResourceStrings.GetString(634675795)).Style.BackColor = Color.LightGray
                ' This type leaves editable both link columns that the first three cases lock, so
                ' DrawGridConnections still draws lines from them for such rows.
                Case ResourceStrings.GetString(634771932)
                    .Rows(fila).Cells(ResourceStrings.GetString(634675881)).ReadOnly = True
                    .Rows(fila).Cells(ResourceStrings.GetString(634675881)).Style.BackColor = Color.LightGray
                    .Rows(fila).Cells(ResourceStrings.GetString(634675843)).ReadOnly = True
                    .Rows(fila).Cells(ResourceStrings.GetString(634675843)).Style.BackColor = Color.LightGray
                    .Rows(fila).Cells(ResourceStrings.GetString(634675727)).ReadOnly = True
                    .Rows(fila).Cells(ResourceStrings.GetString(634675727)).Style.BackColor = Color.LightGray
                    .Rows(fila).Cells(ResourceStrings.GetString(634676053)).ReadOnly = True
                    .Rows(fila).Cells(ResourceStrings.GetString(634676053)).Style.BackColor = Color.LightGray
                    .Rows(fila).Cells(ResourceStrings.GetString(634676007)).ReadOnly = True
                    .Rows(fila).Cells(ResourceStrings.GetString(634676007)).Style.BackColor = Color.LightGray
                    .Rows(fila).Cells(ResourceStrings.GetString(634675929)).ReadOnly = True
                    .Rows(fila).Cells(ResourceStrings.GetString(634675929)).Style.BackColor = Color.LightGray
                    .Rows(fila).Cells(ResourceStrings.GetString(634678619)).ReadOnly = True
                    .Rows(fila).Cells(ResourceStrings.GetString(634678619)).Style.BackColor = Color.LightGray
                    .Rows(fila).Cells(ResourceStrings.GetString(634678680)).ReadOnly = True
                    .Rows(fila).Cells(ResourceStrings.GetString(634678680)).Style.BackColor = Color.LightGray
                    .Rows(fila).Cells(ResourceStrings.GetString(634678376)).ReadOnly = True
                    .Rows(fila).Cells(ResourceStrings.GetString(634678376)).Style.BackColor = Color.LightGray
                    .Rows(fila).Cells(ResourceStrings.GetString(634676181)).Value = True
            End Select
        End With
    End Sub

    ''' <summary>
    ''' Paints stored shape records on the split panel or on a tab's drawing surface. Each record is
    ''' split on FieldSeparators and read by position: 0 shape kind, 1 colour name, 3 pen width, 4
    ''' to 7 coordinates, 8 dash code, 9 start-cap code, 10 end-cap code; field 2 is not read. A
    ''' kind that matches no case draws nothing, but its pen is still created and disposed.
    ''' </summary>
    Public Sub DrawStoredShapes(ByVal contenedor As String)
        Dim partes() As String
        Dim linea As String = String.Empty
        Dim lapiz, lapizMarco, lapizForma, lapizSeleccion As Pen
        Select Case contenedor.ToLower
            Case ResourceStrings.GetString(634675672)
                ' A new Graphics on the same panel DrawGridConnections uses, disposed at End
                ' Using; when called from there, these shapes land on top of its lines.
                Using lienzo As Graphics = WindowsApplication4.MainForm.DefInstance.Splitprosim.Panel2.CreateGraphics()
                For Each linea In LineRecords
                    ' RemoveEmptyEntries drops empty fields, so one empty field shifts every later
                    ' field down by one place, and each position below then reads the next field.
                    partes = linea.Split(FieldSeparators, StringSplitOptions.RemoveEmptyEntries)
                    ' Records with 10 or fewer fields are skipped without drawing.
                    If partes.Length > 10 Then
                        ' The width given here is replaced from settings a few lines below, but
                        ' CSng still converts it, so field 3 must be numeric or the record throws.
                        lapiz = New Pen(Color.FromName(partes(1)), CSng(partes(3)))
                        ' Dash codes 0 to 4 map to the styles below; any other code leaves the
                        ' pen's default solid style.
                        Select Case CInt(partes(8))
                            Case 0
                                lapiz.DashStyle = DashStyle.Solid
                            Case 1
                                lapiz.DashStyle = DashStyle.Dot
                            Case 2
                                lapiz.DashStyle = DashStyle.DashDot
                            Case 3
                                lapiz.DashStyle = DashStyle.DashDotDot
                            Case 4
                                lapiz.DashStyle = DashStyle.Dash
                        End Select
                        ' Codes 1 and 2 both give an arrow and 0 gives no anchor; any other code
                        ' leaves the pen's default flat cap.
                        Select Case CInt(partes(9))
                            Case 0
                                lapiz.StartCap = LineCap.NoAnchor
                            Case 1
                                lapiz.StartCap = LineCap.ArrowAnchor
                            Case 2
                                lapiz.StartCap = LineCap.ArrowAnchor
                        End Select
                        Select Case CInt(partes(10))
                            Case 0
                                lapiz.EndCap = LineCap.NoAnchor
                            Case 1
                                lapiz.EndCap = LineCap.ArrowAnchor
                            Case 2
                                lapiz.EndCap = LineCap.ArrowAnchor
                        End Select
                        ' The line width from settings overrides field 3 for every record on this
                        ' surface.
                        lapiz.Width = SettingsModule.GetSettings().linewidthprosim
                        Select Case partes(0).ToLower
                            Case ResourceStrings.GetString(634696346)
                                ' For a line, fields 4 to 7 are the two end points; for rectangles
                                ' and ellipses they are x, y, width and height. Values 10, 20, 50,
                                ' 30 therefore give a line from (10, 20) to (50, 30), or a 50 by
                                ' 30 shape whose corner is at (10, 20).
                                lienzo.DrawLine(lapiz, CSng(partes(4)), CSng(partes(5)), CSng(partes(6)), CSng(partes(7)))
                            Case ResourceStrings.GetString(634777339)
                                lienzo.DrawRectangle(lapiz, CSng(partes(4)), CSng(partes(5)), CSng(partes(6)), CSng(partes(7)))
                            Case ResourceStrings.GetString(634696584)
                                lienzo.DrawEllipse(lapiz, CSng(partes(4)), CSng(partes(5)), CSng(partes(6)), CSng(partes(7)))
                        End Select
                        ' Each record builds its own pen, so each one is disposed before the next
                        ' record.
                        lapiz.Dispose()
                    End If
                Next
                ' The rectangle list is outlined only when it holds exactly one record; with none
                ' or with several, nothing is drawn. This pen keeps the record's own width from
                ' field 3 and does not use the settings width.
                If RectangleRecords.Count = 1 Then
                    For Each linea In RectangleRecords
                        partes = linea.Split(FieldSeparators, StringSplitOptions.RemoveEmptyEntries)
                        If partes.Length > 6 Then
                            lapizMarco = New Pen(Color.FromName(partes(1)), CSng(partes(3)))
                            lienzo.DrawRectangle(lapizMarco, CSng(partes(4)), CSng(partes(5)), CSng(partes(6)), CSng(partes(7)))
                            lapizMarco.Dispose()
                        End If
                    Next
                End If
                End Using
            ' Second surface: the same record layout, read from DrawingModule lists and drawn on
            ' the control returned by GetMenuSeparatorOne.
            Case ResourceStrings.GetString(634680979)
                Using lienzo As Graphics = WindowsApplication4.MainForm.DefInstance.GetMenuSeparatorOne().CreateGraphics()
                ' Records here use the same field positions, dash codes and cap codes as
                ' LineRecords above.
                For Each linea In DrawingModule._activeShapeData
                    partes = linea.Split(FieldSeparators, StringSplitOptions.RemoveEmptyEntries)
                    If partes.Length > 10 Then
                        lapizForma = New Pen(Color.FromName(partes(1)), CSng(partes(3)))
                        Select Case CInt(partes(8))
                            Case 0
                                lapizForma.DashStyle = DashStyle.Solid
                            Case 1
                                lapizForma.DashStyle = DashStyle.Dot
                            Case 2
                                lapizForma.DashStyle = DashStyle.DashDot
                            Case 3
                                lapizForma.DashStyle = DashStyle.DashDotDot
                            Case 4
                                lapizForma.DashStyle = DashStyle.Dash
                        End Select
                        Select Case CInt(partes(9))
                            Case 0
                                lapizForma.StartCap = LineCap.NoAnchor
                            Case 1
                                lapizForma.StartCap = LineCap.ArrowAnchor
                            Case 2
                                lapizForma.StartCap = LineCap.ArrowAnchor
                        End Select
                        Select Case CInt(partes(10))
                            Case 0
                                lapizForma.EndCap = LineCap.NoAnchor
                            Case 1
                                lapizForma.EndCap = LineCap.ArrowAnchor
                            Case 2
                                lapizForma.EndCap = LineCap.ArrowAnchor
                        End Select
                        ' The width again comes from settings, not from field 3.
                        lapizForma.Width = SettingsModule.GetSettings().linewidthprosim
                        Select Case partes(0).ToLower
                            Case ResourceStrings.GetString(634696346)
                                lienzo.DrawLine(lapizForma, CSng(partes(4)), CSng(partes(5)), CSng(partes(6)), CSng(partes(7)))
                            Case ResourceStrings.GetString(634777339)
                                lienzo.DrawRectangle(lapizForma, CSng(partes(4)), CSng(partes(5)), CSng(partes(6)), CSng(partes(7)))
                            Case ResourceStrings.GetString(634696584)
                                lienzo.DrawEllipse(lapizForma, CSng(partes(4)), CSng(partes(5)), CSng(partes(6)), CSng(partes(7)))
                        End Select
                        lapizForma.Dispose()
                    End If
                Next
                ' As on the panel, the selection outline is drawn only when exactly one pending
                ' record exists, using that record's own colour and width.
                If DrawingModule._pendingSelections.Count = 1 Then
                    For Each linea In DrawingModule._pendingSelections
                        partes = linea.Split(FieldSeparators, StringSplitOptions.RemoveEmptyEntries)
                        If partes.Length > 6 Then
                            lapizSeleccion = New Pen(Color.FromName(partes(1)), CSng(partes(3)))
                            lienzo.DrawRectangle(lapizSeleccion, CSng(partes(4)), CSng(partes(5)), CSng(partes(6)), CSng(partes(7)))
                            lapizSeleccion.Dispose()
                        End If
                    Next
                End If
                End Using
        End Select
    End Sub
End Module
