' Loads one interested-party row, chosen by RowID and IPType, from tbl_INTERESTED_PARTIES into a
' bound data set, lets the user edit it, and records each field change in a security log queue.
' Load fills DS_IP1 through ReloadDataSet and sets the Apply button from security flags and the
' party type. Apply runs SaveDataset, which pads blanks through NoNulls and writes changes through
' UpdateDataSet and UpdateDataSource, then Save_tbl_SECLOG writes the shared GDS_tbl_SECLOG queue.
' Enter/Leave handlers queue a log entry whenever a text box's value changed. All three database
' methods share the DBLocked* flags and the same retry-then-ask loop.
Public Partial Class IPEdit

    Private Sub IPEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' These flags stay raised until load ends, so the Enter/Leave handlers and SaveDataset do
        ' nothing while bindings fill the controls.
        SubFormLoading = True
        NoEvents = True
        WorkingBit = True

        ' XProcessCount counts nested loads; only the outermost one, at count 1, starts the
        ' progress indicator at 1 of 100, and nested loads share it.
        XProcessCount += 1
        Dim xProcess As New ClassXProcessing(10)
        If XProcessCount <= 1 Then
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            xProcess.Start()
        End If

        ' The connection string comes from the global server settings and archive flag; both
        ' select commands below run on this connection.
        OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, gvUseArchive)
        ' OleDb placeholders are positional, so IP_ID must be added before IP_TYPE to match the
        ' two ? marks in order.
        OleDbSelectCommand1.CommandText = "SELECT IP_ADDRESS, IP_CITY, IP_ID, IP_NAME, IP_NOTES, IP_PHONE, IP_STATE, IP_TYPE, IP_ZIP, IP_INVOICE_NUMBER FROM tbl_INTERESTED_PARTIES WHERE IP_ID = ? AND IP_TYPE = ?"
        OleDbSelectCommand1.Parameters.Clear()
        OleDbSelectCommand1.Parameters.AddWithValue("IP_ID", RowID)
        OleDbSelectCommand1.Parameters.AddWithValue("IP_TYPE", IPType)
        ReloadDataSet()
        ' ReloadDataSet leaves DBLockedProceed False when the fill hit a non-lock error or the
        ' user stopped waiting for a lock.
        If DBLockedProceed = True Then
            ' Apply starts enabled and is switched off by an expired state or a missing
            ' impound-edit right; the alias check comes last, so it wins for that alias.
            If NotExpired = False Then IPbtnApply.Enabled = False
            If Security_Activate = True Then
                If Security_Impound_Edit = False Then IPbtnApply.Enabled = False
                If Security_Alias = "supportadmin" Then IPbtnApply.Enabled = True
            End If

            Select Case IPType
                Case "IMPOUND"
                    ' The invoice label is filled per type and later serves as the record key in
                    ' every log entry the Leave handlers queue.
                    IPlblInvoiceNumber.Text = IMPSQLCriteria
                Case "PAM"
                    IPlblInvoiceNumber.Text = PAMIPInvoice
                    ' For PAM and CAM with security active, the configuration-edit right alone
                    ' sets the button, replacing what the checks above decided; for example, a PAM
                    ' row with that right gets Apply enabled even when NotExpired is False.
                    If Security_Activate Then
                        If Security_Configuration_Edit = False Then
                            IPbtnApply.Enabled = False
                        Else
                            IPbtnApply.Enabled = True
                        End If
                    End If
                Case "CAM"
                    IPlblInvoiceNumber.Text = CAMIPInvoice
                    If Security_Activate Then
                        If Security_Configuration_Edit = False Then
                            IPbtnApply.Enabled = False
                        Else
                            IPbtnApply.Enabled = True
                        End If
                    End If
            End Select
        Else
            ' ProcessingPause is held True only while the modal message box is open, the same way
            ' every message in this file is wrapped.
            ProcessingPause = True
            MsgBox("Unable to Load Information (IPEdit)", MsgBoxStyle.OkOnly, "Load Information Failed")
            ProcessingPause = False
            AppendSB("Load Dataset Failed - IPEdit")
        End If
        ' The last load to leave clears WorkingBit and drops the indicator; the count is floored
        ' at 0 so an extra decrement cannot push it negative.
        XProcessCount -= 1
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            xProcess = Nothing
            GC.Collect()
        End If
        SubFormLoading = False
        NoEvents = False

        ' The form closes only after the loading flags are reset, so the close runs with events
        ' enabled again.
        If DBLockedFail Then
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Commits any pending edit on the current row, then appends a blank row to the bound table;
    ''' DBLockedProceed reports whether that worked.
    ''' </summary>
    Private Sub NewCharge()
        Try

            BindingContext(DS_IP1, "tbl_INTERESTED_PARTIES").EndCurrentEdit()
            BindingContext(DS_IP1, "tbl_INTERESTED_PARTIES").AddNew()
            DBLockedProceed = True
        Catch ex As Exception
            DBLockedProceed = False
            AppendSB(Me.Name.ToString & ": NedwCharge")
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
    ''' Puts "." into every empty text box before a save, so no bound column is written empty.
    ''' NoEvents is restored to its earlier value rather than set to False, keeping a caller's
    ''' suppression intact.
    ''' </summary>
    Private Sub NoNulls()
        Dim OldNoEvents As Boolean = NoEvents
        NoEvents = True
        If IPtxtName.Text = "" Then IPtxtName.Text = "."
        If IPtxtAddress.Text = "" Then IPtxtAddress.Text = "."
        If IPtxtCity.Text = "" Then IPtxtCity.Text = "."
        If IPtxtState.Text = "" Then IPtxtState.Text = "."
        If IPtxtZip.Text = "" Then IPtxtZip.Text = "."
        If IPtxtPhone.Text = "" Then IPtxtPhone.Text = "."
        If IPtxtNotes.Text = "" Then IPtxtNotes.Text = "."
        IPlblType.Text = IPType
        NoEvents = OldNoEvents
    End Sub

    ''' <summary>
    ''' The log queue is written only when the data save succeeded; after a lock failure the queue
    ''' is left as it was. The form closes in both cases.
    ''' </summary>
    Private Sub IPbtnApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IPbtnApply.Click
        SaveDataset()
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
        ' Cancel discards both the unsaved row edits and the queued log entries, so changes logged
        ' by the Leave handlers for abandoned edits are never written.
        DS_IP1.RejectChanges()
        Clear_tbl_SECLOG()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Fills DS_IP1 with a retry loop. Each lock error that DBException reports adds a retry and
    ''' waits on DBLockedPause. Once five retries have failed, the sixth failure asks the user: Yes
    ''' resets the count for five more, No ends with Proceed False and Fail True. Any other error is
    ''' logged and ends the loop as a failure.
    ''' </summary>
    Sub ReloadDataSet()
        OleDbSelectCommand1.CommandText = "SELECT IP_ADDRESS, IP_CITY, IP_ID, IP_NAME, IP_NOTES, IP_PHONE, IP_STATE, IP_TYPE, IP_ZIP, IP_INVOICE_NUMBER FROM tbl_INTERESTED_PARTIES WHERE IP_ID = ? AND IP_TYPE = ?"
        OleDbSelectCommand1.Parameters.Clear()
        OleDbSelectCommand1.Parameters.AddWithValue("IP_ID", RowID)
        OleDbSelectCommand1.Parameters.AddWithValue("IP_TYPE", IPType)
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            While DBLocked = True
                Try
                    ' Clearing before each attempt keeps the set to the rows of this one fill, not
                    ' rows left from an earlier load or attempt.
                    DS_IP1.Clear()
                    DA_IP.Fill(DS_IP1)
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
                Catch ex As Exception
                    If DBException(ex.Message.ToString) = True Then
                        ' Trace: failures one to five log "Retry 1 of 5" to "Retry 5 of 5" and
                        ' raise the count to 5; the sixth failure meets this test and prompts.
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            If MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked") = MsgBoxResult.No Then
                                AppendSB("No")
                                DBLockedProceed = False
                                DBLocked = False
                                DBLockedFail = True
                            Else
                                AppendSB("Yes")
                            End If
                            DBLockedRetry = 0
                            ProcessingPause = False
                        End If
                        If DBLockedProceed Then
                            AppendSB("Database is Locked, Retry " & (DBLockedRetry + 1).ToString & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            ' This loop has no body: it returns only once DBLockedPause is False,
                            ' so the time between retries is set by whatever clears that flag.
                            While DBLockedPause
                            End While
                            DBLockedPause = True
                        End If
                    Else 'Other Database Error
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
            ' DBLocked, DBLockedPause and DBLockedRetry go back to their idle values for the next
            ' caller; DBLockedProceed and DBLockedFail keep this call's outcome.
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
    ''' <summary>
    ''' Pads blanks first, then writes through UpdateDataSet with the same lock retry loop as
    ''' ReloadDataSet. While loading or with events suppressed the write is skipped, and
    ''' DBLockedProceed keeps whatever value it already had.
    ''' </summary>
    Public Sub SaveDataset()
        NoNulls()
        If SubFormLoading = False Then
            If NoEvents = False Then
                DBLockedRetry = 0
                DBLockedProceed = True
                DBLocked = True
                DBLockedFail = False
                While DBLocked = True
                    Try
                        ' UpdateDataSet logs and rethrows, so its errors land in the Catch below
                        ' and are sorted into lock and non-lock cases.
                        UpdateDataSet()
                        If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                        DBLocked = False
                    Catch ex As Exception
                        If DBException(ex.Message.ToString) = True Then
                            If DBLockedRetry >= 5 Then
                                AppendSB("Continue to Wait?")
                                ProcessingPause = True
                                If MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked") = MsgBoxResult.No Then
                                    AppendSB("No")
                                    DBLockedProceed = False
                                    DBLocked = False
                                    DBLockedFail = True
                                Else
                                    AppendSB("Yes")
                                End If
                                DBLockedRetry = 0
                                ProcessingPause = False
                            End If
                            If DBLockedProceed Then
                                AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                                DBLockedRetry += 1
                                While DBLockedPause
                                End While
                                DBLockedPause = True
                            End If
                        Else 'Other Database Error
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
                DBLocked = True
                DBLockedPause = True
                DBLockedRetry = 0
            End If
        End If
    End Sub
    ''' <summary>
    ''' Commits the binding edit into the row, then sends only the changed rows. GetChanges returns
    ''' Nothing when no row changed, and then nothing is written.
    ''' </summary>
    Sub UpdateDataSet()
        Dim ChangedRows As New DS_IP
        BindingContext(DS_IP1, "tbl_INTERESTED_PARTIES").EndCurrentEdit()
        ChangedRows = CType(DS_IP1.GetChanges(), DS_IP)
        If ChangedRows IsNot Nothing Then
            Try
                UpdateDataSource(ChangedRows)
                ' Merging the written rows back brings in any values the adapter set during the
                ' update, and AcceptChanges then marks the whole set unchanged so they are not
                ' sent again.
                DS_IP1.Merge(ChangedRows)
                DS_IP1.AcceptChanges()
            Catch ex As Exception
                AppendSB(Me.Name.ToString & ": UpdateDataset")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()
                ' Rethrowing lets SaveDataset's retry loop decide whether this was a lock error.
                Throw ex
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Opens the connection only for this one update; Finally closes it whether the update succeeds
    ''' or throws.
    ''' </summary>
    Sub UpdateDataSource(ChangedRows As DS_IP)
        Try
            If ChangedRows IsNot Nothing Then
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


    ''' <summary>
    ''' Writes the shared log queue with the same retry pattern, but a non-lock error is rethrown to
    ''' the outer Catch, which logs it again and shows it to the user. The queue is cleared only if
    ''' DBLockedProceed is still True at the end.
    ''' </summary>
    Private Sub Save_tbl_SECLOG()
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            ' The shared queue is merged into the local set once, before the first write. An
            ' empty queue counts as success.
            If GDS_tbl_SECLOG.tbl_SECLOG.Count > 0 Then DS_tbl_SECLOG1.Merge(GDS_tbl_SECLOG)
            While DBLocked = True
                Try
                    ' With an empty queue the body is skipped and the pass counts as success,
                    ' ending the loop at once.
                    If GDS_tbl_SECLOG.tbl_SECLOG.Count > 0 Then
                        BindingContext(DS_tbl_SECLOG1, "tbl_SECLOG").EndCurrentEdit()
                        Dim ChangedRows As New DS_tbl_SECLOG
                        ChangedRows = CType(DS_tbl_SECLOG1.GetChanges(), DS_tbl_SECLOG)
                        If ChangedRows IsNot Nothing Then
                            Try
                                ' A refused connection check becomes an exception, so it goes
                                ' through the same lock-or-other handling as a failed write.
                                If CheckDBConnection(True) = True Then
                                    ' The connection may already be open from earlier use when
                                    ' KeepDBConnectionOpen is set, so it is opened only if closed,
                                    ' and Finally closes it only when that setting is off.
                                    If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                                    DA_tbl_SECLOG.Update(ChangedRows)
                                    DS_tbl_SECLOG1.Merge(ChangedRows)
                                    DS_tbl_SECLOG1.AcceptChanges()
                                Else
                                    Dim InUseException As New Exception("Database is in use; LocalStack:" & Me.Name & ": SaveDS")
                                    Throw InUseException
                                End If
                            Catch ex As Exception
                                ' Rows the adapter already wrote are accepted in ChangedRows; they
                                ' are accepted here too, so a retry does not send them again.
                                For Each r As DataRow In ChangedRows.tbl_SECLOG.Rows
                                    If r.RowState = DataRowState.Unchanged Then DS_tbl_SECLOG1.tbl_SECLOG.Rows.Find(r("SECLOG_ID")).AcceptChanges()
                                Next
                                Throw ex
                            Finally
                                If KeepDBConnectionOpen = False Then OleDbConnection1.Close()
                            End Try
                        End If
                    End If
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
                Catch ex As Exception
                    If DBException(ex.Message.ToString) = True Then
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            If MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked") = MsgBoxResult.No Then
                                AppendSB("No")
                                DBLockedProceed = False
                                DBLocked = False
                                DBLockedFail = True
                            Else
                                AppendSB("Yes")
                            End If
                            DBLockedRetry = 0
                            ProcessingPause = False
                        End If
                        If DBLockedProceed Then
                            AppendSB("Database is Locked, Retry " & (DBLockedRetry + 1).ToString & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            While DBLockedPause
                            End While
                            DBLockedPause = True
                        End If
                    Else 'Other Database Error
                        AppendSB(Me.Name.ToString & ": Save_tbl_SECLOG")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        ' By now DBLockedProceed is False, so after the outer Catch reports the
                        ' error, the queue is kept rather than cleared.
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
        ' Clearing only on success keeps the queued entries in GDS_tbl_SECLOG after a failed or
        ' abandoned write.
        If DBLockedProceed Then
            GDS_tbl_SECLOG.tbl_SECLOG.Clear()
        Else

        End If
    End Sub

    ''' <summary>
    ''' Empties the shared queue without writing anything; Cancel uses it to drop pending log
    ''' entries.
    ''' </summary>
    Private Sub Clear_tbl_SECLOG()
        GDS_tbl_SECLOG.tbl_SECLOG.Clear()
    End Sub


    ''' <summary>
    ''' Enter stores the field's current text in the shared SecurityOldValue1 for the matching Leave
    ''' handler to compare against.
    ''' </summary>
    Private Sub IPtxtName_Enter(sender As Object, e As EventArgs) Handles IPtxtName.Enter
        If SubFormLoading = False Then
            If NoEvents = False Then
                SecurityOldValue1 = IPtxtName.Text
            End If
        End If
    End Sub

    ''' <summary>
    ''' On Leave, a changed value queues one log entry keyed by the invoice label; for example,
    ''' editing "Smith" to "Smyth" queues IP_NAME with new "Smyth" and old "Smith", while an
    ''' unchanged value queues nothing. CDate(Now.ToString) goes through the default string format,
    ''' which drops the sub-second part of the time.
    ''' </summary>
    Private Sub IPtxtName_Leave(sender As Object, e As EventArgs) Handles IPtxtName.Leave
        If SubFormLoading = False Then
            If NoEvents = False Then
                SecurityNewValue = IPtxtName.Text
                If SecurityOldValue1 = SecurityNewValue Then Exit Sub
                GlobalAdd_tbl_SECLOG(Security_Alias, CDate(Now.ToString), "IP_NAME", SecurityNewValue, SecurityOldValue1, "tbl_INTERESTED_PARTIES", IPlblInvoiceNumber.Text)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same capture as the name field, for the address box.
    ''' </summary>
    Private Sub IPtxtAddress_Enter(sender As Object, e As EventArgs) Handles IPtxtAddress.Enter
        If SubFormLoading = False Then
            If NoEvents = False Then
                SecurityOldValue1 = IPtxtAddress.Text
            End If
        End If
    End Sub

    ''' <summary>
    ''' Queues an IP_ADDRESS entry only when the text differs from what Enter stored.
    ''' </summary>
    Private Sub IPtxtAddress_Leave(sender As Object, e As EventArgs) Handles IPtxtAddress.Leave
        If SubFormLoading = False Then
            If NoEvents = False Then
                SecurityNewValue = IPtxtAddress.Text
                If SecurityOldValue1 = SecurityNewValue Then Exit Sub
                GlobalAdd_tbl_SECLOG(Security_Alias, CDate(Now.ToString), "IP_ADDRESS", SecurityNewValue, SecurityOldValue1, "tbl_INTERESTED_PARTIES", IPlblInvoiceNumber.Text)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same capture for the city box.
    ''' </summary>
    Private Sub IPtxtCity_Enter(sender As Object, e As EventArgs) Handles IPtxtCity.Enter
        If SubFormLoading = False Then
            If NoEvents = False Then
                SecurityOldValue1 = IPtxtCity.Text
            End If
        End If
    End Sub

    ''' <summary>
    ''' Queues an IP_CITY entry on change; the shared old value is valid only because Enter on this
    ''' box ran just before.
    ''' </summary>
    Private Sub IPtxtCity_Leave(sender As Object, e As EventArgs) Handles IPtxtCity.Leave
        If SubFormLoading = False Then
            If NoEvents = False Then
                SecurityNewValue = IPtxtCity.Text
                If SecurityOldValue1 = SecurityNewValue Then Exit Sub
                GlobalAdd_tbl_SECLOG(Security_Alias, CDate(Now.ToString), "IP_CITY", SecurityNewValue, SecurityOldValue1, "tbl_INTERESTED_PARTIES", IPlblInvoiceNumber.Text)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same capture for the state box.
    ''' </summary>
    Private Sub IPtxtState_Enter(sender As Object, e As EventArgs) Handles IPtxtState.Enter
        If SubFormLoading = False Then
            If NoEvents = False Then
                SecurityOldValue1 = IPtxtState.Text
            End If
        End If
    End Sub

    ''' <summary>
    ''' Queues an IP_STATE entry on change, with the same timestamp and invoice key as the other
    ''' fields.
    ''' </summary>
    Private Sub IPtxtState_Leave(sender As Object, e As EventArgs) Handles IPtxtState.Leave
        If SubFormLoading = False Then
            If NoEvents = False Then
                SecurityNewValue = IPtxtState.Text
                If SecurityOldValue1 = SecurityNewValue Then Exit Sub
                GlobalAdd_tbl_SECLOG(Security_Alias, CDate(Now.ToString), "IP_STATE", SecurityNewValue, SecurityOldValue1, "tbl_INTERESTED_PARTIES", IPlblInvoiceNumber.Text)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same capture for the zip box.
    ''' </summary>
    Private Sub IPtxtZip_Enter(sender As Object, e As EventArgs) Handles IPtxtZip.Enter
        If SubFormLoading = False Then
            If NoEvents = False Then
                SecurityOldValue1 = IPtxtZip.Text
            End If
        End If
    End Sub

    ''' <summary>
    ''' Queues an IP_ZIP entry on change; as with every field, nothing is written until Apply runs
    ''' Save_tbl_SECLOG.
    ''' </summary>
    Private Sub IPtxtZip_Leave(sender As Object, e As EventArgs) Handles IPtxtZip.Leave
        If SubFormLoading = False Then
            If NoEvents = False Then
                SecurityNewValue = IPtxtZip.Text
                If SecurityOldValue1 = SecurityNewValue Then Exit Sub
                GlobalAdd_tbl_SECLOG(Security_Alias, CDate(Now.ToString), "IP_ZIP", SecurityNewValue, SecurityOldValue1, "tbl_INTERESTED_PARTIES", IPlblInvoiceNumber.Text)
            End If
        End If
    End Sub
End Class
