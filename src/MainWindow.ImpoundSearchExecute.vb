' Builds and runs the impound search from seven criteria rows on the form. Each enabled row maps
' its chosen field through GetSQLFieldNameIMP, doubles quotes in its text and turns its operator
' into an SQL comparison. Columns starting with RC_DATA go into a separate list that is always
' ANDed, and the rest go through BuildWhereClause with each row's OR flag. The inventory and
' date-range options shape the final clause, which IMPImpoundDateRange or IMPCustomSearch turn
' into a query that FillIMPFindView uses. WorkingBit, XProcessCount and ProcessingPause bracket
' the work and its message boxes.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports System.Drawing.Printing
Imports Telerik.WinControls
Imports Telerik.WinControls.UI
Partial Public Class MainWindow
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Handles the Execute Search button. A validation problem does not exit early: it shows a
    ''' message and clears OkayToSearch, and building continues so later rows can report their own
    ''' problems. Only the final execute step checks the flag.
    ''' </summary>
    Private Sub FNDIMPbtnExecuteSearch_Click(sender As Object, e As EventArgs) Handles FNDIMPbtnExecuteSearch.Click

        ' Raised here and lowered only when XProcessCount returns to zero at the end, so an
        ' overlapping run keeps the program marked busy until the outermost call finishes.
        WorkingBit = True 'start program processing idle

        'Start Splash Screen
        XProcessCount += 1
        ' A processing screen object is created on every call, but only the call that brings the
        ' nesting count to one starts it. Nested calls create one and leave it unstarted.
        Dim SplashScreen As ClassXProcessing = New ClassXProcessing(10)
        ' If the count was zero or negative before the increment, it is forced back to 1 here.
        ' That call then starts the screen with progress at 1 of 100.
        If XProcessCount <= 1 Then
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            SplashScreen.Start()
        End If

        'End Splash Screen

        AppendSB("Impound Search - Execute Search")

        '1.  Try-Catch set up so that if an error crops up, the working bit will be reset to false after the error generates.
        Dim TempSQLWhere As String = ""
        ' FirstInLine starts True, and the same variable is handed to each BuildWhereClause call
        ' in row order. StartAnd carries each row's OR checkbox state into those calls.
        Dim FirstInLine As Boolean = True
        Dim StartAnd As Boolean = False
        ' Cleared by any bad field, bad operator or empty search. The query text may still be
        ' assembled afterward, but it is applied to the adapters only when this stays True.
        Dim OkayToSearch As Boolean = True '2.  Error Bit

        '3.  Set up strings to hold the values of the tim boxes, drop down boxes and operator drop downs (used in the database).

        Dim FirstRow As String = ""
        ' Each Row string holds the criteria text of one row with every single quote doubled,
        ' ready to sit inside a quoted SQL literal.
        Dim SecondRow As String = ""
        Dim ThirdRow As String = ""
        Dim FourthRow As String = ""
        Dim FifthRow As String = ""
        Dim SixthRow As String = ""
        Dim SeventhRow As String = ""

        ' Each SQL string holds the column name GetSQLFieldNameIMP returned for that row, or the
        ' literal ERROR when the drop-down text could not be mapped.
        Dim FirstSQL As String = ""
        Dim SecondSQL As String = ""
        Dim ThirdSQL As String = ""
        Dim FourthSQL As String = ""
        Dim FifthSQL As String = ""
        Dim SixthSQL As String = ""
        Dim SeventhSQL As String = ""


        ' Each SQLable string holds a finished comparison for a column that does not start with
        ' RC_DATA. These go to BuildWhereClause, where the OR boxes can affect how they are
        ' joined. An empty value means the row was unused or rejected.
        Dim FirstSQLable As String = ""
        Dim SecondSQLable As String = ""
        Dim ThirdSQLable As String = ""
        Dim FourthSQLable As String = ""
        Dim FifthSQLable As String = ""
        Dim SixthSQLable As String = ""
        Dim SeventhSQLable As String = ""


        'Setup Additional Strings and flags for multiple search parameters section
        Dim FirstAdditionalSearchParameters As String = ""
        ' Rows whose column starts with RC_DATA put their comparison here instead. These are
        ' joined to each other only with AND, whatever the OR checkboxes say.
        Dim SecondAdditionalSearchParameters As String = ""
        Dim ThirdAdditionalSearchParameters As String = ""
        Dim FourthAdditionalSearchParameters As String = ""
        Dim FifithAdditionalSearchParameters As String = ""
        Dim SixthAdditionalSearchParameters As String = ""
        Dim SeventhAdditionalSearchParameters As String = ""
        ' Set True as soon as any RC_DATA comparison exists. It is passed to IMPImpoundDateRange
        ' or IMPCustomSearch together with the clause that now carries those conditions.
        Dim MultiSearchFlag As Boolean = False


        'Reset Search Strings
        Dim SearchSQLIMP As String = ""

        ' Any exception while building or running the search is caught below, logged and shown.
        ' Control then still reaches the counter cleanup after the Try block.
        Try
            ' A row counts only when its checkbox is ticked, a field is chosen, that field is not
            ' the '-' entry and criteria text was typed. Otherwise it is skipped without a message
            ' and all its strings stay empty.
            If FNDIMPchkUse1.Checked Then
                If FNDIMPcboDBSelect1.Text = "" Then
                ElseIf FNDIMPcboDBSelect1.Text = "-" Then
                ElseIf FNDIMPtxtCriteria1.Text = "" Then
                Else
                    ' Translates the drop-down text into a column name. The literal ERROR is the
                    ' failure signal checked next.
                    FirstSQL = GetSQLFieldNameIMP(FNDIMPcboDBSelect1.Text)
                    If FirstSQL = "ERROR" Then
                        ' ProcessingPause is held True only while the message box is open.
                        ProcessingPause = True
                        MsgBox("The Tow Administrator was unable to determine the Database Field selected for the FIRST search criteria. Please select one of the pre-filled options in the first drop down box on the FIRST row.", , "Bad Database Field in the First Row")
                        OkayToSearch = False
                        ProcessingPause = False
                    Else
                        ' The RC_DATA prefix decides which list this row joins: the AND-only extra
                        ' list here, or the BuildWhereClause list in the Else branch. The operator
                        ' mapping is the same in both branches.
                        If FirstSQL.StartsWith("RC_DATA") Then
                            ' Doubling quotes keeps the typed text inside one SQL string literal.
                            ' For example, the text O'Neil becomes O''Neil.
                            FirstRow = Replace(FNDIMPtxtCriteria1.Text, "'", "''")
                            If FNDIMPcboOperand1.Text = "EQUALS" Then
                                FirstAdditionalSearchParameters = FirstSQL & " = '" & FirstRow & "'"
                            ElseIf FNDIMPcboOperand1.Text = "CONTAINS" Then
                                ' CONTAINS wraps the text in % wildcards. A column C with text
                                ' O'Neil yields C LIKE '%O''Neil%'.
                                FirstAdditionalSearchParameters = FirstSQL & " LIKE '%" & FirstRow & "%'"
                            ElseIf FNDIMPcboOperand1.Text = "IS NOT" Then
                                ' IS NOT maps to <>, a plain inequality against the quoted text.
                                FirstAdditionalSearchParameters = FirstSQL & " <> '" & FirstRow & "'"
                            Else
                                ' Any other operator text leaves this row's comparison empty and
                                ' blocks the search through OkayToSearch.
                                ProcessingPause = True
                                MsgBox("The Tow Administrator was unable to determine the Operator selected for the FIRST search criteria. Please select 'CONTAINS' or 'EQUALS' in the second drop down box on the FIRST row.", , "Bad Operator in the FIRST Row")
                                OkayToSearch = False
                                ProcessingPause = False

                            End If
                        Else
                            ' Same quote doubling as the RC_DATA branch, but the comparison lands
                            ' in FirstSQLable for BuildWhereClause.
                            FirstRow = Replace(FNDIMPtxtCriteria1.Text, "'", "''")
                            If FNDIMPcboOperand1.Text = "EQUALS" Then
                                ' The value is always compared as a quoted string. For example,
                                ' column C with EQUALS and text 12 gives C = '12'.
                                FirstSQLable = FirstSQL & " = '" & FirstRow & "'"
                            ElseIf FNDIMPcboOperand1.Text = "CONTAINS" Then
                                FirstSQLable = FirstSQL & " LIKE '%" & FirstRow & "%'"
                            ElseIf FNDIMPcboOperand1.Text = "IS NOT" Then
                                FirstSQLable = FirstSQL & " <> '" & FirstRow & "'"
                            Else
                                ProcessingPause = True
                                MsgBox("The Tow Administrator was unable to determine the Operator selected for the FIRST search criteria. Please select 'CONTAINS' or 'EQUALS' in the second drop down box on the FIRST row.", , "Bad Operator in the FIRST Row")
                                OkayToSearch = False
                                ProcessingPause = False

                            End If

                        End If
                    End If


                End If

            End If
            ' Rows two to seven repeat the first row's skip rules, field lookup, RC_DATA split and
            ' operator mapping, each with its own controls and strings.
            If FNDIMPchkUse2.Checked Then
                If FNDIMPcboDBSelect2.Text = "" Then
                ElseIf FNDIMPcboDBSelect2.Text = "-" Then
                ElseIf FNDIMPtxtCriteria2.Text = "" Then
                Else
                    SecondSQL = GetSQLFieldNameIMP(FNDIMPcboDBSelect2.Text)
                    If SecondSQL = "ERROR" Then
                        ProcessingPause = True
                        MsgBox("The Tow Administrator was unable to determine the Database Field selected for the SECOND search criteria. Please select one of the pre-filled options in the first drop down box on the SECOND row.", , "Bad Database Field in the SECOND Row")
                        OkayToSearch = False
                        ProcessingPause = False
                    Else

                        ' A second-row column starting with RC_DATA goes to
                        ' SecondAdditionalSearchParameters. It is later ANDed with the other extra
                        ' conditions rather than passed to BuildWhereClause.
                        If SecondSQL.StartsWith("RC_DATA") Then
                            SecondRow = Replace(FNDIMPtxtCriteria2.Text, "'", "''")
                            If FNDIMPcboOperand2.Text = "EQUALS" Then
                                SecondAdditionalSearchParameters = SecondSQL & " = '" & SecondRow & "'"
                            ElseIf FNDIMPcboOperand2.Text = "CONTAINS" Then
                                SecondAdditionalSearchParameters = SecondSQL & " LIKE '%" & SecondRow & "%'"
                            ElseIf FNDIMPcboOperand2.Text = "IS NOT" Then
                                SecondAdditionalSearchParameters = SecondSQL & " <> '" & SecondRow & "'"
                            Else
                                ProcessingPause = True
                                MsgBox("The Tow Administrator was unable to determine the Operator selected for the SECOND search criteria. Please select 'CONTAINS' or 'EQUALS' in the second drop down box on the SECOND row.", , "Bad Operator in the SECOND Row")
                                OkayToSearch = False
                                ProcessingPause = False

                            End If
                        Else
                            ' Non-RC_DATA second-row text becomes SecondSQLable. Its join to
                            ' earlier rows is affected by the OR box read before its
                            ' BuildWhereClause call.
                            SecondRow = Replace(FNDIMPtxtCriteria2.Text, "'", "''")
                            If FNDIMPcboOperand2.Text = "EQUALS" Then
                                SecondSQLable = SecondSQL & " = '" & SecondRow & "'"
                            ElseIf FNDIMPcboOperand2.Text = "CONTAINS" Then
                                SecondSQLable = SecondSQL & " LIKE '%" & SecondRow & "%'"
                            ElseIf FNDIMPcboOperand2.Text = "IS NOT" Then
                                SecondSQLable = SecondSQL & " <> '" & SecondRow & "'"
                            Else
                                ProcessingPause = True
                                MsgBox("The Tow Administrator was unable to determine the Operator selected for the SECOND search criteria. Please select 'CONTAINS' or 'EQUALS' in the second drop down box on the SECOND row.", , "Bad Operator in the SECOND Row")
                                OkayToSearch = False
                                ProcessingPause = False

                            End If

                        End If
                    End If
                End If
            End If

            If FNDIMPchkUse3.Checked Then
                If FNDIMPcboDBSelect3.Text = "" Then
                ElseIf FNDIMPcboDBSelect3.Text = "-" Then
                ElseIf FNDIMPtxtCriteria3.Text = "" Then
                Else
                    ' An unmapped field on the third row reports ERROR and clears OkayToSearch,
                    ' but the remaining rows are still processed.
                    ThirdSQL = GetSQLFieldNameIMP(FNDIMPcboDBSelect3.Text)
                    If ThirdSQL = "ERROR" Then
                        ProcessingPause = True
                        MsgBox("The Tow Administrator was unable to determine the Database Field selected for the THIRD search criteria. Please select one of the pre-filled options in the first drop down box on the THIRD row.", , "Bad Database Field in the THIRD Row")
                        OkayToSearch = False
                        ProcessingPause = False
                    Else
                        If ThirdSQL.StartsWith("RC_DATA") Then
                            ThirdRow = Replace(FNDIMPtxtCriteria3.Text, "'", "''")
                            If FNDIMPcboOperand3.Text = "EQUALS" Then
                                ThirdAdditionalSearchParameters = ThirdSQL & " = '" & ThirdRow & "'"
                            ElseIf FNDIMPcboOperand3.Text = "CONTAINS" Then
                                ThirdAdditionalSearchParameters = ThirdSQL & " LIKE '%" & ThirdRow & "%'"
                            ElseIf FNDIMPcboOperand3.Text = "IS NOT" Then
                                ThirdAdditionalSearchParameters = ThirdSQL & " <> '" & ThirdRow & "'"
                            Else
                                ProcessingPause = True
                                MsgBox("The Tow Administrator was unable to determine the Operator selected for the THIRD search criteria. Please select 'CONTAINS' or 'EQUALS' in the second drop down box on the THIRD row.", , "Bad Operator in the THIRD Row")
                                OkayToSearch = False
                                ProcessingPause = False

                            End If
                        Else
                            ThirdRow = Replace(FNDIMPtxtCriteria3.Text, "'", "''")
                            If FNDIMPcboOperand3.Text = "EQUALS" Then
                                ThirdSQLable = ThirdSQL & " = '" & ThirdRow & "'"
                            ElseIf FNDIMPcboOperand3.Text = "CONTAINS" Then
                                ThirdSQLable = ThirdSQL & " LIKE '%" & ThirdRow & "%'"
                            ElseIf FNDIMPcboOperand3.Text = "IS NOT" Then
                                ThirdSQLable = ThirdSQL & " <> '" & ThirdRow & "'"
                            Else
                                ProcessingPause = True
                                MsgBox("The Tow Administrator was unable to determine the Operator selected for the THIRD search criteria. Please select 'CONTAINS' or 'EQUALS' in the second drop down box on the THIRD row.", , "Bad Operator in the THIRD Row")
                                OkayToSearch = False
                                ProcessingPause = False

                            End If

                        End If
                    End If
                End If
            End If
            If FNDIMPchkUse4.Checked Then
                If FNDIMPcboDBSelect4.Text = "" Then
                ElseIf FNDIMPcboDBSelect4.Text = "-" Then
                ElseIf FNDIMPtxtCriteria4.Text = "" Then
                Else
                    FourthSQL = GetSQLFieldNameIMP(FNDIMPcboDBSelect4.Text)
                    If FourthSQL = "ERROR" Then
                        ProcessingPause = True
                        MsgBox("The Tow Administrator was unable to determine the Database Field selected for the FOURTH search criteria. Please select one of the pre-filled options in the first drop down box on the FOURTH row.", , "Bad Database Field in the FOURTH Row")
                        OkayToSearch = False
                        ProcessingPause = False
                    Else
                        ' The fourth row follows the same split. Its RC_DATA comparison goes to
                        ' FourthAdditionalSearchParameters and the rest to FourthSQLable.
                        If FourthSQL.StartsWith("RC_DATA") Then
                            FourthRow = Replace(FNDIMPtxtCriteria4.Text, "'", "''")
                            If FNDIMPcboOperand4.Text = "EQUALS" Then
                                FourthAdditionalSearchParameters = FourthSQL & " = '" & FourthRow & "'"
                            ElseIf FNDIMPcboOperand4.Text = "CONTAINS" Then
                                FourthAdditionalSearchParameters = FourthSQL & " LIKE '%" & FourthRow & "%'"
                            ElseIf FNDIMPcboOperand4.Text = "IS NOT" Then
                                FourthAdditionalSearchParameters = FourthSQL & " <> '" & FourthRow & "'"
                            Else
                                ProcessingPause = True
                                MsgBox("The Tow Administrator was unable to determine the Operator selected for the FOURTH search criteria. Please select 'CONTAINS' or 'EQUALS' in the second drop down box on the FOURTH row.", , "Bad Operator in the FOURTH Row")
                                OkayToSearch = False
                                ProcessingPause = False

                            End If
                        Else
                            FourthRow = Replace(FNDIMPtxtCriteria4.Text, "'", "''")
                            If FNDIMPcboOperand4.Text = "EQUALS" Then
                                FourthSQLable = FourthSQL & " = '" & FourthRow & "'"
                            ElseIf FNDIMPcboOperand4.Text = "CONTAINS" Then
                                FourthSQLable = FourthSQL & " LIKE '%" & FourthRow & "%'"
                            ElseIf FNDIMPcboOperand4.Text = "IS NOT" Then
                                FourthSQLable = FourthSQL & " <> '" & FourthRow & "'"
                            Else
                                ProcessingPause = True
                                MsgBox("The Tow Administrator was unable to determine the Operator selected for the FOURTH search criteria. Please select 'CONTAINS' or 'EQUALS' in the second drop down box on the FOURTH row.", , "Bad Operator in the FOURTH Row")
                                OkayToSearch = False
                                ProcessingPause = False

                            End If

                        End If
                    End If
                End If
            End If
            If FNDIMPchkUse5.Checked Then
                If FNDIMPcboDBSelect5.Text = "" Then
                ElseIf FNDIMPcboDBSelect5.Text = "-" Then
                ElseIf FNDIMPtxtCriteria5.Text = "" Then
                Else
                    FifthSQL = GetSQLFieldNameIMP(FNDIMPcboDBSelect5.Text)
                    If FifthSQL = "ERROR" Then
                        ProcessingPause = True
                        MsgBox("The Tow Administrator was unable to determine the Database Field selected for the FIFTH search criteria. Please select one of the pre-filled options in the first drop down box on the FIFTH row.", , "Bad Database Field in the FIFTH Row")
                        OkayToSearch = False
                        ProcessingPause = False
                    Else
                        ' The fifth row's extra comparison is held in
                        ' FifithAdditionalSearchParameters, spelled as it is declared, and is read
                        ' under that name when the AND list is built.
                        If FifthSQL.StartsWith("RC_DATA") Then
                            FifthRow = Replace(FNDIMPtxtCriteria5.Text, "'", "''")
                            If FNDIMPcboOperand5.Text = "EQUALS" Then
                                FifithAdditionalSearchParameters = FifthSQL & " = '" & FifthRow & "'"
                            ElseIf FNDIMPcboOperand5.Text = "CONTAINS" Then
                                FifithAdditionalSearchParameters = FifthSQL & " LIKE '%" & FifthRow & "%'"
                            ElseIf FNDIMPcboOperand5.Text = "IS NOT" Then
                                FifithAdditionalSearchParameters = FifthSQL & " <> '" & FifthRow & "'"
                            Else
                                ProcessingPause = True
                                MsgBox("The Tow Administrator was unable to determine the Operator selected for the FIFTH search criteria. Please select 'CONTAINS' or 'EQUALS' in the second drop down box on the FIFTH row.", , "Bad Operator in the FIFTH Row")
                                OkayToSearch = False
                                ProcessingPause = False

                            End If
                        Else
                            FifthRow = Replace(FNDIMPtxtCriteria5.Text, "'", "''")
                            If FNDIMPcboOperand5.Text = "EQUALS" Then
                                FifthSQLable = FifthSQL & " = '" & FifthRow & "'"
                            ElseIf FNDIMPcboOperand5.Text = "CONTAINS" Then
                                FifthSQLable = FifthSQL & " LIKE '%" & FifthRow & "%'"
                            ElseIf FNDIMPcboOperand5.Text = "IS NOT" Then
                                FifthSQLable = FifthSQL & " <> '" & FifthRow & "'"
                            Else
                                ProcessingPause = True
                                MsgBox("The Tow Administrator was unable to determine the Operator selected for the FIFTH search criteria. Please select 'CONTAINS' or 'EQUALS' in the second drop down box on the FIFTH row.", , "Bad Operator in the FIFTH Row")
                                OkayToSearch = False
                                ProcessingPause = False

                            End If

                        End If
                    End If
                End If
            End If
            If FNDIMPchkUse6.Checked Then
                If FNDIMPcboDBSelect6.Text = "" Then
                ElseIf FNDIMPcboDBSelect6.Text = "-" Then
                ElseIf FNDIMPtxtCriteria6.Text = "" Then
                Else
                    SixthSQL = GetSQLFieldNameIMP(FNDIMPcboDBSelect6.Text)
                    If SixthSQL = "ERROR" Then
                        ProcessingPause = True
                        MsgBox("The Tow Administrator was unable to determine the Database Field selected for the SIXTH search criteria. Please select one of the pre-filled options in the first drop down box on the SIXTH row.", , "Bad Database Field in the SIXTH Row")
                        OkayToSearch = False
                        ProcessingPause = False
                    Else
                        ' The sixth row's text is escaped and mapped the same way. An unknown
                        ' operator again leaves both of its strings empty.
                        If SixthSQL.StartsWith("RC_DATA") Then
                            SixthRow = Replace(FNDIMPtxtCriteria6.Text, "'", "''")
                            If FNDIMPcboOperand6.Text = "EQUALS" Then
                                SixthAdditionalSearchParameters = SixthSQL & " = '" & SixthRow & "'"
                            ElseIf FNDIMPcboOperand6.Text = "CONTAINS" Then
                                SixthAdditionalSearchParameters = SixthSQL & " LIKE '%" & SixthRow & "%'"
                            ElseIf FNDIMPcboOperand6.Text = "IS NOT" Then
                                SixthAdditionalSearchParameters = SixthSQL & " <> '" & SixthRow & "'"
                            Else
                                ProcessingPause = True
                                MsgBox("The Tow Administrator was unable to determine the Operator selected for the SIXTH search criteria. Please select 'CONTAINS' or 'EQUALS' in the second drop down box on the SIXTH row.", , "Bad Operator in the SIXTH Row")
                                OkayToSearch = False
                                ProcessingPause = False

                            End If
                        Else
                            SixthRow = Replace(FNDIMPtxtCriteria6.Text, "'", "''")
                            If FNDIMPcboOperand6.Text = "EQUALS" Then
                                SixthSQLable = SixthSQL & " = '" & SixthRow & "'"
                            ElseIf FNDIMPcboOperand6.Text = "CONTAINS" Then
                                SixthSQLable = SixthSQL & " LIKE '%" & SixthRow & "%'"
                            ElseIf FNDIMPcboOperand6.Text = "IS NOT" Then
                                SixthSQLable = SixthSQL & " <> '" & SixthRow & "'"
                            Else
                                ProcessingPause = True
                                MsgBox("The Tow Administrator was unable to determine the Operator selected for the SIXTH search criteria. Please select 'CONTAINS' or 'EQUALS' in the second drop down box on the SIXTH row.", , "Bad Operator in the SIXTH Row")
                                OkayToSearch = False
                                ProcessingPause = False

                            End If

                        End If
                    End If
                End If
            End If
            If FNDIMPchkUse7.Checked Then
                If FNDIMPcboDBSelect7.Text = "" Then
                ElseIf FNDIMPcboDBSelect7.Text = "-" Then
                ElseIf FNDIMPtxtCriteria7.Text = "" Then
                Else
                    SeventhSQL = GetSQLFieldNameIMP(FNDIMPcboDBSelect7.Text)
                    If SeventhSQL = "ERROR" Then
                        ProcessingPause = True
                        MsgBox("The Tow Administrator was unable to determine the Database Field selected for the SEVENTH search criteria. Please select one of the pre-filled options in the first drop down box on the SEVENTH row.", , "Bad Database Field in the SEVENTH Row")
                        OkayToSearch = False
                        ProcessingPause = False
                    Else
                        ' The seventh row is the last one read. After it, every row's comparison
                        ' sits in either its SQLable string or its AdditionalSearchParameters
                        ' string, never both.
                        If SeventhSQL.StartsWith("RC_DATA") Then
                            SeventhRow = Replace(FNDIMPtxtCriteria7.Text, "'", "''")
                            If FNDIMPcboOperand7.Text = "EQUALS" Then
                                SeventhAdditionalSearchParameters = SeventhSQL & " = '" & SeventhRow & "'"
                            ElseIf FNDIMPcboOperand7.Text = "CONTAINS" Then
                                SeventhAdditionalSearchParameters = SeventhSQL & " LIKE '%" & SeventhRow & "%'"
                            ElseIf FNDIMPcboOperand7.Text = "IS NOT" Then
                                SeventhAdditionalSearchParameters = SeventhSQL & " <> '" & SeventhRow & "'"
                            Else
                                ProcessingPause = True
                                MsgBox("The Tow Administrator was unable to determine the Operator selected for the SEVENTH search criteria. Please select 'CONTAINS' or 'EQUALS' in the second drop down box on the SEVENTH row.", , "Bad Operator in the SEVENTH Row")
                                OkayToSearch = False
                                ProcessingPause = False

                            End If
                        Else
                            SeventhRow = Replace(FNDIMPtxtCriteria7.Text, "'", "''")
                            If FNDIMPcboOperand7.Text = "EQUALS" Then
                                SeventhSQLable = SeventhSQL & " = '" & SeventhRow & "'"
                            ElseIf FNDIMPcboOperand7.Text = "CONTAINS" Then
                                SeventhSQLable = SeventhSQL & " LIKE '%" & SeventhRow & "%'"
                            ElseIf FNDIMPcboOperand7.Text = "IS NOT" Then
                                SeventhSQLable = SeventhSQL & " <> '" & SeventhRow & "'"
                            Else
                                ProcessingPause = True
                                MsgBox("The Tow Administrator was unable to determine the Operator selected for the SEVENTH search criteria. Please select 'CONTAINS' or 'EQUALS' in the second drop down box on the SEVENTH row.", , "Bad Operator in the SEVENTH Row")
                                OkayToSearch = False
                                ProcessingPause = False

                            End If

                        End If
                    End If
                End If
            End If


            ' The first row always passes StartAnd False, since no OR box is read for it. Each
            ' BuildWhereClause call receives its row's comparison even when that string is empty.
            StartAnd = False
            BuildWhereClause(FirstSQLable, FirstInLine, StartAnd)

            ' A ticked OR box sets StartAnd True and is passed together with that same row's
            ' comparison. The box therefore belongs to this row's call, not the next one.
            If FNDIMPchkOR2.Checked = True Then 'Tell if OR
                StartAnd = True
            Else
                StartAnd = False
            End If

            ' The second row's comparison is handed over with the StartAnd value just read from
            ' FNDIMPchkOR2.
            BuildWhereClause(SecondSQLable, FirstInLine, StartAnd)

            If FNDIMPchkOR3.Checked = True Then   'Tell if OR
                StartAnd = True
            Else
                StartAnd = False
            End If

            ' The third row goes in with the FNDIMPchkOR3 state, and the shared FirstInLine keeps
            ' its running value from earlier calls.
            BuildWhereClause(ThirdSQLable, FirstInLine, StartAnd)

            If FNDIMPchkOR4.Checked = True Then   'Tell if OR
                StartAnd = True
            Else
                StartAnd = False
            End If

            ' The fourth row's call follows the same pattern using FNDIMPchkOR4.
            BuildWhereClause(FourthSQLable, FirstInLine, StartAnd)

            If FNDIMPchkOR5.Checked = True Then  'Tell if last row is OR
                StartAnd = True
            Else
                StartAnd = False
            End If

            ' The fifth row's call uses FNDIMPchkOR5.
            BuildWhereClause(FifthSQLable, FirstInLine, StartAnd)

            If FNDIMPchkOR6.Checked = True Then 'Tell if last row is OR
                StartAnd = True
            Else
                StartAnd = False
            End If

            ' The sixth row's call uses FNDIMPchkOR6.
            BuildWhereClause(SixthSQLable, FirstInLine, StartAnd)

            If FNDIMPchkOR7.Checked = True Then  'Tell if last row is OR
                StartAnd = True
            Else
                StartAnd = False
            End If

            ' After this last call, the shared SQLWhereClause is read as the combined non-RC_DATA
            ' clause. This method does not assign it before the inventory step.
            BuildWhereClause(SeventhSQLable, FirstInLine, StartAnd)


            'Check "Current Inventory Radio Checkbox.

            If FNDIMPchkCurrentInventory.Checked Then      'This is only unique to Impound Database - check for release flags
                ' Current inventory restricts results to records whose REMOVE_INVENTORY flag is
                ' off. The literal used for off depends on SQL_DatabaseType.
                If SQLWhereClause = "" Then
                    ' MDE and any unrecognized database type use FALSE, while SQL uses 0.
                    Select Case SQL_DatabaseType
                        Case Is = "MDE"
                            SQLWhereClause = "(REMOVE_INVENTORY = FALSE)"
                        Case Is = "SQL"
                            SQLWhereClause = "(REMOVE_INVENTORY = 0)"
                        Case Else
                            SQLWhereClause = "(REMOVE_INVENTORY = FALSE)"

                    End Select

                Else
                    ' When other criteria exist, the inventory test is put in front and joined
                    ' with AND. For the SQL type, C = '12' becomes (REMOVE_INVENTORY = 0) AND C =
                    ' '12'.
                    Select Case SQL_DatabaseType
                        Case Is = "MDE"
                            SQLWhereClause = "(REMOVE_INVENTORY = FALSE) AND " & SQLWhereClause
                        Case Is = "SQL"
                            SQLWhereClause = "(REMOVE_INVENTORY = 0) AND " & SQLWhereClause
                        Case Else
                            SQLWhereClause = "(REMOVE_INVENTORY = FALSE) AND " & SQLWhereClause
                    End Select
                End If

            End If

            'Special Routine - create a second set of criteria that are joined with the first by an and statement
            If FirstAdditionalSearchParameters <> "" Then
                ' Any non-empty RC_DATA comparison marks the search as multi and is appended to
                ' TempSQLWhere. Only the first one added has no leading AND: if rows 1 and 3 give
                ' A and B, TempSQLWhere becomes A AND B.
                MultiSearchFlag = True
                If TempSQLWhere = "" Then
                    TempSQLWhere = FirstAdditionalSearchParameters
                Else
                    TempSQLWhere += " AND " & FirstAdditionalSearchParameters
                End If
            End If

            If SecondAdditionalSearchParameters <> "" Then
                ' The second row's extra condition is appended the same way, with AND only if
                ' something is already in TempSQLWhere.
                MultiSearchFlag = True
                If TempSQLWhere = "" Then
                    TempSQLWhere = SecondAdditionalSearchParameters
                Else
                    TempSQLWhere += " AND " & SecondAdditionalSearchParameters
                End If
            End If

            If ThirdAdditionalSearchParameters <> "" Then
                MultiSearchFlag = True
                If TempSQLWhere = "" Then
                    TempSQLWhere = ThirdAdditionalSearchParameters
                Else
                    TempSQLWhere += " AND " & ThirdAdditionalSearchParameters
                End If
            End If

            If FourthAdditionalSearchParameters <> "" Then
                MultiSearchFlag = True
                If TempSQLWhere = "" Then
                    TempSQLWhere = FourthAdditionalSearchParameters
                Else
                    TempSQLWhere += " AND " & FourthAdditionalSearchParameters
                End If
            End If

            ' The fifth row's extra condition is appended the same way. Row order in TempSQLWhere
            ' always follows row number.
            If FifithAdditionalSearchParameters <> "" Then
                MultiSearchFlag = True
                If TempSQLWhere = "" Then
                    TempSQLWhere = FifithAdditionalSearchParameters
                Else
                    TempSQLWhere += " AND " & FifithAdditionalSearchParameters
                End If
            End If

            If SixthAdditionalSearchParameters <> "" Then
                MultiSearchFlag = True
                If TempSQLWhere = "" Then
                    TempSQLWhere = SixthAdditionalSearchParameters
                Else
                    TempSQLWhere += " AND " & SixthAdditionalSearchParameters
                End If
            End If

            ' The seventh row's extra condition completes TempSQLWhere. If no row used an RC_DATA
            ' column, it stays empty and MultiSearchFlag stays False.
            If SeventhAdditionalSearchParameters <> "" Then
                MultiSearchFlag = True
                If TempSQLWhere = "" Then
                    TempSQLWhere = SeventhAdditionalSearchParameters
                Else
                    TempSQLWhere += " AND " & SeventhAdditionalSearchParameters
                End If
            End If

            ' The date-range path passes SQLWhereClause with a leading ' AND ' whenever it has
            ' content. The standard path below passes it without one.
            If FNDIMPchkUseDateRange.Checked Then 'Search by impound date range if this box is checked
                ' With no main criteria, the clause stays empty or becomes just ' AND ' plus the
                ' RC_DATA list, depending on MultiSearchFlag.
                If SQLWhereClause = "" Then
                    If MultiSearchFlag Then
                        SQLWhereClause = " AND " & TempSQLWhere

                    End If

                Else
                    ' Main criteria get the leading AND first, and then the RC_DATA list is
                    ' appended. The result has the form ' AND main AND extra'.
                    SQLWhereClause = " AND " & SQLWhereClause
                    If MultiSearchFlag Then
                        SQLWhereClause = SQLWhereClause & " AND " & TempSQLWhere
                    End If
                End If

                ' DatePart returns numbers, which are stored here as strings. The < 10 tests below
                ' compare them as numbers through implicit conversion.
                Dim FirstDay As String = DatePart(DateInterval.Day, FNDIMPdtpStartDate.Value)
                Dim FirstMonth As String = DatePart(DateInterval.Month, FNDIMPdtpStartDate.Value)
                Dim FirstYear As String = DatePart(DateInterval.Year, FNDIMPdtpStartDate.Value)

                Dim SecondDay As String = DatePart(DateInterval.Day, FNDIMPdtpEndDate.Value)
                Dim SecondMonth As String = DatePart(DateInterval.Month, FNDIMPdtpEndDate.Value)
                Dim SecondYear As String = DatePart(DateInterval.Year, FNDIMPdtpEndDate.Value)

                ' Day and month are zero-padded to two digits. For a start date of 5 March,
                ' FirstDay becomes 05 and FirstMonth 03, while the year is left as DatePart
                ' returned it.
                If FirstDay < 10 Then
                    FirstDay = "0" & FirstDay
                End If

                If FirstMonth < 10 Then
                    FirstMonth = "0" & FirstMonth
                End If

                If SecondDay < 10 Then
                    SecondDay = "0" & SecondDay
                End If

                If SecondMonth < 10 Then
                    SecondMonth = "0" & SecondMonth
                End If
                ' Both dates, the prepared clause and the flag go to IMPImpoundDateRange, which
                ' returns the query text. This path never raises the no-criteria message, so a
                ' date range alone is enough to search.
                SearchSQLIMP = IMPImpoundDateRange(FirstDay, FirstMonth, FirstYear, SecondDay, SecondMonth, SecondYear, SQLWhereClause, MultiSearchFlag)

            Else 'Standard Search
                ' Standard path: with no main criteria, the RC_DATA list alone becomes the clause.
                ' If that is empty too, the user is told nothing was specified.
                If SQLWhereClause = "" Then
                    If MultiSearchFlag Then
                        SQLWhereClause = TempSQLWhere
                        SearchSQLIMP = IMPCustomSearch(SQLWhereClause, MultiSearchFlag)
                    Else
                        ProcessingPause = True
                        MsgBox("No Search Criteria Specified", vbOKOnly, "No Search Criteria Specified")
                        ' Blocking here leaves SearchSQLIMP empty, and the check below keeps it
                        ' off the adapter.
                        OkayToSearch = False
                        ProcessingPause = False
                    End If
                Else
                    If MultiSearchFlag Then
                        ' Extra RC_DATA conditions are ANDed after the main clause before
                        ' IMPCustomSearch builds the query.
                        SQLWhereClause = SQLWhereClause & " AND " & TempSQLWhere
                    End If

                    SearchSQLIMP = IMPCustomSearch(SQLWhereClause, MultiSearchFlag)

                End If

            End If

            ' Every failure found above, whether a bad row or an empty search, stops here. In that
            ' case nothing is placed on the adapters and the results view is not refilled.
            If OkayToSearch = True Then     'Abort the search if there was an issue with the search criteria
                AppendSB("Proceed with Search")

                ' The impound adapter's select text is replaced with the new query, so the fill
                ' below runs this search.
                DA_Impound_Info.SelectCommand.CommandText = SearchSQLIMP

                ' Only CA and IN set a lien command from StateSQL, and FL, TX, WA and any other
                ' state leave their commands untouched. StateSQL is not assigned in this method,
                ' so it carries whatever value it already held.
                Select Case TowAdminWA.StateName
                    Case Is = "FL"
                    Case Is = "TX"
                    Case Is = "WA"

                    Case Is = "CA"
                        OleDbSelectCommand16.CommandText = StateSQL
                    Case Is = "IN"
                        DA_tbl_LIEN_IN.SelectCommand.CommandText = StateSQL
                    Case Else

                End Select

                ' The label marks the result grid as coming from custom criteria rather than
                ' another kind of query.
                FNDIMPlblQueryType.Text = "Custom Search Parameters"
                ' The query, lien text and where clause are kept in form fields, so they always
                ' reflect the last search that passed the checks and was applied.
                TempSQLIMP1 = SearchSQLIMP
                TempSQLLien = StateSQL
                TempSQLWhereIMP = SQLWhereClause

                ' Called last, after every command text is set, so it works from this search.
                FillIMPFindView()

            End If


        Catch ex As Exception
            ' The failure is written to the status buffer with its message and stack trace, and
            ' LogGSB flushes it before the user sees the box.
            AppendSB(Me.Name.ToString & ": FNDIMP ExecuteSearch")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            ' SplashPause and ProcessingPause are both held True while the error box is open and
            ' released once it closes.
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, , Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        ' Reached after success and after a caught exception alike, so the log is flushed and the
        ' nesting count lowered on both paths.
        AppendSB("End Execute Search")
        LogGSB()
        XProcessCount -= 1
        ' Only when the outermost call finishes is the count held at zero, WorkingBit cleared and
        ' the screen reference dropped. GC.Collect then requests a collection.
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            SplashScreen = Nothing
            GC.Collect()
        End If
    End Sub
End Class
