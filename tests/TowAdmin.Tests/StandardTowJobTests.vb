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

    ' Types into a box as its user does: focus in, text, Tab (the binding takes the text on leaving).
    Private Shared Sub Type(ByVal c As Windows.Forms.Control, ByVal text As String)
        c.Focus()
        c.Text = text
        c.FindForm.SelectNextControl(c, True, True, True, True)
    End Sub

    ' J08: the New Standard Tow Invoice wizard, then TRNInformation; the main window shows the new invoice.
    <Fact>
    Public Sub NewStandardTowInvoice()
        Dim w As TowAdmin.MainWindow = StartProgram()
        WhenShown("TRNNewTransport1", Sub(f)
                                          CType(f, TowAdmin.TRNNewTransport1).txtInvoiceNumber.Text = "T-100"
                                          WhenShown("TRNInformation", Sub(i)
                                                                          Dim t As TowAdmin.TRNInformation = CType(i, TowAdmin.TRNInformation)
                                                                          Type(t.TOWtxtContactName, "JANE")
                                                                          Run(t.IMPbtnApply, "PerformClick")
                                                                      End Sub)
                                          Run(CType(f, TowAdmin.TRNNewTransport1).btnAddNew, "PerformClick")
                                      End Sub)
        Run(w.MAINlblNewTransport, "PerformClick")
        Assert.Equal("T-100", w.TRNlblInvoiceNumberData.Text)
        Assert.Equal("JANE", Saved("SELECT CONTACT_NAME FROM tbl_TRANSPORTS WHERE INVOICE_NUMBER = 'T-100'"))
        w.MdiParent.Close()
    End Sub

End Class
