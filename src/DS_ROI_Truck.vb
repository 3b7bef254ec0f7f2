' Typed DataSet DS_ROI_Truck (tbl_ROI_TRUCK), written from the code that uses it.
Public Class DS_ROI_Truck
    Inherits Global.System.Data.DataSet

    Public Sub New()
        Tables.Add(New tbl_ROI_TRUCKDataTable())
    End Sub

    ''' <summary>
    ''' Looks the table up by name on every call and narrows the plain DataTable to
    ''' tbl_ROI_TRUCKDataTable implicitly, which needs Option Strict Off. The name must match the
    ''' one tbl_ROI_TRUCKDataTable passes to its base constructor. If no table has that name, this
    ''' returns Nothing.
    ''' </summary>
    Public ReadOnly Property tbl_ROI_TRUCK() As tbl_ROI_TRUCKDataTable
        Get
            Return Tables("tbl_ROI_TRUCK")
        End Get
    End Property

    Public Class tbl_ROI_TRUCKDataTable
        Inherits DSTable(Of tbl_ROI_TRUCKRow)

        Public Sub New()
            ' The spec string lists the columns in order, comma-separated, each a name optionally
            ' followed by a colon and a .NET type name. Untyped names such as INVOICE_NUMBER and
            ' TRUCK_NUMBER are the ones the row class exposes as String.
            MyBase.New("tbl_ROI_TRUCK", "BASE_RATE:Double,EXPENDITURES:Double,INVOICE_NUMBER,MILEAGE_RATE:Double,MISC_CHARGE:Double,PAYMENT_BASE:Double,TOW_DATE:DateTime,TOW_TIME:Double,TRUCK_NUMBER,ROW_ID*:Int32")
        End Sub

        ''' <summary>
        ''' The nine arguments follow the order of the first nine columns in the spec, so the two
        ''' lists line up. ROW_ID, last in the spec, gets no argument here. Keep the spec and this
        ''' argument list in step when editing either.
        ''' </summary>
        Public Function Addtbl_ROI_TRUCKRow(ByVal BASE_RATE As Double, ByVal EXPENDITURES As Double, ByVal INVOICE_NUMBER As String, ByVal MILEAGE_RATE As Double, ByVal MISC_CHARGE As Double, ByVal PAYMENT_BASE As Double, ByVal TOW_DATE As Date, ByVal TOW_TIME As Double, ByVal TRUCK_NUMBER As String) As tbl_ROI_TRUCKRow
            Return AddRow(BASE_RATE, EXPENDITURES, INVOICE_NUMBER, MILEAGE_RATE, MISC_CHARGE, PAYMENT_BASE, TOW_DATE, TOW_TIME, TRUCK_NUMBER)
        End Function
    End Class

    Public Class tbl_ROI_TRUCKRow
        Inherits Global.System.Data.DataRow

        ''' <summary>
        ''' DataTable passes its DataRowBuilder to this constructor when it creates a row of this
        ''' type, and the builder binds the new row to its table.
        ''' </summary>
        Public Sub New(ByVal builder As Global.System.Data.DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property [TRUCK_NUMBER]() As String
            Get
                ' Me(name) returns Object, and the Return converts it implicitly to String, so
                ' reading a DBNull value raises InvalidCastException.
                Return Me("TRUCK_NUMBER")
            End Get
            Set(ByVal value As String)
                Me("TRUCK_NUMBER") = value
            End Set
        End Property

        Public Property [INVOICE_NUMBER]() As String
            Get
                Return Me("INVOICE_NUMBER")
            End Get
            Set(ByVal value As String)
                Me("INVOICE_NUMBER") = value
            End Set
        End Property

        Public Property [TOW_TIME]() As Double
            Get
                ' The stored Object is converted to Double on read, so a DBNull value raises
                ' InvalidCastException. The setter stores the Double as given.
                Return Me("TOW_TIME")
            End Get
            Set(ByVal value As Double)
                Me("TOW_TIME") = value
            End Set
        End Property

        Public Property [BASE_RATE]() As Double
            Get
                Return Me("BASE_RATE")
            End Get
            Set(ByVal value As Double)
                Me("BASE_RATE") = value
            End Set
        End Property

        Public Property [MILEAGE_RATE]() As Double
            Get
                Return Me("MILEAGE_RATE")
            End Get
            Set(ByVal value As Double)
                Me("MILEAGE_RATE") = value
            End Set
        End Property

        Public Property [MISC_CHARGE]() As Double
            Get
                Return Me("MISC_CHARGE")
            End Get
            Set(ByVal value As Double)
                Me("MISC_CHARGE") = value
            End Set
        End Property

        Public Property [EXPENDITURES]() As Double
            Get
                Return Me("EXPENDITURES")
            End Get
            Set(ByVal value As Double)
                Me("EXPENDITURES") = value
            End Set
        End Property

        Public Property [PAYMENT_BASE]() As Double
            Get
                Return Me("PAYMENT_BASE")
            End Get
            Set(ByVal value As Double)
                Me("PAYMENT_BASE") = value
            End Set
        End Property
    End Class
End Class
