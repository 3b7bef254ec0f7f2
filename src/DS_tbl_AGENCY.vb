' Typed DataSet DS_tbl_AGENCY (tbl_AGENCY), written from the code that uses it.
Public Class DS_tbl_AGENCY
    Inherits Global.System.Data.DataSet

    ''' <summary>
    ''' Adding the typed table here is what lets the tbl_AGENCY property find it by name straight
    ''' after construction.
    ''' </summary>
    Public Sub New()
        Tables.Add(New tbl_AGENCYDataTable())
    End Sub

    Public ReadOnly Property tbl_AGENCY() As tbl_AGENCYDataTable
        Get
            ' Tables returns a plain DataTable, or Nothing if no table has this name. The implicit
            ' narrowing succeeds because the constructor added a tbl_AGENCYDataTable under this
            ' name.
            Return Tables("tbl_AGENCY")
        End Get
    End Property

    Public Class tbl_AGENCYDataTable
        Inherits DSTable(Of tbl_AGENCYRow)

        Public Sub New()
            ' The spec names each column, with an optional colon and type. Columns without a type,
            ' such as AGENCY_NAME, are read as String by the properties below. AGENCY_COURT and
            ' AGENCY_FLAT are listed but have no typed property, so they are reached only through
            ' the row's string indexer.
            MyBase.New("tbl_AGENCY", "AGENCY_ADDRESS,AGENCY_CITY,AGENCY_CODE!,AGENCY_COURT,AGENCY_DAILY_RATE:Decimal,AGENCY_HOURLY_RATE:Decimal,AGENCY_NAME,AGENCY_PHONE,AGENCY_STATE,AGENCY_ZIP,INACTIVE:Boolean,AGENCY_FLAT:Boolean")
        End Sub
    End Class

    Public Class tbl_AGENCYRow
        Inherits Global.System.Data.DataRow

        ''' <summary>
        ''' DataRowBuilder has no public constructor, so rows of this type are created by the table
        ''' and never directly with New.
        ''' </summary>
        Public Sub New(ByVal builder As Global.System.Data.DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property [INACTIVE]() As Boolean
            Get
                ' Me(...) returns Object, which is converted implicitly to Boolean; a DBNull cell
                ' throws InvalidCastException rather than reading as False.
                Return Me("INACTIVE")
            End Get
            Set(ByVal value As Boolean)
                ' Writing through the DataRow indexer records the edit in the row's state and
                ' raises the table's column-change events.
                Me("INACTIVE") = value
            End Set
        End Property

        Public Property [AGENCY_CODE]() As String
            Get
                ' As with every getter here, a DBNull value cannot convert to String and throws
                ' InvalidCastException instead of returning Nothing.
                Return Me("AGENCY_CODE")
            End Get
            Set(ByVal value As String)
                Me("AGENCY_CODE") = value
            End Set
        End Property

        Public Property [AGENCY_NAME]() As String
            Get
                Return Me("AGENCY_NAME")
            End Get
            Set(ByVal value As String)
                Me("AGENCY_NAME") = value
            End Set
        End Property

        Public Property [AGENCY_PHONE]() As String
            Get
                Return Me("AGENCY_PHONE")
            End Get
            Set(ByVal value As String)
                Me("AGENCY_PHONE") = value
            End Set
        End Property

        Public Property [AGENCY_ADDRESS]() As String
            Get
                Return Me("AGENCY_ADDRESS")
            End Get
            Set(ByVal value As String)
                Me("AGENCY_ADDRESS") = value
            End Set
        End Property

        Public Property [AGENCY_CITY]() As String
            Get
                Return Me("AGENCY_CITY")
            End Get
            Set(ByVal value As String)
                Me("AGENCY_CITY") = value
            End Set
        End Property

        Public Property [AGENCY_STATE]() As String
            Get
                Return Me("AGENCY_STATE")
            End Get
            Set(ByVal value As String)
                Me("AGENCY_STATE") = value
            End Set
        End Property

        Public Property [AGENCY_ZIP]() As String
            Get
                Return Me("AGENCY_ZIP")
            End Get
            Set(ByVal value As String)
                Me("AGENCY_ZIP") = value
            End Set
        End Property

        Public Property [AGENCY_HOURLY_RATE]() As Decimal
            Get
                ' The column is typed Decimal, so an amount such as 12.35 comes back exactly, with
                ' none of the binary rounding a Double would add.
                Return Me("AGENCY_HOURLY_RATE")
            End Get
            Set(ByVal value As Decimal)
                Me("AGENCY_HOURLY_RATE") = value
            End Set
        End Property

        Public Property [AGENCY_DAILY_RATE]() As Decimal
            Get
                Return Me("AGENCY_DAILY_RATE")
            End Get
            Set(ByVal value As Decimal)
                Me("AGENCY_DAILY_RATE") = value
            End Set
        End Property
    End Class
End Class
