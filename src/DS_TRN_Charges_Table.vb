' Typed DataSet DS_TRN_Charges_Table (tbl_CHARGES_TRANSPORT), written from the code that uses it.
Public Class DS_TRN_Charges_Table
    Inherits Global.System.Data.DataSet

    Public Sub New()
        Tables.Add(DSTable(Of DataRow).DSColumns(New DataTable(), "tbl_CHARGES_TRANSPORT", "CHARGE_TAX_RATE:Single,CHARGE_QTY:Single,CHARGE_DESCRIPTION,CHARGE_CODE,CHARGE_BASE_RATE:Decimal,INVOICE_NUMBER"))
    End Sub
End Class
