' Runs the main window's menu actions: creating a new impound or transport through modal wizard
' dialogs, switching the tab pages, and printing California impound forms for an invoice number
' the user types in. The create handlers read shared state (ShowNext, QuickCreate, IMPSQLCriteria,
' TRNSQLCriteria) only after the wizard dialogs close. They then set the select command text and
' fill the datasets. A shared XProcessCount counter, with WorkingBit, means only the outermost
' running job starts the ClassXProcessing progress display and only the last one to finish clears
' it. Each print handler first sets the report globals (PrintPrev, PrintCount, PrintDS,
' ReportType, ReportSource), then asks for an invoice, builds SQLWhereClause and SQLSelectClause,
' and opens PRINT_VIEW modally with those values in place.
Imports TowAdmin
Imports System.Text
Imports System.Diagnostics
Imports Telerik.WinControls
Imports System.Runtime.InteropServices
Imports Microsoft.VisualBasic.FileIO.FileSystem
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Namespace Global.TowAdmin
Partial Public Class MainWindow
    Inherits System.Windows.Forms.Form

#Region "New Impound"

    ' MenuMain - Impound - New
    Private Sub mnuNewImpound_Click(sender As Object, e As EventArgs) Handles mnuNewImpound.Click
        Dim tmpSQLCommand As String
        Dim oXproc As ClassXProcessing
        ' Records whether this call has added itself to XProcessCount, so the Catch block
        ' decrements the counter only when the increment really happened.
        Dim tmpCounted As Boolean = False
        AppendSB("Main Menu - Click New Impound")
        ' TimerBypass is raised for the whole life of every modal dialog in this file and lowered
        ' as soon as it closes; keep each pair together when adding dialogs.
        TimerBypass = True
        Using X As New IMPNewImpound1
            X.ShowDialog(Me)
        End Using
        TimerBypass = False
        ' ShowNext is read only after the first wizard has closed; when it is False, only the two
        ' closing log calls run.
        If ShowNext Then
            Try
                ' This path always starts from the menu, so NewFromDispatch is cleared before the
                ' rest of the flow.
                NewFromDispatch = False
                ' With QuickCreate set, the second wizard step is skipped and the record is loaded
                ' straight away.
                If Not QuickCreate Then
                    AppendSB("Show Impound Wizard 2")
                    ' WizardButtons and SubTPIndex are set only while IMPInformation is shown;
                    ' WizardButtons is reset to False as soon as it closes.
                    WizardButtons = True
                    SubTPIndex = 0
                    TimerBypass = True
                    Using XX As New IMPInformation
                        XX.ShowDialog(Me)
                    End Using
                    TimerBypass = False
                    WizardButtons = False
                End If

                WorkingBit = True
                ' XProcessCount counts overlapping jobs. For example, a first job takes it from 0
                ' to 1 and starts the progress display, while a second, overlapping job takes it
                ' from 1 to 2 and does not call Start.
                XProcessCount += 1
                tmpCounted = True
                ' A ClassXProcessing object is built on every call, but Start runs only for the
                ' outermost job.
                oXproc = New ClassXProcessing(10)
                If XProcessCount <= 1 Then
                    ' Clamps the counter to 1 even if it had dropped below zero earlier; for
                    ' example, -1 + 1 = 0 becomes 1.
                    XProcessCount = 1
                    SplashProgressMax = 100
                    SplashProgress = 1
                    oXproc.Start()
                End If

                ' IMPInvoiceNumber turns the invoice held in IMPSQLCriteria into the select text
                ' that is assigned to DA_Impound_Info below.
                tmpSQLCommand = IMPInvoiceNumber(IMPSQLCriteria)

                ' Only CA and IN point a lien select command at StateSQL. FL, TX, WA and any other
                ' state leave the lien adapters unchanged.
                Select Case TowAdminWA.StateName
                    Case "FL", "TX", "WA"
                    Case "CA"
                        OleDbSelectCommand16.CommandText = StateSQL
                    Case "IN"
                        DA_tbl_LIEN_IN.SelectCommand.CommandText = StateSQL
                    Case Else
                End Select
                ' The impound select text must be in place before LoadDataSet runs, or the fill
                ' would use the previous query.
                DA_Impound_Info.SelectCommand.CommandText = tmpSQLCommand

                AppendSB("Call Load Dataset")
                ' KeepDBConnectionOpen is held True only across the two fill calls. Afterwards the
                ' flag is cleared and oConnTowAdmin is closed here; the Catch block repeats both
                ' steps if either load throws.
                KeepDBConnectionOpen = True
                Call LoadDataSet()
                Call StateFillDataSet()
                KeepDBConnectionOpen = False
                oConnTowAdmin.Close()

                ' DBLockedProceed decides success. On success, both command texts are kept in
                ' DA_Impound_Info_CommandText and DA_Lien_CommandText,
                ' DS_Impound_Info1_PositionChanged is run directly, and the impound details tab is
                ' shown.
                If DBLockedProceed Then
                    DA_Impound_Info_CommandText = DA_Impound_Info.SelectCommand.CommandText
                    DA_Lien_CommandText = StateSQL
                    Call DS_Impound_Info1_PositionChanged()
                    MasterTab.SelectedIndex = TPImpound.TabIndex
                    ImpoundTab.SelectedIndex = TPImpoundDetails.TabIndex
                    IMPlblQueryType.Text = "New Impound - Invoice Number " & IMPSQLCriteria
                Else
                    ' ProcessingPause is raised only while the failure message box is open;
                    ' OopsMessage supplies the detail text.
                    ProcessingPause = True
                    MsgBox("Unable to Load Impound Information (NewImpound). Exception Code:" & vbCrLf & vbCrLf & OopsMessage,, "Load Impound Information Failed")
                    ProcessingPause = False
                    AppendSB("Load Dataset Failed - NewImpound")
                End If

                ' Only the job that brings the counter to zero clears WorkingBit, drops oXproc and
                ' forces a collection. For example, going from 2 to 1 leaves WorkingBit set for
                ' the job still running.
                XProcessCount = XProcessCount - 1
                If XProcessCount <= 0 Then
                    XProcessCount = 0
                    WorkingBit = False
                    oXproc = Nothing
                    GC.Collect()
                End If

                LogGSB()
            Catch ex As Exception
                ' The cleanup runs only when the exception came after the counter increment. It
                ' restores the connection flag and the counter but does not call GC.Collect.
                If tmpCounted Then
                    KeepDBConnectionOpen = False
                    oConnTowAdmin.Close()
                    XProcessCount = XProcessCount - 1
                    If XProcessCount <= 0 Then
                        XProcessCount = 0
                        WorkingBit = False
                        oXproc = Nothing
                    End If
                End If
                AppendSB(Me.Name.ToString & ": mnuNewImpound")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()
                ' Both pause flags stay raised only while the error box is open.
                ProcessingPause = True
                SplashPause = True
                MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace,, Me.Text.ToString & " Error")
                SplashPause = False
                ProcessingPause = False
            End Try
        End If
        ' Logged on every path, including when ShowNext was False or an exception was caught.
        AppendSB("End Click New Impound")
        LogGSB()
    End Sub

