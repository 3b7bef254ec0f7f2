' Loads and saves one impound invoice's records through OleDb data adapters and typed datasets,
' wrapping each database pass in a loop that retries while the database reports a lock.
' ReloadDataSet points every select command at the current invoice criteria, clears the datasets
' and refills them. SaveDataset runs the save steps and then UpdateDataSet, which pushes changed
' impound rows through UpdateDataSource and merges the result back; the linked-files pair works
' the same way. Form-level fields are shared by all of these: DBLocked, DBLockedRetry,
' DBLockedProceed and DBLockedPause drive the retry loops, XProcessCount counts nested operations
' so only the outermost call starts the progress worker, and NoEvents silences the two handlers
' while data is moving.
Imports System.Data.SqlClient
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Data.OleDb

Partial Public Class IMPInformation
    Inherits System.Windows.Forms.Form

#Region " Functions "


#Region " Dataset Functions "
    ''' <summary>
    ''' Saves pending lien rows, retrying while the database is locked; unlike the other save paths
    ''' it calls no CheckDBConnection and does no thread-control bookkeeping, and it reports any
    ''' other failure in its own message box instead of passing it to a caller.
    ''' </summary>
    Private Sub Save_tbl_LIEN_IN()
        Try
            ' The loop below runs while DBLocked is True; DBLockedProceed turns False only when
            ' the user declines to keep waiting or a non-lock error occurs, and DBLockedFail
            ' records that the save did not complete.
            DBLockedRetry = 0 'No Retries Yet!
            DBLockedProceed = True 'Probably Success
            DBLocked = True 'Assume the worst
            DBLockedFail = False 'Assume the best
            While DBLocked
                Try
                    ' Commits the edit still open in the bound controls, so GetChanges below sees
                    ' values typed but not yet moved off.
                    Me.BindingContext(DS_tbl_LIEN_IN1, "tbl_LIEN_IN").EndCurrentEdit()
                    Dim ChangedRecords As New DS_tbl_LIEN_IN
                    ' GetChanges returns Nothing when no row was added, changed or deleted; the
                    ' save is then skipped but DBLocked is still cleared, so the loop ends after
                    ' one pass.
                    ChangedRecords = DS_tbl_LIEN_IN1.GetChanges

                    'Save Changes
                    If Not ChangedRecords Is Nothing Then
                        Try
                            If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                            ' Sends inserts, updates and deletes for the changed copy only; Merge
                            ' brings the copy's post-update state back into the bound dataset and
                            ' AcceptChanges marks every row unchanged, so the next GetChanges does
                            ' not resend them.
                            DA_tbl_LIEN_IN.Update(ChangedRecords)
                            DS_tbl_LIEN_IN1.Merge(ChangedRecords)
                            DS_tbl_LIEN_IN1.AcceptChanges()
                        Catch ex As Exception
                            ' Passing the error up lets the outer handler tell a lock from any
                            ' other failure, while Finally still closes the connection unless
                            ' KeepDBConnectionOpen is set.
                            Throw ex 'Rethrowing General Exeptions
                        Finally
                            If Not KeepDBConnectionOpen Then OleDbConnection1.Close()
                        End Try
                    End If
                    ' Only reports success when at least one earlier attempt hit a lock.
                    If (DBLockedRetry > 0) Then
                        AppendSB("Lock Resolved, Access Success")
                    End If
                    DBLocked = False
                Catch ex As Exception
                    ' DBException decides from the message text whether this is a lock; failures
                    ' one to five each log "Retry n of 5" and raise DBLockedRetry from 0 to 5, and
                    ' the sixth sees 5 and asks the user.
                    If DBException(ex.Message.ToString) Then
                        'Yes, Ask up to the maximum times
                        If (DBLockedRetry >= 5) Then
                            '- add call / message box
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            ' Answering No ends the loop without saving; Yes keeps DBLockedProceed
                            ' True so another round of five retries follows.
                            If MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked") = MsgBoxResult.No Then
                                AppendSB("No")
                                'MessageBox says "No", leave proceed false this time to drop through
                                DBLockedProceed = False 'Darnit
                                DBLocked = False 'Drop through now
                                DBLockedFail = True 'Don't trigger dependent event
                            Else
                                AppendSB("Yes")
                                'User says "Yes, Wait me some more" leave proceed true to enter MsgBox loop
                            End If
                            ' The counter is reset after either answer, so a Yes restarts at
                            ' "Retry 1 of 5".
                            DBLockedRetry = 0 ' - reset loop counter
                            'Leave DBLockedPause = True to start the wait loop
                            ProcessingPause = False
                        End If
                        If DBLockedProceed Then
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            DBLockedRetry = DBLockedRetry + 1
                            ' Spins without sleeping until DBLockedPause becomes False; no method
                            ' shown here sets it False, so progress depends on code that does.
                            While DBLockedPause
                                '- This loop WAITS until the lock clears
                            End While
                            ' Re-arms the pause so the next locked attempt waits again.
                            DBLockedPause = True
                        End If
                    Else
                        ' Any error that is not a lock is logged, marks the save as failed, and is
                        ' thrown to the outer handler, which shows it to the user.
                        AppendSB(Me.Name.ToString & ": Save_tbl_LIEN_IN (1)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw ex
                    End If
                End Try
            End While
            ' Restores the shared lock state for the next database operation; reached only when
            ' the loop ends without an exception escaping it.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            ' Last-resort handler: logs the error and shows it, with ProcessingPause and
            ' SplashPause held True while the message box is open.
            AppendSB(Me.Name.ToString & ": Save_tbl_LIEN_IN (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        If Not DBLockedProceed Then
        Else
        End If
    End Sub
    ''' <summary>
    ''' Re-queries every table for the invoice in IMPSQLCriteria and refills the form's datasets,
    ''' retrying on a locked database like the save paths.
    ''' </summary>
    Sub ReloadDataSet()
#Region " Initialize Thread Control "
        WorkingBit = True
        ' XProcessCount counts nested operations; only the outermost call (count 1) starts the
        ' progress worker and resets the splash progress to 1 of 100, while nested calls create a
        ' worker but never start it.
        XProcessCount += 1
        Dim newXProcess As New ClassXProcessing(10)
        If XProcessCount <= 1 Then
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            newXProcess.Start()
        End If
        AppendSB("Begin Reload Data")
#End Region
        ' NoEvents is forced True so clearing and refilling bound data does not fire the guarded
        ' handlers, and the caller's value is restored at the end.
        Dim lclNoEvents As Boolean = NoEvents 'Saving Last State
        NoEvents = True
        ' OleDb binds "?" placeholders by position, so each command gets exactly one parameter
        ' after Clear; a Nothing criteria is sent as an empty string, which matches no invoice
        ' rather than raising an error.
        DA_tbl_IMPOUNDS.SelectCommand.CommandText = "SELECT " & FieldList_tbl_IMPOUNDS() & " FROM tbl_IMPOUNDS WHERE INVOICE_NUMBER = ?"
        DA_tbl_IMPOUNDS.SelectCommand.Parameters.Clear()
        DA_tbl_IMPOUNDS.SelectCommand.Parameters.AddWithValue("INVOICE_NUMBER", If(IMPSQLCriteria, ""))

        DA_IMP_Charges.SelectCommand.CommandText = "SELECT CHARGE_BASE_RATE, CHARGE_DESCRIPTION, CHARGE_ID, CHARGE_QTY, CHARGE_TAX_RATE, INVOICE_NUMBER, TOTAL_ALL, TOTAL_CHARGE, TOTAL_TAX FROM qry_CHARGES_IMPOUND_TOTAL WHERE INVOICE_NUMBER = ?"
        DA_IMP_Charges.SelectCommand.Parameters.Clear()
        DA_IMP_Charges.SelectCommand.Parameters.AddWithValue("INVOICE_NUMBER", If(IMPSQLCriteria, ""))

        DA_IMP_Payments.SelectCommand.CommandText = "SELECT PAYMENT_ID, INVOICE_NUMBER, PAYMENT_DATE, PAYMENT_BASE_AMOUNT, PAYMENT_TAX_PAID, PAYMENT_CASH, PAYMENT_CHECK, PAYMENT_CHECK_NAME, PAYMENT_CREDIT_CARD, PAYMENT_CREDIT_CARD_NAME FROM tbl_PAYMENTS_IMPOUND WHERE INVOICE_NUMBER = ?"
        DA_IMP_Payments.SelectCommand.Parameters.Clear()
        DA_IMP_Payments.SelectCommand.Parameters.AddWithValue("INVOICE_NUMBER", If(IMPSQLCriteria, ""))

        ' Linked files and interested parties are shared tables, so the literal IMPOUND type
        ' limits them to this form's records.
        DA_Linked_Files.SelectCommand.CommandText = "SELECT LINKED_FILE_ID, LINKED_FILE_INVOICE_NUMBER, LINKED_FILE_LOCATION, LINKED_FILE_NAME, LINKED_FILE_TYPE FROM tbl_LINKED_FILES WHERE LINKED_FILE_INVOICE_NUMBER = ? AND LINKED_FILE_TYPE = 'IMPOUND'"
        DA_Linked_Files.SelectCommand.Parameters.Clear()
        DA_Linked_Files.SelectCommand.Parameters.AddWithValue("LINKED_FILE_INVOICE_NUMBER", If(IMPSQLCriteria, ""))

        DA_IP.SelectCommand.CommandText = "SELECT IP_ADDRESS, IP_CITY, IP_ID, IP_NAME, IP_NOTES, IP_PHONE, IP_STATE, IP_TYPE, IP_ZIP, IP_INVOICE_NUMBER FROM tbl_INTERESTED_PARTIES WHERE IP_INVOICE_NUMBER = ? AND IP_TYPE = 'IMPOUND'"
        DA_IP.SelectCommand.Parameters.Clear()
        DA_IP.SelectCommand.Parameters.AddWithValue("IP_INVOICE_NUMBER", If(IMPSQLCriteria, ""))

        Try 'Protected Call
            DBLockedRetry = 0 'No Retries Yet!
            DBLockedProceed = True 'Probably Success
            DBLocked = True 'Assume the worst
            DBLockedFail = False 'Assume the best
            While DBLocked
                Try 'Specific Error Handling
                    ' When CheckDBConnection fails, the thrown "Database is in use" exception goes
                    ' through the same handler as any other error and is retried only if
                    ' DBException accepts its message.
                    If CheckDBConnection(True) Then
                        If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                        ' Clearing before filling keeps rows from a previously loaded invoice out
                        ' of the bound tables.
                        DS_tbl_IMPOUNDS1.Clear()
                        DS_IMP_Company_Info1.Clear()
                        DS_IMP_Employee_Info1.Clear()
                        DS_IMP_Truck_Info1.Clear()
                        DS_Property1.Clear()
                        DS_IMP_Court_Info1.Clear()
                        DS_IMP_Billing_Data1.Clear()
                        DS_IMP_Billing_Data2.Clear()
                        DS_IMP_Charges1.Clear()
                        DS_IMP_Payments1.Clear()
                        DS_IP1.Clear()
                        DS_Linked_Files1.Clear()

                        DA_tbl_IMPOUNDS.Fill(DS_tbl_IMPOUNDS1)
                        DA_tbl_AGENCY.Fill(DS_tbl_AGENCY1)
                        DA_Company_Info.Fill(DS_IMP_Company_Info1)
                        DA_Employee_Info.Fill(DS_IMP_Employee_Info1)
                        DA_Truck_Info.Fill(DS_IMP_Truck_Info1)
                        DA_tbl_PROPERTY.Fill(DS_tbl_PROPERTY1)
                        DA_Court_Info.Fill(DS_IMP_Court_Info1)
                        ' The same adapter fills two separate datasets, giving two independent
                        ' copies of the same billing rows.
                        DA_IMP_Billing_Data.Fill(DS_IMP_Billing_Data1)
                        DA_IMP_Billing_Data.Fill(DS_IMP_Billing_Data2)
                        DA_IMP_Charges.Fill(DS_IMP_Charges1)
                        DA_IMP_Payments.Fill(DS_IMP_Payments1)

                        ' For one fixed company name only, totals PAYMENT_BASE_AMOUNT over the
                        ' loaded payments; for example rows of 100 and 50 leave
                        ' lclTotalPaymentAmount at 150, and for other companies the field keeps
                        ' its previous value.
                        If (TowAdminCo.CompanyName1 = "EXAMPLE COUNTY VEHICLE SERVICES") Then
                            lclTotalPaymentAmount = 0
                            ' The row count comes from the binding manager of the payments table,
                            ' while values are read from the typed table by the same position.
                            For I As Integer = 0 To Me.BindingContext(DS_IMP_Payments1, "tbl_PAYMENTS_IMPOUND").Count - 1
                                lclTotalPaymentAmount += DS_IMP_Payments1.tbl_PAYMENTS_IMPOUND(I).PAYMENT_BASE_AMOUNT
                            Next
                        End If

                        DA_IP.Fill(DS_IP1)

                        DA_Linked_Files.Fill(DS_Linked_Files1)

                        If (DBLockedRetry > 0) Then
                            AppendSB("Lock Resolved, Access Success")
                        End If
                        DBLocked = False
                    Else
                        ' Raised inside the Try so the lock-retry logic below handles an
                        ' unavailable connection.
                        Dim ex As Exception = New Exception("Database is in use; LocalStack :" & Me.Name & ": LoadDS")
                        Throw ex
                    End If
                Catch ex As Exception
                    ' Same lock policy as the save paths: five logged retries, then a Yes/No
                    ' prompt that either restarts the count or ends the loop.
                    If DBException(ex.Message.ToString) Then
                        'Yes, Ask up to the maximum times
                        If (DBLockedRetry >= 5) Then
                            '- add call / message box
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            If MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked") = MsgBoxResult.No Then
                                AppendSB("No")
                                'MessageBox says "No", leave proceed false this time to drop through
                                DBLockedProceed = False 'Darnit
                                DBLocked = False 'Drop through now
                                DBLockedFail = True 'Don't trigger dependent event
                            Else
                                AppendSB("Yes")
                                'User says "Yes, Wait me some more" leave proceed true to enter MsgBox loop
                            End If
                            DBLockedRetry = 0 ' - reset loop counter
                            'Leave DBLockedPause = True to start the wait loop
                            ProcessingPause = False
                        End If
                        If DBLockedProceed Then
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            DBLockedRetry = DBLockedRetry + 1
                            ' Busy-waits until DBLockedPause is cleared, then re-arms it.
                            While DBLockedPause
                                '- This loop WAITS until the lock clears
                            End While
                            DBLockedPause = True
                        End If
                    Else
                        ' A non-lock error is shown here and then rethrown, so the outer handler
                        ' logs it and shows a second message box.
                        AppendSB(Me.Name.ToString & ": ReloadDataset (1)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        ProcessingPause = True
                        SplashPause = True
                        MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
                        SplashPause = False
                        ProcessingPause = False
                        Throw ex
                    End If
                Finally
                    ' This Finally sits inside the loop, so each attempt closes the connection
                    ' unless KeepDBConnectionOpen is set.
                    If Not KeepDBConnectionOpen Then OleDbConnection1.Close()
                End Try
            End While
            ' Resets the shared lock state; skipped when an exception leaves the loop.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": ReloadDataset (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
#Region " Cleanup Thread Control "
        ' Runs whether or not loading succeeded, because the outer handler does not rethrow.
        NoEvents = lclNoEvents
        AppendSB("End Reload Data")
        LogGSB()
        ' Undoes this call's increment; only when the count reaches zero are WorkingBit cleared
        ' and a garbage collection forced, so a nested call leaves the outer one's state alone.
        XProcessCount -= 1
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            newXProcess = Nothing
            GC.Collect()
        End If
#End Region
    End Sub
    ''' <summary>
    ''' Saves every pending change on the form, retrying the whole sequence while the database is
    ''' locked, and closes the form on any other failure.
    ''' </summary>
    Sub SaveDataset()
#Region " Initialize Thread Control "
        WorkingBit = True
        XProcessCount += 1
        Dim newXProcess As New ClassXProcessing(10)
        If XProcessCount <= 1 Then
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            newXProcess.Start()
        End If
        AppendSB("Begin Save Data")
#End Region
        ' Skipped entirely while a sub-form is loading or while NoEvents is set, such as during
        ' ReloadDataSet.
        If Not SubFormLoading Then
            If Not NoEvents Then
                DBLockedRetry = 0 'No Retries Yet!
                DBLockedProceed = True 'Probably Success
                DBLocked = True 'Assume the worst
                DBLockedFail = False 'Assume the best
                While DBLocked
                    Try 'to save!
                        ' A locked retry re-runs every step from here, so each step must be able
                        ' to run again after a partial save.
                        SaveComments()
                        NoNulls()
                        Save_tbl_RC_DATA()
                        ' NoEvents is True while the impound rows are written and merged back, so
                        ' guarded handlers do not fire. If UpdateDataSet throws, the handler below
                        ' sets NoEvents back to False.
                        NoEvents = True
                        UpdateDataSet()
                        NoEvents = False
                        If (DBLockedRetry > 0) Then
                            AppendSB("Lock Resolved, Access Success")
                        End If
                        DBLocked = False
                    Catch ex As Exception
                        ' Clears NoEvents for every failure, including one thrown by a step before
                        ' it was set.
                        NoEvents = False
                        If DBException(ex.Message.ToString) Then
                            'Yes, Ask up to the maximum times
                            If (DBLockedRetry >= 5) Then
                                '- add call / message box
                                AppendSB("Continue to Wait?")
                                ProcessingPause = True
                                If MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked") = MsgBoxResult.No Then
                                    AppendSB("No")
                                    'MessageBox says "No", leave proceed false this time to drop through
                                    DBLockedProceed = False 'Darnit
                                    DBLocked = False 'Drop through now
                                    DBLockedFail = True 'Don't trigger dependent event
                                Else
                                    AppendSB("Yes")
                                    'User says "Yes, Wait me some more" leave proceed true to enter MsgBox loop
                                End If
                                DBLockedRetry = 0 ' - reset loop counter
                                'Leave DBLockedPause = True to start the wait loop
                                ProcessingPause = False
                            End If
                            ' Logs the attempt number and waits on DBLockedPause before the loop
                            ' starts the save sequence again.
                            If DBLockedProceed Then
                                AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                                DBLockedRetry = DBLockedRetry + 1
                                While DBLockedPause
                                    '- This loop WAITS until the lock clears
                                End While
                                DBLockedPause = True
                            End If
                        Else
                            AppendSB(Me.Name.ToString & ": SaveDataset")
                            AppendSB("Message: " & ex.Message)
                            AppendSB("Stack: " & ex.StackTrace)
                            LogGSB()
                            DBLockedProceed = False
                            DBLocked = False
                            DBLockedFail = True
                            ProcessingPause = True
                            ' A non-lock failure is not rethrown: the user is told the changes
                            ' were not saved and the form is closed.
                            MsgBox("Your changes were not saved due to the following reason:" & vbCrLf & ex.Message, MsgBoxStyle.OkOnly, "Save Changes")
                            ProcessingPause = False
                            Me.Close()
                        End If
                    End Try
                End While
                ' Resets the lock state for later operations once the loop has ended.
                DBLocked = True
                DBLockedPause = True
                DBLockedRetry = 0
            End If
        End If
#Region " Cleanup Thread Control "
        AppendSB("End Save Data")
        LogGSB()
        XProcessCount -= 1
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            newXProcess = Nothing
            GC.Collect()
        End If
#End Region
    End Sub
    ''' <summary>
    ''' Writes pending impound changes. Errors are logged and rethrown so SaveDataset's retry loop
    ''' decides what happens; a rethrow skips the cleanup region, but XProcessCount still drops this
    ''' call's increment.
    ''' </summary>
    Sub UpdateDataSet()
