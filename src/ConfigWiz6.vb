' Shows the rows of tbl_PROPERTY one at a time through data binding on DS_tbl_PROPERTY1 and lets
' the user add, save and step through them. Loading goes LoadDataSet then FillDataSet; saving goes
' NoNulls, then UpdateDataSet, then UpdateDataSource, which sends only the changed rows and then
' merges and accepts them. Every position read or write goes through
' BindingContext(DS_tbl_PROPERTY1, "tbl_PROPERTY"), and DS_tbl_PROPERTY1_PositionChanged refreshes
' the "n of m" label after each move. The Inactive checkbox is copied into lblInactiveData before
' moves and saves and read back from it afterwards. When the table is empty, Update and Cancel All
' each create and save a TEMP row before closing, and the form sets the shared ShowNext flag to
' True on a successful Update or False on Cancel All.
Public Partial Class ConfigWiz6

    ''' <summary>
    ''' SubFormLoading stays True for the whole load and is cleared only at the end. A load error is
    ''' logged and shown but does not stop the form, which then opens with whatever the data set
    ''' holds.
    ''' </summary>
    Private Sub AgentInfo_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        EmptyTextAsNull(Me)
        TowAdminGlobal.SubFormLoading = True

        ' The connection string must be set before LoadDataSet, because FillDataSet opens this
        ' connection.
        OleDbConnection1.ConnectionString = TowAdminGlobal.SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, False)

        Try
            LoadDataSet()
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Load")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ' Both pause flags are raised only while the error box is up and lowered right after
            ' it, the same pattern used around every message box in this form.
            ProcessingPause = True
            SplashPause = True

            MsgBox("An error has been detected: " & Chr(13) & Chr(10) & Chr(13) & Chr(10) & ex.Message & Chr(13) & Chr(10) & ex.StackTrace, , Me.Text.ToString & " Error")

            SplashPause = False
            ProcessingPause = False
        End Try

        ' With an empty table the binding position is -1, so the label reads "0 of  0".
        DS_tbl_PROPERTY1_PositionChanged()

        ' CBool("") would throw, so an empty value is turned into "False" before it is converted.
        If lblInactiveData.Text = "" Then lblInactiveData.Text = "False"
        chkInactive.Checked = CBool(lblInactiveData.Text)

        ' With no rows there is nothing to bind the boxes to, so they are disabled. The first Add
        ' click then sees txtAGENT_CODE disabled and only enables the boxes and starts a new row.
        If BindingContext(DS_tbl_PROPERTY1, "tbl_PROPERTY").Count <= 0 Then
            txtAGENT_ADDRESS.Enabled = False
            txtAGENT_CITY.Enabled = False
            txtAGENT_CODE.Enabled = False
            txtAGENT_DAILY_RATE.Enabled = False
            txtAGENT_HOURLY_RATE.Enabled = False
            txtAGENT_NAME.Enabled = False
            txtAGENT_PHONE.Enabled = False
            txtAGENT_STATE.Enabled = False
            txtAGENT_ZIP.Enabled = False
            chkInactive.Enabled = False
        End If
        'CONFIGURATION

        If Security_Activate Then
            ' The Add and Edit rights are checked only when Security_Activate is on; otherwise
            ' both buttons keep their design-time state.
            If Not Security_Configuration_Add Then btnAdd.Enabled = False
            If Not Security_Configuration_Edit Then btnUpdate.Enabled = False
        End If

        If ForceConfigWiz Then
            ' When ForceConfigWiz is set, the user cannot leave this step through Cancel All.
            btnCancelAll.Enabled = False
        End If

        TowAdminGlobal.SubFormLoading = False

    End Sub

    ''' <summary>
    ''' Puts a placeholder into every empty bound box and hidden label so the row that gets written
    ''' has no empty values: "." for text, 0 for the two rates, NullDate for the two dates and the
    ''' company name for the company. NoEvents is forced True while filling and then put back to its
    ''' earlier value rather than False, so a caller that already had it True keeps it.
    ''' </summary>
    Private Sub NoNulls()
        Dim _NoEvents As Boolean

        _NoEvents = NoEvents
        NoEvents = True

        If txtAGENT_ADDRESS.Text = "" Then txtAGENT_ADDRESS.Text = "."
        If txtAGENT_CITY.Text = "" Then txtAGENT_CITY.Text = "."
        If txtAGENT_CODE.Text = "" Then txtAGENT_CODE.Text = "."
        ' Assigning 0 to Text stores "0", which gives the rate columns a numeric zero instead of
        ' ".".
        If txtAGENT_DAILY_RATE.Text = "" Then txtAGENT_DAILY_RATE.Text = 0
        If txtAGENT_HOURLY_RATE.Text = "" Then txtAGENT_HOURLY_RATE.Text = 0
        If txtAGENT_NAME.Text = "" Then txtAGENT_NAME.Text = "."
        If txtAGENT_PHONE.Text = "" Then txtAGENT_PHONE.Text = "."
        If txtAGENT_STATE.Text = "" Then txtAGENT_STATE.Text = "."
        If txtAGENT_ZIP.Text = "" Then txtAGENT_ZIP.Text = "."
        ' The NULLlbl labels carry columns that have no visible box on this step, and they are
        ' padded the same way.
        If NULLlblBillingCode.Text = "" Then NULLlblBillingCode.Text = "."
        If NULLlblBillingName.Text = "" Then NULLlblBillingName.Text = "."
        If NULLlblComments.Text = "" Then NULLlblComments.Text = "."
        If NULLlblDescription.Text = "" Then NULLlblDescription.Text = "."
        If NULLlblEffectiveDate.Text = "" Then NULLlblEffectiveDate.Text = NullDate
        If NULLlblFax.Text = "" Then NULLlblFax.Text = "."
        If NULLlblMailingAddress.Text = "" Then NULLlblMailingAddress.Text = "."
        If NULLlblMailingCity.Text = "" Then NULLlblMailingCity.Text = "."
        If NULLlblMailingState.Text = "" Then NULLlblMailingState.Text = "."
        If NULLlblMailingZip.Text = "" Then NULLlblMailingZip.Text = "."
        If NULLlblOwnerAddress.Text = "" Then NULLlblOwnerAddress.Text = "."
        If NULLlblOwnerCity.Text = "" Then NULLlblOwnerCity.Text = "."
        If NULLlblOwnerName.Text = "" Then NULLlblOwnerName.Text = "."
        If NULLlblOwnerPhone.Text = "" Then NULLlblOwnerPhone.Text = "."
        If NULLlblOwnerState.Text = "" Then NULLlblOwnerState.Text = "."
        If NULLlblOwnerZip.Text = "" Then NULLlblOwnerZip.Text = "."
        ' A date assigned to Text becomes a string in the current culture, and the binding
        ' parses it back into the date column.
        If NULLlblRenewalDate.Text = "" Then NULLlblRenewalDate.Text = NullDate
        If NULLlblType.Text = "" Then NULLlblType.Text = "."
        If NULLlblDataCourtID.Text = "" Then NULLlblDataCourtID.Text = "."
        ' The company column falls back to TowAdminCo.CompanyName1 rather than ".".
        If NULLlblCompany.Text = "" Then NULLlblCompany.Text = TowAdminCo.CompanyName1


        ' Restores the caller's NoEvents setting.
        NoEvents = _NoEvents
    End Sub


    ''' <summary>
    ''' Works in two clicks. When the boxes are enabled, it checks, saves the current row and then
    ''' starts a new one. When they are disabled (empty table), it only enables them, turns off
    ''' navigation and starts the row without saving. "." counts as blank because it is NoNulls'
    ''' placeholder, so a padded row with no real code or name is rejected.
    ''' </summary>
    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        Dim _Continue As Boolean

        ' Decides whether a new row is started after the save step; any validation or save error
        ' clears it.
        _Continue = True

        'if this is the first Agent, there is no info in the fields. Check then proceed.
        If txtAGENT_CODE.Enabled = True Then

            'check that fields are filled in
            If txtAGENT_NAME.Text = "" Or txtAGENT_CODE.Text = "" Or txtAGENT_NAME.Text = "." Or txtAGENT_CODE.Text = "." Then
                'this is a required field warning
                ProcessingPause = True
                SplashPause = True
                MsgBox("The Property Account Number and Property Name are required.", MsgBoxStyle.OkOnly, "Insufficient Information Entered")
                ProcessingPause = False
                SplashPause = False
                _Continue = False
                txtAGENT_CODE.Focus()
            Else
                ' NoNulls runs only after the required-field check; running it earlier would hide
                ' blank fields behind ".".
                NoNulls()
                Try
                    UpdateDataSet()
                    DS_tbl_PROPERTY1_PositionChanged()
                    ' Navigation is turned back on here because an earlier first click on an empty
                    ' table turned it off.
                    btnNavFirst.Enabled = True
                    btnNavPrev.Enabled = True
                    btnNavNext.Enabled = True
                    btnLast.Enabled = True
                Catch eUpdate As Exception
                    ' Duplicates are recognised only from the message text. For example, a message
                    ' containing "primary key" matches the first pattern, and any message without
                    ' these phrases takes the general error branch.
                    If eUpdate.Message Like "*primary key*" Or eUpdate.Message Like "*unique*" Or eUpdate.Message Like "*Violation of PRIMARY KEY constraint*" Then 'record exists already
                        MsgBox("The Property Account Number or Property Name already exists in the Database", MsgBoxStyle.OkOnly, "Duplicate Property")
                        _Continue = False
                        txtAGENT_CODE.Focus()
                    Else
                        _Continue = False
                        AppendSB(Me.Name.ToString & ": Update (1)")
                        AppendSB("Message: " & eUpdate.Message)
                        AppendSB("Stack: " & eUpdate.StackTrace)
                        LogGSB()
                        ProcessingPause = True
                        SplashPause = True

                        MsgBox("An error has been detected: " & Chr(13) & Chr(10) & Chr(13) & Chr(10) & eUpdate.Message & Chr(13) & Chr(10) & eUpdate.StackTrace, , Me.Text.ToString & " Error")

                        SplashPause = False
                        ProcessingPause = False
                    End If

                End Try
            End If
        Else
            'enable fields for editing from previous AddNew click
            txtAGENT_ADDRESS.Enabled = True
            txtAGENT_CITY.Enabled = True
            txtAGENT_CODE.Enabled = True
            txtAGENT_DAILY_RATE.Enabled = True
            txtAGENT_HOURLY_RATE.Enabled = True
            txtAGENT_NAME.Enabled = True
            txtAGENT_PHONE.Enabled = True
            txtAGENT_STATE.Enabled = True
            txtAGENT_ZIP.Enabled = True
            chkInactive.Enabled = True

            'disable navigation controls until record added
            btnNavFirst.Enabled = False
            btnNavPrev.Enabled = False
            btnNavNext.Enabled = False
            btnLast.Enabled = False

        End If

        ' A new row is started only after a successful check and save, or on the first click with
        ' an empty table. EndCurrentEdit pushes any pending edit into the current row before
        ' AddNew moves to the new one.
        If _Continue Then
            Try
                Me.BindingContext(DS_tbl_PROPERTY1, "tbl_PROPERTY").EndCurrentEdit()
                Me.BindingContext(DS_tbl_PROPERTY1, "tbl_PROPERTY").AddNew()

            Catch eAdd As Exception
                ' A failed AddNew is only logged, with no message box; the label refresh and focus
                ' below still run.
                AppendSB(Me.Name.ToString & ": Add")
                AppendSB("Message: " & eAdd.Message)
                AppendSB("Stack: " & eAdd.StackTrace)
                LogGSB()

            End Try
            DS_tbl_PROPERTY1_PositionChanged()
            txtAGENT_CODE.Focus()
        End If
    End Sub


    ''' <summary>
    ''' Saves and moves on. With rows, it checks the code and then the name, pads with NoNulls,
    ''' saves, and closes only if nothing failed. With no rows, it creates a row, fills it with TEMP
    ''' values and saves it, so this step always tries to leave at least one row behind.
    ''' </summary>
    Private Sub btnUpdate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnUpdate.Click
        Dim _Continue As Boolean

        _Continue = True

        If Me.BindingContext(DS_tbl_PROPERTY1, "tbl_PROPERTY").Count > 0 Then

            If txtAGENT_CODE.Text = "" Or txtAGENT_CODE.Text = "." Then
                MsgBox("Agent Code cannot be blank, please enter a value.", , "Agent Code Required")
                _Continue = False
                txtAGENT_CODE.Focus()

            ElseIf txtAGENT_NAME.Text = "" Or txtAGENT_NAME.Text = "." Then
                MsgBox("Agent Name cannot be blank, please enter a value.", , "Agent Name Required")
                _Continue = False
                txtAGENT_NAME.Focus()
            Else
                'no errors found, continue

                NoNulls()

                Try
                    ' Exceptions from UpdateDataSet reach here because it rethrows them after
                    ' logging.
                    UpdateDataSet()
                    DS_tbl_PROPERTY1_PositionChanged()
                Catch eUpdate As Exception
                    If eUpdate.Message Like "*primary key*" Or eUpdate.Message Like "*unique*" Or eUpdate.Message Like "*Violation of PRIMARY KEY constraint*" Then  'record exists already
                        MsgBox("The Property Account Number or Property Name already exists in the Database", , "Duplicate Property")
                        _Continue = False
                        txtAGENT_CODE.Focus()
                    Else
                        _Continue = False

                        AppendSB(Me.Name.ToString & ": Update (1)")
                        AppendSB("Message: " & eUpdate.Message)
                        AppendSB("Stack: " & eUpdate.StackTrace)
                        LogGSB()
                        ProcessingPause = True
                        SplashPause = True

                        MsgBox("An error has been detected: " & Chr(13) & Chr(10) & Chr(13) & Chr(10) & eUpdate.Message & Chr(13) & Chr(10) & eUpdate.StackTrace, , Me.Text.ToString & " Error")

                        SplashPause = False
                        ProcessingPause = False
                    End If
                End Try

            End If
        Else
            'enable fields for editing from previous AddNew click
            txtAGENT_ADDRESS.Enabled = True
            txtAGENT_CITY.Enabled = True
            txtAGENT_CODE.Enabled = True
            txtAGENT_DAILY_RATE.Enabled = True
            txtAGENT_HOURLY_RATE.Enabled = True
            txtAGENT_NAME.Enabled = True
            txtAGENT_PHONE.Enabled = True
            txtAGENT_STATE.Enabled = True
            txtAGENT_ZIP.Enabled = True
            chkInactive.Enabled = True

            Try
                Me.BindingContext(DS_tbl_PROPERTY1, "tbl_PROPERTY").EndCurrentEdit()
                Me.BindingContext(DS_tbl_PROPERTY1, "tbl_PROPERTY").AddNew()

            Catch eAdd As Exception
                ' An AddNew failure is shown but does not clear _Continue, so the form can still
                ' close if the save below succeeds.
                AppendSB(Me.Name.ToString & ": Update (2)")
                AppendSB("Message: " & eAdd.Message)
                AppendSB("Stack: " & eAdd.StackTrace)
                LogGSB()
                ProcessingPause = True
                SplashPause = True

                MsgBox("An error has been detected: " & Chr(13) & Chr(10) & Chr(13) & Chr(10) & eAdd.Message & Chr(13) & Chr(10) & eAdd.StackTrace, , Me.Text.ToString & " Error")

                SplashPause = False
                ProcessingPause = False
            End Try

            'default defaults for first Agent for use wizard
            txtAGENT_CODE.Text = "TEMP"
            txtAGENT_NAME.Text = "TEMP"
            NoNulls()

            Try
                UpdateDataSet()
            Catch eUpdate As Exception
                ' Only a failed save of the TEMP row keeps the form open.
                _Continue = False
                AppendSB(Me.Name.ToString & ": Update (3)")
                AppendSB("Message: " & eUpdate.Message)
                AppendSB("Stack: " & eUpdate.StackTrace)
                LogGSB()
                ProcessingPause = True
                SplashPause = True

                MsgBox("An error has been detected: " & Chr(13) & Chr(10) & Chr(13) & Chr(10) & eUpdate.Message & Chr(13) & Chr(10) & eUpdate.StackTrace, , Me.Text.ToString & " Error")

                SplashPause = False
                ProcessingPause = False
            End Try
        End If

        If _Continue Then
            ' ShowNext is set only on this success path; Cancel All sets it False.
            ShowNext = True
            Me.Close()
        End If
    End Sub


    ''' <summary>
    ''' Discards unsaved typing in the current row, then closes with ShowNext False whether or not
    ''' the steps below succeed.
    ''' </summary>
    Private Sub btnCancelAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelAll.Click

        ' Cancelling a row begun by AddNew removes it, so after a first Add click on an empty
        ' table the count below is back to 0.
        Me.BindingContext(DS_tbl_PROPERTY1, "tbl_PROPERTY").CancelCurrentEdit()

        ' An empty table still gets a TEMP row here, the same way as in btnUpdate_Click.
        If Me.BindingContext(DS_tbl_PROPERTY1, "tbl_PROPERTY").Count <= 0 Then
            'enable fields for editing from previous AddNew click
            txtAGENT_ADDRESS.Enabled = True
            txtAGENT_CITY.Enabled = True
            txtAGENT_CODE.Enabled = True
            txtAGENT_DAILY_RATE.Enabled = True
            txtAGENT_HOURLY_RATE.Enabled = True
            txtAGENT_NAME.Enabled = True
            txtAGENT_PHONE.Enabled = True
            txtAGENT_STATE.Enabled = True
            txtAGENT_ZIP.Enabled = True
            chkInactive.Enabled = True


            Try
                Me.BindingContext(DS_tbl_PROPERTY1, "tbl_PROPERTY").EndCurrentEdit()
                Me.BindingContext(DS_tbl_PROPERTY1, "tbl_PROPERTY").AddNew()

            Catch eAdd As Exception
                AppendSB(Me.Name.ToString & ": CancelAll (1)")
                AppendSB("Message: " & eAdd.Message)
                AppendSB("Stack: " & eAdd.StackTrace)
                LogGSB()
                ProcessingPause = True
                SplashPause = True

                MsgBox("An error has been detected: " & Chr(13) & Chr(10) & Chr(13) & Chr(10) & eAdd.Message & Chr(13) & Chr(10) & eAdd.StackTrace, , Me.Text.ToString & " Error")

                SplashPause = False
                ProcessingPause = False
            End Try

            'default defaults for first Agent for use wizard
            txtAGENT_CODE.Text = "TEMP"
            txtAGENT_NAME.Text = "TEMP"
            NoNulls()
            Try
                UpdateDataSet()
            Catch eUpdate As Exception
                AppendSB(Me.Name.ToString & ": CancelAll (2)")
                AppendSB("Message: " & eUpdate.Message)
                AppendSB("Stack: " & eUpdate.StackTrace)
                LogGSB()
                ProcessingPause = True
                SplashPause = True

                MsgBox("An error has been detected: " & Chr(13) & Chr(10) & Chr(13) & Chr(10) & eUpdate.Message & Chr(13) & Chr(10) & eUpdate.StackTrace, , Me.Text.ToString & " Error")

                SplashPause = False
                ProcessingPause = False
            End Try

        End If

        ' ShowNext is always False on this path, even when the TEMP save above failed.
        ShowNext = False
        Me.Close()
    End Sub

    ''' <summary>
    ''' Each move button follows the same order: copy the checkbox into lblInactiveData, pad the
    ''' current row with NoNulls, set the position, refresh the label, then set the checkbox from
    ''' lblInactiveData for the row now shown.
    ''' </summary>
    Private Sub btnNavFirst_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNavFirst.Click

        If chkInactive.Checked = True Then
            lblInactiveData.Text = "True"
        Else
            lblInactiveData.Text = "False"
        End If

        NoNulls()
        ' Position 0 is the first row; with an empty table the binding keeps it at -1.
        Me.BindingContext(DS_tbl_PROPERTY1, "tbl_PROPERTY").Position = 0
        DS_tbl_PROPERTY1_PositionChanged()

        chkInactive.Checked = CBool(lblInactiveData.Text)
    End Sub

    Private Sub btnLast_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLast.Click

        If chkInactive.Checked = True Then
            lblInactiveData.Text = "True"
        Else
            lblInactiveData.Text = "False"
        End If

        NoNulls()
        ' The last index is taken from the table's row count; with 5 rows it is 4, and the label
        ' shows "5 of  5".
        Me.BindingContext(DS_tbl_PROPERTY1, "tbl_PROPERTY").Position = DS_tbl_PROPERTY1.Tables("tbl_PROPERTY").Rows.Count - 1
        DS_tbl_PROPERTY1_PositionChanged()

        chkInactive.Checked = CBool(lblInactiveData.Text)
    End Sub

    Private Sub btnNavPrev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNavPrev.Click

        If chkInactive.Checked = True Then
            lblInactiveData.Text = "True"
        Else
            lblInactiveData.Text = "False"
        End If

        NoNulls()
        ' The binding keeps the position in range, so Prev on the first row stays at 0.
        Me.BindingContext(DS_tbl_PROPERTY1, "tbl_PROPERTY").Position = Me.BindingContext(DS_tbl_PROPERTY1, "tbl_PROPERTY").Position - 1
        DS_tbl_PROPERTY1_PositionChanged()

        chkInactive.Checked = CBool(lblInactiveData.Text)
    End Sub

    Private Sub btnNavNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNavNext.Click

        If chkInactive.Checked = True Then
            lblInactiveData.Text = "True"
        Else
            lblInactiveData.Text = "False"
        End If

        NoNulls()
        ' Next on the last row likewise stays at Count - 1.
        Me.BindingContext(DS_tbl_PROPERTY1, "tbl_PROPERTY").Position = Me.BindingContext(DS_tbl_PROPERTY1, "tbl_PROPERTY").Position + 1
        DS_tbl_PROPERTY1_PositionChanged()

        chkInactive.Checked = CBool(lblInactiveData.Text)
    End Sub

    ''' <summary>
    ''' Copies the checkbox state, pushes the boxes into the row, takes only the added, changed or
    ''' deleted rows with GetChanges, and writes them with UpdateDataSource. Merge then brings back
    ''' any values the write set, and AcceptChanges marks every row unchanged so the next call finds
    ''' nothing to send. Errors are logged and rethrown so the callers' duplicate check can see
    ''' them.
    ''' </summary>
    Public Sub UpdateDataSet()
        If chkInactive.Checked = True Then
            lblInactiveData.Text = "True"
        Else
            lblInactiveData.Text = "False"
        End If

        ' This starting set is replaced by the result of GetChanges below.
        Dim ChangedRows As New DS_tbl_PROPERTY
        Me.ValidateChildren(System.Windows.Forms.ValidationConstraints.None) ' writes the boxes into their columns; Mono's EndCurrentEdit does not
        Me.BindingContext(DS_tbl_PROPERTY1, "tbl_PROPERTY").EndCurrentEdit()
        ChangedRows = DS_tbl_PROPERTY1.GetChanges
        ' GetChanges returns Nothing when nothing has changed, for example when Update is pressed
        ' without edits, and then no database call is made.
        If ChangedRows IsNot Nothing Then
            Try
                UpdateDataSource(ChangedRows)
                DS_tbl_PROPERTY1.Merge(ChangedRows)
                ' Without AcceptChanges, the same rows would be sent again on the next save.
                DS_tbl_PROPERTY1.AcceptChanges()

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
    ''' Fills a fresh set first and only then replaces the bound set, so a failed fill leaves the
    ''' rows on screen as they were.
    ''' </summary>
    Public Sub LoadDataSet()
        ' load data set when form loads
        Dim LoadedDataSet As New DS_tbl_PROPERTY


        Try
            FillDataSet(LoadedDataSet)
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": LoadDataset (1)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()

            Throw ex
        End Try

        Try

            ' Clear runs before Merge so a reload does not mix old rows with new ones.
            DS_tbl_PROPERTY1.Clear()
            DS_tbl_PROPERTY1.Merge(LoadedDataSet)
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": LoadDataset (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()

            Throw ex
        End Try

    End Sub
    ''' <summary>
    ''' Opens the connection, writes the changed rows through DA_tbl_PROPERTY.Update, and closes the
    ''' connection in Finally even when the write throws. The error is logged and rethrown to
    ''' UpdateDataSet.
    ''' </summary>
    Public Sub UpdateDataSource(ByVal ChangedRows As DS_tbl_PROPERTY)
        'This routine controls the actual database update, it is called during a dataset update.
        Dim _ReturnValue As Short
        Try
            If ChangedRows IsNot Nothing Then
                OleDbConnection1.Open()
                _ReturnValue = DA_tbl_PROPERTY.Update(ChangedRows)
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
    ''' Constraints are turned off while DA_tbl_PROPERTY.Fill loads rows and turned back on in
    ''' Finally. Turning them back on checks every loaded row and throws if any row breaks the set's
    ''' constraints.
    ''' </summary>
    Public Sub FillDataSet(ByVal dataSet As DS_tbl_PROPERTY)
        'This routine is used when loading the dataset, and when no updates are taking place (during a cancel or inactive switch).
        dataSet.EnforceConstraints = False
        Try
            OleDbConnection1.Open()
            DA_tbl_PROPERTY.Fill(dataSet)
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

    Private Sub DS_tbl_PROPERTY1_PositionChanged()

        ' Shows the position as one-based; for example, Position 2 of Count 7 gives "3 of  7".
        lblNavLocation.Text = ((Me.BindingContext(DS_tbl_PROPERTY1, "tbl_PROPERTY").Position + 1).ToString & " of  " & Me.BindingContext(DS_tbl_PROPERTY1, "tbl_PROPERTY").Count.ToString)

    End Sub

    Private Sub ConfigWiz6_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        ' SubFormLoading is raised again on close, and the next load clears it only at the end of
        ' that load.
        TowAdminGlobal.SubFormLoading = True
    End Sub
End Class
