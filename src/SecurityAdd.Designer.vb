Partial Class SecurityAdd
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If components IsNot Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents OleDbConnection1 As System.Data.OleDb.OleDbConnection
    Friend WithEvents lblSECAlias As System.Windows.Forms.Label
    Friend WithEvents lblSECConfigAdd As System.Windows.Forms.Label
    Friend WithEvents lblSECConfigDelete As System.Windows.Forms.Label
    Friend WithEvents lblSECConfigEdit As System.Windows.Forms.Label
    Friend WithEvents lblSECDispatchAdd As System.Windows.Forms.Label
    Friend WithEvents lblSECDispatchDelete As System.Windows.Forms.Label
    Friend WithEvents lblSECDispatchEdit As System.Windows.Forms.Label
    Friend WithEvents lblSECFinancial As System.Windows.Forms.Label
    Friend WithEvents lblSECFirst As System.Windows.Forms.Label
    Friend WithEvents lblSECImpoundAdd As System.Windows.Forms.Label
    Friend WithEvents lblSECImpoundDelete As System.Windows.Forms.Label
    Friend WithEvents lblSECImpoundEdit As System.Windows.Forms.Label
    Friend WithEvents lblSECLast As System.Windows.Forms.Label
    Friend WithEvents lblSECPassword As System.Windows.Forms.Label
    Friend WithEvents lblSECPrint As System.Windows.Forms.Label
    Friend WithEvents lblSECTransportDelete As System.Windows.Forms.Label
    Friend WithEvents lblSECTransportEdit As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents btnUpdate As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents chkFinancial As System.Windows.Forms.CheckBox
    Friend WithEvents chkPrint As System.Windows.Forms.CheckBox
    Friend WithEvents txtConfirmPassword As System.Windows.Forms.TextBox
    Friend WithEvents txtPassword As System.Windows.Forms.TextBox
    Friend WithEvents txtLast As System.Windows.Forms.TextBox
    Friend WithEvents txtFirst As System.Windows.Forms.TextBox
    Friend WithEvents txtAlias As System.Windows.Forms.TextBox
    Friend WithEvents chkConfigurationDelete As System.Windows.Forms.CheckBox
    Friend WithEvents chkConfigurationEdit As System.Windows.Forms.CheckBox
    Friend WithEvents chkConfigurationAdd As System.Windows.Forms.CheckBox
    Friend WithEvents chkDispatchDelete As System.Windows.Forms.CheckBox
    Friend WithEvents chkDispatchEdit As System.Windows.Forms.CheckBox
    Friend WithEvents chkDispatchAdd As System.Windows.Forms.CheckBox
    Friend WithEvents chkTransportDelete As System.Windows.Forms.CheckBox
    Friend WithEvents chkTransportEdit As System.Windows.Forms.CheckBox
    Friend WithEvents chkTransportAdd As System.Windows.Forms.CheckBox
    Friend WithEvents chkImpoundDelete As System.Windows.Forms.CheckBox
    Friend WithEvents chkImpoundEdit As System.Windows.Forms.CheckBox
    Friend WithEvents chkImpoundAdd As System.Windows.Forms.CheckBox
    Friend WithEvents lblSECTransportAdd As System.Windows.Forms.Label
    Friend WithEvents lblSECSecurity As System.Windows.Forms.Label
    Friend WithEvents chkSecurity As System.Windows.Forms.CheckBox
    Friend WithEvents DA_tbl_SECURITY As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents DS_tbl_SECURITY1 As DS_tbl_SECURITY
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents pnlAccessLevels As System.Windows.Forms.Panel
    Friend WithEvents lblAdvancedLevel As System.Windows.Forms.Label
    Friend WithEvents lblDataAdvancedLevel As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lblLevelDescription As System.Windows.Forms.Label
    Friend WithEvents gbxAdvanced As System.Windows.Forms.GroupBox
    Friend WithEvents cboEditLevel As System.Windows.Forms.ComboBox
    Friend WithEvents DA_tbl_SECLOG As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents DA_tbl_COMPANY_INFO As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents DS_tbl_COMPANY_INFO1 As DS_tbl_COMPANY_INFO
    Friend WithEvents lblPasswordExpiration As System.Windows.Forms.Label
    Friend WithEvents btnResetPassword As System.Windows.Forms.Button
    Friend WithEvents DS_tbl_SECLOG1 As DS_tbl_SECLOG
End Class
