' Pending: each test passes alone, but the class ended its test process with no result in the last full run (Mono).
' The Financial jobs (J32-J36) on a copy of the database that the program's own upgrade builds (TestDatabase).
Public Class FinancialTests

    ' A copy of the upgraded database (TestDatabase) with a company; returns the form's connection, open.
    Private Shared Function NewDatabase(ByVal cn As System.Data.Common.DbConnection) As System.Data.Common.DbConnection
        TestDatabase.NewDatabase()
        Messages.Clear()
        TowAdmin.TowAdminGlobal.Security_Financial = True
        TowAdmin.TowAdminWA.StateName = "XX"
        cn.ConnectionString = Connection()
        cn.Open()
        Exec(cn, "INSERT INTO tbl_COMPANY_INFO (COMPANY_NAME) VALUES (?)", "TOWCO")
        Return cn
    End Function

    Private Shared Sub Exec(ByVal cn As System.Data.Common.DbConnection, ByVal sql As String, ParamArray values() As Object)
        Dim cmd As System.Data.Common.DbCommand = cn.CreateCommand()
        cmd.CommandText = sql
        Dim pars As Object = cmd.Parameters
        For Each v As Object In values
            pars.AddWithValue("p" & cmd.Parameters.Count, v)
        Next
        cmd.ExecuteNonQuery()
    End Sub

    ' A standard tow of 100 + a 20 charge at 10% tax (132.00), paid 50 on 3/2 and 70 on 4/1 (12.00 due); an impound of one hour at 150.
    Private Shared Sub Invoices(ByVal cn As System.Data.Common.DbConnection)
        Exec(cn, "INSERT INTO tbl_TRANSPORTS (INVOICE_NUMBER, TOW_START, TOW_END, BASE_RATE, TAX_RATE, BILLING_NAME, TRUCK_NUMBER) VALUES (?, ?, ?, ?, ?, ?, ?)", "T-1", #3/2/2024#, #3/2/2024 1:00:00 PM#, 100D, 10.0F, "ACME", "12")
        Exec(cn, "INSERT INTO tbl_CHARGES_TRANSPORT (INVOICE_NUMBER, CHARGE_DESCRIPTION, CHARGE_BASE_RATE, CHARGE_QTY, CHARGE_TAX_RATE) VALUES (?, ?, ?, ?, ?)", "T-1", "WINCH", 20D, 1.0F, 10.0F)
        Exec(cn, "INSERT INTO tbl_PAYMENTS_TRANSPORT (INVOICE_NUMBER, PAYMENT_DATE, PAYMENT_BASE_AMOUNT, PAYMENT_TAX_PAID, PAYMENT_CASH) VALUES (?, ?, ?, ?, ?)", "T-1", #3/2/2024 9:00:00 AM#, 45D, 5D, True)
        Exec(cn, "INSERT INTO tbl_PAYMENTS_TRANSPORT (INVOICE_NUMBER, PAYMENT_DATE, PAYMENT_BASE_AMOUNT, PAYMENT_TAX_PAID, PAYMENT_CHECK) VALUES (?, ?, ?, ?, ?)", "T-1", #4/1/2024#, 70D, 0D, True)
        Exec(cn, "INSERT INTO tbl_IMPOUNDS (INVOICE_NUMBER, IMPOUND_START, IMPOUND_END, AGENCY_HOURLY_RATE, TAX_RATE, TRUCK_NUMBER) VALUES (?, ?, ?, ?, ?, ?)", "I-1", #3/5/2024 10:00:00 AM#, #3/5/2024 11:00:00 AM#, 150D, 0F, "12")
        cn.Close()
        ' The splash screen's start-up step that gives empty fields their defaults.
        Using s As New TowAdmin.SplashScreen
            If s.OleDbConnection1 Is Nothing Then Run(s, "InitializeComponent")
            s.OleDbConnection1.ConnectionString = Connection()
            s.OleDbConnection1.Open()
            Run(s, "NULLCleanup_SQL")
            s.OleDbConnection1.Close()
        End Using
    End Sub

    <Fact>
    Public Sub JournalsIncomeAndSalesTotalTheRange()
        Using f As New TowAdmin.FINTRNIncome
            Invoices(NewDatabase(f.OleDbConnection1))
            Dim income As DataTable = Run(f, "FillReport", #3/1/2024#, #3/31/2024#)
            Assert.Equal(2, income.Rows.Count)
            Assert.Equal("CASH", income.Rows(0)("METHOD_OR_BALANCE"))
            Assert.Equal("50.00", income.Rows(1)("TOTAL"))
        End Using
        Using f As New TowAdmin.FINIMPSales
            Dim sales As DataTable = Run(f, "FillReport", #3/1/2024#, #3/31/2024#)
            Assert.Equal("I-1", sales.Rows(0)("INVOICE_NUMBER"))
            Assert.Equal("150.00", sales.Rows(1)("TOTAL"))
        End Using
        Assert.Empty(Messages)
    End Sub

    <Fact>
    Public Sub DailyIncomeListsThePaymentsOfTheDay()
        Using f As New TowAdmin.Reporting
            Invoices(NewDatabase(f.OleDbConnection1))
            f.radSpecificDate.Checked = True
            f.dtpStartDate.Value = #3/2/2024#
            Assert.True(Run(f, "DailyIncome"))
            Dim rows As DataRowCollection = f.DS_cds_INCOME1.Tables("cds_INCOME").Rows
            Assert.Equal(1, rows.Count)
            Assert.Equal("T-1", rows(0)("PAYMENT_INVOICE_NUMBER"))
            Assert.Equal(50D, CDec(rows(0)("PAYMENT_TOTAL")))
        End Using
    End Sub

    <Fact>
    Public Sub TruckReturnOnInvestmentCountsItsTows()
        Using f As New TowAdmin.ROIReports
            Invoices(NewDatabase(f.OleDbConnection1))
            f.OleDbConnection1.ConnectionString = TowAdmin.TowAdminGlobal.SetConnectionString("MDE", "", "", False)
            f.VEHdtpStart.Value = #3/1/2024#
            f.VEHdtpEnd.Value = #3/31/2024#
            Run(f, "VEHbtnView_Click")
            Assert.Equal("12", f.VEHlvwROI.Items(0).Text)
            Assert.Equal("2", f.VEHlvwROI.Items(0).SubItems(1).Text)
        End Using
    End Sub

    <Fact>
    Public Sub QuickBooksFileListsTheInvoiceAndPayment()
        Using f As New TowAdmin.QBMain
            Invoices(NewDatabase(f.OleDbConnection1))
            Using c As New TowAdmin.QBConfig
                c.Show()
                c.txtIncomeAccountName.Text = "Towing Income"
                Run(c, "btnApply_Click")
            End Using
            Run(f, "Load_tbl_QB_PARAMETERS")
            f.TRNlvwInvoiceList.Items.Add("T-1")
            Dim iif As String = Run(f, "CreateIIF")
            Assert.Contains("ACCNT" & vbTab & "Towing Income" & vbTab & "INC", iif)
            Assert.Contains(vbTab & "INVOICE" & vbTab & "03/02/24" & vbTab & "Accounts Receivable" & vbTab & "ACME" & vbTab & "132.00" & vbTab & "T-1", iif)
            Assert.Contains(vbTab & "PAYMENT" & vbTab & "03/02/24" & vbTab & "Undeposited Funds" & vbTab & "ACME" & vbTab & "50.00" & vbTab & "T-1", iif)
        End Using
    End Sub

    <Fact>
    Public Sub ExpenditureSavesAndReadsBack()
        Using f As New TowAdmin.MaintenanceAdd
            Dim cn = NewDatabase(f.OleDbConnection1)
            Exec(cn, "INSERT INTO tbl_TRUCK (TRUCK_NUMBER, INACTIVE) VALUES (?, ?)", "12", False)
            cn.Close()
            f.Show()
            f.cboTruck.Text = "12"
            f.dtpDate.Value = #5/6/2024#
            f.txtCost.Text = "125.50"
            f.chkFuel.Checked = True
            f.txtDescription.Text = "TIRES"
            f.btnSave.PerformClick()
        End Using
        TowAdmin.TowAdminGlobal.RowID = "1"
        Using f As New TowAdmin.MaintenanceEdit
            f.Show()
            Assert.Equal("12", f.cboTruck.Text)
            Assert.Equal("125.50", f.txtCost.Text)
            Assert.Equal(#5/6/2024#, f.dtpDate.Value.Date)
            Assert.True(f.chkFuel.Checked)
            Assert.Equal("TIRES", f.txtDescription.Text)
        End Using
    End Sub

End Class
