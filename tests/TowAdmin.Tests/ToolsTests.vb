' In a process of its own: File > Verify Database runs the program's full database update (several minutes
' here), then the Import40 clean, the printer check and the invoice clean of the bulk update tool.
Public Class ToolsTests

    ' Level 1 cleans the invoices: a company name left as "." is filled in.
    <Fact>
    Public Sub VerifyDatabaseFillsMissingCompanyNames()
        Dim w As TowAdmin.MainWindow = ToolsJobTests.Start()
        TowAdmin.TowAdminCo.CompanyName1 = "VERIFY CO"
        ToolsJobTests.Execute("INSERT INTO tbl_IMPOUNDS (INVOICE_NUMBER, COMPANY_NAME) VALUES ('V1', '.')")
        ToolsJobTests.WhenOpen("PrintConfig", Sub(f) f.Close())
        ToolsJobTests.Answer(w.mnuVerifyDatabaseL1, "PerformClick")
        Assert.Equal("VERIFY CO", ToolsJobTests.Execute("SELECT COMPANY_NAME FROM tbl_IMPOUNDS WHERE INVOICE_NUMBER = 'V1'"))
        w.MdiParent.Close()
    End Sub

End Class
