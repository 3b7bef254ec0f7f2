' Prints impound billing statements for the customers selected in lvwCustomerList, limited to
' impounds whose start date falls in the range set by the two date pickers. With one customer
' selected, it builds a billing-name and date filter, sets the shared report settings and opens
' PRINT_VIEW once with PrintPrev set to True. With several selected, it rebuilds the filter for
' each customer in turn and opens PRINT_VIEW for each with PrintPrev set to False, advancing a
' splash progress counter. SQLWhereClause, SQLSelectClause, PrintDS, ReportType, ReportSource and
' StateSQL are all assigned before each PRINT_VIEW dialog is created.
Partial Public Class BillingSoA
    Inherits System.Windows.Forms.Form

    Private Sub mnuPrintSelectedImpoundVehicle_Click(sender As Object, e As EventArgs) Handles mnuPrintSelectedImpoundVehicle.Click

        ' Cleared first, so when no customer is selected the filter is left empty rather than
        ' keeping the last run's value.
        SQLWhereClause = ""

        ' DatePart returns an Integer, which is stored here as a String, so a day of 7 becomes "7"
        ' and the year is not padded.
        Dim sDay As String = DatePart(DateInterval.Day, dtpStartingDate.Value)
        Dim sMonth As String = DatePart(DateInterval.Month, dtpStartingDate.Value)
        Dim sYear As String = DatePart(DateInterval.Year, dtpStartingDate.Value)
        Dim cDay As String = DatePart(DateInterval.Day, dtpClosingDate.Value)
        Dim cMonth As String = DatePart(DateInterval.Month, dtpClosingDate.Value)
        Dim cYear As String = DatePart(DateInterval.Year, dtpClosingDate.Value)

        ' The comparison converts each string to a number. Padding gives yyyyMMdd strings, so text
        ' order matches date order. Unpadded, month 3 day 7 gives "37" and month 10 day 15 gives
        ' "1015", and "37" would sort after "1015".
        If sDay < 10 Then sDay = "0" & sDay
        If sMonth < 10 Then sMonth = "0" & sMonth
        If cDay < 10 Then cDay = "0" & cDay
        If cMonth < 10 Then cMonth = "0" & cMonth

        ' Exactly one selection gives a single report; the ElseIf handles several and the Else
        ' handles none.
        If lvwCustomerList.SelectedItems.Count = 1 Then
            Dim MyX As String = SQLStringPrepChr(lvwCustomerList.SelectedItems.Item(0).Text)
            PrintPrev = True
            PrintDS = "IMPDS"
            ReportType = "CR_XI_BILLING_STATEMENT_IMPOUND2"
            ReportSource = "CR_XI_BILLING_STATEMENT_IMPOUND2.rpt"
            Dim mySB As New System.Text.StringBuilder
            ' Insert at position 0 on an empty builder acts like Append. The clause ends up as "
            ' WHERE (BILLING_NAME = 'name')" plus the date condition.
            mySB.Insert(0, " WHERE (BILLING_NAME = '")
            mySB.Append(MyX)
            mySB.Append("')")
            ' The picker's text is compared with today's short-date string. If the starting date
            ' is left at today, only an upper bound is applied: all impounds up to the closing
            ' date. Otherwise an inclusive BETWEEN range is used. This relies on the picker's text
            ' using the same format as the ShortDate format.
            If dtpStartingDate.Text = FormatDateTime(Now, DateFormat.ShortDate) Then
                ' "SQL" uses CONVERT style 112, which yields yyyymmdd. "MDE" and any other value
                ' use the FORMAT and concatenation form, ordered by tbl_IMPOUNDS.INVOICE_NUMBER.
                Select Case SQL_DatabaseType
                    Case Is = "MDE"
                        ' '000#' pads the year to four digits and '0#' pads month and day to two,
                        ' so the column becomes the same yyyymmdd string as the picker value it is
                        ' compared with.
                        mySB.Append(" AND (FORMAT(YEAR(IMPOUND_START), '000#') & FORMAT(MONTH(IMPOUND_START), '0#') & FORMAT(DAY(IMPOUND_START), '0#')) <= '" & cYear & cMonth & cDay & "' ORDER BY tbl_IMPOUNDS.INVOICE_NUMBER")
                        ' SQLSelectClause repeats the same filter after SELECT and FROM
                        ' qry_IMPOUND_PRINT_DATA. Any change to a date condition must be made in
                        ' both strings.
                        SQLSelectClause = "SELECT " & FieldList_qry_IMPOUND_PRINT_DATA() & " FROM qry_IMPOUND_PRINT_DATA WHERE (BILLING_NAME = " & "'" & MyX & "')" & " AND (FORMAT(YEAR(IMPOUND_START), '000#') & FORMAT(MONTH(IMPOUND_START), '0#') & FORMAT(DAY(IMPOUND_START), '0#')) <= '" & cYear & cMonth & cDay & "' ORDER BY tbl_IMPOUNDS.INVOICE_NUMBER"
                    Case Is = "SQL"
                        mySB.Append(" AND (CONVERT(VARCHAR, IMPOUND_START, 112)) <= '" & cYear & cMonth & cDay & "' ORDER BY INVOICE_NUMBER")
                        SQLSelectClause = "SELECT " & FieldList_qry_IMPOUND_PRINT_DATA() & " FROM qry_IMPOUND_PRINT_DATA WHERE (BILLING_NAME = " & "'" & MyX & "')" & " AND (CONVERT(VARCHAR, IMPOUND_START, 112)) <= '" & cYear & cMonth & cDay & "' ORDER BY INVOICE_NUMBER"
                    Case Else
                        mySB.Append(" AND (FORMAT(YEAR(IMPOUND_START), '000#') & FORMAT(MONTH(IMPOUND_START), '0#') & FORMAT(DAY(IMPOUND_START), '0#')) <= '" & cYear & cMonth & cDay & "' ORDER BY tbl_IMPOUNDS.INVOICE_NUMBER")
                        SQLSelectClause = "SELECT " & FieldList_qry_IMPOUND_PRINT_DATA() & " FROM qry_IMPOUND_PRINT_DATA WHERE (BILLING_NAME = " & "'" & MyX & "')" & " AND (FORMAT(YEAR(IMPOUND_START), '000#') & FORMAT(MONTH(IMPOUND_START), '0#') & FORMAT(DAY(IMPOUND_START), '0#')) <= '" & cYear & cMonth & cDay & "' ORDER BY tbl_IMPOUNDS.INVOICE_NUMBER"
                End Select
            Else
                Select Case SQL_DatabaseType
                    Case Is = "MDE"
                        ' BETWEEN includes both ends, so impounds starting on the starting date or
                        ' on the closing date are printed.
                        mySB.Append(" AND (FORMAT(YEAR(IMPOUND_START), '000#') & FORMAT(MONTH(IMPOUND_START), '0#') & FORMAT(DAY(IMPOUND_START), '0#')) BETWEEN '" & sYear & sMonth & sDay & "' AND '" & cYear & cMonth & cDay & "' ORDER BY tbl_IMPOUNDS.INVOICE_NUMBER")
                        SQLSelectClause = "SELECT " & FieldList_qry_IMPOUND_PRINT_DATA() & " FROM qry_IMPOUND_PRINT_DATA WHERE (BILLING_NAME = " & "'" & MyX & "')" & " AND (FORMAT(YEAR(IMPOUND_START), '000#') & FORMAT(MONTH(IMPOUND_START), '0#') & FORMAT(DAY(IMPOUND_START), '0#')) BETWEEN '" & sYear & sMonth & sDay & "' AND '" & cYear & cMonth & cDay & "' ORDER BY tbl_IMPOUNDS.INVOICE_NUMBER"
                    Case Is = "SQL"
                        mySB.Append(" AND (CONVERT(VARCHAR, IMPOUND_START, 112)) BETWEEN '" & sYear & sMonth & sDay & "' AND '" & cYear & cMonth & cDay & "' ORDER BY INVOICE_NUMBER")
                        SQLSelectClause = "SELECT " & FieldList_qry_IMPOUND_PRINT_DATA() & " FROM qry_IMPOUND_PRINT_DATA WHERE (BILLING_NAME = " & "'" & MyX & "')" & " AND (CONVERT(VARCHAR, IMPOUND_START, 112)) BETWEEN '" & sYear & sMonth & sDay & "' AND '" & cYear & cMonth & cDay & "' ORDER BY INVOICE_NUMBER"
                    Case Else
                        mySB.Append(" AND (FORMAT(YEAR(IMPOUND_START), '000#') & FORMAT(MONTH(IMPOUND_START), '0#') & FORMAT(DAY(IMPOUND_START), '0#')) BETWEEN '" & sYear & sMonth & sDay & "' AND '" & cYear & cMonth & cDay & "' ORDER BY tbl_IMPOUNDS.INVOICE_NUMBER")
                        SQLSelectClause = "SELECT " & FieldList_qry_IMPOUND_PRINT_DATA() & " FROM qry_IMPOUND_PRINT_DATA WHERE (BILLING_NAME = " & "'" & MyX & "')" & " AND (FORMAT(YEAR(IMPOUND_START), '000#') & FORMAT(MONTH(IMPOUND_START), '0#') & FORMAT(DAY(IMPOUND_START), '0#')) BETWEEN '" & sYear & sMonth & sDay & "' AND '" & cYear & cMonth & cDay & "' ORDER BY tbl_IMPOUNDS.INVOICE_NUMBER"
                End Select
            End If
            SQLWhereClause = mySB.ToString
            ' FL, TX and WA have empty branches, so StateSQL keeps whatever value it already
            ' holds. CA and IN get a lien query joined on invoice number with a fixed 'XXX'
            ' filter, and any other state clears it.
            Select Case StateName
                Case Is = "FL"
                Case Is = "TX"
                Case Is = "WA"
                Case Is = "CA"
                    StateSQL = "SELECT " & FieldList_tbl_LIEN_CA() & " FROM tbl_LIEN_CA INNER JOIN qry_IMPOUND_INFO ON qry_IMPOUND_INFO.INVOICE_NUMBER = tbl_LIEN_CA.CA_INVOICE_NUMBER WHERE INVOICE_NUMBER = 'XXX'" & " ORDER BY INVOICE_NUMBER"
                Case Is = "IN"
                    StateSQL = "SELECT " & FieldList_tbl_LIEN_IN() & " FROM tbl_LIEN_IN INNER JOIN qry_IMPOUND_INFO ON qry_IMPOUND_INFO.INVOICE_NUMBER = tbl_LIEN_IN.IN_INVOICE_NUMBER WHERE INVOICE_NUMBER = 'XXX'" & " ORDER BY INVOICE_NUMBER"
                Case Else
                    StateSQL = ""
            End Select
            Dim callReport As New PRINT_VIEW
            ' ShowDialog is modal, so Dispose runs only after the report window is closed.
            callReport.ShowDialog(Me)
            callReport.Dispose()
        ElseIf lvwCustomerList.SelectedItems.Count > 1 Then

            ' XProcessCount counts overlapping runs. The splash is started only when this is the
            ' first active run, and the Finally block resets the flags only when the count drops
            ' back to zero.
            WorkingBit = True
            XProcessCount += 1
            Dim splash As New ClassXProcessing(10)
            If XProcessCount <= 1 Then
                XProcessCount = 1
                SplashProgressMax = 100
                SplashProgress = 1
                splash.Start()
            End If
            AppendSB("Printing Selected Statements, One Moment Please...")
            Dim mySB As New System.Text.StringBuilder
            Dim myCustomer As String
            Dim mySelectCount As Int32 = 0
            Dim mySelectMax As Int32 = lvwCustomerList.SelectedItems.Count
            ' The maximum is the selection count plus one because progress starts at 1. With 3
            ' selected, the maximum is 4, and progress reaches 4 after the third statement.
            If mySelectMax > 0 Then SplashProgressMax = (mySelectMax + 1)
            ' Unlike the single-customer path, PrintPrev is False here and PrintCount is set to 1
            ' before the loop.
            PrintPrev = False
            PrintCount = 1
            PrintDS = "IMPDS"
            ReportType = "CR_XI_BILLING_STATEMENT_IMPOUND2"
            ReportSource = "CR_XI_BILLING_STATEMENT_IMPOUND2.rpt"
            ' StateSQL does not depend on the customer, so it is set once before the loop rather
            ' than on every pass.
            Select Case StateName
                Case Is = "FL"
                Case Is = "TX"
                Case Is = "WA"
                Case Is = "CA"
                    StateSQL = "SELECT " & FieldList_tbl_LIEN_CA() & " FROM tbl_LIEN_CA INNER JOIN qry_IMPOUND_INFO ON qry_IMPOUND_INFO.INVOICE_NUMBER = tbl_LIEN_CA.CA_INVOICE_NUMBER WHERE INVOICE_NUMBER = 'XXX'" & " ORDER BY INVOICE_NUMBER"
                Case Is = "IN"
                    StateSQL = "SELECT " & FieldList_tbl_LIEN_IN() & " FROM tbl_LIEN_IN INNER JOIN qry_IMPOUND_INFO ON qry_IMPOUND_INFO.INVOICE_NUMBER = tbl_LIEN_IN.IN_INVOICE_NUMBER WHERE INVOICE_NUMBER = 'XXX'" & " ORDER BY INVOICE_NUMBER"
                Case Else
                    StateSQL = ""
            End Select
            ' Try/Finally makes the counter decrement and flag reset run even if building a filter
            ' or showing a report throws partway through the loop.
            Try
            ' mySelectMax is captured before the loop, and each pass reads the selected item at
            ' index mySelectCount, so customers print in selection-collection order.
            Do While mySelectCount < mySelectMax
                ' This path escapes the name with SQLStringPrepSQL, while the single-selection
                ' path uses SQLStringPrepChr.
                myCustomer = SQLStringPrepSQL(lvwCustomerList.SelectedItems.Item(mySelectCount).Text)
                mySB.Insert(0, " WHERE (BILLING_NAME = '")
                mySB.Append(myCustomer)
                mySB.Append("')")
                ' The same four cases as the single-customer path are built here:
                ' today-versus-range crossed with the database type.
                If dtpStartingDate.Text = FormatDateTime(Now, DateFormat.ShortDate) Then
                    Select Case SQL_DatabaseType
                        Case Is = "MDE"
                            mySB.Append(" AND (FORMAT(YEAR(IMPOUND_START), '000#') & FORMAT(MONTH(IMPOUND_START), '0#') & FORMAT(DAY(IMPOUND_START), '0#')) <= '" & cYear & cMonth & cDay & "' ORDER BY tbl_IMPOUNDS.INVOICE_NUMBER")
                            SQLSelectClause = "SELECT " & FieldList_qry_IMPOUND_PRINT_DATA() & " FROM qry_IMPOUND_PRINT_DATA WHERE (BILLING_NAME = " & "'" & myCustomer & "')" & " AND (FORMAT(YEAR(IMPOUND_START), '000#') & FORMAT(MONTH(IMPOUND_START), '0#') & FORMAT(DAY(IMPOUND_START), '0#')) <= '" & cYear & cMonth & cDay & "' ORDER BY tbl_IMPOUNDS.INVOICE_NUMBER"
                        Case Is = "SQL"
                            mySB.Append(" AND (CONVERT(VARCHAR, IMPOUND_START, 112)) <= '" & cYear & cMonth & cDay & "' ORDER BY INVOICE_NUMBER")
                            SQLSelectClause = "SELECT " & FieldList_qry_IMPOUND_PRINT_DATA() & " FROM qry_IMPOUND_PRINT_DATA WHERE (BILLING_NAME = " & "'" & myCustomer & "')" & " AND (CONVERT(VARCHAR, IMPOUND_START, 112)) <= '" & cYear & cMonth & cDay & "' ORDER BY INVOICE_NUMBER"
                        Case Else
                            mySB.Append(" AND (FORMAT(YEAR(IMPOUND_START), '000#') & FORMAT(MONTH(IMPOUND_START), '0#') & FORMAT(DAY(IMPOUND_START), '0#')) <= '" & cYear & cMonth & cDay & "' ORDER BY tbl_IMPOUNDS.INVOICE_NUMBER")
                            SQLSelectClause = "SELECT " & FieldList_qry_IMPOUND_PRINT_DATA() & " FROM qry_IMPOUND_PRINT_DATA WHERE (BILLING_NAME = " & "'" & myCustomer & "')" & " AND (FORMAT(YEAR(IMPOUND_START), '000#') & FORMAT(MONTH(IMPOUND_START), '0#') & FORMAT(DAY(IMPOUND_START), '0#')) <= '" & cYear & cMonth & cDay & "' ORDER BY tbl_IMPOUNDS.INVOICE_NUMBER"
                    End Select
                Else
                    Select Case SQL_DatabaseType
                        Case Is = "MDE"
                            mySB.Append(" AND (FORMAT(YEAR(IMPOUND_START), '000#') & FORMAT(MONTH(IMPOUND_START), '0#') & FORMAT(DAY(IMPOUND_START), '0#')) BETWEEN '" & sYear & sMonth & sDay & "' AND '" & cYear & cMonth & cDay & "' ORDER BY tbl_IMPOUNDS.INVOICE_NUMBER")
                            SQLSelectClause = "SELECT " & FieldList_qry_IMPOUND_PRINT_DATA() & " FROM qry_IMPOUND_PRINT_DATA WHERE (BILLING_NAME = " & "'" & myCustomer & "')" & " AND (FORMAT(YEAR(IMPOUND_START), '000#') & FORMAT(MONTH(IMPOUND_START), '0#') & FORMAT(DAY(IMPOUND_START), '0#')) BETWEEN '" & sYear & sMonth & sDay & "' AND '" & cYear & cMonth & cDay & "' ORDER BY tbl_IMPOUNDS.INVOICE_NUMBER"
                        Case Is = "SQL"
                            mySB.Append(" AND (CONVERT(VARCHAR, IMPOUND_START, 112)) BETWEEN '" & sYear & sMonth & sDay & "' AND '" & cYear & cMonth & cDay & "' ORDER BY INVOICE_NUMBER")
                            SQLSelectClause = "SELECT " & FieldList_qry_IMPOUND_PRINT_DATA() & " FROM qry_IMPOUND_PRINT_DATA WHERE (BILLING_NAME = " & "'" & myCustomer & "')" & " AND (CONVERT(VARCHAR, IMPOUND_START, 112)) BETWEEN '" & sYear & sMonth & sDay & "' AND '" & cYear & cMonth & cDay & "' ORDER BY INVOICE_NUMBER"
                        Case Else
                            mySB.Append(" AND (FORMAT(YEAR(IMPOUND_START), '000#') & FORMAT(MONTH(IMPOUND_START), '0#') & FORMAT(DAY(IMPOUND_START), '0#')) BETWEEN '" & sYear & sMonth & sDay & "' AND '" & cYear & cMonth & cDay & "' ORDER BY tbl_IMPOUNDS.INVOICE_NUMBER")
                            SQLSelectClause = "SELECT " & FieldList_qry_IMPOUND_PRINT_DATA() & " FROM qry_IMPOUND_PRINT_DATA WHERE (BILLING_NAME = " & "'" & myCustomer & "')" & " AND (FORMAT(YEAR(IMPOUND_START), '000#') & FORMAT(MONTH(IMPOUND_START), '0#') & FORMAT(DAY(IMPOUND_START), '0#')) BETWEEN '" & sYear & sMonth & sDay & "' AND '" & cYear & cMonth & cDay & "' ORDER BY tbl_IMPOUNDS.INVOICE_NUMBER"
                    End Select
                End If
                SQLWhereClause = mySB.ToString
                Dim callReport As New PRINT_VIEW
                callReport.ShowDialog(Me)
                callReport.Dispose()
                mySelectCount += 1
                SplashProgress += 1
                ' The builder is emptied after each report so the next customer's clause starts
                ' fresh instead of being appended to the previous one.
                mySB.Remove(0, mySB.Length)
            Loop
            ' These lines sit inside the Try, so they run only when every selected statement has
            ' been shown without an exception.
            AppendSB("Print Complete")
            LogGSB()

            Finally
            ' The count is clamped at zero so an extra decrement cannot leave it negative. Only
            ' the last active run clears WorkingBit and releases the splash reference.
            XProcessCount -= 1
            If XProcessCount <= 0 Then
                XProcessCount = 0
                WorkingBit = False
                splash = Nothing
                GC.Collect()
            End If
            End Try

        Else
            ' Reached when nothing is selected; SQLWhereClause stays empty from the first step.
            MsgBox(
                        "No Customer Account Selected",
                        MsgBoxStyle.OkOnly,
                        "No Customer Account Selected")
        End If
    End Sub

End Class
