Imports System.Data.OleDb
Imports Telerik.WinControls

Partial Public Class IMPPaymentsAdd
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Blank text is replaced with "." or 0 so none of these fields is left empty. The caller's
    ''' NoEvents value is saved first and restored at the end rather than forced to False, so a
    ''' caller that had already set NoEvents keeps it after this returns.
    ''' </summary>
    Private Sub NoNulls()
        Dim myNoEvents As Boolean = TowAdminGlobal.NoEvents
        TowAdminGlobal.NoEvents = True

        'set controls without form interface
        If txtCheckName.Text = "" Then txtCheckName.Text = "."
        ' Each assignment only fires on an empty string; text the user typed, including
        ' whitespace, is kept as is.
        If txtCheckNumber.Text = "" Then txtCheckNumber.Text = "."
        If txtCreditName.Text = "" Then txtCreditName.Text = "."
        ' txtCreditType is made visible here before its text is filled.
        txtCreditType.Visible = True
        If txtCreditType.Text = "" Then txtCreditType.Text = "."
        ' The integer 0 is converted implicitly, so the label ends up holding the text "0".
        If lblTaxData.Text = "" Then lblTaxData.Text = 0

        'set dbfields
        If lblBaseData.Text = "" Then lblBaseData.Text = 0
        ' Unlike the other fields, the received-ID label is overwritten with "." every time,
        ' whatever it held before.
        lblDataReceivedID.Text = "."

        TowAdminGlobal.NoEvents = myNoEvents
    End Sub

    ''' <summary>
    ''' Copies the date picker's displayed text and each checkbox state into the data labels. Each
    ''' checkbox becomes the literal text "True" or "False", so the label always holds one of those
    ''' two strings whatever it held before.
    ''' </summary>
    Private Sub UpdateDBControls()
        'soft control data to display controls for saving
        lblDateData.Text = dtpDate.Text  'Date
        ' Cash, check and credit are written independently; nothing here stops more than one from
        ' being "True".
        If chkCash.Checked Then   'Checkboxes
            lblCashData.Text = "True"
        Else
            lblCashData.Text = "False"
        End If
        If chkCheck.Checked Then   'Checkboxes
            lblCheckData.Text = "True"
        Else
            lblCheckData.Text = "False"
        End If
        If chkCredit.Checked Then   'Checkboxes
            lblCreditData.Text = "True"
        Else
            lblCreditData.Text = "False"
        End If
    End Sub

    ''' <summary>
    ''' Turns off every payment input, checkbox and "Use" button. Nothing in this method turns them
    ''' back on, so each control stays disabled until other code sets Enabled again.
    ''' </summary>
    Private Sub DisableAll()
        '======================================
        'disable button operations until loaded
        '======================================
        txtAmountPaid.Enabled = False
        txtCheckName.Enabled = False
        txtCheckNumber.Enabled = False
        txtCreditName.Enabled = False
        txtCreditType.Enabled = False
        txtTaxRate.Enabled = False
        chkCash.Enabled = False
        chkCheck.Enabled = False
        chkCredit.Enabled = False
        chkDeposit.Enabled = False
        chkQBExport.Enabled = False
        chkTaxIncluded.Enabled = False
        btnUseAuction.Enabled = False
        btnUseLO.Enabled = False
        btnUseRelease.Enabled = False
        btnUseRO.Enabled = False
    End Sub

    ''' <summary>
    ''' Pushes pending edits on tbl_PAYMENTS_IMPOUND to the database through a change-only copy,
    ''' then folds the result back into the bound dataset.
    ''' </summary>
    Public Sub UpdateDataSet()
        Dim ds As New DS_IMP_Payments_Add

        ' The current edit on the bound table is ended first so that a half-edited row counts as a
        ' change for GetChanges.
        EndEdit(Me.BindingContext(DS_IMP_Payments_Add1, "tbl_PAYMENTS_IMPOUND"))

        ' GetChanges returns Nothing when no row is added, modified or deleted, and in that case
        ' no database call is made.
        ds = CType(DS_IMP_Payments_Add1.GetChanges, DS_IMP_Payments_Add)
        If ds IsNot Nothing Then
            Try
                ' Only the changed rows are sent. If the update throws, Merge and AcceptChanges
                ' are skipped, so the bound dataset keeps its pending changes for a later attempt.
                UpdateDataSource(ds)
                ' Merging the sent copy back brings in any values the adapter wrote into those
                ' rows during the update.
                DS_IMP_Payments_Add1.Merge(ds)
                ' AcceptChanges marks every row unchanged, so the next GetChanges does not resend
                ' what was just saved.
                DS_IMP_Payments_Add1.AcceptChanges()
            Catch ex As Exception
                TowAdminGlobal.AppendSB(Me.Name.ToString & ": UpdateDataset")
                TowAdminGlobal.AppendSB("Message: " & ex.Message)
                TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
                TowAdminGlobal.LogGSB()
                ' The error is logged to the global buffer and rethrown, so the caller still has
                ' to handle it.
                Throw ex
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Fills a new, separate dataset first and only then replaces the contents of the bound one. A
    ''' failed fill therefore leaves the bound data exactly as it was.
    ''' </summary>
    Public Sub LoadDataSet()
        Dim ds As New DS_IMP_Payments_Add

        'Catch general errors.
        Try
            FillDataSet(ds)
        Catch ex As System.Exception
            ' The "(1)" and "(2)" tags in the log tell apart a failed read from the database and a
            ' failed copy into the bound dataset.
            TowAdminGlobal.AppendSB(Me.Name.ToString & ": LoadDataset (1)")
            TowAdminGlobal.AppendSB("Message: " & ex.Message)
            TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
            TowAdminGlobal.LogGSB()
            Throw ex
        End Try

        ' Add data from the dataset to the table.
        Try
            ' Clear runs before Merge so rows from an earlier load are not kept alongside the new
            ' ones.
            DS_IMP_Payments_Add1.Clear()
            DS_IMP_Payments_Add1.Merge(ds)
        Catch ex As Exception
            TowAdminGlobal.AppendSB(Me.Name.ToString & ": LoadDataset (2)")
            TowAdminGlobal.AppendSB("Message: " & ex.Message)
            TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
            TowAdminGlobal.LogGSB()
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Writes the given changed rows through DA_IMP_PAYMENTS_ADD. It does not log; the exception
    ''' goes back to the caller, which logs it.
    ''' </summary>
    Public Sub UpdateDataSource(ByVal ChangedRows As DS_IMP_Payments_Add)
        Try
            ' When CheckDBConnection(True) returns False, an exception is thrown instead of
            ' writing, and the Finally below still runs.
            If TowAdminGlobal.CheckDBConnection(True) Then
                ' The connection is opened only if it is closed, so an open connection kept by the
                ' global setting is reused.
                If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                DA_IMP_PAYMENTS_ADD.Update(ChangedRows)
            Else
                Throw New Exception("Database is in use; LocalStack:" & Me.Name & ": UpdateDataSource")
            End If
        Catch ex As Exception
            Throw ex
        Finally
            ' The connection stays open afterwards only when KeepDBConnectionOpen is set.
            If Not TowAdminGlobal.KeepDBConnectionOpen Then OleDbConnection1.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Fills the given dataset from DA_IMP_PAYMENTS_ADD with constraint checking off during the
    ''' load.
    ''' </summary>
    Public Sub FillDataSet(ByVal dataSet As DS_IMP_Payments_Add)
        ' Disable constraints so we don't go cascading all over the place
        dataSet.EnforceConstraints = False

        ' This portion gets data from the actual data source and fills the dataset.
        Try
            ' This method opens the connection when needed and always closes it in Finally,
            ' whatever KeepDBConnectionOpen says.
            If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
            DA_IMP_PAYMENTS_ADD.Fill(dataSet)
        Catch ex As Exception
            TowAdminGlobal.AppendSB(Me.Name.ToString & ": FillDataset")
            TowAdminGlobal.AppendSB("Message: " & ex.Message)
            TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
            TowAdminGlobal.LogGSB()
            Throw ex
        Finally
            ' Constraint checking is turned back on whether or not the fill worked. Turning it on
            ' checks the loaded rows, and in ADO.NET that can throw a ConstraintException from
            ' this Finally.
            dataSet.EnforceConstraints = True
            OleDbConnection1.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Same save pattern as UpdateDataSet, but for the deposit dataset bound through tbl_IMPOUNDS.
    ''' </summary>
    Public Sub UpdateImpoundDataSet()
        Dim ds As New DS_IMP_Deposit

        EndEdit(Me.BindingContext(DS_IMP_Deposit1, "tbl_IMPOUNDS"))

        ds = CType(DS_IMP_Deposit1.GetChanges, DS_IMP_Deposit)
        If ds IsNot Nothing Then
            Try
                ' A failure here is logged by UpdateImpoundDataSource and then logged again by
                ' this method before it is rethrown.
                UpdateImpoundDataSource(ds)
                DS_IMP_Deposit1.Merge(ds)
                DS_IMP_Deposit1.AcceptChanges()
            Catch ex As Exception
                TowAdminGlobal.AppendSB(Me.Name.ToString & ": UpdateImpoundDataset")
                TowAdminGlobal.AppendSB("Message: " & ex.Message)
                TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
                TowAdminGlobal.LogGSB()
                Throw ex
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Unlike UpdateDataSource, this method does not call CheckDBConnection, and it always closes
    ''' the connection in Finally.
    ''' </summary>
    Public Sub UpdateImpoundDataSource(ByVal ChangedRows As DS_IMP_Deposit)
        Try
            ' When ChangedRows is Nothing, the method does nothing apart from closing the
            ' connection.
            If ChangedRows IsNot Nothing Then
                If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                DA_IMP_Deposit.Update(ChangedRows)
            End If
        Catch ex As Exception
            TowAdminGlobal.AppendSB(Me.Name.ToString & ": UpdateImpoundDatasource")
            TowAdminGlobal.AppendSB("Message: " & ex.Message)
            TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
            TowAdminGlobal.LogGSB()
            Throw ex
        Finally
            OleDbConnection1.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Loads tbl_PAYMENTS_EXTERNAL rows using the given clause and returns the number of rows the
    ''' binding manager sees, or 0 when the load is abandoned or fails. Errors are shown to the user
    ''' here rather than passed to the caller.
    ''' </summary>
    Private Function Load_tbl_PAYMENTS_EXTERNAL(ByVal parAndWhereClause As String) As Integer
        'Displays load fail message box instead of throwing

        ' Add data from the dataset to the table.
        Try
            ' The shared lock flags are reset before the loop: DBLocked keeps the loop running,
            ' DBLockedProceed decides the return value, and DBLockedFail records a failure. Other
            ' methods that use the same flags must not run at the same time.
            TowAdminGlobal.DBLockedRetry = 0
            TowAdminGlobal.DBLockedProceed = True
            TowAdminGlobal.DBLocked = True
            TowAdminGlobal.DBLockedFail = False
            ' Each pass is one attempt. Only a success, the user declining to wait, or an error
            ' that is not a lock error sets DBLocked to False.
            While TowAdminGlobal.DBLocked
                Try
                    ' A False result from CheckDBConnection(True) is thrown as an exception, so it
                    ' goes through the same lock and retry handling as a failed fill.
                    If TowAdminGlobal.CheckDBConnection(True) Then
                        If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                        ' The table is cleared on every attempt so that a retry does not add rows
                        ' on top of those from a failed pass.
                        DS_tbl_PAYMENTS_EXTERNAL1.Clear()
                        ' "SQL" uses DA_tbl_PAYMENTS_EXTERNAL. "MDE" and any other value use the
                        ' _MDE adapter, with the same column list. parAndWhereClause is appended
                        ' word for word after the table name.
                        Select Case TowAdminGlobal.SQL_DatabaseType
                            Case "MDE"
                                'dont use selected fields for MDE, not worth migrating updates over manually, better to be able to just copy the frontend db and go, 03/14/19
                                Me.DA_tbl_PAYMENTS_EXTERNAL_MDE.SelectCommand.CommandText = "SELECT PAYMENT_ID, INVOICE_NUMBER, PAYMENT_DATE, PAYMENT_BASE_AMOUNT, PAYMENT_TAX_PAID, PAYMENT_CASH, PAYMENT_CHECK, PAYMENT_CHECK_NAME, PAYMENT_CHECK_NUMBER, PAYMENT_CREDIT_CARD, PAYMENT_CREDIT_CARD_TYPE, PAYMENT_CREDIT_CARD_NAME, PAYMENT_RECEIVED_ID, PAYMENT_EXT_ID, PAYMENT_EXT_DATE, PAYMENT_EXT_RECEIPT, PAYMENT_EXT_BATCH, PAYMENT_EXT_TRANSACTION, PAYMENT_EXT_CASHIER, PAYMENT_EXT_MEMO, PAYMENT_EXT_CANCEL, PAYMENT_EXT_CANCEL_DATE, PAYMENT_EXT_CANCELBY, PAYMENT_PID FROM tbl_PAYMENTS_EXTERNAL " & parAndWhereClause
                                Me.DA_tbl_PAYMENTS_EXTERNAL_MDE.Fill(DS_tbl_PAYMENTS_EXTERNAL1)
                            Case "SQL"
                                Me.DA_tbl_PAYMENTS_EXTERNAL.SelectCommand.CommandText = "SELECT PAYMENT_ID, INVOICE_NUMBER, PAYMENT_DATE, PAYMENT_BASE_AMOUNT, PAYMENT_TAX_PAID, PAYMENT_CASH, PAYMENT_CHECK, PAYMENT_CHECK_NAME, PAYMENT_CHECK_NUMBER, PAYMENT_CREDIT_CARD, PAYMENT_CREDIT_CARD_TYPE, PAYMENT_CREDIT_CARD_NAME, PAYMENT_RECEIVED_ID, PAYMENT_EXT_ID, PAYMENT_EXT_DATE, PAYMENT_EXT_RECEIPT, PAYMENT_EXT_BATCH, PAYMENT_EXT_TRANSACTION, PAYMENT_EXT_CASHIER, PAYMENT_EXT_MEMO, PAYMENT_EXT_CANCEL, PAYMENT_EXT_CANCEL_DATE, PAYMENT_EXT_CANCELBY, PAYMENT_PID FROM tbl_PAYMENTS_EXTERNAL " & parAndWhereClause
                                Me.DA_tbl_PAYMENTS_EXTERNAL.Fill(DS_tbl_PAYMENTS_EXTERNAL1)
                            Case Else
                                Me.DA_tbl_PAYMENTS_EXTERNAL_MDE.SelectCommand.CommandText = "SELECT PAYMENT_ID, INVOICE_NUMBER, PAYMENT_DATE, PAYMENT_BASE_AMOUNT, PAYMENT_TAX_PAID, PAYMENT_CASH, PAYMENT_CHECK, PAYMENT_CHECK_NAME, PAYMENT_CHECK_NUMBER, PAYMENT_CREDIT_CARD, PAYMENT_CREDIT_CARD_TYPE, PAYMENT_CREDIT_CARD_NAME, PAYMENT_RECEIVED_ID, PAYMENT_EXT_ID, PAYMENT_EXT_DATE, PAYMENT_EXT_RECEIPT, PAYMENT_EXT_BATCH, PAYMENT_EXT_TRANSACTION, PAYMENT_EXT_CASHIER, PAYMENT_EXT_MEMO, PAYMENT_EXT_CANCEL, PAYMENT_EXT_CANCEL_DATE, PAYMENT_EXT_CANCELBY, PAYMENT_PID FROM tbl_PAYMENTS_EXTERNAL " & parAndWhereClause
                                Me.DA_tbl_PAYMENTS_EXTERNAL_MDE.Fill(DS_tbl_PAYMENTS_EXTERNAL1)
                        End Select
                    Else
                        Throw New Exception("Database is in use; LocalStack:" & Me.Name & ": LoadDS")
                    End If
                    ' The "Lock Resolved" line is logged only when at least one retry happened
                    ' before this success.
                    If TowAdminGlobal.DBLockedRetry > 0 Then TowAdminGlobal.AppendSB("Lock Resolved, Access Success")
                    TowAdminGlobal.DBLocked = False
                Catch ex As Exception
                    ' Exceptions that DBException reports as lock errors are retried; any other
                    ' exception stops the loop and is rethrown.
                    If TowAdminGlobal.DBException(ex.Message.ToString) Then
                        ' Trace of the counter: it starts at 0, and each lock failure logs "Retry
                        ' n of 5" and adds 1. The fifth failure leaves it at 5, so the sixth
                        ' consecutive failure asks the user whether to keep waiting.
                        If TowAdminGlobal.DBLockedRetry >= 5 Then
                            TowAdminGlobal.AppendSB("Continue to Wait?")
                            TowAdminGlobal.ProcessingPause = True
                            ' Answering No ends the loop with DBLockedProceed False, so the
                            ' function returns 0.
                            If MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked") = MsgBoxResult.No Then
                                TowAdminGlobal.AppendSB("No")
                                TowAdminGlobal.DBLockedProceed = False
                                TowAdminGlobal.DBLocked = False
                                TowAdminGlobal.DBLockedFail = True
                            Else
                                TowAdminGlobal.AppendSB("Yes")
                            End If
                            ' After either answer the counter returns to 0. After Yes, the same
                            ' pass then logs "Retry 1 of 5" and another five tries follow before
                            ' the next prompt.
                            TowAdminGlobal.DBLockedRetry = 0
                            TowAdminGlobal.ProcessingPause = False
                        End If
                        If TowAdminGlobal.DBLockedProceed Then
                            TowAdminGlobal.AppendSB("Database is Locked, Retry " & TowAdminGlobal.DBLockedRetry + 1 & " of 5 in One Moment...")
                            TowAdminGlobal.DBLockedRetry += 1
                            ' The thread spins here until DBLockedPause reads False. The flag is
                            ' then set back to True so that the next retry waits again.
                            While TowAdminGlobal.DBLockedPause
                            End While
                            TowAdminGlobal.DBLockedPause = True
                        End If
                    Else
                        TowAdminGlobal.AppendSB(Me.Name.ToString & ": Load_tbl_PAYMENTS_EXTERNAL")
                        TowAdminGlobal.AppendSB("Message: " & ex.Message)
                        TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
                        TowAdminGlobal.LogGSB()
                        TowAdminGlobal.DBLockedProceed = False
                        TowAdminGlobal.DBLocked = False
                        TowAdminGlobal.DBLockedFail = True
                        ' The flags are set to end the loop before the rethrow. The outer catch
                        ' then logs the error a second time and shows it, and because
                        ' DBLockedProceed is False the function returns 0.
                        Throw ex
                    End If
                Finally
                    ' This Finally runs after every attempt, so a lock retry starts from a closed
                    ' connection unless KeepDBConnectionOpen is set.
                    If Not TowAdminGlobal.KeepDBConnectionOpen Then OleDbConnection1.Close()
                End Try
            End While

            ' After the loop the flags go back to their ready state: DBLocked and DBLockedPause
            ' True, and the counter at 0.
            TowAdminGlobal.DBLocked = True
            TowAdminGlobal.DBLockedPause = True
            TowAdminGlobal.DBLockedRetry = 0
        Catch ex As Exception
            TowAdminGlobal.AppendSB(Me.Name.ToString & ": Load_tbl_PAYMENTS_EXTERNAL")
            TowAdminGlobal.AppendSB("Message: " & ex.Message)
            TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
            TowAdminGlobal.LogGSB()
            ' ProcessingPause and SplashPause are held True only while the error box is showing,
            ' then both are cleared.
            TowAdminGlobal.ProcessingPause = True
            TowAdminGlobal.SplashPause = True
            MsgBox("An error has been detected: " & ControlChars.NewLine & ControlChars.NewLine & ex.Message & ControlChars.NewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            TowAdminGlobal.SplashPause = False
            TowAdminGlobal.ProcessingPause = False
        End Try
        ' The count comes from the binding manager for tbl_PAYMENTS_EXTERNAL, so it is the number
        ' of rows its view exposes after the fill.
        If TowAdminGlobal.DBLockedProceed Then
            Return Me.BindingContext(DS_tbl_PAYMENTS_EXTERNAL1, "tbl_PAYMENTS_EXTERNAL").Count
        Else
            Return 0
        End If
    End Function

    ''' <summary>
    ''' Saves pending tbl_PAYMENTS_EXTERNAL changes with the same lock and retry loop as the load.
    ''' It returns True on success or when there was nothing to save, and False when the user stops
    ''' waiting or an error that is not a lock error happens.
    ''' </summary>
    Private Function Save_tbl_PAYMENTS_EXTERNAL() As Boolean
        'Displays save fail message box instead of throwing

        ' Save data changes.
        Try
            TowAdminGlobal.DBLockedRetry = 0
            TowAdminGlobal.DBLockedProceed = True
            TowAdminGlobal.DBLocked = True
            TowAdminGlobal.DBLockedFail = False
            While TowAdminGlobal.DBLocked
                Try
                    ' The current bound edit is committed on every attempt before changes are
                    ' collected.
                    Me.BindingContext(DS_tbl_PAYMENTS_EXTERNAL1, "tbl_PAYMENTS_EXTERNAL").EndCurrentEdit()
                    Dim ds As New DS_tbl_PAYMENTS_EXTERNAL

                    ds = CType(DS_tbl_PAYMENTS_EXTERNAL1.GetChanges, DS_tbl_PAYMENTS_EXTERNAL)
                    ' With no changes, the pass simply counts as a success and no database call is
                    ' made.
                    If ds IsNot Nothing Then
                        Try
                            If TowAdminGlobal.CheckDBConnection(True) Then
                                If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                                ' The save always uses DA_tbl_PAYMENTS_EXTERNAL, whatever
                                ' SQL_DatabaseType is set to.
                                DA_tbl_PAYMENTS_EXTERNAL.Update(ds)
                                DS_tbl_PAYMENTS_EXTERNAL1.Merge(ds)
                                DS_tbl_PAYMENTS_EXTERNAL1.AcceptChanges()
                            Else
                                Throw New Exception("Database is in use; LocalStack:" & Me.Name & ": SaveDS")
                            End If
                        Catch ex As Exception
                            ' The inner rethrow sends update failures, including lock errors, to
                            ' the outer catch of the retry loop. The inner Finally has already
                            ' handled closing the connection.
                            Throw ex
                        Finally
                            If Not TowAdminGlobal.KeepDBConnectionOpen Then OleDbConnection1.Close()
                        End Try
                    End If
                    If TowAdminGlobal.DBLockedRetry > 0 Then TowAdminGlobal.AppendSB("Lock Resolved, Access Success")
                    TowAdminGlobal.DBLocked = False
                Catch ex As Exception
                    If TowAdminGlobal.DBException(ex.Message.ToString) Then
                        ' The prompt appears on the sixth consecutive lock failure, the same as in
                        ' the load method.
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
                        If TowAdminGlobal.DBLockedProceed Then
                            TowAdminGlobal.AppendSB("Database is Locked, Retry " & TowAdminGlobal.DBLockedRetry + 1 & " of 5 in One Moment...")
                            TowAdminGlobal.DBLockedRetry += 1
                            ' The thread spins until DBLockedPause reads False, then sets it back
                            ' to True for the next retry.
                            While TowAdminGlobal.DBLockedPause
                            End While
                            TowAdminGlobal.DBLockedPause = True
                        End If
                    Else
                        TowAdminGlobal.AppendSB(Me.Name.ToString & ": Save_tbl_PAYMENTS_EXTERNAL")
                        TowAdminGlobal.AppendSB("Message: " & ex.Message)
                        TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
                        TowAdminGlobal.LogGSB()
                        TowAdminGlobal.DBLockedProceed = False
                        TowAdminGlobal.DBLocked = False
                        TowAdminGlobal.DBLockedFail = True
                        Throw ex
                    End If
                Finally
                End Try
            End While

            ' The shared flags go back to their ready state only when the loop ends normally.
            TowAdminGlobal.DBLocked = True
            TowAdminGlobal.DBLockedPause = True
            TowAdminGlobal.DBLockedRetry = 0
        Catch ex As Exception
            TowAdminGlobal.AppendSB(Me.Name.ToString & ": Save_tbl_PAYMENTS_EXTERNAL")
            TowAdminGlobal.AppendSB("Message: " & ex.Message)
            TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
            TowAdminGlobal.LogGSB()
            TowAdminGlobal.ProcessingPause = True
            TowAdminGlobal.SplashPause = True
            MsgBox("An error has been detected: " & ControlChars.NewLine & ControlChars.NewLine & ex.Message & ControlChars.NewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            TowAdminGlobal.SplashPause = False
            TowAdminGlobal.ProcessingPause = False
        End Try
        ' The result is simply DBLockedProceed: False when the user declined to wait, or when an
        ' error that is not a lock error was caught and shown above.
        If TowAdminGlobal.DBLockedProceed Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Loads tbl_PAYMENTS_IMPOUND rows into the bound DS_IMP_Payments_Add1 using parAndWhereClause,
    ''' retrying on locks, and returns the row count or 0. It changes the adapter's SelectCommand,
    ''' which FillDataSet then also uses.
    ''' </summary>
    Private Function Load_DS_IMP_Payments_Add(ByVal parAndWhereClause As String) As Integer
        'Displays load fail message box instead of throwing
        Try
            TowAdminGlobal.DBLockedRetry = 0
            TowAdminGlobal.DBLockedProceed = True
            TowAdminGlobal.DBLocked = True
            TowAdminGlobal.DBLockedFail = False
            While TowAdminGlobal.DBLocked
                Try
                    If TowAdminGlobal.CheckDBConnection(True) Then
                        ' The select text is rebuilt on every attempt, with the clause appended
                        ' after the table name. The columns match the impound payment columns that
                        ' UpdateDataSource writes.
                        Me.DA_IMP_PAYMENTS_ADD.SelectCommand.CommandText = "SELECT PAYMENT_ID, INVOICE_NUMBER, PAYMENT_DATE, PAYMENT_BASE_AMOUNT, PAYMENT_TAX_PAID, PAYMENT_CASH, PAYMENT_CHECK, PAYMENT_CHECK_NAME, PAYMENT_CHECK_NUMBER, PAYMENT_CREDIT_CARD, PAYMENT_CREDIT_CARD_TYPE, PAYMENT_CREDIT_CARD_NAME, PAYMENT_RECEIVED_ID FROM tbl_PAYMENTS_IMPOUND " & parAndWhereClause
                        If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                        ' The bound dataset is cleared before each fill, so a retry or a repeat
                        ' load replaces its rows instead of adding to them.
                        DS_IMP_Payments_Add1.Clear()
                        DA_IMP_PAYMENTS_ADD.Fill(DS_IMP_Payments_Add1)
                    Else
                        Throw New Exception("Database is in use; LocalStack:" & Me.Name & ": LoadDS")
                    End If
                    If TowAdminGlobal.DBLockedRetry > 0 Then TowAdminGlobal.AppendSB("Lock Resolved, Access Success")
                    TowAdminGlobal.DBLocked = False
                Catch ex As Exception
                    If TowAdminGlobal.DBException(ex.Message.ToString) Then
                        ' Same counter rule as the other loops: five logged retries, then a Yes/No
                        ' prompt on the sixth consecutive lock failure.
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
                        If TowAdminGlobal.DBLockedProceed Then
                            TowAdminGlobal.AppendSB("Database is Locked, Retry " & TowAdminGlobal.DBLockedRetry + 1 & " of 5 in One Moment...")
                            TowAdminGlobal.DBLockedRetry += 1
                            ' The thread spins until DBLockedPause reads False, then sets it back
                            ' to True so the next retry waits again.
                            While TowAdminGlobal.DBLockedPause
                            End While
                            TowAdminGlobal.DBLockedPause = True
                        End If
                    Else
                        TowAdminGlobal.AppendSB(Me.Name.ToString & ": Load_DS_IMP_Payments_Add")
                        TowAdminGlobal.AppendSB("Message: " & ex.Message)
                        TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
                        TowAdminGlobal.LogGSB()
                        TowAdminGlobal.DBLockedProceed = False
                        TowAdminGlobal.DBLocked = False
                        TowAdminGlobal.DBLockedFail = True
                        ' The flags are set to end the loop and the error is rethrown. The outer
                        ' catch logs it again and shows a message box, and the function then
                        ' returns 0.
                        Throw ex
                    End If
                Finally
                    If Not TowAdminGlobal.KeepDBConnectionOpen Then OleDbConnection1.Close()
                End Try
            End While

            ' The shared lock flags are reset here so the next load or save starts with DBLocked
            ' and DBLockedPause True and the counter at 0.
            TowAdminGlobal.DBLocked = True
            TowAdminGlobal.DBLockedPause = True
            TowAdminGlobal.DBLockedRetry = 0
        Catch ex As Exception
            TowAdminGlobal.AppendSB(Me.Name.ToString & ": Load_DS_IMP_Payments_Add")
            TowAdminGlobal.AppendSB("Message: " & ex.Message)
            TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
            TowAdminGlobal.LogGSB()
            TowAdminGlobal.ProcessingPause = True
            TowAdminGlobal.SplashPause = True
            MsgBox("An error has been detected: " & ControlChars.NewLine & ControlChars.NewLine & ex.Message & ControlChars.NewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            TowAdminGlobal.SplashPause = False
            TowAdminGlobal.ProcessingPause = False
        End Try
        ' The returned count is read from the binding manager for tbl_PAYMENTS_IMPOUND, which is
        ' the same one that UpdateDataSet ends edits on.
        If TowAdminGlobal.DBLockedProceed Then
            Return Me.BindingContext(DS_IMP_Payments_Add1, "tbl_PAYMENTS_IMPOUND").Count
        Else
            Return 0
        End If
    End Function

End Class
