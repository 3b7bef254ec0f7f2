' Typed DataSet DS_COUNT_tbl_DISPATCH (tbl_DISPATCH), written from the code that uses it.
Public Class DS_COUNT_tbl_DISPATCH
    Inherits Global.System.Data.DataSet

    Public Sub New()
        Tables.Add(New tbl_DISPATCHDataTable())
    End Sub

    Public ReadOnly Property tbl_DISPATCH() As tbl_DISPATCHDataTable
        Get
            Return Tables("tbl_DISPATCH")
        End Get
    End Property

    Public Class tbl_DISPATCHDataTable
        Inherits DSTable(Of tbl_DISPATCHRow)

        Public Sub New()
            ' Only the count column is defined. A row holds a single Int32 with no key, so several
            ' rows may hold the same value.
            MyBase.New("tbl_DISPATCH", "MyCount:Int32")
        End Sub
    End Class

    Public Class tbl_DISPATCHRow
        Inherits Global.System.Data.DataRow

        ''' <summary>
        ''' DSTable calls this through Activator.CreateInstance whenever it makes a row, so this
        ''' public signature has to stay.
        ''' </summary>
        Public Sub New(ByVal builder As Global.System.Data.DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property [MyCount]() As Integer
            Get
                ' Reading a DBNull MyCount throws InvalidCastException; it does not give 0.
                Return Me("MyCount")
            End Get
            Set(ByVal value As Integer)
                Me("MyCount") = value
            End Set
        End Property
    End Class
End Class
