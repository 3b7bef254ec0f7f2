' Turns one row of the impound print query into the display values and balance for a billing
' statement line, handing every result back through ByRef parameters. The method reads the row at
' the given index and replaces empty text with "N/A", empty dates with a 1/1/1901 sentinel and
' empty amounts with zero. It derives an inventory status from the removal flag and the release
' and auction dates. It then branches on the form's StateName to a state-specific storage-day and
' lien-status routine; the California and Indiana branches also read a lien row matched by invoice
' number. Last, the storage days, labor hours, mileage and tax rate are combined into a lien
' amount, which is reduced by payments and collections to give the returned balance.
Imports System.Data.SqlClient
Imports Telerik.Windows.Documents.Fixed.FormatProviders.Pdf
Imports Telerik.WinControls.UI

Partial Public Class BillingSoA
    Inherits Form

    ''' <summary>
    ''' parRowCount is an index into qry_IMPOUND_PRINT_DATA, not a count, and every column below is
    ''' read from that row. parEffectiveReleaseDate is only passed on to the storage-time call of
    ''' the chosen state branch; all the other ByRef parameters receive values here.
    ''' </summary>
    Private Sub FillImpoundData(parRowCount As Integer, ByRef parInvoiceNumber As String, ByRef parImpoundEnd As Date, ByRef parLicense As String,
                                     ByRef parVIN As String, ByRef parMake As String, ByRef parModel As String, ByRef parColor As String,
                                     ByRef parRO As String, ByRef parROStreet As String, ByRef parROCity As String, ByRef parROState As String, ByRef parROZIP As String,
                                     ByRef parLO As String, ByRef parLOStreet As String, ByRef parLOCity As String, ByRef parLOState As String, ByRef parLOZIP As String,
                                     ByRef parMoney As Double, ByRef parLienStatus As String, ByRef parInventoryText As String, ByRef parStorageLot As String, ByRef parHold As String, ByRef parEffectiveReleaseDate As Date,
                                     ByRef parYear As String, ByRef parVehicleLicYear As String, ByRef parInvStatus As String, ByRef parCollections As Double)

        Dim StorageTime As Double
        ' barNum is the grid's current position, not parRowCount. The Indiana branch reads
        ' IMPOUND_END, AUCTION_DATE, AUCTION_ADVERTISED and JUNK from the row being filled.
        Dim barNum As Integer = Me.BindingContext(DS_IMP_Print_Data3, "qry_IMPOUND_PRINT_DATA").Position

        ' The invoice number is read first because every lien-table lookup and every storage-time
        ' call below is keyed on it.
        parInvoiceNumber = DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(parRowCount).INVOICE_NUMBER.ToString
        Dim removeFee As Double
        Dim totalCharge As Double
        Dim totalPayments As Double
        Dim totalTax As Double
        Dim impoundStart As Date
        Dim agencyHourly As Double
        Dim removeHours As Double
        Dim agencyDaily As Double
        Dim tax As Double
        Dim pickupDistance As Double
        Dim dropDistance As Double
        Dim pickupRate As Double
        Dim dropRate As Double
        ' An empty IMPOUND_START becomes the 1/1/1901 sentinel. The same sentinel stands in for
        ' each missing date below, and the inventory-status tests compare against it, so a
        ' substituted value must stay exactly this date.
        If DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(parRowCount).IMPOUND_START.ToString = "" Then
            impoundStart = #1/1/1901#
        Else
            impoundStart = DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(parRowCount).IMPOUND_START
        End If

        If DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(parRowCount).IMPOUND_END.ToString = "" Then
            parImpoundEnd = #1/1/1901#
        Else
            ' The end time goes through a text format down to the minute before being assigned
            ' back to the Date output, so seconds are dropped: an end time of 14:35:47 comes back
            ' as 14:35:00, and later code sees that truncated value.
            parImpoundEnd = Format(DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(parRowCount).IMPOUND_END, "yyyy/MM/dd HH:mm")
        End If

        Dim driveDate As Date
        ' AVR_RETURNED becomes driveDate. Only the WA branch uses it, in both its storage-time and
        ' its lien-status call.
        If DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(parRowCount).AVR_RETURNED.ToString = "" Then
            driveDate = #1/1/1901#
        Else
            driveDate = DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(parRowCount).AVR_RETURNED
        End If
        Dim releaseDate As Date
        If DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(parRowCount).RELEASE_DATE.ToString = "" Then
            releaseDate = #1/1/1901#
        Else
            releaseDate = DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(parRowCount).RELEASE_DATE
        End If

        Dim auctionDate As Date
        If DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(parRowCount).AUCTION_DATE.ToString = "" Then
            auctionDate = #1/1/1901#
        Else
            auctionDate = DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(parRowCount).AUCTION_DATE
        End If

        ' For a vehicle still in inventory, the release date is tested before the auction date, so
        ' a row with both set reports the release. An auction date still in the future reads as
        ' plain "IN INVENTORY". An auction date that is now or past reads as "WITH AUCTION DATE".
        If DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(parRowCount).REMOVE_INVENTORY = False Then
            If releaseDate = #1/1/1901# And auctionDate = #1/1/1901# Then
                parInvStatus = "IN INVENTORY"
            ElseIf releaseDate <> #1/1/1901# Then
                parInvStatus = "IN INVENTORY WITH RELEASE DATE"
            ElseIf auctionDate > Now Then
                parInvStatus = "IN INVENTORY"
            Else
                parInvStatus = "IN INVENTORY WITH AUCTION DATE"
            End If
        Else
            ' For a vehicle removed from inventory with neither date set, the status is "LOST"; a
            ' date alone is not enough for the other two outcomes.
            If releaseDate = #1/1/1901# And auctionDate = #1/1/1901# Then
                parInvStatus = "LOST"
            ElseIf releaseDate <> #1/1/1901# And DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(parRowCount).RELEASE_NAME <> "." Then
                parInvStatus = "RELEASED"
            ElseIf auctionDate <> #1/1/1901# And auctionDate < Now And DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(parRowCount).AUCTION_NAME <> "." Then
                parInvStatus = "AUCTIONED"
            Else
                parInvStatus = "UNKNOWN"
            End If
        End If
        Dim holdTime As Double
        Dim NoStorageFee As Boolean
        ' NoStorageFee copies NO_STORAGE_LIMIT and is passed only to the WA storage-time routine.
        If DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(parRowCount).NO_STORAGE_LIMIT = True Then
            NoStorageFee = True
        Else
            NoStorageFee = False
        End If

        Dim lienStatus As String
        Dim vLicState As String
        ' A row with no license state is treated as "CA". vLicState goes to the CA, FL, IN and TX
        ' storage routines, but not to the WA or default ones.
        If DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(parRowCount).VEHICLE_LICENSE_STATE.ToString = "" Then
            vLicState = "CA"
        Else
            vLicState = DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(parRowCount).VEHICLE_LICENSE_STATE.ToString
        End If

        ' removeFee from REMOVE_STORAGE is passed to whichever storage-time routine the state
        ' branch calls.
        If DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(parRowCount).REMOVE_STORAGE.ToString = "" Then
            removeFee = 0
        Else
            removeFee = DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(parRowCount).REMOVE_STORAGE
        End If

        ' Each text field from here through LO_ZIP follows the same rule: empty text becomes "N/A"
        ' for display, otherwise the column text is used as is.
        If DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(parRowCount).VEHICLE_VIN.ToString = "" Then
            parVIN = "N/A"
        Else
            parVIN = DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(parRowCount).VEHICLE_VIN.ToString
        End If

        If DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(parRowCount).VEHICLE_LICENSE_NUMBER.ToString = "" Then
            parLicense = "N/A"
        Else
            parLicense = DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(parRowCount).VEHICLE_LICENSE_NUMBER.ToString
        End If

        If DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(parRowCount).VEHICLE_MAKE.ToString = "" Then
            parMake = "N/A"
        Else
            parMake = DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(parRowCount).VEHICLE_MAKE.ToString
        End If

        If DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(parRowCount).VEHICLE_MODEL.ToString = "" Then
            parModel = "N/A"
        Else
            parModel = DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(parRowCount).VEHICLE_MODEL.ToString
        End If

        If DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(parRowCount).VEHICLE_YEAR.ToString = "" Then
            parYear = "N/A"
        Else
            parYear = DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(parRowCount).VEHICLE_YEAR.ToString
        End If

        If DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(parRowCount).VEHICLE_LICENSE_YEAR.ToString = "" Then
            parVehicleLicYear = "N/A"
        Else
            parVehicleLicYear = DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(parRowCount).VEHICLE_LICENSE_YEAR.ToString
        End If

        If DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(parRowCount).STORAGE_LOT.ToString = "" Then
            parStorageLot = "N/A"
        Else
            parStorageLot = DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(parRowCount).STORAGE_LOT.ToString
        End If

        ' HOLD_TIME sets both the display text and the numeric holdTime used by the WA lien calls.
        ' Empty gives "N/A" and 0. Any negative value gives "INDEFINITE" and -1, whatever its
        ' size. For example, 30 gives "30 DAYS" and holdTime 30, and -5 gives "INDEFINITE" and -1.
        If DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(parRowCount).HOLD_TIME.ToString = "" Then
            parHold = "N/A"
            holdTime = 0
        ElseIf DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(parRowCount).HOLD_TIME.ToString < 0 Then
            parHold = "INDEFINITE"
            holdTime = -1
        Else
            parHold = DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(parRowCount).HOLD_TIME.ToString & " DAYS"
            holdTime = DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(parRowCount).HOLD_TIME
        End If
        If DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(parRowCount).VEHICLE_COLOR.ToString = "" Then
            parColor = "N/A"
        Else
            parColor = DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(parRowCount).VEHICLE_COLOR.ToString
        End If

        ' The RO_ fields below fill the first name-and-address group, and the LO_ fields that
        ' follow fill the second, each with the same "N/A" substitution.
        If DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(parRowCount).RO_NAME.ToString = "" Then
            parRO = "N/A"
        Else
            parRO = DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(parRowCount).RO_NAME.ToString
        End If

        If DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(parRowCount).RO_ADDRESS.ToString = "" Then
            parROStreet = "N/A"
        Else
            parROStreet = DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(parRowCount).RO_ADDRESS.ToString
        End If

        If DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(parRowCount).RO_CITY.ToString = "" Then
            parROCity = "N/A"
        Else
            parROCity = DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(parRowCount).RO_CITY.ToString
        End If

        If DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(parRowCount).RO_STATE.ToString = "" Then
            parROState = "N/A"
        Else
            parROState = DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(parRowCount).RO_STATE.ToString
        End If

        If DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(parRowCount).RO_ZIP.ToString = "" Then
            parROZIP = "N/A"
        Else
            parROZIP = DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(parRowCount).RO_ZIP.ToString
        End If


        If DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(parRowCount).LO_NAME.ToString = "" Then
            parLO = "N/A"
        Else
            parLO = DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(parRowCount).LO_NAME.ToString
        End If

        If DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(parRowCount).LO_ADDRESS.ToString = "" Then
            parLOStreet = "N/A"
        Else
            parLOStreet = DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(parRowCount).LO_ADDRESS.ToString
        End If


        If DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(parRowCount).LO_CITY.ToString = "" Then
            parLOCity = "N/A"
        Else
            parLOCity = DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(parRowCount).LO_CITY.ToString
        End If

        If DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(parRowCount).LO_STATE.ToString = "" Then
            parLOState = "N/A"
        Else
            parLOState = DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(parRowCount).LO_STATE.ToString
        End If

        If DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(parRowCount).LO_ZIP.ToString = "" Then
            parLOZIP = "N/A"
        Else
            parLOZIP = DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(parRowCount).LO_ZIP.ToString
        End If


        ' Empty charge, payment and tax totals count as zero, so a row missing them still yields a
        ' balance instead of failing in the arithmetic below.
        If DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(parRowCount).TOTAL_CHARGE.ToString = "" Then
            totalCharge = 0
        Else
            totalCharge = DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(parRowCount).TOTAL_CHARGE
        End If

        If DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(parRowCount).PAYMENTS_TOTAL.ToString = "" Then
            totalPayments = 0
        Else
            totalPayments = DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(parRowCount).PAYMENTS_TOTAL
        End If

        If DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(parRowCount).TOTAL_TAX.ToString = "" Then
            totalTax = 0
        Else
            totalTax = DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(parRowCount).TOTAL_TAX
        End If
        ' The hourly rate is multiplied by removeHours, and the daily rate is passed with the
        ' storage days to StorageDue, to build the labor and storage parts of the lien amount.
        If DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(parRowCount).AGENCY_HOURLY_RATE.ToString = "" Then
            agencyHourly = 0
        Else
            agencyHourly = DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(parRowCount).AGENCY_HOURLY_RATE
        End If

        If DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(parRowCount).AGENCY_DAILY_RATE.ToString = "" Then
            agencyDaily = 0
        Else
            agencyDaily = DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(parRowCount).AGENCY_DAILY_RATE
        End If

        ' TAX_RATE is a percentage: it is divided by 100 wherever it is applied below, so a rate
        ' of 8 adds 0.08 of each taxed charge.
        If DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(parRowCount).TAX_RATE.ToString = "" Then
            tax = 0
        Else
            tax = DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(parRowCount).TAX_RATE
        End If


        ' The distance and rate columns are taken as text and converted to Double on assignment,
        ' with "0" used when empty. A zero in either the distance or the rate removes that leg's
        ' mileage charge.
        If DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(parRowCount).PICKUP_DISTANCE.ToString = "" Then
            pickupDistance = "0"
        Else
            pickupDistance = DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(parRowCount).PICKUP_DISTANCE.ToString
        End If
        If DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(parRowCount).DROP_DISTANCE.ToString = "" Then
            dropDistance = "0"
        Else
            dropDistance = DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(parRowCount).DROP_DISTANCE.ToString
        End If
        If DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(parRowCount).PICKUP_RATE.ToString = "" Then
            pickupRate = "0"
        Else
            pickupRate = DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(parRowCount).PICKUP_RATE.ToString
        End If
        If DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(parRowCount).DROP_RATE.ToString = "" Then
            dropRate = "0"
        Else
            dropRate = DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(parRowCount).DROP_RATE.ToString
        End If


        ' removeHours comes from the start and end times and the AGENCY_FLAT flag. It is computed
        ' before the state branch, so the labor charge does not depend on whether the storage or
        ' lien calls succeed. Missing dates reach HoursWorked as the 1/1/1901 sentinel.
        removeHours = HoursWorked(impoundStart, parImpoundEnd, DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(parRowCount).AGENCY_FLAT)
        ' Only the state-specific storage and lien calls are inside this Try. Any throw shows the
        ' day count as "Unknown". If a storage-time call throws, StorageTime stays 0, so the
        ' storage charge below uses zero days. A throw after that call keeps the computed days
        ' for the charge and leaves parLienStatus at the caller's value.
        Try
            ' The storage and lien routines are chosen by the form's StateName, not by the
            ' vehicle's license state. A state with no matching case uses the default routines.
            Select Case StateName
                Case "CA"
                    ' Single quotes in the invoice number are doubled, so the DataTable.Select
                    ' filter stays a valid string literal: an invoice O'1 becomes the filter value
                    ' 'O''1'. The lookup is repeated for each column, and each time only the first
                    ' matching row, index 0, is read.
                    If DS_tbl_LIEN_CA1.Tables("tbl_LIEN_CA").Select("CA_INVOICE_NUMBER = '" & Replace(parInvoiceNumber, "'", "''") & "'").GetLength(0) > 0 Then
                        ' For SANTA CRUZ the impound end time, not the start, is passed as the
                        ' storage starting date, which changes the day count CA_StorageTime
                        ' returns.
                        If CountyName = "SANTA CRUZ" Then
                            StorageTime = CA_StorageTime(parInvoiceNumber, parImpoundEnd, DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(parRowCount).SALVAGE_VALUE.ToString, CDate(DS_tbl_LIEN_CA1.Tables("tbl_LIEN_CA").Select("CA_INVOICE_NUMBER = '" & Replace(parInvoiceNumber, "'", "''") & "'")(0)("CA_INF1126_PRINT")), removeFee, releaseDate, auctionDate, vLicState, True, parEffectiveReleaseDate)
                        Else

                            StorageTime = CA_StorageTime(parInvoiceNumber, impoundStart, DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(parRowCount).SALVAGE_VALUE.ToString, CDate(DS_tbl_LIEN_CA1.Tables("tbl_LIEN_CA").Select("CA_INVOICE_NUMBER = '" & Replace(parInvoiceNumber, "'", "''") & "'")(0)("CA_INF1126_PRINT")), removeFee, releaseDate, auctionDate, vLicState, True, parEffectiveReleaseDate)
                        End If
                        ' CA_LienStatus returns its status as text, which is converted with CInt
                        ' for CA_LienStatusText below. The CDate and CBool conversions on the
                        ' lien-row columns throw if a column cannot be converted, and that sends
                        ' control to the Catch.
                        lienStatus = CA_LienStatus(DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(parRowCount).SALVAGE_VALUE.ToString, parInvoiceNumber, DS_tbl_LIEN_CA1.Tables("tbl_LIEN_CA").Select("CA_INVOICE_NUMBER = '" & Replace(parInvoiceNumber, "'", "''") & "'")(0)("CA_INF1126_PRINT"), DS_tbl_LIEN_CA1.Tables("tbl_LIEN_CA").Select("CA_INVOICE_NUMBER = '" & Replace(parInvoiceNumber, "'", "''") & "'")(0)("CA_INF1126_RETURN"),
                                CBool(DS_tbl_LIEN_CA1.Tables("tbl_LIEN_CA").Select("CA_INVOICE_NUMBER = '" & Replace(parInvoiceNumber, "'", "''") & "'")(0)("CA_STOP")),
                                CBool(DS_tbl_LIEN_CA1.Tables("tbl_LIEN_CA").Select("CA_INVOICE_NUMBER = '" & Replace(parInvoiceNumber, "'", "''") & "'")(0)("CA_LSU_CONTACTED")),
                                CDate(DS_tbl_LIEN_CA1.Tables("tbl_LIEN_CA").Select("CA_INVOICE_NUMBER = '" & Replace(parInvoiceNumber, "'", "''") & "'")(0)("CA_STOP_CLEARED")),
                                CBool(DS_tbl_LIEN_CA1.Tables("tbl_LIEN_CA").Select("CA_INVOICE_NUMBER = '" & Replace(parInvoiceNumber, "'", "''") & "'")(0)("CA_DMV_RECORD")),
                                CDate(DS_tbl_LIEN_CA1.Tables("tbl_LIEN_CA").Select("CA_INVOICE_NUMBER = '" & Replace(parInvoiceNumber, "'", "''") & "'")(0)("CA_REG6xx_PRINT")),
                                CBool(DS_tbl_LIEN_CA1.Tables("tbl_LIEN_CA").Select("CA_INVOICE_NUMBER = '" & Replace(parInvoiceNumber, "'", "''") & "'")(0)("CA_LIEN_SALE_APPROVED")),
                                CDate(DS_tbl_LIEN_CA1.Tables("tbl_LIEN_CA").Select("CA_INVOICE_NUMBER = '" & Replace(parInvoiceNumber, "'", "''") & "'")(0)("CA_LSA_DATE")),
                                CDate(DS_tbl_LIEN_CA1.Tables("tbl_LIEN_CA").Select("CA_INVOICE_NUMBER = '" & Replace(parInvoiceNumber, "'", "''") & "'")(0)("CA_ADVERTISE_DATE")),
                                CBool(DS_tbl_LIEN_CA1.Tables("tbl_LIEN_CA").Select("CA_INVOICE_NUMBER = '" & Replace(parInvoiceNumber, "'", "''") & "'")(0)("CA_OPPOSITION")),
                                CDate(DS_tbl_LIEN_CA1.Tables("tbl_LIEN_CA").Select("CA_INVOICE_NUMBER = '" & Replace(parInvoiceNumber, "'", "''") & "'")(0)("CA_OPPOSITION_DATE")),
                                CBool(DS_tbl_LIEN_CA1.Tables("tbl_LIEN_CA").Select("CA_INVOICE_NUMBER = '" & Replace(parInvoiceNumber, "'", "''") & "'")(0)("CA_COURT_ACTION_FILED")),
                                CDate(DS_tbl_LIEN_CA1.Tables("tbl_LIEN_CA").Select("CA_INVOICE_NUMBER = '" & Replace(parInvoiceNumber, "'", "''") & "'")(0)("CA_COURT_FILE_DATE")),
                                CBool(DS_tbl_LIEN_CA1.Tables("tbl_LIEN_CA").Select("CA_INVOICE_NUMBER = '" & Replace(parInvoiceNumber, "'", "''") & "'")(0)("CA_OPPOSITION_CLEARED")),
                                CDate(DS_tbl_LIEN_CA1.Tables("tbl_LIEN_CA").Select("CA_INVOICE_NUMBER = '" & Replace(parInvoiceNumber, "'", "''") & "'")(0)("CA_OPP_CLEAR_DATE")),
                                CBool(DS_tbl_LIEN_CA1.Tables("tbl_LIEN_CA").Select("CA_INVOICE_NUMBER = '" & Replace(parInvoiceNumber, "'", "''") & "'")(0)("CA_OPP_CLEAR_RELEASE")),
                                CBool(DS_tbl_LIEN_CA1.Tables("tbl_LIEN_CA").Select("CA_INVOICE_NUMBER = '" & Replace(parInvoiceNumber, "'", "''") & "'")(0)("CA_OPP_CLEAR_COURT")),
                                CBool(DS_tbl_LIEN_CA1.Tables("tbl_LIEN_CA").Select("CA_INVOICE_NUMBER = '" & Replace(parInvoiceNumber, "'", "''") & "'")(0)("CA_OPP_CLEAR_CVC22851")),
                                CBool(DS_tbl_LIEN_CA1.Tables("tbl_LIEN_CA").Select("CA_INVOICE_NUMBER = '" & Replace(parInvoiceNumber, "'", "''") & "'")(0)("CA_OPP_REQUEST_LS")),
                                CDate(DS_tbl_LIEN_CA1.Tables("tbl_LIEN_CA").Select("CA_INVOICE_NUMBER = '" & Replace(parInvoiceNumber, "'", "''") & "'")(0)("CA_OPP_REQUEST_LS_DATE")), auctionDate)
                        ' The status text takes CA_REG6xx_PRINT, CA_DMV_RECORD and
                        ' CA_OPP_CLEAR_DATE from the row matched by invoice number above.
                        parLienStatus = CA_LienStatusText(CInt(lienStatus), 1, auctionDate, CDate(DS_tbl_LIEN_CA1.Tables("tbl_LIEN_CA").Select("CA_INVOICE_NUMBER = '" & Replace(parInvoiceNumber, "'", "''") & "'")(0)("CA_REG6xx_PRINT")), CBool(DS_tbl_LIEN_CA1.Tables("tbl_LIEN_CA").Select("CA_INVOICE_NUMBER = '" & Replace(parInvoiceNumber, "'", "''") & "'")(0)("CA_DMV_RECORD")), CDate(DS_tbl_LIEN_CA1.Tables("tbl_LIEN_CA").Select("CA_INVOICE_NUMBER = '" & Replace(parInvoiceNumber, "'", "''") & "'")(0)("CA_OPP_CLEAR_DATE")))
                    Else
                        ' Without a CA lien row, the 1/1/1901 sentinel takes the place of the
                        ' CA_INF1126_PRINT date, and no lien-status routine is called.
                        If CountyName = "SANTA CRUZ" Then
                            StorageTime = CA_StorageTime(parInvoiceNumber, parImpoundEnd, DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(parRowCount).SALVAGE_VALUE.ToString, #1/1/1901#, removeFee, releaseDate, auctionDate, vLicState, True, parEffectiveReleaseDate)
                        Else

                            StorageTime = CA_StorageTime(parInvoiceNumber, impoundStart, DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(parRowCount).SALVAGE_VALUE.ToString, #1/1/1901#, removeFee, releaseDate, auctionDate, vLicState, True, parEffectiveReleaseDate)
                        End If
                        ' The leading asterisk marks a lien status that was not computed from lien
                        ' data, as opposed to text returned by a status routine.
                        parLienStatus = "*Unknown"
                    End If
                ' FL and TX have no lien-table lookup here: the storage days are computed and the
                ' lien status is always "*Unknown".
                Case "FL"

                    StorageTime = FL_StorageTime(parInvoiceNumber, impoundStart, DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(parRowCount).SALVAGE_VALUE.ToString, removeFee, releaseDate, auctionDate, vLicState, True, parEffectiveReleaseDate)
                    parLienStatus = "*Unknown"

                Case "IN"

                    ' Indiana needs a tbl_LIEN_IN row for the invoice before it computes a lien
                    ' status. Without one, it still computes storage days.
                    If DS_tbl_LIEN_IN1.Tables("tbl_LIEN_IN").Select("IN_INVOICE_NUMBER = '" & Replace(parInvoiceNumber, "'", "''") & "'").GetLength(0) > 0 Then
                        StorageTime = IN_StorageTime(parInvoiceNumber, impoundStart, DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(parRowCount).SALVAGE_VALUE.ToString, removeFee, releaseDate, auctionDate, vLicState, True, parEffectiveReleaseDate)
                        ' IMPOUND_END and AUCTION_DATE are passed as raw columns here, not as the
                        ' sentinel-substituted locals, so an empty value does not reach
                        ' IN_LienStatus as 1/1/1901.
                        lienStatus = IN_LienStatus(DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(parRowCount).IMPOUND_END, DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(parRowCount).AUCTION_DATE, DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(parRowCount).AUCTION_ADVERTISED, DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(parRowCount).JUNK,
                              CDate(DS_tbl_LIEN_IN1.Tables("tbl_LIEN_IN").Select("IN_INVOICE_NUMBER = '" & Replace(parInvoiceNumber, "'", "''") & "'")(0)("IN_BMV_OWNER_INFO_DATE")),
                              CDate(DS_tbl_LIEN_IN1.Tables("tbl_LIEN_IN").Select("IN_INVOICE_NUMBER = '" & Replace(parInvoiceNumber, "'", "''") & "'")(0)("IN_BMV_RESPONSE_DATE")),
                              CDate(DS_tbl_LIEN_IN1.Tables("tbl_LIEN_IN").Select("IN_INVOICE_NUMBER = '" & Replace(parInvoiceNumber, "'", "''") & "'")(0)("IN_OWNER_NOTIFY_DATE")),
                              CDate(DS_tbl_LIEN_IN1.Tables("tbl_LIEN_IN").Select("IN_INVOICE_NUMBER = '" & Replace(parInvoiceNumber, "'", "''") & "'")(0)("IN_AUCTION_NOTIFY_DATE")),
                              CBool(DS_tbl_LIEN_IN1.Tables("tbl_LIEN_IN").Select("IN_INVOICE_NUMBER = '" & Replace(parInvoiceNumber, "'", "''") & "'")(0)("IN_NO_IN_RECORD")),
                              CDate(DS_tbl_LIEN_IN1.Tables("tbl_LIEN_IN").Select("IN_INVOICE_NUMBER = '" & Replace(parInvoiceNumber, "'", "''") & "'")(0)("IN_SEARCH_OTHER_DATE")),
                              CBool(DS_tbl_LIEN_IN1.Tables("tbl_LIEN_IN").Select("IN_INVOICE_NUMBER = '" & Replace(parInvoiceNumber, "'", "''") & "'")(0)("IN_NO_OTHER_RECORD")))
                        ' The BMV owner info date and owner notify date come from the row matched
                        ' by invoice number.
                        parLienStatus = IN_LienStatusText(CInt(lienStatus), 1, parImpoundEnd,
                                                             auctionDate,
                                                             CDate(DS_tbl_LIEN_IN1.Tables("tbl_LIEN_IN").Select("IN_INVOICE_NUMBER = '" & Replace(parInvoiceNumber, "'", "''") & "'")(0)("IN_BMV_OWNER_INFO_DATE")),
                                                             CDate(DS_tbl_LIEN_IN1.Tables("tbl_LIEN_IN").Select("IN_INVOICE_NUMBER = '" & Replace(parInvoiceNumber, "'", "''") & "'")(0)("IN_OWNER_NOTIFY_DATE")))
                    Else
                        ' This is the same storage-time call as in the lien-row case, so the day
                        ' count does not depend on whether a tbl_LIEN_IN row exists.
                        StorageTime = IN_StorageTime(parInvoiceNumber, impoundStart, DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(parRowCount).SALVAGE_VALUE.ToString, removeFee, releaseDate, auctionDate, vLicState, True, parEffectiveReleaseDate)
                        parLienStatus = "*Unknown"
                    End If

                Case "TX"

                    StorageTime = TX_StorageTime(parInvoiceNumber, impoundStart, DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(parRowCount).SALVAGE_VALUE.ToString, removeFee, releaseDate, auctionDate, vLicState, True, parEffectiveReleaseDate)
                    parLienStatus = "*Unknown"

                ' WA storage time is computed from the impound end, the AVR return date and
                ' NoStorageFee. It does not use the salvage value or the license state that the
                ' other states' routines receive.
                Case "WA"
                    StorageTime = WA_StorageTime(parInvoiceNumber, parImpoundEnd, driveDate, removeFee, releaseDate, auctionDate, NoStorageFee, True, parEffectiveReleaseDate)
                    ' The WA lien status uses holdTime (-1 for an indefinite hold), the NOI, AVR
                    ' and NOCAS print flags, an abandoned date derived from the impound end, the
                    ' hold time and the deposit, and a last argument that is True while
                    ' REMOVE_INVENTORY is False.
                    parLienStatus = WA_LienStatusText(WA_LienStatus(holdTime,
                                                                        DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(parRowCount).PRINT_NOI,
                                                                        DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(parRowCount).PRINT_AVR,
                                                                        DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(parRowCount).PRINT_NOCAS,
                                                                        releaseDate, auctionDate, driveDate,
                                                                        CDate(WA_AbandonedDate(parImpoundEnd, holdTime, DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(parRowCount).PAYMENT_DEPOSIT)),
                                                                        DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(parRowCount).PAYMENT_DEPOSIT,
                                                                        Not DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(parRowCount).REMOVE_INVENTORY), 1)

                ' The default storage count starts from the impound end. The default lien status
                ' call takes no row data, so it does not vary with the vehicle.
                Case Else
                    StorageTime = Default_StorageTime(parInvoiceNumber, parImpoundEnd, removeFee, releaseDate, auctionDate, True, parEffectiveReleaseDate)
                    parLienStatus = (Default_LienStatusText(Default_LienStatus, 1))
            End Select
            ' The day count is shown with a fixed suffix: a StorageTime of 12 gives "12 Days".
            ' This line is reached only when the state branch finishes without throwing.
            parInventoryText = StorageTime.ToString & " Days"
        Catch ex As Exception
            ' The form name, a fixed tag, the exception message and the stack trace are appended
            ' with AppendSB before LogGSB is called, so a failing row is logged and the rest of
            ' the statement still fills.
            AppendSB(Me.Name.ToString & ": FillIMPFindView (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ' Only the display text is replaced here. StorageTime keeps whatever value was
            ' assigned before the throw, and the amount below is still computed from it.
            parInventoryText = "Unknown"
        End Try

        ' The lien amount adds tax at TAX_RATE percent to three charges: labor (hourly rate times
        ' removeHours), storage (StorageDue of the days, the daily rate and the end time) and
        ' mileage (pickup distance times pickup rate plus drop distance times drop rate). For
        ' example, 100 times 1.5 hours gives 150 labor, and 10 at 3 plus 5 at 2 gives 40 mileage.
        ' At 8 percent these add 12 and 3.2 on top of AmountOfLien. StorageDue is called twice
        ' with the same arguments.
        parMoney = AmountOfLien(totalCharge, totalTax, agencyHourly * removeHours, StorageDue(StorageTime, agencyDaily, CStr(parImpoundEnd)), (pickupDistance * pickupRate) + (dropDistance * dropRate),
                                           tax) +
                                        (agencyHourly * removeHours * (tax / 100)) +
                                        (StorageDue(StorageTime, agencyDaily, CStr(parImpoundEnd)) * (tax / 100)) +
                                        (((pickupDistance * pickupRate) + (dropDistance * dropRate)) * (tax / 100))
        If DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(parRowCount).COLLECTIONS.ToString = "" Then
            parCollections = 0
        Else
            parCollections = Convert.ToDouble(DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(parRowCount).COLLECTIONS)
        End If
        ' Payments and collections are narrowed to Single for BalanceDue. The balance is then
        ' formatted as currency text, and that text is assigned back to the Double parMoney
        ' output.
        parMoney = FormatCurrency(BalanceDue(parMoney, CSng(totalPayments), CSng(parCollections)))

    End Sub

End Class
