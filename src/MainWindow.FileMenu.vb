' This partial main-window form runs the file-menu and resource-calendar actions: it loads the
' task list through a lock-aware retry loop, gathers per-date statistics on a worker, and opens
' modal dialogs for editing, archiving, backup, restore and update. It also switches the shared
' connection between the primary and archive databases, toggles a test-mode flag kept in a
' parameter file, and runs database verification scans. Most modal dialogs and message boxes are
' bracketed by shared pause flags such as TimerBypass, ProcessingPause and SplashPause. Long
' actions raise XProcessCount and WorkingBit so that a ClassXProcessing progress splash runs until
' the outermost caller finishes.
Imports System.Data.OleDb
Imports System.IO

Partial Public Class MainWindow
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills DS_Tasks1 with the rows selected by TaskSQL and then rebuilds RESCALlvwTask from them.
    ''' A failure that DBException recognises as a lock is retried. After the fifth retry the user
    ''' chooses between waiting and giving up. Any other failure is logged and rethrown to the outer
    ''' handler. Trace: the first five lock failures log "Retry 1 of 5" through "Retry 5 of 5". On
    ''' the sixth, DBLockedRetry is 5, so the user is asked. "Yes" resets the count and the messages
    ''' start again at "Retry 1 of 5".
    ''' </summary>
    Private Sub FillTaskView()
        Try
            ' Lock state is reset on entry. DBLocked starts True so the loop runs at least once.
            ' DBLockedProceed starts True so a clean fill reaches the list rebuild.
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False

            While DBLocked
                Try
                    ' The query text is reassigned on every attempt, so each retry runs the
                    ' current TaskSQL.
                    OleDbSelectCommand17.CommandText = TaskSQL
                    ' The dataset is cleared before each fill so that a retried fill does not add
                    ' rows on top of an earlier attempt.
                    DS_Tasks1.Clear()
                    ' The connection is opened only when closed. The Finally block below closes it
                    ' after every attempt, whether it succeeds or fails, so it is never held open
                    ' between retries.
                    If oConnTowAdmin.State = ConnectionState.Closed Then oConnTowAdmin.Open()
                    DA_Tasks.Fill(DS_Tasks1)
                    ' The resolution message is logged only when at least one retry happened, so a
                    ' clean first fill stays silent.
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
                Catch ex As Exception
                    ' DBException classifies the failure by its message text alone. Only lock
                    ' failures stay in the retry loop.
                    If DBException(ex.Message.ToString) Then
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            SplashPause = True
                            ' Answering "No" ends the loop with the fail flags set, so the list
                            ' below is left as it was. Both answers reset DBLockedRetry to 0.
                            If MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked") = vbNo Then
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
                        ' This is skipped after a "No" answer, so no wait happens and the retry
                        ' count does not grow.
                        If DBLockedProceed Then
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            ' Blocks here until DBLockedPause is cleared elsewhere. The flag is
                            ' then set back to True so the next lock failure waits again.
                            Do While DBLockedPause
                                'Wait
                            Loop
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Me.Name.ToString & ": FillTaskView (1)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        ' The rethrown exception still runs the Finally close. It then reaches the
                        ' outer Catch, which logs it a second time and shows it to the user.
                        ' DBLockedProceed is already False, so the list is not rebuilt.
                        Throw ex
                    End If
                Finally
                    oConnTowAdmin.Close()
                End Try
            End While
            ' Restores the lock flags to their resting values (locked, paused, zero retries) so
            ' the next caller starts from the same state.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": FillTaskView (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        ' The list is cleared and refilled only when data access succeeded. Otherwise the previous
        ' rows stay visible.
        If DBLockedProceed Then
            Dim i As Integer = 0
            ' The row count comes from the form's BindingContext for the tbl_TASKS member of
            ' DS_Tasks1, and it bounds the index into the typed table below.
            Dim num As Integer = Me.BindingContext.Item(DS_Tasks1, "tbl_TASKS").Count
            RESCALlvwTask.Items.Clear()
            While i < num
                ' Each row becomes one ListView item whose Text is TASK_ID. The double-click
                ' handler reads that Text back as the task key. The sub-item order below fixes the
                ' column order.
                RESCALlvwTask.Items.Add(DS_Tasks1.tbl_TASKS.Item(i).TASK_ID)
                RESCALlvwTask.Items.Item(i).SubItems.Add(DS_Tasks1.tbl_TASKS.Item(i).TASK_START_TIME)
                RESCALlvwTask.Items.Item(i).SubItems.Add(DS_Tasks1.tbl_TASKS.Item(i).TASK_END_TIME)
                RESCALlvwTask.Items.Item(i).SubItems.Add(DS_Tasks1.tbl_TASKS.Item(i).TASK_PRIORITY)
                RESCALlvwTask.Items.Item(i).SubItems.Add(DS_Tasks1.tbl_TASKS.Item(i).TASK_ASSIGNED_TO)
                RESCALlvwTask.Items.Item(i).SubItems.Add(DS_Tasks1.tbl_TASKS.Item(i).TASK_SUBJECT)
                RESCALlvwTask.Items.Item(i).SubItems.Add(DS_Tasks1.tbl_TASKS.Item(i).TASK_LOCATION)
                RESCALlvwTask.Items.Item(i).SubItems.Add(DS_Tasks1.tbl_TASKS.Item(i).TASK_DESCRIPTION)
                RESCALlvwTask.Items.Item(i).SubItems.Add(DS_Tasks1.tbl_TASKS.Item(i).TASK_CREATED_BY)
                i += 1
            End While
        Else
            'Data Access Failed
        End If
    End Sub

    ''' <summary>
    ''' Shows vital statistics for the selected calendar date. A ClassResourceThreads worker is
    ''' started for "VITSTAT" with the selection start, and the handler waits until
    ''' ApptThreadsComplete reaches 1. It then copies the shared counters into the labels. The
    ''' impound adapter's select text is saved first and put back at the end, so any change made to
    ''' it during the run does not persist.
    ''' </summary>
    Private Sub RESCALcalCalendar_DateSelected(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DateRangeEventArgs) Handles RESCALcalCalendar.DateSelected
        'Fill ListView and Vital Stats for Selected Date

        Dim stOrigSQL As String = DA_Impound_Info.SelectCommand.CommandText

        GroupBox17.Text = "Vital Information for " & Format(RESCALcalCalendar.SelectionStart, "MMMM dd, yyyy")

        ' XProcessCount counts nested long operations. Only the caller that brings it to 1 starts
        ' the splash. For example, 0 becomes 1 and starts it, while 1 becomes 2 and leaves the
        ' running splash alone. Values below 1 are forced to 1.
        WorkingBit = True
        XProcessCount += 1
        Dim XProcess As New ClassXProcessing(10)
        If XProcessCount <= 1 Then
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            XProcess.Start()
        End If

        Dim intAppointmentStepIndex As Integer = 0
        ' The completion counter is zeroed before the worker is created, so a value left by an
        ' earlier run cannot end the wait early.
        ApptThreadsComplete = 0
        Dim FillApptThread3 As New ClassResourceThreads(11, "VITSTAT", RESCALcalCalendar.SelectionStart)
        ' Busy-waits on the UI thread. intAppointmentStepIndex ensures the worker is started only
        ' once, on the first pass. The loop ends only when ApptThreadsComplete is raised to 1
        ' elsewhere.
        While ApptThreadsComplete < 1
            Select Case ApptThreadsComplete
                Case 0
                    If intAppointmentStepIndex = 0 Then
                        SplashProgress = 20
                        AppendSB("Starting Vital Statistics...")
                        FillApptThread3.Start()
                        intAppointmentStepIndex += 1
                    End If
            End Select
        End While
        'Vital Stats Finish
        RESCALlblImpounds.Text = IMPCount.ToString
        ' The counters are read only after the wait loop, so they hold whatever the worker left in
        ' them for this date.
        RESCALlblTransports.Text = TRNCount.ToString
        RESCALlblReleased.Text = RELCount.ToString
        RESCALlblAuction.Text = AUCCount.ToString
        RESCALlblDispatch.Text = DISCount.ToString
        RESCALlblAppointments.Text = APPCount.ToString
        RESCALlblTasks.Text = TASCount.ToString
        ' The employee figure is always blanked. Nothing here computes it.
        RESCALlblEmployees.Text = ""
        FillApptThread3 = Nothing
        DA_Impound_Info.SelectCommand.CommandText = stOrigSQL
        LogGSB()

        ' The nesting count is decremented. Only when it reaches zero are WorkingBit and the
        ' splash object released. With two nested callers, 2 becomes 1 and the splash keeps
        ' running.
        XProcessCount -= 1
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            XProcess = Nothing
            GC.Collect()
        End If
    End Sub

    ''' <summary>
    ''' Opens the task dialog for the first selected appointment. The item Text is passed through
    ''' ApptTaskID, AddTask is cleared, and TimerBypass is held for the dialog's lifetime. The
    ''' appointment list is refilled after the dialog closes.
    ''' </summary>
    Private Sub RESCALlvwAppt_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles RESCALlvwAppt.DoubleClick
        If RESCALlvwAppt.SelectedItems.Count < 1 Then
            MsgBox("Please select an appointment to edit.", MsgBoxStyle.OkOnly, "No Appointment Selected")
        Else
            ApptTaskID = RESCALlvwAppt.SelectedItems.Item(0).Text
            AddTask = False
            TimerBypass = True
            Using TaskAddEditDialog As New TaskAddEdit
                TaskAddEditDialog.ShowDialog(Me)
            End Using
            TimerBypass = False
            FillApptView()
        End If
    End Sub

    ''' <summary>
    ''' Does the same as the appointment handler but for the task list, and reloads it through
    ''' FillTaskView, including that method's lock retries.
    ''' </summary>
    Private Sub RESCALlvwTask_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles RESCALlvwTask.DoubleClick
        If RESCALlvwTask.SelectedItems.Count < 1 Then
            MsgBox("Please select a task to edit.", MsgBoxStyle.OkOnly, "No Task Selected")
        Else
            ApptTaskID = RESCALlvwTask.SelectedItems.Item(0).Text
            AddTask = False
            TimerBypass = True
            Using TaskAddEditDialog As New TaskAddEdit
                TaskAddEditDialog.ShowDialog(Me)
            End Using
            TimerBypass = False
            FillTaskView()
        End If
    End Sub

    ''' <summary>
    ''' Selecting the search tab and then the main-menu tab forces a real SelectedIndex change
    ''' before and after the dialog, so tab-change handling runs even if the main menu was already
    ''' showing.
    ''' </summary>
    Private Sub mnuArchive_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuArchive.Click
        'ARCHIVE DATA
        MasterTab.SelectedIndex = TPSearch.TabIndex
        MasterTab.SelectedIndex = TPMainMenu.TabIndex
        TimerBypass = True
        Using ArchiveDialog As New Archive
            ArchiveDialog.ShowDialog(Me)
        End Using
        TimerBypass = False
        MasterTab.SelectedIndex = TPSearch.TabIndex
        MasterTab.SelectedIndex = TPMainMenu.TabIndex
    End Sub

    ''' <summary>
    ''' Toggles between the primary and archive databases, with the menu check mark as the state.
    ''' gvUseArchive must be set before SetConnectionString is called, because the connection string
    ''' is built from it. Leaving the archive re-enables the admin menu items, reapplies security,
    ''' and restarts Timer1. Entering the archive stops Timer1, forces read-only credentials, and
    ''' disables the admin items.
    ''' </summary>
    Private Sub mnuArchiveDB_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuArchiveDB.Click
        If mnuArchiveDB.Checked = True Then
            'Disconnect from Archive Database, reconnect to Primary Database
            gvUseArchive = False

            mnuArchiveDB.Checked = False
            mnuArchiveDB.Text = "Connect to Archive Database"
            mnuArchive.Enabled = True
            mnuTestMode.Enabled = True
            mnuBackup.Enabled = True
            mnuRestore.Enabled = True
            mnuVerifyDatabase.Enabled = True
            mnuDBParameters.Enabled = True
            mnuUpload.Enabled = True
            mnuResetPassword.Enabled = True
            mnuVerboseLogging.Enabled = True
            mnuStrictDBLocking.Enabled = True

            ' SetSecurity reloads the normal settings that the archive branch overwrote. When
            ' security is active, the controls stay disabled and SecCredVerified is False, so the
            ' user must verify credentials again.
            SetSecurity()
            If Security_Activate Then
                SecurityDisable()
                AdvSecurityDisable()
                AppendSB("Security Activated")
                AppendSecurity("Security Activated")
                SecCredVerified = False
            Else
                AppendSB("Security NOT Activated")
                AppendSecurity("Security NOT Activated")
                Security_Alias = "Alias_Not_Set"
                SecCredVerified = True

                mnuTestMode.Enabled = True
                mnuDBParameters.Enabled = True
                mnuArchive.Enabled = True
                mnuBackup.Enabled = True
                mnuRestore.Enabled = True
                mnuVerifyDatabase.Enabled = True
                mnuView.Enabled = True
                mnuConfiguration.Enabled = True
                mnuPrint.Enabled = True
                mnuBilling.Enabled = True
                mnuFinancial.Enabled = True
                mnuTools.Enabled = True
                mnuAdministration.Enabled = True
                mnuDBSecurity.Enabled = True
                DSPbtnDelete.Enabled = True
                TRNbtnDelete.Enabled = True
                IMPbtnDelete.Enabled = True
                mnuNewImpound.Enabled = True
                mnuNewTransport.Enabled = True
                mnuNewDispatch.Enabled = True
                MAINlblNewDispatch.Enabled = True
                MAINlblNewImpound.Enabled = True
                MAINlblNewTransport.Enabled = True
                FNDIMPbtnPrintReport.Enabled = True
                FNDTRNbtnPrintReport.Enabled = True
                FNDDSPbtnPrintReport.Enabled = True
                DSPbtnCreateNew.Enabled = True
                DSPbtnTakeAction.Enabled = True
                DSPDrivingDirections.Enabled = True
                DSPlvwQueueSum.Enabled = True
                DSPlnkDefaultsOnline.Enabled = True
                DSPlnkDefaultsSummary.Enabled = True
                DSPlnkAddNote.Enabled = True
                IMPRelease.Enabled = True
                IMPAuction.Enabled = True
                IMPlnkAddNote.Enabled = True
                IMPbtnPrint.Enabled = True
                TRNbtnPrint.Enabled = True
                TRNDrivingDirections.Enabled = True
                TRNlnkAddNote.Enabled = True
                DSPlnkManageNotes.Enabled = True
                IMPlnkManageNotes.Enabled = True
                TRNlnkManageNotes.Enabled = True

                RESCALpnlBase1.Enabled = True
                RESCALpnlBase2.Enabled = True
            End If

            ' The timer restarts only on this return path. The archive branch stopped it, so it
            ' stays stopped for the whole archive session.
            Timer1.Start()
            oConnTowAdmin.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, gvUseArchive)

            MasterTab.SelectedIndex = TPSearch.TabIndex
            MasterTab.SelectedIndex = TPMainMenu.TabIndex
        Else
            'Disconnect from Primary Database, reconnect to Archive Database
            If SQL_DatabaseType = "MDE" And Not File.Exists(DBLocation & "\TowAdmin_Archive.mde") Then
                ProcessingPause = True
                MsgBox("No data has been archived. Please use the Archive Data screen to create the Archive Database and then move data to and from the Archive Database.", MsgBoxStyle.OkOnly, "Connect to Archive Database")
                ProcessingPause = False
            Else
                Timer1.Stop()

                gvUseArchive = True
                mnuArchiveDB.Checked = True
                mnuArchiveDB.Text = "Disconnect from Archive Database"
                ProcessingPause = True
                MsgBox("NOTE: You are connecting to the Archive Database and your security credentials will be set to Read-Only - you will NOT be able to modify any data in the Archive Database. Use the Archive Data screen to move data to and from the Archive Database if you wish to update any records in the Archive Database." & vbNewLine & vbNewLine & "You will be required to log back into the Tow Administrator using your normal security credentials when you disconnect from the Archive Database.", MsgBoxStyle.OkOnly, "Connect to Archive Database")
                ProcessingPause = False

                'All Archive Users will be allowed Read-Only Access to the Database - this cannot be changed via LOGIN or SETTINGS
                '<1> Read-Only, No Security (Record Level)
                '  Read Only
                '  No Year Restrictions
                '<2> Show (Print) Allowed
                '<3> Financial Allowed
                '<4> Advanced Access
                '<5> Restrict Cars
                '<6> Cars to alow have security Access
                '<7> Activate

                MAINlblSecurityStatus.Text = "Accessing Archive Database - Security is set to Read-Only"
                ' The archive session clears every add, edit, delete, print, financial and
                ' security permission. Security_Advanced is set True with level 1, and security is
                ' marked active and unverified, so the UI shows read-only access.
                Security_Print = False
                Security_Financial = False
                Security_Security = False
                Security_Impound_Add = False
                Security_Impound_Delete = False
                Security_Impound_Edit = False
                Security_Transport_Add = False
                Security_Transport_Delete = False
                Security_Transport_Edit = False
                Security_Dispatch_Add = False
                Security_Dispatch_Delete = False
                Security_Dispatch_Edit = False
                Security_Configuration_Add = False
                Security_Configuration_Delete = False
                Security_Configuration_Edit = False
                Security_Advanced = True
                Security_Level = 1
                Security_Activate = True
                SecurityDisable()
                AdvSecurityDisable()
                SecCredVerified = False

                mnuFile.Enabled = True
                mnuArchive.Enabled = False
                mnuTestMode.Enabled = False
                mnuBackup.Enabled = False
                mnuRestore.Enabled = False
                mnuVerifyDatabase.Enabled = False
                mnuDBParameters.Enabled = False
                mnuUpload.Enabled = False
                mnuResetPassword.Enabled = False
                mnuVerboseLogging.Enabled = False
                mnuStrictDBLocking.Enabled = False

                oConnTowAdmin.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, gvUseArchive)

                MasterTab.SelectedIndex = TPSearch.TabIndex
                MasterTab.SelectedIndex = TPMainMenu.TabIndex
            End If
        End If
        ' The window title is recomputed on every path, including the one that refused to connect.
        Text = TowAdminWA.DisplayTitleName()
    End Sub

    ''' <summary>
    ''' Test mode is kept in LocParam.txt in the current directory as two lines: the test flag and
    ''' DetectDBLockLevel. A missing file is first created from the current values. Either way, the
    ''' toggle then overwrites the file with the new flag and the current lock level.
    ''' </summary>
    Private Sub mnuTestMode_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuTestMode.Click
        Try
            If File.Exists(CurDir() & "\LocParam.txt") Then
                'Read Current Database Parameters
                Dim blnTestMode As Boolean
                Dim intDetectDBLockLevel As Integer

                Dim srLocParamIn As New StreamReader(CurDir() & "\LocParam.txt")
                Using srLocParamIn
                    ' The string lines are converted implicitly to Boolean and Integer. Text that
                    ' does not convert throws and lands in the Catch, which forces TestMode to
                    ' False.
                    blnTestMode = srLocParamIn.ReadLine
                    intDetectDBLockLevel = srLocParamIn.ReadLine
                    srLocParamIn.Close()
                End Using
            Else
                Dim swLocParamOut As New StreamWriter(CurDir() & "\LocParam.txt")
                Using swLocParamOut
                    swLocParamOut.WriteLine(TestMode)
                    swLocParamOut.WriteLine(DetectDBLockLevel)
                    swLocParamOut.Close()
                End Using
            End If

            If mnuTestMode.Checked Then
                'Disable Test Mode
                TestMode = False
                mnuTestMode.Checked = False
                ' A new StreamWriter on an existing path overwrites the file, so it always holds
                ' exactly the two lines written here.
                Dim swLocParamOut As New StreamWriter(CurDir() & "\LocParam.txt")
                swLocParamOut.WriteLine("False")
                swLocParamOut.WriteLine(DetectDBLockLevel)
                swLocParamOut.Close()
            Else
                'Enable Test Mode
                TestMode = True
                mnuTestMode.Checked = True
                Dim swLocParamOut As New StreamWriter(CurDir() & "\LocParam.txt")
                swLocParamOut.WriteLine("True")
                swLocParamOut.WriteLine(DetectDBLockLevel)
                swLocParamOut.Close()
                ' The test-mode counter restarts each time test mode is switched on.
                TestModeCounter = 0
                ProcessingPause = True
                MsgBox("NOTE: You are entering TEST MODE, all transactions will be tracked in a test database and NOT in your production database.", MsgBoxStyle.OkOnly, "Activate Test Mode")
                ProcessingPause = False
            End If
            Text = TowAdminWA.DisplayTitleName()
        Catch ex As Exception
            ' Any failure in reading or writing the file leaves TestMode False, but the menu check
            ' mark is left as it was.
            TestMode = False
            AppendSB(Me.Name.ToString & ": Enable Test Mode")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
        End Try
    End Sub

    ''' <summary>
    ''' This handler and the next three differ only in the level passed to RunDBVerificationScan.
    ''' They share the splash setup of the date handler.
    ''' </summary>
    Private Sub mnuVerifyDatabaseL1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuVerifyDatabaseL1.Click
        WorkingBit = True
        XProcessCount += 1
        Dim XProcess As New ClassXProcessing(10)
        If XProcessCount <= 1 Then
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            XProcess.Start()
        End If

        RunDBVerificationScan(1)

        ' The nesting count is zeroed rather than decremented, so the teardown below always runs.
        ' It clears WorkingBit and the splash even if another operation had raised the count.
        XProcessCount = 0
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            XProcess = Nothing
            GC.Collect()
        End If
    End Sub

    Private Sub mnuVerifyDatabaseL2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuVerifyDatabaseL2.Click
        WorkingBit = True
        XProcessCount += 1
        Dim XProcess As New ClassXProcessing(10)
        If XProcessCount <= 1 Then
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            XProcess.Start()
        End If

        RunDBVerificationScan(2)

        XProcessCount = 0
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            XProcess = Nothing
            GC.Collect()
        End If
    End Sub

    Private Sub mnuVerifyDatabaseL3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuVerifyDatabaseL3.Click
        WorkingBit = True
        XProcessCount += 1
        Dim XProcess As New ClassXProcessing(10)
        If XProcessCount <= 1 Then
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            XProcess.Start()
        End If

        RunDBVerificationScan(3)

        XProcessCount = 0
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            XProcess = Nothing
            GC.Collect()
        End If
    End Sub

    Private Sub mnuVerifyDatabaseL4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuVerifyDatabaseL4.Click
        WorkingBit = True
        XProcessCount += 1
        Dim XProcess As New ClassXProcessing(10)
        If XProcessCount <= 1 Then
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            XProcess.Start()
        End If

        RunDBVerificationScan(4)

        XProcessCount = 0
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            XProcess = Nothing
            GC.Collect()
        End If
    End Sub

    ''' <summary>
    ''' Copies the version fields from the first row of tbl_VERSIONS into the shared version
    ''' variables before the import dialog opens. Item(0) throws if that table has no rows. After
    ''' the dialog, the inventory and status routines run in sequence.
    ''' </summary>
    Private Sub mnuUpdate40_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuUpdate.Click
        'UPDATE DATABASE
        AppendSB("File Menu - Click Update 4.0")
        MajorVersion = DS_tbl_VERSIONS1.tbl_VERSIONS.Item(0).VERSION_MAJOR.ToString
        DBVersion = DS_tbl_VERSIONS1.tbl_VERSIONS.Item(0).VERSION_DB.ToString
        BuildVersion = DS_tbl_VERSIONS1.tbl_VERSIONS.Item(0).VERSION_BUILD.ToString
        TimerBypass = True
        Using Update40 As New Import40
            Update40.ShowDialog(Me)
        End Using
        TimerBypass = False

        InventoryCount()
        ' KeepDBConnectionOpen is True only around UpdateAbandoned and UpdatePrintNOI. It is
        ' cleared before UpdatePrintNOCAS runs.
        KeepDBConnectionOpen = True
        UpdateAbandoned()
        UpdatePrintNOI()
        KeepDBConnectionOpen = False
        UpdatePrintNOCAS()
        AppendSB("End Update")
        LogGSB()
    End Sub

    ''' <summary>
    ''' SubFormLoading and TimerBypass are both held while the backup dialog is open and are cleared
    ''' in reverse order afterwards.
    ''' </summary>
    Private Sub mnuBackup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBackup.Click
        'BACKUP DATABASE
        SubFormLoading = True
        TimerBypass = True
        Using BackupDialog As New BackupDB
            BackupDialog.ShowDialog(Me)
        End Using
        TimerBypass = False
        SubFormLoading = False
    End Sub

    Private Sub mnuRestore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRestore.Click
        'RESTORE DATABASE
        SubFormLoading = True
        ' RestartRequired is cleared before the dialog, so only this restore run can trigger the
        ' shutdown below.
        RestartRequired = False
        TimerBypass = True
        Using RestoreDialog As New RestoreDB
            RestoreDialog.ShowDialog(Me)
        End Using
        TimerBypass = False
        If RestartRequired Then
            MsgBox("You will need to restart the Tow Administrator to reload any new settings from the restore procedure. Tow Administrator is now closing.", MsgBoxStyle.OkOnly, "Tow Administrator Restart Required")
            LogGSB()
            ' Environment.Exit ends the process at once, after the log is written. The
            ' SubFormLoading reset below is never reached on this path.
            Environment.Exit(0)
        End If
        SubFormLoading = False
    End Sub

    Private Sub mnuExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuExit.Click
        Call If(MdiParent, Form.ActiveForm).Close()   ' the program's window: Mono may report the main window itself as active, or none (Xvfb)
    End Sub

    ''' <summary>
    ''' The lien window is opened modelessly, with no TimerBypass, so this handler returns
    ''' immediately.
    ''' </summary>
    Private Sub mnuLienManagement_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuLienManagement.Click
        Dim lm As New LienManagement
        lm.Show()
    End Sub

    ''' <summary>
    ''' Runs the new-dispatch wizard. Automatic dispatch-queue refresh is saved in x and switched
    ''' off while the dialogs are open, then restored on every path. ShowNext, read after the first
    ''' dialog, decides whether to continue. QuickCreate skips the second dialog.
    ''' </summary>
    Private Sub mnuNewDispatch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNewDispatch.Click
        AppendSB("File Menu - Click New Dispatch")
        Dim x As Boolean = DispatchQueueRefresh
        DispatchQueueRefresh = False
        TimerBypass = True
        Using NewDispatch1 As New DSPNewDispatch1
            NewDispatch1.ShowDialog(Me)
        End Using
        TimerBypass = False
        If ShowNext Then
            Try
                If Not QuickCreate Then
                    AppendSB("Show Dispatch Wizard 2")
                    WizardButtons = True
                    SubTPIndex = 0
                    TimerBypass = True
                    Using NewInfo As New DSPInformation
                        NewInfo.ShowDialog(Me)
                    End Using
                    TimerBypass = False
                    WizardButtons = False
                End If
                DispatchQueueRefresh = x
                ' ShowNext is checked again because the second dialog runs in between. True shows
                ' the dispatch summary. Otherwise the search tab opens with DSPSQLCriteria in the
                ' quick-find box.
                If ShowNext = True Then
                    MasterTab.SelectedIndex = TPDispatch.TabIndex
                    DispatchTab.SelectedIndex = TPDispatchSummary.TabIndex
                Else
                    MasterTab.SelectedIndex = TPSearch.TabIndex
                    SearchTab.SelectedIndex = TPDispatchSearch.TabIndex
                    FNDDSPtxtQuickFind.Text = DSPSQLCriteria.ToString
                End If
            Catch ex As Exception
                ' TimerBypass is cleared here because an exception from a dialog skips the normal
                ' reset after it.
                TimerBypass = False
                AppendSB(Me.Name.ToString & ": mnuNewDispatch")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()
                ProcessingPause = True
                SplashPause = True
                MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
                SplashPause = False
                ProcessingPause = False
            End Try
            ' Refresh is restored even after an error, and both queue views are refilled so they
            ' include any dispatch just created.
            DispatchQueueRefresh = x
            DSPFillQueueTreeView()
            DSPFillQueueListView()
        Else
            DispatchQueueRefresh = x
        End If
        AppendSB("End Click New Dispatch")
        LogGSB()
    End Sub

End Class
