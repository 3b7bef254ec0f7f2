' Shows a confirmation form for deleting one interested-party row from tbl_INTERESTED_PARTIES,
' chosen by RowID and IPType. Load fills DS_IP1 through ReloadDataSet. It then enables or disables
' the Yes button from the expiry and security flags and shows an invoice reference. Yes marks the
' current row deleted and pushes it through SaveDataset, UpdateDataSet and UpdateDataSource; if
' that succeeds, Save_tbl_SECLOG writes the pending security-log rows, while No rejects the
' dataset changes. ReloadDataSet, SaveDataset and Save_tbl_SECLOG share the DBLocked,
' DBLockedRetry, DBLockedPause, DBLockedProceed and DBLockedFail flags, so they run one at a time
' and re-arm those flags after their retry loops.
Imports System.Data.SqlTypes
Imports System.Data.OleDb
Public Partial Class IPDelete

    ''' <summary>
    ''' Load raises the flags that make SaveDataset skip its work while the form sets up; they are
    ''' cleared near the end, so a Yes click after loading is the first point a save can run.
    ''' </summary>
    Private Sub IPDelete_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SubFormLoading = True
        NoEvents = True
        WorkingBit = True
        ' XProcessCount counts nested loads; only the outermost one (count 1 after incrementing)
        ' starts the ClassXProcessing instance and sets the splash progress values.
        XProcessCount += 1
        Dim nProcess As New ClassXProcessing(10)
        If XProcessCount <= 1 Then
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            nProcess.Start()
        End If
        OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, gvUseArchive)
        Me.OleDbSelectCommand1.CommandText = "SELECT IP_ADDRESS, IP_CITY, IP_ID, IP_NAME, IP_NOTES, IP_PHONE, IP_STATE, IP_TYPE, IP_ZIP, IP_INVOICE_NUMBER FROM tbl_INTERESTED_PARTIES WHERE IP_ID = ? AND IP_TYPE = ?"
        ' ReloadDataSet sets DBLockedProceed and DBLockedFail, which the branch below and the
        ' close check at the end read.
        ReloadDataSet()
        If DBLockedProceed = True Then
            ' Copies lblDescription into lblInvoiceNumber; the Select Case below replaces that
            ' text for IMPOUND, PAM and CAM, so only other IPType values keep the description.
            DataStringBuilder()
            'Determine if the Expiration date has passed
            If NotExpired = False Then
                btnYes.Enabled = False
            End If
            'First Check to see if we are using Security
            If Security_Activate = True Then
                'Second, does the user have access to the given form
                If Security_Impound_Delete = False Then
                    btnYes.Enabled = False
                End If
            End If
            ' For PAM and CAM with security active, the Configuration delete flag sets btnYes both
            ' ways, so it can re-enable a button that the expiry check or the Impound delete check
            ' turned off just above; IMPOUND keeps those earlier results.
            Select Case IPType
                Case Is = "IMPOUND"
                    lblInvoiceNumber.Text = IMPSQLCriteria

                Case Is = "PAM"
                    lblInvoiceNumber.Text = PAMIPInvoice
                    'First Check to see if we are using Security
                    If Security_Activate = True Then
                        'Second, does the user have access to the given form
                        If Security_Configuration_Delete = False Then
                            btnYes.Enabled = False
                        Else
                            btnYes.Enabled = True
                        End If
                    End If


                Case Is = "CAM"
                    lblInvoiceNumber.Text = CAMIPInvoice
                    'First Check to see if we are using Security
                    If Security_Activate = True Then
                        'Second, does the user have access to the given form
                        If Security_Configuration_Delete = False Then
                            btnYes.Enabled = False
                        Else
                            btnYes.Enabled = True
                        End If
                    End If

            End Select

        Else
            ' ProcessingPause is held True only while the message box is up.
            ProcessingPause = True

            MsgBox("Unable to Load Information (IPDelete)", MsgBoxStyle.OkOnly, "Load Information Failed")

            ProcessingPause = False

            AppendSB("Load Dataset Failed - IPDelete")
        End If
        ' Decrements the nesting count; only when it reaches zero (clamped if it went negative) is
        ' WorkingBit cleared and the processing object released.
        XProcessCount -= 1
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            nProcess = Nothing
            GC.Collect()
        End If
        SubFormLoading = False
        NoEvents = False
        ' DBLockedFail is True when the user stopped waiting for a lock or a non-lock error hit
        ' the load, so the form closes without offering the delete.
        If DBLockedFail = True Then
            Me.Close()
        End If
    End Sub
    ''' <summary>
    ''' Commits any pending edit on the bound table, then starts a new row; DBLockedProceed reports
    ''' whether both steps succeeded, and on failure the error is logged and shown.
    ''' </summary>
    Private Sub NewCharge()
        Try
            Me.BindingContext(DS_IP1, "tbl_INTERESTED_PARTIES").EndCurrentEdit()
            Me.BindingContext(DS_IP1, "tbl_INTERESTED_PARTIES").AddNew()
            DBLockedProceed = True
        Catch ex As Exception

            DBLockedProceed = False
            AppendSB(Name.ToString & ": NewCharge")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
    End Sub
    ''' <summary>
    ''' Uses a fresh StringBuilder, so the result is just the lblDescription text.
    ''' </summary>
    Private Sub DataStringBuilder()
        Dim sb As New System.Text.StringBuilder()
        sb.Remove(0, sb.Length)
        sb.Insert(0, lblDescription.Text)

        lblInvoiceNumber.Text = sb.ToString
    End Sub

    Private Sub DeleteRow()
        ' Removal and the log entry happen only when the binding holds a row; RemoveAt only marks
        ' the current row deleted in DS_IP1, and the database changes later in SaveDataset.
        If Me.BindingContext(DS_IP1, "tbl_INTERESTED_PARTIES").Count > 0 Then
            Me.BindingContext(DS_IP1, "tbl_INTERESTED_PARTIES").RemoveAt(BindingContext(DS_IP1, "tbl_INTERESTED_PARTIES").Position)
            ' Records the deletion with the user alias, the current time and the lblInvoiceNumber
            ' text as the record reference.
            GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "Interested Party Record", "DELETED", "EXISTING", "tbl_INTERESTED_PARTIES", lblInvoiceNumber.Text)
        End If
    End Sub

    Private Sub btnYes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnYes.Click
        ' The row must be marked deleted before SaveDataset runs, and the security log is saved
        ' only when SaveDataset leaves DBLockedProceed True. SaveDataset does nothing while
        ' SubFormLoading or NoEvents is set, and DBLockedProceed then keeps its earlier value.
        DeleteRow()
        SaveDataset()
        If DBLockedProceed = True Then
            Save_tbl_SECLOG()
        Else
            ProcessingPause = True

            MsgBox("A Database Lock was Encountered While Updating the Database, Database Updates may NOT have been Saved.", MsgBoxStyle.OkOnly, "Update Database Failed")

            ProcessingPause = False

            AppendSB("Load Dataset Failed")
        End If
        ' The form closes whether or not the save succeeded.
        Me.Close()
    End Sub

    Private Sub btnNo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNo.Click
        ' Discards every uncommitted change in DS_IP1 before closing, so nothing pending on the
        ' form reaches the database.
        DS_IP1.RejectChanges()

        Me.Close()
    End Sub
    Public Sub ReloadDataSet()
        OleDbSelectCommand1.CommandText = "SELECT IP_ADDRESS, IP_CITY, IP_ID, IP_NAME, IP_NOTES, IP_PHONE, IP_STATE, IP_TYPE, IP_ZIP, IP_INVOICE_NUMBER FROM tbl_INTERESTED_PARTIES WHERE IP_ID = ? AND IP_TYPE = ?"
        ' OleDb matches the ? placeholders by position, so IP_ID must be added before IP_TYPE;
        ' clearing first stops parameters piling up across reloads. A Nothing IPType is sent as an
        ' empty string.
        OleDbSelectCommand1.Parameters.Clear()
        OleDbSelectCommand1.Parameters.Add("IP_ID", OleDbType.Integer).Value = RowID
        OleDbSelectCommand1.Parameters.Add("IP_TYPE", OleDbType.VarWChar, 50).Value = If(IPType, "")
        Try
            ' Each failure that DBException reports as a lock logs "Retry n of 5" and increments
            ' DBLockedRetry. When the count reaches 5, the next lock failure asks the user. Yes
            ' resets the count, so the messages restart at 1 of 5. No sets DBLockedProceed False
            ' and DBLockedFail True and ends the loop.
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            While DBLocked = True
                Try
                    ' Clearing before each Fill keeps a retried fill from adding rows on top of
                    ' rows from an earlier partial attempt.
                    DS_IP1.Clear()
                    DA_IP.Fill(DS_IP1)
                    If DBLockedRetry > 0 Then
                        AppendSB("Lock Resolved, Access Success")
                    End If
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
                        If DBLockedProceed = True Then
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            ' Waits until DBLockedPause is False, then re-arms it to True so the
                            ' next retry waits again.
                            While DBLockedPause = True
                            End While
                            DBLockedPause = True
                        End If
                    Else
                        ' Any exception that DBException does not treat as a lock ends the loop at
                        ' once with DBLockedFail set; it is logged but not shown here.
                        AppendSB(Name.ToString & ": ReloadDatset")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                    End If
                End Try
            End While
            ' After the loop DBLocked, DBLockedPause and DBLockedRetry go back to their armed
            ' values for the next operation, while DBLockedProceed and DBLockedFail keep this
            ' call's outcome.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception

            ' Reached only by errors outside the inner retry handling; these are logged and shown
            ' in a message box, and the flags are not re-armed.
            AppendSB(Name.ToString & ": ReloadDataset")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
    End Sub
    Public Sub SaveDataset()
        ' Both guards must be False, so no save runs during Load or while events are suppressed.
        If SubFormLoading = False Then
            If NoEvents = False Then
                DBLockedRetry = 0
                DBLockedProceed = True
                DBLocked = True
                DBLockedFail = False
                ' Same retry rules as ReloadDataSet: five lock failures, then a prompt, with Yes
                ' restarting the count and No setting DBLockedFail.
                While DBLocked = True
                    Try
                        UpdateDataSet()
                        If DBLockedRetry > 0 Then
                            AppendSB("Lock Resolved, Access Success")
                        End If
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
                            If DBLockedProceed = True Then
                                AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                                DBLockedRetry += 1
                                While DBLockedPause = True
                                End While
                                DBLockedPause = True
                            End If
                        Else
                            AppendSB(Name.ToString & ": SaveDataset")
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
    ''' Sends only the changed rows to the database; when GetChanges returns Nothing there is
    ''' nothing to send and the method returns without touching the connection.
    ''' </summary>
    Public Sub UpdateDataSet()
        Dim ChangedRows As New DS_IP
        Me.BindingContext(DS_IP1, "tbl_INTERESTED_PARTIES").EndCurrentEdit()
        ChangedRows = DS_IP1.GetChanges

        If ChangedRows Is Nothing Then
            'No changes have been made
        Else
            Try
                UpdateDataSource(ChangedRows)
                ' Merging the updated copy back carries any values the adapter wrote into those
                ' rows into DS_IP1. AcceptChanges then clears the row states so the same changes
                ' are not sent twice.
                DS_IP1.Merge(ChangedRows)
                DS_IP1.AcceptChanges()
            Catch ex As Exception
                AppendSB(Name.ToString & ": UpdateDataset")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()
                ' Rethrows so SaveDataset's retry loop can test the message with DBException.
                Throw ex
            End Try
        End If
    End Sub

    Public Sub UpdateDataSource(ByVal ChangedRows As DS_IP)
        Try
            If Not (ChangedRows Is Nothing) Then
                ' The connection is opened here and closed in Finally whether Update succeeds or
                ' throws; errors are logged and rethrown to the caller.
                OleDbConnection1.Open()
                DA_IP.Update(ChangedRows)
            End If
        Catch ex As Exception
            AppendSB(Name.ToString & ": UpdateDatasource")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            Throw ex
        Finally
            OleDbConnection1.Close()
        End Try
    End Sub

