' Loads and saves several tables of this form's typed datasets over one shared OleDb connection,
' and handles a few events of the payment export screen. Each loader and saver resets the shared
' DBLocked* flags, then loops one attempt at a time. When DBException recognises the error as a
' lock, it retries silently up to five times, then asks the user whether to keep waiting. Any
' other error is logged through AppendSB and LogGSB and shown in a message box, and is never
' passed on to the caller. Callers read DBLockedFail to learn whether the call gave up.
' Double-clicking a payment loads its history rows to decide whether to ask before queuing it into
' the invoice list.
Partial Public Class QBMain
    Inherits System.Windows.Forms.Form

    'Loader tbl_QB_PPE
    Private Sub Load_tbl_QB_PPE(WhereClause As String)

        ' The outer Try catches whatever escapes the retry loop, which is any non-lock error
        ' rethrown below. It logs the error and shows it, so the exception never reaches the
        ' caller.
        Try

            ' Resets the shared retry state so a previous call's count or failure does not carry
            ' over. DBLocked = True makes the loop run at least once.
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False

            ' Each pass is one attempt. The loop ends when an attempt succeeds, when the user
            ' declines to wait, or when a non-lock error is rethrown.
            Do While DBLocked
                Try
                    ' WhereClause is appended straight after the table name, so it must begin with
                    ' a space and include the WHERE keyword, as in " WHERE QB_PPE_PAYMENT_ID = 7".
                    ' An empty string selects every row.
                    OleDbSelectCommand11.CommandText = "SELECT QB_PPE_AMOUNT, QB_PPE_ID, QB_PPE_INVOICE, QB_PPE_PAYMENT_ID, QB_PPE_STATUS, QB_PPE_TYPE FROM tbl_QB_PPE" & WhereClause
                    If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                    ' Clearing before Fill makes the dataset hold only this query's rows instead
                    ' of adding them to earlier results.
                    DS_tbl_QB_PPE1.Clear()
                    DA_tbl_QB_PPE.Fill(DS_tbl_QB_PPE1)
                    ' A retry count above zero means earlier attempts hit a lock, so the log
                    ' records that the lock cleared.
                    If (DBLockedRetry > 0) Then
AppendSB("Lock Resolved, Access Success")
                    End If
                    DBLocked = False

                Catch ex As Exception

                    ' DBException decides from the message text alone whether the failure is a
                    ' lock worth retrying. Anything else goes to the Else branch.
                    If DBException(ex.Message.ToString) Then
                        ' The count is checked before it is increased. Failures one to five log
                        ' "Retry 1 of 5" to "Retry 5 of 5" and raise the count to 5. The sixth
                        ' failure lands here and asks the user.
                        If DBLockedRetry >= 5 Then
AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            If MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked") = vbNo Then
AppendSB("No")
                                DBLockedProceed = False
                                DBLocked = False
                                ' Answering No ends the loop without success. DBLockedFail stays
                                ' True after the method returns, so callers can tell the load did
                                ' not happen.
                                DBLockedFail = True
                            Else
AppendSB("Yes")
                            End If
                            ' On Yes the count restarts at 0, so the user gets another five silent
                            ' retries before being asked again.
                            DBLockedRetry = 0
                            ProcessingPause = False
                        End If
                        ' Skipped when the user answered No, so no retry message or wait follows a
                        ' refusal.
                        If DBLockedProceed Then
AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            ' Spins until DBLockedPause becomes False. Nothing in this method
                            ' clears the flag, so the delay between attempts depends on code
                            ' elsewhere resetting it. Setting it True afterwards makes the next
                            ' failure wait again.
                            While DBLockedPause
                            End While
                            DBLockedPause = True
                        End If
                    Else

' A non-lock error is logged with the "(1)" tag, the loop is stopped and the exception rethrown.
' The Finally still closes the connection, and the outer Catch then logs it again as "(2)" and
' displays it.
AppendSB(Me.Name.ToString & ": Load QBPPE (1)")
AppendSB("Message: " & ex.Message)
AppendSB("Stack: " & ex.StackTrace)
LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw ex
                    End If
                Finally
                    ' Runs after every attempt, whether it succeeded or failed, so the connection
                    ' is closed between retries and when the loop ends.
                    OleDbConnection1.Close()
                End Try
            Loop
            ' Puts the shared flags back in their starting state for the next database call.
            ' DBLockedFail is not reset here, so it still reports how this call ended.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0

        Catch ex As Exception
