' Handles the impound screen's print button by matching the text in IMPcboPrint to one report. For
' that report it fills shared print fields (PrintDS, ReportType, ReportSource, SQLWhereClause,
' SQLSelectClause, RCReportNumber) and opens a modal PRINT_VIEW. PRINT_VIEW is built with no
' arguments, so those fields are the only way this handler passes anything to it, and they must be
' set before ShowDialog. Each report case reads the invoice number from IMPlblInvoiceNumberData,
' escapes it into a filter on tbl_IMPOUNDS.INVOICE_NUMBER, and skips the dialog when the label is
' empty. Several notice cases then call an update routine. The lien sale packet case prints
' nothing directly: it queues rows in DS_tbl_PRINT_MGR1, saves them, and sets flags that ask for
' the print manager. Progress text is collected with AppendSB and written out by LogGSB.
Imports System.Data.OleDb
Imports System.Text

Partial Public Class MainWindow
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' One Select Case branch runs per click, chosen by IMPcboPrint.Text. The Case strings must
    ''' equal the combo's text as compared by Select Case. Any text that matches none of them falls
    ''' to the empty Case Else, so nothing prints, but the builder cleanup and the final LogGSB at
    ''' the bottom still run.
    ''' </summary>
    Private Sub IMPbtnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IMPbtnPrint.Click
        ' A new empty builder is made on each click, and only one Case body runs. So each Insert
        ' at position 0 below always lands on an empty builder, and no earlier filter text can
        ' leak into this one.
        Dim sbIMP As New System.Text.StringBuilder
        Select Case IMPcboPrint.Text
            ' Auction sale receipt. This case and the twenty-five invoice and receipt cases after
            ' it share one sequence: log, set SplashProgress and PrintPrev, name the data set and
            ' report file, build the invoice filter, show PRINT_VIEW modally, then clear the
            ' per-print fields. Only the log wording and the report name change between them.
            Case "Print Auction Sale Receipt"
                ' The invoice number is logged straight from the label, before the empty check, so
                ' an empty label still writes a log line with no number after the colon.
                Call AppendSB("Print Invoice to Registered Owner...")
                Call AppendSB("Invoice Number: " & IMPlblInvoiceNumberData.Text)
                ' Every invoice and receipt case sets SplashProgress to the fixed value 66. The
                ' AVR and notice cases further down leave it alone, and only the lien packet case
                ' also sets SplashProgressMax, to 100.
                SplashProgress = 66
                ' Every report case in this handler sets PrintPrev to True, and none sets it
                ' False. A value left by other code is therefore overwritten on each report print.
                PrintPrev = True
                ' All report cases name the same data set key, IMPDS. What tells the prints apart
                ' is the report file and the filter.
                PrintDS = "IMPDS"
                ' ReportType holds the report name without extension, and ReportSource holds the
                ' same name with .rpt added. When adding or renaming a case, keep the two in step.
                ReportType = "CR_XI_RECEIPT_AUCTION_SALE"
                ReportSource = "CR_XI_RECEIPT_AUCTION_SALE.rpt"
                ' The label is read once into a local so that the escaped filter, RCReportNumber
                ' and the select clause all see the same value, even if the label changes while
                ' the dialog is open.
                Dim InvoiceNumber As String = IMPlblInvoiceNumberData.Text
                ' An empty invoice number means no impound record is loaded. The GoTo jumps to the
                ' label at the end of this Case body, so no filter is built, no shared field is
                ' touched and no dialog opens. No message is shown, so the click only produces log
                ' lines.
                If InvoiceNumber = "" Then
                    GoTo Skip1
                End If
                ' On the empty builder this Insert acts the same as Append. The clause starts with
                ' a space so it can be joined directly after other SQL text without a separator.
                sbIMP.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
                ' Single quotes are doubled so the value stays inside the quoted SQL literal. For
                ' example, invoice 12'3 becomes the clause " WHERE tbl_IMPOUNDS.INVOICE_NUMBER =
                ' '12''3'", and an invoice with no quote passes through unchanged.
                sbIMP.Append(InvoiceNumber.Replace("'", "''"))
                sbIMP.Append("'")
                ' The finished clause is kept in a shared field and not passed to the dialog. It
                ' stays set after the dialog closes, unlike RCReportNumber, which is cleared.
                SQLWhereClause = sbIMP.ToString
                ' RCReportNumber carries the raw, unescaped invoice number only while the dialog
                ' is open. It is reset to an empty string right after, so a later print does not
                ' pick up this number.
                RCReportNumber = InvoiceNumber
                ' IMPPrintInvoiceNumber gets the raw invoice number, not the escaped one, and its
                ' return value becomes SQLSelectClause. The WHERE text above is built separately,
                ' so the two pieces come from different places.
                SQLSelectClause = IMPPrintInvoiceNumber(InvoiceNumber)
                ' TimerBypass is True only for the lifetime of the modal PRINT_VIEW. It is set
                ' just before the form is created and cleared as soon as ShowDialog returns.
                TimerBypass = True
                ' ShowDialog(Me) blocks this handler until the report window closes and makes the
                ' main window its owner. The Using block disposes the window as soon as it
                ' returns.
                Using NewIMPinvReport As New PRINT_VIEW
                    NewIMPinvReport.ShowDialog(Me)
                End Using
                TimerBypass = False
                RCReportNumber = ""
' The jump target for the empty-invoice path. It sits at the end of the Case body, so both paths
' leave the Select here.
Skip1:
            ' Invoice to the registered owner, using report CR_XI_BILLING_IMPOUND_RO2. The five
            ' cases with the 2 suffix (RO, LO, Release, Auction, Customer) differ only in their
            ' log text and report file.
            Case "Print Invoice (RO)"
                Call AppendSB("Print Invoice to Registered Owner...")
                Call AppendSB("Invoice Number: " & IMPlblInvoiceNumberData.Text)
                SplashProgress = 66
                PrintPrev = True
                PrintDS = "IMPDS"
                ReportType = "CR_XI_BILLING_IMPOUND_RO2"
                ReportSource = "CR_XI_BILLING_IMPOUND_RO2.rpt"
                Dim InvoiceNumber As String = IMPlblInvoiceNumberData.Text
                ' The same empty-invoice guard as above. Each case has its own numbered label,
                ' because a label name can appear only once in a method.
                If InvoiceNumber = "" Then
                    GoTo Skip2
                End If
                sbIMP.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
                sbIMP.Append(InvoiceNumber.Replace("'", "''"))
                sbIMP.Append("'")
                SQLWhereClause = sbIMP.ToString
                RCReportNumber = InvoiceNumber
                SQLSelectClause = IMPPrintInvoiceNumber(InvoiceNumber)
                TimerBypass = True
                Using NewIMPinvReport As New PRINT_VIEW
                    NewIMPinvReport.ShowDialog(Me)
                End Using
                TimerBypass = False
                RCReportNumber = ""
Skip2:
            ' Legal owner variant of the invoice, using report CR_XI_BILLING_IMPOUND_LO2.
            Case "Print Invoice (LO)"
                Call AppendSB("Print Invoice to Legal Owner...")
                Call AppendSB("Invoice Number: " & IMPlblInvoiceNumberData.Text)
                SplashProgress = 66
                PrintPrev = True
                PrintDS = "IMPDS"
                ReportType = "CR_XI_BILLING_IMPOUND_LO2"
                ReportSource = "CR_XI_BILLING_IMPOUND_LO2.rpt"
                Dim InvoiceNumber As String = IMPlblInvoiceNumberData.Text
                If InvoiceNumber = "" Then
                    GoTo Skip3
                End If
                sbIMP.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
                sbIMP.Append(InvoiceNumber.Replace("'", "''"))
                sbIMP.Append("'")
                SQLWhereClause = sbIMP.ToString
                RCReportNumber = InvoiceNumber
                SQLSelectClause = IMPPrintInvoiceNumber(InvoiceNumber)
                TimerBypass = True
                Using NewIMPinvReport As New PRINT_VIEW
                    NewIMPinvReport.ShowDialog(Me)
                End Using
                TimerBypass = False
                RCReportNumber = ""
