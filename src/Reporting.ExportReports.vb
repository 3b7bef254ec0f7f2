' Exports three reports from the Reporting form as comma-separated text files. Each routine first
' runs its query routine, which fills a typed dataset and returns whether records were found. It
' then builds a header line and one line per row in a StringBuilder, writes the text to a fixed
' file name in the current directory, and opens that file with OpenFileForViewing. When the table
' is empty, a message box is shown instead. Progress and errors go to AppendSB, and failures also
' call LogGSB; ProcessingPause, and SplashPause on the error path, are set True while each message
' box is up and False after it closes.
Imports System.Drawing.Printing
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Text.RegularExpressions
Imports CrystalDecisions.Shared
Imports System.IO
Imports Telerik.WinControls.UI
Imports Telerik.WinControls.Data
Imports Telerik.WinControls

Partial Public Class Reporting
    Inherits System.Windows.Forms.Form
#Region " Windows Form Designer generated code "

#End Region

    ''' <summary>
    ''' Runs the dispatch query chosen by parReportName and writes its rows to ExportDSP.csv as 23
    ''' columns, matching the 23 header names below.
    ''' </summary>
    Private Sub ExportDispatchReport(ByVal parReportName As String)
        Dim foundRecords As Boolean

        ' "SPD - Dispatch Log" calls DispatchReportAll("") when SQL_DatabaseType is "MDE" or
        ' "SQL". For any other database type foundRecords stays False and nothing is exported.
        ' Every other report name uses DispatchReportActual("").
        Select Case parReportName
            Case "SPD - Dispatch Log"

                Select Case SQL_DatabaseType
                    Case "MDE"
                        foundRecords = DispatchReportAll("")
                    Case "SQL"
                        foundRecords = DispatchReportAll("")
                End Select

            Case Else
                foundRecords = DispatchReportActual("")
        End Select


        ' When the query finds nothing, the method returns without writing a file or showing a
        ' message.
        If foundRecords Then
            ' These locals are declared once, outside the row loop, and handed to GetDSPFindData
            ' for every row. Each line is built from whatever they hold after that call.
            Dim ZoneCode As String = ""
            Dim VehicleLicense As String = ""
            Dim VehicleVIN As String = ""
            Dim VehicleMake As String = ""
            Dim VehicleModel As String = ""
            Dim VehicleColor As String = ""
            Dim BillingName As String = ""
            Dim TruckNumber As String = ""

            Dim AcctCode As String = ""
            Dim PDCode As String = ""
            Dim ReasonCode As String = ""
            Dim DeptCode As String = ""
            Dim CallNumber As String = ""

            Dim DriverName As String = ""
            Dim PickupLocation As String = ""
            Dim DropLocation As String = ""
            Dim AgencyName As String = ""
            Dim ExtraInfo As String = ""

            ' Unassigned DateTime locals start at DateTime.MinValue. That value falls below the
            ' 1/1/2001 cutoff used in the loop, so it exports as NONE.
            Dim CallReceived As DateTime
            Dim CallDispatched As DateTime
            Dim RequestedPickupTime As DateTime
            Dim SceneArrivalTime As DateTime
            Dim SceneDepartureTime As DateTime
            Dim DropTime As DateTime

            AppendSB("Scan Complete, Exporting Results")

            Try
                Dim sb As System.Text.StringBuilder = New System.Text.StringBuilder
                Dim i, numrows As Integer

                ' Make Columns
                sb.Insert(0, "CALL NUMBER")
                ' The header has 23 names separated by 22 commas. Each row line below must append
                ' its fields in exactly this sequence with the same number of separators.
                sb.Append(",")
                sb.Append("CALL RECEIVED")
                sb.Append(",")
                sb.Append("CALL DISPATCHED")
                sb.Append(",")
                sb.Append("REQUESTED PICKUP TIME")
                sb.Append(",")
                sb.Append("SCENE ARRIVAL TIME")
                sb.Append(",")
                sb.Append("SCENE DEPARTURE TIME")
                sb.Append(",")
                sb.Append("DROP TIME")
                sb.Append(",")
                sb.Append("TRUCK")
                sb.Append(",")
                sb.Append("DRIVER")
                sb.Append(",")
                sb.Append("ACCOUNT CODE")
                sb.Append(",")
                sb.Append("PD CODE")
                sb.Append(",")
                sb.Append("REASON CODE")
                sb.Append(",")
                sb.Append("DEPARTMENT")
                sb.Append(",")
                sb.Append("ZONE")
                sb.Append(",")
                sb.Append("PICKUP LOCATION")
                sb.Append(",")
                sb.Append("DROP LOCATION")
                sb.Append(",")
                sb.Append("LICENSE NUMBER")
                sb.Append(",")
                sb.Append("VIN")
                sb.Append(",")
                sb.Append("MAKE")
                sb.Append(",")
                sb.Append("MODEL")
                sb.Append(",")
                sb.Append("COLOR")
                sb.Append(",")
                sb.Append("BILLING NAME")
                sb.Append(",")
                sb.Append("AGENCY")
                sb.Append(vbNewLine)

                ' SplashProgressMax is one more than the row count. For example, 50 rows give a
                ' maximum of 51, and the loop raises SplashProgress from 0 to 50.
                numrows = Me.DS_tbl_DISPATCH1.tbl_DISPATCH.Count
                If numrows > 0 Then
                    SplashProgressMax = numrows + 1
                    SplashProgress = 0
                End If
                AppendSB("Begin Populating List")
                AppendSB("Record Count = " & numrows)

                ' Only the binding position is reset here. The loop reads rows by the index i, not
                ' through the binding.
                Me.BindingContext(Me.DS_tbl_DISPATCH1, "tbl_DISPATCH").Position = 0

                ' i starts at 0 because an Integer local defaults to zero, so rows 0 through
                ' numrows - 1 are visited.
                While i < numrows
                    GetDSPFindData(i, CallNumber, VehicleLicense, VehicleVIN, VehicleMake, VehicleModel, VehicleColor, BillingName, RequestedPickupTime, SceneArrivalTime, DropTime, SceneDepartureTime, CallReceived, CallDispatched, AcctCode, PDCode, ReasonCode, DeptCode, ZoneCode, TruckNumber, DriverName, PickupLocation, DropLocation, AgencyName, ExtraInfo)

                    ' Fields are written without quotes. The pickup and drop locations have their
                    ' commas removed, but a comma inside any other value splits it into an extra
                    ' column and shifts every later column on that row.
                    sb.Append(CallNumber)
                    sb.Append(",")
                    ' Any timestamp earlier than 1 Jan 2001, including an unset MinValue, is
                    ' written as the literal NONE. Later values are appended through the
                    ' DateTime's own ToString, so their text follows the current culture.
                    If CallReceived < #1/1/2001# Then
                        sb.Append("NONE")
                    Else
                        sb.Append(CallReceived)
                    End If
                    sb.Append(",")
                    If CallDispatched < #1/1/2001# Then
                        sb.Append("NONE")
                    Else
                        sb.Append(CallDispatched)
                    End If
                    sb.Append(",")
                    If RequestedPickupTime < #1/1/2001# Then
                        sb.Append("NONE")
                    Else
                        sb.Append(RequestedPickupTime)
                    End If
                    sb.Append(",")
                    If SceneArrivalTime < #1/1/2001# Then
                        sb.Append("NONE")
                    Else
                        sb.Append(SceneArrivalTime)
                    End If
                    sb.Append(",")
                    If SceneDepartureTime < #1/1/2001# Then
                        sb.Append("NONE")
                    Else
                        sb.Append(SceneDepartureTime)
                    End If
                    sb.Append(",")
                    If DropTime < #1/1/2001# Then
                        sb.Append("NONE")
                    Else
                        sb.Append(DropTime)
                    End If
                    sb.Append(",")
                    ' The row fields go out in header order, not in the order GetDSPFindData takes
                    ' them. TruckNumber lands under TRUCK, AcctCode under ACCOUNT CODE, PDCode under PD CODE, ReasonCode
                    ' under REASON CODE, DeptCode under DEPARTMENT, ZoneCode under ZONE, and VehicleLicense
                    ' through BillingName under LICENSE NUMBER through BILLING NAME. Keep this order in
                    ' step with the header block.
                    sb.Append(TruckNumber)
                    sb.Append(",")
                    sb.Append(DriverName)
                    sb.Append(",")
                    sb.Append(AcctCode)
                    sb.Append(",")
                    sb.Append(PDCode)
                    sb.Append(",")
                    sb.Append(ReasonCode)
                    sb.Append(",")
                    sb.Append(DeptCode)
                    sb.Append(",")
                    sb.Append(ZoneCode)
                    sb.Append(",")
                    sb.Append(RemoveComma(PickupLocation))
                    sb.Append(",")
                    sb.Append(RemoveComma(DropLocation))
                    sb.Append(",")
                    sb.Append(VehicleLicense)
                    sb.Append(",")
                    sb.Append(VehicleVIN)
                    sb.Append(",")
                    sb.Append(VehicleMake)
                    sb.Append(",")
                    sb.Append(VehicleModel)
                    sb.Append(",")
                    sb.Append(VehicleColor)
                    sb.Append(",")
                    sb.Append(BillingName)
                    sb.Append(",")
                    sb.Append(AgencyName)
                    sb.Append(vbNewLine)

                    ' i and SplashProgress advance together, so the splash progress tracks the
                    ' number of rows written.
                    i += 1
                    SplashProgress += 1
                End While

                ' The file is written only when the table has rows. A new StreamWriter on a path
                ' replaces any existing ExportDSP.csv, and CurDir means the location follows the
                ' process's current directory at export time.
                If numrows > 0 Then
                    Dim sw As New StreamWriter(CurDir.ToString & "\ExportDSP.csv")
                    sw.Write(sb.ToString())
                    sw.Close()

                    OpenFileForViewing(CurDir.ToString & "\ExportDSP.csv")
                Else
                    ' ProcessingPause is held True only while the message box is open.
                    ProcessingPause = True
                    MsgBox("There were no records to export, please execute your search again.", MsgBoxStyle.OkOnly, "Export to CSV")
                    ProcessingPause = False
                End If
            Catch ex As Exception
                ' The "(2)" tag, together with the message and stack lines, marks this catch block
                ' in the log that LogGSB handles. The same text is then shown to the user.
                AppendSB(Me.Name.ToString & ": ExportDispatchReport (2)")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()
                ProcessingPause = True
                SplashPause = True
                MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
                SplashPause = False
                ProcessingPause = False
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Runs DetailedSales and, when it reports records, exports the cds_INCOME rows of
    ''' DS_cds_INCOME1 to ExportDSR.csv as ten columns.
    ''' </summary>
    Private Sub ExportDetailedSales()
        Dim foundRecords As Boolean = DetailedSales()
        If foundRecords Then
            AppendSB("Scan Complete (" & Now.ToString & ")")
            AppendSB("Exporting Results")

            Try
                Dim sb As System.Text.StringBuilder = New System.Text.StringBuilder
                Dim i, numrows As Integer

                ' The header order must match the order of the appends in the loop below, as the
                ' TOTAL comment notes.
                sb.Insert(0, "DATE")
                sb.Append(",")
                sb.Append("INVOICE NUMBER")
                sb.Append(",")
                sb.Append("DISPATCH #")
                sb.Append(",")
                sb.Append("CUSTOMER NAME")
                sb.Append(",")
                sb.Append("CASHIER")
                sb.Append(",")
                sb.Append("CHARGE CODE")
                sb.Append(",")
                sb.Append("QTY")
                sb.Append(",")
                sb.Append("BASE")
                sb.Append(",")
                sb.Append("TAX")
                sb.Append(",")
                sb.Append("TOTAL") ' If you modify the columns here, note that the code below must match what is in this section.
                sb.Append(vbNewLine)

                ' SplashProgressMax is one more than the row count. This loop does not change
                ' SplashProgress after setting it to 0.
                numrows = Me.DS_cds_INCOME1.cds_INCOME.Count
                If numrows > 0 Then
                    SplashProgressMax = numrows + 1
                    SplashProgress = 0
                End If
                AppendSB("Record Count = " & numrows)
                ' The loop reads by index, and the binding position is moved to follow it,
                ' starting here at row 0.
                Me.BindingContext(Me.DS_cds_INCOME1, "cds_INCOME").Position = 0

                While i < numrows
                    ' ShortDate formatting drops the time of PAYMENT_DATE and uses the current
                    ' culture's date pattern.
                    sb.Append(FormatDateTime(Me.DS_cds_INCOME1.cds_INCOME.Item(i).PAYMENT_DATE, DateFormat.ShortDate).ToString)

                    sb.Append(",")
                    sb.Append(RemoveComma(Me.DS_cds_INCOME1.cds_INCOME.Item(i).PAYMENT_INVOICE_NUMBER.ToString))
                    sb.Append(",")
                    ' PAYMENT_CHECK_NUMBER fills the DISPATCH # column, and below it
                    ' PAYMENT_CREDIT_CARD_TYPE fills CHARGE CODE. RemovePeriod runs on the output
                    ' of RemoveComma for these text fields.
                    sb.Append(RemovePeriod(RemoveComma(Me.DS_cds_INCOME1.cds_INCOME.Item(i).PAYMENT_CHECK_NUMBER.ToString)))
                    sb.Append(",")
                    sb.Append(RemovePeriod(RemoveComma(Me.DS_cds_INCOME1.cds_INCOME.Item(i).PAYMENT_CUSTOMER_NAME.ToString)))
                    sb.Append(",")
                    sb.Append(RemovePeriod(RemoveComma(Me.DS_cds_INCOME1.cds_INCOME.Item(i).PAYMENT_CASHIER.ToString)))
                    sb.Append(",")
                    sb.Append(RemovePeriod(RemoveComma(Me.DS_cds_INCOME1.cds_INCOME.Item(i).PAYMENT_CREDIT_CARD_TYPE.ToString)))
                    sb.Append(",")
                    ' CStr turns the quantity into text before RemoveComma, so a thousands
                    ' separator could not split the QTY column.
                    sb.Append(RemoveComma(CStr(Me.DS_cds_INCOME1.cds_INCOME.Item(i).PAYMENT_QTY)))
                    sb.Append(",")
                    ' FormatCurrency uses the current culture. For example, 1234.5 becomes
                    ' $1,234.50 under a US culture, and RemoveComma is applied so that separator
                    ' does not create an extra column.
                    sb.Append(RemoveComma(FormatCurrency(Me.DS_cds_INCOME1.cds_INCOME.Item(i).PAYMENT_BASE_AMOUNT)))
                    sb.Append(",")
                    sb.Append(RemoveComma(FormatCurrency(Me.DS_cds_INCOME1.cds_INCOME.Item(i).PAYMENT_TAX_PAID)))
                    sb.Append(",")
                    sb.Append(RemoveComma(FormatCurrency(Me.DS_cds_INCOME1.cds_INCOME.Item(i).PAYMENT_TOTAL)))
                    sb.Append(vbNewLine)


                    i = i + 1
                    ' After each row the binding position moves to the next index. After the last
                    ' row it is set to numrows, one past the final record.
                    Me.BindingContext(Me.DS_cds_INCOME1, "cds_INCOME").Position = i
                End While

                ' A new StreamWriter on this path replaces any earlier ExportDSR.csv in the
                ' current directory.
                If numrows > 0 Then
                    Dim sw As New StreamWriter(CurDir.ToString & "\ExportDSR.csv")
                    sw.Write(sb.ToString())
                    sw.Close()

                    OpenFileForViewing(CurDir.ToString & "\ExportDSR.csv")
                Else
                    ProcessingPause = True
                    MsgBox("There were no records to export, please execute your search again.", MsgBoxStyle.OkOnly, "Export to CSV")
                    ProcessingPause = False
                End If
            Catch ex As Exception
                ' The log tag names this method so that errors here can be told apart from those
                ' in the other exports.
                AppendSB(Me.Name.ToString & ": ExportDetailedSales")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()
                ProcessingPause = True
                SplashPause = True
                MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
                SplashPause = False
                ProcessingPause = False
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Passes parReport to LWOReport and, when it reports records, exports the tbl_LIEN_SALE rows
    ''' of DS_tbl_LIEN_SALE1 to ExportLWO.csv as five columns.
    ''' </summary>
    Private Sub ExportLWOReport(ByVal parReport As String)
        Dim foundRecords As Boolean = LWOReport(parReport)
        If foundRecords Then
            AppendSB("Scan Complete, Exporting Results")
            Try
                Dim sb As System.Text.StringBuilder = New System.Text.StringBuilder
                Dim i, numrows As Integer

                ' The five header names must stay in the same order as the five appends per row in
                ' the loop.
                sb.Insert(0, "TOW DATE")
                sb.Append(",")
                sb.Append("INVOICE NUMBER")
                sb.Append(",")
                sb.Append("WRITE-OFF AMOUNT")
                sb.Append(",")
                sb.Append("WRITE-OFF REASON")
                sb.Append(",")
                sb.Append("PD CODE")
                sb.Append(vbNewLine)

                ' SplashProgressMax is set to numrows + 1 and SplashProgress to 0. The loop below
                ' does not advance SplashProgress.
                numrows = Me.DS_tbl_LIEN_SALE1.tbl_LIEN_SALE.Count
                If numrows > 0 Then
                    SplashProgressMax = numrows + 1
                    SplashProgress = 0
                End If
                AppendSB("Record Count = " & numrows)

                While i < numrows
                    ' LIEN_SALE_DATE fills TOW DATE as a culture-dependent short date with no time
                    ' part.
                    sb.Append(FormatDateTime(Me.DS_tbl_LIEN_SALE1.tbl_LIEN_SALE.Item(i).LIEN_SALE_DATE, DateFormat.ShortDate).ToString)

                    sb.Append(",")
                    sb.Append(RemoveComma(Me.DS_tbl_LIEN_SALE1.tbl_LIEN_SALE.Item(i).LIEN_SALE_INVOICE.ToString))
                    sb.Append(",")
                    ' The amount is turned into a string and then handed to FormatCurrency, which
                    ' converts numeric text back to a number. For example, "250" becomes $250.00
                    ' under a US culture before RemoveComma runs.
                    sb.Append(RemoveComma(FormatCurrency(Me.DS_tbl_LIEN_SALE1.tbl_LIEN_SALE.Item(i).LIEN_SALE_AMOUNT.ToString)))
                    sb.Append(",")
                    ' LIEN_SALE_REASON fills WRITE-OFF REASON, and the next field,
                    ' LIEN_SALE_BUYER_NAME, fills the fifth column, headed PD CODE. Both pass
                    ' through RemoveComma and then RemovePeriod.
                    sb.Append(RemovePeriod(RemoveComma(Me.DS_tbl_LIEN_SALE1.tbl_LIEN_SALE.Item(i).LIEN_SALE_REASON.ToString)))
                    sb.Append(",")
                    sb.Append(RemovePeriod(RemoveComma(Me.DS_tbl_LIEN_SALE1.tbl_LIEN_SALE.Item(i).LIEN_SALE_BUYER_NAME.ToString)))
                    sb.Append(vbNewLine)

                    i = i + 1
                    ' Unlike ExportDetailedSales, this loop does not set the position to 0 first.
                    ' It moves the binding to index i only after each row is appended.
                    Me.BindingContext(Me.DS_tbl_LIEN_SALE1, "tbl_LIEN_SALE").Position = i
                End While

                If numrows > 0 Then
                    ' A new StreamWriter on this path replaces any earlier ExportLWO.csv in the
                    ' current directory. The file is opened for viewing only after the writer is
                    ' closed.
                    Dim sw As New StreamWriter(CurDir.ToString & "\ExportLWO.csv")
                    sw.Write(sb.ToString())
                    sw.Close()

                    OpenFileForViewing(CurDir.ToString & "\ExportLWO.csv")
                Else
                    ProcessingPause = True
                    MsgBox("There were no records to export, please execute your search again.", MsgBoxStyle.OkOnly, "Export to CSV")
                    ProcessingPause = False
                End If
            Catch ex As Exception
                AppendSB(Me.Name.ToString & ": ExportLWOReport (2)")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()
                ProcessingPause = True
                SplashPause = True
                MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
                SplashPause = False
                ProcessingPause = False
            End Try
        End If
    End Sub

End Class
