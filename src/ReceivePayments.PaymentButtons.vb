' Runs the payment workflow on two tabs of the receive-payments form, a standard tab and an
' impound tab, and loads the two payment tables from the database. On each tab the user searches
' outstanding invoices and checks exactly one. New Payment then unlocks the input group and locks
' the list. Cancel or Apply reverses that; Apply first adds one row to a payments table, saves it
' and refreshes the list with the same filter the search used. The Load routines share the
' form-level flags DBLocked, DBLockedRetry, DBLockedProceed, DBLockedFail and DBLockedPause for
' their retry-on-lock loop, and close OleDbConnection1 after every attempt.
Partial Public Class ReceivePayments
    Inherits System.Windows.Forms.Form

#Region " Standard Tab "

    ''' <summary>
    ''' The invoice-number search wins when the invoice box is checked and has text, and the filter
    ''' is then called with "*" instead of a customer. Otherwise the customer combo's text is the
    ''' filter. The list group is enabled only on these two paths, so it stays disabled while
    ''' nothing has been searched.
    ''' </summary>
    Private Sub STDbtnInvoiceSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles STDbtnInvoiceSearch.Click
        ' VB's And does not short-circuit, so both conditions are evaluated; this is harmless here
        ' because neither has side effects.
        If STDchkInvoice.Checked = True And STDtxtInvoice.Text <> "" Then
            FilterBalanceDue_STD("*")
            FillInvoiceListView("STD")
            STDgbxListview.Enabled = True
        Else
            If STDcboReceived.Text <> "" Then
                FilterBalanceDue_STD(STDcboReceived.Text)
                FillInvoiceListView("STD")
                STDgbxListview.Enabled = True
            Else
                MsgBox("Please select a customer account to view their outstanding invoices.", 0, "Search and View Active Balances")
            End If
        End If
        ' Brings the form back to the foreground after the search or after the message box.
        Me.Activate()
        Me.Focus()
    End Sub

    ''' <summary>
    ''' Entering a payment needs exactly one checked row. Zero or several checked rows each get
    ''' their own message and leave the form unchanged.
    ''' </summary>
    Private Sub STDbtnNewPayment_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles STDbtnNewPayment.Click
        If STDlvwInvoiceList.CheckedItems.Count < 1 Then
            MsgBox("Please check an invoice to apply a payment to.", 0, "Add New Payment")
        Else
            If STDlvwInvoiceList.CheckedItems.Count > 1 Then
                MsgBox("Please check only one invoice to apply a payment to.", 0, "Add New Payment")
            Else
                ' Switches to data-entry mode: the inputs and Apply turn on, while the list and
                ' New Payment turn off, so the checked row cannot change until Cancel or Apply
                ' restores the opposite state.
                STDgbxDataInput.Enabled = True
                STDbtnApply.Enabled = True
                STDgbxListview.Enabled = False
                STDbtnNewPayment.Enabled = False
                ' Prefills the amount with the text of the checked row's third column (index 2),
                ' copied as text without parsing.
                STDtxtAmountPaid.Text = STDlvwInvoiceList.CheckedItems.Item(0).SubItems(2).Text
            End If
        End If
    End Sub

    ''' <summary>
    ''' Clears every input and reverses the enabling done by New Payment. The Finally block of
    ''' STDbtnApply_Click performs the same reset, so a change to one list should be mirrored in the
    ''' other.
    ''' </summary>
    Private Sub STDbtnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles STDbtnCancel.Click
        STDchkCash.Checked = False
        STDchkCheck.Checked = False
        STDchkCredit.Checked = False
        STDtxtAmountPaid.Text = "0"
        STDtxtReference_CheckNumber.Text = ""
        STDtxtCreditType.Text = ""
        STDtxtName_CreditName.Text = ""
        STDtxtCashier_CheckName.Text = ""
        STDlblBase.Text = ""
        STDlblTax.Text = ""
        STDchkQBExport.Checked = False
        STDgbxDataInput.Enabled = False
        STDbtnApply.Enabled = False
        STDgbxListview.Enabled = True
        STDbtnNewPayment.Enabled = True
    End Sub

    ''' <summary>
    ''' Builds one payment row from the input controls for the single checked invoice, saves it,
    ''' re-runs the current search and returns the tab to list mode whether or not an error
    ''' occurred.
    ''' </summary>
    Private Sub STDbtnApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles STDbtnApply.Click
        Try
            ' The invoice number is the first column of the checked row. Apply is enabled only
            ' after New Payment has confirmed a single checked row and locked the list, so Item(0)
            ' is that row; if nothing is checked, the exception goes to the Catch below.
            Dim i_Invoice As String = STDlvwInvoiceList.CheckedItems.Item(0).SubItems(0).Text
            Dim i_Base As Double
            Dim i_Tax As Double
            Dim rcCash As Boolean
            ' The three payment-method checkboxes are copied independently; nothing here forces
            ' only one of them to be set.
            If STDchkCash.Checked = True Then
                rcCash = True
            Else
                rcCash = False
            End If

            Dim rcCheck As Boolean
            If STDchkCheck.Checked Then
                rcCheck = True
            Else
                rcCheck = False
            End If

            Dim rcCredit As Boolean
            If STDchkCredit.Checked Then
                rcCredit = True
            Else
                rcCredit = False
            End If

            Dim rcCashier_CheckName As String
            Dim rcName_CreditName As String
            Dim rcReference_CheckNumber As String
            ' Empty text fields are stored as "." for all four string columns, so the row never
            ' receives an empty string for them.
            If STDtxtReference_CheckNumber.Text = "" Then
                rcReference_CheckNumber = "."
            Else
                rcReference_CheckNumber = STDtxtReference_CheckNumber.Text
            End If
            Dim rcCreditType As String
            If STDtxtCreditType.Text = "" Then
                rcCreditType = "."
            Else
                rcCreditType = STDtxtCreditType.Text
            End If

            If STDtxtName_CreditName.Text = "" Then
                rcName_CreditName = "."
            Else
                rcName_CreditName = STDtxtName_CreditName.Text
            End If
            If STDtxtCashier_CheckName.Text = "" Then
                rcCashier_CheckName = "."
            Else
                rcCashier_CheckName = STDtxtCashier_CheckName.Text
            End If
            ' Base and tax come from labels. An empty label gives 0; otherwise the text is
            ' converted implicitly to Double, e.g. "12.50" becomes 12.5. Non-numeric text throws,
            ' the Catch reports it, and no row is added.
            If STDlblBase.Text = "" Then
                i_Base = 0
            Else
                i_Base = STDlblBase.Text
            End If
            If STDlblTax.Text = "" Then
                i_Tax = 0
            Else
                i_Tax = STDlblTax.Text
            End If

            ' Argument order: invoice, base, cash, check, cashier/check name, reference/check
            ' number, credit, name/credit name, credit type, the date picker's text, a literal
            ' ".", tax. The row is added to the in-memory table, and Save_tbl_PAYMENTS_TRANSPORT
            ' then persists it.
            DS_tbl_PAYMENTS_TRANSPORT1.tbl_PAYMENTS_TRANSPORT.Addtbl_PAYMENTS_TRANSPORTRow(i_Invoice, i_Base, rcCash, rcCheck, rcCashier_CheckName, rcReference_CheckNumber, rcCredit, rcName_CreditName, rcCreditType, STDdtpDate.Text, ".", i_Tax)
            Save_tbl_PAYMENTS_TRANSPORT()

            ' Repeats the search's branching so the list reflects the balances after the payment.
            ' If neither filter is set, the search message appears even though the payment has
            ' already been saved.
            If STDchkInvoice.Checked = True And STDtxtInvoice.Text <> "" Then
                FilterBalanceDue_STD("*")
                FillInvoiceListView("STD")
            Else
                If STDcboReceived.Text <> "" Then
                    FilterBalanceDue_STD(STDcboReceived.Text)
                    FillInvoiceListView("STD")
                Else
                    MsgBox("Please select a customer account to view their outstanding invoices.", 0, "Search and View Active Balances")
                End If
            End If
        Catch ex As Exception
            ' Logs the form name with a tag, the message and the stack, then flushes the log
            ' through LogGSB.
            AppendSB(Me.Name.ToString + ": STDApply (1)")
            AppendSB("Message: " + ex.Message)
            AppendSB("Stack: " + ex.StackTrace)
            LogGSB()
            ' ProcessingPause and SplashPause are set only while the modal message box is open and
            ' are cleared right after it closes.
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " + vbNewLine + vbNewLine + ex.Message + vbNewLine + ex.StackTrace, 0, Me.Text.ToString + " Error")
            SplashPause = False
            ProcessingPause = False
        Finally
            ' Runs after both success and failure, so the tab always returns to list mode with
            ' empty inputs. This mirrors STDbtnCancel_Click.
            STDchkCash.Checked = False
            STDchkCheck.Checked = False
            STDchkCredit.Checked = False
            STDtxtAmountPaid.Text = "0"
            STDtxtReference_CheckNumber.Text = ""
            STDtxtCreditType.Text = ""
            STDtxtName_CreditName.Text = ""
            STDtxtCashier_CheckName.Text = ""
            STDlblBase.Text = ""
            STDlblTax.Text = ""
            STDchkQBExport.Checked = False
            STDgbxDataInput.Enabled = False
            STDbtnApply.Enabled = False
            STDgbxListview.Enabled = True
            STDbtnNewPayment.Enabled = True
        End Try
        Me.Activate()
        Me.Focus()
    End Sub

