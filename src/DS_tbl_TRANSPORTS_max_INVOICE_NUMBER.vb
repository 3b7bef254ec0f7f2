' Typed DataSet DS_tbl_TRANSPORTS_max_INVOICE_NUMBER (tbl_TRANSPORTS), written from the code that uses it.
Public Class DS_tbl_TRANSPORTS_max_INVOICE_NUMBER
    Inherits Global.System.Data.DataSet

    Public Sub New()
        ' The set holds this one table, which the property below finds by name.
        Tables.Add(New tbl_TRANSPORTSDataTable())
    End Sub

    Public ReadOnly Property tbl_TRANSPORTS() As tbl_TRANSPORTSDataTable
        Get
            ' Gives Nothing if no table named tbl_TRANSPORTS is in the set.
            Return Tables("tbl_TRANSPORTS")
        End Get
    End Property

    Public Class tbl_TRANSPORTSDataTable
        Inherits DSTable(Of tbl_TRANSPORTSRow)

        Public Sub New()
            MyBase.New("tbl_TRANSPORTS", "max_INVOICE_NUMBER")
        End Sub
    End Class

    Public Class tbl_TRANSPORTSRow
        Inherits Global.System.Data.DataRow

        Public Sub New(ByVal builder As Global.System.Data.DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property [max_INVOICE_NUMBER]() As String
            Get
                ' The value is converted to String on read; a DBNull cell throws here, so test
                ' IsNull first when the row may hold no value.
                Return Me("max_INVOICE_NUMBER")
            End Get
            Set(ByVal value As String)
                Me("max_INVOICE_NUMBER") = value
            End Set
        End Property
    End Class
End Class