AppendSB(Me.Name.ToString & ": Load QBPPE (2)")
AppendSB("Message: " & ex.Message)
AppendSB("Stack: " & ex.StackTrace)
LogGSB()
            ' The pause flags are raised only while the modal error box is open.
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try

    End Sub

    'Loader tbl_CHARGES
    Private Sub Load_tbl_CHARGES()

        ' Same lock-retry pattern as the PPE loader, but without a filter: the adapter's own
        ' select command decides which charge rows are read.
        Try

            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False

            Do While DBLocked
                Try
                    ' Clears the dataset before Fill, so a reload replaces the rows rather than
                    ' appending duplicates.
                    DS_tbl_CHARGES1.Clear()
                    If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                    DA_tbl_CHARGES.Fill(DS_tbl_CHARGES1)
                    If (DBLockedRetry > 0) Then
AppendSB("Lock Resolved, Access Success")
                    End If
                    DBLocked = False
                Catch ex As Exception
                    If DBException(ex.Message.ToString) Then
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
                        If DBLockedProceed Then
AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            While DBLockedPause
                            End While
                            DBLockedPause = True
                        End If
                    Else
' The "(1)" and "(2)" tags tell apart the inner log of a non-lock error and the outer log that
' also shows the message box.
AppendSB(Me.Name.ToString & ": Load Charges (1)")
AppendSB("Message: " & ex.Message)
AppendSB("Stack: " & ex.StackTrace)
LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw ex
                    End If

                Finally
                    OleDbConnection1.Close()
                End Try
            Loop
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0

        Catch ex As Exception
AppendSB(Me.Name.ToString & ": Load Charges (2)")
AppendSB("Message: " & ex.Message)
AppendSB("Stack: " & ex.StackTrace)
LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try

    End Sub

    'Save tbl_QB_PARAMETERS
    Private Sub Save_tbl_QB_PARAMETERS()

        ' Writes pending parameter edits back to the database under the same lock-retry loop as
        ' the loaders.
        Try

            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False

            Do While DBLocked
                Try
                    ' EndCurrentEdit pushes a value still being edited in a bound control into its
                    ' row. Without it, GetChanges would miss that last edit.
                    Me.BindingContext(DS_tbl_QB_PARAMETERS1, "tbl_QB_PARAMETERS").EndCurrentEdit()
                    Dim changesDS As New DS_tbl_QB_PARAMETERS
                    ' GetChanges returns Nothing when no row was added, changed or deleted. An
                    ' unchanged dataset therefore skips the database and still counts as success.
                    changesDS = DS_tbl_QB_PARAMETERS1.GetChanges
                    If Not changesDS Is Nothing Then
                        ' The inner Try logs with the "(1)" tag and rethrows, so the outer Catch
                        ' can still classify the error as a lock and retry.
                        Try
                            If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                            ' Update sends the changed rows. Merge copies back into the bound
                            ' dataset any values the adapter refreshed in changesDS. AcceptChanges
                            ' then marks every row unchanged, so the next save does not resend
                            ' them.
                            DA_tbl_QB_PARAMETERS.Update(changesDS)
                            DS_tbl_QB_PARAMETERS1.Merge(changesDS)
                            DS_tbl_QB_PARAMETERS1.AcceptChanges()
                        Catch ex As Exception
AppendSB(Me.Name.ToString & ": Save QB Parameters (1)")
AppendSB("Message: " & ex.Message)
AppendSB("Stack: " & ex.StackTrace)
LogGSB()
                            Throw ex
                        Finally
                            ' The inner Finally closes the connection, and the outer Finally
                            ' closes it again. Calling Close on an already closed OleDbConnection
                            ' has no effect.
                            OleDbConnection1.Close()
                        End Try
                    End If
                    If (DBLockedRetry > 0) Then
AppendSB("Lock Resolved, Access Success")
                    End If
                    DBLocked = False
                Catch ex As Exception
                    ' A lock during Update takes the retry path. Because AcceptChanges has not
                    ' run, the next attempt calls GetChanges again and sends the same rows.
                    If DBException(ex.Message.ToString) Then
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
                        If DBLockedProceed Then
AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            While DBLockedPause
                            End While
                            DBLockedPause = True
                        End If
                    Else
' A non-lock error from the update arrives here after the inner "(1)" log. It is logged as "(2)",
' then as "(3)" by the outer Catch, before the user sees it.
AppendSB(Me.Name.ToString & ": Save QB Parameters (2)")
AppendSB("Message: " & ex.Message)
AppendSB("Stack: " & ex.StackTrace)
LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw ex
                    End If
                Finally
                    OleDbConnection1.Close()
                End Try
            Loop
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0

        Catch ex As Exception
