Partial Class SecurityEdit
    Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code "
    Friend WithEvents lblSECImpoundAdd As System.Windows.Forms.Label
    Friend WithEvents lblSECImpoundDelete As System.Windows.Forms.Label
    Friend WithEvents lblSECImpoundEdit As System.Windows.Forms.Label
    Friend WithEvents lblSECLast As System.Windows.Forms.Label
    Friend WithEvents lblSECPassword As System.Windows.Forms.Label
    Friend WithEvents lblSECPrint As System.Windows.Forms.Label
    Friend WithEvents lblSECTransportDelete As System.Windows.Forms.Label
    Friend WithEvents lblSECTransportEdit As System.Windows.Forms.Label
    Friend WithEvents lblSECActivate As System.Windows.Forms.Label
    Friend WithEvents lblSECTransportAdd As System.Windows.Forms.Label
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnUpdate As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents chkFinancial As System.Windows.Forms.CheckBox
    Friend WithEvents chkPrint As System.Windows.Forms.CheckBox
    Friend WithEvents txtConfirmPassword As System.Windows.Forms.TextBox
    Friend WithEvents txtPassword As System.Windows.Forms.TextBox
    Friend WithEvents txtLast As System.Windows.Forms.TextBox
    Friend WithEvents txtFirst As System.Windows.Forms.TextBox
    Friend WithEvents txtAlias As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents chkConfigurationDelete As System.Windows.Forms.CheckBox
    Friend WithEvents chkConfigurationEdit As System.Windows.Forms.CheckBox
    Friend WithEvents chkConfigurationAdd As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents chkDispatchDelete As System.Windows.Forms.CheckBox
    Friend WithEvents chkDispatchEdit As System.Windows.Forms.CheckBox
    Friend WithEvents chkDispatchAdd As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents chkTransportDelete As System.Windows.Forms.CheckBox
    Friend WithEvents chkTransportEdit As System.Windows.Forms.CheckBox
    Friend WithEvents chkTransportAdd As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents chkImpoundDelete As System.Windows.Forms.CheckBox
    Friend WithEvents chkImpoundEdit As System.Windows.Forms.CheckBox
    Friend WithEvents chkImpoundAdd As System.Windows.Forms.CheckBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblSECSecurity As System.Windows.Forms.Label
    Friend WithEvents chkSecurity As System.Windows.Forms.CheckBox
    Friend WithEvents DA_tbl_SECURITY As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents DS_tbl_SECURITY1 As TowAdmin.DS_tbl_SECURITY
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents lblLevelDescription As System.Windows.Forms.Label
    Friend WithEvents lblDataAdvancedLevel As System.Windows.Forms.Label
    Friend WithEvents lblAdvancedLevel As System.Windows.Forms.Label
    Friend WithEvents cboEditLevel As System.Windows.Forms.ComboBox
    Friend WithEvents gbxAdvanced As System.Windows.Forms.GroupBox
    Friend WithEvents DA_tbl_SECLOG As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand2 As System.Data.OleDb.OleDbCommand

#End Region

End Class
