' Confirms and carries out deletion of one transport invoice, identified by TRNSQLCriteria,
' together with its charge, payment and STD-type commission rows. Loading fills four datasets. Yes
' marks every bound row deleted, writes a security log entry and pushes each dataset's pending
' deletions to the database, while No discards the pending log rows and rejects changes. Every
' database step runs in the same retry loop driven by shared flags (DBLocked, DBLockedRetry,
' DBLockedProceed, DBLockedFail, DBLockedPause), which each nested method resets on entry, so
' callers read DBLockedFail or DBLockedProceed right after a call returns.
Public Partial Class TRNDelete
    ''' <summary>
    ''' Runs the whole load under the form's flags: SubFormLoading stays True until the end, the
    ''' progress display is started only by the outermost busy section, and the outcome of the retry
    ''' loop decides whether the prompt is built, the form closes, or it stays open awaiting Yes or
    ''' No.
    ''' </summary>
    Private Sub TRNDelete_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SubFormLoading = True
        WorkingBit = True
        XProcessCount += 1
        Dim XP1 As New ClassXProcessing(10)
        ' XProcessCount counts nested busy sections; the display is started only when this is the
        ' first one, at count 1 after the increment. If another section is already running, the
        ' count goes from 1 to 2 and the existing display is left alone.
        If XProcessCount <= 1 Then
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            XP1.Start()
        End If


        ' The connection string is rebuilt from the global server settings on every load, before
        ' any adapter on this form opens the connection.
        OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, gvUseArchive)
        OleDbSelectCommand1.CommandText = "SELECT INVOICE_NUMBER FROM tbl_TRANSPORTS WHERE INVOICE_NUMBER = ?"
        OleDbSelectCommand1.Parameters.Clear()
        ' The query uses a positional ? placeholder, so the parameter name is only a label, and a
        ' Nothing TRNSQLCriteria is replaced so AddWithValue never receives Nothing.
        OleDbSelectCommand1.Parameters.AddWithValue("INVOICE_NUMBER", If(TRNSQLCriteria, ""))
        Try
            ' Flags are reset before the loop; each nested Load_ method resets and overwrites the
            ' same globals, which is why DBLockedFail is rechecked between calls instead of
            ' relying on the loop state.
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            ' Repeats the whole load until it succeeds, fails outright, or the user stops waiting;
            ' a retry reloads the invoice and all three child tables again, not just the step that
            ' failed.
            While DBLocked = True
                Try
                    LoadDataSet()
                    ' The child loads catch their own errors and never rethrow, so a failure there
                    ' shows up only as DBLockedFail True and DBLockedProceed False, never as an
                    ' exception in this loop.
                    Load_tbl_CHARGES_TRANSPORT()
                    ' Skipped once an earlier child load failed, so a charges failure means
                    ' payments and commission are never queried and DBLockedProceed keeps the
                    ' failed value for the check after the loop.
                    If DBLockedFail = False Then Load_tbl_PAYMENTS_TRANSPORT()
                    If DBLockedFail = False Then Load_tbl_COMMISSION()
                    If DBLockedRetry > 0 Then
                        AppendSB("Lock Resolved, Access Success")
                    End If
                    ' Needed even after a failed child load, because every child sets DBLocked
                    ' back to True on exit and the loop would otherwise run again.
                    DBLocked = False
                Catch exp As Exception
                    ' DBException classifies the message; only messages it accepts as a lock take
                    ' the retry path, while anything else is logged and rethrown to the outer
                    ' handler.
                    If DBException(exp.Message.ToString) = True Then
                        ' After five consecutive lock retries the user is asked; Yes resets the
                        ' counter for another five and No stops. Trace: failures one to five log
                        ' Retry 1 to Retry 5 of 5 and raise the counter to 5, then the sixth
                        ' failure prompts.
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
                        ' Reached both for the first five failures and after a Yes answer; after
                        ' No, DBLockedProceed is False and the loop ends without another pass.
                        If DBLockedProceed = True Then
                            AppendSB("Database is Locked, Retry " & CStr(DBLockedRetry + 1) & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            ' Busy-waits until DBLockedPause reads False. This form only ever sets
                            ' it True, so the wait ends only when the flag is changed outside
                            ' these methods, and it is re-armed right after for the next retry.
                            While DBLockedPause = True
                            End While
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Me.Name.ToString & ": Load (1)") : AppendSB("Message: " & exp.Message) : AppendSB("Stack: " & exp.StackTrace) : LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        ' Rethrowing leaves the retry loop; the outer Catch shows the error and
                        ' the method continues with DBLockedProceed False, so the prompt is not
                        ' built and the form closes.
                        Throw exp
                    End If
                End Try
            End While
            ' Restores the idle values (locked, paused, zero retries) so the next busy-wait in any
            ' method blocks again until released.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch exp As Exception
            ' Catches non-lock errors rethrown from the loop: it logs them, shows the message and
            ' stack, and returns normally, so Load still reaches the cleanup below.
            AppendSB(Me.Name.ToString & ": Load (2)") : AppendSB("Message: " & exp.Message) : AppendSB("Stack: " & exp.StackTrace) : LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine & exp.Message & vbNewLine & exp.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        ' Only a load that ended without a refused wait or a hard error builds the prompt and
        ' applies the permission check.
        If DBLockedProceed = True Then
            DataStringBuilder()
            ' With security active and no delete permission, Yes stays disabled so the delete
            ' itself cannot be started from this form.
            If Security_Activate = True Then
                If Security_Transport_Delete = False Then
                    btnYes.Enabled = False
                End If
            End If
        Else
        End If


        ' Mirrors the increment above; the display is stopped and memory collected only when the
        ' last nested section ends, so a count going from 2 back to 1 leaves WorkingBit True.
        XProcessCount -= 1
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            XP1 = Nothing
            System.GC.Collect()
        End If


        LogGSB()

        SubFormLoading = False
        ' A failed load closes the form at once, so Yes cannot act on partly loaded datasets;
        ' otherwise ProcessingPause is left True while the user decides, and btnYes or btnNo clear
        ' it.
        If DBLockedFail = True Then
            Close()
        Else
            ProcessingPause = True
        End If
        Beep()
    End Sub

    ''' <summary>
    ''' Builds the confirmation text from the invoice number label as it stands after loading. A
    ''' label reading 12345 gives YOU ARE ABOUT TO DELETE INVOICE # 12345.
    ''' </summary>
    Private Sub DataStringBuilder()
        Dim SB As New System.Text.StringBuilder
        SB.Remove(0, SB.Length)
        SB.Insert(0, "YOU ARE ABOUT TO DELETE INVOICE # ")
        SB.Append(lblInvoiceNumberData.Text)
        lblDescription.Text = SB.ToString
    End Sub

    ''' <summary>
    ''' Performs the deletion: rows are marked deleted in memory once, then a retry loop writes the
    ''' security log, the transport row and the three child tables, a failed save is reported, and
    ''' the form closes whatever the outcome.
    ''' </summary>
    Private Sub btnYes_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnYes.Click
        ProcessingPause = False

        '***************************************************
        '2021 02 21 - Start Process Bar
        '***************************************************
        WorkingBit = True
        XProcessCount += 1
        Dim XP As New ClassXProcessing(10)
        If XProcessCount <= 1 Then
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            XP.Start()
        End If

        ' Runs before the loop so retries never remove rows twice; from here the datasets hold the
        ' deletions as pending changes until each save accepts them.
        DeleteRow()
        ' LogSaved keeps a retry of the loop from adding a second security log entry once
        ' Save_tbl_SECLOG has already run.
        Dim LogSaved As Boolean = False
        Dim SavesOK As Boolean = True
        DBLockedRetry = 0
        DBLockedProceed = True
        DBLocked = True
        DBLockedFail = False
        While DBLocked = True
            Try
                If LogSaved = False Then
                    ' The timestamp goes through Now.ToString and back through CDate, which drops
                    ' fractional seconds; TRNSQLCriteria is recorded as the key of the deleted
                    ' record.
                    GlobalAdd_tbl_SECLOG(Security_Alias, CDate(Now.ToString), "DELETE STD TOW INVOICE", "DELETED", "EXISTING", "tbl_TRANSPORTS", TRNSQLCriteria)
                    ' Save_tbl_SECLOG resets the shared flags and handles its own lock retries and
                    ' errors without rethrowing, so its failure never reaches this loop's Catch.
                    Save_tbl_SECLOG()
                    LogSaved = True
                End If
                ' Sends the transport row deletion. Unlike the child saves it rethrows errors, so
                ' a lock here lands in this loop's Catch. A later pass after UpdateDataSet has
                ' accepted its changes finds GetChanges empty and sends nothing again.
                UpdateDataSet()
                Save_tbl_CHARGES_TRANSPORT()
                SavesOK = SavesOK And DBLockedProceed
                Save_tbl_PAYMENTS_TRANSPORT()
                SavesOK = SavesOK And DBLockedProceed
                ' The commission result is not folded into SavesOK; it stays in DBLockedProceed
                ' for the check after the loop.
                Save_tbl_COMMISSION()
                If DBLockedRetry > 0 Then
                    AppendSB("Lock Resolved, Access Success")
                End If
                ' Ends the loop after all saves have been attempted, whether or not each child
                ' save succeeded; their outcomes are judged only after the loop.
                DBLocked = False
            Catch exp As Exception
                ' Same lock handling as the load: five retries between prompts. Here a non-lock
                ' error is only logged, not rethrown, so the method still reaches the failure
                ' message and Close.
                If DBException(exp.Message.ToString) = True Then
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
                    If DBLockedProceed = True Then
                        AppendSB("Database is Locked, Retry " & CStr(DBLockedRetry + 1) & " of 5 in One Moment...")
                        DBLockedRetry += 1
                        ' Waits on DBLockedPause exactly as the load does, then the next pass
                        ' repeats the save sequence, skipping the log entry if it was already
                        ' saved.
                        While DBLockedPause = True
                        End While
                        DBLockedPause = True
                    End If
                Else
                    AppendSB(Me.Name.ToString & ": Yes") : AppendSB("Message: " & exp.Message) : AppendSB("Stack: " & exp.StackTrace) : LogGSB()
                    DBLockedProceed = False
                    DBLocked = False
                    DBLockedFail = True
                End If
            End Try
        End While
        ' Idle values are restored before the outcome is read; DBLockedProceed and SavesOK are
        ' left as the loop finished them.
        DBLocked = True
        DBLockedPause = True
        DBLockedRetry = 0

        ' Each Save_ method sets DBLockedProceed back to True on entry, so the result of each
        ' earlier child save is collected in SavesOK before the next one runs.
        If DBLockedProceed = True And SavesOK = True Then
        Else
            ' Reached when the charges, payments or commission save ended without success, or when
            ' the loop stopped on a refused wait or a non-lock error; the user is warned that
            ' updates may be incomplete.
            ProcessingPause = True
            MsgBox("A Database Lock was Encountered While Updating the Database, Database Updates may NOT have been Saved.", MsgBoxStyle.OkOnly, "Update Database Failed")
            ProcessingPause = False
            AppendSB("Load Dataset Failed")
        End If

        '***************************************************
        '2021 02 21 - STOP Process Bar
        '***************************************************
        XProcessCount -= 1
        ' Same nesting rule as the load: only the last busy section to finish clears WorkingBit,
        ' drops the display and collects.
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            XP = Nothing
            System.GC.Collect()
        End If

        ' The form closes even after a failed save, and no further save attempt is made from here.
        Close()
    End Sub

    ''' <summary>
    ''' Cancels without touching the database: pending security log rows are dropped from the global
    ''' dataset and the transport dataset's changes are rejected.
    ''' </summary>
    Private Sub btnNo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNo.Click
        ProcessingPause = False

        Clear_tbl_SECLOG()
        DS_TRN_Invoice1.RejectChanges()

        Close()
    End Sub

    ''' <summary>
    ''' Loads the charge rows for the invoice into DS_tbl_CHARGES_TRANSPORT1 with its own retry
    ''' loop. Errors end here with a message and are not rethrown, so DBLockedFail and
    ''' DBLockedProceed are the caller's only signal.
    ''' </summary>
    Private Sub Load_tbl_CHARGES_TRANSPORT()
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            While DBLocked = True
                Try
                    ' The column list comes from FieldList_tbl_CHARGES_TRANSPORT and the invoice
                    ' goes through the positional parameter, so the SQL text never contains the
                    ' invoice value.
                    DA_tbl_CHARGES_TRANSPORT.SelectCommand.CommandText = "SELECT " & FieldList_tbl_CHARGES_TRANSPORT() & " FROM tbl_CHARGES_TRANSPORT WHERE (INVOICE_NUMBER = ?)"
                    DA_tbl_CHARGES_TRANSPORT.SelectCommand.Parameters.Clear()
                    DA_tbl_CHARGES_TRANSPORT.SelectCommand.Parameters.AddWithValue("INVOICE_NUMBER", If(TRNSQLCriteria, ""))
                    ' When CheckDBConnection returns False an exception is thrown, so the busy
                    ' case goes through DBException and the same retry path as a driver error.
                    If CheckDBConnection(True) = True Then
                        If OleDbConnection1.State = ConnectionState.Closed Then
                            OleDbConnection1.Open()
                        End If
                        ' Cleared before Fill so rows from an earlier load or pass are not kept
                        ' alongside the newly read ones.
                        DS_tbl_CHARGES_TRANSPORT1.Clear()
                        DA_tbl_CHARGES_TRANSPORT.Fill(DS_tbl_CHARGES_TRANSPORT1)
                    Else
                        Throw New Exception("Database is in use; LocalStack:" & Me.Name & ": LoadDS")
                    End If
                    If DBLockedRetry > 0 Then
                        AppendSB("Lock Resolved, Access Success")
                    End If
                    DBLocked = False
                Catch exp As Exception
                    If DBException(exp.Message.ToString) = True Then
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
                        If DBLockedProceed = True Then
                            AppendSB("Database is Locked, Retry " & CStr(DBLockedRetry + 1) & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            While DBLockedPause = True
                            End While
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Me.Name.ToString & ": Load_CHARGES_TRANSPORT") : AppendSB("Message: " & exp.Message) : AppendSB("Stack: " & exp.StackTrace) : LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw exp
                    End If
                Finally
                    ' The connection is closed after every attempt, successful or not, including
                    ' when a rethrow leaves the loop.
                    OleDbConnection1.Close()
                End Try
            End While
            ' DBLocked is set True again on exit, which is why the caller sets it False itself
            ' after this returns.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch exp As Exception
            AppendSB(Me.Name.ToString & ": Load_CHARGES_TRANSPORT") : AppendSB("Message: " & exp.Message) : AppendSB("Stack: " & exp.StackTrace) : LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine & exp.Message & vbNewLine & exp.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        If DBLockedProceed = True Then
        Else
        End If
    End Sub
    ''' <summary>
    ''' Same load pattern for the invoice's payment rows into DS_tbl_PAYMENTS_TRANSPORT1; its flags
    ''' overwrite any left by the charges load.
    ''' </summary>
    Private Sub Load_tbl_PAYMENTS_TRANSPORT()
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            While DBLocked = True
                Try
                    DA_tbl_PAYMENTS_TRANSPORT.SelectCommand.CommandText = "SELECT " & FieldList_tbl_PAYMENTS_TRANSPORT() & " FROM tbl_PAYMENTS_TRANSPORT WHERE (INVOICE_NUMBER = ?)"
                    DA_tbl_PAYMENTS_TRANSPORT.SelectCommand.Parameters.Clear()
                    DA_tbl_PAYMENTS_TRANSPORT.SelectCommand.Parameters.AddWithValue("INVOICE_NUMBER", If(TRNSQLCriteria, ""))
                    If CheckDBConnection(True) = True Then
                        If OleDbConnection1.State = ConnectionState.Closed Then
                            OleDbConnection1.Open()
                        End If
                        DS_tbl_PAYMENTS_TRANSPORT1.Clear()
                        DA_tbl_PAYMENTS_TRANSPORT.Fill(DS_tbl_PAYMENTS_TRANSPORT1)
                    Else
                        Throw New Exception("Database is in use; LocalStack:" & Me.Name & ": LoadDS")
                    End If
                    If DBLockedRetry > 0 Then
                        AppendSB("Lock Resolved, Access Success")
                    End If
                    DBLocked = False
                Catch exp As Exception
                    If DBException(exp.Message.ToString) = True Then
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
                        If DBLockedProceed = True Then
                            AppendSB("Database is Locked, Retry " & CStr(DBLockedRetry + 1) & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            While DBLockedPause = True
                            End While
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Me.Name.ToString & ": Load_PAYMENTS_TRANSPORT") : AppendSB("Message: " & exp.Message) : AppendSB("Stack: " & exp.StackTrace) : LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw exp
                    End If
                Finally
                    OleDbConnection1.Close()
                End Try
            End While
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch exp As Exception
            AppendSB(Me.Name.ToString & ": Load_PAYMENTS_TRANSPORT") : AppendSB("Message: " & exp.Message) : AppendSB("Stack: " & exp.StackTrace) : LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine & exp.Message & vbNewLine & exp.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        If DBLockedProceed = True Then
        Else
        End If
    End Sub
    ''' <summary>
    ''' Loads commission rows whose COMMISSION_INVOICE matches the invoice and whose COMMISSION_TYPE
    ''' is STD; commission rows of other types are never loaded here, so this form never deletes
    ''' them.
    ''' </summary>
    Private Sub Load_tbl_COMMISSION()
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            While DBLocked = True
                Try
                    ' The column list is fixed in the text here, the type filter is a literal, and
                    ' only the invoice is passed as the positional parameter.
                    DA_tbl_COMMISSION.SelectCommand.CommandText = "SELECT COMMISSION_AMOUNT, COMMISSION_DATE, COMMISSION_DESCRIPTION, COMMISSION_DRIVER_ID, COMMISSION_DUE, COMMISSION_ID, COMMISSION_INVOICE, COMMISSION_RATE, COMMISSION_TYPE FROM tbl_COMMISSION WHERE (COMMISSION_INVOICE = ?) AND (COMMISSION_TYPE = 'STD')"
                    DA_tbl_COMMISSION.SelectCommand.Parameters.Clear()
                    DA_tbl_COMMISSION.SelectCommand.Parameters.AddWithValue("COMMISSION_INVOICE", If(TRNSQLCriteria, ""))
                    If CheckDBConnection(True) = True Then
                        If OleDbConnection1.State = ConnectionState.Closed Then
                            OleDbConnection1.Open()
                        End If
                        DS_tbl_COMMISSION1.Clear()
                        DA_tbl_COMMISSION.Fill(DS_tbl_COMMISSION1)
                    Else
                        Throw New Exception("Database is in use; LocalStack:" & Me.Name & ": LoadDS")
                    End If
                    If DBLockedRetry > 0 Then
                        AppendSB("Lock Resolved, Access Success")
                    End If
                    DBLocked = False
                Catch exp As Exception
                    If DBException(exp.Message.ToString) = True Then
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
                        If DBLockedProceed = True Then
                            AppendSB("Database is Locked, Retry " & CStr(DBLockedRetry + 1) & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            While DBLockedPause = True
                            End While
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Me.Name.ToString & ": Load_COMMISSION") : AppendSB("Message: " & exp.Message) : AppendSB("Stack: " & exp.StackTrace) : LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw exp
                    End If
                Finally
                    OleDbConnection1.Close()
                End Try
            End While
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch exp As Exception
            AppendSB(Me.Name.ToString & ": Load_COMMISSION") : AppendSB("Message: " & exp.Message) : AppendSB("Stack: " & exp.StackTrace) : LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine & exp.Message & vbNewLine & exp.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        If DBLockedProceed = True Then
        Else
        End If
    End Sub

    ''' <summary>
    ''' Writes the pending deletions of the charge rows inside the same retry loop. EndCurrentEdit
    ''' first commits any edit still open in the binding so GetChanges includes it. A Nothing result
    ''' means nothing is pending, and the attempt counts as a success.
    ''' </summary>
    Private Sub Save_tbl_CHARGES_TRANSPORT()
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            ' Taken once: a retry resends the same copy, in which rows already deleted are no
            ' longer pending.
            Dim ChangedRows As DS_tbl_CHARGES_TRANSPORT = Nothing
            While DBLocked = True
                Try
                    BindingContext(DS_tbl_CHARGES_TRANSPORT1, "tbl_CHARGES_TRANSPORT").EndCurrentEdit()

                    If ChangedRows Is Nothing Then ChangedRows = DS_tbl_CHARGES_TRANSPORT1.GetChanges
                    If ChangedRows Is Nothing Then
                    Else
                        Try
                            If CheckDBConnection(True) = True Then
                                If OleDbConnection1.State = ConnectionState.Closed Then
                                    OleDbConnection1.Open()
                                End If
                                ' Update sends the deletions, Merge copies back anything the
                                ' adapter changed in the copy, and AcceptChanges then drops the
                                ' deleted rows from the bound dataset so they are not sent again.
                                DA_tbl_CHARGES_TRANSPORT.Update(ChangedRows)
                                DS_tbl_CHARGES_TRANSPORT1.Merge(ChangedRows)
                                DS_tbl_CHARGES_TRANSPORT1.AcceptChanges()
                            Else
                                Throw New Exception("Database is in use; LocalStack:" & Me.Name & ": SaveDS")
                            End If
                        Catch exp As Exception
                            ' The inner Catch only rethrows; its Finally closes the connection
                            ' before the outer Catch classifies the error as a lock or not.
                            Throw exp
                        Finally
                            OleDbConnection1.Close()
                        End Try
                    End If
                    If DBLockedRetry > 0 Then
                        AppendSB("Lock Resolved, Access Success")
                    End If
                    DBLocked = False
                Catch exp As Exception
                    If DBException(exp.Message.ToString) = True Then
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
                        If DBLockedProceed = True Then
                            AppendSB("Database is Locked, Retry " & CStr(DBLockedRetry + 1) & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            While DBLockedPause = True
                            End While
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Me.Name.ToString & ": Save_CHARGES_TRANSPORT") : AppendSB("Message: " & exp.Message) : AppendSB("Stack: " & exp.StackTrace) : LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw exp
                    End If
                Finally
                    OleDbConnection1.Close()
                End Try
            End While
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch exp As Exception
            AppendSB(Me.Name.ToString & ": Save_CHARGES_TRANSPORT") : AppendSB("Message: " & exp.Message) : AppendSB("Stack: " & exp.StackTrace) : LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine & exp.Message & vbNewLine & exp.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        If DBLockedProceed = True Then
        Else
        End If
    End Sub
    ''' <summary>
    ''' Same save pattern for the payment rows, with its own retry loop and flag reset on entry.
    ''' </summary>
    Private Sub Save_tbl_PAYMENTS_TRANSPORT()
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            ' Taken once: a retry resends the same copy, in which rows already deleted are no
            ' longer pending.
            Dim ChangedRows As DS_tbl_PAYMENTS_TRANSPORT = Nothing
            While DBLocked = True
                Try
                    BindingContext(DS_tbl_PAYMENTS_TRANSPORT1, "tbl_PAYMENTS_TRANSPORT").EndCurrentEdit()

                    If ChangedRows Is Nothing Then ChangedRows = DS_tbl_PAYMENTS_TRANSPORT1.GetChanges
                    If ChangedRows Is Nothing Then
                    Else
                        Try
                            If CheckDBConnection(True) = True Then
                                If OleDbConnection1.State = ConnectionState.Closed Then
                                    OleDbConnection1.Open()
                                End If
                                DA_tbl_PAYMENTS_TRANSPORT.Update(ChangedRows)
                                DS_tbl_PAYMENTS_TRANSPORT1.Merge(ChangedRows)
                                DS_tbl_PAYMENTS_TRANSPORT1.AcceptChanges()
                            Else
                                Throw New Exception("Database is in use; LocalStack:" & Me.Name & ": SaveDS")
                            End If
                        Catch exp As Exception
                            Throw exp
                        Finally
                            OleDbConnection1.Close()
                        End Try
                    End If
                    If DBLockedRetry > 0 Then
                        AppendSB("Lock Resolved, Access Success")
                    End If
                    DBLocked = False
                Catch exp As Exception
                    If DBException(exp.Message.ToString) = True Then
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
                        If DBLockedProceed = True Then
                            AppendSB("Database is Locked, Retry " & CStr(DBLockedRetry + 1) & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            While DBLockedPause = True
                            End While
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Me.Name.ToString & ": Save_PAYMENTS_TRANSPORT") : AppendSB("Message: " & exp.Message) : AppendSB("Stack: " & exp.StackTrace) : LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw exp
                    End If
                Finally
                    OleDbConnection1.Close()
                End Try
            End While
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch exp As Exception
            AppendSB(Me.Name.ToString & ": Save_PAYMENTS_TRANSPORT") : AppendSB("Message: " & exp.Message) : AppendSB("Stack: " & exp.StackTrace) : LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine & exp.Message & vbNewLine & exp.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        If DBLockedProceed = True Then
        Else
        End If
    End Sub
    ''' <summary>
    ''' Same save pattern for the commission rows that were loaded with the STD filter.
    ''' </summary>
    Private Sub Save_tbl_COMMISSION()
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            ' Taken once: a retry resends the same copy, in which rows already deleted are no
            ' longer pending.
            Dim ChangedRows As DS_tbl_COMMISSION = Nothing
            While DBLocked = True
                Try
                    BindingContext(DS_tbl_COMMISSION1, "tbl_COMMISSION").EndCurrentEdit()

                    If ChangedRows Is Nothing Then ChangedRows = DS_tbl_COMMISSION1.GetChanges
                    If ChangedRows Is Nothing Then
                    Else
                        Try
                            If CheckDBConnection(True) = True Then
                                If OleDbConnection1.State = ConnectionState.Closed Then
                                    OleDbConnection1.Open()
                                End If
                                DA_tbl_COMMISSION.Update(ChangedRows)
                                DS_tbl_COMMISSION1.Merge(ChangedRows)
                                DS_tbl_COMMISSION1.AcceptChanges()
                            Else
                                Throw New Exception("Database is in use; LocalStack:" & Me.Name & ": SaveDS")
                            End If
                        Catch exp As Exception
                            Throw exp
                        Finally
                            OleDbConnection1.Close()
                        End Try
                    End If
                    If DBLockedRetry > 0 Then
                        AppendSB("Lock Resolved, Access Success")
                    End If
                    DBLocked = False
                Catch exp As Exception
                    If DBException(exp.Message.ToString) = True Then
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
                        If DBLockedProceed = True Then
                            AppendSB("Database is Locked, Retry " & CStr(DBLockedRetry + 1) & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            While DBLockedPause = True
                            End While
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Me.Name.ToString & ": Save_COMMISSION") : AppendSB("Message: " & exp.Message) : AppendSB("Stack: " & exp.StackTrace) : LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw exp
                    End If
                Finally
                    OleDbConnection1.Close()
                End Try
            End While
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch exp As Exception
            AppendSB(Me.Name.ToString & ": Save_COMMISSION") : AppendSB("Message: " & exp.Message) : AppendSB("Stack: " & exp.StackTrace) : LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine & exp.Message & vbNewLine & exp.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        If DBLockedProceed = True Then
        Else
        End If
    End Sub

    ''' <summary>
    ''' Writes the entries collected in the global GDS_tbl_SECLOG. On each attempt they are merged
    ''' into the form's DS_tbl_SECLOG1 and its changes are sent through DA_tbl_SECLOG. The global
    ''' rows are cleared only after success, so a failed save leaves them pending.
    ''' </summary>
    Private Sub Save_tbl_SECLOG()
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            While DBLocked = True
                Try
                    ' With no global entries nothing is merged or sent, and the attempt ends as a
                    ' success.
                    If GDS_tbl_SECLOG.tbl_SECLOG.Count > 0 Then
                        DS_tbl_SECLOG1.Merge(GDS_tbl_SECLOG)
                        BindingContext(DS_tbl_SECLOG1, "tbl_SECLOG").EndCurrentEdit()
                        Dim ChangedRows As New DS_tbl_SECLOG
                        ' GetChanges returns Nothing when the merged rows carry no pending
                        ' changes, and in that case nothing is sent.
                        ChangedRows = DS_tbl_SECLOG1.GetChanges
                        If ChangedRows Is Nothing Then
                        Else
                            Try
                                If CheckDBConnection(True) = True Then
                                    If OleDbConnection1.State = ConnectionState.Closed Then
                                        OleDbConnection1.Open()
                                    End If
                                    DA_tbl_SECLOG.Update(ChangedRows)
                                    DS_tbl_SECLOG1.Merge(ChangedRows)
                                    DS_tbl_SECLOG1.AcceptChanges()
                                Else
                                    Throw New Exception("Database is in use; LocalStack:" & Me.Name & ": SaveDS")
                                End If
                            Catch exp As Exception
                                Throw exp
                            Finally
                                ' Unlike the other saves, the connection stays open when
                                ' KeepDBConnectionOpen is True; the outer Finally is empty, so
                                ' nothing else closes it here.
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
                Catch exp As Exception
                    If DBException(exp.Message.ToString) = True Then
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
                        If DBLockedProceed = True Then
                            AppendSB("Database is Locked, Retry " & CStr(DBLockedRetry + 1) & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            While DBLockedPause = True
                            End While
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Me.Name.ToString & ": Save_tbl_SECLOG") : AppendSB("Message: " & exp.Message) : AppendSB("Stack: " & exp.StackTrace) : LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw exp
                    End If
                Finally
                End Try
            End While
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch exp As Exception
            AppendSB(Me.Name.ToString & ": Save_tbl_SECLOG") : AppendSB("Message: " & exp.Message) : AppendSB("Stack: " & exp.StackTrace) : LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine & exp.Message & vbNewLine & exp.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try

        ' Clearing only on success keeps the entries for a later save; a refused wait or a hard
        ' error leaves them in GDS_tbl_SECLOG.
        If DBLockedProceed = True Then
            GDS_tbl_SECLOG.tbl_SECLOG.Clear()
        Else
        End If
    End Sub
    ''' <summary>
    ''' Drops pending log entries without writing them; btnNo uses it when the user cancels.
    ''' </summary>
    Private Sub Clear_tbl_SECLOG()
        GDS_tbl_SECLOG.tbl_SECLOG.Clear()
    End Sub

    ''' <summary>
    ''' Commits the open binding edit on tbl_TRANSPORTS and sends only the changed rows through
    ''' UpdateDataSource. Merge and AcceptChanges then clear the pending state, so a second call
    ''' with no new edits finds GetChanges Nothing. Errors are logged and rethrown for the caller's
    ''' retry loop.
    ''' </summary>
    Public Sub UpdateDataSet()
        Dim ChangedRows As New DS_TRN_Invoice

        BindingContext(DS_TRN_Invoice1, "tbl_TRANSPORTS").EndCurrentEdit()
        ChangedRows = DS_TRN_Invoice1.GetChanges
        If ChangedRows Is Nothing Then
        Else
            Try
                UpdateDataSource(ChangedRows)
                DS_TRN_Invoice1.Merge(ChangedRows)
                DS_TRN_Invoice1.AcceptChanges()
            Catch exp As Exception
                AppendSB(Me.Name.ToString & ": UpdateDataset") : AppendSB("Message: " & exp.Message) : AppendSB("Stack: " & exp.StackTrace) : LogGSB()
                Throw exp
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Fills a fresh DS_TRN_Invoice first and only then clears DS_TRN_Invoice1 and merges into it.
    ''' The bound dataset object stays the same, and it is left untouched when the fill fails.
    ''' </summary>
    Public Sub LoadDataSet()
        Dim DataSet As New DS_TRN_Invoice

        Try
            FillDataSet(DataSet)
        Catch exp As Exception
            AppendSB(Me.Name.ToString & ": LoadDataset (1)") : AppendSB("Message: " & exp.Message) : AppendSB("Stack: " & exp.StackTrace) : LogGSB()
            Throw exp
        End Try

        Try
            DS_TRN_Invoice1.Clear()
            DS_TRN_Invoice1.Merge(DataSet)
        Catch exp As Exception
            AppendSB(Me.Name.ToString & ": LoadDataset (2)") : AppendSB("Message: " & exp.Message) : AppendSB("Stack: " & exp.StackTrace) : LogGSB()
            Throw exp
        End Try
    End Sub

    ''' <summary>
    ''' Sends the changed rows through OleDbDataAdapter1, opening the connection only if it is
    ''' closed and always closing it in Finally; a Nothing argument sends nothing.
    ''' </summary>
    Public Sub UpdateDataSource(ByVal ChangedRows As DS_TRN_Invoice)
        Try
            If ChangedRows Is Nothing Then
            Else
                If OleDbConnection1.State = ConnectionState.Closed Then
                    OleDbConnection1.Open()
                End If
                OleDbDataAdapter1.Update(ChangedRows)
            End If
        Catch exp As Exception
            AppendSB(Me.Name.ToString & ": UpdateDatasource") : AppendSB("Message: " & exp.Message) : AppendSB("Stack: " & exp.StackTrace) : LogGSB()
            Throw exp
        Finally
            OleDbConnection1.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Constraints are off during Fill so rows can arrive in any order. Turning them back on in
    ''' Finally throws if the loaded rows break a constraint, and that exception passes to the
    ''' caller without being logged here.
    ''' </summary>
    Public Sub FillDataSet(ByVal dataSet As DS_TRN_Invoice)
        dataSet.EnforceConstraints = False

        Try
            OleDbConnection1.Open()
            Me.OleDbDataAdapter1.Fill(dataSet)
        Catch exp As Exception
            AppendSB(Me.Name.ToString & ": FillDataset") : AppendSB("Message: " & exp.Message) : AppendSB("Stack: " & exp.StackTrace) : LogGSB()
            Throw exp
        Finally
            dataSet.EnforceConstraints = True
            OleDbConnection1.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Marks the current transport row and every row of the three child tables as deleted through
    ''' their binding managers; nothing reaches the database until the save methods run.
    ''' </summary>
    Private Sub DeleteRow()
        Dim X As Integer
        Dim XCount As Integer

        ' Only the row at the current position is removed, and only when the list has at least one
        ' row.
        If BindingContext(DS_TRN_Invoice1, "tbl_TRANSPORTS").Count > 0 Then BindingContext(DS_TRN_Invoice1, "tbl_TRANSPORTS").RemoveAt(BindingContext(DS_TRN_Invoice1, "tbl_TRANSPORTS").Position)
        ' The count is read once because each RemoveAt(0) hides the deleted row from the list and
        ' the next row moves to index 0. With 3 charge rows, the loop removes index 0 three times.
        XCount = BindingContext(DS_tbl_CHARGES_TRANSPORT1, "tbl_CHARGES_TRANSPORT").Count
        For X = 0 To XCount - 1 Step 1
            BindingContext(DS_tbl_CHARGES_TRANSPORT1, "tbl_CHARGES_TRANSPORT").RemoveAt(0)
        Next
        XCount = BindingContext(DS_tbl_PAYMENTS_TRANSPORT1, "tbl_PAYMENTS_TRANSPORT").Count
        For X = 0 To XCount - 1 Step 1
            BindingContext(DS_tbl_PAYMENTS_TRANSPORT1, "tbl_PAYMENTS_TRANSPORT").RemoveAt(0)
        Next
        XCount = BindingContext(DS_tbl_COMMISSION1, "tbl_COMMISSION").Count
        For X = 0 To XCount - 1 Step 1
            BindingContext(DS_tbl_COMMISSION1, "tbl_COMMISSION").RemoveAt(0)
        Next
    End Sub

    ''' <summary>
    ''' SubFormLoading is set True again when the form closes, the same value it held while Load was
    ''' running.
    ''' </summary>
    Private Sub TRNDelete_Closed(sender As Object, e As EventArgs) Handles MyBase.Closed
        SubFormLoading = True
    End Sub
End Class
