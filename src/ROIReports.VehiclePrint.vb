' Prints the vehicle ROI report when the print button is clicked. It first reads printer and tray
' settings from tbl_PRINT_CONFIG. It then gathers impound invoices, transport invoices and
' maintenance costs dated within the chosen range, and prints one summary row per truck through a
' Crystal report. Invoice fills become per-invoice rows in DS_ROI_Truck1, maintenance costs are
' added onto the stored tbl_ROI_TRUCK rows one truck at a time, and a final GROUP BY query totals
' everything for printing. Records are read by moving BindingContext positions and reading bound
' labels, so each loop must set Position before reading. Shared form state (XProcessCount,
' WorkingBit, ProcessingPause, SplashPause, SplashProgress) drives the progress display, and
' CleanDB and UpdateDataSet bracket the whole run.
Imports System.Data.OleDb
Imports CrystalDecisions.Shared
Imports Telerik.WinControls
Imports Telerik.WinControls.UI

Partial Public Class ROIReports
    Inherits Form

#Region " Vehicle ROI Tab "
    ''' <summary>
    ''' Resolves the printer and tray first, then loads, merges and prints the report only when at
    ''' least one printer is installed. Failures are logged through AppendSB and LogGSB with a
    ''' numbered stage tag, such as (0), (1), (3), (5), (6), (7) or (9), rather than rethrown.
    ''' </summary>
    Private Sub VEHbtnPrint_Click(sender As Object, e As EventArgs) Handles VEHbtnPrint.Click

        ' Each printer name and tray pair mirrors one column pair of the first tbl_PRINT_CONFIG
        ' row: DEFAULT, ENV and LABEL.
        Dim strPrinter As String = ""
        Dim Pkgtray As PaperSource
        Dim StrPrinterL As String = ""
        Dim PkgtrayL As PaperSource
        Dim strPrinterI As String = ""
        Dim PkgtrayI As PaperSource

        Try
            If Me.BindingContext(DS_tbl_PRINT_CONFIG1, "tbl_PRINT_CONFIG").Count > 0 Then
            Else
                ' An empty config table is seeded with one row in which "." marks every printer as
                ' unset and "7" every tray, then saved and reloaded, so the check below normally
                ' finds a row.
                DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG.Addtbl_PRINT_CONFIGRow(".", "7", ".", "7", ".", "7")
                Save_tbl_PRINT_CONFIG()
                Load_tbl_PRINT_CONFIG()
            End If
            ' Only row 0 is consulted, and "." is the sentinel for no configured value. For
            ' example, PRINT_DEFAULT_PRINTER "." gives strPrinter "", while any other text is used
            ' as the printer name as is.
            If Me.BindingContext(DS_tbl_PRINT_CONFIG1, "tbl_PRINT_CONFIG").Count > 0 Then
                If DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG(0).PRINT_DEFAULT_PRINTER.ToString = "." Then
                    strPrinter = ""
                Else
                    strPrinter = DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG(0).PRINT_DEFAULT_PRINTER.ToString
                End If
                If DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG(0).PRINT_DEFAULT_TRAY.ToString = "." Then
                    ' Tray 7 is the value the print step checks for to leave the report's paper
                    ' source unchanged, so the sentinel and the fallback both land on it.
                    Pkgtray = 7
                Else
                    ' The stored tray text must convert with CInt, or the Catch below logs stage
                    ' (0) and the remaining pairs keep whatever values they had.
                    SetTray(Pkgtray, CInt(DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG(0).PRINT_DEFAULT_TRAY))
                End If
                If DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG(0).PRINT_ENV_PRINTER.ToString = "." Then
                    StrPrinterL = ""
                Else
                    StrPrinterL = DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG(0).PRINT_ENV_PRINTER.ToString
                End If
                If DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG(0).PRINT_ENV_TRAY.ToString = "." Then
                    PkgtrayL = 7
                Else
                    SetTray(PkgtrayL, CInt(DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG(0).PRINT_ENV_TRAY))
                End If
                If DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG(0).PRINT_LABEL_PRINTER.ToString = "." Then
                    strPrinterI = ""
                Else
                    strPrinterI = DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG(0).PRINT_LABEL_PRINTER.ToString
                End If
                If DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG(0).PRINT_LABEL_TRAY.ToString = "." Then
                    PkgtrayI = 7
                Else
                    SetTray(PkgtrayI, CInt(DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG(0).PRINT_LABEL_TRAY))
                End If
            Else
                ' Reached only if seeding did not leave a row; all three pairs fall back to an
                ' empty printer name and tray 7, the same as the "." sentinel.
                strPrinter = ""
                SetTray(Pkgtray, 7)
                StrPrinterL = ""
                SetTray(PkgtrayL, 7)
                strPrinterI = ""
                SetTray(PkgtrayI, 7)
            End If
        Catch ex As Exception
            ' Config failures are logged but not shown to the user, and the code carries on to the
            ' printer check and the report.
            AppendSB(Me.Name.ToString + ": VEH Print (0)")
            AppendSB("Message: " + ex.Message)
            AppendSB("Stack: " + ex.StackTrace)
            LogGSB()
        End Try

        Dim Doc As New Printing.PrintDocument
        ' The installed-printer count gates the whole report; with none, the Else at the end only
        ' logs and shows a message, and no data is loaded.
        Dim PkInstalledPrinters As Integer = Printing.PrinterSettings.InstalledPrinters.Count
        If PkInstalledPrinters > 0 Then
            ' XProcessCount counts overlapping report runs. Only a run that brings it to 1 resets
            ' the progress values and starts XProcess; if it was already 1 it becomes 2 and Start
            ' is skipped. The matching decrement after the report clears WorkingBit only when the
            ' count returns to zero.
            WorkingBit = True
            XProcessCount += 1
            Dim XProcess As New ClassXProcessing(10)
            If XProcessCount <= 1 Then
                XProcessCount = 1
                SplashProgressMax = 100
                SplashProgress = 1
                XProcess.Start()
            End If
            AppendSB("View Vehicle ROI Report...")

            Try
                Dim StartDay As String
                Dim StartMonth As String
                Dim StartYear As String
                Dim EndDay As String
                Dim EndMonth As String
                Dim EndYear As String

                Dim CountRecordTruck As Integer
                Dim CounterTruck As Integer
                Dim TruckNumber As String
                Dim TruckName As String
                Dim TruckAgencyHourly As Single
                Dim TruckPickupRate As Single
                Dim TruckDropRate As Single
                Dim TruckPickupDist As Single
                Dim TruckDropDist As Single
                Dim TruckMilesRate As Single
                Dim TruckExtraMiles As Single
                Dim TruckTotalCharge As Single
                Dim TruckPaymentBase As Single
                Dim TruckMileageDelivered As Single
                Dim TruckMileageRate As Single
                Dim TruckMilesHour As Single
                Dim TruckImpoundStart As Date
                Dim TruckImpoundEnd As Date
                Dim TruckAgencyFlat As Boolean

                Dim TruckExpenditures As Single

                AppendSB("Initialize Cleanup...")
                ' CleanDB runs before any report data is loaded and again after printing, so every
                ' run begins and ends with it.
                CleanDB()

                ' The three in-memory datasets are emptied so rows from an earlier run are not
                ' counted again.
                DS_ROI_Truck1.Clear()
                DS_ROI_Truck_Impound1.Clear()
                DS_ROI_Truck_Transport1.Clear()
                ' StartDay, StartMonth and StartYear hold the day, month and year of the start date.
                ' EndDay, EndMonth and EndYear hold the same parts of the end date.
                StartDay = DatePart(DateInterval.Day, VEHdtpStart.Value, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)
                StartMonth = DatePart(DateInterval.Month, VEHdtpStart.Value, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)
                StartYear = DatePart(DateInterval.Year, VEHdtpStart.Value, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)
                EndDay = DatePart(DateInterval.Day, VEHdtpEnd.Value, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)
                EndMonth = DatePart(DateInterval.Month, VEHdtpEnd.Value, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)
                EndYear = DatePart(DateInterval.Year, VEHdtpEnd.Value, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)
                ' Day and month are zero-padded to two characters so that year, month and day join
                ' into a fixed-width yyyymmdd text key; for example, day 7 and month 3 become "07"
                ' and "03". Without padding, text comparison in BETWEEN would sort a one-digit
                ' month such as "3" after "12".
                If CDbl(StartDay) < 10 Then
                    StartDay = "0" & StartDay
                End If
                If CDbl(StartMonth) < 10 Then
                    StartMonth = "0" & StartMonth
                End If
                If CDbl(EndDay) < 10 Then
                    EndDay = "0" & EndDay
                End If
                If CDbl(EndMonth) < 10 Then
                    EndMonth = "0" & EndMonth
                End If

                ' The same yyyymmdd text comparison is phrased per database. Access, used for
                ' "MDE" and any unrecognised type, builds it with FORMAT on YEAR, MONTH and DAY;
                ' SQL Server uses CONVERT style 112. Because only the date part is compared, a
                ' record on the end date is included whatever its time of day.
                Select Case SQL_DatabaseType
                    Case "MDE"
                        DA_ROI_Truck_Impound.SelectCommand.CommandText = "SELECT TRUCK_NUMBER, INVOICE_NUMBER, AGENCY_HOURLY_RATE, TOTAL_CHARGE, PAYMENT_BASE_AMOUNT, IMPOUND_START, IMPOUND_END, PICKUP_DISTANCE, DROP_DISTANCE, PICKUP_RATE, DROP_RATE, AGENCY_NAME, AGENCY_FLAT FROM qry_IMPOUND_INFO " &
                                                                         "WHERE (FORMAT(YEAR(IMPOUND_END), '000#') & FORMAT(MONTH(IMPOUND_END), '0#') & FORMAT(DAY(IMPOUND_END), '0#')) BETWEEN '" &
                                                                         StartYear & StartMonth & StartDay & "' AND '" &
                                                                         EndYear & EndMonth & EndDay & "'"
                    Case "SQL"
                        DA_ROI_Truck_Impound.SelectCommand.CommandText = "SELECT TRUCK_NUMBER, INVOICE_NUMBER, AGENCY_HOURLY_RATE, TOTAL_CHARGE, PAYMENT_BASE_AMOUNT, IMPOUND_START, IMPOUND_END, PICKUP_DISTANCE, DROP_DISTANCE, PICKUP_RATE, DROP_RATE, AGENCY_NAME, AGENCY_FLAT FROM qry_IMPOUND_INFO " &
                                                                         "WHERE (CONVERT(VARCHAR, IMPOUND_END, 112)) BETWEEN '" &
                                                                         StartYear & StartMonth & StartDay & "' AND '" &
                                                                         EndYear & EndMonth & EndDay & "'"
                    Case Else
                        DA_ROI_Truck_Impound.SelectCommand.CommandText = "SELECT TRUCK_NUMBER, INVOICE_NUMBER, AGENCY_HOURLY_RATE, TOTAL_CHARGE, PAYMENT_BASE_AMOUNT, IMPOUND_START, IMPOUND_END, PICKUP_DISTANCE, DROP_DISTANCE, PICKUP_RATE, DROP_RATE, AGENCY_NAME, AGENCY_FLAT FROM qry_IMPOUND_INFO " &
                                                                         "WHERE (FORMAT(YEAR(IMPOUND_END), '000#') & FORMAT(MONTH(IMPOUND_END), '0#') & FORMAT(DAY(IMPOUND_END), '0#')) BETWEEN '" &
                                                                         StartYear & StartMonth & StartDay & "' AND '" &
                                                                         EndYear & EndMonth & EndDay & "'"
                End Select

                AppendSB("Load Preliminary Data...")

                Try
                    ' Each fill opens OleDbConnection1 and the Finally closes it, so a failed fill
                    ' still closes the connection. The report then continues with whatever rows
                    ' were loaded, possibly none.
                    OleDbConnection1.Open()
                    DA_ROI_Truck_Impound.Fill(DS_ROI_Truck_Impound1)
                Catch ex As Exception
                    AppendSB(Me.Name.ToString + ": VEH Print (1)")
                    AppendSB("Message: " + ex.Message)
                    AppendSB("Stack: " + ex.StackTrace)
                    LogGSB()
                    ' ProcessingPause and SplashPause are True only while the modal error box is
                    ' open, and are reset once it closes.
                    ProcessingPause = True
                    SplashPause = True
                    MsgBox("An error has been detected: " + vbCrLf + vbCrLf + ex.Message + vbCrLf + ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString + " Error")
                    SplashPause = False
                    ProcessingPause = False
                Finally
                    OleDbConnection1.Close()
                End Try

                ' The loop reads each record through the lblTRK labels rather than the row object,
                ' so Position must point at a record before its labels are read.
                TruckNumber = ""
                CounterTruck = 0
                Me.BindingContext(DS_ROI_Truck_Impound1, "qry_IMPOUND_INFO").Position() = CounterTruck
                CountRecordTruck = Me.BindingContext(DS_ROI_Truck_Impound1, "qry_IMPOUND_INFO").Count

                AppendSB("Parse Impound Data...")
                ' The progress maximum is the record count plus 2, so an empty result still gives
                ' a non-zero range.
                SplashProgressMax = CountRecordTruck + 2
                SplashProgress = 1
                While CounterTruck < CountRecordTruck
                    Dim TruckImpoundFlat As Boolean
                    ' Looks up the invoice's agency in DS_tbl_AGENCY1 by name, escaping the name
                    ' with SQLStringPrepSQL for the filter expression, and converts column index 5
                    ' of the first match to Boolean; no match gives False.
                    If DS_tbl_AGENCY1.tbl_AGENCY.Select("AGENCY_NAME = '" & SQLStringPrepSQL(DS_ROI_Truck_Impound1.qry_IMPOUND_INFO(CounterTruck).AGENCY_NAME) & "'").Length > 0 Then
                        TruckImpoundFlat = CBool(DS_tbl_AGENCY1.tbl_AGENCY.Select("AGENCY_NAME = '" & SQLStringPrepSQL(DS_ROI_Truck_Impound1.qry_IMPOUND_INFO(CounterTruck).AGENCY_NAME) & "'")(0)(5))
                    Else
                        TruckImpoundFlat = False
                    End If

                    ' An invoice without a truck number adds no row. The user is shown its invoice
                    ' number, or "Unknown", and the loop moves on to the next record.
                    If lblTRKTruckNumber.Text = "" Then
                        If lblTRKInvoice.Text = "" Then
                            TruckName = "Unknown"
                        Else
                            TruckName = lblTRKInvoice.Text
                        End If
                        ProcessingPause = True
                        MsgBox("This report has detected an invoice with no truck number assigned. Please correct this and re-run the report. Invoice Number is " + TruckName, MsgBoxStyle.OkOnly, "Null Truck Number Detected")
                        ProcessingPause = False

                    Else
                        TruckNumber = lblTRKTruckNumber.Text
                        If lblTRKInvoice.Text = "" Then
                            TruckName = "Unknown"
                        Else
                            TruckName = lblTRKInvoice.Text
                        End If
                        ' Each empty label becomes 0 for numbers or #1/1/1901# for dates, so a
                        ' missing value adds nothing rather than failing a conversion. Non-empty
                        ' text is converted implicitly and must be numeric, or the outer Catch
                        ' logs stage (9) and the remaining stages are skipped.
                        If lblTRKAgencyHourly.Text = "" Then
                            TruckAgencyHourly = 0
                        Else
                            TruckAgencyHourly = lblTRKAgencyHourly.Text
                        End If
                        If lblTRKTotalCharge.Text = "" Then
                            TruckTotalCharge = 0
                        Else
                            TruckTotalCharge = lblTRKTotalCharge.Text
                        End If
                        If lblTRKPaymentBase.Text = "" Then
                            TruckPaymentBase = 0
                        Else
                            TruckPaymentBase = lblTRKPaymentBase.Text
                        End If
                        If lblTRKImpoundStart.Text = "" Then
                            TruckImpoundStart = #1/1/1901#
                        Else
                            TruckImpoundStart = CDate(lblTRKImpoundStart.Text)
                        End If
                        If lblTRKImpoundEnd.Text = "" Then
                            TruckImpoundEnd = #1/1/1901#
                        Else
                            TruckImpoundEnd = CDate(lblTRKImpoundEnd.Text)
                        End If
                        If lblTRKAgencyFlat.Text = "" Then
                            TruckAgencyFlat = False
                        Else
                            TruckAgencyFlat = CBool(lblTRKAgencyFlat.Text)
                        End If
                        ' Hours come from HoursWorked using the start, the end and the flat flag
                        ' taken from the lblTRKAgencyFlat label.
                        TruckMilesHour = CSng(HoursWorked(TruckImpoundStart, TruckImpoundEnd, TruckAgencyFlat))
                        If lblTRKIMPPickupDist.Text = "" Then
                            TruckPickupDist = 0
                        Else
                            TruckPickupDist = CSng(lblTRKIMPPickupDist.Text)
                        End If
                        If lblTRKIMPDropDist.Text = "" Then
                            TruckDropDist = 0
                        Else
                            TruckDropDist = CSng(lblTRKIMPDropDist.Text)
                        End If
                        If lblTRKIMPPickupRate.Text = "" Then
                            TruckPickupRate = 0
                        Else
                            TruckPickupRate = CSng(lblTRKIMPPickupRate.Text)
                        End If
                        If lblTRKIMPDropRate.Text = "" Then
                            TruckDropRate = 0
                        Else
                            TruckDropRate = CSng(lblTRKIMPDropRate.Text)
                        End If

                        ' Adds one row per invoice. The base amount is agency hourly rate times
                        ' hours, and mileage is pickup distance times pickup rate plus drop
                        ' distance times drop rate. For example, rate 50 for 2.5 hours gives 125,
                        ' and 10 miles at 3 plus 5 miles at 2 gives 40; a 0 value and the
                        ' #1/1/1901# placeholder date fill the remaining fields.
                        DS_ROI_Truck1.tbl_ROI_TRUCK.Addtbl_ROI_TRUCKRow(CDbl(TruckAgencyHourly * TruckMilesHour), 0, TruckName, CDbl(TruckPickupDist * TruckPickupRate + TruckDropDist * TruckDropRate), CDbl(TruckTotalCharge), CDbl(TruckPaymentBase), #1/1/1901#, CDbl(TruckMilesHour), TruckNumber)
                    End If

                    ' The counter and the bound position advance together, so the next pass reads
                    ' the next record's labels; the loop ends once the counter reaches the record
                    ' count.
                    CounterTruck += 1
                    Me.BindingContext(DS_ROI_Truck_Impound1, "qry_IMPOUND_INFO").Position() = CounterTruck
                End While

                ' Transport invoices are selected by TOW_END using the same date keys and
                ' per-database forms as the impound query.
                Select Case SQL_DatabaseType
                    Case "MDE"
                        OleDbSelectCommand3.CommandText = "SELECT TRUCK_NUMBER, INVOICE_NUMBER, BASE_RATE, EXTRA_MILES_RATE, EXTRA_MILES, TOTAL_CHARGE, PAYMENT_BASE_AMOUNT, TOW_START, TOW_END, PICKUP_DISTANCE, DROP_DISTANCE, PICKUP_RATE, DROP_RATE FROM qry_TRANSPORT_INFO " &
                                                          "WHERE (FORMAT(YEAR(TOW_END), '000#') & FORMAT(MONTH(TOW_END), '0#') & FORMAT(DAY(TOW_END), '0#')) BETWEEN '" &
                                                          StartYear & StartMonth & StartDay & "' AND '" &
                                                          EndYear & EndMonth & EndDay & "'"
                    Case "SQL"
                        OleDbSelectCommand3.CommandText = "SELECT TRUCK_NUMBER, INVOICE_NUMBER, BASE_RATE, EXTRA_MILES_RATE, EXTRA_MILES, TOTAL_CHARGE, PAYMENT_BASE_AMOUNT, TOW_START, TOW_END, PICKUP_DISTANCE, DROP_DISTANCE, PICKUP_RATE, DROP_RATE FROM qry_TRANSPORT_INFO " &
                                                          "WHERE (CONVERT(VARCHAR, TOW_END, 112)) BETWEEN '" &
                                                          StartYear & StartMonth & StartDay & "' AND '" &
                                                          EndYear & EndMonth & EndDay & "'"
                    Case Else
                        OleDbSelectCommand3.CommandText = "SELECT TRUCK_NUMBER, INVOICE_NUMBER, BASE_RATE, EXTRA_MILES_RATE, EXTRA_MILES, TOTAL_CHARGE, PAYMENT_BASE_AMOUNT, TOW_START, TOW_END, PICKUP_DISTANCE, DROP_DISTANCE, PICKUP_RATE, DROP_RATE FROM qry_TRANSPORT_INFO " &
                                                          "WHERE (FORMAT(YEAR(TOW_END), '000#') & FORMAT(MONTH(TOW_END), '0#') & FORMAT(DAY(TOW_END), '0#')) BETWEEN '" &
                                                          StartYear & StartMonth & StartDay & "' AND '" &
                                                          EndYear & EndMonth & EndDay & "'"
                End Select

                Try
                    OleDbConnection1.Open()
                    OleDbDataAdapter3.Fill(DS_ROI_Truck_Transport1)
                Catch ex As Exception
                    AppendSB(Me.Name.ToString + ": VEH Print (3)")
                    AppendSB("Message: " + ex.Message)
                    AppendSB("Stack: " + ex.StackTrace)
                    LogGSB()
                    ProcessingPause = True
                    SplashPause = True
                    MsgBox("An error has been detected: " + vbCrLf + vbCrLf + ex.Message + vbCrLf + ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString + " Error")
                    SplashPause = False
                    ProcessingPause = False
                Finally
                    OleDbConnection1.Close()
                End Try

                CountRecordTruck = 0
                CounterTruck = 0
                Me.BindingContext(DS_ROI_Truck_Transport1, "qry_TRANSPORT_INFO").Position() = CounterTruck
                ' The counter and count are reset because the transport rows are walked through
                ' their own binding, independent of the impound pass.
                CountRecordTruck = Me.BindingContext(DS_ROI_Truck_Transport1, "qry_TRANSPORT_INFO").Count

                AppendSB("Parse Transport Data...")
                SplashProgressMax = CountRecordTruck + 2
                SplashProgress = 1
                While CounterTruck < CountRecordTruck
                    ' Same rule as the impound loop: a missing truck number adds no row and only
                    ' names the invoice.
                    If lblTRKTrnTruckNumber.Text = "" Then
                        If lblTRKTrnInvoice.Text = "" Then
                            TruckName = "Unknown"
                        Else
                            TruckName = lblTRKTrnInvoice.Text
                        End If
                        MsgBox("This report has detected an invoice with no truck number assigned. Please correct this and re-run the report. Invoice Number is " + TruckName, MsgBoxStyle.OkOnly, "Null Truck Number Detected")
                    Else
                        TruckNumber = lblTRKTrnTruckNumber.Text
                        If lblTRKTrnInvoice.Text = "" Then
                            TruckName = "Unknown"
                        Else
                            TruckName = lblTRKTrnInvoice.Text
                        End If
                        If lblTRKTrnBaseRate.Text = "" Then
                            TruckAgencyHourly = 0
                        Else
                            ' The transport base rate is held in TruckAgencyHourly and multiplied
                            ' by hours below, so it fills the same base-amount field as the
                            ' impound hourly charge.
                            TruckAgencyHourly = lblTRKTrnBaseRate.Text
                        End If
                        If lblTRKTrnMilesRate.Text = "" Then
                            TruckMilesRate = 0
                        Else
                            TruckMilesRate = lblTRKTrnMilesRate.Text
                        End If
                        If lblTRKTrnExtraMiles.Text = "" Then
                            TruckExtraMiles = 0
                        Else
                            TruckExtraMiles = lblTRKTrnExtraMiles.Text
                        End If
                        If lblTRKTRNPickupDist.Text = "" Then
                            TruckPickupDist = 0
                        Else
                            TruckPickupDist = CSng(lblTRKTRNPickupDist.Text)
                        End If
                        If lblTRKTRNDropDist.Text = "" Then
                            TruckDropDist = 0
                        Else
                            TruckDropDist = CSng(lblTRKTRNDropDist.Text)
                        End If
                        If lblTRKTRNPickupRate.Text = "" Then
                            TruckPickupRate = 0
                        Else
                            TruckPickupRate = CSng(lblTRKTRNPickupRate.Text)
                        End If
                        If lblTRKTRNDropRate.Text = "" Then
                            TruckDropRate = 0
                        Else
                            TruckDropRate = CSng(lblTRKTRNDropRate.Text)
                        End If
                        ' Transport mileage adds the extra-miles charge to the pickup and drop
                        ' charges. For example, 20 extra miles at 2.5 is 50; adding 10 miles at 3
                        ' and 5 miles at 2 gives 90.
                        TruckMileageDelivered = TruckMilesRate * TruckExtraMiles + TruckPickupDist * TruckPickupRate + TruckDropDist * TruckDropRate
                        If lblTRKTrnMisc.Text = "" Then
                            TruckTotalCharge = 0
                        Else
                            ' The misc label fills the same charge field that the impound loop
                            ' fills from total charge.
                            TruckTotalCharge = lblTRKTrnMisc.Text
                        End If
                        If lblTRKTrnpaymentBase.Text = "" Then
                            TruckPaymentBase = 0
                        Else
                            TruckPaymentBase = lblTRKTrnpaymentBase.Text
                        End If
                        If lblTRKTrnTowStart.Text = "" Then
                            TruckImpoundStart = #1/1/1901#
                        Else
                            TruckImpoundStart = CDate(lblTRKTrnTowStart.Text)
                        End If
                        If lblTRKTrnTowEnd.Text = "" Then
                            TruckImpoundEnd = #1/1/1901#
                        Else
                            TruckImpoundEnd = CDate(lblTRKTrnTowEnd.Text)
                        End If
                        ' Transport hours always pass False as the flat flag, whereas impound rows
                        ' pass the agency flat label's value.
                        TruckMilesHour = CSng(HoursWorked(TruckImpoundStart, TruckImpoundEnd, False))

                        ' The row layout matches the impound rows, so both kinds of invoice are
                        ' totalled together by truck number later.
                        DS_ROI_Truck1.tbl_ROI_TRUCK.Addtbl_ROI_TRUCKRow(CDbl(TruckAgencyHourly * TruckMilesHour), 0, TruckName, CDbl(TruckMileageDelivered), CDbl(TruckTotalCharge), CDbl(TruckPaymentBase), #1/1/1901#, CDbl(TruckMilesHour), TruckNumber)
                    End If

                    CounterTruck += 1
                    Me.BindingContext(DS_ROI_Truck_Transport1, "qry_TRANSPORT_INFO").Position() = CounterTruck
                    SplashProgress += 1
                End While

                AppendSB("Merge Data...")
                ' Runs between building rows in DS_ROI_Truck1 and the loop below, which clears
                ' DS_ROI_Truck1 and refills it from tbl_ROI_TRUCK. Placing it after that Clear
                ' would drop the in-memory rows before it runs.
                UpdateDataSet()

                ' Maintenance records are selected by MAINTENANCE_EXPENSE_DATE with the same date
                ' keys and per-database forms.
                Select Case SQL_DatabaseType
                    Case "MDE"
                        OleDbSelectCommand4.CommandText = "SELECT MAINTENANCE_COST, MAINTENANCE_EXPENSE_DATE, MAINTENANCE_EXPENSE_DESCRIPTION, MAINTENANCE_FUEL, MAINTENANCE_ID, MAINTENANCE_ODOMETER, MAINTENANCE_TRUCK_NUMBER FROM tbl_TRUCK_MAINTENANCE " &
                                                           "WHERE (FORMAT(YEAR(MAINTENANCE_EXPENSE_DATE), '000#') & FORMAT(MONTH(MAINTENANCE_EXPENSE_DATE), '0#') & FORMAT(DAY(MAINTENANCE_EXPENSE_DATE), '0#')) BETWEEN '" &
                                                           StartYear & StartMonth & StartDay & "' AND '" &
                                                           EndYear & EndMonth & EndDay & "'"
                    Case "SQL"
                        OleDbSelectCommand4.CommandText = "SELECT MAINTENANCE_COST, MAINTENANCE_EXPENSE_DATE, MAINTENANCE_EXPENSE_DESCRIPTION, MAINTENANCE_FUEL, MAINTENANCE_ID, MAINTENANCE_ODOMETER, MAINTENANCE_TRUCK_NUMBER FROM tbl_TRUCK_MAINTENANCE " &
                                                           "WHERE (CONVERT(VARCHAR, MAINTENANCE_EXPENSE_DATE, 112)) BETWEEN '" &
                                                           StartYear & StartMonth & StartDay & "' AND '" &
                                                           EndYear & EndMonth & EndDay & "'"
                    Case Else
                        OleDbSelectCommand4.CommandText = "SELECT MAINTENANCE_COST, MAINTENANCE_EXPENSE_DATE, MAINTENANCE_EXPENSE_DESCRIPTION, MAINTENANCE_FUEL, MAINTENANCE_ID, MAINTENANCE_ODOMETER, MAINTENANCE_TRUCK_NUMBER FROM tbl_TRUCK_MAINTENANCE " &
                                                           "WHERE (FORMAT(YEAR(MAINTENANCE_EXPENSE_DATE), '000#') & FORMAT(MONTH(MAINTENANCE_EXPENSE_DATE), '0#') & FORMAT(DAY(MAINTENANCE_EXPENSE_DATE), '0#')) BETWEEN '" &
                                                           StartYear & StartMonth & StartDay & "' AND '" &
                                                           EndYear & EndMonth & EndDay & "'"
                End Select

                Try
                    OleDbConnection1.Open()
                    OleDbDataAdapter4.Fill(DS_Maintenance1)
                Catch ex As Exception
                    AppendSB(Me.Name.ToString + ": VEH Print (5)")
                    AppendSB("Message: " + ex.Message)
                    AppendSB("Stack: " + ex.StackTrace)
                    LogGSB()
                    ProcessingPause = True
                    SplashPause = True
                    MsgBox("An error has been detected: " + vbCrLf + vbCrLf + ex.Message + vbCrLf + ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString + " Error")
                    SplashPause = False
                    ProcessingPause = False
                Finally
                    OleDbConnection1.Close()
                End Try

                CountRecordTruck = 0
                CounterTruck = 0
                ' The maintenance rows are walked by their own binding position, read through the
                ' lblEXP labels.
                Me.BindingContext(DS_Maintenance1, "tbl_TRUCK_MAINTENANCE").Position() = CounterTruck
                CountRecordTruck = Me.BindingContext(DS_Maintenance1, "tbl_TRUCK_MAINTENANCE").Count

                AppendSB("Parse Maintenance Data...")
                SplashProgressMax = CountRecordTruck + 2
                SplashProgress = 1
                ' For each maintenance record, DS_ROI_Truck1 is refilled with only that truck's
                ' tbl_ROI_TRUCK rows. The bound lblROIExpenditures value is then increased by the
                ' cost and written back, and UpdateDataSet runs before the next record.
                While CounterTruck < CountRecordTruck
                    ' A blank truck number becomes "Unknown", which is also used as the truck
                    ' number in the query below.
                    If lblEXPTruckNumber.Text = "" Then
                        TruckNumber = "Unknown"
                    Else
                        TruckNumber = lblEXPTruckNumber.Text
                    End If
                    If lblEXPCost.Text = "" Then
                        TruckExpenditures = 0
                    Else
                        TruckExpenditures = lblEXPCost.Text
                    End If

                    DS_ROI_Truck1.Clear()
                    DA_tbl_ROI_TRUCK.SelectCommand.CommandText = "SELECT BASE_RATE, INVOICE_NUMBER, MILEAGE_RATE, MISC_CHARGE, PAYMENT_BASE, TOW_TIME, TRUCK_NUMBER, ROW_ID, EXPENDITURES, TOW_DATE FROM tbl_ROI_TRUCK " &
                                                                 "WHERE TRUCK_NUMBER = ?"
                    DA_tbl_ROI_TRUCK.SelectCommand.Parameters.Clear()
                    DA_tbl_ROI_TRUCK.SelectCommand.Parameters.AddWithValue("TRUCK_NUMBER", TruckNumber)
                    Try
                        OleDbConnection1.Open()
                        DA_tbl_ROI_TRUCK.Fill(DS_ROI_Truck1)

                    Catch ex As Exception
                        AppendSB(Me.Name.ToString + ": VEH Print (6)")
                        AppendSB("Message: " + ex.Message)
                        AppendSB("Stack: " + ex.StackTrace)
                        LogGSB()
                        ProcessingPause = True
                        SplashPause = True
                        MsgBox("An error has been detected: " + vbCrLf + vbCrLf + ex.Message + vbCrLf + ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString + " Error")
                        SplashPause = False
                        ProcessingPause = False
                    Finally
                        OleDbConnection1.Close()
                    End Try

                    ' TruckMileageRate holds the existing expenditures at this point, with an
                    ' empty label counting as 0. For example, 100 already stored plus a 40 cost
                    ' writes 140.
                    If lblROIExpenditures.Text = "" Then
                        TruckMileageRate = 0
                    Else
                        TruckMileageRate = CDbl(lblROIExpenditures.Text)
                    End If
                    lblROIExpenditures.Text = CStr(TruckMileageRate + TruckExpenditures)
                    ' WriteValue pushes the label text into the bound data column, so the new
                    ' total reaches the dataset row before UpdateDataSet runs; setting Text alone
                    ' does not do so here.
                    lblROIExpenditures.DataBindings("Text").WriteValue()
                    UpdateDataSet()
                    CounterTruck += 1
                    Me.BindingContext(DS_Maintenance1, "tbl_TRUCK_MAINTENANCE").Position() = CounterTruck
                    SplashProgress += 1
                End While

                ' Parameters are cleared because the summary query has no placeholder.
                ' COUNT(INVOICE_NUMBER) is aliased INVOICE_NUMBER, so in this fill that column
                ' holds the number of invoices per truck, while the other numeric columns are sums
                ' per TRUCK_NUMBER.
                DS_ROI_Truck1.Clear()
                DA_tbl_ROI_TRUCK.SelectCommand.Parameters.Clear()
                DA_tbl_ROI_TRUCK.SelectCommand.CommandText = "SELECT SUM(BASE_RATE) AS BASE_RATE, SUM(EXPENDITURES) AS EXPENDITURES, COUNT(INVOICE_NUMBER) AS INVOICE_NUMBER, SUM(MILEAGE_RATE) AS MILEAGE_RATE, SUM(MISC_CHARGE) AS MISC_CHARGE, SUM(PAYMENT_BASE) AS PAYMENT_BASE, SUM(TOW_TIME) AS TOW_TIME, TRUCK_NUMBER " &
                                                             "FROM tbl_ROI_TRUCK GROUP BY TRUCK_NUMBER"
                Try
                    OleDbConnection1.Open()
                    DA_tbl_ROI_TRUCK.Fill(DS_ROI_Truck1)
                Catch ex As Exception
                    AppendSB(Me.Name.ToString + ": VEH Print (7)")
                    AppendSB("Message: " + ex.Message)
                    AppendSB("Stack: " + ex.StackTrace)
                    LogGSB()
                    ProcessingPause = True
                    SplashPause = True
                    MsgBox("An error has been detected: " + vbCrLf + vbCrLf + ex.Message + vbCrLf + ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString + " Error")
                    SplashPause = False
                    ProcessingPause = False
                Finally
                    OleDbConnection1.Close()
                End Try

                AppendSB("Print Results...")
                ' Only a non-empty summary is sent to the printer; otherwise the user is told
                ' there is nothing to print.
                If Me.BindingContext(DS_ROI_Truck1, "tbl_ROI_TRUCK").Count > 0 Then
                    Dim TruckReport As New CR_XI_ROI_TRUCK
                    TruckReport.SetDataSource(DS_ROI_Truck1)
                    ' The name comes from the config row, and an unset config gives an empty name.
                    TruckReport.PrintOptions.PrinterName = strPrinter
                    ' Tray 7 leaves the report's paper source as it is; any other tray value is
                    ' applied through SetTray.
                    If Not Pkgtray = 7 Then
                        SetTray(TruckReport.PrintOptions.PaperSource, Pkgtray)
                    End If
                    TruckReport.PrintOptions.PaperOrientation = PaperOrientation.Landscape
                    ' Prints one copy, collated, with start and end page 0, which Crystal Reports
                    ' treats as all pages.
                    TruckReport.PrintToPrinter(1, True, 0, 0)
                    ' The report object is created on each click and disposed as soon as printing
                    ' returns.
                    TruckReport.Dispose()
                Else
                    ProcessingPause = True
                    MsgBox("There are no records to print", , "No Records Selected")
                    ProcessingPause = False
                End If

                AppendSB("Initialize Cleanup...")
                ' Repeats the opening cleanup once the report has been printed or skipped.
                CleanDB()

                AppendSB("Finalize Cleanup...")
                UpdateDataSet()
            Catch ex As Exception
                ' Any exception not caught by an inner stage, including failed label conversions
                ' in the parsing loops, lands here and skips the remaining stages; the completion
                ' log and counter decrement below still run.
                AppendSB(Me.Name.ToString + ": VEH Print (9)")
                AppendSB("Message: " + ex.Message)
                AppendSB("Stack: " + ex.StackTrace)
                LogGSB()
                ProcessingPause = True
                SplashPause = True
                MsgBox("An error has been detected: " + vbCrLf + vbCrLf + ex.Message + vbCrLf + ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString + " Error")
                SplashPause = False
                ProcessingPause = False
            End Try
            AppendSB("Report Complete!")
            LogGSB()
            ' Pairs with the increment at the start. When the count reaches zero, WorkingBit is
            ' cleared and XProcess is released before a collection is forced.
            XProcessCount -= 1
            If XProcessCount <= 0 Then
                XProcessCount = 0
                WorkingBit = False
                XProcess = Nothing
                GC.Collect()
            End If
        Else
            ' With no printer installed, DBLockedFail is set and the user is only told to install
            ' one.
            DBLockedFail = True
            AppendSB(Me.Name.ToString + ": No Printer Detected")
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("The Tow Administrator does not detect any printers installed on this computer. Please install a printer and try printing again.", MsgBoxStyle.OkOnly, Me.Text.ToString + " Error")
            SplashPause = False
            ProcessingPause = False
        End If
    End Sub
#End Region

End Class
