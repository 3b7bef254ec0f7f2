' Loads template rows from four database tables into typed datasets, and saves pending edits in
' two datasets back to the database, all through the shared OleDbConnection1. Each method wraps
' its work in the same retry loop. A failure that DBException accepts as a lock is retried after a
' wait on DBLockedPause, and after five lock failures in a row the user is asked whether to keep
' waiting. Any other failure is logged through AppendSB and LogGSB, rethrown to the method's outer
' handler and shown in a message box, so no exception leaves these methods. The form fields
' DBLocked, DBLockedRetry, DBLockedProceed, DBLockedFail and DBLockedPause are shared by every
' method here and reset at each start, so calls must not overlap; afterwards DBLockedFail and
' DBLockedProceed report whether the call gave up.
Partial Public Class BulkUpdates
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills DS_tbl_TEMPLATE_TRANSPORTS1 with the columns from FieldList_tbl_TEMPLATE_TRANSPORTS.
    ''' WhereClause is appended right after the table name, so it must be empty or begin with a
    ''' space: " WHERE X = 3" gives "SELECT … FROM tbl_TEMPLATE_TRANSPORTS WHERE X = 3".
    ''' </summary>
    Private Sub Load_tbl_TEMPLATE_TRANSPORTS(ByVal WhereClause As String)
        Try
            ' Resets the shared lock state for this call: no retries yet and proceeding allowed.
            ' DBLocked is True so the loop runs at least once, and no failure is recorded.
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            ' Each pass makes one full attempt. Only a success, the user declining to wait, or a
            ' non-lock error sets DBLocked False and ends the loop.
            Do While DBLocked = True
                Try
                    'Retrieve the rows from the database
                    OleDbSelectCommand5.CommandText = "SELECT " & FieldList_tbl_TEMPLATE_TRANSPORTS() & " FROM tbl_TEMPLATE_TRANSPORTS" & WhereClause
                    ' Clearing first means rows from an earlier load or from a half-finished
                    ' attempt do not stay beside the new result.
                    DS_tbl_TEMPLATE_TRANSPORTS1.Clear()
                    ' The connection is opened only when it is closed. The Finally below closes it
                    ' after every pass, whether the pass succeeded or failed.
                    If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                    DA_tbl_TEMPLATE_TRANSPORTS.Fill(DS_tbl_TEMPLATE_TRANSPORTS1)
                    ' Logged only when at least one earlier pass hit a lock, so the status trail
                    ' shows that the lock cleared.
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
                Catch ex As Exception
                    ' DBException decides from the message text alone whether the error counts as
                    ' a lock. True takes the retry path; False takes the log-and-rethrow path.
                    If DBException(ex.Message.ToString) = True Then
                        ' Trace: lock failures one to five log "Retry 1 of 5" through "Retry 5 of
                        ' 5" and leave DBLockedRetry at 5. The sixth failure reaches this prompt.
                        ' Yes resets the count to 0 and logs "Retry 1 of 5" again; No stops the
                        ' loop with DBLockedFail True.
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ' ProcessingPause is held True only while the Yes/No box is open.
                            ProcessingPause = True
                            If MsgBox("Database is still locked, do you wish to wait?", vbYesNo, "TowAdmin Database Locked") = vbNo Then
                                AppendSB("No")
                                DBLockedProceed = False
                                DBLocked = False
                                DBLockedFail = True
                            Else
                                AppendSB("Yes")
                            End If
                            ' Reset on both answers. After a No it has no further effect, because
                            ' DBLocked is already False and the loop ends.
                            DBLockedRetry = 0
                            ProcessingPause = False
                        End If
                        ' Skipped after a No, so no retry message or pause follows the user's
                        ' refusal.
                        If DBLockedProceed = True Then
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            DBLockedRetry = DBLockedRetry + 1
                            ' Spins until DBLockedPause turns False, then sets it True again so
                            ' the next retry waits for another release. Nothing in this method
                            ' bounds how long the spin lasts.
                            Do While DBLockedPause = True : Loop
                            DBLockedPause = True
                        End If
                    Else
                        ' A non-lock error is logged and marks the call as failed, then rethrown
                        ' to the outer Catch. The Finally still closes the connection before the
                        ' outer handler runs.
                        AppendSB(Me.Name.ToString & ": Load Transport Template")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()

                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw ex
                    End If
                Finally
                    OleDbConnection1.Close()
                End Try
            Loop
            ' Restores DBLocked, DBLockedPause and DBLockedRetry to their starting values, while
            ' DBLockedProceed and DBLockedFail keep this call's outcome. This is reached only when
            ' the loop ends without an exception, so after a rethrown error these three keep the
            ' values they had.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            ' Receives the rethrown non-lock error and anything raised outside the inner Try. The
            ' error is reported, not rethrown, so the caller learns of it only through the flags.
            AppendSB(Me.Name.ToString & ": Load Transport Template (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()

            ' Both pause flags stay True only while the error box is open.
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, vbOKOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        If DBLockedProceed = True Then

        Else

        End If
    End Sub
    ''' <summary>
    ''' Same retry and error flow as Load_tbl_TEMPLATE_TRANSPORTS, filling DS_tbl_TEMPLATE_DISPATCH1
    ''' from tbl_TEMPLATE_DISPATCH. WhereClause has the same leading-space rule.
    ''' </summary>
    Private Sub Load_tbl_TEMPLATE_DISPATCH(ByVal WhereClause As String)
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            Do While DBLocked = True
                Try
                    'Retrieve the rows from the database
                    OleDbSelectCommand6.CommandText = "SELECT " & FieldList_tbl_TEMPLATE_DISPATCH() & " FROM tbl_TEMPLATE_DISPATCH" & WhereClause
                    DS_tbl_TEMPLATE_DISPATCH1.Clear()
                    If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                    DA_tbl_TEMPLATE_DISPATCH.Fill(DS_tbl_TEMPLATE_DISPATCH1)
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
                Catch ex As Exception
                    If DBException(ex.Message.ToString) = True Then
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            If MsgBox("Database is still locked, do you wish to wait?", vbYesNo, "TowAdmin Database Locked") = vbNo Then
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
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            DBLockedRetry = DBLockedRetry + 1
                            Do While DBLockedPause = True : Loop
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Me.Name.ToString & ": Load Dispatch Template")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()

                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw ex
                    End If
                Finally
                    OleDbConnection1.Close()
                End Try
            Loop
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Load Dispatch Template (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()

            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, vbOKOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        If DBLockedProceed = True Then

        Else

        End If
    End Sub

    ''' <summary>
    ''' Same flow as Load_tbl_TEMPLATE_TRANSPORTS, reading tbl_TEMPLATE_CHARGES_IMPOUND into
    ''' DS_tbl_TEMPLATE_CHARGES_IMPOUND1. WhereClause must again be empty or start with a space.
    ''' </summary>
    Private Sub Load_tbl_TEMPLATE_CHARGES_IMPOUND(ByVal WhereClause As String)
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            Do While DBLocked = True
                Try
                    'Retrieve the rows from the database
                    DA_tbl_TEMPLATE_CHARGES_IMPOUND.SelectCommand.CommandText = "SELECT " & FieldList_tbl_TEMPLATE_CHARGES_IMPOUND() & " FROM tbl_TEMPLATE_CHARGES_IMPOUND" & WhereClause
                    DS_tbl_TEMPLATE_CHARGES_IMPOUND1.Clear()
                    If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                    DA_tbl_TEMPLATE_CHARGES_IMPOUND.Fill(DS_tbl_TEMPLATE_CHARGES_IMPOUND1)
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
                Catch ex As Exception
                    If DBException(ex.Message.ToString) = True Then
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            If MsgBox("Database is still locked, do you wish to wait?", vbYesNo, "TowAdmin Database Locked") = vbNo Then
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
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            DBLockedRetry = DBLockedRetry + 1
                            Do While DBLockedPause = True : Loop
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Me.Name.ToString & ": Load Impound Charges Template")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()

                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw ex
                    End If
                Finally
                    OleDbConnection1.Close()
                End Try
            Loop
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Load Impound Charges Template (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()

            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, vbOKOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        If DBLockedProceed = True Then

        Else

        End If
    End Sub
    ''' <summary>
    ''' Same flow as Load_tbl_TEMPLATE_TRANSPORTS, reading tbl_TEMPLATE_CHARGES_TRANSPORT into
    ''' DS_tbl_TEMPLATE_CHARGES_TRANSPORT1. The query is set through the adapter's SelectCommand.
    ''' </summary>
    Private Sub Load_tbl_TEMPLATE_CHARGES_TRANSPORT(ByVal WhereClause As String)
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            Do While DBLocked = True
                Try
                    'Retrieve the rows from the database
                    DA_tbl_TEMPLATE_CHARGES_TRANSPORT.SelectCommand.CommandText = "SELECT " & FieldList_tbl_TEMPLATE_CHARGES_TRANSPORT() & " FROM tbl_TEMPLATE_CHARGES_TRANSPORT" & WhereClause
                    DS_tbl_TEMPLATE_CHARGES_TRANSPORT1.Clear()
                    If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                    DA_tbl_TEMPLATE_CHARGES_TRANSPORT.Fill(DS_tbl_TEMPLATE_CHARGES_TRANSPORT1)
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
                Catch ex As Exception
                    If DBException(ex.Message.ToString) = True Then
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            If MsgBox("Database is still locked, do you wish to wait?", vbYesNo, "TowAdmin Database Locked") = vbNo Then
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
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            DBLockedRetry = DBLockedRetry + 1
                            Do While DBLockedPause = True : Loop
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Me.Name.ToString & ": Load Transport Charges Template")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()

                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw ex
                    End If
                Finally
                    OleDbConnection1.Close()
                End Try
            Loop
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            ' This outer label matches the inner handler's label without a "(2)" suffix, so in the
            ' log the two handlers of this loader read alike.
            AppendSB(Me.Name.ToString & ": Load Transport Charges Template")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()

            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, vbOKOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        If DBLockedProceed = True Then

        Else

        End If
    End Sub

    ''' <summary>
    ''' Writes pending edits in DS_tbl_IMPOUNDS1 to the database through DA_tbl_IMPOUNDS, inside the
    ''' same lock-retry loop as the loaders. When nothing has changed, no connection is opened and
    ''' the pass counts as a success.
    ''' </summary>
    Private Sub Save_tbl_IMPOUNDS()
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            Do While DBLocked = True
                Try
                    ' Commits the edit in progress on the bound controls into the dataset first.
                    ' Without this step, the row being edited would be missing from GetChanges.
                    BindingContext(DS_tbl_IMPOUNDS1, "tbl_IMPOUNDS").EndCurrentEdit()
                    Dim objChanges As New DS_tbl_IMPOUNDS
                    ' GetChanges returns only added, modified and deleted rows, or Nothing when
                    ' there are none, which the next check relies on.
                    objChanges = DS_tbl_IMPOUNDS1.GetChanges
                    If Not objChanges Is Nothing Then
                        Try
                            ' Opened here without a state check, unlike the loaders. Both Finally
                            ' blocks close it; Close on an already closed OleDbConnection raises
                            ' no error.
                            OleDbConnection1.Open()
                            ' Update runs the adapter's insert, update or delete command for each
                            ' changed row in the change set.
                            DA_tbl_IMPOUNDS.Update(objChanges)
                            ' Merging the change set back carries any values the adapter wrote
                            ' into those rows during Update into the main dataset. AcceptChanges
                            ' then marks every row unchanged, so the next save does not send them
                            ' again.
                            DS_tbl_IMPOUNDS1.Merge(objChanges)
                            DS_tbl_IMPOUNDS1.AcceptChanges()
                        Catch ex As Exception
                            AppendSB(Me.Name.ToString & ": Save Impound")
                            AppendSB("Message: " & ex.Message)
                            AppendSB("Stack: " & ex.StackTrace)
                            LogGSB()

                            ' Every error here, lock or not, is logged and then passed to the
                            ' loop's Catch, which sorts it. AcceptChanges was not reached, so a
                            ' retry calls GetChanges again and resends the same rows.
                            Throw ex
                        Finally
                            OleDbConnection1.Close()
                        End Try
                    End If
                    ' Reached both after a successful Update and when there was nothing to save.
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
                Catch ex As Exception
                    If DBException(ex.Message.ToString) = True Then
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            If MsgBox("Database is still locked, do you wish to wait?", vbYesNo, "TowAdmin Database Locked") = vbNo Then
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
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            DBLockedRetry = DBLockedRetry + 1
                            Do While DBLockedPause = True : Loop
                            DBLockedPause = True
                        End If
                    Else
                        ' A non-lock error is logged a second time under the "(1)" label and
                        ' rethrown to the method's outer handler.
                        AppendSB(Me.Name.ToString & ": Save Impound (1)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()

                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw ex
                    End If
                Finally
                    OleDbConnection1.Close()
                End Try
            Loop
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Save Impound (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()

            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, vbOKOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        If DBLockedProceed = True Then

        Else

        End If
    End Sub
    ''' <summary>
    ''' Same save flow as Save_tbl_IMPOUNDS, for DS_tbl_TRANSPORTS1 through DA_tbl_TRANSPORTS.
    ''' </summary>
    Private Sub Save_tbl_TRANSPORTS()
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            Do While DBLocked = True
                Try
                    ' The dataset instance and the table name must match what the form's controls
                    ' are bound to. Otherwise BindingContext returns a different binding manager
                    ' and the pending edit is not committed.
                    BindingContext(DS_tbl_TRANSPORTS1, "tbl_TRANSPORTS").EndCurrentEdit()
                    Dim objChanges As New DS_tbl_TRANSPORTS
                    objChanges = DS_tbl_TRANSPORTS1.GetChanges
                    If Not objChanges Is Nothing Then
                        Try
                            OleDbConnection1.Open()
                            ' Sends the transport change set. On a lock, the rows stay pending and
                            ' the next pass gathers them again.
                            DA_tbl_TRANSPORTS.Update(objChanges)
                            DS_tbl_TRANSPORTS1.Merge(objChanges)
                            DS_tbl_TRANSPORTS1.AcceptChanges()
                        Catch ex As Exception
                            AppendSB(Me.Name.ToString & ": Save Transport")
                            AppendSB("Message: " & ex.Message)
                            AppendSB("Stack: " & ex.StackTrace)
                            LogGSB()

                            Throw ex
                        Finally
                            OleDbConnection1.Close()
                        End Try
                    End If
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
                Catch ex As Exception
                    If DBException(ex.Message.ToString) = True Then
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            If MsgBox("Database is still locked, do you wish to wait?", vbYesNo, "TowAdmin Database Locked") = vbNo Then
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
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            DBLockedRetry = DBLockedRetry + 1
                            Do While DBLockedPause = True : Loop
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Me.Name.ToString & ": Save Transport (1)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()

                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw ex
                    End If
                Finally
                    OleDbConnection1.Close()
                End Try
            Loop
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Save Transport (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()

            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, vbOKOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        If DBLockedProceed = True Then

        Else

        End If
    End Sub

End Class
