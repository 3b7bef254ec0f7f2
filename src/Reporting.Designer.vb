Partial Class Reporting
    Inherits System.Windows.Forms.Form

    Friend WithEvents DA_tbl_LIEN_CA As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand9 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand9 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand9 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand9 As System.Data.OleDb.OleDbCommand
    Friend WithEvents DS_tbl_LIEN_CA1 As TowAdmin.DS_tbl_LIEN_CA
    Friend WithEvents DA_tbl_LIEN_IN As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand10 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand10 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand10 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand10 As System.Data.OleDb.OleDbCommand
    Friend WithEvents DS_tbl_LIEN_IN1 As TowAdmin.DS_tbl_LIEN_IN
    Friend WithEvents DS_tbl_LIEN_CA2 As TowAdmin.DS_tbl_LIEN_CA
    Friend WithEvents DS_tbl_LIEN_IN2 As TowAdmin.DS_tbl_LIEN_IN
    Friend WithEvents btnExport As System.Windows.Forms.Button
    Friend WithEvents DA_tbl_AGENCY As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand11 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand11 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand11 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand11 As System.Data.OleDb.OleDbCommand
    Friend WithEvents DS_tbl_AGENCY1 As TowAdmin.DS_tbl_AGENCY
    Friend WithEvents DA_tbl_RC_DATA As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents DS_tbl_RC_DATA1 As TowAdmin.DS_tbl_RC_DATA
    Friend WithEvents DA_tbl_LIEN_SALE As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand13 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand13 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand13 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand13 As System.Data.OleDb.OleDbCommand
    Friend WithEvents DS_tbl_LIEN_SALE1 As TowAdmin.DS_tbl_LIEN_SALE
    Friend WithEvents OleDbSelectCommand12 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand12 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand12 As System.Data.OleDb.OleDbCommand
    Friend WithEvents DS_IMP_Find_Results1 As TowAdmin.DS_IMP_Find_Results
    Friend WithEvents DA_Impound_Info As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbCommand5 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand12 As System.Data.OleDb.OleDbCommand

End Class
