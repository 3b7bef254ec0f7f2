' Loads rows of the tbl_QB_HISTORY table through an OLE DB data adapter, filtered by the criterion
' picked in a combo box, and shows them in a list view. The Execute button checks the filter
' choice and passes FilterSQL's WHERE text to Load_tbl_QB_HISTORY. FillListView then copies the
' dataset rows into the list. FilterSQL must run before the load because it also clears, and may
' add, the select command's single LIKE parameter, which the returned text refers to by a
' positional placeholder. Loading retries on lock errors using shared flags and asks the user
' whether to keep waiting after repeated failures.
Public Partial Class QBHistory

    ''' <summary>
    ''' The shared flags SubFormLoading, NoEvents and WorkingBit are raised before any setup and
    ''' lowered at the end, so other code can tell the form is still initialising.
    ''' </summary>
    Private Sub QBHistory_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SubFormLoading = True
        NoEvents = True
        WorkingBit = True

        ' Splash Screen support starts
        XProcessCount += 1
        ' XProcessCount counts nested processing, and the splash only starts for the first one.
        ' For example, 0 becomes 1 and the splash starts, while 1 becomes 2 and the splash already
        ' running is reused.
        Dim XProcess = New ClassXProcessing(10)

        ' If multithreaded processing, only kickoff if not already processing
        If XProcessCount <= 1 Then
            ' After the increment, any value of 1 or less means nothing else was processing, so
            ' the counter is clamped to exactly 1.
            XProcessCount = 1

            ' Progress Bar support starts
            SplashProgressMax = 100
            SplashProgress = 1

            ' Splash screen support starts
            XProcess.Start()
        End If

        ' Load system connection String
        Me.OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, gvUseArchive)

        ' Default to No Filter
        radExcludeDate.Checked = True

        ' Splash Screen support ends
        XProcessCount -= 1
        ' Only when the last nested process finishes is the counter clamped to zero, WorkingBit
        ' cleared and the processing object released.
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            XProcess = Nothing
            GC.Collect()
        End If

        ' Notify multithreaded processing that this background processing is complete
        SubFormLoading = False
        NoEvents = False

    End Sub

    ''' <summary>
    ''' Rebuilds the list from DS_tbl_QB_HISTORY1. Each row adds one item whose text is the ID and
    ''' six subitems in the order type, invoice, payment ID, date, alias, status, so that order
    ''' decides which column each value lands in.
    ''' </summary>
    Private Sub FillListView()
        Me.lvwHistoryList.Items.Clear()

        ' Force Execution
        Me.BindingContext(DS_tbl_QB_HISTORY1, "tbl_QB_HISTORY").Position = 0

        Dim n As Integer
        ' The list was just cleared, so index n addresses both the table row and the list item
        ' added for it, keeping the two aligned.
        For n = 0 To Me.BindingContext(DS_tbl_QB_HISTORY1, "tbl_QB_HISTORY").Count - 1

            Me.lvwHistoryList.Items.Add(DS_tbl_QB_HISTORY1.tbl_QB_HISTORY(n).QB_HISTORY_ID.ToString)

            Me.lvwHistoryList.Items(n).SubItems.Add(DS_tbl_QB_HISTORY1.tbl_QB_HISTORY(n).QB_HISTORY_TYPE.ToString)
            Me.lvwHistoryList.Items(n).SubItems.Add(DS_tbl_QB_HISTORY1.tbl_QB_HISTORY(n).QB_HISTORY_INVOICE.ToString)
            Me.lvwHistoryList.Items(n).SubItems.Add(DS_tbl_QB_HISTORY1.tbl_QB_HISTORY(n).QB_HISTORY_PAYMENT_ID.ToString)
            ' The date is shown as MM/dd/yyyy. For example, day 7 of month 4 appears as 04/07
            ' followed by the four-digit year.
            Me.lvwHistoryList.Items(n).SubItems.Add(Format(DS_tbl_QB_HISTORY1.tbl_QB_HISTORY(n).QB_HISTORY_TRANS_DATE, "MM/dd/yyyy"))
            Me.lvwHistoryList.Items(n).SubItems.Add(DS_tbl_QB_HISTORY1.tbl_QB_HISTORY(n).QB_HISTORY_ALIAS.ToString)
            Me.lvwHistoryList.Items(n).SubItems.Add(DS_tbl_QB_HISTORY1.tbl_QB_HISTORY(n).QB_HISTORY_STATUS.ToString)
        Next

    End Sub

    ''' <summary>
    ''' Returns the text appended to the SELECT statement, starting with a space. The select
    ''' command's parameters are cleared first so one left from a previous run cannot bind to this
    ''' query. An unrecognised filter returns an empty string, which loads every row.
    ''' </summary>
    Private Function FilterSQL(ByVal FilterItem As String) As String

        Dim tDay As String
        Dim tMonth As String
        Dim tYear As String

        Dim tDayStart As String
        Dim tMonthStart As String
        Dim tYearStart As String
        Dim tDayEnd As String
        Dim tMonthEnd As String
        Dim tYearEnd As String

        Me.OleDbSelectCommand1.Parameters.Clear()

        Select Case FilterItem

            Case "SPECIFIC EXPORT DATE"

                ' DatePart returns numbers that are stored as strings and padded to two digits to
                ' form a yyyymmdd key. For example, a day of 7 becomes "07" and a month of 4
                ' becomes "04", giving yyyy0407.
                tDay = DatePart(DateInterval.Day, Me.dtpStart.Value)
                tMonth = DatePart(DateInterval.Month, Me.dtpStart.Value)
                tYear = DatePart(DateInterval.Year, Me.dtpStart.Value)

                ' The string is converted back to a number for this comparison, so only
                ' single-digit values get the leading zero.
                If tDay < 10 Then
                    tDay = "0" & tDay
                End If
                If tMonth < 10 Then
                    tMonth = "0" & tMonth
                End If

                ' For "MDE", the row's date is rebuilt as yyyymmdd by concatenating FORMAT pieces
                ' with &. For "SQL", CONVERT style 112 yields the same yyyymmdd form. Any other
                ' type falls back to the "MDE" form. Comparing these keys matches the whole day
                ' regardless of the time part.
                Select Case SQL_DatabaseType
                    Case "MDE"
                        Return " WHERE (FORMAT(YEAR(QB_HISTORY_TRANS_DATE), '000#') & FORMAT(MONTH(QB_HISTORY_TRANS_DATE), '0#') & FORMAT(DAY(QB_HISTORY_TRANS_DATE), '0#')) = '" & tYear & tMonth & tDay & "' ORDER BY QB_HISTORY_TRANS_DATE"
                    Case "SQL"
                        Return " WHERE (CONVERT(VARCHAR, QB_HISTORY_TRANS_DATE, 112)) = '" & tYear & tMonth & tDay & "' ORDER BY QB_HISTORY_TRANS_DATE"
                    Case Else
                        Return " WHERE (FORMAT(YEAR(QB_HISTORY_TRANS_DATE), '000#') & FORMAT(MONTH(QB_HISTORY_TRANS_DATE), '0#') & FORMAT(DAY(QB_HISTORY_TRANS_DATE), '0#')) = '" & tYear & tMonth & tDay & "' ORDER BY QB_HISTORY_TRANS_DATE"
                End Select

            ' Because both sides are fixed-width yyyymmdd strings, BETWEEN orders them as dates
            ' and includes both end days. A start later than the end returns no rows. This branch
            ' adds no ORDER BY.
            Case "EXPORT DATE RANGE"

                SQLWhereClause = ""

                tDayStart = DatePart(DateInterval.Day, Me.dtpStart.Value)
                tMonthStart = DatePart(DateInterval.Month, Me.dtpStart.Value)
                tYearStart = DatePart(DateInterval.Year, Me.dtpStart.Value)
                tDayEnd = DatePart(DateInterval.Day, Me.dtpEnd.Value)
                tMonthEnd = DatePart(DateInterval.Month, Me.dtpEnd.Value)
                tYearEnd = DatePart(DateInterval.Year, Me.dtpEnd.Value)

                If tDayStart < 10 Then
                    tDayStart = "0" & tDayStart
                End If
                If tMonthStart < 10 Then
                    tMonthStart = "0" & tMonthStart
                End If
                If tDayEnd < 10 Then
                    tDayEnd = "0" & tDayEnd
                End If
                If tMonthEnd < 10 Then
                    tMonthEnd = "0" & tMonthEnd
                End If

                Select Case SQL_DatabaseType
                    Case "MDE"
                        Return " WHERE (FORMAT(YEAR(QB_HISTORY_TRANS_DATE), '000#') & FORMAT(MONTH(QB_HISTORY_TRANS_DATE), '0#') & FORMAT(DAY(QB_HISTORY_TRANS_DATE), '0#')) " & "BETWEEN '" & tYearStart & tMonthStart & tDayStart & "' AND '" & tYearEnd & tMonthEnd & tDayEnd & "'"
                    Case "SQL"
                        Return " WHERE (CONVERT(VARCHAR, QB_HISTORY_TRANS_DATE, 112)) " & "BETWEEN '" & tYearStart & tMonthStart & tDayStart & "' AND '" & tYearEnd & tMonthEnd & tDayEnd & "'"
                    Case Else
                        Return " WHERE (FORMAT(YEAR(QB_HISTORY_TRANS_DATE), '000#') & FORMAT(MONTH(QB_HISTORY_TRANS_DATE), '0#') & FORMAT(DAY(QB_HISTORY_TRANS_DATE), '0#')) " & "BETWEEN '" & tYearStart & tMonthStart & tDayStart & "' AND '" & tYearEnd & tMonthEnd & tDayEnd & "'"
                End Select

            Case "INVOICE NUMBER"

                ' The criterion is wrapped in % so any invoice containing the text matches. OLE DB
                ' binds parameters by position, so this single parameter fills the only ? in
                ' whichever text is returned below.
                Me.OleDbSelectCommand1.Parameters.Add("FilterCriteria", System.Data.OleDb.OleDbType.VarWChar).Value = "%" & Me.txtFilterCriteria.Text & "%"

                ' With radIncludeDate checked, the invoice match is combined with the same
                ' inclusive date range used by "EXPORT DATE RANGE".
                If radIncludeDate.Checked = True Then

                    SQLWhereClause = ""

                    tDayStart = DatePart(DateInterval.Day, Me.dtpStart.Value)
                    tMonthStart = DatePart(DateInterval.Month, Me.dtpStart.Value)
                    tYearStart = DatePart(DateInterval.Year, Me.dtpStart.Value)
                    tDayEnd = DatePart(DateInterval.Day, Me.dtpEnd.Value)
                    tMonthEnd = DatePart(DateInterval.Month, Me.dtpEnd.Value)
                    tYearEnd = DatePart(DateInterval.Year, Me.dtpEnd.Value)

                    If tDayStart < 10 Then
                        tDayStart = "0" & tDayStart
                    End If
                    If tMonthStart < 10 Then
                        tMonthStart = "0" & tMonthStart
                    End If
                    If tDayEnd < 10 Then
                        tDayEnd = "0" & tDayEnd
                    End If
                    If tMonthEnd < 10 Then
                        tMonthEnd = "0" & tMonthEnd
                    End If

                    Select Case SQL_DatabaseType
                        Case "MDE"
                            Return " WHERE (FORMAT(YEAR(QB_HISTORY_TRANS_DATE), '000#') & FORMAT(MONTH(QB_HISTORY_TRANS_DATE), '0#') & FORMAT(DAY(QB_HISTORY_TRANS_DATE), '0#')) " & "BETWEEN '" & tYearStart & tMonthStart & tDayStart & "' AND '" & tYearEnd & tMonthEnd & tDayEnd & "' AND QB_HISTORY_INVOICE LIKE ?"
                        Case "SQL"
                            Return " WHERE (CONVERT(VARCHAR, QB_HISTORY_TRANS_DATE, 112)) " & "BETWEEN '" & tYearStart & tMonthStart & tDayStart & "' AND '" & tYearEnd & tMonthEnd & tDayEnd & "' AND QB_HISTORY_INVOICE LIKE ?"
                        Case Else
                            Return " WHERE (FORMAT(YEAR(QB_HISTORY_TRANS_DATE), '000#') & FORMAT(MONTH(QB_HISTORY_TRANS_DATE), '0#') & FORMAT(DAY(QB_HISTORY_TRANS_DATE), '0#')) " & "BETWEEN '" & tYearStart & tMonthStart & tDayStart & "' AND '" & tYearEnd & tMonthEnd & tDayEnd & "' AND QB_HISTORY_INVOICE LIKE ?"
                    End Select

                Else
                    ' Without the date option, only the invoice LIKE test filters the rows.
                    Return " WHERE QB_HISTORY_INVOICE LIKE ?"
                End If

            ' Works like the invoice case, but matches the criterion against QB_HISTORY_ALIAS.
            Case "EXPORT ALIAS"

                Me.OleDbSelectCommand1.Parameters.Add("FilterCriteria", System.Data.OleDb.OleDbType.VarWChar).Value = "%" & Me.txtFilterCriteria.Text & "%"

                If radIncludeDate.Checked = True Then

                    SQLWhereClause = ""

                    tDayStart = DatePart(DateInterval.Day, Me.dtpStart.Value)
                    tMonthStart = DatePart(DateInterval.Month, Me.dtpStart.Value)
                    tYearStart = DatePart(DateInterval.Year, Me.dtpStart.Value)
                    tDayEnd = DatePart(DateInterval.Day, Me.dtpEnd.Value)
                    tMonthEnd = DatePart(DateInterval.Month, Me.dtpEnd.Value)
                    tYearEnd = DatePart(DateInterval.Year, Me.dtpEnd.Value)

                    If tDayStart < 10 Then
                        tDayStart = "0" & tDayStart
                    End If
                    If tMonthStart < 10 Then
                        tMonthStart = "0" & tMonthStart
                    End If
                    If tDayEnd < 10 Then
                        tDayEnd = "0" & tDayEnd
                    End If
                    If tMonthEnd < 10 Then
                        tMonthEnd = "0" & tMonthEnd
                    End If

                    Select Case SQL_DatabaseType
                        Case "MDE"
                            Return " WHERE (FORMAT(YEAR(QB_HISTORY_TRANS_DATE), '000#') & FORMAT(MONTH(QB_HISTORY_TRANS_DATE), '0#') & FORMAT(DAY(QB_HISTORY_TRANS_DATE), '0#')) " & "BETWEEN '" & tYearStart & tMonthStart & tDayStart & "' AND '" & tYearEnd & tMonthEnd & tDayEnd & "' AND QB_HISTORY_ALIAS LIKE ?"
                        Case "SQL"
                            Return " WHERE (CONVERT(VARCHAR, QB_HISTORY_TRANS_DATE, 112)) " & "BETWEEN '" & tYearStart & tMonthStart & tDayStart & "' AND '" & tYearEnd & tMonthEnd & tDayEnd & "' AND QB_HISTORY_ALIAS LIKE ?"
                        Case Else
                            Return " WHERE (FORMAT(YEAR(QB_HISTORY_TRANS_DATE), '000#') & FORMAT(MONTH(QB_HISTORY_TRANS_DATE), '0#') & FORMAT(DAY(QB_HISTORY_TRANS_DATE), '0#')) " & "BETWEEN '" & tYearStart & tMonthStart & tDayStart & "' AND '" & tYearEnd & tMonthEnd & tDayEnd & "' AND QB_HISTORY_ALIAS LIKE ?"
                    End Select

                Else
                    Return " WHERE QB_HISTORY_ALIAS LIKE ?"
                End If

            Case Else
                Return ""
        End Select

    End Function

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click

        Me.Close()
    End Sub

    ''' <summary>
    ''' The checks run in order. A filter of "-" or an empty filter does nothing silently. Any
    ''' filter with criteria text proceeds, including the date filters. The two date filters proceed
    ''' without text. Any other filter with blank text shows a prompt, as with "INVOICE NUMBER" and
    ''' an empty box.
    ''' </summary>
    Private Sub btnExecute_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExecute.Click

        Dim bGo As Boolean

        If cboFilterList.Text = "-" Then
            bGo = False
        ElseIf cboFilterList.Text = "" Then
            bGo = False
        ElseIf txtFilterCriteria.Text <> "" Then
            bGo = True
        ElseIf cboFilterList.Text = "SPECIFIC EXPORT DATE" Or cboFilterList.Text = "EXPORT DATE RANGE" Then
            bGo = True
        Else
            bGo = False
            MsgBox("Please enter the filter criteria", MsgBoxStyle.OkOnly, "Missing Filter Criteria")
        End If

        If bGo = True Then
            ' FilterSQL is evaluated as the argument, so the LIKE parameter is in place before the
            ' command text is set and executed.
            Load_tbl_QB_HISTORY(FilterSQL(cboFilterList.Text))
            FillListView()
        End If

    End Sub

    ''' <summary>
    ''' Sets the command text from the fixed column list plus WhereClause, then fills the dataset.
    ''' Lock errors repeat the attempt, and other errors are logged and shown to the user.
    ''' </summary>
    Private Sub Load_tbl_QB_HISTORY(ByVal WhereClause As String)

        Try ' Attempt #1 - Includes error handling if version error occurs.

            ' The following section is TowAdmin Database locking standard code for retrying the database on lock and error detection.

            DBLockedRetry = 0
            ' DBLocked keeps the retry loop running. DBLockedProceed ends true only if the loop
            ' was never abandoned, and DBLockedFail marks an abandoned load.
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False

            Do While DBLocked = True

                Try
                    OleDbSelectCommand1.CommandText = "SELECT QB_HISTORY_ALIAS, QB_HISTORY_ID, QB_HISTORY_INVOICE, QB_HISTORY_PAYMENT_ID, QB_HISTORY_STATUS, QB_HISTORY_TRANS_DATE, QB_HISTORY_TYPE FROM tbl_QB_HISTORY" & WhereClause

                    ' The Finally block closes the connection after every attempt, so each retry
                    ' reopens it here.
                    If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                    ' Clearing before Fill stops rows from the previous query from mixing with the
                    ' new result.
                    DS_tbl_QB_HISTORY1.Clear()
                    DA_tbl_QB_HISTORY.Fill(DS_tbl_QB_HISTORY1)
                    If DBLockedRetry > 0 Then
                        AppendSB("Lock Resolved, Access Success")
                    End If
                    DBLocked = False
                Catch hError As Exception
                    ' DBException decides from the message text whether this is a lock. Locks are
                    ' retried, while any other error is logged and rethrown to the outer handler.
                    If DBException(hError.Message.ToString) Then ' Lock Error Exception, test all possible messages
                        ' After five counted retries the user is asked whether to keep waiting. No
                        ' ends the loop as a failure. Yes resets the counter, allowing another
                        ' five retries before asking again.
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            If MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked") = MsgBoxResult.No Then
                                AppendSB("No")
                                DBLockedProceed = False
                                DBLocked = False
                                DBLockedFail = True
                            Else
                                AppendSB("Yes")
                            End If
                            DBLockedRetry = 0
                            ProcessingPause = False
                        End If
                        If DBLockedProceed = True Then
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            ' The attempt continues only once DBLockedPause is false. Setting it
                            ' back to true afterwards makes the next lock wait again.
                            Do While DBLockedPause = True
                            Loop
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Me.Name.ToString & ": Load QBHistory (1)")
                        AppendSB("Message: " & hError.Message)
                        AppendSB("Stack: " & hError.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        ' The flags have already ended the loop. Rethrowing passes the error to
                        ' the outer Catch, which logs it again and shows it in a message box.
                        Throw hError ' *** Send error to next available error trap above (2)
                    End If
                Finally
                    OleDbConnection1.Close()
                End Try

            Loop

            ' The TowAdmin Database locking standard code ends here.

            DBLocked = True
            ' Resets the shared lock flags to their waiting state for the next database access.
            DBLockedPause = True
            DBLockedRetry = 0

        Catch eError As Exception
            AppendSB(Me.Name.ToString & ": Load QBHistory (2)")
            AppendSB("Message: " & eError.Message)
            AppendSB("Stack: " & eError.StackTrace)
            LogGSB()
            ' ProcessingPause and SplashPause stay raised only while the message box is open.
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & eError.Message & vbCrLf & eError.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try

        ' Neither branch acts. When the caller then runs FillListView, it shows whatever the
        ' dataset holds, which can be nothing after a failed fill because the dataset is cleared
        ' before Fill.
        If DBLockedProceed = True Then
            ' Database Access OK, working variables updated (DataAdapter1.Fill is the only true Database access action in this procedure)
        Else
            ' Database access failed, working variables have NOT been updated completely
        End If

    End Sub

End Class
