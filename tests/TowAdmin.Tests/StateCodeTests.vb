''' <summary>
''' Checks IsValidUSState's input rules: CA and DC pass, lowercase "ca" passes too, while a leading
''' space or PR is refused.
''' </summary>
Public Class StateCodeTests

    <Fact>
    Public Sub ValidUSStateTakesListedCodesInAnyCaseButUntrimmed()
        Assert.True(TowAdmin.TowAdminGlobal_Alt.IsValidUSState("CA"))
        Assert.True(TowAdmin.TowAdminGlobal_Alt.IsValidUSState("DC"))
        Assert.True(TowAdmin.TowAdminGlobal_Alt.IsValidUSState("ca"))
        Assert.False(TowAdmin.TowAdminGlobal_Alt.IsValidUSState(" CA"))
        Assert.False(TowAdmin.TowAdminGlobal_Alt.IsValidUSState("PR"))
    End Sub

End Class
