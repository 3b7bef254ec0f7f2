' Typed DataSet DS_TRN_Payments_Delete (tbl_PAYMENTS_TRANSPORT), written from the code that uses it.
Public Class DS_TRN_Payments_Delete
    Inherits Global.System.Data.DataSet

    ''' <summary>
    ''' Creates the only table of this set and adds it to Tables. The typed property finds it again
    ''' by name, so no field has to be kept in step with it.
    ''' </summary>
    Public Sub New()
        Tables.Add(New tbl_PAYMENTS_TRANSPORTDataTable())
    End Sub

    Public ReadOnly Property tbl_PAYMENTS_TRANSPORT() As tbl_PAYMENTS_TRANSPORTDataTable
        Get
            ' Looks the table up by name on every call and converts the plain DataTable to the
            ' typed class. This works because the constructor added an instance of that class
            ' under this exact name.
            Return Tables("tbl_PAYMENTS_TRANSPORT")
        End Get
    End Property

    Public Class tbl_PAYMENTS_TRANSPORTDataTable
        Inherits DSTable(Of tbl_PAYMENTS_TRANSPORTRow)

        Public Sub New()
            ' The names in this list must match the strings the row properties pass to Me(name),
            ' because those columns are found by name each time a row is read or written.
            MyBase.New("tbl_PAYMENTS_TRANSPORT", "PAYMENT_ID*:Int32,INVOICE_NUMBER,PAYMENT_DATE:DateTime,PAYMENT_BASE_AMOUNT:Decimal,PAYMENT_TAX_PAID:Decimal")
        End Sub
    End Class

    Public Class tbl_PAYMENTS_TRANSPORTRow
        Inherits Global.System.Data.DataRow

        Public Sub New(ByVal builder As Global.System.Data.DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property [INVOICE_NUMBER]() As String
            Get
                Return Me("INVOICE_NUMBER")
            End Get
            Set(ByVal value As String)
                Me("INVOICE_NUMBER") = value
            End Set
        End Property

        Public Property [PAYMENT_ID]() As Integer
            Get
                Return Me("PAYMENT_ID")
            End Get
            Set(ByVal value As Integer)
                Me("PAYMENT_ID") = value
            End Set
        End Property
    End Class
End Class
