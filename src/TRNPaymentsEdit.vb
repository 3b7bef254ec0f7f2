' Edits one transport payment row, selected by RowID, and keeps its base amount, tax and
' payment-method flags in step with the amount paid and the tax rate. On load, LoadDataSet and
' FillDataSet fill the payment row, a retry loop fills the company tax-rate table, and then
' ComboSelect, FillControls, TaxStatus and Load_tbl_QB_PPE set up the controls and the
' export-queue checkbox. On update, NoNulls and UpdateDBControls prepare the row, then
' Save_tbl_SECLOG and UpdateDataSet write the pending security-log entries and the payment before
' the form closes. Every database step shares the global DBLocked, DBLockedRetry, DBLockedProceed,
' DBLockedFail and DBLockedPause flags, so each caller reads the outcome from those flags after
' the step returns. XProcessCount and SubFormLoading control the busy display and whether the
' change handlers run.
Imports System.Text

Partial Public Class TRNPaymentsEdit
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Only builds the designer controls; no data is read until the Load event.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

#Region " Load Form "

    ''' <summary>
    ''' Loads the payment, the tax rates and the export-queue rows, in that order, before filling
    ''' the controls. It closes the form itself when any of these fills fails or the user stops
    ''' waiting on a lock.
    ''' </summary>
    Private Sub TRNPaymentsEdit_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        BindLists(Me)
        ' While this is True the amount, tax and credit handlers skip their work, so filling the
        ' controls does not recompute or log anything; it is cleared near the end of Load.
        SubFormLoading = True
        WorkingBit = True
        ' XProcessCount counts nested busy operations. Only the outermost one, where the count is
        ' 1 after the increment, resets the splash progress and starts oX. For example, if another
        ' operation already holds the count at 1, this makes it 2 and nothing is started.
        XProcessCount = XProcessCount + 1
        Dim oX As ClassXProcessing
        oX = New ClassXProcessing(10)
        If XProcessCount <= 1 Then
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            oX.Start()
        End If
        'CONNECTION STRING
        OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, gvUseArchive)
        '### Dataset Load Procedures ###
        Me.OleDbSelectCommand1.CommandText = "SELECT PAYMENT_ID, PAYMENT_CREDIT_CARD_NAME, INVOICE_NUMBER, PAYMENT_DATE, PAYMENT_BASE_AMOUNT, PAYMENT_TAX_PAID, PAYMENT_CASH, PAYMENT_CHECK, PAYMENT_CHECK_NAME, PAYMENT_CHECK_NUMBER, PAYMENT_CREDIT_CARD, PAYMENT_CREDIT_CARD_TYPE FROM tbl_PAYMENTS_TRANSPORT WHERE PAYMENT_ID = " & RowID
        ' Records that the payment fill failed, so the controls are not filled and the form
        ' closes. RowID is joined into the select without quotes, so it has to be a numeric id.
        Dim loadFailed As Boolean = False
        Try
            'Fill Dataset
            LoadDataSet()
        Catch exLoad As Exception
            loadFailed = True
            ' The "Load (1)" label tells this catch apart from the Load (2) and Load (3) entries
            ' further down.
            AppendSB(Me.Name.ToString & ": Load (1)")
            AppendSB("Message: " & exLoad.Message)
            AppendSB("Stack: " & exLoad.StackTrace)
            LogGSB()
            ' Both flags are set only while the modal error box is open and are cleared as soon as
            ' it returns.
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & Chr(13) & Chr(10) & Chr(13) & Chr(10) & exLoad.Message & Chr(13) & Chr(10) & exLoad.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        '### Dataset Load Procedures ###
        Try
            ' The inner Catch reports the error, and the outer Finally closes the connection on
            ' every path, including a rethrow.
            Try
                'Open Database
                If OleDbConnection1.State = ConnectionState.Closed Then
                    OleDbConnection1.Open()
                End If
                'Setup Database Locked Trap
                DBLockedRetry = 0
                ' DBLockedProceed stays True unless the user gives up or a non-lock error occurs.
                ' DBLockedFail marks that outcome for the caller, and DBLocked keeps the loop
                ' going.
                DBLockedProceed = True
                DBLocked = True
                DBLockedFail = False
                ' Repeats the tax-rate fill until it succeeds, the user declines to wait, or a
                ' non-lock error ends it.
                While DBLocked = True
                    Try
                        'Loop until Accepted
                        DA_Tax_Rate.Fill(DS_Tax_Rate1)

                        If DBLockedRetry > 0 Then
                            AppendSB("Lock Resolved, Access Success")
                        End If

                        ' DBLocked is cleared only after a fill that did not throw, so this is the
                        ' only way the loop ends successfully.
                        DBLocked = False
                    Catch exTry As Exception
                        ' The error counts as a lock only when DBException accepts its message.
                        ' Every other error ends the loop at once in the Else branch.
                        If DBException(exTry.Message.ToString) Then
                            'Locked Database Log
                            If DBLockedRetry >= 5 Then
                                ' After five retries the user is asked whether to keep waiting.
                                ' Retries 0 to 4 log "Retry 1 of 5" to "Retry 5 of 5", and the
                                ' sixth lock error finds DBLockedRetry at 5 and shows the prompt.
                                ' Answering Yes resets the count to 0, so the next message is
                                ' "Retry 1 of 5" again.
                                AppendSB("Continue to Wait?")
                                ProcessingPause = True
                                ' Answering No clears DBLocked, which ends the loop with
                                ' DBLockedProceed False and DBLockedFail True.
                                If MsgBox("Database is still locked, do you wish to wait?", vbYesNo, "TowAdmin Database Locked") = MsgBoxResult.No Then
                                    AppendSB("No")

                                    'Do Not Proceed and Set Locked Fail 
                                    DBLockedProceed = False
                                    DBLocked = False
                                    DBLockedFail = True
                                Else
                                    AppendSB("Yes")
                                End If
                                'Reset Count
                                DBLockedRetry = 0
                                ProcessingPause = False
                            End If

                            If DBLockedProceed Then
                                ' The retry number is logged before the increment, so the first
                                ' retry shows 1 while the counter moves from 0 to 1.
                                AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                                DBLockedRetry += 1
                                ' Spins on this thread until other code clears DBLockedPause.
                                ' Setting it back to True afterwards makes the next retry wait
                                ' again.
                                While DBLockedPause
                                    'Do Nothing, Wait For Response
                                End While
                                DBLockedPause = True
                            End If
                        Else
                            ' A non-lock error is logged as "Load (2)", marked as a failure and
                            ' rethrown, so the outer catch below shows it to the user.
                            AppendSB(Me.Name.ToString & ": Load (2)")
                            AppendSB("Message: " & exTry.Message)
                            AppendSB("Stack: " & exTry.StackTrace)
                            LogGSB()

                            'Do Not Proceed and Set Locked Fail 
                            DBLockedProceed = False
                            DBLocked = False
                            DBLockedFail = True
                            Throw exTry
                        End If
                    End Try
                End While

                ' Resets the loop flags for the next caller. DBLockedProceed and DBLockedFail keep
                ' the values the loop left, so Load can still read the outcome.
                DBLocked = True
                DBLockedPause = True
                DBLockedRetry = 0
            Catch ex As Exception
                ' Reached by a rethrown non-lock error or by a failure to open the connection.
                AppendSB(Me.Name.ToString & ": Load (3)")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()
                ProcessingPause = True
                SplashPause = True
                MsgBox("An error has been detected: " & Chr(13) & Chr(10) & Chr(13) & Chr(10) & ex.Message & Chr(13) & Chr(10) & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
                SplashPause = False
                ProcessingPause = False
            End Try
        Finally
            'Close Database
            OleDbConnection1.Close()
        End Try

        '### Database Load Procedures
        ' No payment row was loaded when the fill failed, so the controls are not filled.
        If DBLockedProceed AndAlso Not loadFailed Then
            'Combo Boxes
            Call ComboSelect()

            'Controls
            Call FillControls()
            ' A failed tax-rate refill in FillControls sets DBLockedFail, which the export-queue
            ' load below resets, so it is kept here.
            loadFailed = DBLockedFail

            ' Looks up the queue rows for this invoice and payment. Single quotes in the invoice
            ' number are doubled, so an invoice A'1 becomes 'A''1'; the payment id goes in
            ' unquoted. This needs the payment fill to have returned a row, because row 0 is read
            ' directly.
            Call Load_tbl_QB_PPE(" WHERE QB_PPE_INVOICE = '" & DS_TRN_Payments_Edit1.tbl_PAYMENTS_TRANSPORT(0).INVOICE_NUMBER.ToString.Replace("'", "''") & "' AND QB_PPE_PAYMENT_ID = " & DS_TRN_Payments_Edit1.tbl_PAYMENTS_TRANSPORT(0).PAYMENT_ID)
            ' If this changes Checked, chkQBExport_CheckedChanged runs. Because SubFormLoading is
            ' still True it adds and deletes nothing, but it still runs its save and reload of the
            ' queue rows.
            If Me.BindingContext(Me.DS_tbl_QB_PPE1, "tbl_QB_PPE").Count > 0 Then
                'Exists
                Me.chkQBExport.Checked = True
            Else
                'Does Not Exist
                Me.chkQBExport.Checked = False
            End If

            'Security
            If Security_Activate Then
                ' Applies only when security is active and the user is not advanced. The check
                ' name is then always locked, and saving is also blocked unless the user has
                ' transport edit rights.
                If Not Security_Advanced Then
                    'Not Advanced
                    Me.txtCheckName.Enabled = False
                    If Not Security_Transport_Edit Then
                        Me.btnUpdate.Enabled = False
                    End If
                End If
            End If

        Else

        End If

        '### Dataset Load Procedures
        XProcessCount = XProcessCount - 1
        ' The busy state is cleared only when the count returns to zero. For example, 2 going to 1
        ' leaves the outer operation's display running.
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            oX = Nothing
            GC.Collect()
        End If

        'Log SB
        LogGSB()

        ' From here on, user edits run the change handlers again.
        SubFormLoading = False

        ' Closing inside Load ends the form before the user can edit a row that did not load
        ' completely.
        If DBLockedFail OrElse loadFailed Then
            Me.Close()
        End If
    End Sub

#End Region

#Region " Bound Data Processing "

    ''' <summary>
    ''' Sets the heading label to "Invoice #" followed by the invoice number label, so a number of
    ''' 1234 shows "Invoice #1234".
    ''' </summary>
    Private Sub DataStringBuilder()
        Dim oStringBuilder As New StringBuilder
        Dim appendData As String

        oStringBuilder.Remove(0, oStringBuilder.Length)

        appendData = "Invoice #" & lblInvoiceNumberData.Text
        oStringBuilder.Insert(0, appendData)

        lblInvoiceNumber.Text = oStringBuilder.ToString
    End Sub

#End Region

#Region " Control Processing "

    ''' <summary>
    ''' Selects the company entry whose text equals CurrentCo by stepping SelectedIndex forward from
    ''' 0. It stops at a match or after Count-1 steps. With 3 items and no match, the index moves 0,
    ''' 1, 2 while i moves 1, 2, 3, so the last item stays selected. An empty list makes the first
    ''' assignment throw.
    ''' </summary>
    Private Sub ComboSelect()

        Dim i As Integer
        i = 1

        cboCompanyName.SelectedIndex = 0

        ' i counts the items already visited, so the loop cannot step past the last index.
        Do Until ((cboCompanyName.Text = CurrentCo) Or (i = cboCompanyName.Items.Count))
            cboCompanyName.SelectedIndex += 1
            i += 1
        Loop

        i = 1

    End Sub

    ''' <summary>
    ''' Builds the editable view from the loaded label values: the tax-included flag, the amount
    ''' paid, the tax rate and the method checkboxes. It then calls TaxStatus(True), which reloads
    ''' the tax-rate table and can set DBLockedFail that Load reads afterwards.
    ''' </summary>
    Private Sub FillControls()
        'Tax CheckBox Setup
        If Me.lblTaxData.Text = "0" Then
            'Not Tax Included
            Me.chkTaxIncluded.Checked = False
        Else
            'Tax Included
            Me.chkTaxIncluded.Checked = True
        End If

        'Amount Paid
        Dim taxAmt As Double
        ' The label text is converted to Double implicitly, so non-numeric text throws here. A
        ' base of "100" and tax of "8" give an amount paid of 108.
        Dim baseAmt As Double
        baseAmt = lblBaseData.Text
        taxAmt = lblTaxData.Text
        Me.txtAmountPaid.Text = baseAmt + taxAmt

        ' When there is a base amount, the rate is derived from the stored figures: 8 / 100 * 100
        ' gives 8.00, rounded to two decimals. With a base of 0 or less it falls back to the first
        ' company row in DS_Tax_Rate1, which Load filled just before.
        If FormatNumber(lblBaseData.Text, -1) > 0 Then
            Me.txtTaxRate.Text = FormatNumber(CDbl(Me.lblTaxData.Text) / CDbl(Me.lblBaseData.Text) * 100, 2)
        Else
            Me.txtTaxRate.Text = DS_Tax_Rate1.tbl_COMPANY_INFO(0).TAX_RATE.ToString
        End If

        'Checkboxes
        Me.chkCash.Checked = Me.lblCashData.Text
        Me.chkCheck.Checked = Me.lblCheckData.Text
        Me.chkCredit.Checked = Me.lblCreditData.Text

        'Card Control Extra Boxes
        If Me.chkCredit.Checked Then
            ' Shown here only. Hiding the type fields again is left to chkCredit_CheckedChanged.
            Me.lblType.Visible = True
            Me.txtCreditType.Visible = True
        End If

        'Tax 
        Me.TaxStatus(True)

        'Invoice Ref Setup
        Call DataStringBuilder()
    End Sub

    ''' <summary>
    ''' Splits the amount paid into base and tax. When Reload is True it first refills DS_Tax_Rate1
    ''' once, with no lock retry. With tax included the base is amount / (rate/100 + 1); otherwise
    ''' the rate is forced to 0 and the whole amount is the base.
    ''' </summary>
    Private Sub TaxStatus(ByVal Reload As Boolean)
        Dim workingAmount As Double
        Dim workingDivisor As Double
        Dim baseAmount As Double

        ' The refill opens and closes its own connection. A failure only logs and sets the failure
        ' flags; the amounts below are still recomputed.
        If Reload = True Then
            Try
                'Open Database
                If OleDbConnection1.State = ConnectionState.Closed Then
                    OleDbConnection1.Open()
                End If
                ' Cleared first so a repeat fill does not keep rows from an earlier call.
                DS_Tax_Rate1.Clear()
                'Fill Dataset
                DA_Tax_Rate.Fill(DS_Tax_Rate1)
            Catch ex As Exception
                AppendSB(Me.Name.ToString & ": TaxStatus")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()
                ' These flags let Load notice the failure: FillControls copies DBLockedFail into
                ' loadFailed, and the form then closes.
                DBLockedProceed = False
                DBLocked = False
                DBLockedFail = True
            Finally
                OleDbConnection1.Close()
            End Try
        End If

        Try
            If Me.chkTaxIncluded.Checked Then
                ' An empty amount or rate field counts as 0, so clearing a box gives zero amounts
                ' instead of an error.
                If Me.txtAmountPaid.Text = "" Then
                    workingAmount = 0
                Else
                    workingAmount = CDbl(Me.txtAmountPaid.Text)
                End If
                If Me.txtTaxRate.Text = "" Then
                    workingDivisor = 0
                Else
                    workingDivisor = CDbl(Me.txtTaxRate.Text)
                End If
                ' With 108 paid at a rate of 8, the base is 108 / 1.08 = 100 and the tax is 108 -
                ' 100 = 8. A rate of 0 leaves the whole amount as base and the tax at 0.
                baseAmount = workingAmount / ((workingDivisor / 100) + 1)
                'bax addition
                lblBaseData.Text = baseAmount
                'bax subtraction
                lblTaxData.Text = workingAmount - baseAmount
            Else
                If Me.txtAmountPaid.Text = "" Then
                    workingAmount = 0
                Else
                    workingAmount = CDbl(Me.txtAmountPaid.Text)
                End If
                ' This can raise txtTaxRate_TextChanged, which calls TaxStatus(False) again. That
                ' nested call takes this same branch, and the rate text is already "0", so no
                ' further change event follows.
                Me.txtTaxRate.Text = 0
                workingDivisor = 0
                baseAmount = workingAmount
                'bax addition
                lblBaseData.Text = baseAmount
                'bax subtraction
                lblTaxData.Text = 0
            End If
            'Lbl Setup
            Me.lblBase.Text = FormatCurrency(lblBaseData.Text, -1)
            ' The -1 argument formats both labels with the regional default number of decimals.
            Me.lblTax.Text = FormatCurrency(lblTaxData.Text, -1)
        Catch
            ' Any conversion failure, such as "abc" in the amount or rate box, lands here. Labels
            ' already written before the failure keep their new values.
            MsgBox("Non numeric data entered!")
        End Try
    End Sub

    ''' <summary>
    ''' Replaces empty fields with placeholders, 0 for amounts and "." for text, so the saved row
    ''' never gets empty text. The caller's NoEvents value is saved and restored, so nested use
    ''' keeps the outer setting.
    ''' </summary>
    Private Sub NoNulls()
        Dim NoEv As Boolean = NoEvents
        NoEvents = True


        ' txtAmountPaid_TextChanged does not read NoEvents, so this change still runs
        ' TaxStatus(False) and recomputes the base and tax labels.
        If txtAmountPaid.Text = "" Then
            Me.txtAmountPaid.Text = "0"
        End If

        If txtCheckName.Text = "" Then
            Me.txtCheckName.Text = "."
        End If

        If Me.txtCheckNumber.Text = "" Then
            Me.txtCheckNumber.Text = "."
        End If

        If Me.txtCreditName.Text = "" Then
            Me.txtCreditName.Text = "."
        End If
        ' The credit type box is made visible whatever chkCredit holds.
        Me.txtCreditType.Visible = True
        If Me.txtCreditType.Text = "" Then
            Me.txtCreditType.Text = "."
        End If


        ' The amount labels need numbers, because FillControls and TaxStatus convert them with
        ' implicit Double conversion.
        If Me.lblTaxData.Text = "" Then
            Me.lblTaxData.Text = 0
        End If

        If Me.lblBaseData.Text = "" Then
            Me.lblBaseData.Text = 0
        End If

        NoEvents = NoEv
    End Sub

