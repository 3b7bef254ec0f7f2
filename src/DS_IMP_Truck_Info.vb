' Typed DataSet DS_IMP_Truck_Info (tbl_TRUCK), written from the code that uses it.
Public Class DS_IMP_Truck_Info
    Inherits Global.System.Data.DataSet

    Public Sub New()
        Tables.Add(DSTable(Of DataRow).DSColumns(New DataTable(), "tbl_TRUCK", "TRUCK_NUMBER!,INACTIVE:Boolean"))
    End Sub
End Class
