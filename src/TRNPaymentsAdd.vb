' A dialog that records one transport payment against the invoice held in TRNSQLCriteria, then
' writes it to the database with its queued audit entries and, optionally, a QB export row.
' Loading reads the tax rate for the company passed in, adds a blank payment row, fills defaults
' and applies the user's security limits. After that, the amount, tax-rate and tax-included
' controls keep the base and tax labels in step through TaxStatus. Saving runs NoNulls and
' UpdateDBControls, then Save_tbl_SECLOG, UpdateDataSet and Save_tbl_QB_PPE in that order, and
' closes the form. Load and the three save steps each run a copy of one retry loop over the global
' DBLocked, DBLockedProceed, DBLockedFail, DBLockedRetry and DBLockedPause flags, so each loop
' must finish before the next starts. SubFormLoading mutes the change handlers during loading, and
' XProcessCount counts nested busy work so only the outermost operation starts and clears XSplash.
Public Partial Class TRNPaymentsAdd
    ''' <summary>
    ''' Company name given by the caller; it picks the tbl_COMPANY_INFO row that DA_Tax_Rate reads,
    ''' so the tax rate follows this value and not the combo box selection.
    ''' </summary>
    Private varCompanyName As String
    Public Sub New(ByVal inputCompanyName As String)
        InitializeComponent()
        ' Stored before Load runs, because Load builds the tax-rate query from it.
        varCompanyName = inputCompanyName
    End Sub
