' Typed DataSet DS_tbl_SECLOG (tbl_SECLOG), written from the code that uses it.
Public Class DS_tbl_SECLOG
    Inherits Global.System.Data.DataSet

    Public Sub New()
        Tables.Add(New tbl_SECLOGDataTable())
    End Sub

    Public ReadOnly Property tbl_SECLOG() As tbl_SECLOGDataTable
        Get
            ' Same name lookup as the other typed sets: the string must match the table name given
            ' to DSTable in the table's constructor.
            Return Tables("tbl_SECLOG")
        End Get
    End Property

    Public Class tbl_SECLOGDataTable
        Inherits DSTable(Of tbl_SECLOGRow)

        Public Sub New()
            ' Eleven entries. SECLOG_CLEAR is Boolean, the starred SECLOG_ID is Int32, and the
            ' rest carry no type suffix; the starred one is last, so the add method takes the
            ' first ten in order.
            MyBase.New("tbl_SECLOG", "SECLOG_ALIAS,SECLOG_DATE,SECLOG_FIELD,SECLOG_NEWVALUE,SECLOG_OLDVALUE,SECLOG_ROWID,SECLOG_TABLE,SECLOG_DID,SECLOG_TID,SECLOG_CLEAR:Boolean,SECLOG_ID*:Int32")
        End Sub

        Public Function Addtbl_SECLOGRow(ByVal SECLOG_ALIAS As String, ByVal SECLOG_DATE As String, ByVal SECLOG_FIELD As String, ByVal SECLOG_NEWVALUE As String, ByVal SECLOG_OLDVALUE As String, ByVal SECLOG_ROWID As String, ByVal SECLOG_TABLE As String, ByVal SECLOG_DID As String, ByVal SECLOG_TID As String, ByVal SECLOG_CLEAR As Boolean) As tbl_SECLOGRow
            ' Arguments reach AddRow in the column list's order; SECLOG_NEWVALUE comes before
            ' SECLOG_OLDVALUE, and since both are String, a call that swaps them still compiles
            ' and stores them the wrong way round.
            Return AddRow(SECLOG_ALIAS, SECLOG_DATE, SECLOG_FIELD, SECLOG_NEWVALUE, SECLOG_OLDVALUE, SECLOG_ROWID, SECLOG_TABLE, SECLOG_DID, SECLOG_TID, SECLOG_CLEAR)
        End Function
    End Class

    Public Class tbl_SECLOGRow
        Inherits Global.System.Data.DataRow

        ''' <summary>
        ''' DataRowBuilder has no public constructor, so rows of this type are produced by the table
        ''' rather than built by user code.
        ''' </summary>
        Public Sub New(ByVal builder As Global.System.Data.DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property [SECLOG_ALIAS]() As String
            Get
                ' String getters convert implicitly too, so reading a field that holds DBNull
                ' throws InvalidCastException rather than returning Nothing.
                Return Me("SECLOG_ALIAS")
            End Get
            Set(ByVal value As String)
                Me("SECLOG_ALIAS") = value
            End Set
        End Property

        ''' <summary>
        ''' The date is a String both here and in the add method, so no parsing or formatting
        ''' happens in this class; the text is stored exactly as the caller supplies it.
        ''' </summary>
        Public Property [SECLOG_DATE]() As String
            Get
                Return Me("SECLOG_DATE")
            End Get
            Set(ByVal value As String)
                Me("SECLOG_DATE") = value
            End Set
        End Property

        Public Property [SECLOG_FIELD]() As String
            Get
                Return Me("SECLOG_FIELD")
            End Get
            Set(ByVal value As String)
                Me("SECLOG_FIELD") = value
            End Set
        End Property

        Public Property [SECLOG_NEWVALUE]() As String
            Get
                Return Me("SECLOG_NEWVALUE")
            End Get
            Set(ByVal value As String)
                Me("SECLOG_NEWVALUE") = value
            End Set
        End Property

        Public Property [SECLOG_OLDVALUE]() As String
            Get
                Return Me("SECLOG_OLDVALUE")
            End Get
            Set(ByVal value As String)
                Me("SECLOG_OLDVALUE") = value
            End Set
        End Property

        Public Property [SECLOG_TABLE]() As String
            Get
                Return Me("SECLOG_TABLE")
            End Get
            Set(ByVal value As String)
                Me("SECLOG_TABLE") = value
            End Set
        End Property

        ''' <summary>
        ''' The row key is kept as text like the other log fields, whatever form the caller had it
        ''' in.
        ''' </summary>
        Public Property [SECLOG_ROWID]() As String
            Get
                Return Me("SECLOG_ROWID")
            End Get
            Set(ByVal value As String)
                Me("SECLOG_ROWID") = value
            End Set
        End Property

        Public Property [SECLOG_CLEAR]() As Boolean
            Get
                ' A DBNull in SECLOG_CLEAR throws InvalidCastException on read; the implicit
                ' conversion does not turn it into False.
                Return Me("SECLOG_CLEAR")
            End Get
            Set(ByVal value As Boolean)
                Me("SECLOG_CLEAR") = value
            End Set
        End Property

        Public Property [SECLOG_DID]() As String
            Get
                Return Me("SECLOG_DID")
            End Get
            Set(ByVal value As String)
                Me("SECLOG_DID") = value
            End Set
        End Property

        Public Property [SECLOG_TID]() As String
            Get
                Return Me("SECLOG_TID")
            End Get
            Set(ByVal value As String)
                Me("SECLOG_TID") = value
            End Set
        End Property
    End Class
End Class
