' Load handler that prepares an impound-payment entry form for one invoice. It points the
' connection and three queries at the quoted invoice number, then fills the tax-rate and deposit
' datasets inside a retry loop that waits out database locks and, after five retries, asks the
' user whether to keep waiting. If loading may proceed, it binds lists, fills controls and applies
' state and security rules. For one specific company name it instead looks for an unfinalized
' external payment and shows it in disabled controls. A shared XProcessCount counter brackets the
' whole load, and a failed load closes the form at the end.
Partial Public Class IMPPaymentsAdd
    Inherits System.Windows.Forms.Form

    Private Sub IMPPaymentsAdd_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SubFormLoading = True
        WorkingBit = True
        ' XProcessCount counts nested loads, and only the outermost one resets splash progress and
        ' calls XP.Start. For example, 0 becomes 1 and starts it, while a nested load going from 1
        ' to 2 skips it; the decrement near the end undoes this.
        XProcessCount = XProcessCount + 1
        Dim XP As New ClassXProcessing(10)
        If XProcessCount <= 1 Then
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            XP.Start()
        End If
        ' Doubling single quotes lets a value such as O'NEIL sit inside the quoted SQL literals
        ' below; every invoice filter in this handler reuses this value.
        Dim sqlInvoiceNumber As String = Replace(varInvoiceNumber, "'", "''")
        ' gvUseArchive is passed through, so the same form can read from the archive database.
        OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, gvUseArchive)
        OleDbSelectCommand1.CommandText = "SELECT " & FieldList_tbl_PAYMENTS_IMPOUND() & " FROM tbl_PAYMENTS_IMPOUND WHERE INVOICE_NUMBER = '" & sqlInvoiceNumber & "'"
        DA_IMP_Deposit.SelectCommand.CommandText = "SELECT PAYMENT_DEPOSIT, INVOICE_NUMBER, RO_NAME, LO_NAME, SO_NAME, RELEASE_NAME, AUCTION_NAME, REMOVE_INVENTORY FROM tbl_IMPOUNDS WHERE INVOICE_NUMBER = '" & sqlInvoiceNumber & "'"
        DA_Tax_Rate.SelectCommand.CommandText = ("SELECT COMPANY_NAME, TAX_RATE FROM tbl_COMPANY_INFO WHERE COMPANY_NAME = '" & SQLStringPrepSQL(varCompanyName)) & "'"
        Try
            ' Opened only if closed; the Finally block closes it on every path.
            If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
            ' DBLocked keeps the retry loop running, DBLockedProceed gates the rest of the load,
            ' and DBLockedFail makes the handler close the form at the end.
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            While DBLocked
                Try
                    ' Both fills share one Try, so a lock on either repeats both.
                    DA_Tax_Rate.Fill(DS_Tax_Rate1)
                    DA_IMP_Deposit.Fill(DS_IMP_Deposit1)
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
                Catch V1 As Exception
                    If DBException(V1.Message.ToString) Then
                        ' The counter runs 0 to 4 and logs "Retry 1 of 5" through "Retry 5 of 5";
                        ' the sixth lock in a row prompts the user. Yes resets the count for five
                        ' more tries, and No ends the loop as a failure.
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
                            ' Waits while DBLockedPause is True and sets it True again afterwards;
                            ' this handler never clears it, so each wait ends only when it is
                            ' cleared outside this method.
                            While DBLockedPause
                            End While
                            DBLockedPause = True
                        End If
                    Else
                        ' A non-lock error is logged, marked as failed and rethrown to the outer
                        ' Catch, which shows it to the user.
                        AppendSB(Me.Name.ToString & ": Load (1)")
                        AppendSB("Message: " & V1.Message)
                        AppendSB("Stack: " & V1.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw V1
                    End If
                End Try
            End While
            ' Leaves the lock flags at their idle values for the next database access.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch V2 As Exception
            AppendSB(Me.Name.ToString & ": Load (2)")
            AppendSB("Message: " & V2.Message)
            AppendSB("Stack: " & V2.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine & V2.Message & vbNewLine & V2.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString() & " Error")
            SplashPause = False
            ProcessingPause = False
        Finally
            OleDbConnection1.Close()
        End Try

        ' Skipped when the user declined to wait or an error was rethrown, because both set
        ' DBLockedProceed to False.
        If DBLockedProceed Then
            BindLists(Me)
            ComboSelect()
            ' Every company except the special one starts a new payment before the controls are
            ' filled.
            If CompanyName1 <> "SAMPLE MUNICIPAL IMPOUND DIVISION" Then NewPayment()
            FillControls()
            ' Once a deposit is recorded as checked, the box cannot be unchecked.
            If chkDeposit.Checked Then chkDeposit.Enabled = False
            ' Only WA shows the deposit option; every other state hides it.
            Select Case StateName
                Case "CA", "FL", "IN", "TX" : chkDeposit.Visible = False
                Case "WA" : chkDeposit.Visible = True
                Case Else : chkDeposit.Visible = False
            End Select
            ' With security active but no advanced rights, the check name is locked to the user's
            ' alias, and saving is also disabled without impound-add permission.
            If Security_Activate Then
                If Not Security_Advanced Then
                    txtCheckName.Text = Security_Alias
                    txtCheckName.Enabled = False
                    If Not Security_Impound_Add Then btnUpdate.Enabled = False
                End If
            End If
        End If

        ' Runs whether or not the load proceeded; the buttons are moved and widened for the
        ' finalize workflow.
        If CompanyName1 = "SAMPLE MUNICIPAL IMPOUND DIVISION" Then
            btnCancelAll.Location = New Point(208, 222)
            btnUpdate.Location = New Point(288, 222)
            btnUpdate.Size = New Size(155, 26)
            Dim varWhere As String
            ' MDE compares PAYMENT_EXT_CANCEL to a bare FALSE, SQL compares it to the string
            ' 'FALSE', and any other type uses the MDE form.
            Select Case SQL_DatabaseType
                Case "MDE" : varWhere = " WHERE ((INVOICE_NUMBER = '" & sqlInvoiceNumber & "') AND (PAYMENT_PID = 0) AND (PAYMENT_EXT_CANCEL = FALSE))"
                Case "SQL" : varWhere = " WHERE ((INVOICE_NUMBER = '" & sqlInvoiceNumber & "') AND (PAYMENT_PID = 0) AND (PAYMENT_EXT_CANCEL = 'FALSE'))"
                Case Else : varWhere = " WHERE ((INVOICE_NUMBER = '" & sqlInvoiceNumber & "') AND (PAYMENT_PID = 0) AND (PAYMENT_EXT_CANCEL = FALSE))"
            End Select
            ' Any positive count means a pending external payment exists, and only row 0 is read.
            If Load_tbl_PAYMENTS_EXTERNAL(varWhere) > 0 Then
                ProcessingPause = True
                SplashPause = True
                ' A positive PAYMENT_EXT_ID marks the payment as completed rather than merely
                ' submitted.
                If DS_tbl_PAYMENTS_EXTERNAL1.tbl_PAYMENTS_EXTERNAL(0).PAYMENT_EXT_ID > 0 Then
                    MsgBox("A completed payment has been detected, but it has not been finalized (recognized by the Tow Administrator). Click the Finalize Payment button to apply the completed payment to the invoice.", MsgBoxStyle.OkOnly, "Apply Payment")
                Else
                    MsgBox("A payment has been submitted for processing but it has not been completed. Complete the transaction from your payment processing system then return and click the Finalize Payment button.", MsgBoxStyle.OkOnly, "Apply Payment")
                End If
                SplashPause = False
                ProcessingPause = False
                ' The amount paid shows base plus tax. For example, 100.00 base and 8.25 tax
                ' display as $108.25 in the current culture's currency format.
                txtAmountPaid.Text = FormatCurrency(DS_tbl_PAYMENTS_EXTERNAL1.tbl_PAYMENTS_EXTERNAL(0).PAYMENT_BASE_AMOUNT + DS_tbl_PAYMENTS_EXTERNAL1.tbl_PAYMENTS_EXTERNAL(0).PAYMENT_TAX_PAID)
                lblBase.Text = FormatCurrency(DS_tbl_PAYMENTS_EXTERNAL1.tbl_PAYMENTS_EXTERNAL(0).PAYMENT_BASE_AMOUNT)
                lblTax.Text = FormatCurrency(DS_tbl_PAYMENTS_EXTERNAL1.tbl_PAYMENTS_EXTERNAL(0).PAYMENT_TAX_PAID)
                dtpDate.Text = DS_tbl_PAYMENTS_EXTERNAL1.tbl_PAYMENTS_EXTERNAL(0).PAYMENT_DATE.ToString
                chkCash.Checked = DS_tbl_PAYMENTS_EXTERNAL1.tbl_PAYMENTS_EXTERNAL(0).PAYMENT_CASH
                chkCheck.Checked = DS_tbl_PAYMENTS_EXTERNAL1.tbl_PAYMENTS_EXTERNAL(0).PAYMENT_CHECK
                txtCheckName.Text = DS_tbl_PAYMENTS_EXTERNAL1.tbl_PAYMENTS_EXTERNAL(0).PAYMENT_CHECK_NAME
                txtCheckNumber.Text = DS_tbl_PAYMENTS_EXTERNAL1.tbl_PAYMENTS_EXTERNAL(0).PAYMENT_CHECK_NUMBER
                chkCredit.Checked = DS_tbl_PAYMENTS_EXTERNAL1.tbl_PAYMENTS_EXTERNAL(0).PAYMENT_CREDIT_CARD
                txtCreditType.Text = DS_tbl_PAYMENTS_EXTERNAL1.tbl_PAYMENTS_EXTERNAL(0).PAYMENT_CREDIT_CARD_TYPE
                txtCreditName.Text = DS_tbl_PAYMENTS_EXTERNAL1.tbl_PAYMENTS_EXTERNAL(0).PAYMENT_CREDIT_CARD_NAME
                ' Fields are locked so the external record is applied as it stands.
                DisableAll()
                btnUpdate.Text = "Finalize Payment"
            Else
                btnUpdate.Text = "Save for Processing"
            End If
        Else
            ' Other companies get the drop-down calendar instead of the up-down picker.
            dtpDate.ShowUpDown = False
        End If

        XProcessCount = XProcessCount - 1
        ' Only when the count returns to 0 are WorkingBit and XP released.
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            XP = Nothing
            GC.Collect()
        End If
        SubFormLoading = False
        NoEvents = False
        ' A failed or declined load closes the form; otherwise a non-empty GlobalStringParam
        ' prefills the card name.
        If DBLockedFail Then
            Me.Close()
        Else
            If GlobalStringParam <> "" Then txtCreditName.Text = GlobalStringParam
        End If
    End Sub
End Class
