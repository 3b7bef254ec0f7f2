Imports System.Data.OleDb
Partial Public Class SecurityAdd
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes the pending edits of DS_tbl_SECURITY1 to the database through DA_tbl_SECURITY. A
    ''' failure that DBException accepts as a lock is retried. The loop is driven by the shared
    ''' TowAdminGlobal lock flags, and those flags are put back to their starting values once it
    ''' ends normally.
    ''' </summary>
    Private Sub Save_tbl_SECURITY()
        Try
            ' Each call starts from a zero retry count. DBLocked True here is the loop condition.
            ' It only turns False after a successful pass, when the user declines to wait, or on a
            ' non-lock error.
            TowAdminGlobal.DBLockedRetry = 0
            TowAdminGlobal.DBLockedProceed = True 'preset TRUE, not allowed to skip a save
            TowAdminGlobal.DBLocked = True 'exit loop

            TowAdminGlobal.DBLockedFail = False 'used to avoid clear GDS 

            ' Each pass commits the bound edit, collects the changed rows and writes them. A lock
            ' failure leaves DBLocked True, so the whole pass runs again from the EndCurrentEdit.
            While TowAdminGlobal.DBLocked = True
                Try

                    ' EndCurrentEdit pushes the value still being edited in the bound controls
                    ' into the current row. Without it, GetChanges could miss the field the user
                    ' last typed in.
                    Me.BindingContext(DS_tbl_SECURITY1, "tbl_SECURITY").EndCurrentEdit()
                    Dim changedRows As DS_tbl_SECURITY = New DS_tbl_SECURITY()

                    ' GetChanges returns Nothing when no row is added, modified or deleted.
                    ' Nothing is then written, but the pass still counts as a success and ends the
                    ' loop. The new instance made on the line above is simply replaced.
                    changedRows = DS_tbl_SECURITY1.GetChanges()

                    If changedRows IsNot Nothing Then
                        Try
                            ' When CheckDBConnection(True) returns False, it is turned into an
                            ' exception. That sends it through the same outer Catch, and so
                            ' through the DBException test, as a failure raised by the write
                            ' itself.
                            If CheckDBConnection(True) = True Then
                                If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                                ' Update writes the changed rows. Merging them back carries any
                                ' values changed during the write into the bound dataset.
                                ' AcceptChanges then marks every row unchanged, so the next
                                ' GetChanges returns only newer edits.
                                DA_tbl_SECURITY.Update(changedRows)
                                DS_tbl_SECURITY1.Merge(changedRows)
                                DS_tbl_SECURITY1.AcceptChanges()
                            Else
                                Dim z As New Exception("Database is in use; LocalStack:" & Me.Name & ": SaveDS")
                                Throw z
                            End If
                        Catch ex As Exception
                            ' Rethrown to the loop's Catch, which decides between retrying and
                            ' giving up; the Finally below closes the connection either way.
                            Throw ex
                        Finally
                            OleDbConnection1.Close()
                        End Try

                    End If
                    ' A retry count above zero means at least one earlier pass of this call failed
                    ' on a lock before this one succeeded.
                    If TowAdminGlobal.DBLockedRetry > 0 Then
                        TowAdminGlobal.AppendSB("Lock Resolved, Access Success")
                    End If
                    TowAdminGlobal.DBLocked = False
                Catch ex As Exception
                    ' DBException judges from the message text alone whether the failure is a lock
                    ' worth retrying.
                    If DBException(ex.Message.ToString) = True Then
                        ' After five lock retries the user is asked. Answering No ends the loop,
                        ' with DBLockedProceed False and DBLockedFail True. Yes keeps looping.
                        ' Either way the count drops to 0, so another five retries run before the
                        ' next prompt. Example: failures with counts 0 to 4 log Retry 1 of 5
                        ' through Retry 5 of 5, and the next failure finds a count of 5 and
                        ' prompts.
                        If TowAdminGlobal.DBLockedRetry >= 5 Then
                            TowAdminGlobal.AppendSB("Continue to Wait?")
                            ' ProcessingPause is held True only while the question box is open,
                            ' and is cleared right after the answer.
                            TowAdminGlobal.ProcessingPause = True
                            If MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked") = MsgBoxResult.No Then
                                TowAdminGlobal.AppendSB("No")
                                TowAdminGlobal.DBLockedProceed = False
                                TowAdminGlobal.DBLocked = False
                                TowAdminGlobal.DBLockedFail = True
                            Else
                                TowAdminGlobal.AppendSB("Yes")
                            End If
                            TowAdminGlobal.DBLockedRetry = 0
                            TowAdminGlobal.ProcessingPause = False
                        End If
                        If TowAdminGlobal.DBLockedProceed = True Then
                            ' The message adds 1 to the count before it is raised, so the first
                            ' lock logs Retry 1 of 5 and leaves the count at 1.
                            TowAdminGlobal.AppendSB("Database is Locked, Retry " & TowAdminGlobal.DBLockedRetry + 1 & " of 5 in One Moment...")
                            TowAdminGlobal.DBLockedRetry = TowAdminGlobal.DBLockedRetry + 1
                            ' This wait ends only when DBLockedPause becomes False, which nothing
                            ' in this method does. The length of the pause between retries is
                            ' therefore set by whatever code clears the flag. Re-arming it True
                            ' afterwards makes the next retry wait again.
                            While TowAdminGlobal.DBLockedPause = True
                            End While
                            TowAdminGlobal.DBLockedPause = True
                        End If
                    Else
                        ' For a non-lock error, the details are logged and the flags are set to
                        ' end the loop and mark the save as failed. The error is then rethrown to
                        ' the outer Catch, which logs it a second time and shows it.
                        TowAdminGlobal.AppendSB(Me.Name.ToString & ": Save_tbl_SECURITY")
                        TowAdminGlobal.AppendSB("Message: " & ex.Message)
                        TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
                        TowAdminGlobal.LogGSB()
                        TowAdminGlobal.DBLockedProceed = False 'skip this save, false it
                        TowAdminGlobal.DBLocked = False 'exit loop
                        TowAdminGlobal.DBLockedFail = True
                        Throw ex
                    End If
                Finally
                    ' The connection is closed after every pass, whether it succeeded, hit a lock
                    ' or failed otherwise.
                    OleDbConnection1.Close()
                End Try

            End While
            ' The flags are put back to their resting values (looping, paused, zero retries) for
            ' the next save. This only happens when the loop ends without an exception escaping
            ' it.
            TowAdminGlobal.DBLocked = True 'enter loop
            TowAdminGlobal.DBLockedPause = True
            TowAdminGlobal.DBLockedRetry = 0
        Catch ex As Exception
            ' This Catch logs and shows the error and does not rethrow, so the caller carries on.
            ' SplashPause and ProcessingPause stay True only while the message box is open.
            TowAdminGlobal.AppendSB(Me.Name.ToString & ": Save_tbl_SECURITY")
            TowAdminGlobal.AppendSB("Message: " & ex.Message)
            TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
            TowAdminGlobal.LogGSB()
            TowAdminGlobal.ProcessingPause = True
            TowAdminGlobal.SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, Me.Text.ToString & " Error")
            TowAdminGlobal.SplashPause = False
            TowAdminGlobal.ProcessingPause = False
        End Try
        ' DBLockedProceed is False here after the user declined to wait or after a non-lock error.
        ' This method clears nothing in either case.
        If TowAdminGlobal.DBLockedProceed = True Then
        Else
            'control is false we are closing. Do NOT clear GDS here or any where.
            'Clear GDS at the closing routine
        End If
    End Sub

    ''' <summary>
    ''' Moves the audit rows gathered in the shared TowAdminData.GDS_tbl_SECLOG into DS_tbl_SECLOG1
    ''' and writes them through DA_tbl_SECLOG, using the same lock retry loop as Save_tbl_SECURITY.
    ''' After a save that was not abandoned, the shared table is emptied so later field events start
    ''' a fresh batch.
    ''' </summary>
    Private Sub Save_GDS_tbl_SECLOG()

        Try
            TowAdminGlobal.DBLockedRetry = 0
            TowAdminGlobal.DBLockedProceed = True 'preset TRUE, not allowed to skip a save
            TowAdminGlobal.DBLocked = True 'exit loop

            TowAdminGlobal.DBLockedFail = False 'used to avoid clear GDS 

            While TowAdminGlobal.DBLocked = True
                Try

                    ' With no rows in the shared table, nothing is merged or written, and the pass
                    ' counts as a success.
                    If TowAdminData.GDS_tbl_SECLOG.tbl_SECLOG.Count > 0 Then
                        ' Merge copies the shared rows together with their row states, so rows
                        ' added by the field handlers stay Added. They are then picked up by
                        ' GetChanges below.
                        DS_tbl_SECLOG1.Merge(TowAdminData.GDS_tbl_SECLOG)
                        Me.BindingContext(DS_tbl_SECLOG1, "tbl_SECLOG").EndCurrentEdit()
                        Dim changedRows As DS_tbl_SECLOG = New DS_tbl_SECLOG()

                        changedRows = DS_tbl_SECLOG1.GetChanges()

                        If changedRows IsNot Nothing Then
                            Try
                                If CheckDBConnection(True) = True Then 'globals handles open/closes
                                    If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                                    DA_tbl_SECLOG.Update(changedRows)
                                    DS_tbl_SECLOG1.Merge(changedRows)
                                    DS_tbl_SECLOG1.AcceptChanges()
                                Else
                                    Dim z As New Exception("Database is in use; LocalStack:" & Me.Name & ": SaveDS")
                                    Throw z
                                End If
                            Catch ex As System.Exception
                                Throw ex
                            Finally
                                'always close the database after checking connection
                                If TowAdminGlobal.KeepDBConnectionOpen = False Then
                                    OleDbConnection1.Close()
                                End If
                            End Try
                        End If
                    End If
                    If TowAdminGlobal.DBLockedRetry > 0 Then
                        TowAdminGlobal.AppendSB("Lock Resolved, Access Success")
                    End If
                    ' Reached only when the merge and write threw nothing, so the loop ends here.
                    TowAdminGlobal.DBLocked = False
                Catch ex As Exception
                    If DBException(ex.Message.ToString) = True Then
                        ' Same five-retry prompt as in Save_tbl_SECURITY: No abandons the save and
                        ' marks it failed, and Yes resets the count for another five tries.
                        If TowAdminGlobal.DBLockedRetry >= 5 Then
                            TowAdminGlobal.AppendSB("Continue to Wait?")
                            TowAdminGlobal.ProcessingPause = True
                            If MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked") = MsgBoxResult.No Then
                                TowAdminGlobal.AppendSB("No")
                                TowAdminGlobal.DBLockedProceed = False
                                TowAdminGlobal.DBLocked = False
                                TowAdminGlobal.DBLockedFail = True
                            Else
                                TowAdminGlobal.AppendSB("Yes")
                            End If
                            TowAdminGlobal.DBLockedRetry = 0
                            TowAdminGlobal.ProcessingPause = False
                        End If
                        If TowAdminGlobal.DBLockedProceed = True Then
                            TowAdminGlobal.AppendSB("Database is Locked, Retry " & TowAdminGlobal.DBLockedRetry + 1 & " of 5 in One Moment...")
                            TowAdminGlobal.DBLockedRetry = TowAdminGlobal.DBLockedRetry + 1
                            ' The pause between lock retries lasts until other code sets
                            ' DBLockedPause False.
                            While TowAdminGlobal.DBLockedPause = True
                            End While
                            TowAdminGlobal.DBLockedPause = True
                        End If
                    Else
                        ' Non-lock errors are logged under the name Save_tbl_SECLOG, the same
                        ' label Save_tbl_SECLOG itself uses, so log entries from the two methods
                        ' cannot be told apart by this line.
                        TowAdminGlobal.AppendSB(Me.Name.ToString & ": Save_tbl_SECLOG")
                        TowAdminGlobal.AppendSB("Message: " & ex.Message)
                        TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
                        TowAdminGlobal.LogGSB()
                        TowAdminGlobal.DBLockedProceed = False 'skip this save, false it
                        TowAdminGlobal.DBLocked = False 'exit loop
                        TowAdminGlobal.DBLockedFail = True
                        Throw ex
                    End If
                Finally
                End Try

            End While
            ' Flags are reset for the next save only when the loop ended without an exception
            ' escaping it.
            TowAdminGlobal.DBLocked = True 'enter loop
            TowAdminGlobal.DBLockedPause = True
            TowAdminGlobal.DBLockedRetry = 0
        Catch ex As Exception
            ' Logs and shows the error without rethrowing; DBLockedProceed was already set False
            ' by the inner Catch, so the shared rows are kept below.
            TowAdminGlobal.AppendSB(Me.Name.ToString & ": Save_tbl_SECLOG")
            TowAdminGlobal.AppendSB("Message: " & ex.Message)
            TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
            TowAdminGlobal.LogGSB()
            TowAdminGlobal.ProcessingPause = True
            TowAdminGlobal.SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, Me.Text.ToString & " Error")
            TowAdminGlobal.SplashPause = False
            TowAdminGlobal.ProcessingPause = False
        End Try

        ' The shared rows are cleared only when the save was not abandoned. After a declined wait
        ' or a non-lock error they stay in the shared table, so a later save can send them again.
        If TowAdminGlobal.DBLockedProceed = True Then
            'control is true to clear the GDS. When your not closing, this will clear the GDS
            'so a subsequent event can refill the GDS
            TowAdminData.GDS_tbl_SECLOG.tbl_SECLOG.Clear()

        Else
            'control is false we are closing. Do NOT clear GDS here or any where.
            'Clear GDS at the closing routine
        End If

    End Sub
    ''' <summary>
    ''' Empties the shared audit table without writing it, discarding any rows the field handlers
    ''' added since the last save.
    ''' </summary>
    Private Sub Clear_GDS_tbl_SECLOG()
        TowAdminData.GDS_tbl_SECLOG.tbl_SECLOG.Clear()
    End Sub
    ''' <summary>
    ''' Runs the same steps as Save_GDS_tbl_SECLOG, line for line: merge the shared audit rows,
    ''' write them with lock retries, then clear the shared table unless the save was abandoned.
    ''' </summary>
    Private Sub Save_tbl_SECLOG()

        Try
            TowAdminGlobal.DBLockedRetry = 0
            TowAdminGlobal.DBLockedProceed = True 'preset TRUE, not allowed to skip a save
            TowAdminGlobal.DBLocked = True 'exit loop

            TowAdminGlobal.DBLockedFail = False 'used to avoid clear GDS 

            While TowAdminGlobal.DBLocked = True
                Try

                    ' An empty shared table means there is nothing to write; the pass succeeds and
                    ' the later Clear has no effect.
                    If TowAdminData.GDS_tbl_SECLOG.tbl_SECLOG.Count > 0 Then
                        DS_tbl_SECLOG1.Merge(TowAdminData.GDS_tbl_SECLOG)
                        Me.BindingContext(DS_tbl_SECLOG1, "tbl_SECLOG").EndCurrentEdit()
                        Dim changedRows As DS_tbl_SECLOG = New DS_tbl_SECLOG()

                        changedRows = DS_tbl_SECLOG1.GetChanges()

                        If changedRows IsNot Nothing Then
                            Try
                                If CheckDBConnection(True) = True Then 'globals handles open/closes
                                    If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                                    DA_tbl_SECLOG.Update(changedRows)
                                    DS_tbl_SECLOG1.Merge(changedRows)
                                    DS_tbl_SECLOG1.AcceptChanges()
                                Else
                                    Dim z As New Exception("Database is in use; LocalStack:" & Me.Name & ": SaveDS")
                                    Throw z
                                End If
                            Catch ex As System.Exception
                                Throw ex
                            Finally
                                'always close the database after checking connection
                                If TowAdminGlobal.KeepDBConnectionOpen = False Then
                                    OleDbConnection1.Close()
                                End If
                            End Try
                        End If
                    End If
                    If TowAdminGlobal.DBLockedRetry > 0 Then
                        TowAdminGlobal.AppendSB("Lock Resolved, Access Success")
                    End If
                    TowAdminGlobal.DBLocked = False
                Catch ex As Exception
                    If DBException(ex.Message.ToString) = True Then
                        ' Five lock retries trigger the wait prompt; the answer either ends the
                        ' loop as failed or restarts the count at 0.
                        If TowAdminGlobal.DBLockedRetry >= 5 Then
                            TowAdminGlobal.AppendSB("Continue to Wait?")
                            TowAdminGlobal.ProcessingPause = True
                            If MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked") = MsgBoxResult.No Then
                                TowAdminGlobal.AppendSB("No")
                                TowAdminGlobal.DBLockedProceed = False
                                TowAdminGlobal.DBLocked = False
                                TowAdminGlobal.DBLockedFail = True
                            Else
                                TowAdminGlobal.AppendSB("Yes")
                            End If
                            TowAdminGlobal.DBLockedRetry = 0
                            TowAdminGlobal.ProcessingPause = False
                        End If
                        If TowAdminGlobal.DBLockedProceed = True Then
                            TowAdminGlobal.AppendSB("Database is Locked, Retry " & TowAdminGlobal.DBLockedRetry + 1 & " of 5 in One Moment...")
                            TowAdminGlobal.DBLockedRetry = TowAdminGlobal.DBLockedRetry + 1
                            ' Waits for other code to clear DBLockedPause before the next retry
                            ' pass.
                            While TowAdminGlobal.DBLockedPause = True
                            End While
                            TowAdminGlobal.DBLockedPause = True
                        End If
                    Else
                        TowAdminGlobal.AppendSB(Me.Name.ToString & ": Save_tbl_SECLOG")
                        TowAdminGlobal.AppendSB("Message: " & ex.Message)
                        TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
                        TowAdminGlobal.LogGSB()
                        TowAdminGlobal.DBLockedProceed = False 'skip this save, false it
                        TowAdminGlobal.DBLocked = False 'exit loop
                        TowAdminGlobal.DBLockedFail = True
                        Throw ex
                    End If
                Finally
                End Try

            End While
            ' Resting flag values are restored for the next save.
            TowAdminGlobal.DBLocked = True 'enter loop
            TowAdminGlobal.DBLockedPause = True
            TowAdminGlobal.DBLockedRetry = 0
        Catch ex As Exception
            TowAdminGlobal.AppendSB(Me.Name.ToString & ": Save_tbl_SECLOG")
            TowAdminGlobal.AppendSB("Message: " & ex.Message)
            TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
            TowAdminGlobal.LogGSB()
            TowAdminGlobal.ProcessingPause = True
            TowAdminGlobal.SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, Me.Text.ToString & " Error")
            TowAdminGlobal.SplashPause = False
            TowAdminGlobal.ProcessingPause = False
        End Try

        ' Clearing only after a save that was not abandoned keeps unsaved audit rows in the shared
        ' table for a later attempt.
        If TowAdminGlobal.DBLockedProceed = True Then
            'control is true to clear the GDS. When your not closing, this will clear the GDS
            'so a subsequent event can refill the GDS
            TowAdminData.GDS_tbl_SECLOG.tbl_SECLOG.Clear()


        Else
            'control is false we are closing. Do NOT clear GDS here or any where.
            'Clear GDS at the closing routine
        End If

    End Sub
    ''' <summary>
    ''' Does the same as Clear_GDS_tbl_SECLOG: empties the shared audit table without saving it.
    ''' </summary>
    Private Sub Clear_tbl_SECLOG()
        TowAdminData.GDS_tbl_SECLOG.tbl_SECLOG.Clear()
    End Sub

    ''' <summary>
    ''' Saves DS_tbl_SECURITY1 in a single attempt, with no lock retry and no connection check. The
    ''' error is logged and rethrown to the caller instead of being shown here.
    ''' </summary>
    Public Sub UpdateDataSet()

        Dim changedRows As DS_tbl_SECURITY = New DS_tbl_SECURITY()
        Me.BindingContext(Me.DS_tbl_SECURITY1, "tbl_SECURITY").EndCurrentEdit()
        changedRows = DS_tbl_SECURITY1.GetChanges()
        If changedRows IsNot Nothing Then
            Try

                ' If UpdateDataSource throws, Merge and AcceptChanges are skipped. The rows then
                ' keep their changed state and are picked up again by the next GetChanges.
                UpdateDataSource(changedRows)
                DS_tbl_SECURITY1.Merge(changedRows)
                DS_tbl_SECURITY1.AcceptChanges()

            Catch ex As System.Exception
                TowAdminGlobal.AppendSB(Me.Name.ToString & ": UpdateDataset")
                TowAdminGlobal.AppendSB("Message: " & ex.Message)
                TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
                TowAdminGlobal.LogGSB()

                Throw ex
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Writes the given change rows through DA_tbl_SECURITY. Passing Nothing writes nothing, and
    ''' the Finally still closes the connection. Errors are logged here and rethrown, so
    ''' UpdateDataSet logs them a second time.
    ''' </summary>
    Public Sub UpdateDataSource(ByVal ChangedRows As DS_tbl_SECURITY)
        Try
            If Not ChangedRows Is Nothing Then
                If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                DA_tbl_SECURITY.Update(ChangedRows)
            End If
        Catch ex As System.Exception
            TowAdminGlobal.AppendSB(Me.Name.ToString & ": UpdateDatasource")
            TowAdminGlobal.AppendSB("Message: " & ex.Message)
            TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
            TowAdminGlobal.LogGSB()

            Throw ex
        Finally
            OleDbConnection1.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Setting SubFormLoading True makes every field handler below exit at once. Events raised
    ''' while the form is torn down therefore add no audit rows. Other code has to set it False
    ''' again before these handlers log anything.
    ''' </summary>
    Private Sub SecurityAdd_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Closed
        TowAdminGlobal.SubFormLoading = True
    End Sub

    ''' <summary>
    ''' Maps the chosen combo text to the level digit and its description. Writing the digit into
    ''' lblDataAdvancedLevel raises lblDataAdvancedLevel_TextChanged, which records the change.
    ''' Example: picking Level 4 sets the label to 4. Any text not listed falls back to 1 with an
    ''' empty description.
    ''' </summary>
    Private Sub cboEditLevel_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboEditLevel.SelectedIndexChanged
        If TowAdminGlobal.SubFormLoading = True Then Exit Sub
        If TowAdminGlobal.NoEvents = True Then Exit Sub
        Select Case cboEditLevel.SelectedItem.ToString
            Case "Level 1"
                lblDataAdvancedLevel.Text = "1"
                lblLevelDescription.Text = "Edit Level 1: Read-Only Access to the Tow Administrator"
            Case "Level 2"
                lblDataAdvancedLevel.Text = "2"
                lblLevelDescription.Text = "Edit Level 2: Read-Only plus add notes to invoices and dispatch calls"
            Case "Level 3"
                lblDataAdvancedLevel.Text = "3"
                lblLevelDescription.Text = "Edit Level 3: Limited Dispatchers, create new invoices from dispatch calls but cannot modify existing invoices"
            Case "Level 4"
                lblDataAdvancedLevel.Text = "4"
                lblLevelDescription.Text = "Edit Level 4: General staff – Modify all Dispatch Calls plus most Invoice information, cannot edit or delete critical information"
            Case "Level 5"
                lblDataAdvancedLevel.Text = "5"
                lblLevelDescription.Text = "Edit Level 5: Supervisors and Office Managers – Able to modify all Invoice and Dispatch information"
            Case "Level 6"
                lblDataAdvancedLevel.Text = "6"
                lblLevelDescription.Text = "Edit Level 6: System Administrators and Company Owners – Full System Access with Delete capabilities"
            Case Else
                lblDataAdvancedLevel.Text = "1"
                lblLevelDescription.Text = ""
        End Select


    End Sub

    ''' <summary>
    ''' Captures the index and the level digit shown when the combo gains focus. The digit becomes
    ''' the old value for the next LEVEL audit row.
    ''' </summary>
    Private Sub cboEditLevel_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboEditLevel.GotFocus
        If TowAdminGlobal.SubFormLoading = True Then Exit Sub
        If TowAdminGlobal.NoEvents = True Then Exit Sub
        TowAdminGlobal.SecurityCBOIndex = cboEditLevel.SelectedIndex 'immediate index set
        TowAdminGlobal.SecurityOldValue2 = lblDataAdvancedLevel.Text
    End Sub

    ''' <summary>
    ''' Every change of the level digit is logged as a LEVEL row, with SecurityOldValue2 as the old
    ''' value. That old value is then replaced by the new one, so successive picks chain. Example:
    ''' changing 1 to 3 and then to 5 logs new 3 old 1, then new 5 old 3. The change is skipped
    ''' while the label itself has focus.
    ''' </summary>
    Private Sub lblDataAdvancedLevel_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblDataAdvancedLevel.TextChanged
        If TowAdminGlobal.SubFormLoading = True Then Exit Sub
        If TowAdminGlobal.NoEvents = True Then Exit Sub
        If lblDataAdvancedLevel.Focused = True Then Exit Sub
        ' SecurityOldValue3 names the record in each audit row. It is filled only while it is
        ' empty or UNKNOWN USER, so the first non-blank alias seen sticks for later rows. With a
        ' blank alias it becomes UNKNOWN USER.
        If TowAdminGlobal.SecurityOldValue3 = "UNKNOWN USER" Or TowAdminGlobal.SecurityOldValue3 = "" Then
            If txtAlias.Text <> "" Then
                TowAdminGlobal.SecurityOldValue3 = txtAlias.Text
            Else
                TowAdminGlobal.SecurityOldValue3 = "UNKNOWN USER"
            End If
        End If
        TowAdminGlobal.SecurityNewValue = lblDataAdvancedLevel.Text
        ' Argument order is the TowAdminGlobal.Security_Alias value, a timestamp, the field tag,
        ' the new value, the old value, the table name and the record name.
        TowAdminData.GlobalAdd_tbl_SECLOG(TowAdminGlobal.Security_Alias, Now.ToString, "LEVEL", TowAdminGlobal.SecurityNewValue, TowAdminGlobal.SecurityOldValue2, "tbl_SECURITY", TowAdminGlobal.SecurityOldValue3)
        TowAdminGlobal.SecurityOldValue2 = TowAdminGlobal.SecurityNewValue
    End Sub

    Private Sub txtAlias_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAlias.Enter
        If TowAdminGlobal.SubFormLoading = True Then Exit Sub
        If TowAdminGlobal.NoEvents = True Then Exit Sub
        ' The text on entry is kept so that Leave can tell whether the field really changed.
        TowAdminGlobal.SecurityOldValue1 = txtAlias.Text
    End Sub

    Private Sub txtAlias_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAlias.Leave
        If TowAdminGlobal.SubFormLoading = True Then Exit Sub
        If TowAdminGlobal.NoEvents = True Then Exit Sub
        If TowAdminGlobal.SecurityOldValue3 = "UNKNOWN USER" Or TowAdminGlobal.SecurityOldValue3 = "" Then
            If txtAlias.Text <> "" Then
                TowAdminGlobal.SecurityOldValue3 = txtAlias.Text
            Else
                TowAdminGlobal.SecurityOldValue3 = "UNKNOWN USER"
            End If
        End If
        TowAdminGlobal.SecurityNewValue = txtAlias.Text
        ' Tabbing through the field without editing leaves the text equal to the value captured on
        ' Enter, so no row is added.
        If TowAdminGlobal.SecurityOldValue1 = TowAdminGlobal.SecurityNewValue Then
            'do nothing, value did not change
        Else
            ' An edit of the alias itself is logged under SECURITY_ALIAS. The record name may
            ' already hold the alias from before the edit, because SecurityOldValue3 is not
            ' replaced once set.
            TowAdminData.GlobalAdd_tbl_SECLOG(TowAdminGlobal.Security_Alias, Now.ToString, "SECURITY_ALIAS", TowAdminGlobal.SecurityNewValue, TowAdminGlobal.SecurityOldValue1, "tbl_SECURITY", TowAdminGlobal.SecurityOldValue3)
        End If
    End Sub

    Private Sub txtFirst_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFirst.Enter
        If TowAdminGlobal.SubFormLoading = True Then Exit Sub
        If TowAdminGlobal.NoEvents = True Then Exit Sub
        ' Reuses SecurityOldValue1, which each Enter handler overwrites, so only the field most
        ' recently entered has a valid old value.
        TowAdminGlobal.SecurityOldValue1 = txtFirst.Text
    End Sub

    Private Sub txtFirst_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFirst.Leave
        If TowAdminGlobal.SubFormLoading = True Then Exit Sub
        If TowAdminGlobal.NoEvents = True Then Exit Sub
        If TowAdminGlobal.SecurityOldValue3 = "UNKNOWN USER" Or TowAdminGlobal.SecurityOldValue3 = "" Then
            If txtAlias.Text <> "" Then
                TowAdminGlobal.SecurityOldValue3 = txtAlias.Text
            Else
                TowAdminGlobal.SecurityOldValue3 = "UNKNOWN USER"
            End If
        End If
        TowAdminGlobal.SecurityNewValue = txtFirst.Text
        ' Only a real change of the first name adds a SECURITY_FIRST row.
        If TowAdminGlobal.SecurityOldValue1 = TowAdminGlobal.SecurityNewValue Then
            'do nothing, value did not change
        Else
            TowAdminData.GlobalAdd_tbl_SECLOG(TowAdminGlobal.Security_Alias, Now.ToString, "SECURITY_FIRST", TowAdminGlobal.SecurityNewValue, TowAdminGlobal.SecurityOldValue1, "tbl_SECURITY", TowAdminGlobal.SecurityOldValue3)
        End If
    End Sub

    Private Sub txtLast_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtLast.Enter
        If TowAdminGlobal.SubFormLoading = True Then Exit Sub
        If TowAdminGlobal.NoEvents = True Then Exit Sub
        ' Captures the last name on entry for comparison on Leave.
        TowAdminGlobal.SecurityOldValue1 = txtLast.Text
    End Sub

    Private Sub txtLast_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtLast.Leave
        If TowAdminGlobal.SubFormLoading = True Then Exit Sub
        If TowAdminGlobal.NoEvents = True Then Exit Sub
        If TowAdminGlobal.SecurityOldValue3 = "UNKNOWN USER" Or TowAdminGlobal.SecurityOldValue3 = "" Then
            If txtAlias.Text <> "" Then
                TowAdminGlobal.SecurityOldValue3 = txtAlias.Text
            Else
                TowAdminGlobal.SecurityOldValue3 = "UNKNOWN USER"
            End If
        End If
        TowAdminGlobal.SecurityNewValue = txtLast.Text
        ' Only a real change of the last name adds a SECURITY_LAST row.
        If TowAdminGlobal.SecurityOldValue1 = TowAdminGlobal.SecurityNewValue Then
            'do nothing, value did not change
        Else
            TowAdminData.GlobalAdd_tbl_SECLOG(TowAdminGlobal.Security_Alias, Now.ToString, "SECURITY_LAST", TowAdminGlobal.SecurityNewValue, TowAdminGlobal.SecurityOldValue1, "tbl_SECURITY", TowAdminGlobal.SecurityOldValue3)
        End If
    End Sub

    Private Sub txtPassword_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPassword.Enter
        If TowAdminGlobal.SubFormLoading = True Then Exit Sub
        If TowAdminGlobal.NoEvents = True Then Exit Sub
        ' The password text is kept only to detect a change; it is not passed to the audit row.
        TowAdminGlobal.SecurityOldValue1 = txtPassword.Text
    End Sub

    Private Sub txtPassword_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPassword.Leave
        If TowAdminGlobal.SubFormLoading = True Then Exit Sub
        If TowAdminGlobal.NoEvents = True Then Exit Sub
        If TowAdminGlobal.SecurityOldValue3 = "UNKNOWN USER" Or TowAdminGlobal.SecurityOldValue3 = "" Then
            If txtAlias.Text <> "" Then
                TowAdminGlobal.SecurityOldValue3 = txtAlias.Text
            Else
                TowAdminGlobal.SecurityOldValue3 = "UNKNOWN USER"
            End If
        End If
        TowAdminGlobal.SecurityNewValue = txtPassword.Text
        If TowAdminGlobal.SecurityOldValue1 = TowAdminGlobal.SecurityNewValue Then
            'do nothing, value did not change
        Else
            ' A changed password is recorded with ENCRYPTED in place of both the new and the old
            ' value. The row shows that the password changed without putting either password into
            ' the audit table.
            TowAdminData.GlobalAdd_tbl_SECLOG(TowAdminGlobal.Security_Alias, Now.ToString, "SECURITY_PASSWORD", "ENCRYPTED", "ENCRYPTED", "tbl_SECURITY", TowAdminGlobal.SecurityOldValue3)
        End If
    End Sub


End Class
