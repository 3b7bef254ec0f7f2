' Typed DataSet DS_tbl_NOTES (tbl_NOTES), written from the code that uses it.
Public Class DS_tbl_NOTES
    Inherits Global.System.Data.DataSet

    Public Sub New()
        Tables.Add(New tbl_NOTESDataTable())
    End Sub

    Public ReadOnly Property tbl_NOTES() As tbl_NOTESDataTable
        Get
            ' Finds the table by the same name the constructor passes to its base, narrowed to the
            ' nested type.
            Return Tables("tbl_NOTES")
        End Get
    End Property

    Public Class tbl_NOTESDataTable
        Inherits DSTable(Of tbl_NOTESRow)

        Public Sub New()
            ' NOTES_ID is the starred Int32 column and NOTES_DATE is the DateTime column.
            ' NOTES_TYPE is declared here and filled by the add method but has no row property, so
            ' it is read with the string indexer.
            MyBase.New("tbl_NOTES", "NOTES_ID*:Int32,NOTES_INVOICE,NOTES_DATE:DateTime,NOTES_ALIAS,NOTES_COMMENTS,NOTES_TYPE")
        End Sub

        Public Function Addtbl_NOTESRow(ByVal NOTES_INVOICE As String, ByVal NOTES_DATE As Date, ByVal NOTES_ALIAS As String, ByVal NOTES_COMMENTS As String, ByVal NOTES_TYPE As String) As tbl_NOTESRow
            ' Arguments follow the spec order after NOTES_ID: invoice, date, alias, comments,
            ' type. No ID is passed in.
            Return AddRow(NOTES_INVOICE, NOTES_DATE, NOTES_ALIAS, NOTES_COMMENTS, NOTES_TYPE)
        End Function
    End Class

    Public Class tbl_NOTESRow
        Inherits Global.System.Data.DataRow

        Public Sub New(ByVal builder As Global.System.Data.DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property [NOTES_INVOICE]() As String
            Get
                Return Me("NOTES_INVOICE")
            End Get
            Set(ByVal value As String)
                Me("NOTES_INVOICE") = value
            End Set
        End Property

        Public Property [NOTES_DATE]() As Date
            Get
                ' Converts the cell to Date and throws on DBNull, so check IsNull first on rows
                ' whose date may be empty.
                Return Me("NOTES_DATE")
            End Get
            Set(ByVal value As Date)
                Me("NOTES_DATE") = value
            End Set
        End Property

        Public Property [NOTES_ALIAS]() As String
            Get
                Return Me("NOTES_ALIAS")
            End Get
            Set(ByVal value As String)
                Me("NOTES_ALIAS") = value
            End Set
        End Property

        Public Property [NOTES_COMMENTS]() As String
            Get
                Return Me("NOTES_COMMENTS")
            End Get
            Set(ByVal value As String)
                Me("NOTES_COMMENTS") = value
            End Set
        End Property
    End Class
End Class
