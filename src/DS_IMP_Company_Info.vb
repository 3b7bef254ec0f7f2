' Typed DataSet DS_IMP_Company_Info (tbl_COMPANY_INFO), written from the code that uses it.
Public Class DS_IMP_Company_Info
    Inherits Global.System.Data.DataSet

    Public Sub New()
        Tables.Add(DSTable(Of DataRow).DSColumns(New DataTable(), "tbl_COMPANY_INFO", "COMPANY_STATE,TAX_RATE:Single,COMPANY_NAME!"))
    End Sub
End Class
