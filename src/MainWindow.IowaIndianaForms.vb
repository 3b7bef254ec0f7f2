' Menu handlers on the main window that open one report for a single invoice, taken from the CA,
' IA and IN report sets, either as a preview or sent straight to the printer. Every handler runs
' the same sequence. It logs a start entry, writes the shared print settings (PrintPrev, PrintDS,
' ReportType, ReportSource), and asks for an invoice number. From that number it builds
' SQLWhereClause, sets RCReportNumber and SQLSelectClause, and shows PRINT_VIEW modally with
' TimerBypass raised. It then clears RCReportNumber, frees its string builder and logs an end
' entry. Handlers differ only in report names, the PrintPrev value, prompt titles and log text.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports Telerik.WinControls
Imports Telerik.WinControls.UI
Imports System.Text
Imports TowAdmin.TowAdminGlobal
Imports TowAdmin.Traffic_Functions
Imports TowAdmin.General_Functions

Partial Public Class MainWindow
    Inherits System.Windows.Forms.Form

    ' RC-10 "View" Menu Options
    ' 5-21-12 ' 10-24-12
    Private Sub mnuREG659_Click(sender As Object, e As EventArgs) Handles mnuREG659.Click
        ' Adds a start entry through AppendSB. The matching end entry and the LogGSB call at the
        ' bottom run on both the cancelled path and the completed path, so each click produces
        ' exactly one start/end pair.
        AppendSB("Print Menu - View REG 659")
        ' Local builder for the WHERE clause. The Cleanup block at the end clears it and drops the
        ' reference, whichever path the handler takes.
        Dim strSQLWhereClause As New System.Text.StringBuilder

        ' These four shared settings are written before the prompt, so they change even if the
        ' user then cancels. PrintPrev True chooses preview rather than direct printing. In every
        ' handler in this class, ReportType is the report file name without its .rpt extension.
        PrintPrev = True
        PrintDS = "IMPDS"
        ReportType = "CR_CA_REG659"
        ReportSource = "CR_CA_REG659.rpt"

        Dim InvoiceNumber As String
        ' InputBox returns an empty string both when the user presses Cancel and when OK is
        ' pressed with nothing typed, and both cases jump to Cleanup. Input made only of spaces is
        ' not empty, so it carries on into the query.
        InvoiceNumber = InputBox("Please Enter the Invoice Number", "Print REG 659 Report", "")

        ' Check for valid number and exit if invalid
        If InvoiceNumber = "" Then
            GoTo Cleanup
        End If

        ' Calling Insert at position 0 on the still-empty builder has the same effect as Append.
        ' Single quotes in the input are doubled so they stay inside the SQL string literal; for
        ' example, input AB'12 gives the text WHERE tbl_IMPOUNDS.INVOICE_NUMBER = 'AB''12'.
        strSQLWhereClause.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
        strSQLWhereClause.Append(InvoiceNumber.Replace("'", "''"))
        strSQLWhereClause.Append("'")
        SQLWhereClause = strSQLWhereClause.ToString

        ' RCReportNumber receives the raw text as typed, not the quote-doubled form.
        ' IMPPrintInvoiceNumber is also given the raw text, and its result becomes
        ' SQLSelectClause. All of these shared values are in place before the dialog opens.
        RCReportNumber = InvoiceNumber
        SQLSelectClause = IMPPrintInvoiceNumber(InvoiceNumber)

        ' ShowDialog blocks this handler until PRINT_VIEW closes, so TimerBypass stays True for
        ' exactly as long as the modal dialog is open. The Using block disposes the dialog once it
        ' returns.
        TimerBypass = True
        Using _PrintView As New PRINT_VIEW
            _PrintView.ShowDialog(Me)
        End Using
        TimerBypass = False

        ' Resetting to empty means RCReportNumber holds the invoice number only while the dialog
        ' is open. The WHERE and SELECT clauses are not reset and keep this invoice's values.
        RCReportNumber = ""

