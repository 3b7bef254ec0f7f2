' Typed DataSet DS_Tax_Rate (tbl_COMPANY_INFO), written from the code that uses it.
Public Class DS_Tax_Rate
    Inherits Global.System.Data.DataSet

    Public Sub New()
        ' Building the set adds its one table, which the tbl_COMPANY_INFO property then finds by
        ' name.
        Tables.Add(New tbl_COMPANY_INFODataTable())
    End Sub

    Public ReadOnly Property tbl_COMPANY_INFO() As tbl_COMPANY_INFODataTable
        Get
            Return Tables("tbl_COMPANY_INFO")
        End Get
    End Property

    Public Class tbl_COMPANY_INFODataTable
        Inherits DSTable(Of tbl_COMPANY_INFORow)

        Public Sub New()
            ' TAX_RATE is declared Single in this list, which matches the Single type of the row
            ' property.
            MyBase.New("tbl_COMPANY_INFO", "COMPANY_NAME!,TAX_RATE:Single")
        End Sub
    End Class

    Public Class tbl_COMPANY_INFORow
        Inherits Global.System.Data.DataRow

        Public Sub New(ByVal builder As Global.System.Data.DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property [TAX_RATE]() As Single
            Get
                ' The stored Object is converted to Single. A DBNull rate throws
                ' InvalidCastException and does not read as zero.
                Return Me("TAX_RATE")
            End Get
            Set(ByVal value As Single)
                Me("TAX_RATE") = value
            End Set
        End Property
    End Class
End Class
