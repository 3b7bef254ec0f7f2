' Shows a confirmation dialog for deleting one dispatch call and carries out the delete if the
' user agrees. On load it fills a one-table dataset with the tbl_DISPATCH row whose CALL_NUMBER
' equals DSPSQLCriteria, builds the warning text, and disables Yes when security is active and the
' delete permission is off. Yes removes the current bound row, saves a security log entry, and
' then sends the deletion through the adapter; No drops pending log rows and dataset changes.
' Every database step runs inside the same lock-retry loop, driven by the shared DBLocked,
' DBLockedRetry, DBLockedProceed, DBLockedFail and DBLockedPause flags. XProcessCount counts
' nested busy operations, so only the outermost one starts the progress splash and clears
' WorkingBit.
Public Partial Class DSPDelete

    Private Sub IMPDelete_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SubFormLoading = True
        WorkingBit = True
        XProcessCount += 1
        Dim xProcess As New ClassXProcessing(10)
        ' Only the first nested caller starts the splash; if another operation already raised
        ' XProcessCount to 1, this one makes it 2 and no second splash is started.
        If XProcessCount <= 1 Then
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            xProcess.Start()
        End If

        OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType,
                                                                SQL_ServerName,
                                                                SQL_ComputerName, gvUseArchive)
        ' OleDb binds parameters by position, so the single ? takes the one value added below,
        ' whatever its name.
        OleDbSelectCommand1.CommandText = "SELECT CALL_NUMBER FROM tbl_DISPATCH WHERE CALL_NUMBER = ?"
        OleDbSelectCommand1.Parameters.Clear()
        ' A missing criteria becomes an empty string, so the parameter is never Nothing; that
        ' value matches no call number and leaves the dataset empty.
        OleDbSelectCommand1.Parameters.AddWithValue("CALL_NUMBER", If(DSPSQLCriteria, String.Empty))

        Try
            ' DBLocked keeps the loop running; it goes False either on success or when the loop
            ' gives up, and DBLockedFail tells those two apart.
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            While DBLocked
                Try
                    LoadDataSet()
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
                Catch ex As Exception
                    ' DBException decides from the message text whether the error is a lock. Lock
                    ' errors are retried; any other error is logged, marked as failed and rethrown
                    ' to the outer Catch.
                    If DBException(ex.Message.ToString) Then
                        ' Retries 0 to 4 log "Retry 1 of 5" through "Retry 5 of 5"; the sixth lock
                        ' failure, with DBLockedRetry at 5, asks the user. No ends the loop as a
                        ' failure, and Yes resets the counter for another five rounds.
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
                            DBLockedRetry = 0
                            ProcessingPause = False
                        End If
                        If DBLockedProceed Then
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            ' Spins with no sleep until DBLockedPause turns False, then sets it
                            ' back to True so the next retry waits again.
                            While DBLockedPause
                            End While
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Me.Name.ToString & ": Load")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        ' The failure flags are already set, so after the outer error box the code
                        ' below skips the message text and closes the form.
                        Throw ex
                    End If
                End Try
            End While
            ' Puts the flags back in their armed state so the next locked operation starts at
            ' retry zero with the pause engaged.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0

        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Load")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try

        ' The message and the permission check apply only after a successful load.
        If DBLockedProceed Then
            DataStringBuilder()
            If Security_Activate Then
                If Not Security_Dispatch_Delete Then
                    btnYes.Enabled = False
                End If
            End If
        Else
            AppendSB("Load Dataset Failed - DSPDelete")
        End If

        ' Clamping at zero keeps unbalanced counts from going negative; only the outermost caller
        ' clears WorkingBit and drops the splash reference.
        XProcessCount -= 1
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            xProcess = Nothing
            System.GC.Collect()
        End If

        LogGSB()
        SubFormLoading = False

        ' A failed load closes the dialog at once. Otherwise ProcessingPause stays True while the
        ' user decides, and btnYes_Click or the Closed handler clears it.
        If DBLockedFail Then
            Close()
        Else
            ProcessingPause = True
        End If
        Beep()
    End Sub

    ''' <summary>
    ''' Must run after the load, because it reads lblCallNumberData as it stands; for "1234" the
    ''' text is "YOU ARE ABOUT TO DELETE INVOICE # 1234". On a new builder the Remove does nothing
    ''' and Insert at 0 acts like Append.
    ''' </summary>
    Private Sub DataStringBuilder()
        Dim sBuilder As New System.Text.StringBuilder
        sBuilder.Remove(0, sBuilder.Length)
        sBuilder.Insert(0, "YOU ARE ABOUT TO DELETE INVOICE # ")
        sBuilder.Append(lblCallNumberData.Text)
        lblDescription.Text = sBuilder.ToString
    End Sub

    Private Sub btnYes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnYes.Click
        ProcessingPause = False
        WorkingBit = True
        XProcessCount += 1
        Dim xProcess As New ClassXProcessing(10)
        If XProcessCount <= 1 Then
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            xProcess.Start()
        End If

        ' The row is marked deleted in memory first, then the log is saved, and only then does
        ' UpdateDataSet send the delete.
        DeleteRow()
        DBLockedRetry = 0
        DBLockedProceed = True
        DBLocked = True
        DBLockedFail = False
        ' seclogSaved stops a lock retry of UpdateDataSet from adding a second log entry once the
        ' log has been written.
        Dim seclogSaved As Boolean = False
        While DBLocked
            Try
                If Not seclogSaved Then
                    ' Passing Now through ToString and CDate keeps only what the current culture's
                    ' default format shows, usually whole seconds.
                    GlobalAdd_tbl_SECLOG(Security_Alias, CDate(Now.ToString), "DELETE DISPATCH CALL", "DELETED", "EXISTING", "tbl_DISPATCH", DSPSQLCriteria)
                    Save_tbl_SECLOG()
                    seclogSaved = True
                End If
                ' Save_tbl_SECLOG shares these flags and re-arms them on exit. If the user refused
                ' to wait while the log was saving, DBLockedProceed is False here, so the dispatch
                ' update is skipped and the warning below is shown.
                If DBLockedProceed Then
                    UpdateDataSet()
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                End If
                DBLocked = False
            Catch ex As Exception
                ' Unlike the load, other errors are not rethrown here. The loop ends with the
                ' failure flags set, and the warning box reports it.
                If DBException(ex.Message.ToString) Then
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
                        DBLockedRetry = 0
                        ProcessingPause = False
                    End If
                    If DBLockedProceed Then
                        AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                        DBLockedRetry += 1
                        While DBLockedPause
                        End While
                        DBLockedPause = True
                    End If
                Else
                    AppendSB(Me.Name.ToString & ": Yes")
                    AppendSB("Message: " & ex.Message)
                    AppendSB("Stack: " & ex.StackTrace)
                    LogGSB()
                    DBLockedProceed = False
                    DBLocked = False
                    DBLockedFail = True
                End If
            End Try
        End While
        DBLocked = True
        DBLockedPause = True
        DBLockedRetry = 0

        If DBLockedProceed Then
        Else
            ProcessingPause = True
            MsgBox("A Database Lock was Encountered While Updating the Database, Database Updates may NOT have been Saved.", MsgBoxStyle.OkOnly, "Update Database Failed")
            ProcessingPause = False
            AppendSB("Load Dataset Failed")
        End If

        XProcessCount -= 1
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            xProcess = Nothing
            System.GC.Collect()
        End If

        ' The dialog closes whether or not the delete reached the database.
        Close()

    End Sub

    Private Sub btnNo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNo.Click
        ' GDS_tbl_SECLOG is a shared table, so this clears every pending log row in it, not only
        ' rows added by this form.
        Clear_tbl_SECLOG()
        ' No delete has been made on this path, so this discards any other uncommitted edits to
        ' the loaded row.
        DS_DSP_Delete1.RejectChanges()
        Close()
    End Sub

#Region " Save_tbl_SECLOG "
    ''' <summary>
    ''' Merges pending log rows from the shared global table into this form's log dataset and sends
    ''' only the changed rows. The global table is emptied only if saving went ahead; any error is
    ''' handled here rather than passed to the caller.
    ''' </summary>
    Private Sub Save_tbl_SECLOG()
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            While DBLocked
                Try
                    Try
                        If GDS_tbl_SECLOG.tbl_SECLOG.Count > 0 Then

                            DS_tbl_SECLOG1.Merge(GDS_tbl_SECLOG)
                            ' Commits any edit in progress on the bound log table so GetChanges
                            ' includes it.
                            Me.BindingContext(DS_tbl_SECLOG1, "tbl_SECLOG").EndCurrentEdit()
                            Dim dsChanges As New DS_tbl_SECLOG
                            dsChanges = DS_tbl_SECLOG1.GetChanges
                            ' GetChanges returns Nothing when no row changed, and then the
                            ' database is not touched.
                            If Not dsChanges Is Nothing Then
                                Try
                                    ' When the check fails, a "Database is in use" exception is
                                    ' raised so DBException can judge from its message whether it
                                    ' counts as a lock and should be retried.
                                    If CheckDBConnection(True) Then
                                        If OleDbConnection1.State = ConnectionState.Closed Then
                                            OleDbConnection1.Open()
                                        End If
                                        DA_tbl_SECLOG.Update(dsChanges)
                                        ' Merging the adapter results back and then accepting them
                                        ' marks the rows unchanged, so a later save does not send
                                        ' them again.
                                        DS_tbl_SECLOG1.Merge(dsChanges)
                                        DS_tbl_SECLOG1.AcceptChanges()
                                    Else
                                        Dim Exc As New Exception("Database is in use; LocalStack:" & Me.Name & ": SaveDS")
                                        Throw Exc
                                    End If
                                Catch exError As Exception
                                    Throw exError
                                Finally
                                    ' The connection stays open only when the shared
                                    ' KeepDBConnectionOpen setting asks for it.
                                    If KeepDBConnectionOpen = False Then
                                        OleDbConnection1.Close()
                                    End If
                                End Try
                            End If

                        End If
                        If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                        DBLocked = False
                    Catch ex As Exception
                        If DBException(ex.Message.ToString) Then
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
                                DBLockedRetry = 0
                                ProcessingPause = False
                            End If
                            If DBLockedProceed Then
                                AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                                DBLockedRetry += 1
                                While DBLockedPause
                                End While
                                DBLockedPause = True
                            End If
                        Else
                            AppendSB(Me.Name.ToString & ": Save_tbl_SECLOG")
                            AppendSB("Message: " & ex.Message)
                            AppendSB("Stack: " & ex.StackTrace)
                            LogGSB()
                            DBLockedProceed = False
                            DBLocked = False
                            DBLockedFail = True
                            Throw ex
                        End If
                    End Try
                Finally
                End Try
            End While
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Save_tbl_SECLOG")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try

        ' If saving failed or was refused, the rows stay in the global table until a later save or
        ' Clear_tbl_SECLOG.
        If DBLockedProceed Then
            GDS_tbl_SECLOG.tbl_SECLOG.Clear()
        Else
        End If
    End Sub
