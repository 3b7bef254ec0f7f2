' Printing and billing, each job run from the main window's menus on records that the test inserts;
' printed reports end as PDFs of the PDF printer (stubs/printer.sh) in ~/PDF.
Public Class PrintingJobTests

    ' Whether the PDF printer wrote, in the last minutes, a file that holds each text (waits for CUPS to write it).
    Private Shared Function Printed(ParamArray texts() As String) As Boolean
        Return PrintedText(texts) <> ""
    End Function

    ' The text of the first recent PDF that holds all the texts, or "" after 30 seconds.
    Private Shared Function PrintedText(ParamArray texts() As String) As String
        Dim dir As String = IO.Path.Combine(Environment.GetEnvironmentVariable("HOME"), "PDF")
        Dim until As Date = Now.AddSeconds(30)
        Do
            For Each f As String In If(IO.Directory.Exists(dir), IO.Directory.GetFiles(dir, "*.pdf"), {})
                If IO.File.GetLastWriteTime(f) > Now.AddMinutes(-5) Then
                    Dim txt As String = IO.Path.GetTempFileName()
                    Process.Start("pdftotext", "-layout """ & f & """ " & txt).WaitForExit()
                    Dim s As String = IO.File.ReadAllText(txt)
                    If texts.All(Function(x) s.Contains(x)) Then Return s
                End If
            Next
            Threading.Thread.Sleep(500)
        Loop While Now < until
        Return ""
    End Function

    ' Clicks a menu item that asks for an invoice number and opens the print view; returns what the view shows
    ' (a report printed straight to the printer shows nothing), after printing it from the view when print is set.
    Private Shared Function Preview(ByVal item As Windows.Forms.MenuItem, ByVal inv As String, Optional ByVal print As Boolean = False) As String
        Dim shown As String = ""
        Answer(inv)
        WhenShown("PRINT_VIEW", Sub(f)
                                    Dim v As Windows.Forms.Control = f.Controls.Find("CrystalReportViewer1", True)(0)
                                    If v.Visible Then shown = v.Controls(0).Text
                                    If print Then Run(f, "btnPrint_Click")
                                    f.Close()
                                End Sub)
        Run(item, "PerformClick")
        Return shown
    End Function

    ''' <summary>Impound and standard tow invoices, a receipt, a notice and a summary viewed (the invoice printed
    ''' from the view); an envelope, an address label and the CA towing fees notice of the invoice entered printed
    ''' straight to the printer and logged.</summary>
    <Fact>
    Public Sub InvoicesReceiptsEnvelopesAndLabelsPrint()
        Dim w As TowAdmin.MainWindow = StartProgram()
        Dim inv As String = "P" & Now.ToString("HHmmssfff")
        Query("INSERT INTO tbl_IMPOUNDS (INVOICE_NUMBER, RO_NAME, RO_ADDRESS, RO_CITY) VALUES (?, ?, ?, ?)", inv, "RO " & inv, "12 ELM ST", "SALEM")
        Query("INSERT INTO tbl_TRANSPORTS (INVOICE_NUMBER, OWNER_NAME) VALUES (?, ?)", inv, "OWNER " & inv)
        Assert.Contains("RO " & inv, Preview(w.mnuItemizedImpoundRO, inv, True))
        Assert.True(Printed("Report CR_XI_BILLING_IMPOUND_RO2", "RO " & inv))
        Assert.Contains("OWNER " & inv, Preview(w.mnuItemizedTransportIN, inv))
        Assert.Contains("RO " & inv, Preview(w.mnuReceiptRO, inv))
        Assert.Contains("RO " & inv, Preview(w.mnuOptionsNotice, inv))
        Assert.Contains("RO " & inv, Preview(w.mnuInvoiceSummaryIMP, inv))
        Assert.Equal("", Preview(w.mnuEnvelopeRO, inv))
        Assert.True(Printed("Report CR_XI_ENVELOPE_RO_x", "RO " & inv))
        Preview(w.mnuLabelAddressRO, inv)
        Assert.True(Printed("Report CR_XI_ADDRESS_RO", "RO " & inv))
        Preview(w.mnuCATowingFeesAccessNoticePrint, inv)
        Assert.True(Printed("Report CR_CA_CVC22651_07", "RO " & inv))
        Assert.Equal(3L, CLng(Query("SELECT COUNT(*) FROM tbl_PRINT_LOG WHERE PRINT_LOG_INVOICE = ?", inv).Rows(0)(0)))
        w.MdiParent.Close()
    End Sub

    ' A control of a form by its field's name.
    Private Shared Function Ctl(ByVal f As Windows.Forms.Form, ByVal name As String) As Object
        Return f.GetType.GetProperty(name, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public).GetValue(f)
    End Function

    ' A standard tow by the company TOWCO for the billing account ACME, towed 40 days ago, with a base rate and no tax.
    Private Shared Sub NewTow(ByVal inv As String, ByVal rate As Decimal, Optional ByVal daysAgo As Integer = 40)
        If Query("SELECT COUNT(*) FROM tbl_COMPANY_INFO").Rows(0)(0) = 0 Then
            Query("INSERT INTO tbl_COMPANY_INFO (COMPANY_NAME, TAX_RATE, BASE_RATE, MILEAGE_RATE) VALUES ('TOWCO', 0, 0, 0)")
            Query("INSERT INTO tbl_BILLING (BILLING_CODE, BILLING_NAME, BILLING_ADDRESS, BILLING_CITY, BILLING_STATE, BILLING_ZIP, BILLING_PHONE, BILLING_BASE, BILLING_RATE, BILLING_COMPANY) VALUES ('ACME', 'ACME', '1 MAIN ST', 'SALEM', 'OR', '97301', '555-0100', 0, 0, 'TOWCO')")
        End If
        Query("INSERT INTO tbl_TRANSPORTS (INVOICE_NUMBER, OWNER_NAME, COMPANY_NAME, BILLING_NAME, BASE_RATE, TAX_RATE, EXTRA_MILES, EXTRA_MILES_RATE, PICKUP_DISTANCE, PICKUP_RATE, DROP_DISTANCE, DROP_RATE, COLLECTIONS, TOW_START, TOW_END) VALUES (?, ?, 'TOWCO', 'ACME', ?, 0, 0, 0, 0, 0, 0, 0, 0, ?, ?)",
              inv, "OWNER " & inv, rate, Today.AddDays(-daysAgo), Today.AddDays(-daysAgo))
        Dots("tbl_TRANSPORTS")
    End Sub

    ' As the program keeps its records: "." in each text field left empty.
    Private Shared Sub Dots(ByVal table As String)
        For Each c As DataColumn In Query("SELECT * FROM " & table & " WHERE 1 = 0").Columns
            If c.DataType Is GetType(String) Then Query("UPDATE " & table & " SET " & c.ColumnName & " = '.' WHERE " & c.ColumnName & " IS NULL")
        Next
    End Sub

    ''' <summary>Payments received from one billing account against two of its standard tow invoices, the second
    ''' larger than owed (saved in full as the code does; the invoice leaves the list of balances due); a receipt
    ''' applied to invoices of both kinds counts each payment once in what is left unapplied.</summary>
    <Fact>
    Public Sub PaymentsReceivedAgainstTheInvoicesOfAnAccount()
        Dim w As TowAdmin.MainWindow = StartProgram()
        Dim inv As String = "R" & Now.ToString("HHmmssfff")
        NewTow(inv & "A", 100) : NewTow(inv & "B", 80)
        Dim listed As New List(Of String)
        WhenShown("ReceivePayments", Sub(f)
                                         Dim list As Windows.Forms.ListView = Ctl(f, "STDlvwInvoiceList")
                                         Ctl(f, "STDcboReceived").Text = "ACME"
                                         Run(f, "STDbtnInvoiceSearch_Click")
                                         For Each pay As String() In {({"A", "60"}), ({"B", "95"})}
                                             list.Items.Cast(Of Windows.Forms.ListViewItem).First(Function(i) i.Text = inv & pay(0)).Checked = True
                                             Run(f, "STDbtnNewPayment_Click")
                                             Ctl(f, "STDtxtAmountPaid").Text = pay(1)
                                             Ctl(f, "STDchkCash").Checked = True
                                             Run(f, "STDbtnApply_Click")
                                         Next
                                         listed.AddRange(list.Items.Cast(Of Windows.Forms.ListViewItem).Select(Function(i) i.Text & " " & i.SubItems(2).Text))
                                         f.Close()
                                     End Sub)
        Run(w.mnuReceivePayments, "PerformClick")
        Assert.Equal({inv & "A $40.00"}, listed)
        Dim paid As DataTable = Query("SELECT INVOICE_NUMBER, PAYMENT_BASE_AMOUNT, PAYMENT_CASH FROM tbl_PAYMENTS_TRANSPORT ORDER BY INVOICE_NUMBER")
        Assert.Equal({inv & "A", inv & "B"}, paid.Rows.Cast(Of DataRow).Select(Function(r) r(0).ToString))
        Assert.Equal({60D, 95D}, paid.Rows.Cast(Of DataRow).Select(Function(r) CDec(r(1))))
        ' A receipt of 200 applied to both tows and to an impound (30 + 30 + 40) leaves 100 unapplied.
        AddRow("tbl_PAYMENTS_RECEIVED", "PAYMENT_ID", inv, "PAYMENT_DATE", Today, "PAYMENT_AMOUNT", 200D)
        For Each pay As Object() In {({"tbl_PAYMENTS_TRANSPORT", inv & "A", 30D}), ({"tbl_PAYMENTS_TRANSPORT", inv & "B", 30D}), ({"tbl_PAYMENTS_IMPOUND", inv, 40D})}
            Query("INSERT INTO " & pay(0) & " (INVOICE_NUMBER, PAYMENT_DATE, PAYMENT_BASE_AMOUNT, PAYMENT_TAX_PAID, PAYMENT_RECEIVED_ID) VALUES (?, ?, ?, 0, ?)", pay(1), Today, pay(2), inv)
        Next
        Assert.Equal(100D, CDec(Query("SELECT UNAPPLIED_PAYMENT FROM qry_PAYMENTS_RECEIVED_TOTAL WHERE PAYMENT_ID = ?", inv).Rows(0)(0)))
        w.MdiParent.Close()
    End Sub

    ''' <summary>The window opened from the Billing menu, past the database checks that its load runs; the billing
    ''' statement of an account printed; in the collections manager its unpaid invoice listed, marked ready for
    ''' collections with the amount due and exported to CSV (opened for viewing), with no error box.</summary>
    <Fact>
    Public Sub BillingStatementAndCollections()
        Dim w As TowAdmin.MainWindow = StartProgram()
        Dim inv As String = "S" & Now.ToString("HHmmssfff")
        NewTow(inv, 120)
        NewTow(inv & "B", 75)
        ' The collection rows are kept in the other order than the list shows the invoices.
        Query("INSERT INTO tbl_RC_DATA (RC_DATA_STD_INVOICE) VALUES (?)", inv & "B")
        Query("INSERT INTO tbl_RC_DATA (RC_DATA_STD_INVOICE) VALUES (?)", inv)
        Dim listed As New List(Of String)
        WhenLoaded("BillingSoA", Sub(f)
                                    Dim customers As Windows.Forms.ListView = Ctl(f, "lvwCustomerList")
                                    customers.Items.Cast(Of Windows.Forms.ListViewItem).First(Function(i) i.Text = "ACME").Selected = True
                                    CType(Ctl(f, "dtpStartingDate"), Windows.Forms.DateTimePicker).Value = Today.AddDays(-60)
                                    Run(f, "mnuPrintSelectedTransport_Click")
                                    Ctl(f, "COLcboReportType").Text = "Balance Due, Not Marked Ready"
                                    Run(f, "COLbtnRunReport_Click")
                                    Dim list As Windows.Forms.ListView = Ctl(f, "COLlvwInvoiceList")
                                    listed.AddRange(list.Items.Cast(Of Windows.Forms.ListViewItem).Select(Function(i) i.Text & " " & i.SubItems(3).Text))
                                    For Each i As Windows.Forms.ListViewItem In list.Items
                                        i.Checked = True
                                    Next
                                    Ctl(f, "COLcboActionType").Text = "Mark as Ready + Set Date + Amount + Export"
                                    Run(f, "COLbtnExecute_Click")
                                    f.Close()
                                End Sub)
        Messages.Clear()
        Run(w.mnuCollections, "PerformClick")
        Assert.Empty(Messages)
        Assert.True(Printed("Report CR_XI_BILLING_STATEMENT_TRANSPORT", inv))
        Assert.Equal({inv & " $120.00", inv & "B $75.00"}, listed.OrderBy(Function(s) s, StringComparer.Ordinal))
        Dim rc As DataRow = Query("SELECT RC_DATA_COLLECTION_READY, RC_DATA_COLLECTION_AMOUNT FROM tbl_RC_DATA WHERE RC_DATA_STD_INVOICE = ?", inv).Rows(0)
        Assert.True(CBool(rc(0)))
        Assert.Equal(120D, CDec(rc(1)))
        Assert.Equal(75D, CDec(Query("SELECT RC_DATA_COLLECTION_AMOUNT FROM tbl_RC_DATA WHERE RC_DATA_STD_INVOICE = ?", inv & "B").Rows(0)(0)))
        Assert.Contains(inv, IO.File.ReadAllText(IO.Path.Combine(CurDir(), "ExportCollectionsCSV.csv")))
        w.MdiParent.Close()
    End Sub

    ''' <summary>The 30-60 days overdue report prints the unpaid standard tows of 40 and 59 days ago, the 60-90 report the one of
    ''' 75 days ago and not the one of 59.</summary>
    <Fact>
    Public Sub OverdueReportPrintsTheUnpaidTow()
        Dim w As TowAdmin.MainWindow = StartProgram()
        Dim inv As String = "O" & Now.ToString("HHmmssfff")
        NewTow(inv, 75)
        ' A tow 59 days old is in the 30-60 report alone; the 60-90 report starts at 60 days.
        NewTow(inv & "B", 75, 59) : NewTow(inv & "C", 75, 75)
        WhenShown("TRN3060Over", Sub(f)
                                     Run(f, "btn3060Over_Click")
                                     Run(f, "btn6090Over_Click")
                                     f.Close()
                                 End Sub)
        Run(w.mnu306090Over, "PerformClick")
        Assert.True(Printed("Report CR_XI_3060", inv, inv & "B"))
        Dim sixty As String = PrintedText("Report CR_XI_6090", inv & "C")
        Assert.NotEqual("", sixty)
        Assert.DoesNotContain(inv & "B", sixty)
        w.MdiParent.Close()
    End Sub

    ' Keeps the program's windows working (as the user waits) until done, for at most a minute.
    Private Class Waiter
        Public Done As Func(Of Boolean)
        Public Sub Wait()
            Dim until As Date = Now.AddMinutes(1)
            While Not Done() AndAlso Now < until
                Windows.Forms.Application.DoEvents()
                Threading.Thread.Sleep(100)
            End While
        End Sub
    End Class

    Private Shared Sub WaitFor(ByVal done As Func(Of Boolean))
        Run(New Waiter With {.Done = done}, "Wait")
    End Sub

    ''' <summary>The PDF printer chosen for reports, a print set made, the set queued in the print manager for an
    ''' impound and printed by it; an envelope printed from the menu listed and certified in the certificate of mailing.</summary>
    <Fact>
    Public Sub PrintManagerPrintsTheQueueAndTheCertificateOfMailing()
        Dim w As TowAdmin.MainWindow = StartProgram()
        Dim inv As String = "M" & Now.ToString("HHmmssfff")
        Query("INSERT INTO tbl_IMPOUNDS (INVOICE_NUMBER, RO_NAME, RO_ADDRESS, RO_CITY, RO_STATE, RO_ZIP) VALUES (?, ?, '12 ELM ST', 'SALEM', 'OR', '97301')", inv, "RO " & inv)
        Dots("tbl_IMPOUNDS")
        WhenShown("PrintConfig", Sub(f)
                                     Run(f, "mnuChangeReports_Click")
                                     CType(Ctl(f, "cboPrintersInstalled"), Windows.Forms.ComboBox).SelectedItem = "PDF"
                                     Run(f, "btnSave_Click")
                                     f.Close()
                                 End Sub)
        Run(w.mnuPrintConfiguration, "PerformClick")
        Assert.Equal("PDF", Query("SELECT PRINT_DEFAULT_PRINTER FROM tbl_PRINT_CONFIG").Rows(0)(0))
        Preview(w.mnuEnvelopeRO, inv)
        Run(w.mnuPrintManager, "PerformClick")
        Dim pm As Windows.Forms.Form = Windows.Forms.Application.OpenForms.OfType(Of TowAdmin.PrintManager).Last
        WaitFor(Function() pm.Visible)
        WhenShown("PrintSetManager", Sub(f)
                                         Run(f, "SUMbtnCreateNew_Click")
                                         Ctl(f, "txtSetName").Text = "SET " & inv
                                         Run(f, "btnSaveName_Click")
                                         Ctl(f, "DETcboReportType").Text = "RECEIPT IMPOUND (RO)"
                                         Ctl(f, "DETtxtQTY").Text = "1"
                                         Run(f, "DETbtnAdd_Click")
                                         f.Close()
                                     End Sub)
        Run(pm, "btnPrintSet_Click")
        Ctl(pm, "txtInvoiceNumber").Text = inv
        CType(Ctl(pm, "cboReportType"), Windows.Forms.ComboBox).SelectedItem = "SET " & inv
        Ctl(pm, "txtQTY").Text = "1"
        Run(pm, "btnAddToPrint_Click")
        Run(pm, "btnPrintAll_Click")
        Ctl(pm, "chkActivatePM").Checked = True
        WaitFor(Function() Query("SELECT COUNT(*) FROM tbl_PRINT_MGR WHERE PRINT_MGR_INVOICE = ? AND PRINT_MGR_STATUS = 2", inv).Rows(0)(0) > 0)
        Assert.True(Printed("Report CR_XI_RECEIPT_IMPOUND_RO", "| " & inv, "RO " & inv))
        Run(w.mnuPrintCertificateofMailing, "PerformClick")
        WaitFor(Function() CType(Ctl(pm, "TC_Main"), Windows.Forms.TabControl).SelectedIndex = 1)
        Run(pm, "COMbtnLoad_Click")
        Dim list As Windows.Forms.ListView = Ctl(pm, "COMlvwPrintList")
        Assert.Equal({inv}, list.Items.Cast(Of Windows.Forms.ListViewItem).Select(Function(i) i.Text))
        list.Items(0).Checked = True
        Ctl(pm, "COMtxt1stClass").Text = "0.73"
        Ctl(pm, "COMtxtCertified").Text = "4.85"
        Run(pm, "COMbtnPrintCertofMail_Click")
        Assert.True(Printed("Report CR_XI_CERT_OF_MAIL", "RO " & inv))
        w.MdiParent.Close()
    End Sub

End Class
