' Typed DataSet DS_tbl_CHARGES (tbl_CHARGES), written from the code that uses it.
Public Class DS_tbl_CHARGES
    Inherits Global.System.Data.DataSet

    ''' <summary>
    ''' The table is added here, so tbl_CHARGES is present from construction onward.
    ''' </summary>
    Public Sub New()
        Tables.Add(New tbl_CHARGESDataTable())
    End Sub

    Public ReadOnly Property tbl_CHARGES() As tbl_CHARGESDataTable
        Get
            ' Returns Nothing if the table has been removed; otherwise the stored
            ' tbl_CHARGESDataTable is narrowed from DataTable.
            Return Tables("tbl_CHARGES")
        End Get
    End Property

    Public Class tbl_CHARGESDataTable
        Inherits DSTable(Of tbl_CHARGESRow)

        Public Sub New()
            ' CHARGE_CODE carries the same trailing ! as AGENCY_CODE in tbl_AGENCY. CHARGE_BASE is
            ' Decimal and CHARGE_TAX is Boolean, matching their properties.
            MyBase.New("tbl_CHARGES", "CHARGE_CODE!,CHARGE_DESCRIPTION,CHARGE_BASE:Decimal,CHARGE_TAX:Boolean")
        End Sub
    End Class

    Public Class tbl_CHARGESRow
        Inherits Global.System.Data.DataRow

        ''' <summary>
        ''' Rows are created by the table through DataRowBuilder, which callers cannot construct.
        ''' </summary>
        Public Sub New(ByVal builder As Global.System.Data.DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property [CHARGE_CODE]() As String
            Get
                Return Me("CHARGE_CODE")
            End Get
            Set(ByVal value As String)
                Me("CHARGE_CODE") = value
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

        Public Property [CHARGE_BASE]() As Decimal
            Get
                Return Me("CHARGE_BASE")
            End Get
            Set(ByVal value As Decimal)
                Me("CHARGE_BASE") = value
            End Set
        End Property

        Public Property [CHARGE_TAX]() As Boolean
            Get
                ' Reading a DBNull CHARGE_TAX throws InvalidCastException; it is not treated as
                ' False.
                Return Me("CHARGE_TAX")
            End Get
            Set(ByVal value As Boolean)
                Me("CHARGE_TAX") = value
            End Set
        End Property
    End Class
End Class
