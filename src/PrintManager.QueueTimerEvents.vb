' Polls a queue of print jobs on a timer and drives the print manager form's other controls. Each
' Timer2 tick reloads the pending jobs (status 1) and takes the first row. It builds SQL WHERE and
' SELECT text for either a transport or an impound invoice, works out how many copies to print,
' marks the job status 2, saves it and shows a PRINT_VIEW dialog modally. WorkingBit,
' PrintManagerActive and the stopped timer keep a tick from starting a second job while one is
' still open, and after ten job ticks the next tick pauses for memory collection instead. The
' other handlers keep tab selection, the quantity box and the print-log filter in step with the
' user's choices, and SqlStringLiteral escapes invoice numbers placed inside quoted SQL literals.
Option Strict Off
Imports System.ComponentModel
Imports System.Threading.Thread
Imports System.Text
Imports System.Data.Common
Imports System.Decimal
Imports System.Console
Imports System.Math
Imports System.Convert
Imports System.Drawing.Printing

Partial Public Class PrintManager
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Handles at most one queued print job per tick and decides when the timer stops and restarts
    ''' around it. TimerBypass and WorkingBit stay raised for the whole run and are lowered either
    ''' at the end or in the outer Catch.
    ''' </summary>
    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        ' In debug mode the timer is stopped on the first tick, and the Finally further down
        ' refuses to restart it while debug mode is on.
        If gvDebugMode = "DEBUG" Then
            TimerBypass = True
            Timer2.Stop()
        End If
        Try
            ' WorkingBit guards against re-entry, so a tick that arrives while a job or a
            ' print-log load is running does no queue work.
            If Not WorkingBit Then
                TimerBypass = True
                WorkingBit = True
                ' When SetDBConn is set, the connection string is rebuilt from the current
                ' database type, server, computer name and archive flag before any table is
                ' loaded.
                If SetDBConn = True Then
                    OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, gvUseArchive)
                End If
                If Not PrintManagerActive Then
                    ' PrintManagerCounter counts job ticks: it rises from 0 to 10 over ten ticks,
                    ' and the next tick sees 10. That tick collects garbage, blocks the UI thread
                    ' for seven seconds with Sleep and resets the counter to 0 without taking a
                    ' job.
                    If PrintManagerCounter >= 10 Then
                        Timer2.Stop()
                        GC.Collect()
                        PrintManagerCounter = 0
                        AppendSB("Pausing Print Manager for Memory Management...")
                        Sleep(7000)
                        AppendSB("Resuming Print Manager")
                        Timer2.Start()
                    Else
                        PrintManagerCounter += 1
                        Try
                            PrintManagerActive = True
                            ' The timer stays stopped for the whole job because ShowDialog below
                            ' keeps pumping messages, and a live timer would tick again inside the
                            ' dialog. Finally restarts it only while chkActivatePM is checked and
                            ' debug mode is off.
                            Timer2.Stop()
                            Dim _RowCount As Integer
                            Dim prt_rpt As Boolean = False
                            Dim ipenv_rpt As Boolean = False
                            Dim IPDone As Boolean
                            ' Only rows with PRINT_MGR_STATUS = 1 are pending, and everything
                            ' below reads row 0 only, so one job is handled per tick and later
                            ' rows wait for later ticks.
                            Call Load_tbl_PRINT_MGR(DS_tbl_PRINT_MGR2, " WHERE PRINT_MGR_STATUS = 1")
                            _RowCount = Me.BindingContext(DS_tbl_PRINT_MGR2, "tbl_PRINT_MGR").Count
                            If _RowCount > 0 Then
                                Using PRINTDOC As New PrintDocument
                                    Dim PrinterCount As Integer = PrinterSettings.InstalledPrinters.Count
                                    If PrinterCount > 0 Then
                                        PrintPrev = False
                                        ' PRINT_MGR_QTY is the copy count; a value below 1 makes
                                        ' the branches below work the count out from the invoice
                                        ' instead.
                                        PrintCount = DS_tbl_PRINT_MGR2.tbl_PRINT_MGR(0).PRINT_MGR_QTY
                                        Dim StrB As New StringBuilder
                                        ' Report names containing "STANDARD TOW" print from the
                                        ' transport tables with PrintDS "TRNDS"; every other
                                        ' report name takes the impound branch.
                                        If DS_tbl_PRINT_MGR2.tbl_PRINT_MGR(0).PRINT_MGR_REPORT.ToString Like "*STANDARD TOW*" Then
                                            PrintDS = "TRNDS"
                                            TRNSQLCriteria = DS_tbl_PRINT_MGR2.tbl_PRINT_MGR(0).PRINT_MGR_INVOICE.ToString
                                            ' The invoice is quoted through SqlStringLiteral, so
                                            ' an invoice such as AB'C ends up as 'AB''C' in the
                                            ' WHERE text.
                                            StrB.Insert(0, " WHERE tbl_TRANSPORTS.INVOICE_NUMBER = '")
                                            StrB.Append(SqlStringLiteral(TRNSQLCriteria))
                                            StrB.Append("'")
                                            SQLWhereClause = StrB.ToString
                                            SQLSelectClause = TRNPrintInvoiceNumber(TRNSQLCriteria)
                                            ' GetReportName receives ReportType and ReportSource
                                            ' along with the report text, and its Boolean result
                                            ' decides between printing and PrintErrorSuspend(0).
                                            prt_rpt = GetReportName(ReportType, ReportSource, DS_tbl_PRINT_MGR2.tbl_PRINT_MGR(0).PRINT_MGR_REPORT.ToString)
                                            If prt_rpt Then
                                                ' Automatic copy count: a negative quantity such as
                                                ' -2 becomes -2 + 2 = 0, and zero stays 0. One copy
                                                ' is then added for each of the owner and billing
                                                ' names that is not ".". With both names filled in,
                                                ' the job prints 2 copies; a stored quantity of 3
                                                ' skips this block and prints 3.
                                                If PrintCount < 1 Then
                                                    If PrintCount < 0 Then
                                                        PrintCount += System.Math.Abs(PrintCount)
                                                    Else
                                                        PrintCount = 0
                                                    End If
                                                    ' A failure while loading the transport is logged,
                                                    ' and the job still goes on to print with whatever
                                                    ' count had been reached.
                                                    Try
                                                        If Load_tbl_TRANSPORTS(" WHERE INVOICE_NUMBER = '" & SqlStringLiteral(TRNSQLCriteria) & "'") > 0 Then
                                                            'Check Insert Points
                                                            If Not DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(0).OWNER_NAME = "." Then
                                                                PrintCount += 1
                                                            End If
                                                            If Not DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(0).BILLING_NAME = "." Then
                                                                PrintCount += 1
                                                            End If
                                                        End If
                                                    Catch ex As Exception
                                                        AppendSB(Name.ToString & ": Timer2 (T.QTY-1)")
                                                        AppendSB("Message: " & ex.Message)
                                                        AppendSB("Stack: " & ex.StackTrace)
                                                        LogGSB()
                                                    End Try
                                                End If
                                                AppendSB("Print Manager Taking Action:")
                                                AppendSB("Processing Print Job #" & DS_tbl_PRINT_MGR2.tbl_PRINT_MGR(0).PRINT_MGR_ID.ToString)
                                                AppendSB("For Invoice #" & TRNSQLCriteria)
                                                ' Status 2 is written and saved before the dialog
                                                ' opens, so the next poll's status-1 query no longer
                                                ' returns this job.
                                                DS_tbl_PRINT_MGR2.tbl_PRINT_MGR(0).PRINT_MGR_STATUS = 2
                                                DS_tbl_PRINT_MGR2.tbl_PRINT_MGR(0).PRINT_MGR_DATE = FormatDateTime(Now, DateFormat.ShortDate)
                                                Save_tbl_PRINT_MGR2()
                                                Call RefreshAll()
                                                PrintPrev = False
                                                ' PrintDS, SQLWhereClause, SQLSelectClause and
                                                ' PrintCount are all assigned before this modal
                                                ' dialog is shown, and the tick does not continue
                                                ' until the dialog closes.
                                                Using PV As New PRINT_VIEW
                                                    PV.ShowDialog(Me)
                                                End Using
                                                AppendSB("Print Job for Invoice #" & TRNSQLCriteria & " is Complete.")
                                                LogGSB()
                                            Else
                                                Call PrintErrorSuspend(0)
                                            End If
                                        Else
                                            ' The impound branch follows the same steps as the
                                            ' transport branch, but it uses the impound tables and
                                            ' can queue extra envelope jobs.
                                            PrintDS = "IMPDS"
                                            IMPSQLCriteria = DS_tbl_PRINT_MGR2.tbl_PRINT_MGR(0).PRINT_MGR_INVOICE.ToString
                                            StrB.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
                                            StrB.Append(SqlStringLiteral(IMPSQLCriteria))
                                            StrB.Append("'")
                                            SQLWhereClause = StrB.ToString
                                            SQLSelectClause = IMPPrintInvoiceNumber(IMPSQLCriteria)
                                            ' Report text containing "IP|" marks an
                                            ' interested-party envelope job. PrintIPEnv handles it
                                            ' directly and the job is marked done at once, while
                                            ' ipenv_rpt keeps the Else below from treating it as
                                            ' an unknown report.
                                            If DS_tbl_PRINT_MGR2.tbl_PRINT_MGR(0).PRINT_MGR_REPORT.ToString Like "*IP|*" Then
                                                Call PrintIPEnv(DS_tbl_PRINT_MGR2.tbl_PRINT_MGR(0).PRINT_MGR_REPORT.ToString)
                                                prt_rpt = False
                                                ipenv_rpt = True
                                                DS_tbl_PRINT_MGR2.tbl_PRINT_MGR(0).PRINT_MGR_STATUS = 2
                                                DS_tbl_PRINT_MGR2.tbl_PRINT_MGR(0).PRINT_MGR_DATE = FormatDateTime(Now, DateFormat.ShortDate)
                                                Save_tbl_PRINT_MGR2()
                                                Call RefreshAll()
                                            Else
                                                prt_rpt = GetReportName(ReportType, ReportSource, DS_tbl_PRINT_MGR2.tbl_PRINT_MGR(0).PRINT_MGR_REPORT.ToString)
                                            End If
                                            If prt_rpt Then
                                                ' Automatic copy count for impounds starts from 0 as
                                                ' in the transport branch. It then adds one copy for
                                                ' each of the RO, LO and SO names that is not "."
                                                ' and one for each IMPOUND interested party. With RO
                                                ' and LO filled, SO set to "." and two parties,
                                                ' PrintCount ends at 4.
                                                If PrintCount < 1 Then
                                                    If PrintCount < 0 Then
                                                        PrintCount += System.Math.Abs(PrintCount)
                                                    Else
                                                        PrintCount = 0
                                                    End If
                                                    Try
                                                        If Load_tbl_IMPOUNDS(" WHERE INVOICE_NUMBER = '" & SqlStringLiteral(IMPSQLCriteria) & "'") > 0 Then
                                                            'Check Insert Points
                                                            If Not DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).RO_NAME = "." Then
                                                                IPDone = True
                                                                If IPDone Then
                                                                    PrintCount += 1
                                                                    ' For two specific company names, each counted
                                                                    ' recipient also gets a new envelope row in
                                                                    ' DS_tbl_PRINT_MGR1 with the invoice and a report
                                                                    ' text naming the recipient; other companies get
                                                                    ' only the extra copy.
                                                                    If TowAdminCo.CompanyName1 = "SAMPLE CITY IMPOUND SERVICES" Then
                                                                        DS_tbl_PRINT_MGR1.tbl_PRINT_MGR.Addtbl_PRINT_MGRRow(#1/1/1901#, IMPSQLCriteria, 1, "ENVELOPE, to RO w/o RA", 0)
                                                                    End If
                                                                    If TowAdminCo.CompanyName1 = "EXAMPLE RECOVERY AGENCY" Then
                                                                        DS_tbl_PRINT_MGR1.tbl_PRINT_MGR.Addtbl_PRINT_MGRRow(#1/1/1901#, IMPSQLCriteria, 1, "ENVELOPE, to RO w/o RA", 0)
                                                                    End If
                                                                End If
                                                            End If
                                                            If Not DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).LO_NAME = "." Then
                                                                IPDone = True
                                                                If IPDone Then
                                                                    PrintCount += 1
                                                                    If TowAdminCo.CompanyName1 = "SAMPLE CITY IMPOUND SERVICES" Then
                                                                        DS_tbl_PRINT_MGR1.tbl_PRINT_MGR.Addtbl_PRINT_MGRRow(#1/1/1901#, IMPSQLCriteria, 1, "ENVELOPE, to LO w/o RA", 0)
                                                                    End If
                                                                    If TowAdminCo.CompanyName1 = "EXAMPLE RECOVERY AGENCY" Then
                                                                        DS_tbl_PRINT_MGR1.tbl_PRINT_MGR.Addtbl_PRINT_MGRRow(#1/1/1901#, IMPSQLCriteria, 1, "ENVELOPE, to LO w/o RA", 0)
                                                                    End If
                                                                End If
                                                            End If
                                                            If Not DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).SO_NAME = "." Then
                                                                IPDone = True
                                                                If IPDone Then
                                                                    PrintCount += 1
                                                                    If TowAdminCo.CompanyName1 = "SAMPLE CITY IMPOUND SERVICES" Then
                                                                        DS_tbl_PRINT_MGR1.tbl_PRINT_MGR.Addtbl_PRINT_MGRRow(#1/1/1901#, IMPSQLCriteria, 1, "ENVELOPE, to SRO w/o RA", 0)
                                                                    End If
                                                                    If TowAdminCo.CompanyName1 = "EXAMPLE RECOVERY AGENCY" Then
                                                                        DS_tbl_PRINT_MGR1.tbl_PRINT_MGR.Addtbl_PRINT_MGRRow(#1/1/1901#, IMPSQLCriteria, 1, "ENVELOPE, to SRO w/o RA", 0)
                                                                    End If
                                                                End If
                                                            End If
                                                        End If
                                                        ' The interested-party load sits outside the
                                                        ' impound-row check, so parties are counted even
                                                        ' when no impound record was found.
                                                        Dim tblIP_count As Integer
                                                        tblIP_count = Load_tbl_INTERESTED_PARTIES(" WHERE IP_INVOICE_NUMBER = '" & SqlStringLiteral(IMPSQLCriteria) & "' AND IP_TYPE = 'IMPOUND'")
                                                        If tblIP_count > 0 Then
                                                            Dim tblIP_count_counter As Integer = 0
                                                            Do While tblIP_count_counter < tblIP_count
                                                                'Check Insert Points
                                                                IPDone = True
                                                                If IPDone Then
                                                                    PrintCount += 1
                                                                    If TowAdminCo.CompanyName1 = "SAMPLE CITY IMPOUND SERVICES" Then
                                                                        ' If a row with report text "IP|<IP_ID>|..." is
                                                                        ' later taken from the queue, the "*IP|*" test above
                                                                        ' routes it to PrintIPEnv with the party's id.
                                                                        DS_tbl_PRINT_MGR1.tbl_PRINT_MGR.Addtbl_PRINT_MGRRow(#1/1/1901#, IMPSQLCriteria, 1, "IP|" & DS_tbl_INTERESTED_PARTIES1.tbl_INTERESTED_PARTIES(tblIP_count_counter).IP_ID.ToString & "|ENVELOPE, to IP w/o RA", 0)
                                                                    End If
                                                                    If TowAdminCo.CompanyName1 = "EXAMPLE RECOVERY AGENCY" Then
                                                                        DS_tbl_PRINT_MGR1.tbl_PRINT_MGR.Addtbl_PRINT_MGRRow(#1/1/1901#, IMPSQLCriteria, 1, "IP|" & DS_tbl_INTERESTED_PARTIES1.tbl_INTERESTED_PARTIES(tblIP_count_counter).IP_ID.ToString & "|ENVELOPE, to IP w/o RA", 0)
                                                                    End If
                                                                End If
                                                                tblIP_count_counter += 1
                                                            Loop
                                                        End If
                                                    Catch ex As Exception
                                                        AppendSB(Name.ToString & ": Timer2 (I.QTY-1)")
                                                        AppendSB("Message: " & ex.Message)
                                                        AppendSB("Stack: " & ex.StackTrace)
                                                        LogGSB()
                                                    End Try
                                                End If
                                                AppendSB("Print Manager Taking Action:")
                                                AppendSB("Processing Print Job #" & DS_tbl_PRINT_MGR2.tbl_PRINT_MGR(0).PRINT_MGR_ID.ToString)
                                                AppendSB("For Invoice #" & IMPSQLCriteria)
                                                DS_tbl_PRINT_MGR2.tbl_PRINT_MGR(0).PRINT_MGR_STATUS = 2
                                                DS_tbl_PRINT_MGR2.tbl_PRINT_MGR(0).PRINT_MGR_DATE = FormatDateTime(Now, DateFormat.ShortDate)
                                                ' The new envelope rows in DS_tbl_PRINT_MGR1 are
                                                ' saved first, then the status-2 update of the
                                                ' current job in DS_tbl_PRINT_MGR2.
                                                Call Save_tbl_PRINT_MGR1()
                                                Call Save_tbl_PRINT_MGR2()
                                                Call RefreshAll()
                                                PrintPrev = False
                                                Using PV As New PRINT_VIEW
                                                    PV.ShowDialog(Me)
                                                End Using
                                                AppendSB("Print Job for Invoice #" & IMPSQLCriteria & " is Complete.")
                                                LogGSB()
                                            Else
                                                ' This is reached both for an unrecognised report
                                                ' and after an IP envelope job, and only the
                                                ' unrecognised report goes to PrintErrorSuspend.
                                                If Not ipenv_rpt Then
                                                    PrintErrorSuspend(0)
                                                End If
                                                ipenv_rpt = False
                                            End If
                                        End If
                                        ' PrintCount is set back to 1 after every processed job,
                                        ' whatever count the job used.
                                        PrintCount = 1
                                        StrB.Remove(0, StrB.Length)
                                        StrB = Nothing
                                        DS_Clear()
                                    Else
                                        ' With no installed printer the job row is never updated
                                        ' or saved, so it stays at status 1 and is picked up again
                                        ' on a later tick. ProcessingPause and SplashPause are
                                        ' raised only while the message box is open.
                                        DBLockedFail = True
                                        AppendSB(Name.ToString & ": No Printer Detected")
                                        LogGSB()
                                        ProcessingPause = True
                                        SplashPause = True
                                        MsgBox("The Tow Administrator does not detect any printers installed on this computer. Please install a printer and try printing again.", MsgBoxStyle.OkOnly, Text.ToString & " Error")
                                        SplashPause = False
                                        ProcessingPause = False
                                    End If
                                End Using
                            Else
                                ' An empty queue unchecks chkActivatePM, so the Finally below does
                                ' not restart Timer2 and polling stops.
                                chkActivatePM.Checked = False
                                DS_Clear()
                            End If
                        Catch ex As Exception
                            AppendSB(Name.ToString & ": Timer2 (1)")
                            AppendSB("Message: " & ex.Message)
                            AppendSB("Stack: " & ex.StackTrace)
                            LogGSB()
                            ' Rethrowing passes the error to the outer Catch, which shows it to
                            ' the user. This Finally runs first, so the timer restart is decided
                            ' before the message box appears.
                            Throw ex
                        Finally
                            ' PrintManagerActive is always cleared here. Timer2 restarts only
                            ' while polling is still switched on and debug mode is off.
                            GC.Collect()
                            PrintManagerActive = False
                            If chkActivatePM.Checked AndAlso Not gvDebugMode = "DEBUG" Then
                                Timer2.Start()
                            End If
                        End Try
                    End If
                End If
                TimerBypass = False
                WorkingBit = False
            End If
        Catch ex As Exception
            ' Errors rethrown from the job block, or thrown before it, end here. WorkingBit and
            ' TimerBypass are reset in this Catch because the normal reset lines were skipped.
            AppendSB(Name.ToString & ": Timer2 (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message _
                   & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
            TimerBypass = False
            WorkingBit = False
        Finally
            ' These four datasets are emptied on every exit from the tick, so each job starts from
            ' freshly loaded rows.
            DS_tbl_PRINT_MGR2.Clear()
            DS_tbl_TRANSPORTS1.Clear()
            DS_tbl_IMPOUNDS1.Clear()
            DS_tbl_INTERESTED_PARTIES1.Clear()
        End Try
    End Sub
    ''' <summary>
    ''' Showing the print-queue page selects tab 0 of TC_Main; changes made while SubFormLoading is
    ''' set are ignored.
    ''' </summary>
    Private Sub TPPrintQueue_VisibleChanged(sender As Object, e As EventArgs) Handles TPPrintQueue.VisibleChanged
        If Not SubFormLoading Then
            If TPPrintQueue.Visible Then
                RefreshPrintMGRTP = False
                TC_Main.SelectedIndex = 0
            End If
        End If
    End Sub
    ''' <summary>
    ''' Showing the certificate-of-mail page selects tab 1 of TC_Main, with the same SubFormLoading
    ''' guard as the print-queue page.
    ''' </summary>
    Private Sub TPCertofMail_VisibleChanged(sender As Object, e As EventArgs) Handles TPCertofMail.VisibleChanged
        If Not SubFormLoading Then
            If TPCertofMail.Visible Then
                RefreshPrintMGRTP = False
                TC_Main.SelectedIndex = 1
            End If
        End If
    End Sub
    ''' <summary>
    ''' While SuspendPrintManager is set, closing only hides the form and clears ShowPrintManager,
    ''' so the form and its Timer2 stay alive; otherwise the close goes ahead.
    ''' </summary>
    Private Sub PrintManager_Closing(sender As Object, e As CancelEventArgs) Handles Me.Closing
        Try
            If SuspendPrintManager Then
                e.Cancel = True
                ShowPrintManager = False
                Visible = False
            Else
                e.Cancel = False
            End If
        Catch ex As Exception
            AppendSB(Name.ToString & ": Closing")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
        End Try
    End Sub

    ''' <summary>
    ''' Acts only once GlobalSB exists. When the form is shown, it refreshes data and both lists and
    ''' asks for the print manager to start if Timer2 is not running. It also clears SubFormLoading,
    ''' which lets the other guarded handlers act.
    ''' </summary>
    Private Sub PrintManager_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        Try
            If Not GlobalSB Is Nothing Then
                If Visible Then
                    Call RefreshAll()
                    FillReportList()
                    FillFilterList()
                    If Not Timer2.Enabled Then
                        StartPrintManager = True
                    End If
                    SubFormLoading = False
                End If
            End If
        Catch ex As Exception
            AppendSB(Name.ToString & ": VisibleChanged")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
        End Try
    End Sub
    ''' <summary>
    ''' The empty text and the heading entries disable and clear the quantity box. Real entries
    ''' whose index is below PrintSetcboCount do the same, and only the remaining entries accept a
    ''' quantity.
    ''' </summary>
    Private Sub cboReportType_TextChanged(sender As Object, e As EventArgs) Handles cboReportType.TextChanged
        If Not SubFormLoading Then
            Dim SelectedItem As String = cboReportType.Text
            Select Case SelectedItem
                Case "", "-", "---<<< Print Sets >>>---", "---<<< State Forms >>>---", "---<<< TALVETIA Forms >>>---"
                    txtQTY.Enabled = False
                    txtQTY.Text = ""
                Case Else
                    If cboReportType.SelectedIndex < PrintSetcboCount Then
                        txtQTY.Enabled = False
                        txtQTY.Text = ""
                    Else
                        txtQTY.Enabled = True
                    End If
            End Select
        End If
    End Sub

    Private Sub COMchkPrintEnvelopes_CheckedChanged(sender As Object, e As EventArgs) Handles COMchkPrintEnvelopes.CheckedChanged
    End Sub
    ''' <summary>
    ''' The filter list and the Load button are never enabled together: checking the filter enables
    ''' the list and disables Load, and unchecking does the reverse.
    ''' </summary>
    Private Sub COMchkReportFilter_CheckedChanged(sender As Object, e As EventArgs) Handles COMchkReportFilter.CheckedChanged
        If Not SubFormLoading Then
            If COMchkReportFilter.Checked Then
                COMclbReportFilter.Enabled = True
                COMbtnLoad.Enabled = False
            Else
                COMclbReportFilter.Enabled = False
                COMbtnLoad.Enabled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Reloads the print log for the chosen date range and checked reports each time the filter
    ''' selection changes. XProcessCount counts nested runs, so only the outermost run starts the
    ''' ClassXProcessing object and only the last run to finish clears WorkingBit.
    ''' </summary>
    Private Sub COMclbReportFilter_SelectedIndexChanged(sender As Object, e As EventArgs) Handles COMclbReportFilter.SelectedIndexChanged
        WorkingBit = True
        XProcessCount += 1
        Dim XProcessing As New ClassXProcessing(10)
        If XProcessCount <= 1 Then
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            XProcessing.Start()
        End If
        AppendSB("Load Print Log")
        Dim StartDay As String
        Dim StartMonth As String
        Dim StartYear As String
        Dim EndDay As String
        Dim EndMonth As String
        Dim EndYear As String
        Dim tbl_PRINT_LOG_count As Integer
        Dim StrB As New StringBuilder
        ' DatePart returns numbers that are stored into strings, and with Option Strict Off the
        ' comparisons below convert them back. A day of 7 is padded to "07", so each bound becomes
        ' fixed-width yyyymmdd text.
        StartDay = DatePart(DateInterval.Day, COMdtpStart.Value, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)
        StartMonth = DatePart(DateInterval.Month, COMdtpStart.Value, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)
        StartYear = DatePart(DateInterval.Year, COMdtpStart.Value, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)
        EndDay = DatePart(DateInterval.Day, COMdtpEnd.Value, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)
        EndMonth = DatePart(DateInterval.Month, COMdtpEnd.Value, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)
        EndYear = DatePart(DateInterval.Year, COMdtpEnd.Value, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)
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
        ' Both SQL forms render PRINT_LOG_DATE as yyyymmdd text (CONVERT style 112 on SQL Server,
        ' FORMAT joined with & for the other types). String BETWEEN then follows date order and
        ' includes both end days.
        Select Case SQL_DatabaseType
            Case "MDE"
                StrB.Append(" WHERE (FORMAT(YEAR(PRINT_LOG_DATE), '000#') & FORMAT(MONTH(PRINT_LOG_DATE), '0#') & FORMAT(DAY(PRINT_LOG_DATE), '0#')) BETWEEN '" & StartYear & StartMonth & StartDay & "' AND '" & EndYear & EndMonth & EndDay & "'")
            Case "SQL"
                StrB.Append(" WHERE (CONVERT(VARCHAR, PRINT_LOG_DATE, 112)) BETWEEN '" & StartYear & StartMonth & StartDay & "' AND '" & EndYear & EndMonth & EndDay & "'")
            Case Else
                StrB.Append(" WHERE (FORMAT(YEAR(PRINT_LOG_DATE), '000#') & FORMAT(MONTH(PRINT_LOG_DATE), '0#') & FORMAT(DAY(PRINT_LOG_DATE), '0#')) BETWEEN '" & StartYear & StartMonth & StartDay & "' AND '" & EndYear & EndMonth & EndDay & "'")
        End Select
        ' Nothing is loaded and the list is left unchanged unless at least one report is checked.
        If COMclbReportFilter.CheckedItems.Count > 0 Then
            Dim x As Integer = 0
            Dim x_rpt As String = ""
            Dim x_count As Integer = COMclbReportFilter.CheckedItems.Count
            ' GetReportName turns each checked display text into a report id, and a comma comes
            ' before every id after the first, so two checked reports give IN ('id1','id2').
            StrB.Append(" AND (PRINT_LOG_REPORT_ID IN (")
            Do While x < x_count
                Dim z_src As String = ""
                GetReportName(x_rpt, z_src, COMclbReportFilter.CheckedItems(x).ToString)
                If x > 0 Then
                    StrB.Append(",'" & x_rpt & "'")
                Else
                    StrB.Append("'" & x_rpt & "'")
                End If
                x += 1
            Loop
            StrB.Append("))")
            tbl_PRINT_LOG_count = Load_tbl_PRINT_LOG(StrB.ToString)
            ' The list is cleared before filling, so an empty result leaves it empty and the user
            ' is told.
            COMlvwPrintList.Items.Clear()
            If tbl_PRINT_LOG_count > 0 Then
                FillCOMlvwPrintList(tbl_PRINT_LOG_count)
            Else
                ProcessingPause = True
                SplashPause = True
                MsgBox("No print jobs were found for the reports specified", MsgBoxStyle.OkOnly, "Load Print Jobs")
                SplashPause = False
                ProcessingPause = False
            End If
        End If
        StrB.Remove(0, StrB.Length)
        StrB = Nothing
        AppendSB("End Load Print Log")
        LogGSB()
        ' The counter is clamped at 0, so it never goes negative even if decrements outnumber
        ' increments.
        XProcessCount -= 1
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            XProcessing = Nothing
            GC.Collect()
        End If
    End Sub

    ''' <summary>
    ''' Escapes a value for use inside a single-quoted SQL literal by doubling each quote, so AB'C
    ''' becomes AB''C; Nothing gives an empty string.
    ''' </summary>
    Private Function SqlStringLiteral(value As String) As String
        If value Is Nothing Then
            Return ""
        End If
        Return value.Replace("'", "''")
    End Function
End Class
