' Typed DataSet DS_tbl_PRINT_LOG (tbl_PRINT_LOG), written from the code that uses it.
Public Class DS_tbl_PRINT_LOG
    Inherits Global.System.Data.DataSet

    Public Sub New()
        Tables.Add(New tbl_PRINT_LOGDataTable())
    End Sub

    Public ReadOnly Property tbl_PRINT_LOG() As tbl_PRINT_LOGDataTable
        Get
            ' Finds the table under the name the constructor gives its base.
            Return Tables("tbl_PRINT_LOG")
        End Get
    End Property

    Public Class tbl_PRINT_LOGDataTable
        Inherits DSTable(Of tbl_PRINT_LOGRow)

        Public Sub New()
            ' PRINT_LOG_DATE is the DateTime column, PRINT_LOG_ID the starred Int32 and the last
            ' entry, and the other two carry no suffix. PRINT_LOG_DATE has no row property, so it
            ' is read through the indexer.
            MyBase.New("tbl_PRINT_LOG", "PRINT_LOG_DATE:DateTime,PRINT_LOG_INVOICE,PRINT_LOG_REPORT_ID,PRINT_LOG_ID*:Int32")
        End Sub

        Public Function Addtbl_PRINT_LOGRow(ByVal PRINT_LOG_DATE As Date, ByVal PRINT_LOG_INVOICE As String, ByVal PRINT_LOG_REPORT_ID As String) As tbl_PRINT_LOGRow
            ' The arguments are the spec's first three columns in order, date, invoice and report
            ' ID; PRINT_LOG_ID is not passed.
            Return AddRow(PRINT_LOG_DATE, PRINT_LOG_INVOICE, PRINT_LOG_REPORT_ID)
        End Function
    End Class

    Public Class tbl_PRINT_LOGRow
        Inherits Global.System.Data.DataRow

        Public Sub New(ByVal builder As Global.System.Data.DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property [PRINT_LOG_INVOICE]() As String
            Get
                ' The String conversion throws InvalidCastException when the cell is DBNull, as
                ' does the report ID getter.
                Return Me("PRINT_LOG_INVOICE")
            End Get
            Set(ByVal value As String)
                Me("PRINT_LOG_INVOICE") = value
            End Set
        End Property

        Public Property [PRINT_LOG_REPORT_ID]() As String
            Get
                Return Me("PRINT_LOG_REPORT_ID")
            End Get
            Set(ByVal value As String)
                Me("PRINT_LOG_REPORT_ID") = value
            End Set
        End Property
    End Class
End Class
