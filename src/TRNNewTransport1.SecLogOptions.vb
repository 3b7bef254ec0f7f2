' Writes the security-log rows queued in GDS_tbl_SECLOG to the database through DS_tbl_SECLOG1 and
' DA_tbl_SECLOG, and handles the form's quick-create and template/copy-invoice option controls.
' Save_tbl_SECLOG loops until the save succeeds or is abandoned. On lock errors it retries, asking
' the user after every five retries whether to keep waiting. It clears the queued rows only when
' the save was not abandoned. The TowAdminGlobal lock flags are reset at the start and end of each
' save, and SubFormLoading makes the option handlers ignore CheckedChanged events while it is
' True.
Partial Public Class TRNNewTransport1
    Inherits System.Windows.Forms.Form

    Private Sub Save_tbl_SECLOG()
        Try
            'identify procedure to support error logging
            'database locking error is supported within this procedure
            'moving to other functions will encapsulate this control
            TowAdminGlobal.DBLockedRetry = 0
            TowAdminGlobal.DBLockedProceed = True
            TowAdminGlobal.DBLocked = True
            TowAdminGlobal.DBLockedFail = False
            While TowAdminGlobal.DBLocked = True
                Try
                    'Merge Current Data Via Data Control Adapter for Update
                    If GDS_tbl_SECLOG.tbl_SECLOG.Count > 0 Then
                        ' Copy the queued global rows into the form's bound dataset.
                        ' EndCurrentEdit then commits any edit still pending in the binding, so
                        ' GetChanges also sees it.
                        DS_tbl_SECLOG1.Merge(GDS_tbl_SECLOG)
                        Me.BindingContext(DS_tbl_SECLOG1, "tbl_SECLOG").EndCurrentEdit()
                        'Optional:  Declare Dataset for Change Detection
                        Dim OptDataSet As New DS_tbl_SECLOG
                        'Change Data Detection from Your DataSet
                        OptDataSet = DS_tbl_SECLOG1.GetChanges
                        ' GetChanges returns Nothing when no row was added, modified or deleted,
                        ' so an unchanged dataset skips the database entirely.
                        If Not OptDataSet Is Nothing Then
                            Try
                                'Optional:  false evaluation of Access Database Connection
                                If CheckDBConnection(True) Then
                                    'Required:  Open Connection if Connection is Closed - important to look for
                                    If Not OleDbConnection1.State = ConnectionState.Closed Then
                                    Else
                                        OleDbConnection1.Open()
                                    End If
                                    'Save Data Incrementally by Changed RowinDetectedDataSet
                                    'Required:  DataAdapter (DA) and DataSet (DS) Names
                                    DA_tbl_SECLOG.Update(OptDataSet)
                                    'Required:  Merge Dataset Back to Calling Dataset to maintain Data integrity
                                    DS_tbl_SECLOG1.Merge(OptDataSet)
                                    ' AcceptChanges marks the saved rows unchanged, so a later
                                    ' GetChanges does not send them again.
                                    DS_tbl_SECLOG1.AcceptChanges()
                                Else
                                    Dim errException As New Exception("Database is in use; LocalStack:" & Me.Name & ": SaveDS")
                                    Throw errException
                                End If
                            Catch ex As Exception
                                ' The rethrow reaches the outer catch below, which decides whether
                                ' this is a lock to retry. The Finally block runs first.
                                Throw ex
                            Finally
                                'Required:  Close Database Connection
                                If Not KeepDBConnectionOpen Then
                                    ' The connection is closed on success and on failure, unless
                                    ' KeepDBConnectionOpen asks to keep it open.
                                    OleDbConnection1.Close()
                                End If
                            End Try
                        End If
                    End If
                    ' A nonzero retry count means earlier attempts hit a lock, so the status log
                    ' records that it cleared.
                    If DBLockedRetry > 0 Then
                        AppendSB("Lock Resolved, Access Success")
                    End If
                    DBLocked = False
                Catch ex As Exception
                    If DBException(ex.Message.ToString) Then
                        ' Trace: each lock error adds one to DBLockedRetry, showing Retry 1 of 5
                        ' through Retry 5 of 5. The sixth lock error finds 5 and asks the user.
                        ' Yes resets the count to 0, so the next message reads Retry 1 of 5 again.
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            Dim nResponse As Integer = MsgBox("Database is still locked, do you wish to wait?", vbYesNo, "TowAdmin Database Locked")
                            If nResponse = vbNo Then
                                AppendSB("No")
                                ' Answering No stops the loop, marks the save as failed, and keeps
                                ' the queued rows, because the final clear only runs when
                                ' DBLockedProceed is True.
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
                            AppendSB("Database is Locked, Retry " & (DBLockedRetry + 1) & " of 5 in One Moment...")
                            DBLockedRetry = DBLockedRetry + 1
                            ' Spin until DBLockedPause is set to False outside this method.
                            ' Setting it back to True afterwards makes the next retry wait again.
                            While DBLockedPause
                                'wait for DBLockedPause to be released.
                            End While
                            DBLockedPause = True
                        End If
                    Else
                        ' Any error that is not a lock is logged, ends the loop as a failure, and
                        ' is rethrown to the outer handler, which shows it to the user.
                        AppendSB(Me.Name.ToString & ": Save_tbl_SECLOG")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw ex
                    End If
                Finally
                End Try
            End While
            ' Restore the lock flags to their armed state for the next save.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Save_tbl_SECLOG")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ' The pause flags stay set only while the modal error box is open.
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, vbOKOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        ' Queued rows are dropped only when the save was not abandoned, so rows that failed to
        ' save stay queued for a later attempt.
        If DBLockedProceed = True Then
            GDS_tbl_SECLOG.tbl_SECLOG.Clear()
        Else
        End If
    End Sub

    Private Sub Clear_tbl_SECLOG()
        GDS_tbl_SECLOG.tbl_SECLOG.Clear()
    End Sub
    Private Sub TRNNewTransport1_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        ' While SubFormLoading stays True, the CheckedChanged handlers below do nothing.
        SubFormLoading = True
    End Sub

    Private Sub chkQuickCreate_CheckedChanged(sender As Object, e As EventArgs) Handles chkQuickCreate.CheckedChanged
        If SubFormLoading Then
        Else
            If chkQuickCreate.Checked Then
                QuickCreate = True
            Else
                QuickCreate = False
            End If
        End If
    End Sub

    Private Sub radUseTemplate_CheckedChanged(sender As Object, e As EventArgs) Handles radUseTemplate.CheckedChanged
        If SubFormLoading Then
        Else
            If radUseTemplate.Checked Then
                cboTemplates.Enabled = True
                ' Choosing the template option enables only the template list. Unchecking it
                ' disables the list and leaves the invoice box as it was.
                txtCopyInvoice.Enabled = False
            Else
                cboTemplates.Enabled = False
            End If
        End If
    End Sub

    Private Sub radCopyInvoice_CheckedChanged(sender As Object, e As EventArgs) Handles radCopyInvoice.CheckedChanged
        If SubFormLoading Then
        Else
            If radCopyInvoice.Checked Then
                txtCopyInvoice.Enabled = True
                ' This mirrors the template handler: choosing copy-invoice enables only the
                ' invoice box and disables the template list.
                cboTemplates.Enabled = False
            Else
                txtCopyInvoice.Enabled = False
            End If
        End If
    End Sub
End Class
