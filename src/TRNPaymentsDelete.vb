' Shows one transport payment chosen by RowID, asks the user to confirm, and deletes it together
' with its audit entry and its matching tbl_QB_PPE row. Load fills a typed dataset through an
' OleDb adapter, builds the summary label from the bound labels, and loads the tbl_QB_PPE rows for
' that invoice and payment id. It disables Yes when security is on and the user has neither
' advanced nor transport-delete rights. On Yes the audit entry is saved first, then the payment
' deletion, then the tbl_QB_PPE deletion, each running only when the step before left
' DBLockedProceed True. Every database step sits in the same lock-retry loop built on the flags
' DBLocked, DBLockedProceed, DBLockedFail, DBLockedRetry and DBLockedPause. Each loop resets these
' flags on entry, so the steps must run one after another and only the latest loop's outcome
' survives.
Public Partial Class TRNPaymentsDelete


    ''' <summary>
    ''' Runs the display path in order: connection, payment query, retry-wrapped fill, summary
    ''' label, tbl_QB_PPE lookup, permission check. DBLockedFail at the end decides whether the form
    ''' stays open. It is set by a declined lock wait, a non-lock error, an empty result or a failed
    ''' tbl_QB_PPE load.
    ''' </summary>
    Private Sub TRNPaymentsDelete_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        '// Update Screen Count
        SubFormLoading = True
        WorkingBit = True
        ' XProcessCount counts nested busy sections. Only the outermost one (count 1 after the
        ' increment, clamped to 1 if it had dropped below) resets the splash progress and starts
        ' the processing indicator, and the matching decrement near the end releases it.
        XProcessCount += 1
        Dim XProcess2 As New ClassXProcessing(10)
        If XProcessCount <= 1 Then
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            XProcess2.Start()
        End If

        '// Setup Connection from Common Parameters
        OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, gvUseArchive)

        '// Build Query Statement and Fill Dataset
        OleDbSelectCommand1.CommandText = "SELECT PAYMENT_ID, INVOICE_NUMBER, PAYMENT_DATE, PAYMENT_BASE_AMOUNT, PAYMENT_TAX_PAID" &
                                          " FROM tbl_PAYMENTS_TRANSPORT WHERE PAYMENT_ID = " & RowID

        ' The query above selects only rows whose PAYMENT_ID equals RowID. This outer Try sees
        ' only what the retry loop rethrows, which is non-lock errors, and shows them in a message
        ' box. By then the inner handler has already set DBLockedProceed False and DBLockedFail
        ' True, so the rest of Load skips the lookups and the form closes.
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            ' A failure that DBException classes as a lock is retried; anything else is logged and
            ' rethrown. Trace: with repeated locks DBLockedRetry goes 0 to 5 while the log shows
            ' Retry 1 of 5 through Retry 5 of 5. The sixth failure sees 5 and asks the user. Yes
            ' resets the count to 0 and the next message is Retry 1 of 5 again. No clears DBLocked
            ' and DBLockedProceed, so the loop ends after this pass.
            While DBLocked
                Try
                    LoadDataSet()
                    ' Recovery is logged only when at least one retry happened before this
                    ' success.
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
                Catch ex As Exception
                    If DBException(ex.Message.ToString) Then
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ' ProcessingPause is held True only while the modal question is open
                            ' and is cleared once it is answered.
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
                        If DBLockedProceed Then
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            ' DBLockedPause is not cleared anywhere in this class, so this spin
                            ' ends only when other code sets it False. It is then re-armed to True
                            ' so the next lock failure waits again.
                            Do While DBLockedPause = True
                                'Idle CPU Loop, while waiting to Retry
                            Loop
                            DBLockedPause = True
                        End If
                    Else
                        ' Non-lock error: it is logged with a stage tag, the flags are set to stop
                        ' the loop and record failure, and it is rethrown to the outer handler.
                        AppendSB(Me.Name.ToString & ": Load (1)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw ex
                    End If
                End Try
            End While
            ' Restores the idle flag values so the next retry loop starts from the same state.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Load (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, vbOKOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try


        '// This is a Data Display Form : DataStringBuilder Routine Necessary
        If DBLockedProceed Then
            ' DataStringBuilder reads the bound label texts, so it must run after a successful
            ' LoadDataSet. The export lookup below also reads row 0, so when RowID matched no
            ' payment it is skipped and the form closes at the end of Load.
            DataStringBuilder()

            '// Load Relevant Tables
            If DS_TRN_Payments_Delete1.tbl_PAYMENTS_TRANSPORT.Count = 0 Then
                ' Setting DBLockedFail rather than DBLockedProceed keeps the permission check
                ' below running but still closes the form at the end.
                DBLockedFail = True
            Else
                ' Quotes in the invoice number are doubled so the value stays inside the SQL
                ' string literal; for example A'1 becomes 'A''1'. Load_tbl_QB_PPE resets
                ' DBLockedFail and sets it again itself, so its outcome decides whether the form
                ' closes.
                Load_tbl_QB_PPE(" WHERE QB_PPE_INVOICE = '" & Replace(DS_TRN_Payments_Delete1.tbl_PAYMENTS_TRANSPORT.Item(0).INVOICE_NUMBER.ToString, "'", "''") &
                                "' AND QB_PPE_PAYMENT_ID = " & DS_TRN_Payments_Delete1.tbl_PAYMENTS_TRANSPORT.Item(0).PAYMENT_ID)
            End If

            '// Verify User Permissions
            If Security_Activate Then
                ' With security off every user keeps Yes enabled. With it on, either advanced
                ' rights or the transport-delete right is enough.
                If Not Security_Advanced Then
                    If Not Security_Transport_Delete Then
                        btnYes.Enabled = False
                    End If
                End If
            End If
        Else
        End If

        ' Releases the busy count taken at the start. Only when the count returns to zero are
        ' WorkingBit cleared and the indicator dropped.
        XProcessCount -= 1
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            XProcess2 = Nothing
            GC.Collect()
        End If
        LogGSB()

        SubFormLoading = False

        '//  Load Failed or Connection Could Not Be Opened
        If DBLockedFail Then
            ' Close comes before Beep, so the beep still sounds when the form is being closed.
            Close()
        End If

        Beep()


    End Sub

    ''' <summary>
    ''' Builds the one-line confirmation text from the bound labels, which hold the loaded row's
    ''' values. An empty amount label counts as zero, and a non-empty one is converted to Double
    ''' implicitly. Example: base 100 and tax 8.25 give FormatCurrency(108.25), e.g. $108.25 under a
    ''' US culture. The label then reads $108.25 made on &lt;date&gt; for Invoice #&lt;number&gt;.
    ''' </summary>
    Private Sub DataStringBuilder()
        Dim lclPay As Double
        If lblBaseData.Text = "" Then
            lclPay = 0
        Else
            lclPay = lblBaseData.Text
        End If
        Dim lclTax As Double
        If lblTaxData.Text = "" Then
            lclTax = 0
        Else
            lclTax = lblTaxData.Text
        End If
        Dim lclPayment As String = FormatCurrency(lclPay + lclTax)

        Dim SBInvoice As New System.Text.StringBuilder
        SBInvoice.Remove(0, SBInvoice.Length)
        SBInvoice.Insert(0, lclPayment)
        SBInvoice.Append(" made on ")
        SBInvoice.Append(lblDate.Text)
        SBInvoice.Append(" for Invoice #")
        SBInvoice.Append(lblInvoiceNumberData.Text)
        lblInvoiceNumber.Text = SBInvoice.ToString
    End Sub

    ''' <summary>
    ''' Queues the audit entry, marks the payment deleted, then saves the audit log and, only when
    ''' that succeeds, the payment delete in a retry loop. The export entry is deleted only after that.
    ''' </summary>
    Private Sub btnYes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnYes.Click

        ' Uses the same nested busy count as Load, released just before Close.
        WorkingBit = True
        XProcessCount += 1
        Dim XProcess2 As New ClassXProcessing(10)
        If XProcessCount <= 1 Then
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            XProcess2.Start()
        End If

        ' Queues the audit entry in the shared GDS_tbl_SECLOG set. It reads row 0's invoice
        ' number, which is present because Load closes the form when no payment was found.
        GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "DELETE STD TOW PAYMENT", "DELETED", "EXISTING", "tbl_PAYMENTS_TRANSPORT",
                             DS_TRN_Payments_Delete1.tbl_PAYMENTS_TRANSPORT.Item(0).INVOICE_NUMBER)

        ' Only marks the payment row Deleted in the dataset; nothing reaches the database until
        ' UpdateDataSet runs.
        DeleteRow()

        ' Save_tbl_SECLOG runs its own retry loop on the same shared DBLocked flags and
        ' resets them before it returns. It reports its own errors instead of throwing, so
        ' DBLockedProceed after it carries the outcome of the audit save, and the payment
        ' delete below runs only when that save succeeded.
        Save_tbl_SECLOG()

        ' Seeding DBLocked from DBLockedProceed skips the payment delete entirely when the audit
        ' save failed, and DBLockedFail records that case.
        DBLockedRetry = 0
        DBLocked = DBLockedProceed
        DBLockedFail = Not DBLockedProceed
        ' Unlike Load's loop, a non-lock error here is logged but not rethrown. The method
        ' therefore always reaches the outcome check and closes the form.
        While DBLocked
            Try
                UpdateDataSet()
                If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                DBLocked = False
            Catch ex As Exception
                If DBException(ex.Message.ToString) Then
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
                    If DBLockedProceed Then
                        AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                        DBLockedRetry += 1
                        Do While DBLockedPause = True
                            'Idle CPU Loop, while waiting to Retry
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
        End While
        ' Restores the idle flag values before the tbl_QB_PPE step starts its own loop.
        DBLocked = True
        DBLockedPause = True
        DBLockedRetry = 0

        '//  Load Failed Update Failed or Connection Could Not Be Opened
        If DBLockedProceed Then
            'Update Database Successful, Continuing to Delete QBPPE
            If Me.BindingContext(DS_tbl_QB_PPE1, "tbl_QB_PPE").Count > 0 Then
                ' Only the first loaded tbl_QB_PPE row is removed, and Save_tbl_QB_PPE sends that
                ' delete through its own retry loop. When no row matched the invoice and payment
                ' id, nothing is removed.
                DS_tbl_QB_PPE1.tbl_QB_PPE.Item(0).Delete()
                Save_tbl_QB_PPE()
            End If
        Else
            ' Reached when the audit save, a lock wait or the payment delete failed; this one
            ' message covers all of these cases.
            ProcessingPause = True
            MsgBox("A Database Lock was Encountered While Updating the Database, Database Updates may NOT have been Saved.",
                   MsgBoxStyle.OkOnly, "Update Database Failed")
            ProcessingPause = False
            AppendSB("Load Dataset Failed")
        End If

        XProcessCount -= 1
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            XProcess2 = Nothing
            GC.Collect()
        End If

        ' The form closes whatever the outcome. After a failure the payment row is marked Deleted
        ' only in this form's dataset.
        Close()

    End Sub

    Private Sub btnNo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNo.Click

        ' Discards any pending row changes before closing; nothing has been sent to the database
        ' on this path.
        DS_TRN_Payments_Delete1.RejectChanges()
        Close()

    End Sub

    ''' <summary>
    ''' EndCurrentEdit commits any edit still open in the binding so GetChanges sees it. GetChanges
    ''' returns Nothing when there is nothing to send, and then nothing happens. After a successful
    ''' save the rows are merged back and AcceptChanges clears their state, so a repeat call sends
    ''' nothing. Errors are logged and rethrown so the caller's retry loop can decide whether they
    ''' were a lock.
    ''' </summary>
    Public Sub UpdateDataSet()

        Dim ChangedRows As New DS_TRN_Payments_Delete


        Me.BindingContext(DS_TRN_Payments_Delete1, "tbl_PAYMENTS_TRANSPORT").EndCurrentEdit()
        ChangedRows = DS_TRN_Payments_Delete1.GetChanges()

        If ChangedRows IsNot Nothing Then
            Try
                UpdateDataSource(ChangedRows)
                DS_TRN_Payments_Delete1.Merge(ChangedRows)
                DS_TRN_Payments_Delete1.AcceptChanges()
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
    ''' Fills a fresh dataset first and only then clears the bound DS_TRN_Payments_Delete1 and
    ''' merges into it, so a failed fill leaves the bound data as it was. Each stage logs its own
    ''' tag and rethrows for Load's retry loop.
    ''' </summary>
    Public Sub LoadDataSet()

        Dim MyLocalDS As New DS_TRN_Payments_Delete

        '// Fill Common Dataset 
        Try
            FillDataSet(MyLocalDS)
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": LoadDataset (1)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            Throw ex
        End Try

        Try
            DS_TRN_Payments_Delete1.Clear()
            DS_TRN_Payments_Delete1.Merge(MyLocalDS)
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": LoadDataset (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            Throw ex
        End Try

    End Sub

    ''' <summary>
    ''' Saves the change to the underlying Database
    ''' </summary>
    ''' <param name="ChangedRows">A DS containing the changed rows</param>
    Public Sub UpdateDataSource(ByVal ChangedRows As DS_TRN_Payments_Delete)

        ' The adapter issues the command matching each row's state; for the deleted payment row
        ' that is its delete command. Finally closes the connection on every path, even when the
        ' audit save left it open.
        Try
            '//Update the Parameter Table Through the OleDbDataAdapter
            If ChangedRows IsNot Nothing Then
                ' The connection is opened here unless the audit save left it open, and closed in
                ' Finally on both success and failure.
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
    ''' Grabs the data from the underlying database to fill the contents of the 
    ''' dataset
    ''' </summary>
    ''' <param name="dataSet">The DS To Receive the Data</param>
    Public Sub FillDataSet(dataSet As DS_TRN_Payments_Delete)
        ' Constraints are off while the adapter adds rows, so rows are not checked one by one.
        ' Turning them back on in Finally checks the whole set at once and raises a
        ' ConstraintException if any rule is broken.
        dataSet.EnforceConstraints = False
        Try
            '//Try to Open Connection and Fill the Data Set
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
    ''' Removes the row at the binding's current position through its currency manager. This marks a
    ''' loaded row Deleted rather than dropping it, so GetChanges later carries the delete. With no
    ''' rows bound it does nothing.
    ''' </summary>
    Private Sub DeleteRow()
        'Delete Currently Selected Row
        If Me.BindingContext(DS_TRN_Payments_Delete1, "tbl_PAYMENTS_TRANSPORT").Count > 0 Then
            Me.BindingContext(DS_TRN_Payments_Delete1, "tbl_PAYMENTS_TRANSPORT").RemoveAt(Me.BindingContext(DS_TRN_Payments_Delete1, "tbl_PAYMENTS_TRANSPORT").Position)
        End If
    End Sub

    ''' <summary>
    ''' Loads tbl_QB_PPE rows into DS_tbl_QB_PPE1 using the caller's filter. The filter is appended
    ''' right after the table name, so it must begin with a space, as in ' WHERE ...'. Each attempt
    ''' clears the table before Fill and closes the connection in Finally. A non-lock error reaches
    ''' the outer handler, which shows it and leaves DBLockedFail True for Load.
    ''' </summary>
    Private Sub Load_tbl_QB_PPE(ByVal WhereClause As String)

        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            While DBLocked
                Try
                    OleDbSelectCommand2.CommandText = "SELECT QB_PPE_AMOUNT, QB_PPE_ID, QB_PPE_INVOICE, QB_PPE_PAYMENT_ID, QB_PPE_STATUS, QB_PPE_TYPE" &
                                                  " FROM tbl_QB_PPE" & WhereClause
                    If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                    DS_tbl_QB_PPE1.Clear()
                    DA_tbl_QB_PPE.Fill(DS_tbl_QB_PPE1)
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
                Catch ex As Exception
                    If DBException(ex.Message.ToString) Then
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
                        If DBLockedProceed Then
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            Do While DBLockedPause = True
                                'Idle CPU Loop, while waiting to Retry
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
                    OleDbConnection1.Close()
                End Try
            End While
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
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, vbOKOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try

        '//  Load Failed or Connection Could Not Be Opened
        If DBLockedProceed Then
        Else
        End If

    End Sub

    ''' <summary>
    ''' Saves pending tbl_QB_PPE changes, here the row just deleted, through its own retry loop. A
    ''' non-lock failure is logged three times on its way out: by the inner save, by the retry
    ''' handler, and by the outer handler that shows the message. DBLockedProceed and DBLockedFail
    ''' keep the failure afterwards.
    ''' </summary>
    Private Sub Save_tbl_QB_PPE()

        'Save Currently Selected Row
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            While DBLocked
                Try
                    Me.BindingContext(DS_tbl_QB_PPE1, "tbl_QB_PPE").EndCurrentEdit()
                    Dim tempDS As New DS_tbl_QB_PPE
                    tempDS = DS_tbl_QB_PPE1.GetChanges
                    If tempDS IsNot Nothing Then
                        Try
                            If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                            ' The adapter sends the delete for the Deleted row. Merge and
                            ' AcceptChanges then drop that row from the local set.
                            DA_tbl_QB_PPE.Update(tempDS)
                            DS_tbl_QB_PPE1.Merge(tempDS)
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
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
                Catch ex As Exception
                    If DBException(ex.Message.ToString) Then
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
                        If DBLockedProceed Then
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            Do While DBLockedPause = True
                                'Idle CPU Loop, while waiting to Retry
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
            End While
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
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, vbOKOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try

        '//  Save Failed, Connection Could Not Be Opened, or Record Update Conflict
        If DBLockedProceed Then
        Else
        End If

    End Sub
    ''' <summary>
    ''' Writes the audit entries queued in the shared GDS_tbl_SECLOG to the database. They are
    ''' merged into the local DS_tbl_SECLOG1 first, and only its changed rows are sent. An empty
    ''' queue writes nothing and counts as success. The queue is cleared only after a successful
    ''' save, so a failed save leaves its entries queued.
    ''' </summary>
    Private Sub Save_tbl_SECLOG()

        'Save Currently Selected Row
        Try

            '// Perform Three Level Retry Loop, Absolutely Necessary
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            While DBLocked
                Try
                    If GDS_tbl_SECLOG.tbl_SECLOG.Count > 0 Then
                        DS_tbl_SECLOG1.Merge(GDS_tbl_SECLOG)
                        Me.BindingContext(DS_tbl_SECLOG1, "tbl_SECLOG").EndCurrentEdit()
                        Dim tempDS As New DS_tbl_SECLOG
                        tempDS = DS_tbl_SECLOG1.GetChanges
                        If tempDS IsNot Nothing Then
                            Try
                                ' When CheckDBConnection(True) returns False, a plain exception is
                                ' thrown. It passes through DBException like any other failure, so
                                ' whether it is retried depends on how its message is classed.
                                If CheckDBConnection(True) Then
                                    '// Connection Opened, Perform Routine
                                    If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                                    DA_tbl_SECLOG.Update(tempDS)
                                    DS_tbl_SECLOG1.Merge(tempDS)
                                    DS_tbl_SECLOG1.AcceptChanges()
                                Else
                                    '// Could not Connect to Database / Open Connection
                                    Dim ex2 As New System.Exception("Database is in use; LocalStack:" & Me.Name & ": SaveDS")
                                    Throw ex2
                                End If

                            Catch ex As Exception
                                Throw ex
                            Finally
                                ' The connection stays open when KeepDBConnectionOpen is set. This
                                ' is why the later steps open the connection only when it is
                                ' closed.
                                If KeepDBConnectionOpen = False Then
                                    OleDbConnection1.Close()
                                End If
                            End Try
                        End If
                    End If
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
                Catch ex As Exception
                    If DBException(ex.Message.ToString) Then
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
                        If DBLockedProceed Then
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            Do While DBLockedPause = True
                                'Idle CPU Loop, while waiting to Retry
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
            End While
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
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, vbOKOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try

        '//  Save Failed, Connection Could Not Be Opened, or Record Update Conflict
        If DBLockedProceed Then
            GDS_tbl_SECLOG.tbl_SECLOG.Clear()
        Else
        End If

    End Sub
    Private Sub Clear_tbl_SECLOG()
        GDS_tbl_SECLOG.tbl_SECLOG.Clear()
    End Sub

    Private Sub TRNPaymentsDelete_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed

    End Sub

End Class
