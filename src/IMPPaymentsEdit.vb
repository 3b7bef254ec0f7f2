' Edits one impound payment. On load it reads the payment row selected by RowID, the company tax
' rate, and the impound row for IMPSQLCriteria, then fills the controls and derives amount paid
' and tax rate. On Update it fills blank fields, writes a security log entry and the payment, then
' the impound data, and always closes the form. Each database step runs in the same lock-retry
' loop, which is driven by the shared flags DBLocked, DBLockedRetry, DBLockedProceed, DBLockedFail
' and DBLockedPause. XProcessCount and WorkingBit track the progress display across nested jobs.
Imports System.Data.OleDb
Imports System.Text
Partial Public Class IMPPaymentsEdit
    Inherits System.Windows.Forms.Form

#Region "Local Constants and Variables"
#End Region

#Region "Load"
    ''' <summary>
    ''' Loads in two phases, each inside a lock-retry loop: the payment row first, then the tax rate
    ''' and impound rows. The controls are filled only when both phases succeed and a payment row
    ''' exists. Any failure sets DBLockedFail, and the form then closes at the end of this handler.
    ''' </summary>
    Private Sub IMPPaymentsEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Set form loading bit
        SubFormLoading = True
        DatePickerFormats(Me)

        'Set working bit true
        WorkingBit = True

        'Start processing class
        XProcessCount += 1
        ' A progress object is created on every call, but it is started only when this is the
        ' outermost job. For example, XProcessCount going from 0 to 1 starts it, while going from
        ' 1 to 2 leaves the running one alone.
        Dim XProcessingAlternate As New ClassXProcessing(10)
        'Start working progress
        If XProcessCount <= 1 Then
            'Max of 100
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            XProcessingAlternate.Start()
        End If

        'Connect
        OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, gvUseArchive)

        'Setup Queries
        OleDbSelectCommand1.CommandText = "SELECT PAYMENT_ID, INVOICE_NUMBER, PAYMENT_DATE, PAYMENT_BASE_AMOUNT, PAYMENT_TAX_PAID, PAYMENT_CASH, PAYMENT_CHECK, PAYMENT_CHECK_NAME, PAYMENT_CHECK_NUMBER, PAYMENT_CREDIT_CARD, PAYMENT_CREDIT_CARD_TYPE, PAYMENT_CREDIT_CARD_NAME " & _
                                          "FROM tbl_PAYMENTS_IMPOUND " & _
                                          "WHERE PAYMENT_ID = ?"
        ' OleDb binds "?" placeholders by position, so old parameters are cleared first. Otherwise
        ' a reused command would carry an extra parameter.
        OleDbSelectCommand1.Parameters.Clear()
        OleDbSelectCommand1.Parameters.AddWithValue("PAYMENT_ID", RowID)

        ' The impound row is found by IMPSQLCriteria, not by the INVOICE_NUMBER read from the
        ' payment row.
        DA_IMP_Deposit.SelectCommand.CommandText = "SELECT PAYMENT_DEPOSIT, INVOICE_NUMBER, RO_NAME, LO_NAME, SO_NAME, RELEASE_NAME, AUCTION_NAME, REMOVE_INVENTORY FROM tbl_IMPOUNDS " & _
                                                    "WHERE INVOICE_NUMBER = ?"
        DA_IMP_Deposit.SelectCommand.Parameters.Clear()
        DA_IMP_Deposit.SelectCommand.Parameters.AddWithValue("INVOICE_NUMBER", IMPSQLCriteria)

        'Load DB Content
        Try
            ' Sets the flags for a fresh attempt. DBLockedRetry counts lock failures since the
            ' last prompt, DBLocked keeps the loop running, and DBLockedProceed goes False once
            ' the user gives up or a non-lock error occurs.
            DBLockedRetry = 0 : DBLockedProceed = True : DBLocked = True : DBLockedFail = False
            ' The loop ends on success, on a "No" at the prompt, or when the error is rethrown.
            Do While DBLocked
                Try
                    LoadDataSet()
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
                Catch ex As Exception
                    ' Only messages that DBException accepts as lock errors are retried. Every
                    ' other error is logged and rethrown.
                    If DBException(ex.Message.ToString) = True Then
                        ' Trace: failures 1 to 5 raise the counter from 0 to 5 and print "Retry 1
                        ' of 5" through "Retry 5 of 5". Failure 6 sees 5 and prompts. After a Yes
                        ' the counter restarts at 0, so the next prompt comes after five more
                        ' failures.
                        If Not DBLockedRetry < 5 Then 'more than 5 retrys, ask to continue
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            Dim LockedResponse As Integer = MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked")
                            If LockedResponse = vbNo Then
                                AppendSB("No")
                                ' Answering No clears DBLocked, which ends the loop. It also
                                ' clears DBLockedProceed, so the wait below is skipped and the
                                ' second phase never runs.
                                DBLockedProceed = False : DBLocked = False : DBLockedFail = True
                            Else
                                AppendSB("Yes")
                            End If
                            DBLockedRetry = 0
                            ProcessingPause = False
                        End If
                        If DBLockedProceed = True Then
                            AppendSB("Database is Locked, Retry " & CStr(DBLockedRetry + 1) & " of 5 in One Moment...")
                            DBLockedRetry = DBLockedRetry + 1
                            ' The body of this loop is empty, so it ends only when code elsewhere
                            ' sets DBLockedPause to False. The flag is then re-armed to True for
                            ' the next wait.
                            Do While DBLockedPause
                            Loop
                            DBLockedPause = True
                        End If
                    Else
                        ' Non-lock errors are logged here and then rethrown, so the outer Catch
                        ' shows them to the user. DBLockedProceed is already False at that point.
                        AppendSB(Me.Name.ToString & ": Load (1)") : AppendSB("Message: " & ex.Message) : AppendSB("Stack: " & ex.StackTrace) : LogGSB() : DBLockedProceed = False : DBLocked = False : DBLockedFail = True
                        Throw ex
                    End If
                End Try
            Loop
            ' Puts the flags back to their idle values so that the next loop starts with DBLocked
            ' and DBLockedPause True and a retry count of 0.
            DBLocked = True : DBLockedPause = True : DBLockedRetry = 0
        Catch ex As Exception
            ' This block is reached by the rethrow above. The message box is shown while both
            ' pause flags are held True.
            AppendSB(Me.Name.ToString & ": Load (2)") : AppendSB("Message: " & ex.Message) : AppendSB("Stack: " & ex.StackTrace) : LogGSB() : ProcessingPause = True : SplashPause = True : MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error") : SplashPause = False : ProcessingPause = False
        End Try
        ' The tax rate and impound rows are read only after the payment load went through.
        If DBLockedProceed = True Then
            'Data base was ok
            'Load tax rate and Deposit Info
            Try
                ' The connection is opened only if it is closed, and the Finally block closes it
                ' whatever the outcome.
                If OleDbConnection1.State = ConnectionState.Closed Then
                    OleDbConnection1.Open()
                End If

                ' Same retry scheme as the first phase, applied to both Fill calls together.
                DBLockedRetry = 0 : DBLockedProceed = True : DBLocked = True : DBLockedFail = False
                Do While DBLocked
                    Try
                        ' Both tables must load in the same attempt. A lock on the second Fill
                        ' retries both, so the first table is cleared before each attempt.
                        DS_Tax_Rate1.Clear()
                        DA_Tax_Rate.Fill(DS_Tax_Rate1)
                        DA_IMP_Deposit.Fill(DS_IMP_Deposit1)
                        If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                        DBLocked = False
                    Catch ex2 As Exception
                        If DBException(ex2.Message.ToString) = True Then
                            If Not DBLockedRetry < 5 Then 'more than 5 retrys, ask to continue
                                AppendSB("Continue to Wait?")
                                ProcessingPause = True
                                Dim LockedResponse As Integer = MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked")
                                If LockedResponse = vbNo Then
                                    AppendSB("No")
                                    DBLockedProceed = False : DBLocked = False : DBLockedFail = True
                                Else
                                    AppendSB("Yes")
                                End If
                                DBLockedRetry = 0
                                ProcessingPause = False
                            End If
                            If DBLockedProceed = True Then
                                AppendSB("Database is Locked, Retry " & CStr(DBLockedRetry + 1) & " of 5 in One Moment...")
                                DBLockedRetry = DBLockedRetry + 1
                                Do While DBLockedPause
                                Loop
                                DBLockedPause = True
                            End If
                        Else
                            AppendSB(Me.Name.ToString & ": Load (3)") : AppendSB("Message: " & ex2.Message) : AppendSB("Stack: " & ex2.StackTrace) : LogGSB() : DBLockedProceed = False : DBLocked = False : DBLockedFail = True
                            Throw ex2
                        End If
                    End Try
                Loop
                DBLocked = True : DBLockedPause = True : DBLockedRetry = 0

            Catch ex3 As Exception
                ' A failure here clears DBLockedProceed and sets DBLockedFail. The controls are
                ' then not filled, and the form closes at the end.
                AppendSB(Me.Name.ToString & ": Load (4)") : AppendSB("Message: " & ex3.Message) : AppendSB("Stack: " & ex3.StackTrace) : LogGSB() : ProcessingPause = True : SplashPause = True : MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex3.Message & vbCrLf & ex3.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error") : SplashPause = False : ProcessingPause = False : DBLockedProceed = False : DBLockedFail = True
            Finally
                OleDbConnection1.Close()
            End Try

            'Update successful
            If DBLockedProceed = True AndAlso DS_IMP_Payments_Edit1.tbl_PAYMENTS_IMPOUND.Rows.Count > 0 Then

                'Selections
                BindLists(Me)
                ' Runs after BindLists so that the company combo already has its items when the
                ' current company is picked.
                ComboSelect()

                'fill vars from database
                FillControls()

                'QB_PPE
                Load_tbl_QB_PPE(" WHERE QB_PPE_INVOICE = '" & DS_IMP_Payments_Edit1.tbl_PAYMENTS_IMPOUND.Item(0).INVOICE_NUMBER.ToString.Replace("'", "''") & "' AND QB_PPE_PAYMENT_ID = " & DS_IMP_Payments_Edit1.tbl_PAYMENTS_IMPOUND.Item(0).PAYMENT_ID)

                'QB Export
                If Me.BindingContext(DS_tbl_QB_PPE1, "tbl_QB_PPE").Count > 0 Then
                    ' The export box is ticked when a QB_PPE row exists for this invoice and
                    ' payment ID.
                    chkQBExport.Checked = True
                Else
                    chkQBExport.Checked = False
                End If

                'Security

                If Security_Activate = True Then
                    ' With security active but not advanced, the check name is always locked. The
                    ' Update button is disabled only when impound editing is also not allowed.
                    If Security_Advanced = False Then
                        txtCheckName.Enabled = False
                        If Security_Impound_Edit = False Then btnUpdate.Enabled = False
                    End If
                End If

            Else
                ' Reached when the second phase failed or no payment row matched RowID. The form
                ' closes below.
                DBLockedFail = True
                '            Database Connection Error          '

                'SUB ERROR STOP

            End If
        Else
            '                  Database ConnectionError             '

            'SUB ERROR STOP

        End If

        'Clear event holding
        XProcessCount -= 1
        ' Only the job that brings the counter to zero clears the working state. The "<= 0" test
        ' also clamps a counter that has gone negative back to 0.
        If XProcessCount <= 0 Then
            'Kill
            XProcessCount = 0 : WorkingBit = False : XProcessingAlternate = Nothing : GC.Collect()
        End If
        ' The loading flags are cleared before any close, so close-time handlers do not see the
        ' form as still loading.
        SubFormLoading = False : NoEvents = False

        ' The close waits until the counter cleanup has run, so a failed load does not leave the
        ' progress state raised.
        If DBLockedFail = True Then
            Me.Close()
        End If
    End Sub

#End Region

#Region "Button Clicks"
    ''' <summary>
    ''' Saves in order: blank fields are filled, the security log and the payment are written in one
    ''' retry loop, and the impound data in a second loop. The form closes at the end even after a
    ''' failure, once a warning has been shown.
    ''' </summary>
    Private Sub btnUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdate.Click

        'Prevent Continued Input
        btnUpdate.Focus()

        'Start working progress
        '          Start working icon             '
        WorkingBit = True

        'Start processing class
        XProcessCount += 1
        ' Same progress handling as on load: a nested update does not start a second display.
        Dim XProcessingAlternate As New ClassXProcessing(10)
        'Start working progress
        If XProcessCount <= 1 Then
            'Max of 100
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            XProcessingAlternate.Start()
        End If

        'Update the dataset first
        NoNulls() '(Cancels If Data Not all filled in. If All Data is fine continue with return.)

        'Fill dataset
        UpdateDBControls()

        Try
            DBLockedRetry = 0 : DBLockedProceed = True : DBLocked = True : DBLockedFail = False
            ' Local to this click, so each Update press writes the security log at most once,
            ' however many lock retries follow.
            Dim SecLogSaved As Boolean = False
            Do While DBLocked
                Try

                    KeepDBConnectionOpen = False

                    'SECLOG
                    ' Saved on the first pass only, so a lock retry does not reset the retry count.
                    ' The payment is written only when that save was not abandoned.
                    If Not SecLogSaved Then Save_tbl_SECLOG() : SecLogSaved = True
                    ' Exit Do skips the payment write. DBLockedProceed stays False, so the impound
                    ' phase is skipped and the lock-failure message is shown.
                    If Not DBLockedProceed Then Exit Do

                    ' Runs only after the security log step, and it is retried on its own when a
                    ' lock occurs.
                    UpdateDataSet()
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
                Catch ex As Exception
                    If DBException(ex.Message.ToString) = True Then
                        If Not DBLockedRetry < 5 Then 'more than 5 retrys, ask to continue
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            Dim LockedResponse As Integer = MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked")
                            If LockedResponse = vbNo Then
                                AppendSB("No")
                                DBLockedProceed = False : DBLocked = False : DBLockedFail = True
                            Else
                                AppendSB("Yes")
                            End If
                            DBLockedRetry = 0
                            ProcessingPause = False
                        End If
                        If DBLockedProceed = True Then
                            AppendSB("Database is Locked, Retry " & CStr(DBLockedRetry + 1) & " of 5 in One Moment...")
                            DBLockedRetry = DBLockedRetry + 1
                            Do While DBLockedPause
                            Loop
                            DBLockedPause = True
                        End If
                    Else
                        ' Unlike on load, the error is not rethrown. Exit Try leaves the block
                        ' without the error box, and the user sees the lock-failure message below
                        ' instead.
                        AppendSB(Me.Name.ToString & ": Update (1)") : AppendSB("Message: " & ex.Message) : AppendSB("Stack: " & ex.StackTrace) : LogGSB() : DBLockedProceed = False : DBLocked = False : DBLockedFail = True
                        Exit Try
                    End If
                End Try
            Loop
            DBLocked = True : DBLockedPause = True : DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Update (2)") : AppendSB("Message: " & ex.Message) : AppendSB("Stack: " & ex.StackTrace) : LogGSB() : ProcessingPause = True : SplashPause = True : MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error") : SplashPause = False : ProcessingPause = False
        End Try
        ' The impound update runs only when the payment write succeeded.
        If DBLockedProceed = True Then
            Try
                DBLockedRetry = 0 : DBLockedProceed = True : DBLocked = True : DBLockedFail = False
                Do While DBLocked
                    Try
                        ' Retried with the same prompt-every-five-failures scheme as the payment
                        ' write.
                        UpdateImpoundDataSet()
                        If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                        DBLocked = False
                    Catch ex2 As Exception
                        If DBException(ex2.Message.ToString) = True Then
                            If Not DBLockedRetry < 5 Then 'more than 5 retrys, ask to continue
                                AppendSB("Continue to Wait?")
                                ProcessingPause = True
                                Dim LockedResponse As Integer = MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked")
                                If LockedResponse = vbNo Then
                                    AppendSB("No")
                                    DBLockedProceed = False : DBLocked = False : DBLockedFail = True
                                Else
                                    AppendSB("Yes")
                                End If
                                DBLockedRetry = 0
                                ProcessingPause = False
                            End If
                            If DBLockedProceed = True Then
                                AppendSB("Database is Locked, Retry " & CStr(DBLockedRetry + 1) & " of 5 in One Moment...")
                                DBLockedRetry = DBLockedRetry + 1
                                Do While DBLockedPause
                                Loop
                                DBLockedPause = True
                            End If
                        Else
                            ' A non-lock error ends this phase the same way as the payment phase:
                            ' logged, then reported through the lock-failure message.
                            AppendSB(Me.Name.ToString & ": Update (3)") : AppendSB("Message: " & ex2.Message) : AppendSB("Stack: " & ex2.StackTrace) : LogGSB() : DBLockedProceed = False : DBLocked = False : DBLockedFail = True
                            Exit Try
                        End If
                    End Try
                Loop
                DBLocked = True : DBLockedPause = True : DBLockedRetry = 0
            Catch ex As Exception
                AppendSB(Me.Name.ToString & ": Update (4)") : AppendSB("Message: " & ex.Message) : AppendSB("Stack: " & ex.StackTrace) : LogGSB() : ProcessingPause = True : SplashPause = True : MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error") : SplashPause = False : ProcessingPause = False
            End Try

            'Update successful
            If DBLockedProceed = True Then

            Else
                'Locking ERROR
                ProcessingPause = True
                ' Shown for any failure in the impound phase, including non-lock errors. The
                ' payment itself may already have been written by then.
                MsgBox("A Database Lock was Encountered While Updating the Database, Database Updates may NOT have been Saved.", MsgBoxStyle.OkOnly, "Update Database Failed")
                ProcessingPause = False
                AppendSB("Load Dataset Failed")

                'SUB ERROR STOP

            End If
        Else
            'Locking ERROR
            ProcessingPause = True
            ' Shown when the security log or payment step was abandoned or hit a non-lock error,
            ' so nothing after it ran.
            MsgBox("A Database Lock was Encountered While Updating the Database, Database Updates may NOT have been Saved.", MsgBoxStyle.OkOnly, "Update Database Failed")
            ProcessingPause = False
            AppendSB("Load Dataset Failed")

            'SUB ERROR STOP

        End If

        'Clear event holding
        XProcessCount -= 1
        ' Same counter cleanup as on load. The form then closes whether or not the save succeeded.
        If XProcessCount <= 0 Then
            'Kill
            XProcessCount = 0 : WorkingBit = False : XProcessingAlternate = Nothing : GC.Collect()
        End If

        'Form Close
        Me.Close()
    End Sub
    ''' <summary>
    ''' Removes the security log record, then discards pending edits to the payment dataset before
    ''' closing. The impound dataset is not rolled back here.
    ''' </summary>
    Private Sub btnCancelAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancelAll.Click

        '           DELETE SECLOG RECORD          '
        Clear_tbl_SECLOG()

        'Close Form
        DS_IMP_Payments_Edit1.RejectChanges()
        Me.Close()

    End Sub
    ''' <summary>
    ''' Copies a name from the loaded impound row into the credit card name. Nothing happens when no
    ''' impound row was loaded. The LO, release and auction buttons below work the same way.
    ''' </summary>
    Private Sub btnUseRO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUseRO.Click
        If Me.BindingContext(DS_IMP_Deposit1, "tbl_IMPOUNDS").Count > 0 Then
            txtCreditName.Text = DS_IMP_Deposit1.tbl_IMPOUNDS.Item(0).RO_NAME.ToString
        End If
    End Sub
    Private Sub btnUseLO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUseLO.Click
        If Me.BindingContext(DS_IMP_Deposit1, "tbl_IMPOUNDS").Count > 0 Then
            txtCreditName.Text = DS_IMP_Deposit1.tbl_IMPOUNDS.Item(0).LO_NAME.ToString
        End If
    End Sub
    Private Sub btnUseRelease_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUseRelease.Click
        If Me.BindingContext(DS_IMP_Deposit1, "tbl_IMPOUNDS").Count > 0 Then
            txtCreditName.Text = DS_IMP_Deposit1.tbl_IMPOUNDS.Item(0).RELEASE_NAME.ToString
        End If
    End Sub
    Private Sub btnUseAuction_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUseAuction.Click
        If Me.BindingContext(DS_IMP_Deposit1, "tbl_IMPOUNDS").Count > 0 Then
            txtCreditName.Text = DS_IMP_Deposit1.tbl_IMPOUNDS.Item(0).AUCTION_NAME.ToString
        End If
    End Sub

