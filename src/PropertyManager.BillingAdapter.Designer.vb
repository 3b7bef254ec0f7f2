Partial Class PropertyManager
    Inherits System.Windows.Forms.Form

    Friend WithEvents DA_tbl_BILLING As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents DS_tbl_BILLING1 As TowAdmin.DS_tbl_BILLING
    Friend WithEvents OleDbSelectCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents DS_tbl_PROPERTY3 As TowAdmin.DS_tbl_PROPERTY
    Friend WithEvents mnuValidate As System.Windows.Forms.MenuItem
End Class
