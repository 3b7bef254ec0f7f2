Partial Class Security
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
        lvwColumnSorterUSER = New ListViewColumnSorter()
        lvwViewUsers.ListViewItemSorter = lvwColumnSorterUSER
        lvwColumnSorterAUD = New ListViewColumnSorter()
        AUDlvwAuditData.ListViewItemSorter = lvwColumnSorterAUD
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents OleDbConnection1 As System.Data.OleDb.OleDbConnection
    Friend WithEvents DS_tbl_SECURITY1 As TowAdmin.DS_tbl_SECURITY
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
    Friend WithEvents lvwViewUsers As System.Windows.Forms.ListView
    Friend WithEvents lvwHAlias As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvwHFirstName As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvwHLastName As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvwHAddImpound As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvwHEditImpound As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvwHDeleteImpound As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvwHAddTransport As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvwHEditTransport As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvwHDeleteTransport As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvwHAddDispatch As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvwHEditDispatch As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvwHDeleteDispatch As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvwHAddConfig As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvwHEditConfig As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvwHDeleteConfig As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvwHPrint As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvwHFinancial As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents btnEdit As System.Windows.Forms.Button
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents lblSECActivate As System.Windows.Forms.Label
    Friend WithEvents chkEnableSecurity As System.Windows.Forms.CheckBox
    Friend WithEvents lblSECTransportAdd As System.Windows.Forms.Label
    Friend WithEvents lblSECSecurity As System.Windows.Forms.Label
    Friend WithEvents lvwHSecurity As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnResetAdmin As System.Windows.Forms.Button
    Friend WithEvents lnkViewSecLog As System.Windows.Forms.LinkLabel
    Friend WithEvents DA_tbl_SECURITY As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents DS_tbl_SECURITY2 As TowAdmin.DS_tbl_SECURITY
    Friend WithEvents DA_tbl_SECLOG As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents DS_tbl_SECLOG1 As TowAdmin.DS_tbl_SECLOG
    Friend WithEvents OleDbSelectCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents tcMain As System.Windows.Forms.TabControl
    Friend WithEvents tpUserSecurity As System.Windows.Forms.TabPage
    Friend WithEvents tpAuditing As System.Windows.Forms.TabPage
    Friend WithEvents radBasic As System.Windows.Forms.RadioButton
    Friend WithEvents radAdvanced As System.Windows.Forms.RadioButton
    Friend WithEvents lblSECAdvanced As Label
End Class
