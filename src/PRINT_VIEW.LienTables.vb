' Loads and saves two lien tables for a print form, each through a typed dataset, a data adapter
' and the shared OleDbConnection1. Every method wraps its database work in the same lock-retry
' loop. An exception whose message DBException accepts is retried after a pause, and after five
' retries the user is asked whether to keep waiting. The loops coordinate through form-level flags
' (DBLocked, DBLockedProceed, DBLockedFail, DBLockedRetry, DBLockedPause) that each method resets
' on entry and re-arms on exit, so one method's loop must finish before another starts. The CA
' save stamps a print date on the first row according to ReportType before writing back; the IN
' save writes whatever edits are pending.
Partial Public Class PRINT_VIEW
    Inherits System.Windows.Forms.Form

#Region " Declare Classes "
#End Region

#Region " tbl_LIEN_CA "

    ''' <summary>
    ''' Fills DS_tbl_LIEN_CA1 with the rows of tbl_LIEN_CA. Unlike the other three methods, a
    ''' non-lock failure inside the loop is only logged and flagged in DBLockedFail. An error raised
    ''' outside the inner handler is logged and rethrown to the caller rather than shown in a
    ''' message box. The connection is opened once before the loop and closed by the outer Finally.
    ''' </summary>
    Private Sub Load_tbl_LIEN_CA()

        'Prevent Errors on Call to Current Object
        Try

            'Check for and Open Connection
            If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()

            ' No WHERE clause is added, so every row of tbl_LIEN_CA is loaded, with the columns
            ' FieldList_tbl_LIEN_CA returns; the save below stamps only the first of them.
            DA_tbl_LIEN_CA.SelectCommand.CommandText = "SELECT " & FieldList_tbl_LIEN_CA() & " FROM tbl_LIEN_CA"
            ' Cleared before filling so rows from an earlier load are not kept alongside the new
            ' ones.
            DS_tbl_LIEN_CA1.Clear()

            'Handle Locked Database Errors
            DBLockedRetry = 0
            ' Per-call start state: DBLocked keeps the loop running, DBLockedProceed allows
            ' another retry, and DBLockedFail drops any outcome left by a previous call.
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            ' Each pass tries the fill once. Under a lasting lock, passes one to five log Retry 1
            ' of 5 through Retry 5 of 5 while DBLockedRetry climbs from 0 to 5. The sixth failure
            ' finds 5 and prompts: Yes resets the count so the cycle of five repeats, and No ends
            ' the loop with DBLockedFail True.
            While DBLocked

                'Catch Exceptions
                Try

                    'Fill DataSet
                    DA_tbl_LIEN_CA.Fill(DS_tbl_LIEN_CA1)

                    'Check Retry
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")

                    'Lock Resolved
                    DBLocked = False

                Catch ex As Exception

                    'DB Lock Detected
                    If DBException(ex.Message.ToString) Then

                        'Check Retry Qty (5 Second Retry's)
                        If DBLockedRetry >= 5 Then

                            'Continue to Wait?
                            AppendSB("Continue to Wait?")

                            'Prompt User to Wait - Pause Processing Watchdog
                            ProcessingPause = True
                            ' Both pause flags are raised only while the modal prompt is open and
                            ' are lowered right after it, whatever the answer.
                            SplashPause = True
                            Dim DialogBoxResult As MsgBoxResult = MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked")

                            'Decision Tree
                            Select Case DialogBoxResult
                                ' With DBLockedProceed False, the retry step below is skipped and
                                ' the While test ends the loop on its next check.
                                Case MsgBoxResult.No

                                    'No, Stop Waiting
                                    AppendSB("No")

                                    'Log Error
                                    AppendSB("Impound Locked")
                                    ' The full exception text is logged only on this path. The
                                    ' method then leaves the loop without throwing, so callers
                                    ' learn of the give-up through DBLockedFail alone.
                                    AppendSB(ex.ToString)
                                    DBLockedProceed = False
                                    DBLocked = False
                                    DBLockedFail = True

                                ' Yes changes no flags; the count reset below starts a fresh round
                                ' of five retries.
                                Case MsgBoxResult.Yes

                                    'Yes, Wait
                                    AppendSB("Yes")

                            End Select

                            'Reset DBLocked
                            DBLockedRetry = 0

                            'Resume Processing
                            ProcessingPause = False
                            SplashPause = False
                        End If

                        'Check DB Lock
                        If DBLockedProceed Then
                            ' Skipped after No. The number shown is one-based, so a count of 0
                            ' prints Retry 1 of 5.
                            AppendSB("Database is Locked, Retry " & (DBLockedRetry + 1) & " of 5 in One Moment...")

                            'Pause
                            DBLockedRetry = DBLockedRetry + 1
                            ' Spins without sleeping while DBLockedPause reads True, then sets it
                            ' True again so the next retry also waits for a release.
                            While DBLockedPause : End While
                            DBLockedPause = True
                        End If

                    Else 'Error is NOT a Database Locked Error

                        ' Any other error ends the loop at once. Here it is not rethrown, so the
                        ' dataset stays as the failed Fill left it and DBLockedFail is the only
                        ' signal.
                        AppendSB(Me.Name.ToString & ": StateFillDataset (1)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()

                        'Lock Fail (Prevents Infinite Looping)
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True

                    End If

                End Try

            End While
            ' Leaves the shared flags armed for the next call: DBLocked True, pause set, count
            ' zero. DBLockedFail is left as set, so the caller can still read this call's outcome.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0

        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": StateFillDataset (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ' Passes the logged error on to the caller; the Finally still closes the connection
            ' first.
            Throw ex

        Finally
            'Close Connection
            OleDbConnection1.Close()

        End Try

    End Sub
    ''' <summary>
    ''' Stamps today's date on row 0 for recognized report types and writes pending changes back. If
    ''' the binding list is empty, or ReportType matches none of the seven cases, nothing is
    ''' written, yet the loop still ends as a success. Lock errors retry as in the load. Other
    ''' errors end in a logged message box rather than an exception reaching the caller.
    ''' </summary>
    Private Sub Save_tbl_LIEN_CA()

        'Prevent Errors on Call to Current Object
        Try

            'Handle Locked Database Errors
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            ' Each pass redoes the whole save, date stamp included, so a retried lock sets the
            ' same date again on the still-unsaved row.
            While DBLocked

                'Catch Exceptions
                Try

                    'Check for Empty Dataset
                    If Not Me.BindingContext(DS_tbl_LIEN_CA1, "tbl_LIEN_CA").Count = 0 Then

                        'Insert PrintDate
                        Dim RecalculateTitleNumber As Boolean = False
                        ' Four report types set CA_INF1126_PRINT and three set CA_REG6xx_PRINT.
                        ' For example, CR_CA_REG280 fills CA_REG6xx_PRINT and leaves
                        ' CA_INF1126_PRINT as loaded.
                        Select Case ReportType
                            Case "CR_CA_INF1126"
                                ' Only row 0 is stamped, and the empty check above means it
                                ' exists. Taking the date part of Now keeps the date and
                                ' drops the time, so 3:45 PM becomes midnight of the same day.
                                DS_tbl_LIEN_CA1.tbl_LIEN_CA(0).CA_INF1126_PRINT = Now.Date
                                RecalculateTitleNumber = True
                            Case "CR_CA_INF70"
                                DS_tbl_LIEN_CA1.tbl_LIEN_CA(0).CA_INF1126_PRINT = Now.Date
                                RecalculateTitleNumber = True
                            Case "CR_CA_REG656"
                                DS_tbl_LIEN_CA1.tbl_LIEN_CA(0).CA_INF1126_PRINT = Now.Date
                                RecalculateTitleNumber = True
                            Case "CR_CA_REG656_LB2"
                                DS_tbl_LIEN_CA1.tbl_LIEN_CA(0).CA_INF1126_PRINT = Now.Date
                                RecalculateTitleNumber = True
                            ' From here on, the three REG report types stamp the second print-date
                            ' column instead.
                            Case "CR_CA_REG280"
                                DS_tbl_LIEN_CA1.tbl_LIEN_CA(0).CA_REG6xx_PRINT = Now.Date
                                RecalculateTitleNumber = True
                            Case "CR_CA_REG668"
                                DS_tbl_LIEN_CA1.tbl_LIEN_CA(0).CA_REG6xx_PRINT = Now.Date
                                RecalculateTitleNumber = True
                            Case "CR_CA_REG684"
                                DS_tbl_LIEN_CA1.tbl_LIEN_CA(0).CA_REG6xx_PRINT = Now.Date
                                RecalculateTitleNumber = True
                        End Select

                        'Save
                        If RecalculateTitleNumber Then
                            ' Commits any edit still open in controls bound to the current row, so
                            ' it is included in GetChanges below and saved with the stamp.
                            Me.BindingContext(DS_tbl_LIEN_CA1, "tbl_LIEN_CA").EndCurrentEdit()

                            Dim UpdateDS_tbl_LIEN_CA As New DS_tbl_LIEN_CA
                            ' GetChanges returns only added, modified or deleted rows, or Nothing
                            ' when there are none; the instance created on the line above is
                            ' replaced either way.
                            UpdateDS_tbl_LIEN_CA = DS_tbl_LIEN_CA1.GetChanges

                            'UpDate table
                            If UpdateDS_tbl_LIEN_CA IsNot Nothing Then
                                ' Lock errors here are passed on to the lock-retry catch below.
                                ' Other errors are handled locally and shown by message box.
                                Try
                                    OleDbConnection1.Open()
                                    ' The adapter writes the changed copy. Merging it back and
                                    ' calling AcceptChanges marks the original rows unchanged, so
                                    ' a later save sends nothing unless they are edited again.
                                    DA_tbl_LIEN_CA.Update(UpdateDS_tbl_LIEN_CA)
                                    DS_tbl_LIEN_CA1.Merge(UpdateDS_tbl_LIEN_CA)
                                    DS_tbl_LIEN_CA1.AcceptChanges()
                                Catch ex As Exception
                                    ' Lock errors leave this handler so the outer catch can retry
                                    ' the whole save; all other errors are handled here.
                                    If DBException(ex.Message.ToString) Then Throw ex

                                    'Log Error
                                    AppendSB(Me.Name.ToString & ": Save LienCA (1)")
                                    AppendSB("Message: " & ex.Message)
                                    AppendSB("Stack: " & ex.StackTrace)
                                    LogGSB()

                                    'Msg User
                                    ProcessingPause = True
                                    SplashPause = True
                                    MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
                                    SplashPause = False
                                    ProcessingPause = False
                                    ' Because this error is not rethrown, the code below treats
                                    ' the pass as finished and ends the loop normally;
                                    ' DBLockedFail is the caller's only sign that the write
                                    ' failed.
                                    DBLockedFail = True

                                Finally
                                    OleDbConnection1.Close()
                                End Try
                            End If

                        End If

                    End If

                    'Check Retry
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")

                    'Lock Resolved
                    DBLocked = False

                Catch ex As Exception

                    'DB Lock Detected
                    If DBException(ex.Message.ToString) Then

                        'Check Retry Qty (5 Second Retry's)
                        If DBLockedRetry >= 5 Then

                            'Continue to Wait?
                            AppendSB("Continue to Wait?")

                            'Prompt User to Wait - Pause Processing Watchdog
                            ProcessingPause = True
                            ' This prompt raises only ProcessingPause, while the load's prompt
                            ' also raises SplashPause.
                            Dim DialogBoxResult As MsgBoxResult = MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked")

                            'Decision Tree
                            Select Case DialogBoxResult
                                Case MsgBoxResult.No

                                    'No, Stop Waiting
                                    AppendSB("No")

                                    'Stop Processing
                                    DBLockedProceed = False
                                    DBLocked = False
                                    DBLockedFail = True

                                Case MsgBoxResult.Yes

                                    'Yes, Wait
                                    AppendSB("Yes")

                            End Select

                            'Reset DBLocked
                            DBLockedRetry = 0

                            'Resume Processing
                            ProcessingPause = False
                        End If

                        'Check DB Lock
                        If DBLockedProceed Then
                            AppendSB("Database is Locked, Retry " & (DBLockedRetry + 1) & " of 5 in One Moment...")

                            'Pause
                            DBLockedRetry = DBLockedRetry + 1
                            ' Same spin wait as in the load: it holds until DBLockedPause reads
                            ' False, then re-arms it.
                            While DBLockedPause : End While
                            DBLockedPause = True
                        End If

                    Else 'Error is NOT a Database Locked Error

                        AppendSB(Me.Name.ToString & ": Save LienCA (2)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()

                        'Lock Fail (Prevents Infinite Looping)
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        ' The inner Finally closes the connection first, then the outer catch logs
                        ' this error again under label (3) and shows it.
                        Throw ex

                    End If

                Finally
                    'Close Connection
                    OleDbConnection1.Close()

                End Try

            End While
            ' Re-arms the shared flags for the next call and leaves DBLockedFail as this call set
            ' it.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0

        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Save LienCA (3)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()

            'Msg User
            ProcessingPause = True
            SplashPause = True
            ' The error is shown but not rethrown, so the caller carries on after a failed save.
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False

        End Try

    End Sub

#End Region

#Region " tbl_LIEN_IN "

    ''' <summary>
    ''' Fills DS_tbl_LIEN_IN1 through DA_tbl_LIEN_IN using the select command the adapter already
    ''' holds. The connection is opened inside the loop because the Finally closes it after every
    ''' pass. Lock errors retry as in the CA load. Any other error is rethrown, logged again by the
    ''' outer catch and shown to the user, and does not reach the caller.
    ''' </summary>
    Private Sub Load_tbl_LIEN_IN(parSQLWhereClause As String)

        'Prevent Errors on Call to Current Object
        Try

            'Handle Locked Database Errors
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            While DBLocked

                'Catch Exceptions
                Try

                    'Check for and Open Connection
                    If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()

                    'Fill DataSet
                    DS_tbl_LIEN_IN1.Clear()
                    ' The Clear just before runs on every pass, so a retry never adds to rows a
                    ' failed pass left behind.
                    DA_tbl_LIEN_IN.Fill(DS_tbl_LIEN_IN1)

                    'Check Retry
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")

                    'Lock Resolved
                    DBLocked = False

                Catch ex As Exception

                    'DB Lock Detected
                    If DBException(ex.Message.ToString) Then

                        'Check Retry Qty (5 Second Retry's)
                        If DBLockedRetry >= 5 Then

                            'Continue to Wait?
                            AppendSB("Continue to Wait?")

                            'Prompt User to Wait - Pause Processing Watchdog
                            ProcessingPause = True
                            Dim DialogBoxResult As MsgBoxResult = MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked")

                            'Decision Tree
                            Select Case DialogBoxResult
                                Case MsgBoxResult.No

                                    'No, Stop Waiting
                                    AppendSB("No")

                                    'Stop Processing
                                    DBLockedProceed = False
                                    DBLocked = False
                                    DBLockedFail = True

                                Case MsgBoxResult.Yes

                                    'Yes, Wait
                                    AppendSB("Yes")

                            End Select

                            'Reset DBLocked
                            DBLockedRetry = 0

                            'Resume Processing
                            ProcessingPause = False
                        End If

                        'Check DB Lock
                        If DBLockedProceed Then
                            AppendSB("Database is Locked, Retry " & (DBLockedRetry + 1) & " of 5 in One Moment...")

                            'Pause
                            DBLockedRetry = DBLockedRetry + 1
                            While DBLockedPause : End While
                            DBLockedPause = True
                        End If

                    Else 'Error is NOT a Database Locked Error

                        AppendSB(Me.Name.ToString & ": LoadLienIN (1)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()

                        'Lock Fail (Prevents Infinite Looping)
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        ' Thrown out of the loop: the Finally closes the connection, then the
                        ' outer catch logs it under label (2) and shows a message box.
                        Throw ex

                    End If

                Finally
                    'Close Connection
                    OleDbConnection1.Close()

                End Try

            End While
            ' Re-arms the shared flags; DBLockedFail keeps this call's result.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0

        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": LoadLienIN (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()

            'Msg User
            ProcessingPause = True
            SplashPause = True
            ' Shown and not rethrown; for errors raised in the loop, callers also see DBLockedFail
            ' True.
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False

        End Try

    End Sub
    ''' <summary>
    ''' Commits the current edit and writes all pending changes in DS_tbl_LIEN_IN1, with no empty
    ''' check and no date stamp. Its inner handler rethrows every error, so lock and non-lock
    ''' failures both reach the retry catch, which tells them apart with DBException.
    ''' </summary>
    Private Sub Save_tbl_LIEN_IN()

        'Prevent Errors on Call to Current Object
        Try

            'Handle Locked Database Errors
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            While DBLocked

                'Catch Exceptions
                Try

                    'UpDate Table
                    Me.BindingContext(DS_tbl_LIEN_IN1, "tbl_LIEN_IN").EndCurrentEdit()

                    Dim UpdateDS_tbl_LIEN_IN As New DS_tbl_LIEN_IN
                    ' Nothing when no row changed; the update is then skipped and the loop ends as
                    ' a success.
                    UpdateDS_tbl_LIEN_IN = DS_tbl_LIEN_IN1.GetChanges

                    'UpDate table
                    If UpdateDS_tbl_LIEN_IN IsNot Nothing Then
                        Try
                            OleDbConnection1.Open()
                            DA_tbl_LIEN_IN.Update(UpdateDS_tbl_LIEN_IN)
                            DS_tbl_LIEN_IN1.Merge(UpdateDS_tbl_LIEN_IN)
                            DS_tbl_LIEN_IN1.AcceptChanges()
                        Catch ex As Exception
                            ' Rethrows every error unchanged; the handler is there so its Finally
                            ' closes the connection before the retry catch runs.
                            Throw ex
                        Finally
                            OleDbConnection1.Close()
                        End Try
                    End If

                    'Check Retry
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")

                    'Lock Resolved
                    DBLocked = False

                Catch ex As Exception

                    'DB Lock Detected
                    If DBException(ex.Message.ToString) Then

                        'Check Retry Qty (5 Second Retry's)
                        If DBLockedRetry >= 5 Then

                            'Continue to Wait?
                            AppendSB("Continue to Wait?")

                            'Prompt User to Wait - Pause Processing Watchdog
                            ProcessingPause = True
                            Dim DialogBoxResult As MsgBoxResult = MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked")

                            'Decision Tree
                            Select Case DialogBoxResult
                                Case MsgBoxResult.No

                                    'No, Stop Waiting
                                    AppendSB("No")

                                    'Stop Processing
                                    DBLockedProceed = False
                                    DBLocked = False
                                    DBLockedFail = True

                                Case MsgBoxResult.Yes

                                    'Yes, Wait
                                    AppendSB("Yes")

                            End Select

                            'Reset DBLocked
                            DBLockedRetry = 0

                            'Resume Processing
                            ProcessingPause = False
                        End If

                        'Check DB Lock
                        If DBLockedProceed Then
                            AppendSB("Database is Locked, Retry " & (DBLockedRetry + 1) & " of 5 in One Moment...")

                            'Pause
                            DBLockedRetry = DBLockedRetry + 1
                            While DBLockedPause : End While
                            DBLockedPause = True
                        End If

                    Else 'Error is NOT a Database Locked Error

                        AppendSB(Me.Name.ToString & ": SaveLienIN (1)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()

                        'Lock Fail (Prevents Infinite Looping)
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        ' Non-lock errors leave the loop here and are logged a second time and
                        ' shown by the outer catch.
                        Throw ex

                    End If

                Finally
                    'Close Connection
                    OleDbConnection1.Close()

                End Try

            End While
            ' Re-arms DBLocked, DBLockedPause and the retry count for the next call.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0

        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": SaveLienIN (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()

            'Msg User
            ProcessingPause = True
            SplashPause = True
            ' No exception reaches the caller; for errors raised in the loop, DBLockedFail is
            ' True.
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False

        End Try

    End Sub

#End Region

End Class
