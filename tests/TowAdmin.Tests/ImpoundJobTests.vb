' Impounds (J01, J02): a new impound invoice is made by IMPNewImpound1 on a copy of the upgraded database
' (TestDatabase) and read back by IMPInformation.
Public Class ImpoundJobTests

    <Fact>
    Public Sub NewImpoundInvoiceIsSavedAndReadBack()
        NewDatabase()
        Using f As New TowAdmin.IMPNewImpound1
            f.OleDbConnection1.ConnectionString = TowAdmin.TowAdminGlobal.SetConnectionString("MDE", "USELOCAL", "USELOCAL", False)
            f.txtInvoiceNumber.Text = "T100"
            Run(f, "btnAddNew_Click", Nothing, EventArgs.Empty)
        End Using
        Assert.Equal("T100", TowAdmin.TowAdminGlobal.IMPSQLCriteria)
        TowAdmin.TowAdminGlobal.SubTPIndex = 0
        Using i As New TowAdmin.IMPInformation
            Run(i, "IMPInformation_Load", Nothing, EventArgs.Empty)
            Dim t As DataTable = CType(i.DS_tbl_IMPOUNDS1, DataSet).Tables("tbl_IMPOUNDS")
            Assert.Equal(1, t.Rows.Count)
            Assert.Equal("T100", t.Rows(0)("INVOICE_NUMBER"))
        End Using
    End Sub

End Class
