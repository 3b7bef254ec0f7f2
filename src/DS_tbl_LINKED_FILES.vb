' Typed DataSet DS_tbl_LINKED_FILES (tbl_LINKED_FILES), written from the code that uses it.
Public Class DS_tbl_LINKED_FILES
    Inherits Global.System.Data.DataSet

    Public Sub New()
        Tables.Add(New tbl_LINKED_FILESDataTable())
    End Sub

    Public ReadOnly Property tbl_LINKED_FILES() As tbl_LINKED_FILESDataTable
        Get
            ' Returns the constructor's table by name, or Nothing if the name no longer matches
            ' the one given to the base constructor.
            Return Tables("tbl_LINKED_FILES")
        End Get
    End Property

    Public Class tbl_LINKED_FILESDataTable
        Inherits DSTable(Of tbl_LINKED_FILESRow)

        Public Sub New()
            ' Five columns: only LINKED_FILE_ID has a suffix (Int32) and the '*' mark, and the
            ' other four carry no type suffix.
            MyBase.New("tbl_LINKED_FILES", "LINKED_FILE_ID*:Int32,LINKED_FILE_INVOICE_NUMBER,LINKED_FILE_LOCATION,LINKED_FILE_NAME,LINKED_FILE_TYPE")
        End Sub

        Public Function Addtbl_LINKED_FILESRow(ByVal LINKED_FILE_INVOICE_NUMBER As String, ByVal LINKED_FILE_LOCATION As String, ByVal LINKED_FILE_NAME As String, ByVal LINKED_FILE_TYPE As String) As tbl_LINKED_FILESRow
            ' The four arguments match the spec order with LINKED_FILE_ID left out: invoice
            ' number, location, name, type. The row gets no ID argument from this method.
            Return AddRow(LINKED_FILE_INVOICE_NUMBER, LINKED_FILE_LOCATION, LINKED_FILE_NAME, LINKED_FILE_TYPE)
        End Function
    End Class

    Public Class tbl_LINKED_FILESRow
        Inherits Global.System.Data.DataRow

        Public Sub New(ByVal builder As Global.System.Data.DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property [LINKED_FILE_INVOICE_NUMBER]() As String
            Get
                ' Implicit String conversion of the cell, which throws InvalidCastException on
                ' DBNull. The other three getters behave the same way.
                Return Me("LINKED_FILE_INVOICE_NUMBER")
            End Get
            Set(ByVal value As String)
                Me("LINKED_FILE_INVOICE_NUMBER") = value
            End Set
        End Property

        Public Property [LINKED_FILE_LOCATION]() As String
            Get
                Return Me("LINKED_FILE_LOCATION")
            End Get
            Set(ByVal value As String)
                Me("LINKED_FILE_LOCATION") = value
            End Set
        End Property

        Public Property [LINKED_FILE_NAME]() As String
            Get
                Return Me("LINKED_FILE_NAME")
            End Get
            Set(ByVal value As String)
                Me("LINKED_FILE_NAME") = value
            End Set
        End Property

        Public Property [LINKED_FILE_TYPE]() As String
            Get
                Return Me("LINKED_FILE_TYPE")
            End Get
            Set(ByVal value As String)
                Me("LINKED_FILE_TYPE") = value
            End Set
        End Property
    End Class
End Class
