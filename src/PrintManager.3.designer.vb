Partial Class PrintManager
    Inherits System.Windows.Forms.Form

End Class
