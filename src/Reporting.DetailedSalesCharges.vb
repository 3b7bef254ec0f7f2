' Builds the itemised income lines for one invoice into the form's DS_cds_INCOME1 table and
' returns that invoice's call number. An impound invoice ("IMP") loads its impound rows, oldest
' first, and for CA or IN also a state lien table. Each impound row then adds a base tow line,
' pickup and drop mileage, a storage line set by StateName, a storage discount, one line per
' stored extra charge, and a collections write-off. A transport invoice ("STD") adds a flat base
' tow, full-trip, pickup and drop mileage, and its extra charges. Both paths share
' OleDbConnection1, closed afterwards unless KeepDBConnectionOpen is set, and report progress
' through SplashProgress.
Imports System.Data.OleDb
Imports TowAdmin.TowAdminGlobal
Imports TowAdmin.TowAdminWA
Imports TowAdmin.DS_AuditView
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports Telerik.WinControls.UI

Partial Public Class Reporting
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Appends rows to DS_cds_INCOME1 without clearing it, so rows from earlier calls stay unless
    ''' cleared elsewhere. parDate is stamped on every row added. Any invoice type other than "IMP"
    ''' or "STD" adds nothing and returns "N/A".
    ''' </summary>
    Private Function DetailedSalesCharges(ByVal parInvoiceNumber As String, ByVal parInvoiceType As String, ByVal parDate As Date) As String

        Dim ImpoundSelect As String
        Dim TransportSelect As String
        Dim ChargeDescription As String
        ' Single, unlike the Double tow rates, so extra-charge rates are converted with CSng and
        ' carried at single precision.
        Dim ChargeBaseRate As Single
        Dim ChargeDetails As String
        ' Read from column ordinal 5 of the matching agency row and passed to HoursWorked; False
        ' when the agency is not found.
        Dim ImpndLienRescue As Boolean
        Dim ChargeQty As Double

        ' Each io value is overwritten for every impound or transport row, so nothing carries
        ' between rows. ioExtraMiles holds a drop rate per mile, not a distance, and
        ' ioAbandonedMileageRate holds the pickup rate per mile.
        Dim ioBaseRate As Double
        Dim ioAbandonedStorageRate As Double
        Dim ioAbandonedMileageRate As Double
        Dim ioStorageTotalTime As Double
        Dim ioHoursWorked As Double
        Dim ioExtraMiles As Double
        Dim ioMileageChargeTotalMilesRate As Double

        Dim iaTax As Double
        Dim ioTax As Double
        Dim ioMileageChargePickUpTax As Double
        Dim ioMileageChargeDropTax As Double
        Dim ioMileageChargeTotalMilesTax As Double
        Dim ioStorageTax As Double

        Dim Load_tbl_IMPOUNDS As Integer
        Dim Pos_tbl_IMPOUNDS As Integer
        Dim Load_tbl_TRANSPORTS As Integer
        Dim Pos_tbl_TRANSPORTS As Integer
        Dim Load_tbl_CHARGES As Integer
        Dim Pos_tbl_CHARGES As Integer
        ' Returned unchanged when the invoice has no rows or the type is not handled.
        Dim CallNumber As String = "N/A"

        ' Only the exact strings "IMP" and "STD" are handled.
        Select Case parInvoiceType

            Case "IMP"
                ' Quotes in the invoice number are doubled to keep the SQL literal intact.
                ' Ordering by IMPOUND_START makes Item(0) the earliest impound, which supplies the
                ' returned call number.
                ImpoundSelect = "SELECT " & FieldList_tbl_IMPOUNDS() & " FROM tbl_IMPOUNDS WHERE INVOICE_NUMBER = '" & Replace(parInvoiceNumber, "'", "''") & "'" & " ORDER BY IMPOUND_START ASC"
                DA_tbl_IMPOUNDS.SelectCommand.CommandText = ImpoundSelect
                ' Cleared first because Fill adds to the rows already in the dataset, which would
                ' otherwise mix in a previous invoice.
                DS_tbl_IMPOUNDS1.Clear()
                ' The connection is opened only if it is closed, so a connection left open by
                ' KeepDBConnectionOpen is reused. Open and Fill run before the main Try, so their
                ' exceptions go to the caller, after the connection is closed as in the Finally.
                Try
                If OleDbConnection1.State = ConnectionState.Closed Then
                    OleDbConnection1.Open()
                End If
                DA_tbl_IMPOUNDS.Fill(DS_tbl_IMPOUNDS1)

                ' Only CA and IN load a lien table; the storage step later filters it by invoice
                ' number in memory. The command text of these adapters is not changed here, so
                ' each fills with the query it already holds.
                Select Case StateName

                    Case "CA"

                        DS_tbl_LIEN_CA1.Clear()
                        DA_tbl_LIEN_CA.Fill(DS_tbl_LIEN_CA1)

                    Case "FL"

                    Case "IN"

                        DS_tbl_LIEN_IN1.Clear()
                        DA_tbl_LIEN_IN.Fill(DS_tbl_LIEN_IN1)

                    Case "TX"

                    Case "WA"

                    Case Else  'IL, LA, NC, OR, SC

                End Select
                Catch
                    If KeepDBConnectionOpen = False Then
                        OleDbConnection1.Close()
                    End If
                    ' A bare Throw rethrows the original exception with its stack trace intact.
                    Throw
                End Try

                Try
                    AppendSB("Scanning Impound Invoice - Retrieving Charges")
                    Load_tbl_IMPOUNDS = 0
                    ' The row count comes from the binding manager. The loop reads rows by index,
                    ' and Position is only moved to stay in step with that index.
                    Pos_tbl_IMPOUNDS = BindingContext(DS_tbl_IMPOUNDS1, "tbl_IMPOUNDS").Count
                    BindingContext(DS_tbl_IMPOUNDS1, "tbl_IMPOUNDS").Position = Load_tbl_IMPOUNDS
                    ' The call number is taken from the first, earliest row only, even if later
                    ' rows carry a different one.
                    If Pos_tbl_IMPOUNDS > 0 Then CallNumber = DS_tbl_IMPOUNDS1.tbl_IMPOUNDS.Item(0).CALL_NUMBER

                    Do While Load_tbl_IMPOUNDS < Pos_tbl_IMPOUNDS

                        ' DS_tbl_AGENCY1 is not filled here, so it must already be loaded;
                        ' otherwise every impound falls back to ImpndLienRescue = False. Quotes in
                        ' the agency name are doubled for the filter expression.
                        If DS_tbl_AGENCY1.tbl_AGENCY.Select("AGENCY_NAME = '" & Replace(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS.Item(Load_tbl_IMPOUNDS).AGENCY_NAME, "'", "''") & "'").Length > 0 Then
                            ' Reads the field by position and converts it implicitly to Boolean,
                            ' so a change in the agency table's column order changes this flag.
                            ImpndLienRescue = DS_tbl_AGENCY1.tbl_AGENCY.Select("AGENCY_NAME = '" & Replace(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS.Item(Load_tbl_IMPOUNDS).AGENCY_NAME, "'", "''") & "'")(0).Item(5)
                        Else
                            ImpndLienRescue = False
                        End If

                        ' A value of "." marks an empty name. The release name wins, then the
                        ' auction name, then the billing name, else "UNKNOWN".
                        If DS_tbl_IMPOUNDS1.tbl_IMPOUNDS.Item(Load_tbl_IMPOUNDS).RELEASE_NAME <> "." Then
                            ChargeDetails = DS_tbl_IMPOUNDS1.tbl_IMPOUNDS.Item(Load_tbl_IMPOUNDS).RELEASE_NAME
                        ElseIf DS_tbl_IMPOUNDS1.tbl_IMPOUNDS.Item(Load_tbl_IMPOUNDS).AUCTION_NAME <> "." Then
                            ChargeDetails = DS_tbl_IMPOUNDS1.tbl_IMPOUNDS.Item(Load_tbl_IMPOUNDS).AUCTION_NAME
                        ElseIf DS_tbl_IMPOUNDS1.tbl_IMPOUNDS.Item(Load_tbl_IMPOUNDS).BILLING_NAME <> "." Then
                            ChargeDetails = DS_tbl_IMPOUNDS1.tbl_IMPOUNDS.Item(Load_tbl_IMPOUNDS).BILLING_NAME
                        Else
                            ChargeDetails = "UNKNOWN"
                        End If

                        ' The impound base tow is billed by the hour: the agency hourly rate times
                        ' the hours from HoursWorked.
                        ioBaseRate = CDbl(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(Load_tbl_IMPOUNDS).AGENCY_HOURLY_RATE)

                        ioHoursWorked = HoursWorked(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS.Item(Load_tbl_IMPOUNDS).IMPOUND_START, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS.Item(Load_tbl_IMPOUNDS).IMPOUND_END, ImpndLienRescue)

                        ' Example: rate 90, 1.5 hours, TAX_RATE 8 gives tax 90 × 1.5 × 0.08 = 10.8
                        ' and a line total of 135 + 10.8 = 145.8.
                        iaTax = ioBaseRate * ioHoursWorked * (DS_tbl_IMPOUNDS1.tbl_IMPOUNDS.Item(Load_tbl_IMPOUNDS).TAX_RATE / 100)

                        ' Invoice and call numbers are stored wrapped in literal single quotes.
                        ' The last three arguments are quantity, tax and line total, here hours,
                        ' iaTax and rate × hours + tax.
                        DS_cds_INCOME1.cds_INCOME.Addcds_INCOMERow("'" & DS_tbl_IMPOUNDS1.tbl_IMPOUNDS.Item(Load_tbl_IMPOUNDS).INVOICE_NUMBER & "'", ioBaseRate,
                                      False, False, "'" & DS_tbl_IMPOUNDS1.tbl_IMPOUNDS.Item(Load_tbl_IMPOUNDS).CALL_NUMBER & "'", "", False, "BASE TOW CHARGE", "", parDate,
                                      ioHoursWorked, iaTax,
                                      (ioBaseRate * ioHoursWorked) + iaTax)

                        ioAbandonedMileageRate = CDbl(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS.Item(Load_tbl_IMPOUNDS).PICKUP_RATE)
                        ' Pickup mileage tax: 3.50 per mile over 12 miles at 8% gives 3.50 × 12 ×
                        ' 0.08 = 3.36.
                        ioMileageChargePickUpTax = ioAbandonedMileageRate * DS_tbl_IMPOUNDS1.tbl_IMPOUNDS.Item(Load_tbl_IMPOUNDS).PICKUP_DISTANCE * (DS_tbl_IMPOUNDS1.tbl_IMPOUNDS.Item(Load_tbl_IMPOUNDS).TAX_RATE / 100F)

                        ioExtraMiles = CDbl(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS.Item(Load_tbl_IMPOUNDS).DROP_RATE)
                        ioMileageChargeDropTax = ioExtraMiles * DS_tbl_IMPOUNDS1.tbl_IMPOUNDS.Item(Load_tbl_IMPOUNDS).DROP_DISTANCE * (DS_tbl_IMPOUNDS1.tbl_IMPOUNDS.Item(Load_tbl_IMPOUNDS).TAX_RATE / 100F)

                        ' The check is on the rate, not the distance, so a positive rate with zero
                        ' distance still adds a zero-value line.
                        If ioAbandonedMileageRate > 0 Then
                            DS_cds_INCOME1.cds_INCOME.Addcds_INCOMERow("'" & DS_tbl_IMPOUNDS1.tbl_IMPOUNDS.Item(Load_tbl_IMPOUNDS).INVOICE_NUMBER & "'", ioAbandonedMileageRate,
                                          False, False, "'" & DS_tbl_IMPOUNDS1.tbl_IMPOUNDS.Item(Load_tbl_IMPOUNDS).CALL_NUMBER & "'", "", False, "MILEAGE CHARGE - PICKUP", "", parDate,
                                          DS_tbl_IMPOUNDS1.tbl_IMPOUNDS.Item(Load_tbl_IMPOUNDS).PICKUP_DISTANCE, ioMileageChargePickUpTax,
                                          (ioAbandonedMileageRate * DS_tbl_IMPOUNDS1.tbl_IMPOUNDS.Item(Load_tbl_IMPOUNDS).PICKUP_DISTANCE) + ioMileageChargePickUpTax)
                        End If

                        If ioExtraMiles > 0 Then
                            DS_cds_INCOME1.cds_INCOME.Addcds_INCOMERow("'" & DS_tbl_IMPOUNDS1.tbl_IMPOUNDS.Item(Load_tbl_IMPOUNDS).INVOICE_NUMBER & "'", ioExtraMiles,
                                          False, False, "'" & DS_tbl_IMPOUNDS1.tbl_IMPOUNDS.Item(Load_tbl_IMPOUNDS).CALL_NUMBER & "'", "", False, "MILEAGE CHARGE - DROP", "", parDate,
                                          DS_tbl_IMPOUNDS1.tbl_IMPOUNDS.Item(Load_tbl_IMPOUNDS).DROP_DISTANCE, ioMileageChargeDropTax,
                                          (ioExtraMiles * DS_tbl_IMPOUNDS1.tbl_IMPOUNDS.Item(Load_tbl_IMPOUNDS).DROP_DISTANCE) + ioMileageChargeDropTax)
                        End If

                        ' Exactly one STORAGE CHARGE line is added per impound, using a
                        ' storage-time function chosen by StateName and the agency daily rate.
                        Select Case StateName
                            Case "CA"

                                ' CA storage is computed only when a CA lien row exists for this
                                ' invoice. That row is copied alone into the cleared
                                ' DS_tbl_LIEN_CA2 so that Item(0) is that row, and its
                                ' CA_INF1126_PRINT value feeds CA_StorageTime.
                                If DS_tbl_LIEN_CA1.Tables("tbl_LIEN_CA").Select("CA_INVOICE_NUMBER = '" & Replace(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS.Item(Load_tbl_IMPOUNDS).INVOICE_NUMBER.ToString, "'", "''") & "'").Length > 0 Then
                                    DS_tbl_LIEN_CA2.Clear()
                                    DS_tbl_LIEN_CA2.tbl_LIEN_CA.ImportRow(DS_tbl_LIEN_CA1.Tables("tbl_LIEN_CA").Select("CA_INVOICE_NUMBER = '" & Replace(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS.Item(Load_tbl_IMPOUNDS).INVOICE_NUMBER.ToString, "'", "''") & "'")(0))

                                    ' For SANTA CRUZ the storage period is measured from
                                    ' IMPOUND_END. Every other CA county measures from
                                    ' IMPOUND_START.
                                    If CountyName = "SANTA CRUZ" Then
                                        ioStorageTotalTime = CA_StorageTime(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS.Item(Load_tbl_IMPOUNDS).INVOICE_NUMBER, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS.Item(Load_tbl_IMPOUNDS).IMPOUND_END, CDbl(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS.Item(Load_tbl_IMPOUNDS).SALVAGE_VALUE), DS_tbl_LIEN_CA2.tbl_LIEN_CA(0).CA_INF1126_PRINT, 0, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS.Item(Load_tbl_IMPOUNDS).RELEASE_DATE, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS.Item(Load_tbl_IMPOUNDS).AUCTION_DATE, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS.Item(Load_tbl_IMPOUNDS).VEHICLE_LICENSE_STATE, False, #1/1/1901#)
                                    Else
                                        ioStorageTotalTime = CA_StorageTime(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS.Item(Load_tbl_IMPOUNDS).INVOICE_NUMBER, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS.Item(Load_tbl_IMPOUNDS).IMPOUND_START, CDbl(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS.Item(Load_tbl_IMPOUNDS).SALVAGE_VALUE), DS_tbl_LIEN_CA2.tbl_LIEN_CA(0).CA_INF1126_PRINT, 0, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS.Item(Load_tbl_IMPOUNDS).RELEASE_DATE, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS.Item(Load_tbl_IMPOUNDS).AUCTION_DATE, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS.Item(Load_tbl_IMPOUNDS).VEHICLE_LICENSE_STATE, False, #1/1/1901#)
                                    End If
                                    ioAbandonedStorageRate = CDbl(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS.Item(Load_tbl_IMPOUNDS).AGENCY_DAILY_RATE)
                                    ' Example: daily rate 35 over 10 days at 8% gives tax 35 × 10
                                    ' × 0.08 = 28 and a total of 350 + 28 = 378.
                                    ioStorageTax = ioAbandonedStorageRate * ioStorageTotalTime * (DS_tbl_IMPOUNDS1.tbl_IMPOUNDS.Item(Load_tbl_IMPOUNDS).TAX_RATE / 100F)
                                    DS_cds_INCOME1.cds_INCOME.Addcds_INCOMERow("'" & DS_tbl_IMPOUNDS1.tbl_IMPOUNDS.Item(Load_tbl_IMPOUNDS).INVOICE_NUMBER & "'", ioAbandonedStorageRate,
                                                    False, False, "'" & DS_tbl_IMPOUNDS1.tbl_IMPOUNDS.Item(Load_tbl_IMPOUNDS).CALL_NUMBER & "'", "", False, "STORAGE CHARGE", "", parDate,
                                                    ioStorageTotalTime, ioStorageTax,
                                                    (ioAbandonedStorageRate * ioStorageTotalTime) + ioStorageTax)
                                Else
                                    ' Without a lien row, a zero STORAGE CHARGE line is still
                                    ' added, so the invoice always lists storage.
                                    DS_cds_INCOME1.cds_INCOME.Addcds_INCOMERow("'" & DS_tbl_IMPOUNDS1.tbl_IMPOUNDS.Item(Load_tbl_IMPOUNDS).INVOICE_NUMBER & "'", 0,
                                                    False, False, "'" & DS_tbl_IMPOUNDS1.tbl_IMPOUNDS.Item(Load_tbl_IMPOUNDS).CALL_NUMBER & "'", "", False, "STORAGE CHARGE", "", parDate, 0, 0, 0)
                                End If

                            Case "FL"

                                ' FL takes no lien data and is always computed, from
                                ' IMPOUND_START, salvage value and plate state.
                                ioStorageTotalTime = FL_StorageTime(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS.Item(Load_tbl_IMPOUNDS).INVOICE_NUMBER, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS.Item(Load_tbl_IMPOUNDS).IMPOUND_START, CDbl(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS.Item(Load_tbl_IMPOUNDS).SALVAGE_VALUE), 0, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS.Item(Load_tbl_IMPOUNDS).RELEASE_DATE, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS.Item(Load_tbl_IMPOUNDS).AUCTION_DATE, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS.Item(Load_tbl_IMPOUNDS).VEHICLE_LICENSE_STATE, False, #1/1/1901#)
                                ioAbandonedStorageRate = CDbl(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS.Item(Load_tbl_IMPOUNDS).AGENCY_DAILY_RATE)
                                ioStorageTax = ioAbandonedStorageRate * ioStorageTotalTime * (DS_tbl_IMPOUNDS1.tbl_IMPOUNDS.Item(Load_tbl_IMPOUNDS).TAX_RATE / 100F)
                                DS_cds_INCOME1.cds_INCOME.Addcds_INCOMERow("'" & DS_tbl_IMPOUNDS1.tbl_IMPOUNDS.Item(Load_tbl_IMPOUNDS).INVOICE_NUMBER & "'", ioAbandonedStorageRate,
                                            False, False, "'" & DS_tbl_IMPOUNDS1.tbl_IMPOUNDS.Item(Load_tbl_IMPOUNDS).CALL_NUMBER & "'", "", False, "STORAGE CHARGE", "", parDate,
                                            ioStorageTotalTime, ioStorageTax,
                                            (ioAbandonedStorageRate * ioStorageTotalTime) + ioStorageTax)

                            Case "IN"

                                ' Same pattern as CA: storage only when an IN lien row exists for
                                ' the invoice, otherwise a zero line.
                                If DS_tbl_LIEN_IN1.Tables("tbl_LIEN_IN").Select("IN_INVOICE_NUMBER = '" & Replace(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS.Item(Load_tbl_IMPOUNDS).INVOICE_NUMBER.ToString, "'", "''") & "'").Length > 0 Then
                                    DS_tbl_LIEN_IN2.Clear()
                                    DS_tbl_LIEN_IN2.tbl_LIEN_IN.ImportRow(DS_tbl_LIEN_IN1.Tables("tbl_LIEN_IN").Select("IN_INVOICE_NUMBER = '" & Replace(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS.Item(Load_tbl_IMPOUNDS).INVOICE_NUMBER.ToString, "'", "''") & "'")(0))

                                    ioStorageTotalTime = IN_StorageTime(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS.Item(Load_tbl_IMPOUNDS).INVOICE_NUMBER, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS.Item(Load_tbl_IMPOUNDS).IMPOUND_START, CDbl(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS.Item(Load_tbl_IMPOUNDS).SALVAGE_VALUE), 0, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS.Item(Load_tbl_IMPOUNDS).RELEASE_DATE, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS.Item(Load_tbl_IMPOUNDS).AUCTION_DATE, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS.Item(Load_tbl_IMPOUNDS).VEHICLE_LICENSE_STATE, False, #1/1/1901#)
                                    ioAbandonedStorageRate = CDbl(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS.Item(Load_tbl_IMPOUNDS).AGENCY_DAILY_RATE)
                                    ioStorageTax = ioAbandonedStorageRate * ioStorageTotalTime * (DS_tbl_IMPOUNDS1.tbl_IMPOUNDS.Item(Load_tbl_IMPOUNDS).TAX_RATE / 100F)
                                    DS_cds_INCOME1.cds_INCOME.Addcds_INCOMERow("'" & DS_tbl_IMPOUNDS1.tbl_IMPOUNDS.Item(Load_tbl_IMPOUNDS).INVOICE_NUMBER & "'", ioAbandonedStorageRate,
                                                    False, False, "'" & DS_tbl_IMPOUNDS1.tbl_IMPOUNDS.Item(Load_tbl_IMPOUNDS).CALL_NUMBER & "'", "", False, "STORAGE CHARGE", "", parDate,
                                                    ioStorageTotalTime, ioStorageTax,
                                                    (ioAbandonedStorageRate * ioStorageTotalTime) + ioStorageTax)
                                Else
                                    DS_cds_INCOME1.cds_INCOME.Addcds_INCOMERow("'" & DS_tbl_IMPOUNDS1.tbl_IMPOUNDS.Item(Load_tbl_IMPOUNDS).INVOICE_NUMBER & "'", 0,
                                                    False, False, "'" & DS_tbl_IMPOUNDS1.tbl_IMPOUNDS.Item(Load_tbl_IMPOUNDS).CALL_NUMBER & "'", "", False, "STORAGE CHARGE", "", parDate, 0, 0, 0)
                                End If

                            Case "TX"

                                ' TX is always computed, from the same inputs as FL.
                                ioStorageTotalTime = TX_StorageTime(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS.Item(Load_tbl_IMPOUNDS).INVOICE_NUMBER, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS.Item(Load_tbl_IMPOUNDS).IMPOUND_START, CDbl(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS.Item(Load_tbl_IMPOUNDS).SALVAGE_VALUE), 0, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS.Item(Load_tbl_IMPOUNDS).RELEASE_DATE, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS.Item(Load_tbl_IMPOUNDS).AUCTION_DATE, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS.Item(Load_tbl_IMPOUNDS).VEHICLE_LICENSE_STATE, False, #1/1/1901#)
                                ioAbandonedStorageRate = CDbl(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS.Item(Load_tbl_IMPOUNDS).AGENCY_DAILY_RATE)
                                ioStorageTax = ioAbandonedStorageRate * ioStorageTotalTime * (DS_tbl_IMPOUNDS1.tbl_IMPOUNDS.Item(Load_tbl_IMPOUNDS).TAX_RATE / 100F)

                                DS_cds_INCOME1.cds_INCOME.Addcds_INCOMERow("'" & DS_tbl_IMPOUNDS1.tbl_IMPOUNDS.Item(Load_tbl_IMPOUNDS).INVOICE_NUMBER & "'", ioAbandonedStorageRate,
                                            False, False, "'" & DS_tbl_IMPOUNDS1.tbl_IMPOUNDS.Item(Load_tbl_IMPOUNDS).CALL_NUMBER & "'", "", False, "STORAGE CHARGE", "", parDate,
                                            ioStorageTotalTime, ioStorageTax,
                                            (ioAbandonedStorageRate * ioStorageTotalTime) + ioStorageTax)

                            Case "WA"

                                ' WA measures from IMPOUND_END and uses AVR_RETURNED and
                                ' NO_STORAGE_LIMIT in place of salvage value and plate state.
                                ioStorageTotalTime = WA_StorageTime(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS.Item(Load_tbl_IMPOUNDS).INVOICE_NUMBER, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS.Item(Load_tbl_IMPOUNDS).IMPOUND_END, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS.Item(Load_tbl_IMPOUNDS).AVR_RETURNED, 0, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS.Item(Load_tbl_IMPOUNDS).RELEASE_DATE, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS.Item(Load_tbl_IMPOUNDS).AUCTION_DATE, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS.Item(Load_tbl_IMPOUNDS).NO_STORAGE_LIMIT, False, #1/1/1901#)
                                ioAbandonedStorageRate = CDbl(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS.Item(Load_tbl_IMPOUNDS).AGENCY_DAILY_RATE)
                                ioStorageTax = ioAbandonedStorageRate * ioStorageTotalTime * (DS_tbl_IMPOUNDS1.tbl_IMPOUNDS.Item(Load_tbl_IMPOUNDS).TAX_RATE / 100F)
                                DS_cds_INCOME1.cds_INCOME.Addcds_INCOMERow("'" & DS_tbl_IMPOUNDS1.tbl_IMPOUNDS.Item(Load_tbl_IMPOUNDS).INVOICE_NUMBER & "'", ioAbandonedStorageRate,
                                            False, False, "'" & DS_tbl_IMPOUNDS1.tbl_IMPOUNDS.Item(Load_tbl_IMPOUNDS).CALL_NUMBER & "'", "", False, "STORAGE CHARGE", "", parDate,
                                            ioStorageTotalTime, ioStorageTax,
                                            (ioAbandonedStorageRate * ioStorageTotalTime) + ioStorageTax)

                            Case Else  'IL, LA, NC, OR, SC

                                ' All other states use Default_StorageTime, which takes neither
                                ' salvage value nor plate state.
                                ioStorageTotalTime = Default_StorageTime(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS.Item(Load_tbl_IMPOUNDS).INVOICE_NUMBER, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS.Item(Load_tbl_IMPOUNDS).IMPOUND_START, 0, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS.Item(Load_tbl_IMPOUNDS).RELEASE_DATE, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS.Item(Load_tbl_IMPOUNDS).AUCTION_DATE, False, #1/1/1901#)
                                ioAbandonedStorageRate = CDbl(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS.Item(Load_tbl_IMPOUNDS).AGENCY_DAILY_RATE)
                                ioStorageTax = ioAbandonedStorageRate * ioStorageTotalTime * (DS_tbl_IMPOUNDS1.tbl_IMPOUNDS.Item(Load_tbl_IMPOUNDS).TAX_RATE / 100F)
                                DS_cds_INCOME1.cds_INCOME.Addcds_INCOMERow("'" & DS_tbl_IMPOUNDS1.tbl_IMPOUNDS.Item(Load_tbl_IMPOUNDS).INVOICE_NUMBER & "'", ioAbandonedStorageRate,
                                            False, False, "'" & DS_tbl_IMPOUNDS1.tbl_IMPOUNDS.Item(Load_tbl_IMPOUNDS).CALL_NUMBER & "'", "", False, "STORAGE CHARGE", "", parDate,
                                            ioStorageTotalTime, ioStorageTax,
                                            (ioAbandonedStorageRate * ioStorageTotalTime) + ioStorageTax)

                        End Select

                        ' A STORAGE DISCOUNT line is added for every impound, even when
                        ' REMOVE_STORAGE is zero, at the same daily rate as the storage line.
                        ioStorageTotalTime = DS_tbl_IMPOUNDS1.tbl_IMPOUNDS.Item(Load_tbl_IMPOUNDS).REMOVE_STORAGE
                        ioAbandonedStorageRate = CDbl(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS.Item(Load_tbl_IMPOUNDS).AGENCY_DAILY_RATE)
                        ioStorageTax = ioAbandonedStorageRate * ioStorageTotalTime * (DS_tbl_IMPOUNDS1.tbl_IMPOUNDS.Item(Load_tbl_IMPOUNDS).TAX_RATE / 100F)
                        ' The rate stays positive while quantity, tax and total are negated.
                        ' Example: 2 days at 35 with 8% tax gives quantity −2, tax −5.6 and total
                        ' −75.6.
                        DS_cds_INCOME1.cds_INCOME.Addcds_INCOMERow("'" & DS_tbl_IMPOUNDS1.tbl_IMPOUNDS.Item(Load_tbl_IMPOUNDS).INVOICE_NUMBER & "'", ioAbandonedStorageRate,
                                        False, False, "'" & DS_tbl_IMPOUNDS1.tbl_IMPOUNDS.Item(Load_tbl_IMPOUNDS).CALL_NUMBER & "'", "", False, "STORAGE DISCOUNT", "", parDate,
                                        (ioStorageTotalTime * -1), (ioStorageTax * -1),
                                        ((ioAbandonedStorageRate * ioStorageTotalTime) + ioStorageTax) * -1)

                        ' Extra charges are cleared and refetched for each impound row by that
                        ' row's invoice number, then added line by line.
                        DS_tbl_CHARGES_IMPOUND1.Clear()
                        DA_tbl_CHARGES_IMPOUND.SelectCommand.CommandText = "SELECT " & FieldList_tbl_CHARGES_IMPOUND() & " FROM tbl_CHARGES_IMPOUND WHERE INVOICE_NUMBER = '" & Replace(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS.Item(Load_tbl_IMPOUNDS).INVOICE_NUMBER, "'", "''") & "'"
                        DA_tbl_CHARGES_IMPOUND.Fill(DS_tbl_CHARGES_IMPOUND1)

                        Load_tbl_CHARGES = 0
                        Pos_tbl_CHARGES = BindingContext(DS_tbl_CHARGES_IMPOUND1, "tbl_CHARGES_IMPOUND").Count
                        BindingContext(DS_tbl_CHARGES_IMPOUND1, "tbl_CHARGES_IMPOUND").Position = Load_tbl_CHARGES

                        Do While Load_tbl_CHARGES < Pos_tbl_CHARGES
                            ' Rate, quantity and tax rate come from each charge row itself, not
                            ' from the impound.
                            ChargeBaseRate = CSng(DS_tbl_CHARGES_IMPOUND1.tbl_CHARGES_IMPOUND.Item(Load_tbl_CHARGES).CHARGE_BASE_RATE)
                            ChargeDescription = DS_tbl_CHARGES_IMPOUND1.tbl_CHARGES_IMPOUND.Item(Load_tbl_CHARGES).CHARGE_CODE
                            ChargeQty = CDbl(DS_tbl_CHARGES_IMPOUND1.tbl_CHARGES_IMPOUND.Item(Load_tbl_CHARGES).CHARGE_QTY)
                            ' Each charge uses its own CHARGE_TAX_RATE. Example: 25 × 2 at 8%
                            ' gives tax 4 and a total of 54.
                            ioTax = ChargeBaseRate * ChargeQty * (CSng(DS_tbl_CHARGES_IMPOUND1.tbl_CHARGES_IMPOUND.Item(Load_tbl_CHARGES).CHARGE_TAX_RATE) / 100F)

                            ' The invoice number comes from the charge row, while the call number
                            ' comes from the parent impound row.
                            DS_cds_INCOME1.cds_INCOME.Addcds_INCOMERow("'" & DS_tbl_CHARGES_IMPOUND1.tbl_CHARGES_IMPOUND.Item(Load_tbl_CHARGES).INVOICE_NUMBER & "'", ChargeBaseRate,
                                        False, False, "'" & DS_tbl_IMPOUNDS1.tbl_IMPOUNDS.Item(Load_tbl_IMPOUNDS).CALL_NUMBER & "'", "", False, ChargeDescription, "", parDate,
                                        ChargeQty, ioTax,
                                        (ChargeBaseRate * ChargeQty) + ioTax)

                            Load_tbl_CHARGES = Load_tbl_CHARGES + 1
                            BindingContext(DS_tbl_CHARGES_IMPOUND1, "tbl_CHARGES_IMPOUND").Position = Load_tbl_CHARGES
                        Loop

                        ' A nonzero COLLECTIONS amount becomes a negative line: the rate and the
                        ' total are −COLLECTIONS, quantity 1, tax 0.
                        If DS_tbl_IMPOUNDS1.tbl_IMPOUNDS.Item(Load_tbl_IMPOUNDS).COLLECTIONS <> 0 Then
                            ' A positive result is taken to mean DS_tbl_LIEN_SALE1 now holds a row
                            ' at Item(0). Its reason becomes the description unless it is ".", in
                            ' which case "LIEN WRITE-OFF" is used.
                            If Load_tbl_LIEN_SALE(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS.Item(Load_tbl_IMPOUNDS).INVOICE_NUMBER) > 0 Then
                                If DS_tbl_LIEN_SALE1.tbl_LIEN_SALE.Item(0).LIEN_SALE_REASON <> "." Then
                                    DS_cds_INCOME1.cds_INCOME.Addcds_INCOMERow("'" & DS_tbl_IMPOUNDS1.tbl_IMPOUNDS.Item(Load_tbl_IMPOUNDS).INVOICE_NUMBER & "'", DS_tbl_IMPOUNDS1.tbl_IMPOUNDS.Item(Load_tbl_IMPOUNDS).COLLECTIONS * -1,
                                                    False, False, "'" & DS_tbl_IMPOUNDS1.tbl_IMPOUNDS.Item(Load_tbl_IMPOUNDS).CALL_NUMBER & "'", "", False, DS_tbl_LIEN_SALE1.tbl_LIEN_SALE.Item(0).LIEN_SALE_REASON, "", parDate, 1, 0, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS.Item(Load_tbl_IMPOUNDS).COLLECTIONS * -1)
                                Else
                                    DS_cds_INCOME1.cds_INCOME.Addcds_INCOMERow("'" & DS_tbl_IMPOUNDS1.tbl_IMPOUNDS.Item(Load_tbl_IMPOUNDS).INVOICE_NUMBER & "'", DS_tbl_IMPOUNDS1.tbl_IMPOUNDS.Item(Load_tbl_IMPOUNDS).COLLECTIONS * -1,
                                                    False, False, "'" & DS_tbl_IMPOUNDS1.tbl_IMPOUNDS.Item(Load_tbl_IMPOUNDS).CALL_NUMBER & "'", "", False, "LIEN WRITE-OFF", "", parDate, 1, 0, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS.Item(Load_tbl_IMPOUNDS).COLLECTIONS * -1)
                                End If
                            Else
                                DS_cds_INCOME1.cds_INCOME.Addcds_INCOMERow("'" & DS_tbl_IMPOUNDS1.tbl_IMPOUNDS.Item(Load_tbl_IMPOUNDS).INVOICE_NUMBER & "'", DS_tbl_IMPOUNDS1.tbl_IMPOUNDS.Item(Load_tbl_IMPOUNDS).COLLECTIONS * -1,
                                                    False, False, "'" & DS_tbl_IMPOUNDS1.tbl_IMPOUNDS.Item(Load_tbl_IMPOUNDS).CALL_NUMBER & "'", "", False, "LIEN WRITE-OFF", "", parDate, 1, 0, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS.Item(Load_tbl_IMPOUNDS).COLLECTIONS * -1)
                            End If
                        End If

                        Load_tbl_IMPOUNDS = Load_tbl_IMPOUNDS + 1
                        ' Set to the next index plus one; after the first impound row,
                        ' Load_tbl_IMPOUNDS is 1 and SplashProgress is 2.
                        SplashProgress = Load_tbl_IMPOUNDS + 1
                        BindingContext(DS_tbl_IMPOUNDS1, "tbl_IMPOUNDS").Position = Load_tbl_IMPOUNDS
                    Loop

                Catch ex As Exception
                    ' Exceptions from the loop are logged, not rethrown. The caller still gets
                    ' CallNumber, and income rows added before the failure remain in
                    ' DS_cds_INCOME1.
                    AppendSB(Me.Name.ToString & ": DetailedSalesCharges")
                    AppendSB("Message: " & ex.Message)
                    AppendSB("Stack: " & ex.StackTrace)
                    LogGSB()
                Finally
                    ' Runs after both success and failure; a connection kept open by
                    ' KeepDBConnectionOpen is left open for later calls.
                    If KeepDBConnectionOpen = False Then
                        OleDbConnection1.Close()
                    End If
                End Try

            Case "STD"
                ' Ordering by TOW_START makes Item(0) the earliest transport, which supplies the
                ' returned call number.
                TransportSelect = "SELECT " & FieldList_tbl_TRANSPORTS() & " FROM tbl_TRANSPORTS WHERE INVOICE_NUMBER = '" & Replace(parInvoiceNumber, "'", "''") & "'" & " ORDER BY TOW_START ASC"
                DA_tbl_TRANSPORTS.SelectCommand.CommandText = TransportSelect
                DS_tbl_TRANSPORTS1.Clear()
                ' Same open-and-fill guard as the impound path, but no lien tables are loaded for
                ' transports.
                Try
                If OleDbConnection1.State = ConnectionState.Closed Then
                    OleDbConnection1.Open()
                End If
                DA_tbl_TRANSPORTS.Fill(DS_tbl_TRANSPORTS1)
                Catch
                    If KeepDBConnectionOpen = False Then
                        OleDbConnection1.Close()
                    End If
                    Throw
                End Try

                Try
                    AppendSB("Scanning Transport Invoice - Retrieving Charges")
                    Load_tbl_TRANSPORTS = 0
                    Pos_tbl_TRANSPORTS = BindingContext(DS_tbl_TRANSPORTS1, "tbl_TRANSPORTS").Count
                    BindingContext(DS_tbl_TRANSPORTS1, "tbl_TRANSPORTS").Position = Load_tbl_TRANSPORTS
                    If Pos_tbl_TRANSPORTS > 0 Then CallNumber = DS_tbl_TRANSPORTS1.tbl_TRANSPORTS.Item(0).CALL_NUMBER

                    Do While Load_tbl_TRANSPORTS < Pos_tbl_TRANSPORTS
                        ' "." marks an empty name. The owner name wins, then the billing name,
                        ' else "UNKNOWN".
                        If DS_tbl_TRANSPORTS1.tbl_TRANSPORTS.Item(Load_tbl_TRANSPORTS).OWNER_NAME <> "." Then
                            ChargeDetails = DS_tbl_TRANSPORTS1.tbl_TRANSPORTS.Item(Load_tbl_TRANSPORTS).OWNER_NAME
                        ElseIf DS_tbl_TRANSPORTS1.tbl_TRANSPORTS.Item(Load_tbl_TRANSPORTS).BILLING_NAME <> "." Then
                            ChargeDetails = DS_tbl_TRANSPORTS1.tbl_TRANSPORTS.Item(Load_tbl_TRANSPORTS).BILLING_NAME
                        Else
                            ChargeDetails = "UNKNOWN"
                        End If

                        ' Transport base tow is a flat charge: quantity 1, no hours.
                        ioBaseRate = CDbl(DS_tbl_TRANSPORTS1.tbl_TRANSPORTS.Item(Load_tbl_TRANSPORTS).BASE_RATE)
                        ' Example: base 120 at 8% gives tax 9.6 and a line total of 129.6.
                        iaTax = ioBaseRate * (DS_tbl_TRANSPORTS1.tbl_TRANSPORTS.Item(Load_tbl_TRANSPORTS).TAX_RATE / 100F)
                        DS_cds_INCOME1.cds_INCOME.Addcds_INCOMERow("'" & DS_tbl_TRANSPORTS1.tbl_TRANSPORTS.Item(Load_tbl_TRANSPORTS).INVOICE_NUMBER & "'", ioBaseRate,
                                        False, False, "'" & DS_tbl_TRANSPORTS1.tbl_TRANSPORTS.Item(Load_tbl_TRANSPORTS).CALL_NUMBER & "'", "", False, "BASE TOW CHARGE", "", parDate,
                                        1, iaTax,
                                        ioBaseRate + iaTax)

                        ioAbandonedMileageRate = CDbl(DS_tbl_TRANSPORTS1.tbl_TRANSPORTS.Item(Load_tbl_TRANSPORTS).PICKUP_RATE)
                        ioMileageChargePickUpTax = ioAbandonedMileageRate * DS_tbl_TRANSPORTS1.tbl_TRANSPORTS.Item(Load_tbl_TRANSPORTS).PICKUP_DISTANCE * (DS_tbl_TRANSPORTS1.tbl_TRANSPORTS.Item(Load_tbl_TRANSPORTS).TAX_RATE / 100F)

                        ioExtraMiles = CDbl(DS_tbl_TRANSPORTS1.tbl_TRANSPORTS.Item(Load_tbl_TRANSPORTS).DROP_RATE)
                        ioMileageChargeDropTax = ioExtraMiles * DS_tbl_TRANSPORTS1.tbl_TRANSPORTS.Item(Load_tbl_TRANSPORTS).DROP_DISTANCE * (DS_tbl_TRANSPORTS1.tbl_TRANSPORTS.Item(Load_tbl_TRANSPORTS).TAX_RATE / 100F)

                        ' Full-trip mileage uses EXTRA_MILES and EXTRA_MILES_RATE, a charge the
                        ' impound path does not have.
                        ioMileageChargeTotalMilesRate = CDbl(DS_tbl_TRANSPORTS1.tbl_TRANSPORTS.Item(Load_tbl_TRANSPORTS).EXTRA_MILES_RATE)
                        ioMileageChargeTotalMilesTax = ioMileageChargeTotalMilesRate * DS_tbl_TRANSPORTS1.tbl_TRANSPORTS.Item(Load_tbl_TRANSPORTS).EXTRA_MILES * (DS_tbl_TRANSPORTS1.tbl_TRANSPORTS.Item(Load_tbl_TRANSPORTS).TAX_RATE / 100F)

                        ' Lines are added in the order full trip, pickup, drop, and each only when
                        ' its rate is above zero.
                        If ioMileageChargeTotalMilesRate > 0 Then
                            DS_cds_INCOME1.cds_INCOME.Addcds_INCOMERow("'" & DS_tbl_TRANSPORTS1.tbl_TRANSPORTS.Item(Load_tbl_TRANSPORTS).INVOICE_NUMBER & "'", ioMileageChargeTotalMilesRate,
                                        False, False, "'" & DS_tbl_TRANSPORTS1.tbl_TRANSPORTS.Item(Load_tbl_TRANSPORTS).CALL_NUMBER & "'", "", False, "MILEAGE CHARGE - FULL TRIP", "", parDate,
                                        DS_tbl_TRANSPORTS1.tbl_TRANSPORTS.Item(Load_tbl_TRANSPORTS).EXTRA_MILES, ioMileageChargeTotalMilesTax,
                                        (ioMileageChargeTotalMilesRate * DS_tbl_TRANSPORTS1.tbl_TRANSPORTS.Item(Load_tbl_TRANSPORTS).EXTRA_MILES) + ioMileageChargeTotalMilesTax)
                        End If

                        If ioAbandonedMileageRate > 0 Then
                            DS_cds_INCOME1.cds_INCOME.Addcds_INCOMERow("'" & DS_tbl_TRANSPORTS1.tbl_TRANSPORTS.Item(Load_tbl_TRANSPORTS).INVOICE_NUMBER & "'", ioAbandonedMileageRate,
                                        False, False, "'" & DS_tbl_TRANSPORTS1.tbl_TRANSPORTS.Item(Load_tbl_TRANSPORTS).CALL_NUMBER & "'", "", False, "MILEAGE CHARGE - PICKUP", "", parDate,
                                        DS_tbl_TRANSPORTS1.tbl_TRANSPORTS.Item(Load_tbl_TRANSPORTS).PICKUP_DISTANCE, ioMileageChargePickUpTax,
                                        (ioAbandonedMileageRate * DS_tbl_TRANSPORTS1.tbl_TRANSPORTS.Item(Load_tbl_TRANSPORTS).PICKUP_DISTANCE) + ioMileageChargePickUpTax)
                        End If

                        If ioExtraMiles > 0 Then
                            DS_cds_INCOME1.cds_INCOME.Addcds_INCOMERow("'" & DS_tbl_TRANSPORTS1.tbl_TRANSPORTS.Item(Load_tbl_TRANSPORTS).INVOICE_NUMBER & "'", ioExtraMiles,
                                        False, False, "'" & DS_tbl_TRANSPORTS1.tbl_TRANSPORTS.Item(Load_tbl_TRANSPORTS).CALL_NUMBER & "'", "", False, "MILEAGE CHARGE - DROP", "", parDate,
                                        DS_tbl_TRANSPORTS1.tbl_TRANSPORTS.Item(Load_tbl_TRANSPORTS).DROP_DISTANCE, ioMileageChargeDropTax,
                                        (ioExtraMiles * DS_tbl_TRANSPORTS1.tbl_TRANSPORTS.Item(Load_tbl_TRANSPORTS).DROP_DISTANCE) + ioMileageChargeDropTax)
                        End If

                        ' Extra transport charges are cleared and refetched per transport row, as
                        ' on the impound side.
                        DS_tbl_CHARGES_TRANSPORT1.Clear()
                        DA_tbl_CHARGES_TRANSPORT.SelectCommand.CommandText = "SELECT " & FieldList_tbl_CHARGES_TRANSPORT() & " FROM tbl_CHARGES_TRANSPORT WHERE INVOICE_NUMBER = '" & Replace(DS_tbl_TRANSPORTS1.tbl_TRANSPORTS.Item(Load_tbl_TRANSPORTS).INVOICE_NUMBER, "'", "''") & "'"
                        DA_tbl_CHARGES_TRANSPORT.Fill(DS_tbl_CHARGES_TRANSPORT1)

                        Load_tbl_CHARGES = 0
                        Pos_tbl_CHARGES = BindingContext(DS_tbl_CHARGES_TRANSPORT1, "tbl_CHARGES_TRANSPORT").Count
                        BindingContext(DS_tbl_CHARGES_TRANSPORT1, "tbl_CHARGES_TRANSPORT").Position = Load_tbl_CHARGES

                        Do While Load_tbl_CHARGES < Pos_tbl_CHARGES
                            ChargeBaseRate = CSng(DS_tbl_CHARGES_TRANSPORT1.tbl_CHARGES_TRANSPORT.Item(Load_tbl_CHARGES).CHARGE_BASE_RATE)
                            ChargeDescription = DS_tbl_CHARGES_TRANSPORT1.tbl_CHARGES_TRANSPORT.Item(Load_tbl_CHARGES).CHARGE_CODE
                            ChargeQty = CDbl(DS_tbl_CHARGES_TRANSPORT1.tbl_CHARGES_TRANSPORT.Item(Load_tbl_CHARGES).CHARGE_QTY)
                            ioTax = ChargeBaseRate * ChargeQty * (CSng(DS_tbl_CHARGES_TRANSPORT1.tbl_CHARGES_TRANSPORT.Item(Load_tbl_CHARGES).CHARGE_TAX_RATE) / 100F)

                            ' The invoice number comes from the charge row, while the call number
                            ' comes from the parent transport row.
                            DS_cds_INCOME1.cds_INCOME.Addcds_INCOMERow("'" & DS_tbl_CHARGES_TRANSPORT1.tbl_CHARGES_TRANSPORT.Item(Load_tbl_CHARGES).INVOICE_NUMBER & "'", ChargeBaseRate,
                                            False, False, "'" & DS_tbl_TRANSPORTS1.tbl_TRANSPORTS.Item(Load_tbl_TRANSPORTS).CALL_NUMBER & "'", "", False, ChargeDescription, "", parDate,
                                            ChargeQty, ioTax,
                                            (ChargeBaseRate * ChargeQty) + ioTax)

                            Load_tbl_CHARGES = Load_tbl_CHARGES + 1
                            BindingContext(DS_tbl_CHARGES_TRANSPORT1, "tbl_CHARGES_TRANSPORT").Position = Load_tbl_CHARGES
                        Loop

                        Load_tbl_TRANSPORTS = Load_tbl_TRANSPORTS + 1
                        ' Same progress rule as the impound loop: the next index plus one.
                        SplashProgress = Load_tbl_TRANSPORTS + 1
                        BindingContext(DS_tbl_TRANSPORTS1, "tbl_TRANSPORTS").Position = Load_tbl_TRANSPORTS
                    Loop

                Catch ex As Exception
                    ' Logged and swallowed like the impound path, so partial income rows remain
                    ' and the call number is still returned.
                    AppendSB(Me.Name.ToString & ": DetailedSalesCharges")
                    AppendSB("Message: " & ex.Message)
                    AppendSB("Stack: " & ex.StackTrace)
                    LogGSB()
                Finally
                    If KeepDBConnectionOpen = False Then
                        OleDbConnection1.Close()
                    End If
                End Try

        End Select

        ' The call number of the earliest loaded row, or "N/A" when none was loaded.
        Return CallNumber

    End Function

End Class