Skip3:
            ' Release name variant of the invoice, using report CR_XI_BILLING_IMPOUND_RN2.
            Case "Print Invoice (Release)"
                Call AppendSB("Print Invoice to Release Name...")
                Call AppendSB("Invoice Number: " & IMPlblInvoiceNumberData.Text)
                SplashProgress = 66
                PrintPrev = True
                PrintDS = "IMPDS"
                ReportType = "CR_XI_BILLING_IMPOUND_RN2"
                ReportSource = "CR_XI_BILLING_IMPOUND_RN2.rpt"
                Dim InvoiceNumber As String = IMPlblInvoiceNumberData.Text
                If InvoiceNumber = "" Then
                    GoTo Skip4
                End If
                sbIMP.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
                sbIMP.Append(InvoiceNumber.Replace("'", "''"))
                sbIMP.Append("'")
                SQLWhereClause = sbIMP.ToString
                RCReportNumber = InvoiceNumber
                SQLSelectClause = IMPPrintInvoiceNumber(InvoiceNumber)
                TimerBypass = True
                Using NewIMPinvReport As New PRINT_VIEW
                    NewIMPinvReport.ShowDialog(Me)
                End Using
                TimerBypass = False
                RCReportNumber = ""
Skip4:
            ' Auction name variant of the invoice, using report CR_XI_BILLING_IMPOUND_AN2.
            Case "Print Invoice (Auction)"
                Call AppendSB("Print Invoice to Auction Name...")
                Call AppendSB("Invoice Number: " & IMPlblInvoiceNumberData.Text)
                SplashProgress = 66
                PrintPrev = True
                PrintDS = "IMPDS"
                ReportType = "CR_XI_BILLING_IMPOUND_AN2"
                ReportSource = "CR_XI_BILLING_IMPOUND_AN2.rpt"
                Dim InvoiceNumber As String = IMPlblInvoiceNumberData.Text
                If InvoiceNumber = "" Then
                    GoTo Skip5
                End If
                sbIMP.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
                sbIMP.Append(InvoiceNumber.Replace("'", "''"))
                sbIMP.Append("'")
                SQLWhereClause = sbIMP.ToString
                RCReportNumber = InvoiceNumber
                SQLSelectClause = IMPPrintInvoiceNumber(InvoiceNumber)
                TimerBypass = True
                Using NewIMPinvReport As New PRINT_VIEW
                    NewIMPinvReport.ShowDialog(Me)
                End Using
                TimerBypass = False
                RCReportNumber = ""
Skip5:
            ' Billing name variant of the invoice. The combo text says Customer, while the log
            ' line and report name say Billing.
            Case "Print Invoice (Customer)"
                Call AppendSB("Print Invoice to Billing Name...")
                Call AppendSB("Invoice Number: " & IMPlblInvoiceNumberData.Text)
                SplashProgress = 66
                PrintPrev = True
                PrintDS = "IMPDS"
                ReportType = "CR_XI_BILLING_IMPOUND_BILLING2"
                ReportSource = "CR_XI_BILLING_IMPOUND_BILLING2.rpt"
                Dim InvoiceNumber As String = IMPlblInvoiceNumberData.Text
                If InvoiceNumber = "" Then
                    GoTo Skip6
                End If
                sbIMP.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
                sbIMP.Append(InvoiceNumber.Replace("'", "''"))
                sbIMP.Append("'")
                SQLWhereClause = sbIMP.ToString
                RCReportNumber = InvoiceNumber
                SQLSelectClause = IMPPrintInvoiceNumber(InvoiceNumber)
                TimerBypass = True
                Using NewIMPinvReport As New PRINT_VIEW
                    NewIMPinvReport.ShowDialog(Me)
                End Using
                TimerBypass = False
                RCReportNumber = ""
Skip6:
            ' Second family of invoices, whose report names end in _SB. Apart from the report
            ' file, each step matches the plain invoice case for the same receiver.
            Case "Print Invoice w/ SB (RO)"
                Call AppendSB("Print Invoice to Registered Owner...")
                Call AppendSB("Invoice Number: " & IMPlblInvoiceNumberData.Text)
                SplashProgress = 66
                PrintPrev = True
                PrintDS = "IMPDS"
                ReportType = "CR_XI_BILLING_IMPOUND_RO_SB"
                ReportSource = "CR_XI_BILLING_IMPOUND_RO_SB.rpt"
                Dim InvoiceNumber As String = IMPlblInvoiceNumberData.Text
                If InvoiceNumber = "" Then
                    GoTo Skip7
                End If
                sbIMP.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
                sbIMP.Append(InvoiceNumber.Replace("'", "''"))
                sbIMP.Append("'")
                SQLWhereClause = sbIMP.ToString
                RCReportNumber = InvoiceNumber
                SQLSelectClause = IMPPrintInvoiceNumber(InvoiceNumber)
                TimerBypass = True
                Using NewIMPinvReport As New PRINT_VIEW
                    NewIMPinvReport.ShowDialog(Me)
                End Using
                TimerBypass = False
                RCReportNumber = ""
Skip7:
            ' _SB invoice for the legal owner.
            Case "Print Invoice w/ SB (LO)"
                Call AppendSB("Print Invoice to Legal Owner...")
                Call AppendSB("Invoice Number: " & IMPlblInvoiceNumberData.Text)
                SplashProgress = 66
                PrintPrev = True
                PrintDS = "IMPDS"
                ReportType = "CR_XI_BILLING_IMPOUND_LO_SB"
                ReportSource = "CR_XI_BILLING_IMPOUND_LO_SB.rpt"
                Dim InvoiceNumber As String = IMPlblInvoiceNumberData.Text
                If InvoiceNumber = "" Then
                    GoTo Skip8
                End If
                sbIMP.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
                sbIMP.Append(InvoiceNumber.Replace("'", "''"))
                sbIMP.Append("'")
                SQLWhereClause = sbIMP.ToString
                RCReportNumber = InvoiceNumber
                SQLSelectClause = IMPPrintInvoiceNumber(InvoiceNumber)
                TimerBypass = True
                Using NewIMPinvReport As New PRINT_VIEW
                    NewIMPinvReport.ShowDialog(Me)
                End Using
                TimerBypass = False
                RCReportNumber = ""
Skip8:
            ' _SB invoice for the release name.
            Case "Print Invoice w/ SB (Release)"
                Call AppendSB("Print Invoice to Release Name...")
                Call AppendSB("Invoice Number: " & IMPlblInvoiceNumberData.Text)
                SplashProgress = 66
                PrintPrev = True
                PrintDS = "IMPDS"
                ReportType = "CR_XI_BILLING_IMPOUND_RN_SB"
                ReportSource = "CR_XI_BILLING_IMPOUND_RN_SB.rpt"
                Dim InvoiceNumber As String = IMPlblInvoiceNumberData.Text
                If InvoiceNumber = "" Then
                    GoTo Skip9
                End If
                sbIMP.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
                sbIMP.Append(InvoiceNumber.Replace("'", "''"))
                sbIMP.Append("'")
                SQLWhereClause = sbIMP.ToString
                RCReportNumber = InvoiceNumber
                SQLSelectClause = IMPPrintInvoiceNumber(InvoiceNumber)
                TimerBypass = True
                Using NewIMPinvReport As New PRINT_VIEW
                    NewIMPinvReport.ShowDialog(Me)
                End Using
                TimerBypass = False
                RCReportNumber = ""
