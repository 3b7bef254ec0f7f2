' Holds the print and export logic for the print viewer form: it filters transport rows down to
' those still owing money, prints a stored DMV text report page by page, runs per-report record
' updates, and handles the Print, Export and Close buttons. PrintDMVReport and pd_PrintPage share
' the form-level fields streamToPrint and printFont. The reader must be opened before Print is
' called, each page handler continues reading where the previous page stopped, and the reader is
' closed afterwards. Both print paths call SetImpoundData before printing. Errors are logged
' through AppendSB and LogGSB and then shown in a message box while the pause flags are raised.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Drawing.Printing
Imports Telerik.WinControls.UI
Imports Telerik
Imports Telerik.WinControls
Imports System.Security.Permissions

Partial Public Class PRINT_VIEW
    Inherits System.Windows.Forms.Form

#Region "Form Variables"


#End Region

#Region "Form Load Events"

    ''' <summary>
    ''' Leaves DS_TRN_Print_Data1.qry_TRANSPORT_PRINT_DATA holding only rows whose computed balance
    ''' is above 0.005. It first copies every row into DS_TRN_Print_Data2, then empties the original
    ''' table, then re-imports the matching rows from the copy. The copy must come before the clear,
    ''' or the rows would be lost.
    ''' </summary>
    Private Sub FilterBalanceDue_TRN()

        ' Data2 is emptied first so that rows left over from an earlier call are not merged into
        ' this copy.
        DS_TRN_Print_Data2.Clear()
        DS_TRN_Print_Data2.Merge(DS_TRN_Print_Data1)

        ' Only this one table in Data1 is cleared. Other tables in Data1 keep their rows.
        DS_TRN_Print_Data1.qry_TRANSPORT_PRINT_DATA.Clear()

        BindingContext(DS_TRN_Print_Data2, "qry_TRANSPORT_PRINT_DATA").Position() = 0

        ' The count comes from Data2's table, which is the full copy, so it does not shrink while
        ' rows are imported into Data1.
        Dim TempCount As Integer = BindingContext(DS_TRN_Print_Data2, "qry_TRANSPORT_PRINT_DATA").Count
        Dim TempCount2 As Integer = 0

        ' Visits indices 0 to TempCount-1. With zero rows the body never runs and Data1's table
        ' stays empty.
        While TempCount2 <> TempCount

