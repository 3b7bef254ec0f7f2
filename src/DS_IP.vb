' Typed DataSet DS_IP (tbl_INTERESTED_PARTIES), written from the code that uses it.
Public Class DS_IP
    Inherits Global.System.Data.DataSet

    ''' <summary>
    ''' The table is registered under the name its constructor passes to DSTable, and the
    ''' tbl_INTERESTED_PARTIES property finds it again only by that name, so the two strings must
    ''' stay equal.
    ''' </summary>
    Public Sub New()
        Tables.Add(New tbl_INTERESTED_PARTIESDataTable())
    End Sub

    Public ReadOnly Property tbl_INTERESTED_PARTIES() As tbl_INTERESTED_PARTIESDataTable
        Get
            ' The table is looked up by name on every read, with no cached field. The narrowing
            ' conversion throws InvalidCastException if the table under that name is a plain
            ' DataTable.
            Return Tables("tbl_INTERESTED_PARTIES")
        End Get
    End Property

    Public Class tbl_INTERESTED_PARTIESDataTable
        Inherits DSTable(Of tbl_INTERESTED_PARTIESRow)

        Public Sub New()
            MyBase.New("tbl_INTERESTED_PARTIES", "IP_ADDRESS,IP_CITY,IP_INVOICE_NUMBER,IP_NAME,IP_NOTES,IP_PHONE,IP_STATE,IP_TYPE,IP_ZIP,IP_ID*:Int32")
        End Sub

        Public Function Addtbl_INTERESTED_PARTIESRow(ByVal IP_ADDRESS As String, ByVal IP_CITY As String, ByVal IP_INVOICE_NUMBER As String, ByVal IP_NAME As String, ByVal IP_NOTES As String, ByVal IP_PHONE As String, ByVal IP_STATE As String, ByVal IP_TYPE As String, ByVal IP_ZIP As String) As tbl_INTERESTED_PARTIESRow
            ' Values are passed by position in the order of the first nine names in the column
            ' string. IP_ID, listed last there, receives no argument here.
            Return AddRow(IP_ADDRESS, IP_CITY, IP_INVOICE_NUMBER, IP_NAME, IP_NOTES, IP_PHONE, IP_STATE, IP_TYPE, IP_ZIP)
        End Function
    End Class

    Public Class tbl_INTERESTED_PARTIESRow
        Inherits Global.System.Data.DataRow

        Public Sub New(ByVal builder As Global.System.Data.DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property [IP_ID]() As Integer
            Get
                ' In this property and the two below, a field holding DBNull throws
                ' InvalidCastException when converted to Integer or String, so test
                ' row.IsNull("IP_ID") before reading.
                Return Me("IP_ID")
            End Get
            Set(ByVal value As Integer)
                Me("IP_ID") = value
            End Set
        End Property

        Public Property [IP_NAME]() As String
            Get
                Return Me("IP_NAME")
            End Get
            Set(ByVal value As String)
                Me("IP_NAME") = value
            End Set
        End Property

        Public Property [IP_NOTES]() As String
            Get
                Return Me("IP_NOTES")
            End Get
            Set(ByVal value As String)
                Me("IP_NOTES") = value
            End Set
        End Property
    End Class
End Class