#Region "TowAdmin Database Updates"
    ''' <summary>
    ''' Writes the security-log rows held in GDS_tbl_SECLOG through the local DS_tbl_SECLOG1
    ''' dataset, with the same lock retry rules as SaveDataset.
    ''' </summary>
    Private Sub Save_tbl_SECLOG()
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            While DBLocked = True
                Try
                    If GDS_tbl_SECLOG.tbl_SECLOG.Count > 0 Then
                        ' Merging copies the pending global rows, with their row states, into the
                        ' local dataset so GetChanges there returns them.
                        DS_tbl_SECLOG1.Merge(GDS_tbl_SECLOG)
                        Me.BindingContext(DS_tbl_SECLOG1, "tbl_SECLOG").EndCurrentEdit()
                        Dim ChangedRows As New DS_tbl_SECLOG
                        ChangedRows = DS_tbl_SECLOG1.GetChanges
                        If Not (ChangedRows Is Nothing) Then
                            Try
                                ' When CheckDBConnection(True) returns False an exception is
                                ' thrown, so its message goes through the same DBException test as
                                ' an update failure.
                                If CheckDBConnection(True) = True Then
                                    If OleDbConnection1.State = ConnectionState.Closed Then
                                        OleDbConnection1.Open()
                                    End If
                                    DA_tbl_SECLOG.Update(ChangedRows)
                                    DS_tbl_SECLOG1.Merge(ChangedRows)
                                    DS_tbl_SECLOG1.AcceptChanges()
                                Else
                                    Dim NoDB As New System.Exception("Database is in use; LocalStack:" & Me.Name & ": SaveDS")
                                    Throw NoDB
                                End If
                            Catch ex As Exception
                                Throw ex
                            Finally
                                ' The connection stays open afterward only when
                                ' KeepDBConnectionOpen is True.
                                If KeepDBConnectionOpen = False Then
                                    OleDbConnection1.Close()
                                End If
                            End Try
                        End If
                    End If
                    If DBLockedRetry > 0 Then
                        AppendSB("Lock Resolved, Access Success")
                    End If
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
                        If DBLockedProceed = True Then
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            While DBLockedPause = True
                            End While
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Name.ToString & ": Save_tbl_SECLOG")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        ' Non-lock errors are rethrown past the loop to the outer handler, which
                        ' logs them and shows a message box.
                        Throw ex
                    End If
                Finally

                End Try
            End While
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Name.ToString & ": Save_tbl_SECLOG")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        ' The global pending rows are cleared only when the write went through; after a No answer
        ' or another error DBLockedProceed is False and they stay for a later attempt.
        If DBLockedProceed = True Then
            GDS_tbl_SECLOG.tbl_SECLOG.Clear()
        Else
        End If
    End Sub

    ''' <summary>
    ''' Drops all pending security-log rows without writing them.
    ''' </summary>
    Private Sub Clear_tbl_SECLOG()
        GDS_tbl_SECLOG.tbl_SECLOG.Clear()
    End Sub
#End Region

End Class
