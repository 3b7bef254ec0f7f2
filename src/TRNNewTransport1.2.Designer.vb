Partial Class TRNNewTransport1
    Inherits System.Windows.Forms.Form

End Class
