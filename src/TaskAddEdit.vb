' A form for adding or editing one task record, held as row 0 of tbl_TASKS in DS_Tasks1 and shown
' through data-bound controls. Load opens the connection, fills the task and employee datasets,
' and then either builds a blank row for a new task or copies the stored priority, completion and
' reminder settings into the controls. While SubFormLoading is True, the field handlers ignore
' control events; once it is False they write each edit straight into row 0. Apply calls
' SaveDBChanges, which runs NoNulls to fill empty columns and then sends only the changed rows to
' the database, retrying while the database reports a lock.
Public Partial Class TaskAddEdit

#Region "Load"
    Private Sub TaskAddEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Bound controls raise change events as the lists are filled, so the flag is set first to
        ' keep the field handlers from writing half-loaded values back into row 0.
        SubFormLoading = True
        OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, gvUseArchive)
        OleDbSelectCommand1.Parameters.Clear()
        ' Add mode selects by TASK_TYPE. NewCharge later clears whatever rows come back, so only
        ' the table is kept. Edit mode selects the single task whose ID is ApptTaskID.
        If AddTask Then
            'New
            OleDbSelectCommand1.CommandText = "SELECT " & FieldList_tbl_TASKS() & " WHERE TASK_TYPE = ?"
            OleDbSelectCommand1.Parameters.Add("TASK_TYPE", System.Data.OleDb.OleDbType.VarWChar, 20).Value = If(TaskType, "")
        Else
            OleDbSelectCommand1.CommandText = "SELECT " & FieldList_tbl_TASKS() & " WHERE TASK_ID = ?"
            OleDbSelectCommand1.Parameters.Add("TASK_ID", System.Data.OleDb.OleDbType.[Integer]).Value = ApptTaskID
        End If
        Try
            OleDbConnection1.Open()
            DA_Tasks.Fill(DS_Tasks1)
            DA_Employee.Fill(DS_Employee_Info1)
            BindLists(Me)
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Load")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, , Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
            ' Edit mode has no task row to show, so the form closes.
            If Not AddTask Then
                Close()
                Exit Sub
            End If
        Finally
            OleDbConnection1.Close()
        End Try
        ' Clears the selection that binding may have set, so a new or loaded task starts with no
        ' employee picked from the list.
        cboAssignTo.SelectedIndex = -1
        If AddTask Then
            NewCharge()
            DS_Tasks1.tbl_TASKS(0).TASK_TYPE = TaskType
            If Security_Activate Then
                DS_Tasks1.tbl_TASKS(0).TASK_CREATED_BY = Security_Alias
            Else
                DS_Tasks1.tbl_TASKS(0).TASK_CREATED_BY = "Administrator"
            End If
            lblCreatedBy.Text = "Created by " & DS_Tasks1.tbl_TASKS(0).TASK_CREATED_BY
        Else
            ' From here on, edit mode depends on the query having returned a row at index 0.
            cboPriority.Text = DS_Tasks1.tbl_TASKS(0).TASK_PRIORITY
            Dim tskc As Boolean
            If DS_Tasks1.tbl_TASKS(0).TASK_COMPLETE Then
                tskc = True
            ElseIf Not DS_Tasks1.tbl_TASKS(0).TASK_COMPLETE Then
                tskc = False
            Else
                tskc = False
            End If
            chkComplete.Checked = tskc
            dtpEnd.Value = DS_Tasks1.tbl_TASKS(0).TASK_END_TIME
            dtpStart.Value = DS_Tasks1.tbl_TASKS(0).TASK_START_TIME
            If DS_Tasks1.tbl_TASKS(0).TASK_REMINDER Then
                chkReminder.Checked = True
                cboReminder.Enabled = True
                ' The stored reminder is turned back into a list position from its minute offset
                ' to the start time. An offset that is not in the table gives -1, which leaves the
                ' list blank.
                cboReminder.SelectedIndex = LoadRemindTime(DS_Tasks1.tbl_TASKS(0).TASK_REMINDER_TIME, DS_Tasks1.tbl_TASKS(0).TASK_START_TIME)
            End If
        End If
        SubFormLoading = False
    End Sub

    Private Sub NewCharge()
        Try
            DS_Tasks1.tbl_TASKS.Clear()
            ' Leaves exactly one row, with empty strings, False flags, #1/1/1901# dates and a
            ' priority of 4. Later code always edits index 0 and treats #1/1/1901# as "no
            ' reminder".
            DS_Tasks1.tbl_TASKS.Addtbl_TASKSRow("", False, "", "", #1/1/1901#, "", 4, False, #1/1/1901#, #1/1/1901#, "", "")
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": NewCharge")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, , Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
    End Sub
