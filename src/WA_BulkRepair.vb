' Loads three print tables (tbl_PRINT_NOTICE_OF_IMPOUND, tbl_PRINT_NOTICE_OF_CUSTODY,
' tbl_PRINT_AVR) into typed datasets through their data adapters, and on Save All writes the
' user's edits back and reloads them. Loading and saving share one retry loop driven by
' TowAdminGlobal flags: an exception that DBException accepts is treated as a lock and retried,
' and after five retries the user is asked whether to keep waiting; any other exception is logged
' and ends the loop. XProcessCount counts nested busy sections, so only the outermost one starts
' the progress processor and clears WorkingBit. Each Update*DataSet method commits the pending
' binding edit and extracts the changed rows. It passes them to the matching Update*DataSource
' method, which opens and closes the shared connection around the adapter call, and then merges
' the result and accepts it.
Public Partial Class WA_BulkRepair


    Private Sub WA_BulkRepair_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' SubFormLoading stays True for the whole load and is cleared only as the last step, after
        ' the final log call.
        TowAdminGlobal.SubFormLoading = True
        TowAdminGlobal.WorkingBit = True
        ' Nesting counter: each busy section adds one on entry and subtracts one on exit. Only the
        ' 0-to-1 step resets splash progress and starts the processor; for example, if another
        ' section already holds 1, this makes 2 and Start is skipped.
        TowAdminGlobal.XProcessCount = TowAdminGlobal.XProcessCount + 1
        Dim _XProcess As New ClassXProcessing(10)
        If TowAdminGlobal.XProcessCount <= 1 Then
            TowAdminGlobal.XProcessCount = 1
            TowAdminGlobal.SplashProgressMax = 100
            TowAdminGlobal.SplashProgress = 1
            _XProcess.Start()
        End If
        ''----------------------------------------
        Me.OleDbConnection1.ConnectionString = TowAdminGlobal.SetConnectionString(TowAdminGlobal.SQL_DatabaseType, TowAdminGlobal.SQL_ServerName, TowAdminGlobal.SQL_ComputerName, False)
        ' The connection string has to be set before this block, because every Fill below goes
        ' through OleDbConnection1.
        Try
            TowAdminGlobal.DBLockedRetry = 0
            TowAdminGlobal.DBLockedProceed = True
            ' DBLocked starts True only to enter the loop. DBLockedProceed True means the work has
            ' not been abandoned, and DBLockedFail is cleared for this attempt.
            TowAdminGlobal.DBLocked = True
            TowAdminGlobal.DBLockedFail = False
            While (TowAdminGlobal.DBLocked = True)
                Try
                    ' All three tables are cleared on every pass, so a retry starts from empty
                    ' tables however far an earlier attempt got before the exception.
                    Me.DS_Print_AVR1.Clear()
                    Me.DS_Print_NOCAS1.Clear()
                    Me.DS_Print_NOI1.Clear()
                    Me.DA_tbl_PRINT_NOTICE_OF_IMPOUND.Fill(DS_Print_NOI1)
                    Me.DA_tbl_PRINT_NOTICE_OF_CUSTODY.Fill(DS_Print_NOCAS1)
                    Me.DA_tbl_PRINT_AVR.Fill(DS_Print_AVR1)
                    ' The "resolved" note is logged only when at least one retry happened before
                    ' this success.
                    If TowAdminGlobal.DBLockedRetry > 0 Then TowAdminGlobal.AppendSB("Lock Resolved, Access Success")
                    TowAdminGlobal.DBLocked = False
                Catch ex As Exception
                    ' A True result from DBException takes the lock-and-retry path; anything else
                    ' is logged as a real error and rethrown.
                    If TowAdminGlobal.DBException(ex.Message.ToString) = True Then
                        ' Trace: failures with DBLockedRetry 0 to 4 log "Retry 1 of 5" to "Retry 5
                        ' of 5" and bump the count. The sixth failure finds 5 and asks the user.
                        ' Yes resets the count to 0 and the cycle repeats; No clears DBLocked so
                        ' the loop exits with DBLockedFail set.
                        If TowAdminGlobal.DBLockedRetry >= 5 Then
                            '----------DB LOCK MESSAGING-----------
                            TowAdminGlobal.AppendSB("Continue to Wait?")
                            ' ProcessingPause is held True only while the modal question is open
                            ' and is cleared right after.
                            TowAdminGlobal.ProcessingPause = True
                            Dim answer As Integer = MsgBox("Database is still locked, do you wish to wait?", vbYesNo, "TowAdmin Database Locked")
                            If answer = vbNo Then
                                TowAdminGlobal.AppendSB("No")
                                TowAdminGlobal.DBLockedProceed = False
                                TowAdminGlobal.DBLocked = False
                                TowAdminGlobal.DBLockedFail = True
                            Else
                                TowAdminGlobal.AppendSB("Yes")
                            End If
                            TowAdminGlobal.DBLockedRetry = 0
                            TowAdminGlobal.ProcessingPause = False
                            '--------------------------------------
                        End If
                        If TowAdminGlobal.DBLockedProceed = True Then
                            TowAdminGlobal.AppendSB("Database is Locked, Retry " & TowAdminGlobal.DBLockedRetry + 1 & " of 5 in One Moment...")
                            TowAdminGlobal.DBLockedRetry = TowAdminGlobal.DBLockedRetry + 1
                            ' Spins until DBLockedPause reads False, then sets it True again so
                            ' the next retry also has to wait.
                            While (TowAdminGlobal.DBLockedPause = True)
                            End While
                            TowAdminGlobal.DBLockedPause = True
                        End If
                    Else
                        ' Logged with the label "Load (1)". The rethrow lands in the outer Catch,
                        ' which logs again as "Load (2)" and shows the error box; DBLockedProceed
                        ' is already False, so the list is not filled.
                        TowAdminGlobal.AppendSB(Me.Name.ToString & ": Load (1)")
                        TowAdminGlobal.AppendSB("Message: " & ex.Message)
                        TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
                        TowAdminGlobal.LogGSB()
                        TowAdminGlobal.DBLockedProceed = False
                        TowAdminGlobal.DBLocked = False
                        TowAdminGlobal.DBLockedFail = True
                        Throw ex
                    End If
                End Try
            End While
            ' Puts the shared lock flags back to their resting values (locked, paused, zero
            ' retries), matching what the next user of the loop expects.
            TowAdminGlobal.DBLocked = True
            TowAdminGlobal.DBLockedPause = True
            TowAdminGlobal.DBLockedRetry = 0
        Catch ex As Exception
            'GeneralError, Report
            TowAdminGlobal.AppendSB(Me.Name.ToString & ": Load (2)")
            TowAdminGlobal.AppendSB("Message: " & ex.Message)
            TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
            TowAdminGlobal.LogGSB()
            ' Both pause flags are held only for the life of the modal error box.
            TowAdminGlobal.ProcessingPause = True
            TowAdminGlobal.SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            TowAdminGlobal.SplashPause = False
            TowAdminGlobal.ProcessingPause = False
        End Try
        ' FillListView runs only when the load was not abandoned, whether by a "No" answer or a
        ' non-lock error.
        If TowAdminGlobal.DBLockedProceed = True Then
            Call FillListView()
        Else
        End If
        ' Leaves the busy section; only the outermost one (count back to 0) clears WorkingBit and
        ' drops the processor reference.
        TowAdminGlobal.XProcessCount = TowAdminGlobal.XProcessCount - 1
        If TowAdminGlobal.XProcessCount <= 0 Then
            TowAdminGlobal.XProcessCount = 0
            TowAdminGlobal.WorkingBit = False
            _XProcess = Nothing
            GC.Collect()
        End If
        TowAdminGlobal.LogGSB()
        TowAdminGlobal.SubFormLoading = False
    End Sub

    Private Sub FillListView()

    End Sub

    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub btnSaveAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSaveAll.Click
        Dim answer As Integer
        ' The save runs only on Yes; any other answer leaves the datasets and the database
        ' untouched.
        answer = MsgBox("You are about to permanently save all changes, including any deletes. Are you sure you want to proceed?", vbYesNo, "Save All Changes")
        If answer = vbYes Then
            TowAdminGlobal.WorkingBit = True
            TowAdminGlobal.XProcessCount = TowAdminGlobal.XProcessCount + 1
            Dim _XProcess As New ClassXProcessing(10)
            If TowAdminGlobal.XProcessCount <= 1 Then
                TowAdminGlobal.XProcessCount = 1
                TowAdminGlobal.SplashProgressMax = 100
                TowAdminGlobal.SplashProgress = 1
                _XProcess.Start()
            End If
            TowAdminGlobal.DBLockedRetry = 0
            TowAdminGlobal.DBLockedProceed = True
            TowAdminGlobal.DBLocked = True
            TowAdminGlobal.DBLockedFail = False
            While (TowAdminGlobal.DBLocked = True)
                Try
                    ' The tables are saved in a fixed order: impound, custody, then AVR. If a
                    ' later one throws, the earlier ones have already accepted their changes, so
                    ' on retry their GetChanges returns Nothing and they are skipped.
                    Call UpdateNOIDataSet()
                    Call UpdateNOCASDataSet()
                    Call UpdateAVRDataSet()
                    ' After all three are saved, every table is cleared and refilled, so the form
                    ' shows what the database now holds.
                    Me.DS_Print_NOI1.Clear()
                    Me.DS_Print_NOCAS1.Clear()
                    Me.DS_Print_AVR1.Clear()
                    Me.DA_tbl_PRINT_NOTICE_OF_IMPOUND.Fill(DS_Print_NOI1)
                    Me.DA_tbl_PRINT_NOTICE_OF_CUSTODY.Fill(DS_Print_NOCAS1)
                    Me.DA_tbl_PRINT_AVR.Fill(DS_Print_AVR1)
                    If TowAdminGlobal.DBLockedRetry > 0 Then TowAdminGlobal.AppendSB("Lock Resolved, Access Success")
                    TowAdminGlobal.DBLocked = False
                Catch ex As Exception
                    ' Unlike Load, a non-lock error here is not rethrown. It ends the loop with
                    ' DBLockedProceed False, so the user then sees the "Update Database Failed"
                    ' box.
                    If TowAdminGlobal.DBException(ex.Message.ToString) = True Then
                        If TowAdminGlobal.DBLockedRetry >= 5 Then
                            '----------DB LOCK MESSAGING-----------
                            TowAdminGlobal.AppendSB("Continue to Wait?")
                            TowAdminGlobal.ProcessingPause = True
                            Dim answer2 As Integer = MsgBox("Database is still locked, do you wish to wait?", vbYesNo, "TowAdmin Database Locked")
                            If answer2 = vbNo Then
                                TowAdminGlobal.AppendSB("No")
                                TowAdminGlobal.DBLockedProceed = False
                                TowAdminGlobal.DBLocked = False
                                TowAdminGlobal.DBLockedFail = True
                            Else
                                TowAdminGlobal.AppendSB("Yes")
                            End If
                            TowAdminGlobal.DBLockedRetry = 0
                            TowAdminGlobal.ProcessingPause = False
                            '--------------------------------------
                        End If
                        If TowAdminGlobal.DBLockedProceed = True Then
                            TowAdminGlobal.AppendSB("Database is Locked, Retry " & TowAdminGlobal.DBLockedRetry + 1 & " of 5 in One Moment...")
                            TowAdminGlobal.DBLockedRetry = TowAdminGlobal.DBLockedRetry + 1
                            While (TowAdminGlobal.DBLockedPause = True)
                            End While
                            TowAdminGlobal.DBLockedPause = True
                        End If
                    Else
                        ' The label "SaveNOI" is logged for a failure in any of the three tables,
                        ' not only the impound table.
                        TowAdminGlobal.AppendSB(Me.Name.ToString & ": SaveNOI")
                        TowAdminGlobal.AppendSB("Message: " & ex.Message)
                        TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
                        TowAdminGlobal.LogGSB()
                        TowAdminGlobal.DBLockedProceed = False
                        TowAdminGlobal.DBLocked = False
                        TowAdminGlobal.DBLockedFail = True
                    End If
                End Try
            End While
            TowAdminGlobal.DBLocked = True
            TowAdminGlobal.DBLockedPause = True
            TowAdminGlobal.DBLockedRetry = 0
            ' Nothing is shown on success; only an abandoned or failed save reaches the message in
            ' the Else branch.
            If TowAdminGlobal.DBLockedProceed = True Then
            Else
                'Update Database Failed
                TowAdminGlobal.ProcessingPause = True
                MsgBox("A Database Lock was Encountered While Updating the Database, Database Updates may NOT have been Saved.", vbOKOnly, "Update Database Failed")
                TowAdminGlobal.ProcessingPause = False
                TowAdminGlobal.AppendSB("Load Dataset Failed")
            End If
            ' This exit from the busy section mirrors the entry at the top of the Yes branch, and
            ' it runs whether or not the save succeeded.
            TowAdminGlobal.XProcessCount = TowAdminGlobal.XProcessCount - 1
            If TowAdminGlobal.XProcessCount <= 0 Then
                TowAdminGlobal.XProcessCount = 0
                TowAdminGlobal.WorkingBit = False
                _XProcess = Nothing
                GC.Collect()
            End If
        End If
    End Sub

    ''' <summary>
    ''' The New instance is discarded at once, because GetChanges replaces it with either a copy
    ''' holding only added, modified and deleted rows, or Nothing when there are none.
    ''' </summary>
    Public Sub UpdateNOIDataSet()
        'DataGrid Saving via Cell Deactivation
        ''----------------------------------------
        Dim _ChangedRows As New DS_Print_NOI
        ' EndCurrentEdit pushes an edit still open in a bound control into its row; without it,
        ' the last edited cell would be missing from GetChanges.
        Me.BindingContext(DS_Print_NOI1, "tbl_PRINT_NOTICE_OF_IMPOUND").EndCurrentEdit()
        '' GetChanges() returns all changed rows
        _ChangedRows = DS_Print_NOI1.GetChanges()
        ' If any, update them in the database
        ''---------------------------------------
        If Not _ChangedRows Is Nothing Then
            Try
                ' Order matters here. Update writes the copy to the database, Merge brings the
                ' copy's resulting values back into DS_Print_NOI1, and AcceptChanges marks every
                ' row unchanged so the same edits are not sent again.
                Call UpdateNOIDataSource(_ChangedRows)
                Call DS_Print_NOI1.Merge(_ChangedRows)
                Call DS_Print_NOI1.AcceptChanges()
            Catch ex As Exception
                'GeneralError, Report and Exit
                TowAdminGlobal.AppendSB(Me.Name.ToString & ": UpdateNOIDataset")
                TowAdminGlobal.AppendSB("Message: " & ex.Message)
                TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
                TowAdminGlobal.LogGSB()
                ' Rethrown so that btnSaveAll's loop can decide between a lock retry and a
                ' failure.
                Throw ex
            End Try
        End If
    End Sub
    Public Sub UpdateNOIDataSource(ByVal ChangedRows As DS_Print_NOI)
        Try
            If Not ChangedRows Is Nothing Then
                Me.OleDbConnection1.Open()
                ' The adapter sends an insert, update or delete for each row, chosen by the row's
                ' state in the copy.
                Me.DA_tbl_PRINT_NOTICE_OF_IMPOUND.Update(ChangedRows)
            End If
        Catch ex As Exception
            'GeneralError, Report and Exit
            TowAdminGlobal.AppendSB(Me.Name.ToString & ": UpdateNOIDatasource")
            TowAdminGlobal.AppendSB("Message: " & ex.Message)
            TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
            TowAdminGlobal.LogGSB()
            Throw ex
        Finally
            ' The Finally block closes the connection even after a failed Update, so the next
            ' retry's Open does not hit an already-open connection.
            Me.OleDbConnection1.Close()
        End Try
    End Sub

    Public Sub UpdateNOCASDataSet()
        'DataGrid Saving via Cell Deactivation
        ''----------------------------------------
        Dim _ChangedRows As New DS_Print_NOCAS
        ' Same pattern as the impound pair, against tbl_PRINT_NOTICE_OF_CUSTODY: commit the
        ' pending edit, then take only the changed rows.
        Me.BindingContext(DS_Print_NOCAS1, "tbl_PRINT_NOTICE_OF_CUSTODY").EndCurrentEdit()
        '' GetChanges() returns all changed rows
        _ChangedRows = DS_Print_NOCAS1.GetChanges()
        ' If any, update them in the database
        ''---------------------------------------
        If Not _ChangedRows Is Nothing Then
            Try
                ' The changes are sent first, then merged back and accepted, so a failed send
                ' leaves the rows still marked as changed for a retry.
                Call UpdateNOCASDataSource(_ChangedRows)
                Call DS_Print_NOCAS1.Merge(_ChangedRows)
                Call DS_Print_NOCAS1.AcceptChanges()
            Catch ex As Exception
                'GeneralError, Report and Exit
                TowAdminGlobal.AppendSB(Me.Name.ToString & ": UpdateNOCASDataset")
                TowAdminGlobal.AppendSB("Message: " & ex.Message)
                TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
                TowAdminGlobal.LogGSB()
                Throw ex
            End Try
        End If
    End Sub
    Public Sub UpdateNOCASDataSource(ByVal ChangedRows As DS_Print_NOCAS)
        Try
            If Not ChangedRows Is Nothing Then
                Me.OleDbConnection1.Open()
                ' Runs on the connection opened just above; an exception skips straight to logging
                ' and the rethrow.
                Me.DA_tbl_PRINT_NOTICE_OF_CUSTODY.Update(ChangedRows)
            End If
        Catch ex As Exception
            'GeneralError, Report and Exit
            TowAdminGlobal.AppendSB(Me.Name.ToString & ": UpdateNOCASDatasource")
            TowAdminGlobal.AppendSB("Message: " & ex.Message)
            TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
            TowAdminGlobal.LogGSB()
            Throw ex
        Finally
            ' The connection is closed on both success and failure, so each call opens it afresh.
            Me.OleDbConnection1.Close()
        End Try
    End Sub

    Public Sub UpdateAVRDataSet()
        'DataGrid Saving via Cell Deactivation
        ''----------------------------------------
        Dim _ChangedRows As New DS_Print_AVR
        ' Same pattern for tbl_PRINT_AVR, the last table written by Save All.
        Me.BindingContext(DS_Print_AVR1, "tbl_PRINT_AVR").EndCurrentEdit()
        '' GetChanges() returns all changed rows
        _ChangedRows = DS_Print_AVR1.GetChanges()
        ' If any, update them in the database
        ''---------------------------------------
        If Not _ChangedRows Is Nothing Then
            Try
                ' If this throws, the impound and custody tables have already been accepted; only
                ' this table's rows stay marked as changed for the retry.
                Call UpdateAVRDataSource(_ChangedRows)
                Call DS_Print_AVR1.Merge(_ChangedRows)
                Call DS_Print_AVR1.AcceptChanges()
            Catch ex As Exception
                'GeneralError, Report and Exit
                TowAdminGlobal.AppendSB(Me.Name.ToString & ": UpdateAVRDataset")
                TowAdminGlobal.AppendSB("Message: " & ex.Message)
                TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
                TowAdminGlobal.LogGSB()
                Throw ex
            End Try
        End If
    End Sub
    Public Sub UpdateAVRDataSource(ByVal ChangedRows As DS_Print_AVR)
        Try
            If Not ChangedRows Is Nothing Then
                Me.OleDbConnection1.Open()
                ' Writes only the changed-row copy; unchanged AVR rows cause no database command.
                Me.DA_tbl_PRINT_AVR.Update(ChangedRows)
            End If
        Catch ex As Exception
            'GeneralError, Report and Exit
            TowAdminGlobal.AppendSB(Me.Name.ToString & ": UpdateAVRDatasource")
            TowAdminGlobal.AppendSB("Message: " & ex.Message)
            TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
            TowAdminGlobal.LogGSB()
            Throw ex
        Finally
            ' Closing here leaves the connection closed for the Fill calls that follow in
            ' btnSaveAll.
            Me.OleDbConnection1.Close()
        End Try
    End Sub
End Class
