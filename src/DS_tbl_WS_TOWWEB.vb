' Typed DataSet DS_tbl_WS_TOWWEB (tbl_WS_TOWWEB), written from the code that uses it.
Public Class DS_tbl_WS_TOWWEB
    Inherits Global.System.Data.DataSet

    Public Sub New()
        ' The constructor adds the set's only table for the accessor below.
        Tables.Add(New tbl_WS_TOWWEBDataTable())
    End Sub

    Public ReadOnly Property tbl_WS_TOWWEB() As tbl_WS_TOWWEBDataTable
        Get
            ' Returns Nothing if the name does not match the table's.
            Return Tables("tbl_WS_TOWWEB")
        End Get
    End Property

    Public Class tbl_WS_TOWWEBDataTable
        Inherits DSTable(Of tbl_WS_TOWWEBRow)

        Public Sub New()
            ' Twelve columns, two of them Boolean and one DateTime; only three have typed row
            ' properties, and the rest are read through the row indexer.
            MyBase.New("tbl_WS_TOWWEB", "WS_TOWWEB_AUCTION_ACTIVE:Boolean,WS_TOWWEB_AUCTION_ADDRESS,WS_TOWWEB_AUCTION_CITY,WS_TOWWEB_AUCTION_COUNTY,WS_TOWWEB_AUCTION_STATE,WS_TOWWEB_AUCTION_ZIP,WS_TOWWEB_COMPANY_NAME,WS_TOWWEB_COMPANY_PHONE,WS_TOWWEB_ID*:Int32,WS_TOWWEB_MEMBER:Boolean,WS_TOWWEB_MEMBER_ID,WS_TOWWEB_LAST_SYNC:DateTime")
        End Sub
    End Class

    Public Class tbl_WS_TOWWEBRow
        Inherits Global.System.Data.DataRow

        Public Sub New(ByVal builder As Global.System.Data.DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property [WS_TOWWEB_AUCTION_ACTIVE]() As Boolean
            Get
                ' Conversion to Boolean throws on DBNull, so an unset flag must be checked with
                ' IsNull first.
                Return Me("WS_TOWWEB_AUCTION_ACTIVE")
            End Get
            Set(ByVal value As Boolean)
                Me("WS_TOWWEB_AUCTION_ACTIVE") = value
            End Set
        End Property

        Public Property [WS_TOWWEB_MEMBER_ID]() As String
            Get
                ' String conversion on read; DBNull throws.
                Return Me("WS_TOWWEB_MEMBER_ID")
            End Get
            Set(ByVal value As String)
                Me("WS_TOWWEB_MEMBER_ID") = value
            End Set
        End Property

        Public Property [WS_TOWWEB_LAST_SYNC]() As Date
            Get
                ' Conversion to Date throws when the cell is DBNull, for example on a row with no
                ' sync time set yet.
                Return Me("WS_TOWWEB_LAST_SYNC")
            End Get
            Set(ByVal value As Date)
                Me("WS_TOWWEB_LAST_SYNC") = value
            End Set
        End Property
    End Class
End Class
