' Prints unpaid transport billing statements for the customers in lvwCustomerList, either every
' listed customer or the current selection, by building query text for each customer and opening a
' modal PRINT_VIEW for each one. Both handlers turn the two date pickers into zero-padded yyyyMMdd
' strings. They then fill the form-level values SQLWhereClause, SQLSelectClause, PrintDS,
' ReportType, ReportSource, PrintPrev and PrintCount before each dialog opens. Batch runs share a
' nesting counter, XProcessCount, with WorkingBit and the splash progress values, so only the
' outermost run starts the progress thread and only the last one to finish clears the busy state.
' The query dialect follows SQL_DatabaseType: "SQL" gets server syntax, while "MDE" and any other
' value get the same FORMAT-based syntax.
Imports Telerik.WinControls.UI
Imports Telerik.WinControls

Imports System.Text

Partial Public Class BillingSoA
    Inherits System.Windows.Forms.Form

#Region "Local Use Print Commands"

    ''' <summary>
    ''' Prints one statement per row of lvwCustomerList, in list order, with PrintPrev False.
    ''' Because ShowDialog blocks, each customer's dialog must close before the next customer's
    ''' query is built.
    ''' </summary>
    Private Sub mnuPrintAllARTransportCredit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPrintAllARTransportCredit.Click
        ' WorkingBit and XProcessCount are raised first so that overlapping runs are counted. The
        ' decrement at the end of this method must stay paired with this increment, or the busy
        ' state is never cleared.
        WorkingBit = True
        XProcessCount += 1
        ' A ClassXProcessing is constructed on every call but only started when this is the
        ' outermost run (the count ends at 1). A nested run leaves the running progress display
        ' alone and resets neither SplashProgress nor SplashProgressMax.
        Dim ProgressBarThread As New ClassXProcessing(10)
        If XProcessCount <= 1 Then
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            ProgressBarThread.Start()
        End If

        ' Cleared before any per-customer clause is built; the loop overwrites it for each
        ' customer.
        SQLWhereClause = ""
        ' DatePart returns integers that land in String variables through implicit conversion, so
        ' at this point they have no leading zeros.
        Dim StartDay As String = DatePart(DateInterval.Day, dtpStartingDate.Value)
        Dim StartMonth As String = DatePart(DateInterval.Month, dtpStartingDate.Value)
        Dim StartYear As String = DatePart(DateInterval.Year, dtpStartingDate.Value)
        Dim ClosingDay As String = DatePart(DateInterval.Day, dtpClosingDate.Value)
        Dim ClosingMonth As String = DatePart(DateInterval.Month, dtpClosingDate.Value)
        Dim ClosingYear As String = DatePart(DateInterval.Year, dtpClosingDate.Value)

        ' Day and month are padded to two characters so the joined values are always eight
        ' characters (year, month, day) and compare correctly as text. For example, month 3 and
        ' day 7 become "03" and "07"; unpadded, "37" would sort after "1201" in a string
        ' comparison. The year needs no padding for any four-digit year.
        If CDbl(StartDay) < 10 Then StartDay = "0" & StartDay
        If CDbl(StartMonth) < 10 Then StartMonth = "0" & StartMonth
        If CDbl(ClosingDay) < 10 Then ClosingDay = "0" & ClosingDay
        If CDbl(ClosingMonth) < 10 Then ClosingMonth = "0" & ClosingMonth

        AppendSB("Printing Statements, One Moment Please...")
        Dim SQLStringBuilder As New StringBuilder
        Dim CustomerName As String
        Dim Count As Integer = 0
        ' Total counts every list item, selected or not. With 3 customers, SplashProgressMax
        ' becomes 4, and SplashProgress, starting at 1 and rising once per customer, ends at 4.
        ' With an empty list the maximum stays at 100, the loop never runs, and the completion
        ' message is still written.
        Dim Total As Integer = lvwCustomerList.Items.Count
        If Total > 0 Then
            SplashProgressMax = Total + 1
        End If
        ' PrintPrev, PrintCount, PrintDS and the two report names are assigned once here and stay
        ' the same for every customer in the loop.
        PrintPrev = False
        PrintCount = 1
        PrintDS = "TRNDS"
        ReportType = "CR_XI_BILLING_STATEMENT_TRANSPORT3"
        ReportSource = "CR_XI_BILLING_STATEMENT_TRANSPORT3.rpt"
        While Count < Total
            ' Each name passes through SQLStringPrepSQL before it is placed between single quotes
            ' in both query strings.
            CustomerName = SQLStringPrepSQL(lvwCustomerList.Items(Count).Text)
            ' The builder is empty here on every pass because it is cleared at the bottom of the
            ' loop, so Insert at position 0 simply starts the clause. Without that clearing, the
            ' new WHERE would land in front of the previous customer's text.
            SQLStringBuilder.Insert(0, " WHERE IS_PAID = ")
            ' The unpaid test is written as 0 for "SQL" and as FALSE for "MDE" and for any other
            ' value of SQL_DatabaseType.
            Select Case SQL_DatabaseType
                Case "MDE"
                    SQLStringBuilder.Append("FALSE AND (tbl_TRANSPORTS.BILLING_NAME = '")
                Case "SQL"
                    SQLStringBuilder.Append("0 AND (tbl_TRANSPORTS.BILLING_NAME = '")
                Case Else
                    SQLStringBuilder.Append("FALSE AND (tbl_TRANSPORTS.BILLING_NAME = '")
            End Select
            SQLStringBuilder.Append(CustomerName)
            SQLStringBuilder.Append("')")
            ' When the starting picker's displayed text equals today's short date, the start date
            ' is ignored and every unpaid transport up to and including the closing date is
            ' chosen. Otherwise the BETWEEN branch below keeps both ends. The test compares
            ' formatted text, so it relies on the picker showing the same short-date format that
            ' FormatDateTime produces.
            If dtpStartingDate.Text = FormatDateTime(Now, DateFormat.ShortDate) Then
                Select Case SQL_DatabaseType
                    Case "MDE"
                        ' Each case sets two strings. The builder gets a WHERE clause qualified
                        ' with tbl_TRANSPORTS, and SQLSelectClause gets a full SELECT over
                        ' qry_TRANSPORT_PRINT_DATA using the field list from
                        ' FieldList_qry_TRANSPORT_PRINT_DATA. Here FORMAT with '000#' and '0#'
                        ' rebuilds TOW_START as yyyyMMdd text so it matches the padded closing
                        ' string.
                        SQLStringBuilder.Append(" AND (FORMAT(YEAR(TOW_START), '000#') & FORMAT(MONTH(TOW_START), '0#') & FORMAT(DAY(TOW_START), '0#')) <= '" & ClosingYear & ClosingMonth & ClosingDay & "' ORDER BY tbl_TRANSPORTS.INVOICE_NUMBER")
                        SQLSelectClause = "SELECT " & FieldList_qry_TRANSPORT_PRINT_DATA() & " FROM qry_TRANSPORT_PRINT_DATA WHERE IS_PAID = FALSE AND (BILLING_NAME = '" & CustomerName & "') AND (FORMAT(YEAR(TOW_START), '000#') & FORMAT(MONTH(TOW_START), '0#') & FORMAT(DAY(TOW_START), '0#')) <= '" & ClosingYear & ClosingMonth & ClosingDay & "' ORDER BY tbl_TRANSPORTS.INVOICE_NUMBER"
                    Case "SQL"
                        ' CONVERT with style 112 yields TOW_START as yyyymmdd, the same
                        ' eight-character shape as the padded picker values, so the text
                        ' comparison orders by date. The ORDER BY here is unqualified, unlike in
                        ' the FORMAT branches.
                        SQLStringBuilder.Append(" AND (CONVERT(VARCHAR, TOW_START, 112)) <= '" & ClosingYear & ClosingMonth & ClosingDay & "' ORDER BY INVOICE_NUMBER")
                        SQLSelectClause = "SELECT " & FieldList_qry_TRANSPORT_PRINT_DATA() & " FROM qry_TRANSPORT_PRINT_DATA WHERE IS_PAID = 0 AND (BILLING_NAME = '" & CustomerName & "') AND (CONVERT(VARCHAR, TOW_START, 112)) <= '" & ClosingYear & ClosingMonth & ClosingDay & "' ORDER BY INVOICE_NUMBER"
                    Case Else
                        SQLStringBuilder.Append(" AND (FORMAT(YEAR(TOW_START), '000#') & FORMAT(MONTH(TOW_START), '0#') & FORMAT(DAY(TOW_START), '0#')) <= '" & ClosingYear & ClosingMonth & ClosingDay & "' ORDER BY tbl_TRANSPORTS.INVOICE_NUMBER")
                        SQLSelectClause = "SELECT " & FieldList_qry_TRANSPORT_PRINT_DATA() & " FROM qry_TRANSPORT_PRINT_DATA WHERE IS_PAID = FALSE AND (BILLING_NAME = '" & CustomerName & "') AND (FORMAT(YEAR(TOW_START), '000#') & FORMAT(MONTH(TOW_START), '0#') & FORMAT(DAY(TOW_START), '0#')) <= '" & ClosingYear & ClosingMonth & ClosingDay & "' ORDER BY tbl_TRANSPORTS.INVOICE_NUMBER"
                End Select
            Else
                Select Case SQL_DatabaseType
                    Case "MDE"
                        ' BETWEEN is inclusive at both ends, so a transport on the starting or
                        ' closing day is included. If the starting date is later than the closing
                        ' date, no row matches.
                        SQLStringBuilder.Append(" AND (FORMAT(YEAR(TOW_START), '000#') & FORMAT(MONTH(TOW_START), '0#') & FORMAT(DAY(TOW_START), '0#')) BETWEEN '" & StartYear & StartMonth & StartDay & "' AND '" & ClosingYear & ClosingMonth & ClosingDay & "' ORDER BY tbl_TRANSPORTS.INVOICE_NUMBER")
                        SQLSelectClause = "SELECT " & FieldList_qry_TRANSPORT_PRINT_DATA() & " FROM qry_TRANSPORT_PRINT_DATA WHERE IS_PAID = FALSE AND (BILLING_NAME = '" & CustomerName & "') AND (FORMAT(YEAR(TOW_START), '000#') & FORMAT(MONTH(TOW_START), '0#') & FORMAT(DAY(TOW_START), '0#')) BETWEEN '" & StartYear & StartMonth & StartDay & "' AND '" & ClosingYear & ClosingMonth & ClosingDay & "' ORDER BY tbl_TRANSPORTS.INVOICE_NUMBER"
                    Case "SQL"
                        SQLStringBuilder.Append(" AND (CONVERT(VARCHAR, TOW_START, 112)) BETWEEN '" & StartYear & StartMonth & StartDay & "' AND '" & ClosingYear & ClosingMonth & ClosingDay & "' ORDER BY INVOICE_NUMBER")
                        SQLSelectClause = "SELECT " & FieldList_qry_TRANSPORT_PRINT_DATA() & " FROM qry_TRANSPORT_PRINT_DATA WHERE IS_PAID = 0 AND (BILLING_NAME = '" & CustomerName & "') AND (CONVERT(VARCHAR, TOW_START, 112)) BETWEEN '" & StartYear & StartMonth & StartDay & "' AND '" & ClosingYear & ClosingMonth & ClosingDay & "' ORDER BY INVOICE_NUMBER"
                    Case Else
                        SQLStringBuilder.Append(" AND (FORMAT(YEAR(TOW_START), '000#') & FORMAT(MONTH(TOW_START), '0#') & FORMAT(DAY(TOW_START), '0#')) BETWEEN '" & StartYear & StartMonth & StartDay & "' AND '" & ClosingYear & ClosingMonth & ClosingDay & "' ORDER BY tbl_TRANSPORTS.INVOICE_NUMBER")
                        SQLSelectClause = "SELECT " & FieldList_qry_TRANSPORT_PRINT_DATA() & " FROM qry_TRANSPORT_PRINT_DATA WHERE IS_PAID = FALSE AND (BILLING_NAME = '" & CustomerName & "') AND (FORMAT(YEAR(TOW_START), '000#') & FORMAT(MONTH(TOW_START), '0#') & FORMAT(DAY(TOW_START), '0#')) BETWEEN '" & StartYear & StartMonth & StartDay & "' AND '" & ClosingYear & ClosingMonth & ClosingDay & "' ORDER BY tbl_TRANSPORTS.INVOICE_NUMBER"
                End Select
            End If
            ' The finished WHERE text is assigned just before the dialog is created, so each
            ' PRINT_VIEW is constructed after the values for the current customer are in place.
            SQLWhereClause = SQLStringBuilder.ToString
            ' ShowDialog with Me as owner keeps this form blocked until the statement dialog
            ' closes. The dialog is disposed right away because a new one is created for each
            ' customer.
            Dim PrintForm As New PRINT_VIEW
            PrintForm.ShowDialog(Me)
            PrintForm.Dispose()
            Count += 1
            ' Progress advances only after the customer's dialog has closed.
            SplashProgress += 1
            ' Empties the builder so the next customer starts from an empty clause.
            SQLStringBuilder.Remove(0, SQLStringBuilder.Length)
        End While

        ' Completion is reported even when the list was empty and nothing was printed.
        AppendSB("Print Complete")
        LogGSB()

        ' Only the run that brings the counter back to zero clears WorkingBit, drops the progress
        ' object and calls GC.Collect. The clamp to 0 stops an unmatched decrement from leaving
        ' the count negative.
        XProcessCount -= 1
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            ProgressBarThread = Nothing
            GC.Collect()
        End If
    End Sub

    ''' <summary>
    ''' Exactly one selection prints a single statement with PrintPrev True. More than one is
    ''' handled like the all-customers batch, but over SelectedItems. No selection shows a message.
    ''' </summary>
    Private Sub mnuPrintSelectedTransportCredit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPrintSelectedTransportCredit.Click
        ' The date strings are built before the selection is checked, so they are computed even
        ' when nothing is selected.
        SQLWhereClause = ""
        Dim StartDay As String = DatePart(DateInterval.Day, dtpStartingDate.Value)
        Dim StartMonth As String = DatePart(DateInterval.Month, dtpStartingDate.Value)
        Dim StartYear As String = DatePart(DateInterval.Year, dtpStartingDate.Value)
        Dim ClosingDay As String = DatePart(DateInterval.Day, dtpClosingDate.Value)
        Dim ClosingMonth As String = DatePart(DateInterval.Month, dtpClosingDate.Value)
        Dim ClosingYear As String = DatePart(DateInterval.Year, dtpClosingDate.Value)

        If CDbl(StartDay) < 10 Then StartDay = "0" & StartDay
        If CDbl(StartMonth) < 10 Then StartMonth = "0" & StartMonth
        If CDbl(ClosingDay) < 10 Then ClosingDay = "0" & ClosingDay
        If CDbl(ClosingMonth) < 10 Then ClosingMonth = "0" & ClosingMonth

        ' The single-selection path does not touch XProcessCount, WorkingBit or the splash
        ' progress. It also does not set PrintCount, which keeps whatever value an earlier batch
        ' left.
        If lvwCustomerList.SelectedItems.Count = 1 Then
            ' Here the name passes through SQLStringPrepChr, not the SQLStringPrepSQL used by both
            ' batch loops, before it is quoted in the query text.
            Dim CustomerName As String = SQLStringPrepChr(lvwCustomerList.SelectedItems(0).Text)
            PrintPrev = True
            PrintDS = "TRNDS"
            ReportType = "CR_XI_BILLING_STATEMENT_TRANSPORT3"
            ReportSource = "CR_XI_BILLING_STATEMENT_TRANSPORT3.rpt"

            Dim SQLStringBuilder As New StringBuilder
            ' Same clause shape as the batch loop: unpaid flag, billing name, then either a
            ' closing-date limit or a start-to-closing range.
            SQLStringBuilder.Insert(0, " WHERE IS_PAID = ")
            Select Case SQL_DatabaseType
                Case "MDE"
                    SQLStringBuilder.Append("FALSE AND (tbl_TRANSPORTS.BILLING_NAME = '")
                Case "SQL"
                    SQLStringBuilder.Append("0 AND (tbl_TRANSPORTS.BILLING_NAME = '")
                Case Else
                    SQLStringBuilder.Append("FALSE AND (tbl_TRANSPORTS.BILLING_NAME = '")
            End Select
            SQLStringBuilder.Append(CustomerName)
            SQLStringBuilder.Append("')")
            ' Same rule as the batch loops: a start picker showing today means there is no lower
            ' date bound.
            If dtpStartingDate.Text = FormatDateTime(Now, DateFormat.ShortDate) Then
                Select Case SQL_DatabaseType
                    Case "MDE"
                        SQLStringBuilder.Append(" AND (FORMAT(YEAR(TOW_START), '000#') & FORMAT(MONTH(TOW_START), '0#') & FORMAT(DAY(TOW_START), '0#')) <= '" & ClosingYear & ClosingMonth & ClosingDay & "' ORDER BY tbl_TRANSPORTS.INVOICE_NUMBER")
                        SQLSelectClause = "SELECT " & FieldList_qry_TRANSPORT_PRINT_DATA() & " FROM qry_TRANSPORT_PRINT_DATA WHERE IS_PAID = FALSE AND (BILLING_NAME = '" & CustomerName & "') AND (FORMAT(YEAR(TOW_START), '000#') & FORMAT(MONTH(TOW_START), '0#') & FORMAT(DAY(TOW_START), '0#')) <= '" & ClosingYear & ClosingMonth & ClosingDay & "' ORDER BY tbl_TRANSPORTS.INVOICE_NUMBER"
                    Case "SQL"
                        SQLStringBuilder.Append(" AND (CONVERT(VARCHAR, TOW_START, 112)) <= '" & ClosingYear & ClosingMonth & ClosingDay & "' ORDER BY INVOICE_NUMBER")
                        SQLSelectClause = "SELECT " & FieldList_qry_TRANSPORT_PRINT_DATA() & " FROM qry_TRANSPORT_PRINT_DATA WHERE IS_PAID = 0 AND (BILLING_NAME = '" & CustomerName & "') AND (CONVERT(VARCHAR, TOW_START, 112)) <= '" & ClosingYear & ClosingMonth & ClosingDay & "' ORDER BY INVOICE_NUMBER"
                    Case Else
                        SQLStringBuilder.Append(" AND (FORMAT(YEAR(TOW_START), '000#') & FORMAT(MONTH(TOW_START), '0#') & FORMAT(DAY(TOW_START), '0#')) <= '" & ClosingYear & ClosingMonth & ClosingDay & "' ORDER BY tbl_TRANSPORTS.INVOICE_NUMBER")
                        SQLSelectClause = "SELECT " & FieldList_qry_TRANSPORT_PRINT_DATA() & " FROM qry_TRANSPORT_PRINT_DATA WHERE IS_PAID = FALSE AND (BILLING_NAME = '" & CustomerName & "') AND (FORMAT(YEAR(TOW_START), '000#') & FORMAT(MONTH(TOW_START), '0#') & FORMAT(DAY(TOW_START), '0#')) <= '" & ClosingYear & ClosingMonth & ClosingDay & "' ORDER BY tbl_TRANSPORTS.INVOICE_NUMBER"
                End Select
            Else
                Select Case SQL_DatabaseType
                    Case "MDE"
                        SQLStringBuilder.Append(" AND (FORMAT(YEAR(TOW_START), '000#') & FORMAT(MONTH(TOW_START), '0#') & FORMAT(DAY(TOW_START), '0#')) BETWEEN '" & StartYear & StartMonth & StartDay & "' AND '" & ClosingYear & ClosingMonth & ClosingDay & "' ORDER BY tbl_TRANSPORTS.INVOICE_NUMBER")
                        SQLSelectClause = "SELECT " & FieldList_qry_TRANSPORT_PRINT_DATA() & " FROM qry_TRANSPORT_PRINT_DATA WHERE IS_PAID = FALSE AND (BILLING_NAME = '" & CustomerName & "') AND (FORMAT(YEAR(TOW_START), '000#') & FORMAT(MONTH(TOW_START), '0#') & FORMAT(DAY(TOW_START), '0#')) BETWEEN '" & StartYear & StartMonth & StartDay & "' AND '" & ClosingYear & ClosingMonth & ClosingDay & "' ORDER BY tbl_TRANSPORTS.INVOICE_NUMBER"
                    Case "SQL"
                        SQLStringBuilder.Append(" AND (CONVERT(VARCHAR, TOW_START, 112)) BETWEEN '" & StartYear & StartMonth & StartDay & "' AND '" & ClosingYear & ClosingMonth & ClosingDay & "' ORDER BY INVOICE_NUMBER")
                        SQLSelectClause = "SELECT " & FieldList_qry_TRANSPORT_PRINT_DATA() & " FROM qry_TRANSPORT_PRINT_DATA WHERE IS_PAID = 0 AND (BILLING_NAME = '" & CustomerName & "') AND (CONVERT(VARCHAR, TOW_START, 112)) BETWEEN '" & StartYear & StartMonth & StartDay & "' AND '" & ClosingYear & ClosingMonth & ClosingDay & "' ORDER BY INVOICE_NUMBER"
                    Case Else
                        SQLStringBuilder.Append(" AND (FORMAT(YEAR(TOW_START), '000#') & FORMAT(MONTH(TOW_START), '0#') & FORMAT(DAY(TOW_START), '0#')) BETWEEN '" & StartYear & StartMonth & StartDay & "' AND '" & ClosingYear & ClosingMonth & ClosingDay & "' ORDER BY tbl_TRANSPORTS.INVOICE_NUMBER")
                        SQLSelectClause = "SELECT " & FieldList_qry_TRANSPORT_PRINT_DATA() & " FROM qry_TRANSPORT_PRINT_DATA WHERE IS_PAID = FALSE AND (BILLING_NAME = '" & CustomerName & "') AND (FORMAT(YEAR(TOW_START), '000#') & FORMAT(MONTH(TOW_START), '0#') & FORMAT(DAY(TOW_START), '0#')) BETWEEN '" & StartYear & StartMonth & StartDay & "' AND '" & ClosingYear & ClosingMonth & ClosingDay & "' ORDER BY tbl_TRANSPORTS.INVOICE_NUMBER"
                End Select
            End If
            ' Assigned before the dialog opens, as in the batch paths.
            SQLWhereClause = SQLStringBuilder.ToString
            Dim PrintForm As New PRINT_VIEW
            PrintForm.ShowDialog(Me)
            PrintForm.Dispose()
        ElseIf lvwCustomerList.SelectedItems.Count > 1 Then
            ' Mirrors the all-customers handler, including the nesting counter and starting the
            ' progress thread only for the outermost run.
            WorkingBit = True
            XProcessCount += 1
            Dim ProgressBarThread As New ClassXProcessing(10)
            If XProcessCount <= 1 Then
                XProcessCount = 1
                SplashProgressMax = 100
                SplashProgress = 1
                ProgressBarThread.Start()
            End If

            AppendSB("Printing Selected Statements, One Moment Please...")
            Dim SQLStringBuilder As New StringBuilder
            Dim CustomerName As String
            Dim Count As Integer = 0
            ' Total counts selected rows only. For example, 2 selected customers give
            ' SplashProgressMax 3, with progress running from 1 to 3.
            Dim Total As Integer = lvwCustomerList.SelectedItems.Count
            If Total > 0 Then
                SplashProgressMax = Total + 1
            End If
            PrintPrev = False
            PrintCount = 1
            PrintDS = "TRNDS"
            ReportType = "CR_XI_BILLING_STATEMENT_TRANSPORT3"
            ReportSource = "CR_XI_BILLING_STATEMENT_TRANSPORT3.rpt"
            While Count < Total
                ' The selection is indexed by Count and read again as it stands on each pass.
                CustomerName = SQLStringPrepSQL(lvwCustomerList.SelectedItems(Count).Text)
                SQLStringBuilder.Insert(0, " WHERE IS_PAID = ")
                Select Case SQL_DatabaseType
                    Case "MDE"
                        SQLStringBuilder.Append("FALSE AND (tbl_TRANSPORTS.BILLING_NAME = '")
                    Case "SQL"
                        SQLStringBuilder.Append("0 AND (tbl_TRANSPORTS.BILLING_NAME = '")
                    Case Else
                        SQLStringBuilder.Append("FALSE AND (tbl_TRANSPORTS.BILLING_NAME = '")
                End Select
                SQLStringBuilder.Append(CustomerName)
                SQLStringBuilder.Append("')")
                If dtpStartingDate.Text = FormatDateTime(Now, DateFormat.ShortDate) Then
                    Select Case SQL_DatabaseType
                        Case "MDE"
                            SQLStringBuilder.Append(" AND (FORMAT(YEAR(TOW_START), '000#') & FORMAT(MONTH(TOW_START), '0#') & FORMAT(DAY(TOW_START), '0#')) <= '" & ClosingYear & ClosingMonth & ClosingDay & "' ORDER BY tbl_TRANSPORTS.INVOICE_NUMBER")
                            SQLSelectClause = "SELECT " & FieldList_qry_TRANSPORT_PRINT_DATA() & " FROM qry_TRANSPORT_PRINT_DATA WHERE IS_PAID = FALSE AND (BILLING_NAME = '" & CustomerName & "') AND (FORMAT(YEAR(TOW_START), '000#') & FORMAT(MONTH(TOW_START), '0#') & FORMAT(DAY(TOW_START), '0#')) <= '" & ClosingYear & ClosingMonth & ClosingDay & "' ORDER BY tbl_TRANSPORTS.INVOICE_NUMBER"
                        Case "SQL"
                            SQLStringBuilder.Append(" AND (CONVERT(VARCHAR, TOW_START, 112)) <= '" & ClosingYear & ClosingMonth & ClosingDay & "' ORDER BY INVOICE_NUMBER")
                            SQLSelectClause = "SELECT " & FieldList_qry_TRANSPORT_PRINT_DATA() & " FROM qry_TRANSPORT_PRINT_DATA WHERE IS_PAID = 0 AND (BILLING_NAME = '" & CustomerName & "') AND (CONVERT(VARCHAR, TOW_START, 112)) <= '" & ClosingYear & ClosingMonth & ClosingDay & "' ORDER BY INVOICE_NUMBER"
                        Case Else
                            SQLStringBuilder.Append(" AND (FORMAT(YEAR(TOW_START), '000#') & FORMAT(MONTH(TOW_START), '0#') & FORMAT(DAY(TOW_START), '0#')) <= '" & ClosingYear & ClosingMonth & ClosingDay & "' ORDER BY tbl_TRANSPORTS.INVOICE_NUMBER")
                            SQLSelectClause = "SELECT " & FieldList_qry_TRANSPORT_PRINT_DATA() & " FROM qry_TRANSPORT_PRINT_DATA WHERE IS_PAID = FALSE AND (BILLING_NAME = '" & CustomerName & "') AND (FORMAT(YEAR(TOW_START), '000#') & FORMAT(MONTH(TOW_START), '0#') & FORMAT(DAY(TOW_START), '0#')) <= '" & ClosingYear & ClosingMonth & ClosingDay & "' ORDER BY tbl_TRANSPORTS.INVOICE_NUMBER"
                    End Select
                Else
                    Select Case SQL_DatabaseType
                        Case "MDE"
                            SQLStringBuilder.Append(" AND (FORMAT(YEAR(TOW_START), '000#') & FORMAT(MONTH(TOW_START), '0#') & FORMAT(DAY(TOW_START), '0#')) BETWEEN '" & StartYear & StartMonth & StartDay & "' AND '" & ClosingYear & ClosingMonth & ClosingDay & "' ORDER BY tbl_TRANSPORTS.INVOICE_NUMBER")
                            SQLSelectClause = "SELECT " & FieldList_qry_TRANSPORT_PRINT_DATA() & " FROM qry_TRANSPORT_PRINT_DATA WHERE IS_PAID = FALSE AND (BILLING_NAME = '" & CustomerName & "') AND (FORMAT(YEAR(TOW_START), '000#') & FORMAT(MONTH(TOW_START), '0#') & FORMAT(DAY(TOW_START), '0#')) BETWEEN '" & StartYear & StartMonth & StartDay & "' AND '" & ClosingYear & ClosingMonth & ClosingDay & "' ORDER BY tbl_TRANSPORTS.INVOICE_NUMBER"
                        Case "SQL"
                            SQLStringBuilder.Append(" AND (CONVERT(VARCHAR, TOW_START, 112)) BETWEEN '" & StartYear & StartMonth & StartDay & "' AND '" & ClosingYear & ClosingMonth & ClosingDay & "' ORDER BY INVOICE_NUMBER")
                            SQLSelectClause = "SELECT " & FieldList_qry_TRANSPORT_PRINT_DATA() & " FROM qry_TRANSPORT_PRINT_DATA WHERE IS_PAID = 0 AND (BILLING_NAME = '" & CustomerName & "') AND (CONVERT(VARCHAR, TOW_START, 112)) BETWEEN '" & StartYear & StartMonth & StartDay & "' AND '" & ClosingYear & ClosingMonth & ClosingDay & "' ORDER BY INVOICE_NUMBER"
                        Case Else
                            SQLStringBuilder.Append(" AND (FORMAT(YEAR(TOW_START), '000#') & FORMAT(MONTH(TOW_START), '0#') & FORMAT(DAY(TOW_START), '0#')) BETWEEN '" & StartYear & StartMonth & StartDay & "' AND '" & ClosingYear & ClosingMonth & ClosingDay & "' ORDER BY tbl_TRANSPORTS.INVOICE_NUMBER")
                            SQLSelectClause = "SELECT " & FieldList_qry_TRANSPORT_PRINT_DATA() & " FROM qry_TRANSPORT_PRINT_DATA WHERE IS_PAID = FALSE AND (BILLING_NAME = '" & CustomerName & "') AND (FORMAT(YEAR(TOW_START), '000#') & FORMAT(MONTH(TOW_START), '0#') & FORMAT(DAY(TOW_START), '0#')) BETWEEN '" & StartYear & StartMonth & StartDay & "' AND '" & ClosingYear & ClosingMonth & ClosingDay & "' ORDER BY tbl_TRANSPORTS.INVOICE_NUMBER"
                    End Select
                End If
                SQLWhereClause = SQLStringBuilder.ToString
                Dim PrintForm As New PRINT_VIEW
                PrintForm.ShowDialog(Me)
                PrintForm.Dispose()
                Count += 1
                SplashProgress += 1
                ' Cleared so the next Insert starts a fresh clause rather than prepending to the
                ' previous customer's text.
                SQLStringBuilder.Remove(0, SQLStringBuilder.Length)
            End While

            AppendSB("Print Complete")
            LogGSB()

            ' Paired with the increment at the start of this branch. Only the run that returns the
            ' count to zero clears the busy state.
            XProcessCount -= 1
            If XProcessCount <= 0 Then
                XProcessCount = 0
                WorkingBit = False
                ProgressBarThread = Nothing
                GC.Collect()
            End If
        Else
            ' Reached when SelectedItems.Count is 0. Nothing is printed, and the only shared value
            ' changed is SQLWhereClause, which was emptied at the top.
            MsgBox("No Customer Account Selected", MsgBoxStyle.OkOnly, "No Customer Account Selected")
        End If

    End Sub

#End Region

End Class
