' Standard tows, each run from the main window as its user does it.
Public Class StandardTowJobTests

    ' The first value that a SELECT reads from the test's database, or the SQL run.
    Private Shared Function Saved(ByVal sql As String) As Object
        Dim t As DataTable = Query(sql)
        ' A query with no rows returns Nothing, so an assertion on a missing record compares
        ' against Nothing instead of throwing on Rows(0); for INSERT and UPDATE, the result is
        ' discarded.
        Return If(t.Rows.Count > 0, t.Rows(0)(0), Nothing)
    End Function

    ' WhenShown, once the form has loaded (the busy dialog that a Load shows lets the timer in before its end).
    Private Shared Sub WhenReady(ByVal typeName As String, ByVal act As Action(Of Windows.Forms.Form))
        WhenShown(typeName, Sub(f)
                                ' While SubFormLoading is still set, the handler registers itself
                                ' again for the same form type instead of acting, so act runs only
                                ' on a later callback once loading has finished.
                                If TowAdmin.TowAdminGlobal.SubFormLoading Then WhenReady(typeName, act) Else act(f)
                            End Sub)
    End Sub

    ' StartProgram, with the message boxes of the test only and the details tab's Delete enabled as a licensed
    ' start leaves it (MainWindow.FileMenu.vb; StartProgram leaves it off).
    Private Shared Function Start() As TowAdmin.MainWindow
        ' Clearing Messages here lets each test assert only on the boxes that it caused.
        Messages.Clear()
        Dim w As TowAdmin.MainWindow = StartProgram()
        w.TRNbtnDelete.Enabled = True
        Return w
    End Function

    ' Types into a box as its user does: focus in, text, Tab (the binding takes the text on leaving).
    Private Shared Sub Type(ByVal c As Windows.Forms.Control, ByVal text As String)
        ' Focusing first means the box has a Leave to raise when focus moves on.
        c.Focus()
        c.Text = text
        ' SelectNextControl, moving forward over tab stops and nested controls with wrapping,
        ' moves focus as Tab would, so validation and Leave run and the binding takes the text.
        c.FindForm.SelectNextControl(c, True, True, True, True)
    End Sub

    ' A new invoice through the Main Menu's wizard, Quick Create (no TRNInformation); the main window shows it.
    Private Shared Sub NewInvoice(ByVal w As TowAdmin.MainWindow, ByVal number As String)
        ' The New Transport link is on the Main Menu tab, so that tab is selected before the
        ' click.
        w.MasterTab.SelectedTab = w.TPMainMenu
        ' The handler is registered before the click that opens the wizard, so it is in place when
        ' the form appears.
        WhenReady("TRNNewTransport1", Sub(f)
                                          Dim n As TowAdmin.TRNNewTransport1 = CType(f, TowAdmin.TRNNewTransport1)
                                          n.txtInvoiceNumber.Text = number
                                          n.chkQuickCreate.Checked = True
                                          Run(n.btnAddNew, "PerformClick")
                                      End Sub)
        Run(w.MAINlblNewTransport, "PerformClick")
    End Sub

    ' Invoices of a configured company (the charge and payment dialogs list the invoice's company).
    Private Shared Sub OfCompany()
        ' Every transport row that exists at this point, the new invoice included, is assigned to
        ' ACME; its tax rate of 0 keeps each total equal to its base amount.
        Saved("INSERT INTO tbl_COMPANY_INFO (COMPANY_NAME, TAX_RATE) VALUES ('ACME', 0)")
        Saved("UPDATE tbl_TRANSPORTS SET COMPANY_NAME = 'ACME'")
    End Sub

    ' Clicks a link of the Standard Tow Details tab.
    Private Shared Sub Click(ByVal w As TowAdmin.MainWindow, ByVal link As Windows.Forms.LinkLabel)
        ' Calls the window's handler named after the link plus "_LinkClicked", passing the link as
        ' sender and Nothing as the clicked link; a link whose handler is named otherwise would
        ' fail here.
        Run(w, link.Name & "_LinkClicked", link, New Windows.Forms.LinkLabelLinkClickedEventArgs(Nothing))
    End Sub

    ' The New Standard Tow Invoice wizard, then TRNInformation; the main window shows the new invoice.
    <Fact>
    Public Sub NewStandardTowInvoice()
        Dim w As TowAdmin.MainWindow = Start()
        Dim whole As Boolean
        WhenReady("TRNNewTransport1", Sub(f)
                                          CType(f, TowAdmin.TRNNewTransport1).txtInvoiceNumber.Text = "T-100"
                                          ' TRNInformation is registered inside the wizard's
                                          ' handler, before Add New, because Add New is the step
                                          ' that opens it.
                                          WhenReady("TRNInformation", Sub(i)
                                                                          Dim t As TowAdmin.TRNInformation = CType(i, TowAdmin.TRNInformation)
                                                                          whole = t.IMPbtnApply.Bottom <= t.IMPbtnApply.Parent.ClientSize.Height ' the bottom row is not cut off
                                                                          ' The name is typed through Type so that the binding
                                                                          ' holds JANE before Apply saves it.
                                                                          Type(t.TOWtxtContactName, "JANE")
                                                                          Run(t.IMPbtnApply, "PerformClick")
                                                                      End Sub)
                                          Run(CType(f, TowAdmin.TRNNewTransport1).btnAddNew, "PerformClick")
                                      End Sub)
        Run(w.MAINlblNewTransport, "PerformClick")
        Assert.True(whole)
        Assert.Equal("T-100", w.TRNlblInvoiceNumberData.Text)
        ' The contact name is read from the database, so the check proves that Apply saved the
        ' name and not only that the form showed it.
        Assert.Equal("JANE", Saved("SELECT CONTACT_NAME FROM tbl_TRANSPORTS WHERE INVOICE_NUMBER = 'T-100'"))
        Assert.Empty(Messages)
        w.MdiParent.Close()
    End Sub

    ' Rule: a number in use is refused (the wizard stays open) and no second invoice is made.
    <Fact>
    Public Sub InvoiceNumberInUseIsRefused()
        Dim w As TowAdmin.MainWindow = Start()
        ' The first invoice T-600 is made normally; the second attempt below reuses its number.
        NewInvoice(w, "T-600")
        WhenReady("TRNNewTransport1", Sub(f)
                                          Dim n As TowAdmin.TRNNewTransport1 = CType(f, TowAdmin.TRNNewTransport1)
                                          n.txtInvoiceNumber.Text = "T-600"
                                          ' Add New with the number in use shows one box and
                                          ' leaves the wizard open, so Cancel is needed to close
                                          ' it.
                                          Run(n.btnAddNew, "PerformClick")
                                          Run(n.btnCancel, "PerformClick")
                                      End Sub)
        w.MasterTab.SelectedTab = w.TPMainMenu
        Run(w.MAINlblNewTransport, "PerformClick")
        Assert.Equal({"Create New Invoice: OK"}, Messages)
        ' COUNT(*) over the whole table is 1, so the refused attempt added no row.
        Assert.Equal(1, CInt(Saved("SELECT COUNT(*) FROM tbl_TRANSPORTS")))
        w.MdiParent.Close()
    End Sub

    ' Charges added, edited and deleted from the billing tab; the totals and balance follow them. A quantity
    ' that is not a number is refused with a message.
    <Fact>
    Public Sub ChargesAddEditDelete()
        Dim w As TowAdmin.MainWindow = Start()
        ' One charge code, at 25 each with no tax, is the first and only entry in the charge list.
        Saved("INSERT INTO tbl_CHARGES (CHARGE_CODE, CHARGE_DESCRIPTION, CHARGE_BASE, CHARGE_TAX) VALUES ('WINCH', 'WINCHING', 25, 0)")
        NewInvoice(w, "T-200")
        ' This runs after NewInvoice so that the UPDATE reaches T-200.
        OfCompany()
        Dim seen As New List(Of String)
        WhenReady("TRNInformation", Sub(f)
                                        Dim t As TowAdmin.TRNInformation = CType(f, TowAdmin.TRNInformation)
                                        WhenReady("TRNChargesAdd", Sub(c)
                                                                       Dim a As TowAdmin.TRNChargesAdd = CType(c, TowAdmin.TRNChargesAdd)
                                                                       a.cboChargeList.SelectedIndex = 0
                                                                       ' Setting SelectedIndex in code does not raise
                                                                       ' SelectionChangeCommitted, so the handler is run
                                                                       ' directly to fill in the chosen charge.
                                                                       Run(a, "cboChargeList_SelectionChangeCommitted")
                                                                       Type(a.txtQTY, "two")
                                                                       Run(a.btnUpdate, "PerformClick")
                                                                       ' The quantity "two" is expected to bring the two
                                                                       ' boxes recorded here and to leave XProcessCount at
                                                                       ' 0, with no charge added.
                                                                       seen.Add(String.Join(",", Messages) & " " & TowAdmin.TowAdminGlobal.XProcessCount)
                                                                       ' Clearing here keeps the final Assert.Empty to the
                                                                       ' boxes that come after the refused quantity.
                                                                       Messages.Clear()
                                                                       ' 2 × 25 gives a charge net and a balance of 50.
                                                                       Type(a.txtQTY, "2")
                                                                       Run(a.btnUpdate, "PerformClick")
                                                                   End Sub)
                                        Run(t.BILbtnChargeAdd, "PerformClick")
                                        seen.Add(t.BILlvwCharges.Items.Count & " " & t.BILlblChargeNet.Text & " " & t.TRNlblBalanceDue.Text)
                                        ' The saved row holds the code WINCH, and column 1 of the
                                        ' list shows its description.
                                        seen.Add(Saved("SELECT CHARGE_CODE FROM tbl_CHARGES_TRANSPORT") & " " & t.BILlvwCharges.Items(0).SubItems(1).Text)
                                        t.BILlvwCharges.Items(0).Selected = True
                                        WhenReady("TRNChargesEdit", Sub(c)
                                                                        Dim d As TowAdmin.TRNChargesEdit = CType(c, TowAdmin.TRNChargesEdit)
                                                                        ' 3 × 25 raises the net and the balance to 75.
                                                                        Type(d.txtQTY, "3")
                                                                        Run(d.btnUpdate, "PerformClick")
                                                                    End Sub)
                                        Run(t.BILbtnChargeEdit, "PerformClick")
                                        seen.Add(t.BILlvwCharges.Items.Count & " " & t.BILlblChargeNet.Text & " " & t.TRNlblBalanceDue.Text)
                                        t.BILlvwCharges.Items(0).Selected = True
                                        ' Confirming with Yes deletes the only charge, so the
                                        ' count and both totals drop to 0.
                                        WhenReady("TRNChargesDelete", Sub(c) Run(CType(c, TowAdmin.TRNChargesDelete).btnYes, "PerformClick"))
                                        Run(t.BILbtnChargeDelete, "PerformClick")
                                        seen.Add(t.BILlvwCharges.Items.Count & " " & t.BILlblChargeNet.Text & " " & t.TRNlblBalanceDue.Text)
                                        Run(t.IMPbtnApply, "PerformClick")
                                    End Sub)
        Click(w, w.TRNCharges)
        Assert.Equal({"TowAdmin: OK,Invalid Number: OK 0", "1 " & FormatCurrency(50) & " " & FormatCurrency(50), "WINCH WINCHING", "1 " & FormatCurrency(75) & " " & FormatCurrency(75), "0 " & FormatCurrency(0) & " " & FormatCurrency(0)}, seen)
        ' This checks that the delete reached the database and not only the list.
        Assert.Equal(0, CInt(Saved("SELECT COUNT(*) FROM tbl_CHARGES_TRANSPORT WHERE INVOICE_NUMBER = 'T-200'")))
        Assert.Empty(Messages)
        w.MdiParent.Close()
    End Sub

    ' Payments added, edited and deleted from the billing tab against a charge of 50; the balance follows;
    ' two more of the same day queued for QuickBooks.
    <Fact>
    Public Sub PaymentsAddEditDelete()
        Dim w As TowAdmin.MainWindow = Start()
        NewInvoice(w, "T-300")
        OfCompany()
        ' The charge of 2 × 25 = 50 is inserted directly, so the balance starts at 50.
        Saved("INSERT INTO tbl_CHARGES_TRANSPORT (CHARGE_BASE_RATE, CHARGE_CODE, CHARGE_DESCRIPTION, CHARGE_QTY, CHARGE_TAX_RATE, INVOICE_NUMBER) VALUES (25, 'WINCH', 'WINCHING', 2, 0, 'T-300')")
        Dim seen As New List(Of String)
        WhenReady("TRNInformation", Sub(f)
                                        Dim t As TowAdmin.TRNInformation = CType(f, TowAdmin.TRNInformation)
                                        WhenReady("TRNPaymentsAdd", Sub(c)
                                                                        Dim a As TowAdmin.TRNPaymentsAdd = CType(c, TowAdmin.TRNPaymentsAdd)
                                                                        ' A payment of 30 against 50 leaves a balance of 20.
                                                                        Type(a.txtAmountPaid, "30")
                                                                        Run(a.btnUpdate, "PerformClick")
                                                                    End Sub)
                                        Run(t.BILbtnPaymentAdd, "PerformClick")
                                        seen.Add(t.BILlvwPayments.Items.Count & " " & t.BILlblPaymentNet.Text & " " & t.TRNlblBalanceDue.Text)
                                        t.BILlvwPayments.Items(0).Selected = True
                                        WhenReady("TRNPaymentsEdit", Sub(c)
                                                                         Dim d As TowAdmin.TRNPaymentsEdit = CType(c, TowAdmin.TRNPaymentsEdit)
                                                                         ' Editing the payment to 40 leaves a balance of 10.
                                                                         Type(d.txtAmountPaid, "40")
                                                                         Run(d.btnUpdate, "PerformClick")
                                                                     End Sub)
                                        Run(t.BILbtnPaymentEdit, "PerformClick")
                                        seen.Add(t.BILlvwPayments.Items.Count & " " & t.BILlblPaymentNet.Text & " " & t.TRNlblBalanceDue.Text)
                                        t.BILlvwPayments.Items(0).Selected = True
                                        WhenReady("TRNPaymentsDelete", Sub(c) Run(CType(c, TowAdmin.TRNPaymentsDelete).btnYes, "PerformClick"))
                                        ' Deleting the only payment returns the balance to the
                                        ' full 50.
                                        Run(t.BILbtnPaymentDelete, "PerformClick")
                                        seen.Add(t.BILlvwPayments.Items.Count & " " & t.BILlblPaymentNet.Text & " " & t.TRNlblBalanceDue.Text)
                                        ' Two payments, 30 and then 20, are made on the same day,
                                        ' and each is flagged for the QuickBooks export queue.
                                        For Each amount As String In {"30", "20"}
                                            WhenReady("TRNPaymentsAdd", Sub(c)
                                                                            Dim a As TowAdmin.TRNPaymentsAdd = CType(c, TowAdmin.TRNPaymentsAdd)
                                                                            Type(a.txtAmountPaid, amount)
                                                                            a.chkQBExport.Checked = True
                                                                            Run(a.btnUpdate, "PerformClick")
                                                                        End Sub)
                                            Run(t.BILbtnPaymentAdd, "PerformClick")
                                        Next
                                        Run(t.IMPbtnApply, "PerformClick")
                                    End Sub)
        Click(w, w.TRNPayments)
        Assert.Equal({"1 " & FormatCurrency(30) & " " & FormatCurrency(20), "1 " & FormatCurrency(40) & " " & FormatCurrency(10), "0 " & FormatCurrency(0) & " " & FormatCurrency(50)}, seen)
        ' The first payment was deleted, so only the two queued payments remain.
        Assert.Equal(2, CInt(Saved("SELECT COUNT(*) FROM tbl_PAYMENTS_TRANSPORT WHERE INVOICE_NUMBER = 'T-300'")))
        ' Two payments of the same day queued for QuickBooks: each queue row holds its own payment.
        Assert.Equal(2, CInt(Saved("SELECT COUNT(DISTINCT p.PAYMENT_ID) FROM tbl_QB_PPE q JOIN tbl_PAYMENTS_TRANSPORT p ON p.PAYMENT_ID = q.QB_PPE_PAYMENT_ID WHERE q.QB_PPE_INVOICE = 'T-300'")))
        Assert.Empty(Messages)
        w.MdiParent.Close()
    End Sub

    ' The tow, vehicle, billing and misc tabs edited, a discount applied and collections set; all read back
    ' on reopening. A Mercury VIN decoded on the vehicle tab gives its model and body, a 2004 Pontiac its model,
    ' a Toyota of a model not listed its body.
    <Fact>
    Public Sub EditTabsDiscountAndCollections()
        Dim w As TowAdmin.MainWindow = Start()
        NewInvoice(w, "T-500")
        Saved("INSERT INTO tbl_CHARGES_TRANSPORT (CHARGE_BASE_RATE, CHARGE_CODE, CHARGE_DESCRIPTION, CHARGE_QTY, CHARGE_TAX_RATE, INVOICE_NUMBER) VALUES (25, 'WINCH', 'WINCHING', 2, 0, 'T-500')")
        ' An active employee with code DRV1 gives the driver list an entry to select.
        Saved("INSERT INTO tbl_EMPLOYEE (EMPLOYEE_CODE, EMPLOYEE_NAME, INACTIVE) VALUES ('DRV1', 'DRIVER ONE', 0)")
        Dim decoded As String = ""
        WhenReady("TRNInformation", Sub(f)
                                        Dim t As TowAdmin.TRNInformation = CType(f, TowAdmin.TRNInformation)
                                        Type(t.TOWtxtContactName, "JANE")
                                        t.TOWcboDriver.SelectedIndex = t.TOWcboDriver.FindStringExact("DRV1")
                                        ' FindStringExact selects by the code's text, and the
                                        ' committed handler is run because a selection made in
                                        ' code does not raise it.
                                        Run(t, "TOWcboDriver_SelectionChangeCommitted")
                                        Type(t.TOWcboCondition, "RUNS")
                                        ' Tab 1 is the vehicle tab; 2 and 3 below are billing and
                                        ' misc.
                                        t.IMPtbcMain.SelectedIndex = 1
                                        t.VEHtxtVINDecode.Text = "1MEFM75W8YA000000"
                                        Run(t.VEHbtnDecodeVIN, "PerformClick")
                                        ' The labels are read after each decode, because the next
                                        ' decode overwrites them.
                                        decoded = t.VEHlblVINDecodeModelInfo.Text & " " & t.VEHlblVINDecodeBodyInfo.Text
                                        t.VEHtxtVINDecode.Text = "1G2HZ54Y74U000000"
                                        Run(t.VEHbtnDecodeVIN, "PerformClick")
                                        decoded &= ", " & t.VEHlblVINDecodeYearInfo.Text & " " & t.VEHlblVINDecodeModelInfo.Text
                                        t.VEHtxtVINDecode.Text = "JT2AA00Z0Y0000000"
                                        Run(t.VEHbtnDecodeVIN, "PerformClick")
                                        decoded &= ", " & t.VEHlblVINDecodeBodyInfo.Text
                                        Type(t.VEHtxtMake, "FORD")
                                        t.IMPtbcMain.SelectedIndex = 2
                                        Type(t.BILtxtPONumber, "PO-7")
                                        Type(t.BILtxtCustDiscount, "10")
                                        Run(t.BILbtnApplyDiscount, "PerformClick")
                                        t.BILchkCollections.Checked = True
                                        ' The collections date button fills the date label, which
                                        ' is read back below only as not empty.
                                        Run(t.BILbtnCollectionsDate, "PerformClick")
                                        t.IMPtbcMain.SelectedIndex = 3
                                        ' The comments box is typed into only after Edit has been
                                        ' clicked.
                                        Run(t.MSCbtnEditComments, "PerformClick")
                                        Type(t.MSCtxtComments, "CALLED OWNER")
                                        Run(t.IMPbtnApply, "PerformClick")
                                    End Sub)
        ' The Tow Information link opens TRNInformation for the edits; the Vehicle Information
        ' link below opens it again to read them back, and Cancel closes it without saving.
        Click(w, w.TRNTowInformation)
        Dim seen As String = ""
        WhenReady("TRNInformation", Sub(f)
                                        Dim t As TowAdmin.TRNInformation = CType(f, TowAdmin.TRNInformation)
                                        ' The values are read from the reopened form, so they come
                                        ' from what was saved and not from the first form.
                                        seen = String.Join(" ", t.TOWtxtContactName.Text, t.TOWcboDriver.Text, t.TOWcboCondition.Text, t.VEHtxtMake.Text, t.BILtxtPONumber.Text, Val(t.BILtxtCollections.Text), t.TRNlblBalanceDue.Text, t.BILchkCollections.Checked, t.BILlblCollectionsDate.Text <> "", t.MSCtxtComments.Text)
                                        Run(t.IMPbtnCancel, "PerformClick")
                                    End Sub)
        Click(w, w.TRNVehicleInformation)
        ' Against the 50 of charges, the reopened form is expected to show 5 in the collections
        ' box and a balance due of 45.
        Assert.Equal("JANE DRV1 RUNS FORD PO-7 5 " & FormatCurrency(45) & " True True CALLED OWNER", seen)
        Assert.Equal("GRAND MARQUIS LS 4 DR SEDAN, 2004 BONNEVILLE GXP, 2D SED", decoded)
        ' The selected driver is saved as the invoice's EMPLOYEE_CODE.
        Assert.Equal("DRV1", Saved("SELECT EMPLOYEE_CODE FROM tbl_TRANSPORTS WHERE INVOICE_NUMBER = 'T-500'"))
        Assert.Empty(Messages)
        w.MdiParent.Close()
    End Sub

    ' Navigation: the Active Std Tow link lists both invoices; the details tab's buttons move between
    ' them; Delete removes the shown invoice with its charges and payments.
    <Fact>
    Public Sub NavigateAndDelete()
        Dim w As TowAdmin.MainWindow = Start()
        NewInvoice(w, "T-400")
        NewInvoice(w, "T-401")
        ' A charge and a payment on T-401 let the delete be checked across all three of its
        ' tables.
        Saved("INSERT INTO tbl_CHARGES_TRANSPORT (CHARGE_BASE_RATE, CHARGE_CODE, CHARGE_DESCRIPTION, CHARGE_QTY, CHARGE_TAX_RATE, INVOICE_NUMBER) VALUES (25, 'WINCH', 'WINCHING', 2, 0, 'T-401')")
        Saved("INSERT INTO tbl_PAYMENTS_TRANSPORT (INVOICE_NUMBER, PAYMENT_BASE_AMOUNT, PAYMENT_TAX_PAID, PAYMENT_DATE) VALUES ('T-401', 10, 0, #12/1/2026#)")
        w.MasterTab.SelectedTab = w.TPMainMenu
        Click(w, w.MAINlblSTDActiveText)
        ' The label reads "1 of  2", with two spaces, for the first of the two active invoices.
        Assert.Equal("1 of  2", w.TRNlblNavLocation.Text)
        Run(w.TRNbtnLast, "PerformClick")
        Assert.Equal("T-401", w.TRNlblInvoiceNumberData.Text)
        Run(w.TRNbtnNavPrev, "PerformClick")
        Assert.Equal("T-400", w.TRNlblInvoiceNumberData.Text)
        Run(w.TRNbtnNavNext, "PerformClick")
        Assert.Equal("T-401", w.TRNlblInvoiceNumberData.Text)
        WhenReady("TRNDelete", Sub(f) Run(CType(f, TowAdmin.TRNDelete).btnYes, "PerformClick"))
        ' Delete removes the invoice on show, T-401, and the view falls back to T-400.
        Run(w.TRNbtnDelete, "PerformClick")
        Assert.Equal("T-400", w.TRNlblInvoiceNumberData.Text)
        Run(w.TRNbtnNavFirst, "PerformClick")
        Assert.Equal("T-400", w.TRNlblInvoiceNumberData.Text)
        ' No row for T-401 is left in the transport, charge or payment table.
        For Each table As String In {"tbl_TRANSPORTS", "tbl_CHARGES_TRANSPORT", "tbl_PAYMENTS_TRANSPORT"}
            Assert.Equal(0, CInt(Saved("SELECT COUNT(*) FROM " & table & " WHERE INVOICE_NUMBER = 'T-401'")))
        Next
        ' Only T-400 remains among the transports.
        Assert.Equal(1, CInt(Saved("SELECT COUNT(*) FROM tbl_TRANSPORTS")))
        Assert.Empty(Messages)
        w.MdiParent.Close()
    End Sub

End Class
