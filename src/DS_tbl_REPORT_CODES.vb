' Typed DataSet DS_tbl_REPORT_CODES (tbl_REPORT_CODES), written from the code that uses it.
Public Class DS_tbl_REPORT_CODES
    Inherits Global.System.Data.DataSet

    ''' <summary>
    ''' Adds the one table at construction, so every new instance holds tbl_REPORT_CODES and the
    ''' property below can find it by name.
    ''' </summary>
    Public Sub New()
        Tables.Add(New tbl_REPORT_CODESDataTable())
    End Sub

    ''' <summary>
    ''' Looks the table up by name on each call and narrows the DataTable implicitly; the string
    ''' must equal the name the table's constructor passes to DSTable, or Tables returns Nothing.
    ''' </summary>
    Public ReadOnly Property tbl_REPORT_CODES() As tbl_REPORT_CODESDataTable
        Get
            Return Tables("tbl_REPORT_CODES")
        End Get
    End Property

    Public Class tbl_REPORT_CODESDataTable
        Inherits DSTable(Of tbl_REPORT_CODESRow)

        Public Sub New()
            ' Of the five entries, REPORT_CODES_ID alone carries a star, and it is the one column
            ' the add method below takes no value for.
            MyBase.New("tbl_REPORT_CODES", "REPORT_CODES_CODE,REPORT_CODES_DESCRIPTION,REPORT_CODES_ID*:Int32,REPORT_CODES_INACTIVE:Boolean,REPORT_CODES_TYPE:Int32")
        End Sub

        Public Function Addtbl_REPORT_CODESRow(ByVal REPORT_CODES_CODE As String, ByVal REPORT_CODES_DESCRIPTION As String, ByVal REPORT_CODES_INACTIVE As Boolean, ByVal REPORT_CODES_TYPE As Integer) As tbl_REPORT_CODESRow
            ' Passes four values to AddRow in the column list's order with the starred entry
            ' skipped (code, description, inactive, type), so the two lists have to be kept in
            ' step.
            Return AddRow(REPORT_CODES_CODE, REPORT_CODES_DESCRIPTION, REPORT_CODES_INACTIVE, REPORT_CODES_TYPE)
        End Function
    End Class

    Public Class tbl_REPORT_CODESRow
        Inherits Global.System.Data.DataRow

        Public Sub New(ByVal builder As Global.System.Data.DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property [REPORT_CODES_ID]() As Integer
            Get
                ' Converts the stored Object implicitly to Integer, so a DBNull field throws
                ' InvalidCastException instead of yielding 0.
                Return Me("REPORT_CODES_ID")
            End Get
            Set(ByVal value As Integer)
                Me("REPORT_CODES_ID") = value
            End Set
        End Property

        Public Property [REPORT_CODES_CODE]() As String
            Get
                Return Me("REPORT_CODES_CODE")
            End Get
            Set(ByVal value As String)
                Me("REPORT_CODES_CODE") = value
            End Set
        End Property

        Public Property [REPORT_CODES_DESCRIPTION]() As String
            Get
                Return Me("REPORT_CODES_DESCRIPTION")
            End Get
            Set(ByVal value As String)
                Me("REPORT_CODES_DESCRIPTION") = value
            End Set
        End Property
    End Class
End Class
