' Pushes pending edits in five typed datasets bound to the form back to the database, one Save
' method per table, each following the same sequence. A save commits the current binding edit,
' takes only the changed rows with GetChanges, opens OleDbConnection1, runs the table's data
' adapter Update, then merges and accepts the changes so the form's dataset holds no pending rows.
' Failures go through TowAdminGlobal.DBException: lock errors are retried after a wait on
' DBLockedPause, with a user prompt every five attempts, and other errors are logged and shown in
' a message box. Every save resets and restores the same global lock flags, so one save has to
' finish before another starts.
Partial Public Class TemplateManager
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Saves tbl_CHARGES_IMPOUND changes, looping until a pass succeeds, the user declines to keep
    ''' waiting on a lock, or a non-lock error leaves the loop. Afterwards
    ''' TowAdminGlobal.DBLockedProceed tells the caller the outcome: False means the save ended
    ''' without a successful Update.
    ''' </summary>
    Private Sub Save_tbl_CHARGES_IMPOUND()                                                                        ' Subroutine - Save tbl_CHARGES_IMPOUND Changes to Database
        Try
            ' Resets the shared lock state: no retries yet, proceeding, DBLocked True so the loop
            ' body runs at least once, and no failure recorded.
            TowAdminGlobal.DBLockedRetry = 0
            TowAdminGlobal.DBLockedProceed = True
            TowAdminGlobal.DBLocked = True
            TowAdminGlobal.DBLockedFail = False
            ' DBLocked is also the loop condition; the body clears it on success, on a No answer,
            ' or on a non-lock error.
            Do While TowAdminGlobal.DBLocked
                Try
                    ' Pushes any half-finished edit in the bound controls into its dataset row;
                    ' without this the row being typed in would not show up in GetChanges.
                    Me.BindingContext(DS_tbl_CHARGES_IMPOUND1, "tbl_CHARGES_IMPOUND").EndCurrentEdit()
                    Dim objDataSet As DS_tbl_CHARGES_IMPOUND = New DS_tbl_CHARGES_IMPOUND
                    ' GetChanges returns a dataset holding only added, modified and deleted rows,
                    ' or Nothing when there are none, in which case no connection is opened and
                    ' the pass counts as a success.
                    objDataSet = DS_tbl_CHARGES_IMPOUND1.GetChanges
                    If Not IsNothing(objDataSet) Then
                        Try
                            ' Opened just before Update; the Finally below closes it whether
                            ' Update succeeds or throws.
                            OleDbConnection1.Open()
                            ' Update sends each changed row's insert, update or delete through the
                            ' adapter's commands.
                            DA_tbl_CHARGES_IMPOUND.Update(objDataSet)
                            ' Merging the copy back brings any values set on its rows during
                            ' Update into the form's dataset, and AcceptChanges then marks every
                            ' row Unchanged so a later GetChanges returns Nothing and nothing is
                            ' sent twice.
                            DS_tbl_CHARGES_IMPOUND1.Merge(objDataSet)
                            DS_tbl_CHARGES_IMPOUND1.AcceptChanges()
                        Catch ex As Exception
                            '================================================================================================
                            ' GENERAL ERROR HANDLER: Save_tbl_CHARGES_IMPOUND (1 of 3)
                            '================================================================================================
                            TowAdminGlobal.AppendSB(Me.Name.ToString + ": Save Impound Charges")
                            ' Message and stack follow the label line, and LogGSB runs before the
                            ' rethrow, so this entry is recorded for lock errors as well as other
                            ' failures, ahead of the retry decision in the catch below.
                            TowAdminGlobal.AppendSB("Message: " + ex.Message)
                            TowAdminGlobal.AppendSB("Stack: " + ex.StackTrace)
                            TowAdminGlobal.LogGSB()
                            '=================================================================================================
                            Throw ex
                        Finally
                            ' Close raises no error on an already closed connection, so closing
                            ' here and again in the outer Finally is harmless.
                            OleDbConnection1.Close()
                        End Try
                    End If
                    ' Reached only when the pass did not throw; a nonzero retry count means
                    ' earlier passes hit a lock, so the recovery is logged.
                    If TowAdminGlobal.DBLockedRetry > 0 Then TowAdminGlobal.AppendSB("Lock Resolved, Access Success")
                    ' Clearing DBLocked ends the loop after this pass.
                    TowAdminGlobal.DBLocked = False
                Catch ex As Exception
                    ' DBException classifies the message: True is handled as a lock to wait out,
                    ' anything else as a hard failure.
                    If TowAdminGlobal.DBException(ex.Message.ToString) = True Then
                        ' Counts 0 through 4 give five plain retries logged as 1 of 5 through 5 of
                        ' 5; on the sixth lock error the count is 5 and the user is asked whether
                        ' to keep waiting.
                        If TowAdminGlobal.DBLockedRetry >= 5 Then
                            TowAdminGlobal.AppendSB("Continue to Wait?")
                            ' ProcessingPause is held True while the modal prompt is open and
                            ' cleared once it closes.
                            TowAdminGlobal.ProcessingPause = True
                            If MsgBox("Database is still locked, do you wish to wait?", vbYesNo, "TowAdmin Database Locked") = vbNo Then
                                TowAdminGlobal.AppendSB("No")
                                ' No ends the loop with DBLockedProceed and DBLocked False and
                                ' DBLockedFail True; nothing is rethrown, so the method-level
                                ' error box is not shown.
                                TowAdminGlobal.DBLockedProceed = False
                                TowAdminGlobal.DBLocked = False
                                TowAdminGlobal.DBLockedFail = True
                            Else
                                ' Yes leaves the flags as they are, so the retry below still runs.
                                TowAdminGlobal.AppendSB("Yes")
                            End If
                            ' Both answers reset the count, so after Yes the next log line reads
                            ' Retry 1 of 5 and another five retries pass before the next prompt.
                            TowAdminGlobal.DBLockedRetry = 0
                            TowAdminGlobal.ProcessingPause = False
                        End If
                        ' Skipped after a No answer, so the loop exits without waiting.
                        If TowAdminGlobal.DBLockedProceed = True Then
                            ' The shown number is the count plus one, and then the count advances:
                            ' at count 2 the log says Retry 3 of 5 and the count becomes 3.
                            TowAdminGlobal.AppendSB("Database is Locked, Retry " + CStr(TowAdminGlobal.DBLockedRetry + 1) + " of 5 in One Moment...")
                            TowAdminGlobal.DBLockedRetry = TowAdminGlobal.DBLockedRetry + 1
                            ' The empty loop spins on the calling thread and ends only when
                            ' DBLockedPause is set False from outside this method.
                            Do While TowAdminGlobal.DBLockedPause = True
                                ' Wait
                            Loop
                            ' Set again at once so the next lock error waits too, instead of
                            ' retrying immediately.
                            TowAdminGlobal.DBLockedPause = True
                        End If
                    Else
                        '================================================================================================
                        ' GENERAL ERROR HANDLER: Save_tbl_CHARGES_IMPOUND (2 of 3)
                        '================================================================================================
                        TowAdminGlobal.AppendSB(Me.Name.ToString + ": Save Impound Charges (2)")
                        ' A non-lock error is logged under label (2), every flag is set to the
                        ' failed state, and the exception is rethrown out of the loop to the
                        ' method-level handler.
                        TowAdminGlobal.AppendSB("Message: " + ex.Message)
                        TowAdminGlobal.AppendSB("Stack: " + ex.StackTrace)
                        TowAdminGlobal.LogGSB()
                        '================================================================================================
                        TowAdminGlobal.DBLockedProceed = False
                        TowAdminGlobal.DBLocked = False
                        TowAdminGlobal.DBLockedFail = True
                        Throw ex
                    End If
                Finally
                    ' Runs on every pass, including retries and passes with no changes to send.
                    OleDbConnection1.Close()
                End Try
            Loop
            ' Restores the defaults for the next save: DBLocked True, DBLockedPause True and zero
            ' retries. An exception leaving the loop skips these lines, so DBLocked stays False
            ' until the next save resets it.
            TowAdminGlobal.DBLocked = True
            TowAdminGlobal.DBLockedPause = True
            TowAdminGlobal.DBLockedRetry = 0
        Catch ex As Exception
            '================================================================================================
            ' GENERAL ERROR HANDLER: Save_tbl_CHARGES_IMPOUND (3 of 3)
            '================================================================================================
            TowAdminGlobal.AppendSB(Me.Name.ToString + ": Save Impound Charges (3)")
            ' Reached after a non-lock error: it is logged a second time under label (3), then
            ' shown with its stack trace while ProcessingPause and SplashPause are held True; the
            ' exception ends here and the method returns normally.
            TowAdminGlobal.AppendSB("Message: " + ex.Message)
            TowAdminGlobal.AppendSB("Stack: " + ex.StackTrace)
            TowAdminGlobal.LogGSB()
            TowAdminGlobal.ProcessingPause = True
            TowAdminGlobal.SplashPause = True
            MsgBox("An error has been detected: " + vbCrLf + vbCrLf + ex.Message + vbCrLf + ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString() + " Error")
            TowAdminGlobal.SplashPause = False
            TowAdminGlobal.ProcessingPause = False
        End Try
        ' DBLockedProceed ends False only after a No answer or a non-lock error, and True
        ' otherwise.
        If TowAdminGlobal.DBLockedProceed = True Then
            '================================================================================================
            ' Processing... Success
            '================================================================================================
        Else
            '================================================================================================
            ' Processing... Fail
            '================================================================================================
        End If
    End Sub

    ''' <summary>
    ''' Runs the same save-and-retry sequence as the impound charges save, for tbl_CHARGES_TRANSPORT
    ''' through DA_tbl_CHARGES_TRANSPORT and DS_tbl_CHARGES_TRANSPORT1.
    ''' </summary>
    Private Sub Save_tbl_CHARGES_TRANSPORT()                                                                        ' Subroutine - Save tbl_CHARGES_TRANSPORT Changes to Database
        Try
            ' All four flags are overwritten on entry, so any state an earlier save left behind,
            ' including DBLocked False after an error, is cleared.
            TowAdminGlobal.DBLockedRetry = 0
            TowAdminGlobal.DBLockedProceed = True
            TowAdminGlobal.DBLocked = True
            TowAdminGlobal.DBLockedFail = False
            Do While TowAdminGlobal.DBLocked
                Try
                    ' The dataset and member here must match the ones the controls are bound to,
                    ' or the edit committed belongs to a different binding and the pending row is
                    ' missed.
                    Me.BindingContext(DS_tbl_CHARGES_TRANSPORT1, "tbl_CHARGES_TRANSPORT").EndCurrentEdit()
                    Dim objDataSet As DS_tbl_CHARGES_TRANSPORT = New DS_tbl_CHARGES_TRANSPORT
                    objDataSet = DS_tbl_CHARGES_TRANSPORT1.GetChanges
                    ' With no pending changes the inner block is skipped and the pass succeeds
                    ' without touching the database.
                    If Not IsNothing(objDataSet) Then
                        Try
                            OleDbConnection1.Open()
                            ' If Update throws, Merge and AcceptChanges do not run, so the form's
                            ' rows keep their pending state and the next pass sends them again.
                            DA_tbl_CHARGES_TRANSPORT.Update(objDataSet)
                            DS_tbl_CHARGES_TRANSPORT1.Merge(objDataSet)
                            DS_tbl_CHARGES_TRANSPORT1.AcceptChanges()
                        Catch ex As Exception
                            '================================================================================================
                            ' GENERAL ERROR HANDLER: Save_tbl_CHARGES_TRANSPORT (1 of 3)
                            '================================================================================================
                            TowAdminGlobal.AppendSB(Me.Name.ToString + ": Save Transport Charges (1)")
                            TowAdminGlobal.AppendSB("Message: " + ex.Message)
                            TowAdminGlobal.AppendSB("Stack: " + ex.StackTrace)
                            TowAdminGlobal.LogGSB()
                            '=================================================================================================
                            Throw ex
                        Finally
                            OleDbConnection1.Close()
                        End Try
                    End If
                    ' Logs a recovery only when at least one retry happened before this successful
                    ' pass.
                    If TowAdminGlobal.DBLockedRetry > 0 Then TowAdminGlobal.AppendSB("Lock Resolved, Access Success")
                    TowAdminGlobal.DBLocked = False
                Catch ex As Exception
                    ' A lock error with DBLockedRetry at 3 logs Retry 4 of 5, leaves the count at
                    ' 4 and waits on DBLockedPause before the loop tries again.
                    If TowAdminGlobal.DBException(ex.Message.ToString) = True Then
                        If TowAdminGlobal.DBLockedRetry >= 5 Then
                            TowAdminGlobal.AppendSB("Continue to Wait?")
                            TowAdminGlobal.ProcessingPause = True
                            ' The dialog is modal, so the loop is halted until the user answers.
                            If MsgBox("Database is still locked, do you wish to wait?", vbYesNo, "TowAdmin Database Locked") = vbNo Then
                                TowAdminGlobal.AppendSB("No")
                                TowAdminGlobal.DBLockedProceed = False
                                TowAdminGlobal.DBLocked = False
                                TowAdminGlobal.DBLockedFail = True
                            Else
                                TowAdminGlobal.AppendSB("Yes")
                            End If
                            ' The reset applies after either answer; after No the loop still ends
                            ' because DBLocked is already False.
                            TowAdminGlobal.DBLockedRetry = 0
                            TowAdminGlobal.ProcessingPause = False
                        End If
                        If TowAdminGlobal.DBLockedProceed = True Then
                            TowAdminGlobal.AppendSB("Database is Locked, Retry " + CStr(TowAdminGlobal.DBLockedRetry + 1) + " of 5 in One Moment...")
                            TowAdminGlobal.DBLockedRetry = TowAdminGlobal.DBLockedRetry + 1
                            ' Nothing inside this loop changes DBLockedPause, so the wait lasts
                            ' until something outside this method sets it False.
                            Do While TowAdminGlobal.DBLockedPause = True
                                ' Wait
                            Loop
                            TowAdminGlobal.DBLockedPause = True
                        End If
                    Else
                        '================================================================================================
                        ' GENERAL ERROR HANDLER: Save_tbl_CHARGES_TRANSPORT (2 of 3)
                        '================================================================================================
                        TowAdminGlobal.AppendSB(Me.Name.ToString + ": Save Transport Charges (2)")
                        TowAdminGlobal.AppendSB("Message: " + ex.Message)
                        TowAdminGlobal.AppendSB("Stack: " + ex.StackTrace)
                        TowAdminGlobal.LogGSB()
                        '================================================================================================
                        TowAdminGlobal.DBLockedProceed = False
                        ' These failure flags stay as set, because the rethrow skips the resets
                        ' after the loop.
                        TowAdminGlobal.DBLocked = False
                        TowAdminGlobal.DBLockedFail = True
                        Throw ex
                    End If
                Finally
                    ' Closes the connection after every pass, whatever the outcome.
                    OleDbConnection1.Close()
                End Try
            Loop
            ' Puts DBLocked and DBLockedPause back to True and the count to zero, ready for the
            ' next save.
            TowAdminGlobal.DBLocked = True
            TowAdminGlobal.DBLockedPause = True
            TowAdminGlobal.DBLockedRetry = 0
        Catch ex As Exception
            '================================================================================================
            ' GENERAL ERROR HANDLER: Save_tbl_CHARGES_TRANSPORT (3 of 3)
            '================================================================================================
            TowAdminGlobal.AppendSB(Me.Name.ToString + ": Save Transport Charges (3)")
            TowAdminGlobal.AppendSB("Message: " + ex.Message)
            TowAdminGlobal.AppendSB("Stack: " + ex.StackTrace)
            TowAdminGlobal.LogGSB()
            ' After the message box the exception is not rethrown, so callers see only
            ' DBLockedProceed False.
            TowAdminGlobal.ProcessingPause = True
            TowAdminGlobal.SplashPause = True
            MsgBox("An error has been detected: " + vbCrLf + vbCrLf + ex.Message + vbCrLf + ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString() + " Error")
            TowAdminGlobal.SplashPause = False
            TowAdminGlobal.ProcessingPause = False
        End Try
        ' At this point DBLockedProceed is True after a successful pass and False after a No
        ' answer or a non-lock error.
        If TowAdminGlobal.DBLockedProceed = True Then
            '================================================================================================
            ' Processing... Success
            '================================================================================================
        Else
            '================================================================================================
            ' Processing... Fail
            '================================================================================================
        End If
    End Sub

    ''' <summary>
    ''' Saves tbl_TEMPLATE_IMPOUNDS changes with the same commit, send, merge and retry sequence,
    ''' using DA_tbl_TEMPLATE_IMPOUNDS and DS_tbl_TEMPLATE_IMPOUNDS1.
    ''' </summary>
    Private Sub Save_tbl_TEMPLATE_IMPOUNDS()                                                                        ' Subroutine - Save tbl_TEMPLATE_IMPOUNDS Changes to Database
        Try
            ' DBLockedRetry starts at zero, so the first prompt comes only after five lock errors
            ' in this save.
            TowAdminGlobal.DBLockedRetry = 0
            TowAdminGlobal.DBLockedProceed = True
            TowAdminGlobal.DBLocked = True
            TowAdminGlobal.DBLockedFail = False
            Do While TowAdminGlobal.DBLocked
                Try
                    ' Commits the current edit for tbl_TEMPLATE_IMPOUNDS only; pending edits bound
                    ' to other tables stay untouched.
                    Me.BindingContext(DS_tbl_TEMPLATE_IMPOUNDS1, "tbl_TEMPLATE_IMPOUNDS").EndCurrentEdit()
                    Dim objDataSet As DS_tbl_TEMPLATE_IMPOUNDS = New DS_tbl_TEMPLATE_IMPOUNDS
                    objDataSet = DS_tbl_TEMPLATE_IMPOUNDS1.GetChanges
                    ' Nothing returned means no rows were added, changed or deleted, and the pass
                    ' ends at once with success.
                    If Not IsNothing(objDataSet) Then
                        Try
                            OleDbConnection1.Open()
                            ' Rows are written through the template impounds adapter; a failure
                            ' here skips the merge and accept steps.
                            DA_tbl_TEMPLATE_IMPOUNDS.Update(objDataSet)
                            DS_tbl_TEMPLATE_IMPOUNDS1.Merge(objDataSet)
                            ' After this the form's dataset has no pending rows, so calling the
                            ' save again sends nothing.
                            DS_tbl_TEMPLATE_IMPOUNDS1.AcceptChanges()
                        Catch ex As Exception
                            '================================================================================================
                            ' GENERAL ERROR HANDLER: Save_tbl_TEMPLATE_IMPOUNDS (1 of 3)
                            '================================================================================================
                            TowAdminGlobal.AppendSB(Me.Name.ToString + ": Save Impound Template (1)")
                            TowAdminGlobal.AppendSB("Message: " + ex.Message)
                            TowAdminGlobal.AppendSB("Stack: " + ex.StackTrace)
                            TowAdminGlobal.LogGSB()
                            '================================================================================================
                            Throw ex
                        Finally
                            OleDbConnection1.Close()
                        End Try
                    End If
                    If TowAdminGlobal.DBLockedRetry > 0 Then TowAdminGlobal.AppendSB("Lock Resolved, Access Success")
                    ' Success path: ends the loop and leaves DBLockedProceed True.
                    TowAdminGlobal.DBLocked = False
                Catch ex As Exception
                    If TowAdminGlobal.DBException(ex.Message.ToString) = True Then
                        ' Once the count reaches 5 the user decides between waiting again and
                        ' giving up.
                        If TowAdminGlobal.DBLockedRetry >= 5 Then
                            TowAdminGlobal.AppendSB("Continue to Wait?")
                            TowAdminGlobal.ProcessingPause = True
                            ' Answering No sets the failed state and ends the loop without an
                            ' error box.
                            If MsgBox("Database is still locked, do you wish to wait?", vbYesNo, "TowAdmin Database Locked") = vbNo Then
                                TowAdminGlobal.AppendSB("No")
                                TowAdminGlobal.DBLockedProceed = False
                                TowAdminGlobal.DBLocked = False
                                TowAdminGlobal.DBLockedFail = True
                            Else
                                TowAdminGlobal.AppendSB("Yes")
                            End If
                            ' The count returns to zero after the prompt, so a Yes starts a fresh
                            ' cycle of five.
                            TowAdminGlobal.DBLockedRetry = 0
                            TowAdminGlobal.ProcessingPause = False
                        End If
                        If TowAdminGlobal.DBLockedProceed = True Then
                            TowAdminGlobal.AppendSB("Database is Locked, Retry " + CStr(TowAdminGlobal.DBLockedRetry + 1) + " of 5 in One Moment...")
                            ' The count is advanced only while still proceeding, so it cannot pass
                            ' 5 before a prompt resets it.
                            TowAdminGlobal.DBLockedRetry = TowAdminGlobal.DBLockedRetry + 1
                            ' Blocks here until DBLockedPause is cleared from outside this method.
                            Do While TowAdminGlobal.DBLockedPause = True
                                ' Wait
                            Loop
                            TowAdminGlobal.DBLockedPause = True
                        End If
                    Else
                        '================================================================================================
                        ' GENERAL ERROR HANDLER: Save_tbl_TEMPLATE_IMPOUNDS (2 of 3)
                        '================================================================================================
                        TowAdminGlobal.AppendSB(Me.Name.ToString + ": Save Impound Template (2)")
                        TowAdminGlobal.AppendSB("Message: " + ex.Message)
                        TowAdminGlobal.AppendSB("Stack: " + ex.StackTrace)
                        TowAdminGlobal.LogGSB()
                        '================================================================================================
                        TowAdminGlobal.DBLockedProceed = False
                        TowAdminGlobal.DBLocked = False
                        TowAdminGlobal.DBLockedFail = True
                        ' Rethrown after the failed state is set, so the loop ends and the
                        ' method-level handler shows the error.
                        Throw ex
                    End If
                Finally
                    ' Closing again is harmless even when the inner Finally already closed the
                    ' connection or it was never opened.
                    OleDbConnection1.Close()
                End Try
            Loop
            ' Resets run only when the loop ends without an exception.
            TowAdminGlobal.DBLocked = True
            TowAdminGlobal.DBLockedPause = True
            TowAdminGlobal.DBLockedRetry = 0
        Catch ex As Exception
            '================================================================================================
            ' GENERAL ERROR HANDLER: Save_tbl_TEMPLATE_IMPOUNDS (3 of 3)
            '================================================================================================
            TowAdminGlobal.AppendSB(Me.Name.ToString + ": Save Impound Template (3)")
            TowAdminGlobal.AppendSB("Message: " + ex.Message)
            TowAdminGlobal.AppendSB("Stack: " + ex.StackTrace)
            TowAdminGlobal.LogGSB()
            ' Holds both pause flags True while the error box is open and clears them once it is
            ' dismissed.
            TowAdminGlobal.ProcessingPause = True
            TowAdminGlobal.SplashPause = True
            MsgBox("An error has been detected: " + vbCrLf + vbCrLf + ex.Message + vbCrLf + ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString() + " Error")
            TowAdminGlobal.SplashPause = False
            TowAdminGlobal.ProcessingPause = False
        End Try
        ' DBLockedProceed is False here after a No answer or a non-lock error.
        If TowAdminGlobal.DBLockedProceed = True Then
            '================================================================================================
            ' Processing... Success
            '================================================================================================
        Else
            '================================================================================================
            ' Processing... Fail
            '================================================================================================
        End If
    End Sub

    ''' <summary>
    ''' Saves tbl_TEMPLATE_TRANSPORTS changes with the same sequence, using
    ''' DA_tbl_TEMPLATE_TRANSPORTS and DS_tbl_TEMPLATE_TRANSPORTS1.
    ''' </summary>
    Private Sub Save_tbl_TEMPLATE_TRANSPORTS()                                                                      ' Subroutine - Save tbl_TEMPLATE_TRANSPORTS Changes to Database
        Try
            ' Fresh lock state for this save, so a count left by an earlier save does not carry
            ' over.
            TowAdminGlobal.DBLockedRetry = 0
            TowAdminGlobal.DBLockedProceed = True
            TowAdminGlobal.DBLocked = True
            TowAdminGlobal.DBLockedFail = False
            Do While TowAdminGlobal.DBLocked
                Try
                    ' Without committing the current edit first, a value still being typed would
                    ' be left out of the saved rows.
                    Me.BindingContext(DS_tbl_TEMPLATE_TRANSPORTS1, "tbl_TEMPLATE_TRANSPORTS").EndCurrentEdit()
                    Dim objDataSet As DS_tbl_TEMPLATE_TRANSPORTS = New DS_tbl_TEMPLATE_TRANSPORTS
                    objDataSet = DS_tbl_TEMPLATE_TRANSPORTS1.GetChanges
                    ' An empty change set skips the database work and counts as success.
                    If Not IsNothing(objDataSet) Then
                        Try
                            OleDbConnection1.Open()
                            ' The transports template adapter sends the changed rows; on an
                            ' exception the rows keep their pending state for the next pass.
                            DA_tbl_TEMPLATE_TRANSPORTS.Update(objDataSet)
                            DS_tbl_TEMPLATE_TRANSPORTS1.Merge(objDataSet)
                            DS_tbl_TEMPLATE_TRANSPORTS1.AcceptChanges()
                        Catch ex As Exception
                            '================================================================================================
                            ' GENERAL ERROR HANDLER: Save_tbl_TEMPLATE_TRANSPORTS (1 of 3)
                            '================================================================================================
                            TowAdminGlobal.AppendSB(Me.Name.ToString + ": Save Transport Template (1)")
                            TowAdminGlobal.AppendSB("Message: " + ex.Message)
                            TowAdminGlobal.AppendSB("Stack: " + ex.StackTrace)
                            TowAdminGlobal.LogGSB()
                            '================================================================================================
                            Throw ex
                        Finally
                            OleDbConnection1.Close()
                        End Try
                    End If
                    ' A retry count above zero means the lock cleared after at least one wait.
                    If TowAdminGlobal.DBLockedRetry > 0 Then TowAdminGlobal.AppendSB("Lock Resolved, Access Success")
                    TowAdminGlobal.DBLocked = False
                Catch ex As Exception
                    If TowAdminGlobal.DBException(ex.Message.ToString) = True Then
                        ' Worked case: a sixth straight lock error finds the count at 5 and opens
                        ' the prompt.
                        If TowAdminGlobal.DBLockedRetry >= 5 Then
                            TowAdminGlobal.AppendSB("Continue to Wait?")
                            TowAdminGlobal.ProcessingPause = True
                            If MsgBox("Database is still locked, do you wish to wait?", vbYesNo, "TowAdmin Database Locked") = vbNo Then
                                TowAdminGlobal.AppendSB("No")
                                TowAdminGlobal.DBLockedProceed = False
                                TowAdminGlobal.DBLocked = False
                                TowAdminGlobal.DBLockedFail = True
                            Else
                                TowAdminGlobal.AppendSB("Yes")
                            End If
                            ' Counting restarts after the prompt whichever answer was given.
                            TowAdminGlobal.DBLockedRetry = 0
                            TowAdminGlobal.ProcessingPause = False
                        End If
                        If TowAdminGlobal.DBLockedProceed = True Then
                            TowAdminGlobal.AppendSB("Database is Locked, Retry " + CStr(TowAdminGlobal.DBLockedRetry + 1) + " of 5 in One Moment...")
                            ' At count 4 the log reads Retry 5 of 5 and the count becomes 5, so
                            ' the next lock error prompts the user.
                            TowAdminGlobal.DBLockedRetry = TowAdminGlobal.DBLockedRetry + 1
                            ' Waits until DBLockedPause is set False from outside this method.
                            Do While TowAdminGlobal.DBLockedPause = True
                                ' Wait
                            Loop
                            TowAdminGlobal.DBLockedPause = True
                        End If
                    Else
                        '================================================================================================
                        ' GENERAL ERROR HANDLER: Save_tbl_TEMPLATE_TRANSPORTS (2 of 3)
                        '================================================================================================
                        TowAdminGlobal.AppendSB(Me.Name.ToString + ": Save Transport Template (2)")
                        TowAdminGlobal.AppendSB("Message: " + ex.Message)
                        TowAdminGlobal.AppendSB("Stack: " + ex.StackTrace)
                        TowAdminGlobal.LogGSB()
                        '================================================================================================
                        TowAdminGlobal.DBLockedProceed = False
                        TowAdminGlobal.DBLocked = False
                        TowAdminGlobal.DBLockedFail = True
                        ' The exception leaves the loop here, after the inner Finally and before
                        ' the resets that follow the loop.
                        Throw ex
                    End If
                Finally
                    ' Closes after every pass, including waits that ended in a retry.
                    OleDbConnection1.Close()
                End Try
            Loop
            ' Restores the default flags once the loop ends normally.
            TowAdminGlobal.DBLocked = True
            TowAdminGlobal.DBLockedPause = True
            TowAdminGlobal.DBLockedRetry = 0
        Catch ex As Exception
            '================================================================================================
            ' GENERAL ERROR HANDLER: Save_tbl_TEMPLATE_TRANSPORTS (3 of 3)
            '================================================================================================
            TowAdminGlobal.AppendSB(Me.Name.ToString + ": Save Transport Template (3)")
            TowAdminGlobal.AppendSB("Message: " + ex.Message)
            TowAdminGlobal.AppendSB("Stack: " + ex.StackTrace)
            TowAdminGlobal.LogGSB()
            ' The error box is shown with both pause flags held True, and the exception stops
            ' here.
            TowAdminGlobal.ProcessingPause = True
            TowAdminGlobal.SplashPause = True
            MsgBox("An error has been detected: " + vbCrLf + vbCrLf + ex.Message + vbCrLf + ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString() + " Error")
            TowAdminGlobal.SplashPause = False
            TowAdminGlobal.ProcessingPause = False
        End Try
        ' DBLockedProceed is True only when a pass succeeded.
        If TowAdminGlobal.DBLockedProceed = True Then
            '================================================================================================
            ' Processing... Success
            '================================================================================================
        Else
            '================================================================================================
            ' Processing... Fail
            '================================================================================================
        End If
    End Sub

    ''' <summary>
    ''' Saves tbl_TEMPLATE_DISPATCH changes with the same sequence, using DA_tbl_TEMPLATE_DISPATCH
    ''' and DS_tbl_TEMPLATE_DISPATCH1.
    ''' </summary>
    Private Sub Save_tbl_TEMPLATE_DISPATCH()                                                                       ' Subroutine - Save tbl_TEMPLATE_DISPATCH Changes to Database
        Try
            ' Flags reset on entry: zero retries, proceeding, DBLocked True so the loop body runs,
            ' and no failure.
            TowAdminGlobal.DBLockedRetry = 0
            TowAdminGlobal.DBLockedProceed = True
            TowAdminGlobal.DBLocked = True
            TowAdminGlobal.DBLockedFail = False
            Do While TowAdminGlobal.DBLocked
                Try
                    ' Commits the current dispatch template edit into its row before changes are
                    ' collected.
                    Me.BindingContext(DS_tbl_TEMPLATE_DISPATCH1, "tbl_TEMPLATE_DISPATCH").EndCurrentEdit()
                    Dim objDataSet As DS_tbl_TEMPLATE_DISPATCH = New DS_tbl_TEMPLATE_DISPATCH
                    objDataSet = DS_tbl_TEMPLATE_DISPATCH1.GetChanges
                    ' Nothing to save means no connection is opened and the pass succeeds.
                    If Not IsNothing(objDataSet) Then
                        Try
                            OleDbConnection1.Open()
                            ' Any rows that fail to send stay pending in DS_tbl_TEMPLATE_DISPATCH1
                            ' for the next pass.
                            DA_tbl_TEMPLATE_DISPATCH.Update(objDataSet)
                            DS_tbl_TEMPLATE_DISPATCH1.Merge(objDataSet)
                            ' Marking rows Unchanged here keeps a second save from sending the
                            ' same rows again.
                            DS_tbl_TEMPLATE_DISPATCH1.AcceptChanges()
                        Catch ex As Exception
                            '================================================================================================
                            ' GENERAL ERROR HANDLER: Save_tbl_TEMPLATE_DISPATCH (1 of 3)
                            '================================================================================================
                            TowAdminGlobal.AppendSB(Me.Name.ToString + ": Save Dispatch Template (1)")
                            TowAdminGlobal.AppendSB("Message: " + ex.Message)
                            TowAdminGlobal.AppendSB("Stack: " + ex.StackTrace)
                            TowAdminGlobal.LogGSB()
                            '================================================================================================
                            Throw ex
                        Finally
                            OleDbConnection1.Close()
                        End Try
                    End If
                    If TowAdminGlobal.DBLockedRetry > 0 Then TowAdminGlobal.AppendSB("Lock Resolved, Access Success")
                    ' Clearing DBLocked ends the loop with DBLockedProceed still True.
                    TowAdminGlobal.DBLocked = False
                Catch ex As Exception
                    ' Only messages DBException accepts are retried; every other error ends the
                    ' save.
                    If TowAdminGlobal.DBException(ex.Message.ToString) = True Then
                        If TowAdminGlobal.DBLockedRetry >= 5 Then
                            TowAdminGlobal.AppendSB("Continue to Wait?")
                            TowAdminGlobal.ProcessingPause = True
                            ' The user's answer decides whether the lock is waited out for another
                            ' five retries.
                            If MsgBox("Database is still locked, do you wish to wait?", vbYesNo, "TowAdmin Database Locked") = vbNo Then
                                TowAdminGlobal.AppendSB("No")
                                TowAdminGlobal.DBLockedProceed = False
                                TowAdminGlobal.DBLocked = False
                                TowAdminGlobal.DBLockedFail = True
                            Else
                                TowAdminGlobal.AppendSB("Yes")
                            End If
                            ' Both answers restart the count at zero.
                            TowAdminGlobal.DBLockedRetry = 0
                            TowAdminGlobal.ProcessingPause = False
                        End If
                        If TowAdminGlobal.DBLockedProceed = True Then
                            TowAdminGlobal.AppendSB("Database is Locked, Retry " + CStr(TowAdminGlobal.DBLockedRetry + 1) + " of 5 in One Moment...")
                            ' The count rises by one per lock error while proceeding.
                            TowAdminGlobal.DBLockedRetry = TowAdminGlobal.DBLockedRetry + 1
                            ' The wait ends only when DBLockedPause is set False from outside this
                            ' method.
                            Do While TowAdminGlobal.DBLockedPause = True
                                ' Wait
                            Loop
                            ' Set again so the next lock error also waits before retrying.
                            TowAdminGlobal.DBLockedPause = True
                        End If
                    Else
                        '================================================================================================
                        ' GENERAL ERROR HANDLER: Save_tbl_TEMPLATE_DISPATCH (2 of 3)
                        '================================================================================================
                        TowAdminGlobal.AppendSB(Me.Name.ToString + ": Save Dispatch Template (2)")
                        TowAdminGlobal.AppendSB("Message: " + ex.Message)
                        TowAdminGlobal.AppendSB("Stack: " + ex.StackTrace)
                        TowAdminGlobal.LogGSB()
                        '================================================================================================
                        TowAdminGlobal.DBLockedProceed = False
                        TowAdminGlobal.DBLocked = False
                        TowAdminGlobal.DBLockedFail = True
                        ' Rethrown with the failed state already set, so the resets after the loop
                        ' are skipped.
                        Throw ex
                    End If
                Finally
                    ' Closes the connection after every pass.
                    OleDbConnection1.Close()
                End Try
            Loop
            ' Restores DBLocked, DBLockedPause and the retry count for the next save.
            TowAdminGlobal.DBLocked = True
            TowAdminGlobal.DBLockedPause = True
            TowAdminGlobal.DBLockedRetry = 0
        Catch ex As Exception
            '================================================================================================
            ' GENERAL ERROR HANDLER: Save_tbl_TEMPLATE_DISPATCH (3 of 3)
            '================================================================================================
            TowAdminGlobal.AppendSB(Me.Name.ToString + ": Save Dispatch Template (3)")
            TowAdminGlobal.AppendSB("Message: " + ex.Message)
            TowAdminGlobal.AppendSB("Stack: " + ex.StackTrace)
            TowAdminGlobal.LogGSB()
            ' Both pause flags are held True while the error box is open, and the exception is not
            ' passed on to the caller.
            TowAdminGlobal.ProcessingPause = True
            TowAdminGlobal.SplashPause = True
            MsgBox("An error has been detected: " + vbCrLf + vbCrLf + ex.Message + vbCrLf + ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString() + " Error")
            TowAdminGlobal.SplashPause = False
            TowAdminGlobal.ProcessingPause = False
        End Try
        ' DBLockedProceed here is False after a No answer or a non-lock error, and True otherwise.
        If TowAdminGlobal.DBLockedProceed = True Then
            '================================================================================================
            ' Processing... Success
            '================================================================================================
        Else
            '================================================================================================
            ' Processing... Fail
            '================================================================================================
        End If
    End Sub

End Class
