' Prints an impound billing statement for each customer in lvwCustomerList, opening one modal
' PRINT_VIEW per customer in list order. For every customer the handler builds a date-filtered
' WHERE clause and a matching full SELECT, and stores them in shared globals together with the
' report settings before showing the view. A shared XProcessCount counter and the WorkingBit flag
' bracket the run, so only the outermost entry starts aClassXProcessing and only the last exit
' clears the busy state.
Imports TowAdmin.TowAdminGlobal
Partial Public Class BillingSoA
    Inherits System.Windows.Forms.Form

    Private Sub mnuPrintAllARImpound_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles mnuPrintAllARImpound.Click
        WorkingBit = True
        ' A ClassXProcessing is created on every entry, but it is started and the progress values
        ' are reset only when this is the first active run (count 1).
        XProcessCount = XProcessCount + 1
        Dim aClassXProcessing As New ClassXProcessing(10)
        If XProcessCount <= 1 Then
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            aClassXProcessing.Start()
        End If
        SQLWhereClause = ""
        ' DatePart returns numbers, which are stored here as strings. Values below 10 get a
        ' leading zero, so day 5 becomes "05" while month 11 stays "11".
        Dim StartDay As String = DatePart(DateInterval.Day, dtpStartingDate.Value)
        Dim StartMonth As String = DatePart(DateInterval.Month, dtpStartingDate.Value)
        Dim StartYear As String = DatePart(DateInterval.Year, dtpStartingDate.Value)
        Dim EndDay As String = DatePart(DateInterval.Day, dtpClosingDate.Value)
        Dim EndMonth As String = DatePart(DateInterval.Month, dtpClosingDate.Value)
        Dim EndYear As String = DatePart(DateInterval.Year, dtpClosingDate.Value)
        ' The padding makes yyyymmdd strings whose text order matches date order. The string
        ' comparisons with <= and BETWEEN below depend on this.
        If StartDay < 10 Then
            StartDay = "0" & StartDay
        End If
        If StartMonth < 10 Then
            StartMonth = "0" & StartMonth
        End If
        If EndDay < 10 Then
            EndDay = "0" & EndDay
        End If
        If EndMonth < 10 Then
            EndMonth = "0" & EndMonth
        End If
        AppendSB("Printing Statements, One Moment Please...")
        Dim SQLSB As New System.Text.StringBuilder
        Dim CompanyName As String
        Dim CustomerCounter As Integer = 0
        Dim CustomerCount As Integer = lvwCustomerList.Items.Count
        ' The maximum becomes count + 1 because progress starts at 1 and gains one per customer.
        ' With no customers it stays 100 and the loop body never runs.
        If CustomerCount > 0 Then
            SplashProgressMax = CustomerCount + 1
        End If
        PrintPrev = False
        PrintCount = 1
        PrintDS = "IMPDS"
        ReportType = "CR_XI_BILLING_STATEMENT_IMPOUND"
        ReportSource = "CR_XI_BILLING_STATEMENT_IMPOUND.rpt"
        ' For CA and IN, StateSQL is a template whose invoice filter uses the 'XXX' placeholder.
        ' FL, TX and WA leave StateSQL as it was, and any other state clears it.
        Select Case TowAdminWA.StateName
            Case "FL", "TX", "WA"
            Case "CA"
                StateSQL = "SELECT " & FieldList_tbl_LIEN_CA() & " FROM tbl_LIEN_CA INNER JOIN qry_IMPOUND_INFO ON qry_IMPOUND_INFO.INVOICE_NUMBER = tbl_LIEN_CA.CA_INVOICE_NUMBER WHERE INVOICE_NUMBER = 'XXX' ORDER BY INVOICE_NUMBER"
            Case "IN"
                StateSQL = "SELECT " & FieldList_tbl_LIEN_IN() & " FROM tbl_LIEN_IN INNER JOIN qry_IMPOUND_INFO ON qry_IMPOUND_INFO.INVOICE_NUMBER = tbl_LIEN_IN.IN_INVOICE_NUMBER WHERE INVOICE_NUMBER = 'XXX' ORDER BY INVOICE_NUMBER"
            Case Else
                StateSQL = ""
        End Select
        While CustomerCounter < CustomerCount
            ' The list item's text goes through SQLStringPrepSQL before being placed inside quotes
            ' in both the WHERE clause and the SELECT.
            CompanyName = SQLStringPrepSQL(lvwCustomerList.Items(CustomerCounter).Text)
            ' The builder is empty at this point because it is cleared at the end of each pass.
            ' Inserting at index 0 makes the clause begin with WHERE.
            SQLSB.Insert(0, " WHERE (BILLING_NAME = '")
            SQLSB.Append(CompanyName)
            SQLSB.Append("')")
            ' When the starting date shows today, only an upper bound on IMPOUND_START is used.
            ' Otherwise the range is inclusive at both ends via BETWEEN.
            If dtpStartingDate.Text = FormatDateTime(Now, DateFormat.ShortDate) Then
                'For starting date to start date billing (abandon statement)
                Select Case SQL_DatabaseType
                    ' The Access-style FORMAT calls rebuild IMPOUND_START as yyyymmdd text, with
                    ' '000#' giving a four-digit year. The MDE branch and the Case Else branch
                    ' produce the same text.
                    Case "MDE"
                        SQLSB.Append(" AND (FORMAT(YEAR(IMPOUND_START), '000#') & FORMAT(MONTH(IMPOUND_START), '0#') & FORMAT(DAY(IMPOUND_START), '0#')) <= '" & EndYear & EndMonth & EndDay & "' ORDER BY tbl_IMPOUNDS.INVOICE_NUMBER")
                        SQLSelectClause = "SELECT " & FieldList_qry_IMPOUND_PRINT_DATA() & " FROM qry_IMPOUND_PRINT_DATA WHERE (BILLING_NAME = '" & CompanyName & "') AND (FORMAT(YEAR(IMPOUND_START), '000#') & FORMAT(MONTH(IMPOUND_START), '0#') & FORMAT(DAY(IMPOUND_START), '0#')) <= '" & EndYear & EndMonth & EndDay & "' ORDER BY tbl_IMPOUNDS.INVOICE_NUMBER"
                    Case "SQL"
                        ' CONVERT style 112 yields yyyymmdd directly. This branch orders by the
                        ' bare INVOICE_NUMBER column, while the other branches qualify it with
                        ' tbl_IMPOUNDS.
                        SQLSB.Append(" AND (CONVERT(VARCHAR, IMPOUND_START, 112)) <= '" & EndYear & EndMonth & EndDay & "' ORDER BY INVOICE_NUMBER")
                        SQLSelectClause = "SELECT " & FieldList_qry_IMPOUND_PRINT_DATA() & " FROM qry_IMPOUND_PRINT_DATA WHERE (BILLING_NAME = '" & CompanyName & "') AND (CONVERT(VARCHAR, IMPOUND_START, 112)) <= '" & EndYear & EndMonth & EndDay & "' ORDER BY INVOICE_NUMBER"
                    Case Else
                        SQLSB.Append(" AND (FORMAT(YEAR(IMPOUND_START), '000#') & FORMAT(MONTH(IMPOUND_START), '0#') & FORMAT(DAY(IMPOUND_START), '0#')) <= '" & EndYear & EndMonth & EndDay & "' ORDER BY tbl_IMPOUNDS.INVOICE_NUMBER")
                        SQLSelectClause = "SELECT " & FieldList_qry_IMPOUND_PRINT_DATA() & " FROM qry_IMPOUND_PRINT_DATA WHERE (BILLING_NAME = '" & CompanyName & "') AND (FORMAT(YEAR(IMPOUND_START), '000#') & FORMAT(MONTH(IMPOUND_START), '0#') & FORMAT(DAY(IMPOUND_START), '0#')) <= '" & EndYear & EndMonth & EndDay & "' ORDER BY tbl_IMPOUNDS.INVOICE_NUMBER"
                End Select
            Else
                Select Case SQL_DatabaseType
                    Case "MDE"
                        SQLSB.Append(" AND (FORMAT(YEAR(IMPOUND_START), '000#') & FORMAT(MONTH(IMPOUND_START), '0#') & FORMAT(DAY(IMPOUND_START), '0#')) BETWEEN '" & StartYear & StartMonth & StartDay & "' AND '" & EndYear & EndMonth & EndDay & "' ORDER BY tbl_IMPOUNDS.INVOICE_NUMBER")
                        SQLSelectClause = "SELECT " & FieldList_qry_IMPOUND_PRINT_DATA() & " FROM qry_IMPOUND_PRINT_DATA WHERE (BILLING_NAME = '" & CompanyName & "') AND (FORMAT(YEAR(IMPOUND_START), '000#') & FORMAT(MONTH(IMPOUND_START), '0#') & FORMAT(DAY(IMPOUND_START), '0#')) BETWEEN '" & StartYear & StartMonth & StartDay & "' AND '" & EndYear & EndMonth & EndDay & "' ORDER BY tbl_IMPOUNDS.INVOICE_NUMBER"
                    Case "SQL"
                        SQLSB.Append(" AND (CONVERT(VARCHAR, IMPOUND_START, 112)) BETWEEN '" & StartYear & StartMonth & StartDay & "' AND '" & EndYear & EndMonth & EndDay & "' ORDER BY INVOICE_NUMBER")
                        SQLSelectClause = "SELECT " & FieldList_qry_IMPOUND_PRINT_DATA() & " FROM qry_IMPOUND_PRINT_DATA WHERE (BILLING_NAME = '" & CompanyName & "') AND (CONVERT(VARCHAR, IMPOUND_START, 112)) BETWEEN '" & StartYear & StartMonth & StartDay & "' AND '" & EndYear & EndMonth & EndDay & "' ORDER BY INVOICE_NUMBER"
                    Case Else
                        SQLSB.Append(" AND (FORMAT(YEAR(IMPOUND_START), '000#') & FORMAT(MONTH(IMPOUND_START), '0#') & FORMAT(DAY(IMPOUND_START), '0#')) BETWEEN '" & StartYear & StartMonth & StartDay & "' AND '" & EndYear & EndMonth & EndDay & "' ORDER BY tbl_IMPOUNDS.INVOICE_NUMBER")
                        SQLSelectClause = "SELECT " & FieldList_qry_IMPOUND_PRINT_DATA() & " FROM qry_IMPOUND_PRINT_DATA WHERE (BILLING_NAME = '" & CompanyName & "') AND (FORMAT(YEAR(IMPOUND_START), '000#') & FORMAT(MONTH(IMPOUND_START), '0#') & FORMAT(DAY(IMPOUND_START), '0#')) BETWEEN '" & StartYear & StartMonth & StartDay & "' AND '" & EndYear & EndMonth & EndDay & "' ORDER BY tbl_IMPOUNDS.INVOICE_NUMBER"
                End Select
            End If
            ' The shared WHERE clause is set before the view opens, so the view sees this
            ' customer's filter.
            SQLWhereClause = SQLSB.ToString
            Dim IMPOUND_VIEW As New PRINT_VIEW
            ' ShowDialog blocks until the view closes, so statements are produced one at a time,
            ' and the next customer's globals are not written until then.
            IMPOUND_VIEW.ShowDialog(Me)
            IMPOUND_VIEW.Dispose()
            CustomerCounter += 1
            SplashProgress += 1
            ' Clearing the builder keeps the next customer's clause from carrying over this one's
            ' text.
            SQLSB.Remove(0, SQLSB.Length)
        End While
        AppendSB("Print Complete")
        LogGSB()
        ' The counter is decremented, and clamped at zero so it never goes negative. Only when no
        ' run remains active are WorkingBit cleared, the aClassXProcessing reference dropped and a
        ' garbage collection requested.
        XProcessCount = XProcessCount - 1
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            aClassXProcessing = Nothing
            GC.Collect()
        End If
    End Sub

End Class
