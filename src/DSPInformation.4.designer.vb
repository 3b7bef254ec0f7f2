Partial Class DSPInformation
    Inherits System.Windows.Forms.Form

End Class