Cleanup:
        ' Reached either by falling through or by the GoTo on empty input. Remove clears the
        ' builder's contents before the reference is set to Nothing.
        strSQLWhereClause.Remove(0, strSQLWhereClause.Length)
        strSQLWhereClause = Nothing

        AppendSB("End View REG 659")
        LogGSB()
    End Sub

    ''' <summary>
    ''' Same sequence as the REG 659 handler, in preview mode with the CR_CA_REG668 report. Only the
    ''' report names, prompt title and log text differ.
    ''' </summary>
    Private Sub mnuREG668_Click(sender As Object, e As EventArgs) Handles mnuREG668.Click
        AppendSB("Print Menu - View REG 668")
        Dim strSQLWhereClause As New System.Text.StringBuilder

        PrintPrev = True
        PrintDS = "IMPDS"
        ReportType = "CR_CA_REG668"
        ReportSource = "CR_CA_REG668.rpt"

        Dim InvoiceNumber As String
        InvoiceNumber = InputBox("Please Enter the Invoice Number", "Print REG 668 Report", "")

        ' Check for valid number and exit if invalid
        If InvoiceNumber = "" Then
            ' On cancel, SQLWhereClause, SQLSelectClause and RCReportNumber keep whatever values
            ' an earlier handler left, because they are only assigned after this check.
            GoTo Cleanup
        End If

        ' Produces the same invoice filter as every other handler, so changing the table or column
        ' name here means changing it in every handler.
        strSQLWhereClause.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
        strSQLWhereClause.Append(InvoiceNumber.Replace("'", "''"))
        strSQLWhereClause.Append("'")
        SQLWhereClause = strSQLWhereClause.ToString

        RCReportNumber = InvoiceNumber
        SQLSelectClause = IMPPrintInvoiceNumber(InvoiceNumber)

        TimerBypass = True
        Using _PrintView As New PRINT_VIEW
            _PrintView.ShowDialog(Me)
        End Using
        TimerBypass = False

        RCReportNumber = ""

Cleanup:
        strSQLWhereClause.Remove(0, strSQLWhereClause.Length)
        strSQLWhereClause = Nothing

        AppendSB("End View REG 668")
        LogGSB()
    End Sub

    ''' <summary>
    ''' Preview handler for the CR_CA_REG684 report, following the same prompt, filter and
    ''' modal-dialog sequence as the REG 659 handler.
    ''' </summary>
    Private Sub mnuREG684_Click(sender As Object, e As EventArgs) Handles mnuREG684.Click
        AppendSB("Print Menu - View REG 684")
        Dim strSQLWhereClause As New System.Text.StringBuilder

        PrintPrev = True
        PrintDS = "IMPDS"
        ReportType = "CR_CA_REG684"
        ReportSource = "CR_CA_REG684.rpt"

        Dim InvoiceNumber As String
        InvoiceNumber = InputBox("Please Enter the Invoice Number", "Print REG 684 Report", "")

        ' Check for valid number and exit if invalid
        If InvoiceNumber = "" Then
            GoTo Cleanup
        End If

        strSQLWhereClause.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
        strSQLWhereClause.Append(InvoiceNumber.Replace("'", "''"))
        strSQLWhereClause.Append("'")
        SQLWhereClause = strSQLWhereClause.ToString

        ' RCReportNumber is set just before the dialog and cleared just after, so the invoice
        ' number never stays in it between clicks.
        RCReportNumber = InvoiceNumber
        SQLSelectClause = IMPPrintInvoiceNumber(InvoiceNumber)

        TimerBypass = True
        Using _PrintView As New PRINT_VIEW
            _PrintView.ShowDialog(Me)
        End Using
        TimerBypass = False

        RCReportNumber = ""

Cleanup:
        strSQLWhereClause.Remove(0, strSQLWhereClause.Length)
        strSQLWhereClause = Nothing

        AppendSB("End View REG 684")
        LogGSB()
    End Sub

    ''' <summary>
    ''' Preview handler for the CR_CA_REG686 report. The structure is identical to the other CA view
    ''' handlers, including skipping straight to Cleanup when the prompt returns empty.
    ''' </summary>
    Private Sub mnuREG686_Click(sender As Object, e As EventArgs) Handles mnuREG686.Click
        AppendSB("Print Menu - View REG 686")
        Dim strSQLWhereClause As New System.Text.StringBuilder

        PrintPrev = True
        PrintDS = "IMPDS"
        ReportType = "CR_CA_REG686"
        ReportSource = "CR_CA_REG686.rpt"

        Dim InvoiceNumber As String
        InvoiceNumber = InputBox("Please Enter the Invoice Number", "Print REG 686 Report", "")

        ' Check for valid number and exit if invalid
        If InvoiceNumber = "" Then
            GoTo Cleanup
        End If

        strSQLWhereClause.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
        strSQLWhereClause.Append(InvoiceNumber.Replace("'", "''"))
        strSQLWhereClause.Append("'")
        SQLWhereClause = strSQLWhereClause.ToString

        RCReportNumber = InvoiceNumber
        SQLSelectClause = IMPPrintInvoiceNumber(InvoiceNumber)

        ' TimerBypass is lowered again only after ShowDialog returns and the Using block has
        ' disposed the dialog.
        TimerBypass = True
        Using _PrintView As New PRINT_VIEW
            _PrintView.ShowDialog(Me)
        End Using
        TimerBypass = False

        RCReportNumber = ""

