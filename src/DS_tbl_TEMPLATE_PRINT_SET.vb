' Typed DataSet DS_tbl_TEMPLATE_PRINT_SET (tbl_TEMPLATE_PRINT_SET), written from the code that uses it.
Public Class DS_tbl_TEMPLATE_PRINT_SET
    Inherits Global.System.Data.DataSet

    ''' <summary>
    ''' The constructor adds the set's only table, so the typed property below can find it by name
    ''' as soon as the set exists.
    ''' </summary>
    Public Sub New()
        Tables.Add(New tbl_TEMPLATE_PRINT_SETDataTable())
    End Sub

    Public ReadOnly Property tbl_TEMPLATE_PRINT_SET() As tbl_TEMPLATE_PRINT_SETDataTable
        Get
            ' The name lookup returns a plain DataTable, which is narrowed to the typed class on
            ' return; it gives Nothing when no table of that name is in the set.
            Return Tables("tbl_TEMPLATE_PRINT_SET")
        End Get
    End Property

    Public Class tbl_TEMPLATE_PRINT_SETDataTable
        Inherits DSTable(Of tbl_TEMPLATE_PRINT_SETRow)

        Public Sub New()
            ' The column list reaches DSTable as one comma-separated string, and some entries
            ' carry a :type suffix.
            MyBase.New("tbl_TEMPLATE_PRINT_SET", "PRINT_SET_ID*:Int32,PRINT_SET_NAME,PRINT_SET_QTY:Int32,PRINT_SET_REPORT_NAME")
        End Sub

        Public Function Addtbl_TEMPLATE_PRINT_SETRow(ByVal PRINT_SET_NAME As String, ByVal PRINT_SET_QTY As Integer, ByVal PRINT_SET_REPORT_NAME As String) As tbl_TEMPLATE_PRINT_SETRow
            ' The three values follow the column list's order with PRINT_SET_ID left out, so
            ' reordering the list means reordering these arguments too.
            Return AddRow(PRINT_SET_NAME, PRINT_SET_QTY, PRINT_SET_REPORT_NAME)
        End Function
    End Class

    Public Class tbl_TEMPLATE_PRINT_SETRow
        Inherits Global.System.Data.DataRow

        ''' <summary>
        ''' DataRow has no public constructor, and this builder form is what lets the table create
        ''' rows of this class.
        ''' </summary>
        Public Sub New(ByVal builder As Global.System.Data.DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property [PRINT_SET_NAME]() As String
            Get
                ' The stored Object is converted to String on read, so a DBNull cell makes this
                ' getter throw.
                Return Me("PRINT_SET_NAME")
            End Get
            Set(ByVal value As String)
                Me("PRINT_SET_NAME") = value
            End Set
        End Property

        Public Property [PRINT_SET_QTY]() As Integer
            Get
                ' Conversion to Integer throws on DBNull, so test IsNull("PRINT_SET_QTY") first on
                ' rows that may lack a quantity.
                Return Me("PRINT_SET_QTY")
            End Get
            Set(ByVal value As Integer)
                Me("PRINT_SET_QTY") = value
            End Set
        End Property

        Public Property [PRINT_SET_REPORT_NAME]() As String
            Get
                Return Me("PRINT_SET_REPORT_NAME")
            End Get
            Set(ByVal value As String)
                Me("PRINT_SET_REPORT_NAME") = value
            End Set
        End Property

        Public Property [PRINT_SET_ID]() As Integer
            Get
                ' Same conversion rule as the other getters: DBNull here throws instead of giving
                ' zero.
                Return Me("PRINT_SET_ID")
            End Get
            Set(ByVal value As Integer)
                Me("PRINT_SET_ID") = value
            End Set
        End Property
    End Class
End Class
