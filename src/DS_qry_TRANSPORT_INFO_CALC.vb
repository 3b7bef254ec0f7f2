' Typed DataSet DS_qry_TRANSPORT_INFO_CALC (qry_TRANSPORT_INFO_CALC), written from the code that uses it.
Public Class DS_qry_TRANSPORT_INFO_CALC
    Inherits Global.System.Data.DataSet

    ''' <summary>
    ''' Adds the one typed table at construction, so the qry_TRANSPORT_INFO_CALC property finds it
    ''' by name on any new instance.
    ''' </summary>
    Public Sub New()
        Tables.Add(New qry_TRANSPORT_INFO_CALCDataTable())
    End Sub

    Public ReadOnly Property qry_TRANSPORT_INFO_CALC() As qry_TRANSPORT_INFO_CALCDataTable
        Get
            Return Tables("qry_TRANSPORT_INFO_CALC")
        End Get
    End Property

    Public Class qry_TRANSPORT_INFO_CALCDataTable
        Inherits DSTable(Of qry_TRANSPORT_INFO_CALCRow)

        Public Sub New()
            ' The spec holds ten names. The TOTAL_* entries and MILES_CHARGED carry :Double,
            ' COMBINED_CHARGES and the PAYMENT_* entries carry :Decimal, and COMPANY_NAME and
            ' INVOICE_NUMBER carry no suffix.
            MyBase.New("qry_TRANSPORT_INFO_CALC", "COMBINED_CHARGES:Decimal,COMPANY_NAME,INVOICE_NUMBER,MILES_CHARGED:Double,PAYMENT_BASE_AMOUNT:Decimal,PAYMENT_TAX_PAID:Decimal,PAYMENTS_TOTAL:Decimal,TOTAL_ALL:Double,TOTAL_CHARGE:Double,TOTAL_TAX:Double")
        End Sub
    End Class

    Public Class qry_TRANSPORT_INFO_CALCRow
        Inherits Global.System.Data.DataRow

        Public Sub New(ByVal builder As Global.System.Data.DataRowBuilder)
            MyBase.New(builder)
        End Sub

        ''' <summary>
        ''' The getter converts the stored object to Double, so a DBNull value throws
        ''' InvalidCastException; test the column for null before reading.
        ''' </summary>
        Public Property [TOTAL_TAX]() As Double
            Get
                Return Me("TOTAL_TAX")
            End Get
            Set(ByVal value As Double)
                Me("TOTAL_TAX") = value
            End Set
        End Property

        Public Property [TOTAL_CHARGE]() As Double
            Get
                Return Me("TOTAL_CHARGE")
            End Get
            Set(ByVal value As Double)
                Me("TOTAL_CHARGE") = value
            End Set
        End Property

        ''' <summary>
        ''' Typed Decimal to match the :Decimal entry for PAYMENTS_TOTAL in the spec, while
        ''' TOTAL_TAX and TOTAL_CHARGE are Double.
        ''' </summary>
        Public Property [PAYMENTS_TOTAL]() As Decimal
            Get
                Return Me("PAYMENTS_TOTAL")
            End Get
            Set(ByVal value As Decimal)
                Me("PAYMENTS_TOTAL") = value
            End Set
        End Property
    End Class
End Class