Cleanup:
        strSQLWhereClause.Remove(0, strSQLWhereClause.Length)
        strSQLWhereClause = Nothing

        AppendSB("End View REG 686")
        LogGSB()
    End Sub

    ''' <summary>
    ''' Although the menu item is named for a release, the report shown is CR_CA_REG138, and the log
    ''' entries and prompt title say REG 138.
    ''' </summary>
    Private Sub mnuCARelease_Click(sender As Object, e As EventArgs) Handles mnuCARelease.Click
        AppendSB("Print Menu - View REG 138")
        Dim strSQLWhereClause As New System.Text.StringBuilder

        PrintPrev = True
        PrintDS = "IMPDS"
        ReportType = "CR_CA_REG138"
        ReportSource = "CR_CA_REG138.rpt"

        Dim InvoiceNumber As String
        InvoiceNumber = InputBox("Please Enter the Invoice Number", "Print REG 138 Report", "")

        ' Check for valid number and exit if invalid
        If InvoiceNumber = "" Then
            GoTo Cleanup
        End If

        ' Same quote-doubling filter as the other handlers. Input 7A'B becomes INVOICE_NUMBER =
        ' '7A''B'.
        strSQLWhereClause.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
        strSQLWhereClause.Append(InvoiceNumber.Replace("'", "''"))
        strSQLWhereClause.Append("'")
        SQLWhereClause = strSQLWhereClause.ToString

        RCReportNumber = InvoiceNumber
        SQLSelectClause = IMPPrintInvoiceNumber(InvoiceNumber)

        TimerBypass = True
        Using _PrintView As New PRINT_VIEW
            _PrintView.ShowDialog(Me)
        End Using
        TimerBypass = False

        RCReportNumber = ""

Cleanup:
        strSQLWhereClause.Remove(0, strSQLWhereClause.Length)
        strSQLWhereClause = Nothing

        AppendSB("End View REG 138")
        LogGSB()
    End Sub

    Private Sub mnuCAReleaseData_Click(sender As Object, e As EventArgs) Handles mnuCAReleaseData.Click

    End Sub

    ' RC-10 "Print" Menu Options
    Private Sub mnuIAAVRPrint_Click(sender As Object, e As EventArgs) Handles mnuIAAVRPrint.Click
        ' Unlike the view handlers above, PrintPrev is False here. Every other step, including the
        ' modal PRINT_VIEW dialog and the TimerBypass bracket, is the same as in the preview
        ' handlers.
        AppendSB("Print Menu - Print IA AVR")
        Dim strSQLWhereClause As New System.Text.StringBuilder

        PrintPrev = False           ' print to printer only - no print to view
        PrintDS = "IMPDS"           ' dataset
        ReportType = "CR_IA_411090" ' storedprocedure
        ReportSource = "CR_IA_411090.rpt"

        Dim InvoiceNumber As String
        ' The prompt title is only "Print AVR", without the IA prefix that appears in the log
        ' entries.
        InvoiceNumber = InputBox("Please Enter the Invoice Number", "Print AVR", "")

        ' Check for valid number and exit if invalid
        If InvoiceNumber = "" Then
            GoTo Cleanup
        End If

        strSQLWhereClause.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
        strSQLWhereClause.Append(InvoiceNumber.Replace("'", "''"))
        strSQLWhereClause.Append("'")
        SQLWhereClause = strSQLWhereClause.ToString

        RCReportNumber = InvoiceNumber
        SQLSelectClause = IMPPrintInvoiceNumber(InvoiceNumber)

        TimerBypass = True
        Using _PrintView As New PRINT_VIEW
            _PrintView.ShowDialog(Me)
        End Using
        TimerBypass = False

        RCReportNumber = ""

Cleanup:
        strSQLWhereClause.Remove(0, strSQLWhereClause.Length)
        strSQLWhereClause = Nothing

        AppendSB("End Print IA AVR")
        LogGSB()
    End Sub

    ''' <summary>
    ''' Print-direct handler for the CR_IA_411104 report. It matches the AVR print handler except
    ''' for the report names, prompt title and log text.
    ''' </summary>
    Private Sub mnuIAATVPrint_Click(sender As Object, e As EventArgs) Handles mnuIAATVPrint.Click
        AppendSB("Print Menu - Print IA ATV")
        Dim strSQLWhereClause As New System.Text.StringBuilder

        PrintPrev = False           ' print to printer only - no print to view
        PrintDS = "IMPDS"           ' dataset
        ReportType = "CR_IA_411104" ' storedprocedure
        ReportSource = "CR_IA_411104.rpt"

        Dim InvoiceNumber As String
        InvoiceNumber = InputBox("Please Enter the Invoice Number", "Print ATV", "")

        ' Check for valid number and exit if invalid
        If InvoiceNumber = "" Then
            GoTo Cleanup
        End If

        strSQLWhereClause.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
        strSQLWhereClause.Append(InvoiceNumber.Replace("'", "''"))
        strSQLWhereClause.Append("'")
        SQLWhereClause = strSQLWhereClause.ToString

        RCReportNumber = InvoiceNumber
        ' As in every handler, the select clause comes from the unescaped invoice text, while the
        ' WHERE clause uses the quote-doubled form.
        SQLSelectClause = IMPPrintInvoiceNumber(InvoiceNumber)

        TimerBypass = True
        Using _PrintView As New PRINT_VIEW
            _PrintView.ShowDialog(Me)
        End Using
        TimerBypass = False

        RCReportNumber = ""

