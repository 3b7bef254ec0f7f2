' Typed DataSet DS_tbl_PRINT_MGR (tbl_PRINT_MGR), written from the code that uses it.
Public Class DS_tbl_PRINT_MGR
    Inherits Global.System.Data.DataSet

    ''' <summary>
    ''' The constructor adds exactly one typed table, so the tbl_PRINT_MGR property below finds it
    ''' by name as long as nothing later removes it from Tables.
    ''' </summary>
    Public Sub New()
        Tables.Add(New tbl_PRINT_MGRDataTable())
    End Sub

    Public ReadOnly Property tbl_PRINT_MGR() As tbl_PRINT_MGRDataTable
        Get
            ' The table is looked up by name on every call, and the plain DataTable that comes
            ' back is narrowed implicitly to the typed table. The cast holds because the
            ' constructor added that exact type under this name.
            Return Tables("tbl_PRINT_MGR")
        End Get
    End Property

    Public Class tbl_PRINT_MGRDataTable
        Inherits DSTable(Of tbl_PRINT_MGRRow)

        Public Sub New()
            ' The schema string lists each column as a name with an optional :Type suffix.
            ' PRINT_MGR_ID carries the star, and it is the one column that the Add method below
            ' takes no value for.
            MyBase.New("tbl_PRINT_MGR", "PRINT_MGR_DATE:DateTime,PRINT_MGR_ID*:Int32,PRINT_MGR_INVOICE,PRINT_MGR_QTY:Int32,PRINT_MGR_REPORT,PRINT_MGR_STATUS:Int32")
        End Sub

        Public Function Addtbl_PRINT_MGRRow(ByVal PRINT_MGR_DATE As Date, ByVal PRINT_MGR_INVOICE As String, ByVal PRINT_MGR_QTY As Integer, ByVal PRINT_MGR_REPORT As String, ByVal PRINT_MGR_STATUS As Integer) As tbl_PRINT_MGRRow
            ' AddRow receives the values by position in schema order, with the starred
            ' PRINT_MGR_ID skipped. DATE, INVOICE, QTY, REPORT and STATUS must therefore stay in
            ' exactly this order to reach their own columns.
            Return AddRow(PRINT_MGR_DATE, PRINT_MGR_INVOICE, PRINT_MGR_QTY, PRINT_MGR_REPORT, PRINT_MGR_STATUS)
        End Function
    End Class

    Public Class tbl_PRINT_MGRRow
        Inherits Global.System.Data.DataRow

        Public Sub New(ByVal builder As Global.System.Data.DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property [PRINT_MGR_ID]() As Integer
            Get
                ' The column is read by name and the Object is converted implicitly to Integer. A
                ' DBNull value makes that conversion throw InvalidCastException, so callers must
                ' make sure the column holds a value before reading it.
                Return Me("PRINT_MGR_ID")
            End Get
            Set(ByVal value As Integer)
                Me("PRINT_MGR_ID") = value
            End Set
        End Property

        Public Property [PRINT_MGR_QTY]() As Integer
            Get
                Return Me("PRINT_MGR_QTY")
            End Get
            Set(ByVal value As Integer)
                Me("PRINT_MGR_QTY") = value
            End Set
        End Property

        Public Property [PRINT_MGR_INVOICE]() As String
            Get
                Return Me("PRINT_MGR_INVOICE")
            End Get
            Set(ByVal value As String)
                Me("PRINT_MGR_INVOICE") = value
            End Set
        End Property

        Public Property [PRINT_MGR_REPORT]() As String
            Get
                Return Me("PRINT_MGR_REPORT")
            End Get
            Set(ByVal value As String)
                Me("PRINT_MGR_REPORT") = value
            End Set
        End Property

        Public Property [PRINT_MGR_STATUS]() As Integer
            Get
                Return Me("PRINT_MGR_STATUS")
            End Get
            Set(ByVal value As Integer)
                Me("PRINT_MGR_STATUS") = value
            End Set
        End Property

        Public Property [PRINT_MGR_DATE]() As Date
            Get
                Return Me("PRINT_MGR_DATE")
            End Get
            Set(ByVal value As Date)
                Me("PRINT_MGR_DATE") = value
            End Set
        End Property
    End Class
End Class
