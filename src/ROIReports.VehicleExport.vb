' Builds a per-truck return-on-investment CSV for the date range in the VEH date pickers, as one
' click handler on the ROIReports form. Impound and transport jobs ending in the range become rows
' of tbl_ROI_TRUCK with hourly and mileage charges, and those rows are saved. Each maintenance
' expense in the range is then added to the EXPENDITURES of a saved row for its truck. A grouped
' query totals each truck, and the totals, per-tow averages and profit or loss are written to
' ExportROIVEH.csv and opened. Each loop reads its row through labels after moving the
' BindingContext Position, and the shared form fields XProcessCount, WorkingBit, the splash
' progress values and the pause flags tie the run to the progress display.
Imports System.IO
Imports System.Text
Imports System.Math
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.IO.FileStream
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Text.RegularExpressions

Partial Public Class ROIReports
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs the whole export in fixed stages, each depending on the previous one: load and parse
    ''' impound jobs, then transport jobs, save, apply maintenance costs, aggregate, and write the
    ''' CSV. Every database step has its own Try, so a failed fill is reported and the run continues
    ''' with whatever was loaded. A conversion error elsewhere jumps to the outer Catch and skips
    ''' the rest of the export.
    ''' </summary>
    Private Sub VEHbtnExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VEHbtnExport.Click
        ' Raised for the whole run and lowered at the end only when no other run is still counted
        ' in XProcessCount.
        WorkingBit = True
        ' XProcessCount counts nested runs, so only the outermost run starts the progress display
        ' and only the last one to finish tears it down.
        XProcessCount = XProcessCount + 1
        Dim myXProcessing As New ClassXProcessing(10)
        ' The first run (count 1) resets the splash range to 1 of 100 and starts the progress
        ' object; a nested run, seen as a count of 2 or more, reuses the display that is already
        ' running.
        If XProcessCount <= 1 Then
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            myXProcessing.Start()
        End If
        AppendSB("Export Vehicle ROI Report...")
        Try
            Dim myBaseRate As Single
            Dim myMisc As Single
            Dim myPaymentBase As Single
            Dim myImpoundStart As Date
            Dim myImpoundEnd As Date
            Dim myTransportStart As Date
            Dim myTransportEnd As Date
            Dim myTowHours As Single
            Dim myImpoundPickupDist As Single
            Dim myImpoundPickupRate As Single
            Dim myImpoundDropDist As Single
            Dim myImpoundDropRate As Single
            Dim myTransportTowMileageRate As Single
            Dim myTransportTowMiles As Single
            Dim myTransportPickupDist As Single
            Dim myTransportDropDist As Single
            Dim myTransportPickupRate As Single
            Dim myTransportDropRate As Single
            Dim myCount As Integer
            Dim myTotal As Integer
            Dim myRunDate As String
            Dim myInvoiceNum As String
            Dim myIsHourlyAgency As Boolean

            ' Clears leftover working data from earlier runs before anything new is loaded, so the
            ' results hold only this date range.
            AppendSB("Initialize Cleanup...")
            CleanDB()
            DS_ROI_Truck1.Clear()
            DS_ROI_Truck_Impound1.Clear()
            DS_ROI_Truck_Transport1.Clear()

            ' The range bounds are built as yyyymmdd strings, so the SQL can compare dates as text
            ' with BETWEEN.
            Dim myDay As String = CStr(DatePart(DateInterval.Day, VEHdtpStart.Value, , ))
            Dim myMonth As String = CStr(DatePart(DateInterval.Month, VEHdtpStart.Value, , ))
            Dim myYear As String = CStr(DatePart(DateInterval.Year, VEHdtpStart.Value, , ))
            Dim myDayEnd As String = CStr(DatePart(DateInterval.Day, VEHdtpEnd.Value, , ))
            Dim myMonthEnd As String = CStr(DatePart(DateInterval.Month, VEHdtpEnd.Value, , ))
            Dim myYearEnd As String = CStr(DatePart(DateInterval.Year, VEHdtpEnd.Value, , ))
            ' Zero-padding keeps the text comparison correct: 5 March 2024 becomes "20240305".
            ' Without the padding it would be "202435", which sorts wrongly against eight-digit
            ' dates.
            If CDbl(myDay) < 10 Then myDay = "0" & myDay
            If CDbl(myMonth) < 10 Then myMonth = "0" & myMonth
            If CDbl(myDayEnd) < 10 Then myDayEnd = "0" & myDayEnd
            If CDbl(myMonthEnd) < 10 Then myMonthEnd = "0" & myMonthEnd

            ' "MDE" and any unknown type use the Access FORMAT expression, while "SQL" uses
            ' CONVERT style 112; both yield yyyymmdd text. BETWEEN includes both ends, so jobs
            ' ending on the start or end day are counted.
            Select Case SQL_DatabaseType
                Case Is = "MDE"
                    DA_ROI_Truck_Impound.SelectCommand.CommandText = "SELECT TRUCK_NUMBER, INVOICE_NUMBER, AGENCY_HOURLY_RATE, TOTAL_CHARGE, PAYMENT_BASE_AMOUNT, IMPOUND_START, IMPOUND_END, PICKUP_DISTANCE, DROP_DISTANCE, PICKUP_RATE, DROP_RATE, AGENCY_NAME, AGENCY_FLAT FROM qry_IMPOUND_INFO WHERE (FORMAT(YEAR(IMPOUND_END), '000#') & FORMAT(MONTH(IMPOUND_END), '0#') & FORMAT(DAY(IMPOUND_END), '0#')) BETWEEN '" & myYear & myMonth & myDay & "' AND '" & myYearEnd & myMonthEnd & myDayEnd & "'"
                Case Is = "SQL"
                    DA_ROI_Truck_Impound.SelectCommand.CommandText = "SELECT TRUCK_NUMBER, INVOICE_NUMBER, AGENCY_HOURLY_RATE, TOTAL_CHARGE, PAYMENT_BASE_AMOUNT, IMPOUND_START, IMPOUND_END, PICKUP_DISTANCE, DROP_DISTANCE, PICKUP_RATE, DROP_RATE, AGENCY_NAME, AGENCY_FLAT FROM qry_IMPOUND_INFO WHERE (CONVERT(VARCHAR, IMPOUND_END, 112)) BETWEEN '" & myYear & myMonth & myDay & "' AND '" & myYearEnd & myMonthEnd & myDayEnd & "'"
                Case Else
                    DA_ROI_Truck_Impound.SelectCommand.CommandText = "SELECT TRUCK_NUMBER, INVOICE_NUMBER, AGENCY_HOURLY_RATE, TOTAL_CHARGE, PAYMENT_BASE_AMOUNT, IMPOUND_START, IMPOUND_END, PICKUP_DISTANCE, DROP_DISTANCE, PICKUP_RATE, DROP_RATE, AGENCY_NAME, AGENCY_FLAT FROM qry_IMPOUND_INFO WHERE (FORMAT(YEAR(IMPOUND_END), '000#') & FORMAT(MONTH(IMPOUND_END), '0#') & FORMAT(DAY(IMPOUND_END), '0#')) BETWEEN '" & myYear & myMonth & myDay & "' AND '" & myYearEnd & myMonthEnd & myDayEnd & "'"
            End Select

            AppendSB("Load Preliminary Data...")
            Try
                ' The connection is opened explicitly and closed in Finally, so it is released
                ' whether or not the fill succeeds.
                OleDbConnection1.Open()
                DA_ROI_Truck_Impound.Fill(DS_ROI_Truck_Impound1)
            Catch ex As Exception
                AppendSB(Name.ToString & ": VEH Export (1)")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()
                ' ProcessingPause and SplashPause stay true while the modal error box is open and
                ' are cleared once it is dismissed.
                ProcessingPause = True
                SplashPause = True
                MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
                SplashPause = False
                ProcessingPause = False
            Finally
                OleDbConnection1.Close()
            End Try

            myRunDate = ""
            myCount = 0
            ' Moving Position to the first record makes the bound lblTRK labels show that row. The
            ' loop reads every value from those labels rather than from the typed row.
            BindingContext.Item(DS_ROI_Truck_Impound1, "qry_IMPOUND_INFO").Position = myCount
            myTotal = BindingContext.Item(DS_ROI_Truck_Impound1, "qry_IMPOUND_INFO").Count
            AppendSB("Parse Impound Data...")
            ' The progress range is sized to the number of loaded impound rows plus two.
            SplashProgressMax = myTotal + 2
            SplashProgress = 1
            ' Processes one impound record per pass. Position is advanced at the bottom of the
            ' loop so that the labels change with myCount.
            While myCount < myTotal
                ' Looks the agency up by name in the agency table; the name goes through
                ' SQLStringPrepSQL before it is placed in the filter expression. Column 5 of the
                ' first match gives the hourly flag, and an agency that is not found counts as not
                ' hourly.
                If DS_tbl_AGENCY1.tbl_AGENCY.Select("AGENCY_NAME = '" & SQLStringPrepSQL(DS_ROI_Truck_Impound1.qry_IMPOUND_INFO(myCount).AGENCY_NAME) & "'").Length > 0 Then
                    myIsHourlyAgency = DS_tbl_AGENCY1.tbl_AGENCY.Select("AGENCY_NAME = '" & SQLStringPrepSQL(DS_ROI_Truck_Impound1.qry_IMPOUND_INFO(myCount).AGENCY_NAME) & "'")(0).Item(5)
                Else
                    myIsHourlyAgency = False
                End If
                ' A record with a blank truck number is reported by invoice and adds no ROI row.
                ' The loop still moves on, so the report continues without that job.
                If lblTRKTruckNumber.Text = "" Then
                    If lblTRKInvoice.Text = "" Then
                        myInvoiceNum = "Unknown"
                    Else
                        myInvoiceNum = Me.lblTRKInvoice.Text
                    End If
                    ProcessingPause = True
                    MsgBox("This report has detected an invoice with no truck number assigned. Please correct this and re-run the report. Invoice Number is " & myInvoiceNum, , "Null Truck Number Detected")
                    ProcessingPause = False
                Else
                    ' myRunDate holds the truck number here, not a date. It becomes the
                    ' TRUCK_NUMBER used for grouping later.
                    myRunDate = Me.lblTRKTruckNumber.Text
                    If lblTRKInvoice.Text = "" Then
                        myInvoiceNum = "Unknown"
                    Else
                        myInvoiceNum = Me.lblTRKInvoice.Text
                    End If
                    ' Blank label text defaults to 0 for amounts and to 1/1/1901 for dates. Any
                    ' other text is converted implicitly, so non-numeric or non-date text throws
                    ' and ends the export in the outer Catch.
                    If Me.lblTRKAgencyHourly.Text = "" Then
                        myBaseRate = 0
                    Else
                        myBaseRate = Me.lblTRKAgencyHourly.Text
                    End If
                    If Me.lblTRKTotalCharge.Text = "" Then
                        myMisc = 0
                    Else
                        myMisc = Me.lblTRKTotalCharge.Text
                    End If
                    If Me.lblTRKPaymentBase.Text = "" Then
                        myPaymentBase = 0
                    Else
                        myPaymentBase = Me.lblTRKPaymentBase.Text
                    End If
                    If Me.lblTRKImpoundStart.Text = "" Then
                        myImpoundStart = #1/1/1901#
                    Else
                        myImpoundStart = Me.lblTRKImpoundStart.Text
                    End If
                    If Me.lblTRKImpoundEnd.Text = "" Then
                        myImpoundEnd = #1/1/1901#
                    Else
                        myImpoundEnd = Me.lblTRKImpoundEnd.Text
                    End If
                    ' Inside this branch the flag from lblTRKAgencyFlat replaces the value set
                    ' from the agency lookup above, and that is the flag HoursWorked receives.
                    If Me.lblTRKAgencyFlat.Text = "" Then
                        myIsHourlyAgency = False
                    Else
                        myIsHourlyAgency = Me.lblTRKAgencyFlat.Text
                    End If
                    ' The tow hours come from HoursWorked on the impound start and end. They are
                    ' stored as TOW_TIME and also multiply the hourly rate into the base charge.
                    myTowHours = HoursWorked(myImpoundStart, myImpoundEnd, myIsHourlyAgency)
                    If Me.lblTRKIMPPickupDist.Text = "" Then
                        myImpoundPickupDist = 0
                    Else
                        myImpoundPickupDist = Me.lblTRKIMPPickupDist.Text
                    End If
                    If Me.lblTRKIMPDropDist.Text = "" Then
                        myImpoundDropDist = 0
                    Else
                        myImpoundDropDist = Me.lblTRKIMPDropDist.Text
                    End If
                    If Me.lblTRKIMPPickupRate.Text = "" Then
                        myImpoundPickupRate = 0
                    Else
                        myImpoundPickupRate = Me.lblTRKIMPPickupRate.Text
                    End If
                    If Me.lblTRKIMPDropRate.Text = "" Then
                        myImpoundDropRate = 0
                    Else
                        myImpoundDropRate = Me.lblTRKIMPDropRate.Text
                    End If
                    ' Base charge is rate times hours: 50 × 2.5 = 125. The mileage charge adds
                    ' pickup and drop legs: 10 mi × 2 + 5 mi × 3 = 35. The row gets a placeholder
                    ' date of 1/1/1901 and the truck number as its grouping key.
                    DS_ROI_Truck1.tbl_ROI_TRUCK.Addtbl_ROI_TRUCKRow(myBaseRate * myTowHours, 0, myInvoiceNum, (myImpoundPickupDist * myImpoundPickupRate) + (myImpoundDropDist * myImpoundDropRate), myMisc, myPaymentBase, #1/1/1901#, myTowHours, myRunDate)
                End If
                ' The count and the bound Position are advanced together, so the labels read on
                ' the next pass belong to the next record.
                myCount = myCount + 1
                BindingContext.Item(DS_ROI_Truck_Impound1, "qry_IMPOUND_INFO").Position = myCount
            End While

            ' The transport query filters on TOW_END with the same yyyymmdd range and
            ' database-type switch as the impound query.
            Select Case SQL_DatabaseType
                Case Is = "MDE"
                    OleDbSelectCommand3.CommandText = "SELECT TRUCK_NUMBER, INVOICE_NUMBER, BASE_RATE, EXTRA_MILES_RATE, EXTRA_MILES, TOTAL_CHARGE, PAYMENT_BASE_AMOUNT, TOW_START, TOW_END, PICKUP_DISTANCE, DROP_DISTANCE, PICKUP_RATE, DROP_RATE FROM qry_TRANSPORT_INFO WHERE (FORMAT(YEAR(TOW_END), '000#') & FORMAT(MONTH(TOW_END), '0#') & FORMAT(DAY(TOW_END), '0#')) BETWEEN '" & myYear & myMonth & myDay & "' AND '" & myYearEnd & myMonthEnd & myDayEnd & "'"
                Case Is = "SQL"
                    OleDbSelectCommand3.CommandText = "SELECT TRUCK_NUMBER, INVOICE_NUMBER, BASE_RATE, EXTRA_MILES_RATE, EXTRA_MILES, TOTAL_CHARGE, PAYMENT_BASE_AMOUNT, TOW_START, TOW_END, PICKUP_DISTANCE, DROP_DISTANCE, PICKUP_RATE, DROP_RATE FROM qry_TRANSPORT_INFO WHERE (CONVERT(VARCHAR, TOW_END, 112)) BETWEEN '" & myYear & myMonth & myDay & "' AND '" & myYearEnd & myMonthEnd & myDayEnd & "'"
                Case Else
                    OleDbSelectCommand3.CommandText = "SELECT TRUCK_NUMBER, INVOICE_NUMBER, BASE_RATE, EXTRA_MILES_RATE, EXTRA_MILES, TOTAL_CHARGE, PAYMENT_BASE_AMOUNT, TOW_START, TOW_END, PICKUP_DISTANCE, DROP_DISTANCE, PICKUP_RATE, DROP_RATE FROM qry_TRANSPORT_INFO WHERE (FORMAT(YEAR(TOW_END), '000#') & FORMAT(MONTH(TOW_END), '0#') & FORMAT(DAY(TOW_END), '0#')) BETWEEN '" & myYear & myMonth & myDay & "' AND '" & myYearEnd & myMonthEnd & myDayEnd & "'"
            End Select

            Try
                OleDbConnection1.Open()
                OleDbDataAdapter3.Fill(DS_ROI_Truck_Transport1)
            Catch ex As Exception
                AppendSB(Name.ToString & ": VEH Export (3)")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()
                ProcessingPause = True
                SplashPause = True
                MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
                SplashPause = False
                ProcessingPause = False
            Finally
                OleDbConnection1.Close()
            End Try

            ' Same label-driven walk as the impound loop, but over the transport list, and the
            ' splash progress now advances once per record.
            myTotal = 0
            myCount = 0
            BindingContext.Item(DS_ROI_Truck_Transport1, "qry_TRANSPORT_INFO").Position = myCount
            myTotal = BindingContext.Item(DS_ROI_Truck_Transport1, "qry_TRANSPORT_INFO").Count
            AppendSB("Parse Transport Data...")
            SplashProgressMax = myTotal + 2
            SplashProgress = 1
            While myCount < myTotal
                If lblTRKTrnTruckNumber.Text = "" Then
                    If lblTRKTrnInvoice.Text = "" Then
                        myInvoiceNum = "Unknown"
                    Else
                        myInvoiceNum = Me.lblTRKTrnInvoice.Text
                    End If
                    ' Unlike the impound case, this message is shown without raising
                    ' ProcessingPause.
                    MsgBox("This report has detected an invoice with no truck number assigned. Please correct this and re-run the report. Invoice Number is " & myInvoiceNum, , "Null Truck Number Detected")
                Else
                    ' As in the impound loop, myRunDate carries the truck number that becomes the
                    ' row's grouping key.
                    myRunDate = Me.lblTRKTrnTruckNumber.Text
                    If lblTRKTrnInvoice.Text = "" Then
                        myInvoiceNum = "Unknown"
                    Else
                        myInvoiceNum = Me.lblTRKTrnInvoice.Text
                    End If
                    If Me.lblTRKTrnBaseRate.Text = "" Then
                        myBaseRate = 0
                    Else
                        myBaseRate = Me.lblTRKTrnBaseRate.Text
                    End If
                    If Me.lblTRKTrnMilesRate.Text = "" Then
                        myTransportTowMileageRate = 0
                    Else
                        myTransportTowMileageRate = Me.lblTRKTrnMilesRate.Text
                    End If
                    If Me.lblTRKTrnExtraMiles.Text = "" Then
                        myTransportTowMiles = 0
                    Else
                        myTransportTowMiles = Me.lblTRKTrnExtraMiles.Text
                    End If
                    If Me.lblTRKTRNPickupDist.Text = "" Then
                        myTransportPickupDist = 0
                    Else
                        myTransportPickupDist = Me.lblTRKTRNPickupDist.Text
                    End If
                    If Me.lblTRKTRNDropDist.Text = "" Then
                        myTransportDropDist = 0
                    Else
                        myTransportDropDist = Me.lblTRKTRNDropDist.Text
                    End If
                    If Me.lblTRKTRNPickupRate.Text = "" Then
                        myTransportPickupRate = 0
                    Else
                        myTransportPickupRate = Me.lblTRKTRNPickupRate.Text
                    End If
                    If Me.lblTRKTRNDropRate.Text = "" Then
                        myTransportDropRate = 0
                    Else
                        myTransportDropRate = Me.lblTRKTRNDropRate.Text
                    End If
                    ' myTransportTowMileageRate is reused as an accumulator: first extra miles
                    ' times the per-mile rate, then the pickup and drop legs are added.
                    myTransportTowMileageRate = myTransportTowMiles * myTransportTowMileageRate
                    ' Example: 20 extra miles at 1.5 gives 30, plus 10 × 2 for pickup and 5 × 3
                    ' for drop, for a mileage charge of 65.
                    myTransportTowMileageRate = myTransportTowMileageRate + (myTransportPickupDist * myTransportPickupRate) + (myTransportDropDist * myTransportDropRate)
                    If Me.lblTRKTrnMisc.Text = "" Then
                        myMisc = 0
                    Else
                        myMisc = Me.lblTRKTrnMisc.Text
                    End If
                    If Me.lblTRKTrnpaymentBase.Text = "" Then
                        myPaymentBase = 0
                    Else
                        myPaymentBase = Me.lblTRKTrnpaymentBase.Text
                    End If
                    If Me.lblTRKTrnTowStart.Text = "" Then
                        myTransportStart = #1/1/1901#
                    Else
                        myTransportStart = Me.lblTRKTrnTowStart.Text
                    End If
                    If Me.lblTRKTrnTowEnd.Text = "" Then
                        myTransportEnd = #1/1/1901#
                    Else
                        myTransportEnd = Me.lblTRKTrnTowEnd.Text
                    End If
                    ' Transport hours are always computed with False as the third argument of
                    ' HoursWorked, regardless of agency.
                    myTowHours = HoursWorked(myTransportStart, myTransportEnd, False)
                    ' Adds the transport job to the same tbl_ROI_TRUCK table as the impound jobs,
                    ' so both kinds of job are later totalled together per truck.
                    DS_ROI_Truck1.tbl_ROI_TRUCK.Addtbl_ROI_TRUCKRow(myBaseRate * myTowHours, 0, myInvoiceNum, myTransportTowMileageRate, myMisc, myPaymentBase, #1/1/1901#, myTowHours, myRunDate)
                End If
                myCount = myCount + 1
                BindingContext.Item(DS_ROI_Truck_Transport1, "qry_TRANSPORT_INFO").Position = myCount
                SplashProgress = SplashProgress + 1
            End While

            AppendSB("Merge Data...")
            ' Placed here because the maintenance and totals steps below re-query tbl_ROI_TRUCK
            ' from the database, so the rows built in memory need to be stored before those reads.
            UpdateDataSet()

            ' Loads the maintenance expenses whose MAINTENANCE_EXPENSE_DATE falls in the same
            ' inclusive yyyymmdd range.
            Select Case SQL_DatabaseType
                Case Is = "MDE"
                    OleDbSelectCommand4.CommandText = "SELECT MAINTENANCE_COST, MAINTENANCE_EXPENSE_DATE, MAINTENANCE_EXPENSE_DESCRIPTION, MAINTENANCE_FUEL, MAINTENANCE_ID, MAINTENANCE_ODOMETER, MAINTENANCE_TRUCK_NUMBER FROM tbl_TRUCK_MAINTENANCE WHERE (FORMAT(YEAR(MAINTENANCE_EXPENSE_DATE), '000#') & FORMAT(MONTH(MAINTENANCE_EXPENSE_DATE), '0#') & FORMAT(DAY(MAINTENANCE_EXPENSE_DATE), '0#')) BETWEEN '" & myYear & myMonth & myDay & "' AND '" & myYearEnd & myMonthEnd & myDayEnd & "'"
                Case Is = "SQL"
                    OleDbSelectCommand4.CommandText = "SELECT MAINTENANCE_COST, MAINTENANCE_EXPENSE_DATE, MAINTENANCE_EXPENSE_DESCRIPTION, MAINTENANCE_FUEL, MAINTENANCE_ID, MAINTENANCE_ODOMETER, MAINTENANCE_TRUCK_NUMBER FROM tbl_TRUCK_MAINTENANCE WHERE (CONVERT(VARCHAR, MAINTENANCE_EXPENSE_DATE, 112)) BETWEEN '" & myYear & myMonth & myDay & "' AND '" & myYearEnd & myMonthEnd & myDayEnd & "'"
                Case Else
                    OleDbSelectCommand4.CommandText = "SELECT MAINTENANCE_COST, MAINTENANCE_EXPENSE_DATE, MAINTENANCE_EXPENSE_DESCRIPTION, MAINTENANCE_FUEL, MAINTENANCE_ID, MAINTENANCE_ODOMETER, MAINTENANCE_TRUCK_NUMBER FROM tbl_TRUCK_MAINTENANCE WHERE (FORMAT(YEAR(MAINTENANCE_EXPENSE_DATE), '000#') & FORMAT(MONTH(MAINTENANCE_EXPENSE_DATE), '0#') & FORMAT(DAY(MAINTENANCE_EXPENSE_DATE), '0#')) BETWEEN '" & myYear & myMonth & myDay & "' AND '" & myYearEnd & myMonthEnd & myDayEnd & "'"
            End Select

            Try
                OleDbConnection1.Open()
                OleDbDataAdapter4.Fill(DS_Maintenance1)
            Catch ex As Exception
                AppendSB(Name.ToString & ": VEH Export (5)")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()
                ProcessingPause = True
                SplashPause = True
                MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
                SplashPause = False
                ProcessingPause = False
            Finally
                OleDbConnection1.Close()
            End Try

            ' Walks the maintenance records through the bound lblEXP labels, adding each cost to
            ' the truck's ROI data one record at a time.
            myTotal = 0
            myCount = 0
            BindingContext.Item(DS_Maintenance1, "tbl_TRUCK_MAINTENANCE").Position = myCount
            myTotal = BindingContext.Item(DS_Maintenance1, "tbl_TRUCK_MAINTENANCE").Count
            AppendSB("Parse Maintenance Data...")
            SplashProgressMax = myTotal + 2
            SplashProgress = 1
            Dim myExpTruckNum As String
            Dim myExpCost As Single
            Dim myExpExist As Single
            Dim myROIRowID As Integer
            While myCount < myTotal
                ' A blank truck number becomes "Unknown", which only matches ROI rows whose truck
                ' number is literally that text.
                If lblEXPTruckNumber.Text = "" Then
                    myExpTruckNum = "Unknown"
                Else
                    myExpTruckNum = Me.lblEXPTruckNumber.Text
                End If
                If lblEXPCost.Text = "" Then
                    myExpCost = 0
                Else
                    myExpCost = Me.lblEXPCost.Text
                End If
                'THIS IS EXPENDITURE CODE
                DS_ROI_Truck1.Clear()
                ' Reloads the working dataset with only this truck's ROI rows. Single quotes are
                ' doubled so names containing an apostrophe stay valid SQL, and the reload puts
                ' the truck's freshly saved rows under the bound expenditure label.
                DA_tbl_ROI_TRUCK.SelectCommand.CommandText = "SELECT BASE_RATE, INVOICE_NUMBER, MILEAGE_RATE, MISC_CHARGE, PAYMENT_BASE, TOW_TIME, TRUCK_NUMBER, ROW_ID, EXPENDITURES, TOW_DATE FROM tbl_ROI_TRUCK WHERE TRUCK_NUMBER = '" & myExpTruckNum.Replace("'", "''") & "'"
                Try
                    OleDbConnection1.Open()
                    DA_tbl_ROI_TRUCK.Fill(DS_ROI_Truck1)
                Catch ex As Exception
                    AppendSB(Name.ToString & ": VEH Export (6)")
                    AppendSB("Message: " & ex.Message)
                    AppendSB("Stack: " & ex.StackTrace)
                    LogGSB()
                    ProcessingPause = True
                    SplashPause = True
                    MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
                    SplashPause = False
                    ProcessingPause = False
                Finally
                    OleDbConnection1.Close()
                End Try
                ' Reads the current row's expenditures through the bound label, with blank treated
                ' as 0.
                If lblROIExpenditures.Text = "" Then
                    myExpExist = 0
                Else
                    myExpExist = CDbl(lblROIExpenditures.Text)
                End If
                ' Adds this expense to the existing amount, e.g. 40 + 25 = 65. The result goes
                ' back into the label text.
                lblROIExpenditures.Text = myExpExist + myExpCost
                ' WriteValue pushes the label text into the bound data row; UpdateDataSet then
                ' stores it. This must happen before the next iteration clears and reloads the
                ' dataset.
                lblROIExpenditures.DataBindings("Text").WriteValue()
                UpdateDataSet()
                'END EXPENDITURE CODE, ON TO LATEST ROI TRUCK RECORD
                myCount = myCount + 1
                BindingContext.Item(DS_Maintenance1, "tbl_TRUCK_MAINTENANCE").Position = myCount
                SplashProgress = SplashProgress + 1
            End While

            ' Clears the per-truck working rows and refills the same dataset with one summary row
            ' per truck.
            DS_ROI_Truck1.Clear()
            ' COUNT(INVOICE_NUMBER) is aliased back to INVOICE_NUMBER, so in these rows that
            ' column holds the number of tows, not an invoice. Expenditures added to any of a
            ' truck's rows are summed here into its total.
            DA_tbl_ROI_TRUCK.SelectCommand.CommandText = "SELECT SUM(BASE_RATE) AS BASE_RATE, SUM(EXPENDITURES) AS EXPENDITURES, COUNT(INVOICE_NUMBER) AS INVOICE_NUMBER, SUM(MILEAGE_RATE) AS MILEAGE_RATE, SUM(MISC_CHARGE) AS MISC_CHARGE, SUM(PAYMENT_BASE) AS PAYMENT_BASE, SUM(TOW_TIME) AS TOW_TIME, TRUCK_NUMBER FROM tbl_ROI_TRUCK GROUP BY TRUCK_NUMBER"
            Try
                OleDbConnection1.Open()
                DA_tbl_ROI_TRUCK.Fill(DS_ROI_Truck1)
            Catch ex As Exception
                AppendSB(Name.ToString & ": VEH Export (7)")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()
                ProcessingPause = True
                SplashPause = True
                MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
                SplashPause = False
                ProcessingPause = False
            Finally
                OleDbConnection1.Close()
            End Try
            myTotal = 0
            myCount = 0
            ' Each summary row is read through the typed table by index; Position is moved only to
            ' keep the binding in step.
            BindingContext.Item(DS_ROI_Truck1, "tbl_ROI_TRUCK").Position = myCount
            myTotal = BindingContext.Item(DS_ROI_Truck1, "tbl_ROI_TRUCK").Count
            AppendSB("Export Results...")
            SplashProgressMax = myTotal + 2
            SplashProgress = 1

            Dim mySB As New StringBuilder
            ' The first CSV line states the date range. The following line is the column header
            ' and must keep the same ten-field order as the values appended below.
            mySB.Insert(0, "DATE RANGE: ")
            mySB.Append(RemoveComma(FormatDateTime(VEHdtpStart.Value, DateFormat.ShortDate).ToString))
            mySB.Append(" to ")
            mySB.Append(RemoveComma(FormatDateTime(VEHdtpEnd.Value, DateFormat.ShortDate).ToString))
            mySB.Append(vbCrLf)
            mySB.Append("TRUCK #")
            mySB.Append(",")
            mySB.Append("# TOWS")
            mySB.Append(",")
            mySB.Append("TOW TIME")
            mySB.Append(",")
            mySB.Append("TIME PER TOW")
            mySB.Append(",")
            mySB.Append("BASE + MISC")
            mySB.Append(",")
            mySB.Append("B+M PER TOW")
            mySB.Append(",")
            mySB.Append("EXPENDITURES")
            mySB.Append(",")
            mySB.Append("COSTS PER TOW")
            mySB.Append(",")
            mySB.Append("PROFIT/(LOSS)")
            mySB.Append(",")
            mySB.Append("PROFIT/(LOSS) PER TOW")
            mySB.Append(vbCrLf)
            Dim myTotalIncome As Single
            Dim myROIExpenditures As Single
            Dim myAvgExpenditures As Single
            Dim myAvgHours As Single
            Dim myAvgIncome As Single
            Dim myProfLoss As Single
            Dim myAvgProfLoss As Single
            ' Turns each truck's totals into one CSV line of ten fields.
            While myCount < myTotal
                myRunDate = DS_ROI_Truck1.tbl_ROI_TRUCK(myCount).TRUCK_NUMBER
                ' myROIRowID takes the tow count from the aliased INVOICE_NUMBER column and is the
                ' divisor for every per-tow figure.
                myROIRowID = DS_ROI_Truck1.tbl_ROI_TRUCK(myCount).INVOICE_NUMBER
                myTowHours = DS_ROI_Truck1.tbl_ROI_TRUCK(myCount).TOW_TIME
                myBaseRate = DS_ROI_Truck1.tbl_ROI_TRUCK(myCount).BASE_RATE
                myTransportTowMileageRate = DS_ROI_Truck1.tbl_ROI_TRUCK(myCount).MILEAGE_RATE
                myMisc = DS_ROI_Truck1.tbl_ROI_TRUCK(myCount).MISC_CHARGE
                ' Income is base + mileage + misc. Expenditures are the maintenance costs added
                ' earlier. PAYMENT_BASE is read but takes no part in any CSV value.
                myTotalIncome = myBaseRate + myTransportTowMileageRate + myMisc
                myROIExpenditures = DS_ROI_Truck1.tbl_ROI_TRUCK(myCount).EXPENDITURES
                ' Example: 3 tows, 7.5 hours, income 450 and expenditures 150 give 2.5 hours, 150
                ' income and 50 costs per tow. Profit is 300, or 100 per tow.
                myAvgExpenditures = myROIExpenditures / myROIRowID
                myAvgHours = myTowHours / myROIRowID
                myAvgIncome = myTotalIncome / myROIRowID
                myProfLoss = myTotalIncome - myROIExpenditures
                myAvgProfLoss = myProfLoss / myROIRowID
                myPaymentBase = DS_ROI_Truck1.tbl_ROI_TRUCK(myCount).PAYMENT_BASE
                mySB.Append(myRunDate)
                mySB.Append(",")
                mySB.Append(myROIRowID)
                mySB.Append(",")
                ' Hours are written with two decimals and a " Hours" suffix in the cell.
                mySB.Append(FormatNumber(myTowHours, 2, TriState.True, TriState.True) + " Hours")
                mySB.Append(",")
                mySB.Append(FormatNumber(myAvgHours, 2, TriState.True, TriState.True) + " Hours")
                mySB.Append(",")
                ' The commas of the currency text are removed, so an amount such as $1,250.00 is
                ' written as $1250.00 and stays in one CSV field.
                mySB.Append(FormatCurrency(myTotalIncome, -1, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault).ToString.Replace(",", ""))
                mySB.Append(",")
                mySB.Append(FormatCurrency(myAvgIncome, -1, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault).ToString.Replace(",", ""))
                mySB.Append(",")
                mySB.Append(FormatCurrency(myROIExpenditures, -1, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault).ToString.Replace(",", ""))
                mySB.Append(",")
                mySB.Append(FormatCurrency(myAvgExpenditures, -1, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault).ToString.Replace(",", ""))
                mySB.Append(",")
                mySB.Append(FormatCurrency(myProfLoss, -1, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault).ToString.Replace(",", ""))
                mySB.Append(",")
                mySB.Append(FormatCurrency(myAvgProfLoss, -1, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault).ToString.Replace(",", ""))
                mySB.Append(vbCrLf)
                myCount = myCount + 1
                BindingContext.Item(DS_ROI_Truck1, "tbl_ROI_TRUCK").Position = myCount
                SplashProgress = SplashProgress + 1
            End While
            ' The file is written only when the grouped query returned at least one truck;
            ' otherwise the user is told there was nothing to export.
            If myTotal > 0 Then
                ' The file goes to the current working directory under a fixed name, so each run
                ' overwrites the previous export before it is opened for viewing.
                Dim mySW As New StreamWriter(CurDir.ToString & "\ExportROIVEH.csv")
                mySW.Write(mySB.ToString)
                mySW.Close()
                OpenFileForViewing(CurDir.ToString & "\ExportROIVEH.csv")
            Else
                ProcessingPause = True
                MsgBox("There were no records to export, please execute your search again.", MsgBoxStyle.OkOnly, "Export to CSV")
                ProcessingPause = False
            End If

            AppendSB("Initialize Cleanup...")
            ' Cleanup is run again after the export, so the working ROI data from this run does
            ' not linger for the next report.
            CleanDB()

            AppendSB("Finalize Cleanup...")
            UpdateDataSet()
        Catch ex As Exception
            ' Any error not caught by an inner Try ends up here: it is logged with a stage tag and
            ' shown to the user, and the export stops.
            AppendSB(Name.ToString & ": VEH Export (9)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try

        ' The completion message and log are written whether the export succeeded or failed.
        AppendSB("Report Complete!")
        LogGSB()

        ' Pairs with the increment at the top. Only when the count drops to zero is the run marked
        ' finished and the progress object released, and the count is clamped so it never goes
        ' below zero.
        XProcessCount = XProcessCount - 1
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            myXProcessing = Nothing
            GC.Collect()
        End If
    End Sub

End Class
