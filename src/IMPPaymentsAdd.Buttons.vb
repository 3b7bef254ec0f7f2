' Drives the button logic of a form that records an impound payment, with a few helpers for
' filling and computing its fields. The main button acts on its own caption. "Apply" writes the
' security log and the payment data, reloads the impound data and closes the form. "Save for
' Processing" stores a pending external-payment row, switches the caption to "Finalize Payment"
' and disables the form. "Finalize Payment" then copies that pending row into the impound payment
' table and writes the new payment id back. Every branch shares the XProcessCount/WorkingBit
' splash counters and the DBLocked* retry flags, which each loop resets to an idle state when it
' ends.
Imports System.Text
Imports System.Data.Common

Partial Public Class IMPPaymentsAdd
    Inherits System.Windows.Forms.Form

#Region " Event Handlers "

#Region " Save Button "

    ''' <summary>
    ''' Chooses its work by the button caption, so the same button moves a payment through its
    ''' stages; a caption other than the three shown does nothing.
    ''' </summary>
    Private Sub btnUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdate.Click

        If btnUpdate.Text = "Apply" Then
            ' Moving focus to the button lets the control being edited finish its edit before
            ' NoNulls and UpdateDBControls read the form values.
            btnUpdate.Focus()
            WorkingBit = True
            ' XProcessCount counts nested busy operations. Only the first one (count 0 becoming 1)
            ' resets the progress values and starts the splash; a second call arriving at count 1
            ' going to 2 leaves the running splash alone.
            XProcessCount += 1
            Dim XProcessX As New ClassXProcessing(10)
            ' Every statement after Then on this line belongs to the single-line If, so the
            ' progress reset and Start happen only when the count is 1.
            If XProcessCount <= 1 Then XProcessCount = 1 : SplashProgressMax = 100 : SplashProgress = 1 : XProcessX.Start()

            NoNulls() : UpdateDBControls()

            'Update Database
            Try
                ' DBLocked keeps the retry loop running, DBLockedProceed = False means the user or
                ' an error abandoned the write, and DBLockedFail records that outcome.
                DBLockedRetry = 0 : DBLockedProceed = True : DBLocked = True : DBLockedFail = False
                Dim SecLogSaved As Boolean = False
                While DBLocked
                    Try
                        KeepDBConnectionOpen = False

                        'Update tbl_SECLOG
                        ' Saved on the first pass only, so a lock retry does not reset the retry count.
                        ' The payment is written only when that save was not abandoned.
                        If Not SecLogSaved Then Save_tbl_SECLOG() : SecLogSaved = True
                        If Not DBLockedProceed Then Exit While

                        ' Any exception here, or from the security log save, goes to the handler
                        ' below, which decides between another lock retry and giving up.
                        UpdateDataSet()
                        If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                        DBLocked = False
                    Catch ex As Exception
                        ' DBException classifies the message text; only lock errors are retried,
                        ' and any other error ends the loop at once.
                        If DBException(ex.Message.ToString) Then
                            ' The user is asked only after five retries. Retries 0 to 4 log "Retry
                            ' 1 of 5" through "Retry 5 of 5"; at 5 a Yes resets the counter to 0
                            ' and grants five more tries, while a No ends the loop with failure.
                            If DBLockedRetry >= 5 Then
                                AppendSB("Continue to Wait?")
                                ' ProcessingPause is raised while a dialog is open and lowered
                                ' once it closes, the same pairing used around every message box
                                ' in this file.
                                ProcessingPause = True
                                If MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked") = MsgBoxResult.No Then
                                    AppendSB("No")
                                    DBLockedProceed = False : DBLocked = False : DBLockedFail = True
                                Else
                                    AppendSB("Yes")
                                End If
                                DBLockedRetry = 0
                                ProcessingPause = False
                            End If
                            If DBLockedProceed Then
                                ' The message shows DBLockedRetry + 1 because the counter is only
                                ' incremented on the next line.
                                AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                                DBLockedRetry += 1
                                ' Spins until DBLockedPause is cleared, then re-arms it so the
                                ' next retry waits again; nothing in this method clears it.
                                While DBLockedPause
                                End While
                                DBLockedPause = True
                            End If
                        Else
                            ' Non-lock errors are logged under the tag "Update (1)" so the log
                            ' shows which of the four handlers caught them.
                            AppendSB(Me.Name.ToString & ": Update (1)")
                            AppendSB("Message: " & ex.Message)
                            AppendSB("Stack: " & ex.StackTrace)
                            LogGSB()
                            DBLockedProceed = False : DBLocked = False : DBLockedFail = True
                        End If
                    End Try
                End While
                ' Leaves DBLocked, DBLockedPause and the retry counter at their idle values so the
                ' next loop starts armed. DBLockedProceed is left alone so the check below can
                ' read how the write ended.
                DBLocked = True : DBLockedPause = True : DBLockedRetry = 0
            Catch ex As Exception
                AppendSB(Me.Name.ToString & ": Update (2)")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()
                ProcessingPause = True : SplashPause = True
                MsgBox("An error has been detected: " & vbCrLf & vbCrLf & _
                   ex.Message & vbCrLf & ex.StackTrace, _
                   MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
                SplashPause = False : ProcessingPause = False
            End Try

            ' The impound data is reloaded only when the write was not abandoned.
            If DBLockedProceed Then

                'Reload DataSets
                Try
                    ' Repeats the same lock-retry pattern for the reload, with the flags reset so
                    ' the write loop's outcome does not carry over.
                    DBLockedRetry = 0 : DBLockedProceed = True : DBLocked = True : DBLockedFail = False
                    While DBLocked
                        Try
                            UpdateImpoundDataSet()
                            If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                            DBLocked = False
                        Catch ex As Exception
                            If DBException(ex.Message.ToString) Then
                                If DBLockedRetry >= 5 Then
                                    AppendSB("Continue to Wait?")
                                    ProcessingPause = True
                                    If MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked") = MsgBoxResult.No Then
                                        AppendSB("No")
                                        DBLockedProceed = False : DBLocked = False : DBLockedFail = True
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
                                ' Tagged "Update (3)" to separate reload failures from write
                                ' failures in the log.
                                AppendSB(Me.Name.ToString & ": Update (3)")
                                AppendSB("Message: " & ex.Message)
                                AppendSB("Stack: " & ex.StackTrace)
                                LogGSB()
                                DBLockedProceed = False : DBLocked = False : DBLockedFail = True
                            End If
                        End Try
                    End While
                    DBLocked = True : DBLockedPause = True : DBLockedRetry = 0
                Catch ex As Exception
                    AppendSB(Me.Name.ToString & ": Update (4)")
                    AppendSB("Message: " & ex.Message)
                    AppendSB("Stack: " & ex.StackTrace)
                    LogGSB()
                    ProcessingPause = True : SplashPause = True
                    MsgBox("An error has been detected: " & vbCrLf & vbCrLf & _
                       ex.Message & vbCrLf & ex.StackTrace, _
                       MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
                    SplashPause = False : ProcessingPause = False
                End Try

                ' The export to tbl_QB_PPE runs only after both the write and the reload
                ' succeeded, and only when its checkbox is ticked.
                If DBLockedProceed Then
                    If chkQBExport.Checked Then Save_tbl_QB_PPE()

                Else
                    ' A failed reload shows the same message as a failed write, so the dialog
                    ' alone does not tell the two apart; the log tag does.
                    ProcessingPause = True
                    MsgBox("A Database Lock was Encountered While Updating the Database, Database Updates may NOT have been Saved.", MsgBoxStyle.OkOnly, "Update Database Failed")
                    ProcessingPause = False
                    AppendSB("Load Dataset Failed")
                End If
            Else
                ProcessingPause = True
                MsgBox("A Database Lock was Encountered While Updating the Database, Database Updates may NOT have been Saved.", MsgBoxStyle.OkOnly, "Update Database Failed")
                ProcessingPause = False
                AppendSB("Load Dataset Failed")
            End If

            ' Only the operation that brings the count back to 0 clears WorkingBit and releases
            ' the splash object; nested callers leave them in place.
            XProcessCount -= 1
            If XProcessCount <= 0 Then XProcessCount = 0 : WorkingBit = False : XProcessX = Nothing : GC.Collect()

            NoEvents = False

            ' Apply closes the form whatever the outcome; any failure has already been shown and
            ' logged.
            Me.Close()

        ElseIf btnUpdate.Text = "Finalize Payment" Then
            ' Stays True unless the payment could not be found or saved; in those cases the form
            ' stays open so the user can try again.
            Dim continue_but As Boolean = True
            ' NoEvents is held True for the whole finalize step and cleared at its end.
            NoEvents = True
            WorkingBit = True
            XProcessCount += 1
            Dim XProcessX As New ClassXProcessing(10)
            If XProcessCount <= 1 Then XProcessCount = 1 : SplashProgressMax = 100 : SplashProgress = 1 : XProcessX.Start()

            ' check to make sure payment for exists in tbl_payments_external and has this invoice number
            ' if yes fill dataset
            ' if no show message: "This payment has not been marked as complete by your payment system. Please complete the transaction and try finalizing again."
            Dim dep_wc As String
            ' Single quotes are doubled so the invoice number stays inside the SQL string literal,
            ' e.g. O'NEIL becomes O''NEIL.
            Dim dep_inv As String = Replace(varInvoiceNumber, "'", "''")
            ' Only the boolean literal differs by database type: MDE uses a bare FALSE, SQL
            ' compares with the string 'FALSE', and any other type falls back to the MDE form. The
            ' criteria match rows with no payment id yet, a nonzero external id and no
            ' cancellation.
            Select Case TowAdminGlobal.SQL_DatabaseType
                Case "MDE"
                    dep_wc = " WHERE ((INVOICE_NUMBER = '" & dep_inv & "') AND (PAYMENT_PID = 0) AND (PAYMENT_EXT_ID > 0) AND (PAYMENT_EXT_CANCEL = FALSE))"
                Case "SQL"
                    dep_wc = " WHERE ((INVOICE_NUMBER = '" & dep_inv & "') AND (PAYMENT_PID = 0) AND (PAYMENT_EXT_ID > 0) AND (PAYMENT_EXT_CANCEL = 'FALSE'))"
                Case Else
                    dep_wc = " WHERE ((INVOICE_NUMBER = '" & dep_inv & "') AND (PAYMENT_PID = 0) AND (PAYMENT_EXT_ID > 0) AND (PAYMENT_EXT_CANCEL = FALSE))"
            End Select
            ' Load_tbl_PAYMENTS_EXTERNAL returns the number of rows loaded. Any positive count is
            ' accepted, but only row 0 is used below.
            If Load_tbl_PAYMENTS_EXTERNAL(dep_wc) > 0 Then ' tbl_PAYMENTS_EXTERNAL

                ' fill data set for data entry
                Me.BindingContext(DS_IMP_Payments_Add1, "tbl_PAYMENTS_IMPOUND").CancelCurrentEdit()

                ' Copies twelve fields of the external row into a new impound payment row, so the
                ' saved payment carries the amounts the payment system recorded rather than the
                ' form values.
                DS_IMP_Payments_Add1.tbl_PAYMENTS_IMPOUND.Addtbl_PAYMENTS_IMPOUNDRow(DS_tbl_PAYMENTS_EXTERNAL1.tbl_PAYMENTS_EXTERNAL(0).INVOICE_NUMBER, DS_tbl_PAYMENTS_EXTERNAL1.tbl_PAYMENTS_EXTERNAL(0).PAYMENT_BASE_AMOUNT, DS_tbl_PAYMENTS_EXTERNAL1.tbl_PAYMENTS_EXTERNAL(0).PAYMENT_CASH, DS_tbl_PAYMENTS_EXTERNAL1.tbl_PAYMENTS_EXTERNAL(0).PAYMENT_CHECK, DS_tbl_PAYMENTS_EXTERNAL1.tbl_PAYMENTS_EXTERNAL(0).PAYMENT_CHECK_NAME, DS_tbl_PAYMENTS_EXTERNAL1.tbl_PAYMENTS_EXTERNAL(0).PAYMENT_CHECK_NUMBER, DS_tbl_PAYMENTS_EXTERNAL1.tbl_PAYMENTS_EXTERNAL(0).PAYMENT_CREDIT_CARD, DS_tbl_PAYMENTS_EXTERNAL1.tbl_PAYMENTS_EXTERNAL(0).PAYMENT_CREDIT_CARD_NAME, DS_tbl_PAYMENTS_EXTERNAL1.tbl_PAYMENTS_EXTERNAL(0).PAYMENT_CREDIT_CARD_TYPE, DS_tbl_PAYMENTS_EXTERNAL1.tbl_PAYMENTS_EXTERNAL(0).PAYMENT_DATE, DS_tbl_PAYMENTS_EXTERNAL1.tbl_PAYMENTS_EXTERNAL(0).PAYMENT_RECEIVED_ID, DS_tbl_PAYMENTS_EXTERNAL1.tbl_PAYMENTS_EXTERNAL(0).PAYMENT_TAX_PAID)


                ' save the data entry
                DS_tbl_PAYMENTS_EXTERNAL1.tbl_PAYMENTS_EXTERNAL(0).PAYMENT_PID = Save_DS_IMP_Payments_Add() ' returns payment_pid to tbl_payments_external

                ' update/save tbl_payments_external set payment_pid = lookup(input tbl)
                If DS_tbl_PAYMENTS_EXTERNAL1.tbl_PAYMENTS_EXTERNAL(0).PAYMENT_PID > 0 Then
                    ' The security log entry marking the payment FINALIZED is written only after
                    ' the payment id has been stored on the external row.
                    If Save_tbl_PAYMENTS_EXTERNAL() Then
                        ' add tbl SECLOG (FINALIZED)
                        GlobalAdd_tbl_SECLOG(TowAdminGlobal.Security_Alias, Now.ToString, "IMPOUND PAYMENT", "FINALIZED", "PENDING", "tbl_PAYMENTS_EXTERNAL", varInvoiceNumber)
                        ' save tbl_seclog
                        Save_tbl_SECLOG()
                    Else
                        ' The impound payment exists but its external row still has no stored
                        ' payment id. continue_but stays True, so the form closes after the
                        ' warning.
                        AppendSB(Me.Name.ToString & ": Finalize Payment - external payment row not updated, PAYMENT_PID " & DS_tbl_PAYMENTS_EXTERNAL1.tbl_PAYMENTS_EXTERNAL(0).PAYMENT_PID)
                        LogGSB()
                        ProcessingPause = True : SplashPause = True
                        MsgBox("The payment was saved, but it could not be marked as finalized in the payment system record. Do NOT finalize this payment again; please contact TALVETIA for assistance.", MsgBoxStyle.OkOnly, "Finalize Payment")
                        SplashPause = False : ProcessingPause = False
                    End If
                Else
                    ' A payment id of 0 or less means Save_DS_IMP_Payments_Add did not save the
                    ' row.
                    ProcessingPause = True : SplashPause = True
                    MsgBox("The payment was not successfully saved. Please try again.", MsgBoxStyle.OkOnly, "Finalize Payment")
                    SplashPause = False : ProcessingPause = False
                    continue_but = False
                End If
            Else
                ' No uncancelled, unfinalized external row exists for this invoice, so nothing is
                ' copied and the form stays open.
                ProcessingPause = True : SplashPause = True
                MsgBox("This payment has not been marked as complete by your payment system. Please complete the transaction and try finalizing again.", MsgBoxStyle.OkOnly, "Finalize Payment")
                SplashPause = False : ProcessingPause = False
                continue_but = False
            End If

            XProcessCount -= 1
            If XProcessCount <= 0 Then XProcessCount = 0 : WorkingBit = False : XProcessX = Nothing : GC.Collect()

            NoEvents = False
            ' Closes only on success or on the partial success handled above.
            If continue_but Then Me.Close()

        ElseIf btnUpdate.Text = "Save for Processing" Then
            ' First stage of the external flow: it records the payment as pending, to be finalized
            ' later with the same button.
            NoEvents = True
            btnUpdate.Focus()
            WorkingBit = True
            XProcessCount += 1
            Dim XProcessX As New ClassXProcessing(10)
            If XProcessCount <= 1 Then XProcessCount = 1 : SplashProgressMax = 100 : SplashProgress = 1 : XProcessX.Start()

            ' Null cleanup and control updates run before the label and text values are copied
            ' into the new row.
            NoNulls() : UpdateDBControls()

            ' add row to tbl_PAYMENTS_EXTERNAL
            DS_tbl_PAYMENTS_EXTERNAL1.tbl_PAYMENTS_EXTERNAL.Addtbl_PAYMENTS_EXTERNALRow(lblInvoiceNumberData.Text, dtpDate.Text, lblBaseData.Text, lblTaxData.Text, lblCashData.Text, lblCheckData.Text, txtCheckName.Text, txtCheckNumber.Text, lblCreditData.Text, txtCreditType.Text, txtCreditName.Text, lblDataReceivedID.Text, 0, "1/1/1901", 0, 0, 0, ".", ".", False, "1/1/1901", ".", 0)
            ' The row added just before takes the invoice, date, amounts and payment details from
            ' the form, and fixed defaults for the remaining columns. Only a successful save logs
            ' PENDING, changes the caption and locks the form.
            If Save_tbl_PAYMENTS_EXTERNAL() Then
                ' add tbl seclog (PENDING)
                GlobalAdd_tbl_SECLOG(TowAdminGlobal.Security_Alias, Now.ToString, "IMPOUND PAYMENT", "PENDING", "NEW", "tbl_PAYMENTS_EXTERNAL", varInvoiceNumber)
                ' save tbl_seclog
                Save_tbl_SECLOG()
                ' change button to "Finalize Payment"
                btnUpdate.Text = "Finalize Payment"
                ' disable controls on window due to an update operation occurring
                DisableAll()
            Else
                ' On failure the caption stays "Save for Processing" and the controls stay
                ' enabled, so pressing the button again retries the save.
                ProcessingPause = True
                MsgBox("Failed to save the payment, please try again or contact TALVETIA for assistance.", MsgBoxStyle.OkOnly, "Save for Processing")
                ProcessingPause = False
            End If

            ' Same counter release as in the Apply branch.
            XProcessCount -= 1
            If XProcessCount <= 0 Then XProcessCount = 0 : WorkingBit = False : XProcessX = Nothing : GC.Collect()

            NoEvents = False
        End If
    End Sub

#End Region

#Region " Cancel All Button "

    ''' <summary>
    ''' For most configurations this just discards the edits and the pending security log entries,
    ''' then closes. Only one configured company name with a payment awaiting finalization gets the
    ''' extra dialogs.
    ''' </summary>
    Private Sub btnCancelAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelAll.Click
        'Nothing to update, display warning dialogs and close the window
        If CompanyName1 = "CITY OF ALRODEX, TOWING OPERATIONS" Then
            ' The caption reads "Finalize Payment" only after a successful Save for Processing, so
            ' this check means a pending external row exists.
            If btnUpdate.Text = "Finalize Payment" Then
                ' Users above security level 5 may also cancel the pending transaction; users at
                ' lower levels can only confirm closing the window.
                If Security_Level > 5 Then
                    ProcessingPause = True
                    ' OK closes the window and leaves the pending external row in place for a
                    ' later finalize. Cancel marks that row as cancelled.
                    If MsgBox("This payment has not been finalized yet. Do you want to close this window or cancel the transaction?" & vbCrLf & vbCrLf & "OK = Close this window" & vbCrLf & "CANCEL = Cancel this pending transaction", MsgBoxStyle.OkCancel, "Payment not Finalized") = MsgBoxResult.Ok Then
                        ProcessingPause = False
                        ' revert changes and clear tbl seclog
                        Clear_tbl_SECLOG() : DS_IMP_Payments_Add1.RejectChanges() : Me.Close()
                    Else
                        ProcessingPause = False
                        ' execute cancellation process
                        DS_tbl_PAYMENTS_EXTERNAL1.tbl_PAYMENTS_EXTERNAL(0).PAYMENT_EXT_CANCEL = True
                        DS_tbl_PAYMENTS_EXTERNAL1.tbl_PAYMENTS_EXTERNAL(0).PAYMENT_EXT_CANCEL_DATE = Now()
                        DS_tbl_PAYMENTS_EXTERNAL1.tbl_PAYMENTS_EXTERNAL(0).PAYMENT_EXT_CANCELBY = Security_Alias
                        ' save the data
                        If Save_tbl_PAYMENTS_EXTERNAL() Then
                            ' record cancellation process
                            GlobalAdd_tbl_SECLOG(TowAdminGlobal.Security_Alias, Now.ToString, "IMPOUND PAYMENT", "CANCELLED", "PENDING", "tbl_PAYMENTS_EXTERNAL", varInvoiceNumber)
                            ' save tbl_seclog
                            Save_tbl_SECLOG()
                        End If
                        ' Edits are rejected and the window closes whether or not the cancellation
                        ' was saved; on this path Clear_tbl_SECLOG is not called.
                        DS_IMP_Payments_Add1.RejectChanges()
                        ' revert pending transaction and close the window
                        Me.Close()
                    End If

                Else
                    ' Lower-level users get a Yes/No question; No leaves the window open with the
                    ' payment still pending.
                    ProcessingPause = True
                    ' ask operator if they want to close this window
                    If MsgBox("This payment has not been finalized yet, are you sure you want to close this window?", MsgBoxStyle.YesNo, "Payment not Finalized") = MsgBoxResult.Yes Then
                        ProcessingPause = False
                        ' revert changes and clear tbl seclog
                        Clear_tbl_SECLOG() : DS_IMP_Payments_Add1.RejectChanges() : Me.Close()
                    Else
                        ProcessingPause = False
                    End If
                End If
            Else
                ' revert changes and close the window
                Clear_tbl_SECLOG() : DS_IMP_Payments_Add1.RejectChanges() : Me.Close()
            End If
        Else
            ' revert changes and close the window
            Clear_tbl_SECLOG() : DS_IMP_Payments_Add1.RejectChanges() : Me.Close()
        End If

    End Sub

#End Region

#Region " Use RO Button "

    ''' <summary>
    ''' Copies the RO name from the first loaded impound row into the card-holder name; the Count
    ''' check skips the copy when no impound row is loaded.
    ''' </summary>
    Private Sub btnUseRO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUseRO.Click
        If Me.BindingContext(DS_IMP_Deposit1, "tbl_IMPOUNDS").Count > 0 Then
            txtCreditName.Text = DS_IMP_Deposit1.tbl_IMPOUNDS(0).RO_NAME.ToString
        End If

    End Sub

#End Region

#Region " Use LO Button "

    ''' <summary>
    ''' Same as the RO button, using the first impound row's LO name.
    ''' </summary>
    Private Sub btnUseLO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUseLO.Click
        If Me.BindingContext(DS_IMP_Deposit1, "tbl_IMPOUNDS").Count > 0 Then
            txtCreditName.Text = DS_IMP_Deposit1.tbl_IMPOUNDS(0).LO_NAME.ToString
        End If

    End Sub

#End Region

#Region " Use Release Button "

    ''' <summary>
    ''' Same pattern, using the first impound row's release name.
    ''' </summary>
    Private Sub btnUseRelease_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUseRelease.Click
        If Me.BindingContext(DS_IMP_Deposit1, "tbl_IMPOUNDS").Count > 0 Then
            txtCreditName.Text = DS_IMP_Deposit1.tbl_IMPOUNDS(0).RELEASE_NAME.ToString
        End If

    End Sub

#End Region

#Region " Use Auction Button "

    ''' <summary>
    ''' Same pattern, using the first impound row's auction name.
    ''' </summary>
    Private Sub btnUseAuction_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUseAuction.Click
        If Me.BindingContext(DS_IMP_Deposit1, "tbl_IMPOUNDS").Count > 0 Then
            txtCreditName.Text = DS_IMP_Deposit1.tbl_IMPOUNDS(0).AUCTION_NAME.ToString
        End If

    End Sub

#End Region

#End Region

#Region " Functions & Subs "

    ''' <summary>
    ''' Builds the header caption from the invoice label, e.g. "1234" gives "Invoice #1234".
    ''' </summary>
    Private Sub DataStringBuilder()
        Dim sb As New System.Text.StringBuilder
        sb.Remove(0, sb.Length)
        sb.Insert(0, "Invoice #" & lblInvoiceNumberData.Text)
        lblInvoiceNumber.Text = sb.ToString

    End Sub

    ''' <summary>
    ''' Selects CurrentCo in the company list by stepping forward from index 0. It stops on a match
    ''' or at the last item; with 3 items and no match, it ends on index 2.
    ''' </summary>
    Private Sub ComboSelect()
        Dim n As Integer = 1
        ' An empty list (no company) selects nothing.
        If cboCompanyName.Items.Count = 0 Then Exit Sub
        cboCompanyName.SelectedIndex = 0 ' Reset selected item to first in the list
        ' n starts at 1 for index 0 and grows with each step, so n = Items.Count means the last
        ' index is selected.
        While Not (cboCompanyName.Text = CurrentCo Or n = cboCompanyName.Items.Count)
            cboCompanyName.SelectedIndex += 1 'Look for CurrentCo again
            n += 1
        End While

        n = 1
    End Sub

    ''' <summary>
    ''' Sets up the form on load. TaxStatus(True) needs the amount already filled in, because it
    ''' computes the base and tax from txtAmountPaid.
    ''' </summary>
    Private Sub FillControls()

        'Form Load
        lblInvoiceNumberData.Text = varInvoiceNumber
        dtpDate.Value = Now

        txtAmountPaid.Text = varAmount

        TaxStatus(True)
        DataStringBuilder()
    End Sub

    ''' <summary>
    ''' Ends any pending edit on the impound payment binding before appending a new blank row
    ''' through the same binding.
    ''' </summary>
    Private Sub NewPayment()

        Try

            ' -- End the current payment edit before a new row is added --
            ' If Binding.Position = -1 Then transaction canceled, do not try to insert a new payment
            ' If another payment is about to be added, end the current addition
            ' do not need to be prompted for saving because there is nothing to save at this point

            With Me.BindingContext(DS_IMP_Payments_Add1, "tbl_PAYMENTS_IMPOUND")

                ' -- End current add --
                .EndCurrentEdit()

                ' -- Add new row --
                .AddNew()

            End With

        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": NewPayment")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ' Same log-then-dialog error pattern as the update handlers, with the splash paused
            ' while the message is shown.
            ProcessingPause = True : SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & _
               ex.Message & vbCrLf & ex.StackTrace, _
               MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False : ProcessingPause = False
        End Try

    End Sub

    ''' <summary>
    ''' Reload = True refreshes the tax rate data first. It then always splits the amount paid into
    ''' base and tax, writing raw values to the data labels and currency text to the display labels.
    ''' </summary>
    Private Sub TaxStatus(ByVal Reload As Boolean)
        If Reload Then
            Try
                ' The connection is opened only if it is closed, and the Finally block closes it
                ' whether or not the fill succeeded.
                If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                DS_Tax_Rate1.Clear()
                DA_Tax_Rate.Fill(DS_Tax_Rate1)
            Catch ex As Exception
                AppendSB(Me.Name.ToString & ": TaxStatus")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()
                ' A failed reload is logged and sets the DB failure flags, but the calculation
                ' below still runs with the current tax rate text.
                DBLockedProceed = False : DBLocked = False : DBLockedFail = True
            Finally
                OleDbConnection1.Close()
            End Try
        End If

        Dim Amount As Double
        Dim TaxRate As Double
        Dim BaseAmount As Double

        Try
            ' With tax included, the amount paid counts as gross: 107 at a rate of 7 gives 107 /
            ' 1.07 = 100 base and 7 tax.
            If chkTaxIncluded.Checked = True Then
                ' An empty field counts as 0, so a blank amount gives a base and tax of 0 instead
                ' of a conversion error.
                If txtAmountPaid.Text = "" Then Amount = 0 Else Amount = CDbl(txtAmountPaid.Text)
                If txtTaxRate.Text = "" Then TaxRate = 0 Else TaxRate = CDbl(txtTaxRate.Text)

                BaseAmount = Amount / ((TaxRate / 100) + 1)

                ' The data labels keep the unrounded Double; only the display labels below are
                ' formatted as currency.
                lblBaseData.Text = BaseAmount
                lblTaxData.Text = Amount - BaseAmount
            Else
                If txtAmountPaid.Text = "" Then Amount = 0 Else Amount = CDbl(txtAmountPaid.Text)
                ' Without included tax, the rate field is forced to 0 and the whole amount is the
                ' base.
                txtTaxRate.Text = CStr(0)
                TaxRate = 0
                BaseAmount = Amount
                lblBaseData.Text = BaseAmount
                lblTaxData.Text = CStr(0)
            End If

            lblBase.Text = FormatCurrency(lblBaseData.Text)
            lblTax.Text = FormatCurrency(lblTaxData.Text)

        Catch
            MsgBox("Non numeric data entered!")
            Exit Sub
        End Try

    End Sub

#End Region

End Class