#End Region

#Region "New Transport"

    ' MenuMain - Transport - New
    Private Sub mnuNewTransport_Click(sender As Object, e As EventArgs) Handles mnuNewTransport.Click
        ' Follows the same flow as the new impound handler, but with no Try/Catch. The counter
        ' decrement below therefore runs only when the steps before it return normally.
        Dim tmpSQLCommand As String
        Dim oXproc As ClassXProcessing
        AppendSB("Main Menu - Click New Transport")
        TimerBypass = True
        Using X As New TRNNewTransport1
            X.ShowDialog(Me)
        End Using
        TimerBypass = False
        If ShowNext Then
            NewFromDispatch = False
            ' QuickCreate skips the TRNInformation step here, in the same way as for impounds.
            If Not QuickCreate Then
                AppendSB("Show Transport Wizard 2")
                WizardButtons = True
                SubTPIndex = 0
                TimerBypass = True
                Using XX As New TRNInformation
                    XX.ShowDialog(Me)
                End Using
                TimerBypass = False
                WizardButtons = False
            End If

            WorkingBit = True
            ' Uses the same shared XProcessCount as the impound handler, so a transport and an
            ' impound that overlap share one progress display.
            XProcessCount += 1
            oXproc = New ClassXProcessing(10)
            If XProcessCount <= 1 Then
                XProcessCount = 1
                SplashProgressMax = 100
                SplashProgress = 1
                oXproc.Start()
            End If

            ' TRNInvoiceNumber builds the select text for TRNSQLCriteria. Transports have no state
            ' lien step and use the single loader Load_DS_Transport_Info.
            tmpSQLCommand = TRNInvoiceNumber(TRNSQLCriteria)
            DA_Transport_Info.SelectCommand.CommandText = tmpSQLCommand

            AppendSB("Call Load Dataset")
            Call Load_DS_Transport_Info()

            ' On success, the select text is kept in DA_Transport_Info_CommandText before
            ' DS_Transport_Info1_PositionChanged runs and the transport details tab is shown.
            If DBLockedProceed Then
                DA_Transport_Info_CommandText = DA_Transport_Info.SelectCommand.CommandText
                Call DS_Transport_Info1_PositionChanged()
                MasterTab.SelectedIndex = TPTransport.TabIndex
                TransportTab.SelectedIndex = TPTransportDetails.TabIndex
                TRNlblQueryType.Text = "New Transport - Invoice Number " & TRNSQLCriteria
            Else
                ProcessingPause = True
                MsgBox("Unable to Load Transport Information (NewTransport). Exception Code:" & vbCrLf & vbCrLf & OopsMessage,, "Load Transport Information Failed")
                ProcessingPause = False
                AppendSB("Load Dataset Failed - NewTransport")
            End If

            ' The same last-job-out rule as for impounds: only reaching zero clears WorkingBit and
            ' forces a collection.
            XProcessCount = XProcessCount - 1
            If XProcessCount <= 0 Then
                XProcessCount = 0
                WorkingBit = False
                oXproc = Nothing
                GC.Collect()
            End If

            LogGSB()
        End If
        AppendSB("End Click New Transport")
        LogGSB()
    End Sub