Cleanup:
        strSQLWhereClause.Remove(0, strSQLWhereClause.Length)
        strSQLWhereClause = Nothing

        AppendSB("End Print IA ATV")
        LogGSB()
    End Sub

    ''' <summary>
    ''' Print-direct handler for the CR_IA_AoS report. Unlike the two IA handlers above, its
    ''' ReportType is a name rather than a number.
    ''' </summary>
    Private Sub mnuIAAoSPrint_Click(sender As Object, e As EventArgs) Handles mnuIAAoSPrint.Click
        AppendSB("Print Menu - Print IA AoS")
        Dim strSQLWhereClause As New System.Text.StringBuilder

        PrintPrev = False           ' print to printer only - no print to view
        PrintDS = "IMPDS"           ' dataset
        ReportType = "CR_IA_AoS"    ' storedprocedure
        ReportSource = "CR_IA_AoS.rpt"

        Dim InvoiceNumber As String
        InvoiceNumber = InputBox("Please Enter the Invoice Number", "Print Affidavit of Sale", "")

        ' Check for valid number and exit if invalid
        If InvoiceNumber = "" Then
            ' An empty answer skips the dialog, but PrintPrev is still False and ReportType is
            ' still CR_IA_AoS afterwards, because they were set before the prompt.
            GoTo Cleanup
        End If

        strSQLWhereClause.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
        strSQLWhereClause.Append(InvoiceNumber.Replace("'", "''"))
        strSQLWhereClause.Append("'")
        SQLWhereClause = strSQLWhereClause.ToString

        RCReportNumber = InvoiceNumber
        SQLSelectClause = IMPPrintInvoiceNumber(InvoiceNumber)

        TimerBypass = True
        Using _PrintView As New PRINT_VIEW
            _PrintView.ShowDialog(Me)
        End Using
        TimerBypass = False

        RCReportNumber = ""

Cleanup:
        strSQLWhereClause.Remove(0, strSQLWhereClause.Length)
        strSQLWhereClause = Nothing

        AppendSB("End Print IA AoS")
        LogGSB()
    End Sub

    ' RC-10 "View" Menu Options
    Private Sub mnuIAAVR_Click(sender As Object, e As EventArgs) Handles mnuIAAVR.Click
        ' Uses the same CR_IA_411090 report as the AVR print handler, and PrintPrev, now True, is
        ' the only setting that differs. The start entry reads "View Menu - Print" but the end
        ' entry reads "End View".
        AppendSB("View Menu - Print IA AVR")
        Dim strSQLWhereClause As New System.Text.StringBuilder

        PrintPrev = True            ' print to view - no print to printer
        PrintDS = "IMPDS"           ' dataset
        ReportType = "CR_IA_411090" ' storedprocedure
        ReportSource = "CR_IA_411090.rpt"

        Dim InvoiceNumber As String
        InvoiceNumber = InputBox("Please Enter the Invoice Number", "Print AVR", "")

        ' Check for valid number and exit if invalid
        If InvoiceNumber = "" Then
            GoTo Cleanup
        End If

        strSQLWhereClause.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
        strSQLWhereClause.Append(InvoiceNumber.Replace("'", "''"))
        strSQLWhereClause.Append("'")
        SQLWhereClause = strSQLWhereClause.ToString

        ' The dialog is still shown modally in preview mode, so the TimerBypass bracket and the
        ' RCReportNumber reset apply exactly as they do for printing.
        RCReportNumber = InvoiceNumber
        SQLSelectClause = IMPPrintInvoiceNumber(InvoiceNumber)

        TimerBypass = True
        Using _PrintView As New PRINT_VIEW
            _PrintView.ShowDialog(Me)
        End Using
        TimerBypass = False

        RCReportNumber = ""

