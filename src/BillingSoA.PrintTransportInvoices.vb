' Two menu handlers print transport billing statements and invoices: one for every customer in
' lvwCustomerList, the other for only the selected customers. For each customer they build two
' filters for unpaid transport records in the chosen date window. One is a WHERE clause kept in
' SQLWhereClause, the other a full SELECT kept in SQLSelectClause. Both are stored in form-level
' fields along with the report settings, and then a modal PRINT_VIEW dialog opens and
' PrintTransportInvoicesForCustomer runs. Dates are compared as yyyyMMdd text, so string order
' matches date order. XProcessCount and WorkingBit are shared between runs, so only the outermost
' run starts the progress helper and clears the busy state.
Imports System.Text

Partial Public Class BillingSoA
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Walks all customer rows in list order, one customer per pass. Each pass sets the shared
    ''' report fields and the two SQL strings, shows the print dialog, then calls
    ''' PrintTransportInvoicesForCustomer. An empty list skips the loop and only logs completion.
    ''' </summary>
    Private Sub mnuPrintAllARTransportInvoices_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPrintAllARTransportInvoices.Click

        '   Start for all Customers in the A/R List
        WorkingBit = True
        ' XProcessCount counts overlapping runs. Only when this run brings it to 1 are the splash
        ' progress values reset and the helper started. A nested run still creates its own
        ' ClassXProcessing but never starts it.
        XProcessCount += 1
        Dim EXProcess As New ClassXProcessing(10)
        If XProcessCount <= 1 Then
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            EXProcess.Start()
        End If


        ' Cleared before the loop, so an empty list leaves the clause empty rather than holding a
        ' filter from an earlier action.
        SQLWhereClause = ""


        ' For Day, Month and Year intervals DatePart ignores the week arguments, which only affect
        ' week-based intervals. Each part becomes unpadded text such as "7" or "2023".
        Dim yStartDay As String = CStr(DatePart(DateInterval.Day, dtpStartingDate.Value, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1))
        Dim yStartMonth As String = CStr(DatePart(DateInterval.Month, dtpStartingDate.Value, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1))
        Dim yStartYear As String = CStr(DatePart(DateInterval.Year, dtpStartingDate.Value, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1))
        Dim yStopDay As String = CStr(DatePart(DateInterval.Day, dtpClosingDate.Value, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1))
        Dim yStopMonth As String = CStr(DatePart(DateInterval.Month, dtpClosingDate.Value, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1))
        Dim yStopYear As String = CStr(DatePart(DateInterval.Year, dtpClosingDate.Value, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1))

        ' The String is compared numerically with 10, and only day and month get padded. For
        ' example, 7 March 2023 becomes "2023" & "03" & "07" = "20230307". The year is not padded,
        ' so the eight-character key depends on a four-digit year.
        If yStartDay < 10 Then yStartDay = "0" & yStartDay
        If yStartMonth < 10 Then yStartMonth = "0" & yStartMonth
        If yStopDay < 10 Then yStopDay = "0" & yStopDay
        If yStopMonth < 10 Then yStopMonth = "0" & yStopMonth

        AppendSB("Printing Statements and Invoices, One Moment Please...")

        Dim SQLWhere As New StringBuilder
        Dim sTemp As String
        Dim sName As String

        Dim iRow As Integer = 0
        ' Counts every item, not only the selected ones.
        Dim iRows As Integer = lvwCustomerList.Items.Count
        If iRows > 0 Then
            ' Progress starts at 1 and rises once per customer, so with 3 customers the maximum
            ' becomes 4 and progress ends at 4. This holds when this is the outermost run, since a
            ' nested run does not reset progress to 1.
            SplashProgressMax = CInt(iRows + 1)
        End If
        ' PrintCount is reset once per run, not once per customer.
        PrintCount = 1
        Do Until iRow = iRows
            sName = lvwCustomerList.Items(iRow).Text
            ' The prepared text sTemp goes inside the quoted SQL literals, while the raw list text
            ' sName goes to PrintTransportInvoicesForCustomer.
            sTemp = SQLStringPrepSQL(sName)

            ' These shared report fields are set again for every customer before the dialog opens,
            ' so they hold the transport statement settings while it is shown.
            PrintPrev = False
            PrintDS = "TRNDS"
            ReportType = "CR_XI_BILLING_STATEMENT_TRANSPORT"
            ReportSource = "CR_XI_BILLING_STATEMENT_TRANSPORT.rpt"

            ' The builder is empty at this point because it is cleared at the end of each pass, so
            ' inserting at 0 simply starts the clause.
            SQLWhere.Insert(0, " WHERE IS_PAID = ")

            ' "SQL" writes false as 0, while "MDE" and any other type write FALSE. This WHERE
            ' clause names tbl_TRANSPORTS.BILLING_NAME, but the SELECT below uses the query's
            ' BILLING_NAME column.
            Select Case SQL_DatabaseType
                Case "MDE"
                    SQLWhere.Append("FALSE AND (tbl_TRANSPORTS.BILLING_NAME = '")
                Case "SQL"
                    SQLWhere.Append("0 AND (tbl_TRANSPORTS.BILLING_NAME = '")
                Case Else
                    SQLWhere.Append("FALSE AND (tbl_TRANSPORTS.BILLING_NAME = '")
            End Select

            SQLWhere.Append(sTemp)
            SQLWhere.Append("')")

            ' When the start picker shows today's short date, the start bound is dropped and every
            ' unpaid transport up to the closing date is included. Any other start date uses an
            ' inclusive BETWEEN. The test compares picker text with FormatDateTime output, so it
            ' depends on both using the same short date format.
            If dtpStartingDate.Text = FormatDateTime(Now, DateFormat.ShortDate) Then
                Select Case SQL_DatabaseType
                    Case "MDE"
                        ' YEAR, MONTH and DAY are formatted as zero-padded text and joined with &,
                        ' giving a yyyyMMdd string. For example, a tow on 9 May 2023 becomes
                        ' "20230509", which passes a closing key of "20230531".
                        SQLWhere.Append(" AND (FORMAT(YEAR(TOW_START), '000#') & FORMAT(MONTH(TOW_START), '0#') & FORMAT(DAY(TOW_START), '0#')) <= '" & yStopYear & yStopMonth & yStopDay & "' ORDER BY tbl_TRANSPORTS.INVOICE_NUMBER")
                        ' The full statement repeats every condition from the WHERE builder
                        ' against qry_TRANSPORT_PRINT_DATA, using the column list from
                        ' FieldList_qry_TRANSPORT_PRINT_DATA. A change to the filter must be made
                        ' in both strings and in each database branch, in both handlers.
                        SQLSelectClause = "SELECT " & FieldList_qry_TRANSPORT_PRINT_DATA() & " FROM qry_TRANSPORT_PRINT_DATA WHERE IS_PAID = FALSE AND (BILLING_NAME = '" & sTemp & "') AND (FORMAT(YEAR(TOW_START), '000#') & FORMAT(MONTH(TOW_START), '0#') & FORMAT(DAY(TOW_START), '0#')) <= '" & yStopYear & yStopMonth & yStopDay & "' ORDER BY tbl_TRANSPORTS.INVOICE_NUMBER"
                    Case "SQL"
                        ' CONVERT style 112 gives yyyymmdd with no time part. A tow at any hour on
                        ' the closing day therefore still compares equal to the closing key and is
                        ' included.
                        SQLWhere.Append(" AND (CONVERT(VARCHAR, TOW_START, 112)) <= '" & yStopYear & yStopMonth & yStopDay & "' ORDER BY INVOICE_NUMBER")
                        SQLSelectClause = "SELECT " & FieldList_qry_TRANSPORT_PRINT_DATA() & " FROM qry_TRANSPORT_PRINT_DATA WHERE IS_PAID = 0 AND (BILLING_NAME = '" & sTemp & "') AND (CONVERT(VARCHAR, TOW_START, 112)) <= '" & yStopYear & yStopMonth & yStopDay & "' ORDER BY INVOICE_NUMBER"
                    Case Else
                        SQLWhere.Append(" AND (FORMAT(YEAR(TOW_START), '000#') & FORMAT(MONTH(TOW_START), '0#') & FORMAT(DAY(TOW_START), '0#')) <= '" & yStopYear & yStopMonth & yStopDay & "' ORDER BY tbl_TRANSPORTS.INVOICE_NUMBER")
                        SQLSelectClause = "SELECT " & FieldList_qry_TRANSPORT_PRINT_DATA() & " FROM qry_TRANSPORT_PRINT_DATA WHERE IS_PAID = FALSE AND (BILLING_NAME = '" & sTemp & "') AND (FORMAT(YEAR(TOW_START), '000#') & FORMAT(MONTH(TOW_START), '0#') & FORMAT(DAY(TOW_START), '0#')) <= '" & yStopYear & yStopMonth & yStopDay & "' ORDER BY tbl_TRANSPORTS.INVOICE_NUMBER"
                End Select
            Else
                Select Case SQL_DatabaseType
                    Case "MDE"
                        ' BETWEEN is inclusive at both ends. Text comparison means a start date
                        ' later than the closing date matches no rows.
                        SQLWhere.Append(" AND (FORMAT(YEAR(TOW_START), '000#') & FORMAT(MONTH(TOW_START), '0#') & FORMAT(DAY(TOW_START), '0#')) BETWEEN '" & yStartYear & yStartMonth & yStartDay & "' AND '" & yStopYear & yStopMonth & yStopDay & "' ORDER BY tbl_TRANSPORTS.INVOICE_NUMBER")
                        SQLSelectClause = "SELECT " & FieldList_qry_TRANSPORT_PRINT_DATA() & " FROM qry_TRANSPORT_PRINT_DATA WHERE IS_PAID = FALSE AND (BILLING_NAME = '" & sTemp & "') AND (FORMAT(YEAR(TOW_START), '000#') & FORMAT(MONTH(TOW_START), '0#') & FORMAT(DAY(TOW_START), '0#')) BETWEEN '" & yStartYear & yStartMonth & yStartDay & "' AND '" & yStopYear & yStopMonth & yStopDay & "' ORDER BY tbl_TRANSPORTS.INVOICE_NUMBER"
                    Case "SQL"
                        SQLWhere.Append(" AND (CONVERT(VARCHAR, TOW_START, 112)) BETWEEN '" & yStartYear & yStartMonth & yStartDay & "' AND '" & yStopYear & yStopMonth & yStopDay & "' ORDER BY INVOICE_NUMBER")
                        SQLSelectClause = "SELECT " & FieldList_qry_TRANSPORT_PRINT_DATA() & " FROM qry_TRANSPORT_PRINT_DATA WHERE IS_PAID = 0 AND (BILLING_NAME = '" & sTemp & "') AND (CONVERT(VARCHAR, TOW_START, 112)) BETWEEN '" & yStartYear & yStartMonth & yStartDay & "' AND '" & yStopYear & yStopMonth & yStopDay & "' ORDER BY INVOICE_NUMBER"
                    Case Else
                        SQLWhere.Append(" AND (FORMAT(YEAR(TOW_START), '000#') & FORMAT(MONTH(TOW_START), '0#') & FORMAT(DAY(TOW_START), '0#')) BETWEEN '" & yStartYear & yStartMonth & yStartDay & "' AND '" & yStopYear & yStopMonth & yStopDay & "' ORDER BY tbl_TRANSPORTS.INVOICE_NUMBER")
                        SQLSelectClause = "SELECT " & FieldList_qry_TRANSPORT_PRINT_DATA() & " FROM qry_TRANSPORT_PRINT_DATA WHERE IS_PAID = FALSE AND (BILLING_NAME = '" & sTemp & "') AND (FORMAT(YEAR(TOW_START), '000#') & FORMAT(MONTH(TOW_START), '0#') & FORMAT(DAY(TOW_START), '0#')) BETWEEN '" & yStartYear & yStartMonth & yStartDay & "' AND '" & yStopYear & yStopMonth & yStopDay & "' ORDER BY tbl_TRANSPORTS.INVOICE_NUMBER"
                End Select
            End If

            ' Both SQL strings now hold this customer's filter while the dialog below is open.
            SQLWhereClause = SQLWhere.ToString()

            ' ShowDialog blocks until the dialog closes, so customers are handled strictly one
            ' after another. A form shown modally is not disposed when it closes, so it is
            ' disposed here on every pass.
            Dim frmPrintWindow As New PRINT_VIEW
            frmPrintWindow.ShowDialog(Me)
            frmPrintWindow.Dispose()
            PrintTransportInvoicesForCustomer(sName)

            iRow = iRow + 1
            SplashProgress += 1
            ' Without this reset, the next customer's prefix and conditions would be stacked onto
            ' this one's clause.
            SQLWhere.Remove(0, SQLWhere.Length)
        Loop

        AppendSB("Print Complete")
        ' LogGSB runs after the completion message has been appended.
        LogGSB()
        ' Only the run that brings the count to zero clears WorkingBit and drops the helper
        ' reference. The clamp keeps the count from going negative.
        XProcessCount -= 1
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            EXProcess = Nothing
            GC.Collect()
        End If


    End Sub

    ''' <summary>
    ''' Same flow as the all-customers handler but limited to the selected rows. With nothing
    ''' selected it shows a message and returns before touching WorkingBit, XProcessCount or any
    ''' other shared field.
    ''' </summary>
    Private Sub mnuPrintSelectedTransportInvoices_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPrintSelectedTransportInvoices.Click

        If lvwCustomerList.SelectedItems.Count = 0 Then
            MsgBox("No Customer Account Selected", , "No Customer Account Selected")
            Exit Sub
        End If

        WorkingBit = True
        ' The counter is bumped after the selection check, so the early exit needs no matching
        ' decrement.
        XProcessCount += 1
        Dim EXProcess As New ClassXProcessing(10)
        If XProcessCount <= 1 Then
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            EXProcess.Start()
        End If


        SQLWhereClause = ""

        Dim yStartDay As String = CStr(DatePart(DateInterval.Day, dtpStartingDate.Value, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1))
        Dim yStartMonth As String = CStr(DatePart(DateInterval.Month, dtpStartingDate.Value, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1))
        Dim yStartYear As String = CStr(DatePart(DateInterval.Year, dtpStartingDate.Value, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1))
        Dim yStopDay As String = CStr(DatePart(DateInterval.Day, dtpClosingDate.Value, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1))
        Dim yStopMonth As String = CStr(DatePart(DateInterval.Month, dtpClosingDate.Value, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1))
        Dim yStopYear As String = CStr(DatePart(DateInterval.Year, dtpClosingDate.Value, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1))

        If yStartDay < 10 Then yStartDay = "0" & yStartDay
        If yStartMonth < 10 Then yStartMonth = "0" & yStartMonth
        If yStopDay < 10 Then yStopDay = "0" & yStopDay
        If yStopMonth < 10 Then yStopMonth = "0" & yStopMonth

        AppendSB("Printing Selected Statements and Invoices, One Moment Please...")


        Dim SQLWhere As New StringBuilder
        Dim sTemp As String
        Dim sName As String

        Dim iRow As Integer = 0
        ' SelectedItems is indexed from 0 to Count minus 1. Selecting 2 of 10 customers prints
        ' only those 2 and sets the progress maximum to 3.
        Dim iRows As Integer = lvwCustomerList.SelectedItems.Count
        If iRows > 0 Then
            SplashProgressMax = CInt(iRows + 1)
        End If
        PrintCount = 1
        Do Until iRow = iRows
            sName = lvwCustomerList.SelectedItems(iRow).Text
            sTemp = SQLStringPrepSQL(sName)

            PrintPrev = False
            PrintDS = "TRNDS"
            ReportType = "CR_XI_BILLING_STATEMENT_TRANSPORT"
            ReportSource = "CR_XI_BILLING_STATEMENT_TRANSPORT.rpt"

            ' As in the other handler, the builder is empty here, so the insert starts a fresh
            ' clause for this customer.
            SQLWhere.Insert(0, " WHERE IS_PAID = ")

            Select Case SQL_DatabaseType
                Case "MDE"
                    SQLWhere.Append("FALSE AND (tbl_TRANSPORTS.BILLING_NAME = '")
                Case "SQL"
                    SQLWhere.Append("0 AND (tbl_TRANSPORTS.BILLING_NAME = '")
                Case Else
                    SQLWhere.Append("FALSE AND (tbl_TRANSPORTS.BILLING_NAME = '")
            End Select

            SQLWhere.Append(sTemp)
            SQLWhere.Append("')")

            ' A start date of today again means no lower bound. Changing this rule here without
            ' the matching change in the all-customers handler would make the two menu items
            ' select different records for the same dates.
            If dtpStartingDate.Text = FormatDateTime(Now, DateFormat.ShortDate) Then
                Select Case SQL_DatabaseType
                    Case "MDE"
                        SQLWhere.Append(" AND (FORMAT(YEAR(TOW_START), '000#') & FORMAT(MONTH(TOW_START), '0#') & FORMAT(DAY(TOW_START), '0#')) <= '" & yStopYear & yStopMonth & yStopDay & "' ORDER BY tbl_TRANSPORTS.INVOICE_NUMBER")
                        SQLSelectClause = "SELECT " & FieldList_qry_TRANSPORT_PRINT_DATA() & " FROM qry_TRANSPORT_PRINT_DATA WHERE IS_PAID = FALSE AND (BILLING_NAME = '" & sTemp & "') AND (FORMAT(YEAR(TOW_START), '000#') & FORMAT(MONTH(TOW_START), '0#') & FORMAT(DAY(TOW_START), '0#')) <= '" & yStopYear & yStopMonth & yStopDay & "' ORDER BY tbl_TRANSPORTS.INVOICE_NUMBER"
                    Case "SQL"
                        SQLWhere.Append(" AND (CONVERT(VARCHAR, TOW_START, 112)) <= '" & yStopYear & yStopMonth & yStopDay & "' ORDER BY INVOICE_NUMBER")
                        SQLSelectClause = "SELECT " & FieldList_qry_TRANSPORT_PRINT_DATA() & " FROM qry_TRANSPORT_PRINT_DATA WHERE IS_PAID = 0 AND (BILLING_NAME = '" & sTemp & "') AND (CONVERT(VARCHAR, TOW_START, 112)) <= '" & yStopYear & yStopMonth & yStopDay & "' ORDER BY INVOICE_NUMBER"
                    Case Else
                        SQLWhere.Append(" AND (FORMAT(YEAR(TOW_START), '000#') & FORMAT(MONTH(TOW_START), '0#') & FORMAT(DAY(TOW_START), '0#')) <= '" & yStopYear & yStopMonth & yStopDay & "' ORDER BY tbl_TRANSPORTS.INVOICE_NUMBER")
                        SQLSelectClause = "SELECT " & FieldList_qry_TRANSPORT_PRINT_DATA() & " FROM qry_TRANSPORT_PRINT_DATA WHERE IS_PAID = FALSE AND (BILLING_NAME = '" & sTemp & "') AND (FORMAT(YEAR(TOW_START), '000#') & FORMAT(MONTH(TOW_START), '0#') & FORMAT(DAY(TOW_START), '0#')) <= '" & yStopYear & yStopMonth & yStopDay & "' ORDER BY tbl_TRANSPORTS.INVOICE_NUMBER"
                End Select
            Else
                Select Case SQL_DatabaseType
                    Case "MDE"
                        SQLWhere.Append(" AND (FORMAT(YEAR(TOW_START), '000#') & FORMAT(MONTH(TOW_START), '0#') & FORMAT(DAY(TOW_START), '0#')) BETWEEN '" & yStartYear & yStartMonth & yStartDay & "' AND '" & yStopYear & yStopMonth & yStopDay & "' ORDER BY tbl_TRANSPORTS.INVOICE_NUMBER")
                        SQLSelectClause = "SELECT " & FieldList_qry_TRANSPORT_PRINT_DATA() & " FROM qry_TRANSPORT_PRINT_DATA WHERE IS_PAID = FALSE AND (BILLING_NAME = '" & sTemp & "') AND (FORMAT(YEAR(TOW_START), '000#') & FORMAT(MONTH(TOW_START), '0#') & FORMAT(DAY(TOW_START), '0#')) BETWEEN '" & yStartYear & yStartMonth & yStartDay & "' AND '" & yStopYear & yStopMonth & yStopDay & "' ORDER BY tbl_TRANSPORTS.INVOICE_NUMBER"
                    Case "SQL"
                        SQLWhere.Append(" AND (CONVERT(VARCHAR, TOW_START, 112)) BETWEEN '" & yStartYear & yStartMonth & yStartDay & "' AND '" & yStopYear & yStopMonth & yStopDay & "' ORDER BY INVOICE_NUMBER")
                        SQLSelectClause = "SELECT " & FieldList_qry_TRANSPORT_PRINT_DATA() & " FROM qry_TRANSPORT_PRINT_DATA WHERE IS_PAID = 0 AND (BILLING_NAME = '" & sTemp & "') AND (CONVERT(VARCHAR, TOW_START, 112)) BETWEEN '" & yStartYear & yStartMonth & yStartDay & "' AND '" & yStopYear & yStopMonth & yStopDay & "' ORDER BY INVOICE_NUMBER"
                    Case Else
                        SQLWhere.Append(" AND (FORMAT(YEAR(TOW_START), '000#') & FORMAT(MONTH(TOW_START), '0#') & FORMAT(DAY(TOW_START), '0#')) BETWEEN '" & yStartYear & yStartMonth & yStartDay & "' AND '" & yStopYear & yStopMonth & yStopDay & "' ORDER BY tbl_TRANSPORTS.INVOICE_NUMBER")
                        SQLSelectClause = "SELECT " & FieldList_qry_TRANSPORT_PRINT_DATA() & " FROM qry_TRANSPORT_PRINT_DATA WHERE IS_PAID = FALSE AND (BILLING_NAME = '" & sTemp & "') AND (FORMAT(YEAR(TOW_START), '000#') & FORMAT(MONTH(TOW_START), '0#') & FORMAT(DAY(TOW_START), '0#')) BETWEEN '" & yStartYear & yStartMonth & yStartDay & "' AND '" & yStopYear & yStopMonth & yStopDay & "' ORDER BY tbl_TRANSPORTS.INVOICE_NUMBER"
                End Select
            End If

            ' Published before the dialog opens, so the selected customer's filter is in place
            ' while it is shown.
            SQLWhereClause = SQLWhere.ToString()

            Dim frmPrintWindow As New PRINT_VIEW
            frmPrintWindow.ShowDialog(Me)
            frmPrintWindow.Dispose()
            ' Called after the dialog has closed and been disposed, with the unprepared name from
            ' the selected row.
            PrintTransportInvoicesForCustomer(sName)

            iRow = iRow + 1
            SplashProgress += 1
            ' Clearing is needed before the next selected customer, for the same reason as in the
            ' all-customers loop.
            SQLWhere.Remove(0, SQLWhere.Length)
        Loop

        AppendSB("Print Complete")
        LogGSB()
        ' Ends this run's share of the nested-run count. Only the outermost run clears the busy
        ' flag and forces a collection.
        XProcessCount -= 1
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            EXProcess = Nothing
            GC.Collect()
        End If


    End Sub

End Class
