' Builds a return-on-investment summary from impound and transport records in a chosen date range
' and shows it in a list view. The click handler fills two print datasets with date-filtered
' queries. It turns each record into a row of tbl_ROI_TRUCK holding an hourly base charge, a
' mileage charge, totals, hours and a payee chosen by report type. The database then sums those
' rows per TRUCK_NUMBER, and each group becomes one list line. Afterwards every stored
' tbl_ROI_TRUCK row is reloaded and passed to DeleteRow before a final UpdateDataSet, while
' XProcessCount and WorkingBit bracket the whole run.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Data.SqlClient

Partial Public Class ROIReports
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs the whole report on the UI thread; everything after the report-type choice sits in one
    ''' outer Try, and each data access also has its own Try that logs through AppendSB and LogGSB
    ''' and shows a message box.
    ''' </summary>
    Private Sub ADLbtnView_Click(sender As System.Object, e As System.EventArgs) Handles ADLbtnView.Click

        WorkingBit = True

        ' XProcessCount counts runs in progress; only the run that takes it to 1 resets the splash
        ' values and starts xProcess, and overlapping runs leave them alone. The object is still
        ' created on every click but only started in that case.
        XProcessCount += 1
        Dim xProcess As New ClassXProcessing(10)
        If XProcessCount > 1 Then
            'nothing...
        Else
            ' Forcing 1 also repairs a counter that had drifted to zero or below before the
            ' increment.
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            xProcess.Start()
        End If

        ' ROITitleBit gates the whole report: only the three exact combo texts run it, and any
        ' other text, including empty, just logs a message and falls through to the completion
        ' message and counter release.
        Dim ROITitleBit As Boolean = False
        Dim LoadFailed As Boolean = False
        Select Case ADLcboReportType.Text
            Case "AGENCY ROI"
                AppendSB("View Agency ROI Report...")
                ROITitleBit = True
            Case "PROPERTY ROI"
                AppendSB("View Property ROI Report...")
                ROITitleBit = True
            Case "CUSTOMER ROI"
                AppendSB("View Customer ROI Report...")
                ROITitleBit = True
            Case Else
                AppendSB("ROI report not specified.")
                ROITitleBit = False
        End Select


        Try

            If ROITitleBit Then

                AppendSB("Initialize Cleanup...")
                CleanDB()
                DS_IMP_Print_Data1.Clear()


                'set reporting variables...
                Dim StartDate As String = DatePart(DateInterval.Day, ADLdtpStart.Value)
                ' DatePart returns integers that are stored as text here; the comparisons below
                ' turn them back into numbers, and single digits get a leading zero so each bound
                ' reads yyyymmdd, e.g. day 5 of month 3 ends in 0305.
                Dim StartMonth As String = DatePart(DateInterval.Month, ADLdtpStart.Value)
                Dim StartYear As String = DatePart(DateInterval.Year, ADLdtpStart.Value)
                Dim EndDate As String = DatePart(DateInterval.Day, ADLdtpEnd.Value)
                Dim EndMonth As String = DatePart(DateInterval.Month, ADLdtpEnd.Value)
                Dim EndYear As String = DatePart(DateInterval.Year, ADLdtpEnd.Value)

                ' Padding keeps each bound eight characters long, which is what makes the text
                ' comparison in BETWEEN follow date order: unpadded, month 3 day 1 would give Y31,
                ' which sorts after Y1201 because '3' is greater than '1'.
                If StartDate < 10 Then StartDate = "0" & StartDate
                If StartMonth < 10 Then StartMonth = "0" & StartMonth
                If EndDate < 10 Then EndDate = "0" & EndDate
                If EndMonth < 10 Then EndMonth = "0" & EndMonth

                ' Both select commands turn the record's end time into the same eight-digit text
                ' and compare it with the bounds; the time of day is dropped and BETWEEN includes
                ' both ends, so whole start and end days count. Impounds filter on IMPOUND_END,
                ' transports on TOW_END.
                Select Case SQL_DatabaseType
                    Case "MDE"
                        ' The Access form builds the key with FORMAT: '000#' pads the year to four
                        ' digits and '0#' pads month and day to two.
                        DA_qry_IMPOUND_PRINT_DATA.SelectCommand.CommandText = "SELECT " & FieldList_qry_IMPOUND_PRINT_DATA() & " FROM " & "qry_IMPOUND_PRINT_DATA" & " WHERE (FORMAT(YEAR(IMPOUND_END), '000#') & FORMAT(MONTH(IMPOUND_END), '0#') & FORMAT(DAY(IMPOUND_END), '0#')) BETWEEN '" & StartYear & StartMonth & StartDate & "' AND '" & EndYear & EndMonth & EndDate & "'"
                        DA_qry_TRANSPORT_PRINT_DATA.SelectCommand.CommandText = "SELECT " & FieldList_qry_TRANSPORT_PRINT_DATA() & " FROM " & "qry_TRANSPORT_PRINT_DATA" & " WHERE (FORMAT(YEAR(TOW_END), '000#') & FORMAT(MONTH(TOW_END), '0#') & FORMAT(DAY(TOW_END), '0#')) BETWEEN '" & StartYear & StartMonth & StartDate & "' AND '" & EndYear & EndMonth & EndDate & "'"
                    Case "SQL"
                        ' CONVERT style 112 yields the same yyyymmdd text on SQL Server, so both
                        ' forms compare against identical bounds.
                        DA_qry_IMPOUND_PRINT_DATA.SelectCommand.CommandText = "SELECT " & FieldList_qry_IMPOUND_PRINT_DATA() & " FROM " & "qry_IMPOUND_PRINT_DATA" & " WHERE (CONVERT(VARCHAR, IMPOUND_END, 112)) BETWEEN '" & StartYear & StartMonth & StartDate & "' AND '" & EndYear & EndMonth & EndDate & "'"
                        DA_qry_TRANSPORT_PRINT_DATA.SelectCommand.CommandText = "SELECT " & FieldList_qry_TRANSPORT_PRINT_DATA() & " FROM " & "qry_TRANSPORT_PRINT_DATA" & " WHERE (CONVERT(VARCHAR, TOW_END, 112)) BETWEEN '" & StartYear & StartMonth & StartDate & "' AND '" & EndYear & EndMonth & EndDate & "'"
                    Case Else
                        ' Any other database type falls back to the Access syntax.
                        DA_qry_IMPOUND_PRINT_DATA.SelectCommand.CommandText = "SELECT " & FieldList_qry_IMPOUND_PRINT_DATA() & " FROM " & "qry_IMPOUND_PRINT_DATA" & " WHERE (FORMAT(YEAR(IMPOUND_END), '000#') & FORMAT(MONTH(IMPOUND_END), '0#') & FORMAT(DAY(IMPOUND_END), '0#')) BETWEEN '" & StartYear & StartMonth & StartDate & "' AND '" & EndYear & EndMonth & EndDate & "'"
                        DA_qry_TRANSPORT_PRINT_DATA.SelectCommand.CommandText = "SELECT " & FieldList_qry_TRANSPORT_PRINT_DATA() & " FROM " & "qry_TRANSPORT_PRINT_DATA" & " WHERE (FORMAT(YEAR(TOW_END), '000#') & FORMAT(MONTH(TOW_END), '0#') & FORMAT(DAY(TOW_END), '0#')) BETWEEN '" & StartYear & StartMonth & StartDate & "' AND '" & EndYear & EndMonth & EndDate & "'"


                End Select

                AppendSB("Load Preliminary Data...")
                DS_IMP_Print_Data1.Clear()
                DS_TRN_Print_Data1.Clear()
                Try
                    ' The connection is only opened when closed; the Finally below closes it
                    ' whether or not the fills succeed.
                    If OleDbConnection1.State = ConnectionState.Closed Then
                        OleDbConnection1.Open()
                    End If
                    Me.DA_qry_IMPOUND_PRINT_DATA.Fill(DS_IMP_Print_Data1)
                    Me.DA_qry_TRANSPORT_PRINT_DATA.Fill(DS_TRN_Print_Data1)
                    ' tbl_VERSIONS is filled into the transport dataset, not the impound one.
                    Me.DA_tbl_VERSIONS.Fill(DS_TRN_Print_Data1)
                Catch ex As Exception
                    ' LoadFailed makes the code below skip all parsing through Exit Try.
                    LoadFailed = True
                    AppendSB(Me.Name.ToString & ": ADL View (1)")
                    AppendSB("Message: " & ex.Message)
                    AppendSB("Stack: " & ex.StackTrace)
                    LogGSB()
                    ' Both pause flags are held True only while the modal message box is open and
                    ' are reset as soon as it closes; the later error handlers do the same.
                    ProcessingPause = True
                    SplashPause = True
                    MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, , Me.Text.ToString & " Error")
                    SplashPause = False
                    ProcessingPause = False
                Finally
                    OleDbConnection1.Close()
                End Try
                ' Exit Try leaves the outer Try without entering its Catch and resumes at the
                ' logging and counter release at the end.
                If LoadFailed Then Exit Try

                Dim intRows As Integer = 0
                Dim intTotalRows As Integer
                Dim Payee As String
                Dim InvoiceNumber As String
                Dim RateBase As Single
                Dim RateMileage As Single
                Dim RatePickup As Single
                Dim RateDrop As Single
                Dim RateMisc As Single
                Dim ChargeTotal As Single
                Dim AmountPayable As Single
                Dim starttime As Date
                Dim endtime As Date
                Dim timeworked As Single
                Dim bolPerformDeduction = False
                Dim DistancePickup As Single
                Dim DistanceDrop As Single

                ' create the parameters
                Me.BindingContext(DS_IMP_Print_Data1, "qry_IMPOUND_PRINT_DATA").Position = intRows
                'set total number of rows
                intTotalRows = Me.BindingContext(DS_IMP_Print_Data1, "qry_IMPOUND_PRINT_DATA").Count

                AppendSB("Parse Impound Data...")
                ' The maximum is two more than the row count, while progress starts at 1 and steps
                ' once per row, so it ends one short of the maximum.
                SplashProgressMax = intTotalRows + 2
                SplashProgress = 1
                'step through print data set
                While intRows < intTotalRows

                    'check to see if we need to determine extra hours before the add row routine below
                    If DS_tbl_AGENCY1.tbl_AGENCY.Select("AGENCY_NAME = '" & SQLStringPrepSQL(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA(intRows).AGENCY_NAME) & "'").Length > 0 Then
                        ' Column 5 of the first agency row with a matching name decides whether
                        ' HoursWorked applies its deduction; an agency not found in DS_tbl_AGENCY1
                        ' gets none. The name goes through SQLStringPrepSQL before being quoted
                        ' into the filter expression.
                        bolPerformDeduction = DS_tbl_AGENCY1.tbl_AGENCY.Select("AGENCY_NAME = '" & SQLStringPrepSQL(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA(intRows).AGENCY_NAME) & "'")(0).Item(5)
                    Else
                        bolPerformDeduction = False
                    End If

                    'retrieve impound data...
                    InvoiceNumber = DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA(intRows).INVOICE_NUMBER
                    ' Rates and amounts are converted to Single, so the sums and averages later
                    ' carry Single precision.
                    RateBase = CSng(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA(intRows).AGENCY_HOURLY_RATE)
                    ChargeTotal = CSng(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA(intRows).TOTAL_CHARGE)
                    AmountPayable = CSng(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA(intRows).PAYMENT_BASE_AMOUNT)
                    starttime = DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA(intRows).IMPOUND_START
                    endtime = DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA(intRows).IMPOUND_END
                    timeworked = HoursWorked(starttime, endtime, bolPerformDeduction)
                    DistancePickup = DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA(intRows).PICKUP_DISTANCE
                    DistanceDrop = DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA(intRows).DROP_DISTANCE
                    RatePickup = CSng(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA(intRows).PICKUP_RATE)
                    RateDrop = CSng(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA(intRows).DROP_RATE)

                    'test to see which title we're using...
                    Select Case ADLcboReportType.Text
                        Case "AGENCY ROI"
                            ' A name stored as a single "." is reported as UNSPECIFIED; the column
                            ' used depends on the report type: agency name, agent name or billing
                            ' name.
                            If DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA(intRows).AGENCY_NAME = "." Then
                                Payee = "UNSPECIFIED"
                            Else
                                Payee = DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA(intRows).AGENCY_NAME
                            End If
                        Case "PROPERTY ROI"
                            If DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA(intRows).AGENT_NAME = "." Then
                                Payee = "UNSPECIFIED"
                            Else
                                Payee = DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA(intRows).AGENT_NAME
                            End If
                        Case "CUSTOMER ROI"
                            If DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA(intRows).BILLING_NAME = "." Then
                                Payee = "UNSPECIFIED"
                            Else
                                Payee = DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA(intRows).BILLING_NAME
                            End If
                        ' INVALID cannot occur here, because only the three report types get past
                        ' the ROITitleBit check.
                        Case Else
                            Payee = "INVALID"
                    End Select

                    'add print data to output set...
                    DS_ROI_Truck1.tbl_ROI_TRUCK.Addtbl_ROI_TRUCKRow(RateBase * timeworked, 0, InvoiceNumber, (DistancePickup * RatePickup) + (DistanceDrop * RateDrop), ChargeTotal, AmountPayable, starttime, timeworked, Payee)

                    ' The row just added carries hourly rate times hours first and, fourth, pickup
                    ' distance times pickup rate plus drop distance times drop rate; e.g. a rate
                    ' of 50 over 2.5 hours gives 125, and 10 miles at 2 plus 5 at 3 gives 35. Rows
                    ' are read by index; Position only moves alongside intRows.
                    intRows += 1
                    Me.BindingContext(DS_IMP_Print_Data1, "qry_IMPOUND_PRINT_DATA").Position = intRows

                    SplashProgress += 1
                End While

                ' The same counter is reused for the transport pass.
                intRows = 0

                Me.BindingContext(DS_TRN_Print_Data1, "qry_TRANSPORT_PRINT_DATA").Position = intRows
                intTotalRows = Me.BindingContext(DS_TRN_Print_Data1, "qry_TRANSPORT_PRINT_DATA").Count

                AppendSB("Parse Transport Data...")
                SplashProgressMax = intTotalRows + 2
                SplashProgress = 1
                Dim RateExtraMiles As Single
                Dim ExtraMiles As Single

                ' Transport records only contribute to the customer report; for agency and
                ' property reports the loaded transport data is left unparsed and only impounds
                ' are summed.
                Select Case ADLcboReportType.Text
                    Case "CUSTOMER ROI"
                        While intRows < intTotalRows
                            'retrieve transport data...
                            InvoiceNumber = DS_TRN_Print_Data1.qry_TRANSPORT_PRINT_DATA(intRows).INVOICE_NUMBER
                            RateBase = CSng(DS_TRN_Print_Data1.qry_TRANSPORT_PRINT_DATA(intRows).TRANSPORT_BASE_RATE)
                            ChargeTotal = CSng(DS_TRN_Print_Data1.qry_TRANSPORT_PRINT_DATA(intRows).TOTAL_CHARGE)
                            AmountPayable = CSng(DS_TRN_Print_Data1.qry_TRANSPORT_PRINT_DATA(intRows).PAYMENT_BASE_AMOUNT)
                            starttime = DS_TRN_Print_Data1.qry_TRANSPORT_PRINT_DATA(intRows).TOW_START
                            endtime = DS_TRN_Print_Data1.qry_TRANSPORT_PRINT_DATA(intRows).TOW_END
                            ' Transports never apply the agency deduction, and their mileage
                            ' charge adds extra miles times the extra-miles rate, e.g. 4 at 2.5
                            ' adds 10 to the pickup and drop amounts.
                            timeworked = HoursWorked(starttime, endtime, False)
                            RateExtraMiles = CSng(DS_TRN_Print_Data1.qry_TRANSPORT_PRINT_DATA(intRows).EXTRA_MILES_RATE)
                            ExtraMiles = DS_TRN_Print_Data1.qry_TRANSPORT_PRINT_DATA(intRows).EXTRA_MILES
                            DistancePickup = DS_TRN_Print_Data1.qry_TRANSPORT_PRINT_DATA(intRows).PICKUP_DISTANCE
                            DistanceDrop = DS_TRN_Print_Data1.qry_TRANSPORT_PRINT_DATA(intRows).DROP_DISTANCE
                            RatePickup = CSng(DS_TRN_Print_Data1.qry_TRANSPORT_PRINT_DATA(intRows).PICKUP_RATE)
                            RateDrop = CSng(DS_TRN_Print_Data1.qry_TRANSPORT_PRINT_DATA(intRows).DROP_RATE)

                            'test to see which title we're using...
                            If DS_TRN_Print_Data1.qry_TRANSPORT_PRINT_DATA(intRows).BILLING_NAME = "." Then
                                ' Transports are always grouped by billing name, with "." again
                                ' becoming UNSPECIFIED.
                                Payee = "UNSPECIFIED"
                            Else
                                Payee = DS_TRN_Print_Data1.qry_TRANSPORT_PRINT_DATA(intRows).BILLING_NAME
                            End If

                            'add print data to output set...
                            DS_ROI_Truck1.tbl_ROI_TRUCK.Addtbl_ROI_TRUCKRow(RateBase * timeworked, 0, InvoiceNumber, (RateExtraMiles * ExtraMiles) + (DistancePickup * RatePickup) + (DistanceDrop * RateDrop), ChargeTotal, AmountPayable, starttime, timeworked, Payee)

                            intRows += 1
                            Me.BindingContext(DS_TRN_Print_Data1, "qry_TRANSPORT_PRINT_DATA").Position = intRows

                            SplashProgress += 1
                        End While
                    Case Else
                        'it's not customer
                End Select


                'print report...
                AppendSB("Merge Data...")
                ' The grouped query below reads tbl_ROI_TRUCK through DA_tbl_ROI_TRUCK, so
                ' UpdateDataSet runs before the dataset is cleared, and clearing keeps the summary
                ' rows from mixing with the detail rows.
                UpdateDataSet()
                DS_ROI_Truck1.Clear()


                ' COUNT(INVOICE_NUMBER) is aliased back to INVOICE_NUMBER, so in the summary rows
                ' that column holds the number of records per TRUCK_NUMBER; COUNT skips null
                ' invoice numbers.
                DA_tbl_ROI_TRUCK.SelectCommand.CommandText = "SELECT SUM(BASE_RATE) AS BASE_RATE, SUM(EXPENDITURES) AS EXPENDITURES, COUNT(INVOICE_NUMBER) AS INVOICE_NUMBER, SUM(MILEAGE_RATE) AS MILEAGE_RATE, SUM(MISC_CHARGE) AS MISC_CHARGE, SUM(PAYMENT_BASE) AS PAYMENT_BASE, SUM(TOW_TIME) AS TOW_TIME, TRUCK_NUMBER FROM tbl_ROI_TRUCK GROUP BY TRUCK_NUMBER"
                Try
                    ' If this fill fails the summary set stays empty, so the display loop adds
                    ' nothing while the cleanup pass still runs.
                    OleDbConnection1.Open()
                    Me.DA_tbl_ROI_TRUCK.Fill(DS_ROI_Truck1)
                Catch ex As Exception
                    AppendSB(Me.Name.ToString & ": ADL View (2)")
                    AppendSB("Message: " & ex.Message)
                    AppendSB("Stack: " & ex.StackTrace)
                    LogGSB()
                    ProcessingPause = True
                    SplashPause = True
                    MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, , Me.Text.ToString & " Error")
                    SplashPause = False
                    ProcessingPause = False
                Finally
                    OleDbConnection1.Close()
                End Try


                'variable for determining the total number of rows to examine...
                intTotalRows = 0
                intRows = 0


                '==== Detail Section ====
                ' create the parameters
                Me.BindingContext(DS_ROI_Truck1, "tbl_ROI_TRUCK").Position = intRows
                'set total number of rows
                intTotalRows = Me.BindingContext(DS_ROI_Truck1, "tbl_ROI_TRUCK").Count

                AppendSB("Display Results...")
                SplashProgressMax = intTotalRows + 2
                SplashProgress = 1

                Dim varTruckNumber As String
                Dim varTowsperformed As Integer
                Dim RateAverage As Single
                Dim PaymentTruck As Single
                Dim PaymentAverage As Single

                ' Clearing first keeps the list view's item indexes equal to intRows, which the
                ' SubItems calls below rely on.
                ADLlvwROI.Items.Clear()
                'step through print data set
                While intRows < intTotalRows
                    varTruckNumber = DS_ROI_Truck1.tbl_ROI_TRUCK(intRows).TRUCK_NUMBER
                    varTowsperformed = DS_ROI_Truck1.tbl_ROI_TRUCK(intRows).INVOICE_NUMBER
                    timeworked = DS_ROI_Truck1.tbl_ROI_TRUCK(intRows).TOW_TIME
                    ' Hours per record, e.g. 10 hours over 4 records gives 2.50; a zero count
                    ' makes this Single division give infinity or NaN rather than an error.
                    RateAverage = timeworked / varTowsperformed
                    RateBase = DS_ROI_Truck1.tbl_ROI_TRUCK(intRows).BASE_RATE
                    RateMileage = DS_ROI_Truck1.tbl_ROI_TRUCK(intRows).MILEAGE_RATE
                    RateMisc = DS_ROI_Truck1.tbl_ROI_TRUCK(intRows).MISC_CHARGE
                    ' Expenditures are not part of the payment; e.g. base 500, mileage 100 and
                    ' misc 0 give 600 for the group and 150 per record over 4 records.
                    PaymentTruck = RateBase + RateMileage + RateMisc
                    PaymentAverage = PaymentTruck / varTowsperformed

                    ADLlvwROI.Items.Add(varTruckNumber)
                    ADLlvwROI.Items(intRows).SubItems.Add(varTowsperformed)
                    ' FormatNumber shows two decimals with a leading zero and parentheses for
                    ' negatives, and FormatCurrency with -1 uses the regional default number of
                    ' decimals.
                    ADLlvwROI.Items(intRows).SubItems.Add(FormatNumber(timeworked, 2, TriState.True, TriState.True, TriState.UseDefault) & " Hours")
                    ADLlvwROI.Items(intRows).SubItems.Add(FormatNumber(RateAverage, 2, TriState.True, TriState.True, TriState.UseDefault) & " Hours")
                    ADLlvwROI.Items(intRows).SubItems.Add(FormatCurrency(PaymentTruck, -1, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault))
                    ADLlvwROI.Items(intRows).SubItems.Add(FormatCurrency(PaymentAverage, -1, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault))


                    intRows += 1
                    Me.BindingContext(DS_ROI_Truck1, "tbl_ROI_TRUCK").Position = intRows

                    SplashProgress += 1
                End While


                'cleanup DB...
                AppendSB("Initialize Cleanup...")
                DS_ROI_Truck1.Clear()

                ' This plain select reloads every stored tbl_ROI_TRUCK row, including ROW_ID and
                ' the detail columns, into the cleared dataset for the cleanup pass.
                DA_tbl_ROI_TRUCK.SelectCommand.CommandText = "SELECT BASE_RATE, INVOICE_NUMBER, MILEAGE_RATE, MISC_CHARGE, PAYMENT_BASE, TOW_TIME, TRUCK_NUMBER, ROW_ID, EXPENDITURES, TOW_DATE FROM tbl_ROI_TRUCK"
                Try
                    OleDbConnection1.Open()
                    Me.DA_tbl_ROI_TRUCK.Fill(DS_ROI_Truck1)
                Catch ex As Exception
                    AppendSB(Me.Name.ToString & ": ADL View (3)")
                    AppendSB("Message: " & ex.Message)
                    AppendSB("Stack: " & ex.StackTrace)
                    LogGSB()
                    ProcessingPause = True
                    SplashPause = True
                    MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, , Me.Text.ToString & " Error")
                    SplashPause = False
                    ProcessingPause = False
                Finally
                    OleDbConnection1.Close()
                End Try


                'variable for determining the total number of rows to examine...
                intTotalRows = 0
                intRows = 0


                '==== Detail Section ====
                ' create the parameters
                Me.BindingContext(DS_ROI_Truck1, "tbl_ROI_TRUCK").Position = intRows
                'set total number of rows
                intTotalRows = Me.BindingContext(DS_ROI_Truck1, "tbl_ROI_TRUCK").Count
                AppendSB("Perform Cleanup...")
                SplashProgressMax = intTotalRows + 2
                SplashProgress = 1
                'delete rows...
                While intRows < intTotalRows
                    ' DeleteRow is called once for each row counted before the loop, with the
                    ' binding position moved to index 0, 1, 2 and so on between calls; this loop
                    ' makes no progress steps.
                    DeleteRow()
                    intRows += 1
                    Me.BindingContext(DS_ROI_Truck1, "tbl_ROI_TRUCK").Position = intRows
                End While
                AppendSB("Finalize Cleanup...")
                ' A second UpdateDataSet follows the DeleteRow calls and ends the cleanup.
                UpdateDataSet()

            End If

        Catch ex As Exception
            ' Errors not handled by the inner blocks, such as during parsing or cleanup, land
            ' here; LoadFailed stays False, so the completion message still follows.
            AppendSB(Me.Name.ToString & ": ADL View (4)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, , Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try


        ' This runs after later errors and after an unspecified report type as well, but not
        ' when the preliminary data failed to load.
        If Not LoadFailed Then AppendSB("Report Complete!")
        LogGSB()

        ' Releasing mirrors the increment at the start; only when no runs remain is WorkingBit
        ' cleared, the local xProcess reference dropped and a garbage collection forced.
        XProcessCount -= 1
        If XProcessCount > 0 Then
            'nothing...
        Else
            ' Resetting to 0 also clamps a counter that went negative.
            XProcessCount = 0
            WorkingBit = False
            xProcess = Nothing
            GC.Collect()
        End If

    End Sub

End Class