Cleanup:
        strSQLWhereClause.Remove(0, strSQLWhereClause.Length)
        strSQLWhereClause = Nothing

        AppendSB("End View IA AVR")
        LogGSB()
    End Sub

    ''' <summary>
    ''' Preview counterpart of the ATV print handler, sharing its CR_IA_411104 report, PrintDS and
    ''' prompt title. Only PrintPrev and the log text differ.
    ''' </summary>
    Private Sub mnuIAATV_Click(sender As Object, e As EventArgs) Handles mnuIAATV.Click
        AppendSB("View Menu - Print IA ATV")
        Dim strSQLWhereClause As New System.Text.StringBuilder

        PrintPrev = True            ' print to view - no print to printer
        PrintDS = "IMPDS"           ' dataset
        ReportType = "CR_IA_411104" ' storedprocedure
        ReportSource = "CR_IA_411104.rpt"

        Dim InvoiceNumber As String
        InvoiceNumber = InputBox("Please Enter the Invoice Number", "Print ATV", "")

        ' Check for valid number and exit if invalid
        If InvoiceNumber = "" Then
            GoTo Cleanup
        End If

        ' Quote doubling protects only the literal inside the single quotes. The fixed prefix "
        ' WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '" is copied unchanged into every filter.
        strSQLWhereClause.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
        strSQLWhereClause.Append(InvoiceNumber.Replace("'", "''"))
        strSQLWhereClause.Append("'")
        SQLWhereClause = strSQLWhereClause.ToString

        RCReportNumber = InvoiceNumber
        SQLSelectClause = IMPPrintInvoiceNumber(InvoiceNumber)

        TimerBypass = True
        Using _PrintView As New PRINT_VIEW
            _PrintView.ShowDialog(Me)
        End Using
        TimerBypass = False

        RCReportNumber = ""

Cleanup:
        strSQLWhereClause.Remove(0, strSQLWhereClause.Length)
        strSQLWhereClause = Nothing

        AppendSB("End View IA ATV")
        LogGSB()
    End Sub

    ''' <summary>
    ''' Preview counterpart of the AoS print handler, using the same CR_IA_AoS report and the same
    ''' Affidavit of Sale prompt title.
    ''' </summary>
    Private Sub mnuIAAoS_Click(sender As Object, e As EventArgs) Handles mnuIAAoS.Click
        AppendSB("View Menu - Print IA AoS")
        Dim strSQLWhereClause As New System.Text.StringBuilder

        PrintPrev = True         ' print to view - no print to printer
        PrintDS = "IMPDS"        ' dataset
        ReportType = "CR_IA_AoS" ' storedprocedure
        ReportSource = "CR_IA_AoS.rpt"

        Dim InvoiceNumber As String
        InvoiceNumber = InputBox("Please Enter the Invoice Number", "Print Affidavit of Sale", "")

        ' Check for valid number and exit if invalid
        If InvoiceNumber = "" Then
            GoTo Cleanup
        End If

        strSQLWhereClause.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
        strSQLWhereClause.Append(InvoiceNumber.Replace("'", "''"))
        strSQLWhereClause.Append("'")
        SQLWhereClause = strSQLWhereClause.ToString

        RCReportNumber = InvoiceNumber
        ' IMPPrintInvoiceNumber is called only once the input is known to be non-empty, so it
        ' never receives an empty string from this handler.
        SQLSelectClause = IMPPrintInvoiceNumber(InvoiceNumber)

        TimerBypass = True
        Using _PrintView As New PRINT_VIEW
            _PrintView.ShowDialog(Me)
        End Using
        TimerBypass = False

        RCReportNumber = ""

Cleanup:
        strSQLWhereClause.Remove(0, strSQLWhereClause.Length)
        strSQLWhereClause = Nothing

        AppendSB("End View IA AoS")
        LogGSB()
    End Sub

    ' ------------------------------------------------
    ' RC-IN
    ' ------------------------------------------------

    ' Print Menu
    Private Sub mnuINImpoundNoticePrintRO_Click(sender As Object, e As EventArgs) Handles mnuINImpoundNoticePrintRO.Click
        ' Start of the IN handlers, all of which print directly with PrintPrev False. This one
        ' uses the RO impound notice report.
        AppendSB("Print Menu - Print IN Impound Notice RO")
        Dim strSQLWhereClause As New System.Text.StringBuilder

        PrintPrev = False           ' print to printer only - no print to view
        PrintDS = "IMPDS"           ' dataset
        ReportType = "CR_IN_IMPOUND_NOTICE_RO" ' storedprocedure
        ReportSource = "CR_IN_IMPOUND_NOTICE_RO.rpt"

        Dim InvoiceNumber As String
        InvoiceNumber = InputBox("Please Enter the Invoice Number", "Print Impound Notice", "")

        ' Check for valid number and exit if invalid
        If InvoiceNumber = "" Then
            GoTo Cleanup
        End If

        ' The IN handlers filter on the same tbl_IMPOUNDS.INVOICE_NUMBER column as the CA and IA
        ' handlers, so a single invoice number selects the record for every form.
        strSQLWhereClause.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
        strSQLWhereClause.Append(InvoiceNumber.Replace("'", "''"))
        strSQLWhereClause.Append("'")
        SQLWhereClause = strSQLWhereClause.ToString

        RCReportNumber = InvoiceNumber
        SQLSelectClause = IMPPrintInvoiceNumber(InvoiceNumber)

        TimerBypass = True
        Using _PrintView As New PRINT_VIEW
            _PrintView.ShowDialog(Me)
        End Using
        TimerBypass = False

        RCReportNumber = ""

