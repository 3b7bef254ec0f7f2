' Typed DataSet DS_tbl_DISPATCH_max_CALL_NUMBER (tbl_DISPATCH), written from the code that uses it.
Public Class DS_tbl_DISPATCH_max_CALL_NUMBER
    Inherits Global.System.Data.DataSet

    ''' <summary>
    ''' Adds the single table that the tbl_DISPATCH property later finds by the name "tbl_DISPATCH".
    ''' </summary>
    Public Sub New()
        Tables.Add(New tbl_DISPATCHDataTable())
    End Sub

    Public ReadOnly Property tbl_DISPATCH() As tbl_DISPATCHDataTable
        Get
            Return Tables("tbl_DISPATCH")
        End Get
    End Property

    Public Class tbl_DISPATCHDataTable
        Inherits DSTable(Of tbl_DISPATCHRow)

        Public Sub New()
            MyBase.New("tbl_DISPATCH", "max_CALL_NUMBER")
        End Sub
    End Class

    Public Class tbl_DISPATCHRow
        Inherits Global.System.Data.DataRow

        Public Sub New(ByVal builder As Global.System.Data.DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property [max_CALL_NUMBER]() As String
            Get
                ' A DBNull value throws InvalidCastException on read, so check
                ' IsNull("max_CALL_NUMBER") first.
                Return Me("max_CALL_NUMBER")
            End Get
            Set(ByVal value As String)
                Me("max_CALL_NUMBER") = value
            End Set
        End Property
    End Class
End Class
