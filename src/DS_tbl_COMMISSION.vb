' Typed DataSet DS_tbl_COMMISSION (tbl_COMMISSION), written from the code that uses it.
Public Class DS_tbl_COMMISSION
    Inherits Global.System.Data.DataSet

    ''' <summary>
    ''' Adding the table here makes tbl_COMMISSION reachable by name as soon as the DataSet exists.
    ''' </summary>
    Public Sub New()
        Tables.Add(New tbl_COMMISSIONDataTable())
    End Sub

    Public ReadOnly Property tbl_COMMISSION() As tbl_COMMISSIONDataTable
        Get
            ' The lookup yields Nothing once the table is removed. Otherwise the
            ' tbl_COMMISSIONDataTable added in the constructor is narrowed from DataTable.
            Return Tables("tbl_COMMISSION")
        End Get
    End Property

    Public Class tbl_COMMISSIONDataTable
        Inherits DSTable(Of tbl_COMMISSIONRow)

        Public Sub New()
            ' There are ten columns: COMMISSION_ID alone is marked with an asterisk,
            ' COMMISSION_DATE is DateTime, the money columns are Decimal and COMMISSION_RATE is
            ' Double.
            MyBase.New("tbl_COMMISSION", "COMMISSION_AMOUNT:Decimal,COMMISSION_DATE:DateTime,COMMISSION_DESCRIPTION,COMMISSION_DRIVER_ID,COMMISSION_DUE:Decimal,COMMISSION_ID*:Int32,COMMISSION_INVOICE,COMMISSION_RATE:Double,COMMISSION_RATE_ID:Int32,COMMISSION_TYPE")
        End Sub

        Public Function Addtbl_COMMISSIONRow(ByVal COMMISSION_AMOUNT As Decimal, ByVal COMMISSION_DATE As Date, ByVal COMMISSION_DESCRIPTION As String, ByVal COMMISSION_DRIVER_ID As String, ByVal COMMISSION_DUE As Decimal, ByVal COMMISSION_INVOICE As String, ByVal COMMISSION_RATE As Double, ByVal COMMISSION_RATE_ID As Integer, ByVal COMMISSION_TYPE As String) As tbl_COMMISSIONRow
            ' Nine values are passed in column-list order with COMMISSION_ID skipped. For example,
            ' COMMISSION_DUE sits between COMMISSION_DRIVER_ID and COMMISSION_INVOICE both here
            ' and in the list, so keep the two orders aligned when editing either.
            Return AddRow(COMMISSION_AMOUNT, COMMISSION_DATE, COMMISSION_DESCRIPTION, COMMISSION_DRIVER_ID, COMMISSION_DUE, COMMISSION_INVOICE, COMMISSION_RATE, COMMISSION_RATE_ID, COMMISSION_TYPE)
        End Function
    End Class

    Public Class tbl_COMMISSIONRow
        Inherits Global.System.Data.DataRow

        Public Sub New(ByVal builder As Global.System.Data.DataRowBuilder)
            ' Only the table can supply the DataRowBuilder, so rows are never made with New.
            MyBase.New(builder)
        End Sub

        Public Property [COMMISSION_INVOICE]() As String
            Get
                Return Me("COMMISSION_INVOICE")
            End Get
            Set(ByVal value As String)
                Me("COMMISSION_INVOICE") = value
            End Set
        End Property

        Public Property [COMMISSION_RATE_ID]() As Integer
            Get
                ' This has the same name and Int32 type as the starred column of
                ' tbl_COMMISSION_RATE, though no relation between the two tables is declared in
                ' this DataSet.
                Return Me("COMMISSION_RATE_ID")
            End Get
            Set(ByVal value As Integer)
                Me("COMMISSION_RATE_ID") = value
            End Set
        End Property

        Public Property [COMMISSION_AMOUNT]() As Decimal
            Get
                Return Me("COMMISSION_AMOUNT")
            End Get
            Set(ByVal value As Decimal)
                Me("COMMISSION_AMOUNT") = value
            End Set
        End Property

        Public Property [COMMISSION_DATE]() As Date
            Get
                ' Date is VB's alias for System.DateTime, matching the column type, so only
                ' unboxing happens; DBNull still throws InvalidCastException.
                Return Me("COMMISSION_DATE")
            End Get
            Set(ByVal value As Date)
                Me("COMMISSION_DATE") = value
            End Set
        End Property

        Public Property [COMMISSION_DESCRIPTION]() As String
            Get
                Return Me("COMMISSION_DESCRIPTION")
            End Get
            Set(ByVal value As String)
                Me("COMMISSION_DESCRIPTION") = value
            End Set
        End Property

        Public Property [COMMISSION_ID]() As Integer
            Get
                ' Addtbl_COMMISSIONRow supplies no value for this starred column, so callers of
                ' that method do not set it. Reading it while it is DBNull throws
                ' InvalidCastException.
                Return Me("COMMISSION_ID")
            End Get
            Set(ByVal value As Integer)
                Me("COMMISSION_ID") = value
            End Set
        End Property

        Public Property [COMMISSION_TYPE]() As String
            Get
                Return Me("COMMISSION_TYPE")
            End Get
            Set(ByVal value As String)
                Me("COMMISSION_TYPE") = value
            End Set
        End Property

        Public Property [COMMISSION_RATE]() As Double
            Get
                ' This is Double, while COMMISSION_AMOUNT is Decimal. In VB, 100.00D * 0.15 gives
                ' a Double 15, which needs CDec before it can go back into a Decimal property
                ' under Option Strict On.
                Return Me("COMMISSION_RATE")
            End Get
            Set(ByVal value As Double)
                Me("COMMISSION_RATE") = value
            End Set
        End Property

        Public Property [COMMISSION_DUE]() As Decimal
            Get
                Return Me("COMMISSION_DUE")
            End Get
            Set(ByVal value As Decimal)
                Me("COMMISSION_DUE") = value
            End Set
        End Property

        Public Property [COMMISSION_DRIVER_ID]() As String
            Get
                Return Me("COMMISSION_DRIVER_ID")
            End Get
            Set(ByVal value As String)
                Me("COMMISSION_DRIVER_ID") = value
            End Set
        End Property
    End Class
End Class
