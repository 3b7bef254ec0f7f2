' Loads six tables from the database into their DataSets. Each loader builds a SELECT from its
' field list plus a clause the caller supplies, then fills through its data adapter on the shared
' OleDbConnection1. All six use one retry scheme: a failure that DBException classifies as a lock
' is retried, and after five retries the user is asked whether to keep waiting, while any other
' failure is logged and shown in a message box. The loaders share the DBLocked, DBLockedRetry,
' DBLockedProceed, DBLockedFail and DBLockedPause fields and reset them on entry, so only one load
' may run at a time. DBLockedFail is left True when a load gave up, either by the user's choice or
' after an error.
Imports CrystalDecisions
Imports CrystalDecisions.CrystalReports
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports System.Data.OleDb
Imports System.Drawing.Printing
Imports System.Data
Imports System.Data.Common
Imports Telerik.WinControls.Layouts
Imports Telerik.WinControls
Imports Telerik.WinControls.UI.Localization
Imports System.Security.Cryptography

Partial Public Class TemplateManager
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills DS_tbl_DISPATCH1 from tbl_DISPATCH. WhereClause is appended straight after the table
    ''' name, so it must be empty (all rows) or start with a space, as in " WHERE ID = 5". No
    ''' exception leaves this method: non-lock errors are logged and shown, so a caller learns of a
    ''' failed or abandoned load only from DBLockedFail being True.
    ''' </summary>
    Private Sub Load_tbl_DISPATCH(ByVal WhereClause As String)

        Try
            ' Resets the shared lock state, since an earlier load may have left DBLocked False or
            ' a retry count behind.
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            ' Each pass is one attempt. The loop ends when the fill succeeds, when the user
            ' declines to wait, or when a non-lock error is thrown out of it.
            While DBLocked = True
                Try
                    ' Rebuilt on every attempt from the column list that FieldList_tbl_DISPATCH
                    ' returns.
                    DA_tbl_DISPATCH.SelectCommand.CommandText = "SELECT " & FieldList_tbl_DISPATCH() & " FROM tbl_DISPATCH" & WhereClause
                    ' Cleared before filling so that rows from an earlier load or a failed attempt
                    ' are not merged with the new ones; if the user gives up, the DataSet is left
                    ' empty.
                    DS_tbl_DISPATCH1.Clear()
                    ' Opened only when closed; the Finally block closes it after every attempt,
                    ' including a successful one.
                    If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                    DA_tbl_DISPATCH.Fill(DS_tbl_DISPATCH1)
                    ' Logged only when at least one retry happened before this success.
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
                Catch ex As Exception
                    ' DBException decides from the message text alone whether the failure is a
                    ' lock worth retrying.
                    If DBException(ex.Message.ToString) = True Then
                        ' Worked count: locked attempts log "Retry 1 of 5" up to "Retry 5 of 5",
                        ' which leaves DBLockedRetry at 5, so the sixth locked failure reaches
                        ' this prompt instead of retrying at once.
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ' ProcessingPause is held True while the modal prompt is open and
                            ' cleared once it is answered.
                            ProcessingPause = True
                            If MsgBox("Database is still locked, do you wish to wait?", vbYesNo, "TowAdmin Database Locked") = MsgBoxResult.No Then
                                AppendSB("No")
                                ' Declining clears DBLocked to end the loop and DBLockedProceed to
                                ' skip the retry below, and marks the load as failed; no exception
                                ' is raised.
                                DBLockedProceed = False
                                DBLocked = False
                                DBLockedFail = True
                            Else
                                AppendSB("Yes")
                            End If
                            ' Either answer restarts the count, so Yes gives five more retries
                            ' before the question is asked again.
                            DBLockedRetry = 0
                            ProcessingPause = False
                        End If
                        If DBLockedProceed = True Then
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            DBLockedRetry = DBLockedRetry + 1
                            ' Spins until DBLockedPause is False, then sets it True again so the
                            ' next locked attempt also waits; this is the only delay between
                            ' attempts.
                            While DBLockedPause = True : End While
                            DBLockedPause = True
                        End If
                    Else
                        ' A non-lock error is logged here with the "(1)" tag and rethrown. The
                        ' Finally block still closes the connection, and the outer Catch then logs
                        ' the same exception again with "(2)".
                        AppendSB(Me.Name.ToString & ": Load Dispatch (1)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        ' The flags are set before rethrowing because the reset after the loop is
                        ' skipped on this path.
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw ex
                    End If
                Finally
                    ' Runs on success, on each retry and when rethrowing, so no attempt leaves the
                    ' connection open.
                    OleDbConnection1.Close()
                End Try
            End While
            ' Puts the shared flags back in their starting state for the next loader. This line is
            ' reached on success or after the user declined, but not after an error.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0

        Catch ex As Exception
            ' Catches the rethrown non-lock error and any other failure in this method; it is
            ' reported here and not passed to the caller.
            AppendSB(Me.Name.ToString & ": Load Dispatch (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ' Both pause flags stay True only while the error box is open.
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & ControlChars.CrLf & ControlChars.CrLf & ex.Message & ControlChars.CrLf & ex.StackTrace, vbOKOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        If DBLockedProceed = True Then
        Else
        End If

    End Sub




    ''' <summary>
    ''' Runs the same lock-retry load as Load_tbl_DISPATCH, for tbl_CHARGES_IMPOUND into
    ''' DS_tbl_CHARGES_IMPOUND1, with log lines tagged "Load Impound Charges". WhereClause must be
    ''' empty or begin with a space. Failure shows through DBLockedFail, never as an exception to
    ''' the caller.
    ''' </summary>
    Private Sub Load_tbl_CHARGES_IMPOUND(ByVal WhereClause As String)

        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            While DBLocked = True
                Try
                    DA_tbl_CHARGES_IMPOUND.SelectCommand.CommandText = "SELECT " & FieldList_tbl_CHARGES_IMPOUND() & " FROM tbl_CHARGES_IMPOUND" & WhereClause
                    ' Emptied first, so a declined wait leaves no stale impound charges behind.
                    DS_tbl_CHARGES_IMPOUND1.Clear()
                    If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                    DA_tbl_CHARGES_IMPOUND.Fill(DS_tbl_CHARGES_IMPOUND1)
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
                Catch ex As Exception
                    If DBException(ex.Message.ToString) = True Then
                        ' After five logged retries the user is asked: Yes resets the count to
                        ' zero, and No ends the loop with the DataSet empty.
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
                        End If
                        If DBLockedProceed = True Then
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            DBLockedRetry = DBLockedRetry + 1
                            ' Waits for DBLockedPause to fall before the next attempt, then sets
                            ' it again.
                            While DBLockedPause = True : End While
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Me.Name.ToString & ": Load Impound Charges (1)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        ' Rethrown to the outer Catch, which reports the error; the shared flags
                        ' stay as they were set here.
                        Throw ex
                    End If
                Finally
                    OleDbConnection1.Close()
                End Try
            End While
            ' Reached only on success or a declined wait.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0

        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Load Impound Charges (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & ControlChars.CrLf & ControlChars.CrLf & ex.Message & ControlChars.CrLf & ex.StackTrace, vbOKOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        If DBLockedProceed = True Then
        Else
        End If

    End Sub


    ''' <summary>
    ''' Runs the same lock-retry load for tbl_CHARGES_TRANSPORT into DS_tbl_CHARGES_TRANSPORT1, with
    ''' log lines tagged "Load Transport Charges". WhereClause is appended directly after the table
    ''' name, so it must be empty or start with a space.
    ''' </summary>
    Private Sub Load_tbl_CHARGES_TRANSPORT(ByVal WhereClause As String)

        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            While DBLocked = True
                Try
                    ' The query is set on the adapter's own SelectCommand, so the Fill below runs
                    ' exactly this text.
                    DA_tbl_CHARGES_TRANSPORT.SelectCommand.CommandText = "SELECT " & FieldList_tbl_CHARGES_TRANSPORT() & " FROM tbl_CHARGES_TRANSPORT" & WhereClause
                    DS_tbl_CHARGES_TRANSPORT1.Clear()
                    If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                    DA_tbl_CHARGES_TRANSPORT.Fill(DS_tbl_CHARGES_TRANSPORT1)
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
                Catch ex As Exception
                    If DBException(ex.Message.ToString) = True Then
                        ' The sixth consecutive locked failure prompts the user instead of
                        ' retrying; answering Yes starts another run of five.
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
                        End If
                        If DBLockedProceed = True Then
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            DBLockedRetry = DBLockedRetry + 1
                            ' Busy-waits on the shared DBLockedPause flag between attempts.
                            While DBLockedPause = True : End While
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Me.Name.ToString & ": Load Transport Charges (1)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        ' Non-lock failures leave the loop here, after logging, and are shown by
                        ' the outer Catch.
                        Throw ex
                    End If
                Finally
                    OleDbConnection1.Close()
                End Try
            End While
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0

        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Load Transport Charges (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & ControlChars.CrLf & ControlChars.CrLf & ex.Message & ControlChars.CrLf & ex.StackTrace, vbOKOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        If DBLockedProceed = True Then
        Else
        End If

    End Sub


    ''' <summary>
    ''' Runs the same lock-retry load for tbl_TEMPLATE_IMPOUNDS into DS_tbl_TEMPLATE_IMPOUNDS1, with
    ''' log lines tagged "Load Impound Template". It differs from the charge loaders only in where
    ''' the query text is stored.
    ''' </summary>
    Private Sub Load_tbl_TEMPLATE_IMPOUNDS(ByVal WhereClause As String)

        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            While DBLocked = True
                Try
                    ' The query text goes on OleDbSelectCommand1 directly, while the fill below
                    ' runs DA_tbl_TEMPLATE_IMPOUNDS. The clause takes effect only if that command
                    ' is the adapter's select command, so the two must stay paired.
                    OleDbSelectCommand1.CommandText = "SELECT " & FieldList_tbl_TEMPLATE_IMPOUNDS() & " FROM tbl_TEMPLATE_IMPOUNDS" & WhereClause
                    DS_tbl_TEMPLATE_IMPOUNDS1.Clear()
                    If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                    DA_tbl_TEMPLATE_IMPOUNDS.Fill(DS_tbl_TEMPLATE_IMPOUNDS1)
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
                Catch ex As Exception
                    If DBException(ex.Message.ToString) = True Then
                        ' Five retries are logged before the user is asked whether to keep
                        ' waiting.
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
                        End If
                        If DBLockedProceed = True Then
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            DBLockedRetry = DBLockedRetry + 1
                            While DBLockedPause = True : End While
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Me.Name.ToString & ": Load Impound Template (1)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        ' The outer Catch reports this error; DBLockedFail stays True for the
                        ' caller to check.
                        Throw ex
                    End If
                Finally
                    OleDbConnection1.Close()
                End Try
            End While
            ' Skipped after a non-lock error, which leaves DBLocked False until the next loader
            ' resets it on entry.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0

        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Load Impound Template (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & ControlChars.CrLf & ControlChars.CrLf & ex.Message & ControlChars.CrLf & ex.StackTrace, vbOKOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        If DBLockedProceed = True Then
        Else
        End If

    End Sub

    ''' <summary>
    ''' Runs the same lock-retry load for tbl_TEMPLATE_TRANSPORTS into DS_tbl_TEMPLATE_TRANSPORTS1,
    ''' with log lines tagged "Load Transport Template". WhereClause must be empty or begin with a
    ''' space.
    ''' </summary>
    Private Sub Load_tbl_TEMPLATE_TRANSPORTS(ByVal WhereClause As String)

        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            While DBLocked = True
                Try
                    ' Written to OleDbSelectCommand2 rather than through
                    ' DA_tbl_TEMPLATE_TRANSPORTS, so that command must remain the adapter's select
                    ' command for the filter to apply.
                    OleDbSelectCommand2.CommandText = "SELECT " & FieldList_tbl_TEMPLATE_TRANSPORTS() & " FROM tbl_TEMPLATE_TRANSPORTS" & WhereClause
                    DS_tbl_TEMPLATE_TRANSPORTS1.Clear()
                    If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                    DA_tbl_TEMPLATE_TRANSPORTS.Fill(DS_tbl_TEMPLATE_TRANSPORTS1)
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
                Catch ex As Exception
                    If DBException(ex.Message.ToString) = True Then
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
                            ' Resetting the count here is what lets Yes grant a fresh run of five
                            ' retries.
                            DBLockedRetry = 0
                            ProcessingPause = False
                        End If
                        If DBLockedProceed = True Then
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            DBLockedRetry = DBLockedRetry + 1
                            ' The wait between attempts depends entirely on DBLockedPause being
                            ' cleared.
                            While DBLockedPause = True : End While
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Me.Name.ToString & ": Load Transport Template (1)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        ' The log tag "(1)" marks where the error was first caught, and "(2)" in
                        ' the outer Catch marks the same error being reported.
                        Throw ex
                    End If
                Finally
                    OleDbConnection1.Close()
                End Try
            End While
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0

        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Load Transport Template (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & ControlChars.CrLf & ControlChars.CrLf & ex.Message & ControlChars.CrLf & ex.StackTrace, vbOKOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        If DBLockedProceed = True Then
        Else
        End If

    End Sub

    ''' <summary>
    ''' Runs the same lock-retry load for tbl_TEMPLATE_DISPATCH into DS_tbl_TEMPLATE_DISPATCH1, with
    ''' log lines tagged "Load Dispatch Template". Callers check DBLockedFail to learn whether the
    ''' DataSet holds fresh rows.
    ''' </summary>
    Private Sub Load_tbl_TEMPLATE_DISPATCH(ByVal WhereClause As String)

        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            While DBLocked = True
                Try
                    ' Written to OleDbSelectCommand3 while DA_tbl_TEMPLATE_DISPATCH does the fill,
                    ' so that command must stay the adapter's select command.
                    OleDbSelectCommand3.CommandText = "SELECT " & FieldList_tbl_TEMPLATE_DISPATCH() & " FROM tbl_TEMPLATE_DISPATCH" & WhereClause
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
                            ' Answering No leaves DS_tbl_TEMPLATE_DISPATCH1 cleared and empty,
                            ' with DBLockedFail True.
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
                        End If
                        If DBLockedProceed = True Then
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            DBLockedRetry = DBLockedRetry + 1
                            While DBLockedPause = True : End While
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Me.Name.ToString & ": Load Dispatch Template (1)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw ex
                    End If
                Finally
                    ' Closing after every attempt means each retry reopens the connection on its
                    ' next pass.
                    OleDbConnection1.Close()
                End Try
            End While
            ' Restores the starting flags only after the loop has ended normally.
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
            ' Shows the message and stack trace together; SplashPause and ProcessingPause are held
            ' True until the user dismisses the box.
            MsgBox("An error has been detected: " & ControlChars.CrLf & ControlChars.CrLf & ex.Message & ControlChars.CrLf & ex.StackTrace, vbOKOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        If DBLockedProceed = True Then
        Else
        End If

    End Sub

End Class