#End Region

#Region "Fillers"
    ''' <summary>
    ''' Builds the heading from the invoice label. For example, "1234" becomes "Invoice #1234".
    ''' </summary>
    Private Sub DataStringBuilder()
        Dim SB As StringBuilder = New StringBuilder
        SB.Remove(0, SB.Length)
        SB.Insert(0, "Invoice #" & lblInvoiceNumberData.Text)
        lblInvoiceNumber.Text = SB.ToString
    End Sub
    ''' <summary>
    ''' Selects the company matching CurrentCo. An empty list leaves the selection unchanged.
    ''' </summary>
    Private Sub ComboSelect()
        Dim CIndex As Integer = 1

        'Combos
        If cboCompanyName.Items.Count = 0 Then Exit Sub
        cboCompanyName.SelectedIndex = 0
        ' Steps from index 0 until the text matches CurrentCo. When there is no match, it stops on
        ' the last item, since CIndex reaches Count at index Count - 1.
        Do Until cboCompanyName.Text = CurrentCo Or CIndex = cboCompanyName.Items.Count
            cboCompanyName.SelectedIndex += 1
            CIndex += 1
        Loop
        CIndex = 1
    End Sub
    ''' <summary>
    ''' Needs a payment row at index 0, and needs a tax-rate row whenever the base is not positive.
    ''' Amount paid is derived as base plus tax. Then TaxStatus(False) splits that amount back into
    ''' base and tax, using the box and rate set here.
    ''' </summary>
    Private Sub FillControls()
        ' Under Mono the bound label may keep its designer text; the save writes it back.
        lblInvoiceNumberData.Text = DS_IMP_Payments_Edit1.tbl_PAYMENTS_IMPOUND(0).INVOICE_NUMBER
        'fixes tax in rate
        If lblTaxData.Text = "0" Then
            chkTaxIncluded.Checked = False
        Else
            chkTaxIncluded.Checked = True
        End If

        'Missing Values from datasets
        'Amount Paid
        Dim TaxReportBase As Double
        Dim TaxReportTax As Double
        Dim TaxReportTotal As Double

        ' CDbl throws on blank or non-numeric label text. FillControls has no handler for this.
        TaxReportBase = CDbl(lblBaseData.Text)
        TaxReportTax = CDbl(lblTaxData.Text)

        TaxReportTotal = TaxReportBase + TaxReportTax
        txtAmountPaid.Text = CStr(TaxReportTotal)
        'Tax Rate
        If CDbl(FormatNumber(lblBaseData.Text)) > 0 Then
            ' Example: base 100 and tax 8.25 give an amount of 108.25 and a rate of 8.25.
            txtTaxRate.Text = FormatNumber((CDbl(lblTaxData.Text) / CDbl((lblBaseData.Text)) * 100), 2)
        Else
            ' With a zero base, the company rate is used. If the tax was "0", the box is unticked
            ' and TaxStatus then resets the rate to 0.
            txtTaxRate.Text = DS_Tax_Rate1.tbl_COMPANY_INFO.Item(0).TAX_RATE.ToString
        End If

        'Cash
        chkCash.Checked = CBool(lblCashData.Text)
        'Check
        chkCheck.Checked = CBool(lblCheckData.Text)
        'Credit
        chkCredit.Checked = CBool(lblCreditData.Text)
        ' The credit type fields are only ever shown here, never hidden.
        If chkCredit.Checked = True Then
            lblType.Visible = True
            txtCreditType.Visible = True
        End If

        'Sync tax status
        TaxStatus(False)

        'Number formats
        DataStringBuilder()

    End Sub
    ''' <summary>
    ''' Treats the amount paid as including tax. For example, 108.25 at 8.25% gives a base of 100
    ''' and a tax of 8.25. With tax not included, the base equals the amount and both tax and rate
    ''' are 0. A blank amount or rate counts as 0.
    ''' </summary>
    Private Sub TaxStatus(ByVal Reload As Boolean)
        Dim Amount As Double
        Dim TaxRate As Double
        Dim Untaxed As Double

        If Reload = True Then
            Try
                If OleDbConnection1.State = ConnectionState.Closed Then
                    OleDbConnection1.Open()
                End If
                DS_Tax_Rate1.Clear()
                DA_Tax_Rate.Fill(DS_Tax_Rate1)
            Catch ex As Exception
                ' A failed reload sets the shared lock flags to the failed state. Later checks of
                ' DBLockedProceed will see that.
                AppendSB(Me.Name.ToString & ": TaxStatus") : AppendSB("Message: " & ex.Message) : AppendSB("Stack: " & ex.StackTrace) : LogGSB() : DBLockedProceed = False : DBLocked = False : DBLockedFail = True
            Finally
                OleDbConnection1.Close()
            End Try
        End If

        'Reload
        Try
            If chkTaxIncluded.Checked = True Then
                If txtAmountPaid.Text = "" Then
                    Amount = 0
                Else
                    Amount = CDbl(txtAmountPaid.Text)
                End If
                If txtTaxRate.Text = "" Then
                    TaxRate = 0
                Else
                    TaxRate = CDbl(txtTaxRate.Text)
                End If

                ' A rate of -100 makes the divisor 0. Double division then gives Infinity, or NaN
                ' when the amount is 0, rather than an exception.
                Untaxed = Amount / (TaxRate / 100 + 1)

                lblBaseData.Text = CStr(Untaxed)
                ' The tax is the difference between the amount and the base, so base plus tax
                ' always adds back up to the amount entered.
                lblTaxData.Text = CStr(Amount - Untaxed)
            Else
                If txtAmountPaid.Text = "" Then
                    Amount = 0
                Else
                    Amount = CDbl(txtAmountPaid.Text)
                End If
                ' The rate box is forced to 0 so that it agrees with the unticked tax box.
                txtTaxRate.Text = CStr(0)
                TaxRate = 0
                Untaxed = Amount

                lblBaseData.Text = CStr(Untaxed)
                lblTaxData.Text = CStr(0)
            End If
            ' Both labels are formatted with the current culture's currency format, while the raw
            ' values stay in the data labels.
            lblBase.Text = FormatCurrency(lblBaseData.Text)
            lblTax.Text = FormatCurrency(lblTaxData.Text)

        Catch
            ' Any conversion failure lands here. If the amount fails to convert, the base and tax
            ' labels keep their earlier values.
            MsgBox("Non numeric data entered!")
        End Try
    End Sub
#End Region

#Region "No Nulls"
    ''' <summary>
    ''' Blank text fields get "." and blank amounts get "0" before the save. NoEvents is held True
    ''' during the changes and then restored to its earlier value, so a caller that had already set
    ''' it keeps it.
    ''' </summary>
    Private Sub NoNulls()
        Dim NoE As Boolean = NoEvents
        NoEvents = True

        If txtCheckName.Text = "" Then
            txtCheckName.Text = "."
        End If
        If txtCheckNumber.Text = "" Then
            txtCheckNumber.Text = "."
        End If
        If txtCreditName.Text = "" Then
            txtCreditName.Text = "."
        End If
        ' The credit type field is shown before the save whatever the payment type, so its
        ' filled-in value is visible.
        txtCreditType.Visible = True
        If txtCreditType.Text = "" Then
            txtCreditType.Text = "."
        End If
        If lblTaxData.Text = "" Then
            lblTaxData.Text = CStr(0)
        End If
        If lblBaseData.Text = "" Then
            lblBaseData.Text = CStr(0)
        End If

        NoEvents = NoE
    End Sub
#End Region

End Class
