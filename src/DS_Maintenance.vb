' Typed DataSet DS_Maintenance (tbl_TRUCK_MAINTENANCE), written from the code that uses it.
Public Class DS_Maintenance
    Inherits Global.System.Data.DataSet

    Public Sub New()
        Tables.Add(DSTable(Of DataRow).DSColumns(New DataTable(), "tbl_TRUCK_MAINTENANCE", "MAINTENANCE_COST,MAINTENANCE_EXPENSE_DATE,MAINTENANCE_EXPENSE_DESCRIPTION,MAINTENANCE_FUEL,MAINTENANCE_ID*:Int32,MAINTENANCE_ODOMETER,MAINTENANCE_TRUCK_NUMBER"))
    End Sub
End Class
