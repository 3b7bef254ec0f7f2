' Typed DataSet DS_MAIN_Print_AVR (tbl_IMPOUNDS), written from the code that uses it.
Public Class DS_MAIN_Print_AVR
    Inherits Global.System.Data.DataSet

    Public Sub New()
        ' Same pattern as the other typed sets: the constructor names the table "tbl_IMPOUNDS",
        ' and the property below finds it by that name.
        Tables.Add(New tbl_IMPOUNDSDataTable())
    End Sub

    Public ReadOnly Property tbl_IMPOUNDS() As tbl_IMPOUNDSDataTable
        Get
            ' Returns Nothing if no table of that name is in the collection, and the conversion to
            ' the typed table only succeeds because the stored instance is a
            ' tbl_IMPOUNDSDataTable.
            Return Tables("tbl_IMPOUNDS")
        End Get
    End Property

    Public Class tbl_IMPOUNDSDataTable
        Inherits DSTable(Of tbl_IMPOUNDSRow)

        Public Sub New()
            ' INVOICE_NUMBER carries a "!" marker and no type suffix, while the other seven
            ' columns each name the type that the row properties below convert to.
            MyBase.New("tbl_IMPOUNDS", "INVOICE_NUMBER!,ABANDONED:Boolean,PRINT_AVR:Boolean,IMPOUND_END:DateTime,HOLD_TIME:Single,AUCTION_DATE:DateTime,RELEASE_DATE:DateTime,PAYMENT_DEPOSIT:Boolean")
        End Sub
    End Class

    Public Class tbl_IMPOUNDSRow
        Inherits Global.System.Data.DataRow

        Public Sub New(ByVal builder As Global.System.Data.DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property [IMPOUND_END]() As Date
            Get
                ' A DBNull in this column makes the conversion to Date throw an
                ' InvalidCastException, so callers must know the column is filled before reading
                ' it.
                Return Me("IMPOUND_END")
            End Get
            Set(ByVal value As Date)
                Me("IMPOUND_END") = value
            End Set
        End Property

        Public Property [HOLD_TIME]() As Single
            Get
                ' The value is stored and read as Single, and a DBNull here throws an
                ' InvalidCastException just as it does for the date getter.
                Return Me("HOLD_TIME")
            End Get
            Set(ByVal value As Single)
                Me("HOLD_TIME") = value
            End Set
        End Property

        Public Property [ABANDONED]() As Boolean
            Get
                ' Converting DBNull to Boolean throws rather than yielding False, so an unset flag
                ' is not silently treated as not abandoned.
                Return Me("ABANDONED")
            End Get
            Set(ByVal value As Boolean)
                Me("ABANDONED") = value
            End Set
        End Property

        Public Property [PAYMENT_DEPOSIT]() As Boolean
            Get
                Return Me("PAYMENT_DEPOSIT")
            End Get
            Set(ByVal value As Boolean)
                Me("PAYMENT_DEPOSIT") = value
            End Set
        End Property
    End Class
End Class
