Partial Class CA_DMV
    Inherits System.Windows.Forms.Form

    Friend WithEvents DS_tbl_BILLING1 As TowAdmin.DS_tbl_BILLING
    Friend WithEvents DS_IMP_Information2 As TowAdmin.DS_IMP_Information
    Friend WithEvents DA_tbl_PAYMENTS_IMPOUND As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand11 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand10 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand10 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand10 As System.Data.OleDb.OleDbCommand
    Friend WithEvents DS_tbl_PAYMENTS_IMPOUND1 As TowAdmin.DS_tbl_PAYMENTS_IMPOUND
    Friend WithEvents NEWbtnProcessWS As System.Windows.Forms.Button
    Friend WithEvents mnuRefresh As System.Windows.Forms.MenuItem
    Friend WithEvents mnuRefreshUploadPlus3 As System.Windows.Forms.MenuItem
    Friend WithEvents OleDbDeleteCommand As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand As System.Data.OleDb.OleDbCommand
    Friend WithEvents mnuAlletixTest As System.Windows.Forms.MenuItem
End Class
