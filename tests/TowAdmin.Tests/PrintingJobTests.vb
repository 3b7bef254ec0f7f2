' Printing and billing (J27-J31), each job run from the main window's menus on records that the test inserts;
' printed reports end as PDFs of the PDF printer (stubs/printer.sh) in ~/PDF.
Public Class PrintingJobTests

    ' The rows of a query, or of nothing after a statement, on the program's database through its OleDb
    ' stand-in; values as parameters.
    Private Shared Function Query(ByVal sql As String, ParamArray values() As Object) As DataTable
        Dim asm As Reflection.Assembly = GetType(TowAdmin.MainWindow).Assembly
        Using cn = CType(Activator.CreateInstance(asm.GetType("System.Data.OleDb.OleDbConnection"), Connection()), Common.DbConnection)
            cn.Open()
            Dim cmd As Common.DbCommand = cn.CreateCommand()
            cmd.CommandText = sql
            For Each v As Object In values
                Dim p As Common.DbParameter = cmd.CreateParameter()
                p.Value = v
                cmd.Parameters.Add(p)
            Next
            Dim t As New DataTable
            t.Load(cmd.ExecuteReader())
            Return t
        End Using
    End Function

    ' Answers the next InputBox with text.
    Private Shared Sub Answer(ByVal text As String)
        WhenShown("Form", Sub(f)
                              f.Controls.OfType(Of Windows.Forms.TextBox).First.Text = text
                              CType(f.AcceptButton, Windows.Forms.Button).PerformClick()
                          End Sub)
    End Sub

    ' Whether the PDF printer wrote, in the last minutes, a file that holds each text (waits for CUPS to write it).
    Private Shared Function Printed(ParamArray texts() As String) As Boolean
        Dim dir As String = IO.Path.Combine(Environment.GetEnvironmentVariable("HOME"), "PDF")
        Dim until As Date = Now.AddSeconds(30)
        Do
            For Each f As String In If(IO.Directory.Exists(dir), IO.Directory.GetFiles(dir, "*.pdf"), {})
                If IO.File.GetLastWriteTime(f) > Now.AddMinutes(-5) Then
                    Dim txt As String = IO.Path.GetTempFileName()
                    Process.Start("pdftotext", "-layout """ & f & """ " & txt).WaitForExit()
                    Dim s As String = IO.File.ReadAllText(txt)
                    If texts.All(Function(x) s.Contains(x)) Then Return True
                End If
            Next
            Threading.Thread.Sleep(500)
        Loop While Now < until
        Return False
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

    ''' <summary>J27: impound and standard tow invoices, a receipt, a notice and a summary viewed (the invoice printed
    ''' from the view); an envelope and an address label printed straight to the printer and logged.</summary>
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
        Assert.Equal(2L, CLng(Query("SELECT COUNT(*) FROM tbl_PRINT_LOG WHERE PRINT_LOG_INVOICE = ?", inv).Rows(0)(0)))
        w.MdiParent.Close()
    End Sub

End Class
