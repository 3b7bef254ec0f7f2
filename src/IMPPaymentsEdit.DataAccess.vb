Partial Public Class IMPPaymentsEdit
    Inherits System.Windows.Forms.Form

    Private Sub UpdateDBControls()
        ' Each label holds the text "True" or "False" to mirror its checkbox.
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

    Public Sub UpdateDataSet()
        Dim UpdatedDS As New DS_IMP_Payments_Edit

        ' Must end edit and turn last row into a datarowview, otherwise the datarowview does not appear in GetChanges!
        EndEdit(BindingContext(DS_IMP_Payments_Edit1, "tbl_PAYMENTS_IMPOUND"))

        ' GetChanges returns Nothing when no row was added, edited or deleted. In that case
        ' nothing is written and no flags are cleared.
        UpdatedDS = DS_IMP_Payments_Edit1.GetChanges
        If Not UpdatedDS Is Nothing Then
            Try
                ' Update the database
                UpdateDataSource(UpdatedDS)
                ' Merge any changes back to the original (unchanged rows)
                DS_IMP_Payments_Edit1.Merge(UpdatedDS)
                ' Accept all changes to the original to clear the flags for the next update
                DS_IMP_Payments_Edit1.AcceptChanges()
            Catch ex As Exception
                AppendSB(Me.Name.ToString + ": UpdateDataset")
                AppendSB("Message: " + ex.Message)
                AppendSB("Stack: " + ex.StackTrace)
                LogGSB()
                Throw ex
            End Try
        End If

    End Sub
    Public Sub LoadDataSet()
        Dim RebuildingDS As New DS_IMP_Payments_Edit

        ' The fill goes into a fresh dataset first. A failed read therefore throws before the
        ' bound dataset is cleared, and the screen keeps its current rows.
        Try
            ' Refill the data set to remove unwanted columns/rows (Clean the dataset, i.e. deletes and martched but unchagned rows if tehre are any)
            FillDataSet(RebuildingDS)
        Catch ex As Exception
            AppendSB(Me.Name.ToString + ": LoadDataset (1)")
            AppendSB("Message: " + ex.Message)
            AppendSB("Stack: " + ex.StackTrace)
            LogGSB()
            Throw ex
        End Try

        Try
            ' Clear down DS and merge in clean returns
            DS_IMP_Payments_Edit1.Clear()
            ' Clear and Merge run only after a complete fill, so the bound dataset never holds a
            ' half-loaded result.
            DS_IMP_Payments_Edit1.Merge(RebuildingDS)
        Catch ex As Exception
            AppendSB(Me.Name.ToString + ": LoadDataset (2)")
            AppendSB("Message: " + ex.Message)
            AppendSB("Stack: " + ex.StackTrace)
            LogGSB()
            Throw ex
        End Try

    End Sub

    Public Sub UpdateDataSource(ByVal ChangedRows As DS_IMP_Payments_Edit)
        Try
            If CheckDBConnection(True) Then    ' Avoid locking the db from a ghost connection hanging around on the UI thread, while other processes are active

                If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()

                OleDbDataAdapter1.Update(ChangedRows)  ' This is the actual database update

            Else
                Dim ex As New Exception("Database is in use; LocalStack:" + Me.Name + ": UpdateDataSource")
                Throw ex
            End If
        Catch ex As Exception
            Throw ex
        Finally
            ' The connection stays open after the update only when KeepDBConnectionOpen is set. A
            ' failed CheckDBConnection throws before any write.
            If Not KeepDBConnectionOpen Then OleDbConnection1.Close()
        End Try

    End Sub

    Public Sub FillDataSet(ByVal dataSet As DS_IMP_Payments_Edit)

        ' Constraints are off during the fill so rows can load in any order. Turning them back on
        ' in Finally re-checks every row and throws if the loaded data breaks a constraint.
        dataSet.EnforceConstraints = False
        ' The connection is opened only if it is closed, so one left open by an earlier update is
        ' reused.
        Try
            ' Open the connection and fill
            If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
            OleDbDataAdapter1.Fill(dataSet)

        Catch ex As Exception
            AppendSB(Me.Name.ToString + ": FillDataset")
            AppendSB("Message: " + ex.Message)
            AppendSB("Stack: " + ex.StackTrace)
            LogGSB()
            Throw ex
        Finally
            ' Reset Constraints back to True,Close the connection
            dataSet.EnforceConstraints = True
            OleDbConnection1.Close()
        End Try

    End Sub

    'Load Impound dataset, copy from Impound dataset

    Public Sub UpdateImpoundDataSet()
        Dim UpdatedDS As New DS_IMP_Deposit

        ' Must end edit and turn last row into a datarowview, otherwise the datarowview does not appear in GetChanges!
        EndEdit(BindingContext(DS_IMP_Deposit1, "tbl_IMPOUNDS"))

        ' When GetChanges returns Nothing, nothing is written and the deposit rows keep their
        ' flags.
        UpdatedDS = DS_IMP_Deposit1.GetChanges
        If Not UpdatedDS Is Nothing Then
            Try
                ' Update the database
                UpdateImpoundDataSource(UpdatedDS)

                ' Merge any changes back to the original (unchanged rows)
                DS_IMP_Deposit1.Merge(UpdatedDS)

                ' Accept all changes to the original to clear the flags for the next update
                DS_IMP_Deposit1.AcceptChanges()
            Catch ex As Exception
                AppendSB(Me.Name.ToString + ": UpdateImpoundDataset")
                AppendSB("Message: " + ex.Message)
                AppendSB("Stack: " + ex.StackTrace)
                LogGSB()
                Throw ex
            End Try
        End If
    End Sub

    Public Sub UpdateImpoundDataSource(ByVal ChangedRows As DS_IMP_Deposit)
        Try
            If Not ChangedRows Is Nothing Then
                ' The connection is opened only if it is closed.
                If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                DA_IMP_Deposit.Update(ChangedRows)
            End If
        Catch ex As Exception
            AppendSB(Me.Name.ToString + ": UpdateImpoundDatasource")
            AppendSB("Message: " + ex.Message)
            AppendSB("Stack: " + ex.StackTrace)
            LogGSB()
            Throw ex
        Finally
            ' This routine always closes the connection, whatever KeepDBConnectionOpen says.
            OleDbConnection1.Close()
        End Try

    End Sub

    '  -----------------------
    '  Table: QB_PPE, Loads
    '  -----------------------

    Private Sub Load_tbl_QB_PPE(WhereClause As String)
        'Accepts a filter of '' or ' WHERE # = blah ')

        'Handles DBLocking
        Try
            'Resets the counters for the Retry Loop
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False

            'Retry database updates 5 times in 1/2 second increments, and response to MSGBOX
            While DBLocked = True
                Try
                    'DB Actions that may Lock the DB are performed Here - Begin
                    OleDbSelectCommand6.CommandText = "SELECT QB_PPE_AMOUNT, QB_PPE_ID, QB_PPE_INVOICE, QB_PPE_PAYMENT_ID, QB_PPE_STATUS, QB_PPE_TYPE " +
                        "FROM tbl_QB_PPE" + WhereClause
                    ' The WHERE text is appended straight after the table name. WhereClause must
                    ' therefore be empty or begin with a space.
                    If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                    ' Clearing before Fill drops rows that no longer match the filter, and any
                    ' rows left over from a failed attempt.
                    DS_tbl_QB_PPE1.Clear()
                    DA_tbl_QB_PPE.Fill(DS_tbl_QB_PPE1)
                    'DB Actions that may Lock the DB are performed Here - End

                    'Reset Retries and Succeed
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False

                Catch ex As Exception
                    'Tests to see if it is a Locked DB error, if not, throw the error
                    If DBException(ex.Message.ToString) Then

                        ' After the first lock failure the log reads "Retry 1 of 5" and the
                        ' counter becomes 1. The sixth failure in a row finds the counter at 5 and
                        ' asks the user. Yes resets it to 0 for five more tries. No ends the loop
                        ' with DBLockedFail set.
                        If DBLockedRetry >= 5 Then     'Do you wish to proceed waiting?
                            AppendSB("Continue to Wait?")
                            ' ProcessingPause is held True only while the wait prompt is open.
                            ProcessingPause = True
                            If MsgBox("Database is still locked, do you wish to wait?", vbYesNo, _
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

                        If DBLockedProceed Then   'No > endwhile, Yes> Wait 1 second then Redo
                            AppendSB("Database is Locked, Retry " & CStr(DBLockedRetry + 1) & " of 5 in One Moment...")
                            DBLockedRetry = DBLockedRetry + 1

                            'Pause for 1/2 second
                            'Timer "tick" . Enabled = True, set to 1/2 second (in Splash_Events) will set DBLockedPause to false, allowing loop to continue
                            While DBLockedPause = True
                            End While
                            ' The wait above spins until DBLockedPause is cleared outside this
                            ' routine. Setting it back to True arms the next wait.
                            DBLockedPause = True
                        End If

                    Else
                        'Some other db error that we will throw
                        AppendSB(Me.Name.ToString + ": Load QBPPE")
                        AppendSB("Message: " + ex.Message)
                        AppendSB("Stack: " + ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw ex
                    End If
                Finally
                    OleDbConnection1.Close()
                End Try
            End While
            'Reset Retries and Succeed completed
            DBLocked = True
            ' With the line above, these resets run only when the loop exits normally. They leave
            ' the shared lock flags in their starting state for the next routine that uses them.
            DBLockedPause = True
            DBLockedRetry = 0

        Catch ex As Exception
            AppendSB(Me.Name.ToString + ": Load QBPPE")
            AppendSB("Message: " + ex.Message)
            AppendSB("Stack: " + ex.StackTrace)
            LogGSB()

            ' ProcessingPause and SplashPause are raised only while the error box is open and
            ' lowered after it closes.
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False

        End Try

        If DBLockedProceed = False Then  ' DS update was canceled, we are currently throwing away the changed record set
        Else

        End If


    End Sub
    Private Sub Save_tbl_QB_PPE()

        Try
            'Resets the counters for the Retry Loop
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False

            'Retry database updates 5 times in 1/2 second increments, and response to MSGBOX
            While DBLocked = True
                Try
                    'Ends the Current Edit, Stores change and returns a modifiable ds with only changed line items, reverts ds back to original values, applies change as a new edit
                    'DB Actions that may Lock the DB are performed Here - Begin
                    BindingContext(DS_tbl_QB_PPE1, "tbl_QB_PPE").EndCurrentEdit()
                    Dim UpdatedDS As New DS_tbl_QB_PPE
                    ' Changes are taken again on every attempt. A failed update leaves them
                    ' unaccepted, so a retry sends the same rows.
                    UpdatedDS = DS_tbl_QB_PPE1.GetChanges

                    ' With nothing changed, no connection is opened and the save counts as a
                    ' success.
                    If Not UpdatedDS Is Nothing Then
                        Try
                            If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                            DA_tbl_QB_PPE.Update(UpdatedDS)
                            DS_tbl_QB_PPE1.Merge(UpdatedDS)
                            DS_tbl_QB_PPE1.AcceptChanges()
                        Catch ex As Exception
                            ' Every failure, including a lock, is logged here before it reaches
                            ' the lock test below, so each locked attempt adds log entries.
                            AppendSB(Me.Name.ToString + ": Save QBPPE (1)")
                            AppendSB("Message: " + ex.Message)
                            AppendSB("Stack: " + ex.StackTrace)
                            LogGSB()
                            Throw ex
                        Finally
                            OleDbConnection1.Close()

                        End Try

                    End If
                    'DB Actions that may Lock the DB are performed Here - End

                    'Reset Retries and Succed
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False

                Catch ex As Exception
                    'Tests to see if it is a Locked DB error, if not, throw the error
                    If DBException(ex.Message.ToString) Then

                        ' This uses the same count as the load: five retries, then a prompt. Yes
                        ' resets the counter, and No ends the loop with DBLockedFail set.
                        If DBLockedRetry >= 5 Then     'Do you wish to proceed waiting?
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            If MsgBox("Database is still locked, do you wish to wait?", vbYesNo, _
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

                        If DBLockedProceed Then   'No > endwhile, Yes> Wait 1 second then Redo
                            AppendSB("Database is Locked, Retry " & CStr(DBLockedRetry + 1) & " of 5 in One Moment...")
                            DBLockedRetry = DBLockedRetry + 1

                            'Pause for 1/2 second 
                            'Timer "tick" . Enabled = True, set to 1/2 second (in Splash_Events) will set DBLockedPause to false, allowing loop to continue
                            While DBLockedPause = True
                            End While
                            DBLockedPause = True
                        End If

                    Else
                        'Some other db error that we will throw
                        AppendSB(Me.Name.ToString + ": Save QBPPE (2)")
                        AppendSB("Message: " + ex.Message)
                        AppendSB("Stack: " + ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw ex
                    End If
                Finally
                    OleDbConnection1.Close()
                End Try
            End While
            'Reset Retries and Succed completed
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0

        Catch ex As Exception
            AppendSB(Me.Name.ToString + ": Save QBPPE (3)")
            AppendSB("Message: " + ex.Message)
            AppendSB("Stack: " + ex.StackTrace)
            LogGSB()

            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False

        End Try

        If DBLockedProceed = False Then  ' DS update was canceled, we are currently throwing away the changed record set
        Else
        End If

    End Sub

    '  -----------------------
    '  Table: SECLOG, Events
    '  -----------------------

    Private Sub Save_tbl_SECLOG()

        Try
            'Resets the counters for the Retry Loop
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False

            'Retry database updates 5 times in 1/2 second increments, and response to MSGBOX
            While DBLocked = True
                Try
                    'DB Actions that may Lock the DB are performed Here - Begin
                    If GDS_tbl_SECLOG.tbl_SECLOG.Count > 0 Then

                        ' Pending entries from the shared GDS_tbl_SECLOG are merged in again on
                        ' each attempt. The shared table is emptied only after the loop ends with
                        ' DBLockedProceed still True.
                        DS_tbl_SECLOG1.Merge(GDS_tbl_SECLOG)

                        BindingContext(DS_tbl_SECLOG1, "tbl_SECLOG").EndCurrentEdit()

                        Dim SECLOG As New DS_tbl_SECLOG
                        SECLOG = DS_tbl_SECLOG1.GetChanges

                        If SECLOG IsNot Nothing Then
                            Try
                                If CheckDBConnection(True) Then  ' Determine if another thread/user has db conenction open to our local file, avoid locking the db from a ghost connection hanging out on the UI thread

                                    If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()

                                    DA_tbl_SECLOG.Update(SECLOG)
                                    DS_tbl_SECLOG1.Merge(SECLOG)
                                    DS_tbl_SECLOG1.AcceptChanges()

                                Else
                                    Dim ex As New Exception("Database is in use; LocalStack:" + Me.Name + ": SaveDS")
                                    Throw ex
                                End If
                            Catch ex As Exception
                                Throw ex
                            Finally
                                ' The outer Finally below is empty, so this is the only place this
                                ' routine closes the connection.
                                If Not KeepDBConnectionOpen Then OleDbConnection1.Close()
                            End Try

                        End If

                    End If
                    'DB Actions that may Lock the DB are performed Here - End

                    'Reset Retries and Succed
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False

                Catch ex As Exception
                    'Tests to see if it is a Locked DB error, if not, throw the error
                    If DBException(ex.Message.ToString) Then

                        ' The prompt comes after five retries. Yes starts another five, and No
                        ' keeps the pending entries unsaved.
                        If DBLockedRetry >= 5 Then     'Do you wish to proceed waiting?
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            If MsgBox("Database is still locked, do you wish to wait?", vbYesNo,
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

                        If DBLockedProceed Then   'No > endwhile, Yes> Wait 1 second then Redo
                            AppendSB("Database is Locked, Retry " & CStr(DBLockedRetry + 1) & " of 5 in One Moment...")
                            DBLockedRetry = DBLockedRetry + 1

                            'Pause for 1/2 second 
                            'Timer "tick" . Enabled = True, set to 1/2 second (in Splash_Events) will set DBLockedPause to false, allowing loop to continue
                            While DBLockedPause = True
                            End While
                            DBLockedPause = True
                        End If

                    Else
                        'Some other db error that we will throw
                        AppendSB(Me.Name.ToString + ": Save_tbl_SECLOG")
                        AppendSB("Message: " + ex.Message)
                        AppendSB("Stack: " + ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw ex
                    End If
                Finally

                End Try
            End While
            'Reset Retries and Succed completed
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0

        Catch ex As Exception
            AppendSB(Me.Name.ToString + ": Save_tbl_SECLOG")
            AppendSB("Message: " + ex.Message)
            AppendSB("Stack: " + ex.StackTrace)
            LogGSB()

            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False

        End Try

        ' After a No at the wait prompt or any other error, DBLockedProceed is False, and the
        ' pending log entries stay in GDS_tbl_SECLOG for a later save.
        If DBLockedProceed = True Then
            GDS_tbl_SECLOG.tbl_SECLOG.Clear()
        Else

        End If

    End Sub
    Private Sub Clear_tbl_SECLOG()
        ' Drops pending security log entries without writing them.
        GDS_tbl_SECLOG.tbl_SECLOG.Clear()
    End Sub

    Private Sub IMPPaymentsAdd_Closed(sender As Object, e As EventArgs) Handles Me.Closed

    End Sub

    Private Sub txtAmountPaid_TextChanged(sender As Object, e As EventArgs) Handles txtAmountPaid.TextChanged

        ' Skipped while SubFormLoading so that values set during loading do not trigger TaxStatus.
        ' The tax checkbox passes True, and the two text boxes pass False.
        If Not SubFormLoading Then TaxStatus(False)

    End Sub

    Private Sub chkTaxIncluded_CheckedChanged(sender As Object, e As EventArgs) Handles chkTaxIncluded.CheckedChanged

        If Not SubFormLoading Then TaxStatus(True)

    End Sub

    Private Sub txtTaxRate_TextChanged(sender As Object, e As EventArgs) Handles txtTaxRate.TextChanged

        If Not SubFormLoading Then TaxStatus(False)

    End Sub

End Class
