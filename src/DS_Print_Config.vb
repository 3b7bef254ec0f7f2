' Typed DataSet DS_Print_Config (tbl_PRINT_CONFIG), written from the code that uses it.
Public Class DS_Print_Config
    Inherits Global.System.Data.DataSet

    Public Sub New()
        Tables.Add(New tbl_PRINT_CONFIGDataTable())
    End Sub

    Public ReadOnly Property tbl_PRINT_CONFIG() As tbl_PRINT_CONFIGDataTable
        Get
            Return Tables("tbl_PRINT_CONFIG")
        End Get
    End Property

    Public Class tbl_PRINT_CONFIGDataTable
        Inherits DSTable(Of tbl_PRINT_CONFIGRow)

        Public Sub New()
            MyBase.New("tbl_PRINT_CONFIG", "PRINT_DEFAULT_PRINTER,PRINT_DEFAULT_TRAY,PRINT_ENV_PRINTER,PRINT_ENV_TRAY,PRINT_ID*:Int32,PRINT_LABEL_PRINTER,PRINT_LABEL_TRAY")
        End Sub

        Public Function Addtbl_PRINT_CONFIGRow(ByVal PRINT_DEFAULT_PRINTER As String, ByVal PRINT_DEFAULT_TRAY As String, ByVal PRINT_ENV_PRINTER As String, ByVal PRINT_ENV_TRAY As String, ByVal PRINT_LABEL_PRINTER As String, ByVal PRINT_LABEL_TRAY As String) As tbl_PRINT_CONFIGRow
            ' The six printer and tray values are passed in the order they appear in the column
            ' spec, with PRINT_ID left out, so PRINT_ID never takes a value from this method's
            ' arguments.
            Return AddRow(PRINT_DEFAULT_PRINTER, PRINT_DEFAULT_TRAY, PRINT_ENV_PRINTER, PRINT_ENV_TRAY, PRINT_LABEL_PRINTER, PRINT_LABEL_TRAY)
        End Function
    End Class

    ''' <summary>
    ''' No typed properties are declared, so callers read and write cells through the DataRow
    ''' indexer, using the column names given in the table constructor.
    ''' </summary>
    Public Class tbl_PRINT_CONFIGRow
        Inherits Global.System.Data.DataRow

        Public Sub New(ByVal builder As Global.System.Data.DataRowBuilder)
            MyBase.New(builder)
        End Sub
    End Class
End Class
