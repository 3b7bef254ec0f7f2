Partial Class Security
    Inherits System.Windows.Forms.Form

    Friend WithEvents lblSECLevel As System.Windows.Forms.Label
    Friend WithEvents lvwHLevel As System.Windows.Forms.ColumnHeader
    Friend WithEvents AUDpnlBase1 As System.Windows.Forms.Panel
    Friend WithEvents AUDbtnExecute As System.Windows.Forms.Button
    Friend WithEvents AUDlvwAuditData As System.Windows.Forms.ListView
    Friend WithEvents AUDcolSECLOG_ID As System.Windows.Forms.ColumnHeader
    Friend WithEvents AUDcolSECLOG_DATE As System.Windows.Forms.ColumnHeader
    Friend WithEvents AUCcolSECLOG_ALIAS As System.Windows.Forms.ColumnHeader
    Friend WithEvents AUDcolSECLOG_ROWID As System.Windows.Forms.ColumnHeader
    Friend WithEvents AUDcolSECLOG_FIELD As System.Windows.Forms.ColumnHeader
    Friend WithEvents AUDcolSECLOG_OLDVALUE As System.Windows.Forms.ColumnHeader
    Friend WithEvents AUDcolSECLOG_NEWVALUE As System.Windows.Forms.ColumnHeader
    Friend WithEvents AUDchkSearchUser As System.Windows.Forms.CheckBox
    Friend WithEvents AUDcboSearchUser As System.Windows.Forms.ComboBox
    Friend WithEvents AUDdtpSearchDate1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents AUDchkSearchDate As System.Windows.Forms.CheckBox
    Friend WithEvents AUDbtnExport As System.Windows.Forms.Button
    Friend WithEvents DA_tbl_EMPLOYEE As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents DS_tbl_EMPLOYEE1 As TowAdmin.DS_tbl_EMPLOYEE
    Friend WithEvents AUDchkSearchInvoice As System.Windows.Forms.CheckBox
    Friend WithEvents AUDcolSECLOG_DID As System.Windows.Forms.ColumnHeader
    Friend WithEvents AUDcolSECLOG_TID As System.Windows.Forms.ColumnHeader
    Friend WithEvents AUDgbxFilterCriteria As System.Windows.Forms.GroupBox
    Friend WithEvents DA_tbl_COMPANY_INFO As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents DS_tbl_COMPANY_INFO1 As TowAdmin.DS_tbl_COMPANY_INFO
    Friend WithEvents lvwHExpiration As System.Windows.Forms.ColumnHeader
    Friend WithEvents SECbtnEditPasswordRules As System.Windows.Forms.Button
    Friend WithEvents AUDtxtSearchInvoice As System.Windows.Forms.TextBox
End Class