#Disable Warning BC42016
            ' AmountOfLien receives: the total charge; a tax figure; the base rate; zero; the
            ' mileage charge as a Double; and the company tax rate. The tax figure is TOTAL_TAX
            ' plus base rate times tax rate percent, plus mileage charge times tax rate percent.
            ' The mileage charge is extra miles times rate, plus pickup distance times rate, plus
            ' drop distance times rate. BalanceDue then takes that result with payments and
            ' collections. Example: 10 extra miles at 2, pickup 5 at 1 and drop 0 give a mileage
            ' charge of 25; with base 100 and tax rate 8, the tax figure is TOTAL_TAX + 8 + 2. A
            ' balance of 0.004 drops the row, while 0.01 keeps it.
            If TowAdminWA.BalanceDue(TowAdminWA.AmountOfLien(DS_TRN_Print_Data2.qry_TRANSPORT_PRINT_DATA(TempCount2).TOTAL_CHARGE,
                                                     DS_TRN_Print_Data2.qry_TRANSPORT_PRINT_DATA(TempCount2).TOTAL_TAX +
                                                (DS_TRN_Print_Data2.qry_TRANSPORT_PRINT_DATA(TempCount2).TRANSPORT_BASE_RATE) *
                                                (DS_TRN_Print_Data2.qry_TRANSPORT_PRINT_DATA(TempCount2).TRANSPORT_TAX_RATE / 100) +
                                                (DS_TRN_Print_Data2.qry_TRANSPORT_PRINT_DATA(TempCount2).EXTRA_MILES *
                                                 (DS_TRN_Print_Data2.qry_TRANSPORT_PRINT_DATA(TempCount2).EXTRA_MILES_RATE) +
                                                 DS_TRN_Print_Data2.qry_TRANSPORT_PRINT_DATA(TempCount2).PICKUP_DISTANCE *
                                                 (DS_TRN_Print_Data2.qry_TRANSPORT_PRINT_DATA(TempCount2).PICKUP_RATE) +
                                                 DS_TRN_Print_Data2.qry_TRANSPORT_PRINT_DATA(TempCount2).DROP_DISTANCE *
                                                 (DS_TRN_Print_Data2.qry_TRANSPORT_PRINT_DATA(TempCount2).DROP_RATE)) *
                                                 (DS_TRN_Print_Data2.qry_TRANSPORT_PRINT_DATA(TempCount2).TRANSPORT_TAX_RATE / 100),
                                          DS_TRN_Print_Data2.qry_TRANSPORT_PRINT_DATA(TempCount2).TRANSPORT_BASE_RATE, 0,
                                          CDbl(DS_TRN_Print_Data2.qry_TRANSPORT_PRINT_DATA(TempCount2).EXTRA_MILES *
                                               (DS_TRN_Print_Data2.qry_TRANSPORT_PRINT_DATA(TempCount2).EXTRA_MILES_RATE) +
                                               DS_TRN_Print_Data2.qry_TRANSPORT_PRINT_DATA(TempCount2).PICKUP_DISTANCE *
                                               (DS_TRN_Print_Data2.qry_TRANSPORT_PRINT_DATA(TempCount2).PICKUP_RATE) +
                                               DS_TRN_Print_Data2.qry_TRANSPORT_PRINT_DATA(TempCount2).DROP_DISTANCE *
                                               (DS_TRN_Print_Data2.qry_TRANSPORT_PRINT_DATA(TempCount2).DROP_RATE)),
                                               DS_TRN_Print_Data2.qry_TRANSPORT_PRINT_DATA(TempCount2).COMPANY_TAX_RATE),
                              (DS_TRN_Print_Data2.qry_TRANSPORT_PRINT_DATA(TempCount2).PAYMENTS_TOTAL),
                              (DS_TRN_Print_Data2.qry_TRANSPORT_PRINT_DATA(TempCount2).COLLECTIONS)) > 0.005 Then
                ' ImportRow copies the row with its values into Data1's now-empty table.
                DS_TRN_Print_Data1.qry_TRANSPORT_PRINT_DATA.ImportRow(DS_TRN_Print_Data2.qry_TRANSPORT_PRINT_DATA(TempCount2))
            End If
#Enable Warning BC42016

            ' The index advances whether or not the row matched, so each row is tested exactly
            ' once.
            TempCount2 += 1
        End While

    End Sub

#End Region

