' Builds tab-separated import text for impound invoices, one TRNS/SPL/ENDTRNS transaction for each
' row of the impound query, and returns it as one string. For each row it works out storage,
' labor, mileage and tax figures through the TowAdminWA helpers, then writes a header line, a
' labor line, a storage line, optional pickup and drop mileage lines, one line for each extra
' charge filtered from the impound charges table, and a sales tax line. The caller's TrnsID
' counter is shared by every line and advanced once per line through ByRef, so several calls can
' chain unique IDs. A history row is added for each invoice after its transaction text is written.
Imports System.Text

Partial Public Class QBMain
    Inherits Form

    ''' <summary>
    ''' Returns the text for every row in DS_qry_IMPOUND_INFO1, or an empty string when the query
    ''' has no rows. TrnsID is ByRef: on return it has grown by one for each TRNS or SPL line
    ''' written. For example, entering with 5 and writing one invoice with no mileage and no extra
    ''' charges produces IDs 105 to 108 and leaves TrnsID at 9.
    ''' </summary>
    Private Function IMPInvoices(ByRef TrnsID As Integer) As String
        ' this routine accounts for the IMPOUND POST dialog box selections
        TowAdminGlobal.AppendSB("Processing impound information...")

        Dim sbINV As New StringBuilder
        Dim sInvSuffix As String
        Dim dInvoiceTotal As Double

        Dim dPayments As Double ' counts liens too
        Dim dLaborRateTotal As Double
        Dim dLaborRateDaily As Double
        Dim fLaborHours As Double
        Dim dDropMileageRate As Double
        Dim fDropMileage As Double
        Dim dPickupMileageRate As Double
        Dim fPickupMileage As Double
        Dim fTaxrate As Double
        Dim dTaxTotal As Double
        Dim StorageHours As Double
        Dim dConcessions As Double
        Dim dLiens As Double
        Dim dBalanceDue As Double
        Dim sInvPaid As String

        ' The suffix is added to the document number on the header and tax lines, so invoice 1058
        ' becomes "1058-I" when the overlap parameter is set and stays "1058" when it is not. Only
        ' the first parameters row is read, so that table must hold at least one row.
        If DS_tbl_QB_PARAMETERS1.tbl_QB_PARAMETERS(0).QB_INVOICE_OVERLAP = True Then
            sInvSuffix = "-I"
        Else
            sInvSuffix = ""
        End If

        ' The row count comes from the binding context, not from the table. When it is zero the
        ' loop body never runs.
        Dim qry_IMPOUND_INFOCount As Integer = BindingContext(DS_qry_IMPOUND_INFO1, "qry_IMPOUND_INFO").Count ' count tow calls
        Dim qry_IMPOUND_INFORow As Integer = 0 ' row 0
        ' The row index only ever grows by one, at the bottom of the loop, so the equality test
        ' ends the loop after the last row.
        Do Until qry_IMPOUND_INFORow = qry_IMPOUND_INFOCount ' do once for each tow call row

            '"!TRNS"	"TRNSID"	"TRNSTYPE"	"DATE"	"ACCNT"	"NAME"	"CLASS"	"AMOUNT"	"DOCNUM"	"MEMO"	"CLEAR"	"TOPRINT"
            '"!SPL"	"SPLID"	"TRNSTYPE"	"DATE"	"ACCNT"	"NAME"	"CLASS"	"AMOUNT"	"DOCNUM"	"MEMO"	"CLEAR"	"QNTY"	"PRICE"	"INVITEM"	"PAYMETH"	"TAXABLE"	"VALADJ"	"REIMBEXP"	"SERVICEDATE"	"OTHER2"
            '"!ENDTRNS"

            sbINV.Append(vbNewLine)

            ' FIGURE STORAGE HOURS, REGARDLESS OF STATE
            Select Case TowAdminWA.StateName
                ' California is the only state branch that also checks the county. For SANTA CRUZ
                ' it passes IMPOUND_END as the start point instead of IMPOUND_START; every other
                ' argument is the same in both calls.
                Case "CA"
                    If TowAdminWA.CountyName = "SANTA CRUZ" Then
                        ' The fixed date literal and the False flag are passed unchanged for every
                        ' row. The salvage value is converted to Double first because the helper
                        ' takes it in that type.
                        StorageHours = TowAdminWA.CA_StorageTime(DS_qry_IMPOUND_INFO1.qry_IMPOUND_INFO(qry_IMPOUND_INFORow).INVOICE_NUMBER, DS_qry_IMPOUND_INFO1.qry_IMPOUND_INFO(qry_IMPOUND_INFORow).IMPOUND_END, Convert.ToDouble(DS_qry_IMPOUND_INFO1.qry_IMPOUND_INFO(qry_IMPOUND_INFORow).SALVAGE_VALUE), #1/1/2001#, DS_qry_IMPOUND_INFO1.qry_IMPOUND_INFO(qry_IMPOUND_INFORow).REMOVE_STORAGE, DS_qry_IMPOUND_INFO1.qry_IMPOUND_INFO(qry_IMPOUND_INFORow).RELEASE_DATE, DS_qry_IMPOUND_INFO1.qry_IMPOUND_INFO(qry_IMPOUND_INFORow).AUCTION_DATE, DS_qry_IMPOUND_INFO1.qry_IMPOUND_INFO(qry_IMPOUND_INFORow).VEHICLE_LICENSE_STATE, False, TowAdminGlobal.FooBarDate)
                    Else
                        StorageHours = TowAdminWA.CA_StorageTime(DS_qry_IMPOUND_INFO1.qry_IMPOUND_INFO(qry_IMPOUND_INFORow).INVOICE_NUMBER, DS_qry_IMPOUND_INFO1.qry_IMPOUND_INFO(qry_IMPOUND_INFORow).IMPOUND_START, Convert.ToDouble(DS_qry_IMPOUND_INFO1.qry_IMPOUND_INFO(qry_IMPOUND_INFORow).SALVAGE_VALUE), #1/1/2001#, DS_qry_IMPOUND_INFO1.qry_IMPOUND_INFO(qry_IMPOUND_INFORow).REMOVE_STORAGE, DS_qry_IMPOUND_INFO1.qry_IMPOUND_INFO(qry_IMPOUND_INFORow).RELEASE_DATE, DS_qry_IMPOUND_INFO1.qry_IMPOUND_INFO(qry_IMPOUND_INFORow).AUCTION_DATE, DS_qry_IMPOUND_INFO1.qry_IMPOUND_INFO(qry_IMPOUND_INFORow).VEHICLE_LICENSE_STATE, False, TowAdminGlobal.FooBarDate)
                    End If
                ' The FL, IN and TX calls take the same argument list: IMPOUND_START, salvage
                ' value, storage removal flag, release and auction dates, license state, False,
                ' and TowAdminGlobal.FooBarDate.
                Case "FL"
                    StorageHours = TowAdminWA.FL_StorageTime(DS_qry_IMPOUND_INFO1.qry_IMPOUND_INFO(qry_IMPOUND_INFORow).INVOICE_NUMBER, DS_qry_IMPOUND_INFO1.qry_IMPOUND_INFO(qry_IMPOUND_INFORow).IMPOUND_START, Convert.ToDouble(DS_qry_IMPOUND_INFO1.qry_IMPOUND_INFO(qry_IMPOUND_INFORow).SALVAGE_VALUE), DS_qry_IMPOUND_INFO1.qry_IMPOUND_INFO(qry_IMPOUND_INFORow).REMOVE_STORAGE, DS_qry_IMPOUND_INFO1.qry_IMPOUND_INFO(qry_IMPOUND_INFORow).RELEASE_DATE, DS_qry_IMPOUND_INFO1.qry_IMPOUND_INFO(qry_IMPOUND_INFORow).AUCTION_DATE, DS_qry_IMPOUND_INFO1.qry_IMPOUND_INFO(qry_IMPOUND_INFORow).VEHICLE_LICENSE_STATE, False, TowAdminGlobal.FooBarDate)
                Case "IN"
                    StorageHours = TowAdminWA.IN_StorageTime(DS_qry_IMPOUND_INFO1.qry_IMPOUND_INFO(qry_IMPOUND_INFORow).INVOICE_NUMBER, DS_qry_IMPOUND_INFO1.qry_IMPOUND_INFO(qry_IMPOUND_INFORow).IMPOUND_START, Convert.ToDouble(DS_qry_IMPOUND_INFO1.qry_IMPOUND_INFO(qry_IMPOUND_INFORow).SALVAGE_VALUE), DS_qry_IMPOUND_INFO1.qry_IMPOUND_INFO(qry_IMPOUND_INFORow).REMOVE_STORAGE, DS_qry_IMPOUND_INFO1.qry_IMPOUND_INFO(qry_IMPOUND_INFORow).RELEASE_DATE, DS_qry_IMPOUND_INFO1.qry_IMPOUND_INFO(qry_IMPOUND_INFORow).AUCTION_DATE, DS_qry_IMPOUND_INFO1.qry_IMPOUND_INFO(qry_IMPOUND_INFORow).VEHICLE_LICENSE_STATE, False, TowAdminGlobal.FooBarDate)
                Case "TX"
                    StorageHours = TowAdminWA.TX_StorageTime(DS_qry_IMPOUND_INFO1.qry_IMPOUND_INFO(qry_IMPOUND_INFORow).INVOICE_NUMBER, DS_qry_IMPOUND_INFO1.qry_IMPOUND_INFO(qry_IMPOUND_INFORow).IMPOUND_START, Convert.ToDouble(DS_qry_IMPOUND_INFO1.qry_IMPOUND_INFO(qry_IMPOUND_INFORow).SALVAGE_VALUE), DS_qry_IMPOUND_INFO1.qry_IMPOUND_INFO(qry_IMPOUND_INFORow).REMOVE_STORAGE, DS_qry_IMPOUND_INFO1.qry_IMPOUND_INFO(qry_IMPOUND_INFORow).RELEASE_DATE, DS_qry_IMPOUND_INFO1.qry_IMPOUND_INFO(qry_IMPOUND_INFORow).AUCTION_DATE, DS_qry_IMPOUND_INFO1.qry_IMPOUND_INFO(qry_IMPOUND_INFORow).VEHICLE_LICENSE_STATE, False, TowAdminGlobal.FooBarDate)
                ' Washington has its own argument set. It uses IMPOUND_END with AVR_RETURNED and
                ' NO_STORAGE_LIMIT, and does not pass the salvage value or license state.
                Case "WA"
                    StorageHours = TowAdminWA.WA_StorageTime(DS_qry_IMPOUND_INFO1.qry_IMPOUND_INFO(qry_IMPOUND_INFORow).INVOICE_NUMBER, DS_qry_IMPOUND_INFO1.qry_IMPOUND_INFO(qry_IMPOUND_INFORow).IMPOUND_END, DS_qry_IMPOUND_INFO1.qry_IMPOUND_INFO(qry_IMPOUND_INFORow).AVR_RETURNED, DS_qry_IMPOUND_INFO1.qry_IMPOUND_INFO(qry_IMPOUND_INFORow).REMOVE_STORAGE, DS_qry_IMPOUND_INFO1.qry_IMPOUND_INFO(qry_IMPOUND_INFORow).RELEASE_DATE, DS_qry_IMPOUND_INFO1.qry_IMPOUND_INFO(qry_IMPOUND_INFORow).AUCTION_DATE, DS_qry_IMPOUND_INFO1.qry_IMPOUND_INFO(qry_IMPOUND_INFORow).NO_STORAGE_LIMIT, False, TowAdminGlobal.FooBarDate)
                ' Any state not listed above, including an empty StateName, falls back to
                ' Default_StorageTime using IMPOUND_END.
                Case Else
                    StorageHours = TowAdminWA.Default_StorageTime(DS_qry_IMPOUND_INFO1.qry_IMPOUND_INFO(qry_IMPOUND_INFORow).INVOICE_NUMBER, DS_qry_IMPOUND_INFO1.qry_IMPOUND_INFO(qry_IMPOUND_INFORow).IMPOUND_END, DS_qry_IMPOUND_INFO1.qry_IMPOUND_INFO(qry_IMPOUND_INFORow).REMOVE_STORAGE, DS_qry_IMPOUND_INFO1.qry_IMPOUND_INFO(qry_IMPOUND_INFORow).RELEASE_DATE, DS_qry_IMPOUND_INFO1.qry_IMPOUND_INFO(qry_IMPOUND_INFORow).AUCTION_DATE, False, TowAdminGlobal.FooBarDate)
            End Select

            ' The labor quantity comes from the impound start and end times together with the
            ' agency flat value. It is multiplied by the hourly rate for both the labor line
            ' amount and its tax share.
            fLaborHours = TowAdminWA.HoursWorked(DS_qry_IMPOUND_INFO1.qry_IMPOUND_INFO(qry_IMPOUND_INFORow).IMPOUND_START, DS_qry_IMPOUND_INFO1.qry_IMPOUND_INFO(qry_IMPOUND_INFORow).IMPOUND_END, DS_qry_IMPOUND_INFO1.qry_IMPOUND_INFO(qry_IMPOUND_INFORow).AGENCY_FLAT)

            ' In spite of its name, this holds the agency hourly rate. It is used as the price on
            ' the labor line, not as a total.
            dLaborRateTotal = Convert.ToDouble(DS_qry_IMPOUND_INFO1.qry_IMPOUND_INFO(qry_IMPOUND_INFORow).AGENCY_HOURLY_RATE)
            ' The daily rate is the price on the storage line and the rate passed to StorageDue.
            dLaborRateDaily = Convert.ToDouble(DS_qry_IMPOUND_INFO1.qry_IMPOUND_INFO(qry_IMPOUND_INFORow).AGENCY_DAILY_RATE)
            dDropMileageRate = Convert.ToDouble(DS_qry_IMPOUND_INFO1.qry_IMPOUND_INFO(qry_IMPOUND_INFORow).DROP_RATE)
            fDropMileage = DS_qry_IMPOUND_INFO1.qry_IMPOUND_INFO(qry_IMPOUND_INFORow).DROP_DISTANCE
            dPickupMileageRate = Convert.ToDouble(DS_qry_IMPOUND_INFO1.qry_IMPOUND_INFO(qry_IMPOUND_INFORow).PICKUP_RATE)
            fPickupMileage = DS_qry_IMPOUND_INFO1.qry_IMPOUND_INFO(qry_IMPOUND_INFORow).PICKUP_DISTANCE
            fTaxrate = DS_qry_IMPOUND_INFO1.qry_IMPOUND_INFO(qry_IMPOUND_INFORow).TAX_RATE
            ' Tax starts from the TOTAL_TAX stored on the row, then has tax added for labor,
            ' storage and mileage. The rate is a percentage, so with TAX_RATE 8, 2 hours at 50
            ' adds 100 × 0.08 = 8.00.
            dTaxTotal = DS_qry_IMPOUND_INFO1.qry_IMPOUND_INFO(qry_IMPOUND_INFORow).TOTAL_TAX
            dTaxTotal += dLaborRateTotal * fLaborHours * (fTaxrate / 100)
            ' StorageDue is called here, again for the lien amount, and again for the storage line
            ' amount, always with the same arguments. The line amount therefore matches the taxed
            ' amount only if the helper returns the same value each time.
            dTaxTotal += TowAdminWA.StorageDue(StorageHours, dLaborRateDaily, DS_qry_IMPOUND_INFO1.qry_IMPOUND_INFO(qry_IMPOUND_INFORow).IMPOUND_END) * (fTaxrate / 100)
            ' Pickup and drop mileage are taxed together as one sum. For example, 10 miles at 2.00
            ' plus 5 miles at 3.00 is 35.00, which adds 2.80 at an 8 percent rate.
            dTaxTotal += ((dPickupMileageRate * fPickupMileage) + (dDropMileageRate * fDropMileage)) * (fTaxrate / 100)

            ' The stored TOTAL_CHARGE is used only as an input to AmountOfLien. It is never
            ' written to the output directly.
            dInvoiceTotal = DS_qry_IMPOUND_INFO1.qry_IMPOUND_INFO(qry_IMPOUND_INFORow).TOTAL_CHARGE

            dPayments = Convert.ToDouble(DS_qry_IMPOUND_INFO1.qry_IMPOUND_INFO(qry_IMPOUND_INFORow).PAYMENTS_TOTAL)
            dConcessions = Convert.ToDouble(DS_qry_IMPOUND_INFO1.qry_IMPOUND_INFO(qry_IMPOUND_INFORow).COLLECTIONS)

            ' The lien amount is worked out from the stored total, the computed tax, and the
            ' labor, storage and combined mileage amounts. It becomes the positive amount on the
            ' TRNS line and the base for the balance.
            dLiens = TowAdminWA.AmountOfLien(dInvoiceTotal, dTaxTotal, dLaborRateTotal * fLaborHours, TowAdminWA.StorageDue(StorageHours, dLaborRateDaily, DS_qry_IMPOUND_INFO1.qry_IMPOUND_INFO(qry_IMPOUND_INFORow).IMPOUND_END), (dPickupMileageRate * fPickupMileage) + (dDropMileageRate * fDropMileage), fTaxrate)
            ' Payments and the COLLECTIONS value are passed to BalanceDue as separate inputs
            ' alongside the lien amount.
            dBalanceDue = TowAdminWA.BalanceDue(dLiens, dPayments, dConcessions)

            ' A balance within one cent counts as paid. A balance of 0.01 gives "Y", and 0.02
            ' gives "N".
            If dBalanceDue > 0.01 Then
                sInvPaid = "N"
            Else
                sInvPaid = "Y"
            End If

            ' Header line field order: TRNS, ID, type, date, A/R account, customer name, amount,
            ' document number, memo, three flag fields (N, N, Y), owner name, owner address, owner
            ' city/state/zip, three empty fields, IMPOUND_END date, paid flag, PO number, and memo
            ' again.
            sbINV.Append("TRNS")
            sbINV.Append(Chr(9)) '"	"
            ' The offset of 100 is added to the running counter, so a counter of 0 writes ID 100.
            sbINV.Append(100 + TrnsID)
            TrnsID += 1   ' must increment this so the next "TRNS" token will work
            sbINV.Append(Chr(9)) '"	"
            sbINV.Append("INVOICE")
            sbINV.Append(Chr(9)) '"	"

            ' The TRNS line and every SPL line use this same date rule, so all lines of one
            ' transaction share a date. WA uses IMPOUND_END and every other state uses
            ' IMPOUND_START. The format gives two-digit parts, so the last day of March 2011
            ' prints as "03/31/11".
            Select Case TowAdminWA.StateName ' special date selection
                Case Is = "CA", "FL", "IN", "TX"
                    sbINV.Append(Format(DS_qry_IMPOUND_INFO1.qry_IMPOUND_INFO(qry_IMPOUND_INFORow).IMPOUND_START, "MM/dd/yy"))
                Case Is = "WA"
                    sbINV.Append(Format(DS_qry_IMPOUND_INFO1.qry_IMPOUND_INFO(qry_IMPOUND_INFORow).IMPOUND_END, "MM/dd/yy"))
                Case Else
                    sbINV.Append(Format(DS_qry_IMPOUND_INFO1.qry_IMPOUND_INFO(qry_IMPOUND_INFORow).IMPOUND_START, "MM/dd/yy"))
            End Select

            sbINV.Append(Chr(9)) '"	"
            sbINV.Append("Accounts Receivable")
            sbINV.Append(Chr(9))


            ' A single "." in a text field means no value. Here it falls back first to the default
            ' impound customer parameter, then to the fixed customer name when that parameter is
            ' also ".".
            If DS_qry_IMPOUND_INFO1.qry_IMPOUND_INFO(qry_IMPOUND_INFORow).BILLING_NAME.ToString = "." Then
                If DS_tbl_QB_PARAMETERS1.tbl_QB_PARAMETERS(0).QB_DEFAULT_IMP_CUST.ToString = "." Then
                    sbINV.Append("General Impound Customer")
                Else
                    sbINV.Append(DS_tbl_QB_PARAMETERS1.tbl_QB_PARAMETERS(0).QB_DEFAULT_IMP_CUST.ToString)
                End If
            Else
                sbINV.Append(DS_qry_IMPOUND_INFO1.qry_IMPOUND_INFO(qry_IMPOUND_INFORow).BILLING_NAME.ToString)
            End If

            sbINV.Append(Chr(9))
            ' FormatNumber rounds the lien to two decimals using the default grouping and
            ' leading-digit settings of the current culture.
            sbINV.Append(FormatNumber(dLiens, 2, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault))
            sbINV.Append(Chr(9))
            sbINV.Append(DS_qry_IMPOUND_INFO1.qry_IMPOUND_INFO(qry_IMPOUND_INFORow).INVOICE_NUMBER.ToString & sInvSuffix)
            sbINV.Append(Chr(9))
            ' The memo joins VIN and license number, for example "VIN 1ABC; License XYZ123". The
            ' same text is written again at the end of the header line.
            sbINV.Append("VIN " & DS_qry_IMPOUND_INFO1.qry_IMPOUND_INFO(qry_IMPOUND_INFORow).VEHICLE_VIN.ToString)
            sbINV.Append("; License " & DS_qry_IMPOUND_INFO1.qry_IMPOUND_INFO(qry_IMPOUND_INFORow).VEHICLE_LICENSE_NUMBER.ToString)
            sbINV.Append(Chr(9))
            sbINV.Append("N")
            sbINV.Append(Chr(9))
            sbINV.Append("N")
            sbINV.Append(Chr(9))
            sbINV.Append("Y")
            sbINV.Append(Chr(9))
            ' An empty Then branch with a filled Else writes nothing for "." values. The tab after
            ' each field is still written, so the later columns keep their positions.
            If DS_qry_IMPOUND_INFO1.qry_IMPOUND_INFO(qry_IMPOUND_INFORow).RO_NAME.ToString = "." Then
            Else
                sbINV.Append(DS_qry_IMPOUND_INFO1.qry_IMPOUND_INFO(qry_IMPOUND_INFORow).RO_NAME.ToString)
            End If
            sbINV.Append(Chr(9))
            If DS_qry_IMPOUND_INFO1.qry_IMPOUND_INFO(qry_IMPOUND_INFORow).RO_ADDRESS.ToString = "." Then
            Else
                sbINV.Append(DS_qry_IMPOUND_INFO1.qry_IMPOUND_INFO(qry_IMPOUND_INFORow).RO_ADDRESS.ToString)
            End If
            sbINV.Append(Chr(9))
            ' City, state and zip share one field. State and zip are each prefixed with ", " only
            ' when present, so a "." city with state WA and zip 98001 gives ", WA, 98001".
            If DS_qry_IMPOUND_INFO1.qry_IMPOUND_INFO(qry_IMPOUND_INFORow).RO_CITY.ToString = "." Then
            Else
                sbINV.Append(DS_qry_IMPOUND_INFO1.qry_IMPOUND_INFO(qry_IMPOUND_INFORow).RO_CITY.ToString)
            End If
            If DS_qry_IMPOUND_INFO1.qry_IMPOUND_INFO(qry_IMPOUND_INFORow).RO_STATE.ToString = "." Then
            Else
                sbINV.Append(", ")
                sbINV.Append(DS_qry_IMPOUND_INFO1.qry_IMPOUND_INFO(qry_IMPOUND_INFORow).RO_STATE.ToString)
            End If
            If DS_qry_IMPOUND_INFO1.qry_IMPOUND_INFO(qry_IMPOUND_INFORow).RO_ZIP.ToString = "." Then
            Else
                sbINV.Append(", ")
                sbINV.Append(DS_qry_IMPOUND_INFO1.qry_IMPOUND_INFO(qry_IMPOUND_INFORow).RO_ZIP.ToString)
            End If
            ' These three tabs leave three empty columns between the owner address fields and the
            ' IMPOUND_END date.
            sbINV.Append(Chr(9))
            sbINV.Append(Chr(9))
            sbINV.Append(Chr(9))
            ' This second date on the header line is always IMPOUND_END, whatever state rule was
            ' used for the first date.
            sbINV.Append(Format(DS_qry_IMPOUND_INFO1.qry_IMPOUND_INFO(qry_IMPOUND_INFORow).IMPOUND_END, "MM/dd/yy"))
            sbINV.Append(Chr(9))
            sbINV.Append(sInvPaid)
            sbINV.Append(Chr(9))
            ' A "." PO number becomes an empty field. Appending an empty string keeps the tab
            ' layout unchanged.
            If DS_qry_IMPOUND_INFO1.qry_IMPOUND_INFO(qry_IMPOUND_INFORow).PO_NUMBER.ToString = "." Then
                sbINV.Append("")
            Else
                sbINV.Append(DS_qry_IMPOUND_INFO1.qry_IMPOUND_INFO(qry_IMPOUND_INFORow).PO_NUMBER.ToString)
            End If
            sbINV.Append(Chr(9))
            sbINV.Append("VIN " & DS_qry_IMPOUND_INFO1.qry_IMPOUND_INFO(qry_IMPOUND_INFORow).VEHICLE_VIN.ToString)
            sbINV.Append("; License " & DS_qry_IMPOUND_INFO1.qry_IMPOUND_INFO(qry_IMPOUND_INFORow).VEHICLE_LICENSE_NUMBER.ToString)
            sbINV.Append(Chr(9))
            sbINV.Append(vbNewLine)


            '"SPL"	
            'SPLID	--
            'TRNSTYPE	---
            'DATE	
            'ACCNT	
            'NAME	
            'CLASS	
            'AMOUNT	
            'DOCNUM	
            'MEMO	
            'CLEAR	
            'QNTY	
            'PRICE	
            'INVITEM	
            'PAYMETH	
            'TAXABLE	
            'VALADJ	
            'REIMBEXP	
            'SERVICEDATE	
            'OTHER2	

            '"SPL"	148	"INVOICE"	"3/31/2011"	"Towing"	""	"-55.00"	"1058-I"	""	"N"	"-1"	"55.00"	"Base Towing"	"N"	"N"	"NOTHING"	""	""

            ' FIRST LINE WITH TOTAL LABOR
            sbINV.Append("SPL")
            ' Split line field order: SPL, ID, type, date, account, empty name, negative amount,
            ' empty document number, description, N, negative quantity, price, item name, empty
            ' field, taxable flag, N, NOTHING, and two empty fields. The labor, storage, mileage
            ' and charge lines all follow this layout.
            sbINV.Append(Chr(9))
            sbINV.Append(100 + TrnsID)
            ' Each split takes the next ID from the same counter as the header line, so IDs within
            ' a transaction follow one another without gaps.
            TrnsID += 1   ' must increment this so the next "TRNS" token will work
            sbINV.Append(Chr(9))
            sbINV.Append("INVOICE")
            sbINV.Append(Chr(9))

            Select Case TowAdminWA.StateName ' special date selection
                Case Is = "CA", "FL", "IN", "TX"
                    sbINV.Append(Format(DS_qry_IMPOUND_INFO1.qry_IMPOUND_INFO(qry_IMPOUND_INFORow).IMPOUND_START, "MM/dd/yy"))
                Case Is = "WA"
                    sbINV.Append(Format(DS_qry_IMPOUND_INFO1.qry_IMPOUND_INFO(qry_IMPOUND_INFORow).IMPOUND_END, "MM/dd/yy"))
                Case Else
                    sbINV.Append(Format(DS_qry_IMPOUND_INFO1.qry_IMPOUND_INFO(qry_IMPOUND_INFORow).IMPOUND_START, "MM/dd/yy"))
            End Select

            sbINV.Append(Chr(9))
            ' The account is the configured default account, or "Towing" when the parameter is
            ' ".". Every split line, including the tax line, uses this same choice.
            If DS_tbl_QB_PARAMETERS1.tbl_QB_PARAMETERS(0).QB_DEFAULT_ACCOUNT.ToString = "." Then
                sbINV.Append("Towing")
            Else
                sbINV.Append(DS_tbl_QB_PARAMETERS1.tbl_QB_PARAMETERS(0).QB_DEFAULT_ACCOUNT.ToString)
            End If
            sbINV.Append(Chr(9))
            sbINV.Append("")
            sbINV.Append(Chr(9))
            ' FormatNumber returns text, so multiplying by -1 converts it back to a number before
            ' appending. 2.5 hours at 50 gives "125.00", which is written as -125.
            sbINV.Append(FormatNumber(dLaborRateTotal * fLaborHours, 2, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault) * -1)
            sbINV.Append(Chr(9))
            sbINV.Append("")
            sbINV.Append(Chr(9))
            ' The existing comment names the kind of text this parameter holds. When the value is
            ' ".", the fixed description text is written instead.
            If DS_tbl_QB_PARAMETERS1.tbl_QB_PARAMETERS(0).QB_DEFAULT_ITEM_BASE_DESC.ToString = "." Then '"Base Towing"
                sbINV.Append("Base Towing Charges")
            Else
                sbINV.Append(DS_tbl_QB_PARAMETERS1.tbl_QB_PARAMETERS(0).QB_DEFAULT_ITEM_BASE_DESC.ToString)
            End If
            sbINV.Append(Chr(9))
            sbINV.Append("N")
            sbINV.Append(Chr(9))
            ' The quantity is negated to match the negative amount. The price stays positive, so
            ' quantity × price gives the line amount: -2.5 × 50 = -125.
            sbINV.Append(fLaborHours * -1)
            sbINV.Append(Chr(9))
            sbINV.Append(dLaborRateTotal)
            sbINV.Append(Chr(9))
            If DS_tbl_QB_PARAMETERS1.tbl_QB_PARAMETERS(0).QB_DEFAULT_ITEM_BASE_NAME.ToString = "." Then
                sbINV.Append("Base Towing")
            Else
                sbINV.Append(DS_tbl_QB_PARAMETERS1.tbl_QB_PARAMETERS(0).QB_DEFAULT_ITEM_BASE_NAME.ToString)
            End If
            sbINV.Append(Chr(9))
            sbINV.Append("")
            sbINV.Append(Chr(9))
            ' Taxable is decided by the impound row's TAX_RATE, not by any per-item setting. Any
            ' rate above zero marks the labor, storage and mileage lines "Y".
            If DS_qry_IMPOUND_INFO1.qry_IMPOUND_INFO(qry_IMPOUND_INFORow).TAX_RATE > 0 Then
                sbINV.Append("Y")
            Else
                sbINV.Append("N")
            End If
            sbINV.Append(Chr(9))
            sbINV.Append("N")
            sbINV.Append(Chr(9))
            sbINV.Append("NOTHING")
            sbINV.Append(Chr(9))
            sbINV.Append("")
            sbINV.Append(Chr(9))
            sbINV.Append("")
            ' Only the labor line ends with a newline. The lines after it start with one instead,
            ' which is why the storage line below has no trailing newline.
            sbINV.Append(vbNewLine)

            '"SPL"	148	"INVOICE"	"3/31/2011"	"Towing"	""	"-19.40"	"1058-I"	""	"N"	"-5"	"3.88"	"Daily Impound Storage Charges"	"N"	"N"	"NOTHING"	""	""
            sbINV.Append("SPL")
            ' The storage split is always written, even when the storage amount is zero.
            sbINV.Append(Chr(9))
            sbINV.Append(100 + TrnsID)
            TrnsID += 1   ' must increment this so the next "TRNS" token will work
            sbINV.Append(Chr(9))
            sbINV.Append("INVOICE")
            sbINV.Append(Chr(9))

            Select Case TowAdminWA.StateName ' special date selection
                Case Is = "CA", "FL", "IN", "TX"
                    sbINV.Append(Format(DS_qry_IMPOUND_INFO1.qry_IMPOUND_INFO(qry_IMPOUND_INFORow).IMPOUND_START, "MM/dd/yy"))
                Case Is = "WA"
                    sbINV.Append(Format(DS_qry_IMPOUND_INFO1.qry_IMPOUND_INFO(qry_IMPOUND_INFORow).IMPOUND_END, "MM/dd/yy"))
                Case Else
                    sbINV.Append(Format(DS_qry_IMPOUND_INFO1.qry_IMPOUND_INFO(qry_IMPOUND_INFORow).IMPOUND_START, "MM/dd/yy"))
            End Select

            sbINV.Append(Chr(9))
            If DS_tbl_QB_PARAMETERS1.tbl_QB_PARAMETERS(0).QB_DEFAULT_ACCOUNT.ToString = "." Then
                sbINV.Append("Towing")
            Else
                sbINV.Append(DS_tbl_QB_PARAMETERS1.tbl_QB_PARAMETERS(0).QB_DEFAULT_ACCOUNT.ToString)
            End If
            sbINV.Append(Chr(9))
            sbINV.Append("")
            sbINV.Append(Chr(9))
            ' The storage amount comes from StorageDue on the storage quantity, the daily rate and
            ' IMPOUND_END, rounded to two decimals and negated like the labor amount.
            sbINV.Append(FormatNumber(TowAdminWA.StorageDue(StorageHours, dLaborRateDaily, DS_qry_IMPOUND_INFO1.qry_IMPOUND_INFO(qry_IMPOUND_INFORow).IMPOUND_END), 2, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault) * -1)
            sbINV.Append(Chr(9))
            sbINV.Append("")
            sbINV.Append(Chr(9))
            If DS_tbl_QB_PARAMETERS1.tbl_QB_PARAMETERS(0).QB_DEFAULT_ITEM_STORAGE_DESC.ToString = "." Then
                sbINV.Append("Daily Impound Storage Charges")
            Else
                sbINV.Append(DS_tbl_QB_PARAMETERS1.tbl_QB_PARAMETERS(0).QB_DEFAULT_ITEM_STORAGE_DESC.ToString)
            End If
            sbINV.Append(Chr(9))
            sbINV.Append("N")
            sbINV.Append(Chr(9))
            ' The quantity written is the negated StorageHours value from the state branch above.
            ' It is written unrounded, in the current culture's number format.
            sbINV.Append(StorageHours * -1)
            sbINV.Append(Chr(9))
            sbINV.Append(dLaborRateDaily)
            sbINV.Append(Chr(9))
            If DS_tbl_QB_PARAMETERS1.tbl_QB_PARAMETERS(0).QB_DEFAULT_ITEM_STORAGE_NAME.ToString = "." Then
                sbINV.Append("Storage")
            Else
                sbINV.Append(DS_tbl_QB_PARAMETERS1.tbl_QB_PARAMETERS(0).QB_DEFAULT_ITEM_STORAGE_NAME.ToString)
            End If

            sbINV.Append(Chr(9))
            sbINV.Append("")
            sbINV.Append(Chr(9))
            If DS_qry_IMPOUND_INFO1.qry_IMPOUND_INFO(qry_IMPOUND_INFORow).TAX_RATE > 0 Then
                sbINV.Append("Y")
            Else
                sbINV.Append("N")
            End If
            sbINV.Append(Chr(9))
            sbINV.Append("N")
            sbINV.Append(Chr(9))
            sbINV.Append("NOTHING")
            sbINV.Append(Chr(9))
            sbINV.Append("")
            sbINV.Append(Chr(9))
            sbINV.Append("")

            '"SPL"	148	"INVOICE"	"3/31/2011"	"Towing"	""	"-0.00"	"1058-I"	""	"N"	"-18"	"0.18"	"Additional Mileage Charges"	"N"	"N"	"NOTHING"	""	""
            ' SECOND LINE ONLY IF PICKUP MILEAGE > 0
            If fPickupMileage > 0 Then
                ' The newline comes first because the storage line before it was left
                ' unterminated.
                sbINV.Append(vbNewLine)
                sbINV.Append("SPL")
                sbINV.Append(Chr(9))
                sbINV.Append(100 + TrnsID)
                TrnsID += 1   ' must increment this so the next "TRNS" token will work
                sbINV.Append(Chr(9))
                sbINV.Append("INVOICE")
                sbINV.Append(Chr(9))

                Select Case TowAdminWA.StateName ' special date selection
                    Case Is = "CA", "FL", "IN", "TX"
                        sbINV.Append(Format(DS_qry_IMPOUND_INFO1.qry_IMPOUND_INFO(qry_IMPOUND_INFORow).IMPOUND_START, "MM/dd/yy"))
                    Case Is = "WA"
                        sbINV.Append(Format(DS_qry_IMPOUND_INFO1.qry_IMPOUND_INFO(qry_IMPOUND_INFORow).IMPOUND_END, "MM/dd/yy"))
                    Case Else
                        sbINV.Append(Format(DS_qry_IMPOUND_INFO1.qry_IMPOUND_INFO(qry_IMPOUND_INFORow).IMPOUND_START, "MM/dd/yy"))
                End Select

                sbINV.Append(Chr(9))
                If DS_tbl_QB_PARAMETERS1.tbl_QB_PARAMETERS(0).QB_DEFAULT_ACCOUNT.ToString = "." Then
                    sbINV.Append("Towing")
                Else
                    sbINV.Append(DS_tbl_QB_PARAMETERS1.tbl_QB_PARAMETERS(0).QB_DEFAULT_ACCOUNT.ToString)
                End If
                sbINV.Append(Chr(9))
                sbINV.Append("")
                sbINV.Append(Chr(9))
                ' The pickup amount is rate × distance rounded to two decimals, for example 12.5
                ' miles at 0.18 = 2.25, written as -2.25.
                sbINV.Append(FormatNumber(dPickupMileageRate * fPickupMileage, 2, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault) * -1)
                sbINV.Append(Chr(9))
                sbINV.Append("")
                sbINV.Append(Chr(9))
                ' Both mileage lines share one description parameter, and the " (Pickup)" or "
                ' (Drop)" tag tells them apart. The tag is added to the configured text as well as
                ' to the fallback.
                If DS_tbl_QB_PARAMETERS1.tbl_QB_PARAMETERS(0).QB_DEFAULT_ITEM_MILEAGE_DESC.ToString = "." Then
                    sbINV.Append("Additional Mileage Charges (Pickup)")
                Else
                    sbINV.Append(DS_tbl_QB_PARAMETERS1.tbl_QB_PARAMETERS(0).QB_DEFAULT_ITEM_MILEAGE_DESC.ToString & " (Pickup)")
                End If
                sbINV.Append(Chr(9))
                sbINV.Append("N")
                sbINV.Append(Chr(9))
                sbINV.Append(fPickupMileage * -1)
                sbINV.Append(Chr(9))
                sbINV.Append(dPickupMileageRate)
                sbINV.Append(Chr(9))
                If DS_tbl_QB_PARAMETERS1.tbl_QB_PARAMETERS(0).QB_DEFAULT_ITEM_MILEAGE_NAME.ToString = "." Then
                    sbINV.Append("Mileage")
                Else
                    sbINV.Append(DS_tbl_QB_PARAMETERS1.tbl_QB_PARAMETERS(0).QB_DEFAULT_ITEM_MILEAGE_NAME.ToString)
                End If
                sbINV.Append(Chr(9))
                sbINV.Append("")
                sbINV.Append(Chr(9))
                If DS_qry_IMPOUND_INFO1.qry_IMPOUND_INFO(qry_IMPOUND_INFORow).TAX_RATE > 0 Then
                    sbINV.Append("Y")
                Else
                    sbINV.Append("N")
                End If
                sbINV.Append(Chr(9))
                sbINV.Append("N")
                sbINV.Append(Chr(9))
                sbINV.Append("NOTHING")
                sbINV.Append(Chr(9))
                sbINV.Append("")
                sbINV.Append(Chr(9))
                sbINV.Append("")
            End If

            '" "SPL"	148	"INVOICE"	"3/31/2011"	"Towing"	""	"-0.00"	"1058-I"	""	"N"	"-18"	"0.18"	"Additional Mileage Charges"	"N"	"N"	"NOTHING"	""	""
            If fDropMileage > 0 Then
                sbINV.Append(vbNewLine)
                sbINV.Append("SPL")
                sbINV.Append(Chr(9))
                sbINV.Append(100 + TrnsID)
                TrnsID += 1   ' must increment this so the next "TRNS" token will work
                sbINV.Append(Chr(9))
                sbINV.Append("INVOICE")
                sbINV.Append(Chr(9))

                Select Case TowAdminWA.StateName ' special date selection
                    Case Is = "CA", "FL", "IN", "TX"
                        sbINV.Append(Format(DS_qry_IMPOUND_INFO1.qry_IMPOUND_INFO(qry_IMPOUND_INFORow).IMPOUND_START, "MM/dd/yy"))
                    Case Is = "WA"
                        sbINV.Append(Format(DS_qry_IMPOUND_INFO1.qry_IMPOUND_INFO(qry_IMPOUND_INFORow).IMPOUND_END, "MM/dd/yy"))
                    Case Else
                        sbINV.Append(Format(DS_qry_IMPOUND_INFO1.qry_IMPOUND_INFO(qry_IMPOUND_INFORow).IMPOUND_START, "MM/dd/yy"))
                End Select

                sbINV.Append(Chr(9))
                If DS_tbl_QB_PARAMETERS1.tbl_QB_PARAMETERS(0).QB_DEFAULT_ACCOUNT.ToString = "." Then
                    sbINV.Append("Towing")
                Else
                    sbINV.Append(DS_tbl_QB_PARAMETERS1.tbl_QB_PARAMETERS(0).QB_DEFAULT_ACCOUNT.ToString)
                End If
                sbINV.Append(Chr(9))
                sbINV.Append("")
                sbINV.Append(Chr(9))
                ' Because pickup and drop amounts are rounded separately, the two lines can differ
                ' by up to a cent in total from the combined mileage figure used for tax.
                sbINV.Append(FormatNumber(dDropMileageRate * fDropMileage, 2, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault) * -1)
                sbINV.Append(Chr(9))
                sbINV.Append("")
                sbINV.Append(Chr(9))
                If DS_tbl_QB_PARAMETERS1.tbl_QB_PARAMETERS(0).QB_DEFAULT_ITEM_MILEAGE_DESC.ToString = "." Then
                    sbINV.Append("Additional Mileage Charges (Drop)")
                Else
                    sbINV.Append(DS_tbl_QB_PARAMETERS1.tbl_QB_PARAMETERS(0).QB_DEFAULT_ITEM_MILEAGE_DESC.ToString & " (Drop)")
                End If
                sbINV.Append(Chr(9))
                sbINV.Append("N")
                sbINV.Append(Chr(9))
                sbINV.Append(fDropMileage * -1)
                sbINV.Append(Chr(9))
                sbINV.Append(dDropMileageRate)
                sbINV.Append(Chr(9))
                If DS_tbl_QB_PARAMETERS1.tbl_QB_PARAMETERS(0).QB_DEFAULT_ITEM_MILEAGE_NAME.ToString = "." Then
                    sbINV.Append("Mileage")
                Else
                    sbINV.Append(DS_tbl_QB_PARAMETERS1.tbl_QB_PARAMETERS(0).QB_DEFAULT_ITEM_MILEAGE_NAME.ToString)
                End If
                sbINV.Append(Chr(9))
                sbINV.Append("")
                sbINV.Append(Chr(9))
                If DS_qry_IMPOUND_INFO1.qry_IMPOUND_INFO(qry_IMPOUND_INFORow).TAX_RATE > 0 Then
                    sbINV.Append("Y")
                Else
                    sbINV.Append("N")
                End If
                sbINV.Append(Chr(9))
                sbINV.Append("N")
                sbINV.Append(Chr(9))
                sbINV.Append("NOTHING")
                sbINV.Append(Chr(9))
                sbINV.Append("")
                sbINV.Append(Chr(9))
                sbINV.Append("")
            End If

            'IMP CHARGES IMPOUND ENTRIES 
            Dim CHARGES_IMPOUNDCount As Integer = 0                                                              ' count tow calls
            ' The extra charges for this invoice are copied into the second charges dataset, which
            ' is used as a per-invoice working table.
            Dim CHARGES_IMPOUNDRow As Integer = 0                                                                ' row 0
            ' Clearing first stops rows from the previous invoice from remaining in the working
            ' table and being billed again.
            DS_tbl_CHARGES_IMPOUND2.Clear()                                                                      ' first clear the table
            ' Single quotes in the invoice number are doubled so the filter expression stays
            ' valid. Invoice O'1 becomes the filter INVOICE_NUMBER = 'O''1'.
            DS_tbl_CHARGES_IMPOUND2.Merge(DS_tbl_CHARGES_IMPOUND1.tbl_CHARGES_IMPOUND.Select("INVOICE_NUMBER = '" & DS_qry_IMPOUND_INFO1.qry_IMPOUND_INFO(qry_IMPOUND_INFORow).INVOICE_NUMBER.ToString.Replace("'", "''") & "'"))
            ' The count is read after the merge, so it reflects only this invoice's charges. When
            ' it is zero, no charge lines are written.
            CHARGES_IMPOUNDCount = BindingContext(DS_tbl_CHARGES_IMPOUND2, "tbl_CHARGES_IMPOUND").Count

            Dim _CHARGES_IMPOUND_CHARGE_TOTAL As Double

            ' One split line is written for each filtered charge row, each taking its own ID from
            ' the counter.
            Do Until CHARGES_IMPOUNDRow = CHARGES_IMPOUNDCount '  do once for each tow call row
                ' A charge amount is base rate × quantity, for example 12.50 × 3 = 37.50.
                _CHARGES_IMPOUND_CHARGE_TOTAL = Convert.ToDouble(DS_tbl_CHARGES_IMPOUND2.tbl_CHARGES_IMPOUND(CHARGES_IMPOUNDRow).CHARGE_BASE_RATE) * DS_tbl_CHARGES_IMPOUND2.tbl_CHARGES_IMPOUND(CHARGES_IMPOUNDRow).CHARGE_QTY
                sbINV.Append(vbNewLine)
                sbINV.Append("SPL")
                sbINV.Append(Chr(9))
                sbINV.Append(100 + TrnsID)
                TrnsID += 1   ' must increment this so the next "TRNS" token will work
                sbINV.Append(Chr(9))
                sbINV.Append("INVOICE")
                sbINV.Append(Chr(9))

                Select Case TowAdminWA.StateName ' special date selection
                    Case Is = "CA", "FL", "IN", "TX"
                        sbINV.Append(Format(DS_qry_IMPOUND_INFO1.qry_IMPOUND_INFO(qry_IMPOUND_INFORow).IMPOUND_START, "MM/dd/yy"))
                    Case Is = "WA"
                        sbINV.Append(Format(DS_qry_IMPOUND_INFO1.qry_IMPOUND_INFO(qry_IMPOUND_INFORow).IMPOUND_END, "MM/dd/yy"))
                    Case Else
                        sbINV.Append(Format(DS_qry_IMPOUND_INFO1.qry_IMPOUND_INFO(qry_IMPOUND_INFORow).IMPOUND_START, "MM/dd/yy"))
                End Select

                sbINV.Append(Chr(9))
                If DS_tbl_QB_PARAMETERS1.tbl_QB_PARAMETERS(0).QB_DEFAULT_ACCOUNT.ToString = "." Then
                    sbINV.Append("Towing")
                Else
                    sbINV.Append(DS_tbl_QB_PARAMETERS1.tbl_QB_PARAMETERS(0).QB_DEFAULT_ACCOUNT.ToString)
                End If
                sbINV.Append(Chr(9))
                sbINV.Append("")
                sbINV.Append(Chr(9))
                ' Unlike the other amounts, this one is not passed through FormatNumber. The
                ' Double is written with its own ToString, so 37.50 is written as "-37.5" and long
                ' fractions are not trimmed to two decimals.
                sbINV.Append((_CHARGES_IMPOUND_CHARGE_TOTAL * -1).ToString)
                sbINV.Append(Chr(9))
                sbINV.Append("")
                sbINV.Append(Chr(9))
                sbINV.Append(DS_tbl_CHARGES_IMPOUND2.tbl_CHARGES_IMPOUND(CHARGES_IMPOUNDRow).CHARGE_DESCRIPTION.ToString)
                sbINV.Append(Chr(9))
                sbINV.Append("N")
                sbINV.Append(Chr(9))
                ' The quantity is turned into text and then multiplied by -1, which converts it
                ' back to a number. A quantity of 3 is written as -3.
                sbINV.Append(DS_tbl_CHARGES_IMPOUND2.tbl_CHARGES_IMPOUND(CHARGES_IMPOUNDRow).CHARGE_QTY.ToString * -1)
                sbINV.Append(Chr(9))
                sbINV.Append(DS_tbl_CHARGES_IMPOUND2.tbl_CHARGES_IMPOUND(CHARGES_IMPOUNDRow).CHARGE_BASE_RATE.ToString)
                sbINV.Append(Chr(9))
                ' The charge's own code is written in the item column, and its description in the
                ' memo column.
                sbINV.Append(DS_tbl_CHARGES_IMPOUND2.tbl_CHARGES_IMPOUND(CHARGES_IMPOUNDRow).CHARGE_CODE.ToString)
                sbINV.Append(Chr(9))
                sbINV.Append("")
                sbINV.Append(Chr(9))
                ' Taxable here follows the charge row's own CHARGE_TAX_RATE, not the impound row's
                ' TAX_RATE used for the fixed lines.
                If DS_tbl_CHARGES_IMPOUND2.tbl_CHARGES_IMPOUND(CHARGES_IMPOUNDRow).CHARGE_TAX_RATE > 0 Then
                    sbINV.Append("Y")
                Else
                    sbINV.Append("N")
                End If
                sbINV.Append(Chr(9))
                sbINV.Append("N")
                sbINV.Append(Chr(9))
                sbINV.Append("NOTHING")
                sbINV.Append(Chr(9))
                sbINV.Append("")
                sbINV.Append(Chr(9))
                sbINV.Append("")
                ' The index must advance on every pass. Without it, the Do Until test would never
                ' become true.
                CHARGES_IMPOUNDRow += 1
            Loop 'loop CHARGES_IMPOUND for a single tow call


            '"SPL"	149	"INVOICE"	"3/31/2011"	"Sales Tax Payable"	""	"-5.71"	"1058-I"	"Towing Sales Tax"	"N"	"0"	"-5.71"	"Towing Sales Tax"	"N"	"N"	"NOTHING"	""	""
            sbINV.Append(vbNewLine)
            sbINV.Append("SPL")
            sbINV.Append(Chr(9))
            sbINV.Append(100 + TrnsID)
            TrnsID += 1   ' must increment this so the next "TRNS" token will work
            sbINV.Append(Chr(9))
            sbINV.Append("INVOICE")
            sbINV.Append(Chr(9))

            Select Case TowAdminWA.StateName ' special date selection
                Case Is = "CA", "FL", "IN", "TX"
                    sbINV.Append(Format(DS_qry_IMPOUND_INFO1.qry_IMPOUND_INFO(qry_IMPOUND_INFORow).IMPOUND_START, "MM/dd/yy"))
                Case Is = "WA"
                    sbINV.Append(Format(DS_qry_IMPOUND_INFO1.qry_IMPOUND_INFO(qry_IMPOUND_INFORow).IMPOUND_END, "MM/dd/yy"))
                Case Else
                    sbINV.Append(Format(DS_qry_IMPOUND_INFO1.qry_IMPOUND_INFO(qry_IMPOUND_INFORow).IMPOUND_START, "MM/dd/yy"))
            End Select

            sbINV.Append(Chr(9))
            If DS_tbl_QB_PARAMETERS1.tbl_QB_PARAMETERS(0).QB_DEFAULT_ACCOUNT.ToString = "." Then
                sbINV.Append("Towing")
            Else
                sbINV.Append(DS_tbl_QB_PARAMETERS1.tbl_QB_PARAMETERS(0).QB_DEFAULT_ACCOUNT.ToString)
            End If
            sbINV.Append(Chr(9))
            sbINV.Append("")
            sbINV.Append(Chr(9))
            ' The amount is the combined tax worked out above (stored TOTAL_TAX plus tax on labor,
            ' storage and mileage), rounded and negated.
            sbINV.Append(FormatNumber(dTaxTotal, 2, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault) * -1)
            sbINV.Append(Chr(9))
            ' This line and the header line are the only ones that carry the document number.
            sbINV.Append(DS_qry_IMPOUND_INFO1.qry_IMPOUND_INFO(qry_IMPOUND_INFORow).INVOICE_NUMBER.ToString & sInvSuffix)
            sbINV.Append(Chr(9))
            If DS_tbl_QB_PARAMETERS1.tbl_QB_PARAMETERS(0).QB_DEFAULT_ITEM_TAX_DESC.ToString = "." Then
                sbINV.Append("Towing Sales Tax")
            Else
                sbINV.Append(DS_tbl_QB_PARAMETERS1.tbl_QB_PARAMETERS(0).QB_DEFAULT_ITEM_TAX_DESC.ToString)
            End If
            sbINV.Append(Chr(9))
            sbINV.Append("N")
            sbINV.Append(Chr(9))
            sbINV.Append("")
            sbINV.Append(Chr(9))
            ' The price column holds the rate as a percentage string, for example a TAX_RATE of
            ' 8.25 is written as "8.25%". The quantity column is left empty.
            sbINV.Append(FormatNumber(DS_qry_IMPOUND_INFO1.qry_IMPOUND_INFO(qry_IMPOUND_INFORow).TAX_RATE, 2, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault).ToString & "%")
            sbINV.Append(Chr(9))
            If DS_tbl_QB_PARAMETERS1.tbl_QB_PARAMETERS(0).QB_DEFAULT_ITEM_TAX_NAME.ToString = "." Then
                sbINV.Append("Towing Sales Tax")
            Else
                sbINV.Append(DS_tbl_QB_PARAMETERS1.tbl_QB_PARAMETERS(0).QB_DEFAULT_ITEM_TAX_NAME.ToString)
            End If
            sbINV.Append(Chr(9))
            sbINV.Append("")
            sbINV.Append(Chr(9))
            sbINV.Append("N")
            sbINV.Append(Chr(9))
            sbINV.Append("N")
            sbINV.Append(Chr(9))
            sbINV.Append("NOTHING")
            sbINV.Append(Chr(9))
            sbINV.Append("")
            sbINV.Append(Chr(9))
            ' The final field of the tax line holds "AUTOSTAX", where the other split lines leave
            ' it empty.
            sbINV.Append("AUTOSTAX")

            ' ENDTRNS closes this invoice's transaction without a trailing newline. The next pass
            ' begins with a newline before its TRNS line.
            sbINV.Append(vbNewLine)
            sbINV.Append("ENDTRNS")

            ' The row is added to the in-memory history table only; this method does not save it.
            ' Taking the date part of Now drops the time, so only today's date is logged.
            DS_tbl_QB_HISTORY1.tbl_QB_HISTORY.Addtbl_QB_HISTORYRow _
            (TowAdminGlobal.Security_Alias, DS_qry_IMPOUND_INFO1.qry_IMPOUND_INFO(qry_IMPOUND_INFORow).INVOICE_NUMBER.ToString, 0, 1, Now.Date, "INV-I")

            ' The row index advances only after the history row is added, so each invoice logs
            ' against its own invoice number.
            qry_IMPOUND_INFORow += 1
        Loop 'loop 4 for a single tow call

        ' When there are rows, the text starts with a newline and ends with ENDTRNS and no line
        ' break after it.
        Return sbINV.ToString

    End Function

End Class
