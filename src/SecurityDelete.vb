' A confirmation form for deleting one user record from tbl_SECURITY. On load it fetches the row
' matching SECSQLCriteria and shows a decoded name and alias. Yes writes an audit entry to
' tbl_SECLOG, removes the bound row and pushes the deletion to the database. No discards the
' pending log rows and dataset changes. Both forms share OleDbConnection1. The log save retries
' while the database reports being locked, and the user is asked whether to keep waiting after
' five attempts.
Public Partial Class SecurityDelete

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub SecurityDelete_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' SubFormLoading stays True for the whole load and is cleared only at the end. The
        ' empty-result path returns early and leaves it True.
        SubFormLoading = True
        AppendSB("SecurityDelete: " & Security_Alias)
        AppendSecurity("SecurityDelete: " & Security_Alias)
        LogGSB()

        OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, False)
        OleDbSelectCommand1.CommandText = "SELECT " & FieldList_tbl_SECURITY() & " FROM tbl_SECURITY WHERE SECURITY_ALIAS = ?"
        OleDbSelectCommand1.Parameters.Clear()
        ' The lookup value is passed through SecurityEncryptText three times before it is bound to
        ' the ? placeholder. DataStringBuilder undoes this with three SecurityDecryptText passes.
        OleDbSelectCommand1.Parameters.AddWithValue("SECURITY_ALIAS", SecurityEncryptText(SecurityEncryptText(SecurityEncryptText(SECSQLCriteria))))
        Try
            OleDbConnection1.Open()
            DA_tbl_SECURITY.Fill(DS_tbl_SECURITY1)
        Catch exception_err As Exception
            AppendSB(Me.Name.ToString & ": " & "Load")
            AppendSB("Message: " & exception_err.Message)
            AppendSB("Stack: " & exception_err.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & exception_err.Message & vbCrLf & exception_err.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        Finally
            ' The connection is closed here whether or not the fill succeeded. UpdateDataSource
            ' reopens it on demand.
            OleDbConnection1.Close()
        End Try

        Dim counter As Integer = 0
        ' If the fill failed or matched nothing, Count is 0 and the form closes with a message. In
        ' that case the permission check below never runs.
        Me.BindingContext(DS_tbl_SECURITY1, "tbl_SECURITY").Position = 0
        counter = Me.BindingContext(DS_tbl_SECURITY1, "tbl_SECURITY").Count
        If counter > 0 Then
            DataStringBuilder()
        Else
            MsgBox("Unable to find record to delete.", MsgBoxStyle.OkOnly, "No Record Found")
            Me.Close()
            Return
        End If


        ' With security active but without the security permission, Yes is disabled, so the user
        ' can only cancel.
        If Security_Activate = True Then
            If Security_Security = False Then
                btnYes.Enabled = False
            End If
        End If

        SubFormLoading = False
    End Sub

    ''' <summary>
    ''' Rebuilds the description from the bound labels, decoding each value three times. For
    ''' example, first "Ann", last "Lee" and alias "al" become "Ann Lee", a newline, then "(al)".
    ''' </summary>
    Private Sub DataStringBuilder()
        'lblChargeDescription
        'lblSECFirst, lblSECLast
        'lblSEcAlias
        Dim desc As New System.Text.StringBuilder

        ' The builder is new and empty, so this Remove changes nothing. Insert at 0 acts as the
        ' first append.
        desc.Remove(0, desc.Length)
        desc.Insert(0, SecurityDecryptText(SecurityDecryptText(SecurityDecryptText(lblSECFirst.Text))))
        desc.Append(" ")
        desc.Append(SecurityDecryptText(SecurityDecryptText(SecurityDecryptText(lblSECLast.Text))))
        desc.Append(ControlChars.NewLine)
        desc.Append("(")
        desc.Append(SecurityDecryptText(SecurityDecryptText(SecurityDecryptText(lblSECAlias.Text))))
        desc.Append(")")
        lblChargeDescription.Text = desc.ToString
    End Sub

    ''' <summary>
    ''' Removing through the binding manager marks the current row Deleted in DS_tbl_SECURITY1
    ''' rather than dropping it. UpdateDataSet can then send it as a DELETE. The Count check keeps
    ''' RemoveAt from failing on an empty list.
    ''' </summary>
    Private Sub DeleteRow()
        If Me.BindingContext(DS_tbl_SECURITY1, "tbl_SECURITY").Count > 0 Then
            Me.BindingContext(DS_tbl_SECURITY1, "tbl_SECURITY").RemoveAt(Me.BindingContext(DS_tbl_SECURITY1, "tbl_SECURITY").Position)
        End If
    End Sub

    Private Sub btnNo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNo.Click
        ' Cancelling empties the global log table and rolls back any dataset edits before closing.
        Clear_tbl_SECLOG()
        DS_tbl_SECURITY1.RejectChanges()
        Me.Close()
    End Sub

    Private Sub btnYes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnYes.Click
        AppendSB("SecurityDelete: " & Security_Alias & ": " & SECSQLCriteria)
        AppendSecurity("SecurityDelete: " & Security_Alias & ": " & SECSQLCriteria)
        LogGSB()

        ' The audit entry is queued in the global log table and saved before the row is removed.
        GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "SECURITY : DELETE USER", "DELETED", "EXISTING", "tbl_SECURITY", SECSQLCriteria)
        Save_tbl_SECLOG()
        DeleteRow()
        ' Save_tbl_SECLOG ends by clearing the global table. Unless something refills it in
        ' between, this second call finds no rows and writes nothing.
        Save_tbl_SECLOG()
        Try
            UpdateDataSet()
        Catch exception_err As Exception
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & exception_err.Message & vbCrLf & exception_err.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        Me.Close()

    End Sub

    ''' <summary>
    ''' EndCurrentEdit commits the pending RemoveAt so GetChanges can see it. GetChanges returns
    ''' Nothing when there is nothing to save, and then no database call is made. After a successful
    ''' update, the returned rows are merged back and accepted so the dataset has no pending
    ''' changes. On failure the error is logged and rethrown to btnYes_Click.
    ''' </summary>
    Public Sub UpdateDataSet()
        ' Update DataSet to DataSource
        Dim Ds_SubProc_Temp As New DS_tbl_SECURITY
        Me.BindingContext(DS_tbl_SECURITY1, "tbl_SECURITY").EndCurrentEdit()
        DS_SubProc_Temp = DS_tbl_SECURITY1.GetChanges
        If Not DS_SubProc_Temp Is Nothing Then
            Try
                UpdateDataSource(DS_SubProc_Temp)
                DS_tbl_SECURITY1.Merge(DS_SubProc_Temp)
                DS_tbl_SECURITY1.AcceptChanges()
            Catch exception_err As Exception
                AppendSB(Me.Name.ToString & ": " & "UpdateDataset")
                AppendSB("Message: " & exception_err.Message)
                AppendSB("Stack: " & exception_err.StackTrace)
                LogGSB()
                Throw exception_err
            End Try
        End If
    End Sub

    Public Sub UpdateDataSource(ByVal ChangedRows As DS_tbl_SECURITY)
        Try
            If Not ChangedRows Is Nothing Then
                ' This opens the connection only when it is closed. The Finally block closes it
                ' again, even on error.
                If OleDbConnection1.State = ConnectionState.Closed Then
                    OleDbConnection1.Open()
                End If
                Me.DA_tbl_SECURITY.Update(ChangedRows)
            End If
        Catch exception_err As Exception
            AppendSB(Me.Name.ToString & ": " & "UpdateDatasource")
            AppendSB("Message: " & exception_err.Message)
            AppendSB("Stack: " & exception_err.StackTrace)
            LogGSB()
            Throw exception_err
        Finally
            OleDbConnection1.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Merges the global log rows into the local log dataset and saves only the changed rows
    ''' through DA_tbl_SECLOG. The loop repeats while DBLocked stays True. It is cleared by a
    ''' successful pass or by a decision to stop.
    ''' </summary>
    Private Sub Save_tbl_SECLOG()
        Try
            DBLockedRetry = 0 ' *=== 0027 DB Locked
            DBLockedProceed = True ' *=== 0027 DB Locked
            DBLocked = True ' *=== 0027 DB Locked
            DBLockedFail = False ' *=== 0027 DB Locked
            While DBLocked ' *=== 0027 DB Locked
                Try
                    If GDS_tbl_SECLOG.tbl_SECLOG.Count > 0 Then
                        DS_tbl_SECLOG1.Merge(GDS_tbl_SECLOG)
                        Me.BindingContext(DS_tbl_SECLOG1, "tbl_SECLOG").EndCurrentEdit()
                        Dim DSTempData As New DS_tbl_SECLOG
                        DSTempData = DS_tbl_SECLOG1.GetChanges
                        If Not DSTempData Is Nothing Then
                            Try
                                ' When CheckDBConnection(True) fails, an exception is thrown. The
                                ' catch below treats it like any other error and passes its
                                ' message to DBException.
                                If CheckDBConnection(True) Then
                                    If OleDbConnection1.State = ConnectionState.Closed Then
                                        OleDbConnection1.Open()
                                    End If
                                    Me.DA_tbl_SECLOG.Update(DSTempData)
                                    DS_tbl_SECLOG1.Merge(DSTempData)
                                    DS_tbl_SECLOG1.AcceptChanges()
                                Else
                                    Dim exceptionerr As New Exception("Database is in use; LocalStack:" & Me.Name & ": " & "SaveDS")
                                    Throw exceptionerr
                                End If
                            Catch exception_err As Exception
                                Throw exception_err
                            Finally
                                ' The connection is left open only when KeepDBConnectionOpen is
                                ' True.
                                If KeepDBConnectionOpen = False Then
                                    OleDbConnection1.Close()
                                End If
                            End Try
                        End If
                    End If
                    If DBLockedRetry > 0 Then
                        AppendSB("Lock Resolved, Access Success") ' *=== 0027 DB Locked
                    End If
                    DBLocked = False ' *=== 0027 DB Locked
                Catch exception_err As Exception ' *=== 0027 DB Locked
                    ' When DBException returns True for the message, the save is retried; any
                    ' other error is logged, marks the save as failed and is rethrown to the outer
                    ' handler, which shows it. For example, retries report "1 of 5" through "5 of
                    ' 5". The next failure asks the user, and No stops the loop, while Yes resets
                    ' the counter and starts another five.
                    If DBException(exception_err.Message.ToString) Then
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
                            AppendSB("Database is Locked, Retry " & CStr(DBLockedRetry + 1) & " of 5 in One Moment...")
                            DBLockedRetry = DBLockedRetry + 1
                            ' Before each retry this spins as long as DBLockedPause is True, then
                            ' sets it back to True so the following retry waits as well.
                            While DBLockedPause = True
                                'wait
                            End While
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Me.Name.ToString & ": " & "Save_tbl_SECLOG")
                        AppendSB("Message: " & exception_err.Message)
                        AppendSB("Stack: " & exception_err.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw exception_err
                    End If
                Finally
                End Try
            End While
            ' These flags are restored to their resting values for the next save.
            DBLocked = True ' *=== 0027 DB Locked
            DBLockedPause = True ' *=== 0027 DB Locked
            DBLockedRetry = 0 ' *=== 0027 DB Locked
        Catch exception_err As Exception
            AppendSB(Me.Name.ToString & ": " & "Save_tbl_SECLOG")
            AppendSB("Message: " & exception_err.Message)
            AppendSB("Stack: " & exception_err.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & exception_err.Message & vbCrLf & exception_err.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        If DBLockedProceed = True Then

        Else
            'optional error trapping
        End If
        ' The global log table is emptied after every outcome, including a failed or abandoned
        ' save, because the outer Catch handles all errors.
        Clear_tbl_SECLOG()
    End Sub

    Private Sub Clear_tbl_SECLOG()
        GDS_tbl_SECLOG.tbl_SECLOG.Clear()
    End Sub

    Private Sub SecurityDelete_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        ' SubFormLoading is set back to True when the form closes.
        SubFormLoading = True
    End Sub

End Class
