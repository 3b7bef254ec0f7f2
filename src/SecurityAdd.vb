Imports System.Data.OleDb

Partial Public Class SecurityAdd
    Inherits System.Windows.Forms.Form

End Class
