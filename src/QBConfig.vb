' Edits the one parameter row of tbl_QB_PARAMETERS in a form. On load it fills the dataset from
' the database, adds and saves a row of "." placeholders if the table is empty, then replaces
' placeholders and sets the overlap check box from row 0. Apply fills blank text boxes, copies the
' check box into row 0 and writes the changes back. Reset puts default values into both the row
' and the controls without saving. Load and save share the DBLocked, DBLockedRetry,
' DBLockedProceed and DBLockedPause globals, reset them when they finish, and leave
' DBLockedProceed False when the user stops waiting or an error occurs.
Partial Public Class QBConfig
    Inherits System.Windows.Forms.Form

    Private Sub QBConfig_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Both flags stay set for the whole load and are cleared together near the end, before any
        ' Close.
        SubFormLoading = True
        NoEvents = True

        WorkingBit = True
        ' XProcessCount counts nested busy sections: going from 0 to 1 starts the progress
        ' display, while going from 1 to 2 only counts, because an outer caller already started
        ' one.
        XProcessCount += 1
        ' XP is created on every call but only started by the outermost caller; the argument 10 is
        ' passed as is.
        Dim XP As ClassXProcessing = New ClassXProcessing(10)
        If XProcessCount <= 1 Then
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            XP.Start()
        End If

        Dim MissingDefault As Boolean = False

        ' The connection string has to be set before Load_tbl_QB_PARAMETERS opens
        ' OleDbConnection1.
        OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, gvUseArchive)
        ' When the table is empty, the load seeds and saves a placeholder row, so the count below
        ' is zero only if loading or seeding failed or was abandoned.
        Load_tbl_QB_PARAMETERS()
        If Me.BindingContext(DS_tbl_QB_PARAMETERS1, "tbl_QB_PARAMETERS").Count > 0 Then
            SetDefaults()
            If DS_tbl_QB_PARAMETERS1.tbl_QB_PARAMETERS(0).QB_INVOICE_OVERLAP = True Then
                chkInvoiceOverlap.Checked = True
            Else
                chkInvoiceOverlap.Checked = False
            End If
            ' Users without the financial permission can still view the values but cannot apply
            ' them.
            If Security_Activate Then
                If Security_Financial = False Then btnApply.Enabled = False
            End If
        Else
            ' The Close for this case waits until the counters and flags below are restored, so
            ' the shared globals stay balanced.
            MissingDefault = True
            ProcessingPause = True
            MsgBox("The Tow Administrator was unable to detect the default configuraton. Please contact TALVETIA if this problem persists.", MsgBoxStyle.OkOnly,
                   "Missing QuickBooks Configuration")
            ProcessingPause = False
        End If

        ' This mirrors the increment above; only the caller that brings the count back to 0 clears
        ' WorkingBit and releases XP.
        XProcessCount -= 1
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            XP = Nothing
            GC.Collect()
        End If

        SubFormLoading = False
        NoEvents = False

        If MissingDefault Then Close()

    End Sub

    ''' <summary>
    ''' Swaps each "." placeholder written by a newly seeded row for a readable default. These are
    ''' the same defaults that NoNulls and btnReset_Click use.
    ''' </summary>
    Private Sub SetDefaults()

        If txtBaseChargesDescription.Text = "." Then txtBaseChargesDescription.Text = "Base Towing Charges"
        If txtBaseChargesName.Text = "." Then txtBaseChargesName.Text = "Base Towing"
        If txtImpoundCustomerAccountName.Text = "." Then txtImpoundCustomerAccountName.Text = "General Impound Customer"
        If txtIncomeAccountName.Text = "." Then txtIncomeAccountName.Text = "Towing"
        If txtMileageChargesDescription.Text = "." Then txtMileageChargesDescription.Text = "Additional Mileage Charges"
        If txtMileageChargesName.Text = "." Then txtMileageChargesName.Text = "Mileage"
        If txtMiscChargesDescription.Text = "." Then txtMiscChargesDescription.Text = "Additional Miscellaneous Charges"
        If txtMiscChargesName.Text = "." Then txtMiscChargesName.Text = "Miscellaneous"
        If txtStorageChargesDescription.Text = "." Then txtStorageChargesDescription.Text = "Daily Impound Storage Charges"
        If txtStorageChargesName.Text = "." Then txtStorageChargesName.Text = "Storage"
        If txtTaxAccountName.Text = "." Then txtTaxAccountName.Text = "Sales Tax Payable"
        If txtTaxDescription.Text = "." Then txtTaxDescription.Text = "Towing Sales Tax"
        If txtTaxName.Text = "." Then txtTaxName.Text = "Towing Sales Tax"
        If txtTransportCustomerAccountName.Text = "." Then txtTransportCustomerAccountName.Text = "General Transport Customer"

    End Sub

    ''' <summary>
    ''' Runs before saving so the dataset gets the check box state and no text box is left blank.
    ''' The defaults match SetDefaults, but here they are triggered by an empty string instead of
    ''' ".".
    ''' </summary>
    Private Sub NoNulls()
        ' The earlier NoEvents value is restored afterwards instead of forcing False, so a caller
        ' that had already suppressed events keeps that state.
        Dim eOldNoEvents As Boolean = NoEvents
        NoEvents = True
        If chkInvoiceOverlap.Checked = True Then
            ' The check box is copied by hand into row 0; the load never shows this form unless a
            ' row exists there.
            DS_tbl_QB_PARAMETERS1.tbl_QB_PARAMETERS(0).QB_INVOICE_OVERLAP = True
        Else
            DS_tbl_QB_PARAMETERS1.tbl_QB_PARAMETERS(0).QB_INVOICE_OVERLAP = False
        End If
        If txtBaseChargesDescription.Text = "" Then txtBaseChargesDescription.Text = "Base Towing Charges"
        If txtBaseChargesName.Text = "" Then txtBaseChargesName.Text = "Base Towing"
        If txtImpoundCustomerAccountName.Text = "" Then txtImpoundCustomerAccountName.Text = "General Impound Customer"
        If txtIncomeAccountName.Text = "" Then txtIncomeAccountName.Text = "Towing"
        If txtMileageChargesDescription.Text = "" Then txtMileageChargesDescription.Text = "Additional Mileage Charges"
        If txtMileageChargesName.Text = "" Then txtMileageChargesName.Text = "Mileage"
        If txtMiscChargesDescription.Text = "" Then txtMiscChargesDescription.Text = "Additional Miscellaneous Charges"
        If txtMiscChargesName.Text = "" Then txtMiscChargesName.Text = "Miscellaneous"
        If txtStorageChargesDescription.Text = "" Then txtStorageChargesDescription.Text = "Daily Impound Storage Charges"
        If txtStorageChargesName.Text = "" Then txtStorageChargesName.Text = "Storage"
        If txtTaxAccountName.Text = "" Then txtTaxAccountName.Text = "Sales Tax Payable"
        If txtTaxDescription.Text = "" Then txtTaxDescription.Text = "Towing Sales Tax"
        If txtTaxName.Text = "" Then txtTaxName.Text = "Towing Sales Tax"
        If txtTransportCustomerAccountName.Text = "" Then txtTransportCustomerAccountName.Text = "General Transport Customer"
        NoEvents = eOldNoEvents
    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Close()
    End Sub

    ''' <summary>
    ''' NoNulls has to come before the save so the check box value and the filled-in defaults are in
    ''' the dataset when the save calls EndCurrentEdit and GetChanges.
    ''' </summary>
    Private Sub btnApply_Click(sender As Object, e As EventArgs) Handles btnApply.Click
        NoNulls()
        Save_tbl_QB_PARAMETERS()
        ' The form closes whatever the save result, because Save_tbl_QB_PARAMETERS catches its own
        ' errors and reports them in a message box.
        Close()
    End Sub

    ''' <summary>
    ''' Writes the defaults into row 0 and into the controls but saves nothing; the database changes
    ''' only if Apply runs afterwards.
    ''' </summary>
    Private Sub btnReset_Click(sender As Object, e As EventArgs) Handles btnReset.Click
        DS_tbl_QB_PARAMETERS1.tbl_QB_PARAMETERS(0).QB_INVOICE_OVERLAP = False
        DS_tbl_QB_PARAMETERS1.tbl_QB_PARAMETERS(0).QB_DEFAULT_ITEM_BASE_DESC = "Base Towing Charges"
        DS_tbl_QB_PARAMETERS1.tbl_QB_PARAMETERS(0).QB_DEFAULT_ITEM_BASE_NAME = "Base Towing"
        DS_tbl_QB_PARAMETERS1.tbl_QB_PARAMETERS(0).QB_DEFAULT_IMP_CUST = "General Impound Customer"
        DS_tbl_QB_PARAMETERS1.tbl_QB_PARAMETERS(0).QB_DEFAULT_ACCOUNT = "Towing"
        DS_tbl_QB_PARAMETERS1.tbl_QB_PARAMETERS(0).QB_DEFAULT_ITEM_MILEAGE_DESC = "Additional Mileage Charges"
        DS_tbl_QB_PARAMETERS1.tbl_QB_PARAMETERS(0).QB_DEFAULT_ITEM_MILEAGE_NAME = "Mileage"
        DS_tbl_QB_PARAMETERS1.tbl_QB_PARAMETERS(0).QB_DEFAULT_ITEM_MISC_DESC = "Additional Miscellaneous Charges"
        DS_tbl_QB_PARAMETERS1.tbl_QB_PARAMETERS(0).QB_DEFAULT_ITEM_MISC_NAME = "Miscellaneous"
        DS_tbl_QB_PARAMETERS1.tbl_QB_PARAMETERS(0).QB_DEFAULT_ITEM_STORAGE_DESC = "Daily Impound Storage Charges"
        DS_tbl_QB_PARAMETERS1.tbl_QB_PARAMETERS(0).QB_DEFAULT_ITEM_STORAGE_NAME = "Storage"
        DS_tbl_QB_PARAMETERS1.tbl_QB_PARAMETERS(0).QB_DEFAULT_TAX_ACCOUNT = "Sales Tax Payable"
        DS_tbl_QB_PARAMETERS1.tbl_QB_PARAMETERS(0).QB_DEFAULT_ITEM_TAX_DESC = "Towing Sales Tax"
        DS_tbl_QB_PARAMETERS1.tbl_QB_PARAMETERS(0).QB_DEFAULT_ITEM_TAX_NAME = "Towing Sales Tax"
        DS_tbl_QB_PARAMETERS1.tbl_QB_PARAMETERS(0).QB_DEFAULT_TRN_CUST = "General Transport Customer"
        chkInvoiceOverlap.Checked = False
        txtBaseChargesDescription.Text = "Base Towing Charges"
        txtBaseChargesName.Text = "Base Towing"
        txtImpoundCustomerAccountName.Text = "General Impound Customer"
        txtIncomeAccountName.Text = "Towing"
        txtMileageChargesDescription.Text = "Additional Mileage Charges"
        txtMileageChargesName.Text = "Mileage"
        txtMiscChargesDescription.Text = "Additional Miscellaneous Charges"
        txtMiscChargesName.Text = "Miscellaneous"
        txtStorageChargesDescription.Text = "Daily Impound Storage Charges"
        txtStorageChargesName.Text = "Storage"
        txtTaxAccountName.Text = "Sales Tax Payable"
        txtTaxDescription.Text = "Towing Sales Tax"
        txtTaxName.Text = "Towing Sales Tax"
        txtTransportCustomerAccountName.Text = "General Transport Customer"
    End Sub

    ''' <summary>
    ''' Fills DS_tbl_QB_PARAMETERS1 and retries while DBException reports the error as a lock. If
    ''' the table comes back empty, it adds a placeholder row, saves it, and calls itself again so
    ''' the saved row is reloaded from the database.
    ''' </summary>
    Private Sub Load_tbl_QB_PARAMETERS()
        '-----------------------------------------------------
        ' Create and Fill QB Parameters Datatable from Database
        '-----------------------------------------------------
        Try

            ' These shared globals are reset first so counts left over from an earlier load or
            ' save do not shorten this retry sequence.
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False

            While DBLocked
                Try
                    Try
                        If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                        ' Clearing first keeps each retry from adding its rows on top of a partly
                        ' filled dataset.
                        DS_tbl_QB_PARAMETERS1.Clear()
                        DA_tbl_QB_PARAMETERS.Fill(DS_tbl_QB_PARAMETERS1)

                        If DBLockedRetry > 0 Then
                            AppendSB("Lock Resolved, Access Success")
                        End If

                        DBLocked = False

                    Catch ex As Exception
                        ' Worked count: failures one to five log "Retry 1 of 5" through "Retry 5
                        ' of 5" and raise DBLockedRetry to 5. The sixth failure asks the user. Yes
                        ' resets the count to 0 for five more tries; No ends the loop with
                        ' DBLockedProceed False.
                        If DBException(ex.Message.ToString) Then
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

                            If DBLockedProceed Then
                                AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                                DBLockedRetry += 1
                                ' Spins until DBLockedPause reads False, then claims it again by
                                ' setting it True before the next pass.
                                While DBLockedPause
                                    ' Patience -- wait for all other updates to finish
                                End While
                                DBLockedPause = True
                            End If
                        Else
                            ' Errors that are not locks end the loop, mark failure and rethrow to
                            ' the outer handler, so they are logged twice and then shown once.
                            AppendSB(Me.Name.ToString & ": Load QBParameters (1)")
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
                    ' The connection is closed after every pass, whether it succeeded or failed,
                    ' so each retry reopens it.
                    OleDbConnection1.Close()
                End Try
            End While
            ' Restores the shared lock globals to their idle values for the next load or save.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0

        Catch ex As Exception
            ' Errors that reach this handler are reported and not rethrown, so the form load goes
            ' on and sees an empty dataset.
            AppendSB(Me.Name.ToString & ": Load QBParameters (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ' ProcessingPause and SplashPause are held True only while the message box is open.
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try

        ' Seeding is skipped after a failure or a "No" answer, so the form load then reports the
        ' configuration as missing and closes.
        If DBLockedProceed Then
            If Me.BindingContext(DS_tbl_QB_PARAMETERS1, "tbl_QB_PARAMETERS").Count <= 0 Then
                ' The row has sixteen "." text fields and two False flags; SetDefaults later
                ' recognises the "." values.
                DS_tbl_QB_PARAMETERS1.tbl_QB_PARAMETERS.Addtbl_QB_PARAMETERSRow(".", ".", ".", ".", ".", ".", ".", ".", ".", ".", ".", ".", ".", ".", ".", ".", False, False)
                Save_tbl_QB_PARAMETERS()
                ' After a successful save, the recursive call reloads the row from the database.
                ' After a failed save, RejectChanges removes the unsaved placeholder row so the
                ' dataset is empty again.
                If DBLockedProceed Then
                    Load_tbl_QB_PARAMETERS()
                Else
                    DS_tbl_QB_PARAMETERS1.RejectChanges()
                End If
            End If
        Else

        End If

    End Sub

    ''' <summary>
    ''' Sends only the changed rows through DA_tbl_QB_PARAMETERS, retrying on lock errors with the
    ''' same counting and prompting as the load. Other errors are logged and shown, and leave
    ''' DBLockedProceed False.
    ''' </summary>
    Private Sub Save_tbl_QB_PARAMETERS()
        '-----------------------------------------------------
        ' Save QB Parameters Datatable to Database
        '-----------------------------------------------------
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False

            While DBLocked
                Try
                    ' Commits any pending edit on the current row so GetChanges includes it.
                    Me.BindingContext(DS_tbl_QB_PARAMETERS1, "tbl_QB_PARAMETERS").EndCurrentEdit()
                    Dim myChanges As DS_tbl_QB_PARAMETERS = New DS_tbl_QB_PARAMETERS

                    ' GetChanges returns Nothing when no row was added, changed or deleted; in
                    ' that case the database is not touched and the pass counts as a success.
                    myChanges = DS_tbl_QB_PARAMETERS1.GetChanges

                    If Not myChanges Is Nothing Then
                        Try
                            If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                            ' Update writes the changed copy; merging it back and then calling
                            ' AcceptChanges marks the main dataset unchanged, so the next save
                            ' does not send the same rows again.
                            DA_tbl_QB_PARAMETERS.Update(myChanges)
                            DS_tbl_QB_PARAMETERS1.Merge(myChanges)
                            DS_tbl_QB_PARAMETERS1.AcceptChanges()
                        Catch ex As Exception
                            ' This inner handler logs and rethrows, so the handler below still
                            ' decides whether the error is a lock worth retrying.
                            AppendSB(Me.Name.ToString & ": Save QBParameters (1)")
                            AppendSB("Message: " & ex.Message)
                            AppendSB("Stack: " & ex.StackTrace)
                            LogGSB()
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
                    ' Same counting as the load: five retries, then a Yes/No prompt in which Yes
                    ' allows five more and No stops with DBLockedProceed False.
                    If DBException(ex.Message.ToString) Then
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


                        If DBLockedProceed Then
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            While DBLockedPause
                                ' Patience -- wait for all other updates to finish
                            End While
                            DBLockedPause = True
                        End If
                    Else
                        ' Non-lock errors end the loop and rethrow to the outermost handler, which
                        ' reports them in a message box and returns normally.
                        AppendSB(Me.Name.ToString & ": Save QBParameters (2)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw ex
                    End If
                Finally
                    ' This runs after the inner Finally has already closed the connection; it also
                    ' covers failures raised before the connection was opened.
                    OleDbConnection1.Close()
                End Try
            End While
            ' Puts the shared lock globals back to idle so the next load or save starts a fresh
            ' retry count.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            ' Nothing is rethrown from here, so btnApply_Click and Load_tbl_QB_PARAMETERS keep
            ' running and must check DBLockedProceed instead.
            AppendSB(Me.Name.ToString & ": Save QBParameters (3)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try

        If DBLockedProceed Then

        Else

        End If

    End Sub

End Class
