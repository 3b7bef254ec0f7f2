Partial Class SecurityEdit
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SecurityEdit))
        Me.OleDbConnection1 = New System.Data.OleDb.OleDbConnection()
        Me.DA_tbl_SECURITY = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.lblSECAlias = New System.Windows.Forms.Label()
        Me.DS_tbl_SECURITY1 = New TowAdmin.DS_tbl_SECURITY()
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
        Me.lblSECActivate = New System.Windows.Forms.Label()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnUpdate = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.lblSECPasswordExpiration = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.gbxAdvanced = New System.Windows.Forms.GroupBox()
        Me.lblLevelDescription = New System.Windows.Forms.Label()
        Me.cboEditLevel = New System.Windows.Forms.ComboBox()
        Me.lblDataAdvancedLevel = New System.Windows.Forms.Label()
        Me.lblAdvancedLevel = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.chkConfigurationDelete = New System.Windows.Forms.CheckBox()
        Me.chkConfigurationEdit = New System.Windows.Forms.CheckBox()
        Me.chkConfigurationAdd = New System.Windows.Forms.CheckBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.chkDispatchDelete = New System.Windows.Forms.CheckBox()
        Me.chkDispatchEdit = New System.Windows.Forms.CheckBox()
        Me.chkDispatchAdd = New System.Windows.Forms.CheckBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.chkTransportDelete = New System.Windows.Forms.CheckBox()
        Me.chkTransportEdit = New System.Windows.Forms.CheckBox()
        Me.chkTransportAdd = New System.Windows.Forms.CheckBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.chkImpoundDelete = New System.Windows.Forms.CheckBox()
        Me.chkImpoundEdit = New System.Windows.Forms.CheckBox()
        Me.chkImpoundAdd = New System.Windows.Forms.CheckBox()
        Me.chkSecurity = New System.Windows.Forms.CheckBox()
        Me.chkFinancial = New System.Windows.Forms.CheckBox()
        Me.chkPrint = New System.Windows.Forms.CheckBox()
        Me.txtConfirmPassword = New System.Windows.Forms.TextBox()
        Me.txtPassword = New System.Windows.Forms.TextBox()
        Me.txtLast = New System.Windows.Forms.TextBox()
        Me.txtFirst = New System.Windows.Forms.TextBox()
        Me.txtAlias = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblSECSecurity = New System.Windows.Forms.Label()
        Me.DA_tbl_SECLOG = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbDeleteCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.DS_tbl_SECLOG1 = New TowAdmin.DS_tbl_SECLOG()
        Me.DA_tbl_COMPANY_INFO = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand3 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand4 = New System.Data.OleDb.OleDbCommand()
        Me.DS_tbl_COMPANY_INFO1 = New TowAdmin.DS_tbl_COMPANY_INFO()
        Me.btnResetPassword = New System.Windows.Forms.Button()
        Me.lblPasswordExpiration = New System.Windows.Forms.Label()
        CType(Me.DS_tbl_SECURITY1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.gbxAdvanced.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.DS_tbl_SECLOG1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_COMPANY_INFO1, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.DA_tbl_SECURITY.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_SECURITY", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("SECURITY_ACTIVATE", "SECURITY_ACTIVATE"), New System.Data.Common.DataColumnMapping("SECURITY_ALIAS", "SECURITY_ALIAS"), New System.Data.Common.DataColumnMapping("SECURITY_CONFIGURATION_ADD", "SECURITY_CONFIGURATION_ADD"), New System.Data.Common.DataColumnMapping("SECURITY_CONFIGURATION_DELETE", "SECURITY_CONFIGURATION_DELETE"), New System.Data.Common.DataColumnMapping("SECURITY_CONFIGURATION_EDIT", "SECURITY_CONFIGURATION_EDIT"), New System.Data.Common.DataColumnMapping("SECURITY_DISPATCH_ADD", "SECURITY_DISPATCH_ADD"), New System.Data.Common.DataColumnMapping("SECURITY_DISPATCH_DELETE", "SECURITY_DISPATCH_DELETE"), New System.Data.Common.DataColumnMapping("SECURITY_DISPATCH_EDIT", "SECURITY_DISPATCH_EDIT"), New System.Data.Common.DataColumnMapping("SECURITY_FINANCIAL", "SECURITY_FINANCIAL"), New System.Data.Common.DataColumnMapping("SECURITY_FIRST", "SECURITY_FIRST"), New System.Data.Common.DataColumnMapping("SECURITY_IMPOUND_ADD", "SECURITY_IMPOUND_ADD"), New System.Data.Common.DataColumnMapping("SECURITY_IMPOUND_DELETE", "SECURITY_IMPOUND_DELETE"), New System.Data.Common.DataColumnMapping("SECURITY_IMPOUND_EDIT", "SECURITY_IMPOUND_EDIT"), New System.Data.Common.DataColumnMapping("SECURITY_LAST", "SECURITY_LAST"), New System.Data.Common.DataColumnMapping("SECURITY_PASSWORD", "SECURITY_PASSWORD"), New System.Data.Common.DataColumnMapping("SECURITY_PRINT", "SECURITY_PRINT"), New System.Data.Common.DataColumnMapping("SECURITY_SECURITY", "SECURITY_SECURITY"), New System.Data.Common.DataColumnMapping("SECURITY_TRANSPORT_ADD", "SECURITY_TRANSPORT_ADD"), New System.Data.Common.DataColumnMapping("SECURITY_TRANSPORT_DELETE", "SECURITY_TRANSPORT_DELETE"), New System.Data.Common.DataColumnMapping("SECURITY_TRANSPORT_EDIT", "SECURITY_TRANSPORT_EDIT"), New System.Data.Common.DataColumnMapping("SECURITY_ADVANCED", "SECURITY_ADVANCED"), New System.Data.Common.DataColumnMapping("SECURITY_LEVEL", "SECURITY_LEVEL"), New System.Data.Common.DataColumnMapping("SECURITY_EXPIRATION", "SECURITY_EXPIRATION")})})
        Me.DA_tbl_SECURITY.UpdateCommand = Me.OleDbUpdateCommand1
        '
        'OleDbDeleteCommand1
        '
        Me.OleDbDeleteCommand1.CommandText = "DELETE FROM tbl_SECURITY" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "WHERE        (SECURITY_ALIAS " & _
    "= ?)"
        Me.OleDbDeleteCommand1.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("SECURITY_ALIAS", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SECURITY_ALIAS", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbInsertCommand1
        '
        Me.OleDbInsertCommand1.CommandText = resources.GetString("OleDbInsertCommand1.CommandText")
        Me.OleDbInsertCommand1.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("SECURITY_ACTIVATE", System.Data.OleDb.OleDbType.[Boolean], 2, "SECURITY_ACTIVATE"), New System.Data.OleDb.OleDbParameter("SECURITY_ALIAS", System.Data.OleDb.OleDbType.VarWChar, 255, "SECURITY_ALIAS"), New System.Data.OleDb.OleDbParameter("SECURITY_CONFIGURATION_ADD", System.Data.OleDb.OleDbType.[Boolean], 2, "SECURITY_CONFIGURATION_ADD"), New System.Data.OleDb.OleDbParameter("SECURITY_CONFIGURATION_DELETE", System.Data.OleDb.OleDbType.[Boolean], 2, "SECURITY_CONFIGURATION_DELETE"), New System.Data.OleDb.OleDbParameter("SECURITY_CONFIGURATION_EDIT", System.Data.OleDb.OleDbType.[Boolean], 2, "SECURITY_CONFIGURATION_EDIT"), New System.Data.OleDb.OleDbParameter("SECURITY_DISPATCH_ADD", System.Data.OleDb.OleDbType.[Boolean], 2, "SECURITY_DISPATCH_ADD"), New System.Data.OleDb.OleDbParameter("SECURITY_DISPATCH_DELETE", System.Data.OleDb.OleDbType.[Boolean], 2, "SECURITY_DISPATCH_DELETE"), New System.Data.OleDb.OleDbParameter("SECURITY_DISPATCH_EDIT", System.Data.OleDb.OleDbType.[Boolean], 2, "SECURITY_DISPATCH_EDIT"), New System.Data.OleDb.OleDbParameter("SECURITY_FINANCIAL", System.Data.OleDb.OleDbType.[Boolean], 2, "SECURITY_FINANCIAL"), New System.Data.OleDb.OleDbParameter("SECURITY_FIRST", System.Data.OleDb.OleDbType.VarWChar, 255, "SECURITY_FIRST"), New System.Data.OleDb.OleDbParameter("SECURITY_IMPOUND_ADD", System.Data.OleDb.OleDbType.[Boolean], 2, "SECURITY_IMPOUND_ADD"), New System.Data.OleDb.OleDbParameter("SECURITY_IMPOUND_DELETE", System.Data.OleDb.OleDbType.[Boolean], 2, "SECURITY_IMPOUND_DELETE"), New System.Data.OleDb.OleDbParameter("SECURITY_IMPOUND_EDIT", System.Data.OleDb.OleDbType.[Boolean], 2, "SECURITY_IMPOUND_EDIT"), New System.Data.OleDb.OleDbParameter("SECURITY_LAST", System.Data.OleDb.OleDbType.VarWChar, 255, "SECURITY_LAST"), New System.Data.OleDb.OleDbParameter("SECURITY_PASSWORD", System.Data.OleDb.OleDbType.VarWChar, 255, "SECURITY_PASSWORD"), New System.Data.OleDb.OleDbParameter("SECURITY_PRINT", System.Data.OleDb.OleDbType.[Boolean], 2, "SECURITY_PRINT"), New System.Data.OleDb.OleDbParameter("SECURITY_SECURITY", System.Data.OleDb.OleDbType.[Boolean], 2, "SECURITY_SECURITY"), New System.Data.OleDb.OleDbParameter("SECURITY_TRANSPORT_ADD", System.Data.OleDb.OleDbType.[Boolean], 2, "SECURITY_TRANSPORT_ADD"), New System.Data.OleDb.OleDbParameter("SECURITY_TRANSPORT_DELETE", System.Data.OleDb.OleDbType.[Boolean], 2, "SECURITY_TRANSPORT_DELETE"), New System.Data.OleDb.OleDbParameter("SECURITY_TRANSPORT_EDIT", System.Data.OleDb.OleDbType.[Boolean], 2, "SECURITY_TRANSPORT_EDIT"), New System.Data.OleDb.OleDbParameter("SECURITY_ADVANCED", System.Data.OleDb.OleDbType.[Boolean], 2, "SECURITY_ADVANCED"), New System.Data.OleDb.OleDbParameter("SECURITY_LEVEL", System.Data.OleDb.OleDbType.VarWChar, 255, "SECURITY_LEVEL"), New System.Data.OleDb.OleDbParameter("SECURITY_EXPIRATION", System.Data.OleDb.OleDbType.VarWChar, 255, "SECURITY_EXPIRATION")})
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
        Me.OleDbUpdateCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("SECURITY_ACTIVATE", System.Data.OleDb.OleDbType.[Boolean], 2, "SECURITY_ACTIVATE"), New System.Data.OleDb.OleDbParameter("SECURITY_ALIAS", System.Data.OleDb.OleDbType.VarWChar, 255, "SECURITY_ALIAS"), New System.Data.OleDb.OleDbParameter("SECURITY_CONFIGURATION_ADD", System.Data.OleDb.OleDbType.[Boolean], 2, "SECURITY_CONFIGURATION_ADD"), New System.Data.OleDb.OleDbParameter("SECURITY_CONFIGURATION_DELETE", System.Data.OleDb.OleDbType.[Boolean], 2, "SECURITY_CONFIGURATION_DELETE"), New System.Data.OleDb.OleDbParameter("SECURITY_CONFIGURATION_EDIT", System.Data.OleDb.OleDbType.[Boolean], 2, "SECURITY_CONFIGURATION_EDIT"), New System.Data.OleDb.OleDbParameter("SECURITY_DISPATCH_ADD", System.Data.OleDb.OleDbType.[Boolean], 2, "SECURITY_DISPATCH_ADD"), New System.Data.OleDb.OleDbParameter("SECURITY_DISPATCH_DELETE", System.Data.OleDb.OleDbType.[Boolean], 2, "SECURITY_DISPATCH_DELETE"), New System.Data.OleDb.OleDbParameter("SECURITY_DISPATCH_EDIT", System.Data.OleDb.OleDbType.[Boolean], 2, "SECURITY_DISPATCH_EDIT"), New System.Data.OleDb.OleDbParameter("SECURITY_FINANCIAL", System.Data.OleDb.OleDbType.[Boolean], 2, "SECURITY_FINANCIAL"), New System.Data.OleDb.OleDbParameter("SECURITY_FIRST", System.Data.OleDb.OleDbType.VarWChar, 255, "SECURITY_FIRST"), New System.Data.OleDb.OleDbParameter("SECURITY_IMPOUND_ADD", System.Data.OleDb.OleDbType.[Boolean], 2, "SECURITY_IMPOUND_ADD"), New System.Data.OleDb.OleDbParameter("SECURITY_IMPOUND_DELETE", System.Data.OleDb.OleDbType.[Boolean], 2, "SECURITY_IMPOUND_DELETE"), New System.Data.OleDb.OleDbParameter("SECURITY_IMPOUND_EDIT", System.Data.OleDb.OleDbType.[Boolean], 2, "SECURITY_IMPOUND_EDIT"), New System.Data.OleDb.OleDbParameter("SECURITY_LAST", System.Data.OleDb.OleDbType.VarWChar, 255, "SECURITY_LAST"), New System.Data.OleDb.OleDbParameter("SECURITY_PASSWORD", System.Data.OleDb.OleDbType.VarWChar, 255, "SECURITY_PASSWORD"), New System.Data.OleDb.OleDbParameter("SECURITY_PRINT", System.Data.OleDb.OleDbType.[Boolean], 2, "SECURITY_PRINT"), New System.Data.OleDb.OleDbParameter("SECURITY_SECURITY", System.Data.OleDb.OleDbType.[Boolean], 2, "SECURITY_SECURITY"), New System.Data.OleDb.OleDbParameter("SECURITY_TRANSPORT_ADD", System.Data.OleDb.OleDbType.[Boolean], 2, "SECURITY_TRANSPORT_ADD"), New System.Data.OleDb.OleDbParameter("SECURITY_TRANSPORT_DELETE", System.Data.OleDb.OleDbType.[Boolean], 2, "SECURITY_TRANSPORT_DELETE"), New System.Data.OleDb.OleDbParameter("SECURITY_TRANSPORT_EDIT", System.Data.OleDb.OleDbType.[Boolean], 2, "SECURITY_TRANSPORT_EDIT"), New System.Data.OleDb.OleDbParameter("SECURITY_ADVANCED", System.Data.OleDb.OleDbType.[Boolean], 2, "SECURITY_ADVANCED"), New System.Data.OleDb.OleDbParameter("SECURITY_LEVEL", System.Data.OleDb.OleDbType.VarWChar, 255, "SECURITY_LEVEL"), New System.Data.OleDb.OleDbParameter("SECURITY_EXPIRATION", System.Data.OleDb.OleDbType.VarWChar, 255, "SECURITY_EXPIRATION"), New System.Data.OleDb.OleDbParameter("Original_SECURITY_ALIAS", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SECURITY_ALIAS", System.Data.DataRowVersion.Original, Nothing)})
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
        'DS_tbl_SECURITY1
        '
        Me.DS_tbl_SECURITY1.DataSetName = "DS_tbl_SECURITY"
        Me.DS_tbl_SECURITY1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_SECURITY1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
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
        'lblSECActivate
        '
        Me.lblSECActivate.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_SECURITY1, "tbl_SECURITY.SECURITY_ACTIVATE", True))
        Me.lblSECActivate.Location = New System.Drawing.Point(20, 20)
        Me.lblSECActivate.Name = "lblSECActivate"
        Me.lblSECActivate.Size = New System.Drawing.Size(0, 0)
        Me.lblSECActivate.TabIndex = 21
        Me.lblSECActivate.Text = "lblSECActivate"
        '
        'btnCancel
        '
        Me.btnCancel.ForeColor = System.Drawing.Color.Navy
        Me.btnCancel.Image = CType(resources.GetObject("btnCancel.Image"), System.Drawing.Image)
        Me.btnCancel.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnCancel.Location = New System.Drawing.Point(292, 323)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 26)
        Me.btnCancel.TabIndex = 26
        Me.btnCancel.Text = " Close"
        Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCancel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'btnUpdate
        '
        Me.btnUpdate.ForeColor = System.Drawing.Color.Navy
        Me.btnUpdate.Image = CType(resources.GetObject("btnUpdate.Image"), System.Drawing.Image)
        Me.btnUpdate.Location = New System.Drawing.Point(373, 323)
        Me.btnUpdate.Name = "btnUpdate"
        Me.btnUpdate.Size = New System.Drawing.Size(75, 26)
        Me.btnUpdate.TabIndex = 25
        Me.btnUpdate.Text = "Apply"
        Me.btnUpdate.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnUpdate.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lblSECPasswordExpiration)
        Me.GroupBox1.Controls.Add(Me.Panel1)
        Me.GroupBox1.Controls.Add(Me.chkSecurity)
        Me.GroupBox1.Controls.Add(Me.chkFinancial)
        Me.GroupBox1.Controls.Add(Me.chkPrint)
        Me.GroupBox1.Controls.Add(Me.txtConfirmPassword)
        Me.GroupBox1.Controls.Add(Me.txtPassword)
        Me.GroupBox1.Controls.Add(Me.txtLast)
        Me.GroupBox1.Controls.Add(Me.txtFirst)
        Me.GroupBox1.Controls.Add(Me.txtAlias)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(460, 320)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "User Security Settings"
        '
        'lblSECPasswordExpiration
        '
        Me.lblSECPasswordExpiration.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_SECURITY1, "tbl_SECURITY.SECURITY_EXPIRATION", True))
        Me.lblSECPasswordExpiration.Location = New System.Drawing.Point(20, 20)
        Me.lblSECPasswordExpiration.Name = "lblSECPasswordExpiration"
        Me.lblSECPasswordExpiration.Size = New System.Drawing.Size(0, 0)
        Me.lblSECPasswordExpiration.TabIndex = 14
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.gbxAdvanced)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(3, 117)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(454, 200)
        Me.Panel1.TabIndex = 13
        '
        'gbxAdvanced
        '
        Me.gbxAdvanced.Controls.Add(Me.lblLevelDescription)
        Me.gbxAdvanced.Controls.Add(Me.cboEditLevel)
        Me.gbxAdvanced.Controls.Add(Me.lblDataAdvancedLevel)
        Me.gbxAdvanced.Controls.Add(Me.lblAdvancedLevel)
        Me.gbxAdvanced.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gbxAdvanced.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbxAdvanced.ForeColor = System.Drawing.Color.Maroon
        Me.gbxAdvanced.Location = New System.Drawing.Point(0, 104)
        Me.gbxAdvanced.Name = "gbxAdvanced"
        Me.gbxAdvanced.Size = New System.Drawing.Size(454, 96)
        Me.gbxAdvanced.TabIndex = 14
        Me.gbxAdvanced.TabStop = False
        Me.gbxAdvanced.Text = "Advanced Edit Levels"
        '
        'lblLevelDescription
        '
        Me.lblLevelDescription.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLevelDescription.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLevelDescription.Location = New System.Drawing.Point(96, 24)
        Me.lblLevelDescription.Name = "lblLevelDescription"
        Me.lblLevelDescription.Size = New System.Drawing.Size(344, 64)
        Me.lblLevelDescription.TabIndex = 3
        Me.lblLevelDescription.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboEditLevel
        '
        Me.cboEditLevel.Items.AddRange(New Object() {"Level 1", "Level 2", "Level 3", "Level 4", "Level 5", "Level 6"})
        Me.cboEditLevel.Location = New System.Drawing.Point(8, 48)
        Me.cboEditLevel.Name = "cboEditLevel"
        Me.cboEditLevel.Size = New System.Drawing.Size(80, 24)
        Me.cboEditLevel.TabIndex = 2
        '
        'lblDataAdvancedLevel
        '
        Me.lblDataAdvancedLevel.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_SECURITY1, "tbl_SECURITY.SECURITY_LEVEL", True))
        Me.lblDataAdvancedLevel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDataAdvancedLevel.Location = New System.Drawing.Point(20, 20)
        Me.lblDataAdvancedLevel.Name = "lblDataAdvancedLevel"
        Me.lblDataAdvancedLevel.Size = New System.Drawing.Size(0, 0)
        Me.lblDataAdvancedLevel.TabIndex = 1
        '
        'lblAdvancedLevel
        '
        Me.lblAdvancedLevel.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAdvancedLevel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAdvancedLevel.Location = New System.Drawing.Point(8, 24)
        Me.lblAdvancedLevel.Name = "lblAdvancedLevel"
        Me.lblAdvancedLevel.Size = New System.Drawing.Size(80, 23)
        Me.lblAdvancedLevel.TabIndex = 0
        Me.lblAdvancedLevel.Text = "Edit Level:"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.GroupBox5)
        Me.Panel2.Controls.Add(Me.GroupBox4)
        Me.Panel2.Controls.Add(Me.GroupBox3)
        Me.Panel2.Controls.Add(Me.GroupBox2)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(454, 104)
        Me.Panel2.TabIndex = 0
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.chkConfigurationDelete)
        Me.GroupBox5.Controls.Add(Me.chkConfigurationEdit)
        Me.GroupBox5.Controls.Add(Me.chkConfigurationAdd)
        Me.GroupBox5.Dock = System.Windows.Forms.DockStyle.Left
        Me.GroupBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox5.ForeColor = System.Drawing.Color.Maroon
        Me.GroupBox5.Location = New System.Drawing.Point(336, 0)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(112, 104)
        Me.GroupBox5.TabIndex = 12
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Configuration"
        '
        'chkConfigurationDelete
        '
        Me.chkConfigurationDelete.ForeColor = System.Drawing.Color.Navy
        Me.chkConfigurationDelete.Location = New System.Drawing.Point(24, 72)
        Me.chkConfigurationDelete.Name = "chkConfigurationDelete"
        Me.chkConfigurationDelete.Size = New System.Drawing.Size(80, 24)
        Me.chkConfigurationDelete.TabIndex = 24
        Me.chkConfigurationDelete.Text = "Delete"
        '
        'chkConfigurationEdit
        '
        Me.chkConfigurationEdit.ForeColor = System.Drawing.Color.Navy
        Me.chkConfigurationEdit.Location = New System.Drawing.Point(24, 48)
        Me.chkConfigurationEdit.Name = "chkConfigurationEdit"
        Me.chkConfigurationEdit.Size = New System.Drawing.Size(64, 24)
        Me.chkConfigurationEdit.TabIndex = 23
        Me.chkConfigurationEdit.Text = "Edit"
        '
        'chkConfigurationAdd
        '
        Me.chkConfigurationAdd.ForeColor = System.Drawing.Color.Navy
        Me.chkConfigurationAdd.Location = New System.Drawing.Point(24, 24)
        Me.chkConfigurationAdd.Name = "chkConfigurationAdd"
        Me.chkConfigurationAdd.Size = New System.Drawing.Size(64, 24)
        Me.chkConfigurationAdd.TabIndex = 22
        Me.chkConfigurationAdd.Text = "Add"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.chkDispatchDelete)
        Me.GroupBox4.Controls.Add(Me.chkDispatchEdit)
        Me.GroupBox4.Controls.Add(Me.chkDispatchAdd)
        Me.GroupBox4.Dock = System.Windows.Forms.DockStyle.Left
        Me.GroupBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.ForeColor = System.Drawing.Color.Maroon
        Me.GroupBox4.Location = New System.Drawing.Point(224, 0)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(112, 104)
        Me.GroupBox4.TabIndex = 11
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Dispatch"
        '
        'chkDispatchDelete
        '
        Me.chkDispatchDelete.ForeColor = System.Drawing.Color.Navy
        Me.chkDispatchDelete.Location = New System.Drawing.Point(24, 72)
        Me.chkDispatchDelete.Name = "chkDispatchDelete"
        Me.chkDispatchDelete.Size = New System.Drawing.Size(82, 24)
        Me.chkDispatchDelete.TabIndex = 21
        Me.chkDispatchDelete.Text = "Delete"
        '
        'chkDispatchEdit
        '
        Me.chkDispatchEdit.ForeColor = System.Drawing.Color.Navy
        Me.chkDispatchEdit.Location = New System.Drawing.Point(24, 48)
        Me.chkDispatchEdit.Name = "chkDispatchEdit"
        Me.chkDispatchEdit.Size = New System.Drawing.Size(64, 24)
        Me.chkDispatchEdit.TabIndex = 20
        Me.chkDispatchEdit.Text = "Edit"
        '
        'chkDispatchAdd
        '
        Me.chkDispatchAdd.ForeColor = System.Drawing.Color.Navy
        Me.chkDispatchAdd.Location = New System.Drawing.Point(24, 24)
        Me.chkDispatchAdd.Name = "chkDispatchAdd"
        Me.chkDispatchAdd.Size = New System.Drawing.Size(64, 24)
        Me.chkDispatchAdd.TabIndex = 19
        Me.chkDispatchAdd.Text = "Add"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.chkTransportDelete)
        Me.GroupBox3.Controls.Add(Me.chkTransportEdit)
        Me.GroupBox3.Controls.Add(Me.chkTransportAdd)
        Me.GroupBox3.Dock = System.Windows.Forms.DockStyle.Left
        Me.GroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.ForeColor = System.Drawing.Color.Maroon
        Me.GroupBox3.Location = New System.Drawing.Point(112, 0)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(112, 104)
        Me.GroupBox3.TabIndex = 10
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Std. Tow"
        '
        'chkTransportDelete
        '
        Me.chkTransportDelete.ForeColor = System.Drawing.Color.Navy
        Me.chkTransportDelete.Location = New System.Drawing.Point(24, 72)
        Me.chkTransportDelete.Name = "chkTransportDelete"
        Me.chkTransportDelete.Size = New System.Drawing.Size(82, 24)
        Me.chkTransportDelete.TabIndex = 18
        Me.chkTransportDelete.Text = "Delete"
        '
        'chkTransportEdit
        '
        Me.chkTransportEdit.ForeColor = System.Drawing.Color.Navy
        Me.chkTransportEdit.Location = New System.Drawing.Point(24, 48)
        Me.chkTransportEdit.Name = "chkTransportEdit"
        Me.chkTransportEdit.Size = New System.Drawing.Size(64, 24)
        Me.chkTransportEdit.TabIndex = 17
        Me.chkTransportEdit.Text = "Edit"
        '
        'chkTransportAdd
        '
        Me.chkTransportAdd.ForeColor = System.Drawing.Color.Navy
        Me.chkTransportAdd.Location = New System.Drawing.Point(24, 24)
        Me.chkTransportAdd.Name = "chkTransportAdd"
        Me.chkTransportAdd.Size = New System.Drawing.Size(64, 24)
        Me.chkTransportAdd.TabIndex = 16
        Me.chkTransportAdd.Text = "Add"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.chkImpoundDelete)
        Me.GroupBox2.Controls.Add(Me.chkImpoundEdit)
        Me.GroupBox2.Controls.Add(Me.chkImpoundAdd)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Left
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.Maroon
        Me.GroupBox2.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(112, 104)
        Me.GroupBox2.TabIndex = 9
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Impounds"
        '
        'chkImpoundDelete
        '
        Me.chkImpoundDelete.ForeColor = System.Drawing.Color.Navy
        Me.chkImpoundDelete.Location = New System.Drawing.Point(24, 72)
        Me.chkImpoundDelete.Name = "chkImpoundDelete"
        Me.chkImpoundDelete.Size = New System.Drawing.Size(82, 24)
        Me.chkImpoundDelete.TabIndex = 15
        Me.chkImpoundDelete.Text = "Delete"
        '
        'chkImpoundEdit
        '
        Me.chkImpoundEdit.ForeColor = System.Drawing.Color.Navy
        Me.chkImpoundEdit.Location = New System.Drawing.Point(24, 48)
        Me.chkImpoundEdit.Name = "chkImpoundEdit"
        Me.chkImpoundEdit.Size = New System.Drawing.Size(64, 24)
        Me.chkImpoundEdit.TabIndex = 14
        Me.chkImpoundEdit.Text = "Edit"
        '
        'chkImpoundAdd
        '
        Me.chkImpoundAdd.ForeColor = System.Drawing.Color.Navy
        Me.chkImpoundAdd.Location = New System.Drawing.Point(24, 24)
        Me.chkImpoundAdd.Name = "chkImpoundAdd"
        Me.chkImpoundAdd.Size = New System.Drawing.Size(64, 24)
        Me.chkImpoundAdd.TabIndex = 13
        Me.chkImpoundAdd.Text = "Add"
        '
        'chkSecurity
        '
        Me.chkSecurity.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSecurity.ForeColor = System.Drawing.Color.Navy
        Me.chkSecurity.Location = New System.Drawing.Point(376, 88)
        Me.chkSecurity.Name = "chkSecurity"
        Me.chkSecurity.Size = New System.Drawing.Size(77, 24)
        Me.chkSecurity.TabIndex = 8
        Me.chkSecurity.Text = "Security"
        '
        'chkFinancial
        '
        Me.chkFinancial.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkFinancial.ForeColor = System.Drawing.Color.Navy
        Me.chkFinancial.Location = New System.Drawing.Point(292, 88)
        Me.chkFinancial.Name = "chkFinancial"
        Me.chkFinancial.Size = New System.Drawing.Size(84, 24)
        Me.chkFinancial.TabIndex = 7
        Me.chkFinancial.Text = "Financial"
        '
        'chkPrint
        '
        Me.chkPrint.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPrint.ForeColor = System.Drawing.Color.Navy
        Me.chkPrint.Location = New System.Drawing.Point(230, 88)
        Me.chkPrint.Name = "chkPrint"
        Me.chkPrint.Size = New System.Drawing.Size(56, 24)
        Me.chkPrint.TabIndex = 6
        Me.chkPrint.Text = "Print"
        '
        'txtConfirmPassword
        '
        Me.txtConfirmPassword.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtConfirmPassword.Location = New System.Drawing.Point(136, 88)
        Me.txtConfirmPassword.Name = "txtConfirmPassword"
        Me.txtConfirmPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtConfirmPassword.Size = New System.Drawing.Size(88, 22)
        Me.txtConfirmPassword.TabIndex = 3
        '
        'txtPassword
        '
        Me.txtPassword.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPassword.Location = New System.Drawing.Point(96, 56)
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPassword.Size = New System.Drawing.Size(100, 22)
        Me.txtPassword.TabIndex = 2
        '
        'txtLast
        '
        Me.txtLast.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLast.Location = New System.Drawing.Point(288, 56)
        Me.txtLast.Name = "txtLast"
        Me.txtLast.Size = New System.Drawing.Size(160, 22)
        Me.txtLast.TabIndex = 5
        Me.txtLast.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtFirst
        '
        Me.txtFirst.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFirst.Location = New System.Drawing.Point(288, 24)
        Me.txtFirst.Name = "txtFirst"
        Me.txtFirst.Size = New System.Drawing.Size(160, 22)
        Me.txtFirst.TabIndex = 4
        Me.txtFirst.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtAlias
        '
        Me.txtAlias.Enabled = False
        Me.txtAlias.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAlias.Location = New System.Drawing.Point(96, 24)
        Me.txtAlias.Name = "txtAlias"
        Me.txtAlias.Size = New System.Drawing.Size(100, 22)
        Me.txtAlias.TabIndex = 1
        Me.txtAlias.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(16, 88)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(120, 23)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "Confirm Password"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(16, 56)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(80, 23)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Password"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(208, 56)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(80, 23)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Last Name"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(208, 24)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(80, 23)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "First Name"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(16, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(80, 23)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "User Alias"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblSECSecurity
        '
        Me.lblSECSecurity.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_SECURITY1, "tbl_SECURITY.SECURITY_SECURITY", True))
        Me.lblSECSecurity.Location = New System.Drawing.Point(20, 20)
        Me.lblSECSecurity.Name = "lblSECSecurity"
        Me.lblSECSecurity.Size = New System.Drawing.Size(0, 0)
        Me.lblSECSecurity.TabIndex = 22
        Me.lblSECSecurity.Text = "lblSECSecurity"
        '
        'DA_tbl_SECLOG
        '
        Me.DA_tbl_SECLOG.DeleteCommand = Me.OleDbDeleteCommand2
        Me.DA_tbl_SECLOG.InsertCommand = Me.OleDbInsertCommand2
        Me.DA_tbl_SECLOG.SelectCommand = Me.OleDbSelectCommand2
        Me.DA_tbl_SECLOG.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_SECLOG", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("SECLOG_ALIAS", "SECLOG_ALIAS"), New System.Data.Common.DataColumnMapping("SECLOG_DATE", "SECLOG_DATE"), New System.Data.Common.DataColumnMapping("SECLOG_FIELD", "SECLOG_FIELD"), New System.Data.Common.DataColumnMapping("SECLOG_ID", "SECLOG_ID"), New System.Data.Common.DataColumnMapping("SECLOG_NEWVALUE", "SECLOG_NEWVALUE"), New System.Data.Common.DataColumnMapping("SECLOG_OLDVALUE", "SECLOG_OLDVALUE"), New System.Data.Common.DataColumnMapping("SECLOG_ROWID", "SECLOG_ROWID"), New System.Data.Common.DataColumnMapping("SECLOG_TABLE", "SECLOG_TABLE"), New System.Data.Common.DataColumnMapping("SECLOG_DID", "SECLOG_DID"), New System.Data.Common.DataColumnMapping("SECLOG_TID", "SECLOG_TID"), New System.Data.Common.DataColumnMapping("SECLOG_CLEAR", "SECLOG_CLEAR")})})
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
        Me.OleDbInsertCommand2.CommandText = "INSERT INTO tbl_SECLOG (SECLOG_ALIAS, SECLOG_DATE, SECLOG_FIELD, SECLOG_NEWVALUE," &
    " SECLOG_OLDVALUE, SECLOG_TABLE, SECLOG_ROWID, SECLOG_DID, SECLOG_TID, SECLOG_CLEA" &
    "R) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand2.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("SECLOG_ALIAS", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_ALIAS"), New System.Data.OleDb.OleDbParameter("SECLOG_DATE", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_DATE"), New System.Data.OleDb.OleDbParameter("SECLOG_FIELD", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_FIELD"), New System.Data.OleDb.OleDbParameter("SECLOG_NEWVALUE", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_NEWVALUE"), New System.Data.OleDb.OleDbParameter("SECLOG_OLDVALUE", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_OLDVALUE"), New System.Data.OleDb.OleDbParameter("SECLOG_TABLE", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_TABLE"), New System.Data.OleDb.OleDbParameter("SECLOG_ROWID", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_ROWID"), New System.Data.OleDb.OleDbParameter("SECLOG_DID", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_DID"), New System.Data.OleDb.OleDbParameter("SECLOG_TID", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_TID"), New System.Data.OleDb.OleDbParameter("SECLOG_CLEAR", System.Data.OleDb.OleDbType.[Boolean], 2, "SECLOG_CLEAR")})
        '
        'OleDbSelectCommand2
        '
        Me.OleDbSelectCommand2.CommandText = "SELECT SECLOG_ALIAS, SECLOG_DATE, SECLOG_FIELD, SECLOG_ID, SECLOG_NEWVALUE, SECL" &
    "OG_OLDVALUE, SECLOG_TABLE, SECLOG_ROWID, SECLOG_DID, SECLOG_TID, SECLOG_CLEAR FR" &
    "OM tbl_SECLOG"
        Me.OleDbSelectCommand2.Connection = Me.OleDbConnection1
        '
        'OleDbUpdateCommand2
        '
        Me.OleDbUpdateCommand2.CommandText = "UPDATE tbl_SECLOG SET SECLOG_ALIAS = ?, SECLOG_DATE = ?, SECLOG_FIELD = ?, SECLOG" &
    "_NEWVALUE = ?, SECLOG_OLDVALUE = ?, SECLOG_TABLE = ?, SECLOG_ROWID = ?, SECLOG_D" &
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
        Me.OleDbCommand1.CommandText = "DELETE FROM tbl_COMPANY_INFO" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "WHERE        (COMPANY_NAME =" &
    " ?)"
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
        'DS_tbl_COMPANY_INFO1
        '
        Me.DS_tbl_COMPANY_INFO1.DataSetName = "DS_tbl_COMPANY_INFO"
        Me.DS_tbl_COMPANY_INFO1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'btnResetPassword
        '
        Me.btnResetPassword.ForeColor = System.Drawing.Color.Navy
        Me.btnResetPassword.Image = CType(resources.GetObject("btnResetPassword.Image"), System.Drawing.Image)
        Me.btnResetPassword.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnResetPassword.Location = New System.Drawing.Point(12, 323)
        Me.btnResetPassword.Name = "btnResetPassword"
        Me.btnResetPassword.Size = New System.Drawing.Size(152, 26)
        Me.btnResetPassword.TabIndex = 27
        Me.btnResetPassword.Text = "Force Password Reset"
        Me.btnResetPassword.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnResetPassword.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'lblPasswordExpiration
        '
        Me.lblPasswordExpiration.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPasswordExpiration.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPasswordExpiration.Location = New System.Drawing.Point(170, 325)
        Me.lblPasswordExpiration.Name = "lblPasswordExpiration"
        Me.lblPasswordExpiration.Size = New System.Drawing.Size(116, 23)
        Me.lblPasswordExpiration.TabIndex = 28
        Me.lblPasswordExpiration.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SecurityEdit
        '
        Me.AcceptButton = Me.btnUpdate
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(460, 358)
        Me.Controls.Add(Me.lblPasswordExpiration)
        Me.Controls.Add(Me.btnResetPassword)
        Me.Controls.Add(Me.lblSECSecurity)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnUpdate)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.lblSECActivate)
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
        Me.Name = "SecurityEdit"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Edit User Security Settings"
        Me.ControlBox = False
        CType(Me.DS_tbl_SECURITY1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.gbxAdvanced.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.DS_tbl_SECLOG1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_COMPANY_INFO1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
