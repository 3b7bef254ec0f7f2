Partial Class IMPNewImpound1
    Inherits System.Windows.Forms.Form

    Friend WithEvents DA_tbl_IMPOUNDS As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents DS_tbl_IMPOUNDS1 As TowAdmin.DS_tbl_IMPOUNDS
    Friend WithEvents DA_tbl_CHARGES_IMPOUND As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand5 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand5 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand5 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand5 As System.Data.OleDb.OleDbCommand
    Friend WithEvents DS_tbl_CHARGES_IMPOUND1 As TowAdmin.DS_tbl_CHARGES_IMPOUND
    Friend WithEvents chkQuickCreate As System.Windows.Forms.CheckBox
    Friend WithEvents radUseTemplate As System.Windows.Forms.RadioButton
    Friend WithEvents radCopyInvoice As System.Windows.Forms.RadioButton
    Friend WithEvents txtCopyInvoice As System.Windows.Forms.TextBox
    Friend WithEvents DS_tbl_IMPOUNDS2 As TowAdmin.DS_tbl_IMPOUNDS
    Friend WithEvents DS_tbl_CHARGES_IMPOUND2 As TowAdmin.DS_tbl_CHARGES_IMPOUND
    Friend WithEvents OleDbSelectCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents DA_tbl_IMPOUNDS_max_INVOICE_NUMBER As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand6 As System.Data.OleDb.OleDbCommand
    Friend WithEvents DS_tbl_IMPOUNDS_max_INVOICE_NUMBER1 As TowAdmin.DS_tbl_IMPOUNDS_max_INVOICE_NUMBER
    Friend WithEvents DS_tbl_IMPOUNDS_max_INVOICE_NUMBER2 As TowAdmin.DS_tbl_IMPOUNDS_max_INVOICE_NUMBER
    Friend WithEvents OleDbSelectCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents DA_tbl_LIEN_IN As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents DS_tbl_LIEN_IN1 As TowAdmin.DS_tbl_LIEN_IN
    Friend WithEvents lblAutoType As System.Windows.Forms.Label
    Friend WithEvents OleDbSelectCommand7 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand6 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand6 As System.Data.OleDb.OleDbCommand
    Friend WithEvents DA_tbl_SECLOG As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbDeleteCommand14 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand23 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand14 As System.Data.OleDb.OleDbCommand
    Friend WithEvents DS_tbl_SECLOG1 As TowAdmin.DS_tbl_SECLOG
    Friend WithEvents OleDbCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand6 As System.Data.OleDb.OleDbCommand
End Class
