Partial Class DB_Parameters
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DB_Parameters))
        Me.OleDbConnection1 = New System.Data.OleDb.OleDbConnection()
        Me.DA_tbl_DB_PARAMETERS = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.DS_tbl_DB_PARAMETERS1 = New TowAdmin.DS_tbl_DB_PARAMETERS()
        Me.btnUpdate = New System.Windows.Forms.Button()
        Me.btnCancelAll = New System.Windows.Forms.Button()
        Me.TCMaster = New System.Windows.Forms.TabControl()
        Me.TPKeyCode = New System.Windows.Forms.TabPage()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.btnBrowse1 = New System.Windows.Forms.Button()
        Me.btnBrowse2 = New System.Windows.Forms.Button()
        Me.lblDataUseNetworkLF = New System.Windows.Forms.Label()
        Me.txtLinkedFiles = New System.Windows.Forms.TextBox()
        Me.lblLinkedFiles = New System.Windows.Forms.Label()
        Me.chkLinkedFiles = New System.Windows.Forms.CheckBox()
        Me.lblDataUseSQL = New System.Windows.Forms.Label()
        Me.txtSQLWorkstationName = New System.Windows.Forms.TextBox()
        Me.lblSQLWorkstationName = New System.Windows.Forms.Label()
        Me.txtSQLServerName = New System.Windows.Forms.TextBox()
        Me.lblSQLServerName = New System.Windows.Forms.Label()
        Me.chkUseSQL = New System.Windows.Forms.CheckBox()
        Me.lblUseNetworkData = New System.Windows.Forms.Label()
        Me.txtNetworkLocation = New System.Windows.Forms.TextBox()
        Me.lblNetworkLocation = New System.Windows.Forms.Label()
        Me.chkUseNetwork = New System.Windows.Forms.CheckBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.lblRegistryVerified = New System.Windows.Forms.Label()
        Me.chkShowHelp = New System.Windows.Forms.CheckBox()
        Me.lblShowHelp = New System.Windows.Forms.Label()
        Me.lblDBAppLocation = New System.Windows.Forms.Label()
        Me.lblLocalInstallText = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.btnGetNewCode = New System.Windows.Forms.Button()
        Me.lblExpiration = New System.Windows.Forms.Label()
        Me.btnValidateCode = New System.Windows.Forms.Button()
        Me.KClblDash4 = New System.Windows.Forms.Label()
        Me.KClblDash3 = New System.Windows.Forms.Label()
        Me.KClblDash2 = New System.Windows.Forms.Label()
        Me.KClblDash1 = New System.Windows.Forms.Label()
        Me.txtExpirationCode5 = New System.Windows.Forms.TextBox()
        Me.txtExpirationCode4 = New System.Windows.Forms.TextBox()
        Me.txtExpirationCode3 = New System.Windows.Forms.TextBox()
        Me.txtExpirationCode2 = New System.Windows.Forms.TextBox()
        Me.txtExpirationCode1 = New System.Windows.Forms.TextBox()
        Me.TPDefault = New System.Windows.Forms.TabPage()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.DEFpnlCommission = New System.Windows.Forms.Panel()
        Me.DEFtxtProxyAddress = New System.Windows.Forms.TextBox()
        Me.DS_tbl_DEFAULT_SETTINGS1 = New TowAdmin.DS_tbl_DEFAULT_SETTINGS()
        Me.DEFlblProxyAddress = New System.Windows.Forms.Label()
        Me.DEFchkDisableAlerts = New System.Windows.Forms.CheckBox()
        Me.DEFradMappingLocalMP = New System.Windows.Forms.RadioButton()
        Me.DEFradMappingLocalST = New System.Windows.Forms.RadioButton()
        Me.DEFchkCommissionON = New System.Windows.Forms.CheckBox()
        Me.DEFpnlMapping = New System.Windows.Forms.Panel()
        Me.DEFradMappingLocal = New System.Windows.Forms.RadioButton()
        Me.DEFradMappingInternet = New System.Windows.Forms.RadioButton()
        Me.DEFlblMapping = New System.Windows.Forms.Label()
        Me.DEFpnlDispatch = New System.Windows.Forms.Panel()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.DEFradDispatchComplete = New System.Windows.Forms.RadioButton()
        Me.DEFradDispatchActive = New System.Windows.Forms.RadioButton()
        Me.DEFradDispatchAll = New System.Windows.Forms.RadioButton()
        Me.DEFlblDispatch = New System.Windows.Forms.Label()
        Me.DEFpnlAutoNumber = New System.Windows.Forms.Panel()
        Me.DEFchkBypassTRN = New System.Windows.Forms.CheckBox()
        Me.DEFchkBypassIMP = New System.Windows.Forms.CheckBox()
        Me.DEFlblNextAutoIMP = New System.Windows.Forms.Label()
        Me.DEFlblNextAutoTRN = New System.Windows.Forms.Label()
        Me.DEFchkAutoTRN = New System.Windows.Forms.CheckBox()
        Me.DEFchkAutoIMP = New System.Windows.Forms.CheckBox()
        Me.DEFchkAutoDSP = New System.Windows.Forms.CheckBox()
        Me.DEFtxtNextAutoTRN = New System.Windows.Forms.TextBox()
        Me.DEFtxtNextAutoIMP = New System.Windows.Forms.TextBox()
        Me.DEFtxtNextAutoDSP = New System.Windows.Forms.TextBox()
        Me.DEFlblNextAutoDSP = New System.Windows.Forms.Label()
        Me.DEFchkBypassDSP = New System.Windows.Forms.CheckBox()
        Me.DEFlblBypass = New System.Windows.Forms.Label()
        Me.DEFlblAutoNumber = New System.Windows.Forms.Label()
        Me.DA_tbl_DEFAULT_SETTINGS = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbDeleteCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand3 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand4 = New System.Data.OleDb.OleDbCommand()
        CType(Me.DS_tbl_DB_PARAMETERS1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TCMaster.SuspendLayout()
        Me.TPKeyCode.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TPDefault.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.DEFpnlCommission.SuspendLayout()
        CType(Me.DS_tbl_DEFAULT_SETTINGS1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DEFpnlMapping.SuspendLayout()
        Me.DEFpnlDispatch.SuspendLayout()
        Me.DEFpnlAutoNumber.SuspendLayout()
        Me.SuspendLayout()
        '
        'OleDbConnection1
        '
        Me.OleDbConnection1.ConnectionString = resources.GetString("OleDbConnection1.ConnectionString")
        '
        'DA_tbl_DB_PARAMETERS
        '
        Me.DA_tbl_DB_PARAMETERS.DeleteCommand = Me.OleDbDeleteCommand1
        Me.DA_tbl_DB_PARAMETERS.InsertCommand = Me.OleDbInsertCommand1
        Me.DA_tbl_DB_PARAMETERS.SelectCommand = Me.OleDbSelectCommand1
        Me.DA_tbl_DB_PARAMETERS.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_DB_PARAMETERS", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("EXPIRATION_CODE5", "EXPIRATION_CODE5"), New System.Data.Common.DataColumnMapping("EXPIRATION_CODE1", "EXPIRATION_CODE1"), New System.Data.Common.DataColumnMapping("EXPIRATION_CODE2", "EXPIRATION_CODE2"), New System.Data.Common.DataColumnMapping("EXPIRATION_CODE3", "EXPIRATION_CODE3"), New System.Data.Common.DataColumnMapping("EXPIRATION_CODE4", "EXPIRATION_CODE4"), New System.Data.Common.DataColumnMapping("LF_NETWORK_LOCATION", "LF_NETWORK_LOCATION"), New System.Data.Common.DataColumnMapping("NETWORK_LOCATION", "NETWORK_LOCATION"), New System.Data.Common.DataColumnMapping("ROW_ID", "ROW_ID"), New System.Data.Common.DataColumnMapping("SHOW_CONFIG_WIZ", "SHOW_CONFIG_WIZ"), New System.Data.Common.DataColumnMapping("SHOW_HELP", "SHOW_HELP"), New System.Data.Common.DataColumnMapping("SQL_SERVER_ID", "SQL_SERVER_ID"), New System.Data.Common.DataColumnMapping("SQL_WORKSTATION_ID", "SQL_WORKSTATION_ID"), New System.Data.Common.DataColumnMapping("USE_NETWORK", "USE_NETWORK"), New System.Data.Common.DataColumnMapping("USE_NETWORK_LF", "USE_NETWORK_LF"), New System.Data.Common.DataColumnMapping("USE_SQL", "USE_SQL")})})
        Me.DA_tbl_DB_PARAMETERS.UpdateCommand = Me.OleDbUpdateCommand1
        '
        'OleDbDeleteCommand1
        '
        Me.OleDbDeleteCommand1.CommandText = "DELETE FROM tbl_DB_PARAMETERS WHERE (ROW_ID = ?)"
        Me.OleDbDeleteCommand1.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_ROW_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ROW_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbInsertCommand1
        '
        Me.OleDbInsertCommand1.CommandText = resources.GetString("OleDbInsertCommand1.CommandText")
        Me.OleDbInsertCommand1.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("EXPIRATION_CODE5", System.Data.OleDb.OleDbType.VarWChar, 50, "EXPIRATION_CODE5"), New System.Data.OleDb.OleDbParameter("EXPIRATION_CODE1", System.Data.OleDb.OleDbType.VarWChar, 50, "EXPIRATION_CODE1"), New System.Data.OleDb.OleDbParameter("EXPIRATION_CODE2", System.Data.OleDb.OleDbType.VarWChar, 50, "EXPIRATION_CODE2"), New System.Data.OleDb.OleDbParameter("EXPIRATION_CODE3", System.Data.OleDb.OleDbType.VarWChar, 50, "EXPIRATION_CODE3"), New System.Data.OleDb.OleDbParameter("EXPIRATION_CODE4", System.Data.OleDb.OleDbType.VarWChar, 50, "EXPIRATION_CODE4"), New System.Data.OleDb.OleDbParameter("LF_NETWORK_LOCATION", System.Data.OleDb.OleDbType.VarWChar, 250, "LF_NETWORK_LOCATION"), New System.Data.OleDb.OleDbParameter("NETWORK_LOCATION", System.Data.OleDb.OleDbType.VarWChar, 250, "NETWORK_LOCATION"), New System.Data.OleDb.OleDbParameter("SHOW_CONFIG_WIZ", System.Data.OleDb.OleDbType.[Boolean], 2, "SHOW_CONFIG_WIZ"), New System.Data.OleDb.OleDbParameter("SHOW_HELP", System.Data.OleDb.OleDbType.[Boolean], 2, "SHOW_HELP"), New System.Data.OleDb.OleDbParameter("SQL_SERVER_ID", System.Data.OleDb.OleDbType.VarWChar, 50, "SQL_SERVER_ID"), New System.Data.OleDb.OleDbParameter("SQL_WORKSTATION_ID", System.Data.OleDb.OleDbType.VarWChar, 50, "SQL_WORKSTATION_ID"), New System.Data.OleDb.OleDbParameter("USE_NETWORK", System.Data.OleDb.OleDbType.[Boolean], 2, "USE_NETWORK"), New System.Data.OleDb.OleDbParameter("USE_NETWORK_LF", System.Data.OleDb.OleDbType.[Boolean], 2, "USE_NETWORK_LF"), New System.Data.OleDb.OleDbParameter("USE_SQL", System.Data.OleDb.OleDbType.[Boolean], 2, "USE_SQL")})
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
        Me.OleDbUpdateCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("EXPIRATION_CODE5", System.Data.OleDb.OleDbType.VarWChar, 50, "EXPIRATION_CODE5"), New System.Data.OleDb.OleDbParameter("EXPIRATION_CODE1", System.Data.OleDb.OleDbType.VarWChar, 50, "EXPIRATION_CODE1"), New System.Data.OleDb.OleDbParameter("EXPIRATION_CODE2", System.Data.OleDb.OleDbType.VarWChar, 50, "EXPIRATION_CODE2"), New System.Data.OleDb.OleDbParameter("EXPIRATION_CODE3", System.Data.OleDb.OleDbType.VarWChar, 50, "EXPIRATION_CODE3"), New System.Data.OleDb.OleDbParameter("EXPIRATION_CODE4", System.Data.OleDb.OleDbType.VarWChar, 50, "EXPIRATION_CODE4"), New System.Data.OleDb.OleDbParameter("LF_NETWORK_LOCATION", System.Data.OleDb.OleDbType.VarWChar, 250, "LF_NETWORK_LOCATION"), New System.Data.OleDb.OleDbParameter("NETWORK_LOCATION", System.Data.OleDb.OleDbType.VarWChar, 250, "NETWORK_LOCATION"), New System.Data.OleDb.OleDbParameter("SHOW_CONFIG_WIZ", System.Data.OleDb.OleDbType.[Boolean], 2, "SHOW_CONFIG_WIZ"), New System.Data.OleDb.OleDbParameter("SHOW_HELP", System.Data.OleDb.OleDbType.[Boolean], 2, "SHOW_HELP"), New System.Data.OleDb.OleDbParameter("SQL_SERVER_ID", System.Data.OleDb.OleDbType.VarWChar, 50, "SQL_SERVER_ID"), New System.Data.OleDb.OleDbParameter("SQL_WORKSTATION_ID", System.Data.OleDb.OleDbType.VarWChar, 50, "SQL_WORKSTATION_ID"), New System.Data.OleDb.OleDbParameter("USE_NETWORK", System.Data.OleDb.OleDbType.[Boolean], 2, "USE_NETWORK"), New System.Data.OleDb.OleDbParameter("USE_NETWORK_LF", System.Data.OleDb.OleDbType.[Boolean], 2, "USE_NETWORK_LF"), New System.Data.OleDb.OleDbParameter("USE_SQL", System.Data.OleDb.OleDbType.[Boolean], 2, "USE_SQL"), New System.Data.OleDb.OleDbParameter("Original_ROW_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ROW_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'DS_tbl_DB_PARAMETERS1
        '
        Me.DS_tbl_DB_PARAMETERS1.DataSetName = "DS_tbl_DB_PARAMETERS"
        Me.DS_tbl_DB_PARAMETERS1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_DB_PARAMETERS1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'btnUpdate
        '
        Me.btnUpdate.ForeColor = System.Drawing.Color.Navy
        Me.btnUpdate.Image = CType(resources.GetObject("btnUpdate.Image"), System.Drawing.Image)
        Me.btnUpdate.Location = New System.Drawing.Point(368, 454)
        Me.btnUpdate.Name = "btnUpdate"
        Me.btnUpdate.Size = New System.Drawing.Size(75, 26)
        Me.btnUpdate.TabIndex = 19
        Me.btnUpdate.Text = "Apply"
        Me.btnUpdate.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'btnCancelAll
        '
        Me.btnCancelAll.ForeColor = System.Drawing.Color.Navy
        Me.btnCancelAll.Image = CType(resources.GetObject("btnCancelAll.Image"), System.Drawing.Image)
        Me.btnCancelAll.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnCancelAll.Location = New System.Drawing.Point(288, 454)
        Me.btnCancelAll.Name = "btnCancelAll"
        Me.btnCancelAll.Size = New System.Drawing.Size(75, 26)
        Me.btnCancelAll.TabIndex = 20
        Me.btnCancelAll.Text = " Close"
        Me.btnCancelAll.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCancelAll.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'TCMaster
        '
        Me.TCMaster.Controls.Add(Me.TPKeyCode)
        Me.TCMaster.Controls.Add(Me.TPDefault)
        Me.TCMaster.Dock = System.Windows.Forms.DockStyle.Top
        Me.TCMaster.Location = New System.Drawing.Point(0, 0)
        Me.TCMaster.Name = "TCMaster"
        Me.TCMaster.SelectedIndex = 0
        Me.TCMaster.Size = New System.Drawing.Size(456, 448)
        Me.TCMaster.TabIndex = 21
        '
        'TPKeyCode
        '
        Me.TPKeyCode.Controls.Add(Me.GroupBox2)
        Me.TPKeyCode.Controls.Add(Me.GroupBox3)
        Me.TPKeyCode.Controls.Add(Me.GroupBox1)
        Me.TPKeyCode.Location = New System.Drawing.Point(4, 22)
        Me.TPKeyCode.Name = "TPKeyCode"
        Me.TPKeyCode.Size = New System.Drawing.Size(448, 422)
        Me.TPKeyCode.TabIndex = 0
        Me.TPKeyCode.Text = "Key Code and Network Settings"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.btnBrowse1)
        Me.GroupBox2.Controls.Add(Me.btnBrowse2)
        Me.GroupBox2.Controls.Add(Me.lblDataUseNetworkLF)
        Me.GroupBox2.Controls.Add(Me.txtLinkedFiles)
        Me.GroupBox2.Controls.Add(Me.lblLinkedFiles)
        Me.GroupBox2.Controls.Add(Me.chkLinkedFiles)
        Me.GroupBox2.Controls.Add(Me.lblDataUseSQL)
        Me.GroupBox2.Controls.Add(Me.txtSQLWorkstationName)
        Me.GroupBox2.Controls.Add(Me.lblSQLWorkstationName)
        Me.GroupBox2.Controls.Add(Me.txtSQLServerName)
        Me.GroupBox2.Controls.Add(Me.lblSQLServerName)
        Me.GroupBox2.Controls.Add(Me.chkUseSQL)
        Me.GroupBox2.Controls.Add(Me.lblUseNetworkData)
        Me.GroupBox2.Controls.Add(Me.txtNetworkLocation)
        Me.GroupBox2.Controls.Add(Me.lblNetworkLocation)
        Me.GroupBox2.Controls.Add(Me.chkUseNetwork)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.GroupBox2.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox2.Location = New System.Drawing.Point(0, 232)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(448, 190)
        Me.GroupBox2.TabIndex = 5
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Networking Information"
        '
        'btnBrowse1
        '
        Me.btnBrowse1.Enabled = False
        Me.btnBrowse1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBrowse1.ForeColor = System.Drawing.Color.Navy
        Me.btnBrowse1.Image = CType(resources.GetObject("btnBrowse1.Image"), System.Drawing.Image)
        Me.btnBrowse1.Location = New System.Drawing.Point(360, 40)
        Me.btnBrowse1.Name = "btnBrowse1"
        Me.btnBrowse1.Size = New System.Drawing.Size(75, 26)
        Me.btnBrowse1.TabIndex = 12
        Me.btnBrowse1.Text = "Browse"
        Me.btnBrowse1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'btnBrowse2
        '
        Me.btnBrowse2.Enabled = False
        Me.btnBrowse2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBrowse2.ForeColor = System.Drawing.Color.Navy
        Me.btnBrowse2.Image = CType(resources.GetObject("btnBrowse2.Image"), System.Drawing.Image)
        Me.btnBrowse2.Location = New System.Drawing.Point(360, 160)
        Me.btnBrowse2.Name = "btnBrowse2"
        Me.btnBrowse2.Size = New System.Drawing.Size(75, 26)
        Me.btnBrowse2.TabIndex = 18
        Me.btnBrowse2.Text = "Browse"
        Me.btnBrowse2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnBrowse2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'lblDataUseNetworkLF
        '
        Me.lblDataUseNetworkLF.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_DB_PARAMETERS1, "tbl_DB_PARAMETERS.USE_NETWORK_LF", True))
        Me.lblDataUseNetworkLF.Location = New System.Drawing.Point(20, 20)
        Me.lblDataUseNetworkLF.Name = "lblDataUseNetworkLF"
        Me.lblDataUseNetworkLF.Size = New System.Drawing.Size(0, 0)
        Me.lblDataUseNetworkLF.TabIndex = 13
        '
        'txtLinkedFiles
        '
        Me.txtLinkedFiles.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_DB_PARAMETERS1, "tbl_DB_PARAMETERS.LF_NETWORK_LOCATION", True))
        Me.txtLinkedFiles.Enabled = False
        Me.txtLinkedFiles.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLinkedFiles.Location = New System.Drawing.Point(136, 160)
        Me.txtLinkedFiles.Name = "txtLinkedFiles"
        Me.txtLinkedFiles.Size = New System.Drawing.Size(216, 22)
        Me.txtLinkedFiles.TabIndex = 17
        '
        'lblLinkedFiles
        '
        Me.lblLinkedFiles.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLinkedFiles.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLinkedFiles.Location = New System.Drawing.Point(16, 160)
        Me.lblLinkedFiles.Name = "lblLinkedFiles"
        Me.lblLinkedFiles.Size = New System.Drawing.Size(120, 23)
        Me.lblLinkedFiles.TabIndex = 11
        Me.lblLinkedFiles.Text = "Network Location"
        '
        'chkLinkedFiles
        '
        Me.chkLinkedFiles.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkLinkedFiles.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkLinkedFiles.Location = New System.Drawing.Point(16, 136)
        Me.chkLinkedFiles.Name = "chkLinkedFiles"
        Me.chkLinkedFiles.Size = New System.Drawing.Size(288, 24)
        Me.chkLinkedFiles.TabIndex = 16
        Me.chkLinkedFiles.Text = "Specify Network Location for Linked Files"
        '
        'lblDataUseSQL
        '
        Me.lblDataUseSQL.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_DB_PARAMETERS1, "tbl_DB_PARAMETERS.USE_SQL", True))
        Me.lblDataUseSQL.Location = New System.Drawing.Point(20, 20)
        Me.lblDataUseSQL.Name = "lblDataUseSQL"
        Me.lblDataUseSQL.Size = New System.Drawing.Size(0, 0)
        Me.lblDataUseSQL.TabIndex = 9
        '
        'txtSQLWorkstationName
        '
        Me.txtSQLWorkstationName.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_DB_PARAMETERS1, "tbl_DB_PARAMETERS.SQL_WORKSTATION_ID", True))
        Me.txtSQLWorkstationName.Enabled = False
        Me.txtSQLWorkstationName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSQLWorkstationName.Location = New System.Drawing.Point(136, 112)
        Me.txtSQLWorkstationName.Name = "txtSQLWorkstationName"
        Me.txtSQLWorkstationName.Size = New System.Drawing.Size(296, 22)
        Me.txtSQLWorkstationName.TabIndex = 15
        '
        'lblSQLWorkstationName
        '
        Me.lblSQLWorkstationName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSQLWorkstationName.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSQLWorkstationName.Location = New System.Drawing.Point(16, 112)
        Me.lblSQLWorkstationName.Name = "lblSQLWorkstationName"
        Me.lblSQLWorkstationName.Size = New System.Drawing.Size(120, 23)
        Me.lblSQLWorkstationName.TabIndex = 7
        Me.lblSQLWorkstationName.Text = "Workstation Name"
        '
        'txtSQLServerName
        '
        Me.txtSQLServerName.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_DB_PARAMETERS1, "tbl_DB_PARAMETERS.SQL_SERVER_ID", True))
        Me.txtSQLServerName.Enabled = False
        Me.txtSQLServerName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSQLServerName.Location = New System.Drawing.Point(136, 88)
        Me.txtSQLServerName.Name = "txtSQLServerName"
        Me.txtSQLServerName.Size = New System.Drawing.Size(296, 22)
        Me.txtSQLServerName.TabIndex = 14
        '
        'lblSQLServerName
        '
        Me.lblSQLServerName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSQLServerName.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSQLServerName.Location = New System.Drawing.Point(16, 88)
        Me.lblSQLServerName.Name = "lblSQLServerName"
        Me.lblSQLServerName.Size = New System.Drawing.Size(120, 23)
        Me.lblSQLServerName.TabIndex = 5
        Me.lblSQLServerName.Text = "SQL Server Name"
        '
        'chkUseSQL
        '
        Me.chkUseSQL.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkUseSQL.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkUseSQL.Location = New System.Drawing.Point(16, 64)
        Me.chkUseSQL.Name = "chkUseSQL"
        Me.chkUseSQL.Size = New System.Drawing.Size(192, 24)
        Me.chkUseSQL.TabIndex = 13
        Me.chkUseSQL.Text = "Use SQL Server"
        '
        'lblUseNetworkData
        '
        Me.lblUseNetworkData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_DB_PARAMETERS1, "tbl_DB_PARAMETERS.USE_NETWORK", True))
        Me.lblUseNetworkData.Location = New System.Drawing.Point(368, 32)
        Me.lblUseNetworkData.Name = "lblUseNetworkData"
        Me.lblUseNetworkData.Size = New System.Drawing.Size(0, 0)
        Me.lblUseNetworkData.TabIndex = 3
        Me.lblUseNetworkData.Text = "lblUseNetworkData"
        '
        'txtNetworkLocation
        '
        Me.txtNetworkLocation.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_DB_PARAMETERS1, "tbl_DB_PARAMETERS.NETWORK_LOCATION", True))
        Me.txtNetworkLocation.Enabled = False
        Me.txtNetworkLocation.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNetworkLocation.Location = New System.Drawing.Point(136, 40)
        Me.txtNetworkLocation.Name = "txtNetworkLocation"
        Me.txtNetworkLocation.Size = New System.Drawing.Size(216, 22)
        Me.txtNetworkLocation.TabIndex = 11
        '
        'lblNetworkLocation
        '
        Me.lblNetworkLocation.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNetworkLocation.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblNetworkLocation.Location = New System.Drawing.Point(16, 40)
        Me.lblNetworkLocation.Name = "lblNetworkLocation"
        Me.lblNetworkLocation.Size = New System.Drawing.Size(120, 23)
        Me.lblNetworkLocation.TabIndex = 1
        Me.lblNetworkLocation.Text = "Network Location"
        '
        'chkUseNetwork
        '
        Me.chkUseNetwork.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkUseNetwork.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkUseNetwork.Location = New System.Drawing.Point(16, 16)
        Me.chkUseNetwork.Name = "chkUseNetwork"
        Me.chkUseNetwork.Size = New System.Drawing.Size(192, 24)
        Me.chkUseNetwork.TabIndex = 10
        Me.chkUseNetwork.Text = "Use Database on Network"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.lblRegistryVerified)
        Me.GroupBox3.Controls.Add(Me.chkShowHelp)
        Me.GroupBox3.Controls.Add(Me.lblShowHelp)
        Me.GroupBox3.Controls.Add(Me.lblDBAppLocation)
        Me.GroupBox3.Controls.Add(Me.lblLocalInstallText)
        Me.GroupBox3.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.GroupBox3.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox3.Location = New System.Drawing.Point(0, 96)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(448, 136)
        Me.GroupBox3.TabIndex = 4
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Local Installation Location"
        '
        'lblRegistryVerified
        '
        Me.lblRegistryVerified.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRegistryVerified.ForeColor = System.Drawing.Color.DarkGreen
        Me.lblRegistryVerified.Location = New System.Drawing.Point(16, 104)
        Me.lblRegistryVerified.Name = "lblRegistryVerified"
        Me.lblRegistryVerified.Size = New System.Drawing.Size(272, 24)
        Me.lblRegistryVerified.TabIndex = 4
        '
        'chkShowHelp
        '
        Me.chkShowHelp.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkShowHelp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkShowHelp.Location = New System.Drawing.Point(288, 104)
        Me.chkShowHelp.Name = "chkShowHelp"
        Me.chkShowHelp.Size = New System.Drawing.Size(152, 24)
        Me.chkShowHelp.TabIndex = 9
        Me.chkShowHelp.Text = "Show EULA at Startup"
        '
        'lblShowHelp
        '
        Me.lblShowHelp.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_DB_PARAMETERS1, "tbl_DB_PARAMETERS.SHOW_HELP", True))
        Me.lblShowHelp.Location = New System.Drawing.Point(20, 20)
        Me.lblShowHelp.Name = "lblShowHelp"
        Me.lblShowHelp.Size = New System.Drawing.Size(0, 0)
        Me.lblShowHelp.TabIndex = 2
        '
        'lblDBAppLocation
        '
        Me.lblDBAppLocation.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDBAppLocation.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDBAppLocation.Location = New System.Drawing.Point(16, 48)
        Me.lblDBAppLocation.Name = "lblDBAppLocation"
        Me.lblDBAppLocation.Size = New System.Drawing.Size(416, 56)
        Me.lblDBAppLocation.TabIndex = 1
        Me.lblDBAppLocation.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblLocalInstallText
        '
        Me.lblLocalInstallText.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLocalInstallText.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLocalInstallText.Location = New System.Drawing.Point(16, 24)
        Me.lblLocalInstallText.Name = "lblLocalInstallText"
        Me.lblLocalInstallText.Size = New System.Drawing.Size(368, 24)
        Me.lblLocalInstallText.TabIndex = 0
        Me.lblLocalInstallText.Text = "The Application and Database are presently installed in:"
        Me.lblLocalInstallText.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.btnGetNewCode)
        Me.GroupBox1.Controls.Add(Me.lblExpiration)
        Me.GroupBox1.Controls.Add(Me.btnValidateCode)
        Me.GroupBox1.Controls.Add(Me.KClblDash4)
        Me.GroupBox1.Controls.Add(Me.KClblDash3)
        Me.GroupBox1.Controls.Add(Me.KClblDash2)
        Me.GroupBox1.Controls.Add(Me.KClblDash1)
        Me.GroupBox1.Controls.Add(Me.txtExpirationCode5)
        Me.GroupBox1.Controls.Add(Me.txtExpirationCode4)
        Me.GroupBox1.Controls.Add(Me.txtExpirationCode3)
        Me.GroupBox1.Controls.Add(Me.txtExpirationCode2)
        Me.GroupBox1.Controls.Add(Me.txtExpirationCode1)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.GroupBox1.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(448, 96)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Tow Administrator Database Key"
        '
        'btnGetNewCode
        '
        Me.btnGetNewCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGetNewCode.ForeColor = System.Drawing.Color.Navy
        Me.btnGetNewCode.Image = CType(resources.GetObject("btnGetNewCode.Image"), System.Drawing.Image)
        Me.btnGetNewCode.Location = New System.Drawing.Point(202, 56)
        Me.btnGetNewCode.Name = "btnGetNewCode"
        Me.btnGetNewCode.Size = New System.Drawing.Size(112, 32)
        Me.btnGetNewCode.TabIndex = 12
        Me.btnGetNewCode.Text = "Get New Code"
        Me.btnGetNewCode.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnGetNewCode.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'lblExpiration
        '
        Me.lblExpiration.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblExpiration.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblExpiration.Location = New System.Drawing.Point(16, 56)
        Me.lblExpiration.Name = "lblExpiration"
        Me.lblExpiration.Size = New System.Drawing.Size(264, 32)
        Me.lblExpiration.TabIndex = 11
        Me.lblExpiration.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnValidateCode
        '
        Me.btnValidateCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnValidateCode.ForeColor = System.Drawing.Color.Navy
        Me.btnValidateCode.Image = CType(resources.GetObject("btnValidateCode.Image"), System.Drawing.Image)
        Me.btnValidateCode.Location = New System.Drawing.Point(320, 56)
        Me.btnValidateCode.Name = "btnValidateCode"
        Me.btnValidateCode.Size = New System.Drawing.Size(112, 32)
        Me.btnValidateCode.TabIndex = 8
        Me.btnValidateCode.Text = "Validate Code"
        Me.btnValidateCode.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnValidateCode.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'KClblDash4
        '
        Me.KClblDash4.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KClblDash4.Location = New System.Drawing.Point(344, 16)
        Me.KClblDash4.Name = "KClblDash4"
        Me.KClblDash4.Size = New System.Drawing.Size(24, 23)
        Me.KClblDash4.TabIndex = 9
        Me.KClblDash4.Text = "-"
        Me.KClblDash4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'KClblDash3
        '
        Me.KClblDash3.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KClblDash3.Location = New System.Drawing.Point(256, 16)
        Me.KClblDash3.Name = "KClblDash3"
        Me.KClblDash3.Size = New System.Drawing.Size(24, 23)
        Me.KClblDash3.TabIndex = 8
        Me.KClblDash3.Text = "-"
        Me.KClblDash3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'KClblDash2
        '
        Me.KClblDash2.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KClblDash2.Location = New System.Drawing.Point(168, 16)
        Me.KClblDash2.Name = "KClblDash2"
        Me.KClblDash2.Size = New System.Drawing.Size(24, 23)
        Me.KClblDash2.TabIndex = 7
        Me.KClblDash2.Text = "-"
        Me.KClblDash2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'KClblDash1
        '
        Me.KClblDash1.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KClblDash1.Location = New System.Drawing.Point(80, 16)
        Me.KClblDash1.Name = "KClblDash1"
        Me.KClblDash1.Size = New System.Drawing.Size(24, 24)
        Me.KClblDash1.TabIndex = 6
        Me.KClblDash1.Text = "-"
        Me.KClblDash1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'txtExpirationCode5
        '
        Me.txtExpirationCode5.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_DB_PARAMETERS1, "tbl_DB_PARAMETERS.EXPIRATION_CODE5", True))
        Me.txtExpirationCode5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtExpirationCode5.Location = New System.Drawing.Point(368, 24)
        Me.txtExpirationCode5.MaxLength = 5
        Me.txtExpirationCode5.Name = "txtExpirationCode5"
        Me.txtExpirationCode5.Size = New System.Drawing.Size(64, 22)
        Me.txtExpirationCode5.TabIndex = 7
        Me.txtExpirationCode5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtExpirationCode4
        '
        Me.txtExpirationCode4.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_DB_PARAMETERS1, "tbl_DB_PARAMETERS.EXPIRATION_CODE4", True))
        Me.txtExpirationCode4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtExpirationCode4.Location = New System.Drawing.Point(280, 24)
        Me.txtExpirationCode4.MaxLength = 5
        Me.txtExpirationCode4.Name = "txtExpirationCode4"
        Me.txtExpirationCode4.Size = New System.Drawing.Size(64, 22)
        Me.txtExpirationCode4.TabIndex = 6
        Me.txtExpirationCode4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtExpirationCode3
        '
        Me.txtExpirationCode3.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_DB_PARAMETERS1, "tbl_DB_PARAMETERS.EXPIRATION_CODE3", True))
        Me.txtExpirationCode3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtExpirationCode3.Location = New System.Drawing.Point(192, 24)
        Me.txtExpirationCode3.MaxLength = 5
        Me.txtExpirationCode3.Name = "txtExpirationCode3"
        Me.txtExpirationCode3.Size = New System.Drawing.Size(64, 22)
        Me.txtExpirationCode3.TabIndex = 5
        Me.txtExpirationCode3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtExpirationCode2
        '
        Me.txtExpirationCode2.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_DB_PARAMETERS1, "tbl_DB_PARAMETERS.EXPIRATION_CODE2", True))
        Me.txtExpirationCode2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtExpirationCode2.Location = New System.Drawing.Point(104, 24)
        Me.txtExpirationCode2.MaxLength = 5
        Me.txtExpirationCode2.Name = "txtExpirationCode2"
        Me.txtExpirationCode2.Size = New System.Drawing.Size(64, 22)
        Me.txtExpirationCode2.TabIndex = 4
        Me.txtExpirationCode2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtExpirationCode1
        '
        Me.txtExpirationCode1.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_DB_PARAMETERS1, "tbl_DB_PARAMETERS.EXPIRATION_CODE1", True))
        Me.txtExpirationCode1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtExpirationCode1.Location = New System.Drawing.Point(16, 24)
        Me.txtExpirationCode1.MaxLength = 5
        Me.txtExpirationCode1.Name = "txtExpirationCode1"
        Me.txtExpirationCode1.Size = New System.Drawing.Size(64, 22)
        Me.txtExpirationCode1.TabIndex = 3
        Me.txtExpirationCode1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TPDefault
        '
        Me.TPDefault.Controls.Add(Me.GroupBox4)
        Me.TPDefault.Location = New System.Drawing.Point(4, 22)
        Me.TPDefault.Name = "TPDefault"
        Me.TPDefault.Size = New System.Drawing.Size(448, 422)
        Me.TPDefault.TabIndex = 1
        Me.TPDefault.Text = "Default Settings"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.DEFpnlCommission)
        Me.GroupBox4.Controls.Add(Me.DEFpnlMapping)
        Me.GroupBox4.Controls.Add(Me.DEFpnlDispatch)
        Me.GroupBox4.Controls.Add(Me.DEFpnlAutoNumber)
        Me.GroupBox4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.GroupBox4.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox4.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(448, 422)
        Me.GroupBox4.TabIndex = 0
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Default Tow Administrator Settings"
        '
        'DEFpnlCommission
        '
        Me.DEFpnlCommission.Controls.Add(Me.DEFtxtProxyAddress)
        Me.DEFpnlCommission.Controls.Add(Me.DEFlblProxyAddress)
        Me.DEFpnlCommission.Controls.Add(Me.DEFchkDisableAlerts)
        Me.DEFpnlCommission.Controls.Add(Me.DEFradMappingLocalMP)
        Me.DEFpnlCommission.Controls.Add(Me.DEFradMappingLocalST)
        Me.DEFpnlCommission.Controls.Add(Me.DEFchkCommissionON)
        Me.DEFpnlCommission.Dock = System.Windows.Forms.DockStyle.Top
        Me.DEFpnlCommission.Location = New System.Drawing.Point(3, 320)
        Me.DEFpnlCommission.Name = "DEFpnlCommission"
        Me.DEFpnlCommission.Size = New System.Drawing.Size(442, 100)
        Me.DEFpnlCommission.TabIndex = 3
        '
        'DEFtxtProxyAddress
        '
        Me.DEFtxtProxyAddress.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_DEFAULT_SETTINGS1, "tbl_DEFAULT_SETTINGS.DEFAULT_PROXY", True))
        Me.DEFtxtProxyAddress.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DEFtxtProxyAddress.Location = New System.Drawing.Point(179, 24)
        Me.DEFtxtProxyAddress.Name = "DEFtxtProxyAddress"
        Me.DEFtxtProxyAddress.Size = New System.Drawing.Size(253, 22)
        Me.DEFtxtProxyAddress.TabIndex = 20
        Me.DEFtxtProxyAddress.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'DS_tbl_DEFAULT_SETTINGS1
        '
        Me.DS_tbl_DEFAULT_SETTINGS1.DataSetName = "DS_tbl_DEFAULT_SETTINGS"
        Me.DS_tbl_DEFAULT_SETTINGS1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_DEFAULT_SETTINGS1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DEFlblProxyAddress
        '
        Me.DEFlblProxyAddress.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DEFlblProxyAddress.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DEFlblProxyAddress.Location = New System.Drawing.Point(13, 27)
        Me.DEFlblProxyAddress.Name = "DEFlblProxyAddress"
        Me.DEFlblProxyAddress.Size = New System.Drawing.Size(160, 18)
        Me.DEFlblProxyAddress.TabIndex = 23
        Me.DEFlblProxyAddress.Text = "Proxy Server Address"
        '
        'DEFchkDisableAlerts
        '
        Me.DEFchkDisableAlerts.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.DS_tbl_DEFAULT_SETTINGS1, "tbl_DEFAULT_SETTINGS.DEFAULT_SUPPRESS_ALERT", True))
        Me.DEFchkDisableAlerts.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DEFchkDisableAlerts.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DEFchkDisableAlerts.Location = New System.Drawing.Point(16, 48)
        Me.DEFchkDisableAlerts.Name = "DEFchkDisableAlerts"
        Me.DEFchkDisableAlerts.Size = New System.Drawing.Size(248, 24)
        Me.DEFchkDisableAlerts.TabIndex = 21
        Me.DEFchkDisableAlerts.Text = "Disable Audible Alerts"
        '
        'DEFradMappingLocalMP
        '
        Me.DEFradMappingLocalMP.Enabled = False
        Me.DEFradMappingLocalMP.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DEFradMappingLocalMP.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DEFradMappingLocalMP.Location = New System.Drawing.Point(32, 0)
        Me.DEFradMappingLocalMP.Name = "DEFradMappingLocalMP"
        Me.DEFradMappingLocalMP.Size = New System.Drawing.Size(344, 24)
        Me.DEFradMappingLocalMP.TabIndex = 20
        Me.DEFradMappingLocalMP.Text = "Local Software is Microsoft MapPoint"
        Me.DEFradMappingLocalMP.Visible = False
        '
        'DEFradMappingLocalST
        '
        Me.DEFradMappingLocalST.Enabled = False
        Me.DEFradMappingLocalST.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DEFradMappingLocalST.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DEFradMappingLocalST.Location = New System.Drawing.Point(32, 0)
        Me.DEFradMappingLocalST.Name = "DEFradMappingLocalST"
        Me.DEFradMappingLocalST.Size = New System.Drawing.Size(344, 24)
        Me.DEFradMappingLocalST.TabIndex = 19
        Me.DEFradMappingLocalST.Text = "Local Software is Microsoft Street && Trips"
        Me.DEFradMappingLocalST.Visible = False
        '
        'DEFchkCommissionON
        '
        Me.DEFchkCommissionON.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.DS_tbl_DEFAULT_SETTINGS1, "tbl_DEFAULT_SETTINGS.DEFAULT_COMMISSION", True))
        Me.DEFchkCommissionON.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DEFchkCommissionON.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DEFchkCommissionON.Location = New System.Drawing.Point(16, 72)
        Me.DEFchkCommissionON.Name = "DEFchkCommissionON"
        Me.DEFchkCommissionON.Size = New System.Drawing.Size(248, 24)
        Me.DEFchkCommissionON.TabIndex = 22
        Me.DEFchkCommissionON.Text = "Commission Invoices ON by Default"
        '
        'DEFpnlMapping
        '
        Me.DEFpnlMapping.Controls.Add(Me.DEFradMappingLocal)
        Me.DEFpnlMapping.Controls.Add(Me.DEFradMappingInternet)
        Me.DEFpnlMapping.Controls.Add(Me.DEFlblMapping)
        Me.DEFpnlMapping.Dock = System.Windows.Forms.DockStyle.Top
        Me.DEFpnlMapping.Location = New System.Drawing.Point(3, 240)
        Me.DEFpnlMapping.Name = "DEFpnlMapping"
        Me.DEFpnlMapping.Size = New System.Drawing.Size(442, 80)
        Me.DEFpnlMapping.TabIndex = 2
        '
        'DEFradMappingLocal
        '
        Me.DEFradMappingLocal.Enabled = False
        Me.DEFradMappingLocal.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DEFradMappingLocal.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DEFradMappingLocal.Location = New System.Drawing.Point(16, 56)
        Me.DEFradMappingLocal.Name = "DEFradMappingLocal"
        Me.DEFradMappingLocal.Size = New System.Drawing.Size(336, 24)
        Me.DEFradMappingLocal.TabIndex = 18
        Me.DEFradMappingLocal.Text = "Use Local Mapping Software on this Machine"
        Me.DEFradMappingLocal.Visible = False
        '
        'DEFradMappingInternet
        '
        Me.DEFradMappingInternet.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DEFradMappingInternet.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DEFradMappingInternet.Location = New System.Drawing.Point(16, 32)
        Me.DEFradMappingInternet.Name = "DEFradMappingInternet"
        Me.DEFradMappingInternet.Size = New System.Drawing.Size(267, 24)
        Me.DEFradMappingInternet.TabIndex = 17
        Me.DEFradMappingInternet.Text = "Use Internet Mapping Services (Default)"
        '
        'DEFlblMapping
        '
        Me.DEFlblMapping.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.DEFlblMapping.ForeColor = System.Drawing.Color.Navy
        Me.DEFlblMapping.Location = New System.Drawing.Point(5, 8)
        Me.DEFlblMapping.Name = "DEFlblMapping"
        Me.DEFlblMapping.Size = New System.Drawing.Size(168, 23)
        Me.DEFlblMapping.TabIndex = 8
        Me.DEFlblMapping.Text = "Dafult Mapping Settings"
        '
        'DEFpnlDispatch
        '
        Me.DEFpnlDispatch.Controls.Add(Me.CheckBox1)
        Me.DEFpnlDispatch.Controls.Add(Me.DEFradDispatchComplete)
        Me.DEFpnlDispatch.Controls.Add(Me.DEFradDispatchActive)
        Me.DEFpnlDispatch.Controls.Add(Me.DEFradDispatchAll)
        Me.DEFpnlDispatch.Controls.Add(Me.DEFlblDispatch)
        Me.DEFpnlDispatch.Dock = System.Windows.Forms.DockStyle.Top
        Me.DEFpnlDispatch.Location = New System.Drawing.Point(3, 160)
        Me.DEFpnlDispatch.Name = "DEFpnlDispatch"
        Me.DEFpnlDispatch.Size = New System.Drawing.Size(442, 80)
        Me.DEFpnlDispatch.TabIndex = 1
        '
        'CheckBox1
        '
        Me.CheckBox1.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.DS_tbl_DEFAULT_SETTINGS1, "tbl_DEFAULT_SETTINGS.DEFAULT_DSP_VIEW_BYTRUCK", True))
        Me.CheckBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckBox1.Location = New System.Drawing.Point(16, 56)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(424, 24)
        Me.CheckBox1.TabIndex = 16
        Me.CheckBox1.Text = "Show Active Calls by Truck (Default Dispatch Summary View)"
        '
        'DEFradDispatchComplete
        '
        Me.DEFradDispatchComplete.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DEFradDispatchComplete.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DEFradDispatchComplete.Location = New System.Drawing.Point(208, 32)
        Me.DEFradDispatchComplete.Name = "DEFradDispatchComplete"
        Me.DEFradDispatchComplete.Size = New System.Drawing.Size(232, 24)
        Me.DEFradDispatchComplete.TabIndex = 15
        Me.DEFradDispatchComplete.Text = "Show Completed, Pre-Posted Only"
        '
        'DEFradDispatchActive
        '
        Me.DEFradDispatchActive.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DEFradDispatchActive.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DEFradDispatchActive.Location = New System.Drawing.Point(208, 8)
        Me.DEFradDispatchActive.Name = "DEFradDispatchActive"
        Me.DEFradDispatchActive.Size = New System.Drawing.Size(136, 24)
        Me.DEFradDispatchActive.TabIndex = 14
        Me.DEFradDispatchActive.Text = "Show Active Only"
        '
        'DEFradDispatchAll
        '
        Me.DEFradDispatchAll.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DEFradDispatchAll.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DEFradDispatchAll.Location = New System.Drawing.Point(16, 32)
        Me.DEFradDispatchAll.Name = "DEFradDispatchAll"
        Me.DEFradDispatchAll.Size = New System.Drawing.Size(184, 24)
        Me.DEFradDispatchAll.TabIndex = 13
        Me.DEFradDispatchAll.Text = "Reset to Default View (All)"
        '
        'DEFlblDispatch
        '
        Me.DEFlblDispatch.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.DEFlblDispatch.ForeColor = System.Drawing.Color.Navy
        Me.DEFlblDispatch.Location = New System.Drawing.Point(8, 8)
        Me.DEFlblDispatch.Name = "DEFlblDispatch"
        Me.DEFlblDispatch.Size = New System.Drawing.Size(168, 23)
        Me.DEFlblDispatch.TabIndex = 4
        Me.DEFlblDispatch.Text = "Default Dispatch View"
        '
        'DEFpnlAutoNumber
        '
        Me.DEFpnlAutoNumber.Controls.Add(Me.DEFchkBypassTRN)
        Me.DEFpnlAutoNumber.Controls.Add(Me.DEFchkBypassIMP)
        Me.DEFpnlAutoNumber.Controls.Add(Me.DEFlblNextAutoIMP)
        Me.DEFpnlAutoNumber.Controls.Add(Me.DEFlblNextAutoTRN)
        Me.DEFpnlAutoNumber.Controls.Add(Me.DEFchkAutoTRN)
        Me.DEFpnlAutoNumber.Controls.Add(Me.DEFchkAutoIMP)
        Me.DEFpnlAutoNumber.Controls.Add(Me.DEFchkAutoDSP)
        Me.DEFpnlAutoNumber.Controls.Add(Me.DEFtxtNextAutoTRN)
        Me.DEFpnlAutoNumber.Controls.Add(Me.DEFtxtNextAutoIMP)
        Me.DEFpnlAutoNumber.Controls.Add(Me.DEFtxtNextAutoDSP)
        Me.DEFpnlAutoNumber.Controls.Add(Me.DEFlblNextAutoDSP)
        Me.DEFpnlAutoNumber.Controls.Add(Me.DEFchkBypassDSP)
        Me.DEFpnlAutoNumber.Controls.Add(Me.DEFlblBypass)
        Me.DEFpnlAutoNumber.Controls.Add(Me.DEFlblAutoNumber)
        Me.DEFpnlAutoNumber.Dock = System.Windows.Forms.DockStyle.Top
        Me.DEFpnlAutoNumber.Location = New System.Drawing.Point(3, 18)
        Me.DEFpnlAutoNumber.Name = "DEFpnlAutoNumber"
        Me.DEFpnlAutoNumber.Size = New System.Drawing.Size(442, 142)
        Me.DEFpnlAutoNumber.TabIndex = 0
        '
        'DEFchkBypassTRN
        '
        Me.DEFchkBypassTRN.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.DS_tbl_DEFAULT_SETTINGS1, "tbl_DEFAULT_SETTINGS.DEFAULT_AUTOGEN_BYPASS_TRN", True))
        Me.DEFchkBypassTRN.Enabled = False
        Me.DEFchkBypassTRN.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DEFchkBypassTRN.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DEFchkBypassTRN.Location = New System.Drawing.Point(296, 112)
        Me.DEFchkBypassTRN.Name = "DEFchkBypassTRN"
        Me.DEFchkBypassTRN.Size = New System.Drawing.Size(136, 24)
        Me.DEFchkBypassTRN.TabIndex = 12
        Me.DEFchkBypassTRN.Text = "Transport Invoices"
        '
        'DEFchkBypassIMP
        '
        Me.DEFchkBypassIMP.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.DS_tbl_DEFAULT_SETTINGS1, "tbl_DEFAULT_SETTINGS.DEFAULT_AUTOGEN_BYPASS_IMP", True))
        Me.DEFchkBypassIMP.Enabled = False
        Me.DEFchkBypassIMP.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DEFchkBypassIMP.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DEFchkBypassIMP.Location = New System.Drawing.Point(144, 112)
        Me.DEFchkBypassIMP.Name = "DEFchkBypassIMP"
        Me.DEFchkBypassIMP.Size = New System.Drawing.Size(136, 24)
        Me.DEFchkBypassIMP.TabIndex = 11
        Me.DEFchkBypassIMP.Text = "Impound Invoices"
        '
        'DEFlblNextAutoIMP
        '
        Me.DEFlblNextAutoIMP.Enabled = False
        Me.DEFlblNextAutoIMP.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DEFlblNextAutoIMP.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DEFlblNextAutoIMP.Location = New System.Drawing.Point(216, 48)
        Me.DEFlblNextAutoIMP.Name = "DEFlblNextAutoIMP"
        Me.DEFlblNextAutoIMP.Size = New System.Drawing.Size(136, 23)
        Me.DEFlblNextAutoIMP.TabIndex = 18
        Me.DEFlblNextAutoIMP.Text = "Starting Auto-Number"
        '
        'DEFlblNextAutoTRN
        '
        Me.DEFlblNextAutoTRN.Enabled = False
        Me.DEFlblNextAutoTRN.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DEFlblNextAutoTRN.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DEFlblNextAutoTRN.Location = New System.Drawing.Point(216, 72)
        Me.DEFlblNextAutoTRN.Name = "DEFlblNextAutoTRN"
        Me.DEFlblNextAutoTRN.Size = New System.Drawing.Size(136, 23)
        Me.DEFlblNextAutoTRN.TabIndex = 17
        Me.DEFlblNextAutoTRN.Text = "Starting Auto-Number"
        '
        'DEFchkAutoTRN
        '
        Me.DEFchkAutoTRN.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.DS_tbl_DEFAULT_SETTINGS1, "tbl_DEFAULT_SETTINGS.DEFAULT_AUTOGEN_SEQ_TRN", True))
        Me.DEFchkAutoTRN.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DEFchkAutoTRN.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DEFchkAutoTRN.Location = New System.Drawing.Point(16, 72)
        Me.DEFchkAutoTRN.Name = "DEFchkAutoTRN"
        Me.DEFchkAutoTRN.Size = New System.Drawing.Size(192, 24)
        Me.DEFchkAutoTRN.TabIndex = 8
        Me.DEFchkAutoTRN.Text = "Transport Invoice Numbers"
        '
        'DEFchkAutoIMP
        '
        Me.DEFchkAutoIMP.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.DS_tbl_DEFAULT_SETTINGS1, "tbl_DEFAULT_SETTINGS.DEFAULT_AUTOGEN_SEQ_IMP", True))
        Me.DEFchkAutoIMP.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DEFchkAutoIMP.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DEFchkAutoIMP.Location = New System.Drawing.Point(16, 48)
        Me.DEFchkAutoIMP.Name = "DEFchkAutoIMP"
        Me.DEFchkAutoIMP.Size = New System.Drawing.Size(192, 24)
        Me.DEFchkAutoIMP.TabIndex = 6
        Me.DEFchkAutoIMP.Text = "Impound Invoice Numbers"
        '
        'DEFchkAutoDSP
        '
        Me.DEFchkAutoDSP.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.DS_tbl_DEFAULT_SETTINGS1, "tbl_DEFAULT_SETTINGS.DEFAULT_AUTOGEN_SEQ_DSP", True))
        Me.DEFchkAutoDSP.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DEFchkAutoDSP.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DEFchkAutoDSP.Location = New System.Drawing.Point(16, 24)
        Me.DEFchkAutoDSP.Name = "DEFchkAutoDSP"
        Me.DEFchkAutoDSP.Size = New System.Drawing.Size(176, 24)
        Me.DEFchkAutoDSP.TabIndex = 4
        Me.DEFchkAutoDSP.Text = "Dispatch Call Numbers"
        '
        'DEFtxtNextAutoTRN
        '
        Me.DEFtxtNextAutoTRN.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_DEFAULT_SETTINGS1, "tbl_DEFAULT_SETTINGS.DEFAULT_AUTOGEN_SEED_TRN", True))
        Me.DEFtxtNextAutoTRN.Enabled = False
        Me.DEFtxtNextAutoTRN.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DEFtxtNextAutoTRN.Location = New System.Drawing.Point(352, 72)
        Me.DEFtxtNextAutoTRN.Name = "DEFtxtNextAutoTRN"
        Me.DEFtxtNextAutoTRN.Size = New System.Drawing.Size(80, 22)
        Me.DEFtxtNextAutoTRN.TabIndex = 9
        Me.DEFtxtNextAutoTRN.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'DEFtxtNextAutoIMP
        '
        Me.DEFtxtNextAutoIMP.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_DEFAULT_SETTINGS1, "tbl_DEFAULT_SETTINGS.DEFAULT_AUTOGEN_SEED_IMP", True))
        Me.DEFtxtNextAutoIMP.Enabled = False
        Me.DEFtxtNextAutoIMP.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DEFtxtNextAutoIMP.Location = New System.Drawing.Point(352, 48)
        Me.DEFtxtNextAutoIMP.Name = "DEFtxtNextAutoIMP"
        Me.DEFtxtNextAutoIMP.Size = New System.Drawing.Size(80, 22)
        Me.DEFtxtNextAutoIMP.TabIndex = 7
        Me.DEFtxtNextAutoIMP.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'DEFtxtNextAutoDSP
        '
        Me.DEFtxtNextAutoDSP.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_DEFAULT_SETTINGS1, "tbl_DEFAULT_SETTINGS.DEFAULT_AUTOGEN_SEED_DSP", True))
        Me.DEFtxtNextAutoDSP.Enabled = False
        Me.DEFtxtNextAutoDSP.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DEFtxtNextAutoDSP.Location = New System.Drawing.Point(352, 24)
        Me.DEFtxtNextAutoDSP.Name = "DEFtxtNextAutoDSP"
        Me.DEFtxtNextAutoDSP.Size = New System.Drawing.Size(80, 22)
        Me.DEFtxtNextAutoDSP.TabIndex = 5
        Me.DEFtxtNextAutoDSP.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'DEFlblNextAutoDSP
        '
        Me.DEFlblNextAutoDSP.Enabled = False
        Me.DEFlblNextAutoDSP.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DEFlblNextAutoDSP.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DEFlblNextAutoDSP.Location = New System.Drawing.Point(216, 24)
        Me.DEFlblNextAutoDSP.Name = "DEFlblNextAutoDSP"
        Me.DEFlblNextAutoDSP.Size = New System.Drawing.Size(136, 23)
        Me.DEFlblNextAutoDSP.TabIndex = 3
        Me.DEFlblNextAutoDSP.Text = "Starting Auto-Number"
        '
        'DEFchkBypassDSP
        '
        Me.DEFchkBypassDSP.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.DS_tbl_DEFAULT_SETTINGS1, "tbl_DEFAULT_SETTINGS.DEFAULT_AUTOGEN_BYPASS_DSP", True))
        Me.DEFchkBypassDSP.Enabled = False
        Me.DEFchkBypassDSP.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DEFchkBypassDSP.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DEFchkBypassDSP.Location = New System.Drawing.Point(16, 112)
        Me.DEFchkBypassDSP.Name = "DEFchkBypassDSP"
        Me.DEFchkBypassDSP.Size = New System.Drawing.Size(112, 24)
        Me.DEFchkBypassDSP.TabIndex = 10
        Me.DEFchkBypassDSP.Text = "Dispatch Calls"
        '
        'DEFlblBypass
        '
        Me.DEFlblBypass.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.DEFlblBypass.ForeColor = System.Drawing.Color.Navy
        Me.DEFlblBypass.Location = New System.Drawing.Point(8, 96)
        Me.DEFlblBypass.Name = "DEFlblBypass"
        Me.DEFlblBypass.Size = New System.Drawing.Size(432, 23)
        Me.DEFlblBypass.TabIndex = 19
        Me.DEFlblBypass.Text = "Automatically Assign Next Number (Bypass Enter New Number)"
        '
        'DEFlblAutoNumber
        '
        Me.DEFlblAutoNumber.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.DEFlblAutoNumber.ForeColor = System.Drawing.Color.Navy
        Me.DEFlblAutoNumber.Location = New System.Drawing.Point(8, 8)
        Me.DEFlblAutoNumber.Name = "DEFlblAutoNumber"
        Me.DEFlblAutoNumber.Size = New System.Drawing.Size(248, 24)
        Me.DEFlblAutoNumber.TabIndex = 14
        Me.DEFlblAutoNumber.Text = "Use Sequential Auto Numbering"
        '
        'DA_tbl_DEFAULT_SETTINGS
        '
        Me.DA_tbl_DEFAULT_SETTINGS.DeleteCommand = Me.OleDbDeleteCommand2
        Me.DA_tbl_DEFAULT_SETTINGS.InsertCommand = Me.OleDbInsertCommand2
        Me.DA_tbl_DEFAULT_SETTINGS.SelectCommand = Me.OleDbSelectCommand2
        Me.DA_tbl_DEFAULT_SETTINGS.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_DEFAULT_SETTINGS", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("DEFAULT_AUTOGEN_BYPASS_DSP", "DEFAULT_AUTOGEN_BYPASS_DSP"), New System.Data.Common.DataColumnMapping("DEFAULT_AUTOGEN_BYPASS_IMP", "DEFAULT_AUTOGEN_BYPASS_IMP"), New System.Data.Common.DataColumnMapping("DEFAULT_AUTOGEN_BYPASS_TRN", "DEFAULT_AUTOGEN_BYPASS_TRN"), New System.Data.Common.DataColumnMapping("DEFAULT_AUTOGEN_SEED_DSP", "DEFAULT_AUTOGEN_SEED_DSP"), New System.Data.Common.DataColumnMapping("DEFAULT_AUTOGEN_SEED_IMP", "DEFAULT_AUTOGEN_SEED_IMP"), New System.Data.Common.DataColumnMapping("DEFAULT_AUTOGEN_SEED_TRN", "DEFAULT_AUTOGEN_SEED_TRN"), New System.Data.Common.DataColumnMapping("DEFAULT_AUTOGEN_SEQ_DSP", "DEFAULT_AUTOGEN_SEQ_DSP"), New System.Data.Common.DataColumnMapping("DEFAULT_AUTOGEN_SEQ_IMP", "DEFAULT_AUTOGEN_SEQ_IMP"), New System.Data.Common.DataColumnMapping("DEFAULT_AUTOGEN_SEQ_TRN", "DEFAULT_AUTOGEN_SEQ_TRN"), New System.Data.Common.DataColumnMapping("DEFAULT_COMMISSION", "DEFAULT_COMMISSION"), New System.Data.Common.DataColumnMapping("DEFAULT_DSP_VIEW", "DEFAULT_DSP_VIEW"), New System.Data.Common.DataColumnMapping("DEFAULT_DSP_VIEW_BYTRUCK", "DEFAULT_DSP_VIEW_BYTRUCK"), New System.Data.Common.DataColumnMapping("DEFAULT_ID", "DEFAULT_ID"), New System.Data.Common.DataColumnMapping("DEFAULT_MAP_USE_LOCAL", "DEFAULT_MAP_USE_LOCAL"), New System.Data.Common.DataColumnMapping("DEFAULT_MAP_USE_MAPPOINT", "DEFAULT_MAP_USE_MAPPOINT"), New System.Data.Common.DataColumnMapping("DEFAULT_SUPPRESS_ALERT", "DEFAULT_SUPPRESS_ALERT"), New System.Data.Common.DataColumnMapping("DEFAULT_PROXY", "DEFAULT_PROXY")})})
        Me.DA_tbl_DEFAULT_SETTINGS.UpdateCommand = Me.OleDbUpdateCommand2
        '
        'OleDbDeleteCommand2
        '
        Me.OleDbDeleteCommand2.CommandText = "DELETE FROM tbl_DEFAULT_SETTINGS WHERE (DEFAULT_ID = ?)"
        Me.OleDbDeleteCommand2.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_DEFAULT_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "DEFAULT_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbInsertCommand2
        '
        Me.OleDbInsertCommand2.CommandText = resources.GetString("OleDbInsertCommand2.CommandText")
        Me.OleDbInsertCommand2.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("DEFAULT_AUTOGEN_BYPASS_DSP", System.Data.OleDb.OleDbType.[Boolean], 2, "DEFAULT_AUTOGEN_BYPASS_DSP"), New System.Data.OleDb.OleDbParameter("DEFAULT_AUTOGEN_BYPASS_IMP", System.Data.OleDb.OleDbType.[Boolean], 2, "DEFAULT_AUTOGEN_BYPASS_IMP"), New System.Data.OleDb.OleDbParameter("DEFAULT_AUTOGEN_BYPASS_TRN", System.Data.OleDb.OleDbType.[Boolean], 2, "DEFAULT_AUTOGEN_BYPASS_TRN"), New System.Data.OleDb.OleDbParameter("DEFAULT_AUTOGEN_SEED_DSP", System.Data.OleDb.OleDbType.[Integer], 0, "DEFAULT_AUTOGEN_SEED_DSP"), New System.Data.OleDb.OleDbParameter("DEFAULT_AUTOGEN_SEED_IMP", System.Data.OleDb.OleDbType.[Integer], 0, "DEFAULT_AUTOGEN_SEED_IMP"), New System.Data.OleDb.OleDbParameter("DEFAULT_AUTOGEN_SEED_TRN", System.Data.OleDb.OleDbType.[Integer], 0, "DEFAULT_AUTOGEN_SEED_TRN"), New System.Data.OleDb.OleDbParameter("DEFAULT_AUTOGEN_SEQ_DSP", System.Data.OleDb.OleDbType.[Boolean], 2, "DEFAULT_AUTOGEN_SEQ_DSP"), New System.Data.OleDb.OleDbParameter("DEFAULT_AUTOGEN_SEQ_IMP", System.Data.OleDb.OleDbType.[Boolean], 2, "DEFAULT_AUTOGEN_SEQ_IMP"), New System.Data.OleDb.OleDbParameter("DEFAULT_AUTOGEN_SEQ_TRN", System.Data.OleDb.OleDbType.[Boolean], 2, "DEFAULT_AUTOGEN_SEQ_TRN"), New System.Data.OleDb.OleDbParameter("DEFAULT_COMMISSION", System.Data.OleDb.OleDbType.[Boolean], 2, "DEFAULT_COMMISSION"), New System.Data.OleDb.OleDbParameter("DEFAULT_DSP_VIEW", System.Data.OleDb.OleDbType.[Integer], 0, "DEFAULT_DSP_VIEW"), New System.Data.OleDb.OleDbParameter("DEFAULT_DSP_VIEW_BYTRUCK", System.Data.OleDb.OleDbType.[Boolean], 2, "DEFAULT_DSP_VIEW_BYTRUCK"), New System.Data.OleDb.OleDbParameter("DEFAULT_MAP_USE_LOCAL", System.Data.OleDb.OleDbType.[Boolean], 2, "DEFAULT_MAP_USE_LOCAL"), New System.Data.OleDb.OleDbParameter("DEFAULT_MAP_USE_MAPPOINT", System.Data.OleDb.OleDbType.[Boolean], 2, "DEFAULT_MAP_USE_MAPPOINT"), New System.Data.OleDb.OleDbParameter("DEFAULT_SUPPRESS_ALERT", System.Data.OleDb.OleDbType.[Boolean], 2, "DEFAULT_SUPPRESS_ALERT"), New System.Data.OleDb.OleDbParameter("DEFAULT_PROXY", System.Data.OleDb.OleDbType.VarWChar, 50, "DEFAULT_PROXY")})
        '
        'OleDbSelectCommand2
        '
        Me.OleDbSelectCommand2.CommandText = resources.GetString("OleDbSelectCommand2.CommandText")
        Me.OleDbSelectCommand2.Connection = Me.OleDbConnection1
        '
        'OleDbUpdateCommand2
        '
        Me.OleDbUpdateCommand2.CommandText = resources.GetString("OleDbUpdateCommand2.CommandText")
        Me.OleDbUpdateCommand2.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("DEFAULT_AUTOGEN_BYPASS_DSP", System.Data.OleDb.OleDbType.[Boolean], 2, "DEFAULT_AUTOGEN_BYPASS_DSP"), New System.Data.OleDb.OleDbParameter("DEFAULT_AUTOGEN_BYPASS_IMP", System.Data.OleDb.OleDbType.[Boolean], 2, "DEFAULT_AUTOGEN_BYPASS_IMP"), New System.Data.OleDb.OleDbParameter("DEFAULT_AUTOGEN_BYPASS_TRN", System.Data.OleDb.OleDbType.[Boolean], 2, "DEFAULT_AUTOGEN_BYPASS_TRN"), New System.Data.OleDb.OleDbParameter("DEFAULT_AUTOGEN_SEED_DSP", System.Data.OleDb.OleDbType.[Integer], 0, "DEFAULT_AUTOGEN_SEED_DSP"), New System.Data.OleDb.OleDbParameter("DEFAULT_AUTOGEN_SEED_IMP", System.Data.OleDb.OleDbType.[Integer], 0, "DEFAULT_AUTOGEN_SEED_IMP"), New System.Data.OleDb.OleDbParameter("DEFAULT_AUTOGEN_SEED_TRN", System.Data.OleDb.OleDbType.[Integer], 0, "DEFAULT_AUTOGEN_SEED_TRN"), New System.Data.OleDb.OleDbParameter("DEFAULT_AUTOGEN_SEQ_DSP", System.Data.OleDb.OleDbType.[Boolean], 2, "DEFAULT_AUTOGEN_SEQ_DSP"), New System.Data.OleDb.OleDbParameter("DEFAULT_AUTOGEN_SEQ_IMP", System.Data.OleDb.OleDbType.[Boolean], 2, "DEFAULT_AUTOGEN_SEQ_IMP"), New System.Data.OleDb.OleDbParameter("DEFAULT_AUTOGEN_SEQ_TRN", System.Data.OleDb.OleDbType.[Boolean], 2, "DEFAULT_AUTOGEN_SEQ_TRN"), New System.Data.OleDb.OleDbParameter("DEFAULT_COMMISSION", System.Data.OleDb.OleDbType.[Boolean], 2, "DEFAULT_COMMISSION"), New System.Data.OleDb.OleDbParameter("DEFAULT_DSP_VIEW", System.Data.OleDb.OleDbType.[Integer], 0, "DEFAULT_DSP_VIEW"), New System.Data.OleDb.OleDbParameter("DEFAULT_DSP_VIEW_BYTRUCK", System.Data.OleDb.OleDbType.[Boolean], 2, "DEFAULT_DSP_VIEW_BYTRUCK"), New System.Data.OleDb.OleDbParameter("DEFAULT_MAP_USE_LOCAL", System.Data.OleDb.OleDbType.[Boolean], 2, "DEFAULT_MAP_USE_LOCAL"), New System.Data.OleDb.OleDbParameter("DEFAULT_MAP_USE_MAPPOINT", System.Data.OleDb.OleDbType.[Boolean], 2, "DEFAULT_MAP_USE_MAPPOINT"), New System.Data.OleDb.OleDbParameter("DEFAULT_SUPPRESS_ALERT", System.Data.OleDb.OleDbType.[Boolean], 2, "DEFAULT_SUPPRESS_ALERT"), New System.Data.OleDb.OleDbParameter("DEFAULT_PROXY", System.Data.OleDb.OleDbType.VarWChar, 50, "DEFAULT_PROXY"), New System.Data.OleDb.OleDbParameter("Original_DEFAULT_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "DEFAULT_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbCommand1
        '
        Me.OleDbCommand1.CommandText = "[aq_ADD_COMPANY]"
        Me.OleDbCommand1.CommandType = System.Data.CommandType.StoredProcedure
        Me.OleDbCommand1.Connection = Me.OleDbConnection1
        '
        'OleDbCommand2
        '
        Me.OleDbCommand2.CommandText = "[aq_DELETE_COMPANY]"
        Me.OleDbCommand2.CommandType = System.Data.CommandType.StoredProcedure
        Me.OleDbCommand2.Connection = Me.OleDbConnection1
        '
        'OleDbCommand3
        '
        Me.OleDbCommand3.CommandText = "[aq_ADD_CODE]"
        Me.OleDbCommand3.CommandType = System.Data.CommandType.StoredProcedure
        Me.OleDbCommand3.Connection = Me.OleDbConnection1
        '
        'OleDbCommand4
        '
        Me.OleDbCommand4.CommandText = "[aq_DELETE_DBPARAM]"
        Me.OleDbCommand4.CommandType = System.Data.CommandType.StoredProcedure
        Me.OleDbCommand4.Connection = Me.OleDbConnection1
        '
        'DB_Parameters
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(456, 485)
        Me.Controls.Add(Me.TCMaster)
        Me.Controls.Add(Me.btnCancelAll)
        Me.Controls.Add(Me.btnUpdate)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DB_Parameters"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Program Parameters"
        Me.ControlBox = False
        CType(Me.DS_tbl_DB_PARAMETERS1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TCMaster.ResumeLayout(False)
        Me.TPKeyCode.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TPDefault.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.DEFpnlCommission.ResumeLayout(False)
        Me.DEFpnlCommission.PerformLayout()
        CType(Me.DS_tbl_DEFAULT_SETTINGS1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DEFpnlMapping.ResumeLayout(False)
        Me.DEFpnlDispatch.ResumeLayout(False)
        Me.DEFpnlAutoNumber.ResumeLayout(False)
        Me.DEFpnlAutoNumber.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
