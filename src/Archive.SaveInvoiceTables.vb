' Loads truck rows and saves impound, transport and dispatch changes through OLE DB data adapters,
' each time against one of two dataset instances picked by parDSID. Every method wraps its
' database work in the same retry loop, driven by form fields shared between the methods: DBLocked
' keeps the loop running, DBLockedRetry counts locked attempts, DBLockedProceed becomes the
' result, DBLockedFail marks a give-up, and DBLockedPause gates each retry. Failures for which
' DBException returns True are treated as a locked database and retried, with a yes/no prompt
' after five attempts. Other errors are logged through AppendSB and LogGSB, rethrown to an outer
' handler that shows them in a message box, and turned into a failed result. The connection is
' opened on demand and closed after each attempt unless KeepDBConnectionOpen is set.
Imports System.Data.OleDb

Partial Public Class Archive
    Inherits System.Windows.Forms.Form

#Region "Data Read / Write"

    ''' <summary>
    ''' Returns the number of tbl_TRUCK rows loaded into the dataset chosen by parDSID (1 or 2), or
    ''' 0 when the load was abandoned or hit an unexpected error. parWhereClause is appended
    ''' straight after the table name, so it must be empty to load every row, or begin with a space:
    ''' " WHERE X = 1" gives "SELECT &lt;fields&gt; FROM tbl_TRUCK WHERE X = 1".
    ''' </summary>
    Private Function Load_tbl_TRUCK(ByVal parWhereClause As String, ByVal parDSID As Integer) As Integer

        'parDSID is appended to the table name whenever there is more than 1 instance of the DS for this table.

        Try

            ' Resets the shared lock state for this call. DBLocked keeps the loop below running
            ' until an attempt succeeds, the user stops waiting, or an unexpected error is
            ' rethrown.
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            While DBLocked

                Try

                    ' The command text is rebuilt on every pass, so a retry reissues the identical
                    ' query.
                    DA_tbl_TRUCK.SelectCommand.CommandText = "SELECT " & FieldList_tbl_TRUCK() & " FROM tbl_TRUCK" & parWhereClause
                    ' Opened only when closed, because with KeepDBConnectionOpen set the
                    ' connection may still be open from an earlier call.
                    If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                    Select Case parDSID
                        Case 1
                            ' Cleared first so Fill replaces the previous contents instead of
                            ' adding to them.
                            DS_tbl_TRUCK1.Clear()
                            DA_tbl_TRUCK.Fill(DS_tbl_TRUCK1)
                        Case 2
                            DS_tbl_TRUCK2.Clear()
                            DA_tbl_TRUCK.Fill(DS_tbl_TRUCK2)
                    End Select

                    ' DBLockedRetry is non-zero only after an earlier pass hit a lock, so this
                    ' message is logged only when a retry recovered.
                    If DBLockedRetry > 0 Then

                        AppendSB("Lock Resolved, Access Success")

                    End If

                    ' Ends the loop, and is reached only if the fill above did not throw.
                    DBLocked = False

                Catch ex As Exception

                    ' DBException decides from the message text alone whether the failure is a
                    ' lock worth retrying. Anything else goes to the Else branch.
                    If DBException(ex.Message.ToString()) = True Then

                        ' DBLockedRetry starts at 0 and each locked failure adds 1. After five
                        ' failures it is 5, so the sixth failure asks the user instead of retrying
                        ' silently.
                        If DBLockedRetry >= 5 Then

                            AppendSB("Continue to Wait?")

                            ProcessingPause = True
                            ' No ends the loop with DBLockedProceed False, so the method returns
                            ' 0. Yes resets the counter, which gives another five silent retries
                            ' before the next prompt.
                            If MsgBox("Database is still locked, do you wish to wait?", vbYesNo, "TowAdmin Database Locked") = MsgBoxResult.No Then

                                AppendSB("No")

                                DBLockedProceed = False
                                DBLocked = False
                                DBLockedFail = True

                            Else

                                AppendSB("Yes")

                            End If
                            DBLockedRetry = 0
                            ProcessingPause = False
                            ' Waits one second after the prompt before the next attempt.
                            Threading.Thread.Sleep(1000)

                        End If
                        ' Skipped when the user answered No, so the loop exits with DBLocked
                        ' False.
                        If DBLockedProceed = True Then

                            ' The count shown is one-based: a DBLockedRetry of 0 shows "Retry 1 of
                            ' 5".
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")

                            DBLockedRetry += 1
                            ' Spins until DBLockedPause is cleared, then takes it again by setting
                            ' it True before the next pass of the outer loop.
                            While DBLockedPause = True
                                'hold for other processes to release the hold
                            End While
                            DBLockedPause = True

                        End If

                    Else

                        ' Logs the unexpected error and sets the flags to a failed state so the
                        ' result is 0. It then rethrows to the outer Catch, which reports the
                        ' error to the user.
                        AppendSB(Me.Name.ToString() & ": Load_tbl_TRUCK (1)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw ex

                    End If

                Finally

                    ' Runs after every attempt, successful or not, so the connection is not held
                    ' between retries unless KeepDBConnectionOpen is set.
                    If KeepDBConnectionOpen = False Then

                        OleDbConnection1.Close()

                    End If

                End Try

            End While
            ' Returns the shared flags to their starting state for the next caller.
            ' DBLockedProceed is left as it is because the return value depends on it.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0

        Catch ex As Exception

            ' Reached by the rethrown unexpected error or by a failure outside the inner Try. It
            ' logs the error, shows it in a modal box with ProcessingPause and SplashPause raised
            ' while the box is open, then waits a second.
            AppendSB(Me.Name.ToString() & ": Load_tbl_TRUCK (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, vbOKOnly, Me.Text.ToString() & " Error")
            SplashPause = False
            ProcessingPause = False
            Threading.Thread.Sleep(1000)

        Finally

            ' Repeats the inner close for the case where the outer block was entered directly.
            ' Closing an OleDbConnection that is already closed raises no error.
            If KeepDBConnectionOpen = False Then

                OleDbConnection1.Close()

            End If

        End Try

        ' DBLockedProceed is False after the user stopped waiting or an unexpected error was
        ' rethrown. In those cases the count is skipped and 0 is returned.
        If DBLockedProceed = True Then

            ' For a parDSID other than 1 or 2, neither case matches and the function ends without
            ' a Return, which yields the Integer default of 0.
            Select Case parDSID
                Case 1
                    ' The count comes from the form's currency manager for that dataset's
                    ' tbl_TRUCK table, so it reflects the rows just filled.
                    Return Me.BindingContext(DS_tbl_TRUCK1, "tbl_TRUCK").Count
                Case 2
                    Return Me.BindingContext(DS_tbl_TRUCK2, "tbl_TRUCK").Count
            End Select

        Else

            Return 0

        End If

    End Function

    ''' <summary>
    ''' Writes the pending changes in the impound dataset chosen by parDSID back to the database. It
    ''' returns True on success, including when there was nothing to save, and False after a
    ''' duplicate key, a refused lock wait or an unexpected error. It uses the lock retry loop from
    ''' Load_tbl_TRUCK, plus a duplicate-key branch of its own.
    ''' </summary>
    Private Function Save_tbl_IMPOUNDS(ByVal parDSID As Integer) As Boolean

        'parDSID is appended to the table name whenever there is more than 1 instance of the DS for this table.

        Try

            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            While DBLocked

                Try

                    Select Case parDSID

                        Case 1

                            ' Commits any edit still pending in bound controls to the current row,
                            ' so GetChanges below includes it.
                            Me.BindingContext(DS_tbl_IMPOUNDS1, "tbl_IMPOUNDS").EndCurrentEdit()
                            Dim chDS_tbl_IMPOUNDS As New DS_tbl_IMPOUNDS
                            ' GetChanges returns a copy holding only added, modified and deleted
                            ' rows, or Nothing when there are none. In that case no database call
                            ' is made and the attempt counts as a success.
                            chDS_tbl_IMPOUNDS = DS_tbl_IMPOUNDS1.GetChanges
                            If chDS_tbl_IMPOUNDS IsNot Nothing Then

                                Try
                                    If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                                    ' Update sends each changed row's insert, update or delete
                                    ' through the adapter's commands.
                                    DA_tbl_IMPOUNDS.Update(chDS_tbl_IMPOUNDS)
                                    ' Merging the copy back brings any values written into it
                                    ' during Update into the bound dataset. AcceptChanges then
                                    ' marks every row unchanged, so the same changes are not sent
                                    ' again on the next save.
                                    DS_tbl_IMPOUNDS1.Merge(chDS_tbl_IMPOUNDS)
                                    DS_tbl_IMPOUNDS1.AcceptChanges()

                                Catch ex As Exception

                                    AppendSB(Me.Name.ToString() & ": Save Impound")
                                    AppendSB("Message: " & ex.Message)
                                    AppendSB("Stack: " & ex.StackTrace)
                                    LogGSB()
                                    ' Rethrown so the loop's Catch below can classify the error as
                                    ' a duplicate key, a lock, or something else.
                                    Throw ex

                                Finally

                                    If KeepDBConnectionOpen = False Then

                                        OleDbConnection1.Close()

                                    End If

                                End Try

                            End If

                        Case 2

                            ' Same steps as case 1, against the second dataset instance.
                            Me.BindingContext(DS_tbl_IMPOUNDS2, "tbl_IMPOUNDS").EndCurrentEdit()
                            Dim chDS_tbl_IMPOUNDS As New DS_tbl_IMPOUNDS
                            chDS_tbl_IMPOUNDS = DS_tbl_IMPOUNDS2.GetChanges
                            If chDS_tbl_IMPOUNDS IsNot Nothing Then

                                Try
                                    If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                                    DA_tbl_IMPOUNDS.Update(chDS_tbl_IMPOUNDS)
                                    DS_tbl_IMPOUNDS2.Merge(chDS_tbl_IMPOUNDS)
                                    DS_tbl_IMPOUNDS2.AcceptChanges()

                                Catch ex As Exception

                                    AppendSB(Me.Name.ToString() & ": Save Impound")
                                    AppendSB("Message: " & ex.Message)
                                    AppendSB("Stack: " & ex.StackTrace)
                                    LogGSB()
                                    Throw ex

                                Finally

                                    If KeepDBConnectionOpen = False Then

                                        OleDbConnection1.Close()

                                    End If

                                End Try

                            End If

                    End Select

                    If DBLockedRetry > 0 Then

                        AppendSB("Lock Resolved, Access Success")

                    End If

                    DBLocked = False

                Catch ex As Exception

                    ' Duplicates are detected from the message text with Like patterns. The
                    ' uppercase pattern is listed separately because Like compares
                    ' case-sensitively unless Option Compare Text is in effect.
                    If ex.Message Like "*primary key*" Or ex.Message Like "*unique*" Or ex.Message Like "*Violation of PRIMARY KEY constraint*" Then

                        ProcessingPause = True
                        ' For a duplicate invoice number the user is told, the loop ends without a
                        ' retry, and the method returns False. DBLockedFail stays False here,
                        ' unlike on the lock-refusal and unexpected-error paths.
                        MsgBox("This Invoice Number already exists in the Database", vbOKOnly, "Duplicate Invoice Number")
                        ProcessingPause = False
                        Threading.Thread.Sleep(1000)
                        DBLockedProceed = False
                        DBLocked = False
                        ' This branch is the only place in these methods that sets ShowNext.
                        ShowNext = False
                        Select Case parDSID
                            Case 1
                                ' Cancels the current edit on the binding for the dataset chosen
                                ' by parDSID.
                                Me.BindingContext(DS_tbl_IMPOUNDS1, "tbl_IMPOUNDS").CancelCurrentEdit()
                            Case 2
                                Me.BindingContext(DS_tbl_IMPOUNDS2, "tbl_IMPOUNDS").CancelCurrentEdit()
                        End Select

                    ElseIf DBException(ex.Message.ToString()) = True Then

                        ' Lock handling matches Load_tbl_TRUCK: five silent retries, then a yes/no
                        ' prompt that either resets the count or ends the loop with a False
                        ' result.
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
                            DBLockedRetry = 0
                            ProcessingPause = False
                            Threading.Thread.Sleep(1000)

                        End If
                        If DBLockedProceed = True Then

                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")

                            DBLockedRetry += 1
                            While DBLockedPause = True
                                'hold for other processes to release the hold
                            End While
                            DBLockedPause = True

                        End If

                    Else

                        ' When the failure came from the update, the inner Catch has already
                        ' logged "Save Impound". This entry is tagged "(2)" so the second log line
                        ' for the same exception can be told apart.
                        AppendSB(Me.Name.ToString() & ": Save Impound (2)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw ex

                    End If

                Finally

                    If KeepDBConnectionOpen = False Then

                        OleDbConnection1.Close()

                    End If

                End Try

            End While
            ' Clears the shared retry state again so the next call to any of these methods starts
            ' from the same values.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0

        Catch ex As Exception

            ' DBLockedProceed was set False before the rethrow, so after this message box the
            ' method returns False.
            AppendSB(Me.Name.ToString() & ": Save Impound (3)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, vbOKOnly, Me.Text.ToString() & " Error")
            SplashPause = False
            ProcessingPause = False
            Threading.Thread.Sleep(1000)

        Finally

            If KeepDBConnectionOpen = False Then

                OleDbConnection1.Close()

            End If

        End Try

        ' The result is DBLockedProceed: True after a completed save or an empty change set, False
        ' on every abandoned path.
        If DBLockedProceed = True Then
            Return True
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' Saves transport changes in the same way as Save_tbl_IMPOUNDS, but without the duplicate-key
    ''' branch. A key violation here goes to DBException and, unless that reports a lock, is handled
    ''' as an unexpected error.
    ''' </summary>
    Private Function Save_tbl_TRANSPORTS(ByVal parDSID As Integer) As Boolean

        'parDSID is appended to the table name whenever there is more than 1 instance of the DS for this table.

        Try

            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            While DBLocked

                Try

                    Select Case parDSID

                        Case 1

                            ' Pending edits must be committed to the row before GetChanges, or the
                            ' last field typed would not be saved.
                            Me.BindingContext(DS_tbl_TRANSPORTS1, "tbl_TRANSPORTS").EndCurrentEdit()
                            Dim chDS_tbl_TRANSPORTS As New DS_tbl_TRANSPORTS
                            ' Nothing here means no rows changed, which still counts as a
                            ' successful save.
                            chDS_tbl_TRANSPORTS = DS_tbl_TRANSPORTS1.GetChanges
                            If chDS_tbl_TRANSPORTS IsNot Nothing Then

                                Try
                                    If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                                    DA_tbl_TRANSPORTS.Update(chDS_tbl_TRANSPORTS)
                                    ' The merge and AcceptChanges run only after Update succeeds.
                                    ' If Update throws, the bound dataset keeps its pending
                                    ' changes for the next attempt.
                                    DS_tbl_TRANSPORTS1.Merge(chDS_tbl_TRANSPORTS)
                                    DS_tbl_TRANSPORTS1.AcceptChanges()

                                Catch ex As Exception

                                    AppendSB(Me.Name.ToString() & ": Save Transport")
                                    AppendSB("Message: " & ex.Message)
                                    AppendSB("Stack: " & ex.StackTrace)
                                    LogGSB()
                                    Throw ex

                                Finally

                                    If KeepDBConnectionOpen = False Then

                                        OleDbConnection1.Close()

                                    End If

                                End Try

                            End If

                        Case 2

                            ' Second dataset instance, handled exactly like case 1.
                            Me.BindingContext(DS_tbl_TRANSPORTS2, "tbl_TRANSPORTS").EndCurrentEdit()
                            Dim chDS_tbl_TRANSPORTS As New DS_tbl_TRANSPORTS
                            chDS_tbl_TRANSPORTS = DS_tbl_TRANSPORTS2.GetChanges
                            If chDS_tbl_TRANSPORTS IsNot Nothing Then

                                Try
                                    If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                                    DA_tbl_TRANSPORTS.Update(chDS_tbl_TRANSPORTS)
                                    DS_tbl_TRANSPORTS2.Merge(chDS_tbl_TRANSPORTS)
                                    DS_tbl_TRANSPORTS2.AcceptChanges()

                                Catch ex As Exception

                                    AppendSB(Me.Name.ToString() & ": Save Transport")
                                    AppendSB("Message: " & ex.Message)
                                    AppendSB("Stack: " & ex.StackTrace)
                                    LogGSB()
                                    Throw ex

                                Finally

                                    If KeepDBConnectionOpen = False Then

                                        OleDbConnection1.Close()

                                    End If

                                End Try

                            End If

                    End Select

                    If DBLockedRetry > 0 Then

                        AppendSB("Lock Resolved, Access Success")

                    End If

                    DBLocked = False

                Catch ex As Exception

                    ' No duplicate-key check precedes this, so only locks are retried and
                    ' everything else is treated as unexpected.
                    If DBException(ex.Message.ToString()) = True Then

                        ' Prompts the user on the sixth consecutive locked failure, then either
                        ' starts a fresh count of five or gives up with a False result.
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
                            DBLockedRetry = 0
                            ProcessingPause = False
                            Threading.Thread.Sleep(1000)

                        End If
                        If DBLockedProceed = True Then

                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")

                            DBLockedRetry += 1
                            While DBLockedPause = True
                                'hold for other processes to release the hold
                            End While
                            DBLockedPause = True

                        End If

                    Else

                        ' The flags are set to a failed state before the rethrow so that the outer
                        ' handler's path ends in a False return.
                        AppendSB(Me.Name.ToString() & ": Save Transport (1)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw ex

                    End If

                Finally

                    If KeepDBConnectionOpen = False Then

                        OleDbConnection1.Close()

                    End If

                End Try

            End While
            ' Puts the shared lock fields back to their idle values after the loop.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0

        Catch ex As Exception

            ' Shows the error and stack trace to the user while ProcessingPause and SplashPause
            ' are raised, then pauses one second.
            AppendSB(Me.Name.ToString() & ": Save Transport (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, vbOKOnly, Me.Text.ToString() & " Error")
            SplashPause = False
            ProcessingPause = False
            Threading.Thread.Sleep(1000)

        Finally

            If KeepDBConnectionOpen = False Then

                OleDbConnection1.Close()

            End If

        End Try

        ' True once the loop finished through a successful pass, False after the user gave up
        ' waiting or an error was rethrown.
        If DBLockedProceed = True Then
            Return True
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' Saves dispatch changes with the same steps and retry loop as Save_tbl_TRANSPORTS, against
    ''' the dataset instance chosen by parDSID.
    ''' </summary>
    Private Function Save_tbl_DISPATCH(ByVal parDSID As Integer) As Boolean

        'parDSID is appended to the table name whenever there is more than 1 instance of the DS for this table.

        Try

            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            While DBLocked

                Try

                    Select Case parDSID

                        Case 1

                            ' Ends the current edit so its values are part of the changes sent
                            ' below.
                            Me.BindingContext(DS_tbl_DISPATCH1, "tbl_DISPATCH").EndCurrentEdit()
                            Dim chDS_tbl_DISPATCH As New DS_tbl_DISPATCH
                            ' Only changed rows are sent. When there are none the database is not
                            ' opened for this attempt.
                            chDS_tbl_DISPATCH = DS_tbl_DISPATCH1.GetChanges
                            If chDS_tbl_DISPATCH IsNot Nothing Then

                                Try
                                    If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                                    DA_tbl_DISPATCH.Update(chDS_tbl_DISPATCH)
                                    ' Merging, then accepting, leaves the bound dataset in sync
                                    ' with what was written and with no rows left marked as
                                    ' changed.
                                    DS_tbl_DISPATCH1.Merge(chDS_tbl_DISPATCH)
                                    DS_tbl_DISPATCH1.AcceptChanges()

                                Catch ex As Exception

                                    AppendSB(Me.Name.ToString() & ": Save Dispatch")
                                    AppendSB("Message: " & ex.Message)
                                    AppendSB("Stack: " & ex.StackTrace)
                                    LogGSB()
                                    Throw ex

                                Finally

                                    If KeepDBConnectionOpen = False Then

                                        OleDbConnection1.Close()

                                    End If

                                End Try

                            End If

                        Case 2

                            ' Second dataset instance, with the same steps as case 1.
                            Me.BindingContext(DS_tbl_DISPATCH2, "tbl_DISPATCH").EndCurrentEdit()
                            Dim chDS_tbl_DISPATCH As New DS_tbl_DISPATCH
                            chDS_tbl_DISPATCH = DS_tbl_DISPATCH2.GetChanges
                            If chDS_tbl_DISPATCH IsNot Nothing Then

                                Try
                                    If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                                    DA_tbl_DISPATCH.Update(chDS_tbl_DISPATCH)
                                    DS_tbl_DISPATCH2.Merge(chDS_tbl_DISPATCH)
                                    DS_tbl_DISPATCH2.AcceptChanges()

                                Catch ex As Exception

                                    AppendSB(Me.Name.ToString() & ": Save Dispatch")
                                    AppendSB("Message: " & ex.Message)
                                    AppendSB("Stack: " & ex.StackTrace)
                                    LogGSB()
                                    Throw ex

                                Finally

                                    If KeepDBConnectionOpen = False Then

                                        OleDbConnection1.Close()

                                    End If

                                End Try

                            End If

                    End Select

                    If DBLockedRetry > 0 Then

                        AppendSB("Lock Resolved, Access Success")

                    End If

                    DBLocked = False

                Catch ex As Exception

                    ' Only failures that DBException reports as a lock are retried here.
                    If DBException(ex.Message.ToString()) = True Then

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
                            DBLockedRetry = 0
                            ProcessingPause = False
                            Threading.Thread.Sleep(1000)

                        End If
                        ' Counts the retry and waits for DBLockedPause to be released before the
                        ' loop tries the save again.
                        If DBLockedProceed = True Then

                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")

                            DBLockedRetry += 1
                            While DBLockedPause = True
                                'hold for other processes to release the hold
                            End While
                            DBLockedPause = True

                        End If

                    Else

                        ' Logged with the "(2)" tag, separate from the inner "Save Dispatch"
                        ' entry, then rethrown to the outer handler.
                        AppendSB(Me.Name.ToString() & ": Save Dispatch (2)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw ex

                    End If

                Finally

                    If KeepDBConnectionOpen = False Then

                        OleDbConnection1.Close()

                    End If

                End Try

            End While
            ' Restores DBLocked, DBLockedPause and DBLockedRetry to their starting values for the
            ' next caller.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0

        Catch ex As Exception

            ' Reports any error that reached this level to the user, after which the method
            ' returns False if the error came from the rethrow.
            AppendSB(Me.Name.ToString() & ": Save Dispatch (3)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, vbOKOnly, Me.Text.ToString() & " Error")
            SplashPause = False
            ProcessingPause = False
            Threading.Thread.Sleep(1000)

        Finally

            If KeepDBConnectionOpen = False Then

                OleDbConnection1.Close()

            End If

        End Try

        ' The boolean result mirrors DBLockedProceed as it stood when the loop ended.
        If DBLockedProceed = True Then
            Return True
        Else
            Return False
        End If

    End Function

#End Region

End Class
