' Typed DataSet DS_IMP_Court_Info (tbl_COURT), written from the code that uses it.
Public Class DS_IMP_Court_Info
    Inherits Global.System.Data.DataSet

    Public Sub New()
        Tables.Add(DSTable(Of DataRow).DSColumns(New DataTable(), "tbl_COURT", "COURT_CODE!,COURT_NAME,INACTIVE:Boolean"))
    End Sub
End Class
