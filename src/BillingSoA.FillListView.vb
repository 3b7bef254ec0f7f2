' Builds the customer list on the billing statement form in one of three modes chosen by a string:
' every billing account with phone and method, impound accounts with their summed balance due, or
' transport accounts with their summed balance due. For the two balance modes, print rows are
' first grouped by prepared billing name into a dictionary. Each billing row is then matched to
' its group in binding order, the group is merged into a working dataset, and each invoice's
' balance is added into one running total per account. Impound balances follow a per-state formula
' chosen by TowAdminWA.StateName, and the CA and IN branches search lien tables that are loaded
' just before the account loop. A shared counter on TowAdminGlobal wraps the whole run, so only
' the outermost call starts the progress display and only the last one to finish clears the
' working flag.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports Telerik.WinControls
Imports Telerik.WinControls.UI
Imports System.Data.SqlClient
Imports Telerik.WinControls.Data


Partial Public Class BillingSoA
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Takes the mode as an uppercase string. Only BILLING, IMPOUND and TRANSPORT fill the list;
    ''' any other value shows a message and leaves the list as it was. Apart from the CA and IN lien
    ''' loads, nothing here fetches data, so the billing table and the second print datasets must
    ''' already be filled before the call. Each mode clears the list's items and columns first, so
    ''' calling it again replaces the view rather than appending to it.
    ''' </summary>
    Private Sub FillListView(ByVal Type As String)

        ' Raised for the whole run. It is lowered at the end only when the shared process counter
        ' drops back to zero, so an outer call keeps it set while a nested call finishes.
        TowAdminGlobal.WorkingBit = True
        ' Counts active runs across the application. A first call moves it from 0 to 1; a call
        ' made while another run is active moves it from 1 to 2.
        TowAdminGlobal.XProcessCount = TowAdminGlobal.XProcessCount + 1
        ' A progress helper is created on every call, but it is started below only when this call
        ' is the outermost run.
        Dim _ProcessUX As New ClassXProcessing(10)
        ' Only the outermost run resets the progress values and starts the helper; a nested run
        ' reuses the display already shown. A count of zero or less after the increment is also
        ' treated as outermost and forced back to 1.
        If TowAdminGlobal.XProcessCount <= 1 Then
            TowAdminGlobal.XProcessCount = 1
            ' Progress starts on a 0-to-100 scale at 1. The chosen mode later replaces the maximum
            ' with its account count plus one, but only when there is at least one account.
            TowAdminGlobal.SplashProgressMax = 100
            TowAdminGlobal.SplashProgress = 1
            _ProcessUX.Start()
        End If
        ' Messages go into the shared text buffer, which LogGSB writes out at the end and in every
        ' error handler.
        TowAdminGlobal.AppendSB("Filtering and Displaying invoices with active balances...")

        ' The mode string is compared exactly, so a lowercase or padded value falls through to
        ' Case Else.
        Select Case Type

            ' Lists every billing account with its phone and billing method. No balances are
            ' computed in this mode.
            Case "BILLING"

                'BILLING
                Dim BIL1RowCount As Integer = 0
                ' Counts the rows already added. Because the list is emptied first, this is also
                ' the index of the list item created for that row.
                Dim BIL1Position As Integer = 0
                ' Declared outside the Try so the error message can name the account that was
                ' being added when the failure happened.
                Dim strCustomer As String = ""
                ' Any failure stops the loop at the current row. Rows added before it stay in the
                ' list, and the Finally line is logged either way.
                Try '--- BIL1

                    ' Empty ListViews
                    lvwCustomerList.Items.Clear()

                    ' Empty Columns
                    lvwCustomerList.Columns.Clear()

                    ' Do not need to Re-Initialize, Since only one set of columns
                    lvwCustomerList.Columns.Add("CUSTOMER NAME", 320, HorizontalAlignment.Center)
                    ' Widths are in pixels; the three columns total 570.
                    lvwCustomerList.Columns.Add("PHONE NUMBER", 140, HorizontalAlignment.Center)
                    ' The order of these columns must match the order of the SubItems.Add calls in
                    ' the loop below.
                    lvwCustomerList.Columns.Add("BILLING METHOD", 110, HorizontalAlignment.Center)

                    ' The group box caption tells the user which of the three modes is showing.
                    GroupBox1.Text = "View All Customer Accounts"
                    ' Invoice details are turned off in this mode; the IMPOUND and TRANSPORT modes
                    ' turn them back on.
                    lvwInvoiceDetails.Enabled = False

                    ' Only the top print menu is switched off here. The individual impound and
                    ' transport print items keep whatever state the previous mode gave them.
                    mnuPrint.Enabled = False

                    ' Moves the binding manager for the billing table to its first record before
                    ' the count is taken.
                    Me.BindingContext(DS_tbl_BILLING1, "tbl_BILLING").Position = 0
                    ' The loop bound comes from the binding manager's count, while each row below
                    ' is read by the same index straight from the typed billing table.
                    BIL1RowCount = Me.BindingContext(DS_tbl_BILLING1, "tbl_BILLING").Count

                    ' Initialize Progress Bar Maximum value
                    If BIL1RowCount > 0 Then
                        ' Example: 40 accounts give a maximum of 41. With no accounts, the earlier
                        ' maximum stays.
                        TowAdminGlobal.SplashProgressMax = BIL1RowCount + 1
                    End If

                    ' The position runs from 0 to count minus 1, giving one list item per billing
                    ' row in table order.
                    While BIL1Position < BIL1RowCount

                        ' Kept in the outer variable so the error handler can show the last name
                        ' read.
                        strCustomer = DS_tbl_BILLING1.tbl_BILLING(BIL1Position).BILLING_NAME.ToString
                        ' Creates the item with the name as its first column.
                        lvwCustomerList.Items.Add(strCustomer)
                        ' Item(BIL1Position) relies on the list having been emptied above, so the
                        ' item just added sits at the same index as the row.
                        lvwCustomerList.Items(BIL1Position).SubItems.Add(DS_tbl_BILLING1.tbl_BILLING(BIL1Position).BILLING_PHONE.ToString)
                        ' Fills the third column, matching the BILLING METHOD header.
                        lvwCustomerList.Items(BIL1Position).SubItems.Add(DS_tbl_BILLING1.tbl_BILLING(BIL1Position).BILLING_METHOD)

                        ' Advanced only after all three cells are added. If one of them throws,
                        ' the error message shows the zero-based index of the row that failed.
                        BIL1Position += 1

                        ' Increment Progress Bar
                        TowAdminGlobal.SplashProgress += 1

                    End While

                Catch ex As Exception
                    ' Tags the log with the form name and the BIL1 section so the entry points to
                    ' this loop.
                    TowAdminGlobal.AppendSB(Me.Name.ToString & ": FillListView (BIL1)")
                    ' The message and stack trace go into the shared buffer before it is written
                    ' out.
                    TowAdminGlobal.AppendSB("Message: " & ex.Message)
                    TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
                    ' Writes the buffer before the message box, so the details are already logged
                    ' while the box waits for the user.
                    TowAdminGlobal.LogGSB()
                    ' Both pause flags are set only for as long as the modal box is open, and are
                    ' cleared as soon as the user closes it.
                    TowAdminGlobal.ProcessingPause = True
                    TowAdminGlobal.SplashPause = True
                    ' The position is zero-based and the count is the total. For example, "Item 12
                    ' of 40" refers to the thirteenth account.
                    MsgBox("An error has been detected - Billing Name: " & strCustomer _
                            & " Item " & BIL1Position & " of " & BIL1RowCount & vbCrLf & vbCrLf _
                            & "Technical Details:" & vbCrLf & vbCrLf _
                            & ex.Message & vbCrLf _
                            & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
                    ' Cleared in the reverse order from how the flags were set.
                    TowAdminGlobal.SplashPause = False
                    TowAdminGlobal.ProcessingPause = False
                Finally
                    ' Logged whether or not the loop finished.
                    TowAdminGlobal.AppendSB("Initialization Complete")

                End Try

            ' Lists only billing accounts that have impound print rows, each with the sum of its
            ' invoices' balance due, and switches the print menus to the impound set.
            Case "IMPOUND"

                ' Empty ListViews
                lvwCustomerList.Items.Clear()

                ' Empty Columns
                lvwCustomerList.Columns.Clear()

                ' Do not need to Re-Initialize, Since only one set of columns
                lvwCustomerList.Columns.Add("CUSTOMER NAME", 320, HorizontalAlignment.Center)
                ' Two columns totalling 440 pixels: the account name and its summed balance.
                lvwCustomerList.Columns.Add("BALANCE DUE", 120, HorizontalAlignment.Center)

                ' The caption marks the list as impound accounts with balances.
                GroupBox1.Text = "View Impound Accounts with Balances"
                ' Invoice details and printing are turned on because every listed row stands for
                ' an account with at least one impound invoice.
                lvwInvoiceDetails.Enabled = True

                mnuPrint.Enabled = True

                ' Impound print items are turned on and transport print items off; the TRANSPORT
                ' mode sets the exact mirror image.
                mnuPrintAllARImpound.Enabled = True
                mnuPrintAllARImpoundVehicle.Enabled = True

                ' All three transport items, including the credit one, are disabled in impound
                ' mode.
                mnuPrintAllARTransport.Enabled = False
                mnuPrintAllARTransportVehicle.Enabled = False
                mnuPrintAllARTransportCredit.Enabled = False

                ' Printing for a selected customer follows the same impound-only rule as printing
                ' all.
                mnuPrintSelectedImpound.Enabled = True
                mnuPrintSelectedImpoundVehicle.Enabled = True

                ' Transport items for a selected customer are turned off as well.
                mnuPrintSelectedTransport.Enabled = False
                mnuPrintSelectedTransportVehicle.Enabled = False
                mnuPrintSelectedTransportCredit.Enabled = False

                ' Code borrowed from ARReport.aspx.vb to calculate running balance (STD2 section)
                Dim IMP2Position As Integer = 0
                ' The invoice counters are declared outside the Try so the outer error message can
                ' still report them after a failure.
                Dim IMP2RowCount As Integer = 0
                ' Holds the number of billing accounts, which drives the outer loop and the
                ' progress maximum.
                Dim IMP1RowCount As Integer = 0
                Dim IMP1Position As Integer = 0
                ' Holds the prepared billing name, which is both the dictionary key and the name
                ' shown in error messages.
                Dim strBillingName As String = ""

                ' This outer Try covers the lien loads, the grouping and the whole account loop. A
                ' failure inside one account's invoices is caught by the inner Try and does not
                ' end the loop.
                Try '--- IMPOUND

                    ' IMP1 and IMP2 Combined
                    Dim ListViewCount As Integer = 0

                    ' Assign Binding Manager on Current record only
                    IMP1Position = 0

                    ' Puts the billing binding manager on the first account before counting.
                    Me.BindingContext(DS_tbl_BILLING1, "tbl_BILLING").Position = IMP1Position

                    ' Number of billing accounts to visit, taken from the binding manager.
                    IMP1RowCount = Me.BindingContext(DS_tbl_BILLING1, "tbl_BILLING").Count

                    ' Verbose lines are added only when the shared switch is on. They trace each
                    ' position, row count and running balance for diagnosis.
                    If TowAdminGlobal.VerboseLogging = True Then
                        TowAdminGlobal.AppendSB("BillingRowCount: " & IMP1RowCount.ToString)
                    End If

                    ' Initialize Progress Bar Maximum value
                    If IMP1RowCount > 0 Then
                        ' Example: 25 accounts give a maximum of 26, and the loop adds one step
                        ' per account.
                        TowAdminGlobal.SplashProgressMax = IMP1RowCount + 1
                    End If

                    ' The lien loads run before any account is processed. The CA and IN balance
                    ' branches below then search DS_tbl_LIEN_CA1 and DS_tbl_LIEN_IN1 by invoice
                    ' number.
                    Select Case TowAdminWA.StateName

                        Case "CA"
                            ' Called with an empty argument before the CA branch needs the lien
                            ' rows.
                            Call Load_tbl_LIEN_CA("")

                        Case "IN"
                            ' Same step for IN; the other states need no lien table.
                            Call Load_tbl_LIEN_IN("")

                        ' FL, TX, WA and any other state load nothing here. Their balance branches
                        ' use only the print row and the state's storage-time call.
                        Case "FL", "TX", "WA"

                            '---- DO NOTHING ----

                        Case Else

                            '---- DO NOTHING ----

                    End Select

                    ' CreateHash for faster access below
                    Dim dctHash As New Dictionary(Of String, List(Of DataRow))
                    ' Groups every impound print row under its prepared billing name in one pass,
                    ' so each account below costs one dictionary lookup instead of a scan of the
                    ' whole table. Example: three rows for one name and one row for another give
                    ' two keys, holding lists of 3 and 1 rows.
                    For Each drOuter As DataRow In DS_IMP_Print_Data2.Tables("qry_IMPOUND_PRINT_DATA").Rows

                        ' The same SQLStringPrepSQL call is applied to the billing name in the
                        ' loop below. Both sides must use the same transform or no key will match.
                        ' Keys are compared case-sensitively by the default string comparer of the
                        ' dictionary.
                        Dim strKey = TowAdminGlobal.SQLStringPrepSQL(drOuter("BILLING_NAME").ToString())

                        ' Receives the existing list for the key when one is found.
                        Dim dlLookInside As List(Of DataRow) = Nothing
                        ' The first row for a name creates its list and stores it. Later rows
                        ' reuse that list, so rows keep their table order within a name.
                        If Not dctHash.TryGetValue(strKey, dlLookInside) Then
                            dlLookInside = New List(Of DataRow)
                            dctHash(strKey) = dlLookInside
                        End If

                        ' Adds to the list object already held by the dictionary, so nothing has
                        ' to be written back.
                        dlLookInside.Add(drOuter)
                    Next

                    ' Visits each billing account once. Only accounts with at least one print row
                    ' produce a list item.
                    While IMP1Position < IMP1RowCount

                        ' Keeps the billing binding manager's current record on the account being
                        ' processed.
                        Me.BindingContext(DS_tbl_BILLING1, "tbl_BILLING").Position = IMP1Position
                        If TowAdminGlobal.VerboseLogging = True Then
                            TowAdminGlobal.AppendSB("BillingPosition: " & IMP1Position.ToString)
                        End If

                        ' Prepared the same way as the dictionary keys above so that the lookup
                        ' matches.
                        strBillingName = TowAdminGlobal.SQLStringPrepSQL(DS_tbl_BILLING1.tbl_BILLING(IMP1Position).BILLING_NAME.ToString)
                        If TowAdminGlobal.VerboseLogging = True Then
                            TowAdminGlobal.AppendSB("BillingName: " & strBillingName)
                        End If

                        ' Clears every table in the working dataset so the previous account's rows
                        ' are not counted again. Without this step, balances would pile up from
                        ' one account to the next.
                        DS_IMP_Print_Data1.Clear()

                        ' Receives this account's rows if the name has a group.
                        Dim dlInnerValue As List(Of DataRow) = Nothing

                        ' An account with no print rows skips Merge. The working table then stays
                        ' empty, the count below is 0, and the account is left out of the list.
                        If dctHash.TryGetValue(strBillingName, dlInnerValue) Then
                            ' Places this account's rows into the working dataset's
                            ' qry_IMPOUND_PRINT_DATA table, which the balance code reads by index.
                            DS_IMP_Print_Data1.Merge(dlInnerValue.ToArray)
                        End If

                        ' Number of invoices for this account, taken through the binding manager
                        ' of the working table.
                        IMP2RowCount = Me.BindingContext(DS_IMP_Print_Data1, "qry_IMPOUND_PRINT_DATA").Count
                        If TowAdminGlobal.VerboseLogging = True Then
                            TowAdminGlobal.AppendSB("IMPRowcount: " & IMP2RowCount.ToString)
                        End If

                        ' Accounts with no invoices produce no list item and no balance
                        ' calculation.
                        If IMP2RowCount > 0 Then

                            ' Catches failures for one account only; the outer loop then moves on
                            ' to the next account.
                            Try '--- IMP2

                                ' Marks the start of this account's invoice pass in the verbose
                                ' log.
                                If TowAdminGlobal.VerboseLogging = True Then
                                    TowAdminGlobal.AppendSB("Begin IMP2 Try")
                                End If

                                ' The invoice index restarts at zero for each account.
                                IMP2Position = 0
                                ' Puts the working table's binding manager on its first row.
                                Me.BindingContext(DS_IMP_Print_Data1, "qry_IMPOUND_PRINT_DATA").Position = IMP2Position

                                If TowAdminGlobal.VerboseLogging = True Then
                                    TowAdminGlobal.AppendSB("IMPPosition - Before While: " & IMP2Position.ToString)
                                End If

                                ' Reset for each account, so each list item shows only that
                                ' account's total.
                                Dim runBalance As Double = 0

                                ' One pass per invoice. Each pass adds that invoice's balance due
                                ' to runBalance.
                                While IMP2Position < IMP2RowCount

                                    ' Records the index before the invoice is calculated, so the
                                    ' last logged index points at a failing invoice.
                                    If TowAdminGlobal.VerboseLogging = True Then
                                        TowAdminGlobal.AppendSB("IMPPosition - In While: " & IMP2Position.ToString)
                                    End If

                                    ' Chooses the storage-time rule by state. Every branch builds
                                    ' the same call shape: BalanceDue receives
                                    ' AmountOfLien(TOTAL_CHARGE, a tax sum, the hourly amount, the
                                    ' storage amount, the mileage amount, TAX_RATE), then
                                    ' PAYMENTS_TOTAL and COLLECTIONS.
                                    Select Case TowAdminWA.StateName

                                        ' CA picks one of four near-identical calls. Whether a
                                        ' lien row exists for the invoice decides what goes to
                                        ' CA_StorageTime in the lien-print slot, and the county
                                        ' check decides which impound date the first storage call
                                        ' receives.
                                        Case "CA"

                                            ' Apostrophes in the invoice number are doubled so the
                                            ' DataTable filter expression stays well formed. For
                                            ' example, 12'A is searched as '12''A'.
                                            If DS_tbl_LIEN_CA1.Tables("tbl_LIEN_CA").Select("CA_INVOICE_NUMBER = '" & Replace(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).INVOICE_NUMBER.ToString, "'", "''") & "'").Length > 0 Then

                                                ' Make Separate Balance Due calculation differences equal to InforceCalc.vb SI
                                                DS_tbl_LIEN_CA2.Clear()
                                                ' The working lien table is emptied just before this
                                                ' import, so Item(0) below is the matching row. If
                                                ' several lien rows match, only the first one is
                                                ' used.
                                                DS_tbl_LIEN_CA2.tbl_LIEN_CA.ImportRow(DS_tbl_LIEN_CA1.tbl_LIEN_CA.Select("CA_INVOICE_NUMBER = '" & Replace(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).INVOICE_NUMBER.ToString, "'", "''") & "'")(0))

                                                ' Only the first CA_StorageTime call differs between
                                                ' the county branch and the other branch. Here that
                                                ' call is given IMPOUND_END, while the second call,
                                                ' and both calls in the other branch, get
                                                ' IMPOUND_START.
                                                If TowAdminWA.CountyName = "SANTA CRUZ" Then
                                                    ' The tax sum is TOTAL_TAX plus TAX_RATE percent of
                                                    ' the hourly amount, the storage amount and the
                                                    ' mileage. Example: TAX_RATE 8, hourly rate 50 with
                                                    ' HoursWorked returning 2, daily rate 30 with
                                                    ' CA_StorageTime returning 3, pickup rate 3 over 10
                                                    ' miles and drop rate 2 over 5 miles. The hourly 100
                                                    ' adds 8, the storage 90 adds 7.2 and the mileage 40
                                                    ' adds 3.2, so the tax is TOTAL_TAX plus 18.4.
                                                    runBalance += TowAdminWA.BalanceDue(TowAdminWA.AmountOfLien(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).TOTAL_CHARGE, DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).TOTAL_TAX _
                                                        + CDbl(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).AGENCY_HOURLY_RATE) * TowAdminWA.HoursWorked(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).IMPOUND_START, DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).IMPOUND_END, DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).AGENCY_FLAT) * (DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).TAX_RATE / 100) _
                                                        + CDbl(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).AGENCY_DAILY_RATE) * TowAdminWA.CA_StorageTime(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).INVOICE_NUMBER, DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).IMPOUND_END, CDbl(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).SALVAGE_VALUE), DS_tbl_LIEN_CA2.tbl_LIEN_CA.Item(0).CA_INF1126_PRINT, DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).REMOVE_STORAGE, DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).RELEASE_DATE, DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).AUCTION_DATE, DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).VEHICLE_LICENSE_STATE, False, TowAdminGlobal.FooBarDate) * (DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).TAX_RATE / 100) _
                                                        + (CSng(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).PICKUP_RATE) * DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).PICKUP_DISTANCE + CSng(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).DROP_RATE) * DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).DROP_DISTANCE) * (DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).TAX_RATE / 100), _
                                                        CDbl(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).AGENCY_HOURLY_RATE) * TowAdminWA.HoursWorked(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).IMPOUND_START, DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).IMPOUND_END, DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).AGENCY_FLAT), _
                                                        CDbl(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).AGENCY_DAILY_RATE) * TowAdminWA.CA_StorageTime(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).INVOICE_NUMBER, DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).IMPOUND_START, CDbl(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).SALVAGE_VALUE), DS_tbl_LIEN_CA2.tbl_LIEN_CA.Item(0).CA_INF1126_PRINT, DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).REMOVE_STORAGE, DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).RELEASE_DATE, DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).AUCTION_DATE, DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).VEHICLE_LICENSE_STATE, False, TowAdminGlobal.FooBarDate), _
                                                        CSng(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).PICKUP_RATE) * DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).PICKUP_DISTANCE + CSng(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).DROP_RATE) * DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).DROP_DISTANCE, _
                                                        DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).TAX_RATE), _
                                                        CSng(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).PAYMENTS_TOTAL), _
                                                        CSng(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).COLLECTIONS))
                                                Else
                                                    ' Same as the county call above, except that both
                                                    ' CA_StorageTime calls receive IMPOUND_START. The
                                                    ' lien row's CA_INF1126_PRINT is still passed to
                                                    ' both.
                                                    runBalance += TowAdminWA.BalanceDue(TowAdminWA.AmountOfLien(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).TOTAL_CHARGE, DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).TOTAL_TAX _
                                                        + CDbl(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).AGENCY_HOURLY_RATE) * TowAdminWA.HoursWorked(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).IMPOUND_START, DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).IMPOUND_END, DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).AGENCY_FLAT) * (DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).TAX_RATE / 100) _
                                                        + CDbl(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).AGENCY_DAILY_RATE) * TowAdminWA.CA_StorageTime(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).INVOICE_NUMBER, DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).IMPOUND_START, CDbl(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).SALVAGE_VALUE), DS_tbl_LIEN_CA2.tbl_LIEN_CA.Item(0).CA_INF1126_PRINT, DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).REMOVE_STORAGE, DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).RELEASE_DATE, DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).AUCTION_DATE, DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).VEHICLE_LICENSE_STATE, False, TowAdminGlobal.FooBarDate) * (DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).TAX_RATE / 100) _
                                                        + (CSng(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).PICKUP_RATE) * DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).PICKUP_DISTANCE + CSng(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).DROP_RATE) * DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).DROP_DISTANCE) * (DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).TAX_RATE / 100), _
                                                        CDbl(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).AGENCY_HOURLY_RATE) * TowAdminWA.HoursWorked(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).IMPOUND_START, DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).IMPOUND_END, DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).AGENCY_FLAT), _
                                                        CDbl(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).AGENCY_DAILY_RATE) * TowAdminWA.CA_StorageTime(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).INVOICE_NUMBER, DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).IMPOUND_START, CDbl(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).SALVAGE_VALUE), DS_tbl_LIEN_CA2.tbl_LIEN_CA.Item(0).CA_INF1126_PRINT, DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).REMOVE_STORAGE, DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).RELEASE_DATE, DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).AUCTION_DATE, DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).VEHICLE_LICENSE_STATE, False, TowAdminGlobal.FooBarDate), _
                                                        CSng(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).PICKUP_RATE) * DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).PICKUP_DISTANCE + CSng(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).DROP_RATE) * DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).DROP_DISTANCE, _
                                                        DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).TAX_RATE), _
                                                        CSng(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).PAYMENTS_TOTAL), _
                                                        CSng(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).COLLECTIONS))
                                                End If

                                            Else
                                                ' No lien row was found for this invoice, so a fixed
                                                ' date literal takes the place of CA_INF1126_PRINT
                                                ' in both storage calls. The county split on the
                                                ' first call's date is the same as in the lien
                                                ' branch.
                                                If TowAdminWA.CountyName = "SANTA CRUZ" Then
                                                    ' Apart from the fixed date, the arguments match the
                                                    ' county call in the lien branch.
                                                    runBalance += TowAdminWA.BalanceDue(TowAdminWA.AmountOfLien(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).TOTAL_CHARGE, DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).TOTAL_TAX _
                                                        + CDbl(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).AGENCY_HOURLY_RATE) * TowAdminWA.HoursWorked(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).IMPOUND_START, DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).IMPOUND_END, DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).AGENCY_FLAT) * (DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).TAX_RATE / 100) _
                                                        + CDbl(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).AGENCY_DAILY_RATE) * TowAdminWA.CA_StorageTime(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).INVOICE_NUMBER, DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).IMPOUND_END, CDbl(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).SALVAGE_VALUE), #1/1/1901#, DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).REMOVE_STORAGE, DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).RELEASE_DATE, DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).AUCTION_DATE, DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).VEHICLE_LICENSE_STATE, False, TowAdminGlobal.FooBarDate) * (DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).TAX_RATE / 100) _
                                                        + (CSng(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).PICKUP_RATE) * DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).PICKUP_DISTANCE + CSng(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).DROP_RATE) * DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).DROP_DISTANCE) * (DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).TAX_RATE / 100), _
                                                        CDbl(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).AGENCY_HOURLY_RATE) * TowAdminWA.HoursWorked(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).IMPOUND_START, DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).IMPOUND_END, DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).AGENCY_FLAT), _
                                                        CDbl(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).AGENCY_DAILY_RATE) * TowAdminWA.CA_StorageTime(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).INVOICE_NUMBER, DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).IMPOUND_START, CDbl(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).SALVAGE_VALUE), #1/1/1901#, DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).REMOVE_STORAGE, DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).RELEASE_DATE, DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).AUCTION_DATE, DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).VEHICLE_LICENSE_STATE, False, TowAdminGlobal.FooBarDate), _
                                                        CSng(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).PICKUP_RATE) * DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).PICKUP_DISTANCE + CSng(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).DROP_RATE) * DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).DROP_DISTANCE, _
                                                        DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).TAX_RATE), _
                                                        CSng(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).PAYMENTS_TOTAL), _
                                                        CSng(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).COLLECTIONS))
                                                Else
                                                    ' Both storage calls receive IMPOUND_START and the
                                                    ' fixed date.
                                                    runBalance += TowAdminWA.BalanceDue(TowAdminWA.AmountOfLien(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).TOTAL_CHARGE, DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).TOTAL_TAX _
                                                        + CDbl(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).AGENCY_HOURLY_RATE) * TowAdminWA.HoursWorked(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).IMPOUND_START, DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).IMPOUND_END, DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).AGENCY_FLAT) * (DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).TAX_RATE / 100) _
                                                        + CDbl(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).AGENCY_DAILY_RATE) * TowAdminWA.CA_StorageTime(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).INVOICE_NUMBER, DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).IMPOUND_START, CDbl(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).SALVAGE_VALUE), #1/1/1901#, DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).REMOVE_STORAGE, DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).RELEASE_DATE, DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).AUCTION_DATE, DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).VEHICLE_LICENSE_STATE, False, TowAdminGlobal.FooBarDate) * (DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).TAX_RATE / 100) _
                                                        + (CSng(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).PICKUP_RATE) * DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).PICKUP_DISTANCE + CSng(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).DROP_RATE) * DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).DROP_DISTANCE) * (DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).TAX_RATE / 100), _
                                                        CDbl(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).AGENCY_HOURLY_RATE) * TowAdminWA.HoursWorked(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).IMPOUND_START, DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).IMPOUND_END, DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).AGENCY_FLAT), _
                                                        CDbl(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).AGENCY_DAILY_RATE) * TowAdminWA.CA_StorageTime(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).INVOICE_NUMBER, DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).IMPOUND_START, CDbl(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).SALVAGE_VALUE), #1/1/1901#, DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).REMOVE_STORAGE, DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).RELEASE_DATE, DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).AUCTION_DATE, DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).VEHICLE_LICENSE_STATE, False, TowAdminGlobal.FooBarDate), _
                                                        CSng(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).PICKUP_RATE) * DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).PICKUP_DISTANCE + CSng(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).DROP_RATE) * DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).DROP_DISTANCE, _
                                                        DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).TAX_RATE), _
                                                        CSng(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).PAYMENTS_TOTAL), _
                                                        CSng(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).COLLECTIONS))
                                                End If
                                            End If

                                        ' FL, IN and TX get the storage amount from StorageDue.
                                        ' StorageDue takes the state's storage time, the daily
                                        ' rate and IMPOUND_END, instead of this code multiplying
                                        ' the daily rate by the time.
                                        Case "FL"

                                            ' The storage amount is computed twice with identical
                                            ' arguments: once inside the tax sum and once as its
                                            ' own argument. A change to one copy must be made to
                                            ' the other, or the tax and the amount will disagree.
                                            runBalance += TowAdminWA.BalanceDue(TowAdminWA.AmountOfLien(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).TOTAL_CHARGE, DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).TOTAL_TAX _
                                                + CDbl(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).AGENCY_HOURLY_RATE) * TowAdminWA.HoursWorked(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).IMPOUND_START, DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).IMPOUND_END, DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).AGENCY_FLAT) * (DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).TAX_RATE / 100) _
                                                + TowAdminWA.StorageDue(TowAdminWA.FL_StorageTime(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).INVOICE_NUMBER, DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).IMPOUND_START, CDbl(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).SALVAGE_VALUE), DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).REMOVE_STORAGE, DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).RELEASE_DATE, DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).AUCTION_DATE, DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).VEHICLE_LICENSE_STATE, False, TowAdminGlobal.FooBarDate), CDbl(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).AGENCY_DAILY_RATE), DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).IMPOUND_END) * (DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).TAX_RATE / 100) _
                                                + (CSng(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).PICKUP_RATE) * DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).PICKUP_DISTANCE + CSng(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).DROP_RATE) * DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).DROP_DISTANCE) * (DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).TAX_RATE / 100), _
                                                CDbl(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).AGENCY_HOURLY_RATE) * TowAdminWA.HoursWorked(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).IMPOUND_START, DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).IMPOUND_END, DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).AGENCY_FLAT), _
                                                TowAdminWA.StorageDue(TowAdminWA.FL_StorageTime(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).INVOICE_NUMBER, DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).IMPOUND_START, CDbl(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).SALVAGE_VALUE), DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).REMOVE_STORAGE, DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).RELEASE_DATE, DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).AUCTION_DATE, DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).VEHICLE_LICENSE_STATE, False, TowAdminGlobal.FooBarDate), CDbl(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).AGENCY_DAILY_RATE), DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).IMPOUND_END), _
                                                CSng(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).PICKUP_RATE) * DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).PICKUP_DISTANCE + CSng(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).DROP_RATE) * DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).DROP_DISTANCE, _
                                                DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).TAX_RATE), _
                                                CSng(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).PAYMENTS_TOTAL), _
                                                CSng(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).COLLECTIONS))

                                        ' IN looks up a lien row and copies it into
                                        ' DS_tbl_LIEN_IN2 in the same way as CA, then gets storage
                                        ' through IN_StorageTime and StorageDue.
                                        Case "IN"

                                            ' The filter uses the same apostrophe doubling as the
                                            ' CA search.
                                            If DS_tbl_LIEN_IN1.Tables("tbl_LIEN_IN").Select("IN_INVOICE_NUMBER = '" & Replace(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).INVOICE_NUMBER.ToString, "'", "''") & "'").Length > 0 Then

                                                ' Make Separate Balance Due calculation differences equal to InforceCalc.vb SI
                                                DS_tbl_LIEN_IN2.Clear()
                                                ' Only the first matching lien row is imported, into
                                                ' a table cleared just before.
                                                DS_tbl_LIEN_IN2.tbl_LIEN_IN.ImportRow(DS_tbl_LIEN_IN1.tbl_LIEN_IN.Select("IN_INVOICE_NUMBER = '" & Replace(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).INVOICE_NUMBER.ToString, "'", "''") & "'")(0))

                                                ' Balance for an invoice that has an IN lien row.
                                                runBalance += TowAdminWA.BalanceDue(TowAdminWA.AmountOfLien(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).TOTAL_CHARGE, DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).TOTAL_TAX _
                                                    + CDbl(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).AGENCY_HOURLY_RATE) * TowAdminWA.HoursWorked(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).IMPOUND_START, DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).IMPOUND_END, DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).AGENCY_FLAT) * (DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).TAX_RATE / 100) _
                                                    + TowAdminWA.StorageDue(TowAdminWA.IN_StorageTime(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).INVOICE_NUMBER, DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).IMPOUND_START, CDbl(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).SALVAGE_VALUE), DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).REMOVE_STORAGE, DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).RELEASE_DATE, DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).AUCTION_DATE, DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).VEHICLE_LICENSE_STATE, False, TowAdminGlobal.FooBarDate), CDbl(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).AGENCY_DAILY_RATE), DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).IMPOUND_END) * (DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).TAX_RATE / 100) _
                                                    + (CSng(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).PICKUP_RATE) * DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).PICKUP_DISTANCE + CSng(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).DROP_RATE) * DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).DROP_DISTANCE) * (DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).TAX_RATE / 100), _
                                                    CDbl(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).AGENCY_HOURLY_RATE) * TowAdminWA.HoursWorked(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).IMPOUND_START, DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).IMPOUND_END, DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).AGENCY_FLAT), _
                                                    TowAdminWA.StorageDue(TowAdminWA.IN_StorageTime(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).INVOICE_NUMBER, DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).IMPOUND_START, CDbl(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).SALVAGE_VALUE), DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).REMOVE_STORAGE, DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).RELEASE_DATE, DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).AUCTION_DATE, DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).VEHICLE_LICENSE_STATE, False, TowAdminGlobal.FooBarDate), CDbl(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).AGENCY_DAILY_RATE), DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).IMPOUND_END), _
                                                    CSng(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).PICKUP_RATE) * DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).PICKUP_DISTANCE + CSng(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).DROP_RATE) * DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).DROP_DISTANCE, _
                                                    DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).TAX_RATE), _
                                                    CSng(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).PAYMENTS_TOTAL), _
                                                    CSng(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).COLLECTIONS))
                                            Else
                                                ' Balance for an invoice with no IN lien row.
                                                runBalance += TowAdminWA.BalanceDue(TowAdminWA.AmountOfLien(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).TOTAL_CHARGE, DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).TOTAL_TAX _
                                                    + CDbl(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).AGENCY_HOURLY_RATE) * TowAdminWA.HoursWorked(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).IMPOUND_START, DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).IMPOUND_END, DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).AGENCY_FLAT) * (DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).TAX_RATE / 100) _
                                                    + TowAdminWA.StorageDue(TowAdminWA.IN_StorageTime(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).INVOICE_NUMBER, DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).IMPOUND_START, CDbl(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).SALVAGE_VALUE), DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).REMOVE_STORAGE, DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).RELEASE_DATE, DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).AUCTION_DATE, DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).VEHICLE_LICENSE_STATE, False, TowAdminGlobal.FooBarDate), CDbl(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).AGENCY_DAILY_RATE), DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).IMPOUND_END) * (DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).TAX_RATE / 100) _
                                                    + (CSng(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).PICKUP_RATE) * DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).PICKUP_DISTANCE + CSng(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).DROP_RATE) * DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).DROP_DISTANCE) * (DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).TAX_RATE / 100), _
                                                    CDbl(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).AGENCY_HOURLY_RATE) * TowAdminWA.HoursWorked(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).IMPOUND_START, DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).IMPOUND_END, DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).AGENCY_FLAT), _
                                                    TowAdminWA.StorageDue(TowAdminWA.IN_StorageTime(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).INVOICE_NUMBER, DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).IMPOUND_START, CDbl(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).SALVAGE_VALUE), DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).REMOVE_STORAGE, DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).RELEASE_DATE, DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).AUCTION_DATE, DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).VEHICLE_LICENSE_STATE, False, TowAdminGlobal.FooBarDate), CDbl(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).AGENCY_DAILY_RATE), DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).IMPOUND_END), _
                                                    CSng(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).PICKUP_RATE) * DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).PICKUP_DISTANCE + CSng(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).DROP_RATE) * DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).DROP_DISTANCE, _
                                                    DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).TAX_RATE), _
                                                    CSng(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).PAYMENTS_TOTAL), _
                                                    CSng(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).COLLECTIONS))
                                            End If

                                        ' TX follows the FL pattern, with TX_StorageTime supplying
                                        ' the time given to StorageDue.
                                        Case "TX"

                                            ' As in FL, the StorageDue expression appears twice
                                            ' and both copies must stay identical.
                                            runBalance += TowAdminWA.BalanceDue(TowAdminWA.AmountOfLien(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).TOTAL_CHARGE, DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).TOTAL_TAX _
                                                + CDbl(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).AGENCY_HOURLY_RATE) * TowAdminWA.HoursWorked(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).IMPOUND_START, DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).IMPOUND_END, DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).AGENCY_FLAT) * (DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).TAX_RATE / 100) _
                                                + TowAdminWA.StorageDue(TowAdminWA.TX_StorageTime(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).INVOICE_NUMBER, DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).IMPOUND_START, CDbl(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).SALVAGE_VALUE), DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).REMOVE_STORAGE, DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).RELEASE_DATE, DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).AUCTION_DATE, DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).VEHICLE_LICENSE_STATE, False, TowAdminGlobal.FooBarDate), CDbl(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).AGENCY_DAILY_RATE), DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).IMPOUND_END) * (DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).TAX_RATE / 100) _
                                                + (CSng(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).PICKUP_RATE) * DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).PICKUP_DISTANCE + CSng(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).DROP_RATE) * DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).DROP_DISTANCE) * (DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).TAX_RATE / 100), _
                                                CDbl(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).AGENCY_HOURLY_RATE) * TowAdminWA.HoursWorked(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).IMPOUND_START, DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).IMPOUND_END, DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).AGENCY_FLAT), _
                                                TowAdminWA.StorageDue(TowAdminWA.TX_StorageTime(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).INVOICE_NUMBER, DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).IMPOUND_START, CDbl(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).SALVAGE_VALUE), DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).REMOVE_STORAGE, DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).RELEASE_DATE, DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).AUCTION_DATE, DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).VEHICLE_LICENSE_STATE, False, TowAdminGlobal.FooBarDate), CDbl(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).AGENCY_DAILY_RATE), DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).IMPOUND_END), _
                                                CSng(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).PICKUP_RATE) * DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).PICKUP_DISTANCE + CSng(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).DROP_RATE) * DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).DROP_DISTANCE, _
                                                DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).TAX_RATE), _
                                                CSng(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).PAYMENTS_TOTAL), _
                                                CSng(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).COLLECTIONS))

                                        ' WA multiplies the daily rate by WA_StorageTime. That
                                        ' call takes IMPOUND_END, AVR_RETURNED and
                                        ' NO_STORAGE_LIMIT from the row in place of the salvage
                                        ' value and license state used by the other states.
                                        Case "WA"

                                            ' The hourly and mileage parts are the same as in
                                            ' every other branch; only the storage term differs.
                                            runBalance += TowAdminWA.BalanceDue(TowAdminWA.AmountOfLien(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).TOTAL_CHARGE, DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).TOTAL_TAX _
                                                + CDbl(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).AGENCY_HOURLY_RATE) * TowAdminWA.HoursWorked(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).IMPOUND_START, DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).IMPOUND_END, DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).AGENCY_FLAT) * (DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).TAX_RATE / 100) _
                                                + CDbl(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).AGENCY_DAILY_RATE) * TowAdminWA.WA_StorageTime(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).INVOICE_NUMBER, DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).IMPOUND_END, DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).AVR_RETURNED, DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).REMOVE_STORAGE, DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).RELEASE_DATE, DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).AUCTION_DATE, DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).NO_STORAGE_LIMIT, False, TowAdminGlobal.FooBarDate) * (DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).TAX_RATE / 100) _
                                                + (CSng(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).PICKUP_RATE) * DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).PICKUP_DISTANCE + CSng(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).DROP_RATE) * DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).DROP_DISTANCE) * (DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).TAX_RATE / 100), _
                                                CDbl(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).AGENCY_HOURLY_RATE) * TowAdminWA.HoursWorked(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).IMPOUND_START, DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).IMPOUND_END, DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).AGENCY_FLAT), _
                                                CDbl(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).AGENCY_DAILY_RATE) * TowAdminWA.WA_StorageTime(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).INVOICE_NUMBER, DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).IMPOUND_END, DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).AVR_RETURNED, DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).REMOVE_STORAGE, DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).RELEASE_DATE, DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).AUCTION_DATE, DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).NO_STORAGE_LIMIT, False, TowAdminGlobal.FooBarDate), _
                                                CSng(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).PICKUP_RATE) * DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).PICKUP_DISTANCE + CSng(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).DROP_RATE) * DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).DROP_DISTANCE, _
                                                DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).TAX_RATE), _
                                                CSng(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).PAYMENTS_TOTAL), _
                                                CSng(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).COLLECTIONS))

                                        ' Any state name not matched above uses
                                        ' Default_StorageTime, which takes fewer fields than the
                                        ' state versions: no salvage value, license state or
                                        ' WA-specific flags.
                                        Case Else

                                            ' Default Else

                                            runBalance += TowAdminWA.BalanceDue(TowAdminWA.AmountOfLien(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).TOTAL_CHARGE, DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).TOTAL_TAX _
                                                + CDbl(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).AGENCY_HOURLY_RATE) * TowAdminWA.HoursWorked(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).IMPOUND_START, DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).IMPOUND_END, DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).AGENCY_FLAT) * (DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).TAX_RATE / 100) _
                                                + CDbl(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).AGENCY_DAILY_RATE) * TowAdminWA.Default_StorageTime(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).INVOICE_NUMBER, DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).IMPOUND_END, DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).REMOVE_STORAGE, DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).RELEASE_DATE, DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).AUCTION_DATE, False, TowAdminGlobal.FooBarDate) * (DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).TAX_RATE / 100) _
                                                + (CSng(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).PICKUP_RATE) * DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).PICKUP_DISTANCE + CSng(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).DROP_RATE) * DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).DROP_DISTANCE) * (DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).TAX_RATE / 100), _
                                                CDbl(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).AGENCY_HOURLY_RATE) * TowAdminWA.HoursWorked(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).IMPOUND_START, DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).IMPOUND_END, DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).AGENCY_FLAT), _
                                                CDbl(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).AGENCY_DAILY_RATE) * TowAdminWA.Default_StorageTime(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).INVOICE_NUMBER, DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).IMPOUND_END, DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).REMOVE_STORAGE, DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).RELEASE_DATE, DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).AUCTION_DATE, False, TowAdminGlobal.FooBarDate), _
                                                CSng(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).PICKUP_RATE) * DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).PICKUP_DISTANCE + CSng(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).DROP_RATE) * DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).DROP_DISTANCE, _
                                                DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).TAX_RATE), _
                                                CSng(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).PAYMENTS_TOTAL), _
                                                CSng(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Item(IMP2Position).COLLECTIONS))

                                    End Select
                                    ' Rounds the running total to cents after every invoice, not
                                    ' once at the end. Math.Round rounds half to even by default,
                                    ' so a running total of exactly 0.125 becomes 0.12.
                                    runBalance = Math.Round(runBalance, 2)
                                    If TowAdminGlobal.VerboseLogging = True Then
                                        ' Logs the total after each invoice, giving a step-by-step
                                        ' trace of how the account's balance was built.
                                        TowAdminGlobal.AppendSB("Running Balance: " & runBalance.ToString)
                                    End If

                                    ' Advanced only after the invoice has been added to the total.
                                    IMP2Position += 1

                                End While

                                ' Added after all invoices are summed, using the raw billing name
                                ' rather than the prepared key. An account whose invoices sum to
                                ' zero is still listed, because only the invoice count decides
                                ' inclusion.
                                lvwCustomerList.Items.Add(DS_tbl_BILLING1.tbl_BILLING(IMP1Position).BILLING_NAME.ToString)
                                ' ListViewCount, not IMP1Position, indexes the new item because
                                ' skipped accounts leave gaps. With accounts A (2 invoices), B
                                ' (none) and C (1), A is item 0 and C is item 1, while C's
                                ' position is 2. FormatCurrency uses the current culture's
                                ' currency format.
                                lvwCustomerList.Items(ListViewCount).SubItems.Add(FormatCurrency(runBalance, 2))

                                ' Counts only the accounts actually listed.
                                ListViewCount += 1

                            Catch ex As Exception
                                ' The IMP2 tag tells failures in one account's invoices apart from
                                ' IMP1 failures in the outer loop.
                                TowAdminGlobal.AppendSB(Me.Name.ToString & ": FillListView (IMP2)")
                                TowAdminGlobal.AppendSB("Message: " & ex.Message)
                                TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
                                ' Writes the buffer before the modal message appears.
                                TowAdminGlobal.LogGSB()
                                ' Both pause flags are raised only while the message box is open.
                                TowAdminGlobal.ProcessingPause = True
                                TowAdminGlobal.SplashPause = True
                                ' Names the account whose invoices failed. The run then continues
                                ' with the next account; the failing account has no row if the
                                ' failure came before its item was added.
                                MsgBox("The Tow Administrator is unable to confirm invoices for " & strBillingName & ". Please verify there are outstanding invoices for this customer that should be displayed or not. Contact TALVETIA if you need assistance." & vbCrLf & vbCrLf _
                                       & "Technical Details:" & vbCrLf & vbCrLf _
                                       & ex.Message & vbCrLf _
                                       & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
                                ' Cleared once the user dismisses the message, before the next
                                ' account is processed.
                                TowAdminGlobal.SplashPause = False
                                TowAdminGlobal.ProcessingPause = False

                            End Try

                        Else
                            ' Do Nothing, no records were returned from the database to process

                        End If

                        ' Increment the Outer While and class level Count variables
                        IMP1Position += 1

                        ' Increment Progress Bar
                        TowAdminGlobal.SplashProgress += 1

                    End While

                Catch ex As Exception
                    ' Reached for failures outside a single account's invoice pass, such as the
                    ' lien loads, the grouping or the outer loop itself. The remaining accounts
                    ' are then not processed.
                    TowAdminGlobal.AppendSB(Me.Name.ToString & ": FillListView (IMP1)")
                    TowAdminGlobal.AppendSB("Message: " & ex.Message)
                    TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
                    TowAdminGlobal.LogGSB()
                    ' Pauses are raised only while the message box below is open.
                    TowAdminGlobal.ProcessingPause = True
                    TowAdminGlobal.SplashPause = True
                    ' The numbers shown are the invoice position and invoice count of the last
                    ' account reached, not the account position.
                    MsgBox("An error has been detected - Billing Name: " & strBillingName _
                            & " Item " & IMP2Position & " of " & IMP2RowCount & vbCrLf & vbCrLf _
                            & "Technical Details:" & vbCrLf & vbCrLf _
                            & ex.Message & vbCrLf _
                            & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
                    TowAdminGlobal.SplashPause = False
                    TowAdminGlobal.ProcessingPause = False
                Finally
                    ' Logged whether the account loop finished or stopped on an error.
                    TowAdminGlobal.AppendSB("Initialization Complete")

                End Try

            ' Same structure as IMPOUND, but over the transport print tables, with a single
            ' balance formula, no state branches and no lien tables.
            Case "TRANSPORT"

                ' Empty ListViews
                lvwCustomerList.Items.Clear()

                ' Empty Columns
                lvwCustomerList.Columns.Clear()

                ' Do not need to Re-Initialize, Since only one set of columns
                lvwCustomerList.Columns.Add("CUSTOMER NAME", 320, HorizontalAlignment.Center)
                ' Same two-column layout as the impound mode.
                lvwCustomerList.Columns.Add("BALANCE DUE", 120, HorizontalAlignment.Center)

                ' The caption marks the list as transport accounts with balances.
                GroupBox1.Text = "View Transport Accounts with Balances"
                ' Turned back on, since every listed account has at least one transport invoice to
                ' look into.
                lvwInvoiceDetails.Enabled = True

                ' The print menu is enabled for transport accounts.
                mnuPrint.Enabled = True

                ' Mirror of the impound settings: impound items off.
                mnuPrintAllARImpound.Enabled = False
                mnuPrintAllARImpoundVehicle.Enabled = False

                ' Transport items, including the credit item, are turned on.
                mnuPrintAllARTransport.Enabled = True
                mnuPrintAllARTransportVehicle.Enabled = True
                mnuPrintAllARTransportCredit.Enabled = True

                ' Printing a selected impound account is not offered in this mode.
                mnuPrintSelectedImpound.Enabled = False
                mnuPrintSelectedImpoundVehicle.Enabled = False

                ' Printing a selected transport account, its vehicles or its credit is offered.
                mnuPrintSelectedTransport.Enabled = True
                mnuPrintSelectedTransportVehicle.Enabled = True
                mnuPrintSelectedTransportCredit.Enabled = True

                ' Code borrowed from ARReport.aspx.vb to calculate running balance (STD2 section)
                Dim STD2Position As Integer = 0
                ' Declared outside the Try so the outer error message can report the invoice
                ' position and count.
                Dim STD2RowCount As Integer = 0
                ' Number of billing accounts to visit.
                Dim STD1RowCount As Integer = 0
                Dim STD1Position As Integer = 0
                ' Holds the prepared name used as the lookup key and in messages.
                Dim strBillingName As String = ""

                ' The outer Try covers grouping and the account loop. The inner Try covers one
                ' account's invoices.
                Try

                    ' STD1 and STD2 Combined
                    Dim ListViewCount As Integer = 0

                    ' Assign Binding Manager on Current record only
                    STD1Position = 0

                    ' Starts the billing binding manager at the first account.
                    Me.BindingContext(DS_tbl_BILLING1, "tbl_BILLING").Position = STD1Position

                    ' The account count comes from the binding manager, as in the other modes.
                    STD1RowCount = Me.BindingContext(DS_tbl_BILLING1, "tbl_BILLING").Count

                    ' Verbose trace lines are controlled by the same shared switch.
                    If TowAdminGlobal.VerboseLogging = True Then
                        TowAdminGlobal.AppendSB("BillingRowCount: " & STD1RowCount.ToString)
                    End If

                    ' Initialize Progress Bar Maximum value
                    If STD1RowCount > 0 Then
                        ' Example: 25 accounts give a maximum of 26.
                        TowAdminGlobal.SplashProgressMax = STD1RowCount + 1
                    End If


                    ' CreateHash for faster access below
                    Dim dctHash As New Dictionary(Of String, List(Of DataRow))
                    ' Same grouping as the impound path, over DS_TRN_Print_Data2's transport print
                    ' rows. Each account then costs one lookup.
                    For Each drOuter As DataRow In DS_TRN_Print_Data2.Tables("qry_TRANSPORT_PRINT_DATA").Rows

                        ' Must use the same transform as the billing name below, or keys will not
                        ' match.
                        Dim strKey = TowAdminGlobal.SQLStringPrepSQL(drOuter("BILLING_NAME").ToString())

                        Dim dlLookInside As List(Of DataRow) = Nothing
                        ' Creates a list the first time a name appears and reuses it afterwards,
                        ' keeping table order within a name.
                        If Not dctHash.TryGetValue(strKey, dlLookInside) Then
                            dlLookInside = New List(Of DataRow)
                            dctHash(strKey) = dlLookInside
                        End If

                        ' Adds the row to the list already stored in the dictionary.
                        dlLookInside.Add(drOuter)
                    Next

                    ' Visits each account once; only accounts with transport rows are listed.
                    While STD1Position < STD1RowCount

                        ' Keeps the binding manager on the account being processed.
                        Me.BindingContext(DS_tbl_BILLING1, "tbl_BILLING").Position = STD1Position
                        If TowAdminGlobal.VerboseLogging = True Then
                            TowAdminGlobal.AppendSB("BillingPosition: " & STD1Position.ToString)
                        End If

                        ' Prepared the same way as the dictionary keys.
                        strBillingName = TowAdminGlobal.SQLStringPrepSQL(DS_tbl_BILLING1.tbl_BILLING(STD1Position).BILLING_NAME.ToString)
                        If TowAdminGlobal.VerboseLogging = True Then
                            TowAdminGlobal.AppendSB("BillingName: " & strBillingName)
                        End If

                        ' Emptied before each account so earlier rows are not summed again.
                        DS_TRN_Print_Data1.Clear()

                        Dim dlInnerValue As List(Of DataRow) = Nothing

                        ' An account without a group leaves the working table empty and is
                        ' skipped.
                        If dctHash.TryGetValue(strBillingName, dlInnerValue) Then
                            ' Places the account's rows into the working transport table read
                            ' below.
                            DS_TRN_Print_Data1.Merge(dlInnerValue.ToArray)
                        End If

                        ' Number of transport invoices for this account.
                        STD2RowCount = Me.BindingContext(DS_TRN_Print_Data1, "qry_TRANSPORT_PRINT_DATA").Count
                        If TowAdminGlobal.VerboseLogging = True Then
                            TowAdminGlobal.AppendSB("TRNRowcount: " & STD2RowCount.ToString)
                        End If

                        ' Accounts with no invoices produce no list item.
                        If STD2RowCount > 0 Then

                            ' Failures here affect only this account; the loop continues with the
                            ' next one.
                            Try '(Transport)

                                If TowAdminGlobal.VerboseLogging = True Then
                                    TowAdminGlobal.AppendSB("Begin STD2 Try")
                                End If

                                ' The invoice index restarts at zero for each account.
                                STD2Position = 0
                                ' Puts the working table's binding manager on its first row.
                                Me.BindingContext(DS_TRN_Print_Data1, "qry_TRANSPORT_PRINT_DATA").Position = STD2Position

                                If TowAdminGlobal.VerboseLogging = True Then
                                    TowAdminGlobal.AppendSB("TRNPosition - Before While: " & STD2Position.ToString)
                                End If

                                ' Reset for each account, so each list item holds only that
                                ' account's total.
                                Dim runBalance As Double = 0

                                ' One pass per transport invoice.
                                While STD2Position < STD2RowCount

                                    If TowAdminGlobal.VerboseLogging = True Then
                                        TowAdminGlobal.AppendSB("TRNPosition - In While: " & STD2Position.ToString)
                                    End If

                                    ' The tax sum is TOTAL_TAX plus TRANSPORT_TAX_RATE percent of
                                    ' the base rate and of all mileage, while COMPANY_TAX_RATE
                                    ' goes in the last AmountOfLien slot. Example: base 100, extra
                                    ' miles 4 at 2, pickup 10 at 3, drop 5 at 2, rate 7. Mileage
                                    ' is 8 + 30 + 10 = 48, and the tax is TOTAL_TAX plus 7 plus
                                    ' 3.36. Nothing fills the slot where impound passes storage;
                                    ' VB converts it to zero for a numeric parameter.
                                    runBalance += TowAdminWA.BalanceDue(TowAdminWA.AmountOfLien(DS_TRN_Print_Data1.qry_TRANSPORT_PRINT_DATA.Item(STD2Position).TOTAL_CHARGE, DS_TRN_Print_Data1.qry_TRANSPORT_PRINT_DATA.Item(STD2Position).TOTAL_TAX _
                                        + CSng(DS_TRN_Print_Data1.qry_TRANSPORT_PRINT_DATA.Item(STD2Position).TRANSPORT_BASE_RATE) * (DS_TRN_Print_Data1.qry_TRANSPORT_PRINT_DATA.Item(STD2Position).TRANSPORT_TAX_RATE / 100) _
                                        + (DS_TRN_Print_Data1.qry_TRANSPORT_PRINT_DATA.Item(STD2Position).EXTRA_MILES * CSng(DS_TRN_Print_Data1.qry_TRANSPORT_PRINT_DATA.Item(STD2Position).EXTRA_MILES_RATE) + DS_TRN_Print_Data1.qry_TRANSPORT_PRINT_DATA.Item(STD2Position).PICKUP_DISTANCE * CSng(DS_TRN_Print_Data1.qry_TRANSPORT_PRINT_DATA.Item(STD2Position).PICKUP_RATE) + DS_TRN_Print_Data1.qry_TRANSPORT_PRINT_DATA.Item(STD2Position).DROP_DISTANCE * CSng(DS_TRN_Print_Data1.qry_TRANSPORT_PRINT_DATA.Item(STD2Position).DROP_RATE)) * (DS_TRN_Print_Data1.qry_TRANSPORT_PRINT_DATA.Item(STD2Position).TRANSPORT_TAX_RATE / 100), _
                                        CDbl(DS_TRN_Print_Data1.qry_TRANSPORT_PRINT_DATA.Item(STD2Position).TRANSPORT_BASE_RATE), _
                                        Nothing, _
                                        DS_TRN_Print_Data1.qry_TRANSPORT_PRINT_DATA.Item(STD2Position).EXTRA_MILES * CSng(DS_TRN_Print_Data1.qry_TRANSPORT_PRINT_DATA.Item(STD2Position).EXTRA_MILES_RATE) + DS_TRN_Print_Data1.qry_TRANSPORT_PRINT_DATA.Item(STD2Position).PICKUP_DISTANCE * CSng(DS_TRN_Print_Data1.qry_TRANSPORT_PRINT_DATA.Item(STD2Position).PICKUP_RATE) + DS_TRN_Print_Data1.qry_TRANSPORT_PRINT_DATA.Item(STD2Position).DROP_DISTANCE * CSng(DS_TRN_Print_Data1.qry_TRANSPORT_PRINT_DATA.Item(STD2Position).DROP_RATE), _
                                        DS_TRN_Print_Data1.qry_TRANSPORT_PRINT_DATA.Item(STD2Position).COMPANY_TAX_RATE), _
                                        CSng(DS_TRN_Print_Data1.qry_TRANSPORT_PRINT_DATA.Item(STD2Position).PAYMENTS_TOTAL), _
                                        CSng(DS_TRN_Print_Data1.qry_TRANSPORT_PRINT_DATA.Item(STD2Position).COLLECTIONS))
                                    ' Rounded to cents after each invoice, with the same
                                    ' half-to-even rule as the impound path.
                                    runBalance = Math.Round(runBalance, 2)
                                    If TowAdminGlobal.VerboseLogging = True Then
                                        TowAdminGlobal.AppendSB("Running Balance: " & runBalance.ToString)
                                    End If

                                    ' Advanced only after the invoice has been added to the total.
                                    STD2Position += 1

                                End While

                                ' Uses the raw billing name; an account summing to zero is still
                                ' listed.
                                lvwCustomerList.Items.Add(DS_tbl_BILLING1.tbl_BILLING(STD1Position).BILLING_NAME.ToString)
                                ' ListViewCount indexes the item because accounts without invoices
                                ' leave gaps in the positions.
                                lvwCustomerList.Items(ListViewCount).SubItems.Add(FormatCurrency(runBalance, 2))

                                ' Counts only the accounts actually listed.
                                ListViewCount += 1

                            Catch ex As Exception
                                ' The STD2 tag marks failures inside one transport account.
                                TowAdminGlobal.AppendSB(Me.Name.ToString & ": FillListView (STD2)")
                                TowAdminGlobal.AppendSB("Message: " & ex.Message)
                                TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
                                ' Writes the buffer before the modal message.
                                TowAdminGlobal.LogGSB()
                                TowAdminGlobal.ProcessingPause = True
                                TowAdminGlobal.SplashPause = True
                                ' Names the failing account; the loop then moves on to the next
                                ' one.
                                MsgBox("The Tow Administrator is unable to confirm invoices for " & strBillingName & ". Please verify there are outstanding invoices for this customer that should be displayed or not. Contact TALVETIA if you need assistance." & vbCrLf & vbCrLf _
                                       & "Technical Details:" & vbCrLf & vbCrLf _
                                       & ex.Message & vbCrLf _
                                       & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
                                ' Pauses are cleared once the message box closes.
                                TowAdminGlobal.SplashPause = False
                                TowAdminGlobal.ProcessingPause = False

                            End Try

                        Else
                            ' Do Nothing, no records were returned from the database to process

                        End If

                        ' Increment the Outer While and class level Count variables
                        STD1Position += 1

                        ' Increment Progress Bar
                        TowAdminGlobal.SplashProgress += 1

                    End While

                Catch ex As Exception
                    ' Reached for failures outside one account's invoices; the remaining accounts
                    ' are not processed.
                    TowAdminGlobal.AppendSB(Me.Name.ToString & ": FillListView (STD1)")
                    TowAdminGlobal.AppendSB("Message: " & ex.Message)
                    TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
                    TowAdminGlobal.LogGSB()
                    ' Raised only while the message box is open.
                    TowAdminGlobal.ProcessingPause = True
                    TowAdminGlobal.SplashPause = True
                    ' Reports the last account's invoice position and count, not the account
                    ' position.
                    MsgBox("An error has been detected - Billing Name: " & strBillingName _
                            & " Item " & STD2Position & " of " & STD2RowCount & vbCrLf & vbCrLf _
                            & "Technical Details:" & vbCrLf & vbCrLf _
                            & ex.Message & vbCrLf _
                            & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
                    TowAdminGlobal.SplashPause = False
                    TowAdminGlobal.ProcessingPause = False
                Finally
                    ' Logged whether or not the loop finished.
                    TowAdminGlobal.AppendSB("Initialization Complete")

                End Try

            ' Unknown mode: the list, its columns and the menus stay as a previous call left them.
            ' The counter cleanup below still runs.
            Case Else

                ' Unable to display customer list: Type
                MsgBox("Unable to display customer list: " & Type, , "Fill List View Failed")

        End Select

        ' Logged after every mode, followed by writing the buffer out.
        TowAdminGlobal.AppendSB("Filter Complete")
        TowAdminGlobal.LogGSB()


        ' Undoes the increment made at the start, so nested calls balance out.
        TowAdminGlobal.XProcessCount = TowAdminGlobal.XProcessCount - 1

        ' The working flag is cleared and the helper released only when no run is left. The clamp
        ' to 0 keeps an extra decrement from leaving the counter negative.
        If TowAdminGlobal.XProcessCount <= 0 Then
            TowAdminGlobal.XProcessCount = 0
            TowAdminGlobal.WorkingBit = False
            ' Drops this call's reference to the progress helper, then forces a garbage
            ' collection.
            _ProcessUX = Nothing
            GC.Collect()
        End If

    End Sub

End Class
