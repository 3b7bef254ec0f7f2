' The Financial menu's other reports: FINIMPSales run for standard tows, income or receivables.
Public Class FINTRNSales
    Inherits FINIMPSales
    Public Sub New()
        ' Each subclass only fixes the three arguments passed to the FINIMPSales constructor and
        ' inherits everything else.
        MyBase.New("TRN", "SALES", "Standard Tow Sales Journal")
    End Sub
End Class

Public Class FINIMPIncome
    Inherits FINIMPSales
    Public Sub New()
        ' In every class here, "IMP" goes with an Impound title and "TRN" with a Standard Tow
        ' title, and the second argument names the report kind.
        MyBase.New("IMP", "INCOME", "Impound Income Report")
    End Sub
End Class

Public Class FINTRNIncome
    Inherits FINIMPSales
    Public Sub New()
        MyBase.New("TRN", "INCOME", "Standard Tow Income Report")
    End Sub
End Class

Public Class FINIMPAccRec
    Inherits FINIMPSales
    Public Sub New()
        MyBase.New("IMP", "AR", "Impound Accounts Receivable")
    End Sub
End Class

Public Class FINTRNAccRec
    Inherits FINIMPSales
    Public Sub New()
        MyBase.New("TRN", "AR", "Standard Tow Accounts Receivable")
    End Sub
End Class
