' Loads six tables from one OLE DB connection into the form's typed datasets, each through its own
' Load_ method that sets or reuses a SELECT, empties the target dataset and fills it through a
' data adapter. All six share one retry pattern driven by flags in TowAdminGlobal: DBLocked keeps
' the attempt loop running, DBLockedRetry counts lock failures, DBLockedProceed and DBLockedFail
' report the outcome, and DBLockedPause holds each retry until code elsewhere clears it. Errors
' that DBException classes as locks are retried, and after five in a row the user is asked whether
' to keep waiting; any other error is logged through AppendSB and LogGSB and shown in a message
' box, and the method then returns normally. Each load resets the shared flags when it starts, so
' a caller has to read DBLockedFail or DBLockedProceed after one load and before starting the
' next.
Imports Telerik.WinControls
Imports Telerik.WinControls.UI

Partial Public Class QBMain
    Inherits System.Windows.Forms.Form

#Region "tblCHARGES_IMPOUND"
    ''' <summary>
    ''' Fills DS_tbl_CHARGES_IMPOUND1 using the column list from FieldList_tbl_CHARGES_IMPOUND.
    ''' WhereClause is appended directly after the table name with no separator, so it must start
    ''' with a space: " WHERE ..." gives "SELECT ... FROM tbl_CHARGES_IMPOUND WHERE ...", while an
    ''' empty string loads every row.
    ''' </summary>
    Private Sub Load_tbl_CHARGES_IMPOUND(ByVal WhereClause As String)
        Try
            ' All four shared flags are reset so the outcome of an earlier load cannot leak into
            ' this one; DBLocked = True makes the loop below run at least once.
            TowAdminGlobal.DBLockedRetry = 0 : TowAdminGlobal.DBLockedProceed = True : TowAdminGlobal.DBLocked = True : TowAdminGlobal.DBLockedFail = False
            ' Each pass is one attempt. The loop ends when a fill succeeds, when the user declines
            ' to keep waiting, or when a non-lock error sets DBLocked to False before rethrowing.
            While TowAdminGlobal.DBLocked
                Try
                    'Configure CommandText property of the SelectCommand Object
                    DA_tbl_CHARGES_IMPOUND.SelectCommand.CommandText = "SELECT " & TowAdminGlobal.FieldList_tbl_CHARGES_IMPOUND() & " FROM tbl_CHARGES_IMPOUND" & WhereClause

                    'Empty the DataSet
                    DS_tbl_CHARGES_IMPOUND1.Clear()

                    'Open the Connection
                    If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()

                    'Fill a DataSet inside a Try/Catch Block
                    DA_tbl_CHARGES_IMPOUND.Fill(DS_tbl_CHARGES_IMPOUND1)

                    'Set Locked to False, and Database to Opened
                    If TowAdminGlobal.DBLockedRetry > 0 Then TowAdminGlobal.AppendSB("Lock Resolved, Access Success")
                    ' Reached only if Open and Fill did not throw; clearing DBLocked ends the loop
                    ' once the Finally block has closed the connection.
                    TowAdminGlobal.DBLocked = False

                    'Inside Catch Block, Set Locked to True, Test Retry Limit and Give User Option to Continue or Bail, Increment the Retry Counter, and Loop One Second or Bail
                Catch ex As Exception
                    ' DBException judges from the message text alone whether the failure is a
                    ' lock, and only those failures take the retry path.
                    If TowAdminGlobal.DBException(ex.Message.ToString) Then
                        ' Worked trace from DBLockedRetry = 0: lock failures one to five skip this
                        ' block, log "Retry 1 of 5" to "Retry 5 of 5" and leave the counter at 5,
                        ' so the sixth consecutive failure is the first to prompt the user.
                        If TowAdminGlobal.DBLockedRetry >= 5 Then
                            TowAdminGlobal.AppendSB("Continue to Wait?")
                            ' ProcessingPause is raised only while the modal prompt is open and is
                            ' lowered again at the end of this block.
                            TowAdminGlobal.ProcessingPause = True
                            ' Answering No clears DBLocked and DBLockedProceed so the loop exits
                            ' without another attempt, and sets DBLockedFail for the caller; the
                            ' dataset is left in whatever state the failed attempt left it,
                            ' already cleared if Clear ran.
                            If MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked") = MsgBoxResult.No Then
                                TowAdminGlobal.AppendSB("No")
                                TowAdminGlobal.DBLockedProceed = False
                                TowAdminGlobal.DBLocked = False
                                TowAdminGlobal.DBLockedFail = True
                            Else
                                TowAdminGlobal.AppendSB("Yes")
                            End If
                            ' The counter resets after either answer, so after a Yes the user gets
                            ' five more unprompted retries before being asked again.
                            TowAdminGlobal.DBLockedRetry = 0
                            TowAdminGlobal.ProcessingPause = False
                        End If
                        ' After a No answer DBLockedProceed is False, so no retry is counted and
                        ' no wait happens; every other lock failure counts the attempt and waits.
                        If TowAdminGlobal.DBLockedProceed Then
                            TowAdminGlobal.AppendSB("Database is Locked, Retry " & (TowAdminGlobal.DBLockedRetry + 1) & " of 5 in One Moment...")
                            TowAdminGlobal.DBLockedRetry += 1
                            ' Spins until DBLockedPause becomes False; nothing in this method
                            ' clears it, so the length of each wait depends entirely on other
                            ' code, and the calling thread does nothing else in the meantime.
                            While TowAdminGlobal.DBLockedPause = True
                            End While
                            ' Re-arms the gate so the next lock failure waits again rather than
                            ' retrying at once.
                            TowAdminGlobal.DBLockedPause = True
                        End If
                    Else
                        ' The "(1)" suffix marks the log as coming from the inner handler, keeping
                        ' it apart from the "(2)" entry written by the outer handler for the same
                        ' failure.
                        TowAdminGlobal.AppendSB(Me.Name.ToString & ": Load Impound Charges (1)")
                        TowAdminGlobal.AppendSB("Message: " & ex.Message)
                        TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
                        TowAdminGlobal.LogGSB()
                        ' The flags are set before the rethrow because the jump skips the reset
                        ' after the loop; DBLocked is therefore still False when the method
                        ' returns on this path.
                        TowAdminGlobal.DBLockedProceed = False : TowAdminGlobal.DBLocked = False : TowAdminGlobal.DBLockedFail = True
                        ' After the Finally block closes the connection, the rethrown exception is
                        ' caught by this method's own outer Catch, so the caller learns of the
                        ' failure only through DBLockedFail.
                        Throw ex
                    End If

                    'Close the Database Connection when Bailing
                Finally
                    ' Runs after every attempt, whether it succeeded or failed, so each retry
                    ' reopens the connection and the method never leaves it open.
                    OleDbConnection1.Close()
                End Try
            End While

            'Reset Locking Parameters
            TowAdminGlobal.DBLocked = True : TowAdminGlobal.DBLockedPause = True : TowAdminGlobal.DBLockedRetry = 0

            'Outside the Loop, Handle Errors, Logging, and Notification
        Catch ex As Exception
            ' Catches the rethrow from the inner handler and any failure outside the loop. It
            ' logs, shows the message and stack, and returns without rethrowing.
            TowAdminGlobal.AppendSB(Me.Name.ToString & ": Load Impound Charges (2)")
            TowAdminGlobal.AppendSB("Message: " & ex.Message)
            TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
            TowAdminGlobal.LogGSB()
            ' Both pause flags are raised only while the modal error box is open and are lowered
            ' as soon as it closes.
            TowAdminGlobal.ProcessingPause = True : TowAdminGlobal.SplashPause = True
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            TowAdminGlobal.SplashPause = False : TowAdminGlobal.ProcessingPause = False
        End Try
        If TowAdminGlobal.DBLockedProceed Then
        Else
        End If
    End Sub
