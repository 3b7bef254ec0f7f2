Imports System.Drawing.Printing

Imports Microsoft.VisualBasic.ApplicationServices
Imports System.Data.OleDb
Imports CrystalDecisions.CrystalReports
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Imports System.Windows.Forms.DialogResult
Imports System.Runtime.InteropServices
Imports System.Data.SqlClient

Partial Public Class BillingSoA
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds DS_IMP_Print_Data2 as the statement's invoice list. It takes impound invoices whose
    ''' start date falls in the picked range, for one billing name or for all names when BillingName
    ''' is "*". It keeps only those whose computed lien still has more than half a cent due after
    ''' payments and collections. Failures in each stage are logged and shown, but the method always
    ''' runs to the end and leaves XProcessCount balanced.
    ''' </summary>
    Private Sub FilterBalanceDue_IMP(ByVal BillingName As String)
        ' XProcessCount counts nested working calls. Only the outermost call resets the splash
        ' progress and starts the progress display. Only the matching final decrement at the end
        ' clears WorkingBit.
        TowAdminGlobal.WorkingBit = True
        ' The increment comes before the test below, so the first caller sees exactly 1 and does
        ' the setup, while a call made during another working call sees 2 or more and skips it.
        ' Example: an outer run lifts the count from 0 to 1 and starts the display; a nested run
        ' lifts it to 2, leaves the display alone, and its own decrement at the end only brings it
        ' back to 1.
        TowAdminGlobal.XProcessCount += 1
        ' A ClassXProcessing instance is built on every call but started only by the outermost
        ' one. Nested calls keep using the display that is already running.
        Dim xProcess As New ClassXProcessing(10)
        ' A count below 1 after the increment can only come from unbalanced earlier calls. It is
        ' forced to 1 so that the decrement at the end brings it back to 0.
        If TowAdminGlobal.XProcessCount <= 1 Then
            ' In the normal outermost case the increment has just produced exactly 1, so this
            ' assignment changes nothing there.
            TowAdminGlobal.XProcessCount = 1
            ' A provisional maximum of 100 is used until the invoice count is known. After the
            ' fill it is replaced by that count plus one, unless the fill returned no rows.
            TowAdminGlobal.SplashProgressMax = 100
            ' Progress starts at 1, not 0, and the scan adds one per invoice. With N invoices it
            ' therefore ends at N + 1, the same figure that is later set as the maximum.
            TowAdminGlobal.SplashProgress = 1
            ' Both progress values are already in place when Start is called.
            xProcess.Start()
        End If
        ' Nothing later in this method reads SQLWhereClause, because the filter goes straight into
        ' the adapter's CommandText. This line only resets the shared value for any other code
        ' that reads it.
        TowAdminGlobal.SQLWhereClause = ""

        ' The six parts are held as String because they are joined into text keys. DatePart
        ' returns a number that becomes its plain decimal text on assignment, so month 3 arrives
        ' as "3" and needs the padding below.
        Dim sIM_StartDay As String
        Dim sIM_StartMonth As String
        Dim sIM_StartYear As String
        Dim sIM_CloseDay As String
        Dim sIM_CloseMonth As String
        Dim sIM_CloseYear As String
        ' The picker dates are split into parts so they can be rebuilt as an eight-character
        ' yyyymmdd key that compares as text in date order. The year is used unpadded, which holds
        ' for four-digit years.
        sIM_StartDay = DateAndTime.DatePart(DateInterval.Day, dtpStartingDate.Value)
        ' Month comes back as 1 to 12 and day as 1 to 31, so before padding each part is one or
        ' two digits.
        sIM_StartMonth = DateAndTime.DatePart(DateInterval.Month, dtpStartingDate.Value)
        ' The year text goes in front of month and day. That order is what makes a plain text
        ' comparison of two keys follow calendar order.
        sIM_StartYear = DateAndTime.DatePart(DateInterval.Year, dtpStartingDate.Value)
        ' The closing parts end every generated WHERE clause, including the two forms that ignore
        ' the starting date. The starting parts are built even when they go unused.
        sIM_CloseDay = DateAndTime.DatePart(DateInterval.Day, dtpClosingDate.Value)
        sIM_CloseMonth = DateAndTime.DatePart(DateInterval.Month, dtpClosingDate.Value)
        sIM_CloseYear = DateAndTime.DatePart(DateInterval.Year, dtpClosingDate.Value)
        ' Day and month must be two digits or the text comparison goes wrong. Month 3 becomes
        ' "03", so "0305" sorts before "1201". Unpadded, "3" would compare greater than "12".
        If CDbl(sIM_StartDay) < 10 Then sIM_StartDay = "0" & sIM_StartDay
        ' CDbl turns the text back into a number only for this test. A value of 10 or more is left
        ' alone, so day 9 becomes "09" and day 10 stays "10".
        If CDbl(sIM_StartMonth) < 10 Then sIM_StartMonth = "0" & sIM_StartMonth
        ' The closing day and month get the same padding. Day 1 of month 12 becomes "01" and "12",
        ' giving a key that ends in "1201".
        If CDbl(sIM_CloseDay) < 10 Then sIM_CloseDay = "0" & sIM_CloseDay
        ' After this line every day and month part is exactly two characters, so each key is the
        ' year text followed by four digits.
        If CDbl(sIM_CloseMonth) < 10 Then sIM_CloseMonth = "0" & sIM_CloseMonth


        ' This is the first status line of the run. The error handlers further down add their
        ' details through the same AppendSB calls and follow them with LogGSB.
        TowAdminGlobal.AppendSB("Searching for invoices with active balances...")

        ' The "*" queries have no placeholder, so any parameter left from an earlier run must be
        ' removed. The named branch adds exactly one.
        DA_Print_Data.SelectCommand.Parameters.Clear()

        ' "*" selects every billing name. Any other value, including an empty string, is matched
        ' exactly against BILLING_NAME.
        If BillingName = "*" Then
            ' A starting date still equal to today is treated as not chosen. Only the closing date
            ' then bounds the range, so every invoice that started on or before it is taken. The
            ' test compares the short-date text of the picker's Text with that of Now.
            If FormatDateTime(dtpStartingDate.Text, DateFormat.ShortDate) = FormatDateTime(Now, DateFormat.ShortDate) Then
                ' Each database type builds the same yyyymmdd key on the server. Access uses
                ' FORMAT on year, month and day; SQL Server uses CONVERT style 112. Both drop the
                ' time of day, so the whole closing day is included. Any type other than "MDE" or
                ' "SQL" gets the Access form.
                Select Case TowAdminGlobal.SQL_DatabaseType
                    ' In Access, FORMAT with '000#' pads the year to four digits and '0#' pads
                    ' month and day to two. The server-side key therefore has the same layout as
                    ' the client key; for example, month 3 becomes "03" on both sides.
                    Case "MDE"
                        ' The key is put into the text as a quoted literal made only of the digits
                        ' built above. ORDER BY INVOICE_NUMBER fixes the order in which the scan
                        ' walks the rows, and so the order in which surviving rows are copied into
                        ' DS_IMP_Print_Data2.
                        DA_Print_Data.SelectCommand.CommandText = "SELECT " & TowAdminGlobal.FieldList_qry_IMPOUND_PRINT_DATA() &
                                                          " FROM qry_IMPOUND_PRINT_DATA WHERE (FORMAT(YEAR(IMPOUND_START), '000#') & FORMAT(MONTH(IMPOUND_START), '0#') & FORMAT(DAY(IMPOUND_START), '0#')) <= '" &
                                                          sIM_CloseYear & sIM_CloseMonth & sIM_CloseDay &
                                                          "' ORDER BY INVOICE_NUMBER"
                    ' CONVERT style 112 already yields year, month and day with no separators and
                    ' with two-digit month and day, so the server does no extra padding in this
                    ' form.
                    Case "SQL"
                        ' The closing key here is the same string used in the Access text, so both
                        ' database types compare against identical digits.
                        DA_Print_Data.SelectCommand.CommandText = "SELECT " & TowAdminGlobal.FieldList_qry_IMPOUND_PRINT_DATA() &
                                                          " FROM qry_IMPOUND_PRINT_DATA WHERE (CONVERT(VARCHAR, IMPOUND_START, 112)) <= '" &
                                                          sIM_CloseYear & sIM_CloseMonth & sIM_CloseDay &
                                                          "' ORDER BY INVOICE_NUMBER"
                    ' This arm produces the same text as the "MDE" arm, character for character.
                    Case Else
                        DA_Print_Data.SelectCommand.CommandText = "SELECT " & TowAdminGlobal.FieldList_qry_IMPOUND_PRINT_DATA() &
                                                          " FROM qry_IMPOUND_PRINT_DATA WHERE (FORMAT(YEAR(IMPOUND_START), '000#') & FORMAT(MONTH(IMPOUND_START), '0#') & FORMAT(DAY(IMPOUND_START), '0#')) <= '" &
                                                          sIM_CloseYear & sIM_CloseMonth & sIM_CloseDay &
                                                          "' ORDER BY INVOICE_NUMBER"
                End Select
            Else
                ' BETWEEN is inclusive at both ends, so invoices that start on the starting day or
                ' on the closing day are both taken.
                Select Case TowAdminGlobal.SQL_DatabaseType
                    ' If the starting key is later than the closing key, BETWEEN matches nothing.
                    ' Picking a start after the close then gives an empty selection rather than an
                    ' error.
                    Case "MDE"
                        ' Example: a start of month 3 day 5 and a close of month 12 day 1 in the
                        ' same year give keys ending "0305" and "1201". An invoice starting on
                        ' month 6 day 10 has a key ending "0610", which lies between them as text.
                        DA_Print_Data.SelectCommand.CommandText = "SELECT " & TowAdminGlobal.FieldList_qry_IMPOUND_PRINT_DATA() &
                                                          " FROM qry_IMPOUND_PRINT_DATA WHERE (FORMAT(YEAR(IMPOUND_START), '000#') & FORMAT(MONTH(IMPOUND_START), '0#') & FORMAT(DAY(IMPOUND_START), '0#')) BETWEEN '" &
                                                          sIM_StartYear & sIM_StartMonth & sIM_StartDay & "' AND '" &
                                                          sIM_CloseYear & sIM_CloseMonth & sIM_CloseDay &
                                                          "' ORDER BY INVOICE_NUMBER"
                    ' This is the two-sided range for SQL Server. It applies CONVERT style 112 to
                    ' IMPOUND_START and uses the same two keys as the Access text.
                    Case "SQL"
                        ' The starting key comes first and the closing key second, matching the
                        ' lower and upper bounds that BETWEEN expects.
                        DA_Print_Data.SelectCommand.CommandText = "SELECT " & TowAdminGlobal.FieldList_qry_IMPOUND_PRINT_DATA() &
                                                          " FROM qry_IMPOUND_PRINT_DATA WHERE (CONVERT(VARCHAR, IMPOUND_START, 112)) BETWEEN '" &
                                                          sIM_StartYear & sIM_StartMonth & sIM_StartDay & "' AND '" &
                                                          sIM_CloseYear & sIM_CloseMonth & sIM_CloseDay &
                                                          "' ORDER BY INVOICE_NUMBER"
                    ' This arm is again the Access form, used for any database type other than
                    ' "SQL".
                    Case Else
                        DA_Print_Data.SelectCommand.CommandText = "SELECT " & TowAdminGlobal.FieldList_qry_IMPOUND_PRINT_DATA() &
                                                          " FROM qry_IMPOUND_PRINT_DATA WHERE (FORMAT(YEAR(IMPOUND_START), '000#') & FORMAT(MONTH(IMPOUND_START), '0#') & FORMAT(DAY(IMPOUND_START), '0#')) BETWEEN '" &
                                                          sIM_StartYear & sIM_StartMonth & sIM_StartDay & "' AND '" &
                                                          sIM_CloseYear & sIM_CloseMonth & sIM_CloseDay &
                                                          "' ORDER BY INVOICE_NUMBER"
                End Select
            End If
        Else
            ' OLE DB binds "?" by position, not by name. Each named-branch query has exactly one
            ' placeholder, for BILLING_NAME, while the dates are concatenated in as digits. Adding
            ' the parameter before CommandText is set works because the collection does not depend
            ' on the text.
            DA_Print_Data.SelectCommand.Parameters.AddWithValue("?", BillingName)
            ' This is the same today test as in the "*" branch. It compares short-date text, so
            ' only the calendar day counts and the time of day in Now plays no part.
            If FormatDateTime(dtpStartingDate.Text, DateFormat.ShortDate) = FormatDateTime(Now, DateFormat.ShortDate) Then
                ' Each text in this branch is the matching "*" text with "(BILLING_NAME = ?) AND"
                ' placed in front of the date test. The parameter added just above fills that
                ' placeholder.
                Select Case TowAdminGlobal.SQL_DatabaseType
                    Case "MDE"
                        ' The placeholder comes before the date literal and is the only "?" in the
                        ' text, so the single positional parameter lines up with it.
                        DA_Print_Data.SelectCommand.CommandText = "SELECT " & TowAdminGlobal.FieldList_qry_IMPOUND_PRINT_DATA() &
                                                          " FROM qry_IMPOUND_PRINT_DATA WHERE (BILLING_NAME = ?) AND (FORMAT(YEAR(IMPOUND_START), '000#') & FORMAT(MONTH(IMPOUND_START), '0#') & FORMAT(DAY(IMPOUND_START), '0#')) <= '" &
                                                          sIM_CloseYear & sIM_CloseMonth & sIM_CloseDay &
                                                          "' ORDER BY INVOICE_NUMBER"
                    ' The SQL Server form with a billing name uses the same name placeholder and
                    ' the same style 112 key as its "*" counterpart.
                    Case "SQL"
                        DA_Print_Data.SelectCommand.CommandText = "SELECT " & TowAdminGlobal.FieldList_qry_IMPOUND_PRINT_DATA() &
                                                          " FROM qry_IMPOUND_PRINT_DATA WHERE (BILLING_NAME = ?) AND (CONVERT(VARCHAR, IMPOUND_START, 112)) <= '" &
                                                          sIM_CloseYear & sIM_CloseMonth & sIM_CloseDay &
                                                          "' ORDER BY INVOICE_NUMBER"
                    ' This arm is identical to the "MDE" arm of this branch.
                    Case Else
                        DA_Print_Data.SelectCommand.CommandText = "SELECT " & TowAdminGlobal.FieldList_qry_IMPOUND_PRINT_DATA() &
                                                          " FROM qry_IMPOUND_PRINT_DATA WHERE (BILLING_NAME = ?) AND (FORMAT(YEAR(IMPOUND_START), '000#') & FORMAT(MONTH(IMPOUND_START), '0#') & FORMAT(DAY(IMPOUND_START), '0#')) <= '" &
                                                          sIM_CloseYear & sIM_CloseMonth & sIM_CloseDay &
                                                          "' ORDER BY INVOICE_NUMBER"
                End Select
            Else
                ' With a named billing name and both dates chosen, BILLING_NAME must equal the
                ' argument exactly and the start key must fall inside the inclusive range.
                Select Case TowAdminGlobal.SQL_DatabaseType
                    Case "MDE"
                        DA_Print_Data.SelectCommand.CommandText = "SELECT " & TowAdminGlobal.FieldList_qry_IMPOUND_PRINT_DATA() &
                                                          " FROM qry_IMPOUND_PRINT_DATA WHERE (BILLING_NAME = ?) AND (FORMAT(YEAR(IMPOUND_START), '000#') & FORMAT(MONTH(IMPOUND_START), '0#') & FORMAT(DAY(IMPOUND_START), '0#')) BETWEEN '" &
                                                              sIM_StartYear & sIM_StartMonth & sIM_StartDay & "' AND '" &
                                                              sIM_CloseYear & sIM_CloseMonth & sIM_CloseDay &
                                                              "' ORDER BY INVOICE_NUMBER"
                    ' This is the SQL Server text for a named billing name over a two-sided range.
                    ' It has one placeholder followed by the two literal keys.
                    Case "SQL"
                        DA_Print_Data.SelectCommand.CommandText = "SELECT " & TowAdminGlobal.FieldList_qry_IMPOUND_PRINT_DATA() &
                                                          " FROM qry_IMPOUND_PRINT_DATA WHERE (BILLING_NAME = ?) AND (CONVERT(VARCHAR, IMPOUND_START, 112)) BETWEEN '" &
                                                          sIM_StartYear & sIM_StartMonth & sIM_StartDay & "' AND '" &
                                                          sIM_CloseYear & sIM_CloseMonth & sIM_CloseDay &
                                                          "' ORDER BY INVOICE_NUMBER"
                    ' This arm repeats the Access text used by the "MDE" arm.
                    Case Else
                        DA_Print_Data.SelectCommand.CommandText = "SELECT " & TowAdminGlobal.FieldList_qry_IMPOUND_PRINT_DATA() &
                                                          " FROM qry_IMPOUND_PRINT_DATA WHERE (BILLING_NAME = ?) AND (FORMAT(YEAR(IMPOUND_START), '000#') & FORMAT(MONTH(IMPOUND_START), '0#') & FORMAT(DAY(IMPOUND_START), '0#')) BETWEEN '" &
                                                              sIM_StartYear & sIM_StartMonth & sIM_StartDay & "' AND '" &
                                                              sIM_CloseYear & sIM_CloseMonth & sIM_CloseDay &
                                                              "' ORDER BY INVOICE_NUMBER"
                End Select
            End If
        End If
        ' A failure here is reported but not rethrown. The scan below then runs over whatever rows
        ' DS_IMP_Print_Data3 holds, possibly none.
        Try
            ' This status line is written before any database work, so a failure logged under
            ' stage (1) appears after it.
            TowAdminGlobal.AppendSB("Initializing the Database...")
            ' DataAdapter.Fill leaves a connection open if it finds it open. Because this
            ' connection is opened here before the fills, closing it is left to the Finally block.
            OleDbConnection1.Open()
            ' Fill adds to rows already in the table. Clearing first keeps rows from an earlier
            ' selection out of this one.
            DS_IMP_Print_Data3.Clear()
            ' The scan below reads the result through the qry_IMPOUND_PRINT_DATA table of this
            ' set, indexed by row position.
            DA_Print_Data.Fill(DS_IMP_Print_Data3)
            ' DataSet.Clear above empties every table in the set. This fill therefore also starts
            ' from empty instead of adding to data from an earlier run.
            DA_tbl_VERSIONS.Fill(DS_IMP_Print_Data3)
            ' This load sits in the same Try as the fills. If it throws, the failure is reported
            ' as stage (1), and the rows already filled above are kept.
            Load_tbl_RC_DATA("", True)
        Catch ex As Exception
            ' The number in brackets names the stage: (1) loading, (2) lien tables, (3) one
            ' invoice, and (4) the scan loop as a whole. A log entry therefore shows where the run
            ' failed.
            TowAdminGlobal.AppendSB(Me.Name.ToString & ": FilterBalanceDue_IMP (1)")
            TowAdminGlobal.AppendSB("Message: " & ex.Message)
            TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
            ' LogGSB is called once the tag, message and stack trace have all been added, and
            ' before the message box opens.
            TowAdminGlobal.LogGSB()
            ' Both pause flags are raised only while the modal message box is open and lowered as
            ' soon as it closes. The same pattern repeats in each handler below.
            TowAdminGlobal.ProcessingPause = True
            TowAdminGlobal.SplashPause = True

            ' MsgBox is modal and returns only when the user presses OK, so the whole run waits
            ' here. The title is the form's caption followed by " Error".
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine _
                    & ex.Message & vbNewLine _
                    & ex.StackTrace, vbOKOnly, Me.Text.ToString & " Error")
            ' The flags are lowered in the reverse order of raising: SplashPause first, then
            ' ProcessingPause.
            TowAdminGlobal.SplashPause = False
            TowAdminGlobal.ProcessingPause = False
        Finally
            ' The connection is closed and the parameter cleared even after a failure, so the
            ' adapter starts clean on its next use.
            TowAdminGlobal.AppendSB("Initialization Complete")
            ' OleDbConnection.Close does nothing on a connection that is already closed, so this
            ' line does not throw when Open itself failed.
            OleDbConnection1.Close()
            DA_Print_Data.SelectCommand.Parameters.Clear()
        End Try

        ' sA10 is the row count at this point. The scan loop then indexes DS_IMP_Print_Data3 rows
        ' 0 to sA10 - 1 directly.
        BindingContext(DS_IMP_Print_Data3, "qry_IMPOUND_PRINT_DATA").Position = 0
        ' The count is read once, before the scan. Rows imported into DS_IMP_Print_Data2 do not
        ' change it, because that is a different set.
        Dim sA10 As Integer
        ' A count of 0 makes the While condition false from the start. No invoice is scanned, and
        ' DS_IMP_Print_Data2 stays empty after its Clear.
        sA10 = BindingContext(DS_IMP_Print_Data3, "qry_IMPOUND_PRINT_DATA").Count
        ' The progress maximum is one more than the row count, so 40 invoices give a maximum of
        ' 41. With no rows, the maximum keeps its earlier value.
        If sA10 > 0 Then TowAdminGlobal.SplashProgressMax = sA10 + 1
        ' sA11 is the row index for the scan and starts at the first row.
        Dim sA11 As Integer = 0

        ' DS_IMP_Print_Data2 receives copies of the rows that still owe money. It is emptied first
        ' so that a rerun does not stack results.
        DS_IMP_Print_Data2.Clear()
        ' This status line marks the start of the lien loads and the scan that follows them.
        TowAdminGlobal.AppendSB("Scanning Invoices...")

        Try
            ' The flag is set here, before the lien loads. It is cleared in the per-invoice
            ' Finally and again in the outer Finally after the scan.
            TowAdminGlobal.KeepDBConnectionOpen = True
            ' Only CA and IN look up per-invoice lien rows during the scan, so only their lien
            ' tables are loaded; other states compute from the impound row alone. If a load fails,
            ' the scan still runs, and invoices without a found lien row take the no-lien branch.
            Select Case TowAdminWA.StateName
                ' For CA, the scan later searches DS_tbl_LIEN_CA1 by CA_INVOICE_NUMBER. The empty
                ' argument is passed to the load as it stands.
                Case "CA"
                    Load_tbl_LIEN_CA("")
                ' For IN, the scan later searches DS_tbl_LIEN_IN1 by IN_INVOICE_NUMBER.
                Case "IN"
                    Load_tbl_LIEN_IN("")
            End Select
        Catch ex As Exception
            ' The stage (2) report carries no invoice number, because no row is being processed
            ' yet.
            TowAdminGlobal.AppendSB(Me.Name.ToString & ": FilterBalanceDue_IMP (2)")
            TowAdminGlobal.AppendSB("Message: " & ex.Message)
            TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
            TowAdminGlobal.LogGSB()
            TowAdminGlobal.ProcessingPause = True
            TowAdminGlobal.SplashPause = True
            ' Unlike stage (3), this message names no invoice. After OK is pressed, the scan runs
            ' with whatever lien data did load.
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine _
                    & ex.Message & vbNewLine _
                    & ex.StackTrace, vbOKOnly, Me.Text.ToString & " Error")
            TowAdminGlobal.SplashPause = False
            TowAdminGlobal.ProcessingPause = False
        Finally
            ' This status text is the same as after stage (1), so a normal run logs
            ' "Initialization Complete" twice.
            TowAdminGlobal.AppendSB("Initialization Complete")
            ' The connection is closed here before the scan starts. Each invoice's Finally closes
            ' it again after that invoice.
            OleDbConnection1.Close()
        End Try

        ' The outer Try guards the loop itself. An error inside one invoice is caught by the inner
        ' Try and does not reach this level.
        Try
            ' Each invoice has its own Try. A failing invoice is logged and shown, and the scan
            ' moves on to the next one.
            While sA11 < sA10
                ' Everything done for one invoice sits in this Try, including the lien calculation
                ' and VerifyRCData. A bad row is therefore reported on its own while the loop
                ' carries on.
                Try
                    ' The branch is picked by TowAdminWA.StateName, the same value that chose
                    ' which lien table was loaded above. A value not listed here falls to Case
                    ' Else.
                    Select Case TowAdminWA.StateName
                        Case "CA"
                            ' For CA, a lien row found for the invoice is copied alone into
                            ' DS_tbl_LIEN_CA2, so tbl_LIEN_CA(0) is that row and its
                            ' CA_INF1126_PRINT feeds CA_StorageTime. Only the first matching row
                            ' is used. The invoice number is quoted as text in the Select filter.
                            If DS_tbl_LIEN_CA1.Tables("tbl_LIEN_CA").Select("CA_INVOICE_NUMBER = '" _
                                    & DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).INVOICE_NUMBER.ToString & "'").Length > 0 Then
                                ' Clearing first keeps index 0 on this invoice's lien row rather
                                ' than one left from an earlier invoice.
                                DS_tbl_LIEN_CA2.Clear()
                                ' ImportRow adds a copy of the found row and leaves
                                ' DS_tbl_LIEN_CA1 unchanged. The same Select filter is evaluated a
                                ' second time here to fetch that row.
                                DS_tbl_LIEN_CA2.tbl_LIEN_CA.ImportRow(DS_tbl_LIEN_CA1.tbl_LIEN_CA.Select("CA_INVOICE_NUMBER = '" _
                                    & DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).INVOICE_NUMBER.ToString & "'")(0))
                                ' The Santa Cruz branch differs from the other in one place only.
                                ' The storage time used inside the tax term is counted from
                                ' IMPOUND_END, while the storage charge itself is still counted
                                ' from IMPOUND_START.
                                If TowAdminWA.CountyName = "SANTA CRUZ" Then
                                    ' AmountOfLien takes, in order: total charge, tax, labour
                                    ' (hourly rate × HoursWorked), storage, mileage (pickup rate ×
                                    ' pickup distance + drop rate × drop distance) and the raw
                                    ' TAX_RATE. The tax argument is TOTAL_TAX plus TAX_RATE/100 of
                                    ' labour, storage and mileage. Example: at TAX_RATE 8.25 with
                                    ' labour 120, storage 90 and mileage 30, tax = TOTAL_TAX + 240
                                    ' × 0.0825 = TOTAL_TAX + 19.80.
                                    If TowAdminWA.BalanceDue(TowAdminWA.AmountOfLien(DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).TOTAL_CHARGE,
                                                DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).TOTAL_TAX + CDbl(DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).AGENCY_HOURLY_RATE) *
                                                TowAdminWA.HoursWorked(DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).IMPOUND_START, DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).IMPOUND_END, DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).AGENCY_FLAT) *
                                                (DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).TAX_RATE / 100) +
                                                CDbl(DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).AGENCY_DAILY_RATE) *
                                                TowAdminWA.CA_StorageTime(DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).INVOICE_NUMBER, DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).IMPOUND_END, CDbl(DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).SALVAGE_VALUE), DS_tbl_LIEN_CA2.tbl_LIEN_CA(0).CA_INF1126_PRINT, DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).REMOVE_STORAGE, DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).RELEASE_DATE, DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).AUCTION_DATE, DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).VEHICLE_LICENSE_STATE, False, FooBarDate) *
                                                (DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).TAX_RATE / 100) + (CSng(DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).PICKUP_RATE) * DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).PICKUP_DISTANCE + CSng(DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).DROP_RATE) * DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).DROP_DISTANCE) * (DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).TAX_RATE / 100),
                                                CDbl(DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).AGENCY_HOURLY_RATE) * TowAdminWA.HoursWorked(DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).IMPOUND_START, DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).IMPOUND_END, DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).AGENCY_FLAT),
                                                CDbl(DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).AGENCY_DAILY_RATE) * TowAdminWA.CA_StorageTime(DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).INVOICE_NUMBER, DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).IMPOUND_START, CDbl(DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).SALVAGE_VALUE), DS_tbl_LIEN_CA2.tbl_LIEN_CA(0).CA_INF1126_PRINT, DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).REMOVE_STORAGE, DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).RELEASE_DATE, DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).AUCTION_DATE, DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).VEHICLE_LICENSE_STATE, False, FooBarDate),
                                                CSng(DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).PICKUP_RATE) * DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).PICKUP_DISTANCE +
                                                CSng(DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).DROP_RATE) * DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).DROP_DISTANCE,
                                                DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).TAX_RATE),
                                                CSng(DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).PAYMENTS_TOTAL),
                                                CSng(DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).COLLECTIONS)) > 0.005 Then _
                                        DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA.ImportRow(DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11))

                                Else
                                    ' Outside Santa Cruz, both storage-time calls count from
                                    ' IMPOUND_START. A row is kept only when BalanceDue of lien,
                                    ' PAYMENTS_TOTAL and COLLECTIONS exceeds 0.005. That threshold
                                    ' treats a leftover under half a cent from the Single and
                                    ' Double arithmetic as paid, and it leaves out zero and
                                    ' negative (overpaid) balances.
                                    If TowAdminWA.BalanceDue(TowAdminWA.AmountOfLien(DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).TOTAL_CHARGE,
                                                DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).TOTAL_TAX + CDbl(DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).AGENCY_HOURLY_RATE) *
                                                TowAdminWA.HoursWorked(DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).IMPOUND_START, DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).IMPOUND_END, DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).AGENCY_FLAT) *
                                                (DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).TAX_RATE / 100) +
                                                CDbl(DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).AGENCY_DAILY_RATE) *
                                                TowAdminWA.CA_StorageTime(DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).INVOICE_NUMBER, DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).IMPOUND_START, CDbl(DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).SALVAGE_VALUE), DS_tbl_LIEN_CA2.tbl_LIEN_CA(0).CA_INF1126_PRINT, DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).REMOVE_STORAGE, DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).RELEASE_DATE, DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).AUCTION_DATE, DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).VEHICLE_LICENSE_STATE, False, FooBarDate) *
                                                (DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).TAX_RATE / 100) + (CSng(DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).PICKUP_RATE) * DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).PICKUP_DISTANCE + CSng(DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).DROP_RATE) * DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).DROP_DISTANCE) * (DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).TAX_RATE / 100),
                                                CDbl(DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).AGENCY_HOURLY_RATE) * TowAdminWA.HoursWorked(DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).IMPOUND_START, DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).IMPOUND_END, DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).AGENCY_FLAT),
                                                CDbl(DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).AGENCY_DAILY_RATE) * TowAdminWA.CA_StorageTime(DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).INVOICE_NUMBER, DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).IMPOUND_START, CDbl(DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).SALVAGE_VALUE), DS_tbl_LIEN_CA2.tbl_LIEN_CA(0).CA_INF1126_PRINT, DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).REMOVE_STORAGE, DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).RELEASE_DATE, DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).AUCTION_DATE, DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).VEHICLE_LICENSE_STATE, False, FooBarDate),
                                                CSng(DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).PICKUP_RATE) * DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).PICKUP_DISTANCE +
                                                CSng(DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).DROP_RATE) * DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).DROP_DISTANCE,
                                                DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).TAX_RATE),
                                                CSng(DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).PAYMENTS_TOTAL),
                                                CSng(DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).COLLECTIONS)) > 0.005 Then _
                                        DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA.ImportRow(DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11))
                                End If
                            Else
                                ' With no lien row for this CA invoice, the fixed date literal is
                                ' passed where the lien-row branch passes CA_INF1126_PRINT. The
                                ' formulas otherwise match that branch, including the Santa Cruz
                                ' split on IMPOUND_END.
                                If TowAdminWA.CountyName = "SANTA CRUZ" Then
                                    ' The storage time in the tax term is counted from
                                    ' IMPOUND_END, while the storage charge is counted from
                                    ' IMPOUND_START. Example: with a daily rate of 25, if the two
                                    ' counts come back as 3 and 4, the tax term uses 75 × TAX_RATE
                                    ' / 100 and the storage charge is 100.
                                    If TowAdminWA.BalanceDue(TowAdminWA.AmountOfLien(DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).TOTAL_CHARGE,
                                                DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).TOTAL_TAX + CDbl(DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).AGENCY_HOURLY_RATE) *
                                                TowAdminWA.HoursWorked(DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).IMPOUND_START, DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).IMPOUND_END, DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).AGENCY_FLAT) *
                                                (DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).TAX_RATE / 100) +
                                                CDbl(DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).AGENCY_DAILY_RATE) *
                                                TowAdminWA.CA_StorageTime(DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).INVOICE_NUMBER, DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).IMPOUND_END, CDbl(DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).SALVAGE_VALUE), #1/1/1901#, DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).REMOVE_STORAGE, DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).RELEASE_DATE, DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).AUCTION_DATE, DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).VEHICLE_LICENSE_STATE, False, FooBarDate) *
                                                (DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).TAX_RATE / 100) + (CSng(DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).PICKUP_RATE) * DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).PICKUP_DISTANCE + CSng(DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).DROP_RATE) * DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).DROP_DISTANCE) * (DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).TAX_RATE / 100),
                                                CDbl(DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).AGENCY_HOURLY_RATE) * TowAdminWA.HoursWorked(DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).IMPOUND_START, DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).IMPOUND_END, DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).AGENCY_FLAT),
                                                CDbl(DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).AGENCY_DAILY_RATE) * TowAdminWA.CA_StorageTime(DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).INVOICE_NUMBER, DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).IMPOUND_START, CDbl(DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).SALVAGE_VALUE), #1/1/1901#, DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).REMOVE_STORAGE, DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).RELEASE_DATE, DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).AUCTION_DATE, DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).VEHICLE_LICENSE_STATE, False, FooBarDate),
                                                CSng(DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).PICKUP_RATE) * DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).PICKUP_DISTANCE +
                                                CSng(DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).DROP_RATE) * DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).DROP_DISTANCE,
                                                DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).TAX_RATE),
                                                CSng(DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).PAYMENTS_TOTAL),
                                                CSng(DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).COLLECTIONS)) > 0.005 Then _
                                        DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA.ImportRow(DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11))
                                Else
                                    ' Mileage is pickup rate × pickup distance plus drop rate ×
                                    ' drop distance, with both rates converted to Single. Example:
                                    ' a rate of 3.50 over 10 plus a rate of 2 over 5 gives 35 + 10
                                    ' = 45, and at TAX_RATE 8 its tax share is 3.60. VB's / always
                                    ' divides in floating point, so 8 / 100 gives 0.08, not 0.
                                    If TowAdminWA.BalanceDue(TowAdminWA.AmountOfLien(DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).TOTAL_CHARGE,
                                                DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).TOTAL_TAX + CDbl(DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).AGENCY_HOURLY_RATE) *
                                                TowAdminWA.HoursWorked(DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).IMPOUND_START, DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).IMPOUND_END, DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).AGENCY_FLAT) *
                                                (DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).TAX_RATE / 100) +
                                                CDbl(DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).AGENCY_DAILY_RATE) *
                                                TowAdminWA.CA_StorageTime(DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).INVOICE_NUMBER, DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).IMPOUND_START, CDbl(DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).SALVAGE_VALUE), #1/1/1901#, DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).REMOVE_STORAGE, DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).RELEASE_DATE, DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).AUCTION_DATE, DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).VEHICLE_LICENSE_STATE, False, FooBarDate) *
                                                (DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).TAX_RATE / 100) + (CSng(DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).PICKUP_RATE) * DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).PICKUP_DISTANCE + CSng(DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).DROP_RATE) * DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).DROP_DISTANCE) * (DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).TAX_RATE / 100),
                                                CDbl(DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).AGENCY_HOURLY_RATE) * TowAdminWA.HoursWorked(DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).IMPOUND_START, DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).IMPOUND_END, DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).AGENCY_FLAT),
                                                CDbl(DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).AGENCY_DAILY_RATE) * TowAdminWA.CA_StorageTime(DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).INVOICE_NUMBER, DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).IMPOUND_START, CDbl(DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).SALVAGE_VALUE), #1/1/1901#, DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).REMOVE_STORAGE, DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).RELEASE_DATE, DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).AUCTION_DATE, DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).VEHICLE_LICENSE_STATE, False, FooBarDate),
                                                CSng(DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).PICKUP_RATE) * DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).PICKUP_DISTANCE +
                                                CSng(DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).DROP_RATE) * DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).DROP_DISTANCE,
                                                DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).TAX_RATE),
                                                CSng(DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).PAYMENTS_TOTAL),
                                                CSng(DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).COLLECTIONS)) > 0.005 Then _
                                        DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA.ImportRow(DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11))
                                End If
                            End If
                        ' FL, TX and IN price storage through StorageDue(storage time, daily rate,
                        ' IMPOUND_END) rather than daily rate × storage time. The same StorageDue
                        ' value is used both as the storage charge and as the base for its tax.
                        Case "FL"
                            ' FL has no lien table in this method, so every FL invoice uses this
                            ' single formula. FL_StorageTime counts from IMPOUND_START and gets
                            ' the salvage value and licence state. Example: if StorageDue returns
                            ' 100 at TAX_RATE 8, storage adds 100 to the lien and 8 to the tax.
                            If TowAdminWA.BalanceDue(TowAdminWA.AmountOfLien(DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).TOTAL_CHARGE,
                                    DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).TOTAL_TAX + CDbl(DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).AGENCY_HOURLY_RATE) *
                                    TowAdminWA.HoursWorked(DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).IMPOUND_START, DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).IMPOUND_END, DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).AGENCY_FLAT) *
                                    (DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).TAX_RATE / 100) +
                                    TowAdminWA.StorageDue(TowAdminWA.FL_StorageTime(DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).INVOICE_NUMBER,
                                                        DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).IMPOUND_START,
                                                        CDbl(DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).SALVAGE_VALUE),
                                                        DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).REMOVE_STORAGE,
                                                        DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).RELEASE_DATE,
                                                        DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).AUCTION_DATE,
                                                        DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).VEHICLE_LICENSE_STATE,
                                                        False, FooBarDate),
                                            CDbl(DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).AGENCY_DAILY_RATE), DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).IMPOUND_END) *
                                    (DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).TAX_RATE / 100) + (CSng(DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).PICKUP_RATE) * DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).PICKUP_DISTANCE + CSng(DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).DROP_RATE) * DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).DROP_DISTANCE) * (DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).TAX_RATE / 100),
                                    CDbl(DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).AGENCY_HOURLY_RATE) * TowAdminWA.HoursWorked(DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).IMPOUND_START, DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).IMPOUND_END, DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).AGENCY_FLAT),
                                    TowAdminWA.StorageDue(TowAdminWA.FL_StorageTime(DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).INVOICE_NUMBER,
                                                    DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).IMPOUND_START,
                                                    CDbl(DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).SALVAGE_VALUE),
                                                    DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).REMOVE_STORAGE,
                                                    DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).RELEASE_DATE,
                                                    DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).AUCTION_DATE,
                                                    DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).VEHICLE_LICENSE_STATE,
                                                    False, FooBarDate),
                                        CDbl(DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).AGENCY_DAILY_RATE), DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).IMPOUND_END),
                                    CSng(DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).PICKUP_RATE) * DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).PICKUP_DISTANCE +
                                    CSng(DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).DROP_RATE) * DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).DROP_DISTANCE,
                                    DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).TAX_RATE),
                                    CSng(DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).PAYMENTS_TOTAL),
                                    CSng(DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).COLLECTIONS)) > 0.005 Then _
                                    DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA.ImportRow(DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11))
                        ' IN computes its lien the same way as FL, with IN_StorageTime in place of
                        ' FL_StorageTime, and with the same StorageDue call taking the daily rate
                        ' and IMPOUND_END.
                        Case "IN"
                            ' For IN, a lien row found for the invoice is copied alone into
                            ' DS_tbl_LIEN_IN2, which is cleared first. Only the first matching row
                            ' is taken.
                            If DS_tbl_LIEN_IN1.Tables("tbl_LIEN_IN").Select("IN_INVOICE_NUMBER = '" _
                                    & DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).INVOICE_NUMBER.ToString & "'").Length > 0 Then

                                DS_tbl_LIEN_IN2.Clear()
                                ' ImportRow places a copy of the first match in DS_tbl_LIEN_IN2
                                ' and leaves DS_tbl_LIEN_IN1 as it was. The filter is evaluated
                                ' again to fetch the row.
                                DS_tbl_LIEN_IN2.tbl_LIEN_IN.ImportRow(DS_tbl_LIEN_IN1.tbl_LIEN_IN.Select("IN_INVOICE_NUMBER = '" _
                                                & DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).INVOICE_NUMBER.ToString & "'")(0))
                                ' HoursWorked is called twice with the same three arguments: once
                                ' for the labour charge, and once inside the tax term, where the
                                ' result is taxed at TAX_RATE / 100. Example: a rate of 60 over 2
                                ' hours gives labour of 120 and, at TAX_RATE 8, tax of 9.60.
                                If TowAdminWA.BalanceDue(TowAdminWA.AmountOfLien(DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).TOTAL_CHARGE,
                                            DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).TOTAL_TAX + CDbl(DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).AGENCY_HOURLY_RATE) *
                                            TowAdminWA.HoursWorked(DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).IMPOUND_START, DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).IMPOUND_END, DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).AGENCY_FLAT) *
                                            (DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).TAX_RATE / 100) +
                                            TowAdminWA.StorageDue(TowAdminWA.IN_StorageTime(DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).INVOICE_NUMBER,
                                                                DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).IMPOUND_START,
                                                                CDbl(DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).SALVAGE_VALUE),
                                                                DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).REMOVE_STORAGE,
                                                                DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).RELEASE_DATE,
                                                                DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).AUCTION_DATE,
                                                                DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).VEHICLE_LICENSE_STATE,
                                                                False, FooBarDate),
                                                        CDbl(DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).AGENCY_DAILY_RATE), DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).IMPOUND_END) *
                                            (DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).TAX_RATE / 100) + (CSng(DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).PICKUP_RATE) * DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).PICKUP_DISTANCE + CSng(DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).DROP_RATE) * DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).DROP_DISTANCE) * (DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).TAX_RATE / 100),
                                            CDbl(DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).AGENCY_HOURLY_RATE) * TowAdminWA.HoursWorked(DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).IMPOUND_START, DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).IMPOUND_END, DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).AGENCY_FLAT),
                                            TowAdminWA.StorageDue(TowAdminWA.IN_StorageTime(DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).INVOICE_NUMBER,
                                                            DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).IMPOUND_START,
                                                            CDbl(DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).SALVAGE_VALUE),
                                                            DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).REMOVE_STORAGE,
                                                            DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).RELEASE_DATE,
                                                            DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).AUCTION_DATE,
                                                            DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).VEHICLE_LICENSE_STATE,
                                                                False, FooBarDate),
                                                CDbl(DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).AGENCY_DAILY_RATE), DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).IMPOUND_END),
                                            CSng(DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).PICKUP_RATE) * DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).PICKUP_DISTANCE +
                                            CSng(DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).DROP_RATE) * DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).DROP_DISTANCE,
                                            DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).TAX_RATE),
                                            CSng(DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).PAYMENTS_TOTAL),
                                            CSng(DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).COLLECTIONS)) > 0.005 Then _
                                    DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA.ImportRow(DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11))

                            Else
                                ' DS_tbl_LIEN_IN2 is not cleared on this path, so it still holds
                                ' the row copied for the last IN invoice that had one.
                                If TowAdminWA.BalanceDue(TowAdminWA.AmountOfLien(DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).TOTAL_CHARGE,
                                            DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).TOTAL_TAX + CDbl(DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).AGENCY_HOURLY_RATE) *
                                            TowAdminWA.HoursWorked(DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).IMPOUND_START, DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).IMPOUND_END, DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).AGENCY_FLAT) *
                                            (DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).TAX_RATE / 100) +
                                            TowAdminWA.StorageDue(TowAdminWA.IN_StorageTime(DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).INVOICE_NUMBER,
                                                                DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).IMPOUND_START,
                                                                CDbl(DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).SALVAGE_VALUE),
                                                                DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).REMOVE_STORAGE,
                                                                DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).RELEASE_DATE,
                                                                DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).AUCTION_DATE,
                                                                DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).VEHICLE_LICENSE_STATE,
                                                                False, FooBarDate),
                                                        CDbl(DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).AGENCY_DAILY_RATE), DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).IMPOUND_END) *
                                            (DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).TAX_RATE / 100) + (CSng(DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).PICKUP_RATE) * DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).PICKUP_DISTANCE + CSng(DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).DROP_RATE) * DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).DROP_DISTANCE) * (DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).TAX_RATE / 100),
                                            CDbl(DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).AGENCY_HOURLY_RATE) * TowAdminWA.HoursWorked(DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).IMPOUND_START, DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).IMPOUND_END, DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).AGENCY_FLAT),
                                            TowAdminWA.StorageDue(TowAdminWA.IN_StorageTime(DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).INVOICE_NUMBER,
                                                            DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).IMPOUND_START,
                                                            CDbl(DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).SALVAGE_VALUE),
                                                            DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).REMOVE_STORAGE,
                                                            DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).RELEASE_DATE,
                                                            DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).AUCTION_DATE,
                                                            DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).VEHICLE_LICENSE_STATE,
                                                                False, FooBarDate),
                                                CDbl(DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).AGENCY_DAILY_RATE), DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).IMPOUND_END),
                                            CSng(DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).PICKUP_RATE) * DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).PICKUP_DISTANCE +
                                            CSng(DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).DROP_RATE) * DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).DROP_DISTANCE,
                                            DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).TAX_RATE),
                                            CSng(DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).PAYMENTS_TOTAL),
                                            CSng(DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).COLLECTIONS)) > 0.005 Then _
                                    DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA.ImportRow(DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11))

                            End If
                        ' TX follows the FL form, using TX_StorageTime.
                        Case "TX"
                            ' TX_StorageTime takes the same arguments as FL_StorageTime and counts
                            ' from IMPOUND_START. Its result goes through StorageDue with the
                            ' daily rate and IMPOUND_END. No lien table is consulted for TX.
                            If TowAdminWA.BalanceDue(TowAdminWA.AmountOfLien(DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).TOTAL_CHARGE,
                                    DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).TOTAL_TAX + CDbl(DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).AGENCY_HOURLY_RATE) *
                                    TowAdminWA.HoursWorked(DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).IMPOUND_START, DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).IMPOUND_END, DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).AGENCY_FLAT) *
                                    (DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).TAX_RATE / 100) +
                                    TowAdminWA.StorageDue(TowAdminWA.TX_StorageTime(DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).INVOICE_NUMBER,
                                                        DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).IMPOUND_START,
                                                        CDbl(DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).SALVAGE_VALUE),
                                                        DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).REMOVE_STORAGE,
                                                        DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).RELEASE_DATE,
                                                        DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).AUCTION_DATE,
                                                        DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).VEHICLE_LICENSE_STATE,
                                                                False, FooBarDate),
                                            CDbl(DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).AGENCY_DAILY_RATE), DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).IMPOUND_END) *
                                    (DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).TAX_RATE / 100) + (CSng(DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).PICKUP_RATE) * DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).PICKUP_DISTANCE + CSng(DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).DROP_RATE) * DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).DROP_DISTANCE) * (DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).TAX_RATE / 100),
                                    CDbl(DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).AGENCY_HOURLY_RATE) * TowAdminWA.HoursWorked(DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).IMPOUND_START, DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).IMPOUND_END, DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).AGENCY_FLAT),
                                    TowAdminWA.StorageDue(TowAdminWA.TX_StorageTime(DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).INVOICE_NUMBER,
                                                    DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).IMPOUND_START,
                                                    CDbl(DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).SALVAGE_VALUE),
                                                    DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).REMOVE_STORAGE,
                                                    DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).RELEASE_DATE,
                                                    DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).AUCTION_DATE,
                                                    DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).VEHICLE_LICENSE_STATE,
                                                            False, FooBarDate),
                                        CDbl(DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).AGENCY_DAILY_RATE), DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).IMPOUND_END),
                                    CSng(DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).PICKUP_RATE) * DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).PICKUP_DISTANCE +
                                    CSng(DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).DROP_RATE) * DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).DROP_DISTANCE,
                                    DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).TAX_RATE),
                                    CSng(DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).PAYMENTS_TOTAL),
                                    CSng(DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).COLLECTIONS)) > 0.005 Then _
                                    DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA.ImportRow(DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11))

                        ' WA multiplies the daily rate by WA_StorageTime counted from IMPOUND_END,
                        ' and also passes AVR_RETURNED and NO_STORAGE_LIMIT to it.
                        Case "WA"
                            ' WA_StorageTime gets no salvage value or licence state. Both of its
                            ' calls count from IMPOUND_END, and the result is multiplied by the
                            ' daily rate directly, without StorageDue. Example: a daily rate of 25
                            ' over 4 counted days gives storage of 100, with a tax share of 8 at
                            ' TAX_RATE 8.
                            If TowAdminWA.BalanceDue(TowAdminWA.AmountOfLien(DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).TOTAL_CHARGE,
                                    DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).TOTAL_TAX + CDbl(DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).AGENCY_HOURLY_RATE) *
                                    TowAdminWA.HoursWorked(DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).IMPOUND_START, DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).IMPOUND_END, DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).AGENCY_FLAT) *
                                    (DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).TAX_RATE / 100) +
                                    CDbl(DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).AGENCY_DAILY_RATE) *
                                    TowAdminWA.WA_StorageTime(DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).INVOICE_NUMBER, DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).IMPOUND_END, DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).AVR_RETURNED, DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).REMOVE_STORAGE, DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).RELEASE_DATE, DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).AUCTION_DATE, DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).NO_STORAGE_LIMIT, False, FooBarDate) *
                                    (DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).TAX_RATE / 100) + (CSng(DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).PICKUP_RATE) * DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).PICKUP_DISTANCE + CSng(DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).DROP_RATE) * DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).DROP_DISTANCE) * (DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).TAX_RATE / 100),
                                    CDbl(DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).AGENCY_HOURLY_RATE) * TowAdminWA.HoursWorked(DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).IMPOUND_START, DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).IMPOUND_END, DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).AGENCY_FLAT),
                                    CDbl(DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).AGENCY_DAILY_RATE) * TowAdminWA.WA_StorageTime(DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).INVOICE_NUMBER, DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).IMPOUND_END, DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).AVR_RETURNED, DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).REMOVE_STORAGE, DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).RELEASE_DATE, DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).AUCTION_DATE, DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).NO_STORAGE_LIMIT, False, FooBarDate),
                                    CSng(DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).PICKUP_RATE) * DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).PICKUP_DISTANCE +
                                    CSng(DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).DROP_RATE) * DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).DROP_DISTANCE,
                                    DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).TAX_RATE),
                                    CSng(DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).PAYMENTS_TOTAL),
                                    CSng(DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).COLLECTIONS)) > 0.005 Then _
                                    DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA.ImportRow(DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11))

                        ' Any other state multiplies the daily rate by Default_StorageTime counted
                        ' from IMPOUND_END. No lien table is consulted.
                        Case Else
                            ' Default_StorageTime receives only the invoice number, IMPOUND_END,
                            ' REMOVE_STORAGE, and the release and auction dates. It also gets the
                            ' trailing False and FooBarDate, which every storage-time call in this
                            ' method passes unchanged.
                            If TowAdminWA.BalanceDue(TowAdminWA.AmountOfLien(DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).TOTAL_CHARGE,
                                    DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).TOTAL_TAX + CDbl(DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).AGENCY_HOURLY_RATE) *
                                    TowAdminWA.HoursWorked(DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).IMPOUND_START, DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).IMPOUND_END, DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).AGENCY_FLAT) *
                                    (DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).TAX_RATE / 100) +
                                    CDbl(DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).AGENCY_DAILY_RATE) *
                                    TowAdminWA.Default_StorageTime(DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).INVOICE_NUMBER, DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).IMPOUND_END, DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).REMOVE_STORAGE, DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).RELEASE_DATE, DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).AUCTION_DATE, False, FooBarDate) *
                                    (DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).TAX_RATE / 100) + (CSng(DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).PICKUP_RATE) * DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).PICKUP_DISTANCE + CSng(DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).DROP_RATE) * DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).DROP_DISTANCE) * (DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).TAX_RATE / 100),
                                    CDbl(DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).AGENCY_HOURLY_RATE) * TowAdminWA.HoursWorked(DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).IMPOUND_START, DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).IMPOUND_END, DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).AGENCY_FLAT),
                                    CDbl(DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).AGENCY_DAILY_RATE) * TowAdminWA.Default_StorageTime(DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).INVOICE_NUMBER, DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).IMPOUND_END, DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).REMOVE_STORAGE, DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).RELEASE_DATE, DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).AUCTION_DATE, False, FooBarDate),
                                    CSng(DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).PICKUP_RATE) * DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).PICKUP_DISTANCE +
                                    CSng(DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).DROP_RATE) * DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).DROP_DISTANCE,
                                    DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).TAX_RATE),
                                    CSng(DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).PAYMENTS_TOTAL),
                                    CSng(DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).COLLECTIONS)) > 0.005 Then _
                                    DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA.ImportRow(DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11))

                    End Select
                    ' VerifyRCData runs for every scanned invoice, whether kept or not. It is
                    ' skipped for an invoice whose balance calculation threw, since it sits in the
                    ' same Try.
                    VerifyRCData(DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).INVOICE_NUMBER.ToString, "IMP")
                Catch ex As Exception
                    ' Reading INVOICE_NUMBER can itself throw, since a typed-row property throws
                    ' on a null column. It is guarded so that the error report cannot fail.
                    Dim sA12 = ""
                    Try
                        ' sA11 still points at the failing row here, because the index is advanced
                        ' only after the inner Try of this iteration has finished.
                        sA12 = DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(sA11).INVOICE_NUMBER.ToString
                    Catch
                        ' This fallback text appears in both the log and the message box in place
                        ' of the number.
                        sA12 = "Unable to determine Invoice Number"
                    End Try
                    ' Only stage (3) adds an "Invoice:" line to its report. The other stages have
                    ' no single row to name.
                    TowAdminGlobal.AppendSB(Me.Name.ToString & ": FilterBalanceDue_IMP (3)")
                    TowAdminGlobal.AppendSB("Invoice: " & sA12)
                    TowAdminGlobal.AppendSB("Message: " & ex.Message)
                    TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
                    TowAdminGlobal.LogGSB()
                    ' The pause flags are raised for this invoice's message box only and are
                    ' lowered before the loop moves on.
                    TowAdminGlobal.ProcessingPause = True
                    TowAdminGlobal.SplashPause = True
                    ' Each failing invoice raises its own modal message, so a run with many bad
                    ' rows stops on each one.
                    MsgBox("An error has been detected on Invoice " & sA12 & ": " & vbNewLine & vbNewLine _
                            & ex.Message & vbNewLine _
                            & ex.StackTrace, vbOKOnly, Me.Text.ToString & " Error")
                    TowAdminGlobal.SplashPause = False
                    TowAdminGlobal.ProcessingPause = False
                Finally
                    ' This runs after every invoice, whether it succeeded or not: the flag is
                    ' cleared and the connection closed before the next row.
                    TowAdminGlobal.KeepDBConnectionOpen = False
                    ' Close is called after each invoice, even one that used no database access.
                    ' On a closed connection it does nothing.
                    OleDbConnection1.Close()
                End Try
                ' The index and the progress advance outside the inner Try, so an invoice that
                ' throws can never stall the loop.
                sA11 += 1
                ' When this is the outermost call, 40 rows take the progress from 1 to 41, which
                ' equals the maximum set after the fill. In a nested call the progress carries on
                ' from the value the outer run left.
                TowAdminGlobal.SplashProgress += 1
            End While
        Catch ex As Exception
            ' This outer handler only logs, with no message box. It catches whatever escapes the
            ' per-invoice handler and ends the scan at that point.
            TowAdminGlobal.AppendSB(Me.Name.ToString & ": FilterBalanceDue_IMP (4)")
            ' Stage (4) reports no invoice and opens no message box. Rows already imported into
            ' DS_IMP_Print_Data2 before the failure stay there.
            TowAdminGlobal.AppendSB("Message: " & ex.Message)
            TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
            TowAdminGlobal.LogGSB()
        Finally
            ' With zero rows the per-invoice Finally never runs, so this line is what clears the
            ' flag set before the lien loads.
            TowAdminGlobal.KeepDBConnectionOpen = False
        End Try

        ' This point is reached whatever failed above, so the counter below is always decremented.
        TowAdminGlobal.AppendSB("Scan Complete")
        ' "Scan Complete" is logged whether or not any stage failed, and this LogGSB call follows
        ' the final status line.
        TowAdminGlobal.LogGSB()
        ' This pairs with the increment at the top. A count at or below zero is reset to 0, and
        ' only then are WorkingBit cleared and the progress object released.
        TowAdminGlobal.XProcessCount -= 1
        ' Example: an outer run moves the count from 1 to 0 and clears the working state. A nested
        ' run moves it from 2 to 1 and leaves the outer run's display running.
        If TowAdminGlobal.XProcessCount <= 0 Then
            TowAdminGlobal.XProcessCount = 0
            TowAdminGlobal.WorkingBit = False
            ' This releases this call's reference. In a nested call, the instance made at the top
            ' was never started and is dropped when the method returns.
            xProcess = Nothing
            ' GC.Collect forces an immediate full collection right after the release, instead of
            ' leaving the timing to the runtime.
            GC.Collect()
        End If
    End Sub
End Class
