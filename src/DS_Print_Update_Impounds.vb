' Typed DataSet DS_Print_Update_Impounds (tbl_IMPOUNDS), written from the code that uses it.
Public Class DS_Print_Update_Impounds
    Inherits Global.System.Data.DataSet

    Public Sub New()
        ' Adds the single table at construction so the property below can find it by name.
        Tables.Add(New tbl_IMPOUNDSDataTable())
    End Sub

    Public ReadOnly Property tbl_IMPOUNDS() As tbl_IMPOUNDSDataTable
        Get
            ' The name here must match the string given to DSTable in tbl_IMPOUNDSDataTable. A
            ' mismatch returns Nothing, narrowed to the typed table.
            Return Tables("tbl_IMPOUNDS")
        End Get
    End Property

    Public Class tbl_IMPOUNDSDataTable
        Inherits DSTable(Of tbl_IMPOUNDSRow)

        Public Sub New()
            ' The schema string also lists ABANDONED and AVR_RETURNED, but the row class has typed
            ' properties only for the first four columns. The other two are reached through the
            ' row's string indexer.
            MyBase.New("tbl_IMPOUNDS", "INVOICE_NUMBER!,PRINT_NOI:Boolean,PRINT_NOCAS:Boolean,PRINT_AVR:Boolean,ABANDONED:Boolean,AVR_RETURNED:DateTime")
        End Sub
    End Class

    Public Class tbl_IMPOUNDSRow
        Inherits Global.System.Data.DataRow

        Public Sub New(ByVal builder As Global.System.Data.DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property [INVOICE_NUMBER]() As String
            Get
                ' Converts the stored Object to String. DBNull in this column makes the conversion
                ' throw InvalidCastException.
                Return Me("INVOICE_NUMBER")
            End Get
            Set(ByVal value As String)
                Me("INVOICE_NUMBER") = value
            End Set
        End Property

        Public Property [PRINT_NOI]() As Boolean
            Get
                ' Each Boolean getter converts the stored value. A DBNull value throws
                ' InvalidCastException, so read a flag only after it has been set, or check the
                ' row with IsNull first.
                Return Me("PRINT_NOI")
            End Get
            Set(ByVal value As Boolean)
                Me("PRINT_NOI") = value
            End Set
        End Property

        Public Property [PRINT_NOCAS]() As Boolean
            Get
                Return Me("PRINT_NOCAS")
            End Get
            Set(ByVal value As Boolean)
                Me("PRINT_NOCAS") = value
            End Set
        End Property

        Public Property [PRINT_AVR]() As Boolean
            Get
                Return Me("PRINT_AVR")
            End Get
            Set(ByVal value As Boolean)
                Me("PRINT_AVR") = value
            End Set
        End Property
    End Class
End Class
