' Saves pending edits for three tables back to the database through OleDb data adapters. Each
' table is held in two typed dataset instances, and parDSID picks which one to save. Each save
' function works the same way: it copies the changed rows, sends them through the adapter, merges
' the copy back and accepts the changes. A While loop repeats the attempt while DBException
' classifies the error as a lock, and asks the user every five retries whether to keep waiting.
' All three functions reset and share the form-level DBLocked, DBLockedRetry, DBLockedProceed,
' DBLockedFail, DBLockedPause and pause flags.
Imports System.Data.OleDb

Partial Public Class Archive
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns True when the save finished or there was nothing to save, and False when the user
    ''' stopped waiting on a lock or a non-lock error was reported. parDSID 1 uses
    ''' DS_tbl_COMPANY_INFO1 and 2 uses DS_tbl_COMPANY_INFO2; any other value saves nothing and
    ''' returns True.
    ''' </summary>
    Private Function Save_tbl_COMPANY_INFO(ByVal parDSID As Integer) As Boolean 'Save tbl_COMPANY_INFO Table
        Try
            ' Resets the shared lock state for this call: DBLocked keeps the While loop running
            ' until an attempt succeeds or is abandoned, and DBLockedProceed alone decides the
            ' return value at the end.
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            While DBLocked = True
                Try
                    Select Case parDSID
                        Case 1
                            ' Commits any edit still open in the bound controls' current row into
                            ' the dataset; without it the last typed value would be missing from
                            ' GetChanges.
                            Me.BindingContext(DS_tbl_COMPANY_INFO1, "tbl_COMPANY_INFO").EndCurrentEdit()
                            Dim tmpDS As New DS_tbl_COMPANY_INFO
                            ' GetChanges returns only added, modified and deleted rows, or Nothing
                            ' when there are none, in which case no connection is opened and the
                            ' pass counts as a success.
                            tmpDS = CType(DS_tbl_COMPANY_INFO1.GetChanges(), DS_tbl_COMPANY_INFO)
                            If tmpDS IsNot Nothing Then
                                Try
                                    ' Opens only when closed, so a connection already held open
                                    ' because of KeepDBConnectionOpen is reused.
                                    If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                                    ' The adapter sends the copy's rows as insert, update and
                                    ' delete commands; any error raised here is logged below and
                                    ' then reaches the exLocked handler, which decides whether to
                                    ' retry.
                                    DA_tbl_COMPANY_INFO.Update(tmpDS)
                                    ' Merging the sent copy back carries over whatever the adapter
                                    ' wrote into it, and AcceptChanges then marks the rows
                                    ' unchanged so the next save does not send them again.
                                    DS_tbl_COMPANY_INFO1.Merge(tmpDS)
                                    DS_tbl_COMPANY_INFO1.AcceptChanges()
                                Catch ex As Exception
                                    ' Logs every failed attempt, lock or not, before rethrowing,
                                    ' so a lock that is retried five times leaves five entries.
                                    AppendSB(Me.Name.ToString & ": Save ")
                                    AppendSB("Message: " & ex.Message)
                                    AppendSB("Stack: " & ex.StackTrace)
                                    LogGSB()
                                    Throw ex
                                Finally
                                    ' Closes after each attempt unless the connection is meant to
                                    ' stay open; Close on an already closed OleDbConnection has no
                                    ' effect, so the later Finally blocks do not fail.
                                    If KeepDBConnectionOpen = False Then OleDbConnection1.Close()
                                End Try
                            End If
                        ' Same steps as case 1, applied to the second dataset instance through the
                        ' same adapter.
                        Case 2
                            Me.BindingContext(DS_tbl_COMPANY_INFO2, "tbl_COMPANY_INFO").EndCurrentEdit()
                            Dim tmpDS As New DS_tbl_COMPANY_INFO
                            tmpDS = CType(DS_tbl_COMPANY_INFO2.GetChanges(), DS_tbl_COMPANY_INFO)
                            If tmpDS IsNot Nothing Then
                                Try
                                    If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                                    DA_tbl_COMPANY_INFO.Update(tmpDS)
                                    DS_tbl_COMPANY_INFO2.Merge(tmpDS)
                                    DS_tbl_COMPANY_INFO2.AcceptChanges()
                                Catch ex As Exception
                                    AppendSB(Me.Name.ToString & ": Save ")
                                    AppendSB("Message: " & ex.Message)
                                    AppendSB("Stack: " & ex.StackTrace)
                                    LogGSB()
                                    Throw ex
                                Finally
                                    If KeepDBConnectionOpen = False Then OleDbConnection1.Close()
                                End Try
                            End If
                    End Select
                    ' Reached only when no exception was thrown, so a nonzero retry count means an
                    ' earlier pass hit a lock.
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
                Catch exLocked As Exception
                    ' DBException decides from the message text whether the failure is a lock to
                    ' retry; any other error goes to the Else branch and ends the loop.
                    If DBException(exLocked.Message.ToString) = True Then
                        ' Worked count: the first five lock failures log Retry 1 to Retry 5 and
                        ' raise DBLockedRetry to 5, so the sixth failure reaches this prompt.
                        ' Answering Yes resets the count to 0, and the next message reads Retry 1
                        ' of 5 again.
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            ' Answering No clears DBLocked so the While loop ends after this pass,
                            ' and DBLockedProceed False makes the function return False.
                            If MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked") = MsgBoxResult.No Then
                                AppendSB("No")
                                DBLockedProceed = False
                                DBLocked = False   'turn off while so as to exit Do Loop
                                DBLockedFail = True
                            Else
                                AppendSB("Yes")
                            End If
                            DBLockedRetry = 0
                            ProcessingPause = False
                            ' Waits one second after the prompt, whatever the answer, before going
                            ' on.
                            System.Threading.Thread.Sleep(1000)
                        End If
                        ' Skipped after a No answer, so the count is not raised and the loop exits
                        ' with DBLocked already False.
                        If DBLockedProceed = True Then
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            ' Spins until DBLockedPause reads False; nothing in this method sets
                            ' it False, so the retry cannot start until the flag is cleared
                            ' elsewhere.
                            Do While DBLockedPause = True  'wait in Do Loop until pause is removed
                            Loop
                            ' Setting the flag True again makes the next lock failure wait for it
                            ' to be cleared once more.
                            DBLockedPause = True  'turn pause on just before reentering data layer
                        End If
                    Else
                        AppendSB(Me.Name.ToString & ": Save_tbl_COMPANY_INFO")
                        AppendSB("Message: " & exLocked.Message)
                        AppendSB("Stack: " & exLocked.StackTrace)
                        LogGSB()
                        ' A non-lock error stops the loop and makes the result False; rethrowing
                        ' hands it to the outer Catch, which shows it to the user.
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw exLocked
                    End If
                Finally
                    If KeepDBConnectionOpen = False Then OleDbConnection1.Close()
                End Try
            End While
            ' Restores the shared flags to their starting values. This runs on success and after a
            ' No answer, but not when a non-lock error was thrown.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Save_tbl_COMPANY_INFO")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ' Both pause flags are held True while the error box is on screen and are cleared once
            ' it is dismissed.
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
            System.Threading.Thread.Sleep(1000)
        Finally
            If KeepDBConnectionOpen = False Then OleDbConnection1.Close()
        End Try
        ' Worked results: a clean save or an empty change set returns True, while a No answer or a
        ' non-lock error returns False because both set DBLockedProceed False.
        Save_tbl_COMPANY_INFO = False
        If DBLockedProceed = True Then
            Save_tbl_COMPANY_INFO = True
        Else : Save_tbl_COMPANY_INFO = False
        End If
    End Function

    ''' <summary>
    ''' Same save, retry and result rules as Save_tbl_COMPANY_INFO, applied to DS_tbl_COURT1 or
    ''' DS_tbl_COURT2 through DA_tbl_COURT; any parDSID other than 1 or 2 returns True without
    ''' saving.
    ''' </summary>
    Private Function Save_tbl_COURT(ByVal parDSID As Integer) As Boolean 'Save tbl_COURT Table
        Try
            ' The shared lock fields are reset here, so a value left over from another table's
            ' save does not carry into this one.
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            While DBLocked = True
                Try
                    Select Case parDSID
                        Case 1
                            ' Pushes the current row's unfinished edit into the dataset so
                            ' GetChanges includes it.
                            Me.BindingContext(DS_tbl_COURT1, "tbl_COURT").EndCurrentEdit()
                            Dim tmpDS As New DS_tbl_COURT
                            ' A Nothing result means nothing changed, and the pass succeeds
                            ' without touching the database.
                            tmpDS = CType(DS_tbl_COURT1.GetChanges(), DS_tbl_COURT)
                            If tmpDS IsNot Nothing Then
                                Try
                                    If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                                    ' Errors from the adapter are logged and rethrown, then
                                    ' classified as lock or not by the outer handler.
                                    DA_tbl_COURT.Update(tmpDS)
                                    ' Merge then AcceptChanges keeps the bound dataset in step
                                    ' with what was sent and clears its pending row states.
                                    DS_tbl_COURT1.Merge(tmpDS)
                                    DS_tbl_COURT1.AcceptChanges()
                                Catch ex As Exception
                                    AppendSB(Me.Name.ToString & ": Save ")
                                    AppendSB("Message: " & ex.Message)
                                    AppendSB("Stack: " & ex.StackTrace)
                                    LogGSB()
                                    Throw ex
                                Finally
                                    If KeepDBConnectionOpen = False Then OleDbConnection1.Close()
                                End Try
                            End If
                        ' Second dataset instance, handled exactly like case 1.
                        Case 2
                            Me.BindingContext(DS_tbl_COURT2, "tbl_COURT").EndCurrentEdit()
                            Dim tmpDS As New DS_tbl_COURT
                            tmpDS = CType(DS_tbl_COURT2.GetChanges(), DS_tbl_COURT)
                            If tmpDS IsNot Nothing Then
                                Try
                                    If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                                    DA_tbl_COURT.Update(tmpDS)
                                    DS_tbl_COURT2.Merge(tmpDS)
                                    DS_tbl_COURT2.AcceptChanges()
                                Catch ex As Exception
                                    AppendSB(Me.Name.ToString & ": Save ")
                                    AppendSB("Message: " & ex.Message)
                                    AppendSB("Stack: " & ex.StackTrace)
                                    LogGSB()
                                    Throw ex
                                Finally
                                    If KeepDBConnectionOpen = False Then OleDbConnection1.Close()
                                End Try
                            End If
                    End Select
                    ' Success ends the loop; the message appears only if at least one lock retry
                    ' came before it.
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
                Catch exLocked As Exception
                    ' Only failures that DBException reports as locks are retried; all others end
                    ' the loop and return False.
                    If DBException(exLocked.Message.ToString) = True Then
                        ' The user is asked after every five consecutive lock retries; a Yes
                        ' answer starts another round of five.
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            If MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked") = MsgBoxResult.No Then
                                AppendSB("No")
                                DBLockedProceed = False
                                DBLocked = False   'turn off while so as to exit Do Loop
                                DBLockedFail = True
                            Else
                                AppendSB("Yes")
                            End If
                            DBLockedRetry = 0
                            ProcessingPause = False
                            System.Threading.Thread.Sleep(1000)
                        End If
                        If DBLockedProceed = True Then
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            ' Busy-waits until DBLockedPause is False before re-entering the data
                            ' layer.
                            Do While DBLockedPause = True  'wait in Do Loop until pause is removed
                            Loop
                            DBLockedPause = True  'turn pause on just before reentering data layer
                        End If
                    Else
                        AppendSB(Me.Name.ToString & ": Save_tbl_COURT")
                        AppendSB("Message: " & exLocked.Message)
                        AppendSB("Stack: " & exLocked.StackTrace)
                        LogGSB()
                        ' Marks the save as failed before passing the error to the outer handler's
                        ' message box.
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw exLocked
                    End If
                Finally
                    If KeepDBConnectionOpen = False Then OleDbConnection1.Close()
                End Try
            End While
            ' Leaves the flags as the next save expects to find them: locked, paused and with a
            ' zero retry count.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Save_tbl_COURT")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ' Both pause flags stay set only while the error box is shown.
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
            System.Threading.Thread.Sleep(1000)
        Finally
            If KeepDBConnectionOpen = False Then OleDbConnection1.Close()
        End Try
        ' The result depends only on DBLockedProceed, which is False after a No answer or a
        ' non-lock error.
        Save_tbl_COURT = False
        If DBLockedProceed = True Then
            Save_tbl_COURT = True
        Else : Save_tbl_COURT = False
        End If
    End Function

    ''' <summary>
    ''' Same save, retry and result rules as the other two functions, for DS_tbl_DB_PARAMETERS1 or
    ''' DS_tbl_DB_PARAMETERS2 through DA_tbl_DB_PARAMETERS.
    ''' </summary>
    Private Function Save_tbl_DB_PARAMETERS(ByVal parDSID As Integer) As Boolean 'Save tbl_DB_PARAMETERS Table
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            While DBLocked = True
                Try
                    ' parDSID values other than 1 and 2 match no case, so the loop ends on its
                    ' first pass and the function returns True.
                    Select Case parDSID
                        Case 1
                            Me.BindingContext(DS_tbl_DB_PARAMETERS1, "tbl_DB_PARAMETERS").EndCurrentEdit()
                            Dim tmpDS As New DS_tbl_DB_PARAMETERS
                            ' Only changed rows are copied; Nothing skips the database entirely.
                            tmpDS = CType(DS_tbl_DB_PARAMETERS1.GetChanges(), DS_tbl_DB_PARAMETERS)
                            If tmpDS IsNot Nothing Then
                                Try
                                    If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                                    ' A lock raised here is retried by the loop after the exLocked
                                    ' handler runs; the rows stay pending in the dataset until a
                                    ' pass succeeds.
                                    DA_tbl_DB_PARAMETERS.Update(tmpDS)
                                    ' Merging the sent copy back and accepting changes prevents
                                    ' the same rows from being sent on the next save.
                                    DS_tbl_DB_PARAMETERS1.Merge(tmpDS)
                                    DS_tbl_DB_PARAMETERS1.AcceptChanges()
                                Catch ex As Exception
                                    AppendSB(Me.Name.ToString & ": Save ")
                                    AppendSB("Message: " & ex.Message)
                                    AppendSB("Stack: " & ex.StackTrace)
                                    LogGSB()
                                    Throw ex
                                Finally
                                    If KeepDBConnectionOpen = False Then OleDbConnection1.Close()
                                End Try
                            End If
                        ' Second dataset instance, saved through the same adapter and connection.
                        Case 2
                            Me.BindingContext(DS_tbl_DB_PARAMETERS2, "tbl_DB_PARAMETERS").EndCurrentEdit()
                            Dim tmpDS As New DS_tbl_DB_PARAMETERS
                            tmpDS = CType(DS_tbl_DB_PARAMETERS2.GetChanges(), DS_tbl_DB_PARAMETERS)
                            If tmpDS IsNot Nothing Then
                                Try
                                    If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                                    DA_tbl_DB_PARAMETERS.Update(tmpDS)
                                    DS_tbl_DB_PARAMETERS2.Merge(tmpDS)
                                    DS_tbl_DB_PARAMETERS2.AcceptChanges()
                                Catch ex As Exception
                                    AppendSB(Me.Name.ToString & ": Save ")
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
                Catch exLocked As Exception
                    If DBException(exLocked.Message.ToString) = True Then
                        ' Sixth consecutive lock failure: the user chooses between another five
                        ' retries and giving up with a False result.
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            If MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked") = MsgBoxResult.No Then
                                AppendSB("No")
                                DBLockedProceed = False
                                DBLocked = False   'turn off while so as to exit Do Loop
                                DBLockedFail = True
                            Else
                                AppendSB("Yes")
                            End If
                            DBLockedRetry = 0
                            ProcessingPause = False
                            System.Threading.Thread.Sleep(1000)
                        End If
                        If DBLockedProceed = True Then
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            ' The retry does not proceed while DBLockedPause stays True.
                            Do While DBLockedPause = True  'wait in Do Loop until pause is removed
                            Loop
                            DBLockedPause = True  'turn pause on just before reentering data layer
                        End If
                    Else
                        AppendSB(Me.Name.ToString & ": Save_tbl_DB_PARAMETERS")
                        AppendSB("Message: " & exLocked.Message)
                        AppendSB("Stack: " & exLocked.StackTrace)
                        LogGSB()
                        ' A non-lock error ends the loop, and the outer Catch displays it before
                        ' the function returns False.
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw exLocked
                    End If
                Finally
                    If KeepDBConnectionOpen = False Then OleDbConnection1.Close()
                End Try
            End While
            ' Reset runs only when the loop ended without a rethrown error.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Save_tbl_DB_PARAMETERS")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
            System.Threading.Thread.Sleep(1000)
        Finally
            If KeepDBConnectionOpen = False Then OleDbConnection1.Close()
        End Try
        ' True on success or when nothing changed, otherwise False.
        Save_tbl_DB_PARAMETERS = False
        If DBLockedProceed = True Then
            Save_tbl_DB_PARAMETERS = True
        Else : Save_tbl_DB_PARAMETERS = False
        End If
    End Function

End Class
