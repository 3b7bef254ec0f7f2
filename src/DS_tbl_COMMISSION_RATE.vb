' Typed DataSet DS_tbl_COMMISSION_RATE (tbl_COMMISSION_RATE), written from the code that uses it.
Public Class DS_tbl_COMMISSION_RATE
    Inherits Global.System.Data.DataSet

    ''' <summary>
    ''' The table is added on construction so tbl_COMMISSION_RATE can find it by name.
    ''' </summary>
    Public Sub New()
        Tables.Add(New tbl_COMMISSION_RATEDataTable())
    End Sub

    Public ReadOnly Property tbl_COMMISSION_RATE() As tbl_COMMISSION_RATEDataTable
        Get
            ' The value is narrowed from the DataTable the name lookup returns, or is Nothing if
            ' that table was removed.
            Return Tables("tbl_COMMISSION_RATE")
        End Get
    End Property

    Public Class tbl_COMMISSION_RATEDataTable
        Inherits DSTable(Of tbl_COMMISSION_RATERow)

        Public Sub New()
            ' There are three columns; COMMISSION_RATE_ID carries the asterisk and is the one
            ' column the add method leaves out.
            MyBase.New("tbl_COMMISSION_RATE", "COMMISSION_RATE_DESCRIPTION,COMMISSION_RATE_ID*:Int32,COMMISSION_RATE_RATE:Double")
        End Sub

        Public Function Addtbl_COMMISSION_RATERow(ByVal COMMISSION_RATE_DESCRIPTION As String, ByVal COMMISSION_RATE_RATE As Double) As tbl_COMMISSION_RATERow
            ' Arguments go in column-list order without the ID, so ("Standard", 0.15) sets
            ' COMMISSION_RATE_DESCRIPTION to "Standard" and COMMISSION_RATE_RATE to 0.15.
            Return AddRow(COMMISSION_RATE_DESCRIPTION, COMMISSION_RATE_RATE)
        End Function
    End Class

    Public Class tbl_COMMISSION_RATERow
        Inherits Global.System.Data.DataRow

        Public Sub New(ByVal builder As Global.System.Data.DataRowBuilder)
            ' DataRowBuilder has no public constructor, so rows come from the table only.
            MyBase.New(builder)
        End Sub

        Public Property [COMMISSION_RATE_ID]() As Integer
            Get
                Return Me("COMMISSION_RATE_ID")
            End Get
            Set(ByVal value As Integer)
                Me("COMMISSION_RATE_ID") = value
            End Set
        End Property

        Public Property [COMMISSION_RATE_RATE]() As Double
            Get
                ' This is Double, like COMMISSION_RATE in tbl_COMMISSION; a DBNull cell throws
                ' InvalidCastException instead of reading as zero.
                Return Me("COMMISSION_RATE_RATE")
            End Get
            Set(ByVal value As Double)
                Me("COMMISSION_RATE_RATE") = value
            End Set
        End Property

        Public Property [COMMISSION_RATE_DESCRIPTION]() As String
            Get
                Return Me("COMMISSION_RATE_DESCRIPTION")
            End Get
            Set(ByVal value As String)
                Me("COMMISSION_RATE_DESCRIPTION") = value
            End Set
        End Property
    End Class
End Class
