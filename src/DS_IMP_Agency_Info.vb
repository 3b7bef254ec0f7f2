' Typed DataSet DS_IMP_Agency_Info (tbl_AGENCY), written from the code that uses it.
Public Class DS_IMP_Agency_Info
    Inherits Global.System.Data.DataSet

    Public Sub New()
        Tables.Add(DSTable(Of DataRow).DSColumns(New DataTable(), "tbl_AGENCY", "AGENCY_CODE!,AGENCY_DAILY_RATE:Decimal,AGENCY_HOURLY_RATE:Decimal,AGENCY_NAME,INACTIVE:Boolean"))
    End Sub
End Class
