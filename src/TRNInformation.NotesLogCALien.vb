' Saves and loads the form's typed DataSets for RC data, the security log, notes and California
' lien records through OleDb data adapters. All of these share one connection and one set of
' lock-retry flags. The save and load methods each run the same loop: reset DBLockedRetry,
' DBLockedProceed, DBLocked and DBLockedFail, then attempt the database work. When DBException
' classifies an error as a lock, the loop counts a retry, waits on DBLockedPause and tries again,
' asking the user after five retries whether to keep waiting. Other errors are logged through
' AppendSB and LogGSB, rethrown to an outer handler that shows a message box, and end the loop;
' the flags stay set after return, with DBLockedProceed False and DBLockedFail True when the user
' gave up or a non-lock error occurred.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports System.Threading
Imports Telerik
Imports Telerik.WinControls.UI
Imports JRO
Imports System.Data
Imports System.Data.OleDb
Imports TowAdmin.ParseCurrency
Imports TowAdmin.TowAdminDS

Partial Public Class TRNInformation
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes pending tbl_RC_DATA edits back through DA_tbl_RC_DATA, retrying while the database
    ''' reports a lock. Errors do not propagate out of the method; they are logged and shown, and
    ''' the outcome is left in DBLockedProceed and DBLockedFail.
    ''' </summary>
    Private Sub Save_tbl_RC_DATA()
        Try
            ' The shared flags are reset on every call because an earlier method may have left
            ' DBLockedProceed False or DBLockedRetry above zero. DBLocked True enters the loop;
            ' only success, the user declining to wait, or a non-lock error set it False.
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            While DBLocked = True
                Try
                    ' Ends any edit still open in the controls bound to tbl_RC_DATA, so a value
                    ' being typed counts as a change before GetChanges runs.
                    EndEdit(Me.BindingContext.Item(DS_tbl_RC_DATA1, "tbl_RC_DATA"))
                    Dim TabledsChanges As New DS_tbl_RC_DATA
                    ' GetChanges returns only added, modified and deleted rows, or Nothing when
                    ' there are none; in that case no connection is opened and the loop ends as a
                    ' success.
                    TabledsChanges = DS_tbl_RC_DATA1.GetChanges
                    If Not TabledsChanges Is Nothing Then
                        Try
                            ' CheckDBConnection(True) gates the write; when it returns False the
                            ' "Database is in use" exception is thrown and reaches the catch below
                            ' like any other error.
                            If CheckDBConnection(True) = True Then
                                If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                                DA_tbl_RC_DATA.Update(TabledsChanges)
                                ' Merging the written copy back carries values refreshed during
                                ' Update into the bound dataset, and AcceptChanges then marks
                                ' every row unchanged so a later save does not resend them.
                                DS_tbl_RC_DATA1.Merge(TabledsChanges)
                                DS_tbl_RC_DATA1.AcceptChanges()
                            Else
                                Dim Excp As New Exception("Database is in use; LocalStack:" & Me.Name & ": SaveDS")
                                Throw Excp
                            End If
                        Catch ex As Exception
                            Throw ex
                        Finally
                            ' Runs on success and failure alike, so the connection is closed after
                            ' each attempt unless KeepDBConnectionOpen is set.
                            If KeepDBConnectionOpen = False Then OleDbConnection1.Close()
                        End Try
                    End If
                    ' Logged only when at least one lock retry came before this success.
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
                Catch ex As Exception
                    ' DBException decides from the message text whether this is a lock to wait
                    ' out; any other error takes the Else branch and ends the method.
                    If DBException(ex.Message.ToString) Then
                        ' After five consecutive lock failures the user is asked; Yes resets the
                        ' counter to start another round of five, No stops the loop with
                        ' DBLockedFail set and nothing saved.
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ' ProcessingPause is held True only while the user answers the prompt.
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
                            ' Example: the first failure shows "Retry 1 of 5" and moves
                            ' DBLockedRetry from 0 to 1; the fifth shows "Retry 5 of 5" and leaves
                            ' 5, so the sixth failure reaches the prompt above.
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            DBLockedRetry = DBLockedRetry + 1
                            ' Busy-waits while DBLockedPause is True; this method never sets it
                            ' False itself. Setting it back to True afterwards makes the next
                            ' retry wait again.
                            While DBLockedPause = True
                            End While
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Me.Name.ToString & ": Save_tbl_RC_DATA")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        ' Rethrown to the outer Catch, which logs it again and shows it, so
                        ' non-lock errors reach the user while lock waits only reach the status
                        ' log.
                        Throw ex
                    End If
                Finally
                End Try
            End While
            ' Restores the shared flags to their armed state for the next caller; these lines are
            ' skipped when an exception leaves the loop.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Save_tbl_RC_DATA")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ' ProcessingPause and SplashPause are raised only for the time the modal message box
            ' is open.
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
    ''' Flushes security-log rows collected in GDS_tbl_SECLOG into tbl_SECLOG using the same
    ''' lock-retry loop as Save_tbl_RC_DATA, then empties that buffer when the save was not
    ''' abandoned.
    ''' </summary>
    Private Sub Save_tbl_SECLOG()
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            While DBLocked = True
                Try
                    ' With an empty buffer nothing is merged or written and the loop ends as a
                    ' success at once.
                    If GDS_tbl_SECLOG.tbl_SECLOG.Count > 0 Then
                        ' Merge keeps the row states of the buffered rows, so rows added there
                        ' arrive as changes and are picked up by GetChanges below.
                        DS_tbl_SECLOG1.Merge(GDS_tbl_SECLOG)
                        Me.BindingContext.Item(DS_tbl_SECLOG1, "tbl_SECLOG").EndCurrentEdit()
                        Dim TabledsChanges As New DS_tbl_SECLOG
                        TabledsChanges = DS_tbl_SECLOG1.GetChanges
                        If Not TabledsChanges Is Nothing Then
                            Try
                                ' Same gate as in Save_tbl_RC_DATA: a False result is turned into
                                ' an exception and handled by the retry logic.
                                If CheckDBConnection(True) = True Then
                                    If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                                    DA_tbl_SECLOG.Update(TabledsChanges)
                                    DS_tbl_SECLOG1.Merge(TabledsChanges)
                                    DS_tbl_SECLOG1.AcceptChanges()
                                Else
                                    Dim Excp As New Exception("Database is in use; LocalStack:" & Me.Name & ": SaveDS")
                                    Throw Excp
                                End If
                            Catch ex As Exception
                                Throw ex
                            Finally
                                If KeepDBConnectionOpen = False Then OleDbConnection1.Close()
                            End Try
                        End If
                    End If
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
                Catch ex As Exception
                    ' Lock handling here matches Save_tbl_RC_DATA: five retries per round, then a
                    ' prompt to keep waiting or give up.
                    If DBException(ex.Message.ToString) Then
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
                            While DBLockedPause = True
                            End While
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Me.Name.ToString & ": Save_tbl_SECLOG")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw ex
                    End If
                Finally
                End Try
            End While
            ' Flags are re-armed only after the loop ends normally.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Save_tbl_SECLOG")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, vbOKOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        ' The buffer is cleared only while DBLockedProceed is still True; after a declined wait or
        ' a non-lock error the rows stay in GDS_tbl_SECLOG for a later call.
        If DBLockedProceed = True Then
            GDS_tbl_SECLOG.tbl_SECLOG.Clear()
        Else
        End If

    End Sub

    ''' <summary>
    ''' Discards buffered security-log rows without writing them.
    ''' </summary>
    Private Sub Clear_tbl_SECLOG()
        GDS_tbl_SECLOG.tbl_SECLOG.Clear()
    End Sub

    ''' <summary>
    ''' Saves pending tbl_NOTES edits with the same loop and returns True when the save was not
    ''' abandoned, including when there was nothing to save; False means the user declined to wait
    ''' or a non-lock error was logged and shown.
    ''' </summary>
    Private Function Save_tbl_NOTES() As Boolean
        Dim ReturnVal As Boolean = False
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            While DBLocked = True
                Try
                    ' Commits the current edit in the notes binding so GetChanges sees it.
                    Me.BindingContext.Item(DS_tbl_NOTES1, "tbl_NOTES").EndCurrentEdit()
                    Dim TabledsChanges As New DS_tbl_NOTES
                    TabledsChanges = DS_tbl_NOTES1.GetChanges
                    If Not TabledsChanges Is Nothing Then
                        Try
                            If CheckDBConnection(True) = True Then
                                If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                                DA_tbl_NOTES.Update(TabledsChanges)
                                DS_tbl_NOTES1.Merge(TabledsChanges)
                                DS_tbl_NOTES1.AcceptChanges()
                            Else
                                Dim Excp As New Exception("Database is in use; LocalStack:" & Me.Name & ": SaveDS")
                                Throw Excp
                            End If
                        Catch ex As Exception
                            Throw ex
                        Finally
                            If KeepDBConnectionOpen = False Then OleDbConnection1.Close()
                        End Try
                    End If
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
                Catch ex As Exception
                    If DBException(ex.Message.ToString) Then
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
                            While DBLockedPause = True
                            End While
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Me.Name.ToString & ": Save_tbl_NOTES")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw ex
                    End If
                Finally
                End Try
            End While
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Save_tbl_NOTES")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, vbOKOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        ' DBLockedProceed is False only after the user answered No or the non-lock branch ran,
        ' which is exactly when False is returned.
        If DBLockedProceed = True Then
            ReturnVal = True
        Else
        End If
        Return ReturnVal
    End Function

    ''' <summary>
    ''' Loads the lien record matching IMPSQLCriteria, choosing the table by StateName. FL, TX and
    ''' WA, and any state name not listed, load nothing.
    ''' </summary>
    Public Sub Load_StateDS()
        Select Case StateName
            Case "FL"
            Case "TX"
            Case "WA"
            Case "CA"
                ' Single quotes in IMPSQLCriteria are doubled so the value stays one SQL string
                ' literal; for example AB'12 becomes the literal 'AB''12'.
                Load_tbl_LIEN_CA(" WHERE CA_INVOICE_NUMBER = '" & Replace(IMPSQLCriteria, "'", "''") & "'")
            Case "IN"
                Load_tbl_LIEN_IN(" WHERE IN_INVOICE_NUMBER = '" & Replace(IMPSQLCriteria, "'", "''") & "'")
        End Select
    End Sub

    ''' <summary>
    ''' Replaces the contents of DS_tbl_LIEN_CA1 with the tbl_LIEN_CA rows matching SQLWhereClause,
    ''' which is appended directly after the table name and so must be empty or start with a space,
    ''' as Load_StateDS builds it.
    ''' </summary>
    Private Sub Load_tbl_LIEN_CA(ByVal SQLWhereClause As String)
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            While DBLocked = True
                Try
                    ' The adapter's select command is rewritten on each attempt, using the column
                    ' list from FieldList_tbl_LIEN_CA.
                    OleDbSelectCommand1.CommandText = "SELECT " & FieldList_tbl_LIEN_CA() & " FROM tbl_LIEN_CA" & SQLWhereClause
                    If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                    ' Clearing first makes the fill replace rows instead of adding to those from
                    ' an earlier load; if Fill then fails, the dataset stays empty until a retry
                    ' succeeds.
                    DS_tbl_LIEN_CA1.Clear()
                    DA_tbl_LIEN_CA.Fill(DS_tbl_LIEN_CA1)
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
                Catch ex As Exception
                    ' Lock errors during the read are retried in the same rounds of five as the
                    ' save methods.
                    If DBException(ex.Message.ToString) Then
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
                            While DBLockedPause = True
                            End While
                            DBLockedPause = True
                        End If
                    Else
                        ' The (1) and (2) tags in the log tell the inner handler apart from the
                        ' outer one.
                        AppendSB(Me.Name.ToString & ": Load_tbl_LIEN_CA (1)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw ex
                    End If
                Finally
                    ' Here the Finally of each attempt closes the connection, including after a
                    ' lock failure and before the wait for the next retry.
                    If KeepDBConnectionOpen = False Then OleDbConnection1.Close()
                End Try
            End While
            ' Flags are re-armed for the next caller once the load loop ends normally.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Load_tbl_LIEN_CA (2)")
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
    ''' Writes pending tbl_LIEN_CA edits with the same loop as Save_tbl_RC_DATA but without the
    ''' CheckDBConnection gate, so the write is attempted whenever there are changes.
    ''' </summary>
    Private Sub Save_tbl_LIEN_CA()
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            While DBLocked = True
                Try
                    ' Commits the current edit in the lien binding before changes are collected.
                    Me.BindingContext.Item(DS_tbl_LIEN_CA1, "tbl_LIEN_CA").EndCurrentEdit()
                    Dim TabledsChanges As New DS_tbl_LIEN_CA
                    TabledsChanges = DS_tbl_LIEN_CA1.GetChanges
                    If Not TabledsChanges Is Nothing Then
                        Try
                            If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                            DA_tbl_LIEN_CA.Update(TabledsChanges)
                            ' As in the other saves, merging and then accepting leaves the bound
                            ' rows unchanged so they are not sent again.
                            DS_tbl_LIEN_CA1.Merge(TabledsChanges)
                            DS_tbl_LIEN_CA1.AcceptChanges()
                        Catch ex As Exception
                            Throw ex
                        Finally
                            If KeepDBConnectionOpen = False Then OleDbConnection1.Close()
                        End Try
                    End If
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
                Catch ex As Exception
                    If DBException(ex.Message.ToString) Then
                        ' A sixth consecutive lock failure asks the user whether to keep waiting.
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
                            While DBLockedPause = True
                            End While
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Me.Name.ToString & ": Save_tbl_LIEN_CA (1)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw ex
                    End If
                Finally
                End Try
            End While
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            ' Reached for non-lock errors rethrown from the inner handler; the error is logged
            ' again and shown, and the method returns normally.
            AppendSB(Me.Name.ToString & ": Save_tbl_LIEN_CA (2)")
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

End Class
