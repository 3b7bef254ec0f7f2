' Builds and runs billing-statement impound reports for the customers picked in lvwCustomerList,
' limited by impound start date between the two date pickers. The handler turns both picker dates
' into zero-padded year, month and day strings. It then writes a WHERE/ORDER BY fragment and a
' full SELECT over qry_IMPOUND_PRINT_DATA into TowAdminGlobal, using FORMAT or CONVERT syntax
' depending on SQL_DatabaseType. The report name, data set name, state lien query and preview flag
' are also set on TowAdminGlobal, and only then is the modal PRINT_VIEW dialog opened. One
' selection prints a single statement with PrintPrev set; several selections print one statement
' per customer in a loop, tracked by a shared process counter and splash progress values.
Imports System.Text
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared

Partial Public Class BillingSoA
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The selection count picks one of three outcomes: one customer gets a single statement with
    ''' PrintPrev True, several get one statement each with PrintPrev False, and none gets a
    ''' message. Every branch uses the same padded date strings built at the top.
    ''' </summary>
    Private Sub mnuPrintSelectedImpound_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPrintSelectedImpound.Click

        ' Cleared first so that a clause from an earlier print is not left behind when no customer
        ' is selected.
        TowAdminGlobal.SQLWhereClause = ""
        ' Day, month and year come back as unpadded numbers, and the week arguments have no effect
        ' on these three intervals. The start parts (S*) and closing parts (E*) are kept as
        ' strings so they can be concatenated straight into the SQL text.
        Dim SD As String = CStr(DatePart(DateInterval.Day, dtpStartingDate.Value, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1))
        Dim SM As String = CStr(DatePart(DateInterval.Month, dtpStartingDate.Value, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1))
        Dim SY As String = CStr(DatePart(DateInterval.Year, dtpStartingDate.Value, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1))

        Dim ED As String = CStr(DatePart(DateInterval.Day, dtpClosingDate.Value, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1))
        Dim EM As String = CStr(DatePart(DateInterval.Month, dtpClosingDate.Value, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1))
        Dim EY As String = CStr(DatePart(DateInterval.Year, dtpClosingDate.Value, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1))

        ' Padding to two digits makes the YYYYMMDD strings compare correctly as text. Unpadded,
        ' month 3 day 9 gives "...39" and month 3 day 10 gives "...310", and "...39" sorts after
        ' "...310" because '9' > '1'. Years are not padded, so they need four digits to match the
        ' '000#' format in the queries.
        If CDbl(SD) < 10 Then SD = "0" & SD
        If CDbl(SM) < 10 Then SM = "0" & SM

        If CDbl(ED) < 10 Then ED = "0" & ED
        If CDbl(EM) < 10 Then EM = "0" & EM

        If lvwCustomerList.SelectedItems.Count = 1 Then
            ' The selected item's text is the billing name matched against BILLING_NAME. It passes
            ' through SQLStringPrepChr before it is placed inside quotes.
            Dim billing_name As String = TowAdminGlobal.SQLStringPrepChr(lvwCustomerList.SelectedItems(0).Text)

            '   Standard Invoice Printing
            TowAdminGlobal.PrintPrev = True
            ' PrintDS, ReportType and ReportSource name the data set and report file, and they are
            ' all assigned before the dialog is shown.
            TowAdminGlobal.PrintDS = "IMPDS"
            TowAdminGlobal.ReportType = "CR_XI_BILLING_STATEMENT_IMPOUND"
            TowAdminGlobal.ReportSource = "CR_XI_BILLING_STATEMENT_IMPOUND.rpt"
            Dim sbInvoices As New StringBuilder
            ' Inserting at index 0 into an empty builder is the same as appending. The clause
            ' starts with the billing-name condition, and the date condition and ORDER BY are
            ' appended after it.
            sbInvoices.Insert(0, " WHERE (BILLING_NAME = '")
            sbInvoices.Append(billing_name)
            sbInvoices.Append("')")

            ' When the starting picker shows today's date, there is no lower bound and only
            ' records up to the closing date are taken. The test compares display text, so it
            ' depends on the picker's text matching the short-date format of Now().
            If dtpStartingDate.Text = FormatDateTime(Now(), DateFormat.ShortDate) Then
                Select Case TowAdminGlobal.SQL_DatabaseType
                    Case "MDE"
                        ' FORMAT with '000#' and '0#' pads the year to four digits and the month
                        ' and day to two, so IMPOUND_START becomes the same YYYYMMDD text as EY &
                        ' EM & ED. For example, month 3 day 7 gives "...0307" on both sides.
                        sbInvoices.Append(" AND (FORMAT(YEAR(IMPOUND_START), '000#') & FORMAT(MONTH(IMPOUND_START), '0#') & FORMAT(DAY(IMPOUND_START), '0#')) <= '" & EY & EM & ED & "' ORDER BY tbl_IMPOUNDS.INVOICE_NUMBER")
                        ' SQLSelectClause repeats the same filter as a complete query, while
                        ' SQLWhereClause holds only the WHERE and ORDER BY part. Each branch
                        ' writes both with matching conditions.
                        TowAdminGlobal.SQLSelectClause = "SELECT " & TowAdminGlobal.FieldList_qry_IMPOUND_PRINT_DATA() & " FROM qry_IMPOUND_PRINT_DATA WHERE (BILLING_NAME = '" & billing_name & "') AND (FORMAT(YEAR(IMPOUND_START), '000#') & FORMAT(MONTH(IMPOUND_START), '0#') & FORMAT(DAY(IMPOUND_START), '0#')) <= '" & EY & EM & ED & "' ORDER BY tbl_IMPOUNDS.INVOICE_NUMBER"
                    Case "SQL"
                        'CONVERT(VARCHAR, Impound_start, 112)  --  " Returns 'YYYYMMDD'
                        sbInvoices.Append(" AND (CONVERT(VARCHAR, IMPOUND_START, 112)) <= '" & EY & EM & ED & "' ORDER BY INVOICE_NUMBER")
                        ' This branch orders by the bare INVOICE_NUMBER, while the other two
                        ' branches qualify it with tbl_IMPOUNDS.
                        TowAdminGlobal.SQLSelectClause = "SELECT " & TowAdminGlobal.FieldList_qry_IMPOUND_PRINT_DATA() & " FROM qry_IMPOUND_PRINT_DATA WHERE (BILLING_NAME = '" & billing_name & "') AND (CONVERT(VARCHAR, IMPOUND_START, 112)) <= '" & EY & EM & ED & "' ORDER BY INVOICE_NUMBER"
                    ' Any database type other than "MDE" or "SQL" gets the same FORMAT syntax as
                    ' "MDE".
                    Case Else
                        sbInvoices.Append(" AND (FORMAT(YEAR(IMPOUND_START), '000#') & FORMAT(MONTH(IMPOUND_START), '0#') & FORMAT(DAY(IMPOUND_START), '0#')) <= '" & EY & EM & ED & "' ORDER BY tbl_IMPOUNDS.INVOICE_NUMBER")
                        TowAdminGlobal.SQLSelectClause = "SELECT " & TowAdminGlobal.FieldList_qry_IMPOUND_PRINT_DATA() & " FROM qry_IMPOUND_PRINT_DATA WHERE (BILLING_NAME = '" & billing_name & "') AND (FORMAT(YEAR(IMPOUND_START), '000#') & FORMAT(MONTH(IMPOUND_START), '0#') & FORMAT(DAY(IMPOUND_START), '0#')) <= '" & EY & EM & ED & "' ORDER BY tbl_IMPOUNDS.INVOICE_NUMBER"
                End Select
            Else
                Select Case TowAdminGlobal.SQL_DatabaseType
                    Case "MDE"
                        ' BETWEEN includes both ends, so impounds starting on the starting date or
                        ' on the closing date are included.
                        sbInvoices.Append(" AND (FORMAT(YEAR(IMPOUND_START), '000#') & FORMAT(MONTH(IMPOUND_START), '0#') & FORMAT(DAY(IMPOUND_START), '0#')) BETWEEN '" & SY & SM & SD & "' AND '" & EY & EM & ED & "' ORDER BY tbl_IMPOUNDS.INVOICE_NUMBER")
                        TowAdminGlobal.SQLSelectClause = "SELECT " & TowAdminGlobal.FieldList_qry_IMPOUND_PRINT_DATA() & " FROM qry_IMPOUND_PRINT_DATA WHERE (BILLING_NAME = '" & billing_name & "') AND (FORMAT(YEAR(IMPOUND_START), '000#') & FORMAT(MONTH(IMPOUND_START), '0#') & FORMAT(DAY(IMPOUND_START), '0#')) BETWEEN '" & SY & SM & SD & "' AND '" & EY & EM & ED & "' ORDER BY tbl_IMPOUNDS.INVOICE_NUMBER"
                    Case "SQL"
                        'CONVERT(VARCHAR, Impound_start, 112)  --  " Returns 'YYYYMMDD'
                        sbInvoices.Append(" AND (CONVERT(VARCHAR, IMPOUND_START, 112)) BETWEEN '" & SY & SM & SD & "' AND '" & EY & EM & ED & "' ORDER BY INVOICE_NUMBER")
                        TowAdminGlobal.SQLSelectClause = "SELECT " & TowAdminGlobal.FieldList_qry_IMPOUND_PRINT_DATA() & " FROM qry_IMPOUND_PRINT_DATA WHERE (BILLING_NAME = '" & billing_name & "') AND (CONVERT(VARCHAR, IMPOUND_START, 112)) BETWEEN '" & SY & SM & SD & "' AND '" & EY & EM & ED & "' ORDER BY INVOICE_NUMBER"
                    Case Else
                        sbInvoices.Append(" AND (FORMAT(YEAR(IMPOUND_START), '000#') & FORMAT(MONTH(IMPOUND_START), '0#') & FORMAT(DAY(IMPOUND_START), '0#')) BETWEEN '" & SY & SM & SD & "' AND '" & EY & EM & ED & "' ORDER BY tbl_IMPOUNDS.INVOICE_NUMBER")
                        TowAdminGlobal.SQLSelectClause = "SELECT " & TowAdminGlobal.FieldList_qry_IMPOUND_PRINT_DATA() & " FROM qry_IMPOUND_PRINT_DATA WHERE (BILLING_NAME = '" & billing_name & "') AND (FORMAT(YEAR(IMPOUND_START), '000#') & FORMAT(MONTH(IMPOUND_START), '0#') & FORMAT(DAY(IMPOUND_START), '0#')) BETWEEN '" & SY & SM & SD & "' AND '" & EY & EM & ED & "' ORDER BY tbl_IMPOUNDS.INVOICE_NUMBER"
                End Select
            End If
            ' Assigned after the Select so the global holds the fully built clause.
            TowAdminGlobal.SQLWhereClause = sbInvoices.ToString()

            ' FL, TX and WA leave StateSQL as it was. CA and IN load a lien-table query joined to
            ' qry_IMPOUND_INFO, and every other state clears it.
            Select Case TowAdminWA.StateName
                Case "FL", "TX", "WA"

                Case "CA"
                    TowAdminGlobal.StateSQL = "SELECT " & TowAdminGlobal.FieldList_tbl_LIEN_CA() & " FROM tbl_LIEN_CA INNER JOIN qry_IMPOUND_INFO ON qry_IMPOUND_INFO.INVOICE_NUMBER = tbl_LIEN_CA.CA_INVOICE_NUMBER WHERE INVOICE_NUMBER = 'XXX' ORDER BY INVOICE_NUMBER"
                Case "IN"
                    TowAdminGlobal.StateSQL = "SELECT " & TowAdminGlobal.FieldList_tbl_LIEN_IN() & " FROM tbl_LIEN_IN INNER JOIN qry_IMPOUND_INFO ON qry_IMPOUND_INFO.INVOICE_NUMBER = tbl_LIEN_IN.IN_INVOICE_NUMBER WHERE INVOICE_NUMBER = 'XXX' ORDER BY INVOICE_NUMBER"
                Case Else
                    TowAdminGlobal.StateSQL = ""
            End Select

            ' ShowDialog blocks until the report form closes, so Dispose runs only afterwards.
            Dim printView = New PRINT_VIEW
            printView.ShowDialog(Me)
            printView.Dispose()

        ElseIf lvwCustomerList.SelectedItems.Count > 1 Then
            Dim xProcessing As ClassXProcessing
            ' WorkingBit stays True until the process count drops back to zero at the end of the
            ' batch.
            TowAdminGlobal.WorkingBit = True

            ' XProcessCount counts overlapping uses of the processing object. Only when the count
            ' is 1 are the splash values reset and Start called; otherwise an instance is only
            ' constructed.
            TowAdminGlobal.XProcessCount += 1                                    ' Increment XProcess Count
            xProcessing = New ClassXProcessing(10)                                 ' Initialize XProcessing Object and Assign a Unique Process ID
            If TowAdminGlobal.XProcessCount <= 1 Then
                TowAdminGlobal.XProcessCount = 1
                TowAdminGlobal.SplashProgressMax = 100
                TowAdminGlobal.SplashProgress = 1
                xProcessing.Start()
            End If
            TowAdminGlobal.AppendSB("Printing Selected Statements, One Moment Please...")

            Dim sbInvoices As New StringBuilder
            Dim Customer_Name As String
            Dim x, q As Integer               ' variables
            q = 0
            x = lvwCustomerList.SelectedItems.Count
            ' Count is above 1 here, so the max is always set. Progress starts at 1 and gains 1
            ' per customer, so with 3 customers the max is 4 and progress ends at 4.
            If x > 0 Then TowAdminGlobal.SplashProgressMax = x + 1

            '   Standard Invoice Printing
            TowAdminGlobal.PrintPrev = False
            ' PrintCount is set back to 1 before the first statement of each batch.
            TowAdminGlobal.PrintCount = 1       ' reset Print Count for this batch
            TowAdminGlobal.PrintDS = "IMPDS"
            TowAdminGlobal.ReportType = "CR_XI_BILLING_STATEMENT_IMPOUND"
            TowAdminGlobal.ReportSource = "CR_XI_BILLING_STATEMENT_IMPOUND.rpt"

            ' The state query does not depend on the customer, so it is set once before the loop.
            Select Case TowAdminWA.StateName
                Case "FL", "TX", "WA"

                Case "CA"
                    TowAdminGlobal.StateSQL = "SELECT " & TowAdminGlobal.FieldList_tbl_LIEN_CA() & " FROM tbl_LIEN_CA INNER JOIN qry_IMPOUND_INFO ON qry_IMPOUND_INFO.INVOICE_NUMBER = tbl_LIEN_CA.CA_INVOICE_NUMBER WHERE INVOICE_NUMBER = 'XXX' ORDER BY INVOICE_NUMBER"
                Case "IN"
                    TowAdminGlobal.StateSQL = "SELECT " & TowAdminGlobal.FieldList_tbl_LIEN_IN() & " FROM tbl_LIEN_IN INNER JOIN qry_IMPOUND_INFO ON qry_IMPOUND_INFO.INVOICE_NUMBER = tbl_LIEN_IN.IN_INVOICE_NUMBER WHERE INVOICE_NUMBER = 'XXX' ORDER BY INVOICE_NUMBER"
                Case Else
                    TowAdminGlobal.StateSQL = ""
            End Select

            ' One statement is printed per selected customer, in SelectedItems order, with q
            ' indexing the current item.
            While q < x
                ' In this path the name goes through SQLStringPrepSQL before it is quoted into the
                ' clause.
                Customer_Name = TowAdminGlobal.SQLStringPrepSQL(lvwCustomerList.SelectedItems(q).Text)
                ' The builder is emptied at the end of every pass, so this insert starts a fresh
                ' clause for each customer.
                sbInvoices.Insert(0, " WHERE (BILLING_NAME = '")
                sbInvoices.Append(Customer_Name)
                sbInvoices.Append("')")
                ' The same rule applies as in the single-customer branch: today's date in the
                ' starting picker means no lower bound. The clause is rebuilt with this customer's
                ' name.
                If dtpStartingDate.Text = FormatDateTime(Now(), DateFormat.ShortDate) Then
                    Select Case TowAdminGlobal.SQL_DatabaseType
                        Case "MDE"
                            sbInvoices.Append(" AND (FORMAT(YEAR(IMPOUND_START), '000#') & FORMAT(MONTH(IMPOUND_START), '0#') & FORMAT(DAY(IMPOUND_START), '0#')) <= '" & EY & EM & ED & "' ORDER BY tbl_IMPOUNDS.INVOICE_NUMBER")
                            TowAdminGlobal.SQLSelectClause = "SELECT " & TowAdminGlobal.FieldList_qry_IMPOUND_PRINT_DATA() & " FROM qry_IMPOUND_PRINT_DATA WHERE (BILLING_NAME = '" & Customer_Name & "') AND (FORMAT(YEAR(IMPOUND_START), '000#') & FORMAT(MONTH(IMPOUND_START), '0#') & FORMAT(DAY(IMPOUND_START), '0#')) <= '" & EY & EM & ED & "' ORDER BY tbl_IMPOUNDS.INVOICE_NUMBER"
                        Case "SQL"
                            'CONVERT(VARCHAR, Impound_start, 112)  --  " Returns 'YYYYMMDD'
                            sbInvoices.Append(" AND (CONVERT(VARCHAR, IMPOUND_START, 112)) <= '" & EY & EM & ED & "' ORDER BY INVOICE_NUMBER")
                            TowAdminGlobal.SQLSelectClause = "SELECT " & TowAdminGlobal.FieldList_qry_IMPOUND_PRINT_DATA() & " FROM qry_IMPOUND_PRINT_DATA WHERE (BILLING_NAME = '" & Customer_Name & "') AND (CONVERT(VARCHAR, IMPOUND_START, 112)) <= '" & EY & EM & ED & "' ORDER BY INVOICE_NUMBER"
                        Case Else
                            sbInvoices.Append(" AND (FORMAT(YEAR(IMPOUND_START), '000#') & FORMAT(MONTH(IMPOUND_START), '0#') & FORMAT(DAY(IMPOUND_START), '0#')) <= '" & EY & EM & ED & "' ORDER BY tbl_IMPOUNDS.INVOICE_NUMBER")
                            TowAdminGlobal.SQLSelectClause = "SELECT " & TowAdminGlobal.FieldList_qry_IMPOUND_PRINT_DATA() & " FROM qry_IMPOUND_PRINT_DATA WHERE (BILLING_NAME = '" & Customer_Name & "') AND (FORMAT(YEAR(IMPOUND_START), '000#') & FORMAT(MONTH(IMPOUND_START), '0#') & FORMAT(DAY(IMPOUND_START), '0#')) <= '" & EY & EM & ED & "' ORDER BY tbl_IMPOUNDS.INVOICE_NUMBER"
                    End Select
                Else
                    Select Case TowAdminGlobal.SQL_DatabaseType
                        Case "MDE"
                            sbInvoices.Append(" AND (FORMAT(YEAR(IMPOUND_START), '000#') & FORMAT(MONTH(IMPOUND_START), '0#') & FORMAT(DAY(IMPOUND_START), '0#')) BETWEEN '" & SY & SM & SD & "' AND '" & EY & EM & ED & "' ORDER BY tbl_IMPOUNDS.INVOICE_NUMBER")
                            TowAdminGlobal.SQLSelectClause = "SELECT " & TowAdminGlobal.FieldList_qry_IMPOUND_PRINT_DATA() & " FROM qry_IMPOUND_PRINT_DATA WHERE (BILLING_NAME = '" & Customer_Name & "') AND (FORMAT(YEAR(IMPOUND_START), '000#') & FORMAT(MONTH(IMPOUND_START), '0#') & FORMAT(DAY(IMPOUND_START), '0#')) BETWEEN '" & SY & SM & SD & "' AND '" & EY & EM & ED & "' ORDER BY tbl_IMPOUNDS.INVOICE_NUMBER"
                        Case "SQL"
                            'CONVERT(VARCHAR, Impound_start, 112)  --  " Returns 'YYYYMMDD'
                            sbInvoices.Append(" AND (CONVERT(VARCHAR, IMPOUND_START, 112)) BETWEEN '" & SY & SM & SD & "' AND '" & EY & EM & ED & "' ORDER BY INVOICE_NUMBER")
                            TowAdminGlobal.SQLSelectClause = "SELECT " & TowAdminGlobal.FieldList_qry_IMPOUND_PRINT_DATA() & " FROM qry_IMPOUND_PRINT_DATA WHERE (BILLING_NAME = '" & Customer_Name & "') AND (CONVERT(VARCHAR, IMPOUND_START, 112)) BETWEEN '" & SY & SM & SD & "' AND '" & EY & EM & ED & "' ORDER BY INVOICE_NUMBER"
                        Case Else
                            sbInvoices.Append(" AND (FORMAT(YEAR(IMPOUND_START), '000#') & FORMAT(MONTH(IMPOUND_START), '0#') & FORMAT(DAY(IMPOUND_START), '0#')) BETWEEN '" & SY & SM & SD & "' AND '" & EY & EM & ED & "' ORDER BY tbl_IMPOUNDS.INVOICE_NUMBER")
                            TowAdminGlobal.SQLSelectClause = "SELECT " & TowAdminGlobal.FieldList_qry_IMPOUND_PRINT_DATA() & " FROM qry_IMPOUND_PRINT_DATA WHERE (BILLING_NAME = '" & Customer_Name & "') AND (FORMAT(YEAR(IMPOUND_START), '000#') & FORMAT(MONTH(IMPOUND_START), '0#') & FORMAT(DAY(IMPOUND_START), '0#')) BETWEEN '" & SY & SM & SD & "' AND '" & EY & EM & ED & "' ORDER BY tbl_IMPOUNDS.INVOICE_NUMBER"
                    End Select
                End If

                ' Assigned inside the loop so that each dialog sees the current customer's clause.
                TowAdminGlobal.SQLWhereClause = sbInvoices.ToString()

                ' A new PRINT_VIEW is created for each customer and shown modally, so the
                ' statements run one after another.
                Dim printView As New PRINT_VIEW
                printView.ShowDialog(Me)
                printView.Dispose()

                q += 1
                TowAdminGlobal.SplashProgress += 1
                ' Clearing the builder is required, because otherwise the next Insert(0, ...)
                ' would put the new WHERE in front of the previous customer's full clause.
                sbInvoices.Remove(0, sbInvoices.Length)
            End While
            TowAdminGlobal.AppendSB("Print Complete")
            TowAdminGlobal.LogGSB()

            ' This decrement pairs with the increment at the start of the batch. Only when the
            ' count reaches zero are WorkingBit cleared and the instance released, with GC.Collect
            ' forcing a collection.
            TowAdminGlobal.XProcessCount -= 1      ' Decrement XProcess Count
            If TowAdminGlobal.XProcessCount <= 0 Then
                TowAdminGlobal.XProcessCount = 0
                TowAdminGlobal.WorkingBit = False
                xProcessing = Nothing                                               ' Terminate XProcessing Instance
                GC.Collect()
            End If
        Else
            ' Reached when nothing is selected, and SQLWhereClause stays empty from the reset at
            ' the top.
            MsgBox("No Customer Account Selected", MsgBoxStyle.OkOnly, "No Customer Account Selected")
        End If
    End Sub
End Class