#Region " Initialize Thread Control "
        WorkingBit = True
        XProcessCount += 1
        Dim newXProcess As New ClassXProcessing(10)
        If XProcessCount <= 1 Then
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            newXProcess.Start()
        End If
        AppendSB("Begin Update Data")
#End Region
        Dim ChangedRows As New DS_tbl_IMPOUNDS
        ' Finishes the pending edit in the impound binding before collecting changes.
        EndEdit(Me.BindingContext(DS_tbl_IMPOUNDS1, "tbl_IMPOUNDS"))
        ' GetChanges yields Nothing when nothing changed, so no database work is done.
        ChangedRows = DS_tbl_IMPOUNDS1.GetChanges
        If ChangedRows IsNot Nothing Then
            'Any change detected
            Try
                ' UpdateDataSource writes the copy; Merge and AcceptChanges then fold its
                ' post-update state back and mark all rows unchanged.
                UpdateDataSource(ChangedRows)
                DS_tbl_IMPOUNDS1.Merge(ChangedRows)
                DS_tbl_IMPOUNDS1.AcceptChanges()
            Catch ex As Exception
                AppendSB(Me.Name.ToString & ": UpdateDataset")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()
                ' The rethrow skips the cleanup region, so this releases this call's own count;
                ' UpdateDataSource has already released its own before rethrowing.
                ReleaseXProcess()
                Throw ex
            End Try
        End If
