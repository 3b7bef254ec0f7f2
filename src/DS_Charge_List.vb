' Typed DataSet DS_Charge_List (tbl_CHARGES), written from the code that uses it.
Public Class DS_Charge_List
    Inherits Global.System.Data.DataSet

    Public Sub New()
        Tables.Add(New tbl_CHARGESDataTable())
    End Sub

    Public ReadOnly Property tbl_CHARGES() As tbl_CHARGESDataTable
        Get
            Return Tables("tbl_CHARGES")
        End Get
    End Property

    Public Class tbl_CHARGESDataTable
        Inherits DSTable(Of tbl_CHARGESRow)

        Public Sub New()
            ' CHARGE_CODE ends in "!" and so becomes the primary key, which means adding two rows
            ' with the same code throws ConstraintException. CHARGE_BASE is Decimal, CHARGE_TAX is
            ' Boolean, and CHARGE_DESCRIPTION is String.
            MyBase.New("tbl_CHARGES", "CHARGE_CODE!,CHARGE_DESCRIPTION,CHARGE_BASE:Decimal,CHARGE_TAX:Boolean")
        End Sub
    End Class

    ''' <summary>
    ''' Declares no typed properties, so its values are read by column name.
    ''' </summary>
    Public Class tbl_CHARGESRow
        Inherits Global.System.Data.DataRow

        Public Sub New(ByVal builder As Global.System.Data.DataRowBuilder)
            MyBase.New(builder)
        End Sub
    End Class
End Class
