' Typed DataSet DS_TRN_Invoice (tbl_TRANSPORTS), written from the code that uses it.
Public Class DS_TRN_Invoice
    Inherits Global.System.Data.DataSet

    Public Sub New()
        Tables.Add(DSTable(Of DataRow).DSColumns(New DataTable(), "tbl_TRANSPORTS", "INVOICE_NUMBER!"))
    End Sub
End Class