Skip9:
            ' _SB invoice for the auction name.
            Case "Print Invoice w/ SB (Auction)"
                Call AppendSB("Print Invoice to Auction Name...")
                Call AppendSB("Invoice Number: " & IMPlblInvoiceNumberData.Text)
                SplashProgress = 66
                PrintPrev = True
                PrintDS = "IMPDS"
                ReportType = "CR_XI_BILLING_IMPOUND_AN_SB"
                ReportSource = "CR_XI_BILLING_IMPOUND_AN_SB.rpt"
                Dim InvoiceNumber As String = IMPlblInvoiceNumberData.Text
                If InvoiceNumber = "" Then
                    GoTo Skip10
                End If
                sbIMP.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
                sbIMP.Append(InvoiceNumber.Replace("'", "''"))
                sbIMP.Append("'")
                SQLWhereClause = sbIMP.ToString
                RCReportNumber = InvoiceNumber
                SQLSelectClause = IMPPrintInvoiceNumber(InvoiceNumber)
                TimerBypass = True
                Using NewIMPinvReport As New PRINT_VIEW
                    NewIMPinvReport.ShowDialog(Me)
                End Using
                TimerBypass = False
                RCReportNumber = ""
Skip10:
            ' _SB invoice for the billing name, chosen from the combo as Customer.
            Case "Print Invoice w/ SB (Customer)"
                Call AppendSB("Print Invoice to Billing Name...")
                Call AppendSB("Invoice Number: " & IMPlblInvoiceNumberData.Text)
                SplashProgress = 66
                PrintPrev = True
                PrintDS = "IMPDS"
                ReportType = "CR_XI_BILLING_IMPOUND_BILLING_SB"
                ReportSource = "CR_XI_BILLING_IMPOUND_BILLING_SB.rpt"
                Dim InvoiceNumber As String = IMPlblInvoiceNumberData.Text
                If InvoiceNumber = "" Then
                    GoTo Skip11
                End If
                sbIMP.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
                sbIMP.Append(InvoiceNumber.Replace("'", "''"))
                sbIMP.Append("'")
                SQLWhereClause = sbIMP.ToString
                RCReportNumber = InvoiceNumber
                SQLSelectClause = IMPPrintInvoiceNumber(InvoiceNumber)
                TimerBypass = True
                Using NewIMPinvReport As New PRINT_VIEW
                    NewIMPinvReport.ShowDialog(Me)
                End Using
                TimerBypass = False
                RCReportNumber = ""
Skip11:
            ' Mail invoice family. It uses the report names with no suffix
            ' (CR_XI_BILLING_IMPOUND_RO and the like), and its log text ends in "- Mail".
            Case "Print Invoice - Mail (RO)"
                Call AppendSB("Print Invoice to Registered Owner - Mail...")
                Call AppendSB("Invoice Number: " & IMPlblInvoiceNumberData.Text)
                SplashProgress = 66
                PrintPrev = True
                PrintDS = "IMPDS"
                ReportType = "CR_XI_BILLING_IMPOUND_RO"
                ReportSource = "CR_XI_BILLING_IMPOUND_RO.rpt"
                Dim InvoiceNumber As String = IMPlblInvoiceNumberData.Text
                If InvoiceNumber = "" Then
                    GoTo Skip12
                End If
                sbIMP.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
                sbIMP.Append(InvoiceNumber.Replace("'", "''"))
                sbIMP.Append("'")
                SQLWhereClause = sbIMP.ToString
                RCReportNumber = InvoiceNumber
                SQLSelectClause = IMPPrintInvoiceNumber(InvoiceNumber)
                TimerBypass = True
                Using NewIMPinvReport As New PRINT_VIEW
                    NewIMPinvReport.ShowDialog(Me)
                End Using
                TimerBypass = False
                RCReportNumber = ""
Skip12:
            ' Mail invoice for the legal owner.
            Case "Print Invoice - Mail (LO)"
                Call AppendSB("Print Invoice to Legal Owner - Mail...")
                Call AppendSB("Invoice Number: " & IMPlblInvoiceNumberData.Text)
                SplashProgress = 66
                PrintPrev = True
                PrintDS = "IMPDS"
                ReportType = "CR_XI_BILLING_IMPOUND_LO"
                ReportSource = "CR_XI_BILLING_IMPOUND_LO.rpt"
                Dim InvoiceNumber As String = IMPlblInvoiceNumberData.Text
                If InvoiceNumber = "" Then
                    GoTo Skip13
                End If
                sbIMP.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
                sbIMP.Append(InvoiceNumber.Replace("'", "''"))
                sbIMP.Append("'")
                SQLWhereClause = sbIMP.ToString
                RCReportNumber = InvoiceNumber
                SQLSelectClause = IMPPrintInvoiceNumber(InvoiceNumber)
                TimerBypass = True
                Using NewIMPinvReport As New PRINT_VIEW
                    NewIMPinvReport.ShowDialog(Me)
                End Using
                TimerBypass = False
                RCReportNumber = ""
Skip13:
            ' Mail invoice for the release name.
            Case "Print Invoice - Mail (Release)"
                Call AppendSB("Print Invoice to Release Name - Mail...")
                Call AppendSB("Invoice Number: " & IMPlblInvoiceNumberData.Text)
                SplashProgress = 66
                PrintPrev = True
                PrintDS = "IMPDS"
                ReportType = "CR_XI_BILLING_IMPOUND_RN"
                ReportSource = "CR_XI_BILLING_IMPOUND_RN.rpt"
                Dim InvoiceNumber As String = IMPlblInvoiceNumberData.Text
                If InvoiceNumber = "" Then
                    GoTo Skip14
                End If
                sbIMP.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
                sbIMP.Append(InvoiceNumber.Replace("'", "''"))
                sbIMP.Append("'")
                SQLWhereClause = sbIMP.ToString
                RCReportNumber = InvoiceNumber
                SQLSelectClause = IMPPrintInvoiceNumber(InvoiceNumber)
                TimerBypass = True
                Using NewIMPinvReport As New PRINT_VIEW
                    NewIMPinvReport.ShowDialog(Me)
                End Using
                TimerBypass = False
                RCReportNumber = ""
Skip14:
            ' Mail invoice for the auction name.
            Case "Print Invoice - Mail (Auction)"
                Call AppendSB("Print Invoice to Auction Name - Mail...")
                Call AppendSB("Invoice Number: " & IMPlblInvoiceNumberData.Text)
                SplashProgress = 66
                PrintPrev = True
                PrintDS = "IMPDS"
                ReportType = "CR_XI_BILLING_IMPOUND_AN"
                ReportSource = "CR_XI_BILLING_IMPOUND_AN.rpt"
                Dim InvoiceNumber As String = IMPlblInvoiceNumberData.Text
                If InvoiceNumber = "" Then
                    GoTo Skip15
                End If
                sbIMP.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
                sbIMP.Append(InvoiceNumber.Replace("'", "''"))
                sbIMP.Append("'")
                SQLWhereClause = sbIMP.ToString
                RCReportNumber = InvoiceNumber
                SQLSelectClause = IMPPrintInvoiceNumber(InvoiceNumber)
                TimerBypass = True
                Using NewIMPinvReport As New PRINT_VIEW
                    NewIMPinvReport.ShowDialog(Me)
                End Using
                TimerBypass = False
                RCReportNumber = ""
