Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports Telerik.WinControls
Imports Telerik.WinControls.UI

Partial Public Class DSPNewImpound1

    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes pending global log rows to the database. On a lock, it retries up to 5 times, then
    ''' asks the user whether to keep waiting.
    ''' </summary>
    Private Sub Save_tbl_SECLOG()
        'In Global, assume flags are default..
        Try
            DBLockedRetry = 0
            DBLockedProceed = True 'True means that a user must check they will not retry to exit saving.
            DBLocked = True
            DBLockedFail = False 'This will be flagged as a failed save if we are done trying
            While DBLocked = True
                Try
                    ' An empty global table skips the database entirely, and the loop still ends
                    ' on the first pass.
                    If GDS_tbl_SECLOG.tbl_SECLOG.Count > 0 Then
                        DS_tbl_SECLOG1.Merge(GDS_tbl_SECLOG)
                        ' Commits any pending bound edit so GetChanges below includes it.
                        Me.BindingContext(DS_tbl_SECLOG1, "tbl_SECLOG").EndCurrentEdit()
                        Dim SaveDS As TowAdmin.DS_tbl_SECLOG
                        SaveDS = New TowAdmin.DS_tbl_SECLOG
                        ' GetChanges returns Nothing when no row changed, so the instance created
                        ' above is never used.
                        SaveDS = DS_tbl_SECLOG1.GetChanges
                        If Not SaveDS Is Nothing Then
                            Try
                                If CheckDBConnection(True) Then
                                    'Starts here
                                    If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                                    DA_tbl_SECLOG.Update(SaveDS)
                                    ' Merging back and accepting keeps the saved rows from being
                                    ' sent again on the next save.
                                    DS_tbl_SECLOG1.Merge(SaveDS)
                                    DS_tbl_SECLOG1.AcceptChanges()
                                Else
                                    'Locked database condition; try again.
                                    Dim LockEx As New Exception("Database is in use; LocalStack:" & Me.Name & ": SaveDS")
                                    ' Thrown so the retry handler below decides through
                                    ' DBException whether this is a lock.
                                    Throw LockEx
                                End If
                            Catch ex As Exception
                                Throw ex
                            Finally
                                ' Runs on success and on failure, so the connection closes unless
                                ' KeepDBConnectionOpen is set.
                                If KeepDBConnectionOpen = False Then OleDbConnection1.Close()
                            End Try
                        End If 'changes
                    End If 'TowAdminData.GDS_tbl_SECLOG.tbl_SECLOG.Count > 0
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
                Catch ex As Exception
                    If DBException(ex.Message.ToString) = True Then
                        ' After 5 retries the user is asked. Yes resets the count for another 5
                        ' tries; No ends the loop as a failed save.
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            'Ask if we want to try more...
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
                        If DBLockedProceed = True Then 'User has not exited..
                            ' The shown count is one-based: with DBLockedRetry at 0 it reads
                            ' "Retry 1 of 5".
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            DBLockedRetry = DBLockedRetry + 1
                            While DBLockedPause = True
                                'Wait 1 second before trying again, so the general user does not try all 5...
                            End While
                            DBLockedPause = True
                        End If
                    Else
                        ' Any error not treated as a lock stops retrying and goes to the outer
                        ' handler, which shows it.
                        AppendSB(Me.Name.ToString & ": " & "Save_tbl_SECLOG")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        'Throw the error to the user if it is not a locked database warning;
                        Throw ex
                    End If
                End Try
            End While
            DBLocked = True 'This is why the Datagrids are locked up
            DBLockedPause = True 'We are not waiting to try
            DBLockedRetry = 0 'Reset - global level
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": " & "Save_tbl_SECLOG")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, , Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        ' If the user gave up or a non-lock error occurred, pending rows stay in the global table
        ' for a later save.
        If DBLockedProceed = True Then
            'If not sure save, keep the data in the dataset in case they manage to protect it later..
            'Clear everything if we are about to lose it...
            GDS_tbl_SECLOG.tbl_SECLOG.Clear()
        Else
            'We don't want to refill from a tracker in an intermediary level.
            ' If we are locked, then we cannot requery the data....so what actually makes it to the file?
        End If
    End Sub

    Private Sub Clear_tbl_SECLOG()
        GDS_tbl_SECLOG.tbl_SECLOG.Clear()

    End Sub

    Private Sub DSPNewImpound1_Closed(sender As Object, e As System.EventArgs) Handles Me.Closed
        SubFormLoading = True
    End Sub

End Class
