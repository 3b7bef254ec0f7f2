' The Financial jobs, each run from the main window's menu on invoices and payments of the test's own.
Public Class FinancialJobTests

    ''' <summary>
    ''' Each call opens its own connection, binds the values in the order given to the "?"
    ''' placeholders of sql, and runs the statement without reading a result. A call therefore sees
    ''' every row written by the calls before it.
    ''' </summary>
    Private Shared Sub Exec(ByVal sql As String, ParamArray values() As Object)
        ' The program's OleDb (System.Data's own has the same name here).
        Using cn As Common.DbConnection = Activator.CreateInstance(GetType(TowAdmin.MainWindow).Assembly.GetType("System.Data.OleDb.OleDbConnection"), Connection())
            cn.Open()
            Dim cmd As Common.DbCommand = cn.CreateCommand()
            cmd.CommandText = sql
            ' Parameters is held as Object so that AddWithValue, which DbParameterCollection does
            ' not declare, is bound late at run time on the concrete collection.
            Dim pars As Object = cmd.Parameters
            For Each v As Object In values
                ' Each name is taken from the count before the add, so three values become p0, p1
                ' and p2 in the order they were passed. The placeholders in sql are plain "?"
                ' marks, so the order of values is what matters.
                pars.AddWithValue("p" & cmd.Parameters.Count, v)
            Next
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    ' The program started on a database with a standard tow of 100 + a 20 charge at 10% tax (132.00), paid 50
    ' on 3/2 and 70 on 4/1 (12.00 due), and an impound of one hour at 150 paid 100 by card on 3/5, both by truck 12.
    Private Shared Function StartWithInvoices() As TowAdmin.MainWindow
        ' StartProgram runs before any row is inserted. Messages.Clear then drops whatever was
        ' collected during start-up, so each test's later Messages assertion covers only its own
        ' job.
        Dim w As TowAdmin.MainWindow = StartProgram()
        Messages.Clear()
        Exec("INSERT INTO tbl_COMPANY_INFO (COMPANY_NAME) VALUES (?)", "TOWCO")
        ' The tow's worked numbers: base 100 plus WINCH 20 × 1 is 120, and 10% on each gives 12
        ' tax, so the total is 132. Payments of 45 + 5 on 3/2 and 70 on 4/1 leave 132 − 50 − 70 =
        ' 12 due.
        Exec("INSERT INTO tbl_TRANSPORTS (INVOICE_NUMBER, TOW_START, TOW_END, BASE_RATE, TAX_RATE, BILLING_NAME, TRUCK_NUMBER) VALUES (?, ?, ?, ?, ?, ?, ?)", "T-1", #3/2/2024#, #3/2/2024 1:00:00 PM#, 100D, 10.0F, "ACME", "12")
        Exec("INSERT INTO tbl_CHARGES_TRANSPORT (INVOICE_NUMBER, CHARGE_DESCRIPTION, CHARGE_BASE_RATE, CHARGE_QTY, CHARGE_TAX_RATE) VALUES (?, ?, ?, ?, ?)", "T-1", "WINCH", 20D, 1.0F, 10.0F)
        Exec("INSERT INTO tbl_PAYMENTS_TRANSPORT (INVOICE_NUMBER, PAYMENT_DATE, PAYMENT_BASE_AMOUNT, PAYMENT_TAX_PAID, PAYMENT_CASH) VALUES (?, ?, ?, ?, ?)", "T-1", #3/2/2024 9:00:00 AM#, 45D, 5D, True)
        Exec("INSERT INTO tbl_PAYMENTS_TRANSPORT (INVOICE_NUMBER, PAYMENT_DATE, PAYMENT_BASE_AMOUNT, PAYMENT_TAX_PAID, PAYMENT_CHECK) VALUES (?, ?, ?, ?, ?)", "T-1", #4/1/2024#, 70D, 0D, True)
        ' The impound runs from 10:00 to 11:00, one hour at 150 with no tax, so it comes to 150.
        ' The card payment of 100 below leaves a balance of 50.
        Exec("INSERT INTO tbl_IMPOUNDS (INVOICE_NUMBER, IMPOUND_START, IMPOUND_END, AGENCY_HOURLY_RATE, TAX_RATE, TRUCK_NUMBER) VALUES (?, ?, ?, ?, ?, ?)", "I-1", #3/5/2024 10:00:00 AM#, #3/5/2024 11:00:00 AM#, 150D, 0F, "12")
        Exec("INSERT INTO tbl_PAYMENTS_IMPOUND (INVOICE_NUMBER, PAYMENT_DATE, PAYMENT_BASE_AMOUNT, PAYMENT_TAX_PAID, PAYMENT_CREDIT_CARD) VALUES (?, ?, ?, ?, ?)", "I-1", #3/5/2024#, 100D, 0D, True)
        ' The splash screen's start-up step that gives empty fields their defaults.
        Using s As New TowAdmin.SplashScreen
            ' OleDbConnection1 is filled in only if InitializeComponent has run. If the
            ' constructor left it empty, that step is run here so the connection exists before its
            ' string is set.
            If s.OleDbConnection1 Is Nothing Then Run(s, "InitializeComponent")
            s.OleDbConnection1.ConnectionString = Connection()
            s.OleDbConnection1.Open()
            ' This runs after every INSERT above, so the rows it works on include the test's own.
            ' The splash connection is open only around this call.
            Run(s, "NULLCleanup_SQL")
            s.OleDbConnection1.Close()
        End Using
        Return w
    End Function

    ' Runs a Financial menu report for March 2024 and returns its rows (last row TOTAL).
    Private Shared Function Report(ByVal item As Windows.Forms.MenuItem, ByVal form As String) As DataTable
        ' tbl stays Nothing unless the form named by form is shown and its callback runs. In that
        ' case the caller's .Rows access fails.
        Dim tbl As DataTable = Nothing
        ' The callback is registered before the menu click at the end of the method, because that
        ' click is what leads to the form.
        WhenShown(form, Sub(f)
                            ' All six report forms pass through this cast. It succeeds only for a
                            ' FINIMPSales or a type derived from it, so each named form must be
                            ' one.
                            Dim fin As TowAdmin.FINIMPSales = CType(f, TowAdmin.FINIMPSales)
                            ' The whole of March takes in T-1's tow on 3/2 and I-1 on 3/5, and
                            ' leaves the 4/1 check payment out of the range.
                            fin.DateTimePicker1.Value = #3/1/2024#
                            fin.DateTimePicker2.Value = #3/31/2024#
                            fin.btnShow.PerformClick()
                            ' The table is captured before Close is clicked, so the rows are read
                            ' from the form's own dataset after the report has been shown.
                            tbl = fin.DS_FIN_Report1.Tables("FIN_REPORT")
                            fin.btnClose.PerformClick()
                        End Sub)
        Run(item, "PerformClick")
        Return tbl
    End Function

    ' Each report as "invoice,date,base,tax,total,method or balance" rows, the last the TOTAL.
    <Fact>
    Public Sub JournalsIncomeAndReceivablesTotalTheRange()
        Dim w As TowAdmin.MainWindow = StartWithInvoices()
        ' The keys are form names passed to Report for WhenShown, and the values are the menu
        ' items that open them. Sales means the journals, Income the payments, and AccRec the
        ' receivables.
        Dim reports As New Dictionary(Of String, Windows.Forms.MenuItem) From {{"FINIMPSales", w.mnuImpoundJournal}, {"FINTRNSales", w.mnuTransportJournal},
            {"FINIMPIncome", w.mnuImpoundIncome}, {"FINTRNIncome", w.mnuTransportIncome}, {"FINIMPAccRec", w.mnuImpoundAR}, {"FINTRNAccRec", w.mnuTransportAR}}
        Dim seen As New Dictionary(Of String, String)
        For Each r In reports
            ' Each row's ItemArray is joined with commas and the rows with single spaces. A
            ' one-invoice report becomes "invoice row TOTAL row", as the expected strings below
            ' show.
            seen(r.Key) = String.Join(" ", Report(r.Value, r.Key).Rows.Cast(Of DataRow).Select(Function(x) String.Join(",", x.ItemArray)))
        Next
        Assert.Equal("I-1,03/05/2024,150.00,0.00,150.00,50.00 TOTAL,,150.00,0.00,150.00,50.00", seen("FINIMPSales"))
        ' The balance of 12.00 subtracts the 4/1 check as well as the 3/2 cash payment. It is not
        ' limited to the March range, while the income report below is.
        Assert.Equal("T-1,03/02/2024,120.00,12.00,132.00,12.00 TOTAL,,120.00,12.00,132.00,12.00", seen("FINTRNSales"))
        Assert.Equal("I-1,03/05/2024,100.00,0.00,100.00,CREDIT CARD TOTAL,,100.00,0.00,100.00,", seen("FINIMPIncome"))
        ' Only the 3/2 cash payment of 45 base and 5 tax falls in March, so income is 50, not 120.
        ' The fifth field names the payment method in place of a balance.
        Assert.Equal("T-1,03/02/2024,45.00,5.00,50.00,CASH TOTAL,,45.00,5.00,50.00,", seen("FINTRNIncome"))
        ' With one invoice per kind and one month of data, the receivables reports are expected to
        ' match the journals field for field.
        Assert.Equal(seen("FINIMPSales"), seen("FINIMPAccRec"))
        Assert.Equal(seen("FINTRNSales"), seen("FINTRNAccRec"))
        Assert.Empty(Messages)
        ' The test closes the window's MDI parent, not the window itself.
        w.MdiParent.Close()
    End Sub

    <Fact>
    Public Sub DailyIncomeExportListsThePaymentsOfTheDay()
        Dim w As TowAdmin.MainWindow = StartWithInvoices()
        WhenShown("Reporting", Sub(f)
                                   Dim r As TowAdmin.Reporting = CType(f, TowAdmin.Reporting)
                                   ' The first export is the daily income for the single date 3/2.
                                   ' The second export keeps dtpStartDate at 3/2 from the first
                                   ' and only adds an end date, giving the range 3/2 to 3/31.
                                   r.cboSelectReport.Text = "DAILY INCOME REPORT"
                                   r.radSpecificDate.Checked = True
                                   r.dtpStartDate.Value = #3/2/2024#
                                   Run(r.btnExport, "PerformClick")
                                   r.cboSelectReport.Text = "DAILY INVOICE ACTIVITY"
                                   r.radDateRange.Checked = True
                                   r.dtpEndDate.Value = #3/31/2024#
                                   Run(r.btnExport, "PerformClick")
                                   r.btnClose.PerformClick()
                               End Sub)
        ' The Reporting callback must be registered before this click, which leads to the form.
        Run(w.mnuDailyReconciliation, "PerformClick")
        ' Both files are read from the current directory after the form has closed. ExportDIR.csv
        ' holds a header and one line, because only T-1's cash payment falls on 3/2. The 3/5 card
        ' payment and the 4/1 check fall on other days.
        Dim lines() As String = IO.File.ReadAllLines(IO.Path.Combine(CurDir(), "ExportDIR.csv"))
        Assert.Equal(2, lines.Length)
        ' The 45 base and 5 tax of that payment appear as currency, with a 50 total and CASH as
        ' the method. StartsWith leaves any later fields unchecked.
        Assert.StartsWith("3/2/2024,T-1,,,CASH,$45.00,$5.00,$50.00,", lines(1))
        ' The invoices of the range with their totals.
        Assert.Equal({"TOW DATE,INVOICE NUMBER,DISPATCH NUMBER,CUSTOMER NAME,TRUCK / DRIVER,TOTAL", "3/5/2024,I-1,,UNKNOWN,12 / ,$150.00", "3/2/2024,T-1,,ACME,12 / ,$132.00"}, IO.File.ReadAllLines(IO.Path.Combine(CurDir(), "ExportASR.csv")))
        Assert.Empty(Messages)
        w.MdiParent.Close()
    End Sub

    <Fact>
    Public Sub CommissionAndTruckReturnOnInvestment()
        Dim w As TowAdmin.MainWindow = StartWithInvoices()
        ' Driver D1 earns 10% of 100 on T-1 in March; the April entry is out of range.
        Exec("INSERT INTO tbl_EMPLOYEE (EMPLOYEE_CODE, EMPLOYEE_NAME, EMPLOYEE_RATE, INACTIVE) VALUES (?, ?, ?, ?)", "D1", "DAN", 10.0, False)
        ' The two commission rows differ only in date. The March range keeps the 3/2 one and
        ' leaves the 4/1 one out, so the commission list below has one row.
        For Each d As Date In {#3/2/2024#, #4/1/2024#}
            Exec("INSERT INTO tbl_COMMISSION (COMMISSION_INVOICE, COMMISSION_DATE, COMMISSION_DESCRIPTION, COMMISSION_TYPE, COMMISSION_AMOUNT, COMMISSION_RATE, COMMISSION_DUE, COMMISSION_RATE_ID, COMMISSION_DRIVER_ID) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?)", "T-1", d, "BASE TOW", "TRN", 100D, 0.0, 0D, 0, "D1")
        Next
        ' Truck 12 spent 70 in March; truck 99, with no tows, 30, which the report still lists.
        Exec("INSERT INTO tbl_TRUCK_MAINTENANCE (MAINTENANCE_TRUCK_NUMBER, MAINTENANCE_EXPENSE_DATE, MAINTENANCE_COST) VALUES (?, ?, ?)", "12", #3/10/2024#, 70.0)
        Exec("INSERT INTO tbl_TRUCK_MAINTENANCE (MAINTENANCE_TRUCK_NUMBER, MAINTENANCE_EXPENSE_DATE, MAINTENANCE_COST) VALUES (?, ?, ?)", "99", #3/11/2024#, 30.0)
        Dim items As New List(Of String)
        Dim total As String = ""
        Dim whole As Boolean
        ' items, total and whole are filled inside the callback and checked after the menu click
        ' returns.
        WhenShown("ROIReports", Sub(f)
                                    Dim r As TowAdmin.ROIReports = CType(f, TowAdmin.ROIReports)
                                    r.TabControl1.SelectedTab = r.TPVehicle
                                    r.VEHdtpStart.Value = #3/1/2024#
                                    r.VEHdtpEnd.Value = #3/31/2024#
                                    Run(r.VEHbtnView, "PerformClick")
                                    For Each i As Windows.Forms.ListViewItem In r.VEHlvwROI.Items
                                        ' The sub-item texts of each vehicle row are joined with
                                        ' commas. This is why items(1) can be split on commas and
                                        ' picked by field index below.
                                        items.Add(String.Join(",", i.SubItems.Cast(Of Windows.Forms.ListViewItem.ListViewSubItem).Select(Function(x) x.Text)))
                                    Next
                                    r.TabControl1.SelectedTab = r.TPCommission
                                    r.COMcboEmployee.Text = "D1"
                                    r.COMdtpStart.Value = #3/1/2024#
                                    r.COMdtpEnd.Value = #3/31/2024#
                                    Run(r.COMbtnView, "PerformClick")
                                    ' The first entry of the employee combo, the total label and
                                    ' the number of commission rows are joined with spaces into
                                    ' one string.
                                    total = r.COMcboEmployee.GetItemText(r.COMcboEmployee.Items(0)) & " " & r.COMlblTotal.Text & " " & r.COMlvwROI.Items.Count
                                    ' Bottom and ClientSize are both measured in the parent's
                                    ' client coordinates, so a Close button that reaches past the
                                    ' parent's lower edge makes whole False.
                                    whole = r.btnClose.Bottom <= r.btnClose.Parent.ClientSize.Height ' the Close button is not cut off
                                    r.btnClose.PerformClick()
                                End Sub)
        Run(w.mnuROI, "PerformClick")
        Assert.Equal(2, items.Count)
        ' Truck 12 has two invoices in March, T-1 and I-1. Their untaxed revenue is 120 + 150 =
        ' 270, or 135 each. The 70 expense is 35 per invoice, and 270 − 70 = 200 is 100 per
        ' invoice.
        Assert.Equal("12,2,2.00 Hours,1.00 Hours,$270.00,$135.00,$70.00,$35.00,$200.00,$100.00", items(0))
        ' The index overload of Where keeps fields 0, 1 and 6: the truck number, its invoice count
        ' of 0, and its $30.00 expense.
        Assert.Equal({"99", "0", "$30.00"}, items(1).Split(","c).Where(Function(x, i) i = 0 OrElse i = 1 OrElse i = 6))
        ' D1's 10% of the in-range 100 base tow is $10.00, and the list shows one commission row.
        Assert.Equal("D1 Total: $10.00 1", total)
        Assert.True(whole)
        Assert.Empty(Messages)
        w.MdiParent.Close()
    End Sub

    <Fact>
    Public Sub QuickBooksExportListsTheInvoiceAndPayment()
        Dim w As TowAdmin.MainWindow = StartWithInvoices()
        ' The DOLLY charge of 12.35 × 3 comes to 37.05 with no tax. Together with T-1's 132 it
        ' makes the invoice total of 169.05 asserted below.
        Exec("INSERT INTO tbl_CHARGES_TRANSPORT (INVOICE_NUMBER, CHARGE_CODE, CHARGE_DESCRIPTION, CHARGE_BASE_RATE, CHARGE_QTY, CHARGE_TAX_RATE) VALUES (?, ?, ?, ?, ?, ?)", "T-1", ".", "DOLLY", 12.35D, 3.0F, 0F)
        Dim dir As String = NewFolder()
        Dim history As New List(Of String)
        WhenShown("QBMain", Sub(f)
                                Dim q As TowAdmin.QBMain = CType(f, TowAdmin.QBMain)
                                ' The QBConfig callback is registered before mnuDefaultAccounts is
                                ' clicked. The income account name set here is the one the ACCNT
                                ' line of the export must carry.
                                WhenShown("QBConfig", Sub(c)
                                                          CType(c, TowAdmin.QBConfig).txtIncomeAccountName.Text = "Towing Income"
                                                          CType(c, TowAdmin.QBConfig).btnApply.PerformClick()
                                                      End Sub)
                                Run(q.mnuDefaultAccounts, "PerformClick")
                                ' The terms are agreed to before anything is exported. The test
                                ' for declined terms shows that btnExport stays disabled without
                                ' this.
                                WhenShown("QBInstructions", Sub(c) CType(c, TowAdmin.QBInstructions).btnAgree.PerformClick())
                                Run(q.mnuToU, "PerformClick")
                                ' The export folder, chosen in the folder dialog.
                                WhenShown("DialogForm", Sub(d)
                                                            ' The dialog form's private "owner" field holds the
                                                            ' FolderBrowserDialog. Setting its SelectedPath to
                                                            ' dir and returning OK is how the export folder is
                                                            ' chosen without user input.
                                                            CType(d.GetType.GetField("owner", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(d), Windows.Forms.FolderBrowserDialog).SelectedPath = dir
                                                            d.DialogResult = Windows.Forms.DialogResult.OK
                                                        End Sub)
                                ' The folder handler is registered before this click, so it is in
                                ' place when the folder dialog appears.
                                Run(q.btnSetDB, "PerformClick")
                                q.TC_Main.SelectedTab = q.TPTransport
                                q.TRNtxtAddInvoice.Text = "T-1"
                                ' T-1 is added to the Transport list by invoice number, and the
                                ' list is then exported to dir.
                                Run(q.TRNbtnAddInvoice, "PerformClick")
                                Run(q.btnExport, "PerformClick")
                                WhenShown("QBHistory", Sub(h)
                                                           Dim qh As TowAdmin.QBHistory = CType(h, TowAdmin.QBHistory)
                                                           ' The history is filtered to invoice T-1. Sub-items
                                                           ' 1 and 2 of each row form entries such as "INV-T
                                                           ' T-1".
                                                           qh.cboFilterList.Text = "INVOICE NUMBER"
                                                           qh.txtFilterCriteria.Text = "T-1"
                                                           Run(qh.btnExecute, "PerformClick")
                                                           For Each i As Windows.Forms.ListViewItem In qh.lvwHistoryList.Items
                                                               history.Add(i.SubItems(1).Text & " " & i.SubItems(2).Text)
                                                           Next
                                                           qh.btnClose.PerformClick()
                                                       End Sub)
                                Run(q.mnuHistory, "PerformClick")
                                q.btnClose.PerformClick()
                            End Sub)
        Run(w.mnuQuickBooks, "PerformClick")
        ' Exactly one .iif file whose name contains TA_QB_ must have been written to the new
        ' folder.
        Dim files() As String = IO.Directory.GetFiles(dir, "*TA_QB_*.iif")
        Assert.Equal(1, files.Length)
        Dim iif As String = IO.File.ReadAllText(files(0))
        Assert.Contains("ACCNT" & vbTab & "Towing Income" & vbTab & "INC", iif)
        Assert.Contains(vbTab & "INVOICE" & vbTab & "03/02/24" & vbTab & "Accounts Receivable" & vbTab & "ACME" & vbTab & "169.05" & vbTab & "T-1", iif)
        ' A charge's amount is its rate times its quantity, to the cent.
        Assert.Contains(vbTab & "-37.05" & vbTab, iif)
        ' The 50.00 payment is T-1's 3/2 cash payment, 45 base plus 5 tax, posted to Undeposited
        ' Funds.
        Assert.Contains(vbTab & "PAYMENT" & vbTab & "03/02/24" & vbTab & "Undeposited Funds" & vbTab & "ACME" & vbTab & "50.00" & vbTab & "T-1", iif)
        Assert.Contains("INV-T T-1", history)
        w.MdiParent.Close()
    End Sub

    <Fact>
    Public Sub ExpenditureAddsEditsAndDeletes()
        Dim w As TowAdmin.MainWindow = StartWithInvoices()
        ' The truck row makes "12" a choice in the expenditure forms.
        Exec("INSERT INTO tbl_TRUCK (TRUCK_NUMBER, INACTIVE) VALUES (?, ?)", "12", False)
        Dim list As New List(Of String)
        Dim read As String = ""
        WhenShown("Maintenance", Sub(f)
                                     Dim m As TowAdmin.Maintenance = CType(f, TowAdmin.Maintenance)
                                     m.radSelectTruck.Checked = True
                                     m.cboTruck.Text = "12"
                                     ' The May range covers the 5/6 entry added below, so it is
                                     ' the first and only list item after each save.
                                     m.dtpStart.Value = #5/1/2024#
                                     m.dtpEnd.Value = #5/31/2024#
                                     WhenShown("MaintenanceAdd", Sub(a)
                                                                     Dim e As TowAdmin.MaintenanceAdd = CType(a, TowAdmin.MaintenanceAdd)
                                                                     e.cboTruck.Text = "12"
                                                                     e.dtpDate.Value = #5/6/2024#
                                                                     e.txtCost.Text = "125.50"
                                                                     e.chkFuel.Checked = True
                                                                     e.txtDescription.Text = "TIRES"
                                                                     e.btnSave.PerformClick()
                                                                 End Sub)
                                     Run(m.btnAdd, "PerformClick")
                                     ' Skip(1) drops the first column of the list row. The
                                     ' remaining fields are truck, date, cost, fuel flag, a field
                                     ' that reads Unknown here, and the description.
                                     list.Add(String.Join(",", m.lvwMaintenance.Items(0).SubItems.Cast(Of Windows.Forms.ListViewItem.ListViewSubItem).Skip(1).Select(Function(x) x.Text)))
                                     ' Edit and Delete act on the selected item, so item 0 is
                                     ' selected again before each of those clicks.
                                     m.lvwMaintenance.Items(0).Selected = True
                                     WhenShown("MaintenanceEdit", Sub(a)
                                                                      Dim e As TowAdmin.MaintenanceEdit = CType(a, TowAdmin.MaintenanceEdit)
                                                                      ' read records what the edit form loads. It shows
                                                                      ' that the saved 125.50, fuel flag and description
                                                                      ' come back as typed, before the cost is changed to
                                                                      ' 130.
                                                                      read = e.cboTruck.Text & " " & e.dtpDate.Value.ToShortDateString & " " & e.txtCost.Text & " " & e.chkFuel.Checked & " " & e.txtDescription.Text
                                                                      e.txtCost.Text = "130"
                                                                      e.btnSave.PerformClick()
                                                                  End Sub)
                                     Run(m.btnEdit, "PerformClick")
                                     list.Add(String.Join(",", m.lvwMaintenance.Items(0).SubItems.Cast(Of Windows.Forms.ListViewItem.ListViewSubItem).Skip(1).Select(Function(x) x.Text)))
                                     m.lvwMaintenance.Items(0).Selected = True
                                     WhenShown("MaintenanceDelete", Sub(a) CType(a, TowAdmin.MaintenanceDelete).btnYes.PerformClick())
                                     Run(m.btnDelete, "PerformClick")
                                     ' After the confirmed delete, the list is expected to be
                                     ' empty, which is recorded as "0".
                                     list.Add(m.lvwMaintenance.Items.Count.ToString)
                                     m.btnClose.PerformClick()
                                 End Sub)
        Run(w.mnuVehicleExpenditures, "PerformClick")
        Assert.Equal({"12,5/6/2024,$125.50,True,Unknown,TIRES", "12,5/6/2024,$130.00,True,Unknown,TIRES", "0"}, list)
        Assert.Equal("12 5/6/2024 125.50 True TIRES", read)
        Assert.Empty(Messages)
        w.MdiParent.Close()
    End Sub

    ' Declining the Terms of Use leaves the export off.
    <Fact>
    Public Sub QuickBooksExportWaitsForTheTerms()
        Dim w As TowAdmin.MainWindow = StartWithInvoices()
        ' enabled starts as True, so the False asserted later can only come from reading btnExport
        ' inside the callback.
        Dim enabled As Boolean = True
        WhenShown("QBMain", Sub(f)
                                Dim q As TowAdmin.QBMain = CType(f, TowAdmin.QBMain)
                                WhenShown("QBConfig", Sub(c) CType(c, TowAdmin.QBConfig).btnApply.PerformClick())
                                Run(q.mnuDefaultAccounts, "PerformClick")
                                ' Declining the terms is expected to raise exactly one message
                                ' box, whose text begins "Review Terms of Use and Caveats".
                                WhenShown("QBInstructions", Sub(c) CType(c, TowAdmin.QBInstructions).btnDecline.PerformClick())
                                Run(q.mnuToU, "PerformClick")
                                enabled = q.btnExport.Enabled
                                q.btnClose.PerformClick()
                            End Sub)
        Run(w.mnuQuickBooks, "PerformClick")
        Assert.False(enabled)
        Assert.Single(Messages)
        Assert.StartsWith("Review Terms of Use and Caveats", Messages(0))
        w.MdiParent.Close()
    End Sub

    ' An expenditure without a cost is not saved.
    <Fact>
    Public Sub ExpenditureNeedsACost()
        Dim w As TowAdmin.MainWindow = StartWithInvoices()
        Exec("INSERT INTO tbl_TRUCK (TRUCK_NUMBER, INACTIVE) VALUES (?, ?)", "12", False)
        ' count starts at -1, so the 0 asserted later comes only from the list read inside the
        ' callback.
        Dim count As Integer = -1
        WhenShown("Maintenance", Sub(f)
                                     Dim m As TowAdmin.Maintenance = CType(f, TowAdmin.Maintenance)
                                     m.radSelectAll.Checked = True
                                     ' The range runs from yesterday to tomorrow. The add form's
                                     ' date is left as it opens, so an entry saved with today's
                                     ' date would be listed.
                                     m.dtpStart.Value = Today.AddDays(-1)
                                     m.dtpEnd.Value = Today.AddDays(1)
                                     WhenShown("MaintenanceAdd", Sub(a)
                                                                     Dim e As TowAdmin.MaintenanceAdd = CType(a, TowAdmin.MaintenanceAdd)
                                                                     e.cboTruck.Text = "12"
                                                                     e.txtCost.Text = ""
                                                                     ' Save with an empty cost is expected to raise the
                                                                     ' one "Add Vehicle Expenditure" message and leave
                                                                     ' the form open. Cancel then closes it.
                                                                     e.btnSave.PerformClick()
                                                                     e.btnCancel.PerformClick()
                                                                 End Sub)
                                     Run(m.btnAdd, "PerformClick")
                                     ' View reloads the list for the range, so a row stored
                                     ' despite the missing cost would show in the count.
                                     Run(m.btnView, "PerformClick")
                                     count = m.lvwMaintenance.Items.Count
                                     m.btnClose.PerformClick()
                                 End Sub)
        Run(w.mnuVehicleExpenditures, "PerformClick")
        Assert.Equal(0, count)
        Assert.Single(Messages)
        Assert.StartsWith("Add Vehicle Expenditure", Messages(0))
        w.MdiParent.Close()
    End Sub

End Class
