Partial Class LienManagement
    Inherits System.Windows.Forms.Form

End Class
