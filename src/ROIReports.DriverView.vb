' Builds a per-driver return-on-investment summary for the start and end dates picked on the form.
' Impound records, then transport records, whose end date falls in that range are loaded, and one
' tbl_ROI_TRUCK row is added for each record with a rate-times-hours amount, a distance amount,
' the total charge, the payment base and the hours. An aggregate query then totals those rows per
' TRUCK_NUMBER, and the totals and per-load averages are listed in DVRlvwROI. The shared
' XProcessCount and WorkingBit fields mark a run as active, and the splash progress fields are
' reset at the start of each phase.
Partial Public Class ROIReports
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs the whole report in one pass on the click. The outer Try catches anything not handled
    ''' by the three inner fill blocks, such as label text that cannot be converted to a number or
    ''' date. Because that Catch swallows the exception, the closing log and the counter release
    ''' after End Try always run, even when the report stops partway.
    ''' </summary>
    Private Sub DVRbtnView_Click(sender As Object, e As EventArgs) Handles DVRbtnView.Click
        WorkingBit = True
        ' XProcessCount counts runs that are active at the same time. Only the first run sets up
        ' the splash progress and calls X.Start, and only the run that brings the count back to
        ' zero clears WorkingBit.
        XProcessCount += 1
        Dim X As New ClassXProcessing(10)
        If XProcessCount <= 1 Then
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            X.Start()
        End If
        AppendSB("View Driver ROI Report...")
        Try
            AppendSB("Initialize Cleanup...")
            CleanDB()
            DS_ROI_Truck1.Clear()
            DS_ROI_Emp_Impound1.Clear()
            DS_ROI_Emp_Transport1.Clear()
            ' DatePart returns an Integer that is stored as text here. The checks below compare
            ' that text with 10 numerically and prepend a zero, so every part has a fixed width.
            ' For example, month 3 and day 7 become "03" and "07", and the range bound becomes the
            ' year followed by "0307".
            Dim REPDateStartD As String = DatePart(DateInterval.Day, Me.DVRdtpStart.Value)
            Dim REPDateStartM As String = DatePart(DateInterval.Month, Me.DVRdtpStart.Value)
            Dim REPDateStartY As String = DatePart(DateInterval.Year, Me.DVRdtpStart.Value)
            Dim REPDateEndD As String = DatePart(DateInterval.Day, Me.DVRdtpEnd.Value)
            Dim REPDateEndM As String = DatePart(DateInterval.Month, Me.DVRdtpEnd.Value)
            Dim REPDateEndY As String = DatePart(DateInterval.Year, Me.DVRdtpEnd.Value)
            If REPDateStartD < 10 Then REPDateStartD = "0" + REPDateStartD
            If REPDateStartM < 10 Then REPDateStartM = "0" + REPDateStartM
            If REPDateEndD < 10 Then REPDateEndD = "0" + REPDateEndD
            If REPDateEndM < 10 Then REPDateEndM = "0" + REPDateEndM
            ' The three cases build the same date filter in two SQL dialects. Each turns the end
            ' date into eight-digit YYYYMMDD text, so BETWEEN compares strings in the same order
            ' as the dates, with both end days included. Any database type other than "SQL" gets
            ' the Access form.
            Select Case SQL_DatabaseType
                Case "MDE"
                    ' FORMAT with '000#' pads the year to four digits and '0#' pads the month and
                    ' day to two, which matches the padding applied to the picker values above.
                    Me.DA_qry_IMPOUND_INFO.SelectCommand.CommandText = "SELECT EMPLOYEE_NAME, INVOICE_NUMBER, AGENCY_HOURLY_RATE, TOTAL_CHARGE, PAYMENT_BASE_AMOUNT, IMPOUND_START, IMPOUND_END, PICKUP_DISTANCE, DROP_DISTANCE, PICKUP_RATE, DROP_RATE, AGENCY_NAME, AGENCY_FLAT FROM qry_IMPOUND_INFO WHERE (FORMAT(YEAR(IMPOUND_END), '000#') & FORMAT(MONTH(IMPOUND_END), '0#') & FORMAT(DAY(IMPOUND_END), '0#')) BETWEEN '" + REPDateStartY + REPDateStartM + REPDateStartD + "' AND '" + REPDateEndY + REPDateEndM + REPDateEndD + "'"
                Case "SQL"
                    ' CONVERT style 112 yields YYYYMMDD text directly on SQL Server.
                    Me.DA_qry_IMPOUND_INFO.SelectCommand.CommandText = "SELECT EMPLOYEE_NAME, INVOICE_NUMBER, AGENCY_HOURLY_RATE, TOTAL_CHARGE, PAYMENT_BASE_AMOUNT, IMPOUND_START, IMPOUND_END, PICKUP_DISTANCE, DROP_DISTANCE, PICKUP_RATE, DROP_RATE, AGENCY_NAME, AGENCY_FLAT FROM qry_IMPOUND_INFO WHERE (CONVERT(VARCHAR, IMPOUND_END, 112)) BETWEEN '" + REPDateStartY + REPDateStartM + REPDateStartD + "' AND '" + REPDateEndY + REPDateEndM + REPDateEndD + "'"
                Case Else
                    Me.DA_qry_IMPOUND_INFO.SelectCommand.CommandText = "SELECT EMPLOYEE_NAME, INVOICE_NUMBER, AGENCY_HOURLY_RATE, TOTAL_CHARGE, PAYMENT_BASE_AMOUNT, IMPOUND_START, IMPOUND_END, PICKUP_DISTANCE, DROP_DISTANCE, PICKUP_RATE, DROP_RATE, AGENCY_NAME, AGENCY_FLAT FROM qry_IMPOUND_INFO WHERE (FORMAT(YEAR(IMPOUND_END), '000#') & FORMAT(MONTH(IMPOUND_END), '0#') & FORMAT(DAY(IMPOUND_END), '0#')) BETWEEN '" + REPDateStartY + REPDateStartM + REPDateStartD + "' AND '" + REPDateEndY + REPDateEndM + REPDateEndD + "'"
            End Select
            AppendSB("Load Preliminary Data...")
            Try
                ' If the open or the fill fails, the error is logged and shown, the connection is
                ' still closed in Finally, and the report goes on with whatever rows were filled,
                ' possibly none.
                Me.OleDbConnection1.Open()
                Me.DA_qry_IMPOUND_INFO.Fill(Me.DS_ROI_Emp_Impound1)
            Catch ex As Exception
                AppendSB(Me.Name.ToString + ": DVR View (1)")
                AppendSB("Message: " + ex.Message)
                AppendSB("Stack: " + ex.StackTrace)
                LogGSB()
                ' ProcessingPause and SplashPause are held true only while the modal error box is
                ' open, and are cleared as soon as it is dismissed.
                ProcessingPause = True
                SplashPause = True
                MsgBox("An error has been detected: " + vbCrLf + vbCrLf + ex.Message + vbCrLf + ex.StackTrace, vbOKOnly, Me.Text.ToString + " Error")
                SplashPause = False
                ProcessingPause = False
            Finally
                Me.OleDbConnection1.Close()
            End Try
            Dim Cntr As Integer = 0
            Dim Bound As Integer = 0
            Dim EmpName As String
            Dim InvNum As String
            Dim AgencyHourlyRate As Single
            Dim TotCharge As Single
            Dim PayBase As Single
            Dim ImpoundStart As New Date
            Dim ImpoundEnd As New Date
            Dim HoursWork As Single
            Dim PickupDist As Single
            Dim DropDist As Single
            Dim PickupRate As Single
            Dim DropRate As Single
            Dim PickupCharge As Single
            Dim DropCharge As Single
            Dim FlatBit As Boolean
            ' The binding position starts at the first impound row and is moved after each pass,
            ' so anything bound to this list follows Cntr. Count, read once here, sets how many
            ' passes the loop makes.
            Me.BindingContext(Me.DS_ROI_Emp_Impound1, "qry_IMPOUND_INFO").Position = Cntr
            Bound = Me.BindingContext(Me.DS_ROI_Emp_Impound1, "qry_IMPOUND_INFO").Count
            AppendSB("Parse Impound Data...")
            SplashProgressMax = Bound + 2
            SplashProgress = 1
            Do While Cntr < Bound
                Dim CanPay As Boolean
                ' DataTable.Select takes a filter expression. The agency name is passed through
                ' SQLStringPrepSQL before it is placed between the quotes, and the same lookup is
                ' run again to fetch the matching row.
                If Me.DS_tbl_AGENCY1.tbl_AGENCY.Select("AGENCY_NAME = '" + SQLStringPrepSQL(Me.DS_ROI_Emp_Impound1.qry_IMPOUND_INFO(Cntr).AGENCY_NAME) + "'").Length > 0 Then
                    ' Column 5 of the first matching agency row is converted to Boolean. When no
                    ' agency has that name, CanPay falls back to False.
                    CanPay = Me.DS_tbl_AGENCY1.tbl_AGENCY.Select("AGENCY_NAME = '" + SQLStringPrepSQL(Me.DS_ROI_Emp_Impound1.qry_IMPOUND_INFO(Cntr).AGENCY_NAME) + "'")(0)(5)
                Else
                    CanPay = False
                End If
                ' The invoice number is read before the driver check so the missing-driver message
                ' can quote it. An empty label becomes "Unknown".
                If Me.lblEMPImpInvoice.Text = "" Then
                    InvNum = "Unknown"
                Else
                    InvNum = Me.lblEMPImpInvoice.Text
                End If
                ' A row with no driver shows a message for each such row and is still recorded,
                ' under the name "Unknown". This means all such rows end up grouped together in
                ' the totals.
                If Me.lblEMPImpEmployeeName.Text = "" Then
                    MsgBox("This report has detected an invoice with no driver assigned. Please correct this and re-run the report. Invoice Number is " + InvNum, vbOKOnly, "Null Driver Detected")
                    EmpName = "Unknown"
                Else
                    EmpName = Me.lblEMPImpEmployeeName.Text
                End If
                If Me.lblEMPImpInvoice.Text = "" Then
                    InvNum = "Unknown"
                Else
                    InvNum = Me.lblEMPImpInvoice.Text
                End If
                If Me.lblEMPImpAgencyHourly.Text = "" Then
                    AgencyHourlyRate = 0
                Else
                    ' Label text is converted implicitly to Single. Text that is not numeric
                    ' raises an exception, which the outer Catch handles, ending the report at
                    ' that row.
                    AgencyHourlyRate = Me.lblEMPImpAgencyHourly.Text
                End If
                If Me.lblEMPImpTotalCharge.Text = "" Then
                    TotCharge = 0
                Else
                    TotCharge = Me.lblEMPImpTotalCharge.Text
                End If
                If Me.lblEMPImpPaymentBase.Text = "" Then
                    PayBase = 0
                Else
                    PayBase = Me.lblEMPImpPaymentBase.Text
                End If
                ' An empty start or end date falls back to the fixed default date literal, so
                ' HoursWorked always receives a value.
                If Me.lblEMPImpImpoundStart.Text = "" Then
                    ImpoundStart = #1/1/1901#
                Else
                    ImpoundStart = Me.lblEMPImpImpoundStart.Text
                End If
                If Me.lblEMPImpImpoundEnd.Text = "" Then
                    ImpoundEnd = #1/1/1901#
                Else
                    ImpoundEnd = Me.lblEMPImpImpoundEnd.Text
                End If
                If Me.lblEMPAgencyFlat.Text = "" Then
                    FlatBit = False
                Else
                    FlatBit = Me.lblEMPAgencyFlat.Text
                End If
                ' FlatBit, read from the agency flat label, is passed to HoursWorked together with
                ' both times. The transport pass below always passes False here.
                HoursWork = HoursWorked(ImpoundStart, ImpoundEnd, FlatBit)
                If Me.lblEMPIMPPickupDist.Text = "" Then
                    PickupDist = 0
                Else
                    PickupDist = Me.lblEMPIMPPickupDist.Text
                End If
                If Me.lblEMPIMPDropDist.Text = "" Then
                    DropDist = 0
                Else
                    DropDist = Me.lblEMPIMPDropDist.Text
                End If
                If Me.lblEMPIMPPickupRate.Text = "" Then
                    PickupRate = 0
                Else
                    PickupRate = Me.lblEMPIMPPickupRate.Text
                End If
                If Me.lblEMPIMPDropRate.Text = "" Then
                    DropRate = 0
                Else
                    DropRate = Me.lblEMPIMPDropRate.Text
                End If
                ' Each distance is multiplied by its own rate. For example, 10 miles at 2 plus 5
                ' miles at 3 gives 20 + 15 = 35, which is passed as one combined amount.
                PickupCharge = PickupDist * PickupRate
                DropCharge = DropDist * DropRate
                ' The first argument is the hourly rate times the hours. For example, 40 × 2.5
                ' gives 100. The second argument is 0, the date argument is the fixed default
                ' literal, and the hours are also stored on their own.
                Me.DS_ROI_Truck1.tbl_ROI_TRUCK.Addtbl_ROI_TRUCKRow(AgencyHourlyRate * HoursWork, 0, InvNum, (PickupCharge + DropCharge), TotCharge, PayBase, #1/1/1901#, HoursWork, EmpName)
                Cntr = Cntr + 1
                ' Advancing the binding position after the row is added is what moves the bound
                ' list to the next record for the next pass.
                Me.BindingContext(Me.DS_ROI_Emp_Impound1, "qry_IMPOUND_INFO").Position = Cntr
                SplashProgress = SplashProgress + 1
            Loop
            Dim BaseRate As Single
            Dim ExtraMilesRate As Single
            Dim ExtraMiles As Single
            Dim MileageRate As Single
            Dim TowStart As New Date
            Dim TowEnd As New Date
            Dim TowTime As Single
            Select Case SQL_DatabaseType
                Case "MDE"
                    Me.DA_qry_TRANSPORT_INFO.SelectCommand.CommandText = "SELECT EMPLOYEE_CODE, INVOICE_NUMBER, BASE_RATE, EXTRA_MILES_RATE, EXTRA_MILES, TOTAL_CHARGE, PAYMENT_BASE_AMOUNT, TOW_START, TOW_END, PICKUP_DISTANCE, DROP_DISTANCE, PICKUP_RATE, DROP_RATE FROM qry_TRANSPORT_INFO WHERE (FORMAT(YEAR(TOW_END), '000#') & FORMAT(MONTH(TOW_END), '0#') & FORMAT(DAY(TOW_END), '0#')) BETWEEN '" + REPDateStartY + REPDateStartM + REPDateStartD + "' AND '" + REPDateEndY + REPDateEndM + REPDateEndD + "'"
                Case "SQL"
                    Me.DA_qry_TRANSPORT_INFO.SelectCommand.CommandText = "SELECT EMPLOYEE_CODE, INVOICE_NUMBER, BASE_RATE, EXTRA_MILES_RATE, EXTRA_MILES, TOTAL_CHARGE, PAYMENT_BASE_AMOUNT, TOW_START, TOW_END, PICKUP_DISTANCE, DROP_DISTANCE, PICKUP_RATE, DROP_RATE FROM qry_TRANSPORT_INFO WHERE (CONVERT(VARCHAR, TOW_END, 112)) BETWEEN '" + REPDateStartY + REPDateStartM + REPDateStartD + "' AND '" + REPDateEndY + REPDateEndM + REPDateEndD + "'"
                Case Else
                    Me.DA_qry_TRANSPORT_INFO.SelectCommand.CommandText = "SELECT EMPLOYEE_CODE, INVOICE_NUMBER, BASE_RATE, EXTRA_MILES_RATE, EXTRA_MILES, TOTAL_CHARGE, PAYMENT_BASE_AMOUNT, TOW_START, TOW_END, PICKUP_DISTANCE, DROP_DISTANCE, PICKUP_RATE, DROP_RATE FROM qry_TRANSPORT_INFO WHERE (FORMAT(YEAR(TOW_END), '000#') & FORMAT(MONTH(TOW_END), '0#') & FORMAT(DAY(TOW_END), '0#')) BETWEEN '" + REPDateStartY + REPDateStartM + REPDateStartD + "' AND '" + REPDateEndY + REPDateEndM + REPDateEndD + "'"
            End Select
            Try
                Me.OleDbConnection1.Open()
                Me.DA_qry_TRANSPORT_INFO.Fill(Me.DS_ROI_Emp_Transport1)
            Catch ex As Exception
                AppendSB(Me.Name.ToString + ": DVR View (3)")
                AppendSB("Message: " + ex.Message)
                AppendSB("Stack: " + ex.StackTrace)
                LogGSB()
                ProcessingPause = True
                SplashPause = True
                MsgBox("An error has been detected: " + vbCrLf + vbCrLf + ex.Message + vbCrLf + ex.StackTrace, vbOKOnly, Me.Text.ToString + " Error")
                SplashPause = False
                ProcessingPause = False
            Finally
                Me.OleDbConnection1.Close()
            End Try
            Bound = 0
            Cntr = 0
            Me.BindingContext(Me.DS_ROI_Emp_Transport1, "qry_TRANSPORT_INFO").Position = Cntr
            Bound = Me.BindingContext(Me.DS_ROI_Emp_Transport1, "qry_TRANSPORT_INFO").Count
            AppendSB("Parse Transport Data...")
            SplashProgressMax = Bound + 2
            SplashProgress = 1
            Do While Cntr < Bound
                ' The transport pass follows the same pattern as the impound pass, but it reads
                ' the transport labels and does no agency lookup.
                If Me.lblEMPTrnInvoice.Text = "" Then
                    InvNum = "Unknown"
                Else
                    InvNum = Me.lblEMPTrnInvoice.Text
                End If
                If Me.lblEMPTrnEmployee.Text = "" Then
                    MsgBox("This report has detected an invoice with no driver assigned. Please correct this and re-run the report. Invoice Number is " + InvNum, vbOKOnly, "Null Driver Detected")
                    EmpName = "Unknown"
                Else
                    EmpName = Me.lblEMPTrnEmployee.Text
                End If
                If Me.lblEMPTrnInvoice.Text = "" Then
                    InvNum = "Unknown"
                Else
                    InvNum = Me.lblEMPTrnInvoice.Text
                End If
                If Me.lblEMPTrnBaseRate.Text = "" Then
                    BaseRate = 0
                Else
                    BaseRate = Me.lblEMPTrnBaseRate.Text
                End If
                If Me.lblEMPTrnExtraMilesRate.Text = "" Then
                    ExtraMilesRate = 0
                Else
                    ExtraMilesRate = Me.lblEMPTrnExtraMilesRate.Text
                End If
                If Me.lblEMPTrnExtraMiles.Text = "" Then
                    ExtraMiles = 0
                Else
                    ExtraMiles = Me.lblEMPTrnExtraMiles.Text
                End If
                If Me.lblEMPTRNPickupDist.Text = "" Then
                    PickupDist = 0
                Else
                    PickupDist = Me.lblEMPTRNPickupDist.Text
                End If
                If Me.lblEMPTRNDropDist.Text = "" Then
                    DropDist = 0
                Else
                    DropDist = Me.lblEMPTRNDropDist.Text
                End If
                If Me.lblEMPTRNPickupRate.Text = "" Then
                    PickupRate = 0
                Else
                    PickupRate = Me.lblEMPTRNPickupRate.Text
                End If
                If Me.lblEMPTRNDropRate.Text = "" Then
                    DropRate = 0
                Else
                    DropRate = Me.lblEMPTRNDropRate.Text
                End If
                ' The distance amount here also includes the extra miles. For example, 4 extra
                ' miles at 1.5 plus 10 at 2 plus 5 at 3 gives 6 + 20 + 15 = 41.
                MileageRate = (ExtraMilesRate * ExtraMiles) + (PickupDist * PickupRate) + (DropDist * DropRate)
                If Me.lblEMPTrnTotalCharge.Text = "" Then
                    TotCharge = 0
                Else
                    TotCharge = Me.lblEMPTrnTotalCharge.Text
                End If
                If Me.lblEMPTrnPayment.Text = "" Then
                    PayBase = 0
                Else
                    PayBase = Me.lblEMPTrnPayment.Text
                End If
                If Me.lblEMPTrnTowStart.Text = "" Then
                    TowStart = #1/1/1901#
                Else
                    TowStart = Me.lblEMPTrnTowStart.Text
                End If
                If Me.lblEMPTrnTowEnd.Text = "" Then
                    TowEnd = #1/1/1901#
                Else
                    TowEnd = Me.lblEMPTrnTowEnd.Text
                End If
                ' Tow time is always computed with the flat flag set to False.
                TowTime = HoursWorked(TowStart, TowEnd, False)
                ' BaseRate is applied per hour of tow time, in the same way the hourly rate is
                ' used in the impound pass. For example, a base of 50 over 1.5 hours gives 75.
                Me.DS_ROI_Truck1.tbl_ROI_TRUCK.Addtbl_ROI_TRUCKRow(BaseRate * TowTime, 0, InvNum, MileageRate, TotCharge, PayBase, #1/1/1901#, TowTime, EmpName)
                Cntr = Cntr + 1
                Me.BindingContext(Me.DS_ROI_Emp_Transport1, "qry_TRANSPORT_INFO").Position = Cntr
                SplashProgress = SplashProgress + 1
            Loop
            AppendSB("Merge Data...")
            ' UpdateDataSet runs between building the rows and the aggregate query. That query
            ' reads tbl_ROI_TRUCK through the adapter, not from the in-memory rows, which are
            ' cleared on the next line.
            UpdateDataSet()
            Me.DS_ROI_Truck1.Clear()
            ' Each result row is one TRUCK_NUMBER group. INVOICE_NUMBER holds the count of
            ' invoices in that group, and the other columns hold sums under their own names, so
            ' the typed accessors used below still match.
            Me.DA_tbl_ROI_TRUCK.SelectCommand.CommandText = "SELECT SUM(BASE_RATE) AS BASE_RATE, SUM(EXPENDITURES) AS EXPENDITURES, COUNT(INVOICE_NUMBER) AS INVOICE_NUMBER, SUM(MILEAGE_RATE) AS MILEAGE_RATE, SUM(MISC_CHARGE) AS MISC_CHARGE, SUM(PAYMENT_BASE) AS PAYMENT_BASE, SUM(TOW_TIME) AS TOW_TIME, TRUCK_NUMBER FROM tbl_ROI_TRUCK GROUP BY TRUCK_NUMBER"
            Try
                Me.OleDbConnection1.Open()
                Me.DA_tbl_ROI_TRUCK.Fill(Me.DS_ROI_Truck1)
            Catch ex As Exception
                AppendSB(Me.Name.ToString + ": DVR View (5)")
                AppendSB("Message: " + ex.Message)
                AppendSB("Stack: " + ex.StackTrace)
                LogGSB()
                ProcessingPause = True
                SplashPause = True
                MsgBox("An error has been detected: " + vbCrLf + vbCrLf + ex.Message + vbCrLf + ex.StackTrace, vbOKOnly, Me.Text.ToString + " Error")
                SplashPause = False
                ProcessingPause = False
            Finally
                Me.OleDbConnection1.Close()
            End Try
            Bound = 0
            Cntr = 0
            Me.BindingContext(Me.DS_ROI_Truck1, "tbl_ROI_TRUCK").Position = Cntr
            Bound = Me.BindingContext(Me.DS_ROI_Truck1, "tbl_ROI_TRUCK").Count
            Dim DriverName As String
            Dim LoadCount As Integer
            Dim TowTimeTot As Single
            Dim TowTimeAVG As Single
            Dim BaseRateTot As Single
            Dim MileageRateTot As Single
            Dim MiscChargeTot As Single
            Dim CombTot As Single
            Dim CombAVG As Single
            AppendSB("Display Results...")
            SplashProgressMax = Bound + 2
            SplashProgress = 1
            ' The list is cleared first so that item index Cntr is the item just added in each
            ' pass. The SubItems calls depend on that.
            Me.DVRlvwROI.Items.Clear()
            Do While Cntr < Bound
                DriverName = Me.DS_ROI_Truck1.tbl_ROI_TRUCK(Cntr).TRUCK_NUMBER.ToString
                ' LoadCount is the per-group invoice count returned by the aggregate query, not an
                ' invoice number.
                LoadCount = Me.DS_ROI_Truck1.tbl_ROI_TRUCK(Cntr).INVOICE_NUMBER
                TowTimeTot = Me.DS_ROI_Truck1.tbl_ROI_TRUCK(Cntr).TOW_TIME
                ' The average is the hours total divided by the number of loads. For example, 7.5
                ' hours over 3 loads gives 2.5.
                TowTimeAVG = TowTimeTot / LoadCount
                BaseRateTot = Me.DS_ROI_Truck1.tbl_ROI_TRUCK(Cntr).BASE_RATE
                MileageRateTot = Me.DS_ROI_Truck1.tbl_ROI_TRUCK(Cntr).MILEAGE_RATE
                MiscChargeTot = Me.DS_ROI_Truck1.tbl_ROI_TRUCK(Cntr).MISC_CHARGE
                ' The combined total is the sum of the three summed amounts. Expenditures and
                ' payment base are fetched by the query but are not part of this figure. For
                ' example, 300 + 82 + 18 gives 400, which averages 133.33 over 3 loads.
                CombTot = BaseRateTot + MileageRateTot + MiscChargeTot
                CombAVG = CombTot / LoadCount
                Me.DVRlvwROI.Items.Add(DriverName)
                Me.DVRlvwROI.Items(Cntr).SubItems.Add(LoadCount)
                ' Hours are shown with two decimals, a leading zero, and parentheses for negative
                ' values.
                Me.DVRlvwROI.Items(Cntr).SubItems.Add(FormatNumber(TowTimeTot, 2, TriState.True, TriState.True, TriState.UseDefault) + " Hours")
                Me.DVRlvwROI.Items(Cntr).SubItems.Add(FormatNumber(TowTimeAVG, 2, TriState.True, TriState.True, TriState.UseDefault) + " Hours")
                ' A digit count of -1 tells FormatCurrency to use the regional default number of
                ' decimals.
                Me.DVRlvwROI.Items(Cntr).SubItems.Add(FormatCurrency(CombTot, -1, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault))
                Me.DVRlvwROI.Items(Cntr).SubItems.Add(FormatCurrency(CombAVG, -1, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault))
                Cntr = Cntr + 1
                Me.BindingContext(Me.DS_ROI_Truck1, "tbl_ROI_TRUCK").Position = Cntr
                SplashProgress = SplashProgress + 1
            Loop
            AppendSB("Initialize Cleanup...")
            CleanDB()
            AppendSB("Finalize Cleanup...")
            UpdateDataSet()
        Catch ex As Exception
            AppendSB(Me.Name.ToString + ": DVR View (7)")
            AppendSB("Message: " + ex.Message)
            AppendSB("Stack: " + ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " + vbCrLf + vbCrLf + ex.Message + vbCrLf + ex.StackTrace, vbOKOnly, Me.Text.ToString + " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        ' The log is written whether the report finished or stopped on an error.
        AppendSB("Report Complete!")
        LogGSB()
        ' Only the run that brings the count to zero clears WorkingBit, releases X and forces a
        ' garbage collection. Any run still active keeps the shared state.
        XProcessCount -= 1
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            X = Nothing
            GC.Collect()
        End If
    End Sub

End Class
