' The Search tab from the main window, on records of its own: for impounds a date range, an invoice range
' (two input boxes), a custom criterion and a search that matches nothing, then the CSV export of the results;
' the standard tow date range; the dispatch custom search on a pickup date range.
Public Class SearchJobTests

    ''' <summary>
    ''' Joins the invoice numbers of the impound results with spaces, in list order, so an empty
    ''' list gives "".
    ''' </summary>
    Private Shared Function Listed(ByVal w As TowAdmin.MainWindow) As String
        Return String.Join(" ", w.FNDIMPlvwInventory.Items.Cast(Of Windows.Forms.ListViewItem).Select(Function(i) i.Text))
    End Function

    <Fact>
    Public Sub ImpoundSearchesFindExactlyTheMatchingRecordsAndExportThem()
        Dim w As TowAdmin.MainWindow = StartProgram()
        ' 101 and 102 start in March and 103 in April; 101 and 103 are billed to ACME.
        AddRow("tbl_IMPOUNDS", "INVOICE_NUMBER", 101, "IMPOUND_START", #3/2/2024#, "BILLING_NAME", "ACME")
        AddRow("tbl_IMPOUNDS", "INVOICE_NUMBER", 102, "IMPOUND_START", #3/20/2024#, "BILLING_NAME", "BETA")
        AddRow("tbl_IMPOUNDS", "INVOICE_NUMBER", 103, "IMPOUND_START", #4/1/2024#, "BILLING_NAME", "ACME")

        w.MasterTab.SelectedTab = w.TPSearch : w.SearchTab.SelectedTab = w.TPImpoundSearch
        ' The range from March 1 to March 31 takes in 101 and 102 but not 103.
        w.FNDIMPdtpStartDate.Value = #3/1/2024# : w.FNDIMPdtpEndDate.Value = #3/31/2024#
        Run(w.FNDIMPbtnImpoundDateRange, "PerformClick")
        Assert.Equal("101 102", Listed(w))

        ' The invoice range button asks for two numbers through input boxes; the timer answers
        ' them in order, 102 and then 103.
        Dim answers As New Queue(Of String)({"102", "103"})
        Dim t As New Windows.Forms.Timer With {.Interval = 300}
        ' A Windows Forms timer still ticks while the input box blocks the click. Each tick
        ' answers only visible forms from outside the program's assembly that hold a text box, one
        ' queued answer per box, and confirms each through its AcceptButton.
        AddHandler t.Tick, Sub()
                               For Each f As Windows.Forms.Form In OpenForms()
                                   Dim box As Windows.Forms.TextBox = f.Controls.OfType(Of Windows.Forms.TextBox).FirstOrDefault
                                   If f.Visible AndAlso box IsNot Nothing AndAlso answers.Count > 0 AndAlso f.GetType.Assembly IsNot GetType(TowAdmin.MainWindow).Assembly Then
                                       box.Text = answers.Dequeue()
                                       f.AcceptButton.PerformClick()
                                   End If
                               Next
                           End Sub
        t.Start()
        Run(w.FNDIMPbtnInvoiceRange, "PerformClick")
        ' The timer is stopped so that it cannot answer a later dialog.
        t.Stop()
        Assert.Equal("102 103", Listed(w))

        w.FNDIMPchkUse1.Checked = True
        ' The single criterion BILLING NAME EQUALS ACME matches 101 and 103, whatever their dates.
        w.FNDIMPcboDBSelect1.Text = "BILLING NAME" : w.FNDIMPcboOperand1.Text = "EQUALS" : w.FNDIMPtxtCriteria1.Text = "ACME"
        Run(w.FNDIMPbtnExecuteSearch, "PerformClick")
        Assert.Equal("101 103", Listed(w))
        ' Row 1 of the result table is 103, the April record, read through its typed columns.
        Assert.Equal("ACME", w.DS_IMP_Find_Results1.qry_IMPOUND_INFO(1).BILLING_NAME)
        Assert.Equal(#4/1/2024#, w.DS_IMP_Find_Results1.qry_IMPOUND_INFO(1).IMPOUND_START)

        ' The export writes to the current directory, so the file is deleted first to keep one
        ' from an earlier run from passing the checks.
        IO.File.Delete("ExportIMP.csv")
        w.FNDIMPcboPrintReport.SelectedItem = "Export to CSV"
        Run(w.FNDIMPbtnPrintReport, "PerformClick")
        Dim rows() As String = IO.File.ReadAllLines("ExportIMP.csv")
        ' The three lines are a header and the two results, and each result starts with its
        ' invoice number in single quotes.
        Assert.Equal(3, rows.Length)
        Assert.StartsWith("'101',", rows(1))
        Assert.StartsWith("'103',", rows(2))

        Messages.Clear()
        ' NOBODY matches no billing name, so the list empties and the Record Not Found box is
        ' shown, which Messages records with the answer OK.
        w.FNDIMPtxtCriteria1.Text = "NOBODY"
        Run(w.FNDIMPbtnExecuteSearch, "PerformClick")
        Assert.Equal("", Listed(w))
        Assert.Contains("Record Not Found: OK", Messages)
        w.MdiParent.Close()
    End Sub

    <Fact>
    Public Sub TowAndDispatchDateRangesListTheMatchingRecords()
        Dim w As TowAdmin.MainWindow = StartProgram()
        ' Only 201 has a tow start in March.
        AddRow("tbl_TRANSPORTS", "INVOICE_NUMBER", 201, "TOW_START", #3/5/2024#)
        AddRow("tbl_TRANSPORTS", "INVOICE_NUMBER", 202, "TOW_START", #5/5/2024#)
        ' D-2 is inserted before D-1, but the search is expected to list D-1 first, and to leave
        ' out D-3, whose pickup is in April.
        AddRow("tbl_DISPATCH", "CALL_NUMBER", "D-2", "VEHICLE_MAKE", "FORD", "PICKUP_TIME_ACTUAL", #3/20/2024 9:15:00 AM#)
        AddRow("tbl_DISPATCH", "CALL_NUMBER", "D-1", "VEHICLE_MAKE", "HONDA", "PICKUP_TIME_ACTUAL", #3/2/2024 8:00:00 AM#)
        AddRow("tbl_DISPATCH", "CALL_NUMBER", "D-3", "VEHICLE_MAKE", "KIA", "PICKUP_TIME_ACTUAL", #4/1/2024 8:00:00 AM#)

        w.MasterTab.SelectedTab = w.TPSearch : w.SearchTab.SelectedTab = w.TPTransportSearch
        w.FNDTRNdtpStartDate.Value = #3/1/2024# : w.FNDTRNdtpEndDate.Value = #3/31/2024#
        Run(w.FNDTRNbtnDateRange, "PerformClick")
        Assert.Equal({"201"}, w.FNDTRNlvwInventory.Items.Cast(Of Windows.Forms.ListViewItem).Select(Function(i) i.Text).ToArray)

        w.SearchTab.SelectedTab = w.TPDispatchSearch
        ' The date range takes part in the dispatch search only with this box checked.
        w.FNDDSPchkUseDateRange.Checked = True
        w.FNDDSPdtpStartDate.Value = #3/1/2024# : w.FNDDSPdtpEndDate.Value = #3/31/2024#
        Run(w.FNDDSPbtnExecuteSearch, "PerformClick")
        Dim rows As Windows.Forms.ListView.ListViewItemCollection = w.FNDDSPlvwFindSum.Items
        Assert.Equal({"D-1", "D-2"}, rows.Cast(Of Windows.Forms.ListViewItem).Select(Function(i) i.Text).ToArray)
        Assert.Equal("HONDA", rows(0).SubItems(3).Text)
        ' Column 9 holds the pickup time formatted as MM/dd/yyyy HH:mm.
        Assert.Equal("03/02/2024 08:00", rows(0).SubItems(9).Text)
        w.MdiParent.Close()
    End Sub

End Class
