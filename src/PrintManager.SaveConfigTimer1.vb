' Saves the print-configuration dataset to its database and drives the print manager form from a
' recurring timer. Save_tbl_PRINT_CONFIG points the shared OleDbConnection1 at another target,
' writes only the changed rows, and retries while DBException reports a lock, asking the user
' after five tries whether to keep waiting. Its Finally rebuilds the connection string from the
' SQL_ settings. Timer1_Tick reads form-level flags such as ShowPrintManager, SetDBConn and
' PMAutoLoad, acts on each one and clears the one-shot flags so their work runs on a single tick.
' Neither method lets an exception escape; both report through AppendSB and LogGSB.
Imports System.ComponentModel
Imports System.Configuration
Imports Telerik.WinControls
Imports Telerik.WinControls.Data
Imports Telerik.WinControls.UI
Imports ListSortDirection = System.ComponentModel.ListSortDirection
Imports System.Threading
Imports System.Diagnostics
Imports Telerik.WinControls.UI.Data
Imports Telerik.WinControls.Enumerations

Partial Public Class PrintManager
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes pending print-config edits using a retry loop driven by the DBLocked* fields, which
    ''' it resets to fixed values before returning normally.
    ''' </summary>
    Private Sub Save_tbl_PRINT_CONFIG()

        Try

            ' Keeps the current string in TempSQLConnection before switching the connection to the
            ' target SetConnectionString builds from these arguments. The outer Finally rebuilds
            ' the main string, so every exit path leaves the connection on the SQL_ settings
            ' again.
            TempSQLConnection = OleDbConnection1.ConnectionString
            OleDbConnection1.ConnectionString = SetConnectionString("MDE", "", "USELOCAL", False)

            ' DBLocked keeps the loop running, and DBLockedProceed becomes False once the user
            ' declines to wait or a non-lock error occurs. DBLockedFail records that the save did
            ' not complete, and DBLockedRetry counts lock failures since the last prompt.
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False

            While DBLocked
                Try

                    ' Pushes any edit still open in the bound controls into the dataset, so
                    ' GetChanges below sees it.
                    BindingContext(DS_tbl_PRINT_CONFIG1, "tbl_PRINT_CONFIG").EndCurrentEdit()
                    Dim myChanges As New DS_tbl_PRINT_CONFIG
                    myChanges = DS_tbl_PRINT_CONFIG1.GetChanges()

                    ' GetChanges returns Nothing when no row is added, changed or deleted, so an
                    ' unchanged dataset never opens the connection.
                    If Not myChanges Is Nothing Then
                        Try
                            OleDbConnection1.Open()
                            DA_tbl_PRINT_CONFIG.Update(myChanges)
                            ' Merging the updated copy back brings in values the adapter set
                            ' during Update. AcceptChanges then marks every row unchanged, so a
                            ' later save does not resend these rows.
                            DS_tbl_PRINT_CONFIG1.Merge(myChanges)
                            DS_tbl_PRINT_CONFIG1.AcceptChanges()
                        Catch ex As Exception
                            Throw ex
                        Finally
                            OleDbConnection1.Close()
                        End Try
                    End If

                    ' A nonzero count means an earlier pass hit a lock, so this success is
                    ' reported as the lock clearing.
                    If DBLockedRetry > 0 Then
                        AppendSB("Lock Resolved, Access Success")
                    End If
                    DBLocked = False

                Catch ex As Exception

                    If DBException(ex.Message.ToString) Then
                        ' Worked count: the first five lock failures log "Retry 1 of 5" through
                        ' "Retry 5 of 5" and leave the counter at 5. The sixth failure reaches
                        ' this prompt. Answering Yes resets the counter to 0, logs "Retry 1 of 5"
                        ' again and starts a new round of five. Answering No ends the loop without
                        ' an exception, so the outer Catch does not run.
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            If MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked") = MsgBoxResult.No Then
                                AppendSB("No")
                                DBLockedProceed = False
                                DBLocked = False
                                DBLockedFail = True
                            Else
                                AppendSB("Yes")
                            End If
                            ' Resetting the counter after either answer keeps a declined prompt
                            ' from mattering and gives an accepted one a fresh five tries.
                            DBLockedRetry = 0
                            ProcessingPause = False
                        End If
                        If DBLockedProceed Then
                            AppendSB("Database is Locked, Retry " & CStr(DBLockedRetry + 1) & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            ' Spins for as long as DBLockedPause stays True, then sets the flag
                            ' again so the next retry waits in the same way.
                            While DBLockedPause
                            End While
                            DBLockedPause = True
                        End If
                    Else
                        ' Any error that DBException does not classify as a lock is logged here
                        ' and rethrown. The Finally still closes the connection, and the outer
                        ' Catch then shows it to the user.
                        AppendSB(Me.Name.ToString & ": Save Print Config (1)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw ex
                    End If

                Finally
                    OleDbConnection1.Close()

                End Try

            End While

            ' Restores the loop flags to their starting values for the next caller; DBLockedFail
            ' keeps the outcome of this save.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0

        Catch ex As Exception

            AppendSB(Me.Name.ToString & ": Save Print Config (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ' The pause flags are set around the modal box and cleared after it, so they are True
            ' only while the error message is open.
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False

        Finally

            OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, gvUseArchive)

        End Try

    End Sub

    ''' <summary>
    ''' Runs on every timer interval and turns flags set elsewhere into actions on this form.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick

        ' The first tick marks loading as finished.
        If PrintMGRIsLoading Then
            PrintMGRIsLoading = False
        End If

        ' Stopping the timer prevents further ticks, but the rest of this tick still runs. In
        ' debug mode TimerBypass is also set.
        If gvDebugMode = "DEBUG" Then
            TimerBypass = True
            Timer1.Stop()
        Else
            If gvDisablePrintMGR = "True" Then
                Timer1.Stop()
            Else
                ' Ticks after the first come every 3000 ms (3 seconds) unless the print manager is
                ' disabled.
                Timer1.Interval = 3000
            End If
        End If

        Try

            ' The string is rebuilt on every tick while SetDBConn is True. The flag is cleared
            ' only after company info has loaded, which happens only while the form is shown.
            If SetDBConn Then
                OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, gvUseArchive)
                If ShowPrintManager Then
                    Load_tbl_COMPANY_INFO("")
                    SetDBConn = False
                End If
            End If

            If ShowPrintManager Then
                If RefreshPrintMGRTP Then
                    RefreshPrintMGRTP = False
                    ' Only tab indexes 0 and 1 are selected directly; for example, SubTPIndex 1
                    ' selects tab 1 and SubTPIndex 3 falls back to tab 0.
                    If SubTPIndex < 2 Then
                        TC_Main.SelectedIndex = SubTPIndex
                    Else
                        TC_Main.SelectedIndex = 0
                    End If
                End If
                Me.Visible = True
                If PrintMGRAutoActivate Then
                    PrintMGRAutoActivate = False
                    chkActivatePM.Checked = True
                End If

                'Auto Load Form With Invoices
                If PMAutoLoad Then
                    ' PMAutoLoad is cleared whether or not this reset succeeds, so a failure is
                    ' logged once and the auto-load is not repeated each tick.
                    Try
                        cboReportType.SelectedIndex = 0
                        PMAutoLoad = False
                    Catch ex As Exception
                        PMAutoLoad = False
                        AppendSB(Me.Name.ToString & ": Timer1")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                    End Try

                    ' Each branch selects the named report, fills in quantity and invoice number,
                    ' sets the lien-copy option and queues the schedule. A name that matches no
                    ' case leaves the report type at index 0.
                    Select Case PMAutoLoadReport
                        Case "REG 668"
                            'This will populate the form fields with options to be ready for the print submittal process of an invoice
                            'CONFIGURATION FOR REGISTERED TOW INVOICE
                            cboReportType.SelectedIndex = 0
                            ' Steps through the items from the first one until the shown text
                            ' equals the wanted name. If the last item is reached without a match,
                            ' the name is assigned to the text directly.
                            While cboReportType.Text <> "REG 668"
                                If cboReportType.SelectedIndex < cboReportType.Items.Count - 1 Then
                                    cboReportType.SelectedIndex += 1
                                Else
                                    cboReportType.Text = "REG 668"
                                End If
                            End While
                            txtQTY.Text = 0
                            txtInvoiceNumber.Text = "ALL"
                            chkGenerateLienCopy.Checked = True
                            LoadScheduleQueue()

                        Case "REG 686"

                            'CONFIGURATION FOR REG STANDARD OR TAXED DAILY WEEKLY AND MONTHLY STORAGE 686
                            cboReportType.SelectedIndex = 0
                            While cboReportType.Text <> "REG 686"
                                If cboReportType.SelectedIndex < cboReportType.Items.Count - 1 Then
                                    cboReportType.SelectedIndex += 1
                                Else
                                    cboReportType.Text = "REG 686"
                                End If
                            End While
                            txtQTY.Text = 0
                            txtInvoiceNumber.Text = "ALL"
                            chkGenerateLienCopy.Checked = True
                            LoadScheduleQueue()

                        Case "REG 684", "REG 656", "REG 280", "REG 138"

                            'CONFIGURATION FOR Authority To Remove and adminastrative release of vehicle
                            Select Case PMAutoLoadReport

                                Case "REG 684"
                                    cboReportType.SelectedIndex = 0
                                    While cboReportType.Text <> "REG 684"
                                        If cboReportType.SelectedIndex < cboReportType.Items.Count - 1 Then
                                            cboReportType.SelectedIndex += 1
                                        Else
                                            cboReportType.Text = "REG 684"
                                        End If
                                    End While
                                    txtQTY.Text = 0
                                    txtInvoiceNumber.Text = "ALL"
                                    chkGenerateLienCopy.Checked = True
                                    LoadScheduleQueue()

                                Case "REG 656"
                                    cboReportType.SelectedIndex = 0
                                    While cboReportType.Text <> "REG 656"
                                        If cboReportType.SelectedIndex < cboReportType.Items.Count - 1 Then
                                            cboReportType.SelectedIndex += 1
                                        Else
                                            cboReportType.Text = "REG 656"
                                        End If
                                    End While
                                    txtQTY.Text = 0
                                    txtInvoiceNumber.Text = "ALL"
                                    chkGenerateLienCopy.Checked = True
                                    LoadScheduleQueue()

                                Case "REG 280"
                                    cboReportType.SelectedIndex = 0
                                    While cboReportType.Text <> "REG 280"
                                        If cboReportType.SelectedIndex < cboReportType.Items.Count - 1 Then
                                            cboReportType.SelectedIndex += 1
                                        Else
                                            cboReportType.Text = "REG 280"
                                        End If
                                    End While
                                    txtQTY.Text = 0
                                    txtInvoiceNumber.Text = "ALL"
                                    chkGenerateLienCopy.Checked = True
                                    LoadScheduleQueue()

                                Case "REG 138"
                                    cboReportType.SelectedIndex = 0
                                    While cboReportType.Text <> "REG 138"
                                        If cboReportType.SelectedIndex < cboReportType.Items.Count - 1 Then
                                            cboReportType.SelectedIndex += 1
                                        Else
                                            cboReportType.Text = "REG 138"
                                        End If
                                    End While
                                    ' This report differs from the others: quantity 1 and no lien
                                    ' copy, where the others use quantity 0 with a lien copy.
                                    txtQTY.Text = 1
                                    txtInvoiceNumber.Text = "ALL"
                                    chkGenerateLienCopy.Checked = False
                                    LoadScheduleQueue()

                            End Select
                    End Select

                    ' Clearing the name makes the auto-load a one-time action for each request.
                    PMAutoLoadReport = ""

                End If

            Else
                ' When ShowPrintManager is False the form is hidden on each tick rather than
                ' closed.
                Me.Visible = False
            End If

            If StartPrintManager Then
                StartPrintManager = False
            End If
            ' The form closes on any tick where SuspendPrintManager is False, after the work above
            ' has run.
            If Not SuspendPrintManager Then
                Me.Close()
            End If

        Catch ex As Exception
            ' Errors in the tick are only logged, so the timer keeps running on its current
            ' interval.
            AppendSB(Me.Name.ToString & ": Timer1")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
        End Try

    End Sub


End Class
