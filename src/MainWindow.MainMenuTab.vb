Imports System.Windows.Forms
Imports CrystalDecisions.CrystalReports.Engine

Partial Public Class MainWindow
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs the whole new-dispatch flow. It shows the first dialog, then shows the DSPInformation
    ''' dialog unless QuickCreate is set, then picks the summary or search tab based on ShowNext. It
    ''' finishes by reloading both dispatch queue views. DispatchQueueRefresh is switched off while
    ''' the dialogs are open and restored on every branch.
    ''' </summary>
    Private Sub MAINlblNewDispatch_Click(sender As Object, e As EventArgs) Handles MAINlblNewDispatch.Click

        'Create New DISPATCH Record

        AppendSB("Main Menu - Click New Dispatch")

        Dim bSaveInQueue As Boolean = DispatchQueueRefresh
        DispatchQueueRefresh = False
        ' TimerBypass is True only while each modal dialog is open. It is set just before
        ' ShowDialog and cleared right after it.
        TimerBypass = True 'bypasses time logic to save changes after x secs

        Using dShow As New DSPNewDispatch1
            dShow.ShowDialog(Me)
        End Using

        TimerBypass = False 'resumes time logic to save changes after x secs

        If ShowNext = True Then

            Try

                ' When QuickCreate is True, the DSPInformation dialog is skipped and the code goes
                ' straight to tab selection.
                If QuickCreate = False Then

                    AppendSB("Show Dispatch Wizard 2")
                    WizardButtons = True
                    SubTPIndex = 0

                    TimerBypass = True 'bypasses time logic to save changes after x secs

                    Using dShow As New DSPInformation
                        dShow.ShowDialog(Me)
                    End Using

                    TimerBypass = False 'resumes time logic to save changes after x secs

                    WizardButtons = False

                End If

                DispatchQueueRefresh = bSaveInQueue

                ' ShowNext is tested a second time because the second dialog may have changed it.
                ' True opens the dispatch summary tab. False opens the dispatch search tab and
                ' copies DSPSQLCriteria into its quick-find box.
                If ShowNext = True Then

                    MasterTab.SelectedIndex = TPDispatch.TabIndex
                    DispatchTab.SelectedIndex = TPDispatchSummary.TabIndex

                Else

                    MasterTab.SelectedIndex = TPSearch.TabIndex
                    SearchTab.SelectedIndex = TPDispatchSearch.TabIndex

                    FNDDSPtxtQuickFind.Text = DSPSQLCriteria.ToString

                End If

            Catch ex As Exception
                ' The exception may have been thrown while DSPInformation had TimerBypass set, so
                ' it is cleared here.
                TimerBypass = False

                AppendSB(Name.ToString & ": MAIN NewDispatch")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()

                ' ProcessingPause and SplashPause are raised only around the modal error box and
                ' lowered as soon as it closes.
                ProcessingPause = True
                SplashPause = True
                MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Text.ToString & " Error")
                SplashPause = False
                ProcessingPause = False


            End Try

            DispatchQueueRefresh = bSaveInQueue
            ' The queue tree and list are refilled after the Try whether it succeeded or failed,
            ' as long as ShowNext was True after the first dialog.
            DSPFillQueueTreeView()
            DSPFillQueueListView()

        Else

            DispatchQueueRefresh = bSaveInQueue

        End If

        AppendSB("End Click New Dispatch")
        LogGSB()


    End Sub

    ''' <summary>
    ''' Runs the new-impound flow through the same two dialogs. It then loads the new invoice's
    ''' impound row and any state lien data, and shows the impound details tab. The work runs inside
    ''' the shared XProcessCount/WorkingBit busy counter.
    ''' </summary>
    Private Sub MAINlblNewImpound_Click(sender As Object, e As EventArgs) Handles MAINlblNewImpound.Click

        'Create New IMPOUND Record

        AppendSB("Main Menu - Click New Impound")

        TimerBypass = True 'bypasses time logic to save changes after x secs

        Dim invNum As String
        Using dShow As New IMPNewImpound1
            dShow.ShowDialog(Me)
        End Using

        TimerBypass = False 'resumes time logic to save changes after x secs

        If ShowNext = True Then

            Try

                ' NewFromDispatch is cleared before the second dialog opens, so IMPInformation
                ' sees it as False.
                NewFromDispatch = False

                If QuickCreate = False Then

                    AppendSB("Show Impound Wizard 2")
                    WizardButtons = True
                    SubTPIndex = 0

                    TimerBypass = True 'bypasses time logic to save changes after x secs

                    Using dShow As New IMPInformation
                        dShow.ShowDialog(Me)
                    End Using

                    TimerBypass = False 'resumes time logic to save changes after x secs

                    WizardButtons = False

                End If

                ' WorkingBit and XProcessCount act as a nesting counter. Only the outermost block
                ' starts its ClassXProcessing instance and resets the splash progress. For
                ' example, if the count was 0 it becomes 1 and the instance starts. If another
                ' block already holds 1, it becomes 2 and this instance is never started.
                WorkingBit = True
                XProcessCount += 1

                Dim xProcess As New ClassXProcessing(10)

                ' Testing "<= 1" and then forcing the value to 1 also repairs a count that had
                ' dropped below zero.
                If XProcessCount <= 1 Then
                    XProcessCount = 1
                    SplashProgressMax = 100
                    SplashProgress = 1
                    xProcess.Start()
                End If

                invNum = IMPInvoiceNumber(IMPSQLCriteria)

                ' Only CA and IN point a lien select command at StateSQL. FL, TX, WA and every
                ' other state leave their adapters as they were.
                Select Case TowAdminWA.StateName

                    Case "FL"

                    Case "TX"

                    Case "WA"

                    Case "CA"
                        OleDbSelectCommand16.CommandText = StateSQL

                    Case "IN"
                        DA_tbl_LIEN_IN.SelectCommand.CommandText = StateSQL

                    Case Else

                End Select

                ' The text returned by IMPInvoiceNumber becomes the impound adapter's select
                ' command before LoadDataSet runs.
                DA_Impound_Info.SelectCommand.CommandText = invNum

                AppendSB("Call Load Dataset")

                ' KeepDBConnectionOpen stays True across both loads, and oConnTowAdmin is then
                ' closed explicitly. The Catch block repeats the reset and the close, so the
                ' connection is closed on either path.
                KeepDBConnectionOpen = True

                LoadDataSet()

                StateFillDataSet()

                KeepDBConnectionOpen = False

                oConnTowAdmin.Close()

                ' DBLockedProceed is read after the loads. True stores the command texts,
                ' refreshes bound controls through DS_Impound_Info1_PositionChanged and switches
                ' tabs. False shows OopsMessage and logs the failure.
                If DBLockedProceed = True Then

                    DA_Impound_Info_CommandText = DA_Impound_Info.SelectCommand.CommandText
                    DA_Lien_CommandText = StateSQL

                    DS_Impound_Info1_PositionChanged()

                    MasterTab.SelectedIndex = TPImpound.TabIndex
                    ImpoundTab.SelectedIndex = TPImpoundDetails.TabIndex

                    IMPlblQueryType.Text = "New Impound - Invoice Number " & IMPSQLCriteria

                Else

                    ProcessingPause = True
                    MsgBox("Unable to Load Impound Information (MainWindow_NewImpound)." & _
                           "Exception Code:" & vbCrLf & vbCrLf & OopsMessage, MsgBoxStyle.OkOnly, "Load Impound Information Failed")
                    ProcessingPause = False
                    AppendSB("Load Dataset Failed - MainWindow_NewImpound")

                End If


                XProcessCount -= 1
                If XProcessCount <= 0 Then
                    XProcessCount = 0
                    WorkingBit = False
                    xProcess = Nothing
                    GC.Collect()
                End If

                LogGSB()

            Catch ex As Exception
                TimerBypass = False
                KeepDBConnectionOpen = False
                oConnTowAdmin.Close()

                AppendSB(Name.ToString & ": MAIN NewImpound")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()

                ProcessingPause = True
                SplashPause = True
                MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Text.ToString & " Error")
                SplashPause = False
                ProcessingPause = False

                ' The Catch block also decrements the counter so an exception does not leave
                ' WorkingBit stuck at True. xProcess is declared inside the Try, so it is not in
                ' scope here.
                XProcessCount -= 1
                If XProcessCount <= 0 Then
                    XProcessCount = 0
                    WorkingBit = False
                    GC.Collect()
                End If

            End Try

        End If

        AppendSB("End Click New Impound")
        LogGSB()


    End Sub

    ''' <summary>
    ''' Runs the transport version of the new-record flow. It loads through Load_DS_Transport_Info
    ''' and has no state lien step and no Try/Catch. Success is judged the same way, by
    ''' DBLockedProceed.
    ''' </summary>
    Private Sub MAINlblNewTransport_Click(sender As Object, e As EventArgs) Handles MAINlblNewTransport.Click

        'CREATE NEW TRANSPORT

        AppendSB("Main Menu - Click New Transport")

        TimerBypass = True 'bypasses time logic to save changes after x secs

        Dim invNum As String
        Using dShow As New TRNNewTransport1
            dShow.ShowDialog(Me)
        End Using

        TimerBypass = False 'resumes time logic to save changes after x secs

        If ShowNext = True Then

            ' NewFromDispatch is cleared before TRNInformation can open, matching the impound
            ' flow.
            NewFromDispatch = False

            If QuickCreate = False Then

                AppendSB("Show Transport Wizard 2")
                WizardButtons = True
                SubTPIndex = 0

                TimerBypass = True 'bypasses time logic to save changes after x secs

                Using dShow As New TRNInformation
                    dShow.ShowDialog(Me)
                End Using

                TimerBypass = False 'resumes time logic to save changes after x secs

                WizardButtons = False

            End If

            WorkingBit = True
            XProcessCount += 1

            Dim xProcess As New ClassXProcessing(10)

            If XProcessCount <= 1 Then
                XProcessCount = 1
                SplashProgressMax = 100
                SplashProgress = 1
                xProcess.Start()
            End If

            ' TRNInvoiceNumber converts TRNSQLCriteria into the transport adapter's select text.
            ' DA_Transport_Info_CommandText is stored only after a successful load.
            invNum = TRNInvoiceNumber(TRNSQLCriteria)

            DA_Transport_Info.SelectCommand.CommandText = invNum

            AppendSB("Call Load Dataset")

            Load_DS_Transport_Info()

            If DBLockedProceed = True Then

                DA_Transport_Info_CommandText = DA_Transport_Info.SelectCommand.CommandText

                DS_Transport_Info1_PositionChanged()

                MasterTab.SelectedIndex = TPTransport.TabIndex
                TransportTab.SelectedIndex = TPTransportDetails.TabIndex

                TRNlblQueryType.Text = "New Transport - Invoice Number " & TRNSQLCriteria

            Else

                ProcessingPause = True
                MsgBox("Unable to Load Transport Information (MainWindow_NewTransport)." & _
                       " Exception Code:" & vbCrLf & vbCrLf & OopsMessage, MsgBoxStyle.OkOnly, "Load Transport Information Failed")
                ProcessingPause = False
                AppendSB("Load Dataset Failed - MainWindow_NewTransport")

            End If

            ' The counter is decremented only after the success or failure message has closed, so
            ' WorkingBit stays True while either box is shown.
            XProcessCount -= 1
            If XProcessCount <= 0 Then
                XProcessCount = 0
                WorkingBit = False
                xProcess = Nothing
                GC.Collect()
            End If

            LogGSB()

        End If

        AppendSB("End Click New Transport")
        LogGSB()

    End Sub

    ''' <summary>
    ''' Looks up one impound by the invoice number typed on the main menu. An empty box skips the
    ''' lookup but still falls through to clear the box and log.
    ''' </summary>
    Private Sub MAINbtnIMPQuickFind_Click(sender As Object, e As EventArgs) Handles MAINbtnIMPQuickFind.Click

        AppendSB("Main Menu - Click Impound Quick Find")

        If MAINtxtIMPQuickFind.Text <> "" Then

            Dim invNum As String

            WorkingBit = True
            XProcessCount += 1

            Dim xProcess As New ClassXProcessing(10)

            If XProcessCount <= 1 Then
                XProcessCount = 1
                SplashProgressMax = 100
                SplashProgress = 1
                xProcess.Start()
            End If

            invNum = IMPInvoiceNumber(MAINtxtIMPQuickFind.Text)


            Select Case TowAdminWA.StateName

                Case "FL"

                Case "TX"

                Case "WA"

                Case "CA"
                    OleDbSelectCommand16.CommandText = StateSQL

                Case "IN"
                    DA_tbl_LIEN_IN.SelectCommand.CommandText = StateSQL

                Case Else

            End Select

            DA_Impound_Info.SelectCommand.CommandText = invNum
            DA_Impound_Info_CommandText = invNum
            DA_Lien_CommandText = StateSQL

            SplashProgress += 50

            AppendSB("Call Load Dataset")

            KeepDBConnectionOpen = True

            ' Finally resets KeepDBConnectionOpen and closes the connection even if a load throws.
            ' There is no Catch, so such an exception still leaves the handler after Finally runs.
            Try
                LoadDataSet()

                StateFillDataSet()
            Finally
                KeepDBConnectionOpen = False

                oConnTowAdmin.Close()
            End Try

            SplashProgress += 40

            If DBLockedProceed = True Then

                ' The row count in the qry_IMPOUND_INFO binding decides the outcome. Zero rows
                ' shows "Record Not Found" rather than the load-failure message, because
                ' DBLockedProceed was True.
                If Me.BindingContext(DS_Impound_Info1, "qry_IMPOUND_INFO").Count > 0 Then

                    DA_Impound_Info_CommandText = DA_Impound_Info.SelectCommand.CommandText
                    DA_Lien_CommandText = StateSQL

                    DS_Impound_Info1_PositionChanged()

                    MasterTab.SelectedIndex = TPImpound.TabIndex
                    ImpoundTab.SelectedIndex = TPImpoundDetails.TabIndex

                    IMPlblQueryType.Text = "Quick Find: Invoice Number " & MAINtxtIMPQuickFind.Text


                Else

                    ProcessingPause = True
                    MsgBox("No record found with Invoice Number " & MAINtxtIMPQuickFind.Text, MsgBoxStyle.OkOnly, "Record Not Found")
                    ProcessingPause = False

                End If

            Else

                ProcessingPause = True
                MsgBox("Unable to Load Impound Information (MainWindow_QuickFind)." & _
                   " Exception Code:" & vbCrLf & vbCrLf & OopsMessage, MsgBoxStyle.OkOnly, "Load Impound Information Failed")
                ProcessingPause = False
                AppendSB("Load Dataset Failed - MainWindow_QuickFind")

            End If

            XProcessCount -= 1
            If XProcessCount <= 0 Then
                XProcessCount = 0
                WorkingBit = False
                xProcess = Nothing
                GC.Collect()
            End If

        End If

        ' The quick-find box is cleared on every path, including the empty-text path and the
        ' not-found path.
        MAINtxtIMPQuickFind.Text = ""
        AppendSB("End Click Impound Quick Find")
        LogGSB()

    End Sub

    ''' <summary>
    ''' This is the transport counterpart of the impound quick find, with no lien step and no Try.
    ''' It uses the same counter and the same 1/51/91 progress steps, and the qry_TRANSPORT_INFO row
    ''' count decides between found and "Record Not Found".
    ''' </summary>
    Private Sub MAINbtnTRNQuickFind_Click(sender As Object, e As EventArgs) Handles MAINbtnTRNQuickFind.Click

        AppendSB("Main Menu - Click Transport Quick Find")

        If MAINtxtTRNQuickFind.Text <> "" Then

            Dim invNum As String

            WorkingBit = True
            XProcessCount += 1

            Dim xProcess As New ClassXProcessing(10)

            If XProcessCount <= 1 Then
                XProcessCount = 1
                SplashProgressMax = 100
                SplashProgress = 1
                xProcess.Start()
            End If


            invNum = TRNInvoiceNumber(MAINtxtTRNQuickFind.Text)

            DA_Transport_Info.SelectCommand.CommandText = invNum
            DA_Transport_Info_CommandText = invNum

            SplashProgress += 50

            AppendSB("Call Load Dataset")

            Load_DS_Transport_Info()

            SplashProgress += 40

            If DBLockedProceed = True Then

                If Me.BindingContext(DS_Transport_Info1, "qry_TRANSPORT_INFO").Count > 0 Then


                    DA_Transport_Info_CommandText = DA_Transport_Info.SelectCommand.CommandText

                    DS_Transport_Info1_PositionChanged()

                    MasterTab.SelectedIndex = TPTransport.TabIndex
                    TransportTab.SelectedIndex = TPTransportDetails.TabIndex

                    TRNlblQueryType.Text = "Quick Find: Invoice Number " & MAINtxtTRNQuickFind.Text

                Else

                    ProcessingPause = True
                    MsgBox("No record found with Invoice Number " & MAINtxtTRNQuickFind.Text, MsgBoxStyle.OkOnly, "Record Not Found")
                    ProcessingPause = False


                End If

            Else

                ProcessingPause = True
                MsgBox("Unable to Load Transport Information (MainWindow_QuickFind)." & _
                   " Exception Code:" & vbCrLf & vbCrLf & OopsMessage, MsgBoxStyle.OkOnly, "Load Transport Information Failed")
                ProcessingPause = False
                AppendSB("Load Dataset Failed - MainWindow_QuickFind")

            End If


            XProcessCount -= 1
            If XProcessCount <= 0 Then
                XProcessCount = 0
                WorkingBit = False
                xProcess = Nothing
                GC.Collect()
            End If

        End If

        MAINtxtTRNQuickFind.Text = ""
        AppendSB("End Click Transport Quick Find")
        LogGSB()

    End Sub

    Private Sub MAINbtnDSPQuickFind_Click(sender As Object, e As EventArgs) Handles MAINbtnDSPQuickFind.Click

        Dim invNum As String

        If MAINtxtDSPQuickFind.Text = "" Then Exit Sub

        WorkingBit = True
        XProcessCount += 1

        Dim xProcess As New ClassXProcessing(10)

        If XProcessCount <= 1 Then
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            xProcess.Start()
        End If


        AppendSB("Main Menu - Click Dispatch Quick Find")

        ' Unlike the other two quick finds, the lookup and load are wrapped in Try/Catch. The
        ' counter decrement sits after End Try, so it runs on both the success path and the
        ' exception path.
        Try

            SplashProgress += 50

            ' DSPFindByCallNumber turns the typed call number into the select text for
            ' DA_DSP_Details, and RefreshDSPDetailsDS then reloads that dataset.
            invNum = DSPFindByCallNumber(MAINtxtDSPQuickFind.Text)

            DA_DSP_Details.SelectCommand.CommandText = invNum
            RefreshDSPDetailsDS()

            SplashProgress += 40

            If DBLockedProceed = True Then

                ' The row count in the tbl_DISPATCH binding picks between the dispatch details tab
                ' and the "Record Not Found" message.
                If Me.BindingContext(DS_DSP_Details1, "tbl_DISPATCH").Count > 0 Then

                    MasterTab.SelectedIndex = TPDispatch.TabIndex
                    DispatchTab.SelectedIndex = TPDispatchDetails.TabIndex

                Else

                    ProcessingPause = True
                    MsgBox("No record found with Call Number " & MAINtxtDSPQuickFind.Text, MsgBoxStyle.OkOnly, "Record Not Found")
                    ProcessingPause = False

                End If

            Else

                ProcessingPause = True
                MsgBox("Unable to Load Dispatch Information (MainWindow_QuickFind)", MsgBoxStyle.OkOnly, "Load Dispatch Information Failed")
                ProcessingPause = False
                AppendSB("Load Dataset Failed - MainWindow_QuickFind")

            End If


        Catch ex As Exception

            AppendSB(Name.ToString & ": MAIN DSPQuickFind")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()


            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False

        End Try

        ' The box is cleared and the log flushed before the counter is released. Both run on every
        ' path, because any exception was already handled above.
        MAINtxtDSPQuickFind.Text = ""

        AppendSB("End Quick Find")
        LogGSB()

        XProcessCount -= 1
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            xProcess = Nothing
            GC.Collect()
        End If


    End Sub

    ''' <summary>
    ''' Switches straight to the inventory tab with no data loading or busy counter.
    ''' </summary>
    Private Sub MAINlblInventoryCountText_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles MAINlblInventoryCountText.LinkClicked

        AppendSB("Main Menu - Click Inventory Link")

        MasterTab.SelectedIndex = TPInventory.TabIndex

        AppendSB("End Click Inventory Link")
        LogGSB()

    End Sub

    ''' <summary>
    ''' Works in two independent phases. For CA and IN, it loads the impounds selected by
    ''' IMPInvoiceNumberIN(Lien_INList1) into the impound search tab. For WA, after the first busy
    ''' block ends, it shows IMPPrintNOIDue and then calls UpdatePrintNOI inside a second busy
    ''' block.
    ''' </summary>
    Private Sub MAINlblNOIDueText_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles MAINlblNOIDueText.LinkClicked

        AppendSB("Main Menu - Click NOI Link")
        WorkingBit = True
        XProcessCount += 1

        Dim xProcess As New ClassXProcessing(10)

        If XProcessCount <= 1 Then
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            xProcess.Start()
        End If

        ' SQLWhereClause is emptied here, so TempSQLWhereIMP is saved as empty in both state
        ' branches.
        SQLWhereClause = ""

        Select Case TowAdminWA.StateName

            Case "FL"

            Case "TX"

            Case "WA"

            Case "CA"

                Dim MAININVNumber As String = IMPInvoiceNumberIN(Lien_INList1)

                DA_Impound_Info.SelectCommand.CommandText = MAININVNumber
                DA_IMP_Find_CommandText = MAININVNumber
                OleDbSelectCommand16.CommandText = StateSQL
                FNDIMPlblQueryType.Text = "Initial Lien Processing Actions Due"
                ' The three TempSQL values record the impound text, lien text and where clause
                ' used for this search list, all set together.
                TempSQLIMP1 = MAININVNumber
                TempSQLLien = StateSQL
                TempSQLWhereIMP = SQLWhereClause

                MasterTab.SelectedIndex = TPSearch.TabIndex
                SearchTab.SelectedIndex = TPImpoundSearch.TabIndex

                ' The adapter text is set again from DA_IMP_Find_CommandText after the tab switch
                ' and just before FillIMPFindView runs.
                DA_Impound_Info.SelectCommand.CommandText = DA_IMP_Find_CommandText

                FillIMPFindView()

            Case "IN"

                Dim MAININVNumber As String = IMPInvoiceNumberIN(Lien_INList1)

                DA_Impound_Info.SelectCommand.CommandText = MAININVNumber
                DA_IMP_Find_CommandText = MAININVNumber
                DA_tbl_LIEN_IN.SelectCommand.CommandText = StateSQL
                FNDIMPlblQueryType.Text = "Initial Lien Processing Actions Due"
                TempSQLIMP1 = MAININVNumber
                TempSQLLien = StateSQL
                TempSQLWhereIMP = SQLWhereClause

                MasterTab.SelectedIndex = TPSearch.TabIndex
                SearchTab.SelectedIndex = TPImpoundSearch.TabIndex

                DA_Impound_Info.SelectCommand.CommandText = DA_IMP_Find_CommandText

                FillIMPFindView()

            Case Else

        End Select

        ' The first busy block ends before the WA check, so in WA it only starts and stops the
        ' counter without loading anything.
        XProcessCount -= 1
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            xProcess = Nothing
            GC.Collect()
        End If


        ' Only WA reaches the print step. Every other state, including CA and IN, ends after the
        ' search list.
        Select Case TowAdminWA.StateName

            Case "WA"

                TimerBypass = True 'bypasses time logic to save changes after x secs

                Using dShow As New IMPPrintNOIDue
                    dShow.ShowDialog(Me)
                End Using

                TimerBypass = False 'resumes time logic to save changes after x secs

                WorkingBit = True
                XProcessCount += 1

                ' xProcess is reused for a new instance built with 11. It is started only if this
                ' block is the outermost, under the same counter rule as above.
                xProcess = New ClassXProcessing(11)

                If XProcessCount <= 1 Then
                    XProcessCount = 1
                    SplashProgressMax = 100
                    SplashProgress = 1
                    xProcess.Start()
                End If

                ' KeepDBConnectionOpen is cleared right before UpdatePrintNOI runs, after the
                ' print dialog has closed.
                KeepDBConnectionOpen = False
                UpdatePrintNOI()


                ' The second busy block closes here, releasing WorkingBit once the count is back
                ' to 0.
                XProcessCount -= 1
                If XProcessCount <= 0 Then
                    XProcessCount = 0
                    WorkingBit = False
                    xProcess = Nothing
                    GC.Collect()
                End If

        End Select

        AppendSB("End Click NOI Link")
        LogGSB()

    End Sub

End Class
