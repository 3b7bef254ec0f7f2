Partial Class IMPPaymentsEdit
    Inherits System.Windows.Forms.Form

End Class
