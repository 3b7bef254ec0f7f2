' Menu handlers that print summary, billing, label and fax reports, or open related dialogs, by
' writing the form's shared report fields and then showing a modal window. Most report handlers
' assign PrintPrev, PrintDS, ReportType and ReportSource, prompt for an invoice or call number,
' build SQLWhereClause and SQLSelectClause from it, and only then open PRINT_VIEW, so those fields
' must be set before ShowDialog runs. TimerBypass is raised for the length of every modal dialog
' and lowered when it returns. The Print Manager items open nothing directly; they set SubTPIndex,
' RefreshPrintMGRTP and ShowPrintManager.
Imports Telerik.WinControls.UI
Imports Telerik.WinControls.UI.Localization
Imports Telerik.WinControls

Partial Public Class MainWindow

    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Prints the address label for one impound invoice; it is the only handler here that sets
    ''' PrintPrev to False, while every other PRINT_VIEW handler sets it to True.
    ''' </summary>
    Private Sub mnuLabelAddressSO_Click(sender As Object, e As EventArgs) Handles mnuLabelAddressSO.Click

        PrintPrev = False
        ' PrintCount is assigned only here and in the two fax handlers, so the other report
        ' handlers leave whatever count an earlier handler stored.
        PrintCount = 1
        PrintDS = "IMPDS"
        ReportType = "CR_XI_ADDRESS_SO"
        ' The criteria field comes from the invoice label on the main form, not from the prompt,
        ' and is assigned before the prompt, so it changes even when the user cancels.
        IMPSQLCriteria = IMPlblInvoiceNumberData.Text
        ReportSource = "CR_XI_ADDRESS_SO.rpt"
        Dim sbWhereClause As New Text.StringBuilder

        ' InputBox returns an empty string both for Cancel and for an empty entry, so the two
        ' cases cannot be told apart and both skip printing.
        Dim response As String = InputBox("Please Enter the Invoice Number", "Print Address Label", "")

        ' On the empty branch the report fields set above keep their new values, but
        ' SQLWhereClause, SQLSelectClause and RCReportNumber are left as they were.
        If response = "" Then
            ' user either pressed cancel or entered a blank string
        Else
            ' Inserting at index 0 into the empty builder gives the same result as Append; the
            ' finished clause reads " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '<number>'" with a
            ' leading space so it can follow a SELECT text directly.
            sbWhereClause.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            ' Each single quote is doubled so it stays inside the SQL literal; for example the
            ' input A'1 becomes A''1 and the clause ends in = 'A''1'.
            sbWhereClause.Append(response.Replace("'", "''"))
            sbWhereClause.Append("'")
            SQLWhereClause = sbWhereClause.ToString
            ' RCReportNumber and the argument to IMPPrintInvoiceNumber both take the raw response,
            ' not the quote-doubled text used in the WHERE clause.
            RCReportNumber = response
            SQLSelectClause = IMPPrintInvoiceNumber(response)
            ' TimerBypass is held True only while the modal dialog is open and is set back to
            ' False right after ShowDialog returns.
            TimerBypass = True

            ' The Using block disposes the dialog once it closes, so a fresh PRINT_VIEW is built
            ' on each click.
            Using FormPopUp As New PRINT_VIEW
                FormPopUp.ShowDialog(Me)
            End Using

            TimerBypass = False
            ' RCReportNumber is cleared after printing, but SQLWhereClause and SQLSelectClause
            ' keep this invoice's values until a later handler overwrites them.
            RCReportNumber = ""
        End If
        ' The builder is emptied and dropped on both branches; SQLWhereClause holds its own string
        ' from ToString and is not affected.
        sbWhereClause.Remove(0, sbWhereClause.Length)
        sbWhereClause = Nothing
    End Sub

    ''' <summary>
    ''' Impound summary report with preview; it follows the same prompt, WHERE clause and dialog
    ''' sequence as the address label handler.
    ''' </summary>
    Private Sub mnuInvoiceSummaryIMP_Click(sender As Object, e As EventArgs) Handles mnuInvoiceSummaryIMP.Click

        PrintPrev = True
        PrintDS = "IMPDS"
        ReportType = "CR_XI_SUMMARY_IMPOUND"
        ' As in the other impound summary handlers, this copies the main form's invoice label into
        ' IMPSQLCriteria whether or not a number is entered at the prompt.
        IMPSQLCriteria = IMPlblInvoiceNumberData.Text
        ReportSource = "CR_XI_SUMMARY_IMPOUND.rpt"
        Dim sbWhereClause As New Text.StringBuilder

        Dim response As String = InputBox("Please Enter the Invoice Number", "Print Impound Summary Report", "")

        If response = "" Then
            ' user either pressed cancel or entered a blank string
        Else
            sbWhereClause.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            sbWhereClause.Append(response.Replace("'", "''"))
            sbWhereClause.Append("'")
            SQLWhereClause = sbWhereClause.ToString
            RCReportNumber = response
            SQLSelectClause = IMPPrintInvoiceNumber(response)
            TimerBypass = True

            Using FormPopUp As New PRINT_VIEW
                FormPopUp.ShowDialog(Me)
            End Using

            TimerBypass = False
            RCReportNumber = ""
        End If
        sbWhereClause.Remove(0, sbWhereClause.Length)
        sbWhereClause = Nothing

    End Sub
    ''' <summary>
    ''' Variant of the impound summary that selects the _FIN report file; only ReportType,
    ''' ReportSource and the prompt title differ from the handler above.
    ''' </summary>
    Private Sub mnuInvoiceSummaryIMPBilling_Click(sender As Object, e As EventArgs) Handles mnuInvoiceSummaryIMPBilling.Click

        PrintPrev = True
        PrintDS = "IMPDS"
        ReportType = "CR_XI_SUMMARY_IMPOUND_FIN"
        IMPSQLCriteria = IMPlblInvoiceNumberData.Text
        ReportSource = "CR_XI_SUMMARY_IMPOUND_FIN.rpt"
        Dim sbWhereClause As New Text.StringBuilder

        ' The prompt title reads "w/o Billing" here, the same text the _NoFIN handler below uses,
        ' so the title alone does not show which report was chosen.
        Dim response As String = InputBox("Please Enter the Invoice Number", "Print Impound Summary Report w/o Billing", "")

        If response = "" Then
            ' user either pressed cancel or entered a blank string
        Else
            sbWhereClause.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            sbWhereClause.Append(response.Replace("'", "''"))
            sbWhereClause.Append("'")
            SQLWhereClause = sbWhereClause.ToString
            RCReportNumber = response
            SQLSelectClause = IMPPrintInvoiceNumber(response)
            TimerBypass = True

            Using FormPopUp As New PRINT_VIEW
                FormPopUp.ShowDialog(Me)
            End Using

            TimerBypass = False
            RCReportNumber = ""
        End If
        sbWhereClause.Remove(0, sbWhereClause.Length)
        sbWhereClause = Nothing

    End Sub
    ''' <summary>
    ''' Impound summary using the _NoFIN report file; the query text is built exactly as in the
    ''' other impound handlers.
    ''' </summary>
    Private Sub mnuInvoiceSummaryIMPnoBilling_Click(sender As Object, e As EventArgs) Handles mnuInvoiceSummaryIMPnoBilling.Click

        PrintPrev = True
        PrintDS = "IMPDS"
        ReportType = "CR_XI_SUMMARY_IMPOUND_NoFIN"
        IMPSQLCriteria = IMPlblInvoiceNumberData.Text
        ReportSource = "CR_XI_SUMMARY_IMPOUND_NoFIN.rpt"
        Dim sbWhereClause As New Text.StringBuilder

        Dim response As String = InputBox("Please Enter the Invoice Number", "Print Impound Summary Report w/o Billing", "")

        If response = "" Then
            ' user either pressed cancel or entered a blank string
        Else
            sbWhereClause.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            sbWhereClause.Append(response.Replace("'", "''"))
            sbWhereClause.Append("'")
            SQLWhereClause = sbWhereClause.ToString
            RCReportNumber = response
            SQLSelectClause = IMPPrintInvoiceNumber(response)
            TimerBypass = True

            Using FormPopUp As New PRINT_VIEW
                FormPopUp.ShowDialog(Me)
            End Using

            TimerBypass = False
            RCReportNumber = ""
        End If
        sbWhereClause.Remove(0, sbWhereClause.Length)
        sbWhereClause = Nothing

    End Sub
    ''' <summary>
    ''' Impound summary using the _ADVANCE report file; the prompt title matches the plain summary
    ''' handler, so only the menu item tells them apart.
    ''' </summary>
    Private Sub mnuInvoiceSummaryIMPAdvance_Click(sender As Object, e As EventArgs) Handles mnuInvoiceSummaryIMPAdvance.Click

        PrintPrev = True
        PrintDS = "IMPDS"
        ReportType = "CR_XI_SUMMARY_IMPOUND_ADVANCE"
        IMPSQLCriteria = IMPlblInvoiceNumberData.Text
        ReportSource = "CR_XI_SUMMARY_IMPOUND_ADVANCE.rpt"
        Dim sbWhereClause As New Text.StringBuilder

        Dim response As String = InputBox("Please Enter the Invoice Number", "Print Impound Summary Report", "")

        If response = "" Then
            ' user either pressed cancel or entered a blank string
        Else
            sbWhereClause.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            sbWhereClause.Append(response.Replace("'", "''"))
            sbWhereClause.Append("'")
            SQLWhereClause = sbWhereClause.ToString
            RCReportNumber = response
            SQLSelectClause = IMPPrintInvoiceNumber(response)
            TimerBypass = True

            Using FormPopUp As New PRINT_VIEW
                FormPopUp.ShowDialog(Me)
            End Using

            TimerBypass = False
            RCReportNumber = ""
        End If
        sbWhereClause.Remove(0, sbWhereClause.Length)
        sbWhereClause = Nothing

    End Sub

    ''' <summary>
    ''' Transport version of the summary: it uses PrintDS "TRNDS", filters on tbl_TRANSPORTS and
    ''' builds the SELECT with TRNPrintInvoiceNumber instead of the impound helper.
    ''' </summary>
    Private Sub mnuInvoiceSummaryTRN_Click(sender As Object, e As EventArgs) Handles mnuInvoiceSummaryTRN.Click

        PrintPrev = True
        PrintDS = "TRNDS"
        ReportType = "CR_XI_SUMMARY_TRANSPORT"
        ' TRNSQLCriteria is filled from the same impound invoice label that the impound handlers
        ' read.
        TRNSQLCriteria = IMPlblInvoiceNumberData.Text
        ReportSource = "CR_XI_SUMMARY_TRANSPORT.rpt"
        Dim sbWhereClause As New Text.StringBuilder

        Dim response As String = InputBox("Please Enter the Invoice Number", "Print Standard Tow Summary Report", "")

        If response = "" Then
            ' user either pressed cancel or entered a blank string
        Else
            ' Only the table name differs from the impound clause; an input of 77 gives " WHERE
            ' tbl_TRANSPORTS.INVOICE_NUMBER = '77'".
            sbWhereClause.Insert(0, " WHERE tbl_TRANSPORTS.INVOICE_NUMBER = '")
            sbWhereClause.Append(response.Replace("'", "''"))
            sbWhereClause.Append("'")
            SQLWhereClause = sbWhereClause.ToString
            RCReportNumber = response
            SQLSelectClause = TRNPrintInvoiceNumber(response)
            TimerBypass = True

            Using FormPopUp As New PRINT_VIEW
                FormPopUp.ShowDialog(Me)
            End Using

            TimerBypass = False
            RCReportNumber = ""
        End If
        sbWhereClause.Remove(0, sbWhereClause.Length)
        sbWhereClause = Nothing

    End Sub
    ''' <summary>
    ''' Transport summary using the _NoFIN report file; it otherwise matches the transport handler
    ''' above step for step.
    ''' </summary>
    Private Sub mnuInvoiceSummaryTRNnoBilling_Click(sender As Object, e As EventArgs) Handles mnuInvoiceSummaryTRNnoBilling.Click

        PrintPrev = True
        PrintDS = "TRNDS"
        ReportType = "CR_XI_SUMMARY_TRANSPORT_NoFIN"
        TRNSQLCriteria = IMPlblInvoiceNumberData.Text
        ReportSource = "CR_XI_SUMMARY_TRANSPORT_NoFIN.rpt"
        Dim sbWhereClause As New Text.StringBuilder

        Dim response As String = InputBox("Please Enter the Invoice Number", "Print Standard Tow Summary Report w/o Billing", "")

        If response = "" Then
            ' user either pressed cancel or entered a blank string
        Else
            sbWhereClause.Insert(0, " WHERE tbl_TRANSPORTS.INVOICE_NUMBER = '")
            sbWhereClause.Append(response.Replace("'", "''"))
            sbWhereClause.Append("'")
            SQLWhereClause = sbWhereClause.ToString
            RCReportNumber = response
            SQLSelectClause = TRNPrintInvoiceNumber(response)
            TimerBypass = True

            Using FormPopUp As New PRINT_VIEW
                FormPopUp.ShowDialog(Me)
            End Using

            TimerBypass = False
            RCReportNumber = ""
        End If
        sbWhereClause.Remove(0, sbWhereClause.Length)
        sbWhereClause = Nothing

    End Sub

    ''' <summary>
    ''' Dispatch summary keyed by call number rather than invoice number; the run is bracketed by
    ''' two AppendSB entries and flushed with LogGSB.
    ''' </summary>
    Private Sub mnuInvoiceSummaryDSP_Click(sender As Object, e As EventArgs) Handles mnuInvoiceSummaryDSP.Click

        ' This entry is written before the prompt, so a cancelled prompt still logs both the start
        ' and the end lines.
        AppendSB("Print Dispatch Report")

        PrintPrev = True
        PrintDS = "DSPDS"
        ReportType = "CR_XI_SUMMARY_DISPATCH"
        ReportSource = "CR_XI_SUMMARY_DISPATCH.rpt"

        ' No WHERE clause is built here, and SQLWhereClause is not assigned, so it keeps the value
        ' stored by the last invoice-based handler; the call number reaches the query only through
        ' DSPCallNumber.
        Dim response As String = InputBox("Please Enter the Call Number", "Print Dispatch Summary Report", "")

        If response = "" Then
            ' user either pressed cancel or entered a blank string
        Else
            RCReportNumber = response
            ' The raw call number, with no quote doubling, is passed to DSPCallNumber and stored
            ' in RCReportNumber.
            SQLSelectClause = DSPCallNumber(response)
            TimerBypass = True

            Using FormPopUp As New PRINT_VIEW
                FormPopUp.ShowDialog(Me)
            End Using

            TimerBypass = False
            RCReportNumber = ""

        End If

        AppendSB("End Print Dispatch Report")
        ' LogGSB runs after the closing AppendSB so the start and end entries are flushed
        ' together.
        LogGSB()


    End Sub

    ''' <summary>
    ''' Opens the inventory print dialog instead of PRINT_VIEW; PrintDS is set to the menu item's
    ''' own name rather than a dataset name.
    ''' </summary>
    Private Sub mnuPrintInventory_Click(sender As Object, e As EventArgs) Handles mnuPrintInventory.Click

        PrintPrev = True
        PrintDS = "mnuPrintInventory"

        TimerBypass = True
        Using FormPopUp As New IMPPrintInventoryDispatch
            FormPopUp.ShowDialog(Me)
        End Using
        TimerBypass = False

    End Sub

    ''' <summary>
    ''' Does not open a window itself; it sets the sub-tab index and raises two flags, and the Print
    ''' Manager is shown wherever ShowPrintManager is acted on.
    ''' </summary>
    Private Sub mnuPrintManager_Click(sender As Object, e As EventArgs) Handles mnuPrintManager.Click
        Try
            ' Sub-tab 0 is chosen here; the Certificate of Mailing handler below uses 1.
            Dim subtabSelected As Integer = 0
            SubTPIndex = subtabSelected
            ' RefreshPrintMGRTP is set before ShowPrintManager, so the refresh request is already
            ' in place when the show flag is raised.
            RefreshPrintMGRTP = True
            ShowPrintManager = True
        Catch ex As Exception
            ' The error path logs the form name, handler name, message and stack trace through
            ' AppendSB and writes them out with LogGSB before telling the user.
            AppendSB(Me.Name.ToString & ": " & "mnuPrintManager")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ' ProcessingPause and SplashPause stay True only while the message box is open and are
            ' cleared once it is dismissed.
            ProcessingPause = True
            SplashPause = True
            ' The message box title is the form's Text with " Error" added, and the body repeats
            ' the exception message and stack trace.
            MsgBox("An error has been detected: Unable to view Print Manager, please try again." & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try

    End Sub

    ''' <summary>
    ''' Same sequence as the Print Manager handler, but it selects sub-tab 1, and its log entry
    ''' names this handler.
    ''' </summary>
    Private Sub mnuPrintCertificateofMailing_Click(sender As Object, e As EventArgs) Handles mnuPrintCertificateofMailing.Click

        Try
            Dim subtabSelected As Integer = 1
            SubTPIndex = subtabSelected
            RefreshPrintMGRTP = True
            ShowPrintManager = True
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": " & "mnuPrintCertificateofMailing")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: Unable to view Print Manager, please try again." & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try

    End Sub

    ''' <summary>
    ''' Opens the custom forms dialog modally, with only TimerBypass set around it; no report fields
    ''' are changed.
    ''' </summary>
    Private Sub mnuAdditionalForms_Click(sender As Object, e As EventArgs) Handles mnuAdditionalForms.Click

        TimerBypass = True
        Using FormPopUp As New CustomForms
            FormPopUp.ShowDialog(Me)
        End Using
        TimerBypass = False

    End Sub

    ''' <summary>
    ''' Impound fax report; it sets PrintCount to 1 and otherwise builds its query like the impound
    ''' summary handlers.
    ''' </summary>
    Private Sub mnuXFaxReportIMP_Click(sender As Object, e As EventArgs) Handles mnuXFaxReportIMP.Click

        PrintPrev = True
        PrintCount = 1
        PrintDS = "IMPDS"
        ReportType = "CR_XI_FAX_REPORT_IMP"
        IMPSQLCriteria = IMPlblInvoiceNumberData.Text
        ReportSource = "CR_XI_FAX_REPORT_IMP.rpt"
        Dim sbWhereClause As New Text.StringBuilder

        Dim response As String = InputBox("Please Enter the Invoice Number", "Print TALVETIA Impound Fax Report", "")

        If response = "" Then
            ' user either pressed cancel or entered a blank string
        Else
            sbWhereClause.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            sbWhereClause.Append(response.Replace("'", "''"))
            sbWhereClause.Append("'")
            SQLWhereClause = sbWhereClause.ToString
            RCReportNumber = response
            SQLSelectClause = IMPPrintInvoiceNumber(response)
            TimerBypass = True

            Using FormPopUp As New PRINT_VIEW
                FormPopUp.ShowDialog(Me)
            End Using

            TimerBypass = False
            RCReportNumber = ""
        End If
        sbWhereClause.Remove(0, sbWhereClause.Length)
        sbWhereClause = Nothing

    End Sub

    ''' <summary>
    ''' Transport fax report; it uses TRNDS, tbl_TRANSPORTS and TRNPrintInvoiceNumber, and sets
    ''' PrintCount to 1 like the impound fax handler.
    ''' </summary>
    Private Sub mnuXFaxReportTRN_Click(sender As Object, e As EventArgs) Handles mnuXFaxReportTRN.Click

        PrintPrev = True
        PrintCount = 1
        PrintDS = "TRNDS"
        ReportType = "CR_XI_FAX_REPORT_TRN"
        TRNSQLCriteria = IMPlblInvoiceNumberData.Text
        ReportSource = "CR_XI_FAX_REPORT_TRN.rpt"
        Dim sbWhereClause As New Text.StringBuilder

        ' The prompt title here is the same text the impound fax handler uses.
        Dim response As String = InputBox("Please Enter the Invoice Number", "Print TALVETIA Impound Fax Report", "")

        If response = "" Then
            ' user either pressed cancel or entered a blank string
        Else
            sbWhereClause.Insert(0, " WHERE tbl_TRANSPORTS.INVOICE_NUMBER = '")
            sbWhereClause.Append(response.Replace("'", "''"))
            sbWhereClause.Append("'")
            SQLWhereClause = sbWhereClause.ToString
            RCReportNumber = response
            SQLSelectClause = TRNPrintInvoiceNumber(response)
            TimerBypass = True

            Using FormPopUp As New PRINT_VIEW
                FormPopUp.ShowDialog(Me)
            End Using

            TimerBypass = False
            RCReportNumber = ""
        End If
        sbWhereClause.Remove(0, sbWhereClause.Length)
        sbWhereClause = Nothing

    End Sub

    ''' <summary>
    ''' Renewal report with no prompt; no query fields or ReportSource are assigned, so PRINT_VIEW
    ''' opens with whatever SQL fields and ReportSource earlier handlers left.
    ''' </summary>
    Private Sub mnuXRenew_Click(sender As Object, e As EventArgs) Handles mnuXRenew.Click

        PrintPrev = True
        PrintDS = "RENEW"
        ReportType = "CR_XI_RENEWAL"

        TimerBypass = True
        Using FormPopUp As New PRINT_VIEW
            FormPopUp.ShowDialog(Me)
        End Using
        TimerBypass = False
    End Sub

    ''' <summary>
    ''' Opens the payments dialog with SubTPIndex 0; SubFormLoading is True while the dialog is
    ''' built and shown and is cleared only after it closes.
    ''' </summary>
    Private Sub mnuReceivePayments_Click(sender As Object, e As EventArgs) Handles mnuReceivePayments.Click

        SubFormLoading = True
        SubTPIndex = 0

        TimerBypass = True
        Using FormPopUp As New ReceivePayments
            FormPopUp.ShowDialog(Me)
        End Using
        TimerBypass = False
        SubFormLoading = False
    End Sub

    ''' <summary>
    ''' Opens the billing dialog with SubTPIndex 1, raising and clearing SubFormLoading and
    ''' TimerBypass in the same order as the payments handler.
    ''' </summary>
    Private Sub mnuCollections_Click(sender As Object, e As EventArgs) Handles mnuCollections.Click

        SubFormLoading = True
        SubTPIndex = 1

        TimerBypass = True
        Using FormPopUp As New BillingSoA
            FormPopUp.ShowDialog(Me)
        End Using
        TimerBypass = False
        SubFormLoading = False

    End Sub

    ''' <summary>
    ''' First of the itemized impound billing statements; unlike the summary handlers these do not
    ''' assign IMPSQLCriteria, so it keeps its earlier value.
    ''' </summary>
    Private Sub mnuItemizedImpoundBillingMail_Click(sender As Object, e As EventArgs) Handles mnuItemizedImpoundBillingMail.Click

        PrintPrev = True
        PrintDS = "IMPDS"
        ReportType = "CR_XI_BILLING_IMPOUND_BILLING"
        ReportSource = "CR_XI_BILLING_IMPOUND_BILLING.rpt"
        Dim sbWhereClause As New Text.StringBuilder

        ' Each itemized statement handler uses this same prompt title, so the menu item is the
        ' only thing that picks the report file.
        Dim response As String = InputBox("Please Enter the Invoice Number", "Print Impound Billing Statement", "")

        If response = "" Then
            ' user either pressed cancel or entered a blank string
        Else
            sbWhereClause.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            sbWhereClause.Append(response.Replace("'", "''"))
            sbWhereClause.Append("'")
            SQLWhereClause = sbWhereClause.ToString
            RCReportNumber = response
            SQLSelectClause = IMPPrintInvoiceNumber(response)
            TimerBypass = True

            Using FormPopUp As New PRINT_VIEW
                FormPopUp.ShowDialog(Me)
            End Using

            TimerBypass = False
            RCReportNumber = ""
        End If
        sbWhereClause.Remove(0, sbWhereClause.Length)
        sbWhereClause = Nothing

    End Sub

    ''' <summary>
    ''' Itemized impound statement using the _RO report file; the query text matches the billing
    ''' statement handler above.
    ''' </summary>
    Private Sub mnuItemizedImpoundROMail_Click(sender As Object, e As EventArgs) Handles mnuItemizedImpoundROMail.Click

        PrintPrev = True
        PrintDS = "IMPDS"
        ReportType = "CR_XI_BILLING_IMPOUND_RO"
        ReportSource = "CR_XI_BILLING_IMPOUND_RO.rpt"
        Dim sbWhereClause As New Text.StringBuilder

        Dim response As String = InputBox("Please Enter the Invoice Number", "Print Impound Billing Statement", "")

        If response = "" Then
            ' user either pressed cancel or entered a blank string
        Else
            sbWhereClause.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            sbWhereClause.Append(response.Replace("'", "''"))
            sbWhereClause.Append("'")
            SQLWhereClause = sbWhereClause.ToString
            RCReportNumber = response
            SQLSelectClause = IMPPrintInvoiceNumber(response)
            TimerBypass = True

            Using FormPopUp As New PRINT_VIEW
                FormPopUp.ShowDialog(Me)
            End Using

            TimerBypass = False
            RCReportNumber = ""
        End If
        sbWhereClause.Remove(0, sbWhereClause.Length)
        sbWhereClause = Nothing

    End Sub

    ''' <summary>
    ''' Itemized impound statement using the _LO report file, built in the same steps as the other
    ''' itemized handlers.
    ''' </summary>
    Private Sub mnuItemizedImpoundLOMail_Click(sender As Object, e As EventArgs) Handles mnuItemizedImpoundLOMail.Click

        PrintPrev = True
        PrintDS = "IMPDS"
        ReportType = "CR_XI_BILLING_IMPOUND_LO"
        ReportSource = "CR_XI_BILLING_IMPOUND_LO.rpt"
        Dim sbWhereClause As New Text.StringBuilder

        Dim response As String = InputBox("Please Enter the Invoice Number", "Print Impound Billing Statement", "")

        If response = "" Then
            ' user either pressed cancel or entered a blank string
        Else
            sbWhereClause.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            sbWhereClause.Append(response.Replace("'", "''"))
            sbWhereClause.Append("'")
            SQLWhereClause = sbWhereClause.ToString
            RCReportNumber = response
            SQLSelectClause = IMPPrintInvoiceNumber(response)
            TimerBypass = True

            Using FormPopUp As New PRINT_VIEW
                FormPopUp.ShowDialog(Me)
            End Using

            TimerBypass = False
            RCReportNumber = ""
        End If
        sbWhereClause.Remove(0, sbWhereClause.Length)
        sbWhereClause = Nothing

    End Sub

    ''' <summary>
    ''' Itemized impound statement using the _SO report file; like the other itemized handlers it
    ''' sets no PrintCount.
    ''' </summary>
    Private Sub mnuItemizedImpoundSOMail_Click(sender As Object, e As EventArgs) Handles mnuItemizedImpoundSOMail.Click

        PrintPrev = True
        PrintDS = "IMPDS"
        ReportType = "CR_XI_BILLING_IMPOUND_SO"
        ReportSource = "CR_XI_BILLING_IMPOUND_SO.rpt"
        Dim sbWhereClause As New Text.StringBuilder

        Dim response As String = InputBox("Please Enter the Invoice Number", "Print Impound Billing Statement", "")

        If response = "" Then
            ' user either pressed cancel or entered a blank string
        Else
            sbWhereClause.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            sbWhereClause.Append(response.Replace("'", "''"))
            sbWhereClause.Append("'")
            SQLWhereClause = sbWhereClause.ToString
            RCReportNumber = response
            SQLSelectClause = IMPPrintInvoiceNumber(response)
            TimerBypass = True

            Using FormPopUp As New PRINT_VIEW
                FormPopUp.ShowDialog(Me)
            End Using

            TimerBypass = False
            RCReportNumber = ""
        End If
        sbWhereClause.Remove(0, sbWhereClause.Length)
        sbWhereClause = Nothing

    End Sub

    ''' <summary>
    ''' Itemized impound statement using the _RN report file, with the same WHERE clause built from
    ''' the invoice number.
    ''' </summary>
    Private Sub mnuItemizedImpoundReleaseMail_Click(sender As Object, e As EventArgs) Handles mnuItemizedImpoundReleaseMail.Click

        PrintPrev = True
        PrintDS = "IMPDS"
        ReportType = "CR_XI_BILLING_IMPOUND_RN"
        ReportSource = "CR_XI_BILLING_IMPOUND_RN.rpt"
        Dim sbWhereClause As New Text.StringBuilder

        Dim response As String = InputBox("Please Enter the Invoice Number", "Print Impound Billing Statement", "")

        If response = "" Then
            ' user either pressed cancel or entered a blank string
        Else
            sbWhereClause.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            sbWhereClause.Append(response.Replace("'", "''"))
            sbWhereClause.Append("'")
            SQLWhereClause = sbWhereClause.ToString
            RCReportNumber = response
            SQLSelectClause = IMPPrintInvoiceNumber(response)
            TimerBypass = True

            Using FormPopUp As New PRINT_VIEW
                FormPopUp.ShowDialog(Me)
            End Using

            TimerBypass = False
            RCReportNumber = ""
        End If
        sbWhereClause.Remove(0, sbWhereClause.Length)
        sbWhereClause = Nothing


    End Sub

    ''' <summary>
    ''' Itemized impound statement using the _AN report file; cancelling the prompt still leaves the
    ''' report fields set above in place.
    ''' </summary>
    Private Sub mnuItemizedImpoundAuctionMail_Click(sender As Object, e As EventArgs) Handles mnuItemizedImpoundAuctionMail.Click

        PrintPrev = True
        PrintDS = "IMPDS"
        ReportType = "CR_XI_BILLING_IMPOUND_AN"
        ReportSource = "CR_XI_BILLING_IMPOUND_AN.rpt"
        Dim sbWhereClause As New Text.StringBuilder

        Dim response As String = InputBox("Please Enter the Invoice Number", "Print Impound Billing Statement", "")

        If response = "" Then
            ' user either pressed cancel or entered a blank string
        Else
            sbWhereClause.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            sbWhereClause.Append(response.Replace("'", "''"))
            sbWhereClause.Append("'")
            SQLWhereClause = sbWhereClause.ToString
            RCReportNumber = response
            SQLSelectClause = IMPPrintInvoiceNumber(response)
            TimerBypass = True

            Using FormPopUp As New PRINT_VIEW
                FormPopUp.ShowDialog(Me)
            End Using

            TimerBypass = False
            RCReportNumber = ""

        End If
        sbWhereClause.Remove(0, sbWhereClause.Length)
        sbWhereClause = Nothing

    End Sub

    ''' <summary>
    ''' Itemized impound statement using the BILLING2 report file, which differs from the first
    ''' billing handler only in ReportType and ReportSource.
    ''' </summary>
    Private Sub mnuItemizedImpoundBilling_Click(sender As Object, e As EventArgs) Handles mnuItemizedImpoundBilling.Click

        PrintPrev = True
        PrintDS = "IMPDS"
        ReportType = "CR_XI_BILLING_IMPOUND_BILLING2"
        ReportSource = "CR_XI_BILLING_IMPOUND_BILLING2.rpt"
        Dim sbWhereClause As New Text.StringBuilder

        Dim response As String = InputBox("Please Enter the Invoice Number", "Print Impound Billing Statement", "")

        If response = "" Then
            ' user either pressed cancel or entered a blank string
        Else
            sbWhereClause.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            sbWhereClause.Append(response.Replace("'", "''"))
            sbWhereClause.Append("'")
            SQLWhereClause = sbWhereClause.ToString
            RCReportNumber = response
            SQLSelectClause = IMPPrintInvoiceNumber(response)
            TimerBypass = True

            Using FormPopUp As New PRINT_VIEW
                FormPopUp.ShowDialog(Me)
            End Using

            TimerBypass = False
            RCReportNumber = ""
        End If
        sbWhereClause.Remove(0, sbWhereClause.Length)
        sbWhereClause = Nothing

    End Sub

End Class
