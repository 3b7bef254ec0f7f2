' Confirms and carries out the deletion of one transport charge and its standard commission rows.
' On load the form reads the charge whose CHARGE_ID equals TowAdminGlobal.RowID and the STD
' commission rows that match TRNSQLCriteria and TaskType, then builds a caption from them. btnYes
' marks those rows deleted in the bound datasets, queues and saves an audit entry, and writes the
' deletions, while btnNo discards pending changes and queued audit rows. Each database step runs
' inside a copy of the same retry loop driven by shared TowAdminGlobal flags, so nested calls
' reset each other's flags and callers read DBLockedProceed afterwards to learn the outcome.
' XProcessCount and WorkingBit are raised at the start of Load and btnYes and lowered at the end,
' and only the first active procedure starts a ClassXProcessing instance.
Imports System.Text

Public Partial Class TRNChargesDelete

    Private Sub TRNChargesDelete_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Raised for the whole of Load and lowered only after loading, security setup and logging
        ' have all run.
        TowAdminGlobal.SubFormLoading = True

        ' *****************************************************************
        ' *****     Setup Splash Display Memory 
        ' *****************************************************************
        TowAdminGlobal.WorkingBit = True
        TowAdminGlobal.XProcessCount += 1

        ' *****************************************************************
        ' *****     Setup counters for each procedure
        ' *****************************************************************
        Dim _ctrThread As New ClassXProcessing(10)

        ' XProcessCount counts procedures in progress. Only the first one (count 1 after the
        ' increment) sets the progress values and starts the ClassXProcessing instance, so a
        ' nested call relies on what the outer one started; a count of zero or below is forced
        ' back to 1.
        If TowAdminGlobal.XProcessCount <= 1 Then
            TowAdminGlobal.XProcessCount = 1
            TowAdminGlobal.SplashProgressMax = 100
            TowAdminGlobal.SplashProgress = 1
            Call _ctrThread.Start()
        End If

        ' The connection string is rebuilt from the global database settings, including
        ' gvUseArchive, on every load, so the form reads whichever database those settings point
        ' at.
        OleDbConnection1.ConnectionString = TowAdminGlobal.SetConnectionString(TowAdminGlobal.SQL_DatabaseType, TowAdminGlobal.SQL_ServerName, TowAdminGlobal.SQL_ComputerName, TowAdminGlobal.gvUseArchive)

        ' OleDb binds ? placeholders by position, not by name. The single parameter takes
        ' CHARGE_ID from TowAdminGlobal.RowID, which must already hold the charge to delete when
        ' the form loads; clearing first keeps a repeated load from stacking parameters.
        OleDbSelectCommand1.CommandText = "SELECT CHARGE_ID, CHARGE_DESCRIPTION, INVOICE_NUMBER FROM tbl_CHARGES_TRANSPORT WHERE CHARGE_ID = ?"
        OleDbSelectCommand1.Parameters.Clear()
        OleDbSelectCommand1.Parameters.Add("CHARGE_ID", System.Data.OleDb.OleDbType.Integer).Value = TowAdminGlobal.RowID

        Try
            ' DBLocked keeps the loop running, DBLockedProceed records whether work may go on,
            ' DBLockedFail makes the end of Load close the form, and DBLockedRetry counts
            ' consecutive lock failures. These are shared globals, so Load_tbl_COMMISSION, which
            ' runs its own copy of this loop, resets all four on entry and on its normal path
            ' leaves DBLocked True and DBLockedRetry 0.
            TowAdminGlobal.DBLockedRetry = 0
            TowAdminGlobal.DBLockedProceed = True
            TowAdminGlobal.DBLocked = True
            TowAdminGlobal.DBLockedFail = False
            While TowAdminGlobal.DBLocked = True
                Try
                    LoadDataSet()

                    ' Load_tbl_COMMISSION catches its own exceptions and shows them without
                    ' rethrowing, so its outcome reaches the rest of Load only through
                    ' DBLockedProceed and DBLockedFail.
                    Load_tbl_COMMISSION()

                    If TowAdminGlobal.DBLockedRetry > 0 Then
                        TowAdminGlobal.AppendSB("Lock Resolved, Access Success")
                    End If
                    ' Clearing DBLocked ends the loop. It has to come after both loads, because
                    ' Load_tbl_COMMISSION sets DBLocked back to True when it finishes.
                    TowAdminGlobal.DBLocked = False
                Catch ex As Exception
                    ' DBException classifies the error by its message text; only lock errors are
                    ' retried, and anything else is logged and rethrown to the outer Catch.
                    If TowAdminGlobal.DBException(ex.Message.ToString) = True Then     ' Only Continue if Lock Exception
                        ' Trace: the first failure finds DBLockedRetry at 0, logs "Retry 1 of 5"
                        ' and counts to 1, and the fifth logs "Retry 5 of 5" and counts to 5. The
                        ' sixth consecutive failure is therefore the first to ask the user, and a
                        ' Yes resets the count to 0 so five more retries pass before the next
                        ' prompt.
                        If TowAdminGlobal.DBLockedRetry >= 5 Then
                            TowAdminGlobal.AppendSB("Continue to Wait?")
                            ' ProcessingPause is held True only while the modal question is open
                            ' and is cleared after either answer.
                            TowAdminGlobal.ProcessingPause = True
                            If MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked") = MsgBoxResult.No Then
                                TowAdminGlobal.AppendSB("No")
                                ' Answering No ends the loop and marks the load failed, which
                                ' skips the caption and security setup and closes the form at the
                                ' end of Load.
                                TowAdminGlobal.DBLockedProceed = False
                                TowAdminGlobal.DBLocked = False
                                TowAdminGlobal.DBLockedFail = True
                            Else
                                TowAdminGlobal.AppendSB("Yes")
                            End If
                            TowAdminGlobal.DBLockedRetry = 0
                            TowAdminGlobal.ProcessingPause = False
                        End If
                        If TowAdminGlobal.DBLockedProceed = True Then
                            TowAdminGlobal.AppendSB("Database is Locked, Retry " & TowAdminGlobal.DBLockedRetry + 1 & " of 5 in One Moment...")
                            TowAdminGlobal.DBLockedRetry += 1
                            ' Busy-wait with no timeout. Nothing in this loop changes
                            ' DBLockedPause, so it ends only when other code sets it to False, and
                            ' setting it back to True right after re-arms the wait for the next
                            ' retry.
                            While TowAdminGlobal.DBLockedPause = True
                            End While
                            TowAdminGlobal.DBLockedPause = True
                        End If
                    Else             ' Exit the procedure if its not a DB Lock
                        TowAdminGlobal.AppendSB(Me.Name.ToString & ": Load (1)")
                        TowAdminGlobal.AppendSB("Message: " & ex.Message)
                        TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
                        TowAdminGlobal.LogGSB()
                        TowAdminGlobal.DBLockedProceed = False      ' Force Exit of Retries
                        TowAdminGlobal.DBLocked = False
                        TowAdminGlobal.DBLockedFail = True
                        ' The rethrow leaves the retry loop and lands in the outer Catch, which
                        ' shows the error; DBLockedFail is already True, so the form still closes
                        ' at the end of Load.
                        Throw ex
                    End If
                End Try
            End While

            ' Returns the shared flags to their resting values so the next procedure that tests
            ' them starts from DBLocked True, DBLockedPause True and no retries.
            TowAdminGlobal.DBLocked = True       ' Force to Default Of True
            TowAdminGlobal.DBLockedPause = True
            TowAdminGlobal.DBLockedRetry = 0
        Catch ex As Exception
            TowAdminGlobal.AppendSB(Me.Name.ToString & ": Load (2)")
            TowAdminGlobal.AppendSB("Message: " & ex.Message)
            TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
            TowAdminGlobal.LogGSB()
            ' Errors that reach here are shown but not rethrown, so Load always goes on to the
            ' counter cleanup and the DBLockedFail check below.
            TowAdminGlobal.ProcessingPause = True
            TowAdminGlobal.SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            TowAdminGlobal.SplashPause = False
            TowAdminGlobal.ProcessingPause = False
        End Try

        ' *****************************************************************
        ' *****     LOAD PROGRESS CODE TO DISPLAY THREAD
        ' *****************************************************************

        If TowAdminGlobal.DBLockedProceed = True Then

            ' The caption and security rules are set only when loading went ahead; after a failed
            ' or declined load the form is closed further down instead.
            DataStringBuilder()

            ' *****************************************************************
            ' *****     Set Security Constraints & Modes if Security is Active for this Form
            ' *****************************************************************
            If TowAdminGlobal.Security_Activate = True Then     ' Grant or Disable Rights to Selected Form
                ' btnYes is disabled only when security is active, advanced security is off and
                ' Security_Transport_Delete is False. With advanced security on, this form leaves
                ' the button as it is.
                If TowAdminGlobal.Security_Advanced = False Then
                    If TowAdminGlobal.Security_Transport_Delete = False Then
                        btnYes.Enabled = False
                    End If
                End If
            End If

        Else

        End If

        ' *****************************************************************
        ' *****     Thread Controls and Memory Management
        ' *****************************************************************
        TowAdminGlobal.XProcessCount -= 1
        ' Lowering the count mirrors the increment at the top. Only the last procedure to finish
        ' clears WorkingBit, drops the reference and forces a collection, and a count below zero
        ' is pinned back to 0.
        If TowAdminGlobal.XProcessCount <= 0 Then
            TowAdminGlobal.XProcessCount = 0
            TowAdminGlobal.WorkingBit = False
            _ctrThread = Nothing
            GC.Collect()
        End If
        ' *****************************************************************

        TowAdminGlobal.LogGSB()
        ' Lowered after logging and before the possible Close below, on success and failure alike.
        TowAdminGlobal.SubFormLoading = False

        ' *****************************************************************
        ' *****     Load Cancel if any Form Cancels Loading
        ' *****************************************************************
        If TowAdminGlobal.DBLockedFail = True Then Me.Close()

        ' Beep runs even when the line above has just closed the form.
        Beep()

    End Sub

    ''' <summary>
    ''' Builds lblInvoiceNumber's text from whatever lblDescription and lblInvoiceNumberData hold at
    ''' that moment, and Load calls it only after the data loaded. The StringBuilder starts empty,
    ''' so Remove does nothing and Insert at 0 acts as an append: "Winching" and "1234" give
    ''' "Winching for Invoice #1234".
    ''' </summary>
    Private Sub DataStringBuilder()

        Dim sb As New System.Text.StringBuilder
        sb.Remove(0, sb.Length)
        sb.Insert(0, lblDescription.Text & " for Invoice #" & lblInvoiceNumberData.Text)
        lblInvoiceNumber.Text = sb.ToString

    End Sub

    ''' <summary>
    ''' Marks rows deleted in memory only; nothing reaches the database until UpdateDataSet and
    ''' Save_tbl_COMMISSION write the changes. The charge row removed is the one at the binding's
    ''' current position, and an empty binding is skipped.
    ''' </summary>
    Private Sub DeleteRow()

        If Me.BindingContext(DS_TRN_Charges_Delete1, "tbl_CHARGES_TRANSPORT").Count > 0 Then
            Me.BindingContext(DS_TRN_Charges_Delete1, "tbl_CHARGES_TRANSPORT").RemoveAt(Me.BindingContext(DS_TRN_Charges_Delete1, "tbl_CHARGES_TRANSPORT").Position)
        End If

        ' The upper bound is read once when the For starts, and each RemoveAt(0) drops the first
        ' row out of the bound view. Three commission rows give three passes, each deleting
        ' whichever row is first at that moment; removing at i instead would skip rows as the list
        ' shrinks.
        For i As Integer = 0 To Me.BindingContext(DS_tbl_COMMISSION1, "tbl_COMMISSION").Count - 1 Step 1
            Me.BindingContext(DS_tbl_COMMISSION1, "tbl_COMMISSION").RemoveAt(0)
        Next

    End Sub

    ''' <summary>
    ''' Runs the confirmed delete. It marks the rows, saves the audit entry, then writes the charge
    ''' and commission deletions inside one retry loop, and it closes the form at the end whatever
    ''' the outcome.
    ''' </summary>
    Private Sub btnYes_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnYes.Click

        ' *****************************************************************
        ' *****     Setup Splash Display Memory 
        ' *****************************************************************
        TowAdminGlobal.WorkingBit = True
        TowAdminGlobal.XProcessCount += 1

        ' *****************************************************************
        ' *****     Setup counters for each procedure
        ' *****************************************************************
        Dim _ctrThread As New ClassXProcessing(10)

        ' Same counter handling as in Load: only the first active procedure sets up progress and
        ' starts ClassXProcessing.
        If TowAdminGlobal.XProcessCount <= 1 Then
            TowAdminGlobal.XProcessCount = 1
            TowAdminGlobal.SplashProgressMax = 100
            TowAdminGlobal.SplashProgress = 1
            Call _ctrThread.Start()
        End If

        ' DeleteRow must run first so the pending deletions exist when UpdateDataSet and
        ' Save_tbl_COMMISSION collect changes. The audit entry below is queued whether or not a
        ' row was actually removed.
        DeleteRow()

        ' CDate(Now.ToString) drops fractional seconds, so 14:05:33.718 becomes 14:05:33.
        ' The round trip goes through the current culture's date format.
        ' The audit entry is queued and saved once, before the retry loop. Save_tbl_SECLOG
        ' catches its own exceptions and uses the shared lock flags, which are set again below.
        TowAdminData.GlobalAdd_tbl_SECLOG(TowAdminGlobal.Security_Alias, CDate(Now.ToString), "DELETE STD TOW CHARGE", "DELETED", "EXISTING", "tbl_CHARGES_TRANSPORT", TowAdminGlobal.TRNSQLCriteria)
        Save_tbl_SECLOG()

        TowAdminGlobal.DBLockedRetry = 0
        TowAdminGlobal.DBLockedProceed = True
        TowAdminGlobal.DBLocked = True
        TowAdminGlobal.DBLockedFail = False
        While TowAdminGlobal.DBLocked = True
            Try

                ' Save_tbl_COMMISSION catches its own exceptions and resets DBLockedProceed on
                ' entry. Only UpdateDataSet rethrows into this loop, so the check after the loop
                ' sees the outcome of Save_tbl_COMMISSION or of this loop.
                UpdateDataSet()

                Save_tbl_COMMISSION()

                If TowAdminGlobal.DBLockedRetry > 0 Then
                    TowAdminGlobal.AppendSB("Lock Resolved, Access Success")
                End If
                ' Ending the loop here has to follow Save_tbl_COMMISSION, which sets DBLocked back
                ' to True when its own loop finishes.
                TowAdminGlobal.DBLocked = False
            Catch ex As Exception
                ' Lock errors follow the same sixth-failure prompt as in Load.
                If TowAdminGlobal.DBException(ex.Message.ToString) = True Then     ' Only Continue if Lock Exception
                    If TowAdminGlobal.DBLockedRetry >= 5 Then
                        TowAdminGlobal.AppendSB("Continue to Wait?")
                        TowAdminGlobal.ProcessingPause = True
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
                    If TowAdminGlobal.DBLockedProceed = True Then
                        TowAdminGlobal.AppendSB("Database is Locked, Retry " & TowAdminGlobal.DBLockedRetry + 1 & " of 5 in One Moment...")
                        TowAdminGlobal.DBLockedRetry += 1
                        While TowAdminGlobal.DBLockedPause = True
                        End While
                        TowAdminGlobal.DBLockedPause = True
                    End If
                Else             ' Exit the procedure if its not a DB Lock
                    ' Unlike Load, a non-lock error here is logged but not rethrown. Clearing
                    ' DBLocked ends the loop, and DBLockedProceed False leads to the failure
                    ' message below.
                    TowAdminGlobal.AppendSB(Me.Name.ToString & ": Yes")
                    TowAdminGlobal.AppendSB("Message: " & ex.Message)
                    TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
                    TowAdminGlobal.LogGSB()
                    TowAdminGlobal.DBLockedProceed = False      ' Force Exit of Retries
                    TowAdminGlobal.DBLocked = False
                    TowAdminGlobal.DBLockedFail = True
                End If
            End Try
        End While

        TowAdminGlobal.DBLocked = True       ' Force to Default Of True
        TowAdminGlobal.DBLockedPause = True
        TowAdminGlobal.DBLockedRetry = 0


        ' *****************************************************************
        ' *****     LOAD PROGRESS CODE TO DISPLAY THREAD
        ' *****************************************************************

        If TowAdminGlobal.DBLockedProceed = True Then

        Else
            ' Shown whenever DBLockedProceed ended False: after a declined lock prompt, a non-lock
            ' error from UpdateDataSet, or a failure inside Save_tbl_COMMISSION.
            TowAdminGlobal.ProcessingPause = True
            MsgBox("A Database Lock was Encountered While Updating the Database, Database Updates may NOT have been Saved.", MsgBoxStyle.OkOnly, "Update Database Failed")
            TowAdminGlobal.ProcessingPause = False
            TowAdminGlobal.AppendSB("Load Dataset Failed")
        End If

        ' *****************************************************************
        ' *****     Thread Controls and Memory Management
        ' *****************************************************************
        TowAdminGlobal.XProcessCount -= 1
        ' Same countdown as in Load. The Close that follows is unconditional, so the form never
        ' stays open after Yes.
        If TowAdminGlobal.XProcessCount <= 0 Then
            TowAdminGlobal.XProcessCount = 0
            TowAdminGlobal.WorkingBit = False
            _ctrThread = Nothing
            GC.Collect()
        End If
        ' *****************************************************************

        Me.Close()

    End Sub

    Private Sub btnNo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNo.Click

        ' Clears the whole shared audit queue, including any rows other code queued earlier, so
        ' nothing queued is written after a cancel.
        Clear_tbl_SECLOG() ' Clear Global Storage

        ' Undoes pending changes in the charge dataset. DeleteRow runs only from btnYes, so on
        ' this path no deletions were marked.
        DS_TRN_Charges_Delete1.RejectChanges()

        Me.Close()

    End Sub

    ''' <summary>
    ''' Fills DS_tbl_COMMISSION1 with the STD commission rows whose invoice equals TRNSQLCriteria
    ''' and whose description equals TaskType, using its own retry loop. It catches its exceptions
    ''' itself and does not rethrow them, so callers learn the outcome only from DBLockedProceed and
    ''' DBLockedFail.
    ''' </summary>
    Private Sub Load_tbl_COMMISSION()

        Try
            TowAdminGlobal.DBLockedRetry = 0
            TowAdminGlobal.DBLockedProceed = True
            TowAdminGlobal.DBLocked = True
            TowAdminGlobal.DBLockedFail = False
            While TowAdminGlobal.DBLocked = True
                Try
                    Try
                        ' The two ? placeholders are bound in the order the parameters are added,
                        ' so COMMISSION_INVOICE must stay first and COMMISSION_DESCRIPTION second.
                        DA_tbl_COMMISSION.SelectCommand.CommandText = "SELECT COMMISSION_AMOUNT, COMMISSION_DATE, COMMISSION_DESCRIPTION, COMMISSION_DRIVER_ID, COMMISSION_DUE, " & _
