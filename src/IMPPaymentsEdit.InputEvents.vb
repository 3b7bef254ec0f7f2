' Handles input on the impound payment edit form: checkbox changes, focus changes on the amount
' and tax box, and date edits. Every handler returns at once while SubFormLoading is True, except
' chkQBExport_CheckedChanged, which skips only its row edits and still saves and reloads. The
' deposit and export handlers share XProcessCount and WorkingBit as a nesting counter. They start
' ClassXProcessing only on the outermost call and clear the flag when the count returns to zero.
' Enter and GotFocus handlers store the base and tax labels, and the matching Leave and LostFocus
' handlers compare against them to write security log entries, so each pair depends on that order.
Imports System.Data.OleDb
Imports System.Math


Partial Public Class IMPPaymentsEdit
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Only checking the box, with StateName "WA" and a Yes answer, clears the three print flags on
    ''' the invoice row. Unchecking does nothing here.
    ''' </summary>
    Private Sub chkDeposit_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkDeposit.CheckedChanged
        If SubFormLoading = True Then Exit Sub
        If chkDeposit.Checked = True Then
            If StateName = "WA" Then
                If MsgBox("Do you want to reset all print reminders for this invoice?", MsgBoxStyle.YesNo, "Reset Print Reminders") = MsgBoxResult.Yes Then
                    WorkingBit = True
                    ' The counter tracks nested long-running work. With XProcessCount at 0 it
                    ' becomes 1 and this call starts XProcessX. If another operation is already
                    ' running, it becomes 2 and no second start happens.
                    XProcessCount = XProcessCount + 1
                    Dim XProcessX As New ClassXProcessing(10)
                    If XProcessCount <= 1 Then
                        XProcessCount = 1
                        SplashProgressMax = 100
                        SplashProgress = 1
                        XProcessX.Start()
                    End If
                    Try
                        Try
                            Dim DSX As DS_tbl_IMPOUNDS
                            ' These shared flags drive the retry loop below. DBLocked keeps it
                            ' looping, DBLockedProceed allows another retry, and DBLockedFail
                            ' records that the user gave up or a non-lock error occurred.
                            DBLockedRetry = 0
                            DBLockedProceed = True
                            DBLocked = True
                            DBLockedFail = False
                            Do While DBLocked = True
                                Try
                                    Try
                                        OleDbSelectCommand4.CommandText = "SELECT " & FieldList_tbl_IMPOUNDS() &
                                            " FROM tbl_IMPOUNDS" &
                                            " WHERE INVOICE_NUMBER = ?"
                                        OleDbSelectCommand4.Parameters.Clear()
                                        ' A Nothing criteria is passed as String.Empty rather than
                                        ' as a null parameter value.
                                        OleDbSelectCommand4.Parameters.AddWithValue("INVOICE_NUMBER", If(IMPSQLCriteria, String.Empty))
                                        If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                                        DS_tbl_IMPOUNDS1.Clear()
                                        DA_tbl_IMPOUNDS.Fill(DS_tbl_IMPOUNDS1)
                                        ' Parameters are cleared again after the fill so the next
                                        ' user of this shared command starts without leftover
                                        ' values.
                                        OleDbSelectCommand4.Parameters.Clear()
                                        ' Only the first matching row is changed, and only if the
                                        ' fill returned at least one row.
                                        If Me.BindingContext(DS_tbl_IMPOUNDS1, "tbl_IMPOUNDS").Count > 0 Then
                                            DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).PRINT_AVR = False
                                            DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).PRINT_NOCAS = False
                                            DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).PRINT_NOI = False
                                        End If
                                        ' EndCurrentEdit commits pending binding edits so that
                                        ' GetChanges on the next lines sees the cleared flags.
                                        Me.BindingContext(DS_tbl_IMPOUNDS1, "tbl_IMPOUNDS").EndCurrentEdit()

                                        DSX = New DS_tbl_IMPOUNDS
                                        DSX = DS_tbl_IMPOUNDS1.GetChanges
                                        ' GetChanges returns Nothing when no row changed, for
                                        ' example when all three flags were already False, so no
                                        ' update is sent.
                                        If DSX IsNot Nothing Then
                                            Try
                                                DA_tbl_IMPOUNDS.Update(DSX)
                                                ' After the adapter writes the changes, they are
                                                ' merged back and accepted so the bound rows are
                                                ' marked unchanged and a later GetChanges does not
                                                ' resend them.
                                                DS_tbl_IMPOUNDS1.Merge(DSX)
                                                DS_tbl_IMPOUNDS1.AcceptChanges()
                                            Catch ex As Exception
                                                AppendSB(Me.Name.ToString & ": Deposit CheckedChanged (1)")
                                                AppendSB("Message: " & ex.Message)
                                                AppendSB("Stack: " & ex.StackTrace)
                                                LogGSB()
                                                Throw ex
                                            End Try
                                        End If
                                        If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                                        DBLocked = False
                                    Catch ex As Exception
                                        ' Errors that DBException accepts are treated as a lock
                                        ' and retried. Any other error is logged, ends the loop
                                        ' and is rethrown to the outer handler.
                                        If DBException(ex.Message.ToString) = True Then
                                            ' After five lock retries the user chooses. No ends
                                            ' the loop as failed. Yes resets the count to 0,
                                            ' allowing another five attempts.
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
                                                AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                                                DBLockedRetry = DBLockedRetry + 1
                                                ' Spins until DBLockedPause is False, then sets it
                                                ' back to True before the next pass of the loop.
                                                Do While DBLockedPause = True : Loop
                                                DBLockedPause = True
                                            End If
                                        Else
                                            AppendSB(Me.Name.ToString & ": Deposit CheckedChanged (2)")
                                            AppendSB("Message: " & ex.Message)
                                            AppendSB("Stack: " & ex.StackTrace)
                                            LogGSB()
                                            DBLockedProceed = False
                                            DBLocked = False
                                            DBLockedFail = True
                                            Throw ex
                                        End If
                                    End Try
                                Finally
                                    ' The connection is closed after every attempt, successful or
                                    ' not, so each retry reopens it.
                                    OleDbConnection1.Close()
                                End Try
                            Loop
                            ' Resets the shared lock flags so the next operation that uses them
                            ' starts from the same state.
                            DBLocked = True
                            DBLockedPause = True
                            DBLockedRetry = 0
                        Catch ex As Exception
                            AppendSB(Me.Name.ToString & ": Deposit CheckedChanged (3)")
                            AppendSB("Message: " & ex.Message)
                            AppendSB("Stack: " & ex.StackTrace)
                            LogGSB()
                            ' ProcessingPause and SplashPause are raised only while the modal
                            ' error box is open.
                            ProcessingPause = True
                            SplashPause = True
                            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
                            SplashPause = False
                            ProcessingPause = False
                        End Try
                    Finally
                        OleDbConnection1.Close()
                    End Try
                    ' Matching decrement for the counter above. Only when it reaches 0 is
                    ' WorkingBit cleared and the processing object released.
                    XProcessCount = XProcessCount - 1
                    If XProcessCount <= 0 Then
                        XProcessCount = 0
                        WorkingBit = False
                        XProcessX = Nothing
                        GC.Collect()
                    End If
                End If
            End If
        End If
    End Sub

    Private Sub chkCredit_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCredit.CheckedChanged
        If SubFormLoading = True Then Exit Sub
        ' The credit type box and its label are shown only while the credit box is checked.
        ' Checking also moves focus into the box.
        If chkCredit.Checked = True Then
            lblType.Visible = True
            txtCreditType.Visible = True
            txtCreditType.Focus()
        Else
            lblType.Visible = False
            txtCreditType.Visible = False
        End If
    End Sub

    Private Sub chkQBExport_CheckedChanged(sender As Object, e As EventArgs) Handles chkQBExport.CheckedChanged
        If SubFormLoading = False Then
            ' A single export row per payment is kept. An existing row is deleted when the box is
            ' unchecked, and a new one is added when it is checked and none exists. Checking with
            ' a row present, or unchecking with none, changes nothing.
            If Me.BindingContext(DS_tbl_QB_PPE1, "tbl_QB_PPE").Count > 0 Then
                If chkQBExport.Checked = False Then
                    DS_tbl_QB_PPE1.tbl_QB_PPE(0).Delete()
                End If
            Else
                If chkQBExport.Checked = True Then
                    ' The amount is converted straight to Decimal, so all its digits are kept.
                    ' Empty text counts as 0; other text that is not a number throws here.
                    Dim qbAmount As Decimal = 0
                    If txtAmountPaid.Text <> "" Then
                        qbAmount = CDec(txtAmountPaid.Text)
                    End If
                    ' The new row holds the paid amount, the invoice criteria, this payment's ID,
                    ' 0 and "I", in that order.
                    DS_tbl_QB_PPE1.tbl_QB_PPE.Addtbl_QB_PPERow(qbAmount, IMPSQLCriteria, DS_IMP_Payments_Edit1.tbl_PAYMENTS_IMPOUND(0).PAYMENT_ID, 0, "I")
                End If
            End If
        End If
        WorkingBit = True
        XProcessCount = XProcessCount + 1
        Dim XProcessX As New ClassXProcessing(10)
        If XProcessCount <= 1 Then
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            XProcessX.Start()
        End If
        ' The save and reload run on every call, including while SubFormLoading is True.
        Save_tbl_QB_PPE()
        ' The reload filters to this invoice and payment. Single quotes in the invoice number are
        ' doubled so the value stays inside its string literal, and the numeric PAYMENT_ID is
        ' inserted unquoted.
        Load_tbl_QB_PPE(" WHERE QB_PPE_INVOICE = '" & DS_IMP_Payments_Edit1.tbl_PAYMENTS_IMPOUND(0).INVOICE_NUMBER.ToString.Replace("'", "''") & "' AND QB_PPE_PAYMENT_ID = " & DS_IMP_Payments_Edit1.tbl_PAYMENTS_IMPOUND(0).PAYMENT_ID)
        XProcessCount = XProcessCount - 1
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            XProcessX = Nothing
            GC.Collect()
        End If
        LogGSB()
    End Sub

    Private Sub txtAmountPaid_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAmountPaid.Enter
        If SubFormLoading = True Then Exit Sub
        ' Stores the label values before editing so the Leave handler can tell whether the base or
        ' tax amount changed.
        SecurityOldValue2 = lblBaseData.Text
        SecurityOldValue3 = lblTaxData.Text
    End Sub

    Private Sub txtAmountPaid_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAmountPaid.Leave
        If SubFormLoading = True Then Exit Sub

        ' The client-name rule is checked before the security log comparison, so a flipped
        ' negative amount is already in place when the labels are compared.
        If CompanyName1 = "FAIRHAVEN MUNICIPAL IMPOUND DIVISION" Then
            If Me.BindingContext(DS_IMP_Deposit1, "tbl_IMPOUNDS").Count > 0 Then
                If DS_IMP_Deposit1.tbl_IMPOUNDS(0).REMOVE_INVENTORY = True Then
                    ' Applies only to this client and only when REMOVE_INVENTORY is set. A
                    ' negative entry is flipped, so -25.5 becomes 25.5. Non-numeric text is skipped.
                    If IsNumeric(txtAmountPaid.Text) AndAlso CDbl(txtAmountPaid.Text) < 0 Then
                        ProcessingPause = True
                        MsgBox("Negative numbers are not allowed", MsgBoxStyle.OkOnly, "FMI Business Rules")
                        ProcessingPause = False
                        ' The Double result is written back to the text box as text.
                        txtAmountPaid.Text = CDbl(txtAmountPaid.Text) * -1
                    End If
                End If
            End If
        End If

        ' A log entry is written only when the label text differs from the value stored on Enter.
        ' Base and tax are logged separately, each with its new and old value.
        If SecurityOldValue2 = lblBaseData.Text Then
        Else
            SecurityNewValue = lblBaseData.Text
            GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "PAYMENT_BASE_AMOUNT", SecurityNewValue, SecurityOldValue2, "tbl_PAYMENTS_IMPOUND", IMPSQLCriteria)
        End If
        If SecurityOldValue3 = lblTaxData.Text Then
        Else
            SecurityNewValue = lblTaxData.Text
            GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "PAYMENT_TAX_PAID", SecurityNewValue, SecurityOldValue3, "tbl_PAYMENTS_IMPOUND", IMPSQLCriteria)
        End If
    End Sub

    ''' <summary>
    ''' Same snapshot as the amount box, so toggling tax-included is audited the same way.
    ''' </summary>
    Private Sub chkTaxIncluded_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkTaxIncluded.GotFocus
        If SubFormLoading = True Then Exit Sub
        SecurityOldValue2 = lblBaseData.Text
        SecurityOldValue3 = lblTaxData.Text
    End Sub

    Private Sub chkTaxIncluded_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkTaxIncluded.LostFocus
        If SubFormLoading = True Then Exit Sub
        ' Compares against the values stored in GotFocus. A change to base or tax is logged
        ' exactly as in txtAmountPaid_Leave.
        If SecurityOldValue2 = lblBaseData.Text Then
        Else
            SecurityNewValue = lblBaseData.Text
            GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "PAYMENT_BASE_AMOUNT", SecurityNewValue, SecurityOldValue2, "tbl_PAYMENTS_IMPOUND", IMPSQLCriteria)
        End If
        If SecurityOldValue3 = lblTaxData.Text Then
        Else
            SecurityNewValue = lblTaxData.Text
            GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "PAYMENT_TAX_PAID", SecurityNewValue, SecurityOldValue3, "tbl_PAYMENTS_IMPOUND", IMPSQLCriteria)
        End If
    End Sub

    Private Sub dtpDate_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtpDate.TextChanged
        If SubFormLoading = True Then Exit Sub
        ' NoEvents blocks re-entry. Writing dtpDate.Text below raises TextChanged again, and that
        ' nested call exits here.
        If NoEvents = True Then Exit Sub
        If CompanyName1 = "FAIRHAVEN MUNICIPAL IMPOUND DIVISION" Then

            ' This exact text is left as is, with no date check.
            If dtpDate.Text = "01/01/1901 00:00" Then Exit Sub

            NoEvents = True

            ' Converting to a short date string and back drops the time, so 14:30 on a given day
            ' compares equal to midnight of that day.
            Dim TestDate As Date = FormatDateTime(CDate(dtpDate.Text), DateFormat.ShortDate)
            Dim StartDate As Date = FormatDateTime(DateAdd(DateInterval.Day, -14, Now()), DateFormat.ShortDate)
            Dim EndDate As Date = FormatDateTime(Now(), DateFormat.ShortDate)

            ' Users with Security_Level 6 or higher may pick any date. Lower levels are limited to
            ' today's date, and any other date is reset to the current date and time.
            If Security_Level < 6 Then
                If TestDate = EndDate Then
                Else
                    ProcessingPause = True
                    MsgBox("You can only use today's date", MsgBoxStyle.OkOnly, "FMI Business Rules")
                    ProcessingPause = False
                    dtpDate.Text = Now()
                End If
            End If

            NoEvents = False
        End If
    End Sub
End Class
