' Typed DataSet DS_tbl_PRINT_NOTICE_OF_CUSTODY (tbl_PRINT_NOTICE_OF_CUSTODY), written from the code that uses it.
Public Class DS_tbl_PRINT_NOTICE_OF_CUSTODY
    Inherits Global.System.Data.DataSet

    Public Sub New()
        Tables.Add(New tbl_PRINT_NOTICE_OF_CUSTODYDataTable())
    End Sub

    Public ReadOnly Property tbl_PRINT_NOTICE_OF_CUSTODY() As tbl_PRINT_NOTICE_OF_CUSTODYDataTable
        Get
            ' This is a name lookup, narrowed implicitly to the typed table that the constructor
            ' registered under this exact name.
            Return Tables("tbl_PRINT_NOTICE_OF_CUSTODY")
        End Get
    End Property

    Public Class tbl_PRINT_NOTICE_OF_CUSTODYDataTable
        Inherits DSTable(Of tbl_PRINT_NOTICE_OF_CUSTODYRow)

        Public Sub New()
            ' There are three columns: INVOICE_NUMBER and PRINT_DATE, which the Add method
            ' supplies in that order, and the starred PRINT_ID, which it leaves out.
            MyBase.New("tbl_PRINT_NOTICE_OF_CUSTODY", "INVOICE_NUMBER,PRINT_DATE:DateTime,PRINT_ID*:Int32")
        End Sub

        Public Function Addtbl_PRINT_NOTICE_OF_CUSTODYRow(ByVal INVOICE_NUMBER As String, ByVal PRINT_DATE As Date) As tbl_PRINT_NOTICE_OF_CUSTODYRow
            ' The two values reach AddRow by position, so the parameter order has to follow the
            ' schema string. INVOICE_NUMBER comes first, then PRINT_DATE.
            Return AddRow(INVOICE_NUMBER, PRINT_DATE)
        End Function
    End Class

    Public Class tbl_PRINT_NOTICE_OF_CUSTODYRow
        Inherits Global.System.Data.DataRow

        Public Sub New(ByVal builder As Global.System.Data.DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property [INVOICE_NUMBER]() As String
            Get
                ' The implicit conversion from Object means a DBNull in this column throws
                ' InvalidCastException instead of returning Nothing.
                Return Me("INVOICE_NUMBER")
            End Get
            Set(ByVal value As String)
                Me("INVOICE_NUMBER") = value
            End Set
        End Property
    End Class
End Class