#End Region

#Region "Update DB Controls"

    ''' <summary>
    ''' Writes each method checkbox back into its label as "True" or "False". FillControls reads the
    ''' flags from these labels when the form next loads the row.
    ''' </summary>
    Private Sub UpdateDBControls()
        'Checkboxes
        If Me.chkCash.Checked = True Then
            Me.lblCashData.Text = "True"
        Else
            Me.lblCashData.Text = "False"
        End If

        If Me.chkCheck.Checked = True Then
            Me.lblCheckData.Text = "True"
        Else
            Me.lblCheckData.Text = "False"
        End If

        If Me.chkCredit.Checked = True Then
            Me.lblCreditData.Text = "True"
        Else
            Me.lblCreditData.Text = "False"
        End If
    End Sub

#End Region

#Region " Record Processing "

    'Save Alter Changes
    Private Sub btnUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdate.Click
        ' Moving focus to the button raises Leave or LostFocus on txtAmountPaid or chkTaxIncluded
        ' first. Their security-log entries are therefore queued before Save_tbl_SECLOG runs.
        Me.btnUpdate.Focus()
        WorkingBit = True
        XProcessCount = XProcessCount + 1
        Dim oX As ClassXProcessing
        oX = New ClassXProcessing(10)
        If XProcessCount <= 1 Then
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            oX.Start()
        End If

        ' Both steps run once, before the retry loop, so a lock retry does not redo them.
        Call NoNulls()
        Call UpdateDBControls()
        Try
            'Setup Database Locked Trap
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            Dim SecLogSaved As Boolean = False
            While DBLocked = True
                Try
                    'Loop until Accepted
                    KeepDBConnectionOpen = False

                    'Update History
                    ' On the first pass only, so a lock retry does not reset the retry count.
                    If Not SecLogSaved Then
                        Call Save_tbl_SECLOG()
                        SecLogSaved = True
                    End If
                    ' The payment is written only when that save was not abandoned.
                    If Not DBLockedProceed Then Exit While
                    'Update Dataset
                    Call UpdateDataSet()

                    ' Save_tbl_SECLOG runs its own retry loop on the same shared DBLocked flags
                    ' and resets DBLocked and DBLockedRetry when it ends, so it runs on the first
                    ' pass only. This loop sets DBLocked False only after both calls succeed.
                    If DBLockedRetry > 0 Then
                        AppendSB("Lock Resolved, Access Success")
                    End If

                    DBLocked = False
                Catch exTry As Exception
                    ' Any exception from Save_tbl_SECLOG or UpdateDataSet reaches this check. A
                    ' lock error is retried; anything else ends the loop.
                    If DBException(exTry.Message.ToString) Then
                        'Locked Database Log
                        If DBLockedRetry >= 5 Then
                            ' Same rule as in Load: after five retries the user chooses between
                            ' waiting again, which resets the count, and giving up.
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            If MsgBox("Database is still locked, do you wish to wait?", vbYesNo, "TowAdmin Database Locked") = MsgBoxResult.No Then
                                AppendSB("No")

                                'Do Not Proceed and Set Locked Fail 
                                DBLockedProceed = False
                                DBLocked = False
                                DBLockedFail = True
                            Else
                                AppendSB("Yes")
                            End If
                            'Reset Count
                            DBLockedRetry = 0
                            ProcessingPause = False
                        End If

                        If DBLockedProceed Then
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            While DBLockedPause
                                'Do Nothing, Wait For Response
                            End While
                            DBLockedPause = True
                        End If
                    Else
                        ' Unlike Load, a non-lock error here is not rethrown. It only ends the
                        ' loop with DBLockedProceed False, and the message after the loop reports
                        ' it.
                        AppendSB(Me.Name.ToString & ": Update (1)")
                        AppendSB("Message: " & exTry.Message)
                        AppendSB("Stack: " & exTry.StackTrace)
                        LogGSB()

                        'Do Not Proceed and Set Locked Fail 
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                    End If
                End Try

            End While

            ' Resets the shared loop flags, leaving DBLockedProceed for the check below.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Update (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()

            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & Chr(13) & Chr(10) & Chr(13) & Chr(10) & ex.Message & Chr(13) & Chr(10) & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try

        '### Database Load Procedures
        If DBLockedProceed Then

        Else
            ' Shown whenever DBLockedProceed ended False, whether from a declined lock wait or
            ' from a failure in the security-log or payment save.
            ProcessingPause = True
            MsgBox("A Database Lock was Encountered While Updating the Database, Database Updates may NOT have been Saved.", MsgBoxStyle.OkOnly, "Update Database Failed")
            ProcessingPause = False
            AppendSB("Load Dataset Failed")
        End If

        '### Database Load Procedures

        XProcessCount = XProcessCount - 1
        ' The busy state is cleared only when this is the outermost operation.
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            oX = Nothing
            GC.Collect()
        End If

        ' The form closes whether or not the save succeeded; the message above is the only report
        ' of a failure.
        Me.Close()
    End Sub

    'Cancel All Changes
    Private Sub btnCancelAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelAll.Click
        'Reset Dataset Changes
        Clear_tbl_SECLOG()
        ' Clear_tbl_SECLOG empties the whole global pending table, not only rows from this form.
        ' RejectChanges then drops every unsaved edit to the payment dataset.
        Me.DS_TRN_Payments_Edit1.RejectChanges()

        Me.Close()
    End Sub

