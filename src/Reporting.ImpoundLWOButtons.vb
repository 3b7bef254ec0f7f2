' Builds date-filtered SQL for the impound and lien-sale write-off reports, fills the form's data
' sets from it, and sends the Print and Export buttons to the routine for the report named in
' cboSelectReport. Both query builders read the start and end pickers and radSpecificDate, turn
' the dates into eight-digit yyyymmdd strings, and pick the SQL dialect from SQL_DatabaseType. The
' button handlers set KeepDBConnectionOpen for the whole report run, and ImpoundReport closes
' OleDbConnection1 only when that flag is off. XProcessCount counts running jobs, so only the
' first starts the progress object and only the last clears WorkingBit.
#Region " Imports "

Imports System.Data.OleDb
Imports System.Drawing.Printing
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

#End Region
Partial Public Class Reporting
    Inherits System.Windows.Forms.Form

#Region " Impound Reports "

    ''' <summary>
    ''' Set to a fixed tag by ImpoundReport just before its adapter query is replaced.
    ''' </summary>
    Private Impound_Called_By As String

    ''' <summary>
    ''' Returns True when the impound rows and any state-specific lien rows load, and False after
    ''' logging and showing the error. The caller's clause is appended right after the date filter,
    ''' which always opens with WHERE, so it must begin with " AND" or " ORDER BY" (or be empty).
    ''' </summary>
    Private Function ImpoundReport(ByVal parAndWhereOrderBy As String) As Boolean
        Dim blnReturnValue As Boolean = True
        Dim strSD As String
        Dim strSM As String
        Dim strSY As String
        Dim strED As String
        Dim strEM As String
        Dim strEY As String
        Dim strSpecificDate As String
        Dim strSQL As String
        '
        strSD = CStr(DatePart(DateInterval.Day, Me.dtpStartDate.Value))
        strSM = CStr(DatePart(DateInterval.Month, Me.dtpStartDate.Value))
        strSY = CStr(DatePart(DateInterval.Year, Me.dtpStartDate.Value))
        strED = CStr(DatePart(DateInterval.Day, Me.dtpEndDate.Value))
        strEM = CStr(DatePart(DateInterval.Month, Me.dtpEndDate.Value))
        strEY = CStr(DatePart(DateInterval.Year, Me.dtpEndDate.Value))
        '
        If CDbl(strSD) < 10 Then
            strSD = "0" & strSD
        End If
        If CDbl(strSM) < 10 Then
            strSM = "0" & strSM
        End If
        If CDbl(strED) < 10 Then
            strED = "0" & strED
        End If
        If CDbl(strEM) < 10 Then
            strEM = "0" & strEM
        End If
        '
        'Compose SQL
        strSQL = "SELECT "
        strSQL = strSQL & FieldList_qry_IMPOUND_INFO()
        strSQL = strSQL & " FROM qry_IMPOUND_INFO"
        strSQL = strSQL & " LEFT JOIN tbl_RC_DATA"
        strSQL = strSQL & " ON tbl_RC_DATA.RC_DATA_IMP_INVOICE = qry_IMPOUND_INFO.INVOICE_NUMBER"
        'specific date
        If Me.radSpecificDate.Checked = True Then
            ' The Access form builds the same eight-character key from IMPOUND_END with FORMAT,
            ' while style 112 of CONVERT yields yyyymmdd directly. An unrecognised database type
            ' falls back to the Access form.
            Select Case SQL_DatabaseType
                Case "MDE"
                    strSpecificDate = " WHERE (FORMAT(YEAR(IMPOUND_END), '000#') & FORMAT(MONTH(IMPOUND_END), '0#') & FORMAT(DAY(IMPOUND_END), '0#')) = '" & strSY & strSM & strSD & "'"
                Case "SQL"
                    strSpecificDate = " WHERE (CONVERT(VARCHAR, IMPOUND_END, 112)) = '" & strSY & strSM & strSD & "'"
                Case Else
                    strSpecificDate = " WHERE (FORMAT(YEAR(IMPOUND_END), '000#') & FORMAT(MONTH(IMPOUND_END), '0#') & FORMAT(DAY(IMPOUND_END), '0#')) = '" & strSY & strSM & strSD & "'"
            End Select
        Else
            ' BETWEEN on these fixed-width strings includes both end days. A start date later than
            ' the end date matches no rows.
            Select Case SQL_DatabaseType
                Case "MDE"
                    strSpecificDate = " WHERE (FORMAT(YEAR(IMPOUND_END), '000#') & FORMAT(MONTH(IMPOUND_END), '0#') & FORMAT(DAY(IMPOUND_END), '0#')) BETWEEN '" & strSY & strSM & strSD & "' AND '" & strEY & strEM & strED & "'"
                Case "SQL"
                    strSpecificDate = " WHERE (CONVERT(VARCHAR, IMPOUND_END, 112)) BETWEEN '" & strSY & strSM & strSD & "' AND '" & strEY & strEM & strED & "'"
                Case Else
                    strSpecificDate = " WHERE (FORMAT(YEAR(IMPOUND_END), '000#') & FORMAT(MONTH(IMPOUND_END), '0#') & FORMAT(DAY(IMPOUND_END), '0#')) BETWEEN '" & strSY & strSM & strSD & "' AND '" & strEY & strEM & strED & "'"
            End Select

        End If
        strSQL = strSQL & strSpecificDate
        strSQL = strSQL & parAndWhereOrderBy
        '
        'Refresh data adapter
        Impound_Called_By = "Impound_TEST"
        ' The adapter's query is replaced on every call, and the data set is cleared first so that
        ' Fill does not mix this run's rows with the previous run's.
        DA_Impound_Info.SelectCommand.CommandText = strSQL
        DS_IMP_Find_Results1.Clear()
        Try
            ' An already open connection is reused, which is what lets a print or export run hold
            ' one connection across several queries.
            If OleDbConnection1.State = ConnectionState.Closed Then
                OleDbConnection1.Open()
            End If
            DA_Impound_Info.Fill(DS_IMP_Find_Results1)
            'Load RC Data
            Load_tbl_RC_DATA(" WHERE ((RC_DATA_IMP_INVOICE <> '.') AND (RC_DATA_IMP_INVOICE <> 'NONE'))")
            'Load Agency Specific Data
            Select Case StateName
                ' Only CA and IN refresh a lien data set. Other states leave every lien data set
                ' as it was.
                Case "CA"
                    DS_tbl_LIEN_CA1.Clear()
                    DA_tbl_LIEN_CA.Fill(DS_tbl_LIEN_CA1)
                Case "FL"
                    'nop
                Case "IN"
                    DS_tbl_LIEN_IN1.Clear()
                    DA_tbl_LIEN_IN.Fill(DS_tbl_LIEN_IN1)
                Case "TX"
                    'nop
                Case "WA"
                    'nop
                Case Else
                    'nop
            End Select
            '
            blnReturnValue = True
        Catch ex As Exception
            ' Any failure in opening, filling or loading is reported the same way. The text goes
            ' to the status buffer and is logged, and both pause flags are raised while the modal
            ' box is shown and then cleared.
            blnReturnValue = False
            AppendSB(Me.Name.ToString & ": ImpoundReport")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        Finally
            ' The connection stays open while a button handler has KeepDBConnectionOpen set, so
            ' later queries in the same run do not reopen it.
            If KeepDBConnectionOpen = False Then
                OleDbConnection1.Close()
            End If
        End Try
        '
        Return blnReturnValue

    End Function

    ''' <summary>
    ''' Loads the lien-sale write-off rows into DS_tbl_LIEN_SALE1 and returns True on success or
    ''' False after reporting the error. The LEFT JOINs keep impounds that have no lien-sale or RC
    ''' row, and those gaps show as 'N/A' or 0. parReport picks the sort order only.
    ''' </summary>
    Private Function LWOReport(ByVal parReport As String) As Boolean
        Dim blnReturnValue As Boolean = True
        Dim strSD As String
        Dim strSM As String
        Dim strSY As String
        Dim strED As String
        Dim strEM As String
        Dim strEY As String
        Dim strSpecificDate As String
        Dim strSQL As String
        '
        strSD = CStr(DatePart(DateInterval.Day, Me.dtpStartDate.Value))
        strSM = CStr(DatePart(DateInterval.Month, Me.dtpStartDate.Value))
        strSY = CStr(DatePart(DateInterval.Year, Me.dtpStartDate.Value))
        strED = CStr(DatePart(DateInterval.Day, Me.dtpEndDate.Value))
        strEM = CStr(DatePart(DateInterval.Month, Me.dtpEndDate.Value))
        strEY = CStr(DatePart(DateInterval.Year, Me.dtpEndDate.Value))
        '
        If CDbl(strSD) < 10 Then
            strSD = "0" & strSD
        End If
        If CDbl(strSM) < 10 Then
            strSM = "0" & strSM
        End If
        If CDbl(strED) < 10 Then
            strED = "0" & strED
        End If
        If CDbl(strEM) < 10 Then
            strEM = "0" & strEM
        End If
        '
        'Compose SQL
        strSQL = "SELECT qry_IMPOUND_INFO.COLLECTIONS AS LIEN_SALE_AMOUNT, "
        ' The buyer name becomes 'N/A' both when the PD code is null and when it is a single dot.
        strSQL = strSQL & "IIf(IsNull([tbl_RC_DATA.RC_DATA_PD_CODE]),'N/A',IIf([tbl_RC_DATA.RC_DATA_PD_CODE]='.','N/A',[tbl_RC_DATA.RC_DATA_PD_CODE])) AS LIEN_SALE_BUYER_NAME, "
        strSQL = strSQL & "qry_IMPOUND_INFO.IMPOUND_END AS LIEN_SALE_DATE, "
        ' A missing lien-sale row gives ID 0 rather than null.
        strSQL = strSQL & "IIf(IsNull([tbl_LIEN_SALE.LIEN_SALE_ID]),0,[tbl_LIEN_SALE.LIEN_SALE_ID]) AS LIEN_SALE_ID, "
        strSQL = strSQL & "qry_IMPOUND_INFO.INVOICE_NUMBER AS LIEN_SALE_INVOICE, "
        strSQL = strSQL & "IIf(IsNull([tbl_LIEN_SALE.LIEN_SALE_REASON]),'N/A',[tbl_LIEN_SALE.LIEN_SALE_REASON]) AS LIEN_SALE_REASON, "
        strSQL = strSQL & "tbl_LIEN_SALE.LIEN_SALE_WRITEOFF "
        strSQL = strSQL & "FROM (qry_IMPOUND_INFO LEFT JOIN tbl_LIEN_SALE ON qry_IMPOUND_INFO.INVOICE_NUMBER = tbl_LIEN_SALE.LIEN_SALE_INVOICE) LEFT JOIN tbl_RC_DATA ON qry_IMPOUND_INFO.INVOICE_NUMBER = tbl_RC_DATA.RC_DATA_IMP_INVOICE"

        'specific date
        If Me.radSpecificDate.Checked = True Then
            Select Case SQL_DatabaseType
                Case "MDE"
                    strSpecificDate = " WHERE (FORMAT(YEAR(IMPOUND_END), '000#') & FORMAT(MONTH(IMPOUND_END), '0#') & FORMAT(DAY(IMPOUND_END), '0#')) = '" & strSY & strSM & strSD & "'"
                Case "SQL"
                    strSpecificDate = " WHERE (CONVERT(VARCHAR, IMPOUND_END, 112)) = '" & strSY & strSM & strSD & "'"
                Case Else
                    strSpecificDate = " WHERE (FORMAT(YEAR(IMPOUND_END), '000#') & FORMAT(MONTH(IMPOUND_END), '0#') & FORMAT(DAY(IMPOUND_END), '0#')) = '" & strSY & strSM & strSD & "'"
            End Select
        Else
            Select Case SQL_DatabaseType
                Case "MDE"
                    strSpecificDate = " WHERE (FORMAT(YEAR(IMPOUND_END), '000#') & FORMAT(MONTH(IMPOUND_END), '0#') & FORMAT(DAY(IMPOUND_END), '0#')) BETWEEN '" & strSY & strSM & strSD & "' AND '" & strEY & strEM & strED & "'"
                Case "SQL"
                    strSpecificDate = " WHERE (CONVERT(VARCHAR, IMPOUND_END, 112)) BETWEEN '" & strSY & strSM & strSD & "' AND '" & strEY & strEM & strED & "'"
                Case Else
                    strSpecificDate = " WHERE (FORMAT(YEAR(IMPOUND_END), '000#') & FORMAT(MONTH(IMPOUND_END), '0#') & FORMAT(DAY(IMPOUND_END), '0#')) BETWEEN '" & strSY & strSM & strSD & "' AND '" & strEY & strEM & strED & "'"
            End Select

        End If
        strSQL = strSQL & strSpecificDate
        ' This uses AND because the date clause has already opened the WHERE. Only impounds with
        ' positive collections are kept.
        strSQL = strSQL & " AND qry_IMPOUND_INFO.COLLECTIONS > 0"
        Select Case parReport
            Case "LIEN SALE WRITE-OFF - REASON"
                ' Rows are grouped by reason and ordered by impound end date within each reason.
                strSQL = strSQL & " ORDER BY tbl_LIEN_SALE.LIEN_SALE_REASON, qry_IMPOUND_INFO.IMPOUND_END"
            Case "LIEN SALE WRITE-OFF - PD CODE"
                ' The sort repeats the full IIf expression instead of the alias, so null and '.'
                ' codes sort together under 'N/A'. A report name other than these two leaves the
                ' query without ORDER BY.
                strSQL = strSQL & " ORDER BY IIf(IsNull([tbl_RC_DATA.RC_DATA_PD_CODE]),'N/A',IIf([tbl_RC_DATA.RC_DATA_PD_CODE]='.','N/A',[tbl_RC_DATA.RC_DATA_PD_CODE])), qry_IMPOUND_INFO.IMPOUND_END"
            Case Else
                'nop
        End Select

        'Refresh data adapter
        DA_tbl_LIEN_SALE.SelectCommand.CommandText = strSQL
        ' The result set is cleared so that Fill starts from empty.
        DS_tbl_LIEN_SALE1.Clear()
        Try
            If OleDbConnection1.State = ConnectionState.Closed Then
                OleDbConnection1.Open()
            End If
            DA_tbl_LIEN_SALE.Fill(DS_tbl_LIEN_SALE1)
            '
            blnReturnValue = True
        Catch ex As Exception
            blnReturnValue = False
            AppendSB(Me.Name.ToString & ": LWOReport")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        Finally
            ' This closes the connection whether or not KeepDBConnectionOpen is set, so the next
            ' query in the same run opens it again.
            OleDbConnection1.Close()

        End Try

        '
        Return blnReturnValue
    End Function

    ''' <summary>
    ''' Runs the print routine chosen by the exact combo text. Around that call it starts the
    ''' progress object for the first concurrent job, holds the connection open, logs start and
    ''' finish, and releases the progress object when the job count returns to zero.
    ''' </summary>
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        WorkingBit = True
        XProcessCount += 1
        Dim obj As ClassXProcessing = New ClassXProcessing(10)
        ' Only the first job of a nested or overlapping run starts progress at 1 of 100. Later
        ' jobs create an object but never start it.
        If XProcessCount <= 1 Then
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            obj.Start()
        End If
        AppendSB("Printing " & Me.cboSelectReport.Text)
        ' This holds the shared connection open for the whole report run. It is reset to False
        ' after the Select, whichever branch ran.
        KeepDBConnectionOpen = True
        'run report
        Select Case Me.cboSelectReport.Text
            Case "DAILY DETAILED SALES REPORT"
                PrintDetailedSales()
            Case "DAILY DISPATCH REPORT"
                PrintDispatchReport()
            Case "DAILY INCOME REPORT"
                ' The same routine serves the full and condensed income reports, and the flag
                ' selects which one.
                PrintDailyIncome(True)
            Case "DAILY INCOME REPORT CONDENSED"
                PrintDailyIncome(False)
            Case "DAILY INVOICE ACTIVITY"
                PrintActivitySales()
            Case "DAILY CHARGE ACTIVITY"
                PrintChargeSales()
            Case "LIEN SALE WRITE-OFF - REASON", "LIEN SALE WRITE-OFF - PD CODE"
                ' The report name is passed on unchanged. These two names are also the strings
                ' LWOReport matches to choose its sort.
                PrintLWOReport(Me.cboSelectReport.Text)
            ' Text that matches no entry shows a prompt and still logs a completion line below.
            Case Else
                ProcessingPause = True
                MsgBox("Please select a report to print", MsgBoxStyle.OkOnly, "Print Report")
                ProcessingPause = False
        End Select
        KeepDBConnectionOpen = False
        AppendSB("Print " & Me.cboSelectReport.Text & " Complete")
        LogGSB()
        XProcessCount -= 1
        ' The count is clamped at zero so that an unbalanced decrement cannot leave it negative,
        ' then the progress object is dropped and a collection is forced.
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            obj = Nothing
            GC.Collect()
        End If
    End Sub

    ''' <summary>
    ''' Same flow as printing, but with the export routines. The export list has no condensed income
    ''' entry and adds the SPD reports that Load lists for KING county.
    ''' </summary>
    Private Sub btnExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExport.Click
        WorkingBit = True
        XProcessCount += 1
        ' Uses the same job counting and progress start as printing.
        Dim obj As ClassXProcessing = New ClassXProcessing(10)
        If XProcessCount <= 1 Then
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            obj.Start()
        End If
        AppendSB("Exporting " & Me.cboSelectReport.Text)
        KeepDBConnectionOpen = True
        'run report
        Select Case Me.cboSelectReport.Text
            Case "DAILY DETAILED SALES REPORT"
                ExportDetailedSales()
            Case "DAILY DISPATCH REPORT"
                ' The dispatch export is called with an empty string argument.
                ExportDispatchReport("")
            Case "DAILY INCOME REPORT"
                ExportDailyIncome()
            Case "DAILY INVOICE ACTIVITY"
                ExportActivitySales()
            Case "DAILY CHARGE ACTIVITY"
                ExportChargeSales()
            Case "LIEN SALE WRITE-OFF - REASON", "LIEN SALE WRITE-OFF - PD CODE"
                ExportLWOReport(Me.cboSelectReport.Text)
            ' The SPD entries share three export routines, and each receives the report name to
            ' tell its variants apart.
            Case "SPD - DWLS Prepared for Auction"
                ExportImpound_SeattleDWLSEvidence("SPD - DWLS Prepared for Auction")
            Case "SPD - Evidence Hold"
                ExportImpound_SeattleDWLSEvidence("SPD - Evidence Hold")
            Case "SPD - Dispatch Log"
                ExportDispatch_SeattlePerformance("SPD - Dispatch Log")
            Case "SPD - Master Log"
                ExportImpound_SeattleMasterLog("SPD - Master Log")
            Case "SPD - OSB Performance"
                ExportDispatch_SeattlePerformance("SPD - OSB Performance")
            Case "SPD - 91N Performance"
                ExportDispatch_SeattlePerformance("SPD - 91N Performance")
            Case "SPD - APPT Performance"
                ExportDispatch_SeattlePerformance("SPD - APPT Performance")
            Case "SPD - Scofflaw Auctions"
                ExportImpound_SeattleMasterLog("SPD - Scofflaw Auctions")
            Case "SPD - Scofflaw Releases"
                ExportImpound_SeattleMasterLog("SPD - Scofflaw Releases")
            Case Else
                ProcessingPause = True
                MsgBox("Please select a report to export", MsgBoxStyle.OkOnly, "Export Report")
                ProcessingPause = False
        End Select
        ' The connection flag is cleared here as in printing, even after the prompt branch.
        KeepDBConnectionOpen = False
        AppendSB("Export " & Me.cboSelectReport.Text & " Complete")
        LogGSB()
        XProcessCount -= 1
        ' The last job to finish clears WorkingBit and releases the progress object.
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            obj = Nothing
            GC.Collect()
        End If
    End Sub

    ''' <summary>
    ''' Closes the form.
    ''' </summary>
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click

        Me.Close()

    End Sub

#End Region

End Class
