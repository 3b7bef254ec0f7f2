' Handles the menu commands, tab switches and field edits of the customer account form, which
' shows a summary list of billing accounts and a details tab for one account. Open, New and
' double-click point OleDbSelectCommand1 at one BILLING_CODE and reload the bound billing data.
' They then point OleDbSelectCommand2 and OleDbSelectCommand3 at the same code to fill the
' interested-party and linked-file lists before selecting tab index 1. The shared flags NoEvents
' and SubFormLoading mute the change handlers while code loads data, and InEdit (entered through
' GoIntoEdit, left through ExitEdit) decides what Save, Close and tab clicks do. Save and Validate
' wrap their work in the XProcessCount nesting counter, so only the outermost call starts the
' progress splash and only the last one to finish clears WorkingBit.
Imports System.Data.OleDb
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.IO
Imports System.Data.SqlClient

Partial Public Class CustomerAccountManager
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Asks for a new account code and looks it up in tbl_BILLING by BILLING_CODE. If a row already
    ''' exists, that account is shown read-only; otherwise a blank bound row is added, edit mode
    ''' starts and the typed code is put in the account number box. Cancelling the prompt also
    ''' returns an empty string, so it ends at the "required" message.
    ''' </summary>
    Private Sub mnuNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNew.Click

        Dim InvoiceNumToChk As String
        InvoiceNumToChk = InputBox("Please enter an Account Code or Number", "New Customer Account", "")

        If InvoiceNumToChk = "" Then
            MsgBox("Account Code or Number Required", MsgBoxStyle.OkOnly, "Missing Account Code")
        Else
            ' Both invoice keys hold the same prepared code, so the interested-party and
            ' linked-file queries match the same account as the billing query.
            CAMIPInvoice = SQLStringPrepSQL(InvoiceNumToChk)
            CAMLFInvoice = SQLStringPrepSQL(InvoiceNumToChk)

            OleDbSelectCommand1.CommandText = "SELECT " & SQL_BillingFields() & " " & _
                        "FROM tbl_BILLING " & _
                        "WHERE (BILLING_CODE = '" & SQLStringPrepSQL(InvoiceNumToChk) & "') ORDER BY BILLING_NAME"

            ' Keeps NoEvents true during the reload so bound controls changing their text don't
            ' call GoIntoEdit; if the caller had already set it, it is left set instead of being
            ' cleared afterwards.
            If NoEvents = True Then
                ReloadDataSet(False)
            Else
                NoEvents = True
                ReloadDataSet(False)
                NoEvents = False
            End If


            ' A count above zero after the reload means the code is already in use, so the
            ' existing record is shown on the details tab instead of a new one being created.
            If BindingContext(DS_tbl_BILLING2, "tbl_BILLING").Count > 0 Then
                MsgBox("This Account Code/Number already exists.", MsgBoxStyle.OkOnly, "Account Code Already Exists")
                ExitEdit()

                ' The hidden label holds the inactive flag as text: empty means not inactive,
                ' otherwise text such as "TRUE" or "FALSE" is converted to Boolean by the
                ' assignment.
                If CAMlblInactiveData.Text = "" Then
                    CAMchkInactive.Checked = False
                Else
                    CAMchkInactive.Checked = CAMlblInactiveData.Text
                End If

                'BINDS data to the IP listview
                OleDbSelectCommand2.CommandText = "SELECT IP_ADDRESS, IP_CITY, IP_ID, IP_NAME, IP_NOTES, " & _
                            "IP_PHONE, IP_STATE, IP_TYPE, IP_ZIP, IP_INVOICE_NUMBER " & _
                            "FROM tbl_INTERESTED_PARTIES " & _
                            "WHERE IP_INVOICE_NUMBER = '" & CAMIPInvoice & "' AND IP_TYPE = 'CAM'"
                FillIPListView()

                'BINDS data to the linked file listview
                OleDbSelectCommand3.CommandText = "SELECT LINKED_FILE_ID, LINKED_FILE_INVOICE_NUMBER, " & _
                            "LINKED_FILE_LOCATION, LINKED_FILE_NAME, LINKED_FILE_TYPE " & _
                            "FROM tbl_LINKED_FILES " & _
                            "WHERE LINKED_FILE_INVOICE_NUMBER = '" & CAMLFInvoice & "' AND LINKED_FILE_TYPE = 'CAM'"
                FillFileListView()

                InitCompanyName = CAMtxtCustomerName.Text

                TabControl1.SelectedIndex = 1


            Else

                ' For a free code, the two lists are refilled for that code before the blank row
                ' is added, so they show the (empty) parties and files of the new account.
                Try
                    'BINDS data to the IP listview
                    OleDbSelectCommand2.CommandText = "SELECT IP_ADDRESS, IP_CITY, IP_ID, IP_NAME, IP_NOTES, " & _
                                "IP_PHONE, IP_STATE, IP_TYPE, IP_ZIP, IP_INVOICE_NUMBER " & _
                                "FROM tbl_INTERESTED_PARTIES " & _
                                "WHERE IP_INVOICE_NUMBER = '" & CAMIPInvoice & "' AND IP_TYPE = 'CAM'"
                    FillIPListView()

                    'BINDS data to the linked file listview
                    OleDbSelectCommand3.CommandText = "SELECT LINKED_FILE_ID, " & _
                                "LINKED_FILE_INVOICE_NUMBER, LINKED_FILE_LOCATION, " & _
                                "LINKED_FILE_NAME, LINKED_FILE_TYPE " & _
                                "FROM tbl_LINKED_FILES " & _
                                "WHERE LINKED_FILE_INVOICE_NUMBER = '" & CAMLFInvoice & "' " & _
                                "AND LINKED_FILE_TYPE = 'CAM'"
                    FillFileListView()

                    ' Commits any pending edit on the current row, then appends a blank row that
                    ' the detail controls bind to.
                    Me.BindingContext(DS_tbl_BILLING2, "tbl_BILLING").EndCurrentEdit()
                    Me.BindingContext(DS_tbl_BILLING2, "tbl_BILLING").AddNew()

                    GoIntoEdit()
                    CAMtxtAccountNumber.Text = InvoiceNumToChk
                    InitCompanyName = CAMtxtCustomerName.Text
                Catch excExcept As Exception
                    AppendSB(Me.Name.ToString & ": mnuNew")
                    AppendSB("Message: " & excExcept.Message)
                    AppendSB("Stack: " & excExcept.StackTrace)
                    LogGSB()

                    ' The error is written to the log first; ProcessingPause and SplashPause are
                    ' true only while the message box is open.
                    ProcessingPause = True
                    SplashPause = True
                    MsgBox("An error has been detected: " & vbNewLine & vbNewLine & excExcept.Message & vbNewLine & excExcept.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
                    SplashPause = False
                    ProcessingPause = False
                End Try
            End If
        End If
    End Sub

    ''' <summary>
    ''' Shows the account selected in the summary list on the details tab. The Text of the first
    ''' selected item is the BILLING_CODE used for all three queries. With nothing selected, only a
    ''' message is shown.
    ''' </summary>
    Private Sub mnuOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOpen.Click
        If CAMlvwSummary.SelectedItems.Count = 0 Then
            MsgBox("Please select a customer to view", MsgBoxStyle.OkOnly, "No Customer Selected")
        Else
            ' NoEvents stays true for the whole load so the text-change handlers don't treat the
            ' filled fields as user edits; it is cleared unconditionally at the end.
            NoEvents = True
            CAMIPInvoice = SQLStringPrepSQL(CAMlvwSummary.SelectedItems(0).Text)
            CAMLFInvoice = SQLStringPrepSQL(CAMlvwSummary.SelectedItems(0).Text)

            OleDbSelectCommand1.CommandText = "SELECT " & SQL_BillingFields() & " " & _
                        "FROM tbl_BILLING " & _
                        "WHERE BILLING_CODE = '" & SQLStringPrepSQL(CAMlvwSummary.SelectedItems(0).Text) & "' " & _
                        "ORDER BY BILLING_NAME"


            LoadSubDataSet()

            'BINDS data to the IP listview
            OleDbSelectCommand2.CommandText = "SELECT IP_ADDRESS, IP_CITY, IP_ID, IP_NAME, IP_NOTES, " & _
                        "IP_PHONE, IP_STATE, IP_TYPE, IP_ZIP, IP_INVOICE_NUMBER " & _
                        "FROM tbl_INTERESTED_PARTIES " & _
                        "WHERE IP_INVOICE_NUMBER = '" & CAMIPInvoice & "' AND IP_TYPE = 'CAM'"
            FillIPListView()

            'BINDS data to the linked file listview
            OleDbSelectCommand3.CommandText = "SELECT LINKED_FILE_ID, LINKED_FILE_INVOICE_NUMBER, " & _
                        "LINKED_FILE_LOCATION, LINKED_FILE_NAME, LINKED_FILE_TYPE " & _
                        "FROM tbl_LINKED_FILES " & _
                        "WHERE LINKED_FILE_INVOICE_NUMBER = '" & CAMLFInvoice & "' AND LINKED_FILE_TYPE = 'CAM'"
            FillFileListView()

            InitCompanyName = CAMtxtCustomerName.Text

            TabControl1.SelectedIndex = 1

            NoEvents = False
        End If
    End Sub

    ''' <summary>
    ''' Outside edit mode it just writes pending dataset changes. In edit mode it first requires
    ''' both account code and customer name, then saves, and on success reloads the active-account
    ''' list and leaves edit. When DBLockedProceed is false after SaveDataset, DBLockErr picks the
    ''' message: 1 lock, 2 duplicate, 3 other.
    ''' </summary>
    Private Sub mnuSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSave.Click
        Dim DBLockErr As Integer
        Dim DBOK As Boolean = True
        Dim NameOK As Boolean = True

        ' XProcessCount counts nested processing calls. Only the first (count 1) sets up and
        ' starts the splash; a nested call just raises the count. Example: Save called while
        ' another process holds the count at 1 raises it to 2, skips Start, and on the way out
        ' drops it back to 1 without clearing WorkingBit.
        If InEdit = False Then
            WorkingBit = True
            XProcessCount += 1
            Dim XProcessC As New ClassXProcessing(10)
            If XProcessCount <= 1 Then
                XProcessCount = 1
                SplashProgressMax = 100
                SplashProgress = 1
                XProcessC.Start()
            End If

            SplashProgress = 30

            SaveDataset(DBLockErr)

            SplashProgress = 90

            If DBLockedProceed = False Then

                '***** DID NOT LOCK
                DBOK = False

                ' A duplicate moves focus to the customer name box, where the user can change the
                ' record; an "other" error is only logged.
                Select Case DBLockErr
                    Case 1
                        'Database IS Locked

                        ProcessingPause = True
                        MsgBox("A Database Lock was Encountered While Updating the Database, Database Updates may NOT have been Saved.", MsgBoxStyle.OkOnly, "Update Database Failed")
                        ProcessingPause = False

                        AppendSB("Load Dataset Failed - DBLock")

                    Case 2
                        'Error - Duplicate Record
                        AppendSB("Load Dataset Failed - Duplicate Record")
                        CAMtxtCustomerName.Focus()
                    Case 3
                        'Error - Other Error
                        AppendSB("Load Dataset Failed - Other Error")
                End Select
            End If

            ' The log is written whether or not the save succeeded.
            LogGSB()

            ' Undoes the increment above; the count is clamped at 0, and only the call that brings
            ' it to 0 clears WorkingBit and releases the splash object.
            XProcessCount -= 1

            If XProcessCount <= 0 Then
                XProcessCount = 0
                WorkingBit = False
                XProcessC = Nothing
                GC.Collect()
            End If
        Else
            'IN EDIT


            If CAMtxtAccountNumber.Text = "" Then
                NameOK = False
                MsgBox("Account Code cannot be blank", MsgBoxStyle.OkOnly, "Blank Account Code")
            End If

            If CAMtxtCustomerName.Text = "" Then
                NameOK = False
                MsgBox("Customer Name cannot be blank", MsgBoxStyle.OkOnly, "Blank Customer Name")
            End If

            If NameOK Then
                WorkingBit = True
                XProcessCount += 1
                Dim XProcessC As New ClassXProcessing(10)
                If XProcessCount <= 1 Then
                    XProcessCount = 1
                    SplashProgressMax = 100
                    SplashProgress = 1
                    XProcessC.Start()
                End If


                SplashProgress = 30
                SaveDataset(DBLockErr)
                SplashProgress = 90

                ' On a failed save the form stays in edit, keeping the user's values for another
                ' try; ExitEdit is reached only after a successful save.
                If DBLockedProceed = False Then

                    '***** DID NOT LOCK
                    DBOK = False

                    Select Case DBLockErr
                        Case 1
                            'Database IS Locked

                            ProcessingPause = True
                            MsgBox("A Database Lock was Encountered While Updating the Database, Database Updates may NOT have been Saved.", MsgBoxStyle.OkOnly, "Update Database Failed")
                            ProcessingPause = False

                            AppendSB("Load Dataset Failed - DBLock")

                        Case 2
                            'Error - Duplicate Record
                            AppendSB("Load Dataset Failed - Duplicate Record")
                            CAMtxtCustomerName.Focus()
                        Case 3
                            'Error - Other Error
                            AppendSB("Load Dataset Failed - Other Error")
                    End Select

                Else
                    'DID LOCK
                    Select Case SQL_DatabaseType
                        ' After a successful save the summary query goes back to active accounts
                        ' only; the SQL type compares INACTIVE with 0, while MDE and any other
                        ' type compare it with False.
                        Case "MDE"

                            OleDbSelectCommand1.CommandText = "SELECT " & SQL_BillingFields() & " FROM tbl_BILLING WHERE (INACTIVE = False) ORDER BY BILLING_NAME"


                        Case "SQL"

                            OleDbSelectCommand1.CommandText = "SELECT " & SQL_BillingFields() & " FROM tbl_BILLING WHERE (INACTIVE = 0) ORDER BY BILLING_NAME"

                        Case Else

                            OleDbSelectCommand1.CommandText = "SELECT " & SQL_BillingFields() & " FROM tbl_BILLING WHERE (INACTIVE = False) ORDER BY BILLING_NAME"
                    End Select


                    ' Same NoEvents guard as in mnuNew, so the reload doesn't trigger edit
                    ' handlers.
                    If NoEvents Then
                        ReloadDataSet(True)
                    Else
                        NoEvents = True
                        ReloadDataSet(True)
                        NoEvents = False
                    End If

                    ' DBLockedProceed is read again after the reload. The combo selection and
                    ' summary list are refreshed only when it is still true; otherwise a lock
                    ' message is shown.
                    If DBLockedProceed Then
                        ComboSelect()
                        FillListView()
                    Else

                        ProcessingPause = True
                        MsgBox("A Database Lock was Encountered While Accessing the Database.", MsgBoxStyle.OkOnly, "Database Access Failed")
                        ProcessingPause = False

                        AppendSB("Load Dataset Failed")
                    End If

                    ' ExitEdit runs even when the reload failed, since the save itself already
                    ' succeeded.
                    ExitEdit()

                End If

                LogGSB()

                XProcessCount -= 1

                If XProcessCount <= 0 Then
                    XProcessCount = 0
                    WorkingBit = False
                    XProcessC = Nothing
                    GC.Collect()
                End If
            End If
        End If
    End Sub


    ''' <summary>
    ''' Deletes the selected account after a Yes/No confirmation that names it by the item's second
    ''' column. Whether or not anything is deleted, the summary query is reset to active accounts,
    ''' reloaded, and the summary tab is shown. NoEvents is true for the whole method.
    ''' </summary>
    Private Sub mnuDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDelete.Click
        Dim result As MsgBoxResult

        NoEvents = True

        If CAMlvwSummary.SelectedItems.Count = 0 Then
            MsgBox("Please select an item to delete", MsgBoxStyle.OkOnly, "No Customer Selected")
        Else
            result = MsgBox("ARE YOU CERTAIN YOU WANT TO DELETE THIS ACCOUNT: " & CAMlvwSummary.SelectedItems(0).SubItems(1).Text, MsgBoxStyle.YesNo, "Delete Customer Account")
            If result = MsgBoxResult.Yes Then

                OleDbSelectCommand1.CommandText = "SELECT " & SQL_BillingFields() & " " & _
                            "FROM tbl_BILLING " & _
                                "WHERE BILLING_CODE = '" & SQLStringPrepSQL(CAMlvwSummary.SelectedItems(0).Text) & "' " & _
                                "ORDER BY BILLING_NAME"
                LoadSubDataSet()

                ' If the code matched no row, nothing is removed and only the reload below runs.
                If Me.BindingContext(DS_tbl_BILLING2, "tbl_BILLING").Count > 0 Then
                    Me.BindingContext(DS_tbl_BILLING2, "tbl_BILLING").RemoveAt(Me.BindingContext(DS_tbl_BILLING2, "tbl_BILLING").Position)
                    UpdateDataSet()
                End If

            End If

            Select Case SQL_DatabaseType
                Case "MDE"

                    OleDbSelectCommand1.CommandText = "SELECT " & SQL_BillingFields() & " FROM tbl_BILLING WHERE (INACTIVE = False) ORDER BY BILLING_NAME"

                Case "SQL"

                    OleDbSelectCommand1.CommandText = "SELECT " & SQL_BillingFields() & " FROM tbl_BILLING WHERE (INACTIVE = 0) ORDER BY BILLING_NAME"

                Case Else

                    OleDbSelectCommand1.CommandText = "SELECT " & SQL_BillingFields() & " FROM tbl_BILLING WHERE (INACTIVE = False) ORDER BY BILLING_NAME"

            End Select

            ' Unlike Save, this reload sets no NoEvents guard of its own, because NoEvents is
            ' already true throughout this method.
            ReloadDataSet(True)

            FillListView()
            TabControl1.SelectedIndex = 0
        End If
        NoEvents = False
    End Sub

    ''' <summary>
    ''' In edit, Close acts as cancel: the detail dataset is emptied, its changes are rejected, and
    ''' edit mode ends. Otherwise both datasets drop unsaved changes. GlobalInt and GlobalBool are
    ''' then set, and Timer2 is started with a 100 ms interval, so Timer2's Tick handler runs after
    ''' this click handler has returned.
    ''' </summary>
    Private Sub mnuClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuClose.Click
        If InEdit = True Then
            DS_tbl_BILLING2.Clear()
            DS_tbl_BILLING2.RejectChanges()

            ExitEdit()

        Else

            DS_tbl_BILLING2.RejectChanges()
            DS_tbl_BILLING1.RejectChanges()

            GlobalInt = 19
            GlobalBool = False
            Timer2.Interval = 100
            Timer2.Start()
        End If
    End Sub

    ''' <summary>
    ''' Runs ValidateCAM inside the same splash and XProcessCount bracket as Save, then writes the
    ''' log.
    ''' </summary>
    Private Sub mnuValidate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuValidate.Click
        WorkingBit = True
        XProcessCount += 1
        Dim XProcessC As New ClassXProcessing(10)
        If XProcessCount <= 1 Then
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            XProcessC.Start()
        End If

        ValidateCAM()

        LogGSB()

        XProcessCount -= 1

        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            XProcessC = Nothing
            GC.Collect()
        End If
    End Sub

    ''' <summary>
    ''' Sets the shared print globals and opens PRINT_VIEW, which is constructed without arguments,
    ''' as a modal dialog. The query lists active accounts ordered by BILLING_CODE, using
    ''' FieldList_tbl_BILLING rather than the SQL_BillingFields list the form queries use.
    ''' </summary>
    Private Sub mnuPrintCAB_ByNumber_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPrintCAB_ByNumber.Click

        NoEvents = True


        PrintPrev = True    'Set Preview or direct print option
        ' PrintDS names the dataset, and ReportType and ReportSource name the Crystal Reports
        ' layout; SQLWhereClause is emptied so no clause from an earlier print remains in it.
        PrintDS = "CAMDS"
        ReportType = "CR_XI_BILLING_ADDRESS_BOOK"
        ReportSource = "CR_XI_BILLING_ADDRESS_BOOK.rpt"
        SQLWhereClause = ""

        Select Case SQL_DatabaseType
            Case "MDE"

                SQLSelectClause = "SELECT " & FieldList_tbl_BILLING() & " FROM tbl_BILLING WHERE (INACTIVE = FALSE) ORDER BY BILLING_CODE"

            Case "SQL"
                SQLSelectClause = "SELECT " & FieldList_tbl_BILLING() & " FROM tbl_BILLING WHERE (INACTIVE = 0) ORDER BY BILLING_CODE"

            Case Else
                SQLSelectClause = "SELECT " & FieldList_tbl_BILLING() & " FROM tbl_BILLING WHERE (INACTIVE = FALSE) ORDER BY BILLING_CODE"

        End Select

        ' ShowDialog blocks until the dialog closes, so NoEvents stays true for the whole preview.
        Dim PV1 As New PRINT_VIEW
        PV1.ShowDialog(Me)

        NoEvents = False
    End Sub

    ''' <summary>
    ''' Same as printing by number, except that the query orders the active accounts by
    ''' BILLING_NAME.
    ''' </summary>
    Private Sub mnuPrintCAB_ByName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPrintCAB_ByName.Click
        NoEvents = True

        PrintPrev = True    'Set Preview or direct print option
        PrintDS = "CAMDS"
        ReportType = "CR_XI_BILLING_ADDRESS_BOOK"
        ReportSource = "CR_XI_BILLING_ADDRESS_BOOK.rpt"
        SQLWhereClause = ""

        Select Case SQL_DatabaseType
            Case "MDE"

                SQLSelectClause = "SELECT " & FieldList_tbl_BILLING() & " FROM tbl_BILLING WHERE (INACTIVE = FALSE) ORDER BY BILLING_NAME"

            Case "SQL"
                SQLSelectClause = "SELECT " & FieldList_tbl_BILLING() & " FROM tbl_BILLING WHERE (INACTIVE = 0) ORDER BY BILLING_NAME"

            Case Else
                SQLSelectClause = "SELECT " & FieldList_tbl_BILLING() & " FROM tbl_BILLING WHERE (INACTIVE = FALSE) ORDER BY BILLING_NAME"

        End Select

        Dim PV1 As New PRINT_VIEW
        PV1.ShowDialog(Me)

        NoEvents = False
    End Sub

    ''' <summary>
    ''' While in edit, any click on the tabs puts the selection back on index 1, so the summary
    ''' can't be reached with unsaved details open.
    ''' </summary>
    Private Sub TabControl1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabControl1.Click

        If InEdit Then
            TabControl1.SelectedIndex = 1
        End If
    End Sub


    ''' <summary>
    ''' When the summary tab is shown or hidden outside a sub-form load, focus is given back to the
    ''' form if it doesn't already have it.
    ''' </summary>
    Private Sub TPSummary_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TPSummary.VisibleChanged
        If SubFormLoading = False Then
            If Me.Focused = False Then
                Me.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' When the details tab appears, the combo box is synced to the bound record with both flags
    ''' raised, so its change handler doesn't start an edit. The detail panel and account-number box
    ''' are enabled only when a record is bound, and Enter presses Apply. When the tab hides, Enter
    ''' presses Cancel. NoEvents is cleared here even if a caller such as mnuOpen had set it.
    ''' </summary>
    Private Sub TPDetails_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TPDetails.VisibleChanged

        If SubFormLoading = False Then
            If TPDetails.Visible Then

                SubFormLoading = True
                NoEvents = True
                ComboSelect()
                SubFormLoading = False
                NoEvents = False

                If Me.BindingContext(DS_tbl_BILLING2, "tbl_BILLING").Count > 0 Then
                    If CAMlblInactiveData.Text = "" Then
                        CAMchkInactive.Checked = False
                    Else
                        CAMchkInactive.Checked = CAMlblInactiveData.Text
                    End If

                    CAMpnlDetailsBase.Enabled = True

                    CAMtxtAccountNumber.Visible = True
                Else
                    CAMpnlDetailsBase.Enabled = False
                    CAMtxtAccountNumber.Visible = False
                End If

                ' These stay disabled while the details tab is visible and are re-enabled in the
                ' Else branch when it hides.
                CAMbtnDetails.Enabled = False
                mnuOpen.Enabled = False

                'SECURITY
                SetSecurity()

                Me.AcceptButton = CAMbtnApply
            Else
                Me.AcceptButton = CAMbtnCancel

                CAMbtnDetails.Enabled = True
                mnuOpen.Enabled = True

                CAMtxtAccountNumber.Visible = False

                ' SECURITY
                SetSecurity()

            End If
        End If
    End Sub

    ''' <summary>
    ''' Writes the checkbox state as "TRUE" or "FALSE" into the hidden label, the same text that
    ''' mnuNew and TPDetails_VisibleChanged convert back to Boolean. Unlike the text handlers, it
    ''' calls GoIntoEdit on every user change without checking InEdit.
    ''' </summary>
    Private Sub CAMchkInactive_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CAMchkInactive.CheckedChanged
        If SubFormLoading = False Then
            If NoEvents = False Then
                If CAMchkInactive.Checked Then
                    CAMlblInactiveData.Text = "TRUE"
                    GoIntoEdit()
                Else
                    CAMlblInactiveData.Text = "FALSE"
                    GoIntoEdit()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same load as mnuOpen, except that InitCompanyName is taken from the list item's second
    ''' column rather than from the bound name box.
    ''' </summary>
    Private Sub CAMlvwSummary_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles CAMlvwSummary.DoubleClick
        If CAMlvwSummary.SelectedItems.Count = 0 Then
            MsgBox("Please select a customer to view", MsgBoxStyle.OkOnly, "No Customer Selected")
        Else
            NoEvents = True
            CAMIPInvoice = SQLStringPrepSQL(CAMlvwSummary.SelectedItems(0).Text)
            CAMLFInvoice = SQLStringPrepSQL(CAMlvwSummary.SelectedItems(0).Text)

            OleDbSelectCommand1.CommandText = "SELECT " & SQL_BillingFields() & " " & _
                        "FROM tbl_BILLING WHERE BILLING_CODE = '" & SQLStringPrepSQL(CAMlvwSummary.SelectedItems(0).Text) & "' " & _
                        "ORDER BY BILLING_NAME"


            LoadSubDataSet()

            'BINDS data to the IP listview
            OleDbSelectCommand2.CommandText = "SELECT IP_ADDRESS, IP_CITY, IP_ID, IP_NAME, IP_NOTES, " & _
                        "IP_PHONE, IP_STATE, IP_TYPE, IP_ZIP, IP_INVOICE_NUMBER " & _
                        "FROM tbl_INTERESTED_PARTIES " & _
                        "WHERE IP_INVOICE_NUMBER = '" & CAMIPInvoice & "' AND IP_TYPE = 'CAM'"
            FillIPListView()

            'BINDS data to the linked file listview
            OleDbSelectCommand3.CommandText = "SELECT LINKED_FILE_ID, LINKED_FILE_INVOICE_NUMBER, LINKED_FILE_LOCATION, LINKED_FILE_NAME, LINKED_FILE_TYPE " & _
                        "FROM tbl_LINKED_FILES " & _
                        "WHERE LINKED_FILE_INVOICE_NUMBER = '" & CAMLFInvoice & "' AND LINKED_FILE_TYPE = 'CAM'"
            FillFileListView()

            InitCompanyName = CAMlvwSummary.SelectedItems(0).SubItems(1).Text

            TabControl1.SelectedIndex = 1

            NoEvents = False
        End If
    End Sub

    ''' <summary>
    ''' Clicking the current sort column flips its order; clicking another column sorts it
    ''' ascending. Example: with SortColumn 1 ascending, a click on column 1 gives descending, and a
    ''' following click on column 3 gives column 3 ascending.
    ''' </summary>
    Private Sub CAMlvwSummary_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles CAMlvwSummary.ColumnClick
        AppendSB("CAM - Column Click")

        ' Determine whether the column is the same as the last column clicked.
        If e.Column = lvwColumnSorter.SortColumn Then
            ' Reverse the current sort direction for this column.
            If (lvwColumnSorter.Order = System.Windows.Forms.SortOrder.Ascending) Then
                lvwColumnSorter.Order = System.Windows.Forms.SortOrder.Descending
            Else
                lvwColumnSorter.Order = System.Windows.Forms.SortOrder.Ascending
            End If
        Else
            ' Set the column number that is to be sorted; default to ascending.
            lvwColumnSorter.SortColumn = e.Column
            lvwColumnSorter.Order = System.Windows.Forms.SortOrder.Ascending
        End If

        ' Perform the sort with these new sort options.
        Me.CAMlvwSummary.Sort()

        AppendSB("End Column Click")

        LogGSB()
    End Sub

    ''' <summary>
    ''' Typing a filter makes Enter press CAMbtnExecute instead of the current default button.
    ''' </summary>
    Private Sub CAMtxtFilterCriteria_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CAMtxtFilterCriteria.TextChanged
        If SubFormLoading = False Then
            Me.AcceptButton = CAMbtnExecute
        End If
    End Sub

    ''' <summary>
    ''' Changes made during a sub-form load or while NoEvents is true are ignored, so the label
    ''' follows only user choices.
    ''' </summary>
    Private Sub CAMcboAssignCompany_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CAMcboAssignCompany.SelectedIndexChanged
        If SubFormLoading = False Then
            If NoEvents = False Then
                ' Every change is copied to the label; only the first one starts the edit.
                If InEdit = False Then
                    GoIntoEdit()
                End If
                CAMlblDataCompany.Text = CAMcboAssignCompany.Text
            End If
        End If
    End Sub

    ''' <summary>
    ''' Each text-change handler from here on has the same shape: a user edit made outside a load,
    ''' with NoEvents false, calls GoIntoEdit once, and later edits do nothing because InEdit is
    ''' already true. Text set by loading code while NoEvents or SubFormLoading is true never starts
    ''' an edit.
    ''' </summary>
    Private Sub CAMtxtBaseRate_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CAMtxtBaseRate.TextChanged
        If SubFormLoading = False Then
            If NoEvents = False Then
                If InEdit = False Then
                    GoIntoEdit()
                End If
            End If
        End If
    End Sub

    Private Sub CAMtxtComments_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CAMtxtComments.TextChanged
        If SubFormLoading = False Then
            If NoEvents = False Then
                If InEdit = False Then
                    GoIntoEdit()
                End If
            End If
        End If
    End Sub

    Private Sub CAMtxtBillingMethod_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CAMtxtBillingMethod.TextChanged
        If SubFormLoading = False Then
            If NoEvents = False Then
                If InEdit = False Then
                    GoIntoEdit()
                End If
            End If
        End If
    End Sub

    Private Sub CAMtxtMileageRate_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CAMtxtMileageRate.TextChanged
        If SubFormLoading = False Then
            If NoEvents = False Then
                If InEdit = False Then
                    GoIntoEdit()
                End If
            End If
        End If
    End Sub

    Private Sub CAMtxtFax_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CAMtxtFax.TextChanged
        If SubFormLoading = False Then
            If NoEvents = False Then
                If InEdit = False Then
                    GoIntoEdit()
                End If
            End If
        End If
    End Sub

    Private Sub CAMtxtMailingAddress_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CAMtxtMailingAddress.TextChanged
        If SubFormLoading = False Then
            If NoEvents = False Then
                If InEdit = False Then
                    GoIntoEdit()
                End If
            End If
        End If
    End Sub

    Private Sub CAMtxtMailingCity_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CAMtxtMailingCity.TextChanged
        If SubFormLoading = False Then
            If NoEvents = False Then
                If InEdit = False Then
                    GoIntoEdit()
                End If
            End If
        End If
    End Sub

    Private Sub CAMtxtMailingState_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CAMtxtMailingState.TextChanged
        If SubFormLoading = False Then
            If NoEvents = False Then
                If InEdit = False Then
                    GoIntoEdit()
                End If
            End If
        End If
    End Sub

    Private Sub CAMtxtMailingZip_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CAMtxtMailingZip.TextChanged
        If SubFormLoading = False Then
            If NoEvents = False Then
                If InEdit = False Then
                    GoIntoEdit()
                End If
            End If
        End If
    End Sub

    Private Sub CAMtxtPhysicalAddress_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CAMtxtPhysicalAddress.TextChanged
        If SubFormLoading = False Then
            If NoEvents = False Then
                If InEdit = False Then
                    GoIntoEdit()
                End If
            End If
        End If
    End Sub

    Private Sub CAMtxtPhysicalCity_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CAMtxtPhysicalCity.TextChanged
        If SubFormLoading = False Then
            If NoEvents = False Then
                If InEdit = False Then
                    GoIntoEdit()
                End If
            End If
        End If
    End Sub

    Private Sub CAMtxtPhysicalState_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CAMtxtPhysicalState.TextChanged
        If SubFormLoading = False Then
            If NoEvents = False Then
                If InEdit = False Then
                    GoIntoEdit()
                End If
            End If
        End If
    End Sub

    Private Sub CAMtxtPhysicalZip_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CAMtxtPhysicalZip.TextChanged
        If SubFormLoading = False Then
            If NoEvents = False Then
                If InEdit = False Then
                    GoIntoEdit()
                End If
            End If
        End If
    End Sub

    Private Sub CAMtxtPhone_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CAMtxtPhone.TextChanged
        If SubFormLoading = False Then
            If NoEvents = False Then
                If InEdit = False Then
                    GoIntoEdit()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Customer name edits start edit mode the same way; mnuSave later refuses to save if this box
    ''' is left empty.
    ''' </summary>
    Private Sub CAMtxtCustomerName_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CAMtxtCustomerName.TextChanged
        If SubFormLoading = False Then
            If NoEvents = False Then
                If InEdit = False Then
                    GoIntoEdit()
                End If
            End If
        End If
    End Sub

    Private Sub CAMtxtBillingAddress_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CAMtxtBillingAddress.TextChanged
        If SubFormLoading = False Then
            If NoEvents = False Then
                If InEdit = False Then
                    GoIntoEdit()
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Billing city follows the same pattern as the other detail fields and has no check of its own
    ''' at save time.
    ''' </summary>
    Private Sub CAMtxtBillingCity_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CAMtxtBillingCity.TextChanged
        If SubFormLoading = False Then
            If NoEvents = False Then
                If InEdit = False Then
                    GoIntoEdit()
                End If
            End If
        End If
    End Sub


End Class
