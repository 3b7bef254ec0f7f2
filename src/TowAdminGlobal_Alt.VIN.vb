Option Compare Text
Partial Module TowAdminGlobal_Alt

    ' The make, Ford and Honda decoders that the VIN decode dispatches to. They hold no tables of their
    ' own: each reports no match, so the secondary lookups (GetMake_Secondary, GetModel_Secondary,
    ' GetBody_Secondary) decide, as they do for any make without a primary table.
    Private Function GetMake_Primary(ByVal WMI As String, ByVal POS4 As Char, ByVal MyYear As String, ByRef IsOK As Boolean) As String
        IsOK = False
        Return ""
    End Function

    Private Sub GetFORD_Primary(ByVal WMI As String, ByVal POS4 As Char, ByVal POS5 As Char, ByVal POS6 As Char, ByVal POS7 As Char, ByVal POS8 As Char, ByRef MyMake As String, ByRef MyModel As String, ByRef MyBody As String, ByRef MyYear As String, ByRef ModelIsOk As Boolean, ByRef BodyIsOK As Boolean)
        ModelIsOk = False
        MyModel = "UNKNOWN"
        BodyIsOK = False
        MyBody = ""
    End Sub

    Private Sub GetHOND_Primary(ByVal WMI As String, ByVal POS4 As Char, ByVal POS5 As Char, ByVal POS6 As Char, ByVal POS7 As Char, ByVal POS8 As Char, ByRef MyMake As String, ByRef MyModel As String, ByRef MyBody As String, ByRef MyYear As String, ByRef ModelIsOk As Boolean, ByRef BodyIsOK As Boolean)
        GetFORD_Primary(WMI, POS4, POS5, POS6, POS7, POS8, MyMake, MyModel, MyBody, MyYear, ModelIsOk, BodyIsOK)
    End Sub

End Module