#Region "General Procedures"

    ''' <summary>
    ''' Looks for DMVReport.txt in the invoice's folder in three places, in order: the month folder
    ''' from AutoNumberGen, then the one from TAFilesAutoNumberGen, then the folder with no month.
    ''' The first existing file is printed; if none exists, a file-not-found message is shown
    ''' instead.
    ''' </summary>
    Private Sub PrintDMVReport(ByVal parInvoiceNumber As String, ByVal parImpoundDate As Date,
                               ByVal parPrinterName As String, ByVal parPrinterTray As String)

        Dim TempReportPath As String
        Dim TempMonthNumber As String
        Dim TempTAFilesMonthNumber As String

        TempMonthNumber = AutoNumberGen(parImpoundDate, False)
        TempTAFilesMonthNumber = TAFilesAutoNumberGen(parImpoundDate)

        If System.IO.File.Exists(TAFiles(True, "IMPOUND", "", True, TempMonthNumber) & parInvoiceNumber & "\DMVReport.txt") Then
            TempReportPath = TAFiles(True, "IMPOUND", "", True, TempMonthNumber) & parInvoiceNumber & "\DMVReport.txt"
        Else
            If System.IO.File.Exists(TAFiles(True, "IMPOUND", "", True, TempTAFilesMonthNumber) & parInvoiceNumber & "\DMVReport.txt") Then
                TempReportPath = TAFiles(True, "IMPOUND", "", True, TempTAFilesMonthNumber) & parInvoiceNumber & "\DMVReport.txt"
            Else
                If System.IO.File.Exists(TAFiles(True, "IMPOUND", "", True) & parInvoiceNumber & "\DMVReport.txt") Then
                    TempReportPath = TAFiles(True, "IMPOUND", "", True) & parInvoiceNumber & "\DMVReport.txt"
                Else
                    ' An empty path marks "not found" for the check below.
                    TempReportPath = ""
                End If
            End If
        End If

        If TempReportPath <> "" Then

            Try

                ' streamToPrint is a form-level field that pd_PrintPage reads on each page, so it
                ' must be assigned before pd.Print runs.
                streamToPrint = New IO.StreamReader(TempReportPath)
                printFont = New System.Drawing.Font("Times New Roman", 10)

                Dim pd As New System.Drawing.Printing.PrintDocument

                ' The handler is raised once per page until it sets HasMorePages to False.
                AddHandler pd.PrintPage, AddressOf pd_PrintPage

                ' With an empty name, the printer settings of the new document are left as they
                ' are.
                If parPrinterName <> "" Then
                    pd.PrinterSettings.PrinterName = parPrinterName
                End If

                pd.Print()

            Catch ex As Exception

                ' The entry is tagged with the form name. SplashPause and ProcessingPause stay
                ' raised only while the message box is open.
                AppendSB(Me.Name.ToString & ": MSC Open")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()
                ProcessingPause = True
                SplashPause = True
                MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace,
                       MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
                SplashPause = False
                ProcessingPause = False
            Finally
                ' Runs on success and on failure alike. The field keeps a reference to the closed
                ' reader, so each call opens a fresh one in the Try block.
                If streamToPrint IsNot Nothing Then
                    streamToPrint.Close()
                End If
            End Try
        Else
            ' The pause flag is raised only while the not-found message is shown.
            ProcessingPause = True
            MsgBox("The Tow Administrator could not find the file requested for invoice " & parInvoiceNumber & ". Please re-link the file.",
                   MsgBoxStyle.OkOnly, "File Not Found")
            ProcessingPause = False
        End If

    End Sub

    Private Sub pd_PrintPage(ByVal sender As Object, ByVal ev As PrintPageEventArgs)

        Dim linesPerPage As Single = 0
        Dim yPos As Single = 0
        Dim count As Integer = 0
        Dim leftMargin As Single = ev.MarginBounds.Left
        Dim topMargin As Single = ev.MarginBounds.Top
        Dim line As String = Nothing

        ' Calculate the number of lines per page.
        linesPerPage = ev.MarginBounds.Height / printFont.GetHeight(ev.Graphics)

        ' Print each line of the file.
        While count < linesPerPage
            ' Reading resumes where the previous page stopped, because the reader persists between
            ' PrintPage calls.
            line = streamToPrint.ReadLine()
            If line Is Nothing Then
                ' End of file ends the page early; line stays Nothing, so no further page is
                ' requested.
                Exit While
            End If
            yPos = topMargin + count * printFont.GetHeight(ev.Graphics)
            ev.Graphics.DrawString(line, printFont, System.Drawing.Brushes.Black,
                                   leftMargin, yPos, New StringFormat())
            count = count + 1
        End While

        ' If more lines exist, print another page.
        If line IsNot Nothing AndAlso streamToPrint.Peek() >= 0 Then
            ' Another page is requested only when the last read returned a line and Peek shows
            ' more text. If the file ends exactly at a page boundary, Peek returns -1 and no blank
            ' page is produced.
            ev.HasMorePages = True
        Else
            ' False ends the print job after this page.
            ev.HasMorePages = False
        End If
    End Sub

    ''' <summary>
    ''' Chooses record updates by ReportType. All four WA AVR variants call UpdateImpoundAVR. Most
    ''' CA types call Save_tbl_LIEN_CA, and some also call UpdateLienFee with the amounts 35 or 50
    ''' and a count of 1 or 2. CR_CA_REG656_LB and LB2 call only UpdateLienFee, and the REG668 and
    ''' REG684 types only save.
    ''' </summary>
    Private Sub SetImpoundData()

        Select Case ReportType
            Case Is = "CR_WA_NOVI"
                UpdateImpoundNOI()
            Case Is = "CR_WA_NOCAS"
                UpdateImpoundNOCAS()
            Case Is = "CR_WA_AVR"
                UpdateImpoundAVR()
            Case Is = "CR_WA_AVR_NOLIEN"
                UpdateImpoundAVR()
            Case Is = "CR_WA_AVR_INFO"
                UpdateImpoundAVR()
            Case Is = "CR_WA_AVR_INFO_LASER"
                UpdateImpoundAVR()
            Case Is = "CR_CA_INF1126"
                Save_tbl_LIEN_CA()
                UpdateLienFee(IMPSQLCriteria, 35, 1, False)
            Case Is = "CR_CA_INF70"
                Save_tbl_LIEN_CA()
                UpdateLienFee(IMPSQLCriteria, 35, 1, False)
            Case Is = "CR_CA_REG280"
                Save_tbl_LIEN_CA()
                UpdateLienFee(IMPSQLCriteria, 50, 2, False)
            Case Is = "CR_CA_REG656"
                Save_tbl_LIEN_CA()
                UpdateLienFee(IMPSQLCriteria, 50, 1, False)
            Case Is = "CR_CA_REG668"
                Save_tbl_LIEN_CA()
            Case Is = "CR_CA_REG684"
                Save_tbl_LIEN_CA()
            Case Is = "CR_CA_INF1126_LB"
                Save_tbl_LIEN_CA()
                UpdateLienFee(IMPSQLCriteria, 35, 1, False)
            Case Is = "CR_CA_INF70_LB"
                Save_tbl_LIEN_CA()
                UpdateLienFee(IMPSQLCriteria, 35, 1, False)
            Case Is = "CR_CA_REG280_LB"
                Save_tbl_LIEN_CA()
                UpdateLienFee(IMPSQLCriteria, 50, 2, False)
            Case Is = "CR_CA_REG656_LB"
                UpdateLienFee(IMPSQLCriteria, 50, 1, False)
            Case Is = "CR_CA_REG656_LB2"
                UpdateLienFee(IMPSQLCriteria, 50, 1, False)
            Case Is = "CR_CA_REG668_LB"
                Save_tbl_LIEN_CA()
            Case Is = "CR_CA_REG684_LB"
                Save_tbl_LIEN_CA()
            ' The IN and XI report types match but do nothing, the same as any ReportType not
            ' listed.
            Case Is = "CR_IN_IMPOUND_NOTICE_RO"
            Case Is = "CR_IN_IMPOUND_NOTICE_LO"
            Case Is = "CR_IN_IMPOUND_NOTICE_BLANK"
            Case Is = "CR_IN_AUCTION_NOTICE_RO"
            Case Is = "CR_IN_AUCTION_NOTICE_LO"
            Case Is = "CR_IN_AUCTION_NOTICE_BLANK"
            Case Is = "CR_IN_SALES_CERT"
            Case Is = "CR_IN_OFFICER_AFFIDAVIT"
            Case Is = "CR_XI_AUCTION_LIST_NOTICE"
            Case Is = "CR_XI_AUCTION_LIST_NOTICE_IN"
            Case Is = "CR_XI_AUCTION_LIST_NOTICE_WA"
            Case Is = "CR_XI_AUCTION_LIST_NOTICE_WA2"
        End Select

    End Sub