Cleanup:
        strSQLWhereClause.Remove(0, strSQLWhereClause.Length)
        strSQLWhereClause = Nothing

        AppendSB("End Print IN Impound Notice RO")
        LogGSB()
    End Sub
    ''' <summary>
    ''' LO variant of the impound notice. It shares the RO handler's prompt title, so the dialog
    ''' text alone does not tell the user which variant is being printed; only the log entries do.
    ''' </summary>
    Private Sub mnuINImpoundNoticePrintLO_Click(sender As Object, e As EventArgs) Handles mnuINImpoundNoticePrintLO.Click
        AppendSB("Print Menu - Print IN Impound Notice LO")
        Dim strSQLWhereClause As New System.Text.StringBuilder

        PrintPrev = False           ' print to printer only - no print to view
        PrintDS = "IMPDS"           ' dataset
        ReportType = "CR_IN_IMPOUND_NOTICE_LO" ' storedprocedure
        ReportSource = "CR_IN_IMPOUND_NOTICE_LO.rpt"

        Dim InvoiceNumber As String
        InvoiceNumber = InputBox("Please Enter the Invoice Number", "Print Impound Notice", "")

        ' Check for valid number and exit if invalid
        If InvoiceNumber = "" Then
            GoTo Cleanup
        End If

        strSQLWhereClause.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
        strSQLWhereClause.Append(InvoiceNumber.Replace("'", "''"))
        strSQLWhereClause.Append("'")
        SQLWhereClause = strSQLWhereClause.ToString

        ' Same ordering as every handler: the shared values are assigned first, and only then is
        ' the dialog opened.
        RCReportNumber = InvoiceNumber
        SQLSelectClause = IMPPrintInvoiceNumber(InvoiceNumber)

        TimerBypass = True
        Using _PrintView As New PRINT_VIEW
            _PrintView.ShowDialog(Me)
        End Using
        TimerBypass = False

        RCReportNumber = ""

Cleanup:
        strSQLWhereClause.Remove(0, strSQLWhereClause.Length)
        strSQLWhereClause = Nothing

        AppendSB("End Print IN Impound Notice LO")
        LogGSB()
    End Sub
    ''' <summary>
    ''' The BLANK variant still asks for an invoice number and builds the same filter, and an empty
    ''' answer still skips the dialog altogether.
    ''' </summary>
    Private Sub mnuINImpoundNoticePrintBlank_Click(sender As Object, e As EventArgs) Handles mnuINImpoundNoticePrintBlank.Click
        AppendSB("Print Menu - Print IN Impound Notice BLANK")
        Dim strSQLWhereClause As New System.Text.StringBuilder

        PrintPrev = False           ' print to printer only - no print to view
        PrintDS = "IMPDS"           ' dataset
        ReportType = "CR_IN_IMPOUND_NOTICE_BLANK" ' storedprocedure
        ReportSource = "CR_IN_IMPOUND_NOTICE_BLANK.rpt"

        Dim InvoiceNumber As String
        InvoiceNumber = InputBox("Please Enter the Invoice Number", "Print Impound Notice", "")

        ' Check for valid number and exit if invalid
        If InvoiceNumber = "" Then
            GoTo Cleanup
        End If

        strSQLWhereClause.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
        strSQLWhereClause.Append(InvoiceNumber.Replace("'", "''"))
        strSQLWhereClause.Append("'")
        SQLWhereClause = strSQLWhereClause.ToString

        ' RCReportNumber is filled here even for the blank notice, then cleared once printing
        ' finishes.
        RCReportNumber = InvoiceNumber
        SQLSelectClause = IMPPrintInvoiceNumber(InvoiceNumber)

        TimerBypass = True
        Using _PrintView As New PRINT_VIEW
            _PrintView.ShowDialog(Me)
        End Using
        TimerBypass = False

        RCReportNumber = ""

