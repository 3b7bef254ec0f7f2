Partial Class Import40
    Inherits System.Windows.Forms.Form

End Class
