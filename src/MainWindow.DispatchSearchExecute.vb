' Runs the dispatch custom search. It reads up to seven criteria rows from the find panel, turns
' each into an SQL comparison, and merges them into one WHERE condition held in
' TowAdminGlobal.SQLWhereClause. That condition goes to either the pickup-date-range query builder
' or the plain custom-search builder. Rows whose mapped column starts with RC_DATA are kept apart
' and always joined with AND after the other conditions, while the rest pass through
' TowAdminGlobal.BuildWhereClause together with the per-row OR checkboxes. The finished SQL is set
' on the dispatch find data adapter and FillDSPFindView is called. A counter shared in
' TowAdminGlobal, XProcessCount, together with WorkingBit, tracks nested busy work, so only the
' outermost call starts the progress helper and only the last one to finish clears the busy flag.
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports System.IO.File
Imports Telerik.WinControls
Imports Telerik.WinControls.UI
Imports Telerik.WinControls.Data

Partial Public Class MainWindow
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Click handler for the dispatch search. A bad field or operator in any row, or no criteria at
    ''' all without a date range, shows a message and clears CanContinue, so the adapter is not
    ''' touched and no fill happens. The remaining rows are still processed and may show their own
    ''' messages first. Exceptions are caught, logged and shown rather than rethrown, so the counter
    ''' cleanup at the end still runs.
    ''' </summary>
    Private Sub FNDDSPbtnExecuteSearch_Click(sender As Object, e As EventArgs) Handles FNDDSPbtnExecuteSearch.Click
        ' Marks the application busy; it is cleared at the end only when no other counted process
        ' is still active.
        TowAdminGlobal.WorkingBit = True

        ' Counts this search as one more active process; the matching decrement is at the end of
        ' the method.
        TowAdminGlobal.XProcessCount = TowAdminGlobal.XProcessCount + 1
        ' The helper is created on every click but started only below, when this search is the
        ' sole active process.
        Dim xProc As ClassXProcessing = New ClassXProcessing(10)

        ' Only the outermost process resets the splash progress to 1 of 100 and starts the helper;
        ' a search begun while another counted process runs leaves the existing progress alone.
        ' The count is clamped to 1, so a value that had fallen to zero or below before the
        ' increment is corrected here.
        If TowAdminGlobal.XProcessCount <= 1 Then
            TowAdminGlobal.XProcessCount = 1
            TowAdminGlobal.SplashProgressMax = 100
            TowAdminGlobal.SplashProgress = 1
            xProc.Start()
        End If

        ' AppendSB adds to a trace that is handed to LogGSB at the end of the method and in the
        ' error path.
        TowAdminGlobal.AppendSB("Dispatch Search - Click Execute Search")

        ' Passed into each BuildWhereClause call below; this method does not read it otherwise.
        Dim CustomDRFound = True
        ' Each numbered variable belongs to the criteria row of the same number: SQLField holds
        ' the mapped column name and ValueField the typed value with its quotes doubled.
        Dim SQLDispatchFind, SQLField1, SQLField2, SQLField3, SQLField4, SQLField5, SQLField6, SQLField7 As String
        Dim ValueField1, ValueField2, ValueField3, ValueField4, ValueField5, ValueField6, ValueField7 As String
        Dim CanContinue = True
        ' A row fills at most one of these two sets: XWhereClause when its column does not start
        ' with RC_DATA, OrWhere when it does. Both start empty, so a skipped row contributes
        ' nothing.
        Dim XWhereClause1, XWhereClause2, XWhereClause3, XWhereClause4, XWhereClause5, XWhereClause6, XWhereClause7 As String
        Dim OrWhere1, OrWhere2, OrWhere3, OrWhere4, OrWhere5, OrWhere6, OrWhere7 As String
        ' Set from each row's OR checkbox just before that row's BuildWhereClause call; row one is
        ' always passed with False.
        Dim UseConnector = False
        ' Collects the RC_DATA conditions joined with AND. IToof turns True as soon as any of them
        ' is non-empty, and later branches use it to decide whether to append this text.
        Dim OrWhereClause As String = ""
        Dim IToof = False

        ' Every string starts empty, so the merge steps below can recognise unused rows by an
        ' empty value.
        SQLDispatchFind = ""
        SQLField1 = ""
        SQLField2 = ""
        SQLField3 = ""
        SQLField4 = ""
        SQLField5 = ""
        SQLField6 = ""
        SQLField7 = ""

        ValueField1 = ""
        ValueField2 = ""
        ValueField3 = ""
        ValueField4 = ""
        ValueField5 = ""
        ValueField6 = ""
        ValueField7 = ""

        XWhereClause1 = ""
        XWhereClause2 = ""
        XWhereClause3 = ""
        XWhereClause4 = ""
        XWhereClause5 = ""
        XWhereClause6 = ""
        XWhereClause7 = ""

        OrWhere1 = ""
        OrWhere2 = ""
        OrWhere3 = ""
        OrWhere4 = ""
        OrWhere5 = ""
        OrWhere6 = ""
        OrWhere7 = ""

        Try
            ' Row one. A row counts only when its checkbox is ticked, a field is chosen and
            ' criteria text is present. A blank field combo falls through the empty Then branch,
            ' and a blank criteria box jumps to nextstep1; either way the row's clauses stay empty
            ' without any message. Rows two to seven repeat this block with their own controls,
            ' labels and jump targets.
            If FNDDSPchkUse1.Checked = True Then

                If FNDDSPcboDBSelect1.Text = "" Then
                Else
                    If FNDDSPtxtCriteria1.Text = "" Then
                        GoTo nextstep1
                    End If
                    ' Maps the combo's display text to a column name; the string ERROR marks a
                    ' choice the lookup does not recognise.
                    SQLField1 = TowAdminGlobal.GetSQLFieldNameDSP(FNDDSPcboDBSelect1.Text)
                    ' An unrecognised field shows a message and blocks the final search, but
                    ' processing goes on with the next row, so every bad row is reported in one
                    ' pass.
                    If SQLField1 = "ERROR" Then
                        ' ProcessingPause brackets every message box in this method: it is set
                        ' just before the box and cleared once the box is dismissed.
                        TowAdminGlobal.ProcessingPause = True
                        MsgBox("The Tow Administrator was unable to determine the Database Field selected for the " &
                               "FIRST search criteria. Please select one of the pre-filled options in the first drop down " &
                               "box on the FIRST row.", MsgBoxStyle.OkOnly, "Bad Database Field in the First Row")
                        CanContinue = False
                        TowAdminGlobal.ProcessingPause = False
                    Else
                        ' Columns starting with RC_DATA are routed to OrWhere1. That text is later
                        ' AND-joined after the main clause instead of passing through
                        ' BuildWhereClause and the OR checkboxes.
                        If SQLField1.StartsWith("RC_DATA") Then
                            ' Doubling each single quote keeps an apostrophe in the typed value
                            ' inside the quoted SQL literal, so 12' BED becomes 12'' BED.
                            ValueField1 = FNDDSPtxtCriteria1.Text.Replace("'", "''")
                            ' The operand combo's text picks the comparison: EQUALS gives =,
                            ' CONTAINS gives LIKE with % on both sides, and IS NOT gives <>. For
                            ' column X and value ab, CONTAINS yields X LIKE '%ab%'. Any other text
                            ' shows a message and blocks the search.
                            If FNDDSPcboOperand1.Text = "EQUALS" Then
                                OrWhere1 = SQLField1 & " = '" & ValueField1 & "'"
                            ElseIf FNDDSPcboOperand1.Text = "CONTAINS" Then
                                OrWhere1 = SQLField1 & " LIKE '%" & ValueField1 & "%'"
                            ElseIf FNDDSPcboOperand1.Text = "IS NOT" Then
                                OrWhere1 = SQLField1 & " <> '" & ValueField1 & "'"
                            Else
                                TowAdminGlobal.ProcessingPause = True
                                MsgBox("The Tow Administrator was unable to determine the Operator selected for the " &
                                       "FIRST search criteria. Please select 'CONTAINS' or 'EQUALS' in the second drop down " &
                                       "box on the FIRST row.", MsgBoxStyle.OkOnly, "Bad Operator in the FIRST Row")
                                CanContinue = False
                                TowAdminGlobal.ProcessingPause = False
                            End If

                        Else
                            ' Same quoting and operators as the RC_DATA branch, but the result
                            ' goes to XWhereClause1 for BuildWhereClause.
                            ValueField1 = FNDDSPtxtCriteria1.Text.Replace("'", "''")
                            If FNDDSPcboOperand1.Text = "EQUALS" Then
                                XWhereClause1 = SQLField1 & " = '" & ValueField1 & "'"
                            ElseIf FNDDSPcboOperand1.Text = "CONTAINS" Then
                                XWhereClause1 = SQLField1 & " LIKE '%" & ValueField1 & "%'"
                            ElseIf FNDDSPcboOperand1.Text = "IS NOT" Then
                                XWhereClause1 = SQLField1 & " <> '" & ValueField1 & "'"
                            Else
                                TowAdminGlobal.ProcessingPause = True
                                MsgBox("The Tow Administrator was unable to determine the Operator selected for the " &
                                       "FIRST search criteria. Please select 'CONTAINS' or 'EQUALS' in the second drop down " &
                                       "box on the FIRST row.", MsgBoxStyle.OkOnly, "Bad Operator in the FIRST Row")
                                CanContinue = False
                                TowAdminGlobal.ProcessingPause = False
                            End If
                        End If
                    End If
                End If
            End If
' Reached normally after row one, and by the jump when row one's criteria box is blank.
nextstep1:

            ' Row two repeats row one's checks; a blank criteria box jumps to nextstep2.
            If FNDDSPchkUse2.Checked = True Then

                If FNDDSPcboDBSelect2.Text = "" Then
                Else
                    If FNDDSPtxtCriteria2.Text = "" Then
                        GoTo nextstep2
                    End If
                    SQLField2 = TowAdminGlobal.GetSQLFieldNameDSP(FNDDSPcboDBSelect2.Text)
                    If SQLField2 = "ERROR" Then
                        TowAdminGlobal.ProcessingPause = True
                        MsgBox("The Tow Administrator was unable to determine the Database Field selected for the " &
                               "SECOND search criteria. Please select one of the pre-filled options in the first drop down " &
                               "box on the SECOND row.", MsgBoxStyle.OkOnly, "Bad Database Field in the SECOND Row")
                        CanContinue = False
                        TowAdminGlobal.ProcessingPause = False
                    Else
                        If SQLField2.StartsWith("RC_DATA") Then
                            ValueField2 = FNDDSPtxtCriteria2.Text.Replace("'", "''")
                            If FNDDSPcboOperand2.Text = "EQUALS" Then
                                OrWhere2 = SQLField2 & " = '" & ValueField2 & "'"
                            ElseIf FNDDSPcboOperand2.Text = "CONTAINS" Then
                                OrWhere2 = SQLField2 & " LIKE '%" & ValueField2 & "%'"
                            ElseIf FNDDSPcboOperand2.Text = "IS NOT" Then
                                OrWhere2 = SQLField2 & " <> '" & ValueField2 & "'"
                            Else
                                TowAdminGlobal.ProcessingPause = True
                                MsgBox("The Tow Administrator was unable to determine the Operator selected for the " &
                                       "SECOND search criteria. Please select 'CONTAINS' or 'EQUALS' in the second drop down " &
                                       "box on the SECOND row.", MsgBoxStyle.OkOnly, "Bad Operator in the SECOND Row")
                                CanContinue = False
                                TowAdminGlobal.ProcessingPause = False
                            End If
                        Else
                            ValueField2 = FNDDSPtxtCriteria2.Text.Replace("'", "''")
                            If FNDDSPcboOperand2.Text = "EQUALS" Then
                                XWhereClause2 = SQLField2 & " = '" & ValueField2 & "'"
                            ElseIf FNDDSPcboOperand2.Text = "CONTAINS" Then
                                XWhereClause2 = SQLField2 & " LIKE '%" & ValueField2 & "%'"
                            ElseIf FNDDSPcboOperand2.Text = "IS NOT" Then
                                XWhereClause2 = SQLField2 & " <> '" & ValueField2 & "'"
                            Else
                                TowAdminGlobal.ProcessingPause = True
                                MsgBox("The Tow Administrator was unable to determine the Operator selected for the " &
                                       "SECOND search criteria. Please select 'CONTAINS' or 'EQUALS' in the second drop down " &
                                       "box on the SECOND row.", MsgBoxStyle.OkOnly, "Bad Operator in the SECOND Row")
                                CanContinue = False
                                TowAdminGlobal.ProcessingPause = False
                            End If
                        End If
                    End If
                End If
            End If
nextstep2:

            If FNDDSPchkUse3.Checked = True Then

                If FNDDSPcboDBSelect3.Text = "" Then
                Else
                    If FNDDSPtxtCriteria3.Text = "" Then
                        GoTo nextstep3
                    End If
                    SQLField3 = TowAdminGlobal.GetSQLFieldNameDSP(FNDDSPcboDBSelect3.Text)
                    If SQLField3 = "ERROR" Then
                        TowAdminGlobal.ProcessingPause = True
                        MsgBox("The Tow Administrator was unable to determine the Database Field selected for the " &
                               "THIRD search criteria. Please select one of the pre-filled options in the first drop down " &
                               "box on the THIRD row.", MsgBoxStyle.OkOnly, "Bad Database Field in the THIRD Row")
                        CanContinue = False
                        TowAdminGlobal.ProcessingPause = False
                    Else
                        If SQLField3.StartsWith("RC_DATA") Then
                            ValueField3 = FNDDSPtxtCriteria3.Text.Replace("'", "''")
                            If FNDDSPcboOperand3.Text = "EQUALS" Then
                                OrWhere3 = SQLField3 & " = '" & ValueField3 & "'"
                            ElseIf FNDDSPcboOperand3.Text = "CONTAINS" Then
                                OrWhere3 = SQLField3 & " LIKE '%" & ValueField3 & "%'"
                            ElseIf FNDDSPcboOperand3.Text = "IS NOT" Then
                                OrWhere3 = SQLField3 & " <> '" & ValueField3 & "'"
                            Else
                                TowAdminGlobal.ProcessingPause = True
                                MsgBox("The Tow Administrator was unable to determine the Operator selected for the " &
                                       "THIRD search criteria. Please select 'CONTAINS' or 'EQUALS' in the second drop down " &
                                       "box on the THIRD row.", MsgBoxStyle.OkOnly, "Bad Operator in the THIRD Row")
                                CanContinue = False
                                TowAdminGlobal.ProcessingPause = False
                            End If
                        Else
                            ValueField3 = FNDDSPtxtCriteria3.Text.Replace("'", "''")
                            If FNDDSPcboOperand3.Text = "EQUALS" Then
                                XWhereClause3 = SQLField3 & " = '" & ValueField3 & "'"
                            ElseIf FNDDSPcboOperand3.Text = "CONTAINS" Then
                                XWhereClause3 = SQLField3 & " LIKE '%" & ValueField3 & "%'"
                            ElseIf FNDDSPcboOperand3.Text = "IS NOT" Then
                                XWhereClause3 = SQLField3 & " <> '" & ValueField3 & "'"
                            Else
                                TowAdminGlobal.ProcessingPause = True
                                MsgBox("The Tow Administrator was unable to determine the Operator selected for the " &
                                       "THIRD search criteria. Please select 'CONTAINS' or 'EQUALS' in the second drop down " &
                                       "box on the THIRD row.", MsgBoxStyle.OkOnly, "Bad Operator in the THIRD Row")
                                CanContinue = False
                                TowAdminGlobal.ProcessingPause = False
                            End If
                        End If
                    End If
                End If
            End If
nextstep3:

            If FNDDSPchkUse4.Checked = True Then

                If FNDDSPcboDBSelect4.Text = "" Then
                Else
                    If FNDDSPtxtCriteria4.Text = "" Then
                        GoTo nextstep4
                    End If
                    SQLField4 = TowAdminGlobal.GetSQLFieldNameDSP(FNDDSPcboDBSelect4.Text)

                    If SQLField4 = "ERROR" Then
                        TowAdminGlobal.ProcessingPause = True
                        MsgBox("The Tow Administrator was unable to determine the Database Field selected for the " &
                               "FOURTH search criteria. Please select one of the pre-filled options in the first drop down " &
                               "box on the FOURTH row.", MsgBoxStyle.OkOnly, "Bad Database Field in the FOURTH Row")
                        CanContinue = False
                        TowAdminGlobal.ProcessingPause = False
                    Else
                        If SQLField4.StartsWith("RC_DATA") Then
                            ValueField4 = FNDDSPtxtCriteria4.Text.Replace("'", "''")
                            If FNDDSPcboOperand4.Text = "EQUALS" Then
                                OrWhere4 = SQLField4 & " = '" & ValueField4 & "'"
                            ElseIf FNDDSPcboOperand4.Text = "CONTAINS" Then
                                OrWhere4 = SQLField4 & " LIKE '%" & ValueField4 & "%'"
                            ElseIf FNDDSPcboOperand4.Text = "IS NOT" Then
                                OrWhere4 = SQLField4 & " <> '" & ValueField4 & "'"
                            Else
                                TowAdminGlobal.ProcessingPause = True
                                MsgBox("The Tow Administrator was unable to determine the Operator selected for the " &
                                       "FOURTH search criteria. Please select 'CONTAINS' or 'EQUALS' in the second drop down " &
                                       "box on the FOURTH row.", MsgBoxStyle.OkOnly, "Bad Operator in the FOURTH Row")
                                CanContinue = False
                                TowAdminGlobal.ProcessingPause = False
                            End If
                        Else
                            ValueField4 = FNDDSPtxtCriteria4.Text.Replace("'", "''")
                            If FNDDSPcboOperand4.Text = "EQUALS" Then
                                XWhereClause4 = SQLField4 & " = '" & ValueField4 & "'"
                            ElseIf FNDDSPcboOperand4.Text = "CONTAINS" Then
                                XWhereClause4 = SQLField4 & " LIKE '%" & ValueField4 & "%'"
                            ElseIf FNDDSPcboOperand4.Text = "IS NOT" Then
                                XWhereClause4 = SQLField4 & " <> '" & ValueField4 & "'"
                            Else
                                TowAdminGlobal.ProcessingPause = True
                                MsgBox("The Tow Administrator was unable to determine the Operator selected for the " &
                                       "FOURTH search criteria. Please select 'CONTAINS' or 'EQUALS' in the second drop down " &
                                       "box on the FOURTH row.", MsgBoxStyle.OkOnly, "Bad Operator in the FOURTH Row")
                                CanContinue = False
                                TowAdminGlobal.ProcessingPause = False
                            End If
                        End If
                    End If
                End If
            End If
nextstep4:

            If FNDDSPchkUse5.Checked = True Then

                If FNDDSPcboDBSelect5.Text = "" Then
                Else
                    If FNDDSPtxtCriteria5.Text = "" Then
                        GoTo nextstep5
                    End If
                    SQLField5 = TowAdminGlobal.GetSQLFieldNameDSP(FNDDSPcboDBSelect5.Text)

                    If SQLField5 = "ERROR" Then
                        TowAdminGlobal.ProcessingPause = True
                        MsgBox("The Tow Administrator was unable to determine the Database Field selected for the " &
                               "FIFTH search criteria. Please select one of the pre-filled options in the first drop down " &
                               "box on the FIFTH row.", MsgBoxStyle.OkOnly, "Bad Database Field in the FIFTH Row")
                        CanContinue = False
                        TowAdminGlobal.ProcessingPause = False
                    Else
                        If SQLField5.StartsWith("RC_DATA") Then
                            ValueField5 = FNDDSPtxtCriteria5.Text.Replace("'", "''")
                            If FNDDSPcboOperand5.Text = "EQUALS" Then
                                OrWhere5 = SQLField5 & " = '" & ValueField5 & "'"
                            ElseIf FNDDSPcboOperand5.Text = "CONTAINS" Then
                                OrWhere5 = SQLField5 & " LIKE '%" & ValueField5 & "%'"
                            ElseIf FNDDSPcboOperand5.Text = "IS NOT" Then
                                OrWhere5 = SQLField5 & " <> '" & ValueField5 & "'"
                            Else
                                TowAdminGlobal.ProcessingPause = True
                                MsgBox("The Tow Administrator was unable to determine the Operator selected for the " &
                                       "FIFTH search criteria. Please select 'CONTAINS' or 'EQUALS' in the second drop down " &
                                       "box on the FIFTH row.", MsgBoxStyle.OkOnly, "Bad Operator in the FIFTH Row")
                                CanContinue = False
                                TowAdminGlobal.ProcessingPause = False
                            End If
                        Else
                            ValueField5 = FNDDSPtxtCriteria5.Text.Replace("'", "''")
                            If FNDDSPcboOperand5.Text = "EQUALS" Then
                                XWhereClause5 = SQLField5 & " = '" & ValueField5 & "'"
                            ElseIf FNDDSPcboOperand5.Text = "CONTAINS" Then
                                XWhereClause5 = SQLField5 & " LIKE '%" & ValueField5 & "%'"
                            ElseIf FNDDSPcboOperand5.Text = "IS NOT" Then
                                XWhereClause5 = SQLField5 & " <> '" & ValueField5 & "'"
                            Else
                                TowAdminGlobal.ProcessingPause = True
                                MsgBox("The Tow Administrator was unable to determine the Operator selected for the " &
                                       "FIFTH search criteria. Please select 'CONTAINS' or 'EQUALS' in the second drop down " &
                                       "box on the FIFTH row.", MsgBoxStyle.OkOnly, "Bad Operator in the FIFTH Row")
                                CanContinue = False
                                TowAdminGlobal.ProcessingPause = False
                            End If
                        End If
                    End If
                End If
            End If
nextstep5:

            If FNDDSPchkUse6.Checked = True Then

                If FNDDSPcboDBSelect6.Text = "" Then
                Else
                    If FNDDSPtxtCriteria6.Text = "" Then
                        GoTo nextstep6
                    End If
                    SQLField6 = TowAdminGlobal.GetSQLFieldNameDSP(FNDDSPcboDBSelect6.Text)

                    If SQLField6 = "ERROR" Then
                        TowAdminGlobal.ProcessingPause = True
                        MsgBox("The Tow Administrator was unable to determine the Database Field selected for the " &
                               "SIXTH search criteria. Please select one of the pre-filled options in the first drop down " &
                               "box on the SIXTH row.", MsgBoxStyle.OkOnly, "Bad Database Field in the SIXTH Row")
                        CanContinue = False
                        TowAdminGlobal.ProcessingPause = False
                    Else
                        If SQLField6.StartsWith("RC_DATA") Then
                            ValueField6 = FNDDSPtxtCriteria6.Text.Replace("'", "''")
                            If FNDDSPcboOperand6.Text = "EQUALS" Then
                                OrWhere6 = SQLField6 & " = '" & ValueField6 & "'"
                            ElseIf FNDDSPcboOperand6.Text = "CONTAINS" Then
                                OrWhere6 = SQLField6 & " LIKE '%" & ValueField6 & "%'"
                            ElseIf FNDDSPcboOperand6.Text = "IS NOT" Then
                                OrWhere6 = SQLField6 & " <> '" & ValueField6 & "'"
                            Else
                                TowAdminGlobal.ProcessingPause = True
                                MsgBox("The Tow Administrator was unable to determine the Operator selected for the " &
                                       "SIXTH search criteria. Please select 'CONTAINS' or 'EQUALS' in the second drop down " &
                                       "box on the SIXTH row.", MsgBoxStyle.OkOnly, "Bad Operator in the SIXTH Row")
                                CanContinue = False
                                TowAdminGlobal.ProcessingPause = False
                            End If
                        Else
                            ValueField6 = FNDDSPtxtCriteria6.Text.Replace("'", "''")
                            If FNDDSPcboOperand6.Text = "EQUALS" Then
                                XWhereClause6 = SQLField6 & " = '" & ValueField6 & "'"
                            ElseIf FNDDSPcboOperand6.Text = "CONTAINS" Then
                                XWhereClause6 = SQLField6 & " LIKE '%" & ValueField6 & "%'"
                            ElseIf FNDDSPcboOperand6.Text = "IS NOT" Then
                                XWhereClause6 = SQLField6 & " <> '" & ValueField6 & "'"
                            Else
                                TowAdminGlobal.ProcessingPause = True
                                MsgBox("The Tow Administrator was unable to determine the Operator selected for the " &
                                       "SIXTH search criteria. Please select 'CONTAINS' or 'EQUALS' in the second drop down " &
                                       "box on the SIXTH row.", MsgBoxStyle.OkOnly, "Bad Operator in the SIXTH Row")
                                CanContinue = False
                                TowAdminGlobal.ProcessingPause = False
                            End If
                        End If
                    End If
                End If
            End If
nextstep6:

            ' Row seven, the last. A blank criteria box here jumps straight to nextstep7, where
            ' merging begins.
            If FNDDSPchkUse7.Checked = True Then

                If FNDDSPcboDBSelect7.Text = "" Then
                Else
                    If FNDDSPtxtCriteria7.Text = "" Then
                        GoTo nextstep7
                    End If
                    SQLField7 = TowAdminGlobal.GetSQLFieldNameDSP(FNDDSPcboDBSelect7.Text)

                    If SQLField7 = "ERROR" Then
                        TowAdminGlobal.ProcessingPause = True
                        MsgBox("The Tow Administrator was unable to determine the Database Field selected for the " &
                               "SEVENTH search criteria. Please select one of the pre-filled options in the first drop down " &
                               "box on the SEVENTH row.", MsgBoxStyle.OkOnly, "Bad Database Field in the SEVENTH Row")
                        CanContinue = False
                        TowAdminGlobal.ProcessingPause = False
                    Else
                        If SQLField7.StartsWith("RC_DATA") Then
                            ValueField7 = FNDDSPtxtCriteria7.Text.Replace("'", "''")
                            If FNDDSPcboOperand7.Text = "EQUALS" Then
                                OrWhere7 = SQLField7 & " = '" & ValueField7 & "'"
                            ElseIf FNDDSPcboOperand7.Text = "CONTAINS" Then
                                OrWhere7 = SQLField7 & " LIKE '%" & ValueField7 & "%'"
                            ElseIf FNDDSPcboOperand7.Text = "IS NOT" Then
                                OrWhere7 = SQLField7 & " <> '" & ValueField7 & "'"
                            Else
                                TowAdminGlobal.ProcessingPause = True
                                MsgBox("The Tow Administrator was unable to determine the Operator selected for the " &
                                       "SEVENTH search criteria. Please select 'CONTAINS' or 'EQUALS' in the second drop down " &
                                       "box on the SEVENTH row.", MsgBoxStyle.OkOnly, "Bad Operator in the SEVENTH Row")
                                CanContinue = False
                                TowAdminGlobal.ProcessingPause = False
                            End If
                        Else
                            ValueField7 = FNDDSPtxtCriteria7.Text.Replace("'", "''")
                            If FNDDSPcboOperand7.Text = "EQUALS" Then
                                XWhereClause7 = SQLField7 & " = '" & ValueField7 & "'"
                            ElseIf FNDDSPcboOperand7.Text = "CONTAINS" Then
                                XWhereClause7 = SQLField7 & " LIKE '%" & ValueField7 & "%'"
                            ElseIf FNDDSPcboOperand7.Text = "IS NOT" Then
                                XWhereClause7 = SQLField7 & " <> '" & ValueField7 & "'"
                            Else
                                TowAdminGlobal.ProcessingPause = True
                                MsgBox("The Tow Administrator was unable to determine the Operator selected for the " &
                                       "SEVENTH search criteria. Please select 'CONTAINS' or 'EQUALS' in the second drop down " &
                                       "box on the SEVENTH row.", MsgBoxStyle.OkOnly, "Bad Operator in the SEVENTH Row")
                                CanContinue = False
                                TowAdminGlobal.ProcessingPause = False
                            End If
                        End If
                    End If
                End If
            End If
nextstep7:
            ' Merging begins. BuildWhereClause receives each row's XWhereClause in row order, one
            ' through seven, including the empty ones from skipped rows. The code after these
            ' calls reads TowAdminGlobal.SQLWhereClause as their combined result.
            UseConnector = False
            TowAdminGlobal.BuildWhereClause(XWhereClause1, CustomDRFound, UseConnector)

            ' For rows two to seven, the row's OR checkbox decides the UseConnector value passed
            ' with that row's clause. The flag is set again before every call, so no row inherits
            ' the previous row's choice.
            If FNDDSPchkOR2.Checked Then
                UseConnector = True
            Else
                UseConnector = False
            End If
            TowAdminGlobal.BuildWhereClause(XWhereClause2, CustomDRFound, UseConnector)

            If FNDDSPchkOR3.Checked Then
                UseConnector = True
            Else
                UseConnector = False
            End If
            TowAdminGlobal.BuildWhereClause(XWhereClause3, CustomDRFound, UseConnector)

            If FNDDSPchkOR4.Checked Then
                UseConnector = True
            Else
                UseConnector = False
            End If
            TowAdminGlobal.BuildWhereClause(XWhereClause4, CustomDRFound, UseConnector)

            If FNDDSPchkOR5.Checked Then
                UseConnector = True
            Else
                UseConnector = False
            End If
            TowAdminGlobal.BuildWhereClause(XWhereClause5, CustomDRFound, UseConnector)

            If FNDDSPchkOR6.Checked Then
                UseConnector = True
            Else
                UseConnector = False
            End If
            TowAdminGlobal.BuildWhereClause(XWhereClause6, CustomDRFound, UseConnector)

            If FNDDSPchkOR7.Checked Then
                UseConnector = True
            Else
                UseConnector = False
            End If
            TowAdminGlobal.BuildWhereClause(XWhereClause7, CustomDRFound, UseConnector)

            ' The current-inventory filter keeps only dispatches whose DISPATCH_COMPLETE is false.
            ' It is written to suit the database type: MDE and any unknown type compare with
            ' FALSE, while SQL compares with 0.
            If FNDDSPchkCurrentInventory.Checked Then
                ' With no clause yet, the filter becomes the whole clause; otherwise it is put in
                ' front and joined with AND. For example, an existing clause A with type SQL
                ' becomes (DISPATCH_COMPLETE = 0) AND A.
                If TowAdminGlobal.SQLWhereClause = "" Then
                    Select Case TowAdminGlobal.SQL_DatabaseType
                        Case "MDE"
                            TowAdminGlobal.SQLWhereClause = "(DISPATCH_COMPLETE = FALSE)"
                        Case "SQL"
                            TowAdminGlobal.SQLWhereClause = "(DISPATCH_COMPLETE = 0)"
                        Case Else
                            TowAdminGlobal.SQLWhereClause = "(DISPATCH_COMPLETE = FALSE)"
                    End Select

                Else
                    Select Case TowAdminGlobal.SQL_DatabaseType
                        Case "MDE"
                            TowAdminGlobal.SQLWhereClause = "(DISPATCH_COMPLETE = FALSE) AND " & TowAdminGlobal.SQLWhereClause
                        Case "SQL"
                            TowAdminGlobal.SQLWhereClause = "(DISPATCH_COMPLETE = 0) AND " & TowAdminGlobal.SQLWhereClause
                        Case Else
                            TowAdminGlobal.SQLWhereClause = "(DISPATCH_COMPLETE = FALSE) AND " & TowAdminGlobal.SQLWhereClause
                    End Select

                End If

            End If

            ' Joins the non-empty RC_DATA conditions in row order with AND, whatever the OR
            ' checkboxes say. If only rows one and three hold RC_DATA conditions c1 and c3, the
            ' result is c1 AND c3 and IToof is True.
            If OrWhere1 <> "" Then
                IToof = True
                If OrWhereClause = "" Then
                    OrWhereClause = OrWhere1
                Else
                    OrWhereClause = OrWhereClause & " AND " & OrWhere1
                End If
            End If
            If OrWhere2 <> "" Then
                IToof = True
                If OrWhereClause = "" Then
                    OrWhereClause = OrWhere2
                Else
                    OrWhereClause = OrWhereClause & " AND " & OrWhere2
                End If
            End If
            If OrWhere3 <> "" Then
                IToof = True
                If OrWhereClause = "" Then
                    OrWhereClause = OrWhere3
                Else
                    OrWhereClause = OrWhereClause & " AND " & OrWhere3
                End If
            End If
            If OrWhere4 <> "" Then
                IToof = True
                If OrWhereClause = "" Then
                    OrWhereClause = OrWhere4
                Else
                    OrWhereClause = OrWhereClause & " AND " & OrWhere4
                End If
            End If
            If OrWhere5 <> "" Then
                IToof = True
                If OrWhereClause = "" Then
                    OrWhereClause = OrWhere5
                Else
                    OrWhereClause = OrWhereClause & " AND " & OrWhere5
                End If
            End If
            If OrWhere6 <> "" Then
                IToof = True
                If OrWhereClause = "" Then
                    OrWhereClause = OrWhere6
                Else
                    OrWhereClause = OrWhereClause & " AND " & OrWhere6
                End If
            End If
            If OrWhere7 <> "" Then
                IToof = True
                If OrWhereClause = "" Then
                    OrWhereClause = OrWhere7
                Else
                    OrWhereClause = OrWhereClause & " AND " & OrWhere7
                End If
            End If


            ' Date-range search. Here the clause is reshaped to start with AND, so it is meant to
            ' be appended after another condition rather than stand alone.
            If FNDDSPchkUseDateRange.Checked = True Then
                ' With no main clause, the result is either AND plus the RC_DATA conditions, or it
                ' stays empty. With a main clause A it becomes AND A, followed by AND and the
                ' RC_DATA conditions if there are any. For example, A with RC_DATA B gives ' AND A
                ' AND B'. With no criteria at all, the date range alone still runs, unlike the
                ' branch below.
                If TowAdminGlobal.SQLWhereClause = "" Then

                    If IToof = True Then
                        TowAdminGlobal.SQLWhereClause = " AND " & OrWhereClause
                    End If
                Else
                    TowAdminGlobal.SQLWhereClause = " AND " & TowAdminGlobal.SQLWhereClause
                    If IToof = True Then
                        TowAdminGlobal.SQLWhereClause = TowAdminGlobal.SQLWhereClause & " AND " & OrWhereClause
                    End If
                End If

                ' DatePart returns numbers that are stored as strings here, so the < 10 checks
                ' below compare them numerically through late-bound conversion.
                Dim dayDSPstartdate As String = DatePart(DateInterval.Day, FNDDSPdtpStartDate.Value)
                Dim monthDSPstartdate As String = DatePart(DateInterval.Month, FNDDSPdtpStartDate.Value)
                Dim yearDSPstartdate As String = DatePart(DateInterval.Year, FNDDSPdtpStartDate.Value)

                Dim dayDSPenddate As String = DatePart(DateInterval.Day, FNDDSPdtpEndDate.Value)
                Dim monthDSPenddate As String = DatePart(DateInterval.Month, FNDDSPdtpEndDate.Value)
                Dim yearDSPenddate As String = DatePart(DateInterval.Year, FNDDSPdtpEndDate.Value)


                ' Pads day and month to two digits: day 7 and month 3 become 07 and 03, while 12
                ' stays 12. The year is passed exactly as returned.
                If dayDSPstartdate < 10 Then dayDSPstartdate = "0" & dayDSPstartdate
                If monthDSPstartdate < 10 Then monthDSPstartdate = "0" & monthDSPstartdate

                If dayDSPenddate < 10 Then dayDSPenddate = "0" & dayDSPenddate
                If monthDSPenddate < 10 Then monthDSPenddate = "0" & monthDSPenddate

                ' The start and end parts are passed day, month, year, together with the reshaped
                ' clause and IToof, so the builder receives whether RC_DATA conditions were added.
                SQLDispatchFind = TowAdminGlobal.DSPFindByPickupDateRange(dayDSPstartdate, monthDSPstartdate, yearDSPstartdate, dayDSPenddate, monthDSPenddate, yearDSPenddate, TowAdminGlobal.SQLWhereClause, IToof)
            Else
                ' Without a date range, the clause is used with no leading AND. If there is no
                ' main clause, the RC_DATA conditions alone become the clause; if there are none
                ' of those either, no query is built.
                If TowAdminGlobal.SQLWhereClause = "" Then
                    If IToof = True Then
                        TowAdminGlobal.SQLWhereClause = OrWhereClause
                        SQLDispatchFind = TowAdminGlobal.DSPCustomSearch(TowAdminGlobal.SQLWhereClause, IToof)
                    Else
                        ' SQLDispatchFind stays empty here, and CanContinue False keeps that empty
                        ' text from reaching the adapter.
                        TowAdminGlobal.ProcessingPause = True
                        MsgBox("No Search Criteria Specified", MsgBoxStyle.OkOnly, "No Search Criteria Specified")
                        CanContinue = False
                        TowAdminGlobal.ProcessingPause = False
                    End If
                Else
                    ' A main clause A with RC_DATA conditions B gives A AND B; without RC_DATA
                    ' conditions, A is passed unchanged.
                    If IToof = True Then
                        TowAdminGlobal.SQLWhereClause = TowAdminGlobal.SQLWhereClause & " AND " & OrWhereClause
                    End If
                    SQLDispatchFind = TowAdminGlobal.DSPCustomSearch(TowAdminGlobal.SQLWhereClause, IToof)
                End If
            End If

            ' Proceeds only if no row failed its field or operator check and some criteria were
            ' found. A query string built in the branches above is discarded when any row failed.
            If CanContinue = True Then
                TowAdminGlobal.AppendSB("Call Load Dataset")
                ' The adapter's select text is set before FillDSPFindView is called below.
                DA_tbl_DISPATCH_Find.SelectCommand.CommandText = SQLDispatchFind
                FNDDSPlblQueryType.Text = "Custom Search Parameters"
                ' Copies of the final query and clause are kept in TowAdminGlobal, where they
                ' outlive this click.
                TowAdminGlobal.TempSQLDSP1 = SQLDispatchFind
                TowAdminGlobal.TempSQLWhereDSP = TowAdminGlobal.SQLWhereClause

                FillDSPFindView()
            End If
        Catch ex As Exception
            ' Error path: logs the form name, the message and the stack, passes the trace to
            ' LogGSB, then shows the same details to the user.
            TowAdminGlobal.AppendSB(Me.Name.ToString & ": FNDDSP ExecuteSearch")
            TowAdminGlobal.AppendSB("Message: " & ex.Message)
            TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
            TowAdminGlobal.LogGSB()
            ' Both pause flags are raised for as long as the modal error box is open and lowered
            ' once it is dismissed.
            TowAdminGlobal.ProcessingPause = True
            TowAdminGlobal.SplashPause = True

            MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            TowAdminGlobal.SplashPause = False
            TowAdminGlobal.ProcessingPause = False
        End Try

        ' Reached both after the normal path and after a caught exception, so the decrement below
        ' always matches the increment at the top.
        TowAdminGlobal.AppendSB("End Execute Search")
        TowAdminGlobal.LogGSB()
        ' Decrements the shared count. When it reaches zero, or would go below it, the count is
        ' clamped to 0, the busy flag is cleared, the helper reference is dropped and a garbage
        ' collection is forced.
        TowAdminGlobal.XProcessCount = TowAdminGlobal.XProcessCount - 1
        If TowAdminGlobal.XProcessCount <= 0 Then
            TowAdminGlobal.XProcessCount = 0
            TowAdminGlobal.WorkingBit = False
            xProc = Nothing
            GC.Collect()
        End If
    End Sub
End Class
