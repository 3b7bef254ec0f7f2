' Typed DataSet DS_VIN (tbl_VIN), written from the code that uses it.
Public Class DS_VIN
    Inherits Global.System.Data.DataSet

    Public Sub New()
        Tables.Add(DSTable(Of DataRow).DSColumns(New DataTable(), "tbl_VIN", "AUTOINT_ID*:Int32,MAKE_ID,MODEL_ID,VIN_ID,YEAR_ID,POS_4,POS_5,POS_6,POS_7,POS_8"))
    End Sub
End Class
