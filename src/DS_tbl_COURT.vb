' Typed DataSet DS_tbl_COURT (tbl_COURT), written from the code that uses it.
Public Class DS_tbl_COURT
    Inherits Global.System.Data.DataSet

    ''' <summary>
    ''' The tbl_COURT property finds this table again by the name "tbl_COURT", so that must be the
    ''' name the table carries once added. If the names differ, the lookup returns Nothing.
    ''' </summary>
    Public Sub New()
        Tables.Add(New tbl_COURTDataTable())
    End Sub

    Public ReadOnly Property tbl_COURT() As tbl_COURTDataTable
        Get
            ' The table is looked up by name on every call rather than cached. The DataTable found
            ' is converted implicitly to the typed table, which throws InvalidCastException if a
            ' table of that name has another type.
            Return Tables("tbl_COURT")
        End Get
    End Property

    Public Class tbl_COURTDataTable
        Inherits DSTable(Of tbl_COURTRow)

        Public Sub New()
            ' The column names in this spec, less their "!" and ":Boolean" suffixes, must match
            ' the string keys that the tbl_COURTRow properties index by. A row indexer given an
            ' unknown column name throws ArgumentException.
            MyBase.New("tbl_COURT", "COURT_ADDRESS,COURT_CITY,COURT_CODE!,COURT_NAME,COURT_PHONE,COURT_STATE,COURT_ZIP,INACTIVE:Boolean")
        End Sub
    End Class

    Public Class tbl_COURTRow
        Inherits Global.System.Data.DataRow

        Public Sub New(ByVal builder As Global.System.Data.DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property [INACTIVE]() As Boolean
            Get
                ' The stored Object is converted to Boolean on read, so a DBNull in INACTIVE
                ' throws InvalidCastException. The String properties below fail the same way on
                ' DBNull, since DBNull does not convert to String.
                Return Me("INACTIVE")
            End Get
            Set(ByVal value As Boolean)
                Me("INACTIVE") = value
            End Set
        End Property

        Public Property [COURT_CODE]() As String
            Get
                Return Me("COURT_CODE")
            End Get
            Set(ByVal value As String)
                Me("COURT_CODE") = value
            End Set
        End Property

        Public Property [COURT_NAME]() As String
            Get
                Return Me("COURT_NAME")
            End Get
            Set(ByVal value As String)
                Me("COURT_NAME") = value
            End Set
        End Property

        Public Property [COURT_PHONE]() As String
            Get
                Return Me("COURT_PHONE")
            End Get
            Set(ByVal value As String)
                Me("COURT_PHONE") = value
            End Set
        End Property

        Public Property [COURT_ADDRESS]() As String
            Get
                Return Me("COURT_ADDRESS")
            End Get
            Set(ByVal value As String)
                Me("COURT_ADDRESS") = value
            End Set
        End Property

        Public Property [COURT_CITY]() As String
            Get
                Return Me("COURT_CITY")
            End Get
            Set(ByVal value As String)
                Me("COURT_CITY") = value
            End Set
        End Property

        Public Property [COURT_STATE]() As String
            Get
                Return Me("COURT_STATE")
            End Get
            Set(ByVal value As String)
                Me("COURT_STATE") = value
            End Set
        End Property

        Public Property [COURT_ZIP]() As String
            Get
                Return Me("COURT_ZIP")
            End Get
            Set(ByVal value As String)
                Me("COURT_ZIP") = value
            End Set
        End Property
    End Class
End Class
