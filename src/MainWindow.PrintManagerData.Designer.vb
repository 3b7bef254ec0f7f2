Partial Class MainWindow
    Inherits System.Windows.Forms.Form

    Friend WithEvents mnuAVRNoLien As System.Windows.Forms.MenuItem
    Friend WithEvents DA_tbl_PRINT_MGR As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand26 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand14 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand14 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand14 As System.Data.OleDb.OleDbCommand
    Friend WithEvents DS_tbl_PRINT_MGR1 As TowAdmin.DS_tbl_PRINT_MGR
End Class
