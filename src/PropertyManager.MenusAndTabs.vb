Imports System.IO
Imports System.Text


Partial Public Class PropertyManager
    Inherits System.Windows.Forms.Form

#Region "vb File Menu Code"
    'Start of vb code in the File Menu of the Property Screen

    '*************************************************************************
    'SUB: Save Toolstrip item, handles mnuSave.Click
    '
    'PURPOSE: Save items using data from the form, This sub handles saving a 
    'new or edited record from the database.
    '*************************************************************************
    Private Sub mnuSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSave.Click
        ' SaveDataset reports its failure kind here: 1 for a lock, 2 for a duplicate record, 3 for
        ' another error. Any other value, including the initial 0, shows nothing and logs nothing.
        Dim ErrorStep As Integer

        'Save the data to the database

        'If WE ARE NOT in a situation where we are changing anything, don't process the save
        If TowAdminGlobal.InEdit = False Then
            Dim TFlag As Boolean = True
            'Turn on the working bit
            TowAdminGlobal.WorkingBit = True
            'increment the work counter
            TowAdminGlobal.XProcessCount = TowAdminGlobal.XProcessCount + 1
            ' XProcessCount is shared by every long-running action. Only the first one in (count
            ' at or below 1) starts the indicator. Only the last one out (count back to 0) stops
            ' it. Nested calls just move the count.
            Dim thread As New ClassXProcessing(10)
            ' A count at or below 1 here is forced to exactly 1, which repairs any earlier
            ' underflow.
            If TowAdminGlobal.XProcessCount <= 1 Then
                'reset the work counter
                TowAdminGlobal.XProcessCount = 1
                'Start the activity indicator
                TowAdminGlobal.SplashProgressMax = 100
                ' Progress is reported out of 100: 1 on start, 30 before the save, 90 after it.
                TowAdminGlobal.SplashProgress = 1
                thread.Start()
            End If

            TowAdminGlobal.SplashProgress = 30
            SaveDataset(ErrorStep)
            TowAdminGlobal.SplashProgress = 90

            'validate the database lock worked before proceeding
            If TowAdminGlobal.DBLockedProceed Then
                'if the save was OK then no processing in necisary
            Else
                'Query Failed
                TFlag = False
                ' Only a lock shows a message box. A duplicate only logs and returns focus to the
                ' property name, and any other error only logs.
                If ErrorStep = 1 Then
                    'Display a message to indicate the saved data may not have been properly saved. Database was locked  when attempting to update the record
                    TowAdminGlobal.ProcessingPause = True
                    MsgBox("A Database Lock was Encountered While Updating the Database, Database Updates may NOT have been Saved.", MsgBoxStyle.OkOnly, "Update Database Failed")
                    TowAdminGlobal.ProcessingPause = False
                    TowAdminGlobal.AppendSB("Load Dataset Failed - DBLock")
                ElseIf ErrorStep = 2 Then
                    TowAdminGlobal.AppendSB("Load Dataset Failed - Duplicate Record")
                    PAMtxtPropertyName.Focus()
                ElseIf ErrorStep = 3 Then
                    TowAdminGlobal.AppendSB("Load Dataset Failed - Other Error")
                End If
            End If
            ' Log both on success and on failure, after the AppendSB lines above.
            TowAdminGlobal.LogGSB()
            'decrement the work counter
            TowAdminGlobal.XProcessCount = TowAdminGlobal.XProcessCount - 1
            ' Clamp at 0 so an unmatched decrement never leaves a negative count for the next
            ' caller.
            If TowAdminGlobal.XProcessCount <= 0 Then
                'reset the work counter
                TowAdminGlobal.XProcessCount = 0
                'Stop the activity indicator
                TowAdminGlobal.WorkingBit = False
                ' The indicator is stopped through WorkingBit, not through the thread object;
                ' clearing this local only drops this method's reference.
                thread = Nothing
                GC.Collect()
            End If
            If TFlag Then
            End If

        Else
            Dim TFlag As Boolean = True

            'VALIDATIONS before EXIT EDIT
            'Validate that there is a Property Code
            If PAMtxtAccountNumber.Text = "" Then
                TFlag = False
                MsgBox("Account Code cannot be blank", MsgBoxStyle.OkOnly, "Blank Account Code")
            End If

            'Validate that there is a Property Name
            If PAMtxtPropertyName.Text = "" Then
                TFlag = False
                MsgBox("Property Name cannot be blank", MsgBoxStyle.OkOnly, "Blank Property Name")
            End If

            ' The form stays in edit mode when either check fails, because ExitEdit is reached
            ' only through a successful save.
            If TFlag Then
                'Turn on the working bit
                TowAdminGlobal.WorkingBit = True
                'increment the work counter
                TowAdminGlobal.XProcessCount = TowAdminGlobal.XProcessCount + 1
                Dim thread As New ClassXProcessing(10)
                If TowAdminGlobal.XProcessCount <= 1 Then
                    'reset the work counter
                    TowAdminGlobal.XProcessCount = 1
                    'Start the activity indicator
                    TowAdminGlobal.SplashProgressMax = 100
                    TowAdminGlobal.SplashProgress = 1
                    thread.Start()
                End If

                TowAdminGlobal.SplashProgress = 30
                SaveDataset(ErrorStep)
                TowAdminGlobal.SplashProgress = 90

                'validate the database lock worked before proceeding
                If TowAdminGlobal.DBLockedProceed Then
                    'OK Query
                    'the save database lock checks, and queries passed. Good to proceed with Exit Edit

                    Select Case TowAdminGlobal.SQL_DatabaseType
                        ' Only active accounts are listed. Access (MDE) compares the flag to
                        ' False, SQL Server compares the bit column to 0, and any other type uses
                        ' the Access form. OleDbSelectCommand1 is shared, so the text must be set
                        ' before ReloadDataSet.
                        Case "MDE"
                            OleDbSelectCommand1.CommandText = "SELECT " & FieldList_tbl_PROPERTY() & " FROM tbl_PROPERTY WHERE (PROPERTY_INACTIVE = False)"
                        Case "SQL"
                            OleDbSelectCommand1.CommandText = "SELECT " & FieldList_tbl_PROPERTY() & " FROM tbl_PROPERTY WHERE (PROPERTY_INACTIVE = 0)"
                        Case Else
                            OleDbSelectCommand1.CommandText = "SELECT " & FieldList_tbl_PROPERTY() & " FROM tbl_PROPERTY WHERE (PROPERTY_INACTIVE = False)"
                    End Select

                    ' Keep whatever NoEvents the caller had. If it was already True, leave it set.
                    ' Otherwise raise it only around the reload, so a caller's suppression is
                    ' never cleared here.
                    If NoEvents Then
                        ReloadDataSet(True)
                    Else
                        NoEvents = True
                        ReloadDataSet(True)
                        NoEvents = False
                    End If
                    ' Check DBLockedProceed again because ReloadDataSet runs after the save check
                    ' and can hit its own lock. The edit is exited in either case, since the save
                    ' itself already succeeded.
                    If TowAdminGlobal.DBLockedProceed Then
                        If NoEvents Then
                            ComboSelect()
                        Else
                            NoEvents = True
                            ComboSelect()
                            NoEvents = False
                        End If

                        'Refresh the Listview
                        FillListView()
                    Else
                        'Display a message to indicate the record couldn't be refreshed becuase the database was locked 
                        TowAdminGlobal.ProcessingPause = True
                        MsgBox("A Database Lock was Encountered While Accessing the Database.", MsgBoxStyle.OkOnly, "Database Access Failed")
                        TowAdminGlobal.ProcessingPause = False
                        TowAdminGlobal.AppendSB("Load Dataset Failed")
                    End If

                    'Toggle out of edit mode
                    ExitEdit()
                Else
                    'Query Failed
                    TFlag = False
                    If ErrorStep = 1 Then
                        'Display a message to indicate the saved data may not have been properly saved. Database was locked  when attempting to update the record
                        TowAdminGlobal.ProcessingPause = True
                        MsgBox("A Database Lock was Encountered While Updating the Database, Database Updates may NOT have been Saved.", MsgBoxStyle.OkOnly, "Update Database Failed")
                        TowAdminGlobal.ProcessingPause = False
                        TowAdminGlobal.AppendSB("Load Dataset Failed - DBLock")
                    ElseIf ErrorStep = 2 Then
                        TowAdminGlobal.AppendSB("Load Dataset Failed - Duplicate Record")
                        PAMtxtPropertyName.Focus()
                    ElseIf ErrorStep = 3 Then
                        TowAdminGlobal.AppendSB("Load Dataset Failed - Other Error")
                    End If
                End If
                TowAdminGlobal.LogGSB()
                'decrement the work counter
                TowAdminGlobal.XProcessCount = TowAdminGlobal.XProcessCount - 1
                If TowAdminGlobal.XProcessCount <= 0 Then
                    'reset the work counter
                    TowAdminGlobal.XProcessCount = 0
                    'Stop the activity indicator
                    TowAdminGlobal.WorkingBit = False
                    thread = Nothing
                    GC.Collect()
                End If
            End If
        End If

    End Sub

    '*************************************************************************
    'SUB: Delete Toolstrip item, handles mnuDelete.Click
    '
    'PURPOSE: Delete items.
    '*************************************************************************
    Private Sub mnuDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDelete.Click
        'Set a state variable so no Events are fired while executing modififed control data
        NoEvents = True

        'If nothing is selected then warn the user
        If PAMlvwSummary.SelectedItems.Count = 0 Then
            MsgBox("Please select an item to delete", , "No Property Selected")
        Else
            'Prompt the user to confirm the delete action
            If MsgBox("ARE YOU CERTAIN YOU WANT TO DELETE THIS ACCOUNT: " & PAMlvwSummary.SelectedItems(0).SubItems(1).Text, MsgBoxStyle.YesNo, "Delete Property Account") = MsgBoxResult.Yes Then
                'If the user confirms then load the record and physically remove it
                'LOAD AND DELETE
                OleDbSelectCommand1.CommandText = "SELECT " & FieldList_tbl_PROPERTY() & " FROM tbl_PROPERTY WHERE PROPERTY_ACCOUNT_NUMBER = '" & SQLStringPrepSQL(PAMlvwSummary.SelectedItems(0).Text) & "'"
                ' The listview item's Text is the account number and SubItems(1) is the name shown
                ' in the prompt. The lookup goes by account number.
                LoadSubDataSet()

                'Remove the record and save to the database
                'Note the Listview uses the Account Number as the key
                If Me.BindingContext.Item(DS_tbl_PROPERTY2, "tbl_PROPERTY").Count > 0 Then
                    ' If no row came back, nothing is removed or saved, but the list is still
                    ' reloaded below.
                    Me.BindingContext.Item(DS_tbl_PROPERTY2, "tbl_PROPERTY").RemoveAt(Me.BindingContext.Item(DS_tbl_PROPERTY2, "tbl_PROPERTY").Position)

                    Save_tbl_PROPERTY()
                End If
            End If

            ' The reload runs whether the user answered Yes or No.
            Select Case TowAdminGlobal.SQL_DatabaseType
                Case "MDE"
                    OleDbSelectCommand1.CommandText = "SELECT " & FieldList_tbl_PROPERTY() & " FROM tbl_PROPERTY WHERE (PROPERTY_INACTIVE = False)"
                Case "SQL"
                    OleDbSelectCommand1.CommandText = "SELECT " & FieldList_tbl_PROPERTY() & " FROM tbl_PROPERTY WHERE (PROPERTY_INACTIVE = 0)"
                Case Else
                    OleDbSelectCommand1.CommandText = "SELECT " & FieldList_tbl_PROPERTY() & " FROM tbl_PROPERTY WHERE (PROPERTY_INACTIVE = False)"
            End Select

            ReloadDataSet(True)

            FillListView()

            ' Go back to the summary tab, since the deleted record may have been open in the
            ' details.
            TabControl1.SelectedIndex = 0

        End If

        'Return NoEvents to the original value
        NoEvents = False

    End Sub

    '*************************************************************************
    'SUB: Close Toolstrip item, handles mnuClose.Click
    '
    'PURPOSE: Close tab.
    '*************************************************************************
    Private Sub mnuClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuClose.Click
        If TowAdminGlobal.InEdit Then
            'reject the changes

            DS_tbl_PROPERTY2.Clear()
            ' In edit, clearing and then rejecting discards the pending detail record. The form
            ' stays open and only leaves edit mode.
            DS_tbl_PROPERTY2.RejectChanges()
            ExitEdit()
        Else
            DS_tbl_PROPERTY2.RejectChanges()
            DS_tbl_PROPERTY1.RejectChanges()
            ' The close itself is not done in this handler; it is left to Timer2, started 100 ms
            ' out.
            GlobalInt = 19
            GlobalBool = False
            Timer2.Interval = 100
            Timer2.Start()
        End If

    End Sub
    'End of vb code in the File Menu of the Property Screen