Skip15:
            ' Mail invoice for the billing name.
            Case "Print Invoice - Mail (Customer)"
                Call AppendSB("Print Invoice to Billing Name - Mail...")
                Call AppendSB("Invoice Number: " & IMPlblInvoiceNumberData.Text)
                SplashProgress = 66
                PrintPrev = True
                PrintDS = "IMPDS"
                ReportType = "CR_XI_BILLING_IMPOUND_BILLING"
                ReportSource = "CR_XI_BILLING_IMPOUND_BILLING.rpt"
                Dim InvoiceNumber As String = IMPlblInvoiceNumberData.Text
                If InvoiceNumber = "" Then
                    GoTo Skip16
                End If
                sbIMP.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
                sbIMP.Append(InvoiceNumber.Replace("'", "''"))
                sbIMP.Append("'")
                SQLWhereClause = sbIMP.ToString
                RCReportNumber = InvoiceNumber
                SQLSelectClause = IMPPrintInvoiceNumber(InvoiceNumber)
                TimerBypass = True
                Using NewIMPinvReport As New PRINT_VIEW
                    NewIMPinvReport.ShowDialog(Me)
                End Using
                TimerBypass = False
                RCReportNumber = ""
Skip16:
            ' Standard receipt family. It uses CR_XI_RECEIPT_IMPOUND_*_SB reports and the same
            ' invoice-number filter as the invoices.
            Case "Print Std Receipt (RO)"
                Call AppendSB("Print Receipt to Registered Owner...")
                Call AppendSB("Invoice Number: " & IMPlblInvoiceNumberData.Text)
                SplashProgress = 66
                PrintPrev = True
                PrintDS = "IMPDS"
                ReportType = "CR_XI_RECEIPT_IMPOUND_RO_SB"
                ReportSource = "CR_XI_RECEIPT_IMPOUND_RO_SB.rpt"
                Dim InvoiceNumber As String = IMPlblInvoiceNumberData.Text
                If InvoiceNumber = "" Then
                    GoTo Skip17
                End If
                sbIMP.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
                sbIMP.Append(InvoiceNumber.Replace("'", "''"))
                sbIMP.Append("'")
                SQLWhereClause = sbIMP.ToString
                RCReportNumber = InvoiceNumber
                SQLSelectClause = IMPPrintInvoiceNumber(InvoiceNumber)
                TimerBypass = True
                Using NewIMPinvReport As New PRINT_VIEW
                    NewIMPinvReport.ShowDialog(Me)
                End Using
                TimerBypass = False
                RCReportNumber = ""
Skip17:
            ' Standard receipt for the legal owner.
            Case "Print Std Receipt (LO)"
                Call AppendSB("Print Receipt to Legal Owner...")
                Call AppendSB("Invoice Number: " & IMPlblInvoiceNumberData.Text)
                SplashProgress = 66
                PrintPrev = True
                PrintDS = "IMPDS"
                ReportType = "CR_XI_RECEIPT_IMPOUND_LO_SB"
                ReportSource = "CR_XI_RECEIPT_IMPOUND_LO_SB.rpt"
                Dim InvoiceNumber As String = IMPlblInvoiceNumberData.Text
                If InvoiceNumber = "" Then
                    GoTo Skip18
                End If
                sbIMP.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
                sbIMP.Append(InvoiceNumber.Replace("'", "''"))
                sbIMP.Append("'")
                SQLWhereClause = sbIMP.ToString
                RCReportNumber = InvoiceNumber
                SQLSelectClause = IMPPrintInvoiceNumber(InvoiceNumber)
                TimerBypass = True
                Using NewIMPinvReport As New PRINT_VIEW
                    NewIMPinvReport.ShowDialog(Me)
                End Using
                TimerBypass = False
                RCReportNumber = ""
Skip18:
            ' Standard receipt for the release name.
            Case "Print Std Receipt (Release)"
                Call AppendSB("Print Receipt to Release Name...")
                Call AppendSB("Invoice Number: " & IMPlblInvoiceNumberData.Text)
                SplashProgress = 66
                PrintPrev = True
                PrintDS = "IMPDS"
                ReportType = "CR_XI_RECEIPT_IMPOUND_RN_SB"
                ReportSource = "CR_XI_RECEIPT_IMPOUND_RN_SB.rpt"
                Dim InvoiceNumber As String = IMPlblInvoiceNumberData.Text
                If InvoiceNumber = "" Then
                    GoTo Skip19
                End If
                sbIMP.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
                sbIMP.Append(InvoiceNumber.Replace("'", "''"))
                sbIMP.Append("'")
                SQLWhereClause = sbIMP.ToString
                RCReportNumber = InvoiceNumber
                SQLSelectClause = IMPPrintInvoiceNumber(InvoiceNumber)
                TimerBypass = True
                Using NewIMPinvReport As New PRINT_VIEW
                    NewIMPinvReport.ShowDialog(Me)
                End Using
                TimerBypass = False
                RCReportNumber = ""
Skip19:
            ' Standard receipt for the auction name.
            Case "Print Std Receipt (Auction)"
                Call AppendSB("Print Receipt to Auction Name...")
                Call AppendSB("Invoice Number: " & IMPlblInvoiceNumberData.Text)
                SplashProgress = 66
                PrintPrev = True
                PrintDS = "IMPDS"
                ReportType = "CR_XI_RECEIPT_IMPOUND_AN_SB"
                ReportSource = "CR_XI_RECEIPT_IMPOUND_AN_SB.rpt"
                Dim InvoiceNumber As String = IMPlblInvoiceNumberData.Text
                If InvoiceNumber = "" Then
                    GoTo Skip20
                End If
                sbIMP.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
                sbIMP.Append(InvoiceNumber.Replace("'", "''"))
                sbIMP.Append("'")
                SQLWhereClause = sbIMP.ToString
                RCReportNumber = InvoiceNumber
                SQLSelectClause = IMPPrintInvoiceNumber(InvoiceNumber)
                TimerBypass = True
                Using NewIMPinvReport As New PRINT_VIEW
                    NewIMPinvReport.ShowDialog(Me)
                End Using
                TimerBypass = False
                RCReportNumber = ""
Skip20:
            ' Standard receipt for the billing name.
            Case "Print Std Receipt (Customer)"
                Call AppendSB("Print Receipt to Billing Name...")
                Call AppendSB("Invoice Number: " & IMPlblInvoiceNumberData.Text)
                SplashProgress = 66
                PrintPrev = True
                PrintDS = "IMPDS"
                ReportType = "CR_XI_RECEIPT_IMPOUND_BILLING_SB"
                ReportSource = "CR_XI_RECEIPT_IMPOUND_BILLING_SB.rpt"
                Dim InvoiceNumber As String = IMPlblInvoiceNumberData.Text
                If InvoiceNumber = "" Then
                    GoTo Skip21
                End If
                sbIMP.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
                sbIMP.Append(InvoiceNumber.Replace("'", "''"))
                sbIMP.Append("'")
                SQLWhereClause = sbIMP.ToString
                RCReportNumber = InvoiceNumber
                SQLSelectClause = IMPPrintInvoiceNumber(InvoiceNumber)
                TimerBypass = True
                Using NewIMPinvReport As New PRINT_VIEW
                    NewIMPinvReport.ShowDialog(Me)
                End Using
                TimerBypass = False
                RCReportNumber = ""
