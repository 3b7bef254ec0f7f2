' Typed DataSet DS_tbl_VERSIONS (tbl_VERSIONS), written from the code that uses it.
Public Class DS_tbl_VERSIONS
    Inherits Global.System.Data.DataSet

    Public Sub New()
        ' The constructor adds the set's only table, so the accessor below can look it up
        ' immediately.
        Tables.Add(New tbl_VERSIONSDataTable())
    End Sub

    Public ReadOnly Property tbl_VERSIONS() As tbl_VERSIONSDataTable
        Get
            ' Returns Nothing if the name does not match the table's.
            Return Tables("tbl_VERSIONS")
        End Get
    End Property

    Public Class tbl_VERSIONSDataTable
        Inherits DSTable(Of tbl_VERSIONSRow)

        Public Sub New()
            ' VERSION_ID appears in the column list but is reached only through the row indexer.
            MyBase.New("tbl_VERSIONS", "VERSION_ID*:Int32,VERSION_MAJOR:Int32,VERSION_DB:Int32,VERSION_BUILD:Int32,VERSION_4_162_35:DateTime")
        End Sub
    End Class

    Public Class tbl_VERSIONSRow
        Inherits Global.System.Data.DataRow

        Public Sub New(ByVal builder As Global.System.Data.DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property [VERSION_4_162_35]() As Date
            Get
                ' Conversion to Date throws on DBNull, so a row without this value must be tested
                ' with IsNull first.
                Return Me("VERSION_4_162_35")
            End Get
            Set(ByVal value As Date)
                Me("VERSION_4_162_35") = value
            End Set
        End Property

        Public Property [VERSION_MAJOR]() As Integer
            Get
                ' Integer conversion on read; DBNull throws rather than yielding zero.
                Return Me("VERSION_MAJOR")
            End Get
            Set(ByVal value As Integer)
                Me("VERSION_MAJOR") = value
            End Set
        End Property

        Public Property [VERSION_DB]() As Integer
            Get
                Return Me("VERSION_DB")
            End Get
            Set(ByVal value As Integer)
                Me("VERSION_DB") = value
            End Set
        End Property

        Public Property [VERSION_BUILD]() As Integer
            Get
                ' Same DBNull rule as the other Integer getters.
                Return Me("VERSION_BUILD")
            End Get
            Set(ByVal value As Integer)
                Me("VERSION_BUILD") = value
            End Set
        End Property
    End Class
End Class
