' Handles the transport and dispatch parts of the main window: stepping through transport records,
' loading the transport dataset with a retry loop for a locked database, and the dispatch summary
' and detail buttons and links. Most handlers follow one pattern: they set shared globals such as
' DSPSQLCriteria or the note globals, raise TimerBypass while a modal dialog is open, and then
' refresh data. Longer work is wrapped in the XProcessCount counter, so only the outermost call
' starts a ClassXProcessing splash and only the outermost exit clears WorkingBit. Errors are
' written with AppendSB, flushed with LogGSB, and shown in message boxes while ProcessingPause and
' SplashPause are raised.
Imports System.IO
Imports System.Text
Imports System.Runtime.InteropServices
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Partial Public Class MainWindow

#Region "Transport Processing"

    ''' <summary>
    ''' Moves the transport binding one row forward and refreshes the position label and transport
    ''' text. The binding manager keeps Position inside the row range, so clicking on the last row
    ''' leaves it on the last row.
    ''' </summary>
    Private Sub TRNbtnNavNext_Click(sender As Object, e As EventArgs) Handles TRNbtnNavNext.Click
        AppendSB("Transport - Click Nav Next")

        'Set the current row number
        Me.BindingContext(DS_Transport_Info1, "qry_TRANSPORT_INFO").Position += 1
        ' The position change is made in code, so the label update is called directly here.
        DS_Transport_Info1_PositionChanged()

        ' The trace lines are buffered with AppendSB and written out together by LogGSB.
        AppendSB("End Nav Next")
        LogGSB()
    End Sub

    ''' <summary>
    ''' Shows a one-based position, so Position 0 of 3 rows reads "1 of  3". It then rebuilds the
    ''' transport data text through TRNDataStringBuilder.
    ''' </summary>
    Private Sub DS_Transport_Info1_PositionChanged()
        'Set the element label
        TRNlblNavLocation.Text = (Me.BindingContext(DS_Transport_Info1, "qry_TRANSPORT_INFO").Position + 1).ToString & " of  " & Me.BindingContext(DS_Transport_Info1, "qry_TRANSPORT_INFO").Count.ToString
        TRNDataStringBuilder()
    End Sub

    ''' <summary>
    ''' Refills DS_Transport_Info1 and returns its row count. A locked database is retried five
    ''' times before the user is asked whether to keep waiting. If the user gives up, or a non-lock
    ''' error occurs, DBLockedProceed ends False and the function returns Nothing, which is 0 for an
    ''' Integer.
    ''' </summary>
    Private Function Load_DS_Transport_Info() As Integer

        ' The outer Try catches the exception rethrown by the inner non-lock branch and reports it
        ' to the user.
        Try
            ' These four shared flags drive the loop. DBLocked keeps it running, DBLockedProceed
            ' records whether loading may go on, DBLockedFail marks a failure, and DBLockedRetry
            ' counts attempts.
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False

            ' Each pass either ends the loop by setting DBLocked False, or goes round again after
            ' a lock-type exception.
            While DBLocked = True
                Try
                    ' A failed connection check throws, so it goes through the same catch and lock
                    ' test as a failed Fill.
                    If CheckDBConnection(True) Then
                        ' fill the DataSet.
                        If oConnTowAdmin.State = ConnectionState.Closed Then oConnTowAdmin.Open()

                        ' The dataset is cleared first so that Fill does not add rows on top of a
                        ' previous load.
                        DS_Transport_Info1.Clear()
                        Me.DA_Transport_Info.Fill(DS_Transport_Info1)
                    Else
                        Throw New Exception("Database is in use; LocalStack:" & Name & ": LoadDS")
                    End If
                    ' A success after at least one retry is logged, so the log shows the lock
                    ' cleared.
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")

                    DBLocked = False
                Catch ex As Exception
                    ' DBException decides from the message text whether the error is a lock to
                    ' retry. Any other error takes the Else branch.
                    If DBException(ex.Message.ToString) Then
                        ' After five failed retries (counter 0 to 4 logged as "1 of 5" to "5 of
                        ' 5"), the user decides. "Yes" resets the counter for another five tries.
                        ' "No" ends the loop with DBLockedProceed False.
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ' The pause flags are raised while the message box is open, and
                            ' lowered once it closes.
                            ProcessingPause = True
                            SplashPause = True
                            Dim sMsg As String = "Database is still locked, do you wish to wait?"
                            If (MsgBox(sMsg, MsgBoxStyle.YesNo, "TowAdmin Database Locked") = MsgBoxResult.No) Then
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
                        ' This is skipped after a "No", so no further retry is logged or waited
                        ' for.
                        If DBLockedProceed Then
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            ' Spins while DBLockedPause is True, so the next attempt starts only
                            ' after that flag has been cleared. It is then set back to True to
                            ' hold the following retry.
                            While DBLockedPause
                            End While
                            DBLockedPause = True
                        End If
                    Else
                        ' A non-lock error is logged and marked as a failure, then rethrown to the
                        ' outer Catch, which logs it a second time and shows it.
                        AppendSB(Me.Name.ToString & ": " & "Load_DS_Transport_Info")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw ex
                    End If
                Finally
                    ' Runs on every pass, whether it succeeded or failed. The shared connection is
                    ' closed unless the application is set to keep it open.
                    If KeepDBConnectionOpen = False Then
                        oConnTowAdmin.Close()
                    End If
                End Try
            End While

            ' Resets the shared lock flags to their armed state for the next database call.
            ' DBLockedProceed is left as it is, because the return value below depends on it.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": " & "Load_DS_Transport_Info")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, , Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        ' The count comes from the binding manager of "qry_TRANSPORT_INFO", so it is the number of
        ' rows just filled.
        If DBLockedProceed Then
            Return BindingContext(DS_Transport_Info1, "qry_TRANSPORT_INFO").Count
        Else
            Return Nothing
        End If

    End Function

#End Region

#Region "Dispatch Summary Processing"

    ''' <summary>
    ''' Shows the legend dialog with the dispatch queue refresh turned off and TimerBypass set. The
    ''' saved refresh setting is put back afterwards, so a refresh that was already off stays off.
    ''' </summary>
    Private Sub DSPbtnShowLegend_Click(sender As Object, e As EventArgs) Handles DSPbtnShowLegend.Click
        Dim bkStatus As Boolean = DispatchQueueRefresh
        DispatchQueueRefresh = False
        TimerBypass = True
        Using dlg As New DSPLegend
            dlg.ShowDialog(Me)
        End Using
        TimerBypass = False
        DispatchQueueRefresh = bkStatus
    End Sub

    ''' <summary>
    ''' Opens the action context menu under the Take Action button, but only when a queue row is
    ''' selected. Otherwise the user is told to select one.
    ''' </summary>
    Private Sub DSPbtnTakeAction_Click(sender As Object, e As EventArgs) Handles DSPbtnTakeAction.Click
        'Make sure that there is something selected
        If DSPlvwQueueSum.SelectedItems.Count > 0 Then
            ' Any exception while showing the menu is ignored, so the click simply does nothing.
            Try
                ' Create Point on lower-left corner of control.
                Dim p1 As New Point(0, 20)
                ' Make the context menu visible at (0, 20).
                Me.cmnuDispatchSummarylvw.Show(DSPbtnTakeAction, p1)
            Catch ex As Exception
            End Try
        Else
            ' ProcessingPause is held True only while the message box is open.
            ProcessingPause = True
            MsgBox("Please select a call to take action on", MsgBoxStyle.OkOnly, "Take Action on Dispatch Call")
            ProcessingPause = False
        End If
    End Sub

    ''' <summary>
    ''' Runs the new-dispatch wizard. The first dialog sets ShowNext and QuickCreate. Unless
    ''' QuickCreate is set, the second wizard dialog opens on its first tab page. The main window
    ''' then goes to the dispatch summary, or to the dispatch search with DSPSQLCriteria in the
    ''' quick-find box, and the queue views are reloaded.
    ''' </summary>
    Private Sub DSPbtnCreateNew_Click(sender As Object, e As EventArgs) Handles DSPbtnCreateNew.Click
        AppendSB("Dispatch Summary - Click New Dispatch")
        Dim bkStatus As Boolean = DispatchQueueRefresh
        DispatchQueueRefresh = False
        TimerBypass = True
        Using dlg As New DSPNewDispatch1
            dlg.ShowDialog(Me)
        End Using
        TimerBypass = False
        ' If the first dialog leaves ShowNext False, the refresh setting is only restored, and
        ' nothing is reloaded.
        If ShowNext Then
            Try
                If Not QuickCreate Then
                    AppendSB("Show Dispatch Wizard 2")
                    ' WizardButtons and SubTPIndex 0 are set before DSPInformation opens, and
                    ' WizardButtons is cleared after it closes.
                    WizardButtons = True
                    SubTPIndex = 0
                    TimerBypass = True
                    Using dlg As New DSPInformation
                        dlg.ShowDialog(Me)
                    End Using
                    TimerBypass = False
                    WizardButtons = False
                End If

                DispatchQueueRefresh = bkStatus

                ' ShowNext is read again here, because the second dialog may have changed it.
                If ShowNext Then
                    'Load the Dispatch Detail TP
                    MasterTab.SelectedIndex = Me.TPDispatch.TabIndex
                    DispatchTab.SelectedIndex = Me.TPDispatchSummary.TabIndex
                Else
                    MasterTab.SelectedIndex = Me.TPSearch.TabIndex
                    SearchTab.SelectedIndex = Me.TPDispatchSearch.TabIndex
                    FNDDSPtxtQuickFind.Text = DSPSQLCriteria.ToString
                End If
            Catch ex As Exception
                ' TimerBypass is cleared here as well, in case an exception was thrown while a
                ' dialog had it set.
                TimerBypass = False
                AppendSB(Me.Name.ToString & ": DSPbtnCreateNew")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()
                ProcessingPause = True
                SplashPause = True
                MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, , Text.ToString & " Error")
                SplashPause = False
                ProcessingPause = False
            End Try
            ' Restored again after the Try, so the refresh setting comes back even when the Try
            ' failed before its own restore.
            DispatchQueueRefresh = bkStatus
            ' The tree and list views are reloaded so the queue includes what the wizard produced.
            DSPFillQueueTreeView()
            DSPFillQueueListView()
        Else
            DispatchQueueRefresh = bkStatus
        End If
        AppendSB("End Click New Dispatch")
        LogGSB()
    End Sub

    ''' <summary>
    ''' The five detail links (tow, vehicle, queue assignment, charges, queue status) share one
    ''' sequence. Each passes the current call number in DSPSQLCriteria, opens DSPInformation, and
    ''' then reloads the dispatch details under the splash.
    ''' </summary>
    Private Sub DSPTowInformation_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles DSPTowInformation.LinkClicked
        AppendSB("Dispatch Detail - Click Tow Information")
        DSPSQLCriteria = DSPlblCallNumberData.Text
        TimerBypass = True
        Using dlg As New DSPInformation
            dlg.ShowDialog(Me)
        End Using
        TimerBypass = False
        Dim XProcess As ClassXProcessing

        ' WorkingBit stays True until the outermost XProcessCount user finishes.
        WorkingBit = True
        XProcessCount += 1
        XProcess = New ClassXProcessing(10)
        ' Only the first, outermost caller (count 1) resets the progress to 1 of 100 and starts
        ' the splash. A nested call only raises the count, and its ClassXProcessing instance is
        ' never started.
        If XProcessCount <= 1 Then
            XProcessCount = 1
            'Initialize Splash Progress Bar
            SplashProgressMax = 100
            SplashProgress = 1
            XProcess.Start()
        End If

        RefreshDSPDetailsDS()
        XProcessCount -= 1
        ' The count is clamped at 0, so an extra decrement cannot leave it negative.
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            XProcess = Nothing
            GC.Collect()
        End If
        AppendSB("End Tow Information")
        LogGSB()
    End Sub

    ''' <summary>
    ''' Same sequence as the tow information link, for vehicle information.
    ''' </summary>
    Private Sub DSPVehicleInfo_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles DSPVehicleInfo.LinkClicked
        AppendSB("Dispatch Detail - Click Vehicle Information")
        DSPSQLCriteria = DSPlblCallNumberData.Text
        TimerBypass = True
        Using dlg As New DSPInformation
            dlg.ShowDialog(Me)
        End Using
        TimerBypass = False

        Dim XProcess As ClassXProcessing

        WorkingBit = True
        XProcessCount += 1
        XProcess = New ClassXProcessing(10)
        If XProcessCount <= 1 Then
            XProcessCount = 1
            'Initialize Splash Progress Bar
            SplashProgressMax = 100
            SplashProgress = 1
            XProcess.Start()
        End If

        RefreshDSPDetailsDS()
        XProcessCount -= 1
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            XProcess = Nothing
            GC.Collect()
        End If
        AppendSB("End Vehicle Information")
        LogGSB()
    End Sub

    ''' <summary>
    ''' Same sequence as the tow information link, for queue assignment.
    ''' </summary>
    Private Sub DSPQueueAssignment_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles DSPQueueAssignment.LinkClicked
        AppendSB("Dispatch Detail - Click Queue Assignment")
        DSPSQLCriteria = DSPlblCallNumberData.Text
        TimerBypass = True
        Using dlg As New DSPInformation
            dlg.ShowDialog(Me)
        End Using
        TimerBypass = False
        Dim XProcess As ClassXProcessing

        WorkingBit = True
        XProcessCount += 1
        XProcess = New ClassXProcessing(10)
        If XProcessCount <= 1 Then
            XProcessCount = 1
            'Initialize Splash Progress Bar
            SplashProgressMax = 100
            SplashProgress = 1
            XProcess.Start()
        End If

        RefreshDSPDetailsDS()
        XProcessCount -= 1
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            XProcess = Nothing
            GC.Collect()
        End If
        AppendSB("End Queue Assignment")
        LogGSB()
    End Sub

    ''' <summary>
    ''' Same sequence as the tow information link, for towing charges.
    ''' </summary>
    Private Sub DSPTowingCharges_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles DSPTowingCharges.LinkClicked
        AppendSB("Dispatch Detail - Click Towing Charges")
        DSPSQLCriteria = DSPlblCallNumberData.Text
        TimerBypass = True
        Using dlg As New DSPInformation
            dlg.ShowDialog(Me)
        End Using
        TimerBypass = False
        Dim XProcess As ClassXProcessing

        WorkingBit = True
        XProcessCount += 1
        XProcess = New ClassXProcessing(10)
        If XProcessCount <= 1 Then
            XProcessCount = 1
            'Initialize Splash Progress Bar
            SplashProgressMax = 100
            SplashProgress = 1
            XProcess.Start()
        End If

        RefreshDSPDetailsDS()
        XProcessCount -= 1
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            XProcess = Nothing
            GC.Collect()
        End If
        AppendSB("End Towing Charges")
        LogGSB()
    End Sub

    ''' <summary>
    ''' Same sequence as the tow information link, for queue status.
    ''' </summary>
    Private Sub DSPQueueStatus_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles DSPQueueStatus.LinkClicked
        AppendSB("Dispatch Detail - Click Queue Status")
        DSPSQLCriteria = DSPlblCallNumberData.Text
        TimerBypass = True
        Using dlg As New DSPInformation
            dlg.ShowDialog(Me)
        End Using
        TimerBypass = False
        Dim XProcess As ClassXProcessing

        WorkingBit = True
        XProcessCount += 1
        XProcess = New ClassXProcessing(10)
        If XProcessCount <= 1 Then
            XProcessCount = 1
            'Initialize Splash Progress Bar
            SplashProgressMax = 100
            SplashProgress = 1
            XProcess.Start()
        End If

        RefreshDSPDetailsDS()
        XProcessCount -= 1
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            XProcess = Nothing
            GC.Collect()
        End If
        AppendSB("End Queue Status")
        LogGSB()
    End Sub

    ''' <summary>
    ''' Checks that both the pickup and drop addresses have enough parts and that an internet
    ''' service answers. It then writes the directions text to directions.txt in the current
    ''' directory and opens it for viewing.
    ''' </summary>
    Private Sub DSPDrivingDirections_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles DSPDrivingDirections.LinkClicked
        Dim XProcess As ClassXProcessing

        WorkingBit = True
        XProcessCount += 1
        XProcess = New ClassXProcessing(10)
        If XProcessCount <= 1 Then
            XProcessCount = 1
            'Initialize Splash Progress Bar
            SplashProgressMax = 100
            SplashProgress = 1
            XProcess.Start()
        End If

        AppendSB("Verifying Addresses...")
        SplashProgress += 20

        Dim GoodToGo As Boolean = True
        SplashProgress += 20

        ' Starts from 4 parts and subtracts one for each blank or "." label. For example, address
        ' ".", city filled, state "" and zip filled gives 4 - 2 = 2, which is below 3 and fails.
        Dim iFound As Integer = 4
        If DSPlblPickupAddressData.Text = "" Or DSPlblPickupAddressData.Text = "." Then iFound -= 1
        If DSPlblPickupCityData.Text = "" Or DSPlblPickupCityData.Text = "." Then iFound -= 1
        If DSPlblPickupStateData.Text = "" Or DSPlblPickupStateData.Text = "." Then iFound -= 1
        If DSPlblPickupZipData.Text = "" Or DSPlblPickupZipData.Text = "." Then iFound -= 1
        If iFound < 3 Then GoodToGo = False

        SplashProgress += 20

        iFound = 4
        If DSPlblDropAddressData.Text = "" Or DSPlblDropAddressData.Text = "." Then iFound -= 1
        If DSPlblDropCityData.Text = "" Or DSPlblDropCityData.Text = "." Then iFound -= 1
        If DSPlblDropStateData.Text = "" Or DSPlblDropStateData.Text = "." Then iFound -= 1
        If DSPlblDropZipData.Text = "" Or DSPlblDropZipData.Text = "." Then iFound -= 1
        If iFound < 3 Then GoodToGo = False

        ' A failed address check shows a message, and the internet check and file steps are
        ' skipped.
        If Not GoodToGo Then
            ProcessingPause = True
            MsgBox("At least 3 pieces of information per location is needed to calculate distance.", MsgBoxStyle.OkOnly, "Not enough information provided")
            ProcessingPause = False
        Else
            SplashProgress += 40
            Try
                AppendSB("Verifying Internet Connection...")
                SplashProgress += 20
                Dim MyAzure As New TowAdminGlobal_NoObfuscate.AzureServices
                ' An empty reply from GetPortal counts as having no connection, just like an
                ' exception.
                Dim tmpData As String = MyAzure.GetPortal()
                If tmpData = "" Then
                    GoodToGo = False
                Else
                    GoodToGo = True
                End If
            Catch ex As Exception
                AppendSB(Me.Name.ToString & ": DSPDrivingDirections")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()
                ProcessingPause = True
                MsgBox("The Tow Administrator was unable to connect to the Internet. Please go to the Internet tab for more information.")
                GoodToGo = False
                ProcessingPause = False
            End Try
        End If
        SplashProgress += 10
        If GoodToGo Then
            AppendSB("Calculating Directions...")
            SplashProgress += 20
            Dim sbData As StringBuilder = New StringBuilder
            ' The text written to the file is the fixed "Service Unavailable".
            Try
                'Text file holder
                sbData.Insert(0, "Service Unavailable")

                'Turn the separators into line breaks
                sbData.Replace("***", vbCrLf)

                'Write to a text file in the data directory
                If File.Exists(FileSystem.CurDir.ToString & "\" & "directions.txt") Then File.Delete(FileSystem.CurDir.ToString & "\" & "directions.txt")
                ' Any older directions.txt has been deleted first, so the writer starts from an
                ' empty file.
                Dim FileHold As New System.IO.StreamWriter(FileSystem.CurDir.ToString & "\" & "directions.txt")
                FileHold.Write(sbData.ToString)
                FileHold.Close()

                'Open the file with the associated program
                OpenFileForViewing(FileSystem.CurDir.ToString & "\" & "directions.txt")

            Catch ex As Exception
                AppendSB(Me.Name.ToString & ": DSPDrivingDirections")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()
                ProcessingPause = True
                SplashPause = True
                MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, , Text.ToString & " Error")
                SplashPause = False
                ProcessingPause = False
            Finally
                ' Runs whether writing succeeded or not, so the builder is emptied in both cases.
                sbData.Remove(0, sbData.Length)
                sbData = Nothing
            End Try
        End If

        AppendSB("End Driving Directions")
        LogGSB()

        ' The splash counter is released only at the very end, after the logging.
        XProcessCount -= 1
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            XProcess = Nothing
            GC.Collect()
        End If
    End Sub

    ''' <summary>
    ''' Sets the global note fields (call number, type "DSP", action "NEW") that NotesAddEdit reads.
    ''' Afterwards the notes label is rebuilt from ParseNotes so a new note shows at once.
    ''' </summary>
    Private Sub DSPlnkAddNote_LinkClicked(sender As System.Object, e As LinkLabelLinkClickedEventArgs) Handles DSPlnkAddNote.LinkClicked
        gvNotesInvoice = DSPlblCallNumberData.Text
        gvNotesType = "DSP"
        gvNotesAction = "NEW"

        TimerBypass = True
        Using dlg As New NotesAddEdit
            dlg.ShowDialog(Me)
        End Using
        TimerBypass = False

        DSPlblNotes.Text = ParseNotes(DSPlblCallNumberData.Text, "DSP")
    End Sub

    ''' <summary>
    ''' Same as adding a note, but it opens the Notes list dialog and sets no action. The label is
    ''' re-parsed afterwards to show any edits or deletions.
    ''' </summary>
    Private Sub DSPlnkManageNotes_LinkClicked(sender As System.Object, e As LinkLabelLinkClickedEventArgs) Handles DSPlnkManageNotes.LinkClicked
        gvNotesInvoice = DSPlblCallNumberData.Text
        gvNotesType = "DSP"

        TimerBypass = True
        Using dlg As New Notes
            dlg.ShowDialog(Me)
        End Using
        TimerBypass = False

        DSPlblNotes.Text = ParseNotes(DSPlblCallNumberData.Text, "DSP")
    End Sub

    ''' <summary>
    ''' Opens the delete dialog for the current call. It then points DA_DSP_Details at all
    ''' incomplete dispatches and reloads, so the details view is rebuilt whether or not anything
    ''' was deleted.
    ''' </summary>
    Private Sub DSPbtnDelete_Click(sender As System.Object, e As System.EventArgs) Handles DSPbtnDelete.Click
        AppendSB("Dispatch Detail - Click Delete")
        DSPSQLCriteria = DSPlblCallNumberData.Text
        TimerBypass = True
        Using dlg As New DSPDelete
            dlg.ShowDialog(Me)
        End Using
        TimerBypass = False

        Dim sm_sql As String
        'Set the dispatch detail dataset to dump all of the dispatch info
        Select Case SQL_DatabaseType
            ' The Boolean literal depends on the database type: "MDE" uses FALSE and "SQL" uses 0.
            ' Any other type falls back to the "MDE" form.
            Case "MDE"
                sm_sql = "SELECT " & FieldList_tbl_DISPATCH() & " FROM tbl_DISPATCH WHERE DISPATCH_COMPLETE = FALSE"
            Case "SQL"
                sm_sql = "SELECT " & FieldList_tbl_DISPATCH() & " FROM tbl_DISPATCH WHERE DISPATCH_COMPLETE = 0"
            Case Else
                sm_sql = "SELECT " & FieldList_tbl_DISPATCH() & " FROM tbl_DISPATCH WHERE DISPATCH_COMPLETE = FALSE"
        End Select
        ' The select text has to be changed before RefreshDSPDetailsDS, so that the reload uses
        ' this query.
        Me.DA_DSP_Details.SelectCommand.CommandText = sm_sql

        Dim XProcess As ClassXProcessing

        WorkingBit = True
        XProcessCount += 1
        XProcess = New ClassXProcessing(10)
        If XProcessCount <= 1 Then
            XProcessCount = 1
            'Initialize Splash Progress Bar
            SplashProgressMax = 100
            SplashProgress = 1
            XProcess.Start()
        End If
        Try
            RefreshDSPDetailsDS()
            ' When DBLockedProceed is False after the refresh, a failure message is shown instead
            ' of switching to the details tab.
            If DBLockedProceed Then
                'Load the Dispatch Detail TP
                MasterTab.SelectedIndex = Me.TPDispatch.TabIndex
                DispatchTab.SelectedIndex = Me.TPDispatchDetails.TabIndex
            Else
                ProcessingPause = True
                MsgBox("Unable to Load Dispatch Information (MainWindow_Delete)", MsgBoxStyle.OkOnly, "Load Dispatch Information Failed")
                ProcessingPause = False
                AppendSB("Load Dataset Failed - MainWindow_Delete")
            End If
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": DSP Delete")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, , Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try

        AppendSB("End Delete")
        LogGSB()

        ' The decrement sits outside the Try, so it still runs after an exception has been
        ' reported.
        XProcessCount -= 1
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            XProcess = Nothing
            GC.Collect()
        End If
    End Sub

#End Region

End Class
