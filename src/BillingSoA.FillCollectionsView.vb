Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Drawing.Printing
Imports System.Globalization.CultureInfo
Imports Telerik.WinControls

Partial Public Class BillingSoA
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds the collections list with one list row per tbl_RC_DATA row. Each row shows the
    ''' invoice number, whether the row is ready for collection, the collection date, the balance
    ''' still owed and the tow type. The balance is priced from a print-data row found by invoice
    ''' number. StateName picks the storage rules, and for California so does CountyName.
    ''' XProcessCount counts nested entries: the entry that raises it to 1 starts the progress
    ''' display, and the exit that brings it back to 0 clears WorkingBit.
    ''' </summary>
    Private Sub FillCollectionsView()
        ' WorkingBit is set on every entry but is cleared only on the exit that brings
        ' XProcessCount to 0, so it stays True while any nested entry is still running.
        WorkingBit = True
        ' Example: from 0 the counter becomes 1, so the block below starts XProcess and resets
        ' progress to 1 of 100. From 1 it becomes 2 and the block is skipped, so an inner entry
        ' leaves progress where the outer one had it. A negative counter also passes the test and
        ' is pulled up to 1 here.
        XProcessCount = XProcessCount + 1
        ' A new ClassXProcessing is built on every entry, but Start is called on it only in the
        ' outermost entry, inside the block below.
        Dim XProcess As New ClassXProcessing(10)
        If XProcessCount <= 1 Then
            XProcessCount = 1
            ' The 100 is only an opening value. The bar's maximum is set again from the row count
            ' just before the loop, on every entry, nested or not.
            SplashProgressMax = 100
            SplashProgress = 1
            XProcess.Start()
        End If

        ' This entry and the completion entry after the loop bracket the work in the log. The
        ' Catch adds its error entries between them.
        AppendSB("Fill Collections View")

        ' The list must start empty so that the item added for row loopit sits at index loopit.
        ' Items(loopit) below relies on one item per row, added before any of its subitems.
        COLlvwInvoiceList.Items.Clear()

        ' Only CA and IN call a loader here. They are the two states whose pricing below looks for
        ' a lien row by invoice number in DS_tbl_LIEN_CA1 or DS_tbl_LIEN_IN1. WA, FL and TX have
        ' empty cases, and any other state matches no case, so nothing is loaded for them.
        Select Case StateName
            Case Is = "WA"
            Case Is = "CA"
                Load_tbl_LIEN_CA("")
            Case Is = "FL"
            Case Is = "IN"
                Load_tbl_LIEN_IN("")
            Case Is = "TX"
        End Select

        ' Data3 takes a full copy of the print data before the loop. Data2 is cleared on every row
        ' and reused as a one-row scratch table, so every lookup below searches Data3 and copies
        ' the hit into Data2. If Data2 were cleared before this merge, there would be nothing left
        ' to search. After the loop, Data2 holds at most the row of the last invoice that was
        ' found.
        DS_IMP_Print_Data3.Clear()
        DS_IMP_Print_Data3.Merge(DS_IMP_Print_Data2)
        ' The transport tables get the same copy-then-scratch handling. Standard-tow rows search
        ' DS_TRN_Print_Data3 and impound rows search DS_IMP_Print_Data3, so both copies are needed
        ' whatever mix of rows tbl_RC_DATA holds.
        DS_TRN_Print_Data3.Clear()
        DS_TRN_Print_Data3.Merge(DS_TRN_Print_Data2)

        ' loopit is the row index into tbl_RC_DATA and also the item index into COLlvwInvoiceList.
        ' Starting it at 0 matches the first position of both.
        Dim loopit As Int32
        Dim loopto As Int32
        loopit = 0
        ' The bound is the binding manager's count for tbl_RC_DATA, but rows are read by position
        ' from DS_tbl_RC_DATA1.tbl_RC_DATA. Both must describe the same set of rows in the same
        ' order.
        loopto = BindingContext(DS_tbl_RC_DATA1, "tbl_RC_DATA").Count

        ' Example: 40 rows give a maximum of 42. On an outermost entry progress starts at 1 and
        ' ends at 41 after the last row. An inner entry keeps the outer entry's progress and adds
        ' its own 40 steps to it.
        Dim RC_Count As Integer = loopto
        ' The bar's maximum is the row count plus 2. Progress moves one step per row, including
        ' rows that fail.
        SplashProgressMax = RC_Count + 2
        ' loopto is read once, so rows added to the table while the loop runs are not visited.
        ' Rows are visited in index order 0 through loopto − 1, for example 0, 1, 2 for three
        ' rows. With zero rows the body never runs: the list stays empty, and the log entries and
        ' counter handling below still run.
        Do Until loopit >= loopto
            ' The outer Try has an empty Finally and no Catch, so it adds no handling of its own.
            ' Failures from the row work are taken by the inner Catch.
            Try
                ' Every failure while building a row ends in the inner Catch below. That covers a
                ' null typed column, a bad filter and an index past the end of a scratch table, so
                ' one bad row does not stop the rest of the list from filling.
                Try

                    ' Both scratch tables are cleared for each row so that index 0 always points
                    ' at the current invoice. Without this, qry_IMPOUND_PRINT_DATA(0) and
                    ' qry_TRANSPORT_PRINT_DATA(0) would still return the first row imported on an
                    ' earlier pass.
                    DS_IMP_Print_Data2.Clear()
                    ' Both scratch tables are cleared whichever kind of row this is. The table a
                    ' row does not use is therefore empty while that row is processed.
                    DS_TRN_Print_Data2.Clear()

                    ' The value "." in RC_DATA_IMP_INVOICE routes a row to its standard invoice.
                    ' The same test below sends that row to transport pricing, so the invoice
                    ' shown and the print data searched always come from the same field.
                    If DS_tbl_RC_DATA1.tbl_RC_DATA(loopit).RC_DATA_IMP_INVOICE <> "." Then
                        COLlvwInvoiceList.Items.Add(DS_tbl_RC_DATA1.tbl_RC_DATA(loopit).RC_DATA_IMP_INVOICE.ToString)
                    Else
                        COLlvwInvoiceList.Items.Add(DS_tbl_RC_DATA1.tbl_RC_DATA(loopit).RC_DATA_STD_INVOICE.ToString)
                    End If

                    ' Every path below adds exactly one subitem per column, in this order: ready,
                    ' collection date, balance or UNKNOWN, then IMPOUND or STD TOW. A path that
                    ' added none or two would shift every later column for this row.
                    If DS_tbl_RC_DATA1.tbl_RC_DATA(loopit).RC_DATA_COLLECTION_READY = True Then
                        ' RC_DATA_COLLECTION_READY is read through the typed accessor. A null here
                        ' throws into the Catch after the item already has its invoice text but
                        ' before any subitem, so that row is left with one column.
                        COLlvwInvoiceList.Items(loopit).SubItems.Add("YES")
                    Else
                        COLlvwInvoiceList.Items(loopit).SubItems.Add("NO")
                    End If

                    ' A null in a typed column such as this one throws StrongTypingException from
                    ' the accessor, and that exception lands in the Catch. Dates on or before
                    ' 1/2/1901 show as NONE. Later dates show in the culture's short date form.
                    If DS_tbl_RC_DATA1.tbl_RC_DATA(loopit).RC_DATA_COLLECTION_DATE > #1/2/1901# Then
                        ' VB date literals read month/day/year, so the cutoff is 2 January 1901 at
                        ' midnight. A collection date equal to the cutoff shows NONE.
                        ' FormatDateTime with ShortDate drops the time of day from the value
                        ' shown.
                        COLlvwInvoiceList.Items(loopit).SubItems.Add(FormatDateTime(DS_tbl_RC_DATA1.tbl_RC_DATA(loopit).RC_DATA_COLLECTION_DATE, DateFormat.ShortDate))
                    Else
                        COLlvwInvoiceList.Items(loopit).SubItems.Add("NONE")
                    End If

                    ' This repeats the invoice-column test, so a row priced as an impound is one
                    ' whose first column shows the impound invoice.
                    If DS_tbl_RC_DATA1.tbl_RC_DATA(loopit).RC_DATA_IMP_INVOICE <> "." Then
                        ' The filter quotes the invoice number directly. An apostrophe inside the
                        ' number makes the expression invalid, and the Catch handles that row.
                        ' Only the first match is used, so when invoice numbers are duplicated,
                        ' the price comes from whichever row Select returns first.
                        If DS_IMP_Print_Data3.Tables("qry_IMPOUND_PRINT_DATA").Select("INVOICE_NUMBER = '" & Replace(DS_tbl_RC_DATA1.tbl_RC_DATA(loopit).RC_DATA_IMP_INVOICE.ToString, "'", "''") & "'").Length > 0 Then
                            ' The filter text is built twice, once to count matches and once to
                            ' fetch them, and both copies must stay the same. The first match is
                            ' imported into the emptied DS_IMP_Print_Data2, where it is
                            ' qry_IMPOUND_PRINT_DATA(0) for every pricing read below. Replace
                            ' doubles each apostrophe, which is how DataTable filter syntax writes
                            ' a quote inside a string literal, so an invoice A'1 is searched as
                            ' 'A''1'.
                            DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA.ImportRow(DS_IMP_Print_Data3.Tables("qry_IMPOUND_PRINT_DATA").Select("INVOICE_NUMBER = '" & Replace(DS_tbl_RC_DATA1.tbl_RC_DATA(loopit).RC_DATA_IMP_INVOICE.ToString, "'", "''") & "'")(0))
                            ' Each state's line gives AmountOfLien the same inputs: TOTAL_CHARGE,
                            ' the tax, the hourly charge (AGENCY_HOURLY_RATE times HoursWorked),
                            ' the storage charge, the mileage and TAX_RATE. BalanceDue then
                            ' receives that result with PAYMENTS_TOTAL and COLLECTIONS. The tax is
                            ' TOTAL_TAX plus TAX_RATE percent of the hourly, storage and mileage
                            ' charges. For example, TOTAL_TAX 10, TAX_RATE 8, hourly 100, storage
                            ' 300 and mileage 50 give 10 + 8 + 24 + 4 = 46. Mileage is PICKUP_RATE
                            ' × PICKUP_DISTANCE + DROP_RATE × DROP_DISTANCE, so 3 × 10 + 2.5 × 4 =
                            ' 40. FormatCurrency shows two decimals in the current culture.
                            Select Case StateName
                                ' California prices storage as AGENCY_DAILY_RATE times
                                ' CA_StorageTime, once inside the tax and once as the storage
                                ' argument. The lien lookup takes INVOICE_NUMBER from the imported
                                ' print row rather than the RC_DATA field.
                                Case Is = "CA"
                                    ' When a California lien row exists, it supplies
                                    ' CA_INF1126_PRINT to both storage calls. DS_tbl_LIEN_CA2 is
                                    ' cleared first so that its index 0 is this invoice's lien
                                    ' row.
                                    If DS_tbl_LIEN_CA1.Tables("tbl_LIEN_CA").Select("CA_INVOICE_NUMBER = '" & Replace(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).INVOICE_NUMBER.ToString, "'", "''") & "'").Length > 0 Then
                                        ' DS_tbl_LIEN_CA2 is cleared only when a match exists. The
                                        ' no-match lines below pass a fixed date and never read
                                        ' DS_tbl_LIEN_CA2, so a lien row left from an earlier
                                        ' invoice cannot reach this invoice's price.
                                        DS_tbl_LIEN_CA2.Clear()
                                        DS_tbl_LIEN_CA2.tbl_LIEN_CA.ImportRow(DS_tbl_LIEN_CA1.tbl_LIEN_CA.Select("CA_INVOICE_NUMBER = '" & Replace(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).INVOICE_NUMBER.ToString, "'", "''") & "'")(0))
                                        ' CountyName must equal SANTA CRUZ; any other value takes
                                        ' the general California line. Example of the difference:
                                        ' AGENCY_DAILY_RATE 25, TAX_RATE 10, and CA_StorageTime
                                        ' returning 3 from IMPOUND_END and 4 from IMPOUND_START.
                                        ' The storage tax is then 7.50, while the storage passed
                                        ' to AmountOfLien is 100.
                                        If CountyName = "SANTA CRUZ" Then
                                            ' Santa Cruz differs from the other California line in
                                            ' one place only: the first CA_StorageTime call, whose
                                            ' result is taxed. Here it is given IMPOUND_END, where
                                            ' the line below gives IMPOUND_START. The untaxed
                                            ' storage amount is counted from IMPOUND_START in both
                                            ' lines.
                                            COLlvwInvoiceList.Items(loopit).SubItems.Add(FormatCurrency(BalanceDue(AmountOfLien(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).TOTAL_CHARGE, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).TOTAL_TAX + DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).AGENCY_HOURLY_RATE * HoursWorked(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).IMPOUND_START, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).IMPOUND_END, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).AGENCY_FLAT) * (DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).TAX_RATE / 100) + DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).AGENCY_DAILY_RATE * CA_StorageTime(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).INVOICE_NUMBER, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).IMPOUND_END, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).SALVAGE_VALUE, DS_tbl_LIEN_CA2.tbl_LIEN_CA(0).CA_INF1126_PRINT, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).REMOVE_STORAGE, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).RELEASE_DATE, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).AUCTION_DATE, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).VEHICLE_LICENSE_STATE, False, FooBarDate) * (DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).TAX_RATE / 100) + (DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).PICKUP_RATE * DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).PICKUP_DISTANCE + DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).DROP_RATE * DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).DROP_DISTANCE) * (DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).TAX_RATE / 100), DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).AGENCY_HOURLY_RATE * HoursWorked(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).IMPOUND_START, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).IMPOUND_END, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).AGENCY_FLAT), DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).AGENCY_DAILY_RATE * CA_StorageTime(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).INVOICE_NUMBER, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).IMPOUND_START, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).SALVAGE_VALUE, DS_tbl_LIEN_CA2.tbl_LIEN_CA(0).CA_INF1126_PRINT, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).REMOVE_STORAGE, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).RELEASE_DATE, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).AUCTION_DATE, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).VEHICLE_LICENSE_STATE, False, FooBarDate), DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).PICKUP_RATE * DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).PICKUP_DISTANCE + DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).DROP_RATE * DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).DROP_DISTANCE, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).TAX_RATE), DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).PAYMENTS_TOTAL, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).COLLECTIONS), 2, , , ))
                                        Else
                                            ' Here both CA_StorageTime calls receive identical
                                            ' arguments, so the taxed storage and the storage
                                            ' passed on agree. Example: daily rate 25, a day count
                                            ' of 4 and TAX_RATE 10 give storage 100 and storage
                                            ' tax 10. With TOTAL_TAX 0, hourly 80 and mileage 40,
                                            ' the tax argument is 8 + 10 + 4 = 22.
                                            COLlvwInvoiceList.Items(loopit).SubItems.Add(FormatCurrency(BalanceDue(AmountOfLien(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).TOTAL_CHARGE, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).TOTAL_TAX + DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).AGENCY_HOURLY_RATE * HoursWorked(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).IMPOUND_START, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).IMPOUND_END, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).AGENCY_FLAT) * (DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).TAX_RATE / 100) + DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).AGENCY_DAILY_RATE * CA_StorageTime(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).INVOICE_NUMBER, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).IMPOUND_START, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).SALVAGE_VALUE, DS_tbl_LIEN_CA2.tbl_LIEN_CA(0).CA_INF1126_PRINT, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).REMOVE_STORAGE, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).RELEASE_DATE, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).AUCTION_DATE, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).VEHICLE_LICENSE_STATE, False, FooBarDate) * (DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).TAX_RATE / 100) + (DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).PICKUP_RATE * DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).PICKUP_DISTANCE + DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).DROP_RATE * DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).DROP_DISTANCE) * (DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).TAX_RATE / 100), DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).AGENCY_HOURLY_RATE * HoursWorked(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).IMPOUND_START, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).IMPOUND_END, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).AGENCY_FLAT), DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).AGENCY_DAILY_RATE * CA_StorageTime(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).INVOICE_NUMBER, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).IMPOUND_START, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).SALVAGE_VALUE, DS_tbl_LIEN_CA2.tbl_LIEN_CA(0).CA_INF1126_PRINT, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).REMOVE_STORAGE, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).RELEASE_DATE, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).AUCTION_DATE, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).VEHICLE_LICENSE_STATE, False, FooBarDate), DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).PICKUP_RATE * DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).PICKUP_DISTANCE + DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).DROP_RATE * DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).DROP_DISTANCE, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).TAX_RATE), DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).PAYMENTS_TOTAL, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).COLLECTIONS), 2, , , ))
                                        End If
                                    Else
                                        ' The county is tested again in the no-match branch, so
                                        ' the Santa Cruz rule for the taxed storage call holds
                                        ' whether or not a lien row was found.
                                        If CountyName = "SANTA CRUZ" Then
                                            ' This is the same pair of lines for invoices with no
                                            ' California lien row. The fixed date #1/1/1901# is
                                            ' passed in place of CA_INF1126_PRINT. Santa Cruz
                                            ' again gives IMPOUND_END to the taxed storage call.
                                            COLlvwInvoiceList.Items(loopit).SubItems.Add(FormatCurrency(BalanceDue(AmountOfLien(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).TOTAL_CHARGE, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).TOTAL_TAX + DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).AGENCY_HOURLY_RATE * HoursWorked(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).IMPOUND_START, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).IMPOUND_END, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).AGENCY_FLAT) * (DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).TAX_RATE / 100) + DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).AGENCY_DAILY_RATE * CA_StorageTime(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).INVOICE_NUMBER, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).IMPOUND_END, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).SALVAGE_VALUE, #1/1/1901#, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).REMOVE_STORAGE, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).RELEASE_DATE, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).AUCTION_DATE, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).VEHICLE_LICENSE_STATE, False, FooBarDate) * (DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).TAX_RATE / 100) + (DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).PICKUP_RATE * DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).PICKUP_DISTANCE + DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).DROP_RATE * DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).DROP_DISTANCE) * (DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).TAX_RATE / 100), DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).AGENCY_HOURLY_RATE * HoursWorked(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).IMPOUND_START, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).IMPOUND_END, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).AGENCY_FLAT), DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).AGENCY_DAILY_RATE * CA_StorageTime(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).INVOICE_NUMBER, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).IMPOUND_START, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).SALVAGE_VALUE, #1/1/1901#, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).REMOVE_STORAGE, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).RELEASE_DATE, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).AUCTION_DATE, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).VEHICLE_LICENSE_STATE, False, FooBarDate), DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).PICKUP_RATE * DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).PICKUP_DISTANCE + DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).DROP_RATE * DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).DROP_DISTANCE, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).TAX_RATE), DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).PAYMENTS_TOTAL, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).COLLECTIONS), 2, , , ))
                                        Else
                                            ' The literal #1/1/1901# goes to both CA_StorageTime
                                            ' calls. Keeping the two calls identical keeps the
                                            ' taxed storage equal to the storage passed on.
                                            COLlvwInvoiceList.Items(loopit).SubItems.Add(FormatCurrency(BalanceDue(AmountOfLien(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).TOTAL_CHARGE, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).TOTAL_TAX + DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).AGENCY_HOURLY_RATE * HoursWorked(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).IMPOUND_START, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).IMPOUND_END, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).AGENCY_FLAT) * (DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).TAX_RATE / 100) + DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).AGENCY_DAILY_RATE * CA_StorageTime(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).INVOICE_NUMBER, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).IMPOUND_START, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).SALVAGE_VALUE, #1/1/1901#, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).REMOVE_STORAGE, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).RELEASE_DATE, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).AUCTION_DATE, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).VEHICLE_LICENSE_STATE, False, FooBarDate) * (DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).TAX_RATE / 100) + (DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).PICKUP_RATE * DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).PICKUP_DISTANCE + DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).DROP_RATE * DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).DROP_DISTANCE) * (DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).TAX_RATE / 100), DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).AGENCY_HOURLY_RATE * HoursWorked(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).IMPOUND_START, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).IMPOUND_END, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).AGENCY_FLAT), DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).AGENCY_DAILY_RATE * CA_StorageTime(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).INVOICE_NUMBER, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).IMPOUND_START, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).SALVAGE_VALUE, #1/1/1901#, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).REMOVE_STORAGE, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).RELEASE_DATE, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).AUCTION_DATE, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).VEHICLE_LICENSE_STATE, False, FooBarDate), DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).PICKUP_RATE * DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).PICKUP_DISTANCE + DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).DROP_RATE * DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).DROP_DISTANCE, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).TAX_RATE), DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).PAYMENTS_TOTAL, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).COLLECTIONS), 2, , , ))
                                        End If
                                    End If
                                ' Each StorageDue call repeats the whole FL_StorageTime call, so
                                ' the day count is worked out twice per invoice. HoursWorked is
                                ' likewise called twice in every impound line. The two storage
                                ' calls take identical arguments, so the taxed storage equals the
                                ' storage passed on. No lien table is read for Florida.
                                Case Is = "FL"
                                    ' Florida, Indiana and Texas price storage through
                                    ' StorageDue(day count, AGENCY_DAILY_RATE, IMPOUND_END), with
                                    ' the day count call given IMPOUND_START. California,
                                    ' Washington and the default case multiply AGENCY_DAILY_RATE
                                    ' by the day count directly.
                                    COLlvwInvoiceList.Items(loopit).SubItems.Add(FormatCurrency(BalanceDue(AmountOfLien(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).TOTAL_CHARGE, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).TOTAL_TAX + DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).AGENCY_HOURLY_RATE * HoursWorked(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).IMPOUND_START, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).IMPOUND_END, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).AGENCY_FLAT) * (DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).TAX_RATE / 100) + StorageDue(FL_StorageTime(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).INVOICE_NUMBER, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).IMPOUND_START, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).SALVAGE_VALUE, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).REMOVE_STORAGE, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).RELEASE_DATE, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).AUCTION_DATE, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).VEHICLE_LICENSE_STATE, False, FooBarDate), DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).AGENCY_DAILY_RATE, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).IMPOUND_END) * (DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).TAX_RATE / 100) + (DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).PICKUP_RATE * DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).PICKUP_DISTANCE + DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).DROP_RATE * DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).DROP_DISTANCE) * (DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).TAX_RATE / 100), DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).AGENCY_HOURLY_RATE * HoursWorked(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).IMPOUND_START, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).IMPOUND_END, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).AGENCY_FLAT), StorageDue(FL_StorageTime(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).INVOICE_NUMBER, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).IMPOUND_START, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).SALVAGE_VALUE, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).REMOVE_STORAGE, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).RELEASE_DATE, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).AUCTION_DATE, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).VEHICLE_LICENSE_STATE, False, FooBarDate), DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).AGENCY_DAILY_RATE, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).IMPOUND_END), DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).PICKUP_RATE * DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).PICKUP_DISTANCE + DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).DROP_RATE * DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).DROP_DISTANCE, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).TAX_RATE), DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).PAYMENTS_TOTAL, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).COLLECTIONS), 2, , , ))

                                ' DS_tbl_LIEN_IN2 is cleared only when a match exists. After a
                                ' miss it still holds the lien row of the last Indiana invoice
                                ' that had one.
                                Case Is = "IN"
                                    ' The Indiana lien row goes into DS_tbl_LIEN_IN2 the same way:
                                    ' the table is cleared, then this invoice's row is imported at
                                    ' index 0.
                                    If DS_tbl_LIEN_IN1.Tables("tbl_LIEN_IN").Select("IN_INVOICE_NUMBER = '" & Replace(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).INVOICE_NUMBER.ToString, "'", "''") & "'").Length > 0 Then
                                        DS_tbl_LIEN_IN2.Clear()
                                        DS_tbl_LIEN_IN2.tbl_LIEN_IN.ImportRow(DS_tbl_LIEN_IN1.tbl_LIEN_IN.Select("IN_INVOICE_NUMBER = '" & Replace(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).INVOICE_NUMBER.ToString, "'", "''") & "'")(0))

                                        ' IN_StorageTime takes no lien field, and this line passes
                                        ' the same arguments as the line for invoices without a
                                        ' lien row. A change to one of the two lines needs the
                                        ' same change in the other.
                                        COLlvwInvoiceList.Items(loopit).SubItems.Add(FormatCurrency(BalanceDue(AmountOfLien(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).TOTAL_CHARGE, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).TOTAL_TAX + DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).AGENCY_HOURLY_RATE * HoursWorked(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).IMPOUND_START, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).IMPOUND_END, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).AGENCY_FLAT) * (DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).TAX_RATE / 100) + StorageDue(IN_StorageTime(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).INVOICE_NUMBER, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).IMPOUND_START, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).SALVAGE_VALUE, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).REMOVE_STORAGE, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).RELEASE_DATE, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).AUCTION_DATE, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).VEHICLE_LICENSE_STATE, False, FooBarDate), DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).AGENCY_DAILY_RATE, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).IMPOUND_END) * (DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).TAX_RATE / 100) + (DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).PICKUP_RATE * DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).PICKUP_DISTANCE + DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).DROP_RATE * DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).DROP_DISTANCE) * (DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).TAX_RATE / 100), DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).AGENCY_HOURLY_RATE * HoursWorked(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).IMPOUND_START, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).IMPOUND_END, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).AGENCY_FLAT), StorageDue(IN_StorageTime(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).INVOICE_NUMBER, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).IMPOUND_START, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).SALVAGE_VALUE, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).REMOVE_STORAGE, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).RELEASE_DATE, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).AUCTION_DATE, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).VEHICLE_LICENSE_STATE, False, FooBarDate), DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).AGENCY_DAILY_RATE, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).IMPOUND_END), DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).PICKUP_RATE * DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).PICKUP_DISTANCE + DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).DROP_RATE * DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).DROP_DISTANCE, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).TAX_RATE), DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).PAYMENTS_TOTAL, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).COLLECTIONS), 2, , , ))
                                    Else
                                        COLlvwInvoiceList.Items(loopit).SubItems.Add(FormatCurrency(BalanceDue(AmountOfLien(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).TOTAL_CHARGE, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).TOTAL_TAX + DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).AGENCY_HOURLY_RATE * HoursWorked(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).IMPOUND_START, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).IMPOUND_END, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).AGENCY_FLAT) * (DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).TAX_RATE / 100) + StorageDue(IN_StorageTime(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).INVOICE_NUMBER, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).IMPOUND_START, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).SALVAGE_VALUE, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).REMOVE_STORAGE, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).RELEASE_DATE, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).AUCTION_DATE, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).VEHICLE_LICENSE_STATE, False, FooBarDate), DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).AGENCY_DAILY_RATE, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).IMPOUND_END) * (DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).TAX_RATE / 100) + (DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).PICKUP_RATE * DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).PICKUP_DISTANCE + DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).DROP_RATE * DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).DROP_DISTANCE) * (DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).TAX_RATE / 100), DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).AGENCY_HOURLY_RATE * HoursWorked(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).IMPOUND_START, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).IMPOUND_END, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).AGENCY_FLAT), StorageDue(IN_StorageTime(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).INVOICE_NUMBER, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).IMPOUND_START, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).SALVAGE_VALUE, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).REMOVE_STORAGE, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).RELEASE_DATE, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).AUCTION_DATE, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).VEHICLE_LICENSE_STATE, False, FooBarDate), DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).AGENCY_DAILY_RATE, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).IMPOUND_END), DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).PICKUP_RATE * DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).PICKUP_DISTANCE + DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).DROP_RATE * DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).DROP_DISTANCE, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).TAX_RATE), DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).PAYMENTS_TOTAL, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).COLLECTIONS), 2, , , ))
                                    End If

                                ' Texas feeds TX_StorageTime through StorageDue exactly as Florida
                                ' feeds FL_StorageTime, with the same argument order. No lien
                                ' table is read for Texas.
                                Case Is = "TX"
                                    COLlvwInvoiceList.Items(loopit).SubItems.Add(FormatCurrency(BalanceDue(AmountOfLien(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).TOTAL_CHARGE, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).TOTAL_TAX + DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).AGENCY_HOURLY_RATE * HoursWorked(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).IMPOUND_START, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).IMPOUND_END, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).AGENCY_FLAT) * (DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).TAX_RATE / 100) + StorageDue(TX_StorageTime(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).INVOICE_NUMBER, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).IMPOUND_START, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).SALVAGE_VALUE, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).REMOVE_STORAGE, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).RELEASE_DATE, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).AUCTION_DATE, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).VEHICLE_LICENSE_STATE, False, FooBarDate), DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).AGENCY_DAILY_RATE, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).IMPOUND_END) * (DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).TAX_RATE / 100) + (DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).PICKUP_RATE * DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).PICKUP_DISTANCE + DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).DROP_RATE * DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).DROP_DISTANCE) * (DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).TAX_RATE / 100), DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).AGENCY_HOURLY_RATE * HoursWorked(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).IMPOUND_START, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).IMPOUND_END, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).AGENCY_FLAT), StorageDue(TX_StorageTime(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).INVOICE_NUMBER, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).IMPOUND_START, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).SALVAGE_VALUE, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).REMOVE_STORAGE, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).RELEASE_DATE, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).AUCTION_DATE, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).VEHICLE_LICENSE_STATE, False, FooBarDate), DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).AGENCY_DAILY_RATE, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).IMPOUND_END), DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).PICKUP_RATE * DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).PICKUP_DISTANCE + DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).DROP_RATE * DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).DROP_DISTANCE, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).TAX_RATE), DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).PAYMENTS_TOTAL, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).COLLECTIONS), 2, , , ))

                                ' Washington multiplies the daily rate by the day count directly,
                                ' as California does. A count of 3 at 20 a day adds 60 to storage
                                ' and, at TAX_RATE 10, 6 to the tax.
                                Case Is = "WA"
                                    ' Washington's day count is given IMPOUND_END, not
                                    ' IMPOUND_START. It also takes AVR_RETURNED and
                                    ' NO_STORAGE_LIMIT where other states pass the salvage value
                                    ' and licence state.
                                    COLlvwInvoiceList.Items(loopit).SubItems.Add(FormatCurrency(BalanceDue(AmountOfLien(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).TOTAL_CHARGE, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).TOTAL_TAX + DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).AGENCY_HOURLY_RATE * HoursWorked(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).IMPOUND_START, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).IMPOUND_END, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).AGENCY_FLAT) * (DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).TAX_RATE / 100) + DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).AGENCY_DAILY_RATE * WA_StorageTime(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).INVOICE_NUMBER, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).IMPOUND_END, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).AVR_RETURNED, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).REMOVE_STORAGE, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).RELEASE_DATE, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).AUCTION_DATE, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).NO_STORAGE_LIMIT, False, FooBarDate) * (DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).TAX_RATE / 100) + (DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).PICKUP_RATE * DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).PICKUP_DISTANCE + DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).DROP_RATE * DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).DROP_DISTANCE) * (DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).TAX_RATE / 100), DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).AGENCY_HOURLY_RATE * HoursWorked(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).IMPOUND_START, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).IMPOUND_END, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).AGENCY_FLAT), DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).AGENCY_DAILY_RATE * WA_StorageTime(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).INVOICE_NUMBER, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).IMPOUND_END, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).AVR_RETURNED, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).REMOVE_STORAGE, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).RELEASE_DATE, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).AUCTION_DATE, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).NO_STORAGE_LIMIT, False, FooBarDate), DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).PICKUP_RATE * DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).PICKUP_DISTANCE + DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).DROP_RATE * DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).DROP_DISTANCE, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).TAX_RATE), DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).PAYMENTS_TOTAL, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).COLLECTIONS), 2, , , ))

                                ' Default_StorageTime takes seven arguments, where the state
                                ' functions above take nine. A StateName such as OR is priced
                                ' here.
                                Case Else
                                    ' Any StateName other than the five named lands here.
                                    ' Default_StorageTime is given IMPOUND_END and receives
                                    ' neither the salvage value nor the licence state.
                                    COLlvwInvoiceList.Items(loopit).SubItems.Add(FormatCurrency(BalanceDue(AmountOfLien(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).TOTAL_CHARGE, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).TOTAL_TAX + DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).AGENCY_HOURLY_RATE * HoursWorked(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).IMPOUND_START, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).IMPOUND_END, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).AGENCY_FLAT) * (DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).TAX_RATE / 100) + DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).AGENCY_DAILY_RATE * Default_StorageTime(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).INVOICE_NUMBER, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).IMPOUND_END, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).REMOVE_STORAGE, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).RELEASE_DATE, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).AUCTION_DATE, False, FooBarDate) * (DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).TAX_RATE / 100) + (DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).PICKUP_RATE * DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).PICKUP_DISTANCE + DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).DROP_RATE * DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).DROP_DISTANCE) * (DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).TAX_RATE / 100), DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).AGENCY_HOURLY_RATE * HoursWorked(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).IMPOUND_START, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).IMPOUND_END, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).AGENCY_FLAT), DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).AGENCY_DAILY_RATE * Default_StorageTime(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).INVOICE_NUMBER, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).IMPOUND_END, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).REMOVE_STORAGE, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).RELEASE_DATE, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).AUCTION_DATE, False, FooBarDate), DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).PICKUP_RATE * DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).PICKUP_DISTANCE + DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).DROP_RATE * DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).DROP_DISTANCE, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).TAX_RATE), DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).PAYMENTS_TOTAL, DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(0).COLLECTIONS), 2, , , ))
                            End Select
                        Else
                            ' When no print-data row exists for the impound invoice, the balance
                            ' column shows UNKNOWN. The type column is still added, so the row
                            ' keeps its full column count.
                            COLlvwInvoiceList.Items(loopit).SubItems.Add("UNKNOWN")
                        End If

                        ' IMPOUND is added after the whole Select. A throw during pricing
                        ' therefore leaves the row without both the balance and the type columns.
                        ' When pricing succeeds, or UNKNOWN is shown, the row ends with five
                        ' columns counting the invoice.
                        COLlvwInvoiceList.Items(loopit).SubItems.Add("IMPOUND")

                    Else

                        ' Standard tows search DS_TRN_Print_Data3 by RC_DATA_STD_INVOICE, with the
                        ' same apostrophe doubling, and no state or county rule applies to them.
                        ' As with impounds, the filter text appears twice and only the first match
                        ' is used.
                        If DS_TRN_Print_Data3.Tables("qry_TRANSPORT_PRINT_DATA").Select("INVOICE_NUMBER = '" & Replace(DS_tbl_RC_DATA1.tbl_RC_DATA(loopit).RC_DATA_STD_INVOICE.ToString, "'", "''") & "'").Length > 0 Then

                            ' The imported row becomes qry_TRANSPORT_PRINT_DATA(0). Continuing the
                            ' example below with TOTAL_TAX 0, the tax argument is 11.20.
                            ' AmountOfLien then receives 95, 0 and 17 in the hourly, storage and
                            ' mileage positions.
                            DS_TRN_Print_Data2.qry_TRANSPORT_PRINT_DATA.ImportRow(DS_TRN_Print_Data3.Tables("qry_TRANSPORT_PRINT_DATA").Select("INVOICE_NUMBER = '" & Replace(DS_tbl_RC_DATA1.tbl_RC_DATA(loopit).RC_DATA_STD_INVOICE.ToString, "'", "''") & "'")(0))
                            ' Standard tows pass 0 in the storage position. The tax here is
                            ' TOTAL_TAX plus TRANSPORT_TAX_RATE percent of the base rate and of
                            ' the mileage, while the rate passed last is COMPANY_TAX_RATE. Mileage
                            ' also includes EXTRA_MILES × EXTRA_MILES_RATE. For example, a base of
                            ' 95 with 5 extra miles at 3, a pickup of 2 at 1 and no drop gives
                            ' mileage 17. At a rate of 10, the added tax is 9.50 + 1.70.
                            COLlvwInvoiceList.Items(loopit).SubItems.Add(FormatCurrency(BalanceDue(AmountOfLien(DS_TRN_Print_Data2.qry_TRANSPORT_PRINT_DATA(0).TOTAL_CHARGE, DS_TRN_Print_Data2.qry_TRANSPORT_PRINT_DATA(0).TOTAL_TAX + DS_TRN_Print_Data2.qry_TRANSPORT_PRINT_DATA(0).TRANSPORT_BASE_RATE * (DS_TRN_Print_Data2.qry_TRANSPORT_PRINT_DATA(0).TRANSPORT_TAX_RATE / 100) + (DS_TRN_Print_Data2.qry_TRANSPORT_PRINT_DATA(0).EXTRA_MILES * DS_TRN_Print_Data2.qry_TRANSPORT_PRINT_DATA(0).EXTRA_MILES_RATE + DS_TRN_Print_Data2.qry_TRANSPORT_PRINT_DATA(0).PICKUP_DISTANCE * DS_TRN_Print_Data2.qry_TRANSPORT_PRINT_DATA(0).PICKUP_RATE + DS_TRN_Print_Data2.qry_TRANSPORT_PRINT_DATA(0).DROP_DISTANCE * DS_TRN_Print_Data2.qry_TRANSPORT_PRINT_DATA(0).DROP_RATE) * (DS_TRN_Print_Data2.qry_TRANSPORT_PRINT_DATA(0).TRANSPORT_TAX_RATE / 100), DS_TRN_Print_Data2.qry_TRANSPORT_PRINT_DATA(0).TRANSPORT_BASE_RATE, 0, DS_TRN_Print_Data2.qry_TRANSPORT_PRINT_DATA(0).EXTRA_MILES * DS_TRN_Print_Data2.qry_TRANSPORT_PRINT_DATA(0).EXTRA_MILES_RATE + DS_TRN_Print_Data2.qry_TRANSPORT_PRINT_DATA(0).PICKUP_DISTANCE * DS_TRN_Print_Data2.qry_TRANSPORT_PRINT_DATA(0).PICKUP_RATE + DS_TRN_Print_Data2.qry_TRANSPORT_PRINT_DATA(0).DROP_DISTANCE * DS_TRN_Print_Data2.qry_TRANSPORT_PRINT_DATA(0).DROP_RATE, DS_TRN_Print_Data2.qry_TRANSPORT_PRINT_DATA(0).COMPANY_TAX_RATE), DS_TRN_Print_Data2.qry_TRANSPORT_PRINT_DATA(0).PAYMENTS_TOTAL, DS_TRN_Print_Data2.qry_TRANSPORT_PRINT_DATA(0).COLLECTIONS), 2, , , ))
                        Else
                            ' UNKNOWN here means no transport print row matched. A row that throws
                            ' during pricing shows no balance column at all, so the two cases look
                            ' different in the list.
                            COLlvwInvoiceList.Items(loopit).SubItems.Add("UNKNOWN")

                        End If

                        ' This is added whether or not transport print data was found, for the
                        ' same column-count reason.
                        COLlvwInvoiceList.Items(loopit).SubItems.Add("STD TOW")

                    End If

                Catch ex As Exception
                    ' A failing row is logged with its message and stack trace, then shown in a
                    ' modal box. ProcessingPause and SplashPause stay True only while the box is
                    ' open. The loop then continues with the next row. The failed row keeps
                    ' whatever columns it had gained before the throw.
                    AppendSB(Me.Name.ToString & ": FillCollectionsView (1)")
                    ' The entries go in order: form and method name, then the message, then the
                    ' stack trace. LogGSB is called after all three.
                    AppendSB("Message: " & ex.Message)
                    AppendSB("Stack: " & ex.StackTrace)
                    ' LogGSB is called before the message box opens, so the error entries are
                    ' passed to it before the code waits on the user.
                    LogGSB()
                    ' The two pause flags are set in this order and cleared in reverse order
                    ' around the box.
                    ProcessingPause = True
                    SplashPause = True
                    ' MsgBox blocks until it is dismissed, and it appears once per failing row, so
                    ' ten failing rows mean ten boxes in turn. Each box shows the message and
                    ' stack trace, titled with the form's caption followed by " Error".
                    MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, , Me.Text.ToString & " Error")
                    SplashPause = False
                    ProcessingPause = False
                End Try
            Finally

            End Try
            ' The counter and the progress step sit outside the Try. A row whose processing throws
            ' is therefore passed over, not retried forever.
            loopit = loopit + 1
            ' Every visited row adds one step, whether it was filled or failed, so the steps added
            ' equal the row count.
            SplashProgress = SplashProgress + 1
        Loop

        ' This line is reached once the loop has passed every row, including rows that failed.
        ' LogGSB is then called after the completion entry.
        AppendSB("Fill Collections View Complete")
        LogGSB()

        ' The decrement mirrors the increment on entry. An outermost exit goes from 1 to 0 and
        ' runs the block below; an inner exit goes from 2 to 1 and skips it.
        XProcessCount = XProcessCount - 1
        If XProcessCount <= 0 Then
            XProcessCount = 0
            ' WorkingBit goes back to False only here, on the outermost exit.
            WorkingBit = False
            ' Only the outermost exit sets XProcess to Nothing and calls GC.Collect. On other
            ' exits the local simply goes out of scope when the method returns.
            XProcess = Nothing
            GC.Collect()
        End If

    End Sub

End Class