#End Region

#Region "Functions"
    ''' <summary>
    ''' Runs just before saving. It puts placeholder text into required columns that are still empty
    ''' and copies the date, completion and reminder controls into row 0. NoEvents is saved and
    ''' restored, so a caller that already had it set keeps that setting.
    ''' </summary>
    Private Sub NoNulls()
        Dim OldNoEvents As Boolean = NoEvents
        NoEvents = True
        If DS_Tasks1.tbl_TASKS(0).TASK_CREATED_BY = "" Then
            DS_Tasks1.tbl_TASKS(0).TASK_CREATED_BY = "Administrator"
        End If
        ' Both dates are parsed from the control's displayed text, so anything finer than the
        ' display format is dropped.
        DS_Tasks1.tbl_TASKS(0).TASK_END_TIME = CDate(dtpEnd.Text)
        If DS_Tasks1.tbl_TASKS(0).TASK_PRIORITY = 0 Then
            DS_Tasks1.tbl_TASKS(0).TASK_PRIORITY = CInt("4")
        End If
        DS_Tasks1.tbl_TASKS(0).TASK_START_TIME = CDate(dtpStart.Text)
        If DS_Tasks1.tbl_TASKS(0).TASK_ASSIGNED_TO = "" Then
            DS_Tasks1.tbl_TASKS(0).TASK_ASSIGNED_TO = "Unassigned"
        End If
        If DS_Tasks1.tbl_TASKS(0).TASK_DESCRIPTION = "" Then
            DS_Tasks1.tbl_TASKS(0).TASK_DESCRIPTION = "No Description"
        End If
        If DS_Tasks1.tbl_TASKS(0).TASK_LOCATION = "" Then
            DS_Tasks1.tbl_TASKS(0).TASK_LOCATION = "None"
        End If
        If DS_Tasks1.tbl_TASKS(0).TASK_SUBJECT = "" Then
            DS_Tasks1.tbl_TASKS(0).TASK_SUBJECT = "No Subject"
        End If
        If chkComplete.Checked Then
            DS_Tasks1.tbl_TASKS(0).TASK_COMPLETE = True
        Else
            DS_Tasks1.tbl_TASKS(0).TASK_COMPLETE = False
        End If
        If chkReminder.Checked Then
            ' The reminder is the start time plus a negative offset. For example, a start of 10:00
            ' with "1 Hour Prior" gives -60 minutes, so the reminder is 09:00. Formatting and
            ' re-parsing with "MM/dd/yyyy HH:mm" drops seconds and anything smaller.
            DS_Tasks1.tbl_TASKS(0).TASK_REMINDER_TIME = Date.ParseExact(Format(DateAdd(DateInterval.Minute, RemindMeTime(cboReminder.Text), dtpStart.Value), "MM/dd/yyyy HH:mm"), "MM/dd/yyyy HH:mm", Nothing)
            DS_Tasks1.tbl_TASKS(0).TASK_REMINDER = True
        Else
            DS_Tasks1.tbl_TASKS(0).TASK_REMINDER_TIME = #1/1/1901#
            DS_Tasks1.tbl_TASKS(0).TASK_REMINDER = False
        End If
        NoEvents = OldNoEvents
    End Sub

    ''' <summary>
    ''' Checks that typed text matches a list entry by stepping the selection from index 0 until the
    ''' combo text equals TypedValue or j reaches the item count. With three items and a match at
    ''' index 1, it checks index 0, moves to index 1 with j = 2, and stops. With no match it stops
    ''' on the last item with j = 3, and the check below then clears the entry.
    ''' </summary>
    Private Sub ComboSelect(ByVal TypedValue As String)
        Dim j As Integer = 1
        If cboAssignTo.Items.Count > 0 Then
            cboAssignTo.SelectedIndex = 0
            Do While Not (cboAssignTo.Text = TypedValue Or j = cboAssignTo.Items.Count)
                cboAssignTo.SelectedIndex += 1
                j += 1
            Loop
        End If
        j = 1
        ' When nothing matches (or the list is empty), the combo and TASK_ASSIGNED_TO are
        ' cleared, so NoNulls later stores "Unassigned".
        If cboAssignTo.Items.Count = 0 OrElse cboAssignTo.Text <> TypedValue Then
            cboAssignTo.SelectedIndex = -1
            cboAssignTo.Text = ""
            DS_Tasks1.tbl_TASKS(0).TASK_ASSIGNED_TO = ""
        End If
    End Sub

    ''' <summary>
    ''' Maps a reminder label to a minute offset before the start time. Any label not listed,
    ''' including an empty one, falls back to -15.
    ''' </summary>
    Private Function RemindMeTime(ByVal ReminderSelection As String) As Double
        Dim temp As Double
        Select Case ReminderSelection
            Case "5 Minutes Prior"
                temp = -5
            Case "15 Minutes Prior"
                temp = -15
            Case "30 Minutes Prior"
                temp = -30
            Case "45 Minutes Prior"
                temp = -45
            Case "1 Hour Prior"
                temp = -60
            Case "2 Hours Prior"
                temp = -120
            Case "3 Hours Prior"
                temp = -180
            Case "4 Hours Prior"
                temp = -240
            Case "8 Hours Prior"
                temp = -480
            Case "12 Hours Prior"
                temp = -720
            Case "1 Day Prior"
                temp = -1440
            Case "2 Days Prior"
                temp = -2880
            Case "3 Days Prior"
                temp = -4320
            Case "4 Days Prior"
                temp = -5760
            Case "5 Days Prior"
                temp = -7200
            Case "6 Days Prior"
                temp = -8640
            Case "1 Week Prior"
                temp = -10080
            Case Else
                temp = -15
        End Select
        Return temp
    End Function

    ''' <summary>
    ''' The inverse of RemindMeTime. It returns list positions 0 to 16 in the same order as the
    ''' labels handled there. For example, a reminder 120 minutes before the start gives -120, which
    ''' returns 5.
    ''' </summary>
    Private Function LoadRemindTime(ByVal MyRemindTime As Date, ByVal MyStartTime As Date) As Integer
        Dim temp As Long = DateDiff(DateInterval.Minute, MyStartTime, MyRemindTime, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)
        Select Case CInt(temp)
            Case -5
                Return 0
            Case -15
                Return 1
            Case -30
                Return 2
            Case -45
                Return 3
            Case -60
                Return 4
            Case -120
                Return 5
            Case -180
                Return 6
            Case -240
                Return 7
            Case -480
                Return 8
            Case -720
                Return 9
            Case -1440
                Return 10
            Case -2880
                Return 11
            Case -4320
                Return 12
            Case -5760
                Return 13
            Case -7200
                Return 14
            Case -8640
                Return 15
            Case -10080
                Return 16
            Case Else
                Return -1
        End Select
    End Function
