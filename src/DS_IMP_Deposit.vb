' Typed DataSet DS_IMP_Deposit (tbl_IMPOUNDS), written from the code that uses it.
Public Class DS_IMP_Deposit
    Inherits Global.System.Data.DataSet

    Public Sub New()
        Tables.Add(New tbl_IMPOUNDSDataTable())
    End Sub

    Public ReadOnly Property tbl_IMPOUNDS() As tbl_IMPOUNDSDataTable
        Get
            Return Tables("tbl_IMPOUNDS")
        End Get
    End Property

    Public Class tbl_IMPOUNDSDataTable
        Inherits DSTable(Of tbl_IMPOUNDSRow)

        Public Sub New()
            ' "INVOICE_NUMBER!" makes the invoice number the primary key, so a second row with the
            ' same invoice number throws ConstraintException. REMOVE_INVENTORY and PAYMENT_DEPOSIT
            ' are Boolean; the name columns and INVOICE_NUMBER are String.
            MyBase.New("tbl_IMPOUNDS", "RO_NAME,LO_NAME,RELEASE_NAME,AUCTION_NAME,REMOVE_INVENTORY:Boolean,INVOICE_NUMBER!,PAYMENT_DEPOSIT:Boolean,SO_NAME")
        End Sub
    End Class

    ''' <summary>
    ''' Typed properties cover the four name columns and REMOVE_INVENTORY only. INVOICE_NUMBER,
    ''' PAYMENT_DEPOSIT and SO_NAME must be read through the row indexer by name.
    ''' </summary>
    Public Class tbl_IMPOUNDSRow
        Inherits Global.System.Data.DataRow

        Public Sub New(ByVal builder As Global.System.Data.DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property [RO_NAME]() As String
            Get
                ' A DBNull name throws InvalidCastException when converted to String; it does not
                ' return an empty string. Check IsNull("RO_NAME") first when the name may be
                ' unset. The same rule holds for the three name properties below.
                Return Me("RO_NAME")
            End Get
            Set(ByVal value As String)
                Me("RO_NAME") = value
            End Set
        End Property

        Public Property [LO_NAME]() As String
            Get
                Return Me("LO_NAME")
            End Get
            Set(ByVal value As String)
                Me("LO_NAME") = value
            End Set
        End Property

        Public Property [RELEASE_NAME]() As String
            Get
                Return Me("RELEASE_NAME")
            End Get
            Set(ByVal value As String)
                Me("RELEASE_NAME") = value
            End Set
        End Property

        Public Property [AUCTION_NAME]() As String
            Get
                Return Me("AUCTION_NAME")
            End Get
            Set(ByVal value As String)
                Me("AUCTION_NAME") = value
            End Set
        End Property

        Public Property [REMOVE_INVENTORY]() As Boolean
            Get
                ' The same rule holds for this flag: DBNull throws instead of reading as False.
                Return Me("REMOVE_INVENTORY")
            End Get
            Set(ByVal value As Boolean)
                Me("REMOVE_INVENTORY") = value
            End Set
        End Property
    End Class
End Class