AppendSB(Me.Name.ToString & ": Save QB Parameters (3)")
AppendSB("Message: " & ex.Message)
AppendSB("Stack: " & ex.StackTrace)
LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try

    End Sub

    'Save tbl_QB_HISTORY
    Private Sub Save_tbl_QB_HISTORY()

        ' Same save sequence as the parameters save, applied to the history dataset and its
        ' adapter.
        Try

            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False

            Do While DBLocked
                Try
                    Me.BindingContext(DS_tbl_QB_HISTORY1, "tbl_QB_HISTORY").EndCurrentEdit()
                    Dim changesDS As New DS_tbl_QB_HISTORY
                    ' Returns Nothing when there is nothing to save, in which case the database is
                    ' not opened.
                    changesDS = DS_tbl_QB_HISTORY1.GetChanges
                    If Not changesDS Is Nothing Then
                        Try
                            If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                            ' Update, Merge, AcceptChanges must run in this order. Accepting
                            ' before Update would leave GetChanges nothing to send on a retry.
                            DA_tbl_QB_HISTORY.Update(changesDS)
                            DS_tbl_QB_HISTORY1.Merge(changesDS)
                            DS_tbl_QB_HISTORY1.AcceptChanges()
                        Catch ex As Exception
AppendSB(Me.Name.ToString & ": Save QB History (1)")
AppendSB("Message: " & ex.Message)
AppendSB("Stack: " & ex.StackTrace)
LogGSB()
                            Throw ex
                        Finally
                            OleDbConnection1.Close()
                        End Try
                    End If
                    If (DBLockedRetry > 0) Then
AppendSB("Lock Resolved, Access Success")
                    End If
                    DBLocked = False
                Catch ex As Exception
                    If DBException(ex.Message.ToString) Then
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
                        If DBLockedProceed Then
AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            While DBLockedPause
                            End While
                            DBLockedPause = True
                        End If
                    Else
AppendSB(Me.Name.ToString & ": Save QBHistory (2)")
AppendSB("Message: " & ex.Message)
AppendSB("Stack: " & ex.StackTrace)
LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw ex
                    End If
                Finally
                    OleDbConnection1.Close()
                End Try
            Loop
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0

        Catch ex As Exception
AppendSB(Me.Name.ToString & ": Save QB History (3)")
AppendSB("Message: " & ex.Message)
AppendSB("Stack: " & ex.StackTrace)
LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try

    End Sub


    'Save tbl_QB_PPE
    Private Sub Save_tbl_QB_PPE()

        ' Same save sequence again, for the PPE dataset bound to tbl_QB_PPE.
        Try

            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False

            Do While DBLocked
                Try
                    Me.BindingContext(DS_tbl_QB_PPE1, "tbl_QB_PPE").EndCurrentEdit()
                    Dim changesDS As New DS_tbl_QB_PPE
                    ' Picks up only rows changed since the last load or AcceptChanges.
                    changesDS = DS_tbl_QB_PPE1.GetChanges
                    If Not changesDS Is Nothing Then
                        Try
                            If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                            ' A lock raised here is rethrown by the inner Catch and retried by the
                            ' outer loop with the same pending rows.
                            DA_tbl_QB_PPE.Update(changesDS)
                            DS_tbl_QB_PPE1.Merge(changesDS)
                            DS_tbl_QB_PPE1.AcceptChanges()
                        Catch ex As Exception
AppendSB(Me.Name.ToString & ": Save QBPPE (1)")
AppendSB("Message: " & ex.Message)
AppendSB("Stack: " & ex.StackTrace)
LogGSB()
                            Throw ex
                        Finally
                            OleDbConnection1.Close()
                        End Try
                    End If
                    If (DBLockedRetry > 0) Then
AppendSB("Lock Resolved, Access Success")
                    End If
                    DBLocked = False
                Catch ex As Exception
                    If DBException(ex.Message.ToString) Then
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
                        If DBLockedProceed Then
AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            While DBLockedPause
                            End While
                            DBLockedPause = True
                        End If
                    Else
AppendSB(Me.Name.ToString & ": Save QBPPE (2)")
AppendSB("Message: " & ex.Message)
AppendSB("Stack: " & ex.StackTrace)
LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw ex
                    End If
                Finally
                    OleDbConnection1.Close()
                End Try
            Loop
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0

        Catch ex As Exception