#End Region

#Region "Button Click Events"

    ''' <summary>
    ''' The updates run before the viewer's print or preview opens, so they happen whether or not
    ''' the user then completes the print.
    ''' </summary>
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click

        SetImpoundData()

        ' The PDF viewer is checked first, so if both viewers are visible the PDF is the one
        ' printed.
        If RadPdfViewer1.Visible = True Then
            RadPdfViewer1.PrintPreview()
        ElseIf CrystalReportViewer1.Visible = True Then
            CrystalReportViewer1.PrintReport()
        Else
            ProcessingPause = True
            MsgBox("Unknown Print Viewer, Unable to Print", MsgBoxStyle.OkOnly, "Print Document")
            ProcessingPause = False
        End If

    End Sub

    ''' <summary>
    ''' The button's text picks the mode. "Export" saves the Crystal report as a PDF and opens it;
    ''' any other text prints the PDF viewer's document directly after running SetImpoundData.
    ''' </summary>
    Private Sub btnExport_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnExport.Click

#Disable Warning BC42016
        Try

            If btnExport.Text = "Export" Then

                'Save Export

                Dim ExportDialog As New SaveFileDialog()

                ExportDialog.Filter = "PDF (*.pdf)|*.pdf"
                ExportDialog.InitialDirectory = "c:\"
                ExportDialog.OverwritePrompt = True
                ' Cancelling the dialog shows a message, and nothing is exported.
                If ExportDialog.ShowDialog() = DialogResult.Cancel Then
                    MsgBox("Export Cancelled - User Cancelled", MsgBoxStyle.OkOnly, "Export Report")
                Else

                    If ExportDialog.FileName <> "" Or ExportDialog.FileName <> "*.pdf" Or ExportDialog.FileName <> "*.*" Then

                        Dim ReportToExport As New ReportDocument
                        ' The export acts on the report loaded in CrystalReportViewer1. If
                        ' ReportSource is not a ReportDocument, this assignment throws and the
                        ' Catch block reports it.
                        ReportToExport = CrystalReportViewer1.ReportSource

                        ' Create export options for destination control

                        Dim expDestinationOptions As CrystalDecisions.Shared.DiskFileDestinationOptions = New CrystalDecisions.Shared.DiskFileDestinationOptions()

                        ' Create export options for export format control

                        Dim expFormatOptions As CrystalDecisions.Shared.PdfRtfWordFormatOptions = New CrystalDecisions.Shared.PdfRtfWordFormatOptions()

                        ' Set the Disk File Name property

                        expDestinationOptions.DiskFileName = ExportDialog.FileName

                        ' Specify the export options

                        With ReportToExport.ExportOptions
                            ' Sets the destination to a disk file and the format to PDF; the file
                            ' name comes from expDestinationOptions.
                            .ExportDestinationType = CrystalDecisions.Shared.ExportDestinationType.DiskFile
                            .ExportFormatType = CrystalDecisions.Shared.ExportFormatType.PortableDocFormat
                            .DestinationOptions = expDestinationOptions
                            .FormatOptions = expFormatOptions
                        End With

                        ' Writes the file, then Process.Start opens it with the shell's associated
                        ' PDF application.
                        ReportToExport.Export()
                        System.Diagnostics.Process.Start(ExportDialog.FileName)
                    Else
                        MsgBox("Export Cancelled - Invalid File Name", MsgBoxStyle.OkOnly, "Export Report")
                    End If

                End If

            Else

                ' The same updates run here as on the Print button, before this print starts.
                SetImpoundData()

                ' Using disposes the print document once Print returns.
                Using radPrintDoc As New Telerik.WinControls.UI.RadPrintDocument()
                    radPrintDoc.AssociatedObject = RadPdfViewer1

                    'optionally
                    radPrintDoc.Margins = New Drawing.Printing.Margins(0, 0, 0, 0)
                    ' Zero margins are set above, so the page prints without extra margins.
                    radPrintDoc.Print()
                End Using
            End If

        Catch ex As Exception

            ' Failures from both the export branch and the print branch are logged under "Export".
            AppendSB(Me.Name.ToString & ": Export")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace,
                   MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
