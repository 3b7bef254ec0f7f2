' Typed DataSet DS_Charges_Delete (tbl_CHARGES), written from the code that uses it.
Public Class DS_Charges_Delete
    Inherits Global.System.Data.DataSet

    Public Sub New()
        Tables.Add(DSTable(Of DataRow).DSColumns(New DataTable(), "tbl_CHARGES", "CHARGE_CODE!,CHARGE_DESCRIPTION"))
    End Sub
End Class
