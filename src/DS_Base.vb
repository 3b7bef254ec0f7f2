' Shared shape of the typed DataSets written for TowAdmin (the DS_*.vb files that no designer
' file made): a table with its columns, a typed row class, Item/Count, and Add...Row.
Public Class DSTable(Of TRow As DataRow)
    Inherits TypedTableBase(Of TRow)

    ' cols: "NAME:Type,..." (Type of System, String when left out); "NAME*" is an AutoNumber key,
    ' "NAME!" a key.
    Protected Sub New(ByVal name As String, ByVal cols As String)
        DSColumns(Me, name, cols)
    End Sub

    Public Shared Function DSColumns(ByVal t As DataTable, ByVal name As String, ByVal cols As String) As DataTable
        t.TableName = name
        For Each c As String In cols.Split(","c)
            Dim p() As String = c.Split(":"c)
            Dim n As String = p(0).TrimEnd("*"c, "!"c)
            Dim col As DataColumn = t.Columns.Add(n, If(p.Length > 1, Type.GetType("System." & p(1)), GetType(String)))
            If p(0).EndsWith("*") Then
                col.AutoIncrement = True
                col.AutoIncrementSeed = -1
                col.AutoIncrementStep = -1
            End If
            If p(0) <> n Then t.PrimaryKey = New DataColumn() {col}
        Next
        Return t
    End Function

    Default Public ReadOnly Property Item(ByVal index As Integer) As TRow
        Get
            Return Rows(index)
        End Get
    End Property

    Public ReadOnly Property Count() As Integer
        Get
            Return Rows.Count
        End Get
    End Property

    ' Fills the columns in their order, AutoNumber ones left out, and adds the row.
    Protected Function AddRow(ByVal ParamArray v() As Object) As TRow
        Dim r As DataRow = NewRow()
        Dim i As Integer = 0
        For Each c As DataColumn In Columns
            If i < v.Length AndAlso Not c.AutoIncrement Then
                r(c) = If(v(i), DBNull.Value)
                i += 1
            End If
        Next
        Rows.Add(r)
        Return r
    End Function

    Protected Overrides Function GetRowType() As Type
        Return GetType(TRow)
    End Function

    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return Activator.CreateInstance(GetType(TRow), builder)
    End Function
End Class