#Enable Warning BC42016

    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click

        ' Closing the form ends use of the viewer; the datasets are not cleared here.
        Me.Close()

    End Sub

#Region "Clear Data"

    ''' <summary>
    ''' Empties each listed dataset, including both transport copies that FilterBalanceDue_TRN uses.
    ''' Each Clear is independent, so their order does not matter.
    ''' </summary>
    Private Sub DS_Clear()

        DS_DSP_Details1.Clear()
        DS_IMP_Print_Charges1.Clear()
        DS_IMP_Print_Data1.Clear()
        DS_IMP_Print_Data2.Clear()
        DS_TRN_Print_Data1.Clear()
        DS_TRN_Print_Data2.Clear()
        DS_tbl_IMPOUNDS1.Clear()
        DS_tbl_DISPATCH1.Clear()
        DS_tbl_LIEN_CA1.Clear()
        DS_tbl_LIEN_CA2.Clear()
        DS_tbl_LIEN_IN1.Clear()
        DS_tbl_LIEN_IN2.Clear()
        DS_tbl_BILLING1.Clear()
        DS_tbl_PROPERTY1.Clear()
        DS_Print_Renewal1.Clear()
        DS_Print_Update_Impounds1.Clear()
        DS_tbl_PRINT_NOTICE_OF_IMPOUND1.Clear()
        DS_tbl_PRINT_NOTICE_OF_CUSTODY1.Clear()
        DS_tbl_PRINT_AVR1.Clear()
        DS_tbl_PRINT_LOG1.Clear()
        DS_tbl_CHARGES1.Clear()
        DS_tbl_CHARGES_IMPOUND1.Clear()
        DS_tbl_RC_DATA1.Clear()
        DS_qry_CHARGES_IMPOUND_TOTAL1.Clear()
        DS_qry_IMPOUND_PRINT_DATA1.Clear()
        DS_qry_PAYMENTS_IMPOUND_TOTAL1.Clear()
        DS_qry_TRANSPORT_PRINT_DATA1.Clear()
        DS_Print_AVR1.Clear()
        DS_Print_NOCAS1.Clear()
        DS_Print_NOI1.Clear()

    End Sub

#End Region

#End Region

End Class
