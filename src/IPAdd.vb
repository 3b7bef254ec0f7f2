' Adds one interested-party row for the record type held in IPType (IMPOUND, PAM or CAM), records
' field edits to a security log, and saves both when Apply is clicked. Load raises the shared
' loading flags, prepares the select command, adds a blank bound row through NewCharge, and then
' sets the Apply button from the expiration and security flags. The Enter and Leave handlers pair
' an old and a new value and queue a log row through GlobalAdd_tbl_SECLOG, but only after loading
' ends. Apply runs SaveDataset (NoNulls, then UpdateDataSet and UpdateDataSource) and then
' Save_tbl_SECLOG, while Cancel rejects the pending row. SaveDataset, ReloadDataSet and
' Save_tbl_SECLOG share the global DBLocked, DBLockedRetry, DBLockedPause and DBLockedProceed
' values, and DBLockedProceed tells the caller whether the step went through.
Public Partial Class IPAdd

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub IPAdd_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        'Initial Variables
        SubFormLoading = True
        ' While these are True, the Enter and Leave handlers log nothing and SaveDataset writes
        ' nothing, so changes made while the form is set up are neither logged nor saved.
        NoEvents = True
        WorkingBit = True
        ' XProcessCount counts nested loads; only the outermost one starts the splash, and only
        ' the matching decrement below shuts it down.
        XProcessCount += 1

        Dim NewSplash As New ClassXProcessing(10)

        ' For example, a count that goes from 0 to 1 starts the splash with a range of 100, while
        ' a count that goes from 1 to 2 leaves the running one alone.
        If XProcessCount <= 1 Then
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            NewSplash.Start()
        End If

        ' The connection string comes from the global server settings and the archive flag, so the
        ' form reads from whichever database those globals point at.
        OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, gvUseArchive)
        ' OLE DB binds ? placeholders by position, not by name, so the parameters must be added as
        ' IP_ID and then IP_TYPE. Load only prepares this command; the bound row comes from
        ' NewCharge's AddNew rather than from a fill.
        OleDbSelectCommand1.CommandText = "SELECT IP_ADDRESS, IP_CITY, IP_ID, IP_NAME, IP_NOTES, IP_PHONE, IP_STATE, IP_TYPE, IP_ZIP, IP_INVOICE_NUMBER FROM tbl_INTERESTED_PARTIES WHERE IP_ID = ? AND IP_TYPE = ?"
        ' Parameters are cleared first so that the command holds exactly two values rather than
        ' adding to an earlier set.
        OleDbSelectCommand1.Parameters.Clear()
        OleDbSelectCommand1.Parameters.AddWithValue("IP_ID", RowID)
        OleDbSelectCommand1.Parameters.AddWithValue("IP_TYPE", IPType)
        '<------- Based on selected Interested Party type. ------>

        'Add a New Datalog Item
        NewCharge()

        'Check to ensure the charge was added.
        If DBLockedProceed Then
            'Check Expiration
            If NotExpired = False Then IPbtnApply.Enabled = False
            'Check Security Settings
            If Security_Activate Then
                ' The supportadmin check runs after the impound-edit check, so that alias
                ' re-enables Apply even when edit rights or the expiration check turned it off.
                If Security_Impound_Edit = False Then IPbtnApply.Enabled = False
                If Security_Alias = "supportadmin" Then IPbtnApply.Enabled = True
            End If
            'Grab the invoice number
            Select Case IPType
                Case "IMPOUND"
                    ' The invoice label is passed as the last argument of every
                    ' GlobalAdd_tbl_SECLOG call below, so it must be set before any field edit is
                    ' logged.
                    IPlblInvoiceNumber.Text = IMPSQLCriteria
                    '<----- Stored from the Global IMPSQLCriteria ----->
                Case "PAM"
                    IPlblInvoiceNumber.Text = PAMIPInvoice
                    'Check Security Settings for PAM
                    If Security_Activate Then
                        ' For PAM, this assignment replaces whatever the expiration and impound
                        ' checks above decided; Configuration_Add alone decides whether Apply is
                        ' enabled.
                        If Security_Configuration_Add = False Then
                            IPbtnApply.Enabled = False
                        Else
                            IPbtnApply.Enabled = True
                        End If
                    End If
                Case "CAM"
                    IPlblInvoiceNumber.Text = CAMIPInvoice
                    '<------- Stored from the Global CAMIPInvoice ------>
                    'Check Security Settings for CAM
                    If Security_Activate Then
                        ' CAM follows the same rule as PAM: Configuration_Add alone decides
                        ' whether Apply is enabled.
                        If Security_Configuration_Add = False Then
                            IPbtnApply.Enabled = False
                        Else
                            IPbtnApply.Enabled = True
                        End If
                    End If
            End Select
        Else
            ' ProcessingPause is held True only while the modal box is open and is cleared as soon
            ' as it closes.
            ProcessingPause = True
            MsgBox("Unable to Load Information (IPAdd)", MsgBoxStyle.OkOnly, "Load Information Failed")
            ProcessingPause = False
            AppendSB("Load Dataset Failed - IPAdd")
        End If

        'Wrap up any Global Variables here
        XProcessCount -= 1
        ' Only the call that brings the count back to zero clears WorkingBit and releases the
        ' splash; nested loads leave both in place.
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            NewSplash = Nothing
            GC.Collect()
        End If

        ' The flags are reset before the Close check below, so the field handlers and SaveDataset
        ' become active from here on.
        SubFormLoading = False
        NoEvents = False

        ' Closing waits until the counters and loading flags are reset, so a failed load does not
        ' leave SubFormLoading set. DBLockedProceed is set by NewCharge above on every load.
        If DBLockedProceed = False Then Me.Close()

    End Sub

    ''' <summary>
    ''' EndCurrentEdit commits any edit still pending on the bound table, and AddNew then appends a
    ''' blank row that the bound controls edit. DBLockedProceed reports success to Load, which
    ''' enables the rest of the setup or closes the form.
    ''' </summary>
    Private Sub NewCharge()
        'Add a New Datalog Itme
        Try
            Me.BindingContext(DS_IP1, "tbl_INTERESTED_PARTIES").EndCurrentEdit()
            Me.BindingContext(DS_IP1, "tbl_INTERESTED_PARTIES").AddNew()
            DBLockedProceed = True
        Catch ex As Exception
            ' On failure, the error is written to the status log and also shown in a box, and Load
            ' then closes the form.
            DBLockedProceed = False
            AppendSB(Me.Name.ToString & ": NewCharge")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
    End Sub

    ''' <summary>
    ''' Before a save, each blank text box is given "." so that no field is written as an empty
    ''' string; for example, an empty city is saved as ".". IPlblType is also set to the form's
    ''' IPType.
    ''' </summary>
    Private Sub NoNulls()
        ' The earlier NoEvents value is restored at the end, so a call made while events are
        ' already suppressed leaves them suppressed.
        Dim OldEvents As Boolean = NoEvents
        NoEvents = True
        If IPtxtName.Text = "" Then IPtxtName.Text = "."
        If IPtxtAddress.Text = "" Then IPtxtAddress.Text = "."
        If IPtxtCity.Text = "" Then IPtxtCity.Text = "."
        If IPtxtState.Text = "" Then IPtxtState.Text = "."
        If IPtxtZip.Text = "" Then IPtxtZip.Text = "."
        If IPtxtPhone.Text = "" Then IPtxtPhone.Text = "."
        If IPtxtNotes.Text = "" Then IPtxtNotes.Text = "."
        IPlblType.Text = IPType
        NoEvents = OldEvents
    End Sub

    ''' <summary>
    ''' Apply saves the row first and writes the security log only if that save left DBLockedProceed
    ''' True. The form closes in either case.
    ''' </summary>
    Private Sub IPbtnApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IPbtnApply.Click
        SaveDataset()
        ' When SaveDataset skips the write because a loading flag is set, DBLockedProceed keeps
        ' the value it had before, here the value set by NewCharge.
        If DBLockedProceed Then
            Save_tbl_SECLOG()
        Else
            ProcessingPause = True
            MsgBox("A Database Lock was Encountered While Updating the Database, Database Updates may NOT have been Saved.", MsgBoxStyle.OkOnly, "Update Database Failed")
            ProcessingPause = False
            AppendSB("Load Dataset Failed")
        End If
        Me.Close()
    End Sub

    Private Sub IPbtnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IPbtnCancel.Click
        ' RejectChanges discards the row added by AddNew and any edits to it, so nothing reaches
        ' the database.
        DS_IP1.RejectChanges()
        Me.Close()
    End Sub

    ''' <summary>
    ''' ReloadDataSet refills DS_IP1 for RowID using a query whose type is fixed to 'IMPOUND', so it
    ''' binds only the single IP_ID parameter. It runs the same lock-retry loop as SaveDataset.
    ''' </summary>
    Public Sub ReloadDataSet()
        OleDbSelectCommand1.CommandText = "SELECT IP_ADDRESS, IP_CITY, IP_ID, IP_NAME, IP_NOTES, IP_PHONE, IP_STATE, IP_TYPE, IP_ZIP, IP_INVOICE_NUMBER FROM tbl_INTERESTED_PARTIES WHERE IP_ID = ? AND IP_TYPE = 'IMPOUND'"
        OleDbSelectCommand1.Parameters.Clear()
        OleDbSelectCommand1.Parameters.AddWithValue("IP_ID", RowID)
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            ' Trace: each lock failure adds 1 to DBLockedRetry. A failure with the count already
            ' at 5 asks the user; No ends the loop with DBLockedProceed False, and Yes resets the
            ' count to 0 and allows five more retries.
            While DBLocked = True
                Try
                    DS_IP1.Clear()
                    DA_IP.Fill(DS_IP1)
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
                Catch ex As Exception
                    ' DBException decides from the message text alone whether the failure is a
                    ' lock (retry) or any other error (give up).
                    If DBException(ex.Message.ToString) Then
                        'This is a Lock, attend to retries:
                        If DBLockedRetry >= 5 Then
                            'Too MAny Retries, Solicit Opinion:
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            If MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked") = MsgBoxResult.No Then
                                'No Was Selected
                                AppendSB("No")
                                DBLockedProceed = False
                                DBLocked = False
                                DBLockedFail = True
                            Else
                                'Yes was Selected
                                AppendSB("Yes")
                            End If
                            'Reset Counter:
                            DBLockedRetry = 0
                            ProcessingPause = False
                        End If
                        'If we should be attempting to proceed with the save action:
                        If DBLockedProceed Then
                            ' The message prints DBLockedRetry + 1 before the increment, so the
                            ' first lock shows "Retry 1 of 5".
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            ' This loop spins until something outside it sets DBLockedPause to
                            ' False. It is then set back to True so that the next retry waits
                            ' again.
                            While DBLockedPause
                                'DO Nothing
                            End While
                            DBLockedPause = True
                        End If
                    Else
                        ' A non-lock error is logged and ends the loop with DBLockedProceed False,
                        ' without a message box.
                        AppendSB(Me.Name.ToString & ": ReloadDataset")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                    End If
                End Try
            End While
            ' After the loop, the shared lock state is put back to its starting values (locked,
            ' pause set, count 0) for the next caller.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": ReloadDataset")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
    End Sub

    Public Sub SaveDataset()
        ' NoNulls runs even when the save below is skipped, so blank boxes are filled with "." on
        ' every call.
        Call NoNulls()
        ' Nothing is written while the form is loading or while events are suppressed, and in that
        ' case DBLockedProceed keeps its earlier value.
        If SubFormLoading = False Then
            If NoEvents = False Then
                'Not SubForm Loading - Not NoEvents Then --->
                DBLockedRetry = 0
                DBLockedProceed = True
                DBLocked = True
                DBLockedFail = False
                While DBLocked = True
                    Try
                        ' UpdateDataSet re-throws its errors, so lock failures arrive at this
                        ' catch and go through the retry logic.
                        UpdateDataSet()
                        If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                        DBLocked = False
                    Catch ex As Exception
                        If DBException(ex.Message.ToString) Then
                            'This is a Lock, attend to retries:
                            If DBLockedRetry >= 5 Then
                                'Too MAny Retries, Solicit Opinion:
                                AppendSB("Continue to Wait?")
                                ProcessingPause = True
                                If MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked") = MsgBoxResult.No Then
                                    'No Was Selected
                                    AppendSB("No")
                                    DBLockedProceed = False
                                    DBLocked = False
                                    DBLockedFail = True
                                Else
                                    'Yes was Selected
                                    AppendSB("Yes")
                                End If
                                'Reset Counter:
                                DBLockedRetry = 0
                                ProcessingPause = False
                            End If
                            'If we should be attempting to proceed with the save action:
                            If DBLockedProceed Then
                                AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                                DBLockedRetry += 1
                                While DBLockedPause
                                    'DO Nothing
                                End While
                                DBLockedPause = True
                            End If
                        Else
                            ' Any non-lock error sets DBLockedProceed to False, which makes the
                            ' Apply handler show its lock warning and skip the security log.
                            AppendSB(Me.Name.ToString & ": SaveDataset")
                            AppendSB("Message: " & ex.Message)
                            AppendSB("Stack: " & ex.StackTrace)
                            LogGSB()
                            DBLockedProceed = False
                            DBLocked = False
                            DBLockedFail = True
                        End If
                    End Try
                End While
                ' The shared lock state is reset so that the next retry loop starts fresh.
                DBLocked = True
                DBLockedPause = True
                DBLockedRetry = 0
            End If
        End If

    End Sub

    Public Sub UpdateDataSet()

        'Check for Deleted Rows and Update
        '---------------------------------

        Dim UpdateChanges As DS_IP = New DS_IP
        ' The pending control edit is pushed into the row first; without this, GetChanges could
        ' miss the value still being typed.
        EndEdit(Me.BindingContext(DS_IP1, "tbl_INTERESTED_PARTIES"))
        ' GetChanges returns Nothing when no row was added, changed or deleted, which skips the
        ' write. The instance created on the line above is replaced either way.
        UpdateChanges = DS_IP1.GetChanges()
        If Not UpdateChanges Is Nothing Then
            'Commit Updates:
            Try
                UpdateDataSource(UpdateChanges)
                ' Any values written back by the update, such as generated keys, are merged into
                ' the bound dataset, and AcceptChanges then marks the rows unchanged so that a
                ' second save does not insert them again.
                DS_IP1.Merge(UpdateChanges)
                DS_IP1.AcceptChanges()
            Catch ex As Exception
                AppendSB(Me.Name.ToString & ": UpdateDataset")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()
                ' The error is re-thrown after logging so that SaveDataset's retry loop can
                ' classify it.
                Throw ex
            End Try
        End If

    End Sub

    ''' <summary>
    ''' The connection is opened explicitly before the update and always closed in Finally, even
    ''' when the update throws. The error is re-thrown to the caller.
    ''' </summary>
    Public Sub UpdateDataSource(ByVal ChangedRows As DS_IP)
        Try
            If Not ChangedRows Is Nothing Then
                OleDbConnection1.Open()
                DA_IP.Update(ChangedRows)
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

    Private Sub Save_tbl_SECLOG()
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            While DBLocked = True
                Try
                    ' Work is done only when the global log holds rows; with none, the loop ends
                    ' at once and counts as success.
                    If GDS_tbl_SECLOG.tbl_SECLOG.Count > 0 Then
                        'Merge any New Datarows:
                        DS_tbl_SECLOG1.Merge(GDS_tbl_SECLOG)
                        Me.BindingContext(DS_tbl_SECLOG1, "tbl_SECLOG").EndCurrentEdit()
                        Dim UpdateChanges As DS_tbl_SECLOG = New DS_tbl_SECLOG
                        UpdateChanges = DS_tbl_SECLOG1.GetChanges()
                        If Not UpdateChanges Is Nothing Then
                            'Commit Updates:
                            Try
                                ' When CheckDBConnection(True) returns False, an exception is
                                ' raised on purpose so that the handler below goes through
                                ' DBException and the retry logic just as it would for a failed
                                ' update.
                                If CheckDBConnection(True) Then
                                    ' The connection is opened only if it is closed, because it
                                    ' may already be open when KeepDBConnectionOpen is set.
                                    If OleDbConnection1.State = ConnectionState.Closed Then
                                        OleDbConnection1.Open()
                                    End If
                                    DA_tbl_SECLOG.Update(UpdateChanges)
                                    DS_tbl_SECLOG1.Merge(UpdateChanges)
                                    DS_tbl_SECLOG1.AcceptChanges()
                                Else
                                    'Throw an Data Locked Exception
                                    Dim bupEx As New Exception("Database is in use; LocalStack:" & Me.Name & ": SaveDS")
                                    Throw bupEx
                                End If
                            Catch ex As Exception
                                Throw ex
                            Finally
                                ' The connection is closed only when KeepDBConnectionOpen is
                                ' False; otherwise it stays open for later calls.
                                If KeepDBConnectionOpen = False Then
                                    OleDbConnection1.Close()
                                Else
                                End If
                            End Try
                        End If
                    End If
                    'Finished Loading the dataset:
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
                Catch ex As Exception
                    If DBException(ex.Message.ToString) Then
                        'This is a Lock, attend to retries:
                        If DBLockedRetry >= 5 Then
                            'Too MAny Retries, Solicit Opinion:
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            If MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked") = MsgBoxResult.No Then
                                'No Was Selected
                                AppendSB("No")
                                DBLockedProceed = False
                                DBLocked = False
                                DBLockedFail = True
                            Else
                                'Yes was Selected
                                AppendSB("Yes")
                            End If
                            'Reset Counter:
                            DBLockedRetry = 0
                            ProcessingPause = False
                        End If
                        'If we should be attempting to proceed with the save action:
                        If DBLockedProceed Then
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            While DBLockedPause
                                'DO Nothing
                            End While
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Me.Name.ToString & ": Save_tbl_SECLOG")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        ' Unlike the other two loops, a non-lock error is re-thrown to the outer
                        ' catch, which also shows it in a message box.
                        Throw ex
                    End If
                Finally

                End Try
            End While
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Save_tbl_SECLOG")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        ' Both branches end by clearing the global log table, so the queued rows are removed
        ' whether or not the write went through.
        If DBLockedProceed Then
            'DBLocked, we will proceed (in the invoke)
            GDS_tbl_SECLOG.tbl_SECLOG.Clear()
        Else
            Call Clear_tbl_SECLOG()
        End If

    End Sub

    Private Sub Clear_tbl_SECLOG()
        GDS_tbl_SECLOG.tbl_SECLOG.Clear()
    End Sub

    ''' <summary>
    ''' Enter stores the field's current text in the shared SecurityOldValue1, which the matching
    ''' Leave handler compares against.
    ''' </summary>
    Private Sub IPtxtName_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles IPtxtName.Enter
        If SubFormLoading = False Then
            If NoEvents = False Then
                'Not SubFormLoading, Not NoEvents - Get Old Value
                SecurityOldValue1 = IPtxtName.Text
            End If
        End If
    End Sub

    ''' <summary>
    ''' Leave logs the user alias, the current time, the column name, the new and old values, the
    ''' table name and the invoice label.
    ''' </summary>
    Private Sub IPtxtName_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles IPtxtName.Leave
        If SubFormLoading = False Then
            If NoEvents = False Then
                'Not SubFormLoading Not NoEvents - Get New value and Add DataLog Item
                SecurityNewValue = IPtxtName.Text

                ' For example, changing "Smith" to "Smyth" queues one log row, while leaving the
                ' text as it was queues nothing.
                If SecurityOldValue1 <> SecurityNewValue Then
                    'Add the datarow if OldValue & NewValue Are Different
                    Call GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "IP_NAME", SecurityNewValue, SecurityOldValue1, "tbl_INTERESTED_PARTIES", IPlblInvoiceNumber.Text)
                Else
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same Enter and Leave pattern as the name field, here for the IP_ADDRESS column.
    ''' </summary>
    Private Sub IPtxtAddress_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles IPtxtAddress.Enter
        If SubFormLoading = False Then
            If NoEvents = False Then
                'Not SubFormLoading, Not NoEvents - Get Old Value
                SecurityOldValue1 = IPtxtAddress.Text
            End If
        End If
    End Sub

    Private Sub IPtxtAddress_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles IPtxtAddress.Leave
        If SubFormLoading = False Then
            If NoEvents = False Then
                'Not SubFormLoading Not NoEvents - Get New value and Add DataLog Item
                SecurityNewValue = IPtxtAddress.Text

                If SecurityOldValue1 <> SecurityNewValue Then
                    'Add the datarow if OldValue & NewValue Are Different
                    Call GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "IP_ADDRESS", SecurityNewValue, SecurityOldValue1, "tbl_INTERESTED_PARTIES", IPlblInvoiceNumber.Text)
                Else
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same Enter and Leave pattern, here for the IP_CITY column.
    ''' </summary>
    Private Sub IPtxtCity_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles IPtxtCity.Enter
        If SubFormLoading = False Then
            If NoEvents = False Then
                'Not SubFormLoading, Not NoEvents - Get Old Value
                SecurityOldValue1 = IPtxtCity.Text
            End If
        End If
    End Sub

    Private Sub IPtxtCity_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles IPtxtCity.Leave
        If SubFormLoading = False Then
            If NoEvents = False Then
                'Not SubFormLoading Not NoEvents - Get New value and Add DataLog Item
                SecurityNewValue = IPtxtCity.Text

                If SecurityOldValue1 <> SecurityNewValue Then
                    'Add the datarow if OldValue & NewValue Are Different
                    Call GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "IP_CITY", SecurityNewValue, SecurityOldValue1, "tbl_INTERESTED_PARTIES", IPlblInvoiceNumber.Text)
                Else
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same Enter and Leave pattern, here for the IP_STATE column.
    ''' </summary>
    Private Sub IPtxtState_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles IPtxtState.Enter
        If SubFormLoading = False Then
            If NoEvents = False Then
                'Not SubFormLoading, Not NoEvents - Get Old Value
                SecurityOldValue1 = IPtxtState.Text
            End If
        End If
    End Sub

    Private Sub IPtxtState_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles IPtxtState.Leave
        If SubFormLoading = False Then
            If NoEvents = False Then
                'Not SubFormLoading Not NoEvents - Get New value and Add DataLog Item
                SecurityNewValue = IPtxtState.Text

                If SecurityOldValue1 <> SecurityNewValue Then
                    'Add the datarow if OldValue & NewValue Are Different
                    Call GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "IP_STATE", SecurityNewValue, SecurityOldValue1, "tbl_INTERESTED_PARTIES", IPlblInvoiceNumber.Text)
                Else
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same Enter and Leave pattern, here for the IP_ZIP column.
    ''' </summary>
    Private Sub IPtxtZip_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles IPtxtZip.Enter
        If SubFormLoading = False Then
            If NoEvents = False Then
                'Not SubFormLoading, Not NoEvents - Get Old Value
                SecurityOldValue1 = IPtxtZip.Text
            End If
        End If
    End Sub

    ''' <summary>
    ''' SecurityOldValue1 holds the value stored by the most recent Enter handler of any field, so
    ''' the comparison relies on Enter and Leave of the same box running in that order.
    ''' </summary>
    Private Sub IPtxtZip_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles IPtxtZip.Leave
        If SubFormLoading = False Then
            If NoEvents = False Then
                'Not SubFormLoading Not NoEvents - Get New value and Add DataLog Item
                SecurityNewValue = IPtxtZip.Text

                If SecurityOldValue1 <> SecurityNewValue Then
                    'Add the datarow if OldValue & NewValue Are Different
                    Call GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "IP_ZIP", SecurityNewValue, SecurityOldValue1, "tbl_INTERESTED_PARTIES", IPlblInvoiceNumber.Text)
                Else
                End If
            End If
        End If
    End Sub

End Class