#End Region

#Region " Database Manipulation Methods "

    ''' <summary>
    ''' Writes only the changed payment rows. Pending control edits are ended on the payments
    ''' binding first, so they reach the dataset. The changes are then saved through
    ''' UpdateDataSource, merged back and accepted. Errors are logged and rethrown so
    ''' btnUpdate_Click can judge them as locks.
    ''' </summary>
    Public Sub UpdateDataSet()
        'Clear Temp Dataset
        Dim tmpDataSet As New DS_TRN_Payments_Edit

        'Set Changes To In-Memory Data
        EndEdit(Me.BindingContext(Me.DS_TRN_Payments_Edit1, "tbl_PAYMENTS_TRANSPORT"))
        tmpDataSet = DS_TRN_Payments_Edit1.GetChanges()

        ' GetChanges returns Nothing when no row changed, and then nothing is written.
        If Not tmpDataSet Is Nothing Then
            'Update Database
            Try
                Call UpdateDataSource(tmpDataSet)
                'Merge Saved Records into the Primary Dataset
                Me.DS_TRN_Payments_Edit1.Merge(tmpDataSet)
                ' Marks the rows unchanged, so a second call finds nothing left to write.
                Me.DS_TRN_Payments_Edit1.AcceptChanges()
            Catch ex As Exception
                AppendSB(Me.Name.ToString & ": UpdateDataset")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()
                ' Rethrown so the caller's lock check sees the original message.
                Throw ex
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Fills a temporary dataset first, then clears the form's dataset and merges in the new rows.
    ''' If the fill fails, the rows already shown stay untouched.
    ''' </summary>
    Public Sub LoadDataSet()
        'Clear Temp Dataset 
        Dim tmpDataSet As New DS_TRN_Payments_Edit

        Try
            'Fill Dataset
            Call FillDataSet(tmpDataSet)
        Catch exFill As Exception
            AppendSB(Me.Name.ToString & ": LoadDataset (1)")
            AppendSB("Message: " & exFill.Message)
            AppendSB("Stack: " & exFill.StackTrace)
            LogGSB()
            ' Rethrown so Load can set loadFailed and show the error.
            Throw exFill
        End Try

        Try
            'Clear Dataset
            Me.DS_TRN_Payments_Edit1.Clear()
            'Merge Data
            Me.DS_TRN_Payments_Edit1.Merge(tmpDataSet)
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": LoadDataset (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Sends the changed rows through OleDbDataAdapter1. When CheckDBConnection(True) is False, it
    ''' raises an exception with a "Database is in use" message instead, which the caller's
    ''' DBException check then judges. The connection closes afterwards unless KeepDBConnectionOpen
    ''' is set; btnUpdate_Click clears that flag first.
    ''' </summary>
    Public Sub UpdateDataSource(ByVal ChangedRows As DS_TRN_Payments_Edit)
        Try
        Try
            If CheckDBConnection(True) Then
                'Open Connection
                If OleDbConnection1.State = Data.ConnectionState.Closed Then
                    OleDbConnection1.Open()
                End If
                ' The adapter runs an insert, update or delete for each row according to its row
                ' state.
                Me.OleDbDataAdapter1.Update(ChangedRows)
            Else
                Dim errorEx As New Exception("Database is in use; LocalStack:" & Me.Name & ": UpdateDataSource")
                Throw errorEx
            End If
        Catch ex As Exception
            Throw ex
        End Try
        Finally
            If Not KeepDBConnectionOpen Then
                OleDbConnection1.Close()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Fills the given dataset with constraints turned off during the fill. Restoring
    ''' EnforceConstraints in Finally can throw if the loaded rows break a constraint. Open is
    ''' called without a state check, so the connection must be closed on entry, as it is when Load
    ''' calls this.
    ''' </summary>
    Public Sub FillDataSet(ByVal dataSet As DS_TRN_Payments_Edit)
        dataSet.EnforceConstraints = False
        Try
            'Open Connection
            OleDbConnection1.Open()
            'FILL EM'
            Me.OleDbDataAdapter1.Fill(dataSet)
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": FillDataset")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            Throw ex
        Finally                 ' Close Connection
            dataSet.EnforceConstraints = True
            OleDbConnection1.Close()
        End Try
    End Sub