#End Region

#Region "vb Validation Menu Code"
    '*************************************************************************
    'SUB: Validate Toolstrip item, handles mnuValidate.Click
    '
    'PURPOSE: Validate completness of records.
    '*************************************************************************
    Private Sub mnuValidate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuValidate.Click
        'Site User can see this too
        'Activate the activity indicator
        TowAdminGlobal.WorkingBit = True
        TowAdminGlobal.XProcessCount = TowAdminGlobal.XProcessCount + 1
        Dim thread As New ClassXProcessing(10)
        If TowAdminGlobal.XProcessCount <= 1 Then
            TowAdminGlobal.XProcessCount = 1
            TowAdminGlobal.SplashProgressMax = 100
            TowAdminGlobal.SplashProgress = 1
            thread.Start()
        End If

        ValidatePAM()


        'Turn off the activity indicator 
        TowAdminGlobal.LogGSB()
        TowAdminGlobal.XProcessCount = TowAdminGlobal.XProcessCount - 1
        If TowAdminGlobal.XProcessCount <= 0 Then
            TowAdminGlobal.XProcessCount = 0
            TowAdminGlobal.WorkingBit = False
            thread = Nothing
            GC.Collect()
        End If

    End Sub


    '*************************************************************************
    'SUB: Export Address Book Toolstrip item, handles mnuExportAddressBook.Click
    '
    'PURPOSE: Exports the property accounts to a comma delimited file and opens it
    '*************************************************************************
    Private Sub mnuExportAddressBook_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuExportAddressBook.Click

        'Activate the activity indicator
        TowAdminGlobal.XProcessCount = TowAdminGlobal.XProcessCount + 1
        Dim thread As New ClassXProcessing(10)
        If TowAdminGlobal.XProcessCount <= 1 Then
            'assume activity is high so set a call to splash screen
            TowAdminGlobal.XProcessCount = 1
            TowAdminGlobal.SplashProgressMax = 100
            TowAdminGlobal.SplashProgress = 1
            thread.Start()
        End If

        Dim OutputSB As New StringBuilder

        Dim AddCNT As Integer
        'Confirm there are properties to list
        Dim PropCount As Integer
        ' The export reads the summary dataset DS_tbl_PROPERTY1, not the detail dataset.
        PropCount = Me.BindingContext.Item(DS_tbl_PROPERTY1, "tbl_PROPERTY").Count
        If PropCount > 0 Then
            'Load the Headers
            OutputSB.Insert(0, "PROPERTY_ACCOUNT_NUMBER")
            OutputSB.Append(",")
            OutputSB.Append("PROPERTY_NAME")
            OutputSB.Append(",")
            OutputSB.Append("PROPERTY_PHONE")
            OutputSB.Append(",")
            OutputSB.Append("PROPERTY_FAX")
            OutputSB.Append(",")
            OutputSB.Append("PROPERTY_BILLING_NAME")
            OutputSB.Append(",")
            OutputSB.Append("PROPERTY_EFFECTIVE_DATE")
            OutputSB.Append(",")
            OutputSB.Append("PROPERTY_RENEWAL_DATE")
            OutputSB.Append(",")
            OutputSB.Append("PROPERTY_ADDRESS")
            OutputSB.Append(",")
            OutputSB.Append("PROPERTY_CITY")
            OutputSB.Append(",")
            OutputSB.Append("PROPERTY_STATE")
            OutputSB.Append(",")
            OutputSB.Append("PROPERTY_ZIP")
            OutputSB.Append(",")
            OutputSB.Append("PROPERTY_COMMENTS")
            OutputSB.Append(",")
            OutputSB.Append("PROPERTY_COMPANY")
            OutputSB.Append(vbCrLf)

            Dim EffectiveDate As DateTime
            Dim RenewalDate As DateTime

            'Now run over the records
            TowAdminGlobal.AppendSB("Processing " & PropCount & " property accounts...")
            ' Rows are read by position 0 to PropCount - 1, so the binding count must match the
            ' row count of tbl_PROPERTY.
            Do Until AddCNT >= PropCount
                'Load the data
                EffectiveDate = DS_tbl_PROPERTY1.tbl_PROPERTY(AddCNT).PROPERTY_EFFECTIVE_DATE
                RenewalDate = DS_tbl_PROPERTY1.tbl_PROPERTY(AddCNT).PROPERTY_RENEWAL_DATE
                OutputSB.Append(DS_tbl_PROPERTY1.tbl_PROPERTY(AddCNT).PROPERTY_ACCOUNT_NUMBER.ToString)
                OutputSB.Append(",")
                ' Fields are not quoted, so commas are stripped from name, address and comments to
                ' keep the column count at 13. Phone, fax, billing name, city, state, zip and
                ' company are written exactly as stored.
                OutputSB.Append(DS_tbl_PROPERTY1.tbl_PROPERTY(AddCNT).PROPERTY_NAME.Replace(",", "").ToString)
                OutputSB.Append(",")
                OutputSB.Append(DS_tbl_PROPERTY1.tbl_PROPERTY(AddCNT).PROPERTY_PHONE.ToString)
                OutputSB.Append(",")
                OutputSB.Append(DS_tbl_PROPERTY1.tbl_PROPERTY(AddCNT).PROPERTY_FAX.ToString)
                OutputSB.Append(",")
                OutputSB.Append(DS_tbl_PROPERTY1.tbl_PROPERTY(AddCNT).PROPERTY_BILLING_NAME.ToString)
                OutputSB.Append(",")
                'Prevent any unfilled dates from showing [1/1/1901 12:00:00 AM]
                If EffectiveDate = NullDate Then
                    OutputSB.Append("NONE")
                    OutputSB.Append(",")
                Else
                    OutputSB.Append(FormatDateTime(CDate(DS_tbl_PROPERTY1.tbl_PROPERTY(AddCNT).PROPERTY_EFFECTIVE_DATE.ToString), DateFormat.ShortDate))
                    OutputSB.Append(",")
                End If
                If RenewalDate = NullDate Then
                    OutputSB.Append("NONE")
                    OutputSB.Append(",")
                Else
                    OutputSB.Append(FormatDateTime(CDate(DS_tbl_PROPERTY1.tbl_PROPERTY(AddCNT).PROPERTY_RENEWAL_DATE.ToString), DateFormat.ShortDate))
                    OutputSB.Append(",")
                End If
                OutputSB.Append(DS_tbl_PROPERTY1.tbl_PROPERTY(AddCNT).PROPERTY_ADDRESS.Replace(",", "").ToString)
                OutputSB.Append(",")
                OutputSB.Append(DS_tbl_PROPERTY1.tbl_PROPERTY(AddCNT).PROPERTY_CITY.ToString)
                OutputSB.Append(",")
                OutputSB.Append(DS_tbl_PROPERTY1.tbl_PROPERTY(AddCNT).PROPERTY_STATE.ToString)
                OutputSB.Append(",")
                OutputSB.Append(DS_tbl_PROPERTY1.tbl_PROPERTY(AddCNT).PROPERTY_ZIP.ToString)
                OutputSB.Append(",")
                OutputSB.Append(DS_tbl_PROPERTY1.tbl_PROPERTY(AddCNT).PROPERTY_COMMENTS.Replace(",", "").ToString)
                OutputSB.Append(",")
                OutputSB.Append(DS_tbl_PROPERTY1.tbl_PROPERTY(AddCNT).PROPERTY_COMPANY.ToString)
                OutputSB.Append(vbCrLf)

                AddCNT = AddCNT + 1

            Loop


            TowAdminGlobal.AppendSB("Comma delimited list generated, saving file.")
            ' The file always goes to the current directory under a fixed name. An earlier export
            ' there is overwritten.
            Dim outputFile As StreamWriter = New StreamWriter(CurDir.ToString & "\" & "ExportPropertyAccounts.csv")
            outputFile.Write(OutputSB.ToString())
            outputFile.Close()
            'Open the file
            TowAdminGlobal.AppendSB("File saved, opening file for viewing.")
            ' Opened through the shell, so the program associated with .csv on this machine shows
            ' it.
            OpenFileForViewing(CurDir.ToString & "\" & "ExportPropertyAccounts.csv")
        Else
            TowAdminGlobal.ProcessingPause = True
            ' With no accounts, no file is written or opened.
            MsgBox("No Accounts found to export", , "Export Property Account List")
            TowAdminGlobal.ProcessingPause = False
        End If

        OutputSB = Nothing

        'Turn off the activity indicator 
        TowAdminGlobal.XProcessCount = TowAdminGlobal.XProcessCount - 1
        If TowAdminGlobal.XProcessCount <= 0 Then
            TowAdminGlobal.XProcessCount = 0
            TowAdminGlobal.WorkingBit = False
            thread = Nothing
            GC.Collect()
        End If

    End Sub

    '*************************************************************************
    'SUB: mnuPrintAddressBook_ByName Toolstrip item, handles mnuPrintAddressBook_ByName.Click
    '
    'PURPOSE: Runs the print view screen for the address book
    '*************************************************************************
    Private Sub mnuPrintAddressBook_ByName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPrintAddressBook_ByName.Click

        'Initialize the Event Suppression Flag
        NoEvents = True

        'Set the printing variables
        PrintPrev = True
        PrintDS = "PAMDS"

        'Address Book
        ReportType = "CR_XI_PROPERTY_ADDRESS_BOOK"
        ReportSource = "CR_XI_PROPERTY_ADDRESS_BOOK.rpt"
        ' Clear the filter so a company filter left by a contract print is not applied to the
        ' address book.
        SQLWhereClause = ""
        ' The two address-book handlers differ only in their ORDER BY column.
        Select Case TowAdminGlobal.SQL_DatabaseType
            Case "MDE"
                SQLSelectClause = "SELECT " & FieldList_tbl_PROPERTY() & " FROM tbl_PROPERTY WHERE (PROPERTY_INACTIVE = FALSE) ORDER BY PROPERTY_NAME"
            Case "SQL"
                SQLSelectClause = "SELECT " & FieldList_tbl_PROPERTY() & " FROM tbl_PROPERTY WHERE (PROPERTY_INACTIVE = 0) ORDER BY PROPERTY_NAME"
            Case Else
                SQLSelectClause = "SELECT " & FieldList_tbl_PROPERTY() & " FROM tbl_PROPERTY WHERE (PROPERTY_INACTIVE = FALSE) ORDER BY PROPERTY_NAME"
        End Select

        Dim myForm2 As PRINT_VIEW
        myForm2 = New PRINT_VIEW
        ' ShowDialog blocks, so NoEvents stays True for the whole time the print view is open.
        myForm2.ShowDialog(Me)

        'Returns care of the Event Suppression Flag
        NoEvents = False

    End Sub

    '*************************************************************************
    'SUB: mnuPrintAddressBook_ByNumber Toolstrip item, handles mnuPrintAddressBook_ByNumber.Click
    '
    'PURPOSE: Runs the print view screen for the address book
    '*************************************************************************
    Private Sub mnuPrintAddressBook_ByNumber_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPrintAddressBook_ByNumber.Click

        'Initialize the Event Suppression Flag
        NoEvents = True

        'Set the printing variables
        PrintPrev = True
        PrintDS = "PAMDS"

        'Address Book
        ReportType = "CR_XI_PROPERTY_ADDRESS_BOOK"
        ReportSource = "CR_XI_PROPERTY_ADDRESS_BOOK.rpt"
        SQLWhereClause = ""
        Select Case TowAdminGlobal.SQL_DatabaseType

            Case "MDE"
                SQLSelectClause = "SELECT " & FieldList_tbl_PROPERTY() & " FROM tbl_PROPERTY WHERE (PROPERTY_INACTIVE = FALSE) ORDER BY PROPERTY_ACCOUNT_NUMBER"
            Case "SQL"
                SQLSelectClause = "SELECT " & FieldList_tbl_PROPERTY() & " FROM tbl_PROPERTY WHERE (PROPERTY_INACTIVE = 0) ORDER BY PROPERTY_ACCOUNT_NUMBER"
            Case Else
                SQLSelectClause = "SELECT " & FieldList_tbl_PROPERTY() & " FROM tbl_PROPERTY WHERE (PROPERTY_INACTIVE = FALSE) ORDER BY PROPERTY_ACCOUNT_NUMBER"
        End Select

        Dim myForm2 As PRINT_VIEW
        myForm2 = New PRINT_VIEW
        myForm2.ShowDialog(Me)

        'Returns care of the Event Suppression Flag
        NoEvents = False

    End Sub

    '*************************************************************************
    'SUB: Print Property Contract - vers. 01 Toolstrip item, handles mnuPC_S01.Click
    '
    'PURPOSE: Run the print view screen for the property contract of the selected account
    '*************************************************************************
    Private Sub mnuPC_S01_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPC_S01.Click

        'Verify that there is a record to print
        If PAMlvwSummary.SelectedItems.Count = 0 Then
            ' Leave before NoEvents is raised, so there is nothing to restore.
            MsgBox("Please select a property to view", , "No Property Selected")
            Exit Sub
        End If

        'Initialize the Event Suppression Flag
        NoEvents = True

        'Set the printing variables
        PrintPrev = True
        PrintDS = "PAMDS"

        ReportType = "CR_XI_PROPERTY_CONTRACT_01"
        ReportSource = "CR_XI_PROPERTY_CONTRACT_01.rpt"
        ' SubItems(12) of the summary row holds the company name. The report's company is filtered
        ' by that name, and the property by account number.
        SQLWhereClause = " WHERE COMPANY_NAME = '" & TowAdminGlobal.SQLStringPrepSQL(PAMlvwSummary.SelectedItems(0).SubItems(12).Text) & "'"
        SQLSelectClause = "SELECT " & FieldList_tbl_PROPERTY() & " FROM tbl_PROPERTY WHERE PROPERTY_ACCOUNT_NUMBER = '" & TowAdminGlobal.SQLStringPrepSQL(PAMlvwSummary.SelectedItems(0).Text) & "'"

        'Runs the print screen using above printing variables
        Dim myForm2 As PRINT_VIEW
        myForm2 = New PRINT_VIEW
        myForm2.ShowDialog(Me)

        'Returns care of the Event Suppression Flag
        NoEvents = False

    End Sub

    '*************************************************************************
    'SUB: mnuPC_S02_Click Toolstrip item, handles mnuPC_S02.Click
    '
    'PURPOSE: Placeholder, no action is taken
    '*************************************************************************
    Private Sub mnuPC_S02_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPC_S02.Click

    End Sub

    'End of vb code in the Validation Menu of the Property Screen
#End Region

#Region "vb Summary Tab Code"
    'Start of vb code for events in the Summary Tab
    'If in edit keep the Details Tab displayed
    Private Sub TabControl1_Click(sender As Object, e As EventArgs) Handles TabControl1.Click
        ' While editing, any click on the tabs snaps back to the details tab (index 1), so the
        ' summary cannot be reached mid-edit.
        If TowAdminGlobal.InEdit Then
            TabControl1.SelectedIndex = 1
        Else
        End If
    End Sub

    '*************************************************************************
    'Use the visible change of the summary tab to set focus on the form
    '*************************************************************************
    Private Sub TPSummary_VisibleChanged(sender As Object, e As EventArgs) Handles TPSummary.VisibleChanged
        'prevent a loop here.
        If TowAdminGlobal.SubFormLoading = False Then
            ' Skipped while SubFormLoading is True, so focus changes during a details load don't
            ' feed back into it.
            If Me.Focused = False Then
                Me.Focus()
            End If
        End If
    End Sub

    'End of vb code for events in the Summary Tab
#End Region

#Region "vb Detail Tab Code"
    'Start of vb code for events in the Detail Tab
    'Trigger load of data into Detail Tab State
    Private Sub TPDetails_VisibleChanged(sender As Object, e As EventArgs) Handles TPDetails.VisibleChanged
        'prevent a loop here.
        If TowAdminGlobal.SubFormLoading = False Then
            If TPDetails.Visible = True Then
                ' Raise both flags while loading, so the change handlers on the details controls
                ' don't call GoIntoEdit for data that was only loaded.
                TowAdminGlobal.SubFormLoading = True
                NoEvents = True
                LoadCustomerDataSet()
                ComboSelect()
                TowAdminGlobal.SubFormLoading = False
                NoEvents = False
                If Me.BindingContext.Item(DS_tbl_PROPERTY2, "tbl_PROPERTY").Count > 0 Then
                    If PAMlblInactiveData.Text = "" Then
                        PAMchkInactive.Checked = False
                    Else
                        ' The label holds the text "TRUE" or "FALSE", as written by
                        ' PAMchkInactive_CheckedChanged. It converts implicitly to Boolean, and
                        ' any other non-empty text throws InvalidCastException.
                        PAMchkInactive.Checked = PAMlblInactiveData.Text
                    End If

                    If PAMlblEffectiveDateData.Text = "" Then
                    Else
                        ' 1/1/1901 marks an unset date. For that value, or an empty label, the
                        ' picker keeps its current value. The empty check comes first because
                        ' CDate("") throws.
                        If CDate(PAMlblEffectiveDateData.Text) = NullDate Then
                        Else
                            PAMdtpEffective.Value = CDate(PAMlblEffectiveDateData.Text)
                        End If
                    End If

                    If PAMlblRenewalDateData.Text = "" Then
                    Else
                        If CDate(PAMlblRenewalDateData.Text) = NullDate Then
                        Else
                            PAMdtpRenewal.Value = CDate(PAMlblRenewalDateData.Text)
                        End If
                    End If

                    PAMpnlDetailsBase.Enabled = True
                    PAMtxtAccountNumber.Visible = True
                Else
                    PAMlblPropertyBillingNameData.Text = ""
                    PAMcboBillingName.Text = ""
                    PAMpnlDetailsBase.Enabled = False
                    PAMtxtAccountNumber.Visible = False
                End If
                'Disable the details button
                PAMbtnDetails.Enabled = False
                mnuOpen.Enabled = False
                SetSecurity()

                ' Enter applies on the details tab. Once the tab is hidden, Enter maps to Cancel.
                AcceptButton = PAMbtnApply
            Else
                AcceptButton = PAMbtnCancel
                PAMbtnDetails.Enabled = True
                mnuOpen.Enabled = True
                PAMtxtAccountNumber.Visible = False
                SetSecurity()
            End If
        End If
    End Sub

    'Set the Inactive Status
    Private Sub PAMchkInactive_CheckedChanged(sender As Object, e As EventArgs) Handles PAMchkInactive.CheckedChanged
        If TowAdminGlobal.SubFormLoading = False Then
            If NoEvents = False Then
                If PAMchkInactive.Checked = True Then
                    PAMlblInactiveData.Text = "TRUE"
                    GoIntoEdit()
                Else
                    PAMlblInactiveData.Text = "FALSE"
                    GoIntoEdit()
                End If
            End If
        End If
    End Sub

    'Copy the billing name from the billing name data label to the property billing name label
    'and the billing name from the drop down box to the billing code label
    Private Sub PAMlblBillingNameData_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles PAMlblBillingNameData.TextChanged
        If TowAdminGlobal.SubFormLoading = False Then
            If NoEvents = False Then
                ' Copy only when exactly one account is selected.
                If PAMlvwSummary.SelectedItems.Count = 1 Then
                    PAMlblPropertyBillingNameData.Text = PAMlblBillingNameData.Text
                    PAMlblPropertyBillingCodeData.Text = PAMcboBillingName.Text
                    GoIntoEdit()
                End If
            End If
        End If
    End Sub

#End Region

#Region "vb LIstview Code"
    'Start of vb code for events in the List view

    'Load the selected property into the Detail Tab
    Private Sub PAMlvwSummary_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles PAMlvwSummary.DoubleClick

        If PAMlvwSummary.SelectedItems.Count = 0 Then
            MsgBox("Please select a property to view", , "No Property Selected")
        Else

            NoEvents = True
            'loads the Property Record
            'assign properties applicable to the ip & lf lists
            PAMIPInvoice = SQLStringPrepSQL(PAMlvwSummary.SelectedItems(0).Text)
            PAMLFInvoice = SQLStringPrepSQL(PAMlvwSummary.SelectedItems(0).Text)

            'Set the OLEDBSelect Statment to retrieve the data from the tbl
            OleDbSelectCommand1.CommandText = "SELECT " & FieldList_tbl_PROPERTY() & " FROM tbl_PROPERTY WHERE PROPERTY_ACCOUNT_NUMBER = '" & SQLStringPrepSQL(PAMlvwSummary.SelectedItems(0).Text) & "'"
            LoadSubDataSet()

            ' PAMIPInvoice and PAMLFInvoice already went through SQLStringPrepSQL, so they are
            ' joined into the query directly. Both lists are limited to rows of type 'PAM' for
            ' this account.
            DA_IP.SelectCommand.CommandText = "SELECT IP_ADDRESS, IP_CITY, IP_ID, IP_NAME, IP_NOTES, IP_PHONE, IP_STATE, IP_TYPE, IP_ZIP, IP_INVOICE_NUMBER FROM tbl_INTERESTED_PARTIES WHERE IP_INVOICE_NUMBER = '" & PAMIPInvoice & "' AND IP_TYPE = 'PAM'"
            FillIPListView()

            DA_Linked_Files.SelectCommand.CommandText = "SELECT LINKED_FILE_ID, LINKED_FILE_INVOICE_NUMBER, LINKED_FILE_LOCATION, LINKED_FILE_NAME, LINKED_FILE_TYPE FROM tbl_LINKED_FILES WHERE LINKED_FILE_INVOICE_NUMBER = '" & PAMLFInvoice & "' AND LINKED_FILE_TYPE = 'PAM'"
            FillFileListView()

            ' An empty date, or one in the unset text form, shows today's date in the picker
            ' instead.
            If PAMlblEffectiveDateData.Text = "1/1/1901 12:00:00 AM" Or PAMlblEffectiveDateData.Text = "" Then PAMdtpEffective.Value = Now
            If PAMlblRenewalDateData.Text = "1/1/1901 12:00:00 AM" Or PAMlblRenewalDateData.Text = "" Then PAMdtpRenewal.Value = Now

            ComboSelect()
            If cboCourtID.Text <> "" Then
                lblCourtFullName.Visible = True
            End If

            ' Take the name from the summary row before the details tab opens.
            InitPropertyName = PAMlvwSummary.SelectedItems(0).SubItems(1).Text
            ' Switching to the details tab raises TPDetails_VisibleChanged. It reloads the detail
            ' data and sets NoEvents back to False itself.
            TabControl1.SelectedIndex = 1
            NoEvents = False
        End If
    End Sub

    'Column Sort
    Private Sub PAMlvwSummary_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles PAMlvwSummary.ColumnClick

        TowAdminGlobal.AppendSB("PAM - Column Click")

        ' Determine whether the column is the same as the last column clicked.
        If e.Column = lvwColumnSorter.SortColumn Then
            ' Reverse the current sort direction for this column.
            If (Me.lvwColumnSorter.Order = Windows.Forms.SortOrder.Ascending) Then
                Me.lvwColumnSorter.Order = Windows.Forms.SortOrder.Descending
            Else
                Me.lvwColumnSorter.Order = Windows.Forms.SortOrder.Ascending
            End If
        Else
            ' Set the column number that is to be sorted; default to ascending.
            Me.lvwColumnSorter.SortColumn = e.Column
            Me.lvwColumnSorter.Order = Windows.Forms.SortOrder.Ascending
        End If

        ' Perform the sort with these new sort options.
        Me.PAMlvwSummary.Sort()

        TowAdminGlobal.AppendSB("End Column Click")
        TowAdminGlobal.LogGSB()

    End Sub

    '*************************************************************************
    'Activate Execute when filter is used
    '*************************************************************************
    Private Sub PAMtxtFilterCriteria_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles PAMtxtFilterCriteria.TextChanged
        If TowAdminGlobal.SubFormLoading = False Then
            ' Once a filter is typed, Enter runs Execute instead of the details buttons.
            Me.AcceptButton = PAMbtnExecute
        End If

    End Sub
    'End of vb code for events in the List view
#End Region

#Region "vb Court Code"
    '*************************************************************************
    'Typical code to handle a change in the combobox selection
    '*************************************************************************
    Private Sub cboCourtID_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboCourtID.TextChanged
        ' Picking an item can raise both TextChanged and SelectedIndexChanged. The InEdit check
        ' keeps GoIntoEdit from running twice.
        If TowAdminGlobal.SubFormLoading = False Then
            If NoEvents = False Then
                lblDataCourtID.Text = cboCourtID.Text
                lblCourtFullName.Visible = True

                If TowAdminGlobal.InEdit = False Then
                    GoIntoEdit()
                End If
            End If
        End If

    End Sub

    Private Sub cboCourtID_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboCourtID.SelectedIndexChanged
        ' Same handling as cboCourtID_TextChanged, so a change made either way has the same
        ' effect.
        If TowAdminGlobal.SubFormLoading = False Then
            If NoEvents = False Then
                lblDataCourtID.Text = cboCourtID.Text
                lblCourtFullName.Visible = True

                If TowAdminGlobal.InEdit = False Then
                    GoIntoEdit()
                End If
            End If
        End If
    End Sub

#End Region

End Class
