' A confirmation form that loads one linked-file record by RowID, shows its file name and, when
' confirmed, deletes that record from the database. Load fills DS_tbl_LINKED_FILES1 inside a retry
' loop for lock errors, then uses the security flags and the record's LINKED_FILE_TYPE to enable
' or disable btnYes. btnYes removes the bound row, then writes the deletion back through
' UpdateLinkedFilesDataSet and UpdateLinkedFilesDataSource, using the same retry loop, and always
' closes the form. Both handlers share the program-wide XProcessCount, WorkingBit, ProcessingPause
' and DBLocked* flags, and reset the lock flags when they finish.
Imports System.Data.OleDb, System.Text, System.Data

Public Partial Class LinkedFileDelete

    Private Sub LinkedFileDelete_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        SubFormLoading = True
        WorkingBit = True
        ' XProcessCount counts nested busy operations, and only the outermost one sets the splash
        ' values and calls XClass.Start. For example, if another operation already holds the count
        ' at 1, this raises it to 2 and skips Start.
        XProcessCount += 1
        Dim XClass As New ClassXProcessing(10)
        If XProcessCount <= 1 Then
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            XClass.Start()
        Else
        End If
        '
        OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, gvUseArchive)
        OleDbSelectCommand1.CommandText = "SELECT " & FieldList_tbl_LINKED_FILES() & " FROM tbl_LINKED_FILES WHERE LINKED_FILE_ID = ?"
        ' The ? placeholder is bound by position, not by name, so the parameters are cleared first
        ' to keep RowID as the only one.
        OleDbSelectCommand1.Parameters.Clear()
        OleDbSelectCommand1.Parameters.AddWithValue("LINKED_FILE_ID", RowID)
        Try
            OleDbConnection1.Open()
            '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            ' The loop ends on a successful Fill, when the user answers No, or when a non-lock
            ' error is rethrown. Lock failures 1 to 5 each log "Retry n of 5". On the sixth,
            ' DBLockedRetry is 5, so the user is asked; a Yes resets the count, allowing five more
            ' retries before the next prompt.
            While DBLocked = True
                Try
                    DA_tbl_LINKED_FILES.Fill(DS_tbl_LINKED_FILES1)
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
                            AppendSB("Database is Locked, Retry " & (DBLockedRetry + 1) & " of 5 in One Moment...")
                            DBLockedRetry = DBLockedRetry + 1
                            While DBLockedPause
                            End While
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Me.Name.ToString & ": " & "Load (1)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        ' The rethrow reaches the outer Catch, which shows the error. DBLockedFail
                        ' stays True, so the form closes after the counters are restored.
                        Throw ex
                    End If
                End Try
            End While
            ' These put the shared lock flags back to their resting values for the next operation
            ' that uses the loop.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
            '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        Catch ex As Exception
            DBLockedProceed = False
            DBLockedFail = True
            AppendSB(Me.Name.ToString & ": " & "Load (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        Finally
            OleDbConnection1.Close()
        End Try
        ' DBLockedProceed is False after a declined wait or any error, so the label and security
        ' setup are skipped.
        If DBLockedProceed = True Then
            DataStringBuilder()
            '
            If Security_Activate = True Then
                ' For CAM and PAM records, the configuration-delete flag decides instead. If
                ' Security_Impound_Delete is False but Security_Configuration_Delete is True, a
                ' "CAM" record still gets btnYes enabled.
                If Security_Impound_Delete = False Then
                    btnYes.Enabled = False
                End If
                ' Row 0 is read only when RowID matched a row.
                If DS_tbl_LINKED_FILES1.tbl_LINKED_FILES.Count > 0 Then
                Select Case DS_tbl_LINKED_FILES1.tbl_LINKED_FILES(0).LINKED_FILE_TYPE.ToString
                    Case "CAM", "PAM"
                        If Security_Configuration_Delete = False Then
                            btnYes.Enabled = False
                        Else
                            btnYes.Enabled = True
                        End If
                    Case Else
                End Select
                End If
            Else
            End If
            '
        Else
        End If
        XProcessCount -= 1
        ' WorkingBit is cleared only when the outermost operation finishes and the count is back
        ' at 0.
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            XClass = Nothing
            GC.Collect()
        Else
        End If
        LogGSB()
        SubFormLoading = False
        ' The close is placed after the counter and flag cleanup so that XProcessCount stays
        ' balanced even on failure.
        If DBLockedFail = True Then
            Me.Close()
        End If
        Beep()
    End Sub


    Private Sub DataStringBuilder()
        ' The builder starts empty, so Remove does nothing, and the label simply receives
        ' lblFileNameData's text.
        Dim sbText As New StringBuilder
        sbText.Remove(0, sbText.Length)
        sbText.Insert(0, Me.lblFileNameData.Text)
        Me.lblInvoiceNumber.Text = sbText.ToString
    End Sub
    Private Sub DeleteRow()
        ' This removes the row at the current binding position, which marks the filled row as
        ' Deleted so that GetChanges picks it up. It does nothing when no rows are bound.
        If Me.BindingContext(DS_tbl_LINKED_FILES1, "tbl_LINKED_FILES").Count > 0 Then
            Me.BindingContext(DS_tbl_LINKED_FILES1, "tbl_LINKED_FILES").RemoveAt(Me.BindingContext(DS_tbl_LINKED_FILES1, "tbl_LINKED_FILES").Position)
        End If
    End Sub

    Private Sub btnYes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnYes.Click
        WorkingBit = True
        XProcessCount += 1
        Dim XClass As New ClassXProcessing(10)
        If XProcessCount <= 1 Then
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            XClass.Start()
        Else
        End If
        '
        DBLockedRetry = 0
        DBLockedProceed = True
        DBLocked = True
        DBLockedFail = False
        ' Each retry calls DeleteRow again. When only one row was loaded, the deleted row has left
        ' the bound view, so the count is 0 and only the pending deletion is written again.
        While DBLocked = True
            Try
                DeleteRow()
                UpdateLinkedFilesDataSet()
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
                        DBLockedRetry = DBLockedRetry + 1
                        While DBLockedPause
                        End While
                        DBLockedPause = True
                    End If
                Else
                    AppendSB(Me.Name.ToString & ": " & "Yes")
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
        '
        If DBLockedProceed = True Then
        Else
            ProcessingPause = True
            MsgBox("A Database Lock was Encountered While Updating the Database, Database Updates may NOT have been Saved.", MsgBoxStyle.OkOnly, "Update Database Failed")
            ProcessingPause = False
            AppendSB("Load Dataset Failed")
        End If
        XProcessCount -= 1
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            XClass = Nothing
            GC.Collect()
        Else
        End If
        ' The form closes whether or not the deletion was saved.
        Me.Close()
    End Sub

    Private Sub btnNo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNo.Click
        Me.Close()
    End Sub
    Public Sub UpdateLinkedFilesDataSet()
        ' This instance is replaced at once by the result of GetChanges, which is Nothing when no
        ' row has changed.
        Dim ChangedRecords As New DS_tbl_LINKED_FILES
        ' Ending the current edit first commits any pending bound edit into the DataSet, so
        ' GetChanges can see it.
        Me.BindingContext(DS_tbl_LINKED_FILES1, "tbl_LINKED_FILES").EndCurrentEdit()
        ChangedRecords = DS_tbl_LINKED_FILES1.GetChanges
        If ChangedRecords Is Nothing Then
        Else
            Try
                UpdateLinkedFilesDataSource(ChangedRecords)
                ' The database write happens first. Merge and then AcceptChanges clear the row
                ' states, so the deleted row is finally dropped from the DataSet. If the write
                ' throws, the changes stay pending for a retry.
                DS_tbl_LINKED_FILES1.Merge(ChangedRecords)
                DS_tbl_LINKED_FILES1.AcceptChanges()
            Catch ex As Exception
                AppendSB(Me.Name.ToString & ": " & "UpdateLinkedFileDataset")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()
                ' The exception is logged and then rethrown, so btnYes_Click's loop can decide
                ' whether it was a lock worth retrying.
                Throw ex
            End Try
        End If
    End Sub
    Public Sub UpdateLinkedFilesDataSource(ByVal ChangedRows As DS_tbl_LINKED_FILES)
        Try
            If ChangedRows Is Nothing Then
            Else
                ' The connection is opened explicitly and closed in Finally, whether Update
                ' succeeds or throws. Update sends a delete for each row in Deleted state.
                OleDbConnection1.Open()
                DA_tbl_LINKED_FILES.Update(ChangedRows)
            End If
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": " & "UpdateLinkedFileDatasource")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            Throw ex
        Finally
            OleDbConnection1.Close()
        End Try
    End Sub


    Private Sub LinkedFileDelete_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Closed
        SubFormLoading = True
    End Sub

End Class
