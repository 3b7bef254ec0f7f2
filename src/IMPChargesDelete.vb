' Shows one impound charge, picked by RowID, and on confirmation deletes it together with the
' matching 'IMP' commission rows for the invoice in IMPSQLCriteria and description in TaskType.
' Load fills the charge dataset and then the commission dataset, btnYes marks the rows deleted in
' memory and then writes the charge, a security log entry and the commissions, and btnNo drops the
' queued log entries and the pending changes. Every database step runs inside the same retry loop,
' driven by the shared flags DBLocked, DBLockedRetry, DBLockedProceed, DBLockedFail and
' DBLockedPause, which each helper resets on entry. XProcessCount nests progress display, so only
' the outermost caller starts and releases the ClassXProcessing record.
Public Partial Class IMPChargesDelete

    ''' <summary>
    ''' Runs the charge load and the commission load inside one lock retry loop, then builds the
    ''' title label and applies delete permission; if loading was abandoned, the form closes itself
    ''' before the user can confirm.
    ''' </summary>
    Private Sub IMPChargesDelete_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        SubFormLoading = True
        WorkingBit = True
        XProcessCount += 1
        Dim ThreadRecord As New ClassXProcessing(10)
        ' *************** Instructions begin here ***************************************
        If XProcessCount <= 1 Then
            ' Reaching here means the counter was zero or below before the increment, so it is
            ' pinned to 1 and this call owns the progress display; nested calls skip the start and
            ' share it.
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            ThreadRecord.Start()
        End If
        ' The connection string is rebuilt on every load from the shared settings, so the adapters
        ' here use whatever those globals hold when the form opens.
        OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, gvUseArchive)
        ' OLE DB binds ? placeholders by position, not by name, so the single parameter added
        ' below fills the CHARGE_ID test; the query returns at most the one charge row to be
        ' deleted.
        OleDbSelectCommand1.CommandText = "SELECT CHARGE_ID, INVOICE_NUMBER, CHARGE_CODE, " &
            "CHARGE_DESCRIPTION, CHARGE_BASE_RATE, CHARGE_QTY, CHARGE_TAX_RATE FROM tbl_CHARGES_IMPOUND WHERE CHARGE_ID = ?"
        ' Clearing first keeps a second load from leaving two positional parameters on the
        ' command.
        OleDbSelectCommand1.Parameters.Clear()
        OleDbSelectCommand1.Parameters.AddWithValue("CHARGE_ID", RowID)
        Try
            ' The loop repeats while DBLocked is True; a success or a decision to give up sets it
            ' False.
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            While DBLocked
                Try
                    ' Load_tbl_COMMISSION runs its own retry loop on the same shared flags and
                    ' always leaves DBLocked True when it returns, so the assignment below is what
                    ' ends this loop; if it gave up, DBLockedProceed stays False and DBLockedFail
                    ' stays True for the checks after the loop.
                    LoadDataSet()
                    Load_tbl_COMMISSION()
                    If DBLockedRetry > 0 Then
                        AppendSB("Lock Resolved, Access Success")
                    End If
                    DBLocked = False
                Catch ex As Exception
                    ' DBException sorts the message into lock-type errors, which are retried, and
                    ' everything else, which is logged and rethrown to the outer Catch.
                    If DBException(ex.Message.ToString) Then
                        ' Every fifth consecutive lock failure asks the user: Yes resets the
                        ' counter for five more attempts, No clears DBLockedProceed and ends the
                        ' loop. For example, failures at counts 0 to 4 log "Retry 1 of 5" through
                        ' "Retry 5 of 5", and the next failure, at count 5, brings up the prompt.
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
                            ' The wait has no body, so its length depends entirely on when
                            ' DBLockedPause is cleared outside this method; it is then set True
                            ' again so the next failure waits too.
                            While DBLockedPause
                                'Do Nothing, wait
                            End While
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Me.Name.ToString & ": Load (1)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        ' The rethrow lands in the outer Catch below, which shows the error;
                        ' DBLockedFail is already True, so the form closes at the end of Load.
                        Throw ex
                    End If
                End Try
            End While
            ' Restores the resting state (locked, paused, no retries) that every retry loop on
            ' this form expects on entry.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            ' Non-lock errors are reported here and not rethrown, so Load goes on to the clean-up
            ' steps below.
            AppendSB(Me.Name.ToString & ": Load (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace,
                MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        ' The title label is built and permission checked only when loading went ahead; when it
        ' did not, the form is about to close anyway.
        If DBLockedProceed Then
            DataStringBuilder()
            ' Yes is disabled only when security is active, advanced mode is off and the impound
            ' delete right is missing; in every other combination it stays enabled.
            If Security_Activate Then
                If Security_Advanced = False Then
                    If Security_Impound_Delete = False Then
                        btnYes.Enabled = False
                    End If
                End If
            End If
        Else
        End If
        ' Only the outermost caller, whose decrement brings the count to zero or below, clears
        ' WorkingBit and releases ThreadRecord; GC.Collect then forces a collection.
        XProcessCount -= 1
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            ThreadRecord = Nothing
            GC.Collect()
        End If
        SubFormLoading = False
        NoEvents = False
        ' DBLockedFail is set by a lock give-up or a non-lock error in either load, so a form
        ' whose data never arrived is closed.
        If DBLockedFail Then
            Close()
        End If
        Beep()
    End Sub

    ''' <summary>
    ''' Builds the heading from two labels; a description of "Storage" and invoice data "1042" give
    ''' "Storage for Invoice #1042".
    ''' </summary>
    Private Sub DataStringBuilder()
        Dim StringOut As New System.Text.StringBuilder
        StringOut.Remove(0, StringOut.Length)
        StringOut.Insert(0, lblDescription.Text & " for Invoice #" & lblInvoiceNumberData.Text)
        lblInvoiceNumber.Text = StringOut.ToString
    End Sub

    ''' <summary>
    ''' Marks the current charge row deleted through its currency manager, then removes every loaded
    ''' commission row, so GetChanges later carries them as deletions.
    ''' </summary>
    Private Sub DeleteRow()
        If Me.BindingContext(DS_IMP_Charge_Delete1, "tbl_CHARGES_IMPOUND").Count > 0 Then
            Me.BindingContext(DS_IMP_Charge_Delete1, "tbl_CHARGES_IMPOUND").RemoveAt(Me.BindingContext(DS_IMP_Charge_Delete1, "tbl_CHARGES_IMPOUND").Position)
        End If
        ' The upper bound is evaluated once, and each pass removes index 0, so all rows go no
        ' matter how the list shifts. Three rows give three passes, each removing the front row,
        ' and zero rows give no passes.
        For V = 0 To Me.BindingContext(DS_tbl_COMMISSION1, "tbl_COMMISSION").Count - 1
            Me.BindingContext(DS_tbl_COMMISSION1, "tbl_COMMISSION").RemoveAt(0)
        Next
    End Sub

    ''' <summary>
    ''' Deletes in memory first, then runs one retry loop around the charge update, the security log
    ''' entry and its save, and the commission save, in that order, before closing the form whatever
    ''' the result.
    ''' </summary>
    Private Sub btnYes_Click(sender As System.Object, e As System.EventArgs) Handles btnYes.Click
        WorkingBit = True
        XProcessCount += 1
        Dim ThreadRecord As New ClassXProcessing(10)
        ' *************** Instructions begin here ***************************************
        If XProcessCount <= 1 Then
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            ThreadRecord.Start()
        End If

        DeleteRow()
        DBLockedRetry = 0
        DBLockedProceed = True
        DBLocked = True
        DBLockedFail = False
        While DBLocked
            Try
                UpdateDataSet()
                ' The log entry is queued in the global security log dataset, which
                ' Save_tbl_SECLOG writes next; IMPSQLCriteria is the same key that chose the
                ' commission rows.
                GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "DELETE IMPOUND CHARGE", "DELETED", "EXISTING", "tbl_CHARGES_IMPOUND", IMPSQLCriteria)
                Save_tbl_SECLOG()
                Save_tbl_COMMISSION()
                If DBLockedRetry > 0 Then
                    AppendSB("Lock Resolved, Access Success")
                End If
                ' Save_tbl_SECLOG and Save_tbl_COMMISSION each reset the shared flags on entry and
                ' leave DBLocked True on exit, so this line is what ends the loop. Both also catch
                ' their own errors, so only failures from UpdateDataSet or the log entry reach the
                ' Catch below.
                DBLocked = False
            Catch ex As Exception
                ' A retry repeats the whole sequence; UpdateDataSet has already accepted its
                ' changes after a successful write, so the charge is not sent twice.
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
                        ' Waits until DBLockedPause is cleared elsewhere, then re-arms it, exactly
                        ' as the load loops do.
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
        ' Puts the shared flags back to their resting state for the next retry loop.
        DBLocked = True
        DBLockedPause = True
        DBLockedRetry = 0

        ' Because each save helper resets DBLockedProceed to True on entry, this test reflects
        ' this loop and the commission save, the last one to run.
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
            ThreadRecord = Nothing
            GC.Collect()
        End If
        Me.Close()
    End Sub

    ''' <summary>
    ''' Drops the queued security log entries and rejects pending charge changes before closing, so
    ''' nothing queued by this form is written later.
    ''' </summary>
    Private Sub btnNo_Click(sender As System.Object, e As System.EventArgs) Handles btnNo.Click
        ' Leaves the shared proceed flag in its default state for whatever form runs next.
        DBLockedProceed = True
        Clear_tbl_SECLOG()
        DS_IMP_Charge_Delete1.RejectChanges()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Loads the 'IMP' commission rows whose invoice is IMPSQLCriteria and whose description is
    ''' TaskType, retrying on lock errors like the other loops.
    ''' </summary>
    Private Sub Load_tbl_COMMISSION()
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            While DBLocked
                Try
                    DA_tbl_COMMISSION.SelectCommand.CommandText = "SELECT COMMISSION_AMOUNT, COMMISSION_DATE, " &
                                    "COMMISSION_DESCRIPTION, COMMISSION_DRIVER_ID, COMMISSION_DUE, " &
                                    "COMMISSION_ID, COMMISSION_INVOICE, COMMISSION_RATE, COMMISSION_TYPE " &
                                    "FROM tbl_COMMISSION WHERE (COMMISSION_INVOICE = ?) " &
                                    "AND (COMMISSION_TYPE = 'IMP') " &
                                    "AND (COMMISSION_DESCRIPTION = ?)"
                    DA_tbl_COMMISSION.SelectCommand.Parameters.Clear()
                    ' Concatenating with an empty string turns a Nothing value into "", so the
                    ' parameter always gets a string; the two parameters must stay in the order of
                    ' the ? marks.
                    DA_tbl_COMMISSION.SelectCommand.Parameters.AddWithValue("COMMISSION_INVOICE", IMPSQLCriteria & "")
                    DA_tbl_COMMISSION.SelectCommand.Parameters.AddWithValue("COMMISSION_DESCRIPTION", TaskType & "")
                    ' A failed connection check is turned into an exception, so the same Catch
                    ' decides whether it counts as a lock and is retried.
                    If CheckDBConnection(True) Then
                        If OleDbConnection1.State = ConnectionState.Closed Then
                            OleDbConnection1.Open()
                        End If
                        ' Clearing before Fill keeps rows from an earlier attempt or load from
                        ' staying alongside the new ones.
                        DS_tbl_COMMISSION1.Clear()
                        DA_tbl_COMMISSION.Fill(DS_tbl_COMMISSION1)
                    Else
                        Throw New System.Exception("Database is in use; LocalStack:" & Name & ": LoadDS")
                    End If
                    If DBLockedRetry > 0 Then
                        AppendSB("Lock Resolved, Access Success")
                    End If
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
                                'Do Nothing, wait
                            End While
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Me.Name.ToString & ": Load_COMMISSION")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw ex
                    End If
                Finally
                    ' Closes after every attempt, success or failure, so the next attempt opens
                    ' the connection fresh.
                    OleDbConnection1.Close()
                End Try
            End While
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            ' Non-lock errors end here and are shown but not rethrown, so Load's loop treats the
            ' call as done; the DBLockedProceed and DBLockedFail values left behind are what tell
            ' Load to skip the label and close.
            AppendSB(Me.Name.ToString & ": Load_COMMISSION")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace,
                MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        If DBLockedProceed Then
        Else
        End If
    End Sub

    ''' <summary>
    ''' Writes the commission deletions queued by DeleteRow, using the same retry loop; when nothing
    ''' changed, GetChanges returns Nothing and the database is not touched.
    ''' </summary>
    Private Sub Save_tbl_COMMISSION()
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            While DBLocked
                Try
                    ' Commits any pending edit on the bound row, so it is included in GetChanges.
                    Me.BindingContext(DS_tbl_COMMISSION1, "tbl_COMMISSION").EndCurrentEdit()
                    Dim TheseChanges As New DS_tbl_COMMISSION
                    TheseChanges = DS_tbl_COMMISSION1.GetChanges
                    If Not TheseChanges Is Nothing Then
                        Try
                            If CheckDBConnection(True) Then
                                If OleDbConnection1.State = ConnectionState.Closed Then
                                    OleDbConnection1.Open()
                                End If
                                DA_tbl_COMMISSION.Update(TheseChanges)
                                ' Merging the written changes back and accepting them makes the
                                ' dataset match the database, so a retry finds no changes left to
                                ' send.
                                DS_tbl_COMMISSION1.Merge(TheseChanges)
                                DS_tbl_COMMISSION1.AcceptChanges()
                            Else
                                Throw New System.Exception("Database is in use; LocalStack:" & Name & ": SaveDS")
                            End If
                        Catch oex As Exception
                            ' Rethrown so the outer Catch of this attempt can classify it as a
                            ' lock or not; the Finally still closes the connection first.
                            Throw oex
                        Finally
                            OleDbConnection1.Close()
                        End Try
                    End If
                    If DBLockedRetry > 0 Then
                        AppendSB("Lock Resolved, Access Success")
                    End If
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
                                'Do Nothing, wait
                            End While
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Me.Name.ToString & ": Save_COMMISSION")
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
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            ' As in the load, non-lock errors stop here and are shown, not passed on to btnYes.
            AppendSB(Me.Name.ToString & ": Save_COMMISSION")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace,
                MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        If DBLockedProceed Then
        Else
        End If
    End Sub

    ''' <summary>
    ''' Writes the security log entries queued in the global GDS_tbl_SECLOG dataset by merging them
    ''' into this form's copy and updating from its changes; nothing is written when the global
    ''' table is empty.
    ''' </summary>
    Private Sub Save_tbl_SECLOG()
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            While DBLocked
                Try
                    'New style Global Dataset
                    If GDS_tbl_SECLOG.tbl_SECLOG.Count > 0 Then
                        ' Merging copies the queued rows with their added state, so GetChanges
                        ' below picks them up as inserts.
                        DS_tbl_SECLOG1.Merge(GDS_tbl_SECLOG)
                        Me.BindingContext(DS_tbl_SECLOG1, "tbl_SECLOG").EndCurrentEdit()
                        Dim TheseChanges As New DS_tbl_SECLOG
                        TheseChanges = DS_tbl_SECLOG1.GetChanges
                        If Not TheseChanges Is Nothing Then
                            Try
                                If CheckDBConnection(True) Then
                                    If OleDbConnection1.State = ConnectionState.Closed Then
                                        OleDbConnection1.Open()
                                    End If
                                    DA_tbl_SECLOG.Update(TheseChanges)
                                    DS_tbl_SECLOG1.Merge(TheseChanges)
                                    DS_tbl_SECLOG1.AcceptChanges()
                                Else
                                    Throw New System.Exception("Database is in use; LocalStack:" & Name & ": SaveDS")
                                End If
                            Catch oex As Exception
                                Throw oex
                            Finally
                                ' Unlike the other saves, this one keeps the connection open when
                                ' KeepDBConnectionOpen is set.
                                If KeepDBConnectionOpen = False Then
                                    OleDbConnection1.Close()
                                End If
                            End Try
                        End If
                    End If

                    If DBLockedRetry > 0 Then
                        AppendSB("Lock Resolved, Access Success")
                    End If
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
                                'Do Nothing, wait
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
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace,
                MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        If DBLockedProceed Then
            ' The queue is emptied only when the save went ahead, so entries left after a give-up
            ' stay queued for a later save.
            GDS_tbl_SECLOG.tbl_SECLOG.Clear()
        Else
        End If
    End Sub

    ''' <summary>
    ''' Discards queued log entries without writing them; used when the user declines the delete.
    ''' </summary>
    Private Sub Clear_tbl_SECLOG()
        'New style Global Dataset
        GDS_tbl_SECLOG.tbl_SECLOG.Clear()
    End Sub

    ''' <summary>
    ''' Sends the deleted charge row to the database and then accepts it, so the dataset no longer
    ''' holds it. After DeleteRow, GetChanges returns one row in Deleted state, and after
    ''' AcceptChanges that row is gone, so a repeat call sends nothing.
    ''' </summary>
    Sub UpdateDataSet()
        Dim changedRows As DS_IMP_Charge_Delete
        changedRows = New DS_IMP_Charge_Delete
        Me.BindingContext(DS_IMP_Charge_Delete1, "tbl_CHARGES_IMPOUND").EndCurrentEdit()
        changedRows = DS_IMP_Charge_Delete1.GetChanges
        '
        ' Identify rows in the dataset that are different from the
        ' original values that were stored when the Fill method
        ' was called (for example, rows that have been modified).
        'OK lets update the database with the modified rows
        If Not changedRows Is Nothing Then
            Try
                ' Errors are logged and rethrown, so btnYes's retry loop decides whether to try
                ' again.
                UpdateDataSource(changedRows)
                DS_IMP_Charge_Delete1.Merge(changedRows)
                DS_IMP_Charge_Delete1.AcceptChanges()
            Catch ex As Exception
                AppendSB(Me.Name.ToString & ": UpdateDataset")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()
                Throw ex
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Fills a separate dataset first, so a failed fill leaves the bound dataset's current rows in
    ''' place.
    ''' </summary>
    Sub LoadDataSet()
        Dim tempDataSet As New DS_IMP_Charge_Delete()
        Try
            FillDataSet(tempDataSet)
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": LoadDataset (1)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            Throw ex
        End Try
        ' Clearing and then merging replaces the bound rows in place, so the controls bound to
        ' DS_IMP_Charge_Delete1 stay attached to the same dataset.
        Try
            '
            ' Empty the dataset so that there is room to add the updated rows.
            '
            DS_IMP_Charge_Delete1.Clear()
            '
            ' Fill the dataset with the updated rows
            DS_IMP_Charge_Delete1.Merge(tempDataSet)
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": LoadDataset (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            Throw ex
        End Try
        '
    End Sub

    ''' <summary>
    ''' Open is called without checking state, so the connection must be closed on entry or Open
    ''' throws; the Finally closes it again either way.
    ''' </summary>
    Sub UpdateDataSource(ByVal ChangedRows As DS_IMP_Charge_Delete)
        Try
            '
            ' Send the updated rows to the Update method of the
            ' OleDbDataAdapter as a separate dataset.
            '
            If Not ChangedRows Is Nothing Then
                OleDbConnection1.Open()
                DA_Charges_Delete.Update(ChangedRows)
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

    ''' <summary>
    ''' Constraints are off during Fill so rows arrive without being checked one at a time; turning
    ''' them back on in the Finally re-checks the whole set and throws if any rule is broken.
    ''' </summary>
    Sub FillDataSet(ByVal dataSet As DS_IMP_Charge_Delete)
        dataSet.EnforceConstraints = False
        Try
            OleDbConnection1.Open()
            DA_Charges_Delete.Fill(dataSet)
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

    Private Sub IMPChargesDelete_Closed(sender As System.Object, e As System.EventArgs) Handles Me.Closed
        'I would try not to use this in here, just a note
    End Sub

End Class
