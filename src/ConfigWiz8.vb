' Edits billing records of the "tbl_BILLING" table held in DS_tbl_BILLING1, whose rows are shown
' through the form's BindingContext, as one page that closes after Update or Cancel. On load,
' LoadDataSet fills a fresh dataset through FillDataSet and merges it into the bound one. Saves go
' NoNulls, then UpdateDataSet, then UpdateDataSource: blanks are filled, only changed rows are
' sent through DA_tbl_BILLING, and the result is merged back and accepted. Update and Cancel both
' close the form and record the outcome in ShowNext (True or False). When the table is empty,
' either button first stores a "TEMP" placeholder row. The shared flags ProcessingPause and
' SplashPause are raised around every message box, and SubFormLoading is True while loading and
' after closing.
Public Partial Class ConfigWiz8
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Load errors are logged and shown but not rethrown, so loading goes on with whatever rows
    ''' reached the dataset; an empty dataset then reaches the branch below that disables entry.
    ''' </summary>
    Private Sub BillingInfo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        EmptyTextAsNull(Me)
        SubFormLoading = True
        ' The connection string has to be in place before LoadDataSet, because FillDataSet opens
        ' OleDbConnection1 with it.
        OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, False)

        Try
            LoadDataSet()
        Catch myException As Exception

            AppendSB(Me.Name.ToString + ": Load")
            AppendSB("Message: " + myException.Message)
            AppendSB("Stack: " + myException.StackTrace)
            LogGSB()

            ' Both pause flags stay True only while the message box is open and are cleared once
            ' it is dismissed; every error path in this form follows the same pattern.
            ProcessingPause = True
            SplashPause = True

            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & myException.Message & vbCrLf & myException.StackTrace,
                                    MsgBoxStyle.OkOnly, Me.Text.ToString + " Error")

            SplashPause = False
            ProcessingPause = False

        End Try

        ' Writes the "n of m" label for the starting position, or "0 of  0" when nothing loaded.
        DS_tbl_BILLING1_PositionChanged()

        ' CBool("") throws, so an empty label is first set to "False" before the check box reads
        ' it.
        If lblInactiveData.Text = "" Then lblInactiveData.Text = "False"
        chkInactive.Checked = CBool(lblInactiveData.Text)

        ' If No Records are in dataset, disable all data entry fields.
        If Not Me.BindingContext(DS_tbl_BILLING1, "tbl_BILLING").Count > 0 Then
            ' These controls stay disabled until btnAdd's first click, Update or CancelAll enables
            ' them again.
            txtBILLING_ADDRESS.Enabled = False
            txtBILLING_CITY.Enabled = False
            txtBILLING_CODE.Enabled = False
            txtBILLING_NAME.Enabled = False
            txtBILLING_PHONE.Enabled = False
            txtBILLING_STATE.Enabled = False
            txtBILLING_ZIP.Enabled = False
            txtBaseRate.Enabled = False
            txtMileageRate.Enabled = False
            chkInactive.Enabled = False
        End If

        ' Add and Update are restricted only when security is active. The Navigation and Cancel
        ' buttons are never affected by these flags.
        If Security_Activate Then
            If Not Security_Configuration_Add Then btnAdd.Enabled = False
            If Not Security_Configuration_Edit Then btnUpdate.Enabled = False
        End If

        ' When the wizard is forced, Cancel is turned off, so the page can only be left through
        ' Update.
        If ForceConfigWiz Then btnCancelAll.Enabled = False

        SubFormLoading = False

    End Sub
    ''' <summary>
    ''' Writes "." into each empty text box and label and "0" into each empty rate box, so every
    ''' saved row has a value in these fields. NoEvents is forced True during the writes and then
    ''' restored to its earlier value, so a caller that already set it keeps its setting.
    ''' </summary>
    Private Sub NoNulls()
        Dim SaveNoEvents As Boolean = NoEvents
        NoEvents = True

        If txtBILLING_ADDRESS.Text = "" Then txtBILLING_ADDRESS.Text = "."
        If txtBILLING_CITY.Text = "" Then txtBILLING_CITY.Text = "."
        If txtBILLING_CODE.Text = "" Then txtBILLING_CODE.Text = "."
        If txtBILLING_NAME.Text = "" Then txtBILLING_NAME.Text = "."
        If txtBILLING_PHONE.Text = "" Then txtBILLING_PHONE.Text = "."
        If txtBILLING_STATE.Text = "" Then txtBILLING_STATE.Text = "."
        If txtBILLING_ZIP.Text = "" Then txtBILLING_ZIP.Text = "."
        ' The Integer 0 is converted to the text "0".
        If txtBaseRate.Text = "" Then txtBaseRate.Text = 0
        If txtMileageRate.Text = "" Then txtMileageRate.Text = 0

        If NULLlblBillingAddress.Text = "" Then NULLlblBillingAddress.Text = "."
        If NULLlblBillingCity.Text = "" Then NULLlblBillingCity.Text = "."
        If NULLlblBillingMethod.Text = "" Then NULLlblBillingMethod.Text = "."
        If NULLlblBillingState.Text = "" Then NULLlblBillingState.Text = "."
        If NULLlblBillingZip.Text = "" Then NULLlblBillingZip.Text = "."

        If NULLlblComments.Text = "" Then NULLlblComments.Text = "."
        If NULLlblFax.Text = "" Then NULLlblFax.Text = "."
        If NULLlblMailingAddress.Text = "" Then NULLlblMailingAddress.Text = "."
        If NULLlblMailingCity.Text = "" Then NULLlblMailingCity.Text = "."
        If NULLlblMailingState.Text = "" Then NULLlblMailingState.Text = "."
        If NULLlblMailingZip.Text = "" Then NULLlblMailingZip.Text = "."

        NoEvents = SaveNoEvents

    End Sub
    ''' <summary>
    ''' Acts in two steps that depend on whether txtBILLING_CODE is enabled. Disabled means the
    ''' table was empty on load: the fields are enabled, navigation is turned off and a blank row is
    ''' started. Enabled means the current row is checked and saved, then another blank row is
    ''' started.
    ''' </summary>
    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        Dim isOK As Boolean = True

        ' "." counts as empty, because NoNulls writes "." into blank boxes.
        If txtBILLING_CODE.Enabled Then
            ' If text boxes are empty, user means to cancel add

            If txtBILLING_NAME.Text = "" Or txtBILLING_CODE.Text = "" Or txtBILLING_NAME.Text = "." Or txtBILLING_CODE.Text = "." Then
                ProcessingPause = True
                SplashPause = True

                MsgBox("The Customer Code and Customer Name are required.", MsgBoxStyle.OkOnly, "Insufficient Information Entered")

                ProcessingPause = False
                SplashPause = False

                isOK = False
                txtBILLING_CODE.Focus()
            Else
                NoNulls()

                Try
                    UpdateDataSet()
                    DS_tbl_BILLING1_PositionChanged()
                    btnNavFirst.Enabled = True
                    btnNavPrev.Enabled = True
                    btnNavNext.Enabled = True
                    btnLast.Enabled = True
                Catch myException As Exception
                    ' Duplicates are recognised only by the text of the provider's error message,
                    ' matched with Like wildcards. Any other error is logged and shown as a
                    ' general error.
                    If myException.Message Like "*primary key*" Or myException.Message Like "*unique*" Or myException.Message Like "*Violation of PRIMARY KEY constraint*" Then
                        ProcessingPause = True
                        SplashPause = True

                        MsgBox("The Customer Code or Customer Name already exists in the Database", MsgBoxStyle.OkOnly, "Duplicate Customer")

                        ProcessingPause = False
                        SplashPause = False

                        isOK = False
                        txtBILLING_CODE.Focus()
                    Else
                        AppendSB(Me.Name.ToString + ": Update (1)")
                        AppendSB("Message: " + myException.Message)
                        AppendSB("Stack: " + myException.StackTrace)
                        LogGSB()

                        ProcessingPause = True
                        SplashPause = True

                        MsgBox("An error has been detected: " & vbCrLf & vbCrLf & myException.Message & vbCrLf & myException.StackTrace,
                                        MsgBoxStyle.OkOnly, Me.Text.ToString + " Error")

                        SplashPause = False
                        ProcessingPause = False
                        isOK = False
                    End If

                End Try
            End If

        Else
            txtBILLING_ADDRESS.Enabled = True
            txtBILLING_CITY.Enabled = True
            txtBILLING_CODE.Enabled = True
            txtBILLING_NAME.Enabled = True
            txtBILLING_PHONE.Enabled = True
            txtBILLING_STATE.Enabled = True
            txtBILLING_ZIP.Enabled = True
            txtBaseRate.Enabled = True
            txtMileageRate.Enabled = True
            chkInactive.Enabled = True

            ' Navigation stays off while the first record is being entered and is turned back on
            ' only after that record saves.
            btnNavFirst.Enabled = False
            btnNavPrev.Enabled = False
            btnNavNext.Enabled = False
            btnLast.Enabled = False
        End If

        ' Reached after the first click or after a successful save; a failed check or a failed
        ' save skips it.
        If isOK Then
            Try
                ' EndCurrentEdit commits edits pending on the current row. AddNew then appends a
                ' blank row and moves the position to it, so the label is refreshed after both.
                Me.BindingContext(DS_tbl_BILLING1, "tbl_BILLING").EndCurrentEdit()
                Me.BindingContext(DS_tbl_BILLING1, "tbl_BILLING").AddNew()
            Catch myException As Exception
                AppendSB(Me.Name.ToString + ": Add")
                AppendSB("Message: " + myException.Message)
                AppendSB("Stack: " + myException.StackTrace)
                LogGSB()
            End Try
            DS_tbl_BILLING1_PositionChanged()
            txtBILLING_CODE.Focus()
        End If
    End Sub
    ''' <summary>
    ''' When rows exist, the code and then the name are checked; only the first missing one is
    ''' reported, and the row is saved. When the table is empty, a "TEMP" placeholder row is added
    ''' and saved instead. The form closes only if nothing failed.
    ''' </summary>
    Private Sub btnUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdate.Click
        Dim isOK As Boolean = True


        ' Can't Update when data grid is empty.
        If Me.BindingContext(DS_tbl_BILLING1, "tbl_BILLING").Count > 0 Then
            ' A blank box and the "." placeholder from NoNulls are both rejected.
            If txtBILLING_CODE.Text = "" Or txtBILLING_CODE.Text = "." Then
                MsgBox("Billing Code cannot be blank, please enter a value.", MsgBoxStyle.OkOnly, "Billing Code Required")
                isOK = False
                txtBILLING_CODE.Focus()
            ElseIf txtBILLING_NAME.Text = "" Or txtBILLING_NAME.Text = "." Then
                MsgBox("Billing Name cannot be blank, please enter a value.", MsgBoxStyle.OkOnly, "Billing Name Required")
                isOK = False
                txtBILLING_NAME.Focus()
            Else
                ' Blanks are filled only after both checks pass, so the "." placeholders never
                ' reach those checks.
                NoNulls()

                Try
                    UpdateDataSet()
                    DS_tbl_BILLING1_PositionChanged()
                Catch myException As Exception
                    If myException.Message Like "*primary key*" Or myException.Message Like "*unique*" Or myException.Message Like "*Violation of PRIMARY KEY constraint*" Then
                        ProcessingPause = True
                        SplashPause = True

                        MsgBox("The Customer Code or Customer Name already exists in the Database", MsgBoxStyle.OkOnly, "Duplicate Customer")

                        ProcessingPause = False
                        SplashPause = False

                        isOK = False
                        txtBILLING_CODE.Focus()
                    Else
                        AppendSB(Me.Name.ToString + ": Update (1)")
                        AppendSB("Message: " + myException.Message)
                        AppendSB("Stack: " + myException.StackTrace)
                        LogGSB()

                        ProcessingPause = True
                        SplashPause = True

                        MsgBox("An error has been detected: " & vbCrLf & vbCrLf & myException.Message & vbCrLf & myException.StackTrace,
                                        MsgBoxStyle.OkOnly, Me.Text.ToString + " Error")

                        SplashPause = False
                        ProcessingPause = False
                        isOK = False
                    End If

                End Try
            End If
        Else
            ' This branch runs only when the table has no rows, for example when the page is
            ' passed without entering anything.
            txtBILLING_ADDRESS.Enabled = True
            txtBILLING_CITY.Enabled = True
            txtBILLING_CODE.Enabled = True
            txtBILLING_NAME.Enabled = True
            txtBILLING_PHONE.Enabled = True
            txtBILLING_STATE.Enabled = True
            txtBILLING_ZIP.Enabled = True
            txtBaseRate.Enabled = True
            txtMileageRate.Enabled = True
            chkInactive.Enabled = True

            Try
                Me.BindingContext(DS_tbl_BILLING1, "tbl_BILLING").EndCurrentEdit()
                Me.BindingContext(DS_tbl_BILLING1, "tbl_BILLING").AddNew()
            Catch myException As Exception
                AppendSB(Me.Name.ToString + ": Update (2)")
                AppendSB("Message: " + myException.Message)
                AppendSB("Stack: " + myException.StackTrace)
                LogGSB()
            End Try

            ' The placeholder meets the code and name checks, and NoNulls fills the rest. The
            ' saved row then reads code "TEMP", name "TEMP", address ".", base and mileage rates
            ' "0".
            txtBILLING_CODE.Text = "TEMP"
            txtBILLING_NAME.Text = "TEMP"
            NoNulls()

            ' A failure while saving the placeholder is reported and clears isOK, so the page
            ' stays open.
            Try
                UpdateDataSet()
            Catch myException As Exception

                AppendSB(Me.Name.ToString + ": Update (3)")
                AppendSB("Message: " + myException.Message)
                AppendSB("Stack: " + myException.StackTrace)
                LogGSB()

                ProcessingPause = True
                SplashPause = True

                MsgBox("An error has been detected: " & vbCrLf & vbCrLf & myException.Message & vbCrLf & myException.StackTrace,
                                        MsgBoxStyle.OkOnly, Me.Text.ToString + " Error")

                SplashPause = False
                ProcessingPause = False
                isOK = False

            End Try

        End If

        ' ShowNext is set True only on a path where every step succeeded. Any failure leaves the
        ' page open for another try.
        If isOK Then
            ShowNext = True
            Me.Close()
        End If

    End Sub
    ''' <summary>
    ''' Discards uncommitted edits on the current row. If no rows remain, it stores the same "TEMP"
    ''' placeholder row as Update. It then closes with ShowNext False even if that save failed.
    ''' </summary>
    Private Sub btnCancelAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelAll.Click
        Me.BindingContext(DS_tbl_BILLING1, "tbl_BILLING").CancelCurrentEdit()
        If Not Me.BindingContext(DS_tbl_BILLING1, "tbl_BILLING").Count > 0 Then
            txtBILLING_ADDRESS.Enabled = True
            txtBILLING_CITY.Enabled = True
            txtBILLING_CODE.Enabled = True
            txtBILLING_NAME.Enabled = True
            txtBILLING_PHONE.Enabled = True
            txtBILLING_STATE.Enabled = True
            txtBILLING_ZIP.Enabled = True
            txtBaseRate.Enabled = True
            txtMileageRate.Enabled = True
            chkInactive.Enabled = True

            Try
                Me.BindingContext(DS_tbl_BILLING1, "tbl_BILLING").EndCurrentEdit()
                Me.BindingContext(DS_tbl_BILLING1, "tbl_BILLING").AddNew()
            Catch myException As Exception
                AppendSB(Me.Name.ToString + ": CancelAll (1)")
                AppendSB("Message: " + myException.Message)
                AppendSB("Stack: " + myException.StackTrace)
                LogGSB()
            End Try
            txtBILLING_CODE.Text = "TEMP"
            txtBILLING_NAME.Text = "TEMP"
            NoNulls()
            Try
                UpdateDataSet()
            Catch myException As Exception
                AppendSB(Me.Name.ToString + ": CancelAll (2)")
                AppendSB("Message: " + myException.Message)
                AppendSB("Stack: " + myException.StackTrace)
                LogGSB()
                ProcessingPause = True
                SplashPause = True

                MsgBox("An error has been detected: " & vbCrLf & vbCrLf & myException.Message & vbCrLf & myException.StackTrace,
                                        MsgBoxStyle.OkOnly, Me.Text.ToString + " Error")

                SplashPause = False
                ProcessingPause = False
            End Try
        End If

        ShowNext = False
        Me.Close()
    End Sub
    ''' <summary>
    ''' Each navigation handler has the same order. The check box state is first copied into
    ''' lblInactiveData and blanks are filled before the row is left. After the move and the label
    ''' refresh, the check box is set again from lblInactiveData's text.
    ''' </summary>
    Private Sub btnNavFirst_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNavFirst.Click

        If chkInactive.Checked Then lblInactiveData.Text = "True" Else lblInactiveData.Text = "False"
        NoNulls()

        ' Position 0 is the first row; the "n of m" label then reads "1 of m".
        Me.BindingContext(DS_tbl_BILLING1, "tbl_BILLING").Position = 0
        DS_tbl_BILLING1_PositionChanged()
        chkInactive.Checked = CBool(lblInactiveData.Text)

    End Sub
    Private Sub btnLast_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLast.Click

        If chkInactive.Checked Then lblInactiveData.Text = "True" Else lblInactiveData.Text = "False"
        NoNulls()

        ' The last index is the row count minus one; with 5 rows the position becomes 4 and the
        ' label reads "5 of  5".
        Me.BindingContext(DS_tbl_BILLING1, "tbl_BILLING").Position = DS_tbl_BILLING1.Tables("tbl_BILLING").Rows.Count - 1
        DS_tbl_BILLING1_PositionChanged()

        chkInactive.Checked = CBool(lblInactiveData.Text)
    End Sub
    Private Sub btnNavPrev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNavPrev.Click

        If chkInactive.Checked Then lblInactiveData.Text = "True" Else lblInactiveData.Text = "False"
        NoNulls()

        ' The binding manager keeps Position within its range, so Prev on the first row leaves it
        ' at 0.
        Me.BindingContext(DS_tbl_BILLING1, "tbl_BILLING").Position -= 1
        DS_tbl_BILLING1_PositionChanged()
        chkInactive.Checked = CBool(lblInactiveData.Text)
    End Sub
    Private Sub btnNavNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNavNext.Click

        If chkInactive.Checked Then lblInactiveData.Text = "True" Else lblInactiveData.Text = "False"
        NoNulls()

        ' Likewise, Next on the last row leaves the position where it is.
        Me.BindingContext(DS_tbl_BILLING1, "tbl_BILLING").Position += 1
        DS_tbl_BILLING1_PositionChanged()

        chkInactive.Checked = CBool(lblInactiveData.Text)
    End Sub
    ''' <summary>
    ''' Commits the current edit and collects only added, modified or deleted rows. It sends them to
    ''' the database, merges the result back and marks every row unchanged, so the same rows are not
    ''' sent again. Errors are logged and rethrown, so btnAdd and btnUpdate can tell duplicates from
    ''' other failures.
    ''' </summary>
    Public Sub UpdateDataSet()

        ' The inactive flag is copied into its label before the edit is committed, so the
        ' committed row carries the check box state.
        If chkInactive.Checked Then lblInactiveData.Text = "True" Else lblInactiveData.Text = "False"

        ' This new instance is replaced by the result of GetChanges below.
        Dim myChangedRecords As DS_tbl_BILLING = New DS_tbl_BILLING

        Me.ValidateChildren(System.Windows.Forms.ValidationConstraints.None) ' writes the boxes into their columns; Mono's EndCurrentEdit does not
        Me.BindingContext(DS_tbl_BILLING1, "tbl_BILLING").EndCurrentEdit()
        ' GetChanges returns Nothing when there are no pending changes, and the database is then
        ' not contacted.
        myChangedRecords = DS_tbl_BILLING1.GetChanges()

        If Not myChangedRecords Is Nothing Then
            Try
                UpdateDataSource(myChangedRecords)
                ' Merging puts the row values returned from the update into the bound dataset
                ' before AcceptChanges clears every row state.
                DS_tbl_BILLING1.Merge(myChangedRecords)
                DS_tbl_BILLING1.AcceptChanges()
            Catch myException As Exception
                AppendSB(Me.Name.ToString + ": UpdateDataset")
                AppendSB("Message: " + myException.Message)
                AppendSB("Stack: " + myException.StackTrace)
                LogGSB()
                Throw myException
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Fills a separate dataset first, then clears the bound DS_tbl_BILLING1 and merges into it.
    ''' The controls keep the same bound instance, and a failed fill leaves the bound rows
    ''' untouched.
    ''' </summary>
    Public Sub LoadDataSet()
        Dim myDataSet As DS_tbl_BILLING = New DS_tbl_BILLING

        Try
            FillDataSet(myDataSet)
        Catch myException As Exception
            AppendSB(Me.Name.ToString + ": LoadDataset")
            AppendSB("Message: " + myException.Message)
            AppendSB("Stack: " + myException.StackTrace)
            LogGSB()
            Throw myException
        End Try

        Try
            DS_tbl_BILLING1.Clear()        ' Empty Dataset to prevent duplicate records after refresh
            DS_tbl_BILLING1.Merge(myDataSet)
        Catch myException As Exception
            AppendSB(Me.Name.ToString + ": LoadDataset")
            AppendSB("Message: " + myException.Message)
            AppendSB("Stack: " + myException.StackTrace)
            LogGSB()
            Throw myException
        End Try
    End Sub
    ''' <summary>
    ''' Opens the connection explicitly, and the adapter sends an insert, update or delete for each
    ''' row according to its state. The Finally block closes the connection on success and on
    ''' failure.
    ''' </summary>
    Public Sub UpdateDataSource(ByVal ChangedRows As DS_tbl_BILLING)
        Try
            If Not ChangedRows Is Nothing Then
                OleDbConnection1.Open()
                DA_tbl_BILLING.Update(ChangedRows)
            End If
        Catch myException As Exception
            AppendSB(Me.Name.ToString + ": UpdateDatasource")
            AppendSB("Message: " + myException.Message)
            AppendSB("Stack: " + myException.StackTrace)
            LogGSB()
            Throw myException
        Finally
            OleDbConnection1.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Constraints are off while rows load and are switched back on in Finally. Re-enabling them
    ''' can throw if the loaded rows break a constraint, and that exception reaches LoadDataSet's
    ''' handler.
    ''' </summary>
    Public Sub FillDataSet(ByVal dataSet As DS_tbl_BILLING)
        dataSet.EnforceConstraints = False
        Try
            OleDbConnection1.Open()
            DA_tbl_BILLING.Fill(dataSet)
        Catch myException As Exception
            AppendSB(Me.Name.ToString + ": FillDataset")
            AppendSB("Message: " + myException.Message)
            AppendSB("Stack: " + myException.StackTrace)
            LogGSB()
            Throw myException
        Finally
            OleDbConnection1.Close()
            dataSet.EnforceConstraints = True
        End Try
    End Sub
    ''' <summary>
    ''' Position is zero-based, so one is added: position 2 of 5 rows shows "3 of  5", and an empty
    ''' table shows "0 of  0". The double space after "of" is part of the text.
    ''' </summary>
    Private Sub DS_tbl_BILLING1_PositionChanged()
        lblNavLocation.Text = (Me.BindingContext(DS_tbl_BILLING1, "tbl_BILLING").Position + 1).ToString + " of  " +
                                Me.BindingContext(DS_tbl_BILLING1, "tbl_BILLING").Count.ToString()
    End Sub
    ''' <summary>
    ''' SubFormLoading is set True again once the page has closed.
    ''' </summary>
    Private Sub ConfigWiz8_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Closed
        SubFormLoading = True
    End Sub

End Class
