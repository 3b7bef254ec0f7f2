' Loads and saves the print-related tables of this form through OleDbConnection1, wrapping each
' fill or update in the same retry loop for a locked database. Each method resets the shared lock
' fields (DBLockedRetry, DBLockedProceed, DBLocked, DBLockedFail), loops while DBLocked is True,
' and passes every exception to DBException to decide whether to retry or give up. After five lock
' failures in a row the user is asked whether to keep waiting. The two PRINT_MGR saves share one
' adapter across two datasets. The config load points the connection at a local database for the
' fill and sets it back to the global settings afterwards.
Imports System.Data
Imports System.Data.OleDb
Imports System.Threading
Imports System.Security.AccessControl
Imports System.Net.Mail
Imports System.Data.SqlClient

Partial Public Class PrintManager
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes pending edits in DS_tbl_PRINT_MGR1 through DA_tbl_PRINT_MGR. Errors are logged and
    ''' shown in a message box instead of being passed to the caller, so callers can only detect a
    ''' failure through DBLockedFail.
    ''' </summary>
    Private Sub Save_tbl_PRINT_MGR1()
        'save and update the  tbl_PRINT_MGR
        Try
            ' These four shared fields must be reset on entry, because an earlier call may have
            ' left DBLockedFail True or DBLockedProceed False.
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            Do While DBLocked
                Try
                    ' Commits any edit still open in bound controls to the current row; without
                    ' it, a value the user is still typing would not show up in GetChanges.
                    Me.BindingContext(DS_tbl_PRINT_MGR1, "tbl_PRINT_MGR").EndCurrentEdit()
                    Dim changes As New DS_tbl_PRINT_MGR
                    'get the changes first
                    changes = DS_tbl_PRINT_MGR1.GetChanges
                    Dim ErrMsg As System.Exception
                    ' GetChanges returns Nothing when no row was added, changed or deleted, so an
                    ' unchanged dataset skips the database and still counts as a success.
                    If Not changes Is Nothing Then
                        Try
                            OleDbConnection1.Open()
                            ' Only the changed rows are sent to the adapter, not the whole
                            ' dataset.
                            DA_tbl_PRINT_MGR.Update(changes)
                            ' Merging the updated copy back carries any values the adapter set on
                            ' those rows into the bound dataset, and AcceptChanges then marks
                            ' every row unchanged so the next save does not send it again.
                            DS_tbl_PRINT_MGR1.Merge(changes)
                            DS_tbl_PRINT_MGR1.AcceptChanges()
                        Catch ErrMsg
                            AppendSB(Me.Name.ToString & ": Save PrintMGR1 (1)")
                            AppendSB("Message: " & ErrMsg.Message)
                            AppendSB("Stack: " & ErrMsg.StackTrace)
                            LogGSB()
                            ' The rethrow hands the error to the outer Catch below, which decides
                            ' whether it is a lock to retry or a real failure.
                            Throw ErrMsg
                        Finally
                            ' The connection is closed here and again in the outer Finally;
                            ' closing an already closed OleDbConnection does nothing, so both
                            ' paths leave it closed before the next attempt.
                            OleDbConnection1.Close()
                        End Try
                    End If
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    ' Clearing DBLocked is the only way a successful attempt ends the loop.
                    DBLocked = False
                Catch ex As Exception
                    If DBException(ex.Message.ToString) Then
                        ' DBLockedRetry counts 0 to 5. Five lock failures in a row take it to 5,
                        ' so the sixth failure reaches this prompt. Answering Yes resets the count
                        ' to 0 and starts another five retries. Answering No ends the loop with
                        ' DBLockedFail set.
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            ' ProcessingPause stays True while this modal prompt is open and is
                            ' cleared once the user answers.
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

                        ' DBLockedProceed is False only after a No answer, so a declined wait
                        ' skips the retry message and the pause.
                        If DBLockedProceed Then
                            ' The message shows the next attempt number, so on the first lock it
                            ' reads "Retry 1 of 5" before the count moves to 1.
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            DBLockedRetry = DBLockedRetry + 1
                            ' Blocks until DBLockedPause becomes False, then sets it True again so
                            ' the next retry waits again.
                            Do While DBLockedPause
                            Loop
                            DBLockedPause = True
                        End If
                    Else
                        ' Any error that DBException does not treat as a lock is logged once and
                        ' ends the loop with DBLockedFail True; it is not rethrown.
                        AppendSB(Me.Name.ToString & ": Save PrintMGR1 (2)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                    End If
                Finally
                    OleDbConnection1.Close()
                End Try
            Loop
            ' Restores the shared lock fields to their resting values for the next caller. This
            ' step is skipped when the outer Catch runs.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            ' Reached only by errors raised outside the inner retry handler.
            AppendSB(Me.Name.ToString & ": Save PrintMGR1 (3)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, vbOKOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
    End Sub

    ''' <summary>
    ''' Same save-and-retry flow as Save_tbl_PRINT_MGR1, but for DS_tbl_PRINT_MGR2. It reuses
    ''' DA_tbl_PRINT_MGR, so the adapter's commands apply to both datasets.
    ''' </summary>
    Private Sub Save_tbl_PRINT_MGR2()
        'save and update the  tbl_PRINT_MGR
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            Do While DBLocked
                Try
                    ' Must run before GetChanges so that edits in controls bound to this second
                    ' dataset are included.
                    Me.BindingContext(DS_tbl_PRINT_MGR2, "tbl_PRINT_MGR").EndCurrentEdit()
                    Dim changes As New DS_tbl_PRINT_MGR
                    'get the changes first
                    changes = DS_tbl_PRINT_MGR2.GetChanges
                    Dim ErrMsg As System.Exception
                    ' Nothing here means no pending changes, so the database is not opened.
                    If Not changes Is Nothing Then
                        Try
                            OleDbConnection1.Open()
                            DA_tbl_PRINT_MGR.Update(changes)
                            DS_tbl_PRINT_MGR2.Merge(changes)
                            ' After the merge, AcceptChanges clears the row states so an immediate
                            ' second save finds no changes.
                            DS_tbl_PRINT_MGR2.AcceptChanges()
                        Catch ErrMsg
                            AppendSB(Me.Name.ToString & ": Save PrintMGR2 (1)")
                            AppendSB("Message: " & ErrMsg.Message)
                            AppendSB("Stack: " & ErrMsg.StackTrace)
                            LogGSB()
                            Throw ErrMsg
                        Finally
                            OleDbConnection1.Close()
                        End Try
                    End If
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
                Catch ex As Exception
                    If DBException(ex.Message.ToString) Then
                        ' The same five-attempt threshold and Yes/No prompt as the first save.
                        ' Each Yes grants five more attempts.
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

                        ' The pause and the higher count apply only while the user has not
                        ' declined to wait.
                        If DBLockedProceed Then
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            DBLockedRetry = DBLockedRetry + 1
                            Do While DBLockedPause
                            Loop
                            DBLockedPause = True
                        End If
                    Else
                        ' A non-lock error is logged under the "PrintMGR2 (2)" tag and stops the
                        ' loop without being passed on.
                        AppendSB(Me.Name.ToString & ": Save PrintMGR2 (2)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                    End If
                Finally
                    OleDbConnection1.Close()
                End Try
            Loop
            ' Resets the shared flags so the next save or load starts from a locked-and-paused
            ' state.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Save PrintMGR2 (3)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, vbOKOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
    End Sub

    ''' <summary>
    ''' Fills DS_tbl_TEMPLATE_PRINT_SET1 using the SQL text passed in MyCmdText, with the same lock
    ''' retry loop. Errors are logged and shown rather than raised.
    ''' </summary>
    Private Sub Load_tbl_TEMPLATE_PRINT_SET(ByVal MyCmdText As String)
        'load the  DS

        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            Do While DBLocked
                Try
                    ' MyCmdText replaces OleDbSelectCommand2's text on every attempt, so a retry
                    ' runs the same query.
                    OleDbSelectCommand2.CommandText = MyCmdText
                    ' Clearing first stops rows from an earlier load, or from a failed attempt,
                    ' from mixing with this fill.
                    DS_tbl_TEMPLATE_PRINT_SET1.Clear()
                    ' Opens only if closed. The Finally below closes it after each attempt, so
                    ' every retry starts with a fresh open.
                    If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                    DA_tbl_TEMPLATE_PRINT_SET.Fill(DS_tbl_TEMPLATE_PRINT_SET1)
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
                Catch ex As Exception
                    If DBException(ex.Message.ToString) Then
                        ' As in the saves, the sixth lock failure in a row asks the user. Yes
                        ' resets the count to 0, and No ends the loop with DBLockedFail True.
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

                        ' Skipped after a No answer, so a declined wait leaves at once without
                        ' pausing.
                        If DBLockedProceed Then
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            DBLockedRetry = DBLockedRetry + 1
                            Do While DBLockedPause
                            Loop
                            DBLockedPause = True
                        End If
                    Else
                        ' A non-lock failure is logged and ends the loop. The dataset stays
                        ' cleared and may be partly filled.
                        AppendSB(Me.Name.ToString & ": Load Print Set Template (1)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                    End If
                Finally
                    OleDbConnection1.Close()
                End Try
            Loop
            ' Shared lock flags are returned to their resting values once the loop has ended
            ' normally.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Load Print Set Template (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, vbOKOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
    End Sub

    ''' <summary>
    ''' Saves pending print-log rows with the same retry loop. Unlike the other methods here, a
    ''' final failure is only logged, with no message box.
    ''' </summary>
    Private Sub Save_tbl_PRINT_LOG()
        'save and update the  DS
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            Do While DBLocked
                Try
                    ' Pushes any open edit on the bound print-log row into the dataset before
                    ' changes are collected.
                    Me.BindingContext(DS_tbl_PRINT_LOG1, "tbl_PRINT_LOG").EndCurrentEdit()
                    Dim changes As New DS_tbl_PRINT_LOG
                    changes = DS_tbl_PRINT_LOG1.GetChanges
                    If Not changes Is Nothing Then
                        Try
                            OleDbConnection1.Open()
                            ' Update, Merge and AcceptChanges run in that order, so rows are
                            ' marked unchanged only after the adapter call succeeds.
                            DA_tbl_PRINT_LOG.Update(changes)
                            DS_tbl_PRINT_LOG1.Merge(changes)
                            DS_tbl_PRINT_LOG1.AcceptChanges()
                        Catch EX2 As Exception
                            ' The inner handler rethrows at once without logging, so a failed
                            ' update is first reported by the outer handler's lock check.
                            Throw EX2
                        Finally
                            OleDbConnection1.Close()
                        End Try
                    End If
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
                Catch ex As Exception
                    If DBException(ex.Message.ToString) Then
                        ' A sixth consecutive lock failure triggers the wait prompt, as in the
                        ' other methods.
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

                        ' While the user keeps waiting, each lock failure adds one to the count
                        ' and pauses on DBLockedPause.
                        If DBLockedProceed Then
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            DBLockedRetry = DBLockedRetry + 1
                            Do While DBLockedPause
                            Loop
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Me.Name.ToString & ": SavePrintLog (1)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        ' Unlike the PRINT_MGR saves, this rethrow sends a non-lock error to the
                        ' outer Catch, so it is logged twice: as "(1)" here and "(2)" there.
                        Throw ex
                    End If
                Finally
                    OleDbConnection1.Close()
                End Try
            Loop
            ' These resets are skipped when the non-lock rethrow above is taken.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            ' Logs only; the caller does not see the exception.
            AppendSB(Me.Name.ToString & ": SavePrintLog (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
        End Try
    End Sub

    ''' <summary>
    ''' Fills DS_tbl_PRINT_CONFIG1 from a local database with the lock retry loop, then points
    ''' OleDbConnection1 back at the global database settings.
    ''' </summary>
    Private Sub Load_tbl_PRINT_CONFIG()
        'load the  DS
        Try
            ' TempSQLConnection keeps the previous connection string, but the Finally below
            ' rebuilds the string from the global settings instead of using this saved value.
            TempSQLConnection = OleDbConnection1.ConnectionString
            ' Setting ConnectionString needs a closed connection. If it is open on entry, this
            ' line throws into the outer Catch, and the Finally still restores the global string.
            OleDbConnection1.ConnectionString = SetConnectionString("MDE", "", "USELOCAL", False)
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            Do While DBLocked
                Try
                    ' When CheckDBConnection fails, a "Database is in use" exception is thrown. It
                    ' then goes through the same DBException test as a provider error, so it may
                    ' be retried as a lock.
                    If CheckDBConnection(True) Then
                        If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                        ' Cleared right before the fill so a retry does not add rows twice.
                        DS_tbl_PRINT_CONFIG1.Clear()
                        DA_tbl_PRINT_CONFIG.Fill(DS_tbl_PRINT_CONFIG1)
                    Else
                        Dim Msg As New System.Exception("Database is in use; LocalStack:" & Me.Name & ": LoadDS")
                        Throw Msg
                    End If
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
                Catch ex As Exception
                    If DBException(ex.Message.ToString) Then
                        ' The same five-attempt threshold and prompt apply to the local database.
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

                        If DBLockedProceed Then
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            DBLockedRetry = DBLockedRetry + 1
                            Do While DBLockedPause
                            Loop
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Me.Name.ToString & ": xxx")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        ' The non-lock error is rethrown, so it is logged here, logged again by
                        ' the outer Catch, and then shown to the user.
                        Throw ex
                    End If
                Finally
                    ' Closing after each attempt leaves the connection closed, which the restore
                    ' in the outer Finally needs.
                    OleDbConnection1.Close()
                End Try
            Loop
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": xxx")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, vbOKOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        Finally
            ' Runs on success and on every failure path, so later methods in this class use the
            ' global database even if the config load failed.
            OleDbConnection1.ConnectionString = SetConnectionString(TowAdminGlobal.SQL_DatabaseType, TowAdminGlobal.SQL_ServerName, TowAdminGlobal.SQL_ComputerName, TowAdminGlobal.gvUseArchive)
        End Try
    End Sub

End Class
