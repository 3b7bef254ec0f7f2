' Handles the dispatch queue's context-menu commands. Four handlers write a new CURRENT_STATUS
' value (RESPONDING, LOADING, LOADED or OFFLOADING) for the first selected call, and two others
' turn a selected call into a new impound or transport invoice. Each one puts the call number, the
' target value and the column name in shared DSPSQL fields, opens the DSPAutoUpdate dialog
' modally, then rebuilds the queue tree and list. Queue auto-refresh is switched off meanwhile and
' restored afterwards. TimerBypass is raised only while a modal dialog is open, and the shared
' XProcessCount counter lets only the outermost operation start the progress splash and clear
' WorkingBit.
Partial Public Class MainWindow
    Inherits System.Windows.Forms.Form

    ' ******************************************** Dispatch Status - Starting ************************************************
    Private Sub mnuDSPStatusResponding_lvw_Click(sender As Object, e As EventArgs) Handles mnuDSPStatusResponding_lvw.Click ' Dispatch Status Responding
        ' Changes the first selected call to RESPONDING and rebuilds the queue. With nothing
        ' selected it only writes the begin and end lines and then calls LogGSB, which is also
        ' called inside the error path.
        AppendSB("Begin Change Dispatch Status")
        AppendSB("Selected Item Count: " & DSPlvwQueueSum.SelectedItems.Count.ToString)
        If DSPlvwQueueSum.SelectedItems.Count > 0 Then
            AppendSB("Call " & DSPlvwQueueSum.SelectedItems(0).Text)
            ' SubItems(1) of the selected row is read as the call's current status, for the log
            ' only.
            AppendSB("Old Status: " & DSPlvwQueueSum.SelectedItems(0).SubItems(1).Text)
            AppendSB("New Status: " & "RESPONDING")
            ' The call number stays in DSPlvwSelectedInvoice while the queue is rebuilt and is set
            ' back to -1 in the Finally block, so it names a call only during this change.
            DSPlvwSelectedInvoice = DSPlvwQueueSum.SelectedItems(0).Text.ToString

            ' The previous DispatchQueueRefresh value is saved and cleared here and put back in
            ' the Finally block, so an exception during the rebuild cannot leave auto-refresh
            ' switched off.
            Dim saveRefreshBit As Boolean = DispatchQueueRefresh
            DispatchQueueRefresh = False

            ' DSPAutoUpdate is given no arguments; the call number, the new value and the column
            ' name reach it only through these shared fields, so all three must be set before
            ' ShowDialog.
            DSPSQLCriteria = DSPlvwQueueSum.SelectedItems(0).Text
            DSPSQLNewValue = "RESPONDING"
            DSPSQLField = "CURRENT_STATUS"
            ' TimerBypass stays True only while the modal dialog is open and is lowered as soon as
            ' it closes.
            TimerBypass = True
            Using DSPAutoUpdate As New DSPAutoUpdate
                DSPAutoUpdate.ShowDialog(Me)
            End Using
            TimerBypass = False
            WorkingBit = True
            ' XProcessCount counts nested long operations. Going from 0 to 1 marks this as the
            ' outermost one, which resets the splash progress to 1 of 100 and starts it. If
            ' another operation already holds the count (1 to 2), no second splash is started. A
            ' ClassXProcessing object is created either way but is started only on the outermost
            ' pass.
            XProcessCount += 1
            Dim LoadSplash As New ClassXProcessing(10)
            If XProcessCount <= 1 Then
                XProcessCount = 1
                SplashProgressMax = 100
                SplashProgress = 1
                LoadSplash.Start()
            End If
            ' Tree first, then list, are rebuilt after the status change. A failure in either is
            ' logged with its message and stack and shown in a message box rather than passed to
            ' the caller.
            Try
                DSPFillQueueTreeView()
                DSPFillQueueListView()
            Catch ex As Exception
                AppendSB(Me.Name.ToString & ": " & "mnuDSPStatusResponding_lvw")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()
                ' ProcessingPause is held True only while the message box is on screen.
                ProcessingPause = True
                MsgBox("Unable to change Dispatch Status", MsgBoxStyle.OkOnly, "Change Dispatch Status")
                ProcessingPause = False
            Finally
                DispatchQueueRefresh = saveRefreshBit
                DSPlvwSelectedInvoice = -1
            End Try
            ' Only when the count returns to 0 does this clear WorkingBit, drop the splash
            ' reference and run GC.Collect. The clamp at 0 keeps the counter from going negative.
            ' With an outer operation still running (2 to 1), WorkingBit stays True.
            XProcessCount -= 1
            If XProcessCount <= 0 Then
                XProcessCount = 0
                WorkingBit = False
                LoadSplash = Nothing
                GC.Collect()
            End If
        End If
        AppendSB("End Change Dispatch Status")
        LogGSB()
    End Sub
    Private Sub mnuDSPStatusLoading_lvw_Click(sender As Object, e As EventArgs) Handles mnuDSPStatusLoading_lvw.Click ' Dispatch Status Loading
        ' Follows the Responding handler's sequence, with LOADING as the new CURRENT_STATUS value
        ' and its own handler name in the error log.
        AppendSB("Begin Change Dispatch Status")
        AppendSB("Selected Item Count: " & DSPlvwQueueSum.SelectedItems.Count.ToString)
        If DSPlvwQueueSum.SelectedItems.Count > 0 Then
            AppendSB("Call " & DSPlvwQueueSum.SelectedItems(0).Text)
            AppendSB("Old Status: " & DSPlvwQueueSum.SelectedItems(0).SubItems(1).Text)
            AppendSB("New Status: " & "LOADING")
            DSPlvwSelectedInvoice = DSPlvwQueueSum.SelectedItems(0).Text.ToString

            Dim saveRefreshBit As Boolean = DispatchQueueRefresh
            DispatchQueueRefresh = False

            DSPSQLCriteria = DSPlvwQueueSum.SelectedItems(0).Text
            ' Only this literal and the log text differ from the other three status handlers, so a
            ' change to the shared sequence has to be made in all four.
            DSPSQLNewValue = "LOADING"
            DSPSQLField = "CURRENT_STATUS"
            TimerBypass = True
            Using DSPAutoUpdate As New DSPAutoUpdate
                DSPAutoUpdate.ShowDialog(Me)
            End Using
            TimerBypass = False
            WorkingBit = True
            XProcessCount += 1
            Dim LoadSplash As New ClassXProcessing(10)
            If XProcessCount <= 1 Then
                XProcessCount = 1
                SplashProgressMax = 100
                SplashProgress = 1
                LoadSplash.Start()
            End If
            Try
                DSPFillQueueTreeView()
                DSPFillQueueListView()
            Catch ex As Exception
                AppendSB(Me.Name.ToString & ": " & "mnuDSPStatusLoading_lvw")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()
                ProcessingPause = True
                MsgBox("Unable to change Dispatch Status", MsgBoxStyle.OkOnly, "Change Dispatch Status")
                ProcessingPause = False
            Finally
                DispatchQueueRefresh = saveRefreshBit
                DSPlvwSelectedInvoice = -1
            End Try
            XProcessCount -= 1
            If XProcessCount <= 0 Then
                XProcessCount = 0
                WorkingBit = False
                LoadSplash = Nothing
                GC.Collect()
            End If
        End If
        AppendSB("End Change Dispatch Status")
        LogGSB()
    End Sub
    Private Sub mnuDSPStatusEnroute_lvw_Click(sender As Object, e As EventArgs) Handles mnuDSPStatusEnroute_lvw.Click ' Dispatch Status Loaded
        ' Although the menu item is named Enroute, this handler logs and writes LOADED as the new
        ' status. The rest follows the Responding handler step for step.
        AppendSB("Begin Change Dispatch Status")
        AppendSB("Selected Item Count: " & DSPlvwQueueSum.SelectedItems.Count.ToString)
        If DSPlvwQueueSum.SelectedItems.Count > 0 Then
            AppendSB("Call " & DSPlvwQueueSum.SelectedItems(0).Text)
            AppendSB("Old Status: " & DSPlvwQueueSum.SelectedItems(0).SubItems(1).Text)
            AppendSB("New Status: " & "LOADED")
            DSPlvwSelectedInvoice = DSPlvwQueueSum.SelectedItems(0).Text.ToString

            Dim saveRefreshBit As Boolean = DispatchQueueRefresh
            DispatchQueueRefresh = False

            DSPSQLCriteria = DSPlvwQueueSum.SelectedItems(0).Text
            DSPSQLNewValue = "LOADED"
            DSPSQLField = "CURRENT_STATUS"
            TimerBypass = True
            Using DSPAutoUpdate As New DSPAutoUpdate
                DSPAutoUpdate.ShowDialog(Me)
            End Using
            TimerBypass = False
            WorkingBit = True
            XProcessCount += 1
            Dim LoadSplash As New ClassXProcessing(10)
            If XProcessCount <= 1 Then
                XProcessCount = 1
                SplashProgressMax = 100
                SplashProgress = 1
                LoadSplash.Start()
            End If
            Try
                DSPFillQueueTreeView()
                DSPFillQueueListView()
            Catch ex As Exception
                AppendSB(Me.Name.ToString & ": " & "mnuDSPStatusEnroute_lvw")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()
                ProcessingPause = True
                MsgBox("Unable to change Dispatch Status", MsgBoxStyle.OkOnly, "Change Dispatch Status")
                ProcessingPause = False
            Finally
                DispatchQueueRefresh = saveRefreshBit
                DSPlvwSelectedInvoice = -1
            End Try
            XProcessCount -= 1
            If XProcessCount <= 0 Then
                XProcessCount = 0
                WorkingBit = False
                LoadSplash = Nothing
                GC.Collect()
            End If
        End If
        AppendSB("End Change Dispatch Status")
        LogGSB()
    End Sub
    Private Sub mnuDSPStatusOffloading_lvw_Click(sender As Object, e As EventArgs) Handles mnuDSPStatusOffloading_lvw.Click ' Dispatch Status Offloading
        ' Writes OFFLOADING for the first selected call and repeats the Responding sequence,
        ' including the Finally that restores auto-refresh and resets DSPlvwSelectedInvoice to -1.
        AppendSB("Begin Change Dispatch Status")
        AppendSB("Selected Item Count: " & DSPlvwQueueSum.SelectedItems.Count.ToString)
        If DSPlvwQueueSum.SelectedItems.Count > 0 Then
            AppendSB("Call " & DSPlvwQueueSum.SelectedItems(0).Text)
            AppendSB("Old Status: " & DSPlvwQueueSum.SelectedItems(0).SubItems(1).Text)
            AppendSB("New Status: " & "OFFLOADING")
            DSPlvwSelectedInvoice = DSPlvwQueueSum.SelectedItems(0).Text.ToString

            Dim saveRefreshBit As Boolean = DispatchQueueRefresh
            DispatchQueueRefresh = False

            DSPSQLCriteria = DSPlvwQueueSum.SelectedItems(0).Text
            DSPSQLNewValue = "OFFLOADING"
            DSPSQLField = "CURRENT_STATUS"
            TimerBypass = True
            Using DSPAutoUpdate As New DSPAutoUpdate
                DSPAutoUpdate.ShowDialog(Me)
            End Using
            TimerBypass = False
            WorkingBit = True
            XProcessCount += 1
            Dim LoadSplash As New ClassXProcessing(10)
            If XProcessCount <= 1 Then
                XProcessCount = 1
                SplashProgressMax = 100
                SplashProgress = 1
                LoadSplash.Start()
            End If
            Try
                DSPFillQueueTreeView()
                DSPFillQueueListView()
            Catch ex As Exception
                AppendSB(Me.Name.ToString & ": " & "mnuDSPStatusOffloading_lvw")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()
                ProcessingPause = True
                MsgBox("Unable to change Dispatch Status", MsgBoxStyle.OkOnly, "Change Dispatch Status")
                ProcessingPause = False
            Finally
                DispatchQueueRefresh = saveRefreshBit
                DSPlvwSelectedInvoice = -1
            End Try
            XProcessCount -= 1
            If XProcessCount <= 0 Then
                XProcessCount = 0
                WorkingBit = False
                LoadSplash = Nothing
                GC.Collect()
            End If
        End If
        AppendSB("End Change Dispatch Status")
        LogGSB()
    End Sub
    ' ******************************************** Dispatch Status - Ending ******************************************************
    Private Sub mnuDSPStatusCompleteImpound_lvw_Click(sender As Object, e As EventArgs) Handles mnuDSPStatusCompleteImpound_lvw.Click ' Create Impound
        ' Turns the selected call into a new impound. It marks the call CLEAR and runs the
        ' new-impound dialog. If ShowNext is then True, it refreshes the queue, opens the impound
        ' information wizard and loads the new invoice into the impound tab. If ShowNext is False,
        ' the call is set to UNCLEAR.
        Dim NewInvoice As String
        ' Unlike the status handlers, an empty selection is reported to the user, and the method
        ' returns before anything is logged or changed.
        If DSPlvwQueueSum.SelectedItems.Count <= 0 Then
            ProcessingPause = True
            MsgBox("Please select a Call Number", MsgBoxStyle.OkOnly, "No Call Number Selected")
            ProcessingPause = False
            Exit Sub
        End If
        AppendSB("Dispatch Summary - Click Create Impound")
        AppendSB("Call " & DSPlvwQueueSum.SelectedItems(0).Text)
        AppendSB("Old Status: " & DSPlvwQueueSum.SelectedItems(0).SubItems(1).Text)
        DSPlvwSelectedInvoice = DSPlvwQueueSum.SelectedItems(0).Text.ToString

        ' Auto-refresh is restored at the end of the method rather than in a Finally, so it comes
        ' back on both the wizard path and the UNCLEAR path.
        Dim saveRefreshBit As Boolean = DispatchQueueRefresh
        DispatchQueueRefresh = False

        ' The old status is also kept in DSPSQLOldValue, which the four status handlers never set.
        DSPSQLOldValue = DSPlvwQueueSum.SelectedItems(0).SubItems(1).Text
        DSPSQLCriteria = DSPlvwQueueSum.SelectedItems(0).Text
        DSPSQLNewValue = "CLEAR"
        DSPSQLField = "CURRENT_STATUS"
        TimerBypass = True
        Using DSPAutoUpdate As New DSPAutoUpdate
            DSPAutoUpdate.ShowDialog(Me)
        End Using
        TimerBypass = False
        ' ******************************************** Create Invoice - Starting ********************************************
        '  'New Impound - create invoice, insert call information, populate data
        TimerBypass = True
        ' The shared ShowNext flag is read right after this dialog closes. It decides between
        ' going on to the wizard and setting the call to UNCLEAR.
        Using DSPNewImpound1 As New DSPNewImpound1
            DSPNewImpound1.ShowDialog(Me)
        End Using
        TimerBypass = False
        If ShowNext Then
            ' When cloud sync is flagged active it is switched off; otherwise the fact is only
            ' logged.
            If gvTDSyncActive Then gvTDSyncActive = False Else AppendSB("Cloud Sync Not Active")
            WorkingBit = True
            XProcessCount += 1
            Dim LoadSplash As New ClassXProcessing(10)
            If XProcessCount <= 1 Then
                XProcessCount = 1
                SplashProgressMax = 100
                SplashProgress = 1
                LoadSplash.Start()
            End If
            Try
                DSPFillQueueTreeView()
                DSPFillQueueListView()
            Catch ex As Exception
                AppendSB(Me.Name.ToString & ": " & "DSP CreateImpound")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()
                ProcessingPause = True
                MsgBox("Unable to refresh Dispatch Queue", MsgBoxStyle.OkOnly, "Create Impound")
                ProcessingPause = False
            End Try
            XProcessCount -= 1
            If XProcessCount <= 0 Then
                XProcessCount = 0
                WorkingBit = False
                LoadSplash = Nothing
                GC.Collect()
            End If
            ' ShowNext is tested again after the queue rebuild, before the impound information
            ' wizard opens.
            If ShowNext Then
                ' NewFromDispatch, WizardButtons and SubTPIndex = 0 are set before IMPInformation
                ' opens; WizardButtons is cleared again once it closes.
                NewFromDispatch = True
                WizardButtons = True
                SubTPIndex = 0
                TimerBypass = True
                Using IMPInformation As New IMPInformation
                    IMPInformation.ShowDialog(Me)
                End Using
                TimerBypass = False
                WizardButtons = False

                WorkingBit = True
                XProcessCount += 1
                ' A second splash pass follows the same counter rules as the first, with
                ' LoadSplash pointed at a fresh object.
                LoadSplash = New ClassXProcessing(10)
                If XProcessCount <= 1 Then
                    XProcessCount = 1
                    SplashProgressMax = 100
                    SplashProgress = 1
                    LoadSplash.Start()
                End If
                Try
                    AppendSB("Call Load Dataset")
                    ' NOTE TO DEVELOPERS
                    ' each supported state has a unique lien ID field, unique state code, unique data control
                    ' the IMPSQLCriteria variable has the "primary key" which is either the invoice number or the lien ID
                    NewInvoice = IMPInvoiceNumber(IMPSQLCriteria)
                    ' next is after the state is identified and data selected
                    Select Case StateName
                        ' Only CA and IN rewrite a state-specific select command with StateSQL;
                        ' FL, TX, WA and any other StateName leave every adapter as it was. For
                        ' StateName "IN", DA_tbl_LIEN_IN's select text becomes StateSQL; for "FL"
                        ' nothing is touched.
                        Case "FL"
                        Case "TX"
                        Case "WA"
                        Case "CA"
                            OleDbSelectCommand16.CommandText = StateSQL
                        Case "IN"
                            DA_tbl_LIEN_IN.SelectCommand.CommandText = StateSQL
                        Case Else

                    End Select
                    ' The string that IMPInvoiceNumber returns for IMPSQLCriteria becomes the
                    ' impound adapter's whole select command text, so that function has to return
                    ' a complete query.
                    DA_Impound_Info.SelectCommand.CommandText = NewInvoice
                    ' KeepDBConnectionOpen is held True across both fills and then cleared, and
                    ' oConnTowAdmin is closed explicitly afterwards. The Catch clears the flag and
                    ' closes the connection too, so an exception during loading does not skip
                    ' these steps.
                    KeepDBConnectionOpen = True
                    LoadDataSet()
                    StateFillDataSet()
                    KeepDBConnectionOpen = False
                    oConnTowAdmin.Close()
                    ' DBLockedProceed decides the outcome. On True, the current command texts are
                    ' cached in DA_Impound_Info_CommandText and DA_Lien_CommandText,
                    ' position-change handling runs and the impound details tab is brought
                    ' forward. On False, OopsMessage is shown and the failure is logged.
                    If DBLockedProceed Then
                        'on return, set working dataset to clean and unchanged 
                        DA_Impound_Info_CommandText = DA_Impound_Info.SelectCommand.CommandText
                        DA_Lien_CommandText = StateSQL
                        DS_Impound_Info1_PositionChanged()
                        MasterTab.SelectedIndex = TPImpound.TabIndex
                        ImpoundTab.SelectedIndex = TPImpoundDetails.TabIndex
                        ' The caption shows IMPSQLCriteria, the key described above, not the
                        ' NewInvoice query text.
                        IMPlblQueryType.Text = "New Impound - Invoice Number " & IMPSQLCriteria
                    Else
                        ProcessingPause = True
                        MsgBox("Unable to Load Impound Information (CreateImpound). Exception Code:" & ControlChars.NewLine & ControlChars.NewLine & OopsMessage, MsgBoxStyle.OkOnly, "Load Impound Information Failed")
                        ProcessingPause = False
                        AppendSB("Load Dataset Failed - CreateImpound")
                    End If
                    LogGSB()
                Catch ex As Exception
                    KeepDBConnectionOpen = False
                    oConnTowAdmin.Close()
                    AppendSB(Me.Name.ToString & ": " & "DSP CreateImpound")
                    AppendSB("Message: " & ex.Message)
                    AppendSB("Stack: " & ex.StackTrace)
                    LogGSB()
                    ProcessingPause = True
                    ' SplashPause is raised alongside ProcessingPause while the full error text,
                    ' with message and stack, is on screen.
                    SplashPause = True
                    MsgBox("An error has been detected: " & ControlChars.NewLine & ControlChars.NewLine & ex.Message & ControlChars.NewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
                    SplashPause = False
                    ProcessingPause = False
                End Try

                XProcessCount -= 1
                If XProcessCount <= 0 Then
                    XProcessCount = 0
                    WorkingBit = False
                    LoadSplash = Nothing
                    GC.Collect()
                End If
            End If
        Else
            ' DSPSQLCriteria still holds the selected call number here, so the same call that was
            ' set to CLEAR is now set to UNCLEAR.
            DSPSQLNewValue = "UNCLEAR"
            DSPSQLField = "CURRENT_STATUS"
            TimerBypass = True
            Using DSPAutoUpdate As New DSPAutoUpdate
                DSPAutoUpdate.ShowDialog(Me)
            End Using
            TimerBypass = False
            MsgBox("Unable to create invoice, please try again.", MsgBoxStyle.OkOnly, "Create New Invoice")

        End If
        DispatchQueueRefresh = saveRefreshBit
        DSPlvwSelectedInvoice = -1
        AppendSB("End Create Impound")
        LogGSB()
    End Sub
    Private Sub mnuDSPStatusCompleteTransport_lvw_Click(sender As Object, e As EventArgs) Handles mnuDSPStatusCompleteTransport_lvw.Click
        ' Follows the impound flow for transports. It marks the call CLEAR and runs
        ' DSPNewTransport1. On ShowNext it refreshes the queue, opens TRNInformation and loads the
        ' invoice from TRNInvoiceNumber(TRNSQLCriteria) into the transport tab; otherwise it sets
        ' the call to UNCLEAR.
        Dim NewInvoice As String
        If DSPlvwQueueSum.SelectedItems.Count <= 0 Then
            ProcessingPause = True
            MsgBox("Please select a Call Number", MsgBoxStyle.OkOnly, "No Call Number Selected")
            ProcessingPause = False
            Exit Sub
        End If
        AppendSB("Dispatch Summary - Click Create Transport")
        AppendSB("Call " & DSPlvwQueueSum.SelectedItems(0).Text)
        AppendSB("Old Status: " & DSPlvwQueueSum.SelectedItems(0).SubItems(1).Text)
        DSPlvwSelectedInvoice = DSPlvwQueueSum.SelectedItems(0).Text.ToString

        Dim saveRefreshBit As Boolean = DispatchQueueRefresh
        DispatchQueueRefresh = False

        DSPSQLOldValue = DSPlvwQueueSum.SelectedItems(0).SubItems(1).Text
        DSPSQLCriteria = DSPlvwQueueSum.SelectedItems(0).Text
        DSPSQLNewValue = "CLEAR"
        DSPSQLField = "CURRENT_STATUS"
        ' Here TimerBypass stays True across both DSPAutoUpdate and DSPNewTransport1 and is
        ' lowered only after the second dialog closes.
        TimerBypass = True
        Using DSPAutoUpdate As New DSPAutoUpdate
            DSPAutoUpdate.ShowDialog(Me)
        End Using
        ' ******************************************** Create Invoice - Starting ********************************************
        '  'New Transport - create invoice, insert call information, populate data
        Using DSPNewTransport1 As New DSPNewTransport1
            DSPNewTransport1.ShowDialog(Me)
        End Using
        TimerBypass = False
        If ShowNext Then
            If gvTDSyncActive Then gvTDSyncActive = False Else AppendSB("Cloud Sync Not Active")
            WorkingBit = True
            XProcessCount += 1
            Dim LoadSplash As New ClassXProcessing(10)
            If XProcessCount <= 1 Then
                XProcessCount = 1
                SplashProgressMax = 100
                SplashProgress = 1
                LoadSplash.Start()
            End If
            Try
                DSPFillQueueTreeView()
                DSPFillQueueListView()
            Catch ex As Exception
                AppendSB(Me.Name.ToString & ": " & "DSP CreateTransport")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()
                ProcessingPause = True
                MsgBox("Unable to refresh Dispatch Queue", MsgBoxStyle.OkOnly, "Create Transport")
                ProcessingPause = False
            End Try
            XProcessCount -= 1
            If XProcessCount <= 0 Then
                XProcessCount = 0
                WorkingBit = False
                LoadSplash = Nothing
                GC.Collect()
            End If
            If ShowNext Then
                NewFromDispatch = True
                AppendSB("Show Transport Wizard 2")
                WizardButtons = True
                SubTPIndex = 0
                TimerBypass = True
                Using TRNInformation As New TRNInformation
                    TRNInformation.ShowDialog(Me)
                End Using
                TimerBypass = False
                WizardButtons = False

                WorkingBit = True
                XProcessCount += 1
                LoadSplash = New ClassXProcessing(10)
                If XProcessCount <= 1 Then
                    XProcessCount = 1
                    SplashProgressMax = 100
                    SplashProgress = 1
                    LoadSplash.Start()
                End If
                ' Unlike the impound path, the load runs outside any Try and has no state-specific
                ' adapter step. The invoice query is again taken whole from TRNInvoiceNumber, and
                ' a single Load_DS_Transport_Info call fills the data.
                AppendSB("Call Load Dataset")
                NewInvoice = TRNInvoiceNumber(TRNSQLCriteria)
                DA_Transport_Info.SelectCommand.CommandText = NewInvoice
                Load_DS_Transport_Info()
                ' On True, DBLockedProceed leads to caching the command text and showing the
                ' transport details tab. On False, OopsMessage is shown and the failure is logged.
                If DBLockedProceed Then
                    'on return, set working dataset to clean and unchanged 
                    DA_Transport_Info_CommandText = DA_Transport_Info.SelectCommand.CommandText
                    DS_Transport_Info1_PositionChanged()
                    MasterTab.SelectedIndex = TPTransport.TabIndex
                    TransportTab.SelectedIndex = TPTransportDetails.TabIndex
                    TRNlblQueryType.Text = "New Transport - Invoice Number " & TRNSQLCriteria
                Else
                    ProcessingPause = True
                    MsgBox("Unable to Load Transport Information (CreateTransport). Exception Code:" & ControlChars.NewLine & ControlChars.NewLine & OopsMessage, MsgBoxStyle.OkOnly, "Load Transport Information Failed")
                    ProcessingPause = False
                    AppendSB("Load Dataset Failed - CreateTransport")

                End If
                ' The counter is unwound before LogGSB is called here, whereas the impound path
                ' calls LogGSB inside its Try.
                XProcessCount -= 1
                If XProcessCount <= 0 Then
                    XProcessCount = 0
                    WorkingBit = False
                    LoadSplash = Nothing
                    GC.Collect()
                End If
                LogGSB()
            End If
        Else
            ' As with impounds, DSPSQLCriteria still names the selected call, so that call goes
            ' from CLEAR to UNCLEAR when ShowNext is False.
            DSPSQLNewValue = "UNCLEAR"
            DSPSQLField = "CURRENT_STATUS"
            TimerBypass = True
            Using DSPAutoUpdate As New DSPAutoUpdate
                DSPAutoUpdate.ShowDialog(Me)
            End Using
            TimerBypass = False
            MsgBox("Unable to create invoice, please try again.", MsgBoxStyle.OkOnly, "Create New Invoice")

        End If
        DispatchQueueRefresh = saveRefreshBit
        DSPlvwSelectedInvoice = -1
        AppendSB("End Create Transport")
        LogGSB()
    End Sub

End Class
