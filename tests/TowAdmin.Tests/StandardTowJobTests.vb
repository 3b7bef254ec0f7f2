' Standard tows (J08-J10), each run from the main window as its user does it.
Public Class StandardTowJobTests

    ' A value as saved (the program's OleDb stand-in: System.Data.OleDb is ambiguous here).
    Private Shared Function Saved(ByVal sql As String) As Object
        Dim a As Reflection.Assembly = GetType(TowAdmin.MainWindow).Assembly
        Using c As Common.DbConnection = CType(Activator.CreateInstance(a.GetType("System.Data.OleDb.OleDbConnection"), Connection()), Common.DbConnection)
            c.Open()
            Return CType(Activator.CreateInstance(a.GetType("System.Data.OleDb.OleDbCommand"), sql, c), Common.DbCommand).ExecuteScalar()
        End Using
    End Function

    ' WhenShown, once the form has loaded (the busy dialog that a Load shows lets the timer in before its end).
    Private Shared Sub WhenReady(ByVal typeName As String, ByVal act As Action(Of Windows.Forms.Form))
        WhenShown(typeName, Sub(f)
                                If TowAdmin.TowAdminGlobal.SubFormLoading Then WhenReady(typeName, act) Else act(f)
                            End Sub)
    End Sub

    ' StartProgram, a second time in the process too (MainWindowLoading is True at the program's start), with
    ' the details tab's Delete enabled as a licensed start leaves it (MainWindow.44.vb).
    Private Shared Function Start() As TowAdmin.MainWindow
        TowAdmin.TowAdminGlobal.MainWindowLoading = True
        Messages.Clear()
        Dim w As TowAdmin.MainWindow = StartProgram()
        w.TRNbtnDelete.Enabled = True
        Return w
    End Function

    ' Types into a box as its user does: focus in, text, Tab (the binding takes the text on leaving).
    Private Shared Sub Type(ByVal c As Windows.Forms.Control, ByVal text As String)
        c.Focus()
        c.Text = text
        c.FindForm.SelectNextControl(c, True, True, True, True)
    End Sub

    ' A new invoice through the Main Menu's wizard, Quick Create (no TRNInformation); the main window shows it.
    Private Shared Sub NewInvoice(ByVal w As TowAdmin.MainWindow, ByVal number As String)
        w.MasterTab.SelectedTab = w.TPMainMenu
        WhenReady("TRNNewTransport1", Sub(f)
                                          Dim n As TowAdmin.TRNNewTransport1 = CType(f, TowAdmin.TRNNewTransport1)
                                          n.txtInvoiceNumber.Text = number
                                          n.chkQuickCreate.Checked = True
                                          Run(n.btnAddNew, "PerformClick")
                                      End Sub)
        Run(w.MAINlblNewTransport, "PerformClick")
    End Sub

    ' Clicks a link of the Standard Tow Details tab.
    Private Shared Sub Click(ByVal w As TowAdmin.MainWindow, ByVal link As Windows.Forms.LinkLabel)
        Run(w, link.Name & "_LinkClicked", link, New Windows.Forms.LinkLabelLinkClickedEventArgs(Nothing))
    End Sub

    ' J08: the New Standard Tow Invoice wizard, then TRNInformation; the main window shows the new invoice.
    <Fact>
    Public Sub NewStandardTowInvoice()
        Dim w As TowAdmin.MainWindow = Start()
        WhenReady("TRNNewTransport1", Sub(f)
                                          CType(f, TowAdmin.TRNNewTransport1).txtInvoiceNumber.Text = "T-100"
                                          WhenReady("TRNInformation", Sub(i)
                                                                          Dim t As TowAdmin.TRNInformation = CType(i, TowAdmin.TRNInformation)
                                                                          Type(t.TOWtxtContactName, "JANE")
                                                                          Run(t.IMPbtnApply, "PerformClick")
                                                                      End Sub)
                                          Run(CType(f, TowAdmin.TRNNewTransport1).btnAddNew, "PerformClick")
                                      End Sub)
        Run(w.MAINlblNewTransport, "PerformClick")
        Assert.Equal("T-100", w.TRNlblInvoiceNumberData.Text)
        Assert.Equal("JANE", Saved("SELECT CONTACT_NAME FROM tbl_TRANSPORTS WHERE INVOICE_NUMBER = 'T-100'"))
        Assert.Empty(Messages)
        w.MdiParent.Close()
    End Sub

    ' J09: charges added, edited and deleted from the billing tab; the totals and balance follow them.
    <Fact>
    Public Sub ChargesAddEditDelete()
        Dim w As TowAdmin.MainWindow = Start()
        Saved("INSERT INTO tbl_CHARGES (CHARGE_CODE, CHARGE_DESCRIPTION, CHARGE_BASE, CHARGE_TAX) VALUES ('WINCH', 'WINCHING', 25, 0)")
        NewInvoice(w, "T-200")
        Dim seen As New List(Of String)
        WhenReady("TRNInformation", Sub(f)
                                        Dim t As TowAdmin.TRNInformation = CType(f, TowAdmin.TRNInformation)
                                        WhenReady("TRNChargesAdd", Sub(c)
                                                                       Dim a As TowAdmin.TRNChargesAdd = CType(c, TowAdmin.TRNChargesAdd)
                                                                       a.cboChargeList.SelectedIndex = 0
                                                                       Run(a, "cboChargeList_SelectionChangeCommitted")
                                                                       Type(a.txtQTY, "2")
                                                                       Run(a.btnUpdate, "PerformClick")
                                                                   End Sub)
                                        Run(t.BILbtnChargeAdd, "PerformClick")
                                        seen.Add(t.BILlvwCharges.Items.Count & " " & t.BILlblChargeNet.Text & " " & t.TRNlblBalanceDue.Text)
                                        t.BILlvwCharges.Items(0).Selected = True
                                        WhenReady("TRNChargesEdit", Sub(c)
                                                                        Dim d As TowAdmin.TRNChargesEdit = CType(c, TowAdmin.TRNChargesEdit)
                                                                        Type(d.txtQTY, "3")
                                                                        Run(d.btnUpdate, "PerformClick")
                                                                    End Sub)
                                        Run(t.BILbtnChargeEdit, "PerformClick")
                                        seen.Add(t.BILlvwCharges.Items.Count & " " & t.BILlblChargeNet.Text & " " & t.TRNlblBalanceDue.Text)
                                        t.BILlvwCharges.Items(0).Selected = True
                                        WhenReady("TRNChargesDelete", Sub(c) Run(CType(c, TowAdmin.TRNChargesDelete).btnYes, "PerformClick"))
                                        Run(t.BILbtnChargeDelete, "PerformClick")
                                        seen.Add(t.BILlvwCharges.Items.Count & " " & t.BILlblChargeNet.Text & " " & t.TRNlblBalanceDue.Text)
                                        Run(t.IMPbtnApply, "PerformClick")
                                    End Sub)
        Click(w, w.TRNCharges)
        Assert.Equal({"1 " & FormatCurrency(50) & " " & FormatCurrency(50), "1 " & FormatCurrency(75) & " " & FormatCurrency(75), "0 " & FormatCurrency(0) & " " & FormatCurrency(0)}, seen)
        Assert.Equal(0, CInt(Saved("SELECT COUNT(*) FROM tbl_CHARGES_TRANSPORT WHERE INVOICE_NUMBER = 'T-200'")))
        Assert.Empty(Messages)
        w.MdiParent.Close()
    End Sub

    ' J09: payments added, edited and deleted from the billing tab against a charge of 50; the balance follows.
    <Fact>
    Public Sub PaymentsAddEditDelete()
        Dim w As TowAdmin.MainWindow = Start()
        NewInvoice(w, "T-300")
        Saved("INSERT INTO tbl_CHARGES_TRANSPORT (CHARGE_BASE_RATE, CHARGE_CODE, CHARGE_DESCRIPTION, CHARGE_QTY, CHARGE_TAX_RATE, INVOICE_NUMBER) VALUES (25, 'WINCH', 'WINCHING', 2, 0, 'T-300')")
        Dim seen As New List(Of String)
        WhenReady("TRNInformation", Sub(f)
                                        Dim t As TowAdmin.TRNInformation = CType(f, TowAdmin.TRNInformation)
                                        WhenReady("TRNPaymentsAdd", Sub(c)
                                                                        Dim a As TowAdmin.TRNPaymentsAdd = CType(c, TowAdmin.TRNPaymentsAdd)
                                                                        Type(a.txtAmountPaid, "30")
                                                                        Run(a.btnUpdate, "PerformClick")
                                                                    End Sub)
                                        Run(t.BILbtnPaymentAdd, "PerformClick")
                                        seen.Add(t.BILlvwPayments.Items.Count & " " & t.BILlblPaymentNet.Text & " " & t.TRNlblBalanceDue.Text)
                                        t.BILlvwPayments.Items(0).Selected = True
                                        WhenReady("TRNPaymentsEdit", Sub(c)
                                                                         Dim d As TowAdmin.TRNPaymentsEdit = CType(c, TowAdmin.TRNPaymentsEdit)
                                                                         Type(d.txtAmountPaid, "40")
                                                                         Run(d.btnUpdate, "PerformClick")
                                                                     End Sub)
                                        Run(t.BILbtnPaymentEdit, "PerformClick")
                                        seen.Add(t.BILlvwPayments.Items.Count & " " & t.BILlblPaymentNet.Text & " " & t.TRNlblBalanceDue.Text)
                                        t.BILlvwPayments.Items(0).Selected = True
                                        WhenReady("TRNPaymentsDelete", Sub(c) Run(CType(c, TowAdmin.TRNPaymentsDelete).btnYes, "PerformClick"))
                                        Run(t.BILbtnPaymentDelete, "PerformClick")
                                        seen.Add(t.BILlvwPayments.Items.Count & " " & t.BILlblPaymentNet.Text & " " & t.TRNlblBalanceDue.Text)
                                        Run(t.IMPbtnApply, "PerformClick")
                                    End Sub)
        Click(w, w.TRNPayments)
        Assert.Equal({"1 " & FormatCurrency(30) & " " & FormatCurrency(20), "1 " & FormatCurrency(40) & " " & FormatCurrency(10), "0 " & FormatCurrency(0) & " " & FormatCurrency(50)}, seen)
        Assert.Equal(0, CInt(Saved("SELECT COUNT(*) FROM tbl_PAYMENTS_TRANSPORT WHERE INVOICE_NUMBER = 'T-300'")))
        Assert.Empty(Messages)
        w.MdiParent.Close()
    End Sub

    ' J10 and navigation: the Active Std Tow link lists both invoices; the details tab's buttons move between
    ' them; Delete removes the shown invoice with its charges and payments.
    <Fact>
    Public Sub NavigateAndDelete()
        Dim w As TowAdmin.MainWindow = Start()
        NewInvoice(w, "T-400")
        NewInvoice(w, "T-401")
        Saved("INSERT INTO tbl_CHARGES_TRANSPORT (CHARGE_BASE_RATE, CHARGE_CODE, CHARGE_DESCRIPTION, CHARGE_QTY, CHARGE_TAX_RATE, INVOICE_NUMBER) VALUES (25, 'WINCH', 'WINCHING', 2, 0, 'T-401')")
        Saved("INSERT INTO tbl_PAYMENTS_TRANSPORT (INVOICE_NUMBER, PAYMENT_BASE_AMOUNT, PAYMENT_TAX_PAID, PAYMENT_DATE) VALUES ('T-401', 10, 0, #12/1/2026#)")
        w.MasterTab.SelectedTab = w.TPMainMenu
        Click(w, w.MAINlblSTDActiveText)
        Assert.Equal("1 of  2", w.TRNlblNavLocation.Text)
        Run(w.TRNbtnLast, "PerformClick")
        Assert.Equal("T-401", w.TRNlblInvoiceNumberData.Text)
        Run(w.TRNbtnNavPrev, "PerformClick")
        Assert.Equal("T-400", w.TRNlblInvoiceNumberData.Text)
        Run(w.TRNbtnNavNext, "PerformClick")
        Assert.Equal("T-401", w.TRNlblInvoiceNumberData.Text)
        WhenReady("TRNDelete", Sub(f) Run(CType(f, TowAdmin.TRNDelete).btnYes, "PerformClick"))
        Run(w.TRNbtnDelete, "PerformClick")
        Assert.Equal("T-400", w.TRNlblInvoiceNumberData.Text)
        Run(w.TRNbtnNavFirst, "PerformClick")
        Assert.Equal("T-400", w.TRNlblInvoiceNumberData.Text)
        For Each table As String In {"tbl_TRANSPORTS", "tbl_CHARGES_TRANSPORT", "tbl_PAYMENTS_TRANSPORT"}
            Assert.Equal(0, CInt(Saved("SELECT COUNT(*) FROM " & table & " WHERE INVOICE_NUMBER = 'T-401'")))
        Next
        Assert.Equal(1, CInt(Saved("SELECT COUNT(*) FROM tbl_TRANSPORTS")))
        Assert.Empty(Messages)
        w.MdiParent.Close()
    End Sub

End Class
