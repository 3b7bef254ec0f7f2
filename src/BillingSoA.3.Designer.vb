Partial Class BillingSoA
    Inherits System.Windows.Forms.Form

End Class
