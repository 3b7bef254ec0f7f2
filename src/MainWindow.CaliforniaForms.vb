' Menu handlers that open California impound forms and notices for a single impound invoice. Most
' of them set shared print fields (the print flags, dataset name, report type and .rpt file) and
' ask for an invoice number with InputBox. They then build a WHERE clause on
' tbl_IMPOUNDS.INVOICE_NUMBER, take a select clause from IMPPrintInvoiceNumber, and show
' PRINT_VIEW modally. All shared fields are assigned before the dialog is created, TimerBypass is
' raised only around ShowDialog, and RCReportNumber is cleared once the dialog closes. Each
' working handler writes start and end entries with AppendSB and calls LogGSB last, even when the
' prompt is cancelled.
Imports TowAdmin.TowAdminClasses
Imports System.Text
Imports System.Data.SqlClient
Imports System.IO.Ports
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Management
Imports System.Printing

Partial Public Class MainWindow
    Inherits System.Windows.Forms.Form

#Region "==== Menu Procedures ===="

    ''' <summary>
    ''' Opens the same CR_CA_REG656_LB2 report as mnuREG656PH_Click but sets PrintPrev to False and
    ''' PrintCount to 1, while that handler sets PrintPrev to True and leaves PrintCount alone.
    ''' </summary>
    Private Sub mnuREG656PrintPH_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuREG656PrintPH.Click

        ' DESCRIPTION: Print Menu - View Rpt for Calif REG 656 Post Hold

        AppendSB("Print Menu - View REG 656 Post Hold")

        ' Holds the WHERE clause text. It stays empty when the prompt is cancelled and is emptied
        ' at the end on both paths.
        Dim SB As New Text.StringBuilder

        ' PrintPrev and PrintCount are shared form fields, so each is set here instead of keeping
        ' whatever an earlier report handler left in it.
        PrintPrev = False
        PrintCount = 1
        'Select record dataset 
        PrintDS = "IMPDS"
        ' The report name and its .rpt file travel through shared fields, not arguments, so they
        ' must be assigned before PRINT_VIEW is created further down.
        ReportType = "CR_CA_REG656_LB2"
        ReportSource = "CR_CA_REG656_LB2.rpt"

        Dim RCNumber As String = ""
        ' InputBox returns an empty string both for Cancel and for OK on an empty box, and either
        ' one skips the dialog.
        RCNumber = InputBox("Please Enter the Invoice Number", "Print REG 656 Report")

        ' Only an exact empty string counts as no input. An entry of spaces goes on and builds a
        ' clause that compares against those spaces.
        If RCNumber = "" Then
        Else
            ' On an empty builder, Insert at index 0 behaves like Append. For input 12345 the
            ' finished text is a leading space followed by WHERE tbl_IMPOUNDS.INVOICE_NUMBER =
            ' '12345'.
            SB.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            ' Each single quote is doubled so it stays inside the SQL string literal. For example,
            ' A'7 becomes A''7 and the clause ends with = 'A''7'.
            SB.Append(RCNumber.Replace("'", "''"))
            SB.Append("'")

            ' The clause keeps its leading space, so it can be placed right after other SQL text
            ' without adding a separator.
            SQLWhereClause = SB.ToString
            ' RCReportNumber receives the raw input. Only the WHERE clause has its quotes doubled.
            RCReportNumber = RCNumber

            ' IMPPrintInvoiceNumber also receives the raw, unescaped invoice number.
            SQLSelectClause = IMPPrintInvoiceNumber(RCNumber)

            ' TimerBypass stays True for exactly as long as the modal dialog is open, because
            ' ShowDialog does not return until the dialog closes.
            TimerBypass = True
            ' Using disposes the PRINT_VIEW form as soon as ShowDialog returns.
            Using frm As New PRINT_VIEW
                frm.ShowDialog(Me)
            End Using
            TimerBypass = False
            ' Cleared after the dialog closes, so this invoice number does not stay in the shared
            ' field for later code.
            RCReportNumber = ""
        End If

        ' The builder is emptied and released on both the cancel path and the print path.
        SB.Remove(0, SB.Length)
        SB = Nothing

        AppendSB("End View REG 656 Post Hold")
        ' LogGSB runs after both AppendSB entries for this handler are in place.
        LogGSB()

    End Sub

    ''' <summary>
    ''' Follows the same steps for the REG 659 report, also with PrintPrev False and PrintCount 1.
    ''' </summary>
    Private Sub mnuREG659Print_Click(sender As Object, e As EventArgs) Handles mnuREG659Print.Click

        ' DESCRIPTION: Print Menu - View Rpt for  REG 659

        AppendSB("Print Menu - View REG 659")

        Dim SB As New Text.StringBuilder

        ' These two values match the other handlers whose reports are reached from the Print menu
        ' entries above the release handler.
        PrintPrev = False
        PrintCount = 1
        'Select record dataset 
        PrintDS = "IMPDS"
        ReportType = "CR_CA_REG659"
        ReportSource = "CR_CA_REG659.rpt"

        Dim RCNumber As String = ""
        ' Only the prompt title differs from the other handlers. The input rules are the same.
        RCNumber = InputBox("Please Enter the Invoice Number", "Print REG 659 Report")

        If RCNumber = "" Then
        Else
            SB.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            ' Doubles single quotes exactly as in the first handler, so an entry of O'Brien is
            ' searched as O''Brien inside the quotes.
            SB.Append(RCNumber.Replace("'", "''"))
            SB.Append("'")

            SQLWhereClause = SB.ToString
            RCReportNumber = RCNumber

            ' The select clause is computed after the WHERE clause, but both are set before the
            ' dialog opens.
            SQLSelectClause = IMPPrintInvoiceNumber(RCNumber)

            ' Raised immediately before the modal form and lowered immediately after it.
            TimerBypass = True
            Using frm As New PRINT_VIEW
                frm.ShowDialog(Me)
            End Using
            TimerBypass = False
            ' Reset only on the print path. On the cancel path it was never assigned in this
            ' handler.
            RCReportNumber = ""
        End If

        SB.Remove(0, SB.Length)
        SB = Nothing

        AppendSB("End View REG 659")
        LogGSB()

    End Sub

    ''' <summary>
    ''' Follows the same sequence for CR_CA_REG668, with PrintPrev False and PrintCount 1.
    ''' </summary>
    Private Sub mnuREGPrint668_Click(sender As Object, e As EventArgs) Handles mnuREGPrint668.Click

        ' DESCRIPTION: Print Menu - View Rpt for  REG 668

        AppendSB("Print Menu - View REG 668")

        Dim SB As New Text.StringBuilder

        ' Resetting PrintCount to 1 here keeps a count set by an earlier handler from carrying
        ' over to this report.
        PrintPrev = False
        PrintCount = 1
        'Select record dataset 
        PrintDS = "IMPDS"
        ReportType = "CR_CA_REG668"
        ReportSource = "CR_CA_REG668.rpt"

        Dim RCNumber As String = ""
        RCNumber = InputBox("Please Enter the Invoice Number", "Print REG 668 Report")

        ' Cancelling skips straight to cleanup and logging. No shared SQL field is touched on that
        ' path.
        If RCNumber = "" Then
        Else
            SB.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            SB.Append(RCNumber.Replace("'", "''"))
            SB.Append("'")

            SQLWhereClause = SB.ToString
            RCReportNumber = RCNumber

            ' The raw input is passed here, even if it contains a quote.
            SQLSelectClause = IMPPrintInvoiceNumber(RCNumber)

            TimerBypass = True
            Using frm As New PRINT_VIEW
                frm.ShowDialog(Me)
            End Using
            TimerBypass = False
            ' Clearing this after the dialog mirrors the assignment made before it.
            RCReportNumber = ""
        End If

        SB.Remove(0, SB.Length)
        SB = Nothing

        AppendSB("End View REG 668")
        LogGSB()

    End Sub

    ''' <summary>
    ''' Follows the same sequence for CR_CA_REG684, with PrintPrev False and PrintCount 1.
    ''' </summary>
    Private Sub mnuREG684Print_Click(sender As Object, e As EventArgs) Handles mnuREG684Print.Click

        ' DESCRIPTION: Print Menu - View Rpt for  REG 684

        AppendSB("Print Menu - View REG 684")

        Dim SB As New Text.StringBuilder

        PrintPrev = False
        PrintCount = 1
        'Select record dataset 
        PrintDS = "IMPDS"
        ReportType = "CR_CA_REG684"
        ReportSource = "CR_CA_REG684.rpt"

        Dim RCNumber As String = ""
        RCNumber = InputBox("Please Enter the Invoice Number", "Print REG 684 Report")

        ' An empty entry leaves SQLWhereClause and SQLSelectClause at whatever values they held
        ' before this handler ran.
        If RCNumber = "" Then
        Else
            SB.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            SB.Append(RCNumber.Replace("'", "''"))
            SB.Append("'")

            SQLWhereClause = SB.ToString
            RCReportNumber = RCNumber

            ' Both SQL fields describe the single invoice just entered.
            SQLSelectClause = IMPPrintInvoiceNumber(RCNumber)

            TimerBypass = True
            Using frm As New PRINT_VIEW
                frm.ShowDialog(Me)
            End Using
            TimerBypass = False
            RCReportNumber = ""
        End If

        SB.Remove(0, SB.Length)
        SB = Nothing

        AppendSB("End View REG 684")
        LogGSB()

    End Sub

    ''' <summary>
    ''' Follows the same sequence for CR_CA_REG686, with PrintPrev False and PrintCount 1.
    ''' </summary>
    Private Sub mnuREG686Print_Click(sender As Object, e As EventArgs) Handles mnuREG686Print.Click

        ' DESCRIPTION: Print Menu - View Rpt for  REG 686

        AppendSB("Print Menu - View REG 686")

        Dim SB As New Text.StringBuilder

        PrintPrev = False
        PrintCount = 1
        'Select record dataset 
        PrintDS = "IMPDS"
        ReportType = "CR_CA_REG686"
        ReportSource = "CR_CA_REG686.rpt"

        Dim RCNumber As String = ""
        RCNumber = InputBox("Please Enter the Invoice Number", "Print REG 686 Report")

        ' Cancel or empty input ends the handler after logging only.
        If RCNumber = "" Then
        Else
            SB.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            SB.Append(RCNumber.Replace("'", "''"))
            SB.Append("'")

            SQLWhereClause = SB.ToString
            RCReportNumber = RCNumber

            SQLSelectClause = IMPPrintInvoiceNumber(RCNumber)

            ' TimerBypass is set only while PRINT_VIEW is shown modally.
            TimerBypass = True
            Using frm As New PRINT_VIEW
                frm.ShowDialog(Me)
            End Using
            TimerBypass = False
            RCReportNumber = ""
        End If

        SB.Remove(0, SB.Length)
        SB = Nothing

        AppendSB("End View REG 686")
        LogGSB()

    End Sub

    ''' <summary>
    ''' Opens CR_CA_REG138 through the usual prompt and dialog, with PrintPrev False and PrintCount
    ''' 1 like the handlers above it.
    ''' </summary>
    Private Sub mnuCAReleasePrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCAReleasePrint.Click

        ' DESCRIPTION: Print Menu - Print Rpt for Calif REG 138

        AppendSB("Print Menu - Print REG 138")

        Dim SB As New Text.StringBuilder

        PrintPrev = False
        PrintCount = 1
        'Select record dataset 
        PrintDS = "IMPDS"
        ReportType = "CR_CA_REG138"
        ReportSource = "CR_CA_REG138.rpt"

        Dim RCNumber As String = ""
        RCNumber = InputBox("Please Enter the Invoice Number", "Print REG 138 Report")

        If RCNumber = "" Then
        Else
            ' The WHERE clause is built the same way as in every prompting handler.
            SB.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            SB.Append(RCNumber.Replace("'", "''"))
            SB.Append("'")

            SQLWhereClause = SB.ToString
            RCReportNumber = RCNumber

            SQLSelectClause = IMPPrintInvoiceNumber(RCNumber)

            TimerBypass = True
            Using frm As New PRINT_VIEW
                frm.ShowDialog(Me)
            End Using
            TimerBypass = False
            RCReportNumber = ""
        End If

        SB.Remove(0, SB.Length)
        SB = Nothing

        AppendSB("End View REG 138")
        LogGSB()

    End Sub

    Private Sub mnuCAReleaseDataPrint_Click(sender As Object, e As EventArgs) Handles mnuCAReleaseDataPrint.Click

    End Sub

    ''' <summary>
    ''' Sets PrintPrev to True but leaves PrintCount unset, so the report uses whatever count a
    ''' previous handler stored.
    ''' </summary>
    Private Sub mnuCAWarranty_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCAWarranty.Click

        ' DESCRIPTION: Print Menu - View Rpt for Calif Warranty Report

        AppendSB("Print Menu - View CLB Seller's Warranty")

        ' Holds the WHERE clause text. It is emptied at the end whether or not a number was
        ' entered.
        Dim SB As New Text.StringBuilder

        PrintPrev = True
        'Select record dataset 
        PrintDS = "IMPDS"
        ReportType = "CR_CA_SWBPTOR"
        ReportSource = "CR_CA_SWBPTOR.rpt"

        Dim RCNumber As String = ""
        RCNumber = InputBox("Please Enter the Invoice Number", "Print Seller's Warranty")

        If RCNumber = "" Then
        Else
            SB.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            SB.Append(RCNumber.Replace("'", "''"))
            SB.Append("'")

            ' In this file only the warranty, removal notice, towing fees, INF 1126 and INF 70
            ' handlers set IMPSQLCriteria, always to the raw invoice number. The other handlers
            ' leave its earlier value in place.
            IMPSQLCriteria = RCNumber
            SQLWhereClause = SB.ToString

            RCReportNumber = RCNumber

            ' IMPPrintInvoiceNumber is called after IMPSQLCriteria is assigned.
            SQLSelectClause = IMPPrintInvoiceNumber(RCNumber)

            TimerBypass = True
            Using frm As New PRINT_VIEW
                frm.ShowDialog(Me)
            End Using
            TimerBypass = False
            RCReportNumber = ""
        End If

        SB.Remove(0, SB.Length)
        SB = Nothing

        AppendSB("End View CLB Seller's Warranty")
        LogGSB()

    End Sub

    ''' <summary>
    ''' Follows the same path as the warranty handler: PrintPrev True, PrintCount unchanged, and
    ''' IMPSQLCriteria set.
    ''' </summary>
    Private Sub mnuCARemovalNotice_Click(sender As Object, e As EventArgs) Handles mnuCARemovalNotice.Click

        ' DESCRIPTION: Print Menu - View Rpt for CA Removal Notice

        AppendSB("Print Menu - View CA Removal Notice")

        Dim SB As New Text.StringBuilder

        ' PrintCount is not set here, so an earlier handler's value stays in effect.
        PrintPrev = True
        'Select record dataset 
        PrintDS = "IMPDS"
        ReportType = "CR_CA_REMOVAL_NOTICE"
        ReportSource = "CR_CA_REMOVAL_NOTICE.rpt"

        Dim RCNumber As String = ""
        RCNumber = InputBox("Please Enter the Invoice Number", "Print Removal Notice")

        If RCNumber = "" Then
        Else
            SB.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            SB.Append(RCNumber.Replace("'", "''"))
            SB.Append("'")

            ' Receives the raw input before any SQL field is set.
            IMPSQLCriteria = RCNumber
            SQLWhereClause = SB.ToString

            RCReportNumber = RCNumber

            SQLSelectClause = IMPPrintInvoiceNumber(RCNumber)

            TimerBypass = True
            Using frm As New PRINT_VIEW
                frm.ShowDialog(Me)
            End Using
            TimerBypass = False
            RCReportNumber = ""
        End If

        SB.Remove(0, SB.Length)
        SB = Nothing

        AppendSB("End View CA Removal Notice")
        LogGSB()

    End Sub

    ''' <summary>
    ''' Has no prompt. It always opens the dialog for a fixed invoice value, so there is no cancel
    ''' path.
    ''' </summary>
    Private Sub mnuCATowingFeesAccessNotice_Click(sender As Object, e As EventArgs) Handles mnuCATowingFeesAccessNotice.Click

        ' DESCRIPTION: Print Menu - Print CA Towing Fees and Access Notice

        AppendSB("Print Menu - Print CA Towing Fees and Access Notice")

        Dim SB As New Text.StringBuilder

        ' Sets both PrintPrev to True and PrintCount to 1, unlike the other handlers that set
        ' PrintPrev to True.
        PrintPrev = True
        'Select record dataset 
        PrintCount = 1
        PrintDS = "IMPDS"
        ReportType = "CR_CA_CVC22651_07"
        ReportSource = "CR_CA_CVC22651_07.rpt"

        ' This fixed value feeds IMPSQLCriteria, the WHERE clause, RCReportNumber and the select
        ' clause below.
        Dim RCNumber As String = "TALVETIA"


        SB.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
        ' Appended without doubling quotes. The constant contains no single quote, so the literal
        ' still closes correctly.
        SB.Append(RCNumber)
        SB.Append("'")

        IMPSQLCriteria = RCNumber
        SQLWhereClause = SB.ToString

        RCReportNumber = RCNumber

        SQLSelectClause = IMPPrintInvoiceNumber(RCNumber)

        ' With no early exit, TimerBypass is raised on every click of this menu.
        TimerBypass = True
        Using frm As New PRINT_VIEW
            frm.ShowDialog(Me)
        End Using
        TimerBypass = False
        ' Cleared after the dialog just as in the prompting handlers.
        RCReportNumber = ""

        SB.Remove(0, SB.Length)
        SB = Nothing

        AppendSB("End Print CA Towing Fees and Access Notice")
        LogGSB()

    End Sub


    ''' <summary>
    ''' Follows the same sequence for CR_CA_INF1126, with PrintPrev True, PrintCount unchanged and
    ''' IMPSQLCriteria set.
    ''' </summary>
    Private Sub mnuINF1126_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuINF1126.Click

        ' DESCRIPTION: Print Menu - View Rpt for Calif INF 1126

        AppendSB("Print Menu - View INF 1126")

        Dim SB As New Text.StringBuilder

        PrintPrev = True
        'Select record dataset 
        PrintDS = "IMPDS"
        ReportType = "CR_CA_INF1126"
        ReportSource = "CR_CA_INF1126.rpt"

        Dim RCNumber As String = ""
        RCNumber = InputBox("Please Enter the Invoice Number", "Print INF 1126 Report")

        ' Only an exact empty string stops the handler here.
        If RCNumber = "" Then
        Else
            SB.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            SB.Append(RCNumber.Replace("'", "''"))
            SB.Append("'")

            ' IMPSQLCriteria receives the invoice number before the WHERE clause is stored.
            IMPSQLCriteria = RCNumber
            SQLWhereClause = SB.ToString

            RCReportNumber = RCNumber

            SQLSelectClause = IMPPrintInvoiceNumber(RCNumber)

            TimerBypass = True
            Using frm As New PRINT_VIEW
                frm.ShowDialog(Me)
            End Using
            TimerBypass = False
            RCReportNumber = ""
        End If

        SB.Remove(0, SB.Length)
        SB = Nothing

        AppendSB("End View INF 1126")
        LogGSB()

    End Sub

    ''' <summary>
    ''' Follows the same sequence for CR_CA_INF70, setting IMPSQLCriteria like the INF 1126 handler.
    ''' </summary>
    Private Sub mnuINF70_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuINF70.Click

        ' DESCRIPTION: Print Menu - View Rpt for Calif INF 70

        AppendSB("Print Menu - View INF 70")

        Dim SB As New Text.StringBuilder

        PrintPrev = True
        'Select record dataset 
        PrintDS = "IMPDS"
        ReportType = "CR_CA_INF70"
        ReportSource = "CR_CA_INF70.rpt"

        Dim RCNumber As String = ""
        RCNumber = InputBox("Please Enter the Invoice Number", "Print INF 70 Report")

        If RCNumber = "" Then
        Else
            SB.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            SB.Append(RCNumber.Replace("'", "''"))
            SB.Append("'")

            ' The raw number is stored without quote doubling.
            IMPSQLCriteria = RCNumber
            SQLWhereClause = SB.ToString

            RCReportNumber = RCNumber

            SQLSelectClause = IMPPrintInvoiceNumber(RCNumber)

            TimerBypass = True
            Using frm As New PRINT_VIEW
                frm.ShowDialog(Me)
            End Using
            TimerBypass = False
            RCReportNumber = ""
        End If

        SB.Remove(0, SB.Length)
        SB = Nothing

        AppendSB("End View INF 70")
        LogGSB()

    End Sub

    ''' <summary>
    ''' Opens CR_CA_REG168 with PrintPrev True and does not touch IMPSQLCriteria or PrintCount.
    ''' </summary>
    Private Sub mnuREG168_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuREG168.Click

        ' DESCRIPTION: Print Menu - View Rpt for Calif REG 168

        AppendSB("Print Menu - View REG 168")

        Dim SB As New Text.StringBuilder

        PrintPrev = True
        'Select record dataset 
        PrintDS = "IMPDS"
        ReportType = "CR_CA_REG168"
        ReportSource = "CR_CA_REG168.rpt"

        Dim RCNumber As String = ""
        RCNumber = InputBox("Please Enter the Invoice Number", "Print REG 168 Report")

        If RCNumber = "" Then
        Else
            SB.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            SB.Append(RCNumber.Replace("'", "''"))
            SB.Append("'")

            SQLWhereClause = SB.ToString
            RCReportNumber = RCNumber

            ' The select clause is built from the raw number entered above.
            SQLSelectClause = IMPPrintInvoiceNumber(RCNumber)

            TimerBypass = True
            Using frm As New PRINT_VIEW
                frm.ShowDialog(Me)
            End Using
            TimerBypass = False
            RCReportNumber = ""
        End If

        SB.Remove(0, SB.Length)
        SB = Nothing

        AppendSB("End View REG 168")
        LogGSB()

    End Sub

    ''' <summary>
    ''' Follows the same steps as the REG 168 handler, using the CR_CA_REG168A report.
    ''' </summary>
    Private Sub mnuREG168A_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuREG168A.Click

        ' DESCRIPTION: Print Menu - View Rpt for Calif REG 168A

        AppendSB("Print Menu - View REG 168A")

        Dim SB As New Text.StringBuilder

        PrintPrev = True
        'Select record dataset 
        PrintDS = "IMPDS"
        ReportType = "CR_CA_REG168A"
        ReportSource = "CR_CA_REG168A.rpt"

        Dim RCNumber As String = ""
        RCNumber = InputBox("Please Enter the Invoice Number", "Print REG 168A Report")

        ' Cancelling leaves every shared SQL field unchanged.
        If RCNumber = "" Then
        Else
            SB.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            SB.Append(RCNumber.Replace("'", "''"))
            SB.Append("'")

            SQLWhereClause = SB.ToString
            RCReportNumber = RCNumber

            SQLSelectClause = IMPPrintInvoiceNumber(RCNumber)

            TimerBypass = True
            Using frm As New PRINT_VIEW
                frm.ShowDialog(Me)
            End Using
            TimerBypass = False
            RCReportNumber = ""
        End If

        SB.Remove(0, SB.Length)
        SB = Nothing

        AppendSB("End View REG 168A")
        LogGSB()

    End Sub

    ''' <summary>
    ''' Follows the same steps for CR_CA_REG256, with PrintPrev True and PrintCount unchanged.
    ''' </summary>
    Private Sub mnuREG256_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuREG256.Click

        ' DESCRIPTION: Print Menu - View Rpt for Calif REG 256

        AppendSB("Print Menu - View REG 256")

        Dim SB As New Text.StringBuilder

        PrintPrev = True
        'Select record dataset 
        PrintDS = "IMPDS"
        ReportType = "CR_CA_REG256"
        ReportSource = "CR_CA_REG256.rpt"

        Dim RCNumber As String = ""
        RCNumber = InputBox("Please Enter the Invoice Number", "Print REG 256 Report")

        If RCNumber = "" Then
        Else
            SB.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            ' Doubles single quotes so the value stays inside the literal.
            SB.Append(RCNumber.Replace("'", "''"))
            SB.Append("'")

            SQLWhereClause = SB.ToString
            RCReportNumber = RCNumber

            SQLSelectClause = IMPPrintInvoiceNumber(RCNumber)

            TimerBypass = True
            Using frm As New PRINT_VIEW
                frm.ShowDialog(Me)
            End Using
            TimerBypass = False
            RCReportNumber = ""
        End If

        SB.Remove(0, SB.Length)
        SB = Nothing

        AppendSB("End View REG 256")
        LogGSB()

    End Sub

    ''' <summary>
    ''' Follows the same steps for CR_CA_REG262, with PrintPrev True and PrintCount unchanged.
    ''' </summary>
    Private Sub mnuREG262_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuREG262.Click

        ' DESCRIPTION: Print Menu - View Rpt for Calif REG 262

        AppendSB("Print Menu - View REG 262")

        Dim SB As New Text.StringBuilder

        PrintPrev = True
        'Select record dataset 
        PrintDS = "IMPDS"
        ReportType = "CR_CA_REG262"
        ReportSource = "CR_CA_REG262.rpt"

        Dim RCNumber As String = ""
        RCNumber = InputBox("Please Enter the Invoice Number", "Print REG 262 Report")

        If RCNumber = "" Then
        Else
            SB.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            SB.Append(RCNumber.Replace("'", "''"))
            SB.Append("'")

            SQLWhereClause = SB.ToString
            RCReportNumber = RCNumber

            SQLSelectClause = IMPPrintInvoiceNumber(RCNumber)

            ' TimerBypass is True only while ShowDialog is blocking.
            TimerBypass = True
            Using frm As New PRINT_VIEW
                frm.ShowDialog(Me)
            End Using
            TimerBypass = False
            RCReportNumber = ""
        End If

        SB.Remove(0, SB.Length)
        SB = Nothing

        AppendSB("End View REG 262")
        LogGSB()

    End Sub

    ''' <summary>
    ''' Follows the same steps for CR_CA_REG280, with PrintPrev True and PrintCount unchanged.
    ''' </summary>
    Private Sub mnuREG280_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuREG280.Click

        ' DESCRIPTION: Print Menu - View Rpt for Calif REG 280

        AppendSB("Print Menu - View REG 280")

        Dim SB As New Text.StringBuilder

        PrintPrev = True
        'Select record dataset 
        PrintDS = "IMPDS"
        ReportType = "CR_CA_REG280"
        ReportSource = "CR_CA_REG280.rpt"

        Dim RCNumber As String = ""
        RCNumber = InputBox("Please Enter the Invoice Number", "Print REG 280 Report")

        If RCNumber = "" Then
        Else
            SB.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            SB.Append(RCNumber.Replace("'", "''"))
            SB.Append("'")

            SQLWhereClause = SB.ToString
            ' Stores the raw invoice number for the duration of the dialog.
            RCReportNumber = RCNumber

            SQLSelectClause = IMPPrintInvoiceNumber(RCNumber)

            TimerBypass = True
            Using frm As New PRINT_VIEW
                frm.ShowDialog(Me)
            End Using
            TimerBypass = False
            RCReportNumber = ""
        End If

        SB.Remove(0, SB.Length)
        SB = Nothing

        AppendSB("End View REG 280")
        LogGSB()

    End Sub

    ''' <summary>
    ''' Follows the same steps for CR_CA_REG343, with PrintPrev True and PrintCount unchanged.
    ''' </summary>
    Private Sub mnuREG343_Click(sender As Object, e As EventArgs)

        ' DESCRIPTION: Print Menu - View Rpt for Calif REG 343

        AppendSB("Print Menu - View REG 343")

        Dim SB As New Text.StringBuilder

        PrintPrev = True
        'Select record dataset 
        PrintDS = "IMPDS"
        ReportType = "CR_CA_REG343"
        ReportSource = "CR_CA_REG343.rpt"

        Dim RCNumber As String = ""
        RCNumber = InputBox("Please Enter the Invoice Number", "Print REG 343 Report")

        If RCNumber = "" Then
        Else
            SB.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            SB.Append(RCNumber.Replace("'", "''"))
            SB.Append("'")

            SQLWhereClause = SB.ToString
            RCReportNumber = RCNumber

            ' The select clause again receives the raw number rather than the escaped text.
            SQLSelectClause = IMPPrintInvoiceNumber(RCNumber)

            TimerBypass = True
            Using frm As New PRINT_VIEW
                frm.ShowDialog(Me)
            End Using
            TimerBypass = False
            RCReportNumber = ""
        End If

        SB.Remove(0, SB.Length)
        SB = Nothing

        AppendSB("End View REG 343")
        LogGSB()

    End Sub

    ''' <summary>
    ''' Opens CR_CA_REG656 with PrintPrev True. The post hold variant uses the separate
    ''' CR_CA_REG656_LB2 report.
    ''' </summary>
    Private Sub mnuREG656_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuREG656.Click

        ' DESCRIPTION: Print Menu - View Rpt for Calif REG 656

        AppendSB("Print Menu - View REG 656")

        Dim SB As New Text.StringBuilder

        PrintPrev = True
        'Select record dataset 
        PrintDS = "IMPDS"
        ReportType = "CR_CA_REG656"
        ReportSource = "CR_CA_REG656.rpt"

        Dim RCNumber As String = ""
        RCNumber = InputBox("Please Enter the Invoice Number", "Print REG 656 Report")

        If RCNumber = "" Then
        Else
            SB.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            SB.Append(RCNumber.Replace("'", "''"))
            SB.Append("'")

            SQLWhereClause = SB.ToString
            RCReportNumber = RCNumber

            ' Computed only after a non-empty invoice number has been entered.
            SQLSelectClause = IMPPrintInvoiceNumber(RCNumber)

            TimerBypass = True
            Using frm As New PRINT_VIEW
                frm.ShowDialog(Me)
            End Using
            TimerBypass = False
            RCReportNumber = ""
        End If

        SB.Remove(0, SB.Length)
        SB = Nothing

        AppendSB("End View REG 656")
        LogGSB()

    End Sub

    ''' <summary>
    ''' Opens CR_CA_REG656_LB2 with PrintPrev True and PrintCount unchanged, whereas
    ''' mnuREG656PrintPH_Click uses PrintPrev False and PrintCount 1.
    ''' </summary>
    Private Sub mnuREG656PH_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuREG656PH.Click

        ' DESCRIPTION: Print Menu - View Rpt for Calif REG 656 Post Hold

        AppendSB("Print Menu - View REG 656 Post Hold")

        Dim SB As New Text.StringBuilder

        PrintPrev = True
        'Select record dataset 
        PrintDS = "IMPDS"
        ReportType = "CR_CA_REG656_LB2"
        ReportSource = "CR_CA_REG656_LB2.rpt"

        Dim RCNumber As String = ""
        ' The prompt title is the same as the plain REG 656 handler's, so the title alone does not
        ' show which report is being opened.
        RCNumber = InputBox("Please Enter the Invoice Number", "Print REG 656 Report")

        If RCNumber = "" Then
        Else
            SB.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            SB.Append(RCNumber.Replace("'", "''"))
            SB.Append("'")

            SQLWhereClause = SB.ToString
            RCReportNumber = RCNumber

            SQLSelectClause = IMPPrintInvoiceNumber(RCNumber)

            TimerBypass = True
            Using frm As New PRINT_VIEW
                frm.ShowDialog(Me)
            End Using
            TimerBypass = False
            ' Cleared after the dialog so no invoice number remains in the shared field once this
            ' handler finishes.
            RCReportNumber = ""
        End If

        SB.Remove(0, SB.Length)
        SB = Nothing

        AppendSB("End View REG 656 Post Hold")
        LogGSB()

    End Sub

#End Region

End Class
