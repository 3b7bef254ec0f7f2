' Typed DataSet DS_tbl_ZIP (tbl_ZIP), written from the code that uses it.
Public Class DS_tbl_ZIP
    Inherits Global.System.Data.DataSet

    Public Sub New()
        ' The set's one table is added here so the typed accessor finds it at once.
        Tables.Add(New tbl_ZIPDataTable())
    End Sub

    Public ReadOnly Property tbl_ZIP() As tbl_ZIPDataTable
        Get
            Return Tables("tbl_ZIP")
        End Get
    End Property

    Public Class tbl_ZIPDataTable
        Inherits DSTable(Of tbl_ZIPRow)

        Public Sub New()
            ' All four columns have no type suffix.
            MyBase.New("tbl_ZIP", "ZIP_CITY,ZIP_COUNTY,ZIP_STATE,ZIP_ZIPCODE")
        End Sub

        Public Function Addtbl_ZIPRow(ByVal ZIP_CITY As String, ByVal ZIP_COUNTY As String, ByVal ZIP_STATE As String, ByVal ZIP_ZIPCODE As String) As tbl_ZIPRow
            ' The four values follow the column list's order exactly: city, county, state, zip
            ' code.
            Return AddRow(ZIP_CITY, ZIP_COUNTY, ZIP_STATE, ZIP_ZIPCODE)
        End Function
    End Class

    Public Class tbl_ZIPRow
        Inherits Global.System.Data.DataRow

        ''' <summary>
        ''' The row adds no typed properties, so its values are read through the indexer by column
        ''' name.
        ''' </summary>
        Public Sub New(ByVal builder As Global.System.Data.DataRowBuilder)
            MyBase.New(builder)
        End Sub
    End Class
End Class
