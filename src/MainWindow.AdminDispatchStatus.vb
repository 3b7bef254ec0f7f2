' Handles the main window's administration, help and dispatch-status menu items. These open modal
' security, password, help and about dialogs, stage copies of the database and event log for
' upload, toggle the lock-level and verbose-logging settings, and change the status of the
' selected queue call. Most handlers raise the shared TimerBypass flag while a modal dialog is
' open and record diagnostics through AppendSB followed by LogGSB. Every status handler follows
' one sequence: store the selected call in the shared DSPSQL fields, show the update dialog
' (preceded by a text-messaging dialog for the express and manual variants), then rebuild the tree
' and list views under the shared XProcessCount splash counter.
Imports System.IO

Partial Public Class MainWindow
    Inherits System.Windows.Forms.Form

    Private Sub mnuDBSecurity_Click(sender As System.Object, e As System.EventArgs) Handles mnuDBSecurity.Click
#Region "Logging"

#End Region
        SubFormLoading = True

        ' ShowDialog blocks until the Security form closes, so TimerBypass stays True for exactly
        ' as long as that dialog is open and is cleared only after it returns.
        TimerBypass = True
        ' Forms shown with ShowDialog are not disposed when closed, so the Using block is what
        ' releases the form once the dialog returns.
        Using frmSecurity As New TowAdmin.Security
            frmSecurity.ShowDialog(Me)
        End Using
        TimerBypass = False

    End Sub

    Private Sub mnuResetPassword_Click(sender As System.Object, e As System.EventArgs) Handles mnuResetPassword.Click
#Region "Logging"

#End Region
        ' LogonAlias is set from Security_Alias before the reset form is created and shown, so it
        ' already holds that value while the dialog is open.
        LogonAlias = Security_Alias
        TimerBypass = True
        Using frmSecurityPasswordReset As New TowAdmin.SecurityPasswordReset
            frmSecurityPasswordReset.ShowDialog(Me)
        End Using
        TimerBypass = False


    End Sub

    Private Sub mnuUpload_Click(sender As System.Object, e As System.EventArgs) Handles mnuUpload.Click
#Region "Logging"