#End Region

#Region " Impound Tab "

    ''' <summary>
    ''' Same flow as the standard search, but a non-invoice search picks the agency combo when the
    ''' public radio button is checked and the property combo otherwise. The second filter argument
    ''' is True for invoice and agency searches and False for property searches.
    ''' </summary>
    Private Sub IMPbtnInvoiceSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IMPbtnInvoiceSearch.Click
        If IMPchkInvoice.Checked = True And IMPtxtInvoice.Text <> "" Then
            FilterBalanceDue_IMP("*", True)
            FillInvoiceListView("IMP")
            IMPgbxListview.Enabled = True
        Else
            If IMPradPublic.Checked = True Then
                If IMPcboReceivedAgency.Text <> "" Then
                    FilterBalanceDue_IMP(IMPcboReceivedAgency.Text, True)
                    FillInvoiceListView("IMP")
                    IMPgbxListview.Enabled = True
                Else
                    MsgBox("Please select an agency account to view their outstanding invoices.", 0, "Search and View Active Balances")
                End If
            Else
                If IMPcboReceivedProperty.Text <> "" Then
                    FilterBalanceDue_IMP(IMPcboReceivedProperty.Text, False)
                    FillInvoiceListView("IMP")
                    IMPgbxListview.Enabled = True
                Else
                    MsgBox("Please select a property account to view their outstanding invoices.", 0, "Search and View Active Balances")
                End If
            End If
        End If
        Me.Activate()
        Me.Focus()
    End Sub

    ''' <summary>
    ''' Same one-checked-row rule and mode switch as the standard tab's New Payment.
    ''' </summary>
    Private Sub IMPbtnNewPayment_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IMPbtnNewPayment.Click

        If IMPlvwInvoiceList.CheckedItems.Count < 1 Then
            MsgBox("Please check an invoice to apply a payment to.", 0, "Add New Payment")
        Else
            If IMPlvwInvoiceList.CheckedItems.Count > 1 Then
                MsgBox("Please check only one invoice to apply a payment to.", 0, "Add New Payment")
            Else
                IMPgbxDataInput.Enabled = True
                IMPbtnApply.Enabled = True
                IMPgbxListview.Enabled = False
                IMPbtnNewPayment.Enabled = False
                ' Prefills the amount from the checked row's third column (index 2), as text.
                IMPtxtAmountPaid.Text = IMPlvwInvoiceList.CheckedItems.Item(0).SubItems(2).Text
            End If
        End If

    End Sub

    ''' <summary>
    ''' Mirrors the reset in the Finally block of IMPbtnApply_Click; keep the two lists in step.
    ''' </summary>
    Private Sub IMPbtnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IMPbtnCancel.Click
        IMPchkCash.Checked = False
        IMPchkCheck.Checked = False
        IMPchkCredit.Checked = False
        IMPtxtAmountPaid.Text = "0"
        IMPtxtReference_CheckNumber.Text = ""
        IMPtxtCreditType.Text = ""
        IMPtxtName_CreditName.Text = ""
        IMPtxtCashier_CheckName.Text = ""
        IMPlblBase.Text = ""
        IMPlblTax.Text = ""
        IMPchkQBExport.Checked = False
        IMPgbxDataInput.Enabled = False
        IMPbtnApply.Enabled = False
        IMPgbxListview.Enabled = True
        IMPbtnNewPayment.Enabled = True
    End Sub

    ''' <summary>
    ''' Impound version of Apply: builds the row the same way, writes it to the impound payments
    ''' table, saves it, and refreshes with the impound search's three-way filter.
    ''' </summary>
    Private Sub IMPbtnApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IMPbtnApply.Click

        Try

            ' The invoice number is the first column of the single row checked before New Payment
            ' locked the list.
            Dim i_Invoice As String = IMPlvwInvoiceList.CheckedItems.Item(0).SubItems(0).Text
            Dim i_Base As Double
            Dim i_Tax As Double
            Dim rcCash As Boolean
            If IMPchkCash.Checked = True Then
                rcCash = True
            Else
                rcCash = False
            End If

            Dim rcCheck As Boolean
            If IMPchkCheck.Checked Then
                rcCheck = True
            Else
                rcCheck = False
            End If

            Dim rcCredit As Boolean
            If IMPchkCredit.Checked Then
                rcCredit = True
            Else
                rcCredit = False
            End If

            Dim rcCashier_CheckName As String
            Dim rcName_CreditName As String
            Dim rcReference_CheckNumber As String
            ' Empty text fields become "." in the stored row, as on the standard tab.
            If IMPtxtReference_CheckNumber.Text = "" Then
                rcReference_CheckNumber = "."
            Else
                rcReference_CheckNumber = IMPtxtReference_CheckNumber.Text
            End If
            Dim rcCreditType As String
            If IMPtxtCreditType.Text = "" Then
                rcCreditType = "."
            Else
                rcCreditType = IMPtxtCreditType.Text
            End If

            If IMPtxtName_CreditName.Text = "" Then
                rcName_CreditName = "."
            Else
                rcName_CreditName = IMPtxtName_CreditName.Text
            End If
            If IMPtxtCashier_CheckName.Text = "" Then
                rcCashier_CheckName = "."
            Else
                rcCashier_CheckName = IMPtxtCashier_CheckName.Text
            End If
            ' An empty label gives 0; other text is converted implicitly to Double, and text that
            ' cannot convert throws into the Catch before any row is added.
            If IMPlblBase.Text = "" Then
                i_Base = 0
            Else
                i_Base = IMPlblBase.Text
            End If
            If IMPlblTax.Text = "" Then
                i_Tax = 0
            Else
                i_Tax = IMPlblTax.Text
            End If

            ' Same argument order as the standard table's row: invoice, base, three method flags
            ' with their text fields, date text, ".", tax.
            DS_tbl_PAYMENTS_IMPOUND1.tbl_PAYMENTS_IMPOUND.Addtbl_PAYMENTS_IMPOUNDRow(i_Invoice, i_Base, rcCash, rcCheck, rcCashier_CheckName, rcReference_CheckNumber, rcCredit, rcName_CreditName, rcCreditType, IMPdtpDate.Text, ".", i_Tax)
            Save_tbl_PAYMENTS_IMPOUND()

            ' Re-runs the search that produced the list: by invoice, by agency (public) or by
            ' property. If the chosen combo is empty, only the message is shown; the saved payment
            ' is unaffected.
            If IMPchkInvoice.Checked = True And IMPtxtInvoice.Text <> "" Then
                FilterBalanceDue_IMP("*", True)
                FillInvoiceListView("IMP")
            Else
                If IMPradPublic.Checked = True Then
                    If IMPcboReceivedAgency.Text <> "" Then
                        FilterBalanceDue_IMP(IMPcboReceivedAgency.Text, True)
                        FillInvoiceListView("IMP")
                    Else
                        MsgBox("Please select an agency account to view their outstanding invoices.", 0, "Search and View Active Balances")
                    End If
                Else
                    If IMPcboReceivedProperty.Text <> "" Then
                        FilterBalanceDue_IMP(IMPcboReceivedProperty.Text, False)
                        FillInvoiceListView("IMP")
                    Else
                        MsgBox("Please select a property account to view their outstanding invoices.", 0, "Search and View Active Balances")
                    End If
                End If
            End If
        Catch ex As Exception
            ' The log tag "IMPApply (1)" identifies this handler in the shared log.
            AppendSB(Me.Name.ToString + ": IMPApply (1)")
            AppendSB("Message: " + ex.Message)
            AppendSB("Stack: " + ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " + vbNewLine + vbNewLine + ex.Message + vbNewLine + ex.StackTrace, 0, Me.Text.ToString + " Error")
            SplashPause = False
            ProcessingPause = False
        Finally
            ' Restores list mode and empty inputs on both paths, matching IMPbtnCancel_Click.
            IMPchkCash.Checked = False
            IMPchkCheck.Checked = False
            IMPchkCredit.Checked = False
            IMPtxtAmountPaid.Text = "0"
            IMPtxtReference_CheckNumber.Text = ""
            IMPtxtCreditType.Text = ""
            IMPtxtName_CreditName.Text = ""
            IMPtxtCashier_CheckName.Text = ""
            IMPlblBase.Text = ""
            IMPlblTax.Text = ""
            IMPchkQBExport.Checked = False
            IMPgbxDataInput.Enabled = False
            IMPbtnApply.Enabled = False
            IMPgbxListview.Enabled = True
            IMPbtnNewPayment.Enabled = True
        End Try
        Me.Activate()
        Me.Focus()
    End Sub

#End Region

#Region " DataSource Handling "

    ''' <summary>
    ''' WhereClause is appended directly after the table name, so it must begin with a space (e.g. "
    ''' WHERE ..."). An empty string loads the whole table.
    ''' </summary>
    Private Sub Load_tbl_PAYMENTS_RECEIVED(WhereClause As String)
        Try
            ' Initializes the shared lock state. DBLocked = True enters the loop, and it is
            ' cleared on success, when the user stops waiting, or on a non-lock error.
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            Do While DBLocked
                Try
                    ' The command text is rebuilt on every attempt from the current field list.
                    DA_tbl_PAYMENTS_RECEIVED.SelectCommand.CommandText = "SELECT " + FieldList_tbl_PAYMENTS_RECEIVED() + " FROM tbl_PAYMENTS_RECEIVED" + WhereClause
                    ' A failed connection check is turned into an exception. That exception goes
                    ' through the same lock test in the Catch as real database errors.
                    If CheckDBConnection(True) = True Then
                        ' Opens only a closed connection. The Finally below closes it after each
                        ' attempt, so every retry reopens it.
                        If OleDbConnection1.State = ConnectionState.Closed Then
                            OleDbConnection1.Open()
                        End If

                        ' Clear before Fill so the dataset holds only this query's rows rather
                        ' than adding them to earlier results.
                        DS_tbl_PAYMENTS_RECEIVED1.Clear()
                        DA_tbl_PAYMENTS_RECEIVED.Fill(DS_tbl_PAYMENTS_RECEIVED1)
                    Else
                        Dim Ex As Exception = New Exception("Database is in use; LocalStack:" + Me.Name + ": LoadDS")
                        Throw Ex
                    End If

                    ' "Lock Resolved" is logged only when at least one retry happened before this
                    ' success.
                    If DBLockedRetry > 0 Then
                        AppendSB("Lock Resolved, Access Success")
                    End If
                    DBLocked = False

                Catch ex As Exception
                    ' DBException classifies the message. Lock errors are retried, and any other
                    ' error is logged, ends the loop with DBLockedFail set, and is rethrown to the
                    ' outer Catch.
                    If DBException(ex.Message.ToString) Then
                        ' Trace: failures 1 to 5 log "Retry 1 of 5" through "Retry 5 of 5" and
                        ' raise the counter to 5, so the sixth failure prompts the user. No ends
                        ' the loop with DBLockedFail; Yes keeps retrying. Either answer resets the
                        ' counter to 0, so the next prompt comes after five more failures.
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            If MsgBox("Database is still locked, do you wish to wait?", _
                                    MsgBoxStyle.YesNo, "TowAdmin Database Locked") = MsgBoxResult.No Then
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

                        ' The empty loop waits until other code sets DBLockedPause to False. It is
                        ' then set back to True so the next retry waits again.
                        If DBLockedProceed = True Then
                            AppendSB("Database is Locked, Retry " + (DBLockedRetry + 1).ToString + " of 5 in One Moment...")
                            DBLockedRetry += 1
                            Do While DBLockedPause
                            Loop
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Me.Name.ToString + ": Load_tbl_PAYMENTS_RECEIVED")
                        AppendSB("Message: " + ex.Message)
                        AppendSB("Stack: " + ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw ex
                    End If
                Finally
                    ' Runs after every attempt, including the rethrow path, so the connection is
                    ' left closed.
                    OleDbConnection1.Close()
                End Try
            Loop
            ' Restores the shared flags to their resting values for the next load. This runs only
            ' when the loop ends without an exception; the rethrow path skips it.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            ' Errors rethrown from the loop are logged again here and then shown in a message box,
            ' with ProcessingPause and SplashPause set only while the box is open.
            AppendSB(Me.Name.ToString + ": Load_tbl_PAYMENTS_RECEIVED")
            AppendSB("Message: " + ex.Message)
            AppendSB("Stack: " + ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " + vbNewLine + vbNewLine + ex.Message + vbNewLine + ex.StackTrace, 0, Me.Text.ToString + " Error")
            SplashPause = False
            ProcessingPause = False
        End Try

        If DBLockedProceed = True Then
        Else
        End If
    End Sub

    ''' <summary>
    ''' Same lock-retry load as Load_tbl_PAYMENTS_RECEIVED, using the impound adapter and dataset.
    ''' WhereClause must begin with a space, or be empty to load every row.
    ''' </summary>
    Private Sub Load_tbl_PAYMENTS_IMPOUND(WhereClause As String)
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            Do While DBLocked
                Try
                    DA_tbl_PAYMENTS_IMPOUND.SelectCommand.CommandText = "SELECT " + FieldList_tbl_PAYMENTS_IMPOUND() + " FROM tbl_PAYMENTS_IMPOUND" + WhereClause
                    ' A failed connection check becomes an exception that the Catch classifies
                    ' like a lock error.
                    If CheckDBConnection(True) = True Then
                        If OleDbConnection1.State = ConnectionState.Closed Then
                            OleDbConnection1.Open()
                        End If

                        ' Clearing first keeps the dataset limited to this query's rows.
                        DS_tbl_PAYMENTS_IMPOUND1.Clear()
                        DA_tbl_PAYMENTS_IMPOUND.Fill(DS_tbl_PAYMENTS_IMPOUND1)
                    Else
                        Dim Ex As Exception = New Exception("Database is in use; LocalStack:" + Me.Name + ": LoadDS")
                        Throw Ex
                    End If

                    If DBLockedRetry > 0 Then
                        AppendSB("Lock Resolved, Access Success")
                    End If
                    DBLocked = False

                Catch ex As Exception
                    If DBException(ex.Message.ToString) Then
                        ' The user is prompted on the sixth consecutive lock failure, and the
                        ' counter restarts at 0 whatever the answer.
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            If MsgBox("Database is still locked, do you wish to wait?", _
                                    MsgBoxStyle.YesNo, "TowAdmin Database Locked") = MsgBoxResult.No Then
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

                        ' Waits until other code clears DBLockedPause, then sets it back to True
                        ' for the next retry.
                        If DBLockedProceed = True Then
                            AppendSB("Database is Locked, Retry " + (DBLockedRetry + 1).ToString + " of 5 in One Moment...")
                            DBLockedRetry += 1
                            Do While DBLockedPause
                            Loop
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Me.Name.ToString + ": Load_tbl_PAYMENTS_IMPOUND")
                        AppendSB("Message: " + ex.Message)
                        AppendSB("Stack: " + ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw ex
                    End If
                Finally
                    ' Closes the connection after every attempt, whatever its outcome.
                    OleDbConnection1.Close()
                End Try
            Loop
            ' Resets the shared flags only after a normal loop exit.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Me.Name.ToString + ": Load_tbl_PAYMENTS_IMPOUND")
            AppendSB("Message: " + ex.Message)
            AppendSB("Stack: " + ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " + vbNewLine + vbNewLine + ex.Message + vbNewLine + ex.StackTrace, 0, Me.Text.ToString + " Error")
            SplashPause = False
            ProcessingPause = False
        End Try

        If DBLockedProceed = True Then
        Else
        End If
    End Sub

#End Region


End Class
