Imports System.Text
Imports System.Data.SqlClient
Imports TowAdmin.TowAdminGlobal

Partial Public Class MainWindow
    Inherits System.Windows.Forms.Form

#Region "Events"

    '*******************************************************
    '* Print Button functionality using RC Number          *
    '*******************************************************

    Private Sub mnuReceiptBillingImpound_Click(sender As System.Object, e As System.EventArgs) Handles mnuReceiptBillingImpound.Click

        ' Asks for an invoice number and previews CR_XI_RECEIPT_IMPOUND_BILLING.rpt for the
        ' matching row of tbl_IMPOUNDS. Every handler below follows the same steps; only the
        ' report, and for two of them the data set, differ.
        Dim SQLWhere As StringBuilder
        ' RCNumber keeps the entry exactly as typed, with no trimming; for example " 1001" with a
        ' leading space becomes WHERE tbl_IMPOUNDS.INVOICE_NUMBER = ' 1001' and is compared with
        ' that space in place.
        Dim RCNumber As String

        ' These shared settings are written before PRINT_VIEW is created, so anything that reads
        ' them while the preview is open sees this report's values. ReportType is always the
        ' ReportSource file name without ".rpt".
        PrintPrev = True
        ' IMPDS is the data set name used by every impound handler in this region; only the two
        ' transport handlers switch it to TRNDS.
        PrintDS = "IMPDS"
        ' When a report is added or renamed, this value and the file name below are changed
        ' together so that the naming rule stated above still holds.
        ReportType = "CR_XI_RECEIPT_IMPOUND_BILLING"
        ReportSource = "CR_XI_RECEIPT_IMPOUND_BILLING.rpt"

        ' The builder exists before the prompt, so the clearing steps at the end of the method
        ' have an object to work on whether the user cancels or not.
        SQLWhere = New StringBuilder
        ' InputBox blocks until OK or Cancel is pressed. Every handler shows the same title and
        ' prompt text, so the menu command chosen decides which report opens, not anything in the
        ' prompt.
        RCNumber = InputBox("Please Enter the Invoice Number", "Print Customer Receipt")

        ' InputBox returns an empty string both on Cancel and on an empty entry, so either way no
        ' preview opens. The four report settings above have already been changed by then and are
        ' left as set.
        If RCNumber = "" Then
        Else
            ' Inserting at index 0 into the empty builder acts like Append. The number is wrapped
            ' in single quotes, so INVOICE_NUMBER is compared as text.
            SQLWhere.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            ' Each single quote is doubled so the number stays inside the quoted SQL literal. For
            ' example, typing 12'B gives WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '12''B'.
            SQLWhere.Append(RCNumber.Replace("'", "''"))
            ' The closing quote ends the literal opened by the inserted prefix; without it the
            ' WHERE text would end inside an open string.
            SQLWhere.Append("'")

            ' The WHERE text, the select text and RCReportNumber are all built from the same
            ' entry, so one invoice drives every part of the query.
            SQLWhereClause = SQLWhere.ToString
            ' RCReportNumber takes the entry as typed, not the quote-doubled copy in
            ' SQLWhereClause, so 12'B is stored here with a single quote.
            RCReportNumber = RCNumber
            ' IMPPrintInvoiceNumber also gets the entry as typed, and its result replaces any
            ' select text left by an earlier receipt.
            SQLSelectClause = IMPPrintInvoiceNumber(RCNumber)

            ' TimerBypass is raised only on the preview path; a cancelled prompt leaves it as it
            ' was.
            TimerBypass = True

            ' A form shown with ShowDialog is not disposed when it closes, so the Using block
            ' disposes it once the dialog returns.
            Using PrintView As New PRINT_VIEW

                ' ShowDialog blocks until the preview closes. TimerBypass therefore stays True,
                ' and RCReportNumber keeps this number, for the whole time the preview is open.
                PrintView.ShowDialog(Me)

            End Using

            ' This is restored only after the preview has closed and been disposed.
            TimerBypass = False
            ' Cleared after the preview so a later reader does not pick up the number of a receipt
            ' already shown.
            RCReportNumber = ""
        End If

        ' This runs on both branches. On the cancel path nothing was appended, so it removes zero
        ' characters; on the preview path it empties the WHERE text that was just used.
        SQLWhere.Remove(0, SQLWhere.Length)
        ' SQLWhereClause already holds its own string from ToString, so emptying and dropping the
        ' builder leaves that shared value intact.
        SQLWhere = Nothing

    End Sub

    ''' <summary>
    ''' Raised through the Handles clause by the Click of mnuReceiptRO; sender and e are not read.
    ''' Only ReportType and ReportSource differ from the billing handler above.
    ''' </summary>
    Private Sub mnuReceiptRO_Click(sender As System.Object, e As System.EventArgs) Handles mnuReceiptRO.Click

        ' Previews CR_XI_RECEIPT_IMPOUND_RO.rpt for the entered invoice, using the same steps as
        ' the billing receipt.
        Dim SQLWhere As StringBuilder
        Dim RCNumber As String

        ' These four assignments happen before the prompt, so even a cancelled prompt leaves
        ' PrintPrev True and the shared report settings pointing at the RO report.
        PrintPrev = True
        PrintDS = "IMPDS"
        ReportType = "CR_XI_RECEIPT_IMPOUND_RO"
        ReportSource = "CR_XI_RECEIPT_IMPOUND_RO.rpt"

        SQLWhere = New StringBuilder
        ' An entry of only spaces is not "", so it passes the check below and looks for an invoice
        ' number made of spaces.
        RCNumber = InputBox("Please Enter the Invoice Number", "Print Customer Receipt")

        ' SQLWhereClause and SQLSelectClause are assigned only in the Else branch, so a cancel
        ' leaves both holding whatever the last previewed receipt set, which may be for the other
        ' table.
        If RCNumber = "" Then
        Else
            SQLWhere.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            SQLWhere.Append(RCNumber.Replace("'", "''"))
            ' The prefix, the escaped number and this closing quote must stay in this order for
            ' the literal to be well formed.
            SQLWhere.Append("'")

            ' SQLWhereClause is overwritten here rather than added to, so a preview never combines
            ' the filters of two invoice numbers.
            SQLWhereClause = SQLWhere.ToString
            RCReportNumber = RCNumber
            SQLSelectClause = IMPPrintInvoiceNumber(RCNumber)

            TimerBypass = True
            ' Using disposes the preview form even if ShowDialog throws; the two resets after End
            ' Using run only when ShowDialog returns normally.
            Using PrintView As New PRINT_VIEW

                ' Passing Me makes the main window the owner. While this modal preview is open the
                ' main window's menu cannot be used, so another receipt command cannot overwrite
                ' the shared settings during the preview.
                PrintView.ShowDialog(Me)

            End Using

            TimerBypass = False
            RCReportNumber = ""
        End If

        SQLWhere.Remove(0, SQLWhere.Length)
        SQLWhere = Nothing

    End Sub

    ''' <summary>
    ''' Handles mnuReceiptLO.Click. Like the handlers around it, it differs from the billing handler
    ''' only in the report names, so a change to the shared steps has to be made in each handler
    ''' separately.
    ''' </summary>
    Private Sub mnuReceiptLO_Click(sender As System.Object, e As System.EventArgs) Handles mnuReceiptLO.Click

        ' Previews CR_XI_RECEIPT_IMPOUND_LO.rpt for the entered invoice.
        Dim SQLWhere As StringBuilder
        Dim RCNumber As String

        PrintPrev = True
        PrintDS = "IMPDS"
        ReportType = "CR_XI_RECEIPT_IMPOUND_LO"
        ReportSource = "CR_XI_RECEIPT_IMPOUND_LO.rpt"

        SQLWhere = New StringBuilder
        RCNumber = InputBox("Please Enter the Invoice Number", "Print Customer Receipt")

        If RCNumber = "" Then
        Else
            ' Example: entering 7734 builds the text WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '7734'
            ' with a leading space, so it can follow other SQL text without running into it.
            SQLWhere.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            SQLWhere.Append(RCNumber.Replace("'", "''"))
            SQLWhere.Append("'")

            SQLWhereClause = SQLWhere.ToString
            RCReportNumber = RCNumber
            ' The select text is rebuilt from this entry, so the LO report reuses a select string
            ' from an earlier receipt only when the prompt is cancelled and no preview opens.
            SQLSelectClause = IMPPrintInvoiceNumber(RCNumber)

            TimerBypass = True
            Using PrintView As New PRINT_VIEW

                PrintView.ShowDialog(Me)

            End Using

            TimerBypass = False
            RCReportNumber = ""

        End If

        SQLWhere.Remove(0, SQLWhere.Length)
        SQLWhere = Nothing

    End Sub

    ''' <summary>
    ''' Handles mnuReceiptSO.Click; it loads the SO report and follows the billing handler step for
    ''' step.
    ''' </summary>
    Private Sub mnuReceiptSO_Click(sender As System.Object, e As System.EventArgs) Handles mnuReceiptSO.Click

        ' Previews CR_XI_RECEIPT_IMPOUND_SO.rpt for the entered invoice.
        Dim SQLWhere As StringBuilder
        Dim RCNumber As String

        PrintPrev = True
        PrintDS = "IMPDS"
        ReportType = "CR_XI_RECEIPT_IMPOUND_SO"
        ReportSource = "CR_XI_RECEIPT_IMPOUND_SO.rpt"

        SQLWhere = New StringBuilder
        RCNumber = InputBox("Please Enter the Invoice Number", "Print Customer Receipt")

        ' Only emptiness is checked here; a number that matches no row of tbl_IMPOUNDS still opens
        ' the preview.
        If RCNumber = "" Then
        Else
            SQLWhere.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            SQLWhere.Append(RCNumber.Replace("'", "''"))
            ' The quote appended here pairs with the one at the end of the prefix, so the
            ' quote-doubled entry sits between exactly two unescaped quotes.
            SQLWhere.Append("'")

            SQLWhereClause = SQLWhere.ToString
            RCReportNumber = RCNumber
            SQLSelectClause = IMPPrintInvoiceNumber(RCNumber)

            TimerBypass = True
            Using PrintView As New PRINT_VIEW

                ' The call returns only once the preview is closed, so the lines after End Using
                ' never run while the SO report is on screen.
                PrintView.ShowDialog(Me)

            End Using

            TimerBypass = False
            RCReportNumber = ""
        End If

        SQLWhere.Remove(0, SQLWhere.Length)
        SQLWhere = Nothing

    End Sub

    ''' <summary>
    ''' Handles mnuReceiptRelease.Click; sender and e are unused, so the handler behaves the same
    ''' whatever values arrive in them.
    ''' </summary>
    Private Sub mnuReceiptRelease_Click(sender As System.Object, e As System.EventArgs) Handles mnuReceiptRelease.Click

        ' The Release command previews CR_XI_RECEIPT_IMPOUND_RN.rpt.
        Dim SQLWhere As StringBuilder
        Dim RCNumber As String

        PrintPrev = True
        PrintDS = "IMPDS"
        ReportType = "CR_XI_RECEIPT_IMPOUND_RN"
        ReportSource = "CR_XI_RECEIPT_IMPOUND_RN.rpt"

        SQLWhere = New StringBuilder
        RCNumber = InputBox("Please Enter the Invoice Number", "Print Customer Receipt")

        If RCNumber = "" Then
        Else
            ' Example: typing 0'' with two quotes gives WHERE tbl_IMPOUNDS.INVOICE_NUMBER =
            ' '0''''', because each quote typed becomes two.
            SQLWhere.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            SQLWhere.Append(RCNumber.Replace("'", "''"))
            SQLWhere.Append("'")

            SQLWhereClause = SQLWhere.ToString
            RCReportNumber = RCNumber
            SQLSelectClause = IMPPrintInvoiceNumber(RCNumber)

            ' TimerBypass goes True just before the preview form is constructed, so it is already
            ' set while PRINT_VIEW is being created.
            TimerBypass = True
            Using PrintView As New PRINT_VIEW

                PrintView.ShowDialog(Me)

            End Using

            TimerBypass = False
            RCReportNumber = ""
        End If

        SQLWhere.Remove(0, SQLWhere.Length)
        SQLWhere = Nothing

    End Sub

    ''' <summary>
    ''' Handles mnuReceiptAuction.Click; like every handler here it returns only after the preview
    ''' closes, so the click stays busy for as long as the report is shown.
    ''' </summary>
    Private Sub mnuReceiptAuction_Click(sender As System.Object, e As System.EventArgs) Handles mnuReceiptAuction.Click

        ' The Auction command previews CR_XI_RECEIPT_IMPOUND_AN.rpt.
        Dim SQLWhere As StringBuilder
        Dim RCNumber As String

        PrintPrev = True
        PrintDS = "IMPDS"
        ReportType = "CR_XI_RECEIPT_IMPOUND_AN"
        ReportSource = "CR_XI_RECEIPT_IMPOUND_AN.rpt"

        SQLWhere = New StringBuilder
        RCNumber = InputBox("Please Enter the Invoice Number", "Print Customer Receipt")

        If RCNumber = "" Then
        Else
            SQLWhere.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            SQLWhere.Append(RCNumber.Replace("'", "''"))
            SQLWhere.Append("'")

            SQLWhereClause = SQLWhere.ToString
            ' On a cancelled entry this line is skipped, so RCReportNumber keeps what it held,
            ' which is "" after any earlier preview in this region that closed normally.
            RCReportNumber = RCNumber
            SQLSelectClause = IMPPrintInvoiceNumber(RCNumber)

            TimerBypass = True
            Using PrintView As New PRINT_VIEW

                PrintView.ShowDialog(Me)

            End Using

            TimerBypass = False
            RCReportNumber = ""
        End If

        SQLWhere.Remove(0, SQLWhere.Length)
        SQLWhere = Nothing

    End Sub

    ''' <summary>
    ''' Handles mnuReceiptBillingImpoundWSB.Click. Compared with mnuReceiptBillingImpound, only the
    ''' _SB suffix on the two report names changes; the impound data set, filter and select builder
    ''' stay the same.
    ''' </summary>
    Private Sub mnuReceiptBillingImpoundWSB_Click(sender As System.Object, e As System.EventArgs) Handles mnuReceiptBillingImpoundWSB.Click

        ' Same steps as the billing receipt, but with the _SB billing report.
        Dim SQLWhere As StringBuilder
        Dim RCNumber As String

        PrintPrev = True
        PrintDS = "IMPDS"
        ReportType = "CR_XI_RECEIPT_IMPOUND_BILLING_SB"
        ReportSource = "CR_XI_RECEIPT_IMPOUND_BILLING_SB.rpt"

        SQLWhere = New StringBuilder
        RCNumber = InputBox("Please Enter the Invoice Number", "Print Customer Receipt")

        If RCNumber = "" Then
        Else
            SQLWhere.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            SQLWhere.Append(RCNumber.Replace("'", "''"))
            SQLWhere.Append("'")

            SQLWhereClause = SQLWhere.ToString
            RCReportNumber = RCNumber
            SQLSelectClause = IMPPrintInvoiceNumber(RCNumber)

            TimerBypass = True
            Using PrintView As New PRINT_VIEW

                PrintView.ShowDialog(Me)

            End Using

            TimerBypass = False
            RCReportNumber = ""

        End If

        SQLWhere.Remove(0, SQLWhere.Length)
        SQLWhere = Nothing

    End Sub

    ''' <summary>
    ''' Handles mnuReceiptBillingTransportWSB.Click. It is one of the two handlers that read
    ''' transport rows; every other handler in this region reads tbl_IMPOUNDS.
    ''' </summary>
    Private Sub mnuReceiptBillingTransportWSB_Click(sender As System.Object, e As System.EventArgs) Handles mnuReceiptBillingTransportWSB.Click

        ' Previews CR_XI_RECEIPT_TRANSPORT_BILLING_SB.rpt, filtered on tbl_TRANSPORTS rather than
        ' tbl_IMPOUNDS.
        Dim SQLWhere As StringBuilder
        Dim RCNumber As String

        PrintPrev = True
        ' PrintDS, the table in the WHERE text and the select builder must agree. TRNDS goes with
        ' tbl_TRANSPORTS and TRNPrintInvoiceNumber, while the impound commands pair IMPDS with
        ' tbl_IMPOUNDS and IMPPrintInvoiceNumber.
        PrintDS = "TRNDS"
        ReportType = "CR_XI_RECEIPT_TRANSPORT_BILLING_SB"
        ReportSource = "CR_XI_RECEIPT_TRANSPORT_BILLING_SB.rpt"

        SQLWhere = New StringBuilder
        RCNumber = InputBox("Please Enter the Invoice Number", "Print Customer Receipt")

        If RCNumber = "" Then
        Else
            ' Example: entering T-55 gives WHERE tbl_TRANSPORTS.INVOICE_NUMBER = 'T-55'. The
            ' column name matches the impound handlers; only the table differs.
            SQLWhere.Insert(0, " WHERE tbl_TRANSPORTS.INVOICE_NUMBER = '")
            SQLWhere.Append(RCNumber.Replace("'", "''"))
            SQLWhere.Append("'")

            SQLWhereClause = SQLWhere.ToString
            RCReportNumber = RCNumber
            ' TRNPrintInvoiceNumber replaces the select text, and the next impound receipt
            ' replaces it again with IMPPrintInvoiceNumber, because each handler sets the data
            ' set, WHERE text and select text itself rather than relying on what the last one
            ' left.
            SQLSelectClause = TRNPrintInvoiceNumber(RCNumber)

            TimerBypass = True
            Using PrintView As New PRINT_VIEW

                PrintView.ShowDialog(Me)

            End Using

            TimerBypass = False
            RCReportNumber = ""

        End If

        SQLWhere.Remove(0, SQLWhere.Length)
        SQLWhere = Nothing

    End Sub

    ''' <summary>
    ''' Handles mnuReceiptStdROWSB.Click. Compared with mnuReceiptROWSB further down, which loads
    ''' the impound RO_SB report, this one changes the data set, table and select builder as well as
    ''' the report.
    ''' </summary>
    Private Sub mnuReceiptStdROWSB_Click(sender As System.Object, e As System.EventArgs) Handles mnuReceiptStdROWSB.Click

        ' Despite the menu name, this uses the transport data set and
        ' CR_XI_RECEIPT_TRANSPORT_RO_SB.rpt, filtered on tbl_TRANSPORTS.
        Dim SQLWhere As StringBuilder
        Dim RCNumber As String

        PrintPrev = True
        ' TRNDS must stay paired with tbl_TRANSPORTS and TRNPrintInvoiceNumber below.
        PrintDS = "TRNDS"
        ReportType = "CR_XI_RECEIPT_TRANSPORT_RO_SB"
        ReportSource = "CR_XI_RECEIPT_TRANSPORT_RO_SB.rpt"

        SQLWhere = New StringBuilder
        RCNumber = InputBox("Please Enter the Invoice Number", "Print Customer Receipt")

        If RCNumber = "" Then
        Else
            ' A quote typed in the number is doubled here as well, so 5'A becomes '5''A' in the
            ' tbl_TRANSPORTS filter.
            SQLWhere.Insert(0, " WHERE tbl_TRANSPORTS.INVOICE_NUMBER = '")
            SQLWhere.Append(RCNumber.Replace("'", "''"))
            SQLWhere.Append("'")

            SQLWhereClause = SQLWhere.ToString
            RCReportNumber = RCNumber
            SQLSelectClause = TRNPrintInvoiceNumber(RCNumber)

            TimerBypass = True
            Using PrintView As New PRINT_VIEW

                PrintView.ShowDialog(Me)

            End Using

            TimerBypass = False
            ' RCReportNumber is cleared but SQLWhereClause and SQLSelectClause are not, so the
            ' transport query text stays in the shared fields until another handler overwrites it.
            RCReportNumber = ""

        End If

        SQLWhere.Remove(0, SQLWhere.Length)
        SQLWhere = Nothing

    End Sub

    ''' <summary>
    ''' Handles mnuReceiptROWSB.Click; it reads impound rows, unlike mnuReceiptStdROWSB above, which
    ''' uses the transport data set.
    ''' </summary>
    Private Sub mnuReceiptROWSB_Click(sender As System.Object, e As System.EventArgs) Handles mnuReceiptROWSB.Click

        ' Previews CR_XI_RECEIPT_IMPOUND_RO_SB.rpt from impound data.
        Dim SQLWhere As StringBuilder
        Dim RCNumber As String

        PrintPrev = True
        PrintDS = "IMPDS"
        ReportType = "CR_XI_RECEIPT_IMPOUND_RO_SB"
        ReportSource = "CR_XI_RECEIPT_IMPOUND_RO_SB.rpt"

        SQLWhere = New StringBuilder
        RCNumber = InputBox("Please Enter the Invoice Number", "Print Customer Receipt")

        ' A single space entered here reaches the WHERE text as ' ', because only the exact empty
        ' string is rejected.
        If RCNumber = "" Then
        Else
            SQLWhere.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            SQLWhere.Append(RCNumber.Replace("'", "''"))
            SQLWhere.Append("'")

            SQLWhereClause = SQLWhere.ToString
            RCReportNumber = RCNumber
            SQLSelectClause = IMPPrintInvoiceNumber(RCNumber)

            TimerBypass = True
            Using PrintView As New PRINT_VIEW

                PrintView.ShowDialog(Me)

            End Using

            TimerBypass = False
            RCReportNumber = ""
        End If

        SQLWhere.Remove(0, SQLWhere.Length)
        SQLWhere = Nothing

    End Sub

    ''' <summary>
    ''' Handles mnuReceiptLOWSB.Click; it is the _SB counterpart of the LO handler, with the same
    ''' data set, filter and select builder.
    ''' </summary>
    Private Sub mnuReceiptLOWSB_Click(sender As System.Object, e As System.EventArgs) Handles mnuReceiptLOWSB.Click

        ' Previews CR_XI_RECEIPT_IMPOUND_LO_SB.rpt from impound data.
        Dim SQLWhere As StringBuilder
        Dim RCNumber As String

        PrintPrev = True
        PrintDS = "IMPDS"
        ReportType = "CR_XI_RECEIPT_IMPOUND_LO_SB"
        ReportSource = "CR_XI_RECEIPT_IMPOUND_LO_SB.rpt"

        SQLWhere = New StringBuilder
        RCNumber = InputBox("Please Enter the Invoice Number", "Print Customer Receipt")

        If RCNumber = "" Then
        Else
            SQLWhere.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            SQLWhere.Append(RCNumber.Replace("'", "''"))
            SQLWhere.Append("'")

            SQLWhereClause = SQLWhere.ToString
            RCReportNumber = RCNumber
            SQLSelectClause = IMPPrintInvoiceNumber(RCNumber)

            TimerBypass = True
            Using PrintView As New PRINT_VIEW

                ' While the LO_SB preview is open, RCReportNumber still holds the entry as typed,
                ' with its quotes not doubled.
                PrintView.ShowDialog(Me)

            End Using

            TimerBypass = False
            RCReportNumber = ""

        End If

        SQLWhere.Remove(0, SQLWhere.Length)
        SQLWhere = Nothing

    End Sub

    ''' <summary>
    ''' Handles mnuReceiptSOWSB.Click; it is the _SB counterpart of the SO handler.
    ''' </summary>
    Private Sub mnuReceiptSOWSB_Click(sender As System.Object, e As System.EventArgs) Handles mnuReceiptSOWSB.Click

        ' Previews CR_XI_RECEIPT_IMPOUND_SO_SB.rpt from impound data.
        Dim SQLWhere As StringBuilder
        Dim RCNumber As String

        PrintPrev = True
        PrintDS = "IMPDS"
        ReportType = "CR_XI_RECEIPT_IMPOUND_SO_SB"
        ReportSource = "CR_XI_RECEIPT_IMPOUND_SO_SB.rpt"

        SQLWhere = New StringBuilder
        RCNumber = InputBox("Please Enter the Invoice Number", "Print Customer Receipt")

        If RCNumber = "" Then
        Else
            SQLWhere.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            SQLWhere.Append(RCNumber.Replace("'", "''"))
            SQLWhere.Append("'")

            SQLWhereClause = SQLWhere.ToString
            RCReportNumber = RCNumber
            SQLSelectClause = IMPPrintInvoiceNumber(RCNumber)

            TimerBypass = True
            Using PrintView As New PRINT_VIEW

                PrintView.ShowDialog(Me)

            End Using

            TimerBypass = False
            RCReportNumber = ""
        End If

        SQLWhere.Remove(0, SQLWhere.Length)
        SQLWhere = Nothing

    End Sub

    ''' <summary>
    ''' Handles mnuReceiptReleaseWSB.Click; it is the _SB counterpart of the Release handler.
    ''' </summary>
    Private Sub mnuReceiptReleaseWSB_Click(sender As System.Object, e As System.EventArgs) Handles mnuReceiptReleaseWSB.Click

        ' The Release command with the _SB layout previews CR_XI_RECEIPT_IMPOUND_RN_SB.rpt.
        Dim SQLWhere As StringBuilder
        Dim RCNumber As String

        PrintPrev = True
        PrintDS = "IMPDS"
        ReportType = "CR_XI_RECEIPT_IMPOUND_RN_SB"
        ReportSource = "CR_XI_RECEIPT_IMPOUND_RN_SB.rpt"

        SQLWhere = New StringBuilder
        RCNumber = InputBox("Please Enter the Invoice Number", "Print Customer Receipt")

        If RCNumber = "" Then
        Else
            SQLWhere.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            SQLWhere.Append(RCNumber.Replace("'", "''"))
            SQLWhere.Append("'")

            SQLWhereClause = SQLWhere.ToString
            RCReportNumber = RCNumber
            SQLSelectClause = IMPPrintInvoiceNumber(RCNumber)

            TimerBypass = True
            Using PrintView As New PRINT_VIEW

                PrintView.ShowDialog(Me)

            End Using

            TimerBypass = False
            RCReportNumber = ""
        End If

        SQLWhere.Remove(0, SQLWhere.Length)
        SQLWhere = Nothing

    End Sub

    ''' <summary>
    ''' Handles mnuReceiptAuctionWSB.Click; it is the _SB counterpart of the Auction handler.
    ''' </summary>
    Private Sub mnuReceiptAuctionWSB_Click(sender As System.Object, e As System.EventArgs) Handles mnuReceiptAuctionWSB.Click

        ' The Auction command with the _SB layout previews CR_XI_RECEIPT_IMPOUND_AN_SB.rpt.
        Dim SQLWhere As StringBuilder
        Dim RCNumber As String

        PrintPrev = True
        PrintDS = "IMPDS"
        ReportType = "CR_XI_RECEIPT_IMPOUND_AN_SB"
        ReportSource = "CR_XI_RECEIPT_IMPOUND_AN_SB.rpt"

        SQLWhere = New StringBuilder
        RCNumber = InputBox("Please Enter the Invoice Number", "Print Customer Receipt")

        If RCNumber = "" Then
        Else
            SQLWhere.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            SQLWhere.Append(RCNumber.Replace("'", "''"))
            SQLWhere.Append("'")

            SQLWhereClause = SQLWhere.ToString
            RCReportNumber = RCNumber
            SQLSelectClause = IMPPrintInvoiceNumber(RCNumber)

            TimerBypass = True
            Using PrintView As New PRINT_VIEW

                PrintView.ShowDialog(Me)

            End Using

            TimerBypass = False
            RCReportNumber = ""
        End If

        SQLWhere.Remove(0, SQLWhere.Length)
        SQLWhere = Nothing

    End Sub

    ''' <summary>
    ''' Handles mnuEnhancedReceiptRO.Click. The enhanced handlers differ from the standard ones only
    ''' by the 2 added to the report names.
    ''' </summary>
    Private Sub mnuEnhancedReceiptRO_Click(sender As System.Object, e As System.EventArgs) Handles mnuEnhancedReceiptRO.Click

        ' The enhanced command uses the RO2 report; the data set and filter are unchanged from the
        ' standard RO receipt.
        Dim SQLWhere As StringBuilder
        Dim RCNumber As String

        PrintPrev = True
        PrintDS = "IMPDS"
        ReportType = "CR_XI_RECEIPT_IMPOUND_RO2"
        ReportSource = "CR_XI_RECEIPT_IMPOUND_RO2.rpt"

        SQLWhere = New StringBuilder
        RCNumber = InputBox("Please Enter the Invoice Number", "Print Customer Receipt")

        If RCNumber = "" Then
        Else
            SQLWhere.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            SQLWhere.Append(RCNumber.Replace("'", "''"))
            SQLWhere.Append("'")

            SQLWhereClause = SQLWhere.ToString
            RCReportNumber = RCNumber
            ' The enhanced reports take the same select text from IMPPrintInvoiceNumber as the
            ' standard ones; only the report file changes.
            SQLSelectClause = IMPPrintInvoiceNumber(RCNumber)

            TimerBypass = True
            Using PrintView As New PRINT_VIEW

                PrintView.ShowDialog(Me)

            End Using

            TimerBypass = False
            RCReportNumber = ""
        End If

        SQLWhere.Remove(0, SQLWhere.Length)
        SQLWhere = Nothing

    End Sub

    ''' <summary>
    ''' Handles mnuEnhancedReceiptLO.Click and mirrors mnuReceiptLO_Click step for step.
    ''' </summary>
    Private Sub mnuEnhancedReceiptLO_Click(sender As System.Object, e As System.EventArgs) Handles mnuEnhancedReceiptLO.Click

        ' The enhanced command uses the LO2 report with the same impound filter.
        Dim SQLWhere As StringBuilder
        Dim RCNumber As String

        PrintPrev = True
        PrintDS = "IMPDS"
        ReportType = "CR_XI_RECEIPT_IMPOUND_LO2"
        ReportSource = "CR_XI_RECEIPT_IMPOUND_LO2.rpt"

        SQLWhere = New StringBuilder
        RCNumber = InputBox("Please Enter the Invoice Number", "Print Customer Receipt")

        If RCNumber = "" Then
        Else
            SQLWhere.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            SQLWhere.Append(RCNumber.Replace("'", "''"))
            SQLWhere.Append("'")

            SQLWhereClause = SQLWhere.ToString
            RCReportNumber = RCNumber
            SQLSelectClause = IMPPrintInvoiceNumber(RCNumber)

            TimerBypass = True
            Using PrintView As New PRINT_VIEW

                PrintView.ShowDialog(Me)

            End Using

            TimerBypass = False
            RCReportNumber = ""
        End If

        ' The builder is never reused between clicks; each click starts with a new one at the top
        ' of the method.
        SQLWhere.Remove(0, SQLWhere.Length)
        SQLWhere = Nothing

    End Sub

    ''' <summary>
    ''' Handles mnuEnhancedReceiptSRO.Click; its standard counterpart is mnuReceiptSO_Click, which
    ''' loads the SO report.
    ''' </summary>
    Private Sub mnuEnhancedReceiptSRO_Click(sender As System.Object, e As System.EventArgs) Handles mnuEnhancedReceiptSRO.Click

        ' The menu item is named SRO, but it loads the SO2 report.
        Dim SQLWhere As StringBuilder
        Dim RCNumber As String

        PrintPrev = True
        PrintDS = "IMPDS"
        ReportType = "CR_XI_RECEIPT_IMPOUND_SO2"
        ReportSource = "CR_XI_RECEIPT_IMPOUND_SO2.rpt"

        SQLWhere = New StringBuilder
        RCNumber = InputBox("Please Enter the Invoice Number", "Print Customer Receipt")

        If RCNumber = "" Then
        Else
            SQLWhere.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            SQLWhere.Append(RCNumber.Replace("'", "''"))
            SQLWhere.Append("'")

            SQLWhereClause = SQLWhere.ToString
            RCReportNumber = RCNumber
            SQLSelectClause = IMPPrintInvoiceNumber(RCNumber)

            TimerBypass = True
            Using PrintView As New PRINT_VIEW

                PrintView.ShowDialog(Me)

            End Using

            TimerBypass = False
            RCReportNumber = ""
        End If

        SQLWhere.Remove(0, SQLWhere.Length)
        SQLWhere = Nothing

    End Sub

    ''' <summary>
    ''' Handles mnuEnhancedReceiptRelease.Click; its standard counterpart is
    ''' mnuReceiptRelease_Click.
    ''' </summary>
    Private Sub mnuEnhancedReceiptRelease_Click(sender As System.Object, e As System.EventArgs) Handles mnuEnhancedReceiptRelease.Click

        ' The enhanced Release command uses the RN2 report.
        Dim SQLWhere As StringBuilder
        Dim RCNumber As String

        PrintPrev = True
        PrintDS = "IMPDS"
        ReportType = "CR_XI_RECEIPT_IMPOUND_RN2"
        ReportSource = "CR_XI_RECEIPT_IMPOUND_RN2.rpt"

        ' A fresh builder for each click means nothing from an earlier RN2 request can carry over
        ' into this WHERE text.
        SQLWhere = New StringBuilder
        RCNumber = InputBox("Please Enter the Invoice Number", "Print Customer Receipt")

        If RCNumber = "" Then
        Else
            SQLWhere.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            SQLWhere.Append(RCNumber.Replace("'", "''"))
            SQLWhere.Append("'")

            SQLWhereClause = SQLWhere.ToString
            RCReportNumber = RCNumber
            SQLSelectClause = IMPPrintInvoiceNumber(RCNumber)

            TimerBypass = True
            Using PrintView As New PRINT_VIEW

                PrintView.ShowDialog(Me)

            End Using

            TimerBypass = False
            RCReportNumber = ""
        End If

        SQLWhere.Remove(0, SQLWhere.Length)
        SQLWhere = Nothing

    End Sub

    ''' <summary>
    ''' Handles mnuEnhancedReceiptAuction.Click; its standard counterpart is
    ''' mnuReceiptAuction_Click.
    ''' </summary>
    Private Sub mnuEnhancedReceiptAuction_Click(sender As System.Object, e As System.EventArgs) Handles mnuEnhancedReceiptAuction.Click

        ' The enhanced Auction command uses the AN2 report.
        Dim SQLWhere As StringBuilder
        Dim RCNumber As String

        PrintPrev = True
        PrintDS = "IMPDS"
        ReportType = "CR_XI_RECEIPT_IMPOUND_AN2"
        ReportSource = "CR_XI_RECEIPT_IMPOUND_AN2.rpt"

        SQLWhere = New StringBuilder
        RCNumber = InputBox("Please Enter the Invoice Number", "Print Customer Receipt")

        If RCNumber = "" Then
        Else
            SQLWhere.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            SQLWhere.Append(RCNumber.Replace("'", "''"))
            SQLWhere.Append("'")

            SQLWhereClause = SQLWhere.ToString
            RCReportNumber = RCNumber
            SQLSelectClause = IMPPrintInvoiceNumber(RCNumber)

            TimerBypass = True
            Using PrintView As New PRINT_VIEW

                PrintView.ShowDialog(Me)

            End Using

            TimerBypass = False
            RCReportNumber = ""
        End If

        SQLWhere.Remove(0, SQLWhere.Length)
        SQLWhere = Nothing

    End Sub

    ''' <summary>
    ''' Handles mnuEnhancedReceiptROWSB.Click. It combines the enhanced 2 and the _SB suffix, giving
    ''' RO2_SB, and still reads impound rows, unlike the transport RO_SB handler.
    ''' </summary>
    Private Sub mnuEnhancedReceiptROWSB_Click(sender As System.Object, e As System.EventArgs) Handles mnuEnhancedReceiptROWSB.Click

        ' The enhanced command with the _SB layout uses the RO2_SB report from impound data.
        Dim SQLWhere As StringBuilder
        Dim RCNumber As String

        PrintPrev = True
        PrintDS = "IMPDS"
        ReportType = "CR_XI_RECEIPT_IMPOUND_RO2_SB"
        ReportSource = "CR_XI_RECEIPT_IMPOUND_RO2_SB.rpt"

        SQLWhere = New StringBuilder
        RCNumber = InputBox("Please Enter the Invoice Number", "Print Customer Receipt")

        If RCNumber = "" Then
        Else
            SQLWhere.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            SQLWhere.Append(RCNumber.Replace("'", "''"))
            SQLWhere.Append("'")

            SQLWhereClause = SQLWhere.ToString
            RCReportNumber = RCNumber
            SQLSelectClause = IMPPrintInvoiceNumber(RCNumber)

            TimerBypass = True
            Using PrintView As New PRINT_VIEW

                PrintView.ShowDialog(Me)

            End Using

            TimerBypass = False
            RCReportNumber = ""
        End If

        SQLWhere.Remove(0, SQLWhere.Length)
        ' The builder is dropped on both branches here, as in every handler in this region.
        SQLWhere = Nothing

    End Sub

    ''' <summary>
    ''' Handles mnuEnhancedReceiptLOWSB.Click; the last handler in the region, combining the
    ''' enhanced and _SB variants of the LO report.
    ''' </summary>
    Private Sub mnuEnhancedReceiptLOWSB_Click(sender As System.Object, e As System.EventArgs) Handles mnuEnhancedReceiptLOWSB.Click

        ' The enhanced command with the _SB layout uses the LO2_SB report from impound data.
        Dim SQLWhere As StringBuilder
        Dim RCNumber As String

        PrintPrev = True
        PrintDS = "IMPDS"
        ReportType = "CR_XI_RECEIPT_IMPOUND_LO2_SB"
        ReportSource = "CR_XI_RECEIPT_IMPOUND_LO2_SB.rpt"

        SQLWhere = New StringBuilder
        RCNumber = InputBox("Please Enter the Invoice Number", "Print Customer Receipt")

        If RCNumber = "" Then
        Else
            SQLWhere.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            SQLWhere.Append(RCNumber.Replace("'", "''"))
            SQLWhere.Append("'")

            SQLWhereClause = SQLWhere.ToString
            RCReportNumber = RCNumber
            SQLSelectClause = IMPPrintInvoiceNumber(RCNumber)

            TimerBypass = True
            Using PrintView As New PRINT_VIEW

                PrintView.ShowDialog(Me)

            End Using

            ' As in each handler here, after a normal close the method leaves TimerBypass False
            ' and RCReportNumber empty.
            TimerBypass = False
            RCReportNumber = ""
        End If

        SQLWhere.Remove(0, SQLWhere.Length)
        SQLWhere = Nothing

    End Sub

#End Region

End Class
