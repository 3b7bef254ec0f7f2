<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DLSConfig
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents OleDbConnection1 As System.Data.OleDb.OleDbConnection
    Friend WithEvents DA_DLSConfig As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents DS_DLSConfig1 As TowAdmin.DS_DLSConfig
    Friend WithEvents DLSpnlBase1 As System.Windows.Forms.Panel
    Friend WithEvents DLSpnlBase2 As System.Windows.Forms.Panel
    Friend WithEvents DLSgbxConfig As System.Windows.Forms.GroupBox
    Friend WithEvents DLSlblIPAddress As System.Windows.Forms.Label
    Friend WithEvents DLSlblHostName As System.Windows.Forms.Label
    Friend WithEvents DLSlblPortNumber As System.Windows.Forms.Label
    Friend WithEvents DLSlblTimeout As System.Windows.Forms.Label
    Friend WithEvents DLSlblDataUseSK As System.Windows.Forms.Label
    Friend WithEvents DLSlblSKLevel As System.Windows.Forms.Label
    Friend WithEvents DLSlblSKServer As System.Windows.Forms.Label
    Friend WithEvents DLSlblSKUser As System.Windows.Forms.Label
    Friend WithEvents DLSlblSKPassword As System.Windows.Forms.Label
    Friend WithEvents DLSlblUserName As System.Windows.Forms.Label
    Friend WithEvents DLSlblClientCode As System.Windows.Forms.Label
    Friend WithEvents DLSlblDataSavePassword As System.Windows.Forms.Label
    Friend WithEvents DLSlblPassword As System.Windows.Forms.Label
    Friend WithEvents DLSchkUseSocks As System.Windows.Forms.CheckBox
    Friend WithEvents DLSchkSavePassword As System.Windows.Forms.CheckBox
    Friend WithEvents DLStxtDataIPAddress As System.Windows.Forms.TextBox
    Friend WithEvents DLStxtDataHostName As System.Windows.Forms.TextBox
    Friend WithEvents DLStxtDataPort As System.Windows.Forms.TextBox
    Friend WithEvents DLStxtDataTimeout As System.Windows.Forms.TextBox
    Friend WithEvents DLStxtDataUserName As System.Windows.Forms.TextBox
    Friend WithEvents DLStxtDataClientCode As System.Windows.Forms.TextBox
    Friend WithEvents DLStxtDataPassword As System.Windows.Forms.TextBox
    Friend WithEvents DLStxtDataSKLevel As System.Windows.Forms.TextBox
    Friend WithEvents DLStxtDataSKServer As System.Windows.Forms.TextBox
    Friend WithEvents DLStxtDataSKUser As System.Windows.Forms.TextBox
    Friend WithEvents DLStxtDataSKPassword As System.Windows.Forms.TextBox
    Friend WithEvents DLSbtnApply As System.Windows.Forms.Button
    Friend WithEvents DLSbtnCancel As System.Windows.Forms.Button
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand

    'Required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DLSConfig))
        Me.OleDbConnection1 = New System.Data.OleDb.OleDbConnection
        Me.DA_DLSConfig = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand
        Me.DS_DLSConfig1 = New TowAdmin.DS_DLSConfig
        Me.DLSpnlBase1 = New System.Windows.Forms.Panel
        Me.DLSgbxConfig = New System.Windows.Forms.GroupBox
        Me.DLStxtDataSKPassword = New System.Windows.Forms.TextBox
        Me.DLStxtDataSKUser = New System.Windows.Forms.TextBox
        Me.DLStxtDataSKServer = New System.Windows.Forms.TextBox
        Me.DLStxtDataSKLevel = New System.Windows.Forms.TextBox
        Me.DLStxtDataPassword = New System.Windows.Forms.TextBox
        Me.DLStxtDataClientCode = New System.Windows.Forms.TextBox
        Me.DLStxtDataUserName = New System.Windows.Forms.TextBox
        Me.DLStxtDataTimeout = New System.Windows.Forms.TextBox
        Me.DLStxtDataPort = New System.Windows.Forms.TextBox
        Me.DLStxtDataHostName = New System.Windows.Forms.TextBox
        Me.DLStxtDataIPAddress = New System.Windows.Forms.TextBox
        Me.DLSchkSavePassword = New System.Windows.Forms.CheckBox
        Me.DLSchkUseSocks = New System.Windows.Forms.CheckBox
        Me.DLSlblPassword = New System.Windows.Forms.Label
        Me.DLSlblDataSavePassword = New System.Windows.Forms.Label
        Me.DLSlblClientCode = New System.Windows.Forms.Label
        Me.DLSlblUserName = New System.Windows.Forms.Label
        Me.DLSlblSKPassword = New System.Windows.Forms.Label
        Me.DLSlblSKUser = New System.Windows.Forms.Label
        Me.DLSlblSKServer = New System.Windows.Forms.Label
        Me.DLSlblSKLevel = New System.Windows.Forms.Label
        Me.DLSlblDataUseSK = New System.Windows.Forms.Label
        Me.DLSlblTimeout = New System.Windows.Forms.Label
        Me.DLSlblPortNumber = New System.Windows.Forms.Label
        Me.DLSlblHostName = New System.Windows.Forms.Label
        Me.DLSlblIPAddress = New System.Windows.Forms.Label
        Me.DLSpnlBase2 = New System.Windows.Forms.Panel
        Me.DLSbtnCancel = New System.Windows.Forms.Button
        Me.DLSbtnApply = New System.Windows.Forms.Button
        CType(Me.DS_DLSConfig1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DLSpnlBase1.SuspendLayout()
        Me.DLSgbxConfig.SuspendLayout()
        Me.DLSpnlBase2.SuspendLayout()
        Me.SuspendLayout()
        '
        'OleDbConnection1
        '
        Me.OleDbConnection1.ConnectionString = resources.GetString("OleDbConnection1.ConnectionString")
        '
        'DA_DLSConfig
        '
        Me.DA_DLSConfig.DeleteCommand = Me.OleDbDeleteCommand1
        Me.DA_DLSConfig.InsertCommand = Me.OleDbInsertCommand1
        Me.DA_DLSConfig.SelectCommand = Me.OleDbSelectCommand1
        Me.DA_DLSConfig.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_DLSCONFIG", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("DLSCONFIG_CLIENTCODE", "DLSCONFIG_CLIENTCODE"), New System.Data.Common.DataColumnMapping("DLSCONFIG_HOST", "DLSCONFIG_HOST"), New System.Data.Common.DataColumnMapping("DLSCONFIG_ID", "DLSCONFIG_ID"), New System.Data.Common.DataColumnMapping("DLSCONFIG_IP", "DLSCONFIG_IP"), New System.Data.Common.DataColumnMapping("DLSCONFIG_LIVEOK", "DLSCONFIG_LIVEOK"), New System.Data.Common.DataColumnMapping("DLSCONFIG_PASSWORD", "DLSCONFIG_PASSWORD"), New System.Data.Common.DataColumnMapping("DLSCONFIG_PORT", "DLSCONFIG_PORT"), New System.Data.Common.DataColumnMapping("DLSCONFIG_SAVEPASS", "DLSCONFIG_SAVEPASS"), New System.Data.Common.DataColumnMapping("DLSCONFIG_skLEVEL", "DLSCONFIG_skLEVEL"), New System.Data.Common.DataColumnMapping("DLSCONFIG_skPASSWORD", "DLSCONFIG_skPASSWORD"), New System.Data.Common.DataColumnMapping("DLSCONFIG_skPORT", "DLSCONFIG_skPORT"), New System.Data.Common.DataColumnMapping("DLSCONFIG_skSERVER", "DLSCONFIG_skSERVER"), New System.Data.Common.DataColumnMapping("DLSCONFIG_skUSER", "DLSCONFIG_skUSER"), New System.Data.Common.DataColumnMapping("DLSCONFIG_TIMEOUT", "DLSCONFIG_TIMEOUT"), New System.Data.Common.DataColumnMapping("DLSCONFIG_USERNAME", "DLSCONFIG_USERNAME"), New System.Data.Common.DataColumnMapping("DLSCONFIG_USESOCKS", "DLSCONFIG_USESOCKS")})})
        Me.DA_DLSConfig.UpdateCommand = Me.OleDbUpdateCommand1
        '
        'OleDbDeleteCommand1
        '
        Me.OleDbDeleteCommand1.CommandText = "DELETE FROM tbl_DLSCONFIG WHERE (DLSCONFIG_ID = ?)"
        Me.OleDbDeleteCommand1.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_DLSCONFIG_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "DLSCONFIG_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbInsertCommand1
        '
        Me.OleDbInsertCommand1.CommandText = resources.GetString("OleDbInsertCommand1.CommandText")
        Me.OleDbInsertCommand1.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("DLSCONFIG_CLIENTCODE", System.Data.OleDb.OleDbType.VarWChar, 255, "DLSCONFIG_CLIENTCODE"), New System.Data.OleDb.OleDbParameter("DLSCONFIG_HOST", System.Data.OleDb.OleDbType.VarWChar, 25, "DLSCONFIG_HOST"), New System.Data.OleDb.OleDbParameter("DLSCONFIG_IP", System.Data.OleDb.OleDbType.VarWChar, 39, "DLSCONFIG_IP"), New System.Data.OleDb.OleDbParameter("DLSCONFIG_LIVEOK", System.Data.OleDb.OleDbType.[Boolean], 2, "DLSCONFIG_LIVEOK"), New System.Data.OleDb.OleDbParameter("DLSCONFIG_PASSWORD", System.Data.OleDb.OleDbType.VarWChar, 255, "DLSCONFIG_PASSWORD"), New System.Data.OleDb.OleDbParameter("DLSCONFIG_PORT", System.Data.OleDb.OleDbType.[Integer], 0, "DLSCONFIG_PORT"), New System.Data.OleDb.OleDbParameter("DLSCONFIG_SAVEPASS", System.Data.OleDb.OleDbType.[Boolean], 2, "DLSCONFIG_SAVEPASS"), New System.Data.OleDb.OleDbParameter("DLSCONFIG_skLEVEL", System.Data.OleDb.OleDbType.VarWChar, 5, "DLSCONFIG_skLEVEL"), New System.Data.OleDb.OleDbParameter("DLSCONFIG_skPASSWORD", System.Data.OleDb.OleDbType.VarWChar, 255, "DLSCONFIG_skPASSWORD"), New System.Data.OleDb.OleDbParameter("DLSCONFIG_skPORT", System.Data.OleDb.OleDbType.[Integer], 0, "DLSCONFIG_skPORT"), New System.Data.OleDb.OleDbParameter("DLSCONFIG_skSERVER", System.Data.OleDb.OleDbType.VarWChar, 25, "DLSCONFIG_skSERVER"), New System.Data.OleDb.OleDbParameter("DLSCONFIG_skUSER", System.Data.OleDb.OleDbType.VarWChar, 255, "DLSCONFIG_skUSER"), New System.Data.OleDb.OleDbParameter("DLSCONFIG_TIMEOUT", System.Data.OleDb.OleDbType.[Integer], 0, "DLSCONFIG_TIMEOUT"), New System.Data.OleDb.OleDbParameter("DLSCONFIG_USERNAME", System.Data.OleDb.OleDbType.VarWChar, 255, "DLSCONFIG_USERNAME"), New System.Data.OleDb.OleDbParameter("DLSCONFIG_USESOCKS", System.Data.OleDb.OleDbType.[Boolean], 2, "DLSCONFIG_USESOCKS")})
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
        Me.OleDbUpdateCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("DLSCONFIG_CLIENTCODE", System.Data.OleDb.OleDbType.VarWChar, 255, "DLSCONFIG_CLIENTCODE"), New System.Data.OleDb.OleDbParameter("DLSCONFIG_HOST", System.Data.OleDb.OleDbType.VarWChar, 25, "DLSCONFIG_HOST"), New System.Data.OleDb.OleDbParameter("DLSCONFIG_IP", System.Data.OleDb.OleDbType.VarWChar, 39, "DLSCONFIG_IP"), New System.Data.OleDb.OleDbParameter("DLSCONFIG_LIVEOK", System.Data.OleDb.OleDbType.[Boolean], 2, "DLSCONFIG_LIVEOK"), New System.Data.OleDb.OleDbParameter("DLSCONFIG_PASSWORD", System.Data.OleDb.OleDbType.VarWChar, 255, "DLSCONFIG_PASSWORD"), New System.Data.OleDb.OleDbParameter("DLSCONFIG_PORT", System.Data.OleDb.OleDbType.[Integer], 0, "DLSCONFIG_PORT"), New System.Data.OleDb.OleDbParameter("DLSCONFIG_SAVEPASS", System.Data.OleDb.OleDbType.[Boolean], 2, "DLSCONFIG_SAVEPASS"), New System.Data.OleDb.OleDbParameter("DLSCONFIG_skLEVEL", System.Data.OleDb.OleDbType.VarWChar, 5, "DLSCONFIG_skLEVEL"), New System.Data.OleDb.OleDbParameter("DLSCONFIG_skPASSWORD", System.Data.OleDb.OleDbType.VarWChar, 255, "DLSCONFIG_skPASSWORD"), New System.Data.OleDb.OleDbParameter("DLSCONFIG_skPORT", System.Data.OleDb.OleDbType.[Integer], 0, "DLSCONFIG_skPORT"), New System.Data.OleDb.OleDbParameter("DLSCONFIG_skSERVER", System.Data.OleDb.OleDbType.VarWChar, 25, "DLSCONFIG_skSERVER"), New System.Data.OleDb.OleDbParameter("DLSCONFIG_skUSER", System.Data.OleDb.OleDbType.VarWChar, 255, "DLSCONFIG_skUSER"), New System.Data.OleDb.OleDbParameter("DLSCONFIG_TIMEOUT", System.Data.OleDb.OleDbType.[Integer], 0, "DLSCONFIG_TIMEOUT"), New System.Data.OleDb.OleDbParameter("DLSCONFIG_USERNAME", System.Data.OleDb.OleDbType.VarWChar, 255, "DLSCONFIG_USERNAME"), New System.Data.OleDb.OleDbParameter("DLSCONFIG_USESOCKS", System.Data.OleDb.OleDbType.[Boolean], 2, "DLSCONFIG_USESOCKS"), New System.Data.OleDb.OleDbParameter("Original_DLSCONFIG_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "DLSCONFIG_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'DS_DLSConfig1
        '
        Me.DS_DLSConfig1.DataSetName = "DS_DLSConfig"
        Me.DS_DLSConfig1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_DLSConfig1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DLSpnlBase1
        '
        Me.DLSpnlBase1.Controls.Add(Me.DLSgbxConfig)
        Me.DLSpnlBase1.Dock = System.Windows.Forms.DockStyle.Top
        Me.DLSpnlBase1.Location = New System.Drawing.Point(0, 0)
        Me.DLSpnlBase1.Name = "DLSpnlBase1"
        Me.DLSpnlBase1.Size = New System.Drawing.Size(352, 72)
        Me.DLSpnlBase1.TabIndex = 0
        '
        'DLSgbxConfig
        '
        Me.DLSgbxConfig.Controls.Add(Me.DLStxtDataSKPassword)
        Me.DLSgbxConfig.Controls.Add(Me.DLStxtDataSKUser)
        Me.DLSgbxConfig.Controls.Add(Me.DLStxtDataSKServer)
        Me.DLSgbxConfig.Controls.Add(Me.DLStxtDataSKLevel)
        Me.DLSgbxConfig.Controls.Add(Me.DLStxtDataPassword)
        Me.DLSgbxConfig.Controls.Add(Me.DLStxtDataClientCode)
        Me.DLSgbxConfig.Controls.Add(Me.DLStxtDataUserName)
        Me.DLSgbxConfig.Controls.Add(Me.DLStxtDataTimeout)
        Me.DLSgbxConfig.Controls.Add(Me.DLStxtDataPort)
        Me.DLSgbxConfig.Controls.Add(Me.DLStxtDataHostName)
        Me.DLSgbxConfig.Controls.Add(Me.DLStxtDataIPAddress)
        Me.DLSgbxConfig.Controls.Add(Me.DLSchkSavePassword)
        Me.DLSgbxConfig.Controls.Add(Me.DLSchkUseSocks)
        Me.DLSgbxConfig.Controls.Add(Me.DLSlblPassword)
        Me.DLSgbxConfig.Controls.Add(Me.DLSlblDataSavePassword)
        Me.DLSgbxConfig.Controls.Add(Me.DLSlblClientCode)
        Me.DLSgbxConfig.Controls.Add(Me.DLSlblUserName)
        Me.DLSgbxConfig.Controls.Add(Me.DLSlblSKPassword)
        Me.DLSgbxConfig.Controls.Add(Me.DLSlblSKUser)
        Me.DLSgbxConfig.Controls.Add(Me.DLSlblSKServer)
        Me.DLSgbxConfig.Controls.Add(Me.DLSlblSKLevel)
        Me.DLSgbxConfig.Controls.Add(Me.DLSlblDataUseSK)
        Me.DLSgbxConfig.Controls.Add(Me.DLSlblTimeout)
        Me.DLSgbxConfig.Controls.Add(Me.DLSlblPortNumber)
        Me.DLSgbxConfig.Controls.Add(Me.DLSlblHostName)
        Me.DLSgbxConfig.Controls.Add(Me.DLSlblIPAddress)
        Me.DLSgbxConfig.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DLSgbxConfig.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DLSgbxConfig.ForeColor = System.Drawing.Color.Navy
        Me.DLSgbxConfig.Location = New System.Drawing.Point(0, 0)
        Me.DLSgbxConfig.Name = "DLSgbxConfig"
        Me.DLSgbxConfig.Size = New System.Drawing.Size(352, 72)
        Me.DLSgbxConfig.TabIndex = 0
        Me.DLSgbxConfig.TabStop = False
        Me.DLSgbxConfig.Text = "Configuration Information"
        '
        'DLStxtDataSKPassword
        '
        Me.DLStxtDataSKPassword.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_DLSConfig1, "tbl_DLSCONFIG.DLSCONFIG_skPASSWORD", True))
        Me.DLStxtDataSKPassword.Enabled = False
        Me.DLStxtDataSKPassword.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DLStxtDataSKPassword.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DLStxtDataSKPassword.Location = New System.Drawing.Point(248, 176)
        Me.DLStxtDataSKPassword.Name = "DLStxtDataSKPassword"
        Me.DLStxtDataSKPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.DLStxtDataSKPassword.Size = New System.Drawing.Size(100, 20)
        Me.DLStxtDataSKPassword.TabIndex = 25
        Me.DLStxtDataSKPassword.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.DLStxtDataSKPassword.Visible = False
        '
        'DLStxtDataSKUser
        '
        Me.DLStxtDataSKUser.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_DLSConfig1, "tbl_DLSCONFIG.DLSCONFIG_skUSER", True))
        Me.DLStxtDataSKUser.Enabled = False
        Me.DLStxtDataSKUser.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DLStxtDataSKUser.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DLStxtDataSKUser.Location = New System.Drawing.Point(248, 152)
        Me.DLStxtDataSKUser.Name = "DLStxtDataSKUser"
        Me.DLStxtDataSKUser.Size = New System.Drawing.Size(100, 20)
        Me.DLStxtDataSKUser.TabIndex = 24
        Me.DLStxtDataSKUser.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.DLStxtDataSKUser.Visible = False
        '
        'DLStxtDataSKServer
        '
        Me.DLStxtDataSKServer.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_DLSConfig1, "tbl_DLSCONFIG.DLSCONFIG_skSERVER", True))
        Me.DLStxtDataSKServer.Enabled = False
        Me.DLStxtDataSKServer.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DLStxtDataSKServer.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DLStxtDataSKServer.Location = New System.Drawing.Point(72, 176)
        Me.DLStxtDataSKServer.Name = "DLStxtDataSKServer"
        Me.DLStxtDataSKServer.Size = New System.Drawing.Size(100, 20)
        Me.DLStxtDataSKServer.TabIndex = 23
        Me.DLStxtDataSKServer.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.DLStxtDataSKServer.Visible = False
        '
        'DLStxtDataSKLevel
        '
        Me.DLStxtDataSKLevel.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_DLSConfig1, "tbl_DLSCONFIG.DLSCONFIG_skLEVEL", True))
        Me.DLStxtDataSKLevel.Enabled = False
        Me.DLStxtDataSKLevel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DLStxtDataSKLevel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DLStxtDataSKLevel.Location = New System.Drawing.Point(72, 152)
        Me.DLStxtDataSKLevel.Name = "DLStxtDataSKLevel"
        Me.DLStxtDataSKLevel.Size = New System.Drawing.Size(100, 20)
        Me.DLStxtDataSKLevel.TabIndex = 22
        Me.DLStxtDataSKLevel.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.DLStxtDataSKLevel.Visible = False
        '
        'DLStxtDataPassword
        '
        Me.DLStxtDataPassword.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_DLSConfig1, "tbl_DLSCONFIG.DLSCONFIG_PASSWORD", True))
        Me.DLStxtDataPassword.Enabled = False
        Me.DLStxtDataPassword.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DLStxtDataPassword.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DLStxtDataPassword.Location = New System.Drawing.Point(248, 96)
        Me.DLStxtDataPassword.Name = "DLStxtDataPassword"
        Me.DLStxtDataPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.DLStxtDataPassword.Size = New System.Drawing.Size(100, 20)
        Me.DLStxtDataPassword.TabIndex = 21
        Me.DLStxtDataPassword.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.DLStxtDataPassword.Visible = False
        '
        'DLStxtDataClientCode
        '
        Me.DLStxtDataClientCode.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_DLSConfig1, "tbl_DLSCONFIG.DLSCONFIG_CLIENTCODE", True))
        Me.DLStxtDataClientCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DLStxtDataClientCode.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DLStxtDataClientCode.Location = New System.Drawing.Point(248, 48)
        Me.DLStxtDataClientCode.Name = "DLStxtDataClientCode"
        Me.DLStxtDataClientCode.Size = New System.Drawing.Size(100, 20)
        Me.DLStxtDataClientCode.TabIndex = 20
        Me.DLStxtDataClientCode.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'DLStxtDataUserName
        '
        Me.DLStxtDataUserName.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_DLSConfig1, "tbl_DLSCONFIG.DLSCONFIG_USERNAME", True))
        Me.DLStxtDataUserName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DLStxtDataUserName.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DLStxtDataUserName.Location = New System.Drawing.Point(248, 24)
        Me.DLStxtDataUserName.Name = "DLStxtDataUserName"
        Me.DLStxtDataUserName.Size = New System.Drawing.Size(100, 20)
        Me.DLStxtDataUserName.TabIndex = 19
        Me.DLStxtDataUserName.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'DLStxtDataTimeout
        '
        Me.DLStxtDataTimeout.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_DLSConfig1, "tbl_DLSCONFIG.DLSCONFIG_TIMEOUT", True))
        Me.DLStxtDataTimeout.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DLStxtDataTimeout.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DLStxtDataTimeout.Location = New System.Drawing.Point(72, 96)
        Me.DLStxtDataTimeout.Name = "DLStxtDataTimeout"
        Me.DLStxtDataTimeout.Size = New System.Drawing.Size(100, 20)
        Me.DLStxtDataTimeout.TabIndex = 18
        Me.DLStxtDataTimeout.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.DLStxtDataTimeout.Visible = False
        '
        'DLStxtDataPort
        '
        Me.DLStxtDataPort.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_DLSConfig1, "tbl_DLSCONFIG.DLSCONFIG_PORT", True))
        Me.DLStxtDataPort.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DLStxtDataPort.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DLStxtDataPort.Location = New System.Drawing.Point(72, 48)
        Me.DLStxtDataPort.Name = "DLStxtDataPort"
        Me.DLStxtDataPort.Size = New System.Drawing.Size(100, 20)
        Me.DLStxtDataPort.TabIndex = 17
        Me.DLStxtDataPort.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'DLStxtDataHostName
        '
        Me.DLStxtDataHostName.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_DLSConfig1, "tbl_DLSCONFIG.DLSCONFIG_HOST", True))
        Me.DLStxtDataHostName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DLStxtDataHostName.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DLStxtDataHostName.Location = New System.Drawing.Point(72, 24)
        Me.DLStxtDataHostName.Name = "DLStxtDataHostName"
        Me.DLStxtDataHostName.Size = New System.Drawing.Size(100, 20)
        Me.DLStxtDataHostName.TabIndex = 16
        Me.DLStxtDataHostName.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'DLStxtDataIPAddress
        '
        Me.DLStxtDataIPAddress.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_DLSConfig1, "tbl_DLSCONFIG.DLSCONFIG_IP", True))
        Me.DLStxtDataIPAddress.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DLStxtDataIPAddress.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DLStxtDataIPAddress.Location = New System.Drawing.Point(72, 80)
        Me.DLStxtDataIPAddress.Name = "DLStxtDataIPAddress"
        Me.DLStxtDataIPAddress.Size = New System.Drawing.Size(100, 20)
        Me.DLStxtDataIPAddress.TabIndex = 15
        Me.DLStxtDataIPAddress.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.DLStxtDataIPAddress.Visible = False
        '
        'DLSchkSavePassword
        '
        Me.DLSchkSavePassword.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DLSchkSavePassword.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DLSchkSavePassword.Location = New System.Drawing.Point(184, 80)
        Me.DLSchkSavePassword.Name = "DLSchkSavePassword"
        Me.DLSchkSavePassword.Size = New System.Drawing.Size(104, 24)
        Me.DLSchkSavePassword.TabIndex = 14
        Me.DLSchkSavePassword.Text = "Save Password"
        Me.DLSchkSavePassword.Visible = False
        '
        'DLSchkUseSocks
        '
        Me.DLSchkUseSocks.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DLSchkUseSocks.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DLSchkUseSocks.Location = New System.Drawing.Point(8, 128)
        Me.DLSchkUseSocks.Name = "DLSchkUseSocks"
        Me.DLSchkUseSocks.Size = New System.Drawing.Size(104, 24)
        Me.DLSchkUseSocks.TabIndex = 13
        Me.DLSchkUseSocks.Text = "Use SOCKS"
        Me.DLSchkUseSocks.Visible = False
        '
        'DLSlblPassword
        '
        Me.DLSlblPassword.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DLSlblPassword.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DLSlblPassword.Location = New System.Drawing.Point(184, 96)
        Me.DLSlblPassword.Name = "DLSlblPassword"
        Me.DLSlblPassword.Size = New System.Drawing.Size(64, 23)
        Me.DLSlblPassword.TabIndex = 12
        Me.DLSlblPassword.Text = "Password"
        Me.DLSlblPassword.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.DLSlblPassword.Visible = False
        '
        'DLSlblDataSavePassword
        '
        Me.DLSlblDataSavePassword.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_DLSConfig1, "tbl_DLSCONFIG.DLSCONFIG_SAVEPASS", True))
        Me.DLSlblDataSavePassword.Location = New System.Drawing.Point(20, 20)
        Me.DLSlblDataSavePassword.Name = "DLSlblDataSavePassword"
        Me.DLSlblDataSavePassword.Size = New System.Drawing.Size(0, 0)
        Me.DLSlblDataSavePassword.TabIndex = 11
        Me.DLSlblDataSavePassword.Text = "savepassword"
        '
        'DLSlblClientCode
        '
        Me.DLSlblClientCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DLSlblClientCode.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DLSlblClientCode.Location = New System.Drawing.Point(184, 48)
        Me.DLSlblClientCode.Name = "DLSlblClientCode"
        Me.DLSlblClientCode.Size = New System.Drawing.Size(64, 20)
        Me.DLSlblClientCode.TabIndex = 10
        Me.DLSlblClientCode.Text = "Client Code"
        Me.DLSlblClientCode.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DLSlblUserName
        '
        Me.DLSlblUserName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DLSlblUserName.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DLSlblUserName.Location = New System.Drawing.Point(184, 24)
        Me.DLSlblUserName.Name = "DLSlblUserName"
        Me.DLSlblUserName.Size = New System.Drawing.Size(64, 20)
        Me.DLSlblUserName.TabIndex = 9
        Me.DLSlblUserName.Text = "User Name"
        Me.DLSlblUserName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DLSlblSKPassword
        '
        Me.DLSlblSKPassword.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DLSlblSKPassword.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DLSlblSKPassword.Location = New System.Drawing.Point(184, 176)
        Me.DLSlblSKPassword.Name = "DLSlblSKPassword"
        Me.DLSlblSKPassword.Size = New System.Drawing.Size(64, 23)
        Me.DLSlblSKPassword.TabIndex = 8
        Me.DLSlblSKPassword.Text = "Password"
        Me.DLSlblSKPassword.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.DLSlblSKPassword.Visible = False
        '
        'DLSlblSKUser
        '
        Me.DLSlblSKUser.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DLSlblSKUser.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DLSlblSKUser.Location = New System.Drawing.Point(184, 152)
        Me.DLSlblSKUser.Name = "DLSlblSKUser"
        Me.DLSlblSKUser.Size = New System.Drawing.Size(64, 23)
        Me.DLSlblSKUser.TabIndex = 7
        Me.DLSlblSKUser.Text = "User Name"
        Me.DLSlblSKUser.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.DLSlblSKUser.Visible = False
        '
        'DLSlblSKServer
        '
        Me.DLSlblSKServer.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DLSlblSKServer.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DLSlblSKServer.Location = New System.Drawing.Point(16, 176)
        Me.DLSlblSKServer.Name = "DLSlblSKServer"
        Me.DLSlblSKServer.Size = New System.Drawing.Size(56, 23)
        Me.DLSlblSKServer.TabIndex = 6
        Me.DLSlblSKServer.Text = "Server"
        Me.DLSlblSKServer.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.DLSlblSKServer.Visible = False
        '
        'DLSlblSKLevel
        '
        Me.DLSlblSKLevel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DLSlblSKLevel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DLSlblSKLevel.Location = New System.Drawing.Point(16, 152)
        Me.DLSlblSKLevel.Name = "DLSlblSKLevel"
        Me.DLSlblSKLevel.Size = New System.Drawing.Size(56, 23)
        Me.DLSlblSKLevel.TabIndex = 5
        Me.DLSlblSKLevel.Text = "Level"
        Me.DLSlblSKLevel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.DLSlblSKLevel.Visible = False
        '
        'DLSlblDataUseSK
        '
        Me.DLSlblDataUseSK.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_DLSConfig1, "tbl_DLSCONFIG.DLSCONFIG_USESOCKS", True))
        Me.DLSlblDataUseSK.Location = New System.Drawing.Point(20, 20)
        Me.DLSlblDataUseSK.Name = "DLSlblDataUseSK"
        Me.DLSlblDataUseSK.Size = New System.Drawing.Size(0, 0)
        Me.DLSlblDataUseSK.TabIndex = 4
        Me.DLSlblDataUseSK.Text = "usesocks"
        '
        'DLSlblTimeout
        '
        Me.DLSlblTimeout.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DLSlblTimeout.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DLSlblTimeout.Location = New System.Drawing.Point(8, 96)
        Me.DLSlblTimeout.Name = "DLSlblTimeout"
        Me.DLSlblTimeout.Size = New System.Drawing.Size(64, 23)
        Me.DLSlblTimeout.TabIndex = 3
        Me.DLSlblTimeout.Text = "Timeout"
        Me.DLSlblTimeout.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.DLSlblTimeout.Visible = False
        '
        'DLSlblPortNumber
        '
        Me.DLSlblPortNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DLSlblPortNumber.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DLSlblPortNumber.Location = New System.Drawing.Point(8, 48)
        Me.DLSlblPortNumber.Name = "DLSlblPortNumber"
        Me.DLSlblPortNumber.Size = New System.Drawing.Size(64, 20)
        Me.DLSlblPortNumber.TabIndex = 2
        Me.DLSlblPortNumber.Text = "Port #"
        Me.DLSlblPortNumber.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DLSlblHostName
        '
        Me.DLSlblHostName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DLSlblHostName.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DLSlblHostName.Location = New System.Drawing.Point(8, 24)
        Me.DLSlblHostName.Name = "DLSlblHostName"
        Me.DLSlblHostName.Size = New System.Drawing.Size(64, 20)
        Me.DLSlblHostName.TabIndex = 1
        Me.DLSlblHostName.Text = "Host Name"
        Me.DLSlblHostName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DLSlblIPAddress
        '
        Me.DLSlblIPAddress.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DLSlblIPAddress.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DLSlblIPAddress.Location = New System.Drawing.Point(8, 80)
        Me.DLSlblIPAddress.Name = "DLSlblIPAddress"
        Me.DLSlblIPAddress.Size = New System.Drawing.Size(64, 23)
        Me.DLSlblIPAddress.TabIndex = 0
        Me.DLSlblIPAddress.Text = "IP Address"
        Me.DLSlblIPAddress.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.DLSlblIPAddress.Visible = False
        '
        'DLSpnlBase2
        '
        Me.DLSpnlBase2.Controls.Add(Me.DLSbtnCancel)
        Me.DLSpnlBase2.Controls.Add(Me.DLSbtnApply)
        Me.DLSpnlBase2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DLSpnlBase2.Location = New System.Drawing.Point(0, 72)
        Me.DLSpnlBase2.Name = "DLSpnlBase2"
        Me.DLSpnlBase2.Size = New System.Drawing.Size(352, 37)
        Me.DLSpnlBase2.TabIndex = 2
        '
        'DLSbtnCancel
        '
        Me.DLSbtnCancel.ForeColor = System.Drawing.Color.Navy
        Me.DLSbtnCancel.Image = CType(resources.GetObject("DLSbtnCancel.Image"), System.Drawing.Image)
        Me.DLSbtnCancel.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.DLSbtnCancel.Location = New System.Drawing.Point(192, 5)
        Me.DLSbtnCancel.Name = "DLSbtnCancel"
        Me.DLSbtnCancel.Size = New System.Drawing.Size(75, 26)
        Me.DLSbtnCancel.TabIndex = 1
        Me.DLSbtnCancel.Text = " Cancel"
        Me.DLSbtnCancel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.DLSbtnCancel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'DLSbtnApply
        '
        Me.DLSbtnApply.ForeColor = System.Drawing.Color.Navy
        Me.DLSbtnApply.Image = CType(resources.GetObject("DLSbtnApply.Image"), System.Drawing.Image)
        Me.DLSbtnApply.Location = New System.Drawing.Point(272, 5)
        Me.DLSbtnApply.Name = "DLSbtnApply"
        Me.DLSbtnApply.Size = New System.Drawing.Size(75, 26)
        Me.DLSbtnApply.TabIndex = 0
        Me.DLSbtnApply.Text = "Apply"
        Me.DLSbtnApply.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.DLSbtnApply.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'DLSConfig
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(352, 109)
        Me.ControlBox = False
        Me.Controls.Add(Me.DLSpnlBase2)
        Me.Controls.Add(Me.DLSpnlBase1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DLSConfig"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Alletix Services Configuration"
        CType(Me.DS_DLSConfig1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DLSpnlBase1.ResumeLayout(False)
        Me.DLSgbxConfig.ResumeLayout(False)
        Me.DLSgbxConfig.PerformLayout()
        Me.DLSpnlBase2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
