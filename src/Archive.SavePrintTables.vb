' Saves pending edits from the Archive form's print-related typed datasets (tbl_PRINT_AVR,
' tbl_PRINT_NOTICE_OF_CUSTODY, tbl_PRINT_NOTICE_OF_IMPOUND) back to the database through
' OleDbConnection1 and each table's data adapter. All three functions follow one pattern: commit
' the bound edit, take only the changed rows, push them with the adapter, then merge and accept
' them into the bound dataset. The save runs inside a loop driven by shared TowAdminGlobal flags,
' which retries when TowAdminGlobal.DBException classes a failure as a lock and asks the user
' after five retries whether to keep waiting. The Boolean result mirrors
' TowAdminGlobal.DBLockedProceed.
Imports Telerik.WinControls.UI
Imports Telerik.WinControls.UI.Localization
Imports Telerik.WinControls
Imports System.Threading

Partial Public Class Archive
    Inherits System.Windows.Forms.Form



    ''' <summary>
    ''' Saves dataset instance 1 or 2 of tbl_PRINT_AVR, chosen by parDSID. Both instances go through
    ''' the one adapter DA_tbl_PRINT_AVR. Any other parDSID matches no case, so the loop ends on its
    ''' first pass and the function returns True without touching the database.
    ''' </summary>
    Private Function Save_tbl_PRINT_AVR(ByVal parDSID As Integer) As Boolean
        Try
            ' Lock DB Save
            TowAdminGlobal.DBLockedRetry = 0
            ' These four shared flags form the retry state: DBLocked keeps the loop running,
            ' DBLockedProceed becomes the return value, DBLockedFail records a refused or hard
            ' failure, and DBLockedRetry counts lock retries since the last prompt.
            TowAdminGlobal.DBLockedProceed = True
            TowAdminGlobal.DBLocked = True
            TowAdminGlobal.DBLockedFail = False
            ' Each pass tries the whole save once; only a successful pass or a stop decision in
            ' the catch below sets DBLocked to False.
            While (TowAdminGlobal.DBLocked)
                Try
                    Select Case (parDSID)
                        Case 1
                            ' Ends any edit still pending in the bound controls so the current
                            ' row's values are in the dataset before GetChanges reads it;
                            ' otherwise the last typed edit would not be saved.
                            BindingContext(DS_tbl_PRINT_AVR1, "tbl_PRINT_AVR").EndCurrentEdit()
                            Dim myDataSet As DS_tbl_PRINT_AVR = New DS_tbl_PRINT_AVR
                            ' GetChanges returns a copy holding only added, modified and deleted
                            ' rows, or Nothing when there are none, which the next check turns
                            ' into a no-op that still counts as success.
                            myDataSet = DS_tbl_PRINT_AVR1.GetChanges()
                            If Not myDataSet Is Nothing Then
                                Try
                                    ' The connection may already be open when
                                    ' TowAdminGlobal.KeepDBConnectionOpen is True, so it is opened
                                    ' only when closed.
                                    If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                                    DA_tbl_PRINT_AVR.Update(myDataSet)
                                    ' The adapter writes the copy, then Merge brings any values it
                                    ' set back into the bound dataset and AcceptChanges marks
                                    ' every row unchanged, so the next GetChanges does not send
                                    ' the same rows again.
                                    DS_tbl_PRINT_AVR1.Merge(myDataSet)
                                    DS_tbl_PRINT_AVR1.AcceptChanges()
                                Catch ex As Exception
                                    AppendSB(Me.Name.ToString & ": Save ")
                                    AppendSB("Message: " & ex.Message)
                                    AppendSB("Stack: " & ex.StackTrace)
                                    LogGSB()
                                    ' Rethrowing after logging hands the error to the loop's
                                    ' catch, which decides between lock retry and hard failure.
                                    Throw ex
                                Finally
                                    ' The connection is closed after each attempt unless the
                                    ' global setting keeps it open; closing an already closed
                                    ' OleDbConnection does nothing, so the repeated closes in the
                                    ' outer Finally blocks are harmless.
                                    If TowAdminGlobal.KeepDBConnectionOpen = False Then
                                        OleDbConnection1.Close()
                                    Else
                                    End If
                                End Try
                            End If
                        ' Same steps as case 1, applied to the second dataset instance and its own
                        ' binding.
                        Case 2
                            BindingContext(DS_tbl_PRINT_AVR2, "tbl_PRINT_AVR").EndCurrentEdit()
                            Dim myDataSet As DS_tbl_PRINT_AVR = New DS_tbl_PRINT_AVR
                            myDataSet = DS_tbl_PRINT_AVR2.GetChanges()
                            If Not myDataSet Is Nothing Then
                                Try
                                    If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                                    DA_tbl_PRINT_AVR.Update(myDataSet)
                                    DS_tbl_PRINT_AVR2.Merge(myDataSet)
                                    DS_tbl_PRINT_AVR2.AcceptChanges()
                                Catch ex As Exception
                                    AppendSB(Me.Name.ToString & ": Save ")
                                    AppendSB("Message: " & ex.Message)
                                    AppendSB("Stack: " & ex.StackTrace)
                                    LogGSB()
                                    Throw ex
                                Finally
                                    If TowAdminGlobal.KeepDBConnectionOpen = False Then
                                        OleDbConnection1.Close()
                                    Else
                                    End If
                                End Try
                            End If
                    End Select
                    ' Reaching this line means the pass succeeded; the message is logged only when
                    ' at least one lock retry came before it.
                    If TowAdminGlobal.DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    TowAdminGlobal.DBLocked = False
                Catch ex As Exception
                    ' TowAdminGlobal.DBException judges from the message text whether the failure
                    ' is a database lock; True leads to the retry path, False to the hard failure
                    ' branch.
                    If TowAdminGlobal.DBException(ex.Message.ToString) = True Then
                        ' Throttle dB Retry, 5 in one move then wait
                        If TowAdminGlobal.DBLockedRetry >= 5 Then
                            ' After five retries the user is prompted. For example, the sixth lock
                            ' failure finds DBLockedRetry at 5; answering Yes resets the count to
                            ' 0, so the log below reads "Retry 1 of 5" again.
                            AppendSB("Continue to Wait?")
                            TowAdminGlobal.ProcessingPause = True
                            ' ProcessingPause stays True while the dialog is open and is cleared
                            ' after it; answering No clears DBLocked and DBLockedProceed so the
                            ' loop ends and the function returns False.
                            If MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked") = MsgBoxResult.No Then
                                AppendSB("No")
                                TowAdminGlobal.DBLockedProceed = False
                                TowAdminGlobal.DBLocked = False
                                TowAdminGlobal.DBLockedFail = True
                            Else
                                AppendSB("Yes")
                            End If
                            TowAdminGlobal.DBLockedRetry = 0
                            TowAdminGlobal.ProcessingPause = False
                            Thread.Sleep(1000)
                        End If
                        ' Skipped when the user refused to wait, so no retry is counted or waited
                        ' for.
                        If TowAdminGlobal.DBLockedProceed = True Then
                            AppendSB("Database is Locked, Retry " & TowAdminGlobal.DBLockedRetry + 1 & " of 5 in One Moment...")
                            TowAdminGlobal.DBLockedRetry = TowAdminGlobal.DBLockedRetry + 1
                            ' Blocks until other code sets TowAdminGlobal.DBLockedPause to False,
                            ' then sets it back to True so the next lock failure waits again.
                            While TowAdminGlobal.DBLockedPause
                                ' Wait for Select confirmation
                            End While
                            TowAdminGlobal.DBLockedPause = True
                        End If
                    Else
                        ' A failure that is not a lock stops the loop with DBLockedProceed False,
                        ' then rethrows to the outer catch, so the flag reset after the loop is
                        ' skipped and DBLocked stays False.
                        AppendSB(Me.Name.ToString & ": Save_tbl_PRINT_AVR")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        TowAdminGlobal.DBLockedProceed = False
                        TowAdminGlobal.DBLocked = False
                        TowAdminGlobal.DBLockedFail = True
                        Throw ex
                    End If
                Finally
                    ' Runs after every pass, successful or not, so the next retry reopens the
                    ' connection from a closed state unless it is kept open.
                    If TowAdminGlobal.KeepDBConnectionOpen = False Then
                        OleDbConnection1.Close()
                    Else
                    End If
                End Try
            End While
            ' Restores DBLocked, DBLockedPause and DBLockedRetry to their starting values for the
            ' next save; DBLockedProceed and DBLockedFail are left as set to report this save's
            ' outcome.
            TowAdminGlobal.DBLocked = True
            TowAdminGlobal.DBLockedPause = True
            TowAdminGlobal.DBLockedRetry = 0

        Catch ex As Exception
            ' Catches the rethrown hard failure, logs it and shows it to the user instead of
            ' passing it on; the caller only sees False.
            AppendSB(Me.Name.ToString & ": Save_tbl_PRINT_AVR")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ' ProcessingPause and SplashPause are held True while the error dialog is open, then
            ' both cleared, followed by a one second sleep.
            TowAdminGlobal.ProcessingPause = True
            TowAdminGlobal.SplashPause = True
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            TowAdminGlobal.SplashPause = False
            TowAdminGlobal.ProcessingPause = False
            Thread.Sleep(1000)
        Finally
            ' DataAdapter doesn't require Open or Close
            If TowAdminGlobal.KeepDBConnectionOpen = False Then
                OleDbConnection1.Close()
            Else
            End If
        End Try
        ' The result is True only when DBLockedProceed survived: a successful save, no changes, or
        ' an unmatched parDSID. A refused wait or a hard failure returns False.
        Save_tbl_PRINT_AVR = False
        If TowAdminGlobal.DBLockedProceed = True Then
            Save_tbl_PRINT_AVR = True
        Else
            Save_tbl_PRINT_AVR = False
        End If
    End Function
    ''' <summary>
    ''' Saves dataset instance 1 or 2 of tbl_PRINT_NOTICE_OF_CUSTODY through
    ''' DA_tbl_PRINT_NOTICE_OF_CUSTODY, with the same lock retry loop, prompt after five retries and
    ''' shared flag handling as Save_tbl_PRINT_AVR; an unmatched parDSID also returns True with
    ''' nothing saved.
    ''' </summary>
    Private Function Save_tbl_PRINT_NOTICE_OF_CUSTODY(ByVal parDSID As Integer) As Boolean
        Try
            ' Lock DB Save
            TowAdminGlobal.DBLockedRetry = 0
            TowAdminGlobal.DBLockedProceed = True
            TowAdminGlobal.DBLocked = True
            TowAdminGlobal.DBLockedFail = False
            While (TowAdminGlobal.DBLocked)
                Try
                    Select Case (parDSID)
                        Case 1
                            ' Commits the pending bound edit first so GetChanges includes the row
                            ' currently being edited.
                            BindingContext(DS_tbl_PRINT_NOTICE_OF_CUSTODY1, "tbl_PRINT_NOTICE_OF_CUSTODY").EndCurrentEdit()
                            Dim myDataSet As DS_tbl_PRINT_NOTICE_OF_CUSTODY = New DS_tbl_PRINT_NOTICE_OF_CUSTODY
                            myDataSet = DS_tbl_PRINT_NOTICE_OF_CUSTODY1.GetChanges()
                            If Not myDataSet Is Nothing Then
                                Try
                                    If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                                    DA_tbl_PRINT_NOTICE_OF_CUSTODY.Update(myDataSet)
                                    ' Merge then AcceptChanges leave the bound dataset with no
                                    ' pending changes, so a later call with no new edits gets
                                    ' Nothing from GetChanges and skips the database.
                                    DS_tbl_PRINT_NOTICE_OF_CUSTODY1.Merge(myDataSet)
                                    DS_tbl_PRINT_NOTICE_OF_CUSTODY1.AcceptChanges()
                                Catch ex As Exception
                                    AppendSB(Me.Name.ToString & ": Save ")
                                    AppendSB("Message: " & ex.Message)
                                    AppendSB("Stack: " & ex.StackTrace)
                                    LogGSB()
                                    Throw ex
                                Finally
                                    If TowAdminGlobal.KeepDBConnectionOpen = False Then
                                        OleDbConnection1.Close()
                                    Else
                                    End If
                                End Try
                            End If
                        Case 2
                            BindingContext(DS_tbl_PRINT_NOTICE_OF_CUSTODY2, "tbl_PRINT_NOTICE_OF_CUSTODY").EndCurrentEdit()
                            Dim myDataSet As DS_tbl_PRINT_NOTICE_OF_CUSTODY = New DS_tbl_PRINT_NOTICE_OF_CUSTODY
                            myDataSet = DS_tbl_PRINT_NOTICE_OF_CUSTODY2.GetChanges()
                            If Not myDataSet Is Nothing Then
                                Try
                                    If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                                    DA_tbl_PRINT_NOTICE_OF_CUSTODY.Update(myDataSet)
                                    DS_tbl_PRINT_NOTICE_OF_CUSTODY2.Merge(myDataSet)
                                    DS_tbl_PRINT_NOTICE_OF_CUSTODY2.AcceptChanges()
                                Catch ex As Exception
                                    AppendSB(Me.Name.ToString & ": Save ")
                                    AppendSB("Message: " & ex.Message)
                                    AppendSB("Stack: " & ex.StackTrace)
                                    LogGSB()
                                    Throw ex
                                Finally
                                    If TowAdminGlobal.KeepDBConnectionOpen = False Then
                                        OleDbConnection1.Close()
                                    Else
                                    End If
                                End Try
                            End If
                    End Select
                    If TowAdminGlobal.DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    TowAdminGlobal.DBLocked = False
                Catch ex As Exception
                    ' Lock failures retry after waiting on TowAdminGlobal.DBLockedPause; any other
                    ' failure clears DBLocked and DBLockedProceed and is rethrown to the outer
                    ' catch.
                    If TowAdminGlobal.DBException(ex.Message.ToString) = True Then
                        ' Throttle dB Retry, 5 in one move then wait
                        If TowAdminGlobal.DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            TowAdminGlobal.ProcessingPause = True
                            If MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked") = MsgBoxResult.No Then
                                AppendSB("No")
                                TowAdminGlobal.DBLockedProceed = False
                                TowAdminGlobal.DBLocked = False
                                TowAdminGlobal.DBLockedFail = True
                            Else
                                AppendSB("Yes")
                            End If
                            TowAdminGlobal.DBLockedRetry = 0
                            TowAdminGlobal.ProcessingPause = False
                            Thread.Sleep(1000)
                        End If
                        ' Retry numbering restarts at 1 after the user answers Yes at the five
                        ' retry prompt, because DBLockedRetry was reset to 0.
                        If TowAdminGlobal.DBLockedProceed = True Then
                            AppendSB("Database is Locked, Retry " & TowAdminGlobal.DBLockedRetry + 1 & " of 5 in One Moment...")
                            TowAdminGlobal.DBLockedRetry = TowAdminGlobal.DBLockedRetry + 1
                            While TowAdminGlobal.DBLockedPause
                                ' Wait for Select confirmation
                            End While
                            TowAdminGlobal.DBLockedPause = True
                        End If
                    Else
                        AppendSB(Me.Name.ToString & ": Save_tbl_PRINT_NOTICE_OF_CUSTODY")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        TowAdminGlobal.DBLockedProceed = False
                        TowAdminGlobal.DBLocked = False
                        TowAdminGlobal.DBLockedFail = True
                        Throw ex
                    End If
                Finally
                    If TowAdminGlobal.KeepDBConnectionOpen = False Then
                        OleDbConnection1.Close()
                    Else
                    End If
                End Try
            End While
            ' Only reached when the loop ended normally; resets the shared lock flags so the next
            ' save starts a fresh retry count.
            TowAdminGlobal.DBLocked = True
            TowAdminGlobal.DBLockedPause = True
            TowAdminGlobal.DBLockedRetry = 0

        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Save_tbl_PRINT_NOTICE_OF_CUSTODY")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            TowAdminGlobal.ProcessingPause = True
            TowAdminGlobal.SplashPause = True
            ' The error and its stack are shown in a modal dialog titled with the form's text, and
            ' the exception is not passed to the caller.
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            TowAdminGlobal.SplashPause = False
            TowAdminGlobal.ProcessingPause = False
            Thread.Sleep(1000)
        Finally
            ' DataAdapter doesn't require Open or Close
            If TowAdminGlobal.KeepDBConnectionOpen = False Then
                OleDbConnection1.Close()
            Else
            End If
        End Try
        Save_tbl_PRINT_NOTICE_OF_CUSTODY = False
        ' Returns DBLockedProceed, which is False after a refused wait or a hard failure and True
        ' otherwise.
        If TowAdminGlobal.DBLockedProceed = True Then
            Save_tbl_PRINT_NOTICE_OF_CUSTODY = True
        Else
            Save_tbl_PRINT_NOTICE_OF_CUSTODY = False
        End If
    End Function
    ''' <summary>
    ''' Saves dataset instance 1 or 2 of tbl_PRINT_NOTICE_OF_IMPOUND through
    ''' DA_tbl_PRINT_NOTICE_OF_IMPOUND, using the same lock retry loop and shared TowAdminGlobal
    ''' flags as the two functions above, so its result and flag state after return follow the same
    ''' rules.
    ''' </summary>
    Private Function Save_tbl_PRINT_NOTICE_OF_IMPOUND(ByVal parDSID As Integer) As Boolean
        Try
            ' Lock DB Save
            TowAdminGlobal.DBLockedRetry = 0
            TowAdminGlobal.DBLockedProceed = True
            TowAdminGlobal.DBLocked = True
            TowAdminGlobal.DBLockedFail = False
            While (TowAdminGlobal.DBLocked)
                Try
                    Select Case (parDSID)
                        Case 1
                            BindingContext(DS_tbl_PRINT_NOTICE_OF_IMPOUND1, "tbl_PRINT_NOTICE_OF_IMPOUND").EndCurrentEdit()
                            Dim myDataSet As DS_tbl_PRINT_NOTICE_OF_IMPOUND = New DS_tbl_PRINT_NOTICE_OF_IMPOUND
                            ' GetChanges yields Nothing when the instance has no pending rows, in
                            ' which case the pass succeeds without opening the connection.
                            myDataSet = DS_tbl_PRINT_NOTICE_OF_IMPOUND1.GetChanges()
                            If Not myDataSet Is Nothing Then
                                Try
                                    If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                                    ' Update writes only the changed copy; the bound dataset is
                                    ' updated from it by the Merge and AcceptChanges that follow,
                                    ' which must run in that order so merged rows are then marked
                                    ' unchanged.
                                    DA_tbl_PRINT_NOTICE_OF_IMPOUND.Update(myDataSet)
                                    DS_tbl_PRINT_NOTICE_OF_IMPOUND1.Merge(myDataSet)
                                    DS_tbl_PRINT_NOTICE_OF_IMPOUND1.AcceptChanges()
                                Catch ex As Exception
                                    AppendSB(Me.Name.ToString & ": Save ")
                                    AppendSB("Message: " & ex.Message)
                                    AppendSB("Stack: " & ex.StackTrace)
                                    LogGSB()
                                    Throw ex
                                Finally
                                    If TowAdminGlobal.KeepDBConnectionOpen = False Then
                                        OleDbConnection1.Close()
                                    Else
                                    End If
                                End Try
                            End If
                        Case 2
                            BindingContext(DS_tbl_PRINT_NOTICE_OF_IMPOUND2, "tbl_PRINT_NOTICE_OF_IMPOUND").EndCurrentEdit()
                            Dim myDataSet As DS_tbl_PRINT_NOTICE_OF_IMPOUND = New DS_tbl_PRINT_NOTICE_OF_IMPOUND
                            myDataSet = DS_tbl_PRINT_NOTICE_OF_IMPOUND2.GetChanges()
                            If Not myDataSet Is Nothing Then
                                Try
                                    If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                                    DA_tbl_PRINT_NOTICE_OF_IMPOUND.Update(myDataSet)
                                    DS_tbl_PRINT_NOTICE_OF_IMPOUND2.Merge(myDataSet)
                                    DS_tbl_PRINT_NOTICE_OF_IMPOUND2.AcceptChanges()
                                Catch ex As Exception
                                    AppendSB(Me.Name.ToString & ": Save ")
                                    AppendSB("Message: " & ex.Message)
                                    AppendSB("Stack: " & ex.StackTrace)
                                    LogGSB()
                                    Throw ex
                                Finally
                                    If TowAdminGlobal.KeepDBConnectionOpen = False Then
                                        OleDbConnection1.Close()
                                    Else
                                    End If
                                End Try
                            End If
                    End Select
                    If TowAdminGlobal.DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    TowAdminGlobal.DBLocked = False
                Catch ex As Exception
                    ' Lock failures count toward the five retries before the prompt; a non-lock
                    ' failure ends the loop at once and is rethrown after logging.
                    If TowAdminGlobal.DBException(ex.Message.ToString) = True Then
                        ' Throttle dB Retry, 5 in one move then wait
                        If TowAdminGlobal.DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            TowAdminGlobal.ProcessingPause = True
                            If MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked") = MsgBoxResult.No Then
                                AppendSB("No")
                                TowAdminGlobal.DBLockedProceed = False
                                TowAdminGlobal.DBLocked = False
                                TowAdminGlobal.DBLockedFail = True
                            Else
                                AppendSB("Yes")
                            End If
                            TowAdminGlobal.DBLockedRetry = 0
                            TowAdminGlobal.ProcessingPause = False
                            Thread.Sleep(1000)
                        End If
                        If TowAdminGlobal.DBLockedProceed = True Then
                            AppendSB("Database is Locked, Retry " & TowAdminGlobal.DBLockedRetry + 1 & " of 5 in One Moment...")
                            TowAdminGlobal.DBLockedRetry = TowAdminGlobal.DBLockedRetry + 1
                            ' Each lock retry waits here until other code clears
                            ' TowAdminGlobal.DBLockedPause, and the flag is set True again right
                            ' after.
                            While TowAdminGlobal.DBLockedPause
                                ' Wait for Select confirmation
                            End While
                            TowAdminGlobal.DBLockedPause = True
                        End If
                    Else
                        AppendSB(Me.Name.ToString & ": Save_tbl_PRINT_NOTICE_OF_IMPOUND")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        TowAdminGlobal.DBLockedProceed = False
                        TowAdminGlobal.DBLocked = False
                        TowAdminGlobal.DBLockedFail = True
                        Throw ex
                    End If
                Finally
                    If TowAdminGlobal.KeepDBConnectionOpen = False Then
                        OleDbConnection1.Close()
                    Else
                    End If
                End Try
            End While
            ' Resets DBLocked, DBLockedPause and DBLockedRetry after a normal loop exit, keeping
            ' DBLockedProceed and DBLockedFail for the caller.
            TowAdminGlobal.DBLocked = True
            TowAdminGlobal.DBLockedPause = True
            TowAdminGlobal.DBLockedRetry = 0

        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Save_tbl_PRINT_NOTICE_OF_IMPOUND")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            TowAdminGlobal.ProcessingPause = True
            TowAdminGlobal.SplashPause = True
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            TowAdminGlobal.SplashPause = False
            TowAdminGlobal.ProcessingPause = False
            Thread.Sleep(1000)
        Finally
            ' DataAdapter doesn't require Open or Close
            If TowAdminGlobal.KeepDBConnectionOpen = False Then
                OleDbConnection1.Close()
            Else
            End If
        End Try
        ' True for a completed save or no changes, False after the user declined to wait or a
        ' non-lock error.
        Save_tbl_PRINT_NOTICE_OF_IMPOUND = False
        If TowAdminGlobal.DBLockedProceed = True Then
            Save_tbl_PRINT_NOTICE_OF_IMPOUND = True
        Else
            Save_tbl_PRINT_NOTICE_OF_IMPOUND = False
        End If
    End Function
End Class
