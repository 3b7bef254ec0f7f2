' Confirms and carries out the deletion of one impound invoice, chosen by IMPSQLCriteria, with its
' charge, payment and commission rows and, for CA or IN, its state lien row. Loading fills each
' dataset; btnYes marks the bound rows deleted in memory, saves a security log entry, then writes
' the invoice, the child tables and last the lien table. Every database step runs in a retry loop
' over the shared DBLocked, DBLockedRetry, DBLockedProceed, DBLockedFail and DBLockedPause fields,
' which each helper resets on entry, so callers read DBLockedFail right after each call.
' XProcessCount brackets both operations.
Imports System.Text

Public Partial Class IMPDelete

    ''' <summary>
    ''' Runs when the form loads. It points the connection at the selected database, binds the
    ''' invoice number to each select, fills the invoice, lien and child datasets under the
    ''' lock-retry loop, then builds the confirmation text and applies the delete permission to
    ''' btnYes. A failed load closes the form before the user can confirm anything.
    ''' </summary>
    Private Sub IMPDelete_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Held True for the whole load and set back to False just before the form decides whether
        ' to close.
        SubFormLoading = True
        WorkingBit = True                                                       'Set status
        ' XProcessCount counts overlapping operations; btnYes uses the same increment, and the
        ' decrement near the end of each handler keeps it balanced. Example: a load starting from
        ' 0 makes it 1 and starts xProcess; a second operation arriving while it is 1 makes it 2
        ' and does not start its own.
        XProcessCount += 1                                                      'increment process count
        Dim xProcess As New ClassXProcessing(10)
        If XProcessCount <= 1 Then                                              'only if first one (1), not if > 0
            ' Clamping to 1 covers a count that had gone below zero: from -1 the increment gives
            ' 0, which still passes the test and is raised to 1 here.
            XProcessCount = 1
            ' Progress for this operation starts at 1 out of a maximum of 100.
            SplashProgressMax = 100
            SplashProgress = 1
            xProcess.Start()
        End If

        ' The connection string is rebuilt from the global database type, server name, computer
        ' name and archive flag on every load, before any fill uses the connection.
        OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, gvUseArchive)

        ' OleDb binds ? placeholders by position, not by name, so the single parameter added below
        ' is what fills the ?. Concatenating with an empty string turns a Nothing criteria into an
        ' empty string rather than a null parameter value.
        OleDbSelectCommand1.CommandText = "SELECT INVOICE_NUMBER FROM tbl_IMPOUNDS WHERE INVOICE_NUMBER = ?"
        ' Parameters stay on the command object between loads; without clearing them, a second
        ' load would leave an extra value in the collection.
        OleDbSelectCommand1.Parameters.Clear()
        OleDbSelectCommand1.Parameters.Add("INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar).Value = IMPSQLCriteria & ""
        ' Only CA and IN set up a lien select here; FL, TX, WA and any other state fall through
        ' without touching a lien command.
        Select Case StateName
            Case "FL", "TX", "WA"
            Case "CA"
                ' The column list comes from FieldList_tbl_LIEN_CA, filtered to the lien row whose
                ' CA_INVOICE_NUMBER equals the invoice being deleted.
                OleDbSelectCommand2.CommandText = "SELECT " & FieldList_tbl_LIEN_CA() & " FROM tbl_LIEN_CA WHERE CA_INVOICE_NUMBER = ?"
                OleDbSelectCommand2.Parameters.Clear()
                OleDbSelectCommand2.Parameters.Add("CA_INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar).Value = IMPSQLCriteria & ""
            Case "IN"
                ' For IN the query is set on the adapter's own select command, and the fill inside
                ' the load loop uses that same adapter only when StateName is IN.
                DA_tbl_LIEN_IN.SelectCommand.CommandText = "SELECT " & FieldList_tbl_LIEN_IN() & " FROM tbl_LIEN_IN WHERE IN_INVOICE_NUMBER = ?"
                DA_tbl_LIEN_IN.SelectCommand.Parameters.Clear()
                DA_tbl_LIEN_IN.SelectCommand.Parameters.Add("IN_INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar).Value = IMPSQLCriteria & ""
            Case Else
        End Select
        'Populate the tbl_IMPOUND table/////////////////////////////////////////////////
        Try
            ' Arms the shared retry state: no retries yet, permission to proceed, the loop flag
            ' set and no failure recorded. Each pass of the loop below runs the whole load again
            ' from LoadDataSet onward.
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            Do While DBLocked
                Try
                    ' LoadDataSet fills a temporary copy first and replaces DS_IMP_Invoice1 only
                    ' when that fill succeeds; its errors are rethrown into the Catch of this
                    ' loop.
                    LoadDataSet()
                    ' DA_Lien_CA is filled for every state, while the IN lien adapter is filled
                    ' only when StateName is IN.
                    DA_Lien_CA.Fill(DS_Lien_CA1)
                    If StateName = "IN" Then DA_tbl_LIEN_IN.Fill(DS_tbl_LIEN_IN1)
                    ' Each of these helpers resets the shared DBLocked* flags on entry and runs
                    ' its own retry loop and error box. A failure in any of them is carried
                    ' into the flags after this block.
                    Load_tbl_CHARGES_IMPOUND()
                    ' DBLockedFail is copied before the next helper runs because that helper
                    ' begins by setting it back to False, which would hide this result.
                    Dim ChildLoadFailed As Boolean = DBLockedFail
                    Load_tbl_PAYMENTS_IMPOUND()
                    ChildLoadFailed = ChildLoadFailed Or DBLockedFail
                    Load_tbl_COMMISSION()
                    ChildLoadFailed = ChildLoadFailed Or DBLockedFail
                    ' DBLockedRetry here holds the counter left by the last helper, since all of
                    ' them use the same field and set it back to zero after a clean finish.
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    ' Each helper that finishes cleanly leaves DBLocked True again, so this
                    ' assignment is what ends the outer loop after a successful pass.
                    DBLocked = False
                    ' A helper that failed has already shown its own error box; here its result
                    ' becomes the flags that skip the confirmation text and close the form at the
                    ' end of the load.
                    If ChildLoadFailed Then
                        DBLockedProceed = False
                        DBLockedFail = True
                    End If
                Catch ex As Exception
                    ' DBException decides from the message text whether the retry path runs; any
                    ' other exception is logged and rethrown to the outer Catch.
                    If DBException(ex.Message.ToString) Then
                        ' After five retries the user is asked whether to keep waiting. Example:
                        ' the first five failures log Retry 1 of 5 through Retry 5 of 5 and leave
                        ' the counter at 5; the sixth failure sees 5 and shows the prompt.
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            If MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked") = MsgBoxResult.No Then
                                AppendSB("No")
                                ' Answering No ends the loop and records a failure, so the load
                                ' skips the confirmation text and the form closes.
                                DBLockedProceed = False
                                DBLocked = False
                                DBLockedFail = True
                            Else
                                AppendSB("Yes")
                            End If
                            ' The counter restarts after the prompt whatever the answer, so Yes
                            ' grants another five retries before the question is asked again.
                            DBLockedRetry = 0
                            ProcessingPause = False
                        End If
                        ' Skipped after a No, so no retry message is logged and the loop ends
                        ' because DBLocked is now False.
                        If DBLockedProceed Then
                            AppendSB("Database is Locked, Retry " & CStr(DBLockedRetry + 1) & " of 5 in One Moment...")
                            DBLockedRetry = DBLockedRetry + 1
                            ' Spins until DBLockedPause becomes False, then sets it True again so
                            ' the next retry waits as well.
                            Do While DBLockedPause
                            Loop
                            DBLockedPause = True
                        End If
                    Else
                        ' Errors outside the retry path are logged with the form name and a step
                        ' tag, then rethrown so the outer Catch can show them.
                        AppendSB(Me.Name.ToString & ": Load (1)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        ' The flags are set before the rethrow because the outer Catch leaves them
                        ' alone, and the end of the load reads DBLockedProceed and DBLockedFail to
                        ' decide what to do.
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw ex
                    End If
                End Try
            Loop
            ' Restores the idle state (loop flag set, pause armed, no retries) for the next retry
            ' loop; these lines are skipped when an exception leaves the loop.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            ' Reached only through the rethrow above; the same error is logged a second time under
            ' the Load (2) tag and then shown in a modal box.
            AppendSB(Me.Name.ToString & ": Load (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ' ProcessingPause and SplashPause are True only while the modal box is open and are
            ' cleared as soon as the user dismisses it.
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        '//////////////////////////////////////////////////////////////////////////////////
        If DBLockedProceed Then
            ' Runs only after a successful load, so the label reads lblInvoiceNumberData as it
            ' stands once the data is in place.
            DataStringBuilder()
            ' When security is active and the user lacks the impound delete right, btnYes is
            ' disabled and only No can close the form; with security inactive the button is left
            ' untouched.
            If Security_Activate Then
                If Security_Impound_Delete = False Then
                    btnYes.Enabled = False
                End If
            End If
        Else
        End If

        ' Matches the increment at the top. Only when the count reaches zero is WorkingBit cleared
        ' and xProcess released; a load that overlaps another leaves both to the outer operation.
        XProcessCount -= 1
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            xProcess = Nothing
            ' Forces a collection once the last processing object reference has been dropped.
            GC.Collect()
        End If
        ' LogGSB is called at the end of every load, whether the load succeeded, failed or was
        ' refused by the user.
        LogGSB()

        SubFormLoading = False
        ' A failed load closes the form at once; otherwise ProcessingPause stays True while the
        ' form waits for Yes or No, each of which clears it first.
        If DBLockedFail Then
            Close()
        Else
            ProcessingPause = True
        End If
        Beep()
    End Sub
    ''' <summary>
    ''' Builds the confirmation label from a fixed prefix and the invoice label. Example: with
    ''' lblInvoiceNumberData showing 1042, the description reads YOU ARE ABOUT TO DELETE INVOICE #
    ''' 1042.
    ''' </summary>
    Private Sub DataStringBuilder()
        'Build the text from the database for the description label
        Dim TempSB As New StringBuilder
        TempSB.Remove(0, TempSB.Length)             'Reset the Stringbuilder
        TempSB.Insert(0, "YOU ARE ABOUT TO DELETE INVOICE # ")       'Insert starting stuff
        TempSB.Append(lblInvoiceNumberData.Text)    'Append the Label that holds the unique ID
        lblDescription.Text = TempSB.ToString       'assign stringbuilder to label
    End Sub

    ''' <summary>
    ''' Performs the confirmed deletion. DeleteRow marks the rows deleted in memory, then the writes
    ''' run in order: security log, invoice row, charges, payments, commission and, only if all of
    ''' those succeeded, the state lien row. The form closes at the end whether or not the writes
    ''' succeeded.
    ''' </summary>
    Private Sub btnYes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnYes.Click
        ' Clears the pause left set by a successful load before the work starts.
        ProcessingPause = False
        WorkingBit = True
        ' Same nesting count as the load; the decrement near the end of this handler keeps it
        ' balanced.
        XProcessCount += 1
        Dim xProcess As New ClassXProcessing(10)
        If XProcessCount <= 1 Then
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            xProcess.Start()
        End If

        ' DeleteRow only changes the in-memory datasets; nothing reaches the database until the
        ' adapters' Update calls inside the loop below.
        DeleteRow()

        'Now Update the dataset
        '-----------------------
        DBLockedRetry = 0
        ' Fresh retry state for the save loop; Save_tbl_SECLOG and each child save reset the same
        ' fields again when they start.
        DBLockedProceed = True
        DBLocked = True
        DBLockedFail = False
        ' Everything in this Try reruns on a lock retry, except staging and saving the log
        ' entry, which happen on the first pass only.
        Dim SecLogSaved As Boolean = False
        Do While DBLocked
            Try
                If Not SecLogSaved Then
                    ' Passes the security alias, the current time as text, the action labels, the
                    ' table name and the invoice criteria to GlobalAdd_tbl_SECLOG; Save_tbl_SECLOG
                    ' then writes whatever rows are waiting in GDS_tbl_SECLOG.
                    GlobalAdd_tbl_SECLOG(Security_Alias, Date.Now.ToString, "DELETE IMPOUND INVOICE", "DELETED", "EXISTING", "tbl_IMPOUNDS", IMPSQLCriteria)
                    Save_tbl_SECLOG()
                    SecLogSaved = True
                End If

                ' UpdateDataSet sends the invoice deletion and rethrows its errors, so a lock on
                ' the invoice table sends the whole pass back through this loop's Catch, while the
                ' child helpers handle their own locks internally.
                UpdateDataSet()
                ' Child tables are written after the invoice row; each helper runs its own retry
                ' loop and reports only through DBLockedFail, gathered below as in the load.
                Save_tbl_CHARGES_IMPOUND()
                ' Copied before the next helper starts, since each helper sets DBLockedFail back
                ' to False on entry.
                Dim ChildSaveFailed As Boolean = DBLockedFail
                Save_tbl_PAYMENTS_IMPOUND()
                ChildSaveFailed = ChildSaveFailed Or DBLockedFail
                Save_tbl_COMMISSION()
                ChildSaveFailed = ChildSaveFailed Or DBLockedFail
                If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                ' As in the load, a helper that finishes cleanly leaves DBLocked True, so this
                ' assignment is what ends the save loop.
                DBLocked = False
                ' A failed child save becomes a refusal here, which skips the state lien update
                ' and shows the warning box below.
                If ChildSaveFailed Then
                    DBLockedProceed = False
                    DBLockedFail = True
                End If
            Catch ex As Exception
                ' Same lock handling as the load loop: five retries, then a prompt that either
                ' restarts the count or ends the loop as failed.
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
                        AppendSB("Database is Locked, Retry " & CStr(DBLockedRetry + 1) & " of 5 in One Moment...")
                        DBLockedRetry = DBLockedRetry + 1
                        ' Waits on DBLockedPause exactly as in the load loop before the next pass.
                        Do While DBLockedPause
                        Loop
                        DBLockedPause = True
                    End If
                Else
                    ' Errors outside the retry path are logged under the Yes tag and not rethrown,
                    ' so the loop ends as failed and the warning box below is shown instead of an
                    ' error box.
                    AppendSB(Me.Name.ToString & ": Yes")
                    AppendSB("Message: " & ex.Message)
                    AppendSB("Stack: " & ex.StackTrace)
                    LogGSB()
                    DBLockedProceed = False
                    DBLocked = False
                    DBLockedFail = True
                End If
            End Try
        Loop
        ' Restores the idle retry state once the save loop is over.
        DBLocked = True
        DBLockedPause = True
        DBLockedRetry = 0
        '-----------------------
        If DBLockedProceed Then
            ' The lien row is written only when the invoice update and all three child saves
            ' finished without a recorded failure.
            UpdateStateDB()
        Else
            ProcessingPause = True
            ' The wording allows for partial saves: the invoice row or some child tables may
            ' already have been written before the failure stopped the sequence.
            MsgBox("A Database Lock was Encountered While Updating the Database, Database Updates may NOT have been Saved.", MsgBoxStyle.OkOnly, "Update Database Failed")
            ProcessingPause = False
            AppendSB("Load Dataset Failed")
        End If

        ' Balances the increment at the start of this handler; the last operation out clears
        ' WorkingBit and releases xProcess.
        XProcessCount -= 1
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            xProcess = Nothing
            GC.Collect()
        End If
        ' The form closes in every case; a failed save is reported only through the warning box
        ' and the log.
        Close()
    End Sub

    ''' <summary>
    ''' Cancels without writing to the database: staged security log rows are discarded and any
    ''' pending changes in the invoice dataset are rolled back before the form closes.
    ''' </summary>
    Private Sub btnNo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNo.Click
        ProcessingPause = False

        Clear_tbl_SECLOG()
        DS_IMP_Invoice1.RejectChanges()

        Close()
    End Sub

    ''' <summary>
    ''' Fills DS_tbl_CHARGES_IMPOUND1 with the charge rows of the invoice under its own lock-retry
    ''' loop. The outcome is reported only through the shared flags: DBLockedFail True means the
    ''' load was abandoned, either by the user or after an error already shown in a box. Exceptions
    ''' raised inside its Try are caught here and not passed to the caller.
    ''' </summary>
    Private Sub Load_tbl_CHARGES_IMPOUND()
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            Do While DBLocked
                Try
                    Try
                        ' The column list comes from FieldList_tbl_CHARGES_IMPOUND, and the
                        ' command text and single positional parameter are rebuilt on every pass.
                        DA_tbl_CHARGES_IMPOUND.SelectCommand.CommandText = "SELECT " & FieldList_tbl_CHARGES_IMPOUND() & " FROM tbl_CHARGES_IMPOUND WHERE (INVOICE_NUMBER = ?)"
                        DA_tbl_CHARGES_IMPOUND.SelectCommand.Parameters.Clear()
                        DA_tbl_CHARGES_IMPOUND.SelectCommand.Parameters.Add("INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar).Value = IMPSQLCriteria & ""
                        ' CheckDBConnection(True) gates the fill; when it returns False, a plain
                        ' Exception is thrown whose message then goes through the same DBException
                        ' test as a provider error.
                        If CheckDBConnection(True) Then
                            ' Opened only when closed, because Open on an open connection throws;
                            ' the Finally below closes it after every pass, including retried
                            ' ones.
                            If OleDbConnection1.State = System.Data.ConnectionState.Closed Then OleDbConnection1.Open()
                            ' Clearing first means each fill, retried or not, starts from an empty
                            ' table instead of adding to rows from an earlier pass.
                            DS_tbl_CHARGES_IMPOUND1.Clear()
                            DA_tbl_CHARGES_IMPOUND.Fill(DS_tbl_CHARGES_IMPOUND1)
                        Else
                            Dim EXMSG As New Exception("Database is in use; LocalStack:" & Me.Name & ": LoadDS")
                            Throw EXMSG
                        End If
                        If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                        DBLocked = False
                    Catch ex As Exception
                        ' Same lock handling as the form load: retries are counted in the shared
                        ' DBLockedRetry, and after five the user chooses between waiting and
                        ' giving up.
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
                                AppendSB("Database is Locked, Retry " & CStr(DBLockedRetry + 1) & " of 5 in One Moment...")
                                DBLockedRetry = DBLockedRetry + 1
                                Do While DBLockedPause
                                Loop
                                DBLockedPause = True
                            End If
                        Else
                            AppendSB(Me.Name.ToString & ": Load_CHARGES_IMPOUND")
                            AppendSB("Message: " & ex.Message)
                            AppendSB("Stack: " & ex.StackTrace)
                            LogGSB()
                            DBLockedProceed = False
                            DBLocked = False
                            DBLockedFail = True
                            ' Rethrown to this method's outer Catch, which shows the error box;
                            ' the flags set just above tell the caller that the load failed.
                            Throw ex
                        End If
                    End Try
                Finally
                    ' Runs on every pass, so each retry starts with the connection closed.
                    OleDbConnection1.Close()
                End Try
            Loop
            ' Leaves DBLocked True after a clean finish, which is why the callers end their own
            ' loops explicitly after calling this helper.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            ' Only the rethrown error from outside the retry path arrives here; DBLockedFail is
            ' already True, so the helper returns normally and the caller sees the failure through
            ' the flag.
            AppendSB(Me.Name.ToString & ": Load_CHARGES_IMPOUND")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        If DBLockedProceed Then
        Else
        End If
    End Sub

    ''' <summary>
    ''' Loads the payment rows of the invoice into DS_tbl_PAYMENTS_IMPOUND1 with the same retry
    ''' shape and flag reporting as the charges loader; only the adapter, dataset, column list and
    ''' log tags differ.
    ''' </summary>
    Private Sub Load_tbl_PAYMENTS_IMPOUND()
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            Do While DBLocked
                Try
                    Try
                        ' Columns come from FieldList_tbl_PAYMENTS_IMPOUND, filtered by the
                        ' invoice bound as the one positional parameter.
                        DA_tbl_PAYMENTS_IMPOUND.SelectCommand.CommandText = "SELECT " & FieldList_tbl_PAYMENTS_IMPOUND() & " FROM tbl_PAYMENTS_IMPOUND WHERE (INVOICE_NUMBER = ?)"
                        DA_tbl_PAYMENTS_IMPOUND.SelectCommand.Parameters.Clear()
                        DA_tbl_PAYMENTS_IMPOUND.SelectCommand.Parameters.Add("INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar).Value = IMPSQLCriteria & ""
                        ' A False result from CheckDBConnection becomes an exception that goes
                        ' through the same lock test as a database error.
                        If CheckDBConnection(True) Then
                            If OleDbConnection1.State = System.Data.ConnectionState.Closed Then OleDbConnection1.Open()
                            ' Emptied before each fill so a retry does not add to the rows from an
                            ' earlier pass.
                            DS_tbl_PAYMENTS_IMPOUND1.Clear()
                            DA_tbl_PAYMENTS_IMPOUND.Fill(DS_tbl_PAYMENTS_IMPOUND1)
                        Else
                            Dim EXMSG As New Exception("Database is in use; LocalStack:" & Me.Name & ": LoadDS")
                            Throw EXMSG
                        End If
                        If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                        DBLocked = False
                    Catch ex As Exception
                        ' Lock handling identical to the charges loader, sharing the same retry
                        ' counter and pause flag.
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
                                AppendSB("Database is Locked, Retry " & CStr(DBLockedRetry + 1) & " of 5 in One Moment...")
                                DBLockedRetry = DBLockedRetry + 1
                                Do While DBLockedPause
                                Loop
                                DBLockedPause = True
                            End If
                        Else
                            AppendSB(Me.Name.ToString & ": Load_PAYMENTS_IMPOUND")
                            AppendSB("Message: " & ex.Message)
                            AppendSB("Stack: " & ex.StackTrace)
                            LogGSB()
                            DBLockedProceed = False
                            DBLocked = False
                            DBLockedFail = True
                            ' Rethrown after the flags are set, so the outer Catch shows the error
                            ' and the caller still sees DBLockedFail True.
                            Throw ex
                        End If
                    End Try
                Finally
                    ' Closes the connection after every pass so the next one opens it afresh.
                    OleDbConnection1.Close()
                End Try
            Loop
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            ' Logs this error a second time and shows it in a modal box; the helper then returns
            ' normally with the failure recorded in the flags.
            AppendSB(Me.Name.ToString & ": Load_PAYMENTS_IMPOUND")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        If DBLockedProceed Then
        Else
        End If
    End Sub

    ''' <summary>
    ''' Loads the commission rows of the invoice whose COMMISSION_TYPE is IMP into
    ''' DS_tbl_COMMISSION1, using the same retry shape and flag reporting as the other loaders.
    ''' </summary>
    Private Sub Load_tbl_COMMISSION()
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            Do While DBLocked
                Try
                    Try
                        ' Only the invoice is a parameter; the IMP type is written into the SQL
                        ' text as a literal, and the column list is spelled out here rather than
                        ' taken from a FieldList function.
                        DA_tbl_COMMISSION.SelectCommand.CommandText = "SELECT COMMISSION_AMOUNT, COMMISSION_DATE, COMMISSION_DESCRIPTION, COMMISSION_DRIVER_ID, COMMISSION_DUE, COMMISSION_ID, COMMISSION_INVOICE, COMMISSION_RATE, COMMISSION_TYPE FROM tbl_COMMISSION WHERE (COMMISSION_INVOICE = ?) AND (COMMISSION_TYPE = '" & "IMP" & "')"                      'NO COMMISSION RATE ID on this Table On Purpose
                        DA_tbl_COMMISSION.SelectCommand.Parameters.Clear()
                        DA_tbl_COMMISSION.SelectCommand.Parameters.Add("COMMISSION_INVOICE", System.Data.OleDb.OleDbType.VarWChar).Value = IMPSQLCriteria & ""
                        ' A False result from CheckDBConnection becomes an exception tested like
                        ' any database error.
                        If CheckDBConnection(True) Then
                            If OleDbConnection1.State = System.Data.ConnectionState.Closed Then OleDbConnection1.Open()
                            ' Emptied before each fill so a retry starts from an empty table.
                            DS_tbl_COMMISSION1.Clear()
                            DA_tbl_COMMISSION.Fill(DS_tbl_COMMISSION1)
                        Else
                            Dim EXMSG As New Exception("Database is in use; LocalStack:" & Me.Name & ": LoadDS")
                            Throw EXMSG
                        End If
                        If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                        DBLocked = False
                    Catch ex As Exception
                        ' Lock handling identical to the other loaders.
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
                                AppendSB("Database is Locked, Retry " & CStr(DBLockedRetry + 1) & " of 5 in One Moment...")
                                DBLockedRetry = DBLockedRetry + 1
                                Do While DBLockedPause
                                Loop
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
                            ' Rethrown after setting the failure flags, so the outer Catch reports
                            ' it and the caller reads DBLockedFail True.
                            Throw ex
                        End If
                    End Try
                Finally
                    OleDbConnection1.Close()
                End Try
            Loop
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            ' Second log entry and error box for a failure outside the retry path; the method then
            ' returns normally.
            AppendSB(Me.Name.ToString & ": Load_COMMISSION")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        If DBLockedProceed Then
        Else
        End If
    End Sub

    ''' <summary>
    ''' Writes pending changes in DS_tbl_CHARGES_IMPOUND1 to the database, which after DeleteRow
    ''' means deleting every charge row of the invoice. When the dataset holds no changes, the loop
    ''' ends at once without opening the connection.
    ''' </summary>
    Private Sub Save_tbl_CHARGES_IMPOUND()
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            Do While DBLocked
                Try
                    Try
                        ' EndCurrentEdit commits any edit still open on the bound row so
                        ' GetChanges includes it.
                        Me.BindingContext(DS_tbl_CHARGES_IMPOUND1, "tbl_CHARGES_IMPOUND").EndCurrentEdit()
                        Dim ChangedRecords As New DS_tbl_CHARGES_IMPOUND
                        ' GetChanges returns Nothing when no row is added, modified or deleted,
                        ' replacing the empty dataset created on the line above.
                        ChangedRecords = DS_tbl_CHARGES_IMPOUND1.GetChanges
                        If Not ChangedRecords Is Nothing Then
                            Try
                                If CheckDBConnection(True) Then
                                    If OleDbConnection1.State = System.Data.ConnectionState.Closed Then OleDbConnection1.Open()
                                    ' The adapter issues one command per changed row; rows marked
                                    ' deleted by DeleteRow are sent through its delete command.
                                    DA_tbl_CHARGES_IMPOUND.Update(ChangedRecords)
                                    ' Merging the saved copy back and then calling AcceptChanges
                                    ' removes the deleted rows from the dataset, so a later
                                    ' GetChanges returns Nothing and the same deletes are not sent
                                    ' twice.
                                    DS_tbl_CHARGES_IMPOUND1.Merge(ChangedRecords)
                                    DS_tbl_CHARGES_IMPOUND1.AcceptChanges()
                                Else
                                    Dim EXMSG As New Exception("Database is in use; LocalStack:" & Me.Name & ": SaveDS")
                                    Throw EXMSG
                                End If
                            Catch ex As Exception
                                ' Rethrown so the retry loop's Catch classifies it; the inner
                                ' Finally closes the connection first.
                                Throw ex
                            Finally
                                ' Close on an already closed connection does not throw, so the
                                ' outer Finally closing it again causes no error.
                                OleDbConnection1.Close()
                            End Try
                        End If
                        If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                        DBLocked = False
                    Catch ex As Exception
                        ' Lock handling identical to the loaders, sharing the same retry counter
                        ' and pause flag.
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
                                AppendSB("Database is Locked, Retry " & CStr(DBLockedRetry + 1) & " of 5 in One Moment...")
                                DBLockedRetry = DBLockedRetry + 1
                                Do While DBLockedPause
                                Loop
                                DBLockedPause = True
                            End If
                        Else
                            AppendSB(Me.Name.ToString & ": Save_CHARGES_IMPOUND (1)")
                            AppendSB("Message: " & ex.Message)
                            AppendSB("Stack: " & ex.StackTrace)
                            LogGSB()
                            DBLockedProceed = False
                            DBLocked = False
                            DBLockedFail = True
                            ' Rethrown after the failure flags are set, to be reported by the
                            ' outer Catch.
                            Throw ex
                        End If
                    End Try
                Finally
                    OleDbConnection1.Close()
                End Try
            Loop
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            ' Tagged (2) to tell this second log entry apart from the one written inside the loop.
            AppendSB(Me.Name.ToString & ": Save_CHARGES_IMPOUND (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        If DBLockedProceed Then
        Else
        End If
    End Sub

    ''' <summary>
    ''' Writes the pending payment changes, in practice the deleted payment rows of the invoice,
    ''' with the same steps and retry handling as the charges saver.
    ''' </summary>
    Private Sub Save_tbl_PAYMENTS_IMPOUND()
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            Do While DBLocked
                Try
                    Try
                        ' Commits any open edit on the bound payment row before changes are
                        ' collected.
                        Me.BindingContext(DS_tbl_PAYMENTS_IMPOUND1, "tbl_PAYMENTS_IMPOUND").EndCurrentEdit()
                        Dim ChangedRecords As New DS_tbl_PAYMENTS_IMPOUND
                        ' Nothing when no payment row changed, in which case the database is not
                        ' touched.
                        ChangedRecords = DS_tbl_PAYMENTS_IMPOUND1.GetChanges
                        If Not ChangedRecords Is Nothing Then
                            Try
                                If CheckDBConnection(True) Then
                                    If OleDbConnection1.State = System.Data.ConnectionState.Closed Then OleDbConnection1.Open()
                                    ' Sends each deleted payment row through the adapter's delete
                                    ' command.
                                    DA_tbl_PAYMENTS_IMPOUND.Update(ChangedRecords)
                                    ' Merge and AcceptChanges drop the deleted rows so they are
                                    ' not sent again.
                                    DS_tbl_PAYMENTS_IMPOUND1.Merge(ChangedRecords)
                                    DS_tbl_PAYMENTS_IMPOUND1.AcceptChanges()
                                Else
                                    Dim EXMSG As New Exception("Database is in use; LocalStack:" & Me.Name & ": SaveDS")
                                    Throw EXMSG
                                End If
                            Catch ex As Exception
                                Throw ex
                            Finally
                                OleDbConnection1.Close()
                            End Try
                        End If
                        If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                        DBLocked = False
                    Catch ex As Exception
                        ' Lock handling identical to the other savers.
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
                                AppendSB("Database is Locked, Retry " & CStr(DBLockedRetry + 1) & " of 5 in One Moment...")
                                DBLockedRetry = DBLockedRetry + 1
                                Do While DBLockedPause
                                Loop
                                DBLockedPause = True
                            End If
                        Else
                            AppendSB(Me.Name.ToString & ": Save_PAYMENTS_IMPOUND")
                            AppendSB("Message: " & ex.Message)
                            AppendSB("Stack: " & ex.StackTrace)
                            LogGSB()
                            DBLockedProceed = False
                            DBLocked = False
                            DBLockedFail = True
                            ' Rethrown after the failure flags are set, to be reported by the
                            ' outer Catch.
                            Throw ex
                        End If
                    End Try
                Finally
                    OleDbConnection1.Close()
                End Try
            Loop
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            ' Reports a failure outside the retry path in the log and an error box, then returns
            ' with DBLockedFail True.
            AppendSB(Me.Name.ToString & ": Save_PAYMENTS_IMPOUND")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        If DBLockedProceed Then
        Else
        End If
    End Sub

    ''' <summary>
    ''' Writes the pending commission changes for the invoice, the deleted IMP commission rows, with
    ''' the same steps and retry handling as the other savers.
    ''' </summary>
    Private Sub Save_tbl_COMMISSION()
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            Do While DBLocked
                Try
                    Try
                        ' Commits any open edit on the bound commission row first.
                        Me.BindingContext(DS_tbl_COMMISSION1, "tbl_COMMISSION").EndCurrentEdit()
                        Dim ChangedRecords As New DS_tbl_COMMISSION
                        ' Nothing when no commission row changed; the invoice may have no IMP
                        ' commission rows at all.
                        ChangedRecords = DS_tbl_COMMISSION1.GetChanges
                        If Not ChangedRecords Is Nothing Then
                            Try
                                If CheckDBConnection(True) Then
                                    If OleDbConnection1.State = System.Data.ConnectionState.Closed Then OleDbConnection1.Open()
                                    ' Sends the deleted commission rows through the adapter's
                                    ' delete command.
                                    DA_tbl_COMMISSION.Update(ChangedRecords)
                                    ' Merge and AcceptChanges drop the deleted rows from the
                                    ' dataset once they are written.
                                    DS_tbl_COMMISSION1.Merge(ChangedRecords)
                                    DS_tbl_COMMISSION1.AcceptChanges()
                                Else
                                    Dim EXMSG As New Exception("Database is in use; LocalStack:" & Me.Name & ": SaveDS")
                                    Throw EXMSG
                                End If
                            Catch ex As Exception
                                Throw ex
                            Finally
                                OleDbConnection1.Close()
                            End Try
                        End If
                        If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                        DBLocked = False
                    Catch ex As Exception
                        ' Lock handling identical to the other savers.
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
                                AppendSB("Database is Locked, Retry " & CStr(DBLockedRetry + 1) & " of 5 in One Moment...")
                                DBLockedRetry = DBLockedRetry + 1
                                Do While DBLockedPause
                                Loop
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
                            ' Rethrown after the failure flags are set, to be reported by the
                            ' outer Catch.
                            Throw ex
                        End If
                    End Try
                Finally
                    OleDbConnection1.Close()
                End Try
            Loop
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            ' Logs and shows a failure outside the retry path, then returns with the failure in
            ' the flags.
            AppendSB(Me.Name.ToString & ": Save_COMMISSION")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        If DBLockedProceed Then
        Else
        End If
    End Sub

    ''' <summary>
    ''' Copies the security log rows staged in GDS_tbl_SECLOG into DS_tbl_SECLOG1 and writes them
    ''' under the shared retry loop. On success the global table is emptied so the same rows are not
    ''' written by a later save; on failure they remain in GDS_tbl_SECLOG.
    ''' </summary>
    Private Sub Save_tbl_SECLOG()
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            Do While DBLocked
                Try
                    Try
                        ' With no staged rows the database is not touched and the loop ends as a
                        ' success.
                        If GDS_tbl_SECLOG.tbl_SECLOG.Count > 0 Then
                            ' Merge adds the staged rows to the local dataset with their added
                            ' state kept, so GetChanges returns them as inserts.
                            DS_tbl_SECLOG1.Merge(GDS_tbl_SECLOG)
                            Me.BindingContext(DS_tbl_SECLOG1, "tbl_SECLOG").EndCurrentEdit()
                            Dim ChangedRecords As New DS_tbl_SECLOG
                            ChangedRecords = DS_tbl_SECLOG1.GetChanges
                            If Not ChangedRecords Is Nothing Then
                                Try
                                    If CheckDBConnection(True) Then
                                        If OleDbConnection1.State = System.Data.ConnectionState.Closed Then OleDbConnection1.Open()
                                        DA_tbl_SECLOG.Update(ChangedRecords)
                                        DS_tbl_SECLOG1.Merge(ChangedRecords)
                                        DS_tbl_SECLOG1.AcceptChanges()
                                    Else
                                        Dim EXMSG As New Exception("Database is in use; LocalStack:" & Me.Name & ": SaveDS")
                                        Throw EXMSG
                                    End If
                                Catch ex As Exception
                                    Throw ex
                                Finally
                                    ' The connection stays open when KeepDBConnectionOpen is True;
                                    ' unlike the other savers, this loop has no outer Finally that
                                    ' closes it.
                                    If KeepDBConnectionOpen = False Then
                                        OleDbConnection1.Close()
                                    End If
                                End Try
                            End If
                        End If
                        If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                        DBLocked = False
                    Catch ex As Exception
                        ' Lock handling identical to the other savers.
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
                                AppendSB("Database is Locked, Retry " & CStr(DBLockedRetry + 1) & " of 5 in One Moment...")
                                DBLockedRetry = DBLockedRetry + 1
                                Do While DBLockedPause
                                Loop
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
                            ' Rethrown after the failure flags are set, to be reported by the
                            ' outer Catch.
                            Throw ex
                        End If
                    End Try
                Finally
                End Try
            Loop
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
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        ' The global rows are cleared only while DBLockedProceed is still True, so a refused or
        ' failed save leaves them staged in GDS_tbl_SECLOG.
        If DBLockedProceed Then
            GDS_tbl_SECLOG.tbl_SECLOG.Clear()
        Else
        End If
    End Sub

    ''' <summary>
    ''' Discards staged security log rows without writing them; the No button uses this to drop the
    ''' entry before closing.
    ''' </summary>
    Private Sub Clear_tbl_SECLOG()
        GDS_tbl_SECLOG.tbl_SECLOG.Clear()
    End Sub

    ''' <summary>
    ''' Sends the pending changes of DS_IMP_Invoice1 to the database and rethrows any error, leaving
    ''' the decision to the caller's retry loop. With no changes, GetChanges returns Nothing and
    ''' nothing is sent.
    ''' </summary>
    Public Sub UpdateDataSet()
        Dim ChangedRecords As New DS_IMP_Invoice
        Me.BindingContext(DS_IMP_Invoice1, "tbl_IMPOUNDS").EndCurrentEdit()          'Commit Changes
        ChangedRecords = DS_IMP_Invoice1.GetChanges

        If Not ChangedRecords Is Nothing Then
            Try
                UpdateDataSource(ChangedRecords)                'Do the updating of the database
                DS_IMP_Invoice1.Merge(ChangedRecords)           'Update the DataSet
                DS_IMP_Invoice1.AcceptChanges()                 'Accept the Changes
            Catch ex As System.Exception                        'Trap errors
                AppendSB(Me.Name.ToString & ": UpdateDataset")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()
                ' The error is logged here with its own tag, after UpdateDataSource has already
                ' logged it once, and is logged again by the caller.
                Throw ex
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Fills a temporary dataset first and only then clears and merges into DS_IMP_Invoice1, so a
    ''' failed fill leaves the bound dataset as it was.
    ''' </summary>
    Public Sub LoadDataSet()
        'obtain dataset
        Dim TempDS As New DS_IMP_Invoice
        Try
            FillDataSet(TempDS)
        Catch ex As System.Exception
            AppendSB(Me.Name.ToString & ": LoadDataset (1)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            Throw ex
        End Try

        'now update sourcedatabase. Note: should never fail (direction tempDS -> DatabaseDS)
        Try
            DS_IMP_Invoice1.Clear()                                 'clear out existing dataset that is bound to database
            ' Merge copies the rows as well as the schema, and they keep the unchanged state the
            ' fill gave them, so GetChanges stays empty until DeleteRow marks a row.
            DS_IMP_Invoice1.Merge(TempDS)                           'merge table schema
        Catch ex As System.Exception
            AppendSB(Me.Name.ToString & ": LoadDataset (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Opens the connection only if it is closed, since OleDbConnection.Open throws if it is
    ''' already open. It is closed again in Finally either way.
    ''' </summary>
    Public Sub UpdateDataSource(ByVal ChangedRows As DS_IMP_Invoice)
        'Summary:              This function performs the actual updating of the database using the actual changed records.
        'Parameters:           DS_IMP_Invoice - Changed records in disconnected dataset.
        'Returns:              none

        Try
            Try
                If Not ChangedRows Is Nothing Then
                    If OleDbConnection1.State = System.Data.ConnectionState.Closed Then OleDbConnection1.Open()
                    ' OleDbDataAdapter1 applies each changed row through its insert, update or
                    ' delete command; in this form that is the invoice row marked deleted by
                    ' DeleteRow.
                    OleDbDataAdapter1.Update(ChangedRows)
                End If
            Catch ex As Exception               'Any errors update database fails, throw to trap
                ' First of the log entries for an invoice update error; UpdateDataSet and the Yes
                ' handler each add their own.
                AppendSB(Me.Name.ToString & ": UpdateDatasource")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()
                Throw ex
            End Try
        Finally
            OleDbConnection1.Close()        'Finally branch, close connection
        End Try
    End Sub

    ''' <summary>
    ''' Fills the given dataset through OleDbDataAdapter1 with constraint checking switched off
    ''' during the fill. The connection is opened without a state check, so it must be closed on
    ''' entry; the Finally closes it either way.
    ''' </summary>
    Public Sub FillDataSet(ByVal dataSet As DS_IMP_Invoice)

        'Summary               This function loads dataset from the database using the dataset called by program.
        'Parameters:           DS_IMP_Invoice  - disconnected dataset
        'Returns:              none

        dataSet.EnforceConstraints = False                                  'Just in case, allow for all relationshps to be broken
        Try
            Try
                OleDbConnection1.Open()
                OleDbDataAdapter1.Fill(dataSet)                         'Fill Dataset
            Catch ex As Exception                                       'Errors somewhere when loading data
                AppendSB(Me.Name.ToString & ": FillDataset")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()
                Throw ex
            End Try
        Finally
            ' Turning constraints back on checks every filled row, and a violation throws from
            ' this line.
            dataSet.EnforceConstraints = True
            OleDbConnection1.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Writes the lien table change for the invoice's state, CA or IN, under the shared retry loop;
    ''' every other state does nothing. A duplicate-key message counts as success, and ShowNext ends
    ''' True after success and False only when the user gives up waiting.
    ''' </summary>
    Private Sub UpdateStateDB()
        Select Case StateName
            ' No lien table for these states, so there is nothing to write.
            Case "FL", "TX", "WA"
            Case "CA"
                Try

                    ' Fresh retry state for the CA lien write.
                    DBLockedRetry = 0
                    DBLockedProceed = True
                    DBLocked = True
                    DBLockedFail = False
                    Do While DBLocked
                        Try
                            Try

                                Dim ChangedRecords As New DS_Lien_CA
                                ' Commits any open edit on the bound CA lien row before changes
                                ' are collected.
                                Me.BindingContext(DS_Lien_CA1, "tbl_Lien_CA").EndCurrentEdit()    'Commit Changes
                                ChangedRecords = DS_Lien_CA1.GetChanges

                                If Not ChangedRecords Is Nothing Then
                                    Try
                                        If ChangedRecords Is Nothing = False Then
                                            ' Opened without a state check; each retry pass begins
                                            ' after the Finally blocks below have closed the
                                            ' connection.
                                            OleDbConnection1.Open()                                    'Open the connection
                                            ' Sends the CA lien row marked deleted by DeleteRow
                                            ' through the adapter's delete command.
                                            DA_Lien_CA.Update(ChangedRecords)
                                            DS_Lien_CA1.Merge(ChangedRecords)             'Update the DataSet
                                            DS_Lien_CA1.AcceptChanges()                 'Accept the Changes
                                        End If
                                    Catch ex As Exception               'CA update
                                        AppendSB(Me.Name.ToString & ": UpdateStateDB CA (1)")
                                        AppendSB("Message: " & ex.Message)
                                        AppendSB("Stack: " & ex.StackTrace)
                                        LogGSB()
                                        Throw ex
                                    Finally

                                        OleDbConnection1.Close()
                                    End Try
                                End If
                                If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                                ' ShowNext is set True whenever the lien write finishes, whether
                                ' or not there were changes to send.
                                ShowNext = True
                                DBLocked = False
                            Catch ex As Exception
                                ' Messages containing primary key or unique, matched with Like
                                ' wildcards, end the loop as a success: ShowNext True and no
                                ' failure flag, with no retry.
                                If ex.Message Like "*primary key*" Or ex.Message Like "*unique*" Or ex.Message Like "*Violation of PRIMARY KEY constraint*" Then
                                    'Records already exists////////////////////
                                    ShowNext = True
                                    DBLocked = False
                                Else
                                    ' Non-lock errors here are logged and rethrown, so they
                                    ' reach the outer Catch and its error box.
                                    If DBException(ex.Message.ToString) Then
                                        ' After five retries the user decides; answering No also
                                        ' sets ShowNext False along with the failure flags.
                                        If DBLockedRetry >= 5 Then
                                            AppendSB("Continue to Wait?")
                                            ProcessingPause = True
                                            If MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked") = MsgBoxResult.No Then
                                                AppendSB("No")
                                                ShowNext = False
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
                                            AppendSB("Database is Locked, Retry " & CStr(DBLockedRetry + 1) & " of 5 in One Moment...")
                                            DBLockedRetry = DBLockedRetry + 1
                                            Do While DBLockedPause
                                            Loop
                                            DBLockedPause = True
                                        End If
                                    Else
                                        AppendSB(Me.Name.ToString & ": UpdateStateDB CA (2)")
                                        AppendSB("Message: " & ex.Message)
                                        AppendSB("Stack: " & ex.StackTrace)
                                        LogGSB()
                                        DBLockedProceed = False
                                        DBLocked = False
                                        DBLockedFail = True
                                        ' Rethrown to the outer Catch, which logs it under the (3)
                                        ' tag and shows the error box.
                                        Throw ex
                                    End If
                                End If
                            End Try
                        Finally
                            ' Closes the connection after every pass, including retried ones.
                            OleDbConnection1.Close()
                        End Try
                    Loop
                    ' Restores the idle retry state after the CA loop ends normally.
                    DBLocked = True
                    DBLockedPause = True
                    DBLockedRetry = 0
                Catch ex As Exception
                    ' Third log entry for the same CA error, followed by a modal error box.
                    AppendSB(Me.Name.ToString & ": UpdateStateDB CA (3)")
                    AppendSB("Message: " & ex.Message)
                    AppendSB("Stack: " & ex.StackTrace)
                    LogGSB()
                    ProcessingPause = True
                    SplashPause = True
                    MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
                    SplashPause = False
                    ProcessingPause = False
                End Try

            ' Same sequence for the IN lien dataset and adapter; only the names and log tags
            ' differ.
            Case "IN"
                Try
                    DBLockedRetry = 0
                    DBLockedProceed = True
                    DBLocked = True
                    DBLockedFail = False
                    Do While DBLocked
                        Try
                            Try

                                Dim ChangedRecords As New DS_tbl_LIEN_IN
                                ' Commits any open edit on the bound IN lien row before changes
                                ' are collected.
                                Me.BindingContext(DS_tbl_LIEN_IN1, "tbl_Lien_IN").EndCurrentEdit()    'Commit Changes
                                ChangedRecords = DS_tbl_LIEN_IN1.GetChanges

                                If Not ChangedRecords Is Nothing Then
                                    Try
                                        If ChangedRecords Is Nothing = False Then
                                            OleDbConnection1.Open()                                    'Open the connection
                                            ' Sends the IN lien row marked deleted by DeleteRow.
                                            DA_tbl_LIEN_IN.Update(ChangedRecords)
                                            DS_tbl_LIEN_IN1.Merge(ChangedRecords)             'Update the DataSet
                                            DS_tbl_LIEN_IN1.AcceptChanges()                 'Accept the Changes
                                        End If
                                    Catch ex As Exception               'IN update
                                        AppendSB(Me.Name.ToString & ": UpdateStateDB IN (1)")
                                        AppendSB("Message: " & ex.Message)
                                        AppendSB("Stack: " & ex.StackTrace)
                                        LogGSB()
                                        Throw ex
                                    Finally
                                        OleDbConnection1.Close()
                                    End Try
                                End If
                                If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                                ShowNext = True
                                DBLocked = False
                            Catch ex As Exception                           'Primary Key Violation or unique index, trap
                                ' Duplicate-key messages end the IN loop as a success, exactly as
                                ' for CA.
                                If ex.Message Like "*primary key*" Or ex.Message Like "*unique*" Or ex.Message Like "*Violation of PRIMARY KEY constraint*" Then
                                    'Records already exists, don't do anything////////////////////
                                    ShowNext = True
                                    DBLocked = False
                                Else
                                    If DBException(ex.Message.ToString) Then
                                        ' After five retries the user decides; No sets ShowNext
                                        ' False and records the failure.
                                        If DBLockedRetry >= 5 Then
                                            AppendSB("Continue to Wait?")
                                            ProcessingPause = True
                                            If MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked") = MsgBoxResult.No Then
                                                AppendSB("No")
                                                ShowNext = False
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
                                            AppendSB("Database is Locked, Retry " & CStr(DBLockedRetry + 1) & " of 5 in One Moment...")
                                            DBLockedRetry = DBLockedRetry + 1
                                            Do While DBLockedPause
                                            Loop
                                            DBLockedPause = True
                                        End If
                                    Else
                                        AppendSB(Me.Name.ToString & ": UpdateStateDB IN (2)")
                                        AppendSB("Message: " & ex.Message)
                                        AppendSB("Stack: " & ex.StackTrace)
                                        LogGSB()
                                        DBLockedProceed = False
                                        DBLocked = False
                                        DBLockedFail = True
                                        ' Rethrown to the outer Catch for the (3) log entry and
                                        ' error box.
                                        Throw ex
                                    End If
                                End If
                            End Try
                        Finally
                            ' Closes the connection after every pass.
                            OleDbConnection1.Close()
                        End Try
                    Loop
                    DBLocked = True
                    DBLockedPause = True
                    DBLockedRetry = 0
                Catch ex As Exception
                    ' Third log entry for the IN error, followed by a modal error box.
                    AppendSB(Me.Name.ToString & ": UpdateStateDB IN (3)")
                    AppendSB("Message: " & ex.Message)
                    AppendSB("Stack: " & ex.StackTrace)
                    LogGSB()
                    ProcessingPause = True
                    SplashPause = True
                    MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
                    SplashPause = False
                    ProcessingPause = False
                End Try
            Case Else


        End Select
    End Sub

    ''' <summary>
    ''' Marks rows deleted in the bound datasets without touching the database: the current invoice
    ''' row, the current lien row for CA or IN, and every row of the three child tables.
    ''' </summary>
    Private Sub DeleteRow()
        ' Guards RemoveAt against an empty binding; with no invoice row loaded nothing is removed
        ' and UpdateDataSet later finds no changes.
        If Me.BindingContext(DS_IMP_Invoice1, "tbl_IMPOUNDS").Count > 0 Then                            'if any records exist
            ' Removes the row at the current binding position; a row loaded from the database
            ' becomes a deleted row that the adapter later turns into a delete command.
            Me.BindingContext(DS_IMP_Invoice1, "tbl_IMPOUNDS").RemoveAt(Me.BindingContext(DS_IMP_Invoice1, "tbl_IMPOUNDS").Position)        'Get Position of current record, delete it
        End If

        Select Case StateName
            Case "FL", "TX", "WA"
            Case "CA"
                ' Only the row at the current position is removed, so the lien row must be the
                ' bound current one.
                If Me.BindingContext(DS_Lien_CA1, "tbl_LIEN_CA").Count > 0 Then                                   'if any records exist
                    Me.BindingContext(DS_Lien_CA1, "tbl_LIEN_CA").RemoveAt(Me.BindingContext(DS_Lien_CA1, "tbl_LIEN_CA").Position)       'Get Position of current record, delete it
                End If
            Case "IN"
                If Me.BindingContext(DS_tbl_LIEN_IN1, "tbl_LIEN_IN").Count > 0 Then                                   'if any records exist
                    Me.BindingContext(DS_tbl_LIEN_IN1, "tbl_LIEN_IN").RemoveAt(Me.BindingContext(DS_tbl_LIEN_IN1, "tbl_LIEN_IN").Position)       'Get Position of current record, delete it
                End If
            Case Else

        End Select

        Dim i As Integer
        ' The upper bound is read once when the loop starts, and each removed row drops out of the
        ' bound list, so removing index 0 Count times empties it. Example: three charge rows give
        ' passes 0 to 2 and the list shrinks 3, 2, 1, 0; with no rows the bound is -1 and the body
        ' never runs.
        For i = 0 To Me.BindingContext(DS_tbl_CHARGES_IMPOUND1, "tbl_CHARGES_IMPOUND").Count - 1
            Me.BindingContext(DS_tbl_CHARGES_IMPOUND1, "tbl_CHARGES_IMPOUND").RemoveAt(0)                              'Loop thru data, delete first record each time
        Next
        ' Same first-row removal for payments, so every payment row of the invoice is marked
        ' deleted.
        For i = 0 To Me.BindingContext(DS_tbl_PAYMENTS_IMPOUND1, "tbl_PAYMENTS_IMPOUND").Count - 1
            Me.BindingContext(DS_tbl_PAYMENTS_IMPOUND1, "tbl_PAYMENTS_IMPOUND").RemoveAt(0)                            'Loop thru data, delete first record each time
        Next
        ' Same first-row removal for the IMP commission rows loaded for the invoice.
        For i = 0 To Me.BindingContext(DS_tbl_COMMISSION1, "tbl_COMMISSION").Count - 1
            Me.BindingContext(DS_tbl_COMMISSION1, "tbl_COMMISSION").RemoveAt(0)                                        'Loop thru data, delete first record each time
        Next

    End Sub

    ''' <summary>
    ''' On close, SubFormLoading is set True and ProcessingPause cleared, whichever path closed the
    ''' form.
    ''' </summary>
    Private Sub IMPDelete_Closed(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Closed
        '********************************************************************************************************************
        'Security Stuff
        SubFormLoading = True
        ProcessingPause = False
    End Sub
End Class
