' Typed DataSet DS_tbl_PRINT_NOTICE_OF_IMPOUND (tbl_PRINT_NOTICE_OF_IMPOUND), written from the code that uses it.
Public Class DS_tbl_PRINT_NOTICE_OF_IMPOUND
    Inherits Global.System.Data.DataSet

    Public Sub New()
        Tables.Add(New tbl_PRINT_NOTICE_OF_IMPOUNDDataTable())
    End Sub

    Public ReadOnly Property tbl_PRINT_NOTICE_OF_IMPOUND() As tbl_PRINT_NOTICE_OF_IMPOUNDDataTable
        Get
            ' The typed table is fetched by name on each access. The implicit narrowing works
            ' because the constructor added this exact type.
            Return Tables("tbl_PRINT_NOTICE_OF_IMPOUND")
        End Get
    End Property

    Public Class tbl_PRINT_NOTICE_OF_IMPOUNDDataTable
        Inherits DSTable(Of tbl_PRINT_NOTICE_OF_IMPOUNDRow)

        Public Sub New()
            ' This schema is the same as the custody notice table: INVOICE_NUMBER, PRINT_DATE, and
            ' the starred PRINT_ID, which the Add method does not supply.
            MyBase.New("tbl_PRINT_NOTICE_OF_IMPOUND", "INVOICE_NUMBER,PRINT_DATE:DateTime,PRINT_ID*:Int32")
        End Sub

        Public Function Addtbl_PRINT_NOTICE_OF_IMPOUNDRow(ByVal INVOICE_NUMBER As String, ByVal PRINT_DATE As Date) As tbl_PRINT_NOTICE_OF_IMPOUNDRow
            ' The arguments go to AddRow positionally in schema order with the starred column
            ' skipped, so INVOICE_NUMBER must come before PRINT_DATE.
            Return AddRow(INVOICE_NUMBER, PRINT_DATE)
        End Function
    End Class

    Public Class tbl_PRINT_NOTICE_OF_IMPOUNDRow
        Inherits Global.System.Data.DataRow

        Public Sub New(ByVal builder As Global.System.Data.DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property [INVOICE_NUMBER]() As String
            Get
                ' If the column holds DBNull, the implicit String conversion throws
                ' InvalidCastException. Only read it from rows where it has been set.
                Return Me("INVOICE_NUMBER")
            End Get
            Set(ByVal value As String)
                Me("INVOICE_NUMBER") = value
            End Set
        End Property
    End Class
End Class