"COMMISSION_ID, COMMISSION_INVOICE, COMMISSION_RATE, COMMISSION_TYPE " &
"FROM tbl_COMMISSION " &
"WHERE (COMMISSION_INVOICE = ?) " &
"AND (COMMISSION_TYPE = 'STD') " &
"AND (COMMISSION_DESCRIPTION = ?)"
                        DA_tbl_COMMISSION.SelectCommand.Parameters.Clear()
                        ' Concatenating with an empty string turns a Nothing value into an empty
                        ' string, so a missing criterion is sent as "".
                        DA_tbl_COMMISSION.SelectCommand.Parameters.AddWithValue("COMMISSION_INVOICE", TowAdminGlobal.TRNSQLCriteria & "")
                        DA_tbl_COMMISSION.SelectCommand.Parameters.AddWithValue("COMMISSION_DESCRIPTION", TowAdminGlobal.TaskType & "")

                        ' When CheckDBConnection returns False, a generic exception is thrown.
                        ' Whether it is retried depends on how DBException classifies its message.
                        If TowAdminGlobal.CheckDBConnection(True) = True Then
                            If OleDbConnection1.State = ConnectionState.Closed Then
                                OleDbConnection1.Open()
                            End If
                            ' Clearing before Fill replaces the rows instead of appending, so a
                            ' retried attempt starts from an empty table.
                            DS_tbl_COMMISSION1.Clear()
                            DA_tbl_COMMISSION.Fill(DS_tbl_COMMISSION1)
                        Else
                            Dim ex As New Exception("Database is in use; LocalStack:" & Me.Name & ": LoadDS")
                            Throw ex
                        End If

                        If TowAdminGlobal.DBLockedRetry > 0 Then
                            TowAdminGlobal.AppendSB("Lock Resolved, Access Success")
                        End If
                        TowAdminGlobal.DBLocked = False
                    Catch ex As Exception
                        If TowAdminGlobal.DBException(ex.Message.ToString) = True Then  ' Only Continue if Lock Exception
                            If TowAdminGlobal.DBLockedRetry >= 5 Then
                                TowAdminGlobal.AppendSB("Continue to Wait?")
                                TowAdminGlobal.ProcessingPause = True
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
                            If TowAdminGlobal.DBLockedProceed = True Then
                                TowAdminGlobal.AppendSB("Database is Locked, Retry " & TowAdminGlobal.DBLockedRetry + 1 & " of 5 in One Moment...")
                                TowAdminGlobal.DBLockedRetry += 1
                                While TowAdminGlobal.DBLockedPause = True
                                End While
                                TowAdminGlobal.DBLockedPause = True
                            End If
                        Else             ' Exit the procedure if its not a DB Lock
                            TowAdminGlobal.AppendSB(Me.Name.ToString & ": Load_COMMISSION")
                            TowAdminGlobal.AppendSB("Message: " & ex.Message)
                            TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
                            TowAdminGlobal.LogGSB()
                            TowAdminGlobal.DBLockedProceed = False      ' Force Exit of Retries
                            TowAdminGlobal.DBLocked = False
                            TowAdminGlobal.DBLockedFail = True
                            Throw ex
                        End If
                    End Try
                Finally
                    ' The connection is closed after every attempt, whether it succeeded or not,
                    ' so each retry opens it again.
                    OleDbConnection1.Close()
                End Try
            End While

            TowAdminGlobal.DBLocked = True       ' Force to Default Of True
            TowAdminGlobal.DBLockedPause = True
            TowAdminGlobal.DBLockedRetry = 0
        Catch ex As Exception
            ' Reached by a non-lock error rethrown from the inner handler. The error is shown and
            ' not rethrown, which leaves DBLockedFail True for Load to act on.
            TowAdminGlobal.AppendSB(Me.Name.ToString & ": Load_COMMISSION")
            TowAdminGlobal.AppendSB("Message: " & ex.Message)
            TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
            TowAdminGlobal.LogGSB()
            TowAdminGlobal.ProcessingPause = True
            TowAdminGlobal.SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            TowAdminGlobal.SplashPause = False
            TowAdminGlobal.ProcessingPause = False
        End Try

        If TowAdminGlobal.DBLockedProceed = True Then


        Else


        End If

    End Sub

    ''' <summary>
    ''' Writes pending commission changes, which after DeleteRow are deletions of the loaded STD
    ''' rows, then merges the written rows back and accepts them. Like Load_tbl_COMMISSION, it
    ''' resets the shared flags on entry, runs its own retry loop and does not rethrow its
    ''' exceptions.
    ''' </summary>
    Private Sub Save_tbl_COMMISSION()

        Try
            TowAdminGlobal.DBLockedRetry = 0
            TowAdminGlobal.DBLockedProceed = True
            TowAdminGlobal.DBLocked = True
            TowAdminGlobal.DBLockedFail = False
            While TowAdminGlobal.DBLocked = True
                Try
                    Try

                        ' EndCurrentEdit commits any edit in progress so GetChanges can see it.
                        ' GetChanges returns Nothing when nothing changed; then no connection is
                        ' opened and the attempt counts as a success.
                        Me.BindingContext(DS_tbl_COMMISSION1, "tbl_COMMISSION").EndCurrentEdit()
                        Dim CustomerChangedRows As New DS_tbl_COMMISSION
                        CustomerChangedRows = DS_tbl_COMMISSION1.GetChanges()
                        If Not CustomerChangedRows Is Nothing Then
                            Try
                                If TowAdminGlobal.CheckDBConnection(True) = True Then
                                    If OleDbConnection1.State = ConnectionState.Closed Then
                                        OleDbConnection1.Open()
                                    End If
                                    DA_tbl_COMMISSION.Update(CustomerChangedRows)
                                    ' Merging the written rows back and accepting them clears
                                    ' their Deleted state, so a later retry or save does not send
                                    ' the same deletions again.
                                    DS_tbl_COMMISSION1.Merge(CustomerChangedRows)
                                    DS_tbl_COMMISSION1.AcceptChanges()
                                Else
                                    Dim ex As New Exception("Database is in use; LocalStack:" & Me.Name & ": SaveDS")
                                    Throw ex
                                End If
                            Catch ex As Exception
                                Throw ex
                            Finally
                                ' The connection is also closed by the outer Finally; closing an
                                ' OleDbConnection that is already closed has no effect.
                                OleDbConnection1.Close()
                            End Try
                        End If

                        If TowAdminGlobal.DBLockedRetry > 0 Then
                            TowAdminGlobal.AppendSB("Lock Resolved, Access Success")
                        End If
                        TowAdminGlobal.DBLocked = False
                    Catch ex As Exception
                        If TowAdminGlobal.DBException(ex.Message.ToString) = True Then  ' Only Continue if Lock Exception
                            If TowAdminGlobal.DBLockedRetry >= 5 Then
                                TowAdminGlobal.AppendSB("Continue to Wait?")
                                TowAdminGlobal.ProcessingPause = True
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
                            If TowAdminGlobal.DBLockedProceed = True Then
                                TowAdminGlobal.AppendSB("Database is Locked, Retry " & TowAdminGlobal.DBLockedRetry + 1 & " of 5 in One Moment...")
                                TowAdminGlobal.DBLockedRetry += 1
                                While TowAdminGlobal.DBLockedPause = True
                                End While
                                TowAdminGlobal.DBLockedPause = True
                            End If
                        Else             ' Exit the procedure if its not a DB Lock
                            TowAdminGlobal.AppendSB(Me.Name.ToString & ": Save_COMMISSION")
                            TowAdminGlobal.AppendSB("Message: " & ex.Message)
                            TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
                            TowAdminGlobal.LogGSB()
                            TowAdminGlobal.DBLockedProceed = False      ' Force Exit of Retries
                            TowAdminGlobal.DBLocked = False
                            TowAdminGlobal.DBLockedFail = True
                            Throw ex
                        End If
                    End Try
                Finally
                    OleDbConnection1.Close()
                End Try
            End While

            TowAdminGlobal.DBLocked = True       ' Force to Default Of True
            TowAdminGlobal.DBLockedPause = True
            TowAdminGlobal.DBLockedRetry = 0
        Catch ex As Exception
            TowAdminGlobal.AppendSB(Me.Name.ToString & ": Save_COMMISSION")
            TowAdminGlobal.AppendSB("Message: " & ex.Message)
            TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
            TowAdminGlobal.LogGSB()
            TowAdminGlobal.ProcessingPause = True
            TowAdminGlobal.SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            TowAdminGlobal.SplashPause = False
            TowAdminGlobal.ProcessingPause = False
        End Try

        If TowAdminGlobal.DBLockedProceed = True Then


        Else


        End If

    End Sub

    ''' <summary>
    ''' Moves the audit rows queued in TowAdminData.GDS_tbl_SECLOG into the form's DS_tbl_SECLOG1,
    ''' writes them, and empties the global queue only when the write went ahead. Its retry loop
    ''' matches the others and does not rethrow its exceptions.
    ''' </summary>
    Private Sub Save_tbl_SECLOG()

        Try
            TowAdminGlobal.DBLockedRetry = 0
            TowAdminGlobal.DBLockedProceed = True
            TowAdminGlobal.DBLocked = True
            TowAdminGlobal.DBLockedFail = False
            While TowAdminGlobal.DBLocked = True
                Try
                    Try
                        ' Check if Data Available
                        If TowAdminData.GDS_tbl_SECLOG.tbl_SECLOG.Count > 0 Then    ' Transfer Data from Old Data Set for Processing to NEW SET

                            ' Merge keeps the queued rows' Added state, so GetChanges below sends
                            ' them as inserts. Each retry merges the global table again, so
                            ' whether rows double up across retries depends on the table's primary
                            ' key.
                            DS_tbl_SECLOG1.Merge(TowAdminData.GDS_tbl_SECLOG)
                            Me.BindingContext(DS_tbl_SECLOG1, "tbl_SECLOG").EndCurrentEdit()

                            Dim CustomerChangedRows As New DS_tbl_SECLOG
                            CustomerChangedRows = DS_tbl_SECLOG1.GetChanges()
                            If Not CustomerChangedRows Is Nothing Then
                                Try
                                    If TowAdminGlobal.CheckDBConnection(True) = True Then
                                        If OleDbConnection1.State = ConnectionState.Closed Then
                                            OleDbConnection1.Open()
                                        End If
                                        DA_tbl_SECLOG.Update(CustomerChangedRows)
                                        DS_tbl_SECLOG1.Merge(CustomerChangedRows)
                                        DS_tbl_SECLOG1.AcceptChanges()
                                    Else
                                        Dim ex As New Exception("Database is in use; LocalStack:" & Me.Name & ": SaveDS")
                                        Throw ex
                                    End If
                                Catch ex As Exception
                                    Throw ex
                                Finally
                                    ' Unlike the other saves, this one leaves the connection open
                                    ' when KeepDBConnectionOpen is True.
                                    If TowAdminGlobal.KeepDBConnectionOpen = False Then
                                        OleDbConnection1.Close()
                                    End If
                                End Try
                            End If
                        End If

                        If TowAdminGlobal.DBLockedRetry > 0 Then
                            TowAdminGlobal.AppendSB("Lock Resolved, Access Success")
                        End If
                        TowAdminGlobal.DBLocked = False
                    Catch ex As Exception
                        If TowAdminGlobal.DBException(ex.Message.ToString) = True Then  ' Only Continue if Lock Exception
                            If TowAdminGlobal.DBLockedRetry >= 5 Then
                                TowAdminGlobal.AppendSB("Continue to Wait?")
                                TowAdminGlobal.ProcessingPause = True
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
                            If TowAdminGlobal.DBLockedProceed = True Then
                                TowAdminGlobal.AppendSB("Database is Locked, Retry " & TowAdminGlobal.DBLockedRetry + 1 & " of 5 in One Moment...")
                                TowAdminGlobal.DBLockedRetry += 1
                                While TowAdminGlobal.DBLockedPause = True
                                End While
                                TowAdminGlobal.DBLockedPause = True
                            End If
                        Else             ' Exit the procedure if its not a DB Lock
                            TowAdminGlobal.AppendSB(Me.Name.ToString & ": Save_tbl_SECLOG")
                            TowAdminGlobal.AppendSB("Message: " & ex.Message)
                            TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
                            TowAdminGlobal.LogGSB()
                            TowAdminGlobal.DBLockedProceed = False      ' Force Exit of Retries
                            TowAdminGlobal.DBLocked = False
                            TowAdminGlobal.DBLockedFail = True
                            Throw ex
                        End If
                    End Try
                Finally

                End Try
            End While

            TowAdminGlobal.DBLocked = True       ' Force to Default Of True
            TowAdminGlobal.DBLockedPause = True
            TowAdminGlobal.DBLockedRetry = 0
        Catch ex As Exception
            TowAdminGlobal.AppendSB(Me.Name.ToString & ": Save_tbl_SECLOG")
            TowAdminGlobal.AppendSB("Message: " & ex.Message)
            TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
            TowAdminGlobal.LogGSB()
            TowAdminGlobal.ProcessingPause = True
            TowAdminGlobal.SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            TowAdminGlobal.SplashPause = False
            TowAdminGlobal.ProcessingPause = False
        End Try

        ' The global queue is cleared only after a successful write. After a failure its rows stay
        ' queued, so a later save can still send them.
        If TowAdminGlobal.DBLockedProceed = True Then
            ' *****************************************************************
            ' *****     Write has been Successful then Purge DataSet
            ' *****************************************************************
            TowAdminData.GDS_tbl_SECLOG.tbl_SECLOG.Clear()
        Else
            ' ***   For Security Utility can not show failed because cyclical nature mising data referenced
        End If

    End Sub

    ' *****************************************************************
    ' *****     FUNCTION USED DO NOT ALTER FOR GLOBAL
    ' *****************************************************************
    Private Sub Clear_tbl_SECLOG()
        ' Empties the shared audit queue in TowAdminData without writing any of it.
        TowAdminData.GDS_tbl_SECLOG.tbl_SECLOG.Clear()
    End Sub

    ''' <summary>
    ''' Writes pending charge-table changes through UpdateDataSource and accepts them. Every error
    ''' is logged and rethrown, which is how lock errors reach the retry loop in btnYes_Click; with
    ''' no pending changes, GetChanges returns Nothing and nothing is written.
    ''' </summary>
    Public Sub UpdateDataSet()

        Dim CustomerChangedRows As New DS_TRN_Charges_Delete
        Me.BindingContext(DS_TRN_Charges_Delete1, "tbl_CHARGES_TRANSPORT").EndCurrentEdit()
        CustomerChangedRows = DS_TRN_Charges_Delete1.GetChanges()

        If Not CustomerChangedRows Is Nothing Then
            Try
                UpdateDataSource(CustomerChangedRows)
                ' Accepting after the merge leaves no pending changes, so calling this again on a
                ' retry writes nothing twice.
                DS_TRN_Charges_Delete1.Merge(CustomerChangedRows)
                DS_TRN_Charges_Delete1.AcceptChanges()
            Catch ex As Exception
                TowAdminGlobal.AppendSB(Me.Name.ToString & ": UpdateDataset")
                TowAdminGlobal.AppendSB("Message: " & ex.Message)
                TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
                TowAdminGlobal.LogGSB()
                Throw ex
            End Try
        End If

    End Sub

    ''' <summary>
    ''' Fills a fresh dataset first, and clears and refills DS_TRN_Charges_Delete1 only after that
    ''' fill succeeds, so a failed fill leaves the form's data as it was. Both steps log and rethrow
    ''' so Load's retry loop can classify the error, and the (1) and (2) tags tell the two steps
    ''' apart in the log.
    ''' </summary>
    Public Sub LoadDataSet()

        Dim FileDataSet As New DS_TRN_Charges_Delete
        Try
            FillDataSet(FileDataSet)
        Catch ex As Exception
            TowAdminGlobal.AppendSB(Me.Name.ToString & ": LoadDataset (1)")
            TowAdminGlobal.AppendSB("Message: " & ex.Message)
            TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
            TowAdminGlobal.LogGSB()
            Throw ex
        End Try

        Try
            DS_TRN_Charges_Delete1.Clear()
            DS_TRN_Charges_Delete1.Merge(FileDataSet)
        Catch ex As Exception
            TowAdminGlobal.AppendSB(Me.Name.ToString & ": LoadDataset (2)")
            TowAdminGlobal.AppendSB("Message: " & ex.Message)
            TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
            TowAdminGlobal.LogGSB()
            Throw ex
        End Try

    End Sub

    ''' <summary>
    ''' Sends the inserts, updates and deletes in ChangedRows through DA_Charges_Delete. It opens
    ''' the connection only if it is closed and closes it in every case; a Nothing argument skips
    ''' the write.
    ''' </summary>
    Public Sub UpdateDataSource(ByVal ChangedRows As DS_TRN_Charges_Delete)

        Try
            If Not ChangedRows Is Nothing Then
                If OleDbConnection1.State = ConnectionState.Closed Then
                    OleDbConnection1.Open()
                End If
                DA_Charges_Delete.Update(ChangedRows)
            End If
        Catch ex As Exception
            TowAdminGlobal.AppendSB(Me.Name.ToString & ": UpdateDatasource")
            TowAdminGlobal.AppendSB("Message: " & ex.Message)
            TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
            TowAdminGlobal.LogGSB()
            Throw ex
        Finally
            OleDbConnection1.Close()
        End Try

    End Sub

    Public Sub FillDataSet(ByVal dataSet As DS_TRN_Charges_Delete)

        ' Constraints stay off while filling and are turned back on in Finally. Turning them on
        ' checks the rows already loaded, so a constraint violation surfaces as an exception here
        ' even when Fill itself succeeded.
        dataSet.EnforceConstraints = False

        Try
            OleDbConnection1.Open()
            DA_Charges_Delete.Fill(dataSet)
        Catch ex As Exception
            TowAdminGlobal.AppendSB(Me.Name.ToString & ": FillDataset")
            TowAdminGlobal.AppendSB("Message: " & ex.Message)
            TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
            TowAdminGlobal.LogGSB()
            Throw ex
        Finally
            dataSet.EnforceConstraints = True
            OleDbConnection1.Close()
        End Try

    End Sub

    ' *****************************************************************
    ' *****     Close Form
    ' *****************************************************************
    Private Sub TRNChargesDelete_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed

    End Sub

End Class
