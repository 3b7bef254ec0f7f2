' Typed DataSet DS_IMP_Charge_Delete (tbl_CHARGES_IMPOUND), written from the code that uses it.
Public Class DS_IMP_Charge_Delete
    Inherits Global.System.Data.DataSet

    Public Sub New()
        Tables.Add(DSTable(Of DataRow).DSColumns(New DataTable(), "tbl_CHARGES_IMPOUND", "CHARGE_ID*:Int32,CHARGE_DESCRIPTION,INVOICE_NUMBER"))
    End Sub
End Class
