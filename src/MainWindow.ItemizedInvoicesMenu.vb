' Menu handlers on the main form that print itemized invoices and receipts, one invoice number at
' a time. Each print handler first sets shared form-level fields: the preview flag, the dataset
' name (IMPDS for impound reports, TRNDS for transport reports), the report type and the .rpt
' file. It then asks for an invoice number and builds a WHERE clause against tbl_IMPOUNDS or
' tbl_TRANSPORTS. It also fills a select clause from IMPPrintInvoiceNumber or
' TRNPrintInvoiceNumber, then opens PRINT_VIEW modally. TimerBypass is True only while a modal
' dialog is open, and RCReportNumber holds the typed number only for that same span. The billing
' statement handler skips the report fields and only opens BillingSoA between the same TimerBypass
' toggles.
Imports Telerik
Imports System.Data.SqlClient
Imports Telerik.WinControls.UI
Partial Public Class MainWindow
    Inherits System.Windows.Forms.Form

        ''' <summary>
        ''' Prints report CR_XI_BILLING_IMPOUND_RO2 for one impound invoice. The handlers that
        ''' follow repeat these steps in the same order and differ only in the report name, the
        ''' dataset, the table in the WHERE clause, the select-clause builder and the prompt title.
        ''' </summary>
        Private Sub mnuItemizedImpoundRO_Click(sender As Object, e As EventArgs) Handles mnuItemizedImpoundRO.Click
            ' The four report fields are assigned before the prompt appears. A cancelled prompt
            ' therefore still leaves PrintPrev, PrintDS, ReportType and ReportSource set for this
            ' report, while SQLWhereClause and SQLSelectClause keep whatever the previous print
            ' left in them.
            PrintPrev = True
            PrintDS = "IMPDS"
            ReportType = "CR_XI_BILLING_IMPOUND_RO2"
            ReportSource = "CR_XI_BILLING_IMPOUND_RO2.rpt"
            Dim pTmp2 As New System.Text.StringBuilder
            ' InputBox returns an empty string both when the user cancels and when OK is clicked
            ' with nothing typed. Either case ends the handler before any SQL field,
            ' RCReportNumber or TimerBypass is touched.
            Dim aReportNumber As String = InputBox("Please Enter the Invoice Number", "Print Impound Billing Statement")
            If aReportNumber = "" Then Exit Sub
            ' Insert at index 0 on an empty builder acts like Append. For input 12345 the finished
            ' clause is " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '12345'", and it begins with a
            ' space.
            pTmp2.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            ' Each single quote in the typed number is doubled so it stays inside the SQL string
            ' literal. For example, input AB'12 becomes 'AB''12' in the clause.
            pTmp2.Append(aReportNumber.Replace("'", "''"))
            pTmp2.Append("'")
            ' ToString produces a separate string, so emptying pTmp2 after the dialog does not
            ' alter SQLWhereClause.
            SQLWhereClause = pTmp2.ToString
            ' RCReportNumber keeps the number exactly as typed, without the doubled quotes used in
            ' the WHERE clause.
            RCReportNumber = aReportNumber
            ' IMPPrintInvoiceNumber receives the raw number, not the quote-doubled text placed in
            ' SQLWhereClause.
            SQLSelectClause = IMPPrintInvoiceNumber(aReportNumber)
            ' ShowDialog does not return until the dialog closes, so TimerBypass stays True for
            ' exactly as long as PRINT_VIEW is open.
            TimerBypass = True
            ' The Using block disposes the dialog as soon as ShowDialog returns. Passing Me makes
            ' the main form the dialog's owner.
            Using PV As New PRINT_VIEW
                PV.ShowDialog(Me)
            End Using
            ' Only TimerBypass and RCReportNumber are reset after the dialog. SQLWhereClause and
            ' SQLSelectClause keep this invoice's text until the next print overwrites them.
            TimerBypass = False
            RCReportNumber = ""
            ' The builder is emptied and its reference dropped. This does not affect the strings
            ' already copied into the shared fields.
            pTmp2.Remove(0, pTmp2.Length)
            pTmp2 = Nothing
        End Sub

        ''' <summary>
        ''' Same impound flow as the RO2 handler, with report CR_XI_BILLING_IMPOUND_LO2 and the
        ''' IMPDS dataset.
        ''' </summary>
        Private Sub mnuItemizedImpoundLO_Click(sender As Object, e As EventArgs) Handles mnuItemizedImpoundLO.Click
            PrintPrev = True
            PrintDS = "IMPDS"
            ReportType = "CR_XI_BILLING_IMPOUND_LO2"
            ReportSource = "CR_XI_BILLING_IMPOUND_LO2.rpt"
            Dim pTmp2 As New System.Text.StringBuilder
            Dim aReportNumber As String = InputBox("Please Enter the Invoice Number", "Print Impound Billing Statement")
            ' An empty or cancelled entry exits here, leaving the LO2 report fields set but the
            ' SQL fields unchanged.
            If aReportNumber = "" Then Exit Sub
            pTmp2.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            pTmp2.Append(aReportNumber.Replace("'", "''"))
            pTmp2.Append("'")
            SQLWhereClause = pTmp2.ToString
            RCReportNumber = aReportNumber
            SQLSelectClause = IMPPrintInvoiceNumber(aReportNumber)
            TimerBypass = True
            Using PV As New PRINT_VIEW
                PV.ShowDialog(Me)
            End Using
            TimerBypass = False
            RCReportNumber = ""
            pTmp2.Remove(0, pTmp2.Length)
            pTmp2 = Nothing
        End Sub

        ''' <summary>
        ''' Same impound flow, printing CR_XI_BILLING_IMPOUND_SO2 from the IMPDS dataset.
        ''' </summary>
        Private Sub mnuItemizedImpoundSO_Click(sender As Object, e As EventArgs) Handles mnuItemizedImpoundSO.Click
            PrintPrev = True
            PrintDS = "IMPDS"
            ReportType = "CR_XI_BILLING_IMPOUND_SO2"
            ReportSource = "CR_XI_BILLING_IMPOUND_SO2.rpt"
            Dim pTmp2 As New System.Text.StringBuilder
            Dim aReportNumber As String = InputBox("Please Enter the Invoice Number", "Print Impound Billing Statement")
            If aReportNumber = "" Then Exit Sub
            pTmp2.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            pTmp2.Append(aReportNumber.Replace("'", "''"))
            pTmp2.Append("'")
            SQLWhereClause = pTmp2.ToString
            RCReportNumber = aReportNumber
            SQLSelectClause = IMPPrintInvoiceNumber(aReportNumber)
            TimerBypass = True
            Using PV As New PRINT_VIEW
                PV.ShowDialog(Me)
            End Using
            TimerBypass = False
            RCReportNumber = ""
            pTmp2.Remove(0, pTmp2.Length)
            pTmp2 = Nothing
        End Sub

        ''' <summary>
        ''' Same impound flow, printing CR_XI_BILLING_IMPOUND_RN2 from the IMPDS dataset.
        ''' </summary>
        Private Sub mnuItemizedImpoundRelease_Click(sender As Object, e As EventArgs) Handles mnuItemizedImpoundRelease.Click
            PrintPrev = True
            PrintDS = "IMPDS"
            ReportType = "CR_XI_BILLING_IMPOUND_RN2"
            ReportSource = "CR_XI_BILLING_IMPOUND_RN2.rpt"
            Dim pTmp2 As New System.Text.StringBuilder
            Dim aReportNumber As String = InputBox("Please Enter the Invoice Number", "Print Impound Billing Statement")
            If aReportNumber = "" Then Exit Sub
            pTmp2.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            pTmp2.Append(aReportNumber.Replace("'", "''"))
            pTmp2.Append("'")
            SQLWhereClause = pTmp2.ToString
            RCReportNumber = aReportNumber
            SQLSelectClause = IMPPrintInvoiceNumber(aReportNumber)
            TimerBypass = True
            Using PV As New PRINT_VIEW
                PV.ShowDialog(Me)
            End Using
            TimerBypass = False
            RCReportNumber = ""
            pTmp2.Remove(0, pTmp2.Length)
            pTmp2 = Nothing
        End Sub

        ''' <summary>
        ''' Same impound flow, printing CR_XI_BILLING_IMPOUND_AN2 from the IMPDS dataset.
        ''' </summary>
        Private Sub mnuItemizedImpoundAuction_Click(sender As Object, e As EventArgs) Handles mnuItemizedImpoundAuction.Click
            PrintPrev = True
            PrintDS = "IMPDS"
            ReportType = "CR_XI_BILLING_IMPOUND_AN2"
            ReportSource = "CR_XI_BILLING_IMPOUND_AN2.rpt"
            Dim pTmp2 As New System.Text.StringBuilder
            Dim aReportNumber As String = InputBox("Please Enter the Invoice Number", "Print Impound Billing Statement")
            If aReportNumber = "" Then Exit Sub
            pTmp2.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            pTmp2.Append(aReportNumber.Replace("'", "''"))
            pTmp2.Append("'")
            SQLWhereClause = pTmp2.ToString
            RCReportNumber = aReportNumber
            SQLSelectClause = IMPPrintInvoiceNumber(aReportNumber)
            TimerBypass = True
            Using PV As New PRINT_VIEW
                PV.ShowDialog(Me)
            End Using
            TimerBypass = False
            RCReportNumber = ""
            pTmp2.Remove(0, pTmp2.Length)
            pTmp2 = Nothing
        End Sub

        ''' <summary>
        ''' Same impound flow as the handlers above, but selecting a report whose name ends in _SB,
        ''' CR_XI_BILLING_IMPOUND_BILLING_SB. The remaining impound handlers with Sig in their names
        ''' follow the same _SB naming.
        ''' </summary>
        Private Sub mnuItemizedImpoundBillingSig_Click(sender As Object, e As EventArgs) Handles mnuItemizedImpoundBillingSig.Click
            PrintPrev = True
            PrintDS = "IMPDS"
            ReportType = "CR_XI_BILLING_IMPOUND_BILLING_SB"
            ReportSource = "CR_XI_BILLING_IMPOUND_BILLING_SB.rpt"
            Dim pTmp2 As New System.Text.StringBuilder
            Dim aReportNumber As String = InputBox("Please Enter the Invoice Number", "Print Impound Billing Statement")
            If aReportNumber = "" Then Exit Sub
            pTmp2.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            pTmp2.Append(aReportNumber.Replace("'", "''"))
            pTmp2.Append("'")
            SQLWhereClause = pTmp2.ToString
            RCReportNumber = aReportNumber
            ' The select clause is rebuilt on every click from the entered number, so nothing from
            ' a previous invoice carries into this report's selection.
            SQLSelectClause = IMPPrintInvoiceNumber(aReportNumber)
            TimerBypass = True
            Using PV As New PRINT_VIEW
                PV.ShowDialog(Me)
            End Using
            TimerBypass = False
            RCReportNumber = ""
            pTmp2.Remove(0, pTmp2.Length)
            pTmp2 = Nothing
        End Sub

        ''' <summary>
        ''' Same impound flow, printing CR_XI_BILLING_IMPOUND_RO_SB; this is the _SB counterpart of
        ''' the RO2 handler.
        ''' </summary>
        Private Sub mnuItemizedImpoundROSig_Click(sender As Object, e As EventArgs) Handles mnuItemizedImpoundROSig.Click
            PrintPrev = True
            PrintDS = "IMPDS"
            ReportType = "CR_XI_BILLING_IMPOUND_RO_SB"
            ReportSource = "CR_XI_BILLING_IMPOUND_RO_SB.rpt"
            Dim pTmp2 As New System.Text.StringBuilder
            Dim aReportNumber As String = InputBox("Please Enter the Invoice Number", "Print Impound Billing Statement")
            If aReportNumber = "" Then Exit Sub
            pTmp2.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            pTmp2.Append(aReportNumber.Replace("'", "''"))
            pTmp2.Append("'")
            SQLWhereClause = pTmp2.ToString
            RCReportNumber = aReportNumber
            SQLSelectClause = IMPPrintInvoiceNumber(aReportNumber)
            TimerBypass = True
            Using PV As New PRINT_VIEW
                PV.ShowDialog(Me)
            End Using
            TimerBypass = False
            RCReportNumber = ""
            pTmp2.Remove(0, pTmp2.Length)
            pTmp2 = Nothing
        End Sub

        ''' <summary>
        ''' Same impound flow, printing CR_XI_BILLING_IMPOUND_LO_SB.
        ''' </summary>
        Private Sub mnuItemizedImpoundLOSig_Click(sender As Object, e As EventArgs) Handles mnuItemizedImpoundLOSig.Click
            PrintPrev = True
            PrintDS = "IMPDS"
            ReportType = "CR_XI_BILLING_IMPOUND_LO_SB"
            ReportSource = "CR_XI_BILLING_IMPOUND_LO_SB.rpt"
            Dim pTmp2 As New System.Text.StringBuilder
            Dim aReportNumber As String = InputBox("Please Enter the Invoice Number", "Print Impound Billing Statement")
            If aReportNumber = "" Then Exit Sub
            pTmp2.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            pTmp2.Append(aReportNumber.Replace("'", "''"))
            pTmp2.Append("'")
            SQLWhereClause = pTmp2.ToString
            RCReportNumber = aReportNumber
            SQLSelectClause = IMPPrintInvoiceNumber(aReportNumber)
            TimerBypass = True
            Using PV As New PRINT_VIEW
                PV.ShowDialog(Me)
            End Using
            TimerBypass = False
            RCReportNumber = ""
            pTmp2.Remove(0, pTmp2.Length)
            pTmp2 = Nothing
        End Sub

        ''' <summary>
        ''' Same impound flow, printing CR_XI_BILLING_IMPOUND_SO_SB.
        ''' </summary>
        Private Sub mnuItemizedImpoundSOSig_Click(sender As Object, e As EventArgs) Handles mnuItemizedImpoundSOSig.Click
            PrintPrev = True
            PrintDS = "IMPDS"
            ReportType = "CR_XI_BILLING_IMPOUND_SO_SB"
            ReportSource = "CR_XI_BILLING_IMPOUND_SO_SB.rpt"
            Dim pTmp2 As New System.Text.StringBuilder
            Dim aReportNumber As String = InputBox("Please Enter the Invoice Number", "Print Impound Billing Statement")
            If aReportNumber = "" Then Exit Sub
            pTmp2.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            pTmp2.Append(aReportNumber.Replace("'", "''"))
            pTmp2.Append("'")
            SQLWhereClause = pTmp2.ToString
            RCReportNumber = aReportNumber
            SQLSelectClause = IMPPrintInvoiceNumber(aReportNumber)
            TimerBypass = True
            Using PV As New PRINT_VIEW
                PV.ShowDialog(Me)
            End Using
            TimerBypass = False
            RCReportNumber = ""
            pTmp2.Remove(0, pTmp2.Length)
            pTmp2 = Nothing
        End Sub

        ''' <summary>
        ''' Same impound flow, printing CR_XI_BILLING_IMPOUND_RN_SB.
        ''' </summary>
        Private Sub mnuItemizedImpoundReleaseSig_Click(sender As Object, e As EventArgs) Handles mnuItemizedImpoundReleaseSig.Click
            PrintPrev = True
            PrintDS = "IMPDS"
            ReportType = "CR_XI_BILLING_IMPOUND_RN_SB"
            ReportSource = "CR_XI_BILLING_IMPOUND_RN_SB.rpt"
            Dim pTmp2 As New System.Text.StringBuilder
            Dim aReportNumber As String = InputBox("Please Enter the Invoice Number", "Print Impound Billing Statement")
            If aReportNumber = "" Then Exit Sub
            pTmp2.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            pTmp2.Append(aReportNumber.Replace("'", "''"))
            pTmp2.Append("'")
            SQLWhereClause = pTmp2.ToString
            RCReportNumber = aReportNumber
            SQLSelectClause = IMPPrintInvoiceNumber(aReportNumber)
            TimerBypass = True
            Using PV As New PRINT_VIEW
                PV.ShowDialog(Me)
            End Using
            TimerBypass = False
            RCReportNumber = ""
            pTmp2.Remove(0, pTmp2.Length)
            pTmp2 = Nothing
        End Sub

        ''' <summary>
        ''' Same impound flow, printing CR_XI_BILLING_IMPOUND_AN_SB.
        ''' </summary>
        Private Sub mnuItemizedImpoundAuctionSig_Click(sender As Object, e As EventArgs) Handles mnuItemizedImpoundAuctionSig.Click
            PrintPrev = True
            PrintDS = "IMPDS"
            ReportType = "CR_XI_BILLING_IMPOUND_AN_SB"
            ReportSource = "CR_XI_BILLING_IMPOUND_AN_SB.rpt"
            Dim pTmp2 As New System.Text.StringBuilder
            Dim aReportNumber As String = InputBox("Please Enter the Invoice Number", "Print Impound Billing Statement")
            If aReportNumber = "" Then Exit Sub
            pTmp2.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            pTmp2.Append(aReportNumber.Replace("'", "''"))
            pTmp2.Append("'")
            SQLWhereClause = pTmp2.ToString
            RCReportNumber = aReportNumber
            SQLSelectClause = IMPPrintInvoiceNumber(aReportNumber)
            TimerBypass = True
            Using PV As New PRINT_VIEW
                PV.ShowDialog(Me)
            End Using
            TimerBypass = False
            RCReportNumber = ""
            pTmp2.Remove(0, pTmp2.Length)
            pTmp2 = Nothing
        End Sub

        ''' <summary>
        ''' Transport version of the flow. PrintDS is TRNDS, the WHERE clause filters
        ''' tbl_TRANSPORTS, and the select clause comes from TRNPrintInvoiceNumber. The report is
        ''' CR_XI_BILLING_TRANSPORT_BILLING, and the prompt title reads Print Customer Receipt.
        ''' </summary>
        Private Sub mnuItemizedTransportINMail_Click(sender As Object, e As EventArgs) Handles mnuItemizedTransportINMail.Click
            PrintPrev = True
            PrintDS = "TRNDS"
            ReportType = "CR_XI_BILLING_TRANSPORT_BILLING"
            ReportSource = "CR_XI_BILLING_TRANSPORT_BILLING.rpt"
            Dim pTmp2 As New System.Text.StringBuilder
            Dim aReportNumber As String = InputBox("Please Enter the Invoice Number", "Print Customer Receipt")
            If aReportNumber = "" Then Exit Sub
            ' For input T-77 the finished clause is " WHERE tbl_TRANSPORTS.INVOICE_NUMBER =
            ' 'T-77'", built the same way as the impound clause.
            pTmp2.Insert(0, " WHERE tbl_TRANSPORTS.INVOICE_NUMBER = '")
            pTmp2.Append(aReportNumber.Replace("'", "''"))
            pTmp2.Append("'")
            SQLWhereClause = pTmp2.ToString
            RCReportNumber = aReportNumber
            ' TRNPrintInvoiceNumber receives the raw typed number, just as the impound handlers
            ' pass it to IMPPrintInvoiceNumber.
            SQLSelectClause = TRNPrintInvoiceNumber(aReportNumber)
            TimerBypass = True
            Using PV As New PRINT_VIEW
                PV.ShowDialog(Me)
            End Using
            TimerBypass = False
            RCReportNumber = ""
            pTmp2.Remove(0, pTmp2.Length)
            pTmp2 = Nothing
        End Sub

        ''' <summary>
        ''' Transport flow printing CR_XI_BILLING_TRANSPORT_RO, the counterpart of the
        ''' TRANSPORT_BILLING report above.
        ''' </summary>
        Private Sub mnuItemizedTransportROMail_Click(sender As Object, e As EventArgs) Handles mnuItemizedTransportROMail.Click
            PrintPrev = True
            PrintDS = "TRNDS"
            ReportType = "CR_XI_BILLING_TRANSPORT_RO"
            ReportSource = "CR_XI_BILLING_TRANSPORT_RO.rpt"
            Dim pTmp2 As New System.Text.StringBuilder
            Dim aReportNumber As String = InputBox("Please Enter the Invoice Number", "Print Customer Receipt")
            If aReportNumber = "" Then Exit Sub
            pTmp2.Insert(0, " WHERE tbl_TRANSPORTS.INVOICE_NUMBER = '")
            pTmp2.Append(aReportNumber.Replace("'", "''"))
            pTmp2.Append("'")
            SQLWhereClause = pTmp2.ToString
            RCReportNumber = aReportNumber
            SQLSelectClause = TRNPrintInvoiceNumber(aReportNumber)
            TimerBypass = True
            Using PV As New PRINT_VIEW
                PV.ShowDialog(Me)
            End Using
            TimerBypass = False
            RCReportNumber = ""
            pTmp2.Remove(0, pTmp2.Length)
            pTmp2 = Nothing
        End Sub

        ''' <summary>
        ''' Transport flow printing CR_XI_BILLING_TRANSPORT_BILLING2. It differs from the INMail
        ''' handler only in the report name.
        ''' </summary>
        Private Sub mnuItemizedTransportIN_Click(sender As Object, e As EventArgs) Handles mnuItemizedTransportIN.Click
            PrintPrev = True
            PrintDS = "TRNDS"
            ReportType = "CR_XI_BILLING_TRANSPORT_BILLING2"
            ReportSource = "CR_XI_BILLING_TRANSPORT_BILLING2.rpt"
            Dim pTmp2 As New System.Text.StringBuilder
            Dim aReportNumber As String = InputBox("Please Enter the Invoice Number", "Print Customer Receipt")
            ' A cancelled prompt leaves ReportType and ReportSource set to the BILLING2 report.
            If aReportNumber = "" Then Exit Sub
            pTmp2.Insert(0, " WHERE tbl_TRANSPORTS.INVOICE_NUMBER = '")
            pTmp2.Append(aReportNumber.Replace("'", "''"))
            pTmp2.Append("'")
            SQLWhereClause = pTmp2.ToString
            RCReportNumber = aReportNumber
            SQLSelectClause = TRNPrintInvoiceNumber(aReportNumber)
            TimerBypass = True
            Using PV As New PRINT_VIEW
                PV.ShowDialog(Me)
            End Using
            TimerBypass = False
            RCReportNumber = ""
            pTmp2.Remove(0, pTmp2.Length)
            pTmp2 = Nothing
        End Sub

        ''' <summary>
        ''' Transport flow printing CR_XI_BILLING_TRANSPORT_RO2. It differs from the ROMail handler
        ''' only in the report name.
        ''' </summary>
        Private Sub mnuItemizedTransportRO_Click(sender As Object, e As EventArgs) Handles mnuItemizedTransportRO.Click
            PrintPrev = True
            PrintDS = "TRNDS"
            ReportType = "CR_XI_BILLING_TRANSPORT_RO2"
            ReportSource = "CR_XI_BILLING_TRANSPORT_RO2.rpt"
            Dim pTmp2 As New System.Text.StringBuilder
            Dim aReportNumber As String = InputBox("Please Enter the Invoice Number", "Print Customer Receipt")
            If aReportNumber = "" Then Exit Sub
            pTmp2.Insert(0, " WHERE tbl_TRANSPORTS.INVOICE_NUMBER = '")
            pTmp2.Append(aReportNumber.Replace("'", "''"))
            pTmp2.Append("'")
            SQLWhereClause = pTmp2.ToString
            RCReportNumber = aReportNumber
            SQLSelectClause = TRNPrintInvoiceNumber(aReportNumber)
            TimerBypass = True
            Using PV As New PRINT_VIEW
                PV.ShowDialog(Me)
            End Using
            TimerBypass = False
            RCReportNumber = ""
            pTmp2.Remove(0, pTmp2.Length)
            pTmp2 = Nothing
        End Sub

        ''' <summary>
        ''' Transport flow printing CR_XI_BILLING_TRANSPORT_BILLING_SB, using the same _SB naming as
        ''' the impound Sig handlers.
        ''' </summary>
        Private Sub mnuItemizedTransportINSig_Click(sender As Object, e As EventArgs) Handles mnuItemizedTransportINSig.Click
            PrintPrev = True
            PrintDS = "TRNDS"
            ReportType = "CR_XI_BILLING_TRANSPORT_BILLING_SB"
            ReportSource = "CR_XI_BILLING_TRANSPORT_BILLING_SB.rpt"
            Dim pTmp2 As New System.Text.StringBuilder
            Dim aReportNumber As String = InputBox("Please Enter the Invoice Number", "Print Customer Receipt")
            If aReportNumber = "" Then Exit Sub
            pTmp2.Insert(0, " WHERE tbl_TRANSPORTS.INVOICE_NUMBER = '")
            pTmp2.Append(aReportNumber.Replace("'", "''"))
            pTmp2.Append("'")
            SQLWhereClause = pTmp2.ToString
            RCReportNumber = aReportNumber
            SQLSelectClause = TRNPrintInvoiceNumber(aReportNumber)
            TimerBypass = True
            Using PV As New PRINT_VIEW
                PV.ShowDialog(Me)
            End Using
            TimerBypass = False
            RCReportNumber = ""
            pTmp2.Remove(0, pTmp2.Length)
            pTmp2 = Nothing
        End Sub

        ''' <summary>
        ''' Transport flow printing CR_XI_BILLING_TRANSPORT_RO_SB.
        ''' </summary>
        Private Sub mnuItemizedTransportROSig_Click(sender As Object, e As EventArgs) Handles mnuItemizedTransportROSig.Click
            PrintPrev = True
            PrintDS = "TRNDS"
            ReportType = "CR_XI_BILLING_TRANSPORT_RO_SB"
            ReportSource = "CR_XI_BILLING_TRANSPORT_RO_SB.rpt"
            Dim pTmp2 As New System.Text.StringBuilder
            Dim aReportNumber As String = InputBox("Please Enter the Invoice Number", "Print Customer Receipt")
            If aReportNumber = "" Then Exit Sub
            pTmp2.Insert(0, " WHERE tbl_TRANSPORTS.INVOICE_NUMBER = '")
            pTmp2.Append(aReportNumber.Replace("'", "''"))
            pTmp2.Append("'")
            SQLWhereClause = pTmp2.ToString
            RCReportNumber = aReportNumber
            SQLSelectClause = TRNPrintInvoiceNumber(aReportNumber)
            TimerBypass = True
            Using PV As New PRINT_VIEW
                PV.ShowDialog(Me)
            End Using
            ' The reset order matches the impound handlers: TimerBypass first, then
            ' RCReportNumber, then the builder.
            TimerBypass = False
            RCReportNumber = ""
            pTmp2.Remove(0, pTmp2.Length)
            pTmp2 = Nothing
        End Sub

        ''' <summary>
        ''' Opens the BillingSoA dialog modally. It sets none of the report or SQL fields, so
        ''' whatever an earlier print left in them is still there while BillingSoA is open.
        ''' </summary>
        Private Sub mnuBillingStatement_Click(sender As Object, e As EventArgs) Handles mnuBillingStatement.Click
            ' TimerBypass is set around this dialog in the same way as around PRINT_VIEW, and it
            ' returns to False once BillingSoA closes and is disposed.
            TimerBypass = True
            Using BILLSOA As New BillingSoA
                BILLSOA.ShowDialog(Me)
            End Using
            TimerBypass = False
        End Sub

        ''' <summary>
        ''' Impound flow printing CR_XI_BILLING_PRE_RELEASE_IMP. It uses the IMPDS dataset, filters
        ''' tbl_IMPOUNDS and builds the select clause with IMPPrintInvoiceNumber; only the report
        ''' and the prompt title differ from the itemized impound handlers.
        ''' </summary>
        Private Sub mnuPreReleaseInvoice_Click(sender As Object, e As EventArgs) Handles mnuPreReleaseInvoice.Click
            PrintPrev = True
            PrintDS = "IMPDS"
            ReportType = "CR_XI_BILLING_PRE_RELEASE_IMP"
            ReportSource = "CR_XI_BILLING_PRE_RELEASE_IMP.rpt"
            Dim pTmp2 As New System.Text.StringBuilder
            Dim aReportNumber As String = InputBox("Please Enter the Invoice Number", "Print Impound Pre-Release Invoice")
            ' An empty entry exits before TimerBypass is set, so no dialog opens and nothing needs
            ' resetting.
            If aReportNumber = "" Then Exit Sub
            pTmp2.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            pTmp2.Append(aReportNumber.Replace("'", "''"))
            pTmp2.Append("'")
            SQLWhereClause = pTmp2.ToString
            RCReportNumber = aReportNumber
            SQLSelectClause = IMPPrintInvoiceNumber(aReportNumber)
            TimerBypass = True
            Using PV As New PRINT_VIEW
                PV.ShowDialog(Me)
            End Using
            TimerBypass = False
            RCReportNumber = ""
            pTmp2.Remove(0, pTmp2.Length)
            pTmp2 = Nothing

        End Sub

        ''' <summary>
        ''' Prints CR_XI_RECEIPT_AUCTION_SALE. Although it is a receipt, it uses the impound
        ''' dataset, the tbl_IMPOUNDS filter and IMPPrintInvoiceNumber, so an invoice number from
        ''' tbl_TRANSPORTS gives a WHERE clause that tests the number against tbl_IMPOUNDS instead.
        ''' </summary>
        Private Sub mnuReceiptAuctionSale_Click(sender As Object, e As EventArgs) Handles mnuReceiptAuctionSale.Click
            PrintPrev = True
            PrintDS = "IMPDS"
            ReportType = "CR_XI_RECEIPT_AUCTION_SALE"
            ReportSource = "CR_XI_RECEIPT_AUCTION_SALE.rpt"
            Dim pTmp2 As New System.Text.StringBuilder
            Dim aReportNumber As String = InputBox("Please Enter the Invoice Number", "Print Auction Sales Receipt")
            If aReportNumber = "" Then Exit Sub
            pTmp2.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            pTmp2.Append(aReportNumber.Replace("'", "''"))
            pTmp2.Append("'")
            SQLWhereClause = pTmp2.ToString
            RCReportNumber = aReportNumber
            ' The select clause comes from the impound builder, matching PrintDS = "IMPDS" set
            ' above.
            SQLSelectClause = IMPPrintInvoiceNumber(aReportNumber)
            TimerBypass = True
            Using PV As New PRINT_VIEW
                PV.ShowDialog(Me)
            End Using
            TimerBypass = False
            RCReportNumber = ""
            pTmp2.Remove(0, pTmp2.Length)
            pTmp2 = Nothing
        End Sub

        ''' <summary>
        ''' Transport receipt flow printing CR_XI_RECEIPT_TRANSPORT_BILLING with the TRNDS dataset
        ''' and the tbl_TRANSPORTS filter.
        ''' </summary>
        Private Sub mnuReceiptBillingTransport_Click(sender As Object, e As EventArgs) Handles mnuReceiptBillingTransport.Click
            PrintPrev = True
            PrintDS = "TRNDS"
            ReportType = "CR_XI_RECEIPT_TRANSPORT_BILLING"
            ReportSource = "CR_XI_RECEIPT_TRANSPORT_BILLING.rpt"
            Dim pTmp2 As New System.Text.StringBuilder
            Dim aReportNumber As String = InputBox("Please Enter the Invoice Number", "Print Customer Receipt")
            If aReportNumber = "" Then Exit Sub
            pTmp2.Insert(0, " WHERE tbl_TRANSPORTS.INVOICE_NUMBER = '")
            pTmp2.Append(aReportNumber.Replace("'", "''"))
            pTmp2.Append("'")
            SQLWhereClause = pTmp2.ToString
            RCReportNumber = aReportNumber
            ' The select builder must match the dataset: transport handlers pair TRNDS with
            ' TRNPrintInvoiceNumber, just as impound handlers pair IMPDS with
            ' IMPPrintInvoiceNumber.
            SQLSelectClause = TRNPrintInvoiceNumber(aReportNumber)
            TimerBypass = True
            Using PV As New PRINT_VIEW
                PV.ShowDialog(Me)
            End Using
            TimerBypass = False
            RCReportNumber = ""
            pTmp2.Remove(0, pTmp2.Length)
            pTmp2 = Nothing
        End Sub

        ''' <summary>
        ''' Transport receipt flow printing CR_XI_RECEIPT_TRANSPORT_RO. It is identical to the
        ''' previous handler apart from the report name.
        ''' </summary>
        Private Sub mnuReceiptStdRO_Click(sender As Object, e As EventArgs) Handles mnuReceiptStdRO.Click
            PrintPrev = True
            PrintDS = "TRNDS"
            ReportType = "CR_XI_RECEIPT_TRANSPORT_RO"
            ReportSource = "CR_XI_RECEIPT_TRANSPORT_RO.rpt"
            Dim pTmp2 As New System.Text.StringBuilder
            Dim aReportNumber As String = InputBox("Please Enter the Invoice Number", "Print Customer Receipt")
            If aReportNumber = "" Then Exit Sub
            pTmp2.Insert(0, " WHERE tbl_TRANSPORTS.INVOICE_NUMBER = '")
            pTmp2.Append(aReportNumber.Replace("'", "''"))
            pTmp2.Append("'")
            SQLWhereClause = pTmp2.ToString
            RCReportNumber = aReportNumber
            SQLSelectClause = TRNPrintInvoiceNumber(aReportNumber)
            TimerBypass = True
            Using PV As New PRINT_VIEW
                PV.ShowDialog(Me)
            End Using
            ' After the dialog closes, TimerBypass is False again and RCReportNumber is empty, the
            ' same state every print handler leaves behind.
            TimerBypass = False
            RCReportNumber = ""
            pTmp2.Remove(0, pTmp2.Length)
            pTmp2 = Nothing
        End Sub


End Class