#End Region

#Region "Form Control"
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        ' Throws away any pending edit in the bound row before closing, so nothing half-typed is
        ' kept in the dataset.
        Me.BindingContext(DS_Tasks1, "tbl_TASKS").CancelCurrentEdit()
        Close()
    End Sub

    ''' <summary>
    ''' Retries the save while DBException classifies the error as a lock. After five failed
    ''' attempts in a row it asks the user. "Yes" resets the count for another five tries. "No"
    ''' stops, and the form stays open. Any other error is logged, rethrown to the outer handler and
    ''' shown. That also leaves the form open, because DBLockedProceed is False.
    ''' </summary>
    Private Sub btnApply_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnApply.Click
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            Do While DBLocked
                Try
                    SaveDBChanges()
                    If DBLockedRetry > 0 Then
                        AppendSB("Lock Resolved, Access Success")
                    End If
                    DBLocked = False
                Catch ex As Exception
                    If DBException(ex.Message.ToString) Then
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            If MsgBox("Database is still locked, do you wish to wait?", vbYesNo, "TowAdmin Database Locked") = MsgBoxResult.No Then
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
                            AppendSB("Database is Locked, Retry " & CStr(DBLockedRetry + 1) & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            ' Waits while DBLockedPause is True, then sets it again for the next
                            ' retry.
                            Do While DBLockedPause
                            Loop
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Me.Name.ToString & ": Apply (1)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw ex
                    End If
                End Try
            Loop
            ' The shared lock flags are put back to the values a new save starts from.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Apply (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, , Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        If DBLockedProceed Then
            Close()
        End If
    End Sub

    Private Sub SaveDBChanges()
        ' The order matters here. NoNulls and EndCurrentEdit must run before GetChanges, or the
        ' values in the controls and the placeholder defaults would be missing from the change
        ' set.
        NoNulls()
        Me.BindingContext(DS_Tasks1, "tbl_TASKS").EndCurrentEdit()
        Dim myChanges As New DS_Tasks
        ' GetChanges returns Nothing when nothing was edited, so an unchanged task skips the
        ' database entirely.
        myChanges = CType(DS_Tasks1.GetChanges, DS_Tasks)
        If Not myChanges Is Nothing Then
            Try
                OleDbConnection1.Open()
                DA_Tasks.Update(myChanges)
                ' The saved copy is merged back so any values the adapter wrote into it reach the
                ' bound dataset. AcceptChanges then marks the row unchanged.
                DS_Tasks1.Merge(myChanges)
                DS_Tasks1.AcceptChanges()
            Catch ex As Exception
                AppendSB(Me.Name.ToString & ": SaveDBChanges")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()
                ' The exception is rethrown so the retry loop in btnApply can decide whether it
                ' was a lock.
                Throw ex
            Finally
                OleDbConnection1.Close()
            End Try
        End If
    End Sub 'SaveDBChanges

    Private Sub TaskAdd_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Closed
        ' Setting the flag stops the field handlers from writing into row 0 while the form closes.
        SubFormLoading = True
    End Sub
#End Region

#Region "Field Updates"
    Private Sub cboPriority_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboPriority.TextChanged
        ' An empty or non-numeric entry leaves the stored priority unchanged.
        If SubFormLoading = False Then
            ' Empty or non-numeric text leaves the priority as it was.
            Dim NewPriority As Integer
            If Integer.TryParse(cboPriority.Text, NewPriority) Then
                DS_Tasks1.tbl_TASKS(0).TASK_PRIORITY = NewPriority
            End If
        End If
    End Sub

    Private Sub DatalblEmployeeName_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DatalblEmployeeName.TextChanged
        If SubFormLoading = False Then
            ' The employee name shown by the bound label becomes the assignee, and it is mirrored
            ' into the assign-to text box.
            DS_Tasks1.tbl_TASKS(0).TASK_ASSIGNED_TO = DatalblEmployeeName.Text
            DatatxtAssignTo.Text = DatalblEmployeeName.Text
        End If
    End Sub

    Private Sub cboAssignTo_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboAssignTo.SelectionChangeCommitted
        If SubFormLoading = False Then
            ' A committed list pick fills the assignee only when none is set yet. Later changes
            ' arrive through DatalblEmployeeName_TextChanged.
            If DS_Tasks1.tbl_TASKS(0).TASK_ASSIGNED_TO = "" Then
                DS_Tasks1.tbl_TASKS(0).TASK_ASSIGNED_TO = DatalblEmployeeName.Text
                DatatxtAssignTo.Text = DatalblEmployeeName.Text
            End If
        End If
    End Sub

    Private Sub cboAssignTo_Leave(sender As Object, e As EventArgs) Handles cboAssignTo.Leave
        If SubFormLoading = False Then
            ' Text typed into the combo is checked against the list when focus leaves, so only an
            ' existing entry stays assigned.
            ComboSelect(cboAssignTo.Text)
        End If
    End Sub

    Private Sub dtpEnd_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtpEnd.TextChanged
        If SubFormLoading = False Then
            ' Each date edit is stored as soon as it is made. NoNulls copies it again at save
            ' time.
            DS_Tasks1.tbl_TASKS(0).TASK_END_TIME = CDate(dtpEnd.Text)
        End If
    End Sub

    Private Sub dtpStart_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtpStart.TextChanged
        If SubFormLoading = False Then
            DS_Tasks1.tbl_TASKS(0).TASK_START_TIME = CDate(dtpStart.Text)
        End If
    End Sub

    Private Sub chkReminder_CheckedChanged(sender As Object, e As EventArgs) Handles chkReminder.CheckedChanged
        If Not SubFormLoading Then
            If chkReminder.Checked Then
                ' The interval list is usable only while a reminder is on. At save time NoNulls
                ' reads the checkbox, not this enabled state.
                cboReminder.Enabled = True
            Else
                cboReminder.Enabled = False
            End If
        End If
    End Sub
#End Region
End Class
