Partial Class Security
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Security))
        Me.OleDbConnection1 = New System.Data.OleDb.OleDbConnection()
        Me.DA_tbl_SECURITY = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.DS_tbl_SECURITY1 = New TowAdmin.DS_tbl_SECURITY()
        Me.lblSECAlias = New System.Windows.Forms.Label()
        Me.lblSECConfigAdd = New System.Windows.Forms.Label()
        Me.lblSECConfigDelete = New System.Windows.Forms.Label()
        Me.lblSECConfigEdit = New System.Windows.Forms.Label()
        Me.lblSECDispatchAdd = New System.Windows.Forms.Label()
        Me.lblSECDispatchDelete = New System.Windows.Forms.Label()
        Me.lblSECDispatchEdit = New System.Windows.Forms.Label()
        Me.lblSECFinancial = New System.Windows.Forms.Label()
        Me.lblSECFirst = New System.Windows.Forms.Label()
        Me.lblSECImpoundAdd = New System.Windows.Forms.Label()
        Me.lblSECImpoundDelete = New System.Windows.Forms.Label()
        Me.lblSECImpoundEdit = New System.Windows.Forms.Label()
        Me.lblSECLast = New System.Windows.Forms.Label()
        Me.lblSECPassword = New System.Windows.Forms.Label()
        Me.lblSECPrint = New System.Windows.Forms.Label()
        Me.lblSECTransportAdd = New System.Windows.Forms.Label()
        Me.lblSECTransportDelete = New System.Windows.Forms.Label()
        Me.lblSECTransportEdit = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.SECbtnEditPasswordRules = New System.Windows.Forms.Button()
        Me.lblSECLevel = New System.Windows.Forms.Label()
        Me.lblSECAdvanced = New System.Windows.Forms.Label()
        Me.radAdvanced = New System.Windows.Forms.RadioButton()
        Me.radBasic = New System.Windows.Forms.RadioButton()
        Me.chkEnableSecurity = New System.Windows.Forms.CheckBox()
        Me.btnDelete = New System.Windows.Forms.Button()
        Me.btnEdit = New System.Windows.Forms.Button()
        Me.btnAdd = New System.Windows.Forms.Button()
        Me.lvwViewUsers = New System.Windows.Forms.ListView()
        Me.lvwHAlias = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.lvwHFirstName = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.lvwHLastName = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.lvwHLevel = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.lvwHSecurity = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.lvwHPrint = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.lvwHAddImpound = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.lvwHEditImpound = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.lvwHDeleteImpound = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.lvwHAddTransport = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.lvwHEditTransport = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.lvwHDeleteTransport = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.lvwHAddDispatch = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.lvwHEditDispatch = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.lvwHDeleteDispatch = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.lvwHAddConfig = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.lvwHEditConfig = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.lvwHDeleteConfig = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.lvwHFinancial = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.lvwHExpiration = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.DS_tbl_COMPANY_INFO1 = New TowAdmin.DS_tbl_COMPANY_INFO()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.lblSECActivate = New System.Windows.Forms.Label()
        Me.lblSECSecurity = New System.Windows.Forms.Label()
        Me.btnResetAdmin = New System.Windows.Forms.Button()
        Me.lnkViewSecLog = New System.Windows.Forms.LinkLabel()
        Me.DS_tbl_SECURITY2 = New TowAdmin.DS_tbl_SECURITY()
        Me.DA_tbl_SECLOG = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbDeleteCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.DS_tbl_SECLOG1 = New TowAdmin.DS_tbl_SECLOG()
        Me.tcMain = New System.Windows.Forms.TabControl()
        Me.tpUserSecurity = New System.Windows.Forms.TabPage()
        Me.tpAuditing = New System.Windows.Forms.TabPage()
        Me.AUDlvwAuditData = New System.Windows.Forms.ListView()
        Me.AUDcolSECLOG_ID = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.AUDcolSECLOG_DATE = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.AUCcolSECLOG_ALIAS = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.AUDcolSECLOG_ROWID = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.AUDcolSECLOG_FIELD = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.AUDcolSECLOG_OLDVALUE = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.AUDcolSECLOG_NEWVALUE = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.AUDcolSECLOG_DID = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.AUDcolSECLOG_TID = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.AUDpnlBase1 = New System.Windows.Forms.Panel()
        Me.AUDgbxFilterCriteria = New System.Windows.Forms.GroupBox()
        Me.AUDchkSearchUser = New System.Windows.Forms.CheckBox()
        Me.AUDbtnExecute = New System.Windows.Forms.Button()
        Me.AUDbtnExport = New System.Windows.Forms.Button()
        Me.AUDtxtSearchInvoice = New System.Windows.Forms.TextBox()
        Me.AUDdtpSearchDate1 = New System.Windows.Forms.DateTimePicker()
        Me.AUDcboSearchUser = New System.Windows.Forms.ComboBox()
        Me.AUDchkSearchDate = New System.Windows.Forms.CheckBox()
        Me.AUDchkSearchInvoice = New System.Windows.Forms.CheckBox()
        Me.DS_tbl_EMPLOYEE1 = New TowAdmin.DS_tbl_EMPLOYEE()
        Me.DA_tbl_EMPLOYEE = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbDeleteCommand3 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand3 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand3 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand3 = New System.Data.OleDb.OleDbCommand()
        Me.DA_tbl_COMPANY_INFO = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand3 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand4 = New System.Data.OleDb.OleDbCommand()
        CType(Me.DS_tbl_SECURITY1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.DS_tbl_COMPANY_INFO1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_SECURITY2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_SECLOG1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tcMain.SuspendLayout()
        Me.tpUserSecurity.SuspendLayout()
        Me.tpAuditing.SuspendLayout()
        Me.AUDpnlBase1.SuspendLayout()
        Me.AUDgbxFilterCriteria.SuspendLayout()
        CType(Me.DS_tbl_EMPLOYEE1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'OleDbConnection1
        '
        Me.OleDbConnection1.ConnectionString = resources.GetString("OleDbConnection1.ConnectionString")
        '
        'DA_tbl_SECURITY
        '
        Me.DA_tbl_SECURITY.DeleteCommand = Me.OleDbDeleteCommand1
        Me.DA_tbl_SECURITY.InsertCommand = Me.OleDbInsertCommand1
        Me.DA_tbl_SECURITY.SelectCommand = Me.OleDbSelectCommand1
        Me.DA_tbl_SECURITY.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_SECURITY", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("SECURITY_ACTIVATE", "SECURITY_ACTIVATE"), New System.Data.Common.DataColumnMapping("SECURITY_ALIAS", "SECURITY_ALIAS"), New System.Data.Common.DataColumnMapping("SECURITY_CONFIGURATION_ADD", "SECURITY_CONFIGURATION_ADD"), New System.Data.Common.DataColumnMapping("SECURITY_CONFIGURATION_DELETE", "SECURITY_CONFIGURATION_DELETE"), New System.Data.Common.DataColumnMapping("SECURITY_CONFIGURATION_EDIT", "SECURITY_CONFIGURATION_EDIT"), New System.Data.Common.DataColumnMapping("SECURITY_DISPATCH_ADD", "SECURITY_DISPATCH_ADD"), New System.Data.Common.DataColumnMapping("SECURITY_DISPATCH_DELETE", "SECURITY_DISPATCH_DELETE"), New System.Data.Common.DataColumnMapping("SECURITY_DISPATCH_EDIT", "SECURITY_DISPATCH_EDIT"), New System.Data.Common.DataColumnMapping("SECURITY_FINANCIAL", "SECURITY_FINANCIAL"), New System.Data.Common.DataColumnMapping("SECURITY_FIRST", "SECURITY_FIRST"), New System.Data.Common.DataColumnMapping("SECURITY_IMPOUND_ADD", "SECURITY_IMPOUND_ADD"), New System.Data.Common.DataColumnMapping("SECURITY_IMPOUND_DELETE", "SECURITY_IMPOUND_DELETE"), New System.Data.Common.DataColumnMapping("SECURITY_IMPOUND_EDIT", "SECURITY_IMPOUND_EDIT"), New System.Data.Common.DataColumnMapping("SECURITY_LAST", "SECURITY_LAST"), New System.Data.Common.DataColumnMapping("SECURITY_PASSWORD", "SECURITY_PASSWORD"), New System.Data.Common.DataColumnMapping("SECURITY_PRINT", "SECURITY_PRINT"), New System.Data.Common.DataColumnMapping("SECURITY_SECURITY", "SECURITY_SECURITY"), New System.Data.Common.DataColumnMapping("SECURITY_TRANSPORT_ADD", "SECURITY_TRANSPORT_ADD"), New System.Data.Common.DataColumnMapping("SECURITY_TRANSPORT_DELETE", "SECURITY_TRANSPORT_DELETE"), New System.Data.Common.DataColumnMapping("SECURITY_TRANSPORT_EDIT", "SECURITY_TRANSPORT_EDIT"), New System.Data.Common.DataColumnMapping("SECURITY_ADVANCED", "SECURITY_ADVANCED"), New System.Data.Common.DataColumnMapping("SECURITY_LEVEL", "SECURITY_LEVEL")})})
        Me.DA_tbl_SECURITY.UpdateCommand = Me.OleDbUpdateCommand1
        '
        'OleDbDeleteCommand1
        '
        Me.OleDbDeleteCommand1.CommandText = "DELETE FROM tbl_SECURITY WHERE (SECURITY_ALIAS = ?)"
        Me.OleDbDeleteCommand1.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_SECURITY_ALIAS", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SECURITY_ALIAS", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbInsertCommand1
        '
        Me.OleDbInsertCommand1.CommandText = resources.GetString("OleDbInsertCommand1.CommandText")
        Me.OleDbInsertCommand1.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("SECURITY_ACTIVATE", System.Data.OleDb.OleDbType.[Boolean], 2, "SECURITY_ACTIVATE"), New System.Data.OleDb.OleDbParameter("SECURITY_ALIAS", System.Data.OleDb.OleDbType.VarWChar, 255, "SECURITY_ALIAS"), New System.Data.OleDb.OleDbParameter("SECURITY_CONFIGURATION_ADD", System.Data.OleDb.OleDbType.[Boolean], 2, "SECURITY_CONFIGURATION_ADD"), New System.Data.OleDb.OleDbParameter("SECURITY_CONFIGURATION_DELETE", System.Data.OleDb.OleDbType.[Boolean], 2, "SECURITY_CONFIGURATION_DELETE"), New System.Data.OleDb.OleDbParameter("SECURITY_CONFIGURATION_EDIT", System.Data.OleDb.OleDbType.[Boolean], 2, "SECURITY_CONFIGURATION_EDIT"), New System.Data.OleDb.OleDbParameter("SECURITY_DISPATCH_ADD", System.Data.OleDb.OleDbType.[Boolean], 2, "SECURITY_DISPATCH_ADD"), New System.Data.OleDb.OleDbParameter("SECURITY_DISPATCH_DELETE", System.Data.OleDb.OleDbType.[Boolean], 2, "SECURITY_DISPATCH_DELETE"), New System.Data.OleDb.OleDbParameter("SECURITY_DISPATCH_EDIT", System.Data.OleDb.OleDbType.[Boolean], 2, "SECURITY_DISPATCH_EDIT"), New System.Data.OleDb.OleDbParameter("SECURITY_FINANCIAL", System.Data.OleDb.OleDbType.[Boolean], 2, "SECURITY_FINANCIAL"), New System.Data.OleDb.OleDbParameter("SECURITY_FIRST", System.Data.OleDb.OleDbType.VarWChar, 255, "SECURITY_FIRST"), New System.Data.OleDb.OleDbParameter("SECURITY_IMPOUND_ADD", System.Data.OleDb.OleDbType.[Boolean], 2, "SECURITY_IMPOUND_ADD"), New System.Data.OleDb.OleDbParameter("SECURITY_IMPOUND_DELETE", System.Data.OleDb.OleDbType.[Boolean], 2, "SECURITY_IMPOUND_DELETE"), New System.Data.OleDb.OleDbParameter("SECURITY_IMPOUND_EDIT", System.Data.OleDb.OleDbType.[Boolean], 2, "SECURITY_IMPOUND_EDIT"), New System.Data.OleDb.OleDbParameter("SECURITY_LAST", System.Data.OleDb.OleDbType.VarWChar, 255, "SECURITY_LAST"), New System.Data.OleDb.OleDbParameter("SECURITY_PASSWORD", System.Data.OleDb.OleDbType.VarWChar, 255, "SECURITY_PASSWORD"), New System.Data.OleDb.OleDbParameter("SECURITY_PRINT", System.Data.OleDb.OleDbType.[Boolean], 2, "SECURITY_PRINT"), New System.Data.OleDb.OleDbParameter("SECURITY_SECURITY", System.Data.OleDb.OleDbType.[Boolean], 2, "SECURITY_SECURITY"), New System.Data.OleDb.OleDbParameter("SECURITY_TRANSPORT_ADD", System.Data.OleDb.OleDbType.[Boolean], 2, "SECURITY_TRANSPORT_ADD"), New System.Data.OleDb.OleDbParameter("SECURITY_TRANSPORT_DELETE", System.Data.OleDb.OleDbType.[Boolean], 2, "SECURITY_TRANSPORT_DELETE"), New System.Data.OleDb.OleDbParameter("SECURITY_TRANSPORT_EDIT", System.Data.OleDb.OleDbType.[Boolean], 2, "SECURITY_TRANSPORT_EDIT"), New System.Data.OleDb.OleDbParameter("SECURITY_ADVANCED", System.Data.OleDb.OleDbType.[Boolean], 2, "SECURITY_ADVANCED"), New System.Data.OleDb.OleDbParameter("SECURITY_LEVEL", System.Data.OleDb.OleDbType.VarWChar, 255, "SECURITY_LEVEL")})
        '
        'OleDbSelectCommand1
        '
        Me.OleDbSelectCommand1.CommandText = resources.GetString("OleDbSelectCommand1.CommandText")
        Me.OleDbSelectCommand1.Connection = Me.OleDbConnection1
        '
        'OleDbUpdateCommand1
        '
        Me.OleDbUpdateCommand1.CommandText = resources.GetString("OleDbUpdateCommand1.CommandText")
        Me.OleDbUpdateCommand1.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("SECURITY_ACTIVATE", System.Data.OleDb.OleDbType.[Boolean], 2, "SECURITY_ACTIVATE"), New System.Data.OleDb.OleDbParameter("SECURITY_ALIAS", System.Data.OleDb.OleDbType.VarWChar, 255, "SECURITY_ALIAS"), New System.Data.OleDb.OleDbParameter("SECURITY_CONFIGURATION_ADD", System.Data.OleDb.OleDbType.[Boolean], 2, "SECURITY_CONFIGURATION_ADD"), New System.Data.OleDb.OleDbParameter("SECURITY_CONFIGURATION_DELETE", System.Data.OleDb.OleDbType.[Boolean], 2, "SECURITY_CONFIGURATION_DELETE"), New System.Data.OleDb.OleDbParameter("SECURITY_CONFIGURATION_EDIT", System.Data.OleDb.OleDbType.[Boolean], 2, "SECURITY_CONFIGURATION_EDIT"), New System.Data.OleDb.OleDbParameter("SECURITY_DISPATCH_ADD", System.Data.OleDb.OleDbType.[Boolean], 2, "SECURITY_DISPATCH_ADD"), New System.Data.OleDb.OleDbParameter("SECURITY_DISPATCH_DELETE", System.Data.OleDb.OleDbType.[Boolean], 2, "SECURITY_DISPATCH_DELETE"), New System.Data.OleDb.OleDbParameter("SECURITY_DISPATCH_EDIT", System.Data.OleDb.OleDbType.[Boolean], 2, "SECURITY_DISPATCH_EDIT"), New System.Data.OleDb.OleDbParameter("SECURITY_FINANCIAL", System.Data.OleDb.OleDbType.[Boolean], 2, "SECURITY_FINANCIAL"), New System.Data.OleDb.OleDbParameter("SECURITY_FIRST", System.Data.OleDb.OleDbType.VarWChar, 255, "SECURITY_FIRST"), New System.Data.OleDb.OleDbParameter("SECURITY_IMPOUND_ADD", System.Data.OleDb.OleDbType.[Boolean], 2, "SECURITY_IMPOUND_ADD"), New System.Data.OleDb.OleDbParameter("SECURITY_IMPOUND_DELETE", System.Data.OleDb.OleDbType.[Boolean], 2, "SECURITY_IMPOUND_DELETE"), New System.Data.OleDb.OleDbParameter("SECURITY_IMPOUND_EDIT", System.Data.OleDb.OleDbType.[Boolean], 2, "SECURITY_IMPOUND_EDIT"), New System.Data.OleDb.OleDbParameter("SECURITY_LAST", System.Data.OleDb.OleDbType.VarWChar, 255, "SECURITY_LAST"), New System.Data.OleDb.OleDbParameter("SECURITY_PASSWORD", System.Data.OleDb.OleDbType.VarWChar, 255, "SECURITY_PASSWORD"), New System.Data.OleDb.OleDbParameter("SECURITY_PRINT", System.Data.OleDb.OleDbType.[Boolean], 2, "SECURITY_PRINT"), New System.Data.OleDb.OleDbParameter("SECURITY_SECURITY", System.Data.OleDb.OleDbType.[Boolean], 2, "SECURITY_SECURITY"), New System.Data.OleDb.OleDbParameter("SECURITY_TRANSPORT_ADD", System.Data.OleDb.OleDbType.[Boolean], 2, "SECURITY_TRANSPORT_ADD"), New System.Data.OleDb.OleDbParameter("SECURITY_TRANSPORT_DELETE", System.Data.OleDb.OleDbType.[Boolean], 2, "SECURITY_TRANSPORT_DELETE"), New System.Data.OleDb.OleDbParameter("SECURITY_TRANSPORT_EDIT", System.Data.OleDb.OleDbType.[Boolean], 2, "SECURITY_TRANSPORT_EDIT"), New System.Data.OleDb.OleDbParameter("SECURITY_ADVANCED", System.Data.OleDb.OleDbType.[Boolean], 2, "SECURITY_ADVANCED"), New System.Data.OleDb.OleDbParameter("SECURITY_LEVEL", System.Data.OleDb.OleDbType.VarWChar, 255, "SECURITY_LEVEL"), New System.Data.OleDb.OleDbParameter("Original_SECURITY_ALIAS", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SECURITY_ALIAS", System.Data.DataRowVersion.Original, Nothing)})
        '
        'DS_tbl_SECURITY1
        '
        Me.DS_tbl_SECURITY1.DataSetName = "DS_tbl_SECURITY"
        Me.DS_tbl_SECURITY1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_SECURITY1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'lblSECAlias
        '
        Me.lblSECAlias.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_SECURITY1, "tbl_SECURITY.SECURITY_ALIAS", True))
        Me.lblSECAlias.Location = New System.Drawing.Point(20, 20)
        Me.lblSECAlias.Name = "lblSECAlias"
        Me.lblSECAlias.Size = New System.Drawing.Size(0, 0)
        Me.lblSECAlias.TabIndex = 0
        Me.lblSECAlias.Text = "lblSECAlias"
        '
        'lblSECConfigAdd
        '
        Me.lblSECConfigAdd.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_SECURITY1, "tbl_SECURITY.SECURITY_CONFIGURATION_ADD", True))
        Me.lblSECConfigAdd.Location = New System.Drawing.Point(20, 20)
        Me.lblSECConfigAdd.Name = "lblSECConfigAdd"
        Me.lblSECConfigAdd.Size = New System.Drawing.Size(0, 0)
        Me.lblSECConfigAdd.TabIndex = 1
        Me.lblSECConfigAdd.Text = "lblSECConfigAdd"
        '
        'lblSECConfigDelete
        '
        Me.lblSECConfigDelete.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_SECURITY1, "tbl_SECURITY.SECURITY_CONFIGURATION_DELETE", True))
        Me.lblSECConfigDelete.Location = New System.Drawing.Point(20, 20)
        Me.lblSECConfigDelete.Name = "lblSECConfigDelete"
        Me.lblSECConfigDelete.Size = New System.Drawing.Size(0, 0)
        Me.lblSECConfigDelete.TabIndex = 2
        Me.lblSECConfigDelete.Text = "lblSECConfigDelete"
        '
        'lblSECConfigEdit
        '
        Me.lblSECConfigEdit.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_SECURITY1, "tbl_SECURITY.SECURITY_CONFIGURATION_EDIT", True))
        Me.lblSECConfigEdit.Location = New System.Drawing.Point(20, 20)
        Me.lblSECConfigEdit.Name = "lblSECConfigEdit"
        Me.lblSECConfigEdit.Size = New System.Drawing.Size(0, 0)
        Me.lblSECConfigEdit.TabIndex = 3
        Me.lblSECConfigEdit.Text = "lblSECConfigEdit"
        '
        'lblSECDispatchAdd
        '
        Me.lblSECDispatchAdd.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_SECURITY1, "tbl_SECURITY.SECURITY_DISPATCH_ADD", True))
        Me.lblSECDispatchAdd.Location = New System.Drawing.Point(20, 20)
        Me.lblSECDispatchAdd.Name = "lblSECDispatchAdd"
        Me.lblSECDispatchAdd.Size = New System.Drawing.Size(0, 0)
        Me.lblSECDispatchAdd.TabIndex = 4
        Me.lblSECDispatchAdd.Text = "lblSECDispatchAdd"
        '
        'lblSECDispatchDelete
        '
        Me.lblSECDispatchDelete.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_SECURITY1, "tbl_SECURITY.SECURITY_DISPATCH_DELETE", True))
        Me.lblSECDispatchDelete.Location = New System.Drawing.Point(20, 20)
        Me.lblSECDispatchDelete.Name = "lblSECDispatchDelete"
        Me.lblSECDispatchDelete.Size = New System.Drawing.Size(0, 0)
        Me.lblSECDispatchDelete.TabIndex = 5
        Me.lblSECDispatchDelete.Text = "lblSECDispatchDelete"
        '
        'lblSECDispatchEdit
        '
        Me.lblSECDispatchEdit.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_SECURITY1, "tbl_SECURITY.SECURITY_DISPATCH_EDIT", True))
        Me.lblSECDispatchEdit.Location = New System.Drawing.Point(20, 20)
        Me.lblSECDispatchEdit.Name = "lblSECDispatchEdit"
        Me.lblSECDispatchEdit.Size = New System.Drawing.Size(0, 0)
        Me.lblSECDispatchEdit.TabIndex = 6
        Me.lblSECDispatchEdit.Text = "lblSECDispatchEdit"
        '
        'lblSECFinancial
        '
        Me.lblSECFinancial.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_SECURITY1, "tbl_SECURITY.SECURITY_FINANCIAL", True))
        Me.lblSECFinancial.Location = New System.Drawing.Point(20, 20)
        Me.lblSECFinancial.Name = "lblSECFinancial"
        Me.lblSECFinancial.Size = New System.Drawing.Size(0, 0)
        Me.lblSECFinancial.TabIndex = 7
        Me.lblSECFinancial.Text = "lblSECFinancial"
        '
        'lblSECFirst
        '
        Me.lblSECFirst.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_SECURITY1, "tbl_SECURITY.SECURITY_FIRST", True))
        Me.lblSECFirst.Location = New System.Drawing.Point(20, 20)
        Me.lblSECFirst.Name = "lblSECFirst"
        Me.lblSECFirst.Size = New System.Drawing.Size(0, 0)
        Me.lblSECFirst.TabIndex = 8
        Me.lblSECFirst.Text = "lblSECFirst"
        '
        'lblSECImpoundAdd
        '
        Me.lblSECImpoundAdd.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_SECURITY1, "tbl_SECURITY.SECURITY_IMPOUND_ADD", True))
        Me.lblSECImpoundAdd.Location = New System.Drawing.Point(20, 20)
        Me.lblSECImpoundAdd.Name = "lblSECImpoundAdd"
        Me.lblSECImpoundAdd.Size = New System.Drawing.Size(0, 0)
        Me.lblSECImpoundAdd.TabIndex = 9
        Me.lblSECImpoundAdd.Text = "lblSECImpoundAdd"
        '
        'lblSECImpoundDelete
        '
        Me.lblSECImpoundDelete.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_SECURITY1, "tbl_SECURITY.SECURITY_IMPOUND_DELETE", True))
        Me.lblSECImpoundDelete.Location = New System.Drawing.Point(20, 20)
        Me.lblSECImpoundDelete.Name = "lblSECImpoundDelete"
        Me.lblSECImpoundDelete.Size = New System.Drawing.Size(0, 0)
        Me.lblSECImpoundDelete.TabIndex = 10
        Me.lblSECImpoundDelete.Text = "lblSECImpoundDelete"
        '
        'lblSECImpoundEdit
        '
        Me.lblSECImpoundEdit.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_SECURITY1, "tbl_SECURITY.SECURITY_IMPOUND_EDIT", True))
        Me.lblSECImpoundEdit.Location = New System.Drawing.Point(20, 20)
        Me.lblSECImpoundEdit.Name = "lblSECImpoundEdit"
        Me.lblSECImpoundEdit.Size = New System.Drawing.Size(0, 0)
        Me.lblSECImpoundEdit.TabIndex = 11
        Me.lblSECImpoundEdit.Text = "lblSECImpoundEdit"
        '
        'lblSECLast
        '
        Me.lblSECLast.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_SECURITY1, "tbl_SECURITY.SECURITY_LAST", True))
        Me.lblSECLast.Location = New System.Drawing.Point(20, 20)
        Me.lblSECLast.Name = "lblSECLast"
        Me.lblSECLast.Size = New System.Drawing.Size(0, 0)
        Me.lblSECLast.TabIndex = 12
        Me.lblSECLast.Text = "lblSECLast"
        '
        'lblSECPassword
        '
        Me.lblSECPassword.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_SECURITY1, "tbl_SECURITY.SECURITY_PASSWORD", True))
        Me.lblSECPassword.Location = New System.Drawing.Point(20, 20)
        Me.lblSECPassword.Name = "lblSECPassword"
        Me.lblSECPassword.Size = New System.Drawing.Size(0, 0)
        Me.lblSECPassword.TabIndex = 13
        Me.lblSECPassword.Text = "lblSECPassword"
        '
        'lblSECPrint
        '
        Me.lblSECPrint.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_SECURITY1, "tbl_SECURITY.SECURITY_PRINT", True))
        Me.lblSECPrint.Location = New System.Drawing.Point(20, 20)
        Me.lblSECPrint.Name = "lblSECPrint"
        Me.lblSECPrint.Size = New System.Drawing.Size(0, 0)
        Me.lblSECPrint.TabIndex = 14
        Me.lblSECPrint.Text = "lblSECPrint"
        '
        'lblSECTransportAdd
        '
        Me.lblSECTransportAdd.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_SECURITY1, "tbl_SECURITY.SECURITY_TRANSPORT_ADD", True))
        Me.lblSECTransportAdd.Location = New System.Drawing.Point(20, 20)
        Me.lblSECTransportAdd.Name = "lblSECTransportAdd"
        Me.lblSECTransportAdd.Size = New System.Drawing.Size(0, 0)
        Me.lblSECTransportAdd.TabIndex = 15
        Me.lblSECTransportAdd.Text = "lblSECTransportAdd"
        '
        'lblSECTransportDelete
        '
        Me.lblSECTransportDelete.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_SECURITY1, "tbl_SECURITY.SECURITY_TRANSPORT_DELETE", True))
        Me.lblSECTransportDelete.Location = New System.Drawing.Point(20, 20)
        Me.lblSECTransportDelete.Name = "lblSECTransportDelete"
        Me.lblSECTransportDelete.Size = New System.Drawing.Size(0, 0)
        Me.lblSECTransportDelete.TabIndex = 16
        Me.lblSECTransportDelete.Text = "lblSECTransportDelete"
        '
        'lblSECTransportEdit
        '
        Me.lblSECTransportEdit.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_SECURITY1, "tbl_SECURITY.SECURITY_TRANSPORT_EDIT", True))
        Me.lblSECTransportEdit.Location = New System.Drawing.Point(20, 20)
        Me.lblSECTransportEdit.Name = "lblSECTransportEdit"
        Me.lblSECTransportEdit.Size = New System.Drawing.Size(0, 0)
        Me.lblSECTransportEdit.TabIndex = 17
        Me.lblSECTransportEdit.Text = "lblSECTransportEdit"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.SECbtnEditPasswordRules)
        Me.GroupBox1.Controls.Add(Me.lblSECLevel)
        Me.GroupBox1.Controls.Add(Me.lblSECAdvanced)
        Me.GroupBox1.Controls.Add(Me.radAdvanced)
        Me.GroupBox1.Controls.Add(Me.radBasic)
        Me.GroupBox1.Controls.Add(Me.chkEnableSecurity)
        Me.GroupBox1.Controls.Add(Me.btnDelete)
        Me.GroupBox1.Controls.Add(Me.btnEdit)
        Me.GroupBox1.Controls.Add(Me.btnAdd)
        Me.GroupBox1.Controls.Add(Me.lvwViewUsers)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(770, 414)
        Me.GroupBox1.TabIndex = 18
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "User Security Settings"
        '
        'SECbtnEditPasswordRules
        '
        Me.SECbtnEditPasswordRules.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SECbtnEditPasswordRules.ForeColor = System.Drawing.Color.Navy
        Me.SECbtnEditPasswordRules.Location = New System.Drawing.Point(428, 20)
        Me.SECbtnEditPasswordRules.Name = "SECbtnEditPasswordRules"
        Me.SECbtnEditPasswordRules.Size = New System.Drawing.Size(166, 26)
        Me.SECbtnEditPasswordRules.TabIndex = 9
        Me.SECbtnEditPasswordRules.Text = "Edit Password Business Rules"
        '
        'lblSECLevel
        '
        Me.lblSECLevel.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_SECURITY1, "tbl_SECURITY.SECURITY_LEVEL", True))
        Me.lblSECLevel.Location = New System.Drawing.Point(20, 20)
        Me.lblSECLevel.Name = "lblSECLevel"
        Me.lblSECLevel.Size = New System.Drawing.Size(0, 0)
        Me.lblSECLevel.TabIndex = 8
        '
        'lblSECAdvanced
        '
        Me.lblSECAdvanced.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_SECURITY1, "tbl_SECURITY.SECURITY_ADVANCED", True))
        Me.lblSECAdvanced.Location = New System.Drawing.Point(20, 20)
        Me.lblSECAdvanced.Name = "lblSECAdvanced"
        Me.lblSECAdvanced.Size = New System.Drawing.Size(0, 0)
        Me.lblSECAdvanced.TabIndex = 7
        '
        'radAdvanced
        '
        Me.radAdvanced.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radAdvanced.ForeColor = System.Drawing.SystemColors.ControlText
        Me.radAdvanced.Location = New System.Drawing.Point(144, 48)
        Me.radAdvanced.Name = "radAdvanced"
        Me.radAdvanced.Size = New System.Drawing.Size(104, 21)
        Me.radAdvanced.TabIndex = 6
        Me.radAdvanced.Text = "Advanced"
        '
        'radBasic
        '
        Me.radBasic.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radBasic.ForeColor = System.Drawing.SystemColors.ControlText
        Me.radBasic.Location = New System.Drawing.Point(144, 24)
        Me.radBasic.Name = "radBasic"
        Me.radBasic.Size = New System.Drawing.Size(104, 18)
        Me.radBasic.TabIndex = 5
        Me.radBasic.Text = "Basic"
        '
        'chkEnableSecurity
        '
        Me.chkEnableSecurity.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkEnableSecurity.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkEnableSecurity.Location = New System.Drawing.Point(16, 32)
        Me.chkEnableSecurity.Name = "chkEnableSecurity"
        Me.chkEnableSecurity.Size = New System.Drawing.Size(128, 24)
        Me.chkEnableSecurity.TabIndex = 4
        Me.chkEnableSecurity.Text = "Enable Security"
        '
        'btnDelete
        '
        Me.btnDelete.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDelete.ForeColor = System.Drawing.Color.Navy
        Me.btnDelete.Image = CType(resources.GetObject("btnDelete.Image"), System.Drawing.Image)
        Me.btnDelete.Location = New System.Drawing.Point(687, 20)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(75, 26)
        Me.btnDelete.TabIndex = 3
        Me.btnDelete.Text = "Delete"
        Me.btnDelete.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnDelete.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'btnEdit
        '
        Me.btnEdit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEdit.ForeColor = System.Drawing.Color.Navy
        Me.btnEdit.Location = New System.Drawing.Point(324, 20)
        Me.btnEdit.Name = "btnEdit"
        Me.btnEdit.Size = New System.Drawing.Size(64, 26)
        Me.btnEdit.TabIndex = 2
        Me.btnEdit.Text = "Edit"
        '
        'btnAdd
        '
        Me.btnAdd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAdd.ForeColor = System.Drawing.Color.Navy
        Me.btnAdd.Location = New System.Drawing.Point(254, 20)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(64, 26)
        Me.btnAdd.TabIndex = 1
        Me.btnAdd.Text = "Add"
        '
        'lvwViewUsers
        '
        Me.lvwViewUsers.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.lvwHAlias, Me.lvwHFirstName, Me.lvwHLastName, Me.lvwHLevel, Me.lvwHSecurity, Me.lvwHPrint, Me.lvwHAddImpound, Me.lvwHEditImpound, Me.lvwHDeleteImpound, Me.lvwHAddTransport, Me.lvwHEditTransport, Me.lvwHDeleteTransport, Me.lvwHAddDispatch, Me.lvwHEditDispatch, Me.lvwHDeleteDispatch, Me.lvwHAddConfig, Me.lvwHEditConfig, Me.lvwHDeleteConfig, Me.lvwHFinancial, Me.lvwHExpiration})
        Me.lvwViewUsers.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lvwViewUsers.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lvwViewUsers.FullRowSelect = True
        Me.lvwViewUsers.GridLines = True
        Me.lvwViewUsers.Location = New System.Drawing.Point(3, 75)
        Me.lvwViewUsers.MultiSelect = False
        Me.lvwViewUsers.Name = "lvwViewUsers"
        Me.lvwViewUsers.Size = New System.Drawing.Size(764, 336)
        Me.lvwViewUsers.TabIndex = 0
        Me.lvwViewUsers.UseCompatibleStateImageBehavior = False
        Me.lvwViewUsers.View = System.Windows.Forms.View.Details
        '
        'lvwHAlias
        '
        Me.lvwHAlias.Text = "ALIAS"
        Me.lvwHAlias.Width = 80
        '
        'lvwHFirstName
        '
        Me.lvwHFirstName.Text = "FIRST NAME"
        Me.lvwHFirstName.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.lvwHFirstName.Width = 100
        '
        'lvwHLastName
        '
        Me.lvwHLastName.Text = "LAST NAME"
        Me.lvwHLastName.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.lvwHLastName.Width = 100
        '
        'lvwHLevel
        '
        Me.lvwHLevel.Text = "LEVEL"
        Me.lvwHLevel.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lvwHSecurity
        '
        Me.lvwHSecurity.Text = "SECURITY"
        Me.lvwHSecurity.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.lvwHSecurity.Width = 80
        '
        'lvwHPrint
        '
        Me.lvwHPrint.Text = "PRINT"
        Me.lvwHPrint.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lvwHAddImpound
        '
        Me.lvwHAddImpound.Text = "ADD IMPOUND"
        Me.lvwHAddImpound.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.lvwHAddImpound.Width = 100
        '
        'lvwHEditImpound
        '
        Me.lvwHEditImpound.Text = "EDIT IMPOUND"
        Me.lvwHEditImpound.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.lvwHEditImpound.Width = 100
        '
        'lvwHDeleteImpound
        '
        Me.lvwHDeleteImpound.Text = "DELETE IMPOUND"
        Me.lvwHDeleteImpound.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.lvwHDeleteImpound.Width = 120
        '
        'lvwHAddTransport
        '
        Me.lvwHAddTransport.Text = "ADD STD TOW"
        Me.lvwHAddTransport.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.lvwHAddTransport.Width = 120
        '
        'lvwHEditTransport
        '
        Me.lvwHEditTransport.Text = "EDIT STD TOW"
        Me.lvwHEditTransport.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.lvwHEditTransport.Width = 120
        '
        'lvwHDeleteTransport
        '
        Me.lvwHDeleteTransport.Text = "DELETE STD TOW"
        Me.lvwHDeleteTransport.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.lvwHDeleteTransport.Width = 120
        '
        'lvwHAddDispatch
        '
        Me.lvwHAddDispatch.Text = "ADD DISPATCH"
        Me.lvwHAddDispatch.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.lvwHAddDispatch.Width = 100
        '
        'lvwHEditDispatch
        '
        Me.lvwHEditDispatch.Text = "EDIT DISPATCH"
        Me.lvwHEditDispatch.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.lvwHEditDispatch.Width = 100
        '
        'lvwHDeleteDispatch
        '
        Me.lvwHDeleteDispatch.Text = "DELETE DISPATCH"
        Me.lvwHDeleteDispatch.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.lvwHDeleteDispatch.Width = 120
        '
        'lvwHAddConfig
        '
        Me.lvwHAddConfig.Text = "ADD CONFIG"
        Me.lvwHAddConfig.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.lvwHAddConfig.Width = 100
        '
        'lvwHEditConfig
        '
        Me.lvwHEditConfig.Text = "EDIT CONFIG"
        Me.lvwHEditConfig.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.lvwHEditConfig.Width = 100
        '
        'lvwHDeleteConfig
        '
        Me.lvwHDeleteConfig.Text = "DELETE CONFIG"
        Me.lvwHDeleteConfig.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.lvwHDeleteConfig.Width = 120
        '
        'lvwHFinancial
        '
        Me.lvwHFinancial.Text = "FINANCIAL"
        Me.lvwHFinancial.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.lvwHFinancial.Width = 80
        '
        'lvwHExpiration
        '
        Me.lvwHExpiration.Text = "PWD EXPIRATION"
        Me.lvwHExpiration.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.lvwHExpiration.Width = 120
        '
        'DS_tbl_COMPANY_INFO1
        '
        Me.DS_tbl_COMPANY_INFO1.DataSetName = "DS_tbl_COMPANY_INFO"
        Me.DS_tbl_COMPANY_INFO1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'btnClose
        '
        Me.btnClose.ForeColor = System.Drawing.Color.Navy
        Me.btnClose.Image = CType(resources.GetObject("btnClose.Image"), System.Drawing.Image)
        Me.btnClose.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnClose.Location = New System.Drawing.Point(691, 446)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 26)
        Me.btnClose.TabIndex = 19
        Me.btnClose.Text = " Close"
        Me.btnClose.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnClose.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'lblSECActivate
        '
        Me.lblSECActivate.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_SECURITY1, "tbl_SECURITY.SECURITY_ACTIVATE", True))
        Me.lblSECActivate.Location = New System.Drawing.Point(20, 20)
        Me.lblSECActivate.Name = "lblSECActivate"
        Me.lblSECActivate.Size = New System.Drawing.Size(0, 0)
        Me.lblSECActivate.TabIndex = 20
        Me.lblSECActivate.Text = "lblSECActivate"
        '
        'lblSECSecurity
        '
        Me.lblSECSecurity.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_SECURITY1, "tbl_SECURITY.SECURITY_SECURITY", True))
        Me.lblSECSecurity.Location = New System.Drawing.Point(20, 20)
        Me.lblSECSecurity.Name = "lblSECSecurity"
        Me.lblSECSecurity.Size = New System.Drawing.Size(0, 0)
        Me.lblSECSecurity.TabIndex = 21
        Me.lblSECSecurity.Text = "lblSECSecurity"
        '
        'btnResetAdmin
        '
        Me.btnResetAdmin.ForeColor = System.Drawing.Color.Navy
        Me.btnResetAdmin.Image = CType(resources.GetObject("btnResetAdmin.Image"), System.Drawing.Image)
        Me.btnResetAdmin.Location = New System.Drawing.Point(114, 446)
        Me.btnResetAdmin.Name = "btnResetAdmin"
        Me.btnResetAdmin.Size = New System.Drawing.Size(104, 26)
        Me.btnResetAdmin.TabIndex = 22
        Me.btnResetAdmin.Text = "Reset Admin"
        Me.btnResetAdmin.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnResetAdmin.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnResetAdmin.Visible = False
        '
        'lnkViewSecLog
        '
        Me.lnkViewSecLog.Location = New System.Drawing.Point(4, 448)
        Me.lnkViewSecLog.Name = "lnkViewSecLog"
        Me.lnkViewSecLog.Size = New System.Drawing.Size(104, 23)
        Me.lnkViewSecLog.TabIndex = 23
        Me.lnkViewSecLog.TabStop = True
        Me.lnkViewSecLog.Text = "View Security Log"
        Me.lnkViewSecLog.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DS_tbl_SECURITY2
        '
        Me.DS_tbl_SECURITY2.DataSetName = "DS_tbl_SECURITY"
        Me.DS_tbl_SECURITY2.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_SECURITY2.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DA_tbl_SECLOG
        '
        Me.DA_tbl_SECLOG.DeleteCommand = Me.OleDbDeleteCommand2
        Me.DA_tbl_SECLOG.InsertCommand = Me.OleDbInsertCommand2
        Me.DA_tbl_SECLOG.SelectCommand = Me.OleDbSelectCommand2
        Me.DA_tbl_SECLOG.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_SECLOG", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("SECLOG_ALIAS", "SECLOG_ALIAS"), New System.Data.Common.DataColumnMapping("SECLOG_DATE", "SECLOG_DATE"), New System.Data.Common.DataColumnMapping("SECLOG_FIELD", "SECLOG_FIELD"), New System.Data.Common.DataColumnMapping("SECLOG_ID", "SECLOG_ID"), New System.Data.Common.DataColumnMapping("SECLOG_NEWVALUE", "SECLOG_NEWVALUE"), New System.Data.Common.DataColumnMapping("SECLOG_OLDVALUE", "SECLOG_OLDVALUE"), New System.Data.Common.DataColumnMapping("SECLOG_TABLE", "SECLOG_TABLE"), New System.Data.Common.DataColumnMapping("SECLOG_ROWID", "SECLOG_ROWID"), New System.Data.Common.DataColumnMapping("SECLOG_DID", "SECLOG_DID"), New System.Data.Common.DataColumnMapping("SECLOG_TID", "SECLOG_TID"), New System.Data.Common.DataColumnMapping("SECLOG_CLEAR", "SECLOG_CLEAR")})})
        Me.DA_tbl_SECLOG.UpdateCommand = Me.OleDbUpdateCommand2
        '
        'OleDbDeleteCommand2
        '
        Me.OleDbDeleteCommand2.CommandText = "DELETE FROM [tbl_SECLOG] WHERE (([SECLOG_ID] = ?))"
        Me.OleDbDeleteCommand2.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_SECLOG_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SECLOG_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbInsertCommand2
        '
        Me.OleDbInsertCommand2.CommandText = "INSERT INTO tbl_SECLOG(SECLOG_ALIAS, SECLOG_DATE, SECLOG_FIELD, SECLOG_NEWVALUE, " & _
            "SECLOG_OLDVALUE, SECLOG_TABLE, SECLOG_ROWID, SECLOG_DID, SECLOG_TID, SECLOG_CLEA" & _
            "R) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand2.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("SECLOG_ALIAS", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_ALIAS"), New System.Data.OleDb.OleDbParameter("SECLOG_DATE", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_DATE"), New System.Data.OleDb.OleDbParameter("SECLOG_FIELD", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_FIELD"), New System.Data.OleDb.OleDbParameter("SECLOG_NEWVALUE", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_NEWVALUE"), New System.Data.OleDb.OleDbParameter("SECLOG_OLDVALUE", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_OLDVALUE"), New System.Data.OleDb.OleDbParameter("SECLOG_TABLE", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_TABLE"), New System.Data.OleDb.OleDbParameter("SECLOG_ROWID", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_ROWID"), New System.Data.OleDb.OleDbParameter("SECLOG_DID", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_DID"), New System.Data.OleDb.OleDbParameter("SECLOG_TID", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_TID"), New System.Data.OleDb.OleDbParameter("SECLOG_CLEAR", System.Data.OleDb.OleDbType.[Boolean], 2, "SECLOG_CLEAR")})
        '
        'OleDbSelectCommand2
        '
        Me.OleDbSelectCommand2.CommandText = "SELECT SECLOG_ALIAS, SECLOG_DATE, SECLOG_FIELD, SECLOG_ID, SECLOG_NEWVALUE, SECLO" & _
            "G_OLDVALUE, SECLOG_TABLE, SECLOG_ROWID, SECLOG_DID, SECLOG_TID, SECLOG_CLEAR FRO" & _
            "M tbl_SECLOG"
        Me.OleDbSelectCommand2.Connection = Me.OleDbConnection1
        '
        'OleDbUpdateCommand2
        '
        Me.OleDbUpdateCommand2.CommandText = "UPDATE tbl_SECLOG SET SECLOG_ALIAS = ?, SECLOG_DATE = ?, SECLOG_FIELD = ?, SECLOG" & _
            "_NEWVALUE = ?, SECLOG_OLDVALUE = ?, SECLOG_TABLE = ?, SECLOG_ROWID = ?, SECLOG_D" & _
            "ID = ?, SECLOG_TID = ?, SECLOG_CLEAR = ? WHERE (SECLOG_ID = ?)"
        Me.OleDbUpdateCommand2.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("SECLOG_ALIAS", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_ALIAS"), New System.Data.OleDb.OleDbParameter("SECLOG_DATE", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_DATE"), New System.Data.OleDb.OleDbParameter("SECLOG_FIELD", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_FIELD"), New System.Data.OleDb.OleDbParameter("SECLOG_NEWVALUE", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_NEWVALUE"), New System.Data.OleDb.OleDbParameter("SECLOG_OLDVALUE", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_OLDVALUE"), New System.Data.OleDb.OleDbParameter("SECLOG_TABLE", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_TABLE"), New System.Data.OleDb.OleDbParameter("SECLOG_ROWID", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_ROWID"), New System.Data.OleDb.OleDbParameter("SECLOG_DID", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_DID"), New System.Data.OleDb.OleDbParameter("SECLOG_TID", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_TID"), New System.Data.OleDb.OleDbParameter("SECLOG_CLEAR", System.Data.OleDb.OleDbType.[Boolean], 2, "SECLOG_CLEAR"), New System.Data.OleDb.OleDbParameter("Original_SECLOG_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SECLOG_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'DS_tbl_SECLOG1
        '
        Me.DS_tbl_SECLOG1.DataSetName = "DS_tbl_SECLOG"
        Me.DS_tbl_SECLOG1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_SECLOG1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'tcMain
        '
        Me.tcMain.Controls.Add(Me.tpUserSecurity)
        Me.tcMain.Controls.Add(Me.tpAuditing)
        Me.tcMain.Dock = System.Windows.Forms.DockStyle.Top
        Me.tcMain.Location = New System.Drawing.Point(0, 0)
        Me.tcMain.Name = "tcMain"
        Me.tcMain.SelectedIndex = 0
        Me.tcMain.Size = New System.Drawing.Size(778, 440)
        Me.tcMain.TabIndex = 24
        '
        'tpUserSecurity
        '
        Me.tpUserSecurity.Controls.Add(Me.GroupBox1)
        Me.tpUserSecurity.Location = New System.Drawing.Point(4, 22)
        Me.tpUserSecurity.Name = "tpUserSecurity"
        Me.tpUserSecurity.Size = New System.Drawing.Size(770, 414)
        Me.tpUserSecurity.TabIndex = 0
        Me.tpUserSecurity.Text = "User Security"
        '
        'tpAuditing
        '
        Me.tpAuditing.Controls.Add(Me.AUDlvwAuditData)
        Me.tpAuditing.Controls.Add(Me.AUDpnlBase1)
        Me.tpAuditing.Location = New System.Drawing.Point(4, 22)
        Me.tpAuditing.Name = "tpAuditing"
        Me.tpAuditing.Size = New System.Drawing.Size(770, 414)
        Me.tpAuditing.TabIndex = 1
        Me.tpAuditing.Text = "Auditing"
        '
        'AUDlvwAuditData
        '
        Me.AUDlvwAuditData.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.AUDcolSECLOG_ID, Me.AUDcolSECLOG_DATE, Me.AUCcolSECLOG_ALIAS, Me.AUDcolSECLOG_ROWID, Me.AUDcolSECLOG_FIELD, Me.AUDcolSECLOG_OLDVALUE, Me.AUDcolSECLOG_NEWVALUE, Me.AUDcolSECLOG_DID, Me.AUDcolSECLOG_TID})
        Me.AUDlvwAuditData.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AUDlvwAuditData.FullRowSelect = True
        Me.AUDlvwAuditData.GridLines = True
        Me.AUDlvwAuditData.Location = New System.Drawing.Point(0, 83)
        Me.AUDlvwAuditData.MultiSelect = False
        Me.AUDlvwAuditData.Name = "AUDlvwAuditData"
        Me.AUDlvwAuditData.Size = New System.Drawing.Size(770, 331)
        Me.AUDlvwAuditData.TabIndex = 1
        Me.AUDlvwAuditData.UseCompatibleStateImageBehavior = False
        Me.AUDlvwAuditData.View = System.Windows.Forms.View.Details
        '
        'AUDcolSECLOG_ID
        '
        Me.AUDcolSECLOG_ID.Text = "SECLOG_ID"
        Me.AUDcolSECLOG_ID.Width = 0
        '
        'AUDcolSECLOG_DATE
        '
        Me.AUDcolSECLOG_DATE.Text = "DATE / TIME"
        Me.AUDcolSECLOG_DATE.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.AUDcolSECLOG_DATE.Width = 140
        '
        'AUCcolSECLOG_ALIAS
        '
        Me.AUCcolSECLOG_ALIAS.Text = "USER ALIAS"
        Me.AUCcolSECLOG_ALIAS.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.AUCcolSECLOG_ALIAS.Width = 100
        '
        'AUDcolSECLOG_ROWID
        '
        Me.AUDcolSECLOG_ROWID.Text = "INVOICE NUMBER"
        Me.AUDcolSECLOG_ROWID.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.AUDcolSECLOG_ROWID.Width = 120
        '
        'AUDcolSECLOG_FIELD
        '
        Me.AUDcolSECLOG_FIELD.Text = "FIELD CHANGED"
        Me.AUDcolSECLOG_FIELD.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.AUDcolSECLOG_FIELD.Width = 140
        '
        'AUDcolSECLOG_OLDVALUE
        '
        Me.AUDcolSECLOG_OLDVALUE.Text = "OLD VALUE"
        Me.AUDcolSECLOG_OLDVALUE.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.AUDcolSECLOG_OLDVALUE.Width = 120
        '
        'AUDcolSECLOG_NEWVALUE
        '
        Me.AUDcolSECLOG_NEWVALUE.Text = "NEW VALUE"
        Me.AUDcolSECLOG_NEWVALUE.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.AUDcolSECLOG_NEWVALUE.Width = 120
        '
        'AUDcolSECLOG_DID
        '
        Me.AUDcolSECLOG_DID.Text = "DID"
        Me.AUDcolSECLOG_DID.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.AUDcolSECLOG_DID.Width = 0
        '
        'AUDcolSECLOG_TID
        '
        Me.AUDcolSECLOG_TID.Text = "TID"
        Me.AUDcolSECLOG_TID.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.AUDcolSECLOG_TID.Width = 0
        '
        'AUDpnlBase1
        '
        Me.AUDpnlBase1.Controls.Add(Me.AUDgbxFilterCriteria)
        Me.AUDpnlBase1.Dock = System.Windows.Forms.DockStyle.Top
        Me.AUDpnlBase1.Location = New System.Drawing.Point(0, 0)
        Me.AUDpnlBase1.Name = "AUDpnlBase1"
        Me.AUDpnlBase1.Size = New System.Drawing.Size(770, 83)
        Me.AUDpnlBase1.TabIndex = 0
        '
        'AUDgbxFilterCriteria
        '
        Me.AUDgbxFilterCriteria.Controls.Add(Me.AUDchkSearchUser)
        Me.AUDgbxFilterCriteria.Controls.Add(Me.AUDbtnExecute)
        Me.AUDgbxFilterCriteria.Controls.Add(Me.AUDbtnExport)
        Me.AUDgbxFilterCriteria.Controls.Add(Me.AUDtxtSearchInvoice)
        Me.AUDgbxFilterCriteria.Controls.Add(Me.AUDdtpSearchDate1)
        Me.AUDgbxFilterCriteria.Controls.Add(Me.AUDcboSearchUser)
        Me.AUDgbxFilterCriteria.Controls.Add(Me.AUDchkSearchDate)
        Me.AUDgbxFilterCriteria.Controls.Add(Me.AUDchkSearchInvoice)
        Me.AUDgbxFilterCriteria.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AUDgbxFilterCriteria.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AUDgbxFilterCriteria.ForeColor = System.Drawing.Color.Navy
        Me.AUDgbxFilterCriteria.Location = New System.Drawing.Point(0, 0)
        Me.AUDgbxFilterCriteria.Name = "AUDgbxFilterCriteria"
        Me.AUDgbxFilterCriteria.Size = New System.Drawing.Size(770, 83)
        Me.AUDgbxFilterCriteria.TabIndex = 10
        Me.AUDgbxFilterCriteria.TabStop = False
        Me.AUDgbxFilterCriteria.Text = "Audit Log Filter Criteria"
        '
        'AUDchkSearchUser
        '
        Me.AUDchkSearchUser.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AUDchkSearchUser.ForeColor = System.Drawing.SystemColors.ControlText
        Me.AUDchkSearchUser.Location = New System.Drawing.Point(8, 21)
        Me.AUDchkSearchUser.Name = "AUDchkSearchUser"
        Me.AUDchkSearchUser.Size = New System.Drawing.Size(128, 24)
        Me.AUDchkSearchUser.TabIndex = 0
        Me.AUDchkSearchUser.Text = "Search by User"
        '
        'AUDbtnExecute
        '
        Me.AUDbtnExecute.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AUDbtnExecute.ForeColor = System.Drawing.Color.Navy
        Me.AUDbtnExecute.Location = New System.Drawing.Point(606, 51)
        Me.AUDbtnExecute.Name = "AUDbtnExecute"
        Me.AUDbtnExecute.Size = New System.Drawing.Size(75, 26)
        Me.AUDbtnExecute.TabIndex = 6
        Me.AUDbtnExecute.Text = "Execute"
        '
        'AUDbtnExport
        '
        Me.AUDbtnExport.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AUDbtnExport.ForeColor = System.Drawing.Color.Navy
        Me.AUDbtnExport.Location = New System.Drawing.Point(687, 51)
        Me.AUDbtnExport.Name = "AUDbtnExport"
        Me.AUDbtnExport.Size = New System.Drawing.Size(75, 26)
        Me.AUDbtnExport.TabIndex = 7
        Me.AUDbtnExport.Text = "Export"
        '
        'AUDtxtSearchInvoice
        '
        Me.AUDtxtSearchInvoice.Enabled = False
        Me.AUDtxtSearchInvoice.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AUDtxtSearchInvoice.Location = New System.Drawing.Point(404, 21)
        Me.AUDtxtSearchInvoice.Name = "AUDtxtSearchInvoice"
        Me.AUDtxtSearchInvoice.Size = New System.Drawing.Size(113, 22)
        Me.AUDtxtSearchInvoice.TabIndex = 3
        Me.AUDtxtSearchInvoice.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'AUDdtpSearchDate1
        '
        Me.AUDdtpSearchDate1.Enabled = False
        Me.AUDdtpSearchDate1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AUDdtpSearchDate1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.AUDdtpSearchDate1.Location = New System.Drawing.Point(656, 21)
        Me.AUDdtpSearchDate1.Name = "AUDdtpSearchDate1"
        Me.AUDdtpSearchDate1.Size = New System.Drawing.Size(106, 22)
        Me.AUDdtpSearchDate1.TabIndex = 5
        '
        'AUDcboSearchUser
        '
        Me.AUDcboSearchUser.Enabled = False
        Me.AUDcboSearchUser.Location = New System.Drawing.Point(142, 21)
        Me.AUDcboSearchUser.Name = "AUDcboSearchUser"
        Me.AUDcboSearchUser.Size = New System.Drawing.Size(113, 24)
        Me.AUDcboSearchUser.TabIndex = 1
        '
        'AUDchkSearchDate
        '
        Me.AUDchkSearchDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AUDchkSearchDate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.AUDchkSearchDate.Location = New System.Drawing.Point(523, 21)
        Me.AUDchkSearchDate.Name = "AUDchkSearchDate"
        Me.AUDchkSearchDate.Size = New System.Drawing.Size(127, 24)
        Me.AUDchkSearchDate.TabIndex = 4
        Me.AUDchkSearchDate.Text = "Search by Date"
        '
        'AUDchkSearchInvoice
        '
        Me.AUDchkSearchInvoice.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AUDchkSearchInvoice.ForeColor = System.Drawing.SystemColors.ControlText
        Me.AUDchkSearchInvoice.Location = New System.Drawing.Point(261, 21)
        Me.AUDchkSearchInvoice.Name = "AUDchkSearchInvoice"
        Me.AUDchkSearchInvoice.Size = New System.Drawing.Size(137, 24)
        Me.AUDchkSearchInvoice.TabIndex = 2
        Me.AUDchkSearchInvoice.Text = "Search by Invoice"
        '
        'DS_tbl_EMPLOYEE1
        '
        Me.DS_tbl_EMPLOYEE1.DataSetName = "DS_tbl_EMPLOYEE"
        Me.DS_tbl_EMPLOYEE1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_EMPLOYEE1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DA_tbl_EMPLOYEE
        '
        Me.DA_tbl_EMPLOYEE.DeleteCommand = Me.OleDbDeleteCommand3
        Me.DA_tbl_EMPLOYEE.InsertCommand = Me.OleDbInsertCommand3
        Me.DA_tbl_EMPLOYEE.SelectCommand = Me.OleDbSelectCommand3
        Me.DA_tbl_EMPLOYEE.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_EMPLOYEE", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("COMMENTS", "COMMENTS"), New System.Data.Common.DataColumnMapping("EMPLOYEE_ADDRESS", "EMPLOYEE_ADDRESS"), New System.Data.Common.DataColumnMapping("EMPLOYEE_CITY", "EMPLOYEE_CITY"), New System.Data.Common.DataColumnMapping("EMPLOYEE_CODE", "EMPLOYEE_CODE"), New System.Data.Common.DataColumnMapping("EMPLOYEE_CONTACT", "EMPLOYEE_CONTACT"), New System.Data.Common.DataColumnMapping("EMPLOYEE_CONTACT_NUMBER", "EMPLOYEE_CONTACT_NUMBER"), New System.Data.Common.DataColumnMapping("EMPLOYEE_HOME_NUMBER", "EMPLOYEE_HOME_NUMBER"), New System.Data.Common.DataColumnMapping("EMPLOYEE_LICENSE", "EMPLOYEE_LICENSE"), New System.Data.Common.DataColumnMapping("EMPLOYEE_NAME", "EMPLOYEE_NAME"), New System.Data.Common.DataColumnMapping("EMPLOYEE_RATE", "EMPLOYEE_RATE"), New System.Data.Common.DataColumnMapping("EMPLOYEE_STATE", "EMPLOYEE_STATE"), New System.Data.Common.DataColumnMapping("EMPLOYEE_TEXT_ENABLED", "EMPLOYEE_TEXT_ENABLED"), New System.Data.Common.DataColumnMapping("EMPLOYEE_TEXT_NUMBER", "EMPLOYEE_TEXT_NUMBER"), New System.Data.Common.DataColumnMapping("EMPLOYEE_ZIP", "EMPLOYEE_ZIP"), New System.Data.Common.DataColumnMapping("INACTIVE", "INACTIVE")})})
        Me.DA_tbl_EMPLOYEE.UpdateCommand = Me.OleDbUpdateCommand3
        '
        'OleDbDeleteCommand3
        '
        Me.OleDbDeleteCommand3.CommandText = "DELETE FROM tbl_EMPLOYEE WHERE (EMPLOYEE_CODE = ?)"
        Me.OleDbDeleteCommand3.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand3.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_EMPLOYEE_CODE", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "EMPLOYEE_CODE", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbInsertCommand3
        '
        Me.OleDbInsertCommand3.CommandText = resources.GetString("OleDbInsertCommand3.CommandText")
        Me.OleDbInsertCommand3.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand3.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("COMMENTS", System.Data.OleDb.OleDbType.VarWChar, 255, "COMMENTS"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 150, "EMPLOYEE_ADDRESS"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_CITY", System.Data.OleDb.OleDbType.VarWChar, 75, "EMPLOYEE_CITY"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_CODE", System.Data.OleDb.OleDbType.VarWChar, 50, "EMPLOYEE_CODE"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_CONTACT", System.Data.OleDb.OleDbType.VarWChar, 150, "EMPLOYEE_CONTACT"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_CONTACT_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "EMPLOYEE_CONTACT_NUMBER"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_HOME_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "EMPLOYEE_HOME_NUMBER"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_LICENSE", System.Data.OleDb.OleDbType.VarWChar, 50, "EMPLOYEE_LICENSE"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_NAME", System.Data.OleDb.OleDbType.VarWChar, 150, "EMPLOYEE_NAME"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_RATE", System.Data.OleDb.OleDbType.[Integer], 0, "EMPLOYEE_RATE"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_STATE", System.Data.OleDb.OleDbType.VarWChar, 25, "EMPLOYEE_STATE"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_TEXT_ENABLED", System.Data.OleDb.OleDbType.[Boolean], 2, "EMPLOYEE_TEXT_ENABLED"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_TEXT_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "EMPLOYEE_TEXT_NUMBER"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_ZIP", System.Data.OleDb.OleDbType.VarWChar, 20, "EMPLOYEE_ZIP"), New System.Data.OleDb.OleDbParameter("INACTIVE", System.Data.OleDb.OleDbType.[Boolean], 2, "INACTIVE")})
        '
        'OleDbSelectCommand3
        '
        Me.OleDbSelectCommand3.CommandText = resources.GetString("OleDbSelectCommand3.CommandText")
        Me.OleDbSelectCommand3.Connection = Me.OleDbConnection1
        '
        'OleDbUpdateCommand3
        '
        Me.OleDbUpdateCommand3.CommandText = resources.GetString("OleDbUpdateCommand3.CommandText")
        Me.OleDbUpdateCommand3.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand3.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("COMMENTS", System.Data.OleDb.OleDbType.VarWChar, 255, "COMMENTS"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 150, "EMPLOYEE_ADDRESS"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_CITY", System.Data.OleDb.OleDbType.VarWChar, 75, "EMPLOYEE_CITY"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_CODE", System.Data.OleDb.OleDbType.VarWChar, 50, "EMPLOYEE_CODE"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_CONTACT", System.Data.OleDb.OleDbType.VarWChar, 150, "EMPLOYEE_CONTACT"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_CONTACT_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "EMPLOYEE_CONTACT_NUMBER"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_HOME_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "EMPLOYEE_HOME_NUMBER"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_LICENSE", System.Data.OleDb.OleDbType.VarWChar, 50, "EMPLOYEE_LICENSE"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_NAME", System.Data.OleDb.OleDbType.VarWChar, 150, "EMPLOYEE_NAME"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_RATE", System.Data.OleDb.OleDbType.[Integer], 0, "EMPLOYEE_RATE"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_STATE", System.Data.OleDb.OleDbType.VarWChar, 25, "EMPLOYEE_STATE"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_TEXT_ENABLED", System.Data.OleDb.OleDbType.[Boolean], 2, "EMPLOYEE_TEXT_ENABLED"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_TEXT_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "EMPLOYEE_TEXT_NUMBER"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_ZIP", System.Data.OleDb.OleDbType.VarWChar, 20, "EMPLOYEE_ZIP"), New System.Data.OleDb.OleDbParameter("INACTIVE", System.Data.OleDb.OleDbType.[Boolean], 2, "INACTIVE"), New System.Data.OleDb.OleDbParameter("Original_EMPLOYEE_CODE", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "EMPLOYEE_CODE", System.Data.DataRowVersion.Original, Nothing)})
        '
        'DA_tbl_COMPANY_INFO
        '
        Me.DA_tbl_COMPANY_INFO.DeleteCommand = Me.OleDbCommand1
        Me.DA_tbl_COMPANY_INFO.InsertCommand = Me.OleDbCommand2
        Me.DA_tbl_COMPANY_INFO.SelectCommand = Me.OleDbCommand3
        Me.DA_tbl_COMPANY_INFO.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_COMPANY_INFO", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("AUCTION_ADDRESS", "AUCTION_ADDRESS"), New System.Data.Common.DataColumnMapping("AUCTION_CITY", "AUCTION_CITY"), New System.Data.Common.DataColumnMapping("AUCTION_STATE", "AUCTION_STATE"), New System.Data.Common.DataColumnMapping("AUCTION_TIME", "AUCTION_TIME"), New System.Data.Common.DataColumnMapping("AUCTION_ZIP", "AUCTION_ZIP"), New System.Data.Common.DataColumnMapping("COMPANY_FAX", "COMPANY_FAX"), New System.Data.Common.DataColumnMapping("COMPANY_NAME", "COMPANY_NAME"), New System.Data.Common.DataColumnMapping("COMPANY_PHONE", "COMPANY_PHONE"), New System.Data.Common.DataColumnMapping("FINANCE_CHARGE", "FINANCE_CHARGE"), New System.Data.Common.DataColumnMapping("LATE_FEE", "LATE_FEE"), New System.Data.Common.DataColumnMapping("MAILING_ADDRESS", "MAILING_ADDRESS"), New System.Data.Common.DataColumnMapping("MAILING_CITY", "MAILING_CITY"), New System.Data.Common.DataColumnMapping("MAILING_STATE", "MAILING_STATE"), New System.Data.Common.DataColumnMapping("MAILING_ZIP", "MAILING_ZIP"), New System.Data.Common.DataColumnMapping("MILEAGE_RATE", "MILEAGE_RATE"), New System.Data.Common.DataColumnMapping("RTTO", "RTTO"), New System.Data.Common.DataColumnMapping("STREET_ADDRESS", "STREET_ADDRESS"), New System.Data.Common.DataColumnMapping("STREET_CITY", "STREET_CITY"), New System.Data.Common.DataColumnMapping("STREET_STATE", "STREET_STATE"), New System.Data.Common.DataColumnMapping("STREET_ZIP", "STREET_ZIP"), New System.Data.Common.DataColumnMapping("TAX_ID", "TAX_ID"), New System.Data.Common.DataColumnMapping("TAX_RATE", "TAX_RATE"), New System.Data.Common.DataColumnMapping("BASE_RATE", "BASE_RATE"), New System.Data.Common.DataColumnMapping("AUTHORIZED_AGENT", "AUTHORIZED_AGENT"), New System.Data.Common.DataColumnMapping("COMPANY_COUNTY", "COMPANY_COUNTY"), New System.Data.Common.DataColumnMapping("COMPANY_STATE", "COMPANY_STATE"), New System.Data.Common.DataColumnMapping("SECURITY_PWD_RESET", "SECURITY_PWD_RESET"), New System.Data.Common.DataColumnMapping("SECURITY_PWD_LIMIT_TIME", "SECURITY_PWD_LIMIT_TIME"), New System.Data.Common.DataColumnMapping("SECURITY_PWD_LIMIT_QTY", "SECURITY_PWD_LIMIT_QTY"), New System.Data.Common.DataColumnMapping("SECURITY_PWD_MINIMUM", "SECURITY_PWD_MINIMUM"), New System.Data.Common.DataColumnMapping("SECURITY_PWD_STRONG", "SECURITY_PWD_STRONG")})})
        Me.DA_tbl_COMPANY_INFO.UpdateCommand = Me.OleDbCommand4
        '
        'OleDbCommand1
        '
        Me.OleDbCommand1.CommandText = "DELETE FROM tbl_COMPANY_INFO" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "WHERE        (COMPANY_NAME = ?)"
        Me.OleDbCommand1.Connection = Me.OleDbConnection1
        Me.OleDbCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("COMPANY_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "COMPANY_NAME", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbCommand2
        '
        Me.OleDbCommand2.CommandText = resources.GetString("OleDbCommand2.CommandText")
        Me.OleDbCommand2.Connection = Me.OleDbConnection1
        Me.OleDbCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("AUCTION_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 50, "AUCTION_ADDRESS"), New System.Data.OleDb.OleDbParameter("AUCTION_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "AUCTION_CITY"), New System.Data.OleDb.OleDbParameter("AUCTION_STATE", System.Data.OleDb.OleDbType.VarWChar, 50, "AUCTION_STATE"), New System.Data.OleDb.OleDbParameter("AUCTION_TIME", System.Data.OleDb.OleDbType.VarWChar, 50, "AUCTION_TIME"), New System.Data.OleDb.OleDbParameter("AUCTION_ZIP", System.Data.OleDb.OleDbType.VarWChar, 50, "AUCTION_ZIP"), New System.Data.OleDb.OleDbParameter("COMPANY_FAX", System.Data.OleDb.OleDbType.VarWChar, 50, "COMPANY_FAX"), New System.Data.OleDb.OleDbParameter("COMPANY_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, "COMPANY_NAME"), New System.Data.OleDb.OleDbParameter("COMPANY_PHONE", System.Data.OleDb.OleDbType.VarWChar, 50, "COMPANY_PHONE"), New System.Data.OleDb.OleDbParameter("FINANCE_CHARGE", System.Data.OleDb.OleDbType.[Single], 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(0, Byte), "FINANCE_CHARGE", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("LATE_FEE", System.Data.OleDb.OleDbType.[Single], 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(0, Byte), "LATE_FEE", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("MAILING_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 50, "MAILING_ADDRESS"), New System.Data.OleDb.OleDbParameter("MAILING_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "MAILING_CITY"), New System.Data.OleDb.OleDbParameter("MAILING_STATE", System.Data.OleDb.OleDbType.VarWChar, 50, "MAILING_STATE"), New System.Data.OleDb.OleDbParameter("MAILING_ZIP", System.Data.OleDb.OleDbType.VarWChar, 50, "MAILING_ZIP"), New System.Data.OleDb.OleDbParameter("MILEAGE_RATE", System.Data.OleDb.OleDbType.[Single], 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(0, Byte), "MILEAGE_RATE", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("RTTO", System.Data.OleDb.OleDbType.VarWChar, 50, "RTTO"), New System.Data.OleDb.OleDbParameter("STREET_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 50, "STREET_ADDRESS"), New System.Data.OleDb.OleDbParameter("STREET_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "STREET_CITY"), New System.Data.OleDb.OleDbParameter("STREET_STATE", System.Data.OleDb.OleDbType.VarWChar, 50, "STREET_STATE"), New System.Data.OleDb.OleDbParameter("STREET_ZIP", System.Data.OleDb.OleDbType.VarWChar, 50, "STREET_ZIP"), New System.Data.OleDb.OleDbParameter("TAX_ID", System.Data.OleDb.OleDbType.VarWChar, 50, "TAX_ID"), New System.Data.OleDb.OleDbParameter("TAX_RATE", System.Data.OleDb.OleDbType.[Single], 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(0, Byte), "TAX_RATE", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("BASE_RATE", System.Data.OleDb.OleDbType.[Single], 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(0, Byte), "BASE_RATE", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("AUTHORIZED_AGENT", System.Data.OleDb.OleDbType.VarWChar, 50, "AUTHORIZED_AGENT"), New System.Data.OleDb.OleDbParameter("COMPANY_COUNTY", System.Data.OleDb.OleDbType.VarWChar, 50, "COMPANY_COUNTY"), New System.Data.OleDb.OleDbParameter("COMPANY_STATE", System.Data.OleDb.OleDbType.VarWChar, 3, "COMPANY_STATE"), New System.Data.OleDb.OleDbParameter("SECURITY_PWD_RESET", System.Data.OleDb.OleDbType.[Integer], 0, "SECURITY_PWD_RESET"), New System.Data.OleDb.OleDbParameter("SECURITY_PWD_LIMIT_TIME", System.Data.OleDb.OleDbType.[Integer], 0, "SECURITY_PWD_LIMIT_TIME"), New System.Data.OleDb.OleDbParameter("SECURITY_PWD_LIMIT_QTY", System.Data.OleDb.OleDbType.[Integer], 0, "SECURITY_PWD_LIMIT_QTY"), New System.Data.OleDb.OleDbParameter("SECURITY_PWD_MINIMUM", System.Data.OleDb.OleDbType.[Integer], 0, "SECURITY_PWD_MINIMUM"), New System.Data.OleDb.OleDbParameter("SECURITY_PWD_STRONG", System.Data.OleDb.OleDbType.[Boolean], 2, "SECURITY_PWD_STRONG")})
        '
        'OleDbCommand3
        '
        Me.OleDbCommand3.CommandText = resources.GetString("OleDbCommand3.CommandText")
        Me.OleDbCommand3.Connection = Me.OleDbConnection1
        '
        'OleDbCommand4
        '
        Me.OleDbCommand4.CommandText = resources.GetString("OleDbCommand4.CommandText")
        Me.OleDbCommand4.Connection = Me.OleDbConnection1
        Me.OleDbCommand4.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("AUCTION_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 50, "AUCTION_ADDRESS"), New System.Data.OleDb.OleDbParameter("AUCTION_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "AUCTION_CITY"), New System.Data.OleDb.OleDbParameter("AUCTION_STATE", System.Data.OleDb.OleDbType.VarWChar, 50, "AUCTION_STATE"), New System.Data.OleDb.OleDbParameter("AUCTION_TIME", System.Data.OleDb.OleDbType.VarWChar, 50, "AUCTION_TIME"), New System.Data.OleDb.OleDbParameter("AUCTION_ZIP", System.Data.OleDb.OleDbType.VarWChar, 50, "AUCTION_ZIP"), New System.Data.OleDb.OleDbParameter("COMPANY_FAX", System.Data.OleDb.OleDbType.VarWChar, 50, "COMPANY_FAX"), New System.Data.OleDb.OleDbParameter("COMPANY_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, "COMPANY_NAME"), New System.Data.OleDb.OleDbParameter("COMPANY_PHONE", System.Data.OleDb.OleDbType.VarWChar, 50, "COMPANY_PHONE"), New System.Data.OleDb.OleDbParameter("FINANCE_CHARGE", System.Data.OleDb.OleDbType.[Single], 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(0, Byte), "FINANCE_CHARGE", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("LATE_FEE", System.Data.OleDb.OleDbType.[Single], 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(0, Byte), "LATE_FEE", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("MAILING_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 50, "MAILING_ADDRESS"), New System.Data.OleDb.OleDbParameter("MAILING_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "MAILING_CITY"), New System.Data.OleDb.OleDbParameter("MAILING_STATE", System.Data.OleDb.OleDbType.VarWChar, 50, "MAILING_STATE"), New System.Data.OleDb.OleDbParameter("MAILING_ZIP", System.Data.OleDb.OleDbType.VarWChar, 50, "MAILING_ZIP"), New System.Data.OleDb.OleDbParameter("MILEAGE_RATE", System.Data.OleDb.OleDbType.[Single], 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(0, Byte), "MILEAGE_RATE", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("RTTO", System.Data.OleDb.OleDbType.VarWChar, 50, "RTTO"), New System.Data.OleDb.OleDbParameter("STREET_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 50, "STREET_ADDRESS"), New System.Data.OleDb.OleDbParameter("STREET_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "STREET_CITY"), New System.Data.OleDb.OleDbParameter("STREET_STATE", System.Data.OleDb.OleDbType.VarWChar, 50, "STREET_STATE"), New System.Data.OleDb.OleDbParameter("STREET_ZIP", System.Data.OleDb.OleDbType.VarWChar, 50, "STREET_ZIP"), New System.Data.OleDb.OleDbParameter("TAX_ID", System.Data.OleDb.OleDbType.VarWChar, 50, "TAX_ID"), New System.Data.OleDb.OleDbParameter("TAX_RATE", System.Data.OleDb.OleDbType.[Single], 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(0, Byte), "TAX_RATE", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("BASE_RATE", System.Data.OleDb.OleDbType.[Single], 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(0, Byte), "BASE_RATE", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("AUTHORIZED_AGENT", System.Data.OleDb.OleDbType.VarWChar, 50, "AUTHORIZED_AGENT"), New System.Data.OleDb.OleDbParameter("COMPANY_COUNTY", System.Data.OleDb.OleDbType.VarWChar, 50, "COMPANY_COUNTY"), New System.Data.OleDb.OleDbParameter("COMPANY_STATE", System.Data.OleDb.OleDbType.VarWChar, 3, "COMPANY_STATE"), New System.Data.OleDb.OleDbParameter("SECURITY_PWD_RESET", System.Data.OleDb.OleDbType.[Integer], 0, "SECURITY_PWD_RESET"), New System.Data.OleDb.OleDbParameter("SECURITY_PWD_LIMIT_TIME", System.Data.OleDb.OleDbType.[Integer], 0, "SECURITY_PWD_LIMIT_TIME"), New System.Data.OleDb.OleDbParameter("SECURITY_PWD_LIMIT_QTY", System.Data.OleDb.OleDbType.[Integer], 0, "SECURITY_PWD_LIMIT_QTY"), New System.Data.OleDb.OleDbParameter("SECURITY_PWD_MINIMUM", System.Data.OleDb.OleDbType.[Integer], 0, "SECURITY_PWD_MINIMUM"), New System.Data.OleDb.OleDbParameter("SECURITY_PWD_STRONG", System.Data.OleDb.OleDbType.[Boolean], 2, "SECURITY_PWD_STRONG"), New System.Data.OleDb.OleDbParameter("Original_COMPANY_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "COMPANY_NAME", System.Data.DataRowVersion.Original, Nothing)})
        '
        'Security
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(778, 479)
        Me.Controls.Add(Me.tcMain)
        Me.Controls.Add(Me.lnkViewSecLog)
        Me.Controls.Add(Me.btnResetAdmin)
        Me.Controls.Add(Me.lblSECSecurity)
        Me.Controls.Add(Me.lblSECActivate)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.lblSECTransportEdit)
        Me.Controls.Add(Me.lblSECTransportDelete)
        Me.Controls.Add(Me.lblSECTransportAdd)
        Me.Controls.Add(Me.lblSECPrint)
        Me.Controls.Add(Me.lblSECPassword)
        Me.Controls.Add(Me.lblSECLast)
        Me.Controls.Add(Me.lblSECImpoundEdit)
        Me.Controls.Add(Me.lblSECImpoundDelete)
        Me.Controls.Add(Me.lblSECImpoundAdd)
        Me.Controls.Add(Me.lblSECFirst)
        Me.Controls.Add(Me.lblSECFinancial)
        Me.Controls.Add(Me.lblSECDispatchEdit)
        Me.Controls.Add(Me.lblSECDispatchDelete)
        Me.Controls.Add(Me.lblSECDispatchAdd)
        Me.Controls.Add(Me.lblSECConfigEdit)
        Me.Controls.Add(Me.lblSECConfigDelete)
        Me.Controls.Add(Me.lblSECConfigAdd)
        Me.Controls.Add(Me.lblSECAlias)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Security"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Tow Administrator Security"
        Me.ControlBox = False
        CType(Me.DS_tbl_SECURITY1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.DS_tbl_COMPANY_INFO1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_SECURITY2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_SECLOG1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tcMain.ResumeLayout(False)
        Me.tpUserSecurity.ResumeLayout(False)
        Me.tpAuditing.ResumeLayout(False)
        Me.AUDpnlBase1.ResumeLayout(False)
        Me.AUDgbxFilterCriteria.ResumeLayout(False)
        Me.AUDgbxFilterCriteria.PerformLayout()
        CType(Me.DS_tbl_EMPLOYEE1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
