' Typed DataSet DS_tbl_CHARGES_TRANSPORT (tbl_CHARGES_TRANSPORT), written from the code that uses it.
Public Class DS_tbl_CHARGES_TRANSPORT
    Inherits Global.System.Data.DataSet

    ''' <summary>
    ''' The table is added on construction so the typed property below can find it by name.
    ''' </summary>
    Public Sub New()
        Tables.Add(New tbl_CHARGES_TRANSPORTDataTable())
    End Sub

    Public ReadOnly Property tbl_CHARGES_TRANSPORT() As tbl_CHARGES_TRANSPORTDataTable
        Get
            ' The name lookup returns a DataTable or Nothing. The constructor's table is a
            ' tbl_CHARGES_TRANSPORTDataTable, so the implicit narrowing holds for it.
            Return Tables("tbl_CHARGES_TRANSPORT")
        End Get
    End Property

    Public Class tbl_CHARGES_TRANSPORTDataTable
        Inherits DSTable(Of tbl_CHARGES_TRANSPORTRow)

        Public Sub New()
            ' The column list is identical to tbl_CHARGES_IMPOUND's; only the table name differs.
            ' CHARGE_ID, marked with an asterisk, has no typed property on the row.
            MyBase.New("tbl_CHARGES_TRANSPORT", "CHARGE_BASE_RATE:Decimal,CHARGE_CODE,CHARGE_COMMISSION:Boolean,CHARGE_DESCRIPTION,CHARGE_QTY:Single,CHARGE_TAX_RATE:Single,INVOICE_NUMBER,CHARGE_ID*:Int32")
        End Sub

        Public Function Addtbl_CHARGES_TRANSPORTRow(ByVal CHARGE_BASE_RATE As Decimal, ByVal CHARGE_CODE As String, ByVal CHARGE_COMMISSION As Boolean, ByVal CHARGE_DESCRIPTION As String, ByVal CHARGE_QTY As Single, ByVal CHARGE_TAX_RATE As Single, ByVal INVOICE_NUMBER As String) As tbl_CHARGES_TRANSPORTRow
            ' Arguments follow the column-list order with the starred CHARGE_ID omitted.
            ' CHARGE_QTY and CHARGE_TAX_RATE are both Single, so an order slip between them would
            ' still compile and must be checked by eye.
            Return AddRow(CHARGE_BASE_RATE, CHARGE_CODE, CHARGE_COMMISSION, CHARGE_DESCRIPTION, CHARGE_QTY, CHARGE_TAX_RATE, INVOICE_NUMBER)
        End Function
    End Class

    Public Class tbl_CHARGES_TRANSPORTRow
        Inherits Global.System.Data.DataRow

        Public Sub New(ByVal builder As Global.System.Data.DataRowBuilder)
            ' Rows are built by the table via DataRowBuilder, which has no public constructor.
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

        Public Property [CHARGE_BASE_RATE]() As Decimal
            Get
                Return Me("CHARGE_BASE_RATE")
            End Get
            Set(ByVal value As Decimal)
                ' Writing through the indexer stores the value in the row's current version and
                ' raises the table's column-change events.
                Me("CHARGE_BASE_RATE") = value
            End Set
        End Property

        Public Property [CHARGE_CODE]() As String
            Get
                Return Me("CHARGE_CODE")
            End Get
            Set(ByVal value As String)
                Me("CHARGE_CODE") = value
            End Set
        End Property

        Public Property [CHARGE_COMMISSION]() As Boolean
            Get
                Return Me("CHARGE_COMMISSION")
            End Get
            Set(ByVal value As Boolean)
                Me("CHARGE_COMMISSION") = value
            End Set
        End Property

        Public Property [CHARGE_DESCRIPTION]() As String
            Get
                Return Me("CHARGE_DESCRIPTION")
            End Get
            Set(ByVal value As String)
                Me("CHARGE_DESCRIPTION") = value
            End Set
        End Property

        Public Property [CHARGE_QTY]() As Single
            Get
                Return Me("CHARGE_QTY")
            End Get
            Set(ByVal value As Single)
                Me("CHARGE_QTY") = value
            End Set
        End Property

        Public Property [CHARGE_TAX_RATE]() As Single
            Get
                ' This is Single, not Decimal: a rate such as 0.0825 is kept to about seven
                ' significant digits, and a DBNull cell throws InvalidCastException on read.
                Return Me("CHARGE_TAX_RATE")
            End Get
            Set(ByVal value As Single)
                Me("CHARGE_TAX_RATE") = value
            End Set
        End Property
    End Class
End Class
