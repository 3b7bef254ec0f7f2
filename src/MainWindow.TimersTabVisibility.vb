' Handles the dispatch queue's context menu, two form timers and the VisibleChanged events of the
' main tab pages, which coordinate through shared form-level flags. WorkingBit and XProcessCount
' mark the form as busy: each tab handler raises the count and clears WorkingBit only when the
' count falls back to zero, and Timer1 does its periodic work only while WorkingBit is clear and
' gvSubProcessCount is below 1. TimerBypass lets modal work suspend both timers. Handlers set
' ProcessingPause around message boxes, and the main menu page skips one refresh while it is set.
' Timer2 carries a one-off request to load an impound record, and the details pages save their
' adapter queries when hidden so the next show reloads the same query.
Imports System.IO
Imports System.Threading
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports System.Data.OleDb
Imports System.Security.Cryptography
Imports System.Text

Partial Public Class MainWindow
    Inherits System.Windows.Forms.Form

#Region "Dispatch"
    ''' <summary>
    ''' Opens the TextMessaging dialog for the first selected dispatch call, with auto-load set for
    ''' a dispatch message. The call number, the value "DISPATCHED" and the field CURRENT_STATUS are
    ''' placed in shared fields before the dialog opens, so code running while it is open can read
    ''' them; nothing is written to the database here. When no row is selected, only the count and
    ''' the end lines are logged.
    ''' </summary>
    Private Sub mnuDSPSendGPS_lvw_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDSPSendGPS_lvw.Click

        AppendSB("Selected Item Count: " & DSPlvwQueueSum.SelectedItems.Count.ToString)

        If DSPlvwQueueSum.SelectedItems.Count > 0 Then

            AppendSB("Call " & DSPlvwQueueSum.SelectedItems(0).Text)
            AppendSB("Current Status: " & DSPlvwQueueSum.SelectedItems(0).SubItems(1).Text)

            Dim TmpDispatchQueueRefresh As Boolean

            Try

                AppendSB("Begin Send Dispatch to GPS")

                ' The selected invoice is held only while the dialog is open; Finally sets it back
                ' to -1.
                DSPlvwSelectedInvoice = DSPlvwQueueSum.SelectedItems(0).Text.ToString

                ' Automatic queue refresh is saved and switched off so Timer1 cannot refill the
                ' queue list while the dialog is open; Finally restores the saved value, including
                ' after an error.
                TmpDispatchQueueRefresh = DispatchQueueRefresh

                DispatchQueueRefresh = False

                DSPSQLCriteria = DSPlvwQueueSum.SelectedItems(0).Text
                DSPSQLNewValue = "DISPATCHED"
                DSPSQLField = "CURRENT_STATUS"

                TXTMSGAutoLoad = True        'Disable FillTXTMSGMessage in TXTMSG_SelectedIndexChanged()
                TXTMSGAutoLoadType = "DSP"
                TXTMSGAutoSend = False      'Enable FillTXTMSGMessage in TXTMSG_SelectedIndexChanged()

                ' TimerBypass makes both Timer1_Tick and Timer2_Tick skip their work while the
                ' modal dialog runs; it is cleared after the dialog closes and again in Finally.
                TimerBypass = True

                Using DSPForm As New TextMessaging
                    DSPForm.ShowDialog(Me)
                End Using

                TimerBypass = False

            Catch ex As Exception

                AppendSB(Name.ToString & ": mnuDSPSendGPS_lvw")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()

                ' ProcessingPause brackets the message box; if TPMainMenu_VisibleChanged fires
                ' while it is set, that handler clears it and skips one refresh.
                ProcessingPause = True
                MsgBox("Unable to Send Dispatch to GPS", , "Send Dispatch to GPS")
                ProcessingPause = False

            Finally

                DispatchQueueRefresh = TmpDispatchQueueRefresh
                TimerBypass = False
                DSPlvwSelectedInvoice = -1

            End Try

        End If

        ' These run even when nothing was selected, so every menu use leaves an end marker and
        ' flushes the log buffer.
        AppendSB("End Send Dispatch to GPS")
        LogGSB()

    End Sub

    ''' <summary>
    ''' Shows driving directions for the selected call in the embedded browser. When DEFUseLocalMap
    ''' is set, nothing is done after logging the call. Otherwise subitems 13 to 15 (destination
    ''' street, city, state) and 16 to 18 (origin street, city, state) form the two query
    ''' parameters.
    ''' </summary>
    Private Sub mnuDSPMap_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDSPMap.Click

        AppendSB("Begin Show Map")
        If DSPlvwQueueSum.SelectedItems.Count = 0 Then Exit Sub
        AppendSB("Call " & DSPlvwQueueSum.SelectedItems(0).Text)
        AppendSB("Current Status: " & DSPlvwQueueSum.SelectedItems(0).SubItems(1).Text)

        If DEFUseLocalMap Then

        Else
            Try
                Dim TmpString1 As New StringBuilder
                Dim TmpAddress As New StringBuilder
                Dim TmpOriginAddress As New StringBuilder

                ' Each part is escaped, then %20 is turned back into a space, so the later Replace
                ' turns every space into '+'. Example: "12 Main St", "Springfield", "IL" become
                ' "12%20Main%20St", then "12 Main St", are joined as "12 Main St+Springfield+IL",
                ' and finally give "12+Main+St+Springfield+IL".
                TmpAddress.Insert(0, Uri.EscapeDataString(DSPlvwQueueSum.SelectedItems(0).SubItems(13).Text.ToString).Replace("%20", " "))       'Street
                TmpAddress.Append("+")
                TmpAddress.Append(Uri.EscapeDataString(DSPlvwQueueSum.SelectedItems(0).SubItems(14).Text.ToString).Replace("%20", " "))           'City
                TmpAddress.Append("+")
                TmpAddress.Append(Uri.EscapeDataString(DSPlvwQueueSum.SelectedItems(0).SubItems(15).Text.ToString).Replace("%20", " "))           'State

                TmpOriginAddress.Insert(0, Uri.EscapeDataString(DSPlvwQueueSum.SelectedItems(0).SubItems(16).Text.ToString).Replace("%20", " "))          'Street
                TmpOriginAddress.Append("+")
                TmpOriginAddress.Append(Uri.EscapeDataString(DSPlvwQueueSum.SelectedItems(0).SubItems(17).Text.ToString).Replace("%20", " "))          'City
                TmpOriginAddress.Append("+")
                TmpOriginAddress.Append(Uri.EscapeDataString(DSPlvwQueueSum.SelectedItems(0).SubItems(18).Text.ToString).Replace("%20", " "))          'State

                TmpAddress.Replace(" ", "+")
                TmpOriginAddress.Replace(" ", "+")

                ' The destination becomes parameter q1 and the origin q2 of an external directions
                ' page.
                TmpString1.Insert(0, "http://maps.yahoo.com/dd_result.php?q1=")
                TmpString1.Append(TmpAddress.ToString)
                TmpString1.Append("&q2=")
                TmpString1.Append(TmpOriginAddress.ToString)

                DSPWebMaps.Navigate(TmpString1.ToString)

                ' Each page's TabIndex is used as its position in the tab control, so this relies
                ' on the two matching in both tab controls.
                DispatchTab.SelectedIndex = TPDispatchOnline.TabIndex

                TCMapGPS.SelectedIndex = TPMaps.TabIndex

                TmpString1.Remove(0, TmpString1.Length)
                TmpAddress.Remove(0, TmpAddress.Length)
                TmpOriginAddress.Remove(0, TmpOriginAddress.Length)

                TmpString1 = Nothing
                TmpAddress = Nothing
                TmpOriginAddress = Nothing

            Catch ex As Exception

                AppendSB(Name.ToString & ": GetMap (2)")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()

                ' SplashPause is also raised here; TPInventory_VisibleChanged checks it before
                ' advancing progress.
                ProcessingPause = True
                SplashPause = True
                MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
                SplashPause = False
                ProcessingPause = False

            End Try
        End If

        AppendSB("End Show Map")

    End Sub

    ''' <summary>
    ''' Toggles automatic queue refresh. Switching it on refills the tree and the list at once
    ''' unless DBLocked is set. Switching it off only clears DispatchQueueRefresh, after which
    ''' Timer1 stops refilling the queue.
    ''' </summary>
    Private Sub mnuDSPRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDSPRefresh.Click
        If Not mnuDSPRefresh.Checked Then
            mnuDSPRefresh.Checked = True
            DispatchQueueRefresh = True
            If DBLocked Then
            Else
                DSPFillQueueTreeView()
                DSPFillQueueListView()
            End If
        Else
            mnuDSPRefresh.Checked = False
            DispatchQueueRefresh = False
        End If
    End Sub

    ''' <summary>
    ''' In debug mode the tick sets TimerBypass and stops Timer1, so it does nothing further.
    ''' Otherwise it stamps the group boxes, starts the resource objects, removes WA temp files and
    ''' refills the dispatch queue.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        If gvDebugMode = "DEBUG" Then
            TimerBypass = True
            Timer1.Stop()
        End If

        If Not TimerBypass Then
            ' Records whether this tick claimed WorkingBit, so Finally releases it only in that
            ' case and never clears a busy flag held by a tab handler.
            Dim TickSetWorkingBit As Boolean = False
            Try
                If Not WorkingBit Then
                    ' Work runs only when no handler holds WorkingBit and gvSubProcessCount is
                    ' below 1. Otherwise the tick only collects garbage and flushes the log.
                    If gvSubProcessCount < 1 Then
                        WorkingBit = True
                        TickSetWorkingBit = True
                        ' Set on each working tick, so whatever interval the timer started with,
                        ' later ticks come every 90 000 ms, one and a half minutes.
                        Timer1.Interval = 90000         '1.5 min

                        ' The format gives the full weekday and month names, a two-digit day, a
                        ' four-digit year and a 24-hour time.
                        GroupBox1.Text = Format(Now, "dddd, MMMM dd, yyyy HH:mm")
                        GroupBox2.Text = Format(Now, "dddd, MMMM dd, yyyy HH:mm")
                        GroupBox3.Text = Format(Now, "dddd, MMMM dd, yyyy HH:mm")
                        GroupBox4.Text = Format(Now, "dddd, MMMM dd, yyyy HH:mm")
                        GroupBox5.Text = Format(Now, "dddd, MMMM dd, yyyy HH:mm")
                        GroupBox6.Text = Format(Now, "dddd, MMMM dd, yyyy HH:mm")
                        GroupBox10.Text = Format(Now, "dddd, MMMM dd, yyyy HH:mm")
                        GroupBox13.Text = Format(Now, "dddd, MMMM dd, yyyy HH:mm")
                        GroupBox14.Text = Format(Now, "dddd, MMMM dd, yyyy HH:mm")
                        GroupBox15.Text = Format(Now, "dddd, MMMM dd, yyyy HH:mm")
                        GroupBox19.Text = Format(Now, "dddd, MMMM dd, yyyy HH:mm")

                        ' A ClassResourceThreads object is created and started on each working
                        ' tick for each of four names. All four get the same fixed date, TDCOMDSP
                        ' and REMINDER get 18, TXTMSG gets 19 and DBCHECK gets 20.
                        Dim STNTDCOMDSP As New ClassResourceThreads(18, "TDCOMDSP", #1/1/1901#)
                        STNTDCOMDSP.Start()

                        Dim STNREMINDER As New ClassResourceThreads(18, "REMINDER", #1/1/1901#)
                        STNREMINDER.Start()

                        Dim STNTXTMSG As New ClassResourceThreads(19, "TXTMSG", #1/1/1901#)
                        STNTXTMSG.Start()

                        Dim STNDBCHECK As New ClassResourceThreads(20, "DBCHECK", #1/1/1901#)
                        STNDBCHECK.Start()

                        STNREMINDER = Nothing
                        STNTXTMSG = Nothing
                        STNDBCHECK = Nothing

                        ' When WA_AVRWS_Closed is set, the temporary XML input, XML output and
                        ' XSLT files in the current directory are deleted if present.
                        If WA_AVRWS_Closed Then
                            If File.Exists(CurDir.ToString & "\TempXML_Input.xml") Then
                                File.Delete(CurDir.ToString & "\TempXML_Input.xml")
                            End If
                            If File.Exists(CurDir.ToString & "\TempXML_Output.xml") Then
                                File.Delete(CurDir.ToString & "\TempXML_Output.xml")
                            End If
                            If File.Exists(CurDir.ToString & "\XSLT_WA_AVRWS.xslt") Then
                                File.Delete(CurDir.ToString & "\XSLT_WA_AVRWS.xslt")
                            End If
                        End If

                        ' The queue is refilled only when automatic refresh is on and the dispatch
                        ' summary page is visible. The selected invoice is captured before the
                        ' fills, or -1 when nothing is selected, and reset to -1 afterwards.
                        If DispatchQueueRefresh Then
                            If TPDispatchSummary.Visible Then
                                If DSPlvwQueueSum.SelectedItems.Count > 0 Then
                                    DSPlvwSelectedInvoice = DSPlvwQueueSum.SelectedItems(0).Text.ToString    'Get the selected invoice number from lvwDispatchSummary
                                Else
                                    DSPlvwSelectedInvoice = -1
                                End If
                                DSPFillQueueTreeView()
                                DSPFillQueueListView()
                                DSPlvwSelectedInvoice = -1

                            End If
                        End If

                    End If
                End If

                ' Runs on every tick that isn't bypassed, including ticks that skipped the work.
                GC.Collect()

            Catch ex As Exception

                AppendSB(Name.ToString & ": Timer1 - Threads: " & gvSubProcessCount.ToString)
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()

            Finally
                ' Anything buffered during the tick, including the error text from Catch, is
                ' written out before WorkingBit is released.
                If GlobalSB.Length > 0 Then
                    LogGSB()
                End If
                If TickSetWorkingBit Then WorkingBit = False

            End Try

        End If

    End Sub

    ''' <summary>
    ''' Serves a one-off request to load an impound record. Timer2IRQ is cleared before loading, so
    ''' a later tick doesn't repeat the request even if the load fails. On success the record is
    ''' positioned, the impound details page is shown and the label shows RowID. On failure
    ''' OopsMessage is shown.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick

        If gvDebugMode = "DEBUG" Then
            TimerBypass = True
            Timer2.Stop()
        End If

        If Not TimerBypass Then
            Try

                If Timer2IRQ Then
                    Timer2IRQ = False
                    DA_Impound_Info.SelectCommand.CommandText = SQLString
                    LoadDataSet()
                    If DBLockedProceed Then
                        DS_Impound_Info1_PositionChanged()
                        MasterTab.SelectedIndex = TPImpound.TabIndex
                        ImpoundTab.SelectedIndex = TPImpoundDetails.TabIndex
                        IMPlblQueryType.Text = "Master Log: Invoice Number " & RowID
                    Else
                        ProcessingPause = True
                        MsgBox("Unable to Load Impound Information (MainWindow_Timer). Exception Code:" & vbCrLf & vbCrLf & OopsMessage, , "Load Impound Information Failed")
                        ProcessingPause = False
                        AppendSB("Load Dataset Failed - MainWindow_Timer")
                    End If
                End If

                ' The timer stops after this tick unless TimerFlag1 is set;
                ' TPResources_VisibleChanged also stops it when the resources page is hidden.
                If Not TimerFlag1 Then
                    Timer2.Stop()
                End If

            Catch ex As Exception

                AppendSB(Name.ToString & ": Timer2")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()

            End Try
        End If
    End Sub

#End Region

#Region "TP Visible Changed"

    ''' <summary>
    ''' Refreshes the main menu counts and the state-specific updates each time the page becomes
    ''' visible. Nothing is done while the form is loading, or when ProcessingPause is set, in which
    ''' case the flag is cleared.
    ''' </summary>
    Private Sub TPMainMenu_VisibleChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TPMainMenu.VisibleChanged

        If MainWindowLoading Then
        Else

            If ProcessingPause Then
                ProcessingPause = False
            Else
                If TPMainMenu.Visible Then

                    AppendSB("Main Menu Visible")

                    CloseSubForms = True

                    ' The busy pattern used by the tab handlers: WorkingBit is set at once so
                    ' Timer1 skips its work, and XProcessCount counts handlers in progress. A
                    ' ClassXProcessing object is built every time but started only when the count
                    ' is 1 after the increment. Example: a handler that runs while another is in
                    ' progress takes the count from 1 to 2, starts nothing, and drops it back to
                    ' 1; WorkingBit stays set until the outer handler reaches 0.
                    WorkingBit = True
                    XProcessCount += 1
                    Dim ThreadX As New ClassXProcessing(10)

                    If XProcessCount <= 1 Then
                        XProcessCount = 1
                        SplashProgressMax = 100      'Graphics
                        SplashProgress = 1
                        ThreadX.Start()
                    End If

                    GroupBox1.Text = Format(Now, "dddd, MMMM dd, yyyy HH:mm")

                    AppendSB("Call Inventory")
                    InventoryCount()
                    UpdateSTDActive()
                    OverDueSTDInvoices()
                    MAINlblDSPActive.Text = LoadDSP.ToString
                    AppendSB(StateName)
                    ' Only CA, IN and WA run extra updates; FL, TX and any other state do nothing.
                    Select Case StateName
                        Case "FL"
                        Case "TX"
                        Case "CA"
                            AppendSB("Call INF 1126")
                            UpdateINF1126()
                        Case "IN"
                            AppendSB("Call UpdateMainMenu_IN")
                            UpdateMainMenu_IN()
                        Case "WA"
                            ' KeepDBConnectionOpen is held true across the two WA calls and
                            ' cleared before UpdatePrintNOCAS, so that call runs with it false.
                            KeepDBConnectionOpen = True
                            AppendSB("Call AVR")
                            UpdateAbandoned()
                            AppendSB("Call NOI")
                            UpdatePrintNOI()
                            KeepDBConnectionOpen = False

                            AppendSB("Call NOCAS")
                            UpdatePrintNOCAS()

                        Case Else
                    End Select

                    XProcessCount -= 1
                    If XProcessCount <= 0 Then
                        XProcessCount = 0
                        WorkingBit = False
                        ThreadX = Nothing
                        GC.Collect()
                    End If

                    LogGSB()

                End If
            End If

        End If

    End Sub

    ''' <summary>
    ''' Rebuilds the inventory list on each show. When SplashPause is clear, progress moves from 1
    ''' to 51 before the fill and to 91 of 100 after it.
    ''' </summary>
    Private Sub TPInventory_VisibleChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TPInventory.VisibleChanged
        ''''''''''''''''''''''''''''''''''''''
        'Inventory
        ''''''''''''''''''''''''''''''''''''''
        If TPInventory.Visible Then        ' Main 

            WorkingBit = True
            XProcessCount += 1
            Dim ThreadX As New ClassXProcessing(10)

            If XProcessCount <= 1 Then
                XProcessCount = 1
                SplashProgressMax = 100      'Graphics
                SplashProgress = 1
                ThreadX.Start()
            End If

            AppendSB("Inventory Tab Visible")

            GroupBox3.Text = Format(Now, "dddd, MMMM dd, yyyy HH:mm")

            ' The sorter is reset before the list is cleared, so the fill starts from column 0
            ' with no sort order rather than the last column chosen.
            lvwColumnSorter.SortColumn = 0
            lvwColumnSorter.Order = SortOrder.None
            INVlvwInventory.Items.Clear()

            If Not SplashPause Then SplashProgress += 50

            FillInventoryView()

            If Not SplashPause Then SplashProgress += 40

            AppendSB("End Inventory Tab Visible")
            LogGSB()

            XProcessCount -= 1
            If XProcessCount <= 0 Then
                XProcessCount = 0
                WorkingBit = False
                ThreadX = Nothing
                GC.Collect()
            End If

        End If

    End Sub

    ''' <summary>
    ''' On show, the two calendar filter handlers run while TaskSQL is Nothing. On hide, outside
    ''' form loading, Timer2 is stopped, which ends any repeating impound-load ticks.
    ''' </summary>
    Private Sub TPResources_VisibleChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TPResources.VisibleChanged

        If TPResources.Visible Then

            AppendSB("Resources Tab Visible")
            ' The calendar's lists open with the default filter (active appointments and tasks).
            If TaskSQL Is Nothing Then RESCALbtnFilterAppt_Click(Nothing, Nothing) : RESCALbtnFilterTask_Click(Nothing, Nothing)

            CloseSubForms = True

            AppendSB("End Resources Tab Visible")
            LogGSB()

        Else

            If MainWindowLoading Then
            Else
                Timer2.Stop()
            End If

        End If

    End Sub

    Private Sub TPDispatch_VisibleChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TPDispatch.VisibleChanged

    End Sub

    ''' <summary>
    ''' The IMPFirstLoad block runs on the first VisibleChanged, whether the page is shown or
    ''' hidden. It loads the dataset with the saved query, positions it and clears the flag. A later
    ''' show loads again through the visible branch.
    ''' </summary>
    Private Sub TPImpoundDetails_VisibleChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TPImpoundDetails.VisibleChanged

        If IMPFirstLoad Then

            AppendSB("Impound Details First Load")

            DA_Impound_Info.SelectCommand.CommandText = DA_Impound_Info_CommandText

            LoadDataSet()

            DS_Impound_Info1_PositionChanged()

            IMPFirstLoad = False

            AppendSB("End Impound Details First Load")
            LogGSB()

        End If

        If TPImpoundDetails.Visible Then

            AppendSB("Impound Details Tab Visible")

            WorkingBit = True
            XProcessCount += 1
            Dim ThreadX As New ClassXProcessing(10)

            If XProcessCount <= 1 Then
                XProcessCount = 1
                SplashProgressMax = 100      'Graphics
                SplashProgress = 1
                ThreadX.Start()
            End If

            DA_Impound_Info.SelectCommand.CommandText = DA_Impound_Info_CommandText

            LoadDataSet()

            ' This advances progress by 40, from 1 to 41, regardless of SplashPause, unlike the
            ' inventory handler.
            SplashProgress += 40

            ' DBLockedProceed is false when LoadDataSet didn't complete; only a message is shown,
            ' and the busy count is still decremented below.
            If DBLockedProceed Then
            Else
                ProcessingPause = True
                MsgBox("Unable to Load Impound Information (MainWindow)", , "Load Impound Information Failed")
                ProcessingPause = False
                AppendSB("Load Dataset Failed - MainWindow")
            End If

            GroupBox4.Text = Format(Now, "dddd, MMMM dd, yyyy HH:mm")

            AppendSB("End Impound Details Tab Visible")

            LogGSB()

            XProcessCount -= 1
            If XProcessCount <= 0 Then
                XProcessCount = 0
                WorkingBit = False
                ThreadX = Nothing
                GC.Collect()
            End If

        Else

            ' On hide, outside form loading, the current adapter query is saved so the next show
            ' reloads it through the assignment above, and StateSQL is saved as
            ' DA_Lien_CommandText.
            If MainWindowLoading Then
            Else
                DA_Impound_Info_CommandText = DA_Impound_Info.SelectCommand.CommandText
                DA_Lien_CommandText = StateSQL
            End If

        End If

    End Sub

    ''' <summary>
    ''' Shows only a timestamp; no data is loaded, and the busy pattern just brackets the stamp.
    ''' </summary>
    Private Sub TPImpoundSearch_VisibleChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TPImpoundSearch.VisibleChanged

        If TPImpoundSearch.Visible Then

            WorkingBit = True
            XProcessCount += 1
            Dim ThreadX As New ClassXProcessing(10)

            If XProcessCount <= 1 Then
                XProcessCount = 1
                SplashProgressMax = 100      'Graphics
                SplashProgress = 1
                ThreadX.Start()
            End If

            AppendSB("Impound Search Tab Visible")

            GroupBox2.Text = Format(Now, "dddd, MMMM dd, yyyy HH:mm")

            AppendSB("End Impound Search Tab Visible")
            LogGSB()

            XProcessCount -= 1
            If XProcessCount <= 0 Then
                XProcessCount = 0
                WorkingBit = False
                ThreadX = Nothing
                GC.Collect()
            End If

        End If

    End Sub

    ''' <summary>
    ''' The first-load block sets the saved query and positions the record without loading a
    ''' dataset. The visible branch loads through Load_DS_Transport_Info and positions only when
    ''' DBLockedProceed is set. On hide, outside form loading, the query is saved for the next show.
    ''' </summary>
    Private Sub TPTransportDetails_VisibleChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TPTransportDetails.VisibleChanged

        If TRNFirstLoad Then

            AppendSB("Transport Details First Load")

            DA_Transport_Info.SelectCommand.CommandText = DA_Transport_Info_CommandText

            DS_Transport_Info1_PositionChanged()

            TRNFirstLoad = False

            AppendSB("End Transport Details First Load")
            LogGSB()

        End If

        If TPTransportDetails.Visible Then

            WorkingBit = True
            XProcessCount += 1
            Dim ThreadX As New ClassXProcessing(10)

            If XProcessCount <= 1 Then
                XProcessCount = 1
                SplashProgressMax = 100      'Graphics
                SplashProgress = 1
                ThreadX.Start()
            End If

            ' Progress reaches 41 before the load here, whereas the impound handler advances it
            ' after loading.
            SplashProgress += 40

            AppendSB("Transport Details Tab Visible")

            DA_Transport_Info.SelectCommand.CommandText = DA_Transport_Info_CommandText

            Load_DS_Transport_Info()

            If DBLockedProceed Then
                DS_Transport_Info1_PositionChanged()
            Else
                ProcessingPause = True
                MsgBox("Unable to Load Transport Information (MainWindow). Exception Code:" & vbCrLf & vbCrLf & OopsMessage, , "Load Transport Information Failed")
                ProcessingPause = False
                AppendSB("Load Dataset Failed - MainWindow")
            End If

            GroupBox5.Text = Format(Now, "dddd, MMMM dd, yyyy HH:mm")

            AppendSB("End Transport Details Tab Visible")

            LogGSB()

            XProcessCount -= 1
            If XProcessCount <= 0 Then
                XProcessCount = 0
                WorkingBit = False
                ThreadX = Nothing
                GC.Collect()
            End If

        Else

            If MainWindowLoading Then
            Else
                DA_Transport_Info_CommandText = DA_Transport_Info.SelectCommand.CommandText
            End If
        End If

    End Sub

    ''' <summary>
    ''' Like the impound search page, this only stamps GroupBox10 inside the busy pattern and loads
    ''' no data.
    ''' </summary>
    Private Sub TPTransportSearch_VisibleChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TPTransportSearch.VisibleChanged

        If TPTransportSearch.Visible Then

            WorkingBit = True
            XProcessCount += 1
            Dim ThreadX As New ClassXProcessing(10)

            If XProcessCount <= 1 Then
                XProcessCount = 1
                SplashProgressMax = 100      'Graphics
                SplashProgress = 1
                ThreadX.Start()
            End If

            AppendSB("Transport Search Tab Visible")

            GroupBox10.Text = Format(Now, "dddd, MMMM dd, yyyy HH:mm")

            AppendSB("End Transport Search Tab Visible")

            LogGSB()

            XProcessCount -= 1
            If XProcessCount <= 0 Then
                XProcessCount = 0
                WorkingBit = False
                ThreadX = Nothing
                GC.Collect()
            End If

        End If

    End Sub

    ''' <summary>
    ''' Refills the dispatch tree and list on every show, whether or not DispatchQueueRefresh is
    ''' set. Unlike Timer1, it doesn't capture the selected invoice before filling.
    ''' </summary>
    Private Sub TPDispatchSummary_VisibleChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TPDispatchSummary.VisibleChanged

        If TPDispatchSummary.Visible Then

            WorkingBit = True
            XProcessCount += 1
            Dim ThreadX As New ClassXProcessing(10)

            If XProcessCount <= 1 Then
                XProcessCount = 1
                SplashProgressMax = 100      'Graphics
                SplashProgress = 1
                ThreadX.Start()
            End If

            AppendSB("Dispatch Summary Tab Visible")

            GroupBox6.Text = Format(Now, "dddd, MMMM dd, yyyy HH:mm")

            DSPFillQueueTreeView()
            DSPFillQueueListView()

            AppendSB("End Dispatch Summary Tab Visible")
            LogGSB()

            XProcessCount -= 1
            If XProcessCount <= 0 Then
                XProcessCount = 0
                WorkingBit = False
                ThreadX = Nothing
                GC.Collect()
            End If

        End If

    End Sub

#End Region

End Class
