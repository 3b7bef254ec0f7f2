' Builds tab-delimited invoice import text, one block per row of the transport query, using the
' TRNS, SPL and ENDTRNS record layout. For each row it works out hours, tax, lien amount and
' balance through TowAdminWA. It then writes one header line and split lines for the base,
' extra-mileage, pickup, drop, per-invoice charge and sales tax amounts, and adds a history row
' for the invoice. The first row of the parameter table supplies the account, customer and item
' names wherever a value is not ".". The caller's ByRef counter is advanced once per written line,
' so IDs keep running across calls that share it.
Imports System.Text

Partial Public Class QBMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns all invoice blocks as one string. TrnsID is ByRef, so the caller gets back the next
    ''' unused ID. Each TRNS or SPL line uses 100 + TrnsID as its ID and then increments it.
    ''' Starting at 0, with no pickup or drop and two charges, one invoice gets IDs 100 to 105 and
    ''' leaves TrnsID at 6.
    ''' </summary>
    Private Function TRNInvoices(ByRef TrnsID As Integer) As String
        ' The progress message is passed to AppendSB before any row is read.
        AppendSB("Processing transport information...")
        Dim QB_Export_String As New System.Text.StringBuilder
        Dim T As String

        ' Every parameter lookup reads row 0, so the parameter table must hold at least one row or
        ' this index throws. With the overlap flag set, invoice 1234 is written as "1234-T" on
        ' both the header and the tax line.
        If DS_tbl_QB_PARAMETERS1.tbl_QB_PARAMETERS(0).QB_INVOICE_OVERLAP Then
            T = "-T"
        Else
            T = ""
        End If

        '*********** MAIN (SPL) SECTION *************************************************

        For i = 0 To BindingContext(DS_qry_TRANSPORT_INFO1, "qry_TRANSPORT_INFO").Count - 1

            ' Each invoice block starts with a line break, so the returned text begins with one.
            ' Each following TRNS line is also separated from the previous ENDTRNS, which has no
            ' trailing break.
            QB_Export_String.Append(vbNewLine)

            'Main calculation *******************
            Dim HoursWorked As Double
            ' Hours come from the tow start and end values and multiply BaseCharge for the base
            ' split amount, its tax share and the lien input.
            HoursWorked = TowAdminWA.HoursWorked(DS_qry_TRANSPORT_INFO1.qry_TRANSPORT_INFO(i).TOW_START, DS_qry_TRANSPORT_INFO1.qry_TRANSPORT_INFO(i).TOW_END, False)
            Dim InvoiceTotal, BaseCharge As Double
            Dim TaxRate As Double
            Dim TaxAmt As Double
            Dim DropAmt As Double
            Dim PickupAmt As Double


            BaseCharge = System.Convert.ToDouble(DS_qry_TRANSPORT_INFO1.qry_TRANSPORT_INFO(i).BASE_RATE)

            Dim ExtraMilesRate = System.Convert.ToDouble(DS_qry_TRANSPORT_INFO1.qry_TRANSPORT_INFO(i).EXTRA_MILES_RATE)
            Dim ExtraMiles As Double = DS_qry_TRANSPORT_INFO1.qry_TRANSPORT_INFO(i).EXTRA_MILES
            Dim DropDistance As Double = DS_qry_TRANSPORT_INFO1.qry_TRANSPORT_INFO(i).DROP_DISTANCE


            Dim DropRate = System.Convert.ToDouble(DS_qry_TRANSPORT_INFO1.qry_TRANSPORT_INFO(i).DROP_RATE)
            Dim PickupDistance As Double = DS_qry_TRANSPORT_INFO1.qry_TRANSPORT_INFO(i).PICKUP_DISTANCE
            Dim PickupRate = System.Convert.ToDouble(DS_qry_TRANSPORT_INFO1.qry_TRANSPORT_INFO(i).PICKUP_RATE)


            ' TaxRate is a percentage and is divided by 100 below. A rate of 8 means 8%.
            TaxRate = DS_qry_TRANSPORT_INFO1.qry_TRANSPORT_INFO(i).TAX_RATE
            ' TaxAmt starts from the stored TOTAL_TAX. The next three steps add tax on base,
            ' extra-miles, pickup and drop amounts. Example with TOTAL_TAX 0 and TaxRate 8: base
            ' 50×2 adds 8, extra miles 3×10 adds 2.4, pickup 2×5 plus drop 2×5 adds 1.6, giving
            ' 12.
            TaxAmt = DS_qry_TRANSPORT_INFO1.qry_TRANSPORT_INFO(i).TOTAL_TAX
            'Now add the tax calculation to the total tax added because we do not have the breakdown of the taxes per item
            TaxAmt = TaxAmt + (BaseCharge * HoursWorked * (TaxRate / 100))
            TaxAmt = TaxAmt + (ExtraMilesRate * ExtraMiles * (TaxRate / 100))
            TaxAmt = TaxAmt + ((PickupRate * PickupDistance) + (DropRate * DropDistance)) * (TaxRate / 100)


            ' TOTAL_CHARGE is used only as an input to AmountOfLien. The header amount written
            ' later is AR, not this total.
            InvoiceTotal = DS_qry_TRANSPORT_INFO1.qry_TRANSPORT_INFO(i).TOTAL_CHARGE
            Dim Payments = 0.0
            Dim Collections = 0.0

            ' Payments and collections are only used to compute BalanceDue, which decides the paid
            ' flag.
            Payments = System.Convert.ToDouble(DS_qry_TRANSPORT_INFO1.qry_TRANSPORT_INFO(i).PAYMENTS_TOTAL)
            Collections = System.Convert.ToDouble(DS_qry_TRANSPORT_INFO1.qry_TRANSPORT_INFO(i).COLLECTIONS)

            Dim AR As Double
            ' The lien amount gets the same tax and the same component amounts (base, extra miles,
            ' pickup plus drop) that the split lines use. The result becomes the header amount in
            ' field 7.
            AR = TowAdminWA.AmountOfLien(InvoiceTotal, TaxAmt, (BaseCharge * HoursWorked), (ExtraMilesRate * ExtraMiles), (PickupRate * PickupDistance) + (DropRate * DropDistance), TaxRate)

            Dim BalanceDue As Double
            ' CSng narrows the three Double values to Single before the call, so only about seven
            ' significant digits reach BalanceDue.
            BalanceDue = TowAdminWA.BalanceDue(CSng(AR), CSng(Payments), CSng(Collections))

            Dim Paid As String
            ' A balance of exactly 0.01 or less counts as paid ("Y"). A balance of 0.02 gives "N".
            ' A negative balance also gives "Y".
            If BalanceDue > 0.01 Then
                Paid = "N"
            Else
                Paid = "Y"
            End If

            '>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>
            '>>>>>>>> INVOICE HEADER  (TRNS) LINE
            '>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>

            QB_Export_String.Append("TRNS") '1 "TRNS"
            QB_Export_String.Append(vbTab)
            ' The header line takes the first ID of this invoice block.
            QB_Export_String.Append(100 + TrnsID) '2 Transaction ID
            TrnsID += 1
            QB_Export_String.Append(vbTab)
            QB_Export_String.Append("INVOICE") '3 "INVOICE"
            QB_Export_String.Append(vbTab)

            ' Only "WA" uses the tow end date. CA, FL, IN, TX and every other state use the tow
            ' start date, because the first case and Case Else write the same value. The same
            ' choice is repeated on every split line of the block.
            Select Case TowAdminWA.StateName
                Case "CA", "FL", "IN", "TX"
                    QB_Export_String.Append(Format(DS_qry_TRANSPORT_INFO1.qry_TRANSPORT_INFO(i).TOW_START, "MM/dd/yy"))  '4 Tow Start Date
                Case "WA"
                    QB_Export_String.Append(Format(DS_qry_TRANSPORT_INFO1.qry_TRANSPORT_INFO(i).TOW_END, "MM/dd/yy")) '4 Tow End Date
                Case Else
                    QB_Export_String.Append(Format(DS_qry_TRANSPORT_INFO1.qry_TRANSPORT_INFO(i).TOW_START, "MM/dd/yy"))  '4 Tow Start Date
            End Select
            QB_Export_String.Append(vbTab)

            QB_Export_String.Append("Accounts Receivable") '5 Accounts Receivable

            QB_Export_String.Append(vbTab)
            ' "." in a text column marks an empty value. With no billing name, the configured
            ' default customer is used. If that is also ".", the literal "General transport
            ' Customer" is written.
            If DS_qry_TRANSPORT_INFO1.qry_TRANSPORT_INFO(i).BILLING_NAME.ToString = "." Then
                If DS_tbl_QB_PARAMETERS1.tbl_QB_PARAMETERS(0).QB_DEFAULT_IMP_CUST.ToString = "." Then
                    QB_Export_String.Append("General transport Customer")
                Else
                    'Use the common default customer
                    QB_Export_String.Append(DS_tbl_QB_PARAMETERS1.tbl_QB_PARAMETERS(0).QB_DEFAULT_IMP_CUST.ToString) '6 Customer
                End If
            Else
                'Use the billing name as the Customer
                QB_Export_String.Append(DS_qry_TRANSPORT_INFO1.qry_TRANSPORT_INFO(i).BILLING_NAME.ToString)  '6 Customer
            End If


            QB_Export_String.Append(vbTab)
            ' FormatNumber rounds AR to two decimals as text, so 87.5 is written as "87.50".
            QB_Export_String.Append(FormatNumber(AR, 2)) '7 Amount
            QB_Export_String.Append(vbTab)
            QB_Export_String.Append(DS_qry_TRANSPORT_INFO1.qry_TRANSPORT_INFO(i).INVOICE_NUMBER.ToString & T) '8 Invoice Number
            QB_Export_String.Append(vbTab)
            ' The memo combines both vehicle fields, for example "VIN ABC123; License XYZ9". The
            ' same text is repeated as the header line's last field.
            QB_Export_String.Append("VIN ")
            QB_Export_String.Append(DS_qry_TRANSPORT_INFO1.qry_TRANSPORT_INFO(i).VEHICLE_VIN.ToString) '9 VIN
            QB_Export_String.Append("; License ")
            QB_Export_String.Append(DS_qry_TRANSPORT_INFO1.qry_TRANSPORT_INFO(i).VEHICLE_LICENSE_NUMBER.ToString) '9 License
            QB_Export_String.Append(vbTab)
            ' The three fields that follow are fixed flags and do not depend on the row.
            QB_Export_String.Append("N")  '10 Do not print
            QB_Export_String.Append(vbTab)
            QB_Export_String.Append("N") '11 Internal to print
            QB_Export_String.Append(vbTab)
            QB_Export_String.Append("Y") '12 Invoice Type "
            QB_Export_String.Append(vbTab)
            ' The bill-to name field is left empty when there is no billing name. This applies
            ' even when a default customer was written in field 6.
            If DS_qry_TRANSPORT_INFO1.qry_TRANSPORT_INFO(i).BILLING_NAME.ToString = "." Then
                QB_Export_String.Append("") '13 Billing to Name if not included on the QB customer card

            Else
                QB_Export_String.Append(DS_qry_TRANSPORT_INFO1.qry_TRANSPORT_INFO(i).BILLING_NAME.ToString) '13 Billing to Name
            End If
            QB_Export_String.Append(vbTab)

            ' Each billing address part follows the same "." means empty rule.
            If DS_qry_TRANSPORT_INFO1.qry_TRANSPORT_INFO(i).BILLING_BILLING_ADDRESS.ToString = "." Then
                QB_Export_String.Append("") '14 Billing to Address Line 1 if not included on the QB customer card
            Else
                QB_Export_String.Append(DS_qry_TRANSPORT_INFO1.qry_TRANSPORT_INFO(i).BILLING_BILLING_ADDRESS.ToString) '14 Billing to Address Line 1
            End If
            QB_Export_String.Append(vbTab)
            If DS_qry_TRANSPORT_INFO1.qry_TRANSPORT_INFO(i).BILLING_BILLING_CITY.ToString = "." Then
                QB_Export_String.Append("") '15 Billing City
            Else
                QB_Export_String.Append(DS_qry_TRANSPORT_INFO1.qry_TRANSPORT_INFO(i).BILLING_BILLING_CITY.ToString) '15 Billing City
            End If

            ' No tab is written before state or zip, so both join the city field with ", ", for
            ' example "CityName, ST, 12345". A "." city with a real state gives a field that
            ' starts with ", ".
            If DS_qry_TRANSPORT_INFO1.qry_TRANSPORT_INFO(i).BILLING_BILLING_STATE.ToString = "." Then
                QB_Export_String.Append("") '16 Billing State
            Else
                QB_Export_String.Append(", ")
                QB_Export_String.Append(DS_qry_TRANSPORT_INFO1.qry_TRANSPORT_INFO(i).BILLING_BILLING_STATE.ToString) '16 Billing State
            End If

            If DS_qry_TRANSPORT_INFO1.qry_TRANSPORT_INFO(i).BILLING_BILLING_ZIP.ToString = "." Then
                QB_Export_String.Append("") '17 Billing to Zip Code
            Else
                QB_Export_String.Append(", ")
                QB_Export_String.Append(DS_qry_TRANSPORT_INFO1.qry_TRANSPORT_INFO(i).BILLING_BILLING_ZIP.ToString) '17 Billing to Zip Code
            End If
            ' The three tabs leave two empty fields before the due date.
            QB_Export_String.Append(vbTab)
            QB_Export_String.Append(vbTab)
            QB_Export_String.Append(vbTab)
            ' The due date is always the tow end date, whatever the state.
            QB_Export_String.Append(Format(DS_qry_TRANSPORT_INFO1.qry_TRANSPORT_INFO(i).TOW_END, "MM/dd/yy"))  '24 Transaction Date (Due Date)


            QB_Export_String.Append(vbTab)
            ' The "Y"/"N" value comes from the BalanceDue comparison above.
            QB_Export_String.Append(Paid)    '25 Transaction paid/unpaid  ****Paid status - Terms
            QB_Export_String.Append(vbTab)

            If DS_qry_TRANSPORT_INFO1.qry_TRANSPORT_INFO(i).PO_NUMBER.ToString = "." Then
                QB_Export_String.Append("") '26 PO Number
            Else
                QB_Export_String.Append(DS_qry_TRANSPORT_INFO1.qry_TRANSPORT_INFO(i).PO_NUMBER.ToString) '26 PO Number
            End If


            QB_Export_String.Append(vbTab)
            QB_Export_String.Append("VIN ")
            QB_Export_String.Append(DS_qry_TRANSPORT_INFO1.qry_TRANSPORT_INFO(i).VEHICLE_VIN.ToString) '9 VIN
            QB_Export_String.Append("; License ")
            QB_Export_String.Append(DS_qry_TRANSPORT_INFO1.qry_TRANSPORT_INFO(i).VEHICLE_LICENSE_NUMBER.ToString) '9 License
            QB_Export_String.Append(vbTab)
            ' The header line ends with a tab and then the line break. The base split line starts
            ' straight after it with no break of its own.
            QB_Export_String.Append(vbNewLine)   '40 End of transaction line
            '*********************************************************************************************************
            '***   BASE CHARGE
            '>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>
            '>>>>>>>> BASE CHARGE (SPL) LINES
            '>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>
            QB_Export_String.Append("SPL") '1 "SPL" Main Split 
            QB_Export_String.Append(vbTab)
            QB_Export_String.Append(100 + TrnsID) '2 Transaction ID
            TrnsID += 1
            QB_Export_String.Append(vbTab)
            QB_Export_String.Append("INVOICE") '3 "INVOICE"
            QB_Export_String.Append(vbTab)
            Select Case TowAdminWA.StateName
                Case "CA", "FL", "IN", "TX"
                    QB_Export_String.Append(Format(DS_qry_TRANSPORT_INFO1.qry_TRANSPORT_INFO(i).TOW_START, "MM/dd/yy"))  '4 Transaction Date
                Case "WA"
                    QB_Export_String.Append(Format(DS_qry_TRANSPORT_INFO1.qry_TRANSPORT_INFO(i).TOW_END, "MM/dd/yy"))  '4 Transaction Date
                Case Else
                    QB_Export_String.Append(Format(DS_qry_TRANSPORT_INFO1.qry_TRANSPORT_INFO(i).TOW_START, "MM/dd/yy"))  '4 Transaction Date
            End Select
            QB_Export_String.Append(vbTab)
            ' Every split line uses the configured default account, or "Towing" when it is ".".
            If DS_tbl_QB_PARAMETERS1.tbl_QB_PARAMETERS(0).QB_DEFAULT_ACCOUNT.ToString = "." Then
                QB_Export_String.Append("Towing") '5 Account Number
            Else
                QB_Export_String.Append(DS_tbl_QB_PARAMETERS1.tbl_QB_PARAMETERS(0).QB_DEFAULT_ACCOUNT.ToString) '5 Account Number
            End If

            QB_Export_String.Append(vbTab)
            QB_Export_String.Append("") '6 Paste as Duplicate
            QB_Export_String.Append(vbTab)
            ' Split amounts are written negated. FormatNumber rounds to two-decimal text, and
            ' multiplying by -1 turns it back into a number. For example, 40 × 2.5 gives "100.00"
            ' and then -100.
            QB_Export_String.Append((FormatNumber(BaseCharge * HoursWorked, 2) * -1)) '7 Base Cost
            QB_Export_String.Append(vbTab)
            QB_Export_String.Append("") '8 At cost of Item

            QB_Export_String.Append(vbTab)
            If DS_tbl_QB_PARAMETERS1.tbl_QB_PARAMETERS(0).QB_DEFAULT_ITEM_BASE_DESC.ToString = "." Then
                QB_Export_String.Append("Base Towing Charges") '10 Item Desc
            Else
                QB_Export_String.Append(DS_tbl_QB_PARAMETERS1.tbl_QB_PARAMETERS(0).QB_DEFAULT_ITEM_BASE_DESC.ToString) '10 Item Desc

            End If
            QB_Export_String.Append(vbTab)
            QB_Export_String.Append("N") '11 No amount line
            QB_Export_String.Append(vbTab)
            ' The quantity is negated but the unit price stays positive. For example, 2.5 hours at
            ' 40 is written as quantity -2.5 and price 40.
            QB_Export_String.Append((HoursWorked * -1)) '11 Quantity
            QB_Export_String.Append(vbTab)
            QB_Export_String.Append(BaseCharge) '12 Sales Price

            QB_Export_String.Append(vbTab)
            If DS_tbl_QB_PARAMETERS1.tbl_QB_PARAMETERS(0).QB_DEFAULT_ITEM_BASE_NAME.ToString = "." Then
                QB_Export_String.Append("Base Towing") '13 Item
            Else
                QB_Export_String.Append(DS_tbl_QB_PARAMETERS1.tbl_QB_PARAMETERS(0).QB_DEFAULT_ITEM_BASE_NAME.ToString) '13 Item
            End If
            QB_Export_String.Append(vbTab)

            QB_Export_String.Append("") '15 Unit of Measure
            QB_Export_String.Append(vbTab)

            ' The taxable flag follows the transport row's TAX_RATE. Zero or a negative rate gives
            ' "N".
            If DS_qry_TRANSPORT_INFO1.qry_TRANSPORT_INFO(i).TAX_RATE > 0 Then
                QB_Export_String.Append("Y") '16 Taxable
            Else
                QB_Export_String.Append("N") '16 Taxable
            End If
            QB_Export_String.Append(vbTab)
            QB_Export_String.Append("N") '17 Overridding tax code
            QB_Export_String.Append(vbTab)
            QB_Export_String.Append("NOTHING")  '16 Good for 1099
            QB_Export_String.Append(vbTab)
            QB_Export_String.Append("")   '17 Class
            QB_Export_String.Append(vbTab)
            QB_Export_String.Append("") '19

            ' Only the base line closes with its own line break. The lines after it start with a
            ' break instead.
            QB_Export_String.Append(vbNewLine)     '20
            '*********************************************************************************************************
            '***  STORAGE CHARGE
            '>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>
            '>>>>>>>> STORAGE CHARGE (SPL) LINES
            '>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>
            QB_Export_String.Append("SPL") '1 "SPL" Main Split 
            QB_Export_String.Append(vbTab)
            QB_Export_String.Append(100 + TrnsID) '2 Transaction ID
            TrnsID += 1
            QB_Export_String.Append(vbTab)
            QB_Export_String.Append("INVOICE") '3 "INVOICE"
            QB_Export_String.Append(vbTab)
            Select Case TowAdminWA.StateName
                Case "CA", "FL", "IN", "TX"
                    QB_Export_String.Append(Format(DS_qry_TRANSPORT_INFO1.qry_TRANSPORT_INFO(i).TOW_START, "MM/dd/yy"))  '4 Transaction Date
                Case "WA"
                    QB_Export_String.Append(Format(DS_qry_TRANSPORT_INFO1.qry_TRANSPORT_INFO(i).TOW_END, "MM/dd/yy"))  '4 Transaction Date
                Case Else
                    QB_Export_String.Append(Format(DS_qry_TRANSPORT_INFO1.qry_TRANSPORT_INFO(i).TOW_START, "MM/dd/yy"))  '4 Transaction Date
            End Select
            QB_Export_String.Append(vbTab)
            If DS_tbl_QB_PARAMETERS1.tbl_QB_PARAMETERS(0).QB_DEFAULT_ACCOUNT.ToString = "." Then
                QB_Export_String.Append("Towing") '5 Account Number
            Else
                QB_Export_String.Append(DS_tbl_QB_PARAMETERS1.tbl_QB_PARAMETERS(0).QB_DEFAULT_ACCOUNT.ToString) '5 Account Number
            End If

            QB_Export_String.Append(vbTab)
            QB_Export_String.Append("") '6 Paste as Duplicate

            QB_Export_String.Append(vbTab)
            ' This line is always written, even when ExtraMiles is 0, and then carries an amount
            ' of 0. Its amount is the extra-miles rate times extra miles, but its description and
            ' item come from the storage parameters.
            QB_Export_String.Append((FormatNumber(ExtraMilesRate * ExtraMiles, 2) * -1)) '7 Mileage Cost
            QB_Export_String.Append(vbTab)
            QB_Export_String.Append("") '8 At cost of Item

            QB_Export_String.Append(vbTab)
            ' The fallback description is used only when the storage description parameter is ".".
            If DS_tbl_QB_PARAMETERS1.tbl_QB_PARAMETERS(0).QB_DEFAULT_ITEM_STORAGE_DESC.ToString = "." Then
                QB_Export_String.Append("MileageRate transport Storage Charges") '10 Item Desc
            Else
                QB_Export_String.Append(DS_tbl_QB_PARAMETERS1.tbl_QB_PARAMETERS(0).QB_DEFAULT_ITEM_STORAGE_DESC.ToString) '10 Item Desc

            End If
            QB_Export_String.Append(vbTab)
            QB_Export_String.Append("N") '11 No amount line
            QB_Export_String.Append(vbTab)
            ' The quantity is the negated extra miles and the price is the per-mile rate. This
            ' mirrors the base line's hours and rate pair.
            QB_Export_String.Append((ExtraMiles * -1)) '11 Quantity
            QB_Export_String.Append(vbTab)
            QB_Export_String.Append(ExtraMilesRate) '12 Sales Price

            QB_Export_String.Append(vbTab)
            ' The storage item name falls back to "Storage" when the parameter is ".".
            If DS_tbl_QB_PARAMETERS1.tbl_QB_PARAMETERS(0).QB_DEFAULT_ITEM_STORAGE_NAME.ToString = "." Then
                QB_Export_String.Append("Storage") '13 Item
            Else
                QB_Export_String.Append(DS_tbl_QB_PARAMETERS1.tbl_QB_PARAMETERS(0).QB_DEFAULT_ITEM_STORAGE_NAME.ToString) '13 Item
            End If


            QB_Export_String.Append(vbTab)
            QB_Export_String.Append("") '15 Unit of Measure
            QB_Export_String.Append(vbTab)
            ' The storage, pickup and drop lines all test the transport tax rate, not a per-line
            ' rate.
            If DS_qry_TRANSPORT_INFO1.qry_TRANSPORT_INFO(i).TAX_RATE > 0 Then
                QB_Export_String.Append("Y") '16 Taxable
            Else
                QB_Export_String.Append("N") '16 Taxable
            End If


            QB_Export_String.Append(vbTab)
            QB_Export_String.Append("N") '17 Overridding tax code
            QB_Export_String.Append(vbTab)
            QB_Export_String.Append("NOTHING")  '16 Good for 1099
            QB_Export_String.Append(vbTab)
            QB_Export_String.Append("")   '17 Class
            QB_Export_String.Append(vbTab)
            ' The line ends without a break. Each conditional section below writes its own leading
            ' break, so nothing trails when those sections are skipped.
            QB_Export_String.Append("") '19

            '*********************************************************************************************************
            '***  PICKUP CHARGE
            If PickupDistance > 0 Then
                ' Reached only for a pickup distance above 0. A zero or negative distance writes
                ' no line and uses no ID. The pickup share still counts in TaxAmt and AR, where it
                ' is 0 when the distance is 0.
                QB_Export_String.Append(vbNewLine)
                '>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>
                '>>>>>>>> PICKUP CHARGE (SPL) LINES
                '>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>
                QB_Export_String.Append("SPL") '1 "SPL" Main Split 
                QB_Export_String.Append(vbTab)
                QB_Export_String.Append(100 + TrnsID) '2 Transaction ID
                TrnsID += 1
                QB_Export_String.Append(vbTab)
                QB_Export_String.Append("INVOICE") '3 "INVOICE"
                QB_Export_String.Append(vbTab)
                Select Case TowAdminWA.StateName
                    Case "CA", "FL", "IN", "TX"
                        QB_Export_String.Append(Format(DS_qry_TRANSPORT_INFO1.qry_TRANSPORT_INFO(i).TOW_START, "MM/dd/yy"))  '4 Transaction Date
                    Case "WA"
                        QB_Export_String.Append(Format(DS_qry_TRANSPORT_INFO1.qry_TRANSPORT_INFO(i).TOW_END, "MM/dd/yy"))  '4 Transaction Date
                    Case Else
                        QB_Export_String.Append(Format(DS_qry_TRANSPORT_INFO1.qry_TRANSPORT_INFO(i).TOW_START, "MM/dd/yy"))  '4 Transaction Date
                End Select
                QB_Export_String.Append(vbTab)
                If DS_tbl_QB_PARAMETERS1.tbl_QB_PARAMETERS(0).QB_DEFAULT_ACCOUNT.ToString = "." Then
                    QB_Export_String.Append("Towing") '5 Account Number
                Else
                    QB_Export_String.Append(DS_tbl_QB_PARAMETERS1.tbl_QB_PARAMETERS(0).QB_DEFAULT_ACCOUNT.ToString) '5 Account Number
                End If

                QB_Export_String.Append(vbTab)
                QB_Export_String.Append("") '6 Paste as Duplicate
                QB_Export_String.Append(vbTab)
                ' The pickup amount is the rate times the distance, rounded to two decimals and
                ' negated. For example, 2.5 × 4 is written as -10.
                QB_Export_String.Append((FormatNumber(PickupRate * PickupDistance, 2) * -1)) '7 Pickup Cost
                QB_Export_String.Append(vbTab)
                QB_Export_String.Append("") '8 At cost of Item

                QB_Export_String.Append(vbTab)
                If DS_tbl_QB_PARAMETERS1.tbl_QB_PARAMETERS(0).QB_DEFAULT_ITEM_MILEAGE_DESC.ToString = "." Then
                    QB_Export_String.Append("Additional Mileage Charges (Pickup)") '10 Item Desc
                Else
                    ' A configured mileage description gets " (Pickup)" appended, so the pickup
                    ' and drop lines stay distinct while sharing one parameter.
                    QB_Export_String.Append(DS_tbl_QB_PARAMETERS1.tbl_QB_PARAMETERS(0).QB_DEFAULT_ITEM_MILEAGE_DESC.ToString & " (Pickup)") '10 Item Desc
                End If
                QB_Export_String.Append(vbTab)
                QB_Export_String.Append("N") '11 No amount line
                QB_Export_String.Append(vbTab)
                QB_Export_String.Append((PickupDistance * -1)) '11 Quantity
                QB_Export_String.Append(vbTab)
                QB_Export_String.Append(PickupRate) '12 Sales Price

                QB_Export_String.Append(vbTab)
                ' The pickup and drop lines share the mileage item name and fall back to "Mileage"
                ' when the parameter is ".".
                If DS_tbl_QB_PARAMETERS1.tbl_QB_PARAMETERS(0).QB_DEFAULT_ITEM_MILEAGE_NAME.ToString = "." Then
                    QB_Export_String.Append("Mileage") '13 Item
                Else
                    QB_Export_String.Append(DS_tbl_QB_PARAMETERS1.tbl_QB_PARAMETERS(0).QB_DEFAULT_ITEM_MILEAGE_NAME.ToString) '13 Item
                End If


                QB_Export_String.Append(vbTab)
                QB_Export_String.Append("") '15 Unit of Measure
                QB_Export_String.Append(vbTab)
                If DS_qry_TRANSPORT_INFO1.qry_TRANSPORT_INFO(i).TAX_RATE > 0 Then
                    QB_Export_String.Append("Y") '16 Taxable
                Else
                    QB_Export_String.Append("N") '16 Taxable
                End If

                QB_Export_String.Append(vbTab)
                QB_Export_String.Append("N") '17 Overridding tax code
                QB_Export_String.Append(vbTab)
                QB_Export_String.Append("NOTHING")  '16 Good for 1099
                QB_Export_String.Append(vbTab)
                QB_Export_String.Append("")   '17 Class
                QB_Export_String.Append(vbTab)
                QB_Export_String.Append("") '19
            End If

            '*********************************************************************************************************
            '***  DROP CHARGE
            If DropDistance > 0 Then
                ' Same gate as pickup: the drop line and its ID are skipped unless the drop
                ' distance is above 0.
                QB_Export_String.Append(vbNewLine)
                '>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>
                '>>>>>>>> DROP CHARGE (SPL) LINES
                '>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>
                QB_Export_String.Append("SPL") '1 "SPL" Main Split 
                QB_Export_String.Append(vbTab)
                QB_Export_String.Append(100 + TrnsID) '2 Transaction ID
                TrnsID += 1
                QB_Export_String.Append(vbTab)
                QB_Export_String.Append("INVOICE") '3 "INVOICE"
                QB_Export_String.Append(vbTab)
                Select Case TowAdminWA.StateName
                    Case "CA", "FL", "IN", "TX"
                        QB_Export_String.Append(Format(DS_qry_TRANSPORT_INFO1.qry_TRANSPORT_INFO(i).TOW_START, "MM/dd/yy"))  '4 Transaction Date
                    Case "WA"
                        QB_Export_String.Append(Format(DS_qry_TRANSPORT_INFO1.qry_TRANSPORT_INFO(i).TOW_END, "MM/dd/yy"))  '4 Transaction Date
                    Case Else
                        QB_Export_String.Append(Format(DS_qry_TRANSPORT_INFO1.qry_TRANSPORT_INFO(i).TOW_START, "MM/dd/yy"))  '4 Transaction Date
                End Select
                QB_Export_String.Append(vbTab)
                If DS_tbl_QB_PARAMETERS1.tbl_QB_PARAMETERS(0).QB_DEFAULT_ACCOUNT.ToString = "." Then
                    QB_Export_String.Append("Towing") '5 Account Number
                Else
                    QB_Export_String.Append(DS_tbl_QB_PARAMETERS1.tbl_QB_PARAMETERS(0).QB_DEFAULT_ACCOUNT.ToString) '5 Account Number
                End If

                QB_Export_String.Append(vbTab)
                QB_Export_String.Append("") '6 Paste as Duplicate
                QB_Export_String.Append(vbTab)
                ' The drop amount is the rate times the distance, rounded to two decimals and
                ' negated, the same as the pickup line.
                QB_Export_String.Append((FormatNumber(DropRate * DropDistance, 2) * -1)) '7 Drop Cost
                QB_Export_String.Append(vbTab)
                QB_Export_String.Append("") '8 At cost of Item

                QB_Export_String.Append(vbTab)
                If DS_tbl_QB_PARAMETERS1.tbl_QB_PARAMETERS(0).QB_DEFAULT_ITEM_MILEAGE_DESC.ToString = "." Then
                    QB_Export_String.Append("Additional Mileage Charges (Drop)") '10 Item Desc
                Else
                    ' A configured mileage description gets the " (Drop)" suffix here.
                    QB_Export_String.Append(DS_tbl_QB_PARAMETERS1.tbl_QB_PARAMETERS(0).QB_DEFAULT_ITEM_MILEAGE_DESC.ToString & " (Drop)") '10 Item Desc
                End If
                QB_Export_String.Append(vbTab)
                QB_Export_String.Append("N") '11 No amount line
                QB_Export_String.Append(vbTab)
                QB_Export_String.Append((DropDistance * -1)) '11 Quantity
                QB_Export_String.Append(vbTab)
                QB_Export_String.Append(DropRate) '12 Sales Price

                QB_Export_String.Append(vbTab)
                If DS_tbl_QB_PARAMETERS1.tbl_QB_PARAMETERS(0).QB_DEFAULT_ITEM_MILEAGE_NAME.ToString = "." Then
                    QB_Export_String.Append("Mileage") '13 Item
                Else
                    QB_Export_String.Append(DS_tbl_QB_PARAMETERS1.tbl_QB_PARAMETERS(0).QB_DEFAULT_ITEM_MILEAGE_NAME.ToString) '13 Item
                End If


                QB_Export_String.Append(vbTab)
                QB_Export_String.Append("") '15 Unit of Measure
                QB_Export_String.Append(vbTab)
                If DS_qry_TRANSPORT_INFO1.qry_TRANSPORT_INFO(i).TAX_RATE > 0 Then
                    QB_Export_String.Append("Y") '16 Taxable
                Else
                    QB_Export_String.Append("N") '16 Taxable
                End If

                QB_Export_String.Append(vbTab)
                QB_Export_String.Append("N") '17 Overridding tax code
                QB_Export_String.Append(vbTab)
                QB_Export_String.Append("NOTHING")  '16 Good for 1099
                QB_Export_String.Append(vbTab)
                QB_Export_String.Append("")   '17 Class
                QB_Export_String.Append(vbTab)
                QB_Export_String.Append("") '19
            End If

            '*********************************************************************************************************
            '*********************************************************************************************************
            ' ***   CHARGES

            DS_tbl_CHARGES_TRANSPORT2.Clear()
            ' The filter expression doubles apostrophes so an invoice number like O'B becomes
            ' 'O''B' and stays one quoted literal.
            Dim ChargeSQL As String = "INVOICE_NUMBER = '" & DS_qry_TRANSPORT_INFO1.qry_TRANSPORT_INFO(i).INVOICE_NUMBER.ToString.Replace("'", "''") & "'"
            ' The second charges dataset was cleared just before, so after the merge it holds only
            ' this invoice's charge rows taken from the first dataset.
            DS_tbl_CHARGES_TRANSPORT2.Merge(DS_tbl_CHARGES_TRANSPORT1.tbl_CHARGES_TRANSPORT.Select(ChargeSQL))
            Dim InvCharge As Integer = 0
            ' The count is read through the form's BindingContext on the filtered dataset. With no
            ' charges it is 0 and the loop writes nothing.
            Dim InvCharges As Integer = BindingContext(DS_tbl_CHARGES_TRANSPORT2, "tbl_CHARGES_TRANSPORT").Count
            ' Each charge row gets its own split line and ID, in the order the rows were merged.
            While InvCharge < InvCharges
                Dim ChargeAmt As Double
                ' The base rate is converted to Double before it is multiplied by the quantity.
                ' The result is not rounded to two decimals, unlike the other split amounts.
                ' Example: 12.5 × 3 is written as -37.5.
                ChargeAmt = System.Convert.ToDouble(DS_tbl_CHARGES_TRANSPORT2.tbl_CHARGES_TRANSPORT(InvCharge).CHARGE_BASE_RATE) * DS_tbl_CHARGES_TRANSPORT2.tbl_CHARGES_TRANSPORT(InvCharge).CHARGE_QTY

                '>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>
                '>>>>>>>> CHARGE ITEM LINES
                '>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>
                QB_Export_String.Append(vbNewLine)
                QB_Export_String.Append("SPL") '1 "SPL" Main Split 
                QB_Export_String.Append(vbTab)
                QB_Export_String.Append(100 + TrnsID) '2 Transaction ID
                TrnsID += 1
                QB_Export_String.Append(vbTab)
                QB_Export_String.Append("INVOICE") '3 "INVOICE"
                QB_Export_String.Append(vbTab)
                Select Case TowAdminWA.StateName
                    Case "CA", "FL", "IN", "TX"
                        QB_Export_String.Append(Format(DS_qry_TRANSPORT_INFO1.qry_TRANSPORT_INFO(i).TOW_START, "MM/dd/yy"))  '4 Transaction Date
                    Case "WA"
                        QB_Export_String.Append(Format(DS_qry_TRANSPORT_INFO1.qry_TRANSPORT_INFO(i).TOW_END, "MM/dd/yy"))  '4 Transaction Date
                    Case Else
                        QB_Export_String.Append(Format(DS_qry_TRANSPORT_INFO1.qry_TRANSPORT_INFO(i).TOW_START, "MM/dd/yy"))  '4 Transaction Date
                End Select
                QB_Export_String.Append(vbTab)
                If DS_tbl_QB_PARAMETERS1.tbl_QB_PARAMETERS(0).QB_DEFAULT_ACCOUNT.ToString = "." Then
                    QB_Export_String.Append("Towing") '5 Account Number
                Else
                    QB_Export_String.Append(DS_tbl_QB_PARAMETERS1.tbl_QB_PARAMETERS(0).QB_DEFAULT_ACCOUNT.ToString) '5 Account Number
                End If

                QB_Export_String.Append(vbTab)
                QB_Export_String.Append("") '6 Paste as Duplicate
                QB_Export_String.Append(vbTab)
                ' The charge amount is negated and written with Double.ToString, without
                ' two-decimal formatting.
                QB_Export_String.Append((ChargeAmt * -1).ToString) '7 Charge Amount

                QB_Export_String.Append(vbTab)
                QB_Export_String.Append("") '8 At cost of Item
                QB_Export_String.Append(vbTab)

                ' The description comes straight from the charge row, with no "." fallback.
                QB_Export_String.Append(DS_tbl_CHARGES_TRANSPORT2.tbl_CHARGES_TRANSPORT(InvCharge).CHARGE_DESCRIPTION.ToString) '10 Item Desc

                QB_Export_String.Append(vbTab)
                QB_Export_String.Append("N") '11 No amount line
                QB_Export_String.Append(vbTab)
                ' The quantity goes through its text form to CDbl and is then negated. For
                ' example, a quantity of 3 is written as -3.
                QB_Export_String.Append(CDbl(DS_tbl_CHARGES_TRANSPORT2.tbl_CHARGES_TRANSPORT(InvCharge).CHARGE_QTY.ToString) * -1) '11 Quantity
                QB_Export_String.Append(vbTab)
                ' The sales price is the charge's base rate text as stored, not negated.
                QB_Export_String.Append(DS_tbl_CHARGES_TRANSPORT2.tbl_CHARGES_TRANSPORT(InvCharge).CHARGE_BASE_RATE.ToString) '12 Sales Price
                QB_Export_String.Append(vbTab)
                ' The item is the charge code.
                QB_Export_String.Append(DS_tbl_CHARGES_TRANSPORT2.tbl_CHARGES_TRANSPORT(InvCharge).CHARGE_CODE.ToString) '13 Item
                QB_Export_String.Append(vbTab)
                QB_Export_String.Append("") '14 Unit of Measure
                QB_Export_String.Append(vbTab)
                ' Unlike the lines above, the taxable flag here uses the charge row's own tax
                ' rate.
                If DS_tbl_CHARGES_TRANSPORT2.tbl_CHARGES_TRANSPORT(InvCharge).CHARGE_TAX_RATE > 0 Then
                    QB_Export_String.Append("Y") '15 Is Taxable
                Else
                    QB_Export_String.Append("N") '15 Is Taxable
                End If

                QB_Export_String.Append(vbTab)
                QB_Export_String.Append("N") '16 Overridding Tax Code
                QB_Export_String.Append(vbTab)
                QB_Export_String.Append("NOTHING") '17 End Of Validation 
                QB_Export_String.Append(vbTab)
                QB_Export_String.Append("") '18 Class
                QB_Export_String.Append(vbTab)
                QB_Export_String.Append("") '19 QB_HISTORY Field

                ' The counter moves on only at the end of the body. Every path through the loop
                ' reaches this line.
                InvCharge = InvCharge + 1
            End While
            '>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>
            '>>>>>>>> SALES TAX LINES
            '>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>
            QB_Export_String.Append(vbNewLine)
            ' Each invoice ends with exactly one sales tax line, even when TaxAmt is 0.
            QB_Export_String.Append("SPL") '1 "SPL" Main Split 
            QB_Export_String.Append(vbTab)
            QB_Export_String.Append(100 + TrnsID) '2 Transaction ID
            TrnsID += 1
            QB_Export_String.Append(vbTab)
            QB_Export_String.Append("INVOICE") '3 "INVOICE"
            QB_Export_String.Append(vbTab)
            Select Case TowAdminWA.StateName
                Case "CA", "FL", "IN", "TX"
                    QB_Export_String.Append(Format(DS_qry_TRANSPORT_INFO1.qry_TRANSPORT_INFO(i).TOW_START, "MM/dd/yy"))  '4 Tow Start Date
                Case "WA"
                    QB_Export_String.Append(Format(DS_qry_TRANSPORT_INFO1.qry_TRANSPORT_INFO(i).TOW_END, "MM/dd/yy"))  '4 Tow End Date
                Case Else
                    QB_Export_String.Append(Format(DS_qry_TRANSPORT_INFO1.qry_TRANSPORT_INFO(i).TOW_START, "MM/dd/yy"))  '4 Tow Start Date
            End Select
            QB_Export_String.Append(vbTab)

            If DS_tbl_QB_PARAMETERS1.tbl_QB_PARAMETERS(0).QB_DEFAULT_ACCOUNT.ToString = "." Then
                QB_Export_String.Append("Towing") '5 Account Number
            Else
                QB_Export_String.Append(DS_tbl_QB_PARAMETERS1.tbl_QB_PARAMETERS(0).QB_DEFAULT_ACCOUNT.ToString) '5 Account Number
            End If

            QB_Export_String.Append(vbTab)
            QB_Export_String.Append("") '6 Paste as Duplicate
            QB_Export_String.Append(vbTab)
            ' The total tax from the start of the loop is rounded to two decimals and negated. For
            ' example, 12.345 becomes -12.35 under FormatNumber's rounding.
            QB_Export_String.Append((FormatNumber(TaxAmt, 2) * -1)) '7 Tax Amount
            QB_Export_String.Append(vbTab)
            ' Unlike the other split lines, the tax line repeats the invoice number (with any "-T"
            ' suffix) in field 8.
            QB_Export_String.Append(DS_qry_TRANSPORT_INFO1.qry_TRANSPORT_INFO(i).INVOICE_NUMBER.ToString & T) '8 Invoice Number
            QB_Export_String.Append(vbTab)
            ' The description and item name each fall back to "Towing Sales Tax" when their
            ' parameter is ".".
            If DS_tbl_QB_PARAMETERS1.tbl_QB_PARAMETERS(0).QB_DEFAULT_ITEM_TAX_DESC.ToString = "." Then
                QB_Export_String.Append("Towing Sales Tax") '10 Item Desc
            Else
                QB_Export_String.Append(DS_tbl_QB_PARAMETERS1.tbl_QB_PARAMETERS(0).QB_DEFAULT_ITEM_TAX_DESC.ToString) '10 Item Desc
            End If
            QB_Export_String.Append(vbTab)
            QB_Export_String.Append("N") '11 No amount line
            QB_Export_String.Append(vbTab)
            ' The quantity is left empty. The rate goes in the price field as a percent string, so
            ' a rate of 8 is written as "8.00%".
            QB_Export_String.Append("") '11 Quantity
            QB_Export_String.Append(vbTab)
            QB_Export_String.Append((FormatNumber(DS_qry_TRANSPORT_INFO1.qry_TRANSPORT_INFO(i).TAX_RATE, 2)).ToString & "%") '12 Sales Price
            QB_Export_String.Append(vbTab)
            If DS_tbl_QB_PARAMETERS1.tbl_QB_PARAMETERS(0).QB_DEFAULT_ITEM_TAX_NAME.ToString = "." Then
                QB_Export_String.Append("Towing Sales Tax") '13 Item
            Else
                QB_Export_String.Append(DS_tbl_QB_PARAMETERS1.tbl_QB_PARAMETERS(0).QB_DEFAULT_ITEM_TAX_NAME.ToString) '13 Item
            End If
            QB_Export_String.Append(vbTab)
            QB_Export_String.Append("") '15 Unit of Measure
            QB_Export_String.Append(vbTab)
            ' The tax line itself is always marked not taxable.
            QB_Export_String.Append("N") '16 Taxable
            QB_Export_String.Append(vbTab)
            QB_Export_String.Append("N") '17 Overridding tax code
            QB_Export_String.Append(vbTab)
            QB_Export_String.Append("NOTHING")  '16 Good for 1099
            QB_Export_String.Append(vbTab)
            QB_Export_String.Append("")   '17 Class
            QB_Export_String.Append(vbTab)
            ' The literal "AUTOSTAX" fills the last field of the tax line.
            QB_Export_String.Append("AUTOSTAX")

            QB_Export_String.Append(vbNewLine)   '40 End of transaction line
            ' "ENDTRNS" closes the invoice block with no trailing break. The next invoice's
            ' leading break separates the blocks.
            QB_Export_String.Append("ENDTRNS") '43 End of Transaction

            ' One history row is added per exported invoice, typed "INV-T". Taking the date part
            ' of Now removes the time part.
            DS_tbl_QB_HISTORY1.tbl_QB_HISTORY.Addtbl_QB_HISTORYRow(Security_Alias, DS_qry_TRANSPORT_INFO1.qry_TRANSPORT_INFO(i).INVOICE_NUMBER.ToString, 0, 1, Now.Date, "INV-T")
        Next

        ' With no transport rows, the result is an empty string and TrnsID comes back unchanged.
        Return QB_Export_String.ToString
    End Function

End Class
