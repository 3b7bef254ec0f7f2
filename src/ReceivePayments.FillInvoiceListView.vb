Imports CrystalDecisions.CrystalReports.Engine
Imports System
Imports System.Data
Imports System.IO.FileStream
Imports System.Security.Cryptography
Imports System.Math
Imports Telerik
Imports Telerik.Windows.Documents.Fixed
Imports Telerik.Windows.Documents.Fixed.Model
Imports Telerik.Windows.Documents.Fixed.Model.Editing.Flow
Imports Telerik.Windows.Documents.Fixed.Model.Fonts
Imports Telerik.Windows.Documents.Fixed.Model.ColorSpaces
Imports Telerik.Windows.Documents.Fixed.Model.Graphics
Imports Telerik.WinControls

Partial Public Class ReceivePayments

    ''' <summary>
    ''' Fills the invoice list for Type "IMP" (impounds) or "STD" (transports) with balance due and
    ''' tax figures per invoice. Any other Type only shows a message. Each row adds its subitems in
    ''' column order: tow date, balance, payer name, tax rate, tax charged, tax paid.
    ''' </summary>
    Private Sub FillInvoiceListView(ByVal Type As String)
        ' Type alone picks the ListView, the typed dataset and the pricing path. Each Case
        ' declares its own locals, so no figure worked out in the impound fill can reach the
        ' transport fill, and the reverse.
        Select Case Type
            ' The impound fill runs in a fixed order. It rebuilds the columns, resets the binding
            ' position and loads the lien table the state needs. It then adds one item per data
            ' row, and finally logs and closes the connection in Finally.
            Case "IMP"
                ' Items are cleared before the loop so that each Items.Add lands at index x. If an
                ' item were left from an earlier call, Items.Item(x) would return that old item,
                ' and this row's subitems would be attached to it.
                IMPlvwInvoiceList.Items.Clear()
                ' Both the columns and the items are removed, so afterwards the list has exactly
                ' the seven headers added below, whatever it held before.
                IMPlvwInvoiceList.Columns.Clear()
                ' Columns are cleared and rebuilt on every call, so repeated calls never stack
                ' duplicate columns.
                IMPlvwInvoiceList.Columns.Add("INVOICE NUMBER", 120, HorizontalAlignment.Center)
                ' Subitem 1 holds the short date text built from IMPOUND_END.
                IMPlvwInvoiceList.Columns.Add("DATE OF TOW", 120, HorizontalAlignment.Center)
                ' Subitem 2 holds FormatCurrency text. Code that reads it back gets a
                ' culture-formatted string with a currency sign, not a number, and the unrounded
                ' balance is not stored on the item.
                IMPlvwInvoiceList.Columns.Add("BALANCE DUE", 100, HorizontalAlignment.Center)
                ' Subitem 3 holds AGENT_NAME or AGENCY_NAME, chosen by PRIVATE_TOW after the row's
                ' pricing branch has run. At 260 pixels it is the widest visible column.
                IMPlvwInvoiceList.Columns.Add("AGENCY / PROPERTY NAME", 260, HorizontalAlignment.Center)
                ' The last three columns have zero width, so they are hidden, but their subitems
                ' still carry the tax rate, tax charged and tax paid for each row. Every branch
                ' below must add exactly one balance subitem before the name so that these stay at
                ' indexes 4 to 6.
                IMPlvwInvoiceList.Columns.Add("TAX RATE", 0, HorizontalAlignment.Center)
                ' Subitem 5 holds TaxesTotal, the same figure passed to AmountOfLien for that row,
                ' so the hidden tax and the tax inside the balance cannot differ.
                IMPlvwInvoiceList.Columns.Add("TAX CHARGED", 0, HorizontalAlignment.Center)
                ' Subitem 6 holds PAYMENT_TAX_PAID as read from the row. No pricing call in this
                ' method takes it.
                IMPlvwInvoiceList.Columns.Add("TAX PAID", 0, HorizontalAlignment.Center)
                ' The loop reads the typed table by index up to the binding count. The binding
                ' list and the table must therefore hold the same rows in the same order. The
                ' count is read once, so rows added during the fill are not shown.
                Me.BindingContext(DS_qry_IMPOUND_PRINT_DATA2, "qry_IMPOUND_PRINT_DATA").Position = 0
                ' If Count is zero, the While test fails at once and the list keeps its headers
                ' with no rows. Finally still logs and closes the connection. The loop never reads
                ' Position, because it indexes the typed table directly.
                Dim TotalRecords As Integer = Me.BindingContext(DS_qry_IMPOUND_PRINT_DATA2, "qry_IMPOUND_PRINT_DATA").Count
                ' These variables are declared once and reused for every row. Every state branch
                ' assigns all of them before the row's subitems are added, so no row shows another
                ' row's figures. A new branch must do the same.
                Dim TaxMultiplier As Single
                ' TotalTaxesPaid goes only to the hidden TAX PAID column. Nothing in the balance
                ' arithmetic reads it.
                Dim TotalTaxesPaid As Double
                ' TaxesTotal feeds both AmountOfLien and the hidden TAX CHARGED column, so the tax
                ' shown there is the number that went into the balance.
                Dim TaxesTotal As Double
                ' CurrentBalanceDue keeps the full-precision BalanceDue result for the row. Only
                ' its rounded currency text goes into the list.
                Dim CurrentBalanceDue As Double
                ' TotalBalanceDue is local, so each call starts from zero. If an exception ends
                ' the loop early, the sum covers only the rows that finished.
                Dim TotalBalanceDue As Double
                ' FlatHourlyRate is AGENCY_HOURLY_RATE times the HoursWorked result for
                ' IMPOUND_START, IMPOUND_END and AGENCY_FLAT, before any tax.
                Dim FlatHourlyRate As Double
                ' DailyTotalRate is the untaxed storage charge. For CA, WA and the default branch
                ' it is AGENCY_DAILY_RATE times a storage time. For FL, IN and TX it is whatever
                ' StorageDue returns.
                Dim DailyTotalRate As Double
                ' VehicleMileageRate is the untaxed pickup-plus-drop mileage charge. Every state
                ' branch builds it with the same formula.
                Dim VehicleMileageRate As Double
                ' x starts at the first data row, which matches the Position of zero set above.
                Dim x As Integer = 0
                ' The sum is set to zero before the Try, so its starting value does not depend on
                ' anything the Try does.
                TotalBalanceDue = 0
                ' The Try covers the lien table load as well as the loop. A failure during the
                ' load is logged and shown like a failure on a row, and in that case no rows are
                ' added.
                Try
                    ' Only CA and IN need their lien tables loaded, once before the loop, because
                    ' their row branches look up lien rows by invoice number. FL, TX and WA are
                    ' listed so they skip the load. Any other state is priced by the default
                    ' branch.
                    Select Case StateName
                        ' This Select has no Case Else, so deleting this empty Case would change
                        ' nothing for FL, TX or WA. A state that needs a lien table in the per-row
                        ' Select must also be given its load here.
                        Case "FL", "TX", "WA"
                        ' CA rows select from DS_tbl_LIEN_CA1 on CA_INVOICE_NUMBER, so this load
                        ' has to finish before the first row. An invoice with no row in that table
                        ' takes the no-lien branch with the fixed date.
                        Case "CA"
                            ' The load is called once per fill, not once per row. The per-row code
                            ' only reads the loaded table and never reloads it.
                            Load_tbl_LIEN_CA()
                        ' IN rows select from DS_tbl_LIEN_IN1 on IN_INVOICE_NUMBER, so the same
                        ' rule applies: the table must be loaded before the loop.
                        Case "IN"
                            ' Both per-row IN branches work out identical figures whether or not a
                            ' lien row is found. This load therefore changes only which row
                            ' DS_tbl_LIEN_IN2 holds after the fill, not the balances shown.
                            Load_tbl_LIEN_IN("")
                    End Select
                    ' x is both the data row index and the ListView item index. This holds only
                    ' because the list was cleared first and exactly one item is added per row.
                    While x < TotalRecords
                        ' The invoice number becomes the item's own text, which is subitem 0. The
                        ' six SubItems.Add calls that follow for this row fill indexes 1 to 6 in
                        ' order.
                        IMPlvwInvoiceList.Items.Add(DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).INVOICE_NUMBER.ToString)
                        ' IMPOUND_END is shown as the tow date. CDate fails on an empty or
                        ' unparsable value. That jumps to the Catch, and rows already added stay
                        ' in the list while the remaining rows are skipped.
                        IMPlvwInvoiceList.Items.Item(x).SubItems.Add(FormatDateTime(CDate(DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).IMPOUND_END.ToString), DateFormat.ShortDate))
                        ' This Select runs again for every row on the same StateName used for the
                        ' load above. As long as StateName does not change during the fill, a
                        ' state that loaded a lien table always takes its matching branch here.
                        Select Case StateName
                            ' CA has two paths, lien row found or not, and each path splits on
                            ' CountyName. The four combinations differ only in the
                            ' CA_INF1126_PRINT argument and in the date that storage time counts
                            ' from.
                            Case "CA"
                                'CA Liens
                                If DS_tbl_LIEN_CA1.Tables("tbl_LIEN_CA").Select("CA_INVOICE_NUMBER = '" & DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).INVOICE_NUMBER.ToString.Replace("'", "''") & "'").Length > 0 Then
                                    ' DS_tbl_LIEN_CA2 is cleared and then given this invoice's
                                    ' lien row, so Item(0) below is always this invoice's row and
                                    ' never one left from an earlier row. If several lien rows
                                    ' share the invoice number, only the first match is used.
                                    DS_tbl_LIEN_CA2.Clear()
                                    ' Select runs the same filter a second time and takes element
                                    ' 0, which exists because the Length test above was positive.
                                    ' Replace doubles each apostrophe so the filter literal stays
                                    ' well formed: invoice O'12 becomes 'O''12'. ImportRow adds a
                                    ' copy, so DS_tbl_LIEN_CA1 keeps its rows.
                                    DS_tbl_LIEN_CA2.tbl_LIEN_CA.ImportRow(DS_tbl_LIEN_CA1.tbl_LIEN_CA.Select("CA_INVOICE_NUMBER = '" & DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).INVOICE_NUMBER.ToString.Replace("'", "''") & "'")(0))
                                    ' TaxMultiplier holds the percent as stored, for example 8.25.
                                    ' It is not divided by 100 here, unlike the rate inside the
                                    ' tax formulas.
                                    TaxMultiplier = DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).TAX_RATE
                                    ' TaxMultiplier, set just above, is a Single, so TAX_RATE is
                                    ' narrowed to single precision. That Single is what
                                    ' AmountOfLien receives and what the hidden TAX RATE column
                                    ' shows.
                                    TotalTaxesPaid = Convert.ToDouble(DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).PAYMENT_TAX_PAID)
                                    ' Santa Cruz passes IMPOUND_END as the second argument to
                                    ' CA_StorageTime, and every other county passes IMPOUND_START.
                                    ' Whichever date is used here has to match the one used for
                                    ' DailyTotalRate below, or the storage tax and the storage
                                    ' charge will count different periods.
                                    If CountyName = "SANTA CRUZ" Then
                                        ' The tax is the stored TOTAL_TAX plus tax on the hourly,
                                        ' storage and mileage charges worked out now. TAX_RATE is
                                        ' a percent, not a fraction. Example: TOTAL_TAX 10, hourly
                                        ' 100 with HoursWorked giving 2 (200), daily 30 with 3
                                        ' storage units (90), and mileage 2 x 10 + 3 x 5 (35), all
                                        ' at 8 percent. That gives 10 + 16 + 7.2 + 2.8 = 36.
                                        TaxesTotal = DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).TOTAL_TAX +
                                            (Convert.ToDouble(DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).AGENCY_HOURLY_RATE) *
                                            HoursWorked(DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).IMPOUND_START,
                                                        DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).IMPOUND_END,
                                                       DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).AGENCY_FLAT) *
                                            (DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).TAX_RATE / 100)) +
                                        (Convert.ToDouble(DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).AGENCY_DAILY_RATE) *
                                        CA_StorageTime(DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).INVOICE_NUMBER,
                                                        DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).IMPOUND_END,
                                                        Convert.ToDouble(DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).SALVAGE_VALUE),
                                                        DS_tbl_LIEN_CA2.tbl_LIEN_CA.Item(0).CA_INF1126_PRINT,
                                                        DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).REMOVE_STORAGE, DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).RELEASE_DATE,
                                                        DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).AUCTION_DATE, DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).VEHICLE_LICENSE_STATE, False, FooBarDate) *
                                         (DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).TAX_RATE / 100)) +
                                        (((Convert.ToSingle(DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).PICKUP_RATE) *
                                        DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).PICKUP_DISTANCE) +
                                        (Convert.ToSingle(DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).DROP_RATE) *
                                         DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).DROP_DISTANCE)) *
                                        (DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).TAX_RATE / 100))
                                    Else
                                        ' This has the same three taxed terms as the Santa Cruz
                                        ' expression, but CA_StorageTime gets IMPOUND_START. The /
                                        ' operator always divides in floating point, so a TAX_RATE
                                        ' of 8.25 becomes 0.0825 and is not truncated. Example for
                                        ' the storage term alone: a daily rate of 25 times a
                                        ' storage time of 4 is 100, which adds 8.25 of tax.
                                        TaxesTotal = DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).TOTAL_TAX + (Convert.ToDouble(DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).AGENCY_HOURLY_RATE) * HoursWorked(DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).IMPOUND_START, DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).IMPOUND_END, DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).AGENCY_FLAT) * (DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).TAX_RATE / 100)) + (Convert.ToDouble(DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).AGENCY_DAILY_RATE) * CA_StorageTime(DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).INVOICE_NUMBER, DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).IMPOUND_START, Convert.ToDouble(DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).SALVAGE_VALUE), DS_tbl_LIEN_CA2.tbl_LIEN_CA.Item(0).CA_INF1126_PRINT, DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).REMOVE_STORAGE, DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).RELEASE_DATE, DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).AUCTION_DATE, DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).VEHICLE_LICENSE_STATE, False, FooBarDate) * (DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).TAX_RATE / 100)) + (((Convert.ToSingle(DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).PICKUP_RATE) * DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).PICKUP_DISTANCE) + (Convert.ToSingle(DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).DROP_RATE) * DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).DROP_DISTANCE)) * (DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).TAX_RATE / 100))
                                    End If
                                    ' FlatHourlyRate, DailyTotalRate and VehicleMileageRate are
                                    ' the untaxed amounts. They must be built from the same
                                    ' arguments as the matching terms inside TaxesTotal, so that
                                    ' the charge and its tax describe the same hours, days and
                                    ' miles.
                                    FlatHourlyRate = Convert.ToDouble(DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).AGENCY_HOURLY_RATE) * HoursWorked(DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).IMPOUND_START, DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).IMPOUND_END, DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).AGENCY_FLAT)
                                    ' The county test is repeated here instead of being made once.
                                    ' Any change to the county name or the date in one test has to
                                    ' be made in the other, or the charge and its tax will
                                    ' disagree.
                                    If CountyName = "SANTA CRUZ" Then
                                        ' Untaxed storage for Santa Cruz is AGENCY_DAILY_RATE
                                        ' times CA_StorageTime counted from IMPOUND_END. It is the
                                        ' same call used in that county's TaxesTotal.
                                        DailyTotalRate = Convert.ToDouble(DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).AGENCY_DAILY_RATE) * CA_StorageTime(DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).INVOICE_NUMBER, DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).IMPOUND_END, Convert.ToDouble(DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).SALVAGE_VALUE), DS_tbl_LIEN_CA2.tbl_LIEN_CA.Item(0).CA_INF1126_PRINT, DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).REMOVE_STORAGE, DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).RELEASE_DATE, DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).AUCTION_DATE, DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).VEHICLE_LICENSE_STATE, False, FooBarDate)
                                    Else
                                        ' Untaxed storage for every other county counts from
                                        ' IMPOUND_START, matching the non-Santa Cruz TaxesTotal.
                                        ' Example: a daily rate of 30 and a storage time of 3 give
                                        ' 90.
                                        DailyTotalRate = Convert.ToDouble(DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).AGENCY_DAILY_RATE) * CA_StorageTime(DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).INVOICE_NUMBER, DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).IMPOUND_START, Convert.ToDouble(DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).SALVAGE_VALUE), DS_tbl_LIEN_CA2.tbl_LIEN_CA.Item(0).CA_INF1126_PRINT, DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).REMOVE_STORAGE, DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).RELEASE_DATE, DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).AUCTION_DATE, DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).VEHICLE_LICENSE_STATE, False, FooBarDate)
                                    End If
                                    ' PICKUP_RATE and DROP_RATE go through Convert.ToSingle before
                                    ' they are multiplied by their distances. Example: 2.5 times 8
                                    ' miles plus 1.5 times 4 miles gives 20 + 6 = 26.
                                    VehicleMileageRate = (Convert.ToSingle(DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).PICKUP_RATE) * DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).PICKUP_DISTANCE) + (Convert.ToSingle(DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).DROP_RATE) * DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).DROP_DISTANCE)
                                    ' All states end the same way: AmountOfLien combines the
                                    ' stored TOTAL_CHARGE with the taxes and the three charges
                                    ' computed for this row. BalanceDue then takes that result
                                    ' with PAYMENTS_TOTAL and COLLECTIONS.
                                    CurrentBalanceDue = BalanceDue(AmountOfLien(DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).TOTAL_CHARGE, TaxesTotal, FlatHourlyRate, DailyTotalRate, VehicleMileageRate, TaxMultiplier), Convert.ToSingle(DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).PAYMENTS_TOTAL), (Convert.ToSingle(DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).COLLECTIONS)))
                                    ' FormatCurrency rounds to two decimals for display only,
                                    ' using the current culture's currency format.
                                    ' CurrentBalanceDue itself keeps the unrounded value.
                                    IMPlvwInvoiceList.Items.Item(x).SubItems.Add(FormatCurrency(CurrentBalanceDue, 2))
                                Else
                                    ' There is no CA lien row for this invoice. The fixed date
                                    ' #1/1/1901# takes the place of the lien row's
                                    ' CA_INF1126_PRINT value. DS_tbl_LIEN_CA2 is not touched here,
                                    ' so it still holds the last matched invoice's row.
                                    TaxMultiplier = DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).TAX_RATE
                                    ' From here the no-lien branch repeats the matched branch step
                                    ' for step. Only the fourth CA_StorageTime argument differs.
                                    TotalTaxesPaid = Convert.ToDouble(DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).PAYMENT_TAX_PAID)
                                    ' The county split is the same as in the matched branch:
                                    ' IMPOUND_END for Santa Cruz and IMPOUND_START otherwise.
                                    If CountyName = "SANTA CRUZ" Then
                                        ' This is the Santa Cruz tax when there is no lien row.
                                        ' #1/1/1901# goes in the CA_INF1126_PRINT position, and
                                        ' every other argument is as in the matched Santa Cruz
                                        ' expression.
                                        TaxesTotal = DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).TOTAL_TAX +
                                            (Convert.ToDouble(DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).AGENCY_HOURLY_RATE) *
                                            HoursWorked(DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).IMPOUND_START,
                                                        DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).IMPOUND_END,
                                                       DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).AGENCY_FLAT) *
                                            (DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).TAX_RATE / 100)) +
                                        (Convert.ToDouble(DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).AGENCY_DAILY_RATE) *
                                        CA_StorageTime(DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).INVOICE_NUMBER,
                                                        DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).IMPOUND_END,
                                                        Convert.ToDouble(DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).SALVAGE_VALUE),
                                                        #1/1/1901#,
                                                        DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).REMOVE_STORAGE, DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).RELEASE_DATE,
                                                        DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).AUCTION_DATE, DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).VEHICLE_LICENSE_STATE, False, FooBarDate) *
                                         (DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).TAX_RATE / 100)) +
                                        (((Convert.ToSingle(DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).PICKUP_RATE) *
                                        DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).PICKUP_DISTANCE) +
                                        (Convert.ToSingle(DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).DROP_RATE) *
                                         DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).DROP_DISTANCE)) *
                                        (DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).TAX_RATE / 100))
                                    Else
                                        ' This is the tax for other counties when there is no lien
                                        ' row. Storage counts from IMPOUND_START, and #1/1/1901#
                                        ' is passed in the CA_INF1126_PRINT position.
                                        TaxesTotal = DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).TOTAL_TAX + (Convert.ToDouble(DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).AGENCY_HOURLY_RATE) * HoursWorked(DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).IMPOUND_START, DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).IMPOUND_END, DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).AGENCY_FLAT) * (DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).TAX_RATE / 100)) + (Convert.ToDouble(DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).AGENCY_DAILY_RATE) * CA_StorageTime(DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).INVOICE_NUMBER, DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).IMPOUND_START, Convert.ToDouble(DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).SALVAGE_VALUE), #1/1/1901#, DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).REMOVE_STORAGE, DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).RELEASE_DATE, DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).AUCTION_DATE, DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).VEHICLE_LICENSE_STATE, False, FooBarDate) * (DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).TAX_RATE / 100)) + (((Convert.ToSingle(DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).PICKUP_RATE) * DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).PICKUP_DISTANCE) + (Convert.ToSingle(DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).DROP_RATE) * DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).DROP_DISTANCE)) * (DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).TAX_RATE / 100))
                                    End If
                                    ' The hourly charge depends on neither the lien row nor the
                                    ' county, so it is the same HoursWorked call as in the matched
                                    ' branch.
                                    FlatHourlyRate = Convert.ToDouble(DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).AGENCY_HOURLY_RATE) * HoursWorked(DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).IMPOUND_START, DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).IMPOUND_END, DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).AGENCY_FLAT)
                                    ' The storage start date is chosen again here, and it has to
                                    ' match the choice made for TaxesTotal just above.
                                    If CountyName = "SANTA CRUZ" Then
                                        ' Untaxed Santa Cruz storage, with the fixed date in place
                                        ' of the lien row's value, counted from IMPOUND_END.
                                        DailyTotalRate = Convert.ToDouble(DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).AGENCY_DAILY_RATE) * CA_StorageTime(DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).INVOICE_NUMBER, DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).IMPOUND_END, Convert.ToDouble(DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).SALVAGE_VALUE), #1/1/1901#, DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).REMOVE_STORAGE, DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).RELEASE_DATE, DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).AUCTION_DATE, DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).VEHICLE_LICENSE_STATE, False, FooBarDate)
                                    Else
                                        ' Untaxed storage for other counties, with the fixed date,
                                        ' counted from IMPOUND_START.
                                        DailyTotalRate = Convert.ToDouble(DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).AGENCY_DAILY_RATE) * CA_StorageTime(DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).INVOICE_NUMBER, DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).IMPOUND_START, Convert.ToDouble(DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).SALVAGE_VALUE), #1/1/1901#, DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).REMOVE_STORAGE, DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).RELEASE_DATE, DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).AUCTION_DATE, DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).VEHICLE_LICENSE_STATE, False, FooBarDate)
                                    End If
                                    ' The mileage formula is the same one used in every other
                                    ' branch.
                                    VehicleMileageRate = (Convert.ToSingle(DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).PICKUP_RATE) * DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).PICKUP_DISTANCE) + (Convert.ToSingle(DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).DROP_RATE) * DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).DROP_DISTANCE)
                                    ' BalanceDue receives the AmountOfLien result, then
                                    ' PAYMENTS_TOTAL and COLLECTIONS, each narrowed to Single by
                                    ' Convert.ToSingle.
                                    CurrentBalanceDue = BalanceDue(AmountOfLien(DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).TOTAL_CHARGE, TaxesTotal, FlatHourlyRate, DailyTotalRate, VehicleMileageRate, TaxMultiplier), Convert.ToSingle(DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).PAYMENTS_TOTAL), (Convert.ToSingle(DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).COLLECTIONS)))
                                    ' This is the row's only balance subitem, at index 2. The
                                    ' column order needs it added before the name.
                                    IMPlvwInvoiceList.Items.Item(x).SubItems.Add(FormatCurrency(CurrentBalanceDue, 2))
                                End If
                            ' For FL, StorageDue turns the FL_StorageTime result, the daily rate
                            ' and IMPOUND_END into a storage amount. So DailyTotalRate is that
                            ' amount itself and is not rate times time, and the tax applies to
                            ' StorageDue's result. Storage time is counted from IMPOUND_START.
                            Case "FL"
                                'FL Liens
                                TaxMultiplier = DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).TAX_RATE
                                ' FL reads no lien table, so it has a single path with no
                                ' CountyName test.
                                TotalTaxesPaid = Convert.ToDouble(DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).PAYMENT_TAX_PAID)
                                ' FL tax is the stored TOTAL_TAX plus tax on the hourly charge, on
                                ' the StorageDue result and on mileage. Example: TOTAL_TAX 5,
                                ' hourly 150, StorageDue 120 and mileage 40, all at 6 percent,
                                ' give 5 + 9 + 7.2 + 2.4 = 23.6.
                                TaxesTotal = DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).TOTAL_TAX + (Convert.ToDouble(DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).AGENCY_HOURLY_RATE) * HoursWorked(DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).IMPOUND_START, DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).IMPOUND_END, DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).AGENCY_FLAT) * (DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).TAX_RATE / 100)) + StorageDue(FL_StorageTime(DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).INVOICE_NUMBER, DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).IMPOUND_START, Convert.ToDouble(DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).SALVAGE_VALUE), DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).REMOVE_STORAGE, DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).RELEASE_DATE, DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).AUCTION_DATE, DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).VEHICLE_LICENSE_STATE, False, FooBarDate), Convert.ToDouble(DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).AGENCY_DAILY_RATE), DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).IMPOUND_END) * (DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).TAX_RATE / 100) + (((Convert.ToSingle(DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).PICKUP_RATE) * DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).PICKUP_DISTANCE) + (Convert.ToSingle(DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).DROP_RATE) * DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).DROP_DISTANCE)) * (DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).TAX_RATE / 100))
                                ' This is the untaxed hourly charge, from the same HoursWorked
                                ' call used inside the tax.
                                FlatHourlyRate = Convert.ToDouble(DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).AGENCY_HOURLY_RATE) * HoursWorked(DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).IMPOUND_START, DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).IMPOUND_END, DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).AGENCY_FLAT)
                                ' DailyTotalRate takes the StorageDue result as is. StorageDue
                                ' receives FL_StorageTime counted from IMPOUND_START,
                                ' AGENCY_DAILY_RATE and IMPOUND_END, matching the call inside
                                ' TaxesTotal argument for argument.
                                DailyTotalRate = StorageDue(FL_StorageTime(DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).INVOICE_NUMBER, DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).IMPOUND_START, Convert.ToDouble(DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).SALVAGE_VALUE), DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).REMOVE_STORAGE, DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).RELEASE_DATE, DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).AUCTION_DATE, DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).VEHICLE_LICENSE_STATE, False, FooBarDate), Convert.ToDouble(DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).AGENCY_DAILY_RATE), DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).IMPOUND_END)
                                ' The untaxed mileage charge, built with the same formula that was
                                ' taxed above.
                                VehicleMileageRate = (Convert.ToSingle(DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).PICKUP_RATE) * DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).PICKUP_DISTANCE) + (Convert.ToSingle(DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).DROP_RATE) * DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).DROP_DISTANCE)
                                ' This is the same AmountOfLien and BalanceDue call as in every
                                ' other branch, fed with the FL figures.
                                CurrentBalanceDue = BalanceDue(AmountOfLien(DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).TOTAL_CHARGE, TaxesTotal, FlatHourlyRate, DailyTotalRate, VehicleMileageRate, TaxMultiplier), Convert.ToSingle(DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).PAYMENTS_TOTAL), (Convert.ToSingle(DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).COLLECTIONS)))
                                ' The FL balance subitem, added at index 2 before the name.
                                IMPlvwInvoiceList.Items.Item(x).SubItems.Add(FormatCurrency(CurrentBalanceDue, 2))
                            ' Both IN branches compute the same figures from IN_StorageTime and
                            ' StorageDue. A match also copies the invoice's lien row into
                            ' DS_tbl_LIEN_IN2. A missed match leaves that table holding the last
                            ' matched row.
                            Case "IN"
                                'IN Liens
                                If DS_tbl_LIEN_IN1.Tables("tbl_LIEN_IN").Select("IN_INVOICE_NUMBER = '" & DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).INVOICE_NUMBER.ToString.Replace("'", "''") & "'").Length > 0 Then
                                    ' The match path clears DS_tbl_LIEN_IN2 before importing, so
                                    ' after the import it holds only this invoice's lien row.
                                    DS_tbl_LIEN_IN2.Clear()
                                    ' As in the CA branch, only the first matching row is taken.
                                    ' Apostrophe doubling keeps the filter valid for invoice
                                    ' numbers that contain quotes.
                                    DS_tbl_LIEN_IN2.tbl_LIEN_IN.ImportRow(DS_tbl_LIEN_IN1.tbl_LIEN_IN.Select("IN_INVOICE_NUMBER = '" & DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).INVOICE_NUMBER.ToString.Replace("'", "''") & "'")(0))
                                    ' TAX_RATE is kept as a percent and narrowed to the Single
                                    ' TaxMultiplier.
                                    TaxMultiplier = DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).TAX_RATE
                                    ' This value is used only for the hidden TAX PAID column.
                                    TotalTaxesPaid = Convert.ToDouble(DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).PAYMENT_TAX_PAID)
                                    ' IN tax has the FL shape, using IN_StorageTime: stored
                                    ' TOTAL_TAX plus tax on the hourly charge, on the StorageDue
                                    ' result and on mileage.
                                    TaxesTotal = DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).TOTAL_TAX + (Convert.ToDouble(DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).AGENCY_HOURLY_RATE) * HoursWorked(DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).IMPOUND_START, DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).IMPOUND_END, DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).AGENCY_FLAT) * (DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).TAX_RATE / 100)) + StorageDue(IN_StorageTime(DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).INVOICE_NUMBER, DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).IMPOUND_START, Convert.ToDouble(DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).SALVAGE_VALUE), DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).REMOVE_STORAGE, DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).RELEASE_DATE, DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).AUCTION_DATE, DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).VEHICLE_LICENSE_STATE, False, FooBarDate), Convert.ToDouble(DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).AGENCY_DAILY_RATE), DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).IMPOUND_END) * (DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).TAX_RATE / 100) + (((Convert.ToSingle(DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).PICKUP_RATE) * DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).PICKUP_DISTANCE) + (Convert.ToSingle(DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).DROP_RATE) * DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).DROP_DISTANCE)) * (DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).TAX_RATE / 100))
                                    ' Untaxed hourly charge, built from the same arguments as its
                                    ' taxed term.
                                    FlatHourlyRate = Convert.ToDouble(DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).AGENCY_HOURLY_RATE) * HoursWorked(DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).IMPOUND_START, DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).IMPOUND_END, DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).AGENCY_FLAT)
                                    ' Same storage amount as inside TaxesTotal, untaxed.
                                    DailyTotalRate = StorageDue(IN_StorageTime(DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).INVOICE_NUMBER, DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).IMPOUND_START, Convert.ToDouble(DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).SALVAGE_VALUE), DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).REMOVE_STORAGE, DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).RELEASE_DATE, DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).AUCTION_DATE, DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).VEHICLE_LICENSE_STATE, False, FooBarDate), Convert.ToDouble(DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).AGENCY_DAILY_RATE), DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).IMPOUND_END)
                                    ' Untaxed mileage charge, built with the same formula as in
                                    ' the other states.
                                    VehicleMileageRate = (Convert.ToSingle(DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).PICKUP_RATE) * DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).PICKUP_DISTANCE) + (Convert.ToSingle(DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).DROP_RATE) * DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).DROP_DISTANCE)
                                    ' The IN figures go through AmountOfLien and BalanceDue in the
                                    ' same order as everywhere else.
                                    CurrentBalanceDue = BalanceDue(AmountOfLien(DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).TOTAL_CHARGE, TaxesTotal, FlatHourlyRate, DailyTotalRate, VehicleMileageRate, TaxMultiplier), Convert.ToSingle(DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).PAYMENTS_TOTAL), (Convert.ToSingle(DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).COLLECTIONS)))
                                    ' The IN balance subitem, added at index 2.
                                    IMPlvwInvoiceList.Items.Item(x).SubItems.Add(FormatCurrency(CurrentBalanceDue, 2))
                                Else
                                    ' The no-match IN path assigns the same variables in the same
                                    ' order as the match path. Only DS_tbl_LIEN_IN2 is left as it
                                    ' was.
                                    TaxMultiplier = DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).TAX_RATE
                                    ' This value is used only for the hidden TAX PAID column.
                                    TotalTaxesPaid = Convert.ToDouble(DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).PAYMENT_TAX_PAID)
                                    ' This is identical to the match path's TaxesTotal. No lien
                                    ' row value is an argument here.
                                    TaxesTotal = DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).TOTAL_TAX + (Convert.ToDouble(DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).AGENCY_HOURLY_RATE) * HoursWorked(DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).IMPOUND_START, DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).IMPOUND_END, DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).AGENCY_FLAT) * (DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).TAX_RATE / 100)) + StorageDue(IN_StorageTime(DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).INVOICE_NUMBER, DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).IMPOUND_START, Convert.ToDouble(DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).SALVAGE_VALUE), DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).REMOVE_STORAGE, DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).RELEASE_DATE, DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).AUCTION_DATE, DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).VEHICLE_LICENSE_STATE, False, FooBarDate), Convert.ToDouble(DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).AGENCY_DAILY_RATE), DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).IMPOUND_END) * (DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).TAX_RATE / 100) + (((Convert.ToSingle(DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).PICKUP_RATE) * DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).PICKUP_DISTANCE) + (Convert.ToSingle(DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).DROP_RATE) * DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).DROP_DISTANCE)) * (DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).TAX_RATE / 100))
                                    ' Untaxed hourly charge, the same as in the match path.
                                    FlatHourlyRate = Convert.ToDouble(DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).AGENCY_HOURLY_RATE) * HoursWorked(DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).IMPOUND_START, DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).IMPOUND_END, DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).AGENCY_FLAT)
                                    ' IN_StorageTime takes no lien row value, so this untaxed
                                    ' storage equals the match path's amount.
                                    DailyTotalRate = StorageDue(IN_StorageTime(DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).INVOICE_NUMBER, DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).IMPOUND_START, Convert.ToDouble(DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).SALVAGE_VALUE), DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).REMOVE_STORAGE, DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).RELEASE_DATE, DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).AUCTION_DATE, DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).VEHICLE_LICENSE_STATE, False, FooBarDate), Convert.ToDouble(DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).AGENCY_DAILY_RATE), DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).IMPOUND_END)
                                    ' Untaxed mileage charge.
                                    VehicleMileageRate = (Convert.ToSingle(DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).PICKUP_RATE) * DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).PICKUP_DISTANCE) + (Convert.ToSingle(DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).DROP_RATE) * DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).DROP_DISTANCE)
                                    ' The balance comes from the same call as in the match path,
                                    ' so a missing lien row does not change it.
                                    CurrentBalanceDue = BalanceDue(AmountOfLien(DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).TOTAL_CHARGE, TaxesTotal, FlatHourlyRate, DailyTotalRate, VehicleMileageRate, TaxMultiplier), Convert.ToSingle(DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).PAYMENTS_TOTAL), (Convert.ToSingle(DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).COLLECTIONS)))
                                    ' The IN balance subitem for an invoice with no lien row.
                                    IMPlvwInvoiceList.Items.Item(x).SubItems.Add(FormatCurrency(CurrentBalanceDue, 2))
                                End If
                            ' For TX, storage goes through StorageDue with TX_StorageTime counted
                            ' from IMPOUND_START, the same shape as FL.
                            Case "TX"
                                'TX Liens
                                TaxMultiplier = DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).TAX_RATE
                                ' TX tax paid goes only to the hidden column.
                                TotalTaxesPaid = Convert.ToDouble(DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).PAYMENT_TAX_PAID)
                                ' TX tax has the FL shape, using TX_StorageTime. Example:
                                ' TOTAL_TAX 0, hourly 80, StorageDue 60 and mileage 20, all at 5
                                ' percent, give 4 + 3 + 1 = 8.
                                TaxesTotal = DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).TOTAL_TAX + (Convert.ToDouble(DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).AGENCY_HOURLY_RATE) * HoursWorked(DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).IMPOUND_START, DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).IMPOUND_END, DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).AGENCY_FLAT) * (DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).TAX_RATE / 100)) + StorageDue(TX_StorageTime(DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).INVOICE_NUMBER, DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).IMPOUND_START, Convert.ToDouble(DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).SALVAGE_VALUE), DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).REMOVE_STORAGE, DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).RELEASE_DATE, DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).AUCTION_DATE, DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).VEHICLE_LICENSE_STATE, False, FooBarDate), Convert.ToDouble(DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).AGENCY_DAILY_RATE), DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).IMPOUND_END) * (DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).TAX_RATE / 100) + (((Convert.ToSingle(DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).PICKUP_RATE) * DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).PICKUP_DISTANCE) + (Convert.ToSingle(DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).DROP_RATE) * DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).DROP_DISTANCE)) * (DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).TAX_RATE / 100))
                                ' Untaxed hourly charge for TX.
                                FlatHourlyRate = Convert.ToDouble(DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).AGENCY_HOURLY_RATE) * HoursWorked(DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).IMPOUND_START, DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).IMPOUND_END, DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).AGENCY_FLAT)
                                ' The untaxed storage is the StorageDue result, with the same
                                ' arguments as inside the TX tax.
                                DailyTotalRate = StorageDue(TX_StorageTime(DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).INVOICE_NUMBER, DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).IMPOUND_START, Convert.ToDouble(DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).SALVAGE_VALUE), DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).REMOVE_STORAGE, DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).RELEASE_DATE, DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).AUCTION_DATE, DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).VEHICLE_LICENSE_STATE, False, FooBarDate), Convert.ToDouble(DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).AGENCY_DAILY_RATE), DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).IMPOUND_END)
                                ' Untaxed mileage charge for TX.
                                VehicleMileageRate = (Convert.ToSingle(DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).PICKUP_RATE) * DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).PICKUP_DISTANCE) + (Convert.ToSingle(DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).DROP_RATE) * DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).DROP_DISTANCE)
                                ' The TX figures go through the common AmountOfLien and BalanceDue
                                ' call.
                                CurrentBalanceDue = BalanceDue(AmountOfLien(DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).TOTAL_CHARGE, TaxesTotal, FlatHourlyRate, DailyTotalRate, VehicleMileageRate, TaxMultiplier), Convert.ToSingle(DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).PAYMENTS_TOTAL), (Convert.ToSingle(DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).COLLECTIONS)))
                                ' The TX balance subitem, at index 2.
                                IMPlvwInvoiceList.Items.Item(x).SubItems.Add(FormatCurrency(CurrentBalanceDue, 2))
                            ' For WA, storage is the daily rate times WA_StorageTime counted from
                            ' IMPOUND_END. This call takes AVR_RETURNED and NO_STORAGE_LIMIT where
                            ' the other states take salvage value and license state.
                            Case "WA"
                                'WA Liens
                                TaxMultiplier = DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).TAX_RATE
                                ' WA tax paid goes only to the hidden column.
                                TotalTaxesPaid = Convert.ToDouble(DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).PAYMENT_TAX_PAID)
                                ' In WA tax, the storage term is AGENCY_DAILY_RATE times
                                ' WA_StorageTime, not a StorageDue result. Example: a daily rate
                                ' of 20 and a storage time of 5 give 100, which adds 10 at 10
                                ' percent.
                                TaxesTotal = DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).TOTAL_TAX + (Convert.ToDouble(DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).AGENCY_HOURLY_RATE) * HoursWorked(DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).IMPOUND_START, DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).IMPOUND_END, DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).AGENCY_FLAT) * (DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).TAX_RATE / 100)) + (Convert.ToDouble(DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).AGENCY_DAILY_RATE) * WA_StorageTime(DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).INVOICE_NUMBER, DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).IMPOUND_END, DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).AVR_RETURNED, DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).REMOVE_STORAGE, DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).RELEASE_DATE, DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).AUCTION_DATE, DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).NO_STORAGE_LIMIT, False, FooBarDate) * (DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).TAX_RATE / 100)) + (((Convert.ToSingle(DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).PICKUP_RATE) * DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).PICKUP_DISTANCE) + (Convert.ToSingle(DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).DROP_RATE) * DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).DROP_DISTANCE)) * (DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).TAX_RATE / 100))
                                ' Untaxed hourly charge for WA.
                                FlatHourlyRate = Convert.ToDouble(DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).AGENCY_HOURLY_RATE) * HoursWorked(DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).IMPOUND_START, DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).IMPOUND_END, DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).AGENCY_FLAT)
                                ' Same WA storage as inside TaxesTotal, untaxed.
                                DailyTotalRate = Convert.ToDouble(DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).AGENCY_DAILY_RATE) * WA_StorageTime(DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).INVOICE_NUMBER, DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).IMPOUND_END, DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).AVR_RETURNED, DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).REMOVE_STORAGE, DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).RELEASE_DATE, DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).AUCTION_DATE, DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).NO_STORAGE_LIMIT, False, FooBarDate)
                                ' Untaxed mileage charge for WA.
                                VehicleMileageRate = (Convert.ToSingle(DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).PICKUP_RATE) * DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).PICKUP_DISTANCE) + (Convert.ToSingle(DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).DROP_RATE) * DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).DROP_DISTANCE)
                                ' The WA figures go through the common AmountOfLien and BalanceDue
                                ' call.
                                CurrentBalanceDue = BalanceDue(AmountOfLien(DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).TOTAL_CHARGE, TaxesTotal, FlatHourlyRate, DailyTotalRate, VehicleMileageRate, TaxMultiplier), Convert.ToSingle(DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).PAYMENTS_TOTAL), (Convert.ToSingle(DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).COLLECTIONS)))
                                ' The WA balance subitem, at index 2.
                                IMPlvwInvoiceList.Items.Item(x).SubItems.Add(FormatCurrency(CurrentBalanceDue, 2))
                            ' Any state not listed above, including an empty StateName, lands
                            ' here. It loads no lien table and uses Default_StorageTime from
                            ' IMPOUND_END with no salvage or license arguments.
                            Case Else
                                'Default Liens
                                TaxMultiplier = DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).TAX_RATE
                                ' Tax paid for the default branch, used only in the hidden column.
                                TotalTaxesPaid = Convert.ToDouble(DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).PAYMENT_TAX_PAID)
                                ' Default_StorageTime takes seven arguments and no salvage value
                                ' or license state. Example for the storage term: 15 times a
                                ' storage time of 6 is 90, which adds 6.3 at 7 percent.
                                TaxesTotal = DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).TOTAL_TAX + (Convert.ToDouble(DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).AGENCY_HOURLY_RATE) * HoursWorked(DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).IMPOUND_START, DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).IMPOUND_END, DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).AGENCY_FLAT) * (DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).TAX_RATE / 100)) + (Convert.ToDouble(DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).AGENCY_DAILY_RATE) * Default_StorageTime(DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).INVOICE_NUMBER, DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).IMPOUND_END, DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).REMOVE_STORAGE, DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).RELEASE_DATE, DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).AUCTION_DATE, False, FooBarDate) * (DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).TAX_RATE / 100)) + (((Convert.ToSingle(DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).PICKUP_RATE) * DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).PICKUP_DISTANCE) + (Convert.ToSingle(DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).DROP_RATE) * DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).DROP_DISTANCE)) * (DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).TAX_RATE / 100))
                                ' Untaxed hourly charge, the same in every branch.
                                FlatHourlyRate = Convert.ToDouble(DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).AGENCY_HOURLY_RATE) * HoursWorked(DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).IMPOUND_START, DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).IMPOUND_END, DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).AGENCY_FLAT)
                                ' Untaxed default storage, from the same Default_StorageTime call
                                ' as inside the tax.
                                DailyTotalRate = Convert.ToDouble(DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).AGENCY_DAILY_RATE) * Default_StorageTime(DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).INVOICE_NUMBER, DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).IMPOUND_END, DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).REMOVE_STORAGE, DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).RELEASE_DATE, DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).AUCTION_DATE, False, FooBarDate)
                                ' Untaxed mileage charge.
                                VehicleMileageRate = (Convert.ToSingle(DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).PICKUP_RATE) * DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).PICKUP_DISTANCE) + (Convert.ToSingle(DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).DROP_RATE) * DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).DROP_DISTANCE)
                                ' The default figures go through the common AmountOfLien and
                                ' BalanceDue call.
                                CurrentBalanceDue = BalanceDue(AmountOfLien(DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).TOTAL_CHARGE, TaxesTotal, FlatHourlyRate, DailyTotalRate, VehicleMileageRate, TaxMultiplier), Convert.ToSingle(DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).PAYMENTS_TOTAL), (Convert.ToSingle(DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).COLLECTIONS)))
                                ' The default balance subitem, at index 2.
                                IMPlvwInvoiceList.Items.Item(x).SubItems.Add(FormatCurrency(CurrentBalanceDue, 2))
                        End Select
                        ' Private tows show the agent's name and police tows show the agency's
                        ' name. This is why the column is headed AGENCY / PROPERTY NAME.
                        If DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).PRIVATE_TOW = True Then
                            ' On a private tow, AGENT_NAME fills subitem 3.
                            IMPlvwInvoiceList.Items.Item(x).SubItems.Add(DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).AGENT_NAME.ToString)
                        Else
                            ' On a tow that is not private, AGENCY_NAME fills subitem 3.
                            IMPlvwInvoiceList.Items.Item(x).SubItems.Add(DS_qry_IMPOUND_PRINT_DATA2.qry_IMPOUND_PRINT_DATA.Item(x).AGENCY_NAME.ToString)
                        End If
                        ' These values are added unformatted and turned into text with the current
                        ' culture. Code reading them back from the hidden columns has to parse
                        ' them with the same culture.
                        IMPlvwInvoiceList.Items.Item(x).SubItems.Add(TaxMultiplier)
                        ' SubItems.Add takes a String, so this Double reaches it through VB's
                        ' implicit conversion, formatted with the current culture and without
                        ' rounding.
                        IMPlvwInvoiceList.Items.Item(x).SubItems.Add(TaxesTotal)
                        ' TotalTaxesPaid fills subitem 6, the last of the row.
                        IMPlvwInvoiceList.Items.Item(x).SubItems.Add(TotalTaxesPaid)
                        ' This runs only after all of the row's subitems are in place, so a row
                        ' that fails partway never adds to the sum.
                        TotalBalanceDue += CurrentBalanceDue
                        ' x moves on only after all seven columns are filled. If an exception
                        ' stops this row partway, its item is left with fewer subitems.
                        x += 1
                    End While
                Catch ex As Exception
                    ' Logs the failure, then shows it. Both pause flags are True only while the
                    ' message box is open. Rows after the failing one are not added.
                    AppendSB(Me.Name.ToString & ": FillInvoiceListView (1)")
                    ' The exception message is appended after the line naming the form and this
                    ' method.
                    AppendSB("Message: " & ex.Message)
                    ' The stack trace goes into the log as well as the message box.
                    AppendSB("Stack: " & ex.StackTrace)
                    ' LogGSB is called after all three AppendSB lines have been added.
                    LogGSB()
                    ' ProcessingPause is set first and cleared last, so the time it is True
                    ' encloses the time SplashPause is True.
                    ProcessingPause = True
                    ' SplashPause is set just before the modal box opens.
                    SplashPause = True
                    ' MsgBox is modal, so the next statements wait until it is closed. Its title
                    ' is built from the form's Text.
                    MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
                    ' SplashPause is cleared as soon as the box closes.
                    SplashPause = False
                    ' ProcessingPause is cleared last. After this the method leaves the Catch and
                    ' runs Finally.
                    ProcessingPause = False
                Finally
                    ' Runs on success and on failure. Closing a connection that is already closed
                    ' does nothing, so this is harmless either way.
                    AppendSB("Initialization Complete")
                    ' Close follows the Initialization Complete entry. On the failure path, that
                    ' entry is appended after LogGSB has already been called.
                    OleDbConnection1.Close()
                End Try
            ' The transport fill has no Try block, so an exception here goes to the caller and
            ' leaves the list partly filled.
            Case "STD"
                ' The transport list is cleared first for the same reason as the impound list:
                ' Items.Item(x) has to reach the item added in the same pass.
                STDlvwInvoiceList.Items.Clear()
                ' Columns are rebuilt so that the transport list always ends with exactly seven.
                STDlvwInvoiceList.Columns.Clear()
                ' Subitem 0 is the invoice number.
                STDlvwInvoiceList.Columns.Add("INVOICE NUMBER", 120, HorizontalAlignment.Center)
                ' Subitem 1 is the short date built from TOW_END.
                STDlvwInvoiceList.Columns.Add("DATE OF TOW", 120, HorizontalAlignment.Center)
                ' Subitem 2 is the balance as currency text.
                STDlvwInvoiceList.Columns.Add("BALANCE DUE", 100, HorizontalAlignment.Center)
                ' Subitem 3 is BILLING_NAME for every transport. There is no private or agency
                ' choice.
                STDlvwInvoiceList.Columns.Add("CUSTOMER NAME", 260, HorizontalAlignment.Center)
                ' Zero width hides the tax rate, which is still carried at index 4.
                STDlvwInvoiceList.Columns.Add("TAX RATE", 0, HorizontalAlignment.Center)
                ' Zero width hides TaxesTotal at index 5.
                STDlvwInvoiceList.Columns.Add("TAX CHARGED", 0, HorizontalAlignment.Center)
                ' Zero width hides TotalTaxesPaid at index 6.
                STDlvwInvoiceList.Columns.Add("TAX PAID", 0, HorizontalAlignment.Center)
                ' Position is reset as in the impound fill. The loop below indexes the typed table
                ' directly instead of moving Position.
                Me.BindingContext(DS_qry_TRANSPORT_PRINT_DATA2, "qry_TRANSPORT_PRINT_DATA").Position = 0
                ' Count is read once. With zero rows only the headers remain, and because this
                ' branch has no Finally, no log entry is written and no connection is closed.
                Dim TotalRecords As Integer = Me.BindingContext(DS_qry_TRANSPORT_PRINT_DATA2, "qry_TRANSPORT_PRINT_DATA").Count
                ' TaxMultiplier is a Single, so TRANSPORT_TAX_RATE is narrowed to single
                ' precision.
                Dim TaxMultiplier As Single
                ' CurrentBalanceDue is the row's unrounded BalanceDue result.
                Dim CurrentBalanceDue As Double
                ' TotalBalanceDue sums every row's balance for this call.
                Dim TotalBalanceDue As Double
                ' TotalTaxesPaid goes only to the hidden TAX PAID column.
                Dim TotalTaxesPaid As Double
                ' TaxesTotal is both passed to AmountOfLien and shown in the hidden TAX CHARGED
                ' column.
                Dim TaxesTotal As Double
                ' FlatHourlyRate holds the transport base rate here, not an hourly figure.
                Dim FlatHourlyRate As Double
                ' DailyTotalRate is declared for the same shape as the impound fill.
                Dim DailyTotalRate As Double
                ' VehicleMileageRate holds extra, pickup and drop mileage combined.
                Dim VehicleMileageRate As Double
                ' x is both the data row index and the item index, as in the impound loop.
                Dim x As Integer = 0
                ' The sum starts from zero on each call.
                TotalBalanceDue = 0
                ' Each pass works out every figure before adding the item, which is the opposite
                ' order from the impound loop.
                While x < TotalRecords
                    ' For transports, FlatHourlyRate holds the flat transport base rate and
                    ' storage is always zero.
                    FlatHourlyRate = DS_qry_TRANSPORT_PRINT_DATA2.qry_TRANSPORT_PRINT_DATA.Item(x).TRANSPORT_BASE_RATE
                    DailyTotalRate = 0
                    ' Mileage is the sum of extra, pickup and drop miles, each times its own rate.
                    ' Example: 10 x 2 + 5 x 3 + 4 x 2.5 = 45.
                    VehicleMileageRate = (DS_qry_TRANSPORT_PRINT_DATA2.qry_TRANSPORT_PRINT_DATA.Item(x).EXTRA_MILES * Convert.ToSingle(DS_qry_TRANSPORT_PRINT_DATA2.qry_TRANSPORT_PRINT_DATA.Item(x).EXTRA_MILES_RATE)) + (DS_qry_TRANSPORT_PRINT_DATA2.qry_TRANSPORT_PRINT_DATA.Item(x).PICKUP_DISTANCE * Convert.ToSingle(DS_qry_TRANSPORT_PRINT_DATA2.qry_TRANSPORT_PRINT_DATA.Item(x).PICKUP_RATE)) + (DS_qry_TRANSPORT_PRINT_DATA2.qry_TRANSPORT_PRINT_DATA.Item(x).DROP_DISTANCE * Convert.ToSingle(DS_qry_TRANSPORT_PRINT_DATA2.qry_TRANSPORT_PRINT_DATA.Item(x).DROP_RATE))
                    ' TaxMultiplier keeps TRANSPORT_TAX_RATE as a percent. Only the tax formula
                    ' below divides it by 100.
                    TaxMultiplier = DS_qry_TRANSPORT_PRINT_DATA2.qry_TRANSPORT_PRINT_DATA.Item(x).TRANSPORT_TAX_RATE
                    ' Taxes for a transport are the stored TOTAL_TAX plus tax on the base rate and
                    ' on the mileage computed above. With TOTAL_TAX 0, a base of 100 and a 7
                    ' percent rate, the base adds 7.00, and 45 of mileage at 7 percent adds 3.15,
                    ' so the figure is 10.15.
                    TaxesTotal = DS_qry_TRANSPORT_PRINT_DATA2.qry_TRANSPORT_PRINT_DATA.Item(x).TOTAL_TAX + (Convert.ToSingle(DS_qry_TRANSPORT_PRINT_DATA2.qry_TRANSPORT_PRINT_DATA.Item(x).TRANSPORT_BASE_RATE) * (DS_qry_TRANSPORT_PRINT_DATA2.qry_TRANSPORT_PRINT_DATA.Item(x).TRANSPORT_TAX_RATE / 100)) + (VehicleMileageRate * (DS_qry_TRANSPORT_PRINT_DATA2.qry_TRANSPORT_PRINT_DATA.Item(x).TRANSPORT_TAX_RATE / 100))
                    ' This value is used only for the hidden TAX PAID column.
                    TotalTaxesPaid = Convert.ToDouble(DS_qry_TRANSPORT_PRINT_DATA2.qry_TRANSPORT_PRINT_DATA.Item(x).PAYMENT_TAX_PAID)
                    ' The item is added only after the tax figures are worked out. An exception in
                    ' those steps leaves no item for the row, while an exception in the date parse
                    ' just below leaves an item with only its invoice number.
                    STDlvwInvoiceList.Items.Add(DS_qry_TRANSPORT_PRINT_DATA2.qry_TRANSPORT_PRINT_DATA.Item(x).INVOICE_NUMBER.ToString)
                    ' TOW_END is shown as the tow date, parsed the same way as the impound date
                    ' and with the same failure on empty values.
                    STDlvwInvoiceList.Items.Item(x).SubItems.Add(FormatDateTime(CDate(DS_qry_TRANSPORT_PRINT_DATA2.qry_TRANSPORT_PRINT_DATA.Item(x).TOW_END.ToString), DateFormat.ShortDate))
                    ' The storage argument to AmountOfLien is a literal zero for every transport.
                    CurrentBalanceDue = BalanceDue(AmountOfLien(DS_qry_TRANSPORT_PRINT_DATA2.qry_TRANSPORT_PRINT_DATA.Item(x).TOTAL_CHARGE, TaxesTotal, FlatHourlyRate, 0, VehicleMileageRate, TaxMultiplier), Convert.ToSingle(DS_qry_TRANSPORT_PRINT_DATA2.qry_TRANSPORT_PRINT_DATA.Item(x).PAYMENTS_TOTAL), (Convert.ToSingle(DS_qry_TRANSPORT_PRINT_DATA2.qry_TRANSPORT_PRINT_DATA.Item(x).COLLECTIONS)))
                    ' The balance is added at index 2 as rounded currency text.
                    STDlvwInvoiceList.Items.Item(x).SubItems.Add(FormatCurrency(CurrentBalanceDue, 2))
                    ' BILLING_NAME fills subitem 3, whatever the tow type.
                    STDlvwInvoiceList.Items.Item(x).SubItems.Add(DS_qry_TRANSPORT_PRINT_DATA2.qry_TRANSPORT_PRINT_DATA.Item(x).BILLING_NAME.ToString)
                    ' The Single tax rate is converted to text with the current culture.
                    STDlvwInvoiceList.Items.Item(x).SubItems.Add(TaxMultiplier)
                    ' TaxesTotal fills hidden subitem 5.
                    STDlvwInvoiceList.Items.Item(x).SubItems.Add(TaxesTotal)
                    ' TotalTaxesPaid fills hidden subitem 6.
                    STDlvwInvoiceList.Items.Item(x).SubItems.Add(TotalTaxesPaid)
                    ' The sum grows only after the row's subitems are all added.
                    TotalBalanceDue += CurrentBalanceDue
                    ' x moves on once the row is complete, which keeps it equal to the next item
                    ' index.
                    x += 1
                End While
            ' Neither list is cleared or changed when Type is not recognised.
            Case Else
                ' The message shows the Type that was passed. It is modal, and both ListViews keep
                ' whatever they held before.
                MsgBox("Unable to display invoice list: " & Type, MsgBoxStyle.OkOnly, "Fill List View Failed")
        End Select

    End Sub

End Class
