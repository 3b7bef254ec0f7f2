' Saves pending edits in the TowWeb dataset back to the database and reloads the active truck and
' employee rows, each inside a loop that retries while the database reports a lock. The save uses
' the MyDBLocked, MyDBLockedRetry, MyDBLockedProceed and MyDBLockedPause form fields, while both
' loads share the DBLocked set plus DBLockedFail, so only one routine of each set can run at a
' time. In each routine the Locked flag keeps the loop alive, the Retry counter limits attempts,
' Proceed records success, and the loop spins on the Pause flag until it turns False. Errors that
' are not lock errors are logged through AppendSB and LogGSB, rethrown to an outer handler and
' shown in a message box while ProcessingPause and SplashPause are raised.
Imports Microsoft.Win32
Imports System.ComponentModel
Partial Public Class ResourceThreads
    Inherits System.Windows.Forms.Form

#Region "Temporary Database Exception Handling"

    ''' <summary>
    ''' Returns True when there was nothing to save or the save succeeded. Returns False when
    ''' CheckDBConnection fails, when lock retries run out, or when any other error reaches the
    ''' outer handler.
    ''' </summary>
    Private Function Save_tbl_WS_TOWWEB() As Boolean
        Try
            ' Sets the starting state for the loop: no retries yet, success assumed, and the loop
            ' armed to run at least once.
            MyDBLockedRetry = 0
            MyDBLockedProceed = True
            MyDBLocked = True
            While MyDBLocked = True
                Try
                    ' Commits any edit still open in bound controls so that GetChanges below
                    ' includes it.
                    Me.BindingContext.Item(DS_tbl_WS_TOWWEB1, "tbl_WS_TOWWEB").EndCurrentEdit()
                    Dim MyChanges_tbl_WS_TOWWEB As New DS_tbl_WS_TOWWEB
                    ' GetChanges returns Nothing when no row is added, modified or deleted, and
                    ' the whole database step is then skipped.
                    MyChanges_tbl_WS_TOWWEB = DS_tbl_WS_TOWWEB1.GetChanges
                    If Not MyChanges_tbl_WS_TOWWEB Is Nothing Then
                        ' When the connection check fails, the loop still ends at the next step,
                        ' and the function returns False without retrying.
                        If CheckDBConnection(False) Then
                            Try
                                oConnTowAdmin.Open()
                                ' Only the changed rows are sent. Merging them back and then
                                ' calling AcceptChanges marks every row unchanged, so the next
                                ' save does not send them again.
                                DA_tbl_WS_TOWWEB.Update(MyChanges_tbl_WS_TOWWEB)
                                DS_tbl_WS_TOWWEB1.Merge(MyChanges_tbl_WS_TOWWEB)
                                DS_tbl_WS_TOWWEB1.AcceptChanges()
                            Catch ex As Exception
                                AppendSB(Me.Name.ToString & ": Save TowWeb (1)")
                                AppendSB("Message: " & ex.Message)
                                AppendSB("Stack: " & ex.StackTrace)
                                LogGSB()
                                ' The rethrow is caught by the loop's own handler below, so a lock
                                ' error raised by Update is logged here first and then still
                                ' retried there.
                                Throw (ex)
                            Finally
                                oConnTowAdmin.Close()
                            End Try
                        Else
                            AppendSB(Me.Name.ToString & ": DB Locked - Save_tbl_WS_TOWWEB")
                            MyDBLockedProceed = False
                        End If
                    End If
                    If MyDBLockedRetry > 0 Then
                        AppendSB("Lock Resolved, Access Success")
                    End If
                    MyDBLocked = False
                Catch ex As Exception
                    If DBException(ex.Message.ToString) = True Then
                        ' Unlike the load routines, no question is asked here. The log records
                        ' "No" and the save gives up. Trace: the first lock failure starts at
                        ' Retry 0 and logs "Retry 1 of 5". The fifth failure logs "Retry 5 of 5"
                        ' and leaves Retry at 5. The sixth failure stops the loop.
                        If MyDBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            AppendSB("No")
                            MyDBLockedProceed = False
                            MyDBLocked = False
                            MyDBLockedRetry = 0
                        End If
                        If MyDBLockedProceed = True Then
                            AppendSB("Database is Locked, Retry " & CStr(MyDBLockedRetry + 1) & " of 5 in One Moment...")
                            MyDBLockedRetry += 1
                            ' Busy-waits on the calling thread until the pause flag is False, then
                            ' re-arms the flag for the next wait.
                            While MyDBLockedPause = True
                            End While
                            MyDBLockedPause = True
                        End If
                    Else
                        ' A failure that DBException does not treat as a lock ends the loop and
                        ' goes to the outer handler, which turns it into a False return.
                        AppendSB(Me.Name.ToString & ": Save TowWeb (2)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        MyDBLockedProceed = False
                        MyDBLocked = False
                        Throw (ex)
                    End If
                Finally
                    oConnTowAdmin.Close()
                End Try
            End While
            ' Puts the shared flags back to their armed values so the next call starts with a
            ' pause pending.
            MyDBLocked = True
            MyDBLockedPause = True
            MyDBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Save TowWeb (3)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ' The pause flags are held True only while the modal error box is open.
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, vbOKOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        If MyDBLockedProceed = True Then
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Refills the truck table with rows whose INACTIVE flag is off. After five lock retries the
    ''' user is asked whether to keep waiting. DBLockedFail tells a caller whether the load was
    ''' abandoned.
    ''' </summary>
    Private Sub Load_tbl_TRUCK()
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            While DBLocked = True
                Try
                    ' An Access database ("MDE") compares the flag with FALSE and SQL Server with
                    ' 0. Any other type value falls back to the Access form.
                    Select Case SQL_DatabaseType
                        Case Is = "MDE"
                            DA_tbl_TRUCK.SelectCommand.CommandText = "SELECT " & FieldList_tbl_TRUCK() & " FROM tbl_TRUCK WHERE INACTIVE = FALSE"
                        Case Is = "SQL"
                            DA_tbl_TRUCK.SelectCommand.CommandText = "SELECT " & FieldList_tbl_TRUCK() & " FROM tbl_TRUCK WHERE INACTIVE = 0"
                        Case Else
                            DA_tbl_TRUCK.SelectCommand.CommandText = "SELECT " & FieldList_tbl_TRUCK() & " FROM tbl_TRUCK WHERE INACTIVE = FALSE"
                    End Select
                    'Optimized by setting the selectcommand once above, only changing it once, then moving the try/catch to the connection open.  This will avoid multiple connections/disconnects from the database, improving performance
                    If oConnTowAdmin.State = ConnectionState.Closed Then
                        ' Opens the connection only when it is closed, because it may already be
                        ' left open when KeepDBConnectionOpen is set.
                        oConnTowAdmin.Open()
                    End If
                    ' Clearing first makes the dataset hold only the current result rather than
                    ' adding the new rows to earlier ones.
                    DS_tbl_TRUCK1.Clear()
                    DA_tbl_TRUCK.Fill(DS_tbl_TRUCK1)
                    If DBLockedRetry > 0 Then
                        AppendSB("Lock Resolved, Access Success")
                    End If
                    DBLocked = False
                Catch ex As Exception
                    If DBException(ex.Message.ToString) = True Then
                        ' Answering Yes resets the counter, so five more retries follow before the
                        ' question is asked again. Answering No clears Proceed, so the retry block
                        ' below is skipped and the loop ends with DBLockedFail True.
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            If MsgBox("Database is still locked, do you wish to wait?", vbYesNo, "TowAdmin Database Locked") = MsgBoxResult.No Then
                                AppendSB("No")
                                DBLockedProceed = False
                                DBLocked = False
                                DBLockedFail = True
                            Else
                                AppendSB("Yes")
                            End If
                            DBLockedRetry = 0 'Causes the 5 retry loop to start again
                            ProcessingPause = False
                        End If
                        If DBLockedProceed = True Then
                            AppendSB("Database is Locked, Retry " & CStr(DBLockedRetry + 1) & " of 5 in One Moment...")
                            DBLockedRetry += 1 'Increments the retry counter
                            While DBLockedPause = True
                            End While
                            DBLockedPause = True 'Causes a pause
                        End If
                    Else
                        ' A failure that is not a lock is logged, marked as failed and rethrown to
                        ' the outer handler below, which shows it to the user instead of letting
                        ' it escape the Sub.
                        AppendSB(Me.Name.ToString & ": Load_tbl_TRUCK (1)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw (ex)
                    End If
                Finally
                    If KeepDBConnectionOpen = False Then 'Various functions open the connection now and leave it open for reasons.  This checks for the special case
                        oConnTowAdmin.Close() ' Need this to close the connection as we are done with it
                    End If
                End Try
            End While
            DBLocked = True 'Reset the Watch
            DBLockedPause = True 'Reset the Pause
            DBLockedRetry = 0 ' Reset the Retry
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Load_tbl_TRUCK (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, vbOKOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        If DBLockedProceed = True Then
        Else
        End If
    End Sub
    ''' <summary>
    ''' Follows the same steps as the truck load, using the same DBLocked flags, but for the
    ''' employee table and its field list. A lock that outlasts five retries again asks the user
    ''' whether to wait.
    ''' </summary>
    Private Sub Load_tbl_EMPLOYEE()
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            While DBLocked = True
                Try
                    ' Chooses the INACTIVE comparison by database type, with the same fallback to
                    ' the Access form as the truck load.
                    Select Case SQL_DatabaseType
                        Case Is = "MDE"
                            DA_tbl_EMPLOYEE.SelectCommand.CommandText = "SELECT " & FieldList_tbl_EMPLOYEE() & " FROM tbl_EMPLOYEE WHERE INACTIVE = FALSE"
                        Case Is = "SQL"
                            DA_tbl_EMPLOYEE.SelectCommand.CommandText = "SELECT " & FieldList_tbl_EMPLOYEE() & " FROM tbl_EMPLOYEE WHERE INACTIVE = 0"
                        Case Else
                            DA_tbl_EMPLOYEE.SelectCommand.CommandText = "SELECT " & FieldList_tbl_EMPLOYEE() & " FROM tbl_EMPLOYEE WHERE INACTIVE = FALSE"
                    End Select
                    'Optimized by setting the selectcommand once above, only changing it once, then moving the try/catch to the connection open.  This will avoid multiple connections/disconnects from the database, improving performance
                    If oConnTowAdmin.State = ConnectionState.Closed Then
                        oConnTowAdmin.Open()
                    End If
                    ' Emptied before Fill so the employee list reflects only active rows from this
                    ' query.
                    DS_tbl_EMPLOYEE1.Clear()
                    DA_tbl_EMPLOYEE.Fill(DS_tbl_EMPLOYEE1)
                    If DBLockedRetry > 0 Then
                        AppendSB("Lock Resolved, Access Success")
                    End If
                    DBLocked = False
                Catch ex As Exception
                    If DBException(ex.Message.ToString) = True Then
                        ' The counter reset after the question lets a Yes answer start another
                        ' five attempts, while No stops the loop and sets DBLockedFail.
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            If MsgBox("Database is still locked, do you wish to wait?", vbYesNo, "TowAdmin Database Locked") = MsgBoxResult.No Then
                                AppendSB("No")
                                DBLockedProceed = False
                                DBLocked = False
                                DBLockedFail = True
                            Else
                                AppendSB("Yes")
                            End If
                            DBLockedRetry = 0 'Causes the 5 retry loop to start again
                            ProcessingPause = False
                        End If
                        If DBLockedProceed = True Then
                            AppendSB("Database is Locked, Retry " & CStr(DBLockedRetry + 1) & " of 5 in One Moment...")
                            DBLockedRetry += 1 'Increments the retry counter
                            ' Holds the thread here until the pause flag is cleared, then re-arms
                            ' it for the next lock wait.
                            While DBLockedPause = True
                            End While
                            DBLockedPause = True 'Causes a pause
                        End If
                    Else
                        AppendSB(Me.Name.ToString & ": Load_tbl_EMPLOYEE (1)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw (ex)
                    End If
                Finally
                    ' The Finally runs after every attempt, including failed ones, so the
                    ' connection is closed between retries unless it is being kept open.
                    If KeepDBConnectionOpen = False Then 'Various functions open the connection now and leave it open for reasons.  This checks for the special case
                        oConnTowAdmin.Close() ' Need this to close the connection as we are done with it
                    End If
                End Try
            End While
            DBLocked = True 'Reset the Watch
            DBLockedPause = True 'Reset the Pause
            DBLockedRetry = 0 ' Reset the Retry
        Catch ex As Exception
            ' A non-lock error rethrown above ends here. It is logged and reported while the pause
            ' flags are raised.
            AppendSB(Me.Name.ToString & ": Load_tbl_EMPLOYEE (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, vbOKOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        If DBLockedProceed = True Then
        Else
        End If
    End Sub


#End Region
    ''' <summary>
    ''' Releases the form's resources once it has closed, then forces a garbage collection.
    ''' </summary>
    Private Sub ResourceThreads_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Closed
        Me.Dispose()
        GC.Collect()
    End Sub
    ''' <summary>
    ''' Empties the listed datasets while the form is closing, before it is disposed in the Closed
    ''' handler.
    ''' </summary>
    Private Sub ResourceThreads_Closing(sender As Object, e As CancelEventArgs) Handles Me.Closing
        DS_COUNT_qry_IMPOUND_INFO1.Clear()
        DS_COUNT_qry_TRANSPORT_INFO1.Clear()
        DS_COUNT_tbl_DISPATCH1.Clear()
        DS_COUNT_tbl_TASKS1.Clear()
        DS_DSP_Find1.Clear()
        DS_Tasks1.Clear()
        DS_tbl_IMPOUNDS1.Clear()
        DS_tbl_TASKS1.Clear()
        DS_tbl_TASKS2.Clear()
        DS_tbl_TXTMSGS1.Clear()
    End Sub
End Class