Skip21:
            ' Detailed receipt family. Its report names add a 2 before _SB, so "Detailed" and
            ' "Std" for the same receiver differ only by that file.
            Case "Print Detailed Receipt (RO)"
                Call AppendSB("Print Receipt to Registered Owner...")
                Call AppendSB("Invoice Number: " & IMPlblInvoiceNumberData.Text)
                SplashProgress = 66
                PrintPrev = True
                PrintDS = "IMPDS"
                ReportType = "CR_XI_RECEIPT_IMPOUND_RO2_SB"
                ReportSource = "CR_XI_RECEIPT_IMPOUND_RO2_SB.rpt"
                Dim InvoiceNumber As String = IMPlblInvoiceNumberData.Text
                If InvoiceNumber = "" Then
                    GoTo Skip22
                End If
                sbIMP.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
                sbIMP.Append(InvoiceNumber.Replace("'", "''"))
                sbIMP.Append("'")
                SQLWhereClause = sbIMP.ToString
                RCReportNumber = InvoiceNumber
                SQLSelectClause = IMPPrintInvoiceNumber(InvoiceNumber)
                TimerBypass = True
                Using NewIMPinvReport As New PRINT_VIEW
                    NewIMPinvReport.ShowDialog(Me)
                End Using
                TimerBypass = False
                RCReportNumber = ""
Skip22:
            ' Detailed receipt for the legal owner.
            Case "Print Detailed Receipt (LO)"
                Call AppendSB("Print Receipt to Legal Owner...")
                Call AppendSB("Invoice Number: " & IMPlblInvoiceNumberData.Text)
                SplashProgress = 66
                PrintPrev = True
                PrintDS = "IMPDS"
                ReportType = "CR_XI_RECEIPT_IMPOUND_LO2_SB"
                ReportSource = "CR_XI_RECEIPT_IMPOUND_LO2_SB.rpt"
                Dim InvoiceNumber As String = IMPlblInvoiceNumberData.Text
                If InvoiceNumber = "" Then
                    GoTo Skip23
                End If
                sbIMP.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
                sbIMP.Append(InvoiceNumber.Replace("'", "''"))
                sbIMP.Append("'")
                SQLWhereClause = sbIMP.ToString
                RCReportNumber = InvoiceNumber
                SQLSelectClause = IMPPrintInvoiceNumber(InvoiceNumber)
                TimerBypass = True
                Using NewIMPinvReport As New PRINT_VIEW
                    NewIMPinvReport.ShowDialog(Me)
                End Using
                TimerBypass = False
                RCReportNumber = ""
Skip23:
            ' Detailed receipt for the release name.
            Case "Print Detailed Receipt (Release)"
                Call AppendSB("Print Receipt to Release Name...")
                Call AppendSB("Invoice Number: " & IMPlblInvoiceNumberData.Text)
                SplashProgress = 66
                PrintPrev = True
                PrintDS = "IMPDS"
                ReportType = "CR_XI_RECEIPT_IMPOUND_RN2_SB"
                ReportSource = "CR_XI_RECEIPT_IMPOUND_RN2_SB.rpt"
                Dim InvoiceNumber As String = IMPlblInvoiceNumberData.Text
                If InvoiceNumber = "" Then
                    GoTo Skip24
                End If
                sbIMP.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
                sbIMP.Append(InvoiceNumber.Replace("'", "''"))
                sbIMP.Append("'")
                SQLWhereClause = sbIMP.ToString
                RCReportNumber = InvoiceNumber
                SQLSelectClause = IMPPrintInvoiceNumber(InvoiceNumber)
                TimerBypass = True
                Using NewIMPinvReport As New PRINT_VIEW
                    NewIMPinvReport.ShowDialog(Me)
                End Using
                TimerBypass = False
                RCReportNumber = ""
Skip24:
            ' Detailed receipt for the auction name.
            Case "Print Detailed Receipt (Auction)"
                Call AppendSB("Print Receipt to Auction Name...")
                Call AppendSB("Invoice Number: " & IMPlblInvoiceNumberData.Text)
                SplashProgress = 66
                PrintPrev = True
                PrintDS = "IMPDS"
                ReportType = "CR_XI_RECEIPT_IMPOUND_AN2_SB"
                ReportSource = "CR_XI_RECEIPT_IMPOUND_AN2_SB.rpt"
                Dim InvoiceNumber As String = IMPlblInvoiceNumberData.Text
                If InvoiceNumber = "" Then
                    GoTo Skip25
                End If
                sbIMP.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
                sbIMP.Append(InvoiceNumber.Replace("'", "''"))
                sbIMP.Append("'")
                SQLWhereClause = sbIMP.ToString
                RCReportNumber = InvoiceNumber
                SQLSelectClause = IMPPrintInvoiceNumber(InvoiceNumber)
                TimerBypass = True
                Using NewIMPinvReport As New PRINT_VIEW
                    NewIMPinvReport.ShowDialog(Me)
                End Using
                TimerBypass = False
                RCReportNumber = ""
Skip25:
            ' Detailed receipt for the billing name, whose report name is
            ' CR_XI_RECEIPT_IMPOUND_BILLING2_SB.
            Case "Print Detailed Receipt (Customer)"
                Call AppendSB("Print Receipt to Billing Name...")
                Call AppendSB("Invoice Number: " & IMPlblInvoiceNumberData.Text)
                SplashProgress = 66
                PrintPrev = True
                PrintDS = "IMPDS"
                ReportType = "CR_XI_RECEIPT_IMPOUND_BILLING2_SB"
                ReportSource = "CR_XI_RECEIPT_IMPOUND_BILLING2_SB.rpt"
                Dim InvoiceNumber As String = IMPlblInvoiceNumberData.Text
                If InvoiceNumber = "" Then
                    GoTo Skip26
                End If
                sbIMP.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
                sbIMP.Append(InvoiceNumber.Replace("'", "''"))
                sbIMP.Append("'")
                SQLWhereClause = sbIMP.ToString
                RCReportNumber = InvoiceNumber
                SQLSelectClause = IMPPrintInvoiceNumber(InvoiceNumber)
                TimerBypass = True
                Using NewIMPinvReport As New PRINT_VIEW
                    NewIMPinvReport.ShowDialog(Me)
                End Using
                TimerBypass = False
                RCReportNumber = ""
Skip26:
            ' AVR print. From here on, the notice cases set PrintCount to 1 and IMPSQLCriteria,
            ' and do not set SplashProgress. Otherwise they build the filter and show PRINT_VIEW
            ' in the same way as the invoice cases.
            Case "AVR"
                Call AppendSB("Click AVR Quick Print")
                PrintPrev = True
                ' PrintCount is set to 1 in every notice case and in VEHICLE BID. The invoice and
                ' receipt cases above leave it unchanged.
                PrintCount = 1
                PrintDS = "IMPDS"
                ReportType = "CR_WA_AVR"
                ' IMPSQLCriteria gets the unescaped label text before the empty check. So it is
                ' overwritten even when the label is empty and no report is shown.
                IMPSQLCriteria = IMPlblInvoiceNumberData.Text
                ReportSource = "CR_WA_AVR.rpt"
                Dim InvoiceNumber As String = IMPlblInvoiceNumberData.Text
                If InvoiceNumber = "" Then
                    GoTo Skip27
                End If
                sbIMP.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
                sbIMP.Append(InvoiceNumber.Replace("'", "''"))
                sbIMP.Append("'")
                SQLWhereClause = sbIMP.ToString
                RCReportNumber = InvoiceNumber
                SQLSelectClause = IMPPrintInvoiceNumber(InvoiceNumber)
                TimerBypass = True
                Using NewIMPinvReport As New PRINT_VIEW
                    NewIMPinvReport.ShowDialog(Me)
                End Using
                TimerBypass = False
                RCReportNumber = ""
