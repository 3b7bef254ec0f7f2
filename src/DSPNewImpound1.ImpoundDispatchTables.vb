' Moves impound and dispatch records between the form's datasets and an OLE DB database through
' data adapters: it saves edits to tbl_IMPOUNDS and tbl_DISPATCH, loads dispatch rows, and loads
' invoice-number figures. Every method runs the same retry loop, driven by shared TowAdminGlobal
' flags. DBLocked keeps the loop going, DBLockedProceed records success, DBLockedFail marks an
' abandoned or failed run, DBLockedRetry counts lock retries, and DBLockedPause is a gate that
' must be cleared elsewhere before each retry. Each method sets these flags on entry and restores
' DBLocked, DBLockedPause and DBLockedRetry after a normal exit, so overlapping calls would
' overwrite each other's state. All methods share OleDbConnection1, which is opened per attempt
' and closed in Finally.
Partial Public Class DSPNewImpound1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes pending tbl_IMPOUNDS edits to the database and retries while the database reports a
    ''' lock. On success it records a SECLOG audit entry and saves it. ShowNext is set from the
    ''' outcome, and errors other than locks and duplicate keys are logged, shown and rethrown.
    ''' </summary>
    Private Sub Save_tbl_IMPOUNDS()
        Try

            ' Fresh flag state for this save: no retries yet, success assumed, loop entered,
            ' nothing failed.
            TowAdminGlobal.DBLockedRetry = 0
            TowAdminGlobal.DBLockedProceed = True
            TowAdminGlobal.DBLocked = True
            TowAdminGlobal.DBLockedFail = False

            ' Each pass is one save attempt. The loop ends once a pass succeeds, the user gives up
            ' waiting, a duplicate key is found, or an exception escapes.
            While TowAdminGlobal.DBLocked

                Try

                    'Save changes to Database
                    Me.BindingContext(DS_tbl_IMPOUNDS1, "tbl_IMPOUNDS").EndCurrentEdit()
                    Dim objDataSet_tbl_IMPOUNDS As New DS_tbl_IMPOUNDS
                    ' The bound controls' pending edit has just been committed, so it is included
                    ' here. GetChanges returns Nothing when no row was added, changed or deleted;
                    ' nothing is then sent and the pass still counts as a success.
                    objDataSet_tbl_IMPOUNDS = DS_tbl_IMPOUNDS1.GetChanges
                    If objDataSet_tbl_IMPOUNDS Is Nothing Then
                    Else

                        ' When CheckDBConnection reports the database unavailable, the save is
                        ' abandoned after a message rather than retried. DBLockedProceed is left
                        ' False and the dataset changes stay pending.
                        If TowAdminGlobal.CheckDBConnection(True) Then

                            Try
                                OleDbConnection1.Open()
                                ' Only the changed rows are sent. Merging them back and calling
                                ' AcceptChanges marks every row unchanged, so a later GetChanges
                                ' will not resend them.
                                DA_tbl_IMPOUNDS.Update(objDataSet_tbl_IMPOUNDS)
                                DS_tbl_IMPOUNDS1.Merge(objDataSet_tbl_IMPOUNDS)
                                DS_tbl_IMPOUNDS1.AcceptChanges()

                            Catch ex As Exception

                                TowAdminGlobal.AppendSB(Name.ToString & ": Save Impound (1)")
                                TowAdminGlobal.AppendSB("Message: " & ex.Message)
                                TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
                                TowAdminGlobal.LogGSB()

                                ' Rethrown to the enclosing Catch, which sorts it into duplicate
                                ' key, database lock or other failure once the inner Finally has
                                ' closed the connection.
                                Throw ex

                            Finally

                                OleDbConnection1.Close()

                            End Try

                        Else

                            'Database is in Use
                            TowAdminGlobal.ProcessingPause = True
                            MsgBox("Your changes were not saved, please try again.", MsgBoxStyle.OkOnly, "Database Locked")
                            TowAdminGlobal.ProcessingPause = False

                            'Log
                            TowAdminGlobal.AppendSB(Name.ToString & ": Save Impound (DB Locked)")

                            'Set ShowObject Failed
                            TowAdminGlobal.DBLockedProceed = False

                        End If

                    End If


                    ' ShowNext mirrors this pass: True after a save or a no-op, False when the
                    ' connection check failed.
                    If TowAdminGlobal.DBLockedProceed Then
                        TowAdminGlobal.ShowNext = True
                    Else
                        TowAdminGlobal.ShowNext = False
                    End If

                    ' A nonzero counter means earlier passes hit a lock, so the log records that
                    ' it cleared.
                    If TowAdminGlobal.DBLockedRetry > 0 Then
                        TowAdminGlobal.AppendSB("Lock Resolved, Access Success")
                    End If

                    'Database Locked Resolved
                    TowAdminGlobal.DBLocked = False

                Catch ex As Exception

                    ' Duplicate keys are recognised only by text in the provider's error message.
                    ' A match ends the loop without retry, cancels the current binding edit and
                    ' sets ShowNext False, but leaves DBLockedFail False.
                    If ex.Message Like "*primary key*" Or ex.Message Like "*unique*" Or ex.Message Like "*Violation of PRIMARY KEY constraint*" Then
                        'Duplicate Primary Key
                        TowAdminGlobal.ProcessingPause = True
                        MsgBox("This Invoice Number already exists in the Database", MsgBoxStyle.OkOnly, "Duplicate Invoice Number")
                        TowAdminGlobal.ProcessingPause = False

                        'Set ShowObject Failed
                        TowAdminGlobal.DBLockedProceed = False

                        TowAdminGlobal.DBLocked = False

                        TowAdminGlobal.ShowNext = False

                        'Reset
                        Me.BindingContext(DS_tbl_IMPOUNDS1, "tbl_IMPOUNDS").CancelCurrentEdit()


                    ElseIf TowAdminGlobal.DBException(ex.Message.ToString) Then

                        'Check Lock Counter
                        If TowAdminGlobal.DBLockedRetry >= 5 Then

                            ' After five retries the user is asked whether to keep waiting. No
                            ' stops the loop and marks the run failed. Yes resets the counter, so
                            ' five more retries follow before the next prompt.
                            TowAdminGlobal.AppendSB("Continue to Wait?")
                            TowAdminGlobal.ProcessingPause = True

                            'Display Continue Wait Message Box
                            If MsgBox("Database is still locked, do you wish to wait?",
                                     MsgBoxStyle.YesNo,
                                     "TowAdmin Database Locked") = MsgBoxResult.No Then

                                'Log
                                TowAdminGlobal.AppendSB("No")

                                'Gracefully Fail
                                TowAdminGlobal.DBLockedProceed = False
                                TowAdminGlobal.DBLocked = False
                                TowAdminGlobal.DBLockedFail = True

                            Else

                                'Log
                                TowAdminGlobal.AppendSB("Yes")

                            End If

                            'Reset Retry Counter
                            TowAdminGlobal.DBLockedRetry = 0

                            TowAdminGlobal.ProcessingPause = False

                        End If

                        ' Worked example: the first lock logs Retry 1 of 5 and raises the counter
                        ' from 0 to 1; the fifth lock raises it to 5, and the sixth triggers the
                        ' prompt above. The spin below blocks this call until DBLockedPause is
                        ' cleared elsewhere, and setting it True again makes the next lock wait as
                        ' well.
                        If TowAdminGlobal.DBLockedProceed Then
                            'Retry
                            TowAdminGlobal.AppendSB("Database is Locked, Retry " & TowAdminGlobal.DBLockedRetry + 1 & " of 5 in One Moment...")

                            'Increment Retry Counter
                            TowAdminGlobal.DBLockedRetry += 1

                            'Do Loop Until released by Background Process
                            Do While TowAdminGlobal.DBLockedPause
                            Loop

                            'Pause
                            TowAdminGlobal.DBLockedPause = True

                        End If

                    Else

                        ' Any other failure is logged, ends the loop as failed and is rethrown to
                        ' the outer Catch.
                        TowAdminGlobal.AppendSB(Name.ToString & ": Save Impound (2)")
                        TowAdminGlobal.AppendSB("Message: " & ex.Message)
                        TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
                        TowAdminGlobal.LogGSB()

                        TowAdminGlobal.DBLockedProceed = False
                        TowAdminGlobal.DBLocked = False
                        TowAdminGlobal.DBLockedFail = True

                        Throw ex

                    End If

                Finally
                    ' Runs on every pass, including after a rethrow; closing an OleDbConnection
                    ' that is already closed does nothing.
                    OleDbConnection1.Close()

                End Try

            End While

            ' Restores the shared flags for the next caller. This is reached only when the loop
            ' ends normally, so an exception leaving the loop skips the reset.
            TowAdminGlobal.DBLocked = True
            TowAdminGlobal.DBLockedPause = True
            TowAdminGlobal.DBLockedRetry = 0

        Catch ex As Exception

            ' Final handler: logs the error and shows it with its stack trace while
            ' ProcessingPause and SplashPause are raised, then rethrows, so the audit steps below
            ' never run after an exception.
            TowAdminGlobal.AppendSB(Name.ToString & ": Save Impound (3)")
            TowAdminGlobal.AppendSB("Message: " & ex.Message)
            TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
            TowAdminGlobal.LogGSB()

            TowAdminGlobal.ProcessingPause = True
            TowAdminGlobal.SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            TowAdminGlobal.SplashPause = False
            TowAdminGlobal.ProcessingPause = False

            Throw ex

        End Try

        ' Auditing happens only after a save that went through. The SECLOG row, keyed by the
        ' invoice number text box, is added unless SubFormLoading or NoEvents is set.
        ' Save_tbl_SECLOG runs either way, and the shared SECLOG table is then emptied so the next
        ' save starts with no entries.
        If TowAdminGlobal.DBLockedProceed Then

            If TowAdminGlobal.SubFormLoading = False Then

                'Add SECLOG 
                If TowAdminGlobal.NoEvents = False Then TowAdminData.GlobalAdd_tbl_SECLOG(TowAdminGlobal.Security_Alias, CDate(Now.ToString), "DISPATCH TO IMPOUND INVOICE", "CREATE NEW", "NOTHING", "tbl_IMPOUNDS", txtInvoiceNumber.Text)

            End If

            Save_tbl_SECLOG()

            'Clear Audit Trail
            TowAdminData.GDS_tbl_SECLOG.tbl_SECLOG.Clear()

        Else

            Return

        End If


    End Sub
    ''' <summary>
    ''' When DEFAutoSeqIMP is on, loads two tbl_IMPOUNDS figures into separate datasets: the largest
    ''' invoice number read as a number, and the count of invoice numbers. Lock handling matches the
    ''' save methods, but a final failure is logged and shown without being rethrown, so the caller
    ''' continues and can read DBLockedProceed or DBLockedFail.
    ''' </summary>
    Private Sub Load_tbl_IMPOUNDS_max()

        Try

            TowAdminGlobal.DBLockedRetry = 0
            TowAdminGlobal.DBLockedProceed = True
            TowAdminGlobal.DBLocked = True
            TowAdminGlobal.DBLockedFail = False

            While TowAdminGlobal.DBLocked

                Try

                    ' Both datasets are emptied on every pass so a retried fill does not add rows
                    ' to those from a failed attempt. They stay empty when auto-sequencing is off.
                    DS_tbl_IMPOUNDS_max_INVOICE_NUMBER1.Clear()
                    DS_tbl_IMPOUNDS_max_INVOICE_NUMBER2.Clear()

                    If TowAdminGlobal.DEFAutoSeqIMP Then
                        Try

                            'Obtain Highest Primary Key Number
                            Select Case TowAdminGlobal.SQL_DatabaseType
                                ' The MDE type and any unrecognised type use the CDBL conversion,
                                ' while SQL uses CONVERT(FLOAT). Converting makes MAX numeric: for
                                ' invoice numbers 100, 101 and 105 it yields 105, whereas
                                ' comparing them as text would rank 99 above 105.
                                Case "MDE"
                                    DA_tbl_IMPOUNDS_max_INVOICE_NUMBER.SelectCommand.CommandText = "SELECT MAX(CDBL(INVOICE_NUMBER)) AS max_INVOICE_NUMBER FROM tbl_IMPOUNDS"
                                Case "SQL"
                                    DA_tbl_IMPOUNDS_max_INVOICE_NUMBER.SelectCommand.CommandText = "SELECT MAX(CONVERT(FLOAT, INVOICE_NUMBER)) AS max_INVOICE_NUMBER FROM tbl_IMPOUNDS"
                                Case Else
                                    DA_tbl_IMPOUNDS_max_INVOICE_NUMBER.SelectCommand.CommandText = "SELECT MAX(CDBL(INVOICE_NUMBER)) AS max_INVOICE_NUMBER FROM tbl_IMPOUNDS"
                            End Select

                            ' Without a usable connection the method throws an exception carrying
                            ' a message instead of filling, and the surrounding Catch decides
                            ' whether that counts as a lock.
                            If TowAdminGlobal.CheckDBConnection(True) Then

                                ' Opened only when closed; the Finally below closes it after each
                                ' pass.
                                If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()

                                DA_tbl_IMPOUNDS_max_INVOICE_NUMBER.Fill(DS_tbl_IMPOUNDS_max_INVOICE_NUMBER1)

                                'Obtain Highest Primary Key Number Count Plus One, need to include deleted
                                Select Case TowAdminGlobal.SQL_DatabaseType
                                    Case "MDE"
                                        DA_tbl_IMPOUNDS_max_INVOICE_NUMBER.SelectCommand.CommandText = "SELECT CDBL(COUNT(INVOICE_NUMBER)) AS max_INVOICE_NUMBER FROM tbl_IMPOUNDS"
                                    Case "SQL"
                                        DA_tbl_IMPOUNDS_max_INVOICE_NUMBER.SelectCommand.CommandText = "SELECT CONVERT(FLOAT, COUNT(INVOICE_NUMBER)) AS max_INVOICE_NUMBER FROM tbl_IMPOUNDS"
                                    Case Else
                                        DA_tbl_IMPOUNDS_max_INVOICE_NUMBER.SelectCommand.CommandText = "SELECT CDBL(COUNT(INVOICE_NUMBER)) AS max_INVOICE_NUMBER FROM tbl_IMPOUNDS"
                                End Select

                                ' Fills the second dataset with the row count, 3 for invoice
                                ' numbers 100, 101 and 105, still under the alias
                                ' max_INVOICE_NUMBER. The adapter keeps this COUNT text
                                ' afterwards, which is why each pass sets the MAX query first.
                                DA_tbl_IMPOUNDS_max_INVOICE_NUMBER.Fill(DS_tbl_IMPOUNDS_max_INVOICE_NUMBER2)

                            Else
                                'Database is in Use (New Record)
                                'Did not properly get the max Primary Key Number
                                'User will receive Duplicate Cal Number Message
                                Dim objException As New Exception("Database is in use; LocalStack:" & Me.Name & ": LoadDS")
                                Throw objException

                            End If

                        Catch ex As Exception

                            ' A conversion error means some invoice numbers are not numeric.
                            ' Auto-sequencing is then switched off in the shared settings, for
                            ' later calls too, and the pass ends as a success with empty or partly
                            ' filled datasets.
                            If ex.Message Like "*Data type mismatch*" Then
                                'Key Data Type is not numeric
                                TowAdminGlobal.DEFAutoSeqIMP = False
                            ElseIf ex.Message Like "*converting data type*" Then
                                'Key Data Type is not numeric
                                TowAdminGlobal.DEFAutoSeqIMP = False
                            Else
                                ' Other errors go to the lock-aware Catch below.
                                Throw ex
                            End If
                        End Try

                    End If

                    'Check Lock Counter
                    If TowAdminGlobal.DBLockedRetry > 0 Then
                        'Lock RetryD
                        TowAdminGlobal.AppendSB("Lock Resolved, Access Success")
                    End If

                    'Database Locked Resolved
                    TowAdminGlobal.DBLocked = False

                Catch ex As Exception

                    ' Lock handling is the same as in Save_tbl_IMPOUNDS: five retries between
                    ' prompts, each waiting for DBLockedPause to be cleared.
                    If TowAdminGlobal.DBException(ex.Message.ToString) Then

                        'Check Lock Counter
                        If TowAdminGlobal.DBLockedRetry >= 5 Then

                            TowAdminGlobal.AppendSB("Continue to Wait?")
                            TowAdminGlobal.ProcessingPause = True

                            'Display Continue Wait Message Box
                            If MsgBox("Database is still locked, do you wish to wait?",
                                     MsgBoxStyle.YesNo,
                                     "TowAdmin Database Locked") = MsgBoxResult.No Then

                                'Log
                                TowAdminGlobal.AppendSB("No")

                                'Gracefully Fail
                                TowAdminGlobal.DBLockedProceed = False
                                TowAdminGlobal.DBLocked = False
                                TowAdminGlobal.DBLockedFail = True

                            Else

                                'Log
                                TowAdminGlobal.AppendSB("Yes")

                            End If

                            'Reset Retry Counter
                            TowAdminGlobal.DBLockedRetry = 0

                            TowAdminGlobal.ProcessingPause = False

                        End If

                        If TowAdminGlobal.DBLockedProceed Then
                            'Retry
                            TowAdminGlobal.AppendSB("Database is Locked, Retry " & TowAdminGlobal.DBLockedRetry + 1 & " of 5 in One Moment...")

                            'Increment Retry Counter
                            TowAdminGlobal.DBLockedRetry += 1

                            'Do Loop Until released by Background Process
                            Do While TowAdminGlobal.DBLockedPause
                            Loop

                            'Pause
                            TowAdminGlobal.DBLockedPause = True

                        End If

                    Else

                        ' Unrecognised failures end the loop as failed and rise to the outer
                        ' Catch.
                        TowAdminGlobal.AppendSB(Name.ToString & ": Load Impound (1)")
                        TowAdminGlobal.AppendSB("Message: " & ex.Message)
                        TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
                        TowAdminGlobal.LogGSB()

                        TowAdminGlobal.DBLockedProceed = False
                        TowAdminGlobal.DBLocked = False
                        TowAdminGlobal.DBLockedFail = True

                        Throw ex

                    End If

                Finally
                    OleDbConnection1.Close()

                End Try

            End While

            ' Resets the flags for the next caller; this is skipped when an exception leaves the
            ' loop.
            TowAdminGlobal.DBLocked = True
            TowAdminGlobal.DBLockedPause = True
            TowAdminGlobal.DBLockedRetry = 0


        Catch ex As Exception

            ' Unlike Save_tbl_IMPOUNDS, this handler does not rethrow. DBLockedFail, already set
            ' by the inner handler when it rethrew, is what tells the caller the load failed.
            TowAdminGlobal.AppendSB(Name.ToString & ": Load Impound (2)")
            TowAdminGlobal.AppendSB("Message: " & ex.Message)
            TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
            TowAdminGlobal.LogGSB()

            TowAdminGlobal.ProcessingPause = True
            TowAdminGlobal.SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            TowAdminGlobal.SplashPause = False
            TowAdminGlobal.ProcessingPause = False

        End Try

        If TowAdminGlobal.DBLockedProceed Then

        Else

        End If

    End Sub
    ''' <summary>
    ''' Replaces the contents of DS_tbl_DISPATCH1 with tbl_DISPATCH rows, selected with the shared
    ''' field list and the caller's WhereClause, retrying on database locks like the other methods.
    ''' Failures are logged and shown but not rethrown, and Load Dataset Failed is appended when the
    ''' load did not succeed.
    ''' </summary>
    Private Sub Load_tbl_DISPATCH(ByVal WhereClause As String)
        'Ensure the Table Contains all available FieldLists 

        Try

            TowAdminGlobal.DBLockedRetry = 0
            TowAdminGlobal.DBLockedProceed = True
            TowAdminGlobal.DBLocked = True
            TowAdminGlobal.DBLockedFail = False

            While TowAdminGlobal.DBLocked

                Try

                    ' WhereClause is appended directly after the table name with no separator, so
                    ' it must begin with a space, as in " WHERE ...", or be empty to load every
                    ' row. The dataset is cleared before each fill so a retry does not keep rows
                    ' from an earlier attempt.
                    DA_tbl_DISPATCH.SelectCommand.CommandText = "SELECT " & TowAdminGlobal.FieldList_tbl_DISPATCH() & " FROM tbl_DISPATCH" & WhereClause
                    DS_tbl_DISPATCH1.Clear()

                    ' Unlike Save_tbl_IMPOUNDS there is no CheckDBConnection call here; a
                    ' connection failure surfaces as an exception for the Catch to classify.
                    If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                    DA_tbl_DISPATCH.Fill(DS_tbl_DISPATCH1)

                    'Check Lock Counter
                    If TowAdminGlobal.DBLockedRetry > 0 Then
                        'Lock RetryD
                        TowAdminGlobal.AppendSB("Lock Resolved, Access Success")
                    End If

                    'Database Locked Resolved
                    TowAdminGlobal.DBLocked = False

                Catch ex As Exception

                    ' Uses the same lock retry and prompt cycle as Save_tbl_IMPOUNDS.
                    If TowAdminGlobal.DBException(ex.Message.ToString) Then

                        'Check Lock Counter
                        If TowAdminGlobal.DBLockedRetry >= 5 Then

                            TowAdminGlobal.AppendSB("Continue to Wait?")
                            TowAdminGlobal.ProcessingPause = True

                            'Display Continue Wait Message Box
                            If MsgBox("Database is still locked, do you wish to wait?",
                                     MsgBoxStyle.YesNo,
                                     "TowAdmin Database Locked") = MsgBoxResult.No Then

                                'Log
                                TowAdminGlobal.AppendSB("No")

                                'Gracefully Fail
                                TowAdminGlobal.DBLockedProceed = False
                                TowAdminGlobal.DBLocked = False
                                TowAdminGlobal.DBLockedFail = True

                            Else

                                'Log
                                TowAdminGlobal.AppendSB("Yes")

                            End If

                            'Reset Retry Counter
                            TowAdminGlobal.DBLockedRetry = 0

                            TowAdminGlobal.ProcessingPause = False

                        End If

                        If TowAdminGlobal.DBLockedProceed Then
                            'Retry
                            TowAdminGlobal.AppendSB("Database is Locked, Retry " & TowAdminGlobal.DBLockedRetry + 1 & " of 5 in One Moment...")

                            'Increment Retry Counter
                            TowAdminGlobal.DBLockedRetry += 1

                            'Do Loop Until released by Background Process
                            Do While TowAdminGlobal.DBLockedPause
                            Loop

                            'Pause
                            TowAdminGlobal.DBLockedPause = True

                        End If

                    Else

                        ' Other failures end the loop as failed and are rethrown to the outer
                        ' Catch, which logs them again under the same label.
                        TowAdminGlobal.AppendSB(Name.ToString & ": Load Dispatch")
                        TowAdminGlobal.AppendSB("Message: " & ex.Message)
                        TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
                        TowAdminGlobal.LogGSB()

                        TowAdminGlobal.DBLockedProceed = False
                        TowAdminGlobal.DBLocked = False
                        TowAdminGlobal.DBLockedFail = True

                        Throw ex

                    End If

                Finally
                    OleDbConnection1.Close()

                End Try

            End While

            ' Resets the flags for the next caller; this is skipped when an exception leaves the
            ' loop.
            TowAdminGlobal.DBLocked = True
            TowAdminGlobal.DBLockedPause = True
            TowAdminGlobal.DBLockedRetry = 0


        Catch ex As Exception

            ' Shows the error but does not rethrow, so execution continues to the outcome check
            ' below.
            TowAdminGlobal.AppendSB(Name.ToString & ": Load Dispatch")
            TowAdminGlobal.AppendSB("Message: " & ex.Message)
            TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
            TowAdminGlobal.LogGSB()

            TowAdminGlobal.ProcessingPause = True
            TowAdminGlobal.SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            TowAdminGlobal.SplashPause = False
            TowAdminGlobal.ProcessingPause = False

        End Try

        ' DBLockedProceed is False only after the user declined to keep waiting or after an
        ' unrecognised error, and only then is the failure logged.
        If TowAdminGlobal.DBLockedProceed Then

        Else

            TowAdminGlobal.AppendSB("Load Dataset Failed")

        End If

    End Sub
    ''' <summary>
    ''' Writes pending tbl_DISPATCH edits through DA_tbl_DISPATCH with the same lock retry loop as
    ''' Save_tbl_IMPOUNDS. Unlike that method it skips the CheckDBConnection test, leaves ShowNext
    ''' untouched on success and records no audit entry. Duplicate call numbers are reported and end
    ''' the loop, and a final error is shown without being rethrown.
    ''' </summary>
    Private Sub Save_tbl_DISPATCH()

        'Save tbl-DISPATCH
        Try
            TowAdminGlobal.DBLockedRetry = 0
            TowAdminGlobal.DBLockedProceed = True
            TowAdminGlobal.DBLocked = True
            TowAdminGlobal.DBLockedFail = False

            While TowAdminGlobal.DBLocked

                Try

                    'Save changes to Database
                    Me.BindingContext(DS_tbl_DISPATCH1, "tbl_DISPATCH").EndCurrentEdit()
                    Dim objDataSet_tbl_DISPATCH As New DS_tbl_DISPATCH
                    ' The current binding edit has already been committed. Nothing here means
                    ' there are no changes, and the pass still counts as a success without opening
                    ' the connection.
                    objDataSet_tbl_DISPATCH = DS_tbl_DISPATCH1.GetChanges
                    If objDataSet_tbl_DISPATCH IsNot Nothing Then

                        Try
                            OleDbConnection1.Open()
                            ' Merge and AcceptChanges mark the saved rows unchanged so the next
                            ' save does not send them again.
                            DA_tbl_DISPATCH.Update(objDataSet_tbl_DISPATCH)
                            DS_tbl_DISPATCH1.Merge(objDataSet_tbl_DISPATCH)
                            DS_tbl_DISPATCH1.AcceptChanges()

                        Catch ex As Exception

                            TowAdminGlobal.AppendSB(Name.ToString & ": Save Dispatch (0)")
                            TowAdminGlobal.AppendSB("Message: " & ex.Message)
                            TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
                            TowAdminGlobal.LogGSB()

                            ' Rethrown so the enclosing Catch can classify it after the connection
                            ' is closed.
                            Throw ex

                        Finally
                            OleDbConnection1.Close()

                        End Try


                    End If


                    'Check Lock Counter
                    If TowAdminGlobal.DBLockedRetry > 0 Then
                        'Lock RetryD
                        TowAdminGlobal.AppendSB("Lock Resolved, Access Success")
                    End If

                    'Database Locked Resolved
                    TowAdminGlobal.DBLocked = False

                Catch ex As Exception

                    ' Duplicate detection relies on the provider's message text. On a match the
                    ' loop ends without retry, ShowNext becomes False and the current binding edit
                    ' is cancelled, while DBLockedFail stays False.
                    If ex.Message Like "*primary key*" Or ex.Message Like "*unique*" Or ex.Message Like "*Violation of PRIMARY KEY constraint*" Then
                        'Duplicate Primary Key
                        TowAdminGlobal.ProcessingPause = True
                        MsgBox("This Call Number already exists in the Database", MsgBoxStyle.OkOnly, "Duplicate Call Number")
                        TowAdminGlobal.ProcessingPause = False

                        'Set ShowObject Failed
                        TowAdminGlobal.DBLockedProceed = False

                        TowAdminGlobal.DBLocked = False

                        TowAdminGlobal.ShowNext = False

                        'Reset
                        Me.BindingContext(DS_tbl_DISPATCH1, "tbl_DISPATCH").CancelCurrentEdit()

                    ElseIf TowAdminGlobal.DBException(ex.Message.ToString) Then

                        'Check Lock Counter
                        If TowAdminGlobal.DBLockedRetry >= 5 Then

                            ' Lock retries follow the same cycle: five attempts, then a prompt
                            ' where Yes restarts the count and No marks the save failed.
                            TowAdminGlobal.AppendSB("Continue to Wait?")
                            TowAdminGlobal.ProcessingPause = True

                            'Display Continue Wait Message Box
                            If MsgBox("Database is still locked, do you wish to wait?",
                                     MsgBoxStyle.YesNo,
                                     "TowAdmin Database Locked") = MsgBoxResult.No Then

                                'Log
                                TowAdminGlobal.AppendSB("No")

                                'Gracefully Fail
                                TowAdminGlobal.DBLockedProceed = False
                                TowAdminGlobal.DBLocked = False
                                TowAdminGlobal.DBLockedFail = True

                            Else

                                'Log
                                TowAdminGlobal.AppendSB("Yes")

                            End If

                            'Reset Retry Counter
                            TowAdminGlobal.DBLockedRetry = 0

                            TowAdminGlobal.ProcessingPause = False

                        End If

                        ' The loop below spins until DBLockedPause is cleared elsewhere, then the
                        ' gate is closed again so the next lock also waits.
                        If TowAdminGlobal.DBLockedProceed Then
                            'Retry
                            TowAdminGlobal.AppendSB("Database is Locked, Retry " & TowAdminGlobal.DBLockedRetry + 1 & " of 5 in One Moment...")

                            'Increment Retry Counter
                            TowAdminGlobal.DBLockedRetry += 1

                            'Do Loop Until released by Background Process
                            Do While TowAdminGlobal.DBLockedPause
                            Loop

                            'Pause
                            TowAdminGlobal.DBLockedPause = True

                        End If

                    Else

                        ' Other failures are logged, end the loop as failed and are rethrown to
                        ' the outer Catch.
                        TowAdminGlobal.AppendSB(Name.ToString & ": Save Dispatch (1)")
                        TowAdminGlobal.AppendSB("Message: " & ex.Message)
                        TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
                        TowAdminGlobal.LogGSB()

                        TowAdminGlobal.DBLockedProceed = False
                        TowAdminGlobal.DBLocked = False
                        TowAdminGlobal.DBLockedFail = True

                        Throw ex

                    End If

                Finally
                    OleDbConnection1.Close()

                End Try

            End While

            ' Resets the flags for the next caller; this is skipped when an exception leaves the
            ' loop.
            TowAdminGlobal.DBLocked = True
            TowAdminGlobal.DBLockedPause = True
            TowAdminGlobal.DBLockedRetry = 0

        Catch ex As Exception

            ' The final handler logs and shows the error but does not rethrow, so callers learn of
            ' the failure only through the shared flags.
            TowAdminGlobal.AppendSB(Name.ToString & ": Save Dispatch (2)")
            TowAdminGlobal.AppendSB("Message: " & ex.Message)
            TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
            TowAdminGlobal.LogGSB()

            TowAdminGlobal.ProcessingPause = True
            TowAdminGlobal.SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            TowAdminGlobal.SplashPause = False
            TowAdminGlobal.ProcessingPause = False

        End Try

    End Sub

End Class
