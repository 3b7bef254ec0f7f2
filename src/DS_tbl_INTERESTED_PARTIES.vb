' Typed DataSet DS_tbl_INTERESTED_PARTIES (tbl_INTERESTED_PARTIES), written from the code that uses it.
Public Class DS_tbl_INTERESTED_PARTIES
    Inherits Global.System.Data.DataSet

    Public Sub New()
        Tables.Add(New tbl_INTERESTED_PARTIESDataTable())
    End Sub

    Public ReadOnly Property tbl_INTERESTED_PARTIES() As tbl_INTERESTED_PARTIESDataTable
        Get
            ' Looks the table up by name and narrows it to the nested type. If the name differs
            ' from the one handed to the base constructor, the lookup yields Nothing.
            Return Tables("tbl_INTERESTED_PARTIES")
        End Get
    End Property

    Public Class tbl_INTERESTED_PARTIESDataTable
        Inherits DSTable(Of tbl_INTERESTED_PARTIESRow)

        Public Sub New()
            ' The spec is comma-separated, each entry a column name with an optional ':Type'
            ' suffix. IP_ID is the only entry with a suffix and the only one marked '*'. IP_NOTES,
            ' IP_PHONE and IP_TYPE are columns here but have no typed property on the row, so code
            ' reads them through the row's string indexer.
            MyBase.New("tbl_INTERESTED_PARTIES", "IP_ADDRESS,IP_CITY,IP_ID*:Int32,IP_INVOICE_NUMBER,IP_NAME,IP_NOTES,IP_PHONE,IP_STATE,IP_TYPE,IP_ZIP")
        End Sub
    End Class

    Public Class tbl_INTERESTED_PARTIESRow
        Inherits Global.System.Data.DataRow

        ''' <summary>
        ''' DataRow has no public constructor, so the owning table supplies the builder when it
        ''' creates a row of this type.
        ''' </summary>
        Public Sub New(ByVal builder As Global.System.Data.DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property [IP_ZIP]() As String
            Get
                ' Each String getter converts the Object cell implicitly, and a DBNull cell throws
                ' InvalidCastException rather than returning Nothing or an empty string.
                Return Me("IP_ZIP")
            End Get
            Set(ByVal value As String)
                Me("IP_ZIP") = value
            End Set
        End Property

        Public Property [IP_STATE]() As String
            Get
                Return Me("IP_STATE")
            End Get
            Set(ByVal value As String)
                Me("IP_STATE") = value
            End Set
        End Property

        Public Property [IP_CITY]() As String
            Get
                Return Me("IP_CITY")
            End Get
            Set(ByVal value As String)
                Me("IP_CITY") = value
            End Set
        End Property

        Public Property [IP_ADDRESS]() As String
            Get
                Return Me("IP_ADDRESS")
            End Get
            Set(ByVal value As String)
                Me("IP_ADDRESS") = value
            End Set
        End Property

        Public Property [IP_INVOICE_NUMBER]() As String
            Get
                Return Me("IP_INVOICE_NUMBER")
            End Get
            Set(ByVal value As String)
                Me("IP_INVOICE_NUMBER") = value
            End Set
        End Property

        Public Property [IP_ID]() As Integer
            Get
                ' Converts the cell to Integer. This conversion also throws on DBNull, so test
                ' IsNull("IP_ID") first wherever the ID may be empty.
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
    End Class
End Class
