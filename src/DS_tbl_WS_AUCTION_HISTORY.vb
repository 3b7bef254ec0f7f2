' Typed DataSet DS_tbl_WS_AUCTION_HISTORY (tbl_WS_AUCTION_HISTORY), written from the code that uses it.
Public Class DS_tbl_WS_AUCTION_HISTORY
    Inherits Global.System.Data.DataSet

    Public Sub New()
        ' The set holds the one auction-history table, added here so the typed accessor can find
        ' it.
        Tables.Add(New tbl_WS_AUCTION_HISTORYDataTable())
    End Sub

    Public ReadOnly Property tbl_WS_AUCTION_HISTORY() As tbl_WS_AUCTION_HISTORYDataTable
        Get
            ' Returns Nothing if no table of this name is in the set.
            Return Tables("tbl_WS_AUCTION_HISTORY")
        End Get
    End Property

    Public Class tbl_WS_AUCTION_HISTORYDataTable
        Inherits DSTable(Of tbl_WS_AUCTION_HISTORYRow)

        Public Sub New()
            ' The column list has twelve entries with :type suffixes on the two dates, the status
            ' and the ID; the entries without a suffix are the ones the row exposes as String.
            MyBase.New("tbl_WS_AUCTION_HISTORY", "WS_AUCTION_HISTORY_AUCTION_DATE:DateTime,WS_AUCTION_HISTORY_AUCTION_ID,WS_AUCTION_HISTORY_FULL_VIN,WS_AUCTION_HISTORY_ID*:Int32,WS_AUCTION_HISTORY_INVOICE_NUMBER,WS_AUCTION_HISTORY_MAKE,WS_AUCTION_HISTORY_MODEL,WS_AUCTION_HISTORY_STATUS:Int32,WS_AUCTION_HISTORY_UPLOAD_DATE:DateTime,WS_AUCTION_HISTORY_VIN5,WS_AUCTION_HISTORY_YEAR,WS_AUCTION_HISTORY_INVENTORY_ID")
        End Sub

        ''' <summary>
        ''' Takes eleven values, one for each column except WS_AUCTION_HISTORY_ID.
        ''' </summary>
        Public Function Addtbl_WS_AUCTION_HISTORYRow(ByVal WS_AUCTION_HISTORY_AUCTION_DATE As Date, ByVal WS_AUCTION_HISTORY_AUCTION_ID As String, ByVal WS_AUCTION_HISTORY_FULL_VIN As String, ByVal WS_AUCTION_HISTORY_INVOICE_NUMBER As String, ByVal WS_AUCTION_HISTORY_MAKE As String, ByVal WS_AUCTION_HISTORY_MODEL As String, ByVal WS_AUCTION_HISTORY_STATUS As Integer, ByVal WS_AUCTION_HISTORY_UPLOAD_DATE As Date, ByVal WS_AUCTION_HISTORY_VIN5 As String, ByVal WS_AUCTION_HISTORY_YEAR As String, ByVal WS_AUCTION_HISTORY_INVENTORY_ID As String) As tbl_WS_AUCTION_HISTORYRow
            ' The values go to AddRow in the column list's order with WS_AUCTION_HISTORY_ID
            ' skipped: auction date, auction ID, full VIN, invoice number, make, model, status,
            ' upload date, VIN5, year, inventory ID. Moving a column in the list means moving its
            ' argument here.
            Return AddRow(WS_AUCTION_HISTORY_AUCTION_DATE, WS_AUCTION_HISTORY_AUCTION_ID, WS_AUCTION_HISTORY_FULL_VIN, WS_AUCTION_HISTORY_INVOICE_NUMBER, WS_AUCTION_HISTORY_MAKE, WS_AUCTION_HISTORY_MODEL, WS_AUCTION_HISTORY_STATUS, WS_AUCTION_HISTORY_UPLOAD_DATE, WS_AUCTION_HISTORY_VIN5, WS_AUCTION_HISTORY_YEAR, WS_AUCTION_HISTORY_INVENTORY_ID)
        End Function
    End Class

    Public Class tbl_WS_AUCTION_HISTORYRow
        Inherits Global.System.Data.DataRow

        Public Sub New(ByVal builder As Global.System.Data.DataRowBuilder)
            ' Rows of this class are built by the table through this builder, since DataRow has no
            ' public constructor.
            MyBase.New(builder)
        End Sub

        Public Property [WS_AUCTION_HISTORY_INVENTORY_ID]() As String
            Get
                ' Reading converts the cell to String, and DBNull throws, so test IsNull first for
                ' rows that were added without an inventory ID.
                Return Me("WS_AUCTION_HISTORY_INVENTORY_ID")
            End Get
            Set(ByVal value As String)
                Me("WS_AUCTION_HISTORY_INVENTORY_ID") = value
            End Set
        End Property

        Public Property [WS_AUCTION_HISTORY_AUCTION_ID]() As String
            Get
                ' Same String conversion and DBNull rule as the other text fields.
                Return Me("WS_AUCTION_HISTORY_AUCTION_ID")
            End Get
            Set(ByVal value As String)
                Me("WS_AUCTION_HISTORY_AUCTION_ID") = value
            End Set
        End Property

        Public Property [WS_AUCTION_HISTORY_AUCTION_DATE]() As Date
            Get
                ' Conversion to Date throws on DBNull; the column is typed DateTime in the list,
                ' so a non-null cell converts directly.
                Return Me("WS_AUCTION_HISTORY_AUCTION_DATE")
            End Get
            Set(ByVal value As Date)
                Me("WS_AUCTION_HISTORY_AUCTION_DATE") = value
            End Set
        End Property

        Public Property [WS_AUCTION_HISTORY_STATUS]() As Integer
            Get
                ' Integer conversion throws on DBNull rather than giving zero.
                Return Me("WS_AUCTION_HISTORY_STATUS")
            End Get
            Set(ByVal value As Integer)
                Me("WS_AUCTION_HISTORY_STATUS") = value
            End Set
        End Property

        Public Property [WS_AUCTION_HISTORY_FULL_VIN]() As String
            Get
                ' Same DBNull rule as the other String getters.
                Return Me("WS_AUCTION_HISTORY_FULL_VIN")
            End Get
            Set(ByVal value As String)
                Me("WS_AUCTION_HISTORY_FULL_VIN") = value
            End Set
        End Property

        Public Property [WS_AUCTION_HISTORY_VIN5]() As String
            Get
                ' Stored apart from the full VIN, so setting one does not change the other.
                Return Me("WS_AUCTION_HISTORY_VIN5")
            End Get
            Set(ByVal value As String)
                Me("WS_AUCTION_HISTORY_VIN5") = value
            End Set
        End Property

        Public Property [WS_AUCTION_HISTORY_MAKE]() As String
            Get
                ' Same DBNull rule as the other String getters.
                Return Me("WS_AUCTION_HISTORY_MAKE")
            End Get
            Set(ByVal value As String)
                Me("WS_AUCTION_HISTORY_MAKE") = value
            End Set
        End Property

        Public Property [WS_AUCTION_HISTORY_MODEL]() As String
            Get
                Return Me("WS_AUCTION_HISTORY_MODEL")
            End Get
            Set(ByVal value As String)
                Me("WS_AUCTION_HISTORY_MODEL") = value
            End Set
        End Property

        Public Property [WS_AUCTION_HISTORY_YEAR]() As String
            Get
                ' The year is kept as text, since its column has no type suffix, so comparing
                ' years compares strings.
                Return Me("WS_AUCTION_HISTORY_YEAR")
            End Get
            Set(ByVal value As String)
                Me("WS_AUCTION_HISTORY_YEAR") = value
            End Set
        End Property
    End Class
End Class
