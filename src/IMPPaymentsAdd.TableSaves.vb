' Saves an impound payment entered on this form, plus its follow-up records, through OLE DB data
' adapters. Every save runs in the same lock-retry loop, driven by the shared DBLocked,
' DBLockedProceed, DBLockedFail, DBLockedRetry and DBLockedPause flags. Save_DS_IMP_Payments_Add
' writes pending payment edits, then reloads the payment by invoice number and date to return its
' PAYMENT_ID. Save_tbl_QB_PPE reads row 0 of DS_IMP_Payments_Add1, so it expects that table to
' already hold the saved payment, and adds one tbl_QB_PPE row for it. Save_tbl_SECLOG flushes
' security-log entries queued in the shared GDS_tbl_SECLOG. Edits to the amount, tax rate and
' tax-included box rerun TaxStatus unless the form is still loading.
Partial Public Class IMPPaymentsAdd
    Inherits System.Windows.Forms.Form

#Region "SaveDS"
    ''' <summary>
    ''' Returns the PAYMENT_ID of the stored payment. It returns 0 when the user gives up on a lock,
    ''' when a non-lock error occurs, or when the reload finds no row. A non-lock error is logged
    ''' and shown in a message box by the outer handler; it is not rethrown to the caller.
    ''' </summary>
    Private Function Save_DS_IMP_Payments_Add() As Integer
        Dim varReturnPayment_ID As Integer
        Try
            ' The shared flags are reset on entry. DBLocked True enters the loop, DBLockedProceed
            ' True lets a successful save reach the reload, and DBLockedFail False clears any
            ' failure left by an earlier save.
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False

            'Begin Changes
            Do While DBLocked = True
                ' Each pass tries one complete save. Success sets DBLocked False and ends the
                ' loop. A lock error leaves DBLocked True, so the pass repeats. Any other error
                ' clears DBLocked and rethrows.
                Try
                    ' EndCurrentEdit commits the value still being edited in a bound control into
                    ' its row, so GetChanges sees it; without it, the last typed field would be
                    ' left out of the save.
                    Me.BindingContext(DS_IMP_Payments_Add1, "tbl_PAYMENTS_IMPOUND").EndCurrentEdit()
                    Dim myDataSet As New DS_IMP_Payments_Add
                    ' GetChanges returns Nothing when no row changed, so the check below skips the
                    ' database entirely in that case.
                    myDataSet = DS_IMP_Payments_Add1.GetChanges
                    If Not (myDataSet Is Nothing) Then
                        Try
                            ' When CheckDBConnection returns False, the thrown "Database is in
                            ' use" message goes to the loop handler below, where DBException
                            ' decides whether it is treated as a lock and retried.
                            If CheckDBConnection(True) Then
                                If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                                ' Only the changed copy is written. Merging it back and calling
                                ' AcceptChanges marks the form's rows unchanged, so a later save
                                ' does not send them again.
                                DA_IMP_PAYMENTS_ADD.Update(myDataSet)
                                DS_IMP_Payments_Add1.Merge(myDataSet)
                                DS_IMP_Payments_Add1.AcceptChanges()
                            Else
                                Throw New Exception("Database is in use; LocalStack:" & Me.Name & ": SaveDS")
                            End If
                        Catch ex As Exception
                            Throw ex
                        Finally
                            ' The connection is closed after every attempt unless
                            ' KeepDBConnectionOpen is set.
                            If Not KeepDBConnectionOpen Then OleDbConnection1.Close()
                        End Try
                    End If
                    ' Only a save that needed at least one retry logs the resolution message.
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False

                Catch ex As Exception
                    ' DBException classifies the error text. Only a lock-type error enters the
                    ' retry path; anything else is logged and rethrown.
                    If DBException(ex.Message.ToString) Then
                        ' Worked count: the first lock failure shows "Retry 1 of 5" and sets
                        ' DBLockedRetry to 1. After the fifth failure it is 5, so the sixth
                        ' failure asks the user. Yes resets the counter to 0 and five more retries
                        ' follow. No ends the loop with DBLockedFail True.
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ' ProcessingPause is held True only while the question box is open.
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
                        ' Skipped after a No answer, so no retry message or wait follows a
                        ' refusal.
                        If DBLockedProceed = True Then
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            DBLockedRetry = DBLockedRetry + 1
                            ' Busy-wait: this loop never changes DBLockedPause, so it ends only
                            ' when other code sets the flag False. Setting it True again
                            ' afterwards arms the wait for the next lock.
                            Do While DBLockedPause = True
                            Loop
                            DBLockedPause = True
                        End If
                    Else
                        ' Errors from this path are logged under the label
                        ' Save_tbl_PAYMENTS_EXTERNAL, so search for that name when tracing this
                        ' save in the log.
                        AppendSB(Me.Name.ToString & ": Save_tbl_PAYMENTS_EXTERNAL")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        ' Clearing DBLocked ends the loop. DBLockedProceed False makes the method
                        ' return 0 after the outer handler shows the error.
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw ex
                    End If
                Finally
                End Try
            Loop

            ' Reached only when the loop ends without an exception. DBLocked and DBLockedPause are
            ' left True, ready for the next save.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
            'End Changes

        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Save_DS_IMP_Payments_Add")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ' ProcessingPause and SplashPause are raised only while the modal error box is shown.
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine _
                  & ex.Message & vbNewLine & ex.StackTrace, vbOKOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try


        ' The reload runs only when the save was neither refused nor failed. It filters on the
        ' PAYMENT_DATE of row 0 of DS_tbl_PAYMENTS_EXTERNAL1, which must exist. This indexing sits
        ' outside any Try, so an empty table raises to the caller.
        If DBLockedProceed = True Then
            ' The MDE branch and any unrecognised type use #-delimited month/day/year dates; SQL
            ' uses a quoted ISO-style value with milliseconds. InvariantCulture keeps the
            ' separators fixed whatever the regional settings. Doubling single quotes keeps an
            ' invoice such as AB'1 inside the literal as AB''1.
            Select Case SQL_DatabaseType
                Case "MDE"
                    Load_DS_IMP_Payments_Add(" WHERE (INVOICE_NUMBER = '" & Replace(varInvoiceNumber, "'", "''") & "') AND (PAYMENT_DATE = #" & DS_tbl_PAYMENTS_EXTERNAL1.tbl_PAYMENTS_EXTERNAL(0).PAYMENT_DATE.ToString("MM/dd/yyyy HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "#) ORDER BY PAYMENT_ID DESC")
                Case "SQL"
                    Load_DS_IMP_Payments_Add(" WHERE (INVOICE_NUMBER = '" & Replace(varInvoiceNumber, "'", "''") & "') AND (PAYMENT_DATE = '" & DS_tbl_PAYMENTS_EXTERNAL1.tbl_PAYMENTS_EXTERNAL(0).PAYMENT_DATE.ToString("yyyy-MM-ddTHH:mm:ss.fff", System.Globalization.CultureInfo.InvariantCulture) & "') ORDER BY PAYMENT_ID DESC")
                Case Else
                    Load_DS_IMP_Payments_Add(" WHERE (INVOICE_NUMBER = '" & Replace(varInvoiceNumber, "'", "''") & "') AND (PAYMENT_DATE = #" & DS_tbl_PAYMENTS_EXTERNAL1.tbl_PAYMENTS_EXTERNAL(0).PAYMENT_DATE.ToString("MM/dd/yyyy HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "#) ORDER BY PAYMENT_ID DESC")
            End Select

            ' The descending ORDER BY puts the largest matching PAYMENT_ID in row 0, which is the
            ' value returned. With no match the result is 0.
            If Me.BindingContext(DS_IMP_Payments_Add1, "tbl_PAYMENTS_IMPOUND").Count > 0 Then
                varReturnPayment_ID = DS_IMP_Payments_Add1.tbl_PAYMENTS_IMPOUND(0).PAYMENT_ID
            Else
                varReturnPayment_ID = 0
            End If
        Else
            varReturnPayment_ID = 0
        End If
        Return varReturnPayment_ID
    End Function
#End Region

#Region "SaveQBPPE"
    ''' <summary>
    ''' Writes one tbl_QB_PPE row holding the amount typed in txtAmountPaid, the invoice number, the
    ''' saved payment's PAYMENT_ID, 0 and "I". It uses the same lock-retry flags as the other saves,
    ''' but it does not call CheckDBConnection and it closes the connection after every pass.
    ''' </summary>
    Private Sub Save_tbl_QB_PPE()
        ' varPPERowAdded survives across loop passes. A retry after a lock therefore reuses the
        ' row added on the first pass instead of adding a duplicate; that row stays in GetChanges
        ' until AcceptChanges succeeds.
        Dim varPPERowAdded As Boolean = False
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False

            'Begin Changes
            Do While DBLocked = True
                Try
                    ' The lookup uses the invoice number and the PAYMENT_DATE of row 0 already in
                    ' DS_IMP_Payments_Add1, newest PAYMENT_ID first. If that table is empty, the
                    ' index throws and the error reaches the handler below. Date literals follow
                    ' the same rules as in Save_DS_IMP_Payments_Add.
                    Select Case SQL_DatabaseType
                        Case "MDE"
                            OleDbSelectCommand1.CommandText = "SELECT PAYMENT_ID, INVOICE_NUMBER, PAYMENT_DATE, PAYMENT_BASE_AMOUNT, PAYMENT_TAX_PAID, PAYMENT_CASH, PAYMENT_CHECK, PAYMENT_CHECK_NAME, PAYMENT_CHECK_NUMBER, PAYMENT_CREDIT_CARD, PAYMENT_CREDIT_CARD_TYPE, PAYMENT_CREDIT_CARD_NAME FROM tbl_PAYMENTS_IMPOUND WHERE INVOICE_NUMBER = '" & Replace(varInvoiceNumber, "'", "''") & "' AND PAYMENT_DATE = #" & DS_IMP_Payments_Add1.tbl_PAYMENTS_IMPOUND(0).PAYMENT_DATE.ToString("MM/dd/yyyy HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "# ORDER BY PAYMENT_ID DESC"
                        Case "SQL"
                            OleDbSelectCommand1.CommandText = "SELECT PAYMENT_ID, INVOICE_NUMBER, PAYMENT_DATE, PAYMENT_BASE_AMOUNT, PAYMENT_TAX_PAID, PAYMENT_CASH, PAYMENT_CHECK, PAYMENT_CHECK_NAME, PAYMENT_CHECK_NUMBER, PAYMENT_CREDIT_CARD, PAYMENT_CREDIT_CARD_TYPE, PAYMENT_CREDIT_CARD_NAME FROM tbl_PAYMENTS_IMPOUND WHERE INVOICE_NUMBER = '" & Replace(varInvoiceNumber, "'", "''") & "' AND PAYMENT_DATE = '" & DS_IMP_Payments_Add1.tbl_PAYMENTS_IMPOUND(0).PAYMENT_DATE.ToString("yyyy-MM-ddTHH:mm:ss.fff", System.Globalization.CultureInfo.InvariantCulture) & "' ORDER BY PAYMENT_ID DESC"
                        Case Else
                            OleDbSelectCommand1.CommandText = "SELECT PAYMENT_ID, INVOICE_NUMBER, PAYMENT_DATE, PAYMENT_BASE_AMOUNT, PAYMENT_TAX_PAID, PAYMENT_CASH, PAYMENT_CHECK, PAYMENT_CHECK_NAME, PAYMENT_CHECK_NUMBER, PAYMENT_CREDIT_CARD, PAYMENT_CREDIT_CARD_TYPE, PAYMENT_CREDIT_CARD_NAME FROM tbl_PAYMENTS_IMPOUND WHERE INVOICE_NUMBER = '" & Replace(varInvoiceNumber, "'", "''") & "' AND PAYMENT_DATE = #" & DS_IMP_Payments_Add1.tbl_PAYMENTS_IMPOUND(0).PAYMENT_DATE.ToString("MM/dd/yyyy HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "# ORDER BY PAYMENT_ID DESC"
                    End Select

                    ' LoadDataSet is called once the select text is set. The count check below
                    ' skips the PPE write entirely when no payment is bound.
                    LoadDataSet()
                    If Me.BindingContext(DS_IMP_Payments_Add1, "tbl_PAYMENTS_IMPOUND").Count > 0 Then
                        ' The amount is converted straight to Decimal, so all its digits are
                        ' kept. Non-numeric or empty text throws here and goes to the handler
                        ' below.
                        If Not varPPERowAdded Then
                            ' Row 0 holds the largest PAYMENT_ID for this invoice and date because
                            ' of the descending order.
                            DS_tbl_QB_PPE1.tbl_QB_PPE.Addtbl_QB_PPERow(CDec(txtAmountPaid.Text), varInvoiceNumber, DS_IMP_Payments_Add1.tbl_PAYMENTS_IMPOUND(0).PAYMENT_ID, 0, "I")
                            varPPERowAdded = True
                        End If
                        Me.BindingContext(DS_tbl_QB_PPE1, "tbl_QB_PPE").EndCurrentEdit()
                        Dim myDataSet As New DS_tbl_QB_PPE
                        myDataSet = DS_tbl_QB_PPE1.GetChanges
                        If Not (myDataSet Is Nothing) Then
                            Try
                                If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                                DA_tbl_QB_PPE.Update(myDataSet)
                                DS_tbl_QB_PPE1.Merge(myDataSet)
                                DS_tbl_QB_PPE1.AcceptChanges()
                            Catch ex As Exception
                                AppendSB(Me.Name.ToString & ": Save QBPPE (1)")
                                AppendSB("Message: " & ex.Message)
                                AppendSB("Stack: " & ex.StackTrace)
                                LogGSB()
                                Throw ex
                            Finally
                                ' Closed regardless of KeepDBConnectionOpen. The Finally of the
                                ' enclosing pass closes it again.
                                OleDbConnection1.Close()
                            End Try
                        End If
                    End If
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False

                Catch ex As Exception
                    ' Lock handling matches Save_DS_IMP_Payments_Add: the user is asked after
                    ' every five consecutive lock failures, and each retry waits for DBLockedPause
                    ' to be cleared.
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
                        If DBLockedProceed = True Then
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            DBLockedRetry = DBLockedRetry + 1
                            Do While DBLockedPause = True
                            Loop
                            DBLockedPause = True
                        End If
                    Else
                        ' The suffixes (1), (2) and (3) show where in this method an error was
                        ' caught when reading the log.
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
                    ' Runs after every pass, success or failure, so no pass leaves the connection
                    ' open.
                    OleDbConnection1.Close()
                End Try
            Loop

            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
            'End Changes

        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Save PPE (3)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine _
                  & ex.Message & vbNewLine & ex.StackTrace, vbOKOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
    End Sub
#End Region

#Region "SaveSecLog"
    ''' <summary>
    ''' Flushes security-log rows queued in the shared GDS_tbl_SECLOG to the database through
    ''' DS_tbl_SECLOG1, using the same lock-retry loop. Queued entries are kept when the save is
    ''' refused or fails.
    ''' </summary>
    Private Sub Save_tbl_SECLOG()
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False

            'Begin Changes
            Do While DBLocked = True
                Try
                    'Merge external DataSet with Local DataSet
                    If GDS_tbl_SECLOG.tbl_SECLOG.Count > 0 Then
                        ' Merging copies the queued entries into the form's own dataset, so its
                        ' adapter and GetChanges can write them.
                        DS_tbl_SECLOG1.Merge(GDS_tbl_SECLOG)
                        'Update the entire DataSet
                        Me.BindingContext(DS_tbl_SECLOG1, "tbl_SECLOG").EndCurrentEdit()
                        Dim myDataSet As New DS_tbl_SECLOG
                        myDataSet = DS_tbl_SECLOG1.GetChanges()

                        If Not (myDataSet Is Nothing) Then
                            Try
                                If CheckDBConnection(True) Then
                                    If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                                    DA_tbl_SECLOG.Update(myDataSet)
                                    DS_tbl_SECLOG1.Merge(myDataSet)
                                    DS_tbl_SECLOG1.AcceptChanges()
                                Else
                                    Throw New Exception("Database is in use; LocalStack:" & Me.Name & ": SaveDS")
                                End If
                            Catch ex As Exception
                                Throw ex
                            Finally
                                If Not KeepDBConnectionOpen Then OleDbConnection1.Close()
                            End Try
                        End If
                    End If
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False

                Catch ex As Exception
                    ' Same classification and five-failure prompt as in the other saves.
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
                        If DBLockedProceed = True Then
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            DBLockedRetry = DBLockedRetry + 1
                            Do While DBLockedPause = True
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
            'End Changes
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Save_tbl_SECLOG")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine _
                     & ex.Message & vbNewLine & ex.StackTrace, vbOKOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try


        ' Clearing only after a completed save stops the same entries from being merged and
        ' written again. When DBLockedProceed is False, they stay queued for a later call.
        If DBLockedProceed = True Then
            GDS_tbl_SECLOG.tbl_SECLOG.Clear()
        End If
    End Sub

    ''' <summary>
    ''' Discards queued security-log entries without writing them.
    ''' </summary>
    Private Sub Clear_tbl_SECLOG()
        GDS_tbl_SECLOG.tbl_SECLOG.Clear()
    End Sub
#End Region

    Private Sub IMPPaymentsAdd_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Closed

    End Sub

    ''' <summary>
    ''' SubFormLoading suppresses recalculation while the form fills its fields. Otherwise TaxStatus
    ''' runs on each text change, with False from the amount and tax-rate boxes.
    ''' </summary>
    Private Sub txtAmountPaid_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAmountPaid.TextChanged
        If SubFormLoading = False Then
            TaxStatus(False)
        End If
    End Sub

    ''' <summary>
    ''' The tax-included checkbox is the only handler here that passes True to TaxStatus.
    ''' </summary>
    Private Sub chkTaxIncluded_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkTaxIncluded.CheckedChanged
        If SubFormLoading = False Then
            TaxStatus(True)
        End If
    End Sub
    Private Sub txtTaxRate_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTaxRate.TextChanged
        If SubFormLoading = False Then
            TaxStatus(False)
        End If
    End Sub


End Class
