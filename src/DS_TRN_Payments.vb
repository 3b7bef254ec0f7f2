' Typed DataSet DS_TRN_Payments (tbl_PAYMENTS_TRANSPORT), written from the code that uses it.
Public Class DS_TRN_Payments
    Inherits Global.System.Data.DataSet

    Public Sub New()
        Tables.Add(DSTable(Of DataRow).DSColumns(New DataTable(), "tbl_PAYMENTS_TRANSPORT", "PAYMENT_ID*:Int32,INVOICE_NUMBER,PAYMENT_DATE:DateTime,PAYMENT_BASE_AMOUNT:Decimal,PAYMENT_TAX_PAID:Decimal,PAYMENT_CASH:Boolean,PAYMENT_CHECK:Boolean,PAYMENT_CHECK_NAME,PAYMENT_CREDIT_CARD:Boolean,PAYMENT_CREDIT_CARD_NAME,PAYMENT_CHECK_NUMBER,PAYMENT_CREDIT_CARD_TYPE"))
    End Sub
End Class
