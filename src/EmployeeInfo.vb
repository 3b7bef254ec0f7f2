' Employee maintenance form that loads tbl_EMPLOYEE rows through an OLE DB data adapter into a
' typed dataset and binds them to text boxes, with navigation, add, update, delete and cancel.
' Load builds the connection string and SELECT from global settings and fills the dataset. It then
' starts a new row when ConfigSQL carries the add-new filter, or shows the existing records.
' Before each save or move, NoNulls puts "." into blank boxes, and check-box state is copied into
' lblInactiveData and lblDataTextEnabled, whose text the code treats as the stored values.
' UpdateDataSet sends only changed rows through UpdateDataSource and merges them back. The shared
' flags SubFormLoading and NoEvents keep change handlers quiet during programmatic updates.
Public Partial Class EmployeeInfo

#Region " Loading Controls "
    ''' <summary>
    ''' Both flags are raised first, so handlers fired by the assignments below are ignored. The
    ''' connection string and select text must be set before LoadDataSet, because the fill runs
    ''' DA_tbl_EMPLOYEE's SelectCommand.
    ''' </summary>
    Private Sub EmployeeInfo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        EmptyTextAsNull(Me)
        SubFormLoading = True
        NoEvents = True
        OleDbConnection1.ConnectionString = TowAdminGlobal.SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, gvUseArchive)
        ' ConfigSQL is appended as it stands, so it must start with a space and carry its own
        ' WHERE clause, giving for example "SELECT ... FROM tbl_EMPLOYEE WHERE EMPLOYEE_CODE =
        ' '...'"; an empty ConfigSQL loads every row.
        DA_tbl_EMPLOYEE.SelectCommand.CommandText = "SELECT " & TowAdminGlobal.FieldList_tbl_EMPLOYEE & " FROM tbl_EMPLOYEE" & ConfigSQL

        'load dataset
        Try
            LoadDataSet()
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Load")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        ' Refreshes the "n of m" label once the fill has set the position.
        DS_tbl_Employee1_PositionChanged()

        'Since this form can be reused for AddNew ID record
        'Determine if data or For AddNew
        If ConfigSQL = " WHERE EMPLOYEE_CODE = 'TALVETIA_ADDNEW'" Then
            AddNew()
            TXTMSGExample()
        Else
            ' An empty label is turned into "False" first, because CBool("") throws an
            ' InvalidCastException.
            If lblInactiveData.Text = "" Then lblInactiveData.Text = "False"
            chkInactive.Checked = CBool(lblInactiveData.Text)
            TXTMSGExample()

            ' With no rows there is nothing to edit, so every entry control is disabled and the
            ' messaging box shows its placeholder.
            If Not Me.BindingContext(DS_tbl_EMPLOYEE1, "tbl_EMPLOYEE").Count > 0 Then
                txtCOMMENTS.Enabled = False
                txtEMPLOYEE_ADDRESS.Enabled = False
                txtEMPLOYEE_CITY.Enabled = False
                txtEMPLOYEE_CODE.Enabled = False
                txtEMPLOYEE_CONTACT.Enabled = False
                txtEMPLOYEE_CONTACT_NUMBER.Enabled = False
                txtEMPLOYEE_HOME_NUMBER.Enabled = False
                txtEMPLOYEE_LICENSE.Enabled = False
                txtEMPLOYEE_NAME.Enabled = False
                txtEMPLOYEE_STATE.Enabled = False
                txtEMPLOYEE_ZIP.Enabled = False
                chkInactive.Enabled = False
                chkMessagingEnabled.Enabled = False
                txtMessagingNumber.Enabled = False
                txtMessagingNumber.Text = "e.g.: 1234567890@vtext.com"
            End If
        End If

        'Enable or Disable Buttons based on Security
        If Security_Activate = True Then
            If Not Security_Configuration_Add = True Then btnAdd.Enabled = False
            If Not Security_Configuration_Edit = True Then btnUpdate.Enabled = False
            If Not Security_Configuration_Delete = True Then btnDelete.Enabled = False
        End If

        'Reset TDcom Sync Active Notice
        If gvTDSyncActive = True Then gvTDSyncActive = False

        ' The flags are lowered last, so all control changes made during load stay silent.
        SubFormLoading = False
        NoEvents = False

    End Sub
    ''' <summary>
    ''' Makes sure no bound box is left empty by writing "." into blanks and "0" into the rate and
    ''' sync fields. It saves NoEvents and restores the prior value rather than False, so a caller
    ''' that already had events suppressed keeps them suppressed.
    ''' </summary>
    Private Sub NoNulls()
        Dim mySaveNoEvents As Boolean
        mySaveNoEvents = NoEvents
        NoEvents = True
        If txtCOMMENTS.Text = "" Then txtCOMMENTS.Text = "."
        If txtEMPLOYEE_ADDRESS.Text = "" Then txtEMPLOYEE_ADDRESS.Text = "."
        If txtEMPLOYEE_CITY.Text = "" Then txtEMPLOYEE_CITY.Text = "."
        If txtEMPLOYEE_CODE.Text = "" Then txtEMPLOYEE_CODE.Text = "."
        If txtEMPLOYEE_CONTACT.Text = "" Then txtEMPLOYEE_CONTACT.Text = "."
        If txtEMPLOYEE_CONTACT_NUMBER.Text = "" Then txtEMPLOYEE_CONTACT_NUMBER.Text = "."
        If txtEMPLOYEE_HOME_NUMBER.Text = "" Then txtEMPLOYEE_HOME_NUMBER.Text = "."
        If txtEMPLOYEE_LICENSE.Text = "" Then txtEMPLOYEE_LICENSE.Text = "."
        If txtEMPLOYEE_NAME.Text = "" Then txtEMPLOYEE_NAME.Text = "."
        If txtEMPLOYEE_STATE.Text = "" Then txtEMPLOYEE_STATE.Text = "."
        If txtEMPLOYEE_ZIP.Text = "" Then txtEMPLOYEE_ZIP.Text = "."
        If txtMessagingNumber.Text = "" Then txtMessagingNumber.Text = "."
        ' The example placeholder is also turned into ".", so the sample text is never saved as a
        ' messaging number.
        If txtMessagingNumber.Text = "e.g.: 1234567890@vtext.com" Then txtMessagingNumber.Text = "."
        ' The Integer 0 is converted implicitly to the text "0".
        If txtComRate.Text = "" Then txtComRate.Text = 0
        ' Both sync labels are set together whenever the ID is empty, so the code and the ID never
        ' disagree on a missing value.
        If lblTDcomIDData.Text = "" Then
            lblTDcomCode.Text = "0"
            lblTDcomIDData.Text = "0"
        End If
        NoEvents = mySaveNoEvents
    End Sub
    ''' <summary>
    ''' Three texts mean "no number": empty, ".", which NoNulls writes, and the placeholder. Each
    ''' one unchecks the box, disables the field and shows the placeholder. Any other text checks
    ''' and enables it. Changing Checked fires chkMessagingEnabled_CheckedChanged unless
    ''' SubFormLoading is True.
    ''' </summary>
    Private Sub TXTMSGExample()
        If txtMessagingNumber.Text = "" Then
            chkMessagingEnabled.Checked = False
            txtMessagingNumber.Enabled = False
            txtMessagingNumber.Text = "e.g.: 1234567890@vtext.com"
            Exit Sub
        End If
        If txtMessagingNumber.Text = "." Then
            chkMessagingEnabled.Checked = False
            txtMessagingNumber.Enabled = False
            txtMessagingNumber.Text = "e.g.: 1234567890@vtext.com"
            Exit Sub
        End If
        If txtMessagingNumber.Text = "e.g.: 1234567890@vtext.com" Then
            chkMessagingEnabled.Checked = False
            txtMessagingNumber.Enabled = False
            txtMessagingNumber.Text = "e.g.: 1234567890@vtext.com"
            Exit Sub
        End If
        chkMessagingEnabled.Checked = True
        txtMessagingNumber.Enabled = True
    End Sub
    ''' <summary>
    ''' Creates a blank row and opens every entry control for it. NoNulls then fills the new row's
    ''' boxes with ".", which btnUpdate treats as blank. The user must therefore type a code and a
    ''' name before the row can be saved.
    ''' </summary>
    Private Sub AddNew()
        'allow editing or adding
        txtCOMMENTS.Enabled = True
        txtEMPLOYEE_ADDRESS.Enabled = True
        txtEMPLOYEE_CITY.Enabled = True
        txtEMPLOYEE_CODE.Enabled = True
        txtEMPLOYEE_CONTACT.Enabled = True
        txtEMPLOYEE_CONTACT_NUMBER.Enabled = True
        txtEMPLOYEE_HOME_NUMBER.Enabled = True
        txtEMPLOYEE_LICENSE.Enabled = True
        txtEMPLOYEE_NAME.Enabled = True
        txtEMPLOYEE_STATE.Enabled = True
        txtEMPLOYEE_ZIP.Enabled = True
        chkInactive.Enabled = True
        chkMessagingEnabled.Enabled = True

        'do the add new
        Try
            ' Committing the current edit first pushes pending box values into the row being left,
            ' before AddNew moves the binding to the new row.
            Me.BindingContext(DS_tbl_EMPLOYEE1, "tbl_EMPLOYEE").EndCurrentEdit()
            Me.BindingContext(DS_tbl_EMPLOYEE1, "tbl_EMPLOYEE").AddNew()
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": AddNew")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        ' The new row is last, so with 5 existing rows the label reads "6 of  6".
        DS_tbl_Employee1_PositionChanged()
        NoNulls()
        TXTMSGExample()
        txtEMPLOYEE_CODE.Focus()
    End Sub
    ''' <summary>
    ''' Reloads the employees and checks that any rows exist. If none do, it inserts and saves a
    ''' placeholder row with code and name "TEMP" and closes the form. The SELECT uses the literal
    ''' False for the "MDE" type and for any unrecognised type, and 0 for "SQL".
    ''' </summary>
    Private Sub VerifyRecordCount()
        'verify there is a record in the table
        Select Case SQL_DatabaseType
            Case "MDE"
                OleDbSelectCommand1.CommandText = "SELECT " & TowAdminGlobal.FieldList_tbl_EMPLOYEE() & " FROM tbl_EMPLOYEE WHERE INACTIVE = False"
            Case "SQL"
                OleDbSelectCommand1.CommandText = "SELECT " & TowAdminGlobal.FieldList_tbl_EMPLOYEE() & " FROM tbl_EMPLOYEE WHERE INACTIVE = 0"
            Case Else
                OleDbSelectCommand1.CommandText = "SELECT " & TowAdminGlobal.FieldList_tbl_EMPLOYEE() & " FROM tbl_EMPLOYEE WHERE INACTIVE = False"
        End Select
        ' The inner catch logs with tag (1) and rethrows, and its Finally closes the connection.
        ' The outer catch logs again with tag (2) and shows the message, so one fill failure
        ' writes two log entries.
        Try
            Try
                If Not OleDbConnection1.State = ConnectionState.Open Then OleDbConnection1.Open()
                DS_tbl_EMPLOYEE1.Clear()
                DA_tbl_EMPLOYEE.Fill(DS_tbl_EMPLOYEE1)
            Catch ex As Exception
                AppendSB(Me.Name.ToString & ": VerifyRecordCount (1)")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()
                Throw ex
            Finally
                OleDbConnection1.Close()
            End Try
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": VerifyRecordCount (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        DS_tbl_Employee1_PositionChanged()
        ' The empty-table branch opens the controls and adds a row, in the same steps as AddNew.
        If Not Me.BindingContext(DS_tbl_EMPLOYEE1, "tbl_EMPLOYEE").Count > 0 Then
            txtCOMMENTS.Enabled = True
            txtEMPLOYEE_ADDRESS.Enabled = True
            txtEMPLOYEE_CITY.Enabled = True
            txtEMPLOYEE_CODE.Enabled = True
            txtEMPLOYEE_CONTACT.Enabled = True
            txtEMPLOYEE_CONTACT_NUMBER.Enabled = True
            txtEMPLOYEE_HOME_NUMBER.Enabled = True
            txtEMPLOYEE_LICENSE.Enabled = True
            txtEMPLOYEE_NAME.Enabled = True
            txtEMPLOYEE_STATE.Enabled = True
            txtEMPLOYEE_ZIP.Enabled = True
            chkInactive.Enabled = True
            chkMessagingEnabled.Enabled = True
            Try
                Me.BindingContext(DS_tbl_EMPLOYEE1, "tbl_EMPLOYEE").EndCurrentEdit()
                Me.BindingContext(DS_tbl_EMPLOYEE1, "tbl_EMPLOYEE").AddNew()
            Catch ex As Exception
                AppendSB(Me.Name.ToString & ": VerifyRecordCount (2)")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()
            End Try
            ' "TEMP" fills the two fields that btnUpdate requires; NoNulls then gives every other
            ' box ".".
            txtEMPLOYEE_CODE.Text = "TEMP"
            txtEMPLOYEE_NAME.Text = "TEMP"
            NoNulls()
            If chkInactive.Checked = True Then
                lblInactiveData.Text = "True"
            Else
                lblInactiveData.Text = "False"
            End If
            If chkMessagingEnabled.Checked = True Then
                lblDataTextEnabled.Text = "True"
            Else
                lblDataTextEnabled.Text = "False"
            End If
            Try
                ' The form closes only if the save succeeds; on failure the message is shown and
                ' the form stays open.
                UpdateDataSet()
                Me.Close()
            Catch ex As Exception
                AppendSB(Me.Name.ToString & ": VerifyRecordCount (3)")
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
    End Sub
