' A Windows form that views, adds, saves and deletes rows of tbl_TRUCK through the bound dataset
' DS_tbl_TRUCK1. Load builds the connection string and SELECT text, then fills the dataset through
' LoadDataSet and FillDataSet, which read into a fresh dataset and merge it into the bound one.
' Saves go through UpdateDataSet, which commits the current edit and sends only GetChanges rows to
' UpdateDataSource before merging them back. NoNulls runs before saves and moves so empty boxes
' hold "." instead of empty text, and lblInactiveData carries the checkbox as "True" or "False"
' text. Delete and cancel end in VerifyRecordCount, which reloads active rows and writes a "TEMP"
' row if none remain.
Public Partial Class TruckInfo

    Inherits System.Windows.Forms.Form

    Private Sub TruckInfo_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        EmptyTextAsNull(Me)

        ' Both flags stay raised until the end of this handler and are lowered together at its
        ' close.
        SubFormLoading = True
        NoEvents = True

        ' The connection string is rebuilt on every load from the shared SQL_ settings and
        ' gvUseArchive.
        OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, gvUseArchive)
        ' ConfigSQL is appended as raw text, so it must be empty or begin with a space, e.g. "
        ' WHERE TRUCK_NUMBER = 'X'" gives "SELECT ... FROM tbl_TRUCK WHERE TRUCK_NUMBER = 'X'".
        OleDbSelectCommand1.CommandText = "SELECT " & FieldList_tbl_TRUCK() & " FROM tbl_TRUCK" & ConfigSQL

        ' A load failure is logged and shown but not rethrown, so the rest of Load still runs
        ' against whatever the dataset holds.
        Try
            LoadDataSet()
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Load")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ' The two pause flags are raised only while the message box is open and are lowered
            ' once it is dismissed.
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try


        ' Exact string comparison: only this precise ConfigSQL text opens the form on a new blank
        ' record; any other filter shows the loaded row.
        If ConfigSQL = " WHERE TRUCK_NUMBER = 'TALVETIA_ADDNEW'" Then

            AddNew()

        Else

            ' CBool throws on empty text, so an empty label defaults to "False" before it is
            ' converted.
            If lblInactiveData.Text = "" Then
                lblInactiveData.Text = "False"
            End If

            chkInactivate.Checked = CBool(lblInactiveData.Text)

            ' With no matching row every editor is disabled, so nothing can be typed without a
            ' current row; btnUpdate's empty-table branch covers this case.
            If Me.BindingContext(DS_tbl_TRUCK1, "tbl_TRUCK").Count <= 0 Then
                txtTRUCK_BODY.Enabled = False
                txtTRUCK_COLOR.Enabled = False
                txtTRUCK_COMMENTS.Enabled = False
                txtTRUCK_LICENSE_NUMBER.Enabled = False
                txtTRUCK_LICENSE_STATE.Enabled = False
                txtTRUCK_LICENSE_TYPE.Enabled = False
                txtTRUCK_LICENSE_YEAR.Enabled = False
                txtTRUCK_MAKE.Enabled = False
                txtTRUCK_MODEL.Enabled = False
                txtTRUCK_NUMBER.Enabled = False
                txtTRUCK_VIN.Enabled = False
                txtTRUCK_YEAR.Enabled = False
                chkInactivate.Enabled = False
            End If

            ' Security can only disable buttons here; when Security_Activate is False both keep
            ' their designer state.
            If Security_Activate = True Then
                If Security_Configuration_Edit = False Then btnUpdate.Enabled = False
                If Security_Configuration_Delete = False Then btnDelete.Enabled = False
            End If

        End If

        If gvTDSyncActive Then gvTDSyncActive = False

        SubFormLoading = False
        NoEvents = False

    End Sub

    ''' <summary>
    ''' Replaces each empty text box with ".", so no field goes out as an empty string. NoEvents is
    ''' saved and restored rather than reset, so a caller that already had it True keeps it True;
    ''' with False on entry it is True during the fills and False again on exit.
    ''' </summary>
    Private Sub NoNulls()

        Dim ThisNoEvents As Boolean = NoEvents
        NoEvents = True

        If txtTRUCK_BODY.Text = "" Then
            txtTRUCK_BODY.Text = "."
        End If

        If txtTRUCK_COLOR.Text = "" Then
            txtTRUCK_COLOR.Text = "."
        End If

        If txtTRUCK_COMMENTS.Text = "" Then
            txtTRUCK_COMMENTS.Text = "."
        End If

        If txtTRUCK_LICENSE_NUMBER.Text = "" Then
            txtTRUCK_LICENSE_NUMBER.Text = "."
        End If

        If txtTRUCK_LICENSE_STATE.Text = "" Then
            txtTRUCK_LICENSE_STATE.Text = "."
        End If

        If txtTRUCK_LICENSE_TYPE.Text = "" Then
            txtTRUCK_LICENSE_TYPE.Text = "."
        End If

        If txtTRUCK_LICENSE_YEAR.Text = "" Then
            txtTRUCK_LICENSE_YEAR.Text = "."
        End If

        If txtTRUCK_MAKE.Text = "" Then
            txtTRUCK_MAKE.Text = "."
        End If

        If txtTRUCK_MODEL.Text = "" Then
            txtTRUCK_MODEL.Text = "."
        End If

        If txtTRUCK_NUMBER.Text = "" Then
            txtTRUCK_NUMBER.Text = "."
        End If

        If txtTRUCK_VIN.Text = "" Then
            txtTRUCK_VIN.Text = "."
        End If

        If txtTRUCK_YEAR.Text = "" Then
            txtTRUCK_YEAR.Text = "."
        End If

        ' When lblTDcomIDData is blank both TDcom labels become "0"; when it has a value,
        ' lblTDcomCode is left as it is even if blank.
        If lblTDcomIDData.Text = "" Then

            lblTDcomCode.Text = "0"
            lblTDcomIDData.Text = "0"

        End If

        NoEvents = ThisNoEvents

    End Sub

    ''' <summary>
    ''' Enables every editor, appends a row, then NoNulls fills its empty boxes, so a new record
    ''' starts with "." in each text field until the user types over it.
    ''' </summary>
    Private Sub AddNew()

        txtTRUCK_BODY.Enabled = True
        txtTRUCK_COLOR.Enabled = True
        txtTRUCK_COMMENTS.Enabled = True
        txtTRUCK_LICENSE_NUMBER.Enabled = True
        txtTRUCK_LICENSE_STATE.Enabled = True
        txtTRUCK_LICENSE_TYPE.Enabled = True
        txtTRUCK_LICENSE_YEAR.Enabled = True
        txtTRUCK_MAKE.Enabled = True
        txtTRUCK_MODEL.Enabled = True
        txtTRUCK_NUMBER.Enabled = True
        txtTRUCK_VIN.Enabled = True
        txtTRUCK_YEAR.Enabled = True
        chkInactivate.Enabled = True

        Try
            ' EndCurrentEdit comes first so typed changes on the current row reach the table
            ' before the position moves to the new row.
            Me.BindingContext(DS_tbl_TRUCK1, "tbl_TRUCK").EndCurrentEdit()
            Me.BindingContext(DS_tbl_TRUCK1, "tbl_TRUCK").AddNew()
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

        NoNulls()

        ' The label is synced from the checkbox so the new row's inactive value starts in step
        ' with what is shown.
        If chkInactivate.Checked = True Then
            lblInactiveData.Text = "True"
        Else
            lblInactiveData.Text = "False"
        End If

        txtTRUCK_NUMBER.Focus()


    End Sub

    ''' <summary>
    ''' Reloads only active rows; if none remain it adds a row numbered "TEMP", saves it and closes
    ''' the form. The "SQL" type compares INACTIVE with 0, while "MDE" and every other type compare
    ''' with False.
    ''' </summary>
    Private Sub VerifyRecordCount()

        Select Case SQL_DatabaseType
            Case "MDE"
                OleDbSelectCommand1.CommandText = "SELECT " & FieldList_tbl_TRUCK() & " FROM tbl_TRUCK WHERE INACTIVE = False"
            Case "SQL"
                OleDbSelectCommand1.CommandText = "SELECT " & FieldList_tbl_TRUCK() & " FROM tbl_TRUCK WHERE INACTIVE = 0"
            Case Else
                OleDbSelectCommand1.CommandText = "SELECT " & FieldList_tbl_TRUCK() & " FROM tbl_TRUCK WHERE INACTIVE = False"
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
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try


        ' The count here reflects the active-only reload just done, not the rows shown before.
        If Me.BindingContext(DS_tbl_TRUCK1, "tbl_TRUCK").Count <= 0 Then

            txtTRUCK_BODY.Enabled = True
            txtTRUCK_COLOR.Enabled = True
            txtTRUCK_COMMENTS.Enabled = True
            txtTRUCK_LICENSE_NUMBER.Enabled = True
            txtTRUCK_LICENSE_STATE.Enabled = True
            txtTRUCK_LICENSE_TYPE.Enabled = True
            txtTRUCK_LICENSE_YEAR.Enabled = True
            txtTRUCK_MAKE.Enabled = True
            txtTRUCK_MODEL.Enabled = True
            txtTRUCK_NUMBER.Enabled = True
            txtTRUCK_VIN.Enabled = True
            txtTRUCK_YEAR.Enabled = True
            chkInactivate.Enabled = True

            Try
                Me.BindingContext(DS_tbl_TRUCK1, "tbl_TRUCK").EndCurrentEdit()
                Me.BindingContext(DS_tbl_TRUCK1, "tbl_TRUCK").AddNew()
            Catch ex As Exception
                AppendSB(Me.Name.ToString & ": VerifyRecordCount (2)")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()
            End Try

            ' TRUCK_NUMBER is set before NoNulls so it stays "TEMP" while every other empty field
            ' becomes ".".
            txtTRUCK_NUMBER.Text = "TEMP"

            NoNulls()

            If chkInactivate.Checked = True Then
                lblInactiveData.Text = "True"
            Else
                lblInactiveData.Text = "False"
            End If

            Try
                UpdateDataSet()
                ' Close sits inside the Try, so if the save throws the form stays open after the
                ' error message.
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

    ''' <summary>
    ''' Asks for confirmation and stops on any answer other than Yes. It removes the current row,
    ''' saves the removal, then runs VerifyRecordCount so an empty active list gets its placeholder
    ''' before the form closes.
    ''' </summary>
    Private Sub btnDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDelete.Click

        Dim response As Integer
        response = MsgBox("You are about to permanently delete this record. Do you want to proceed?", MsgBoxStyle.YesNo, "Confirm Permanent Delete")
        If response <> MsgBoxResult.Yes Then Exit Sub

        If Me.BindingContext(DS_tbl_TRUCK1, "tbl_TRUCK").Count > 0 Then
            Me.BindingContext(DS_tbl_TRUCK1, "tbl_TRUCK").RemoveAt(Me.BindingContext(DS_tbl_TRUCK1, "tbl_TRUCK").Position())
            ' After RemoveAt, NoNulls acts on whichever row has become current and fills that
            ' row's empty boxes.
            NoNulls()
            Try
                UpdateDataSet()
                VerifyRecordCount()
                Me.Close()
            Catch ex As Exception
                ' Like with * on both sides matches the phrase anywhere in the message; a match
                ' gets a short duplicate-number notice, anything else the full log and dialog.
                If ex.Message Like "*primary key*" Or ex.Message Like "*unique*" Or ex.Message Like "*Violation of PRIMARY KEY constraint*" Then
                    MsgBox("The Truck Number already exists in the Database", MsgBoxStyle.OkOnly, "Duplicate Truck Number")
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

    End Sub

    Private Sub btnAdd_Click(ByVal sender As Object, ByVal e As System.EventArgs)

        AddNew()

    End Sub

    ''' <summary>
    ''' Syncs the inactive label from the checkbox, then either saves the current row or, when the
    ''' table is empty, writes a "TEMP" placeholder row and closes.
    ''' </summary>
    Private Sub btnUpdate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnUpdate.Click

        If chkInactivate.Checked = True Then
            lblInactiveData.Text = "True"
        Else
            lblInactiveData.Text = "False"
        End If

        If Me.BindingContext(DS_tbl_TRUCK1, "tbl_TRUCK").Count > 0 Then
            ' "." counts as blank because it is the filler NoNulls writes, so a number left as "."
            ' is refused like an empty one.
            If txtTRUCK_NUMBER.Text = "" Or txtTRUCK_NUMBER.Text = "." Then
                MsgBox("Truck Number cannot be blank, please enter a value.", MsgBoxStyle.OkOnly, "Truck Number Required")
                txtTRUCK_NUMBER.Focus()
                Exit Sub
            End If
            ' NoNulls runs after the number check, so the check sees the user's own text rather
            ' than the filler.
            NoNulls()
            Try
                UpdateDataSet()
                Me.Close()
                Exit Sub
            Catch ex As Exception
                ' On a duplicate key the form stays open with focus on the number box, so the user
                ' can change it and press Update again.
                If ex.Message Like "*primary key*" Or ex.Message Like "*unique*" Or ex.Message Like "*Violation of PRIMARY KEY constraint*" Then
                    MsgBox("The Truck Number already exists in the Database", MsgBoxStyle.OkOnly, "Duplicate Truck Number")
                    txtTRUCK_NUMBER.Focus()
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
        Else
            ' Empty-table path, matching VerifyRecordCount: enable editors, add a row numbered
            ' "TEMP", fill blanks, save.
            txtTRUCK_BODY.Enabled = True
            txtTRUCK_COLOR.Enabled = True
            txtTRUCK_COMMENTS.Enabled = True
            txtTRUCK_LICENSE_NUMBER.Enabled = True
            txtTRUCK_LICENSE_STATE.Enabled = True
            txtTRUCK_LICENSE_TYPE.Enabled = True
            txtTRUCK_LICENSE_YEAR.Enabled = True
            txtTRUCK_MAKE.Enabled = True
            txtTRUCK_MODEL.Enabled = True
            txtTRUCK_NUMBER.Enabled = True
            txtTRUCK_VIN.Enabled = True
            txtTRUCK_YEAR.Enabled = True
            chkInactivate.Enabled = True

            Try
                Me.BindingContext(DS_tbl_TRUCK1, "tbl_TRUCK").EndCurrentEdit()
                Me.BindingContext(DS_tbl_TRUCK1, "tbl_TRUCK").AddNew()
            Catch ex As Exception
                AppendSB(Me.Name.ToString & ": Update (2)")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()
            End Try

            txtTRUCK_NUMBER.Text = "TEMP"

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
                MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
                SplashPause = False
                ProcessingPause = False
            End Try

            ' Close is outside the Try here, so the form closes even when the placeholder save
            ' failed.
            Me.Close()
        End If

    End Sub

    ''' <summary>
    ''' Discards uncommitted edits on the current row, then VerifyRecordCount reloads active rows
    ''' from the database before the form closes.
    ''' </summary>
    Private Sub btnCancelAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancelAll.Click

        Me.BindingContext(DS_tbl_TRUCK1, "tbl_TRUCK").CancelCurrentEdit()
        VerifyRecordCount()
        Me.Close()

    End Sub

    ''' <summary>
    ''' Each navigation handler stores the checkbox into the label, fills blanks, moves the
    ''' position, then sets the checkbox from the label again.
    ''' </summary>
    Private Sub btnNavFirst_Click(ByVal sender As Object, ByVal e As System.EventArgs)

        If chkInactivate.Checked = True Then
            lblInactiveData.Text = "True"
        Else
            lblInactiveData.Text = "False"
        End If

        NoNulls()
        ' CurrencyManager.Position clamps into the range 0 to Count-1, so moving before the first
        ' row or past the last leaves the position at that end.
        Me.BindingContext(DS_tbl_TRUCK1, "tbl_TRUCK").Position = 0
        chkInactivate.Checked = CBool(lblInactiveData.Text)

    End Sub

    Private Sub btnLast_Click(ByVal sender As Object, ByVal e As System.EventArgs)

        If chkInactivate.Checked = True Then
            lblInactiveData.Text = "True"
        Else
            lblInactiveData.Text = "False"
        End If

        NoNulls()
        ' The last index is the table's row count minus one; with 5 rows the position becomes 4.
        Me.BindingContext(DS_tbl_TRUCK1, "tbl_TRUCK").Position = DS_tbl_TRUCK1.Tables("tbl_TRUCK").Rows.Count - 1
        chkInactivate.Checked = CBool(lblInactiveData.Text)

    End Sub

    Private Sub btnNavPrev_Click(ByVal sender As Object, ByVal e As System.EventArgs)

        If chkInactivate.Checked = True Then
            lblInactiveData.Text = "True"
        Else
            lblInactiveData.Text = "False"
        End If

        NoNulls()
        Me.BindingContext(DS_tbl_TRUCK1, "tbl_TRUCK").Position = Me.BindingContext(DS_tbl_TRUCK1, "tbl_TRUCK").Position - 1
        chkInactivate.Checked = CBool(lblInactiveData.Text)


    End Sub

    Private Sub btnNavNext_Click(ByVal sender As Object, ByVal e As System.EventArgs)

        If chkInactivate.Checked = True Then
            lblInactiveData.Text = "True"
        Else
            lblInactiveData.Text = "False"
        End If

        NoNulls()
        Me.BindingContext(DS_tbl_TRUCK1, "tbl_TRUCK").Position = Me.BindingContext(DS_tbl_TRUCK1, "tbl_TRUCK").Position + 1
        chkInactivate.Checked = CBool(lblInactiveData.Text)

    End Sub

    ''' <summary>
    ''' GetChanges returns Nothing when no row was added, changed or deleted, and then nothing is
    ''' sent. After a successful send, Merge brings back values the adapter wrote into the changed
    ''' rows and AcceptChanges marks every row unchanged, so the next GetChanges starts empty. On
    ''' failure AcceptChanges is skipped, the pending changes stay, and the exception is rethrown to
    ''' the caller's handler.
    ''' </summary>
    Sub UpdateDataSet()

        ' The new instance is replaced by the GetChanges result two lines below.
        Dim ChangedRecordsDataSet As New DS_tbl_TRUCK
        Me.ValidateChildren(System.Windows.Forms.ValidationConstraints.None) ' writes the boxes into their columns; Mono's EndCurrentEdit does not
        ' Without committing the edit, the row being typed into is not yet marked as changed and
        ' GetChanges would leave it out.
        Me.BindingContext(DS_tbl_TRUCK1, "tbl_TRUCK").EndCurrentEdit()
        ChangedRecordsDataSet = CType(DS_tbl_TRUCK1.GetChanges(), DS_tbl_TRUCK)

        If Not ChangedRecordsDataSet Is Nothing Then
            Try
                UpdateDataSource(ChangedRecordsDataSet)
                DS_tbl_TRUCK1.Merge(ChangedRecordsDataSet)
                DS_tbl_TRUCK1.AcceptChanges()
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
    ''' Fills a separate dataset first and only then clears and merges into DS_tbl_TRUCK1, so a
    ''' failed fill leaves the bound data untouched and the bound dataset stays the same object.
    ''' </summary>
    Sub LoadDataSet()

        Dim MyDataSet As New DS_tbl_TRUCK
        Try
            FillDataSet(MyDataSet)
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": LoadDataset (1)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            Throw ex
        End Try

        Try
            DS_tbl_TRUCK1.Clear()
            DS_tbl_TRUCK1.Merge(MyDataSet)
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": LoadDataset (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            Throw ex
        End Try

    End Sub

    Sub UpdateDataSource(ByVal ChangedRows As DS_tbl_TRUCK)
        Try
            If Not ChangedRows Is Nothing Then
                ' The connection is opened explicitly, and the Finally block closes it whether the
                ' update succeeds or throws.
                OleDbConnection1.Open()
                DA_tbl_TRUCK.Update(ChangedRows)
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

    Sub FillDataSet(ByVal dataSet As DS_tbl_TRUCK)
        ' Constraints are off during the fill and turned back on in Finally; switching them on
        ' checks the filled rows, so a violation surfaces as an exception from that Finally block.
        dataSet.EnforceConstraints = False
        Try
            OleDbConnection1.Open()
            DA_tbl_TRUCK.Fill(dataSet)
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

    ''' <summary>
    ''' SubFormLoading is set when the form closes and is left raised after it.
    ''' </summary>
    Private Sub TruckInfo_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed

        SubFormLoading = True

    End Sub

    Private Sub cboSelectID_SelectedValueChanged(sender As Object, e As EventArgs) Handles cboSelectID.SelectedValueChanged

    End Sub

End Class
