' Saves the dispatch record and any buffered security-log rows, and loads billing rows by name,
' all through the form's shared OleDb connection. Each method runs the same retry loop, driven by
' the shared flags DBLocked, DBLockedRetry, DBLockedProceed, DBLockedFail and DBLockedPause. A
' lock error recognised by DBException waits and tries again, and after five retries the user
' decides whether to keep waiting. Any other error is logged through AppendSB and LogGSB, then
' shown in a message box. Errors are caught inside each method rather than passed to the caller.
' At the end DBLocked, DBLockedPause and DBLockedRetry are re-armed, but DBLockedProceed and
' DBLockedFail keep the outcome.
Imports System.Data
Imports System.Data.OleDb
Partial Public Class DSPNewTransport1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sends only the changed rows of the dispatch DataSet to the database and merges the result
    ''' back, retrying while the database reports a lock.
    ''' </summary>
    Private Sub Save_tbl_DISPATCH()
        Try
            ' Arm the loop: DBLocked keeps it running, and DBLockedProceed and DBLockedFail start
            ' as success until a failure path changes them.
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            While DBLocked
                Try
                    ' Commit the pending edit from the bound controls into the DataSet first;
                    ' otherwise the value being typed would be missing from GetChanges.
                    Me.BindingContext(DS_tbl_DISPATCH1, "tbl_DISPATCH").EndCurrentEdit()
                    Dim tempDs As New DS_tbl_DISPATCH
                    ' GetChanges returns Nothing when no row is added, modified or deleted, so an
                    ' unchanged record skips the database entirely and still ends the loop.
                    tempDs = DS_tbl_DISPATCH1.GetChanges
                    If tempDs IsNot Nothing Then
                        If CheckDBConnection(True) = True Then
                            Try
                                If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                                ' The adapter works on the change subset; merging it back brings
                                ' any values written during the update into the main set, and
                                ' AcceptChanges marks the rows unchanged so they are not sent
                                ' again.
                                DA_tbl_DISPATCH.Update(tempDs)
                                DS_tbl_DISPATCH1.Merge(tempDs)
                                DS_tbl_DISPATCH1.AcceptChanges()
                            Catch ex As Exception
                                AppendSB(Me.Name.ToString + ": Save Dispatch (0)")
                                AppendSB("Message: " + ex.Message)
                                AppendSB("Stack: " + ex.StackTrace)
                                LogGSB()
                                ' Rethrown after logging "(0)" so the outer catch of this loop
                                ' decides whether it was a lock to retry, a duplicate key or a
                                ' fatal error.
                                Throw ex
                            Finally
                                OleDbConnection1.Close()
                            End Try
                        Else
                            ' When CheckDBConnection refuses, the user is told and the loop still
                            ' ends below without a retry, leaving DBLockedProceed True even though
                            ' nothing was saved.
                            ProcessingPause = True
                            MsgBox("Your changes were not saved, please try again.", MsgBoxStyle.OkOnly, "Database Locked")
                            ProcessingPause = False
                            AppendSB(Me.Name.ToString + ": Save Dispatch (DB Locked)")
                        End If
                    End If
                    ' Only logged when at least one retry happened, so a first-try success leaves
                    ' no lock entries in the log.
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
                Catch ex As Exception
                    ' A message containing any of these phrases is treated as a duplicate call
                    ' number: the loop stops, the edit is cancelled and ShowNext is cleared.
                    If ex.Message Like "*primary key*" Or ex.Message Like "*unique*" Or ex.Message Like "*Violation of PRIMARY KEY constraint*" Then
                        ProcessingPause = True
                        MsgBox("This Call Number already exists in the Database", MsgBoxStyle.OkOnly, "Duplicate Call Number")
                        ProcessingPause = False
                        DBLockedProceed = False
                        DBLocked = False
                        ShowNext = False 'disable click next when dup call number?
                        Me.BindingContext(DS_tbl_DISPATCH1, "tbl_DISPATCH").CancelCurrentEdit()
                    Else
                        If DBException(ex.Message.ToString) = True Then
                            ' Worked count: lock failures one to five log "Retry 1 of 5" to "Retry
                            ' 5 of 5" and raise DBLockedRetry to 5, so the sixth failure asks the
                            ' user; Yes resets the count to 0 and gives five more retries.
                            If DBLockedRetry >= 5 Then  'Ask to wait more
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
                                AppendSB("Database is Locked, Retry " + (DBLockedRetry + 1).ToString + " of 5 in One Moment...")
                                DBLockedRetry += 1
                                ' Spins until DBLockedPause is False, then sets it True again so
                                ' the next retry also waits.
                                While DBLockedPause = True
                                End While
                                DBLockedPause = True
                            End If
                        Else
                            AppendSB(Me.Name.ToString + ": Save Dispatch (1)")
                            AppendSB("Message: " + ex.Message)
                            AppendSB("Stack: " + ex.StackTrace)
                            LogGSB()
                            DBLockedProceed = False
                            DBLocked = False
                            DBLockedFail = True
                            ' Rethrown to the method-level catch, which shows the error to the
                            ' user; the flags set just above stay as the failure result.
                            Throw ex
                        End If
                    End If
                Finally
                    ' The dispatch save closes the connection after every attempt, whatever
                    ' KeepDBConnectionOpen holds.
                    OleDbConnection1.Close()
                End Try
            End While
            ' Re-arm the shared flags for the next database method; DBLockedProceed and
            ' DBLockedFail are left for the caller.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Me.Name.ToString + ": Save Dispatch (2)")
            AppendSB("Message: " + ex.Message)
            AppendSB("Stack: " + ex.StackTrace)
            LogGSB()
            ' ProcessingPause and SplashPause are held True only while the modal error box is
            ' open.
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " + vbCrLf + vbCrLf + ex.Message + vbCrLf + ex.StackTrace, , Me.Text.ToString + " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
    End Sub

    ''' <summary>
    ''' Replaces the billing DataSet with the rows whose BILLING_NAME matches the given name, using
    ''' the same lock-retry loop as the saves.
    ''' </summary>
    Private Sub Load_tbl_BILLING(ByVal parBillingName As String)
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            While DBLocked
                Try
                    ' OleDb binds parameters by position, so the single "?" takes the one
                    ' parameter added below, whatever its name.
                    DA_tbl_BILLING.SelectCommand.CommandText = "SELECT " + FieldList_tbl_BILLING() + " FROM tbl_BILLING WHERE BILLING_NAME = ?"
                    ' The command object is reused between calls, so old parameters must be
                    ' cleared or the placeholder count would no longer match.
                    DA_tbl_BILLING.SelectCommand.Parameters.Clear()
                    ' A Nothing name is sent as an empty string, which simply matches no rows or
                    ' only rows with an empty name.
                    DA_tbl_BILLING.SelectCommand.Parameters.AddWithValue("BILLING_NAME", If(parBillingName, String.Empty))
                    If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                    ' Cleared before Fill so rows from an earlier name do not remain alongside the
                    ' new result.
                    DS_tbl_BILLING1.Clear()
                    DA_tbl_BILLING.Fill(DS_tbl_BILLING1)
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
                Catch ex As Exception
                    If DBException(ex.Message.ToString) = True Then
                        If DBLockedRetry >= 5 Then  'Ask to wait more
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
                            AppendSB("Database is Locked, Retry " + (DBLockedRetry + 1).ToString + " of 5 in One Moment...")
                            DBLockedRetry += 1
                            While DBLockedPause = True
                            End While
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Me.Name.ToString + ": Load_BILLING")
                        AppendSB("Message: " + ex.Message)
                        AppendSB("Stack: " + ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw ex
                    End If
                Finally
                    ' Unlike the dispatch save, the connection stays open between attempts when
                    ' KeepDBConnectionOpen is True.
                    If KeepDBConnectionOpen = False Then OleDbConnection1.Close()
                End Try
            End While
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Me.Name.ToString + ": Load_BILLING")
            AppendSB("Message: " + ex.Message)
            AppendSB("Stack: " + ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " + vbCrLf + vbCrLf + ex.Message + vbCrLf + ex.StackTrace, , Me.Text.ToString + " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        If DBLockedProceed = True Then

        Else

        End If


    End Sub

    ''' <summary>
    ''' Moves the security-log entries buffered in GDS_tbl_SECLOG into the form's DataSet, writes
    ''' the changes, and empties the buffer only after a successful save.
    ''' </summary>
    Private Sub Save_tbl_SECLOG()
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            While DBLocked
                Try
                    ' An empty buffer means nothing to write; the loop still ends normally and the
                    ' final clear has no effect.
                    If GDS_tbl_SECLOG.tbl_SECLOG.Count > 0 Then
                        DS_tbl_SECLOG1.Merge(GDS_tbl_SECLOG)
                        Me.BindingContext(DS_tbl_SECLOG1, "tbl_SECLOG").EndCurrentEdit()
                        Dim tempDs As New DS_tbl_SECLOG
                        tempDs = DS_tbl_SECLOG1.GetChanges
                        If tempDs IsNot Nothing Then
                            Try
                                If CheckDBConnection(True) = True Then
                                    If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                                    DA_tbl_SECLOG.Update(tempDs)
                                    DS_tbl_SECLOG1.Merge(tempDs)
                                    DS_tbl_SECLOG1.AcceptChanges()
                                Else
                                    ' A refused connection is raised as an exception so the outer
                                    ' catch treats it like any other failure instead of silently
                                    ' skipping the save.
                                    Throw New Exception("Database is in use; LocalStack:" + Me.Name + ": SaveDS")
                                End If
                            Catch ex As Exception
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
                        If DBLockedRetry >= 5 Then  'Ask to wait more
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
                            AppendSB("Database is Locked, Retry " + (DBLockedRetry + 1).ToString + " of 5 in One Moment...")
                            DBLockedRetry += 1
                            While DBLockedPause = True
                            End While
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Me.Name.ToString + ": Save_tbl_SECLOG")
                        AppendSB("Message: " + ex.Message)
                        AppendSB("Stack: " + ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw ex
                    End If
                Finally
                End Try
            End While
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Me.Name.ToString + ": Save_tbl_SECLOG")
            AppendSB("Message: " + ex.Message)
            AppendSB("Stack: " + ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " + vbCrLf + vbCrLf + ex.Message + vbCrLf + ex.StackTrace, , Me.Text.ToString + " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        ' DBLockedProceed is False after a declined wait or any other error, so unsaved entries
        ' stay buffered for a later call.
        If DBLockedProceed = True Then
            GDS_tbl_SECLOG.tbl_SECLOG.Clear()
        Else

        End If

    End Sub

    ''' <summary>
    ''' Discards the buffered security-log entries without writing them.
    ''' </summary>
    Private Sub Clear_tbl_SECLOG()
        GDS_tbl_SECLOG.tbl_SECLOG.Clear()
    End Sub

    ''' <summary>
    ''' Runs on Closed, so SubFormLoading is set only after the form has actually closed.
    ''' </summary>
    Private Sub DSPNewTransport1_Closed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Closed
        SubFormLoading = True
    End Sub

End Class