#Region " Cleanup Thread Control "
        AppendSB("End Update Data")
        LogGSB()
        XProcessCount -= 1
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            newXProcess = Nothing
            GC.Collect()
        End If
#End Region
    End Sub
    ''' <summary>
    ''' Writes a set of changed impound rows to the database; it never merges or accepts changes, so
    ''' callers must do that after it returns.
    ''' </summary>
    Sub UpdateDataSource(ByVal ChangedRows As DS_tbl_IMPOUNDS)
#Region " Initialize Thread Control "
        WorkingBit = True
        XProcessCount += 1
        Dim newXProcess As New ClassXProcessing(10)
        If XProcessCount <= 1 Then
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            newXProcess.Start()
        End If
        AppendSB("Begin Update Data DB")
#End Region
        Try
            ' A Nothing argument does nothing and still runs cleanup normally.
            If ChangedRows IsNot Nothing Then
                If CheckDBConnection(True) Then
                    If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                    ' Update issues the insert, update or delete command that each row's state
                    ' calls for.
                    DA_tbl_IMPOUNDS.Update(ChangedRows)
                Else
                    ' Raised inside the Try so it is logged and rethrown like any write failure.
                    Dim ex As Exception = New Exception("Database is in use; LocalStack :" & Me.Name & ": LoadDS")
                    Throw ex
                End If
            End If
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": UpdateSource")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ' Each level releases only its own increment before rethrowing: with SaveDataset at 1,
            ' UpdateDataSet at 2 and this call at 3, a failure drops the count to 2 here and to 1
            ' in UpdateDataSet.
            ReleaseXProcess()
            Throw ex
        Finally
            ' Closes the connection after success or failure unless KeepDBConnectionOpen is set.
            If Not KeepDBConnectionOpen Then OleDbConnection1.Close()
        End Try
