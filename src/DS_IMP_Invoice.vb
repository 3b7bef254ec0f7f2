' Typed DataSet DS_IMP_Invoice (tbl_IMPOUNDS), written from the code that uses it.
Public Class DS_IMP_Invoice
    Inherits Global.System.Data.DataSet

    Public Sub New()
        Tables.Add(DSTable(Of DataRow).DSColumns(New DataTable(), "tbl_IMPOUNDS", "INVOICE_NUMBER!"))
    End Sub
End Class