Cleanup:
        strSQLWhereClause.Remove(0, strSQLWhereClause.Length)
        strSQLWhereClause = Nothing

        AppendSB("End Print IN Impound Notice BLANK")
        LogGSB()
    End Sub

    ''' <summary>
    ''' RO auction notice, printed directly. It follows the same sequence as the impound notice
    ''' handlers, differing only in report names, prompt title and log text.
    ''' </summary>
    Private Sub mnuINAuctionNoticePrintRO_Click(sender As Object, e As EventArgs) Handles mnuINAuctionNoticePrintRO.Click
        AppendSB("Print Menu - Print IN Auction Notice RO")
        Dim strSQLWhereClause As New System.Text.StringBuilder

        PrintPrev = False           ' print to printer only - no print to view
        PrintDS = "IMPDS"           ' dataset
        ReportType = "CR_IN_AUCTION_NOTICE_RO" ' storedprocedure
        ReportSource = "CR_IN_AUCTION_NOTICE_RO.rpt"

        Dim InvoiceNumber As String
        InvoiceNumber = InputBox("Please Enter the Invoice Number", "Print Auction Notice", "")

        ' Check for valid number and exit if invalid
        If InvoiceNumber = "" Then
            GoTo Cleanup
        End If

        ' Input 55'10 becomes INVOICE_NUMBER = '55''10', with each quote doubled once.
        strSQLWhereClause.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
        strSQLWhereClause.Append(InvoiceNumber.Replace("'", "''"))
        strSQLWhereClause.Append("'")
        SQLWhereClause = strSQLWhereClause.ToString

        RCReportNumber = InvoiceNumber
        SQLSelectClause = IMPPrintInvoiceNumber(InvoiceNumber)

        TimerBypass = True
        Using _PrintView As New PRINT_VIEW
            _PrintView.ShowDialog(Me)
        End Using
        TimerBypass = False

        RCReportNumber = ""

Cleanup:
        strSQLWhereClause.Remove(0, strSQLWhereClause.Length)
        strSQLWhereClause = Nothing

        AppendSB("End Print IN Auction Notice RO")
        LogGSB()
    End Sub
    ''' <summary>
    ''' LO auction notice. It uses the same prompt title as the RO and BLANK auction handlers, so
    ''' only the log entries identify the variant.
    ''' </summary>
    Private Sub mnuINAuctionNoticePrintLO_Click(sender As Object, e As EventArgs) Handles mnuINAuctionNoticePrintLO.Click
        AppendSB("Print Menu - Print IN Auction Notice LO")
        Dim strSQLWhereClause As New System.Text.StringBuilder

        PrintPrev = False           ' print to printer only - no print to view
        PrintDS = "IMPDS"           ' dataset
        ReportType = "CR_IN_AUCTION_NOTICE_LO" ' storedprocedure
        ReportSource = "CR_IN_AUCTION_NOTICE_LO.rpt"

        Dim InvoiceNumber As String
        InvoiceNumber = InputBox("Please Enter the Invoice Number", "Print Auction Notice", "")

        ' Check for valid number and exit if invalid
        If InvoiceNumber = "" Then
            GoTo Cleanup
        End If

        strSQLWhereClause.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
        strSQLWhereClause.Append(InvoiceNumber.Replace("'", "''"))
        strSQLWhereClause.Append("'")
        SQLWhereClause = strSQLWhereClause.ToString

        ' RCReportNumber and SQLSelectClause are derived from the same raw invoice text, so they
        ' always describe the same invoice.
        RCReportNumber = InvoiceNumber
        SQLSelectClause = IMPPrintInvoiceNumber(InvoiceNumber)

        TimerBypass = True
        Using _PrintView As New PRINT_VIEW
            _PrintView.ShowDialog(Me)
        End Using
        TimerBypass = False

        RCReportNumber = ""

Cleanup:
        strSQLWhereClause.Remove(0, strSQLWhereClause.Length)
        strSQLWhereClause = Nothing

        AppendSB("End Print IN Auction Notice LO")
        LogGSB()
    End Sub
    ''' <summary>
    ''' BLANK auction notice. As with the blank impound notice, it still requires an invoice number
    ''' before anything is printed.
    ''' </summary>
    Private Sub mnuINAuctionNoticePrintBlank_Click(sender As Object, e As EventArgs) Handles mnuINAuctionNoticePrintBlank.Click
        AppendSB("Print Menu - Print IN Auction Notice BLANK")
        Dim strSQLWhereClause As New System.Text.StringBuilder

        PrintPrev = False           ' print to printer only - no print to view
        PrintDS = "IMPDS"           ' dataset
        ReportType = "CR_IN_AUCTION_NOTICE_BLANK" ' storedprocedure
        ReportSource = "CR_IN_AUCTION_NOTICE_BLANK.rpt"

        Dim InvoiceNumber As String
        InvoiceNumber = InputBox("Please Enter the Invoice Number", "Print Auction Notice", "")

        ' Check for valid number and exit if invalid
        If InvoiceNumber = "" Then
            GoTo Cleanup
        End If

        strSQLWhereClause.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
        strSQLWhereClause.Append(InvoiceNumber.Replace("'", "''"))
        strSQLWhereClause.Append("'")
        SQLWhereClause = strSQLWhereClause.ToString

        RCReportNumber = InvoiceNumber
        SQLSelectClause = IMPPrintInvoiceNumber(InvoiceNumber)

        TimerBypass = True
        Using _PrintView As New PRINT_VIEW
            _PrintView.ShowDialog(Me)
        End Using
        TimerBypass = False

        RCReportNumber = ""