' Code after this label runs on both paths. UpdateAbandoned is therefore called even when the
' invoice number was empty and no report was shown.
Skip27:
                ' KeepDBConnectionOpen is set False immediately before each update call in this
                ' handler: UpdateAbandoned, UpdatePrintNOCAS and UpdatePrintNOI.
                KeepDBConnectionOpen = False
                UpdateAbandoned()
                Call AppendSB("End AVR Print")
                ' This case calls LogGSB here, and the handler calls it again after End Select. So
                ' the AVR cases and the notice cases flush the log twice per click.
                Call LogGSB()
            ' AVR without lien data. It follows the AVR case step for step, but uses report
            ' CR_WA_AVR_NOLIEN and different log wording, and it also runs UpdateAbandoned on both
            ' paths.
            Case "AVR (NO LIEN INFO)"
                Call AppendSB("Click AVR Quick Print - No Lien")
                PrintPrev = True
                PrintCount = 1
                PrintDS = "IMPDS"
                ReportType = "CR_WA_AVR_NOLIEN"
                IMPSQLCriteria = IMPlblInvoiceNumberData.Text
                ReportSource = "CR_WA_AVR_NOLIEN.rpt"
                Dim InvoiceNumber As String = IMPlblInvoiceNumberData.Text
                If InvoiceNumber = "" Then
                    GoTo Skip28
                End If
                sbIMP.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
                sbIMP.Append(InvoiceNumber.Replace("'", "''"))
                sbIMP.Append("'")
                SQLWhereClause = sbIMP.ToString
                RCReportNumber = InvoiceNumber
                SQLSelectClause = IMPPrintInvoiceNumber(InvoiceNumber)
                TimerBypass = True
                Using NewIMPinvReport As New PRINT_VIEW
                    NewIMPinvReport.ShowDialog(Me)
                End Using
                TimerBypass = False
                RCReportNumber = ""
Skip28:
                KeepDBConnectionOpen = False
                UpdateAbandoned()
                Call AppendSB("End AVR Print")
                Call LogGSB()
            ' Hearing request print using CR_WA_IVHR. Unlike AVR, no update routine runs
            ' afterwards, only logging.
            Case "HEARING REQUEST"
                Call AppendSB("Click IVHR Quick Print")
                PrintPrev = True
                PrintCount = 1
                PrintDS = "IMPDS"
                ReportType = "CR_WA_IVHR"
                IMPSQLCriteria = IMPlblInvoiceNumberData.Text
                ReportSource = "CR_WA_IVHR.rpt"
                Dim InvoiceNumber As String = IMPlblInvoiceNumberData.Text
                If InvoiceNumber = "" Then
                    GoTo Skip29
                End If
                sbIMP.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
                sbIMP.Append(InvoiceNumber.Replace("'", "''"))
                sbIMP.Append("'")
                SQLWhereClause = sbIMP.ToString
                RCReportNumber = InvoiceNumber
                SQLSelectClause = IMPPrintInvoiceNumber(InvoiceNumber)
                TimerBypass = True
                Using NewIMPinvReport As New PRINT_VIEW
                    NewIMPinvReport.ShowDialog(Me)
                End Using
                TimerBypass = False
                RCReportNumber = ""
Skip29:
                Call AppendSB("End IVHR Print")
                Call LogGSB()
            ' Notice of custody and sale. Here the update call is inside the printed path, before
            ' the label, so an empty invoice number skips UpdatePrintNOCAS as well as the dialog.
            Case "NOTICE OF CUSTODY AND SALE"
                Call AppendSB("Click NOCAS Quick Print")
                PrintPrev = True
                PrintCount = 1
                PrintDS = "IMPDS"
                ReportType = "CR_WA_NOCAS"
                IMPSQLCriteria = IMPlblInvoiceNumberData.Text
                ReportSource = "CR_WA_NOCAS.rpt"
                Dim InvoiceNumber As String = IMPlblInvoiceNumberData.Text
                If InvoiceNumber = "" Then
                    GoTo Skip30
                End If
                sbIMP.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
                sbIMP.Append(InvoiceNumber.Replace("'", "''"))
                sbIMP.Append("'")
                SQLWhereClause = sbIMP.ToString
                RCReportNumber = InvoiceNumber
                SQLSelectClause = IMPPrintInvoiceNumber(InvoiceNumber)
                TimerBypass = True
                Using NewIMPinvReport As New PRINT_VIEW
                    NewIMPinvReport.ShowDialog(Me)
                End Using
                TimerBypass = False
                RCReportNumber = ""
                KeepDBConnectionOpen = False
                ' Runs only after the dialog closes, so the update follows the print, never comes
                ' before it, and is skipped when the label is empty.
                UpdatePrintNOCAS()
Skip30:
                Call AppendSB("End NOCAS Print")
                Call LogGSB()
            ' Notice of right of redemption using CR_WA_NOROR. It prints and logs, with no update
            ' call.
            Case "NOTICE OF RIGHT OF REDEMPTION"
                Call AppendSB("Click NOROR Quick Print")
                PrintPrev = True
                PrintCount = 1
                PrintDS = "IMPDS"
                ReportType = "CR_WA_NOROR"
                IMPSQLCriteria = IMPlblInvoiceNumberData.Text
                ReportSource = "CR_WA_NOROR.rpt"
                Dim InvoiceNumber As String = IMPlblInvoiceNumberData.Text
                If InvoiceNumber = "" Then
                    GoTo Skip31
                End If
                sbIMP.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
                sbIMP.Append(InvoiceNumber.Replace("'", "''"))
                sbIMP.Append("'")
                SQLWhereClause = sbIMP.ToString
                RCReportNumber = InvoiceNumber
                SQLSelectClause = IMPPrintInvoiceNumber(InvoiceNumber)
                TimerBypass = True
                Using NewIMPinvReport As New PRINT_VIEW
                    NewIMPinvReport.ShowDialog(Me)
                End Using
                TimerBypass = False
                RCReportNumber = ""
Skip31:
                Call AppendSB("End NOROR Print")
                Call LogGSB()
            ' Notice of vehicle impound. Like NOCAS, its update call UpdatePrintNOI sits before
            ' the label and is skipped when the invoice number is empty.
            Case "NOTICE OF VEHICLE IMPOUND"
                Call AppendSB("Click NOVI Quick Print")
                PrintPrev = True
                PrintCount = 1
                PrintDS = "IMPDS"
                ReportType = "CR_WA_NOVI"
                IMPSQLCriteria = IMPlblInvoiceNumberData.Text
                ReportSource = "CR_WA_NOVI.rpt"
                Dim InvoiceNumber As String = IMPlblInvoiceNumberData.Text
                If InvoiceNumber = "" Then
                    GoTo Skip32
                End If
                sbIMP.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
                sbIMP.Append(InvoiceNumber.Replace("'", "''"))
                sbIMP.Append("'")
                SQLWhereClause = sbIMP.ToString
                RCReportNumber = InvoiceNumber
                SQLSelectClause = IMPPrintInvoiceNumber(InvoiceNumber)
                TimerBypass = True
                Using NewIMPinvReport As New PRINT_VIEW
                    NewIMPinvReport.ShowDialog(Me)
                End Using
                TimerBypass = False
                RCReportNumber = ""
                KeepDBConnectionOpen = False
                UpdatePrintNOI()
