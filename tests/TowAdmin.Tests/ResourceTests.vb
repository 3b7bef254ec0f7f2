Public Class ResourceTests

    <Fact>
    Public Sub FormResourcesLoadFromTheProgramAssembly()
        ' A built form reads its icon through its own resources while it is made.
        Using f As New TowAdmin.DSPLegend
            Assert.NotNull(f.Icon)
        End Using
        ' An adapter command text rebuilt from its parameter list, read as its form reads it.
        Dim rm As New System.Resources.ResourceManager("TowAdmin.ReceivePayments", GetType(TowAdmin.DSPLegend).Assembly)
        Dim sql As String = rm.GetString("OleDbInsertCommand1.CommandText")
        Assert.StartsWith("INSERT INTO tbl_PAYMENTS_RECEIVED(INVOICE_NUMBER, ", sql)
        Assert.Equal(10, sql.Split("?"c).Length - 1)
        Assert.IsAssignableFrom(Of System.Drawing.Image)(rm.GetObject("STDbtnApply.Image"))
    End Sub

End Class
