Partial Class SecurityEdit
    Inherits System.Windows.Forms.Form

End Class
