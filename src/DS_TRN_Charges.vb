' Typed DataSet DS_TRN_Charges (qry_CHARGES_TRANSPORT_TOTAL), written from the code that uses it.
Public Class DS_TRN_Charges
    Inherits Global.System.Data.DataSet

    Public Sub New()
        Tables.Add(DSTable(Of DataRow).DSColumns(New DataTable(), "qry_CHARGES_TRANSPORT_TOTAL", "CHARGE_ID:Int32,INVOICE_NUMBER,CHARGE_DESCRIPTION,CHARGE_BASE_RATE:Decimal,CHARGE_QTY:Single,CHARGE_TAX_RATE:Single,TOTAL_CHARGE:Double,TOTAL_TAX:Double,TOTAL_ALL:Double"))
    End Sub
End Class
