' Drives the Washington forms entries of the Print menu. Most handlers follow one pattern: set the
' shared report fields (PrintPrev, PrintCount, PrintDS, ReportType, ReportSource), ask for an
' invoice number, turn it into a WHERE clause on tbl_IMPOUNDS.INVOICE_NUMBER, and open PRINT_VIEW
' modally while TimerBypass is True. The bulk handlers instead open a due-list dialog or build a
' filtered inventory query. Some handlers then clear KeepDBConnectionOpen and run an Update
' routine. Every handler records its steps with AppendSB and writes them out with LogGSB as its
' last call.
Option Explicit On
Option Infer Off
Option Strict On

Imports ADODB
Imports System.Data.OleDb
Imports System.Text

Imports Telerik.WinControls.UI
Imports Telerik.WinControls.Data
Imports Telerik.WinControls.UI.Export
Imports Telerik.WinControls
Imports Telerik.Windows.Documents.Fixed.Model
Imports Telerik.Windows.Documents.Fixed.FormatProviders.Pdf
Imports Telerik.WinControls.Primitives

Partial Public Class MainWindow
    Inherits System.Windows.Forms.Form

#Region "Print Menu"
    ''' <summary>
    ''' Prints the no-lien abandoned vehicle report for a typed invoice number. UpdateAbandoned sits
    ''' after the If block, so it runs even when the prompt is cancelled or left empty.
    ''' </summary>
    Private Sub mnuAVRPrintNoLien_Click(sender As Object, e As EventArgs) Handles mnuAVRPrintNoLien.Click
        AppendSB("Print Menu - Click AVR Print - No Lien")

        ' These shared fields are written before any dialog opens. PrintPrev False and PrintCount
        ' 1 are set by every single-invoice handler here; only mnuAllAVRInfo_Click sets PrintPrev
        ' True.
        PrintPrev = False
        PrintCount = 1
        PrintDS = "IMPDS"
        ReportType = "CR_WA_AVR_NOLIEN"
        ' IMPSQLCriteria takes the invoice shown on the form, while the WHERE clause below uses
        ' the typed number, so the two can name different invoices.
        IMPSQLCriteria = Me.IMPlblInvoiceNumberData.Text
        ReportSource = "CR_WA_AVR_NOLIEN.rpt"

        Dim SQLWhereClause As New StringBuilder

        ' InputBox returns an empty string both when Cancel is pressed and when nothing is typed,
        ' so the check below treats both cases the same.
        Dim InvoiceNumber As String = InputBox("Please Enter the Invoice Number", "Print Abandoned Vehicle Report")

        ' The empty Then branch means nothing is printed for an empty answer; a string of spaces
        ' is not empty and still goes on to the query.
        If InvoiceNumber = "" Then
        Else
            ' On the new, empty builder, Insert at position 0 acts like Append and puts the
            ' opening of the quoted literal before the value.
            SQLWhereClause.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            ' Single quotes are doubled so the value stays inside the SQL literal. For example,
            ' typing 12'A yields WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '12''A'.
            SQLWhereClause.Append(InvoiceNumber.Replace("'", "''"))
            SQLWhereClause.Append("'")
            ' ToString copies the text into the global, so emptying the builder at the end of the
            ' method leaves TowAdminGlobal.SQLWhereClause unchanged.
            TowAdminGlobal.SQLWhereClause = SQLWhereClause.ToString
            RCReportNumber = InvoiceNumber
            ' SQLSelectClause is replaced with the query IMPPrintInvoiceNumber builds for this
            ' invoice, and it stays set after the dialog closes.
            SQLSelectClause = IMPPrintInvoiceNumber(InvoiceNumber)
            ' TimerBypass is True only while the modal dialog is open and goes back to False once
            ' ShowDialog returns.
            TimerBypass = True
            ' Using disposes the dialog after ShowDialog returns, since a form shown modally is
            ' not disposed just by being closed.
            Using PRINTIMP As New PRINT_VIEW
                PRINTIMP.ShowDialog(Me)
            End Using
            TimerBypass = False
            ' RCReportNumber holds the typed invoice only for the time the dialog is open and is
            ' cleared afterwards.
            RCReportNumber = ""
        End If

        ' KeepDBConnectionOpen is cleared before UpdateAbandoned runs, on both the empty and the
        ' non-empty branch.
        KeepDBConnectionOpen = False

        UpdateAbandoned()

        ' Only the local builder is emptied; the globals assigned above keep their values.
        SQLWhereClause.Remove(0, SQLWhereClause.Length)
        SQLWhereClause = Nothing
        AppendSB("End AVR Print")
        LogGSB()
    End Sub
    ''' <summary>
    ''' Uses the same flow as mnuAVRPrintNoLien_Click, but with the CR_WA_AVR_INFO report.
    ''' UpdateAbandoned likewise runs whether or not an invoice was entered.
    ''' </summary>
    Private Sub mnuAVRInfoPrint_Click(sender As Object, e As EventArgs) Handles mnuAVRInfoPrint.Click
        AppendSB("Print Menu - Click AVR Info Print")
        PrintPrev = False
        PrintCount = 1
        PrintDS = "IMPDS"
        ReportType = "CR_WA_AVR_INFO"

        IMPSQLCriteria = Me.IMPlblInvoiceNumberData.Text
        ReportSource = "CR_WA_AVR_INFO.rpt"

        Dim SQLWhereClause As New StringBuilder

        Dim InvoiceNumber As String = InputBox("Please Enter the Invoice Number", "Print Abandoned Vehicle Report")

        If InvoiceNumber = "" Then
        Else
            SQLWhereClause.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            SQLWhereClause.Append(InvoiceNumber.Replace("'", "''"))
            SQLWhereClause.Append("'")
            TowAdminGlobal.SQLWhereClause = SQLWhereClause.ToString
            RCReportNumber = InvoiceNumber
            SQLSelectClause = IMPPrintInvoiceNumber(InvoiceNumber)
            TimerBypass = True
            Using PRINTIMP As New PRINT_VIEW
                PRINTIMP.ShowDialog(Me)
            End Using
            TimerBypass = False
            RCReportNumber = ""
        End If

        KeepDBConnectionOpen = False

        UpdateAbandoned()

        SQLWhereClause.Remove(0, SQLWhereClause.Length)
        SQLWhereClause = Nothing
        AppendSB("AVR Info Print")
        LogGSB()
    End Sub
    ''' <summary>
    ''' Laser variant of the AVR info print, using CR_WA_AVR_INFO_LASER. The prompt, the dialog and
    ''' the unconditional UpdateAbandoned call are the same as in the other AVR handlers.
    ''' </summary>
    Private Sub mnuAVRInfoPrintLaser_Click(sender As Object, e As EventArgs) Handles mnuAVRInfoPrintLaser.Click
        AppendSB("Print Menu - Click AVR Info Print Laser")
        PrintPrev = False
        PrintCount = 1
        PrintDS = "IMPDS"
        ReportType = "CR_WA_AVR_INFO_LASER"

        IMPSQLCriteria = Me.IMPlblInvoiceNumberData.Text
        ReportSource = "CR_WA_AVR_INFO_LASER.rpt"

        Dim SQLWhereClause As New StringBuilder

        Dim InvoiceNumber As String = InputBox("Please Enter the Invoice Number", "Print Abandoned Vehicle Report")

        If InvoiceNumber = "" Then
        Else
            SQLWhereClause.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            SQLWhereClause.Append(InvoiceNumber.Replace("'", "''"))
            SQLWhereClause.Append("'")
            TowAdminGlobal.SQLWhereClause = SQLWhereClause.ToString
            RCReportNumber = InvoiceNumber
            SQLSelectClause = IMPPrintInvoiceNumber(InvoiceNumber)
            TimerBypass = True
            Using PRINTIMP As New PRINT_VIEW
                PRINTIMP.ShowDialog(Me)
            End Using
            TimerBypass = False
            RCReportNumber = ""
        End If

        KeepDBConnectionOpen = False

        UpdateAbandoned()

        SQLWhereClause.Remove(0, SQLWhereClause.Length)
        SQLWhereClause = Nothing
        AppendSB("End AVR Info Print Laser")
        LogGSB()
    End Sub
    ''' <summary>
    ''' Opens the NOI due dialog, then runs UpdatePrintNOI inside the XProcessCount bracket. No
    ''' invoice is asked for and no report fields are set here.
    ''' </summary>
    Private Sub mnuAllNOIPrint_Click(sender As Object, e As EventArgs) Handles mnuAllNOIPrint.Click
        AppendSB("Print Menu - Click All NOI Print")

        TimerBypass = True
        Using IMPPrintNOIDue As New IMPPrintNOIDue
            IMPPrintNOIDue.ShowDialog(Me)
        End Using
        TimerBypass = False

        ' XProcessCount counts nested processing runs. From 0 it becomes 1 and the check below
        ' starts XProcessing. If another run has already raised it to 1, it becomes 2 and no
        ' second start happens.
        WorkingBit = True
        XProcessCount += 1
        ' A ClassXProcessing(11) instance is created on every call, but Start is called only when
        ' this is the outermost run.
        Dim XProcessing As New ClassXProcessing(11)

        If XProcessCount <= 1 Then
            ' Clamping to 1 also recovers from a count that had gone below zero: -1 + 1 = 0 passes
            ' the <= 1 test and is reset to 1.
            XProcessCount = 1
            ' Progress is set to 1 of 100 just before Start is called.
            SplashProgressMax = 100
            SplashProgress = 1
            XProcessing.Start()
        End If

        KeepDBConnectionOpen = False

        ' UpdatePrintNOI runs after the due dialog has closed, however that dialog was closed.
        UpdatePrintNOI()


        ' The decrement mirrors the increment above. At 2 the count drops to 1 and the outer run
        ' keeps WorkingBit True; only at 0 or below is WorkingBit cleared and the count clamped to
        ' 0.
        XProcessCount -= 1
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            XProcessing = Nothing
            ' GC.Collect forces a full collection once the processing reference has been dropped.
            GC.Collect()
        End If

        AppendSB("End All NOI Print")
        LogGSB()
    End Sub
    ''' <summary>
    ''' Uses the same bracket as mnuAllNOIPrint_Click, with the NOCAS due dialog and
    ''' UpdatePrintNOCAS.
    ''' </summary>
    Private Sub mnuAllNOCASPrint_Click(sender As Object, e As EventArgs) Handles mnuAllNOCASPrint.Click
        AppendSB("Print Menu - Click All NOCAS Print")
        TimerBypass = True
        Using IMPPrintNOCASDue As New IMPPrintNOCASDue
            IMPPrintNOCASDue.ShowDialog(Me)
        End Using
        TimerBypass = False

        WorkingBit = True
        XProcessCount += 1
        Dim XProcessing As New ClassXProcessing(11)

        If XProcessCount <= 1 Then
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            XProcessing.Start()
        End If

        KeepDBConnectionOpen = False

        UpdatePrintNOCAS()

        XProcessCount -= 1
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            XProcessing = Nothing
            GC.Collect()
        End If

        AppendSB("End All NOCAS Print")
        LogGSB()
    End Sub
    ''' <summary>
    ''' Prints the Notice of Vehicle Impound. Unlike the AVR handlers, the KeepDBConnectionOpen
    ''' reset and UpdatePrintNOI sit inside the Else branch, so they run only when an invoice number
    ''' was entered.
    ''' </summary>
    Private Sub mnuNOVIPrint_Click(sender As Object, e As EventArgs) Handles mnuNOVIPrint.Click
        AppendSB("Print Menu - Click NOVI Print")
        PrintPrev = False
        PrintCount = 1
        PrintDS = "IMPDS"
        ReportType = "CR_WA_NOVI"

        IMPSQLCriteria = Me.IMPlblInvoiceNumberData.Text
        ReportSource = "CR_WA_NOVI.rpt"

        Dim SQLWhereClause As New StringBuilder

        Dim InvoiceNumber As String = InputBox("Please Enter the Invoice Number", "Print Notice of Vehicle Impound") 'GET INPUT FROM USER VIA INPUTBOX

        If InvoiceNumber = "" Then 'IF USER ENTERS NOTHING SKIP PRINTING
        Else
            SQLWhereClause.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")  'CREATE WHERE CRITERIA BASED ON USER ENTERED VALUE
            SQLWhereClause.Append(InvoiceNumber.Replace("'", "''"))
            SQLWhereClause.Append("'")
            TowAdminGlobal.SQLWhereClause = SQLWhereClause.ToString
            RCReportNumber = InvoiceNumber
            SQLSelectClause = IMPPrintInvoiceNumber(InvoiceNumber)  'CREATE A NEW SELECT CLAUSE SO
            TimerBypass = True
            Using PRINTIMP As New PRINT_VIEW
                PRINTIMP.ShowDialog(Me)
            End Using
            TimerBypass = False
            RCReportNumber = ""

            KeepDBConnectionOpen = False
            UpdatePrintNOI()

        End If
        SQLWhereClause.Remove(0, SQLWhereClause.Length)
        SQLWhereClause = Nothing
        AppendSB("End NOVI Print")
        LogGSB()
    End Sub
    ''' <summary>
    ''' Prints the Notice of Custody and Sale. As in mnuNOVIPrint_Click, UpdatePrintNOCAS runs only
    ''' after a non-empty invoice number.
    ''' </summary>
    Private Sub mnuNOCASPrint_Click(sender As Object, e As EventArgs) Handles mnuNOCASPrint.Click
        AppendSB("Print Menu - Click NOCAS Print")
        PrintPrev = False
        PrintCount = 1
        PrintDS = "IMPDS"
        ReportType = "CR_WA_NOCAS"

        IMPSQLCriteria = Me.IMPlblInvoiceNumberData.Text
        ReportSource = "CR_WA_NOCAS.rpt"

        Dim SQLWhereClause As New StringBuilder

        Dim InvoiceNumber As String = InputBox("Please Enter the Invoice Number", "Print Notice of Custody and Sale") 'GET INPUT FROM USER VIA INPUTBOX

        If InvoiceNumber = "" Then 'IF USER ENTERS NOTHING SKIP PRINTING
        Else
            SQLWhereClause.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")  'CREATE WHERE CRITERIA BASED ON USER ENTERED VALUE
            SQLWhereClause.Append(InvoiceNumber.Replace("'", "''"))
            SQLWhereClause.Append("'")
            TowAdminGlobal.SQLWhereClause = SQLWhereClause.ToString
            RCReportNumber = InvoiceNumber
            SQLSelectClause = IMPPrintInvoiceNumber(InvoiceNumber)  'CREATE A NEW SELECT CLAUSE SO
            TimerBypass = True
            Using PRINTIMP As New PRINT_VIEW
                PRINTIMP.ShowDialog(Me)
            End Using
            TimerBypass = False
            RCReportNumber = ""

            KeepDBConnectionOpen = False
            UpdatePrintNOCAS()

        End If
        SQLWhereClause.Remove(0, SQLWhereClause.Length)
        SQLWhereClause = Nothing
        AppendSB("End NOCAS Print")
        LogGSB()
    End Sub
    ''' <summary>
    ''' Prints the Notice of Right of Redemption. No Update routine is called and
    ''' KeepDBConnectionOpen is left as it was, so apart from the dialog this handler changes only
    ''' the shared report fields and the log.
    ''' </summary>
    Private Sub mnuNORORPrint_Click(sender As Object, e As EventArgs) Handles mnuNORORPrint.Click
        AppendSB("Print Menu - Click NOROR Print")
        PrintPrev = False
        PrintCount = 1
        PrintDS = "IMPDS"
        ReportType = "CR_WA_NOROR"

        IMPSQLCriteria = Me.IMPlblInvoiceNumberData.Text
        ReportSource = "CR_WA_NOROR.rpt"

        Dim SQLWhereClause As New StringBuilder

        Dim InvoiceNumber As String = InputBox("Please Enter the Invoice Number", "Print Notice of Right of Redemption") 'GET INPUT FROM USER VIA INPUTBOX

        If InvoiceNumber = "" Then 'IF USER ENTERS NOTHING SKIP PRINTING
        Else
            SQLWhereClause.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")  'CREATE WHERE CRITERIA BASED ON USER ENTERED VALUE
            SQLWhereClause.Append(InvoiceNumber.Replace("'", "''"))
            SQLWhereClause.Append("'")
            TowAdminGlobal.SQLWhereClause = SQLWhereClause.ToString
            RCReportNumber = InvoiceNumber
            SQLSelectClause = IMPPrintInvoiceNumber(InvoiceNumber)  'CREATE A NEW SELECT CLAUSE SO
            TimerBypass = True
            Using PRINTIMP As New PRINT_VIEW
                PRINTIMP.ShowDialog(Me)
            End Using
            TimerBypass = False
            RCReportNumber = ""
        End If
        SQLWhereClause.Remove(0, SQLWhereClause.Length)
        SQLWhereClause = Nothing
        AppendSB("End NOROR Print")
        LogGSB()
    End Sub
    ''' <summary>
    ''' Prints the hearing request, following the same print-only pattern as mnuNORORPrint_Click
    ''' with CR_WA_IVHR.
    ''' </summary>
    Private Sub mnuIVHRPrint_Click(sender As Object, e As EventArgs) Handles mnuIVHRPrint.Click
        AppendSB("Print Menu - Click IVHR Print")
        PrintPrev = False
        PrintCount = 1
        PrintDS = "IMPDS"
        ReportType = "CR_WA_IVHR"

        IMPSQLCriteria = Me.IMPlblInvoiceNumberData.Text
        ReportSource = "CR_WA_IVHR.rpt"

        Dim SQLWhereClause As New StringBuilder

        Dim InvoiceNumber As String = InputBox("Please Enter the Invoice Number", "Print Impounded Vehicle Hearing Request") 'GET INPUT FROM USER VIA INPUTBOX

        If InvoiceNumber = "" Then 'IF USER ENTERS NOTHING SKIP PRINTING
        Else
            SQLWhereClause.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")  'CREATE WHERE CRITERIA BASED ON USER ENTERED VALUE
            SQLWhereClause.Append(InvoiceNumber.Replace("'", "''"))
            SQLWhereClause.Append("'")
            TowAdminGlobal.SQLWhereClause = SQLWhereClause.ToString
            RCReportNumber = InvoiceNumber
            SQLSelectClause = IMPPrintInvoiceNumber(InvoiceNumber)  'CREATE A NEW SELECT CLAUSE SO
            TimerBypass = True
            Using PRINTIMP As New PRINT_VIEW
                PRINTIMP.ShowDialog(Me)
            End Using
            TimerBypass = False
            RCReportNumber = ""
        End If
        SQLWhereClause.Remove(0, SQLWhereClause.Length)
        SQLWhereClause = Nothing
        AppendSB("End IVHR Print")
        LogGSB()
    End Sub

    ''' <summary>
    ''' Prints the unauthorized impoundment report, following the print-only pattern with
    ''' CR_WA_UVIR.
    ''' </summary>
    Private Sub mnuUVIRPrint_Click(sender As Object, e As EventArgs) Handles mnuUVIRPrint.Click
        AppendSB("Print Menu - Click UVIR Print")
        PrintPrev = False
        PrintCount = 1
        PrintDS = "IMPDS"
        ReportType = "CR_WA_UVIR"

        IMPSQLCriteria = Me.IMPlblInvoiceNumberData.Text
        ReportSource = "CR_WA_UVIR.rpt"

        Dim SQLWhereClause As New StringBuilder

        Dim InvoiceNumber As String = InputBox("Please Enter the Invoice Number", "Print Unauthorized Vehicle Impoundment Report") 'GET INPUT FROM USER VIA INPUTBOX

        If InvoiceNumber = "" Then 'IF USER ENTERS NOTHING SKIP PRINTING
        Else
            SQLWhereClause.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")  'CREATE WHERE CRITERIA BASED ON USER ENTERED VALUE
            SQLWhereClause.Append(InvoiceNumber.Replace("'", "''"))
            SQLWhereClause.Append("'")
            TowAdminGlobal.SQLWhereClause = SQLWhereClause.ToString
            RCReportNumber = InvoiceNumber
            SQLSelectClause = IMPPrintInvoiceNumber(InvoiceNumber)  'CREATE A NEW SELECT CLAUSE SO
            TimerBypass = True
            Using PRINTIMP As New PRINT_VIEW
                PRINTIMP.ShowDialog(Me)
            End Using
            TimerBypass = False
            RCReportNumber = ""
        End If
        SQLWhereClause.Remove(0, SQLWhereClause.Length)
        SQLWhereClause = Nothing
        AppendSB("End UVIR Print")
        LogGSB()
    End Sub
    ''' <summary>
    ''' Differs from mnuUVIRPrint_Click only in ReportType and ReportSource (CR_WA_UVIR_WOA). Its
    ''' log lines use the same text as that handler's.
    ''' </summary>
    Private Sub mnuUVIRPrint_WOA_Click(sender As Object, e As EventArgs) Handles mnuUVIRPrint_WOA.Click
        AppendSB("Print Menu - Click UVIR Print")
        PrintPrev = False
        PrintCount = 1
        PrintDS = "IMPDS"
        ReportType = "CR_WA_UVIR_WOA"

        IMPSQLCriteria = Me.IMPlblInvoiceNumberData.Text
        ReportSource = "CR_WA_UVIR_WOA.rpt"

        Dim SQLWhereClause As New StringBuilder

        Dim InvoiceNumber As String = InputBox("Please Enter the Invoice Number", "Print Unauthorized Vehicle Impoundment Report") 'GET INPUT FROM USER VIA INPUTBOX

        If InvoiceNumber = "" Then 'IF USER ENTERS NOTHING SKIP PRINTING
        Else
            SQLWhereClause.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")  'CREATE WHERE CRITERIA BASED ON USER ENTERED VALUE
            SQLWhereClause.Append(InvoiceNumber.Replace("'", "''"))
            SQLWhereClause.Append("'")
            TowAdminGlobal.SQLWhereClause = SQLWhereClause.ToString
            RCReportNumber = InvoiceNumber
            SQLSelectClause = IMPPrintInvoiceNumber(InvoiceNumber)  'CREATE A NEW SELECT CLAUSE SO
            TimerBypass = True
            Using PRINTIMP As New PRINT_VIEW
                PRINTIMP.ShowDialog(Me)
            End Using
            TimerBypass = False
            RCReportNumber = ""
        End If
        SQLWhereClause.Remove(0, SQLWhereClause.Length)
        SQLWhereClause = Nothing
        AppendSB("End UVIR Print")
        LogGSB()
    End Sub

    ''' <summary>
    ''' Prints the surplus funds report, following the print-only pattern with CR_WA_ROSF.
    ''' </summary>
    Private Sub mnuROSFPrint_Click(sender As Object, e As EventArgs) Handles mnuROSFPrint.Click
        AppendSB("Print Menu - Click ROSF Print")
        PrintPrev = False
        PrintCount = 1
        PrintDS = "IMPDS"
        ReportType = "CR_WA_ROSF"

        IMPSQLCriteria = Me.IMPlblInvoiceNumberData.Text
        ReportSource = "CR_WA_ROSF.rpt"

        Dim SQLWhereClause As New StringBuilder

        Dim InvoiceNumber As String = InputBox("Please Enter the Invoice Number", "Print Report of Surplus Funds") 'GET INPUT FROM USER VIA INPUTBOX

        If InvoiceNumber = "" Then 'IF USER ENTERS NOTHING SKIP PRINTING
        Else
            SQLWhereClause.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")  'CREATE WHERE CRITERIA BASED ON USER ENTERED VALUE
            SQLWhereClause.Append(InvoiceNumber.Replace("'", "''"))
            SQLWhereClause.Append("'")
            TowAdminGlobal.SQLWhereClause = SQLWhereClause.ToString
            RCReportNumber = InvoiceNumber
            SQLSelectClause = IMPPrintInvoiceNumber(InvoiceNumber)  'CREATE A NEW SELECT CLAUSE SO
            TimerBypass = True
            Using PRINTIMP As New PRINT_VIEW
                PRINTIMP.ShowDialog(Me)
            End Using
            TimerBypass = False
            RCReportNumber = ""
        End If
        SQLWhereClause.Remove(0, SQLWhereClause.Length)
        SQLWhereClause = Nothing
        AppendSB("End ROSF Print")
        LogGSB()
    End Sub
    ''' <summary>
    ''' Prints the personal belongings storage request, following the print-only pattern with
    ''' CR_WA_PBSR.
    ''' </summary>
    Private Sub mnuPBSRPrint_Click(sender As Object, e As EventArgs) Handles mnuPBSRPrint.Click
        AppendSB("Print Menu - Click PBSR Print")
        PrintPrev = False
        PrintCount = 1
        PrintDS = "IMPDS"
        ReportType = "CR_WA_PBSR"

        IMPSQLCriteria = Me.IMPlblInvoiceNumberData.Text
        ReportSource = "CR_WA_PBSR.rpt"

        Dim SQLWhereClause As New StringBuilder

        Dim InvoiceNumber As String = InputBox("Please Enter the Invoice Number", "Print Personal Belongings Storage Request") 'GET INPUT FROM USER VIA INPUTBOX

        If InvoiceNumber = "" Then 'IF USER ENTERS NOTHING SKIP PRINTING
        Else
            SQLWhereClause.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")  'CREATE WHERE CRITERIA BASED ON USER ENTERED VALUE
            SQLWhereClause.Append(InvoiceNumber.Replace("'", "''"))
            SQLWhereClause.Append("'")
            TowAdminGlobal.SQLWhereClause = SQLWhereClause.ToString
            RCReportNumber = InvoiceNumber
            SQLSelectClause = IMPPrintInvoiceNumber(InvoiceNumber)  'CREATE A NEW SELECT CLAUSE SO
            TimerBypass = True
            Using PRINTIMP As New PRINT_VIEW
                PRINTIMP.ShowDialog(Me)
            End Using
            TimerBypass = False
            RCReportNumber = ""
        End If
        SQLWhereClause.Remove(0, SQLWhereClause.Length)
        SQLWhereClause = Nothing
        AppendSB("End PBSR Print")
        LogGSB()
    End Sub

    ''' <summary>
    ''' Prints the redemption claim, following the print-only pattern with CR_WA_RC4M.
    ''' </summary>
    Private Sub mnuRC4MPrint_Click(sender As Object, e As EventArgs) Handles mnuRC4MPrint.Click
        AppendSB("Print Menu - Click RC4M Print")
        PrintPrev = False
        PrintCount = 1
        PrintDS = "IMPDS"
        ReportType = "CR_WA_RC4M"

        IMPSQLCriteria = Me.IMPlblInvoiceNumberData.Text
        ReportSource = "CR_WA_RC4M.rpt"

        Dim SQLWhereClause As New StringBuilder

        Dim InvoiceNumber As String = InputBox("Please Enter the Invoice Number", "Print Non-Registered Owner Redemption Claim") 'GET INPUT FROM USER VIA INPUTBOX

        If InvoiceNumber = "" Then 'IF USER ENTERS NOTHING SKIP PRINTING
        Else
            SQLWhereClause.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")  'CREATE WHERE CRITERIA BASED ON USER ENTERED VALUE
            SQLWhereClause.Append(InvoiceNumber.Replace("'", "''"))
            SQLWhereClause.Append("'")
            TowAdminGlobal.SQLWhereClause = SQLWhereClause.ToString
            RCReportNumber = InvoiceNumber
            SQLSelectClause = IMPPrintInvoiceNumber(InvoiceNumber)  'CREATE A NEW SELECT CLAUSE SO
            TimerBypass = True
            Using PRINTIMP As New PRINT_VIEW
                PRINTIMP.ShowDialog(Me)
            End Using
            TimerBypass = False
            RCReportNumber = ""
        End If
        SQLWhereClause.Remove(0, SQLWhereClause.Length)
        SQLWhereClause = Nothing
        AppendSB("End RC4M Print")
        LogGSB()
    End Sub
    ''' <summary>
    ''' Prints the abandoned vehicle bid, following the print-only pattern with CR_WA_AVBID.
    ''' </summary>
    Private Sub mnuAVBidPrint_Click(sender As Object, e As EventArgs) Handles mnuAVBidPrint.Click
        AppendSB("Print Menu - Click AVBid Print")
        PrintPrev = False
        PrintCount = 1
        PrintDS = "IMPDS"
        ReportType = "CR_WA_AVBID"

        IMPSQLCriteria = Me.IMPlblInvoiceNumberData.Text
        ReportSource = "CR_WA_AVBID.rpt"

        Dim SQLWhereClause As New StringBuilder

        Dim InvoiceNumber As String = InputBox("Please Enter the Invoice Number", "Print Abandoned Vehicle Bid") 'GET INPUT FROM USER VIA INPUTBOX

        If InvoiceNumber = "" Then 'IF USER ENTERS NOTHING SKIP PRINTING
        Else
            SQLWhereClause.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")  'CREATE WHERE CRITERIA BASED ON USER ENTERED VALUE
            SQLWhereClause.Append(InvoiceNumber.Replace("'", "''"))
            SQLWhereClause.Append("'")
            TowAdminGlobal.SQLWhereClause = SQLWhereClause.ToString
            RCReportNumber = InvoiceNumber
            SQLSelectClause = IMPPrintInvoiceNumber(InvoiceNumber)  'CREATE A NEW SELECT CLAUSE SO
            TimerBypass = True
            Using PRINTIMP As New PRINT_VIEW
                PRINTIMP.ShowDialog(Me)
            End Using
            TimerBypass = False
            RCReportNumber = ""
        End If
        SQLWhereClause.Remove(0, SQLWhereClause.Length)
        SQLWhereClause = Nothing
        AppendSB("End AVBid Print")
        LogGSB()
    End Sub

    ''' <summary>
    ''' Opens the AVR due dialog and then runs UpdateAbandoned inside the same XProcessCount bracket
    ''' used by the NOI and NOCAS bulk handlers.
    ''' </summary>
    Private Sub mnuAllAVR_Click(sender As Object, e As EventArgs) Handles mnuAllAVR.Click
        AppendSB("Print Menu - Click All AVR")
        TimerBypass = True
        Using IMPPrintAVRDue As New IMPPrintAVRDue
            IMPPrintAVRDue.ShowDialog(Me)
        End Using
        TimerBypass = False

        WorkingBit = True
        XProcessCount += 1
        Dim XProcessing As New ClassXProcessing(11)

        If XProcessCount <= 1 Then
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            XProcessing.Start()
        End If

        KeepDBConnectionOpen = False

        UpdateAbandoned()

        XProcessCount -= 1
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            XProcessing = Nothing
            GC.Collect()
        End If

        AppendSB("End All AVR")
        LogGSB()
    End Sub
    ''' <summary>
    ''' Prints every inventory row that matches the abandoned-vehicle filter in one PRINT_VIEW
    ''' session, with PrintPrev True. PrintCount is not set here, so it keeps whatever value an
    ''' earlier handler left.
    ''' </summary>
    Private Sub mnuAllAVRInfo_Click(sender As Object, e As EventArgs) Handles mnuAllAVRInfo.Click
        AppendSB("Print Menu - Click All AVR Info")
        Dim SQLWhereClause As New StringBuilder
        PrintPrev = True

        PrintDS = "IMPDS"


        ReportType = "CR_WA_AVR_INFO"

        IMPSQLCriteria = Me.IMPlblInvoiceNumberData.Text
        ReportSource = "CR_WA_AVR_INFO.rpt"

        ' The filter is written per database type. 'MDE' uses FALSE/TRUE literals, 'SQL' uses 0/1,
        ' and any other value falls back to the MDE form.
        If SQL_DatabaseType = "MDE" Then
            ' The builder gets the full statement from PrintInventorySQL (the filter plus ORDER BY
            ' INVOICE_NUMBER ASC), while TowAdminGlobal.SQLWhereClause gets only the WHERE text.
            ' Each branch keeps the two conditions identical.
            SQLWhereClause.Insert(0, PrintInventorySQL(" WHERE (REMOVE_INVENTORY = FALSE) AND (PRINT_AVR = FALSE) AND (ABANDONED = TRUE) AND (HOLD_TIME >= 0)", " ORDER BY INVOICE_NUMBER ASC", "", "", "", ""))
            TowAdminGlobal.SQLWhereClause = " WHERE (REMOVE_INVENTORY = FALSE) AND (PRINT_AVR = FALSE) AND (ABANDONED = TRUE) AND (HOLD_TIME >= 0)"
        ElseIf SQL_DatabaseType = "SQL" Then
            SQLWhereClause.Insert(0, PrintInventorySQL(" WHERE (REMOVE_INVENTORY = 0) AND (PRINT_AVR = 0) AND (ABANDONED = 1) AND (HOLD_TIME >= 0)", " ORDER BY INVOICE_NUMBER ASC", "", "", "", ""))
            TowAdminGlobal.SQLWhereClause = " WHERE (REMOVE_INVENTORY = 0) AND (PRINT_AVR = 0) AND (ABANDONED = 1) AND (HOLD_TIME >= 0)"
        Else
            SQLWhereClause.Insert(0, PrintInventorySQL(" WHERE (REMOVE_INVENTORY = FALSE) AND (PRINT_AVR = FALSE) AND (ABANDONED = TRUE) AND (HOLD_TIME >= 0)", " ORDER BY INVOICE_NUMBER ASC", "", "", "", ""))
            TowAdminGlobal.SQLWhereClause = " WHERE (REMOVE_INVENTORY = FALSE) AND (PRINT_AVR = FALSE) AND (ABANDONED = TRUE) AND (HOLD_TIME >= 0)"
        End If

        ' Here SQLSelectClause is the whole statement built above, not one made by
        ' IMPPrintInvoiceNumber.
        SQLSelectClause = SQLWhereClause.ToString

        TimerBypass = True
        Using PRINTAVR As New PRINT_VIEW
            PRINTAVR.ShowDialog(Me)
        End Using
        TimerBypass = False
        ' KeepDBConnectionOpen is cleared and UpdateAbandoned runs after every preview, with no
        ' XProcessCount bracket around them.
        KeepDBConnectionOpen = False

        UpdateAbandoned()

        SQLWhereClause.Remove(0, SQLWhereClause.Length)
        SQLWhereClause = Nothing
        AppendSB("End All AVR Info")
        LogGSB()
    End Sub


#End Region

End Class