AppendSB(Me.Name.ToString & ": Save QBPPE (3)")
AppendSB("Message: " & ex.Message)
AppendSB("Stack: " & ex.StackTrace)
LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try

    End Sub

    Private Sub QBMain_Closed(sender As Object, e As System.EventArgs) Handles Me.Closed

        ' Closing this form sets the shared SubFormLoading flag.
        SubFormLoading = True

    End Sub

    Private Sub PMTlvwPaymentList_DoubleClick(sender As Object, e As System.EventArgs) Handles PMTlvwPaymentList.DoubleClick

        ' Acts only when exactly one payment is selected. Zero or several selections do nothing.
        If PMTlvwPaymentList.SelectedItems.Count = 1 Then

            ' XProcessCount counts nested busy operations. Only the first one, at count 1 after
            ' the increment, sets the splash values and starts the progress display, so a nested
            ' call does not start a second one.
            WorkingBit = True
            XProcessCount += 1

            Dim DoWorkingProgress As New ClassXProcessing(10)
            If XProcessCount <= 1 Then
                XProcessCount = 1
                SplashProgressMax = 100
                SplashProgress = 1
                DoWorkingProgress.Start()
            End If

            ' Loads the selected payment's history rows. The first column's text is put into the
            ' WHERE clause without quotes as the payment ID.
            Load_tbl_QB_HISTORY(" WHERE QB_HISTORY_PAYMENT_ID = " & PMTlvwPaymentList.SelectedItems(0).Text)

            ' The decrement mirrors the increment. When the count is back to zero, the busy flag
            ' is cleared and the progress object released; values below zero are clamped to 0.
            XProcessCount -= 1
            If XProcessCount <= 0 Then
                XProcessCount = 0
                WorkingBit = False
                DoWorkingProgress = Nothing
                Call GC.Collect()
            End If

            ' Any history row for this payment means it was exported before, so the user must
            ' confirm before it is queued again. With no rows it is queued straight away.
            If Me.BindingContext(DS_tbl_QB_HISTORY1, "tbl_QB_HISTORY").Count > 0 Then
                ProcessingPause = True
                If MsgBox("This payment has been previously exported. Do you wish to export it again?", MsgBoxStyle.YesNo, "Payment Previously Exported") = vbYes Then
                    ' The invoice list entry copies columns 0, 1, 2 and 4 of the payment row;
                    ' column 3 is not carried over.
                    Dim NewItem As New ListViewItem
                    NewItem.Text = PMTlvwPaymentList.SelectedItems(0).SubItems(0).Text
                    NewItem.SubItems.Add(PMTlvwPaymentList.SelectedItems(0).SubItems(1).Text)
                    NewItem.SubItems.Add(PMTlvwPaymentList.SelectedItems(0).SubItems(2).Text)
                    NewItem.SubItems.Add(PMTlvwPaymentList.SelectedItems(0).SubItems(4).Text)
                    PMTlvwInvoiceList.Items.Add(NewItem)
                End If
                ProcessingPause = False
            Else
                Dim NewItem As New ListViewItem
                NewItem.Text = PMTlvwPaymentList.SelectedItems(0).SubItems(0).Text
                NewItem.SubItems.Add(PMTlvwPaymentList.SelectedItems(0).SubItems(1).Text)
                NewItem.SubItems.Add(PMTlvwPaymentList.SelectedItems(0).SubItems(2).Text)
                NewItem.SubItems.Add(PMTlvwPaymentList.SelectedItems(0).SubItems(4).Text)
                PMTlvwInvoiceList.Items.Add(NewItem)
            End If

        End If

    End Sub

    Private Sub IMPtxtAddInvoice_TextChanged(sender As System.Object, e As System.EventArgs) Handles IMPtxtAddInvoice.TextChanged

        ' Typing in this box makes Enter press the add button paired with it.
        Me.AcceptButton = IMPbtnAddInvoice

    End Sub

    Private Sub TRNtxtAddInvoice_TextChanged(sender As System.Object, e As System.EventArgs) Handles TRNtxtAddInvoice.TextChanged

        ' Same Enter-key switch, for the other add-invoice box.
        Me.AcceptButton = TRNbtnAddInvoice

    End Sub

    Private Sub PMTtxtAddInvoice_TextChanged(sender As System.Object, e As System.EventArgs) Handles PMTtxtAddInvoice.TextChanged

        ' Same Enter-key switch, for the payment add-invoice box.
        Me.AcceptButton = PMTbtnAddInvoice

    End Sub

    Private Sub PMTlvwPaymentList_Click(sender As Object, e As System.EventArgs) Handles PMTlvwPaymentList.Click

        ' Clicking the payment list makes Enter add the selected payments.
        Me.AcceptButton = PMTbtnAddSelected

    End Sub

    Private Sub mnuHistory_Click(sender As Object, e As System.EventArgs) Handles mnuHistory.Click

        ' Using disposes the history dialog once its modal ShowDialog returns.
        Using ShowQBHistory As New QBHistory
            ShowQBHistory.ShowDialog(Me)
        End Using

    End Sub

    Private Sub mnuClose_Click(sender As Object, e As System.EventArgs) Handles mnuClose.Click

        ' Closing raises the Closed event, which QBMain_Closed handles.
        Me.Close()

    End Sub

End Class
