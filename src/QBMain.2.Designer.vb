Partial Class QBMain
    Inherits System.Windows.Forms.Form

End Class