#Region " Cleanup Thread Control "
        AppendSB("End Update Data DB")
        LogGSB()
        XProcessCount -= 1
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            newXProcess = Nothing
            GC.Collect()
        End If
#End Region
    End Sub
    ''' <summary>
    ''' Same collect, write, merge and accept sequence as UpdateDataSet, for the linked-files table;
    ''' it has no lock retry of its own.
    ''' </summary>
    Sub UpdateLinkedFilesDataSet()
#Region " Initialize Thread Control "
        WorkingBit = True
        XProcessCount += 1
        Dim newXProcess As New ClassXProcessing(10)
        If XProcessCount <= 1 Then
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            newXProcess.Start()
        End If
        AppendSB("Begin Update Linked Files Data")
#End Region
        ' Any row added, changed or deleted in the linked-files table is picked up here after the
        ' pending edit is ended.
        Dim ChangedRows As New DS_Linked_Files
        EndEdit(Me.BindingContext(DS_Linked_Files1, "tbl_LINKED_FILES"))
        ChangedRows = DS_Linked_Files1.GetChanges
        If ChangedRows IsNot Nothing Then
            'Any change detected
            Try
                ' The write happens first, so on a failure the local rows keep their pending state
                ' and can be sent again.
                UpdateLinkedFilesDataSource(ChangedRows)
                DS_Linked_Files1.Merge(ChangedRows)
                DS_Linked_Files1.AcceptChanges()
            Catch ex As Exception
                AppendSB(Me.Name.ToString & ": UpdateLinkedFilesDataset")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()
                ' Releases this call's count because the rethrow skips the cleanup region below.
                ReleaseXProcess()
                Throw ex
            End Try
        End If
