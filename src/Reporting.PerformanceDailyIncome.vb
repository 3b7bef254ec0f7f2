' Builds two outputs on the Reporting form: a CSV export of dispatch records for the SPD
' performance reports, and a merged list of impound and transport payments for a day or date
' range. The export first chooses a query filter from the report name and runs it through
' DispatchReportAll or DispatchReportActual, which load DS_tbl_DISPATCH1. It then reads each row
' through GetDSPFindData, writes ExportDSP.csv to the current directory and opens it. DailyIncome
' builds one date-filtered SELECT for each payment table from the date pickers and fills both
' datasets over OleDbConnection1. Only after both fills succeed does it copy every row into
' DS_cds_INCOME1. Both routines report progress through the TowAdminGlobal splash values and log
' errors through AppendSB and LogGSB.
Imports System.IO
Imports CrystalDecisions.CrystalReports.Engine
Partial Public Class Reporting
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' End of the payment date range in DailyIncome; it is read only when radSpecificDate is not
    ''' checked, otherwise dtpStartDate alone decides the day.
    ''' </summary>
    Friend WithEvents dtpEndDate As DateTimePicker
    ''' <summary>
    ''' DailyIncome replaces this adapter's SelectCommand text on every run and then fills
    ''' DS_tbl_PAYMENTS_IMPOUND1 with it.
    ''' </summary>
    Friend WithEvents DA_tbl_PAYMENTS_IMPOUND As OleDb.OleDbDataAdapter
    Friend WithEvents DS_tbl_PAYMENTS_IMPOUND1 As DS_tbl_PAYMENTS_IMPOUND
    ''' <summary>
    ''' Gets the same WHERE clause and ordering as the impound adapter, so both payment lists cover
    ''' the same days.
    ''' </summary>
    Friend WithEvents DA_tbl_PAYMENTS_TRANSPORT As OleDb.OleDbDataAdapter
    Friend WithEvents DS_tbl_PAYMENTS_TRANSPORT1 As DS_tbl_PAYMENTS_TRANSPORT

    ''' <summary>
    ''' parReportName chooses the query filter, the title line and the wording of the last column,
    ''' so it must match the Case strings exactly, spaces and hyphen included; any other name still
    ''' exports as a custom report showing minutes of response time.
    ''' </summary>
    Private Sub ExportDispatch_SeattlePerformance(ByVal parReportName As String)

        Dim xRes As Boolean

        ' The OSB, 91N and APPT reports narrow the rows by text found anywhere in
        ' tbl_DISPATCH.COMMENTS; each clause begins with AND, so it only works when joined after
        ' an existing condition.
        Select Case parReportName
            Case "SPD - Dispatch Log"
                ' Both database types make the same call for the dispatch log; any other
                ' SQL_DatabaseType matches neither case, leaving xRes False, so nothing is
                ' exported and no message appears.
                Select Case TowAdminGlobal.SQL_DatabaseType
                    Case "MDE"
                        'MS Access Version of SQL Queure
                        xRes = DispatchReportAll("")
                    Case "SQL"
                        xRes = DispatchReportAll("")
                End Select
            Case "SPD - OSB Performance"
                xRes = DispatchReportActual(" AND (tbl_DISPATCH.COMMENTS LIKE '%OSB%')")
            Case "SPD - 91N Performance"
                xRes = DispatchReportActual(" AND (tbl_DISPATCH.COMMENTS LIKE '%91N%')")
            Case "SPD - APPT Performance"
                xRes = DispatchReportActual(" AND (tbl_DISPATCH.COMMENTS LIKE '%APPT%')")
            Case Else
                xRes = DispatchReportActual("")
        End Select

        ' Only a True result from the query step leads to an export; a True result with zero rows
        ' still ends at the no-records message further down.
        If xRes = True Then 'if records are returned
            TowAdminGlobal.AppendSB("Scan Complete, Exporting Results")
            Try
                Dim sb As New System.Text.StringBuilder
                Dim xPos As Integer = 0
                ' The row count is read once and bounds the loop, so DS_tbl_DISPATCH1 must not
                ' change while the export runs.
                Dim xRecCount As Integer = DS_tbl_DISPATCH1.tbl_DISPATCH.Count

                Dim xDSP_CALL_NUMBER As String
                Dim xDSP_RESPONSIBLE_DRIVER As String
                Dim xDSP_RESPONSIBLE_VEHICLE As String
                Dim xDSP_IMPOUND_NUMBER As String
                Dim xDSP_NEW_CALL_NUMBER As String
                Dim xDSP_IMPOUND_PARENT_NUMBER As String
                Dim xDSP_IMPOUND_PARENT_DRIVER As String
                ' These DateTime locals start at the default value in year 1, which the 2001
                ' cutoff below prints as NONE.
                Dim xScene_TimeOn As DateTime
                Dim xScene_Requested As DateTime
                Dim xScene_Arrival As DateTime
                Dim xScene_Depature As DateTime
                Dim xScene_TimeOff As DateTime
                Dim xImpound_Depature As DateTime

                Dim xDSP_RECEIPT_DATE As String
                Dim xDSP_RECEIPT_TIME As String
                Dim xDSP_SEC_DISPATCH_DATE As String
                Dim xDSP_SEC_DISPATCH_TIME As String
                Dim xDSP_SEC_ONSCENE_DATE As String
                Dim xDSP_SEC_ONSCENE_TIME As String
                Dim xDSP_SEC_DEPARTURE_DATE As String
                Dim xDSP_SEC_ATSTORAGE_DATE As String
                Dim xDSP_SEC_ATSTORAGE_TIME As String
                Dim xDSP_REQUESTED_LOCATION As String
                Dim xDSP_REQUESTED_ADDRESS As String

                ' sb is still empty here, so Insert at position 0 acts like Append; the title
                ' becomes the first line, followed by a blank line.
                Select Case parReportName
                    Case "SPD - Dispatch Log"
                        sb.Insert(0, "SPD DISPATCH LOG")
                    Case "SPD - Notice of Impoundment"
                        sb.Insert(0, "NOTICE OF IMPOUNDMENT")
                    Case "SPD - DWLS Deposit by Claimant"
                        sb.Insert(0, "SPD DWLS DEPOSIT BY CLAIMANT")
                    Case "SPD - DWLS Prepared for Auction"
                        sb.Insert(0, "SPD DWLS PREPARED FOR AUCTION")
                    Case "SPD - Evidence Hold"
                        sb.Insert(0, "SPD EVIDENCE HOLD")
                    Case "SPD - Master Log"
                        sb.Insert(0, "SPD MASTER LOG")
                    Case "SPD - OSB Performance"
                        sb.Insert(0, "OSB PERFORMANCE")
                    Case "SPD - 91N Performance"
                        sb.Insert(0, "91N PERFORMANCE")
                    Case "SPD - APPT Performance"
                        sb.Insert(0, "APPOINTMENT PERFORMANCE")
                    Case "SPD - Scofflaw Auctions"
                        sb.Insert(0, "SPD SCOFFLAW AUCTIONS")
                    Case "SPD - Scofflaw Releases"
                        sb.Insert(0, "SPD SCOFFLAW RELEASES")
                    Case Else
                        sb.Insert(0, "CUSTOM SPD REPORT")
                End Select
                sb.Append(vbCrLf)
                sb.Append(vbCrLf)
                'Headings
                'CALL NUMBER
                sb.Append("CALL NUMBER")
                sb.Append(",")
                'CALL RECEIVED
                sb.Append("CALL RECEIVED")
                sb.Append(",")
                'CALL DISPATCHED
                sb.Append("CALL DISPATCHED")
                sb.Append(",")
                'REQUESTED TIME
                sb.Append("REQUESTED TIME")
                sb.Append(",")
                'SCENE ARRIVAL TIME
                sb.Append("SCENE ARRIVAL TIME")
                sb.Append(",")
                'SCENE DEPATURE TIME
                sb.Append("SCENE DEPATURE TIME")
                sb.Append(",")
                'IMPOUND LOT DROP TIME
                sb.Append("IMPOUND LOT DROP TIME")
                sb.Append(",")
                'SCENE REQUESTED LOCATION
                sb.Append("PICKUP LOCATION")
                sb.Append(",")
                'SCENE REQUESTED ADDRESS
                sb.Append("PICKUP ADDRESS")
                sb.Append(",")
                ' The last heading uses the same report-name cases as the value column in the
                ' loop, so the two Select blocks must change together or the headings will not
                ' match their data.
                Select Case parReportName
                    Case "SPD - Dispatch Log"
                        sb.Append("SCENE RESPONSE TIME")
                    Case "SPD - OSB Performance"
                        sb.Append("OSB RESPONSE TIME")
                    Case "SPD - 91N Performance"
                        sb.Append("91N RESPONSE TIME")
                    Case "SPD - APPT Performance"
                        sb.Append("APPT ON TIME")
                    Case Else
                        sb.Append("RESPONSE TIME")
                End Select

                sb.Append(vbCrLf)
                ' The progress maximum is set to rows plus one only when there are rows; with
                ' none, the splash keeps its earlier values.
                If xRecCount > 0 Then
                    TowAdminGlobal.SplashProgressMax = xRecCount + 1
                    TowAdminGlobal.SplashProgress = 0
                End If
                TowAdminGlobal.AppendSB("Begin Populating List")
                TowAdminGlobal.AppendSB("Record Count = " & xRecCount)
                ' The loop passes xPos to GetDSPFindData itself instead of advancing this bound
                ' position.
                Me.BindingContext(DS_tbl_DISPATCH1, "tbl_DISPATCH").Position = 0
                ' These holders are cleared once, before the loop, not once per record; a value
                ' that GetDSPFindData leaves unset for a row keeps the previous row's value.
                xDSP_CALL_NUMBER = ""
                xDSP_RESPONSIBLE_DRIVER = ""
                xDSP_RESPONSIBLE_VEHICLE = ""
                xDSP_IMPOUND_NUMBER = ""
                xDSP_NEW_CALL_NUMBER = ""
                xDSP_IMPOUND_PARENT_NUMBER = ""
                xDSP_IMPOUND_PARENT_DRIVER = ""
                xDSP_RECEIPT_DATE = ""
                xDSP_RECEIPT_TIME = ""
                xDSP_SEC_DISPATCH_DATE = ""
                xDSP_SEC_DISPATCH_TIME = ""
                xDSP_SEC_ONSCENE_DATE = ""
                xDSP_SEC_ONSCENE_TIME = ""
                xDSP_SEC_DEPARTURE_DATE = ""
                xDSP_REQUESTED_LOCATION = ""
                xDSP_SEC_ATSTORAGE_DATE = ""
                xDSP_SEC_ATSTORAGE_TIME = ""
                xDSP_REQUESTED_ADDRESS = ""
                ' Writes one CSV line per dispatch row, with the columns in the same order as the
                ' headings.
                Do While xPos < xRecCount
                    ' The values used below are whatever these variables hold after this call; the
                    ' call number is then written as ="value" (Chr 61 is =, Chr 34 a double
                    ' quote), so a spreadsheet shows it as text and keeps 00123 rather than 123.
                    Call GetDSPFindData(xPos, xDSP_CALL_NUMBER, xDSP_RESPONSIBLE_DRIVER, xDSP_RESPONSIBLE_VEHICLE, xDSP_IMPOUND_NUMBER,
                                        xDSP_NEW_CALL_NUMBER, xDSP_IMPOUND_PARENT_NUMBER, xDSP_IMPOUND_PARENT_DRIVER,
                                        xScene_Requested, xScene_Arrival, xImpound_Depature, xScene_Depature, xScene_TimeOn, xScene_TimeOff, xDSP_RECEIPT_DATE,
                                        xDSP_RECEIPT_TIME, xDSP_SEC_DISPATCH_DATE, xDSP_SEC_DISPATCH_TIME, xDSP_SEC_ONSCENE_DATE, xDSP_SEC_ONSCENE_TIME, xDSP_SEC_DEPARTURE_DATE,
                                        xDSP_REQUESTED_LOCATION, xDSP_SEC_ATSTORAGE_DATE, xDSP_SEC_ATSTORAGE_TIME, xDSP_REQUESTED_ADDRESS)
                    'CALL NUMBER
                    sb.Append(Chr(61) & Chr(34) & xDSP_CALL_NUMBER & Chr(34))
                    sb.Append(",")
                    'CALL RECEIVED
                    If xScene_TimeOn < #1/1/2001# Then
                        ' Any time before 1/1/2001 counts as not recorded, including the year-1
                        ' default, so an unset time prints NONE; later times are written in the
                        ' current culture's date format.
                        sb.Append("NONE")
                    Else
                        sb.Append(xScene_TimeOn)
                    End If
                    sb.Append(",")
                    'CALL DISPATCHED
                    If xScene_TimeOff < #1/1/2001# Then
                        ' The CALL DISPATCHED column shows xScene_TimeOff and CALL RECEIVED shows
                        ' xScene_TimeOn; which value lands in which column depends only on its
                        ' position in the GetDSPFindData argument list.
                        sb.Append("NONE")
                    Else
                        sb.Append(xScene_TimeOff)
                    End If
                    sb.Append(",")
                    'REQUESTED TIME 
                    If xScene_Requested < #1/1/2001# Then
                        sb.Append("NONE")
                    Else
                        sb.Append(xScene_Requested)
                    End If
                    sb.Append(",")
                    'SCENE ARRIVAL TIME
                    If xScene_Arrival < #1/1/2001# Then
                        sb.Append("NONE")
                    Else
                        sb.Append(xScene_Arrival)
                    End If
                    sb.Append(",")
                    'SCENE DEPATURE TIME
                    If xScene_Depature < #1/1/2001# Then
                        sb.Append("NONE")
                    Else
                        sb.Append(xScene_Depature)
                    End If
                    sb.Append(",")
                    'IMPOUND LOT DROP TIME
                    If xImpound_Depature < #1/1/2001# Then
                        ' The impound lot drop column uses xImpound_Depature under the same NONE
                        ' rule.
                        sb.Append("NONE")
                    Else
                        sb.Append(xImpound_Depature)
                    End If
                    sb.Append(",")
                    'SCENE REQUESTED LOCATION
                    sb.Append(Chr(34) & Replace(xDSP_REQUESTED_LOCATION, Chr(34), Chr(34) & Chr(34)) & Chr(34))
                    ' The location is wrapped in quotes with any inner quotes doubled, as CSV
                    ' requires, so commas stay inside one field; for example 5th "Pine", Lot 2
                    ' becomes "5th ""Pine"", Lot 2".
                    sb.Append(",")
                    'SCENE REQUESTED ADDRESS
                    sb.Append(Chr(34) & Replace(xDSP_REQUESTED_ADDRESS, Chr(34), Chr(34) & Chr(34)) & Chr(34))
                    ' The address is quoted the same way, and the comma after it leads into the
                    ' report-specific last column.
                    sb.Append(",")
                    'RESPONSE TIME   
                    Select Case parReportName
                        Case "SPD - Dispatch Log"
                            ' DateDiff with Minute counts clock-minute boundaries crossed from
                            ' received to arrival; 10:05:50 to 10:47:10 gives 42, even though 41
                            ' minutes 20 seconds actually passed.
                            sb.Append(DateDiff(DateInterval.Minute, xScene_TimeOn, xScene_Arrival).ToString & " minutes")
                        Case "SPD - OSB Performance"
                            sb.Append(DateDiff(DateInterval.Minute, xScene_TimeOn, xScene_Arrival).ToString & " minutes")
                        Case "SPD - 91N Performance"
                            sb.Append(DateDiff(DateInterval.Minute, xScene_TimeOn, xScene_Arrival).ToString & " minutes")
                        Case "SPD - APPT Performance"
                            ' An appointment is LATE only when arrival falls in a later clock
                            ' minute than requested: 14:00:00 to 14:00:50 gives 0 and ON TIME,
                            ' while 14:00:00 to 14:01:05 gives 1 and LATE.
                            If DateDiff(DateInterval.Minute, xScene_Requested, xScene_Arrival) > 0 Then
                                sb.Append("LATE")
                            Else
                                sb.Append("ON TIME")
                            End If
                        Case Else
                            sb.Append(DateDiff(DateInterval.Minute, xScene_TimeOn, xScene_Arrival).ToString & " minutes")
                    End Select
                    sb.Append(vbCrLf)
                    xPos = xPos + 1
                    ' Progress rises by one per row and finishes at xRecCount, one below the
                    ' maximum set before the loop.
                    TowAdminGlobal.SplashProgress = TowAdminGlobal.SplashProgress + 1
                Loop
                If xRecCount > 0 Then
                    Dim sw As StreamWriter
                    ' The file is written to the process's current directory and is overwritten on
                    ' every export, so a change of working directory elsewhere changes where it
                    ' lands.
                    sw = New StreamWriter(CurDir().ToString & "\ExportDSP.csv")
                    sw.Write(sb.ToString)
                    ' The writer is closed before the file is opened for viewing, so the viewer
                    ' sees the whole text.
                    sw.Close()
                    OpenFileForViewing(CurDir().ToString & "\ExportDSP.csv")
                Else
                    ' ProcessingPause stays True while the modal box is open and is cleared
                    ' afterwards, matching the error path below.
                    TowAdminGlobal.ProcessingPause = True
                    MsgBox("There were no records to export, please execute your search again.", MsgBoxStyle.OkOnly, "Export to CSV")
                    TowAdminGlobal.ProcessingPause = False
                End If
            Catch ex As Exception
                ' Any error from building, writing or opening the CSV lands here; it is logged
                ' through AppendSB and LogGSB before the box is shown, and both pause flags stay
                ' True until the user closes it.
                TowAdminGlobal.AppendSB(Me.Name.ToString & ": ExportDispatchReport (2)")
                TowAdminGlobal.AppendSB("Message: " & ex.Message)
                TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
                TowAdminGlobal.LogGSB()
                TowAdminGlobal.ProcessingPause = True
                TowAdminGlobal.SplashPause = True
                MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly,
                       Me.Text.ToString & " Error")
                TowAdminGlobal.SplashPause = False
                TowAdminGlobal.ProcessingPause = False
            End Try
        End If

    End Sub

    ''' <summary>
    ''' Returns False only when opening the connection or filling fails; in that case DS_cds_INCOME1
    ''' is not cleared, so rows from an earlier successful run remain.
    ''' </summary>
    Private Function DailyIncome() As Boolean
        Dim xStartDay As String
        Dim xStartMonth As String
        Dim xStartYear As String
        Dim xEndDay As String
        Dim xEndMonth As String
        Dim xEndYear As String
        Dim xSQLTrans As String
        Dim xSQLImpound As String
        Dim xSQLDate As String
        Dim xRes As Boolean = True

        ' DatePart returns whole numbers, which are stored as text here so the padding below can
        ' build yyyyMMdd-shaped keys.
        xStartDay = DatePart(DateInterval.Day, dtpStartDate.Value, 0, 0)
        xStartMonth = DatePart(DateInterval.Month, dtpStartDate.Value, 0, 0)
        xStartYear = DatePart(DateInterval.Year, dtpStartDate.Value, 0, 0)

        xEndDay = DatePart(DateInterval.Day, dtpEndDate.Value, 0, 0)
        xEndMonth = DatePart(DateInterval.Month, dtpEndDate.Value, 0, 0)
        xEndYear = DatePart(DateInterval.Year, dtpEndDate.Value, 0, 0)

        ' Day and month get a leading zero when below 10, so day 7 of month 3 becomes "07" and
        ' "03"; every key is then eight characters long and compares in date order as text.
        If CDbl(xStartDay) < 10 Then xStartDay = "0" & xStartDay
        If CDbl(xStartMonth) < 10 Then xStartMonth = "0" & xStartMonth
        If CDbl(xEndDay) < 10 Then xEndDay = "0" & xEndDay
        If CDbl(xEndMonth) < 10 Then xEndMonth = "0" & xEndMonth

        ' Both queries list the same columns, which the typed payment tables receive when filled.
        xSQLImpound = "SELECT INVOICE_NUMBER, PAYMENT_BASE_AMOUNT, PAYMENT_CASH, PAYMENT_CHECK, PAYMENT_CHECK_NAME, PAYMENT_CHECK_NUMBER, PAYMENT_CREDIT_CARD, PAYMENT_CREDIT_CARD_NAME, PAYMENT_CREDIT_CARD_TYPE"
        xSQLImpound &= ", PAYMENT_DATE, PAYMENT_ID, PAYMENT_TAX_PAID FROM tbl_PAYMENTS_IMPOUND"
        xSQLTrans = "SELECT INVOICE_NUMBER, PAYMENT_BASE_AMOUNT, PAYMENT_CASH, PAYMENT_CHECK, PAYMENT_CHECK_NAME, PAYMENT_CHECK_NUMBER, PAYMENT_CREDIT_CARD, PAYMENT_CREDIT_CARD_NAME, PAYMENT_CREDIT_CARD_TYPE"
        xSQLTrans &= ", PAYMENT_DATE, PAYMENT_ID, PAYMENT_TAX_PAID FROM tbl_PAYMENTS_TRANSPORT"
        ' With radSpecificDate checked, only the start date is used, as an equality test;
        ' otherwise the range runs through the end picker.
        If radSpecificDate.Checked = True Then
            Select Case TowAdminGlobal.SQL_DatabaseType
                ' In Access, FORMAT with '000#' gives a four-digit year and '0#' a two-digit month
                ' and day; joined with & they form yyyymmdd with no time of day, so every payment
                ' on that day matches.
                Case "MDE"
                    'MS Access Version of SQL Queure
                    xSQLDate = " WHERE (FORMAT(YEAR(PAYMENT_DATE), '000#') & FORMAT(MONTH(PAYMENT_DATE), '0#') & FORMAT(DAY(PAYMENT_DATE), '0#')) = '" & xStartYear & xStartMonth & xStartDay & "'"
                ' CONVERT with style 112 turns PAYMENT_DATE into a yyyymmdd string without the
                ' time, giving SQL Server the same key shape as the Access branch.
                Case "SQL"
                    'MS SQL Version of SQL Queue
                    xSQLDate = " WHERE (CONVERT(VARCHAR, PAYMENT_DATE, 112)) = '" & xStartYear & xStartMonth & xStartDay & "'"
                ' Any unrecognised database type falls back to the Access syntax.
                Case Else
                    'Default to MS Access search mode
                    xSQLDate = " WHERE (FORMAT(YEAR(PAYMENT_DATE), '000#') & FORMAT(MONTH(PAYMENT_DATE), '0#') & FORMAT(DAY(PAYMENT_DATE), '0#')) = '" & xStartYear & xStartMonth & xStartDay & "'"
            End Select
        Else
            ' BETWEEN includes both end days; if the start date is after the end date, nothing
            ' matches, and the text comparison is only valid because both sides are fixed-width
            ' yyyymmdd.
            Select Case TowAdminGlobal.SQL_DatabaseType
                Case "MDE"
                    'MS Access Version of SQL Queure
                    xSQLDate = " WHERE (FORMAT(YEAR(PAYMENT_DATE), '000#') & FORMAT(MONTH(PAYMENT_DATE), '0#') & FORMAT(DAY(PAYMENT_DATE), '0#')) BETWEEN '" & xStartYear & xStartMonth & xStartDay _
                                & "' AND '" & xEndYear & xEndMonth & xEndDay & "'"
                Case "SQL"
                    'MS SQL Version of SQL Queue
                    xSQLDate = " WHERE (CONVERT(VARCHAR, PAYMENT_DATE, 112)) BETWEEN '" & xStartYear & xStartMonth & xStartDay _
                                & "' AND '" & xEndYear & xEndMonth & xEndDay & "'"
                Case Else
                    'Default to MS Access search mode
                    xSQLDate = " WHERE (FORMAT(YEAR(PAYMENT_DATE), '000#') & FORMAT(MONTH(PAYMENT_DATE), '0#') & FORMAT(DAY(PAYMENT_DATE), '0#')) BETWEEN '" & xStartYear & xStartMonth & xStartDay _
                                & "' AND '" & xEndYear & xEndMonth & xEndDay & "'"
            End Select
        End If
        ' Both queries get the same WHERE clause and are sorted by payment date, then invoice, and
        ' this text replaces the adapter's earlier query on each call.
        xSQLImpound &= xSQLDate & " ORDER BY PAYMENT_DATE ASC, INVOICE_NUMBER ASC"
        DA_tbl_PAYMENTS_IMPOUND.SelectCommand.CommandText = xSQLImpound
        xSQLTrans &= xSQLDate & " ORDER BY PAYMENT_DATE ASC, INVOICE_NUMBER ASC"
        DA_tbl_PAYMENTS_TRANSPORT.SelectCommand.CommandText = xSQLTrans
        ' Both datasets are cleared before filling because Fill adds to whatever rows the tables
        ' already hold, so repeat runs would otherwise stack up.
        DS_tbl_PAYMENTS_IMPOUND1.Clear()
        DS_tbl_PAYMENTS_TRANSPORT1.Clear()
        Try
            ' The connection is opened only when closed, so a connection kept open by the global
            ' setting is reused.
            If OleDbConnection1.State = ConnectionState.Closed Then
                OleDbConnection1.Open()
            End If
            ' If the impound fill throws, the transport fill is skipped, the Catch sets xRes to
            ' False and no merging happens.
            DA_tbl_PAYMENTS_IMPOUND.Fill(DS_tbl_PAYMENTS_IMPOUND1)
            DA_tbl_PAYMENTS_TRANSPORT.Fill(DS_tbl_PAYMENTS_TRANSPORT1)
            xRes = True
        Catch ex As Exception
            xRes = False
            TowAdminGlobal.AppendSB(Me.Name.ToString & ": DailyIncome")
            TowAdminGlobal.AppendSB("Message: " & ex.Message)
            TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
            TowAdminGlobal.LogGSB()
            TowAdminGlobal.ProcessingPause = True
            TowAdminGlobal.SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation,
                   Me.Text.ToString & " Error")
            TowAdminGlobal.SplashPause = False
            TowAdminGlobal.ProcessingPause = False
        Finally
            ' The connection is closed on both success and failure unless KeepDBConnectionOpen
            ' asks for it to stay open.
            If Not TowAdminGlobal.KeepDBConnectionOpen Then
                OleDbConnection1.Close()
            End If
        End Try
        If xRes = True Then
            Dim xRecCount As Integer
            Dim xPos As Integer
            Dim xAmount As Single
            TowAdminGlobal.AppendSB("Scanning Impound Invoices")
            xPos = 0
            ' The count comes from the form's binding manager for the table, which matches the
            ' number of rows just filled.
            xRecCount = Me.BindingContext(DS_tbl_PAYMENTS_IMPOUND1, "tbl_PAYMENTS_IMPOUND").Count
            ' The output table is cleared once here, and both loops then add to it, so it ends
            ' with the impound rows followed by the transport rows.
            DS_cds_INCOME1.Clear()
            Me.BindingContext(DS_tbl_PAYMENTS_IMPOUND1, "tbl_PAYMENTS_IMPOUND").Position = xPos
            ' The progress maximum is rows plus two, starting at 1 and ending at rows plus one
            ' after the last row.
            TowAdminGlobal.SplashProgressMax = xRecCount + 2
            TowAdminGlobal.SplashProgress = xPos + 1
            Do While xPos < xRecCount
                ' The row total is base amount plus tax, converted to Single; for example 150.00
                ' plus 14.25 gives 164.25, within Single's roughly seven significant digits.
                xAmount = CSng(DS_tbl_PAYMENTS_IMPOUND1.tbl_PAYMENTS_IMPOUND(xPos).PAYMENT_BASE_AMOUNT + DS_tbl_PAYMENTS_IMPOUND1.tbl_PAYMENTS_IMPOUND(xPos).PAYMENT_TAX_PAID)

                DS_cds_INCOME1.cds_INCOME.Addcds_INCOMERow(DS_tbl_PAYMENTS_IMPOUND1.tbl_PAYMENTS_IMPOUND(xPos).INVOICE_NUMBER, DS_tbl_PAYMENTS_IMPOUND1.tbl_PAYMENTS_IMPOUND(xPos).PAYMENT_BASE_AMOUNT,
                                DS_tbl_PAYMENTS_IMPOUND1.tbl_PAYMENTS_IMPOUND(xPos).PAYMENT_CASH,
                                DS_tbl_PAYMENTS_IMPOUND1.tbl_PAYMENTS_IMPOUND(xPos).PAYMENT_CHECK,
                                DS_tbl_PAYMENTS_IMPOUND1.tbl_PAYMENTS_IMPOUND(xPos).PAYMENT_CHECK_NUMBER,
                                DS_tbl_PAYMENTS_IMPOUND1.tbl_PAYMENTS_IMPOUND(xPos).PAYMENT_CHECK_NAME,
                                DS_tbl_PAYMENTS_IMPOUND1.tbl_PAYMENTS_IMPOUND(xPos).PAYMENT_CREDIT_CARD,
                                DS_tbl_PAYMENTS_IMPOUND1.tbl_PAYMENTS_IMPOUND(xPos).PAYMENT_CREDIT_CARD_TYPE,
                                DS_tbl_PAYMENTS_IMPOUND1.tbl_PAYMENTS_IMPOUND(xPos).PAYMENT_CREDIT_CARD_NAME,
                                DS_tbl_PAYMENTS_IMPOUND1.tbl_PAYMENTS_IMPOUND(xPos).PAYMENT_DATE, 0,
                                DS_tbl_PAYMENTS_IMPOUND1.tbl_PAYMENTS_IMPOUND(xPos).PAYMENT_TAX_PAID, xAmount)
                xPos = xPos + 1
                TowAdminGlobal.SplashProgress = xPos + 1
                ' The bound position follows xPos, so controls bound to the impound table track
                ' the row being copied.
                Me.BindingContext(DS_tbl_PAYMENTS_IMPOUND1, "tbl_PAYMENTS_IMPOUND").Position = xPos
            Loop

            TowAdminGlobal.AppendSB("Scanning Standard Tow Invoices")
            xPos = 0
            ' The transport pass restarts the counter and progress for its own rows and adds to
            ' the output table without clearing it.
            xRecCount = Me.BindingContext(DS_tbl_PAYMENTS_TRANSPORT1, "tbl_PAYMENTS_TRANSPORT").Count
            Me.BindingContext(DS_tbl_PAYMENTS_TRANSPORT1, "tbl_PAYMENTS_TRANSPORT").Position = xPos
            TowAdminGlobal.SplashProgressMax = xRecCount + 2
            TowAdminGlobal.SplashProgress = xPos + 1
            Do While xPos < xRecCount
                ' Transport totals use the same base-plus-tax rule as impound rows.
                xAmount = CSng(DS_tbl_PAYMENTS_TRANSPORT1.tbl_PAYMENTS_TRANSPORT(xPos).PAYMENT_BASE_AMOUNT + DS_tbl_PAYMENTS_TRANSPORT1.tbl_PAYMENTS_TRANSPORT(xPos).PAYMENT_TAX_PAID)
                DS_cds_INCOME1.cds_INCOME.Addcds_INCOMERow(DS_tbl_PAYMENTS_TRANSPORT1.tbl_PAYMENTS_TRANSPORT(xPos).INVOICE_NUMBER, DS_tbl_PAYMENTS_TRANSPORT1.tbl_PAYMENTS_TRANSPORT(xPos).PAYMENT_BASE_AMOUNT,
                            DS_tbl_PAYMENTS_TRANSPORT1.tbl_PAYMENTS_TRANSPORT(xPos).PAYMENT_CASH,
                            DS_tbl_PAYMENTS_TRANSPORT1.tbl_PAYMENTS_TRANSPORT(xPos).PAYMENT_CHECK,
                            DS_tbl_PAYMENTS_TRANSPORT1.tbl_PAYMENTS_TRANSPORT(xPos).PAYMENT_CHECK_NUMBER,
                            DS_tbl_PAYMENTS_TRANSPORT1.tbl_PAYMENTS_TRANSPORT(xPos).PAYMENT_CHECK_NAME,
                            DS_tbl_PAYMENTS_TRANSPORT1.tbl_PAYMENTS_TRANSPORT(xPos).PAYMENT_CREDIT_CARD,
                            DS_tbl_PAYMENTS_TRANSPORT1.tbl_PAYMENTS_TRANSPORT(xPos).PAYMENT_CREDIT_CARD_TYPE,
                            DS_tbl_PAYMENTS_TRANSPORT1.tbl_PAYMENTS_TRANSPORT(xPos).PAYMENT_CREDIT_CARD_NAME,
                            DS_tbl_PAYMENTS_TRANSPORT1.tbl_PAYMENTS_TRANSPORT(xPos).PAYMENT_DATE, 0,
                            DS_tbl_PAYMENTS_TRANSPORT1.tbl_PAYMENTS_TRANSPORT(xPos).PAYMENT_TAX_PAID, xAmount)
                xPos = xPos + 1
                TowAdminGlobal.SplashProgress = xPos + 1
                Me.BindingContext(DS_tbl_PAYMENTS_TRANSPORT1, "tbl_PAYMENTS_TRANSPORT").Position = xPos
            Loop

        End If
        ' Also returns True when both tables come back empty, leaving DS_cds_INCOME1 empty.
        Return xRes
    End Function

End Class
