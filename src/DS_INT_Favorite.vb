' Typed DataSet DS_INT_Favorite (tbl_FAVORITE), written from the code that uses it.
Public Class DS_INT_Favorite
    Inherits Global.System.Data.DataSet

    Public Sub New()
        Tables.Add(DSTable(Of DataRow).DSColumns(New DataTable(), "tbl_FAVORITE", "FAVORITE_ID*:Int32,FAVORITE_NAME,FAVORITE_URL"))
    End Sub
End Class