#Region " Cleanup Thread Control "
        AppendSB("End Update Linked Files Data")
        LogGSB()
        XProcessCount -= 1
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            newXProcess = Nothing
            GC.Collect()
        End If
#End Region
    End Sub
    ''' <summary>
    ''' Writes changed linked-file rows through DA_Linked_Files after checking the connection; a
    ''' Nothing argument is a no-op.
    ''' </summary>
    Sub UpdateLinkedFilesDataSource(ByVal ChangedRows As DS_Linked_Files)
#Region " Initialize Thread Control "
        WorkingBit = True
        XProcessCount += 1
        Dim newXProcess As New ClassXProcessing(10)
        If XProcessCount <= 1 Then
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            newXProcess.Start()
        End If
        AppendSB("Begin Update Linked Files Data DB")
#End Region
        Try
            If ChangedRows IsNot Nothing Then
                If CheckDBConnection(True) Then
                    If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                    ' Only the changed copy is sent; merging it back is left to
                    ' UpdateLinkedFilesDataSet.
                    DA_Linked_Files.Update(ChangedRows)
                Else
                    Dim ex As Exception = New Exception("Database is in use; LocalStack : " & Me.Name & ": LoadDS")
                    Throw ex
                End If
            End If
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": UpdateLinkedFilesDatasource")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ' Releases this call's count before rethrowing, matching the caller's own release.
            ReleaseXProcess()
            Throw ex
        Finally
            If Not KeepDBConnectionOpen Then OleDbConnection1.Close()
        End Try
