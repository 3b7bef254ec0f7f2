' Writes pending edits from five form-level typed datasets back to the database, each through its
' own OLE DB data adapter and the form's one shared connection. Each save method commits the bound
' control's current edit, takes only the changed rows, opens the connection, runs the adapter
' update on them, merges the result back and accepts changes. All five read and write the same
' form-level flags: DBLocked drives the retry loop, DBLockedRetry counts failed attempts,
' DBLockedProceed and DBLockedFail record whether the user gave up, and DBLockedPause holds the
' wait between attempts. Failures that DBException accepts are retried, with a yes/no prompt after
' every five; any other failure is logged, shown in a message box and not passed to the caller.
Imports System.Data.OleDb
Partial Public Class ReceivePayments
    Inherits System.Windows.Forms.Form

#Region " Database Calls "
#Region " Method: Save "
    ''' <summary>
    ''' Returns True only when there were changed rows and the adapter update finished. It stays
    ''' False when nothing had changed, when the user stops waiting on a lock, and when any other
    ''' error is caught below, so a False result alone does not tell the caller which of these
    ''' happened.
    ''' </summary>
    Private Function Save_tbl_PAYMENTS_RECEIVED() As Boolean

        ' Set first so that every early exit, including the outer catch, leaves the result False.
        Save_tbl_PAYMENTS_RECEIVED = False
        Try
            ' These flags are shared by all the save methods, so each call resets them before its
            ' own loop rather than relying on the values a previous save left behind.
            DBLockedRetry = 0
            DBLockedProceed = True

            DBLocked = True
            DBLockedFail = False
            ' Each pass repeats the whole attempt from the start: end the edit, gather changes,
            ' open, update. The loop ends only when a pass succeeds, the user declines to keep
            ' waiting, or a failure that DBException rejects escapes.
            While DBLocked
                Try
                    ' Pushes any value still being edited in a bound control into the dataset;
                    ' without this, an unfinished edit would not appear in GetChanges and would
                    ' not be saved.
                    Me.BindingContext(DS_tbl_PAYMENTS_RECEIVED1, "tbl_PAYMENTS_RECEIVED").EndCurrentEdit()
                    Dim ds As New DS_tbl_PAYMENTS_RECEIVED
                    ' GetChanges returns Nothing when no row is added, modified or deleted. In
                    ' that case nothing is written, the loop still ends at DBLocked = False, and
                    ' the function returns False.
                    ds = DS_tbl_PAYMENTS_RECEIVED1.GetChanges()
                    If Not ds Is Nothing Then
                        Try
                            ' When the connection check fails, the exception raised here goes
                            ' through the inner catch to the catch at the loop level, where
                            ' DBException decides from the message text whether it counts as a
                            ' lock to retry.
                            If CheckDBConnection(True) Then
                                If Me.OleDbConnection1.State = ConnectionState.Closed Then
                                    Me.OleDbConnection1.Open()
                                End If

                                ' Runs the adapter's insert, update and delete commands against
                                ' the change subset only, not the whole bound dataset.
                                Me.DA_tbl_PAYMENTS_RECEIVED.Update(ds)

                                ' Copies the rows back after the update, so values the update
                                ' wrote into the change subset reach the dataset the form is bound
                                ' to.
                                Me.DS_tbl_PAYMENTS_RECEIVED1.Merge(ds)

                                ' Marks every row unchanged, so the next save's GetChanges does
                                ' not send these rows again.
                                Me.DS_tbl_PAYMENTS_RECEIVED1.AcceptChanges()
                                Save_tbl_PAYMENTS_RECEIVED = True
                            Else
                                Throw New System.Exception("Database is in use; LocalStack:" & Me.Name & ": SaveDS")
                            End If

                        Catch myException As System.Exception
                            ' Rows written before the error are marked unchanged, so a retry
                            ' does not send them again.
                            Me.DS_tbl_PAYMENTS_RECEIVED1.Merge(ds)
                            Throw myException
                        Finally
                            ' The connection is closed after each attempt. The outer Finally
                            ' closes it a second time; closing an already closed OleDbConnection
                            ' has no effect.
                            Me.OleDbConnection1.Close()
                        End Try
                    End If
                    ' DBLockedRetry is above zero only if an earlier pass in this call failed on a
                    ' lock, so this message appears only when a retry succeeded.
                    If DBLockedRetry > 0 Then
                        AppendSB("Lock Resolved, Access Success")
                    End If
                    DBLocked = False
                Catch myException As System.Exception
                    ' Only failures that DBException accepts are retried; every other error is
                    ' logged and rethrown below.
                    If DBException(myException.Message.ToString) Then
                        ' Trace: five lock failures raise DBLockedRetry from 0 to 5. The sixth
                        ' failure meets this test and asks the user. Answering Yes resets the
                        ' count to 0 and allows five more tries before the next prompt.
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            ' Answering No clears DBLocked, so the loop exits without an
                            ' exception: no error dialog is shown and the function returns False,
                            ' with DBLockedFail left True.
                            If MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked") = MsgBoxResult.No Then
                                AppendSB("No")
                                DBLockedProceed = False
                                DBLocked = False
                                DBLockedFail = True
                            Else
                                AppendSB("Yes")
                            End If
                            ' Reset after either answer; on No the loop ends anyway, and on Yes
                            ' the count starts over at 1 of 5.
                            DBLockedRetry = 0
                            ProcessingPause = False
                        End If
                        If DBLockedProceed Then
                            ' The count shown is one higher than DBLockedRetry before the
                            ' increment, so the first retry is reported as 1 of 5.
                            AppendSB("Database is Locked, Retry " & CStr(DBLockedRetry + 1) & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            ' Spins while DBLockedPause is True. Within these methods it is only
                            ' ever set to True, so the wait ends only when its value changes
                            ' outside them.
                            While DBLockedPause
                            End While
                            ' Set back to True so the next failed attempt waits again.
                            DBLockedPause = True
                        End If
                    Else
                        ' An error DBException does not accept is written out here, then rethrown.
                        ' The outer catch writes it out a second time and shows it to the user.
                        AppendSB(Me.Name.ToString & ": Save_tbl_PAYMENTS_RECEIVED")
                        AppendSB("Message: " & myException.Message)
                        AppendSB("Stack: " & myException.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        ' Leaves the While loop at once. The Finally still closes the connection,
                        ' and the outer catch handles the exception, so it never reaches the
                        ' caller.
                        Throw myException
                    End If
                Finally
                    Me.OleDbConnection1.Close()
                End Try
            End While
            ' Puts the shared flags back to their starting values for whichever save runs next. An
            ' exception skips these lines, so DBLockedPause can then keep a False value.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch myException As System.Exception
            AppendSB(Me.Name.ToString & ": Save_tbl_PAYMENTS_RECEIVED")
            AppendSB("Message: " & myException.Message)
            AppendSB("Stack: " & myException.StackTrace)
            LogGSB()
            ' ProcessingPause and SplashPause are raised only while the modal error dialog is open
            ' and are lowered once it is closed.
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & myException.Message & vbCrLf & myException.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        If DBLockedProceed Then
        Else
        End If
    End Function

    ''' <summary>
    ''' Saves the impound payment dataset using the same end-edit, change-subset, update, merge and
    ''' accept sequence with the same lock retry loop. It returns nothing, so a caller can only read
    ''' DBLockedFail to learn whether it gave up.
    ''' </summary>
    Private Sub Save_tbl_PAYMENTS_IMPOUND()

        Try
            DBLockedRetry = 0
            DBLockedProceed = True

            DBLocked = True
            DBLockedFail = False
            While DBLocked
                Try
                    ' Commits the bound control's pending edit on this table first; otherwise
                    ' GetChanges would miss it.
                    Me.BindingContext(DS_tbl_PAYMENTS_IMPOUND1, "tbl_PAYMENTS_IMPOUND").EndCurrentEdit()
                    Dim ds As New DS_tbl_PAYMENTS_IMPOUND
                    ds = DS_tbl_PAYMENTS_IMPOUND1.GetChanges()
                    ' When nothing has changed no connection is opened, and the pass counts as a
                    ' success.
                    If Not ds Is Nothing Then
                        Try
                            If CheckDBConnection(True) Then
                                If Me.OleDbConnection1.State = ConnectionState.Closed Then
                                    Me.OleDbConnection1.Open()
                                End If

                                ' Only the changed rows go to the adapter; the merge and
                                ' AcceptChanges that follow leave the bound dataset with no
                                ' pending changes once the update has gone through.
                                Me.DA_tbl_PAYMENTS_IMPOUND.Update(ds)

                                Me.DS_tbl_PAYMENTS_IMPOUND1.Merge(ds)

                                Me.DS_tbl_PAYMENTS_IMPOUND1.AcceptChanges()
                            Else
                                Throw New System.Exception("Database is in use; LocalStack:" & Me.Name & ": SaveDS")
                            End If

                        Catch myException As System.Exception
                            Me.DS_tbl_PAYMENTS_IMPOUND1.Merge(ds)
                            Throw myException
                        Finally
                            Me.OleDbConnection1.Close()
                        End Try
                    End If
                    If DBLockedRetry > 0 Then
                        AppendSB("Lock Resolved, Access Success")
                    End If
                    DBLocked = False
                Catch myException As System.Exception
                    If DBException(myException.Message.ToString) Then
                        ' The prompt threshold is the same five failed attempts used by the other
                        ' save methods, because they all share DBLockedRetry.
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
                            DBLockedRetry += 1
                            ' Same wait as in the other saves: it depends on DBLockedPause being
                            ' cleared somewhere other than these methods.
                            While DBLockedPause
                            End While
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Me.Name.ToString & ": Save_tbl_PAYMENTS_IMPOUND")
                        AppendSB("Message: " & myException.Message)
                        AppendSB("Stack: " & myException.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        ' Rethrown to the outer catch, which logs it again and shows the error
                        ' dialog instead of passing it on.
                        Throw myException
                    End If
                Finally
                    Me.OleDbConnection1.Close()
                End Try
            End While
            ' Restores the shared flags only after a normal exit from the loop.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch myException As System.Exception
            AppendSB(Me.Name.ToString & ": Save_tbl_PAYMENTS_IMPOUND")
            AppendSB("Message: " & myException.Message)
            AppendSB("Stack: " & myException.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & myException.Message & vbCrLf & myException.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        If DBLockedProceed Then
        Else
        End If
    End Sub

    ''' <summary>
    ''' Saves the transport payment dataset with the same retry loop. The lock prompt, retry count
    ''' and pause flags are shared with the other save methods, so these methods must not run at the
    ''' same time.
    ''' </summary>
    Private Sub Save_tbl_PAYMENTS_TRANSPORT()

        Try
            DBLockedRetry = 0
            DBLockedProceed = True

            DBLocked = True
            DBLockedFail = False
            While DBLocked
                Try
                    Me.BindingContext(DS_tbl_PAYMENTS_TRANSPORT1, "tbl_PAYMENTS_TRANSPORT").EndCurrentEdit()
                    Dim ds As New DS_tbl_PAYMENTS_TRANSPORT
                    ' The change subset is empty (Nothing) when no row has been edited, and then
                    ' the whole update block is skipped.
                    ds = DS_tbl_PAYMENTS_TRANSPORT1.GetChanges()
                    If Not ds Is Nothing Then
                        Try
                            If CheckDBConnection(True) Then
                                If Me.OleDbConnection1.State = ConnectionState.Closed Then
                                    Me.OleDbConnection1.Open()
                                End If

                                ' The adapter writes only the rows in the change subset, which is
                                ' merged back into the bound dataset next.
                                Me.DA_tbl_PAYMENTS_TRANSPORT.Update(ds)

                                Me.DS_tbl_PAYMENTS_TRANSPORT1.Merge(ds)

                                ' Clears the pending state of the bound dataset so a later save
                                ' finds no changes for these rows.
                                Me.DS_tbl_PAYMENTS_TRANSPORT1.AcceptChanges()
                            Else
                                Throw New System.Exception("Database is in use; LocalStack:" & Me.Name & ": SaveDS")
                            End If

                        Catch myException As System.Exception
                            Me.DS_tbl_PAYMENTS_TRANSPORT1.Merge(ds)
                            Throw myException
                        Finally
                            Me.OleDbConnection1.Close()
                        End Try
                    End If
                    If DBLockedRetry > 0 Then
                        AppendSB("Lock Resolved, Access Success")
                    End If
                    DBLocked = False
                Catch myException As System.Exception
                    If DBException(myException.Message.ToString) Then
                        ' As elsewhere: after five lock failures in one run of the loop the user
                        ' is asked whether to keep waiting.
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
                            DBLockedRetry += 1
                            While DBLockedPause
                            End While
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Me.Name.ToString & ": Save_tbl_PAYMENTS_TRANSPORT")
                        AppendSB("Message: " & myException.Message)
                        AppendSB("Stack: " & myException.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        ' Non-lock errors end the loop with DBLockedFail True and reach the outer
                        ' catch rather than the caller.
                        Throw myException
                    End If
                Finally
                    Me.OleDbConnection1.Close()
                End Try
            End While
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch myException As System.Exception
            AppendSB(Me.Name.ToString & ": Save_tbl_PAYMENTS_TRANSPORT")
            AppendSB("Message: " & myException.Message)
            AppendSB("Stack: " & myException.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            ' The message box shows both the exception message and its stack trace, under the
            ' form's title followed by Error.
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & myException.Message & vbCrLf & myException.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        If DBLockedProceed Then
        Else
        End If
    End Sub

    ''' <summary>
    ''' Saves the billing dataset with the same end-edit, change-subset, update, merge and accept
    ''' steps and the same lock handling as the other saves.
    ''' </summary>
    Private Sub Save_tbl_BILLING()

        Try
            DBLockedRetry = 0
            DBLockedProceed = True

            DBLocked = True
            DBLockedFail = False
            While DBLocked
                Try
                    ' Ends the current edit on the bound billing rows so the dataset holds the
                    ' latest values before changes are gathered.
                    Me.BindingContext(DS_tbl_BILLING1, "tbl_BILLING").EndCurrentEdit()
                    Dim ds As New DS_tbl_BILLING
                    ds = DS_tbl_BILLING1.GetChanges()
                    If Not ds Is Nothing Then
                        Try
                            If CheckDBConnection(True) Then
                                If Me.OleDbConnection1.State = ConnectionState.Closed Then
                                    Me.OleDbConnection1.Open()
                                End If

                                ' Sends only the changed billing rows through the adapter over the
                                ' connection opened just above.
                                Me.DA_tbl_BILLING.Update(ds)

                                Me.DS_tbl_BILLING1.Merge(ds)

                                Me.DS_tbl_BILLING1.AcceptChanges()
                            Else
                                Throw New System.Exception("Database is in use; LocalStack:" & Me.Name & ": SaveDS")
                            End If

                        Catch myException As System.Exception
                            Me.DS_tbl_BILLING1.Merge(ds)
                            Throw myException
                        Finally
                            Me.OleDbConnection1.Close()
                        End Try
                    End If
                    If DBLockedRetry > 0 Then
                        AppendSB("Lock Resolved, Access Success")
                    End If
                    DBLocked = False
                Catch myException As System.Exception
                    If DBException(myException.Message.ToString) Then
                        ' Trace: with DBLockedRetry at 5 the user is asked. On Yes it becomes 0,
                        ' the message reads Retry 1 of 5, and then it becomes 1.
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
                            DBLockedRetry += 1
                            While DBLockedPause
                            End While
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Me.Name.ToString & ": Save_tbl_BILLING")
                        AppendSB("Message: " & myException.Message)
                        AppendSB("Stack: " & myException.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        ' This exception leaves the loop and is caught by the outer handler, which
                        ' logs it again and shows a dialog.
                        Throw myException
                    End If
                Finally
                    Me.OleDbConnection1.Close()
                End Try
            End While
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch myException As System.Exception
            AppendSB(Me.Name.ToString & ": Save_tbl_BILLING")
            AppendSB("Message: " & myException.Message)
            AppendSB("Stack: " & myException.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            ' The dialog is modal, so the method does not return until the user dismisses it.
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & myException.Message & vbCrLf & myException.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        If DBLockedProceed Then
        Else
        End If
    End Sub

    ''' <summary>
    ''' Saves the property dataset with the same save steps and shared lock retry state as the other
    ''' four methods. Any error is handled inside it and is not passed to the caller.
    ''' </summary>
    Private Sub Save_tbl_PROPERTY()

        Try
            DBLockedRetry = 0
            DBLockedProceed = True

            DBLocked = True
            DBLockedFail = False
            While DBLocked
                Try
                    ' Ends the pending edit so that rows still being edited in a bound control are
                    ' part of the change subset.
                    Me.BindingContext(DS_tbl_PROPERTY1, "tbl_PROPERTY").EndCurrentEdit()
                    Dim ds As New DS_tbl_PROPERTY
                    ' An unchanged dataset yields Nothing here; no update is attempted and the
                    ' loop ends on the first pass.
                    ds = DS_tbl_PROPERTY1.GetChanges()
                    If Not ds Is Nothing Then
                        Try
                            If CheckDBConnection(True) Then
                                If Me.OleDbConnection1.State = ConnectionState.Closed Then
                                    Me.OleDbConnection1.Open()
                                End If

                                ' Runs the adapter's commands for the changed property rows only.
                                Me.DA_tbl_PROPERTY.Update(ds)

                                Me.DS_tbl_PROPERTY1.Merge(ds)

                                ' After the merge, accepting changes leaves no pending rows, so
                                ' saving again right away writes nothing.
                                Me.DS_tbl_PROPERTY1.AcceptChanges()
                            Else
                                Throw New System.Exception("Database is in use; LocalStack:" & Me.Name & ": SaveDS")
                            End If

                        Catch myException As System.Exception
                            Me.DS_tbl_PROPERTY1.Merge(ds)
                            Throw myException
                        Finally
                            Me.OleDbConnection1.Close()
                        End Try
                    End If
                    If DBLockedRetry > 0 Then
                        AppendSB("Lock Resolved, Access Success")
                    End If
                    DBLocked = False
                Catch myException As System.Exception
                    If DBException(myException.Message.ToString) Then
                        ' The user is prompted only after five failed lock attempts in this call,
                        ' counted in the shared DBLockedRetry.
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
                            DBLockedRetry += 1
                            While DBLockedPause
                            End While
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Me.Name.ToString & ": Save_tbl_PROPERTY")
                        AppendSB("Message: " & myException.Message)
                        AppendSB("Stack: " & myException.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        ' Rethrown after logging; the outer catch then logs it a second time and
                        ' reports it in a message box.
                        Throw myException
                    End If
                Finally
                    Me.OleDbConnection1.Close()
                End Try
            End While
            ' Resets the shared lock flags for the next save; an exception skips this reset.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch myException As System.Exception
            AppendSB(Me.Name.ToString & ": Save_tbl_PROPERTY")
            AppendSB("Message: " & myException.Message)
            AppendSB("Stack: " & myException.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & myException.Message & vbCrLf & myException.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        If DBLockedProceed Then
        Else
        End If
    End Sub
#End Region
#End Region

End Class