#End Region

#Region " Button Clicks "
    ''' <summary>
    ''' After confirmation, removes the current row from the binding, which marks it deleted in the
    ''' dataset. The check boxes are then synced to the row that becomes current. That row is passed
    ''' through NoNulls, the deletion is saved, and VerifyRecordCount reloads and ensures at least
    ''' one row remains.
    ''' </summary>
    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        If MsgBox("You are about to permanently delete this record. Do you want to proceed?", MsgBoxStyle.YesNo, "Confirm Permanent Delete") = MsgBoxResult.Yes Then
            If Me.BindingContext(DS_tbl_EMPLOYEE1, "tbl_EMPLOYEE").Count > 0 Then
                ' RemoveAt takes the current position; for example, at position 2 of 5 the third
                ' row goes and the binding moves to a neighbouring row.
                Me.BindingContext(DS_tbl_EMPLOYEE1, "tbl_EMPLOYEE").RemoveAt(Me.BindingContext(DS_tbl_EMPLOYEE1, "tbl_EMPLOYEE").Position)
                DS_tbl_Employee1_PositionChanged()
                ' SubFormLoading makes the CheckedChanged handler return early, so setting the
                ' boxes from the labels does not write back into lblDataTextEnabled.
                SubFormLoading = True
                ' Each comparison gives False for any label text other than exactly "True".
                chkInactive.Checked = (lblInactiveData.Text = "True")
                chkMessagingEnabled.Checked = (lblDataTextEnabled.Text = "True")
                SubFormLoading = False
                NoNulls()
                Try
                    UpdateDataSet()
                    ' If the deleted row was the last one, VerifyRecordCount adds and saves the
                    ' TEMP row before the form closes.
                    VerifyRecordCount()
                    Me.Close()
                Catch ex As Exception
                    ' Like with "*" on both ends matches the text anywhere in the message. Under
                    ' binary comparison, the default, the lowercase pattern misses upper-case
                    ' wording, which the third pattern covers.
                    If ex.Message Like "*primary key*" Or ex.Message Like "*unique*" Or ex.Message Like "*Violation of PRIMARY KEY constraint*" Then
                        MsgBox("The Employee Code already exists in the Database", MsgBoxStyle.OkOnly, "Duplicate Employee Code")
                        txtEMPLOYEE_CODE.Focus()
                    Else
                        AppendSB(Me.Name.ToString & ": Delete")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        ProcessingPause = True
                        SplashPause = True
                        MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
                        SplashPause = False
                        ProcessingPause = False
                    End If
                End Try
            End If
        End If
    End Sub
    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        'Add new record
        AddNew()
    End Sub
    ''' <summary>
    ''' With rows present, refuses to save while the code or name is blank, then runs NoNulls, saves
    ''' and closes. A key or unique error is shown as a duplicate, and other errors are logged and
    ''' shown. With no rows, it builds and saves a TEMP record as VerifyRecordCount does.
    ''' </summary>
    Private Sub btnUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdate.Click
        If Me.BindingContext(DS_tbl_EMPLOYEE1, "tbl_EMPLOYEE").Count > 0 Then
            ' "." counts as blank because NoNulls and AddNew write it into empty boxes; this
            ' blocks saving a new row until real text is typed.
            If txtEMPLOYEE_CODE.Text = "" Or txtEMPLOYEE_CODE.Text = "." Then
                MsgBox("Employee Code cannot be blank, please enter a value.", MsgBoxStyle.OkOnly, "Employee Code Required")
                txtEMPLOYEE_CODE.Focus()
                Exit Sub
            End If
            If txtEMPLOYEE_NAME.Text = "" Or txtEMPLOYEE_NAME.Text = "." Then
                MsgBox("Employee Name cannot be empty, please enter a value.", MsgBoxStyle.OkOnly, "Employee Name Required")
                txtEMPLOYEE_NAME.Focus()
                Exit Sub
            End If
            NoNulls()
            Try
                UpdateDataSet()
                ' Me.Close does not leave the method, so the label refresh below still runs after
                ' a successful save.
                Me.Close()
            Catch ex As Exception
                ' On a duplicate the form stays open with focus on the code, so the user can
                ' change it and press Update again.
                If ex.Message Like "*primary key*" Or ex.Message Like "*unique*" Or ex.Message Like "*Violation of PRIMARY KEY constraint*" Then
                    ProcessingPause = True
                    SplashPause = True
                    MsgBox("The Employee Code or Employee Name already exists in the Database", MsgBoxStyle.OkOnly, "Duplicate Employee")
                    ProcessingPause = False
                    SplashPause = False
                    txtEMPLOYEE_CODE.Focus()
                Else
                    AppendSB(Me.Name.ToString & ": Update (1)")
                    AppendSB("Message: " & ex.Message)
                    AppendSB("Stack: " & ex.StackTrace)
                    LogGSB()
                    ProcessingPause = True
                    SplashPause = True
                    MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
                    SplashPause = False
                    ProcessingPause = False
                End If
            End Try
            DS_tbl_Employee1_PositionChanged()
        Else 'do the add new
            'allow editing or adding
            txtCOMMENTS.Enabled = True
            txtEMPLOYEE_ADDRESS.Enabled = True
            txtEMPLOYEE_CITY.Enabled = True
            txtEMPLOYEE_CODE.Enabled = True
            txtEMPLOYEE_CONTACT.Enabled = True
            txtEMPLOYEE_CONTACT_NUMBER.Enabled = True
            txtEMPLOYEE_HOME_NUMBER.Enabled = True
            txtEMPLOYEE_LICENSE.Enabled = True
            txtEMPLOYEE_NAME.Enabled = True
            txtEMPLOYEE_STATE.Enabled = True
            txtEMPLOYEE_ZIP.Enabled = True
            chkInactive.Enabled = True
            chkMessagingEnabled.Enabled = True

            'do the add new
            Try
                Me.BindingContext(DS_tbl_EMPLOYEE1, "tbl_EMPLOYEE").EndCurrentEdit()
                Me.BindingContext(DS_tbl_EMPLOYEE1, "tbl_EMPLOYEE").AddNew()
            Catch ex As Exception
                AppendSB(Me.Name.ToString & ": Update (2)")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()
            End Try
            ' These are the same placeholder values as VerifyRecordCount uses for an empty table,
            ' so both routes leave the table with one saveable row.
            txtEMPLOYEE_CODE.Text = "TEMP"
            txtEMPLOYEE_NAME.Text = "TEMP"
            NoNulls()
            Try
                UpdateDataSet()
                Me.Close()
            Catch ex As Exception
                AppendSB(Me.Name.ToString & ": Update (3)")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()
                ProcessingPause = True
                SplashPause = True
                MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
                SplashPause = False
                ProcessingPause = False
            End Try
            Me.Close()
        End If

    End Sub
    ''' <summary>
    ''' Discards the pending edit on the current row. VerifyRecordCount then clears the dataset and
    ''' reloads it, which drops any other unsaved rows and ensures one row exists, and the form
    ''' closes.
    ''' </summary>
    Private Sub btnCancelAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelAll.Click

        Me.BindingContext(DS_tbl_EMPLOYEE1, "tbl_EMPLOYEE").CancelCurrentEdit()

        VerifyRecordCount()

        Me.Close()

    End Sub
    ''' <summary>
    ''' Each navigation handler first copies the Inactive box into its label and runs NoNulls, so
    ''' the row being left keeps "." rather than empty text. It then moves, refreshes the label and
    ''' restores both check boxes from the new row's labels.
    ''' </summary>
    Private Sub btnNavFirst_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNavFirst.Click

        If Me.chkInactive.Checked = True Then
            lblInactiveData.Text = "True"
        Else
            lblInactiveData.Text = "False"
        End If

        NoNulls()

        ' Position 0 is the first row, shown as "1 of  n".
        Me.BindingContext(DS_tbl_EMPLOYEE1, "tbl_EMPLOYEE").Position = 0
        DS_tbl_Employee1_PositionChanged()

        If lblInactiveData.Text = "" Then lblInactiveData.Text = "False"
        ' The empty-text guard is needed because CBool throws on "", but it accepts "True" and
        ' "False" in either case.
        chkInactive.Checked = CBool(lblInactiveData.Text)

        ' The texts "", "False" and "." all mean messaging is off. Only "True" turns it on, and
        ' any other text leaves the controls as they were.
        If lblDataTextEnabled.Text = "" Then
            chkMessagingEnabled.Checked = False
            txtMessagingNumber.Enabled = False
            txtMessagingNumber.Text = "e.g.: 1234567890@vtext.com"
        ElseIf lblDataTextEnabled.Text = "False" Then
            chkMessagingEnabled.Checked = False
            txtMessagingNumber.Enabled = False
            txtMessagingNumber.Text = "e.g.: 1234567890@vtext.com"
        ElseIf lblDataTextEnabled.Text = "." Then
            chkMessagingEnabled.Checked = False
            txtMessagingNumber.Enabled = False
            txtMessagingNumber.Text = "e.g.: 1234567890@vtext.com"
        ElseIf lblDataTextEnabled.Text = "True" Then
            chkMessagingEnabled.Checked = True
            txtMessagingNumber.Enabled = True
        End If

    End Sub
    ''' <summary>
    ''' Moves to the last row using the table's row count; with 7 rows the position becomes 6 and
    ''' the label reads "7 of  7".
    ''' </summary>
    Private Sub btnLast_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLast.Click

        If Me.chkInactive.Checked = True Then
            lblInactiveData.Text = "True"
        Else
            lblInactiveData.Text = "False"
        End If

        NoNulls()

        ' The count comes from the DataTable rather than the binding, unlike the other navigation
        ' handlers.
        Me.BindingContext(DS_tbl_EMPLOYEE1, "tbl_EMPLOYEE").Position = DS_tbl_EMPLOYEE1.Tables("tbl_EMPLOYEE").Rows.Count - 1
        DS_tbl_Employee1_PositionChanged()

        If lblInactiveData.Text = "" Then lblInactiveData.Text = "False"
        chkInactive.Checked = CBool(lblInactiveData.Text)

        If lblDataTextEnabled.Text = "" Then
            chkMessagingEnabled.Checked = False
            txtMessagingNumber.Enabled = False
            txtMessagingNumber.Text = "e.g.: 1234567890@vtext.com"
        ElseIf lblDataTextEnabled.Text = "False" Then
            chkMessagingEnabled.Checked = False
            txtMessagingNumber.Enabled = False
            txtMessagingNumber.Text = "e.g.: 1234567890@vtext.com"
        ElseIf lblDataTextEnabled.Text = "." Then
            chkMessagingEnabled.Checked = False
            txtMessagingNumber.Enabled = False
            txtMessagingNumber.Text = "e.g.: 1234567890@vtext.com"
        ElseIf lblDataTextEnabled.Text = "True" Then
            chkMessagingEnabled.Checked = True
            txtMessagingNumber.Enabled = True
        End If

    End Sub
    ''' <summary>
    ''' Moves back one row. The CurrencyManager clamps Position to its valid range, so at the first
    ''' row the position stays 0.
    ''' </summary>
    Private Sub btnNavPrev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNavPrev.Click

        If Me.chkInactive.Checked = True Then
            lblInactiveData.Text = "True"
        Else
            lblInactiveData.Text = "False"
        End If

        NoNulls()

        ' For example, from position 3 this sets 2 and the label shows "3 of  n".
        Me.BindingContext(DS_tbl_EMPLOYEE1, "tbl_EMPLOYEE").Position = Me.BindingContext(DS_tbl_EMPLOYEE1, "tbl_EMPLOYEE").Position - 1
        DS_tbl_Employee1_PositionChanged()

        If lblInactiveData.Text = "" Then lblInactiveData.Text = "False"
        chkInactive.Checked = CBool(lblInactiveData.Text)

        If lblDataTextEnabled.Text = "" Then
            chkMessagingEnabled.Checked = False
            txtMessagingNumber.Enabled = False
            txtMessagingNumber.Text = "e.g.: 1234567890@vtext.com"
        ElseIf lblDataTextEnabled.Text = "False" Then
            chkMessagingEnabled.Checked = False
            txtMessagingNumber.Enabled = False
            txtMessagingNumber.Text = "e.g.: 1234567890@vtext.com"
        ElseIf lblDataTextEnabled.Text = "." Then
            chkMessagingEnabled.Checked = False
            txtMessagingNumber.Enabled = False
            txtMessagingNumber.Text = "e.g.: 1234567890@vtext.com"
        ElseIf lblDataTextEnabled.Text = "True" Then
            chkMessagingEnabled.Checked = True
            txtMessagingNumber.Enabled = True
        End If

    End Sub
    ''' <summary>
    ''' Moves forward one row. At the last row the clamped position stays put, so repeated clicks
    ''' keep showing "n of  n".
    ''' </summary>
    Private Sub btnNavNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNavNext.Click

        If Me.chkInactive.Checked = True Then
            lblInactiveData.Text = "True"
        Else
            lblInactiveData.Text = "False"
        End If

        NoNulls()

        Me.BindingContext(DS_tbl_EMPLOYEE1, "tbl_EMPLOYEE").Position = Me.BindingContext(DS_tbl_EMPLOYEE1, "tbl_EMPLOYEE").Position + 1
        DS_tbl_Employee1_PositionChanged()

        If lblInactiveData.Text = "" Then lblInactiveData.Text = "False"
        chkInactive.Checked = CBool(lblInactiveData.Text)

        If lblDataTextEnabled.Text = "" Then
            chkMessagingEnabled.Checked = False
            txtMessagingNumber.Enabled = False
            txtMessagingNumber.Text = "e.g.: 1234567890@vtext.com"
        ElseIf lblDataTextEnabled.Text = "False" Then
            chkMessagingEnabled.Checked = False
            txtMessagingNumber.Enabled = False
            txtMessagingNumber.Text = "e.g.: 1234567890@vtext.com"
        ElseIf lblDataTextEnabled.Text = "." Then
            chkMessagingEnabled.Checked = False
            txtMessagingNumber.Enabled = False
            txtMessagingNumber.Text = "e.g.: 1234567890@vtext.com"
        ElseIf lblDataTextEnabled.Text = "True" Then
            chkMessagingEnabled.Checked = True
            txtMessagingNumber.Enabled = True
        End If

    End Sub

#End Region

#Region " DataAdapter Code "
    ''' <summary>
    ''' Fills DS_tbl_EMPLOYEE1 using whatever select text was last set on the adapter. The inner
    ''' catch logs with tag (1) and rethrows, so the caller decides how to report the error. The
    ''' outer Finally closes the connection even when the fill fails.
    ''' </summary>
    Public Sub LoadDataSet()
        'Load Function
        Try
            Try
                ' The connection is opened only if it is not already open, so a call made while it
                ' is open does not throw.
                If Not OleDbConnection1.State = ConnectionState.Open Then OleDbConnection1.Open()
                ' Fill adds to rows already present, so clearing first keeps the table an exact
                ' copy of the query result.
                DS_tbl_EMPLOYEE1.Clear()
                DA_tbl_EMPLOYEE.Fill(DS_tbl_EMPLOYEE1)
            Catch ex As Exception
                AppendSB(Me.Name.ToString & ": LoadDataset (1)")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()
                Throw ex
            End Try
        Finally
            OleDbConnection1.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Copies both check boxes into their labels and commits the box text to the current row. It
    ''' then sends only the pending changes to the database. When nothing has changed, GetChanges
    ''' returns Nothing and no database call is made. Exceptions are logged and rethrown, so Update
    ''' and Delete can tell duplicate-key errors from others.
    ''' </summary>
    Public Sub UpdateDataSet()
        'Enter any last second changes before updating
        If Me.chkInactive.Checked = True Then
            lblInactiveData.Text = "True"
        Else
            lblInactiveData.Text = "False"
        End If
        If Me.chkMessagingEnabled.Checked = True Then
            lblDataTextEnabled.Text = "True"
        Else
            lblDataTextEnabled.Text = "False"
        End If

        'Update Function
        Dim ChangedRows As New DS_tbl_EMPLOYEE
        Me.ValidateChildren(System.Windows.Forms.ValidationConstraints.None) ' writes the boxes into their columns; Mono's EndCurrentEdit does not
        ' EndCurrentEdit ends the row edit, so the row's state becomes Added or Modified and
        ' GetChanges can see it.
        Me.BindingContext(DS_tbl_EMPLOYEE1, "tbl_EMPLOYEE").EndCurrentEdit()
        ChangedRows = CType(DS_tbl_EMPLOYEE1.GetChanges, DS_tbl_EMPLOYEE)
        If Not ChangedRows Is Nothing Then
            Try
                UpdateDataSource(ChangedRows)
                ' Merging the saved copy back and then calling AcceptChanges leaves every row
                ' Unchanged. Without AcceptChanges, the next save would send the same rows again.
                DS_tbl_EMPLOYEE1.Merge(ChangedRows)
                DS_tbl_EMPLOYEE1.AcceptChanges()
            Catch ex As Exception
                AppendSB(Me.Name.ToString & ": UpdateDataset")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()
                Throw ex
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Opens the connection and lets the adapter issue an insert, update or delete for each row
    ''' according to its RowState. Errors are logged and rethrown, and Finally closes the
    ''' connection. The connection is opened unconditionally, unlike in LoadDataSet.
    ''' </summary>
    Public Sub UpdateDataSource(ByVal ChangedRows As DS_tbl_EMPLOYEE)
        'Update Datasource Function
        Try
            If Not ChangedRows Is Nothing Then
                OleDbConnection1.Open()
                DA_tbl_EMPLOYEE.Update(ChangedRows)
            End If
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": UpdateDatasource")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            Throw ex
        Finally
            OleDbConnection1.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Fills a caller-supplied dataset with constraint checking turned off, so rows can load in any
    ''' order. Finally turns checking back on, which throws a ConstraintException if the loaded rows
    ''' break a constraint.
    ''' </summary>
    Public Sub FillDataSet(ByVal dataSet As DS_tbl_EMPLOYEE)
        'Fill Function
        dataSet.EnforceConstraints = False
        Try
            OleDbConnection1.Open()
            DA_tbl_EMPLOYEE.Fill(dataSet)
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": FillDataset")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            Throw ex
        Finally
            dataSet.EnforceConstraints = True
            OleDbConnection1.Close()
        End Try
    End Sub

