' Edits one court record in tbl_COURT through the form's bound typed dataset and closes after a
' save, cancel or delete. Load builds the connection string and query from shared settings, fills
' the dataset through LoadDataSet and FillDataSet, and then either starts a new row or shows the
' loaded one, with edit and delete rights applied to the buttons. Every save goes through
' UpdateDataSet, which commits the bound controls to the row, sends only the changed rows to the
' database through UpdateDataSource, and merges the result back. NoNulls writes "." into empty
' text boxes before rows are committed, and lblInactiveData holds the Inactive flag as text while
' the check box is resynchronised. Cancel and delete end in VerifyRecordCount, which reloads
' active courts and saves a "TEMP" court when none are left.
Imports CrystalDecisions.CrystalReports.Engine
Public Partial Class CourtInfo

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
    End Sub

    'Add New record to the dataset and bring up a default Court
    Private Sub CourtInfo_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        EmptyTextAsNull(Me)

        ' SubFormLoading stays raised for the whole load and is lowered at the end;
        ' CourtInfo_Closed raises it again, which is the same state this handler starts from.
        SubFormLoading = True

        ' The connection string is rebuilt from the global settings on every open, so a change to
        ' the server or the archive flag takes effect the next time the form loads.
        OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, gvUseArchive)

        ' ConfigSQL is appended to the query as raw text, so it is either empty or starts with a
        ' space and a WHERE clause; the same string is compared below to choose add mode.
        OleDbSelectCommand1.CommandText = "SELECT COURT_ADDRESS, COURT_CITY, COURT_CODE, COURT_NAME, COURT_PHONE, COURT_STATE, COURT_ZIP, INACTIVE FROM tbl_COURT" & ConfigSQL
        Try
            ' A load failure is logged and shown, but the handler then goes on with whatever the
            ' dataset already holds, and the branches below decide on that.
            LoadDataSet()
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Load")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ' Both pause flags are raised only while the modal box is open and are cleared once it
            ' is dismissed.
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try

        ' When the caller set ConfigSQL to exactly this filter, the form opens in add mode and
        ' AddNew appends a blank row instead of showing a loaded one.
        If ConfigSQL = " WHERE COURT_CODE = 'TALVETIA_ADDNEW'" Then
            AddNew()
        Else
            ' An empty label, with no row or a null Inactive value, becomes "False" because the
            ' next line converts the text to Boolean, and an empty string would fail that
            ' conversion.
            If lblInactiveData.Text = "" Then
                lblInactiveData.Text = "False"

            End If
            chkInactive.Checked = lblInactiveData.Text
            ' With no row to show, every editor is disabled so nothing can be typed into a form
            ' with no current record.
            If Me.BindingContext(DS_tbl_COURT1, "tbl_COURT").Count <= 0 Then
                txtCOURT_ADDRESS.Enabled = False
                txtCOURT_CITY.Enabled = False
                txtCOURT_CODE.Enabled = False
                txtCOURT_NAME.Enabled = False
                txtCOURT_PHONE.Enabled = False
                txtCOURT_STATE.Enabled = False
                txtCOURT_ZIP.Enabled = False
                chkInactive.Enabled = False
            End If

            ' The edit and delete rights restrict the buttons only when security is switched on;
            ' otherwise both buttons keep their designer state.
            If Security_Activate Then
                If Not Security_Configuration_Edit Then
                    btnUpdate.Enabled = False
                End If
                If Not Security_Configuration_Delete Then
                    btnDelete.Enabled = False
                End If
            End If
        End If

        SubFormLoading = False

    End Sub

    ''' <summary>
    ''' Empty boxes get "." so the committed row never holds an empty string; btnUpdate treats "."
    ''' in code or name as blank, so this placeholder never passes as a real key.
    ''' </summary>
    Private Sub NoNulls()
        ' The earlier NoEvents value is restored rather than cleared, so a caller that had already
        ' suppressed events keeps that setting after this runs.
        Dim WasNoEvents = NoEvents
        NoEvents = True
        If txtCOURT_ADDRESS.Text = "" Then
            txtCOURT_ADDRESS.Text = "."
        End If
        If txtCOURT_CITY.Text = "" Then
            txtCOURT_CITY.Text = "."
        End If
        If txtCOURT_CODE.Text = "" Then
            txtCOURT_CODE.Text = "."
        End If
        If txtCOURT_NAME.Text = "" Then
            txtCOURT_NAME.Text = "."
        End If
        If txtCOURT_PHONE.Text = "" Then
            txtCOURT_PHONE.Text = "."
        End If
        If txtCOURT_STATE.Text = "" Then
            txtCOURT_STATE.Text = "."
        End If
        If txtCOURT_ZIP.Text = "" Then
            txtCOURT_ZIP.Text = "."
        End If
        NoEvents = WasNoEvents
    End Sub

    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ' Add New Court
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Sub AddNew()

        ' Re-enables the text boxes that Load disables when the table came back empty.
        txtCOURT_ADDRESS.Enabled = True
        txtCOURT_CITY.Enabled = True
        txtCOURT_CODE.Enabled = True
        txtCOURT_NAME.Enabled = True
        txtCOURT_PHONE.Enabled = True
        txtCOURT_STATE.Enabled = True
        txtCOURT_ZIP.Enabled = True
        ' NoNulls runs before EndCurrentEdit, so the row being left is committed with "." in its
        ' empty fields before the new blank row is created.
        NoNulls()

        Try
            ' Ending the current edit first keeps a pending edit from being lost when AddNew moves
            ' the position to the new row.
            Me.BindingContext(DS_tbl_COURT1, "tbl_COURT").EndCurrentEdit()
            Me.BindingContext(DS_tbl_COURT1, "tbl_COURT").AddNew()
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": AddNew")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try

        txtCOURT_CODE.Focus()

    End Sub

    Private Sub VerifyRecordCount()
        ' The boolean literal depends on the database type: 0 for "SQL", and False for "MDE" and
        ' for any other value. This overwrites the select command, so any later load in this form
        ' reads active courts only, not the ConfigSQL filter.
        Select Case SQL_DatabaseType
            Case "MDE"
                OleDbSelectCommand1.CommandText = "SELECT COURT_ADDRESS, COURT_CITY, COURT_CODE, COURT_NAME, COURT_PHONE, COURT_STATE, COURT_ZIP, INACTIVE FROM tbl_COURT WHERE INACTIVE = False"
            Case "SQL"
                OleDbSelectCommand1.CommandText = "SELECT COURT_ADDRESS, COURT_CITY, COURT_CODE, COURT_NAME, COURT_PHONE, COURT_STATE, COURT_ZIP, INACTIVE FROM tbl_COURT WHERE INACTIVE = 0"
            Case Else
                OleDbSelectCommand1.CommandText = "SELECT COURT_ADDRESS, COURT_CITY, COURT_CODE, COURT_NAME, COURT_PHONE, COURT_STATE, COURT_ZIP, INACTIVE FROM tbl_COURT WHERE INACTIVE = False"
        End Select
        Try
            LoadDataSet()
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": VerifyRecordCount (1)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        ' When no active court remains, for example after deleting the last one, a placeholder row
        ' is added and saved so at least one active court exists.
        If Me.BindingContext(DS_tbl_COURT1, "tbl_COURT").Count <= 0 Then
            txtCOURT_ADDRESS.Enabled = True
            txtCOURT_CITY.Enabled = True
            txtCOURT_CODE.Enabled = True
            txtCOURT_NAME.Enabled = True
            txtCOURT_PHONE.Enabled = True
            txtCOURT_STATE.Enabled = True
            txtCOURT_ZIP.Enabled = True
            Try
                Me.BindingContext(DS_tbl_COURT1, "tbl_COURT").EndCurrentEdit()
                Me.BindingContext(DS_tbl_COURT1, "tbl_COURT").AddNew()
            Catch ex As Exception
                AppendSB(Me.Name.ToString & ": VerifyRecordCount (2)")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()
                ProcessingPause = True
                SplashPause = True
                MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
                SplashPause = False
                ProcessingPause = False
            End Try

            ' Code and name are set before NoNulls, so they keep "TEMP" while the other five boxes
            ' receive ".".
            txtCOURT_CODE.Text = "TEMP"
            txtCOURT_NAME.Text = "TEMP"
            NoNulls()
            ' UpdateDataSet copies this check box into lblInactiveData before committing, so the
            ' label reads "False" when the placeholder row is saved.
            chkInactive.Checked = False
            Try
                UpdateDataSet()
            Catch ex As Exception
                AppendSB(Me.Name.ToString & ": VerifyRecordCount (3)")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()
                ProcessingPause = True
                SplashPause = True
                MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
                SplashPause = False
                ProcessingPause = False
            End Try

        End If
    End Sub

    Private Sub btnDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        ' Deletes only after a Yes answer and only when a current row exists; otherwise nothing
        ' changes and the form stays open.
        If MsgBox("You are about to permanently delete this record. Do you want to proceed?", MsgBoxStyle.YesNo, "Confirm Permanent Delete") = MsgBoxResult.Yes Then
            If Me.BindingContext(DS_tbl_COURT1, "tbl_COURT").Count > 0 Then
                NoNulls()
                ' Removing the current item marks its DataRow as deleted, so GetChanges in
                ' UpdateDataSet includes it and the adapter issues a delete; a row that was only
                ' added and never saved simply disappears.
                Me.BindingContext(DS_tbl_COURT1, "tbl_COURT").RemoveAt(Me.BindingContext(DS_tbl_COURT1, "tbl_COURT").Position)
                ' The check box is restored from the label after the removal moves the position to
                ' another row.
                If lblInactiveData.Text = "True" Then
                    chkInactive.Checked = True
                Else
                    chkInactive.Checked = False
                End If
                Try
                    UpdateDataSet()
                    ' If the save throws, VerifyRecordCount and Close are skipped and the form
                    ' stays open with the error shown.
                    VerifyRecordCount()
                    Close()
                Catch ex As Exception
                    ' The exception text is matched against wildcard patterns; a message
                    ' containing any of them is reported as a duplicate court code rather than
                    ' logged.
                    If ex.Message Like "*primary key*" _
                            Or ex.Message Like "*unique*" _
                            Or ex.Message Like "*Violation of PRIMARY KEY constraint*" Then

                        ProcessingPause = True
                        SplashPause = True
                        MsgBox("The Court Code already exists in the Database", MsgBoxStyle.OkOnly, "Duplicate Court Code")
                        ProcessingPause = False
                        SplashPause = False
                        txtCOURT_CODE.Focus()

                    Else

                        AppendSB(Me.Name.ToString & ": Delete")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        ProcessingPause = True
                        SplashPause = True
                        MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
                        SplashPause = False
                        ProcessingPause = False

                    End If
                End Try
            End If
        End If


    End Sub

    Private Sub btnAdd_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        AddNew()
    End Sub

    Private Sub btnUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdate.Click
        ' With at least one row, the code and name must be present; "." counts as blank because
        ' NoNulls writes it into empty boxes.
        If Me.BindingContext(DS_tbl_COURT1, "tbl_COURT").Count > 0 Then

            If txtCOURT_CODE.Text = "" Or txtCOURT_CODE.Text = "." Then
                MsgBox("Court Code cannot be blank, please enter a value.", MsgBoxStyle.OkOnly, "Court Code Required")
                txtCOURT_CODE.Focus()
            ElseIf txtCOURT_NAME.Text = "" Or txtCOURT_NAME.Text = "." Then
                MsgBox("Court Name cannot be blank, please enter a value.", MsgBoxStyle.OkOnly, "Court Name Required")
                txtCOURT_NAME.Focus()
            Else
                NoNulls()
                ' On success the form closes; on a key or unique violation it stays open with
                ' focus on the code so the user can change it.
                Try
                    UpdateDataSet()
                    Close()
                Catch ex As Exception
                    If ex.Message Like "*primary key*" _
                            Or ex.Message Like "*unique*" _
                            Or ex.Message Like "*Violation of PRIMARY KEY constraint*" Then

                        ProcessingPause = True
                        SplashPause = True
                        MsgBox("The Court Code or Court Name already exists in the Database", MsgBoxStyle.OkOnly, "Duplicate Court")
                        ProcessingPause = False
                        SplashPause = False
                        txtCOURT_CODE.Focus()

                    Else

                        AppendSB(Me.Name.ToString & ": Update (1)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        ProcessingPause = True
                        SplashPause = True
                        MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
                        SplashPause = False
                        ProcessingPause = False

                    End If


                End Try

            End If


        Else
            ' With no rows at all, a "TEMP" court is added and saved and the form closes, the same
            ' placeholder path VerifyRecordCount takes.
            txtCOURT_ADDRESS.Enabled = True
            txtCOURT_CITY.Enabled = True
            txtCOURT_CODE.Enabled = True
            txtCOURT_NAME.Enabled = True
            txtCOURT_PHONE.Enabled = True
            txtCOURT_STATE.Enabled = True
            txtCOURT_ZIP.Enabled = True
            Try
                Me.BindingContext(DS_tbl_COURT1, "tbl_COURT").EndCurrentEdit()
                Me.BindingContext(DS_tbl_COURT1, "tbl_COURT").AddNew()
            Catch ex As Exception
                AppendSB(Me.Name.ToString & ": Update (2)")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()
                ProcessingPause = True
                SplashPause = True
                MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
                SplashPause = False
                ProcessingPause = False
            End Try
            txtCOURT_CODE.Text = "TEMP"
            txtCOURT_NAME.Text = "TEMP"
            NoNulls()
            Try
                UpdateDataSet()
            Catch ex As Exception
                AppendSB(Me.Name.ToString & ": Update (3)")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()
                ProcessingPause = True
                SplashPause = True
                MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
                SplashPause = False
                ProcessingPause = False
            End Try
            Close()
        End If
    End Sub

    Private Sub btnCancelAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelAll.Click
        ' CancelCurrentEdit discards the pending edit of the current row, and removes a row just
        ' added by AddNew. VerifyRecordCount then reloads the dataset, which drops any other
        ' unsaved changes, and may save a "TEMP" court.
        Me.BindingContext(DS_tbl_COURT1, "tbl_COURT").CancelCurrentEdit()
        VerifyRecordCount()
        Close()
    End Sub

    ''' <summary>
    ''' Each navigation handler follows the same order: store the check box in the label, fill
    ''' blanks, move, then set the check box from the label again. Changing Position makes the
    ''' currency manager end the current edit, so the "." values are committed to the row being
    ''' left.
    ''' </summary>
    Private Sub btnNavFirst_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If chkInactive.Checked Then
            lblInactiveData.Text = "True"
        Else
            lblInactiveData.Text = "False"
        End If
        NoNulls()
        Me.BindingContext(DS_tbl_COURT1, "tbl_COURT").Position = 0
        If lblInactiveData.Text = "True" Then
            chkInactive.Checked = True
        Else
            chkInactive.Checked = False
        End If
    End Sub

    Private Sub btnLast_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If chkInactive.Checked Then
            lblInactiveData.Text = "True"
        Else
            lblInactiveData.Text = "False"
        End If
        NoNulls()
        ' Rows.Count - 1 is the last index; with an empty table it is -1, which the currency
        ' manager raises to 0.
        Me.BindingContext(DS_tbl_COURT1, "tbl_COURT").Position = DS_tbl_COURT1.Tables("tbl_COURT").Rows.Count - 1
        If lblInactiveData.Text = "True" Then
            chkInactive.Checked = True
        Else
            chkInactive.Checked = False
        End If
    End Sub

    Private Sub btnNavPrev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If chkInactive.Checked Then
            lblInactiveData.Text = "True"
        Else
            lblInactiveData.Text = "False"
        End If
        NoNulls()
        ' The currency manager clamps Position to the list bounds, so at position 0 this sets -1
        ' and the position stays at 0.
        Me.BindingContext(DS_tbl_COURT1, "tbl_COURT").Position = Me.BindingContext(DS_tbl_COURT1, "tbl_COURT").Position - 1
        If lblInactiveData.Text = "True" Then
            chkInactive.Checked = True
        Else
            chkInactive.Checked = False
        End If
    End Sub

    Private Sub btnNavNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If chkInactive.Checked Then
            lblInactiveData.Text = "True"
        Else
            lblInactiveData.Text = "False"
        End If
        NoNulls()
        ' On the last row the requested index equals the count, and the currency manager holds the
        ' position at the last row.
        Me.BindingContext(DS_tbl_COURT1, "tbl_COURT").Position = Me.BindingContext(DS_tbl_COURT1, "tbl_COURT").Position + 1
        If lblInactiveData.Text = "True" Then
            chkInactive.Checked = True
        Else
            chkInactive.Checked = False
        End If
    End Sub

#Region "Database Routines - Legacy"

    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    'Update the actual Database with values in the Dataset' 
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Public Sub UpdateDataSet()
        ' The label is brought up to date from the check box before the edit is committed, so it
        ' matches the box at save time.
        If chkInactive.Checked Then
            lblInactiveData.Text = "True"
        Else
            lblInactiveData.Text = "False"
        End If
        Dim DatasetChanged As New DS_tbl_COURT

        Me.ValidateChildren(System.Windows.Forms.ValidationConstraints.None) ' writes the boxes into their columns; Mono's EndCurrentEdit does not
        Me.BindingContext(DS_tbl_COURT1, "tbl_COURT").EndCurrentEdit()

        ' GetChanges copies only the added, modified and deleted rows, and returns Nothing when
        ' there are none, which skips the database call entirely.
        DatasetChanged = CType(DS_tbl_COURT1.GetChanges, DS_tbl_COURT)

        If Not DatasetChanged Is Nothing Then
            Try
                Me.UpdateDataSource(DatasetChanged)
                ' Merging the sent rows back and then accepting changes marks every row unchanged,
                ' so the next GetChanges does not send the same rows again.
                Me.DS_tbl_COURT1.Merge(DatasetChanged)
                Me.DS_tbl_COURT1.AcceptChanges()
            Catch ex As Exception
                AppendSB(Me.Name.ToString & ": UpdateDataset")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()
                ' The error is logged here and then rethrown, so callers such as btnUpdate_Click
                ' still decide between the duplicate message and the general error box.
                Throw ex
            End Try
        End If
    End Sub

    '''''''''''''''''''''''''''''''''''''''''''''''''''
    'Load data into the Dataset from the Database' 
    ''''''''''''''''''''''''''''''''''''''''''''''''''''
    Public Sub LoadDataSet()
        ' Filling a separate instance first means a failed fill leaves DS_tbl_COURT1 untouched;
        ' only after a successful fill is the bound dataset cleared and refilled, so the controls
        ' stay bound to the same object.
        Dim DatasetLoad As New DS_tbl_COURT
        Try
            Me.FillDataSet(DatasetLoad)
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": LoadDataset (1)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            Throw ex
        End Try
        Try
            DS_tbl_COURT1.Clear()
            DS_tbl_COURT1.Merge(DatasetLoad)
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": LoadDataset (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' A null argument skips the database entirely; otherwise the adapter sends an insert, update
    ''' or delete for each row according to its row state.
    ''' </summary>
    Public Sub UpdateDataSource(ByVal ChangedRows As DS_tbl_COURT)
        Try
            If Not ChangedRows Is Nothing Then
                Me.OleDbConnection1.Open()
                Me.DA_tbl_COURT.Update(ChangedRows)
            End If
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": UpdateDatasource")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            Throw ex
        Finally
            ' Closing in Finally releases the connection whether Update succeeds or fails, and
            ' closing a connection that never opened does nothing.
            Me.OleDbConnection1.Close()
        End Try
    End Sub


    Public Sub FillDataSet(ByVal dataSet As DS_tbl_COURT)
        ' Constraints are switched off so rows arriving during the fill are not checked one by
        ' one; turning them back on in Finally checks all rows at once and throws a
        ' ConstraintException if any row breaks a constraint.
        dataSet.EnforceConstraints = False
        Try
            OleDbConnection1.Open()
            Me.DA_tbl_COURT.Fill(dataSet)
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": FillDataset")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            Throw ex
        Finally
            OleDbConnection1.Close()
            dataSet.EnforceConstraints = True
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Raises SubFormLoading again once the form has closed, matching the state Load sets while it
    ''' starts.
    ''' </summary>
    Private Sub CourtInfo_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        SubFormLoading = True
    End Sub
End Class