#End Region

        ' Each inner stage logs its own failure and rethrows, so an error reaches this outer Catch
        ' as well and produces two log entries: the stage-specific one and a general "Upload" one,
        ' followed by the message box.
        Try

            'Delete Old Files
            Dim bStatus As Boolean = False
            ' Old copies must go first because File.Copy without an overwrite argument throws when
            ' the destination already exists, so a second upload would otherwise fail at the copy
            ' stage.
            Try
                ' If the C:/XTemp folder itself is missing, Exists returns False and both deletes
                ' are skipped; the failure then surfaces at the copy stage as a missing-directory
                ' error.
                If System.IO.File.Exists("C:/XTemp/.UPLOAD_DB") = True Then
                    System.IO.File.Delete("C:/XTemp/.UPLOAD_DB")
                End If
                If System.IO.File.Exists("C:/XTemp/.UPLOAD_LOG") = True Then
                    System.IO.File.Delete("C:/XTemp/.UPLOAD_LOG")
                End If
                ' bStatus gates every later stage; each stage clears it on entry and sets it again
                ' only after it succeeds.
                bStatus = True
            Catch ex As Exception
                AppendSB(Me.Name.ToString & ": Upload - Delete Old Files")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()
                Throw ex
            End Try

            'Copy New Files
            If bStatus = True Then
                bStatus = False
                Try
                    ' The database copy comes from the DBLocation folder, while the log copy comes
                    ' from the current working directory, the same place the view-log handler
                    ' looks for EventLog.txt.
                    System.IO.File.Copy(DBLocation & "\TowAdmin.mde", "C:/XTemp/.UPLOAD_DB")
                    System.IO.File.Copy(CurDir.ToString & "\" & "EventLog.txt", "C:/XTemp/.UPLOAD_LOG")
                    bStatus = True
                Catch ex As Exception
                    AppendSB(Me.Name.ToString & ": Upload - Copy Files")
                    AppendSB("Message: " & ex.Message)
                    AppendSB("Stack: " & ex.StackTrace)
                    LogGSB()
                    Throw ex
                End Try
            End If

            'Check Size
            If bStatus = True Then
                Dim XInfo As New FileInfo("C:/XTemp/.UPLOAD_DB")
                ' Length is in bytes, so dividing by 1024 gives kilobytes; for example, 25,600,000
                ' bytes becomes 25,000 KB, which is above 20000 and triggers the warning. The
                ' check only warns, and the browse stage still runs afterwards.
                Dim XSize As Double = XInfo.Length / 1024
                If XSize > 20000 Then
                    MsgBox("Your database is larger than the default allowable size for uploading. Please consult with TALVETIA before uploading your database.", MsgBoxStyle.OkOnly, "Large Database File")
                End If
                XInfo = Nothing
                ' XInfo is reused for the log copy, which gets the same 20000 KB warning threshold
                ' as the database copy.
                XInfo = New FileInfo("C:/XTemp/.UPLOAD_LOG")
                XSize = XInfo.Length / 1024
                If XSize > 20000 Then
                    MsgBox("Your event log is larger than the default allowable size for uploading. Please consult with TALVETIA before uploading your event log.", MsgBoxStyle.OkOnly, "Large Event Log File")
                End If
            End If

            'Browse to TALVETIA
            If bStatus = True Then
                bStatus = False
                Try
                    ' Opens the upload page in the default browser. No file is sent
                    ' by this code; the copies stay in c:\XTemp.
                    OpenFileForViewing("https://upload-portal.example")
                Catch ex As Exception
                    AppendSB(Me.Name.ToString & ": Upload - Browse to upload-portal.example")
                    AppendSB("Message: " & ex.Message)
                    AppendSB("Stack: " & ex.StackTrace)
                    LogGSB()
                    Throw ex
                End Try
            End If


        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Upload")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()

            ' MsgBox is modal, so ProcessingPause and SplashPause are True exactly while the error
            ' message is on screen and are cleared as soon as it is dismissed.
            ProcessingPause = True
            SplashPause = True
            ' The stack trace is included in the user-facing message, not only in the log.
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try

    End Sub

    Private Sub mnuDBUpdate_Click(sender As System.Object, e As System.EventArgs) Handles mnuDBUpdate.Click
#Region "Logging"
#End Region
        'This reserved for future use.

    End Sub

    Private Sub mnuXEULA_Click(sender As System.Object, e As System.EventArgs) Handles mnuXEULA.Click
#Region "Logging"

#End Region
        ' The help form is disposed by the Using block after its modal dialog closes; unlike most
        ' other dialogs here, TimerBypass is not raised around it.
        Using EULA As New TalvetiaHelpSystem
            EULA.ShowDialog(Me)
        End Using

    End Sub

    Private Sub mnuXAbout_Click(sender As System.Object, e As System.EventArgs) Handles mnuXAbout.Click
#Region "Logging"

#End Region
        ' PrintDS receives the menu item's name before the About dialog opens, and it is left set
        ' after the dialog closes.
        PrintDS = "mnuXAbout"
        TimerBypass = True
        Using About As New AboutTALVETIA
            About.ShowDialog(Me)
        End Using
        TimerBypass = False

    End Sub

    Private Sub mnuViewLogFile_Click(sender As System.Object, e As System.EventArgs) Handles mnuViewLogFile.Click
#Region "Logging"

#End Region
        Try
            ' The log path is built from the current working directory; a missing file produces a
            ' message rather than an exception, and any other failure goes through the Catch that
            ' logs and shows the error.
            If System.IO.File.Exists(CurDir.ToString & "\" & "EventLog.txt") = True Then
                OpenFileForViewing(CurDir.ToString & "\" & "EventLog.txt")
            Else
                MsgBox("Event log could not be found.", MsgBoxStyle.OkOnly, "Event Log Missing")
            End If
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": mnuViewLogFile")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()

            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try


    End Sub

    Private Sub mnuStrictDBLocking_Click(sender As System.Object, e As System.EventArgs) Handles mnuStrictDBLocking.Click
#Region "Logging"

#End Region
        ' LocParam.txt holds two lines: the TestMode Boolean on the first and the lock level on
        ' the second. The file is created from the current values if absent, and then rewritten by
        ' the toggle below.
        Try
            'Check for and load or create LocParam file.
            If File.Exists(CurDir & "\" & "LocParam.txt") = True Then
                Dim StrmRdr As New StreamReader(CurDir & "\" & "LocParam.txt")
                Dim resultTest As Boolean
                Dim resultLock As Integer
                Using (StrmRdr)
                    ' CBool and CInt throw InvalidCastException on text they cannot parse, which
                    ' sends control to the Catch; a short file gives Nothing from ReadLine, which
                    ' converts to False and 0.
                    resultTest = CBool(StrmRdr.ReadLine)
                    resultLock = CInt(StrmRdr.ReadLine)
                    StrmRdr.Close()
                End Using
            Else
                Using StrmWrtr As New StreamWriter(CurDir & "\" & "LocParam.txt")
                    ' A Boolean is written as "True" or "False", text that CBool accepts when the
                    ' file is read back.
                    StrmWrtr.WriteLine(TestMode)
                    StrmWrtr.WriteLine(DetectDBLockLevel)
                    StrmWrtr.Close()
                End Using
            End If

            ' The menu check mark drives the toggle: checked means strict level 1 is in force, so
            ' clicking drops to 0 and unchecks; otherwise it raises to 1 and checks. After a
            ' successful click, the file's second line always matches DetectDBLockLevel.
            If mnuStrictDBLocking.Checked Then
                DetectDBLockLevel = 0
                mnuStrictDBLocking.Checked = False
                'WriteoutLocParam
                Using StrmWrtr As New StreamWriter(CurDir & "\" & "LocParam.txt")
                    StrmWrtr.WriteLine(TestMode.ToString)
                    StrmWrtr.WriteLine(0)
                    StrmWrtr.Close()
                End Using
            Else
                DetectDBLockLevel = 1
                mnuStrictDBLocking.Checked = True
                'WriteoutLocParam
                Using StrmWrtr As New StreamWriter(CurDir & "\" & "LocParam.txt")
                    StrmWrtr.WriteLine(TestMode.ToString)
                    StrmWrtr.WriteLine(1)
                    StrmWrtr.Close()
                End Using
            End If


        Catch ex As Exception
            ' Any failure in reading or writing LocParam.txt forces TestMode False. If the failure
            ' happens during the final write, DetectDBLockLevel and the check mark have already
            ' changed.
            TestMode = False
            AppendSB(Me.Name.ToString & ": Enable Strict Menu")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
        End Try

    End Sub

    Private Sub mnuVerboseLogging_Click(sender As System.Object, e As System.EventArgs) Handles mnuVerboseLogging.Click
#Region "Logging"

#End Region
        ' The toggle keeps the check mark and VerboseLogging equal; the flag is not persisted by
        ' this handler.
        If mnuVerboseLogging.Checked = True Then
            mnuVerboseLogging.Checked = False
            VerboseLogging = False
        Else
            mnuVerboseLogging.Checked = True
            VerboseLogging = True
        End If

    End Sub

    Private Sub mnuDSPStatusUnassigned_lvw_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuDSPStatusUnassigned_lvw.Click
#Region "Logging"
        ' The Begin and End log lines are written whether or not a call is selected, so an empty
        ' selection still logs a pair with count 0.
        AppendSB("Begin Change Dispatch Status")
        AppendSB("Selected Item Count: " & DSPlvwQueueSum.SelectedItems.Count.ToString)
#End Region
        ' Only the first selected item is acted on, even when several rows are selected; with none
        ' selected, nothing changes.
        If DSPlvwQueueSum.SelectedItems.Count > 0 Then
#Region "Logging"
            AppendSB("Call " & DSPlvwQueueSum.SelectedItems(0).Text)
            AppendSB("Old Status: " & DSPlvwQueueSum.SelectedItems(0).SubItems(1).Text)
            AppendSB("New Status: UNASSIGNED")
#End Region
            ' DSPlvwSelectedInvoice holds the call's text while the views are refilled, and the
            ' Finally block resets it to -1.
            DSPlvwSelectedInvoice = DSPlvwQueueSum.SelectedItems(0).Text.ToString

            'Perform a single queue refresh with a single item change, rather than 3 reloads.
            Dim DispatchQueueRefreshStore As Boolean = DispatchQueueRefresh
            ' The saved value is restored in Finally, so DispatchQueueRefresh returns to its prior
            ' state even if refilling the views throws.
            DispatchQueueRefresh = False

            ' The criteria (the call's first-column text), field and new value are all stored in
            ' shared fields before the update dialog is shown.
            DSPSQLCriteria = DSPlvwQueueSum.SelectedItems(0).Text
            DSPSQLNewValue = "UNASSIGNED"
            DSPSQLField = "CURRENT_STATUS"

            TimerBypass = True
            Using DSPAutoUpdate As New DSPAutoUpdate
                DSPAutoUpdate.ShowDialog(Me)
            End Using
            TimerBypass = False

            'Start Splash Processing
            WorkingBit = True
            ' XProcessCount counts overlapping processing runs. Only the outermost run, the one
            ' that takes the count from 0 to 1, resets progress to 1 of 100 and calls Start; a
            ' nested run makes the count 2 and starts nothing. The count is clamped to 1 if it had
            ' gone negative.
            XProcessCount += 1
            Dim XProcessing As New ClassXProcessing(10)
            If XProcessCount <= 1 Then
                XProcessCount = 1
                SplashProgressMax = 100
                SplashProgress = 1
                XProcessing.Start()
            End If

            Try
                ' The tree view is refilled before the list view; a failure in either skips the
                ' rest and is reported through the Catch.
                DSPFillQueueTreeView()
                DSPFillQueueListView()
            Catch ex As Exception
                AppendSB(Me.Name.ToString & ": mnuDSPStatusUnassigned_lvw")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()

                ProcessingPause = True
                MsgBox("Unable to change Dispatch Status", MsgBoxStyle.OkOnly, "Change Dispatch Status")
                ProcessingPause = False
            Finally
                DispatchQueueRefresh = DispatchQueueRefreshStore
                DSPlvwSelectedInvoice = -1
            End Try

            'Stop Splash Processing
            XProcessCount -= 1
            ' Only the run that brings the count back to 0 clears WorkingBit, drops the splash
            ' object and forces a garbage collection; nested runs just decrement.
            If XProcessCount <= 0 Then
                XProcessCount = 0
                WorkingBit = False
                XProcessing = Nothing
                GC.Collect()
            End If

        End If
#Region "Logging"
        AppendSB("End Change Dispatch Status")
        LogGSB()
#End Region
    End Sub

    Private Sub mnuDSPStatusNotDispatched_lvw_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuDSPStatusNotDispatched_lvw.Click
#Region "Logging"
        AppendSB("Begin Change Dispatch Status")
        AppendSB("Selected Item Count: " & DSPlvwQueueSum.SelectedItems.Count.ToString)
#End Region
        ' Same sequence as the UNASSIGNED handler, differing only in the status value written to
        ' DSPSQLNewValue.
        If DSPlvwQueueSum.SelectedItems.Count > 0 Then
#Region "Logging"
            AppendSB("Call " & DSPlvwQueueSum.SelectedItems(0).Text)
            AppendSB("Old Status: " & DSPlvwQueueSum.SelectedItems(0).SubItems(1).Text)
            AppendSB("New Status: NOT DISPATCHED")
#End Region
            DSPlvwSelectedInvoice = DSPlvwQueueSum.SelectedItems(0).Text.ToString

            'Perform a single queue refresh with a single item change, rather than 3 reloads.
            Dim DispatchQueueRefreshStore As Boolean = DispatchQueueRefresh
            ' Restored in Finally, just as in the other status handlers.
            DispatchQueueRefresh = False

            DSPSQLCriteria = DSPlvwQueueSum.SelectedItems(0).Text
            DSPSQLNewValue = "NOT DISPATCHED"
            DSPSQLField = "CURRENT_STATUS"

            TimerBypass = True
            Using DSPAutoUpdate As New DSPAutoUpdate
                DSPAutoUpdate.ShowDialog(Me)
            End Using
            TimerBypass = False

            'Start Splash Processing
            WorkingBit = True
            ' The splash counter works the same way here: only the outermost run starts the
            ' splash.
            XProcessCount += 1
            Dim XProcessing As New ClassXProcessing(10)
            If XProcessCount <= 1 Then
                XProcessCount = 1
                SplashProgressMax = 100
                SplashProgress = 1
                XProcessing.Start()
            End If

            Try
                DSPFillQueueTreeView()
                DSPFillQueueListView()
            Catch ex As Exception
                AppendSB(Me.Name.ToString & ": mnuDSPStatusNotDispatched_lvw")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()

                ProcessingPause = True
                MsgBox("Unable to change Dispatch Status", MsgBoxStyle.OkOnly, "Change Dispatch Status")
                ProcessingPause = False
            Finally
                DispatchQueueRefresh = DispatchQueueRefreshStore
                DSPlvwSelectedInvoice = -1
            End Try

            'Stop Splash Processing
            XProcessCount -= 1
            If XProcessCount <= 0 Then
                XProcessCount = 0
                WorkingBit = False
                XProcessing = Nothing
                GC.Collect()
            End If

        End If
#Region "Logging"
        AppendSB("End Change Dispatch Status")
        LogGSB()
#End Region
    End Sub

    Private Sub mnuDSPStatusDispatchedExpress_lvw_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuDSPStatusDispatchedExpress_lvw.Click
#Region "Logging"
        AppendSB("Begin Change Dispatch Status")
        AppendSB("Selected Item Count: " & DSPlvwQueueSum.SelectedItems.Count.ToString)
#End Region
        ' Express and manual dispatch both write DISPATCHED, just as the time-only handler does;
        ' the variants differ only in the text-messaging dialog shown first.
        If DSPlvwQueueSum.SelectedItems.Count > 0 Then
#Region "Logging"
            AppendSB("Call " & DSPlvwQueueSum.SelectedItems(0).Text)
            AppendSB("Old Status: " & DSPlvwQueueSum.SelectedItems(0).SubItems(1).Text)
            AppendSB("New Status: DISPATCHED (Express)")
#End Region
            DSPlvwSelectedInvoice = DSPlvwQueueSum.SelectedItems(0).Text.ToString

            'Perform a single queue refresh with a single item change, rather than 3 reloads.
            Dim DispatchQueueRefreshStore As Boolean = DispatchQueueRefresh
            DispatchQueueRefresh = False

            DSPSQLCriteria = DSPlvwQueueSum.SelectedItems(0).Text
            DSPSQLNewValue = "DISPATCHED"
            DSPSQLField = "CURRENT_STATUS"

            ' The TXTMSG flags must be set before the TextMessaging form is created, since that
            ' form is shown right afterwards. Here AutoSend is True, which is the only difference
            ' from the manual handler.
            TXTMSGAutoLoad = True
            TXTMSGAutoLoadType = "DSP"
            TXTMSGAutoSend = True
            TimerBypass = True
            ' The text-message dialog and the update dialog run one after the other inside a
            ' single TimerBypass span, and the views are not refreshed until both have closed.
            Using txtmsg As New TowAdmin.TextMessaging
                txtmsg.ShowDialog(Me)
            End Using
            Using DSPAutoUpdate As New DSPAutoUpdate
                DSPAutoUpdate.ShowDialog(Me)
            End Using
            TimerBypass = False

            'Start Splash Processing
            WorkingBit = True
            ' The splash counter logic is identical to the other status handlers.
            XProcessCount += 1
            Dim XProcessing As New ClassXProcessing(10)
            If XProcessCount <= 1 Then
                XProcessCount = 1
                SplashProgressMax = 100
                SplashProgress = 1
                XProcessing.Start()
            End If

            Try
                DSPFillQueueTreeView()
                DSPFillQueueListView()
            Catch ex As Exception
                AppendSB(Me.Name.ToString & ": mnuDSPStatusDispatchedTime_lvw")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()

                ProcessingPause = True
                MsgBox("Unable to change Dispatch Status", MsgBoxStyle.OkOnly, "Change Dispatch Status")
                ProcessingPause = False
            Finally
                DispatchQueueRefresh = DispatchQueueRefreshStore
                DSPlvwSelectedInvoice = -1
            End Try

            'Stop Splash Processing
            XProcessCount -= 1
            If XProcessCount <= 0 Then
                XProcessCount = 0
                WorkingBit = False
                XProcessing = Nothing
                GC.Collect()
            End If

        End If

#Region "Logging"
        AppendSB("End Change Dispatch Status")
        LogGSB()
#End Region
    End Sub

    Private Sub mnuDSPStatusDispatchedManual_lvw_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuDSPStatusDispatchedManual_lvw.Click
#Region "Logging"
        AppendSB("Begin Change Dispatch Status")
        AppendSB("Selected Item Count: " & DSPlvwQueueSum.SelectedItems.Count.ToString)
#End Region
        If DSPlvwQueueSum.SelectedItems.Count > 0 Then
#Region "Logging"
            AppendSB("Call " & DSPlvwQueueSum.SelectedItems(0).Text)
            AppendSB("Old Status: " & DSPlvwQueueSum.SelectedItems(0).SubItems(1).Text)
            AppendSB("New Status: DISPATCHED (Manual)")
#End Region
            DSPlvwSelectedInvoice = DSPlvwQueueSum.SelectedItems(0).Text.ToString

            'Perform a single queue refresh with a single item change, rather than 3 reloads.
            Dim DispatchQueueRefreshStore As Boolean = DispatchQueueRefresh
            DispatchQueueRefresh = False

            DSPSQLCriteria = DSPlvwQueueSum.SelectedItems(0).Text
            DSPSQLNewValue = "DISPATCHED"
            DSPSQLField = "CURRENT_STATUS"

            TXTMSGAutoLoad = True
            TXTMSGAutoLoadType = "DSP"
            ' AutoSend is False here, in contrast to the express handler's True; the other two
            ' TXTMSG flags match.
            TXTMSGAutoSend = False
            TimerBypass = True
            Using txtmsg As New TowAdmin.TextMessaging
                txtmsg.ShowDialog(Me)
            End Using
            Using DSPAutoUpdate As New DSPAutoUpdate
                DSPAutoUpdate.ShowDialog(Me)
            End Using
            TimerBypass = False

            'Start Splash Processing
            WorkingBit = True
            XProcessCount += 1
            Dim XProcessing As New ClassXProcessing(10)
            If XProcessCount <= 1 Then
                XProcessCount = 1
                SplashProgressMax = 100
                SplashProgress = 1
                XProcessing.Start()
            End If

            Try
                DSPFillQueueTreeView()
                DSPFillQueueListView()
            Catch ex As Exception
                AppendSB(Me.Name.ToString & ": mnuDSPStatusDispatchedTime_lvw")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()

                ProcessingPause = True
                MsgBox("Unable to change Dispatch Status", MsgBoxStyle.OkOnly, "Change Dispatch Status")
                ProcessingPause = False
            Finally
                DispatchQueueRefresh = DispatchQueueRefreshStore
                DSPlvwSelectedInvoice = -1
            End Try

            'Stop Splash Processing
            XProcessCount -= 1
            If XProcessCount <= 0 Then
                XProcessCount = 0
                WorkingBit = False
                XProcessing = Nothing
                GC.Collect()
            End If

#Region "Logging"
            ' Unlike the other status handlers, these closing lines sit inside the If, so with no
            ' selection only the Begin lines are appended and LogGSB is not called.
            AppendSB("End Change Dispatch Status")
            LogGSB()
#End Region
        End If
    End Sub

    Private Sub mnuDSPStatusDispatchedTime_lvw_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuDSPStatusDispatchedTime_lvw.Click
#Region "Logging"
        AppendSB("Begin Change Dispatch Status")
        AppendSB("Selected Item Count: " & DSPlvwQueueSum.SelectedItems.Count.ToString)
#End Region
        ' Time-only dispatch writes DISPATCHED without showing the text-messaging dialog, so only
        ' the update dialog opens.
        If DSPlvwQueueSum.SelectedItems.Count > 0 Then
#Region "Logging"
            AppendSB("Call " & DSPlvwQueueSum.SelectedItems(0).Text)
            AppendSB("Old Status: " & DSPlvwQueueSum.SelectedItems(0).SubItems(1).Text)
            AppendSB("New Status: DISPATCHED (Time Only)")
#End Region
            DSPlvwSelectedInvoice = DSPlvwQueueSum.SelectedItems(0).Text.ToString

            'Perform a single queue refresh with a single item change, rather than 3 reloads.
            Dim DispatchQueueRefreshStore As Boolean = DispatchQueueRefresh
            DispatchQueueRefresh = False

            DSPSQLCriteria = DSPlvwQueueSum.SelectedItems(0).Text
            DSPSQLNewValue = "DISPATCHED"
            DSPSQLField = "CURRENT_STATUS"

            TimerBypass = True
            Using DSPAutoUpdate As New DSPAutoUpdate
                DSPAutoUpdate.ShowDialog(Me)
            End Using
            TimerBypass = False

            'Start Splash Processing
            WorkingBit = True
            ' The splash counter is handled the same way as in the other status handlers.
            XProcessCount += 1
            Dim XProcessing As New ClassXProcessing(10)
            If XProcessCount <= 1 Then
                XProcessCount = 1
                SplashProgressMax = 100
                SplashProgress = 1
                XProcessing.Start()
            End If

            Try
                DSPFillQueueTreeView()
                DSPFillQueueListView()
            Catch ex As Exception
                AppendSB(Me.Name.ToString & ": mnuDSPStatusDispatchedTime_lvw")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()

                ProcessingPause = True
                MsgBox("Unable to change Dispatch Status", MsgBoxStyle.OkOnly, "Change Dispatch Status")
                ProcessingPause = False
            Finally
                DispatchQueueRefresh = DispatchQueueRefreshStore
                DSPlvwSelectedInvoice = -1
            End Try

            'Stop Splash Processing
            XProcessCount -= 1
            If XProcessCount <= 0 Then
                XProcessCount = 0
                WorkingBit = False
                XProcessing = Nothing
                GC.Collect()
            End If

        End If
#Region "Logging"
        ' The End lines follow the If here, so they are logged even when nothing is selected.
        AppendSB("End Change Dispatch Status")
        LogGSB()
#End Region
    End Sub
End Class
