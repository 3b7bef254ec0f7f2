Partial Public Class DSPInformation
    Inherits Form
End Class
