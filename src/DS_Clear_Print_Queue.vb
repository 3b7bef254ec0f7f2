' Typed DataSet DS_Clear_Print_Queue (tbl_IMPOUNDS), written from the code that uses it.
Public Class DS_Clear_Print_Queue
    Inherits Global.System.Data.DataSet

    Public Sub New()
        Tables.Add(DSTable(Of DataRow).DSColumns(New DataTable(), "tbl_IMPOUNDS", "INVOICE_NUMBER!,PRINT_AVR:Boolean,PRINT_NOCAS:Boolean,PRINT_NOI:Boolean,ABANDONED:Boolean,REMOVE_INVENTORY:Boolean,HOLD_TIME:Single,AVR_RETURNED:DateTime"))
    End Sub
End Class
