Imports System.ComponentModel
Imports Telerik.WinControls.UI
Imports Telerik.WinControls
Imports Telerik.WinControls.Data
Imports System.Data.SqlClient
Imports Telerik.WinControls.Export
Imports Telerik.WinControls.UI.Export
Imports System.Net.Mail
Imports System.Threading
Partial Public Class MainWindow
    Inherits System.Windows.Forms.Form

#Region " IMP Print Events "
    ''' <summary>
    ''' Prints CR_WA_RTTOIL for an invoice number the user types. InputBox returns an empty string
    ''' on Cancel and when nothing is typed, so both skip the print and go straight to logging.
    ''' Input made only of spaces is not treated as a cancel and is searched for as typed.
    ''' </summary>
    Private Sub mnuRTTOIL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRTTOIL.Click
        'Appends to the Stringbuildter String for Event Logging
        AppendSB("Print Menu - Click RTTOIL")

        PrintPrev = True
        'Set the default data set to print
        PrintDS = "IMPDS"

        ReportType = "CR_WA_RTTOIL"
        ' IMPSQLCriteria holds the invoice shown on the form, while SQLWhereClause and
        ' SQLSelectClause below use the typed number. The two can differ when the user types
        ' another invoice.
        IMPSQLCriteria = IMPlblInvoiceNumberData.Text

        ' ReportSource is always ReportType plus ".rpt" in these handlers. Keep the pair in step
        ' when adding or renaming a report.
        ReportSource = "CR_WA_RTTOIL.rpt"

        'StringBuilder if needed
        Dim strSQLWhereClauseSB As New System.Text.StringBuilder
        'Get the invoice number to print
        Dim strInvoiceNumber As String = InputBox("Please Enter the Invoice Number", "Print Report of Surplus Funds", "")
        'only print if the user did not cancel
        If strInvoiceNumber <> "" Then
            'Setup the SQLWhereClause to only get the selected report number
            strSQLWhereClauseSB.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            ' Each single quote is doubled so the typed value stays inside the quoted SQL literal.
            ' For example, 12'3 becomes '12''3', and the whole clause reads WHERE
            ' tbl_IMPOUNDS.INVOICE_NUMBER = '12''3'.
            strSQLWhereClauseSB.Append(strInvoiceNumber.Replace("'", "''"))
            strSQLWhereClauseSB.Append("'")
            SQLWhereClause = strSQLWhereClauseSB.ToString

            ' RCReportNumber holds the typed number only while the viewer is open and is cleared
            ' to "" right after. Handlers that print without a prompt never set it.
            RCReportNumber = strInvoiceNumber
            ' IMPPrintInvoiceNumber gets the number exactly as typed, without the quote doubling
            ' that the where clause applies.
            SQLSelectClause = IMPPrintInvoiceNumber(strInvoiceNumber)
            'Set the Timer bypass for the ob document to disable the timer - otherwise the program will close in the middle of printing from PRINT_VIEW report viewer
            TimerBypass = True
            'Show the report view control
            Using objPrintView As New PRINT_VIEW
                ' PRINT_VIEW is built with no arguments, so every field set above must be assigned
                ' before this call. ShowDialog is modal and blocks until the viewer closes, which
                ' is why TimerBypass stays True for the whole time the report is open.
                objPrintView.ShowDialog(Me)
            End Using
            ' There is no Try/Finally, so TimerBypass goes back to False only when ShowDialog
            ' returns normally. An exception from the viewer leaves it True and leaves
            ' RCReportNumber set.
            TimerBypass = False
            'Reset the Report number to nothing
            RCReportNumber = ""
        End If
        'Clean up
        strSQLWhereClauseSB.Remove(0, strSQLWhereClauseSB.Length)
        strSQLWhereClauseSB = Nothing

        'Appends to the Stringbuildter String for Event Logging
        AppendSB("End RTTOIL")
        ' LogGSB comes after the closing AppendSB entry, so that entry is in place before the
        ' call. It runs whether or not a report was printed.
        LogGSB()
    End Sub

    ''' <summary>
    ''' Prints CR_WA_PBSR for a typed invoice number. Cancel and empty input skip the print, as in
    ''' mnuRTTOIL_Click.
    ''' </summary>
    Private Sub mnuPBSR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPBSR.Click
        'Appends to the Stringbuildter String for Event Logging
        AppendSB("Print Menu - Click PBSR")

        PrintPrev = True
        'Set the default data set to print
        PrintDS = "IMPDS"

        ReportType = "CR_WA_PBSR"
        IMPSQLCriteria = IMPlblInvoiceNumberData.Text

        ReportSource = "CR_WA_PBSR.rpt"

        'StringBuilder if needed
        Dim strSQLWhereClauseSB As New System.Text.StringBuilder
        'Get the invoice number to print
        Dim strInvoiceNumber As String = InputBox("Please Enter the Invoice Number", "Print Personal Belongings Storage Request", "")
        'only print if the user did not cancel
        If strInvoiceNumber <> "" Then
            'Setup the SQLWhereClause to only get the selected report number
            strSQLWhereClauseSB.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            ' Quote doubling as in mnuRTTOIL_Click.
            strSQLWhereClauseSB.Append(strInvoiceNumber.Replace("'", "''"))
            strSQLWhereClauseSB.Append("'")
            SQLWhereClause = strSQLWhereClauseSB.ToString

            RCReportNumber = strInvoiceNumber
            SQLSelectClause = IMPPrintInvoiceNumber(strInvoiceNumber)
            'Set the Timer bypass for the ob document to disable the timer - otherwise the program will close in the middle of printing from PRINT_VIEW report viewer
            TimerBypass = True
            'Show the report view control
            Using objPrintView As New PRINT_VIEW
                objPrintView.ShowDialog(Me)
            End Using
            TimerBypass = False
            'Reset the Report number to nothing
            RCReportNumber = ""
        End If
        'Clean up
        strSQLWhereClauseSB.Remove(0, strSQLWhereClauseSB.Length)
        strSQLWhereClauseSB = Nothing

        'Appends to the Stringbuildter String for Event Logging
        AppendSB("End PBSR")
        LogGSB()
    End Sub

    ''' <summary>
    ''' Prints CR_WA_RC4M for a typed invoice number. Cancel and empty input skip the print.
    ''' </summary>
    Private Sub mnuRC4M_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRC4M.Click
        'Appends to the Stringbuildter String for Event Logging
        AppendSB("Print Menu - Click RC4M")

        PrintPrev = True
        'Set the default data set to print
        PrintDS = "IMPDS"

        ReportType = "CR_WA_RC4M"
        IMPSQLCriteria = IMPlblInvoiceNumberData.Text

        ReportSource = "CR_WA_RC4M.rpt"

        'StringBuilder if needed
        Dim strSQLWhereClauseSB As New System.Text.StringBuilder
        'Get the invoice number to print
        Dim strInvoiceNumber As String = InputBox("Please Enter the Invoice Number", "Print Non-Registered Owner Redemption Claim", "")
        'only print if the user did not cancel
        If strInvoiceNumber <> "" Then
            'Setup the SQLWhereClause to only get the selected report number
            strSQLWhereClauseSB.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            ' Quote doubling as in mnuRTTOIL_Click.
            strSQLWhereClauseSB.Append(strInvoiceNumber.Replace("'", "''"))
            strSQLWhereClauseSB.Append("'")
            SQLWhereClause = strSQLWhereClauseSB.ToString

            RCReportNumber = strInvoiceNumber
            SQLSelectClause = IMPPrintInvoiceNumber(strInvoiceNumber)
            'Set the Timer bypass for the ob document to disable the timer - otherwise the program will close in the middle of printing from PRINT_VIEW report viewer
            TimerBypass = True
            'Show the report view control
            Using objPrintView As New PRINT_VIEW
                objPrintView.ShowDialog(Me)
            End Using
            TimerBypass = False
            'Reset the Report number to nothing
            RCReportNumber = ""
        End If
        'Clean up
        strSQLWhereClauseSB.Remove(0, strSQLWhereClauseSB.Length)
        strSQLWhereClauseSB = Nothing

        'Appends to the Stringbuildter String for Event Logging
        AppendSB("End RC4M")
        LogGSB()
    End Sub

    ''' <summary>
    ''' Prints CR_WA_AVBID for a typed invoice number. Cancel and empty input skip the print.
    ''' </summary>
    Private Sub mnuAVBid_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAVBid.Click
        'Appends to the Stringbuildter String for Event Logging
        AppendSB("Print Menu - Click AVBid")

        PrintPrev = True
        'Set the default data set to print
        PrintDS = "IMPDS"

        ReportType = "CR_WA_AVBID"
        IMPSQLCriteria = IMPlblInvoiceNumberData.Text

        ReportSource = "CR_WA_AVBID.rpt"

        'StringBuilder if needed
        Dim strSQLWhereClauseSB As New System.Text.StringBuilder
        'Get the invoice number to print
        Dim strInvoiceNumber As String = InputBox("Please Enter the Invoice Number", "Print Abandoned Vehicle Bid", "")
        'only print if the user did not cancel
        If strInvoiceNumber <> "" Then
            'Setup the SQLWhereClause to only get the selected report number
            strSQLWhereClauseSB.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            ' Quote doubling as in mnuRTTOIL_Click.
            strSQLWhereClauseSB.Append(strInvoiceNumber.Replace("'", "''"))
            strSQLWhereClauseSB.Append("'")
            SQLWhereClause = strSQLWhereClauseSB.ToString

            RCReportNumber = strInvoiceNumber
            SQLSelectClause = IMPPrintInvoiceNumber(strInvoiceNumber)
            'Set the Timer bypass for the ob document to disable the timer - otherwise the program will close in the middle of printing from PRINT_VIEW report viewer
            TimerBypass = True
            'Show the report view control
            Using objPrintView As New PRINT_VIEW
                objPrintView.ShowDialog(Me)
            End Using
            TimerBypass = False
            'Reset the Report number to nothing
            RCReportNumber = ""
        End If
        'Clean up
        strSQLWhereClauseSB.Remove(0, strSQLWhereClauseSB.Length)
        strSQLWhereClauseSB = Nothing

        'Appends to the Stringbuildter String for Event Logging
        AppendSB("End AVBid")
        LogGSB()
    End Sub

    ''' <summary>
    ''' Only PrintPrev and PrintDS are set before the auction dialog. ReportType, ReportSource and
    ''' the SQL clauses keep whatever the last invoice report left in them.
    ''' </summary>
    Private Sub mnuAuctionReports_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAuctionReports.Click
        'Appends to the Stringbuildter String for Event Logging
        AppendSB("Print Menu - Click Auction")

        PrintPrev = True
        'Set the default data set to print
        PrintDS = "IMPDS"

        'Set the Timer bypass for the ob document to disable the timer - otherwise the program will close in the middle of printing from PRINT_VIEW report viewer
        TimerBypass = True
        'Show the report view control
        Using objIMPPrintAuction As New IMPPrintAuction
            ' IMPPrintAuction is modal, so TimerBypass stays True until it closes.
            objIMPPrintAuction.ShowDialog(Me)
        End Using
        TimerBypass = False
        'Appends to the Stringbuildter String for Event Logging
        AppendSB("End Print Menu - Click Auction")
        LogGSB()
    End Sub

    ''' <summary>
    ''' Prints CR_XI_SUMMARY_CHARGES_IMP for a typed invoice number. Cancel and empty input skip the
    ''' print.
    ''' </summary>
    Private Sub mnuChargeSummaryNoticeIMP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuChargeSummaryNoticeIMP.Click
        'Appends to the Stringbuildter String for Event Logging
        AppendSB("Print Menu - Click Impound Summary Charge Notice")

        PrintPrev = True
        'Set the default data set to print
        PrintDS = "IMPDS"

        ReportType = "CR_XI_SUMMARY_CHARGES_IMP"
        IMPSQLCriteria = IMPlblInvoiceNumberData.Text

        ReportSource = "CR_XI_SUMMARY_CHARGES_IMP.rpt"

        'StringBuilder if needed
        Dim strSQLWhereClauseSB As New System.Text.StringBuilder
        'Get the invoice number to print
        Dim strInvoiceNumber As String = InputBox("Please Enter the Invoice Number", "Print Payment Contract", "")
        'only print if the user did not cancel
        If strInvoiceNumber <> "" Then
            'Setup the SQLWhereClause to only get the selected report number
            strSQLWhereClauseSB.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            ' Quote doubling as in mnuRTTOIL_Click.
            strSQLWhereClauseSB.Append(strInvoiceNumber.Replace("'", "''"))
            strSQLWhereClauseSB.Append("'")
            SQLWhereClause = strSQLWhereClauseSB.ToString

            RCReportNumber = strInvoiceNumber
            SQLSelectClause = IMPPrintInvoiceNumber(strInvoiceNumber)
            'Set the Timer bypass for the ob document to disable the timer - otherwise the program will close in the middle of printing from PRINT_VIEW report viewer
            TimerBypass = True
            'Show the report view control
            Using objPrintView As New PRINT_VIEW
                objPrintView.ShowDialog(Me)
            End Using
            TimerBypass = False
            'Reset the Report number to nothing
            RCReportNumber = ""
        End If
        'Clean up
        strSQLWhereClauseSB.Remove(0, strSQLWhereClauseSB.Length)
        strSQLWhereClauseSB = Nothing

        'Appends to the Stringbuildter String for Event Logging
        AppendSB("End Impound Summary Charge Notice")
        LogGSB()
    End Sub

    ''' <summary>
    ''' Prints CR_XI_OPTIONS for a typed invoice number. Cancel and empty input skip the print.
    ''' </summary>
    Private Sub mnuOptionsNotice_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOptionsNotice.Click
        'Appends to the Stringbuildter String for Event Logging
        AppendSB("Print Menu - Click Options")

        PrintPrev = True
        'Set the default data set to print
        PrintDS = "IMPDS"

        ReportType = "CR_XI_OPTIONS"
        IMPSQLCriteria = IMPlblInvoiceNumberData.Text

        ReportSource = "CR_XI_OPTIONS.rpt"

        'StringBuilder if needed
        Dim strSQLWhereClauseSB As New System.Text.StringBuilder
        'Get the invoice number to print
        Dim strInvoiceNumber As String = InputBox("Please Enter the Invoice Number", "Print Options Notice", "")
        'only print if the user did not cancel
        If strInvoiceNumber <> "" Then
            'Setup the SQLWhereClause to only get the selected report number
            strSQLWhereClauseSB.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            ' Quote doubling as in mnuRTTOIL_Click.
            strSQLWhereClauseSB.Append(strInvoiceNumber.Replace("'", "''"))
            strSQLWhereClauseSB.Append("'")
            SQLWhereClause = strSQLWhereClauseSB.ToString

            RCReportNumber = strInvoiceNumber
            SQLSelectClause = IMPPrintInvoiceNumber(strInvoiceNumber)
            'Set the Timer bypass for the ob document to disable the timer - otherwise the program will close in the middle of printing from PRINT_VIEW report viewer
            TimerBypass = True
            'Show the report view control
            Using objPrintView As New PRINT_VIEW
                objPrintView.ShowDialog(Me)
            End Using
            TimerBypass = False
            'Reset the Report number to nothing
            RCReportNumber = ""
        End If
        'Clean up
        strSQLWhereClauseSB.Remove(0, strSQLWhereClauseSB.Length)
        strSQLWhereClauseSB = Nothing

        'Appends to the Stringbuildter String for Event Logging
        AppendSB("End Options")
        LogGSB()
    End Sub

    ''' <summary>
    ''' Prints a collections notice whose report file depends on TowAdminWA.StateName, for a typed
    ''' invoice number.
    ''' </summary>
    Private Sub mnuCollectionsNoticeRO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCollectionsNoticeRO.Click
        'Appends to the Stringbuildter String for Event Logging
        AppendSB("Print Menu - Click Collections RO")

        PrintPrev = True
        'Set the default data set to print
        PrintDS = "IMPDS"

        'Selects Report Based on State

        Select Case TowAdminWA.StateName
            ' The WA report is picked only when StateName equals "WA". Any other value, including
            ' an empty one, falls to the general report.
            Case "WA"
                ReportType = "CR_XI_COLLECTIONS_WA"
                ReportSource = "CR_XI_COLLECTIONS_WA.rpt"
            Case Else
                ReportType = "CR_XI_COLLECTIONS"
                ReportSource = "CR_XI_COLLECTIONS.rpt"
        End Select

        ' IMPSQLCriteria is set after the report choice, but before the prompt, from the invoice
        ' on the form.
        IMPSQLCriteria = IMPlblInvoiceNumberData.Text

        'StringBuilder if needed
        Dim strSQLWhereClauseSB As New System.Text.StringBuilder
        'Get the invoice number to print
        Dim strInvoiceNumber As String = InputBox("Please Enter the Invoice Number", "Print Collections Notice", "")
        'only print if the user did not cancel
        If strInvoiceNumber <> "" Then
            'Setup the SQLWhereClause to only get the selected report number
            strSQLWhereClauseSB.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            ' Quote doubling as in mnuRTTOIL_Click.
            strSQLWhereClauseSB.Append(strInvoiceNumber.Replace("'", "''"))
            strSQLWhereClauseSB.Append("'")
            SQLWhereClause = strSQLWhereClauseSB.ToString

            RCReportNumber = strInvoiceNumber
            SQLSelectClause = IMPPrintInvoiceNumber(strInvoiceNumber)
            'Set the Timer bypass for the ob document to disable the timer - otherwise the program will close in the middle of printing from PRINT_VIEW report viewer
            TimerBypass = True
            'Show the report view control
            Using objPrintView As New PRINT_VIEW
                objPrintView.ShowDialog(Me)
            End Using
            TimerBypass = False
            'Reset the Report number to nothing
            RCReportNumber = ""
        End If
        'Clean up
        strSQLWhereClauseSB.Remove(0, strSQLWhereClauseSB.Length)
        strSQLWhereClauseSB = Nothing

        'Appends to the Stringbuildter String for Event Logging
        AppendSB("End Collections RO")
        LogGSB()
    End Sub

    ''' <summary>
    ''' Prints the SRO collections notice, whose report file depends on StateName, for a typed
    ''' invoice number.
    ''' </summary>
    Private Sub mnuCollectionsNoticeSRO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCollectionsNoticeSRO.Click
        'Appends to the Stringbuildter String for Event Logging
        AppendSB("Print Menu - Click Collections SO")

        PrintPrev = True
        'Set the default data set to print
        PrintDS = "IMPDS"

        'Selects Report Based on State

        Select Case TowAdminWA.StateName
            ' Same state switch as mnuCollectionsNoticeRO_Click, choosing the SRO variant of the
            ' collections report.
            Case "WA"
                ReportType = "CR_XI_COLLECTIONS_SRO_WA"
                ReportSource = "CR_XI_COLLECTIONS_SRO_WA.rpt"
            Case Else
                ReportType = "CR_XI_COLLECTIONS_SRO"
                ReportSource = "CR_XI_COLLECTIONS_SRO.rpt"
        End Select

        IMPSQLCriteria = IMPlblInvoiceNumberData.Text

        'StringBuilder if needed
        Dim strSQLWhereClauseSB As New System.Text.StringBuilder
        'Get the invoice number to print
        Dim strInvoiceNumber As String = InputBox("Please Enter the Invoice Number", "Print Collections Notice", "")
        'only print if the user did not cancel
        If strInvoiceNumber <> "" Then
            'Setup the SQLWhereClause to only get the selected report number
            strSQLWhereClauseSB.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            ' Quote doubling as in mnuRTTOIL_Click.
            strSQLWhereClauseSB.Append(strInvoiceNumber.Replace("'", "''"))
            strSQLWhereClauseSB.Append("'")
            SQLWhereClause = strSQLWhereClauseSB.ToString

            RCReportNumber = strInvoiceNumber
            SQLSelectClause = IMPPrintInvoiceNumber(strInvoiceNumber)
            'Set the Timer bypass for the ob document to disable the timer - otherwise the program will close in the middle of printing from PRINT_VIEW report viewer
            TimerBypass = True
            'Show the report view control
            Using objPrintView As New PRINT_VIEW
                objPrintView.ShowDialog(Me)
            End Using
            TimerBypass = False
            'Reset the Report number to nothing
            RCReportNumber = ""
        End If
        'Clean up
        strSQLWhereClauseSB.Remove(0, strSQLWhereClauseSB.Length)
        strSQLWhereClauseSB = Nothing

        'Appends to the Stringbuildter String for Event Logging
        AppendSB("End Collections SO")
        LogGSB()
    End Sub

    ''' <summary>
    ''' Prints the returned-check letter for the invoice shown on the form, with a state-dependent
    ''' report. It sets no RCReportNumber.
    ''' </summary>
    Private Sub mnuReturnedCheck_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuReturnedCheck.Click
        'Appends to the Stringbuildter String for Event Logging
        AppendSB("Print Menu - Click Return Check")

        ' The report is chosen before PrintPrev and PrintDS are set. The order does not matter,
        ' because nothing is read until the viewer opens.
        Select Case TowAdminWA.StateName
            Case "WA"
                ReportType = "CR_XI_CHECK_RETURNED_WA"
                ReportSource = "CR_XI_CHECK_RETURNED_WA.rpt"
            Case Else
                ReportType = "CR_XI_CHECK_RETURNED"
                ReportSource = "CR_XI_CHECK_RETURNED.rpt"
        End Select
        PrintPrev = True
        'Set the default data set to print
        PrintDS = "IMPDS"

        IMPSQLCriteria = IMPlblInvoiceNumberData.Text


        'StringBuilder if needed
        Dim strSQLWhereClauseSB As New System.Text.StringBuilder

        ' No prompt here. The where clause always uses the invoice currently shown in
        ' IMPlblInvoiceNumberData, and an empty label is not checked before printing.
        strSQLWhereClauseSB.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
        ' Single quotes in the label value are doubled, as with typed input.
        strSQLWhereClauseSB.Append(IMPSQLCriteria.Replace("'", "''"))
        strSQLWhereClauseSB.Append("'")
        SQLWhereClause = strSQLWhereClauseSB.ToString

        ' This select clause also takes the label value unchanged, without the quote doubling used
        ' for the where clause.
        SQLSelectClause = IMPPrintInvoiceNumber(IMPSQLCriteria)
        'Set the Timer bypass for the ob document to disable the timer - otherwise the program will close in the middle of printing from PRINT_VIEW report viewer
        TimerBypass = True
        'Show the report view control
        Using objPrintView As New PRINT_VIEW
            objPrintView.ShowDialog(Me)
        End Using
        ' TimerBypass is reset only when ShowDialog returns normally.
        TimerBypass = False

        'Clean up
        strSQLWhereClauseSB.Remove(0, strSQLWhereClauseSB.Length)
        strSQLWhereClauseSB = Nothing

        'Appends to the Stringbuildter String for Event Logging
        AppendSB("End Return Check")
        LogGSB()
    End Sub

    ''' <summary>
    ''' Prints the RO returned-check letter for a typed invoice number. Cancel and empty input skip
    ''' the print.
    ''' </summary>
    Private Sub mnuReturnedCheckRO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuReturnedCheckRO.Click
        'Appends to the Stringbuildter String for Event Logging
        AppendSB("Print Menu - Click Return Check RO")

        ' Same state switch as mnuReturnedCheck_Click, picking the RO variant. Unlike that
        ' handler, this one asks for the invoice number.
        Select Case TowAdminWA.StateName
            Case "WA"
                ReportType = "CR_XI_CHECK_RETURNED_WA_RO"
                ReportSource = "CR_XI_CHECK_RETURNED_WA_RO.rpt"
            Case Else
                ReportType = "CR_XI_CHECK_RETURNED_RO"
                ReportSource = "CR_XI_CHECK_RETURNED_RO.rpt"
        End Select
        PrintPrev = True
        'Set the default data set to print
        PrintDS = "IMPDS"

        IMPSQLCriteria = IMPlblInvoiceNumberData.Text

        'StringBuilder if needed
        Dim strSQLWhereClauseSB As New System.Text.StringBuilder
        'Get the invoice number to print
        Dim strInvoiceNumber As String = InputBox("Please Enter the Invoice Number", "Print Collections Notice", "")
        'only print if the user did not cancel
        If strInvoiceNumber <> "" Then
            'Setup the SQLWhereClause to only get the selected report number
            strSQLWhereClauseSB.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            ' Quote doubling as in mnuRTTOIL_Click.
            strSQLWhereClauseSB.Append(strInvoiceNumber.Replace("'", "''"))
            strSQLWhereClauseSB.Append("'")
            SQLWhereClause = strSQLWhereClauseSB.ToString

            RCReportNumber = strInvoiceNumber
            SQLSelectClause = IMPPrintInvoiceNumber(strInvoiceNumber)
            'Set the Timer bypass for the ob document to disable the timer - otherwise the program will close in the middle of printing from PRINT_VIEW report viewer
            TimerBypass = True
            'Show the report view control
            Using objPrintView As New PRINT_VIEW
                objPrintView.ShowDialog(Me)
            End Using
            TimerBypass = False
            'Reset the Report number to nothing
            RCReportNumber = ""
        End If
        'Clean up
        strSQLWhereClauseSB.Remove(0, strSQLWhereClauseSB.Length)
        strSQLWhereClauseSB = Nothing

        'Appends to the Stringbuildter String for Event Logging
        AppendSB("End Return Check RO")
        LogGSB()
    End Sub

    ''' <summary>
    ''' Prints CR_XI_PAYMENT_CONTRACT_RO for a typed invoice number. Cancel and empty input skip the
    ''' print.
    ''' </summary>
    Private Sub mnuPaymentContractRO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPaymentContractRO.Click
        'Appends to the Stringbuildter String for Event Logging
        AppendSB("Print Menu - Click Payment Contract RO")

        PrintPrev = True
        'Set the default data set to print
        PrintDS = "IMPDS"

        ReportType = "CR_XI_PAYMENT_CONTRACT_RO"
        IMPSQLCriteria = IMPlblInvoiceNumberData.Text

        ReportSource = "CR_XI_PAYMENT_CONTRACT_RO.rpt"

        'StringBuilder if needed
        Dim strSQLWhereClauseSB As New System.Text.StringBuilder
        'Get the invoice number to print
        Dim strInvoiceNumber As String = InputBox("Please Enter the Invoice Number", "Print Payment Contract", "")
        'only print if the user did not cancel
        If strInvoiceNumber <> "" Then
            'Setup the SQLWhereClause to only get the selected report number
            strSQLWhereClauseSB.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            ' Quote doubling as in mnuRTTOIL_Click.
            strSQLWhereClauseSB.Append(strInvoiceNumber.Replace("'", "''"))
            strSQLWhereClauseSB.Append("'")
            SQLWhereClause = strSQLWhereClauseSB.ToString

            RCReportNumber = strInvoiceNumber
            SQLSelectClause = IMPPrintInvoiceNumber(strInvoiceNumber)
            'Set the Timer bypass for the ob document to disable the timer - otherwise the program will close in the middle of printing from PRINT_VIEW report viewer
            TimerBypass = True
            'Show the report view control
            Using objPrintView As New PRINT_VIEW
                objPrintView.ShowDialog(Me)
            End Using
            TimerBypass = False
            'Reset the Report number to nothing
            RCReportNumber = ""
        End If
        'Clean up
        strSQLWhereClauseSB.Remove(0, strSQLWhereClauseSB.Length)
        strSQLWhereClauseSB = Nothing

        'Appends to the Stringbuildter String for Event Logging
        AppendSB("End Payment Contract RO")
        LogGSB()
    End Sub

    ''' <summary>
    ''' Prints CR_XI_PAYMENT_CONTRACT for a typed invoice number. Cancel and empty input skip the
    ''' print.
    ''' </summary>
    Private Sub mnuPaymentContractBlank_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPaymentContractBlank.Click
        'Appends to the Stringbuildter String for Event Logging
        AppendSB("Print Menu - Click Payment Contract")

        PrintPrev = True
        'Set the default data set to print
        PrintDS = "IMPDS"

        ReportType = "CR_XI_PAYMENT_CONTRACT"
        IMPSQLCriteria = IMPlblInvoiceNumberData.Text

        ReportSource = "CR_XI_PAYMENT_CONTRACT.rpt"

        'StringBuilder if needed
        Dim strSQLWhereClauseSB As New System.Text.StringBuilder
        'Get the invoice number to print
        Dim strInvoiceNumber As String = InputBox("Please Enter the Invoice Number", "Print Payment Contract", "")
        'only print if the user did not cancel
        If strInvoiceNumber <> "" Then
            'Setup the SQLWhereClause to only get the selected report number
            strSQLWhereClauseSB.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            ' Quote doubling as in mnuRTTOIL_Click.
            strSQLWhereClauseSB.Append(strInvoiceNumber.Replace("'", "''"))
            strSQLWhereClauseSB.Append("'")
            SQLWhereClause = strSQLWhereClauseSB.ToString

            RCReportNumber = strInvoiceNumber
            SQLSelectClause = IMPPrintInvoiceNumber(strInvoiceNumber)
            'Set the Timer bypass for the ob document to disable the timer - otherwise the program will close in the middle of printing from PRINT_VIEW report viewer
            TimerBypass = True
            'Show the report view control
            Using objPrintView As New PRINT_VIEW
                objPrintView.ShowDialog(Me)
            End Using
            TimerBypass = False
            'Reset the Report number to nothing
            RCReportNumber = ""
        End If
        'Clean up
        strSQLWhereClauseSB.Remove(0, strSQLWhereClauseSB.Length)
        strSQLWhereClauseSB = Nothing

        'Appends to the Stringbuildter String for Event Logging
        AppendSB("End Payment Contract")
        LogGSB()
    End Sub

    ''' <summary>
    ''' Prints CR_XI_LEGAL_NOTICE for a typed invoice number. Cancel and empty input skip the print.
    ''' </summary>
    Private Sub mnuLegalNotice_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuLegalNotice.Click
        'Appends to the Stringbuildter String for Event Logging
        AppendSB("Print Menu - Click Legal Notice")

        PrintPrev = True
        'Set the default data set to print
        PrintDS = "IMPDS"

        ReportType = "CR_XI_LEGAL_NOTICE"
        IMPSQLCriteria = IMPlblInvoiceNumberData.Text

        ReportSource = "CR_XI_LEGAL_NOTICE.rpt"

        'StringBuilder if needed
        Dim strSQLWhereClauseSB As New System.Text.StringBuilder
        'Get the invoice number to print
        Dim strInvoiceNumber As String = InputBox("Please Enter the Invoice Number", "Print Legal Notice to Registered Owner", "")
        'only print if the user did not cancel
        If strInvoiceNumber <> "" Then
            'Setup the SQLWhereClause to only get the selected report number
            strSQLWhereClauseSB.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            ' Quote doubling as in mnuRTTOIL_Click.
            strSQLWhereClauseSB.Append(strInvoiceNumber.Replace("'", "''"))
            strSQLWhereClauseSB.Append("'")
            SQLWhereClause = strSQLWhereClauseSB.ToString

            RCReportNumber = strInvoiceNumber
            SQLSelectClause = IMPPrintInvoiceNumber(strInvoiceNumber)
            'Set the Timer bypass for the ob document to disable the timer - otherwise the program will close in the middle of printing from PRINT_VIEW report viewer
            TimerBypass = True
            'Show the report view control
            Using objPrintView As New PRINT_VIEW
                objPrintView.ShowDialog(Me)
            End Using
            TimerBypass = False
            'Reset the Report number to nothing
            RCReportNumber = ""
        End If
        'Clean up
        strSQLWhereClauseSB.Remove(0, strSQLWhereClauseSB.Length)
        strSQLWhereClauseSB = Nothing

        'Appends to the Stringbuildter String for Event Logging
        AppendSB("End Legal Notice")
        LogGSB()
    End Sub

    ''' <summary>
    ''' Prints CR_XI_WA_SUSPENDED_INFO for a typed invoice number. Cancel and empty input skip the
    ''' print.
    ''' </summary>
    Private Sub mnuSuspendedInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSuspendedInfo.Click
        'Appends to the Stringbuildter String for Event Logging
        AppendSB("Print Menu - Click Suspended")

        PrintPrev = True
        'Set the default data set to print
        PrintDS = "IMPDS"

        ReportType = "CR_XI_WA_SUSPENDED_INFO"
        IMPSQLCriteria = IMPlblInvoiceNumberData.Text

        ReportSource = "CR_XI_WA_SUSPENDED_INFO.rpt"

        'StringBuilder if needed
        Dim strSQLWhereClauseSB As New System.Text.StringBuilder
        'Get the invoice number to print
        Dim strInvoiceNumber As String = InputBox("Please Enter the Invoice Number", "Print Suspended License Information", "")
        'only print if the user did not cancel
        If strInvoiceNumber <> "" Then
            'Setup the SQLWhereClause to only get the selected report number
            strSQLWhereClauseSB.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            ' Quote doubling as in mnuRTTOIL_Click.
            strSQLWhereClauseSB.Append(strInvoiceNumber.Replace("'", "''"))
            strSQLWhereClauseSB.Append("'")
            SQLWhereClause = strSQLWhereClauseSB.ToString

            RCReportNumber = strInvoiceNumber
            SQLSelectClause = IMPPrintInvoiceNumber(strInvoiceNumber)
            'Set the Timer bypass for the ob document to disable the timer - otherwise the program will close in the middle of printing from PRINT_VIEW report viewer
            TimerBypass = True
            'Show the report view control
            Using objPrintView As New PRINT_VIEW
                objPrintView.ShowDialog(Me)
            End Using
            TimerBypass = False
            'Reset the Report number to nothing
            RCReportNumber = ""
        End If
        'Clean up
        strSQLWhereClauseSB.Remove(0, strSQLWhereClauseSB.Length)
        strSQLWhereClauseSB = Nothing

        'Appends to the Stringbuildter String for Event Logging
        AppendSB("End Suspended")
        LogGSB()

    End Sub

    ''' <summary>
    ''' PrintPrev is not set here, so it keeps the value left by the last handler that ran. The
    ''' transport log dialog uses the TRNDS data set, not IMPDS.
    ''' </summary>
    Private Sub mnuTRansportLog_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTransportLog.Click
        'Appends to the Stringbuildter String for Event Logging
        AppendSB("Print Menu - Click Tow Log")

        'Set the default data set to print
        PrintDS = "TRNDS"

        'Set the Timer bypass for the ob document to disable the timer - otherwise the program will close in the middle of printing from PRINT_VIEW report viewer
        TimerBypass = True
        'Show the report view control
        Using objTransportLog As New TRNPrintTransportLog
            ' TRNPrintTransportLog is modal, so TimerBypass covers the whole time it is open.
            objTransportLog.ShowDialog(Me)
        End Using
        TimerBypass = False

        'Appends to the Stringbuildter String for Event Logging
        AppendSB("End Tow Log")
        LogGSB()
    End Sub

    ''' <summary>
    ''' Prints CR_XI_VEHICLE_INSPECTION for the invoice shown on the form, without asking for a
    ''' number.
    ''' </summary>
    Private Sub mnuVehicleInspection_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuVehicleInspection.Click
        'Appends to the Stringbuildter String for Event Logging
        AppendSB("Print Menu - Click Inspection")

        PrintPrev = True
        'Set the default data set to print
        PrintDS = "IMPDS"

        ReportType = "CR_XI_VEHICLE_INSPECTION"
        IMPSQLCriteria = IMPlblInvoiceNumberData.Text

        ReportSource = "CR_XI_VEHICLE_INSPECTION.rpt"

        'StringBuilder if needed
        Dim strSQLWhereClauseSB As New System.Text.StringBuilder

        ' As in mnuReturnedCheck_Click, this prints the invoice on the form without asking, and an
        ' empty label is not checked.
        strSQLWhereClauseSB.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
        ' Single quotes in the label value are doubled before it goes into the literal.
        strSQLWhereClauseSB.Append(IMPSQLCriteria.Replace("'", "''"))
        strSQLWhereClauseSB.Append("'")
        SQLWhereClause = strSQLWhereClauseSB.ToString

        ' The label value is passed unchanged here too.
        SQLSelectClause = IMPPrintInvoiceNumber(IMPSQLCriteria)
        'Set the Timer bypass for the ob document to disable the timer - otherwise the program will close in the middle of printing from PRINT_VIEW report viewer
        TimerBypass = True
        'Show the report view control
        Using objPrintView As New PRINT_VIEW
            objPrintView.ShowDialog(Me)
        End Using
        TimerBypass = False

        'Clean up
        strSQLWhereClauseSB.Remove(0, strSQLWhereClauseSB.Length)
        strSQLWhereClauseSB = Nothing

        'Appends to the Stringbuildter String for Event Logging
        AppendSB("End Inspection")
        LogGSB()
    End Sub


    ''' <summary>
    ''' Prints the billing-recipient envelope for a typed invoice number. This handler makes no
    ''' AppendSB or LogGSB calls, so nothing about it enters the event log.
    ''' </summary>
    Private Sub mnuEnvelopeBR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuEnvelopeBR.Click
        ' Unlike the other print handlers, PrintPrev is False here and PrintCount is set to 1.
        ' PrintCount is assigned only in the two envelope handlers, so the others leave it at
        ' whatever value it last held.
        PrintPrev = False
        PrintCount = 1

        'Set the default data set to print
        PrintDS = "IMPDS"

        ReportType = "CR_XI_ENVELOPE_BILLING_x"
        IMPSQLCriteria = IMPlblInvoiceNumberData.Text

        ReportSource = "CR_XI_ENVELOPE_BILLING_x.rpt"

        'StringBuilder if needed
        Dim strSQLWhereClauseSB As New System.Text.StringBuilder
        'Get the invoice number to print
        Dim strInvoiceNumber As String = InputBox("Please Enter the Invoice Number", "Print Envelope to Billing Recipient", "")
        'only print if the user did not cancel
        If strInvoiceNumber <> "" Then
            'Setup the SQLWhereClause to only get the selected report number
            strSQLWhereClauseSB.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            ' Quote doubling as in mnuRTTOIL_Click.
            strSQLWhereClauseSB.Append(strInvoiceNumber.Replace("'", "''"))
            strSQLWhereClauseSB.Append("'")
            SQLWhereClause = strSQLWhereClauseSB.ToString

            RCReportNumber = strInvoiceNumber
            SQLSelectClause = IMPPrintInvoiceNumber(strInvoiceNumber)
            'Set the Timer bypass for the ob document to disable the timer - otherwise the program will close in the middle of printing from PRINT_VIEW report viewer
            TimerBypass = True
            'Show the report view control
            Using objPrintView As New PRINT_VIEW
                objPrintView.ShowDialog(Me)
            End Using
            ' Reset only on a normal return from ShowDialog.
            TimerBypass = False
            'Reset the Report number to nothing
            RCReportNumber = ""
        End If
        'Clean up
        strSQLWhereClauseSB.Remove(0, strSQLWhereClauseSB.Length)
        strSQLWhereClauseSB = Nothing
    End Sub

    ''' <summary>
    ''' Prints the registered-owner envelope. It has the same settings as mnuEnvelopeBR_Click and,
    ''' like it, makes no event log entries.
    ''' </summary>
    Private Sub mnuEnvelopeRO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuEnvelopeRO.Click
        ' PrintPrev False and PrintCount 1, as in mnuEnvelopeBR_Click.
        PrintPrev = False
        PrintCount = 1

        'Set the default data set to print
        PrintDS = "IMPDS"

        ReportType = "CR_XI_ENVELOPE_RO_x"
        IMPSQLCriteria = IMPlblInvoiceNumberData.Text

        ReportSource = "CR_XI_ENVELOPE_RO_x.rpt"

        'StringBuilder if needed
        Dim strSQLWhereClauseSB As New System.Text.StringBuilder
        'Get the invoice number to print
        Dim strInvoiceNumber As String = InputBox("Please Enter the Invoice Number", "Print Envelope to Registered Owner", "")
        'only print if the user did not cancel
        If strInvoiceNumber <> "" Then
            'Setup the SQLWhereClause to only get the selected report number
            strSQLWhereClauseSB.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            ' Quote doubling as in mnuRTTOIL_Click.
            strSQLWhereClauseSB.Append(strInvoiceNumber.Replace("'", "''"))
            strSQLWhereClauseSB.Append("'")
            SQLWhereClause = strSQLWhereClauseSB.ToString

            RCReportNumber = strInvoiceNumber
            SQLSelectClause = IMPPrintInvoiceNumber(strInvoiceNumber)
            'Set the Timer bypass for the ob document to disable the timer - otherwise the program will close in the middle of printing from PRINT_VIEW report viewer
            TimerBypass = True
            'Show the report view control
            Using objPrintView As New PRINT_VIEW
                objPrintView.ShowDialog(Me)
            End Using
            TimerBypass = False
            'Reset the Report number to nothing
            RCReportNumber = ""
        End If
        'Clean up
        strSQLWhereClauseSB.Remove(0, strSQLWhereClauseSB.Length)
        strSQLWhereClauseSB = Nothing
    End Sub

#End Region
End Class
