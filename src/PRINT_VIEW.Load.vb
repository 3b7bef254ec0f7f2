Partial Public Class PRINT_VIEW
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The log position that the load and save routines note before they run.
    ''' </summary>
    Private insertPosition As Integer

    ''' <summary>
    ''' Turns the shared print settings (ReportType, PrintDS, PrintPrev, PrintCount and the SQL
    ''' clauses) into a report: the state PDF forms go to the PDF viewer, every other report is a
    ''' report class of that name filled from the dataset PrintDS names. With PrintPrev the report
    ''' is shown; with ExportPDF it is written to ExportPDFFileName; otherwise it prints PrintCount
    ''' copies on the configured printer and is logged in tbl_PRINT_LOG. Both of those close the form.
    ''' </summary>
    Private Sub PRINT_VIEW_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, gvUseArchive)
            DS_Clear()
            FillDS()
            Select Case ReportType
                Case "CR_XI_BILLING_STATEMENT_IMPOUND"
                    FilterBalanceDue_IMP()
                Case "CR_XI_BILLING_STATEMENT_TRANSPORT"
                    FilterBalanceDue_TRN()
            End Select

            Select Case ReportType
                Case "CR_CA_REG168", "CR_CA_REG168_LB", "CR_CA_REG168A", "CR_CA_REG256", "CR_CA_REG280", "CR_CA_REG656", "CR_CA_REG659",
                     "CR_CA_REG668", "CR_CA_REG684", "CR_CA_REG686", "CR_WA_AVR", "CR_WA_AVR_NOLIEN", "CR_WA_UVIR", "CR_WA_UVIR_WOA",
                     "CR_WA_ROSF", "CR_WA_NOROR", "CR_WA_IVHR", "CR_WA_IVHR_KING", "CR_WA_NOCAS", "CR_WA_NOVI", "CR_WA_RTTOML1",
                     "CR_WA_PBSR", "CR_WA_RC4M", "CR_WA_AVBID", "CR_WA_CO_KING_IVHR", "CR_WA_CO_KING_IVHR_BLANK", "CR_XI_EULA"
                    ' The state forms are filled PDF templates. DocumentLoaded shows or prints them.
                    LoadRadPdfViewer(ReportType)
                    Exit Sub
            End Select

            Dim oRPT As CrystalDecisions.CrystalReports.Engine.ReportDocument
            Dim rptType As System.Type = GetType(PRINT_VIEW).Assembly.GetType("TowAdmin." & ReportType)
            If rptType Is Nothing Then
                oRPT = New CrystalDecisions.CrystalReports.Engine.ReportDocument
                oRPT.Load(ReportType & ".rpt")
            Else
                oRPT = CType(System.Activator.CreateInstance(rptType), CrystalDecisions.CrystalReports.Engine.ReportDocument)
            End If
            Select Case PrintDS
                Case "IMPDS" : oRPT.SetDataSource(DS_IMP_Print_Data1)
                Case "TRNDS" : oRPT.SetDataSource(DS_TRN_Print_Data1)
                Case "DSPDS" : oRPT.SetDataSource(DS_DSP_Details1)
                Case "PAMDS" : oRPT.SetDataSource(DS_tbl_PROPERTY1)
                Case "RENEW" : oRPT.SetDataSource(DS_Print_Renewal1)
                Case "CAMDS" : oRPT.SetDataSource(DS_tbl_BILLING1)
            End Select

            If PrintPrev Then
                CrystalReportViewer1.ReportSource = oRPT
                CrystalReportViewer1.Visible = True
                ' On top until Timer2 lets it go.
                Me.TopMost = True
                Timer2.Interval = 1000
                Timer2.Start()
            ElseIf ExportPDF Then
                ' ExportPDF writes the report to ExportPDFFileName instead of printing it.
                Dim pdfOptions As New CrystalDecisions.Shared.DiskFileDestinationOptions()
                pdfOptions.DiskFileName = ExportPDFFileName
                oRPT.ExportOptions.ExportDestinationType = CrystalDecisions.Shared.ExportDestinationType.DiskFile
                oRPT.ExportOptions.ExportFormatType = CrystalDecisions.Shared.ExportFormatType.PortableDocFormat
                oRPT.ExportOptions.DestinationOptions = pdfOptions
                oRPT.Export()
                Timer1.Interval = 10
                Timer1.Start()
            Else
                PrintReportNow(oRPT)
                SetImpoundData()
                Timer1.Interval = 10
                Timer1.Start()
            End If
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Load")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
    End Sub

    ''' <summary>
    ''' Prints the report on the printer and tray that tbl_PRINT_CONFIG sets for its kind (envelope,
    ''' label or any other report; "." keeps the default), then logs one row per printed invoice.
    ''' </summary>
    Private Sub PrintReportNow(ByVal oRPT As CrystalDecisions.CrystalReports.Engine.ReportDocument)
        Dim xPrinter As String = "."
        Dim xTray As String = "."
        Load_tbl_PRINT_CONFIG()
        If DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG.Count > 0 Then
            Dim cfg = DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG(0)
            If ReportType Like "CR_XI_ENVELOPE*" Then
                xPrinter = cfg.PRINT_ENV_PRINTER.ToString : xTray = cfg.PRINT_ENV_TRAY.ToString
            ElseIf ReportType Like "CR_XI_ADDRESS*" Then
                xPrinter = cfg.PRINT_LABEL_PRINTER.ToString : xTray = cfg.PRINT_LABEL_TRAY.ToString
            Else
                xPrinter = cfg.PRINT_DEFAULT_PRINTER.ToString : xTray = cfg.PRINT_DEFAULT_TRAY.ToString
            End If
        End If
        If xPrinter <> "." Then oRPT.PrintOptions.PrinterName = xPrinter
        If xTray <> "." AndAlso IsNumeric(xTray) Then SetTray_CR(oRPT.PrintOptions.PaperSource, CInt(xTray))
        If ReportType Like "CR_XI_ENVELOPE*" AndAlso Not PortraitEnv Then
            oRPT.PrintOptions.PaperOrientation = CrystalDecisions.Shared.PaperOrientation.Landscape
        End If
        oRPT.PrintToPrinter(If(PrintCount < 1, 1, PrintCount), True, 0, 0)

        Dim invoices As New List(Of String)
        Select Case PrintDS
            Case "IMPDS"
                For Each r As DataRow In DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Rows
                    invoices.Add(r("INVOICE_NUMBER").ToString)
                Next
            Case "TRNDS"
                For Each r As DataRow In DS_TRN_Print_Data1.qry_TRANSPORT_PRINT_DATA.Rows
                    invoices.Add(r("INVOICE_NUMBER").ToString)
                Next
        End Select
        If invoices.Count > 0 Then
            DS_tbl_PRINT_LOG1.Clear()
            For Each inv As String In invoices
                DS_tbl_PRINT_LOG1.tbl_PRINT_LOG.Addtbl_PRINT_LOGRow(Now(), inv, ReportType)
            Next
            Save_tbl_PRINT_LOG()
        End If
    End Sub

End Class