#Region " tbl_QB_PPE "

    ''' <summary>
    ''' Reloads the export-queue rows that match WhereClause, inside the same lock-retry loop. It
    ''' resets DBLockedFail to False at the start. A non-lock error is rethrown into the outer
    ''' catch, which logs it and shows it to the user.
    ''' </summary>
    Private Sub Load_tbl_QB_PPE(ByVal WhereClause As String)
        'Setup Database Locked Trap
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            While DBLocked = True
                Try
                    Try
                        ' WhereClause is appended as given, so it has to start with a space, as
                        ' both callers' " WHERE ..." text does.
                        Me.OleDbSelectCommand4.CommandText = "SELECT QB_PPE_AMOUNT, QB_PPE_ID, QB_PPE_INVOICE, QB_PPE_PAYMENT_ID, QB_PPE_STATUS, QB_PPE_TYPE FROM tbl_QB_PPE" & WhereClause
                        'Open Database
                        If OleDbConnection1.State = ConnectionState.Closed Then
                            OleDbConnection1.Open()
                        End If
                        ' Cleared on every attempt, so a retry or a repeat call does not keep old
                        ' rows.
                        DS_tbl_QB_PPE1.Clear()
                        'Loop until Accepted
                        DA_tbl_QB_PPE.Fill(DS_tbl_QB_PPE1)

                        If DBLockedRetry > 0 Then
                            AppendSB("Lock Resolved, Access Success")
                        End If

                        DBLocked = False
                    Catch ex1 As Exception
                        If DBException(ex1.Message.ToString) Then
                            'Locked Database Log
                            If DBLockedRetry >= 5 Then
                                AppendSB("Continue to Wait?")
                                ProcessingPause = True
                                If MsgBox("Database is still locked, do you wish to wait?", vbYesNo, "TowAdmin Database Locked") = MsgBoxResult.No Then
                                    AppendSB("No")

                                    'Do Not Proceed and Set Locked Fail 
                                    DBLockedProceed = False
                                    DBLocked = False
                                    DBLockedFail = True
                                Else
                                    AppendSB("Yes")
                                End If
                                'Reset Count
                                DBLockedRetry = 0
                                ProcessingPause = False
                            End If
                            If DBLockedProceed Then
                                AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                                DBLockedRetry += 1
                                While DBLockedPause
                                    'Do Nothing, Wait For Response
                                End While
                                DBLockedPause = True
                            End If
                        Else
                            AppendSB(Me.Name.ToString & ": Load QBPPE (1)")
                            AppendSB("Message: " & ex1.Message)
                            AppendSB("Stack: " & ex1.StackTrace)
                            LogGSB()
                            'Do Not Proceed and Set Locked Fail 
                            DBLockedProceed = False
                            DBLocked = False
                            DBLockedFail = True
                            ' Rethrown to the outer catch labeled "Load QBPPE (2)", which reports
                            ' the error.
                            Throw ex1
                        End If
                    End Try
                Finally
                    'Close Database
                    OleDbConnection1.Close()
                End Try
            End While

            ' The inner Finally has already closed the connection after each attempt, so only the
            ' shared flags need resetting here.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex2 As Exception
            AppendSB(Me.Name.ToString & ": Load QBPPE (2)")
            AppendSB("Message: " & ex2.Message)
            AppendSB("Stack: " & ex2.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & Chr(13) & Chr(10) & Chr(13) & Chr(10) & ex2.Message & Chr(13) & Chr(10) & ex2.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try

        If DBLockedProceed Then

        Else

        End If
    End Sub

    ''' <summary>
    ''' Writes pending adds and deletes in DS_tbl_QB_PPE1 inside the lock-retry loop. With no
    ''' changes nothing is written and the loop ends at once. Save errors are logged as "Save QBPPE
    ''' (1)" and rethrown, so the loop can judge them as locks.
    ''' </summary>
    Private Sub Save_tbl_QB_PPE()
        'Setup Database Locked Trap
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            While DBLocked = True
                Try
                    Try
                        ' Ends any edit in progress so that GetChanges includes it.
                        Me.BindingContext(Me.DS_tbl_QB_PPE1, "tbl_QB_PPE").EndCurrentEdit()
                        Dim changedRecords As DS_tbl_QB_PPE = New DS_tbl_QB_PPE
                        'Get Changed Records
                        changedRecords = DS_tbl_QB_PPE1.GetChanges()
                        If Not changedRecords Is Nothing Then
                            'Save Records
                            Try
                                'Open Database
                                If OleDbConnection1.State = ConnectionState.Closed Then
                                    OleDbConnection1.Open()
                                End If
                                'Save Changed Records()
                                DA_tbl_QB_PPE.Update(changedRecords)
                                'Merge ChangedRecords into DataSet
                                Me.DS_tbl_QB_PPE1.Merge(changedRecords)
                                ' Accepting the changes keeps a retry or a later save from writing
                                ' the same rows again.
                                Me.DS_tbl_QB_PPE1.AcceptChanges()
                            Catch ex1 As Exception
                                AppendSB(Me.Name.ToString & ": Save QBPPE (1)")
                                AppendSB("Message: " & ex1.Message)
                                AppendSB("Stack: " & ex1.StackTrace)
                                LogGSB()
                                Throw ex1
                            Finally
                                'Close Database
                                OleDbConnection1.Close()
                            End Try
                        End If

                        If DBLockedRetry > 0 Then
                            AppendSB("Lock Resolved, Access Success")
                        End If

                        DBLocked = False
                    Catch ex As Exception
                        If DBException(ex.Message.ToString) Then
                            'Locked Database Log
                            If DBLockedRetry >= 5 Then
                                AppendSB("Continue to Wait?")
                                ProcessingPause = True
                                If MsgBox("Database is still locked, do you wish to wait?", vbYesNo, "TowAdmin Database Locked") = MsgBoxResult.No Then
                                    AppendSB("No")

                                    'Do Not Proceed and Set Locked Fail 
                                    DBLockedProceed = False
                                    DBLocked = False
                                    DBLockedFail = True
                                Else
                                    AppendSB("Yes")
                                End If
                                'Reset Count
                                DBLockedRetry = 0
                                ProcessingPause = False
                            End If
                            If DBLockedProceed Then
                                AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                                DBLockedRetry += 1
                                While DBLockedPause
                                    'Do Nothing, Wait For Response
                                End While
                                DBLockedPause = True
                            End If
                        Else
                            AppendSB(Me.Name.ToString & ": Save QBPPE (2)")
                            AppendSB("Message: " & ex.Message)
                            AppendSB("Stack: " & ex.StackTrace)
                            LogGSB()
                            'Do Not Proceed and Set Locked Fail 
                            DBLockedProceed = False
                            DBLocked = False
                            DBLockedFail = True
                            ' The outer catch labeled "Save QBPPE (3)" reports this to the user.
                            Throw ex
                        End If
                    End Try
                Finally
                    'Close Database
                    OleDbConnection1.Close()
                End Try
            End While

            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch exTry As Exception
            AppendSB(Me.Name.ToString & ": Save QBPPE (3)")
            AppendSB("Message: " & exTry.Message)
            AppendSB("Stack: " & exTry.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & Chr(13) & Chr(10) & Chr(13) & Chr(10) & exTry.Message & Chr(13) & Chr(10) & exTry.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try

        If DBLockedProceed Then

        Else

        End If
    End Sub

#End Region

#Region " tbl_SECLOG "

    ''' <summary>
    ''' Copies the global pending security-log rows into DS_tbl_SECLOG1 and writes the changes
    ''' inside the lock-retry loop. With no pending rows the loop ends at once without touching the
    ''' database. The global pending rows are cleared only after the loop ended with DBLockedProceed
    ''' True.
    ''' </summary>
    Private Sub Save_tbl_SECLOG()
        'Setup Database Locked Trap
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            While DBLocked = True
                Try
                    Try
                        ' An empty pending table skips the whole save but still counts as success.
                        If GDS_tbl_SECLOG.tbl_SECLOG.Count > 0 Then
                            DS_tbl_SECLOG1.Merge(GDS_tbl_SECLOG)
                            Me.BindingContext(Me.DS_tbl_SECLOG1, "tbl_SECLOG").EndCurrentEdit()
                            Dim changedRecordsSecurity As DS_tbl_SECLOG = New DS_tbl_SECLOG
                            'Get Changed Records
                            changedRecordsSecurity = DS_tbl_SECLOG1.GetChanges()
                            If Not changedRecordsSecurity Is Nothing Then
                                'Save Records
                                Try
                                    Try
                                        ' A False result raises a "Database is in use" exception,
                                        ' which the DBException check below judges like any other
                                        ' error.
                                        If CheckDBConnection(True) Then
                                            'Open Connection
                                            If OleDbConnection1.State = Data.ConnectionState.Closed Then
                                                OleDbConnection1.Open()
                                            End If
                                            Me.DA_tbl_SECLOG.Update(changedRecordsSecurity)
                                            Me.DS_tbl_SECLOG1.Merge(changedRecordsSecurity)
                                            Me.DS_tbl_SECLOG1.AcceptChanges()
                                        Else
                                            Dim errorEx As New Exception("Database is in use; LocalStack:" & Me.Name & ": SaveDS")
                                            Throw errorEx
                                        End If
                                    Catch ex As Exception
                                        Throw ex
                                    End Try
                                Finally
                                    ' This only closes the connection when KeepDBConnectionOpen is
                                    ' False; the outer Finally does nothing.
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
                    Catch exTry As Exception
                        If DBException(exTry.Message.ToString) Then
                            'Locked Database Log
                            If DBLockedRetry >= 5 Then
                                AppendSB("Continue to Wait?")
                                ProcessingPause = True
                                If MsgBox("Database is still locked, do you wish to wait?", vbYesNo, "TowAdmin Database Locked") = MsgBoxResult.No Then
                                    AppendSB("No")

                                    'Do Not Proceed and Set Locked Fail 
                                    DBLockedProceed = False
                                    DBLocked = False
                                    DBLockedFail = True
                                Else
                                    AppendSB("Yes")
                                End If
                                'Reset Count
                                DBLockedRetry = 0
                                ProcessingPause = False
                            End If
                            If DBLockedProceed Then
                                AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                                DBLockedRetry += 1
                                While DBLockedPause
                                    'Do Nothing, Wait For Response
                                End While
                                DBLockedPause = True
                            End If
                        Else
                            AppendSB(Me.Name.ToString & ": Save_tbl_SECLOG")
                            AppendSB("Message: " & exTry.Message)
                            AppendSB("Stack: " & exTry.StackTrace)
                            LogGSB()
                            'Do Not Proceed and Set Locked Fail 
                            DBLockedProceed = False
                            DBLocked = False
                            DBLockedFail = True
                            Throw exTry
                        End If
                    End Try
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
            MsgBox("An error has been detected: " & Chr(13) & Chr(10) & Chr(13) & Chr(10) & ex.Message & Chr(13) & Chr(10) & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try

        ' Entries that were not saved stay in the global table, so a later save can still write
        ' them.
        If DBLockedProceed Then
            'Clear Now Saved Records
            GDS_tbl_SECLOG.tbl_SECLOG.Clear()
        Else

        End If
    End Sub

    ''' <summary>
    ''' Drops every pending security-log entry without saving it.
    ''' </summary>
    Private Sub Clear_tbl_SECLOG()
        'Set Clear Records
        GDS_tbl_SECLOG.tbl_SECLOG.Clear()
    End Sub

#End Region

#End Region

#Region " Events "
    Private Sub TRNPaymentsEdit_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Closed

    End Sub

#Region " Control Change "

    ''' <summary>
    ''' A typed amount recomputes base and tax without reloading the tax-rate table; nothing runs
    ''' while the form is loading.
    ''' </summary>
    Private Sub txtAmountPaid_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAmountPaid.TextChanged
        If SubFormLoading = False Then
            Me.TaxStatus(False)
        End If
    End Sub

    Private Sub chkTaxIncluded_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkTaxIncluded.CheckedChanged
        If SubFormLoading = False Then
            ' Toggling tax-included refills the tax-rate table before recomputing.
            Me.TaxStatus(True)
        End If
    End Sub

    Private Sub txtTaxRate_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTaxRate.TextChanged
        If SubFormLoading = False Then
            Me.TaxStatus(False)
        End If
    End Sub

    ''' <summary>
    ''' Shows the card type fields and moves focus to them when credit is checked, and hides them
    ''' otherwise.
    ''' </summary>
    Private Sub chkCredit_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkCredit.CheckedChanged
        If SubFormLoading = False Then
            If Me.chkCredit.Checked = True Then
                Me.lblType.Visible = True
                Me.txtCreditType.Visible = True
                Me.txtCreditType.Focus()
            Else
                Me.lblType.Visible = False
                Me.txtCreditType.Visible = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' After loading, unchecking deletes the existing queue row and checking adds one when none
    ''' exists. The save and reload below run on every change, loading included, so the queue table
    ''' reflects the checkbox at once.
    ''' </summary>
    Private Sub chkQBExport_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkQBExport.CheckedChanged
        'Has the Controls been Loaded?
        If SubFormLoading = False Then
            If Me.BindingContext(Me.DS_tbl_QB_PPE1, "tbl_QB_PPE").Count > 0 Then
                'Exists
                If Me.chkQBExport.Checked = False Then
                    'Mark for Delete
                    Me.DS_tbl_QB_PPE1.tbl_QB_PPE(0).Delete()
                End If
            Else
                'Does Not Exist
                If Me.chkQBExport.Checked = True Then
                    ' A new queue row takes the amount from txtAmountPaid. Empty text counts as 0;
                    ' non-numeric text makes CSng throw here.
                    Dim qbAmount As Single = 0
                    If Me.txtAmountPaid.Text <> "" Then
                        qbAmount = CSng(Me.txtAmountPaid.Text)
                    End If
                    ' The new row takes qbAmount, TRNSQLCriteria, the loaded payment's id, 0 and
                    ' "T". It needs a loaded payment row.
                    Me.DS_tbl_QB_PPE1.tbl_QB_PPE.Addtbl_QB_PPERow(qbAmount, TRNSQLCriteria, Me.DS_TRN_Payments_Edit1.tbl_PAYMENTS_TRANSPORT(0).PAYMENT_ID, 0, "T")
                End If
            End If
        End If

        WorkingBit = True
        XProcessCount = XProcessCount + 1
        Dim oX As ClassXProcessing
        oX = New ClassXProcessing(10)
        If XProcessCount <= 1 Then
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            oX.Start()
        End If

        ' The save writes the pending add or delete, then the reload refreshes the queue rows for
        ' this invoice and payment from the database.
        Call Save_tbl_QB_PPE()
        Call Load_tbl_QB_PPE(" WHERE QB_PPE_INVOICE = '" & DS_TRN_Payments_Edit1.tbl_PAYMENTS_TRANSPORT(0).INVOICE_NUMBER.ToString.Replace("'", "''") & "' AND QB_PPE_PAYMENT_ID = " & DS_TRN_Payments_Edit1.tbl_PAYMENTS_TRANSPORT(0).PAYMENT_ID)

        XProcessCount = XProcessCount - 1
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            oX = Nothing
            GC.Collect()
        End If

        LogGSB()
    End Sub

    ''' <summary>
    ''' Stores the base and tax label text before an amount edit, so the Leave handler can log what
    ''' changed.
    ''' </summary>
    Private Sub txtAmountPaid_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAmountPaid.Enter
        If SubFormLoading = False Then
            'Set Security Global
            SecurityOldValue2 = Me.lblBaseData.Text
            SecurityOldValue3 = Me.lblTaxData.Text
        End If
    End Sub

    Private Sub txtAmountPaid_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAmountPaid.Leave
        If SubFormLoading = False Then
            ' Compares the text as strings, so any textual difference counts as a change. For
            ' example, a base going from "100" to "92.59" queues a PAYMENT_BASE_AMOUNT entry with
            ' the old value 100. Queued entries are written by Save_tbl_SECLOG on update or
            ' dropped on cancel.
            If SecurityOldValue2 = Me.lblBaseData.Text Then
                'No Change
            Else
                SecurityNewValue = Me.lblBaseData.Text
                GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "PAYMENT_BASE_AMOUNT", SecurityNewValue, SecurityOldValue2, "tbl_PAYMENTS_TRANSPORT", TRNSQLCriteria)
            End If

            If SecurityOldValue3 = Me.lblTaxData.Text Then
                'No Change
            Else
                SecurityNewValue = Me.lblTaxData.Text
                GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "PAYMENT_TAX_PAID", SecurityNewValue, SecurityOldValue3, "tbl_PAYMENTS_TRANSPORT", TRNSQLCriteria)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same snapshot as txtAmountPaid_Enter, taken before the tax-included box can change the
    ''' amounts.
    ''' </summary>
    Private Sub chkTaxIncluded_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkTaxIncluded.GotFocus
        If SubFormLoading = False Then
            'Set Security Global
            SecurityOldValue2 = Me.lblBaseData.Text
            SecurityOldValue3 = Me.lblTaxData.Text
        End If
    End Sub

    ''' <summary>
    ''' Logs base and tax changes caused by toggling tax-included, using the same rules as
    ''' txtAmountPaid_Leave.
    ''' </summary>
    Private Sub chkTaxIncluded_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkTaxIncluded.LostFocus
        If SubFormLoading = False Then
            If SecurityOldValue2 = Me.lblBaseData.Text Then
                'No Change
            Else
                SecurityNewValue = Me.lblBaseData.Text
                GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "PAYMENT_BASE_AMOUNT", SecurityNewValue, SecurityOldValue2, "tbl_PAYMENTS_TRANSPORT", TRNSQLCriteria)
            End If

            If SecurityOldValue3 = Me.lblTaxData.Text Then
                'No Change
            Else
                SecurityNewValue = Me.lblTaxData.Text
                GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "PAYMENT_TAX_PAID", SecurityNewValue, SecurityOldValue3, "tbl_PAYMENTS_TRANSPORT", TRNSQLCriteria)
            End If

        End If

    End Sub

#End Region

#End Region

End Class
