''' <summary>
''' Builds a one-table data set named DS_IMP_Print_Data, binds it to the receipt report, and exports
''' it as a PDF to the temp folder. The raw file text is then checked for the PDF header, the report
''' name, a header row of column names joined by " | ", and the data row. Inside the data row, the
''' parentheses of the owner name appear escaped with backslashes, as PDF string literals require.
''' </summary>
Public Class ReportTests

    ''' <summary>A receipt report of the program, given a data set, exports a PDF that lists the data.</summary>
    <Fact>
    Public Sub ExportWritesThePdfListingOfTheReportData()
        Dim ds As New DataSet("DS_IMP_Print_Data")
        Dim t As DataTable = ds.Tables.Add("tbl_IMPOUND")
        t.Columns.Add("INVOICE_NUMBER")
        t.Columns.Add("OWNER_NAME")
        t.Rows.Add("I-20431", "JANE (J) DOE")
        Dim file As String = IO.Path.Combine(IO.Path.GetTempPath(), "ReportTests.pdf")
        Using report As New TowAdmin.CR_XI_RECEIPT_IMPOUND_RO
            report.SetDataSource(ds)
            report.ExportOptions.ExportFormatType = CrystalDecisions.Shared.ExportFormatType.PortableDocFormat
            report.ExportOptions.DestinationOptions = New CrystalDecisions.Shared.DiskFileDestinationOptions With {.DiskFileName = file}
            report.Export()
        End Using
        Dim pdf As String = IO.File.ReadAllText(file)
        Assert.StartsWith("%PDF-1.4", pdf)
        Assert.Contains("(Report CR_XI_RECEIPT_IMPOUND_RO) Tj", pdf)
        Assert.Contains("(INVOICE_NUMBER | OWNER_NAME) Tj", pdf)
        Assert.Contains("(I-20431 | JANE \(J\) DOE) Tj", pdf)
    End Sub

End Class
