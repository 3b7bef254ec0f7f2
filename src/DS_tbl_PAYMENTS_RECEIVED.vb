' Typed DataSet DS_tbl_PAYMENTS_RECEIVED (tbl_PAYMENTS_RECEIVED), written from the code that uses it.
Public Class DS_tbl_PAYMENTS_RECEIVED
    Inherits Global.System.Data.DataSet

    Public Sub New()
        Tables.Add(DSTable(Of DataRow).DSColumns(New DataTable(), "tbl_PAYMENTS_RECEIVED", "INVOICE_NUMBER,PAYMENT_ACCOUNT_NAME,PAYMENT_ACCOUNT_TYPE:Boolean,PAYMENT_AMOUNT:Decimal,PAYMENT_CASHIER,PAYMENT_DATE:DateTime,PAYMENT_ID!,PAYMENT_NAME,PAYMENT_REFERENCE_NUMBER,PAYMENT_TYPE"))
    End Sub
End Class