#End Region
#Region "tblCHARGES_TRANSPORT"
    ''' <summary>
    ''' Works the same way as Load_tbl_CHARGES_IMPOUND but on tbl_CHARGES_TRANSPORT with
    ''' FieldList_tbl_CHARGES_TRANSPORT. WhereClause again needs a leading space, or can be empty to
    ''' load every row.
    ''' </summary>
    Private Sub Load_tbl_CHARGES_TRANSPORT(ByVal WhereClause As String)
        Try
            ' The same reset as the other loaders, needed because the flags are shared across all
            ' of them.
            TowAdminGlobal.DBLockedRetry = 0 : TowAdminGlobal.DBLockedProceed = True : TowAdminGlobal.DBLocked = True : TowAdminGlobal.DBLockedFail = False
            While TowAdminGlobal.DBLocked
                Try
                    'Configure CommandText property of the SelectCommand Object
                    DA_tbl_CHARGES_TRANSPORT.SelectCommand.CommandText = "SELECT " & TowAdminGlobal.FieldList_tbl_CHARGES_TRANSPORT() & " FROM tbl_CHARGES_TRANSPORT" & WhereClause

                    'Empty the DataSet
                    DS_tbl_CHARGES_TRANSPORT1.Clear()

                    'Open the Connection
                    If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()

                    'Fill a DataSet inside a Try/Catch Block
                    DA_tbl_CHARGES_TRANSPORT.Fill(DS_tbl_CHARGES_TRANSPORT1)

                    'Set Locked to False, and Database to Opened
                    If TowAdminGlobal.DBLockedRetry > 0 Then TowAdminGlobal.AppendSB("Lock Resolved, Access Success")
                    ' Success path; if any retries happened, the status log first records that the
                    ' lock was resolved.
                    TowAdminGlobal.DBLocked = False

                    'Inside Catch Block, Set Locked to True, Test Retry Limit and Give User Option to Continue or Bail, Increment the Retry Counter, and Loop One Second or Bail
                Catch ex As Exception
                    ' Lock failures loop here; anything else goes to the logging branch and is
                    ' rethrown.
                    If TowAdminGlobal.DBException(ex.Message.ToString) Then
                        ' The prompt appears on the sixth consecutive lock failure, when the
                        ' counter has reached 5.
                        If TowAdminGlobal.DBLockedRetry >= 5 Then
                            TowAdminGlobal.AppendSB("Continue to Wait?")
                            TowAdminGlobal.ProcessingPause = True
                            ' No stops the loop and marks failure; Yes only logs, and the counter
                            ' reset below starts a new round of five.
                            If MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked") = MsgBoxResult.No Then
                                TowAdminGlobal.AppendSB("No")
                                TowAdminGlobal.DBLockedProceed = False
                                TowAdminGlobal.DBLocked = False
                                TowAdminGlobal.DBLockedFail = True
                            Else
                                TowAdminGlobal.AppendSB("Yes")
                            End If
                            TowAdminGlobal.DBLockedRetry = 0
                            TowAdminGlobal.ProcessingPause = False
                        End If
                        If TowAdminGlobal.DBLockedProceed Then
                            ' The number shown is the counter plus one, computed before the
                            ' increment, so counters 0 through 4 are shown as retries 1 through 5.
                            TowAdminGlobal.AppendSB("Database is Locked, Retry " & (TowAdminGlobal.DBLockedRetry + 1) & " of 5 in One Moment...")
                            TowAdminGlobal.DBLockedRetry += 1
                            ' Waits for code outside this method to clear DBLockedPause, then
                            ' re-arms it on the next line.
                            While TowAdminGlobal.DBLockedPause = True
                            End While
                            TowAdminGlobal.DBLockedPause = True
                        End If
                    Else
                        ' The transport label tells this loader's log entries apart from those of
                        ' the impound loader.
                        TowAdminGlobal.AppendSB(Me.Name.ToString & ": Load Transport Charges (1)")
                        TowAdminGlobal.AppendSB("Message: " & ex.Message)
                        TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
                        TowAdminGlobal.LogGSB()
                        ' Leaves DBLocked False and DBLockedFail True, because the rethrow skips
                        ' the reset after the loop.
                        TowAdminGlobal.DBLockedProceed = False : TowAdminGlobal.DBLocked = False : TowAdminGlobal.DBLockedFail = True
                        Throw ex
                    End If

                    'Close the Database Connection when Bailing
                Finally
                    ' Closes the connection after each attempt, so the next pass reopens it
                    ' through the Closed check.
                    OleDbConnection1.Close()
                End Try
            End While

            'Reset Locking Parameters
            TowAdminGlobal.DBLocked = True : TowAdminGlobal.DBLockedPause = True : TowAdminGlobal.DBLockedRetry = 0

            'Outside the Loop, Handle Errors, Logging, and Notification
        Catch ex As Exception
            ' The outer handler shows the error to the user and then returns normally, so the
            ' caller must check DBLockedFail.
            TowAdminGlobal.AppendSB(Me.Name.ToString & ": Load Transport Charges (2)")
            TowAdminGlobal.AppendSB("Message: " & ex.Message)
            TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
            TowAdminGlobal.LogGSB()
            ' The pause flags stay raised only while the modal error box is showing.
            TowAdminGlobal.ProcessingPause = True : TowAdminGlobal.SplashPause = True
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            TowAdminGlobal.SplashPause = False : TowAdminGlobal.ProcessingPause = False
        End Try
        If TowAdminGlobal.DBLockedProceed Then
        Else
        End If
    End Sub
#End Region
#Region "tblPAYMENTS_IMPOUND"
    ''' <summary>
    ''' Fills DS_tbl_PAYMENTS_IMPOUND1 from tbl_PAYMENTS_IMPOUND. The column list is written out
    ''' inline and set on OleDbSelectCommand3, rather than taken from a TowAdminGlobal field list.
    ''' WhereClause follows the table name directly, so " WHERE ..." needs its leading space, and an
    ''' empty string loads every payment.
    ''' </summary>
    Private Sub Load_tbl_PAYMENTS_IMPOUND(ByVal WhereClause As String)
        Try
            ' The shared flags are reset for this load; DBLocked = True guarantees one attempt.
            TowAdminGlobal.DBLockedRetry = 0 : TowAdminGlobal.DBLockedProceed = True : TowAdminGlobal.DBLocked = True : TowAdminGlobal.DBLockedFail = False
            While TowAdminGlobal.DBLocked
                ' One fill attempt per pass: set the command text, clear the dataset, open the
                ' connection if it is closed, then fill.
                Try
                    'Configure CommandText property of the SelectCommand Object
                    OleDbSelectCommand3.CommandText = "SELECT INVOICE_NUMBER, PAYMENT_BASE_AMOUNT, PAYMENT_CASH, PAYMENT_CHECK, PAYMENT_CHECK_NAME, PAYMENT_CHECK_NUMBER, PAYMENT_CREDIT_CARD, " & _
                    "PAYMENT_CREDIT_CARD_NAME, PAYMENT_CREDIT_CARD_TYPE, PAYMENT_DATE, PAYMENT_ID, PAYMENT_TAX_PAID FROM tbl_PAYMENTS_IMPOUND" & WhereClause

                    'Empty the DataSet
                    DS_tbl_PAYMENTS_IMPOUND1.Clear()

                    'Open the Connection
                    If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()

                    'Fill a DataSet inside a Try/Catch Block
                    DA_tbl_PAYMENTS_IMPOUND.Fill(DS_tbl_PAYMENTS_IMPOUND1)

                    'Set Locked to False, and Database to Opened
                    If TowAdminGlobal.DBLockedRetry > 0 Then TowAdminGlobal.AppendSB("Lock Resolved, Access Success")
                    ' Clearing DBLocked ends the loop; the Finally block still closes the
                    ' connection first.
                    TowAdminGlobal.DBLocked = False

                    'Inside Catch Block, Set Locked to True, Test Retry Limit and Give User Option to Continue or Bail, Increment the Retry Counter, and Loop One Second or Bail
                Catch ex As Exception
                    ' Only messages that DBException accepts as locks are retried; every other
                    ' message is treated as fatal for this load.
                    If TowAdminGlobal.DBException(ex.Message.ToString) Then
                        ' With the counter at 5, meaning five retries already spent, the user
                        ' decides between waiting longer and giving up.
                        If TowAdminGlobal.DBLockedRetry >= 5 Then
                            TowAdminGlobal.AppendSB("Continue to Wait?")
                            TowAdminGlobal.ProcessingPause = True
                            ' No sets DBLockedFail and stops the loop; DS_tbl_PAYMENTS_IMPOUND1
                            ' has already been cleared by the failed attempt, so it is left empty.
                            If MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked") = MsgBoxResult.No Then
                                TowAdminGlobal.AppendSB("No")
                                TowAdminGlobal.DBLockedProceed = False
                                TowAdminGlobal.DBLocked = False
                                TowAdminGlobal.DBLockedFail = True
                            Else
                                TowAdminGlobal.AppendSB("Yes")
                            End If
                            ' The counter resets after either answer, so a Yes is followed by
                            ' "Retry 1 of 5".
                            TowAdminGlobal.DBLockedRetry = 0
                            TowAdminGlobal.ProcessingPause = False
                        End If
                        If TowAdminGlobal.DBLockedProceed Then
                            ' Logs the upcoming retry number, then increments the counter that the
                            ' limit check above compares against 5.
                            TowAdminGlobal.AppendSB("Database is Locked, Retry " & (TowAdminGlobal.DBLockedRetry + 1) & " of 5 in One Moment...")
                            TowAdminGlobal.DBLockedRetry += 1
                            ' Holds the retry until code outside this method sets DBLockedPause to
                            ' False.
                            While TowAdminGlobal.DBLockedPause = True
                            End While
                            TowAdminGlobal.DBLockedPause = True
                        End If
                    Else
                        ' The inner handler's log entry for a non-lock failure in this loader.
                        TowAdminGlobal.AppendSB(Me.Name.ToString & ": Load Impound Payment (1)")
                        TowAdminGlobal.AppendSB("Message: " & ex.Message)
                        TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
                        TowAdminGlobal.LogGSB()
                        ' Reports failure through the flags before rethrowing, because the rethrow
                        ' skips the reset after the loop.
                        TowAdminGlobal.DBLockedProceed = False : TowAdminGlobal.DBLocked = False : TowAdminGlobal.DBLockedFail = True
                        Throw ex
                    End If

                    'Close the Database Connection when Bailing
                Finally
                    ' Closes the connection after every attempt, including the successful one.
                    OleDbConnection1.Close()
                End Try
            End While

            'Reset Locking Parameters
            TowAdminGlobal.DBLocked = True : TowAdminGlobal.DBLockedPause = True : TowAdminGlobal.DBLockedRetry = 0

            'Outside the Loop, Handle Errors, Logging, and Notification
        Catch ex As Exception
            ' Handles the rethrown error and any failure outside the loop: it logs, shows a
            ' message box and returns without rethrowing.
            TowAdminGlobal.AppendSB(Me.Name.ToString & ": Load Impound Payment (2)")
            TowAdminGlobal.AppendSB("Message: " & ex.Message)
            TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
            TowAdminGlobal.LogGSB()
            ' The pause flags are raised only for as long as the modal error box is open.
            TowAdminGlobal.ProcessingPause = True : TowAdminGlobal.SplashPause = True
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            TowAdminGlobal.SplashPause = False : TowAdminGlobal.ProcessingPause = False
        End Try
        If TowAdminGlobal.DBLockedProceed Then
        Else
        End If
    End Sub
#End Region
#Region "tblPAYMENTS_TRANSPORT"
    ''' <summary>
    ''' Same as the impound payments loader, but for tbl_PAYMENTS_TRANSPORT into
    ''' DS_tbl_PAYMENTS_TRANSPORT1. Its command text, with the same inline column list, is set on
    ''' OleDbSelectCommand4, and WhereClause again needs a leading space or can be empty.
    ''' </summary>
    Private Sub Load_tbl_PAYMENTS_TRANSPORT(ByVal WhereClause As String)
        Try
            ' Resets the shared retry state so this load starts from zero retries and no failure.
            TowAdminGlobal.DBLockedRetry = 0 : TowAdminGlobal.DBLockedProceed = True : TowAdminGlobal.DBLocked = True : TowAdminGlobal.DBLockedFail = False
            While TowAdminGlobal.DBLocked
                ' Each pass sets the query, clears the dataset, opens the connection and fills.
                Try
                    'Configure CommandText property of the SelectCommand Object
                    OleDbSelectCommand4.CommandText = "SELECT INVOICE_NUMBER, PAYMENT_BASE_AMOUNT, PAYMENT_CASH, PAYMENT_CHECK, PAYMENT_CHECK_NAME, PAYMENT_CHECK_NUMBER, PAYMENT_CREDIT_CARD, " & _
                    "PAYMENT_CREDIT_CARD_NAME, PAYMENT_CREDIT_CARD_TYPE, PAYMENT_DATE, PAYMENT_ID, PAYMENT_TAX_PAID FROM tbl_PAYMENTS_TRANSPORT" & WhereClause

                    'Empty the DataSet
                    DS_tbl_PAYMENTS_TRANSPORT1.Clear()

                    'Open the Connection
                    If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()

                    'Fill a DataSet inside a Try/Catch Block
                    DA_tbl_PAYMENTS_TRANSPORT.Fill(DS_tbl_PAYMENTS_TRANSPORT1)

                    'Set Locked to False, and Database to Opened
                    If TowAdminGlobal.DBLockedRetry > 0 Then TowAdminGlobal.AppendSB("Lock Resolved, Access Success")
                    ' The loop ends on success; the connection is closed by the Finally block.
                    TowAdminGlobal.DBLocked = False

                    'Inside Catch Block, Set Locked to True, Test Retry Limit and Give User Option to Continue or Bail, Increment the Retry Counter, and Loop One Second or Bail
                Catch ex As Exception
                    ' The lock test is based only on the exception message.
                    If TowAdminGlobal.DBException(ex.Message.ToString) Then
                        ' After five lock retries in a row, the sixth failure asks the user.
                        If TowAdminGlobal.DBLockedRetry >= 5 Then
                            TowAdminGlobal.AppendSB("Continue to Wait?")
                            TowAdminGlobal.ProcessingPause = True
                            ' No sets the three flags that end the loop and report failure; Yes
                            ' only logs its answer.
                            If MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked") = MsgBoxResult.No Then
                                TowAdminGlobal.AppendSB("No")
                                TowAdminGlobal.DBLockedProceed = False
                                TowAdminGlobal.DBLocked = False
                                TowAdminGlobal.DBLockedFail = True
                            Else
                                TowAdminGlobal.AppendSB("Yes")
                            End If
                            ' Whichever answer was given, the next round counts from zero.
                            TowAdminGlobal.DBLockedRetry = 0
                            TowAdminGlobal.ProcessingPause = False
                        End If
                        If TowAdminGlobal.DBLockedProceed Then
                            ' Counter values 0 to 4 are shown as retries 1 to 5.
                            TowAdminGlobal.AppendSB("Database is Locked, Retry " & (TowAdminGlobal.DBLockedRetry + 1) & " of 5 in One Moment...")
                            TowAdminGlobal.DBLockedRetry += 1
                            ' The retry waits here until DBLockedPause is cleared elsewhere.
                            While TowAdminGlobal.DBLockedPause = True
                            End While
                            TowAdminGlobal.DBLockedPause = True
                        End If
                    Else
                        ' Logs the non-lock failure with the inner marker "(1)".
                        TowAdminGlobal.AppendSB(Me.Name.ToString & ": Load Transport Payment (1)")
                        TowAdminGlobal.AppendSB("Message: " & ex.Message)
                        TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
                        TowAdminGlobal.LogGSB()
                        ' DBLocked is left False on this path, because the reset after the loop is
                        ' skipped.
                        TowAdminGlobal.DBLockedProceed = False : TowAdminGlobal.DBLocked = False : TowAdminGlobal.DBLockedFail = True
                        Throw ex
                    End If

                    'Close the Database Connection when Bailing
                Finally
                    ' The connection is closed after every attempt.
                    OleDbConnection1.Close()
                End Try
            End While

            'Reset Locking Parameters
            TowAdminGlobal.DBLocked = True : TowAdminGlobal.DBLockedPause = True : TowAdminGlobal.DBLockedRetry = 0

            'Outside the Loop, Handle Errors, Logging, and Notification
        Catch ex As Exception
            ' The method logs, shows the message and returns normally; callers detect the failure
            ' through DBLockedFail.
            TowAdminGlobal.AppendSB(Me.Name.ToString & ": Load Transport Payment (2)")
            TowAdminGlobal.AppendSB("Message: " & ex.Message)
            TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
            TowAdminGlobal.LogGSB()
            TowAdminGlobal.ProcessingPause = True : TowAdminGlobal.SplashPause = True
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            TowAdminGlobal.SplashPause = False : TowAdminGlobal.ProcessingPause = False
        End Try
        If TowAdminGlobal.DBLockedProceed Then
        Else
        End If
    End Sub
