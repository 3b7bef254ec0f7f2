Imports System
Imports System.Threading
Imports System.Data.OleDb
Imports Microsoft.VisualBasic.FileIO
Imports VB = Microsoft.VisualBasic
Imports System.ComponentModel
Imports Telerik.Windows.Documents.Fixed.FormatProviders.Pdf
Imports Telerik.Windows.Documents.Fixed.Model
Imports Telerik.Windows.Documents.Core
Imports Telerik.Windows.Documents.Fixed.Model.Editing.Flow
Imports Telerik.Windows.Documents.Fixed.Model.ColorSpaces
Imports Telerik.Windows.Documents.Fixed.Model.Fonts
Imports Telerik.Windows.Documents.Fixed.Model.Graphics
Imports Telerik.Windows.Documents.Fixed.Model.Text

Partial Public Class MainWindow
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

#End Region

' ====== Appt/Task Buttons =====================================================================================
' ====== 10/17/2017 = New Element ==============================================================================

    ' ====== 10/10/2017 = New Code Added ===========================================================================

    Private Sub RESCALbtnFilterAppt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RESCALbtnFilterAppt.Click
        ' The mapped name is compared with "DEFAULT FILTER", "" and "-". Each of these gives the
        ' plain open or closed list with no text match. Any other result is placed into the SQL as
        ' the column name.
        Dim AgeField As String = GetSQLFieldNameTASK(RESCALcboFilterAppt.Text)
        ' Single quotes are doubled so the text stays inside the quoted LIKE value; O'Neil becomes
        ' O''Neil. The value is wrapped in % on both sides, so it matches anywhere in the field.
        Dim AgeValue As String = RESCALtxtFilterAppt.Text.Replace("'", "''")
        ' Rebuild the Filter SQL:
        If AgeField = "DEFAULT FILTER" Then
            ' Do we want to build a Closed or Active Task/Appt List:
            If RESCALchkFilterAppt.Checked Then
                ' Build Closed Filter List
                ApptSQL = "SELECT " & FieldList_tbl_TASKS() & " WHERE (TASK_COMPLETE = -1) AND TASK_TYPE = 'APPT' ORDER BY TASK_START_TIME ASC"
            Else
                ' Build Open/Active Filter List
                ApptSQL = "SELECT " & FieldList_tbl_TASKS() & " WHERE (TASK_COMPLETE = 0) AND TASK_TYPE = 'APPT' ORDER BY TASK_START_TIME ASC"
            End If
        ElseIf (AgeField = "") Or (AgeField = "-") Then
            ' Do we want to build a Closed or Active Task/Appt List:
            If RESCALchkFilterAppt.Checked Then
                ' Build Closed Filter List
                ApptSQL = "SELECT " & FieldList_tbl_TASKS() & " WHERE (TASK_COMPLETE = -1) AND TASK_TYPE = 'APPT' ORDER BY TASK_START_TIME ASC"
            Else
                ' Build Open/Active Filter List
                ApptSQL = "SELECT " & FieldList_tbl_TASKS() & " WHERE (TASK_COMPLETE = 0) AND TASK_TYPE = 'APPT' ORDER BY TASK_START_TIME ASC"
            End If
        Else
            ' Do we want to build a Closed or Active Task/Appt List:
            If RESCALchkFilterAppt.Checked Then
                ' Build Closed Filter List
                ApptSQL = "SELECT " & FieldList_tbl_TASKS() & " WHERE (TASK_TYPE = 'APPT') AND (" & AgeField & " LIKE '%" & AgeValue & "%') ORDER BY TASK_START_TIME ASC"
            Else
                ' Build Open/Active Filter List
                ApptSQL = "SELECT " & FieldList_tbl_TASKS() & " WHERE (TASK_COMPLETE = 0) AND (TASK_TYPE = 'APPT') AND (" & AgeField & " LIKE '%" & AgeValue & "%') ORDER BY TASK_START_TIME ASC"
            End If
        End If
        ' Fill the IncidentView List:
        Try
            ' ====== SetDBLockStatus=1, Attempting ADO DB Access... ================================================
            ' 0 = Unk/Free, 1 = In Use, 2 = Access Denied/Access Success, 3 = Fail, 4=NotAvailable
            ' ======================================================================================================
            ' Set Retry / Proceed / Locked:
            DBLockedRetry = 0
            ' These are form-level flags shared with the other database routines. DBLocked True is
            ' needed to enter the loop, and DBLockedProceed records whether the fill reached the
            ' point where the list may be rebuilt.
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            Do While DBLocked
                Try
                    With OleDbSelectCommand17
                        ' The query and the DataSet clear are redone on every pass. Each retry
                        ' runs the same ApptSQL against an empty DS_Tasks1, so rows from a failed
                        ' or earlier fill are never mixed in.
                        .CommandText = ApptSQL
                        ' Clear DataSet:
                        DS_Tasks1.Clear()
                        ' Make sure we are "Open" for Business:
                        If oConnTowAdmin.State = ConnectionState.Closed Then
                            ' The connection is opened only when it is closed, so an attempt never
                            ' opens it twice.
                            oConnTowAdmin.Open()
                        End If
                        ' Use Adapter to Fill DataSet:
                        DA_Tasks.Fill(DS_Tasks1)
                        ' "Lock Resolved" is logged only if at least one lock retry came before
                        ' this success.
                        If DBLockedRetry > 0 Then
                            AppendSB("Lock Resolved, Access Success")
                        End If
                        ' This is the only way out of the loop on success. It is reached only
                        ' after Fill returns without throwing.
                        DBLocked = False
                    End With
                Catch ex As Exception
                    ' DBException decides from the message text alone whether this is a lock. Any
                    ' other error takes the Else branch: it is logged, the loop is stopped and the
                    ' error is rethrown.
                    If DBException(ex.Message.ToString) Then
                        ' The user is asked only after six failed attempts in a row. Failures 1 to
                        ' 5 each log "Retry n of 5" and raise the count to 5, so the sixth failure
                        ' reaches this prompt.
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ' ProcessingPause is held True only while the Yes/No box is up.
                            ProcessingPause = True
                            Dim Result As Integer = MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked")
                            If Result = MsgBoxResult.No Then
                                AppendSB("No")
                                ' These flags end the loop and skip the retry block below.
                                ' DBLockedProceed False also skips the list rebuild, so the list
                                ' keeps its old items.
                                DBLockedProceed = False
                                DBLocked = False
                                DBLockedFail = True
                            Else
                                AppendSB("Yes")
                            End If
                            ' The count is reset on both answers. After Yes, the user gets a new
                            ' run of five retries before being asked again; after No, the loop has
                            ' already been told to stop.
                            DBLockedRetry = 0
                            ProcessingPause = False
                        End If
                        If DBLockedProceed Then
                            ' The number shown is the count before it is raised. With a count of 0
                            ' the message reads "Retry 1 of 5".
                            AppendSB("Database is Locked, Retry " & CStr(DBLockedRetry + 1) & " of 5 in One Moment...")
                            DBLockedRetry = DBLockedRetry + 1
                            ' This loop does not sleep or yield; it ends only when other code sets
                            ' DBLockedPause to False. If the flag is already False on entry, the
                            ' retry runs at once.
                            Do While DBLockedPause
                                ' Nothing, waiting on Event Timer to set DBLockedPause to False...
                            Loop
                            ' Set the flag back so the next lock failure waits again for it to be
                            ' cleared.
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Me.Name.ToString & ": RESCAL FilterAppt (1)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        ' DBLockedProceed must be False before the rethrow. The outer Catch does
                        ' not clear it, and the list fill below depends on it.
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        ' The Finally still closes the connection before the outer Catch logs this
                        ' again and shows the error box.
                        Throw ex
                    End If
                Finally
                    ' This runs after every attempt, whether it succeeds, hits a lock or rethrows.
                    ' The connection is not held open while waiting, so the check above reopens it
                    ' on each retry.
                    oConnTowAdmin.Close()
                End Try
            Loop
            ' ====== SetDBLockStatus=0, Releasing ADO DB Access... =================================================
            ' 0 = Unk/Free, 1 = In Use, 2 = Access Denied/Access Success, 3 = Fail, 4=NotAvailable
            ' ======================================================================================================
            ' Resetting for a More Fluid Next Query:
            DBLocked = True ' So Repeat or other Queries Will prefer to wait a cycle
            DBLockedPause = True ' So Repeat or other Queries Will prefer to Force a PauseTimer cycle
            ' reset for next time
            DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": RESCAL FilterAppt (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ' Both pause flags are held True only while the error box is up, then cleared.
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        ' Analyze the Status of the Filling operation...
        If DBLockedProceed Then
            ' DO NOT CALL DB FUNCTIONS until DBLocked Status is Else... DBLocked Functions should...
            ' ...be nested in a While DBLocked / End While structure, and use a longer pause before...
            ' ...retries. It it also a good idea to Return a False or True so other events can know...
            ' ...why the DBFunction failed. This is a failsafe catch for the Bizness Logic
            Dim NumRecs As Integer = 0
            ' The row count comes from the binding manager for tbl_TASKS. With no rows loaded it
            ' is 0, and the list is left empty.
            Dim RecIDX As Integer = Me.BindingContext(DS_Tasks1, "tbl_TASKS").Count
            With RESCALlvwAppt
                ' The list is cleared first, so item index NumRecs is the same as row index
                ' NumRecs. The Items(NumRecs) calls below rely on this.
                .Items.Clear()
                Do While NumRecs < RecIDX
                    ' Subitems are added in a fixed order: start, end, priority, assigned to,
                    ' subject, location, description, created by. The list's column layout must
                    ' follow this order.
                    .Items.Add(DS_Tasks1.tbl_TASKS.Item(NumRecs).TASK_ID)
                    .Items(NumRecs).SubItems.Add(DS_Tasks1.tbl_TASKS.Item(NumRecs).TASK_START_TIME)
                    .Items(NumRecs).SubItems.Add(DS_Tasks1.tbl_TASKS.Item(NumRecs).TASK_END_TIME)
                    .Items(NumRecs).SubItems.Add(DS_Tasks1.tbl_TASKS.Item(NumRecs).TASK_PRIORITY)
                    .Items(NumRecs).SubItems.Add(DS_Tasks1.tbl_TASKS.Item(NumRecs).TASK_ASSIGNED_TO)
                    .Items(NumRecs).SubItems.Add(DS_Tasks1.tbl_TASKS.Item(NumRecs).TASK_SUBJECT)
                    .Items(NumRecs).SubItems.Add(DS_Tasks1.tbl_TASKS.Item(NumRecs).TASK_LOCATION)
                    .Items(NumRecs).SubItems.Add(DS_Tasks1.tbl_TASKS.Item(NumRecs).TASK_DESCRIPTION)
                    .Items(NumRecs).SubItems.Add(DS_Tasks1.tbl_TASKS.Item(NumRecs).TASK_CREATED_BY)
                    NumRecs = NumRecs + 1
                Loop
            End With
            ' Free-up Lock, setup for Success and with Else when Failure follows:
        End If
    End Sub

    ''' <summary>
    ''' This works the same way as the appointment filter but uses TASK_TYPE = 'TASK', writes
    ''' TaskSQL and fills RESCALlvwTask. When a field filter is used, rows are sorted by
    ''' TASK_START_TIME DESC rather than ASC.
    ''' </summary>
    Private Sub RESCALbtnFilterTask_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RESCALbtnFilterTask.Click
        Dim AgeField As String = GetSQLFieldNameTASK(RESCALcboFilterTask.Text)
        Dim AgeValue As String = RESCALtxtFilterTask.Text.Replace("'", "''")
        ' Rebuild the Filter SQL:
        If AgeField = "DEFAULT FILTER" Then
            ' Do we want to build a Closed or Active Task/Appt List:
            If RESCALchkFilterTask.Checked Then
                ' Build Closed Filter List
                TaskSQL = "SELECT " & FieldList_tbl_TASKS() & " WHERE (TASK_COMPLETE = -1) AND TASK_TYPE = 'TASK' ORDER BY TASK_START_TIME ASC"
            Else
                ' Build Open/Active Filter List
                TaskSQL = "SELECT " & FieldList_tbl_TASKS() & " WHERE (TASK_COMPLETE = 0) AND TASK_TYPE = 'TASK' ORDER BY TASK_START_TIME ASC"
            End If
        ElseIf (AgeField = "") Or (AgeField = "-") Then
            ' Do we want to build a Closed or Active Task/Appt List:
            If RESCALchkFilterTask.Checked Then
                ' Build Closed Filter List
                TaskSQL = "SELECT " & FieldList_tbl_TASKS() & " WHERE (TASK_COMPLETE = -1) AND TASK_TYPE = 'TASK' ORDER BY TASK_START_TIME ASC"
            Else
                ' Build Open/Active Filter List
                TaskSQL = "SELECT " & FieldList_tbl_TASKS() & " WHERE (TASK_COMPLETE = 0) AND TASK_TYPE = 'TASK' ORDER BY TASK_START_TIME ASC"
            End If
        Else
            ' Do we want to build a Closed or Active Task/Appt List:
            If RESCALchkFilterTask.Checked Then
                ' Build Closed Filter List
                TaskSQL = "SELECT " & FieldList_tbl_TASKS() & " WHERE (TASK_TYPE = 'TASK') AND (" & AgeField & " LIKE '%" & AgeValue & "%') ORDER BY TASK_START_TIME DESC"
            Else
                ' Build Open/Active Filter List
                TaskSQL = "SELECT " & FieldList_tbl_TASKS() & " WHERE (TASK_COMPLETE = 0) AND (TASK_TYPE = 'TASK') AND (" & AgeField & " LIKE '%" & AgeValue & "%') ORDER BY TASK_START_TIME DESC"
            End If
        End If
        ' Fill the IncidentView List:
        Try
            ' ====== SetDBLockStatus=1, Attempting ADO DB Access... ================================================
            ' 0 = Unk/Free, 1 = In Use, 2 = Access Denied/Access Success, 3 = Fail, 4=NotAvailable
            ' ======================================================================================================
            ' Set Retry / Proceed / Locked:
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            Do While DBLocked
                Try
                    With OleDbSelectCommand17
                        .CommandText = TaskSQL
                        ' Clear DataSet:
                        DS_Tasks1.Clear()
                        ' Make sure we are "Open" for Business:
                        If oConnTowAdmin.State = ConnectionState.Closed Then
                            oConnTowAdmin.Open()
                        End If
                        ' Use Adapter to Fill DataSet:
                        DA_Tasks.Fill(DS_Tasks1)
                        If DBLockedRetry > 0 Then
                            AppendSB("Lock Resolved, Access Success")
                        End If
                        DBLocked = False
                    End With
                Catch ex As Exception
                    If DBException(ex.Message.ToString) Then
                        ' After six failures in a row the user is asked whether to keep waiting;
                        ' see the appointment filter.
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            Dim Result As Integer = MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked")
                            If Result = MsgBoxResult.No Then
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
                            DBLockedRetry = DBLockedRetry + 1
                            ' This spins until DBLockedPause is set False elsewhere and does not
                            ' yield while waiting.
                            Do While DBLockedPause
                                ' Nothing, waiting on Event Timer to set DBLockedPause to False...
                            Loop
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Me.Name.ToString & ": RESCAL FilterTask (1)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        ' DBLockedProceed is cleared before the rethrow so the task list is not
                        ' rebuilt after a failure.
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw ex
                    End If
                Finally
                    ' The connection is closed after every attempt; each retry reopens it.
                    oConnTowAdmin.Close()
                End Try
            Loop
            ' ====== SetDBLockStatus=0, Releasing ADO DB Access... =================================================
            ' 0 = Unk/Free, 1 = In Use, 2 = Access Denied/Access Success, 3 = Fail, 4=NotAvailable
            ' ======================================================================================================
            ' Resetting for a More Fluid Next Query:
            DBLocked = True ' So Repeat or other Queries Will prefer to wait a cycle
            DBLockedPause = True ' So Repeat or other Queries Will prefer to Force a PauseTimer cycle
            ' reset for next time
            DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": RESCAL FilterTask (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        ' Analyze the Status of the Filling operation...
        If DBLockedProceed Then
            ' DO NOT CALL DB FUNCTIONS until DBLocked Status is Else... DBLocked Functions should...
            ' ...be nested in a While DBLocked / End While structure, and use a longer pause before...
            ' ...retries. It it also a good idea to Return a False or True so other events can know...
            ' ...why the DBFunction failed. This is a failsafe catch for the Bizness Logic
            Dim NumRecs As Integer = 0
            Dim RecIDX As Integer = Me.BindingContext(DS_Tasks1, "tbl_TASKS").Count
            With RESCALlvwTask
                ' The list is cleared so that item index and row index stay equal for the
                ' Items(NumRecs) calls.
                .Items.Clear()
                Do While NumRecs < RecIDX
                    .Items.Add(DS_Tasks1.tbl_TASKS.Item(NumRecs).TASK_ID)
                    .Items(NumRecs).SubItems.Add(DS_Tasks1.tbl_TASKS.Item(NumRecs).TASK_START_TIME)
                    .Items(NumRecs).SubItems.Add(DS_Tasks1.tbl_TASKS.Item(NumRecs).TASK_END_TIME)
                    .Items(NumRecs).SubItems.Add(DS_Tasks1.tbl_TASKS.Item(NumRecs).TASK_PRIORITY)
                    .Items(NumRecs).SubItems.Add(DS_Tasks1.tbl_TASKS.Item(NumRecs).TASK_ASSIGNED_TO)
                    .Items(NumRecs).SubItems.Add(DS_Tasks1.tbl_TASKS.Item(NumRecs).TASK_SUBJECT)
                    .Items(NumRecs).SubItems.Add(DS_Tasks1.tbl_TASKS.Item(NumRecs).TASK_LOCATION)
                    .Items(NumRecs).SubItems.Add(DS_Tasks1.tbl_TASKS.Item(NumRecs).TASK_DESCRIPTION)
                    .Items(NumRecs).SubItems.Add(DS_Tasks1.tbl_TASKS.Item(NumRecs).TASK_CREATED_BY)
                    NumRecs = NumRecs + 1
                Loop
            End With
            ' Free-up Lock, setup for Success and with Else when Failure follows:
        End If
    End Sub

#Region "FillView Routines"

    ''' <summary>
    ''' This reruns whatever ApptSQL was last built, so a refresh keeps the user's current filter.
    ''' ApptSQL must already hold a query before this is called. Unlike the button routines, it also
    ''' holds SplashPause around the lock prompt.
    ''' </summary>
    Private Sub FillApptView()
        ' Routine: FillApptView()

        ' === Update the DS_Tasks Dataset and ListView Controls ===================================
        ' Properly Update the DataSet for the IncidentView Function...
        ' building from Filtered List

        ' Fill the IncidentView List:
        Try
            ' ====== SetDBLockStatus=1, Attempting ADO DB Access... ================================================
            ' 0 = Unk/Free, 1 = In Use, 2 = Access Denied/Access Success, 3 = Fail, 4=NotAvailable
            ' ======================================================================================================
            ' Set Retry / Proceed / Locked:
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            Do While DBLocked
                Try
                    With OleDbSelectCommand17
                        .CommandText = ApptSQL
                        ' Clear DataSet:
                        DS_Tasks1.Clear()
                        ' Make sure we are "Open" for Business:
                        If oConnTowAdmin.State = ConnectionState.Closed Then
                            oConnTowAdmin.Open()
                        End If
                        ' Use Adapter to Fill DataSet:
                        DA_Tasks.Fill(DS_Tasks1)
                        If DBLockedRetry > 0 Then
                            AppendSB("Lock Resolved, Access Success")
                        End If
                        DBLocked = False
                    End With
                Catch ex As Exception
                    If DBException(ex.Message.ToString) Then
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            ' SplashPause is held True only while the lock prompt is shown.
                            SplashPause = True
                            Dim Result As Integer = MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked")
                            If Result = MsgBoxResult.No Then
                                AppendSB("No")
                                DBLockedProceed = False
                                DBLocked = False
                                DBLockedFail = True
                            Else
                                AppendSB("Yes")
                            End If
                            DBLockedRetry = 0
                            SplashPause = False
                            ProcessingPause = False
                        End If
                        If DBLockedProceed Then
                            AppendSB("Database is Locked, Retry " & CStr(DBLockedRetry + 1) & " of 5 in One Moment...")
                            DBLockedRetry = DBLockedRetry + 1
                            ' This spins until DBLockedPause is set False elsewhere.
                            Do While DBLockedPause
                                ' Nothing, waiting on Event Timer to set DBLockedPause to False...
                            Loop
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Me.Name.ToString & ": FillApptView (1)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        ' DBLockedProceed is cleared so the list is left unchanged after a failed
                        ' fill.
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw ex
                    End If
                Finally
                    ' The connection is closed after every attempt, whatever the outcome.
                    oConnTowAdmin.Close()
                End Try
            Loop
            ' ====== SetDBLockStatus=0, Releasing ADO DB Access... =================================================
            ' 0 = Unk/Free, 1 = In Use, 2 = Access Denied/Access Success, 3 = Fail, 4=NotAvailable
            ' ======================================================================================================
            ' Resetting for a More Fluid Next Query:
            DBLocked = True ' So Repeat or other Queries Will prefer to wait a cycle
            DBLockedPause = True ' So Repeat or other Queries Will prefer to Force a PauseTimer cycle
            ' reset for next time
            DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": FillApptView (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        ' Analyze the Status of the Filling operation...
        If DBLockedProceed Then
            ' DO NOT CALL DB FUNCTIONS until DBLocked Status is Else... DBLocked Functions should...
            ' ...be nested in a While DBLocked / End While structure, and use a longer pause before...
            ' ...retries. It it also a good idea to Return a False or True so other events can know...
            ' ...why the DBFunction failed. This is a failsafe catch for the Bizness Logic
            Dim NumRecs As Integer = 0
            Dim RecIDX As Integer = Me.BindingContext(DS_Tasks1, "tbl_TASKS").Count
            With RESCALlvwAppt
                ' The list is cleared first so that Items(NumRecs) points at the item just added.
                .Items.Clear()
                Do While NumRecs < RecIDX
                    .Items.Add(DS_Tasks1.tbl_TASKS.Item(NumRecs).TASK_ID)
                    .Items(NumRecs).SubItems.Add(DS_Tasks1.tbl_TASKS.Item(NumRecs).TASK_START_TIME)
                    .Items(NumRecs).SubItems.Add(DS_Tasks1.tbl_TASKS.Item(NumRecs).TASK_END_TIME)
                    .Items(NumRecs).SubItems.Add(DS_Tasks1.tbl_TASKS.Item(NumRecs).TASK_PRIORITY)
                    .Items(NumRecs).SubItems.Add(DS_Tasks1.tbl_TASKS.Item(NumRecs).TASK_ASSIGNED_TO)
                    .Items(NumRecs).SubItems.Add(DS_Tasks1.tbl_TASKS.Item(NumRecs).TASK_SUBJECT)
                    .Items(NumRecs).SubItems.Add(DS_Tasks1.tbl_TASKS.Item(NumRecs).TASK_LOCATION)
                    .Items(NumRecs).SubItems.Add(DS_Tasks1.tbl_TASKS.Item(NumRecs).TASK_DESCRIPTION)
                    .Items(NumRecs).SubItems.Add(DS_Tasks1.tbl_TASKS.Item(NumRecs).TASK_CREATED_BY)
                    NumRecs = NumRecs + 1
                Loop
            End With
            ' Free-up Lock, setup for Success and with Else when Failure follows:
        End If

    End Sub

#End Region

End Class
