' Two button handlers print the checked rows of COMlvwPrintList, one to an address-label report
' and one to envelopes through PrintEnv. Each handler first reads the single print-configuration
' row, seeding a placeholder row when the table is empty, and turns "." entries into an empty
' printer name or tray 7. It then checks postage rates and copies each checked row into the
' xds_ADDRESS table of DS_xds_ADDRESS1. Both share a busy counter, XProcessCount with WorkingBit,
' so only the first of overlapping jobs starts the progress class. ProcessingPause and SplashPause
' are raised around each message box.
Imports System.Data.SqlClient
'Imports telerik = Telerik.WinControls
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared

Partial Public Class PrintManager
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Label printing: resolves printers and trays from configuration, builds one xds_ADDRESS row
    ''' per usable checked item, then sends the data set to the label report. It prints nothing if
    ''' the postage boxes are not numeric or no label printer is configured.
    ''' </summary>
    Private Sub COMbtnPrintLabels_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles COMbtnPrintLabels.Click
        chkActivatePM.Checked = False

        Dim TrayDP As PaperSource
        Dim TrayENV As PaperSource
        Dim TrayLBL As PaperSource

        Dim PrinterDP As String = ""
        Dim PrinterENV As String = ""
        Dim PrinterLBL As String = ""
        Try
            ' Configuration is reloaded on every click, so printer changes made elsewhere take
            ' effect without reopening the form.
            Load_tbl_PRINT_CONFIG()
            ' An empty table gets a row of "." printers and "7" trays, which is saved and reloaded
            ' so that row 0 exists for the reads below.
            If BindingContext(DS_tbl_PRINT_CONFIG1, "tbl_PRINT_CONFIG").Count <= 0 Then
                DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG.Addtbl_PRINT_CONFIGRow(".", "7", ".", "7", ".", "7")
                Save_tbl_PRINT_CONFIG()
                Load_tbl_PRINT_CONFIG()
            End If
            If BindingContext(DS_tbl_PRINT_CONFIG1, "tbl_PRINT_CONFIG").Count > 0 Then

                ' Only row 0 is read. A "." stored for a printer becomes an empty string, which
                ' later means "not configured".
                If DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG(0).PRINT_DEFAULT_PRINTER.ToString = "." Then
                    PrinterDP = ""
                Else
                    PrinterDP = DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG(0).PRINT_DEFAULT_PRINTER.ToString
                End If
                ' A "." tray becomes 7. In the label branch below, 7 is the value that leaves the
                ' report's own paper source unchanged. Any other stored tray goes to SetTray
                ' together with the printer it belongs to.
                If DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG(0).PRINT_DEFAULT_TRAY.ToString = "." Then
                    TrayDP = 7
                Else
                    SetTray(TrayDP, DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG(0).PRINT_DEFAULT_TRAY, PrinterDP)
                End If

                If DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG(0).PRINT_ENV_PRINTER.ToString = "." Then
                    PrinterENV = ""
                Else
                    PrinterENV = DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG(0).PRINT_ENV_PRINTER.ToString
                End If
                If DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG(0).PRINT_ENV_TRAY.ToString = "." Then
                    TrayENV = 7
                Else
                    SetTray(TrayENV, DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG(0).PRINT_ENV_TRAY, PrinterENV)
                End If

                If DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG(0).PRINT_LABEL_PRINTER.ToString = "." Then
                    PrinterLBL = ""
                Else
                    PrinterLBL = DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG(0).PRINT_LABEL_PRINTER.ToString
                End If
                If DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG(0).PRINT_LABEL_TRAY.ToString = "." Then
                    TrayLBL = 7
                Else
                    SetTray(TrayLBL, DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG(0).PRINT_LABEL_TRAY, PrinterLBL)
                End If
            Else
                ' Reached only if the table is still empty after seeding and reloading. Every
                ' printer is then blank and every tray goes through the two-argument SetTray with
                ' 7.
                PrinterDP = ""
                SetTray(TrayDP, 7)
                PrinterENV = ""
                SetTray(TrayENV, 7)
                PrinterLBL = ""
                SetTray(TrayLBL, 7)
            End If
        Catch ex As Exception
            ' A failure while loading configuration is only logged. Printing still goes on with
            ' whatever printer and tray values were set before the error, so PrinterLBL may still
            ' be blank and lead to the configuration prompt.
            AppendSB(Name.ToString + ": VEH Print (0)")
            AppendSB("Message: " + ex.Message)
            AppendSB("Stack: " + ex.StackTrace)
            LogGSB()
        End Try

        Using MyVehPrintDoc As New System.Drawing.Printing.PrintDocument
            ' With no installed printers, the whole job is skipped and the user is told, before
            ' any busy state is set.
            Dim PrinterCount As Integer = Drawing.Printing.PrinterSettings.InstalledPrinters.Count

            If PrinterCount > 0 Then
                WorkingBit = True
                ' XProcessCount counts overlapping print jobs. A ClassXProcessing is built on
                ' every call, but it is started and the splash progress reset only when this call
                ' is the first one running (count 1).
                XProcessCount += 1
                Dim ProcessClass As New ClassXProcessing(10)
                If XProcessCount <= 1 Then
                    XProcessCount = 1
                    SplashProgressMax = 100
                    SplashProgress = 1
                    ProcessClass.Start()

                End If


                Try
                    Dim CertTotal As Double
                    Dim CertifiedBundle As Double
                    Dim PostageRatesValid As Boolean = False
                    ' Both rates must pass IsNumeric before the implicit string-to-Double
                    ' conversion below. For example, "0.55" and "3.75" give CertTotal 0.55 and
                    ' CertifiedBundle 3.75, while "abc" in either box stops the whole job with a
                    ' message.
                    If IsNumeric(COMtxt1stClass.Text) Then
                        If IsNumeric(COMtxtCertified.Text) Then
                            PostageRatesValid = True
                            CertTotal = COMtxt1stClass.Text
                            CertifiedBundle = COMtxtCertified.Text
                        End If
                    End If
                    If Not PostageRatesValid Then
                        ProcessingPause = True
                        SplashPause = True
                        MsgBox("Postage rates need to be numbers", vbOKOnly, "Invalid Postage Rates")
                        SplashPause = False
                        ProcessingPause = False
                    Else

                        ' The address table is emptied first so rows from an earlier print do not
                        ' reach this report.
                        DS_xds_ADDRESS1.xds_ADDRESS.Clear()

                        Dim TempAddressee As String, TempAddress1 As String, TempAddress2 As String, TempCert As Double, TempFile As Double, TempInvoice As String, TempReasonLabel As String
                        Dim TempCertFee As String = ""
                        Dim CountTemp As Integer = 0
                        ' The checked count is read once. Items checked or unchecked while the
                        ' loop runs are not seen, and the index stays within the snapshot taken
                        ' here.
                        Dim CountP As Integer = COMlvwPrintList.CheckedItems.Count
                        Do Until CountTemp >= CountP
                            ' SubItems(3) holds the item type and SubItems(1) the invoice number.
                            ' The fee key is the invoice plus a type suffix, so invoice "1234" of
                            ' type "LO" gives "1234-L".
                            Select Case COMlvwPrintList.CheckedItems(CountTemp).SubItems(3).Text
                                Case "RO"
                                    TempCertFee = COMlvwPrintList.CheckedItems(CountTemp).SubItems(1).Text + "-R"
                                    ' RO and LO items use the certified rate only when their check
                                    ' box is ticked, and the first-class rate otherwise. SO and IP
                                    ' items always use the first-class rate.
                                    If COMchkCertTypeRO.Checked Then
                                        TempCert = CertifiedBundle
                                    Else
                                        TempCert = CertTotal
                                    End If
                                Case "LO"
                                    TempCertFee = COMlvwPrintList.CheckedItems(CountTemp).SubItems(1).Text + "-L"
                                    If COMchkCertTypeLO.Checked Then
                                        TempCert = CertifiedBundle
                                    Else
                                        TempCert = CertTotal
                                    End If
                                Case "SO"
                                    TempCertFee = COMlvwPrintList.CheckedItems(CountTemp).SubItems(1).Text + "-S"
                                    TempCert = CertTotal
                                Case "IP"
                                    TempCertFee = COMlvwPrintList.CheckedItems(CountTemp).SubItems(1).Text + "-I"
                                    TempCert = CertTotal
                                ' An unknown type shows a message and clears PostageRatesValid for
                                ' this item only. The flag is set back to True after the add step,
                                ' so later items still print.
                                Case Else
                                    PostageRatesValid = False
                                    ProcessingPause = True
                                    SplashPause = True
                                    MsgBox("Unable to print invoice number " + COMlvwPrintList.CheckedItems(CountTemp).SubItems(1).Text, vbOKOnly, "Unable to Determine Addressee")
                                    SplashPause = False
                                    ProcessingPause = False

                            End Select

                            ' Columns 4 to 8 hold addressee, two address lines, file number and
                            ' reason label. A non-numeric file number is stored as 0 instead of
                            ' failing the conversion.
                            TempAddressee = COMlvwPrintList.CheckedItems(CountTemp).SubItems(4).Text
                            TempAddress1 = COMlvwPrintList.CheckedItems(CountTemp).SubItems(5).Text
                            TempAddress2 = COMlvwPrintList.CheckedItems(CountTemp).SubItems(6).Text
                            If IsNumeric(COMlvwPrintList.CheckedItems(CountTemp).SubItems(7).Text) Then
                                TempFile = COMlvwPrintList.CheckedItems(CountTemp).SubItems(7).Text
                            Else
                                TempFile = 0
                            End If

                            If IsNothing(TempCert) Then
                                TempCert = ""
                            End If

                            TempInvoice = COMlvwPrintList.CheckedItems(CountTemp).SubItems(1).Text

                            If IsNothing(TempCertFee) Then
                                TempCertFee = ""
                            End If

                            TempReasonLabel = COMlvwPrintList.CheckedItems(CountTemp).SubItems(8).Text

                            ' Skipped items still advance CountTemp, so row numbers keep their
                            ' list positions. Checked items RO, XX, SO give rows numbered 1 and 3.
                            If PostageRatesValid Then

                                DS_xds_ADDRESS1.xds_ADDRESS.Addxds_ADDRESSRow(CountTemp + 1, TempAddressee, TempAddress1, TempAddress2, TempFile, TempCert, TempInvoice, TempCertFee, TempReasonLabel)

                            Else
                                PostageRatesValid = True
                            End If

                            ' The temporaries are cleared so no value from this item carries into
                            ' the next one. TempCert is not cleared, but every type that adds a
                            ' row assigns it first.
                            TempAddressee = ""
                            TempAddress1 = ""
                            TempAddress2 = ""
                            TempFile = 0
                            TempInvoice = ""
                            TempCertFee = ""
                            TempReasonLabel = ""
                            CountTemp += 1
                        Loop

                        ' A blank label printer, whether from "." in configuration or from a
                        ' failed load, leads to a prompt to configure one instead of a print.
                        If PrinterLBL <> "" Then
                            Using MyReport As New CR_XI_ADDRESS_LABEL
                                MyReport.SetDataSource(DS_xds_ADDRESS1)
                                MyReport.PrintOptions.PrinterName = PrinterLBL
                                ' The paper source is changed only for a tray other than 7. The
                                ' orientation is always forced to landscape for the label report.
                                If TrayLBL <> 7 Then SetTray(MyReport.PrintOptions.PaperSource, TrayLBL, PrinterLBL)
                                MyReport.PrintOptions.PaperOrientation = PaperOrientation.Landscape
                                ' This prints one collated copy. Page numbers of 0 and 0 ask
                                ' Crystal Reports for every page.
                                MyReport.PrintToPrinter(1, True, 0, 0)
                            End Using
                        Else
                            ProcessingPause = True
                            MsgBox("You need to identify your label printer before you can print labels. Please go to the 'Configuration' menu and select 'Printer Configuration' to identify your label printer.", vbOKOnly, "Label Printer not Identified")
                            ProcessingPause = False
                        End If
                    End If

                Catch ex As Exception
                    ' Any failure while building rows or printing is both logged and shown to the
                    ' user with its stack trace, and the busy counter is still decremented
                    ' afterwards.
                    AppendSB(Me.Name.ToString + ": PrintLabels")
                    AppendSB("Message: " + ex.Message)
                    AppendSB("Stack: " + ex.StackTrace)
                    LogGSB()
                    ProcessingPause = True
                    SplashPause = True
                    MsgBox("An error has been detected: " + vbNewLine + vbNewLine + ex.Message + vbNewLine + ex.StackTrace, vbOKOnly, Me.Text.ToString + " Error")
                    SplashPause = False
                    ProcessingPause = False
                End Try
                ' Only when the last overlapping job finishes does the counter go back to zero and
                ' WorkingBit get cleared. The floor at 0 keeps an extra decrement from leaving it
                ' negative.
                XProcessCount -= 1
                If XProcessCount <= 0 Then
                    XProcessCount = 0
                    WorkingBit = False
                    ProcessClass = Nothing
                    GC.Collect()
                End If
            Else
                ' DBLockedFail is set here as well as the message, so code that reads that flag
                ' sees this print as failed.
                DBLockedFail = True
                AppendSB(Me.Name.ToString + ": No Printer Detected")
                LogGSB()
                ProcessingPause = True
                SplashPause = True
                MsgBox("The Tow Administrator does not detect any printers installed on this computer. Please install a printer and try printing again.", vbOKOnly, Me.Text.ToString + " Error")
                SplashPause = False
                ProcessingPause = False
            End If
        End Using
    End Sub

    ''' <summary>
    ''' Envelope printing: uses the same configuration load, rate checks and address-row building as
    ''' label printing. It also stores one certified-bundle row and then hands the envelope choice,
    ''' envelope printer and tray to PrintEnv.
    ''' </summary>
    Private Sub COMbtnPrintEnv_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles COMbtnPrintEnv.Click
        chkActivatePM.Checked = False

        ' An envelope must be chosen in COMcboEnvelopes first. Otherwise only a prompt is shown,
        ' and neither configuration nor printers are touched.
        If COMcboEnvelopes.Text <> "" Then
            Dim TrayDP As PaperSource
            Dim TrayENV As PaperSource
            Dim TrayLBL As PaperSource

            Dim PrinterDP As String = ""
            Dim PrinterENV As String = ""
            Dim PrinterLBL As String = ""
            Try
                ' As in the label handler, an empty configuration table is seeded with "." and
                ' "7", saved and reloaded before row 0 is read.
                Load_tbl_PRINT_CONFIG()
                If BindingContext(DS_tbl_PRINT_CONFIG1, "tbl_PRINT_CONFIG").Count <= 0 Then
                    DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG.Addtbl_PRINT_CONFIGRow(".", "7", ".", "7", ".", "7")
                    Save_tbl_PRINT_CONFIG()
                    Load_tbl_PRINT_CONFIG()
                End If
                If BindingContext(DS_tbl_PRINT_CONFIG1, "tbl_PRINT_CONFIG").Count > 0 Then

                    If DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG(0).PRINT_DEFAULT_PRINTER.ToString = "." Then
                        PrinterDP = ""
                    Else
                        PrinterDP = DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG(0).PRINT_DEFAULT_PRINTER.ToString
                    End If
                    If DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG(0).PRINT_DEFAULT_TRAY.ToString = "." Then
                        TrayDP = 7
                    Else
                        ' Default and label settings are resolved here too, although only
                        ' PrinterENV and TrayENV are passed on at the end.
                        SetTray(TrayDP, DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG(0).PRINT_DEFAULT_TRAY, PrinterDP)
                    End If

                    If DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG(0).PRINT_ENV_PRINTER.ToString = "." Then
                        PrinterENV = ""
                    Else
                        PrinterENV = DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG(0).PRINT_ENV_PRINTER.ToString
                    End If
                    If DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG(0).PRINT_ENV_TRAY.ToString = "." Then
                        TrayENV = 7
                    Else
                        SetTray(TrayENV, DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG(0).PRINT_ENV_TRAY, PrinterENV)
                    End If

                    If DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG(0).PRINT_LABEL_PRINTER.ToString = "." Then
                        PrinterLBL = ""
                    Else
                        PrinterLBL = DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG(0).PRINT_LABEL_PRINTER.ToString
                    End If
                    If DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG(0).PRINT_LABEL_TRAY.ToString = "." Then
                        TrayLBL = 7
                    Else
                        SetTray(TrayLBL, DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG(0).PRINT_LABEL_TRAY, PrinterLBL)
                    End If
                Else
                    PrinterDP = ""
                    SetTray(TrayDP, 7)
                    PrinterENV = ""
                    SetTray(TrayENV, 7)
                    PrinterLBL = ""
                    SetTray(TrayLBL, 7)
                End If
            Catch ex As Exception
                ' A failure while loading configuration is only logged, and it uses the same log
                ' tag as the label handler.
                AppendSB(Name.ToString + ": VEH Print (0)")
                AppendSB("Message: " + ex.Message)
                AppendSB("Stack: " + ex.StackTrace)
                LogGSB()
            End Try

            Using MyVehPrintDoc As New System.Drawing.Printing.PrintDocument
                Dim PrinterCount As Integer = Drawing.Printing.PrinterSettings.InstalledPrinters.Count

                If PrinterCount > 0 Then
                    WorkingBit = True
                    XProcessCount += 1
                    Dim ProcessClass As New ClassXProcessing(10)
                    ' The first overlapping job starts the progress class and resets the splash
                    ' progress. Later jobs only raise the counter.
                    If XProcessCount <= 1 Then
                        XProcessCount = 1
                        SplashProgressMax = 100
                        SplashProgress = 1
                        ProcessClass.Start()

                    End If


                    Try
                        Dim CertTotal As Double
                        Dim CertifiedBundle As Double
                        Dim PostageRatesValid As Boolean = False
                        ' Non-numeric rates stop the job before any data set is cleared or filled.
                        If IsNumeric(COMtxt1stClass.Text) Then
                            If IsNumeric(COMtxtCertified.Text) Then
                                PostageRatesValid = True
                                CertTotal = COMtxt1stClass.Text
                                CertifiedBundle = COMtxtCertified.Text
                            End If
                        End If
                        If Not PostageRatesValid Then
                            ProcessingPause = True
                            SplashPause = True
                            MsgBox("Postage rates need to be numbers", vbOKOnly, "Invalid Postage Rates")
                            SplashPause = False
                            ProcessingPause = False
                        Else

                            ' Both the address table and the certified table are emptied, so each
                            ' envelope run carries only this run's data.
                            DS_xds_ADDRESS1.xds_ADDRESS.Clear()
                            DS_xds_ADDRESS1.xds_CERTIFIED.Clear()

                            ' The certified table gets exactly one row per run, built from the
                            ' bundle text and the selected company as typed.
                            DS_xds_ADDRESS1.xds_CERTIFIED.Addxds_CERTIFIEDRow(COMtxtCertBundle.Text, COMcboCompany.Text)

                            Dim TempAddressee As String, TempAddress1 As String, TempAddress2 As String, TempCert As Double, TempFile As Double, TempInvoice As String, TempReasonLabel As String
                            Dim TempCertFee As String = ""
                            Dim CountTemp As Integer = 0
                            Dim CountP As Integer = COMlvwPrintList.CheckedItems.Count
                            Do Until CountTemp >= CountP
                                ' Item types, fee suffixes and rate choices follow the same rules
                                ' as label printing. An unknown type skips the item with a
                                ' message.
                                Select Case COMlvwPrintList.CheckedItems(CountTemp).SubItems(3).Text
                                    Case "RO"
                                        TempCertFee = COMlvwPrintList.CheckedItems(CountTemp).SubItems(1).Text + "-R"
                                        If COMchkCertTypeRO.Checked Then
                                            TempCert = CertifiedBundle
                                        Else
                                            TempCert = CertTotal
                                        End If
                                    Case "LO"
                                        TempCertFee = COMlvwPrintList.CheckedItems(CountTemp).SubItems(1).Text + "-L"
                                        If COMchkCertTypeLO.Checked Then
                                            TempCert = CertifiedBundle
                                        Else
                                            TempCert = CertTotal
                                        End If
                                    Case "SO"
                                        TempCertFee = COMlvwPrintList.CheckedItems(CountTemp).SubItems(1).Text + "-S"
                                        TempCert = CertTotal
                                    Case "IP"
                                        TempCertFee = COMlvwPrintList.CheckedItems(CountTemp).SubItems(1).Text + "-I"
                                        TempCert = CertTotal
                                    Case Else
                                        PostageRatesValid = False
                                        ProcessingPause = True
                                        SplashPause = True
                                        MsgBox("Unable to print invoice number " + COMlvwPrintList.CheckedItems(CountTemp).SubItems(1).Text, vbOKOnly, "Unable to Determine Addressee")
                                        SplashPause = False
                                        ProcessingPause = False

                                End Select

                                TempAddressee = COMlvwPrintList.CheckedItems(CountTemp).SubItems(4).Text
                                TempAddress1 = COMlvwPrintList.CheckedItems(CountTemp).SubItems(5).Text
                                TempAddress2 = COMlvwPrintList.CheckedItems(CountTemp).SubItems(6).Text
                                If IsNumeric(COMlvwPrintList.CheckedItems(CountTemp).SubItems(7).Text) Then
                                    TempFile = COMlvwPrintList.CheckedItems(CountTemp).SubItems(7).Text
                                Else
                                    TempFile = 0
                                End If

                                If IsNothing(TempCert) Then
                                    TempCert = ""
                                End If

                                TempInvoice = COMlvwPrintList.CheckedItems(CountTemp).SubItems(1).Text

                                If IsNothing(TempCertFee) Then
                                    TempCertFee = ""
                                End If

                                TempReasonLabel = COMlvwPrintList.CheckedItems(CountTemp).SubItems(8).Text

                                ' Row numbers are list positions plus one, so skipped items leave
                                ' gaps in the numbering here as well.
                                If PostageRatesValid Then

                                    DS_xds_ADDRESS1.xds_ADDRESS.Addxds_ADDRESSRow(CountTemp + 1, TempAddressee, TempAddress1, TempAddress2, TempFile, TempCert, TempInvoice, TempCertFee, TempReasonLabel)

                                Else
                                    PostageRatesValid = True
                                End If

                                TempAddressee = ""
                                TempAddress1 = ""
                                TempAddress2 = ""
                                TempFile = 0
                                TempInvoice = ""
                                TempCertFee = ""
                                TempReasonLabel = ""
                                CountTemp += 1
                            Loop

                            ' Called once after every checked item has been processed. Unlike the
                            ' label path, there is no blank-printer check here, so an empty
                            ' PrinterENV goes to PrintEnv as it is.
                            PrintEnv(COMcboEnvelopes.Text, PrinterENV, TrayENV)
                        End If

                    Catch ex As Exception
                        ' Errors here are logged under the "PrintLabels" tag, the same as label
                        ' failures, so log entries from the two handlers look alike.
                        AppendSB(Me.Name.ToString + ": PrintLabels")
                        AppendSB("Message: " + ex.Message)
                        AppendSB("Stack: " + ex.StackTrace)
                        LogGSB()
                        ProcessingPause = True
                        SplashPause = True
                        MsgBox("An error has been detected: " + vbNewLine + vbNewLine + ex.Message + vbNewLine + ex.StackTrace, vbOKOnly, Me.Text.ToString + " Error")
                        SplashPause = False
                        ProcessingPause = False
                    End Try
                    ' The busy counter is released in the same way as in label printing.
                    ' WorkingBit clears only when no other print job is still counted.
                    XProcessCount -= 1
                    If XProcessCount <= 0 Then
                        XProcessCount = 0
                        WorkingBit = False
                        ProcessClass = Nothing
                        GC.Collect()
                    End If
                Else
                    ' No installed printers sets DBLockedFail and shows the same message as the
                    ' label path.
                    DBLockedFail = True
                    AppendSB(Me.Name.ToString + ": No Printer Detected")
                    LogGSB()
                    ProcessingPause = True
                    SplashPause = True
                    MsgBox("The Tow Administrator does not detect any printers installed on this computer. Please install a printer and try printing again.", vbOKOnly, Me.Text.ToString + " Error")
                    SplashPause = False
                    ProcessingPause = False
                End If
            End Using
        Else
            ProcessingPause = True
            MsgBox("Please select an envelope to use", vbOKOnly, "Print Envelopes")
            ProcessingPause = False
        End If
    End Sub

    ''' <summary>
    ''' Empties each data set listed here. DS_tbl_PRINT_CONFIG1 is not among them, so the loaded
    ''' print configuration stays in memory.
    ''' </summary>
    Private Sub DS_Clear()
        DS_tbl_DISPATCH1.Clear()
        DS_tbl_IMPOUNDS1.Clear()
        DS_tbl_INTERESTED_PARTIES1.Clear()
        DS_tbl_LINKED_FILES1.Clear()
        DS_tbl_PRINT_LOG1.Clear()
        DS_tbl_PRINT_MGR1.Clear()
        DS_tbl_PRINT_MGR2.Clear()
        DS_tbl_PRINT_MGR3.Clear()
        DS_tbl_TEMPLATE_PRINT_SET1.Clear()
        DS_tbl_TRANSPORTS1.Clear()
        DS_xds_ADDRESS1.Clear()
    End Sub


End Class
