' Builds and runs a transport search from a form with seven criteria rows, each made of a use
' checkbox, a field drop-down, an operator drop-down and a text box. Each filled row becomes one
' SQL comparison. Fields whose mapped name starts with "RC_DATA" are joined with AND into a
' separate clause. Every other field is passed to BuildWhereClause together with that row's OR
' checkbox state. The combined where string, built around the SQLWhereClause member, goes to
' TRNTransportDateRange when the date range is ticked or to TRNCustomSearch otherwise, and the
' returned SQL becomes the transport adapter's select command before FillTRNFindView runs. A
' member counter, XProcessCount, brackets the click so that only the first active run starts the
' progress helper and only the last one to finish clears WorkingBit.
Partial Public Class MainWindow
    Inherits Form

#Region "Search Functions"

    Private Sub FNDTRNbtnExecuteSearch_Click(sender As Object, e As EventArgs) Handles FNDTRNbtnExecuteSearch.Click

        ' WorkingBit is raised before any work and is lowered only at the end, when XProcessCount
        ' falls back to zero, so overlapping runs keep it set until the last one finishes.
        WorkingBit = True
        ' XProcessCount is a member, not a local. It is incremented here and decremented after the
        ' Try block, outside it, so a run that hits a caught exception still reaches the
        ' decrement.
        XProcessCount = XProcessCount + 1

        ' A ClassXProcessing instance is created on every click, but Start is called only for the
        ' first active run; nested runs leave their instance unstarted.
        Dim ThisXProcess As New ClassXProcessing(10)
        ' The count is clamped to 1 so that a count that had drifted below zero cannot block the
        ' start. For example, a stale -1 becomes 0 after the increment, passes this test and is
        ' reset to 1.
        If XProcessCount <= 1 Then
            XProcessCount = 1

            ' Splash progress is reset to 1 out of 100 only for the first active run, so a nested
            ' click does not rewind progress that is already showing.
            SplashProgressMax = 100
            SplashProgress = 1
            ThisXProcess.Start()
        End If

        ' Entries added through AppendSB are followed by LogGSB calls, both in the catch block and
        ' at the end of the method.
        AppendSB("Transport Search - Click Execute Search")


        ' CompleteWhere collects only the RC_DATA comparisons, joined by AND in row order. It
        ' stays empty when no RC_DATA row is filled.
        Dim CompleteWhere As String = ""
        ' Found_One becomes True only when at least one RC_DATA comparison was built. Rows handled
        ' through BuildWhereClause never set it.
        Dim Found_One As Boolean = False
        Dim SQL_to_Execute As String = ""
        ' Use_Where starts True and is passed to every BuildWhereClause call; nothing else in this
        ' method assigns it again.
        Dim Use_Where As Boolean = True
        ' Use_OR is recomputed before each BuildWhereClause call from that row's OR checkbox,
        ' except for row 1, which always gets False.
        Dim Use_OR As Boolean = False
        ' Any validation failure or an empty search turns Ready_to_Search False, and nothing here
        ' sets it back. One bad row therefore blocks the whole search, even when the other rows
        ' are valid.
        Dim Ready_to_Search As Boolean = True

        ' WhereExpressionN holds row N's comparison when its field is not an RC_DATA field, and is
        ' left empty otherwise.
        Dim WhereExpression1 As String = ""
        Dim WhereExpression2 As String = ""
        Dim WhereExpression3 As String = ""
        Dim WhereExpression4 As String = ""
        Dim WhereExpression5 As String = ""
        Dim WhereExpression6 As String = ""
        Dim WhereExpression7 As String = ""
        ' SQLFN holds the column name that GetSQLFieldNameTRN returns for row N's drop-down text,
        ' or "ERROR" when that text could not be mapped.
        Dim SQLF1 As String = ""
        Dim SQLF2 As String = ""
        Dim SQLF3 As String = ""
        Dim SQLF4 As String = ""
        Dim SQLF5 As String = ""
        Dim SQLF6 As String = ""
        Dim SQLF7 As String = ""
        ' CRITERIAN is row N's text with each single quote doubled so the text stays inside the
        ' quoted SQL literal. For example, O'Neil becomes O''Neil.
        Dim CRITERIA1 As String = ""
        Dim CRITERIA2 As String = ""
        Dim CRITERIA3 As String = ""
        Dim CRITERIA4 As String = ""
        Dim CRITERIA5 As String = ""
        Dim CRITERIA6 As String = ""
        Dim CRITERIA7 As String = ""
        ' SQLWhereN holds row N's comparison when its field name starts with RC_DATA. These
        ' comparisons bypass BuildWhereClause and ignore the OR checkboxes.
        Dim SQLWhere1 As String = ""
        Dim SQLWhere2 As String = ""
        Dim SQLWhere3 As String = ""
        Dim SQLWhere4 As String = ""
        Dim SQLWhere5 As String = ""
        Dim SQLWhere6 As String = ""
        Dim SQLWhere7 As String = ""


        ' All seven rows follow the same pattern. A row is skipped silently unless its checkbox is
        ' ticked and both its field drop-down and criteria box are non-empty; only then is the
        ' field mapped and the operator checked.
        Try
            '*******************************************************************
            '*******************************************************************
            '          Basic Fields for Transport Table
            '*******************************************************************

            '      Get Criteria from Form

            If FNDTRNchkUse1.Checked Then
                ' An empty field selection or empty criteria text is not treated as an error; the
                ' row simply contributes nothing.
                If FNDTRNcboDBSelect1.Text <> "" Then
                    If FNDTRNtxtCriteria1.Text <> "" Then
                        ' The display text of the drop-down is mapped to a column name, and the
                        ' sentinel "ERROR" is the only failure value this code tests for.
                        SQLF1 = GetSQLFieldNameTRN(FNDTRNcboDBSelect1.Text)
                        ' ProcessingPause is raised only while the modal message box is open.
                        ' Ready_to_Search is cleared, but the remaining rows are still processed,
                        ' so several messages can appear in one click.
                        If SQLF1 = "ERROR" Then
                            ProcessingPause = True
                            MsgBox("The Tow Administrator was unable to determine the Database Field selected for the FIRST search criteria. Please select one of the pre-filled options in the first drop down box on the FIRST row.", vbOKOnly, "Bad Database Field in the First Row")
                            Ready_to_Search = False
                            ProcessingPause = False
                        Else
                            ' The RC_DATA prefix decides which family the row joins. These
                            ' comparisons go to SQLWhere1 and are always combined with AND later,
                            ' whatever the OR checkboxes say.
                            If SQLF1.StartsWith("RC_DATA") Then
                                CRITERIA1 = FNDTRNtxtCriteria1.Text.Replace("'", "''")
                                ' The operator text is compared exactly against three values.
                                ' EQUALS gives =, CONTAINS wraps the text in % wildcards for LIKE,
                                ' and IS NOT gives <>.
                                If FNDTRNcboOperand1.Text = "EQUALS" Then
                                    SQLWhere1 = SQLF1 & " = '" & CRITERIA1 & "'"
                                ElseIf FNDTRNcboOperand1.Text = "CONTAINS" Then
                                    ' Example: for mapped field F and criteria ab, this gives F
                                    ' LIKE '%ab%'.
                                    SQLWhere1 = SQLF1 & " LIKE '%" & CRITERIA1 & "%'"
                                ElseIf FNDTRNcboOperand1.Text = "IS NOT" Then
                                    SQLWhere1 = SQLF1 & " <> '" & CRITERIA1 & "'"
                                Else
                                    ' Any other operator text, including an empty box, lands here
                                    ' and leaves SQLWhere1 empty, so the row adds nothing while
                                    ' the search is already blocked.
                                    ProcessingPause = True
                                    MsgBox("The Tow Administrator was unable to determine the Operator selected for the FIRST search criteria. Please select 'CONTAINS' or 'EQUALS' in the second drop down box on the FIRST row.", vbOKOnly, "Bad Operator in the FIRST Row")
                                    Ready_to_Search = False
                                    ProcessingPause = False
                                End If
                            Else
                                ' Non-RC_DATA fields build the same three comparisons but store
                                ' them in WhereExpression1, which later goes to BuildWhereClause
                                ' with the row's AND/OR choice.
                                CRITERIA1 = FNDTRNtxtCriteria1.Text.Replace("'", "''")
                                If FNDTRNcboOperand1.Text = "EQUALS" Then
                                    ' Example: for mapped field F, operator EQUALS and text a'b,
                                    ' this gives F = 'a''b'.
                                    WhereExpression1 = SQLF1 & " = '" & CRITERIA1 & "'"
                                ElseIf FNDTRNcboOperand1.Text = "CONTAINS" Then
                                    WhereExpression1 = SQLF1 & " LIKE '%" & CRITERIA1 & "%'"
                                ElseIf FNDTRNcboOperand1.Text = "IS NOT" Then
                                    WhereExpression1 = SQLF1 & " <> '" & CRITERIA1 & "'"
                                Else
                                    ProcessingPause = True
                                    MsgBox("The Tow Administrator was unable to determine the Operator selected for the FIRST search criteria. Please select 'CONTAINS' or 'EQUALS' in the second drop down box on the FIRST row.", vbOKOnly, "Bad Operator in the FIRST Row")
                                    Ready_to_Search = False
                                    ProcessingPause = False
                                End If
                            End If
                        End If
                    End If
                End If
            End If
            ' Rows 2 to 7 repeat row 1 with their own controls. Any change to the matching rules
            ' has to be made in all seven blocks to keep the rows consistent.
            If FNDTRNchkUse2.Checked Then
                If FNDTRNcboDBSelect2.Text <> "" Then
                    If FNDTRNtxtCriteria2.Text <> "" Then
                        SQLF2 = GetSQLFieldNameTRN(FNDTRNcboDBSelect2.Text)
                        If SQLF2 = "ERROR" Then
                            ProcessingPause = True
                            MsgBox("The Tow Administrator was unable to determine the Database Field selected for the SECOND search criteria. Please select one of the pre-filled options in the first drop down box on the SECOND row.", vbOKOnly, "Bad Database Field in the SECOND Row")
                            Ready_to_Search = False
                            ProcessingPause = False
                        Else
                            ' As in row 1, the prefix routes row 2 to SQLWhere2 or to
                            ' WhereExpression2.
                            If SQLF2.StartsWith("RC_DATA") Then
                                CRITERIA2 = FNDTRNtxtCriteria2.Text.Replace("'", "''")
                                If FNDTRNcboOperand2.Text = "EQUALS" Then
                                    SQLWhere2 = SQLF2 & " = '" & CRITERIA2 & "'"
                                ElseIf FNDTRNcboOperand2.Text = "CONTAINS" Then
                                    SQLWhere2 = SQLF2 & " LIKE '%" & CRITERIA2 & "%'"
                                ElseIf FNDTRNcboOperand2.Text = "IS NOT" Then
                                    SQLWhere2 = SQLF2 & " <> '" & CRITERIA2 & "'"
                                Else
                                    ProcessingPause = True
                                    MsgBox("The Tow Administrator was unable to determine the Operator selected for the SECOND search criteria. Please select 'CONTAINS' or 'EQUALS' in the second drop down box on the SECOND row.", vbOKOnly, "Bad Operator in the SECOND Row")
                                    Ready_to_Search = False
                                    ProcessingPause = False
                                End If
                            Else
                                CRITERIA2 = FNDTRNtxtCriteria2.Text.Replace("'", "''")
                                If FNDTRNcboOperand2.Text = "EQUALS" Then
                                    WhereExpression2 = SQLF2 & " = '" & CRITERIA2 & "'"
                                ElseIf FNDTRNcboOperand2.Text = "CONTAINS" Then
                                    WhereExpression2 = SQLF2 & " LIKE '%" & CRITERIA2 & "%'"
                                ElseIf FNDTRNcboOperand2.Text = "IS NOT" Then
                                    WhereExpression2 = SQLF2 & " <> '" & CRITERIA2 & "'"
                                Else
                                    ProcessingPause = True
                                    MsgBox("The Tow Administrator was unable to determine the Operator selected for the SECOND search criteria. Please select 'CONTAINS' or 'EQUALS' in the second drop down box on the SECOND row.", vbOKOnly, "Bad Operator in the SECOND Row")
                                    Ready_to_Search = False
                                    ProcessingPause = False
                                End If
                            End If
                        End If
                    End If
                End If
            End If
            ' Row 3 follows the row 1 rules, with results in SQLWhere3 or WhereExpression3.
            If FNDTRNchkUse3.Checked Then
                If FNDTRNcboDBSelect3.Text <> "" Then
                    If FNDTRNtxtCriteria3.Text <> "" Then
                        SQLF3 = GetSQLFieldNameTRN(FNDTRNcboDBSelect3.Text)
                        If SQLF3 = "ERROR" Then
                            ProcessingPause = True
                            MsgBox("The Tow Administrator was unable to determine the Database Field selected for the THIRD search criteria. Please select one of the pre-filled options in the first drop down box on the THIRD row.", vbOKOnly, "Bad Database Field in the THIRD Row")
                            Ready_to_Search = False
                            ProcessingPause = False
                        Else
                            If SQLF3.StartsWith("RC_DATA") Then
                                CRITERIA3 = FNDTRNtxtCriteria3.Text.Replace("'", "''")
                                If FNDTRNcboOperand3.Text = "EQUALS" Then
                                    SQLWhere3 = SQLF3 & " = '" & CRITERIA3 & "'"
                                ElseIf FNDTRNcboOperand3.Text = "CONTAINS" Then
                                    SQLWhere3 = SQLF3 & " LIKE '%" & CRITERIA3 & "%'"
                                ElseIf FNDTRNcboOperand3.Text = "IS NOT" Then
                                    SQLWhere3 = SQLF3 & " <> '" & CRITERIA3 & "'"
                                Else
                                    ProcessingPause = True
                                    MsgBox("The Tow Administrator was unable to determine the Operator selected for the THIRD search criteria. Please select 'CONTAINS' or 'EQUALS' in the second drop down box on the THIRD row.", vbOKOnly, "Bad Operator in the THIRD Row")
                                    Ready_to_Search = False
                                    ProcessingPause = False
                                End If
                            Else
                                CRITERIA3 = FNDTRNtxtCriteria3.Text.Replace("'", "''")
                                If FNDTRNcboOperand3.Text = "EQUALS" Then
                                    WhereExpression3 = SQLF3 & " = '" & CRITERIA3 & "'"
                                ElseIf FNDTRNcboOperand3.Text = "CONTAINS" Then
                                    WhereExpression3 = SQLF3 & " LIKE '%" & CRITERIA3 & "%'"
                                ElseIf FNDTRNcboOperand3.Text = "IS NOT" Then
                                    WhereExpression3 = SQLF3 & " <> '" & CRITERIA3 & "'"
                                Else
                                    ProcessingPause = True
                                    MsgBox("The Tow Administrator was unable to determine the Operator selected for the THIRD search criteria. Please select 'CONTAINS' or 'EQUALS' in the second drop down box on the THIRD row.", vbOKOnly, "Bad Operator in the THIRD Row")
                                    Ready_to_Search = False
                                    ProcessingPause = False
                                End If
                            End If
                        End If
                    End If
                End If
            End If
            ' Row 4 follows the row 1 rules, with results in SQLWhere4 or WhereExpression4.
            If FNDTRNchkUse4.Checked Then
                If FNDTRNcboDBSelect4.Text <> "" Then
                    If FNDTRNtxtCriteria4.Text <> "" Then
                        SQLF4 = GetSQLFieldNameTRN(FNDTRNcboDBSelect4.Text)
                        If SQLF4 = "ERROR" Then
                            ProcessingPause = True
                            MsgBox("The Tow Administrator was unable to determine the Database Field selected for the FOURTH search criteria. Please select one of the pre-filled options in the first drop down box on the FOURTH row.", vbOKOnly, "Bad Database Field in the FOURTH Row")
                            Ready_to_Search = False
                            ProcessingPause = False
                        Else
                            If SQLF4.StartsWith("RC_DATA") Then
                                CRITERIA4 = FNDTRNtxtCriteria4.Text.Replace("'", "''")
                                If FNDTRNcboOperand4.Text = "EQUALS" Then
                                    SQLWhere4 = SQLF4 & " = '" & CRITERIA4 & "'"
                                ElseIf FNDTRNcboOperand4.Text = "CONTAINS" Then
                                    SQLWhere4 = SQLF4 & " LIKE '%" & CRITERIA4 & "%'"
                                ElseIf FNDTRNcboOperand4.Text = "IS NOT" Then
                                    SQLWhere4 = SQLF4 & " <> '" & CRITERIA4 & "'"
                                Else
                                    ProcessingPause = True
                                    MsgBox("The Tow Administrator was unable to determine the Operator selected for the FOURTH search criteria. Please select 'CONTAINS' or 'EQUALS' in the second drop down box on the FOURTH row.", vbOKOnly, "Bad Operator in the FOURTH Row")
                                    Ready_to_Search = False
                                    ProcessingPause = False
                                End If
                            Else
                                CRITERIA4 = FNDTRNtxtCriteria4.Text.Replace("'", "''")
                                If FNDTRNcboOperand4.Text = "EQUALS" Then
                                    WhereExpression4 = SQLF4 & " = '" & CRITERIA4 & "'"
                                ElseIf FNDTRNcboOperand4.Text = "CONTAINS" Then
                                    WhereExpression4 = SQLF4 & " LIKE '%" & CRITERIA4 & "%'"
                                ElseIf FNDTRNcboOperand4.Text = "IS NOT" Then
                                    WhereExpression4 = SQLF4 & " <> '" & CRITERIA4 & "'"
                                Else
                                    ProcessingPause = True
                                    MsgBox("The Tow Administrator was unable to determine the Operator selected for the FOURTH search criteria. Please select 'CONTAINS' or 'EQUALS' in the second drop down box on the FOURTH row.", vbOKOnly, "Bad Operator in the FOURTH Row")
                                    Ready_to_Search = False
                                    ProcessingPause = False
                                End If
                            End If
                        End If
                    End If
                End If
            End If
            ' Row 5 follows the row 1 rules, with results in SQLWhere5 or WhereExpression5.
            If FNDTRNchkUse5.Checked Then
                If FNDTRNcboDBSelect5.Text <> "" Then
                    If FNDTRNtxtCriteria5.Text <> "" Then
                        SQLF5 = GetSQLFieldNameTRN(FNDTRNcboDBSelect5.Text)
                        If SQLF5 = "ERROR" Then
                            ProcessingPause = True
                            MsgBox("The Tow Administrator was unable to determine the Database Field selected for the FIFTH search criteria. Please select one of the pre-filled options in the first drop down box on the FIFTH row.", vbOKOnly, "Bad Database Field in the FIFTH Row")
                            Ready_to_Search = False
                            ProcessingPause = False
                        Else
                            If SQLF5.StartsWith("RC_DATA") Then
                                CRITERIA5 = FNDTRNtxtCriteria5.Text.Replace("'", "''")
                                If FNDTRNcboOperand5.Text = "EQUALS" Then
                                    SQLWhere5 = SQLF5 & " = '" & CRITERIA5 & "'"
                                ElseIf FNDTRNcboOperand5.Text = "CONTAINS" Then
                                    SQLWhere5 = SQLF5 & " LIKE '%" & CRITERIA5 & "%'"
                                ElseIf FNDTRNcboOperand5.Text = "IS NOT" Then
                                    SQLWhere5 = SQLF5 & " <> '" & CRITERIA5 & "'"
                                Else
                                    ProcessingPause = True
                                    MsgBox("The Tow Administrator was unable to determine the Operator selected for the FIFTH search criteria. Please select 'CONTAINS' or 'EQUALS' in the second drop down box on the FIFTH row.", vbOKOnly, "Bad Operator in the FIFTH Row")
                                    Ready_to_Search = False
                                    ProcessingPause = False
                                End If
                            Else
                                CRITERIA5 = FNDTRNtxtCriteria5.Text.Replace("'", "''")
                                If FNDTRNcboOperand5.Text = "EQUALS" Then
                                    WhereExpression5 = SQLF5 & " = '" & CRITERIA5 & "'"
                                ElseIf FNDTRNcboOperand5.Text = "CONTAINS" Then
                                    WhereExpression5 = SQLF5 & " LIKE '%" & CRITERIA5 & "%'"
                                ElseIf FNDTRNcboOperand5.Text = "IS NOT" Then
                                    WhereExpression5 = SQLF5 & " <> '" & CRITERIA5 & "'"
                                Else
                                    ProcessingPause = True
                                    MsgBox("The Tow Administrator was unable to determine the Operator selected for the FIFTH search criteria. Please select 'CONTAINS' or 'EQUALS' in the second drop down box on the FIFTH row.", vbOKOnly, "Bad Operator in the FIFTH Row")
                                    Ready_to_Search = False
                                    ProcessingPause = False
                                End If
                            End If
                        End If
                    End If
                End If
            End If
            ' Row 6 follows the row 1 rules, with results in SQLWhere6 or WhereExpression6.
            If FNDTRNchkUse6.Checked Then
                If FNDTRNcboDBSelect6.Text <> "" Then
                    If FNDTRNtxtCriteria6.Text <> "" Then
                        SQLF6 = GetSQLFieldNameTRN(FNDTRNcboDBSelect6.Text)
                        If SQLF6 = "ERROR" Then
                            ProcessingPause = True
                            MsgBox("The Tow Administrator was unable to determine the Database Field selected for the SIXTH search criteria. Please select one of the pre-filled options in the first drop down box on the SIXTH row.", vbOKOnly, "Bad Database Field in the SIXTH Row")
                            Ready_to_Search = False
                            ProcessingPause = False
                        Else
                            If SQLF6.StartsWith("RC_DATA") Then
                                CRITERIA6 = FNDTRNtxtCriteria6.Text.Replace("'", "''")
                                If FNDTRNcboOperand6.Text = "EQUALS" Then
                                    SQLWhere6 = SQLF6 & " = '" & CRITERIA6 & "'"
                                ElseIf FNDTRNcboOperand6.Text = "CONTAINS" Then
                                    SQLWhere6 = SQLF6 & " LIKE '%" & CRITERIA6 & "%'"
                                ElseIf FNDTRNcboOperand6.Text = "IS NOT" Then
                                    SQLWhere6 = SQLF6 & " <> '" & CRITERIA6 & "'"
                                Else
                                    ProcessingPause = True
                                    MsgBox("The Tow Administrator was unable to determine the Operator selected for the SIXTH search criteria. Please select 'CONTAINS' or 'EQUALS' in the second drop down box on the SIXTH row.", vbOKOnly, "Bad Operator in the SIXTH Row")
                                    Ready_to_Search = False
                                    ProcessingPause = False
                                End If
                            Else
                                CRITERIA6 = FNDTRNtxtCriteria6.Text.Replace("'", "''")
                                If FNDTRNcboOperand6.Text = "EQUALS" Then
                                    WhereExpression6 = SQLF6 & " = '" & CRITERIA6 & "'"
                                ElseIf FNDTRNcboOperand6.Text = "CONTAINS" Then
                                    WhereExpression6 = SQLF6 & " LIKE '%" & CRITERIA6 & "%'"
                                ElseIf FNDTRNcboOperand6.Text = "IS NOT" Then
                                    WhereExpression6 = SQLF6 & " <> '" & CRITERIA6 & "'"
                                Else
                                    ProcessingPause = True
                                    MsgBox("The Tow Administrator was unable to determine the Operator selected for the SIXTH search criteria. Please select 'CONTAINS' or 'EQUALS' in the second drop down box on the SIXTH row.", vbOKOnly, "Bad Operator in the SIXTH Row")
                                    Ready_to_Search = False
                                    ProcessingPause = False
                                End If
                            End If
                        End If
                    End If
                End If
            End If
            ' Row 7 follows the row 1 rules, with results in SQLWhere7 or WhereExpression7.
            If FNDTRNchkUse7.Checked Then
                If FNDTRNcboDBSelect7.Text <> "" Then
                    If FNDTRNtxtCriteria7.Text <> "" Then
                        SQLF7 = GetSQLFieldNameTRN(FNDTRNcboDBSelect7.Text)
                        If SQLF7 = "ERROR" Then
                            ProcessingPause = True
                            MsgBox("The Tow Administrator was unable to determine the Database Field selected for the SEVENTH search criteria. Please select one of the pre-filled options in the first drop down box on the SEVENTH row.", vbOKOnly, "Bad Database Field in the SEVENTH Row")
                            Ready_to_Search = False
                            ProcessingPause = False
                        Else
                            If SQLF7.StartsWith("RC_DATA") Then
                                CRITERIA7 = FNDTRNtxtCriteria7.Text.Replace("'", "''")
                                If FNDTRNcboOperand7.Text = "EQUALS" Then
                                    SQLWhere7 = SQLF7 & " = '" & CRITERIA7 & "'"
                                ElseIf FNDTRNcboOperand7.Text = "CONTAINS" Then
                                    SQLWhere7 = SQLF7 & " LIKE '%" & CRITERIA7 & "%'"
                                ElseIf FNDTRNcboOperand7.Text = "IS NOT" Then
                                    SQLWhere7 = SQLF7 & " <> '" & CRITERIA7 & "'"
                                Else
                                    ProcessingPause = True
                                    MsgBox("The Tow Administrator was unable to determine the Operator selected for the SEVENTH search criteria. Please select 'CONTAINS' or 'EQUALS' in the second drop down box on the SEVENTH row.", vbOKOnly, "Bad Operator in the SEVENTH Row")
                                    Ready_to_Search = False
                                    ProcessingPause = False
                                End If
                            Else
                                CRITERIA7 = FNDTRNtxtCriteria7.Text.Replace("'", "''")
                                If FNDTRNcboOperand7.Text = "EQUALS" Then
                                    WhereExpression7 = SQLF7 & " = '" & CRITERIA7 & "'"
                                ElseIf FNDTRNcboOperand7.Text = "CONTAINS" Then
                                    WhereExpression7 = SQLF7 & " LIKE '%" & CRITERIA7 & "%'"
                                ElseIf FNDTRNcboOperand7.Text = "IS NOT" Then
                                    WhereExpression7 = SQLF7 & " <> '" & CRITERIA7 & "'"
                                Else
                                    ProcessingPause = True
                                    MsgBox("The Tow Administrator was unable to determine the Operator selected for the SEVENTH search criteria. Please select 'CONTAINS' or 'EQUALS' in the second drop down box on the SEVENTH row.", vbOKOnly, "Bad Operator in the SEVENTH Row")
                                    Ready_to_Search = False
                                    ProcessingPause = False
                                End If
                            End If
                        End If
                    End If
                End If
            End If

            '*******************************************************************
            '*******************************************************************
            '      Build SQL Where Clause


            '       CRITERIA 1
            '        1 - Always the First Condition - So use Where... no need for OR

            Use_OR = False
            ' BuildWhereClause is called once per row, from 1 to 7. Expressions left empty by
            ' skipped or failed rows are still passed, and row 1 is the only call made with Use_OR
            ' forced to False.
            BuildWhereClause(WhereExpression1, Use_Where, Use_OR)

            '       CRITERIA 2
            If FNDTRNchkOR2.Checked Then
                ' A row's OR checkbox is read whether or not that row produced an expression.
                Use_OR = True
            Else
                Use_OR = False
            End If

            ' Row 2's expression is passed with the OR flag just taken from FNDTRNchkOR2.
            BuildWhereClause(WhereExpression2, Use_Where, Use_OR)

            '       CRITERIA 3
            If FNDTRNchkOR3.Checked Then
                Use_OR = True
            Else
                Use_OR = False
            End If

            BuildWhereClause(WhereExpression3, Use_Where, Use_OR)
            '       CRITERIA 4
            If FNDTRNchkOR4.Checked Then
                Use_OR = True
            Else
                Use_OR = False
            End If

            BuildWhereClause(WhereExpression4, Use_Where, Use_OR)
            '       CRITERIA 5
            If FNDTRNchkOR5.Checked Then
                Use_OR = True
            Else
                Use_OR = False
            End If

            BuildWhereClause(WhereExpression5, Use_Where, Use_OR)
            '       CRITERIA 6
            If FNDTRNchkOR6.Checked Then
                Use_OR = True
            Else
                Use_OR = False
            End If

            BuildWhereClause(WhereExpression6, Use_Where, Use_OR)
            '       CRITERIA 7
            If FNDTRNchkOR7.Checked Then
                Use_OR = True
            Else
                Use_OR = False
            End If

            ' After this last call, SQLWhereClause is read below as whatever the member holds
            ' following these seven calls.
            BuildWhereClause(WhereExpression7, Use_Where, Use_OR)


            '*******************************************************************
            '*******************************************************************
            '      PRE-DEFINED EXPRESSIONS at bottom of form


            If SQLWhere1 <> "" Then
                ' RC_DATA comparisons are concatenated in row order: the first starts
                ' CompleteWhere and each later one is prefixed with AND. For example, filled rows
                ' 2 and 5 give "A = 'x' AND B LIKE '%y%'".
                Found_One = True
                If CompleteWhere = "" Then
                    CompleteWhere = SQLWhere1
                Else
                    CompleteWhere = CompleteWhere & " AND " & SQLWhere1
                End If
            End If
            If SQLWhere2 <> "" Then
                Found_One = True
                If CompleteWhere = "" Then
                    CompleteWhere = SQLWhere2
                Else
                    CompleteWhere = CompleteWhere & " AND " & SQLWhere2
                End If
            End If
            If SQLWhere3 <> "" Then
                Found_One = True
                If CompleteWhere = "" Then
                    CompleteWhere = SQLWhere3
                Else
                    CompleteWhere = CompleteWhere & " AND " & SQLWhere3
                End If
            End If
            If SQLWhere4 <> "" Then
                Found_One = True
                If CompleteWhere = "" Then
                    CompleteWhere = SQLWhere4
                Else
                    CompleteWhere = CompleteWhere & " AND " & SQLWhere4
                End If
            End If
            If SQLWhere5 <> "" Then
                Found_One = True
                If CompleteWhere = "" Then
                    CompleteWhere = SQLWhere5
                Else
                    CompleteWhere = CompleteWhere & " AND " & SQLWhere5
                End If
            End If
            If SQLWhere6 <> "" Then
                Found_One = True
                If CompleteWhere = "" Then
                    CompleteWhere = SQLWhere6
                Else
                    CompleteWhere = CompleteWhere & " AND " & SQLWhere6
                End If
            End If
            ' Row 7 is the last RC_DATA comparison appended; Found_One is True from here on if any
            ' of the seven produced one.
            If SQLWhere7 <> "" Then
                Found_One = True
                If CompleteWhere = "" Then
                    CompleteWhere = SQLWhere7
                Else
                    CompleteWhere = CompleteWhere & " AND " & SQLWhere7
                End If
            End If

            '*******************************************************************
            '*******************************************************************
            '        Build Where Clause for Date Range

            If FNDTRNchkUseDateRange.Checked Then
                ' SQLWhereClause is a member that this method reads and reshapes but never clears
                ' before use.
                If SQLWhereClause = "" Then
                    If Found_One Then
                        ' With no general conditions, the RC_DATA clause is passed with a leading
                        ' " AND ". With neither kind, SQLWhereClause stays empty and Found_One is
                        ' passed as False.
                        SQLWhereClause = " AND " & CompleteWhere
                    End If
                Else
                    ' A non-empty clause gets a leading " AND ", and the RC_DATA clause, if any,
                    ' is appended, giving " AND <general> AND <rc>". The leading AND shapes the
                    ' string to follow another condition rather than start one.
                    SQLWhereClause = " AND " & SQLWhereClause
                    If Found_One Then
                        SQLWhereClause = SQLWhereClause & " AND " & CompleteWhere
                    End If
                End If
                ' DatePart extracts day, month and year as numbers, which are held as strings. The
                ' FirstDayOfWeek and FirstWeekOfYear arguments do not change Day, Month or Year
                ' results.
                Dim SD_Day As String = DatePart(DateInterval.Day, FNDTRNdtpStartDate.Value, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)
                Dim SD_Mon As String = DatePart(DateInterval.Month, FNDTRNdtpStartDate.Value, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)
                Dim SD_Year As String = DatePart(DateInterval.Year, FNDTRNdtpStartDate.Value, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)
                Dim ED_Day As String = DatePart(DateInterval.Day, FNDTRNdtpEndDate.Value, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)
                Dim ED_Mon As String = DatePart(DateInterval.Month, FNDTRNdtpEndDate.Value, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)
                Dim ED_Year As String = DatePart(DateInterval.Year, FNDTRNdtpEndDate.Value, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)

                ' Day and month are left-padded to two digits, relying on VB's implicit
                ' string-to-number conversion for the comparison with 10. For example, "7" becomes
                ' "07" while "12" is unchanged; the year is never padded.
                If SD_Day < 10 Then SD_Day = "0" & SD_Day
                If SD_Mon < 10 Then SD_Mon = "0" & SD_Mon
                If ED_Day < 10 Then ED_Day = "0" & ED_Day
                If ED_Mon < 10 Then ED_Mon = "0" & ED_Mon

                ' The padded date parts, the where string and Found_One go to
                ' TRNTransportDateRange, whose return becomes the query. This branch proceeds even
                ' when no row was filled.
                SQL_to_Execute = TRNTransportDateRange(SD_Day, SD_Mon, SD_Year, ED_Day, ED_Mon, ED_Year, SQLWhereClause, Found_One)

            Else
                '          No Date Range - but something in other fields?
                If SQLWhereClause = "" Then
                    ' Without a date range, a search needs either a non-empty SQLWhereClause or at
                    ' least one RC_DATA comparison.
                    If Found_One Then
                        SQLWhereClause = CompleteWhere
                        ' Here the RC_DATA clause alone becomes the where string, with no leading
                        ' AND, unlike the date-range branch.
                        SQL_to_Execute = TRNCustomSearch(SQLWhereClause, Found_One)
                    Else
                        '       No Criteria Specified on the Form!!!
                        ProcessingPause = True
                        ' With nothing to search on, SQL_to_Execute stays empty and the cleared
                        ' Ready_to_Search keeps the adapter untouched below.
                        MsgBox("No Search Criteria Specified", vbOKOnly, "No Search Criteria Specified")
                        Ready_to_Search = False
                        ProcessingPause = False
                    End If
                Else
                    ' The RC_DATA clause is appended after the general clause with a single AND.
                    If Found_One Then
                        SQLWhereClause = SQLWhereClause & " AND " & CompleteWhere
                    End If
                    ' TRNCustomSearch receives the where string and Found_One; its return becomes
                    ' the query.
                    SQL_to_Execute = TRNCustomSearch(SQLWhereClause, Found_One)
                End If
            End If

            '*******************************************************************
            '*******************************************************************
            '      Build Search SQL Command - Call Fill in Data Adapter
            If Ready_to_Search Then

                ' The search runs only if no validation step failed. Otherwise the previous
                ' adapter command and the stored query copies are left as they were.
                AppendSB("Proceed with Search")
                ' The new query is assigned to the transport adapter's select command before
                ' FillTRNFindView is called, and the label then marks the results as coming from
                ' custom parameters.
                DA_Transport_Info.SelectCommand.CommandText = SQL_to_Execute
                FNDTRNlblQueryType.Text = "Custom Search Parameters"
                ' TempSQLTRN1 and TempSQLWhereTRN keep copies of the full query and the where
                ' string as finally built, including any leading " AND " added in the date-range
                ' branch.
                TempSQLTRN1 = SQL_to_Execute
                TempSQLWhereTRN = SQLWhereClause

                FillTRNFindView()

            End If

        Catch ex As Exception
            ' Errors from anywhere inside the Try are logged with the form name, message and stack
            ' trace, and LogGSB is called before the message box is shown.
            AppendSB(Me.Name.ToString & ": FNDTRN ExecuteSearch")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()

            ' ProcessingPause and SplashPause are both raised around the error dialog and lowered
            ' afterward. The handler then falls through to the normal closing steps rather than
            ' returning.
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, vbOKOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False

        End Try

        ' These closing log steps run after both a completed search and a caught error.
        AppendSB("End Execute Search")
        LogGSB()

        ' This decrement pairs with the increment at the top. Only when no active run remains is
        ' WorkingBit cleared, and a count below zero is clamped back to zero.
        XProcessCount = XProcessCount - 1
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            ThisXProcess = Nothing
            ' A full garbage collection is forced once the last active run finishes, right after
            ' the progress helper reference is dropped.
            GC.Collect()
        End If

    End Sub

#End Region

End Class
