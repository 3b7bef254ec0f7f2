' Typed DataSet DS_DSP_Delete (tbl_DISPATCH), written from the code that uses it.
Public Class DS_DSP_Delete
    Inherits Global.System.Data.DataSet

    Public Sub New()
        Tables.Add(DSTable(Of DataRow).DSColumns(New DataTable(), "tbl_DISPATCH", "CALL_NUMBER!"))
    End Sub
End Class