' Cleanup runs whether or not the dialog was shown, so the builder is always cleared and the end
' entry is always logged.
Cleanup:
        strSQLWhereClause.Remove(0, strSQLWhereClause.Length)
        strSQLWhereClause = Nothing

        AppendSB("End Print IN Auction Notice BLANK")
        LogGSB()
    End Sub

    ''' <summary>
    ''' Prints the CR_IN_SALES_CERT report directly. The prompt title says Form-O, while the log
    ''' entries call it the Sales Certificate.
    ''' </summary>
    Private Sub mnuINFormOPrint_Click(sender As Object, e As EventArgs) Handles mnuINFormOPrint.Click
        AppendSB("Print Menu - Print IN Sales Certificate")
        Dim strSQLWhereClause As New System.Text.StringBuilder

        PrintPrev = False           ' print to printer only - no print to view
        PrintDS = "IMPDS"           ' dataset
        ReportType = "CR_IN_SALES_CERT"    ' storedprocedure
        ReportSource = "CR_IN_SALES_CERT.rpt"

        Dim InvoiceNumber As String
        InvoiceNumber = InputBox("Please Enter the Invoice Number", "Print Form-O", "")

        ' Check for valid number and exit if invalid
        If InvoiceNumber = "" Then
            GoTo Cleanup
        End If

        strSQLWhereClause.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
        strSQLWhereClause.Append(InvoiceNumber.Replace("'", "''"))
        strSQLWhereClause.Append("'")
        SQLWhereClause = strSQLWhereClause.ToString

        RCReportNumber = InvoiceNumber
        SQLSelectClause = IMPPrintInvoiceNumber(InvoiceNumber)

        ' TimerBypass is True only while the printing dialog is open and is lowered once it
        ' closes.
        TimerBypass = True
        Using _PrintView As New PRINT_VIEW
            _PrintView.ShowDialog(Me)
        End Using
        TimerBypass = False

        RCReportNumber = ""

Cleanup:
        strSQLWhereClause.Remove(0, strSQLWhereClause.Length)
        strSQLWhereClause = Nothing

        AppendSB("End Print IN Sales Certificate")
        LogGSB()
    End Sub

    ''' <summary>
    ''' Prints the CR_IN_OFFICER_AFFIDAVIT report directly. It follows the same prompt, filter and
    ''' modal-dialog sequence as the other IN handlers.
    ''' </summary>
    Private Sub mnuINAffidavitPrint_Click(sender As Object, e As EventArgs) Handles mnuINAffidavitPrint.Click
        AppendSB("Print Menu - Print IN Affidavit of Police Officer")
        Dim strSQLWhereClause As New System.Text.StringBuilder

        PrintPrev = False           ' print to printer only - no print to view
        PrintDS = "IMPDS"           ' dataset
        ReportType = "CR_IN_OFFICER_AFFIDAVIT"    ' storedprocedure
        ReportSource = "CR_IN_OFFICER_AFFIDAVIT.rpt"

        Dim InvoiceNumber As String
        InvoiceNumber = InputBox("Please Enter the Invoice Number", "Print Affidavit of Police Officer", "")

        ' Check for valid number and exit if invalid
        If InvoiceNumber = "" Then
            GoTo Cleanup
        End If

        strSQLWhereClause.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
        strSQLWhereClause.Append(InvoiceNumber.Replace("'", "''"))
        strSQLWhereClause.Append("'")
        SQLWhereClause = strSQLWhereClause.ToString

        RCReportNumber = InvoiceNumber
        ' SQLSelectClause is set last, just before the dialog, after the WHERE clause and
        ' RCReportNumber have been assigned.
        SQLSelectClause = IMPPrintInvoiceNumber(InvoiceNumber)

        TimerBypass = True
        Using _PrintView As New PRINT_VIEW
            _PrintView.ShowDialog(Me)
        End Using
        TimerBypass = False

        RCReportNumber = ""

' The end entry and LogGSB run on both paths, closing the pair opened by the start entry.
Cleanup:
        strSQLWhereClause.Remove(0, strSQLWhereClause.Length)
        strSQLWhereClause = Nothing

        AppendSB("End Print IN Affidavit of Police Officer")
        LogGSB()
    End Sub
End Class
