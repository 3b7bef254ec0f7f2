' Typed DataSet DS_tbl_QB_PPE (tbl_QB_PPE), written from the code that uses it.
Public Class DS_tbl_QB_PPE
    Inherits Global.System.Data.DataSet

    Public Sub New()
        Tables.Add(New tbl_QB_PPEDataTable())
    End Sub

    Public ReadOnly Property tbl_QB_PPE() As tbl_QB_PPEDataTable
        Get
            ' The table is found by name and narrowed implicitly to the typed table that the
            ' constructor added.
            Return Tables("tbl_QB_PPE")
        End Get
    End Property

    Public Class tbl_QB_PPEDataTable
        Inherits DSTable(Of tbl_QB_PPERow)

        Public Sub New()
            ' QB_PPE_AMOUNT is Decimal and QB_PPE_ID is starred. PAYMENT_ID and STATUS are Int32,
            ' while the untyped INVOICE and TYPE are taken as String by the Add method.
            MyBase.New("tbl_QB_PPE", "QB_PPE_AMOUNT:Decimal,QB_PPE_ID*:Int32,QB_PPE_INVOICE,QB_PPE_PAYMENT_ID:Int32,QB_PPE_STATUS:Int32,QB_PPE_TYPE")
        End Sub

        Public Function Addtbl_QB_PPERow(ByVal QB_PPE_AMOUNT As Decimal, ByVal QB_PPE_INVOICE As String, ByVal QB_PPE_PAYMENT_ID As Integer, ByVal QB_PPE_STATUS As Integer, ByVal QB_PPE_TYPE As String) As tbl_QB_PPERow
            ' The values go to AddRow positionally as amount, invoice, payment id, status, type,
            ' which follows the schema string with the starred id left out.
            Return AddRow(QB_PPE_AMOUNT, QB_PPE_INVOICE, QB_PPE_PAYMENT_ID, QB_PPE_STATUS, QB_PPE_TYPE)
        End Function
    End Class

    Public Class tbl_QB_PPERow
        Inherits Global.System.Data.DataRow

        Public Sub New(ByVal builder As Global.System.Data.DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property [QB_PPE_PAYMENT_ID]() As Integer
            Get
                ' The value is converted implicitly to Integer. A DBNull payment id throws
                ' InvalidCastException.
                Return Me("QB_PPE_PAYMENT_ID")
            End Get
            Set(ByVal value As Integer)
                Me("QB_PPE_PAYMENT_ID") = value
            End Set
        End Property

        Public Property [QB_PPE_TYPE]() As String
            Get
                Return Me("QB_PPE_TYPE")
            End Get
            Set(ByVal value As String)
                Me("QB_PPE_TYPE") = value
            End Set
        End Property

        Public Property [QB_PPE_INVOICE]() As String
            Get
                Return Me("QB_PPE_INVOICE")
            End Get
            Set(ByVal value As String)
                Me("QB_PPE_INVOICE") = value
            End Set
        End Property

        Public Property [QB_PPE_AMOUNT]() As Decimal
            Get
                ' The amount is converted from Object to Decimal. A DBNull value throws
                ' InvalidCastException instead of yielding zero, so callers must ensure an amount
                ' is set.
                Return Me("QB_PPE_AMOUNT")
            End Get
            Set(ByVal value As Decimal)
                Me("QB_PPE_AMOUNT") = value
            End Set
        End Property
    End Class
End Class
