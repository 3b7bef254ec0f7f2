' Typed DataSet DS_tbl_IMPOUNDS_max_INVOICE_NUMBER (tbl_IMPOUNDS), written from the code that uses it.
Public Class DS_tbl_IMPOUNDS_max_INVOICE_NUMBER
    Inherits Global.System.Data.DataSet

    Public Sub New()
        Tables.Add(New tbl_IMPOUNDSDataTable())
    End Sub

    Public ReadOnly Property tbl_IMPOUNDS() As tbl_IMPOUNDSDataTable
        Get
            ' Finds the table by name and narrows the DataTable to the nested type.
            ' DataTableCollection gives Nothing for an unknown name, so this string must stay
            ' equal to the name passed to the table's base constructor.
            Return Tables("tbl_IMPOUNDS")
        End Get
    End Property

    Public Class tbl_IMPOUNDSDataTable
        Inherits DSTable(Of tbl_IMPOUNDSRow)

        Public Sub New()
            ' Declares the table name and one column spec: a single column with no ':Type' suffix.
            MyBase.New("tbl_IMPOUNDS", "max_INVOICE_NUMBER")
        End Sub
    End Class

    Public Class tbl_IMPOUNDSRow
        Inherits Global.System.Data.DataRow

        Public Sub New(ByVal builder As Global.System.Data.DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property [max_INVOICE_NUMBER]() As String
            Get
                ' The cell comes back as Object and VB converts it to String. A DBNull cell makes
                ' that conversion throw InvalidCastException, so check IsNull first when the value
                ' may be absent.
                Return Me("max_INVOICE_NUMBER")
            End Get
            Set(ByVal value As String)
                Me("max_INVOICE_NUMBER") = value
            End Set
        End Property
    End Class
End Class
