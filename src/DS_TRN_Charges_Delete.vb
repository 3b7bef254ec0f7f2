' Typed DataSet DS_TRN_Charges_Delete (tbl_CHARGES_TRANSPORT), written from the code that uses it.
Public Class DS_TRN_Charges_Delete
    Inherits Global.System.Data.DataSet

    Public Sub New()
        Tables.Add(DSTable(Of DataRow).DSColumns(New DataTable(), "tbl_CHARGES_TRANSPORT", "CHARGE_ID*:Int32,CHARGE_DESCRIPTION,INVOICE_NUMBER"))
    End Sub
End Class
