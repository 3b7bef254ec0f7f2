' Typed DataSet DS_tbl_TEMPLATE_CHARGES_IMPOUND (tbl_TEMPLATE_CHARGES_IMPOUND), written from the code that uses it.
Public Class DS_tbl_TEMPLATE_CHARGES_IMPOUND
    Inherits Global.System.Data.DataSet

    Public Sub New()
        Tables.Add(New tbl_TEMPLATE_CHARGES_IMPOUNDDataTable())
    End Sub

    Public ReadOnly Property tbl_TEMPLATE_CHARGES_IMPOUND() As tbl_TEMPLATE_CHARGES_IMPOUNDDataTable
        Get
            Return Tables("tbl_TEMPLATE_CHARGES_IMPOUND")
        End Get
    End Property

    Public Class tbl_TEMPLATE_CHARGES_IMPOUNDDataTable
        Inherits DSTable(Of tbl_TEMPLATE_CHARGES_IMPOUNDRow)

        Public Sub New()
            ' Eight entries with CHARGE_ID starred in fifth place; the base rate is Decimal,
            ' quantity and tax rate are Single, commission is Boolean, and code, description and
            ' template name have no type suffix.
            MyBase.New("tbl_TEMPLATE_CHARGES_IMPOUND", "CHARGE_BASE_RATE:Decimal,CHARGE_CODE,CHARGE_COMMISSION:Boolean,CHARGE_DESCRIPTION,CHARGE_ID*:Int32,CHARGE_QTY:Single,CHARGE_TAX_RATE:Single,TEMPLATE_NAME")
        End Sub

        Public Function Addtbl_TEMPLATE_CHARGES_IMPOUNDRow(ByVal CHARGE_BASE_RATE As Decimal, ByVal CHARGE_CODE As String, ByVal CHARGE_COMMISSION As Boolean, ByVal CHARGE_DESCRIPTION As String, ByVal CHARGE_QTY As Single, ByVal CHARGE_TAX_RATE As Single, ByVal TEMPLATE_NAME As String) As tbl_TEMPLATE_CHARGES_IMPOUNDRow
            ' Seven values in list order with the starred CHARGE_ID skipped, so CHARGE_QTY follows
            ' CHARGE_DESCRIPTION directly and TEMPLATE_NAME comes last.
            Return AddRow(CHARGE_BASE_RATE, CHARGE_CODE, CHARGE_COMMISSION, CHARGE_DESCRIPTION, CHARGE_QTY, CHARGE_TAX_RATE, TEMPLATE_NAME)
        End Function
    End Class

    Public Class tbl_TEMPLATE_CHARGES_IMPOUNDRow
        Inherits Global.System.Data.DataRow

        ''' <summary>
        ''' The builder comes from the table when it creates a row, which is the only way rows of
        ''' this class come into being.
        ''' </summary>
        Public Sub New(ByVal builder As Global.System.Data.DataRowBuilder)
            MyBase.New(builder)
        End Sub

        ''' <summary>
        ''' Decimal keeps the base rate exact in base ten, so 19.99 stays 19.99, unlike the Single
        ''' quantity and tax rate below.
        ''' </summary>
        Public Property [CHARGE_BASE_RATE]() As Decimal
            Get
                Return Me("CHARGE_BASE_RATE")
            End Get
            Set(ByVal value As Decimal)
                Me("CHARGE_BASE_RATE") = value
            End Set
        End Property

        Public Property [CHARGE_CODE]() As String
            Get
                Return Me("CHARGE_CODE")
            End Get
            Set(ByVal value As String)
                Me("CHARGE_CODE") = value
            End Set
        End Property

        Public Property [CHARGE_COMMISSION]() As Boolean
            Get
                ' A DBNull commission flag throws InvalidCastException on read, as every getter
                ' here does, because the value is converted implicitly.
                Return Me("CHARGE_COMMISSION")
            End Get
            Set(ByVal value As Boolean)
                Me("CHARGE_COMMISSION") = value
            End Set
        End Property

        Public Property [CHARGE_DESCRIPTION]() As String
            Get
                Return Me("CHARGE_DESCRIPTION")
            End Get
            Set(ByVal value As String)
                Me("CHARGE_DESCRIPTION") = value
            End Set
        End Property

        Public Property [CHARGE_QTY]() As Single
            Get
                Return Me("CHARGE_QTY")
            End Get
            Set(ByVal value As Single)
                Me("CHARGE_QTY") = value
            End Set
        End Property

        ''' <summary>
        ''' Single is binary floating point, so a rate such as 0.1 is stored as the nearest Single,
        ''' about 0.100000001, and is used that way in any arithmetic.
        ''' </summary>
        Public Property [CHARGE_TAX_RATE]() As Single
            Get
                Return Me("CHARGE_TAX_RATE")
            End Get
            Set(ByVal value As Single)
                Me("CHARGE_TAX_RATE") = value
            End Set
        End Property
    End Class
End Class
