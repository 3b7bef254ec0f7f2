' Reads and writes three tables behind this print form through OleDbConnection1, and every method
' wraps its work in the same lock-retry loop. Form-wide flags drive the loop: DBLocked keeps it
' running, DBLockedRetry counts attempts, DBLockedProceed and DBLockedFail record whether the user
' gave up or an error stopped it, and DBLockedPause gates each wait. Errors that DBException
' recognises as locks are retried, and the user is asked after every fifth retry whether to keep
' waiting. Any other error is logged through AppendSB and LogGSB, rethrown, and shown in a message
' box. The print configuration methods point the connection at the local database while they work
' and restore the main connection string afterwards, while the impound and print log methods use
' whatever string the connection already holds.
Partial Public Class PRINT_VIEW
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes pending edits in DS_tbl_IMPOUNDS1 through DA_tbl_IMPOUNDS, retrying while the table
    ''' is locked. Nothing is returned, so callers read DBLockedFail afterwards to learn whether the
    ''' save stopped without writing.
    ''' </summary>
    Private Sub Save_tbl_IMPOUNDS()
        Try
            ' Resets the shared flags so values left by an earlier call cannot end or skip this
            ' loop; DBLocked must start True or the While never runs.
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            While DBLocked = True
                Try
                    Try
                        Me.BindingContext(DS_tbl_IMPOUNDS1, "tbl_IMPOUNDS").EndCurrentEdit()  'Forces end to entry.

                        Dim vDataSetChanges As New DS_tbl_IMPOUNDS
                        ' GetChanges returns Nothing when no row was added, modified or deleted,
                        ' replacing the instance made above; then no connection is opened and the
                        ' attempt counts as a success.
                        vDataSetChanges = DS_tbl_IMPOUNDS1.GetChanges   'Dataset to hold all changes.

                        If Not (vDataSetChanges Is Nothing) Then
                            Try
                                OleDbConnection1.Open()
                                ' Order matters: Update writes the changed rows, Merge copies
                                ' values the adapter set on those rows back into the bound
                                ' dataset, and AcceptChanges marks every row unchanged so the next
                                ' save does not resend them. If Update throws, the later steps are
                                ' skipped and the changes stay pending for the retry.
                                DA_tbl_IMPOUNDS.Update(vDataSetChanges)    'Updates tables in database.
                                DS_tbl_IMPOUNDS1.Merge(vDataSetChanges)    'Apply changes from table to the dataset.
                                DS_tbl_IMPOUNDS1.AcceptChanges()           'Commit all changes.
                            Catch ex As Exception
                                Throw ex
                            Finally
                                ' Closing here leaves the connection closed before a retry calls
                                ' Open again, since Open on an already open connection throws.
                                OleDbConnection1.Close()
                            End Try
                        End If
                        ' A success after at least one lock retry is reported, so the status log
                        ' shows the lock cleared.
                        If DBLockedRetry > 0 Then
                            AppendSB("Lock Resolved, Access Success")
                        End If
                        ' Ends the While loop; reached only when every step above ran without
                        ' throwing.
                        DBLocked = False
                    Catch ex As Exception
                        ' DBException decides from the message text alone whether the error is a
                        ' lock to wait out; anything else takes the Else branch.
                        If DBException(ex.Message.ToString) = True Then    'This is a database exception error.
                            ' After five retries in a row the user chooses. No stops the loop with
                            ' DBLockedFail set; Yes resets the count so five more retries follow.
                            ' For example, the sixth failure sees DBLockedRetry = 5, and after Yes
                            ' the next message reads Retry 1 of 5 again.
                            If DBLockedRetry >= 5 Then
                                AppendSB("Continue to Wait?")
                                ' ProcessingPause is held True only while the question is on
                                ' screen.
                                ProcessingPause = True
                                If MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked") = vbNo Then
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
                                ' The message names the attempt about to run, so with
                                ' DBLockedRetry at 0 it reads Retry 1 of 5 before the count
                                ' becomes 1.
                                AppendSB("Database is Locked, Retry " & (DBLockedRetry + 1).ToString & " of 5 in One Moment...")
                                DBLockedRetry += 1
                                ' The thread spins here doing nothing until DBLockedPause becomes
                                ' False; setting it True right after arms the pause for the next
                                ' retry.
                                While DBLockedPause = True
                                End While
                                DBLockedPause = True
                            End If
                        Else
                            ' Non-lock errors are logged with their stack, stop the loop, and are
                            ' rethrown to the outer handler, which logs them again and shows them
                            ' to the user.
                            AppendSB(Me.Name.ToString & ": xxx")
                            AppendSB("Message: " & ex.Message)
                            AppendSB("Stack: " & ex.StackTrace)
                            LogGSB()
                            DBLockedProceed = False
                            DBLocked = False
                            DBLockedFail = True
                            Throw ex
                        End If
                    End Try
                Finally
                    ' Runs after every attempt, whether it succeeded, will retry or is rethrowing,
                    ' so each pass starts with the connection closed.
                    OleDbConnection1.Close()
                End Try
            End While
            ' Puts the shared flags back to their starting values for the next caller; skipped
            ' when an error leaves through the outer Catch.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": xxx")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ' ProcessingPause and SplashPause are True only while the error dialog is showing.
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, vbOKOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        If DBLockedProceed = True Then
        Else
        End If
    End Sub    'Save_tbl_IMPOUNDS

    ''' <summary>
    ''' Refills DS_tbl_PRINT_CONFIG1 from the local database inside the lock-retry loop, and leaves
    ''' OleDbConnection1 on the main connection string however the method ends.
    ''' </summary>
    Private Sub Load_tbl_PRINT_CONFIG()
        Try
            Try
                ' Switches the shared connection to the local database; the outer Finally switches
                ' it back even if an error escapes before the loop.
                OleDbConnection1.ConnectionString = SetConnectionString("MDE", "", "USELOCAL", False)
                DBLockedRetry = 0
                DBLockedProceed = True
                DBLocked = True
                DBLockedFail = False
                While DBLocked = True
                    Try
                        Try
                            ' Each attempt, including a retry, reads from the local database.
                            OleDbConnection1.ConnectionString = SetConnectionString("MDE", "", "USELOCAL", False)
                            ' The Finally below closes the connection after each attempt, so this
                            ' check normally finds it closed.
                            If (OleDbConnection1.State = ConnectionState.Closed) Then
                                OleDbConnection1.Open()
                            End If
                            ' Clearing first keeps a reload or a retry from adding rows on top of
                            ' those already held.
                            DS_tbl_PRINT_CONFIG1.Clear()
                            DA_tbl_PRINT_CONFIG.Fill(DS_tbl_PRINT_CONFIG1)
                            If DBLockedRetry > 0 Then
                                AppendSB("Lock Resolved, Access Success")
                            End If
                            DBLocked = False
                        Catch ex As Exception
                            If DBException(ex.Message.ToString) = True Then    'This is a database exception error.
                                If DBLockedRetry >= 5 Then
                                    AppendSB("Continue to Wait?")
                                    ProcessingPause = True
                                    If MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked") = vbNo Then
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
                                    AppendSB("Database is Locked, Retry " & (DBLockedRetry + 1).ToString & " of 5 in One Moment...")
                                    DBLockedRetry += 1
                                    While DBLockedPause = True
                                    End While
                                    DBLockedPause = True
                                End If
                            Else
                                AppendSB(Me.Name.ToString & ": Load Print Config (1)")
                                AppendSB("Message: " & ex.Message)
                                AppendSB("Stack: " & ex.StackTrace)
                                LogGSB()
                                DBLockedProceed = False
                                DBLocked = False
                                DBLockedFail = True
                                Throw ex
                            End If
                        End Try
                    Finally
                        OleDbConnection1.Close()
                        ' Restores the main string after each attempt, retries included, so the
                        ' connection is never left on the local database between passes.
                        OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, gvUseArchive)
                    End Try
                End While
                DBLocked = True
                DBLockedPause = True
                DBLockedRetry = 0
            Catch ex As Exception
                ' Lock errors never reach this handler; only errors rethrown from the Else branch,
                ' or thrown by the handling code itself, arrive here.
                AppendSB(Me.Name.ToString & ": Load Print Config (2)")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()
                ProcessingPause = True
                SplashPause = True
                MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, vbOKOnly, Me.Text.ToString & " Error")
                SplashPause = False
                ProcessingPause = False
            End Try
        Finally
            ' Restores the main string one last time, which also covers an error thrown before the
            ' loop starts.
            OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, gvUseArchive)
        End Try
    End Sub    'Load_tbl_PRINT_CONFIG

    ''' <summary>
    ''' Saves pending print configuration edits to the local database inside the lock-retry loop,
    ''' then returns the connection to the main database.
    ''' </summary>
    Private Sub Save_tbl_PRINT_CONFIG()
        Try
            Try
                ' This covers only the first attempt, because the inner Finally restores the main
                ' string after a failed Update.
                OleDbConnection1.ConnectionString = SetConnectionString("MDE", "", "USELOCAL", False)
                DBLockedRetry = 0
                DBLockedProceed = True
                DBLocked = True
                DBLockedFail = False
                While DBLocked = True
                    Try
                        Try
                            Me.BindingContext(DS_tbl_PRINT_CONFIG1, "tbl_PRINT_CONFIG").EndCurrentEdit()  'Forces end to entry.

                            Dim vDataSetChanges As New DS_tbl_PRINT_CONFIG
                            vDataSetChanges = DS_tbl_PRINT_CONFIG1.GetChanges   'Dataset to hold all changes.

                            If Not (vDataSetChanges Is Nothing) Then
                                Try
                                    ' Applied again on every attempt because the inner Finally
                                    ' switched the connection back to the main database after any
                                    ' earlier failed pass.
                                    OleDbConnection1.ConnectionString = SetConnectionString("MDE", "", "USELOCAL", False)
                                    OleDbConnection1.Open()
                                    ' Same order as the impound save: write, merge back, then
                                    ' accept, so pending changes survive a failed Update for the
                                    ' next retry.
                                    DA_tbl_PRINT_CONFIG.Update(vDataSetChanges)    'Updates tables in database.
                                    DS_tbl_PRINT_CONFIG1.Merge(vDataSetChanges)    'Apply changes from table to the dataset.
                                    DS_tbl_PRINT_CONFIG1.AcceptChanges()           'Commit all changes.
                                Catch ex As Exception
                                    Throw ex
                                Finally
                                    OleDbConnection1.Close()
                                    ' Closes the connection and restores the main string whether
                                    ' Update succeeded or threw, before the outer Catch decides
                                    ' whether to retry.
                                    OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, gvUseArchive)
                                End Try
                            End If
                            If DBLockedRetry > 0 Then
                                AppendSB("Lock Resolved, Access Success")
                            End If
                            DBLocked = False
                        Catch ex As Exception
                            If DBException(ex.Message.ToString) = True Then    'This is a database exception error.
                                ' Same five-retry rule as the other methods; a No leaves
                                ' DBLockedFail True for the caller.
                                If DBLockedRetry >= 5 Then
                                    AppendSB("Continue to Wait?")
                                    ProcessingPause = True
                                    If MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked") = vbNo Then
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
                                    AppendSB("Database is Locked, Retry " & (DBLockedRetry + 1).ToString & " of 5 in One Moment...")
                                    DBLockedRetry += 1
                                    While DBLockedPause = True
                                    End While
                                    DBLockedPause = True
                                End If
                            Else
                                ' Errors caught in the loop are tagged (1) and those in the outer
                                ' handler (2), so an error rethrown here appears in the log under
                                ' both tags.
                                AppendSB(Me.Name.ToString & ": Save Print Config (1)")
                                AppendSB("Message: " & ex.Message)
                                AppendSB("Stack: " & ex.StackTrace)
                                LogGSB()
                                DBLockedProceed = False
                                DBLocked = False
                                DBLockedFail = True
                                Throw ex
                            End If
                        End Try
                    Finally
                        ' This Finally only closes the connection; the inner and outer Finally
                        ' blocks restore the connection string.
                        OleDbConnection1.Close()
                    End Try
                End While
                DBLocked = True
                DBLockedPause = True
                DBLockedRetry = 0
            Catch ex As Exception
                AppendSB(Me.Name.ToString & ": Save Print Config (2)")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()
                ProcessingPause = True
                SplashPause = True
                MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, vbOKOnly, Me.Text.ToString & " Error")
                SplashPause = False
                ProcessingPause = False
            End Try
        Finally
            ' Returns the connection to the main database even when no rows changed and the inner
            ' block never switched it.
            OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, gvUseArchive)
        End Try
    End Sub    'Save_tbl_PRINT_CONFIG

    ''' <summary>
    ''' Loads the print log rows selected by the caller's clause into DS_tbl_PRINT_LOG1 and returns
    ''' how many rows the bound list holds, or 0 when the load was abandoned or failed.
    ''' </summary>
    Private Function Load_tbl_PRINT_LOG(parSQLWhereClause As String) As Integer
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            While DBLocked = True
                Try
                    Try
                        ' The clause is appended right after the table name with no space added,
                        ' so it must begin with one, as in " ORDER BY PRINT_LOG_DATE"; an empty
                        ' string loads every row. The text is placed into the SQL unchanged.
                        DA_tbl_PRINT_LOG.SelectCommand.CommandText = "SELECT PRINT_LOG_DATE, PRINT_LOG_ID, PRINT_LOG_INVOICE, PRINT_LOG_REPORT_ID FROM tbl_PRINT_LOG" & parSQLWhereClause
                        ' An already open connection is reused, but the Finally closes it either
                        ' way.
                        If (OleDbConnection1.State = ConnectionState.Closed) Then
                            OleDbConnection1.Open()
                        End If
                        ' Clearing first means the returned count reflects only this fill, not
                        ' earlier loads or failed attempts.
                        DS_tbl_PRINT_LOG1.Clear()
                        DA_tbl_PRINT_LOG.Fill(DS_tbl_PRINT_LOG1)
                        If DBLockedRetry > 0 Then
                            AppendSB("Lock Resolved, Access Success")
                        End If
                        DBLocked = False
                    Catch ex As Exception
                        If DBException(ex.Message.ToString) = True Then    'This is a database exception error.
                            If DBLockedRetry >= 5 Then
                                AppendSB("Continue to Wait?")
                                ProcessingPause = True
                                If MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked") = vbNo Then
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
                                AppendSB("Database is Locked, Retry " & (DBLockedRetry + 1).ToString & " of 5 in One Moment...")
                                DBLockedRetry += 1
                                While DBLockedPause = True
                                End While
                                DBLockedPause = True
                            End If
                        Else
                            AppendSB(Me.Name.ToString & ": LoadPrintLog (1)")
                            AppendSB("Message: " & ex.Message)
                            AppendSB("Stack: " & ex.StackTrace)
                            LogGSB()
                            DBLockedProceed = False
                            DBLocked = False
                            DBLockedFail = True
                            Throw ex
                        End If
                    End Try
                Finally
                    ' Closes after each pass, so a retry reopens the connection through the State
                    ' check above.
                    OleDbConnection1.Close()
                End Try
            End While
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": LoadPrintLog (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, vbOKOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        ' DBLockedProceed is False both after the user stops waiting and after a non-lock error,
        ' so both return 0. Otherwise the count comes from the form's currency manager for the
        ' table, for example 3 after a fill that returned three rows.
        If DBLockedProceed = True Then
            Return BindingContext(DS_tbl_PRINT_LOG1, "tbl_PRINT_LOG").Count
        Else
            Return 0
        End If
    End Function    'Load_tbl_PRINT_LOG

    ''' <summary>
    ''' Writes pending print log rows on the connection's current string inside the same loop;
    ''' nothing is returned, so callers check DBLockedFail.
    ''' </summary>
    Private Sub Save_tbl_PRINT_LOG()
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            While DBLocked = True
                Try
                    Try
                        Me.BindingContext(DS_tbl_PRINT_LOG1, "tbl_PRINT_LOG").EndCurrentEdit()  'Forces end to entry.

                        Dim vDataSetChanges As New DS_tbl_PRINT_LOG
                        vDataSetChanges = DS_tbl_PRINT_LOG1.GetChanges   'Dataset to hold all changes.

                        ' With no pending rows the database is not touched and the loop ends on
                        ' the first pass.
                        If Not (vDataSetChanges Is Nothing) Then
                            Try
                                OleDbConnection1.Open()
                                ' If Update fails, Merge and AcceptChanges are skipped and the
                                ' rows stay pending, so a lock error sends them again on the next
                                ' pass.
                                DA_tbl_PRINT_LOG.Update(vDataSetChanges)    'Updates tables in database.
                                DS_tbl_PRINT_LOG1.Merge(vDataSetChanges)    'Apply changes from table to the dataset.
                                DS_tbl_PRINT_LOG1.AcceptChanges()           'Commit all changes.
                            Catch ex As Exception
                                Throw ex
                            Finally
                                ' Closing here lets the next attempt's Open succeed after a lock.
                                OleDbConnection1.Close()
                            End Try
                        End If
                        If DBLockedRetry > 0 Then
                            AppendSB("Lock Resolved, Access Success")
                        End If
                        DBLocked = False
                    Catch ex As Exception
                        If DBException(ex.Message.ToString) = True Then    'This is a database exception error.
                            ' On Yes the count restarts at 0, so the user is asked again after
                            ' five more failures.
                            If DBLockedRetry >= 5 Then
                                AppendSB("Continue to Wait?")
                                ProcessingPause = True
                                If MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked") = vbNo Then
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
                                AppendSB("Database is Locked, Retry " & (DBLockedRetry + 1).ToString & " of 5 in One Moment...")
                                DBLockedRetry += 1
                                ' The wait ends only when DBLockedPause turns False; it is set
                                ' True again so the next lock pauses as well.
                                While DBLockedPause = True
                                End While
                                DBLockedPause = True
                            End If
                        Else
                            ' A non-lock error marks the save as failed and rethrows so the outer
                            ' handler shows it to the user.
                            AppendSB(Me.Name.ToString & ": SavePrintLog (1)")
                            AppendSB("Message: " & ex.Message)
                            AppendSB("Stack: " & ex.StackTrace)
                            LogGSB()
                            DBLockedProceed = False
                            DBLocked = False
                            DBLockedFail = True
                            Throw ex
                        End If
                    End Try
                Finally
                    OleDbConnection1.Close()
                End Try
            End While
            ' Skipped when an error escapes to the outer Catch, so DBLocked stays False until the
            ' next call resets it.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": SavePrintLog (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ' The pause flags are raised only for the time the error dialog is open.
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, vbOKOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        If DBLockedProceed = True Then
        Else
        End If
    End Sub    'Save_tbl_PRINT_LOG

End Class