#Region " Load Dataset "

    ''' <summary>
    ''' Loads The Dataset
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub TRNPaymentsAdd_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        BindLists(Me)

        ' SubFormLoading stays True until near the end of Load, so the TextChanged and
        ' CheckedChanged handlers ignore the values FillControls writes into the controls.
        SubFormLoading = True
        WorkingBit = True

        ' XProcessCount counts overlapping busy operations. Only the one that brings it to 1
        ' starts XSplash, and a count at or below 1 is pulled back to exactly 1. The matching
        ' decrement at the end clears WorkingBit only when the count returns to 0.
        XProcessCount += 1
        Dim XSplash As New ClassXProcessing(10)
        If XProcessCount <= 1 Then
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            XSplash.Start()
        End If

        '**************************************************************************************
        'Original Load Code
        '**************************************************************************************
        OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, gvUseArchive)
        ' The ? is a positional OleDb placeholder, so parameters bind in the order they are added,
        ' not by name. Save_tbl_QB_PPE replaces this command's text and adds a second parameter,
        ' so both the text and the parameter list are reset here.
        OleDbSelectCommand1.CommandText = "SELECT PAYMENT_ID, PAYMENT_CREDIT_CARD_NAME, INVOICE_NUMBER, PAYMENT_DATE, PAYMENT_BASE_AMOUNT, PAYMENT_TAX_PAID, PAYMENT_CASH, PAYMENT_CHECK, PAYMENT_CHECK_NAME, PAYMENT_CHECK_NUMBER, PAYMENT_CREDIT_CARD, PAYMENT_CREDIT_CARD_TYPE FROM tbl_PAYMENTS_TRANSPORT WHERE " & _
                                        "INVOICE_NUMBER = ?"
        OleDbSelectCommand1.Parameters.Clear()
        ' If(TRNSQLCriteria, "") substitutes an empty string, so the parameter never holds
        ' Nothing.
        OleDbSelectCommand1.Parameters.AddWithValue("INVOICE_NUMBER", If(TRNSQLCriteria, ""))
        ' The company name is put into the SQL as a quoted literal after SQLStringPrepSQL, unlike
        ' the invoice number, which is a parameter. TaxStatus(True) runs this same command text
        ' again later.
        DA_Tax_Rate.SelectCommand.CommandText = "SELECT COMPANY_NAME, TAX_RATE FROM tbl_COMPANY_INFO WHERE COMPANY_NAME = '" & SQLStringPrepSQL(varCompanyName) & "'"
        Try
            If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            ' A successful Fill ends the loop. A failure that DBException recognises as a lock is
            ' retried, and after five retries the user is asked whether to keep waiting. Example:
            ' failures one to five log Retry 1 to Retry 5 and raise DBLockedRetry to 5. The sixth
            ' failure prompts; Yes resets the count and logs Retry 1 again, while No clears
            ' DBLockedProceed and sets DBLockedFail.
            Do While DBLocked
                Try
                    DA_Tax_Rate.Fill(DS_Tax_Rate1)
                    If DBLockedRetry > 0 Then
                        AppendSB("Lock Resolved, Access Success")
                    End If
                    DBLocked = False
                Catch ex As Exception
                    If DBException(ex.Message.ToString) Then
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            If MsgBox("Database is still locked, do you wish to wait?", vbYesNo, "TowAdmin Database Locked") = vbNo Then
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
                            DBLockedRetry = DBLockedRetry + 1
                            ' Waits while DBLockedPause stays True, then sets it back to True so
                            ' the next retry waits as well.
                            Do While DBLockedPause : Loop
                            DBLockedPause = True
                        End If
                    Else
                        ' Any other error is logged and rethrown to the outer Catch, which shows
                        ' it. DBLockedFail then makes Load close the form.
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
            Loop
            ' Every retry loop in this class ends by setting DBLocked and DBLockedPause back to
            ' True and the retry count to 0. The pause wait in the next loop relies on
            ' DBLockedPause being True.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            'Log Loading Error
            AppendSB(Me.Name.ToString & ": Load (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            'Display Loading Error
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        Finally
            ' Closed on every path; TaxStatus opens it again when it reloads the rate.
            OleDbConnection1.Close()
        End Try

        '*****************************************************************************
        'Normal user, required load code changes
        If DBLockedProceed Then
            ' Runs only when the rate read succeeded or the user chose to keep waiting. The order
            ' matters: the payment row is added before FillControls writes defaults, and
            ' FillControls calls TaxStatus(True), which reads the rate a second time.
            ComboSelect()
            NewPayment()
            FillControls()
            ' Security_Activate switches these limits on. A user without Security_Advanced gets
            ' the check name fixed to their alias and locked, and without Security_Transport_Add
            ' they also cannot save.
            If Security_Activate Then
                If Security_Advanced = False Then
                    txtCheckName.Text = Security_Alias
                    txtCheckName.Enabled = False
                    If Security_Transport_Add = False Then
                        btnUpdate.Enabled = False
                    End If
                End If
            End If
        Else
            'Do Nothing
        End If
        '*****************************************************************************

        XProcessCount -= 1
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            XSplash = Nothing
            GC.Collect()
        End If

        LogGSB()
        ' Handlers react again only from here, after all defaults are in place.
        SubFormLoading = False
        NoEvents = False

        ' A failed or abandoned rate read, including one inside TaxStatus during FillControls,
        ' closes the dialog as soon as it loads.
        If DBLockedFail Then
            Close()
        End If

    End Sub

    ''' <summary>
    ''' DataStringBuilder builds labels and other objects out of datasource fields
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub DataStringBuilder()
        'Create an invoice label
        '==========================================================================================
        Dim sb As New Text.StringBuilder
        sb.Remove(0, sb.Length)
        ' Reads lblInvoiceNumberData, so FillControls sets that label first. Example: invoice 1042
        ' gives the caption Invoice #1042.
        sb.Insert(0, "Invoice #" & lblInvoiceNumberData.Text)
        lblInvoiceNumber.Text = sb.ToString
    End Sub

#End Region

#Region " Form Methods "

    ''' <summary>
    ''' The ComboSelect routine sets the cboCompanyName box based on the current company.
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ComboSelect()

        ' Moves the selection forward one item at a time until the text equals CurrentCo or every
        ' item has been tried. Example with three items and no match: the counter runs 1, 2, 3 and
        ' the loop stops on the last item, so an unknown company leaves the last entry selected.
        ' Setting SelectedIndex to 0 needs at least one item in the list.
        Dim CBCounter As Integer = 1
        cboCompanyName.SelectedIndex = 0
        Do Until cboCompanyName.Text = CurrentCo Or CBCounter = cboCompanyName.Items.Count
            cboCompanyName.SelectedIndex += 1
            CBCounter = CBCounter + 1
        Loop
        CBCounter = 1

    End Sub


    ''' <summary>
    ''' The FillControls routine provides some default values for all the controls based on data sent to
    ''' the dialog prior to the form load.
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub FillControls()

        ' Setting txtAmountPaid to 0 does not trigger TaxStatus here, because SubFormLoading is
        ' still True. TaxStatus(True) is therefore called directly, so the base and tax labels
        ' start from the rate stored in the database.
        lblInvoiceNumberData.Text = TRNSQLCriteria
        dtpDate.Value = Now
        txtAmountPaid.Text = 0
        TaxStatus(True)
        DataStringBuilder()

    End Sub

    ''' <summary>
    ''' Creates a new record on the screen
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub NewPayment()

        Try
            ' EndCurrentEdit commits any edit in progress before AddNew appends a blank
            ' tbl_PAYMENTS_TRANSPORT row and makes it current; UpdateDataSet later picks this
            ' added row up through GetChanges. Errors are shown but not rethrown, so Load carries
            ' on.
            Me.BindingContext(DS_TRN_Payments_Add1, "tbl_PAYMENTS_TRANSPORT").EndCurrentEdit()
            Me.BindingContext(DS_TRN_Payments_Add1, "tbl_PAYMENTS_TRANSPORT").AddNew()
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": NewPayment")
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


    ''' <summary>
    ''' The TaxStatus routine will recalculate the tax and the base amounts based on the user
    ''' changing the rate or the content of the txtAmountPaid control.
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub TaxStatus(ByVal Reload As Boolean)

        Dim Amount As Double
        Dim Rate As Double
        Dim Base As Double

        'Reload from DB
        If Reload Then
            ' With Reload, DS_Tax_Rate1 is cleared before Fill so it holds only freshly read rows.
            ' A failure is logged and sets the lock flags to failed, but nothing is shown, and the
            ' calculation below still runs on the current txtTaxRate text.
            Try
                If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                DS_Tax_Rate1.Clear()
                DA_Tax_Rate.Fill(DS_Tax_Rate1)
            Catch ex As Exception
                'Log Loading Error
                AppendSB(Me.Name.ToString & ": TaxStatus")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()
                DBLockedProceed = False
                DBLocked = False
                DBLockedFail = True
            Finally
                OleDbConnection1.Close()
            End Try
        End If

        Try
            ' Tax included: the entered amount is gross, and the base is backed out of it.
            ' Example: amount 107 at rate 7 gives base 107 / 1.07 = 100 and tax 7. Blank fields
            ' count as 0, so a blank rate makes the base equal the amount.
            If chkTaxIncluded.Checked = True Then
                If txtAmountPaid.Text = "" Then
                    Amount = 0.0
                Else
                    ' Relies on implicit string-to-Double conversion. Text such as 12a throws and
                    ' lands in the Catch, which only shows a message and leaves both labels
                    ' unchanged.
                    Amount = txtAmountPaid.Text
                End If
                If txtTaxRate.Text = "" Then
                    Rate = 0.0
                Else
                    Rate = txtTaxRate.Text
                End If
                Base = Amount / ((Rate / 100) + 1)
                lblBaseData.Text = Base
                lblTaxData.Text = Amount - Base
            Else
                If txtAmountPaid.Text = "" Then
                    Amount = 0.0
                Else
                    Amount = txtAmountPaid.Text
                End If
                ' Tax not included: the rate is forced to 0 and the whole amount becomes the base.
                ' Writing txtTaxRate raises its TextChanged handler, which runs TaxStatus(False)
                ' once more outside loading when the text actually changes.
                txtTaxRate.Text = 0
                Rate = 0.0
                Base = Amount
                lblBaseData.Text = Base
                lblTaxData.Text = 0
            End If

            ' The data labels keep the raw numbers, and lblBase and lblTax show them formatted as
            ' currency using the system's regional settings.
            lblBase.Text = FormatCurrency(lblBaseData.Text)
            lblTax.Text = FormatCurrency(lblTaxData.Text)

        Catch
            MsgBox("Non numeric data entered!")
        End Try

    End Sub

    ''' <summary>
    ''' NoNulls makes sure that the tax and base data fields are not null. This can happen
    ''' if the user enters an amount and then changes it to blank.
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub NoNulls()
        ' NoEvents is saved and restored, so this runs correctly whether or not the caller had
        ' already suppressed events.
        Dim StartupStatus As Boolean = NoEvents
        NoEvents = True
        ' Blank fields get placeholders: 0 for the amount and the two data labels, and a single
        ' dot for the check name, check number, card name and card type. None of these fields is
        ' therefore empty when the row is saved.
        If txtAmountPaid.Text = "" Then txtAmountPaid.Text = "0"
        If txtCheckName.Text = "" Then txtCheckName.Text = "."
        If txtCheckNumber.Text = "" Then txtCheckNumber.Text = "."
        If txtCreditName.Text = "" Then txtCreditName.Text = "."
        txtCreditType.Visible = True
        If txtCreditType.Text = "" Then txtCreditType.Text = "."
        If lblTaxData.Text = "" Then lblTaxData.Text = 0
        If lblBaseData.Text = "" Then lblBaseData.Text = 0
        NoEvents = StartupStatus
    End Sub

    ''' <summary>
    ''' The UpdateDBControls routine is used to transfer data from the front end data entry control into the
    ''' data table.
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub UpdateDBControls()

        ' Copies the picker's displayed date text into lblDateData, and each payment check box
        ' into its label as the literal text True or False. btnUpdate_Click runs this before any
        ' database work.
        lblDateData.Text = dtpDate.Text

        If chkCash.Checked = True Then
            lblCashData.Text = "True"
        Else
            lblCashData.Text = "False"
        End If

        If chkCheck.Checked = True Then
            lblCheckData.Text = "True"
        Else
            lblCheckData.Text = "False"
        End If

        If chkCredit.Checked = True Then
            lblCreditData.Text = "True"
        Else
            lblCreditData.Text = "False"
        End If

    End Sub

#End Region

#Region " OK Cancel Close "

    ''' <summary>
    ''' When the user pushes update the data fields are updated and
    ''' saved to the database
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub btnUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdate.Click
        ' Moving focus to the button gives any control that still held focus its Leave or
        ' LostFocus event before the save, so an audit entry it queues is written by
        ' Save_tbl_SECLOG.
        btnUpdate.Focus()
        WorkingBit = True
        XProcessCount += 1
        ' Same nesting count as in Load; XSplash starts only when no other operation is already
        ' counted.
        Dim XSplash As New ClassXProcessing(10)
        If XProcessCount <= 1 Then
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            XSplash.Start()
        End If

        NoNulls()
        UpdateDBControls()

        '****************************************************************************************************************************
        'Save the data
        '****************************************************************************************************************************
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            ' With KeepDBConnectionOpen False, UpdateDataSource and Save_tbl_SECLOG close the
            ' connection after each attempt.
            KeepDBConnectionOpen = False
            ' The audit queue is saved before the payment row, outside the loop below, since
            ' both share the same global DBLocked flags. If the user gives up waiting in there,
            ' DBLockedProceed stays False, the payment row is not written, the export step below
            ' is skipped, and the failure message is shown.
            Save_tbl_SECLOG()
            DBLockedRetry = 0
            DBLocked = DBLockedProceed
            ' UpdateDataSet rethrows every save error, so this loop sees lock errors and retries
            ' them. Unlike Load, a non-lock error here is only logged and ends the loop with
            ' DBLockedProceed False. The outer Catch is not reached, and the failure message
            ' further down is shown instead.
            Do While DBLocked
                Try
                    KeepDBConnectionOpen = False
                    UpdateDataSet()
                    If DBLockedRetry > 0 Then
                        AppendSB("Lock Resolved, Access Success")
                    End If
                    DBLocked = False
                Catch ex As Exception
                    If DBException(ex.Message.ToString) Then
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            If MsgBox("Database is still locked, do you wish to wait?", vbYesNo, "TowAdmin Database Locked") = vbNo Then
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
                            DBLockedRetry = DBLockedRetry + 1
                            Do While DBLockedPause : Loop
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Me.Name.ToString & ": Update (1)")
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
        Catch ex As Exception
            'Log Update Error
            AppendSB(Me.Name.ToString & ": Update (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            'Display Update Error
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try

        '******************************************************************************************************************************
        'Add to the QB export queue
        '******************************************************************************************************************************

        If DBLockedProceed Then
            If chkQBExport.Checked Then
                Save_tbl_QB_PPE()
            End If
        Else
            ProcessingPause = True
            MsgBox("A Database Lock was Encountered While Updating the Database, Database Updates may NOT have been Saved.", MsgBoxStyle.OkOnly, "Update Database Failed")
            ProcessingPause = False
            AppendSB("Load Dataset Failed")
        End If

        XProcessCount -= 1
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            XSplash = Nothing
            GC.Collect()
        End If

        ' The dialog closes whether or not the save succeeded; after a failure the user has
        ' already seen the warning above.
        Close()

    End Sub

    ''' <summary>
    ''' The btnCancelAll_Click routine clears the pending security log and rejects any dataset changes.
    ''' This insures that nothing gets saved on the update routine. Then it closes the form
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub btnCancelAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelAll.Click
        ' Clearing GDS_tbl_SECLOG drops the audit entries queued by the focus handlers, and
        ' RejectChanges removes the blank row that NewPayment added.
        Clear_tbl_SECLOG()
        DS_TRN_Payments_Add1.RejectChanges()
        Close()
    End Sub

#End Region

#Region " DataSet Updates "

    Public Sub UpdateDataSet()

        Dim changedRows As New DS_TRN_Payments_Add

        ' The row's binding manager is passed to EndEdit so the pending edit is committed before
        ' GetChanges looks for changed rows.
        EndEdit(Me.BindingContext(DS_TRN_Payments_Add1, "tbl_PAYMENTS_TRANSPORT"))
        changedRows = DS_TRN_Payments_Add1.GetChanges()
        ' GetChanges returns Nothing when no row changed, and the save is then skipped. After a
        ' successful Update the rows are merged back, and AcceptChanges marks them unchanged, so a
        ' repeated call finds nothing to send.
        If changedRows Is Nothing = False Then
            Try
                UpdateDataSource(changedRows)
                DS_TRN_Payments_Add1.Merge(changedRows)
                DS_TRN_Payments_Add1.AcceptChanges()
            Catch ex As Exception
                AppendSB(Me.Name.ToString & ": UpdateDataset")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()
                ' Rethrown so the retry loop in btnUpdate_Click can tell a lock from other errors.
                Throw ex
            End Try
        End If

    End Sub

    Public Sub LoadDataSet()

        ' Fills a separate dataset first, so a failed fill leaves DS_TRN_Payments_Add1 as it was.
        ' Only a successful fill replaces its contents through Clear and Merge.
        Dim dataSet As New DS_TRN_Payments_Add
        Try
            FillDataSet(dataSet)
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": LoadDataset (1)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            Throw ex
        End Try
        Try
            DS_TRN_Payments_Add1.Clear()
            DS_TRN_Payments_Add1.Merge(dataSet)
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": LoadDataset (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            Throw ex
        End Try
    End Sub

    Public Sub UpdateDataSource(ByVal ChangedRows As DS_TRN_Payments_Add)
        Try
            ' When CheckDBConnection(True) returns False, nothing is written and an exception is
            ' raised, so the caller's retry loop sees a failure.
            If CheckDBConnection(True) Then
                If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                OleDbDataAdapter1.Update(ChangedRows)
            Else
                Dim ex As Exception = New Exception("Database is in use; LocalStack:" & Me.Name & ": UpdateDataSource")
                Throw ex
            End If
        Catch ex As Exception
            Throw ex
        Finally
            ' The connection stays open only when KeepDBConnectionOpen is True; btnUpdate_Click
            ' sets it to False before each attempt.
            If KeepDBConnectionOpen = False Then OleDbConnection1.Close()
        End Try
    End Sub

    Public Sub FillDataSet(ByVal dataSet As DS_TRN_Payments_Add)
        ' Constraints are not checked while rows load. Turning them back on in Finally checks all
        ' loaded rows at once, and a violation throws ConstraintException.
        dataSet.EnforceConstraints = False
        Try
            ' Open is called unconditionally, so the connection must be closed on entry; opening
            ' an OleDbConnection that is already open throws InvalidOperationException.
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

    Private Sub Save_tbl_QB_PPE()
        '****************************************************************************************************************************
        'Update QB_PPE Table
        '****************************************************************************************************************************
        Try
            ' Resets the shared lock flags itself, so its outcome replaces the one left by the
            ' payment save. btnUpdate_Click does not read DBLockedProceed after this call returns.
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            Do While DBLocked
                Try
                    ' All three branches assign the same query, so SQL_DatabaseType does not
                    ' change what runs here.
                    Select Case SQL_DatabaseType
                        Case "MDE"
                            ' Re-reads the payment just inserted by invoice and exact PAYMENT_DATE
                            ' to learn the PAYMENT_ID the database assigned. The date is passed
                            ' as a parameter, and the newest matching PAYMENT_ID comes first.
                            OleDbSelectCommand1.CommandText = "SELECT PAYMENT_ID, PAYMENT_CREDIT_CARD_NAME, INVOICE_NUMBER, PAYMENT_DATE, PAYMENT_BASE_AMOUNT, PAYMENT_TAX_PAID, PAYMENT_CASH, PAYMENT_CHECK, PAYMENT_CHECK_NAME, PAYMENT_CHECK_NUMBER, PAYMENT_CREDIT_CARD, PAYMENT_CREDIT_CARD_TYPE FROM tbl_PAYMENTS_TRANSPORT WHERE INVOICE_NUMBER = ? AND PAYMENT_DATE = ? ORDER BY PAYMENT_ID DESC"
                        Case "SQL"
                            OleDbSelectCommand1.CommandText = "SELECT PAYMENT_ID, PAYMENT_CREDIT_CARD_NAME, INVOICE_NUMBER, PAYMENT_DATE, PAYMENT_BASE_AMOUNT, PAYMENT_TAX_PAID, PAYMENT_CASH, PAYMENT_CHECK, PAYMENT_CHECK_NAME, PAYMENT_CHECK_NUMBER, PAYMENT_CREDIT_CARD, PAYMENT_CREDIT_CARD_TYPE FROM tbl_PAYMENTS_TRANSPORT WHERE INVOICE_NUMBER = ? AND PAYMENT_DATE = ? ORDER BY PAYMENT_ID DESC"
                        Case Else
                            OleDbSelectCommand1.CommandText = "SELECT PAYMENT_ID, PAYMENT_CREDIT_CARD_NAME, INVOICE_NUMBER, PAYMENT_DATE, PAYMENT_BASE_AMOUNT, PAYMENT_TAX_PAID, PAYMENT_CASH, PAYMENT_CHECK, PAYMENT_CHECK_NAME, PAYMENT_CHECK_NUMBER, PAYMENT_CREDIT_CARD, PAYMENT_CREDIT_CARD_TYPE FROM tbl_PAYMENTS_TRANSPORT WHERE INVOICE_NUMBER = ? AND PAYMENT_DATE = ? ORDER BY PAYMENT_ID DESC"
                    End Select
                    OleDbSelectCommand1.Parameters.Clear()
                    OleDbSelectCommand1.Parameters.AddWithValue("INVOICE_NUMBER", If(TRNSQLCriteria, ""))
                    ' Row 0 is the payment row that NewPayment added, because Load never fills
                    ' this table. After the save it still holds the date that was written.
                    OleDbSelectCommand1.Parameters.AddWithValue("PAYMENT_DATE", DS_TRN_Payments_Add1.tbl_PAYMENTS_TRANSPORT.Item(0).PAYMENT_DATE)

                    ' LoadDataSet clears DS_TRN_Payments_Add1 and refills it from the query above.
                    ' Row 0 is therefore the newest matching payment.
                    LoadDataSet()
                    ' When no row matches, nothing is queued and the attempt still ends as a
                    ' success.
                    If Me.BindingContext(DS_TRN_Payments_Add1, "tbl_PAYMENTS_TRANSPORT").Count > 0 Then
                        ' The export row takes the amount as typed in txtAmountPaid, converted
                        ' through Single to Decimal, together with the invoice number and the
                        ' PAYMENT_ID read back. The last two arguments are fixed values.
                        DS_tbl_QB_PPE1.tbl_QB_PPE.Addtbl_QB_PPERow(CDec(CSng(txtAmountPaid.Text)), TRNSQLCriteria, DS_TRN_Payments_Add1.tbl_PAYMENTS_TRANSPORT.Item(0).PAYMENT_ID, 0, "T")
                        BindingContext(DS_tbl_QB_PPE1, "tbl_QB_PPE").EndCurrentEdit()
                        Dim changedRows4 As New DS_tbl_QB_PPE
                        changedRows4 = DS_tbl_QB_PPE1.GetChanges()
                        If changedRows4 Is Nothing = False Then
                            Try
                                If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                                DA_tbl_QB_PPE.Update(changedRows4)
                                DS_tbl_QB_PPE1.Merge(changedRows4)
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
                    End If
                    If DBLockedRetry > 0 Then
                        AppendSB("Lock Resolved, Access Success")
                    End If
                    DBLocked = False
                Catch ex As Exception
                    If DBException(ex.Message.ToString) Then
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            If MsgBox("Database is still locked, do you wish to wait?", vbYesNo, "TowAdmin Database Locked") = vbNo Then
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
                            DBLockedRetry = DBLockedRetry + 1
                            Do While DBLockedPause : Loop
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
                    ' Each attempt ends with the connection closed, which the unconditional Open
                    ' in FillDataSet needs on the next attempt.
                    OleDbConnection1.Close()
                End Try
            Loop
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            'Log SaveDS Error
            AppendSB(Me.Name.ToString & ": Save QBPPE (3)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            'Display SaveDS Error
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        If DBLockedProceed Then
        Else
        End If
    End Sub

    Private Sub Save_tbl_SECLOG()
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            Do While DBLocked

                Try
                    ' Nothing is written when the global queue GDS_tbl_SECLOG is empty. Otherwise
                    ' its rows are merged into DS_tbl_SECLOG1, and only the changed rows are sent
                    ' through DA_tbl_SECLOG.
                    If GDS_tbl_SECLOG.tbl_SECLOG.Count > 0 Then
                        DS_tbl_SECLOG1.Merge(GDS_tbl_SECLOG)
                        BindingContext(DS_tbl_SECLOG1, "tbl_SECLOG").EndCurrentEdit()
                        Dim changedRows2 As New DS_tbl_SECLOG
                        changedRows2 = DS_tbl_SECLOG1.GetChanges()
                        If changedRows2 Is Nothing = False Then
                            Try
                                If CheckDBConnection(True) Then
                                    If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                                    DA_tbl_SECLOG.Update(changedRows2)
                                    DS_tbl_SECLOG1.Merge(changedRows2)
                                    DS_tbl_SECLOG1.AcceptChanges()
                                Else
                                    ' Raised when CheckDBConnection(True) returns False, so the
                                    ' surrounding retry loop handles it like any other save
                                    ' failure.
                                    Dim ex As Exception = New Exception("Database is in use; LocalStack:" & Me.Name & ": SaveDS")
                                    Throw ex
                                End If
                            Catch ex As Exception
                                Throw ex
                            Finally
                                If KeepDBConnectionOpen = False Then OleDbConnection1.Close()
                            End Try
                        End If
                    End If
                    If DBLockedRetry > 0 Then
                        AppendSB("Lock Resolved, Access Success")
                    End If
                    DBLocked = False
                Catch ex As Exception
                    If DBException(ex.Message.ToString) Then
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            If MsgBox("Database is still locked, do you wish to wait?", vbYesNo, "TowAdmin Database Locked") = vbNo Then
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
                            DBLockedRetry = DBLockedRetry + 1
                            Do While DBLockedPause : Loop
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
            'Log SaveDS Error
            AppendSB(Me.Name.ToString & ": Save_tbl_SECLOG")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            'Display SaveDS Error
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        ' The global queue is emptied only after a successful save, so the entries from an
        ' abandoned save stay queued.
        If DBLockedProceed Then
            GDS_tbl_SECLOG.tbl_SECLOG.Clear()
        Else
        End If
    End Sub

    Private Sub Clear_tbl_SECLOG()
        GDS_tbl_SECLOG.tbl_SECLOG.Clear()
    End Sub


#End Region

#Region " checkbox setting "

    Private Sub TRNPaymentsAdd_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Closed

    End Sub

#End Region

#Region " Change Control Indexing "

    Private Sub txtAmountPaid_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtAmountPaid.TextChanged
        ' While SubFormLoading is True these handlers do nothing. Edits to the amount or the rate
        ' recompute from the current rate text without reading the database.
        If SubFormLoading = False Then
            'Recalculate tax status based on new amounts
            TaxStatus(False)
        End If
    End Sub

    Private Sub chkTaxIncluded_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkTaxIncluded.CheckedChanged
        If SubFormLoading = False Then
            'recalculate tax status with the tax rate reloaded.
            TaxStatus(True)
        End If
    End Sub

    Private Sub txtTaxRate_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtTaxRate.TextChanged
        If SubFormLoading = False Then
            'Recalculate tax status based on new amounts
            TaxStatus(False)
        End If
    End Sub

    ''' <summary>
    ''' The card type field is shown only while Credit is checked, and focus moves into it. NoNulls
    ''' makes it visible again before a save.
    ''' </summary>
    Private Sub chkCredit_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCredit.CheckedChanged
        If SubFormLoading = False Then
            If chkCredit.Checked = True Then
                lblType.Visible = True
                txtCreditType.Visible = True
                txtCreditType.Focus()
            Else
                lblType.Visible = False
                txtCreditType.Visible = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Snapshots the base and tax labels when the amount box gains focus; txtAmountPaid_Leave
    ''' compares against them to decide what to audit.
    ''' </summary>
    Private Sub txtAmountPaid_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtAmountPaid.Enter
        If SubFormLoading = False Then
            SecurityOldValue2 = lblBaseData.Text
            SecurityOldValue3 = lblTaxData.Text
        End If
    End Sub

    Private Sub txtAmountPaid_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtAmountPaid.Leave
        If SubFormLoading = False Then
            ' Each value that changed while the box had focus queues one audit entry holding the
            ' new and old text, keyed by the invoice number. Example: base 100 becoming 93.46
            ' queues PAYMENT_BASE_AMOUNT with new 93.46 and old 100. The comparison is on the
            ' label text, so only a change in the text counts.
            If SecurityOldValue2 = lblBaseData.Text Then
                'Do Nothing
            Else
                SecurityNewValue = lblBaseData.Text
                GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "PAYMENT_BASE_AMOUNT", SecurityNewValue, SecurityOldValue2, "tbl_PAYMENTS_TRANSPORT", TRNSQLCriteria)
            End If
            If SecurityOldValue3 = lblTaxData.Text Then
                'Do Nothing
            Else
                SecurityNewValue = lblTaxData.Text
                GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "PAYMENT_TAX_PAID", SecurityNewValue, SecurityOldValue3, "tbl_PAYMENTS_TRANSPORT", TRNSQLCriteria)
            End If
        End If
    End Sub

    Private Sub chkTaxIncluded_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkTaxIncluded.GotFocus
        ' Takes the same snapshot when the tax-included box gains focus, since toggling it
        ' recomputes both labels.
        If SubFormLoading = False Then
            SecurityOldValue2 = lblBaseData.Text
            SecurityOldValue3 = lblTaxData.Text
        End If
    End Sub

    Private Sub chkTaxIncluded_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkTaxIncluded.LostFocus
        ' Mirrors txtAmountPaid_Leave for the check box. SecurityOldValue2 and SecurityOldValue3
        ' are shared with the amount box handlers, so each comparison uses whichever snapshot was
        ' taken last.
        If SubFormLoading = False Then
            If SecurityOldValue2 = lblBaseData.Text Then
                'Do Nothing
            Else
                SecurityNewValue = lblBaseData.Text
                GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "PAYMENT_BASE_AMOUNT", SecurityNewValue, SecurityOldValue2, "tbl_PAYMENTS_TRANSPORT", TRNSQLCriteria)
            End If
            If SecurityOldValue3 = lblTaxData.Text Then
                'Do Nothing
            Else
                SecurityNewValue = lblTaxData.Text
                GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "PAYMENT_TAX_PAID", SecurityNewValue, SecurityOldValue3, "tbl_PAYMENTS_TRANSPORT", TRNSQLCriteria)
            End If
        End If
    End Sub

#End Region

End Class
