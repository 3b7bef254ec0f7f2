' Typed DataSet DS_tbl_IMPOUNDS_storage_lot (tbl_IMPOUNDS), written from the code that uses it.
Public Class DS_tbl_IMPOUNDS_storage_lot
    Inherits Global.System.Data.DataSet

    Public Sub New()
        Tables.Add(DSTable(Of DataRow).DSColumns(New DataTable(), "tbl_IMPOUNDS", "IMPOUND_LOT"))
    End Sub
End Class
