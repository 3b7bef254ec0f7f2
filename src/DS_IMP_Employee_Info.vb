' Typed DataSet DS_IMP_Employee_Info (tbl_EMPLOYEE), written from the code that uses it.
Public Class DS_IMP_Employee_Info
    Inherits Global.System.Data.DataSet

    Public Sub New()
        Tables.Add(DSTable(Of DataRow).DSColumns(New DataTable(), "tbl_EMPLOYEE", "EMPLOYEE_CODE!,INACTIVE:Boolean"))
    End Sub
End Class