#End Region
#Region "tblQB_PARAMETERS"
    ''' <summary>
    ''' Takes no filter and sets no command text, so DA_tbl_QB_PARAMETERS runs whatever select it
    ''' already holds, and the whole table is reloaded into DS_tbl_QB_PARAMETERS1 on each call.
    ''' </summary>
    Private Sub Load_tbl_QB_PARAMETERS()
        Try
            ' Same flag reset as the other loaders, needed because the state is shared.
            TowAdminGlobal.DBLockedRetry = 0 : TowAdminGlobal.DBLockedProceed = True : TowAdminGlobal.DBLocked = True : TowAdminGlobal.DBLockedFail = False
            While TowAdminGlobal.DBLocked
                Try
                    ' Here the connection is opened before the dataset is cleared; if Open throws
                    ' a lock error, the previous parameter rows are still in place during the
                    ' retry.
                    If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                    ' Clear runs before Fill so rows from an earlier load are not kept next to the
                    ' new ones.
                    DS_tbl_QB_PARAMETERS1.Clear() : DA_tbl_QB_PARAMETERS.Fill(DS_tbl_QB_PARAMETERS1)
                    'Set Locked to False, and Database to Opened
                    If TowAdminGlobal.DBLockedRetry > 0 Then TowAdminGlobal.AppendSB("Lock Resolved, Access Success")
                    ' A successful fill ends the loop; the Finally block then closes the
                    ' connection.
                    TowAdminGlobal.DBLocked = False

                    'Inside Catch Block, Set Locked to True, Test Retry Limit and Give User Option to Continue or Bail, Increment the Retry Counter, and Loop One Second or Bail
                Catch ex As Exception
                    ' Only failures that DBException recognises as locks are retried.
                    If TowAdminGlobal.DBException(ex.Message.ToString) Then
                        ' The sixth consecutive lock failure prompts the user, because five
                        ' retries have already raised the counter to 5.
                        If TowAdminGlobal.DBLockedRetry >= 5 Then
                            TowAdminGlobal.AppendSB("Continue to Wait?")
                            TowAdminGlobal.ProcessingPause = True
                            ' No ends the loop with DBLockedFail set; Yes starts a new round of
                            ' five retries.
                            If MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked") = MsgBoxResult.No Then
                                TowAdminGlobal.AppendSB("No")
                                TowAdminGlobal.DBLockedProceed = False
                                TowAdminGlobal.DBLocked = False
                                TowAdminGlobal.DBLockedFail = True
                            Else
                                TowAdminGlobal.AppendSB("Yes")
                            End If
                            TowAdminGlobal.DBLockedRetry = 0
                            TowAdminGlobal.ProcessingPause = False
                        End If
                        ' The retry is counted and waited on unless the user has just answered No.
                        If TowAdminGlobal.DBLockedProceed Then
                            TowAdminGlobal.AppendSB("Database is Locked, Retry " & (TowAdminGlobal.DBLockedRetry + 1) & " of 5 in One Moment...")
                            TowAdminGlobal.DBLockedRetry += 1
                            ' Waits until DBLockedPause is cleared by code outside this method.
                            While TowAdminGlobal.DBLockedPause = True
                            End While
                            TowAdminGlobal.DBLockedPause = True
                        End If
                    Else
                        ' Inner log entry for a non-lock failure while loading parameters.
                        TowAdminGlobal.AppendSB(Me.Name.ToString & ": Load QBParameters (1)")
                        TowAdminGlobal.AppendSB("Message: " & ex.Message)
                        TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
                        TowAdminGlobal.LogGSB()
                        ' The failure flags are set before the rethrow skips the reset after the
                        ' loop.
                        TowAdminGlobal.DBLockedProceed = False : TowAdminGlobal.DBLocked = False : TowAdminGlobal.DBLockedFail = True
                        Throw ex
                    End If

                    'Close the Database Connection when Bailing
                Finally
                    ' Closes the connection after every attempt, so a retry reopens it.
                    OleDbConnection1.Close()
                End Try
            End While

            'Reset Locking Parameters
            TowAdminGlobal.DBLocked = True : TowAdminGlobal.DBLockedPause = True : TowAdminGlobal.DBLockedRetry = 0
            'Outside the Loop, Handle Errors, Logging, and Notification
        Catch ex As Exception
            ' The outer handler logs, shows the error and swallows it.
            TowAdminGlobal.AppendSB(Me.Name.ToString & ": Load QBParameters (2)")
            TowAdminGlobal.AppendSB("Message: " & ex.Message)
            TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
            TowAdminGlobal.LogGSB()
            ' The pause flags stay raised only while the modal box is open.
            TowAdminGlobal.ProcessingPause = True : TowAdminGlobal.SplashPause = True
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            TowAdminGlobal.SplashPause = False : TowAdminGlobal.ProcessingPause = False
        End Try
        If TowAdminGlobal.DBLockedProceed Then
        Else
        End If
    End Sub
