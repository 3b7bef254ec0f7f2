Partial Class QBConfig
    Inherits System.Windows.Forms.Form

End Class
