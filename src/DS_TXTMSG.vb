' Typed DataSet DS_TXTMSG (tbl_TXTMSGS), written from the code that uses it.
Public Class DS_TXTMSG
    Inherits Global.System.Data.DataSet

    ''' <summary>
    ''' Adds the only table when the set is built, so the tbl_TXTMSGS property can find it by name
    ''' from the first call on.
    ''' </summary>
    Public Sub New()
        Tables.Add(New tbl_TXTMSGSDataTable())
    End Sub

    Public ReadOnly Property tbl_TXTMSGS() As tbl_TXTMSGSDataTable
        Get
            ' Looks the table up by name on every call and does not cache it. The key must equal
            ' the table name given in the tbl_TXTMSGSDataTable constructor. Tables returns a plain
            ' DataTable, which is converted to the typed table on return.
            Return Tables("tbl_TXTMSGS")
        End Get
    End Property

    Public Class tbl_TXTMSGSDataTable
        Inherits DSTable(Of tbl_TXTMSGSRow)

        Public Sub New()
            ' The whole column list goes to DSTable as one comma-separated string, together with
            ' the table name that the set's property uses as its lookup key.
            MyBase.New("tbl_TXTMSGS", "TXTMSG_BODY1,TXTMSG_BODY2,TXTMSG_DATE:DateTime,TXTMSG_ID*:Int32,TXTMSG_RECIPIENT,TXTMSG_STATUS:Int32,TXTMSG_SUBJECT")
        End Sub

        Public Function Addtbl_TXTMSGSRow(ByVal TXTMSG_BODY1 As String, ByVal TXTMSG_BODY2 As String, ByVal TXTMSG_DATE As Date, ByVal TXTMSG_RECIPIENT As String, ByVal TXTMSG_STATUS As Integer, ByVal TXTMSG_SUBJECT As String) As tbl_TXTMSGSRow
            ' The arguments follow the order of the column list, with TXTMSG_ID left out, because
            ' the add method takes no value for that column.
            Return AddRow(TXTMSG_BODY1, TXTMSG_BODY2, TXTMSG_DATE, TXTMSG_RECIPIENT, TXTMSG_STATUS, TXTMSG_SUBJECT)
        End Function
    End Class

    Public Class tbl_TXTMSGSRow
        Inherits Global.System.Data.DataRow

        ''' <summary>
        ''' DataRowBuilder has no public constructor, so this runs only when a DataTable creates a
        ''' row.
        ''' </summary>
        Public Sub New(ByVal builder As Global.System.Data.DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property [TXTMSG_STATUS]() As Integer
            Get
                ' The indexer returns Object, which is converted to Integer on return. A DBNull
                ' field throws InvalidCastException here and does not read as zero.
                Return Me("TXTMSG_STATUS")
            End Get
            Set(ByVal value As Integer)
                Me("TXTMSG_STATUS") = value
            End Set
        End Property

        Public Property [TXTMSG_ID]() As Integer
            Get
                Return Me("TXTMSG_ID")
            End Get
            Set(ByVal value As Integer)
                Me("TXTMSG_ID") = value
            End Set
        End Property

        Public Property [TXTMSG_DATE]() As Date
            Get
                ' The stored value is converted to Date on return, so a DBNull date throws just as
                ' a DBNull status does.
                Return Me("TXTMSG_DATE")
            End Get
            Set(ByVal value As Date)
                Me("TXTMSG_DATE") = value
            End Set
        End Property

        Public Property [TXTMSG_RECIPIENT]() As String
            Get
                ' A DBNull recipient fails the conversion to String, so callers must check the
                ' field for null before they read it.
                Return Me("TXTMSG_RECIPIENT")
            End Get
            Set(ByVal value As String)
                Me("TXTMSG_RECIPIENT") = value
            End Set
        End Property

        Public Property [TXTMSG_SUBJECT]() As String
            Get
                Return Me("TXTMSG_SUBJECT")
            End Get
            Set(ByVal value As String)
                Me("TXTMSG_SUBJECT") = value
            End Set
        End Property

        Public Property [TXTMSG_BODY1]() As String
            Get
                Return Me("TXTMSG_BODY1")
            End Get
            Set(ByVal value As String)
                Me("TXTMSG_BODY1") = value
            End Set
        End Property
    End Class
End Class
