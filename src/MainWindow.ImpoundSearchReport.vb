' Runs the action chosen in the impound search's report combo box against the current search
' results: a summary report, a bulk update or QB export of the listed invoices, a 40-column CSV
' export, or one invoice report per listed invoice for the registered owner, legal owner, release
' name, auction name or billing customer. Each branch that opens another form first sets shared
' fields such as report names, SQL clauses, the pipe-delimited invoice list and the template type,
' and only then opens that form modally. TimerBypass is raised only while the dialog is open. The
' list-driven branches take invoice numbers from the list view's item text. The CSV branch instead
' walks the rows of qry_IMPOUND_INFO and looks up tbl_RC_DATA for each row. Every click ends with
' LogGSB.
Imports System.IO
Imports System.Text


Partial Public Class MainWindow
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Branches on the combo box text, not its index, so a case runs only when the text matches a
    ''' label exactly. Any other text runs no branch and only reaches the closing LogGSB.
    ''' </summary>
    Private Sub FNDIMPbtnPrintReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FNDIMPbtnPrintReport.Click

        ' These locals receive one CSV row's values from GetIMPFindData and are used only by the
        ' CSV branch. AmountLien and StorageTotal are Single, while the other amounts are Double.
        Dim Balance As Double
        Dim ImpoundDateIMP As Date
        Dim ReleaseDateIMP As Date
        Dim AmountLien As Single
        Dim AmountPaid As Double
        Dim AmountWO As Double
        Dim ProcessIndex As Integer
        Dim ProcessCount As Integer
        Dim StorageTotal As Single

        Select Case FNDIMPcboPrintReport.Text
            Case "Print Summary"
                AppendSB("Impound Search - Click Print Report")
                ' The summary reuses the condition held in TempSQLWhereIMP, so it covers the same
                ' rows as that filter rather than the list view items.
                SQLWhereClause = " WHERE " & TempSQLWhereIMP
                Dim ImpoundSQL As String
                ' The five trailing empty strings are passed to PrintInventorySQL as they stand;
                ' its full result becomes SQLSelectClause for the report dialog.
                ImpoundSQL = PrintInventorySQL(SQLWhereClause, "", "", "", "", "")
                ' PrintPrev, PrintDS, ReportType, ReportSource and SQLSelectClause are all
                ' assigned before PRINT_VIEW is created, so the modal dialog opens with this
                ' report's values already in place.
                PrintPrev = True
                PrintDS = "IMPDS"
                ReportType = "CR_XI_CUSTOM_LIST_IMP"
                ReportSource = "CR_XI_CUSTOM_LIST_IMP.rpt"
                SQLSelectClause = ImpoundSQL
                TimerBypass = True
                ' ShowDialog blocks until the viewer closes, and Using disposes it afterwards, so
                ' TimerBypass is lowered only once the user has finished with the report.
                Using frmRepView As New PRINT_VIEW
                    frmRepView.ShowDialog(Me)
                End Using
                TimerBypass = False
                AppendSB("End Print Report")

            Case "Bulk Update"
                AppendSB("Impound Search - Click Bulk Update")
                ProcessIndex = 0
                ' The count is taken once, before the loop, so the loop covers exactly the items
                ' present when the button was clicked.
                ProcessCount = FNDIMPlvwInventory.Items.Count
                ' BUInvoiceList is reset first, so invoices left over from an earlier bulk action
                ' never carry into this one.
                BUInvoiceList = ""
                If ProcessCount > 0 Then
                    Do While ProcessIndex < ProcessCount
                        ' Joins item texts with "|" and no trailing separator; for items A1, B2
                        ' and C3 the list becomes "A1|B2|C3".
                        If BUInvoiceList = "" Then
                            BUInvoiceList = FNDIMPlvwInventory.Items(ProcessIndex).Text.ToString
                        Else
                            BUInvoiceList = BUInvoiceList & "|" & FNDIMPlvwInventory.Items(ProcessIndex).Text.ToString
                        End If
                        ProcessIndex = ProcessIndex + 1
                    Loop
                    ' TemplateType "IMP" and BUInvoiceList are set before BulkUpdates opens. An
                    ' empty list view skips the dialog and the closing log line entirely.
                    TemplateType = "IMP"
                    TimerBypass = True
                    Using frmBulkUpdates As New BulkUpdates
                        frmBulkUpdates.ShowDialog(Me)
                    End Using
                    TimerBypass = False
                    AppendSB("End Bulk Update")
                End If

            Case "Export to QB"
                AppendSB("Impound Search - Click QB Export")
                ' Builds the same pipe-delimited BUInvoiceList as the Bulk Update branch, for
                ' example "A1|B2", and again opens nothing when the list view is empty.
                ProcessIndex = 0
                ProcessCount = FNDIMPlvwInventory.Items.Count
                BUInvoiceList = ""
                If ProcessCount > 0 Then
                    Do While ProcessIndex < ProcessCount
                        If BUInvoiceList = "" Then
                            BUInvoiceList = FNDIMPlvwInventory.Items(ProcessIndex).Text.ToString
                        Else
                            BUInvoiceList = BUInvoiceList & "|" & FNDIMPlvwInventory.Items(ProcessIndex).Text.ToString
                        End If
                        ProcessIndex = ProcessIndex + 1
                    Loop
                    ' TemplateType is set to "IMP" just as for bulk updates, before QBMain is
                    ' shown modally.
                    TemplateType = "IMP"
                    TimerBypass = True
                    Using frmQB As New QBMain
                        frmQB.ShowDialog(Me)
                    End Using
                    TimerBypass = False
                    AppendSB("End QB Export")
                End If

            Case "Export to CSV"
                ' WorkingBit is raised before any work starts and is lowered only when the nesting
                ' counter below returns to zero.
                WorkingBit = True
                ' XProcessCount counts nested export runs. Only the outermost run, where the count
                ' goes from 0 to 1, resets the splash progress and starts the queue processor. A
                ' re-entered run takes the count to 2 and starts nothing new.
                XProcessCount += 1
                Dim QueueProcessing As New ClassXProcessing(10)
                If XProcessCount <= 1 Then
                    XProcessCount = 1
                    ' Progress is first seeded as 1 of 100 and then rescaled once the row count is
                    ' known.
                    SplashProgressMax = 100
                    SplashProgress = 1
                    QueueProcessing.Start()
                End If

                Try
                    AppendSB("Impound Search - Click Export to CSV")
                    Dim csv As New StringBuilder
                    Dim InvoiceNumber As String
                    Dim StorageDays As String
                    Dim VIN As String
                    Dim LicensePlate As String
                    Dim Make As String
                    Dim Model As String
                    Dim VehicleColor As String
                    Dim REO As String
                    Dim StorageAgent As String
                    Dim VehicleInfo As String
                    Dim LienStatus As String
                    Dim VehicleYear As String
                    Dim LicenseYear As String
                    Dim InventoryStatus As String
                    Dim State As String

                    ProcessIndex = 0
                    ' The export walks the dataset rows of qry_IMPOUND_INFO, not the list view, so
                    ' the row count and order come from DS_IMP_Find_Results1.
                    ProcessCount = DS_IMP_Find_Results1.qry_IMPOUND_INFO.Count

                    '************************************************
                    'ADD COMMAS BETWEEN COLUMN FIELDS
                    '************************************************
                    csv.Insert(0, "INVOICE NUMBER") : csv.Append(",")
                    ' The header has 40 columns and each data row must append exactly 40 values in
                    ' the same order. STORAGE DAYS appears twice, at positions 5 and 37, and each
                    ' position receives a different value.
                    csv.Append("IMPOUND DATE") : csv.Append(",")
                    csv.Append("AUTHORIZED BY") : csv.Append(",")
                    csv.Append("STORAGE LOT") : csv.Append(",")
                    csv.Append("STORAGE DAYS") : csv.Append(",")
                    csv.Append("INVENTORY STATUS") : csv.Append(",")
                    csv.Append("RELEASE/AUCTION DATE") : csv.Append(",")
                    csv.Append("LICENSE NUMBER") : csv.Append(",")
                    csv.Append("LICENSE STATE") : csv.Append(",")
                    csv.Append("VIN") : csv.Append(",")
                    csv.Append("MAKE") : csv.Append(",")
                    csv.Append("MODEL") : csv.Append(",")
                    csv.Append("YEAR") : csv.Append(",")
                    csv.Append("COLOR") : csv.Append(",")
                    csv.Append("RO NAME") : csv.Append(",")
                    csv.Append("AMOUNT OF LIEN") : csv.Append(",")
                    csv.Append("AMOUNT PAID") : csv.Append(",")
                    csv.Append("LIEN WRITE OFF") : csv.Append(",")
                    csv.Append("BALANCE DUE") : csv.Append(",")
                    csv.Append("LIEN STATUS") : csv.Append(",")
                    csv.Append("REG STATUS/LIC YEAR") : csv.Append(",")
                    csv.Append("ACCT REF #") : csv.Append(",")
                    csv.Append("REASON CODE") : csv.Append(",")
                    csv.Append("PD CODE") : csv.Append(",")
                    csv.Append("DEPT. RECORD") : csv.Append(",")
                    csv.Append("ZONE #") : csv.Append(",")
                    csv.Append("CALL TIME") : csv.Append(",")
                    csv.Append("PICKUP TIME REQUESTED") : csv.Append(",")
                    csv.Append("TIME DISPATCHED") : csv.Append(",")
                    csv.Append("ARRIVAL/PICKUP TIME") : csv.Append(",")
                    csv.Append("SCENE DEPARTURE TIME") : csv.Append(",")
                    csv.Append("DROP TIME") : csv.Append(",")
                    csv.Append("IMPOUND LOCATION") : csv.Append(",")
                    csv.Append("OFFICER NAME") : csv.Append(",")
                    csv.Append("OFFICER BADGE #") : csv.Append(",")
                    csv.Append("STORAGE RATE") : csv.Append(",")
                    csv.Append("STORAGE DAYS") : csv.Append(",")
                    csv.Append("TOW OFFICE") : csv.Append(",")
                    csv.Append("PUBLIC AGENCY") : csv.Append(",")
                    csv.Append("PRIVATE PARTY")
                    ' vbNewLine ends the header with the platform line break, which is CRLF on
                    ' Windows.
                    csv.Append(vbNewLine)

                    If ProcessCount > 0 Then
                        ' Progress is scaled to row count plus one, and each row adds one step;
                        ' for 50 rows the maximum is 51 and the loop ends at 50.
                        SplashProgressMax = ProcessCount + 1
                        SplashProgress = 0
                    End If
                    AppendSB("Begin Populating List")
                    AppendSB("Record Count = " & ProcessCount)

                    ' Moves the binding manager's current record to the first row before the loop.
                    ' The loop itself reads rows by ProcessIndex, not by this position.
                    BindingContext(DS_IMP_Find_Results1, "qry_IMPOUND_INFO").Position = 0
                    ' The text variables are cleared once, before the loop, so each has a defined
                    ' value before the first GetIMPFindData call.
                    StorageDays = ""
                    VIN = ""
                    LicensePlate = ""
                    Make = ""
                    Model = ""
                    VehicleColor = ""
                    REO = ""
                    StorageAgent = ""
                    VehicleInfo = ""
                    LienStatus = ""
                    InvoiceNumber = ""
                    VehicleYear = ""
                    LicenseYear = ""
                    InventoryStatus = ""
                    State = ""
                    ' KeepDBConnectionOpen stays raised for the whole loop. It is lowered, and
                    ' oConnTowAdmin is closed if open, both after the loop and in the Catch, so
                    ' neither path leaves it set.
                    KeepDBConnectionOpen = True
                    Do While ProcessIndex < ProcessCount
                        ' Fills the row's locals for the record at ProcessIndex. Other columns are
                        ' read directly from qry_IMPOUND_INFO(ProcessIndex) further down.
                        GetIMPFindData(ProcessIndex, _
                                          InvoiceNumber, _
                                          ImpoundDateIMP, _
                                          LicensePlate, _
                                          VIN, _
                                          Make, _
                                          Model, _
                                          VehicleColor, _
                                          REO, _
                                          Balance, _
                                          LienStatus, _
                                          StorageDays, _
                                          StorageAgent, _
                                          VehicleInfo, _
                                          ReleaseDateIMP, _
                                          VehicleYear, _
                                          LicenseYear, _
                                          InventoryStatus, _
                                          AmountWO, _
                                          AmountPaid, _
                                          State, _
                                          AmountLien, _
                                          StorageTotal)

                        ' Reloads tbl_RC_DATA for this invoice only, with single quotes doubled
                        ' for SQL; an invoice A'12 gives the condition RC_DATA_IMP_INVOICE =
                        ' 'A''12'.
                        Load_tbl_RC_DATA(" WHERE RC_DATA_IMP_INVOICE = '" & Replace(InvoiceNumber, "'", "''") & "'")

                        ' The invoice is written between literal single quotes, so 00123 appears
                        ' as '00123', and it is not passed through RemoveComma.
                        csv.Append("'" & InvoiceNumber & "'") : csv.Append(",")
                        ' The Date is converted to text implicitly and then passed through
                        ' RemoveComma, like the release date further down.
                        csv.Append(RemoveComma(ImpoundDateIMP)) : csv.Append(",")

                        ' AUTHORIZED BY takes AGENCY_NAME straight from the dataset row, and a
                        ' value of "." becomes an empty column. The same field is written again as
                        ' PUBLIC AGENCY near the end of the row.
                        If DS_IMP_Find_Results1.qry_IMPOUND_INFO(ProcessIndex).AGENCY_NAME.ToString = "." Then
                            csv.Append("")
                        Else
                            csv.Append(RemoveComma(DS_IMP_Find_Results1.qry_IMPOUND_INFO(ProcessIndex).AGENCY_NAME.ToString))
                        End If : csv.Append(",")

                        ' STORAGE LOT takes StorageAgent. Here and in the fields that follow, "."
                        ' is treated as no value and appended as an empty string, so only the
                        ' separator comma is written.
                        If StorageAgent = "." Then
                            csv.Append("")
                        Else
                            csv.Append(RemoveComma(StorageAgent))
                        End If : csv.Append(",")

                        If StorageDays = "." Then
                            csv.Append("")
                        Else
                            csv.Append(RemoveComma(StorageDays))
                        End If : csv.Append(",")

                        If InventoryStatus = "." Then
                            csv.Append("")
                        Else
                            csv.Append(RemoveComma(InventoryStatus))
                        End If : csv.Append(",")

                        ' The release date is written even when the record has none, in whatever
                        ' text its Date value converts to.
                        csv.Append(RemoveComma(ReleaseDateIMP)) : csv.Append(",")

                        If LicensePlate = "." Then
                            csv.Append("")
                        Else
                            csv.Append(RemoveComma(LicensePlate))
                        End If : csv.Append(",")

                        ' LICENSE STATE takes the State value returned by GetIMPFindData.
                        If State = "." Then
                            csv.Append("")
                        Else
                            csv.Append(RemoveComma(State))
                        End If : csv.Append(",")

                        If VIN = "." Then
                            csv.Append("")
                        Else
                            csv.Append(RemoveComma(VIN))
                        End If : csv.Append(",")

                        If Make = "." Then
                            csv.Append("")
                        Else
                            csv.Append(RemoveComma(Make))
                        End If : csv.Append(",")

                        If Model = "." Then
                            csv.Append("")
                        Else
                            csv.Append(RemoveComma(Model))
                        End If : csv.Append(",")

                        If VehicleYear = "." Then
                            csv.Append("")
                        Else
                            csv.Append(RemoveComma(VehicleYear))
                        End If : csv.Append(",")

                        If VehicleColor = "." Then
                            csv.Append("")
                        Else
                            csv.Append(RemoveComma(VehicleColor))
                        End If : csv.Append(",")

                        ' RO NAME takes the REO value.
                        If REO = "." Then
                            csv.Append("")
                        Else
                            csv.Append(RemoveComma(REO))
                        End If : csv.Append(",")

                        ' FormatCurrency uses the current culture, so in en-US 1234.5 becomes
                        ' "$1,234.50" before RemoveComma is applied. The four amounts fill AMOUNT
                        ' OF LIEN, AMOUNT PAID, LIEN WRITE OFF and BALANCE DUE in that order.
                        csv.Append(RemoveComma(FormatCurrency(AmountLien))) : csv.Append(",")
                        csv.Append(RemoveComma(FormatCurrency(AmountPaid))) : csv.Append(",")
                        csv.Append(RemoveComma(FormatCurrency(AmountWO))) : csv.Append(",")
                        csv.Append(RemoveComma(FormatCurrency(Balance))) : csv.Append(",")

                        If LienStatus = "." Then
                            csv.Append("")
                        Else
                            csv.Append(RemoveComma(LienStatus))
                        End If : csv.Append(",")

                        ' REG STATUS/LIC YEAR takes LicenseYear.
                        If LicenseYear = "." Then
                            csv.Append("")
                        Else
                            csv.Append(RemoveComma(LicenseYear))
                        End If : csv.Append(",")

                        ' When the invoice has tbl_RC_DATA rows, only the first row is used, and
                        ' "." is written as "N/A" rather than left empty. With no rows, all five
                        ' columns become "N/A".
                        If BindingContext(DS_tbl_RC_DATA1, "tbl_RC_DATA").Count > 0 Then

                            If DS_tbl_RC_DATA1.tbl_RC_DATA(0).RC_DATA_ACCT_REFERENCE.ToString = "." Then
                                csv.Append("N/A")
                            Else
                                csv.Append(RemoveComma(DS_tbl_RC_DATA1.tbl_RC_DATA(0).RC_DATA_ACCT_REFERENCE.ToString))
                            End If : csv.Append(",")

                            If DS_tbl_RC_DATA1.tbl_RC_DATA(0).RC_DATA_REASON_CODE.ToString = "." Then
                                csv.Append("N/A")
                            Else
                                csv.Append(RemoveComma(DS_tbl_RC_DATA1.tbl_RC_DATA(0).RC_DATA_REASON_CODE.ToString))
                            End If : csv.Append(",")

                            If DS_tbl_RC_DATA1.tbl_RC_DATA(0).RC_DATA_PD_CODE.ToString = "." Then
                                csv.Append("N/A")
                            Else
                                csv.Append(RemoveComma(DS_tbl_RC_DATA1.tbl_RC_DATA(0).RC_DATA_PD_CODE.ToString))
                            End If : csv.Append(",")

                            If DS_tbl_RC_DATA1.tbl_RC_DATA(0).RC_DATA_DEPT_RECORD.ToString = "." Then
                                csv.Append("N/A")
                            Else
                                csv.Append(RemoveComma(DS_tbl_RC_DATA1.tbl_RC_DATA(0).RC_DATA_DEPT_RECORD.ToString))
                            End If : csv.Append(",")

                            If DS_tbl_RC_DATA1.tbl_RC_DATA(0).RC_DATA_ZONE_NUMBER.ToString = "." Then
                                csv.Append("N/A")
                            Else
                                ' Neither ZONE # branch appends its own comma; the single comma
                                ' after End If ends column 26 for both the found and not-found
                                ' paths.
                                csv.Append(RemoveComma(DS_tbl_RC_DATA1.tbl_RC_DATA(0).RC_DATA_ZONE_NUMBER.ToString))
                            End If
                        Else
                            csv.Append("N/A") : csv.Append(",")
                            csv.Append("N/A") : csv.Append(",")
                            csv.Append("N/A") : csv.Append(",")
                            csv.Append("N/A") : csv.Append(",")
                            csv.Append("N/A")
                        End If : csv.Append(",")

                        ' CALL_TIME is compared as the text ToString gives under the current
                        ' culture. A match with the 1/1/1901 midnight text, or ".", is written as
                        ' "None". Any other value is written without RemoveComma.
                        If DS_IMP_Find_Results1.qry_IMPOUND_INFO(ProcessIndex).CALL_TIME.ToString = "1/1/1901 12:00:00 AM" Then
                            csv.Append("None")
                        ElseIf DS_IMP_Find_Results1.qry_IMPOUND_INFO(ProcessIndex).CALL_TIME.ToString = "." Then
                            csv.Append("None")
                        Else
                            csv.Append(DS_IMP_Find_Results1.qry_IMPOUND_INFO(ProcessIndex).CALL_TIME.ToString)
                        End If : csv.Append(",")

                        ' PICKUP_TIME_REQUESTED fills PICKUP TIME REQUESTED, using the same "None"
                        ' rule as the call time.
                        If DS_IMP_Find_Results1.qry_IMPOUND_INFO(ProcessIndex).PICKUP_TIME_REQUESTED.ToString = "1/1/1901 12:00:00 AM" Then
                            csv.Append("None")
                        ElseIf DS_IMP_Find_Results1.qry_IMPOUND_INFO(ProcessIndex).PICKUP_TIME_REQUESTED.ToString = "." Then
                            csv.Append("None")
                        Else
                            csv.Append(DS_IMP_Find_Results1.qry_IMPOUND_INFO(ProcessIndex).PICKUP_TIME_REQUESTED.ToString)
                        End If : csv.Append(",")

                        ' TIME DISPATCHED takes PICKUP_TIME_ESTIMATED.
                        If DS_IMP_Find_Results1.qry_IMPOUND_INFO(ProcessIndex).PICKUP_TIME_ESTIMATED.ToString = "1/1/1901 12:00:00 AM" Then
                            csv.Append("None")
                        ElseIf DS_IMP_Find_Results1.qry_IMPOUND_INFO(ProcessIndex).PICKUP_TIME_ESTIMATED.ToString = "." Then
                            csv.Append("None")
                        Else
                            csv.Append(DS_IMP_Find_Results1.qry_IMPOUND_INFO(ProcessIndex).PICKUP_TIME_ESTIMATED.ToString)
                        End If : csv.Append(",")

                        ' ARRIVAL/PICKUP TIME takes PICKUP_TIME_ACTUAL.
                        If DS_IMP_Find_Results1.qry_IMPOUND_INFO(ProcessIndex).PICKUP_TIME_ACTUAL.ToString = "1/1/1901 12:00:00 AM" Then
                            csv.Append("None")
                        ElseIf DS_IMP_Find_Results1.qry_IMPOUND_INFO(ProcessIndex).PICKUP_TIME_ACTUAL.ToString = "." Then
                            csv.Append("None")
                        Else
                            csv.Append(DS_IMP_Find_Results1.qry_IMPOUND_INFO(ProcessIndex).PICKUP_TIME_ACTUAL.ToString)
                        End If : csv.Append(",")

                        ' SCENE DEPARTURE TIME takes DROP_TIME_ESTIMATED.
                        If DS_IMP_Find_Results1.qry_IMPOUND_INFO(ProcessIndex).DROP_TIME_ESTIMATED.ToString = "1/1/1901 12:00:00 AM" Then
                            csv.Append("None")
                        ElseIf DS_IMP_Find_Results1.qry_IMPOUND_INFO(ProcessIndex).DROP_TIME_ESTIMATED.ToString = "." Then
                            csv.Append("None")
                        Else
                            csv.Append(DS_IMP_Find_Results1.qry_IMPOUND_INFO(ProcessIndex).DROP_TIME_ESTIMATED.ToString)
                        End If : csv.Append(",")

                        ' DROP TIME takes DROP_TIME_ACTUAL.
                        If DS_IMP_Find_Results1.qry_IMPOUND_INFO(ProcessIndex).DROP_TIME_ACTUAL.ToString = "1/1/1901 12:00:00 AM" Then
                            csv.Append("None")
                        ElseIf DS_IMP_Find_Results1.qry_IMPOUND_INFO(ProcessIndex).DROP_TIME_ACTUAL.ToString = "." Then
                            csv.Append("None")
                        Else
                            csv.Append(DS_IMP_Find_Results1.qry_IMPOUND_INFO(ProcessIndex).DROP_TIME_ACTUAL.ToString)
                        End If : csv.Append(",")

                        ' IMPOUND LOCATION joins location, street, city and state into one column.
                        ' An empty or "." part is skipped, but the following space is still
                        ' appended. Lot A, an empty street, Springfield and CA give "Lot A
                        ' Springfield CA" with a double space.
                        If DS_IMP_Find_Results1.qry_IMPOUND_INFO(ProcessIndex).IMPOUND_LOC.ToString = "" Then
                        ElseIf DS_IMP_Find_Results1.qry_IMPOUND_INFO(ProcessIndex).IMPOUND_LOC.ToString = "." Then
                        Else
                            csv.Append(RemoveComma(DS_IMP_Find_Results1.qry_IMPOUND_INFO(ProcessIndex).IMPOUND_LOC.ToString))
                        End If
                        csv.Append(" ")
                        If DS_IMP_Find_Results1.qry_IMPOUND_INFO(ProcessIndex).IMPOUND_LOC_ST_ADD.ToString = "" Then
                        ElseIf DS_IMP_Find_Results1.qry_IMPOUND_INFO(ProcessIndex).IMPOUND_LOC_ST_ADD.ToString = "." Then
                        Else
                            csv.Append(RemoveComma(DS_IMP_Find_Results1.qry_IMPOUND_INFO(ProcessIndex).IMPOUND_LOC_ST_ADD.ToString))
                        End If
                        csv.Append(" ")
                        If DS_IMP_Find_Results1.qry_IMPOUND_INFO(ProcessIndex).IMPOUND_LOC_CITY.ToString = "" Then
                        ElseIf DS_IMP_Find_Results1.qry_IMPOUND_INFO(ProcessIndex).IMPOUND_LOC_CITY.ToString = "." Then
                        Else
                            csv.Append(RemoveComma(DS_IMP_Find_Results1.qry_IMPOUND_INFO(ProcessIndex).IMPOUND_LOC_CITY.ToString))
                        End If
                        csv.Append(" ")
                        If DS_IMP_Find_Results1.qry_IMPOUND_INFO(ProcessIndex).IMPOUND_LOC_STATE.ToString = "" Then
                        ElseIf DS_IMP_Find_Results1.qry_IMPOUND_INFO(ProcessIndex).IMPOUND_LOC_STATE.ToString = "." Then
                        Else
                            csv.Append(RemoveComma(DS_IMP_Find_Results1.qry_IMPOUND_INFO(ProcessIndex).IMPOUND_LOC_STATE.ToString))
                        End If : csv.Append(",")

                        ' OFFICER NAME, like the fields that follow, treats both "" and "." as no
                        ' value and leaves the column empty.
                        If DS_IMP_Find_Results1.qry_IMPOUND_INFO(ProcessIndex).OFFICER_NAME.ToString = "" Then
                        ElseIf DS_IMP_Find_Results1.qry_IMPOUND_INFO(ProcessIndex).OFFICER_NAME.ToString = "." Then
                        Else
                            csv.Append(RemoveComma(DS_IMP_Find_Results1.qry_IMPOUND_INFO(ProcessIndex).OFFICER_NAME.ToString))
                        End If : csv.Append(",")

                        If DS_IMP_Find_Results1.qry_IMPOUND_INFO(ProcessIndex).OFFICER_BADGE.ToString = "" Then
                        ElseIf DS_IMP_Find_Results1.qry_IMPOUND_INFO(ProcessIndex).OFFICER_BADGE.ToString = "." Then
                        Else
                            csv.Append(RemoveComma(DS_IMP_Find_Results1.qry_IMPOUND_INFO(ProcessIndex).OFFICER_BADGE.ToString))
                        End If : csv.Append(",")

                        ' STORAGE RATE takes AGENCY_DAILY_RATE, and the second STORAGE DAYS header
                        ' takes StorageTotal, which is appended in the invariant culture so a
                        ' decimal comma cannot split the column.
                        csv.Append(RemoveComma(((DS_IMP_Find_Results1.qry_IMPOUND_INFO(ProcessIndex).AGENCY_DAILY_RATE.ToString)))) : csv.Append(",")
                        csv.Append(StorageTotal.ToString(System.Globalization.CultureInfo.InvariantCulture)) : csv.Append(",")

                        ' TOW OFFICE takes COMPANY_NAME.
                        If DS_IMP_Find_Results1.qry_IMPOUND_INFO(ProcessIndex).COMPANY_NAME.ToString = "" Then
                        ElseIf DS_IMP_Find_Results1.qry_IMPOUND_INFO(ProcessIndex).COMPANY_NAME.ToString = "." Then
                        Else
                            csv.Append(RemoveComma(DS_IMP_Find_Results1.qry_IMPOUND_INFO(ProcessIndex).COMPANY_NAME.ToString))
                        End If : csv.Append(",")

                        ' PUBLIC AGENCY repeats AGENCY_NAME, already written as AUTHORIZED BY.
                        ' Here an empty string is also left out explicitly.
                        If DS_IMP_Find_Results1.qry_IMPOUND_INFO(ProcessIndex).AGENCY_NAME.ToString = "" Then
                        ElseIf DS_IMP_Find_Results1.qry_IMPOUND_INFO(ProcessIndex).AGENCY_NAME.ToString = "." Then
                        Else
                            csv.Append(RemoveComma(DS_IMP_Find_Results1.qry_IMPOUND_INFO(ProcessIndex).AGENCY_NAME.ToString))
                        End If : csv.Append(",")

                        ' PRIVATE PARTY takes AGENT_NAME. It is the 40th and last column, so no
                        ' comma follows it, only the line break.
                        If DS_IMP_Find_Results1.qry_IMPOUND_INFO(ProcessIndex).AGENT_NAME.ToString = "" Then
                        ElseIf DS_IMP_Find_Results1.qry_IMPOUND_INFO(ProcessIndex).AGENT_NAME.ToString = "." Then
                        Else
                            csv.Append(RemoveComma(DS_IMP_Find_Results1.qry_IMPOUND_INFO(ProcessIndex).AGENT_NAME.ToString))
                        End If
                        csv.Append(vbNewLine)

                        ' The index and the splash progress advance together, one step per written
                        ' row.
                        ProcessIndex += 1
                        SplashProgress = SplashProgress + 1
                    Loop
                    KeepDBConnectionOpen = False : If oConnTowAdmin.State = ConnectionState.Open Then oConnTowAdmin.Close()
                    ' With no rows, the loop is skipped, no file is written and the user is told
                    ' to search again. ProcessingPause is raised only while that message box is
                    ' shown.
                    If ProcessCount > 0 Then
                        AppendSB("Comma delimited list generated, saving file.")
                        ' The file goes to the current directory as ExportIMP.csv. StreamWriter
                        ' with only a path overwrites any existing file, which fails if another
                        ' program still holds it open.
                        Dim CSVsw As New StreamWriter(CurDir.ToString & "\ExportIMP.csv")
                        CSVsw.Write(csv.ToString)
                        CSVsw.Close()
                        AppendSB("File saved, opening file for viewing.")
                        ' The file is closed before OpenFileForViewing is called, so the viewer
                        ' receives a complete file.
                        OpenFileForViewing(CurDir.ToString & "\ExportIMP.csv")
                    Else
                        ProcessingPause = True
                        MsgBox("There were no records to export, please execute your search again.", , "Export to CSV")
                        ProcessingPause = False
                    End If
                    ' The builder is emptied and released once the file is written or skipped.
                    csv.Remove(0, csv.Length)
                    csv = Nothing
                Catch ex As Exception
                    ' The connection flag and connection are cleaned up first, so a failure part
                    ' way through the rows does not leave the loop's open-connection state behind.
                    KeepDBConnectionOpen = False : If oConnTowAdmin.State = ConnectionState.Open Then oConnTowAdmin.Close()
                    ' The form name, message and stack trace are logged before any dialog appears,
                    ' and LogGSB writes them out right away.
                    AppendSB(Name.ToString & ": FNDIMP PrintReport")
                    AppendSB("Message: " & ex.Message)
                    AppendSB("Stack: " & ex.StackTrace)
                    LogGSB()
                    ProcessingPause = True
                    SplashPause = True
                    ' A message containing "process cannot access" usually comes from writing
                    ' ExportIMP.csv while another program has it open, so the user gets a hint
                    ' about closing the file. Any other error shows its message and stack trace.
                    If ex.Message Like "*process cannot access*" Then
                        MsgBox("The previous CSV export is still open. Please save and close the file to a different location before trying to export a new set of records.", , "Export to CSV")
                    Else
                        MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, , Text.ToString & " Error")
                    End If
                    SplashPause = False
                    ProcessingPause = False
                End Try
                ' Runs after both success and failure, so every run that incremented XProcessCount
                ' also decrements it. WorkingBit is lowered only when the count reaches zero, and
                ' the count is clamped so it never drops below zero.
                XProcessCount -= 1
                If XProcessCount <= 0 Then
                    XProcessCount = 0
                    WorkingBit = False
                    QueueProcessing = Nothing
                    GC.Collect()
                End If

            Case "Print Invoice (RO)"
                AppendSB("Print Invoice to Registered Owner...")
                ' Progress is set straight to 66 of the current maximum, and nothing in this loop
                ' advances it.
                SplashProgress = 66
                PrintPrev = True
                PrintDS = "IMPDS"
                ReportType = "CR_XI_BILLING_IMPOUND_RO"
                ReportSource = "CR_XI_BILLING_IMPOUND_RO.rpt"
                ' One builder is reused for every invoice. It is cleared at the end of each pass,
                ' so Insert at 0 always starts a fresh WHERE clause.
                Dim InvList As New StringBuilder
                ProcessIndex = 0
                ProcessCount = FNDIMPlvwInventory.Items.Count
                ' One modal report opens per list view item, in list order. An empty list runs no
                ' iterations and opens nothing.
                Do While ProcessIndex < ProcessCount
                    AppendSB("Printing " & ProcessIndex + 1 & " of " & ProcessCount)
                    InvList.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
                    ' Quotes are doubled for SQL, so item 12'3 gives " WHERE
                    ' tbl_IMPOUNDS.INVOICE_NUMBER = '12''3'". IMPPrintInvoiceNumber receives the
                    ' raw item text instead.
                    InvList.Append(Replace(FNDIMPlvwInventory.Items(ProcessIndex).Text, "'", "''"))
                    InvList.Append("'")
                    ' Both clauses are assigned before PRINT_VIEW is created, so each dialog opens
                    ' with the current invoice's values.
                    SQLWhereClause = InvList.ToString
                    SQLSelectClause = IMPPrintInvoiceNumber(FNDIMPlvwInventory.Items(ProcessIndex).Text)
                    TimerBypass = True
                    Using frmRepView As New PRINT_VIEW
                        frmRepView.ShowDialog(Me)
                    End Using
                    TimerBypass = False
                    InvList.Remove(0, InvList.Length)
                    ProcessIndex += 1
                Loop
                InvList.Remove(0, InvList.Length)
                InvList = Nothing

            ' This branch follows the same per-invoice loop as the RO branch; only ReportType and
            ' ReportSource differ, selecting the LO billing report.
            Case "Print Invoice (LO)"
                AppendSB("Print Invoice to Legal Owner...")
                SplashProgress = 66
                PrintPrev = True
                PrintDS = "IMPDS"
                ReportType = "CR_XI_BILLING_IMPOUND_LO"
                ReportSource = "CR_XI_BILLING_IMPOUND_LO.rpt"
                Dim InvList As New StringBuilder
                ProcessIndex = 0
                ProcessCount = FNDIMPlvwInventory.Items.Count
                Do While ProcessIndex < ProcessCount
                    AppendSB("Printing " & ProcessIndex + 1 & " of " & ProcessCount)
                    InvList.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
                    InvList.Append(Replace(FNDIMPlvwInventory.Items(ProcessIndex).Text, "'", "''"))
                    InvList.Append("'")
                    SQLWhereClause = InvList.ToString
                    SQLSelectClause = IMPPrintInvoiceNumber(FNDIMPlvwInventory.Items(ProcessIndex).Text)
                    TimerBypass = True
                    Using frmRepView As New PRINT_VIEW
                        frmRepView.ShowDialog(Me)
                    End Using
                    TimerBypass = False
                    InvList.Remove(0, InvList.Length)
                    ProcessIndex += 1
                Loop
                InvList.Remove(0, InvList.Length)
                InvList = Nothing

            ' This branch matches the RO loop but selects the RN billing report, one dialog per
            ' listed invoice.
            Case "Print Invoice (Release)"
                AppendSB("Print Invoice to Release Name...")
                SplashProgress = 66
                PrintPrev = True
                PrintDS = "IMPDS"
                ReportType = "CR_XI_BILLING_IMPOUND_RN"
                ReportSource = "CR_XI_BILLING_IMPOUND_RN.rpt"
                Dim InvList As New StringBuilder
                ProcessIndex = 0
                ProcessCount = FNDIMPlvwInventory.Items.Count
                Do While ProcessIndex < ProcessCount
                    AppendSB("Printing " & ProcessIndex + 1 & " of " & ProcessCount)
                    InvList.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
                    InvList.Append(Replace(FNDIMPlvwInventory.Items(ProcessIndex).Text, "'", "''"))
                    InvList.Append("'")
                    SQLWhereClause = InvList.ToString
                    SQLSelectClause = IMPPrintInvoiceNumber(FNDIMPlvwInventory.Items(ProcessIndex).Text)
                    TimerBypass = True
                    Using frmRepView As New PRINT_VIEW
                        frmRepView.ShowDialog(Me)
                    End Using
                    TimerBypass = False
                    InvList.Remove(0, InvList.Length)
                    ProcessIndex += 1
                Loop
                InvList.Remove(0, InvList.Length)
                InvList = Nothing

            ' This branch matches the RO loop but selects the AN billing report.
            Case "Print Invoice (Auction)"
                AppendSB("Print Invoice to Auction Name...")
                SplashProgress = 66
                PrintPrev = True
                PrintDS = "IMPDS"
                ReportType = "CR_XI_BILLING_IMPOUND_AN"
                ReportSource = "CR_XI_BILLING_IMPOUND_AN.rpt"
                Dim InvList As New StringBuilder
                ProcessIndex = 0
                ProcessCount = FNDIMPlvwInventory.Items.Count
                Do While ProcessIndex < ProcessCount
                    AppendSB("Printing " & ProcessIndex + 1 & " of " & ProcessCount)
                    InvList.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
                    InvList.Append(Replace(FNDIMPlvwInventory.Items(ProcessIndex).Text, "'", "''"))
                    InvList.Append("'")
                    SQLWhereClause = InvList.ToString
                    SQLSelectClause = IMPPrintInvoiceNumber(FNDIMPlvwInventory.Items(ProcessIndex).Text)
                    TimerBypass = True
                    Using frmRepView As New PRINT_VIEW
                        frmRepView.ShowDialog(Me)
                    End Using
                    TimerBypass = False
                    InvList.Remove(0, InvList.Length)
                    ProcessIndex += 1
                Loop
                InvList.Remove(0, InvList.Length)
                InvList = Nothing

            ' This branch matches the RO loop but selects the BILLING report for the customer
            ' invoice.
            Case "Print Invoice (Customer)"
                AppendSB("Print Invoice to Billing Name...")
                SplashProgress = 66
                PrintPrev = True
                PrintDS = "IMPDS"
                ReportType = "CR_XI_BILLING_IMPOUND_BILLING"
                ReportSource = "CR_XI_BILLING_IMPOUND_BILLING.rpt"
                Dim InvList As New StringBuilder
                ProcessIndex = 0
                ProcessCount = FNDIMPlvwInventory.Items.Count
                Do While ProcessIndex < ProcessCount
                    AppendSB("Printing " & ProcessIndex + 1 & " of " & ProcessCount)
                    InvList.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
                    InvList.Append(Replace(FNDIMPlvwInventory.Items(ProcessIndex).Text, "'", "''"))
                    InvList.Append("'")
                    SQLWhereClause = InvList.ToString
                    SQLSelectClause = IMPPrintInvoiceNumber(FNDIMPlvwInventory.Items(ProcessIndex).Text)
                    TimerBypass = True
                    Using frmRepView As New PRINT_VIEW
                        frmRepView.ShowDialog(Me)
                    End Using
                    TimerBypass = False
                    InvList.Remove(0, InvList.Length)
                    ProcessIndex += 1
                Loop
                InvList.Remove(0, InvList.Length)
                InvList = Nothing

        End Select
        ' LogGSB runs after every branch, including when the combo text matched no case.
        LogGSB()
    End Sub
End Class
