' Loads and saves the form's report-code, linked-file, RC data and dispatch tables through OleDb
' data adapters, and wraps every database call in the same lock-retry loop. Each method resets the
' shared DBLocked* fields and tries its fill or update. If DBException classes the error as a
' lock, it logs a retry, waits on DBLockedPause and loops, and after five lock retries in a row it
' asks the user whether to keep waiting. Any other error is logged, rethrown to the method's own
' outer handler, logged again and shown in a message box, so it stops there instead of reaching
' the caller. Each method leaves DBLocked, DBLockedPause and DBLockedRetry re-armed (True, True,
' 0) so the next call starts from the same state, and OleDbConnection1 is closed after each
' attempt unless KeepDBConnectionOpen is set.
Imports CrystalDecisions.Shared
Imports System.Drawing.Printing
Imports CrystalDecisions.CrystalReports.Engine
Imports Telerik.WinControls.UI.Export
Imports System.Threading
Imports System.Data.OleDb
Imports Telerik.WinControls.UI
Imports Telerik.WinControls.Data

Partial Public Class DSPInformation
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs a caller-supplied SELECT on the linked-files adapter and fills DS_tbl_LINKED_FILES2,
    ''' leaving DS_tbl_LINKED_FILES1 (the set that Save_tbl_LINKED_FILES writes back) untouched.
    ''' CAMPAM_SQL must be a complete statement, since it replaces the adapter's query outright
    ''' rather than being appended to it.
    ''' </summary>
    Private Sub Load_CAMPAM_tbl_LINKED_FILES(ByVal CAMPAM_SQL As String)

        ' The adapter's configured query is saved here and restored at the end, so later loads
        ' through DA_tbl_LINKED_FILES keep their own SELECT. The outer Catch swallows every
        ' failure, so the restore is still reached when the fill fails or the user stops waiting.
        Dim CAMPAM_SQL_CommandText As String = DA_tbl_LINKED_FILES.SelectCommand.CommandText
        DA_tbl_LINKED_FILES.SelectCommand.CommandText = CAMPAM_SQL

        Try
            ' These lock-tracking fields are shared by every loader and saver on the form, so each
            ' method resets them instead of trusting what the previous call left: no retries yet,
            ' proceeding, loop armed, no failure recorded.
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            While DBLocked
                Try
                    Try
                        ' Set again on every pass of the retry loop, so each attempt runs the
                        ' caller's query.
                        DA_tbl_LINKED_FILES.SelectCommand.CommandText = CAMPAM_SQL
                        If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                        ' Clearing first makes the fill replace the rows rather than add to them;
                        ' without it, rows from an earlier load or a failed attempt would remain
                        ' beside the new ones.
                        DS_tbl_LINKED_FILES2.Clear()
                        DA_tbl_LINKED_FILES.Fill(DS_tbl_LINKED_FILES2)
                        ' Logs only when at least one locked attempt came before this success.
                        If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                        ' Setting DBLocked False ends the While loop; this is the only way out
                        ' that counts as a success.
                        DBLocked = False
                    Catch ex As Exception
                        ' DBException decides from the message text alone whether the failure is a
                        ' lock worth retrying. Any other error goes to the Else branch and aborts.
                        If DBException(ex.Message.ToString) Then
                            ' The prompt appears once DBLockedRetry reaches 5. Example: failures
                            ' one to five log "Retry 1 of 5" to "Retry 5 of 5" and raise the
                            ' counter to 5, so the sixth failure asks. No sets the flags that end
                            ' the loop as a failure. Yes resets the counter to 0, so five more
                            ' retries run before the next prompt.
                            If DBLockedRetry >= 5 Then
                                AppendSB("Continue to Wait?")
                                ' ProcessingPause is held True only while the modal question is
                                ' open and is lowered right after it closes.
                                ProcessingPause = True
                                Dim TAMsg As MsgBoxResult = MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked")
                                If TAMsg = MsgBoxResult.No Then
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
                            ' Still True unless the user has just answered No; in that case the
                            ' loop ends at its next test without waiting.
                            If DBLockedProceed Then
                                ' The message shows the number of the retry about to happen, so
                                ' the first lock prints "Retry 1 of 5".
                                AppendSB("Database is Locked, Retry " & (DBLockedRetry + 1) & " of 5 in One Moment...")
                                DBLockedRetry = DBLockedRetry + 1
                                ' Spins for as long as DBLockedPause is True. Nothing inside this
                                ' loop clears it, so the wait ends only when the field is set
                                ' False from outside.
                                While DBLockedPause
                                    'Wait
                                End While
                                ' Re-armed straight away, so the next locked attempt waits again.
                                DBLockedPause = True
                            End If
                        Else
                            ' Flags the loop as failed and rethrows to the outer Catch, which logs
                            ' the error a second time and shows it to the user.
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
                    ' Runs after every attempt, successful or not, including the rethrow path;
                    ' with KeepDBConnectionOpen True the connection stays open for later calls.
                    If KeepDBConnectionOpen = False Then
                        OleDbConnection1.Close()
                    End If
                End Try
            End While
            ' Re-arms the shared fields for the next database method. DBLocked goes back to True
            ' even after a declined wait, so a failure must be read from DBLockedProceed or
            ' DBLockedFail, never from DBLocked.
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
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        ' DBLockedProceed is False when the user declined to keep waiting or when a non-lock error
        ' occurred. Both branches are empty, so the outcome is not passed back to the caller.
        If DBLockedProceed = False Then
            'ERROR 
        Else
            'SUCCESS
        End If

        DA_tbl_LINKED_FILES.SelectCommand.CommandText = CAMPAM_SQL_CommandText

    End Sub


    ''' <summary>
    ''' Loads the active report codes of types 1, 2 and 3 into three separate datasets, one query
    ''' per type, each sorted by code.
    ''' </summary>
    Private Sub Load_tbl_REPORT_CODES()

        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            While DBLocked
                Try
                    Dim ThisSQLSelectCommand As String

                    ' The inactive-flag filter depends on the backend: a boolean literal for "MDE"
                    ' and for any unrecognised type, a numeric 0 for "SQL". Example: with "SQL"
                    ' the type-1 query ends "WHERE REPORT_CODES_TYPE = 1 AND REPORT_CODES_INACTIVE
                    ' = 0 ORDER BY REPORT_CODES_CODE ASC".
                    Select Case SQL_DatabaseType
                        Case "MDE"
                            ThisSQLSelectCommand = " AND REPORT_CODES_INACTIVE = FALSE"
                        Case "SQL"
                            ThisSQLSelectCommand = " AND REPORT_CODES_INACTIVE = 0"
                        Case Else
                            ThisSQLSelectCommand = " AND REPORT_CODES_INACTIVE = FALSE"
                    End Select

                    Try
                        If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                        ' The three fills share one adapter and run in order within one attempt,
                        ' so a lock on any of them retries all three. The clears keep the datasets
                        ' filled earlier from doubling. Afterwards the adapter still holds the
                        ' type-3 query, since this method does not restore CommandText.
                        DA_tbl_REPORT_CODES.SelectCommand.CommandText = "SELECT REPORT_CODES_CODE, REPORT_CODES_DESCRIPTION, REPORT_CODES_ID, REPORT_CODES_INACTIVE, REPORT_CODES_TYPE FROM tbl_REPORT_CODES WHERE REPORT_CODES_TYPE = 1" & ThisSQLSelectCommand & " ORDER BY REPORT_CODES_CODE ASC"
                        DS_tbl_REPORT_CODES1.Clear()
                        DA_tbl_REPORT_CODES.Fill(DS_tbl_REPORT_CODES1)
                        DA_tbl_REPORT_CODES.SelectCommand.CommandText = "SELECT REPORT_CODES_CODE, REPORT_CODES_DESCRIPTION, REPORT_CODES_ID, REPORT_CODES_INACTIVE, REPORT_CODES_TYPE FROM tbl_REPORT_CODES WHERE REPORT_CODES_TYPE = 2" & ThisSQLSelectCommand & " ORDER BY REPORT_CODES_CODE ASC"
                        DS_tbl_REPORT_CODES2.Clear()
                        DA_tbl_REPORT_CODES.Fill(DS_tbl_REPORT_CODES2)
                        DA_tbl_REPORT_CODES.SelectCommand.CommandText = "SELECT REPORT_CODES_CODE, REPORT_CODES_DESCRIPTION, REPORT_CODES_ID, REPORT_CODES_INACTIVE, REPORT_CODES_TYPE FROM tbl_REPORT_CODES WHERE REPORT_CODES_TYPE = 3" & ThisSQLSelectCommand & " ORDER BY REPORT_CODES_CODE ASC"
                        DS_tbl_REPORT_CODES3.Clear()
                        DA_tbl_REPORT_CODES.Fill(DS_tbl_REPORT_CODES3)
                        If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                        DBLocked = False
                    Catch ex As Exception
                        If DBException(ex.Message.ToString) Then
                            If DBLockedRetry >= 5 Then
                                AppendSB("Continue to Wait?")
                                ProcessingPause = True
                                Dim TAMsg As MsgBoxResult = MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked")
                                If TAMsg = MsgBoxResult.No Then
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
                                AppendSB("Database is Locked, Retry " & (DBLockedRetry + 1) & " of 5 in One Moment...")
                                DBLockedRetry = DBLockedRetry + 1
                                While DBLockedPause
                                    'Wait
                                End While
                                DBLockedPause = True
                            End If
                        Else
                            ' Handled the same way as in the other loaders; the two different log
                            ' labels show which of the two handlers caught the error.
                            AppendSB(Me.Name.ToString & ": Load_tbl_DISPATCH (1)")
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
                    If KeepDBConnectionOpen = False Then
                        OleDbConnection1.Close()
                    End If
                End Try
            End While
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Load_tbl_DISPATCH (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        If DBLockedProceed = False Then
            'ERROR 
        Else
            'SUCCESS
        End If

    End Sub


    ''' <summary>
    ''' Fills DS_tbl_RC_DATA1 with the columns from FieldList_tbl_RC_DATA and returns the row count,
    ''' or 0 if the load did not go ahead. parWhereClause is appended directly after "FROM
    ''' tbl_RC_DATA", so it must start with a space (for example " WHERE ..."); an empty string
    ''' loads the whole table.
    ''' </summary>
    Private Function Load_tbl_RC_DATA(ByVal parWhereClause As String) As Integer

        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            While DBLocked
                Try
                    Try
                        ' Built at the start of each pass, so every retry runs the same statement.
                        DA_tbl_RC_DATA.SelectCommand.CommandText = "SELECT " & FieldList_tbl_RC_DATA() & " FROM tbl_RC_DATA" & parWhereClause
                        ' When CheckDBConnection(True) returns False, a "Database is in use"
                        ' exception is raised on purpose so it goes through the same Catch as a
                        ' driver error. It is retried as a lock only if DBException recognises
                        ' that message.
                        If CheckDBConnection(True) = True Then
                            If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                            DS_tbl_RC_DATA1.Clear()
                            DA_tbl_RC_DATA.Fill(DS_tbl_RC_DATA1)
                        Else
                            Dim DBLockedException As New Exception("Database is in use; LocalStack:" & Me.Name & ": LoadDS")
                            Throw DBLockedException
                        End If
                        If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                        DBLocked = False
                    Catch ex As Exception
                        ' The same five-retry prompt and wait as in Load_CAMPAM_tbl_LINKED_FILES.
                        If DBException(ex.Message.ToString) Then
                            If DBLockedRetry >= 5 Then
                                AppendSB("Continue to Wait?")
                                ProcessingPause = True
                                Dim TAMsg As MsgBoxResult = MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked")
                                If TAMsg = MsgBoxResult.No Then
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
                                AppendSB("Database is Locked, Retry " & (DBLockedRetry + 1) & " of 5 in One Moment...")
                                DBLockedRetry = DBLockedRetry + 1
                                While DBLockedPause
                                    'Wait
                                End While
                                DBLockedPause = True
                            End If
                        Else
                            AppendSB(Me.Name.ToString & ": Load_tbl_RC_DATA")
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
                    If KeepDBConnectionOpen = False Then
                        OleDbConnection1.Close()
                    End If
                End Try
            End While
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Load_tbl_RC_DATA")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        If DBLockedProceed = False Then
            'ERROR 
            Return 0
        Else
            ' Counts through the form's BindingContext for tbl_RC_DATA rather than the table's
            ' Rows collection. A non-lock error also returns 0, because DBLockedProceed is set
            ' False before that error is rethrown.
            Return BindingContext(DS_tbl_RC_DATA1, "tbl_RC_DATA").Count
        End If

    End Function


    ''' <summary>
    ''' Writes pending changes in DS_tbl_DISPATCH1 back to the database through DA_tbl_DISPATCH,
    ''' inside the same lock-retry loop as the loaders.
    ''' </summary>
    Private Sub Save_tbl_DISPATCH()

        ' Runs once before the loop, not on each retry.
        NoNulls()
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            While DBLocked
                Try
                    Try
                        ' EndCurrentEdit pushes a value still being typed in a bound control into
                        ' the current row. Without it, the last edit would be missing from
                        ' GetChanges and never saved.
                        BindingContext(DS_tbl_DISPATCH1, "tbl_DISPATCH").EndCurrentEdit() 'This will commit any change in the text box to the dataase. 
                        Dim tmpDS As New DS_tbl_DISPATCH
                        ' GetChanges returns only the added, modified and deleted rows, or Nothing
                        ' when there are none. In that case no connection is opened and the save
                        ' counts as a success.
                        tmpDS = DS_tbl_DISPATCH1.GetChanges
                        If Not tmpDS Is Nothing Then
                            Try
                                If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                                ' Update sends the changed rows through the adapter's insert,
                                ' update and delete commands. Merge then copies those rows back
                                ' into the form's dataset, and AcceptChanges marks everything
                                ' unchanged so the same rows are not sent again by the next save.
                                ' If Update throws, neither step runs and the changes stay pending
                                ' in DS_tbl_DISPATCH1 for the retry.
                                DA_tbl_DISPATCH.Update(tmpDS)
                                DS_tbl_DISPATCH1.Merge(tmpDS)
                                DS_tbl_DISPATCH1.AcceptChanges()
                            Catch ex As Exception
                                ' Rethrown so the Finally below closes the connection while the
                                ' outer Catch decides between retry and abort.
                                Throw ex
                            Finally
                                ' The connection is closed here rather than in the loop's Finally,
                                ' which is empty, so a close happens only when there were changes
                                ' to write.
                                If KeepDBConnectionOpen = False Then
                                    OleDbConnection1.Close()
                                End If
                            End Try
                        End If
                        If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                        DBLocked = False
                    Catch ex As Exception
                        If DBException(ex.Message.ToString) Then
                            If DBLockedRetry >= 5 Then
                                AppendSB("Continue to Wait?")
                                ProcessingPause = True
                                Dim TAMsg As MsgBoxResult = MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked")
                                If TAMsg = MsgBoxResult.No Then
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
                                AppendSB("Database is Locked, Retry " & (DBLockedRetry + 1) & " of 5 in One Moment...")
                                DBLockedRetry = DBLockedRetry + 1
                                While DBLockedPause
                                    'Wait
                                End While
                                DBLockedPause = True
                            End If
                        Else
                            AppendSB(Me.Name.ToString & ": Save_tbl_DISPATCH (1)")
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
                End Try
            End While
            ' Re-armed as in the loaders, so the next database method starts with DBLocked and
            ' DBLockedPause True and no retries counted.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Save_tbl_DISPATCH (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        If DBLockedProceed = False Then
            'ERROR 
        Else
            'SUCCESS
        End If

    End Sub


    ''' <summary>
    ''' Same save sequence as Save_tbl_DISPATCH, applied to DS_tbl_LINKED_FILES1 and
    ''' DA_tbl_LINKED_FILES. Rows that Load_CAMPAM_tbl_LINKED_FILES placed in DS_tbl_LINKED_FILES2
    ''' are not part of this save.
    ''' </summary>
    Private Sub Save_tbl_LINKED_FILES()

        NoNulls()

        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            While DBLocked
                Try
                    Try
                        BindingContext(DS_tbl_LINKED_FILES1, "tbl_LINKED_FILES").EndCurrentEdit() 'This will commit any change in the text box to the dataase. 
                        Dim tmpDS As New DS_tbl_LINKED_FILES
                        tmpDS = DS_tbl_LINKED_FILES1.GetChanges
                        ' When nothing has changed, the loop ends on its first pass without
                        ' touching the connection.
                        If Not tmpDS Is Nothing Then
                            Try
                                If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                                DA_tbl_LINKED_FILES.Update(tmpDS)
                                DS_tbl_LINKED_FILES1.Merge(tmpDS)
                                DS_tbl_LINKED_FILES1.AcceptChanges()
                            Catch ex As Exception
                                ' Passed on unchanged so the lock check in the outer Catch sees
                                ' the original message.
                                Throw ex
                            Finally
                                If KeepDBConnectionOpen = False Then
                                    OleDbConnection1.Close()
                                End If
                            End Try
                        End If
                        If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                        DBLocked = False
                    Catch ex As Exception
                        If DBException(ex.Message.ToString) Then
                            If DBLockedRetry >= 5 Then
                                AppendSB("Continue to Wait?")
                                ProcessingPause = True
                                Dim TAMsg As MsgBoxResult = MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked")
                                If TAMsg = MsgBoxResult.No Then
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
                                AppendSB("Database is Locked, Retry " & (DBLockedRetry + 1) & " of 5 in One Moment...")
                                DBLockedRetry = DBLockedRetry + 1
                                While DBLockedPause
                                    'Wait
                                End While
                                DBLockedPause = True
                            End If
                        Else
                            ' A non-lock error ends the loop. The changes stay in
                            ' DS_tbl_LINKED_FILES1 because AcceptChanges was never reached.
                            AppendSB(Me.Name.ToString & ": Save_tbl_LINKED_FILES (1)")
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
                End Try
            End While
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Save_tbl_LINKED_FILES (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        ' As in the other methods, the result is kept only in DBLockedProceed; the caller gets no
        ' signal of success or failure.
        If DBLockedProceed = False Then
            'ERROR 
        Else
            'SUCCESS
        End If

    End Sub


End Class
