' Prints the daily driver ROI report, from a button click through to the printer. The one click
' handler first works out the printer and tray to use from the single-row print configuration
' table. If any printer is installed, it then fills the impound and transport query tables for the
' chosen date range and turns each record into a detail row of DS_ROI_Truck1. Those rows are
' stored and read back from tbl_ROI_TRUCK, summed per TRUCK_NUMBER, and sent to a Crystal report.
' Progress and errors are written through AppendSB and LogGSB. XProcessCount, WorkingBit and the
' pause flags coordinate this run with the shared processing splash.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports Telerik.WinControls.UI
Imports Telerik.WinControls.UI.GridView
Partial Public Class ROIReports
    Inherits System.Windows.Forms.Form
#Region "Daily Truck Report"

    ''' <summary>
    ''' All work runs inside this handler. Each database step opens OleDbConnection1 and closes it
    ''' in its Finally block. A failed fill is logged and shown to the user, and the method then
    ''' carries on with whatever rows were loaded. The number in each log label, (0) to (7), tells
    ''' which step failed.
    ''' </summary>
    Private Sub DVRbtnPrint_Click(sender As Object, e As EventArgs) Handles DVRbtnPrint.Click
        'Do Query to get this information 
        ''Create the Dataset to contain this 
        Dim rsDefaultPrinter As String = ""
        ' Each tray variable is filled below, either with PaperSource.Auto or by handing it to
        ' SetTray with the stored value.
        Dim rsDefaultTray As PaperSource
        Dim rsEnvelopePrinter As String = ""
        Dim rsEnvelopeTray As PaperSource
        Dim rsLabelPrinter As String = ""
        Dim rsLabelTray As PaperSource
        Try
            ' If the configuration table is empty, a placeholder row is created, where "." marks
            ' an unset printer or tray and "7" is the tray value stored. It is then saved and
            ' reloaded so that row 0 exists for the reads below.
            If BindingContext(DS_tbl_PRINT_CONFIG1, "tbl_PRINT_CONFIG").Count > 0 Then
            Else
                DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG.Addtbl_PRINT_CONFIGRow(".", "7", ".", "7", ".", "7")
                Save_tbl_PRINT_CONFIG()
                Load_tbl_PRINT_CONFIG()
            End If
            ' The count is checked again because the save and reload may still leave no row. In
            ' that case the else branch uses empty printer names and passes 7 to SetTray for every
            ' tray.
            If BindingContext(DS_tbl_PRINT_CONFIG1, "tbl_PRINT_CONFIG").Count > 0 Then
                ' A "." sentinel becomes an empty printer name or PaperSource.Auto. Any other
                ' printer value is used as it is, and any other tray value is passed to SetTray
                ' together with the variable to fill.
                If DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG(0).PRINT_DEFAULT_PRINTER.ToString = "." Then
                    rsDefaultPrinter = ""
                Else
                    rsDefaultPrinter = DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG(0).PRINT_DEFAULT_PRINTER.ToString
                End If
                If DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG(0).PRINT_DEFAULT_TRAY.ToString = "." Then
                    rsDefaultTray = PaperSource.Auto
                Else
                    SetTray(rsDefaultTray, DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG(0).PRINT_DEFAULT_TRAY)
                End If
                If DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG(0).PRINT_ENV_PRINTER.ToString = "." Then
                    rsEnvelopePrinter = ""
                Else
                    rsEnvelopePrinter = DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG(0).PRINT_ENV_PRINTER.ToString
                End If
                If DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG(0).PRINT_ENV_TRAY.ToString = "." Then
                    rsEnvelopeTray = PaperSource.Auto
                Else
                    SetTray(rsEnvelopeTray, DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG(0).PRINT_ENV_TRAY)
                End If
                If DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG(0).PRINT_LABEL_PRINTER.ToString = "." Then
                    rsLabelPrinter = ""
                Else
                    rsLabelPrinter = DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG(0).PRINT_LABEL_PRINTER.ToString
                End If
                If DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG(0).PRINT_LABEL_TRAY.ToString = "." Then
                    rsLabelTray = PaperSource.Auto
                Else
                    SetTray(rsLabelTray, DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG(0).PRINT_LABEL_TRAY)
                End If

            Else
                rsDefaultPrinter = ""
                SetTray(rsDefaultTray, 7)
                rsEnvelopePrinter = ""
                SetTray(rsEnvelopeTray, 7)
                rsLabelPrinter = ""
                SetTray(rsLabelTray, 7)
            End If
        Catch ex As Exception
            ' Configuration errors are only logged. Execution falls through with whatever printer
            ' and tray values were set before the failure, so the report can still be printed.
            AppendSB(Name.ToString & ": " & "DVR Print (0)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
        End Try
        'Check for printer
        Dim pd As New System.Drawing.Printing.PrintDocument
        ' Nothing is queried or printed unless at least one printer is installed. Otherwise the
        ' else branch at the end reports the problem.
        Dim PrinterCount As Integer = System.Drawing.Printing.PrinterSettings.InstalledPrinters.Count
        If PrinterCount > 0 Then
            WorkingBit = True
            ' XProcessCount counts overlapping long jobs on the form. Only the first one, with a
            ' count of 1 after the increment, resets the splash progress and starts MyProcessing;
            ' later jobs leave the running splash alone.
            XProcessCount += 1
            Dim MyProcessing As New ClassXProcessing(10)
            If XProcessCount > 1 Then
            Else
                XProcessCount = 1
                SplashProgressMax = 100
                SplashProgress = 1
                MyProcessing.Start()
            End If
            AppendSB("Print Driver ROI Report...")
            Try
                AppendSB("Initialize Cleanup...")
                ' Working data from an earlier run is removed before this one, both through
                ' CleanDB and by clearing the three datasets this report fills, so old rows are
                ' not merged into the new totals.
                CleanDB()
                DS_ROI_Truck1.Clear()
                DS_ROI_Emp_Impound1.Clear()
                DS_ROI_Emp_Transport1.Clear()
                'Grab date 
                Dim rsStartDay As String = CStr(DatePart(DateInterval.Day, DVRdtpStart.Value, FirstDayOfWeek.Sunday))
                Dim rsStartMonth As String = CStr(DatePart(DateInterval.Month, DVRdtpStart.Value, FirstDayOfWeek.Sunday))
                Dim rsStartYear As String = CStr(DatePart(DateInterval.Year, DVRdtpStart.Value, FirstDayOfWeek.Sunday))
                Dim rsEndDay As String = CStr(DatePart(DateInterval.Day, DVRdtpEnd.Value, FirstDayOfWeek.Sunday))
                Dim rsEndMonth As String = CStr(DatePart(DateInterval.Month, DVRdtpEnd.Value, FirstDayOfWeek.Sunday))
                Dim rsEndYear As String = CStr(DatePart(DateInterval.Year, DVRdtpEnd.Value, FirstDayOfWeek.Sunday))
                ' Day and month are zero-padded so both bounds become fixed-width yyyyMMdd
                ' strings, whose text order matches date order. For example, 5 March 2024 gives
                ' "2024" & "03" & "05" = "20240305". Without padding, "202435" would sort after
                ' "20240310".
                If CDbl(rsStartDay) < 10 Then rsStartDay = "0" & rsStartDay
                If CDbl(rsStartMonth) < 10 Then rsStartMonth = "0" & rsStartMonth
                If CDbl(rsEndDay) < 10 Then rsEndDay = "0" & rsEndDay
                If CDbl(rsEndMonth) < 10 Then rsEndMonth = "0" & rsEndMonth
                ' Each backend turns IMPOUND_END into the same yyyyMMdd text: Access-style FORMAT
                ' for MDE and for any unknown type, CONVERT style 112 for SQL. Comparing day
                ' strings with BETWEEN includes both end dates whole, whatever the time of day.
                Select Case SQL_DatabaseType
                    Case "MDE"
                        DA_qry_IMPOUND_INFO.SelectCommand.CommandText = "SELECT EMPLOYEE_NAME, INVOICE_NUMBER, AGENCY_HOURLY_RATE, TOTAL_CHARGE, PAYMENT_BASE_AMOUNT, IMPOUND_START, IMPOUND_END, PICKUP_DISTANCE, DROP_DISTANCE, PICKUP_RATE, DROP_RATE, AGENCY_NAME, AGENCY_FLAT FROM qry_IMPOUND_INFO WHERE (FORMAT(YEAR(IMPOUND_END), '000#') & FORMAT(MONTH(IMPOUND_END), '0#') & FORMAT(DAY(IMPOUND_END), '0#')) BETWEEN '" & rsStartYear & rsStartMonth & rsStartDay & "' AND '" & rsEndYear & rsEndMonth & rsEndDay & "'"
                    Case "SQL"
                        DA_qry_IMPOUND_INFO.SelectCommand.CommandText = "SELECT EMPLOYEE_NAME, INVOICE_NUMBER, AGENCY_HOURLY_RATE, TOTAL_CHARGE, PAYMENT_BASE_AMOUNT, IMPOUND_START, IMPOUND_END, PICKUP_DISTANCE, DROP_DISTANCE, PICKUP_RATE, DROP_RATE, AGENCY_NAME, AGENCY_FLAT FROM qry_IMPOUND_INFO WHERE (CONVERT(VARCHAR, IMPOUND_END, 112)) BETWEEN '" & rsStartYear & rsStartMonth & rsStartDay & "' AND '" & rsEndYear & rsEndMonth & rsEndDay & "'"
                    Case Else
                        DA_qry_IMPOUND_INFO.SelectCommand.CommandText = "SELECT EMPLOYEE_NAME, INVOICE_NUMBER, AGENCY_HOURLY_RATE, TOTAL_CHARGE, PAYMENT_BASE_AMOUNT, IMPOUND_START, IMPOUND_END, PICKUP_DISTANCE, DROP_DISTANCE, PICKUP_RATE, DROP_RATE, AGENCY_NAME, AGENCY_FLAT FROM qry_IMPOUND_INFO WHERE (FORMAT(YEAR(IMPOUND_END), '000#') & FORMAT(MONTH(IMPOUND_END), '0#') & FORMAT(DAY(IMPOUND_END), '0#')) BETWEEN '" & rsStartYear & rsStartMonth & rsStartDay & "' AND '" & rsEndYear & rsEndMonth & rsEndDay & "'"
                End Select
                AppendSB("Load Preliminary Data...")
                Try
                    ' If this fill fails, it is logged as (1) and shown to the user, and the
                    ' method continues. With no rows loaded, the loop below does nothing. The
                    ' pause flags are raised only while the message box is open.
                    OleDbConnection1.Open()
                    Me.DA_qry_IMPOUND_INFO.Fill(Me.DS_ROI_Emp_Impound1)
                Catch Exe As Exception
                    AppendSB(Name.ToString & ": " & "DVR Print (1)")
                    AppendSB("Message: " & Exe.Message)
                    AppendSB("Stack: " & Exe.StackTrace)
                    LogGSB()
                    ProcessingPause = True
                    SplashPause = True
                    MsgBox("An error has been detected: " & vbCrLf & vbCrLf & Exe.Message & vbCrLf & Exe.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
                    SplashPause = False
                    ProcessingPause = False
                Finally
                    OleDbConnection1.Close()
                End Try
                Dim RowCount As Integer = 0
                Dim TotalRowCount As Integer = 0
                Dim DriverName As String
                Dim InvoiceNum As String
                Dim AgencyHourly As Single
                Dim MileageRate As Single
                Dim ExtraMiles As Single
                Dim PickupDist As Single
                Dim PickupRate As Single
                Dim DropDist As Single
                Dim DropRate As Single
                Dim TotalCharge As Single
                Dim PaymentBase As Single
                Dim StartTime As Date
                Dim EndTime As Date
                Dim HoursWorked As Single
                ' Each record is read through the form's lblEMPImp labels rather than from the
                ' table. The binding position is therefore set to the first record before the loop
                ' and advanced at the end of each pass.
                BindingContext(DS_ROI_Emp_Impound1, "qry_IMPOUND_INFO").Position = RowCount
                TotalRowCount = BindingContext(DS_ROI_Emp_Impound1, "qry_IMPOUND_INFO").Count
                AppendSB("Parse Impound Data...")
                ' The progress maximum is the row count plus 2, and progress restarts at 1, then
                ' advances once per record.
                SplashProgressMax = TotalRowCount + 2
                SplashProgress = 1
                Dim blnAgency_Pays_By_Hour As Boolean
                While RowCount < TotalRowCount
                    If DS_tbl_AGENCY1.tbl_AGENCY.Select("AGENCY_NAME = '" & SQLStringPrepSQL(DS_ROI_Emp_Impound1.qry_IMPOUND_INFO(RowCount).AGENCY_NAME) & "'").Length > 0 Then
                        blnAgency_Pays_By_Hour = DS_tbl_AGENCY1.tbl_AGENCY.Select("AGENCY_NAME = '" & SQLStringPrepSQL(DS_ROI_Emp_Impound1.qry_IMPOUND_INFO(RowCount).AGENCY_NAME) & "'")(0).Item(5)
                    Else
                        blnAgency_Pays_By_Hour = False
                    End If
                    ' The invoice is resolved before the driver so the missing-driver message can
                    ' name it. One message box appears for each record with no driver, and that
                    ' record still goes into the report under "Unknown".
                    If lblEMPImpInvoice.Text = "" Then
                        InvoiceNum = "Unknown"
                    Else
                        InvoiceNum = lblEMPImpInvoice.Text
                    End If
                    If lblEMPImpEmployeeName.Text = "" Then
                        MsgBox("This report has detected an invoice with no driver assigned. Please correct this and re-run the report. Invoice Number is " & InvoiceNum, MsgBoxStyle.OkOnly, "Null Driver Detected")
                        DriverName = "Unknown"
                    Else
                        DriverName = lblEMPImpEmployeeName.Text
                    End If
                    If lblEMPImpInvoice.Text = "" Then
                        InvoiceNum = "Unknown"
                    Else
                        InvoiceNum = lblEMPImpInvoice.Text
                    End If
                    ' Empty labels become 0 for amounts and #1/1/1901# for times. Non-empty text
                    ' that CSng, CDate or CBool cannot convert throws and jumps to the outer
                    ' handler (7), which skips printing and the final cleanup.
                    If lblEMPImpAgencyHourly.Text = "" Then
                        AgencyHourly = 0
                    Else
                        AgencyHourly = CSng(lblEMPImpAgencyHourly.Text)
                    End If
                    If lblEMPImpTotalCharge.Text = "" Then
                        TotalCharge = 0
                    Else
                        TotalCharge = CSng(lblEMPImpTotalCharge.Text)
                    End If
                    If lblEMPImpPaymentBase.Text = "" Then
                        PaymentBase = 0
                    Else
                        PaymentBase = CSng(lblEMPImpPaymentBase.Text)
                    End If
                    If lblEMPImpImpoundStart.Text = "" Then
                        StartTime = #1/1/1901#
                    Else
                        StartTime = CDate(lblEMPImpImpoundStart.Text)
                    End If
                    If lblEMPImpImpoundEnd.Text = "" Then
                        EndTime = #1/1/1901#
                    Else
                        EndTime = CDate(lblEMPImpImpoundEnd.Text)
                    End If
                    Dim blnAgency_Flat As Boolean
                    If lblEMPAgencyFlat.Text = "" Then
                        blnAgency_Flat = False
                    Else
                        blnAgency_Flat = CBool(lblEMPAgencyFlat.Text)
                    End If
                    ' Hours come from TowAdminWA.HoursWorked, using this record's start and end
                    ' times and its agency-flat flag.
                    HoursWorked = TowAdminWA.HoursWorked(StartTime, EndTime, blnAgency_Flat)
                    If lblEMPIMPPickupDist.Text = "" Then
                        PickupDist = 0
                    Else
                        PickupDist = CSng(lblEMPIMPPickupDist.Text)
                    End If
                    If lblEMPIMPDropDist.Text = "" Then
                        DropDist = 0
                    Else
                        DropDist = CSng(lblEMPIMPDropDist.Text)
                    End If
                    If lblEMPIMPPickupRate.Text = "" Then
                        PickupRate = 0
                    Else
                        PickupRate = CSng(lblEMPIMPPickupRate.Text)
                    End If
                    If lblEMPIMPDropRate.Text = "" Then
                        DropRate = 0
                    Else
                        DropRate = CSng(lblEMPIMPDropRate.Text)
                    End If
                    ' Each impound becomes one detail row. Base pay is AgencyHourly times
                    ' HoursWorked, and the distance charge is pickup distance times pickup rate
                    ' plus drop distance times drop rate. For example, 60 per hour over 1.5 hours
                    ' gives 90, and 10 miles at 2 plus 5 miles at 3 gives 35. The second argument
                    ' is always 0 and the date always #1/1/1901#.
                    DS_ROI_Truck1.tbl_ROI_TRUCK.Addtbl_ROI_TRUCKRow(AgencyHourly * HoursWorked, 0, InvoiceNum, (PickupDist * PickupRate) + (DropDist * DropRate), TotalCharge, PaymentBase, #1/1/1901#, HoursWorked, DriverName)
                    RowCount += 1
                    ' Moving the position is what makes the labels show the next record. Without
                    ' it, every pass would read the same record again.
                    BindingContext(DS_ROI_Emp_Impound1, "qry_IMPOUND_INFO").Position = RowCount
                    SplashProgress += 1
                End While
                'Do the same with the transports
                Select Case SQL_DatabaseType
                    Case "MDE"
                        ' Transports use the same date bounds and the same backend-specific filter
                        ' as impounds, but applied to TOW_END.
                        DA_qry_TRANSPORT_INFO.SelectCommand.CommandText = "SELECT EMPLOYEE_CODE, INVOICE_NUMBER, BASE_RATE, EXTRA_MILES_RATE, EXTRA_MILES, TOTAL_CHARGE, PAYMENT_BASE_AMOUNT, TOW_START, TOW_END, PICKUP_DISTANCE, DROP_DISTANCE, PICKUP_RATE, DROP_RATE FROM qry_TRANSPORT_INFO WHERE (FORMAT(YEAR(TOW_END), '000#') & FORMAT(MONTH(TOW_END), '0#') & FORMAT(DAY(TOW_END), '0#')) BETWEEN '" & rsStartYear & rsStartMonth & rsStartDay & "' AND '" & rsEndYear & rsEndMonth & rsEndDay & "'"
                    Case "SQL"
                        DA_qry_TRANSPORT_INFO.SelectCommand.CommandText = "SELECT EMPLOYEE_CODE, INVOICE_NUMBER, BASE_RATE, EXTRA_MILES_RATE, EXTRA_MILES, TOTAL_CHARGE, PAYMENT_BASE_AMOUNT, TOW_START, TOW_END, PICKUP_DISTANCE, DROP_DISTANCE, PICKUP_RATE, DROP_RATE FROM qry_TRANSPORT_INFO WHERE (CONVERT(VARCHAR, TOW_END, 112)) BETWEEN '" & rsStartYear & rsStartMonth & rsStartDay & "' AND '" & rsEndYear & rsEndMonth & rsEndDay & "'"
                    Case Else
                        DA_qry_TRANSPORT_INFO.SelectCommand.CommandText = "SELECT EMPLOYEE_CODE, INVOICE_NUMBER, BASE_RATE, EXTRA_MILES_RATE, EXTRA_MILES, TOTAL_CHARGE, PAYMENT_BASE_AMOUNT, TOW_START, TOW_END, PICKUP_DISTANCE, DROP_DISTANCE, PICKUP_RATE, DROP_RATE FROM qry_TRANSPORT_INFO WHERE (FORMAT(YEAR(TOW_END), '000#') & FORMAT(MONTH(TOW_END), '0#') & FORMAT(DAY(TOW_END), '0#')) BETWEEN '" & rsStartYear & rsStartMonth & rsStartDay & "' AND '" & rsEndYear & rsEndMonth & rsEndDay & "'"
                End Select
                Try
                    OleDbConnection1.Open()
                    ' If this fill fails, it is logged as (3) and the transport table stays empty.
                    ' The impound rows already built are still merged and printed.
                    Me.DA_qry_TRANSPORT_INFO.Fill(Me.DS_ROI_Emp_Transport1)
                Catch Exe As Exception
                    AppendSB(Name.ToString & ": " & "DVR Print (3)")
                    AppendSB("Message: " & Exe.Message)
                    AppendSB("Stack: " & Exe.StackTrace)
                    LogGSB()
                    ProcessingPause = True
                    SplashPause = True
                    MsgBox("An error has been detected: " & vbCrLf & vbCrLf & Exe.Message & vbCrLf & Exe.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
                    SplashPause = False
                    ProcessingPause = False
                Finally
                    OleDbConnection1.Close()
                End Try
                ' The counters are reset because the same variables drove the impound loop.
                TotalRowCount = 0
                RowCount = 0
                BindingContext(DS_ROI_Emp_Transport1, "qry_TRANSPORT_INFO").Position = RowCount
                TotalRowCount = BindingContext(DS_ROI_Emp_Transport1, "qry_TRANSPORT_INFO").Count
                AppendSB("Parse Transport Data...")
                SplashProgressMax = TotalRowCount + 2
                SplashProgress = 1
                While RowCount < TotalRowCount
                    If lblEMPTrnInvoice.Text = "" Then
                        InvoiceNum = "Unknown"
                    Else
                        InvoiceNum = lblEMPTrnInvoice.Text
                    End If
                    If lblEMPTrnEmployee.Text = "" Then
                        MsgBox("This report has detected an invoice with no driver assigned. Please correct this and re-run the report. Invoice Number is " & InvoiceNum, MsgBoxStyle.OkOnly, "Null Driver Detected")
                        DriverName = "Unknown"
                    Else
                        DriverName = lblEMPTrnEmployee.Text
                    End If
                    If lblEMPTrnInvoice.Text = "" Then
                        InvoiceNum = "Unknown"
                    Else
                        InvoiceNum = lblEMPTrnInvoice.Text
                    End If
                    ' For transports, AgencyHourly holds the base-rate label value, so the base
                    ' pay in the added row is the transport base rate times hours.
                    If lblEMPTrnBaseRate.Text = "" Then
                        AgencyHourly = 0
                    Else
                        AgencyHourly = CSng(lblEMPTrnBaseRate.Text)
                    End If
                    If lblEMPTrnExtraMilesRate.Text = "" Then
                        MileageRate = 0
                    Else
                        MileageRate = CSng(lblEMPTrnExtraMilesRate.Text)
                    End If
                    If lblEMPTrnExtraMiles.Text = "" Then
                        ExtraMiles = 0
                    Else
                        ExtraMiles = CSng(lblEMPTrnExtraMiles.Text)
                    End If
                    If lblEMPTRNPickupDist.Text = "" Then
                        PickupDist = 0
                    Else
                        PickupDist = CSng(lblEMPTRNPickupDist.Text)
                    End If
                    If lblEMPTRNDropDist.Text = "" Then
                        DropDist = 0
                    Else
                        DropDist = CSng(lblEMPTRNDropDist.Text)
                    End If
                    If lblEMPTRNPickupRate.Text = "" Then
                        PickupRate = 0
                    Else
                        PickupRate = CSng(lblEMPTRNPickupRate.Text)
                    End If
                    If lblEMPTRNDropRate.Text = "" Then
                        DropRate = 0
                    Else
                        DropRate = CSng(lblEMPTRNDropRate.Text)
                    End If
                    Dim MiscCharges As Single
                    ' Extra miles are added to the distance charges. For example, 20 extra miles
                    ' at 1.5 plus 10 pickup miles at 2 and no drop gives 30 + 20 = 50.
                    MiscCharges = (MileageRate * ExtraMiles) + (PickupDist * PickupRate) + (DropDist * DropRate)
                    If lblEMPTrnTotalCharge.Text = "" Then
                        TotalCharge = 0
                    Else
                        TotalCharge = CSng(lblEMPTrnTotalCharge.Text)
                    End If
                    If lblEMPTrnPayment.Text = "" Then
                        PaymentBase = 0
                    Else
                        PaymentBase = CSng(lblEMPTrnPayment.Text)
                    End If
                    If lblEMPTrnTowStart.Text = "" Then
                        StartTime = #1/1/1901#
                    Else
                        StartTime = CDate(lblEMPTrnTowStart.Text)
                    End If
                    If lblEMPTrnTowEnd.Text = "" Then
                        EndTime = #1/1/1901#
                    Else
                        EndTime = CDate(lblEMPTrnTowEnd.Text)
                    End If
                    ' Transports always pass False as the flat flag to HoursWorked.
                    HoursWorked = TowAdminWA.HoursWorked(StartTime, EndTime, False)
                    DS_ROI_Truck1.tbl_ROI_TRUCK.Addtbl_ROI_TRUCKRow(AgencyHourly * HoursWorked, 0, InvoiceNum, MiscCharges, TotalCharge, PaymentBase, #1/1/1901#, HoursWorked, DriverName)
                    RowCount += 1
                    BindingContext(DS_ROI_Emp_Transport1, "qry_TRANSPORT_INFO").Position = RowCount
                    SplashProgress += 1
                End While
                'Merge the Data for Trucks
                AppendSB("Merge Data...")
                ' Order matters here. UpdateDataSet runs while the detail rows are still in
                ' DS_ROI_Truck1, before Clear empties it, and the grouped query below reads
                ' tbl_ROI_TRUCK from the database.
                UpdateDataSet()
                DS_ROI_Truck1.Clear()
                ' The query collapses the detail rows to one per TRUCK_NUMBER, summing amounts and
                ' hours and putting the invoice count in INVOICE_NUMBER. For example, two rows for
                ' the same truck with TOW_TIME 1.5 and 2 become one row with TOW_TIME 3.5 and
                ' INVOICE_NUMBER 2.
                DA_tbl_ROI_TRUCK.SelectCommand.CommandText = "SELECT SUM(BASE_RATE) AS BASE_RATE, SUM(EXPENDITURES) AS EXPENDITURES, COUNT(INVOICE_NUMBER) AS INVOICE_NUMBER, SUM(MILEAGE_RATE) AS MILEAGE_RATE, SUM(MISC_CHARGE) AS MISC_CHARGE, SUM(PAYMENT_BASE) AS PAYMENT_BASE, SUM(TOW_TIME) AS TOW_TIME, TRUCK_NUMBER FROM tbl_ROI_TRUCK GROUP BY TRUCK_NUMBER"
                Try
                    OleDbConnection1.Open()
                    ' If this fill fails, it is logged as (5) and DS_ROI_Truck1 stays empty, so
                    ' the no-records message is shown instead of a report.
                    Me.DA_tbl_ROI_TRUCK.Fill(Me.DS_ROI_Truck1)
                Catch Exe As Exception
                    AppendSB(Name.ToString & ": " & "DVR Print (5)")
                    AppendSB("Message: " & Exe.Message)
                    AppendSB("Stack: " & Exe.StackTrace)
                    LogGSB()
                    ProcessingPause = True
                    SplashPause = True
                    MsgBox("An error has been detected: " & vbCrLf & vbCrLf & Exe.Message & vbCrLf & Exe.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
                    SplashPause = False
                    ProcessingPause = False
                Finally
                    OleDbConnection1.Close()
                End Try
                AppendSB("Print Results...")
                ' With no grouped rows, nothing is sent to the printer and the user is told. The
                ' cleanup below runs in both cases.
                If BindingContext(DS_ROI_Truck1, "tbl_ROI_TRUCK").Count > 0 Then
                    Dim Report As New CR_XI_ROI_EMPLOYEE
                    Report.SetDataSource(DS_ROI_Truck1)
                    Report.PrintOptions.PrinterName = rsDefaultPrinter
                    ' The tray is set on the report only when a specific tray was configured;
                    ' otherwise the report keeps its own paper source. Only the default printer
                    ' and tray are applied here.
                    If rsDefaultTray = CrystalDecisions.Shared.PaperSource.Auto Then
                    Else
                        SetTray(Report.PrintOptions.PaperSource, rsDefaultTray)
                    End If
                    Report.PrintOptions.PaperOrientation = CrystalDecisions.Shared.PaperOrientation.Landscape
                    ' Prints one collated copy; start and end pages of 0 print every page.
                    Report.PrintToPrinter(1, True, 0, 0)
                Else
                    ProcessingPause = True
                    MsgBox("There are no records to print", MsgBoxStyle.OkOnly, "No Records Selected")
                    ProcessingPause = False
                End If
                AppendSB("Initialize Cleanup...")
                ' CleanDB runs again after printing, followed by UpdateDataSet, matching the
                ' cleanup at the start of the run.
                CleanDB()
                AppendSB("Finalize Cleanup...")
                UpdateDataSet()
            Catch ex As Exception
                ' Any other error in the run lands here as (7). The handler then falls through to
                ' the completion log and the counter release below.
                AppendSB(Name.ToString & ": " & "DVR Print (7)")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()
                ProcessingPause = True
                SplashPause = True
                MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
                SplashPause = False
                ProcessingPause = False
            End Try
            ' This runs after success and after a handled error alike, so the process count taken
            ' at the start is given back.
            AppendSB("Report Complete!")
            LogGSB()
            XProcessCount -= 1
            ' Only the last overlapping job clears WorkingBit, releases MyProcessing and forces a
            ' collection. The count is held at 0 rather than allowed to go negative.
            If XProcessCount > 0 Then
            Else
                XProcessCount = 0
                WorkingBit = False
                MyProcessing = Nothing
                GC.Collect()
            End If
        Else
            ' Without a printer, the run sets DBLockedFail, logs the problem and tells the user,
            ' and touches no data.
            DBLockedFail = True
            AppendSB(Name.ToString & ": No Printer Detected")
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("The Tow Administrator does not detect any printers installed on this computer. Please install a printer and try printing again.", MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End If
    End Sub
#End Region
End Class