#End Region

#Region " Record # Indicator "
    ''' <summary>
    ''' Builds the label from position plus one and the binding count, with two spaces after "of".
    ''' Position 0 of 3 rows gives "1 of  3", and an empty table gives "0 of  0" because its
    ''' position is -1.
    ''' </summary>
    Private Sub DS_tbl_Employee1_PositionChanged()
        lblNavLocation.Text = (Me.BindingContext(DS_tbl_EMPLOYEE1, "tbl_EMPLOYEE").Position + 1).ToString & " of  " & Me.BindingContext(DS_tbl_EMPLOYEE1, "tbl_EMPLOYEE").Count.ToString
    End Sub
#End Region

#Region " Change Bools  "

    ''' <summary>
    ''' Raising SubFormLoading on close makes later CheckedChanged events return early instead of
    ''' touching controls being torn down.
    ''' </summary>
    Private Sub ConfigWiz3_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        SubFormLoading = True
    End Sub
    ''' <summary>
    ''' Ignored while SubFormLoading is True. Checking the box marks the label "True", enables the
    ''' field, and focuses and selects its text, so typing replaces the placeholder. Unchecking
    ''' marks it "False", disables the field and restores the placeholder, which NoNulls later turns
    ''' into ".".
    ''' </summary>
    Private Sub chkMessagingEnabled_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMessagingEnabled.CheckedChanged
        If SubFormLoading = True Then Exit Sub
        If chkMessagingEnabled.Checked = True Then
            lblDataTextEnabled.Text = "True"
            txtMessagingNumber.Enabled = True
            txtMessagingNumber.Focus()
            txtMessagingNumber.SelectAll()
        Else
            lblDataTextEnabled.Text = "False"
            txtMessagingNumber.Enabled = False
            txtMessagingNumber.Text = "e.g.: 1234567890@vtext.com"
        End If
    End Sub
#End Region

#Region " Sync Functions "
    Private Sub cboSelectID_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboSelectID.SelectedValueChanged

    End Sub

#End Region

End Class
