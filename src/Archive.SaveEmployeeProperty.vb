' Saves pending edits from the form's bound typed datasets back to the database, with one method
' each for the employee, property, report-code and truck tables. The parDSID argument selects the
' first or second dataset copy. Each method commits the current binding edit and sends only the
' changed rows through that table's data adapter. It then merges the result back and accepts it. A
' failure whose message DBException recognises as a lock is retried in a loop, and after every
' five attempts the user is asked whether to keep waiting; any other failure is logged through
' AppendSB and LogGSB and shown in a message box. All four methods share the DBLocked,
' DBLockedRetry, DBLockedProceed, DBLockedFail and DBLockedPause fields and OleDbConnection1, and
' they reset the retry fields on entry.
Partial Public Class Archive
    Inherits System.Windows.Forms.Form

#Region "Database Operations"
    ''' <summary>
    ''' Returns True when the save finished or there was nothing to save. Returns False when the
    ''' user declined to keep waiting on a lock or a non-lock error was reported. A parDSID other
    ''' than 1 or 2 matches no Case, so nothing is saved, the loop ends on its first pass and the
    ''' result is True.
    ''' </summary>
    Private Function Save_tbl_EMPLOYEE(ByVal parDSID As Integer) As Boolean
        Try
            ' Resets the shared lock state so that counts and flags left by an earlier save of any
            ' table do not carry into this one.
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            ' Each pass tries the whole save once. The loop ends when the save completes, which
            ' clears DBLocked at the bottom of the Try. It also ends when the user declines to
            ' wait or a non-lock error occurs, since both clear DBLocked in the Catch.
            While DBLocked = True
                Try
                    Select Case parDSID
                        Case 1
                            ' Ending the current edit pushes any value still being typed in a
                            ' bound control into the dataset row, so GetChanges below includes it.
                            Me.BindingContext(DS_tbl_EMPLOYEE1, "tbl_EMPLOYEE").EndCurrentEdit()
                            Dim dsEdited As New DS_tbl_EMPLOYEE
                            ' GetChanges returns Nothing when no row was added, modified or
                            ' deleted; the database is then not touched and the pass counts as a
                            ' success.
                            dsEdited = DS_tbl_EMPLOYEE1.GetChanges()
                            If (dsEdited IsNot Nothing) Then
                                Try
                                    ' Opens the connection only when it is closed, so a connection
                                    ' left open between calls because of KeepDBConnectionOpen is
                                    ' reused.
                                    If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                                    ' Update runs the adapter's insert, update and delete commands
                                    ' against the changed-rows copy only, not the whole bound
                                    ' dataset.
                                    DA_tbl_EMPLOYEE.Update(dsEdited)
                                    ' Merging the saved copy back carries any values the adapter
                                    ' wrote into those rows into the bound dataset. AcceptChanges
                                    ' then marks every row unchanged so the same edits are not
                                    ' sent again on the next save. If Update throws, neither step
                                    ' runs, so the rows stay changed and the next pass of the loop
                                    ' collects and sends them again.
                                    DS_tbl_EMPLOYEE1.Merge(dsEdited)
                                    DS_tbl_EMPLOYEE1.AcceptChanges()
                                Catch ex As Exception
                                    ' The failure is logged here and rethrown so the enclosing
                                    ' Catch can decide whether it was a lock; a non-lock error
                                    ' therefore appears in the log more than once.
                                    AppendSB(Me.Name.ToString & ": Save ")
                                    AppendSB("Message: " & ex.Message)
                                    AppendSB("Stack: " & ex.StackTrace)
                                    LogGSB()
                                    Throw ex
                                Finally
                                    ' Closes the connection after each attempt unless
                                    ' KeepDBConnectionOpen is set. Calling Close on an already
                                    ' closed OleDbConnection has no effect, so the later Finally
                                    ' blocks can repeat it safely within one call.
                                    If Not KeepDBConnectionOpen Then OleDbConnection1.Close()
                                End Try
                            End If
                        Case 2
                            ' Same sequence as case 1, but against the second dataset copy; both
                            ' cases use the one adapter DA_tbl_EMPLOYEE and the one connection.
                            Me.BindingContext(DS_tbl_EMPLOYEE2, "tbl_EMPLOYEE").EndCurrentEdit()
                            Dim dsEdited As New DS_tbl_EMPLOYEE
                            dsEdited = DS_tbl_EMPLOYEE2.GetChanges()
                            If (dsEdited IsNot Nothing) Then
                                Try
                                    If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                                    DA_tbl_EMPLOYEE.Update(dsEdited)
                                    DS_tbl_EMPLOYEE2.Merge(dsEdited)
                                    DS_tbl_EMPLOYEE2.AcceptChanges()
                                Catch ex As Exception
                                    AppendSB(Me.Name.ToString & ": Save ")
                                    AppendSB("Message: " & ex.Message)
                                    AppendSB("Stack: " & ex.StackTrace)
                                    LogGSB()
                                    Throw ex
                                Finally
                                    If Not KeepDBConnectionOpen Then OleDbConnection1.Close()
                                End Try
                            End If
                    End Select
                    ' A retry count above zero means at least one earlier pass hit a lock, so the
                    ' log records that the lock cleared.
                    If DBLockedRetry > 0 Then
                        AppendSB("Lock Resolved, Access Success")
                    End If
                    ' Reached only when the pass did not throw, which ends the retry loop with
                    ' DBLockedProceed still True.
                    DBLocked = False
                Catch ex As Exception
                    ' DBException classifies the exception by its message text. True leads to the
                    ' lock-retry path; False leads to the path that logs and rethrows.
                    If DBException(ex.Message.ToString) Then
                        'The Database is Locked
                        If DBLockedRetry >= 5 Then
                            ' After five lock failures in a row the user is asked whether to keep
                            ' waiting, and ProcessingPause is held True while the dialog is open.
                            ' Answering No clears DBLockedProceed and DBLocked, so the loop exits
                            ' and the method returns False.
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
                            ' The count restarts at zero after either answer, so on Yes five more
                            ' failures are retried before the question is asked again. For
                            ' example, failures one to five log Retry 1 of 5 through Retry 5 of 5;
                            ' the sixth failure prompts the user and, on Yes, logs Retry 1 of 5
                            ' again.
                            DBLockedRetry = 0
                            ProcessingPause = False
                            Threading.Thread.Sleep(1000)
                        End If
                        ' Skipped after a No answer, so no retry message or wait follows and the
                        ' loop ends.
                        If DBLockedProceed = True Then
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            ' Spins with no sleep, blocking this thread until DBLockedPause is
                            ' False, then sets it True again so the following retry also waits.
                            ' These methods never set it False themselves, so each retry proceeds
                            ' only after DBLockedPause has been cleared outside them.
                            While DBLockedPause = True
                            End While
                            DBLockedPause = True
                        End If
                    Else
                        'The Database has another issue, not locked
                        AppendSB(Me.Name.ToString & ": Save_tbl_EMPLOYEE")
                        ' A non-lock error ends the loop with DBLockedProceed False and is
                        ' rethrown to the outer Catch, which shows it to the user; the method then
                        ' returns False.
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw ex
                    End If
                Finally
                    If Not KeepDBConnectionOpen Then OleDbConnection1.Close()
                End Try
            End While
            ' Reached only when the loop exits without an exception. It leaves DBLocked and
            ' DBLockedPause True for the next call and zeroes the retry count. The outer Catch
            ' path skips these lines, so DBLocked stays False.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            ' Catches non-lock errors rethrown from the loop, as well as anything raised by the
            ' lock-handling code itself, and reports them instead of passing them to the caller.
            AppendSB(Me.Name.ToString & ": Save_tbl_EMPLOYEE")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ' ProcessingPause and SplashPause are set True only while the modal message box is
            ' open and are cleared as soon as it closes, before the one-second sleep.
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
            Threading.Thread.Sleep(1000)
        Finally
            If Not KeepDBConnectionOpen Then OleDbConnection1.Close()
        End Try
        ' The result depends only on DBLockedProceed. It is False after a No answer or a non-lock
        ' error, and True otherwise, including when nothing had changed.
        Save_tbl_EMPLOYEE = False
        If DBLockedProceed = True Then
            Save_tbl_EMPLOYEE = True
        Else
            Save_tbl_EMPLOYEE = False
        End If
    End Function
    ''' <summary>
    ''' Same save-and-retry procedure as Save_tbl_EMPLOYEE, applied to tbl_PROPERTY through
    ''' DA_tbl_PROPERTY and the DS_tbl_PROPERTY1 or DS_tbl_PROPERTY2 copy chosen by parDSID. Any
    ''' other parDSID saves nothing and returns True.
    ''' </summary>
    Private Function Save_tbl_PROPERTY(ByVal parDSID As Integer) As Boolean
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            While DBLocked = True
                Try
                    Select Case parDSID
                        Case 1
                            ' Commits the pending bound edit before collecting changes, because
                            ' GetChanges sees only committed row values.
                            Me.BindingContext(DS_tbl_PROPERTY1, "tbl_PROPERTY").EndCurrentEdit()
                            Dim dsEdited As New DS_tbl_PROPERTY
                            ' A Nothing result means no row changed, so the pass ends successfully
                            ' without opening the connection.
                            dsEdited = DS_tbl_PROPERTY1.GetChanges()
                            If (dsEdited IsNot Nothing) Then
                                Try
                                    If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                                    DA_tbl_PROPERTY.Update(dsEdited)
                                    ' Runs only after Update succeeds; otherwise the rows remain
                                    ' changed and a lock retry sends them again.
                                    DS_tbl_PROPERTY1.Merge(dsEdited)
                                    DS_tbl_PROPERTY1.AcceptChanges()
                                Catch ex As Exception
                                    AppendSB(Me.Name.ToString & ": Save ")
                                    AppendSB("Message: " & ex.Message)
                                    AppendSB("Stack: " & ex.StackTrace)
                                    LogGSB()
                                    Throw ex
                                Finally
                                    If Not KeepDBConnectionOpen Then OleDbConnection1.Close()
                                End Try
                            End If
                        Case 2
                            ' Second copy of the property data, saved through the same adapter and
                            ' connection as case 1.
                            Me.BindingContext(DS_tbl_PROPERTY2, "tbl_PROPERTY").EndCurrentEdit()
                            Dim dsEdited As New DS_tbl_PROPERTY
                            dsEdited = DS_tbl_PROPERTY2.GetChanges()
                            If (dsEdited IsNot Nothing) Then
                                Try
                                    If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                                    DA_tbl_PROPERTY.Update(dsEdited)
                                    DS_tbl_PROPERTY2.Merge(dsEdited)
                                    DS_tbl_PROPERTY2.AcceptChanges()
                                Catch ex As Exception
                                    AppendSB(Me.Name.ToString & ": Save ")
                                    AppendSB("Message: " & ex.Message)
                                    AppendSB("Stack: " & ex.StackTrace)
                                    LogGSB()
                                    Throw ex
                                Finally
                                    If Not KeepDBConnectionOpen Then OleDbConnection1.Close()
                                End Try
                            End If
                    End Select
                    If DBLockedRetry > 0 Then
                        AppendSB("Lock Resolved, Access Success")
                    End If
                    DBLocked = False
                Catch ex As Exception
                    ' Lock failures loop back for another attempt; any other message ends the
                    ' method through the outer Catch.
                    If DBException(ex.Message.ToString) Then
                        'The Database is Locked
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            ' As in Save_tbl_EMPLOYEE, the sixth consecutive lock failure asks the
                            ' user; No makes the method return False.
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
                            Threading.Thread.Sleep(1000)
                        End If
                        If DBLockedProceed = True Then
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            ' The retry waits here, not on a timer, until DBLockedPause is False.
                            While DBLockedPause = True
                            End While
                            DBLockedPause = True
                        End If
                    Else
                        'The Database has another issue, not locked
                        AppendSB(Me.Name.ToString & ": Save_tbl_PROPERTY")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        ' DBLocked is already False at this point, so the rethrow leaves the loop
                        ' and reaches the outer Catch.
                        Throw ex
                    End If
                Finally
                    If Not KeepDBConnectionOpen Then OleDbConnection1.Close()
                End Try
            End While
            ' Skipped when an exception left the loop; runs after both a completed save and a No
            ' answer.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Save_tbl_PROPERTY")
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
            If Not KeepDBConnectionOpen Then OleDbConnection1.Close()
        End Try
        Save_tbl_PROPERTY = False
        ' True unless the user gave up on a lock or a non-lock error occurred.
        If DBLockedProceed = True Then
            Save_tbl_PROPERTY = True
        Else
            Save_tbl_PROPERTY = False
        End If
    End Function
    ''' <summary>
    ''' Same save-and-retry procedure applied to tbl_REPORT_CODES through DA_tbl_REPORT_CODES and
    ''' the DS_tbl_REPORT_CODES1 or DS_tbl_REPORT_CODES2 copy chosen by parDSID. An unmatched
    ''' parDSID returns True without saving.
    ''' </summary>
    Private Function Save_tbl_REPORT_CODES(ByVal parDSID As Integer) As Boolean
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            While DBLocked = True
                Try
                    Select Case parDSID
                        Case 1
                            Me.BindingContext(DS_tbl_REPORT_CODES1, "tbl_REPORT_CODES").EndCurrentEdit()
                            Dim dsEdited As New DS_tbl_REPORT_CODES
                            ' If GetChanges returns Nothing, nothing is saved and the pass ends
                            ' successfully.
                            dsEdited = DS_tbl_REPORT_CODES1.GetChanges()
                            If (dsEdited IsNot Nothing) Then
                                Try
                                    If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                                    ' Sends only the changed-rows copy; the bound dataset is
                                    ' updated from it by the merge below.
                                    DA_tbl_REPORT_CODES.Update(dsEdited)
                                    DS_tbl_REPORT_CODES1.Merge(dsEdited)
                                    ' Marks every row unchanged after a successful save so a later
                                    ' call sends nothing for these rows.
                                    DS_tbl_REPORT_CODES1.AcceptChanges()
                                Catch ex As Exception
                                    AppendSB(Me.Name.ToString & ": Save ")
                                    AppendSB("Message: " & ex.Message)
                                    AppendSB("Stack: " & ex.StackTrace)
                                    LogGSB()
                                    Throw ex
                                Finally
                                    If Not KeepDBConnectionOpen Then OleDbConnection1.Close()
                                End Try
                            End If
                        Case 2
                            ' Second copy of the report-code data, using the same adapter and
                            ' connection as case 1.
                            Me.BindingContext(DS_tbl_REPORT_CODES2, "tbl_REPORT_CODES").EndCurrentEdit()
                            Dim dsEdited As New DS_tbl_REPORT_CODES
                            dsEdited = DS_tbl_REPORT_CODES2.GetChanges()
                            If (dsEdited IsNot Nothing) Then
                                Try
                                    If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                                    DA_tbl_REPORT_CODES.Update(dsEdited)
                                    DS_tbl_REPORT_CODES2.Merge(dsEdited)
                                    DS_tbl_REPORT_CODES2.AcceptChanges()
                                Catch ex As Exception
                                    AppendSB(Me.Name.ToString & ": Save ")
                                    AppendSB("Message: " & ex.Message)
                                    AppendSB("Stack: " & ex.StackTrace)
                                    LogGSB()
                                    Throw ex
                                Finally
                                    If Not KeepDBConnectionOpen Then OleDbConnection1.Close()
                                End Try
                            End If
                    End Select
                    If DBLockedRetry > 0 Then
                        AppendSB("Lock Resolved, Access Success")
                    End If
                    DBLocked = False
                Catch ex As Exception
                    ' Only messages DBException treats as a lock are retried.
                    If DBException(ex.Message.ToString) Then
                        'The Database is Locked
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            ' The user prompt comes after five consecutive lock failures; No ends
                            ' the loop with a False result.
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
                            Threading.Thread.Sleep(1000)
                        End If
                        If DBLockedProceed = True Then
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            ' Spins until DBLockedPause is False and re-arms it afterwards, so
                            ' every lock retry waits once.
                            While DBLockedPause = True
                            End While
                            DBLockedPause = True
                        End If
                    Else
                        'The Database has another issue, not locked
                        AppendSB(Me.Name.ToString & ": Save_tbl_REPORT_CODES")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        ' Non-lock errors are rethrown after logging and end the method with a
                        ' False result.
                        Throw ex
                    End If
                Finally
                    If Not KeepDBConnectionOpen Then OleDbConnection1.Close()
                End Try
            End While
            ' These resets run only when the loop ended without an exception.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Save_tbl_REPORT_CODES")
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
            If Not KeepDBConnectionOpen Then OleDbConnection1.Close()
        End Try
        Save_tbl_REPORT_CODES = False
        ' Follows DBLockedProceed alone, so an empty change set still returns True.
        If DBLockedProceed = True Then
            Save_tbl_REPORT_CODES = True
        Else
            Save_tbl_REPORT_CODES = False
        End If
    End Function
    ''' <summary>
    ''' Same save-and-retry procedure applied to tbl_TRUCK through DA_tbl_TRUCK and the
    ''' DS_tbl_TRUCK1 or DS_tbl_TRUCK2 copy chosen by parDSID. Any other parDSID saves nothing and
    ''' returns True.
    ''' </summary>
    Private Function Save_tbl_TRUCK(ByVal parDSID As Integer) As Boolean
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            While DBLocked = True
                Try
                    Select Case parDSID
                        Case 1
                            Me.BindingContext(DS_tbl_TRUCK1, "tbl_TRUCK").EndCurrentEdit()
                            Dim dsEdited As New DS_tbl_TRUCK
                            ' Nothing here means no truck row changed, so the database is not
                            ' touched.
                            dsEdited = DS_tbl_TRUCK1.GetChanges()
                            If (dsEdited IsNot Nothing) Then
                                Try
                                    If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                                    ' If this throws, the merge and AcceptChanges are skipped and
                                    ' the changed rows are resent on the next pass.
                                    DA_tbl_TRUCK.Update(dsEdited)
                                    DS_tbl_TRUCK1.Merge(dsEdited)
                                    DS_tbl_TRUCK1.AcceptChanges()
                                Catch ex As Exception
                                    AppendSB(Me.Name.ToString & ": Save ")
                                    AppendSB("Message: " & ex.Message)
                                    AppendSB("Stack: " & ex.StackTrace)
                                    LogGSB()
                                    Throw ex
                                Finally
                                    If Not KeepDBConnectionOpen Then OleDbConnection1.Close()
                                End Try
                            End If
                        Case 2
                            ' Second copy of the truck data, saved through the same adapter and
                            ' connection as case 1.
                            Me.BindingContext(DS_tbl_TRUCK2, "tbl_TRUCK").EndCurrentEdit()
                            Dim dsEdited As New DS_tbl_TRUCK
                            dsEdited = DS_tbl_TRUCK2.GetChanges()
                            If (dsEdited IsNot Nothing) Then
                                Try
                                    If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                                    DA_tbl_TRUCK.Update(dsEdited)
                                    DS_tbl_TRUCK2.Merge(dsEdited)
                                    DS_tbl_TRUCK2.AcceptChanges()
                                Catch ex As Exception
                                    AppendSB(Me.Name.ToString & ": Save ")
                                    AppendSB("Message: " & ex.Message)
                                    AppendSB("Stack: " & ex.StackTrace)
                                    LogGSB()
                                    Throw ex
                                Finally
                                    If Not KeepDBConnectionOpen Then OleDbConnection1.Close()
                                End Try
                            End If
                    End Select
                    If DBLockedRetry > 0 Then
                        AppendSB("Lock Resolved, Access Success")
                    End If
                    DBLocked = False
                Catch ex As Exception
                    ' Lock failures are retried; any other failure is logged, rethrown and
                    ' reported by the outer Catch.
                    If DBException(ex.Message.ToString) Then
                        'The Database is Locked
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            ' Reached after five consecutive lock failures. No clears
                            ' DBLockedProceed so the method returns False; Yes restarts the count
                            ' at zero.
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
                            Threading.Thread.Sleep(1000)
                        End If
                        If DBLockedProceed = True Then
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            ' Blocks this thread until DBLockedPause is False, then sets it True
                            ' again for the next retry.
                            While DBLockedPause = True
                            End While
                            DBLockedPause = True
                        End If
                    Else
                        'The Database has another issue, not locked
                        AppendSB(Me.Name.ToString & ": Save_tbl_TRUCK")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw ex
                    End If
                Finally
                    If Not KeepDBConnectionOpen Then OleDbConnection1.Close()
                End Try
            End While
            ' Skipped when an exception left the loop, so DBLocked then stays False.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Save_tbl_TRUCK")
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
            If Not KeepDBConnectionOpen Then OleDbConnection1.Close()
        End Try
        Save_tbl_TRUCK = False
        ' False after a No answer or a non-lock error; True after a completed save or when there
        ' were no changes.
        If DBLockedProceed = True Then
            Save_tbl_TRUCK = True
        Else
            Save_tbl_TRUCK = False
        End If
    End Function
#End Region

End Class
