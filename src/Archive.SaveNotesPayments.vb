' Writes pending edits of three bound tables back to the database, with parDSID choosing which of
' two dataset copies supplies the rows. Each save function commits the open binding edit and takes
' the changed rows with GetChanges. It then updates them through a data adapter on the shared
' OleDbConnection1, and merges and accepts the result in the bound dataset. All three reset and
' use the same form-level lock fields (DBLocked, DBLockedRetry, DBLockedProceed, DBLockedFail,
' DBLockedPause), so two saves running at once would overwrite each other's retry state. A lock
' error, as judged by DBException, is retried once DBLockedPause is cleared elsewhere, and the
' user is asked after five locks in a row whether to keep waiting; other errors are logged, shown
' and give False.
Partial Public Class Archive
    Inherits System.Windows.Forms.Form

#Region "Local Functions Only"

    ''' <summary>
    ''' Saves pending tbl_NOTES edits from DS_tbl_NOTES1 (parDSID 1) or DS_tbl_NOTES2 (parDSID 2).
    ''' Any other parDSID matches no case, so the loop ends on the first pass and the function
    ''' returns True without touching the database.
    ''' </summary>
    Private Function Save_tbl_NOTES(ByVal parDSID As Integer) As Boolean
        Try
            ' Declared outside the While so it survives between passes; it stays Nothing until the
            ' first pass reaches GetChanges.
            Dim PendingChanges As DS_tbl_NOTES = Nothing
            ' DBLocked starts True so the loop runs at least once. DBLockedProceed stays True
            ' unless the user declines or a non-lock error occurs, and it becomes the return
            ' value.
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            ' Each pass tries the whole save once; only success, a No answer or a non-lock error
            ' clears DBLocked.
            While (DBLocked)
                Try
                    Select Case parDSID
                        Case 1
                            ' Pushes an edit still open in a bound control into the row so
                            ' GetChanges below includes it.
                            Me.BindingContext(DS_tbl_NOTES1, "tbl_NOTES").EndCurrentEdit()
                            ' This empty instance is replaced by the change copy two lines down;
                            ' only PendingChanges carries data.
                            Dim TempTableTyped As New DS_tbl_NOTES
                            ' GetChanges returns Nothing when no row changed. In that case no
                            ' connection is opened and the pass still counts as success.
                            ' A retry after a lock reuses the change copy of the failed pass, in
                            ' which rows already written are no longer marked as changed.
                            If PendingChanges Is Nothing Then PendingChanges = DS_tbl_NOTES1.GetChanges
                            TempTableTyped = PendingChanges
                            If Not TempTableTyped Is Nothing Then
                                Try
                                    ' Opens only when closed, so a connection left open under
                                    ' KeepDBConnectionOpen is reused.
                                    If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                                    ' Sends the inserted, modified and deleted rows of the change
                                    ' copy through the adapter's commands; a locked database
                                    ' surfaces here as an exception.
                                    DA_tbl_NOTES.Update(TempTableTyped)
                                    ' Merge carries the copy's post-update row values back into
                                    ' the bound dataset. AcceptChanges then marks every row there
                                    ' unchanged, so a later GetChanges does not send the same
                                    ' edits again.
                                    DS_tbl_NOTES1.Merge(TempTableTyped)
                                    DS_tbl_NOTES1.AcceptChanges()
                                Catch ex As Exception
                                    ' Every write failure, locks included, is logged here and
                                    ' rethrown to the per-pass handler, which decides whether to
                                    ' retry; a lock is therefore logged once per attempt.
                                    AppendSB(Me.Name.ToString & ": " & "Save ")
                                    AppendSB("Message: " & ex.Message)
                                    AppendSB("Stack: " & ex.StackTrace)
                                    LogGSB()
                                    Throw ex
                                Finally
                                    ' Closing an already closed OleDbConnection does not throw, so
                                    ' the repeated Close calls in the outer Finally blocks are
                                    ' harmless.
                                    If KeepDBConnectionOpen = False Then OleDbConnection1.Close()
                                End Try
                            End If
                        ' Same steps as case 1, run against DS_tbl_NOTES2 with the same adapter.
                        Case 2
                            Me.BindingContext(DS_tbl_NOTES2, "tbl_NOTES").EndCurrentEdit()
                            Dim TempTableTyped As New DS_tbl_NOTES
                            If PendingChanges Is Nothing Then PendingChanges = DS_tbl_NOTES2.GetChanges
                            TempTableTyped = PendingChanges
                            If Not TempTableTyped Is Nothing Then
                                Try
                                    If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                                    DA_tbl_NOTES.Update(TempTableTyped)
                                    DS_tbl_NOTES2.Merge(TempTableTyped)
                                    DS_tbl_NOTES2.AcceptChanges()
                                Catch ex As Exception
                                    AppendSB(Me.Name.ToString & ": " & "Save ")
                                    AppendSB("Message: " & ex.Message)
                                    AppendSB("Stack: " & ex.StackTrace)
                                    LogGSB()
                                    Throw ex
                                Finally
                                    If KeepDBConnectionOpen = False Then OleDbConnection1.Close()
                                End Try
                            End If
                    End Select
                    ' Reached only when the pass finished without an exception; a nonzero count
                    ' means earlier passes hit a lock.
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
                Catch ex As Exception
                    ' DBException judges from the message text alone whether this is a retryable
                    ' lock; anything else goes to the Else branch.
                    If DBException(ex.Message.ToString) Then
                        ' Trace from 0: locks one to five log Retry 1 of 5 through Retry 5 of 5
                        ' and leave the count at 5; the sixth lock lands here and asks the user.
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ' Raised while the modal prompt is up so code watching ProcessingPause
                            ' can hold off; cleared after the answer.
                            ProcessingPause = True
                            If MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked") = MsgBoxResult.No Then
                                AppendSB("No")
                                ' Answering No ends the loop with DBLockedProceed False, so the
                                ' function returns False and nothing more is written.
                                DBLockedProceed = False
                                DBLocked = False
                                DBLockedFail = True
                            Else 'Waiting
                                AppendSB("Yes")
                            End If
                            ' The count restarts after either answer, so after Yes the next log
                            ' line reads Retry 1 of 5 and the user is asked again after five more
                            ' locks.
                            DBLockedRetry = 0
                            ProcessingPause = False
                            Threading.Thread.Sleep(1000)
                        End If
                        ' Skipped after a No answer, so the loop exits without another pause.
                        If DBLockedProceed = True Then
                            AppendSB("Database is Locked, Retry " & (DBLockedRetry + 1) & " of 5 in One Moment...")
                            DBLockedRetry = DBLockedRetry + 1
                            ' Spins without sleeping until other code sets DBLockedPause to False;
                            ' this method never clears it, so the delay between retries is set
                            ' elsewhere.
                            While DBLockedPause
                            End While
                            ' Re-arms the pause so the next lock blocks again until it is
                            ' released.
                            DBLockedPause = True
                        End If
                    Else
                        ' Non-lock error: it is logged, the loop is stopped, DBLockedProceed is
                        ' set False, and the error is rethrown to the outer handler, which shows
                        ' it to the user.
                        AppendSB(Me.Name.ToString & ": " & "Save_tbl_NOTES")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw ex
                    End If
                Finally
                    ' Closes after every pass, successful or not, unless the connection is meant
                    ' to stay open.
                    If KeepDBConnectionOpen = False Then OleDbConnection1.Close()
                End Try
            End While
            ' Restores the shared flags to their idle values for the next save: DBLocked and
            ' DBLockedPause True, count 0. This runs after success or a No answer, but it is
            ' skipped when a non-lock error is rethrown.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            ' Handles errors rethrown from the loop: it logs them, then shows the message and
            ' stack trace in a modal box while ProcessingPause and SplashPause are raised.
            AppendSB(Me.Name.ToString & ": " & "Save_tbl_NOTES")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
            Threading.Thread.Sleep(1000)
        Finally
            If KeepDBConnectionOpen = False Then OleDbConnection1.Close()
        End Try
        ' The result mirrors DBLockedProceed: True after a saved or empty change set or an
        ' unmatched parDSID, False after a No answer or a non-lock error.
        Save_tbl_NOTES = False
        If DBLockedProceed = True Then Save_tbl_NOTES = True Else Save_tbl_NOTES = False
    End Function
    ''' <summary>
    ''' Same procedure as Save_tbl_NOTES for tbl_PAYMENTS_IMPOUND: parDSID 1 or 2 picks
    ''' DS_tbl_PAYMENTS_IMPOUND1 or DS_tbl_PAYMENTS_IMPOUND2, DA_tbl_PAYMENTS_IMPOUND does the
    ''' write, and the same shared lock fields are reset and used.
    ''' </summary>
    Private Function Save_tbl_PAYMENTS_IMPOUND(ByVal parDSID As Integer) As Boolean
        Try
            Dim PendingChanges As DS_tbl_PAYMENTS_IMPOUND = Nothing
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            While (DBLocked)
                Try
                    Select Case parDSID
                        Case 1
                            Me.BindingContext(DS_tbl_PAYMENTS_IMPOUND1, "tbl_PAYMENTS_IMPOUND").EndCurrentEdit()
                            Dim TempTableTyped As New DS_tbl_PAYMENTS_IMPOUND
                            ' Taken once per call and reused on lock retries; Nothing here skips
                            ' the write and counts as success.
                            If PendingChanges Is Nothing Then PendingChanges = DS_tbl_PAYMENTS_IMPOUND1.GetChanges
                            TempTableTyped = PendingChanges
                            If Not TempTableTyped Is Nothing Then
                                Try
                                    If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                                    DA_tbl_PAYMENTS_IMPOUND.Update(TempTableTyped)
                                    ' Merging the updated copy and then accepting keeps the bound
                                    ' dataset free of rows still flagged as changed.
                                    DS_tbl_PAYMENTS_IMPOUND1.Merge(TempTableTyped)
                                    DS_tbl_PAYMENTS_IMPOUND1.AcceptChanges()
                                Catch ex As Exception
                                    ' Logs and rethrows so the per-pass handler below can tell a
                                    ' lock from other errors.
                                    AppendSB(Me.Name.ToString & ": " & "Save ")
                                    AppendSB("Message: " & ex.Message)
                                    AppendSB("Stack: " & ex.StackTrace)
                                    LogGSB()
                                    Throw ex
                                Finally
                                    If KeepDBConnectionOpen = False Then OleDbConnection1.Close()
                                End Try
                            End If
                        Case 2
                            ' Case 2 repeats case 1 on the second dataset copy.
                            Me.BindingContext(DS_tbl_PAYMENTS_IMPOUND2, "tbl_PAYMENTS_IMPOUND").EndCurrentEdit()
                            Dim TempTableTyped As New DS_tbl_PAYMENTS_IMPOUND
                            If PendingChanges Is Nothing Then PendingChanges = DS_tbl_PAYMENTS_IMPOUND2.GetChanges
                            TempTableTyped = PendingChanges
                            If Not TempTableTyped Is Nothing Then
                                Try
                                    If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                                    DA_tbl_PAYMENTS_IMPOUND.Update(TempTableTyped)
                                    DS_tbl_PAYMENTS_IMPOUND2.Merge(TempTableTyped)
                                    DS_tbl_PAYMENTS_IMPOUND2.AcceptChanges()
                                Catch ex As Exception
                                    AppendSB(Me.Name.ToString & ": " & "Save ")
                                    AppendSB("Message: " & ex.Message)
                                    AppendSB("Stack: " & ex.StackTrace)
                                    LogGSB()
                                    Throw ex
                                Finally
                                    If KeepDBConnectionOpen = False Then OleDbConnection1.Close()
                                End Try
                            End If
                    End Select
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
                Catch ex As Exception
                    If DBException(ex.Message.ToString) Then
                        ' After five consecutive locks the user chooses between waiting again
                        ' (count reset to 0) or giving up (returns False).
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            If MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked") = MsgBoxResult.No Then
                                AppendSB("No")
                                DBLockedProceed = False
                                DBLocked = False
                                DBLockedFail = True
                            Else 'Waiting
                                AppendSB("Yes")
                            End If
                            DBLockedRetry = 0
                            ProcessingPause = False
                            Threading.Thread.Sleep(1000)
                        End If
                        If DBLockedProceed = True Then
                            AppendSB("Database is Locked, Retry " & (DBLockedRetry + 1) & " of 5 in One Moment...")
                            DBLockedRetry = DBLockedRetry + 1
                            ' Blocks until other code clears DBLockedPause, then re-arms it for
                            ' the next lock.
                            While DBLockedPause
                            End While
                            DBLockedPause = True
                        End If
                    Else
                        ' A non-lock error ends the save: DBLockedProceed becomes False and the
                        ' outer handler shows the error.
                        AppendSB(Me.Name.ToString & ": " & "Save_tbl_PAYMENTS_IMPOUND")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw ex
                    End If
                Finally
                    If KeepDBConnectionOpen = False Then OleDbConnection1.Close()
                End Try
            End While
            ' Leaves the shared lock fields idle for whichever save runs next.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": " & "Save_tbl_PAYMENTS_IMPOUND")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
            Threading.Thread.Sleep(1000)
        Finally
            If KeepDBConnectionOpen = False Then OleDbConnection1.Close()
        End Try
        ' True only while DBLockedProceed survived the loop.
        Save_tbl_PAYMENTS_IMPOUND = False
        If DBLockedProceed = True Then Save_tbl_PAYMENTS_IMPOUND = True Else Save_tbl_PAYMENTS_IMPOUND = False
    End Function
    ''' <summary>
    ''' Same procedure for tbl_PAYMENTS_TRANSPORT: parDSID picks DS_tbl_PAYMENTS_TRANSPORT1 or
    ''' DS_tbl_PAYMENTS_TRANSPORT2, DA_tbl_PAYMENTS_TRANSPORT writes the rows, and the shared lock
    ''' fields govern the retries.
    ''' </summary>
    Private Function Save_tbl_PAYMENTS_TRANSPORT(ByVal parDSID As Integer) As Boolean
        Try
            Dim PendingChanges As DS_tbl_PAYMENTS_TRANSPORT = Nothing
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            While (DBLocked)
                Try
                    Select Case parDSID
                        Case 1
                            Me.BindingContext(DS_tbl_PAYMENTS_TRANSPORT1, "tbl_PAYMENTS_TRANSPORT").EndCurrentEdit()
                            Dim TempTableTyped As New DS_tbl_PAYMENTS_TRANSPORT
                            ' As in the other saves, the change copy is read once and kept for
                            ' later passes after a lock.
                            If PendingChanges Is Nothing Then PendingChanges = DS_tbl_PAYMENTS_TRANSPORT1.GetChanges
                            TempTableTyped = PendingChanges
                            If Not TempTableTyped Is Nothing Then
                                Try
                                    If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                                    DA_tbl_PAYMENTS_TRANSPORT.Update(TempTableTyped)
                                    ' Brings the adapter's results back into the bound dataset
                                    ' before accepting, so the next save starts with no pending
                                    ' rows.
                                    DS_tbl_PAYMENTS_TRANSPORT1.Merge(TempTableTyped)
                                    DS_tbl_PAYMENTS_TRANSPORT1.AcceptChanges()
                                Catch ex As Exception
                                    AppendSB(Me.Name.ToString & ": " & "Save ")
                                    AppendSB("Message: " & ex.Message)
                                    AppendSB("Stack: " & ex.StackTrace)
                                    LogGSB()
                                    Throw ex
                                Finally
                                    If KeepDBConnectionOpen = False Then OleDbConnection1.Close()
                                End Try
                            End If
                        Case 2
                            Me.BindingContext(DS_tbl_PAYMENTS_TRANSPORT2, "tbl_PAYMENTS_TRANSPORT").EndCurrentEdit()
                            Dim TempTableTyped As New DS_tbl_PAYMENTS_TRANSPORT
                            If PendingChanges Is Nothing Then PendingChanges = DS_tbl_PAYMENTS_TRANSPORT2.GetChanges
                            TempTableTyped = PendingChanges
                            If Not TempTableTyped Is Nothing Then
                                Try
                                    If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                                    DA_tbl_PAYMENTS_TRANSPORT.Update(TempTableTyped)
                                    DS_tbl_PAYMENTS_TRANSPORT2.Merge(TempTableTyped)
                                    DS_tbl_PAYMENTS_TRANSPORT2.AcceptChanges()
                                Catch ex As Exception
                                    AppendSB(Me.Name.ToString & ": " & "Save ")
                                    AppendSB("Message: " & ex.Message)
                                    AppendSB("Stack: " & ex.StackTrace)
                                    LogGSB()
                                    Throw ex
                                Finally
                                    If KeepDBConnectionOpen = False Then OleDbConnection1.Close()
                                End Try
                            End If
                    End Select
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
                Catch ex As Exception
                    If DBException(ex.Message.ToString) Then
                        ' Same five-lock threshold before the Yes/No prompt; the count restarts at
                        ' 0 after either answer.
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            If MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked") = MsgBoxResult.No Then
                                AppendSB("No")
                                DBLockedProceed = False
                                DBLocked = False
                                DBLockedFail = True
                            Else 'Waiting
                                AppendSB("Yes")
                            End If
                            DBLockedRetry = 0
                            ProcessingPause = False
                            Threading.Thread.Sleep(1000)
                        End If
                        If DBLockedProceed = True Then
                            AppendSB("Database is Locked, Retry " & (DBLockedRetry + 1) & " of 5 in One Moment...")
                            DBLockedRetry = DBLockedRetry + 1
                            ' Waits until DBLockedPause is cleared elsewhere before the next
                            ' attempt.
                            While DBLockedPause
                            End While
                            DBLockedPause = True
                        End If
                    Else
                        ' Any error DBException does not treat as a lock stops the loop and is
                        ' reported by the outer handler.
                        AppendSB(Me.Name.ToString & ": " & "Save_tbl_PAYMENTS_TRANSPORT")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw ex
                    End If
                Finally
                    If KeepDBConnectionOpen = False Then OleDbConnection1.Close()
                End Try
            End While
            ' Idle values restored: DBLocked and DBLockedPause True, retry count 0.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": " & "Save_tbl_PAYMENTS_TRANSPORT")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
            Threading.Thread.Sleep(1000)
        Finally
            If KeepDBConnectionOpen = False Then OleDbConnection1.Close()
        End Try
        ' Returns DBLockedProceed, so an empty change set and a completed write both count as
        ' success.
        Save_tbl_PAYMENTS_TRANSPORT = False
        If DBLockedProceed = True Then Save_tbl_PAYMENTS_TRANSPORT = True Else Save_tbl_PAYMENTS_TRANSPORT = False
    End Function

#End Region

End Class
