Partial Class DSPNewImpound1
    Inherits System.Windows.Forms.Form

End Class
