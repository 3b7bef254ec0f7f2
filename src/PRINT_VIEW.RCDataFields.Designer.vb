Partial Class PRINT_VIEW
    Inherits System.Windows.Forms.Form

    Friend WithEvents OleDbInsertCommand14 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand14 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand14 As System.Data.OleDb.OleDbCommand
    Friend WithEvents DS_tbl_PRINT_LOG1 As TowAdmin.DS_tbl_PRINT_LOG
    Friend WithEvents DA_tbl_RC_DATA As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents DS_tbl_RC_DATA1 As TowAdmin.DS_tbl_RC_DATA
    Friend WithEvents DS_tbl_INTERESTED_PARTIES1 As TowAdmin.DS_tbl_INTERESTED_PARTIES
    Friend WithEvents OleDbSelectCommand26 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand15 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand15 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand15 As System.Data.OleDb.OleDbCommand
End Class
