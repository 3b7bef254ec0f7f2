' Typed DataSet DS_COUNT_qry_TRANSPORT_INFO (qry_TRANSPORT_INFO), written from the code that uses it.
Public Class DS_COUNT_qry_TRANSPORT_INFO
    Inherits Global.System.Data.DataSet

    Public Sub New()
        ' Adds the one-column qry_TRANSPORT_INFO table. DSColumns parses "MyCount:Int32" into an
        ' Int32 column and sets no primary key.
        Tables.Add(New qry_TRANSPORT_INFODataTable())
    End Sub

    Public ReadOnly Property qry_TRANSPORT_INFO() As qry_TRANSPORT_INFODataTable
        Get
            ' Looked up by name on each call, so it returns whichever table is registered under
            ' "qry_TRANSPORT_INFO" at that moment.
            Return Tables("qry_TRANSPORT_INFO")
        End Get
    End Property

    Public Class qry_TRANSPORT_INFODataTable
        Inherits DSTable(Of qry_TRANSPORT_INFORow)

        Public Sub New()
            MyBase.New("qry_TRANSPORT_INFO", "MyCount:Int32")
        End Sub
    End Class

    Public Class qry_TRANSPORT_INFORow
        Inherits Global.System.Data.DataRow

        Public Sub New(ByVal builder As Global.System.Data.DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property [MyCount]() As Integer
            Get
                ' Converted from Object to Integer on read, so DBNull throws InvalidCastException.
                Return Me("MyCount")
            End Get
            Set(ByVal value As Integer)
                Me("MyCount") = value
            End Set
        End Property
    End Class
End Class
