' Handlers on the main form's calendar area list the appointments or tasks on the day picked in
' RESCALcalCalendar, and open the add, edit and delete dialogs for them. Each link handler builds
' a SELECT that matches a yyyymmdd key in the SQL dialect chosen by SQL_DatabaseType. It then
' fills the shared DS_Tasks1 dataset through DA_Tasks inside a loop that retries while the
' database reports a lock, and copies the rows into a list view. The button handlers pass their
' intent to the dialogs through shared fields (TaskType, AddTask, ApptTaskID) and set TimerBypass
' around each modal dialog. After the dialog closes they refresh the list with FillApptView or
' FillTaskView.
Imports System.Data.OleDb 'Works For Access
Imports System.Data.SqlClient 'SQL

Partial Public Class MainWindow
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

#End Region

    Private Sub RESCALlnkAppointments_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles RESCALlnkAppointments.LinkClicked
        ' DatePart returns numbers that are stored here as strings. The "< 10" tests below compare
        ' them as numbers, and the "0" prefix pads them to two characters. For example, 5 March
        ' 2024 becomes "2024", "03" and "05", giving the key "20240305".
        Dim ApptDay As String = DatePart(DateInterval.Day, RESCALcalCalendar.SelectionStart)
        Dim ApptMonth As String = DatePart(DateInterval.Month, RESCALcalCalendar.SelectionStart)
        Dim ApptYear As String = DatePart(DateInterval.Year, RESCALcalCalendar.SelectionStart)

        If ApptDay < 10 Then
            ApptDay = "0" & ApptDay
        End If
        If ApptMonth < 10 Then
            ApptMonth = "0" & ApptMonth
        End If

        'Fields: TASK_TYPE = 'APPT', TASK_START_TIME
        Select Case SQL_DatabaseType
            ' The Access branch turns TASK_START_TIME into the same yyyymmdd text. FORMAT with
            ' '000#' gives a four-digit year and '0#' a two-digit month and day, and & joins them.
            ' Case Else repeats this branch, so any database type other than "SQL" gets Access
            ' syntax.
            Case "MDE"
                ApptSQL = "SELECT " & FieldList_tbl_TASKS() & " WHERE (TASK_TYPE = 'APPT') AND " & _
                          "(FORMAT(YEAR(TASK_START_TIME), '000#') & FORMAT(MONTH(TASK_START_TIME), '0#') & FORMAT(DAY(TASK_START_TIME), '0#')) = '" & _
                          ApptYear & ApptMonth & ApptDay & "'"
            Case "SQL"
                ' In SQL Server, CONVERT style 112 produces yyyymmdd (for example 20240305), so
                ' the comparison matches the padded key built above.
                ApptSQL = "SELECT " & FieldList_tbl_TASKS() & " WHERE (TASK_TYPE = 'APPT') AND (CONVERT(VARCHAR, TASK_START_TIME, 112)) = '" & _
                          ApptYear & ApptMonth & ApptDay & "'"
            Case Else
                ApptSQL = "SELECT " & FieldList_tbl_TASKS() & " WHERE (TASK_TYPE = 'APPT') AND " & _
                          "(FORMAT(YEAR(TASK_START_TIME), '000#') & FORMAT(MONTH(TASK_START_TIME), '0#') & FORMAT(DAY(TASK_START_TIME), '0#')) = '" & _
                          ApptYear & ApptMonth & ApptDay & "'"
        End Select

        ' The outer Try catches the non-lock error rethrown inside the loop and reports it to the
        ' user instead of letting it escape the click handler.
        Try
            ' The lock flags are re-armed before the first attempt. The loop ends only on a
            ' successful fill, on the user declining to wait, or on a rethrown error.
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            Do While DBLocked = True
                Try
                    ' The command text is replaced and the dataset cleared on every attempt. This
                    ' keeps rows from a previous date, or from a failed attempt, out of the
                    ' result.
                    OleDbSelectCommand17.CommandText = ApptSQL
                    DS_Tasks1.Clear()
                    ' The connection is opened only if it is closed. The Finally block closes it
                    ' after each attempt, so every retry starts from a closed connection.
                    If oConnTowAdmin.State = ConnectionState.Closed Then
                        oConnTowAdmin.Open()
                    End If
                    DA_Tasks.Fill(DS_Tasks1)
                    ' A retry count above zero means an earlier pass hit a lock, so success is
                    ' reported as the lock clearing.
                    If DBLockedRetry > 0 Then
                        AppendSB("Lock Resolved, Access Success")
                    End If
                    DBLocked = False
                Catch DBException As Exception
                    ' The shared DBException check classifies the message. True sends the error
                    ' down the lock-retry path, and anything else is treated as a real failure.
                    If TowAdminGlobal.DBException(DBException.Message.ToString) = True Then
                        ' After five lock retries the user is asked whether to keep waiting. Yes
                        ' resets the counter to 0, which allows five more retries before the next
                        ' prompt. No clears DBLocked and DBLockedProceed, which ends the loop and
                        ' skips filling the list.
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ' ProcessingPause is held True only while the message box is up.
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
                        ' After a No, DBLockedProceed is False, so no retry is counted. After a
                        ' Yes the counter was just reset, so the status shows "Retry 1 of 5".
                        If DBLockedProceed = True Then
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            DBLockedRetry = DBLockedRetry + 1
                            ' This method never sets DBLockedPause to False, so the wait ends only
                            ' when something else clears it. It is set back to True afterward so
                            ' the next retry waits again.
                            Do While DBLockedPause = True
                                'Do Nothing While Paused
                            Loop
                            DBLockedPause = True
                        End If
                    Else
                        ' A non-lock error is logged with the "(1)" tag and the flags are set so
                        ' the list is not filled. The exception is then rethrown to the outer
                        ' Catch.
                        AppendSB(Me.Name.ToString & ": RESCAL Appointments (1)")
                        AppendSB("Message: " & DBException.Message)
                        AppendSB("Stack: " & DBException.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw DBException
                    End If
                Finally
                    ' The connection closes after every attempt, whether it succeeded, hit a lock
                    ' or was rethrown.
                    oConnTowAdmin.Close()
                End Try
            Loop
            ' The lock flags are restored to their armed values for the next database call that
            ' shares them.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch DBException As Exception
            ' The "(2)" tag marks the outer handler in the log. ProcessingPause and SplashPause
            ' stay True while the error box is shown.
            AppendSB(Me.Name.ToString & ": RESCAL Appointments (2)")
            AppendSB("Message: " & DBException.Message)
            AppendSB("Stack: " & DBException.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine & DBException.Message & vbNewLine & DBException.StackTrace, vbOKOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try

        ' DBLockedProceed is False after the user declines to wait or after any non-lock error. In
        ' that case the list view keeps its previous contents.
        If DBLockedProceed = True Then
            Dim X As Integer = 0
            ' The row count comes from the binding context's view of tbl_TASKS in DS_Tasks1, which
            ' is the table that was just filled.
            Dim Y As Integer = Me.BindingContext.Item(DS_Tasks1, "tbl_TASKS").Count()
            ' The list is cleared first so that Items(X) below refers to the item just added for
            ' row X.
            RESCALlvwAppt.Items.Clear()
            Do While X < Y
                ' Each row becomes one item whose text is TASK_ID, which the edit and delete
                ' buttons later read back. The sub-items follow in column order: start, end,
                ' priority, assigned to, subject, location, description, created by.
                RESCALlvwAppt.Items.Add(DS_Tasks1.tbl_TASKS(X).TASK_ID)
                RESCALlvwAppt.Items(X).SubItems.Add(DS_Tasks1.tbl_TASKS(X).TASK_START_TIME)
                RESCALlvwAppt.Items(X).SubItems.Add(DS_Tasks1.tbl_TASKS(X).TASK_END_TIME)
                RESCALlvwAppt.Items(X).SubItems.Add(DS_Tasks1.tbl_TASKS(X).TASK_PRIORITY)
                RESCALlvwAppt.Items(X).SubItems.Add(DS_Tasks1.tbl_TASKS(X).TASK_ASSIGNED_TO)
                RESCALlvwAppt.Items(X).SubItems.Add(DS_Tasks1.tbl_TASKS(X).TASK_SUBJECT)
                RESCALlvwAppt.Items(X).SubItems.Add(DS_Tasks1.tbl_TASKS(X).TASK_LOCATION)
                RESCALlvwAppt.Items(X).SubItems.Add(DS_Tasks1.tbl_TASKS(X).TASK_DESCRIPTION)
                RESCALlvwAppt.Items(X).SubItems.Add(DS_Tasks1.tbl_TASKS(X).TASK_CREATED_BY)

                X = X + 1
            Loop

        Else

        End If

        ' Switches the tab control to the appointments page so the refreshed list is visible.
        TasksApptTab.SelectedIndex = TPAppointments.TabIndex
    End Sub

    ''' <summary>
    ''' Works like the appointments link but matches TASK_TYPE 'TASK' against TASK_END_TIME instead
    ''' of the start time. It fills RESCALlvwTask, uses "RESCAL Tasks" in its log tags and shares
    ''' the same lock fields and retry behaviour.
    ''' </summary>
    Private Sub RESCALlnkTasks_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles RESCALlnkTasks.LinkClicked
        Dim TaskDay As String = DatePart(DateInterval.Day, RESCALcalCalendar.SelectionStart)
        Dim TaskMonth As String = DatePart(DateInterval.Month, RESCALcalCalendar.SelectionStart)
        Dim TaskYear As String = DatePart(DateInterval.Year, RESCALcalCalendar.SelectionStart)

        ' Pads the day and month the same way, so 9 becomes "09" and the key is always eight
        ' characters for four-digit years.
        If TaskDay < 10 Then
            TaskDay = "0" & TaskDay
        End If
        If TaskMonth < 10 Then
            TaskMonth = "0" & TaskMonth
        End If

        'Fields: TASK_TYPE = 'TASK', TASK_END_TIME
        Select Case SQL_DatabaseType
            Case "MDE"
                TaskSQL = "SELECT " & FieldList_tbl_TASKS() & " WHERE (TASK_TYPE = 'TASK') AND " & _
                          "(FORMAT(YEAR(TASK_END_TIME), '000#') & FORMAT(MONTH(TASK_END_TIME), '0#') & FORMAT(DAY(TASK_END_TIME), '0#')) = '" & _
                          TaskYear & TaskMonth & TaskDay & "'"
            Case "SQL"
                ' CONVERT style 112 on TASK_END_TIME lists each task by the day it ends.
                TaskSQL = "SELECT " & FieldList_tbl_TASKS() & " WHERE (TASK_TYPE = 'TASK') AND (CONVERT(VARCHAR, TASK_END_TIME, 112)) = '" & _
                          TaskYear & TaskMonth & TaskDay & "'"
            Case Else
                TaskSQL = "SELECT " & FieldList_tbl_TASKS() & " WHERE (TASK_TYPE = 'TASK') AND " & _
                          "(FORMAT(YEAR(TASK_END_TIME), '000#') & FORMAT(MONTH(TASK_END_TIME), '0#') & FORMAT(DAY(TASK_END_TIME), '0#')) = '" & _
                          TaskYear & TaskMonth & TaskDay & "'"
        End Select

        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            ' This is the same lock-retry loop as for appointments. Five lock retries prompt the
            ' user, and a non-lock error is rethrown to the outer Catch.
            Do While DBLocked = True
                Try
                    OleDbSelectCommand17.CommandText = TaskSQL
                    DS_Tasks1.Clear()
                    If oConnTowAdmin.State = ConnectionState.Closed Then
                        oConnTowAdmin.Open()
                    End If
                    DA_Tasks.Fill(DS_Tasks1)
                    If DBLockedRetry > 0 Then
                        AppendSB("Lock Resolved, Access Success")
                    End If
                    DBLocked = False
                Catch DBException As Exception
                    If TowAdminGlobal.DBException(DBException.Message.ToString) = True Then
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
                            Do While DBLockedPause = True
                                'Do Nothing While Paused
                            Loop
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Me.Name.ToString & ": RESCAL Tasks (1)")
                        AppendSB("Message: " & DBException.Message)
                        AppendSB("Stack: " & DBException.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw DBException
                    End If
                Finally
                    oConnTowAdmin.Close()
                End Try
            Loop
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch DBException As Exception
            AppendSB(Me.Name.ToString & ": RESCAL Tasks (2)")
            AppendSB("Message: " & DBException.Message)
            AppendSB("Stack: " & DBException.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine & DBException.Message & vbNewLine & DBException.StackTrace, vbOKOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try

        ' The task list is rebuilt only when the fill was not abandoned, with the same column
        ' order as the appointment list.
        If DBLockedProceed = True Then
            Dim X As Integer = 0
            Dim Y As Integer = Me.BindingContext.Item(DS_Tasks1, "tbl_TASKS").Count()
            RESCALlvwTask.Items.Clear()
            Do While X < Y
                RESCALlvwTask.Items.Add(DS_Tasks1.tbl_TASKS(X).TASK_ID)
                RESCALlvwTask.Items(X).SubItems.Add(DS_Tasks1.tbl_TASKS(X).TASK_START_TIME)
                RESCALlvwTask.Items(X).SubItems.Add(DS_Tasks1.tbl_TASKS(X).TASK_END_TIME)
                RESCALlvwTask.Items(X).SubItems.Add(DS_Tasks1.tbl_TASKS(X).TASK_PRIORITY)
                RESCALlvwTask.Items(X).SubItems.Add(DS_Tasks1.tbl_TASKS(X).TASK_ASSIGNED_TO)
                RESCALlvwTask.Items(X).SubItems.Add(DS_Tasks1.tbl_TASKS(X).TASK_SUBJECT)
                RESCALlvwTask.Items(X).SubItems.Add(DS_Tasks1.tbl_TASKS(X).TASK_LOCATION)
                RESCALlvwTask.Items(X).SubItems.Add(DS_Tasks1.tbl_TASKS(X).TASK_DESCRIPTION)
                RESCALlvwTask.Items(X).SubItems.Add(DS_Tasks1.tbl_TASKS(X).TASK_CREATED_BY)

                X = X + 1
            Loop

        Else

        End If

        ' Switches the tab control to the tasks page.
        TasksApptTab.SelectedIndex = TPTasks.TabIndex
    End Sub

    Private Sub RESCALlnkEmployees_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles RESCALlnkEmployees.LinkClicked

    End Sub

    ''' <summary>
    ''' The shared fields are set before the dialog opens and carry the add mode and task type into
    ''' it. TimerBypass is True only while the modal dialog is up. Using disposes the dialog after
    ''' it closes, and FillApptView then refreshes the list.
    ''' </summary>
    Private Sub RESCALbtnAddAppt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RESCALbtnAddAppt.Click
        TaskType = "APPT"
        AddTask = True
        TimerBypass = True
        Using newTask As New TaskAddEdit
            newTask.ShowDialog(Me)
        End Using
        TimerBypass = False
        FillApptView()
    End Sub

    ''' <summary>
    ''' At least one row must be selected. The first selected item's text is the TASK_ID placed
    ''' there when the list was filled, and it is passed on through ApptTaskID. TaskType is not set
    ''' on this path.
    ''' </summary>
    Private Sub RESCALbtnEditAppt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RESCALbtnEditAppt.Click
        If RESCALlvwAppt.SelectedItems.Count < 1 Then
            MsgBox("Please select an appointment to edit.", vbOKOnly, "No Appointment Selected")
        Else
            ApptTaskID = RESCALlvwAppt.SelectedItems.Item(0).Text
            AddTask = False
            TimerBypass = True
            Using newTask As New TaskAddEdit
                newTask.ShowDialog(Me)
            End Using
            TimerBypass = False
            FillApptView()
        End If
    End Sub

    ''' <summary>
    ''' This path also takes the id from the first selected row. The delete dialog is shown with
    ''' TimerBypass set, and the appointment list is refreshed afterward whatever the dialog's
    ''' outcome.
    ''' </summary>
    Private Sub RESCALbtnDeleteAppt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RESCALbtnDeleteAppt.Click
        If RESCALlvwAppt.SelectedItems.Count < 1 Then
            MsgBox("Please select an appointment to delete.", vbOKOnly, "No Appointment Selected")
        Else
            ApptTaskID = RESCALlvwAppt.SelectedItems.Item(0).Text
            TimerBypass = True
            Using newTaskDelete As New TaskDelete
                newTaskDelete.ShowDialog(Me)
            End Using
            TimerBypass = False
            FillApptView()
        End If
    End Sub

    ''' <summary>
    ''' This mirrors the appointment add, but with TaskType "TASK" and a refresh of the task list
    ''' through FillTaskView.
    ''' </summary>
    Private Sub RESCALbtnAddTask_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RESCALbtnAddTask.Click
        TaskType = "TASK"
        AddTask = True
        TimerBypass = True
        Using newTask As New TaskAddEdit
            newTask.ShowDialog(Me)
        End Using
        TimerBypass = False
        FillTaskView()
    End Sub

    ''' <summary>
    ''' Edits the first selected task by its TASK_ID with AddTask False, then reloads the task list.
    ''' </summary>
    Private Sub RESCALbtnEditTask_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RESCALbtnEditTask.Click
        If RESCALlvwTask.SelectedItems.Count < 1 Then
            MsgBox("Please select a task to edit.", vbOKOnly, "No Task Selected")
        Else
            ApptTaskID = RESCALlvwTask.SelectedItems.Item(0).Text
            AddTask = False
            TimerBypass = True
            Using newApptEdit As New TaskAddEdit
                newApptEdit.ShowDialog(Me)
            End Using
            TimerBypass = False
            FillTaskView()
        End If
    End Sub

    ''' <summary>
    ''' Deletes through the same TaskDelete dialog used for appointments, keyed by the selected
    ''' task's TASK_ID, then reloads the task list.
    ''' </summary>
    Private Sub RESCALbtnDeleteTask_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RESCALbtnDeleteTask.Click
        If RESCALlvwTask.SelectedItems.Count < 1 Then
            MsgBox("Please select a task to delete.", vbOKOnly, "No Task Selected")
        Else
            ApptTaskID = RESCALlvwTask.SelectedItems.Item(0).Text
            TimerBypass = True
            Using newTaskDelete As New TaskDelete
                newTaskDelete.ShowDialog(Me)
            End Using
            TimerBypass = False
            FillTaskView()
        End If

    End Sub
End Class