Skip32:
                Call AppendSB("End NOVI Print")
                Call LogGSB()
            ' Report of surplus funds using CR_WA_ROSF. It prints and logs, with no update call.
            Case "REPORT OF SURPLUS FUNDS"
                Call AppendSB("Click ROSF Quick Print")
                PrintPrev = True
                PrintCount = 1
                PrintDS = "IMPDS"
                ReportType = "CR_WA_ROSF"
                IMPSQLCriteria = IMPlblInvoiceNumberData.Text
                ReportSource = "CR_WA_ROSF.rpt"
                Dim InvoiceNumber As String = IMPlblInvoiceNumberData.Text
                If InvoiceNumber = "" Then
                    GoTo Skip33
                End If
                sbIMP.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
                sbIMP.Append(InvoiceNumber.Replace("'", "''"))
                sbIMP.Append("'")
                SQLWhereClause = sbIMP.ToString
                RCReportNumber = InvoiceNumber
                SQLSelectClause = IMPPrintInvoiceNumber(InvoiceNumber)
                TimerBypass = True
                Using NewIMPinvReport As New PRINT_VIEW
                    NewIMPinvReport.ShowDialog(Me)
                End Using
                TimerBypass = False
                RCReportNumber = ""
Skip33:
                Call AppendSB("End ROSF Print")
                Call LogGSB()
            ' Belongings storage request using CR_WA_PBSR. It prints and logs, with no update
            ' call.
            Case "BELONGINGS STORAGE REQUEST"
                Call AppendSB("Click PBSR Quick Print")
                PrintPrev = True
                PrintCount = 1
                PrintDS = "IMPDS"
                ReportType = "CR_WA_PBSR"
                IMPSQLCriteria = IMPlblInvoiceNumberData.Text
                ReportSource = "CR_WA_PBSR.rpt"
                Dim InvoiceNumber As String = IMPlblInvoiceNumberData.Text
                If InvoiceNumber = "" Then
                    GoTo Skip34
                End If
                sbIMP.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
                sbIMP.Append(InvoiceNumber.Replace("'", "''"))
                sbIMP.Append("'")
                SQLWhereClause = sbIMP.ToString
                RCReportNumber = InvoiceNumber
                SQLSelectClause = IMPPrintInvoiceNumber(InvoiceNumber)
                TimerBypass = True
                Using NewIMPinvReport As New PRINT_VIEW
                    NewIMPinvReport.ShowDialog(Me)
                End Using
                TimerBypass = False
                RCReportNumber = ""
Skip34:
                Call AppendSB("End PBSR Print")
                Call LogGSB()
            ' Redemption claim using CR_WA_RC4M. It prints and logs, with no update call.
            Case "REDEMPTION CLAIM"
                Call AppendSB("Click RC4M Quick Print")
                PrintPrev = True
                PrintCount = 1
                PrintDS = "IMPDS"
                ReportType = "CR_WA_RC4M"
                IMPSQLCriteria = IMPlblInvoiceNumberData.Text
                ReportSource = "CR_WA_RC4M.rpt"
                Dim InvoiceNumber As String = IMPlblInvoiceNumberData.Text
                If InvoiceNumber = "" Then
                    GoTo Skip35
                End If
                sbIMP.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
                sbIMP.Append(InvoiceNumber.Replace("'", "''"))
                sbIMP.Append("'")
                SQLWhereClause = sbIMP.ToString
                RCReportNumber = InvoiceNumber
                SQLSelectClause = IMPPrintInvoiceNumber(InvoiceNumber)
                TimerBypass = True
                Using NewIMPinvReport As New PRINT_VIEW
                    NewIMPinvReport.ShowDialog(Me)
                End Using
                TimerBypass = False
                RCReportNumber = ""
