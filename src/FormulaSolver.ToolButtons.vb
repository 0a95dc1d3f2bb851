' Copies the worked answers shown on frmsolutions onto matching labels and menu items of MainForm,
' clears both forms' copies, and forwards toolbar command names to MainForm's click handlers.
' Every method works through the shared DefInstance of frmsolutions or MainForm rather than taking
' a form as an argument. ResetSolutionTexts writes "clear" into the source labels that
' UpdateSolutionLabels later reads. The three dispatchers take one command name and run at most
' one handler, since Select Case stops at the first match.
Imports System.Data.OleDb
Imports System.IO.Path
Imports System.Math

Partial Module FormulaSolver
    ''' <summary>
    ''' For each of seven answer rows on frmsolutions, shows or hides the MainForm controls that
    ''' mirror that row. A shown control gets ii when ii is non-empty; otherwise it gets the row's
    ''' answer text and its paired AnswerPrs text joined by " + ". Because Len of Nothing is 0,
    ''' passing Nothing behaves like passing an empty string.
    ''' </summary>
    Public Sub UpdateSolutionLabels(ByVal ii As String)
        Dim Defsoltions = frmsolutions.DefInstance

        ' The solution text is copied whether or not any answer row is present, so it refreshes
        ' even when every row below ends up hidden.
        MainForm.DefInstance.lab_solution1.Text = Defsoltions.lab_solution.Text

        ' A row counts as present only when its text is longer than one character, so an empty or
        ' single-character answer hides the row. Example: lab_ans_1 = "x=4" and AnswerPrs7Label =
        ' "2" with ii = "" gives "x=4 + 2" on all three row-one controls. After
        ' ResetSolutionTexts, the text "clear" (length 5) passes this test, so the row shows
        ' "clear + clear" unless ii is given.
        If Defsoltions.lab_ans_1.Text.Length > 1 Then
            MainForm.DefInstance.lab_ans_11.Visible = True
            ' The same ii check is repeated for each control. A non-empty ii therefore puts one
            ' identical text on every shown control in every row.
            If Len(ii) > 0 Then
                MainForm.DefInstance.lab_ans_11.Text = ii
            Else
                MainForm.DefInstance.lab_ans_11.Text = Defsoltions.lab_ans_1.Text & " + " & Defsoltions.AnswerPrs7Label.Text
            End If
            MainForm.DefInstance.lbc1.Visible = True
            If Len(ii) > 0 Then
                MainForm.DefInstance.lbc1.Text = ii
            Else
                MainForm.DefInstance.lbc1.Text = Defsoltions.lab_ans_1.Text & " + " & Defsoltions.AnswerPrs7Label.Text
            End If
            MainForm.DefInstance.lab_ans_prs_71.Visible = True
            If Len(ii) > 0 Then
                MainForm.DefInstance.lab_ans_prs_71.Text = ii
            Else
                MainForm.DefInstance.lab_ans_prs_71.Text = Defsoltions.lab_ans_1.Text & " + " & Defsoltions.AnswerPrs7Label.Text
            End If

        Else
            ' A hidden control keeps its old text; only its visibility changes.
            MainForm.DefInstance.lab_ans_11.Visible = False
            MainForm.DefInstance.lbc1.Visible = False
            MainForm.DefInstance.lab_ans_prs_71.Visible = False

        End If


        ' Row two uses the same pattern, pairing Answer2Label with AnswerPrs8Label.
        If Defsoltions.Answer2Label.Text.Length > 1 Then
            MainForm.DefInstance.GetOpenButton.Visible = True
            If Len(ii) > 0 Then
                MainForm.DefInstance.GetOpenButton.Text = ii
            Else
                MainForm.DefInstance.GetOpenButton.Text = Defsoltions.Answer2Label.Text & " + " & Defsoltions.AnswerPrs8Label.Text
            End If


            MainForm.DefInstance.LabelSlot06.Visible = True
            If Len(ii) > 0 Then
                MainForm.DefInstance.LabelSlot06.Text = ii
            Else
                MainForm.DefInstance.LabelSlot06.Text = Defsoltions.Answer2Label.Text & " + " & Defsoltions.AnswerPrs8Label.Text
            End If


            MainForm.DefInstance.lab_ans_prs_81.Visible = True
            If Len(ii) > 0 Then
                MainForm.DefInstance.lab_ans_prs_81.Text = ii
            Else
                MainForm.DefInstance.lab_ans_prs_81.Text = Defsoltions.Answer2Label.Text & " + " & Defsoltions.AnswerPrs8Label.Text
            End If


        Else
            ' This branch also hides GetRotateMenuItem, which the branch above never shows. The
            ' other rows do the same with FifthLabel, SolutionRow4PartnerLabel, lab_ans_prs_111,
            ' EighthLabel and lab_ans_prs_131, so this method can only hide those controls.
            MainForm.DefInstance.GetOpenButton.Visible = False

            MainForm.DefInstance.GetRotateMenuItem.Visible = False

            MainForm.DefInstance.LabelSlot06.Visible = False

            MainForm.DefInstance.lab_ans_prs_81.Visible = False


        End If


        ' Row three pairs Answer3Label with AnswerPrs9Label.
        If Defsoltions.Answer3Label.Text.Length > 1 Then
            MainForm.DefInstance.GetConvertMenuItem.Visible = True
            If Len(ii) > 0 Then
                MainForm.DefInstance.GetConvertMenuItem.Text = ii
            Else
                MainForm.DefInstance.GetConvertMenuItem.Text = Defsoltions.Answer3Label.Text & " + " & Defsoltions.AnswerPrs9Label.Text
            End If


            MainForm.DefInstance.SolutionRow3CopyLabel.Visible = True
            If Len(ii) > 0 Then
                MainForm.DefInstance.SolutionRow3CopyLabel.Text = ii
            Else
                MainForm.DefInstance.SolutionRow3CopyLabel.Text = Defsoltions.Answer3Label.Text & " + " & Defsoltions.AnswerPrs9Label.Text
            End If


            MainForm.DefInstance.lab_ans_prs_91.Visible = True
            If Len(ii) > 0 Then
                MainForm.DefInstance.lab_ans_prs_91.Text = ii
            Else
                MainForm.DefInstance.lab_ans_prs_91.Text = Defsoltions.Answer3Label.Text & " + " & Defsoltions.AnswerPrs9Label.Text

            End If

        Else

            MainForm.DefInstance.GetConvertMenuItem.Visible = False

            MainForm.DefInstance.FifthLabel.Visible = False

            MainForm.DefInstance.SolutionRow3CopyLabel.Visible = False

            MainForm.DefInstance.lab_ans_prs_91.Visible = False

        End If


        ' Row four pairs Answer4Label with AnswerPrs10Label and drives two menu items and one
        ' label.
        If Defsoltions.Answer4Label.Text.Length > 1 Then
            MainForm.DefInstance.GetExtractMenuItem.Visible = True
            If Len(ii) > 0 Then
                MainForm.DefInstance.GetExtractMenuItem.Text = ii
            Else
                MainForm.DefInstance.GetExtractMenuItem.Text = Defsoltions.Answer4Label.Text & " + " & Defsoltions.AnswerPrs10Label.Text
            End If


            MainForm.DefInstance.EighteenthMenuItem.Visible = True
            If Len(ii) > 0 Then
                MainForm.DefInstance.EighteenthMenuItem.Text = ii
            Else
                MainForm.DefInstance.EighteenthMenuItem.Text = Defsoltions.Answer4Label.Text & " + " & Defsoltions.AnswerPrs10Label.Text
            End If


            MainForm.DefInstance.lab_ans_prs_101.Visible = True
            If Len(ii) > 0 Then
                MainForm.DefInstance.lab_ans_prs_101.Text = ii
            Else
                MainForm.DefInstance.lab_ans_prs_101.Text = Defsoltions.Answer4Label.Text & " + " & Defsoltions.AnswerPrs10Label.Text
            End If

        Else

            MainForm.DefInstance.GetExtractMenuItem.Visible = False

            MainForm.DefInstance.SolutionRow4PartnerLabel.Visible = False

            MainForm.DefInstance.EighteenthMenuItem.Visible = False

            MainForm.DefInstance.lab_ans_prs_101.Visible = False

        End If


        ' From row five on, fewer MainForm controls mirror each row: two here, then one each for
        ' rows six and seven.
        If Defsoltions.Answer5Label.Text.Length > 1 Then
            MainForm.DefInstance.lab_ans_51.Visible = True
            If Len(ii) > 0 Then
                MainForm.DefInstance.lab_ans_51.Text = ii
            Else
                MainForm.DefInstance.lab_ans_51.Text = Defsoltions.Answer5Label.Text & " + " & Defsoltions.AnswerPrs11Label.Text
            End If


            MainForm.DefInstance.SolutionRow5CopyLabel.Visible = True
            If Len(ii) > 0 Then
                MainForm.DefInstance.SolutionRow5CopyLabel.Text = ii
            Else
                MainForm.DefInstance.SolutionRow5CopyLabel.Text = Defsoltions.Answer5Label.Text & " + " & Defsoltions.AnswerPrs11Label.Text
            End If

        Else
            MainForm.DefInstance.lab_ans_51.Visible = False

            MainForm.DefInstance.lab_ans_prs_111.Visible = False

            MainForm.DefInstance.SolutionRow5CopyLabel.Visible = False


        End If


        If Defsoltions.Answer6Label.Text.Length > 1 Then
            MainForm.DefInstance.SolutionRow6Label.Visible = True
            If Len(ii) > 0 Then
                MainForm.DefInstance.SolutionRow6Label.Text = ii
            Else
                MainForm.DefInstance.SolutionRow6Label.Text = Defsoltions.Answer6Label.Text & " + " & Defsoltions.AnswerPrs12Label.Text
            End If

        Else
            MainForm.DefInstance.SolutionRow6Label.Visible = False

            MainForm.DefInstance.EighthLabel.Visible = False

        End If


        If Defsoltions.Answer7Label.Text.Length > 1 Then
            MainForm.DefInstance.lab_ans_71.Visible = True
            If Len(ii) > 0 Then
                MainForm.DefInstance.lab_ans_71.Text = ii
            Else
                MainForm.DefInstance.lab_ans_71.Text = Defsoltions.Answer7Label.Text & " + " & Defsoltions.AnswerPrs13Label.Text
            End If

        Else
            MainForm.DefInstance.lab_ans_71.Visible = False

            MainForm.DefInstance.lab_ans_prs_131.Visible = False

        End If
        ' Only the local reference is set to Nothing; the shared DefInstance form is not affected.
        Defsoltions = Nothing
    End Sub
    ''' <summary>
    ''' Puts the placeholder "clear" into all fourteen answer and partner labels on frmsolutions,
    ''' then empties the MainForm controls that UpdateSolutionLabels fills.
    ''' </summary>
    Public Sub ResetSolutionTexts()

        Dim Defsoltions = frmsolutions.DefInstance

        ' "clear" is more than one character long, so a later UpdateSolutionLabels treats every
        ' row as present rather than hiding it.
        Defsoltions.lab_ans_1.Text = "clear"
        Defsoltions.Answer2Label.Text = "clear"
        Defsoltions.Answer3Label.Text = "clear"
        Defsoltions.Answer4Label.Text = "clear"
        Defsoltions.Answer5Label.Text = "clear"
        Defsoltions.Answer6Label.Text = "clear"
        Defsoltions.Answer7Label.Text = "clear"

        Defsoltions.AnswerPrs7Label.Text = "clear"
        Defsoltions.AnswerPrs8Label.Text = "clear"
        Defsoltions.AnswerPrs9Label.Text = "clear"
        Defsoltions.AnswerPrs10Label.Text = "clear"
        Defsoltions.AnswerPrs11Label.Text = "clear"
        Defsoltions.AnswerPrs12Label.Text = "clear"
        Defsoltions.AnswerPrs13Label.Text = "clear"
        Defsoltions = Nothing

        ' Visibility is left unchanged here; only the text of the MainForm controls is emptied.
        Dim mainf = MainForm.DefInstance

        ' Only the slots UpdateSolutionLabels writes to are cleared here, among them the seven
        ' step rows of the formula page. lab_ans_11, GetOpenButton, GetConvertMenuItem,
        ' GetExtractMenuItem and lab_ans_51 keep their text; ClearMainFormLabels empties those.
        mainf.lbc1.Text = String.Empty
        mainf.lab_ans_prs_71.Text = String.Empty
        mainf.LabelSlot06.Text = String.Empty
        mainf.lab_ans_prs_81.Text = String.Empty
        mainf.SolutionRow3CopyLabel.Text = String.Empty
        mainf.lab_ans_prs_91.Text = String.Empty
        mainf.EighteenthMenuItem.Text = String.Empty
        mainf.lab_ans_prs_101.Text = String.Empty
        mainf.SolutionRow5CopyLabel.Text = String.Empty
        mainf.SolutionRow6Label.Text = String.Empty
        mainf.lab_ans_71.Text = String.Empty
        mainf = Nothing

    End Sub
    ''' <summary>
    ''' Empties the text of the solution line and of the first-column and partner controls on
    ''' MainForm, including the controls UpdateSolutionLabels only ever hides. Together with
    ''' ResetSolutionTexts, it blanks every MainForm control named in UpdateSolutionLabels.
    ''' Visibility is not changed.
    ''' </summary>
    Public Sub ClearMainFormLabels()

        Dim mainf = MainForm.DefInstance

        mainf.lab_solution1.Text = String.Empty
        mainf.lab_ans_11.Text = String.Empty
        mainf.SolutionRow1PartnerLabel.Text = String.Empty
        mainf.GetOpenButton.Text = String.Empty
        mainf.GetRotateMenuItem.Text = String.Empty
        mainf.GetConvertMenuItem.Text = String.Empty
        mainf.FifthLabel.Text = String.Empty
        mainf.GetExtractMenuItem.Text = String.Empty
        mainf.SolutionRow4PartnerLabel.Text = String.Empty
        mainf.lab_ans_51.Text = String.Empty
        mainf.lab_ans_prs_111.Text = String.Empty
        mainf.SolutionRow6Label.Text = String.Empty
        mainf.EighthLabel.Text = String.Empty
        mainf.lab_ans_71.Text = String.Empty
        mainf.lab_ans_prs_131.Text = String.Empty
        mainf = Nothing

    End Sub
    ''' <summary>
    ''' Reports whether any open form has the given Name. The match uses String.Equals, which is
    ''' ordinal and case-sensitive, so "mainform" does not match "MainForm".
    ''' </summary>
    Public Function IsFormOpen(ByVal name As String) As Boolean
        Try
            For Each f As Form In Application.OpenForms
                ' The first match returns immediately, so later forms are not examined.
                If f.Name.Equals(name) Then
                    Return True
                End If
            Next
            Return False
        Catch ex As Exception
            ' Any exception during the search, for example from the open-forms collection changing
            ' while it is enumerated, is reported as "not open" instead of being raised.
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Runs the graph toolbar handler named by v. A v matching no case does nothing. Exceptions
    ''' from a handler are caught, and their message is passed to MediaPlayerUtils.ReportError.
    ''' </summary>
    Public Sub DispatchGraphToolButton(ByVal v As String, ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Dim main = MainForm.DefInstance

            Select Case v
                Case "Open"
                    main.ToolStripButton2opengraph_Click(sender, e)
                Case "Graph Save"
                    main.ToolStripButton3savegraph_Click(sender, e)
                Case "Graph Copy"
                    main.ToolStripButton2copygraph_Click(sender, e)
                Case "Graph Paste"
                    main.ToolStripButton2pastegraph_Click(sender, e)
                Case "Graph Settings"
                    main.ToolStripButton2Settingsgraph_Click(sender, e)
                Case "Graph Print"
                    main.ToolStripButton2printgraph_Click(sender, e)
                Case "Graph Print Preview"
                    main.ToolStripButton1graphprintpreview_Click(sender, e)
                Case "Graph Print Page"
                    main.ToolStripButton2graphprintpage_Click(sender, e)
                Case "Graph New"
                    main.ToolStripButton2newgraph_Click(sender, e)
            End Select
        Catch ex As Exception
            ' The second argument to ReportError comes from the resource table and is passed
            ' through as given.
            MediaPlayerUtils.ReportError(ex.Message, ResourceStrings.caq(634903557))
        End Try
    End Sub

    ''' <summary>
    ''' Runs the chemistry-page handler for a command name, reusing the graph toolbar's names as
    ''' keys. "Graph Copy" starts a new chemistry document, and "Graph Settings" runs the print
    ''' handler. Names with no case, such as "Graph Print", do nothing. Exceptions from a handler
    ''' are caught and discarded without any report.
    ''' </summary>
    Public Sub DispatchChemToolButton(ByVal v As String, ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Dim main = MainForm.DefInstance

            Select Case v
                Case "Graph Copy"
                    main.ToolStripButton2chemnew_Click(sender, e)
                Case "Open"
                    main.ToolStripButton3chemopen_Click(sender, e)
                Case "Graph Save"
                    main.SaveToolStripMenuItem_Click(sender, e)
                Case "Graph Settings"
                    main.Printchemdes_Click(sender, e)
                Case "Graph Print Preview"
                    main.Printpreviewchemdes_Click(sender, e)
            End Select
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Forwards web and media menu commands to MainForm handlers by exact name; an unknown name
    ''' does nothing. There is no Try here, so an exception from a handler propagates to the caller.
    ''' </summary>
    Public Sub DispatchMenuItem(ByVal v As String, ByVal sender As Object, ByVal e As System.EventArgs)
        Dim frm = MainForm.DefInstance
        Select Case v
            Case "Web File Explorer"
                frm.ToolStripBtnfileexplorer_Click(sender, e)
            ' Several names reach handlers that do not share their wording: "Drivers Info" runs
            ' ToolStripavplay_Click, "Disk Info" runs ToolStripavstop_Click, "Web Tab" runs
            ' webmenugoforward_Click, and "Web Stop" runs menuwebgo_Click.
            Case "Link Switch"
                frm.ToolStripBtnswitch_Click(sender, e)
            Case "cmdsettings"
                frm.ToolStripMenuItem9_Click(sender, e)
            Case "Open"
                frm.ToolStripButton1_Click_1(sender, e)
            Case "Load Webcd Rom"
                frm.ToolStripBtnimportcdrom_Click(sender, e)
            Case "Drivers Info"
                frm.ToolStripavplay_Click(sender, e)
            Case "Disk Info"
                frm.ToolStripavstop_Click(sender, e)
            Case "Web Page Home"
                frm.ToolStripMenuhome_Click(sender, e)
            Case "Web Bookmark"
                frm.ToolStripMenuItem10_Click(sender, e)
            Case "Web Tab"
                frm.webmenugoforward_Click(sender, e)
            Case "Web Refresh"
                frm.menuwebrefresh_Click(sender, e)
            Case "Web Download Stop"
                frm.menuwebstop_Click(sender, e)
            Case "Web Stop"
                frm.menuwebgo_Click(sender, e)
            Case "Web Page"
                frm.WebPageToolStripMenuItem_Click(sender, e)

        End Select
        frm = Nothing
    End Sub

    ''' <summary>
    ''' Accepts a set of command names and does nothing for any of them. A listed name and an
    ''' unlisted name lead to the same result, and no handler runs.
    ''' </summary>
    Public Sub HandleIgnoredCommand(ByVal v As String, ByVal sender As Object, ByVal e As System.EventArgs)
        Dim frm = MainForm.DefInstance
        Select Case v
            Case "Start"

            Case "Start Work"

            Case "Cell Test"

            Case "Job Refresh"

            Case "SOLAR PV Graph"

            Case "PV Template Designer"

            Case "PV Proposal Manager"

            Case "PV Maths Equations"

            Case "PV Invest Simulate"

            Case "PV Animations"

            Case "PV Learning"

            Case "PV Pro Solve"

            ' These cases compare against strings looked up from the resource table each time the
            ' Select Case reaches them.
            Case ResourceStrings.caq(634713190)

            Case ResourceStrings.caq(634713592)

            Case ResourceStrings.caq(634706399)

            Case ResourceStrings.caq(634706147)

            Case ResourceStrings.caq(634713498)

        End Select
        frm = Nothing
    End Sub

    ''' <summary>
    ''' Forwards design-page toolbar commands to MainForm handlers by exact name. As in
    ''' DispatchMenuItem, no exception is caught here.
    ''' </summary>
    Public Sub DispatchDesignToolButton(ByVal v As String, ByVal sender As Object, ByVal e As System.EventArgs)
        Dim ext = MainForm.DefInstance
        Select Case v
            Case "Graph Save"
                ext.ToolStripButton1savedesign_Click(sender, e)
            Case "Open"
                ext.ToolStripButton2OpenDesign_Click(sender, e)
            Case "New Proposal"
                ext.ToolStripButton1NewDesign_Click(sender, e)
            Case "cmdStart"
                ext.btnstartgo_Click(sender, e)
            Case "cmdstop"
                ext.ToolStripButton1stop_Click(sender, e)
            Case "cmdsettings"
                ext.btnsettingsgo_Click(sender, e)
            ' "Config Template" runs the handler that clears the whole design, not one that opens
            ' a template.
            Case "Config Template"
                ext.ToolStripButton2cleareverything_Click(sender, e)
            Case "Graph Print"
                ext.ToolStripButton1print_Click(sender, e)
            Case "Graph Print Preview"
                ext.ToolStripButton1printpreview_Click(sender, e)

        End Select
        ext = Nothing
    End Sub
End Module
