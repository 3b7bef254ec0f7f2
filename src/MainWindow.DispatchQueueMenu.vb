' Handles the dispatch queue's context menu and list double-click on the main window: setting a
' call's status, opening its details or a text message, switching the queue view, and toggling
' truck grouping and audible alerts. Status, detail and message handlers act on the first selected
' list row and pass its text to a modal dialog through shared DSPSQL fields. Every handler pauses
' automatic queue refresh by saving DispatchQueueRefresh, clearing it, and restoring it in a
' Finally block. Refills are bracketed by the shared XProcessCount counter, which starts a
' ClassXProcessing instance only on the outermost entry and clears WorkingBit when it drops back
' to zero.
Imports TowAdmin.TowAdminGlobal
Partial Public Class MainWindow
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Marks the selected call CLEAR through the DSPAutoUpdate dialog, clears the cloud sync flag,
    ''' then rebuilds the queue tree and list.
    ''' </summary>
    Private Sub mnuDSPStatusCompleteClear_lvw_Click(sender As Object, e As EventArgs) Handles mnuDSPStatusCompleteClear_lvw.Click

        AppendSB("Begin Change Dispatch Status")

        AppendSB("Selected Item Count: " & DSPlvwQueueSum.SelectedItems.Count.ToString)

        ' With nothing selected, only the begin and end log lines are written; no dialog, flag
        ' change or refill happens.
        If DSPlvwQueueSum.SelectedItems.Count > 0 Then

            AppendSB("Call " & DSPlvwQueueSum.SelectedItems(0).Text)
            ' SubItems(1) is read as the current status, so the row must have at least two columns
            ' or this throws before any shared state is touched.
            AppendSB("Old Status: " & DSPlvwQueueSum.SelectedItems(0).SubItems(1).Text)
            AppendSB("New Status: CLEAR")

            ' Only the first selected row is acted on; other selected rows are ignored. The
            ' Finally block resets this to -1 once the refill is done.
            DSPlvwSelectedInvoice = DSPlvwQueueSum.SelectedItems(0).Text.ToString

            ' The old refresh setting is kept locally so the Finally block can put it back whether
            ' the refill succeeds or throws.
            Dim DS_SAVE As Boolean = DispatchQueueRefresh
            DispatchQueueRefresh = False

            ' These three shared fields are the only inputs set for DSPAutoUpdate, which is built
            ' with no arguments, so they must be assigned before ShowDialog.
            DSPSQLCriteria = DSPlvwQueueSum.SelectedItems(0).Text
            DSPSQLNewValue = "CLEAR"
            DSPSQLField = "CURRENT_STATUS"

            ' TimerBypass stays True for as long as the modal dialog is open and is cleared as
            ' soon as ShowDialog returns.
            TimerBypass = True
            Using frm As New DSPAutoUpdate
                frm.ShowDialog(Me)
            End Using
            TimerBypass = False

            ' A set sync flag is simply cleared; when it was already off, that fact is only
            ' written to the log.
            If gvTDSyncActive = True Then
                gvTDSyncActive = False
            Else
                AppendSB("Cloud Sync Not Active")
            End If

            WorkingBit = True
            XProcessCount += 1
            ' A new ClassXProcessing is built on each call, but only the outermost call starts it.
            ' Starting from 0, this call raises the count to 1 and starts it; a second handler
            ' entered meanwhile raises it to 2 and skips the start.
            Dim MyXProcess As New ClassXProcessing(10)
            ' The clamp keeps the count from running below one: a stray count of -1 becomes 0
            ' after the increment and is then forced to 1.
            If XProcessCount <= 1 Then
                XProcessCount = 1
                ' Progress is reset to 1 of 100 before the instance is started.
                SplashProgressMax = 100
                SplashProgress = 1
                MyXProcess.Start()
            End If

            Try

                ' The tree is rebuilt before the list, so both reflect the new status; a failure
                ' in either lands in the Catch and skips the rest.
                DSPFillQueueTreeView()
                DSPFillQueueListView()

            Catch ex As Exception
                AppendSB(Me.Name.ToString & ": mnuDSPStatusCompleteClear_lvw")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()
                ' ProcessingPause is held True only while the error message box is open.
                ProcessingPause = True
                MsgBox("Unable to change Dispatch Status", , "Change Dispatch Status")
                ProcessingPause = False
            Finally

                ' Restoring here resumes automatic refresh only if it was on before this handler
                ' ran, and clears the selected invoice even after an error.
                DispatchQueueRefresh = DS_SAVE
                DSPlvwSelectedInvoice = -1

            End Try

            ' Only the call that brings the count back to 0 clears WorkingBit and forces a
            ' collection; with count 2 an inner handler leaves it at 1 and the outer one finishes
            ' the cleanup.
            XProcessCount -= 1
            If XProcessCount <= 0 Then
                XProcessCount = 0
                WorkingBit = False
                MyXProcess = Nothing
                GC.Collect()
            End If

        End If

        AppendSB("End Change Dispatch Status")
        LogGSB()

    End Sub

    ''' <summary>
    ''' Same flow as the CLEAR handler but sets the status to COMPLETE, and it leaves gvTDSyncActive
    ''' as it was.
    ''' </summary>
    Private Sub mnuDSPStatusCompleteKeep_lvw_Click(sender As Object, e As EventArgs) Handles mnuDSPStatusCompleteKeep_lvw.Click

        AppendSB("Begin Change Dispatch Status")

        AppendSB("Selected Item Count: " & DSPlvwQueueSum.SelectedItems.Count.ToString)

        If DSPlvwQueueSum.SelectedItems.Count > 0 Then

            AppendSB("Call " & DSPlvwQueueSum.SelectedItems(0).Text)
            AppendSB("Old Status: " & DSPlvwQueueSum.SelectedItems(0).SubItems(1).Text)
            AppendSB("New Status: COMPLETE")

            DSPlvwSelectedInvoice = DSPlvwQueueSum.SelectedItems(0).Text.ToString

            Dim DS_SAVE As Boolean = DispatchQueueRefresh
            DispatchQueueRefresh = False

            DSPSQLCriteria = DSPlvwQueueSum.SelectedItems(0).Text
            DSPSQLNewValue = "COMPLETE"
            DSPSQLField = "CURRENT_STATUS"

            TimerBypass = True
            Using frm As New DSPAutoUpdate
                frm.ShowDialog(Me)
            End Using
            TimerBypass = False

            WorkingBit = True
            XProcessCount += 1
            Dim MyXProcess As New ClassXProcessing(10)
            If XProcessCount <= 1 Then
                XProcessCount = 1
                SplashProgressMax = 100
                SplashProgress = 1
                MyXProcess.Start()
            End If

            Try

                DSPFillQueueTreeView()
                DSPFillQueueListView()

            Catch ex As Exception
                AppendSB(Me.Name.ToString & ": mnuDSPStatusCompleteKeep_lvw")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()
                ProcessingPause = True
                MsgBox("Unable to change Dispatch Status", , "Change Dispatch Status")
                ProcessingPause = False
            Finally

                DispatchQueueRefresh = DS_SAVE
                DSPlvwSelectedInvoice = -1

            End Try

            XProcessCount -= 1
            If XProcessCount <= 0 Then
                XProcessCount = 0
                WorkingBit = False
                MyXProcess = Nothing
                GC.Collect()
            End If

        End If

        AppendSB("End Change Dispatch Status")
        LogGSB()

    End Sub

    ''' <summary>
    ''' Same flow as the CLEAR handler with the status CANCELLED, including clearing the cloud sync
    ''' flag.
    ''' </summary>
    Private Sub mnuDSPStatusCancel_lvw_Click(sender As Object, e As EventArgs) Handles mnuDSPStatusCancel_lvw.Click

        AppendSB("Begin Change Dispatch Status")

        AppendSB("Selected Item Count: " & DSPlvwQueueSum.SelectedItems.Count.ToString)

        If DSPlvwQueueSum.SelectedItems.Count > 0 Then

            AppendSB("Call " & DSPlvwQueueSum.SelectedItems(0).Text)
            AppendSB("Old Status: " & DSPlvwQueueSum.SelectedItems(0).SubItems(1).Text)
            AppendSB("New Status: CANCELLED")

            DSPlvwSelectedInvoice = DSPlvwQueueSum.SelectedItems(0).Text.ToString

            Dim DS_SAVE As Boolean = DispatchQueueRefresh
            DispatchQueueRefresh = False

            DSPSQLCriteria = DSPlvwQueueSum.SelectedItems(0).Text
            DSPSQLNewValue = "CANCELLED"
            DSPSQLField = "CURRENT_STATUS"

            TimerBypass = True
            Using frm As New DSPAutoUpdate
                frm.ShowDialog(Me)
            End Using
            TimerBypass = False

            If gvTDSyncActive = True Then
                gvTDSyncActive = False
            Else
                AppendSB("Cloud Sync Not Active")
            End If

            WorkingBit = True
            XProcessCount += 1
            Dim MyXProcess As New ClassXProcessing(10)
            If XProcessCount <= 1 Then
                XProcessCount = 1
                SplashProgressMax = 100
                SplashProgress = 1
                MyXProcess.Start()
            End If

            Try

                DSPFillQueueTreeView()
                DSPFillQueueListView()

            Catch ex As Exception
                AppendSB(Me.Name.ToString & ": mnuDSPStatusResponding_lvw")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()
                ProcessingPause = True
                MsgBox("Unable to change Dispatch Status", , "Change Dispatch Status")
                ProcessingPause = False
            Finally

                DispatchQueueRefresh = DS_SAVE
                DSPlvwSelectedInvoice = -1

            End Try

            XProcessCount -= 1
            If XProcessCount <= 0 Then
                XProcessCount = 0
                WorkingBit = False
                MyXProcess = Nothing
                GC.Collect()
            End If

        End If

        AppendSB("End Change Dispatch Status")
        LogGSB()

    End Sub

    ''' <summary>
    ''' Stores view 0 as the default dispatch view, then switches the queue to it and refills.
    ''' </summary>
    Private Sub mnuDSPViewAll_Click(sender As Object, e As EventArgs) Handles mnuDSPViewAll.Click

        WorkingBit = True
        XProcessCount += 1
        Dim MyXProcess As New ClassXProcessing(10)
        If XProcessCount <= 1 Then
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            MyXProcess.Start()
        End If

        ' Declared outside the Try so the Finally block can read it; it holds False until
        ' assigned.
        Dim DS_SAVE As Boolean

        Try

            AppendSB("Click Change Dispatch View - View All")

            DS_SAVE = DispatchQueueRefresh
            DispatchQueueRefresh = False

            ' Row 0 of the settings table carries the defaults; the new view is saved before the
            ' screen changes, so it persists even if the refill later fails.
            DS_tbl_DEFAULT_SETTINGS1.tbl_DEFAULT_SETTINGS(0).DEFAULT_DSP_VIEW = 0
            Save_tbl_DEFAULT_SETTINGS()

            ' The view state and lists change only when DBLockedProceed is True after the save;
            ' otherwise the default is stored but DSPViewState and the displayed queue stay as
            ' they were.
            If DBLockedProceed = True Then
                DSPViewState = 0
                DSPFillQueueTreeView()
                DSPFillQueueListView()
            End If

        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": mnuDSPViewAll_tvw")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            MsgBox("Unable to change Dispatch View", , "Change Dispatch View")
            ProcessingPause = False
        Finally

            DispatchQueueRefresh = DS_SAVE

        End Try

        XProcessCount -= 1
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            MyXProcess = Nothing
            GC.Collect()
        End If

        AppendSB("End Change Dispatch View")
        LogGSB()

    End Sub

    ''' <summary>
    ''' Stores view 1 as the default dispatch view, then switches and refills under the same
    ''' DBLockedProceed check as the other view handlers.
    ''' </summary>
    Private Sub mnuDSPViewActive_Click(sender As Object, e As EventArgs) Handles mnuDSPViewActive.Click

        WorkingBit = True
        XProcessCount += 1
        Dim MyXProcess As New ClassXProcessing(10)
        If XProcessCount <= 1 Then
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            MyXProcess.Start()
        End If

        Dim DS_SAVE As Boolean

        Try

            AppendSB("Click Change Dispatch View - View Active")

            DS_SAVE = DispatchQueueRefresh
            DispatchQueueRefresh = False

            ' DEFAULT_DSP_VIEW and DSPViewState are kept equal, 1 here, so the saved default
            ' matches what is shown.
            DS_tbl_DEFAULT_SETTINGS1.tbl_DEFAULT_SETTINGS(0).DEFAULT_DSP_VIEW = 1
            Save_tbl_DEFAULT_SETTINGS()

            If DBLockedProceed = True Then
                DSPViewState = 1
                DSPFillQueueTreeView()
                DSPFillQueueListView()
            End If

        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": mnuDSPViewActive_tvw")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            MsgBox("Unable to change Dispatch View", , "Change Dispatch View")
            ProcessingPause = False
        Finally

            DispatchQueueRefresh = DS_SAVE

        End Try

        XProcessCount -= 1
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            MyXProcess = Nothing
            GC.Collect()
        End If

        AppendSB("End Change Dispatch View")
        LogGSB()

    End Sub

    ''' <summary>
    ''' Stores view 2 as the default dispatch view, then switches and refills under the same
    ''' DBLockedProceed check.
    ''' </summary>
    Private Sub mnuDSPViewComplete_Click(sender As Object, e As EventArgs) Handles mnuDSPViewComplete.Click

        WorkingBit = True
        XProcessCount += 1
        Dim MyXProcess As New ClassXProcessing(10)
        If XProcessCount <= 1 Then
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            MyXProcess.Start()
        End If

        Dim DS_SAVE As Boolean

        Try

            AppendSB("Click Change Dispatch View - View Completed")

            DS_SAVE = DispatchQueueRefresh
            DispatchQueueRefresh = False

            DS_tbl_DEFAULT_SETTINGS1.tbl_DEFAULT_SETTINGS(0).DEFAULT_DSP_VIEW = 2
            Save_tbl_DEFAULT_SETTINGS()

            If DBLockedProceed = True Then
                DSPViewState = 2
                DSPFillQueueTreeView()
                DSPFillQueueListView()
            End If

        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": mnuDSPViewCompleted_tvw")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            MsgBox("Unable to change Dispatch View", , "Change Dispatch View")
            ProcessingPause = False
        Finally

            DispatchQueueRefresh = DS_SAVE

        End Try

        XProcessCount -= 1
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            MyXProcess = Nothing
            GC.Collect()
        End If

        AppendSB("End Change Dispatch View")
        LogGSB()

    End Sub

    ''' <summary>
    ''' Toggles grouping of the queue by truck, persists the choice, and rebuilds the display.
    ''' </summary>
    Private Sub mnuDSPTruckQ_Click(sender As Object, e As EventArgs) Handles mnuDSPTruckQ.Click

        WorkingBit = True
        XProcessCount += 1
        Dim MyXProcess As New ClassXProcessing(10)
        If XProcessCount <= 1 Then
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            MyXProcess.Start()
        End If

        Dim DS_SAVE As Boolean

        Try

            AppendSB("Click Change Dispatch View - Truck Queue")

            DS_SAVE = DispatchQueueRefresh
            DispatchQueueRefresh = False

            ' The saved column and the in-memory DSPShowTruckQ flag are flipped together, so after
            ' one click both read True if both were False.
            If DSPShowTruckQ Then
                DS_tbl_DEFAULT_SETTINGS1.tbl_DEFAULT_SETTINGS(0).DEFAULT_DSP_VIEW_BYTRUCK = False
                DSPShowTruckQ = False
            Else
                DS_tbl_DEFAULT_SETTINGS1.tbl_DEFAULT_SETTINGS(0).DEFAULT_DSP_VIEW_BYTRUCK = True
                DSPShowTruckQ = True
            End If

            Save_tbl_DEFAULT_SETTINGS()

            If DBLockedProceed = True Then
                ' UpdateDSPView runs before the refill so the tree and list are built with the new
                ' grouping setting.
                UpdateDSPView()
                DSPFillQueueTreeView()
                DSPFillQueueListView()
            End If

        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": mnuDSPTruckQ_tvw")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            MsgBox("Unable to change Dispatch View", , "Change Dispatch View")
            ProcessingPause = False
        Finally

            DispatchQueueRefresh = DS_SAVE

        End Try

        XProcessCount -= 1
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            MyXProcess = Nothing
            GC.Collect()
        End If

        AppendSB("End Change Dispatch View")
        LogGSB()

    End Sub

    ''' <summary>
    ''' Toggles audible alerts and persists the choice; no refill follows, since only the alert
    ''' setting changes.
    ''' </summary>
    Private Sub mnuDSPSound_Click(sender As Object, e As EventArgs) Handles mnuDSPSound.Click

        WorkingBit = True
        XProcessCount += 1
        Dim MyXProcess As New ClassXProcessing(10)
        If XProcessCount <= 1 Then
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            MyXProcess.Start()
        End If

        Dim DS_SAVE As Boolean

        Try

            AppendSB("Click Change Dispatch View - Toggle Audible Alerts")

            DS_SAVE = DispatchQueueRefresh
            DispatchQueueRefresh = False

            ' DEFAULT_SUPPRESS_ALERT and DEFDisableAlerts are flipped together; True in both means
            ' alerts are suppressed.
            If DEFDisableAlerts Then
                DS_tbl_DEFAULT_SETTINGS1.tbl_DEFAULT_SETTINGS(0).DEFAULT_SUPPRESS_ALERT = False
                DEFDisableAlerts = False
            Else
                DS_tbl_DEFAULT_SETTINGS1.tbl_DEFAULT_SETTINGS(0).DEFAULT_SUPPRESS_ALERT = True
                DEFDisableAlerts = True
            End If

            Save_tbl_DEFAULT_SETTINGS()

        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": mnuDSPSound")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            MsgBox("Unable to change Dispatch View", , "Change Dispatch View")
            ProcessingPause = False
        Finally

            DispatchQueueRefresh = DS_SAVE

        End Try

        XProcessCount -= 1
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            MyXProcess = Nothing
            GC.Collect()
        End If

        AppendSB("End Change Dispatch View")
        LogGSB()

    End Sub

    ''' <summary>
    ''' Opens the details dialog for the first selected call, from the menu or by double-clicking
    ''' the list, then refills the queue when it closes.
    ''' </summary>
    Private Sub mnuDSPAssignTo_lvw_Click(sender As Object, e As EventArgs) Handles mnuDSPAssignTo_lvw.Click, DSPlvwQueueSum.DoubleClick

        AppendSB("Selected Item Count: " & DSPlvwQueueSum.SelectedItems.Count.ToString)

        If DSPlvwQueueSum.SelectedItems.Count > 0 Then

            AppendSB("Call " & DSPlvwQueueSum.SelectedItems(0).Text)
            AppendSB("Current Status: " & DSPlvwQueueSum.SelectedItems(0).SubItems(1).Text)

            DSPlvwSelectedInvoice = DSPlvwQueueSum.SelectedItems(0).Text.ToString

            Dim DS_SAVE As Boolean = DispatchQueueRefresh
            DispatchQueueRefresh = False

            ' Only the criteria field is set here; DSPSQLNewValue and DSPSQLField keep whatever an
            ' earlier handler left in them.
            DSPSQLCriteria = DSPlvwQueueSum.SelectedItems(0).Text

            ' SubTPIndex is reset to 0 before DSPInformation is built, so the dialog does not
            ' inherit a value left by an earlier use.
            SubTPIndex = 0

            TimerBypass = True
            Using frm As New DSPInformation
                frm.ShowDialog(Me)
            End Using
            TimerBypass = False

            WorkingBit = True
            XProcessCount += 1
            Dim MyXProcess As New ClassXProcessing(10)
            If XProcessCount <= 1 Then
                XProcessCount = 1
                SplashProgressMax = 100
                SplashProgress = 1
                MyXProcess.Start()
            End If

            Try

                DSPFillQueueTreeView()
                DSPFillQueueListView()

            Catch ex As Exception
                AppendSB(Me.Name.ToString & ": Edit Details")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()
                ProcessingPause = True
                MsgBox("Unable to Edit Dispatch Details", , "Edit Dispatch Details")
                ProcessingPause = False

            Finally

                ' Restores the saved refresh setting and clears the selected invoice, whether the
                ' refill succeeded or not.
                DispatchQueueRefresh = DS_SAVE
                DSPlvwSelectedInvoice = -1

            End Try

            XProcessCount -= 1
            If XProcessCount <= 0 Then
                XProcessCount = 0
                WorkingBit = False
                MyXProcess = Nothing
                GC.Collect()
            End If

        End If

        AppendSB("End Edit Dispatch Details")
        LogGSB()

    End Sub

    ''' <summary>
    ''' Opens the text messaging dialog preloaded for the selected call; the queue is not refilled
    ''' afterward.
    ''' </summary>
    Private Sub mnuDSPSendTXTMSG_lvw_Click(sender As Object, e As EventArgs) Handles mnuDSPSendTXTMSG_lvw.Click

        AppendSB("Selected Item Count: " & DSPlvwQueueSum.SelectedItems.Count.ToString)

        Dim DS_SAVE As Boolean

        ' With nothing selected, only the selected-item count and the end line are logged.
        If DSPlvwQueueSum.SelectedItems.Count > 0 Then

            AppendSB("Call " & DSPlvwQueueSum.SelectedItems(0).Text)
            AppendSB("Current Status: " & DSPlvwQueueSum.SelectedItems(0).SubItems(1).Text)

            Try

                AppendSB("Begin Send Dispatch Text Message")

                DSPlvwSelectedInvoice = DSPlvwQueueSum.SelectedItems(0).Text.ToString

                DS_SAVE = DispatchQueueRefresh
                DispatchQueueRefresh = False

                DSPSQLCriteria = DSPlvwQueueSum.SelectedItems(0).Text
                ' The status value passed with this call is DISPATCHED, set before the dialog
                ' opens.
                DSPSQLNewValue = "DISPATCHED"
                DSPSQLField = "CURRENT_STATUS"

                ' These flags ask TextMessaging to preload dispatch data of type DSP without
                ' sending on its own.
                TXTMSGAutoLoad = True
                TXTMSGAutoLoadType = "DSP"
                TXTMSGAutoSend = False

                TimerBypass = True

                Using frm As New TextMessaging
                    frm.ShowDialog(Me)
                End Using
                TimerBypass = False

            Catch ex As Exception
                AppendSB(Me.Name.ToString & ": mnuDSPSendTXTMSG_lvw")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()
                ProcessingPause = True
                MsgBox("Unable to Send Dispatch Test Message", , "Send Dispatch Text Message")
                ProcessingPause = False
            Finally
                ' Unlike the other dialog handlers, this one also clears TimerBypass in Finally,
                ' so an exception thrown while the dialog is open still leaves it False.
                TimerBypass = False
                DispatchQueueRefresh = DS_SAVE
                DSPlvwSelectedInvoice = -1
            End Try

        End If

        AppendSB("End Send Dispatch Text Message")
        LogGSB()

    End Sub

End Class
