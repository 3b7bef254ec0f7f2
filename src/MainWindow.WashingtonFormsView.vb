' Print menu handlers that set the main window's shared report fields and open modal print
' dialogs. Each handler logs its start with AppendSB and sets PrintDS, ReportType, ReportSource,
' SQLWhereClause and SQLSelectClause. It then opens a dialog inside a Using block with TimerBypass
' raised, and ends with LogGSB. Batch handlers build their query through PrintInventorySQL in the
' dialect chosen by SQL_DatabaseType. Single-invoice handlers build it from an InputBox answer
' through IMPPrintInvoiceNumber. After the dialog closes, some handlers clear KeepDBConnectionOpen
' and call UpdateAbandoned, UpdatePrintNOI or UpdatePrintNOCAS.
#Region "Imports"

Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Text
Imports System.Data

#End Region ' Imports

Partial Public Class MainWindow
    Inherits System.Windows.Forms.Form

#Region "Declarations"
#End Region

#Region "Print Menu Items"
    ''' <summary>
    ''' Batch laser print of AVR info for every impound that matches the abandoned, unprinted and
    ''' not-removed filter, sorted by invoice number. UpdateAbandoned runs after the dialog closes.
    ''' The result of ShowDialog is not checked, so the update runs whether or not anything was
    ''' printed.
    ''' </summary>
    Private Sub mnuAllAVRInfoLaser_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles mnuAllAVRInfoLaser.Click
        AppendSB("Print Menu - Click All AVR Info Laser")
        Dim sbSQLAdd As New StringBuilder
        PrintPrev = True
        PrintDS = "IMPDS"
        ReportType = "CR_WA_AVR_INFO_LASER"
        ' Takes the invoice number currently shown on the window even though the batch query does
        ' not filter on it.
        IMPSQLCriteria = IMPlblInvoiceNumberData.Text
        ReportSource = "CR_WA_AVR_INFO_LASER.rpt"

        ' The "SQL" dialect writes the flags as 0 and 1. "MDE" and every other value of
        ' SQL_DatabaseType fall back to FALSE and TRUE literals. The filter is the same in each
        ' branch apart from how the flags are written.
        Select Case SQL_DatabaseType
            Case "MDE"
                ' Inserting at index 0 of the still-empty builder is the same as appending.
                ' PrintInventorySQL receives the where clause, the order clause and four empty
                ' strings. The where clause is also stored on its own in SQLWhereClause.
                sbSQLAdd.Insert(0, PrintInventorySQL(" WHERE (REMOVE_INVENTORY = FALSE) AND (PRINT_AVR = FALSE) AND (ABANDONED = TRUE) AND (HOLD_TIME >= 0)", " ORDER BY INVOICE_NUMBER ASC", "", "", "", ""))
                SQLWhereClause = " WHERE (REMOVE_INVENTORY = FALSE) AND (PRINT_AVR = FALSE) AND (ABANDONED = TRUE) AND (HOLD_TIME >= 0)"
            Case "SQL"
                sbSQLAdd.Insert(0, PrintInventorySQL(" WHERE (REMOVE_INVENTORY = 0) AND (PRINT_AVR = 0) AND (ABANDONED = 1) AND (HOLD_TIME >= 0)", " ORDER BY INVOICE_NUMBER ASC", "", "", "", ""))
                SQLWhereClause = " WHERE (REMOVE_INVENTORY = 0) AND (PRINT_AVR = 0) AND (ABANDONED = 1) AND (HOLD_TIME >= 0)"
            Case Else
                sbSQLAdd.Insert(0, PrintInventorySQL(" WHERE (REMOVE_INVENTORY = FALSE) AND (PRINT_AVR = FALSE) AND (ABANDONED = TRUE) AND (HOLD_TIME >= 0)", " ORDER BY INVOICE_NUMBER ASC", "", "", "", ""))
                SQLWhereClause = " WHERE (REMOVE_INVENTORY = FALSE) AND (PRINT_AVR = FALSE) AND (ABANDONED = TRUE) AND (HOLD_TIME >= 0)"
        End Select
        ' SQLSelectClause receives the full query text produced by PrintInventorySQL, not only the
        ' where part.
        SQLSelectClause = sbSQLAdd.ToString
        ' TimerBypass stays raised only while the modal dialog is open. The Using block disposes
        ' the dialog as soon as ShowDialog returns, before TimerBypass is cleared.
        TimerBypass = True
        Using viewForm As New PRINT_VIEW()
            viewForm.ShowDialog(Me)
        End Using
        TimerBypass = False
        ' KeepDBConnectionOpen is cleared before the update call rather than after it.
        KeepDBConnectionOpen = False
        UpdateAbandoned()
        ' Clearing the builder and dropping the reference only release it; nothing reads sbSQLAdd
        ' after this point.
        sbSQLAdd.Remove(0, sbSQLAdd.Length)
        sbSQLAdd = Nothing
        AppendSB("End All AVR Info Laser")
        LogGSB()
    End Sub

    ''' <summary>
    ''' Advance variant of the batch AVR print. UpdateAbandonedAdvance runs first, and its outcome
    ''' is read back through DBLockedProceed. The report prints only when that flag is set.
    ''' UpdateAbandonedAdvanceClear runs afterwards on both the success and the failure path.
    ''' </summary>
    Private Sub mnuAllAVRAdvance_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles mnuAllAVRAdvance.Click
        AppendSB("Print Menu - Click All AVR Advance")
        Dim sbSQLAdd As New StringBuilder
        UpdateAbandonedAdvance()
        ' DBLockedProceed is read right after UpdateAbandonedAdvance, so this check depends on
        ' that call having set it.
        If DBLockedProceed Then
            PrintPrev = True
            PrintDS = "IMPDS"
            ReportType = "CR_WA_AVR"
            IMPSQLCriteria = IMPlblInvoiceNumberData.Text
            ReportSource = "CR_WA_AVR.rpt"
            ' Same dialect choice and filter as the laser batch handler; only the report name
            ' differs.
            Select Case SQL_DatabaseType
                Case "MDE"
                    sbSQLAdd.Insert(0, PrintInventorySQL(" WHERE (REMOVE_INVENTORY = FALSE) AND (PRINT_AVR = FALSE) AND (ABANDONED = TRUE) AND (HOLD_TIME >= 0)", " ORDER BY INVOICE_NUMBER ASC", "", "", "", ""))
                    SQLWhereClause = " WHERE (REMOVE_INVENTORY = FALSE) AND (PRINT_AVR = FALSE) AND (ABANDONED = TRUE) AND (HOLD_TIME >= 0)"
                Case "SQL"
                    sbSQLAdd.Insert(0, PrintInventorySQL(" WHERE (REMOVE_INVENTORY = 0) AND (PRINT_AVR = 0) AND (ABANDONED = 1) AND (HOLD_TIME >= 0)", " ORDER BY INVOICE_NUMBER ASC", "", "", "", ""))
                    SQLWhereClause = " WHERE (REMOVE_INVENTORY = 0) AND (PRINT_AVR = 0) AND (ABANDONED = 1) AND (HOLD_TIME >= 0)"
                Case Else
                    sbSQLAdd.Insert(0, PrintInventorySQL(" WHERE (REMOVE_INVENTORY = FALSE) AND (PRINT_AVR = FALSE) AND (ABANDONED = TRUE) AND (HOLD_TIME >= 0)", " ORDER BY INVOICE_NUMBER ASC", "", "", "", ""))
                    SQLWhereClause = " WHERE (REMOVE_INVENTORY = FALSE) AND (PRINT_AVR = FALSE) AND (ABANDONED = TRUE) AND (HOLD_TIME >= 0)"
            End Select

            SQLSelectClause = sbSQLAdd.ToString
            TimerBypass = True
            Using viewForm As New PRINT_VIEW()
                viewForm.ShowDialog(Me)
            End Using
            TimerBypass = False
        Else
            ' ProcessingPause is raised only for the length of the message box. The failure is
            ' written to the log buffer after the user dismisses it.
            ProcessingPause = True
            MsgBox("Unable to Load AVR Information", MsgBoxStyle.OkOnly, "Load AVR Information Failed")
            ProcessingPause = False
            AppendSB("Load Dataset Failed - MainWindow_AVRInformation")
        End If
        ' Runs on both branches, so the advance state is cleared even when the load failed.
        UpdateAbandonedAdvanceClear()
        sbSQLAdd.Remove(0, sbSQLAdd.Length)
        sbSQLAdd = Nothing
        AppendSB("End All AVR Advance")
        LogGSB()
    End Sub

    ''' <summary>
    ''' Prints the AVR report for a single invoice number that the user types in. The report fields
    ''' are set before the prompt, so they change even when the user cancels.
    ''' </summary>
    Private Sub mnuAVR_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles mnuAVR.Click
        AppendSB("Print Menu - Click AVR")
        PrintPrev = True
        PrintDS = "IMPDS"
        ReportType = "CR_WA_AVR"
        IMPSQLCriteria = IMPlblInvoiceNumberData.Text
        ReportSource = "CR_WA_AVR.rpt"
        Dim sbSQLAdd As New StringBuilder
        ' InputBox returns an empty string both when the user cancels and when the field is left
        ' blank. Either way, no dialog opens.
        Dim response As String = InputBox("Please Enter the Invoice Number", "Print Abandoned Vehicle Report", "")
        ' The empty Then branch makes an empty answer skip the print; only a non-empty answer
        ' reaches the Else part.
        If response = "" Then
        Else
            ' Single quotes in the answer are doubled before it goes inside the quoted literal.
            ' For example, typing 12'3 produces WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '12''3'.
            sbSQLAdd.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            sbSQLAdd.Append(response.Replace("'", "''"))
            sbSQLAdd.Append("'")
            SQLWhereClause = sbSQLAdd.ToString
            ' RCReportNumber holds the raw, unescaped answer only while the dialog is open and is
            ' reset to empty afterwards.
            RCReportNumber = response
            ' IMPPrintInvoiceNumber receives the raw answer, not the quote-doubled text used in
            ' SQLWhereClause.
            SQLSelectClause = IMPPrintInvoiceNumber(response)
            TimerBypass = True
            Using viewForm As New PRINT_VIEW()
                viewForm.ShowDialog(Me)
            End Using
            TimerBypass = False
            RCReportNumber = ""
        End If
        ' Lies outside the If, so UpdateAbandoned also runs when the prompt was cancelled.
        KeepDBConnectionOpen = False
        UpdateAbandoned()

        sbSQLAdd.Remove(0, sbSQLAdd.Length)
        sbSQLAdd = Nothing
        AppendSB("End AVR")
        LogGSB()
    End Sub

    ''' <summary>
    ''' Same single-invoice flow as mnuAVR_Click, using the no-lien report. UpdateAbandoned runs
    ''' after the prompt whether or not the user cancelled.
    ''' </summary>
    Private Sub mnuAVRNoLien_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles mnuAVRNoLien.Click
        AppendSB("Print Menu - Click AVR - No Lien")
        PrintPrev = True
        PrintDS = "IMPDS"
        ReportType = "CR_WA_AVR_NOLIEN"
        IMPSQLCriteria = IMPlblInvoiceNumberData.Text
        ReportSource = "CR_WA_AVR_NOLIEN.rpt"
        Dim sbSQLAdd As New StringBuilder
        Dim response As String = InputBox("Please Enter the Invoice Number", "Print Abandoned Vehicle Report", "")
        If response = "" Then
        Else
            sbSQLAdd.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            sbSQLAdd.Append(response.Replace("'", "''"))
            sbSQLAdd.Append("'")
            SQLWhereClause = sbSQLAdd.ToString
            RCReportNumber = response
            SQLSelectClause = IMPPrintInvoiceNumber(response)
            TimerBypass = True
            Using viewForm As New PRINT_VIEW()
                viewForm.ShowDialog(Me)
            End Using
            TimerBypass = False
            RCReportNumber = ""
        End If
        KeepDBConnectionOpen = False
        UpdateAbandoned()

        sbSQLAdd.Remove(0, sbSQLAdd.Length)
        sbSQLAdd = Nothing
        AppendSB("End AVR")
        LogGSB()
    End Sub

    ''' <summary>
    ''' Same single-invoice flow as mnuAVR_Click, using the AVR info report. UpdateAbandoned also
    ''' runs on cancel.
    ''' </summary>
    Private Sub mnuAVRInfo_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles mnuAVRInfo.Click
        AppendSB("Print Menu - Click AVR Info")
        PrintPrev = True
        PrintDS = "IMPDS"
        ReportType = "CR_WA_AVR_INFO"
        IMPSQLCriteria = IMPlblInvoiceNumberData.Text
        ReportSource = "CR_WA_AVR_INFO.rpt"
        Dim sbSQLAdd As New StringBuilder
        Dim response As String = InputBox("Please Enter the Invoice Number", "Print Abandoned Vehicle Report", "")
        If response = "" Then
        Else
            sbSQLAdd.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            sbSQLAdd.Append(response.Replace("'", "''"))
            sbSQLAdd.Append("'")
            SQLWhereClause = sbSQLAdd.ToString
            RCReportNumber = response
            SQLSelectClause = IMPPrintInvoiceNumber(response)
            TimerBypass = True
            Using viewForm As New PRINT_VIEW()
                viewForm.ShowDialog(Me)
            End Using
            TimerBypass = False
            RCReportNumber = ""
        End If
        KeepDBConnectionOpen = False
        UpdateAbandoned()

        sbSQLAdd.Remove(0, sbSQLAdd.Length)
        sbSQLAdd = Nothing
        AppendSB("End AVR Info")
        LogGSB()
    End Sub

    ''' <summary>
    ''' Single-invoice counterpart of the all-records laser handler: one invoice from the prompt
    ''' instead of the batch filter, followed by UpdateAbandoned.
    ''' </summary>
    Private Sub mnuAVRInfoLaser_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles mnuAVRInfoLaser.Click
        AppendSB("Print Menu - Click AVR Info Laser")
        PrintPrev = True
        PrintDS = "IMPDS"
        ReportType = "CR_WA_AVR_INFO_LASER"
        IMPSQLCriteria = IMPlblInvoiceNumberData.Text
        ReportSource = "CR_WA_AVR_INFO_LASER.rpt"
        Dim sbSQLAdd As New StringBuilder
        Dim response As String = InputBox("Please Enter the Invoice Number", "Print Abandoned Vehicle Report", "")
        If response = "" Then
        Else
            sbSQLAdd.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            sbSQLAdd.Append(response.Replace("'", "''"))
            sbSQLAdd.Append("'")
            SQLWhereClause = sbSQLAdd.ToString
            RCReportNumber = response
            SQLSelectClause = IMPPrintInvoiceNumber(response)
            TimerBypass = True
            Using viewForm As New PRINT_VIEW()
                viewForm.ShowDialog(Me)
            End Using
            TimerBypass = False
            RCReportNumber = ""
        End If
        KeepDBConnectionOpen = False
        UpdateAbandoned()

        sbSQLAdd.Remove(0, sbSQLAdd.Length)
        sbSQLAdd = Nothing
        AppendSB("End AVR Info Laser")
        LogGSB()
    End Sub

    ''' <summary>
    ''' Opens the NOI-due dialog, then brackets UpdatePrintNOI with the shared XProcessCount counter
    ''' and a ClassXProcessing(11) worker. The worker is created on every call, but Start is reached
    ''' only when the count after incrementing is at most 1. For example, a count of 0 becomes 1 and
    ''' the worker starts; a count already at 1 becomes 2 and no second worker starts.
    ''' </summary>
    Private Sub mnuAllNOI_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles mnuAllNOI.Click
        AppendSB("Print Menu - Click All NOI")
        TimerBypass = True
        Using viewForm As New IMPPrintNOIDue()
            viewForm.ShowDialog(Me)
        End Using
        TimerBypass = False
        WorkingBit = True
        XProcessCount = XProcessCount + 1
        Dim MyNewThread As New ClassXProcessing(11)
        ' Clamps the count to 1 in case it had gone below zero before the increment.
        If XProcessCount <= 1 Then
            XProcessCount = 1
            ' The splash progress range is set before Start so the worker begins from 1 of 100.
            SplashProgressMax = 100
            SplashProgress = 1
            MyNewThread.Start()
        End If

        KeepDBConnectionOpen = False
        UpdatePrintNOI()
        XProcessCount = XProcessCount - 1
        ' Only the call that brings the count back to zero clears WorkingBit and forces a
        ' collection. A call that leaves the count above zero keeps WorkingBit set.
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            MyNewThread = Nothing
            GC.Collect()
        End If
        AppendSB("End All NOI")
        LogGSB()
    End Sub

    ''' <summary>
    ''' Same counter and worker flow as the NOI handler, with the NOCAS-due dialog and
    ''' UpdatePrintNOCAS.
    ''' </summary>
    Private Sub mnuAllNOCAS_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles mnuAllNOCAS.Click
        AppendSB("Print Menu - Click All NOCAS")
        TimerBypass = True
        Using viewForm As New IMPPrintNOCASDue()
            viewForm.ShowDialog(Me)
        End Using
        TimerBypass = False
        WorkingBit = True
        XProcessCount = XProcessCount + 1
        Dim MyNewThread As New ClassXProcessing(11)
        If XProcessCount <= 1 Then
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            MyNewThread.Start()
        End If

        KeepDBConnectionOpen = False
        UpdatePrintNOCAS()
        XProcessCount = XProcessCount - 1
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            MyNewThread = Nothing
            GC.Collect()
        End If
        AppendSB("End All NOCAS")
        LogGSB()
    End Sub

    ''' <summary>
    ''' Single-invoice notice of vehicle impound. Unlike the AVR handlers, KeepDBConnectionOpen and
    ''' UpdatePrintNOI are inside the Else branch, so a cancelled prompt leaves both untouched.
    ''' </summary>
    Private Sub mnuNOVI_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles mnuNOVI.Click
        AppendSB("Print Menu - Click NOVI")
        PrintPrev = True
        PrintDS = "IMPDS"
        ReportType = "CR_WA_NOVI"
        IMPSQLCriteria = IMPlblInvoiceNumberData.Text
        ReportSource = "CR_WA_NOVI.rpt"
        Dim sbSQLAdd As New StringBuilder
        Dim response As String = InputBox("Please Enter the Invoice Number", "Print Notice of Vehicle Impound", "")
        If response = "" Then
        Else
            sbSQLAdd.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            sbSQLAdd.Append(response.Replace("'", "''"))
            sbSQLAdd.Append("'")
            SQLWhereClause = sbSQLAdd.ToString
            RCReportNumber = response
            SQLSelectClause = IMPPrintInvoiceNumber(response)
            TimerBypass = True
            Using viewForm As New PRINT_VIEW()
                viewForm.ShowDialog(Me)
            End Using
            TimerBypass = False
            RCReportNumber = ""
            KeepDBConnectionOpen = False
            UpdatePrintNOI()
        End If
        sbSQLAdd.Remove(0, sbSQLAdd.Length)
        sbSQLAdd = Nothing
        AppendSB("End NOVI")
        LogGSB()
    End Sub

    ''' <summary>
    ''' Single-invoice NOCAS print. UpdatePrintNOCAS runs only when an invoice number was entered.
    ''' </summary>
    Private Sub mnuNOCAS_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles mnuNOCAS.Click
        AppendSB("Print Menu - Click NOCAS")
        PrintPrev = True
        PrintDS = "IMPDS"
        ReportType = "CR_WA_NOCAS"
        IMPSQLCriteria = IMPlblInvoiceNumberData.Text
        ReportSource = "CR_WA_NOCAS.rpt"
        Dim sbSQLAdd As New StringBuilder
        Dim response As String = InputBox("Please Enter the Invoice Number", "Print Notice of Custody and Sale", "")
        If response = "" Then
        Else
            sbSQLAdd.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            sbSQLAdd.Append(response.Replace("'", "''"))
            sbSQLAdd.Append("'")
            SQLWhereClause = sbSQLAdd.ToString
            RCReportNumber = response
            SQLSelectClause = IMPPrintInvoiceNumber(response)
            TimerBypass = True
            Using viewForm As New PRINT_VIEW()
                viewForm.ShowDialog(Me)
            End Using
            TimerBypass = False
            RCReportNumber = ""
            KeepDBConnectionOpen = False
            UpdatePrintNOCAS()
        End If
        sbSQLAdd.Remove(0, sbSQLAdd.Length)
        sbSQLAdd = Nothing
        AppendSB("End NOCAS")
        LogGSB()
    End Sub

    ''' <summary>
    ''' Single-invoice NOROR print. No update routine runs afterwards, and KeepDBConnectionOpen is
    ''' left as it was.
    ''' </summary>
    Private Sub mnuNOROR_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles mnuNOROR.Click
        AppendSB("Print Menu - Click NOROR")
        PrintPrev = True
        PrintDS = "IMPDS"
        ReportType = "CR_WA_NOROR"
        IMPSQLCriteria = IMPlblInvoiceNumberData.Text
        ReportSource = "CR_WA_NOROR.rpt"
        Dim sbSQLAdd As New StringBuilder
        Dim response As String = InputBox("Please Enter the Invoice Number", "Print Notice of Right of Redemption", "")
        If response = "" Then
        Else
            sbSQLAdd.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            sbSQLAdd.Append(response.Replace("'", "''"))
            sbSQLAdd.Append("'")
            SQLWhereClause = sbSQLAdd.ToString
            RCReportNumber = response
            SQLSelectClause = IMPPrintInvoiceNumber(response)
            TimerBypass = True
            Using viewForm As New PRINT_VIEW()
                viewForm.ShowDialog(Me)
            End Using
            TimerBypass = False
            RCReportNumber = ""
        End If
        sbSQLAdd.Remove(0, sbSQLAdd.Length)
        sbSQLAdd = Nothing
        AppendSB("End NOROR")
        LogGSB()
    End Sub

    ''' <summary>
    ''' Single-invoice IVHR print with no follow-up update and no change to KeepDBConnectionOpen.
    ''' </summary>
    Private Sub mnuIVHR_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles mnuIVHR.Click
        AppendSB("Print Menu - Click IVHR")
        PrintPrev = True
        PrintDS = "IMPDS"
        ReportType = "CR_WA_IVHR"
        IMPSQLCriteria = IMPlblInvoiceNumberData.Text
        ReportSource = "CR_WA_IVHR.rpt"
        Dim sbSQLAdd As New StringBuilder
        Dim response As String = InputBox("Please Enter the Invoice Number", "Print Impounded Vehicle Hearing Request", "")
        If response = "" Then
        Else
            sbSQLAdd.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            sbSQLAdd.Append(response.Replace("'", "''"))
            sbSQLAdd.Append("'")
            SQLWhereClause = sbSQLAdd.ToString
            RCReportNumber = response
            SQLSelectClause = IMPPrintInvoiceNumber(response)
            TimerBypass = True
            Using viewForm As New PRINT_VIEW()
                viewForm.ShowDialog(Me)
            End Using
            TimerBypass = False
            RCReportNumber = ""
        End If
        sbSQLAdd.Remove(0, sbSQLAdd.Length)
        sbSQLAdd = Nothing
        AppendSB("End IVHR")
        LogGSB()
    End Sub

    ''' <summary>
    ''' Single-invoice UVIR print with no follow-up update.
    ''' </summary>
    Private Sub mnuUVIR_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles mnuUVIR.Click
        AppendSB("Print Menu - Click UVIR")
        PrintPrev = True
        PrintDS = "IMPDS"
        ReportType = "CR_WA_UVIR"
        IMPSQLCriteria = IMPlblInvoiceNumberData.Text
        ReportSource = "CR_WA_UVIR.rpt"
        Dim sbSQLAdd As New StringBuilder
        Dim response As String = InputBox("Please Enter the Invoice Number", "Print Unauthorized Vehicle Impoundment Report", "")
        If response = "" Then
        Else
            sbSQLAdd.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            sbSQLAdd.Append(response.Replace("'", "''"))
            sbSQLAdd.Append("'")
            SQLWhereClause = sbSQLAdd.ToString
            RCReportNumber = response
            SQLSelectClause = IMPPrintInvoiceNumber(response)
            TimerBypass = True
            Using viewForm As New PRINT_VIEW()
                viewForm.ShowDialog(Me)
            End Using
            TimerBypass = False
            RCReportNumber = ""
        End If
        sbSQLAdd.Remove(0, sbSQLAdd.Length)
        sbSQLAdd = Nothing
        AppendSB("End UVIR")
        LogGSB()
    End Sub

    ''' <summary>
    ''' Same flow as mnuUVIR_Click with the WOA report, including the same log text.
    ''' </summary>
    Private Sub mnuUVIR_WOA_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles mnuUVIR_WOA.Click
        AppendSB("Print Menu - Click UVIR")
        PrintPrev = True
        PrintDS = "IMPDS"
        ReportType = "CR_WA_UVIR_WOA"
        IMPSQLCriteria = IMPlblInvoiceNumberData.Text
        ReportSource = "CR_WA_UVIR_WOA.rpt"
        Dim sbSQLAdd As New StringBuilder
        Dim response As String = InputBox("Please Enter the Invoice Number", "Print Unauthorized Vehicle Impoundment Report", "")
        If response = "" Then
        Else
            sbSQLAdd.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            sbSQLAdd.Append(response.Replace("'", "''"))
            sbSQLAdd.Append("'")
            SQLWhereClause = sbSQLAdd.ToString
            RCReportNumber = response
            SQLSelectClause = IMPPrintInvoiceNumber(response)
            TimerBypass = True
            Using viewForm As New PRINT_VIEW()
                viewForm.ShowDialog(Me)
            End Using
            TimerBypass = False
            RCReportNumber = ""
        End If
        sbSQLAdd.Remove(0, sbSQLAdd.Length)
        sbSQLAdd = Nothing
        AppendSB("End UVIR")
        LogGSB()
    End Sub


    ''' <summary>
    ''' Single-invoice ROSF print with no follow-up update.
    ''' </summary>
    Private Sub mnuROSF_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles mnuROSF.Click
        AppendSB("Print Menu - Click ROSF")
        PrintPrev = True
        PrintDS = "IMPDS"
        ReportType = "CR_WA_ROSF"
        IMPSQLCriteria = IMPlblInvoiceNumberData.Text
        ReportSource = "CR_WA_ROSF.rpt"
        Dim sbSQLAdd As New StringBuilder
        Dim response As String = InputBox("Please Enter the Invoice Number", "Print Report of Surplus Funds", "")
        If response = "" Then
        Else
            sbSQLAdd.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            sbSQLAdd.Append(response.Replace("'", "''"))
            sbSQLAdd.Append("'")
            SQLWhereClause = sbSQLAdd.ToString
            RCReportNumber = response
            SQLSelectClause = IMPPrintInvoiceNumber(response)
            TimerBypass = True
            Using viewForm As New PRINT_VIEW()
                viewForm.ShowDialog(Me)
            End Using
            TimerBypass = False
            RCReportNumber = ""
        End If
        sbSQLAdd.Remove(0, sbSQLAdd.Length)
        sbSQLAdd = Nothing
        AppendSB("End ROSF")
        LogGSB()
    End Sub

    ''' <summary>
    ''' Opens the RTTOML dialog. PrintDS holds the menu name here rather than a dataset name.
    ''' TimerFlag1 is set and Timer2 started before the dialog opens, and this handler does not stop
    ''' the timer. CloseSubForms is cleared first.
    ''' </summary>
    Private Sub mnuRTTOML_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles mnuRTTOML.Click
        AppendSB("Print Menu - Click RTTOML")
        CloseSubForms = False
        PrintDS = "mnuRTTOML"
        TimerFlag1 = True
        Timer2.Start()
        TimerBypass = True
        Using viewForm As New IMPPrintRTTOML()
            viewForm.ShowDialog(Me)
        End Using
        TimerBypass = False
        AppendSB("End RTTOML")
        LogGSB()
    End Sub

    ''' <summary>
    ''' Opens the WSP release dialog. Like the RTTOML handler, it sets PrintDS to the menu name and
    ''' leaves the report and SQL fields unchanged.
    ''' </summary>
    Private Sub mnuWSPRF_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles mnuWSPRF.Click
        AppendSB("Print Menu - Click WSPRF")
        PrintDS = "mnuWSPRF"
        TimerBypass = True
        Using viewForm As New IMPWSPRelease()
            viewForm.ShowDialog(Me)
        End Using
        TimerBypass = False
        AppendSB("End WSPRF")
        LogGSB()
    End Sub
#End Region

End Class
