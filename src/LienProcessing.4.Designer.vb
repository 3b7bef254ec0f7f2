Partial Class LienProcessing
    Inherits System.Windows.Forms.Form

End Class
