' Shows one impound payment, chosen by RowID, and asks the user to confirm deleting it; on
' confirmation it deletes the payment, deletes the first matching tbl_QB_PPE row and saves a
' security log entry. The Load handler fills the payment dataset through LoadDataSet and
' FillDataSet, builds a summary label, then loads the tbl_QB_PPE rows that match the payment's
' invoice number and ID. btnYes queues the log entry, marks the payment row deleted, saves the
' log, and then writes the delete through UpdateDataSet and UpdateDataSource before removing the
' tbl_QB_PPE row. Every retry loop shares the DBLocked, DBLockedRetry, DBLockedProceed,
' DBLockedFail and DBLockedPause flags, and resets the first four when it starts, so the
' DBLockedProceed value left by one step decides whether the next step runs. Between lock retries
' a loop waits for DBLockedPause to turn False, and after five lock failures it asks the user
' whether to keep waiting.
Public Partial Class IMPPaymentsDelete

    ''' <summary>
    ''' Sets SubFormLoading for the length of the load and returns it to False near the end, after
    ''' the work counter has been decremented.
    ''' </summary>
    Private Sub IMPPaymentsDelete_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SubFormLoading = True
        WorkingBit = True
        ' XProcessCount counts busy operations that overlap. Only the caller that brings it to 1
        ' resets the splash progress to 1 of 100 and starts xProcess; an operation that overlaps
        ' an earlier one only adds to the count.
        XProcessCount = XProcessCount + 1
        Dim xProcess As New ClassXProcessing(10)
        If XProcessCount <= 1 Then
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            xProcess.Start()
        End If

        ' The connection string is rebuilt on every load from the shared database settings, with
        ' gvUseArchive passed through so the same form can point at another database.
        OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, gvUseArchive)
        ' OLE DB binds parameters by position, so the single ? takes the value of the first
        ' parameter added below, whatever its name.
        OleDbSelectCommand1.CommandText = "SELECT PAYMENT_ID, INVOICE_NUMBER, PAYMENT_DATE, PAYMENT_BASE_AMOUNT, PAYMENT_TAX_PAID FROM tbl_PAYMENTS_IMPOUND WHERE PAYMENT_ID = ?"
        OleDbSelectCommand1.Parameters.Add("PAYMENT_ID", System.Data.OleDb.OleDbType.Integer).Value = RowID

        Try
            ' Retry counts attempts since the last prompt. Proceed turns False when the user gives
            ' up or a non-lock error occurs. Locked keeps the loop running. Fail makes the form
            ' close at the end of Load.
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False

            Do While DBLocked
                Try
                    LoadDataSet()
                    ' A retry count above 0 means this success came after at least one lock
                    ' failure, so the recovery is logged.
                    If DBLockedRetry > 0 Then
                        AppendSB("Lock Resolved, Access Success")
                    End If
                    DBLocked = False
                Catch ex As Exception
                    ' DBException judges from the message text whether the error is a database
                    ' lock. When it returns True the attempt is retried; otherwise the error is
                    ' logged and rethrown.
                    If DBException(ex.Message.ToString()) Then
                        ' Trace: the first five lock failures run with retry counts 0 to 4 and log
                        ' "Retry 1 of 5" through "Retry 5 of 5". The sixth failure finds the count
                        ' at 5 and prompts. Yes resets the count to 0 for five more tries, and No
                        ' ends the loop with Fail set.
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ' ProcessingPause stays True while the message box is open and is
                            ' cleared once the user answers.
                            ProcessingPause = True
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
                        If DBLockedProceed = True Then
                            ' The message shows the number of the next attempt, one more than the
                            ' count before it is incremented, so a count of 0 prints "Retry 1 of
                            ' 5".
                            AppendSB("Database is Locked, Retry " & CStr(DBLockedRetry + 1) & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            Do While DBLockedPause
                                'Simply wait for Database Timer to fire and toggle DBLockedPause
                            Loop
                            ' Sets the pause again so that the next lock failure also blocks until
                            ' the flag is cleared.
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Me.Name.ToString & ": Load (1)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        ' A non-lock error sets the flags so that the code after the loop skips
                        ' its work and the form closes, then rethrows to the outer Catch, which
                        ' shows the error.
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw ex
                    End If
                End Try
            Loop
            ' Puts the flags back to their resting values. DBLockedPause must be True again so
            ' that the first wait in the next retry loop blocks.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0

        Catch ex As Exception
            ' Reached by the rethrow in the loop with DBLockedFail already True, so after the
            ' error box the form closes at the end of Load instead of staying open.
            AppendSB(Me.Name.ToString & ": Load (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()

            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try

        ' Skipped when the load was abandoned or failed, or when RowID matched no payment (the
        ' form then closes below), because index 0 is read directly.
        If DBLockedProceed = True And DS_IMP_Payments_Delete1.tbl_PAYMENTS_IMPOUND.Count = 0 Then
            DBLockedFail = True
        ElseIf DBLockedProceed = True Then
            ' The summary is built from the labels' current text, so it has to run after the
            ' dataset has been filled.
            DataStringBuilder()
            ' The two values are added in the same order as the two ? markers in the WHERE clause
            ' passed below, because OLE DB matches parameters by position, not by name.
            OleDbSelectCommand2.Parameters.Clear()
            OleDbSelectCommand2.Parameters.AddWithValue("QB_PPE_INVOICE", DS_IMP_Payments_Delete1.tbl_PAYMENTS_IMPOUND(0).INVOICE_NUMBER.ToString)
            OleDbSelectCommand2.Parameters.AddWithValue("QB_PPE_PAYMENT_ID", DS_IMP_Payments_Delete1.tbl_PAYMENTS_IMPOUND(0).PAYMENT_ID)
            ' Load_tbl_QB_PPE resets the shared lock flags, so its result replaces the payment
            ' load's result. A lock abandoned there or a non-lock error there also sets
            ' DBLockedFail and closes the form.
            Load_tbl_QB_PPE(" WHERE QB_PPE_INVOICE = ? AND QB_PPE_PAYMENT_ID = ?")
            ' The delete button is disabled only when security is active, the user is not advanced
            ' and the user lacks the impound delete right; in every other case it keeps its
            ' current state.
            If Security_Activate Then
                If Not Security_Advanced Then
                    If Not Security_Impound_Delete Then
                        btnYes.Enabled = False
                    End If
                End If
            End If
        Else
            'Don't Proceed
        End If

        ' Only the operation that brings the count back to 0 clears WorkingBit and releases
        ' xProcess, so an overlapping operation does not end the busy state early.
        XProcessCount = XProcessCount - 1
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            xProcess = Nothing
            GC.Collect()
        End If
        SubFormLoading = False

        ' DBLockedFail is True here after an abandoned lock wait, a non-lock error, or a RowID
        ' that matched no payment.
        If DBLockedFail Then
            Me.Close()
        End If

        Beep()
    End Sub

    ''' <summary>
    ''' Adds the base amount and the tax, treating an empty label as 0, and writes "&lt;amount&gt;
    ''' made on &lt;date&gt; for Invoice #&lt;number&gt;" to lblInvoiceNumber. For example, base
    ''' "100" and tax "7.5" give 107.5, formatted as currency under the current culture.
    ''' </summary>
    Private Sub DataStringBuilder()
        Dim lngPaymentBase As Double
        Dim sglTotalAmountData As Double
        Dim strTotalAmountData As String
        Dim sbInvoiceNumberData As System.Text.StringBuilder

        If (lblBaseData.Text = "") Then
            lngPaymentBase = 0.0
        Else
            ' VB converts the label's String to Double implicitly under the current culture, and
            ' text that is not numeric throws InvalidCastException.
            lngPaymentBase = lblBaseData.Text
        End If

        Dim sglTaxPaid As Double
        If (lblTaxData.Text = "") Then
            sglTaxPaid = 0.0
        Else
            sglTaxPaid = lblTaxData.Text
        End If

        sglTotalAmountData = lngPaymentBase + sglTaxPaid
        strTotalAmountData = FormatCurrency(sglTotalAmountData)

        sbInvoiceNumberData = New System.Text.StringBuilder
        sbInvoiceNumberData.Remove(0, sbInvoiceNumberData.Length)
        ' On an empty builder, inserting at 0 puts the formatted amount at the start, and the
        ' appends that follow add the rest after it.
        sbInvoiceNumberData.Insert(0, strTotalAmountData)
        sbInvoiceNumberData.Append(" made on ")
        sbInvoiceNumberData.Append(lblDate.Text)
        sbInvoiceNumberData.Append(" for Invoice #")
        sbInvoiceNumberData.Append(lblInvoiceNumberData.Text)

        lblInvoiceNumber.Text = sbInvoiceNumberData.ToString

    End Sub

    Private Sub btnYes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnYes.Click
        WorkingBit = True
        XProcessCount = XProcessCount + 1
        ' Uses the same nesting counter as Load, so only the outermost busy operation starts
        ' xProcess and resets progress.
        Dim xProcess As New ClassXProcessing(10)
        If XProcessCount <= 1 Then
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            xProcess.Start()
        End If

        ' The invoice number is read from row 0 before DeleteRow marks the row deleted, because
        ' ADO.NET throws DeletedRowInaccessibleException when reading current values from a
        ' deleted row. The entry is only queued in the shared log table and is written by
        ' Save_tbl_SECLOG.
        GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "DELETE IMPOUND PAYMENT", "DELETED", "EXISTING", "tbl_PAYMENTS_IMPOUND", DS_IMP_Payments_Delete1.tbl_PAYMENTS_IMPOUND(0).INVOICE_NUMBER)
        ' This only marks the payment row Deleted in the dataset; nothing reaches the database
        ' until UpdateDataSet runs in the loop below.
        DeleteRow()

        ' The log is saved once before the payment delete. The delete runs only when that save
        ' was not abandoned, and the loop below retries only the delete.
        Save_tbl_SECLOG()
        ' When the log save was abandoned, DBLocked starts False, so the loop never runs and the
        ' failure message in the Else branch below is shown.
        Dim seclogSaved As Boolean = DBLockedProceed
        DBLockedRetry = 0
        DBLockedProceed = seclogSaved
        DBLocked = seclogSaved
        DBLockedFail = Not seclogSaved
        Do While DBLocked
            Try
                UpdateDataSet()
                If DBLockedRetry > 0 Then
                    AppendSB("Lock Resolved, Access Success")
                End If
                DBLocked = False
            Catch ex As Exception
                ' Unlike the load loop, a non-lock error here is not rethrown. The loop ends with
                ' Proceed False, so the user sees the update failure message instead of an error
                ' box.
                If DBException(ex.Message.ToString()) Then
                    If DBLockedRetry >= 5 Then
                        AppendSB("Continue to Wait?")
                        ProcessingPause = True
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
                    If DBLockedProceed = True Then
                        AppendSB("Database is Locked, Retry " & CStr(DBLockedRetry + 1) & " of 5 in One Moment...")
                        DBLockedRetry += 1
                        Do While DBLockedPause
                            'Simply wait for Database Timer to fire and toggle DBLockedPause
                        Loop
                        DBLockedPause = True
                    End If
                Else
                    AppendSB(Me.Name.ToString & ": Yes")
                    AppendSB("Message: " & ex.Message)
                    AppendSB("Stack: " & ex.StackTrace)
                    LogGSB()
                    DBLockedProceed = False
                    DBLocked = False
                    DBLockedFail = True
                End If

            End Try
        Loop
        DBLocked = True
        DBLockedPause = True
        DBLockedRetry = 0

        ' The tbl_QB_PPE row is deleted only after the payment delete has reached the database,
        ' and only the first loaded row, which was already filtered by invoice number and payment
        ' ID.
        If DBLockedProceed = True Then
            If Me.BindingContext(DS_tbl_QB_PPE1, "tbl_QB_PPE").Count > 0 Then
                DS_tbl_QB_PPE1.tbl_QB_PPE(0).Delete()
                ' Save_tbl_QB_PPE runs its own lock loop and resets the shared flags, so after
                ' this point they reflect only that save.
                Save_tbl_QB_PPE()
            End If
        Else
            ProcessingPause = True
            MsgBox("A Database Lock was Encountered While Updating the Database, Database Updates may NOT have been Saved.", MsgBoxStyle.OkOnly, "Update Database Failed")
            ProcessingPause = False
            AppendSB("Load Dataset Failed")
        End If

        XProcessCount = XProcessCount - 1
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            xProcess = Nothing
            GC.Collect()
        End If

        ' The form closes whether or not the saves succeeded; any failure has already been
        ' reported by a message box.
        Me.Close()
    End Sub

    Private Sub btnNo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNo.Click
        ' RejectChanges returns every row to its last accepted state, so no pending change is left
        ' in the dataset after the form closes.
        DS_IMP_Payments_Delete1.RejectChanges()
        Me.Close()
    End Sub

    ''' <summary>
    ''' EndCurrentEdit commits the edit held by the binding. GetChanges then returns only the added,
    ''' changed or deleted rows, or Nothing when there are none, and only those rows go to the
    ''' database. Errors are logged and rethrown so that the caller's retry loop can classify them.
    ''' </summary>
    Public Sub UpdateDataSet()
        Dim chDS As New DS_IMP_Payments_Delete
        Me.BindingContext(DS_IMP_Payments_Delete1, "tbl_PAYMENTS_IMPOUND").EndCurrentEdit()
        chDS = DS_IMP_Payments_Delete1.GetChanges
        If Not (chDS Is Nothing) Then
            Try
                UpdateDataSource(chDS)
                DS_IMP_Payments_Delete1.Merge(chDS)
                ' After a successful update, Merge and AcceptChanges drop the deleted rows and
                ' clear all row states, so a repeated update has nothing left to send.
                DS_IMP_Payments_Delete1.AcceptChanges()
            Catch ex As Exception
                AppendSB(Me.Name.ToString & ": UpdateDataset")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()
                Throw ex
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Fills a fresh dataset first and only then clears and merges into the bound one, so a failed
    ''' fill leaves the rows already shown untouched.
    ''' </summary>
    Public Sub LoadDataSet()
        Dim tmpDS As New DS_IMP_Payments_Delete
        Try
            FillDataSet(tmpDS)
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": LoadDataset (1)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            Throw ex
        End Try
        Try
            DS_IMP_Payments_Delete1.Clear()
            DS_IMP_Payments_Delete1.Merge(tmpDS)
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": LoadDataset (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' The adapter issues the insert, update or delete command for each changed row. The connection
    ''' is opened if it is closed and is always closed in Finally, and a Nothing argument does
    ''' nothing.
    ''' </summary>
    Public Sub UpdateDataSource(ByVal ChangedRows As DS_IMP_Payments_Delete)
        Try
            If Not (ChangedRows Is Nothing) Then
                If OleDbConnection1.State = ConnectionState.Closed Then
                    OleDbConnection1.Open()
                End If
                OleDbDataAdapter1.Update(ChangedRows)
            End If
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": UpdateDatasource")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            Throw ex
        Finally
            OleDbConnection1.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Constraints are off during the fill and back on in Finally. Turning them on validates every
    ''' row and throws ConstraintException if a row breaks a constraint. The connection must be
    ''' closed on entry, because Open on an open OleDbConnection throws.
    ''' </summary>
    Public Sub FillDataSet(ByVal dataSet As DS_IMP_Payments_Delete)
        dataSet.EnforceConstraints = False
        Try
            OleDbConnection1.Open()
            OleDbDataAdapter1.Fill(dataSet)
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": FillDataset")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            Throw ex
        Finally
            dataSet.EnforceConstraints = True
            OleDbConnection1.Close()
        End Try
    End Sub

    ''' <summary>
    ''' RemoveAt through the binding's currency manager deletes the row at the current position,
    ''' which marks it Deleted in the table. With no rows, nothing happens.
    ''' </summary>
    Private Sub DeleteRow()
        If Me.BindingContext(DS_IMP_Payments_Delete1, "tbl_PAYMENTS_IMPOUND").Count > 0 Then
            Me.BindingContext(DS_IMP_Payments_Delete1, "tbl_PAYMENTS_IMPOUND").RemoveAt(Me.BindingContext(DS_IMP_Payments_Delete1, "tbl_PAYMENTS_IMPOUND").Position)
        End If
    End Sub

#Region "  Load Table Helper  "
    ''' <summary>
    ''' WhereClause is appended to a fixed SELECT. The caller must add parameters to
    ''' OleDbSelectCommand2 in the same order as the clause's ? markers before calling.
    ''' </summary>
    Private Sub Load_tbl_QB_PPE(ByVal WhereClause As String)
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            Do While DBLocked
                Try
                    OleDbSelectCommand2.CommandText = "SELECT QB_PPE_AMOUNT, QB_PPE_ID, QB_PPE_INVOICE, QB_PPE_PAYMENT_ID, QB_PPE_STATUS, QB_PPE_TYPE FROM tbl_QB_PPE" & WhereClause
                    If OleDbConnection1.State = ConnectionState.Closed Then
                        OleDbConnection1.Open()
                    End If
                    ' Fill adds to the rows already in a table, so clearing first keeps only this
                    ' query's rows and also gives a retry after a failed fill an empty table.
                    DS_tbl_QB_PPE1.Clear()
                    DA_tbl_QB_PPE.Fill(DS_tbl_QB_PPE1)
                    If DBLockedRetry > 0 Then
                        AppendSB("Lock Resolved, Access Success")
                    End If
                    DBLocked = False
                Catch ex As Exception
                    If DBException(ex.Message.ToString()) Then
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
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
                        If DBLockedProceed = True Then
                            AppendSB("Database is Locked, Retry " & CStr(DBLockedRetry + 1) & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            Do While DBLockedPause
                                'Simply wait for Database Timer to fire and toggle DBLockedPause
                            Loop
                            DBLockedPause = True
                        End If
                    Else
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
                    ' The connection is closed after every attempt, even a failed one, so the next
                    ' attempt opens it again from a closed state.
                    OleDbConnection1.Close()
                End Try
            Loop
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0

        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Load QBPPE (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()

            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        If DBLockedProceed = True Then
        Else
            'Don't Proceed
        End If
    End Sub

    ''' <summary>
    ''' Saves pending tbl_QB_PPE changes, here the row deleted by btnYes, with the same lock retry
    ''' and prompt rules as the payment load.
    ''' </summary>
    Private Sub Save_tbl_QB_PPE()
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            Do While DBLocked
                Try
                    Me.BindingContext(DS_tbl_QB_PPE1, "tbl_QB_PPE").EndCurrentEdit()
                    ' The ds variable will contain only the changes.
                    Dim ds As New DS_tbl_QB_PPE
                    ds = DS_tbl_QB_PPE1.GetChanges
                    ' If ds is Nothing then there are no changes.
                    If Not (ds Is Nothing) Then
                        '*** Error could occur below in this Try / Finally ***
                        Try
                            If OleDbConnection1.State = ConnectionState.Closed Then
                                OleDbConnection1.Open()
                            End If
                            ' Sends only the rows in the change set to the database, then merges
                            ' and accepts them so the local table matches the database.
                            DA_tbl_QB_PPE.Update(ds)
                            DS_tbl_QB_PPE1.Merge(ds)
                            DS_tbl_QB_PPE1.AcceptChanges()
                        Catch ex As Exception
                            AppendSB(Me.Name.ToString & ": Save QBPPE (1)")
                            AppendSB("Message: " & ex.Message)
                            AppendSB("Stack: " & ex.StackTrace)
                            LogGSB()
                            ' Rethrown so that the attempt's outer Catch can tell a lock, which is
                            ' retried, from any other error, which is shown.
                            Throw ex
                        Finally
                            OleDbConnection1.Close()
                        End Try
                    End If
                    If DBLockedRetry > 0 Then
                        AppendSB("Lock Resolved, Access Success")
                    End If
                    DBLocked = False
                Catch ex As Exception
                    If DBException(ex.Message.ToString()) Then
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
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
                        If DBLockedProceed = True Then
                            AppendSB("Database is Locked, Retry " & CStr(DBLockedRetry + 1) & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            Do While DBLockedPause
                                'Simply wait for Database Timer to fire and toggle DBLockedPause
                            Loop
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
        If DBLockedProceed = True Then
            'Proceed
        Else
            'Don't Proceed
        End If
    End Sub

    ''' <summary>
    ''' Copies the log entries queued in the shared table into the local log dataset and saves them.
    ''' It does nothing when nothing is queued, and empties the shared queue only when the save was
    ''' not abandoned, so entries from a failed save stay queued.
    ''' </summary>
    Private Sub Save_tbl_SECLOG()
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            Do While DBLocked
                Try
                    ' The ds variable will contain only the changes.
                    If GDS_tbl_SECLOG.tbl_SECLOG.Count > 0 Then
                        ' Merge keeps the incoming rows' state, so newly queued entries appear as
                        ' added rows in GetChanges below.
                        DS_tbl_SECLOG1.Merge(GDS_tbl_SECLOG)
                        Me.BindingContext(DS_tbl_SECLOG1, "tbl_SECLOG").EndCurrentEdit()
                        Dim ds As New DS_tbl_SECLOG
                        ds = DS_tbl_SECLOG1.GetChanges
                        ' If ds is Nothing then there are no changes.
                        If Not (ds Is Nothing) Then
                            '*** Error could occur below in this Try / Finally ***
                            Try
                                ' When CheckDBConnection fails, an exception whose message says
                                ' the database is in use is thrown. The outer Catch passes that
                                ' message to DBException to decide whether to retry.
                                If CheckDBConnection(True) Then
                                    If OleDbConnection1.State = ConnectionState.Closed Then
                                        OleDbConnection1.Open()
                                    End If
                                    DA_tbl_SECLOG.Update(ds)
                                    DS_tbl_SECLOG1.Merge(ds)
                                    DS_tbl_SECLOG1.AcceptChanges()
                                Else
                                    Dim ex As New Exception("Database is in use; LocalStack:" & Me.Name & ": SaveDS")
                                    Throw ex
                                End If
                            Catch ex As Exception
                                Throw ex
                            Finally
                                ' The connection is left open when KeepDBConnectionOpen is set, so
                                ' other code can keep using it.
                                If Not KeepDBConnectionOpen Then
                                    OleDbConnection1.Close()
                                End If
                            End Try
                        End If
                    End If
                    If DBLockedRetry > 0 Then
                        AppendSB("Lock Resolved, Access Success")
                    End If
                    DBLocked = False
                Catch ex As Exception
                    If DBException(ex.Message.ToString()) Then
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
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
                        If DBLockedProceed = True Then
                            AppendSB("Database is Locked, Retry " & CStr(DBLockedRetry + 1) & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            Do While DBLockedPause
                                'Simply wait for Database Timer to fire and toggle DBLockedPause
                            Loop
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
            Loop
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
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        ' The shared queue is cleared only here; after a failed save its entries remain and are
        ' merged again the next time this runs.
        If DBLockedProceed = True Then
            GDS_tbl_SECLOG.tbl_SECLOG.Clear()
        Else
            'Don't Proceed
        End If
    End Sub

    ''' <summary>
    ''' Empties the shared queue of log entries without saving any of them.
    ''' </summary>
    Private Sub Clear_tbl_SECLOG()
        GDS_tbl_SECLOG.tbl_SECLOG.Clear()
    End Sub
#End Region

    Private Sub IMPPaymentsDelete_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Closed

    End Sub

End Class
