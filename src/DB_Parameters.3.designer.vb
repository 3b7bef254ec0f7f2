Partial Class DB_Parameters
    Inherits System.Windows.Forms.Form

End Class
