' Handles the results area of the transport search screen. A single button dispatches on the
' report combo's text to one of five actions over the current results: a summary report, a bulk
' update, an export to QB, a CSV file, or one invoice preview per listed invoice. Each action
' hands its inputs to the next form through shared fields such as SQLWhereClause, SQLSelectClause,
' BUInvoiceList and TemplateType, which must be set before that form is constructed. The CSV
' export and the double-click that opens an invoice share a nesting counter, XProcessCount, so
' only the outermost call starts the progress worker and only the last one to finish clears
' WorkingBit. The criteria handlers keep each search row's controls enabled with its "Use" box and
' point the Enter key at the search the user last touched.
Imports System.IO
Imports System.Text

Partial Public Class MainWindow
    Inherits System.Windows.Forms.Form

#Region "Find Management - Transports"


    ''' <summary>
    ''' Runs the action named by the report combo over the current search results; every branch ends
    ''' by flushing the status log through LogGSB, including when the combo text matches no case.
    ''' </summary>
    Private Sub FNDTRNbtnPrintReport_Click(sender As Object, e As System.EventArgs) Handles FNDTRNbtnPrintReport.Click

        ' Matching is on the exact display text, so renaming a combo entry without changing its
        ' Case label makes that choice do nothing but log.
        Select Case FNDTRNcboPrintReport.Text
            Case "Print Summary"
                AppendSB("Transport Search - Click Print Report")
                ' The report dialog is built with no arguments, so the print mode, dataset name,
                ' report name, report file and SQL it may use are all placed in shared fields
                ' first.
                PrintPrev = True
                PrintDS = "TRNDS"
                ReportType = "CR_XI_CUSTOM_LIST_TRN"
                ReportSource = "CR_XI_CUSTOM_LIST_TRN.rpt"
                ' An empty stored filter gives no WHERE keyword at all; a filter such as "A = 1"
                ' becomes " WHERE A = 1" before TRNPrintSQL wraps it into the full select.
                If TempSQLWhereTRN = "" Then
                    SQLWhereClause = ""
                Else
                    SQLWhereClause = " WHERE " & TempSQLWhereTRN
                End If
                SQLSelectClause = TRNPrintSQL(SQLWhereClause)
                ' TimerBypass is raised only while the modal dialog is open and lowered once
                ' ShowDialog returns.
                TimerBypass = True
                Using frmPrintView As New PRINT_VIEW
                    frmPrintView.ShowDialog(Me)
                End Using
                TimerBypass = False
                AppendSB("End Print Report")
            Case "Bulk Update"
                AppendSB("Transport Search - Click Bulk Update")
                Dim iCntr As Integer = 0
                ' Builds a pipe-separated list of the invoice numbers shown in the list view, for
                ' example items 1001, 1002 and 1003 give "1001|1002|1003".
                Dim iTotal As Integer = FNDTRNlvwInventory.Items.Count
                BUInvoiceList = ""
                ' With no rows the list stays empty and the bulk update form is never opened, so
                ' "End Bulk Update" is not logged either.
                If iTotal > 0 Then
                    Do While iCntr < iTotal
                        If BUInvoiceList = "" Then
                            BUInvoiceList = FNDTRNlvwInventory.Items(iCntr).Text.ToString
                        Else
                            BUInvoiceList = BUInvoiceList & "|" & FNDTRNlvwInventory.Items(iCntr).Text.ToString
                        End If
                        iCntr = iCntr + 1
                    Loop
                    ' The bulk update form gets no arguments; it is given the transport template
                    ' type and the invoice list through shared fields set just before it is built.
                    TemplateType = "TRN"
                    TimerBypass = True
                    Using frmBulkUpdates As New BulkUpdates
                        frmBulkUpdates.ShowDialog(Me)
                    End Using
                    TimerBypass = False
                    AppendSB("End Bulk Update")
                End If
            ' Same invoice-list building as Bulk Update, but the list is handed to the QB form
            ' instead; an empty result list skips the form.
            Case "Export to QB"
                AppendSB("Transport Search - Click QB Export")
                Dim iCntr As Integer = 0
                Dim iTotal As Integer = FNDTRNlvwInventory.Items.Count
                BUInvoiceList = ""
                If iTotal > 0 Then
                    Do While iCntr < iTotal
                        If BUInvoiceList = "" Then
                            BUInvoiceList = FNDTRNlvwInventory.Items(iCntr).Text.ToString
                        Else
                            BUInvoiceList = BUInvoiceList & "|" & FNDTRNlvwInventory.Items(iCntr).Text.ToString
                        End If
                        iCntr = iCntr + 1
                    Loop
                    TemplateType = "TRN"
                    TimerBypass = True
                    Using frmQBMain As New QBMain
                        frmQBMain.ShowDialog(Me)
                    End Using
                    TimerBypass = False
                    AppendSB("End QB Export")
                End If
            Case "Export to CSV"
                ' WorkingBit and XProcessCount are shared with other long actions such as the list
                ' double-click: the count rises on entry and falls on exit, so nested calls are
                ' tracked.
                WorkingBit = True
                XProcessCount = XProcessCount + 1
                Dim LProcess As New ClassXProcessing(10)
                ' Only the outermost call (count 1 after the increment) resets progress to 1 of
                ' 100 and starts the progress worker; a nested call builds its own worker but
                ' never starts it.
                If XProcessCount <= 1 Then
                    XProcessCount = 1
                    SplashProgressMax = 100
                    SplashProgress = 1
                    LProcess.Start()
                End If
                ' Any failure while building or writing the file is caught here, so the counter
                ' decrement after the Try always runs.
                Try
                    AppendSB("Transport Search - Click Export to CSV")
                    Dim sbOut As New StringBuilder
                    Dim iCntr As Integer = 0
                    Dim iTotal As Integer = DS_TRN_Find_Results1.qry_TRANSPORT_INFO.Count
                    ' The header is written first; Insert at position 0 on the empty builder acts
                    ' the same as Append, and the twelve column names match the twelve values
                    ' written per row below.
                    sbOut.Insert(0, "INVOICE NUMBER")
                    sbOut.Append(",")
                    sbOut.Append("TOW DATE")
                    sbOut.Append(",")
                    sbOut.Append("LICENSE NUMBER")
                    sbOut.Append(",")
                    sbOut.Append("VIN")
                    sbOut.Append(",")
                    sbOut.Append("MAKE")
                    sbOut.Append(",")
                    sbOut.Append("MODEL")
                    sbOut.Append(",")
                    sbOut.Append("COLOR")
                    sbOut.Append(",")
                    sbOut.Append("BILLING NAME")
                    sbOut.Append(",")
                    sbOut.Append("BALANCE DUE")
                    sbOut.Append(",")
                    sbOut.Append("PAYMENT BASE")
                    sbOut.Append(",")
                    sbOut.Append("TAX COLLECTED")
                    sbOut.Append(",")
                    sbOut.Append("TOTAL COLLECTED")
                    sbOut.Append(vbCrLf)
                    ' Progress is rescaled to one step per record plus one, e.g. 250 records give
                    ' a maximum of 251 and the loop ends at 250; with no records the earlier 1 of
                    ' 100 setting stays.
                    If iTotal > 0 Then
                        SplashProgressMax = iTotal + 1
                        SplashProgress = 0
                    End If
                    AppendSB("Begin Populating List")
                    AppendSB("Record Count = " & iTotal)
                    ' Resets the current record of the results binding to its first row before any
                    ' rows are read.
                    BindingContext(DS_TRN_Find_Results1, "qry_TRANSPORT_INFO").Position = 0
                    Dim tInvoiceDate As Date
                    Dim tVIN As String = ""
                    Dim tMake As String = ""
                    Dim tModel As String = ""
                    Dim tColor As String = ""
                    Dim tBillingName As String = ""
                    Dim tLicenseNumber As String = ""
                    Dim tInvoiceNumber As String = ""
                    Dim tTotalBalanceDue As Double
                    Dim tTotalBasePaymentCollected As Double
                    Dim tTotalTaxesCollected As Double
                    Dim tTotalPaymentsCollected As Double
                    ' Rows are read by index from the results table, not from the list view, so
                    ' the file follows the dataset's row order and count.
                    Do While iCntr < iTotal
                        ' GetTRNFindData fills every ByRef variable for row iCntr; the variables
                        ' are reused across rows, so each row's values replace the previous ones.
                        GetTRNFindData(iCntr, tInvoiceNumber, tInvoiceDate, tLicenseNumber, tVIN, tMake, tModel, tColor, tBillingName, tTotalBalanceDue, tTotalBasePaymentCollected, tTotalTaxesCollected, tTotalPaymentsCollected)
                        sbOut.Append(tInvoiceNumber)
                        sbOut.Append(",")
                        ' The Date value is appended with the current culture's default string
                        ' format, so that column follows the machine's regional settings. The
                        ' Double values are written with the invariant culture.
                        sbOut.Append(tInvoiceDate)
                        sbOut.Append(",")
                        sbOut.Append(tLicenseNumber)
                        sbOut.Append(",")
                        sbOut.Append(tVIN)
                        sbOut.Append(",")
                        sbOut.Append(tMake)
                        sbOut.Append(",")
                        sbOut.Append(tModel)
                        sbOut.Append(",")
                        sbOut.Append(tColor)
                        sbOut.Append(",")
                        ' Only the billing name passes through RemoveComma; the other text fields
                        ' are appended as returned.
                        sbOut.Append(RemoveComma(tBillingName))
                        sbOut.Append(",")
                        sbOut.Append(tTotalBalanceDue.ToString(System.Globalization.CultureInfo.InvariantCulture))
                        sbOut.Append(",")
                        sbOut.Append(tTotalBasePaymentCollected.ToString(System.Globalization.CultureInfo.InvariantCulture))
                        sbOut.Append(",")
                        sbOut.Append(tTotalTaxesCollected.ToString(System.Globalization.CultureInfo.InvariantCulture))
                        sbOut.Append(",")
                        sbOut.Append(tTotalPaymentsCollected.ToString(System.Globalization.CultureInfo.InvariantCulture))
                        sbOut.Append(vbCrLf)
                        iCntr = iCntr + 1
                        ' One progress step per row, matching the maximum of iTotal + 1 set above.
                        SplashProgress = SplashProgress + 1
                    Loop
                    ' A file is written and opened only when there was at least one record;
                    ' otherwise the user is told to search again and no file is touched.
                    If iTotal > 0 Then
                        Dim iFileNum As StreamWriter
                        ' The file is named ExportTRN.csv in the current directory and each export
                        ' replaces the previous one, since this StreamWriter constructor
                        ' overwrites an existing file.
                        iFileNum = New StreamWriter(CurDir.ToString & "\ExportTRN.csv")
                        iFileNum.Write(sbOut.ToString)
                        iFileNum.Close()
                        ' Opens the new file for the user right after it is closed, so the write
                        ' is finished before the viewer reads it.
                        OpenFileForViewing(CurDir.ToString & "\ExportTRN.csv")
                    Else
                        ' ProcessingPause, like SplashPause below, is raised only for as long as
                        ' the message box is open.
                        ProcessingPause = True
                        MsgBox("There were no records to export, please execute your search again.", MsgBoxStyle.OkOnly, "Export to CSV")
                        ProcessingPause = False
                    End If
                    ' The builder is emptied and released once the file is written, since the
                    ' whole export is held in memory until then.
                    sbOut.Remove(0, sbOut.Length)
                    sbOut = Nothing
                Catch ex As Exception
                    AppendSB(Me.Name.ToString & ": FNDTRN PrintReport")
                    AppendSB("Message: " & ex.Message)
                    AppendSB("Stack: " & ex.StackTrace)
                    LogGSB()
                    ProcessingPause = True
                    SplashPause = True
                    ' An IOException from the file being held open elsewhere, usually by the last
                    ' export still open in a viewer, carries "process cannot access" in its
                    ' message; that case gets a specific prompt and every other failure shows the
                    ' message and stack trace.
                    If ex.Message Like "*process cannot access*" Then
                        MsgBox("The previous CSV export is still open. Please save and close the file to a different location before trying to export a new set of records.", MsgBoxStyle.OkOnly, "Export to CSV")
                    Else
                        MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Text.ToString & " Error")
                    End If
                    SplashPause = False
                    ProcessingPause = False
                End Try
                ' Leaving the nested section: only when the count is back to zero is WorkingBit
                ' cleared and memory collected, so an outer action still running keeps the busy
                ' state.
                XProcessCount = XProcessCount - 1
                If XProcessCount <= 0 Then
                    XProcessCount = 0
                    WorkingBit = False
                    LProcess = Nothing
                    GC.Collect()
                End If
            ' Opens one report preview per invoice in the list view, one after another; each
            ' preview must be closed before the next invoice's clause is built.
            Case "Print Invoice (Customer)"
                AppendSB("Print Invoice to Billing Name...")
                SplashProgress = 66
                PrintPrev = True
                PrintDS = "TRNDS"
                ReportType = "CR_XI_BILLING_TRANSPORT_BILLING"
                ReportSource = "CR_XI_BILLING_TRANSPORT_BILLING.rpt"
                ' The builder is reused for every invoice's WHERE clause and emptied at the end of
                ' each pass.
                Dim sbOut As New StringBuilder
                Dim iCntr As Integer = 0
                Dim iTotal As Integer = FNDTRNlvwInventory.Items.Count
                ' With an empty list the loop body never runs and no preview opens, though the
                ' print fields above have already been changed.
                Do While iCntr < iTotal
                    AppendSB("Printing " & iCntr + 1 & " of " & iTotal)
                    ' Insert at 0 puts the prefix at the start of the just-emptied builder, so
                    ' each pass builds exactly one clause; without the Remove at the end of the
                    ' pass the prefix would be placed in front of the previous clause.
                    sbOut.Insert(0, " WHERE tbl_TRANSPORTS.INVOICE_NUMBER = '")
                    ' Each single quote in the invoice number is doubled so it stays inside the
                    ' quoted SQL literal, e.g. AB'12 is written as AB''12.
                    sbOut.Append(FNDTRNlvwInventory.Items(iCntr).Text.Replace("'", "''"))
                    sbOut.Append("'")
                    SQLWhereClause = sbOut.ToString
                    ' The select clause is built from the raw item text by TRNPrintInvoiceNumber,
                    ' separately from the quoted WHERE clause above.
                    SQLSelectClause = TRNPrintInvoiceNumber(FNDTRNlvwInventory.Items(iCntr).Text)
                    TimerBypass = True
                    Using frmPrintView As New PRINT_VIEW
                        frmPrintView.ShowDialog(Me)
                    End Using
                    TimerBypass = False
                    ' Clearing here, before the next item, is what keeps each invoice's clause
                    ' from carrying the previous one.
                    sbOut.Remove(0, sbOut.Length)
                    iCntr = iCntr + 1
                Loop
                sbOut.Remove(0, sbOut.Length)
                sbOut = Nothing
            ' Same per-invoice loop as the customer invoice, differing only in the report name and
            ' file.
            Case "Print Invoice (Owner)"
                AppendSB("Print Invoice to Vehicle Owner...")
                SplashProgress = 66
                PrintPrev = True
                PrintDS = "TRNDS"
                ReportType = "CR_XI_BILLING_TRANSPORT_RO"
                ReportSource = "CR_XI_BILLING_TRANSPORT_RO.rpt"
                Dim sbOut As New StringBuilder
                Dim iCntr As Integer = 0
                Dim iTotal As Integer = FNDTRNlvwInventory.Items.Count
                Do While iCntr < iTotal
                    AppendSB("Printing " & iCntr + 1 & " of " & iTotal)
                    sbOut.Insert(0, " WHERE tbl_TRANSPORTS.INVOICE_NUMBER = '")
                    sbOut.Append(FNDTRNlvwInventory.Items(iCntr).Text.Replace("'", "''"))
                    sbOut.Append("'")
                    SQLWhereClause = sbOut.ToString
                    SQLSelectClause = TRNPrintInvoiceNumber(FNDTRNlvwInventory.Items(iCntr).Text)
                    TimerBypass = True
                    Using frmPrintView As New PRINT_VIEW
                        frmPrintView.ShowDialog(Me)
                    End Using
                    TimerBypass = False
                    sbOut.Remove(0, sbOut.Length)
                    iCntr = iCntr + 1
                Loop
                sbOut.Remove(0, sbOut.Length)
                sbOut = Nothing
        End Select
        ' Writes out the status entries added by whichever branch ran.
        LogGSB()
    End Sub
    ''' <summary>
    ''' Row 1 has no OR box, so its "Use" box toggles only the field, operand and criteria controls.
    ''' </summary>
    Private Sub FNDTRNchkUse1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles FNDTRNchkUse1.CheckedChanged
        If FNDTRNchkUse1.Checked = True Then
            FNDTRNcboDBSelect1.Enabled = True
            FNDTRNcboOperand1.Enabled = True
            FNDTRNtxtCriteria1.Enabled = True
        Else
            FNDTRNcboDBSelect1.Enabled = False
            FNDTRNcboOperand1.Enabled = False
            FNDTRNtxtCriteria1.Enabled = False
        End If
        ' Any change in the advanced criteria points the form's Enter key at the full search
        ' button.
        AcceptButton = FNDTRNbtnExecuteSearch
    End Sub
    ''' <summary>
    ''' Rows 2 to 7 also enable their OR box together with the row, so a disabled row cannot keep an
    ''' active OR choice the user can change.
    ''' </summary>
    Private Sub FNDTRNchkUse2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles FNDTRNchkUse2.CheckedChanged
        If FNDTRNchkUse2.Checked = True Then
            FNDTRNcboDBSelect2.Enabled = True
            FNDTRNcboOperand2.Enabled = True
            FNDTRNtxtCriteria2.Enabled = True
            FNDTRNchkOR2.Enabled = True
        Else
            FNDTRNcboDBSelect2.Enabled = False
            FNDTRNcboOperand2.Enabled = False
            FNDTRNtxtCriteria2.Enabled = False
            FNDTRNchkOR2.Enabled = False
        End If
        AcceptButton = FNDTRNbtnExecuteSearch
    End Sub
    Private Sub FNDTRNchkUse3_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles FNDTRNchkUse3.CheckedChanged
        If FNDTRNchkUse3.Checked = True Then
            FNDTRNcboDBSelect3.Enabled = True
            FNDTRNcboOperand3.Enabled = True
            FNDTRNtxtCriteria3.Enabled = True
            FNDTRNchkOR3.Enabled = True
        Else
            FNDTRNcboDBSelect3.Enabled = False
            FNDTRNcboOperand3.Enabled = False
            FNDTRNtxtCriteria3.Enabled = False
            FNDTRNchkOR3.Enabled = False
        End If
        AcceptButton = FNDTRNbtnExecuteSearch
    End Sub
    Private Sub FNDTRNchkUse4_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles FNDTRNchkUse4.CheckedChanged
        If FNDTRNchkUse4.Checked = True Then
            FNDTRNcboDBSelect4.Enabled = True
            FNDTRNcboOperand4.Enabled = True
            FNDTRNtxtCriteria4.Enabled = True
            FNDTRNchkOR4.Enabled = True
        Else
            FNDTRNcboDBSelect4.Enabled = False
            FNDTRNcboOperand4.Enabled = False
            FNDTRNtxtCriteria4.Enabled = False
            FNDTRNchkOR4.Enabled = False
        End If
        AcceptButton = FNDTRNbtnExecuteSearch
    End Sub
    Private Sub FNDTRNchkUse5_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles FNDTRNchkUse5.CheckedChanged
        If FNDTRNchkUse5.Checked = True Then
            FNDTRNcboDBSelect5.Enabled = True
            FNDTRNcboOperand5.Enabled = True
            FNDTRNtxtCriteria5.Enabled = True
            FNDTRNchkOR5.Enabled = True
        Else
            FNDTRNcboDBSelect5.Enabled = False
            FNDTRNcboOperand5.Enabled = False
            FNDTRNtxtCriteria5.Enabled = False
            FNDTRNchkOR5.Enabled = False
        End If
        AcceptButton = FNDTRNbtnExecuteSearch
    End Sub
    Private Sub FNDTRNchkUse6_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles FNDTRNchkUse6.CheckedChanged
        If FNDTRNchkUse6.Checked = True Then
            FNDTRNcboDBSelect6.Enabled = True
            FNDTRNcboOperand6.Enabled = True
            FNDTRNtxtCriteria6.Enabled = True
            FNDTRNchkOR6.Enabled = True
        Else
            FNDTRNcboDBSelect6.Enabled = False
            FNDTRNcboOperand6.Enabled = False
            FNDTRNtxtCriteria6.Enabled = False
            FNDTRNchkOR6.Enabled = False
        End If
        AcceptButton = FNDTRNbtnExecuteSearch
    End Sub
    Private Sub FNDTRNchkUse7_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles FNDTRNchkUse7.CheckedChanged
        If FNDTRNchkUse7.Checked = True Then
            FNDTRNcboDBSelect7.Enabled = True
            FNDTRNcboOperand7.Enabled = True
            FNDTRNtxtCriteria7.Enabled = True
            FNDTRNchkOR7.Enabled = True
        Else
            FNDTRNcboDBSelect7.Enabled = False
            FNDTRNcboOperand7.Enabled = False
            FNDTRNtxtCriteria7.Enabled = False
            FNDTRNchkOR7.Enabled = False
        End If
        AcceptButton = FNDTRNbtnExecuteSearch
    End Sub
    ''' <summary>
    ''' Typing a criterion makes Enter run the full search rather than the quick find.
    ''' </summary>
    Private Sub FNDTRNtxtCriteria1_TextChanged(sender As Object, e As EventArgs) Handles FNDTRNtxtCriteria1.TextChanged
        AcceptButton = FNDTRNbtnExecuteSearch
    End Sub
    Private Sub FNDTRNtxtCriteria2_TextChanged(sender As Object, e As EventArgs) Handles FNDTRNtxtCriteria2.TextChanged
        AcceptButton = FNDTRNbtnExecuteSearch
    End Sub
    Private Sub FNDTRNtxtCriteria3_TextChanged(sender As Object, e As EventArgs) Handles FNDTRNtxtCriteria3.TextChanged
        AcceptButton = FNDTRNbtnExecuteSearch
    End Sub
    Private Sub FNDTRNtxtCriteria4_TextChanged(sender As Object, e As EventArgs) Handles FNDTRNtxtCriteria4.TextChanged
        AcceptButton = FNDTRNbtnExecuteSearch
    End Sub
    Private Sub FNDTRNtxtCriteria5_TextChanged(sender As Object, e As EventArgs) Handles FNDTRNtxtCriteria5.TextChanged
        AcceptButton = FNDTRNbtnExecuteSearch
    End Sub
    Private Sub FNDTRNtxtCriteria6_TextChanged(sender As Object, e As EventArgs) Handles FNDTRNtxtCriteria6.TextChanged
        AcceptButton = FNDTRNbtnExecuteSearch
    End Sub
    Private Sub FNDTRNtxtCriteria7_TextChanged(sender As Object, e As EventArgs) Handles FNDTRNtxtCriteria7.TextChanged
        AcceptButton = FNDTRNbtnExecuteSearch
    End Sub
    ''' <summary>
    ''' Clicking a field combo likewise moves the Enter key to the full search.
    ''' </summary>
    Private Sub FNDTRNcboDBSelect1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FNDTRNcboDBSelect1.Click
        AcceptButton = FNDTRNbtnExecuteSearch
    End Sub
    Private Sub FNDTRNcboDBSelect2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FNDTRNcboDBSelect2.Click
        AcceptButton = FNDTRNbtnExecuteSearch
    End Sub
    Private Sub FNDTRNcboDBSelect3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FNDTRNcboDBSelect3.Click
        AcceptButton = FNDTRNbtnExecuteSearch
    End Sub
    Private Sub FNDTRNcboDBSelect4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FNDTRNcboDBSelect4.Click
        AcceptButton = FNDTRNbtnExecuteSearch
    End Sub
    Private Sub FNDTRNcboDBSelect5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FNDTRNcboDBSelect5.Click
        AcceptButton = FNDTRNbtnExecuteSearch
    End Sub
    Private Sub FNDTRNcboDBSelect6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FNDTRNcboDBSelect6.Click
        AcceptButton = FNDTRNbtnExecuteSearch
    End Sub
    Private Sub FNDTRNcboDBSelect7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FNDTRNcboDBSelect7.Click
        AcceptButton = FNDTRNbtnExecuteSearch
    End Sub
    ''' <summary>
    ''' Clicking an operand combo moves the Enter key to the full search.
    ''' </summary>
    Private Sub FNDTRNcboOperand1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FNDTRNcboOperand1.Click
        AcceptButton = FNDTRNbtnExecuteSearch
    End Sub
    Private Sub FNDTRNcboOperand2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FNDTRNcboOperand2.Click
        AcceptButton = FNDTRNbtnExecuteSearch
    End Sub
    Private Sub FNDTRNcboOperand3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FNDTRNcboOperand3.Click
        AcceptButton = FNDTRNbtnExecuteSearch
    End Sub
    Private Sub FNDTRNcboOperand4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FNDTRNcboOperand4.Click
        AcceptButton = FNDTRNbtnExecuteSearch
    End Sub
    Private Sub FNDTRNcboOperand5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FNDTRNcboOperand5.Click
        AcceptButton = FNDTRNbtnExecuteSearch
    End Sub
    Private Sub FNDTRNcboOperand6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FNDTRNcboOperand6.Click
        AcceptButton = FNDTRNbtnExecuteSearch
    End Sub
    Private Sub FNDTRNcboOperand7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FNDTRNcboOperand7.Click
        AcceptButton = FNDTRNbtnExecuteSearch
    End Sub
    ''' <summary>
    ''' Despite the Click names, these handle CheckedChanged, so toggling an OR box by keyboard also
    ''' moves the Enter key.
    ''' </summary>
    Private Sub FNDTRNchkOR2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FNDTRNchkOR2.CheckedChanged
        AcceptButton = FNDTRNbtnExecuteSearch
    End Sub
    Private Sub FNDTRNchkOR3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FNDTRNchkOR3.CheckedChanged
        AcceptButton = FNDTRNbtnExecuteSearch
    End Sub
    Private Sub FNDTRNchkOR4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FNDTRNchkOR4.CheckedChanged
        AcceptButton = FNDTRNbtnExecuteSearch
    End Sub
    Private Sub FNDTRNchkOR5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FNDTRNchkOR5.CheckedChanged
        AcceptButton = FNDTRNbtnExecuteSearch
    End Sub
    Private Sub FNDTRNchkOR6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FNDTRNchkOR6.CheckedChanged
        AcceptButton = FNDTRNbtnExecuteSearch
    End Sub
    Private Sub FNDTRNchkOR7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FNDTRNchkOR7.CheckedChanged
        AcceptButton = FNDTRNbtnExecuteSearch
    End Sub
    ''' <summary>
    ''' Turning the date range on or off also makes Enter run the full search.
    ''' </summary>
    Private Sub FNDTRNchkUseDateRange_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FNDTRNchkUseDateRange.CheckedChanged
        AcceptButton = FNDTRNbtnExecuteSearch
    End Sub
    ''' <summary>
    ''' Choosing another field resets that row's operand to its first entry, so an operand picked
    ''' for the old field is not kept; the operand combo must hold at least one item or setting
    ''' index 0 throws.
    ''' </summary>
    Private Sub FNDTRNcboDBSelect1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FNDTRNcboDBSelect1.TextChanged
        FNDTRNcboOperand1.SelectedIndex = 0
    End Sub
    Private Sub FNDTRNcboDBSelect2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FNDTRNcboDBSelect2.TextChanged
        FNDTRNcboOperand2.SelectedIndex = 0
    End Sub
    Private Sub FNDTRNcboDBSelect3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FNDTRNcboDBSelect3.TextChanged
        FNDTRNcboOperand3.SelectedIndex = 0
    End Sub
    Private Sub FNDTRNcboDBSelect4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FNDTRNcboDBSelect4.TextChanged
        FNDTRNcboOperand4.SelectedIndex = 0
    End Sub
    Private Sub FNDTRNcboDBSelect5_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FNDTRNcboDBSelect5.TextChanged
        FNDTRNcboOperand5.SelectedIndex = 0
    End Sub
    Private Sub FNDTRNcboDBSelect6_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FNDTRNcboDBSelect6.TextChanged
        FNDTRNcboOperand6.SelectedIndex = 0
    End Sub
    Private Sub FNDTRNcboDBSelect7_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FNDTRNcboDBSelect7.TextChanged
        FNDTRNcboOperand7.SelectedIndex = 0
    End Sub
    ''' <summary>
    ''' Typing in the quick find box makes Enter run the quick find instead, so Enter follows the
    ''' search area last edited.
    ''' </summary>
    Private Sub FNDTRNtxtQuickFind_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FNDTRNtxtQuickFind.TextChanged
        AcceptButton = FNDTRNbtnQuickFind
    End Sub
    ''' <summary>
    ''' Loads the invoice the user double-clicked and switches to its detail tab.
    ''' </summary>
    Private Sub FNDTRNlvwInventory_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles FNDTRNlvwInventory.DoubleClick
        ' The message box is shown when a double-click lands with no row selected.
        If FNDTRNlvwInventory.SelectedItems.Count = 0 Then
            ProcessingPause = True
            MsgBox("Please select an Invoice to view", MsgBoxStyle.OkOnly, "No Invoice Selected")
            ProcessingPause = False
        Else
            ' Uses the same nesting counter as the CSV export: only the outermost call resets and
            ' starts the progress worker.
            WorkingBit = True
            XProcessCount = XProcessCount + 1
            Dim LProcess As New ClassXProcessing(10)
            If XProcessCount <= 1 Then
                XProcessCount = 1
                SplashProgressMax = 100
                SplashProgress = 1
                LProcess.Start()
            End If
            AppendSB("Transport Search - Double Click Inventory")
            Try
                ' Progress moves from 1 to 51 here and to 91 after loading when this call started
                ' the worker; the remaining steps are not set here.
                SplashProgress = SplashProgress + 50
                ' With several rows selected, only the first selected row is opened; its text, the
                ' invoice number, is kept in the shared RowID field.
                RowID = FNDTRNlvwInventory.SelectedItems(0).Text
                Dim tSearchCriteria As String
                ' The query built by TRNInvoiceNumber is stored both in the saved command text and
                ' on the adapter's select command before the load runs.
                tSearchCriteria = TRNInvoiceNumber(RowID)
                DA_Transport_Info_CommandText = tSearchCriteria
                DA_Transport_Info.SelectCommand.CommandText = tSearchCriteria
                Load_DS_Transport_Info()
                SplashProgress = SplashProgress + 40
                ' Load_DS_Transport_Info reports its outcome through DBLockedProceed; when it is
                ' false, OopsMessage supplies the text shown to the user.
                If DBLockedProceed = True Then
                    ' The saved command text is re-read from the adapter after the load, so it
                    ' matches whatever command the adapter holds now.
                    DA_Transport_Info_CommandText = DA_Transport_Info.SelectCommand.CommandText
                    DS_Transport_Info1_PositionChanged()
                    ' Switches tabs by each page's TabIndex, which relies on that index matching
                    ' the page's position in its tab control.
                    MasterTab.SelectedIndex = TPTransport.TabIndex
                    TransportTab.SelectedIndex = TPTransportDetails.TabIndex
                    TRNlblQueryType.Text = "Inventory Details: Invoice Number " & RowID
                Else
                    ProcessingPause = True
                    MsgBox("Unable to Load Transport Information (MainWindow_TRNFind). Exception Code:" & vbCrLf & vbCrLf & OopsMessage, MsgBoxStyle.OkOnly, "Load Transport Information Failed")
                    ProcessingPause = False
                    AppendSB("Load Dataset Failed - MainWindow_TRNFind")
                End If
            Catch ex As Exception
                ' Any failure in building the query, loading or switching tabs is logged and
                ' shown, and the counter decrement below still runs.
                AppendSB(Me.Name.ToString & ": FNDTRN Inventory DoubleClick")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()
                ProcessingPause = True
                SplashPause = True
                MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Text.ToString & " Error")
                SplashPause = False
                ProcessingPause = False

            End Try
            AppendSB("End Double Click")
            LogGSB()
            ' Leaves the nested section; only the last active call clears WorkingBit and runs a
            ' collection.
            XProcessCount = XProcessCount - 1
            If XProcessCount <= 0 Then
                XProcessCount = 0
                WorkingBit = False
                LProcess = Nothing
                GC.Collect()
            End If
        End If
    End Sub
#End Region

End Class
