' Loads two charge-template tables and saves three record tables through OleDb data adapters that
' all share the connection OleDbConnection1. Each of the five methods wraps its work in the same
' retry loop, driven by the shared flags DBLocked, DBLockedRetry, DBLockedProceed, DBLockedFail
' and DBLockedPause. A failure that DBException classes as a lock is retried, and once five
' retries have failed the user is asked whether to keep waiting. Loads replace a dataset's rows
' with a SELECT built from a field list and the caller's where clause. Saves push only changed
' rows and then accept them. Errors end in a log entry and a message box instead of reaching the
' caller.
Partial Public Class TemplateManager
    Inherits System.Windows.Forms.Form

    'Impound Charges Templates
    'Transport Charges Templates

#Region "Database Tables"

    ''' <summary>
    ''' Fills DS_tbl_TEMPLATE_CHARGES_IMPOUND1 with the rows chosen by WhereClause. WhereClause is
    ''' appended straight after the table name, so it must be empty (whole table) or start with a
    ''' space; for example " WHERE X = 1" gives "SELECT &lt;field list&gt; FROM
    ''' tbl_TEMPLATE_CHARGES_IMPOUND WHERE X = 1". Exceptions raised in the body are caught here,
    ''' and the trailing If on DBLockedProceed has empty branches, so the outcome is readable only
    ''' from DBLockedProceed and DBLockedFail.
    ''' </summary>
    Private Sub Load_tbl_TEMPLATE_CHARGES_IMPOUND(ByVal WhereClause As String)

        Try

            'Check for Locked Database
            DBLockedRetry = 0
            ' Fresh state for this call. DBLockedProceed stays True unless the user gives up or a
            ' non-lock error occurs. DBLocked keeps the loop running until a pass completes.
            ' DBLockedFail is set True on either failure path.
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            ' Each pass rebuilds the command and reloads from scratch. The loop exits when Fill
            ' succeeds, when the user declines to wait, or when a non-lock error is rethrown.
            While DBLocked

                Try

                    Try

                        'Set SQL SELECT Command
                        DA_tbl_TEMPLATE_CHARGES_IMPOUND.SelectCommand.CommandText = "SELECT " & _
                             FieldList_tbl_TEMPLATE_CHARGES_IMPOUND() & " FROM tbl_TEMPLATE_CHARGES_IMPOUND" & WhereClause

                        'Clear Dataset
                        DS_tbl_TEMPLATE_CHARGES_IMPOUND1.Clear()

                        'Load Records
                        If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                        ' The dataset was cleared just before this because Fill adds to or
                        ' refreshes rows already present, so a rerun after a failed pass, or with
                        ' a narrower WhereClause, would otherwise keep old rows. The connection
                        ' opened here is closed by the Finally below on every pass, success or
                        ' failure.
                        DA_tbl_TEMPLATE_CHARGES_IMPOUND.Fill(DS_tbl_TEMPLATE_CHARGES_IMPOUND1)

                        'Check for Locked Database
                        If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                        ' Clearing DBLocked ends the While loop. The "Lock Resolved" note above is
                        ' logged only if at least one retry happened.
                        DBLocked = False

                    Catch ex As Exception

                        'Check for Database Lock Exception
                        If DBException(ex.Message.ToString) Then

                            'Process Retry Logic
                            If DBLockedRetry >= 5 Then

                                'Initialize Try Again Option
                                AppendSB("Continue to Wait?")
                                ProcessingPause = True
                                ' Reached on the sixth consecutive lock failure, when retries one
                                ' to five have been used and DBLockedRetry is 5. No stops the loop
                                ' and marks failure; Yes keeps DBLockedProceed True so retrying
                                ' continues.
                                If MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked") = MsgBoxResult.No Then
                                    AppendSB("No")
                                    DBLockedProceed = False
                                    DBLocked = False
                                    DBLockedFail = True
                                Else
                                    AppendSB("Yes")
                                End If
                                ' Reset after either answer, so after Yes the next five lock
                                ' failures retry without asking before the question comes again.
                                DBLockedRetry = 0
                                ProcessingPause = False

                            End If

                            'Initiate Retry
                            If DBLockedProceed Then
                                ' The number shown is the count before the increment: the first
                                ' lock failure reports "Retry 1 of 5" and leaves DBLockedRetry at
                                ' 1.
                                AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                                DBLockedRetry += 1
                                ' Spins without yielding until DBLockedPause is False. None of
                                ' these methods clears it, so the wait ends only when the flag is
                                ' cleared outside them.
                                While DBLockedPause
                                End While
                                ' Re-armed so that the next retry waits again.
                                DBLockedPause = True
                            End If

                        Else

                            'Throw All Other Exceptions
                            AppendSB(Me.Name.ToString & ": Load Impound Charges Template (1)")
                            AppendSB("Message: " & ex.Message)
                            AppendSB("Stack: " & ex.StackTrace)
                            LogGSB()
                            DBLockedProceed = False
                            DBLocked = False
                            DBLockedFail = True
                            ' The rethrow passes through the Finally, which closes the connection,
                            ' and lands in the outer Catch, which logs it a second time under tag
                            ' (2) and shows it; DBLockedFail stays True.
                            Throw ex

                        End If

                    End Try

                Finally

                    'Close Connection
                    OleDbConnection1.Close()

                End Try

            End While

            'Check for Locked Database
            DBLocked = True
            ' Restores the shared flags after the loop, whether it ended in success or because the
            ' user declined, leaving DBLocked and DBLockedPause True and the retry count at zero.
            DBLockedPause = True
            DBLockedRetry = 0

        Catch ex As Exception

            'Log Error
            AppendSB(Me.Name.ToString & ": Load Impound Charges Template (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()

            ' ProcessingPause and SplashPause are raised only while the modal error box is open.
            ' The error is not rethrown, so the caller continues with whatever the dataset holds
            ' at that point.
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False

        End Try

        'Check Database Lock Status
        If DBLockedProceed Then

            'Database Not Locked

        Else

            'Database Locked

        End If

    End Sub

    ''' <summary>
    ''' Same load-and-retry flow as Load_tbl_TEMPLATE_CHARGES_IMPOUND, but for
    ''' tbl_TEMPLATE_CHARGES_TRANSPORT, with its own field list, adapter and
    ''' DS_tbl_TEMPLATE_CHARGES_TRANSPORT1; only the log tags differ. WhereClause follows the same
    ''' rule: empty, or starting with a space.
    ''' </summary>
    Private Sub Load_tbl_TEMPLATE_CHARGES_TRANSPORT(ByVal WhereClause As String)

        Try

            'Check for Locked Database
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            While DBLocked

                Try

                    Try

                        'Set SQL SELECT Command
                        DA_tbl_TEMPLATE_CHARGES_TRANSPORT.SelectCommand.CommandText = "SELECT " & _
                            FieldList_tbl_TEMPLATE_CHARGES_TRANSPORT() & " FROM tbl_TEMPLATE_CHARGES_TRANSPORT" & WhereClause

                        'Clear Dataset
                        DS_tbl_TEMPLATE_CHARGES_TRANSPORT1.Clear()

                        'Load Records
                        If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                        ' The dataset was cleared just before this, and each later pass clears it
                        ' again before refilling, so a lock failure here never leaves rows from
                        ' two attempts mixed together.
                        DA_tbl_TEMPLATE_CHARGES_TRANSPORT.Fill(DS_tbl_TEMPLATE_CHARGES_TRANSPORT1)

                        'Check for Locked Database
                        If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                        DBLocked = False

                    Catch ex As Exception

                        'Check for Database Lock Exception
                        If DBException(ex.Message.ToString) Then

                            'Process Retry Logic
                            If DBLockedRetry >= 5 Then

                                'Initialize Try Again Option
                                AppendSB("Continue to Wait?")
                                ProcessingPause = True
                                ' Asked only once DBLockedRetry has reached 5. Answering No sets
                                ' DBLocked False, so the loop ends without data.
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

                            'Initiate Retry
                            If DBLockedProceed Then
                                AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                                DBLockedRetry += 1
                                ' Busy-waits on DBLockedPause, which this method only ever sets
                                ' True.
                                While DBLockedPause
                                End While
                                DBLockedPause = True
                            End If

                        Else

                            'Throw All Other Exceptions
                            AppendSB(Me.Name.ToString & ": Load Transport Charges Template (1)")
                            AppendSB("Message: " & ex.Message)
                            AppendSB("Stack: " & ex.StackTrace)
                            LogGSB()
                            DBLockedProceed = False
                            DBLocked = False
                            DBLockedFail = True
                            ' Non-lock errors leave the loop here. The outer Catch below then
                            ' shows them instead of passing them to the caller.
                            Throw ex

                        End If

                    End Try

                Finally

                    'Close Connection
                    OleDbConnection1.Close()

                End Try

            End While

            'Check for Locked Database
            DBLocked = True
            ' This reset runs only when the loop ends normally. A rethrown error skips it and
            ' leaves DBLockedRetry at its last value.
            DBLockedPause = True
            DBLockedRetry = 0

        Catch ex As Exception

            'Log Error
            AppendSB(Me.Name.ToString & ": Load Transport Charges Template (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()

            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False

        End Try

        'Check Database Lock Status
        If DBLockedProceed Then

            'Database Not Locked

        Else

            'Database Locked

        End If

    End Sub

#End Region

#Region "Save Database Tables"

    ''' <summary>
    ''' Writes pending edits of DS_tbl_IMPOUNDS1 to the database with DA_tbl_IMPOUNDS, inside the
    ''' same lock-retry loop as the loads. Each pass first ends the current edit on the bound
    ''' "tbl_IMPOUNDS" list, so a value still being typed in a bound control is included. It then
    ''' extracts the changed rows, updates them, merges them back and accepts them. With no changes,
    ''' the pass succeeds without opening the connection.
    ''' </summary>
    Private Sub Save_tbl_IMPOUNDS()

        Try

            'Check for Locked Database
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            While DBLocked

                Try

                    Try

                        'Complete Current Edit
                        Me.BindingContext(DS_tbl_IMPOUNDS1, "tbl_IMPOUNDS").EndCurrentEdit()

                        'Obtain Changes
                        Dim tempDS As New DS_tbl_IMPOUNDS
                        ' GetChanges returns Nothing when no row is added, modified or deleted,
                        ' and the check below treats that as nothing to save. It is recomputed on
                        ' every pass, so a retry sends only the rows still pending.
                        tempDS = DS_tbl_IMPOUNDS1.GetChanges

                        'Check for Changes
                        If tempDS IsNot Nothing Then

                            ' Open is called unconditionally, so the connection must be closed on
                            ' entry; the Finally blocks of all five methods close it on each exit.
                            Try

                                'Save Changes
                                OleDbConnection1.Open()
                                ' Update runs on the change copy. The Merge then brings into the
                                ' bound dataset any values the adapter wrote into that copy.
                                ' AcceptChanges comes last. After a failed Update the rows already
                                ' written are merged back as well, so only the rest stay pending
                                ' for the next attempt.
                                DA_tbl_IMPOUNDS.Update(tempDS)

                                'Merge Changes
                                DS_tbl_IMPOUNDS1.Merge(tempDS)

                                'Reset Changes
                                DS_tbl_IMPOUNDS1.AcceptChanges()

                            Catch ex As Exception

                                'Log Error
                                AppendSB(Me.Name.ToString & ": Save Impound (1)")
                                AppendSB("Message: " & ex.Message)
                                AppendSB("Stack: " & ex.StackTrace)
                                LogGSB()
                                ' The rethrow hands the failure to the surrounding Catch, which
                                ' retries a lock and reports anything else. AcceptChanges is
                                ' skipped, so unsaved rows remain pending in the bound dataset.
                                DS_tbl_IMPOUNDS1.Merge(tempDS)
                                Throw ex

                            Finally

                                'Close Connection
                                OleDbConnection1.Close()

                            End Try

                        End If

                        'Check for Locked Database
                        If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                        ' Reached both after a successful save and when GetChanges found nothing.
                        DBLocked = False

                    Catch ex As Exception

                        'Check for Database Lock Exception
                        If DBException(ex.Message.ToString) Then

                            'Process Retry Logic
                            If DBLockedRetry >= 5 Then

                                'Initialize Try Again Option
                                AppendSB("Continue to Wait?")
                                ProcessingPause = True
                                ' Same five-retry limit as the loads. Abandoning here leaves the
                                ' edits unsaved and still pending in DS_tbl_IMPOUNDS1.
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

                            'Initiate Retry
                            If DBLockedProceed Then
                                AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                                DBLockedRetry += 1
                                ' After announcing the retry, the thread waits here on
                                ' DBLockedPause. The next pass then runs EndCurrentEdit and
                                ' GetChanges again.
                                While DBLockedPause
                                End While
                                DBLockedPause = True
                            End If

                        Else

                            'Throw All Other Exceptions
                            AppendSB(Me.Name.ToString & ": Save Impound (2)")
                            AppendSB("Message: " & ex.Message)
                            AppendSB("Stack: " & ex.StackTrace)
                            LogGSB()
                            DBLockedProceed = False
                            DBLocked = False
                            DBLockedFail = True
                            ' A non-lock failure from Update is logged three times: as (1) in the
                            ' inner Catch, as (2) here, and as (3) in the outer Catch.
                            Throw ex

                        End If

                    End Try

                Finally

                    'Close Connection
                    OleDbConnection1.Close()

                End Try

            End While

            'Check for Locked Database
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0

        Catch ex As Exception

            'Log Error
            AppendSB(Me.Name.ToString & ": Save Impound (3)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()

            ' The error box shows the message and stack trace. Afterwards the method returns
            ' normally, so a caller cannot tell from the call itself that the save failed.
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False

        End Try

        'Check Database Lock Status
        If DBLockedProceed Then

            'Database Not Locked

        Else

            'Database Locked

        End If

    End Sub

    ''' <summary>
    ''' Same save flow as Save_tbl_IMPOUNDS, for DS_tbl_TRANSPORTS1 through DA_tbl_TRANSPORTS,
    ''' ending the current edit on the bound "tbl_TRANSPORTS" list first.
    ''' </summary>
    Private Sub Save_tbl_TRANSPORTS()

        Try

            'Check for Locked Database
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            While DBLocked

                Try

                    Try

                        'Complete Current Edit
                        Me.BindingContext(DS_tbl_TRANSPORTS1, "tbl_TRANSPORTS").EndCurrentEdit()

                        'Obtain Changes
                        Dim tempDS As New DS_tbl_TRANSPORTS
                        ' Nothing means there are no pending rows; the loop then finishes on its
                        ' first pass with DBLocked False.
                        tempDS = DS_tbl_TRANSPORTS1.GetChanges

                        'Check for Changes
                        If tempDS IsNot Nothing Then

                            ' This inner Try owns the opened connection. Its Finally closes the
                            ' connection before the middle Catch runs, and the outer Finally
                            ' closes it again, which has no effect on an already closed OleDb
                            ' connection.
                            Try

                                'Save Changes
                                OleDbConnection1.Open()
                                ' AcceptChanges follows only a successful Update and Merge. After a
                                ' failed Update the rows already written are merged back as well, so
                                ' only the rest stay pending.
                                DA_tbl_TRANSPORTS.Update(tempDS)

                                'Merge Changes
                                DS_tbl_TRANSPORTS1.Merge(tempDS)

                                'Reset Changes
                                DS_tbl_TRANSPORTS1.AcceptChanges()

                            Catch ex As Exception

                                'Log Error
                                AppendSB(Me.Name.ToString & ": Save Transport (1)")
                                AppendSB("Message: " & ex.Message)
                                AppendSB("Stack: " & ex.StackTrace)
                                LogGSB()
                                ' After this log entry, the middle Catch either announces a retry
                                ' or logs tag (2), depending on DBException.
                                DS_tbl_TRANSPORTS1.Merge(tempDS)
                                Throw ex

                            Finally

                                'Close Connection
                                OleDbConnection1.Close()

                            End Try

                        End If

                        'Check for Locked Database
                        If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                        DBLocked = False

                    Catch ex As Exception

                        'Check for Database Lock Exception
                        If DBException(ex.Message.ToString) Then

                            'Process Retry Logic
                            If DBLockedRetry >= 5 Then

                                'Initialize Try Again Option
                                AppendSB("Continue to Wait?")
                                ProcessingPause = True
                                ' Only DBLockedRetry reaching 5 triggers this prompt. It counts
                                ' lock failures of this call alone, because the count was zeroed
                                ' at entry.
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

                            'Initiate Retry
                            If DBLockedProceed Then
                                AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                                DBLockedRetry += 1
                                ' Pause between retries, released when DBLockedPause turns False.
                                While DBLockedPause
                                End While
                                DBLockedPause = True
                            End If

                        Else

                            'Throw All Other Exceptions
                            AppendSB(Me.Name.ToString & ": Save Transport (2)")
                            AppendSB("Message: " & ex.Message)
                            AppendSB("Stack: " & ex.StackTrace)
                            LogGSB()
                            DBLockedProceed = False
                            DBLocked = False
                            DBLockedFail = True
                            ' Rethrows into this method's outer Catch. DBLockedProceed False
                            ' records that the save did not go through.
                            Throw ex

                        End If

                    End Try

                Finally

                    'Close Connection
                    OleDbConnection1.Close()

                End Try

            End While

            'Check for Locked Database
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0

        Catch ex As Exception

            'Log Error
            AppendSB(Me.Name.ToString & ": Save Transport (3)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()

            ' The flags are raised for the duration of the modal box only; the edits that failed
            ' stay pending in DS_tbl_TRANSPORTS1.
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False

        End Try

        'Check Database Lock Status
        If DBLockedProceed Then

            'Database Not Locked

        Else

            'Database Locked

        End If

    End Sub

    ''' <summary>
    ''' Same save flow again, for DS_tbl_DISPATCH1, DA_tbl_DISPATCH and the bound "tbl_DISPATCH"
    ''' list; its log tags read Save Dispatch (1) to (3).
    ''' </summary>
    Private Sub Save_tbl_DISPATCH()

        Try

            'Check for Locked Database
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            While DBLocked

                Try

                    Try

                        'Complete Current Edit
                        Me.BindingContext(DS_tbl_DISPATCH1, "tbl_DISPATCH").EndCurrentEdit()

                        'Obtain Changes
                        Dim tempDS As New DS_tbl_DISPATCH
                        ' Changes are taken after EndCurrentEdit, so the row being edited in a
                        ' bound control counts as modified.
                        tempDS = DS_tbl_DISPATCH1.GetChanges

                        'Check for Changes
                        If tempDS IsNot Nothing Then

                            Try

                                'Save Changes
                                OleDbConnection1.Open()
                                ' AcceptChanges follows only a successful Update and Merge. After a
                                ' failed Update the rows already written are merged back as well, so
                                ' only the rest stay pending.
                                DA_tbl_DISPATCH.Update(tempDS)

                                'Merge Changes
                                DS_tbl_DISPATCH1.Merge(tempDS)

                                'Reset Changes
                                DS_tbl_DISPATCH1.AcceptChanges()

                            Catch ex As Exception

                                'Log Error
                                AppendSB(Me.Name.ToString & ": Save Dispatch (1)")
                                AppendSB("Message: " & ex.Message)
                                AppendSB("Stack: " & ex.StackTrace)
                                LogGSB()
                                DS_tbl_DISPATCH1.Merge(tempDS)
                                Throw ex

                            Finally

                                'Close Connection
                                OleDbConnection1.Close()

                            End Try

                        End If

                        'Check for Locked Database
                        If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                        ' Success path: DBLocked False ends the loop after at most one Update per
                        ' pass.
                        DBLocked = False

                    Catch ex As Exception

                        'Check for Database Lock Exception
                        If DBException(ex.Message.ToString) Then

                            'Process Retry Logic
                            If DBLockedRetry >= 5 Then

                                'Initialize Try Again Option
                                AppendSB("Continue to Wait?")
                                ProcessingPause = True
                                ' The sixth lock failure in a row reaches this prompt.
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

                            'Initiate Retry
                            If DBLockedProceed Then
                                AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                                DBLockedRetry += 1
                                While DBLockedPause
                                End While
                                DBLockedPause = True
                            End If

                        Else

                            'Throw All Other Exceptions
                            AppendSB(Me.Name.ToString & ": Save Dispatch (2)")
                            AppendSB("Message: " & ex.Message)
                            AppendSB("Stack: " & ex.StackTrace)
                            LogGSB()
                            DBLockedProceed = False
                            DBLocked = False
                            DBLockedFail = True
                            ' Logged here as (2), then again as (3) in the outer Catch.
                            Throw ex

                        End If

                    End Try

                Finally

                    'Close Connection
                    OleDbConnection1.Close()

                End Try

            End While

            'Check for Locked Database
            DBLocked = True
            ' Skipped when a non-lock error is rethrown, so in that case DBLockedRetry keeps its
            ' last count.
            DBLockedPause = True
            DBLockedRetry = 0

        Catch ex As Exception

            'Log Error
            AppendSB(Me.Name.ToString & ": Save Dispatch (3)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()

            ' The flags are raised only while the modal box is open.
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False

        End Try

        'Check Database Lock Status
        If DBLockedProceed Then

            'Database Not Locked

        Else

            'Database Locked

        End If

    End Sub

#End Region

End Class
