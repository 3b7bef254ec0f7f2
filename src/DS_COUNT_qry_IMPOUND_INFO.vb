' Typed DataSet DS_COUNT_qry_IMPOUND_INFO (qry_IMPOUND_INFO), written from the code that uses it.
Public Class DS_COUNT_qry_IMPOUND_INFO
    Inherits Global.System.Data.DataSet

    Public Sub New()
        ' The table's constructor defines its one column, MyCount as Int32, so the DataSet can be
        ' filled as soon as it is built.
        Tables.Add(New qry_IMPOUND_INFODataTable())
    End Sub

    Public ReadOnly Property qry_IMPOUND_INFO() As qry_IMPOUND_INFODataTable
        Get
            Return Tables("qry_IMPOUND_INFO")
        End Get
    End Property

    Public Class qry_IMPOUND_INFODataTable
        Inherits DSTable(Of qry_IMPOUND_INFORow)

        Public Sub New()
            MyBase.New("qry_IMPOUND_INFO", "MyCount:Int32")
        End Sub
    End Class

    Public Class qry_IMPOUND_INFORow
        Inherits Global.System.Data.DataRow

        ''' <summary>
        ''' Keep this constructor public with this signature: DSTable makes rows through
        ''' Activator.CreateInstance with a DataRowBuilder, so without it NewRow fails.
        ''' </summary>
        Public Sub New(ByVal builder As Global.System.Data.DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property [MyCount]() As Integer
            Get
                ' The stored Object is converted to Integer on read, so a DBNull count throws
                ' InvalidCastException instead of reading as 0.
                Return Me("MyCount")
            End Get
            Set(ByVal value As Integer)
                Me("MyCount") = value
            End Set
        End Property
    End Class
End Class
