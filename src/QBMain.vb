Imports System.Net.Mail
Imports Telerik.WinControls
Imports Telerik.WinControls.UI
Imports TreeNode = System.Windows.Forms.TreeNode

Partial Public Class QBMain
    Inherits System.Windows.Forms.Form

End Class