Skip35:
                Call AppendSB("End RC4M Print")
                Call LogGSB()
            ' Lien sale packet. Instead of opening PRINT_VIEW, it adds rows to the tbl_PRINT_MGR
            ' table by salvage value band, saves them, and sets flags that ask for the print
            ' manager. It does not check IMPlblInvoiceNumberData; it reads the first impound info
            ' row.
            Case "Print Lien Sale Packet"
                ' WorkingBit is set on entry every time. It is cleared only in the Finally block,
                ' and only when XProcessCount drops back to zero.
                WorkingBit = True
                ' XProcessCount counts operations in progress. Only the first one (count 1 after
                ' the increment) sets the splash range to 1 of 100 and starts xClass. An entry
                ' made while another is still running creates xClass but never starts it.
                XProcessCount += 1
                Dim xClass As New ClassXProcessing(10)
                ' The clamp back to 1 also covers a count that had drifted to zero or below before
                ' this increment, so the first call always starts from a known value.
                If XProcessCount <= 1 Then
                    XProcessCount = 1
                    SplashProgressMax = 100
                    SplashProgress = 1
                    xClass.Start()
                End If
                ' Try/Finally with no Catch. If reading the row or queuing fails, the Finally
                ' still restores the counter, but the exception then leaves the handler, and the
                ' print manager flags below are not set.
                Try
                    Dim DMVLoc As String = ""
                    ' Item(0) reads the first row of qry_IMPOUND_INFO. With no rows loaded, this
                    ' throws before anything is queued.
                    Dim SearchValue As String = DS_Impound_Info1.qry_IMPOUND_INFO.Item(0).INVOICE_NUMBER.ToString
                    ' SALVAGE_VALUE is held as a String. It is compared with numbers below through
                    ' Visual Basic's runtime string-to-number conversion, so a value that is not
                    ' numeric throws at the first comparison.
                    Dim SearchSalvageValue As String = DS_Impound_Info1.qry_IMPOUND_INFO.Item(0).SALVAGE_VALUE
                    Dim SearchImpoundEnd As String = DS_Impound_Info1.qry_IMPOUND_INFO.Item(0).IMPOUND_END
                    Call AppendSB("Printing Lien Sale Packet for Invoice #" & SearchValue)
                    ' Three bands: 500 or less, over 4000, and the rest. For example, "500" takes
                    ' the first band, "750" and "4000" take the last, and "4000.01" takes the
                    ' middle one. The DMV lookup runs only in the first and last bands.
                    If SearchSalvageValue <= 500 Then
                        ' Every queued row passes the fixed date #1/1/1901#, the invoice number,
                        ' 1, a form label and 0. Only the label changes, and for the separator row
                        ' the invoice slot as well.
                        DS_tbl_PRINT_MGR1.tbl_PRINT_MGR.Addtbl_PRINT_MGRRow(#1/1/1901#, SearchValue, 1, "REG 256 LSP", 0)
                        DS_tbl_PRINT_MGR1.tbl_PRINT_MGR.Addtbl_PRINT_MGRRow(#1/1/1901#, SearchValue, 1, "REG 684 LSP", 0)
                        ' GetDMVLocation returns an empty string when nothing is found for the
                        ' invoice. Any non-empty result leads to PrintDMVReport with False and the
                        ' impound end value.
                        DMVLoc = GetDMVLocation(SearchValue)
                        If DMVLoc <> "" Then
                            Call PrintDMVReport(SearchValue, False, SearchImpoundEnd)
                        Else
                            ' ProcessingPause is True only while the modal message box is open,
                            ' and is cleared as soon as the user presses OK.
                            ProcessingPause = True
                            MsgBox("No DMV Record Found for invoice " & SearchValue, MsgBoxStyle.OkOnly, "Locate DMV Record")
                            ProcessingPause = False
                        End If
                    ElseIf SearchSalvageValue > 4000 Then
                        ' High-value band. It queues the removal and billing notice and REG 168
                        ' LSP, and makes no DMV lookup.
                        DS_tbl_PRINT_MGR1.tbl_PRINT_MGR.Addtbl_PRINT_MGRRow(#1/1/1901#, SearchValue, 1, "NOTICE OF REMOVAL AND BILLING", 0)
                        DS_tbl_PRINT_MGR1.tbl_PRINT_MGR.Addtbl_PRINT_MGRRow(#1/1/1901#, SearchValue, 1, "REG 168 LSP", 0)

                        ' The extra row is added only when CompanyName1 equals this exact literal.
                        ' Any difference in spelling, spacing or case skips it.
                        If TowAdminCo.CompanyName1 = "CITY OF LONG BEACH, TOWING OPERATIONS" Then
                            DS_tbl_PRINT_MGR1.tbl_PRINT_MGR.Addtbl_PRINT_MGRRow(#1/1/1901#, SearchValue, 1, "WARRANTY / BUYER PROMISE", 0)
                        End If
                    Else
                        ' Middle band, for values over 500 and up to 4000. It queues REG 168A LSP,
                        ' runs the DMV lookup, and may add the same company-specific row as the
                        ' high band.
                        DS_tbl_PRINT_MGR1.tbl_PRINT_MGR.Addtbl_PRINT_MGRRow(#1/1/1901#, SearchValue, 1, "REG 168A LSP", 0)
                        DMVLoc = GetDMVLocation(SearchValue)
                        If DMVLoc <> "" Then
                            Call PrintDMVReport(SearchValue, False, SearchImpoundEnd)
                        Else
                            ProcessingPause = True
                            MsgBox("No DMV Record Found for invoice " & SearchValue, MsgBoxStyle.OkOnly, "Locate DMV Record")
                            ProcessingPause = False
                        End If
                        If TowAdminCo.CompanyName1 = "CITY OF LONG BEACH, TOWING OPERATIONS" Then
                            DS_tbl_PRINT_MGR1.tbl_PRINT_MGR.Addtbl_PRINT_MGRRow(#1/1/1901#, SearchValue, 1, "WARRANTY / BUYER PROMISE", 0)
                        End If
                    End If
                    ' The separator row has "SEPARATOR" in both the invoice and label slots. It
                    ' marks the boundary between the main set and the internal copies queued next.
                    DS_tbl_PRINT_MGR1.tbl_PRINT_MGR.Addtbl_PRINT_MGRRow(#1/1/1901#, "SEPARATOR", 1, "SEPARATOR", 0)
                    Call AppendSB("Print Copies for Internal Records")
                    ' Second pass for the internal copies, using the same bands. Here the high
                    ' band leaves out the removal and billing notice, and no band makes a DMV
                    ' lookup. For example, salvage "300" queues 2 rows, the separator, then 2
                    ' more: 5 in all. Salvage "5000" for a non-matching company queues 2, 1 and 1:
                    ' 4 in all.
                    If SearchSalvageValue <= 500 Then
                        DS_tbl_PRINT_MGR1.tbl_PRINT_MGR.Addtbl_PRINT_MGRRow(#1/1/1901#, SearchValue, 1, "REG 256 LSP", 0)
                        DS_tbl_PRINT_MGR1.tbl_PRINT_MGR.Addtbl_PRINT_MGRRow(#1/1/1901#, SearchValue, 1, "REG 684 LSP", 0)
                    ElseIf SearchSalvageValue > 4000 Then
                        DS_tbl_PRINT_MGR1.tbl_PRINT_MGR.Addtbl_PRINT_MGRRow(#1/1/1901#, SearchValue, 1, "REG 168 LSP", 0)
                        If TowAdminCo.CompanyName1 = "CITY OF LONG BEACH, TOWING OPERATIONS" Then
                            DS_tbl_PRINT_MGR1.tbl_PRINT_MGR.Addtbl_PRINT_MGRRow(#1/1/1901#, SearchValue, 1, "WARRANTY / BUYER PROMISE", 0)
                        End If
                    Else
                        DS_tbl_PRINT_MGR1.tbl_PRINT_MGR.Addtbl_PRINT_MGRRow(#1/1/1901#, SearchValue, 1, "REG 168A LSP", 0)

                        If TowAdminCo.CompanyName1 = "CITY OF LONG BEACH, TOWING OPERATIONS" Then
                            DS_tbl_PRINT_MGR1.tbl_PRINT_MGR.Addtbl_PRINT_MGRRow(#1/1/1901#, SearchValue, 1, "WARRANTY / BUYER PROMISE", 0)
                        End If
                    End If


                    ' Saves the queued rows in one call, after both passes. If anything above
                    ' throws, nothing from this packet reaches this save.
                    Save_tbl_PRINT_MGR()
                    Call LogGSB()
                Finally
                    ' Runs on success and on failure, so the in-progress count is always undone
                    ' for this entry.
                    XProcessCount -= 1
                    ' Only the entry that brings the count to zero clears WorkingBit, drops its
                    ' xClass reference and forces a garbage collection. Nested entries leave these
                    ' alone.
                    If XProcessCount <= 0 Then
                        XProcessCount = 0
                        WorkingBit = False
                        xClass = Nothing
                        GC.Collect()
                    End If
                End Try
                ' The print manager is not opened here. These flags are set so that other code can
                ' refresh and show it, with PMAutoLoad turned off.
                Try
                    RefreshPrintMGRTP = True
                    PMAutoLoad = False
                    ShowPrintManager = True
                Catch ex As Exception
                    ' The tag mnuPrint668 is written to the log along with the exception message
                    ' and stack trace, and the log is flushed before the message box appears.
                    Call AppendSB(Me.Name.ToString & ": mnuPrint668")
                    Call AppendSB("Message: " & ex.Message)
                    Call AppendSB("Stack: " & ex.StackTrace)
                    Call LogGSB()
                    ' ProcessingPause and SplashPause are both raised only while the error message
                    ' box is open.
                    ProcessingPause = True
                    SplashPause = True
                    MsgBox("An error has been detected: Unable to view Print Manager, please try again." & vbNewLine & vbNewLine &
                           ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
                    SplashPause = False
                    ProcessingPause = False
                End Try
            ' Vehicle bid print using CR_WA_AVBID. Like AVR, it runs UpdateAbandoned after its
            ' label, so the update happens even when the invoice number is empty.
            Case "VEHICLE BID"
                Call AppendSB("Click AVBID Quick Print")
                PrintPrev = True
                PrintCount = 1
                PrintDS = "IMPDS"
                ReportType = "CR_WA_AVBID"
                IMPSQLCriteria = IMPlblInvoiceNumberData.Text
                ReportSource = "CR_WA_AVBID.rpt"
                Dim InvoiceNumber As String = IMPlblInvoiceNumberData.Text
                If InvoiceNumber = "" Then
                    GoTo Skip36
                End If
                sbIMP.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
                sbIMP.Append(InvoiceNumber.Replace("'", "''"))
                sbIMP.Append("'")
                SQLWhereClause = sbIMP.ToString
                RCReportNumber = InvoiceNumber
                SQLSelectClause = IMPPrintInvoiceNumber(InvoiceNumber)
                TimerBypass = True
                Using NewIMPinvReport As New PRINT_VIEW
                    NewIMPinvReport.ShowDialog(Me)
                End Using
                TimerBypass = False
                RCReportNumber = ""
Skip36:
                ' Reached on both paths, so KeepDBConnectionOpen is cleared and UpdateAbandoned
                ' runs whether or not the bid report was shown.
                KeepDBConnectionOpen = False
                UpdateAbandoned()
                Call AppendSB("End AVBID Print")
                Call LogGSB()
            ' Any other combo text does nothing here. The cleanup and log flush after End Select
            ' still run.
            Case Else
        End Select
        ' The builder is emptied and the reference dropped after every branch. SQLWhereClause
        ' keeps its own string copy from ToString, so it is not affected.
        sbIMP.Remove(0, sbIMP.Length)
        sbIMP = Nothing
        ' This final flush runs on every click, including the branches that already called LogGSB,
        ' which then log twice.
        Call LogGSB()
    End Sub

End Class
