' Manages the property list and the property detail tab of this form: it builds SQL for the
' summary search, loads the results into list views, and switches the form between browse mode and
' edit mode. The Execute, Details and Add New handlers each set CommandText on
' OleDbSelectCommand1, DA_IP or DA_Linked_Files first and then call a reload or fill routine, so
' the query must always be in place before the fill runs. The detail lists of interested parties
' and linked files are keyed by PAMIPInvoice and PAMLFInvoice, which hold the property's account
' number. Reloads are wrapped with NoEvents set to True so that control events do not react to
' data changing underneath them. GoIntoEdit and ExitEdit share the InEdit flag and mirror each
' other's button and menu states.
Partial Public Class PropertyManager
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds the summary list from the rows of tbl_PROPERTY in DS_tbl_PROPERTY1. The account
    ''' number becomes the item text and the property name becomes SubItems(1), and both ValidatePAM
    ''' and PAMbtnDetails_Click read those two positions. Changing the column order here would break
    ''' them.
    ''' </summary>
    Private Sub FillListView()

        Dim i As Integer
        Dim ListItemHouse As ListViewItem
        Dim LTStartDate As Date
        Dim LTRenewDate As Date

        PAMlvwSummary.Items.Clear()
        ' Rewinds the binding position before the loop. The loop itself reads rows by index and
        ' does not move the position.
        BindingContext(DS_tbl_PROPERTY1, "tbl_PROPERTY").Position = 0

        With BindingContext(DS_tbl_PROPERTY1, "tbl_PROPERTY")

            For i = 0 To .Count - 1
                LTStartDate = DS_tbl_PROPERTY1.tbl_PROPERTY(i).PROPERTY_EFFECTIVE_DATE
                LTRenewDate = DS_tbl_PROPERTY1.tbl_PROPERTY(i).PROPERTY_RENEWAL_DATE
                ListItemHouse = New ListViewItem(DS_tbl_PROPERTY1.tbl_PROPERTY(i).PROPERTY_ACCOUNT_NUMBER.ToString())
                ListItemHouse.SubItems.Add(DS_tbl_PROPERTY1.tbl_PROPERTY(i).PROPERTY_NAME.ToString())
                ListItemHouse.SubItems.Add(DS_tbl_PROPERTY1.tbl_PROPERTY(i).PROPERTY_PHONE.ToString())
                ListItemHouse.SubItems.Add(DS_tbl_PROPERTY1.tbl_PROPERTY(i).PROPERTY_FAX.ToString())
                ListItemHouse.SubItems.Add(DS_tbl_PROPERTY1.tbl_PROPERTY(i).PROPERTY_BILLING_NAME.ToString())
                ' A date equal to NullDate is shown as NONE instead of a formatted date. Any other
                ' date is shown in the system short date format.
                If LTStartDate = NullDate Then

                    ListItemHouse.SubItems.Add("NONE")

                Else

                    ListItemHouse.SubItems.Add(FormatDateTime(CDate(DS_tbl_PROPERTY1.tbl_PROPERTY(i).PROPERTY_EFFECTIVE_DATE.ToString()), DateFormat.ShortDate))

                End If
                If LTRenewDate = NullDate Then

                    ListItemHouse.SubItems.Add("NONE")

                Else

                    ListItemHouse.SubItems.Add(FormatDateTime(CDate(DS_tbl_PROPERTY1.tbl_PROPERTY(i).PROPERTY_RENEWAL_DATE.ToString()), DateFormat.ShortDate))

                End If
                ListItemHouse.SubItems.Add(DS_tbl_PROPERTY1.tbl_PROPERTY(i).PROPERTY_ADDRESS.ToString())
                ListItemHouse.SubItems.Add(DS_tbl_PROPERTY1.tbl_PROPERTY(i).PROPERTY_CITY.ToString())
                ListItemHouse.SubItems.Add(DS_tbl_PROPERTY1.tbl_PROPERTY(i).PROPERTY_STATE.ToString())
                ListItemHouse.SubItems.Add(DS_tbl_PROPERTY1.tbl_PROPERTY(i).PROPERTY_ZIP.ToString())
                ListItemHouse.SubItems.Add(DS_tbl_PROPERTY1.tbl_PROPERTY(i).PROPERTY_COMMENTS.ToString())
                ListItemHouse.SubItems.Add(DS_tbl_PROPERTY1.tbl_PROPERTY(i).PROPERTY_COMPANY.ToString())

                PAMlvwSummary.Items.Add(ListItemHouse)

            Next
        End With
    End Sub
    ''' <summary>
    ''' Reloads DS_IP1 using whatever SelectCommand the caller has just placed on DA_IP, and then
    ''' lists ID, name and notes. Clearing first keeps edits made in the detail form from appearing
    ''' twice.
    ''' </summary>
    Private Sub FillIPListView()
        Dim i As Integer
        ' Change so data is updated from table if changed in Detail Form
        DS_IP1.Clear()
        Me.DA_IP.Fill(DS_IP1)
        PAMlvwIP.Items.Clear()
        Me.BindingContext(DS_IP1, "tbl_INTERESTED_PARTIES").Position = 0
        With Me.BindingContext(DS_IP1, "tbl_INTERESTED_PARTIES")

            For i = 0 To .Count - 1

                ' Items(i) on the next lines only matches the item just added because the list was
                ' cleared above, so each new item sits at index i.
                PAMlvwIP.Items.Add(DS_IP1.tbl_INTERESTED_PARTIES(i).IP_ID.ToString)
                PAMlvwIP.Items(i).SubItems.Add(DS_IP1.tbl_INTERESTED_PARTIES(i).IP_NAME.ToString)
                PAMlvwIP.Items(i).SubItems.Add(DS_IP1.tbl_INTERESTED_PARTIES(i).IP_NOTES.ToString)

            Next

        End With
    End Sub
    ''' <summary>
    ''' Reloads the linked files for the current DA_Linked_Files query and lists ID, name and
    ''' location. It follows the same clear-then-fill pattern as FillIPListView.
    ''' </summary>
    Private Sub FillFileListView()
        ' Change so data is updated from table if changed in Detail Form
        DS_Linked_Files1.Clear()
        Me.DA_Linked_Files.Fill(DS_Linked_Files1)
        Me.BindingContext(DS_Linked_Files1, "tbl_LINKED_FILES").Position = 0


        'Loop through and load the list view
        With Me.BindingContext(DS_Linked_Files1, "tbl_LINKED_FILES")
            Dim i2 As Integer
            ' The row count is captured once before the loop. When there are no rows, i2 starts at
            ' 0, equals Count, and the loop body never runs.
            Dim Count As Integer = .Count

            PAMlvwFileNameLoc.Items.Clear()
            Do Until i2 = Count

                PAMlvwFileNameLoc.Items.Add(DS_Linked_Files1.tbl_LINKED_FILES(i2).LINKED_FILE_ID.ToString)
                PAMlvwFileNameLoc.Items(i2).SubItems.Add(DS_Linked_Files1.tbl_LINKED_FILES(i2).LINKED_FILE_NAME.ToString)
                PAMlvwFileNameLoc.Items(i2).SubItems.Add(DS_Linked_Files1.tbl_LINKED_FILES(i2).LINKED_FILE_LOCATION.ToString)
                i2 += 1
                ' Moves the binding position along with each row that is listed. After the last
                ' row the position equals Count. For example, with 3 rows it ends at 3.
                Me.BindingContext(DS_Linked_Files1, "tbl_LINKED_FILES").Position = i2

            Loop

        End With
    End Sub
    ''' <summary>
    ''' Maps a filter label from the combo to the start of a LIKE clause that stops after the
    ''' opening quote and the first wildcard. The caller appends the escaped criteria and "%'" to
    ''' close it. For example, PROPERTY NAME with the criteria Oak becomes PROPERTY_NAME LIKE
    ''' '%Oak%'. Any label not listed returns an empty string.
    ''' </summary>
    Private Function FilterSQL(FilterItem As String) As String
        Select Case FilterItem
            Case "PROPERTY NAME"
                Return ("PROPERTY_NAME LIKE '%")
            Case "BILLING NAME"
                Return ("PROPERTY_BILLING_NAME LIKE '%")
            Case "OWNER NAME"
                Return ("PROPERTY_OWNER_NAME LIKE '%")
            Case "ACCOUNT NUMBER"
                Return ("PROPERTY_ACCOUNT_NUMBER LIKE '%")
            Case "COMMENTS"
                Return ("PROPERTY_COMMENTS LIKE '%")
            Case "CONTRACT TYPE"
                Return ("PROPERTY_CONTRACT_TYPE LIKE '%")
            Case "PHYSICAL ADDRESS"
                Return ("PROPERTY_ADDRESS LIKE '%")
            Case "PHYSICAL CITY"
                Return ("PROPERTY_CITY LIKE '%")
            Case "PHYSICAL STATE"
                Return ("PROPERTY_STATE LIKE '%")
            Case "PHYSICAL ZIP"
                Return ("PROPERTY_ZIP LIKE '%")
            Case "PROPERTY DESCRIPTION"
                Return ("PROPERTY_DESCRIPTION LIKE '%")
            Case Else
                Return ("")
        End Select

    End Function
    ''' <summary>
    ''' Enters edit mode by moving to the detail tab, disabling open and new, enabling save, and
    ''' relabeling Close as Cancel. SetSecurity runs after these changes, so any enable state it
    ''' applies is the final one.
    ''' </summary>
    Private Sub GoIntoEdit()
        InEdit = True
        TabControl1.SelectedIndex = 1
        PAMbtnDetails.Enabled = False
        mnuOpen.Enabled = False
        PAMbtnAddNew.Enabled = False
        mnuNew.Enabled = False
        TPSummary.Text = ""
        PAMbtnApply.Enabled = True
        mnuSave.Enabled = True
        ' The leading space in the button text is kept the same here and in ExitEdit.
        PAMbtnCancel.Text = " Cancel"
        mnuClose.Text = "Cancel"
        SetSecurity()

    End Sub
    ''' <summary>
    ''' Leaves edit mode by exactly reversing GoIntoEdit: back to the summary tab, open and new
    ''' enabled, save disabled, and the button relabeled Close.
    ''' </summary>
    Private Sub ExitEdit()
        InEdit = False
        TabControl1.SelectedIndex = 0
        PAMbtnDetails.Enabled = True
        mnuOpen.Enabled = True
        PAMbtnAddNew.Enabled = True
        mnuNew.Enabled = True
        TPSummary.Text = "Property Summary"
        PAMbtnApply.Enabled = False
        mnuSave.Enabled = False
        PAMbtnCancel.Text = " Close"
        mnuClose.Text = "Close"
        SetSecurity()
    End Sub

    ''' <summary>
    ''' Runs Validate_tbl_PROPERTY on the name of every property currently listed, then reloads the
    ''' active properties and refills the list.
    ''' </summary>
    Private Sub ValidatePAM()

        'check every listed property name for duplicates in one batch

        Dim i As Integer = 0
        Dim highnum As Integer = PAMlvwSummary.Items.Count

        AppendSB("Checking for Duplicate Property Names...")
        ' The progress maximum allows two steps beyond the item count. Progress starts at 1 and
        ' goes up by one per item, so with 10 items the maximum is 12 and progress ends the loop
        ' at 11.
        SplashProgressMax = highnum + 2
        SplashProgress = 1

        For i = 0 To highnum - 1
            Validate_tbl_PROPERTY(PAMlvwSummary.Items(i).SubItems(1).Text, True)

            SplashProgress += 1
        Next

        ' The inactive flag is compared with False for MDE databases and with 0 for SQL databases.
        ' Any other database type gets the MDE form.
        Select Case SQL_DatabaseType
            Case Is = "MDE"
                OleDbSelectCommand1.CommandText = "SELECT " & FieldList_tbl_PROPERTY() & " FROM tbl_PROPERTY WHERE (PROPERTY_INACTIVE = False) ORDER BY PROPERTY_NAME ASC"
            Case Is = "SQL"
                OleDbSelectCommand1.CommandText = "SELECT " & FieldList_tbl_PROPERTY() & " FROM tbl_PROPERTY WHERE (PROPERTY_INACTIVE = 0) ORDER BY PROPERTY_NAME ASC"
            Case Else
                OleDbSelectCommand1.CommandText = "SELECT " & FieldList_tbl_PROPERTY() & " FROM tbl_PROPERTY WHERE (PROPERTY_INACTIVE = False) ORDER BY PROPERTY_NAME ASC"
        End Select

        ' The list is refilled from the reloaded dataset, so it shows the active properties sorted
        ' by name whatever filter was in effect before.
        ReloadDataSet(True)
        FillListView()

        AppendSB("Validation Complete")

    End Sub

    ''' <summary>
    ''' Validates the chosen filter, builds a SELECT on tbl_PROPERTY, reloads the dataset, and
    ''' refills the summary list. A blank or "-" filter does nothing. NO FILTER needs no criteria.
    ''' Any other filter needs criteria text, otherwise the user is prompted and nothing runs.
    ''' </summary>
    Private Sub PAMbtnExecute_Click(sender As Object, e As EventArgs) Handles PAMbtnExecute.Click

        Dim ValidRequest As Boolean

        'first make sure they have a valid filter item
        If PAMcboFilterList.Text = "-" Then
            'skip no item selected
            ValidRequest = False
        ElseIf PAMcboFilterList.Text = "" Then
            'skip no item selected
            ValidRequest = False
        ElseIf PAMcboFilterList.Text = "NO FILTER" Then
            'go get all o the properties!!!!
            ValidRequest = True
        Else
            If PAMtxtFilterCriteria.Text <> "" Then
                'item selected, see if a filter criteria was entered
                ValidRequest = True
            Else
                'do not do the search
                ValidRequest = False
                MsgBox(Prompt:="Please enter the filter criteria", Buttons:=MsgBoxStyle.OkOnly, Title:="Missing Filter Criteria")
            End If
        End If

        'now how do we begin the search, if item selected is not date type simply a partial search on the items as list on the filter item is inputed
        'we need to load the data from the database into the dataset then pass the information to the listview box of items found.
        'the tricky part to this was to determine which items in the tbl_PROPERTY table(s) are we going to search against

        If ValidRequest = True Then
            Dim SQL As System.Text.StringBuilder = New System.Text.StringBuilder
            ' The WHERE clause depends on the Show Inactive box. When it is unchecked, the
            ' inactive condition starts the WHERE and the filter joins it with AND. When it is
            ' checked, the filter alone starts the WHERE.
            SQL.Insert(0, "SELECT " & FieldList_tbl_PROPERTY() & " FROM tbl_PROPERTY")
            If PAMchkShowInactive.Checked = False Then
                Select Case SQL_DatabaseType
                    Case "MDE"
                        SQL.Append(" WHERE (PROPERTY_INACTIVE = False)")
                    Case "SQL"
                        SQL.Append(" WHERE (PROPERTY_INACTIVE = 0)")
                    Case Else
                        SQL.Append(" WHERE (PROPERTY_INACTIVE = False)")
                End Select

                If PAMcboFilterList.Text <> "NO FILTER" Then
                    SQL.Append(" AND ")
                    SQL.Append(FilterSQL(PAMcboFilterList.Text))
                    ' Single quotes in the criteria are doubled so the text stays inside the
                    ' string literal. For example, with the SQL database type, PHYSICAL CITY and
                    ' O'Fallon produce WHERE (PROPERTY_INACTIVE = 0) AND PROPERTY_CITY LIKE
                    ' '%O''Fallon%'.
                    SQL.Append(Replace(PAMtxtFilterCriteria.Text, "'", "''"))
                    SQL.Append("%'")
                End If
            Else
                If PAMcboFilterList.Text <> "NO FILTER" Then
                    SQL.Append(" WHERE ")
                    SQL.Append(FilterSQL(PAMcboFilterList.Text))
                    SQL.Append(Replace(PAMtxtFilterCriteria.Text, "'", "''"))
                    SQL.Append("%'")
                End If
            End If

            OleDbSelectCommand1.CommandText = SQL.ToString

            ' If NoEvents is already True, it is left alone. Otherwise it is set for the duration
            ' of the call and then cleared, so a caller that was already suppressing events does
            ' not have that suppression turned off here.
            If NoEvents = True Then
                ReloadDataSet(True)
            Else
                NoEvents = True
                ReloadDataSet(True)
                NoEvents = False
            End If

            'if the dataset opened
            If DBLockedProceed Then
                If NoEvents = True Then
                    ComboSelect()
                Else
                    NoEvents = True
                    ComboSelect()
                    NoEvents = False
                End If
                FillListView()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Builds a ten-digit account code from the current time: two digits each for year, month, day,
    ''' 24-hour hour and minute. Two clicks within the same minute therefore give the same code.
    ''' </summary>
    Private Sub PAMbtnAutoAccount_Click(sender As Object, e As EventArgs)

        Dim NewAccountCode As New System.Text.StringBuilder
        Dim Stamp As Date = Now
        NewAccountCode.Insert(0, Format(Stamp, "yy"))
        NewAccountCode.Append(Format(Stamp, "MM"))
        NewAccountCode.Append(Format(Stamp, "dd"))
        NewAccountCode.Append(Format(Stamp, "HH"))
        NewAccountCode.Append(Format(Stamp, "mm"))

        PAMtxtAccountNumber.Text = NewAccountCode.ToString

    End Sub

    ''' <summary>
    ''' Hides this form while the customer manager runs modally, disposes it, and shows this form
    ''' again. The customer dataset and combos are then rebuilt so that billing names added there
    ''' appear here.
    ''' </summary>
    Private Sub PAMbtnAddBilling_Click(sender As Object, e As EventArgs) Handles PAMbtnAddBilling.Click

        'leave this form
        Me.Hide()

        'bring on the customer account manager
        Dim f As New CustomerAccountManager
        f.ShowDialog(Me)
        f.Dispose()
        MyBase.Show()

        'rebuild the billing combo
        If NoEvents = True Then
            LoadCustomerDataSet()
            ComboSelect()
        Else
            NoEvents = True
            LoadCustomerDataSet()
            ComboSelect()
            NoEvents = False
        End If

    End Sub

    Private Sub PAMbtnSaveDate_Click(sender As Object, e As EventArgs) Handles PAMbtnSaveDate.Click

        ' The date pickers' text is copied into the date labels, and edit mode is entered so that
        ' Save/Apply is enabled to record the change.
        PAMlblEffectiveDateData.Text = PAMdtpEffective.Text
        PAMlblRenewalDateData.Text = PAMdtpRenewal.Text
        GoIntoEdit()
        MsgBox(Prompt:="Effective and Renewal dates are set, please select Save/Apply button to record your changes.",
               Buttons:=MsgBoxStyle.OkOnly,
               Title:="Dates Set, Select Save/Apply to Finalize Changes")

    End Sub

    ''' <summary>
    ''' Opens the selected property on the detail tab. It loads the property by account number, then
    ''' loads its interested parties and linked files using that same account number as the invoice
    ''' key.
    ''' </summary>
    Private Sub PAMbtnDetails_Click(sender As Object, e As EventArgs) Handles PAMbtnDetails.Click
        'determine the property selected and load into the edit form

        If PAMlvwSummary.SelectedItems.Count = 0 Then
            MsgBox(Prompt:="Please select a property to view",
                   Buttons:=MsgBoxStyle.OkOnly,
                   Title:="No Property Selected")
        Else

            ' NoEvents is set unconditionally for the whole load and cleared at the end. This
            ' keeps control events from firing while the bound data and combos change.
            NoEvents = True

            ' Both invoice keys hold the account number already passed through SQLStringPrepSQL,
            ' so the IP and linked file queries below insert them without escaping again. Add New
            ' stores the raw code instead and escapes it when building its queries.
            PAMIPInvoice = SQLStringPrepSQL(PAMlvwSummary.SelectedItems(0).Text)
            PAMLFInvoice = SQLStringPrepSQL(PAMlvwSummary.SelectedItems(0).Text)

            OleDbSelectCommand1.CommandText = "SELECT " & FieldList_tbl_PROPERTY() & " FROM tbl_PROPERTY WHERE PROPERTY_ACCOUNT_NUMBER = '" & SQLStringPrepSQL(PAMlvwSummary.SelectedItems(0).Text) & "'"
            ' LoadSubDataSet uses the CommandText just set on OleDbSelectCommand1, so this
            ' assignment has to come first.
            LoadSubDataSet()
            DA_IP.SelectCommand.CommandText = "SELECT IP_ADDRESS, IP_CITY, IP_ID, IP_NAME, IP_NOTES, IP_PHONE, IP_STATE, IP_TYPE, IP_ZIP, IP_INVOICE_NUMBER FROM tbl_INTERESTED_PARTIES WHERE IP_INVOICE_NUMBER = '" & PAMIPInvoice & "' AND IP_TYPE = 'PAM'"
            FillIPListView()

            DA_Linked_Files.SelectCommand.CommandText = "SELECT LINKED_FILE_ID, LINKED_FILE_INVOICE_NUMBER, LINKED_FILE_LOCATION, LINKED_FILE_NAME, LINKED_FILE_TYPE FROM tbl_LINKED_FILES WHERE LINKED_FILE_INVOICE_NUMBER = '" & PAMLFInvoice & "' AND LINKED_FILE_TYPE = 'PAM'"
            FillFileListView()

            'set the effective and renewal items to todays date when they are not set yet
            If PAMlblEffectiveDateData.Text = "1/1/1901 12:00:00 AM" Or PAMlblEffectiveDateData.Text = "" Then
                PAMdtpEffective.Value = Now
            End If
            If PAMlblRenewalDateData.Text = "1/1/1901 12:00:00 AM" Or PAMlblRenewalDateData.Text = "" Then
                PAMdtpRenewal.Value = Now
            End If

            ComboSelect()

            If cboCourtID.Text <> "" Then
                lblCourtFullName.Visible = True
            End If

            ' Records the property name as it was when opened, taken from SubItems(1) of the
            ' summary row.
            InitPropertyName = PAMlvwSummary.SelectedItems(0).SubItems(1).Text
            TabControl1.SelectedIndex = 1

            NoEvents = False
        End If

    End Sub

    ''' <summary>
    ''' Asks for a new account code. If the code already exists, that property is opened read-only
    ''' on the detail tab. Otherwise a new row is added to DS_tbl_PROPERTY2 and edit mode is
    ''' entered.
    ''' </summary>
    Private Sub PAMbtnAddNew_Click(sender As Object, e As EventArgs) Handles PAMbtnAddNew.Click

        'first get the account code that you will use
        Dim AccountCode As String = InputBox(Prompt:="Please enter an Account Code or Number",
                                             Title:="New Property Account",
                                             DefaultResponse:="")

        ' an empty code also covers Cancel
        If AccountCode = "" Then
            MsgBox(Prompt:="Account Code or Number Required",
                   Buttons:=MsgBoxStyle.OkOnly,
                   Title:="Missing Account Code")
        Else

            'now save the invoice to ip files
            PAMIPInvoice = AccountCode
            ' The raw code is stored here and quotes are doubled wherever it is placed into SQL
            ' below.
            PAMLFInvoice = AccountCode

            'set the expecations and call the reload
            OleDbSelectCommand1.CommandText = "SELECT " & FieldList_tbl_PROPERTY() & " FROM tbl_PROPERTY WHERE (PROPERTY_ACCOUNT_NUMBER = '" & Replace(AccountCode, "'", "''") & "')"
            ' ReloadDataSet(False) is expected to fill DS_tbl_PROPERTY2, because the count check
            ' that follows reads that dataset's binding.
            If NoEvents = True Then
                ReloadDataSet(False)
            Else
                NoEvents = True
                ReloadDataSet(False)
                NoEvents = False
            End If

            'check what happened with the load
            If Me.BindingContext(DS_tbl_PROPERTY2, "tbl_PROPERTY").Count > 0 Then
                'exact match item on file
                MsgBox(Prompt:="This Account Code/Number already exists.",
                           Buttons:=MsgBoxStyle.OkOnly,
                           Title:="Account Code Already Exists")
                ' An existing account is shown in browse mode, so Save/Apply stays disabled and
                ' the record cannot be changed from this path.
                ExitEdit()
                If PAMlblInactiveData.Text = "" Then
                    PAMchkInactive.Checked = False
                Else
                    ' The label text is converted implicitly to Boolean, so it must read True or
                    ' False. Empty text is handled above as unchecked.
                    PAMchkInactive.Checked = PAMlblInactiveData.Text
                End If

                ' The empty branches leave the picker unchanged when the label is empty or holds
                ' NullDate. Only a real date is copied into the picker.
                If PAMlblEffectiveDateData.Text = "" Then
                ElseIf CDate(PAMlblEffectiveDateData.Text) = NullDate Then
                Else
                    PAMdtpEffective.Value = CDate(PAMlblEffectiveDateData.Text)
                End If

                If PAMlblRenewalDateData.Text = "" Then
                ElseIf CDate(PAMlblRenewalDateData.Text) = NullDate Then
                Else
                    PAMdtpRenewal.Value = CDate(PAMlblRenewalDateData.Text)
                End If

                'now go get the IP and FN data linked to this key
                DA_IP.SelectCommand.CommandText = "SELECT IP_ADDRESS, IP_CITY, IP_ID, IP_NAME, IP_NOTES, IP_PHONE, IP_STATE, IP_TYPE, IP_ZIP, IP_INVOICE_NUMBER FROM tbl_INTERESTED_PARTIES WHERE IP_INVOICE_NUMBER = '" & Replace(PAMIPInvoice, "'", "''") & "' AND IP_TYPE = 'PAM'"
                FillIPListView()

                DA_Linked_Files.SelectCommand.CommandText = "SELECT LINKED_FILE_ID, LINKED_FILE_INVOICE_NUMBER, LINKED_FILE_LOCATION, LINKED_FILE_NAME, LINKED_FILE_TYPE FROM tbl_LINKED_FILES WHERE LINKED_FILE_INVOICE_NUMBER = '" & Replace(PAMLFInvoice, "'", "''") & "' AND LINKED_FILE_TYPE = 'PAM'"
                FillFileListView()

                InitPropertyName = PAMtxtPropertyName.Text
                TabControl1.SelectedIndex = 1

            Else
                'nope, the account does not exist, so we are free and clear to load the data into the dataset for the detailed logic below

                Try

                    ' The IP and linked file lists are still refreshed for the new code, so they
                    ' show whatever rows already carry that code and no longer show the previous
                    ' property's rows.
                    DA_IP.SelectCommand.CommandText = "SELECT IP_ADDRESS, IP_CITY, IP_ID, IP_NAME, IP_NOTES, IP_PHONE, IP_STATE, IP_TYPE, IP_ZIP, IP_INVOICE_NUMBER FROM tbl_INTERESTED_PARTIES WHERE IP_INVOICE_NUMBER = '" & Replace(PAMIPInvoice, "'", "''") & "' AND IP_TYPE = 'PAM'"
                    FillIPListView()

                    DA_Linked_Files.SelectCommand.CommandText = "SELECT LINKED_FILE_ID, LINKED_FILE_INVOICE_NUMBER, LINKED_FILE_LOCATION, LINKED_FILE_NAME, LINKED_FILE_TYPE FROM tbl_LINKED_FILES WHERE LINKED_FILE_INVOICE_NUMBER = '" & Replace(PAMLFInvoice, "'", "''") & "' AND LINKED_FILE_TYPE = 'PAM'"
                    FillFileListView()

                    ' Any pending edit on the current row is committed before AddNew appends the
                    ' new row, which then becomes the current row the detail controls bind to.
                    Me.BindingContext(DS_tbl_PROPERTY2, "tbl_PROPERTY").EndCurrentEdit()
                    Me.BindingContext(DS_tbl_PROPERTY2, "tbl_PROPERTY").AddNew()

                    'go into edit for the new record
                    GoIntoEdit()
                    ' The billing combo is fully cleared, both its selection and its text, so the
                    ' new record starts with no billing name.
                    PAMcboBillingName.SelectedIndex = -1
                    PAMcboBillingName.Text = ""
                    PAMdtpEffective.Value = Now
                    PAMdtpRenewal.Value = Now
                    PAMtxtAccountNumber.Text = AccountCode
                    ' Selecting index 0 requires the company combo to have at least one item. An
                    ' empty combo raises an exception that is caught below.
                    PAMcboCompany.SelectedIndex = 0
                    PAMlblCompany.Text = PAMcboCompany.Text
                    InitPropertyName = PAMtxtPropertyName.Text

                Catch ex As Exception
                    AppendSB(Me.Name.ToString() & ": PAM AddNew")
                    AppendSB("Message: " & ex.Message)
                    AppendSB("Stack: " & ex.StackTrace)
                    LogGSB()
                    ' Both pause flags stay set only while the error message box is open, and they
                    ' are cleared once it is dismissed.
                    ProcessingPause = True
                    SplashPause = True
                    MsgBox(Prompt:="An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, Buttons:=MsgBoxStyle.OkOnly, Title:=Me.Text.ToString & " Error")
                    SplashPause = False
                    ProcessingPause = False

                End Try

            End If
        End If

    End Sub

End Class
