' Typed DataSet DS_tbl_QB_HISTORY (tbl_QB_HISTORY), written from the code that uses it.
Public Class DS_tbl_QB_HISTORY
    Inherits Global.System.Data.DataSet

    Public Sub New()
        Tables.Add(New tbl_QB_HISTORYDataTable())
    End Sub

    Public ReadOnly Property tbl_QB_HISTORY() As tbl_QB_HISTORYDataTable
        Get
            ' This is a name lookup, narrowed implicitly to the typed table that the constructor
            ' registered.
            Return Tables("tbl_QB_HISTORY")
        End Get
    End Property

    Public Class tbl_QB_HISTORYDataTable
        Inherits DSTable(Of tbl_QB_HISTORYRow)

        Public Sub New()
            ' The schema has seven columns. The starred QB_HISTORY_ID is left out of Add,
            ' PAYMENT_ID and STATUS are Int32, TRANS_DATE is DateTime, and the untyped ALIAS,
            ' INVOICE and TYPE pair with String parameters.
            MyBase.New("tbl_QB_HISTORY", "QB_HISTORY_ALIAS,QB_HISTORY_ID*:Int32,QB_HISTORY_INVOICE,QB_HISTORY_PAYMENT_ID:Int32,QB_HISTORY_STATUS:Int32,QB_HISTORY_TRANS_DATE:DateTime,QB_HISTORY_TYPE")
        End Sub

        Public Function Addtbl_QB_HISTORYRow(ByVal QB_HISTORY_ALIAS As String, ByVal QB_HISTORY_INVOICE As String, ByVal QB_HISTORY_PAYMENT_ID As Integer, ByVal QB_HISTORY_STATUS As Integer, ByVal QB_HISTORY_TRANS_DATE As Date, ByVal QB_HISTORY_TYPE As String) As tbl_QB_HISTORYRow
            ' The six values reach AddRow by position in schema order with QB_HISTORY_ID skipped.
            ' Reordering the parameters would send, for example, the alias into the invoice
            ' column.
            Return AddRow(QB_HISTORY_ALIAS, QB_HISTORY_INVOICE, QB_HISTORY_PAYMENT_ID, QB_HISTORY_STATUS, QB_HISTORY_TRANS_DATE, QB_HISTORY_TYPE)
        End Function
    End Class

    Public Class tbl_QB_HISTORYRow
        Inherits Global.System.Data.DataRow

        Public Sub New(ByVal builder As Global.System.Data.DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property [QB_HISTORY_ID]() As Integer
            Get
                ' The value is converted implicitly to Integer. A DBNull value throws
                ' InvalidCastException instead of returning zero.
                Return Me("QB_HISTORY_ID")
            End Get
            Set(ByVal value As Integer)
                ' The setter writes straight into the starred column, which the Add method never
                ' fills itself.
                Me("QB_HISTORY_ID") = value
            End Set
        End Property

        Public Property [QB_HISTORY_TYPE]() As String
            Get
                Return Me("QB_HISTORY_TYPE")
            End Get
            Set(ByVal value As String)
                Me("QB_HISTORY_TYPE") = value
            End Set
        End Property

        Public Property [QB_HISTORY_INVOICE]() As String
            Get
                Return Me("QB_HISTORY_INVOICE")
            End Get
            Set(ByVal value As String)
                Me("QB_HISTORY_INVOICE") = value
            End Set
        End Property

        Public Property [QB_HISTORY_PAYMENT_ID]() As Integer
            Get
                ' PAYMENT_ID is stored as Int32. A DBNull value here makes the Integer conversion
                ' throw InvalidCastException.
                Return Me("QB_HISTORY_PAYMENT_ID")
            End Get
            Set(ByVal value As Integer)
                Me("QB_HISTORY_PAYMENT_ID") = value
            End Set
        End Property

        Public Property [QB_HISTORY_TRANS_DATE]() As Date
            Get
                ' The Object is converted implicitly to Date. A DBNull value throws
                ' InvalidCastException, so rows without a transaction date cannot be read through
                ' this property.
                Return Me("QB_HISTORY_TRANS_DATE")
            End Get
            Set(ByVal value As Date)
                Me("QB_HISTORY_TRANS_DATE") = value
            End Set
        End Property

        Public Property [QB_HISTORY_ALIAS]() As String
            Get
                Return Me("QB_HISTORY_ALIAS")
            End Get
            Set(ByVal value As String)
                Me("QB_HISTORY_ALIAS") = value
            End Set
        End Property

        Public Property [QB_HISTORY_STATUS]() As Integer
            Get
                ' STATUS is an Int32 column read by name. As with the other integer getters, it
                ' throws InvalidCastException on DBNull.
                Return Me("QB_HISTORY_STATUS")
            End Get
            Set(ByVal value As Integer)
                Me("QB_HISTORY_STATUS") = value
            End Set
        End Property
    End Class
End Class
