' Builds the list of impound invoices that still carry an unpaid balance, either for one billing
' party or for a single invoice number. Rows are read through DA_qry_IMPOUND_PRINT_DATA into
' DS_qry_IMPOUND_PRINT_DATA3. For each row, the tax, labour, storage and mileage figures are
' recomputed with the storage rules chosen by StateName, and for California by CountyName as well.
' Rows whose BalanceDue result exceeds 0.005 are copied into DS_qry_IMPOUND_PRINT_DATA2. Progress
' goes to the shared splash counters and the AppendSB log, and the XProcessCount counter lets the
' routine run nested inside another long operation without restarting or tearing down the splash.
Imports Microsoft.VisualBasic.CompilerServices
Imports CrystalDecisions.CrystalReports.Engine.ReportDocument
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Math
Imports System.Data.OleDb
Imports Telerik.WinControls.Data
Imports Telerik.WinControls.UI.Docking

Partial Public Class ReceivePayments
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Nothing is returned. The result is left in DS_qry_IMPOUND_PRINT_DATA2 for the caller to
    ''' read, and DS_qry_IMPOUND_PRINT_DATA3 is overwritten with the raw query rows as a side
    ''' effect. BillingName equal to "*" ignores the party and looks up the invoice typed in
    ''' IMPtxtInvoice. Otherwise parPublic chooses whether BillingName is matched against the agency
    ''' column or the agent column.
    ''' </summary>
    Private Sub FilterBalanceDue_IMP(BillingName As String, parPublic As Boolean)
        ' cTimeCycle is the number of rows in DS_qry_IMPOUND_PRINT_DATA3 after the fill step, and
        ' it bounds the scan loop. If opening the connection throws, the Clear before the Fill is
        ' skipped as well, so the count then comes from rows left by an earlier call.
        Dim cTimeCycle As Integer
        ' Every state branch in the loop assigns mileageCharge, taxRate, taxDue, laborCharge and
        ' storageCharge before passing them to AmountOfLien. No value carries over from one
        ' invoice to the next.
        Dim mileageCharge As Double
        Dim taxRate As Single
        Dim taxDue As Double
        Dim laborCharge As Double
        Dim storageCharge As Double

        ' WorkingBit stays raised for the whole run. It is lowered only when the outermost of any
        ' nested calls finishes, at the end of the routine.
        WorkingBit = True
        ' XProcessCount counts how many of these long operations are in progress at once. It is
        ' raised first so that the test below can tell an outermost call (count 1) from a nested
        ' one (count 2 or more).
        XProcessCount += 1
        ' A splash object is constructed on every call, but only the outermost call starts it. A
        ' nested call keeps the splash and the progress counters that its caller already set up.
        Dim frmSplash = New ClassXProcessing(10)
        If (XProcessCount <= 1) Then
            ' Resetting to 1 keeps the counter consistent with the single decrement at the end,
            ' even if it had drifted below zero before this call.
            XProcessCount = 1
            ' These are placeholder values: 1 out of 100. Once the row count is known,
            ' SplashProgressMax is replaced by that count plus one.
            SplashProgressMax = 100
            SplashProgress = 1
            frmSplash.Start()
        End If

        AppendSB("Searching for invoices with active balances...")

        ' The billing name goes through SQLStringPrepChr before the "*" test, so the test compares
        ' the prepared text. The same preparation is applied separately to the invoice box text,
        ' because each value is placed inside a quoted SQL literal.
        BillingName = SQLStringPrepChr(BillingName)
        ' "*" ignores the billing party entirely and fetches rows by INVOICE_NUMBER only. This
        ' covers the case where one specific invoice is being paid.
        If (BillingName = "*") Then
            ' All three SELECT variants take their column list from
            ' FieldList_qry_IMPOUND_PRINT_DATA, so they fill the same set of columns in
            ' DS_qry_IMPOUND_PRINT_DATA3 and differ only in the WHERE clause.
            DA_qry_IMPOUND_PRINT_DATA.SelectCommand.CommandText = "SELECT " & FieldList_qry_IMPOUND_PRINT_DATA() & " FROM qry_IMPOUND_PRINT_DATA WHERE INVOICE_NUMBER = '" & SQLStringPrepChr(Me.IMPtxtInvoice.Text) & "'"
        Else
            ' parPublic True matches AGENCY_NAME and parPublic False matches AGENT_NAME. For
            ' example, with parPublic False and BillingName "Smith Towing", only rows whose
            ' AGENT_NAME is exactly that prepared text are returned.
            If (parPublic = True) Then
                DA_qry_IMPOUND_PRINT_DATA.SelectCommand.CommandText = "SELECT " & FieldList_qry_IMPOUND_PRINT_DATA() & " FROM qry_IMPOUND_PRINT_DATA WHERE AGENCY_NAME = '" & BillingName & "'"
            Else
                DA_qry_IMPOUND_PRINT_DATA.SelectCommand.CommandText = "SELECT " & FieldList_qry_IMPOUND_PRINT_DATA() & " FROM qry_IMPOUND_PRINT_DATA WHERE AGENT_NAME = '" & BillingName & "'"
            End If
        End If

        ' The fetch has its own Try so that a database failure is reported and logged without
        ' ending the routine. The scan below still runs on whatever DS_qry_IMPOUND_PRINT_DATA3
        ' then holds.
        Try
            AppendSB("Initializing the Database...")
            ' The connection is opened explicitly before Fill. Fill therefore leaves it open, and
            ' it is closed in the Finally block whether or not the fill succeeds.
            Me.OleDbConnection1.Open()
            ' Clearing first stops rows from a previous search being merged with this search's
            ' rows, because Fill adds to existing tables rather than replacing them.
            DS_qry_IMPOUND_PRINT_DATA3.Clear()
            Me.DA_qry_IMPOUND_PRINT_DATA.Fill(Me.DS_qry_IMPOUND_PRINT_DATA3)
        Catch ex As Exception
            ' The "(1)" tag marks a failure in the fetch stage. The "(2)" tag further down marks a
            ' failure in the per-row scan.
            AppendSB(Me.Name.ToString & ": FilterBalanceDue_IMP (1)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()

            ' Both pause flags are raised only while the modal message box is open, so that code
            ' watching them can hold back while the user reads the error. They are lowered again
            ' once the box is dismissed.
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        Finally
            ' Finally runs on success and on failure alike, so the connection is closed and the
            ' log gets its completion line either way.
            AppendSB("Initialization Complete")
            Me.OleDbConnection1.Close()
        End Try

        ' The currency manager for the qry_IMPOUND_PRINT_DATA table is moved back to the first
        ' row. Its Count, read on the next step, is the number of rows in that table.
        Me.BindingContext.Item(DS_qry_IMPOUND_PRINT_DATA3, "qry_IMPOUND_PRINT_DATA").Position() = 0
        cTimeCycle = Me.BindingContext.Item(DS_qry_IMPOUND_PRINT_DATA3, "qry_IMPOUND_PRINT_DATA").Count
        ' With at least one row, SplashProgressMax becomes the row count plus one. For example, 40
        ' rows give a maximum of 41, and progress starting at 1 reaches 41 after the loop's 40
        ' increments. With no rows, the earlier maximum is left unchanged.
        If (cTimeCycle > 0) Then
            SplashProgressMax = cTimeCycle + 1
        End If

        ' intX is the zero-based index of the current row in DS_qry_IMPOUND_PRINT_DATA3 during the
        ' scan.
        Dim intX As Integer
        intX = 0
        ' The output set is emptied so that DS_qry_IMPOUND_PRINT_DATA2 holds only the invoices
        ' found by this call.
        DS_qry_IMPOUND_PRINT_DATA2.Clear()

        AppendSB("Scanning Invoices...")

        ' The whole scan shares one Try. An exception on any row stops the loop; rows already
        ' imported stay in DS_qry_IMPOUND_PRINT_DATA2, and later rows are not examined.
        Try

            ' Only CA and IN consult a lien table in the loop, so their tables are loaded once
            ' here rather than once per row. FL, TX and WA are listed with an empty body, and any
            ' other state loads nothing.
            Select Case StateName
                Case "FL", "TX", "WA"
                Case "CA"
                    Load_tbl_LIEN_CA()
                Case "IN"
                    Load_tbl_LIEN_IN("")
            End Select

            ' The loop walks the rows by index from 0 to cTimeCycle − 1. It reads the same table
            ' it counted, and it does not add or remove rows in that table.
            Do While intX < cTimeCycle
                ' StateName is read again for each row. Each case computes the same five inputs
                ' for AmountOfLien and differs only in how storage time and the storage charge are
                ' found.
                Select Case StateName
                    Case "CA"
                        ' A CA lien record is looked up by invoice number with DataTable.Select.
                        ' Single quotes are doubled, so an invoice number containing an apostrophe
                        ' cannot end the filter literal early. The same filter is evaluated again
                        ' on the import line.
                        If (DS_tbl_LIEN_CA1.Tables("tbl_LIEN_CA").Select("CA_INVOICE_NUMBER = '" & Replace(DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).INVOICE_NUMBER.ToString, "'", "''") & "'").Length > 0) Then
                            ' DS_tbl_LIEN_CA2 is cleared before the import, so tbl_LIEN_CA(0)
                            ' below is always this invoice's lien row. If several rows match, only
                            ' the first is used.
                            DS_tbl_LIEN_CA2.Clear()
                            DS_tbl_LIEN_CA2.tbl_LIEN_CA.ImportRow(DS_tbl_LIEN_CA1.tbl_LIEN_CA.Select("CA_INVOICE_NUMBER = '" & Replace(DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).INVOICE_NUMBER.ToString, "'", "''") & "'")(0))
                            ' For Santa Cruz, CA storage time is counted from IMPOUND_END;
                            ' everywhere else in CA it is counted from IMPOUND_START. taxDue and
                            ' storageCharge must pass the same date, or the storage tax will not
                            ' match the storage charge.
                            If (CountyName = "SANTA CRUZ") Then
                                ' taxDue is TOTAL_TAX plus TAX_RATE percent of each of labour,
                                ' storage and mileage. For example, with TOTAL_TAX 5.00, hourly
                                ' rate 60 and HoursWorked 2, daily rate 20 and CA_StorageTime 3,
                                ' mileage 41.00 and TAX_RATE 8, the result is 5 + 9.60 + 4.80 +
                                ' 3.28 = 22.68. CA_INF1126_PRINT from the matched lien row is
                                ' passed to CA_StorageTime.
                                taxDue = DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).TOTAL_TAX + Convert.ToDouble(DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).AGENCY_HOURLY_RATE) * HoursWorked(DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).IMPOUND_START, DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).IMPOUND_END, DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).AGENCY_FLAT) * (DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).TAX_RATE / 100) + Convert.ToDouble(DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).AGENCY_DAILY_RATE) * CA_StorageTime(DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).INVOICE_NUMBER, DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).IMPOUND_END, Convert.ToDouble(DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).SALVAGE_VALUE), DS_tbl_LIEN_CA2.tbl_LIEN_CA(0).CA_INF1126_PRINT, DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).REMOVE_STORAGE, DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).RELEASE_DATE, DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).AUCTION_DATE, DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).VEHICLE_LICENSE_STATE, False, FooBarDate) * (DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).TAX_RATE / 100) + ((Convert.ToSingle(DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).PICKUP_RATE) * DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).PICKUP_DISTANCE) + (Convert.ToSingle(DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).DROP_RATE) * DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).DROP_DISTANCE)) * (DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).TAX_RATE / 100)
                            Else
                                ' This formula is the same as the Santa Cruz one except for the
                                ' start date passed to CA_StorageTime. Any change to one of the
                                ' two formulas, or to the matching storageCharge line, has to be
                                ' made in all of them.
                                taxDue = DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).TOTAL_TAX + Convert.ToDouble(DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).AGENCY_HOURLY_RATE) * HoursWorked(DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).IMPOUND_START, DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).IMPOUND_END, DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).AGENCY_FLAT) * (DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).TAX_RATE / 100) + Convert.ToDouble(DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).AGENCY_DAILY_RATE) * CA_StorageTime(DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).INVOICE_NUMBER, DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).IMPOUND_START, Convert.ToDouble(DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).SALVAGE_VALUE), DS_tbl_LIEN_CA2.tbl_LIEN_CA(0).CA_INF1126_PRINT, DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).REMOVE_STORAGE, DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).RELEASE_DATE, DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).AUCTION_DATE, DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).VEHICLE_LICENSE_STATE, False, FooBarDate) * (DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).TAX_RATE / 100) + ((Convert.ToSingle(DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).PICKUP_RATE) * DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).PICKUP_DISTANCE) + (Convert.ToSingle(DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).DROP_RATE) * DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).DROP_DISTANCE)) * (DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).TAX_RATE / 100)
                            End If

                            ' laborCharge is the untaxed labour charge, AGENCY_HOURLY_RATE ×
                            ' HoursWorked. Its HoursWorked arguments must match those in taxDue so
                            ' that the labour and its tax stay in step.
                            laborCharge = Convert.ToDouble(DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).AGENCY_HOURLY_RATE) * HoursWorked(DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).IMPOUND_START, DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).IMPOUND_END, DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).AGENCY_FLAT)

                            ' The county test is repeated here so that storageCharge uses the same
                            ' start date that taxDue used. CountyName is compared as the exact
                            ' string "SANTA CRUZ".
                            If (CountyName = "SANTA CRUZ") Then
                                ' storageCharge is the untaxed storage charge. It repeats the
                                ' CA_StorageTime call made inside taxDue with identical arguments.
                                storageCharge = Convert.ToDouble(DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).AGENCY_DAILY_RATE) * CA_StorageTime(DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).INVOICE_NUMBER, DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).IMPOUND_END, Convert.ToDouble(DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).SALVAGE_VALUE), DS_tbl_LIEN_CA2.tbl_LIEN_CA(0).CA_INF1126_PRINT, DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).REMOVE_STORAGE, DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).RELEASE_DATE, DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).AUCTION_DATE, DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).VEHICLE_LICENSE_STATE, False, FooBarDate)
                            Else
                                ' The call uses IMPOUND_START, matching the non-Santa Cruz taxDue
                                ' above, so the untaxed storage and its tax describe the same
                                ' storage period.
                                storageCharge = Convert.ToDouble(DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).AGENCY_DAILY_RATE) * CA_StorageTime(DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).INVOICE_NUMBER, DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).IMPOUND_START, Convert.ToDouble(DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).SALVAGE_VALUE), DS_tbl_LIEN_CA2.tbl_LIEN_CA(0).CA_INF1126_PRINT, DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).REMOVE_STORAGE, DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).RELEASE_DATE, DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).AUCTION_DATE, DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).VEHICLE_LICENSE_STATE, False, FooBarDate)
                            End If
                            ' mileageCharge is the untaxed mileage charge: PICKUP_RATE ×
                            ' PICKUP_DISTANCE + DROP_RATE × DROP_DISTANCE. For example, 2.50 × 10
                            ' + 2.00 × 8 = 41.00. The same sum is taxed inside taxDue above, so
                            ' any change must be made in both places.
                            mileageCharge = (Convert.ToSingle(DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).PICKUP_RATE) * DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).PICKUP_DISTANCE) + (Convert.ToSingle(DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).DROP_RATE) * DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).DROP_DISTANCE)
                            ' taxRate is given TAX_RATE here, and that rate goes in
                            ' as the last argument of AmountOfLien. Because taxRate is a Single,
                            ' the rate keeps only single precision.
                            taxRate = DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).TAX_RATE
                            ' AmountOfLien combines TOTAL_CHARGE with the five computed figures,
                            ' and BalanceDue takes PAYMENTS_TOTAL and COLLECTIONS into account. A
                            ' row is kept only when the result is strictly above 0.005. A
                            ' remaining 0.004, exactly 0.005, or a credit is treated as settled,
                            ' while 0.01 is listed.
                            If (BalanceDue(AmountOfLien(DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).TOTAL_CHARGE, taxDue, laborCharge, storageCharge, mileageCharge, taxRate), Convert.ToSingle(DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).PAYMENTS_TOTAL), Convert.ToSingle(DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).COLLECTIONS))) > 0.005 Then
                                ' ImportRow copies the row with its current values into the output
                                ' table. The source row in DS_qry_IMPOUND_PRINT_DATA3 is left
                                ' where it is.
                                DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.ImportRow(DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX))
                            End If
                        Else
                            ' When a CA invoice has no lien record, the fixed date literal
                            ' #1/1/1901# is passed to CA_StorageTime in place of CA_INF1126_PRINT.
                            ' Everything else matches the matched-record branch, including the
                            ' Santa Cruz start-date choice.
                            If (CountyName = "SANTA CRUZ") Then
                                taxDue = DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).TOTAL_TAX + Convert.ToDouble(DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).AGENCY_HOURLY_RATE) * HoursWorked(DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).IMPOUND_START, DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).IMPOUND_END, DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).AGENCY_FLAT) * (DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).TAX_RATE / 100) + Convert.ToDouble(DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).AGENCY_DAILY_RATE) * CA_StorageTime(DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).INVOICE_NUMBER, DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).IMPOUND_END, Convert.ToDouble(DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).SALVAGE_VALUE), #1/1/1901#, DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).REMOVE_STORAGE, DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).RELEASE_DATE, DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).AUCTION_DATE, DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).VEHICLE_LICENSE_STATE, False, FooBarDate) * (DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).TAX_RATE / 100) + ((Convert.ToSingle(DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).PICKUP_RATE) * DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).PICKUP_DISTANCE) + (Convert.ToSingle(DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).DROP_RATE) * DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).DROP_DISTANCE)) * (DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).TAX_RATE / 100)
                            Else
                                taxDue = DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).TOTAL_TAX + Convert.ToDouble(DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).AGENCY_HOURLY_RATE) * HoursWorked(DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).IMPOUND_START, DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).IMPOUND_END, DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).AGENCY_FLAT) * (DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).TAX_RATE / 100) + Convert.ToDouble(DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).AGENCY_DAILY_RATE) * CA_StorageTime(DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).INVOICE_NUMBER, DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).IMPOUND_START, Convert.ToDouble(DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).SALVAGE_VALUE), #1/1/1901#, DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).REMOVE_STORAGE, DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).RELEASE_DATE, DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).AUCTION_DATE, DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).VEHICLE_LICENSE_STATE, False, FooBarDate) * (DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).TAX_RATE / 100) + ((Convert.ToSingle(DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).PICKUP_RATE) * DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).PICKUP_DISTANCE) + (Convert.ToSingle(DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).DROP_RATE) * DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).DROP_DISTANCE)) * (DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).TAX_RATE / 100)
                            End If

                            ' The labour charge does not depend on the lien lookup. It is the same
                            ' expression in both CA branches, and the same as in every other
                            ' state's branch.
                            laborCharge = Convert.ToDouble(DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).AGENCY_HOURLY_RATE) * HoursWorked(DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).IMPOUND_START, DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).IMPOUND_END, DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).AGENCY_FLAT)

                            ' As in the matched branch, the start date for the untaxed storage has
                            ' to follow the same county test as the taxDue line just above.
                            If (CountyName = "SANTA CRUZ") Then
                                ' This storage call repeats the Santa Cruz taxDue call in this
                                ' branch argument for argument, including the fixed date literal.
                                storageCharge = Convert.ToDouble(DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).AGENCY_DAILY_RATE) * CA_StorageTime(DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).INVOICE_NUMBER, DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).IMPOUND_END, Convert.ToDouble(DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).SALVAGE_VALUE), #1/1/1901#, DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).REMOVE_STORAGE, DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).RELEASE_DATE, DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).AUCTION_DATE, DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).VEHICLE_LICENSE_STATE, False, FooBarDate)
                            Else
                                ' This storage call repeats the non-Santa Cruz taxDue call in this
                                ' branch argument for argument.
                                storageCharge = Convert.ToDouble(DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).AGENCY_DAILY_RATE) * CA_StorageTime(DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).INVOICE_NUMBER, DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).IMPOUND_START, Convert.ToDouble(DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).SALVAGE_VALUE), #1/1/1901#, DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).REMOVE_STORAGE, DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).RELEASE_DATE, DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).AUCTION_DATE, DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).VEHICLE_LICENSE_STATE, False, FooBarDate)
                            End If
                            mileageCharge = (Convert.ToSingle(DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).PICKUP_RATE) * DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).PICKUP_DISTANCE) + (Convert.ToSingle(DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).DROP_RATE) * DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).DROP_DISTANCE)
                            taxRate = DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).TAX_RATE
                            ' The inclusion test is the same as in the matched branch: only a
                            ' balance strictly above 0.005 copies the row into
                            ' DS_qry_IMPOUND_PRINT_DATA2.
                            If (BalanceDue(AmountOfLien(DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).TOTAL_CHARGE, taxDue, laborCharge, storageCharge, mileageCharge, taxRate), Convert.ToSingle(DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).PAYMENTS_TOTAL), Convert.ToSingle(DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).COLLECTIONS))) > 0.005 Then
                                DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.ImportRow(DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX))
                            End If
                        End If
                    ' Florida storage is not simply daily rate × days. FL_StorageTime starts from
                    ' IMPOUND_START and takes no lien-table value, and its result goes to
                    ' StorageDue together with the daily rate and IMPOUND_END to give the storage
                    ' amount.
                    Case "FL"
                        taxDue = DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).TOTAL_TAX + Convert.ToDouble(DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).AGENCY_HOURLY_RATE) * HoursWorked(DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).IMPOUND_START, DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).IMPOUND_END, DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).AGENCY_FLAT) * (DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).TAX_RATE / 100) + StorageDue(FL_StorageTime(DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).INVOICE_NUMBER, DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).IMPOUND_START, Convert.ToDouble(DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).SALVAGE_VALUE), DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).REMOVE_STORAGE, DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).RELEASE_DATE, DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).AUCTION_DATE, DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).VEHICLE_LICENSE_STATE, False, FooBarDate), Convert.ToDouble(DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).AGENCY_DAILY_RATE), DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).IMPOUND_END) * (DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).TAX_RATE / 100) + ((Convert.ToSingle(DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).PICKUP_RATE) * DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).PICKUP_DISTANCE) + (Convert.ToSingle(DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).DROP_RATE) * DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).DROP_DISTANCE)) * (DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).TAX_RATE / 100)

                        laborCharge = Convert.ToDouble(DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).AGENCY_HOURLY_RATE) * HoursWorked(DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).IMPOUND_START, DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).IMPOUND_END, DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).AGENCY_FLAT)
                        ' The untaxed storage repeats the StorageDue call inside taxDue with the
                        ' same arguments, so the storage tax is TAX_RATE percent of exactly this
                        ' amount.
                        storageCharge = StorageDue(FL_StorageTime(DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).INVOICE_NUMBER, DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).IMPOUND_START, Convert.ToDouble(DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).SALVAGE_VALUE), DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).REMOVE_STORAGE, DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).RELEASE_DATE, DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).AUCTION_DATE, DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).VEHICLE_LICENSE_STATE, False, FooBarDate), Convert.ToDouble(DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).AGENCY_DAILY_RATE), DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).IMPOUND_END)
                        mileageCharge = (Convert.ToSingle(DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).PICKUP_RATE) * DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).PICKUP_DISTANCE) + (Convert.ToSingle(DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).DROP_RATE) * DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).DROP_DISTANCE)
                        taxRate = DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).TAX_RATE
                        ' The same 0.005 balance threshold applies in every state.
                        If (BalanceDue(AmountOfLien(DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).TOTAL_CHARGE, taxDue, laborCharge, storageCharge, mileageCharge, taxRate), Convert.ToSingle(DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).PAYMENTS_TOTAL), Convert.ToSingle(DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).COLLECTIONS))) > 0.005 Then
                            DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.ImportRow(DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX))
                        End If
                    ' Indiana also checks for a lien row by invoice number, against
                    ' DS_tbl_LIEN_IN1 as loaded before the loop, with the same quote doubling as
                    ' the CA lookup.
                    Case "IN"
                        If (DS_tbl_LIEN_IN1.Tables("tbl_LIEN_IN").Select("IN_INVOICE_NUMBER = '" & Replace(DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).INVOICE_NUMBER.ToString, "'", "''") & "'").Length > 0) Then
                            DS_tbl_LIEN_IN2.Clear()
                            ' DS_tbl_LIEN_IN2 is cleared and given the first matching row,
                            ' replacing any row left by an earlier invoice. The charge
                            ' calculations that follow call IN_StorageTime and StorageDue in the
                            ' same way as the branch with no lien row.
                            DS_tbl_LIEN_IN2.tbl_LIEN_IN.ImportRow(DS_tbl_LIEN_IN1.tbl_LIEN_IN.Select("IN_INVOICE_NUMBER = '" & Replace(DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).INVOICE_NUMBER.ToString, "'", "''") & "'")(0))
                            ' Storage for Indiana goes through StorageDue(IN_StorageTime(...)),
                            ' with IN_StorageTime counted from IMPOUND_START, and then TAX_RATE
                            ' percent of that amount is added to taxDue.
                            taxDue = DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).TOTAL_TAX + Convert.ToDouble(DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).AGENCY_HOURLY_RATE) * HoursWorked(DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).IMPOUND_START, DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).IMPOUND_END, DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).AGENCY_FLAT) * (DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).TAX_RATE / 100) + StorageDue(IN_StorageTime(DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).INVOICE_NUMBER, DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).IMPOUND_START, Convert.ToDouble(DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).SALVAGE_VALUE), DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).REMOVE_STORAGE, DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).RELEASE_DATE, DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).AUCTION_DATE, DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).VEHICLE_LICENSE_STATE, False, FooBarDate), Convert.ToDouble(DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).AGENCY_DAILY_RATE), DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).IMPOUND_END) * (DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).TAX_RATE / 100) + ((Convert.ToSingle(DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).PICKUP_RATE) * DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).PICKUP_DISTANCE) + (Convert.ToSingle(DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).DROP_RATE) * DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).DROP_DISTANCE)) * (DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).TAX_RATE / 100)

                            laborCharge = Convert.ToDouble(DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).AGENCY_HOURLY_RATE) * HoursWorked(DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).IMPOUND_START, DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).IMPOUND_END, DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).AGENCY_FLAT)
                            ' The untaxed storage uses the same IN_StorageTime and StorageDue
                            ' chain as taxDue, so the tax and the amount it is charged on come
                            ' from one storage figure.
                            storageCharge = StorageDue(IN_StorageTime(DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).INVOICE_NUMBER, DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).IMPOUND_START, Convert.ToDouble(DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).SALVAGE_VALUE), DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).REMOVE_STORAGE, DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).RELEASE_DATE, DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).AUCTION_DATE, DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).VEHICLE_LICENSE_STATE, False, FooBarDate), Convert.ToDouble(DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).AGENCY_DAILY_RATE), CStr(DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).IMPOUND_END))
                            mileageCharge = (Convert.ToSingle(DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).PICKUP_RATE) * DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).PICKUP_DISTANCE) + (Convert.ToSingle(DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).DROP_RATE) * DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).DROP_DISTANCE)
                            taxRate = DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).TAX_RATE
                            If (BalanceDue(AmountOfLien(DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).TOTAL_CHARGE, taxDue, laborCharge, storageCharge, mileageCharge, taxRate), Convert.ToSingle(DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).PAYMENTS_TOTAL), Convert.ToSingle(DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).COLLECTIONS))) > 0.005 Then
                                DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.ImportRow(DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX))
                            End If
                        Else
                            ' Without an IN lien row, all five figures are computed with the same
                            ' calls as when a row is found. Only the lien lookup and import are
                            ' skipped.
                            taxDue = DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).TOTAL_TAX + Convert.ToDouble(DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).AGENCY_HOURLY_RATE) * HoursWorked(DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).IMPOUND_START, DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).IMPOUND_END, DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).AGENCY_FLAT) * (DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).TAX_RATE / 100) + StorageDue(IN_StorageTime(DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).INVOICE_NUMBER, DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).IMPOUND_START, Convert.ToDouble(DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).SALVAGE_VALUE), DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).REMOVE_STORAGE, DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).RELEASE_DATE, DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).AUCTION_DATE, DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).VEHICLE_LICENSE_STATE, False, FooBarDate), Convert.ToDouble(DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).AGENCY_DAILY_RATE), CStr(DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).IMPOUND_END)) * (DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).TAX_RATE / 100) + ((Convert.ToSingle(DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).PICKUP_RATE) * DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).PICKUP_DISTANCE) + (Convert.ToSingle(DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).DROP_RATE) * DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).DROP_DISTANCE)) * (DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).TAX_RATE / 100)

                            laborCharge = Convert.ToDouble(DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).AGENCY_HOURLY_RATE) * HoursWorked(DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).IMPOUND_START, DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).IMPOUND_END, DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).AGENCY_FLAT)
                            storageCharge = StorageDue(IN_StorageTime(DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).INVOICE_NUMBER, DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).IMPOUND_START, Convert.ToDouble(DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).SALVAGE_VALUE), DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).REMOVE_STORAGE, DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).RELEASE_DATE, DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).AUCTION_DATE, DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).VEHICLE_LICENSE_STATE, False, FooBarDate), Convert.ToDouble(DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).AGENCY_DAILY_RATE), CStr(DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).IMPOUND_END))
                            mileageCharge = (Convert.ToSingle(DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).PICKUP_RATE) * DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).PICKUP_DISTANCE) + (Convert.ToSingle(DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).DROP_RATE) * DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).DROP_DISTANCE)
                            taxRate = DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).TAX_RATE
                            ' The inclusion test is the same as in every other branch.
                            If (BalanceDue(AmountOfLien(DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).TOTAL_CHARGE, taxDue, laborCharge, storageCharge, mileageCharge, taxRate), Convert.ToSingle(DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).PAYMENTS_TOTAL), Convert.ToSingle(DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).COLLECTIONS))) > 0.005 Then
                                DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.ImportRow(DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX))
                            End If
                        End If
                    ' Texas follows the Florida pattern: TX_StorageTime counted from
                    ' IMPOUND_START, then StorageDue with the daily rate and IMPOUND_END as text.
                    Case "TX"
                        taxDue = DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).TOTAL_TAX + Convert.ToDouble(DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).AGENCY_HOURLY_RATE) * HoursWorked(DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).IMPOUND_START, DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).IMPOUND_END, DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).AGENCY_FLAT) * (DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).TAX_RATE / 100) + StorageDue(TX_StorageTime(DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).INVOICE_NUMBER, DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).IMPOUND_START, Convert.ToDouble(DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).SALVAGE_VALUE), DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).REMOVE_STORAGE, DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).RELEASE_DATE, DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).AUCTION_DATE, DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).VEHICLE_LICENSE_STATE, False, FooBarDate), Convert.ToDouble(DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).AGENCY_DAILY_RATE), CStr(DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).IMPOUND_END)) * (DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).TAX_RATE / 100) + ((Convert.ToSingle(DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).PICKUP_RATE) * DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).PICKUP_DISTANCE) + (Convert.ToSingle(DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).DROP_RATE) * DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).DROP_DISTANCE)) * (DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).TAX_RATE / 100)

                        laborCharge = Convert.ToDouble(DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).AGENCY_HOURLY_RATE) * HoursWorked(DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).IMPOUND_START, DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).IMPOUND_END, DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).AGENCY_FLAT)
                        ' This has to stay identical to the StorageDue call inside the taxDue line
                        ' above, or the storage tax will not match the storage charge.
                        storageCharge = StorageDue(TX_StorageTime(DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).INVOICE_NUMBER, DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).IMPOUND_START, Convert.ToDouble(DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).SALVAGE_VALUE), DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).REMOVE_STORAGE, DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).RELEASE_DATE, DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).AUCTION_DATE, DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).VEHICLE_LICENSE_STATE, False, FooBarDate), Convert.ToDouble(DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).AGENCY_DAILY_RATE), CStr(DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).IMPOUND_END))
                        mileageCharge = (Convert.ToSingle(DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).PICKUP_RATE) * DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).PICKUP_DISTANCE) + (Convert.ToSingle(DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).DROP_RATE) * DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).DROP_DISTANCE)
                        taxRate = DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).TAX_RATE
                        If (BalanceDue(AmountOfLien(DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).TOTAL_CHARGE, taxDue, laborCharge, storageCharge, mileageCharge, taxRate), Convert.ToSingle(DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).PAYMENTS_TOTAL), Convert.ToSingle(DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).COLLECTIONS))) > 0.005 Then
                            DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.ImportRow(DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX))
                        End If
                    ' Washington charges daily rate × WA_StorageTime, counted from IMPOUND_END.
                    ' AVR_RETURNED and NO_STORAGE_LIMIT are passed where other states pass the
                    ' salvage value and the licence state.
                    Case "WA"
                        taxDue = DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).TOTAL_TAX + Convert.ToDouble(DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).AGENCY_HOURLY_RATE) * HoursWorked(DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).IMPOUND_START, DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).IMPOUND_END, DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).AGENCY_FLAT) * (DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).TAX_RATE / 100) + Convert.ToDouble(DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).AGENCY_DAILY_RATE) * WA_StorageTime(DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).INVOICE_NUMBER, DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).IMPOUND_END, DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).AVR_RETURNED, DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).REMOVE_STORAGE, DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).RELEASE_DATE, DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).AUCTION_DATE, DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).NO_STORAGE_LIMIT, False, FooBarDate) * (DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).TAX_RATE / 100) + ((Convert.ToSingle(DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).PICKUP_RATE) * DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).PICKUP_DISTANCE) + (Convert.ToSingle(DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).DROP_RATE) * DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).DROP_DISTANCE)) * (DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).TAX_RATE / 100)

                        laborCharge = Convert.ToDouble(DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).AGENCY_HOURLY_RATE) * HoursWorked(DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).IMPOUND_START, DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).IMPOUND_END, DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).AGENCY_FLAT)
                        ' This is the same WA_StorageTime call as inside taxDue, this time without
                        ' the tax factor.
                        storageCharge = Convert.ToDouble(DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).AGENCY_DAILY_RATE) * WA_StorageTime(DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).INVOICE_NUMBER, DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).IMPOUND_END, DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).AVR_RETURNED, DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).REMOVE_STORAGE, DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).RELEASE_DATE, DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).AUCTION_DATE, DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).NO_STORAGE_LIMIT, False, FooBarDate)
                        mileageCharge = (Convert.ToSingle(DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).PICKUP_RATE) * DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).PICKUP_DISTANCE) + (Convert.ToSingle(DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).DROP_RATE) * DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).DROP_DISTANCE)
                        taxRate = DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).TAX_RATE
                        If (BalanceDue(AmountOfLien(DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).TOTAL_CHARGE, taxDue, laborCharge, storageCharge, mileageCharge, taxRate), Convert.ToSingle(DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).PAYMENTS_TOTAL), Convert.ToSingle(DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).COLLECTIONS))) > 0.005 Then
                            DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.ImportRow(DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX))
                        End If
                    ' Any other StateName, including states without their own rules, uses
                    ' Default_StorageTime counted from IMPOUND_END. That call takes no salvage
                    ' value, licence state or lien data, and storage is simply daily rate × time.
                    Case Else
                        taxDue = DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).TOTAL_TAX + Convert.ToDouble(DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).AGENCY_HOURLY_RATE) * HoursWorked(DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).IMPOUND_START, DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).IMPOUND_END, DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).AGENCY_FLAT) * (DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).TAX_RATE / 100) + Convert.ToDouble(DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).AGENCY_DAILY_RATE) * Default_StorageTime(DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).INVOICE_NUMBER, DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).IMPOUND_END, DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).REMOVE_STORAGE, DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).RELEASE_DATE, DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).AUCTION_DATE, False, FooBarDate) * (DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).TAX_RATE / 100) + ((Convert.ToSingle(DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).PICKUP_RATE) * DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).PICKUP_DISTANCE) + (Convert.ToSingle(DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).DROP_RATE) * DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).DROP_DISTANCE)) * (DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).TAX_RATE / 100)

                        laborCharge = Convert.ToDouble(DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).AGENCY_HOURLY_RATE) * HoursWorked(DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).IMPOUND_START, DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).IMPOUND_END, DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).AGENCY_FLAT)
                        ' The untaxed storage repeats the Default_StorageTime call used inside
                        ' taxDue above.
                        storageCharge = Convert.ToDouble(DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).AGENCY_DAILY_RATE) * Default_StorageTime(DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).INVOICE_NUMBER, DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).IMPOUND_END, DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).REMOVE_STORAGE, DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).RELEASE_DATE, DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).AUCTION_DATE, False, FooBarDate)
                        mileageCharge = (Convert.ToSingle(DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).PICKUP_RATE) * DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).PICKUP_DISTANCE) + (Convert.ToSingle(DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).DROP_RATE) * DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).DROP_DISTANCE)
                        taxRate = DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).TAX_RATE
                        If (BalanceDue(AmountOfLien(DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).TOTAL_CHARGE, taxDue, laborCharge, storageCharge, mileageCharge, taxRate), Convert.ToSingle(DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).PAYMENTS_TOTAL), Convert.ToSingle(DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX).COLLECTIONS))) > 0.005 Then
                            DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.ImportRow(DS_qry_IMPOUND_PRINT_DATA3.qry_IMPOUND_PRINT_DATA(intX))
                        End If
                End Select
                ' The index moves on after every row, whichever case ran and whether or not the
                ' row was kept. SplashProgress goes up by exactly one per row, in step with the
                ' row count plus one set as the maximum.
                intX += 1
                SplashProgress += 1
            Loop
        Catch ex As Exception
            ' The "(2)" tag marks a failure while computing balances. The error is logged and
            ' shown, and then the routine carries on to the cleanup below.
            AppendSB(Me.Name.ToString & ": FilterBalanceDue_IMP (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()

            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        Finally
            ' The connection was already closed after the fetch, and the scan reads only in-memory
            ' tables. Closing it again here leaves it closed whichever path ran.
            AppendSB("Initialization Complete")
            Me.OleDbConnection1.Close()
        End Try

        ' LogGSB follows the final status message, as it does after each error report.
        AppendSB("Scan Complete")
        LogGSB()

        ' Each call undoes its own increment. Only the call that brings the counter back to zero
        ' does the final cleanup; a nested call leaves WorkingBit and the splash to its caller.
        XProcessCount -= 1
        If (XProcessCount <= 0) Then
            ' Clamping at zero keeps later increments correct, so the next call is again treated
            ' as outermost.
            XProcessCount = 0
            WorkingBit = False

            ' Kill object instance of frmSplash.
            frmSplash = Nothing
            ' Deallocate unused references from memory.
            GC.Collect()
        End If
    End Sub

End Class
