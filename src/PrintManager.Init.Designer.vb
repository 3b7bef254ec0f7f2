' The Print Manager's controls and data adapters (the piece of InitializeComponent that no other piece holds).
Partial Class PrintManager
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.pnlBase1 = New System.Windows.Forms.Panel()
        Me.pnlBase2 = New System.Windows.Forms.Panel()
        Me.pnlBase101 = New System.Windows.Forms.Panel()
        Me.pnlBase102 = New System.Windows.Forms.Panel()
        Me.ToPrintgbxPrintQueue = New System.Windows.Forms.GroupBox()
        Me.PrintgbxPrintQueue = New System.Windows.Forms.GroupBox()
        Me.lblReportType = New System.Windows.Forms.Label()
        Me.cboReportType = New System.Windows.Forms.ComboBox()
        Me.btnAddToSchedule = New System.Windows.Forms.Button()
        Me.btnAddToPrint = New System.Windows.Forms.Button()
        Me.btnPrintAll = New System.Windows.Forms.Button()
        Me.btnPrintSelected = New System.Windows.Forms.Button()
        Me.txtQTY = New System.Windows.Forms.TextBox()
        Me.txtInvoiceNumber = New System.Windows.Forms.TextBox()
        Me.lblQTY = New System.Windows.Forms.Label()
        Me.lblInvoiceNumber = New System.Windows.Forms.Label()
        Me.lvwPendingPrintQueue = New System.Windows.Forms.ListView()
        Me.lvwActivePrintQueue = New System.Windows.Forms.ListView()
        Me.btnRemovePending = New System.Windows.Forms.Button()
        Me.btnCancelPrint = New System.Windows.Forms.Button()
        Me.btnSuspendPrint = New System.Windows.Forms.Button()
        Me.btnSuspendAll = New System.Windows.Forms.Button()
        Me.btnPrintSet = New System.Windows.Forms.Button()
        Me.btnPrintConfig = New System.Windows.Forms.Button()
        Me.TC_Main = New System.Windows.Forms.TabControl()
        Me.TPPrintQueue = New System.Windows.Forms.TabPage()
        Me.TPCertofMail = New System.Windows.Forms.TabPage()
        Me.COMpnlBase1 = New System.Windows.Forms.Panel()
        Me.COMpnlBase2 = New System.Windows.Forms.Panel()
        Me.COMdtpStart = New System.Windows.Forms.DateTimePicker()
        Me.COMdtpEnd = New System.Windows.Forms.DateTimePicker()
        Me.COMbtnLoad = New System.Windows.Forms.Button()
        Me.COMlvwPrintList = New System.Windows.Forms.ListView()
        Me.COMtxt1stClass = New System.Windows.Forms.TextBox()
        Me.COMtxtCertified = New System.Windows.Forms.TextBox()
        Me.COMchkCertTypeLO = New System.Windows.Forms.CheckBox()
        Me.COMchkCertTypeRO = New System.Windows.Forms.CheckBox()
        Me.COMlblCertifiedTypes = New System.Windows.Forms.Label()
        Me.COMlblCertified = New System.Windows.Forms.Label()
        Me.COMlbl1stClass = New System.Windows.Forms.Label()
        Me.COMbtnPrintCertofMail = New System.Windows.Forms.Button()
        Me.COMbtnPrintLabels = New System.Windows.Forms.Button()
        Me.COMchkPrintLabels = New System.Windows.Forms.CheckBox()
        Me.COMbtnCheckToggle = New System.Windows.Forms.Button()
        Me.COMcboCompany = New System.Windows.Forms.ComboBox()
        Me.COMtxtCertBundle = New System.Windows.Forms.TextBox()
        Me.COMchkCertBundle = New System.Windows.Forms.CheckBox()
        Me.COMlblCertBundle = New System.Windows.Forms.Label()
        Me.COMbtnPrintEnv = New System.Windows.Forms.Button()
        Me.COMchkPrintEnvelopes = New System.Windows.Forms.CheckBox()
        Me.COMcboEnvelopes = New System.Windows.Forms.ComboBox()
        Me.COMclbReportFilter = New System.Windows.Forms.CheckedListBox()
        Me.COMchkReportFilter = New System.Windows.Forms.CheckBox()
        Me.chkActivatePM = New System.Windows.Forms.CheckBox()
        Me.chkGenerateLienCopy = New System.Windows.Forms.CheckBox()
        Me.btnRefreshAll = New System.Windows.Forms.Button()
        Me.ToPrintcolPrintID = New System.Windows.Forms.ColumnHeader()
        Me.ToPrintcolInvoice = New System.Windows.Forms.ColumnHeader()
        Me.ToPrintcolReportType = New System.Windows.Forms.ColumnHeader()
        Me.ToPrintcolQTY = New System.Windows.Forms.ColumnHeader()
        Me.PrintcolPrintID = New System.Windows.Forms.ColumnHeader()
        Me.PrintcolInvoice = New System.Windows.Forms.ColumnHeader()
        Me.PrintcolReportType = New System.Windows.Forms.ColumnHeader()
        Me.PrintcolQTY = New System.Windows.Forms.ColumnHeader()
        Me.COMcolChecked = New System.Windows.Forms.ColumnHeader()
        Me.COMcolInvoice = New System.Windows.Forms.ColumnHeader()
        Me.COMcolName = New System.Windows.Forms.ColumnHeader()
        Me.COMcolType = New System.Windows.Forms.ColumnHeader()
        Me.COMcolCertified = New System.Windows.Forms.ColumnHeader()
        Me.COMcolReportType = New System.Windows.Forms.ColumnHeader()
        Me.COMcolPlate = New System.Windows.Forms.ColumnHeader()
        Me.COMcolAddress1 = New System.Windows.Forms.ColumnHeader()
        Me.COMcolAddress2 = New System.Windows.Forms.ColumnHeader()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.OleDbConnection1 = New System.Data.OleDb.OleDbConnection()
        Me.DA_tbl_PRINT_MGR = New System.Data.OleDb.OleDbDataAdapter()
        Me.DA_tbl_TEMPLATE_PRINT_SET = New System.Data.OleDb.OleDbDataAdapter()
        Me.DA_tbl_IMPOUNDS = New System.Data.OleDb.OleDbDataAdapter()
        Me.DA_tbl_TRANSPORTS = New System.Data.OleDb.OleDbDataAdapter()
        Me.DA_tbl_INTERESTED_PARTIES = New System.Data.OleDb.OleDbDataAdapter()
        Me.DA_tbl_PRINT_LOG = New System.Data.OleDb.OleDbDataAdapter()
        Me.DA_tbl_PRINT_CONFIG = New System.Data.OleDb.OleDbDataAdapter()
        Me.DA_tbl_COMPANY_INFO = New System.Data.OleDb.OleDbDataAdapter()
        Me.DA_tbl_LINKED_FILES = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand3 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand4 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand5 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand6 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand7 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand8 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand_PRINT_CONFIG = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbDeleteCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand3 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand3 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbDeleteCommand3 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand4 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand4 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbDeleteCommand4 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand5 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand5 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbDeleteCommand5 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand6 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand6 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbDeleteCommand6 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand7 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand7 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbDeleteCommand7 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand8 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand8 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbDeleteCommand8 = New System.Data.OleDb.OleDbCommand()
        Me.DS_tbl_PRINT_MGR1 = New TowAdmin.DS_tbl_PRINT_MGR()
        Me.DS_tbl_PRINT_MGR2 = New TowAdmin.DS_tbl_PRINT_MGR()
        Me.DS_tbl_PRINT_MGR3 = New TowAdmin.DS_tbl_PRINT_MGR()
        Me.DS_tbl_TEMPLATE_PRINT_SET1 = New TowAdmin.DS_tbl_TEMPLATE_PRINT_SET()
        Me.DS_tbl_IMPOUNDS1 = New TowAdmin.DS_tbl_IMPOUNDS()
        Me.DS_tbl_TRANSPORTS1 = New TowAdmin.DS_tbl_TRANSPORTS()
        Me.DS_tbl_DISPATCH1 = New TowAdmin.DS_tbl_DISPATCH()
        Me.DS_tbl_INTERESTED_PARTIES1 = New TowAdmin.DS_tbl_INTERESTED_PARTIES()
        Me.DS_tbl_PRINT_LOG1 = New TowAdmin.DS_tbl_PRINT_LOG()
        Me.DS_xds_ADDRESS1 = New TowAdmin.DS_xds_ADDRESS()
        Me.DS_tbl_PRINT_CONFIG1 = New TowAdmin.DS_tbl_PRINT_CONFIG()
        Me.DS_tbl_LINKED_FILES1 = New TowAdmin.DS_tbl_LINKED_FILES()
        CType(Me.DS_tbl_PRINT_MGR1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_PRINT_MGR2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_PRINT_MGR3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_TEMPLATE_PRINT_SET1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_IMPOUNDS1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_TRANSPORTS1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_DISPATCH1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_INTERESTED_PARTIES1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_PRINT_LOG1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_xds_ADDRESS1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_PRINT_CONFIG1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_LINKED_FILES1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DA_tbl_PRINT_MGR
        '
        Me.DA_tbl_PRINT_MGR.SelectCommand = Me.OleDbSelectCommand1
        Me.DA_tbl_PRINT_MGR.InsertCommand = Me.OleDbInsertCommand1
        Me.DA_tbl_PRINT_MGR.UpdateCommand = Me.OleDbUpdateCommand1
        Me.DA_tbl_PRINT_MGR.DeleteCommand = Me.OleDbDeleteCommand1
        Me.DA_tbl_PRINT_MGR.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_PRINT_MGR")})
        Me.OleDbSelectCommand1.CommandText = "SELECT PRINT_MGR_DATE, PRINT_MGR_ID, PRINT_MGR_INVOICE, PRINT_MGR_QTY, PRINT_MGR" &
    "_REPORT, PRINT_MGR_STATUS FROM tbl_PRINT_MGR"
        Me.OleDbSelectCommand1.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand1.CommandText = "INSERT INTO tbl_PRINT_MGR(PRINT_MGR_DATE, PRINT_MGR_INVOICE, PRINT_MGR_QTY, PRINT" &
    "_MGR_REPORT, PRINT_MGR_STATUS) VALUES (?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand1.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("PRINT_MGR_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "PRINT_MGR_DATE"), New System.Data.OleDb.OleDbParameter("PRINT_MGR_INVOICE", System.Data.OleDb.OleDbType.VarWChar, 50, "PRINT_MGR_INVOICE"), New System.Data.OleDb.OleDbParameter("PRINT_MGR_QTY", System.Data.OleDb.OleDbType.[Integer], 0, "PRINT_MGR_QTY"), New System.Data.OleDb.OleDbParameter("PRINT_MGR_REPORT", System.Data.OleDb.OleDbType.VarWChar, 50, "PRINT_MGR_REPORT"), New System.Data.OleDb.OleDbParameter("PRINT_MGR_STATUS", System.Data.OleDb.OleDbType.[Integer], 0, "PRINT_MGR_STATUS")})
        Me.OleDbUpdateCommand1.CommandText = "UPDATE tbl_PRINT_MGR SET PRINT_MGR_DATE = ?, PRINT_MGR_INVOICE = ?, PRINT_MGR_QT" &
    "Y = ?, PRINT_MGR_REPORT = ?, PRINT_MGR_STATUS = ? WHERE (PRINT_MGR_ID = ?)"
        Me.OleDbUpdateCommand1.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("PRINT_MGR_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "PRINT_MGR_DATE"), New System.Data.OleDb.OleDbParameter("PRINT_MGR_INVOICE", System.Data.OleDb.OleDbType.VarWChar, 50, "PRINT_MGR_INVOICE"), New System.Data.OleDb.OleDbParameter("PRINT_MGR_QTY", System.Data.OleDb.OleDbType.[Integer], 0, "PRINT_MGR_QTY"), New System.Data.OleDb.OleDbParameter("PRINT_MGR_REPORT", System.Data.OleDb.OleDbType.VarWChar, 50, "PRINT_MGR_REPORT"), New System.Data.OleDb.OleDbParameter("PRINT_MGR_STATUS", System.Data.OleDb.OleDbType.[Integer], 0, "PRINT_MGR_STATUS"), New System.Data.OleDb.OleDbParameter("Original_PRINT_MGR_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PRINT_MGR_ID", System.Data.DataRowVersion.Original, Nothing)})
        Me.OleDbDeleteCommand1.CommandText = "DELETE FROM tbl_PRINT_MGR WHERE (PRINT_MGR_ID = ?)"
        Me.OleDbDeleteCommand1.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_PRINT_MGR_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PRINT_MGR_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'DA_tbl_TEMPLATE_PRINT_SET
        '
        Me.DA_tbl_TEMPLATE_PRINT_SET.SelectCommand = Me.OleDbSelectCommand2
        Me.DA_tbl_TEMPLATE_PRINT_SET.InsertCommand = Me.OleDbInsertCommand2
        Me.DA_tbl_TEMPLATE_PRINT_SET.UpdateCommand = Me.OleDbUpdateCommand2
        Me.DA_tbl_TEMPLATE_PRINT_SET.DeleteCommand = Me.OleDbDeleteCommand2
        Me.DA_tbl_TEMPLATE_PRINT_SET.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_TEMPLATE_PRINT_SET")})
        Me.OleDbSelectCommand2.CommandText = "SELECT PRINT_SET_ID, PRINT_SET_NAME, PRINT_SET_QTY, PRINT_SET_REPORT_NAME FROM tbl_TEMPLATE_PRINT_SET"
        Me.OleDbSelectCommand2.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand2.CommandText = "INSERT INTO tbl_TEMPLATE_PRINT_SET(PRINT_SET_NAME, PRINT_SET_QTY, PRINT_SET_REPORT_NAME) VALUES (?, ?, ?)"
        Me.OleDbInsertCommand2.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("PRINT_SET_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, "PRINT_SET_NAME"), New System.Data.OleDb.OleDbParameter("PRINT_SET_QTY", System.Data.OleDb.OleDbType.[Integer], 0, "PRINT_SET_QTY"), New System.Data.OleDb.OleDbParameter("PRINT_SET_REPORT_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, "PRINT_SET_REPORT_NAME")})
        Me.OleDbUpdateCommand2.CommandText = "UPDATE tbl_TEMPLATE_PRINT_SET SET PRINT_SET_NAME = ?, PRINT_SET_QTY = ?, PRINT_SET_REPORT_NAME = ? WHERE (PRINT_SET_ID = ?)"
        Me.OleDbUpdateCommand2.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("PRINT_SET_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, "PRINT_SET_NAME"), New System.Data.OleDb.OleDbParameter("PRINT_SET_QTY", System.Data.OleDb.OleDbType.[Integer], 0, "PRINT_SET_QTY"), New System.Data.OleDb.OleDbParameter("PRINT_SET_REPORT_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, "PRINT_SET_REPORT_NAME"), New System.Data.OleDb.OleDbParameter("Original_PRINT_SET_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PRINT_SET_ID", System.Data.DataRowVersion.Original, Nothing)})
        Me.OleDbDeleteCommand2.CommandText = "DELETE FROM tbl_TEMPLATE_PRINT_SET WHERE (PRINT_SET_ID = ?)"
        Me.OleDbDeleteCommand2.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_PRINT_SET_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PRINT_SET_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'DA_tbl_PRINT_CONFIG
        '
        Me.DA_tbl_PRINT_CONFIG.SelectCommand = Me.OleDbSelectCommand8
        Me.DA_tbl_PRINT_CONFIG.InsertCommand = Me.OleDbInsertCommand7
        Me.DA_tbl_PRINT_CONFIG.UpdateCommand = Me.OleDbUpdateCommand7
        Me.DA_tbl_PRINT_CONFIG.DeleteCommand = Me.OleDbDeleteCommand7
        Me.DA_tbl_PRINT_CONFIG.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_PRINT_CONFIG")})
        Me.OleDbSelectCommand8.CommandText = "SELECT PRINT_DEFAULT_PRINTER, PRINT_DEFAULT_TRAY, PRINT_ENV_PRINTER, PRINT_ENV_TR" &
    "AY, PRINT_ID, PRINT_LABEL_PRINTER, PRINT_LABEL_TRAY FROM tbl_PRINT_CONFIG"
        Me.OleDbSelectCommand8.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand7.CommandText = "INSERT INTO tbl_PRINT_CONFIG(PRINT_DEFAULT_PRINTER, PRINT_DEFAULT_TRAY, PRINT_ENV" &
    "_PRINTER, PRINT_ENV_TRAY, PRINT_LABEL_PRINTER, PRINT_LABEL_TRAY) VALUES (?, ?, ?," &
    " ?, ?, ?)"
        Me.OleDbInsertCommand7.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand7.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("PRINT_DEFAULT_PRINTER", System.Data.OleDb.OleDbType.VarWChar, 100, "PRINT_DEFAULT_PRINTER"), New System.Data.OleDb.OleDbParameter("PRINT_DEFAULT_TRAY", System.Data.OleDb.OleDbType.VarWChar, 50, "PRINT_DEFAULT_TRAY"), New System.Data.OleDb.OleDbParameter("PRINT_ENV_PRINTER", System.Data.OleDb.OleDbType.VarWChar, 100, "PRINT_ENV_PRINTER"), New System.Data.OleDb.OleDbParameter("PRINT_ENV_TRAY", System.Data.OleDb.OleDbType.VarWChar, 50, "PRINT_ENV_TRAY"), New System.Data.OleDb.OleDbParameter("PRINT_LABEL_PRINTER", System.Data.OleDb.OleDbType.VarWChar, 100, "PRINT_LABEL_PRINTER"), New System.Data.OleDb.OleDbParameter("PRINT_LABEL_TRAY", System.Data.OleDb.OleDbType.VarWChar, 50, "PRINT_LABEL_TRAY")})
        Me.OleDbUpdateCommand7.CommandText = "UPDATE tbl_PRINT_CONFIG SET PRINT_DEFAULT_PRINTER = ?, PRINT_DEFAULT_TRAY = ?, P" &
    "RINT_ENV_PRINTER = ?, PRINT_ENV_TRAY = ?, PRINT_LABEL_PRINTER = ?, PRINT_LABEL_TR" &
    "AY = ? WHERE (PRINT_ID = ?)"
        Me.OleDbUpdateCommand7.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand7.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("PRINT_DEFAULT_PRINTER", System.Data.OleDb.OleDbType.VarWChar, 100, "PRINT_DEFAULT_PRINTER"), New System.Data.OleDb.OleDbParameter("PRINT_DEFAULT_TRAY", System.Data.OleDb.OleDbType.VarWChar, 50, "PRINT_DEFAULT_TRAY"), New System.Data.OleDb.OleDbParameter("PRINT_ENV_PRINTER", System.Data.OleDb.OleDbType.VarWChar, 100, "PRINT_ENV_PRINTER"), New System.Data.OleDb.OleDbParameter("PRINT_ENV_TRAY", System.Data.OleDb.OleDbType.VarWChar, 50, "PRINT_ENV_TRAY"), New System.Data.OleDb.OleDbParameter("PRINT_LABEL_PRINTER", System.Data.OleDb.OleDbType.VarWChar, 100, "PRINT_LABEL_PRINTER"), New System.Data.OleDb.OleDbParameter("PRINT_LABEL_TRAY", System.Data.OleDb.OleDbType.VarWChar, 50, "PRINT_LABEL_TRAY"), New System.Data.OleDb.OleDbParameter("Original_PRINT_ID", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PRINT_ID", System.Data.DataRowVersion.Original, Nothing)})
        Me.OleDbDeleteCommand7.CommandText = "DELETE FROM tbl_PRINT_CONFIG WHERE (PRINT_ID = ?)"
        Me.OleDbDeleteCommand7.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand7.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_PRINT_ID", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PRINT_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'DA_tbl_PRINT_LOG
        '
        Me.DA_tbl_PRINT_LOG.SelectCommand = Me.OleDbSelectCommand6
        Me.DA_tbl_PRINT_LOG.InsertCommand = Me.OleDbInsertCommand6
        Me.DA_tbl_PRINT_LOG.UpdateCommand = Me.OleDbUpdateCommand6
        Me.DA_tbl_PRINT_LOG.DeleteCommand = Me.OleDbDeleteCommand6
        Me.DA_tbl_PRINT_LOG.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_PRINT_LOG")})
        Me.OleDbSelectCommand6.CommandText = "SELECT PRINT_LOG_DATE, PRINT_LOG_ID, PRINT_LOG_INVOICE, PRINT_LOG_REPORT_ID FROM tbl_PRINT_LOG"
        Me.OleDbSelectCommand6.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand6.CommandText = "INSERT INTO tbl_PRINT_LOG(PRINT_LOG_DATE, PRINT_LOG_INVOICE, PRINT_LOG_REPORT_ID) VALUES (?, ?, ?)"
        Me.OleDbInsertCommand6.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand6.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("PRINT_LOG_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "PRINT_LOG_DATE"), New System.Data.OleDb.OleDbParameter("PRINT_LOG_INVOICE", System.Data.OleDb.OleDbType.VarWChar, 50, "PRINT_LOG_INVOICE"), New System.Data.OleDb.OleDbParameter("PRINT_LOG_REPORT_ID", System.Data.OleDb.OleDbType.VarWChar, 255, "PRINT_LOG_REPORT_ID")})
        Me.OleDbUpdateCommand6.CommandText = "UPDATE tbl_PRINT_LOG SET PRINT_LOG_DATE = ?, PRINT_LOG_INVOICE = ?, PRINT_LOG_REPORT_ID = ? WHERE (PRINT_LOG_ID = ?)"
        Me.OleDbUpdateCommand6.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand6.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("PRINT_LOG_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "PRINT_LOG_DATE"), New System.Data.OleDb.OleDbParameter("PRINT_LOG_INVOICE", System.Data.OleDb.OleDbType.VarWChar, 50, "PRINT_LOG_INVOICE"), New System.Data.OleDb.OleDbParameter("PRINT_LOG_REPORT_ID", System.Data.OleDb.OleDbType.VarWChar, 255, "PRINT_LOG_REPORT_ID"), New System.Data.OleDb.OleDbParameter("Original_PRINT_LOG_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PRINT_LOG_ID", System.Data.DataRowVersion.Original, Nothing)})
        Me.OleDbDeleteCommand6.CommandText = "DELETE FROM tbl_PRINT_LOG WHERE (PRINT_LOG_ID = ?)"
        Me.OleDbDeleteCommand6.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand6.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_PRINT_LOG_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PRINT_LOG_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'DA_tbl_IMPOUNDS
        '
        Me.DA_tbl_IMPOUNDS.SelectCommand = Me.OleDbSelectCommand3
        Me.DA_tbl_IMPOUNDS.InsertCommand = Me.OleDbInsertCommand5
        Me.DA_tbl_IMPOUNDS.UpdateCommand = Me.OleDbUpdateCommand5
        Me.DA_tbl_IMPOUNDS.DeleteCommand = Me.OleDbDeleteCommand5
        Me.DA_tbl_IMPOUNDS.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_IMPOUNDS")})
        Me.OleDbSelectCommand3.CommandText = "SELECT INVOICE_NUMBER FROM tbl_IMPOUNDS"
        Me.OleDbSelectCommand3.Connection = Me.OleDbConnection1
        '
        'DA_tbl_TRANSPORTS
        '
        Me.DA_tbl_TRANSPORTS.SelectCommand = Me.OleDbSelectCommand4
        Me.DA_tbl_TRANSPORTS.InsertCommand = Me.OleDbInsertCommand3
        Me.DA_tbl_TRANSPORTS.UpdateCommand = Me.OleDbUpdateCommand3
        Me.DA_tbl_TRANSPORTS.DeleteCommand = Me.OleDbDeleteCommand3
        Me.DA_tbl_TRANSPORTS.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_TRANSPORTS")})
        Me.OleDbSelectCommand4.CommandText = "SELECT INVOICE_NUMBER FROM tbl_TRANSPORTS"
        Me.OleDbSelectCommand4.Connection = Me.OleDbConnection1
        '
        'DA_tbl_INTERESTED_PARTIES
        '
        Me.DA_tbl_INTERESTED_PARTIES.SelectCommand = Me.OleDbSelectCommand5
        Me.DA_tbl_INTERESTED_PARTIES.InsertCommand = Me.OleDbInsertCommand4
        Me.DA_tbl_INTERESTED_PARTIES.UpdateCommand = Me.OleDbUpdateCommand4
        Me.DA_tbl_INTERESTED_PARTIES.DeleteCommand = Me.OleDbDeleteCommand4
        Me.DA_tbl_INTERESTED_PARTIES.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_INTERESTED_PARTIES")})
        Me.OleDbSelectCommand5.CommandText = "SELECT IP_ADDRESS, IP_CITY, IP_ID, IP_NAME, IP_NOTES, IP_PHONE, IP_STATE, IP_TYPE, IP_ZIP, IP_INVOICE_NUMBER FROM tbl_INTERESTED_PARTIES"
        Me.OleDbSelectCommand5.Connection = Me.OleDbConnection1
        '
        'DA_tbl_LINKED_FILES
        '
        Me.DA_tbl_LINKED_FILES.SelectCommand = Me.OleDbSelectCommand7
        Me.DA_tbl_LINKED_FILES.InsertCommand = Me.OleDbInsertCommand8
        Me.DA_tbl_LINKED_FILES.UpdateCommand = Me.OleDbUpdateCommand8
        Me.DA_tbl_LINKED_FILES.DeleteCommand = Me.OleDbDeleteCommand8
        Me.DA_tbl_LINKED_FILES.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_LINKED_FILES")})
        Me.OleDbSelectCommand7.CommandText = "SELECT LINKED_FILE_INVOICE_NUMBER, LINKED_FILE_LOCATION FROM tbl_LINKED_FILES"
        Me.OleDbSelectCommand7.Connection = Me.OleDbConnection1
        '
        'DA_tbl_COMPANY_INFO
        '
        Me.DA_tbl_COMPANY_INFO.SelectCommand = Me.OleDbSelectCommand_PRINT_CONFIG
        Me.DA_tbl_COMPANY_INFO.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_COMPANY_INFO")})
        Me.OleDbSelectCommand_PRINT_CONFIG.CommandText = "SELECT AUCTION_ADDRESS, AUCTION_CITY, AUCTION_STATE, AUCTION_TIME, AUCTION_ZIP, AUTHORIZED_AGENT, BASE_RATE, " &
            "COMPANY_COUNTY, COMPANY_FAX, COMPANY_NAME, COMPANY_PHONE, COMPANY_STATE, FINANCE_CHARGE, LATE_FEE, MAILING_ADDRESS, MAILING_CITY, MAILING_STATE, " &
            "MAILING_ZIP, MILEAGE_RATE, RTTO, STREET_ADDRESS, STREET_CITY, STREET_STATE, STREET_ZIP, TAX_ID, TAX_RATE FROM tbl_COMPANY_INFO"
        Me.OleDbSelectCommand_PRINT_CONFIG.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand3.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand3.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand3.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand4.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand4.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand4.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand5.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand5.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand5.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand8.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand8.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand8.Connection = Me.OleDbConnection1
        Me.DS_tbl_PRINT_MGR1.DataSetName = "DS_tbl_PRINT_MGR"
        Me.DS_tbl_PRINT_MGR1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_PRINT_MGR2.DataSetName = "DS_tbl_PRINT_MGR"
        Me.DS_tbl_PRINT_MGR2.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_PRINT_MGR3.DataSetName = "DS_tbl_PRINT_MGR"
        Me.DS_tbl_PRINT_MGR3.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_TEMPLATE_PRINT_SET1.DataSetName = "DS_tbl_TEMPLATE_PRINT_SET"
        Me.DS_tbl_TEMPLATE_PRINT_SET1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_IMPOUNDS1.DataSetName = "DS_tbl_IMPOUNDS"
        Me.DS_tbl_IMPOUNDS1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_TRANSPORTS1.DataSetName = "DS_tbl_TRANSPORTS"
        Me.DS_tbl_TRANSPORTS1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_DISPATCH1.DataSetName = "DS_tbl_DISPATCH"
        Me.DS_tbl_DISPATCH1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_INTERESTED_PARTIES1.DataSetName = "DS_tbl_INTERESTED_PARTIES"
        Me.DS_tbl_INTERESTED_PARTIES1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_PRINT_LOG1.DataSetName = "DS_tbl_PRINT_LOG"
        Me.DS_tbl_PRINT_LOG1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_xds_ADDRESS1.DataSetName = "DS_xds_ADDRESS"
        Me.DS_xds_ADDRESS1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_PRINT_CONFIG1.DataSetName = "DS_tbl_PRINT_CONFIG"
        Me.DS_tbl_PRINT_CONFIG1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_LINKED_FILES1.DataSetName = "DS_tbl_LINKED_FILES"
        Me.DS_tbl_LINKED_FILES1.Locale = New System.Globalization.CultureInfo("en-US")
        '
        'Timers: Timer1 polls the start-up flags, Timer2 runs the active queue (intervals set in code)
        '
        '
        'lvwPendingPrintQueue and lvwActivePrintQueue: ID, quantity, invoice, report
        '
        Me.lvwPendingPrintQueue.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ToPrintcolPrintID, Me.ToPrintcolQTY, Me.ToPrintcolInvoice, Me.ToPrintcolReportType})
        Me.lvwActivePrintQueue.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.PrintcolPrintID, Me.PrintcolQTY, Me.PrintcolInvoice, Me.PrintcolReportType})
        Me.ToPrintcolPrintID.Text = "ID"
        Me.ToPrintcolQTY.Text = "QTY"
        Me.ToPrintcolInvoice.Text = "Invoice"
        Me.ToPrintcolInvoice.Width = 100
        Me.ToPrintcolReportType.Text = "Report"
        Me.ToPrintcolReportType.Width = 260
        Me.PrintcolPrintID.Text = "ID"
        Me.PrintcolQTY.Text = "QTY"
        Me.PrintcolInvoice.Text = "Invoice"
        Me.PrintcolInvoice.Width = 100
        Me.PrintcolReportType.Text = "Report"
        Me.PrintcolReportType.Width = 260
        For Each lvw As System.Windows.Forms.ListView In New System.Windows.Forms.ListView() {Me.lvwPendingPrintQueue, Me.lvwActivePrintQueue, Me.COMlvwPrintList}
            lvw.View = System.Windows.Forms.View.Details
            lvw.FullRowSelect = True
            lvw.HideSelection = False
            lvw.Dock = System.Windows.Forms.DockStyle.Fill
        Next
        Me.lvwPendingPrintQueue.Name = "lvwPendingPrintQueue"
        Me.lvwActivePrintQueue.Name = "lvwActivePrintQueue"
        '
        'pnlBase1: the job entry
        '
        Me.pnlBase1.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblInvoiceNumber, Me.txtInvoiceNumber, Me.lblReportType, Me.cboReportType, Me.lblQTY, Me.txtQTY,
            Me.btnAddToSchedule, Me.btnAddToPrint, Me.btnPrintSet, Me.btnPrintConfig, Me.btnRefreshAll, Me.chkActivatePM, Me.chkGenerateLienCopy})
        Me.pnlBase1.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlBase1.Name = "pnlBase1"
        Me.pnlBase1.Size = New System.Drawing.Size(760, 90)
        Me.lblInvoiceNumber.Location = New System.Drawing.Point(8, 10)
        Me.lblInvoiceNumber.Size = New System.Drawing.Size(100, 20)
        Me.lblInvoiceNumber.Text = "Invoice Number"
        Me.txtInvoiceNumber.Location = New System.Drawing.Point(110, 8)
        Me.txtInvoiceNumber.Name = "txtInvoiceNumber"
        Me.txtInvoiceNumber.Size = New System.Drawing.Size(120, 20)
        Me.lblReportType.Location = New System.Drawing.Point(240, 10)
        Me.lblReportType.Size = New System.Drawing.Size(50, 20)
        Me.lblReportType.Text = "Report"
        Me.cboReportType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboReportType.Location = New System.Drawing.Point(290, 8)
        Me.cboReportType.Name = "cboReportType"
        Me.cboReportType.Size = New System.Drawing.Size(330, 21)
        Me.lblQTY.Location = New System.Drawing.Point(630, 10)
        Me.lblQTY.Size = New System.Drawing.Size(35, 20)
        Me.lblQTY.Text = "QTY"
        Me.txtQTY.Enabled = False
        Me.txtQTY.Location = New System.Drawing.Point(665, 8)
        Me.txtQTY.Name = "txtQTY"
        Me.txtQTY.Size = New System.Drawing.Size(40, 20)
        Me.btnAddToSchedule.Location = New System.Drawing.Point(8, 36)
        Me.btnAddToSchedule.Size = New System.Drawing.Size(110, 24)
        Me.btnAddToSchedule.Text = "Add to Queue"
        Me.btnAddToPrint.Location = New System.Drawing.Point(124, 36)
        Me.btnAddToPrint.Size = New System.Drawing.Size(110, 24)
        Me.btnAddToPrint.Text = "Print Now"
        Me.btnPrintSet.Location = New System.Drawing.Point(240, 36)
        Me.btnPrintSet.Size = New System.Drawing.Size(110, 24)
        Me.btnPrintSet.Text = "Print Sets"
        Me.btnPrintConfig.Location = New System.Drawing.Point(356, 36)
        Me.btnPrintConfig.Size = New System.Drawing.Size(110, 24)
        Me.btnPrintConfig.Text = "Printers"
        Me.btnRefreshAll.Location = New System.Drawing.Point(472, 36)
        Me.btnRefreshAll.Size = New System.Drawing.Size(110, 24)
        Me.btnRefreshAll.Text = "Refresh"
        Me.chkActivatePM.Location = New System.Drawing.Point(8, 64)
        Me.chkActivatePM.Name = "chkActivatePM"
        Me.chkActivatePM.Size = New System.Drawing.Size(200, 20)
        Me.chkActivatePM.Text = "Activate Print Manager"
        Me.chkGenerateLienCopy.Location = New System.Drawing.Point(220, 64)
        Me.chkGenerateLienCopy.Name = "chkGenerateLienCopy"
        Me.chkGenerateLienCopy.Size = New System.Drawing.Size(200, 20)
        Me.chkGenerateLienCopy.Text = "Generate Lien Copy"
        '
        'ToPrintgbxPrintQueue (pending) and PrintgbxPrintQueue (active)
        '
        Me.pnlBase101.Controls.AddRange(New System.Windows.Forms.Control() {Me.btnPrintAll, Me.btnPrintSelected, Me.btnRemovePending})
        Me.pnlBase101.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlBase101.Size = New System.Drawing.Size(370, 32)
        Me.btnPrintAll.Location = New System.Drawing.Point(4, 4)
        Me.btnPrintAll.Size = New System.Drawing.Size(100, 24)
        Me.btnPrintAll.Text = "Print All"
        Me.btnPrintSelected.Location = New System.Drawing.Point(108, 4)
        Me.btnPrintSelected.Size = New System.Drawing.Size(100, 24)
        Me.btnPrintSelected.Text = "Print Selected"
        Me.btnRemovePending.Location = New System.Drawing.Point(212, 4)
        Me.btnRemovePending.Size = New System.Drawing.Size(100, 24)
        Me.btnRemovePending.Text = "Remove"
        Me.ToPrintgbxPrintQueue.Controls.AddRange(New System.Windows.Forms.Control() {Me.lvwPendingPrintQueue, Me.pnlBase101})
        Me.ToPrintgbxPrintQueue.Dock = System.Windows.Forms.DockStyle.Top
        Me.ToPrintgbxPrintQueue.Size = New System.Drawing.Size(760, 200)
        Me.ToPrintgbxPrintQueue.Text = "Pending Print Queue"
        Me.pnlBase102.Controls.AddRange(New System.Windows.Forms.Control() {Me.btnSuspendPrint, Me.btnSuspendAll, Me.btnCancelPrint})
        Me.pnlBase102.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlBase102.Size = New System.Drawing.Size(370, 32)
        Me.btnSuspendPrint.Location = New System.Drawing.Point(4, 4)
        Me.btnSuspendPrint.Size = New System.Drawing.Size(100, 24)
        Me.btnSuspendPrint.Text = "Suspend"
        Me.btnSuspendAll.Location = New System.Drawing.Point(108, 4)
        Me.btnSuspendAll.Size = New System.Drawing.Size(100, 24)
        Me.btnSuspendAll.Text = "Suspend All"
        Me.btnCancelPrint.Location = New System.Drawing.Point(212, 4)
        Me.btnCancelPrint.Size = New System.Drawing.Size(100, 24)
        Me.btnCancelPrint.Text = "Cancel"
        Me.PrintgbxPrintQueue.Controls.AddRange(New System.Windows.Forms.Control() {Me.lvwActivePrintQueue, Me.pnlBase102})
        Me.PrintgbxPrintQueue.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PrintgbxPrintQueue.Text = "Active Print Queue"
        Me.pnlBase2.Controls.AddRange(New System.Windows.Forms.Control() {Me.PrintgbxPrintQueue, Me.ToPrintgbxPrintQueue})
        Me.pnlBase2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TPPrintQueue.Controls.AddRange(New System.Windows.Forms.Control() {Me.pnlBase2, Me.pnlBase1})
        Me.TPPrintQueue.Name = "TPPrintQueue"
        Me.TPPrintQueue.Text = "Print Queue"
        '
        'TPCertofMail: the mailing log, certificate of mailing, labels and envelopes
        '
        Me.COMpnlBase1.Controls.AddRange(New System.Windows.Forms.Control() {Me.COMdtpStart, Me.COMdtpEnd, Me.COMbtnLoad, Me.COMchkReportFilter, Me.COMclbReportFilter,
            Me.COMlbl1stClass, Me.COMtxt1stClass, Me.COMlblCertified, Me.COMtxtCertified, Me.COMlblCertBundle, Me.COMtxtCertBundle, Me.COMchkCertBundle,
            Me.COMlblCertifiedTypes, Me.COMchkCertTypeRO, Me.COMchkCertTypeLO, Me.COMcboCompany, Me.COMbtnPrintCertofMail, Me.COMchkPrintLabels,
            Me.COMbtnPrintLabels, Me.COMchkPrintEnvelopes, Me.COMcboEnvelopes, Me.COMbtnPrintEnv, Me.COMbtnCheckToggle})
        Me.COMpnlBase1.Dock = System.Windows.Forms.DockStyle.Top
        Me.COMpnlBase1.Size = New System.Drawing.Size(760, 150)
        Me.COMdtpStart.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.COMdtpStart.Location = New System.Drawing.Point(8, 8)
        Me.COMdtpStart.Name = "COMdtpStart"
        Me.COMdtpStart.Size = New System.Drawing.Size(100, 20)
        Me.COMdtpEnd.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.COMdtpEnd.Location = New System.Drawing.Point(114, 8)
        Me.COMdtpEnd.Name = "COMdtpEnd"
        Me.COMdtpEnd.Size = New System.Drawing.Size(100, 20)
        Me.COMbtnLoad.Location = New System.Drawing.Point(220, 6)
        Me.COMbtnLoad.Size = New System.Drawing.Size(80, 24)
        Me.COMbtnLoad.Text = "Load"
        Me.COMchkReportFilter.Location = New System.Drawing.Point(8, 36)
        Me.COMchkReportFilter.Size = New System.Drawing.Size(110, 20)
        Me.COMchkReportFilter.Text = "Report Filter"
        Me.COMclbReportFilter.CheckOnClick = True
        Me.COMclbReportFilter.Enabled = False
        Me.COMclbReportFilter.Location = New System.Drawing.Point(8, 58)
        Me.COMclbReportFilter.Size = New System.Drawing.Size(292, 84)
        Me.COMlbl1stClass.Location = New System.Drawing.Point(310, 10)
        Me.COMlbl1stClass.Size = New System.Drawing.Size(80, 20)
        Me.COMlbl1stClass.Text = "1st Class"
        Me.COMtxt1stClass.Location = New System.Drawing.Point(390, 8)
        Me.COMtxt1stClass.Size = New System.Drawing.Size(60, 20)
        Me.COMlblCertified.Location = New System.Drawing.Point(310, 34)
        Me.COMlblCertified.Size = New System.Drawing.Size(80, 20)
        Me.COMlblCertified.Text = "Certified"
        Me.COMtxtCertified.Location = New System.Drawing.Point(390, 32)
        Me.COMtxtCertified.Size = New System.Drawing.Size(60, 20)
        Me.COMlblCertBundle.Location = New System.Drawing.Point(310, 58)
        Me.COMlblCertBundle.Size = New System.Drawing.Size(80, 20)
        Me.COMlblCertBundle.Text = "Bundle #"
        Me.COMtxtCertBundle.Location = New System.Drawing.Point(390, 56)
        Me.COMtxtCertBundle.Size = New System.Drawing.Size(60, 20)
        Me.COMchkCertBundle.Location = New System.Drawing.Point(456, 56)
        Me.COMchkCertBundle.Size = New System.Drawing.Size(80, 20)
        Me.COMchkCertBundle.Text = "Bundle"
        Me.COMlblCertifiedTypes.Location = New System.Drawing.Point(310, 82)
        Me.COMlblCertifiedTypes.Size = New System.Drawing.Size(80, 20)
        Me.COMlblCertifiedTypes.Text = "Certified to"
        Me.COMchkCertTypeRO.Location = New System.Drawing.Point(390, 80)
        Me.COMchkCertTypeRO.Size = New System.Drawing.Size(50, 20)
        Me.COMchkCertTypeRO.Text = "RO"
        Me.COMchkCertTypeLO.Location = New System.Drawing.Point(440, 80)
        Me.COMchkCertTypeLO.Size = New System.Drawing.Size(50, 20)
        Me.COMchkCertTypeLO.Text = "LO"
        Me.COMcboCompany.DataSource = Me.DS_xds_ADDRESS1.tbl_COMPANY_INFO
        Me.COMcboCompany.DisplayMember = "COMPANY_NAME"
        Me.COMcboCompany.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.COMcboCompany.Location = New System.Drawing.Point(310, 106)
        Me.COMcboCompany.Size = New System.Drawing.Size(226, 21)
        Me.COMbtnPrintCertofMail.Location = New System.Drawing.Point(546, 6)
        Me.COMbtnPrintCertofMail.Size = New System.Drawing.Size(200, 24)
        Me.COMbtnPrintCertofMail.Text = "Print Certificate of Mailing"
        Me.COMchkPrintLabels.Location = New System.Drawing.Point(546, 34)
        Me.COMchkPrintLabels.Size = New System.Drawing.Size(90, 20)
        Me.COMchkPrintLabels.Text = "Labels"
        Me.COMbtnPrintLabels.Location = New System.Drawing.Point(646, 32)
        Me.COMbtnPrintLabels.Size = New System.Drawing.Size(100, 24)
        Me.COMbtnPrintLabels.Text = "Print Labels"
        Me.COMchkPrintEnvelopes.Location = New System.Drawing.Point(546, 60)
        Me.COMchkPrintEnvelopes.Size = New System.Drawing.Size(90, 20)
        Me.COMchkPrintEnvelopes.Text = "Envelopes"
        Me.COMcboEnvelopes.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.COMcboEnvelopes.Items.AddRange(New Object() {"With Return Address", "Without Return Address", "(CENTER 1.25'')", "(CENTER 0.5'')",
            "(CENTER w/o RA 1.25'')", "(CENTER w/o RA 0.5'')", "(LEFT 1.25'')", "(LEFT 0.5'')", "(LEFT w/o RA 1.25'')", "(LEFT w/o RA 0.5'')",
            "(RIGHT 1.25'')", "(RIGHT 0.5'')", "(RIGHT w/o RA 1.25'')", "(RIGHT w/o RA 0.5'')"})
        Me.COMcboEnvelopes.Location = New System.Drawing.Point(546, 84)
        Me.COMcboEnvelopes.Size = New System.Drawing.Size(200, 21)
        Me.COMbtnPrintEnv.Location = New System.Drawing.Point(646, 108)
        Me.COMbtnPrintEnv.Size = New System.Drawing.Size(100, 24)
        Me.COMbtnPrintEnv.Text = "Print Envelopes"
        Me.COMbtnCheckToggle.Location = New System.Drawing.Point(546, 108)
        Me.COMbtnCheckToggle.Size = New System.Drawing.Size(94, 24)
        Me.COMbtnCheckToggle.Text = "Check All"
        Me.COMlvwPrintList.CheckBoxes = True
        Me.COMlvwPrintList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.COMcolChecked, Me.COMcolInvoice, Me.COMcolReportType, Me.COMcolType,
            Me.COMcolName, Me.COMcolAddress1, Me.COMcolAddress2, Me.COMcolCertified, Me.COMcolPlate})
        Me.COMlvwPrintList.Name = "COMlvwPrintList"
        Me.COMcolChecked.Width = 90
        Me.COMcolInvoice.Text = "Invoice"
        Me.COMcolReportType.Text = "Report"
        Me.COMcolReportType.Width = 160
        Me.COMcolType.Text = "To"
        Me.COMcolName.Text = "Name"
        Me.COMcolName.Width = 140
        Me.COMcolAddress1.Text = "Address"
        Me.COMcolAddress1.Width = 140
        Me.COMcolAddress2.Text = "City, State, Zip"
        Me.COMcolAddress2.Width = 140
        Me.COMcolCertified.Text = "Certified"
        Me.COMcolPlate.Text = "Plate"
        Me.COMpnlBase2.Controls.Add(Me.COMlvwPrintList)
        Me.COMpnlBase2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TPCertofMail.Controls.AddRange(New System.Windows.Forms.Control() {Me.COMpnlBase2, Me.COMpnlBase1})
        Me.TPCertofMail.Name = "TPCertofMail"
        Me.TPCertofMail.Text = "Certificate of Mailing"
        '
        'TC_Main
        '
        Me.TC_Main.Controls.AddRange(New System.Windows.Forms.Control() {Me.TPPrintQueue, Me.TPCertofMail})
        Me.TC_Main.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TC_Main.Name = "TC_Main"
        '
        'PrintManager
        '
        Me.ClientSize = New System.Drawing.Size(780, 560)
        Me.Controls.Add(Me.TC_Main)
        Me.Name = "PrintManager"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Print Manager"
        CType(Me.DS_tbl_PRINT_MGR1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_PRINT_MGR2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_PRINT_MGR3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_TEMPLATE_PRINT_SET1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_IMPOUNDS1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_TRANSPORTS1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_DISPATCH1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_INTERESTED_PARTIES1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_PRINT_LOG1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_xds_ADDRESS1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_PRINT_CONFIG1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_LINKED_FILES1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
    End Sub

End Class
