' Prints transport billing statements of account for customers in lvwCustomerList, one report
' dialog per customer. Both handlers turn the starting and closing date pickers into
' eight-character yyyymmdd strings. For each customer they then build a WHERE fragment
' (SQLWhereClause) and a full SELECT (SQLSelectClause) that pick that billing name's unpaid
' transports, using Access-style syntax unless SQL_DatabaseType is "SQL". These form-level values,
' together with PrintDS, ReportType and ReportSource, are assigned before a PRINT_VIEW dialog is
' opened modally and then disposed. Batch runs bracket their loop with XProcessCount, WorkingBit
' and the splash progress fields, so only the outermost run starts and ends that progress work.
Imports System.Text

Partial Public Class BillingSoA
    Inherits System.Windows.Forms.Form

#Region "Vehicle Statement of Account Printing "

    ''' <summary>
    ''' Prints a statement for every customer in the list, selected or not, opening one modal print
    ''' view after another with PrintPrev False and PrintCount 1.
    ''' </summary>
    Private Sub mnuPrintAllARTransportVehicle_Click(sender As Object, e As EventArgs) Handles mnuPrintAllARTransportVehicle.Click
        ' WorkingBit is raised and the counter incremented before any work, so overlapping runs
        ' are counted; the matching decrement comes after the loop.
        WorkingBit = True
        XProcessCount = XProcessCount + 1
        ' The processing object is created on every call but started only when this is the sole
        ' active run (count 1), so a nested run neither restarts it nor resets the progress
        ' values.
        Dim XProcess As New ClassXProcessing(10)
        If XProcessCount <= 1 Then
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            XProcess.Start()
        End If
        ' If the list is empty the loop never runs, and SQLWhereClause is left as this empty
        ' string.
        SQLWhereClause = ""
        ' DatePart returns numbers that are stored here as strings; the week arguments have no
        ' effect on the Day, Month and Year parts.
        Dim xDay As String = DatePart(DateInterval.Day, dtpStartingDate.Value, FirstDayOfWeek.Sunday, _
                                       FirstWeekOfYear.Jan1)
        Dim XMonth As String = DatePart(DateInterval.Month, dtpStartingDate.Value, FirstDayOfWeek.Sunday, _
                                       FirstWeekOfYear.Jan1)
        Dim XYear As String = DatePart(DateInterval.Year, dtpStartingDate.Value, FirstDayOfWeek.Sunday, _
                                       FirstWeekOfYear.Jan1)

        Dim yDay As String = DatePart(DateInterval.Day, dtpClosingDate.Value, FirstDayOfWeek.Sunday, _
                                           FirstWeekOfYear.Jan1)
        Dim yMonth As String = DatePart(DateInterval.Month, dtpClosingDate.Value, FirstDayOfWeek.Sunday, _
                                       FirstWeekOfYear.Jan1)
        Dim yYear As String = DatePart(DateInterval.Year, dtpClosingDate.Value, FirstDayOfWeek.Sunday, _
                                       FirstWeekOfYear.Jan1)

        ' The comparison converts the string back to a number, and values below 10 get a leading
        ' zero. Day 5 becomes "05" and month 3 becomes "03", so year, month and day join into a
        ' fixed eight-character yyyymmdd string whose text order matches date order.
        If xDay < 10 Then
            xDay = "0" & xDay
        End If
        If XMonth < 10 Then
            XMonth = "0" & XMonth
        End If


        If yDay < 10 Then
            yDay = "0" & yDay
        End If
        If yMonth < 10 Then
            yMonth = "0" & yMonth
        End If

        AppendSB("Printing Statements, One Moment Please...")
        Dim tSB As New StringBuilder
        Dim CustomerName As String
        Dim I As Integer = 0
        ' The count covers all list items, not the selection, so every customer gets a statement.
        Dim XMax As Integer = lvwCustomerList.Items.Count()
        If XMax > 0 Then
            ' Progress starts at 1 and gains 1 per customer, so it ends exactly at the maximum:
            ' for 3 customers the maximum is 4 and progress runs 1, 2, 3, 4.
            SplashProgressMax = XMax + 1
        End If
        PrintPrev = False
        PrintCount = 1
        ' The report settings are the same for every customer, so they are assigned once before
        ' the loop.
        PrintDS = "TRNDS"
        ReportType = "CR_XI_BILLING_STATEMENT_TRANSPORT2"
        ReportSource = "CR_XI_BILLING_STATEMENT_TRANSPORT2.rpt"
        Do While I < XMax
            ' Each item's text is passed through SQLStringPrepSQL before it is spliced into both
            ' the WHERE fragment and the SELECT.
            CustomerName = SQLStringPrepSQL(lvwCustomerList.Items(I).Text)
            ' The builder is empty here, because it is new on the first pass and cleared at the
            ' bottom of the loop, so inserting at 0 simply starts the clause.
            tSB.Insert(0, " WHERE IS_PAID = ")

            ' "SQL" gets the numeric literal 0 for the unpaid flag; "MDE" and any unrecognised
            ' value get the Access boolean FALSE.
            Select Case SQL_DatabaseType
                Case "MDE"
                    tSB.Append("FALSE AND (tbl_TRANSPORTS.BILLING_NAME = '")
                Case "SQL"
                    tSB.Append("0 AND (tbl_TRANSPORTS.BILLING_NAME = '")
                Case Else
                    tSB.Append("FALSE AND (tbl_TRANSPORTS.BILLING_NAME = '")
            End Select

            tSB.Append(CustomerName)
            tSB.Append("')")
            ' Compares the picker's displayed text with today's short-date text. When they match,
            ' the start date is ignored and every unpaid transport up to the closing date is
            ' taken; otherwise both ends of the range are applied.
            If dtpStartingDate.Text = FormatDateTime(Now, DateFormat.ShortDate) Then
                Select Case SQL_DatabaseType
                    Case "MDE"
                        ' FORMAT pads the year to four digits and the month and day to two,
                        ' rebuilding TOW_START as yyyymmdd text so it can be compared with the
                        ' padded closing string.
                        tSB.Append(" AND (FORMAT(YEAR(TOW_START), '000#') & FORMAT(MONTH(TOW_START), '0#') & FORMAT(DAY(TOW_START), '0#')) <= '" & yYear & yMonth & yDay & "' ORDER BY tbl_TRANSPORTS.INVOICE_NUMBER")
                        ' The SELECT repeats the same conditions against qry_TRANSPORT_PRINT_DATA
                        ' with an unqualified BILLING_NAME, so a change to the filter has to be
                        ' made in both strings of every branch.
                        SQLSelectClause = "SELECT " & FieldList_qry_TRANSPORT_PRINT_DATA() & " FROM qry_TRANSPORT_PRINT_DATA WHERE IS_PAID = FALSE AND (BILLING_NAME = '" & CustomerName & "') AND (FORMAT(YEAR(TOW_START), '000#') & FORMAT(MONTH(TOW_START), '0#') & FORMAT(DAY(TOW_START), '0#')) <= '" & yYear & yMonth & yDay & "' ORDER BY tbl_TRANSPORTS.INVOICE_NUMBER"
                    Case "SQL"
                        ' CONVERT style 112 renders TOW_START as yyyymmdd, the same shape as the
                        ' padded picker strings.
                        tSB.Append(" AND (CONVERT(VARCHAR, TOW_START, 112)) <= '" & yYear & yMonth & yDay & "' ORDER BY INVOICE_NUMBER")
                        SQLSelectClause = "SELECT " & FieldList_qry_TRANSPORT_PRINT_DATA() & " FROM qry_TRANSPORT_PRINT_DATA WHERE IS_PAID = 0 AND (BILLING_NAME = '" & CustomerName & "') AND (CONVERT(VARCHAR, TOW_START, 112)) <= '" & yYear & yMonth & yDay & "' ORDER BY INVOICE_NUMBER"
                    Case Else
                        tSB.Append(" AND (FORMAT(YEAR(TOW_START), '000#') & FORMAT(MONTH(TOW_START), '0#') & FORMAT(DAY(TOW_START), '0#')) <= '" & yYear & yMonth & yDay & "' ORDER BY tbl_TRANSPORTS.INVOICE_NUMBER")
                        SQLSelectClause = "SELECT " & FieldList_qry_TRANSPORT_PRINT_DATA() & " FROM qry_TRANSPORT_PRINT_DATA WHERE IS_PAID = FALSE AND (BILLING_NAME = '" & CustomerName & "') AND (FORMAT(YEAR(TOW_START), '000#') & FORMAT(MONTH(TOW_START), '0#') & FORMAT(DAY(TOW_START), '0#')) <= '" & yYear & yMonth & yDay & "' ORDER BY tbl_TRANSPORTS.INVOICE_NUMBER"
                End Select
            Else
                ' BETWEEN includes both ends, so transports on the starting and closing days are
                ' both included.
                Select Case SQL_DatabaseType
                    Case "MDE"
                        tSB.Append(" AND (FORMAT(YEAR(TOW_START), '000#') & FORMAT(MONTH(TOW_START), '0#') & FORMAT(DAY(TOW_START), '0#')) BETWEEN '" & _
               XYear & XMonth & xDay & "' AND '" & yYear & yMonth & yDay & "' ORDER BY tbl_TRANSPORTS.INVOICE_NUMBER")
                        SQLSelectClause = "SELECT " & FieldList_qry_TRANSPORT_PRINT_DATA() & " FROM qry_TRANSPORT_PRINT_DATA WHERE IS_PAID = FALSE AND (BILLING_NAME = '" & CustomerName & "') AND (FORMAT(YEAR(TOW_START), '000#') & FORMAT(MONTH(TOW_START), '0#') & FORMAT(DAY(TOW_START), '0#')) BETWEEN '" & _
                  XYear & XMonth & xDay & "' AND '" & yYear & yMonth & yDay & "' ORDER BY tbl_TRANSPORTS.INVOICE_NUMBER"
                    Case "SQL"
                        ' Same range test as the Access branch, with the date text produced by
                        ' CONVERT style 112 instead of FORMAT.
                        tSB.Append(" AND (CONVERT(VARCHAR, TOW_START, 112)) BETWEEN '" & _
               XYear & XMonth & xDay & "' AND '" & yYear & yMonth & yDay & "' ORDER BY INVOICE_NUMBER")
                        SQLSelectClause = "SELECT " & FieldList_qry_TRANSPORT_PRINT_DATA() & " FROM qry_TRANSPORT_PRINT_DATA WHERE IS_PAID = 0 AND (BILLING_NAME = '" & CustomerName & "') AND (CONVERT(VARCHAR, TOW_START, 112)) BETWEEN '" & _
                  XYear & XMonth & xDay & "' AND '" & yYear & yMonth & yDay & "' ORDER BY INVOICE_NUMBER"
                    Case Else
                        tSB.Append(" AND (FORMAT(YEAR(TOW_START), '000#') & FORMAT(MONTH(TOW_START), '0#') & FORMAT(DAY(TOW_START), '0#')) BETWEEN '" & _
               XYear & XMonth & xDay & "' AND '" & yYear & yMonth & yDay & "' ORDER BY tbl_TRANSPORTS.INVOICE_NUMBER")
                        SQLSelectClause = "SELECT " & FieldList_qry_TRANSPORT_PRINT_DATA() & " FROM qry_TRANSPORT_PRINT_DATA WHERE IS_PAID = FALSE AND (BILLING_NAME = '" & CustomerName & "') AND (FORMAT(YEAR(TOW_START), '000#') & FORMAT(MONTH(TOW_START), '0#') & FORMAT(DAY(TOW_START), '0#')) BETWEEN '" & _
                   XYear & XMonth & xDay & "' AND '" & yYear & yMonth & yDay & "' ORDER BY tbl_TRANSPORTS.INVOICE_NUMBER"
                End Select
            End If
            ' Stored before the dialog is created, so the current customer's clause is already in
            ' place while that dialog runs.
            SQLWhereClause = tSB.ToString
            Dim newTRN_SOA As New PRINT_VIEW()
            ' ShowDialog blocks until the view is closed, so customers are handled strictly one at
            ' a time and the shared clauses are not overwritten mid-print.
            newTRN_SOA.ShowDialog(Me)
            newTRN_SOA.Dispose()
            I = I + 1
            ' Advanced after each closed dialog, so progress tracks completed customers.
            SplashProgress = SplashProgress + 1

            ' Clearing the builder is required because the next pass inserts at position 0 and
            ' appends; without it the clauses of successive customers would pile up.
            tSB.Remove(0, tSB.Length)
        Loop
        ' The status messages bracket the whole batch rather than each customer; LogGSB follows
        ' once the loop has finished.
        AppendSB("Print Complete")
        LogGSB()
        ' Only the run that brings the counter back to zero clears WorkingBit and forces a
        ' collection; a nested run just decrements.
        XProcessCount = XProcessCount - 1
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            XProcess = Nothing
            GC.Collect()
        End If
    End Sub

    ''' <summary>
    ''' Prints for the selected customers only. One selection opens a single print with PrintPrev
    ''' True, several selections run a batch like the all-customers handler, and no selection shows
    ''' a message.
    ''' </summary>
    Private Sub mnuPrintSelectedTransportVehicle_Click(sender As Object, e As EventArgs) Handles mnuPrintSelectedTransportVehicle.Click
        SQLWhereClause = ""
        ' Same date-to-yyyymmdd conversion as in the all-customers handler; it runs before the
        ' selection is checked, so it also happens when nothing is selected.
        Dim xDay As String = DatePart(DateInterval.Day, dtpStartingDate.Value, FirstDayOfWeek.Sunday, _
                                       FirstWeekOfYear.Jan1)
        Dim XMonth As String = DatePart(DateInterval.Month, dtpStartingDate.Value, FirstDayOfWeek.Sunday, _
                                       FirstWeekOfYear.Jan1)
        Dim XYear As String = DatePart(DateInterval.Year, dtpStartingDate.Value, FirstDayOfWeek.Sunday, _
                                       FirstWeekOfYear.Jan1)

        Dim yDay As String = DatePart(DateInterval.Day, dtpClosingDate.Value, FirstDayOfWeek.Sunday, _
                                           FirstWeekOfYear.Jan1)
        Dim yMonth As String = DatePart(DateInterval.Month, dtpClosingDate.Value, FirstDayOfWeek.Sunday, _
                                       FirstWeekOfYear.Jan1)
        Dim yYear As String = DatePart(DateInterval.Year, dtpClosingDate.Value, FirstDayOfWeek.Sunday, _
                                       FirstWeekOfYear.Jan1)

        If xDay < 10 Then
            xDay = "0" & xDay
        End If
        If XMonth < 10 Then
            XMonth = "0" & XMonth
        End If


        If yDay < 10 Then
            yDay = "0" & yDay
        End If
        If yMonth < 10 Then
            yMonth = "0" & yMonth
        End If

        ' The selection count picks the path: exactly one, more than one, or none.
        If lvwCustomerList.SelectedItems.Count = 1 Then
            Dim CustomerName As String = SQLStringPrepSQL(lvwCustomerList.SelectedItems(0).Text)
            ' The single-customer path sets PrintPrev True, leaves PrintCount as it is, and skips
            ' the counter, WorkingBit and splash progress entirely.
            PrintPrev = True
            PrintDS = "TRNDS"
            ReportType = "CR_XI_BILLING_STATEMENT_TRANSPORT2"
            ReportSource = "CR_XI_BILLING_STATEMENT_TRANSPORT2.rpt"
            Dim tSB As New StringBuilder
            ' A fresh builder is used here, so inserting at 0 simply starts the clause.
            tSB.Insert(0, " WHERE IS_PAID = ")
            Select Case SQL_DatabaseType
                Case "MDE"
                    tSB.Append("FALSE AND (tbl_TRANSPORTS.BILLING_NAME = '")
                Case "SQL"
                    tSB.Append("0 AND (tbl_TRANSPORTS.BILLING_NAME = '")
                Case Else
                    tSB.Append("FALSE AND (tbl_TRANSPORTS.BILLING_NAME = '")
            End Select
            tSB.Append(CustomerName)
            tSB.Append("')")
            ' Same rule as in the batch: a start date showing today means "up to the closing
            ' date", otherwise the full range is used.
            If dtpStartingDate.Text = FormatDateTime(Now, DateFormat.ShortDate) Then
                Select Case SQL_DatabaseType
                    Case "MDE"
                        tSB.Append(" AND (FORMAT(YEAR(TOW_START), '000#') & FORMAT(MONTH(TOW_START), '0#') & FORMAT(DAY(TOW_START), '0#')) <= '" & yYear & yMonth & yDay & "' ORDER BY tbl_TRANSPORTS.INVOICE_NUMBER")
                        SQLSelectClause = "SELECT " & FieldList_qry_TRANSPORT_PRINT_DATA() & " FROM qry_TRANSPORT_PRINT_DATA WHERE IS_PAID = FALSE AND (BILLING_NAME = '" & CustomerName & "') AND (FORMAT(YEAR(TOW_START), '000#') & FORMAT(MONTH(TOW_START), '0#') & FORMAT(DAY(TOW_START), '0#')) <= '" & yYear & yMonth & yDay & "' ORDER BY tbl_TRANSPORTS.INVOICE_NUMBER"

                    Case "SQL"
                        tSB.Append(" AND (CONVERT(VARCHAR, TOW_START, 112)) <= '" & yYear & yMonth & yDay & "' ORDER BY INVOICE_NUMBER")
                        SQLSelectClause = "SELECT " & FieldList_qry_TRANSPORT_PRINT_DATA() & " FROM qry_TRANSPORT_PRINT_DATA WHERE IS_PAID = 0 AND (BILLING_NAME = '" & CustomerName & "') AND (CONVERT(VARCHAR, TOW_START, 112)) <= '" & yYear & yMonth & yDay & "' ORDER BY INVOICE_NUMBER"
                    Case Else
                        tSB.Append(" AND (FORMAT(YEAR(TOW_START), '000#') & FORMAT(MONTH(TOW_START), '0#') & FORMAT(DAY(TOW_START), '0#')) <= '" & yYear & yMonth & yDay & "' ORDER BY tbl_TRANSPORTS.INVOICE_NUMBER")
                        SQLSelectClause = "SELECT " & FieldList_qry_TRANSPORT_PRINT_DATA() & " FROM qry_TRANSPORT_PRINT_DATA WHERE IS_PAID = FALSE AND (BILLING_NAME = '" & CustomerName & "') AND (FORMAT(YEAR(TOW_START), '000#') & FORMAT(MONTH(TOW_START), '0#') & FORMAT(DAY(TOW_START), '0#')) <= '" & yYear & yMonth & yDay & "' ORDER BY tbl_TRANSPORTS.INVOICE_NUMBER"

                End Select
            Else
                Select Case SQL_DatabaseType
                    Case "MDE"
                        tSB.Append(" AND (FORMAT(YEAR(TOW_START), '000#') & FORMAT(MONTH(TOW_START), '0#') & FORMAT(DAY(TOW_START), '0#')) BETWEEN '" & _
                XYear & XMonth & xDay & "' AND '" & yYear & yMonth & yDay & "' ORDER BY tbl_TRANSPORTS.INVOICE_NUMBER")
                        SQLSelectClause = "SELECT " & FieldList_qry_TRANSPORT_PRINT_DATA() & " FROM qry_TRANSPORT_PRINT_DATA WHERE IS_PAID = FALSE AND (BILLING_NAME = '" & CustomerName & "') AND (FORMAT(YEAR(TOW_START), '000#') & FORMAT(MONTH(TOW_START), '0#') & FORMAT(DAY(TOW_START), '0#')) BETWEEN '" & _
                       XYear & XMonth & xDay & "' AND '" & yYear & yMonth & yDay & "' ORDER BY tbl_TRANSPORTS.INVOICE_NUMBER"
                    Case "SQL"
                        ' Both range ends are inclusive, as in the other SQL branches.
                        tSB.Append(" AND (CONVERT(VARCHAR, TOW_START, 112)) BETWEEN '" & XYear & XMonth & xDay & "' AND '" & yYear & yMonth & yDay & "' ORDER BY INVOICE_NUMBER")
                        SQLSelectClause = "SELECT " & FieldList_qry_TRANSPORT_PRINT_DATA() & " FROM qry_TRANSPORT_PRINT_DATA WHERE IS_PAID = 0 AND (BILLING_NAME = '" & _
                             CustomerName & "') AND (CONVERT(VARCHAR, TOW_START, 112)) BETWEEN '" & _
                             XYear & XMonth & xDay & "' AND '" & yYear & yMonth & yDay & "' ORDER BY INVOICE_NUMBER"
                    Case Else
                        tSB.Append(" AND (FORMAT(YEAR(TOW_START), '000#') & FORMAT(MONTH(TOW_START), '0#') & FORMAT(DAY(TOW_START), '0#')) BETWEEN '" & _
                XYear & XMonth & xDay & "' AND '" & yYear & yMonth & yDay & "' ORDER BY tbl_TRANSPORTS.INVOICE_NUMBER")
                        SQLSelectClause = "SELECT " & FieldList_qry_TRANSPORT_PRINT_DATA() & " FROM qry_TRANSPORT_PRINT_DATA WHERE IS_PAID = FALSE AND (BILLING_NAME = '" & CustomerName & "') AND (FORMAT(YEAR(TOW_START), '000#') & FORMAT(MONTH(TOW_START), '0#') & FORMAT(DAY(TOW_START), '0#')) BETWEEN '" & _
                       XYear & XMonth & xDay & "' AND '" & yYear & yMonth & yDay & "' ORDER BY tbl_TRANSPORTS.INVOICE_NUMBER"
                End Select
            End If
            ' The clauses are assigned before the view is created, and the view is disposed once
            ' its modal dialog closes.
            SQLWhereClause = tSB.ToString
            Dim newTRN_SOA As New PRINT_VIEW()
            newTRN_SOA.ShowDialog(Me)
            newTRN_SOA.Dispose()

        ElseIf lvwCustomerList.SelectedItems.Count > 1 Then
            ' This multi-selection path repeats the batch bracketing of the all-customers handler,
            ' so only the outermost active run starts the processing object and resets progress.
            WorkingBit = True
            XProcessCount = XProcessCount + 1
            Dim XProcess As New ClassXProcessing(10)
            If XProcessCount <= 1 Then
                XProcessCount = 1
                SplashProgressMax = 100
                SplashProgress = 1
                XProcess.Start()
            End If
            AppendSB("Printing Selected Statements, One Moment Please...")
            Dim tSB As New StringBuilder
            Dim CustomerName As String
            Dim I As Integer = 0
            ' Counts only the selected items; since this branch needs more than one, XMax is at
            ' least 2 and the progress maximum is at least 3.
            Dim XMax As Integer = lvwCustomerList.SelectedItems.Count
            If XMax > 0 Then
                SplashProgressMax = XMax + 1
            End If
            ' Batch settings match the all-customers handler: PrintPrev False and PrintCount 1.
            PrintPrev = False
            PrintCount = 1
            PrintDS = "TRNDS"
            ReportType = "CR_XI_BILLING_STATEMENT_TRANSPORT2"
            ReportSource = "CR_XI_BILLING_STATEMENT_TRANSPORT2.rpt"
            Do While I < XMax
                CustomerName = SQLStringPrepSQL(lvwCustomerList.SelectedItems(I).Text)
                ' The builder is empty here, either new or cleared at the end of the previous
                ' pass.
                tSB.Insert(0, " WHERE IS_PAID = ")
                Select Case SQL_DatabaseType
                    Case "MDE"
                        tSB.Append("FALSE AND (tbl_TRANSPORTS.BILLING_NAME = '")
                    Case "SQL"
                        tSB.Append("0 AND (tbl_TRANSPORTS.BILLING_NAME = '")
                    Case Else
                        tSB.Append("FALSE AND (tbl_TRANSPORTS.BILLING_NAME = '")
                End Select
                tSB.Append(CustomerName)
                tSB.Append("')")
                ' Same start-date rule as elsewhere; the padded strings computed before the
                ' selection check are reused for each customer.
                If dtpStartingDate.Text = FormatDateTime(Now, DateFormat.ShortDate) Then
                    Select Case SQL_DatabaseType
                        Case "MDE"
                            tSB.Append(" AND (FORMAT(YEAR(TOW_START), '000#') & FORMAT(MONTH(TOW_START), '0#') & FORMAT(DAY(TOW_START), '0#')) <= '" & yYear & yMonth & yDay & "' ORDER BY tbl_TRANSPORTS.INVOICE_NUMBER")
                            SQLSelectClause = "SELECT " & FieldList_qry_TRANSPORT_PRINT_DATA() & " FROM qry_TRANSPORT_PRINT_DATA WHERE IS_PAID = FALSE AND (BILLING_NAME = '" & CustomerName & "') AND (FORMAT(YEAR(TOW_START), '000#') & FORMAT(MONTH(TOW_START), '0#') & FORMAT(DAY(TOW_START), '0#')) <= '" & yYear & yMonth & yDay & "' ORDER BY tbl_TRANSPORTS.INVOICE_NUMBER"
                        Case "SQL"
                            tSB.Append(" AND (CONVERT(VARCHAR, TOW_START, 112)) <= '" & yYear & yMonth & yDay & "' ORDER BY INVOICE_NUMBER")
                            SQLSelectClause = "SELECT " & FieldList_qry_TRANSPORT_PRINT_DATA() & " FROM qry_TRANSPORT_PRINT_DATA WHERE IS_PAID = 0 AND (BILLING_NAME = '" & CustomerName & "') AND (CONVERT(VARCHAR, TOW_START, 112)) <= '" & yYear & yMonth & yDay & "' ORDER BY INVOICE_NUMBER"
                        Case Else
                            tSB.Append(" AND (FORMAT(YEAR(TOW_START), '000#') & FORMAT(MONTH(TOW_START), '0#') & FORMAT(DAY(TOW_START), '0#')) <= '" & yYear & yMonth & yDay & "' ORDER BY tbl_TRANSPORTS.INVOICE_NUMBER")
                            SQLSelectClause = "SELECT " & FieldList_qry_TRANSPORT_PRINT_DATA() & " FROM qry_TRANSPORT_PRINT_DATA WHERE IS_PAID = FALSE AND (BILLING_NAME = '" & CustomerName & "') AND (FORMAT(YEAR(TOW_START), '000#') & FORMAT(MONTH(TOW_START), '0#') & FORMAT(DAY(TOW_START), '0#')) <= '" & yYear & yMonth & yDay & "' ORDER BY tbl_TRANSPORTS.INVOICE_NUMBER"
                    End Select
                Else
                    Select Case SQL_DatabaseType
                        Case "MDE"
                            tSB.Append(" AND (FORMAT(YEAR(TOW_START), '000#') & FORMAT(MONTH(TOW_START), '0#') & FORMAT(DAY(TOW_START), '0#')) BETWEEN '" & _
                            XYear & XMonth & xDay & "' AND '" & yYear & yMonth & yDay & "' ORDER BY tbl_TRANSPORTS.INVOICE_NUMBER")
                            SQLSelectClause = "SELECT " & FieldList_qry_TRANSPORT_PRINT_DATA() & " FROM qry_TRANSPORT_PRINT_DATA WHERE IS_PAID = FALSE AND (BILLING_NAME = '" & CustomerName & "') AND (FORMAT(YEAR(TOW_START), '000#') & FORMAT(MONTH(TOW_START), '0#') & FORMAT(DAY(TOW_START), '0#')) BETWEEN '" & _
                              XYear & XMonth & xDay & "' AND '" & yYear & yMonth & yDay & "' ORDER BY tbl_TRANSPORTS.INVOICE_NUMBER"
                        Case "SQL"
                            tSB.Append(" AND (CONVERT(VARCHAR, TOW_START, 112)) BETWEEN '" & _
                            XYear & XMonth & xDay & "' AND '" & yYear & yMonth & yDay & "' ORDER BY INVOICE_NUMBER")
                            SQLSelectClause = "SELECT " & FieldList_qry_TRANSPORT_PRINT_DATA() & " FROM qry_TRANSPORT_PRINT_DATA WHERE IS_PAID = 0 AND (BILLING_NAME = '" & CustomerName & "') AND (CONVERT(VARCHAR, TOW_START, 112)) BETWEEN '" & _
                              XYear & XMonth & xDay & "' AND '" & yYear & yMonth & yDay & "' ORDER BY INVOICE_NUMBER"
                        Case Else
                            tSB.Append(" AND (FORMAT(YEAR(TOW_START), '000#') & FORMAT(MONTH(TOW_START), '0#') & FORMAT(DAY(TOW_START), '0#')) BETWEEN '" & _
                            XYear & XMonth & xDay & "' AND '" & yYear & yMonth & yDay & "' ORDER BY tbl_TRANSPORTS.INVOICE_NUMBER")
                            SQLSelectClause = "SELECT " & FieldList_qry_TRANSPORT_PRINT_DATA() & " FROM qry_TRANSPORT_PRINT_DATA WHERE IS_PAID = FALSE AND (BILLING_NAME = '" & CustomerName & "') AND (FORMAT(YEAR(TOW_START), '000#') & FORMAT(MONTH(TOW_START), '0#') & FORMAT(DAY(TOW_START), '0#')) BETWEEN '" & _
                               XYear & XMonth & xDay & "' AND '" & yYear & yMonth & yDay & "' ORDER BY tbl_TRANSPORTS.INVOICE_NUMBER"
                    End Select
                End If
                ' Each customer's clauses replace the previous ones just before its view is
                ' opened.
                SQLWhereClause = tSB.ToString
                Dim newTRN_SOA As New PRINT_VIEW()
                newTRN_SOA.ShowDialog(Me)
                newTRN_SOA.Dispose()
                I = I + 1
                ' One progress step per closed dialog, ending at the selection count plus 1.
                SplashProgress = SplashProgress + 1

                ' Emptied so the next customer's clause starts from nothing.
                tSB.Remove(0, tSB.Length)
            Loop
            AppendSB("Print Complete")
            LogGSB()
            ' Mirrors the end of the all-customers run: only the outermost active run clears
            ' WorkingBit and forces a collection.
            XProcessCount = XProcessCount - 1
            If XProcessCount <= 0 Then
                XProcessCount = 0
                WorkingBit = False
                XProcess = Nothing
                GC.Collect()
            End If
        Else
            ' Reached when nothing is selected; no print view opens and no shared state besides
            ' SQLWhereClause has been changed.
            MsgBox("No Customer Account Selected", , "No Customer Account Selected")
        End If

    End Sub

#End Region

End Class