#End Region
#Region "tblQB_HISTORY"
    ''' <summary>
    ''' Fills DS_tbl_QB_HISTORY1 from tbl_QB_HISTORY using an inline column list set on
    ''' OleDbSelectCommand8. WhereClause is joined straight after the table name, so " WHERE ..."
    ''' needs its leading space, and an empty string loads the whole history.
    ''' </summary>
    Private Sub Load_tbl_QB_HISTORY(ByVal WhereClause As String)
        Try
            ' Resets the shared retry and outcome flags for this load.
            TowAdminGlobal.DBLockedRetry = 0 : TowAdminGlobal.DBLockedProceed = True : TowAdminGlobal.DBLocked = True : TowAdminGlobal.DBLockedFail = False
            While TowAdminGlobal.DBLocked
                Try
                    'Configure CommandText property of the SelectCommand Object
                    OleDbSelectCommand8.CommandText = "SELECT QB_HISTORY_ALIAS, QB_HISTORY_ID, QB_HISTORY_INVOICE, QB_HISTORY_PAYMENT_ID, QB_HISTORY_STATUS, QB_HISTORY_TRANS_DATE, QB_HISTORY_TYPE " & _
                                    "FROM tbl_QB_HISTORY" & WhereClause

                    'Open the Connection, Empty and Fill the DataSet
                    If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                    ' Clearing first means a load that fails after this point leaves the dataset
                    ' empty rather than holding stale history rows.
                    DS_tbl_QB_HISTORY1.Clear() : DA_tbl_QB_HISTORY.Fill(DS_tbl_QB_HISTORY1)
                    ' "Lock Resolved" is logged only when at least one retry came before this
                    ' success.
                    If TowAdminGlobal.DBLockedRetry > 0 Then TowAdminGlobal.AppendSB("Lock Resolved, Access Success")
                    ' Ends the loop; the connection is still closed by the Finally block.
                    TowAdminGlobal.DBLocked = False

                    'Inside Catch Block, Set Locked to True, Test Retry Limit and Give User Option to Continue or Bail, Increment the Retry Counter, and Loop One Second or Bail
                Catch ex As Exception
                    ' Lock failures take the retry path, and everything else is logged and
                    ' rethrown.
                    If TowAdminGlobal.DBException(ex.Message.ToString) Then
                        ' On the sixth consecutive lock failure the user chooses between waiting
                        ' and giving up.
                        If TowAdminGlobal.DBLockedRetry >= 5 Then
                            TowAdminGlobal.AppendSB("Continue to Wait?")
                            TowAdminGlobal.ProcessingPause = True
                            ' No stops the loop and sets DBLockedFail; Yes logs and keeps
                            ' retrying.
                            If MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked") = MsgBoxResult.No Then
                                TowAdminGlobal.AppendSB("No")
                                TowAdminGlobal.DBLockedProceed = False
                                TowAdminGlobal.DBLocked = False
                                TowAdminGlobal.DBLockedFail = True
                            Else
                                TowAdminGlobal.AppendSB("Yes")
                            End If
                            ' The counter resets after either answer, so each Yes gives five more
                            ' retries.
                            TowAdminGlobal.DBLockedRetry = 0
                            TowAdminGlobal.ProcessingPause = False
                        End If
                        If TowAdminGlobal.DBLockedProceed Then
                            ' The shown retry number is the counter plus one, taken before the
                            ' increment.
                            TowAdminGlobal.AppendSB("Database is Locked, Retry " & (TowAdminGlobal.DBLockedRetry + 1) & " of 5 in One Moment...")
                            TowAdminGlobal.DBLockedRetry += 1
                            ' Waits until other code clears DBLockedPause; the next line re-arms
                            ' it.
                            While TowAdminGlobal.DBLockedPause = True
                            End While
                            TowAdminGlobal.DBLockedPause = True
                        End If
                    Else
                        ' Inner log entry for a non-lock failure while loading history.
                        TowAdminGlobal.AppendSB(Me.Name.ToString & ": Load QB History (1)")
                        TowAdminGlobal.AppendSB("Message: " & ex.Message)
                        TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
                        TowAdminGlobal.LogGSB()
                        ' The flags report failure, because the rethrow skips the reset after the
                        ' loop.
                        TowAdminGlobal.DBLockedProceed = False : TowAdminGlobal.DBLocked = False : TowAdminGlobal.DBLockedFail = True
                        Throw ex
                    End If

                    'Close the Database Connection when Bailing
                Finally
                    ' Closes the connection after each attempt.
                    OleDbConnection1.Close()
                End Try
            End While

            'Reset Locking Parameters
            TowAdminGlobal.DBLocked = True : TowAdminGlobal.DBLockedPause = True : TowAdminGlobal.DBLockedRetry = 0

            'Outside the Loop, Handle Errors, Logging, and Notification
        Catch ex As Exception
            ' Final handler: it logs and shows the error, and the method returns normally with
            ' DBLockedFail set.
            TowAdminGlobal.AppendSB(Me.Name.ToString & ": Load QB History (2)")
            TowAdminGlobal.AppendSB("Message: " & ex.Message)
            TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
            TowAdminGlobal.LogGSB()
            ' Both pause flags are raised only while the modal error box is open.
            TowAdminGlobal.ProcessingPause = True : TowAdminGlobal.SplashPause = True
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            TowAdminGlobal.SplashPause = False : TowAdminGlobal.ProcessingPause = False
        End Try
        If TowAdminGlobal.DBLockedProceed Then
        Else
        End If
    End Sub
#End Region
End Class