#End Region

#Region "Main Menu Events"

    ' MenuMain - MainMenu
    Private Sub mnuMainMenu_Click(sender As Object, e As EventArgs) Handles mnuMainMenu.Click
        ' Every navigation handler assigns a tab page's TabIndex as the SelectedIndex. This works
        ' only while each page's TabIndex matches its position in its parent tab control.
        MasterTab.SelectedIndex = TPMainMenu.TabIndex
    End Sub

    ' MenuMain - Inventory
    Private Sub mnuInventory_Click(sender As Object, e As EventArgs) Handles mnuInventory.Click
        MasterTab.SelectedIndex = TPInventory.TabIndex
    End Sub

    ' MenuMain - Impound - Details
    Private Sub mnuImpoundDetails_Click(sender As Object, e As EventArgs) Handles mnuImpoundDetails.Click
        ' Two-level navigation: the outer MasterTab is selected first, then the page inside the
        ' nested tab control.
        MasterTab.SelectedIndex = TPImpound.TabIndex
        ImpoundTab.SelectedIndex = TPImpoundDetails.TabIndex
    End Sub

    ' MenuMain - Impound - Search
    Private Sub mnuImpoundSearch_Click(sender As Object, e As EventArgs) Handles mnuImpoundSearch.Click
        MasterTab.SelectedIndex = TPSearch.TabIndex
        SearchTab.SelectedIndex = TPImpoundSearch.TabIndex
    End Sub

    ' MenuMain - Transport - Details
    Private Sub mnuTransportDetails_Click(sender As Object, e As EventArgs) Handles mnuTransportDetails.Click
        MasterTab.SelectedIndex = TPTransport.TabIndex
        TransportTab.SelectedIndex = TPTransportDetails.TabIndex
    End Sub

    ' MenuMain - Transport - Search
    Private Sub mnuTransportSearch_Click(sender As Object, e As EventArgs) Handles mnuTransportSearch.Click
        MasterTab.SelectedIndex = TPSearch.TabIndex
        SearchTab.SelectedIndex = TPTransportSearch.TabIndex
    End Sub

    ' MenuMain - Dispatch - Summary
    Private Sub mnuDispatchSummary_Click(sender As Object, e As EventArgs) Handles mnuDispatchSummary.Click
        MasterTab.SelectedIndex = TPDispatch.TabIndex
        DispatchTab.SelectedIndex = TPDispatchSummary.TabIndex
    End Sub

    ' MenuMain - Dispatch - Details
    Private Sub mnuDispatchDetails_Click(sender As Object, e As EventArgs) Handles mnuDispatchDetails.Click
        MasterTab.SelectedIndex = TPDispatch.TabIndex
        DispatchTab.SelectedIndex = TPDispatchDetails.TabIndex
    End Sub

    ' MenuMain - Dispatch - Search
    Private Sub mnuDispatchSearch_Click(sender As Object, e As EventArgs) Handles mnuDispatchSearch.Click
        MasterTab.SelectedIndex = TPSearch.TabIndex
        SearchTab.SelectedIndex = TPDispatchSearch.TabIndex
    End Sub

    ' MenuMain - Resources - Calendar
    Private Sub mnuCalendar_Click(sender As Object, e As EventArgs) Handles mnuCalendar.Click
        MasterTab.SelectedIndex = TPResources.TabIndex
        ResourcesTab.SelectedIndex = TPResourcesCalendar.TabIndex
    End Sub

    ' MenuMain - Resources - Internet
    Private Sub mnuInternet_Click(sender As Object, e As EventArgs) Handles mnuInternet.Click
        ' Passes a web address, not a file path, to OpenFileForViewing.
        OpenFileForViewing("https://www.vendor.example")
    End Sub

