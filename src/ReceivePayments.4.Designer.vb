Partial Class ReceivePayments
    Inherits System.Windows.Forms.Form

End Class
