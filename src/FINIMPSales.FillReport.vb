Partial Public Class FINIMPSales
    Inherits System.Windows.Forms.Form

    ' One form serves the six Financial menu reports: FINType IMP (impounds) or TRN (standard tows),
    ' FINReport SALES (sales journal), INCOME (payments received) or AR (accounts receivable).
    ' FINTRNSales, FINIMPIncome, FINTRNIncome, FINIMPAccRec and FINTRNAccRec set them (FINReports.vb).
    Protected FINType As String = "IMP"
    ''' <summary>
    ''' Read by FillReport on every call, so the mode set by the constructor decides the queries and
    ''' the row layout.
    ''' </summary>
    Protected FINReport As String = "SALES"
    ''' <summary>
    ''' Holds only the table from the latest FillReport; btnPrint hands this set to the report and
    ''' overwrites its DataSetName with the title and date range.
    ''' </summary>
    Public DS_FIN_Report1 As New System.Data.DataSet("DS_FIN_Report")

    ''' <summary>
    ''' Protected, so the six report forms reach it through their own constructors with a type, a
    ''' report and a title.
    ''' </summary>
    Protected Sub New(ByVal parType As String, ByVal parReport As String, ByVal parTitle As String)
        ' The designer constructor runs first so that GroupBox1, GroupBox3 and the other controls
        ' exist before they are set.
        Me.New()
        FINType = parType
        FINReport = parReport
        Text = parTitle
        GroupBox1.Text = parTitle
        ' Account type (cash or charge basis) applies to the sales journal only.
        GroupBox3.Visible = (parReport = "SALES")
    End Sub

    ''' <summary>
    ''' Resets the defaults every time the form is shown, so earlier choices do not carry over.
    ''' </summary>
    Private Sub FINIMPSales_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' No column of the invoices tells retail from wholesale, so the report covers all.
        Label4.Visible = False
        cboTransType.Visible = False
        ' Index 1 makes a sales journal list invoices by default; index 0 switches FillReport to
        ' listing payments.
        cboAccountType.SelectedIndex = 1
        ' Moves the start date to day 1 of the current month, for example from the 17th back to
        ' the 1st; the end picker keeps its own value.
        DateTimePicker1.Value = DateSerial(Now.Year, Now.Month, 1)
    End Sub

    Private Sub btnShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShow.Click
        FillReport(DateTimePicker1.Value, DateTimePicker2.Value)
    End Sub

    ''' <summary>
    ''' Fills DS_FIN_Report1 (table FIN_REPORT, last row TOTAL) and ListView1 for the days
    ''' parStart to parEnd. Payments (income, or the sales journal on a cash account) list each
    ''' payment; invoices (the sales journal on a charge account, or receivables) list each invoice
    ''' started in the range with its charges and balance, receivables only those with a balance due.
    ''' </summary>
    Public Function FillReport(ByVal parStart As Date, ByVal parEnd As Date) As System.Data.DataTable
        Dim tbl As New System.Data.DataTable("FIN_REPORT")
        ' And binds tighter than Or: INCOME always lists payments, SALES lists payments only at
        ' account index 0, and AR always lists invoices.
        Dim byPayment As Boolean = (FINReport = "INCOME") Or (FINReport = "SALES" And cboAccountType.SelectedIndex = 0)
        ' Every column is text, so amounts are stored already formatted and the totals loop parses
        ' them back with CDbl.
        For Each col As String In {"INVOICE_NUMBER", "DATE", "BASE", "TAX", "TOTAL", "METHOD_OR_BALANCE"}
            tbl.Columns.Add(col, GetType(String))
        Next
        Dim sumBase, sumTax, sumTotal, sumLast As Double
        ' Used only in the company subquery, where the invoice numbers come from the table that
        ' matches the report type.
        Dim invTable As String = If(FINType = "IMP", "tbl_IMPOUNDS", "tbl_TRANSPORTS")
        Dim dateFrom As Date = parStart.Date
        ' Selecting dates before the day after parEnd makes the end day inclusive: an end of 3/31
        ' at 15:00 gives a limit of 4/1 at 00:00, so a payment at 23:59 on 3/31 is kept.
        Dim dateTo As Date = parEnd.Date.AddDays(1)
        Dim cmd As System.Data.OleDb.OleDbCommand
        Dim companyFilter As String = ""
        ' With several companies, the report covers the chosen one.
        If cboCompany.Items.Count > 1 And cboCompany.Text <> "" Then
            ' The subquery adds a third positional ?, which the code places after the two date
            ' tests, so COMPANY_NAME must be the third parameter added.
            companyFilter = " AND INVOICE_NUMBER IN (SELECT INVOICE_NUMBER FROM " & invTable & " WHERE COMPANY_NAME = ?)"
        End If
        Try
            ' The connection string is rebuilt from the global settings on each call, so a switch
            ' to the archive takes effect on the next fill.
            OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, gvUseArchive)
            If byPayment Then
                ' The payment query reuses adapter 1's command and swaps in the impound or
                ' transport payment view.
                cmd = OleDbDataAdapter1.SelectCommand
                cmd.CommandText = "SELECT INVOICE_NUMBER, PAYMENT_BASE_AMOUNT, PAYMENT_CASH, PAYMENT_CHECK, PAYMENT_CREDIT_CARD, PAYMENT_DATE, PAYMENT_TAX_PAID, PAYMENT_TOTAL FROM qry_FIN_PAYMENTS_" & If(FINType = "IMP", "IMPOUND", "TRANSPORT") & "_TOTAL WHERE PAYMENT_DATE >= ? AND PAYMENT_DATE < ?" & companyFilter & " ORDER BY PAYMENT_DATE, INVOICE_NUMBER"
            ElseIf FINType = "IMP" Then
                cmd = OleDbDataAdapter2.SelectCommand
                cmd.CommandText = "SELECT * FROM qry_IMPOUND_PRINT_DATA WHERE IMPOUND_START >= ? AND IMPOUND_START < ?" & companyFilter & " ORDER BY IMPOUND_START, INVOICE_NUMBER"
            Else
                ' Transports use a fresh command on the same connection; it is filled through its
                ' own adapter below.
                cmd = New System.Data.OleDb.OleDbCommand("SELECT * FROM qry_TRANSPORT_PRINT_DATA WHERE TOW_START >= ? AND TOW_START < ?" & companyFilter & " ORDER BY TOW_START, INVOICE_NUMBER", OleDbConnection1)
            End If
            ' The adapter commands are reused across calls, so old parameters are cleared before
            ' the positional ones are added in ? order.
            cmd.Parameters.Clear()
            cmd.Parameters.AddWithValue("DATE_FROM", dateFrom)
            cmd.Parameters.AddWithValue("DATE_TO", dateTo)
            If companyFilter <> "" Then cmd.Parameters.AddWithValue("COMPANY_NAME", cboCompany.Text)

            If byPayment Then
                DS_FIN_IMP_Income1.Clear()
                ' Fill opens and closes the connection itself when it is closed.
                OleDbDataAdapter1.Fill(DS_FIN_IMP_Income1)
                For Each row As System.Data.DataRow In DS_FIN_IMP_Income1.Tables("qry_FIN_PAYMENTS_IMPOUND_TOTAL").Rows
                    ' The first nonzero of cash, check and credit card names the method, so a
                    ' payment of 0 cash and 50 check shows CHECK, a split payment shows only its
                    ' first method, and all zeros show OTHER.
                    Dim method As String = If(FINVal(row("PAYMENT_CASH")) <> 0, "CASH", If(FINVal(row("PAYMENT_CHECK")) <> 0, "CHECK", If(FINVal(row("PAYMENT_CREDIT_CARD")) <> 0, "CREDIT CARD", "OTHER")))
                    ' The row total is base plus tax, computed in FINAddRow.
                    FINAddRow(tbl, row("INVOICE_NUMBER").ToString, row("PAYMENT_DATE"), FINVal(row("PAYMENT_BASE_AMOUNT")), FINVal(row("PAYMENT_TAX_PAID")), method)
                Next
            ElseIf FINType = "IMP" Then
                DS_IMP_Print_Data1.Clear()
                OleDbDataAdapter2.Fill(DS_IMP_Print_Data1)
                ' The lien data goes into the same dataset, beside the print data that the loop
                ' reads.
                DA_Lien_CA.Fill(DS_IMP_Print_Data1)
                Dim pc As New TowAdminWA.pcalc_Core
                For i As Integer = 0 To DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.Count - 1
                    If pcal_CoreInitialization(pc, DS_IMP_Print_Data1, i) Then
                        ' Tax is the lien amount minus its untaxed part: a lien of 107 with 100
                        ' untaxed gives base 100, tax 7 and total 107.
                        FINAddInvoice(tbl, pc.RowData.INVOICE_NUMBER, pc.RowData.IMPOUND_START, pc.LienNoTax, pc.LienAmount - pc.LienNoTax, pc.BalanceDue)
                    Else
                        ' A row that cannot be priced is logged and left out of both the list and
                        ' the totals.
                        AppendSB(Name & ": no amounts for " & DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA(i).INVOICE_NUMBER)
                    End If
                Next
            Else
                Dim da As New System.Data.OleDb.OleDbDataAdapter()
                da.SelectCommand = cmd
                Dim ds As New System.Data.DataSet
                ' A fresh DataSet each time keeps rows from earlier fills out, and the results are
                ' read from its first table.
                da.Fill(ds)
                For Each row As System.Data.DataRow In ds.Tables(0).Rows
                    ' Mileage is the base rate plus each distance times its rate: 50 + 10×2 + 5×3
                    ' + 0 = 85.
                    Dim miles As Double = FINVal(row("tbl_TRANSPORTS.BASE_RATE")) + FINVal(row("PICKUP_DISTANCE")) * FINVal(row("PICKUP_RATE")) + FINVal(row("DROP_DISTANCE")) * FINVal(row("DROP_RATE")) + FINVal(row("EXTRA_MILES")) * FINVal(row("EXTRA_MILES_RATE"))
                    Dim base As Double = miles + FINVal(row("TOTAL_CHARGE"))
                    ' The tax rate is a percent and applies only to mileage; with TOTAL_CHARGE 15,
                    ' a rate of 8 and TOTAL_TAX 1.2, base = 100 and tax = 6.8 + 1.2 = 8.
                    Dim tax As Double = miles * FINVal(row("tbl_TRANSPORTS.TAX_RATE")) / 100 + FINVal(row("TOTAL_TAX"))
                    ' The balance is the total less payments and collections: 108 − 60 − 0 = 48.
                    FINAddInvoice(tbl, row("INVOICE_NUMBER").ToString, row("TOW_START"), base, tax, base + tax - FINVal(row("PAYMENTS_TOTAL")) - FINVal(row("COLLECTIONS")))
                Next
            End If
        Catch ex As Exception
            ' After logging and showing the error, execution goes on, so the total row is built
            ' from whatever rows were added before the failure.
            AppendSB(Name.ToString & ": FillReport")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, vbOKOnly, Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        Finally
            ' Runs on success or failure; closing a connection that is already closed has no
            ' effect.
            OleDbConnection1.Close()
        End Try

        ' The total row and the list.
        Dim count As Integer = tbl.Rows.Count
        For Each row As System.Data.DataRow In tbl.Rows
            sumBase += CDbl(row("BASE"))
            sumTax += CDbl(row("TAX"))
            sumTotal += CDbl(row("TOTAL"))
            ' The last column is summed only for invoices; on payment rows it holds method text,
            ' which CDbl would reject.
            If Not byPayment Then sumLast += CDbl(row("METHOD_OR_BALANCE"))
        Next
        ' The formatted totals parse back with CDbl because FormatNumber's group separators follow
        ' the same culture, for example "1,234.50" gives 1234.5.
        tbl.Rows.Add("TOTAL", "", FormatNumber(sumBase, 2), FormatNumber(sumTax, 2), FormatNumber(sumTotal, 2), If(byPayment, "", FormatNumber(sumLast, 2)))
        ' The list headers are relabelled to match the mode, since the same columns hold payment
        ' or invoice data.
        PaymentDate.Text = If(byPayment, "PAYMENT DATE", "INVOICE DATE")
        BaseAmount.Text = If(byPayment, "BASE PAYMENT", "BASE CHARGE")
        TotalPaid.Text = If(byPayment, "TOTAL PAID", "TOTAL CHARGE")
        PaymentMethod.Text = If(byPayment, "METHOD", "BALANCE DUE")
        ListView1.Items.Clear()
        For Each row As System.Data.DataRow In tbl.Rows
            ' Each cell, the TOTAL row included, becomes one text column of the list item.
            ListView1.Items.Add(New System.Windows.Forms.ListViewItem(Array.ConvertAll(row.ItemArray, Function(o) o.ToString)))
        Next
        ' Three invoices totaling 300 with 48 unpaid read "3 Invoices: $300.00", then "Balance
        ' Due: $48.00" on the next line.
        lblNumberTrans.Text = count & If(byPayment, " Payments: ", " Invoices: ") & FormatCurrency(sumTotal) & If(byPayment, "", vbCrLf & "Balance Due: " & FormatCurrency(sumLast))
        ' Clearing first keeps the set to exactly one FIN_REPORT; adding a second table of the
        ' same name would throw.
        DS_FIN_Report1.Tables.Clear()
        DS_FIN_Report1.Tables.Add(tbl)
        Return tbl
    End Function

    ''' <summary>
    ''' DBNull and Nothing count as 0, so a missing rate or charge drops out of the sums; any other
    ''' value goes through CDbl.
    ''' </summary>
    Private Function FINVal(ByVal parValue As Object) As Double
        If IsDBNull(parValue) OrElse parValue Is Nothing Then Return 0
        Return CDbl(parValue)
    End Function

    Private Sub FINAddRow(ByVal tbl As System.Data.DataTable, ByVal parInvoice As String, ByVal parDate As Object, ByVal parBase As Double, ByVal parTax As Double, ByVal parLast As String)
        ' A DBNull date prints as blank, and other dates print as MM/dd/yyyy.
        tbl.Rows.Add(parInvoice, If(IsDBNull(parDate), "", Format(parDate, "MM/dd/yyyy")), FormatNumber(parBase, 2), FormatNumber(parTax, 2), FormatNumber(parBase + parTax, 2), parLast)
    End Sub

    Private Sub FINAddInvoice(ByVal tbl As System.Data.DataTable, ByVal parInvoice As String, ByVal parDate As Object, ByVal parBase As Double, ByVal parTax As Double, ByVal parBalance As Double)
        ' Receivables list only the invoices that still have a balance due.
        If FINReport = "AR" And Math.Round(parBalance, 2) <= 0 Then Exit Sub
        FINAddRow(tbl, parInvoice, parDate, parBase, parTax, FormatNumber(parBalance, 2))
    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        ' Stops before any database work when there is no printer to print to.
        If Drawing.Printing.PrinterSettings.InstalledPrinters.Count = 0 Then
            ProcessingPause = True
            MsgBox("No printer is installed.", MsgBoxStyle.OkOnly, Text)
            ProcessingPause = False
            Exit Sub
        End If
        ' The report is refilled so the printout matches the current date pickers, not the last
        ' time Show was pressed.
        FillReport(DateTimePicker1.Value, DateTimePicker2.Value)
        Try
            Dim view As New CrystalDecisions.CrystalReports.Engine.ReportDocument
            ' The set's name carries the title and the MM/dd/yyyy range for the report to show.
            DS_FIN_Report1.DataSetName = GroupBox1.Text & " " & Format(DateTimePicker1.Value, "MM/dd/yyyy") & " - " & Format(DateTimePicker2.Value, "MM/dd/yyyy")
            view.SetDataSource(DS_FIN_Report1)
            If DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG.Count > 0 Then
                ' "." leaves the report's own printer in place.
                If DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG(0).PRINT_DEFAULT_PRINTER.ToString <> "." Then
                    view.PrintOptions.PrinterName = DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG(0).PRINT_DEFAULT_PRINTER.ToString
                End If
                ' CInt runs only after the "." and "7" values are excluded, so "." never reaches
                ' the conversion.
                If DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG(0).PRINT_DEFAULT_TRAY.ToString <> "." And DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG(0).PRINT_DEFAULT_TRAY.ToString <> "7" Then
                    SetTray(view.PrintOptions.PaperSource, CInt(DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG(0).PRINT_DEFAULT_TRAY))
                End If
            End If
            view.PrintOptions.PaperOrientation = CrystalDecisions.Shared.PaperOrientation.Portrait
            ' Prints one collated copy; 0 for the start and end pages prints every page.
            view.PrintToPrinter(1, True, 0, 0)
        Catch ex As Exception
            AppendSB(Name.ToString & ": Print")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, vbOKOnly, Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
    End Sub

End Class
