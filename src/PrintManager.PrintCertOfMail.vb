' Prints certificate-of-mailing reports for the checked rows of COMlvwPrintList, and optionally
' address labels and envelopes, through Crystal Reports. The click handler first reads the stored
' printer configuration, where "." and tray 7 mark an unset printer or tray. It then validates the
' postage and bundle fields and fills DS_xds_ADDRESS1 with one certified row and one address row
' per usable checked item. That shared dataset is the data source for every report printed
' afterwards. ProcessingPause, SplashPause, WorkingBit and XProcessCount are shared with other
' code and are raised and lowered around dialogs and the whole run.
Imports System.Drawing.Printing

Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Partial Public Class PrintManager
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs only when envelope printing has an envelope chosen. On success it prints the
    ''' certificate report, then labels if requested, then envelopes if requested, all from the same
    ''' address data.
    ''' </summary>
    Private Sub COMbtnPrintCertofMail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles COMbtnPrintCertofMail.Click
        ' Tray values for the default printer (pso), the envelope printer (pse) and the label
        ' printer (psl). A value of 7 means no explicit tray, and the print steps below skip
        ' SetTray for it.
        Dim pso As CrystalDecisions.Shared.PaperSource
        Dim pse As CrystalDecisions.Shared.PaperSource
        Dim psl As CrystalDecisions.Shared.PaperSource

        chkActivatePM.Checked = False

        Dim CanPrint As Boolean = True

        ' The envelope check happens before any configuration load or printer work. A missing
        ' envelope choice stops the whole click, not only the envelope step.
        If COMchkPrintEnvelopes.Checked = True Then
            If COMcboEnvelopes.Text = "" Then
                CanPrint = False

                ' ProcessingPause is set only while the modal box is open. Code that reads the
                ' flag therefore sees the dialog as showing.
                ProcessingPause = True
                MsgBox("Please select an envelope to use", MsgBoxStyle.OkOnly, "Print Envelopes")
                ProcessingPause = False
            End If
        End If

        If CanPrint = True Then


            Dim CertBundle As String = ""
            Dim Postage As Double
            Dim sCertNumber As String
            Dim AddressLabel As String

            Dim sCertType As String
            Dim CertBundleNumber As String = ""

            Dim strPrinter As String = ""
            Dim envPrinter As String = ""
            Dim lblPrinter As String = ""

            ' "." is the stored marker for "not configured". It is compared against both printer
            ' names and tray text, and a match becomes a blank printer name or tray 7.
            Const DEFAULT_DEFAULT_PRINTER As String = "."
            Const DEFAULT_ENV_PRINTER As String = "."
            Const DEFAULT_LABEL_PRINTER As String = "."


            Try
                Load_tbl_PRINT_CONFIG()

                ' With no configuration row, a row of "." printers and "7" trays is added, saved
                ' and reloaded. The next check then reads that default row instead of falling into
                ' the Else branch.
                If BindingContext(DS_tbl_PRINT_CONFIG1, "tbl_PRINT_CONFIG").Count <= 0 Then
                    DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG.Addtbl_PRINT_CONFIGRow(".", "7", ".", "7", ".", "7")
                    Save_tbl_PRINT_CONFIG()
                    Load_tbl_PRINT_CONFIG()
                End If

                If BindingContext(DS_tbl_PRINT_CONFIG1, "tbl_PRINT_CONFIG").Count > 0 Then
                    If DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG(0).PRINT_DEFAULT_PRINTER.ToString = DEFAULT_DEFAULT_PRINTER Then
                        strPrinter = ""
                    Else
                        strPrinter = DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG(0).PRINT_DEFAULT_PRINTER.ToString
                    End If

                    ' The tray column is compared against the same "." marker as the printer name.
                    If DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG(0).PRINT_DEFAULT_TRAY.ToString = DEFAULT_DEFAULT_PRINTER Then
                        pso = 7
                    Else
                        ' For a configured tray, SetTray fills pso from the stored tray value. The
                        ' printer name is passed along as well.
                        SetTray(pso, DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG(0).PRINT_DEFAULT_TRAY, strPrinter)
                    End If


                    If DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG(0).PRINT_ENV_PRINTER.ToString = DEFAULT_ENV_PRINTER Then
                        envPrinter = ""
                    Else
                        envPrinter = DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG(0).PRINT_ENV_PRINTER.ToString
                    End If

                    If DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG(0).PRINT_ENV_TRAY.ToString = DEFAULT_ENV_PRINTER Then
                        pse = 7
                    Else
                        SetTray(pse, DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG(0).PRINT_ENV_TRAY, envPrinter)
                    End If


                    If DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG(0).PRINT_LABEL_PRINTER.ToString = DEFAULT_LABEL_PRINTER Then
                        lblPrinter = ""
                    Else
                        lblPrinter = DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG(0).PRINT_LABEL_PRINTER.ToString
                    End If

                    If DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG(0).PRINT_LABEL_TRAY.ToString = DEFAULT_LABEL_PRINTER Then
                        psl = 7
                    Else
                        SetTray(psl, DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG(0).PRINT_LABEL_TRAY, lblPrinter)
                    End If

                Else
                    ' Reached only if the table is still empty after the save and reload. All
                    ' printers are left blank and each tray is set through the two-argument
                    ' SetTray with 7.
                    strPrinter = ""
                    SetTray(pso, 7)

                    envPrinter = ""
                    SetTray(pse, 7)

                    lblPrinter = ""
                    SetTray(psl, 7)

                End If
            Catch exPrinter As Exception
                ' A configuration failure is only logged, not shown to the user. Printing
                ' continues with whatever printer and tray values were set before the exception.
                AppendSB(Name.ToString + ": VEH Print (0)")
                AppendSB("Message: " & exPrinter.Message)
                AppendSB("Stack: " & exPrinter.StackTrace)
                LogGSB()
            End Try


            Using localPrintDocument As New PrintDocument
                ' The installed-printer count decides between printing and the "no printer" error
                ' at the end of the method.
                Dim localPrinterCount As Integer = PrinterSettings.InstalledPrinters.Count

                If localPrinterCount > 0 Then
                    ' XProcessCount counts nested runs. Only the first entrant (count 1) resets
                    ' the splash progress and starts objXP, and later entrants reuse the splash
                    ' that is already running.
                    WorkingBit = True
                    XProcessCount += 1
                    Dim objXP As New ClassXProcessing(10)

                    If XProcessCount <= 1 Then
                        XProcessCount = 1
                        SplashProgressMax = 100
                        SplashProgress = 1
                        objXP.Start()
                    End If

                    Try

                        Dim ValidEntered As Boolean = False
                        Dim FirstClassPrice As Double
                        Dim CertifiedPrice As Double
                        Dim CertBundlePrice As Double

                        ' The bundle text is trimmed and written back to the textbox, so the value
                        ' stored in xds_CERTIFIED has no surrounding spaces.
                        COMtxtCertBundle.Text = COMtxtCertBundle.Text.Trim

                        ' A non-empty bundle must be numeric along with both rates. An empty
                        ' bundle needs only the two rates and starts CertBundlePrice at 0.
                        If COMtxtCertBundle.Text <> "" Then
                            If IsNumeric(COMtxtCertBundle.Text) = True Then
                                If IsNumeric(COMtxt1stClass.Text) = True Then
                                    If IsNumeric(COMtxtCertified.Text) = True Then
                                        ValidEntered = True

                                        ' Implicit String-to-Double conversions; the IsNumeric
                                        ' checks above keep them from failing.
                                        FirstClassPrice = COMtxt1stClass.Text
                                        CertifiedPrice = COMtxtCertified.Text
                                        CertBundlePrice = COMtxtCertBundle.Text
                                    End If
                                End If
                            End If
                        Else
                            If IsNumeric(COMtxt1stClass.Text) = True Then
                                If IsNumeric(COMtxtCertified.Text) = True Then
                                    ValidEntered = True

                                    FirstClassPrice = COMtxt1stClass.Text
                                    CertifiedPrice = COMtxtCertified.Text
                                    CertBundlePrice = 0.0
                                End If
                            End If
                        End If

                        If ValidEntered = False Then
                            ProcessingPause = True
                            SplashPause = True

                            MsgBox("Postage Rates and Certified Bundle need to be numbers", MsgBoxStyle.OkOnly + MsgBoxStyle.OkOnly, "Invalid Postage Rates / Certified Number")

                            SplashPause = False
                            ProcessingPause = False
                        Else
                            ' Both tables are cleared so each click prints only the current
                            ' selection. xds_CERTIFIED always gets exactly one row holding the
                            ' bundle text and the company text.
                            DS_xds_ADDRESS1.xds_ADDRESS.Clear()

                            DS_xds_ADDRESS1.xds_CERTIFIED.Clear()
                            DS_xds_ADDRESS1.xds_CERTIFIED.Addxds_CERTIFIEDRow(COMtxtCertBundle.Text, COMcboCompany.Text)

                            For i As Integer = 0 To COMlvwPrintList.CheckedItems.Count - 1
                                Dim sCustomerName As String
                                Dim sCustomerAddress As String
                                Dim sCustomerTCITY As String

                                ' Column 7 holds the certificate number. A blank or "." becomes
                                ' "0", which is what an unbundled certified item will show.
                                sCertNumber = COMlvwPrintList.CheckedItems(i).SubItems(7).Text
                                If sCertNumber = "" Or sCertNumber = "." Then
                                    sCertNumber = 0
                                End If

                                sCertType = COMlvwPrintList.CheckedItems(i).SubItems(3).Text

                                ' Column 3 picks the item kind. RO and LO pay the certified price
                                ' only when their own checkbox is ticked, and otherwise first
                                ' class. SO and IP always pay first class and keep CertBundle as
                                ' "", since the loop end resets it.
                                Select Case sCertType
                                    Case "RO"
                                        ' The bundle number is the column 1 text plus a kind
                                        ' suffix, for example "1234" with RO gives "1234-R".
                                        CertBundleNumber = COMlvwPrintList.CheckedItems(i).SubItems(1).Text + "-R"
                                        If COMchkCertTypeRO.Checked = True Then
                                            Postage = CertifiedPrice

                                            If COMchkCertBundle.Checked = True Then
                                                ' In bundle mode each certified RO or LO item adds 7
                                                ' to the running price before it is used. A bundle
                                                ' of 1000 gives 1007 for the first such item and
                                                ' 1014 for the second. Skipped or non-certified
                                                ' items do not advance it.
                                                CertBundlePrice += 7

                                                CertBundle = CertBundlePrice.ToString
                                            Else
                                                ' Outside bundle mode the item's own certificate
                                                ' number, or "0", goes into the CertBundle column.
                                                CertBundle = sCertNumber
                                            End If
                                        Else
                                            Postage = FirstClassPrice
                                        End If

                                    Case "LO"
                                        CertBundleNumber = COMlvwPrintList.CheckedItems(i).SubItems(1).Text + "-L"
                                        If COMchkCertTypeLO.Checked = True Then
                                            Postage = CertifiedPrice

                                            If COMchkCertBundle.Checked = True Then
                                                CertBundlePrice += 7
                                                CertBundle = CertBundlePrice.ToString
                                            Else
                                                CertBundle = sCertNumber
                                            End If
                                        Else
                                            Postage = FirstClassPrice
                                        End If

                                    Case "SO"
                                        CertBundleNumber = COMlvwPrintList.CheckedItems(i).SubItems(1).Text + "-S"
                                        Postage = FirstClassPrice
                                    Case "IP"
                                        CertBundleNumber = COMlvwPrintList.CheckedItems(i).SubItems(1).Text + "-I"
                                        Postage = FirstClassPrice
                                    Case Else
                                        ' An unknown kind clears ValidEntered for this item only.
                                        ' The item gets a message, no address row is added, and
                                        ' the flag is set back to True before the next item.
                                        ValidEntered = False
                                        ProcessingPause = True
                                        SplashPause = True

                                        MsgBox("Unable to print invoice number " + COMlvwPrintList.CheckedItems(i).SubItems(1).Text, MsgBoxStyle.OkOnly, "Unable to Determine Addressee")

                                        ProcessingPause = False
                                        SplashPause = False
                                End Select

                                sCustomerName = COMlvwPrintList.CheckedItems(i).SubItems(4).Text
                                sCustomerAddress = COMlvwPrintList.CheckedItems(i).SubItems(5).Text
                                sCustomerTCITY = COMlvwPrintList.CheckedItems(i).SubItems(6).Text

                                If IsNothing(CertBundle) = True Then
                                    CertBundle = "0"
                                End If

                                If IsNothing(Postage) = True Then
                                    Postage = ""
                                End If

                                AddressLabel = COMlvwPrintList.CheckedItems(i).SubItems(1).Text

                                If IsNothing(CertBundleNumber) = True Then
                                    CertBundleNumber = ""
                                End If

                                ' Column 8 is copied unchanged into the last field of the address
                                ' row.
                                Dim X As String = COMlvwPrintList.CheckedItems(i).SubItems(8).Text

                                If ValidEntered = True Then
                                    ' The row number is the position among the checked items plus
                                    ' one. A skipped item therefore leaves a gap in the numbering.
                                    DS_xds_ADDRESS1.xds_ADDRESS.Addxds_ADDRESSRow(i + 1, sCustomerName, sCustomerAddress, sCustomerTCITY, CertBundle, Postage, AddressLabel, CertBundleNumber, X)
                                Else
                                    ValidEntered = True
                                End If

                                ' Per-item values are reset so an SO or IP item never inherits the
                                ' CertBundle of an earlier RO or LO item.
                                sCustomerName = ""
                                sCustomerAddress = ""
                                sCustomerTCITY = ""
                                CertBundle = ""
                                AddressLabel = ""
                                CertBundleNumber = ""
                                X = ""

                            Next

                            Dim sPrinterName As String

                            ' An exact match on this company name selects the
                            ' CR_XI_CERT_OF_MAIL_LB layout, and any other name uses
                            ' CR_XI_CERT_OF_MAIL. Both branches print in the same way.
                            If TowAdminCo.CompanyName1 = "CITY OF LONG BEACH, TOWING OPERATIONS" Then

                                Using rptCertify As New CR_XI_CERT_OF_MAIL_LB
                                    rptCertify.SetDataSource(DS_xds_ADDRESS1)

                                    sPrinterName = strPrinter

                                    ' A blank strPrinter, from the "." marker or a failed
                                    ' configuration load, is passed to the report as it is.
                                    rptCertify.PrintOptions.PrinterName = sPrinterName

                                    If pso <> 7 Then
                                        ' The report's own PaperSource is set only when a real
                                        ' tray was configured, and tray 7 leaves the report's
                                        ' setting untouched.
                                        SetTray(rptCertify.PrintOptions.PaperSource, pso, strPrinter)
                                    End If

                                    rptCertify.PrintOptions.PaperOrientation = CrystalDecisions.Shared.PaperOrientation.Landscape
                                    ' Prints one collated copy with a start and end page of 0. The
                                    ' same call is used for the label report.
                                    rptCertify.PrintToPrinter(1, True, 0, 0)
                                End Using
                            Else
                                Using rptCertify As New CR_XI_CERT_OF_MAIL
                                    rptCertify.SetDataSource(DS_xds_ADDRESS1)

                                    sPrinterName = strPrinter

                                    rptCertify.PrintOptions.PrinterName = sPrinterName

                                    If pso <> 7 Then
                                        SetTray(rptCertify.PrintOptions.PaperSource, pso, strPrinter)
                                    End If

                                    rptCertify.PrintOptions.PaperOrientation = CrystalDecisions.Shared.PaperOrientation.Landscape
                                    rptCertify.PrintToPrinter(1, True, 0, 0)
                                End Using
                            End If

                            ' Labels need both the checkbox and a configured label printer. A "."
                            ' label printer becomes "" above, and that leads to the configuration
                            ' message instead of printing.
                            If COMchkPrintLabels.Checked = True Then
                                If lblPrinter <> "" Then

                                    ' The label report reads the same DS_xds_ADDRESS1 rows as the
                                    ' certificate report, so it prints one label for each address
                                    ' row added above.
                                    Using rptLabel As New CR_XI_ADDRESS_LABEL
                                        rptLabel.SetDataSource(DS_xds_ADDRESS1)

                                        sPrinterName = lblPrinter

                                        rptLabel.PrintOptions.PrinterName = sPrinterName

                                        If psl <> 7 Then
                                            SetTray(rptLabel.PrintOptions.PaperSource, psl, lblPrinter)
                                        End If

                                        rptLabel.PrintOptions.PaperOrientation = CrystalDecisions.Shared.PaperOrientation.Landscape
                                        rptLabel.PrintToPrinter(1, True, 0, 0)
                                    End Using
                                Else
                                    ProcessingPause = True

                                    MsgBox("You need to identify your label printer before you can print labels. Please go to the 'Configuration' menu and select 'Printer Configuration' to identify your label printer.", MsgBoxStyle.OkOnly + MsgBoxStyle.OkOnly, "Label Printer not Identified")

                                    ProcessingPause = False
                                End If
                            End If

                            'Print Envelopes

                            If COMchkPrintEnvelopes.Checked Then
                                ' Envelope printing is handed to PrintEnv with the chosen envelope
                                ' name, the resolved envelope printer and its tray. The envelope
                                ' choice was checked at the top of the handler.
                                PrintEnv(COMcboEnvelopes.Text, envPrinter, pse)
                            End If


                        End If

                    Catch Errormessage As Exception
                        ' Any failure while building or printing is logged under "PrintLabels" and
                        ' also shown with its stack trace. The counter cleanup below still runs
                        ' afterwards.
                        AppendSB(Name.ToString + ": PrintLabels")
                        AppendSB("Message: " & Errormessage.Message)
                        AppendSB("Stack: " & Errormessage.StackTrace)
                        LogGSB()
                        ProcessingPause = True
                        SplashPause = True

                        MsgBox("An error has been detected: " & vbNewLine & vbNewLine & Errormessage.Message & vbNewLine & Errormessage.StackTrace, MsgBoxStyle.OkOnly + MsgBoxStyle.OkOnly, Me.Text.ToString + " Error")

                        SplashPause = False
                        ProcessingPause = False


                    End Try

                    ' Undoes the increment at the start. Only the last run out clears WorkingBit
                    ' and releases objXP, keeping the splash alive while nested runs remain.
                    XProcessCount -= 1
                    If XProcessCount <= 0 Then
                        XProcessCount = 0
                        WorkingBit = False
                        objXP = Nothing
                        GC.Collect()
                    End If

                Else
                    ' With no installed printers nothing is built or printed. DBLockedFail is set,
                    ' the event is logged, and the user is told to install a printer.
                    DBLockedFail = True
                    AppendSB(Name.ToString + ": No Printer Detected")
                    LogGSB()
                    ProcessingPause = True
                    SplashPause = True
                    MsgBox("The Tow Administrator does not detect any printers installed on this computer. Please install a printer and try printing again.", MsgBoxStyle.OkOnly + MsgBoxStyle.OkOnly, Me.Text.ToString + " Error")
                    SplashPause = False
                    ProcessingPause = False
                End If
            End Using

        End If


    End Sub


End Class
