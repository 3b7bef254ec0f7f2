' Builds a per-truck return-on-investment list for the chosen date range when the view button is
' clicked. Impound and transport invoices that end in the range are read one row at a time through
' bound labels and become per-invoice rows in DS_ROI_Truck1. Maintenance costs in the same range
' are then added to each truck's rows, and tbl_ROI_TRUCK is summed by truck and shown in
' VEHlvwROI. Each stage refills a dataset over the shared OleDbConnection1, opening and closing it
' around every Fill, and walks the rows by moving a BindingContext position. The form-level fields
' XProcessCount, WorkingBit, ProcessingPause, SplashPause and the splash progress values are
' shared with the splash and status helpers.
Option Explicit On
Option Infer Off


Imports Telerik.WinControls.UI
Imports System.Data.OleDb
Imports CrystalDecisions.CrystalReports.Engine

Partial Public Class ROIReports
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs the whole report on the UI thread, and each stage uses what the stage before it stored,
    ''' so the order of the passes must be kept. Every dataset Fill has its own Try, so a failed
    ''' query is reported and the report goes on with whatever rows were loaded. Any other exception
    ''' jumps to the outer Catch and skips all later stages.
    ''' </summary>
    Private Sub VEHbtnView_Click(sender As Object, e As EventArgs) Handles VEHbtnView.Click
        ' == PROCESSANDWAIT ==
        WorkingBit = True
        ' XProcessCount counts nested runs. Only the first entry, at a count of 1, resets the
        ' progress and starts the splash. Only the exit that brings the count back to 0 clears
        ' WorkingBit.
        XProcessCount += 1
        ' A ClassXProcessing is created on every call, but Start is called only for the outermost
        ' run.
        Dim Splash As New ClassXProcessing(10) ' Works best at 10
        If XProcessCount <= 1 Then
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            Splash.Start()
        End If

        AppendSB("View Vehicle ROI Report...")
        Try ' Catch errors

            'Clear DataSet  
            AppendSB("Initialize Cleanup...")
            CleanDB()
            ' Rows from an earlier run are removed from the three datasets before querying, so
            ' this report's rows are not added to a previous report's.
            DS_ROI_Truck1.Clear()
            DS_ROI_Truck_Impound1.Clear()
            DS_ROI_Truck_Transport1.Clear()

            'Add tx to dates
            Dim StartDay As String = DatePart(DateInterval.Day, VEHdtpStart.Value)
            Dim StartMonth As String = DatePart(DateInterval.Month, VEHdtpStart.Value)
            Dim StartYear As String = DatePart(DateInterval.Year, VEHdtpStart.Value)
            Dim EndDay As String = DatePart(DateInterval.Day, VEHdtpEnd.Value)
            Dim EndMonth As String = DatePart(DateInterval.Month, VEHdtpEnd.Value)
            Dim EndYear As String = DatePart(DateInterval.Year, VEHdtpEnd.Value)
            ' DatePart gives a number, so each part is compared as a number and padded to two
            ' digits. For 3 March 2024 this gives "2024" & "03" & "03" = "20240303". Fixed-width
            ' yyyymmdd text sorts in date order, which is what lets the text BETWEEN in the
            ' queries act as an inclusive date range.
            If StartDay < 10 Then StartDay = "0" & StartDay
            If StartMonth < 10 Then StartMonth = "0" & StartMonth
            If EndDay < 10 Then EndDay = "0" & EndDay
            If EndMonth < 10 Then EndMonth = "0" & EndMonth


            'tbl_TRUCK_IMPOUND
            Select Case SQL_DatabaseType
                ' Each database type builds the same yyyymmdd text from IMPOUND_END so it can be
                ' compared with the padded strings. Jet's FORMAT pads the year to four digits and
                ' the month and day to two. Any type other than "SQL" gets this Jet form as well.
                Case Is = "MDE"
                    DA_ROI_Truck_Impound.SelectCommand.CommandText =
                    "SELECT TRUCK_NUMBER, INVOICE_NUMBER, AGENCY_HOURLY_RATE, TOTAL_CHARGE, PAYMENT_BASE_AMOUNT, IMPOUND_START, IMPOUND_END, PICKUP_DISTANCE, DROP_DISTANCE, PICKUP_RATE, DROP_RATE, AGENCY_NAME, AGENCY_FLAT FROM qry_IMPOUND_INFO " &
                    "WHERE (FORMAT(YEAR(IMPOUND_END), '000#') & FORMAT(MONTH(IMPOUND_END), '0#') & FORMAT(DAY(IMPOUND_END), '0#')) BETWEEN '" & StartYear & StartMonth & StartDay &
                    "' AND '" & EndYear & EndMonth & EndDay & "'"
                ' SQL Server's CONVERT style 112 already yields yyyymmdd, so no padding is needed
                ' on the column side.
                Case Is = "SQL"
                    DA_ROI_Truck_Impound.SelectCommand.CommandText =
                    "SELECT TRUCK_NUMBER, INVOICE_NUMBER, AGENCY_HOURLY_RATE, TOTAL_CHARGE, PAYMENT_BASE_AMOUNT, IMPOUND_START, IMPOUND_END, PICKUP_DISTANCE, DROP_DISTANCE, PICKUP_RATE, DROP_RATE, AGENCY_NAME, AGENCY_FLAT FROM qry_IMPOUND_INFO " &
                    "WHERE (CONVERT(VARCHAR, IMPOUND_END, 112)) BETWEEN '" & StartYear & StartMonth & StartDay &
                    "' AND '" & EndYear & EndMonth & EndDay & "'"
                Case Else
                    DA_ROI_Truck_Impound.SelectCommand.CommandText =
                    "SELECT TRUCK_NUMBER, INVOICE_NUMBER, AGENCY_HOURLY_RATE, TOTAL_CHARGE, PAYMENT_BASE_AMOUNT, IMPOUND_START, IMPOUND_END, PICKUP_DISTANCE, DROP_DISTANCE, PICKUP_RATE, DROP_RATE, AGENCY_NAME, AGENCY_FLAT FROM qry_IMPOUND_INFO " &
                    "WHERE (FORMAT(YEAR(IMPOUND_END), '000#') & FORMAT(MONTH(IMPOUND_END), '0#') & FORMAT(DAY(IMPOUND_END), '0#')) BETWEEN '" & StartYear & StartMonth & StartDay &
                    "' AND '" & EndYear & EndMonth & EndDay & "'"
            End Select

            'Load Data into dstruck
            AppendSB("Load Preliminary Data...")
            Try
                ' The connection is opened only for the Fill and is closed in Finally whether or
                ' not the query succeeds. Each later stage reopens it in the same way.
                OleDbConnection1.Open()
                DA_ROI_Truck_Impound.Fill(DS_ROI_Truck_Impound1)
            Catch ex As Exception
                AppendSB(Me.Name.ToString & ": VEH View (1)")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()
                ' ProcessingPause and SplashPause are set only while the error dialog is open and
                ' are cleared as soon as it closes.
                ProcessingPause = True
                SplashPause = True ' Doing this to block splash from not displaying due to call to processing loop when displaying dialogue box
                MsgBox("An error has been detected: " & vbCrLf + vbCrLf + ex.Message + vbCrLf + ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
                SplashPause = False ' Doing this to block splash from not displaying due to call to processing loop when displaying dialogue box
                ProcessingPause = False
            Finally
                OleDbConnection1.Close()
            End Try


            'Declare Variables
            Dim Truck As String = ""
            ' Truck and the values below are declared once and reused by all three row passes. In
            ' the invoice passes, a row with no truck number writes nothing, so values left from
            ' an earlier row are never stored for it.
            Dim Counter As Integer = 0
            Dim Count As Integer = 0
            Dim Invoice As String ' Current Invoice being worked
            Dim AgencyHourly As Single ' Hourly rate for the current period
            Dim TotalCharge As Single ' Total Charge
            Dim MisC As Single ' Total Charge
            Dim PeriodTotal As Single ' Total Attributable to Towing for the current period
            Dim PeriodPickupDist As Single ' Miles to pickup
            Dim PeriodPickupRate As Single ' Cost to pickup
            Dim PeriodDropDist As Single ' Miles to drop
            Dim PeriodDropRate As Single ' Cost to drop
            Dim StartTow As DateTime ' Start time of tow
            Dim EndTow As DateTime ' End time of tow
            Dim AgencyFlat As Boolean ' Does agency allow flat rate
            Dim Hours As Single ' Hours worked for the current period
            Dim Expenditures As Single ' Expenditures for the current period

            'Set RecordPosition
            BindingContext(DS_ROI_Truck_Impound1, "qry_IMPOUND_INFO").Position = 0

            'Count records
            Count = BindingContext.Item(DS_ROI_Truck_Impound1, "qry_IMPOUND_INFO").Count
            ' Rows are not read from the table directly. The lblTRK labels show the fields of the
            ' current qry_IMPOUND_INFO row, so setting Position before the loop and again at the
            ' end of each pass is what brings each row's values into them.
            AppendSB("Parse Impound Data...")

            ' Progress is rescaled at the start of each pass to that table's row count plus 2.
            SplashProgressMax = Count + 2
            SplashProgress = 1

            'Step through each row ****************************************************************************************************
            Do While Counter < Count

                'do not run rows with inactive agencies
                Dim AgencyActive As Boolean
                ' The agency name goes through SQLStringPrepSQL before it is quoted inside the
                ' DataTable.Select filter.
                If DS_tbl_AGENCY1.tbl_AGENCY.Select("AGENCY_NAME = '" & SQLStringPrepSQL(DS_ROI_Truck_Impound1.qry_IMPOUND_INFO(Counter).AGENCY_NAME) & "'").Length > 0 Then
                    ' Column 5 of the first matching tbl_AGENCY row is taken as the active flag. A
                    ' name with no match counts as inactive.
                    AgencyActive = DS_tbl_AGENCY1.tbl_AGENCY.Select("AGENCY_NAME = '" & SQLStringPrepSQL(DS_ROI_Truck_Impound1.qry_IMPOUND_INFO(Counter).AGENCY_NAME) & "'")(0)(5)
                Else
                    AgencyActive = False
                End If

                'Assume towing
                'Get Values

                'Null Truck Number Check
                If lblTRKTruckNumber.Text = "" Then
                    If lblTRKInvoice.Text = "" Then
                        Invoice = "Unknown"
                    Else
                        Invoice = lblTRKInvoice.Text
                    End If
                    ProcessingPause = True
                    ' The loop continues after this message, but no row is added for this invoice.
                    MsgBox("This report has detected an invoice with no truck number assigned. Please correct this and re-run the report. Invoice Number is " & Invoice, MsgBoxStyle.OkOnly, "Null Truck Number Detected")
                    ProcessingPause = False
                Else
                    ' Each field falls back to 0, False or the 1/1/1901 placeholder when its label
                    ' is empty. Non-empty text is converted implicitly, so text that is not a
                    ' number, date or Boolean raises InvalidCastException and ends the report in
                    ' the outer Catch.
                    Truck = lblTRKTruckNumber.Text
                    If lblTRKInvoice.Text = "" Then
                        Invoice = "Unknown"
                    Else
                        Invoice = lblTRKInvoice.Text
                    End If
                    If lblTRKAgencyHourly.Text = "" Then
                        AgencyHourly = 0
                    Else
                        AgencyHourly = lblTRKAgencyHourly.Text
                    End If
                    If lblTRKTotalCharge.Text = "" Then
                        MisC = 0
                    Else
                        MisC = lblTRKTotalCharge.Text
                    End If
                    If lblTRKPaymentBase.Text = "" Then
                        PeriodTotal = 0
                    Else
                        PeriodTotal = lblTRKPaymentBase.Text
                    End If

                    ' An empty start or end time becomes 1/1/1901, so HoursWorked is always given
                    ' two dates.
                    If lblTRKImpoundStart.Text = "" Then
                        StartTow = #1/1/1901#
                    Else
                        StartTow = lblTRKImpoundStart.Text
                    End If
                    If lblTRKImpoundEnd.Text = "" Then
                        EndTow = #1/1/1901#
                    Else
                        EndTow = lblTRKImpoundEnd.Text
                    End If
                    If lblTRKAgencyFlat.Text = "" Then
                        AgencyFlat = False
                    Else
                        AgencyFlat = lblTRKAgencyFlat.Text
                    End If
                    ' The agency's flat-rate flag is passed to HoursWorked here, while the
                    ' transport pass always passes False.
                    Hours = HoursWorked(StartTow, EndTow, AgencyFlat)

                    If lblTRKIMPPickupDist.Text = "" Then
                        PeriodPickupDist = 0
                    Else
                        PeriodPickupDist = lblTRKIMPPickupDist.Text
                    End If
                    If lblTRKIMPDropDist.Text = "" Then
                        PeriodDropDist = 0
                    Else
                        PeriodDropDist = lblTRKIMPDropDist.Text
                    End If
                    If lblTRKIMPPickupRate.Text = "" Then
                        PeriodPickupRate = 0
                    Else
                        PeriodPickupRate = lblTRKIMPPickupRate.Text
                    End If
                    If lblTRKIMPDropRate.Text = "" Then
                        PeriodDropRate = 0
                    Else
                        PeriodDropRate = lblTRKIMPDropRate.Text
                    End If
                End If

                'Write new record
                If lblTRKTruckNumber.Text <> "" Then
                    ' The first value is the hourly rate times hours: at 50 per hour for 2.5 hours
                    ' it is 125. The fourth is the distance charge: a 10-mile pickup at 3 plus a
                    ' 5-mile drop at 2 gives 30 + 10 = 40.
                    DS_ROI_Truck1.tbl_ROI_TRUCK.Addtbl_ROI_TRUCKRow(AgencyHourly * Hours,
                                                                    0,
                                                                    Invoice,
                                                                    (PeriodPickupDist * PeriodPickupRate) + (PeriodDropDist * PeriodDropRate),
                                                                    MisC,
                                                                    PeriodTotal,
                                                                    #1/1/1901#,
                                                                    Hours,
                                                                    Truck)
                End If

                'Change position
                Counter += 1
                ' Counter and Position move together. The loop ends when Counter reaches the row
                ' count taken before it started.
                BindingContext(DS_ROI_Truck_Impound1, "qry_IMPOUND_INFO").Position = Counter
            Loop '###########################################################################################################################

            '*************************************************************************************************************************************
            '*************************************************************************************************************************************
            '*************************************************************************************************************************************


            Select Case SQL_DatabaseType
                ' Transport invoices are filtered on TOW_END with the same per-database date text
                ' as the impound query.
                Case Is = "MDE"
                    'tbl_TRUCK_TRANSPORT
                    'MDE2010
                    'Recreate SQL
                    OleDbSelectCommand3.CommandText =
                    "SELECT TRUCK_NUMBER, INVOICE_NUMBER, BASE_RATE, EXTRA_MILES_RATE, EXTRA_MILES, TOTAL_CHARGE, PAYMENT_BASE_AMOUNT, TOW_START, TOW_END, PICKUP_DISTANCE, DROP_DISTANCE, PICKUP_RATE, DROP_RATE FROM qry_TRANSPORT_INFO " &
                    "WHERE (FORMAT(YEAR(TOW_END), '000#') & FORMAT(MONTH(TOW_END), '0#') & FORMAT(DAY(TOW_END), '0#')) BETWEEN '" & StartYear & StartMonth & StartDay &
                    "' AND '" & EndYear & EndMonth & EndDay & "'"
                Case Is = "SQL"
                    ' As for impounds, style 112 puts TOW_END into the same yyyymmdd form as the
                    ' padded range strings.
                    OleDbSelectCommand3.CommandText =
                    "SELECT TRUCK_NUMBER, INVOICE_NUMBER, BASE_RATE, EXTRA_MILES_RATE, EXTRA_MILES, TOTAL_CHARGE, PAYMENT_BASE_AMOUNT, TOW_START, TOW_END, PICKUP_DISTANCE, DROP_DISTANCE, PICKUP_RATE, DROP_RATE FROM qry_TRANSPORT_INFO " &
                    "WHERE (CONVERT(VARCHAR, TOW_END, 112)) BETWEEN '" & StartYear & StartMonth & StartDay &
                    "' AND '" & EndYear & EndMonth & EndDay & "'"
                Case Else
                    OleDbSelectCommand3.CommandText =
                    "SELECT TRUCK_NUMBER, INVOICE_NUMBER, BASE_RATE, EXTRA_MILES_RATE, EXTRA_MILES, TOTAL_CHARGE, PAYMENT_BASE_AMOUNT, TOW_START, TOW_END, PICKUP_DISTANCE, DROP_DISTANCE, PICKUP_RATE, DROP_RATE FROM qry_TRANSPORT_INFO " &
                    "WHERE (FORMAT(YEAR(TOW_END), '000#') & FORMAT(MONTH(TOW_END), '0#') & FORMAT(DAY(TOW_END), '0#')) BETWEEN '" & StartYear & StartMonth & StartDay &
                    "' AND '" & EndYear & EndMonth & EndDay & "'"
            End Select

            Try
                OleDbConnection1.Open()
                ' The transport rows go into their own dataset, so the invoice rows already added
                ' to DS_ROI_Truck1 are kept.
                OleDbDataAdapter3.Fill(DS_ROI_Truck_Transport1)
            Catch ex As Exception
                AppendSB(Me.Name.ToString & ": VEH View (3)")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()
                ProcessingPause = True
                SplashPause = True ' Doing this to block splash from not displaying due to call to processing loop when displaying dialogue box
                MsgBox("An error has been detected: " & vbCrLf + vbCrLf + ex.Message + vbCrLf + ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
                SplashPause = False ' Doing this to block splash from not displaying due to call to processing loop when displaying dialogue box
                ProcessingPause = False
            Finally
                OleDbConnection1.Close()
            End Try


            'Set RecordPosition
            Count = 0
            Counter = 0
            ' Count and Counter are reset, and the transport table is walked through the lblTRKTrn
            ' labels in the same way.
            BindingContext(DS_ROI_Truck_Transport1, "qry_TRANSPORT_INFO").Position = Counter

            'Count records
            Count = BindingContext.Item(DS_ROI_Truck_Transport1, "qry_TRANSPORT_INFO").Count
            AppendSB("Parse Transport Data...")

            SplashProgressMax = Count + 2
            SplashProgress = 1

            'Step through each row
            Do While Counter < Count


                'Assume towing
                'Get Values
                Dim Mileage As Single ' Cost per mile
                Dim Miles As Single ' Miles traveled`

                'Null Truck Number Check
                If lblTRKTrnTruckNumber.Text = "" Then
                    If lblTRKTrnInvoice.Text = "" Then
                        Invoice = "Unknown"
                    Else
                        Invoice = lblTRKTrnInvoice.Text
                    End If
                    ' As in the impound pass, the invoice is reported and no row is written for
                    ' it. The loop then carries on with the next row.
                    MsgBox("This report has detected an invoice with no truck number assigned. Please correct this and re-run the report. Invoice Number is " & Invoice, MsgBoxStyle.OkOnly, "Null Truck Number Detected")
                Else
                    Truck = lblTRKTrnTruckNumber.Text
                    If lblTRKTrnInvoice.Text = "" Then
                        Invoice = "Unknown"
                    Else
                        Invoice = lblTRKTrnInvoice.Text
                    End If
                    If lblTRKTrnBaseRate.Text = "" Then
                        AgencyHourly = 0
                    Else
                        ' The transport base rate is held in AgencyHourly and, like the impound
                        ' hourly rate, is multiplied by Hours when the row is written.
                        AgencyHourly = lblTRKTrnBaseRate.Text
                    End If
                    If lblTRKTrnMilesRate.Text = "" Then
                        Mileage = 0
                    Else
                        Mileage = lblTRKTrnMilesRate.Text
                    End If
                    If lblTRKTrnExtraMiles.Text = "" Then
                        Miles = 0
                    Else
                        Miles = lblTRKTrnExtraMiles.Text
                    End If

                    If lblTRKTRNPickupDist.Text = "" Then
                        PeriodPickupDist = 0
                    Else
                        PeriodPickupDist = lblTRKTRNPickupDist.Text
                    End If
                    If lblTRKTRNDropDist.Text = "" Then
                        PeriodDropDist = 0
                    Else
                        PeriodDropDist = lblTRKTRNDropDist.Text
                    End If
                    If lblTRKTRNPickupRate.Text = "" Then
                        PeriodPickupRate = 0
                    Else
                        PeriodPickupRate = lblTRKTRNPickupRate.Text
                    End If
                    If lblTRKTRNDropRate.Text = "" Then
                        PeriodDropRate = 0
                    Else
                        PeriodDropRate = lblTRKTRNDropRate.Text
                    End If
                    ' The charge is the extra miles at the mileage rate plus the pickup and drop
                    ' legs. For example, 20 extra miles at 1.5 is 30, and adding a 10-mile pickup
                    ' at 3 and a 5-mile drop at 2 gives 30 + 30 + 10 = 70.
                    TotalCharge = (Mileage * Miles) + (PeriodPickupDist * PeriodPickupRate) + (PeriodDropDist * PeriodDropRate)

                    If lblTRKTrnMisc.Text = "" Then
                        MisC = 0
                    Else
                        MisC = lblTRKTrnMisc.Text
                    End If
                    If lblTRKTrnpaymentBase.Text = "" Then
                        PeriodTotal = 0
                    Else
                        PeriodTotal = lblTRKTrnpaymentBase.Text
                    End If

                    If lblTRKTrnTowStart.Text = "" Then
                        StartTow = #1/1/1901#
                    Else
                        StartTow = lblTRKTrnTowStart.Text
                    End If
                    If lblTRKTrnTowEnd.Text = "" Then
                        EndTow = #1/1/1901#
                    Else
                        EndTow = lblTRKTrnTowEnd.Text
                    End If
                    ' Transport rows are never worked out with the flat-rate case.
                    Hours = HoursWorked(StartTow, EndTow, False)
                End If

                'Write new record
                If lblTRKTrnTruckNumber.Text <> "" Then
                    DS_ROI_Truck1.tbl_ROI_TRUCK.Addtbl_ROI_TRUCKRow(AgencyHourly * Hours,
                                                                    0,
                                                                    Invoice,
                                                                    TotalCharge,
                                                                    MisC,
                                                                    PeriodTotal,
                                                                    #1/1/1901#,
                                                                    Hours,
                                                                    Truck)
                End If

                'Change position
                Counter += 1
                BindingContext(DS_ROI_Truck_Transport1, "qry_TRANSPORT_INFO").Position = Counter

                SplashProgress += 1
            Loop
            'End of loop ********************************************************************************************************************************


            'Merge Data
            AppendSB("Merge Data...")
            ' The maintenance pass clears DS_ROI_Truck1 and refills it from tbl_ROI_TRUCK, so the
            ' invoice rows built above have to be handed to UpdateDataSet here, before that
            ' reload.
            UpdateDataSet()


            'Merge Expenditures
            Select Case SQL_DatabaseType
                Case Is = "MDE"
                    'only works on jet
                    OleDbSelectCommand4.CommandText =
                    "SELECT MAINTENANCE_COST, MAINTENANCE_EXPENSE_DATE, MAINTENANCE_EXPENSE_DESCRIPTION, MAINTENANCE_FUEL, MAINTENANCE_ID, MAINTENANCE_ODOMETER, MAINTENANCE_TRUCK_NUMBER FROM tbl_TRUCK_MAINTENANCE " &
                    "WHERE (FORMAT(YEAR(MAINTENANCE_EXPENSE_DATE), '000#') & FORMAT(MONTH(MAINTENANCE_EXPENSE_DATE), '0#') & FORMAT(DAY(MAINTENANCE_EXPENSE_DATE), '0#')) BETWEEN '" & StartYear & StartMonth & StartDay &
                    "' AND '" & EndYear & EndMonth & EndDay & "'"
                ' Maintenance costs are filtered on MAINTENANCE_EXPENSE_DATE with the same
                ' inclusive yyyymmdd range as the invoices.
                Case Is = "SQL"
                    'Recreate SQL
                    OleDbSelectCommand4.CommandText =
                    "SELECT MAINTENANCE_COST, MAINTENANCE_EXPENSE_DATE, MAINTENANCE_EXPENSE_DESCRIPTION, MAINTENANCE_FUEL, MAINTENANCE_ID, MAINTENANCE_ODOMETER, MAINTENANCE_TRUCK_NUMBER FROM tbl_TRUCK_MAINTENANCE " &
                    "WHERE (CONVERT(VARCHAR, MAINTENANCE_EXPENSE_DATE, 112)) BETWEEN '" & StartYear & StartMonth & StartDay &
                    "' AND '" & EndYear & EndMonth & EndDay & "'"
                Case Else
                    'Recreate SQL
                    OleDbSelectCommand4.CommandText =
                    "SELECT MAINTENANCE_COST, MAINTENANCE_EXPENSE_DATE, MAINTENANCE_EXPENSE_DESCRIPTION, MAINTENANCE_FUEL, MAINTENANCE_ID, MAINTENANCE_ODOMETER, MAINTENANCE_TRUCK_NUMBER FROM tbl_TRUCK_MAINTENANCE " &
                    "WHERE (FORMAT(YEAR(MAINTENANCE_EXPENSE_DATE), '000#') & FORMAT(MONTH(MAINTENANCE_EXPENSE_DATE), '0#') & FORMAT(DAY(MAINTENANCE_EXPENSE_DATE), '0#')) BETWEEN '" & StartYear & StartMonth & StartDay &
                    "' AND '" & EndYear & EndMonth & EndDay & "'"
            End Select

            Try
                OleDbConnection1.Open()
                OleDbDataAdapter4.Fill(DS_Maintenance1)
            Catch ex As Exception
                AppendSB(Me.Name.ToString & ": VEH View (5)")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()
                ProcessingPause = True
                SplashPause = True ' Doing this to block splash from not displaying due to call to processing loop when displaying dialogue box
                MsgBox("An error has been detected: " & vbCrLf + vbCrLf + ex.Message + vbCrLf + ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
                SplashPause = False ' Doing this to block splash from not displaying due to call to processing loop when displaying dialogue box
                ProcessingPause = False
            Finally
                OleDbConnection1.Close()
            End Try


            'Set RecordPosition
            Count = 0
            Counter = 0
            ' Each maintenance row is read through lblEXPTruckNumber and lblEXPCost. A row with no
            ' truck number is charged to the truck name "Unknown" rather than skipped.
            BindingContext(DS_Maintenance1, "tbl_TRUCK_MAINTENANCE").Position = Counter

            'Count records
            Count = BindingContext.Item(DS_Maintenance1, "tbl_TRUCK_MAINTENANCE").Count
            AppendSB("Parse Maintenance Data...")

            SplashProgressMax = Count + 2
            SplashProgress = 1

            'Step through each row
            Do While Counter < Count

                'Null Truck Number Check
                If lblEXPTruckNumber.Text = "" Then
                    Truck = "Unknown"
                Else
                    Truck = lblEXPTruckNumber.Text
                End If


                If lblEXPCost.Text = "" Then
                    Expenditures = 0
                Else
                    Expenditures = lblEXPCost.Text
                End If

                'Load data into Dataset
                DS_ROI_Truck1.Clear()
                ' For each expense, that truck's own tbl_ROI_TRUCK rows are reloaded with a
                ' positional ? parameter. The same command is reused on every pass, so clearing
                ' Parameters first keeps exactly one value bound.
                DA_tbl_ROI_TRUCK.SelectCommand.CommandText =
                "SELECT BASE_RATE, INVOICE_NUMBER, MILEAGE_RATE, MISC_CHARGE, PAYMENT_BASE, TOW_TIME, TRUCK_NUMBER, ROW_ID, EXPENDITURES, TOW_DATE " &
                "FROM tbl_ROI_TRUCK WHERE TRUCK_NUMBER = ?"
                DA_tbl_ROI_TRUCK.SelectCommand.Parameters.Clear()
                DA_tbl_ROI_TRUCK.SelectCommand.Parameters.AddWithValue("TRUCK_NUMBER", Truck)

                Try
                    OleDbConnection1.Open()
                    DA_tbl_ROI_TRUCK.Fill(DS_ROI_Truck1)
                Catch ex As Exception
                    AppendSB(Me.Name.ToString & ": VEH View (6)")
                    AppendSB("Message: " & ex.Message)
                    AppendSB("Stack: " & ex.StackTrace)
                    LogGSB()
                    ProcessingPause = True
                    SplashPause = True ' Doing this to block splash from not displaying due to call to processing loop when displaying dialogue box
                    MsgBox("An error has been detected: " & vbCrLf + vbCrLf + ex.Message + vbCrLf + ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
                    SplashPause = False ' Doing this to block splash from not displaying due to call to processing loop when displaying dialogue box
                    ProcessingPause = False
                Finally
                    OleDbConnection1.Close()
                End Try
                ' A truck with no tows in the period gets a row of its own, so its expense is
                ' still reported.
                If DS_ROI_Truck1.tbl_ROI_TRUCK.Count = 0 Then DS_ROI_Truck1.tbl_ROI_TRUCK.Addtbl_ROI_TRUCKRow(0, 0, Nothing, 0, 0, 0, #1/1/1901#, 0, Truck)

                ' lblROIExpenditures shows the expenditures of the current tbl_ROI_TRUCK row. Its
                ' value is read, the expense is added, and the sum is written back, so costs build
                ' up on that row: 120 already recorded plus an 80 expense becomes 200. PeriodTotal
                ' is reused here only as a holder for the old value.
                If lblROIExpenditures.Text = "" Then
                    PeriodTotal = 0
                Else
                    PeriodTotal = CDbl(lblROIExpenditures.Text)
                End If

                ' The sum goes back through the label's binding and is saved by UpdateDataSet
                ' before the next expense. The next expense for the same truck reloads that
                ' truck's rows and has to see this total.
                lblROIExpenditures.Text = PeriodTotal + Expenditures
                ' The row takes the label's text only when written (Mono's EndCurrentEdit does not read a label).
                lblROIExpenditures.DataBindings("Text").WriteValue()

                'Update Changes
                UpdateDataSet()

                'Change position
                Counter += 1
                BindingContext(DS_Maintenance1, "tbl_TRUCK_MAINTENANCE").Position = Counter

                ' Progress advances once for each expense row.
                SplashProgress += 1
            Loop


            'Merge Maintenance Data - Truck ROI Categorical
            DS_ROI_Truck1.Clear()
            ' The grouped query has no ? placeholder, so the truck parameter left over from the
            ' loop is removed. The aliases reuse the column names so the typed table takes the
            ' sums, and INVOICE_NUMBER now holds each truck's invoice count.
            DA_tbl_ROI_TRUCK.SelectCommand.Parameters.Clear()
            DA_tbl_ROI_TRUCK.SelectCommand.CommandText =
            "SELECT SUM(BASE_RATE) AS BASE_RATE, SUM(EXPENDITURES) AS EXPENDITURES, COUNT(INVOICE_NUMBER) AS INVOICE_NUMBER, SUM(MILEAGE_RATE) AS MILEAGE_RATE, " &
            "SUM(MISC_CHARGE) AS MISC_CHARGE, SUM(PAYMENT_BASE) AS PAYMENT_BASE, SUM(TOW_TIME) AS TOW_TIME, TRUCK_NUMBER " &
            "FROM tbl_ROI_TRUCK GROUP BY TRUCK_NUMBER"

            Try
                OleDbConnection1.Open()
                ' After this Fill, DS_ROI_Truck1 holds one summed row per truck number.
                DA_tbl_ROI_TRUCK.Fill(DS_ROI_Truck1)
            Catch ex As Exception
                AppendSB(Me.Name.ToString & ": VEH View (7)")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()
                ProcessingPause = True
                SplashPause = True ' Doing this to block splash from not displaying due to call to processing loop when displaying dialogue box
                MsgBox("An error has been detected: " & vbCrLf + vbCrLf + ex.Message + vbCrLf + ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
                SplashPause = False ' Doing this to block splash from not displaying due to call to processing loop when displaying dialogue box
                ProcessingPause = False
            Finally
                OleDbConnection1.Close()
            End Try


            'Set RecordPosition
            Count = 0
            Counter = 0
            BindingContext(DS_ROI_Truck1, "tbl_ROI_TRUCK").Position = Counter

            'Count records
            Count = BindingContext.Item(DS_ROI_Truck1, "tbl_ROI_TRUCK").Count
            AppendSB("Display Results...")

            SplashProgressMax = Count + 2
            SplashProgress = 1

            Dim CallCount As Integer ' Total calls for the current period

            ' The items are cleared so that each pass adds item number Counter, which the
            ' Items(Counter) calls below rely on.
            VEHlvwROI.Items.Clear()

            'Step through each row
            Do While Counter < Count

                'Get values
                Truck = DS_ROI_Truck1.tbl_ROI_TRUCK(Counter).TRUCK_NUMBER
                ' INVOICE_NUMBER is the grouped count here, not an invoice number.
                CallCount = DS_ROI_Truck1.tbl_ROI_TRUCK(Counter).INVOICE_NUMBER
                Hours = DS_ROI_Truck1.tbl_ROI_TRUCK(Counter).TOW_TIME

                AgencyHourly = DS_ROI_Truck1.tbl_ROI_TRUCK(Counter).BASE_RATE
                TotalCharge = DS_ROI_Truck1.tbl_ROI_TRUCK(Counter).MILEAGE_RATE
                MisC = DS_ROI_Truck1.tbl_ROI_TRUCK(Counter).MISC_CHARGE

                'Calculations
                Dim Revenue As Single = AgencyHourly + TotalCharge + MisC
                ' Revenue is hourly earnings plus distance charges plus miscellaneous charges, and
                ' every average divides by the invoice count. With totals of 500, 120 and 30 over
                ' 5 calls, revenue is 650 and the average payment is 130. Against 200 of
                ' expenditures, net profit is 450, average profit is 90 and expenditures per call
                ' are 40. These Single divisions give infinity or NaN on a count of 0 rather than
                ' raising.
                Expenditures = DS_ROI_Truck1.tbl_ROI_TRUCK(Counter).EXPENDITURES
                Dim AvgCharge As Single = Expenditures / CallCount
                Dim AvgTime As Single = Hours / CallCount
                Dim AvgPayment As Single = Revenue / CallCount
                Dim NetProfit As Single = Revenue - Expenditures
                Dim AvgProfit As Single = NetProfit / CallCount
                PeriodTotal = DS_ROI_Truck1.tbl_ROI_TRUCK(Counter).PAYMENT_BASE

                'Fill Listview
                Me.VEHlvwROI.Items.Add(Truck)
                With VEHlvwROI
                    ' The sub-items are added in this order: calls, total hours, hours per call,
                    ' revenue, revenue per call, expenditures, expenditures per call, net profit,
                    ' profit per call.
                    .Items(Counter).SubItems.Add(CallCount)
                    .Items(Counter).SubItems.Add(FormatNumber(Hours, 2, True, True) & " Hours")
                    .Items(Counter).SubItems.Add(FormatNumber(AvgTime, 2, True, True) & " Hours")
                    .Items(Counter).SubItems.Add(FormatCurrency(Revenue))
                    .Items(Counter).SubItems.Add(FormatCurrency(AvgPayment))
                    .Items(Counter).SubItems.Add(FormatCurrency(Expenditures))
                    .Items(Counter).SubItems.Add(FormatCurrency(AvgCharge))
                    .Items(Counter).SubItems.Add(FormatCurrency(NetProfit))
                    .Items(Counter).SubItems.Add(FormatCurrency(AvgProfit))
                End With

                Counter += 1
                BindingContext(DS_ROI_Truck1, "tbl_ROI_TRUCK").Position = Counter

                ' Progress advances once for each truck shown.
                SplashProgress += 1
            Loop


            'Clear DataSet  
            AppendSB("Initialize Cleanup...")
            ' The ListView keeps the results after this cleanup, because its items are plain text
            ' copied from the rows.
            CleanDB()
            AppendSB("Finalize Cleanup...")
            UpdateDataSet()

        Catch ex As Exception
            ' This Catch is reached by anything the per-Fill handlers do not catch, such as label
            ' text that will not convert. The stages after the failure are skipped, but the status
            ' and counter code after End Try still runs.
            AppendSB(Me.Name.ToString & ": VEH View (9)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True ' Doing this to block splash from not displaying due to call to processing loop when displaying dialogue box
            MsgBox("An error has been detected: " & vbCrLf + vbCrLf + ex.Message + vbCrLf + ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False ' Doing this to block splash from not displaying due to call to processing loop when displaying dialogue box
            ProcessingPause = False
        End Try

        ' This runs whether or not an error occurred, so the status log is written and
        ' XProcessCount is decremented on every call.
        AppendSB("Report Complete!")
        LogGSB()
        ' == PROCESSANDWAIT ==
        XProcessCount -= 1
        ' Only the exit of the last nested run clears WorkingBit and drops the splash reference.
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            Splash = Nothing
            GC.Collect()
        End If
    End Sub
End Class
