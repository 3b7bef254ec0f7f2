Partial Class DB_Parameters
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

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
    Friend WithEvents btnUpdate As System.Windows.Forms.Button
    Friend WithEvents btnCancelAll As System.Windows.Forms.Button
    Friend WithEvents DA_tbl_DB_PARAMETERS As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents DS_tbl_DB_PARAMETERS1 As TowAdmin.DS_tbl_DB_PARAMETERS
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents TPKeyCode As System.Windows.Forms.TabPage
    Friend WithEvents TPDefault As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents btnBrowse1 As System.Windows.Forms.Button
    Friend WithEvents btnBrowse2 As System.Windows.Forms.Button
    Friend WithEvents lblDataUseNetworkLF As System.Windows.Forms.Label
    Friend WithEvents txtLinkedFiles As System.Windows.Forms.TextBox
    Friend WithEvents lblLinkedFiles As System.Windows.Forms.Label
    Friend WithEvents chkLinkedFiles As System.Windows.Forms.CheckBox
    Friend WithEvents lblDataUseSQL As System.Windows.Forms.Label
    Friend WithEvents txtSQLWorkstationName As System.Windows.Forms.TextBox
    Friend WithEvents lblSQLWorkstationName As System.Windows.Forms.Label
    Friend WithEvents txtSQLServerName As System.Windows.Forms.TextBox
    Friend WithEvents lblSQLServerName As System.Windows.Forms.Label
    Friend WithEvents chkUseSQL As System.Windows.Forms.CheckBox
    Friend WithEvents lblUseNetworkData As System.Windows.Forms.Label
    Friend WithEvents txtNetworkLocation As System.Windows.Forms.TextBox
    Friend WithEvents lblNetworkLocation As System.Windows.Forms.Label
    Friend WithEvents chkUseNetwork As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents lblRegistryVerified As System.Windows.Forms.Label
    Friend WithEvents chkShowHelp As System.Windows.Forms.CheckBox
    Friend WithEvents lblShowHelp As System.Windows.Forms.Label
    Friend WithEvents lblDBAppLocation As System.Windows.Forms.Label
    Friend WithEvents lblLocalInstallText As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lblExpiration As System.Windows.Forms.Label
    Friend WithEvents btnValidateCode As System.Windows.Forms.Button
    Friend WithEvents txtExpirationCode5 As System.Windows.Forms.TextBox
    Friend WithEvents txtExpirationCode4 As System.Windows.Forms.TextBox
    Friend WithEvents txtExpirationCode3 As System.Windows.Forms.TextBox
    Friend WithEvents txtExpirationCode2 As System.Windows.Forms.TextBox
    Friend WithEvents txtExpirationCode1 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents DA_tbl_DEFAULT_SETTINGS As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents DS_tbl_DEFAULT_SETTINGS1 As TowAdmin.DS_tbl_DEFAULT_SETTINGS
    Friend WithEvents DEFpnlAutoNumber As System.Windows.Forms.Panel
    Friend WithEvents TCMaster As System.Windows.Forms.TabControl
    Friend WithEvents KClblDash4 As System.Windows.Forms.Label
    Friend WithEvents KClblDash3 As System.Windows.Forms.Label
    Friend WithEvents KClblDash2 As System.Windows.Forms.Label
    Friend WithEvents KClblDash1 As System.Windows.Forms.Label
    Friend WithEvents DEFtxtNextAutoDSP As System.Windows.Forms.TextBox
    Friend WithEvents DEFtxtNextAutoIMP As System.Windows.Forms.TextBox
    Friend WithEvents DEFtxtNextAutoTRN As System.Windows.Forms.TextBox
    Friend WithEvents DEFpnlDispatch As System.Windows.Forms.Panel
    Friend WithEvents DEFlblDispatch As System.Windows.Forms.Label
    Friend WithEvents DEFradDispatchAll As System.Windows.Forms.RadioButton
    Friend WithEvents DEFradDispatchActive As System.Windows.Forms.RadioButton
    Friend WithEvents DEFradDispatchComplete As System.Windows.Forms.RadioButton
    Friend WithEvents DEFpnlMapping As System.Windows.Forms.Panel
    Friend WithEvents DEFradMappingLocal As System.Windows.Forms.RadioButton
    Friend WithEvents DEFradMappingInternet As System.Windows.Forms.RadioButton
    Friend WithEvents DEFlblMapping As System.Windows.Forms.Label
    Friend WithEvents DEFpnlCommission As System.Windows.Forms.Panel
    Friend WithEvents DEFradMappingLocalST As System.Windows.Forms.RadioButton
    Friend WithEvents DEFchkCommissionON As System.Windows.Forms.CheckBox
    Friend WithEvents DEFradMappingLocalMP As System.Windows.Forms.RadioButton
    Friend WithEvents DEFlblNextAutoDSP As System.Windows.Forms.Label
    Friend WithEvents DEFchkBypassDSP As System.Windows.Forms.CheckBox
    Friend WithEvents DEFlblAutoNumber As System.Windows.Forms.Label
    Friend WithEvents DEFlblNextAutoTRN As System.Windows.Forms.Label
    Friend WithEvents DEFlblNextAutoIMP As System.Windows.Forms.Label
    Friend WithEvents DEFlblBypass As System.Windows.Forms.Label
    Friend WithEvents DEFchkBypassIMP As System.Windows.Forms.CheckBox
    Friend WithEvents DEFchkBypassTRN As System.Windows.Forms.CheckBox
    Friend WithEvents DEFchkAutoDSP As System.Windows.Forms.CheckBox
    Friend WithEvents DEFchkAutoIMP As System.Windows.Forms.CheckBox
    Friend WithEvents DEFchkAutoTRN As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents OleDbSelectCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents DEFlblProxyAddress As System.Windows.Forms.Label
    Friend WithEvents DEFtxtProxyAddress As System.Windows.Forms.TextBox
    Friend WithEvents btnGetNewCode As System.Windows.Forms.Button
    Friend WithEvents OleDbCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents DEFchkDisableAlerts As System.Windows.Forms.CheckBox
End Class
