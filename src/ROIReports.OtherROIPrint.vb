' Handles the ADL print button. It resolves printer and tray settings from the first
' tbl_PRINT_CONFIG row, then loads impound and transport records whose end date falls in the
' chosen date range. Each record becomes a cost row in DS_ROI_Truck1, and one of three Crystal
' reports, chosen by ADLcboReportType, is printed. The cost rows are written out through
' UpdateDataSet and read back summed per TRUCK_NUMBER, so the report sees group totals rather than
' single records. Progress and pause state are shared with the splash through XProcessCount,
' WorkingBit, SplashProgress, SplashPause and ProcessingPause.
Imports Telerik.WinControls.UI
Imports Telerik.WinControls.Enumerations
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Security.Cryptography
Imports Telerik.WinControls.UI.Docking
Imports System.Math
Imports Drawing = System.Drawing
Imports System.Data.SqlClient

Partial Public Class ROIReports
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Printer names start empty and each tray starts as a new PaperSource. These values stay in
    ''' place if reading the configuration throws, because the catch below only logs and the method
    ''' carries on.
    ''' </summary>
    Private Sub ADLbtnPrint_Click(sender As Object, e As EventArgs) Handles ADLbtnPrint.Click
        Dim PrintTraySelectionAgency As New CrystalDecisions.Shared.PaperSource
        Dim PrintTraySelectionEnvelope As New CrystalDecisions.Shared.PaperSource
        Dim PrintTraySelectionLabel As New CrystalDecisions.Shared.PaperSource
        Dim DefaultPrinter As String = ""
        Dim ENVPrinter As String = ""
        Dim LBLPrinter As String = ""
        Try
            ' With no configuration row, one is seeded with "." for each printer and "7" for each
            ' tray, then saved and reloaded, so the branch below has a row to read.
            If Not Me.BindingContext.Item(DS_tbl_PRINT_CONFIG1, "tbl_PRINT_CONFIG").Count > 0 Then
                DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG.Addtbl_PRINT_CONFIGRow(".", "7", ".", "7", ".", "7")
                Save_tbl_PRINT_CONFIG()
                Load_tbl_PRINT_CONFIG()
            End If
            If Me.BindingContext.Item(DS_tbl_PRINT_CONFIG1, "tbl_PRINT_CONFIG").Count > 0 Then
                ' A "." in any printer column means no printer was chosen, and it maps to an empty
                ' name.
                If DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG.Item(0).PRINT_DEFAULT_PRINTER.ToString = "." Then
                    DefaultPrinter = ""
                Else
                    DefaultPrinter = DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG.Item(0).PRINT_DEFAULT_PRINTER.ToString
                End If
                If DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG.Item(0).PRINT_DEFAULT_TRAY.ToString = "." Then
                    ' A "." tray maps to 7, the value the print step later compares against to
                    ' leave the report's own paper source untouched.
                    PrintTraySelectionAgency = CType(7, PaperSource)
                Else
                    SetTray(PrintTraySelectionAgency, DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG.Item(0).PRINT_DEFAULT_TRAY)
                End If
                If DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG.Item(0).PRINT_ENV_PRINTER.ToString = "." Then
                    ENVPrinter = ""
                Else
                    ENVPrinter = DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG.Item(0).PRINT_ENV_PRINTER.ToString
                End If
                If DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG.Item(0).PRINT_ENV_TRAY.ToString = "." Then
                    PrintTraySelectionEnvelope = CType(7, PaperSource)
                Else
                    SetTray(PrintTraySelectionEnvelope, DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG.Item(0).PRINT_ENV_TRAY)
                End If
                If DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG.Item(0).PRINT_LABEL_PRINTER.ToString = "." Then
                    LBLPrinter = ""
                Else
                    LBLPrinter = DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG.Item(0).PRINT_LABEL_PRINTER.ToString
                End If
                If DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG.Item(0).PRINT_LABEL_TRAY.ToString = "." Then
                    PrintTraySelectionLabel = CType(7, PaperSource)
                Else
                    SetTray(PrintTraySelectionLabel, DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG.Item(0).PRINT_LABEL_TRAY)
                End If
            Else
                ' Reached only when the seed-and-reload above still leaves no row. Every tray then
                ' goes through SetTray with 7.
                DefaultPrinter = ""
                SetTray(PrintTraySelectionAgency, 7)
                ENVPrinter = ""
                SetTray(PrintTraySelectionEnvelope, 7)
                LBLPrinter = ""
                SetTray(PrintTraySelectionLabel, 7)
            End If
        Catch ex As Exception
            ' Logging here does not stop the method. Printing continues with whatever printer and
            ' tray values were set before the failure.
            AppendSB(Me.Name.ToString & ": ADL Print (0)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
        End Try
        Dim ROIPD As New System.Drawing.Printing.PrintDocument
        ' With no installed printers, nothing is loaded or printed, and the else branch at the end
        ' reports the problem.
        Dim PrinterCount As Integer = System.Drawing.Printing.PrinterSettings.InstalledPrinters.Count()
        If PrinterCount > 0 Then
            WorkingBit = True
            ' XProcessCount counts overlapping runs. The splash is started only by the run that
            ' brings the count to 1, and the matching decrement at the end clears WorkingBit once
            ' the count drops back to 0.
            XProcessCount += 1
            Dim SplashThread As New ClassXProcessing(10)
            If XProcessCount <= 1 Then
                XProcessCount = 1
                SplashProgressMax = 100
                SplashProgress = 1
                SplashThread.Start()
            End If
            Dim ValidPrinter As Boolean = False
            Dim LoadFailed As Boolean = False
            ' Only the three listed report types do any work. Any other text skips loading and
            ' printing inside the Try, yet the run still logs "Report Complete!" because
            ' LoadFailed stays False.
            Select Case ADLcboReportType.Text
                Case "AGENCY ROI"
                    AppendSB("View Agency ROI Report...")
                    ValidPrinter = True
                Case "PROPERTY ROI"
                    AppendSB("View Property ROI Report...")
                    ValidPrinter = True
                Case "CUSTOMER ROI"
                    AppendSB("View Customer ROI Report...")
                    ValidPrinter = True
                Case Else
                    AppendSB("ROI report not specified.")
                    ValidPrinter = False
            End Select
            Try
                If ValidPrinter Then
                    AppendSB("Initialize Cleanup...")
                    CleanDB()
                    DS_IMP_Print_Data1.Clear()
                    ' Day, month and year are taken as separate parts so they can be padded and
                    ' joined as yyyymmdd text for the queries below.
                    Dim ST_DAY As String = CStr(DatePart(DateInterval.Day, ADLdtpStart.Value, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1))
                    Dim ST_MONTH As String = CStr(DatePart(DateInterval.Month, ADLdtpStart.Value, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1))
                    Dim ST_YEAR As String = CStr(DatePart(DateInterval.Year, ADLdtpStart.Value, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1))
                    Dim ED_DAY As String = CStr(DatePart(DateInterval.Day, ADLdtpEnd.Value, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1))
                    Dim ED_MONTH As String = CStr(DatePart(DateInterval.Month, ADLdtpEnd.Value, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1))
                    Dim ED_YEAR As String = CStr(DatePart(DateInterval.Year, ADLdtpEnd.Value, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1))
                    ' These string parts are compared with 10 through implicit numeric conversion,
                    ' so a day of 7 becomes "07" while 12 stays "12". Without the padding, the
                    ' joined text would not sort in date order.
                    If ST_DAY < 10 Then ST_DAY = "0" & ST_DAY
                    If ST_MONTH < 10 Then ST_MONTH = "0" & ST_MONTH
                    If ED_DAY < 10 Then ED_DAY = "0" & ED_DAY
                    If ED_MONTH < 10 Then ED_MONTH = "0" & ED_MONTH

                    ' Both query forms turn the record's end date into yyyymmdd text: FORMAT
                    ' pieces for MDE and for any unknown type, CONVERT style 112 for SQL. A plain
                    ' string BETWEEN then matches the range, including both end days whatever
                    ' their time of day.
                    Select Case SQL_DatabaseType
                        Case Is = "MDE"
                            DA_qry_IMPOUND_PRINT_DATA.SelectCommand.CommandText = "SELECT " & FieldList_qry_IMPOUND_PRINT_DATA() & " FROM qry_IMPOUND_PRINT_DATA WHERE (FORMAT(YEAR(IMPOUND_END), '000#') & FORMAT(MONTH(IMPOUND_END), '0#') & FORMAT(DAY(IMPOUND_END), '0#')) BETWEEN '" & ST_YEAR & ST_MONTH & ST_DAY & "' AND '" & ED_YEAR & ED_MONTH & ED_DAY & "'"
                            DA_qry_TRANSPORT_PRINT_DATA.SelectCommand.CommandText = "SELECT " & FieldList_qry_TRANSPORT_PRINT_DATA() & " FROM qry_TRANSPORT_PRINT_DATA WHERE (FORMAT(YEAR(TOW_END), '000#') & FORMAT(MONTH(TOW_END), '0#') & FORMAT(DAY(TOW_END), '0#')) BETWEEN '" & ST_YEAR & ST_MONTH & ST_DAY & "' AND '" & ED_YEAR & ED_MONTH & ED_DAY & "'"
                        Case Is = "SQL"
                            DA_qry_IMPOUND_PRINT_DATA.SelectCommand.CommandText = "SELECT " & FieldList_qry_IMPOUND_PRINT_DATA() & " FROM qry_IMPOUND_PRINT_DATA WHERE (CONVERT(VARCHAR, IMPOUND_END, 112)) BETWEEN '" & ST_YEAR & ST_MONTH & ST_DAY & "' AND '" & ED_YEAR & ED_MONTH & ED_DAY & "'"
                            DA_qry_TRANSPORT_PRINT_DATA.SelectCommand.CommandText = "SELECT " & FieldList_qry_TRANSPORT_PRINT_DATA() & " FROM qry_TRANSPORT_PRINT_DATA WHERE (CONVERT(VARCHAR, TOW_END, 112)) BETWEEN '" & ST_YEAR & ST_MONTH & ST_DAY & "' AND '" & ED_YEAR & ED_MONTH & ED_DAY & "'"
                        Case Else
                            DA_qry_IMPOUND_PRINT_DATA.SelectCommand.CommandText = "SELECT " & FieldList_qry_IMPOUND_PRINT_DATA() & " FROM qry_IMPOUND_PRINT_DATA WHERE (FORMAT(YEAR(IMPOUND_END), '000#') & FORMAT(MONTH(IMPOUND_END), '0#') & FORMAT(DAY(IMPOUND_END), '0#')) BETWEEN '" & ST_YEAR & ST_MONTH & ST_DAY & "' AND '" & ED_YEAR & ED_MONTH & ED_DAY & "'"
                            DA_qry_TRANSPORT_PRINT_DATA.SelectCommand.CommandText = "SELECT " & FieldList_qry_TRANSPORT_PRINT_DATA() & " FROM qry_TRANSPORT_PRINT_DATA WHERE (FORMAT(YEAR(TOW_END), '000#') & FORMAT(MONTH(TOW_END), '0#') & FORMAT(DAY(TOW_END), '0#')) BETWEEN '" & ST_YEAR & ST_MONTH & ST_DAY & "' AND '" & ED_YEAR & ED_MONTH & ED_DAY & "'"
                    End Select
                    AppendSB("Load Preliminary Data...")
                    DS_IMP_Print_Data1.Clear()
                    DS_TRN_Print_Data1.Clear()
                    Try
                        ' The connection is closed in Finally. If a fill fails, the error is shown
                        ' and the run stops, so no report is built from partial data.
                        If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                        DA_qry_IMPOUND_PRINT_DATA.Fill(DS_IMP_Print_Data1)
                        DA_qry_TRANSPORT_PRINT_DATA.Fill(DS_TRN_Print_Data1)

                        DA_tbl_VERSIONS.Fill(DS_TRN_Print_Data1)
                    Catch ex As Exception
                        LoadFailed = True
                        AppendSB(Me.Name.ToString & ": ADL Print (1)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        ' Both pause flags are raised only while the modal box is open and are
                        ' lowered as soon as it closes.
                        ProcessingPause = True
                        SplashPause = True
                        MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
                        SplashPause = False
                        ProcessingPause = False
                    Finally
                        OleDbConnection1.Close()
                    End Try
                    ' Exit Try leaves the outer Try. No ROI rows are built, nothing prints, the
                    ' final cleanup is skipped and "Report Complete!" is not logged.
                    If LoadFailed Then Exit Try

                    Dim Z As Integer = 0
                    Dim ZCNT As Integer = 0
                    Dim AgencyName As String
                    Dim InvNumber As String
                    Dim AgencyHourlyRate As Single
                    Dim TotalCharge As Single
                    Dim TotalBase As Single
                    Dim StartTime As System.DateTime
                    Dim EndTime As System.DateTime
                    Dim HoursWorked As Single
                    Dim PDistance As Single
                    Dim DDistance As Single
                    Dim PRate As Single
                    Dim DRate As Single
                    Dim AgencyBillable As Boolean
                    ' The binding position moves in step with Z, but every value is read by index
                    ' Z directly from the typed table.
                    BindingContext.Item(DS_IMP_Print_Data1, "qry_IMPOUND_PRINT_DATA").Position = Z
                    ZCNT = BindingContext.Item(DS_IMP_Print_Data1, "qry_IMPOUND_PRINT_DATA").Count
                    AppendSB("Parse Impound Data...")
                    ' Progress runs from 1 up to ZCNT + 1 over the loop, one short of the maximum
                    ' of ZCNT + 2.
                    SplashProgressMax = ZCNT + 2
                    SplashProgress = 1
                    While Z < ZCNT
                        ' The billable flag is column index 5 of the first tbl_AGENCY row with the
                        ' same name, and the name passes through SQLStringPrepSQL before going
                        ' into the filter. An agency not found there counts as not billable.
                        If DS_tbl_AGENCY1.tbl_AGENCY.Select("AGENCY_NAME = '" & SQLStringPrepSQL(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA(Z).AGENCY_NAME) & "'").Length > 0 Then
                            AgencyBillable = CType(DS_tbl_AGENCY1.tbl_AGENCY.Select("AGENCY_NAME = '" & SQLStringPrepSQL(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA(Z).AGENCY_NAME) & "'")(0).Item(5), Boolean)
                        Else
                            AgencyBillable = False
                        End If
                        InvNumber = DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(Z).INVOICE_NUMBER
                        AgencyHourlyRate = CType(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(Z).AGENCY_HOURLY_RATE, Single)
                        TotalCharge = CType(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(Z).TOTAL_CHARGE, Single)
                        TotalBase = CType(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(Z).PAYMENT_BASE_AMOUNT, Single)
                        StartTime = DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(Z).IMPOUND_START
                        EndTime = DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(Z).IMPOUND_END
                        ' The hours come from TowAdminWA.HoursWorked using the impound start and
                        ' end times and the billable flag found above.
                        HoursWorked = CType(TowAdminWA.HoursWorked(StartTime, EndTime, AgencyBillable), Single)
                        PDistance = DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(Z).PICKUP_DISTANCE
                        DDistance = DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(Z).DROP_DISTANCE
                        PRate = CType(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(Z).PICKUP_RATE, Single)
                        DRate = CType(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(Z).DROP_RATE, Single)

                        ' The grouping name depends on the report type: agency name, agent name or
                        ' billing name. A stored "." becomes "UNSPECIFIED".
                        Select Case ADLcboReportType.Text
                            Case "AGENCY ROI"
                                If DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(Z).AGENCY_NAME <> "." Then
                                    AgencyName = DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(Z).AGENCY_NAME
                                Else
                                    AgencyName = "UNSPECIFIED"
                                End If
                            Case "PROPERTY ROI"
                                If DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(Z).AGENT_NAME <> "." Then
                                    AgencyName = DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(Z).AGENT_NAME
                                Else
                                    AgencyName = "UNSPECIFIED"
                                End If
                            Case "CUSTOMER ROI"
                                If DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(Z).BILLING_NAME <> "." Then
                                    AgencyName = DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(Z).BILLING_NAME
                                Else
                                    AgencyName = "UNSPECIFIED"
                                End If
                            Case Else
                                AgencyName = "INVALID"
                        End Select

                        ' Row values in order are hourly rate times hours, a zero, the invoice
                        ' number, mileage, total charge, payment base, start time, hours and the
                        ' grouping name. For example, a rate of 60 over 1.5 hours gives 90, and 10
                        ' pickup miles at 2.5 plus 4 drop miles at 3 give a mileage of 25 + 12 =
                        ' 37.
                        DS_ROI_Truck1.tbl_ROI_TRUCK.Addtbl_ROI_TRUCKRow(AgencyHourlyRate * HoursWorked, 0, InvNumber, PDistance * PRate + DDistance * DRate, TotalCharge, TotalBase, StartTime, HoursWorked, AgencyName)
                        Z = Z + 1
                        BindingContext.Item(DS_IMP_Print_Data1, "qry_IMPOUND_PRINT_DATA").Position = Z
                        SplashProgress = SplashProgress + 1
                    End While

                    Z = 0
                    BindingContext.Item(DS_TRN_Print_Data1, "qry_TRANSPORT_PRINT_DATA").Position = Z
                    ZCNT = BindingContext.Item(DS_TRN_Print_Data1, "qry_TRANSPORT_PRINT_DATA").Count
                    AppendSB("Parse Transport Data...")
                    SplashProgressMax = ZCNT + 2
                    SplashProgress = 1
                    Dim A1KRate As Single
                    Dim ExMiles As Single
                    ' Transport records add rows only for the customer report. Agency and property
                    ' reports are built from impound records alone.
                    Select Case ADLcboReportType.Text
                        Case "CUSTOMER ROI"
                            While Z < ZCNT
                                InvNumber = DS_TRN_Print_Data1.qry_TRANSPORT_PRINT_DATA.Item(Z).INVOICE_NUMBER
                                ' TRANSPORT_BASE_RATE takes the hourly-rate slot, so the first row
                                ' value becomes base rate times hours.
                                AgencyHourlyRate = CType(DS_TRN_Print_Data1.qry_TRANSPORT_PRINT_DATA.Item(Z).TRANSPORT_BASE_RATE, Single)
                                TotalCharge = CType(DS_TRN_Print_Data1.qry_TRANSPORT_PRINT_DATA.Item(Z).TOTAL_CHARGE, Single)
                                TotalBase = CType(DS_TRN_Print_Data1.qry_TRANSPORT_PRINT_DATA.Item(Z).PAYMENT_BASE_AMOUNT, Single)
                                StartTime = DS_TRN_Print_Data1.qry_TRANSPORT_PRINT_DATA.Item(Z).TOW_START
                                EndTime = DS_TRN_Print_Data1.qry_TRANSPORT_PRINT_DATA.Item(Z).TOW_END
                                ' Transport hours are always computed with False as the billable
                                ' flag; no agency lookup is made here.
                                HoursWorked = CType(TowAdminWA.HoursWorked(StartTime, EndTime, False), Single)
                                A1KRate = CType(DS_TRN_Print_Data1.qry_TRANSPORT_PRINT_DATA.Item(Z).EXTRA_MILES_RATE, Single)
                                ExMiles = DS_TRN_Print_Data1.qry_TRANSPORT_PRINT_DATA.Item(Z).EXTRA_MILES
                                PDistance = DS_TRN_Print_Data1.qry_TRANSPORT_PRINT_DATA.Item(Z).PICKUP_DISTANCE
                                DDistance = DS_TRN_Print_Data1.qry_TRANSPORT_PRINT_DATA.Item(Z).DROP_DISTANCE
                                PRate = CType(DS_TRN_Print_Data1.qry_TRANSPORT_PRINT_DATA.Item(Z).PICKUP_RATE, Single)
                                DRate = CType(DS_TRN_Print_Data1.qry_TRANSPORT_PRINT_DATA.Item(Z).DROP_RATE, Single)

                                If DS_TRN_Print_Data1.qry_TRANSPORT_PRINT_DATA.Item(Z).BILLING_NAME <> "." Then
                                    AgencyName = DS_TRN_Print_Data1.qry_TRANSPORT_PRINT_DATA.Item(Z).BILLING_NAME
                                Else
                                    AgencyName = "UNSPECIFIED"
                                End If

                                ' Mileage here also includes extra miles. With 5 extra miles at 2,
                                ' the 37 from the impound example would become 10 + 37 = 47.
                                DS_ROI_Truck1.tbl_ROI_TRUCK.Addtbl_ROI_TRUCKRow(AgencyHourlyRate * HoursWorked, 0, InvNumber, A1KRate * ExMiles + PDistance * PRate + DDistance * DRate, TotalCharge, TotalBase, StartTime, HoursWorked, AgencyName)
                                Z = Z + 1
                                BindingContext.Item(DS_TRN_Print_Data1, "qry_TRANSPORT_PRINT_DATA").Position = Z
                                SplashProgress = SplashProgress + 1
                            End While
                        Case Else
                    End Select

                    AppendSB("Merge Data...")
                    ' The grouped SELECT reads tbl_ROI_TRUCK from the database rather than the
                    ' in-memory rows, and those rows are cleared right after. UpdateDataSet
                    ' therefore has to run first.
                    UpdateDataSet()
                    DS_ROI_Truck1.Clear()
                    ' Each result row sums one TRUCK_NUMBER group. INVOICE_NUMBER then holds the
                    ' number of invoices in the group, not an invoice number.
                    DA_tbl_ROI_TRUCK.SelectCommand.CommandText = "SELECT SUM(BASE_RATE) AS BASE_RATE, SUM(EXPENDITURES) AS EXPENDITURES, COUNT(INVOICE_NUMBER) AS INVOICE_NUMBER, SUM(MILEAGE_RATE) AS MILEAGE_RATE, SUM(MISC_CHARGE) AS MISC_CHARGE, SUM(PAYMENT_BASE) AS PAYMENT_BASE, SUM(TOW_TIME) AS TOW_TIME, TRUCK_NUMBER FROM tbl_ROI_TRUCK GROUP BY TRUCK_NUMBER"
                    Try
                        ' Unlike the earlier load, a failure here is only logged and shown. The
                        ' run goes on with whatever the fill left in DS_ROI_Truck1, and an empty
                        ' table leads to the "no records" message below.
                        OleDbConnection1.Open()
                        DA_tbl_ROI_TRUCK.Fill(DS_ROI_Truck1)
                    Catch ex As Exception
                        AppendSB(Me.Name.ToString & ": ADL Print (2)")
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

                    ZCNT = 0
                    Z = 0
                    BindingContext.Item(DS_ROI_Truck1, "tbl_ROI_TRUCK").Position = Z
                    ZCNT = BindingContext.Item(DS_ROI_Truck1, "tbl_ROI_TRUCK").Count
                    AppendSB("Print Results...")
                    Select Case ADLcboReportType.Text
                        Case "AGENCY ROI"
                            If BindingContext.Item(DS_ROI_Truck1, "tbl_ROI_TRUCK").Count > 0 Then
                                Using R As New CR_XI_ROI_AGENCY
                                    R.SetDataSource(DS_ROI_Truck1)
                                    R.PrintOptions.PrinterName = DefaultPrinter
                                    ' The tray is applied only when it is not 7, so a "." tray
                                    ' leaves the report's own paper source in place.
                                    If PrintTraySelectionAgency <> 7 Then SetTray(R.PrintOptions.PaperSource, PrintTraySelectionAgency)
                                    R.PrintOptions.PaperOrientation = PaperOrientation.Landscape
                                    ' Prints one copy, collated, with start and end page 0, which
                                    ' Crystal treats as all pages.
                                    R.PrintToPrinter(1, True, 0, 0)
                                End Using
                            Else
                                ProcessingPause = True
                                MsgBox("There are no records to print", MsgBoxStyle.OkOnly, "No Records Selected")
                                ProcessingPause = False
                            End If
                        Case "PROPERTY ROI"
                            If BindingContext.Item(DS_ROI_Truck1, "tbl_ROI_TRUCK").Count > 0 Then
                                Using R As New CR_XI_ROI_PROPERTY
                                    R.SetDataSource(DS_ROI_Truck1)
                                    R.PrintOptions.PrinterName = DefaultPrinter
                                    If PrintTraySelectionAgency <> 7 Then SetTray(R.PrintOptions.PaperSource, PrintTraySelectionAgency)
                                    R.PrintOptions.PaperOrientation = PaperOrientation.Landscape
                                    R.PrintToPrinter(1, True, 0, 0)
                                End Using
                            Else
                                ProcessingPause = True
                                MsgBox("There are no records to print", MsgBoxStyle.OkOnly, "No Records Selected")
                                ProcessingPause = False
                            End If
                        Case "CUSTOMER ROI"
                            If BindingContext.Item(DS_ROI_Truck1, "tbl_ROI_TRUCK").Count > 0 Then
                                Using R As New CR_XI_ROI_CUSTOMER
                                    R.SetDataSource(DS_ROI_Truck1)
                                    R.PrintOptions.PrinterName = DefaultPrinter
                                    If PrintTraySelectionAgency <> 7 Then SetTray(R.PrintOptions.PaperSource, PrintTraySelectionAgency)
                                    R.PrintOptions.PaperOrientation = PaperOrientation.Landscape
                                    R.PrintToPrinter(1, True, 0, 0)
                                End Using
                            Else
                                ProcessingPause = True
                                MsgBox("There are no records to print", MsgBoxStyle.OkOnly, "No Records Selected")
                                ProcessingPause = False
                            End If
                        Case Else
                    End Select

                    ' CleanDB runs again after printing, followed by UpdateDataSet. A run that
                    ' throws earlier skips both.
                    AppendSB("Initialize Cleanup...")
                    CleanDB()
                    AppendSB("Finalize Cleanup...")
                    UpdateDataSet()
                End If
            Catch ex As Exception
                ' Any failure in the build or print steps lands here, and the run then continues
                ' to the completion log and the splash bookkeeping below.
                AppendSB(Me.Name.ToString & ": ADL Print (4)")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()
                ProcessingPause = True
                SplashPause = True
                MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
                SplashPause = False
                ProcessingPause = False
            End Try
            ' This message is logged even after an exception caught just above, since only
            ' LoadFailed suppresses it.
            If Not LoadFailed Then AppendSB("Report Complete!")
            LogGSB()
            ' This decrement pairs with the increment at the start. Only when no run remains is
            ' WorkingBit cleared and the splash reference dropped.
            XProcessCount -= 1
            If XProcessCount <= 0 Then
                XProcessCount = 0
                WorkingBit = False
                SplashThread = Nothing
                GC.Collect()
            End If
        Else
            ' On this path no splash was started and XProcessCount was never raised, so only the
            ' error flag, the log and the message are needed.
            DBLockedFail = True
            AppendSB(Me.Name.ToString & ": No Printer Detected")
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("The Tow Administrator does not detect any printers installed on this computer. Please install a printer and try printing again.", MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End If

    End Sub

End Class
