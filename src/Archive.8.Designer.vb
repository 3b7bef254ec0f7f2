Partial Class Archive
    Inherits System.Windows.Forms.Form

End Class