#End Region

#Region "Print Forms"

    ''' <summary>
    ''' Every print handler in this region follows one pattern; only the report names, the prompt
    ''' title and the log text change.
    ''' </summary>
    Private Sub mnuCAWarrantyPrint_Click(sender As Object, e As EventArgs) Handles mnuCAWarrantyPrint.Click
        Dim ReturnData As New StringBuilder
        Dim tmpIMPInvoice As String

        AppendSB("Print Menu - Print CLB Seller's Warranty")
        ' The report globals are set before the prompt, so they keep these values even when the
        ' user cancels.
        PrintPrev = False
        PrintCount = 1
        PrintDS = "IMPDS"
        ReportType = "CR_CA_SWBPTOR"
        ReportSource = "CR_CA_SWBPTOR.rpt"

        ' InputBox returns an empty string both on Cancel and on an empty entry, so both end in
        ' the do-nothing branch. Input made only of spaces is not treated as empty.
        tmpIMPInvoice = InputBox("Please Enter the Invoice Number",
                       "Print Seller's Warranty", "")

        If tmpIMPInvoice = "" Then
            ' Do Nothing
        Else
            ' Inserting at index 0 on the empty builder acts like Append. Doubling single quotes
            ' keeps the literal intact: for example, 12'3 gives " WHERE
            ' tbl_IMPOUNDS.INVOICE_NUMBER = '12''3'", with a leading space.
            ReturnData.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            ReturnData.Append(tmpIMPInvoice.Replace("'", "''"))
            ReturnData.Append("'")
            ' Also sets IMPSQLCriteria, the same global the new impound handler reads. The REG
            ' handlers further down do not set it.
            IMPSQLCriteria = tmpIMPInvoice
            SQLWhereClause = ReturnData.ToString
            ' RCReportNumber holds the invoice only while PRINT_VIEW is open and is reset to an
            ' empty string afterwards.
            RCReportNumber = tmpIMPInvoice
            SQLSelectClause = IMPPrintInvoiceNumber(tmpIMPInvoice)
            TimerBypass = True
            Using X As New PRINT_VIEW
                X.ShowDialog(Me)
            End Using
            TimerBypass = False
            RCReportNumber = ""
        End If
        ' Clears and releases the local builder on both branches before the closing log lines.
        ReturnData.Remove(0, ReturnData.Length)
        ReturnData = Nothing
        AppendSB("End Print Print CLB Seller's Warranty")
        LogGSB()
    End Sub

    ''' <summary>
    ''' Same pattern, for the CR_CA_REMOVAL_NOTICE report.
    ''' </summary>
    Private Sub mnuCARemovalNoticePrint_Click(sender As Object, e As EventArgs) Handles mnuCARemovalNoticePrint.Click
        Dim ReturnData As New StringBuilder
        Dim tmpIMPInvoice As String

        AppendSB("Print Menu - Print CA Removal Notice")
        PrintPrev = False
        PrintCount = 1
        PrintDS = "IMPDS"
        ReportType = "CR_CA_REMOVAL_NOTICE"
        ReportSource = "CR_CA_REMOVAL_NOTICE.rpt"

        ' A cancelled or empty prompt skips PRINT_VIEW, but ReportType and ReportSource still hold
        ' the removal notice values.
        tmpIMPInvoice = InputBox("Please Enter the Invoice Number",
                       "Print Removal Notice", "")

        If tmpIMPInvoice = "" Then
            ' Do Nothing
        Else
            ' The WHERE clause is built with the same quote doubling as the warranty handler.
            ReturnData.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            ReturnData.Append(tmpIMPInvoice.Replace("'", "''"))
            ReturnData.Append("'")
            IMPSQLCriteria = tmpIMPInvoice
            SQLWhereClause = ReturnData.ToString
            RCReportNumber = tmpIMPInvoice
            SQLSelectClause = IMPPrintInvoiceNumber(tmpIMPInvoice)
            TimerBypass = True
            Using X As New PRINT_VIEW
                X.ShowDialog(Me)
            End Using
            ' TimerBypass is lowered only after PRINT_VIEW has been disposed.
            TimerBypass = False
            RCReportNumber = ""
        End If
        ReturnData.Remove(0, ReturnData.Length)
        ReturnData = Nothing
        AppendSB("End Print CA Removal Notice")
        LogGSB()
    End Sub

    ''' <summary>
    ''' Same print settings as the other notices, using CR_CA_CVC22651_07.rpt for the entered invoice.
    ''' </summary>
    Private Sub mnuCATowingFeesAccessNoticePrint_Click(sender As Object, e As EventArgs) Handles mnuCATowingFeesAccessNoticePrint.Click
        Dim ReturnData As New StringBuilder
        Dim tmpIMPInvoice As String

        ' This is the only handler here whose log text names the full notice title.
        AppendSB("Print Menu - Print CA Towing Fees and Access Notice")
        PrintPrev = False
        PrintCount = 1
        PrintDS = "IMPDS"
        ReportType = "CR_CA_CVC22651_07"
        ReportSource = "CR_CA_CVC22651_07.rpt"

        tmpIMPInvoice = InputBox("Please Enter the Invoice Number",
                       "Print CA Towing Fees and Access Notice", "")

        If tmpIMPInvoice = "" Then
            ' Do Nothing
        Else
            ' The WHERE text matches the other impound reports; only ReportType and ReportSource
            ' tell this report apart.
            ReturnData.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            ReturnData.Append(tmpIMPInvoice.Replace("'", "''"))
            ReturnData.Append("'")
            IMPSQLCriteria = tmpIMPInvoice
            SQLWhereClause = ReturnData.ToString
            RCReportNumber = tmpIMPInvoice
            SQLSelectClause = IMPPrintInvoiceNumber(tmpIMPInvoice)
            TimerBypass = True
            Using X As New PRINT_VIEW
                X.ShowDialog(Me)
            End Using
            TimerBypass = False
            RCReportNumber = ""
        End If
        ReturnData.Remove(0, ReturnData.Length)
        ReturnData = Nothing
        AppendSB("End Print CA Towing Fees and Access Notice")
        LogGSB()
    End Sub

    ''' <summary>
    ''' Same pattern, for CR_CA_INF1126.
    ''' </summary>
    Private Sub mnuINF1126Print_Click(sender As Object, e As EventArgs) Handles mnuINF1126Print.Click
        Dim ReturnData As New StringBuilder
        Dim tmpIMPInvoice As String

        AppendSB("Print Menu - Print INF 1126")
        PrintPrev = False
        PrintCount = 1
        PrintDS = "IMPDS"
        ReportType = "CR_CA_INF1126"
        ReportSource = "CR_CA_INF1126.rpt"

        tmpIMPInvoice = InputBox("Please Enter the Invoice Number",
                       "Print INF 1126 Report", "")

        If tmpIMPInvoice = "" Then
            ' Do Nothing
        Else
            ' Both the escaped invoice, inside SQLWhereClause, and the raw invoice, in
            ' RCReportNumber and IMPPrintInvoiceNumber, are handed on.
            ReturnData.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            ReturnData.Append(tmpIMPInvoice.Replace("'", "''"))
            ReturnData.Append("'")
            IMPSQLCriteria = tmpIMPInvoice
            SQLWhereClause = ReturnData.ToString
            RCReportNumber = tmpIMPInvoice
            SQLSelectClause = IMPPrintInvoiceNumber(tmpIMPInvoice)
            TimerBypass = True
            Using X As New PRINT_VIEW
                X.ShowDialog(Me)
            End Using
            TimerBypass = False
            RCReportNumber = ""
        End If
        ReturnData.Remove(0, ReturnData.Length)
        ReturnData = Nothing
        AppendSB("End Print INF 1126")
        LogGSB()
    End Sub

    ''' <summary>
    ''' Same pattern, for CR_CA_INF70; the log text says View while the prompt title says Print.
    ''' </summary>
    Private Sub mnuINF70Print_Click(sender As Object, e As EventArgs) Handles mnuINF70Print.Click
        Dim ReturnData As New StringBuilder
        Dim tmpIMPInvoice As String

        AppendSB("Print Menu - View INF 70")
        PrintPrev = False
        PrintCount = 1
        PrintDS = "IMPDS"
        ReportType = "CR_CA_INF70"
        ReportSource = "CR_CA_INF70.rpt"

        tmpIMPInvoice = InputBox("Please Enter the Invoice Number",
                       "Print INF 70 Report", "")

        If tmpIMPInvoice = "" Then
            ' Do Nothing
        Else
            ' The where clause is rebuilt from scratch on each call because the builder is new.
            ReturnData.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            ReturnData.Append(tmpIMPInvoice.Replace("'", "''"))
            ReturnData.Append("'")
            IMPSQLCriteria = tmpIMPInvoice
            SQLWhereClause = ReturnData.ToString
            RCReportNumber = tmpIMPInvoice
            SQLSelectClause = IMPPrintInvoiceNumber(tmpIMPInvoice)
            TimerBypass = True
            Using X As New PRINT_VIEW
                X.ShowDialog(Me)
            End Using
            TimerBypass = False
            RCReportNumber = ""
        End If
        ReturnData.Remove(0, ReturnData.Length)
        ReturnData = Nothing
        AppendSB("End View INF 70")
        LogGSB()

    End Sub

    ''' <summary>
    ''' From here on the handlers do not set IMPSQLCriteria, so it keeps whatever value an earlier
    ''' action left in it.
    ''' </summary>
    Private Sub mnuREG168Print_Click(sender As Object, e As EventArgs) Handles mnuREG168Print.Click
        Dim ReturnData As New StringBuilder
        Dim tmpIMPInvoice As String

        AppendSB("Print Menu - View REG 168")
        PrintPrev = False
        PrintCount = 1
        PrintDS = "IMPDS"
        ReportType = "CR_CA_REG168"
        ReportSource = "CR_CA_REG168.rpt"

        tmpIMPInvoice = InputBox("Please Enter the Invoice Number",
                       "Print REG 168 Report", "")

        If tmpIMPInvoice = "" Then
            ' Do Nothing
        Else
            ReturnData.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            ReturnData.Append(tmpIMPInvoice.Replace("'", "''"))
            ReturnData.Append("'")
            ' SQLWhereClause is assigned directly after the closing quote is appended.
            SQLWhereClause = ReturnData.ToString
            RCReportNumber = tmpIMPInvoice
            SQLSelectClause = IMPPrintInvoiceNumber(tmpIMPInvoice)
            TimerBypass = True
            Using X As New PRINT_VIEW
                X.ShowDialog(Me)
            End Using
            TimerBypass = False
            RCReportNumber = ""
        End If
        ReturnData.Remove(0, ReturnData.Length)
        ReturnData = Nothing
        AppendSB("End View REG 168")
        LogGSB()

    End Sub

    ''' <summary>
    ''' Same pattern as REG 168, for CR_CA_REG168A.
    ''' </summary>
    Private Sub mnuREG168APrint_Click(sender As Object, e As EventArgs) Handles mnuREG168APrint.Click
        Dim ReturnData As New StringBuilder
        Dim tmpIMPInvoice As String

        AppendSB("Print Menu - View REG 168A")
        PrintPrev = False
        PrintCount = 1
        PrintDS = "IMPDS"
        ReportType = "CR_CA_REG168A"
        ReportSource = "CR_CA_REG168A.rpt"

        tmpIMPInvoice = InputBox("Please Enter the Invoice Number",
                       "Print REG 168A Report", "")

        If tmpIMPInvoice = "" Then
            ' Do Nothing
        Else
            ' The same escaping rule applies: each single quote in the invoice becomes two.
            ReturnData.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            ReturnData.Append(tmpIMPInvoice.Replace("'", "''"))
            ReturnData.Append("'")
            SQLWhereClause = ReturnData.ToString
            RCReportNumber = tmpIMPInvoice
            SQLSelectClause = IMPPrintInvoiceNumber(tmpIMPInvoice)
            TimerBypass = True
            Using X As New PRINT_VIEW
                X.ShowDialog(Me)
            End Using
            TimerBypass = False
            RCReportNumber = ""
        End If
        ReturnData.Remove(0, ReturnData.Length)
        ReturnData = Nothing
        AppendSB("End View REG 168A")
        LogGSB()

    End Sub

    ''' <summary>
    ''' Same pattern, for CR_CA_REG256; IMPSQLCriteria is again left unchanged.
    ''' </summary>
    Private Sub mnuREG256Print_Click(sender As Object, e As EventArgs) Handles mnuREG256Print.Click
        Dim ReturnData As New StringBuilder
        Dim tmpIMPInvoice As String

        AppendSB("Print Menu - View REG 256")
        PrintPrev = False
        PrintCount = 1
        PrintDS = "IMPDS"
        ReportType = "CR_CA_REG256"
        ReportSource = "CR_CA_REG256.rpt"

        tmpIMPInvoice = InputBox("Please Enter the Invoice Number",
                       "Print REG 256 Report", "")

        If tmpIMPInvoice = "" Then
            ' Do Nothing
        Else
            ' An invoice of 500 gives " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '500'".
            ReturnData.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            ReturnData.Append(tmpIMPInvoice.Replace("'", "''"))
            ReturnData.Append("'")
            SQLWhereClause = ReturnData.ToString
            RCReportNumber = tmpIMPInvoice
            SQLSelectClause = IMPPrintInvoiceNumber(tmpIMPInvoice)
            TimerBypass = True
            Using X As New PRINT_VIEW
                X.ShowDialog(Me)
            End Using
            TimerBypass = False
            RCReportNumber = ""
        End If
        ReturnData.Remove(0, ReturnData.Length)
        ReturnData = Nothing
        AppendSB("End View REG 256")
        LogGSB()

    End Sub

    ''' <summary>
    ''' Same pattern, for CR_CA_REG262.
    ''' </summary>
    Private Sub mnuREG262Print_Click(sender As Object, e As EventArgs) Handles mnuREG262Print.Click
        Dim ReturnData As New StringBuilder
        Dim tmpIMPInvoice As String

        AppendSB("Print Menu - View REG 262")
        PrintPrev = False
        PrintCount = 1
        PrintDS = "IMPDS"
        ReportType = "CR_CA_REG262"
        ReportSource = "CR_CA_REG262.rpt"

        tmpIMPInvoice = InputBox("Please Enter the Invoice Number",
                       "Print REG 262 Report", "")

        If tmpIMPInvoice = "" Then
            ' Do Nothing
        Else
            ReturnData.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            ReturnData.Append(tmpIMPInvoice.Replace("'", "''"))
            ReturnData.Append("'")

            ' RCReportNumber is set before SQLSelectClause, but both are in place before
            ' PRINT_VIEW opens.
            SQLWhereClause = ReturnData.ToString
            RCReportNumber = tmpIMPInvoice
            SQLSelectClause = IMPPrintInvoiceNumber(tmpIMPInvoice)
            TimerBypass = True
            Using X As New PRINT_VIEW
                X.ShowDialog(Me)
            End Using
            TimerBypass = False
            RCReportNumber = ""
        End If
        ReturnData.Remove(0, ReturnData.Length)
        ReturnData = Nothing
        AppendSB("End View REG 262")
        LogGSB()

    End Sub

    ''' <summary>
    ''' Same pattern, for CR_CA_REG280.
    ''' </summary>
    Private Sub mnuREG280Print_Click(sender As Object, e As EventArgs) Handles mnuREG280Print.Click
        Dim ReturnData As New StringBuilder
        Dim tmpIMPInvoice As String

        AppendSB("Print Menu - View REG 280")
        PrintPrev = False
        PrintCount = 1
        PrintDS = "IMPDS"
        ReportType = "CR_CA_REG280"
        ReportSource = "CR_CA_REG280.rpt"

        tmpIMPInvoice = InputBox("Please Enter the Invoice Number",
                       "Print REG 280 Report", "")

        If tmpIMPInvoice = "" Then
            ' Do Nothing
        Else
            ReturnData.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            ReturnData.Append(tmpIMPInvoice.Replace("'", "''"))
            ReturnData.Append("'")

            ' The order of these three assignments does not matter, provided all of them come
            ' before ShowDialog.
            SQLWhereClause = ReturnData.ToString
            RCReportNumber = tmpIMPInvoice
            SQLSelectClause = IMPPrintInvoiceNumber(tmpIMPInvoice)
            TimerBypass = True
            Using X As New PRINT_VIEW
                X.ShowDialog(Me)
            End Using
            TimerBypass = False
            RCReportNumber = ""
        End If
        ReturnData.Remove(0, ReturnData.Length)
        ReturnData = Nothing
        AppendSB("End View REG 280")
        LogGSB()

    End Sub

    ''' <summary>
    ''' Unlike its siblings, this handler has no Handles clause. It runs only if attached with
    ''' AddHandler or called directly.
    ''' </summary>
    Private Sub mnuREG343Print_Click(sender As Object, e As EventArgs)
        Dim ReturnData As New StringBuilder
        Dim tmpIMPInvoice As String

        AppendSB("Print Menu - View REG 343")
        PrintPrev = False
        PrintCount = 1
        PrintDS = "IMPDS"
        ReportType = "CR_CA_REG343"
        ReportSource = "CR_CA_REG343.rpt"

        tmpIMPInvoice = InputBox("Please Enter the Invoice Number",
                       "Print REG 343 Report", "")

        ' Cancel or empty input skips the view but still changes ReportType to CR_CA_REG343.
        If tmpIMPInvoice = "" Then
            ' Do Nothing
        Else
            ReturnData.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            ReturnData.Append(tmpIMPInvoice.Replace("'", "''"))
            ReturnData.Append("'")

            SQLWhereClause = ReturnData.ToString
            RCReportNumber = tmpIMPInvoice
            SQLSelectClause = IMPPrintInvoiceNumber(tmpIMPInvoice)
            TimerBypass = True
            Using X As New PRINT_VIEW
                X.ShowDialog(Me)
            End Using
            TimerBypass = False
            RCReportNumber = ""
        End If
        ReturnData.Remove(0, ReturnData.Length)
        ReturnData = Nothing
        AppendSB("End View REG 343")
        LogGSB()

    End Sub

    ''' <summary>
    ''' Same pattern, for CR_CA_REG656; IMPSQLCriteria is left as it was.
    ''' </summary>
    Private Sub mnuREG656Print_Click(sender As Object, e As EventArgs) Handles mnuREG656Print.Click
        Dim ReturnData As New StringBuilder
        Dim tmpIMPInvoice As String

        AppendSB("Print Menu - View REG 656")
        PrintPrev = False
        PrintCount = 1
        PrintDS = "IMPDS"
        ReportType = "CR_CA_REG656"
        ReportSource = "CR_CA_REG656.rpt"

        tmpIMPInvoice = InputBox("Please Enter the Invoice Number",
                       "Print REG 656 Report", "")

        If tmpIMPInvoice = "" Then
            ' Do Nothing
        Else
            ReturnData.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            ReturnData.Append(tmpIMPInvoice.Replace("'", "''"))
            ReturnData.Append("'")

            SQLWhereClause = ReturnData.ToString
            RCReportNumber = tmpIMPInvoice
            SQLSelectClause = IMPPrintInvoiceNumber(tmpIMPInvoice)
            TimerBypass = True
            Using X As New PRINT_VIEW
                X.ShowDialog(Me)
            End Using
            TimerBypass = False
            RCReportNumber = ""
        End If
        ' The builder is cleared on both branches, as in every print handler above.
        ReturnData.Remove(0, ReturnData.Length)
        ReturnData = Nothing
        AppendSB("End View REG 656")
        LogGSB()

    End Sub

#End Region

End Class
End Namespace