#Region " Cleanup Thread Control "
        AppendSB("End Update Linked Files Data DB")
        LogGSB()
        XProcessCount -= 1
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            newXProcess = Nothing
            GC.Collect()
        End If
#End Region
    End Sub
    ''' <summary>
    ''' Undoes one XProcessCount increment for a call that is leaving by an exception, clamping at
    ''' zero; unlike the normal cleanup it forces no garbage collection.
    ''' </summary>
    Private Sub ReleaseXProcess()
        XProcessCount -= 1
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
        End If
    End Sub
#End Region
#End Region

#Region " Event Handlers "

    ''' <summary>
    ''' When the user commits a company choice, copies the bound company name and tax rate into the
    ''' editable label and both tax-rate boxes, unless a sub-form is loading or NoEvents is set.
    ''' </summary>
    Private Sub IMPcboCompany_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles IMPcboCompany.SelectionChangeCommitted
        If Not SubFormLoading Then
            If Not NoEvents Then
                IMPlblCompanyName.Text = IMPlblCompanyNameData.Text
                TOWtxtTaxRate.Text = IMPlblTaxRateData.Text
                TOWtxtTaxRate2.Text = IMPlblTaxRateData.Text
            End If
        End If

    End Sub

    ''' <summary>
    ''' Does the same copy whenever the bound company-name label changes text, so moving to another
    ''' company record updates the fields outside loading and NoEvents periods.
    ''' </summary>
    Private Sub IMPlblCompanyNameData_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles IMPlblCompanyNameData.TextChanged
        If Not SubFormLoading Then
            If Not NoEvents Then
                IMPlblCompanyName.Text = IMPlblCompanyNameData.Text
                TOWtxtTaxRate.Text = IMPlblTaxRateData.Text
                TOWtxtTaxRate2.Text = IMPlblTaxRateData.Text
            End If
        End If

    End Sub

#End Region

End Class
