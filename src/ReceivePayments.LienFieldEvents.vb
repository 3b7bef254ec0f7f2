' Loads and saves the agency and lien tables through OleDb data adapters, and handles the controls
' of the IMP and STD payment panels on this form. Every database routine runs its adapter call
' inside the same retry loop. The loop uses the form-level flags DBLocked, DBLockedRetry,
' DBLockedProceed, DBLockedFail and DBLockedPause, and retries whenever DBException classifies the
' error message as a lock. The control handlers toggle visibility or enabled state, re-run
' TaxStatus for a panel when its amount, rate or tax-included inputs change, and log base and tax
' changes to tbl_SECLOG. They log by snapshotting the labels when a control gains focus and
' comparing them when it loses focus. While SubFormLoading is set, those handlers do nothing; the
' Activated event clears it.
Imports CrystalDecisions
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports System.Data.OleDb
Imports System.Data.SqlClient

Partial Public Class ReceivePayments
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

#End Region

    '************************************************************************
    Private Sub Save_tbl_AGENCY()

        ' The outer Try catches anything the retry loop rethrows, so a failed save is logged and
        ' shown to the user rather than passed to the caller.
        Try
            ' These four flags are shared form state, so they are reset here; otherwise a previous
            ' routine's retry count or failure would carry into this save.
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            ' Each pass tries one save; the pass ends with DBLocked False on success, on a
            ' non-lock error, or when the user declines to keep waiting.
            Do While DBLocked
                Try
                    ' Pushes any pending edit in the bound controls into the dataset, so
                    ' GetChanges below sees the value the user just typed.
                    Me.BindingContext(DS_tbl_AGENCY1, "tbl_AGENCY").EndCurrentEdit()
                    Dim newDataSet As New DS_tbl_AGENCY
                    ' GetChanges returns Nothing when no row was added, changed or deleted, and
                    ' then no database work happens at all.
                    newDataSet = DS_tbl_AGENCY1.GetChanges
                    If Not newDataSet Is Nothing Then
                        Try
                            ' The save only goes ahead when CheckDBConnection(True) returns True.
                            ' Otherwise the thrown exception lands in the same catch as an adapter
                            ' error and goes through the same DBException lock test.
                            If CheckDBConnection(True) Then
                                If OleDbConnection1.State = ConnectionState.Closed Then
                                    OleDbConnection1.Open()
                                End If
                                ' Update writes the changed rows to the database. Merge then
                                ' copies them, with any values the adapter set, back into the
                                ' bound dataset. AcceptChanges marks every row unchanged so the
                                ' next GetChanges does not send them again.
                                DA_tbl_AGENCY.Update(newDataSet)
                                DS_tbl_AGENCY1.Merge(newDataSet)
                                DS_tbl_AGENCY1.AcceptChanges()
                            Else
                                Dim unknownException As New System.Exception("Database is in use; " &
                                "LocalStack:" & Me.Name & ": SaveDS")
                                Throw unknownException
                            End If
                        Catch ex As Exception
                            Throw ex
                        Finally
                            OleDbConnection1.Close()
                        End Try
                    End If
                    ' A non-zero retry count means at least one earlier pass hit a lock, so the
                    ' status log records that the lock cleared.
                    If DBLockedRetry > 0 Then
                        AppendSB("Lock Resolved, Access Success")
                    End If
                    DBLocked = False
                Catch ex As Exception

                    If DBException(ex.Message.ToString) Then
                        ' The count reaches 5 only after five lock retries, so the user is asked
                        ' on the sixth consecutive lock failure. Answering Yes resets the count to
                        ' 0, and the next retry is announced as 1 of 5 again.
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            If MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo,
                                      "TowAdmin Database Locked") = MsgBoxResult.No Then
                                AppendSB("No")
                                ' Answering No ends the loop with DBLockedFail left True; the
                                ' method then returns normally without saving.
                                DBLockedProceed = False
                                DBLocked = False
                                DBLockedFail = True
                            Else
                                AppendSB("Yes")
                            End If
                            DBLockedRetry = 0
                            ProcessingPause = False
                        End If
                        ' DBLockedProceed is False only after a No, so that path skips the wait
                        ' and the loop exits on the DBLocked False set above.
                        If DBLockedProceed Then
                            AppendSB("Database is Locked, Retry " & CStr(DBLockedRetry + 1) & " of 5 in One Moment...")
                            DBLockedRetry += 1

                            ' Spins without yielding until DBLockedPause becomes False, then sets
                            ' it back to True so the next retry waits again.
                            Do While DBLockedPause
                            Loop
                            DBLockedPause = True
                        End If
                    Else
                        ' Any error that DBException does not treat as a lock is logged with the
                        ' method name, message and stack. The loop is then stopped and the
                        ' exception rethrown to the outer handler.
                        AppendSB(Me.Name.ToString & ": " & "Save_tbl_AGENCY")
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
            Loop
            ' The flags are restored to their starting values for the next routine that uses them;
            ' DBLockedFail is left as the loop set it.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0

        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": " & "Save_tbl_AGENCY")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ' ProcessingPause and SplashPause are held True only while the modal error box is
            ' open.
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace,,
                Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
    End Sub
    '************************************************************************

    '************************************************************************
    Private Sub Load_tbl_LIEN_CA()

        ' The connection is opened once before the loop and closed only in the outer Finally, so
        ' every retry of Fill reuses the same open connection.
        Try
            If OleDbConnection1.State = ConnectionState.Closed Then
                OleDbConnection1.Open()
            End If
            ' The column list comes from FieldList_tbl_LIEN_CA, and there is no WHERE clause, so
            ' every row of tbl_LIEN_CA is loaded.
            DA_tbl_LIEN_CA.SelectCommand.CommandText = "SELECT " &
             FieldList_tbl_LIEN_CA() &
             " FROM tbl_LIEN_CA"
            ' Clearing first means the dataset holds only this load's rows. If the fill then fails
            ' for good, the dataset is left empty.
            DS_tbl_LIEN_CA1.Clear()
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            Do While DBLocked
                Try
                    DA_tbl_LIEN_CA.Fill(DS_tbl_LIEN_CA1)
                    If DBLockedRetry > 0 Then
                        AppendSB("Lock Resolved, Access Success")
                    End If
                    DBLocked = False
                Catch ex As Exception
                    If DBException(ex.Message.ToString) Then
                        ' Same ask-after-five-retries rule as the saves, but SplashPause is also
                        ' raised around the prompt. A No here additionally logs the full exception
                        ' text.
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            SplashPause = True
                            If MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo,
                                      "TowAdmin Database Locked") = MsgBoxResult.No Then
                                AppendSB("No")
                                AppendSB("Impound Locked")
                                AppendSB(ex.ToString)
                                DBLockedProceed = False
                                DBLocked = False
                                DBLockedFail = True
                            Else
                                AppendSB("Yes")
                            End If
                            DBLockedRetry = 0
                            ProcessingPause = False
                            SplashPause = False
                        End If
                        If DBLockedProceed Then
                            AppendSB("Database is Locked, Retry " & CStr(DBLockedRetry + 1) &
                                        " of 5 in One Moment...")
                            DBLockedRetry += 1

                            Do While DBLockedPause
                            Loop
                            DBLockedPause = True
                        End If
                    Else
                        ' Unlike the save routines, a non-lock error here is logged but not
                        ' rethrown. The loop ends with DBLockedFail True and the method returns to
                        ' its caller normally.
                        AppendSB(Me.Name.ToString & ": " & "StateFillDataset (1)")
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
            ' Anything escaping the loop, such as a failed Open, is logged and rethrown, so the
            ' caller of this load must handle it.
            AppendSB(Me.Name.ToString & ": " & "StateFillDataset (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            Throw ex
        Finally
            OleDbConnection1.Close()
        End Try

    End Sub
    '************************************************************************

    '************************************************************************
    Private Sub Load_tbl_LIEN_IN(SQLWhereClause As String)

        ' Loads lien rows matching a caller-supplied condition, joined to their lien type, agency,
        ' file and property records, using the shared retry loop.
        Dim SQLSortClause As String

        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            Do While DBLocked
                Try
                    ' Unlike the CA load, the connection is opened inside each pass and closed in
                    ' that pass's Finally, so every retry reconnects.
                    If OleDbConnection1.State = ConnectionState.Closed Then
                        OleDbConnection1.Open()
                    End If
                    ' Sort order is property, then file, then lien type code, then type label. For
                    ' example, two liens on the same property and file come out ordered by their
                    ' LIEN_TYPE values.
                    SQLSortClause = " ORDER BY D.PROPERTY_ID ASC" & ", " &
                                    "A.FILE ASC" & ", " &
                                    "A.LIEN_TYPE ASC" & ", " &
                                    "B.LABEL ASC"
                    ' All joins are inner joins, so a lien appears only if its type exists in
                    ' tbl_LIEN_TYPE and its agency and file pair matches a tbl_AGENCY row. That
                    ' agency row's property must also exist in tbl_PROPERTY and in tbl_FILES.
                    DA_tbl_LIEN_IN.SelectCommand.CommandText = "SELECT " &
                             FieldList_tbl_LIEN_IN() &
                             " FROM (tbl_LIEN_IN AS A" &
                             " INNER JOIN tbl_LIEN_TYPE AS B" &
                             " ON A.LIEN_TYPE = B.LIEN_TYPE)" &
                             " INNER JOIN (tbl_AGENCY AS D" &
                             " INNER JOIN (tbl_FILES AS C" &
                             " INNER JOIN tbl_PROPERTY AS E" &
                             " ON C.PROPERTY_ID = E.PROPERTY_ID)" &
                             " ON D.PROPERTY_ID = E.PROPERTY_ID)" &
                             " ON (A.AGENCY = D.AGENCY) AND (A.FILE = D.FILE)" &
                             " WHERE " & SQLWhereClause &
                             SQLSortClause
                    ' Cleared before every fill attempt, so a retry never adds duplicate rows to
                    ' those from a failed attempt.
                    DS_tbl_LIEN_IN1.Clear()
                    DA_tbl_LIEN_IN.Fill(DS_tbl_LIEN_IN1)
                    If DBLockedRetry > 0 Then
                        AppendSB("Lock Resolved, Access Success")
                    End If
                    DBLocked = False
                Catch ex As Exception
                    If DBException(ex.Message.ToString) Then
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            If MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo,
                                      "TowAdmin Database Locked") = MsgBoxResult.No Then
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
                            AppendSB("Database is Locked, Retry " & CStr(DBLockedRetry + 1) &
                                        " of 5 in One Moment...")
                            DBLockedRetry += 1

                            Do While DBLockedPause
                            Loop
                            DBLockedPause = True
                        End If
                    Else
                        ' A non-lock error is logged, the loop is stopped, and the exception is
                        ' rethrown to the outer handler, which reports it in a message box.
                        AppendSB(Me.Name.ToString & ": " & "LoadLienIN (1)")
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
            Loop
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0

        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": " & "LoadLienIN (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace,,
                Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try

    End Sub
    '************************************************************************

    '************************************************************************
    Private Sub Save_tbl_LIEN_IN()

        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            Do While DBLocked
                Try
                    ' Commits the current edit from the bound controls so it is included in
                    ' GetChanges.
                    Me.BindingContext(DS_tbl_LIEN_IN1, "tbl_LIEN_IN").EndCurrentEdit()
                    Dim newDataSet As New DS_tbl_LIEN_IN
                    newDataSet = DS_tbl_LIEN_IN1.GetChanges
                    If Not newDataSet Is Nothing Then
                        Try
                            ' Unlike the agency save, this one opens the connection directly, with
                            ' no CheckDBConnection gate and no check of its current state.
                            OleDbConnection1.Open()
                            ' Update sends only the changed rows. Merge and AcceptChanges then
                            ' bring the adapter's results back into the bound dataset and mark
                            ' them unchanged, so they are not sent twice.
                            DA_tbl_LIEN_IN.Update(newDataSet)
                            DS_tbl_LIEN_IN1.Merge(newDataSet)
                            DS_tbl_LIEN_IN1.AcceptChanges()

                        Catch ex As Exception
                            Throw ex
                        Finally
                            OleDbConnection1.Close()
                        End Try
                    End If
                    If DBLockedRetry > 0 Then
                        AppendSB("Lock Resolved, Access Success")
                    End If
                    DBLocked = False
                Catch ex As Exception
                    If DBException(ex.Message.ToString) Then
                        ' Same lock handling as the other routines: five announced retries, then a
                        ' Yes or No prompt, with Yes restarting the count.
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            If MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo,
                                      "TowAdmin Database Locked") = MsgBoxResult.No Then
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
                            AppendSB("Database is Locked, Retry " & CStr(DBLockedRetry + 1) & " of 5 in One Moment...")
                            DBLockedRetry += 1

                            Do While DBLockedPause
                            Loop
                            DBLockedPause = True
                        End If
                    Else
                        ' A non-lock error stops the loop and is rethrown; the outer Catch logs it
                        ' again and shows it, so this method itself does not throw.
                        AppendSB(Me.Name.ToString & ": " & "SaveLienIN (1)")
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
            Loop
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0

        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": " & "SaveLienIN (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace,,
                Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try

    End Sub
    '************************************************************************

    '************************************************************************
    Private Sub IMPradPublic_CheckedChanged(sender As Object, e As EventArgs) Handles IMPradPublic.CheckedChanged
        ' Public shows the agency combo and private shows the property combo, so exactly one
        ' received-from combo is visible.
        If IMPradPublic.Checked = True Then
            IMPcboReceivedAgency.Visible = True
            IMPcboReceivedProperty.Visible = False
        Else
            IMPcboReceivedAgency.Visible = False
            IMPcboReceivedProperty.Visible = True
        End If
    End Sub

    '************************************************************************
    Private Sub IMPradPrivate_CheckedChanged(sender As Object, e As EventArgs) Handles IMPradPrivate.CheckedChanged
        ' Fires together with the public handler when the selection switches, and sets the same
        ' end state from the other side, so the order the two events run in does not matter.
        If IMPradPrivate.Checked = True Then
            IMPcboReceivedAgency.Visible = False
            IMPcboReceivedProperty.Visible = True
        Else
            IMPcboReceivedAgency.Visible = True
            IMPcboReceivedProperty.Visible = False
        End If
    End Sub
    '************************************************************************
    Private Sub IMPchkInvoice_CheckedChanged(sender As Object, e As EventArgs) Handles IMPchkInvoice.CheckedChanged
        ' Checking invoice enables the invoice box and locks both received-from combos; unchecking
        ' does the reverse.
        If IMPchkInvoice.Checked = True Then
            IMPtxtInvoice.Enabled = True
            IMPcboReceivedAgency.Enabled = False
            IMPcboReceivedProperty.Enabled = False
        Else
            IMPtxtInvoice.Enabled = False
            IMPcboReceivedAgency.Enabled = True
            IMPcboReceivedProperty.Enabled = True
        End If
    End Sub

    '************************************************************************
    Private Sub IMPtxtAmountPaid_Enter(sender As Object, e As EventArgs) Handles IMPtxtAmountPaid.Enter
        ' Takes a snapshot of the base and tax labels when the amount box gains focus, so the
        ' Leave handler can tell what changed while it had focus.
        If SubFormLoading Then Exit Sub
        SecurityOldValue1 = IMPlblBase.Text
        SecurityOldValue2 = IMPlblTax.Text
    End Sub

    '************************************************************************
    Private Sub IMPtxtAmountPaid_Leave(sender As Object, e As EventArgs) Handles IMPtxtAmountPaid.Leave
        If SubFormLoading Then Exit Sub
        ' Each label is compared separately, so a visit writes zero, one or two log rows. For
        ' example, if base goes from 100.00 to 92.59 and tax stays the same, one
        ' PAYMENT_BASE_AMOUNT row is written with new 92.59 and old 100.00.
        If SecurityOldValue1 <> IMPlblBase.Text Then
            SecurityNewValue = IMPlblBase.Text
            ' SecurityNewValue is shared scratch state, overwritten before each log call, and is
            ' passed with the old value, the impound payments table and IMPSQLCriteria to identify
            ' the record.
            GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "PAYMENT_BASE_AMOUNT", SecurityNewValue, SecurityOldValue1,
                "tbl_PAYMENTS_IMPOUND", IMPSQLCriteria)
        End If
        If SecurityOldValue2 <> IMPlblTax.Text Then
            SecurityNewValue = IMPlblTax.Text
            GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "PAYMENT_TAX_PAID", SecurityNewValue, SecurityOldValue2,
                "tbl_PAYMENTS_IMPOUND", IMPSQLCriteria)
        End If

    End Sub

    '************************************************************************
    Private Sub IMPtxtAmountPaid_TextChanged(sender As Object, e As EventArgs) Handles IMPtxtAmountPaid.TextChanged
        ' Runs on every keystroke with "IMP", so the IMP panel's tax is recomputed as the amount
        ' is typed.
        TaxStatus("IMP")
    End Sub

    '************************************************************************
    Private Sub IMPtxtTaxRate_TextChanged(sender As Object, e As EventArgs) Handles IMPtxtTaxRate.TextChanged

        ' A rate change recomputes the same panel's tax as an amount change does.
        TaxStatus("IMP")

    End Sub

    '************************************************************************
    Private Sub IMPchkTaxIncluded_CheckedChanged(sender As Object, e As EventArgs) Handles IMPchkTaxIncluded.CheckedChanged
        ' Toggling tax-included recomputes the IMP panel, which can change both the base and tax
        ' labels.
        TaxStatus("IMP")
    End Sub

    '************************************************************************

    Private Sub IMPchkTaxIncluded_GotFocus(sender As Object, e As EventArgs) Handles IMPchkTaxIncluded.GotFocus
        ' This uses the same SecurityOldValue1 and SecurityOldValue2 as the amount box. Whichever
        ' of the two controls gains focus last sets the baseline that the next Leave or LostFocus
        ' compares against.
        If SubFormLoading Then Exit Sub
        SecurityOldValue1 = IMPlblBase.Text
        SecurityOldValue2 = IMPlblTax.Text
    End Sub

    '************************************************************************
    Private Sub IMPchkTaxIncluded_LostFocus(sender As Object, e As EventArgs) Handles IMPchkTaxIncluded.LostFocus
        ' Same comparison as the amount box's Leave, so changes made by toggling the checkbox are
        ' logged against the same impound record.
        If SubFormLoading Then Exit Sub
        If SecurityOldValue1 <> IMPlblBase.Text Then
            SecurityNewValue = IMPlblBase.Text
            GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "PAYMENT_BASE_AMOUNT", SecurityNewValue, SecurityOldValue1,
                "tbl_PAYMENTS_IMPOUND", IMPSQLCriteria)
        End If
        If SecurityOldValue2 <> IMPlblTax.Text Then
            SecurityNewValue = IMPlblTax.Text
            GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "PAYMENT_TAX_PAID", SecurityNewValue, SecurityOldValue2,
                "tbl_PAYMENTS_IMPOUND", IMPSQLCriteria)
        End If
    End Sub

    Private Sub IMPchkCredit_CheckedChanged(sender As Object, e As EventArgs) Handles IMPchkCredit.CheckedChanged
        ' Skipped during load, so a record being loaded does not move focus or show or hide the
        ' credit-type controls.
        If SubFormLoading Then Exit Sub
        If IMPchkCredit.Checked = True Then
            IMPlblType.Visible = True
            IMPtxtCreditType.Visible = True
            ' Focus moves to the credit type box as soon as credit is checked, so it can be filled
            ' in straight away.
            IMPtxtCreditType.Focus()
        Else
            IMPlblType.Visible = False
            IMPtxtCreditType.Visible = False
        End If
    End Sub

    Private Sub STDchkInvoice_CheckedChanged(sender As Object, e As EventArgs) Handles STDchkInvoice.CheckedChanged
        ' The STD panel has a single received combo; checking invoice enables the invoice box and
        ' locks that combo.
        If STDchkInvoice.Checked = True Then
            STDtxtInvoice.Enabled = True
            STDcboReceived.Enabled = False
        Else
            STDtxtInvoice.Enabled = False
            STDcboReceived.Enabled = True
        End If
    End Sub

    '************************************************************************
    Private Sub STDtxtAmountPaid_Enter(sender As Object, e As EventArgs) Handles STDtxtAmountPaid.Enter
        ' The STD panel keeps its own snapshot in SecurityOldValue3 and SecurityOldValue4, so STD
        ' edits never overwrite the IMP baseline.
        If SubFormLoading Then Exit Sub
        SecurityOldValue3 = STDlblBase.Text
        SecurityOldValue4 = STDlblTax.Text
    End Sub

    '************************************************************************
    '************************************************************************
    Private Sub STDtxtAmountPaid_Leave(sender As Object, e As EventArgs) Handles STDtxtAmountPaid.Leave
        If SubFormLoading Then Exit Sub
        ' Logs base and tax changes against tbl_PAYMENTS_TRANSPORT, using TRNSQLCriteria to
        ' identify the record.
        If SecurityOldValue3 <> STDlblBase.Text Then
            SecurityNewValue = STDlblBase.Text
            GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "PAYMENT_BASE_AMOUNT", SecurityNewValue, SecurityOldValue3,
                "tbl_PAYMENTS_TRANSPORT", TRNSQLCriteria)
        End If
        If SecurityOldValue4 <> STDlblTax.Text Then
            SecurityNewValue = STDlblTax.Text
            GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "PAYMENT_TAX_PAID", SecurityNewValue, SecurityOldValue4,
                "tbl_PAYMENTS_TRANSPORT", TRNSQLCriteria)
        End If
    End Sub

    '************************************************************************

    '************************************************************************
    Private Sub STDtxtAmountPaid_TextChanged(sender As Object, e As EventArgs) Handles STDtxtAmountPaid.TextChanged
        ' "STD" selects the STD panel's controls for the tax recomputation.
        TaxStatus("STD")
    End Sub

    '************************************************************************
    Private Sub STDtxtTaxRate_TextChanged(sender As Object, e As EventArgs) Handles STDtxtTaxRate.TextChanged

        ' A rate change recomputes the STD panel's tax in the same way as an amount change.
        TaxStatus("STD")

    End Sub

    '************************************************************************
    Private Sub STDchkTaxIncluded_CheckedChanged(sender As Object, e As EventArgs) Handles STDchkTaxIncluded.CheckedChanged

        ' Toggling tax-included recomputes the STD panel, which can change both of its labels.
        TaxStatus("STD")

    End Sub

    '************************************************************************
    Private Sub STDchkTaxIncluded_GotFocus(sender As Object, e As EventArgs) Handles STDchkTaxIncluded.GotFocus
        ' Shares the STD snapshot slots with the amount box, so the most recently focused of the
        ' two sets the baseline.
        If SubFormLoading Then Exit Sub
        SecurityOldValue3 = STDlblBase.Text
        SecurityOldValue4 = STDlblTax.Text
    End Sub

    '************************************************************************
    Private Sub STDchkTaxIncluded_LostFocus(sender As Object, e As EventArgs) Handles STDchkTaxIncluded.LostFocus

        ' Writes one log row per changed label against the transport payments record, the same as
        ' the amount box's Leave.
        If SubFormLoading Then Exit Sub
        If SecurityOldValue3 <> STDlblBase.Text Then
            SecurityNewValue = STDlblBase.Text
            GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "PAYMENT_BASE_AMOUNT", SecurityNewValue, SecurityOldValue3,
                "tbl_PAYMENTS_TRANSPORT", TRNSQLCriteria)
        End If
        If SecurityOldValue4 <> STDlblTax.Text Then
            SecurityNewValue = STDlblTax.Text
            GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "PAYMENT_TAX_PAID", SecurityNewValue, SecurityOldValue4,
                "tbl_PAYMENTS_TRANSPORT", TRNSQLCriteria)
        End If

    End Sub

    Private Sub STDchkCredit_CheckedChanged(sender As Object, e As EventArgs) Handles STDchkCredit.CheckedChanged
        ' Ignored while loading, like the IMP credit checkbox, so loading leaves the credit-type
        ' controls as they are.
        If SubFormLoading Then Exit Sub
        If STDchkCredit.Checked = True Then
            STDlblType.Visible = True
            STDtxtCreditType.Visible = True
            STDtxtCreditType.Focus()
        Else
            STDlblType.Visible = False
            STDtxtCreditType.Visible = False
        End If
    End Sub

    '************************************************************************
    Private Sub ReceivePayments_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        ' Once the form is activated and NoEvents is not set, SubFormLoading is cleared; from then
        ' on, the audit and credit handlers above run.
        If NoEvents Then Exit Sub
        SubFormLoading = False
    End Sub

End Class
