' Typed DataSet DS_tbl_LIEN_SALE (tbl_LIEN_SALE), written from the code that uses it.
Public Class DS_tbl_LIEN_SALE
    Inherits Global.System.Data.DataSet

    Public Sub New()
        Tables.Add(New tbl_LIEN_SALEDataTable())
    End Sub

    Public ReadOnly Property tbl_LIEN_SALE() As tbl_LIEN_SALEDataTable
        Get
            ' Name-based lookup that returns the table added by the constructor, narrowed to the
            ' nested type.
            Return Tables("tbl_LIEN_SALE")
        End Get
    End Property

    Public Class tbl_LIEN_SALEDataTable
        Inherits DSTable(Of tbl_LIEN_SALERow)

        Public Sub New()
            ' Column order in the spec is AMOUNT, BUYER_NAME, DATE, ID, INVOICE, REASON, WRITEOFF.
            ' The Double, DateTime, Int32 and Boolean suffixes give typed columns, and the three
            ' entries without a suffix hold text read as String.
            MyBase.New("tbl_LIEN_SALE", "LIEN_SALE_AMOUNT:Double,LIEN_SALE_BUYER_NAME,LIEN_SALE_DATE:DateTime,LIEN_SALE_ID*:Int32,LIEN_SALE_INVOICE,LIEN_SALE_REASON,LIEN_SALE_WRITEOFF:Boolean")
        End Sub

        Public Function Addtbl_LIEN_SALERow(ByVal LIEN_SALE_AMOUNT As Double, ByVal LIEN_SALE_BUYER_NAME As String, ByVal LIEN_SALE_DATE As Date, ByVal LIEN_SALE_INVOICE As String, ByVal LIEN_SALE_REASON As String, ByVal LIEN_SALE_WRITEOFF As Boolean) As tbl_LIEN_SALERow
            ' The arguments follow the spec's column order with the starred LIEN_SALE_ID skipped:
            ' amount, buyer, date, invoice, reason, writeoff. Adding a column or reordering
            ' parameters means lining both up against the spec string again.
            Return AddRow(LIEN_SALE_AMOUNT, LIEN_SALE_BUYER_NAME, LIEN_SALE_DATE, LIEN_SALE_INVOICE, LIEN_SALE_REASON, LIEN_SALE_WRITEOFF)
        End Function
    End Class

    Public Class tbl_LIEN_SALERow
        Inherits Global.System.Data.DataRow

        Public Sub New(ByVal builder As Global.System.Data.DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property [LIEN_SALE_INVOICE]() As String
            Get
                Return Me("LIEN_SALE_INVOICE")
            End Get
            Set(ByVal value As String)
                Me("LIEN_SALE_INVOICE") = value
            End Set
        End Property

        Public Property [LIEN_SALE_DATE]() As Date
            Get
                ' The Object cell is converted to Date and throws on DBNull, as the Double and
                ' Boolean getters below do.
                Return Me("LIEN_SALE_DATE")
            End Get
            Set(ByVal value As Date)
                Me("LIEN_SALE_DATE") = value
            End Set
        End Property

        Public Property [LIEN_SALE_AMOUNT]() As Double
            Get
                Return Me("LIEN_SALE_AMOUNT")
            End Get
            Set(ByVal value As Double)
                Me("LIEN_SALE_AMOUNT") = value
            End Set
        End Property

        Public Property [LIEN_SALE_BUYER_NAME]() As String
            Get
                Return Me("LIEN_SALE_BUYER_NAME")
            End Get
            Set(ByVal value As String)
                Me("LIEN_SALE_BUYER_NAME") = value
            End Set
        End Property

        Public Property [LIEN_SALE_REASON]() As String
            Get
                Return Me("LIEN_SALE_REASON")
            End Get
            Set(ByVal value As String)
                Me("LIEN_SALE_REASON") = value
            End Set
        End Property

        Public Property [LIEN_SALE_WRITEOFF]() As Boolean
            Get
                ' CBool-style conversion of the cell. A DBNull cell throws instead of reading as
                ' False.
                Return Me("LIEN_SALE_WRITEOFF")
            End Get
            Set(ByVal value As Boolean)
                Me("LIEN_SALE_WRITEOFF") = value
            End Set
        End Property
    End Class
End Class
