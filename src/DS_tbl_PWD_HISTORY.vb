' Typed DataSet DS_tbl_PWD_HISTORY (tbl_PWD_HISTORY), written from the code that uses it.
Public Class DS_tbl_PWD_HISTORY
    Inherits Global.System.Data.DataSet

    Public Sub New()
        Tables.Add(New tbl_PWD_HISTORYDataTable())
    End Sub

    Public ReadOnly Property tbl_PWD_HISTORY() As tbl_PWD_HISTORYDataTable
        Get
            ' The typed table is fetched by name and narrowed implicitly. This works because the
            ' constructor added this exact type.
            Return Tables("tbl_PWD_HISTORY")
        End Get
    End Property

    Public Class tbl_PWD_HISTORYDataTable
        Inherits DSTable(Of tbl_PWD_HISTORYRow)

        Public Sub New()
            ' PWD_HISTORY_DATE has no type suffix, and the Add method takes it as a String. The
            ' starred PWD_HISTORY_ID is the column that Add leaves out.
            MyBase.New("tbl_PWD_HISTORY", "PWD_HISTORY_ID*:Int32,PWD_HISTORY_DATE,PWD_HISTORY_ALIAS,PWD_HISTORY_PASSWORD")
        End Sub

        Public Function Addtbl_PWD_HISTORYRow(ByVal PWD_HISTORY_DATE As String, ByVal PWD_HISTORY_ALIAS As String, ByVal PWD_HISTORY_PASSWORD As String) As tbl_PWD_HISTORYRow
            ' The values go to AddRow by position after the starred column is skipped, in the
            ' order date, alias, password.
            Return AddRow(PWD_HISTORY_DATE, PWD_HISTORY_ALIAS, PWD_HISTORY_PASSWORD)
        End Function
    End Class

    Public Class tbl_PWD_HISTORYRow
        Inherits Global.System.Data.DataRow

        Public Sub New(ByVal builder As Global.System.Data.DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property [PWD_HISTORY_PASSWORD]() As String
            Get
                ' The stored string is returned unchanged. If the column is DBNull, the implicit
                ' conversion throws InvalidCastException.
                Return Me("PWD_HISTORY_PASSWORD")
            End Get
            Set(ByVal value As String)
                Me("PWD_HISTORY_PASSWORD") = value
            End Set
        End Property

        Public Property [PWD_HISTORY_DATE]() As String
            Get
                ' The date is stored and returned as text, so sorting or comparing this column
                ' orders it character by character, not by calendar.
                Return Me("PWD_HISTORY_DATE")
            End Get
            Set(ByVal value As String)
                Me("PWD_HISTORY_DATE") = value
            End Set
        End Property
    End Class
End Class
