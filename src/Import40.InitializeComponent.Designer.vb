Partial Public Class Import40
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Import40))
        Me.btnClose = New System.Windows.Forms.Button
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.btnBeginImport = New System.Windows.Forms.Button
        Me.lblBackupNotice = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.OleDbConnection1 = New System.Data.OleDb.OleDbConnection
        Me.aq_40_AGENCY = New System.Data.OleDb.OleDbCommand
        Me.aq_40_TRUCK = New System.Data.OleDb.OleDbCommand
        Me.aq_40_AGENT = New System.Data.OleDb.OleDbCommand
        Me.aq_40_BILLING = New System.Data.OleDb.OleDbCommand
        Me.aq_40_CHARGES = New System.Data.OleDb.OleDbCommand
        Me.aq_40_CHARGES_IMPOUND = New System.Data.OleDb.OleDbCommand
        Me.aq_40_CHARGES_TRANSPORT = New System.Data.OleDb.OleDbCommand
        Me.aq_40_COMPANY_INFO = New System.Data.OleDb.OleDbCommand
        Me.aq_40_COURT = New System.Data.OleDb.OleDbCommand
        Me.aq_40_DB_PARAMETERS = New System.Data.OleDb.OleDbCommand
        Me.aq_40_EMPLOYEE = New System.Data.OleDb.OleDbCommand
        Me.aq_40_IMPOUNDS = New System.Data.OleDb.OleDbCommand
        Me.aq_40_PAYMENTS_IMPOUND = New System.Data.OleDb.OleDbCommand
        Me.aq_40_PAYMENTS_TRANSPORT = New System.Data.OleDb.OleDbCommand
        Me.aq_40_PRINT_AVR = New System.Data.OleDb.OleDbCommand
        Me.aq_40_PRINT_NOCAS = New System.Data.OleDb.OleDbCommand
        Me.aq_40_PRINT_NOI = New System.Data.OleDb.OleDbCommand
        Me.aq_40_TRANSPORTS = New System.Data.OleDb.OleDbCommand
        Me.txtResults = New System.Windows.Forms.TextBox
        Me.lblStatus = New System.Windows.Forms.Label
        Me.aq_40_DISPATCH = New System.Data.OleDb.OleDbCommand
        Me.aq_40_FAVORITE = New System.Data.OleDb.OleDbCommand
        Me.aq_40_ROI_TRUCK = New System.Data.OleDb.OleDbCommand
        Me.aq_40_SECURITY = New System.Data.OleDb.OleDbCommand
        Me.aq_40_TRUCK_MAINTENANCE = New System.Data.OleDb.OleDbCommand
        Me.DS_DB_Parameters1 = New TowAdmin.DS_DB_Parameters
        Me.OleDbDataAdapter1 = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand
        Me.lblPreviousVersion = New System.Windows.Forms.Label
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar
        Me.aq_40_INTERESTED_PARTIES = New System.Data.OleDb.OleDbCommand
        Me.aq_40_LINKED_FILES = New System.Data.OleDb.OleDbCommand
        Me.aq_40_PROPERTY = New System.Data.OleDb.OleDbCommand
        Me.uq_NULL_AGENCY = New System.Data.OleDb.OleDbCommand
        Me.uq_NULL_TRUCK_MAINTENANCE = New System.Data.OleDb.OleDbCommand
        Me.uq_NULL_AGENT = New System.Data.OleDb.OleDbCommand
        Me.uq_NULL_BILLING = New System.Data.OleDb.OleDbCommand
        Me.uq_NULL_CHARGES = New System.Data.OleDb.OleDbCommand
        Me.uq_NULL_CHARGES_IMP = New System.Data.OleDb.OleDbCommand
        Me.uq_NULL_CHARGES_TRN = New System.Data.OleDb.OleDbCommand
        Me.uq_NULL_COMPANY = New System.Data.OleDb.OleDbCommand
        Me.uq_NULL_COURT = New System.Data.OleDb.OleDbCommand
        Me.uq_NULL_DB_PARAM = New System.Data.OleDb.OleDbCommand
        Me.uq_NULL_DISPATCH = New System.Data.OleDb.OleDbCommand
        Me.uq_NULL_EMPLOYEE = New System.Data.OleDb.OleDbCommand
        Me.uq_NULL_FAVORITE = New System.Data.OleDb.OleDbCommand
        Me.uq_NULL_IMPOUNDS = New System.Data.OleDb.OleDbCommand
        Me.uq_NULL_IP = New System.Data.OleDb.OleDbCommand
        Me.uq_NULL_LINKED_FILE = New System.Data.OleDb.OleDbCommand
        Me.uq_NULL_PAYMENT_IMP = New System.Data.OleDb.OleDbCommand
        Me.uq_NULL_PAYMENT_TRN = New System.Data.OleDb.OleDbCommand
        Me.uq_NULL_PRINT_AVR = New System.Data.OleDb.OleDbCommand
        Me.uq_NULL_PRINT_CONFIG = New System.Data.OleDb.OleDbCommand
        Me.uq_NULL_PRINT_NOCAS = New System.Data.OleDb.OleDbCommand
        Me.uq_NULL_PRINT_NOI = New System.Data.OleDb.OleDbCommand
        Me.uq_NULL_PROPERTY = New System.Data.OleDb.OleDbCommand
        Me.uq_NULL_ROI_TRUCK = New System.Data.OleDb.OleDbCommand
        Me.uq_NULL_SECURITY = New System.Data.OleDb.OleDbCommand
        Me.uq_NULL_TRANSPORT = New System.Data.OleDb.OleDbCommand
        Me.uq_NULL_TRUCK = New System.Data.OleDb.OleDbCommand
        Me.chkDemo = New System.Windows.Forms.CheckBox
        Me.aq_40_COMPANY_INFO_DEMO = New System.Data.OleDb.OleDbCommand
        Me.aq_40_DB_PARAMETERS_DEMO = New System.Data.OleDb.OleDbCommand
        Me.aq_40_DISPATCH_DEMO = New System.Data.OleDb.OleDbCommand
        Me.aq_40_IMPOUNDS_DEMO = New System.Data.OleDb.OleDbCommand
        Me.aq_40_TRANSPORTS_DEMO = New System.Data.OleDb.OleDbCommand
        Me.chkMultiCo = New System.Windows.Forms.CheckBox
        Me.DA_tbl_SECURITY = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand2 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand2 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand2 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand2 = New System.Data.OleDb.OleDbCommand
        Me.aq_40_DLSCONFIG = New System.Data.OleDb.OleDbCommand
        Me.aq_40_DLSDATA = New System.Data.OleDb.OleDbCommand
        Me.aq_40_TASKS = New System.Data.OleDb.OleDbCommand
        Me.aq_40_TEMPLATE_CHARGES_IMPOUND = New System.Data.OleDb.OleDbCommand
        Me.aq_40_TEMPLATE_CHARGES_TRANSPORT = New System.Data.OleDb.OleDbCommand
        Me.aq_40_TEMPLATE_DISPATCH = New System.Data.OleDb.OleDbCommand
        Me.aq_40_TEMPLATE_IMPOUNDS = New System.Data.OleDb.OleDbCommand
        Me.aq_40_TEMPLATE_TRANSPORTS = New System.Data.OleDb.OleDbCommand
        Me.aq_40_TXTMSGS = New System.Data.OleDb.OleDbCommand
        Me.uq_NULL_DLSCONFIG = New System.Data.OleDb.OleDbCommand
        Me.uq_NULL_DLSDATA = New System.Data.OleDb.OleDbCommand
        Me.uq_NULL_TASKS = New System.Data.OleDb.OleDbCommand
        Me.uq_NULL_TEMPLATE_CHARGES_IMPOUND = New System.Data.OleDb.OleDbCommand
        Me.uq_NULL_TEMPLATE_CHARGES_TRANSPORT = New System.Data.OleDb.OleDbCommand
        Me.uq_NULL_TEMPLATE_DISPATCH = New System.Data.OleDb.OleDbCommand
        Me.uq_NULL_TEMPLATE_IMPOUNDS = New System.Data.OleDb.OleDbCommand
        Me.uq_NULL_TEMPLATE_TRANSPORTS = New System.Data.OleDb.OleDbCommand
        Me.uq_NULL_TXTMSGS = New System.Data.OleDb.OleDbCommand
        Me.aq_40_LIEN_CA = New System.Data.OleDb.OleDbCommand
        Me.uq_NULL_LIEN_CA = New System.Data.OleDb.OleDbCommand
        Me.aq_40_PRINT_CONFIG = New System.Data.OleDb.OleDbCommand
        Me.aq_40_PRINT_MGR = New System.Data.OleDb.OleDbCommand
        Me.uq_NULL_PRINT_MGR = New System.Data.OleDb.OleDbCommand
        Me.aq_40_QB_HISTORY = New System.Data.OleDb.OleDbCommand
        Me.aq_40_QB_PPE = New System.Data.OleDb.OleDbCommand
        Me.aq_40_QB_PARAMETERS = New System.Data.OleDb.OleDbCommand
        Me.uq_NULL_QB_HISTORY = New System.Data.OleDb.OleDbCommand
        Me.uq_NULL_QB_PPE = New System.Data.OleDb.OleDbCommand
        Me.uq_NULL_QB_PARAMETERS = New System.Data.OleDb.OleDbCommand
        Me.aq_DELETE_PRINT_CONFIG = New System.Data.OleDb.OleDbCommand
        Me.aq_DELETE_QB_PARAM = New System.Data.OleDb.OleDbCommand
        Me.aq_40_TEMPLATE_PRINT_SET = New System.Data.OleDb.OleDbCommand
        Me.aq_40_WS_AUCTION_HISTORY = New System.Data.OleDb.OleDbCommand
        Me.aq_40_WS_TOWWEB = New System.Data.OleDb.OleDbCommand
        Me.uq_NULL_TEMPLATE_PRINT_SET = New System.Data.OleDb.OleDbCommand
        Me.uq_NULL_WS_AUCTION_HISTORY = New System.Data.OleDb.OleDbCommand
        Me.uq_NULL_WS_TOWWEB = New System.Data.OleDb.OleDbCommand
        Me.aq_40_LIEN_IN = New System.Data.OleDb.OleDbCommand
        Me.uq_NULL_LIEN_IN = New System.Data.OleDb.OleDbCommand
        Me.aq_40_DEFAULT_SETTINGS = New System.Data.OleDb.OleDbCommand
        Me.uq_NULL_DEFAULT_SETTINGS = New System.Data.OleDb.OleDbCommand
        Me.aq_40_REPORT_CODES = New System.Data.OleDb.OleDbCommand
        Me.uq_NULL_REPORT_CODES = New System.Data.OleDb.OleDbCommand
        Me.DA_tbl_DEFAULT_SETTINGS = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand3 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand3 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand3 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand3 = New System.Data.OleDb.OleDbCommand
        Me.DS_tbl_DEFAULT_SETTINGS1 = New TowAdmin.DS_tbl_DEFAULT_SETTINGS
        Me.lblN1Ver = New System.Windows.Forms.Label
        Me.aq_40_COMMISSION = New System.Data.OleDb.OleDbCommand
        Me.aq_40_COMMISSION_RATE = New System.Data.OleDb.OleDbCommand
        Me.DS_tbl_SECURITY1 = New TowAdmin.DS_tbl_SECURITY
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_DB_Parameters1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_DEFAULT_SETTINGS1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_SECURITY1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnClose
        '
        Me.btnClose.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.ForeColor = System.Drawing.Color.Navy
        Me.btnClose.Location = New System.Drawing.Point(504, 304)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(80, 32)
        Me.btnClose.TabIndex = 21
        Me.btnClose.Text = "Close"
        '
        'PictureBox1
        '
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(8, 8)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(144, 152)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 20
        Me.PictureBox1.TabStop = False
        '
        'btnBeginImport
        '
        Me.btnBeginImport.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBeginImport.ForeColor = System.Drawing.Color.Navy
        Me.btnBeginImport.Location = New System.Drawing.Point(160, 128)
        Me.btnBeginImport.Name = "btnBeginImport"
        Me.btnBeginImport.Size = New System.Drawing.Size(360, 32)
        Me.btnBeginImport.TabIndex = 19
        Me.btnBeginImport.Text = "Begin Import from Previous Version"
        '
        'lblBackupNotice
        '
        Me.lblBackupNotice.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBackupNotice.Location = New System.Drawing.Point(160, 40)
        Me.lblBackupNotice.Name = "lblBackupNotice"
        Me.lblBackupNotice.Size = New System.Drawing.Size(432, 56)
        Me.lblBackupNotice.TabIndex = 18
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Navy
        Me.Label1.Location = New System.Drawing.Point(160, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(432, 24)
        Me.Label1.TabIndex = 17
        Me.Label1.Text = "Import from Tow Administrator Version 4.0"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'OleDbConnection1
        '
        Me.OleDbConnection1.ConnectionString = resources.GetString("OleDbConnection1.ConnectionString")
        '
        'aq_40_AGENCY
        '
        Me.aq_40_AGENCY.CommandText = "[aq_40_AGENCY]"
        Me.aq_40_AGENCY.CommandType = System.Data.CommandType.StoredProcedure
        Me.aq_40_AGENCY.Connection = Me.OleDbConnection1
        '
        'aq_40_TRUCK
        '
        Me.aq_40_TRUCK.CommandText = "[aq_40_TRUCK]"
        Me.aq_40_TRUCK.CommandType = System.Data.CommandType.StoredProcedure
        Me.aq_40_TRUCK.Connection = Me.OleDbConnection1
        '
        'aq_40_AGENT
        '
        Me.aq_40_AGENT.CommandText = "[aq_40_AGENT]"
        Me.aq_40_AGENT.CommandType = System.Data.CommandType.StoredProcedure
        Me.aq_40_AGENT.Connection = Me.OleDbConnection1
        '
        'aq_40_BILLING
        '
        Me.aq_40_BILLING.CommandText = "[aq_40_BILLING]"
        Me.aq_40_BILLING.CommandType = System.Data.CommandType.StoredProcedure
        Me.aq_40_BILLING.Connection = Me.OleDbConnection1
        '
        'aq_40_CHARGES
        '
        Me.aq_40_CHARGES.CommandText = "[aq_40_CHARGES]"
        Me.aq_40_CHARGES.CommandType = System.Data.CommandType.StoredProcedure
        Me.aq_40_CHARGES.Connection = Me.OleDbConnection1
        '
        'aq_40_CHARGES_IMPOUND
        '
        Me.aq_40_CHARGES_IMPOUND.CommandText = "[aq_40_CHARGES_IMPOUND]"
        Me.aq_40_CHARGES_IMPOUND.CommandType = System.Data.CommandType.StoredProcedure
        Me.aq_40_CHARGES_IMPOUND.Connection = Me.OleDbConnection1
        '
        'aq_40_CHARGES_TRANSPORT
        '
        Me.aq_40_CHARGES_TRANSPORT.CommandText = "[aq_40_CHARGES_TRANSPORT]"
        Me.aq_40_CHARGES_TRANSPORT.CommandType = System.Data.CommandType.StoredProcedure
        Me.aq_40_CHARGES_TRANSPORT.Connection = Me.OleDbConnection1
        '
        'aq_40_COMPANY_INFO
        '
        Me.aq_40_COMPANY_INFO.CommandText = "[aq_40_COMPANY_INFO]"
        Me.aq_40_COMPANY_INFO.CommandType = System.Data.CommandType.StoredProcedure
        Me.aq_40_COMPANY_INFO.Connection = Me.OleDbConnection1
        '
        'aq_40_COURT
        '
        Me.aq_40_COURT.CommandText = "[aq_40_COURT]"
        Me.aq_40_COURT.CommandType = System.Data.CommandType.StoredProcedure
        Me.aq_40_COURT.Connection = Me.OleDbConnection1
        '
        'aq_40_DB_PARAMETERS
        '
        Me.aq_40_DB_PARAMETERS.CommandText = "[aq_40_DB_PARAMETERS]"
        Me.aq_40_DB_PARAMETERS.CommandType = System.Data.CommandType.StoredProcedure
        Me.aq_40_DB_PARAMETERS.Connection = Me.OleDbConnection1
        '
        'aq_40_EMPLOYEE
        '
        Me.aq_40_EMPLOYEE.CommandText = "[aq_40_EMPLOYEE]"
        Me.aq_40_EMPLOYEE.CommandType = System.Data.CommandType.StoredProcedure
        Me.aq_40_EMPLOYEE.Connection = Me.OleDbConnection1
        '
        'aq_40_IMPOUNDS
        '
        Me.aq_40_IMPOUNDS.CommandText = "[aq_40_IMPOUNDS]"
        Me.aq_40_IMPOUNDS.CommandType = System.Data.CommandType.StoredProcedure
        Me.aq_40_IMPOUNDS.Connection = Me.OleDbConnection1
        '
        'aq_40_PAYMENTS_IMPOUND
        '
        Me.aq_40_PAYMENTS_IMPOUND.CommandText = "[aq_40_PAYMENTS_IMPOUND]"
        Me.aq_40_PAYMENTS_IMPOUND.CommandType = System.Data.CommandType.StoredProcedure
        Me.aq_40_PAYMENTS_IMPOUND.Connection = Me.OleDbConnection1
        '
        'aq_40_PAYMENTS_TRANSPORT
        '
        Me.aq_40_PAYMENTS_TRANSPORT.CommandText = "[aq_40_PAYMENTS_TRANSPORT]"
        Me.aq_40_PAYMENTS_TRANSPORT.CommandType = System.Data.CommandType.StoredProcedure
        Me.aq_40_PAYMENTS_TRANSPORT.Connection = Me.OleDbConnection1
        '
        'aq_40_PRINT_AVR
        '
        Me.aq_40_PRINT_AVR.CommandText = "[aq_40_PRINT_AVR]"
        Me.aq_40_PRINT_AVR.CommandType = System.Data.CommandType.StoredProcedure
        Me.aq_40_PRINT_AVR.Connection = Me.OleDbConnection1
        '
        'aq_40_PRINT_NOCAS
        '
        Me.aq_40_PRINT_NOCAS.CommandText = "[aq_40_PRINT_NOCAS]"
        Me.aq_40_PRINT_NOCAS.CommandType = System.Data.CommandType.StoredProcedure
        Me.aq_40_PRINT_NOCAS.Connection = Me.OleDbConnection1
        '
        'aq_40_PRINT_NOI
        '
        Me.aq_40_PRINT_NOI.CommandText = "[aq_40_PRINT_NOI]"
        Me.aq_40_PRINT_NOI.CommandType = System.Data.CommandType.StoredProcedure
        Me.aq_40_PRINT_NOI.Connection = Me.OleDbConnection1
        '
        'aq_40_TRANSPORTS
        '
        Me.aq_40_TRANSPORTS.CommandText = "[aq_40_TRANSPORTS]"
        Me.aq_40_TRANSPORTS.CommandType = System.Data.CommandType.StoredProcedure
        Me.aq_40_TRANSPORTS.Connection = Me.OleDbConnection1
        '
        'txtResults
        '
        Me.txtResults.BackColor = System.Drawing.SystemColors.Window
        Me.txtResults.Location = New System.Drawing.Point(8, 168)
        Me.txtResults.Multiline = True
        Me.txtResults.Name = "txtResults"
        Me.txtResults.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtResults.Size = New System.Drawing.Size(584, 104)
        Me.txtResults.TabIndex = 23
        '
        'lblStatus
        '
        Me.lblStatus.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblStatus.ForeColor = System.Drawing.Color.DarkGreen
        Me.lblStatus.Location = New System.Drawing.Point(8, 304)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(488, 32)
        Me.lblStatus.TabIndex = 24
        Me.lblStatus.Text = "Import Not Started"
        Me.lblStatus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'aq_40_DISPATCH
        '
        Me.aq_40_DISPATCH.CommandText = "[aq_40_DISPATCH]"
        Me.aq_40_DISPATCH.CommandType = System.Data.CommandType.StoredProcedure
        Me.aq_40_DISPATCH.Connection = Me.OleDbConnection1
        '
        'aq_40_FAVORITE
        '
        Me.aq_40_FAVORITE.CommandText = "[aq_40_FAVORITE]"
        Me.aq_40_FAVORITE.CommandType = System.Data.CommandType.StoredProcedure
        Me.aq_40_FAVORITE.Connection = Me.OleDbConnection1
        '
        'aq_40_ROI_TRUCK
        '
        Me.aq_40_ROI_TRUCK.CommandText = "[aq_40_ROI_TRUCK]"
        Me.aq_40_ROI_TRUCK.CommandType = System.Data.CommandType.StoredProcedure
        Me.aq_40_ROI_TRUCK.Connection = Me.OleDbConnection1
        '
        'aq_40_SECURITY
        '
        Me.aq_40_SECURITY.CommandText = "[aq_40_SECURITY]"
        Me.aq_40_SECURITY.CommandType = System.Data.CommandType.StoredProcedure
        Me.aq_40_SECURITY.Connection = Me.OleDbConnection1
        '
        'aq_40_TRUCK_MAINTENANCE
        '
        Me.aq_40_TRUCK_MAINTENANCE.CommandText = "[aq_40_TRUCK_MAINTENANCE]"
        Me.aq_40_TRUCK_MAINTENANCE.CommandType = System.Data.CommandType.StoredProcedure
        Me.aq_40_TRUCK_MAINTENANCE.Connection = Me.OleDbConnection1
        '
        'DS_DB_Parameters1
        '
        Me.DS_DB_Parameters1.DataSetName = "DS_DB_Parameters"
        Me.DS_DB_Parameters1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_DB_Parameters1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'OleDbDataAdapter1
        '
        Me.OleDbDataAdapter1.DeleteCommand = Me.OleDbDeleteCommand1
        Me.OleDbDataAdapter1.InsertCommand = Me.OleDbInsertCommand1
        Me.OleDbDataAdapter1.SelectCommand = Me.OleDbSelectCommand1
        Me.OleDbDataAdapter1.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_DB_PARAMETERS", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("ROW_ID", "ROW_ID"), New System.Data.Common.DataColumnMapping("EXPIRATION_CODE5", "EXPIRATION_CODE5"), New System.Data.Common.DataColumnMapping("EXPIRATION_CODE1", "EXPIRATION_CODE1"), New System.Data.Common.DataColumnMapping("EXPIRATION_CODE2", "EXPIRATION_CODE2"), New System.Data.Common.DataColumnMapping("EXPIRATION_CODE3", "EXPIRATION_CODE3"), New System.Data.Common.DataColumnMapping("EXPIRATION_CODE4", "EXPIRATION_CODE4"), New System.Data.Common.DataColumnMapping("SHOW_CONFIG_WIZ", "SHOW_CONFIG_WIZ"), New System.Data.Common.DataColumnMapping("SHOW_HELP", "SHOW_HELP"), New System.Data.Common.DataColumnMapping("USE_NETWORK", "USE_NETWORK"), New System.Data.Common.DataColumnMapping("NETWORK_LOCATION", "NETWORK_LOCATION")})})
        Me.OleDbDataAdapter1.UpdateCommand = Me.OleDbUpdateCommand1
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
        Me.OleDbInsertCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("EXPIRATION_CODE5", System.Data.OleDb.OleDbType.VarWChar, 50, "EXPIRATION_CODE5"), New System.Data.OleDb.OleDbParameter("EXPIRATION_CODE1", System.Data.OleDb.OleDbType.VarWChar, 50, "EXPIRATION_CODE1"), New System.Data.OleDb.OleDbParameter("EXPIRATION_CODE2", System.Data.OleDb.OleDbType.VarWChar, 50, "EXPIRATION_CODE2"), New System.Data.OleDb.OleDbParameter("EXPIRATION_CODE3", System.Data.OleDb.OleDbType.VarWChar, 50, "EXPIRATION_CODE3"), New System.Data.OleDb.OleDbParameter("EXPIRATION_CODE4", System.Data.OleDb.OleDbType.VarWChar, 50, "EXPIRATION_CODE4"), New System.Data.OleDb.OleDbParameter("SHOW_CONFIG_WIZ", System.Data.OleDb.OleDbType.[Boolean], 2, "SHOW_CONFIG_WIZ"), New System.Data.OleDb.OleDbParameter("SHOW_HELP", System.Data.OleDb.OleDbType.[Boolean], 2, "SHOW_HELP"), New System.Data.OleDb.OleDbParameter("USE_NETWORK", System.Data.OleDb.OleDbType.[Boolean], 2, "USE_NETWORK"), New System.Data.OleDb.OleDbParameter("NETWORK_LOCATION", System.Data.OleDb.OleDbType.VarWChar, 250, "NETWORK_LOCATION")})
        '
        'OleDbSelectCommand1
        '
        Me.OleDbSelectCommand1.CommandText = "SELECT ROW_ID, EXPIRATION_CODE5, EXPIRATION_CODE1, EXPIRATION_CODE2, EXPIRATION_" & _
            "CODE3, EXPIRATION_CODE4, SHOW_CONFIG_WIZ, SHOW_HELP, USE_NETWORK, NETWORK_LOCATI" & _
            "ON FROM tbl_DB_PARAMETERS"
        Me.OleDbSelectCommand1.Connection = Me.OleDbConnection1
        '
        'OleDbUpdateCommand1
        '
        Me.OleDbUpdateCommand1.CommandText = resources.GetString("OleDbUpdateCommand1.CommandText")
        Me.OleDbUpdateCommand1.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("EXPIRATION_CODE5", System.Data.OleDb.OleDbType.VarWChar, 50, "EXPIRATION_CODE5"), New System.Data.OleDb.OleDbParameter("EXPIRATION_CODE1", System.Data.OleDb.OleDbType.VarWChar, 50, "EXPIRATION_CODE1"), New System.Data.OleDb.OleDbParameter("EXPIRATION_CODE2", System.Data.OleDb.OleDbType.VarWChar, 50, "EXPIRATION_CODE2"), New System.Data.OleDb.OleDbParameter("EXPIRATION_CODE3", System.Data.OleDb.OleDbType.VarWChar, 50, "EXPIRATION_CODE3"), New System.Data.OleDb.OleDbParameter("EXPIRATION_CODE4", System.Data.OleDb.OleDbType.VarWChar, 50, "EXPIRATION_CODE4"), New System.Data.OleDb.OleDbParameter("SHOW_CONFIG_WIZ", System.Data.OleDb.OleDbType.[Boolean], 2, "SHOW_CONFIG_WIZ"), New System.Data.OleDb.OleDbParameter("SHOW_HELP", System.Data.OleDb.OleDbType.[Boolean], 2, "SHOW_HELP"), New System.Data.OleDb.OleDbParameter("USE_NETWORK", System.Data.OleDb.OleDbType.[Boolean], 2, "USE_NETWORK"), New System.Data.OleDb.OleDbParameter("NETWORK_LOCATION", System.Data.OleDb.OleDbType.VarWChar, 250, "NETWORK_LOCATION"), New System.Data.OleDb.OleDbParameter("Original_ROW_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ROW_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'lblPreviousVersion
        '
        Me.lblPreviousVersion.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPreviousVersion.Location = New System.Drawing.Point(160, 96)
        Me.lblPreviousVersion.Name = "lblPreviousVersion"
        Me.lblPreviousVersion.Size = New System.Drawing.Size(432, 28)
        Me.lblPreviousVersion.TabIndex = 25
        Me.lblPreviousVersion.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(8, 272)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(584, 23)
        Me.ProgressBar1.Step = 2
        Me.ProgressBar1.TabIndex = 26
        '
        'aq_40_INTERESTED_PARTIES
        '
        Me.aq_40_INTERESTED_PARTIES.CommandText = "[aq_40_INTERESTED_PARTIES]"
        Me.aq_40_INTERESTED_PARTIES.CommandType = System.Data.CommandType.StoredProcedure
        Me.aq_40_INTERESTED_PARTIES.Connection = Me.OleDbConnection1
        '
        'aq_40_LINKED_FILES
        '
        Me.aq_40_LINKED_FILES.CommandText = "[aq_40_LINKED_FILES]"
        Me.aq_40_LINKED_FILES.CommandType = System.Data.CommandType.StoredProcedure
        Me.aq_40_LINKED_FILES.Connection = Me.OleDbConnection1
        '
        'aq_40_PROPERTY
        '
        Me.aq_40_PROPERTY.CommandText = "[aq_40_PROPERTY]"
        Me.aq_40_PROPERTY.CommandType = System.Data.CommandType.StoredProcedure
        Me.aq_40_PROPERTY.Connection = Me.OleDbConnection1
        '
        'uq_NULL_AGENCY
        '
        Me.uq_NULL_AGENCY.CommandText = "[uq_NULL_AGENCY]"
        Me.uq_NULL_AGENCY.CommandType = System.Data.CommandType.StoredProcedure
        Me.uq_NULL_AGENCY.Connection = Me.OleDbConnection1
        '
        'uq_NULL_TRUCK_MAINTENANCE
        '
        Me.uq_NULL_TRUCK_MAINTENANCE.CommandText = "[uq_NULL_TRUCK_MAINTENANCE]"
        Me.uq_NULL_TRUCK_MAINTENANCE.CommandType = System.Data.CommandType.StoredProcedure
        Me.uq_NULL_TRUCK_MAINTENANCE.Connection = Me.OleDbConnection1
        '
        'uq_NULL_AGENT
        '
        Me.uq_NULL_AGENT.CommandText = "[uq_NULL_AGENT]"
        Me.uq_NULL_AGENT.CommandType = System.Data.CommandType.StoredProcedure
        Me.uq_NULL_AGENT.Connection = Me.OleDbConnection1
        '
        'uq_NULL_BILLING
        '
        Me.uq_NULL_BILLING.CommandText = "[uq_NULL_BILLING]"
        Me.uq_NULL_BILLING.CommandType = System.Data.CommandType.StoredProcedure
        Me.uq_NULL_BILLING.Connection = Me.OleDbConnection1
        '
        'uq_NULL_CHARGES
        '
        Me.uq_NULL_CHARGES.CommandText = "[uq_NULL_CHARGES]"
        Me.uq_NULL_CHARGES.CommandType = System.Data.CommandType.StoredProcedure
        Me.uq_NULL_CHARGES.Connection = Me.OleDbConnection1
        '
        'uq_NULL_CHARGES_IMP
        '
        Me.uq_NULL_CHARGES_IMP.CommandText = "[uq_NULL_CHARGES_IMP]"
        Me.uq_NULL_CHARGES_IMP.CommandType = System.Data.CommandType.StoredProcedure
        Me.uq_NULL_CHARGES_IMP.Connection = Me.OleDbConnection1
        '
        'uq_NULL_CHARGES_TRN
        '
        Me.uq_NULL_CHARGES_TRN.CommandText = "[uq_NULL_CHARGES_TRN]"
        Me.uq_NULL_CHARGES_TRN.CommandType = System.Data.CommandType.StoredProcedure
        Me.uq_NULL_CHARGES_TRN.Connection = Me.OleDbConnection1
        '
        'uq_NULL_COMPANY
        '
        Me.uq_NULL_COMPANY.CommandText = "[uq_NULL_COMPANY]"
        Me.uq_NULL_COMPANY.CommandType = System.Data.CommandType.StoredProcedure
        Me.uq_NULL_COMPANY.Connection = Me.OleDbConnection1
        '
        'uq_NULL_COURT
        '
        Me.uq_NULL_COURT.CommandText = "[uq_NULL_COURT]"
        Me.uq_NULL_COURT.CommandType = System.Data.CommandType.StoredProcedure
        Me.uq_NULL_COURT.Connection = Me.OleDbConnection1
        '
        'uq_NULL_DB_PARAM
        '
        Me.uq_NULL_DB_PARAM.CommandText = "[uq_NULL_DB_PARAM]"
        Me.uq_NULL_DB_PARAM.CommandType = System.Data.CommandType.StoredProcedure
        Me.uq_NULL_DB_PARAM.Connection = Me.OleDbConnection1
        '
        'uq_NULL_DISPATCH
        '
        Me.uq_NULL_DISPATCH.CommandText = "[uq_NULL_DISPATCH]"
        Me.uq_NULL_DISPATCH.CommandType = System.Data.CommandType.StoredProcedure
        Me.uq_NULL_DISPATCH.Connection = Me.OleDbConnection1
        '
        'uq_NULL_EMPLOYEE
        '
        Me.uq_NULL_EMPLOYEE.CommandText = "[uq_NULL_EMPLOYEE]"
        Me.uq_NULL_EMPLOYEE.CommandType = System.Data.CommandType.StoredProcedure
        Me.uq_NULL_EMPLOYEE.Connection = Me.OleDbConnection1
        '
        'uq_NULL_FAVORITE
        '
        Me.uq_NULL_FAVORITE.CommandText = "[uq_NULL_FAVORITE]"
        Me.uq_NULL_FAVORITE.CommandType = System.Data.CommandType.StoredProcedure
        Me.uq_NULL_FAVORITE.Connection = Me.OleDbConnection1
        '
        'uq_NULL_IMPOUNDS
        '
        Me.uq_NULL_IMPOUNDS.CommandText = "[uq_NULL_IMPOUNDS]"
        Me.uq_NULL_IMPOUNDS.CommandType = System.Data.CommandType.StoredProcedure
        Me.uq_NULL_IMPOUNDS.Connection = Me.OleDbConnection1
        '
        'uq_NULL_IP
        '
        Me.uq_NULL_IP.CommandText = "[uq_NULL_IP]"
        Me.uq_NULL_IP.CommandType = System.Data.CommandType.StoredProcedure
        Me.uq_NULL_IP.Connection = Me.OleDbConnection1
        '
        'uq_NULL_LINKED_FILE
        '
        Me.uq_NULL_LINKED_FILE.CommandText = "[uq_NULL_LINKED_FILE]"
        Me.uq_NULL_LINKED_FILE.CommandType = System.Data.CommandType.StoredProcedure
        Me.uq_NULL_LINKED_FILE.Connection = Me.OleDbConnection1
        '
        'uq_NULL_PAYMENT_IMP
        '
        Me.uq_NULL_PAYMENT_IMP.CommandText = "[uq_NULL_PAYMENT_IMP]"
        Me.uq_NULL_PAYMENT_IMP.CommandType = System.Data.CommandType.StoredProcedure
        Me.uq_NULL_PAYMENT_IMP.Connection = Me.OleDbConnection1
        '
        'uq_NULL_PAYMENT_TRN
        '
        Me.uq_NULL_PAYMENT_TRN.CommandText = "[uq_NULL_PAYMENT_TRN]"
        Me.uq_NULL_PAYMENT_TRN.CommandType = System.Data.CommandType.StoredProcedure
        Me.uq_NULL_PAYMENT_TRN.Connection = Me.OleDbConnection1
        '
        'uq_NULL_PRINT_AVR
        '
        Me.uq_NULL_PRINT_AVR.CommandText = "[uq_NULL_PRINT_AVR]"
        Me.uq_NULL_PRINT_AVR.CommandType = System.Data.CommandType.StoredProcedure
        Me.uq_NULL_PRINT_AVR.Connection = Me.OleDbConnection1
        '
        'uq_NULL_PRINT_CONFIG
        '
        Me.uq_NULL_PRINT_CONFIG.CommandText = "[uq_NULL_PRINT_CONFIG]"
        Me.uq_NULL_PRINT_CONFIG.CommandType = System.Data.CommandType.StoredProcedure
        Me.uq_NULL_PRINT_CONFIG.Connection = Me.OleDbConnection1
        '
        'uq_NULL_PRINT_NOCAS
        '
        Me.uq_NULL_PRINT_NOCAS.CommandText = "[uq_NULL_PRINT_NOCAS]"
        Me.uq_NULL_PRINT_NOCAS.CommandType = System.Data.CommandType.StoredProcedure
        Me.uq_NULL_PRINT_NOCAS.Connection = Me.OleDbConnection1
        '
        'uq_NULL_PRINT_NOI
        '
        Me.uq_NULL_PRINT_NOI.CommandText = "[uq_NULL_PRINT_NOI]"
        Me.uq_NULL_PRINT_NOI.CommandType = System.Data.CommandType.StoredProcedure
        Me.uq_NULL_PRINT_NOI.Connection = Me.OleDbConnection1
        '
        'uq_NULL_PROPERTY
        '
        Me.uq_NULL_PROPERTY.CommandText = "[uq_NULL_PROPERTY]"
        Me.uq_NULL_PROPERTY.CommandType = System.Data.CommandType.StoredProcedure
        Me.uq_NULL_PROPERTY.Connection = Me.OleDbConnection1
        '
        'uq_NULL_ROI_TRUCK
        '
        Me.uq_NULL_ROI_TRUCK.CommandText = "[uq_NULL_ROI_TRUCK]"
        Me.uq_NULL_ROI_TRUCK.CommandType = System.Data.CommandType.StoredProcedure
        Me.uq_NULL_ROI_TRUCK.Connection = Me.OleDbConnection1
        '
        'uq_NULL_SECURITY
        '
        Me.uq_NULL_SECURITY.CommandText = "[uq_NULL_SECURITY]"
        Me.uq_NULL_SECURITY.CommandType = System.Data.CommandType.StoredProcedure
        Me.uq_NULL_SECURITY.Connection = Me.OleDbConnection1
        '
        'uq_NULL_TRANSPORT
        '
        Me.uq_NULL_TRANSPORT.CommandText = "[uq_NULL_TRANSPORT]"
        Me.uq_NULL_TRANSPORT.CommandType = System.Data.CommandType.StoredProcedure
        Me.uq_NULL_TRANSPORT.Connection = Me.OleDbConnection1
        '
        'uq_NULL_TRUCK
        '
        Me.uq_NULL_TRUCK.CommandText = "[uq_NULL_TRUCK]"
        Me.uq_NULL_TRUCK.CommandType = System.Data.CommandType.StoredProcedure
        Me.uq_NULL_TRUCK.Connection = Me.OleDbConnection1
        '
        'chkDemo
        '
        Me.chkDemo.Location = New System.Drawing.Point(528, 128)
        Me.chkDemo.Name = "chkDemo"
        Me.chkDemo.Size = New System.Drawing.Size(56, 16)
        Me.chkDemo.TabIndex = 27
        Me.chkDemo.Text = "Demo"
        '
        'aq_40_COMPANY_INFO_DEMO
        '
        Me.aq_40_COMPANY_INFO_DEMO.CommandText = "[aq_40_COMPANY_INFO_DEMO]"
        Me.aq_40_COMPANY_INFO_DEMO.CommandType = System.Data.CommandType.StoredProcedure
        Me.aq_40_COMPANY_INFO_DEMO.Connection = Me.OleDbConnection1
        '
        'aq_40_DB_PARAMETERS_DEMO
        '
        Me.aq_40_DB_PARAMETERS_DEMO.CommandText = "[aq_40_DB_PARAMETERS_DEMO]"
        Me.aq_40_DB_PARAMETERS_DEMO.CommandType = System.Data.CommandType.StoredProcedure
        Me.aq_40_DB_PARAMETERS_DEMO.Connection = Me.OleDbConnection1
        '
        'aq_40_DISPATCH_DEMO
        '
        Me.aq_40_DISPATCH_DEMO.CommandText = "[aq_40_DISPATCH_DEMO]"
        Me.aq_40_DISPATCH_DEMO.CommandType = System.Data.CommandType.StoredProcedure
        Me.aq_40_DISPATCH_DEMO.Connection = Me.OleDbConnection1
        '
        'aq_40_IMPOUNDS_DEMO
        '
        Me.aq_40_IMPOUNDS_DEMO.CommandText = "[aq_40_IMPOUNDS_DEMO]"
        Me.aq_40_IMPOUNDS_DEMO.CommandType = System.Data.CommandType.StoredProcedure
        Me.aq_40_IMPOUNDS_DEMO.Connection = Me.OleDbConnection1
        '
        'aq_40_TRANSPORTS_DEMO
        '
        Me.aq_40_TRANSPORTS_DEMO.CommandText = "[aq_40_TRANSPORTS_DEMO]"
        Me.aq_40_TRANSPORTS_DEMO.CommandType = System.Data.CommandType.StoredProcedure
        Me.aq_40_TRANSPORTS_DEMO.Connection = Me.OleDbConnection1
        '
        'chkMultiCo
        '
        Me.chkMultiCo.Location = New System.Drawing.Point(528, 144)
        Me.chkMultiCo.Name = "chkMultiCo"
        Me.chkMultiCo.Size = New System.Drawing.Size(72, 16)
        Me.chkMultiCo.TabIndex = 28
        Me.chkMultiCo.Text = "Multi Co"
        '
        'DA_tbl_SECURITY
        '
        Me.DA_tbl_SECURITY.DeleteCommand = Me.OleDbDeleteCommand2
        Me.DA_tbl_SECURITY.InsertCommand = Me.OleDbInsertCommand2
        Me.DA_tbl_SECURITY.SelectCommand = Me.OleDbSelectCommand2
        Me.DA_tbl_SECURITY.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_SECURITY", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("SECURITY_ACTIVATE", "SECURITY_ACTIVATE"), New System.Data.Common.DataColumnMapping("SECURITY_ALIAS", "SECURITY_ALIAS"), New System.Data.Common.DataColumnMapping("SECURITY_CONFIGURATION_ADD", "SECURITY_CONFIGURATION_ADD"), New System.Data.Common.DataColumnMapping("SECURITY_CONFIGURATION_DELETE", "SECURITY_CONFIGURATION_DELETE"), New System.Data.Common.DataColumnMapping("SECURITY_CONFIGURATION_EDIT", "SECURITY_CONFIGURATION_EDIT"), New System.Data.Common.DataColumnMapping("SECURITY_DISPATCH_ADD", "SECURITY_DISPATCH_ADD"), New System.Data.Common.DataColumnMapping("SECURITY_DISPATCH_DELETE", "SECURITY_DISPATCH_DELETE"), New System.Data.Common.DataColumnMapping("SECURITY_DISPATCH_EDIT", "SECURITY_DISPATCH_EDIT"), New System.Data.Common.DataColumnMapping("SECURITY_FINANCIAL", "SECURITY_FINANCIAL"), New System.Data.Common.DataColumnMapping("SECURITY_FIRST", "SECURITY_FIRST"), New System.Data.Common.DataColumnMapping("SECURITY_IMPOUND_ADD", "SECURITY_IMPOUND_ADD"), New System.Data.Common.DataColumnMapping("SECURITY_IMPOUND_DELETE", "SECURITY_IMPOUND_DELETE"), New System.Data.Common.DataColumnMapping("SECURITY_IMPOUND_EDIT", "SECURITY_IMPOUND_EDIT"), New System.Data.Common.DataColumnMapping("SECURITY_LAST", "SECURITY_LAST"), New System.Data.Common.DataColumnMapping("SECURITY_PASSWORD", "SECURITY_PASSWORD"), New System.Data.Common.DataColumnMapping("SECURITY_PRINT", "SECURITY_PRINT"), New System.Data.Common.DataColumnMapping("SECURITY_SECURITY", "SECURITY_SECURITY"), New System.Data.Common.DataColumnMapping("SECURITY_TRANSPORT_ADD", "SECURITY_TRANSPORT_ADD"), New System.Data.Common.DataColumnMapping("SECURITY_TRANSPORT_DELETE", "SECURITY_TRANSPORT_DELETE"), New System.Data.Common.DataColumnMapping("SECURITY_TRANSPORT_EDIT", "SECURITY_TRANSPORT_EDIT"), New System.Data.Common.DataColumnMapping("SECURITY_ADVANCED", "SECURITY_ADVANCED"), New System.Data.Common.DataColumnMapping("SECURITY_LEVEL", "SECURITY_LEVEL")})})
        Me.DA_tbl_SECURITY.UpdateCommand = Me.OleDbUpdateCommand2
        '
        'OleDbDeleteCommand2
        '
        Me.OleDbDeleteCommand2.CommandText = "DELETE FROM tbl_SECURITY WHERE (SECURITY_ALIAS = ?)"
        Me.OleDbDeleteCommand2.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_SECURITY_ALIAS", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SECURITY_ALIAS", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbInsertCommand2
        '
        Me.OleDbInsertCommand2.CommandText = resources.GetString("OleDbInsertCommand2.CommandText")
        Me.OleDbInsertCommand2.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("SECURITY_ACTIVATE", System.Data.OleDb.OleDbType.[Boolean], 2, "SECURITY_ACTIVATE"), New System.Data.OleDb.OleDbParameter("SECURITY_ALIAS", System.Data.OleDb.OleDbType.VarWChar, 255, "SECURITY_ALIAS"), New System.Data.OleDb.OleDbParameter("SECURITY_CONFIGURATION_ADD", System.Data.OleDb.OleDbType.[Boolean], 2, "SECURITY_CONFIGURATION_ADD"), New System.Data.OleDb.OleDbParameter("SECURITY_CONFIGURATION_DELETE", System.Data.OleDb.OleDbType.[Boolean], 2, "SECURITY_CONFIGURATION_DELETE"), New System.Data.OleDb.OleDbParameter("SECURITY_CONFIGURATION_EDIT", System.Data.OleDb.OleDbType.[Boolean], 2, "SECURITY_CONFIGURATION_EDIT"), New System.Data.OleDb.OleDbParameter("SECURITY_DISPATCH_ADD", System.Data.OleDb.OleDbType.[Boolean], 2, "SECURITY_DISPATCH_ADD"), New System.Data.OleDb.OleDbParameter("SECURITY_DISPATCH_DELETE", System.Data.OleDb.OleDbType.[Boolean], 2, "SECURITY_DISPATCH_DELETE"), New System.Data.OleDb.OleDbParameter("SECURITY_DISPATCH_EDIT", System.Data.OleDb.OleDbType.[Boolean], 2, "SECURITY_DISPATCH_EDIT"), New System.Data.OleDb.OleDbParameter("SECURITY_FINANCIAL", System.Data.OleDb.OleDbType.[Boolean], 2, "SECURITY_FINANCIAL"), New System.Data.OleDb.OleDbParameter("SECURITY_FIRST", System.Data.OleDb.OleDbType.VarWChar, 255, "SECURITY_FIRST"), New System.Data.OleDb.OleDbParameter("SECURITY_IMPOUND_ADD", System.Data.OleDb.OleDbType.[Boolean], 2, "SECURITY_IMPOUND_ADD"), New System.Data.OleDb.OleDbParameter("SECURITY_IMPOUND_DELETE", System.Data.OleDb.OleDbType.[Boolean], 2, "SECURITY_IMPOUND_DELETE"), New System.Data.OleDb.OleDbParameter("SECURITY_IMPOUND_EDIT", System.Data.OleDb.OleDbType.[Boolean], 2, "SECURITY_IMPOUND_EDIT"), New System.Data.OleDb.OleDbParameter("SECURITY_LAST", System.Data.OleDb.OleDbType.VarWChar, 255, "SECURITY_LAST"), New System.Data.OleDb.OleDbParameter("SECURITY_PASSWORD", System.Data.OleDb.OleDbType.VarWChar, 255, "SECURITY_PASSWORD"), New System.Data.OleDb.OleDbParameter("SECURITY_PRINT", System.Data.OleDb.OleDbType.[Boolean], 2, "SECURITY_PRINT"), New System.Data.OleDb.OleDbParameter("SECURITY_SECURITY", System.Data.OleDb.OleDbType.[Boolean], 2, "SECURITY_SECURITY"), New System.Data.OleDb.OleDbParameter("SECURITY_TRANSPORT_ADD", System.Data.OleDb.OleDbType.[Boolean], 2, "SECURITY_TRANSPORT_ADD"), New System.Data.OleDb.OleDbParameter("SECURITY_TRANSPORT_DELETE", System.Data.OleDb.OleDbType.[Boolean], 2, "SECURITY_TRANSPORT_DELETE"), New System.Data.OleDb.OleDbParameter("SECURITY_TRANSPORT_EDIT", System.Data.OleDb.OleDbType.[Boolean], 2, "SECURITY_TRANSPORT_EDIT"), New System.Data.OleDb.OleDbParameter("SECURITY_ADVANCED", System.Data.OleDb.OleDbType.[Boolean], 2, "SECURITY_ADVANCED"), New System.Data.OleDb.OleDbParameter("SECURITY_LEVEL", System.Data.OleDb.OleDbType.VarWChar, 255, "SECURITY_LEVEL")})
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
        Me.OleDbUpdateCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("SECURITY_ACTIVATE", System.Data.OleDb.OleDbType.[Boolean], 2, "SECURITY_ACTIVATE"), New System.Data.OleDb.OleDbParameter("SECURITY_ALIAS", System.Data.OleDb.OleDbType.VarWChar, 255, "SECURITY_ALIAS"), New System.Data.OleDb.OleDbParameter("SECURITY_CONFIGURATION_ADD", System.Data.OleDb.OleDbType.[Boolean], 2, "SECURITY_CONFIGURATION_ADD"), New System.Data.OleDb.OleDbParameter("SECURITY_CONFIGURATION_DELETE", System.Data.OleDb.OleDbType.[Boolean], 2, "SECURITY_CONFIGURATION_DELETE"), New System.Data.OleDb.OleDbParameter("SECURITY_CONFIGURATION_EDIT", System.Data.OleDb.OleDbType.[Boolean], 2, "SECURITY_CONFIGURATION_EDIT"), New System.Data.OleDb.OleDbParameter("SECURITY_DISPATCH_ADD", System.Data.OleDb.OleDbType.[Boolean], 2, "SECURITY_DISPATCH_ADD"), New System.Data.OleDb.OleDbParameter("SECURITY_DISPATCH_DELETE", System.Data.OleDb.OleDbType.[Boolean], 2, "SECURITY_DISPATCH_DELETE"), New System.Data.OleDb.OleDbParameter("SECURITY_DISPATCH_EDIT", System.Data.OleDb.OleDbType.[Boolean], 2, "SECURITY_DISPATCH_EDIT"), New System.Data.OleDb.OleDbParameter("SECURITY_FINANCIAL", System.Data.OleDb.OleDbType.[Boolean], 2, "SECURITY_FINANCIAL"), New System.Data.OleDb.OleDbParameter("SECURITY_FIRST", System.Data.OleDb.OleDbType.VarWChar, 255, "SECURITY_FIRST"), New System.Data.OleDb.OleDbParameter("SECURITY_IMPOUND_ADD", System.Data.OleDb.OleDbType.[Boolean], 2, "SECURITY_IMPOUND_ADD"), New System.Data.OleDb.OleDbParameter("SECURITY_IMPOUND_DELETE", System.Data.OleDb.OleDbType.[Boolean], 2, "SECURITY_IMPOUND_DELETE"), New System.Data.OleDb.OleDbParameter("SECURITY_IMPOUND_EDIT", System.Data.OleDb.OleDbType.[Boolean], 2, "SECURITY_IMPOUND_EDIT"), New System.Data.OleDb.OleDbParameter("SECURITY_LAST", System.Data.OleDb.OleDbType.VarWChar, 255, "SECURITY_LAST"), New System.Data.OleDb.OleDbParameter("SECURITY_PASSWORD", System.Data.OleDb.OleDbType.VarWChar, 255, "SECURITY_PASSWORD"), New System.Data.OleDb.OleDbParameter("SECURITY_PRINT", System.Data.OleDb.OleDbType.[Boolean], 2, "SECURITY_PRINT"), New System.Data.OleDb.OleDbParameter("SECURITY_SECURITY", System.Data.OleDb.OleDbType.[Boolean], 2, "SECURITY_SECURITY"), New System.Data.OleDb.OleDbParameter("SECURITY_TRANSPORT_ADD", System.Data.OleDb.OleDbType.[Boolean], 2, "SECURITY_TRANSPORT_ADD"), New System.Data.OleDb.OleDbParameter("SECURITY_TRANSPORT_DELETE", System.Data.OleDb.OleDbType.[Boolean], 2, "SECURITY_TRANSPORT_DELETE"), New System.Data.OleDb.OleDbParameter("SECURITY_TRANSPORT_EDIT", System.Data.OleDb.OleDbType.[Boolean], 2, "SECURITY_TRANSPORT_EDIT"), New System.Data.OleDb.OleDbParameter("SECURITY_ADVANCED", System.Data.OleDb.OleDbType.[Boolean], 2, "SECURITY_ADVANCED"), New System.Data.OleDb.OleDbParameter("SECURITY_LEVEL", System.Data.OleDb.OleDbType.VarWChar, 255, "SECURITY_LEVEL"), New System.Data.OleDb.OleDbParameter("Original_SECURITY_ALIAS", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SECURITY_ALIAS", System.Data.DataRowVersion.Original, Nothing)})
        '
        'aq_40_DLSCONFIG
        '
        Me.aq_40_DLSCONFIG.CommandText = "[aq_40_DLSCONFIG]"
        Me.aq_40_DLSCONFIG.CommandType = System.Data.CommandType.StoredProcedure
        Me.aq_40_DLSCONFIG.Connection = Me.OleDbConnection1
        '
        'aq_40_DLSDATA
        '
        Me.aq_40_DLSDATA.CommandText = "[aq_40_DLSDATA]"
        Me.aq_40_DLSDATA.CommandType = System.Data.CommandType.StoredProcedure
        Me.aq_40_DLSDATA.Connection = Me.OleDbConnection1
        '
        'aq_40_TASKS
        '
        Me.aq_40_TASKS.CommandText = "[aq_40_TASKS]"
        Me.aq_40_TASKS.CommandType = System.Data.CommandType.StoredProcedure
        Me.aq_40_TASKS.Connection = Me.OleDbConnection1
        '
        'aq_40_TEMPLATE_CHARGES_IMPOUND
        '
        Me.aq_40_TEMPLATE_CHARGES_IMPOUND.CommandText = "[aq_40_TEMPLATE_CHARGES_IMPOUND]"
        Me.aq_40_TEMPLATE_CHARGES_IMPOUND.CommandType = System.Data.CommandType.StoredProcedure
        Me.aq_40_TEMPLATE_CHARGES_IMPOUND.Connection = Me.OleDbConnection1
        '
        'aq_40_TEMPLATE_CHARGES_TRANSPORT
        '
        Me.aq_40_TEMPLATE_CHARGES_TRANSPORT.CommandText = "[aq_40_TEMPLATE_CHARGES_TRANSPORT]"
        Me.aq_40_TEMPLATE_CHARGES_TRANSPORT.CommandType = System.Data.CommandType.StoredProcedure
        Me.aq_40_TEMPLATE_CHARGES_TRANSPORT.Connection = Me.OleDbConnection1
        '
        'aq_40_TEMPLATE_DISPATCH
        '
        Me.aq_40_TEMPLATE_DISPATCH.CommandText = "[aq_40_TEMPLATE_DISPATCH]"
        Me.aq_40_TEMPLATE_DISPATCH.CommandType = System.Data.CommandType.StoredProcedure
        Me.aq_40_TEMPLATE_DISPATCH.Connection = Me.OleDbConnection1
        '
        'aq_40_TEMPLATE_IMPOUNDS
        '
        Me.aq_40_TEMPLATE_IMPOUNDS.CommandText = "[aq_40_TEMPLATE_IMPOUNDS]"
        Me.aq_40_TEMPLATE_IMPOUNDS.CommandType = System.Data.CommandType.StoredProcedure
        Me.aq_40_TEMPLATE_IMPOUNDS.Connection = Me.OleDbConnection1
        '
        'aq_40_TEMPLATE_TRANSPORTS
        '
        Me.aq_40_TEMPLATE_TRANSPORTS.CommandText = "[aq_40_TEMPLATE_TRANSPORTS]"
        Me.aq_40_TEMPLATE_TRANSPORTS.CommandType = System.Data.CommandType.StoredProcedure
        Me.aq_40_TEMPLATE_TRANSPORTS.Connection = Me.OleDbConnection1
        '
        'aq_40_TXTMSGS
        '
        Me.aq_40_TXTMSGS.CommandText = "[aq_40_TXTMSGS]"
        Me.aq_40_TXTMSGS.CommandType = System.Data.CommandType.StoredProcedure
        Me.aq_40_TXTMSGS.Connection = Me.OleDbConnection1
        '
        'uq_NULL_DLSCONFIG
        '
        Me.uq_NULL_DLSCONFIG.CommandText = "[uq_NULL_DLSCONFIG]"
        Me.uq_NULL_DLSCONFIG.CommandType = System.Data.CommandType.StoredProcedure
        Me.uq_NULL_DLSCONFIG.Connection = Me.OleDbConnection1
        '
        'uq_NULL_DLSDATA
        '
        Me.uq_NULL_DLSDATA.CommandText = "[uq_NULL_DLSDATA]"
        Me.uq_NULL_DLSDATA.CommandType = System.Data.CommandType.StoredProcedure
        Me.uq_NULL_DLSDATA.Connection = Me.OleDbConnection1
        '
        'uq_NULL_TASKS
        '
        Me.uq_NULL_TASKS.CommandText = "[uq_NULL_TASKS]"
        Me.uq_NULL_TASKS.CommandType = System.Data.CommandType.StoredProcedure
        Me.uq_NULL_TASKS.Connection = Me.OleDbConnection1
        '
        'uq_NULL_TEMPLATE_CHARGES_IMPOUND
        '
        Me.uq_NULL_TEMPLATE_CHARGES_IMPOUND.CommandText = "[uq_NULL_TEMPLATE_CHARGES_IMPOUND]"
        Me.uq_NULL_TEMPLATE_CHARGES_IMPOUND.CommandType = System.Data.CommandType.StoredProcedure
        Me.uq_NULL_TEMPLATE_CHARGES_IMPOUND.Connection = Me.OleDbConnection1
        '
        'uq_NULL_TEMPLATE_CHARGES_TRANSPORT
        '
        Me.uq_NULL_TEMPLATE_CHARGES_TRANSPORT.CommandText = "[uq_NULL_TEMPLATE_CHARGES_TRANSPORT]"
        Me.uq_NULL_TEMPLATE_CHARGES_TRANSPORT.CommandType = System.Data.CommandType.StoredProcedure
        Me.uq_NULL_TEMPLATE_CHARGES_TRANSPORT.Connection = Me.OleDbConnection1
        '
        'uq_NULL_TEMPLATE_DISPATCH
        '
        Me.uq_NULL_TEMPLATE_DISPATCH.CommandText = "[uq_NULL_TEMPLATE_DISPATCH]"
        Me.uq_NULL_TEMPLATE_DISPATCH.CommandType = System.Data.CommandType.StoredProcedure
        Me.uq_NULL_TEMPLATE_DISPATCH.Connection = Me.OleDbConnection1
        '
        'uq_NULL_TEMPLATE_IMPOUNDS
        '
        Me.uq_NULL_TEMPLATE_IMPOUNDS.CommandText = "[uq_NULL_TEMPLATE_IMPOUNDS]"
        Me.uq_NULL_TEMPLATE_IMPOUNDS.CommandType = System.Data.CommandType.StoredProcedure
        Me.uq_NULL_TEMPLATE_IMPOUNDS.Connection = Me.OleDbConnection1
        '
        'uq_NULL_TEMPLATE_TRANSPORTS
        '
        Me.uq_NULL_TEMPLATE_TRANSPORTS.CommandText = "[uq_NULL_TEMPLATE_TRANSPORTS]"
        Me.uq_NULL_TEMPLATE_TRANSPORTS.CommandType = System.Data.CommandType.StoredProcedure
        Me.uq_NULL_TEMPLATE_TRANSPORTS.Connection = Me.OleDbConnection1
        '
        'uq_NULL_TXTMSGS
        '
        Me.uq_NULL_TXTMSGS.CommandText = "[uq_NULL_TXTMSGS]"
        Me.uq_NULL_TXTMSGS.CommandType = System.Data.CommandType.StoredProcedure
        Me.uq_NULL_TXTMSGS.Connection = Me.OleDbConnection1
        '
        'aq_40_LIEN_CA
        '
        Me.aq_40_LIEN_CA.CommandText = "[aq_40_LIEN_CA]"
        Me.aq_40_LIEN_CA.CommandType = System.Data.CommandType.StoredProcedure
        Me.aq_40_LIEN_CA.Connection = Me.OleDbConnection1
        '
        'uq_NULL_LIEN_CA
        '
        Me.uq_NULL_LIEN_CA.CommandText = "[uq_NULL_LIEN_CA]"
        Me.uq_NULL_LIEN_CA.CommandType = System.Data.CommandType.StoredProcedure
        Me.uq_NULL_LIEN_CA.Connection = Me.OleDbConnection1
        '
        'aq_40_PRINT_CONFIG
        '
        Me.aq_40_PRINT_CONFIG.CommandText = "[aq_40_PRINT_CONFIG]"
        Me.aq_40_PRINT_CONFIG.CommandType = System.Data.CommandType.StoredProcedure
        Me.aq_40_PRINT_CONFIG.Connection = Me.OleDbConnection1
        '
        'aq_40_PRINT_MGR
        '
        Me.aq_40_PRINT_MGR.CommandText = "[aq_40_PRINT_MGR]"
        Me.aq_40_PRINT_MGR.CommandType = System.Data.CommandType.StoredProcedure
        Me.aq_40_PRINT_MGR.Connection = Me.OleDbConnection1
        '
        'uq_NULL_PRINT_MGR
        '
        Me.uq_NULL_PRINT_MGR.CommandText = "[uq_NULL_PRINT_MGR]"
        Me.uq_NULL_PRINT_MGR.CommandType = System.Data.CommandType.StoredProcedure
        Me.uq_NULL_PRINT_MGR.Connection = Me.OleDbConnection1
        '
        'aq_40_QB_HISTORY
        '
        Me.aq_40_QB_HISTORY.CommandText = "[aq_40_QB_HISTORY]"
        Me.aq_40_QB_HISTORY.CommandType = System.Data.CommandType.StoredProcedure
        Me.aq_40_QB_HISTORY.Connection = Me.OleDbConnection1
        '
        'aq_40_QB_PPE
        '
        Me.aq_40_QB_PPE.CommandText = "[aq_40_QB_PPE]"
        Me.aq_40_QB_PPE.CommandType = System.Data.CommandType.StoredProcedure
        Me.aq_40_QB_PPE.Connection = Me.OleDbConnection1
        '
        'aq_40_QB_PARAMETERS
        '
        Me.aq_40_QB_PARAMETERS.CommandText = "[aq_40_QB_PARAMETERS]"
        Me.aq_40_QB_PARAMETERS.CommandType = System.Data.CommandType.StoredProcedure
        Me.aq_40_QB_PARAMETERS.Connection = Me.OleDbConnection1
        '
        'uq_NULL_QB_HISTORY
        '
        Me.uq_NULL_QB_HISTORY.CommandText = "[uq_NULL_QB_HISTORY]"
        Me.uq_NULL_QB_HISTORY.CommandType = System.Data.CommandType.StoredProcedure
        Me.uq_NULL_QB_HISTORY.Connection = Me.OleDbConnection1
        '
        'uq_NULL_QB_PPE
        '
        Me.uq_NULL_QB_PPE.CommandText = "[uq_NULL_QB_PPE]"
        Me.uq_NULL_QB_PPE.CommandType = System.Data.CommandType.StoredProcedure
        Me.uq_NULL_QB_PPE.Connection = Me.OleDbConnection1
        '
        'uq_NULL_QB_PARAMETERS
        '
        Me.uq_NULL_QB_PARAMETERS.CommandText = "[uq_NULL_QB_PARAMETERS]"
        Me.uq_NULL_QB_PARAMETERS.CommandType = System.Data.CommandType.StoredProcedure
        Me.uq_NULL_QB_PARAMETERS.Connection = Me.OleDbConnection1
        '
        'aq_DELETE_PRINT_CONFIG
        '
        Me.aq_DELETE_PRINT_CONFIG.CommandText = "[aq_DELETE_PRINT_CONFIG]"
        Me.aq_DELETE_PRINT_CONFIG.CommandType = System.Data.CommandType.StoredProcedure
        Me.aq_DELETE_PRINT_CONFIG.Connection = Me.OleDbConnection1
        '
        'aq_DELETE_QB_PARAM
        '
        Me.aq_DELETE_QB_PARAM.CommandText = "[aq_DELETE_QB_PARAM]"
        Me.aq_DELETE_QB_PARAM.CommandType = System.Data.CommandType.StoredProcedure
        Me.aq_DELETE_QB_PARAM.Connection = Me.OleDbConnection1
        '
        'aq_40_TEMPLATE_PRINT_SET
        '
        Me.aq_40_TEMPLATE_PRINT_SET.CommandText = "[aq_40_TEMPLATE_PRINT_SET]"
        Me.aq_40_TEMPLATE_PRINT_SET.CommandType = System.Data.CommandType.StoredProcedure
        Me.aq_40_TEMPLATE_PRINT_SET.Connection = Me.OleDbConnection1
        '
        'aq_40_WS_AUCTION_HISTORY
        '
        Me.aq_40_WS_AUCTION_HISTORY.CommandText = "[aq_40_WS_AUCTION_HISTORY]"
        Me.aq_40_WS_AUCTION_HISTORY.CommandType = System.Data.CommandType.StoredProcedure
        Me.aq_40_WS_AUCTION_HISTORY.Connection = Me.OleDbConnection1
        '
        'aq_40_WS_TOWWEB
        '
        Me.aq_40_WS_TOWWEB.CommandText = "[aq_40_WS_TOWWEB]"
        Me.aq_40_WS_TOWWEB.CommandType = System.Data.CommandType.StoredProcedure
        Me.aq_40_WS_TOWWEB.Connection = Me.OleDbConnection1
        '
        'uq_NULL_TEMPLATE_PRINT_SET
        '
        Me.uq_NULL_TEMPLATE_PRINT_SET.CommandText = "[uq_NULL_TEMPLATE_PRINT_SET]"
        Me.uq_NULL_TEMPLATE_PRINT_SET.CommandType = System.Data.CommandType.StoredProcedure
        Me.uq_NULL_TEMPLATE_PRINT_SET.Connection = Me.OleDbConnection1
        '
        'uq_NULL_WS_AUCTION_HISTORY
        '
        Me.uq_NULL_WS_AUCTION_HISTORY.CommandText = "[uq_NULL_WS_AUCTION_HISTORY]"
        Me.uq_NULL_WS_AUCTION_HISTORY.CommandType = System.Data.CommandType.StoredProcedure
        Me.uq_NULL_WS_AUCTION_HISTORY.Connection = Me.OleDbConnection1
        '
        'uq_NULL_WS_TOWWEB
        '
        Me.uq_NULL_WS_TOWWEB.CommandText = "[uq_NULL_WS_TOWWEB]"
        Me.uq_NULL_WS_TOWWEB.CommandType = System.Data.CommandType.StoredProcedure
        Me.uq_NULL_WS_TOWWEB.Connection = Me.OleDbConnection1
        '
        'aq_40_LIEN_IN
        '
        Me.aq_40_LIEN_IN.CommandText = "[aq_40_LIEN_IN]"
        Me.aq_40_LIEN_IN.CommandType = System.Data.CommandType.StoredProcedure
        Me.aq_40_LIEN_IN.Connection = Me.OleDbConnection1
        '
        'uq_NULL_LIEN_IN
        '
        Me.uq_NULL_LIEN_IN.CommandText = "[uq_NULL_LIEN_IN]"
        Me.uq_NULL_LIEN_IN.CommandType = System.Data.CommandType.StoredProcedure
        Me.uq_NULL_LIEN_IN.Connection = Me.OleDbConnection1
        '
        'aq_40_DEFAULT_SETTINGS
        '
        Me.aq_40_DEFAULT_SETTINGS.CommandText = "[aq_40_DEFAULT_SETTINGS]"
        Me.aq_40_DEFAULT_SETTINGS.CommandType = System.Data.CommandType.StoredProcedure
        Me.aq_40_DEFAULT_SETTINGS.Connection = Me.OleDbConnection1
        '
        'uq_NULL_DEFAULT_SETTINGS
        '
        Me.uq_NULL_DEFAULT_SETTINGS.CommandText = "[uq_NULL_DEFAULT_SETTINGS]"
        Me.uq_NULL_DEFAULT_SETTINGS.CommandType = System.Data.CommandType.StoredProcedure
        Me.uq_NULL_DEFAULT_SETTINGS.Connection = Me.OleDbConnection1
        '
        'aq_40_REPORT_CODES
        '
        Me.aq_40_REPORT_CODES.CommandText = "[aq_40_REPORT_CODES]"
        Me.aq_40_REPORT_CODES.CommandType = System.Data.CommandType.StoredProcedure
        Me.aq_40_REPORT_CODES.Connection = Me.OleDbConnection1
        '
        'uq_NULL_REPORT_CODES
        '
        Me.uq_NULL_REPORT_CODES.CommandText = "[uq_NULL_REPORT_CODES]"
        Me.uq_NULL_REPORT_CODES.CommandType = System.Data.CommandType.StoredProcedure
        Me.uq_NULL_REPORT_CODES.Connection = Me.OleDbConnection1
        '
        'DA_tbl_DEFAULT_SETTINGS
        '
        Me.DA_tbl_DEFAULT_SETTINGS.DeleteCommand = Me.OleDbDeleteCommand3
        Me.DA_tbl_DEFAULT_SETTINGS.InsertCommand = Me.OleDbInsertCommand3
        Me.DA_tbl_DEFAULT_SETTINGS.SelectCommand = Me.OleDbSelectCommand3
        Me.DA_tbl_DEFAULT_SETTINGS.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_DEFAULT_SETTINGS", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("DEFAULT_AUTOGEN_BYPASS_DSP", "DEFAULT_AUTOGEN_BYPASS_DSP"), New System.Data.Common.DataColumnMapping("DEFAULT_AUTOGEN_BYPASS_IMP", "DEFAULT_AUTOGEN_BYPASS_IMP"), New System.Data.Common.DataColumnMapping("DEFAULT_AUTOGEN_BYPASS_TRN", "DEFAULT_AUTOGEN_BYPASS_TRN"), New System.Data.Common.DataColumnMapping("DEFAULT_AUTOGEN_SEED_DSP", "DEFAULT_AUTOGEN_SEED_DSP"), New System.Data.Common.DataColumnMapping("DEFAULT_AUTOGEN_SEED_IMP", "DEFAULT_AUTOGEN_SEED_IMP"), New System.Data.Common.DataColumnMapping("DEFAULT_AUTOGEN_SEED_TRN", "DEFAULT_AUTOGEN_SEED_TRN"), New System.Data.Common.DataColumnMapping("DEFAULT_AUTOGEN_SEQ_DSP", "DEFAULT_AUTOGEN_SEQ_DSP"), New System.Data.Common.DataColumnMapping("DEFAULT_AUTOGEN_SEQ_IMP", "DEFAULT_AUTOGEN_SEQ_IMP"), New System.Data.Common.DataColumnMapping("DEFAULT_AUTOGEN_SEQ_TRN", "DEFAULT_AUTOGEN_SEQ_TRN"), New System.Data.Common.DataColumnMapping("DEFAULT_COMMISSION", "DEFAULT_COMMISSION"), New System.Data.Common.DataColumnMapping("DEFAULT_DSP_VIEW", "DEFAULT_DSP_VIEW"), New System.Data.Common.DataColumnMapping("DEFAULT_DSP_VIEW_BYTRUCK", "DEFAULT_DSP_VIEW_BYTRUCK"), New System.Data.Common.DataColumnMapping("DEFAULT_ID", "DEFAULT_ID"), New System.Data.Common.DataColumnMapping("DEFAULT_MAP_USE_LOCAL", "DEFAULT_MAP_USE_LOCAL"), New System.Data.Common.DataColumnMapping("DEFAULT_MAP_USE_MAPPOINT", "DEFAULT_MAP_USE_MAPPOINT"), New System.Data.Common.DataColumnMapping("DEFAULT_SUPPRESS_ALERT", "DEFAULT_SUPPRESS_ALERT")})})
        Me.DA_tbl_DEFAULT_SETTINGS.UpdateCommand = Me.OleDbUpdateCommand3
        '
        'OleDbDeleteCommand3
        '
        Me.OleDbDeleteCommand3.CommandText = "DELETE FROM tbl_DEFAULT_SETTINGS WHERE (DEFAULT_ID = ?)"
        Me.OleDbDeleteCommand3.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand3.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_DEFAULT_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "DEFAULT_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbInsertCommand3
        '
        Me.OleDbInsertCommand3.CommandText = resources.GetString("OleDbInsertCommand3.CommandText")
        Me.OleDbInsertCommand3.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand3.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("DEFAULT_AUTOGEN_BYPASS_DSP", System.Data.OleDb.OleDbType.[Boolean], 2, "DEFAULT_AUTOGEN_BYPASS_DSP"), New System.Data.OleDb.OleDbParameter("DEFAULT_AUTOGEN_BYPASS_IMP", System.Data.OleDb.OleDbType.[Boolean], 2, "DEFAULT_AUTOGEN_BYPASS_IMP"), New System.Data.OleDb.OleDbParameter("DEFAULT_AUTOGEN_BYPASS_TRN", System.Data.OleDb.OleDbType.[Boolean], 2, "DEFAULT_AUTOGEN_BYPASS_TRN"), New System.Data.OleDb.OleDbParameter("DEFAULT_AUTOGEN_SEED_DSP", System.Data.OleDb.OleDbType.[Integer], 0, "DEFAULT_AUTOGEN_SEED_DSP"), New System.Data.OleDb.OleDbParameter("DEFAULT_AUTOGEN_SEED_IMP", System.Data.OleDb.OleDbType.[Integer], 0, "DEFAULT_AUTOGEN_SEED_IMP"), New System.Data.OleDb.OleDbParameter("DEFAULT_AUTOGEN_SEED_TRN", System.Data.OleDb.OleDbType.[Integer], 0, "DEFAULT_AUTOGEN_SEED_TRN"), New System.Data.OleDb.OleDbParameter("DEFAULT_AUTOGEN_SEQ_DSP", System.Data.OleDb.OleDbType.[Boolean], 2, "DEFAULT_AUTOGEN_SEQ_DSP"), New System.Data.OleDb.OleDbParameter("DEFAULT_AUTOGEN_SEQ_IMP", System.Data.OleDb.OleDbType.[Boolean], 2, "DEFAULT_AUTOGEN_SEQ_IMP"), New System.Data.OleDb.OleDbParameter("DEFAULT_AUTOGEN_SEQ_TRN", System.Data.OleDb.OleDbType.[Boolean], 2, "DEFAULT_AUTOGEN_SEQ_TRN"), New System.Data.OleDb.OleDbParameter("DEFAULT_COMMISSION", System.Data.OleDb.OleDbType.[Boolean], 2, "DEFAULT_COMMISSION"), New System.Data.OleDb.OleDbParameter("DEFAULT_DSP_VIEW", System.Data.OleDb.OleDbType.[Integer], 0, "DEFAULT_DSP_VIEW"), New System.Data.OleDb.OleDbParameter("DEFAULT_DSP_VIEW_BYTRUCK", System.Data.OleDb.OleDbType.[Boolean], 2, "DEFAULT_DSP_VIEW_BYTRUCK"), New System.Data.OleDb.OleDbParameter("DEFAULT_MAP_USE_LOCAL", System.Data.OleDb.OleDbType.[Boolean], 2, "DEFAULT_MAP_USE_LOCAL"), New System.Data.OleDb.OleDbParameter("DEFAULT_MAP_USE_MAPPOINT", System.Data.OleDb.OleDbType.[Boolean], 2, "DEFAULT_MAP_USE_MAPPOINT"), New System.Data.OleDb.OleDbParameter("DEFAULT_SUPPRESS_ALERT", System.Data.OleDb.OleDbType.[Boolean], 2, "DEFAULT_SUPPRESS_ALERT")})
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
        Me.OleDbUpdateCommand3.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("DEFAULT_AUTOGEN_BYPASS_DSP", System.Data.OleDb.OleDbType.[Boolean], 2, "DEFAULT_AUTOGEN_BYPASS_DSP"), New System.Data.OleDb.OleDbParameter("DEFAULT_AUTOGEN_BYPASS_IMP", System.Data.OleDb.OleDbType.[Boolean], 2, "DEFAULT_AUTOGEN_BYPASS_IMP"), New System.Data.OleDb.OleDbParameter("DEFAULT_AUTOGEN_BYPASS_TRN", System.Data.OleDb.OleDbType.[Boolean], 2, "DEFAULT_AUTOGEN_BYPASS_TRN"), New System.Data.OleDb.OleDbParameter("DEFAULT_AUTOGEN_SEED_DSP", System.Data.OleDb.OleDbType.[Integer], 0, "DEFAULT_AUTOGEN_SEED_DSP"), New System.Data.OleDb.OleDbParameter("DEFAULT_AUTOGEN_SEED_IMP", System.Data.OleDb.OleDbType.[Integer], 0, "DEFAULT_AUTOGEN_SEED_IMP"), New System.Data.OleDb.OleDbParameter("DEFAULT_AUTOGEN_SEED_TRN", System.Data.OleDb.OleDbType.[Integer], 0, "DEFAULT_AUTOGEN_SEED_TRN"), New System.Data.OleDb.OleDbParameter("DEFAULT_AUTOGEN_SEQ_DSP", System.Data.OleDb.OleDbType.[Boolean], 2, "DEFAULT_AUTOGEN_SEQ_DSP"), New System.Data.OleDb.OleDbParameter("DEFAULT_AUTOGEN_SEQ_IMP", System.Data.OleDb.OleDbType.[Boolean], 2, "DEFAULT_AUTOGEN_SEQ_IMP"), New System.Data.OleDb.OleDbParameter("DEFAULT_AUTOGEN_SEQ_TRN", System.Data.OleDb.OleDbType.[Boolean], 2, "DEFAULT_AUTOGEN_SEQ_TRN"), New System.Data.OleDb.OleDbParameter("DEFAULT_COMMISSION", System.Data.OleDb.OleDbType.[Boolean], 2, "DEFAULT_COMMISSION"), New System.Data.OleDb.OleDbParameter("DEFAULT_DSP_VIEW", System.Data.OleDb.OleDbType.[Integer], 0, "DEFAULT_DSP_VIEW"), New System.Data.OleDb.OleDbParameter("DEFAULT_DSP_VIEW_BYTRUCK", System.Data.OleDb.OleDbType.[Boolean], 2, "DEFAULT_DSP_VIEW_BYTRUCK"), New System.Data.OleDb.OleDbParameter("DEFAULT_MAP_USE_LOCAL", System.Data.OleDb.OleDbType.[Boolean], 2, "DEFAULT_MAP_USE_LOCAL"), New System.Data.OleDb.OleDbParameter("DEFAULT_MAP_USE_MAPPOINT", System.Data.OleDb.OleDbType.[Boolean], 2, "DEFAULT_MAP_USE_MAPPOINT"), New System.Data.OleDb.OleDbParameter("DEFAULT_SUPPRESS_ALERT", System.Data.OleDb.OleDbType.[Boolean], 2, "DEFAULT_SUPPRESS_ALERT"), New System.Data.OleDb.OleDbParameter("Original_DEFAULT_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "DEFAULT_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'DS_tbl_DEFAULT_SETTINGS1
        '
        Me.DS_tbl_DEFAULT_SETTINGS1.DataSetName = "DS_tbl_DEFAULT_SETTINGS"
        Me.DS_tbl_DEFAULT_SETTINGS1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_DEFAULT_SETTINGS1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'lblN1Ver
        '
        Me.lblN1Ver.Location = New System.Drawing.Point(20, 20)
        Me.lblN1Ver.Name = "lblN1Ver"
        Me.lblN1Ver.Size = New System.Drawing.Size(0, 0)
        Me.lblN1Ver.TabIndex = 29
        '
        'aq_40_COMMISSION
        '
        Me.aq_40_COMMISSION.CommandText = "[aq_40_COMMISSION]"
        Me.aq_40_COMMISSION.CommandType = System.Data.CommandType.StoredProcedure
        Me.aq_40_COMMISSION.Connection = Me.OleDbConnection1
        '
        'aq_40_COMMISSION_RATE
        '
        Me.aq_40_COMMISSION_RATE.CommandText = "[aq_40_COMMISSION_RATE]"
        Me.aq_40_COMMISSION_RATE.CommandType = System.Data.CommandType.StoredProcedure
        Me.aq_40_COMMISSION_RATE.Connection = Me.OleDbConnection1
        '
        'DS_tbl_SECURITY1
        '
        Me.DS_tbl_SECURITY1.DataSetName = "DS_tbl_SECURITY"
        Me.DS_tbl_SECURITY1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_SECURITY1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'Import40
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(600, 341)
        Me.Controls.Add(Me.lblN1Ver)
        Me.Controls.Add(Me.chkMultiCo)
        Me.Controls.Add(Me.chkDemo)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.lblPreviousVersion)
        Me.Controls.Add(Me.lblStatus)
        Me.Controls.Add(Me.txtResults)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.btnBeginImport)
        Me.Controls.Add(Me.lblBackupNotice)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Import40"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TALVETIA Tow Administrator - Import Data from Version 4.0"
        Me.ControlBox = False
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_DB_Parameters1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_DEFAULT_SETTINGS1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_SECURITY1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
