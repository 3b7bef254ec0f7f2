' Typed DataSet DS_Print_AVR (tbl_PRINT_AVR), written from the code that uses it.
Public Class DS_Print_AVR
    Inherits Global.System.Data.DataSet

    ''' <summary>
    ''' Adds the one typed table on construction, so the tbl_PRINT_AVR property can find it by name
    ''' on every new instance.
    ''' </summary>
    Public Sub New()
        Tables.Add(New tbl_PRINT_AVRDataTable())
    End Sub

    Public ReadOnly Property tbl_PRINT_AVR() As tbl_PRINT_AVRDataTable
        Get
            ' Looks the table up by name on each call instead of caching it; the result is Nothing
            ' if no table of that name is present, and the implicit narrowing throws if that name
            ' holds a plain DataTable.
            Return Tables("tbl_PRINT_AVR")
        End Get
    End Property

    Public Class tbl_PRINT_AVRDataTable
        Inherits DSTable(Of tbl_PRINT_AVRRow)

        Public Sub New()
            ' The column names here must match the strings the row properties index by, because
            ' each getter and setter reaches its cell by name.
            MyBase.New("tbl_PRINT_AVR", "PRINT_ID*:Int32,INVOICE_NUMBER,PRINT_DATE:DateTime")
        End Sub
    End Class

    Public Class tbl_PRINT_AVRRow
        Inherits Global.System.Data.DataRow

        Public Sub New(ByVal builder As Global.System.Data.DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property [PRINT_ID]() As Integer
            Get
                ' The cell comes back as Object and is narrowed on return, so a DBNull cell throws
                ' InvalidCastException instead of yielding 0; test IsNull first where it may be
                ' empty.
                Return Me("PRINT_ID")
            End Get
            Set(ByVal value As Integer)
                Me("PRINT_ID") = value
            End Set
        End Property

        Public Property [INVOICE_NUMBER]() As String
            Get
                Return Me("INVOICE_NUMBER")
            End Get
            Set(ByVal value As String)
                Me("INVOICE_NUMBER") = value
            End Set
        End Property

        Public Property [PRINT_DATE]() As Date
            Get
                Return Me("PRINT_DATE")
            End Get
            Set(ByVal value As Date)
                Me("PRINT_DATE") = value
            End Set
        End Property
    End Class
End Class