#End Region

#Region " Clear_tbl_SECLOG "
    Private Sub Clear_tbl_SECLOG()
        GDS_tbl_SECLOG.tbl_SECLOG.Clear()
    End Sub
#End Region

    ''' <summary>
    ''' Commits the pending edit, collects the changed rows (here the deleted dispatch row) and
    ''' sends them. It then merges and accepts them so the dataset shows no pending changes. Errors
    ''' are logged and rethrown so the caller's lock loop can classify them.
    ''' </summary>
    Public Sub UpdateDataSet()
        Dim dsChanges As New DS_DSP_Delete
        Me.BindingContext(DS_DSP_Delete1, "tbl_DISPATCH").EndCurrentEdit()
        dsChanges = DS_DSP_Delete1.GetChanges()
        If Not dsChanges Is Nothing Then
            Try
                UpdateDataSource(dsChanges)
                DS_DSP_Delete1.Merge(dsChanges)
                DS_DSP_Delete1.AcceptChanges()
            Catch ex As Exception
                AppendSB(Me.Name.ToString & ": UpdateDataset")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()
                Throw ex
            End Try
        End If
    End Sub

    Public Sub LoadDataSet()
        ' Filling a temporary dataset first means a failed fill leaves DS_DSP_Delete1 and its
        ' bound controls untouched. The tags (1) and (2) in the log show whether the fill or the
        ' merge failed.
        Dim tempDataSet As New DS_DSP_Delete
        Try
            FillDataSet(tempDataSet)
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": LoadDataset (1)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            Throw ex
        End Try

        Try
            DS_DSP_Delete1.Clear()
            DS_DSP_Delete1.Merge(tempDataSet)
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": LoadDataset (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Unlike Save_tbl_SECLOG, this always closes the connection in Finally, whatever
    ''' KeepDBConnectionOpen says.
    ''' </summary>
    Public Sub UpdateDataSource(ByVal ChangedRows As DS_DSP_Delete)
        Try
            If Not ChangedRows Is Nothing Then
                If OleDbConnection1.State = ConnectionState.Closed Then
                    OleDbConnection1.Open()
                End If
                OleDbDataAdapter1.Update(ChangedRows)
            End If
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": UpdateDatasource")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            Throw ex
        Finally
            OleDbConnection1.Close()
        End Try
    End Sub

    Public Sub FillDataSet(ByVal dataSet As DS_DSP_Delete)
        ' Constraints are off while rows load. Turning them back on in Finally throws if the
        ' loaded data breaks a constraint, and that exception replaces any earlier one.
        dataSet.EnforceConstraints = False
        Try
            ' Opened without checking its state, unlike UpdateDataSource, so this expects the
            ' connection to be closed on entry.
            OleDbConnection1.Open()
            OleDbDataAdapter1.Fill(dataSet)

        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": FillDataset")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            Throw ex
        Finally
            dataSet.EnforceConstraints = True
            OleDbConnection1.Close()
        End Try
    End Sub

    Private Sub DeleteRow()
        ' With no matching row the list is empty and nothing is removed, so UpdateDataSet then
        ' finds no changes.
        If Me.BindingContext(DS_DSP_Delete1, "tbl_DISPATCH").Count > 0 Then
            ' Removing through the binding marks an existing DataRow as Deleted instead of
            ' dropping it, so GetChanges keeps it and the adapter issues the delete.
            Me.BindingContext(DS_DSP_Delete1, "tbl_DISPATCH").RemoveAt(Me.BindingContext(DS_DSP_Delete1, "tbl_DISPATCH").Position)
        End If
    End Sub

    ''' <summary>
    ''' Releases ProcessingPause however the dialog was closed, and sets SubFormLoading back to
    ''' True.
    ''' </summary>
    Private Sub DSPDelete_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        SubFormLoading = True
        ProcessingPause = False
    End Sub
End Class
