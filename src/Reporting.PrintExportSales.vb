' Prints two kinds of Crystal Reports documents and exports three income listings as CSV files,
' all as members of the partial Reporting form. Both print routines first resolve printer and tray
' settings from the first row of tbl_PRINT_CONFIG, creating a placeholder row when the table is
' empty. They then continue only if the machine has at least one installed printer and their query
' routine (DetailedSales or LWOReport) returns True. Each export routine calls a query routine
' (DailyIncome, ActivitySales or ChargeSales), walks the rows of DS_cds_INCOME1.cds_INCOME in
' index order to build the CSV text, writes it to a fixed file name in the current directory and
' opens it. Errors go to the shared log buffer through AppendSB and are flushed by LogGSB, and
' ProcessingPause and SplashPause are raised around every message box.
Option Explicit On
Option Infer Off

Imports System.Text
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine

Partial Public Class Reporting
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Resolves the configured default printer and tray, runs DetailedSales, and if that returns
    ''' True prints one landscape copy of the sales report bound to DS_cds_INCOME1 on that printer.
    ''' </summary>
    Private Sub PrintDetailedSales()
        ' Open printer config
        Dim parDefaultPrinter As String = ""
        ' Each setting starts at Auto or an empty name, so if the configuration block throws
        ' partway, the values resolved before the failure stay and the rest keep these starting
        ' values.
        Dim parDefaultTray As PaperSource = PaperSource.Auto
        Dim parEnvPrinter As String = ""
        Dim parEnvTray As PaperSource = PaperSource.Auto
        Dim parLabelPrinter As String = ""
        Dim parLabelTray As PaperSource = PaperSource.Auto
        Try
            ' The binding manager's Count is the number of rows in tbl_PRINT_CONFIG; the empty
            ' Then branch leaves an existing row untouched.
            If Me.BindingContext(DS_tbl_PRINT_CONFIG1, "tbl_PRINT_CONFIG").Count > 0 Then
            Else
                ' Create empty record
                DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG.Addtbl_PRINT_CONFIGRow(".", "7", ".", "7", ".", "7")
                ' Saving and then reloading brings the new placeholder row back from the store, so
                ' the second Count check below finds it. A "." in a printer or tray column is read
                ' later as "no setting".
                Save_tbl_PRINT_CONFIG()
                Load_tbl_PRINT_CONFIG()
            End If
            ' Only Item(0) is consulted. If the table is still empty after the reload, the Else
            ' branch uses an empty printer name and Auto for every tray.
            If Me.BindingContext(DS_tbl_PRINT_CONFIG1, "tbl_PRINT_CONFIG").Count > 0 Then
                ' "." becomes an empty printer name, the same value the fallback branch below
                ' labels as the default printer.
                If DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG.Item(0).PRINT_DEFAULT_PRINTER.ToString = "." Then
                    parDefaultPrinter = ""
                Else
                    parDefaultPrinter = DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG.Item(0).PRINT_DEFAULT_PRINTER.ToString
                End If
                If DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG.Item(0).PRINT_DEFAULT_TRAY.ToString = "." Then
                    parDefaultTray = PaperSource.Auto
                Else
                    ' Any tray value other than "." is converted with CInt and handed to SetTray
                    ' with the local. A non-numeric value throws here, so the env and label
                    ' settings keep their starting values.
                    SetTray(parDefaultTray, CInt(DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG.Item(0).PRINT_DEFAULT_TRAY))
                End If
                ' The env and label columns follow the same "." rule as the default printer and
                ' tray.
                If DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG.Item(0).PRINT_ENV_PRINTER.ToString = "." Then
                    parEnvPrinter = ""
                Else
                    parEnvPrinter = DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG.Item(0).PRINT_ENV_PRINTER.ToString
                End If
                If DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG.Item(0).PRINT_ENV_TRAY.ToString = "." Then
                    parEnvTray = PaperSource.Auto
                Else
                    SetTray(parEnvTray, CInt(DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG.Item(0).PRINT_ENV_TRAY))
                End If
                If DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG.Item(0).PRINT_LABEL_PRINTER.ToString = "." Then
                    parLabelPrinter = ""
                Else
                    parLabelPrinter = DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG.Item(0).PRINT_LABEL_PRINTER.ToString
                End If
                If DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG.Item(0).PRINT_LABEL_TRAY.ToString = "." Then
                    parLabelTray = PaperSource.Auto
                Else
                    SetTray(parLabelTray, CInt(DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG.Item(0).PRINT_LABEL_TRAY))
                End If
            Else
                ' Use Default Printer and paper tray
                parDefaultPrinter = ""
                ' SetTray is given Auto explicitly, which matches the values the locals started
                ' with.
                SetTray(parDefaultTray, PaperSource.Auto)
                parEnvPrinter = ""
                SetTray(parEnvTray, PaperSource.Auto)
                parLabelPrinter = ""
                SetTray(parLabelTray, PaperSource.Auto)
            End If
        Catch ex As Exception
            ' The "(1)" tag marks a configuration failure. It is only logged: no message box
            ' appears, and printing continues with whatever settings were resolved.
            AppendSB(Me.Name.ToString & ": " & "PrintDetailedSales (1)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
        End Try

        ' Check to see if a printer is installed.
        Dim RptDoc As New System.Drawing.Printing.PrintDocument
        ' When no printers are installed, the query routine is never run and nothing is printed or
        ' shown.
        Dim intPrinterCount As Integer = System.Drawing.Printing.PrinterSettings.InstalledPrinters.Count

        ' Print report if printer is installed.
        If Not intPrinterCount <= 0 Then
            ' DetailedSales runs before any report object is created, and its Boolean result gates
            ' the print. False ends the method silently.
            Dim blnOKToPrint As Boolean = DetailedSales()
            If blnOKToPrint Then
                AppendSB("Scan Complete, Printing Results")
                Try
                    ' The Using block disposes the report document even when printing throws,
                    ' before the Catch below runs.
                    Using report As CR_XI_CDR_SALES = New CR_XI_CDR_SALES
                    report.SetDataSource(DS_cds_INCOME1)
                    report.PrintOptions.PrinterName = parDefaultPrinter
                    ' The paper source is overridden only when a tray other than Auto was
                    ' resolved. Otherwise the report keeps its own paper source.
                    If Not parDefaultTray = PaperSource.Auto Then
                        SetTray(report.PrintOptions.PaperSource, parDefaultTray)
                    End If
                    report.PrintOptions.PaperOrientation = PaperOrientation.Landscape
                    ' Arguments are one copy, collated, with start and end page both 0, which
                    ' prints all pages.
                    report.PrintToPrinter(1, True, 0, 0)
                    End Using
                Catch ex As Exception
                    AppendSB(Me.Name.ToString & ": " & "Print (3)")
                    AppendSB("Message: " & ex.Message)
                    AppendSB("Stack: " & ex.StackTrace)
                    LogGSB()
                    ' Both pause flags stay set while the modal message box is open and are
                    ' cleared once it is dismissed.
                    ProcessingPause = True
                    SplashPause = True
                    MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace,, Me.Text.ToString & " Error")
                    SplashPause = False
                    ProcessingPause = False
                End Try
            End If
        End If
    End Sub

    ''' <summary>
    ''' Uses the same configuration and printer checks as PrintDetailedSales. parReport is passed to
    ''' LWOReport and also selects which of two portrait layouts, both bound to DS_tbl_LIEN_SALE1,
    ''' is printed.
    ''' </summary>
    Private Sub PrintLWOReport(ByVal parReport As String)
        ' Open printer config
        Dim parDefaultPrinter As String = ""
        Dim parDefaultTray As PaperSource = PaperSource.Auto
        Dim parEnvPrinter As String = ""
        Dim parEnvTray As PaperSource = PaperSource.Auto
        Dim parLabelPrinter As String = ""
        Dim parLabelTray As PaperSource = PaperSource.Auto
        Try
            ' A placeholder row is created, saved and reloaded exactly as in PrintDetailedSales
            ' when the table is empty.
            If Me.BindingContext(DS_tbl_PRINT_CONFIG1, "tbl_PRINT_CONFIG").Count > 0 Then
            Else
                ' Create empty record
                DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG.Addtbl_PRINT_CONFIGRow(".", "7", ".", "7", ".", "7")
                Save_tbl_PRINT_CONFIG()
                Load_tbl_PRINT_CONFIG()
            End If
            If Me.BindingContext(DS_tbl_PRINT_CONFIG1, "tbl_PRINT_CONFIG").Count > 0 Then
                If DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG.Item(0).PRINT_DEFAULT_PRINTER.ToString = "." Then
                    parDefaultPrinter = ""
                Else
                    parDefaultPrinter = DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG.Item(0).PRINT_DEFAULT_PRINTER.ToString
                End If
                If DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG.Item(0).PRINT_DEFAULT_TRAY.ToString = "." Then
                    parDefaultTray = PaperSource.Auto
                Else
                    ' A non-numeric tray value throws here and leaves the later settings at Auto.
                    SetTray(parDefaultTray, CInt(DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG.Item(0).PRINT_DEFAULT_TRAY))
                End If
                If DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG.Item(0).PRINT_ENV_PRINTER.ToString = "." Then
                    parEnvPrinter = ""
                Else
                    parEnvPrinter = DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG.Item(0).PRINT_ENV_PRINTER.ToString
                End If
                If DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG.Item(0).PRINT_ENV_TRAY.ToString = "." Then
                    parEnvTray = PaperSource.Auto
                Else
                    SetTray(parEnvTray, CInt(DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG.Item(0).PRINT_ENV_TRAY))
                End If
                If DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG.Item(0).PRINT_LABEL_PRINTER.ToString = "." Then
                    parLabelPrinter = ""
                Else
                    parLabelPrinter = DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG.Item(0).PRINT_LABEL_PRINTER.ToString
                End If
                If DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG.Item(0).PRINT_LABEL_TRAY.ToString = "." Then
                    parLabelTray = PaperSource.Auto
                Else
                    SetTray(parLabelTray, CInt(DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG.Item(0).PRINT_LABEL_TRAY))
                End If
            Else
                ' Use Default Printer and paper tray
                parDefaultPrinter = ""
                SetTray(parDefaultTray, PaperSource.Auto)
                parEnvPrinter = ""
                SetTray(parEnvTray, PaperSource.Auto)
                parLabelPrinter = ""
                SetTray(parLabelTray, PaperSource.Auto)
            End If
        Catch ex As Exception
            ' The "(1)" tag marks a configuration failure. Execution still goes on to the printer
            ' check.
            AppendSB(Me.Name.ToString & ": " & "PrintLWOReport (1)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
        End Try

        ' Check to see if a printer is installed.
        Dim RptDoc As New System.Drawing.Printing.PrintDocument
        Dim intPrinterCount As Integer = System.Drawing.Printing.PrinterSettings.InstalledPrinters.Count

        ' Print report if printer is installed.
        If Not intPrinterCount <= 0 Then
            ' LWOReport receives the same title that the Select Case below matches on, so the data
            ' it prepares and the layout that prints are chosen by one string.
            Dim blnOKToPrint As Boolean = LWOReport(parReport)
            If blnOKToPrint Then
                AppendSB("Scan Complete, Printing Results")
                Try
                    ' parReport must equal one of the two titles exactly. Any other value prints
                    ' nothing and raises no error, even after LWOReport returned True.
                    Select Case parReport
                        Case "LIEN SALE WRITE-OFF - REASON"
                            Using report As CR_XI_IMP_LOG_LWO = New CR_XI_IMP_LOG_LWO
                            report.SetDataSource(DS_tbl_LIEN_SALE1)
                            report.PrintOptions.PrinterName = parDefaultPrinter
                            If Not parDefaultTray = PaperSource.Auto Then
                                SetTray(report.PrintOptions.PaperSource, parDefaultTray)
                            End If
                            ' Both write-off layouts print portrait, unlike the landscape sales
                            ' report.
                            report.PrintOptions.PaperOrientation = PaperOrientation.Portrait
                            report.PrintToPrinter(1, True, 0, 0)
                            End Using
                        Case "LIEN SALE WRITE-OFF - PD CODE"
                            Using report As CR_XI_IMP_LOG_LWO_PDCODE = New CR_XI_IMP_LOG_LWO_PDCODE
                            report.SetDataSource(DS_tbl_LIEN_SALE1)
                            report.PrintOptions.PrinterName = parDefaultPrinter
                            If Not parDefaultTray = PaperSource.Auto Then
                                SetTray(report.PrintOptions.PaperSource, parDefaultTray)
                            End If
                            report.PrintOptions.PaperOrientation = PaperOrientation.Portrait
                            report.PrintToPrinter(1, True, 0, 0)
                            End Using
                    End Select
                Catch ex As Exception
                    AppendSB(Me.Name.ToString & ": " & "PrintLWOReport (3)")
                    AppendSB("Message: " & ex.Message)
                    AppendSB("Stack: " & ex.StackTrace)
                    LogGSB()
                    ProcessingPause = True
                    SplashPause = True
                    MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace,, Me.Text.ToString & " Error")
                    SplashPause = False
                    ProcessingPause = False
                End Try
            End If
        End If
    End Sub

    ''' <summary>
    ''' Runs DailyIncome and, when it reports records, writes a nine-column CSV of payments to
    ''' ExportDIR.csv and opens it. If DailyIncome returns False, nothing is written and no message
    ''' is shown.
    ''' </summary>
    Private Sub ExportDailyIncome()
        Dim foundRecords As Boolean = DailyIncome()
        If foundRecords = True Then
            AppendSB("Scan Complete, Exporting Results")
            Try
                Dim strExport As New StringBuilder
                Dim intERecord As Integer = 0
                ' The row count is read once, so the loop bound and the empty check below both use
                ' this value.
                Dim intERecords As Integer = DS_cds_INCOME1.cds_INCOME.Count

                ' Insert at position 0 on an empty builder works like Append. Fields are joined
                ' with bare commas and no quoting, which is why text values pass through
                ' RemoveComma below.
                strExport.Insert(0, "TOW DATE")
                strExport.Append(",")
                strExport.Append("INVOICE NUMBER")
                strExport.Append(",")
                strExport.Append("CUSTOMER NAME")
                strExport.Append(",")
                strExport.Append("CASHIER")
                strExport.Append(",")
                strExport.Append("PAYMENT TYPE")
                strExport.Append(",")
                strExport.Append("BASE")
                strExport.Append(",")
                strExport.Append("TAX")
                strExport.Append(",")
                strExport.Append("TOTAL")
                strExport.Append(",")
                strExport.Append("REFERENCE")
                strExport.Append(vbCrLf)

                If intERecords > 0 Then
                    ' The progress maximum is one more than the row count; for example, 25 rows
                    ' set it to 26.
                    SplashProgressMax = intERecords + 1
                    SplashProgress = 0
                End If
                AppendSB("Record Count = " & CStr(intERecords))
                ' The binding position is moved in step with the row index, so anything bound to
                ' cds_INCOME tracks the row being exported.
                Me.BindingContext(DS_cds_INCOME1, "cds_INCOME").Position = 0
                Do While intERecord < intERecords
                    ' FormatDateTime with ShortDate keeps only the date part, in the current
                    ' culture's short date format.
                    strExport.Append(FormatDateTime(DS_cds_INCOME1.cds_INCOME.Item(intERecord).PAYMENT_DATE, DateFormat.ShortDate).ToString)
                    strExport.Append(",")
                    strExport.Append(RemoveComma(DS_cds_INCOME1.cds_INCOME.Item(intERecord).PAYMENT_INVOICE_NUMBER.ToString))
                    strExport.Append(",")
                    ' Customer and cashier names are passed through RemoveComma and then
                    ' RemovePeriod. The invoice number is passed only through RemoveComma.
                    strExport.Append(RemovePeriod(RemoveComma(DS_cds_INCOME1.cds_INCOME.Item(intERecord).PAYMENT_CUSTOMER_NAME.ToString)))
                    strExport.Append(",")
                    strExport.Append(RemovePeriod(RemoveComma(DS_cds_INCOME1.cds_INCOME.Item(intERecord).PAYMENT_CASHIER.ToString)))
                    strExport.Append(",")
                    ' All three flags true means a fee waiver. Otherwise the first true flag in
                    ' the order cash, credit card, check wins. For example, cash and check both
                    ' true with credit card false gives CASH, and no flag set gives OTHER.
                    If DS_cds_INCOME1.cds_INCOME.Item(intERecord).PAYMENT_CASH = True And DS_cds_INCOME1.cds_INCOME.Item(intERecord).PAYMENT_CREDIT_CARD = True And DS_cds_INCOME1.cds_INCOME.Item(intERecord).PAYMENT_CHECK = True Then
                        strExport.Append("FEE WAIVER")
                    Else
                        If DS_cds_INCOME1.cds_INCOME.Item(intERecord).PAYMENT_CASH = True Then
                            strExport.Append("CASH")
                        Else
                            If DS_cds_INCOME1.cds_INCOME.Item(intERecord).PAYMENT_CREDIT_CARD = True Then
                                strExport.Append("CREDIT CARD")
                            Else
                                If DS_cds_INCOME1.cds_INCOME.Item(intERecord).PAYMENT_CHECK = True Then
                                    strExport.Append("CHECK")
                                Else
                                    strExport.Append("OTHER")
                                End If
                            End If
                        End If
                    End If
                    strExport.Append(",")
                    ' FormatCurrency with every argument defaulted uses the current culture's
                    ' currency format. In a culture with "$" and comma grouping, 1234.5 becomes
                    ' "$1,234.50", and RemoveComma is applied so the grouping comma cannot start a
                    ' new column.
                    strExport.Append(RemoveComma(FormatCurrency(DS_cds_INCOME1.cds_INCOME.Item(intERecord).PAYMENT_BASE_AMOUNT,,,,)))
                    strExport.Append(",")
                    strExport.Append(RemoveComma(FormatCurrency(DS_cds_INCOME1.cds_INCOME.Item(intERecord).PAYMENT_TAX_PAID,,,,)))
                    strExport.Append(",")
                    strExport.Append(RemoveComma(FormatCurrency(DS_cds_INCOME1.cds_INCOME.Item(intERecord).PAYMENT_TOTAL,,,,)))
                    strExport.Append(",")
                    ' The REFERENCE column is filled from the check number field.
                    strExport.Append(RemoveComma(DS_cds_INCOME1.cds_INCOME.Item(intERecord).PAYMENT_CHECK_NUMBER))
                    strExport.Append(vbCrLf)
                    intERecord += 1
                    Me.BindingContext(DS_cds_INCOME1, "cds_INCOME").Position = intERecord
                Loop
                ' Write out file
                If intERecords > 0 Then
                    ' The path is fixed under the current directory, and StreamWriter overwrites
                    ' an existing file, so each export replaces the previous ExportDIR.csv.
                    Dim outs As New System.IO.StreamWriter(CurDir().ToString & "\ExportDIR.csv")
                    outs.Write(strExport.ToString())
                    outs.Close()
                    ' The file is closed before it is passed to OpenFileForViewing.
                    OpenFileForViewing(CurDir().ToString & "\ExportDIR.csv")
                Else
                    ProcessingPause = True
                    MsgBox("There were no records to export, please execute your search again.",, "Export to CSV")
                    ProcessingPause = False
                End If
            Catch ex As Exception
                ' The "(2)" tag marks a failure during building or writing the export. It is
                ' logged and then shown to the user.
                AppendSB(Me.Name.ToString & ": " & "ExportDailyIncome (2)")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()
                ProcessingPause = True
                SplashPause = True
                MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace,, Me.Text.ToString & " Error")
                SplashPause = False
                ProcessingPause = False
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Runs ActivitySales and writes a six-column CSV to ExportASR.csv from the same cds_INCOME
    ''' table used by the other exports, reusing its payment columns for the activity fields.
    ''' </summary>
    Private Sub ExportActivitySales()
        Dim foundRecords As Boolean = ActivitySales()
        If foundRecords = True Then
            AppendSB("Scan Complete, Exporting Results")
            Try
                Dim strExport As New StringBuilder
                Dim intERecord As Integer = 0
                ' The row count is read once and bounds the loop and the empty-file check.
                Dim intERecords As Integer = DS_cds_INCOME1.cds_INCOME.Count

                strExport.Insert(0, "TOW DATE")
                strExport.Append(",")
                strExport.Append("INVOICE NUMBER")
                strExport.Append(",")
                strExport.Append("DISPATCH NUMBER")
                strExport.Append(",")
                strExport.Append("CUSTOMER NAME")
                strExport.Append(",")
                strExport.Append("TRUCK / DRIVER")
                strExport.Append(",")
                strExport.Append("TOTAL")
                strExport.Append(vbCrLf)

                If intERecords > 0 Then
                    ' The progress maximum is one more than the row count, as in the daily income
                    ' export.
                    SplashProgressMax = intERecords + 1
                    SplashProgress = 0
                End If
                AppendSB("Record Count = " & CStr(intERecords))
                Me.BindingContext(DS_cds_INCOME1, "cds_INCOME").Position = 0
                Do While intERecord < intERecords
                    strExport.Append(FormatDateTime(DS_cds_INCOME1.cds_INCOME.Item(intERecord).PAYMENT_DATE, DateFormat.ShortDate).ToString)
                    strExport.Append(",")
                    strExport.Append(RemoveComma(DS_cds_INCOME1.cds_INCOME.Item(intERecord).PAYMENT_INVOICE_NUMBER.ToString))
                    strExport.Append(",")
                    ' The DISPATCH NUMBER column is filled from PAYMENT_CHECK_NUMBER.
                    strExport.Append(RemovePeriod(RemoveComma(DS_cds_INCOME1.cds_INCOME.Item(intERecord).PAYMENT_CHECK_NUMBER.ToString)))
                    strExport.Append(",")
                    strExport.Append(RemovePeriod(RemoveComma(DS_cds_INCOME1.cds_INCOME.Item(intERecord).PAYMENT_CUSTOMER_NAME.ToString)))
                    strExport.Append(",")
                    ' The TRUCK / DRIVER column is filled from PAYMENT_CREDIT_CARD_TYPE, with
                    ' commas and periods passed through the same cleanup as the names.
                    strExport.Append(RemovePeriod(RemoveComma(DS_cds_INCOME1.cds_INCOME.Item(intERecord).PAYMENT_CREDIT_CARD_TYPE)))
                    strExport.Append(",")
                    ' Only the total is currency-formatted in this export, and RemoveComma is
                    ' applied to keep it in one field.
                    strExport.Append(RemoveComma(FormatCurrency(DS_cds_INCOME1.cds_INCOME.Item(intERecord).PAYMENT_TOTAL,,,,)))
                    strExport.Append(vbCrLf)
                    intERecord += 1
                    Me.BindingContext(DS_cds_INCOME1, "cds_INCOME").Position = intERecord
                Loop
                ' Write out file
                If intERecords > 0 Then
                    ' Each run overwrites ExportASR.csv in the current directory and then opens
                    ' it.
                    Dim outs As New System.IO.StreamWriter(CurDir().ToString & "\ExportASR.csv")
                    outs.Write(strExport.ToString())
                    outs.Close()
                    OpenFileForViewing(CurDir().ToString & "\ExportASR.csv")
                Else
                    ' With zero rows, no file is written and the previous ExportASR.csv, if any,
                    ' is left as it was.
                    ProcessingPause = True
                    MsgBox("There were no records to export, please execute your search again.",, "Export to CSV")
                    ProcessingPause = False
                End If
            Catch ex As Exception
                AppendSB(Me.Name.ToString & ": " & "ExportActivitySales (2)")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()
                ProcessingPause = True
                SplashPause = True
                MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace,, Me.Text.ToString & " Error")
                SplashPause = False
                ProcessingPause = False
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Runs ChargeSales and writes an eight-column CSV of charge lines to ExportACR.csv, mapping
    ''' the shared payment columns onto charge fields.
    ''' </summary>
    Private Sub ExportChargeSales()
        Dim foundRecords As Boolean = ChargeSales()
        If foundRecords = True Then
            AppendSB("Scan Complete, Exporting Results")
            Try
                Dim strExport As New StringBuilder
                Dim intERecord As Integer = 0
                Dim intERecords As Integer = DS_cds_INCOME1.cds_INCOME.Count

                ' The header is plain comma-joined text with no quoting, like the other exports.
                strExport.Insert(0, "TOW DATE")
                strExport.Append(",")
                strExport.Append("INVOICE NUMBER")
                strExport.Append(",")
                strExport.Append("DISPATCH NUMBER")
                strExport.Append(",")
                strExport.Append("CHARGE DESCRIPTION")
                strExport.Append(",")
                strExport.Append("BASE")
                strExport.Append(",")
                strExport.Append("QTY")
                strExport.Append(",")
                strExport.Append("TAX")
                strExport.Append(",")
                strExport.Append("TOTAL")
                strExport.Append(vbCrLf)

                If intERecords > 0 Then
                    ' The progress maximum is one more than the row count; for example, 10 rows
                    ' set it to 11.
                    SplashProgressMax = intERecords + 1
                    SplashProgress = 0
                End If
                AppendSB("Record Count = " & CStr(intERecords))
                Me.BindingContext(DS_cds_INCOME1, "cds_INCOME").Position = 0
                Do While intERecord < intERecords
                    strExport.Append(FormatDateTime(DS_cds_INCOME1.cds_INCOME.Item(intERecord).PAYMENT_DATE, DateFormat.ShortDate).ToString)
                    strExport.Append(",")
                    strExport.Append(RemoveComma(DS_cds_INCOME1.cds_INCOME.Item(intERecord).PAYMENT_INVOICE_NUMBER.ToString))
                    strExport.Append(",")
                    ' The DISPATCH NUMBER column is filled from PAYMENT_CHECK_NUMBER.
                    strExport.Append(RemovePeriod(RemoveComma(DS_cds_INCOME1.cds_INCOME.Item(intERecord).PAYMENT_CHECK_NUMBER.ToString)))
                    strExport.Append(",")
                    ' The CHARGE DESCRIPTION column is filled from PAYMENT_CUSTOMER_NAME.
                    strExport.Append(RemovePeriod(RemoveComma(DS_cds_INCOME1.cds_INCOME.Item(intERecord).PAYMENT_CUSTOMER_NAME.ToString)))
                    strExport.Append(",")
                    ' BASE and TOTAL are currency-formatted, while QTY and TAX are converted with
                    ' CStr. TAX therefore appears as a plain number with no currency symbol.
                    strExport.Append(RemoveComma(FormatCurrency(DS_cds_INCOME1.cds_INCOME.Item(intERecord).PAYMENT_BASE_AMOUNT,,,,)))
                    strExport.Append(",")
                    strExport.Append(RemoveComma(CStr(DS_cds_INCOME1.cds_INCOME.Item(intERecord).PAYMENT_QTY)))
                    strExport.Append(",")
                    strExport.Append(RemoveComma(CStr(DS_cds_INCOME1.cds_INCOME.Item(intERecord).PAYMENT_TAX_PAID)))
                    strExport.Append(",")
                    strExport.Append(RemoveComma(FormatCurrency(DS_cds_INCOME1.cds_INCOME.Item(intERecord).PAYMENT_TOTAL,,,,)))
                    strExport.Append(vbCrLf)
                    intERecord += 1
                    ' The binding position follows the row index, as in the other export loops.
                    Me.BindingContext(DS_cds_INCOME1, "cds_INCOME").Position = intERecord
                Loop
                ' Write out file
                If intERecords > 0 Then
                    ' Each run overwrites ExportACR.csv in the current directory and then opens
                    ' it.
                    Dim outs As New System.IO.StreamWriter(CurDir().ToString & "\ExportACR.csv")
                    outs.Write(strExport.ToString())
                    outs.Close()
                    OpenFileForViewing(CurDir().ToString & "\ExportACR.csv")
                Else
                    ' With zero rows, the file is left unwritten and the user is asked to search
                    ' again.
                    ProcessingPause = True
                    MsgBox("There were no records to export, please execute your search again.",, "Export to CSV")
                    ProcessingPause = False
                End If
            Catch ex As Exception
                AppendSB(Me.Name.ToString & ": " & "ExportActivitySales (2)")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()
                ProcessingPause = True
                SplashPause = True
                MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace,, Me.Text.ToString & " Error")
                SplashPause = False
                ProcessingPause = False
            End Try
        End If
    End Sub

End Class
