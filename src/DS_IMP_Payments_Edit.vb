' Typed DataSet DS_IMP_Payments_Edit (tbl_PAYMENTS_IMPOUND), written from the code that uses it.
Public Class DS_IMP_Payments_Edit
    Inherits Global.System.Data.DataSet

    ''' <summary>
    ''' The table added here has the widest spec of the three payment data sets, so code that reads
    ''' the cash, check or card columns must use this class.
    ''' </summary>
    Public Sub New()
        Tables.Add(New tbl_PAYMENTS_IMPOUNDDataTable())
    End Sub

    Public ReadOnly Property tbl_PAYMENTS_IMPOUND() As tbl_PAYMENTS_IMPOUNDDataTable
        Get
            ' Nothing comes back if no table has this name, and the conversion to the typed table
            ' needs Option Strict Off.
            Return Tables("tbl_PAYMENTS_IMPOUND")
        End Get
    End Property

    Public Class tbl_PAYMENTS_IMPOUNDDataTable
        Inherits DSTable(Of tbl_PAYMENTS_IMPOUNDRow)

        Public Sub New()
            ' Thirteen entries: PAYMENT_CASH, PAYMENT_CHECK and PAYMENT_CREDIT_CARD are marked
            ' Boolean, while the check and card name, number and type entries and
            ' PAYMENT_RECEIVED_ID carry no type suffix.
            MyBase.New("tbl_PAYMENTS_IMPOUND", "PAYMENT_ID*:Int32,INVOICE_NUMBER,PAYMENT_DATE:DateTime,PAYMENT_BASE_AMOUNT:Decimal,PAYMENT_TAX_PAID:Decimal,PAYMENT_CASH:Boolean,PAYMENT_CHECK:Boolean,PAYMENT_CHECK_NAME,PAYMENT_CHECK_NUMBER,PAYMENT_CREDIT_CARD:Boolean,PAYMENT_CREDIT_CARD_TYPE,PAYMENT_CREDIT_CARD_NAME,PAYMENT_RECEIVED_ID")
        End Sub
    End Class

    Public Class tbl_PAYMENTS_IMPOUNDRow
        Inherits Global.System.Data.DataRow

        Public Sub New(ByVal builder As Global.System.Data.DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property [PAYMENT_ID]() As Integer
            Get
                ' A DBNull PAYMENT_ID throws InvalidCastException on read, so test
                ' row.IsNull("PAYMENT_ID") first on rows where the id has not been set.
                Return Me("PAYMENT_ID")
            End Get
            Set(ByVal value As Integer)
                Me("PAYMENT_ID") = value
            End Set
        End Property

        Public Property [INVOICE_NUMBER]() As String
            Get
                Return Me("INVOICE_NUMBER")
            End Get
            Set(ByVal value As String)
                Me("INVOICE_NUMBER") = value
            End Set
        End Property
    End Class
End Class
