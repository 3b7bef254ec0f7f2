' Handles the print queue screen's buttons. It checks a new job and writes its rows to the print
' manager table, moves queued rows from status 0 to 1 for all or only selected jobs, and sets a
' job back to 0. It also prints one envelope through Crystal Reports, using printer and tray
' settings read from the print config table. Queue changes are staged in the DS_tbl_PRINT_MGR1, 2
' and 3 datasets and saved, then RefreshAll reloads the lists. Long actions share the
' XProcessCount counter and WorkingBit, and most message boxes are shown with ProcessingPause
' raised.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Partial Public Class PrintManager
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' parIPReport is a custom-array string read as three elements in order: report, party ID and
    ''' report type. Printer settings are resolved first. Only the type "ENVELOPE, to IP w/o RA"
    ''' prints. Any other type loads the party and clears the datasets without printing anything.
    ''' </summary>
    Private Sub PrintIPEnv(ByVal parIPReport As String)
        Dim xPrintName As String = ""
        Dim xPrintTray As CrystalDecisions.Shared.PaperSource
        Dim xPrintEnvName As String = ""
        Dim xPrintEnvTray As CrystalDecisions.Shared.PaperSource
        Dim xPrintLabelName As String = ""
        Dim xPrintLabelTray As CrystalDecisions.Shared.PaperSource

        ' The Try covers only reading the printer config. On an exception the error is logged, no
        ' message box is shown, and the method goes on to print with whatever names and trays were
        ' assigned before the failure.
        Try
            'DEFAULT PRINTER
            'DEFAULT PRINTER TRAY
            Call Load_tbl_PRINT_CONFIG()
            ' With no config row, a placeholder row is added, saved and loaded again, so the check
            ' below can read Item(0) from the stored row.
            If Me.BindingContext(DS_tbl_PRINT_CONFIG1, "tbl_PRINT_CONFIG").Count > 0 Then
            Else
                DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG.Addtbl_PRINT_CONFIGRow(".", "7", ".", "7", ".", "7") 'ADD GARBAGE
                Call Save_tbl_PRINT_CONFIG()
                Call Load_tbl_PRINT_CONFIG()
            End If
            ' "." marks a setting that was never chosen. A printer of "." becomes an empty name,
            ' and a tray of "." becomes PaperSource.Auto.
            If Me.BindingContext(DS_tbl_PRINT_CONFIG1, "tbl_PRINT_CONFIG").Count > 0 Then
                If DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG.Item(0).PRINT_DEFAULT_PRINTER.ToString = "." Then
                    xPrintName = ""
                Else
                    xPrintName = DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG.Item(0).PRINT_DEFAULT_PRINTER.ToString
                End If
                ' Any other tray value goes through CInt and is passed to SetTray together with
                ' the printer name it belongs to. A stored value such as "7" becomes 7. A
                ' non-numeric value makes CInt throw, which lands in the Catch below.
                If DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG.Item(0).PRINT_DEFAULT_TRAY.ToString = "." Then
                    xPrintTray = CrystalDecisions.Shared.PaperSource.Auto
                Else
                    ' The tray variable is handed to SetTray as its first argument, with the
                    ' printer name, so the tray number can be resolved for that printer.
                    Call SetTray(xPrintTray, CInt(DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG.Item(0).PRINT_DEFAULT_TRAY), xPrintName)
                End If
                'ENVELOPE PRINTER
                'ENVELOPE PRINTER TRAY
                If DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG.Item(0).PRINT_ENV_PRINTER.ToString = "." Then
                    xPrintEnvName = ""
                Else
                    xPrintEnvName = DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG.Item(0).PRINT_ENV_PRINTER.ToString
                End If
                If DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG.Item(0).PRINT_ENV_TRAY.ToString = "." Then
                    xPrintEnvTray = CrystalDecisions.Shared.PaperSource.Auto
                Else
                    Call SetTray(xPrintEnvTray, CInt(DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG.Item(0).PRINT_ENV_TRAY), xPrintEnvName)
                End If
                'LABEL PRINTER
                'LABEL PRINTER TRAY
                If DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG.Item(0).PRINT_LABEL_PRINTER.ToString = "." Then
                    xPrintLabelName = ""
                Else
                    xPrintLabelName = DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG.Item(0).PRINT_LABEL_PRINTER.ToString
                End If
                If DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG.Item(0).PRINT_LABEL_TRAY.ToString = "." Then
                    xPrintLabelTray = CrystalDecisions.Shared.PaperSource.Auto
                Else
                    Call SetTray(xPrintLabelTray, CInt(DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG.Item(0).PRINT_LABEL_TRAY), xPrintLabelName)
                End If
            Else
                ' This branch runs only if the reload above still returned no row. Each name is
                ' left empty, and each tray goes through SetTray with 7 and no printer name.
                xPrintName = ""
                Call SetTray(xPrintTray, 7)
                xPrintEnvName = ""
                Call SetTray(xPrintEnvTray, 7)
                xPrintLabelName = ""
                Call SetTray(xPrintLabelTray, 7)
            End If
        Catch ex As Exception
            ' AppendSB collects the lines and LogGSB writes them out together, so all three lines
            ' should be appended before LogGSB is called.
            AppendSB(Name.ToString + ": VEH Print (0)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
        End Try
        Using xDocument As New System.Drawing.Printing.PrintDocument()
            ' With no installed printers, nothing below runs: the party is not loaded, nothing
            ' prints and no log row is written.
            Dim count As Integer = System.Drawing.Printing.PrinterSettings.InstalledPrinters.Count()
            If count > 0 Then
                ' ParseCustomArray is called three times with the same builder and returns a
                ' different element each time. Each call therefore takes the next element, so the
                ' order report, ID, type must match how the caller built the string.
                Dim sbIPReport As New System.Text.StringBuilder()
                sbIPReport.Insert(0, parIPReport)
                Dim xIPReport As String = ParseCustomArray(sbIPReport.ToString, sbIPReport)
                Dim xIPID As String = ParseCustomArray(sbIPReport.ToString, sbIPReport)
                Dim xReportType As String = ParseCustomArray(sbIPReport.ToString, sbIPReport)
                ' Item(0) below throws when no party has this ID. These lines are outside the Try,
                ' so the exception goes to the caller.
                Call Load_tbl_INTERESTED_PARTIES(" WHERE IP_ID = " & xIPID)
                Dim xIPInvoiceNumber As String
                Dim xIPName As String
                Dim xIPAddress As String
                Dim xIPCityStateZip As String
                xIPInvoiceNumber = DS_tbl_INTERESTED_PARTIES1.tbl_INTERESTED_PARTIES.Item(0).IP_INVOICE_NUMBER
                xIPName = DS_tbl_INTERESTED_PARTIES1.tbl_INTERESTED_PARTIES.Item(0).IP_NAME.ToString
                xIPAddress = DS_tbl_INTERESTED_PARTIES1.tbl_INTERESTED_PARTIES.Item(0).IP_ADDRESS.ToString
                ' City, state and zip are joined into one line. For example "Springfield", "IL"
                ' and "62701" give "Springfield, IL 62701".
                xIPCityStateZip = DS_tbl_INTERESTED_PARTIES1.tbl_INTERESTED_PARTIES.Item(0).IP_CITY.ToString & ", " _
                & DS_tbl_INTERESTED_PARTIES1.tbl_INTERESTED_PARTIES.Item(0).IP_STATE.ToString & " " _
                & DS_tbl_INTERESTED_PARTIES1.tbl_INTERESTED_PARTIES.Item(0).IP_ZIP.ToString
                ' The address table is cleared and then given exactly one row, so the report's
                ' data source holds only this party.
                DS_xds_ADDRESS1.xds_ADDRESS.Clear()
                DS_xds_ADDRESS1.xds_ADDRESS.Addxds_ADDRESSRow(0, xIPName, xIPAddress, xIPCityStateZip, "", "", xIPInvoiceNumber, "", "")
                ' This is an exact, case-sensitive string match against the third element of
                ' parIPReport.
                If xReportType = "ENVELOPE, to IP w/o RA" Then
                    Using xReport As New CR_XI_ENVELOPE_CM_x_WORA()
                        Dim xReportName As String
                        Call xReport.SetDataSource(DS_xds_ADDRESS1)
                        ' The envelope printer name is applied as-is. The tray is only overridden
                        ' when it is not Auto, and orientation follows the PortraitEnv flag.
                        xReport.PrintOptions.PrinterName = xPrintEnvName
                        If xPrintEnvTray = CrystalDecisions.Shared.PaperSource.Auto Then
                        Else
                            Call SetTray(xReport.PrintOptions.PaperSource, xPrintEnvTray, xPrintEnvName)
                        End If
                        If PortraitEnv = True Then
                            xReport.PrintOptions.PaperOrientation = CrystalDecisions.Shared.PaperOrientation.Portrait
                        Else
                            xReport.PrintOptions.PaperOrientation = CrystalDecisions.Shared.PaperOrientation.Landscape
                        End If
                        ' Prints one collated copy. A start and end page of 0 and 0 means all
                        ' pages.
                        Call xReport.PrintToPrinter(1, True, 0, 0)
                        xReportName = "CR_XI_ENVELOPE_CM_x_WORA"
                        ' The log row is added and saved only after PrintToPrinter returns. If
                        ' printing throws, no row is logged.
                        DS_tbl_PRINT_LOG1.tbl_PRINT_LOG.Addtbl_PRINT_LOGRow(Now(), xIPInvoiceNumber, xReportName)
                        Call Save_tbl_PRINT_LOG()
                    End Using
                End If
                ' Both datasets are cleared so the next call starts empty, because Item(0) is
                ' always read from them.
                DS_xds_ADDRESS1.xds_ADDRESS.Clear()
                DS_tbl_INTERESTED_PARTIES1.Clear()
                sbIPReport.Remove(0, sbIPReport.Length)
                sbIPReport = Nothing
            End If
        End Using
    End Sub


    ''' <summary>
    ''' Sets the job shown in row parRowToSuspend of the active queue back to status 0. That row's
    ''' Text is its PRINT_MGR_ID. Status 0 is the value btnPrintAll selects and promotes to 1.
    ''' </summary>
    Private Sub PrintErrorSuspend(ByVal parRowToSuspend As Integer)
        WorkingBit = True
        ' XProcessCount counts actions that are currently running. Only the caller that finds it
        ' at 0 starts the progress display. For example, 0 becomes 1 and starts it, while a nested
        ' call moves 1 to 2 and does not.
        XProcessCount = XProcessCount + 1  'Tally all working forms bits
        Dim xProcessing As New ClassXProcessing(10)
        If XProcessCount > 1 Then  'Only once
        Else
            ' This line is reached when the count is 1 or less after the increment, so a negative
            ' count is forced back to 1 here.
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            xProcessing.Start()
        End If
        Try
            ' A row index outside the list, or an ID with no matching row, makes tbl_PRINT_MGR(0)
            ' throw, which is handled in the Catch.
            Call Load_tbl_PRINT_MGR(DS_tbl_PRINT_MGR2, " WHERE PRINT_MGR_ID = " & lvwActivePrintQueue.Items(parRowToSuspend).Text.ToString)
            DS_tbl_PRINT_MGR2.tbl_PRINT_MGR(0).PRINT_MGR_STATUS = 0
            Call Save_tbl_PRINT_MGR2()
            Call RefreshAll()
        Catch ex As Exception
            AppendSB(Name.ToString + ": SuspendPrintError")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ' Both pause flags are raised only while the modal error box is open, and lowered as
            ' soon as it closes.
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly + MsgBoxStyle.ApplicationModal, "" & Text.ToString() & " Error")  'Passed
            SplashPause = False
            ProcessingPause = False
        End Try
        ' Only the last running action, the one that brings the count to 0 or below, clears
        ' WorkingBit and resets the counter to 0.
        XProcessCount = XProcessCount - 1  'Tally all working forms bits when false
        If XProcessCount > 0 Then
        Else
            XProcessCount = 0
            WorkingBit = False
            xProcessing = Nothing
            GC.Collect()
        End If
    End Sub


    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Close()
    End Sub


    ''' <summary>
    ''' Checks run in stages, each only if the stage before passed: a non-blank invoice number, then
    ''' quantity, then a real report entry, then "ALL" expansion. Rows are then written to the queue
    ''' with a placeholder date of 1/1/1901.
    ''' </summary>
    Private Sub btnAddToPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAddToPrint.Click
        Try
            Dim sbCustomArray As New System.Text.StringBuilder()
            Dim xEditOK As Boolean = False
            Dim xInvoiceNumber As String = ""
            Dim xReportName As String = ""
            Dim xReportQuantity As Integer
            Dim xReportCount As Integer
            Dim xReportCounter As Integer
            Dim xInvoiceCount As Integer = 0
            Dim xInvoiceCounter As Integer
            If txtInvoiceNumber.Text <> "" Then  'Passed
                xInvoiceNumber = txtInvoiceNumber.Text
                xEditOK = True
            Else  'Passed
                xEditOK = False
                ProcessingPause = True
                MsgBox("Invoice Number cannot be blank, please enter an Invoice Number.", MsgBoxStyle.ApplicationModal + MsgBoxStyle.OkOnly, "Add Job to Print Queue")  'Passed
                ProcessingPause = False
            End If
            If xEditOK = True Then
                ' Entries at or before index PrintSetcboCount skip the quantity checks, and
                ' xReportQuantity stays 0. For a name found in tbl_TEMPLATE_PRINT_SET, the
                ' quantities come from the template rows instead.
                If cboReportType.SelectedIndex > PrintSetcboCount Then  'Passed
                    If txtQTY.Text <> "" Then  'Passed
                        ' IsNumeric accepts decimals, and CInt rounds them to even, so "2.5"
                        ' becomes 2. A value too large for Integer makes CInt throw, which is
                        ' handled in the Catch.
                        If IsNumeric(txtQTY.Text) = True Then  'Passed
                            xReportQuantity = CInt(txtQTY.Text)
                            ' All three branches set xEditOK to True, so any numeric quantity is
                            ' accepted here, including 0 and negative values.
                            If xReportQuantity > 0 Then  'Passed
                                xEditOK = True
                            ElseIf xReportQuantity = -1 Then
                                xEditOK = True
                            Else  'NOT Passed
                                xEditOK = True 'CHANGED 20201103
                            End If
                        Else  'Passed
                            xEditOK = False
                            ProcessingPause = True
                            MsgBox("QTY must be a Number.", MsgBoxStyle.ApplicationModal + MsgBoxStyle.OkOnly, "Add Job to Print Queue")  'Passed
                            ProcessingPause = False
                        End If
                    Else  'Passed
                        xEditOK = False
                        ProcessingPause = True
                        MsgBox("QTY cannot be blank, please enter the number of prints you want.", MsgBoxStyle.ApplicationModal + MsgBoxStyle.OkOnly, "Add Job to Print Queue")  'Passed
                        ProcessingPause = False
                    End If
                End If
            End If
            If xEditOK = True Then  'Passed
                ' A blank selection or a section header in the list is rejected. Any other text is
                ' used as the report name.
                Select Case cboReportType.Text  'Passed
                    Case "" 'Passed
                        xEditOK = False
                        ProcessingPause = True
                        MsgBox("Invalid report selected, please select a report to print.", MsgBoxStyle.ApplicationModal + MsgBoxStyle.OkOnly, "Add Job to Print Queue")  'Passed
                        ProcessingPause = False
                    Case "-", "---<<< Print Sets >>>---", "---<<< State Forms >>>---", "---<<< TALVETIA Forms >>>---"
                        xEditOK = False
                        ProcessingPause = True
                        MsgBox("Invalid report selected, please select a report to print.", MsgBoxStyle.ApplicationModal + MsgBoxStyle.OkOnly, "Add Job to Print Queue")  'Passed
                        ProcessingPause = False
                    Case Else
                        xReportName = cboReportType.Text
                End Select
            End If
            If xEditOK = True Then  'Passed
                ' Only the exact uppercase text "ALL" expands to every invoice due, taken from the
                ' list kept for that report. Any other report with "ALL" is refused.
                If xInvoiceNumber = "ALL" Then  'Passed
                    Select Case xReportName
                        Case "INF 1126"
                            Call sbCustomArray.Insert(0, PrintList_CA_1126)
                        Case "REG 138"
                            Call sbCustomArray.Insert(0, PrintList_CA_138)
                        Case "REG 256"
                            Call sbCustomArray.Insert(0, PrintList_CA_256)
                        Case "REG 280"
                            Call sbCustomArray.Insert(0, PrintList_CA_280)
                        Case "REG 656"
                            Call sbCustomArray.Insert(0, PrintList_CA_656)
                        Case "REG 659"
                            Call sbCustomArray.Insert(0, PrintList_CA_659)
                        Case "REG 668"
                            Call sbCustomArray.Insert(0, PrintList_CA_668)
                        Case "REG 684"
                            Call sbCustomArray.Insert(0, PrintList_CA_684)
                        Case "REG 686"
                            Call sbCustomArray.Insert(0, PrintList_CA_686)
                        Case Else
                            xEditOK = False
                            ProcessingPause = True
                            SplashPause = True
                            MsgBox("ALL is not an option for this report", MsgBoxStyle.ApplicationModal + MsgBoxStyle.OkOnly, "Invalid Invoice Number")
                            ProcessingPause = False
                            SplashPause = False
                    End Select
                    If xEditOK = True Then  'Passed
                        ' When the list has no elements, the job is refused, because there would
                        ' be nothing to queue.
                        xInvoiceCount = CustomArrayCount(sbCustomArray.ToString)
                        If xInvoiceCount > 0 Then

                        Else
                            xEditOK = False
                            ProcessingPause = True
                            SplashPause = True
                            MsgBox("There are no invoices due for this report. Visit the Main Menu to refresh the report count.", MsgBoxStyle.ApplicationModal + MsgBoxStyle.OkOnly, "No Invoices Due")  'Passed
                            ProcessingPause = False
                            SplashPause = False
                        End If
                    Else
                        xInvoiceCount = 0
                    End If
                End If
            End If
            If xEditOK = True Then
                ' DS_tbl_PRINT_MGR3 collects the lien copy rows separately from the main rows.
                ' They are added after a separator once the main rows are saved.
                DS_tbl_PRINT_MGR3.Clear()
                ' An xInvoiceCount of 0 means a single invoice number was typed.
                If xInvoiceCount = 0 Then
                    ' Apostrophes in the name are doubled before it goes into the query. For
                    ' example, Bob's Set is searched as 'Bob''s Set'.
                    Call Load_tbl_TEMPLATE_PRINT_SET("SELECT PRINT_SET_ID, PRINT_SET_NAME, PRINT_SET_QTY, PRINT_SET_REPORT_NAME FROM tbl_TEMPLATE_PRINT_SET WHERE PRINT_SET_NAME = '" & xReportName.Replace("'", "''") & "'")
                    xReportCounter = 0
                    xReportCount = BindingContext(DS_tbl_TEMPLATE_PRINT_SET1, "tbl_TEMPLATE_PRINT_SET").Count
                    ' When the name is a print set, one queue row is added per template row, using
                    ' that row's quantity and report name. Otherwise one row is added for the
                    ' selected report with the quantity entered.
                    If xReportCount > 0 Then
                        While xReportCounter < xReportCount
                            xReportQuantity = DS_tbl_TEMPLATE_PRINT_SET1.tbl_TEMPLATE_PRINT_SET.Item(xReportCounter).PRINT_SET_QTY
                            xReportName = DS_tbl_TEMPLATE_PRINT_SET1.tbl_TEMPLATE_PRINT_SET.Item(xReportCounter).PRINT_SET_REPORT_NAME.ToString

                            DS_tbl_PRINT_MGR2.tbl_PRINT_MGR.Addtbl_PRINT_MGRRow(#1/1/1901#, xInvoiceNumber, xReportQuantity, xReportName, 1)
                            If chkGenerateLienCopy.Checked = True Then
                                ' Each lien copy row always has quantity 1, whatever quantity the
                                ' main job has.
                                DS_tbl_PRINT_MGR3.tbl_PRINT_MGR.Addtbl_PRINT_MGRRow(#1/1/1901#, xInvoiceNumber, 1, xReportName, 1)
                            End If
                            xReportCounter = xReportCounter + 1
                        End While
                    Else
                        DS_tbl_PRINT_MGR2.tbl_PRINT_MGR.Addtbl_PRINT_MGRRow(#1/1/1901#, xInvoiceNumber, xReportQuantity, xReportName, 1)
                        If chkGenerateLienCopy.Checked = True Then
                            DS_tbl_PRINT_MGR3.tbl_PRINT_MGR.Addtbl_PRINT_MGRRow(#1/1/1901#, xInvoiceNumber, 1, xReportName, 1)
                        End If
                    End If
                    ' The main rows are saved first. With lien copies on, the dataset is then
                    ' emptied and a SEPARATOR row is added, followed by the copies merged in after
                    ' it and saved. The result is main jobs, then a separator, then the copies.
                    Call Save_tbl_PRINT_MGR2()
                    '20210226 A
                    If chkGenerateLienCopy.Checked = True Then
                        DS_tbl_PRINT_MGR2.Clear()
                        DS_tbl_PRINT_MGR2.tbl_PRINT_MGR.Addtbl_PRINT_MGRRow(#1/1/1901#, "SEPARATOR", 1, "SEPARATOR", 1)
                        DS_tbl_PRINT_MGR2.Merge(DS_tbl_PRINT_MGR3)
                        DS_tbl_PRINT_MGR3.Clear()
                        Call Save_tbl_PRINT_MGR2()
                    End If
                    '20210226 B
                    Call RefreshAll()
                Else
                    ' Each ParseCustomArray call takes the next invoice number from the list. A
                    ' list of 3 invoices gives 3 main rows, plus 3 lien copies when that box is
                    ' checked.
                    xInvoiceCounter = 0
                    While xInvoiceCounter < xInvoiceCount
                        xInvoiceNumber = ParseCustomArray(sbCustomArray.ToString, sbCustomArray)
                        xReportCounter = 0
                        ' Because xReportCount is set to 0 here, each invoice takes the single-row
                        ' branch below, using the selected report name and the quantity entered.
                        xReportCount = 0
                        If xReportCount > 0 Then
                            While xReportCounter < xReportCount
                                xReportQuantity = DS_tbl_TEMPLATE_PRINT_SET1.tbl_TEMPLATE_PRINT_SET.Item(xReportCounter).PRINT_SET_QTY
                                xReportName = DS_tbl_TEMPLATE_PRINT_SET1.tbl_TEMPLATE_PRINT_SET.Item(xReportCounter).PRINT_SET_REPORT_NAME.ToString
                                DS_tbl_PRINT_MGR2.tbl_PRINT_MGR.Addtbl_PRINT_MGRRow(#1/1/1901#, xInvoiceNumber, xReportQuantity, xReportName, 1)
                                If chkGenerateLienCopy.Checked = True Then
                                    DS_tbl_PRINT_MGR3.tbl_PRINT_MGR.Addtbl_PRINT_MGRRow(#1/1/1901#, xInvoiceNumber, 1, xReportName, 1)
                                End If
                                xReportCounter = xReportCounter + 1
                            End While
                        Else
                            DS_tbl_PRINT_MGR2.tbl_PRINT_MGR.Addtbl_PRINT_MGRRow(#1/1/1901#, xInvoiceNumber, xReportQuantity, xReportName, 1)
                            If chkGenerateLienCopy.Checked = True Then
                                DS_tbl_PRINT_MGR3.tbl_PRINT_MGR.Addtbl_PRINT_MGRRow(#1/1/1901#, xInvoiceNumber, 1, xReportName, 1)
                            End If
                        End If
                        xInvoiceCounter = xInvoiceCounter + 1
                    End While
                    ' The same save order as the single-invoice path applies: main rows, then the
                    ' separator and the lien copies.
                    Call Save_tbl_PRINT_MGR2()
                    '20210226 A
                    If chkGenerateLienCopy.Checked = True Then
                        DS_tbl_PRINT_MGR2.Clear()
                        DS_tbl_PRINT_MGR2.tbl_PRINT_MGR.Addtbl_PRINT_MGRRow(#1/1/1901#, "SEPARATOR", 1, "SEPARATOR", 1)
                        DS_tbl_PRINT_MGR2.Merge(DS_tbl_PRINT_MGR3)
                        DS_tbl_PRINT_MGR3.Clear()
                        Call Save_tbl_PRINT_MGR2()
                    End If
                    '20210226 B
                    Call RefreshAll()
                End If
            End If
            sbCustomArray.Remove(0, sbCustomArray.Length)
            sbCustomArray = Nothing
        Catch ex As Exception
            AppendSB(Name.ToString + ": AddToPrint")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly + MsgBoxStyle.ApplicationModal, "" & Text.ToString() & " Error")  'Passed
            SplashPause = False
            ProcessingPause = False
        End Try
    End Sub


    Private Sub btnAddToSchedule_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAddToSchedule.Click
        Call LoadScheduleQueue()
    End Sub


    ''' <summary>
    ''' The report list is filled again after the dialog closes, so print set changes show up in the
    ''' combo box.
    ''' </summary>
    Private Sub btnPrintSet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrintSet.Click
        Using xForm As New PrintSetManager
            xForm.ShowDialog(Me)
            Call FillReportList()
            SubFormLoading = False
        End Using
    End Sub


    ''' <summary>
    ''' The report list is filled again after the configuration dialog closes.
    ''' </summary>
    Private Sub btnPrintConfig_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrintConfig.Click
        Using xForm As New PrintConfig
            xForm.ShowDialog(Me)
            Call FillReportList()
            SubFormLoading = False
        End Using
    End Sub


    Private Sub btnRefreshAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRefreshAll.Click
        Call RefreshAll()
    End Sub


    ''' <summary>
    ''' Moves every status 0 row to 1 in one pass and one save. For example, 5 pending jobs all
    ''' become 1 together.
    ''' </summary>
    Private Sub btnPrintAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrintAll.Click
        WorkingBit = True
        XProcessCount = XProcessCount + 1  'Tally all working forms bits
        Dim xProcessing As New ClassXProcessing(10)
        If XProcessCount > 1 Then  'Only once
        Else
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            xProcessing.Start()
        End If
        Try
            Dim xEP As Integer = 0
            Dim xEPC As Integer
            ' The same dataset is loaded and then saved, so the save writes back only the status
            ' changes made by the loop.
            Call Load_tbl_PRINT_MGR(DS_tbl_PRINT_MGR1, " WHERE PRINT_MGR_STATUS = 0")
            xEPC = Me.BindingContext(DS_tbl_PRINT_MGR1, "tbl_PRINT_MGR").Count
            While (xEP < xEPC)
                DS_tbl_PRINT_MGR1.tbl_PRINT_MGR.Item(xEP).PRINT_MGR_STATUS = 1
                xEP = xEP + 1
            End While
            Call Save_tbl_PRINT_MGR1()
            Call RefreshAll()
        Catch ex As Exception
            AppendSB(Name.ToString + ": PrintAll")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly + MsgBoxStyle.ApplicationModal, "" & Text.ToString() & " Error")  'Passed
            SplashPause = False
            ProcessingPause = False
        End Try
        XProcessCount = XProcessCount - 1  'Tally all working forms bits when false
        If XProcessCount > 0 Then
        Else
            XProcessCount = 0
            WorkingBit = False
            xProcessing = Nothing
            GC.Collect()
        End If
    End Sub


    ''' <summary>
    ''' Moves only the selected pending jobs to status 1. With nothing selected, the message below
    ''' is shown and the processing counter is not touched.
    ''' </summary>
    Private Sub btnPrintSelected_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrintSelected.Click
        If lvwPendingPrintQueue.SelectedItems.Count > 0 Then
            WorkingBit = True
            XProcessCount = XProcessCount + 1  'Tally all working forms bits
            Dim xProcessing As New ClassXProcessing(10)
            If XProcessCount > 1 Then  'Only once
            Else
                XProcessCount = 1
                SplashProgressMax = 100
                SplashProgress = 1
                xProcessing.Start()
            End If
            Try
                Dim sbPrintJobs As New System.Text.StringBuilder()
                Dim xEP As Integer = 0
                Dim xEPC As Integer = lvwPendingPrintQueue.SelectedItems.Count
                sbPrintJobs.Remove(0, sbPrintJobs.Length)
                ' The selected IDs are joined with ", " so the query becomes, for example, IN (12,
                ' 15, 20). Each ID is taken from the item's Text.
                While (xEP < xEPC)
                    If xEP = 0 Then
                        sbPrintJobs.Insert(0, lvwPendingPrintQueue.SelectedItems.Item(xEP).Text.ToString)
                    Else
                        sbPrintJobs.Append(", " & lvwPendingPrintQueue.SelectedItems.Item(xEP).Text.ToString)
                    End If
                    xEP = xEP + 1
                End While
                Call Load_tbl_PRINT_MGR(DS_tbl_PRINT_MGR1, " WHERE PRINT_MGR_ID IN (" & sbPrintJobs.ToString & ")")
                xEP = 0
                ' The count comes from the loaded rows, not from the selection, so an ID with no
                ' row in the table is simply left out.
                xEPC = Me.BindingContext(DS_tbl_PRINT_MGR1, "tbl_PRINT_MGR").Count
                While (xEP < xEPC)
                    DS_tbl_PRINT_MGR1.tbl_PRINT_MGR.Item(xEP).PRINT_MGR_STATUS = 1
                    xEP = xEP + 1
                End While
                Call Save_tbl_PRINT_MGR1()
                Call RefreshAll()
                sbPrintJobs.Remove(0, sbPrintJobs.Length)
                sbPrintJobs = Nothing
            Catch ex As Exception
                AppendSB(Name.ToString + ": PrintSelected")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()
                ProcessingPause = True
                SplashPause = True
                MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly + MsgBoxStyle.ApplicationModal, "" & Text.ToString() & " Error")  'Passed
                SplashPause = False
                ProcessingPause = False
            End Try
            XProcessCount = XProcessCount - 1  'Tally all working forms bits when false
            If XProcessCount > 0 Then
            Else
                XProcessCount = 0
                WorkingBit = False
                xProcessing = Nothing
                GC.Collect()
            End If
        Else
            ' This message box is shown without raising the pause flags.
            MsgBox("Please select a print job to start.", MsgBoxStyle.OkOnly + MsgBoxStyle.ApplicationModal, "Start Print Job")
        End If
    End Sub

End Class
