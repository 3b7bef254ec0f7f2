' Prints one impound billing statement for each customer in the list, covering impounds whose
' start date falls in the chosen date window. For each customer it builds WHERE and SELECT clauses
' in shared TowAdminGlobal fields, then opens a PRINT_VIEW dialog modally. It sets the report,
' dataset and state query globals once, before the loop. A shared counter with a working flag
' brackets the whole run, and the progress thread starts only when this is the sole active use.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Text
Imports System.GC

Partial Public Class BillingSoA
    Inherits System.Windows.Forms.Form


    Private Sub mnuPrintAllARImpoundVehicle_Click(sender As Object, e As EventArgs) Handles mnuPrintAllARImpoundVehicle.Click ' Print all displayed AR Impound Vehicles

        ' The flag is raised and the counter bumped before anything else. The closing block at the
        ' end then always finds a matching increment to undo.
        TowAdminGlobal.WorkingBit = True ' Set Working bit
        TowAdminGlobal.XProcessCount += 1 ' Increment Multi-Text usage counter
        Dim XTProc As New TowAdmin.ClassXProcessing(10) ' Create a New Thread
        ' A count of 1 or less means no other process is using the progress thread, so only this
        ' caller starts it and sets up the progress values.
        If TowAdminGlobal.XProcessCount <= 1 Then ' If first time through 
            TowAdminGlobal.XProcessCount = 1 ' then reset counter
            TowAdminGlobal.SplashProgressMax = 100
            TowAdminGlobal.SplashProgress = 1
            XTProc.Start() ' And start the Thread
        End If

        ' Cleared so that no WHERE clause from an earlier run is left in place if the list turns
        ' out to be empty.
        TowAdminGlobal.SQLWhereClause = ""

        ' The date parts come back as numbers converted to strings, so single-digit days and
        ' months have no leading zero yet.
        Dim DayDate As String = DatePart(DateInterval.Day, dtpStartingDate.Value)
        Dim MonthDate As String = DatePart(DateInterval.Month, dtpStartingDate.Value)
        Dim YearDate As String = DatePart(DateInterval.Year, dtpStartingDate.Value)
        Dim DayClosingDate As String = DatePart(DateInterval.Day, dtpClosingDate.Value)
        Dim MonthClosingDate As String = DatePart(DateInterval.Month, dtpClosingDate.Value)
        Dim YearClosingDate As String = DatePart(DateInterval.Year, dtpClosingDate.Value)

        ' Padding day and month to two digits gives a yyyymmdd string that compares correctly as
        ' text. For example, day 7 and month 3 become "07" and "03", giving year & "0307".
        If CDbl(DayDate) < 10 Then
            DayDate = "0" & DayDate
        End If
        If CDbl(MonthDate) < 10 Then
            MonthDate = "0" & MonthDate
        End If
        If CDbl(DayClosingDate) < 10 Then
            DayClosingDate = "0" & DayClosingDate
        End If
        If CDbl(MonthClosingDate) < 10 Then
            MonthClosingDate = "0" & MonthClosingDate
        End If

        TowAdminGlobal.AppendSB("Printing Statements, One Moment Please...")

        Dim TempSqlBuilder As New System.Text.StringBuilder()
        Dim CurrentCustomerName As String
        Dim ItemNum As Integer = 0
        Dim ItemCount As Integer = lvwCustomerList.Items.Count

        ' With 3 customers the maximum becomes 4. Progress starts at 1 and rises once per
        ' customer, so it ends at exactly 4.
        If ItemCount > 0 Then
            TowAdminGlobal.SplashProgressMax = ItemCount + 1
        End If

        ' These report settings are the same for every customer, so they are set once outside the
        ' loop.
        TowAdminGlobal.PrintPrev = False
        TowAdminGlobal.PrintCount = 1
        TowAdminGlobal.PrintDS = "IMPDS"
        TowAdminGlobal.ReportType = "CR_XI_BILLING_STATEMENT_IMPOUND2"
        TowAdminGlobal.ReportSource = "CR_XI_BILLING_STATEMENT_IMPOUND2.rpt"

        ' FL, TX and WA leave any existing StateSQL as it is. CA and IN get a lien query joined to
        ' impound info, and every other state clears it.
        Select Case TowAdminWA.StateName
            Case "FL", "TX", "WA"
            ' Do Nothing
            Case "CA"
                TowAdminGlobal.StateSQL = "SELECT " & TowAdminGlobal.FieldList_tbl_LIEN_CA() & " FROM tbl_LIEN_CA INNER JOIN qry_IMPOUND_INFO ON qry_IMPOUND_INFO.INVOICE_NUMBER = tbl_LIEN_CA.CA_INVOICE_NUMBER WHERE INVOICE_NUMBER = 'XXX' ORDER BY INVOICE_NUMBER"
            Case "IN"
                TowAdminGlobal.StateSQL = "SELECT " & TowAdminGlobal.FieldList_tbl_LIEN_IN & " FROM tbl_LIEN_IN INNER JOIN qry_IMPOUND_INFO ON qry_IMPOUND_INFO.INVOICE_NUMBER = tbl_LIEN_IN.IN_INVOICE_NUMBER WHERE INVOICE_NUMBER = 'XXX' ORDER BY INVOICE_NUMBER"
            Case Else
                TowAdminGlobal.StateSQL = ""
        End Select

        ' Each pass handles one list row, and the modal dialog blocks until that customer's
        ' statement is done.
        Do While ItemNum < ItemCount
            ' The list text passes through SQLStringPrepSQL before it is placed inside the quoted
            ' BILLING_NAME literal, and it is used the same way in both clauses.
            CurrentCustomerName = TowAdminGlobal.SQLStringPrepSQL(lvwCustomerList.Items(ItemNum).Text)
            ' The builder is empty at this point on every pass, so inserting at position 0 simply
            ' starts the clause.
            TempSqlBuilder.Insert(0, " WHERE (BILLING_NAME = '")
            TempSqlBuilder.Append(CurrentCustomerName)
            TempSqlBuilder.Append("')")
            ' When the starting picker still shows today's date, only the upper bound is applied,
            ' so every impound up to the closing date is included. Otherwise the BETWEEN branch
            ' applies both bounds.
            If dtpStartingDate.Text = FormatDateTime(Now(), DateFormat.ShortDate) Then
                Select Case  TowAdminGlobal.SQL_DatabaseType
                    Case "MDE"
                        ' The MDE and default branches use FORMAT to rebuild IMPOUND_START as
                        ' yyyymmdd text that matches the padded date string.
                        TempSqlBuilder.Append(" AND (FORMAT(YEAR(IMPOUND_START), '000#') & FORMAT(MONTH(IMPOUND_START), '0#') & FORMAT(DAY(IMPOUND_START), '0#')) <= '" & YearClosingDate & MonthClosingDate & DayClosingDate & "' ORDER BY tbl_IMPOUNDS.INVOICE_NUMBER")
                        TowAdminGlobal.SQLSelectClause = "SELECT " & TowAdminGlobal.FieldList_qry_IMPOUND_PRINT_DATA & " FROM qry_IMPOUND_PRINT_DATA WHERE (BILLING_NAME = '" & CurrentCustomerName & "') AND (FORMAT(YEAR(IMPOUND_START), '000#') & FORMAT(MONTH(IMPOUND_START), '0#') & FORMAT(DAY(IMPOUND_START), '0#')) <= '" & YearClosingDate & MonthClosingDate & DayClosingDate & "' ORDER BY tbl_IMPOUNDS.INVOICE_NUMBER"
                    Case "SQL"
                        ' In SQL Server, CONVERT style 112 yields yyyymmdd, so the text comparison
                        ' lines up with the padded date string.
                        TempSqlBuilder.Append(" AND (CONVERT(VARCHAR, IMPOUND_START, 112)) <= '" & YearClosingDate & MonthClosingDate & DayClosingDate & "' ORDER BY INVOICE_NUMBER")
                        TowAdminGlobal.SQLSelectClause = "SELECT " & TowAdminGlobal.FieldList_qry_IMPOUND_PRINT_DATA & " FROM qry_IMPOUND_PRINT_DATA WHERE (BILLING_NAME = '" & CurrentCustomerName & "') AND (CONVERT(VARCHAR, IMPOUND_START, 112)) <= '" & YearClosingDate & MonthClosingDate & DayClosingDate & "' ORDER BY INVOICE_NUMBER"
                    Case Else
                        TempSqlBuilder.Append(" AND (FORMAT(YEAR(IMPOUND_START), '000#') & FORMAT(MONTH(IMPOUND_START), '0#') & FORMAT(DAY(IMPOUND_START), '0#')) <= '" & YearClosingDate & MonthClosingDate & DayClosingDate & "' ORDER BY tbl_IMPOUNDS.INVOICE_NUMBER")
                        TowAdminGlobal.SQLSelectClause = "SELECT " & TowAdminGlobal.FieldList_qry_IMPOUND_PRINT_DATA & " FROM qry_IMPOUND_PRINT_DATA WHERE (BILLING_NAME = '" & CurrentCustomerName & "') AND (FORMAT(YEAR(IMPOUND_START), '000#') & FORMAT(MONTH(IMPOUND_START), '0#') & FORMAT(DAY(IMPOUND_START), '0#')) <= '" & YearClosingDate & MonthClosingDate & DayClosingDate & "' ORDER BY tbl_IMPOUNDS.INVOICE_NUMBER"
                End Select
            Else
                Select Case  TowAdminGlobal.SQL_DatabaseType
                    Case "MDE"
                        TempSqlBuilder.Append(" AND (FORMAT(YEAR(IMPOUND_START), '000#') & FORMAT(MONTH(IMPOUND_START), '0#') & FORMAT(DAY(IMPOUND_START), '0#')) BETWEEN '" & YearDate & MonthDate & DayDate & "' AND '" & YearClosingDate & MonthClosingDate & DayClosingDate & "' ORDER BY tbl_IMPOUNDS.INVOICE_NUMBER")
                        TowAdminGlobal.SQLSelectClause = "SELECT " & TowAdminGlobal.FieldList_qry_IMPOUND_PRINT_DATA & " FROM qry_IMPOUND_PRINT_DATA WHERE (BILLING_NAME = '" & CurrentCustomerName & "') AND (FORMAT(YEAR(IMPOUND_START), '000#') & FORMAT(MONTH(IMPOUND_START), '0#') & FORMAT(DAY(IMPOUND_START), '0#')) BETWEEN '" & YearDate & MonthDate & DayDate & "' AND '" & YearClosingDate & MonthClosingDate & DayClosingDate & "' ORDER BY tbl_IMPOUNDS.INVOICE_NUMBER"
                    Case "SQL"
                        TempSqlBuilder.Append(" AND (CONVERT(VARCHAR, IMPOUND_START, 112)) BETWEEN '" & YearDate & MonthDate & DayDate & "' AND '" & YearClosingDate & MonthClosingDate & DayClosingDate & "' ORDER BY INVOICE_NUMBER")
                        TowAdminGlobal.SQLSelectClause = "SELECT " & TowAdminGlobal.FieldList_qry_IMPOUND_PRINT_DATA & " FROM qry_IMPOUND_PRINT_DATA WHERE (BILLING_NAME = '" & CurrentCustomerName & "') AND (CONVERT(VARCHAR, IMPOUND_START, 112)) BETWEEN '" & YearDate & MonthDate & DayDate & "' AND '" & YearClosingDate & MonthClosingDate & DayClosingDate & "' ORDER BY INVOICE_NUMBER"
                    Case Else
                        TempSqlBuilder.Append(" AND (FORMAT(YEAR(IMPOUND_START), '000#') & FORMAT(MONTH(IMPOUND_START), '0#') & FORMAT(DAY(IMPOUND_START), '0#')) BETWEEN '" & YearDate & MonthDate & DayDate & "' AND '" & YearClosingDate & MonthClosingDate & DayClosingDate & "' ORDER BY tbl_IMPOUNDS.INVOICE_NUMBER")
                        TowAdminGlobal.SQLSelectClause = "SELECT " & TowAdminGlobal.FieldList_qry_IMPOUND_PRINT_DATA & " FROM qry_IMPOUND_PRINT_DATA WHERE (BILLING_NAME = '" & CurrentCustomerName & "') AND (FORMAT(YEAR(IMPOUND_START), '000#') & FORMAT(MONTH(IMPOUND_START), '0#') & FORMAT(DAY(IMPOUND_START), '0#')) BETWEEN '" & YearDate & MonthDate & DayDate & "' AND '" & YearClosingDate & MonthClosingDate & DayClosingDate & "' ORDER BY tbl_IMPOUNDS.INVOICE_NUMBER"
                End Select
            End If

            ' Both clauses must be in the globals before the dialog opens, since the dialog runs
            ' while they hold this customer's values.
            TowAdminGlobal.SQLWhereClause = TempSqlBuilder.ToString()

            ' Each customer gets a fresh dialog that is disposed after it closes, so no state
            ' carries over from the previous statement.
            Dim ShowPrintView As New PRINT_VIEW()
            ShowPrintView.ShowDialog(Me)
            ShowPrintView.Dispose()
            ItemNum += 1
            TowAdminGlobal.SplashProgress += 1
            ' Clearing the builder is required. Without it, the next customer's clause would be
            ' prepended to this one and the text would build up.
            TempSqlBuilder.Remove(0, TempSqlBuilder.Length)
        Loop

        TowAdminGlobal.AppendSB("Print Complete")
        TowAdminGlobal.LogGSB()

        ' This undoes the earlier increment. Only the last active user, when the count drops to 0
        ' or below, clears the working flag and releases the thread reference.
        TowAdminGlobal.XProcessCount -= 1
        If TowAdminGlobal.XProcessCount <= 0 Then
            TowAdminGlobal.XProcessCount = 0
            TowAdminGlobal.WorkingBit = False
            XTProc = Nothing
            System.GC.Collect()
        End If

    End Sub

End Class
