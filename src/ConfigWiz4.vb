' Lets the user review, add and edit truck records one at a time through controls bound to the
' tbl_TRUCK table of DS_tbl_TRUCK1, and closes with ShowNext set to say whether the wizard should
' go on. On load it fills the dataset through the OleDb adapter and shows the first record. Every
' save goes through UpdateDataSet, which pushes only changed rows to the database via
' UpdateDataSource and rethrows failures. The buttons catch those failures and turn duplicate-key
' messages into a friendly prompt. When the table is empty, the inputs stay disabled until Add,
' Update or Cancel enables them, and Update and Cancel then save a placeholder row numbered
' "TEMP". Before each save or move, the inactive checkbox is copied into lblInactiveData, and
' after a move the checkbox is read back from that label.
Public Partial Class ConfigWiz4

    Private Sub TruckInfo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        EmptyTextAsNull(Me)
        SubFormLoading = True
        ' The connection string must be set before LoadDataSet, because FillDataSet opens this
        ' connection.
        Me.OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, False)
        Try
            ' A load failure is reported here and the form still opens, just with whatever rows
            ' DS_tbl_TRUCK1 already held, because LoadDataSet leaves the dataset untouched if the
            ' fill throws.
            LoadDataSet()
        Catch ex As Exception
            '**Error Trapping
            AppendSB(Me.Name.ToString + ": Load")
            AppendSB("Message: " + ex.Message)
            AppendSB("Stack: " + ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            ' ProcessingPause and SplashPause are raised only while the message box is open and
            ' lowered right after; every error box in this form follows the same pattern.
            MsgBox("An error has been detected: " + vbNewLine + vbNewLine + ex.Message + vbNewLine + ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString + " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        ' Refreshes the "n of m" label for the starting record; on an empty table it reads "0 of
        ' 0".
        Call DS_tbl_Truck1_PositionChanged()
        ' CBool throws on an empty string, so a blank label, as on an empty table, is treated as
        ' "False" before the conversion below.
        If lblInactiveData.Text = "" Then
            lblInactiveData.Text = "False"
        End If
        chkInactivate.Checked = CBool(lblInactiveData.Text)
        ' With no rows there is nothing to bind to, so editing stays off. Add, Update and Cancel
        ' each re-enable these controls when they find the table empty.
        If Me.BindingContext(DS_tbl_TRUCK1, "tbl_TRUCK").Count <= 0 Then
            'Disable the textbox controls since no records are in the DataSource. 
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

        ' The permission flags are checked only when security is active; otherwise Add and Update
        ' stay as designed.
        If Security_Activate = True Then
            If Security_Configuration_Add = False Then btnAdd.Enabled = False
            If Security_Configuration_Edit = False Then btnUpdate.Enabled = False
        End If

        ' When the wizard is forced, the user cannot leave it through Cancel.
        If ForceConfigWiz = True Then btnCancelAll.Enabled = False

        SubFormLoading = False
    End Sub

    ''' <summary>
    ''' Fills every blank textbox with "." so no column is saved empty. Because of this, the
    ''' truck-number checks treat "." the same as blank.
    ''' </summary>
    Private Sub NoNulls()
        ' NoEvents is put back to its earlier value rather than to False, so a caller that already
        ' had it set keeps it set after this returns.
        Dim holdnoevents As Boolean = NoEvents
        NoEvents = True
        If txtTRUCK_BODY.Text = "" Then txtTRUCK_BODY.Text = "."
        If txtTRUCK_COLOR.Text = "" Then txtTRUCK_COLOR.Text = "."
        If txtTRUCK_COMMENTS.Text = "" Then txtTRUCK_COMMENTS.Text = "."
        If txtTRUCK_LICENSE_NUMBER.Text = "" Then txtTRUCK_LICENSE_NUMBER.Text = "."
        If txtTRUCK_LICENSE_STATE.Text = "" Then txtTRUCK_LICENSE_STATE.Text = "."
        If txtTRUCK_LICENSE_TYPE.Text = "" Then txtTRUCK_LICENSE_TYPE.Text = "."
        If txtTRUCK_LICENSE_YEAR.Text = "" Then txtTRUCK_LICENSE_YEAR.Text = "."
        If txtTRUCK_MAKE.Text = "" Then txtTRUCK_MAKE.Text = "."
        If txtTRUCK_MODEL.Text = "" Then txtTRUCK_MODEL.Text = "."
        If txtTRUCK_NUMBER.Text = "" Then txtTRUCK_NUMBER.Text = "."
        If txtTRUCK_VIN.Text = "" Then txtTRUCK_VIN.Text = "."
        If txtTRUCK_YEAR.Text = "" Then txtTRUCK_YEAR.Text = "."
        NoEvents = holdnoevents
    End Sub

    Private Sub btnUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdate.Click
        Dim proceed As Boolean = True
        ' The two branches depend on whether the table has rows: with rows, the current record is
        ' validated and saved; with none, a placeholder row is created so the wizard can move on.
        If Me.BindingContext(DS_tbl_TRUCK1, "tbl_TRUCK").Count > 0 Then
            If txtTRUCK_NUMBER.Text = "" Or txtTRUCK_NUMBER.Text = "." Then
                MsgBox("Truck Number cannot be blank, please enter a value.", MsgBoxStyle.OkOnly, "Truck Number Required")
                proceed = False
                txtTRUCK_NUMBER.Focus()
            Else
                ' Blanks are filled only after the number check passes, so an empty number is
                ' caught before it becomes ".".
                Call NoNulls()
                Try
                    UpdateDataSet()
                    Call DS_tbl_Truck1_PositionChanged()
                Catch ex As Exception
                    '**Error Trapping
                    If ex.Message Like "*primary key*" _
                    Or ex.Message Like "*unique*" _
                    Or ex.Message Like "*Violation of PRIMARY KEY constraint*" Then
                        MsgBox("The Truck Number already exists in the Database", MsgBoxStyle.OkOnly, "Duplicate Truck Number")
                        proceed = False
                        txtTRUCK_NUMBER.Focus()
                    Else
                        AppendSB(Me.Name.ToString + ": Update")
                        AppendSB("Message: " + ex.Message)
                        AppendSB("Stack: " + ex.StackTrace)
                        LogGSB()
                        ProcessingPause = True
                        SplashPause = True
                        MsgBox("An error has been detected: " + vbNewLine + vbNewLine + ex.Message + vbNewLine + ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString + " Error")
                        SplashPause = False
                        ProcessingPause = False
                        proceed = False
                    End If
                End Try
            End If
        Else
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
            ' A failure in EndCurrentEdit or AddNew is only logged, and the method carries on
            ' setting "TEMP" and saving.
            Try
                Me.BindingContext(DS_tbl_TRUCK1, "tbl_TRUCK").EndCurrentEdit()
                Me.BindingContext(DS_tbl_TRUCK1, "tbl_TRUCK").AddNew()
            Catch ex As Exception
                '**Error Trapping
                AppendSB(Me.Name.ToString + ": Update (1)")
                AppendSB("Message: " + ex.Message)
                AppendSB("Stack: " + ex.StackTrace)
                LogGSB()
            End Try
            ' The new row gets "TEMP" as its number, and every other field becomes "." through
            ' NoNulls, so the placeholder can be written.
            txtTRUCK_NUMBER.Text = "TEMP"
            Call NoNulls()
            Try
                UpdateDataSet()
            Catch ex As Exception
                '**Error Trapping
                AppendSB(Me.Name.ToString + ": Update (2)")
                AppendSB("Message: " + ex.Message)
                AppendSB("Stack: " + ex.StackTrace)
                LogGSB()
                ProcessingPause = True
                SplashPause = True
                MsgBox("An error has been detected: " + vbNewLine + vbNewLine + ex.Message + vbNewLine + ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString + " Error")
                SplashPause = False
                ProcessingPause = False
                proceed = False
            End Try
        End If
        ' The form closes only when no check or save failed; ShowNext = True tells the caller to
        ' continue.
        If proceed = True Then
            ShowNext = True
            Me.Close()
        End If
    End Sub

    Private Sub btnCancelAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelAll.Click
        ' Discards any pending edit on the current row before deciding what to do.
        Me.BindingContext(DS_tbl_TRUCK1, "tbl_TRUCK").CancelCurrentEdit()
        ' Even on cancel, an empty table gets a "TEMP" placeholder row written to the database,
        ' just as the empty-table path of Update does.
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
                '**Error Trapping
                AppendSB(Me.Name.ToString + ": CancelAll (1)")
                AppendSB("Message: " + ex.Message)
                AppendSB("Stack: " + ex.StackTrace)
                LogGSB()
            End Try
            txtTRUCK_NUMBER.Text = "TEMP"
            Call NoNulls()
            Try
                UpdateDataSet()
            Catch ex As Exception
                '**Error Trapping
                AppendSB(Me.Name.ToString + ": CancelAll")
                AppendSB("Message: " + ex.Message)
                AppendSB("Stack: " + ex.StackTrace)
                LogGSB()
                ProcessingPause = True
                SplashPause = True
                MsgBox("An error has been detected: " + vbNewLine + vbNewLine + ex.Message + vbNewLine + ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString + " Error")
                SplashPause = False
                ProcessingPause = False
            End Try
        End If
        ' Cancel always closes with ShowNext = False, even if the placeholder save above failed.
        ShowNext = False
        Me.Close()
    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        Dim proceed As Boolean = True
        ' The enabled state of the truck-number box decides the mode. If it is enabled, a record
        ' is being edited, so it is validated and saved before a new row is started. If it is
        ' disabled, the table was empty at load, so the inputs are only switched on.
        If txtTRUCK_NUMBER.Enabled = True Then
            If txtTRUCK_NUMBER.Text = "" Or txtTRUCK_NUMBER.Text = "." Then
                ProcessingPause = True
                SplashPause = True
                MsgBox("The Truck Number is required.", MsgBoxStyle.OkOnly, "Insufficient Information Entered")
                ProcessingPause = False
                SplashPause = False
                proceed = False
                txtTRUCK_NUMBER.Focus()
            Else
                Call NoNulls()
                ' Copies the checkbox into the label before the save, so the inactive flag written
                ' is the one shown.
                If chkInactivate.Checked Then
                    lblInactiveData.Text = "True"
                Else
                    lblInactiveData.Text = "False"
                End If

                Try
                    UpdateDataSet()
                    Call DS_tbl_Truck1_PositionChanged()
                    ' After a successful save there is at least one stored row, so navigation is
                    ' turned back on.
                    btnNavFirst.Enabled = True
                    btnNavPrev.Enabled = True
                    btnNavNext.Enabled = True
                    btnLast.Enabled = True
                Catch ex As Exception
                    '**Error Trapping
                    If ex.Message Like "*primary key*" _
                    Or ex.Message Like "*unique*" _
                    Or ex.Message Like "*Violation of PRIMARY KEY constraint*" Then
                        MsgBox("The Truck Number already exists in the Database", MsgBoxStyle.OkOnly, "Duplicate Truck Number")
                        proceed = False
                        txtTRUCK_NUMBER.Focus()
                    Else
                        AppendSB(Me.Name.ToString + ": Update")
                        AppendSB("Message: " + ex.Message)
                        AppendSB("Stack: " + ex.StackTrace)
                        LogGSB()
                        ProcessingPause = True
                        SplashPause = True
                        MsgBox("An error has been detected: " + vbNewLine + vbNewLine + ex.Message + vbNewLine + ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString + " Error")
                        SplashPause = False
                        ProcessingPause = False
                        proceed = False
                    End If
                End Try
            End If
        Else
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
            ' Navigation stays off while the first record of an empty table is being entered,
            ' since there is nothing to move to.
            btnNavFirst.Enabled = False
            btnNavPrev.Enabled = False
            btnNavNext.Enabled = False
            btnLast.Enabled = False
        End If
        ' In both modes, a successful path ends by committing the current edit and appending a
        ' blank row for the user to fill in. The label then counts that row, for example "4 of  4"
        ' after three saved rows.
        If proceed = True Then
            Try
                Me.BindingContext(DS_tbl_TRUCK1, "tbl_TRUCK").EndCurrentEdit()
                Me.BindingContext(DS_tbl_TRUCK1, "tbl_TRUCK").AddNew()
            Catch ex As Exception
                '**Error Trapping
                AppendSB(Me.Name.ToString + ": Add")
                AppendSB("Message: " + ex.Message)
                AppendSB("Stack: " + ex.StackTrace)
                LogGSB()
            End Try
            Call DS_tbl_Truck1_PositionChanged()
            txtTRUCK_NUMBER.Focus()
        End If
    End Sub

    Private Sub btnNavFirst_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNavFirst.Click
        ' The checkbox is copied into lblInactiveData before leaving the row, so the row's flag is
        ' kept. The label is read back after the move so the checkbox shows the new row's flag.
        ' All four navigation handlers follow this order.
        If chkInactivate.Checked Then
            lblInactiveData.Text = "True"
        Else
            lblInactiveData.Text = "False"
        End If
        ' Blanks on the row being left are filled with "." before the move commits it to the
        ' dataset.
        Call NoNulls()
        '**If you want to navigate to the first record with this button then start here
        Me.BindingContext(DS_tbl_TRUCK1, "tbl_TRUCK").Position = 0

        Call DS_tbl_Truck1_PositionChanged()
        chkInactivate.Checked = CBool(lblInactiveData.Text)
    End Sub

    Private Sub btnLast_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLast.Click
        If chkInactivate.Checked Then
            lblInactiveData.Text = "True"
        Else
            lblInactiveData.Text = "False"
        End If
        Call NoNulls()
        '**If you want to navigate to the last record with this button then start here
        Me.BindingContext(DS_tbl_TRUCK1, "tbl_TRUCK").Position = DS_tbl_TRUCK1.Tables("tbl_TRUCK").Rows.Count - 1
        Call DS_tbl_Truck1_PositionChanged()
        chkInactivate.Checked = CBool(lblInactiveData.Text)
    End Sub

    Private Sub btnNavPrev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNavPrev.Click
        If chkInactivate.Checked Then
            lblInactiveData.Text = "True"
        Else
            lblInactiveData.Text = "False"
        End If
        Call NoNulls()
        '**If you want to navigate to the previous record with this button then start here
        Me.BindingContext(DS_tbl_TRUCK1, "tbl_TRUCK").Position = Me.BindingContext(DS_tbl_TRUCK1, "tbl_TRUCK").Position - 1
        Call DS_tbl_Truck1_PositionChanged()
        chkInactivate.Checked = CBool(lblInactiveData.Text)
    End Sub

    Private Sub btnNavNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNavNext.Click
        If chkInactivate.Checked Then
            lblInactiveData.Text = "True"
        Else
            lblInactiveData.Text = "False"
        End If
        Call NoNulls()
        '**If you want to navigate to the next record with this button then start here
        Me.BindingContext(DS_tbl_TRUCK1, "tbl_TRUCK").Position = Me.BindingContext(DS_tbl_TRUCK1, "tbl_TRUCK").Position + 1
        Call DS_tbl_Truck1_PositionChanged()
        chkInactivate.Checked = CBool(lblInactiveData.Text)
    End Sub

    ''' <summary>
    ''' Saves only pending changes and rethrows any database error, which lets callers such as
    ''' btnUpdate_Click and btnAdd_Click inspect the message for duplicate keys.
    ''' </summary>
    Public Sub UpdateDataSet()
        If chkInactivate.Checked Then
            lblInactiveData.Text = "True"
        Else
            lblInactiveData.Text = "False"
        End If

        Dim ds_Changes As New DS_tbl_TRUCK

        ' This must run before EndCurrentEdit, or the typed values would not be in the row when
        ' GetChanges collects it.
        Me.ValidateChildren(System.Windows.Forms.ValidationConstraints.None) ' writes the boxes into their columns; Mono's EndCurrentEdit does not
        Me.BindingContext(DS_tbl_TRUCK1, "tbl_TRUCK").EndCurrentEdit()
        ' GetChanges returns Nothing when no row was added, changed or deleted, so in that case no
        ' database call is made.
        ds_Changes = CType(DS_tbl_TRUCK1.GetChanges, DS_tbl_TRUCK)
        If Not ds_Changes Is Nothing Then
            '*Updates the Database
            Try
                UpdateDataSource(ds_Changes)
                '*Refreshes the Dataset so the new Record can be seen
                DS_tbl_TRUCK1.Merge(ds_Changes)
                DS_tbl_TRUCK1.AcceptChanges()
            Catch ex As Exception
                '**Error Trapping
                AppendSB(Me.Name.ToString + ": UpdateDatsource")
                AppendSB("Message: " + ex.Message)
                AppendSB("Stack: " + ex.StackTrace)
                LogGSB()
                Throw ex
            End Try
        End If
    End Sub

    Public Sub LoadDataSet()

        ' Filling a separate dataset first means that, if the fill throws, DS_tbl_TRUCK1 and its
        ' bound controls keep their current rows.
        Dim tempDataSet As New DS_tbl_TRUCK

        '*Fill the TemplDataSet with the Stored Procedures
        Try
            FillDataSet(tempDataSet)
        Catch ex As Exception
            '**Error Trapping
            AppendSB(Me.Name.ToString + ": LoadDataset (1)")
            AppendSB("Message: " + ex.Message)
            AppendSB("Stack: " + ex.StackTrace)
            LogGSB()
            Throw ex
        End Try

        '*Populate the DataSet with the contents of the TempDataset.
        Try
            ' DS_tbl_TRUCK1 is cleared and merged into rather than replaced, so the controls stay
            ' bound to the same dataset instance.
            DS_tbl_TRUCK1.Clear()
            DS_tbl_TRUCK1.Merge(tempDataSet)
        Catch ex As Exception
            '**Error Trapping
            AppendSB(Me.Name.ToString + ": LoadDataset (2)")
            AppendSB("Message: " + ex.Message)
            AppendSB("Stack: " + ex.StackTrace)
            LogGSB()
            Throw ex
        End Try

    End Sub

    ''' <summary>
    ''' Sends the changed rows through DA_tbl_TRUCK on a connection opened just for this call. The
    ''' Finally block closes it whether the update succeeds or throws.
    ''' </summary>
    Public Sub UpdateDataSource(ByVal ChangedRows As DS_tbl_TRUCK)
        Try
            If Not ChangedRows Is Nothing Then
                OleDbConnection1.Open()
                DA_tbl_TRUCK.Update(ChangedRows)
            End If
        Catch ex As Exception
            '**Error Trapping
            AppendSB(Me.Name.ToString + ": UpdateDatasource")
            AppendSB("Message: " + ex.Message)
            AppendSB("Stack: " + ex.StackTrace)
            LogGSB()
            Throw ex
        Finally
            OleDbConnection1.Close()
        End Try
    End Sub

    Public Sub FillDataSet(ByVal dataSet As DS_tbl_TRUCK)
        ' Constraints are off during the fill so rows can load without being checked one by one.
        ' Setting them back on in Finally re-checks the loaded rows and can itself throw a
        ' ConstraintException.
        dataSet.EnforceConstraints = False
        Try
            OleDbConnection1.Open()
            DA_tbl_TRUCK.Fill(dataSet)
        Catch ex As Exception
            '**Error Trapping
            AppendSB(Me.Name.ToString + ": FillDataset")
            AppendSB("Message: " + ex.Message)
            AppendSB("Stack: " + ex.StackTrace)
            LogGSB()
            Throw ex
        Finally
            dataSet.EnforceConstraints = True
            OleDbConnection1.Close()
        End Try
    End Sub

    Private Sub DS_tbl_Truck1_PositionChanged()
        '*When changing the position the lblNavLocation is updated with the Current record and the Total Record Count.
        lblNavLocation.Text = (Me.BindingContext(DS_tbl_TRUCK1, "tbl_TRUCK").Position + 1).ToString + " of  " + Me.BindingContext(DS_tbl_TRUCK1, "tbl_TRUCK").Count.ToString
    End Sub

    Private Sub ConfigWiz4_Closed(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Closed
        ' SubFormLoading is set again when the form closes. It was cleared at the end of Load.
        SubFormLoading = True
    End Sub
End Class
