' Typed DataSet DS_COUNT_tbl_TASKS (tbl_TASKS), written from the code that uses it.
Public Class DS_COUNT_tbl_TASKS
    Inherits Global.System.Data.DataSet

    Public Sub New()
        ' Registers the table under the name "tbl_TASKS", which the accessor below uses to find it
        ' again.
        Tables.Add(New tbl_TASKSDataTable())
    End Sub

    Public ReadOnly Property tbl_TASKS() As tbl_TASKSDataTable
        Get
            Return Tables("tbl_TASKS")
        End Get
    End Property

    Public Class tbl_TASKSDataTable
        Inherits DSTable(Of tbl_TASKSRow)

        Public Sub New()
            ' "MyCount:Int32" resolves through Type.GetType("System.Int32"). Without the type
            ' suffix the column would be String.
            MyBase.New("tbl_TASKS", "MyCount:Int32")
        End Sub
    End Class

    Public Class tbl_TASKSRow
        Inherits Global.System.Data.DataRow

        Public Sub New(ByVal builder As Global.System.Data.DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property [MyCount]() As Integer
            Get
                Return Me("MyCount")
            End Get
            Set(ByVal value As Integer)
                ' Writes through the DataRow indexer, so row change events fire and an unchanged
                ' row becomes Modified.
                Me("MyCount") = value
            End Set
        End Property
    End Class
End Class
