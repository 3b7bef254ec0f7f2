Imports System
Imports System.IO
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Collections
Imports System.Text '022
Imports System.ComponentModel '022
Imports Telerik.Pdf '044

Partial Public Class CustomerAccountManager
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    Private Sub CAMbtnExecute_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CAMbtnExecute.Click

        Dim ProceedBit As Boolean = False 'Assume
        Dim al As New System.Text.StringBuilder
        'Check filter and filtering criteria
        If CAMcboFilterList.Text = "-" Then Exit Sub
        ' A blank choice or the "-" separator means no filter was picked. The search exits without
        ' a message.
        If CAMcboFilterList.Text = "" Then Exit Sub

        If CAMcboFilterList.Text = "NO FILTER" Then
            ProceedBit = True
        Else '028
            ' Every filter except NO FILTER needs criteria. An empty box stops the search with a
            ' message.
            If CAMtxtFilterCriteria.Text <> "" Then
                ProceedBit = True
            Else
                ProceedBit = False
                MsgBox("Please enter the filter criteria", 0, "Missing Filter Criteria")
            End If
        End If

        If ProceedBit Then

            'Set the correct SQL Command Text
            '003 Added sorting by Billing Name
            '082 corrected the "Adjuster" field to Name instead of ID
            al.Insert(0, "SELECT " & SQL_BillingFields() & " FROM tbl_BILLING")

            If Not CAMchkShowInactive.Checked Then
                ' SQL stores INACTIVE as a number, so it tests against 0. MDE and any unknown type
                ' use the Boolean literal False.
                Select Case SQL_DatabaseType
                    Case "MDE"
                        al.Append(" WHERE (INACTIVE = False)")
                    Case "SQL"
                        al.Append(" WHERE (INACTIVE = 0)")
                    Case Else
                        al.Append(" WHERE (INACTIVE = False)")
                End Select

                ' The inactive clause already opened the WHERE, so the filter joins with AND. The
                ' branch below must start its own WHERE.
                If CAMcboFilterList.Text <> "NO FILTER" Then
                    al.Append(" AND ")
                    al.Append(FilterSQL(CAMcboFilterList.Text))
                    al.Append(SQLStringPrepSQL(CAMtxtFilterCriteria.Text))
                    ' The closing "%'" only balances the SQL if the text from FilterSQL leaves a
                    ' quoted pattern open, so the criteria always ends with a trailing wildcard.
                    al.Append("%'") '028
                End If
            Else
                If CAMcboFilterList.Text <> "NO FILTER" Then
                    al.Append(" WHERE ")
                    al.Append(FilterSQL(CAMcboFilterList.Text))
                    al.Append(SQLStringPrepSQL(CAMtxtFilterCriteria.Text))
                    al.Append("%'") '028
                End If
            End If

            al.Append(" ORDER BY BILLING_NAME")
            ' The query text is set before the reload so that ReloadDataSet uses it.
            OleDbSelectCommand1.CommandText() = al.ToString

            ' NoEvents is only switched back off when this method switched it on, so a caller that
            ' already holds it keeps it held after the reload.
            If NoEvents Then
                ReloadDataSet(True) '011
            Else
                NoEvents = True
                ReloadDataSet(True) '011
                NoEvents = False
            End If

            ' The combo and list are refreshed only when the reload did not hit a lock. Otherwise
            ' they keep showing the previous result.
            If DBLockedProceed Then
                'Fill the Combo Box
                ComboSelect()
                FillListView()
            End If
        End If
    End Sub

    Private Sub CAMbtnAutoAccount_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        'Automatically generates the Account Number for a new Customer Account
        'The format is assumed to be YYMMDDHHMM
        'LIMITATION: Cannot add a new Customer within the same minute, otherwise,
        '   duplicate Billing Codes will be generated, and therefore duplicate tows
        '012 - renamed the sub to better reflect what it does
        Dim Working As New System.Text.StringBuilder
        ' Now is read once so all five parts come from the same instant. That gives ten digits:
        ' two-digit year, month, day, 24-hour hour and minute. A time of 9:05 contributes "0905".
        Dim WorkingTime As DateTime = Now
        Working.Insert(0, Format(WorkingTime, "yy"))
        Working.Append(Format(WorkingTime, "MM"))
        Working.Append(Format(WorkingTime, "dd"))
        Working.Append(Format(WorkingTime, "HH"))
        Working.Append(Format(WorkingTime, "mm"))
        CAMtxtAccountNumber.Text() = Working.ToString
    End Sub

    Private Sub CAMbtnCopyMailing_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CAMbtnCopyMailing.Click
        'Copies the contents of the Physical Address Fields to the Mailing Address Fields
        CAMtxtMailingAddress.Text = CAMtxtPhysicalAddress.Text
        ' The copy always overwrites, so empty physical fields blank out the mailing fields.
        CAMtxtMailingCity.Text = CAMtxtPhysicalCity.Text
        CAMtxtMailingState.Text = CAMtxtPhysicalState.Text
        CAMtxtMailingZip.Text = CAMtxtPhysicalZip.Text
    End Sub

    Private Sub CAMbtnCopyBilling_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CAMbtnCopyBilling.Click
        'Copies the contents of the Physical Address Fields to the Billing Address Fields
        CAMtxtBillingAddress.Text = CAMtxtPhysicalAddress.Text
        ' The copy always overwrites, so empty physical fields blank out the billing fields.
        CAMtxtBillingCity.Text = CAMtxtPhysicalCity.Text
        CAMtxtBillingState.Text = CAMtxtPhysicalState.Text
        CAMtxtBillingZip.Text = CAMtxtPhysicalZip.Text
    End Sub

    Private Sub CAMbtnDetails_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CAMbtnDetails.Click

        'Changed for 011 - Implemented the NoEvents flags

        If CAMlvwSummary.SelectedItems.Count = 0 Then
            MsgBox("Please select a customer to view", 0, "No Customer Selected")
            Exit Sub
        End If

        ' NoEvents is set and cleared unconditionally here. Unlike the reload pattern, it ends
        ' False even if a caller had set it.
        NoEvents = True

        'Set Details Key Dataset Dim            
        CAMIPInvoice = SQLStringPrepSQL(Me.CAMlvwSummary.SelectedItems(0).Text)
        CAMLFInvoice = SQLStringPrepSQL(Me.CAMlvwSummary.SelectedItems(0).Text)

        'Set the new dataset
        OleDbSelectCommand1.CommandText() = "SELECT " & SQL_BillingFields() & " FROM tbl_BILLING WHERE BILLING_CODE = '" & SQLStringPrepSQL(Me.CAMlvwSummary.SelectedItems(0).Text) & "' ORDER BY BILLING_NAME"

        'Fill the Customer Account Fields
        LoadSubDataSet()

        ' IP_TYPE 'CAM' limits the contacts to this screen's agents. The same billing code used by
        ' other screens is filtered out.
        OleDbSelectCommand2.CommandText = "SELECT IP_ADDRESS, IP_CITY, IP_ID, IP_NAME, IP_NOTES, IP_PHONE, IP_STATE, IP_TYPE, IP_ZIP, IP_INVOICE_NUMBER FROM tbl_INTERESTED_PARTIES WHERE IP_INVOICE_NUMBER = '" & CAMIPInvoice & "' AND IP_TYPE = 'CAM'"
        'Fill the Contact List View
        FillIPListView()

        'changes for 004 - load Linked Files List
        OleDbSelectCommand3.CommandText = "SELECT LINKED_FILE_ID, LINKED_FILE_INVOICE_NUMBER, LINKED_FILE_LOCATION, LINKED_FILE_NAME, LINKED_FILE_TYPE FROM tbl_LINKED_FILES WHERE LINKED_FILE_INVOICE_NUMBER = '" & CAMLFInvoice & "' AND LINKED_FILE_TYPE = 'CAM'"
        'Fill the Linked File List View
        FillFileListView()

        'End of changes for 004              

        InitCompanyName = CAMlvwSummary.SelectedItems(0).SubItems(1).Text
        'Go to the details tab
        TabControl1.SelectedIndex() = 1
        ' The company name was taken from the second column of the selected row, so that column
        ' must hold the name.
        NoEvents = False

    End Sub

    Private Sub CAMbtnAddNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CAMbtnAddNew.Click
        'Adds a New Customer Account

        'a. Assign an Account Number
        '002 Error proofed to check if Account Code/Number already exists.
        '003 Removed usage of datagrid
        '011 Implemented the NoEvents

        'Get the Account code.
        Dim TempCode As String = InputBox("Please enter an Account Code or Number", "New Customer Account")
        Dim CountCheck As Integer

        ' InputBox returns an empty string when cancelled, so Cancel and a blank entry both end
        ' here.
        If TempCode = "" Then
            MsgBox("Account Code or Number Required", 0, "Missing Account Code")
            Exit Sub
        Else
            'Set Details Key Dataset Dim
            CAMIPInvoice = SQLStringPrepSQL(TempCode)
            CAMLFInvoice = SQLStringPrepSQL(TempCode)

            'Set the new dataset
            OleDbSelectCommand1.CommandText() = "SELECT " & SQL_BillingFields() & " FROM tbl_BILLING WHERE (BILLING_CODE = '" & SQLStringPrepSQL(TempCode) & "') ORDER BY BILLING_NAME"
            'Fill the Customer Account Fields

            If NoEvents Then
                ReloadDataSet(False) '011
            Else
                NoEvents = True
                ReloadDataSet(False) '011
                NoEvents = False
            End If

            ' Any row loaded for this code means the account exists. The form then opens that
            ' account instead of adding a duplicate.
            CountCheck = Me.BindingContext(DS_tbl_BILLING2, "tbl_BILLING").Count
            If CountCheck > 0 Then
                MsgBox("This Account Code/Number already exists.", 0, "Account Code Already Exists")
                ExitEdit() '042
                ' An empty label is treated as active. Any other text must convert to Boolean, or
                ' CType throws.
                If CAMlblInactiveData.Text = "" Then
                    CAMchkInactive.Checked = False '023
                Else
                    CAMchkInactive.Checked = CType(CAMlblInactiveData.Text, Boolean)
                End If

                OleDbSelectCommand2.CommandText = "SELECT IP_ADDRESS, IP_CITY, IP_ID, IP_NAME, IP_NOTES, IP_PHONE, IP_STATE, IP_TYPE, IP_ZIP, IP_INVOICE_NUMBER FROM tbl_INTERESTED_PARTIES WHERE IP_INVOICE_NUMBER = '" & CAMIPInvoice & "' AND IP_TYPE = 'CAM'"
                'Fill the Contact List View
                FillIPListView()

                OleDbSelectCommand3.CommandText = "SELECT LINKED_FILE_ID, LINKED_FILE_INVOICE_NUMBER, LINKED_FILE_LOCATION, LINKED_FILE_NAME, LINKED_FILE_TYPE FROM tbl_LINKED_FILES WHERE LINKED_FILE_INVOICE_NUMBER = '" & CAMLFInvoice & "' AND LINKED_FILE_TYPE = 'CAM'"
                'Fill the Linked File List View
                FillFileListView()

                InitCompanyName = CAMtxtCustomerName.Text
                'Go to the details tab
                TabControl1.SelectedIndex() = 1

                Exit Sub
            Else
                Try
                    OleDbSelectCommand2.CommandText = "SELECT IP_ADDRESS, IP_CITY, IP_ID, IP_NAME, IP_NOTES, IP_PHONE, IP_STATE, IP_TYPE, IP_ZIP, IP_INVOICE_NUMBER FROM tbl_INTERESTED_PARTIES WHERE IP_INVOICE_NUMBER = '" & CAMIPInvoice & "' AND IP_TYPE = 'CAM'"
                    'Fill the Contact List View
                    FillIPListView()

                    OleDbSelectCommand3.CommandText = "SELECT LINKED_FILE_ID, LINKED_FILE_INVOICE_NUMBER, LINKED_FILE_LOCATION, LINKED_FILE_NAME, LINKED_FILE_TYPE FROM tbl_LINKED_FILES WHERE LINKED_FILE_INVOICE_NUMBER = '" & CAMLFInvoice & "' AND LINKED_FILE_TYPE = 'CAM'"
                    'Fill the Linked File List View
                    FillFileListView()

                    ' Pending edits are committed before AddNew so they are not lost. AddNew then
                    ' moves the binding position to the blank row, so the text boxes show it.
                    Me.BindingContext(DS_tbl_BILLING2, "tbl_BILLING").EndCurrentEdit()
                    Me.BindingContext(DS_tbl_BILLING2, "tbl_BILLING").AddNew()
                    GoIntoEdit() '042

                    ' The code is set only after AddNew, so it lands in the new row and not in the
                    ' row that was current before.
                    CAMtxtAccountNumber.Text = TempCode

                    ' On a new account this captures the name shown in the freshly added row.
                    InitCompanyName = CAMtxtCustomerName.Text
                Catch ex As Exception
                    'Log the error
                    AppendSB(Me.Name.ToString & ": CAM AddNew")
                    AppendSB("Message: " & ex.Message)
                    AppendSB("Stack: " & ex.StackTrace)
                    LogGSB() 'required since logging is not done later
                    'and just show the error message

                    ProcessingPause = True 'only 1 can launch a message box, this one or the progress splash, am using splash because its uptop
                    SplashPause = True
                    MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, 0, Me.Text.ToString & " Error")
                    SplashPause = False
                    ProcessingPause = False
                End Try
            End If
        End If

    End Sub

    Private Sub CAMbtnApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CAMbtnApply.Click
        'Accepts entry of the process
        'OK at DBLocked check was changed for 008 - now checks for  DBLockedProceed
        'It used to check for DBLocked only on saving data sets for datasets 2 & 3, dataset 1 is not checked because
        'if dataset 1 is a DBLock, then the rest will also be a DBLock
        '036 Added Updating of IP and LINKED FILES when performing Bulk Edits

        'This is the case of Accept
        '      1. Update Billing Dataset
        '      2. If Successful, Check If in Edit Mode
        '         a. If Not In Edit Mode, Update Billing Interested Parties Dataset
        '         If Not Successful Update of Interested Parties Dataset, Undo All Changes Made Today
        '      4. Update Linked Files Dataset
        '         If Not Successful Update of Linked Files Dataset, Undo All Changes Made Today

        'Entry point: SAVE only from the main form when NOT in edit mode
        '   If SQL, retrieve ALL from the tables = NO WHERE filters (so we add all inactive)

        'START OF CODE ------------------------------------------------------------------------------------------------------------------

        Dim TaskFailed As Integer
        Dim FormClose As Boolean = True '034

        ' Outside edit mode Apply saves and closes the form. In edit mode it validates, saves,
        ' reloads the list and stays open.
        If Not InEdit Then '017
            WorkingBit = True '043
            ' XProcessCount counts nested processing. Only the first entry starts the splash.
            ' Later entries just raise the count.
            XProcessCount += 1
            Dim x As New ClassXProcessing(10)
            If Not XProcessCount > 1 Then
                XProcessCount = 1
                SplashProgressMax = 100
                SplashProgress = 1
                x.Start()
            End If

            SplashProgress = 30
            'Save the dataset
            SaveDataset(TaskFailed)

            '#1 - Update main dataset
            SplashProgress = 90
            ' A successful save needs nothing more here, and FormClose stays True, so the form
            ' closes.
            If DBLockedProceed Then '##

            Else
                FormClose = False
                ' TaskFailed is 1 for a lock, 2 for a duplicate and 3 for any other error. Any
                ' other value falls through with nothing logged and the form left open.
                Select Case TaskFailed
                    Case 1
                        ProcessingPause = True
                        MsgBox("A Database Lock was Encountered While Updating the Database, Database Updates may NOT have been Saved.", 0, "Update Database Failed")
                        ProcessingPause = False
                        AppendSB("Load Dataset Failed - DBLock")
                    Case 2
                        AppendSB("Load Dataset Failed - Duplicate Record")
                        ' On a duplicate, focus goes to the customer name so it can be corrected.
                        CAMtxtCustomerName.Focus()
                    Case 3
                        AppendSB("Load Dataset Failed - Other Error")
                End Select
            End If
            LogGSB() '015
            ' Only the last one out clears WorkingBit. Inner exits leave the splash to the outer
            ' caller.
            XProcessCount -= 1
            If Not XProcessCount > 0 Then
                XProcessCount = 0
                WorkingBit = False
                x = Nothing
                GC.Collect()
            End If

            If FormClose Then
                Me.Close()
            End If
        Else

            'Check 1 - account number
            Dim p As Boolean = True

            ' Both checks always run, so a blank code and a blank name each show their own message
            ' before the save is skipped.
            If CAMtxtAccountNumber.Text = "" Then
                p = False
                MsgBox("Account Code cannot be blank", 0, "Blank Account Code")
            End If

            'Check 2 - customer 
            If CAMtxtCustomerName.Text = "" Then
                p = False
                MsgBox("Customer Name cannot be blank", 0, "Blank Customer Name")
            End If

            If p Then
                'Continue with update only if p is true
                '#1 - Update main dataset
                WorkingBit = True '043
                XProcessCount += 1
                Dim x As New ClassXProcessing(10)
                If Not XProcessCount > 1 Then
                    XProcessCount = 1
                    SplashProgressMax = 100
                    SplashProgress = 1
                    x.Start()
                End If

                SplashProgress = 30
                'Save the dataset
                SaveDataset(TaskFailed)

                '#1 - Update main dataset
                SplashProgress = 90
                If DBLockedProceed Then
                    '###
                    Select Case SQL_DatabaseType
                        Case "MDE"
                            ' All three branches build the same text. Only the inactive clause
                            ' below differs by database type.
                            DA_tbl_BILLING.SelectCommand.CommandText = "SELECT " & SQL_BillingFields() & " FROM tbl_BILLING"
                        Case "SQL"
                            DA_tbl_BILLING.SelectCommand.CommandText = "SELECT " & SQL_BillingFields() & " FROM tbl_BILLING"
                        Case Else
                            DA_tbl_BILLING.SelectCommand.CommandText = "SELECT " & SQL_BillingFields() & " FROM tbl_BILLING"
                    End Select


                    ' After a save the list is rebuilt with the inactive rule only. The text
                    ' filter from Execute is not reapplied.
                    If Not CAMchkShowInactive.Checked Then
                        Select Case SQL_DatabaseType
                            Case "MDE"
                                DA_tbl_BILLING.SelectCommand.CommandText &= " WHERE (INACTIVE = False)"
                            Case "SQL"
                                DA_tbl_BILLING.SelectCommand.CommandText &= " WHERE (INACTIVE = 0)"
                            Case Else
                                DA_tbl_BILLING.SelectCommand.CommandText &= " WHERE (INACTIVE = False)"
                        End Select
                    Else
                        '007 - No need for where per se, since SQL is just selecting EVERYTHING
                    End If

                    DA_tbl_BILLING.SelectCommand.CommandText &= " ORDER BY BILLING_NAME"

                    If NoEvents Then
                        ReloadDataSet(True) '011
                    Else
                        NoEvents = True
                        ReloadDataSet(True) '011
                        NoEvents = False
                    End If

                    If DBLockedProceed Then
                        'Fill the Combo Box
                        ComboSelect()
                        FillListView()
                    Else
                        'Handle Error 1
                        ProcessingPause = True
                        MsgBox("A Database Lock was Encountered While Accessing the Database.", 0, "Database Access Failed")
                        ProcessingPause = False
                        AppendSB("Load Dataset Failed")

                    End If

                    ' Edit mode is left only after a successful save. On failure the form stays in
                    ' edit mode with the entered data.
                    ExitEdit() '042
                Else
                    ' This only marks failure. In edit mode the form is never closed from this
                    ' branch.
                    FormClose = False
                    'Handle Error 2
                    Select Case TaskFailed
                        Case 1
                            ProcessingPause = True
                            MsgBox("A Database Lock was Encountered While Updating the Database, Database Updates may NOT have been Saved.", 0, "Update Database Failed")
                            ProcessingPause = False
                            AppendSB("Load Dataset Failed - DBLock")
                        Case 2
                            AppendSB("Load Dataset Failed - Duplicate Record")
                            CAMtxtCustomerName.Focus()
                        Case 3
                            AppendSB("Load Dataset Failed - Other Error")
                    End Select
                End If
                LogGSB() '015
                XProcessCount -= 1
                If Not XProcessCount > 0 Then
                    XProcessCount = 0
                    WorkingBit = False
                    x = Nothing
                    GC.Collect()
                End If

            End If
        End If

        'END OF CODE -------------------------------------------------------------------------------------------------------------------
    End Sub

    Private Sub CAMbtnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CAMbtnCancel.Click
        'Cancels the process of entry or exits the process

        If InEdit Then
            ' Clear empties the details dataset, so the later RejectChanges has no rows left to
            ' restore.
            Me.DS_tbl_BILLING2.Clear()
            Me.DS_tbl_BILLING2.RejectChanges()
            ExitEdit() '042
        Else
            ' Pending changes in both datasets are discarded before closing, so nothing unsaved
            ' stays in them.
            Me.DS_tbl_BILLING2.RejectChanges()
            Me.DS_tbl_BILLING1.RejectChanges()
            Me.Close()
        End If
    End Sub

    Private Sub CAMbtnAgentAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CAMbtnAgentAdd.Click
        'Adds an authorized Agent
        If CAMtxtAccountNumber.Text = "" Then
            MsgBox("An Account Number is required before adding any Authorized Agents", 0, "Account Number Required")
        Else
            ' RowID and IPType are set before ShowDialog, so they hold these values for as long as
            ' the dialog is open.
            RowID = CAMIPInvoice
            IPType = "CAM"
            Dim IPTemp As New IPAdd
            IPTemp.ShowDialog(Me)
            'Fill the Contact List View
            OleDbSelectCommand2.CommandText = "SELECT IP_ADDRESS, IP_CITY, IP_ID, IP_NAME, IP_NOTES, IP_PHONE, IP_STATE, IP_TYPE, IP_ZIP, IP_INVOICE_NUMBER FROM tbl_INTERESTED_PARTIES WHERE IP_INVOICE_NUMBER = '" & CAMIPInvoice & "' AND IP_TYPE = 'CAM'"
            ' The contact list is reloaded once the modal dialog returns, whatever the user did in
            ' it.
            FillIPListView()
        End If
    End Sub

    Private Sub CAMbtnAgentEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CAMbtnAgentEdit.Click
        'Edits an Interested party
        If CAMlvwIP.SelectedItems.Count = 0 Then
            MsgBox("Please select an item to edit", 0, "No contact selected")
            Exit Sub
        End If

        IPType = "CAM"
        ' For edit and delete, RowID is the first column of the selected contact, not the account
        ' key.
        RowID = CAMlvwIP.SelectedItems(0).Text
        Dim IPTemp As New IPEdit
        IPTemp.ShowDialog(Me)
        'Fill the Contact List View
        OleDbSelectCommand2.CommandText = "SELECT IP_ADDRESS, IP_CITY, IP_ID, IP_NAME, IP_NOTES, IP_PHONE, IP_STATE, IP_TYPE, IP_ZIP, IP_INVOICE_NUMBER FROM tbl_INTERESTED_PARTIES WHERE IP_INVOICE_NUMBER = '" & CAMIPInvoice & "' AND IP_TYPE = 'CAM'"
        FillIPListView()
    End Sub

    Private Sub CAMbtnAgentDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CAMbtnAgentDelete.Click
        'Deletes an Interested party
        If CAMlvwIP.SelectedItems.Count = 0 Then
            MsgBox("Please select an item to edit", 0, "No contact selected")
            Exit Sub
        End If

        IPType = "CAM"
        RowID = CAMlvwIP.SelectedItems(0).Text
        Dim IPTemp As New IPDelete
        IPTemp.ShowDialog(Me)
        'Fill the Contact List View
        OleDbSelectCommand2.CommandText = "SELECT IP_ADDRESS, IP_CITY, IP_ID, IP_NAME, IP_NOTES, IP_PHONE, IP_STATE, IP_TYPE, IP_ZIP, IP_INVOICE_NUMBER FROM tbl_INTERESTED_PARTIES WHERE IP_INVOICE_NUMBER = '" & CAMIPInvoice & "' AND IP_TYPE = 'CAM'"
        FillIPListView()
    End Sub


#End Region
End Class
