' Loads the company-info table and saves the security and security-log tables through OleDb, each
' inside the same retry loop. When the shared DBException test recognises an error, the loop
' counts retries up to five and then asks the user whether to keep waiting. The loop state lives
' in form-level flags (DBLocked, DBLockedRetry, DBLockedProceed, DBLockedFail, DBLockedPause) that
' each routine resets on entry and restores afterwards, so two of these routines running at once
' would overwrite each other's counters. The field event handlers capture a value when editing
' starts and pass old and new values to GlobalAdd_tbl_SECLOG when it changes. The log save
' routines merge the pending rows held in GDS_tbl_SECLOG into DS_tbl_SECLOG1 before writing them.
Imports System.Data.OleDb

Partial Public Class SecurityEdit
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' parSQLWhereClause is appended directly after the table name, so it must begin with a space
    ''' (for example " WHERE ..."), and an empty string loads every row. The count is returned even
    ''' after a failure and reflects whatever rows the data set then holds.
    ''' </summary>
    Private Function Load_tbl_COMPANY_INFO(ByVal parSQLWhereClause As String) As Integer
        Try
            ' DBLocked = True is what enters the loop below. Only success, the user declining to
            ' wait, or a non-lock error sets it back to False.
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            While DBLocked
                Try
                    DA_tbl_COMPANY_INFO.SelectCommand.CommandText = "SELECT " & _
                        FieldList_tbl_COMPANY_INFO() & _
                        " FROM tbl_COMPANY_INFO" & parSQLWhereClause
                    ' When CheckDBConnection fails, the thrown message goes through the same
                    ' DBException test as any driver error, and that test decides between retrying
                    ' and aborting.
                    If CheckDBConnection(True) Then
                        If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                        ' Fill adds to the rows already present, so clearing first keeps a reload
                        ' from mixing with an earlier result.
                        DS_tbl_COMPANY_INFO1.Clear()
                        DA_tbl_COMPANY_INFO.Fill(DS_tbl_COMPANY_INFO1)
                    Else
                        Dim ex As New Exception("Database is in use; LocalStack:" & Me.Name & ": LoadDS")
                        Throw ex
                    End If
                    ' A nonzero retry count means at least one earlier pass of this loop hit a
                    ' lock, so the status line reports that it cleared.
                    If DBLockedRetry > 0 Then
                        AppendSB("Lock Resolved, Access Success")
                    End If
                    DBLocked = False
                Catch ex As Exception
                    If DBException(ex.Message.ToString) Then
                        ' The prompt appears once the counter reaches 5. Trace: failures one to
                        ' five show "Retry 1 of 5" through "Retry 5 of 5" and leave the counter at
                        ' 5, so the sixth failure prompts. Yes resets the counter to 0 and the
                        ' next message reads "Retry 1 of 5" again. No ends the loop without
                        ' throwing.
                        If Not DBLockedRetry < 5 Then
                            AppendSB("Continue to Wait?")
                            ' ProcessingPause is held True only while the modal prompt is open and
                            ' is cleared right after, whichever answer is given.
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
                            DBLockedRetry = DBLockedRetry + 1
                            ' This spins until other code sets DBLockedPause to False, because
                            ' nothing in this file clears it. The flag is set back to True
                            ' immediately afterwards so that the next retry waits again.
                            While DBLockedPause
                                'Wait
                            End While
                            DBLockedPause = True
                        End If
                    Else
                        ' A non-lock error stops the loop and is rethrown. The outer Catch then
                        ' logs it a second time and shows it to the user, so the exception never
                        ' reaches the caller.
                        AppendSB(Me.Name.ToString & ": Load_tbl_COMPANY_INFO")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw ex
                    End If
                Finally
                    ' This runs after every attempt, successful or not, so each retry reopens the
                    ' connection.
                    OleDbConnection1.Close()
                End Try
            End While
            ' After the loop the shared flags return to their resting values (DBLocked and
            ' DBLockedPause True, counter 0), ready for the next routine that uses them.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Load_tbl_COMPANY_INFO")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine & _
                    ex.Message & vbNewLine & ex.StackTrace,
                    MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        If DBLockedProceed Then
        Else
        End If
        Return Me.BindingContext(DS_tbl_COMPANY_INFO1, "tbl_COMPANY_INFO").Count
    End Function

    ''' <summary>
    ''' Commits the pending edit, sends only the changed rows through DA_tbl_SECURITY, and folds the
    ''' result back into the bound data set, using the same lock-retry loop as the load.
    ''' </summary>
    Private Sub Save_tbl_SECURITY()
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            While DBLocked
                Try
                    ' Ending the current edit moves the in-progress row values into the data set
                    ' so that GetChanges can see them.
                    Me.BindingContext(DS_tbl_SECURITY1, "tbl_SECURITY").EndCurrentEdit()
                    Dim ds_tblChange As New DS_tbl_SECURITY
                    ' GetChanges returns Nothing when no row was added, modified or deleted. In
                    ' that case the database is not touched and the loop ends on its first pass.
                    ds_tblChange = CType(DS_tbl_SECURITY1.GetChanges, DS_tbl_SECURITY)
                    If Not ds_tblChange Is Nothing Then
                        Try
                            If CheckDBConnection(True) Then
                                If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                                ' Update runs on the change copy. Merging it back carries any
                                ' values the adapter wrote into those rows, and AcceptChanges then
                                ' marks every row unchanged so the next save does not resend them.
                                DA_tbl_SECURITY.Update(ds_tblChange)
                                DS_tbl_SECURITY1.Merge(ds_tblChange)
                                DS_tbl_SECURITY1.AcceptChanges()
                            Else
                                Dim ex As New Exception("Database is in use; LocalStack:" & Me.Name & ": SaveDS")
                                Throw ex
                            End If
                        Catch ex As Exception
                            ' The rethrow lets the inner Finally close the connection before the
                            ' outer Catch classifies the error as a lock or not.
                            Throw ex
                        Finally
                            ' The connection is closed again in the outer Finally; calling Close
                            ' on an already closed OleDbConnection does nothing.
                            OleDbConnection1.Close()
                        End Try
                    End If
                    If DBLockedRetry > 0 Then
                        AppendSB("Lock Resolved, Access Success")
                    End If
                    DBLocked = False
                Catch ex As Exception
                    If DBException(ex.Message.ToString) Then
                        If Not DBLockedRetry < 5 Then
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
                            DBLockedRetry = DBLockedRetry + 1
                            While DBLockedPause
                                'Wait
                            End While
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Me.Name.ToString & ": Save_tbl_SECURITY")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw ex
                    End If
                Finally
                    OleDbConnection1.Close()
                End Try
            End While
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Save_tbl_SECURITY")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine & _
                    ex.Message & vbNewLine & ex.StackTrace,
                    MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        If DBLockedProceed Then
        Else
        End If
    End Sub

    ''' <summary>
    ''' Works only when GDS_tbl_SECLOG holds rows. It merges them into DS_tbl_SECLOG1, where they
    ''' show up in GetChanges, saves through DA_tbl_SECLOG, and clears the pending table once it is
    ''' done.
    ''' </summary>
    Private Sub Save_GDS_tbl_SECLOG()
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            While DBLocked
                Try
                    If GDS_tbl_SECLOG.tbl_SECLOG.Count > 0 Then
                        ' Merge keeps each incoming row's state, so rows added to GDS_tbl_SECLOG
                        ' stay marked as added and are picked up by GetChanges.
                        DS_tbl_SECLOG1.Merge(GDS_tbl_SECLOG)
                        Me.BindingContext(DS_tbl_SECLOG1, "tbl_SECLOG").EndCurrentEdit()
                        Dim ds_tblChange As New DS_tbl_SECLOG
                        ds_tblChange = CType(DS_tbl_SECLOG1.GetChanges, DS_tbl_SECLOG)
                        If Not ds_tblChange Is Nothing Then
                            Try
                                If CheckDBConnection(True) Then
                                    If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                                    DA_tbl_SECLOG.Update(ds_tblChange)
                                    DS_tbl_SECLOG1.Merge(ds_tblChange)
                                    DS_tbl_SECLOG1.AcceptChanges()
                                Else
                                    Dim ex As New Exception("Database is in use; LocalStack:" & Me.Name & ": SaveDS")
                                    Throw ex
                                End If
                            Catch ex As Exception
                                Throw ex
                            Finally
                                ' Here the connection closes only when KeepDBConnectionOpen is
                                ' False, and the outer Finally of this loop is empty. With that
                                ' flag set, the connection stays open after the save.
                                If Not KeepDBConnectionOpen Then OleDbConnection1.Close()
                            End Try
                        End If
                    End If
                    If DBLockedRetry > 0 Then
                        AppendSB("Lock Resolved, Access Success")
                    End If
                    DBLocked = False
                Catch ex As Exception
                    If DBException(ex.Message.ToString) Then
                        If Not DBLockedRetry < 5 Then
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
                            DBLockedRetry = DBLockedRetry + 1
                            While DBLockedPause
                                'Wait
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
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine & _
                    ex.Message & vbNewLine & ex.StackTrace,
                    MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        ' The pending rows are discarded only when DBLockedProceed is still True. If the user
        ' declines to wait or a non-lock error occurs, they remain for a later save attempt.
        If DBLockedProceed Then
            GDS_tbl_SECLOG.tbl_SECLOG.Clear()
        Else
        End If
    End Sub

    ''' <summary>
    ''' Drops any pending log rows without writing them.
    ''' </summary>
    Private Sub Clear_GDS_tbl_SECLOG()
        GDS_tbl_SECLOG.tbl_SECLOG.Clear()
    End Sub
    ''' <summary>
    ''' Performs the same merge, save and conditional clear as Save_GDS_tbl_SECLOG and logs under
    ''' the same Save_tbl_SECLOG label, so log output does not distinguish the two.
    ''' </summary>
    Private Sub Save_tbl_SECLOG()
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            While DBLocked
                Try
                    If GDS_tbl_SECLOG.tbl_SECLOG.Count > 0 Then
                        DS_tbl_SECLOG1.Merge(GDS_tbl_SECLOG)
                        Me.BindingContext(DS_tbl_SECLOG1, "tbl_SECLOG").EndCurrentEdit()
                        Dim ds_tblChange As New DS_tbl_SECLOG
                        ds_tblChange = CType(DS_tbl_SECLOG1.GetChanges, DS_tbl_SECLOG)
                        If Not ds_tblChange Is Nothing Then
                            Try
                                If CheckDBConnection(True) Then
                                    If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                                    DA_tbl_SECLOG.Update(ds_tblChange)
                                    DS_tbl_SECLOG1.Merge(ds_tblChange)
                                    DS_tbl_SECLOG1.AcceptChanges()
                                Else
                                    Dim ex As New Exception("Database is in use; LocalStack:" & Me.Name & ": SaveDS")
                                    Throw ex
                                End If
                            Catch ex As Exception
                                Throw ex
                            Finally
                                If Not KeepDBConnectionOpen Then OleDbConnection1.Close()
                            End Try
                        End If
                    End If
                    If DBLockedRetry > 0 Then
                        AppendSB("Lock Resolved, Access Success")
                    End If
                    DBLocked = False
                Catch ex As Exception
                    If DBException(ex.Message.ToString) Then
                        If Not DBLockedRetry < 5 Then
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
                            DBLockedRetry = DBLockedRetry + 1
                            While DBLockedPause
                                'Wait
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
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine & _
                    ex.Message & vbNewLine & ex.StackTrace,
                    MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        ' As above, a failed or declined save leaves the pending log rows in place.
        If DBLockedProceed Then
            GDS_tbl_SECLOG.tbl_SECLOG.Clear()
        Else
        End If
    End Sub

    ''' <summary>
    ''' Drops pending log rows without writing them, exactly as Clear_GDS_tbl_SECLOG does.
    ''' </summary>
    Private Sub Clear_tbl_SECLOG()
        GDS_tbl_SECLOG.tbl_SECLOG.Clear()
    End Sub

    ''' <summary>
    ''' Commits the bound security row and saves its changes without the lock-retry loop or
    ''' CheckDBConnection. Any failure is logged and rethrown to the caller.
    ''' </summary>
    Public Sub UpdateDataSet()
        Dim ds_tblChange As New DS_tbl_SECURITY
        ' Mono's EndCurrentEdit does not read the bound labels back into the row.
        For Each b As Binding In Me.BindingContext(DS_tbl_SECURITY1, "tbl_SECURITY").Bindings
            b.WriteValue()
        Next
        ' EndCurrentEdit runs after the explicit WriteValue pass so that the written values become
        ' part of the committed row before GetChanges runs.
        Me.BindingContext(DS_tbl_SECURITY1, "tbl_SECURITY").EndCurrentEdit()
        ds_tblChange = CType(DS_tbl_SECURITY1.GetChanges, DS_tbl_SECURITY)
        If Not ds_tblChange Is Nothing Then
            Try
                ' UpdateDataSource only sends the rows. Merging and accepting here is what marks
                ' the bound data set clean afterwards, and that happens only when Update succeeds.
                UpdateDataSource(ds_tblChange)
                DS_tbl_SECURITY1.Merge(ds_tblChange)
                DS_tbl_SECURITY1.AcceptChanges()
            Catch ex As Exception
                AppendSB(Me.Name.ToString & ": UpdateDataset")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()
                Throw ex
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Sends the given change set through DA_tbl_SECURITY and does nothing when it is Nothing. It
    ''' neither merges nor accepts changes, so callers must do that themselves.
    ''' </summary>
    Public Sub UpdateDataSource(ByVal ChangedRows As DS_tbl_SECURITY)
        Try
            If Not ChangedRows Is Nothing Then
                If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                DA_tbl_SECURITY.Update(ChangedRows)
            End If
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": UpdateDatasource")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            Throw ex
        Finally
            ' Unlike the log saves, this always closes the connection, whatever
            ' KeepDBConnectionOpen holds.
            OleDbConnection1.Close()
        End Try
    End Sub

    Private Sub SecurityEdit_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        ' Setting SubFormLoading makes every field handler below return immediately, so controls
        ' changing during or after closing write no log entries.
        SubFormLoading = True
    End Sub

    ''' <summary>
    ''' Maps the chosen item to a digit in lblDataAdvancedLevel and a description. Changing the
    ''' label text raises lblDataAdvancedLevel_TextChanged, which writes the log entry. Any item not
    ''' listed falls back to "1" with an empty description.
    ''' </summary>
    Private Sub cboEditLevel_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboEditLevel.SelectedIndexChanged
        If Not SubFormLoading Then
            If Not NoEvents Then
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
            End If
        End If
    End Sub

    ''' <summary>
    ''' Captures the level as it stands before the user picks a new one. That value becomes the old
    ''' value in the first log entry made while the combo box has focus.
    ''' </summary>
    Private Sub cboEditLevel_GotFocus(sender As Object, e As EventArgs) Handles cboEditLevel.GotFocus
        If Not SubFormLoading Then
            If Not NoEvents Then
                SecurityCBOIndex = cboEditLevel.SelectedIndex
                SecurityOldValue2 = lblDataAdvancedLevel.Text
            End If
        End If
    End Sub

    ''' <summary>
    ''' Logs a level change as new value versus SecurityOldValue2, then advances SecurityOldValue2.
    ''' Trace: GotFocus stores "2"; choosing Level 4 logs 4 over 2 and stores "4"; choosing Level 5
    ''' next logs 5 over 4.
    ''' </summary>
    Private Sub lblDataAdvancedLevel_TextChanged(sender As Object, e As EventArgs) Handles lblDataAdvancedLevel.TextChanged
        If Not SubFormLoading Then
            If Not NoEvents Then
                If Not lblDataAdvancedLevel.Focused Then
                    ' SecurityOldValue3 is filled only while it is empty or "UNKNOWN USER". Once
                    ' it holds an alias, later alias edits do not replace it.
                    If SecurityOldValue3 = "UNKNOWN USER" Or SecurityOldValue3 = "" Then
                        If txtAlias.Text <> "" Then
                            SecurityOldValue3 = txtAlias.Text
                        Else
                            SecurityOldValue3 = "UNKNOWN USER"
                        End If
                    End If
                    SecurityNewValue = lblDataAdvancedLevel.Text
                    ' Now.ToString formats the timestamp with the current culture, so its text
                    ' layout depends on the machine's settings.
                    Call GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString,
                                              "SECURITY_LEVEL", SecurityNewValue,
                                              SecurityOldValue2, "tbl_SECURITY", SecurityOldValue3)
                    SecurityOldValue2 = SecurityNewValue
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Records the alias on entry so that Leave can tell whether it actually changed.
    ''' </summary>
    Private Sub txtAlias_Enter(sender As Object, e As EventArgs) Handles txtAlias.Enter
        If Not SubFormLoading Then
            If Not NoEvents Then
                SecurityOldValue1 = txtAlias.Text
            End If
        End If
    End Sub

    Private Sub txtAlias_Leave(sender As Object, e As EventArgs) Handles txtAlias.Leave
        If Not SubFormLoading Then
            If Not NoEvents Then
                ' This fallback runs before the unchanged check below, so SecurityOldValue3 can be
                ' filled even when no log entry is written.
                If SecurityOldValue3 = "UNKNOWN USER" Or SecurityOldValue3 = "" Then
                    If txtAlias.Text <> "" Then
                        SecurityOldValue3 = txtAlias.Text
                    Else
                        SecurityOldValue3 = "UNKNOWN USER"
                    End If
                End If
                SecurityNewValue = txtAlias.Text
                ' An unchanged alias writes no log entry. For example, entering "JDOE" and leaving
                ' it as "JDOE" returns here.
                If SecurityOldValue1 = SecurityNewValue Then Exit Sub
                Call GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString,
                                      "SECURITY_ALIAS", SecurityNewValue,
                                      SecurityOldValue1, "tbl_SECURITY", SecurityOldValue3)
            End If
        End If
    End Sub

    ''' <summary>
    ''' SecurityOldValue1 is shared with txtAlias, so it always holds the value from whichever of
    ''' the two text boxes was entered last.
    ''' </summary>
    Private Sub txtFirst_Enter(sender As Object, e As EventArgs) Handles txtFirst.Enter
        If Not SubFormLoading Then
            If Not NoEvents Then
                SecurityOldValue1 = txtFirst.Text
            End If
        End If
    End Sub

End Class
