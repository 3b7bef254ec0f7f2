Partial Public Class PropertyManager
    Inherits System.Windows.Forms.Form

    'Data Loading Methods
    Public Sub LoadSubDataSet()
        ' A new ClassXProcessing is built on every call, but it is only started when this is the
        ' outermost running call. XProcessCount counts nested calls: an outer call moves it from 0
        ' to 1 and starts the splash, while an inner call moves it from 1 to 2 and skips the
        ' start.
        Dim SplashThread As ClassXProcessing

        WorkingBit = True
        XProcessCount += 1
        SplashThread = New ClassXProcessing(10)
        If Not XProcessCount > 1 Then
            ' Clamps the counter to 1 in case earlier decrements left it at zero or below, so the
            ' decrement at the end brings it back to exactly 0.
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            SplashThread.Start()
        End If

        Try
            ' These form-level fields are reset before each use. DBLocked keeps the loop running.
            ' DBLockedProceed tells the code after the loop whether to go on. DBLockedFail records
            ' that the load was abandoned.
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            'While loop to recall function when DataSource is locked
            While DBLocked = True
                Try
                    ' Clearing first means the dataset holds only the rows returned by the select
                    ' text that callers such as mnuOpen_Click set just before calling.
                    DS_tbl_PROPERTY2.Clear()
                    DA_tbl_PROPERTY.Fill(DS_tbl_PROPERTY2)
                    If DBLockedRetry > 0 Then
                        AppendSB("Lock Resolved, Access Success")
                    End If
                    DBLocked = False
                Catch ex As Exception
                    ' DBException judges from the message text alone whether the failure is a
                    ' lock. Only those failures are retried; every other error ends the loop at
                    ' once.
                    If DBException(ex.Message.ToString) Then
                        ' Worked count: the first lock failure logs "Retry 0 of 5" and the fifth
                        ' logs "Retry 4 of 5", leaving DBLockedRetry at 5. The sixth failure
                        ' therefore prompts the user instead of logging.
                        If DBLockedRetry >= 5 Then
                            'Optional to allow user to cancel complete calling sub
                            AppendSB("Continue to Wait?")
                            ' ProcessingPause is held True only while the modal box is open and is
                            ' cleared right after the answer.
                            ProcessingPause = True
                            If MsgBox("Database is still locked, do you wish to wait?", vbYesNo, "TowAdmin Database Locked") = vbNo Then
                                AppendSB("No")
                                DBLockedProceed = False
                                DBLocked = False
                                DBLockedFail = True
                            Else
                                AppendSB("Yes")
                            End If
                            ' Reset on either answer. After Yes, the proceed branch below logs
                            ' "Retry 0 of 5" and a fresh cycle of five attempts begins. After No,
                            ' DBLockedProceed is False, so that branch is skipped and the loop
                            ' ends.
                            DBLockedRetry = 0
                            ProcessingPause = False
                        End If
                        If DBLockedProceed = True Then
                            'Retry 5 Times before calling user interaction
                            AppendSB("Database is Locked, Retry " & CStr(DBLockedRetry) & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            ' Blocks this thread until DBLockedPause is set False elsewhere. This
                            ' method never clears it, so the delay between attempts is governed
                            ' outside it. Setting it True again afterwards makes the next retry
                            ' wait as well.
                            While DBLockedPause = True
                            End While
                            DBLockedPause = True
                        End If
                    Else
                        'Other DB Error
                        AppendSB(Me.Name.ToString & ": LoadSubDataset (1)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        ' A non-lock error is logged once and ends the loop with no retry and no
                        ' user prompt.
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                    End If
                End Try
            End While
            ' Returns the shared flags to their resting state for the next caller: DBLocked True,
            ' DBLockedPause True so the next wait blocks, and the retry count 0. DBLockedProceed
            ' is left as the outcome.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": LoadSubDataset (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ' Reached only by exceptions that escape the inner handling. DBLockedProceed keeps
            ' whatever value it had, so the controls below may still be refreshed.
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        ' The controls are refreshed from the bound hidden labels only when the load was not
        ' abandoned. Checked is assigned the label text through implicit String-to-Boolean
        ' conversion, and the empty-string guard avoids converting "".
        If DBLockedProceed = True Then
            'Using Subform Item for pass through statements
            If PAMlblInactiveData.Text = "" Then PAMchkInactive.Checked = False Else PAMchkInactive.Checked = PAMlblInactiveData.Text
            ' The empty branches leave the picker unchanged when the label is empty or equals
            ' NullDate. Any other text is parsed with CDate and shown.
            If PAMlblEffectiveDateData.Text = "" Then : ElseIf PAMlblEffectiveDateData.Text = NullDate Then : Else : PAMdtpEffective.Value = CDate(PAMlblEffectiveDateData.Text) : End If
            If PAMlblRenewalDateData.Text = "" Then : ElseIf PAMlblRenewalDateData.Text = NullDate Then : Else : PAMdtpRenewal.Value = CDate(PAMlblRenewalDateData.Text) : End If
        End If
        ' Runs whether the load succeeded, was cancelled or failed.
        LogGSB()

        XProcessCount -= 1
        ' Only the call that brings the counter back to 0 clears WorkingBit and drops its splash
        ' reference. Nested inner calls leave both alone. The count is clamped so it never stays
        ' negative.
        If Not XProcessCount > 0 Then
            XProcessCount = 0
            WorkingBit = False
            SplashThread = Nothing
            System.GC.Collect()
        End If

    End Sub
    ''' <summary>
    ''' Uses the same lock-retry scheme as LoadSubDataSet but fills DS_tbl_BILLING1 from
    ''' DA_tbl_BILLING. It has no splash counter and no control refresh. The result is left in
    ''' DBLockedProceed and DBLockedFail for the caller.
    ''' </summary>
    Public Sub LoadCustomerDataSet()
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            'While loop to recall function when DataSource is locked
            While DBLocked = True
                Try
                    DS_tbl_BILLING1.Clear()
                    DA_tbl_BILLING.Fill(DS_tbl_BILLING1)
                    If DBLockedRetry > 0 Then
                        AppendSB("Lock Resolved, Access Success")
                    End If
                    DBLocked = False
                Catch ex As Exception
                    If DBException(ex.Message.ToString) Then
                        If DBLockedRetry >= 5 Then
                            'Optional to allow user to cancel complete calling sub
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
                            'Retry 5 Times before calling user interaction
                            AppendSB("Database is Locked, Retry " & CStr(DBLockedRetry) & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            While DBLockedPause = True
                            End While
                            DBLockedPause = True
                        End If
                    Else
                        'Other DB Error
                        AppendSB(Me.Name.ToString & ": LoadCustomerDataset (1)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                    End If
                End Try
            End While
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": LoadCustomerDataset (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
    End Sub
    'Data Saving Methods
    Public Sub SaveDataset(ByRef SaveFailureReason As Integer)
        ' SaveFailureReason is only ever assigned, never cleared. It becomes 2 for a duplicate,
        ' found either by validation or by a key violation, 3 for any other error, and 1 on every
        ' lock exception. A lock that is later resolved therefore still leaves 1, and a clean save
        ' leaves the caller's value untouched.
        Dim IsValid As Boolean = True

        NoNulls()
        ' The duplicate check runs only when the name differs from InitPropertyName, the baseline
        ' captured when a record is opened or created. An unchanged name skips validation.
        If InitPropertyName <> (PAMtxtPropertyName.Text) Then
            IsValid = Validate_tbl_PROPERTY(PAMtxtPropertyName.Text, False)
        End If

        ' DBLockedProceed False lets callers that read it after the save see that nothing was
        ' written.
        If Not IsValid Then
            DBLockedProceed = False
            SaveFailureReason = 2
            ProcessingPause = True
            SplashPause = True
            MsgBox("The Property Code or Property Name already exists in the Database", MsgBoxStyle.OkOnly, "Duplicate Property")
            ProcessingPause = False
            SplashPause = False
        Else
            ' Comments and the description are saved before the SubFormLoading and NoEvents
            ' checks, so they are written even when the property save itself is suppressed.
            SaveComments()
            SaveDescription()
            If Not SubFormLoading = True Then
                If Not NoEvents Then
                    'Wrap save action with Retry system for locked databases
                    DBLockedRetry = 0
                    DBLockedProceed = True
                    DBLocked = True
                    DBLockedFail = False
                    'While loop to recall function when DataSource is locked
                    While DBLocked = True
                        Try
                            Save_tbl_PROPERTY()
                            If DBLockedRetry > 0 Then
                                AppendSB("Lock Resolved, Access Success")
                            End If
                            DBLocked = False
                        Catch ex As Exception
                            If DBException(ex.Message.ToString) Then
                                ' Set on each lock exception, before knowing whether a retry will
                                ' succeed.
                                SaveFailureReason = 1
                                If DBLockedRetry >= 5 Then
                                    'Optional to allow user to cancel complete calling sub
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
                                    'Retry 5 Times before calling user interaction
                                    AppendSB("Database is Locked, Retry " & CStr(DBLockedRetry) & " of 5 in One Moment...")
                                    DBLockedRetry += 1
                                    While DBLockedPause = True
                                    End While
                                    DBLockedPause = True
                                End If
                            Else
                                'Other DB Error
                                If ex.Message Like "*primary key*" Or ex.Message Like "*unique*" Or ex.Message Like "*Violation of PRIMARY KEY constraint*" Then
                                    SaveFailureReason = 2
                                    ProcessingPause = True
                                    SplashPause = True
                                    MsgBox("The Property Account Number or Property Name already exists in the Database", MsgBoxStyle.OkOnly, "Duplicate Property")
                                    ProcessingPause = False
                                    SplashPause = False
                                Else
                                    SaveFailureReason = 3
                                    AppendSB(Me.Name.ToString() & ": SaveDataset")
                                    AppendSB("Message: " & ex.Message)
                                    AppendSB("Stack: " & ex.StackTrace)
                                    LogGSB()
                                End If
                                ' Every non-lock error ends the loop after a single attempt.
                                DBLockedProceed = False
                                DBLocked = False
                                DBLockedFail = True
                            End If
                        End Try
                    End While
                    ' Leaves the shared lock flags in the same resting state that the load methods
                    ' leave them in.
                    DBLocked = True
                    DBLockedPause = True
                    DBLockedRetry = 0
                End If
            End If
        End If
    End Sub
    Public Sub UpdateLinkedFilesDataSet()
        Dim DS_Temp_Contact_Group As New DS_Linked_Files

        ' Commits the pending edit from the bound controls into the row, so that GetChanges below
        ' includes it.
        Me.BindingContext(DS_Linked_Files1, "tbl_LINKED_FILES").EndCurrentEdit()
        ' GetChanges returns Nothing when no row was added, changed or deleted, in which case no
        ' database call is made. The instance created above is replaced here.
        DS_Temp_Contact_Group = DS_Linked_Files1.GetChanges
        If DS_Temp_Contact_Group IsNot Nothing Then
            Try
                UpdateLinkedFilesDataSource(DS_Temp_Contact_Group)
                ' The written rows are merged back into the bound dataset, and AcceptChanges marks
                ' every row unchanged, so the same changes are not sent again on the next update.
                DS_Linked_Files1.Merge(DS_Temp_Contact_Group)
                DS_Linked_Files1.AcceptChanges()
            Catch ex As Exception
                AppendSB(Me.Name.ToString & ": UpdateLinkedFilesDataset")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()
                ' Errors are logged here and then rethrown, so the caller decides what the user
                ' sees.
                Throw ex

            End Try
        End If
    End Sub
    Public Sub UpdateLinkedFilesDataSource(ByVal ChangedRows As DS_Linked_Files)
        Try
            If ChangedRows IsNot Nothing Then
                ' The connection is opened explicitly here, and Finally closes it on success, on
                ' failure and when ChangedRows is Nothing.
                OleDbConnection1.Open()
                DA_Linked_Files.Update(ChangedRows)
            End If
        Catch Ex As Exception
            AppendSB(Me.Name.ToString & ": UpdateLinkedFilesDatasource")
            AppendSB("Message: " & Ex.Message)
            AppendSB("Stack: " & Ex.StackTrace)
            LogGSB()
            Throw Ex
        Finally
            OleDbConnection1.Close()
        End Try
    End Sub

    'Menu Methods
    Private Sub mnuNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNew.Click
        Dim AccountCode As String

        ' InputBox returns "" both when the user cancels and when the box is left blank, and both
        ' are rejected below.
        AccountCode = InputBox("Please enter an Account Code or Number", "New Property Account")

        If AccountCode = "" Then
            MsgBox("Account Code or Number Required", MsgBoxStyle.OkOnly, "Missing Account Code")
        Else

            ' The raw code is stored here and escaped each time it is concatenated into SQL.
            ' mnuOpen_Click stores these values already escaped instead.
            PAMIPInvoice = AccountCode
            PAMLFInvoice = AccountCode
            OleDbSelectCommand1.CommandText = "SELECT " & FieldList_tbl_PROPERTY() & " FROM tbl_PROPERTY WHERE (PROPERTY_ACCOUNT_NUMBER = '" & SQLStringPrepSQL(AccountCode) & "')"
            'Optional Fill Line to allow data validation as new data is about to be input
            If NoEvents Then
                ReloadDataSet(False)
            Else
                NoEvents = True

                ReloadDataSet(False)

                NoEvents = False
            End If
            ' At least one row means the account number already exists. That record is shown in
            ' place of a new one, with its controls, interested parties and linked files
            ' refreshed.
            If BindingContext(DS_tbl_PROPERTY2, "tbl_PROPERTY").Count > 0 Then
                MsgBox("This Account Code/Number already exists.", MsgBoxStyle.OkOnly, "Account Code Already Exists")
                ExitEdit()
                If PAMlblInactiveData.Text = "" Then PAMchkInactive.Checked = False Else PAMchkInactive.Checked = PAMlblInactiveData.Text
                If PAMlblEffectiveDateData.Text = "" Then : ElseIf PAMlblEffectiveDateData.Text = NullDate Then : Else : PAMdtpEffective.Value = CDate(PAMlblEffectiveDateData.Text) : End If
                If PAMlblRenewalDateData.Text = "" Then : ElseIf PAMlblRenewalDateData.Text = NullDate Then : Else : PAMdtpRenewal.Value = CDate(PAMlblRenewalDateData.Text) : End If
                DA_IP.SelectCommand.CommandText = "SELECT IP_ADDRESS, IP_CITY, IP_ID, IP_NAME, IP_NOTES, IP_PHONE, IP_STATE, IP_TYPE, IP_ZIP, IP_INVOICE_NUMBER FROM tbl_INTERESTED_PARTIES WHERE IP_INVOICE_NUMBER = '" & SQLStringPrepSQL(PAMIPInvoice) & "' AND IP_TYPE = 'PAM'"
                FillIPListView()
                DA_Linked_Files.SelectCommand.CommandText = "SELECT LINKED_FILE_ID, LINKED_FILE_INVOICE_NUMBER, LINKED_FILE_LOCATION, LINKED_FILE_NAME, LINKED_FILE_TYPE FROM tbl_LINKED_FILES WHERE LINKED_FILE_INVOICE_NUMBER = '" & SQLStringPrepSQL(PAMLFInvoice) & "' AND LINKED_FILE_TYPE = 'PAM'"
                FillFileListView()

                ' InitPropertyName becomes the baseline that SaveDataset compares against to
                ' decide whether to validate the name.
                InitPropertyName = PAMtxtPropertyName.Text
                TabControl1.SelectedIndex = 1
            Else
                'New Code Unique
                Try
                    DA_IP.SelectCommand.CommandText = "SELECT IP_ADDRESS, IP_CITY, IP_ID, IP_NAME, IP_NOTES, IP_PHONE, IP_STATE, IP_TYPE, IP_ZIP, IP_INVOICE_NUMBER FROM tbl_INTERESTED_PARTIES WHERE IP_INVOICE_NUMBER = '" & SQLStringPrepSQL(PAMIPInvoice) & "' AND IP_TYPE = 'PAM'"
                    FillIPListView()
                    DA_Linked_Files.SelectCommand.CommandText = "SELECT LINKED_FILE_ID, LINKED_FILE_INVOICE_NUMBER, LINKED_FILE_LOCATION, LINKED_FILE_NAME, LINKED_FILE_TYPE FROM tbl_LINKED_FILES WHERE LINKED_FILE_INVOICE_NUMBER = '" & SQLStringPrepSQL(PAMLFInvoice) & "' AND LINKED_FILE_TYPE = 'PAM'"
                    FillFileListView()
                    Me.ValidateChildren(System.Windows.Forms.ValidationConstraints.None) ' writes the boxes into their columns; Mono's EndCurrentEdit does not
                    ' The pending edit is committed before AddNew, so the blank row does not
                    ' discard typed values from the current row.
                    BindingContext(DS_tbl_PROPERTY2, "tbl_PROPERTY").EndCurrentEdit()
                    BindingContext(DS_tbl_PROPERTY2, "tbl_PROPERTY").AddNew()
                    GoIntoEdit()
                    ' Setting SelectedIndex to -1 and Text to "" clears both the selection and any
                    ' typed text in the combo.
                    PAMcboBillingName.SelectedIndex = -1
                    PAMcboBillingName.Text = ""
                    PAMdtpEffective.Value = Now
                    PAMdtpRenewal.Value = Now
                    PAMtxtAccountNumber.Text = AccountCode
                    ' The baseline is taken from the new blank row, so any name the user types
                    ' will differ and SaveDataset will validate it.
                    InitPropertyName = PAMtxtPropertyName.Text
                Catch ex As Exception
                    AppendSB(Me.Name.ToString() & ": mnuNew")
                    AppendSB("Message: " & ex.Message)
                    AppendSB("Stack: " & ex.StackTrace)
                    LogGSB()
                    ProcessingPause = True
                    SplashPause = True
                    MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
                    SplashPause = False
                    ProcessingPause = False
                End Try
            End If
        End If
    End Sub
    Private Sub mnuOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOpen.Click
        ' The first selected item's text is used as the account number for every query below.
        If PAMlvwSummary.SelectedItems.Count = 0 Then
            MsgBox("Please select a property to view", MsgBoxStyle.OkOnly, "No Property Selected")
        Else
            NoEvents = True
            ' These values are escaped once here, so the queries below concatenate them without
            ' escaping them again.
            PAMIPInvoice = SQLStringPrepSQL((PAMlvwSummary.SelectedItems(0).Text))
            PAMLFInvoice = SQLStringPrepSQL((PAMlvwSummary.SelectedItems(0).Text))
            OleDbSelectCommand1.CommandText = "SELECT " & FieldList_tbl_PROPERTY() & " FROM tbl_PROPERTY WHERE PROPERTY_ACCOUNT_NUMBER = '" & SQLStringPrepSQL(PAMlvwSummary.SelectedItems(0).Text) & "'"
            LoadSubDataSet()
            DA_IP.SelectCommand.CommandText = "SELECT IP_ADDRESS, IP_CITY, IP_ID, IP_NAME, IP_NOTES, IP_PHONE, IP_STATE, IP_TYPE, IP_ZIP, IP_INVOICE_NUMBER FROM tbl_INTERESTED_PARTIES WHERE IP_INVOICE_NUMBER = '" & PAMIPInvoice & "' AND IP_TYPE = 'PAM'"
            FillIPListView()
            DA_Linked_Files.SelectCommand.CommandText = "SELECT LINKED_FILE_ID, LINKED_FILE_INVOICE_NUMBER, LINKED_FILE_LOCATION, LINKED_FILE_NAME, LINKED_FILE_TYPE FROM tbl_LINKED_FILES WHERE LINKED_FILE_INVOICE_NUMBER = '" & PAMLFInvoice & "' AND LINKED_FILE_TYPE = 'PAM'"
            FillFileListView()
            ' The label text is compared as a string with a fixed date literal and with empty.
            ' Either match shows the current time instead.
            If PAMlblEffectiveDateData.Text = "1/1/1901 12:00:00 AM" Or PAMlblEffectiveDateData.Text = "" Then
                PAMdtpEffective.Value = Now
            End If
            If PAMlblRenewalDateData.Text = "1/1/1901 12:00:00 AM" Or PAMlblRenewalDateData.Text = "" Then
                PAMdtpRenewal.Value = Now
            End If
            ComboSelect()
            ' InitPropertyName is captured after the load, so the duplicate check in SaveDataset
            ' only fires if the user renames the property.
            InitPropertyName = PAMtxtPropertyName.Text
            ' NoEvents stays True from the start of the load until the tab switch, so handlers
            ' stay quiet while controls fill.
            TabControl1.SelectedIndex = 1
            NoEvents = False
        End If
    End Sub
End Class
