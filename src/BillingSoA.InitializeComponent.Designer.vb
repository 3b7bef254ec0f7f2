Partial Class BillingSoA
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(BillingSoA))
        Me.MainMenu1 = New System.Windows.Forms.MainMenu(Me.components)
        Me.mnuFile = New System.Windows.Forms.MenuItem()
        Me.mnuClose = New System.Windows.Forms.MenuItem()
        Me.mnuView = New System.Windows.Forms.MenuItem()
        Me.mnuImpoundAR = New System.Windows.Forms.MenuItem()
        Me.mnuTransportAR = New System.Windows.Forms.MenuItem()
        Me.MenuItem2 = New System.Windows.Forms.MenuItem()
        Me.mnuViewCustomers = New System.Windows.Forms.MenuItem()
        Me.mnuPrint = New System.Windows.Forms.MenuItem()
        Me.mnuPrintAllAR = New System.Windows.Forms.MenuItem()
        Me.mnuPrintAllARImpound = New System.Windows.Forms.MenuItem()
        Me.mnuPrintAllARImpoundVehicle = New System.Windows.Forms.MenuItem()
        Me.MenuItem1 = New System.Windows.Forms.MenuItem()
        Me.mnuPrintAllARTransport = New System.Windows.Forms.MenuItem()
        Me.mnuPrintAllARTransportVehicle = New System.Windows.Forms.MenuItem()
        Me.mnuPrintAllARTransportCredit = New System.Windows.Forms.MenuItem()
        Me.mnuPrintAllARTransportInvoices = New System.Windows.Forms.MenuItem()
        Me.mnuPrintAllARTransportInvoicesOnly = New System.Windows.Forms.MenuItem()
        Me.mnuPrintAllARTransportInvoicesOnlyPDF = New System.Windows.Forms.MenuItem()
        Me.mnuPrintAllARTransportStatementPDF = New System.Windows.Forms.MenuItem()
        Me.mnuPrintSelected = New System.Windows.Forms.MenuItem()
        Me.mnuPrintSelectedImpound = New System.Windows.Forms.MenuItem()
        Me.mnuPrintSelectedImpoundVehicle = New System.Windows.Forms.MenuItem()
        Me.MenuItem3 = New System.Windows.Forms.MenuItem()
        Me.mnuPrintSelectedTransport = New System.Windows.Forms.MenuItem()
        Me.mnuPrintSelectedTransportVehicle = New System.Windows.Forms.MenuItem()
        Me.mnuPrintSelectedTransportCredit = New System.Windows.Forms.MenuItem()
        Me.mnuPrintSelectedTransportInvoices = New System.Windows.Forms.MenuItem()
        Me.mnuPrintSelectedTransportInvoicesOnly = New System.Windows.Forms.MenuItem()
        Me.mnuPrintSelectedTransportInvoicesOnlyPDF = New System.Windows.Forms.MenuItem()
        Me.mnuPrintSelectedTransportStatementPDF = New System.Windows.Forms.MenuItem()
        Me.OleDbConnection1 = New System.Data.OleDb.OleDbConnection()
        Me.DA_tbl_BILLING = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbDeleteCommand3 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand3 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand3 = New System.Data.OleDb.OleDbCommand()
        Me.DA_Print_Data = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbSelectCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.DA_TRN_Print_Data = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbSelectCommand3 = New System.Data.OleDb.OleDbCommand()
        Me.DS_IMP_Print_Data1 = New TowAdmin.DS_IMP_Print_Data()
        Me.DS_TRN_Print_Data1 = New TowAdmin.DS_TRN_Print_Data()
        Me.DA_TRN_Payments = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbSelectCommand7 = New System.Data.OleDb.OleDbCommand()
        Me.DA_IMP_Payments = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbSelectCommand5 = New System.Data.OleDb.OleDbCommand()
        Me.DA_TRN_Charges = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbSelectCommand6 = New System.Data.OleDb.OleDbCommand()
        Me.DA_IMP_Charges = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbSelectCommand4 = New System.Data.OleDb.OleDbCommand()
        Me.DS_tbl_BILLING1 = New TowAdmin.DS_tbl_BILLING()
        Me.DS_IMP_Print_Data2 = New TowAdmin.DS_IMP_Print_Data()
        Me.DS_TRN_Print_Data2 = New TowAdmin.DS_TRN_Print_Data()
        Me.DS_IMP_Print_Data3 = New TowAdmin.DS_IMP_Print_Data()
        Me.DS_TRN_Print_Data3 = New TowAdmin.DS_TRN_Print_Data()
        Me.pnlInvoceDetails = New System.Windows.Forms.Panel()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.lvwInvoiceDetails = New System.Windows.Forms.ListView()
        Me.colInvoiceNumber = New System.Windows.Forms.ColumnHeader()
        Me.colInvoiceDate = New System.Windows.Forms.ColumnHeader()
        Me.colInvoicePO = New System.Windows.Forms.ColumnHeader()
        Me.colInvoiceBalance = New System.Windows.Forms.ColumnHeader()
        Me.pnlCustomerList = New System.Windows.Forms.Panel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.lvwCustomerList = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader()
        Me.DA_tbl_LIEN_CA = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand8 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.DS_tbl_LIEN_CA1 = New TowAdmin.DS_tbl_LIEN_CA()
        Me.DS_tbl_LIEN_CA2 = New TowAdmin.DS_tbl_LIEN_CA()
        Me.DS_tbl_LIEN_IN1 = New TowAdmin.DS_tbl_LIEN_IN()
        Me.DA_tbl_LIEN_IN = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbDeleteCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand9 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.DS_tbl_LIEN_IN2 = New TowAdmin.DS_tbl_LIEN_IN()
        Me.pnlControls = New System.Windows.Forms.Panel()
        Me.dtpStartingDate = New System.Windows.Forms.DateTimePicker()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.dtpClosingDate = New System.Windows.Forms.DateTimePicker()
        Me.lblClosingDate = New System.Windows.Forms.Label()
        Me.btnViewSTD = New System.Windows.Forms.Button()
        Me.btnViewIMP = New System.Windows.Forms.Button()
        Me.OleDbSelectCommand10 = New System.Data.OleDb.OleDbCommand()
        Me.DA_tbl_VERSIONS = New System.Data.OleDb.OleDbDataAdapter()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TP_Billing = New System.Windows.Forms.TabPage()
        Me.splCustomerInvoice = New System.Windows.Forms.Splitter()
        Me.TP_Collections = New System.Windows.Forms.TabPage()
        Me.COLlvwInvoiceList = New System.Windows.Forms.ListView()
        Me.COLcolInvoice = New System.Windows.Forms.ColumnHeader()
        Me.COLcolReady = New System.Windows.Forms.ColumnHeader()
        Me.COLcolDate = New System.Windows.Forms.ColumnHeader()
        Me.COLcolBalance = New System.Windows.Forms.ColumnHeader()
        Me.COLcolType = New System.Windows.Forms.ColumnHeader()
        Me.COLpnlControls = New System.Windows.Forms.Panel()
        Me.COLlblReportDescription = New System.Windows.Forms.Label()
        Me.COLbtnSelectAll = New System.Windows.Forms.Button()
        Me.COLdtpDate = New System.Windows.Forms.DateTimePicker()
        Me.COLcboActionType = New System.Windows.Forms.ComboBox()
        Me.COLcboReportType = New System.Windows.Forms.ComboBox()
        Me.COLbtnRunReport = New System.Windows.Forms.Button()
        Me.COLbtnExecute = New System.Windows.Forms.Button()
        Me.DA_tbl_RC_DATA = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbDeleteCommand11 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand11 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand20 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand11 = New System.Data.OleDb.OleDbCommand()
        Me.DS_tbl_RC_DATA1 = New TowAdmin.DS_tbl_RC_DATA()
        Me.DA_tbl_TRANSPORTS = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand3 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand4 = New System.Data.OleDb.OleDbCommand()
        Me.DS_tbl_TRANSPORTS1 = New TowAdmin.DS_tbl_TRANSPORTS()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        CType(Me.DS_IMP_Print_Data1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_TRN_Print_Data1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_BILLING1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_IMP_Print_Data2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_TRN_Print_Data2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_IMP_Print_Data3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_TRN_Print_Data3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlInvoceDetails.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.pnlCustomerList.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.DS_tbl_LIEN_CA1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_LIEN_CA2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_LIEN_IN1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_LIEN_IN2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlControls.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TP_Billing.SuspendLayout()
        Me.TP_Collections.SuspendLayout()
        Me.COLpnlControls.SuspendLayout()
        CType(Me.DS_tbl_RC_DATA1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_TRANSPORTS1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuFile, Me.mnuView, Me.mnuPrint})
        '
        'mnuFile
        '
        Me.mnuFile.Index = 0
        Me.mnuFile.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuClose})
        Me.mnuFile.Text = "File"
        '
        'mnuClose
        '
        Me.mnuClose.Index = 0
        Me.mnuClose.Text = "Close"
        '
        'mnuView
        '
        Me.mnuView.Index = 1
        Me.mnuView.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuImpoundAR, Me.mnuTransportAR, Me.MenuItem2, Me.mnuViewCustomers})
        Me.mnuView.Text = "View"
        '
        'mnuImpoundAR
        '
        Me.mnuImpoundAR.Index = 0
        Me.mnuImpoundAR.Text = "Statement of Accounts for Impound Tow Invoices"
        '
        'mnuTransportAR
        '
        Me.mnuTransportAR.Index = 1
        Me.mnuTransportAR.Text = "Statement of Accounts for Standard Tow Invoices"
        '
        'MenuItem2
        '
        Me.MenuItem2.Index = 2
        Me.MenuItem2.Text = "-"
        '
        'mnuViewCustomers
        '
        Me.mnuViewCustomers.Index = 3
        Me.mnuViewCustomers.Text = "List All Customer Accounts"
        '
        'mnuPrint
        '
        Me.mnuPrint.Index = 2
        Me.mnuPrint.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuPrintAllAR, Me.mnuPrintSelected})
        Me.mnuPrint.Text = "Print"
        '
        'mnuPrintAllAR
        '
        Me.mnuPrintAllAR.Index = 0
        Me.mnuPrintAllAR.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuPrintAllARImpound, Me.mnuPrintAllARImpoundVehicle, Me.MenuItem1, Me.mnuPrintAllARTransport, Me.mnuPrintAllARTransportVehicle, Me.mnuPrintAllARTransportCredit, Me.mnuPrintAllARTransportInvoices, Me.mnuPrintAllARTransportInvoicesOnly, Me.mnuPrintAllARTransportInvoicesOnlyPDF, Me.mnuPrintAllARTransportStatementPDF})
        Me.mnuPrintAllAR.Text = "All Accounts Due"
        '
        'mnuPrintAllARImpound
        '
        Me.mnuPrintAllARImpound.Index = 0
        Me.mnuPrintAllARImpound.Text = "Impound Customer Statement"
        '
        'mnuPrintAllARImpoundVehicle
        '
        Me.mnuPrintAllARImpoundVehicle.Index = 1
        Me.mnuPrintAllARImpoundVehicle.Text = "Impound Customer Statement w/ Vehicle Info"
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 2
        Me.MenuItem1.Text = "-"
        '
        'mnuPrintAllARTransport
        '
        Me.mnuPrintAllARTransport.Index = 3
        Me.mnuPrintAllARTransport.Text = "Standard Tow Customer Statement"
        '
        'mnuPrintAllARTransportVehicle
        '
        Me.mnuPrintAllARTransportVehicle.Index = 4
        Me.mnuPrintAllARTransportVehicle.Text = "Standard Tow Customer Statement w/ Vehicle Info"
        '
        'mnuPrintAllARTransportCredit
        '
        Me.mnuPrintAllARTransportCredit.Index = 5
        Me.mnuPrintAllARTransportCredit.Text = "Standard Tow Customer Statement w/ Credits"
        '
        'mnuPrintAllARTransportInvoices
        '
        Me.mnuPrintAllARTransportInvoices.Index = 6
        Me.mnuPrintAllARTransportInvoices.Text = "Standard Tow Customer Statement + Invoices"
        '
        'mnuPrintAllARTransportInvoicesOnly
        '
        Me.mnuPrintAllARTransportInvoicesOnly.Index = 7
        Me.mnuPrintAllARTransportInvoicesOnly.Text = "Standard Tow Invoices Only"
        '
        'mnuPrintAllARTransportInvoicesOnlyPDF
        '
        Me.mnuPrintAllARTransportInvoicesOnlyPDF.Index = 8
        Me.mnuPrintAllARTransportInvoicesOnlyPDF.Text = "Standard Tow Invoices Only -> PDF"
        '
        'mnuPrintAllARTransportStatementPDF
        '
        Me.mnuPrintAllARTransportStatementPDF.Index = 9
        Me.mnuPrintAllARTransportStatementPDF.Text = "Standard Tow Statement Only -> PDF"
        '
        'mnuPrintSelected
        '
        Me.mnuPrintSelected.Index = 1
        Me.mnuPrintSelected.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuPrintSelectedImpound, Me.mnuPrintSelectedImpoundVehicle, Me.MenuItem3, Me.mnuPrintSelectedTransport, Me.mnuPrintSelectedTransportVehicle, Me.mnuPrintSelectedTransportCredit, Me.mnuPrintSelectedTransportInvoices, Me.mnuPrintSelectedTransportInvoicesOnly, Me.mnuPrintSelectedTransportInvoicesOnlyPDF, Me.mnuPrintSelectedTransportStatementPDF})
        Me.mnuPrintSelected.Text = "Selected Accounts Only"
        '
        'mnuPrintSelectedImpound
        '
        Me.mnuPrintSelectedImpound.Index = 0
        Me.mnuPrintSelectedImpound.Text = "Impound Customer Statement"
        '
        'mnuPrintSelectedImpoundVehicle
        '
        Me.mnuPrintSelectedImpoundVehicle.Index = 1
        Me.mnuPrintSelectedImpoundVehicle.Text = "Impound Customer Statement w/ Vehicle Info"
        '
        'MenuItem3
        '
        Me.MenuItem3.Index = 2
        Me.MenuItem3.Text = "-"
        '
        'mnuPrintSelectedTransport
        '
        Me.mnuPrintSelectedTransport.Index = 3
        Me.mnuPrintSelectedTransport.Text = "Standard Tow Customer Statement"
        '
        'mnuPrintSelectedTransportVehicle
        '
        Me.mnuPrintSelectedTransportVehicle.Index = 4
        Me.mnuPrintSelectedTransportVehicle.Text = "Standard Tow Customer Statement w/ Vehicle Info"
        '
        'mnuPrintSelectedTransportCredit
        '
        Me.mnuPrintSelectedTransportCredit.Index = 5
        Me.mnuPrintSelectedTransportCredit.Text = "Standard Tow Customer Statement w/ Credits"
        '
        'mnuPrintSelectedTransportInvoices
        '
        Me.mnuPrintSelectedTransportInvoices.Index = 6
        Me.mnuPrintSelectedTransportInvoices.Text = "Standard Tow Customer Statement + Invoices"
        '
        'mnuPrintSelectedTransportInvoicesOnly
        '
        Me.mnuPrintSelectedTransportInvoicesOnly.Index = 7
        Me.mnuPrintSelectedTransportInvoicesOnly.Text = "Standard Tow Invoices Only"
        '
        'mnuPrintSelectedTransportInvoicesOnlyPDF
        '
        Me.mnuPrintSelectedTransportInvoicesOnlyPDF.Index = 8
        Me.mnuPrintSelectedTransportInvoicesOnlyPDF.Text = "Standard Tow Invoices Only -> PDF"
        '
        'mnuPrintSelectedTransportStatementPDF
        '
        Me.mnuPrintSelectedTransportStatementPDF.Index = 9
        Me.mnuPrintSelectedTransportStatementPDF.Text = "Standard Tow Statement Only -> PDF"
        '
        'OleDbConnection1
        '
        Me.OleDbConnection1.ConnectionString = resources.GetString("OleDbConnection1.ConnectionString")
        '
        'DA_tbl_BILLING
        '
        Me.DA_tbl_BILLING.DeleteCommand = Me.OleDbDeleteCommand3
        Me.DA_tbl_BILLING.InsertCommand = Me.OleDbInsertCommand3
        Me.DA_tbl_BILLING.SelectCommand = Me.OleDbSelectCommand1
        Me.DA_tbl_BILLING.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_BILLING", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("BILLING_ADDRESS", "BILLING_ADDRESS"), New System.Data.Common.DataColumnMapping("BILLING_BASE", "BILLING_BASE"), New System.Data.Common.DataColumnMapping("BILLING_BILLING_ADDRESS", "BILLING_BILLING_ADDRESS"), New System.Data.Common.DataColumnMapping("BILLING_BILLING_CITY", "BILLING_BILLING_CITY"), New System.Data.Common.DataColumnMapping("BILLING_BILLING_STATE", "BILLING_BILLING_STATE"), New System.Data.Common.DataColumnMapping("BILLING_BILLING_ZIP", "BILLING_BILLING_ZIP"), New System.Data.Common.DataColumnMapping("BILLING_CITY", "BILLING_CITY"), New System.Data.Common.DataColumnMapping("BILLING_CODE", "BILLING_CODE"), New System.Data.Common.DataColumnMapping("BILLING_COMMENTS", "BILLING_COMMENTS"), New System.Data.Common.DataColumnMapping("BILLING_FAX", "BILLING_FAX"), New System.Data.Common.DataColumnMapping("BILLING_MAILING_ADDRESS", "BILLING_MAILING_ADDRESS"), New System.Data.Common.DataColumnMapping("BILLING_MAILING_CITY", "BILLING_MAILING_CITY"), New System.Data.Common.DataColumnMapping("BILLING_MAILING_STATE", "BILLING_MAILING_STATE"), New System.Data.Common.DataColumnMapping("BILLING_MAILING_ZIP", "BILLING_MAILING_ZIP"), New System.Data.Common.DataColumnMapping("BILLING_METHOD", "BILLING_METHOD"), New System.Data.Common.DataColumnMapping("BILLING_NAME", "BILLING_NAME"), New System.Data.Common.DataColumnMapping("BILLING_PHONE", "BILLING_PHONE"), New System.Data.Common.DataColumnMapping("BILLING_RATE", "BILLING_RATE"), New System.Data.Common.DataColumnMapping("BILLING_STATE", "BILLING_STATE"), New System.Data.Common.DataColumnMapping("BILLING_ZIP", "BILLING_ZIP"), New System.Data.Common.DataColumnMapping("INACTIVE", "INACTIVE"), New System.Data.Common.DataColumnMapping("BILLING_COMPANY", "BILLING_COMPANY"), New System.Data.Common.DataColumnMapping("BILLING_DISCOUNT", "BILLING_DISCOUNT"), New System.Data.Common.DataColumnMapping("BILLING_DROP_RATE", "BILLING_DROP_RATE"), New System.Data.Common.DataColumnMapping("BILLING_EMAIL", "BILLING_EMAIL"), New System.Data.Common.DataColumnMapping("BILLING_PICKUP_RATE", "BILLING_PICKUP_RATE"), New System.Data.Common.DataColumnMapping("BILLING_SPID", "BILLING_SPID"), New System.Data.Common.DataColumnMapping("BILLING_ACCT_REP", "BILLING_ACCT_REP")})})
        Me.DA_tbl_BILLING.UpdateCommand = Me.OleDbUpdateCommand3
        '
        'OleDbDeleteCommand3
        '
        Me.OleDbDeleteCommand3.CommandText = "DELETE FROM tbl_BILLING WHERE (BILLING_CODE = ?)"
        Me.OleDbDeleteCommand3.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand3.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_BILLING_CODE", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "BILLING_CODE", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbInsertCommand3
        '
        Me.OleDbInsertCommand3.CommandText = resources.GetString("OleDbInsertCommand3.CommandText")
        Me.OleDbInsertCommand3.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand3.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("BILLING_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 255, "BILLING_ADDRESS"), New System.Data.OleDb.OleDbParameter("BILLING_BASE", System.Data.OleDb.OleDbType.Currency, 0, "BILLING_BASE"), New System.Data.OleDb.OleDbParameter("BILLING_BILLING_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 255, "BILLING_BILLING_ADDRESS"), New System.Data.OleDb.OleDbParameter("BILLING_BILLING_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "BILLING_BILLING_CITY"), New System.Data.OleDb.OleDbParameter("BILLING_BILLING_STATE", System.Data.OleDb.OleDbType.VarWChar, 25, "BILLING_BILLING_STATE"), New System.Data.OleDb.OleDbParameter("BILLING_BILLING_ZIP", System.Data.OleDb.OleDbType.VarWChar, 12, "BILLING_BILLING_ZIP"), New System.Data.OleDb.OleDbParameter("BILLING_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "BILLING_CITY"), New System.Data.OleDb.OleDbParameter("BILLING_CODE", System.Data.OleDb.OleDbType.VarWChar, 50, "BILLING_CODE"), New System.Data.OleDb.OleDbParameter("BILLING_COMMENTS", System.Data.OleDb.OleDbType.VarWChar, 255, "BILLING_COMMENTS"), New System.Data.OleDb.OleDbParameter("BILLING_FAX", System.Data.OleDb.OleDbType.VarWChar, 20, "BILLING_FAX"), New System.Data.OleDb.OleDbParameter("BILLING_MAILING_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 255, "BILLING_MAILING_ADDRESS"), New System.Data.OleDb.OleDbParameter("BILLING_MAILING_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "BILLING_MAILING_CITY"), New System.Data.OleDb.OleDbParameter("BILLING_MAILING_STATE", System.Data.OleDb.OleDbType.VarWChar, 25, "BILLING_MAILING_STATE"), New System.Data.OleDb.OleDbParameter("BILLING_MAILING_ZIP", System.Data.OleDb.OleDbType.VarWChar, 12, "BILLING_MAILING_ZIP"), New System.Data.OleDb.OleDbParameter("BILLING_METHOD", System.Data.OleDb.OleDbType.VarWChar, 50, "BILLING_METHOD"), New System.Data.OleDb.OleDbParameter("BILLING_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "BILLING_NAME"), New System.Data.OleDb.OleDbParameter("BILLING_PHONE", System.Data.OleDb.OleDbType.VarWChar, 20, "BILLING_PHONE"), New System.Data.OleDb.OleDbParameter("BILLING_RATE", System.Data.OleDb.OleDbType.Currency, 0, "BILLING_RATE"), New System.Data.OleDb.OleDbParameter("BILLING_STATE", System.Data.OleDb.OleDbType.VarWChar, 25, "BILLING_STATE"), New System.Data.OleDb.OleDbParameter("BILLING_ZIP", System.Data.OleDb.OleDbType.VarWChar, 12, "BILLING_ZIP"), New System.Data.OleDb.OleDbParameter("INACTIVE", System.Data.OleDb.OleDbType.[Boolean], 2, "INACTIVE"), New System.Data.OleDb.OleDbParameter("BILLING_COMPANY", System.Data.OleDb.OleDbType.VarWChar, 50, "BILLING_COMPANY"), New System.Data.OleDb.OleDbParameter("BILLING_DISCOUNT", System.Data.OleDb.OleDbType.[Double], 0, "BILLING_DISCOUNT"), New System.Data.OleDb.OleDbParameter("BILLING_DROP_RATE", System.Data.OleDb.OleDbType.Currency, 0, "BILLING_DROP_RATE"), New System.Data.OleDb.OleDbParameter("BILLING_EMAIL", System.Data.OleDb.OleDbType.VarWChar, 75, "BILLING_EMAIL"), New System.Data.OleDb.OleDbParameter("BILLING_PICKUP_RATE", System.Data.OleDb.OleDbType.Currency, 0, "BILLING_PICKUP_RATE"), New System.Data.OleDb.OleDbParameter("BILLING_SPID", System.Data.OleDb.OleDbType.VarWChar, 25, "BILLING_SPID"), New System.Data.OleDb.OleDbParameter("BILLING_ACCT_REP", System.Data.OleDb.OleDbType.VarWChar, 50, "BILLING_ACCT_REP")})
        '
        'OleDbSelectCommand1
        '
        Me.OleDbSelectCommand1.CommandText = resources.GetString("OleDbSelectCommand1.CommandText")
        Me.OleDbSelectCommand1.Connection = Me.OleDbConnection1
        '
        'OleDbUpdateCommand3
        '
        Me.OleDbUpdateCommand3.CommandText = resources.GetString("OleDbUpdateCommand3.CommandText")
        Me.OleDbUpdateCommand3.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand3.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("BILLING_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 255, "BILLING_ADDRESS"), New System.Data.OleDb.OleDbParameter("BILLING_BASE", System.Data.OleDb.OleDbType.Currency, 0, "BILLING_BASE"), New System.Data.OleDb.OleDbParameter("BILLING_BILLING_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 255, "BILLING_BILLING_ADDRESS"), New System.Data.OleDb.OleDbParameter("BILLING_BILLING_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "BILLING_BILLING_CITY"), New System.Data.OleDb.OleDbParameter("BILLING_BILLING_STATE", System.Data.OleDb.OleDbType.VarWChar, 25, "BILLING_BILLING_STATE"), New System.Data.OleDb.OleDbParameter("BILLING_BILLING_ZIP", System.Data.OleDb.OleDbType.VarWChar, 12, "BILLING_BILLING_ZIP"), New System.Data.OleDb.OleDbParameter("BILLING_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "BILLING_CITY"), New System.Data.OleDb.OleDbParameter("BILLING_CODE", System.Data.OleDb.OleDbType.VarWChar, 50, "BILLING_CODE"), New System.Data.OleDb.OleDbParameter("BILLING_COMMENTS", System.Data.OleDb.OleDbType.VarWChar, 255, "BILLING_COMMENTS"), New System.Data.OleDb.OleDbParameter("BILLING_FAX", System.Data.OleDb.OleDbType.VarWChar, 20, "BILLING_FAX"), New System.Data.OleDb.OleDbParameter("BILLING_MAILING_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 255, "BILLING_MAILING_ADDRESS"), New System.Data.OleDb.OleDbParameter("BILLING_MAILING_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "BILLING_MAILING_CITY"), New System.Data.OleDb.OleDbParameter("BILLING_MAILING_STATE", System.Data.OleDb.OleDbType.VarWChar, 25, "BILLING_MAILING_STATE"), New System.Data.OleDb.OleDbParameter("BILLING_MAILING_ZIP", System.Data.OleDb.OleDbType.VarWChar, 12, "BILLING_MAILING_ZIP"), New System.Data.OleDb.OleDbParameter("BILLING_METHOD", System.Data.OleDb.OleDbType.VarWChar, 50, "BILLING_METHOD"), New System.Data.OleDb.OleDbParameter("BILLING_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "BILLING_NAME"), New System.Data.OleDb.OleDbParameter("BILLING_PHONE", System.Data.OleDb.OleDbType.VarWChar, 20, "BILLING_PHONE"), New System.Data.OleDb.OleDbParameter("BILLING_RATE", System.Data.OleDb.OleDbType.Currency, 0, "BILLING_RATE"), New System.Data.OleDb.OleDbParameter("BILLING_STATE", System.Data.OleDb.OleDbType.VarWChar, 25, "BILLING_STATE"), New System.Data.OleDb.OleDbParameter("BILLING_ZIP", System.Data.OleDb.OleDbType.VarWChar, 12, "BILLING_ZIP"), New System.Data.OleDb.OleDbParameter("INACTIVE", System.Data.OleDb.OleDbType.[Boolean], 2, "INACTIVE"), New System.Data.OleDb.OleDbParameter("BILLING_COMPANY", System.Data.OleDb.OleDbType.VarWChar, 50, "BILLING_COMPANY"), New System.Data.OleDb.OleDbParameter("BILLING_DISCOUNT", System.Data.OleDb.OleDbType.[Double], 0, "BILLING_DISCOUNT"), New System.Data.OleDb.OleDbParameter("BILLING_DROP_RATE", System.Data.OleDb.OleDbType.Currency, 0, "BILLING_DROP_RATE"), New System.Data.OleDb.OleDbParameter("BILLING_EMAIL", System.Data.OleDb.OleDbType.VarWChar, 75, "BILLING_EMAIL"), New System.Data.OleDb.OleDbParameter("BILLING_PICKUP_RATE", System.Data.OleDb.OleDbType.Currency, 0, "BILLING_PICKUP_RATE"), New System.Data.OleDb.OleDbParameter("BILLING_SPID", System.Data.OleDb.OleDbType.VarWChar, 25, "BILLING_SPID"), New System.Data.OleDb.OleDbParameter("BILLING_ACCT_REP", System.Data.OleDb.OleDbType.VarWChar, 50, "BILLING_ACCT_REP"), New System.Data.OleDb.OleDbParameter("Original_BILLING_CODE", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "BILLING_CODE", System.Data.DataRowVersion.Original, Nothing)})
        '
        'DA_Print_Data
        '
        Me.DA_Print_Data.SelectCommand = Me.OleDbSelectCommand2
        Me.DA_Print_Data.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "qry_IMPOUND_PRINT_DATA", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("ABANDONED", "ABANDONED"), New System.Data.Common.DataColumnMapping("AGENCY_ADDRESS", "AGENCY_ADDRESS"), New System.Data.Common.DataColumnMapping("AGENCY_CITY", "AGENCY_CITY"), New System.Data.Common.DataColumnMapping("AGENCY_DAILY_RATE", "AGENCY_DAILY_RATE"), New System.Data.Common.DataColumnMapping("AGENCY_HOURLY_RATE", "AGENCY_HOURLY_RATE"), New System.Data.Common.DataColumnMapping("AGENCY_NAME", "AGENCY_NAME"), New System.Data.Common.DataColumnMapping("AGENCY_STATE", "AGENCY_STATE"), New System.Data.Common.DataColumnMapping("AGENCY_ZIP", "AGENCY_ZIP"), New System.Data.Common.DataColumnMapping("AUCTION_ADDRESS", "AUCTION_ADDRESS"), New System.Data.Common.DataColumnMapping("AUCTION_CITY", "AUCTION_CITY"), New System.Data.Common.DataColumnMapping("AUCTION_DATE", "AUCTION_DATE"), New System.Data.Common.DataColumnMapping("AUCTION_STATE", "AUCTION_STATE"), New System.Data.Common.DataColumnMapping("AUCTION_ZIP", "AUCTION_ZIP"), New System.Data.Common.DataColumnMapping("AUTHORIZED_AGENT", "AUTHORIZED_AGENT"), New System.Data.Common.DataColumnMapping("AVR_RETURNED", "AVR_RETURNED"), New System.Data.Common.DataColumnMapping("BILLING_ADDRESS", "BILLING_ADDRESS"), New System.Data.Common.DataColumnMapping("BILLING_CITY", "BILLING_CITY"), New System.Data.Common.DataColumnMapping("BILLING_NAME", "BILLING_NAME"), New System.Data.Common.DataColumnMapping("BILLING_STATE", "BILLING_STATE"), New System.Data.Common.DataColumnMapping("BILLING_ZIP", "BILLING_ZIP"), New System.Data.Common.DataColumnMapping("COMPANY_FAX", "COMPANY_FAX"), New System.Data.Common.DataColumnMapping("COMPANY_NAME", "COMPANY_NAME"), New System.Data.Common.DataColumnMapping("COMPANY_PHONE", "COMPANY_PHONE"), New System.Data.Common.DataColumnMapping("COURT_ADDRESS", "COURT_ADDRESS"), New System.Data.Common.DataColumnMapping("COURT_CITY", "COURT_CITY"), New System.Data.Common.DataColumnMapping("COURT_NAME", "COURT_NAME"), New System.Data.Common.DataColumnMapping("COURT_STATE", "COURT_STATE"), New System.Data.Common.DataColumnMapping("COURT_ZIP", "COURT_ZIP"), New System.Data.Common.DataColumnMapping("HOLD_TIME", "HOLD_TIME"), New System.Data.Common.DataColumnMapping("IMPOUND_END", "IMPOUND_END"), New System.Data.Common.DataColumnMapping("IMPOUND_START", "IMPOUND_START"), New System.Data.Common.DataColumnMapping("INCIDENT_NUMBER", "INCIDENT_NUMBER"), New System.Data.Common.DataColumnMapping("INFRACTION_NUMBER", "INFRACTION_NUMBER"), New System.Data.Common.DataColumnMapping("INVOICE_NUMBER", "INVOICE_NUMBER"), New System.Data.Common.DataColumnMapping("LO_ADDRESS", "LO_ADDRESS"), New System.Data.Common.DataColumnMapping("LO_CITY", "LO_CITY"), New System.Data.Common.DataColumnMapping("LO_NAME", "LO_NAME"), New System.Data.Common.DataColumnMapping("LO_STATE", "LO_STATE"), New System.Data.Common.DataColumnMapping("LO_ZIP", "LO_ZIP"), New System.Data.Common.DataColumnMapping("MAILING_ADDRESS", "MAILING_ADDRESS"), New System.Data.Common.DataColumnMapping("MAILING_CITY", "MAILING_CITY"), New System.Data.Common.DataColumnMapping("MAILING_STATE", "MAILING_STATE"), New System.Data.Common.DataColumnMapping("MAILING_ZIP", "MAILING_ZIP"), New System.Data.Common.DataColumnMapping("MILEAGE_RATE", "MILEAGE_RATE"), New System.Data.Common.DataColumnMapping("NO_STORAGE_LIMIT", "NO_STORAGE_LIMIT"), New System.Data.Common.DataColumnMapping("OFFICER_BADGE", "OFFICER_BADGE"), New System.Data.Common.DataColumnMapping("OFFICER_NAME", "OFFICER_NAME"), New System.Data.Common.DataColumnMapping("PAYMENT_BASE_AMOUNT", "PAYMENT_BASE_AMOUNT"), New System.Data.Common.DataColumnMapping("PAYMENT_TAX_PAID", "PAYMENT_TAX_PAID"), New System.Data.Common.DataColumnMapping("PAYMENTS_TOTAL", "PAYMENTS_TOTAL"), New System.Data.Common.DataColumnMapping("PRINT_AVR", "PRINT_AVR"), New System.Data.Common.DataColumnMapping("PRINT_NOCAS", "PRINT_NOCAS"), New System.Data.Common.DataColumnMapping("PRINT_NOI", "PRINT_NOI"), New System.Data.Common.DataColumnMapping("RELEASE_DATE", "RELEASE_DATE"), New System.Data.Common.DataColumnMapping("REMOVE_STORAGE", "REMOVE_STORAGE"), New System.Data.Common.DataColumnMapping("RFI", "RFI"), New System.Data.Common.DataColumnMapping("RO_ADDRESS", "RO_ADDRESS"), New System.Data.Common.DataColumnMapping("RO_CITY", "RO_CITY"), New System.Data.Common.DataColumnMapping("RO_NAME", "RO_NAME"), New System.Data.Common.DataColumnMapping("RO_STATE", "RO_STATE"), New System.Data.Common.DataColumnMapping("RO_ZIP", "RO_ZIP"), New System.Data.Common.DataColumnMapping("RTTO", "RTTO"), New System.Data.Common.DataColumnMapping("SO_ADDRESS", "SO_ADDRESS"), New System.Data.Common.DataColumnMapping("SO_CITY", "SO_CITY"), New System.Data.Common.DataColumnMapping("SO_NAME", "SO_NAME"), New System.Data.Common.DataColumnMapping("SO_STATE", "SO_STATE"), New System.Data.Common.DataColumnMapping("SO_ZIP", "SO_ZIP"), New System.Data.Common.DataColumnMapping("STREET_ADDRESS", "STREET_ADDRESS"), New System.Data.Common.DataColumnMapping("STREET_CITY", "STREET_CITY"), New System.Data.Common.DataColumnMapping("STREET_STATE", "STREET_STATE"), New System.Data.Common.DataColumnMapping("STREET_ZIP", "STREET_ZIP"), New System.Data.Common.DataColumnMapping("TAX_ID", "TAX_ID"), New System.Data.Common.DataColumnMapping("TAX_RATE", "TAX_RATE"), New System.Data.Common.DataColumnMapping("TOTAL_ALL", "TOTAL_ALL"), New System.Data.Common.DataColumnMapping("TOTAL_CHARGE", "TOTAL_CHARGE"), New System.Data.Common.DataColumnMapping("TOTAL_TAX", "TOTAL_TAX"), New System.Data.Common.DataColumnMapping("VEHICLE_BODY", "VEHICLE_BODY"), New System.Data.Common.DataColumnMapping("VEHICLE_DRIVER_NUMBER", "VEHICLE_DRIVER_NUMBER"), New System.Data.Common.DataColumnMapping("VEHICLE_DRIVER_STATE", "VEHICLE_DRIVER_STATE"), New System.Data.Common.DataColumnMapping("VEHICLE_LICENSE_NUMBER", "VEHICLE_LICENSE_NUMBER"), New System.Data.Common.DataColumnMapping("VEHICLE_LICENSE_STATE", "VEHICLE_LICENSE_STATE"), New System.Data.Common.DataColumnMapping("VEHICLE_LICENSE_TYPE", "VEHICLE_LICENSE_TYPE"), New System.Data.Common.DataColumnMapping("VEHICLE_LICENSE_YEAR", "VEHICLE_LICENSE_YEAR"), New System.Data.Common.DataColumnMapping("VEHICLE_MAKE", "VEHICLE_MAKE"), New System.Data.Common.DataColumnMapping("VEHICLE_MODEL", "VEHICLE_MODEL"), New System.Data.Common.DataColumnMapping("VEHICLE_VIN", "VEHICLE_VIN"), New System.Data.Common.DataColumnMapping("VEHICLE_YEAR", "VEHICLE_YEAR"), New System.Data.Common.DataColumnMapping("REMOVE_INVENTORY", "REMOVE_INVENTORY"), New System.Data.Common.DataColumnMapping("AGENCY_FLAT", "AGENCY_FLAT")})})
        '
        'OleDbSelectCommand2
        '
        Me.OleDbSelectCommand2.CommandText = resources.GetString("OleDbSelectCommand2.CommandText")
        Me.OleDbSelectCommand2.Connection = Me.OleDbConnection1
        '
        'DA_TRN_Print_Data
        '
        Me.DA_TRN_Print_Data.SelectCommand = Me.OleDbSelectCommand3
        Me.DA_TRN_Print_Data.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "qry_TRANSPORT_PRINT_DATA", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("AUCTION_ADDRESS", "AUCTION_ADDRESS"), New System.Data.Common.DataColumnMapping("AUCTION_CITY", "AUCTION_CITY"), New System.Data.Common.DataColumnMapping("AUCTION_STATE", "AUCTION_STATE"), New System.Data.Common.DataColumnMapping("AUCTION_TIME", "AUCTION_TIME"), New System.Data.Common.DataColumnMapping("AUCTION_ZIP", "AUCTION_ZIP"), New System.Data.Common.DataColumnMapping("AUTHORIZED_AGENT", "AUTHORIZED_AGENT"), New System.Data.Common.DataColumnMapping("BILLING_ADDRESS", "BILLING_ADDRESS"), New System.Data.Common.DataColumnMapping("BILLING_CITY", "BILLING_CITY"), New System.Data.Common.DataColumnMapping("BILLING_CODE", "BILLING_CODE"), New System.Data.Common.DataColumnMapping("BILLING_NAME", "BILLING_NAME"), New System.Data.Common.DataColumnMapping("BILLING_PHONE", "BILLING_PHONE"), New System.Data.Common.DataColumnMapping("BILLING_STATE", "BILLING_STATE"), New System.Data.Common.DataColumnMapping("BILLING_ZIP", "BILLING_ZIP"), New System.Data.Common.DataColumnMapping("COMBINED_CHARGES", "COMBINED_CHARGES"), New System.Data.Common.DataColumnMapping("COMMENTS", "COMMENTS"), New System.Data.Common.DataColumnMapping("COMPANY_FAX", "COMPANY_FAX"), New System.Data.Common.DataColumnMapping("COMPANY_NAME", "COMPANY_NAME"), New System.Data.Common.DataColumnMapping("COMPANY_PHONE", "COMPANY_PHONE"), New System.Data.Common.DataColumnMapping("CONTACT_NAME", "CONTACT_NAME"), New System.Data.Common.DataColumnMapping("CONTACT_PHONE", "CONTACT_PHONE"), New System.Data.Common.DataColumnMapping("DROP_ADDRESS", "DROP_ADDRESS"), New System.Data.Common.DataColumnMapping("DROP_CITY", "DROP_CITY"), New System.Data.Common.DataColumnMapping("DROP_LOCATION", "DROP_LOCATION"), New System.Data.Common.DataColumnMapping("EMPLOYEE_CODE", "EMPLOYEE_CODE"), New System.Data.Common.DataColumnMapping("EXTRA_MILES", "EXTRA_MILES"), New System.Data.Common.DataColumnMapping("EXTRA_MILES_RATE", "EXTRA_MILES_RATE"), New System.Data.Common.DataColumnMapping("INACTIVE", "INACTIVE"), New System.Data.Common.DataColumnMapping("INVOICE_NUMBER", "INVOICE_NUMBER"), New System.Data.Common.DataColumnMapping("MAILING_ADDRESS", "MAILING_ADDRESS"), New System.Data.Common.DataColumnMapping("MAILING_CITY", "MAILING_CITY"), New System.Data.Common.DataColumnMapping("MAILING_STATE", "MAILING_STATE"), New System.Data.Common.DataColumnMapping("MAILING_ZIP", "MAILING_ZIP"), New System.Data.Common.DataColumnMapping("MILEAGE_RATE", "MILEAGE_RATE"), New System.Data.Common.DataColumnMapping("PAYMENT_BASE_AMOUNT", "PAYMENT_BASE_AMOUNT"), New System.Data.Common.DataColumnMapping("PAYMENT_TAX_PAID", "PAYMENT_TAX_PAID"), New System.Data.Common.DataColumnMapping("PAYMENTS_TOTAL", "PAYMENTS_TOTAL"), New System.Data.Common.DataColumnMapping("PICKUP_ADDRESS", "PICKUP_ADDRESS"), New System.Data.Common.DataColumnMapping("PICKUP_CITY", "PICKUP_CITY"), New System.Data.Common.DataColumnMapping("PICKUP_LOCATION", "PICKUP_LOCATION"), New System.Data.Common.DataColumnMapping("PO_NUMBER", "PO_NUMBER"), New System.Data.Common.DataColumnMapping("RTTO", "RTTO"), New System.Data.Common.DataColumnMapping("STREET_ADDRESS", "STREET_ADDRESS"), New System.Data.Common.DataColumnMapping("STREET_CITY", "STREET_CITY"), New System.Data.Common.DataColumnMapping("STREET_STATE", "STREET_STATE"), New System.Data.Common.DataColumnMapping("STREET_ZIP", "STREET_ZIP"), New System.Data.Common.DataColumnMapping("TAX_ID", "TAX_ID"), New System.Data.Common.DataColumnMapping("COMPANY_BASE_RATE", "COMPANY_BASE_RATE"), New System.Data.Common.DataColumnMapping("COMPANY_TAX_RATE", "COMPANY_TAX_RATE"), New System.Data.Common.DataColumnMapping("TRANSPORT_BASE_RATE", "TRANSPORT_BASE_RATE"), New System.Data.Common.DataColumnMapping("TRANSPORT_TAX_RATE", "TRANSPORT_TAX_RATE"), New System.Data.Common.DataColumnMapping("TOTAL_ALL", "TOTAL_ALL"), New System.Data.Common.DataColumnMapping("TOTAL_CHARGE", "TOTAL_CHARGE"), New System.Data.Common.DataColumnMapping("TOTAL_DISTANCE", "TOTAL_DISTANCE"), New System.Data.Common.DataColumnMapping("TOTAL_TAX", "TOTAL_TAX"), New System.Data.Common.DataColumnMapping("TOW_END", "TOW_END"), New System.Data.Common.DataColumnMapping("TOW_START", "TOW_START"), New System.Data.Common.DataColumnMapping("TRUCK_NUMBER", "TRUCK_NUMBER"), New System.Data.Common.DataColumnMapping("VEHICLE_BODY", "VEHICLE_BODY"), New System.Data.Common.DataColumnMapping("VEHICLE_COLOR", "VEHICLE_COLOR"), New System.Data.Common.DataColumnMapping("VEHICLE_DRIVER_NUMBER", "VEHICLE_DRIVER_NUMBER"), New System.Data.Common.DataColumnMapping("VEHICLE_DRIVER_STATE", "VEHICLE_DRIVER_STATE"), New System.Data.Common.DataColumnMapping("VEHICLE_LICENSE_NUMBER", "VEHICLE_LICENSE_NUMBER"), New System.Data.Common.DataColumnMapping("VEHICLE_LICENSE_STATE", "VEHICLE_LICENSE_STATE"), New System.Data.Common.DataColumnMapping("VEHICLE_LICENSE_TYPE", "VEHICLE_LICENSE_TYPE"), New System.Data.Common.DataColumnMapping("VEHICLE_LICENSE_YEAR", "VEHICLE_LICENSE_YEAR"), New System.Data.Common.DataColumnMapping("VEHICLE_MAKE", "VEHICLE_MAKE"), New System.Data.Common.DataColumnMapping("VEHICLE_MODEL", "VEHICLE_MODEL"), New System.Data.Common.DataColumnMapping("VEHICLE_VIN", "VEHICLE_VIN"), New System.Data.Common.DataColumnMapping("VEHICLE_YEAR", "VEHICLE_YEAR")})})
        '
        'OleDbSelectCommand3
        '
        Me.OleDbSelectCommand3.CommandText = resources.GetString("OleDbSelectCommand3.CommandText")
        Me.OleDbSelectCommand3.Connection = Me.OleDbConnection1
        '
        'DS_IMP_Print_Data1
        '
        Me.DS_IMP_Print_Data1.DataSetName = "DS_IMP_Print_Data"
        Me.DS_IMP_Print_Data1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_IMP_Print_Data1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DS_TRN_Print_Data1
        '
        Me.DS_TRN_Print_Data1.DataSetName = "DS_TRN_Print_Data"
        Me.DS_TRN_Print_Data1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_TRN_Print_Data1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DA_TRN_Payments
        '
        Me.DA_TRN_Payments.SelectCommand = Me.OleDbSelectCommand7
        Me.DA_TRN_Payments.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "qry_PAYMENTS_TRANSPORT_TOTAL", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("INVOICE_NUMBER", "INVOICE_NUMBER"), New System.Data.Common.DataColumnMapping("PAYMENT_BASE_AMOUNT", "PAYMENT_BASE_AMOUNT"), New System.Data.Common.DataColumnMapping("PAYMENT_DATE", "PAYMENT_DATE"), New System.Data.Common.DataColumnMapping("PAYMENT_TAX_PAID", "PAYMENT_TAX_PAID"), New System.Data.Common.DataColumnMapping("PAYMENTS_TOTAL", "PAYMENTS_TOTAL")})})
        '
        'OleDbSelectCommand7
        '
        Me.OleDbSelectCommand7.CommandText = "SELECT INVOICE_NUMBER, PAYMENT_BASE_AMOUNT, PAYMENT_DATE, PAYMENT_TAX_PAID, PAYM" &
    "ENTS_TOTAL FROM qry_PAYMENTS_TRANSPORT_TOTAL"
        Me.OleDbSelectCommand7.Connection = Me.OleDbConnection1
        '
        'DA_IMP_Payments
        '
        Me.DA_IMP_Payments.SelectCommand = Me.OleDbSelectCommand5
        Me.DA_IMP_Payments.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "qry_PAYMENTS_IMPOUND_TOTAL", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("INVOICE_NUMBER", "INVOICE_NUMBER"), New System.Data.Common.DataColumnMapping("PAYMENT_BASE_AMOUNT", "PAYMENT_BASE_AMOUNT"), New System.Data.Common.DataColumnMapping("PAYMENT_DATE", "PAYMENT_DATE"), New System.Data.Common.DataColumnMapping("PAYMENT_TAX_PAID", "PAYMENT_TAX_PAID"), New System.Data.Common.DataColumnMapping("PAYMENTS_TOTAL", "PAYMENTS_TOTAL")})})
        '
        'OleDbSelectCommand5
        '
        Me.OleDbSelectCommand5.CommandText = "SELECT INVOICE_NUMBER, PAYMENT_BASE_AMOUNT, PAYMENT_DATE, PAYMENT_TAX_PAID, PAYM" &
    "ENTS_TOTAL FROM qry_PAYMENTS_IMPOUND_TOTAL"
        Me.OleDbSelectCommand5.Connection = Me.OleDbConnection1
        '
        'DA_TRN_Charges
        '
        Me.DA_TRN_Charges.SelectCommand = Me.OleDbSelectCommand6
        Me.DA_TRN_Charges.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "qry_CHARGES_TRANSPORT_TOTAL", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("CHARGE_BASE_RATE", "CHARGE_BASE_RATE"), New System.Data.Common.DataColumnMapping("CHARGE_DESCRIPTION", "CHARGE_DESCRIPTION"), New System.Data.Common.DataColumnMapping("CHARGE_ID", "CHARGE_ID"), New System.Data.Common.DataColumnMapping("CHARGE_QTY", "CHARGE_QTY"), New System.Data.Common.DataColumnMapping("CHARGE_TAX_RATE", "CHARGE_TAX_RATE"), New System.Data.Common.DataColumnMapping("INVOICE_NUMBER", "INVOICE_NUMBER"), New System.Data.Common.DataColumnMapping("TOTAL_ALL", "TOTAL_ALL"), New System.Data.Common.DataColumnMapping("TOTAL_CHARGE", "TOTAL_CHARGE"), New System.Data.Common.DataColumnMapping("TOTAL_TAX", "TOTAL_TAX")})})
        '
        'OleDbSelectCommand6
        '
        Me.OleDbSelectCommand6.CommandText = "SELECT CHARGE_BASE_RATE, CHARGE_DESCRIPTION, CHARGE_ID, CHARGE_QTY, CHARGE_TAX_R" &
    "ATE, INVOICE_NUMBER, TOTAL_ALL, TOTAL_CHARGE, TOTAL_TAX FROM qry_CHARGES_TRANSPO" &
    "RT_TOTAL"
        Me.OleDbSelectCommand6.Connection = Me.OleDbConnection1
        '
        'DA_IMP_Charges
        '
        Me.DA_IMP_Charges.SelectCommand = Me.OleDbSelectCommand4
        Me.DA_IMP_Charges.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "qry_CHARGES_IMPOUND_TOTAL", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("INVOICE_NUMBER", "INVOICE_NUMBER"), New System.Data.Common.DataColumnMapping("CHARGE_DESCRIPTION", "CHARGE_DESCRIPTION"), New System.Data.Common.DataColumnMapping("CHARGE_BASE_RATE", "CHARGE_BASE_RATE"), New System.Data.Common.DataColumnMapping("CHARGE_QTY", "CHARGE_QTY"), New System.Data.Common.DataColumnMapping("CHARGE_TAX_RATE", "CHARGE_TAX_RATE"), New System.Data.Common.DataColumnMapping("TOTAL_CHARGE", "TOTAL_CHARGE"), New System.Data.Common.DataColumnMapping("TOTAL_TAX", "TOTAL_TAX"), New System.Data.Common.DataColumnMapping("TOTAL_ALL", "TOTAL_ALL")})})
        '
        'OleDbSelectCommand4
        '
        Me.OleDbSelectCommand4.CommandText = "SELECT INVOICE_NUMBER, CHARGE_DESCRIPTION, CHARGE_BASE_RATE, CHARGE_QTY, CHARGE_" &
    "TAX_RATE, TOTAL_CHARGE, TOTAL_TAX, TOTAL_ALL FROM qry_CHARGES_IMPOUND_TOTAL"
        Me.OleDbSelectCommand4.Connection = Me.OleDbConnection1
        '
        'DS_tbl_BILLING1
        '
        Me.DS_tbl_BILLING1.DataSetName = "DS_tbl_BILLING"
        Me.DS_tbl_BILLING1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_BILLING1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DS_IMP_Print_Data2
        '
        Me.DS_IMP_Print_Data2.DataSetName = "DS_IMP_Print_Data"
        Me.DS_IMP_Print_Data2.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_IMP_Print_Data2.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DS_TRN_Print_Data2
        '
        Me.DS_TRN_Print_Data2.DataSetName = "DS_TRN_Print_Data"
        Me.DS_TRN_Print_Data2.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_TRN_Print_Data2.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DS_IMP_Print_Data3
        '
        Me.DS_IMP_Print_Data3.DataSetName = "DS_IMP_Print_Data"
        Me.DS_IMP_Print_Data3.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_IMP_Print_Data3.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DS_TRN_Print_Data3
        '
        Me.DS_TRN_Print_Data3.DataSetName = "DS_TRN_Print_Data"
        Me.DS_TRN_Print_Data3.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_TRN_Print_Data3.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'pnlInvoceDetails
        '
        Me.pnlInvoceDetails.Controls.Add(Me.GroupBox4)
        Me.pnlInvoceDetails.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlInvoceDetails.Location = New System.Drawing.Point(3, 344)
        Me.pnlInvoceDetails.Name = "pnlInvoceDetails"
        Me.pnlInvoceDetails.Size = New System.Drawing.Size(502, 287)
        Me.pnlInvoceDetails.TabIndex = 18
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.lvwInvoiceDetails)
        Me.GroupBox4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.GroupBox4.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox4.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(502, 287)
        Me.GroupBox4.TabIndex = 0
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Account Invoice List"
        '
        'lvwInvoiceDetails
        '
        Me.lvwInvoiceDetails.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colInvoiceNumber, Me.colInvoiceDate, Me.colInvoicePO, Me.colInvoiceBalance})
        Me.lvwInvoiceDetails.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvwInvoiceDetails.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lvwInvoiceDetails.FullRowSelect = True
        Me.lvwInvoiceDetails.GridLines = True
        Me.lvwInvoiceDetails.Location = New System.Drawing.Point(3, 18)
        Me.lvwInvoiceDetails.Name = "lvwInvoiceDetails"
        Me.lvwInvoiceDetails.Size = New System.Drawing.Size(496, 266)
        Me.lvwInvoiceDetails.TabIndex = 1
        Me.lvwInvoiceDetails.TabStop = False
        Me.lvwInvoiceDetails.UseCompatibleStateImageBehavior = False
        Me.lvwInvoiceDetails.View = System.Windows.Forms.View.Details
        '
        'colInvoiceNumber
        '
        Me.colInvoiceNumber.Text = "INVOICE NUMBER"
        Me.colInvoiceNumber.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.colInvoiceNumber.Width = 120
        '
        'colInvoiceDate
        '
        Me.colInvoiceDate.Text = "DATE"
        Me.colInvoiceDate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.colInvoiceDate.Width = 120
        '
        'colInvoicePO
        '
        Me.colInvoicePO.Text = "PO NUMBER"
        Me.colInvoicePO.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.colInvoicePO.Width = 120
        '
        'colInvoiceBalance
        '
        Me.colInvoiceBalance.Text = "BALANCE DUE"
        Me.colInvoiceBalance.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.colInvoiceBalance.Width = 100
        '
        'pnlCustomerList
        '
        Me.pnlCustomerList.Controls.Add(Me.GroupBox1)
        Me.pnlCustomerList.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlCustomerList.Location = New System.Drawing.Point(3, 93)
        Me.pnlCustomerList.Name = "pnlCustomerList"
        Me.pnlCustomerList.Size = New System.Drawing.Size(502, 248)
        Me.pnlCustomerList.TabIndex = 16
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lvwCustomerList)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.GroupBox1.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(502, 248)
        Me.GroupBox1.TabIndex = 8
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Customer Accounts"
        '
        'lvwCustomerList
        '
        Me.lvwCustomerList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3})
        Me.lvwCustomerList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvwCustomerList.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lvwCustomerList.FullRowSelect = True
        Me.lvwCustomerList.GridLines = True
        Me.lvwCustomerList.Location = New System.Drawing.Point(3, 18)
        Me.lvwCustomerList.Name = "lvwCustomerList"
        Me.lvwCustomerList.Size = New System.Drawing.Size(496, 227)
        Me.lvwCustomerList.TabIndex = 0
        Me.lvwCustomerList.UseCompatibleStateImageBehavior = False
        Me.lvwCustomerList.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Width = 200
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Width = 200
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Width = 200
        '
        'DA_tbl_LIEN_CA
        '
        Me.DA_tbl_LIEN_CA.DeleteCommand = Me.OleDbDeleteCommand1
        Me.DA_tbl_LIEN_CA.InsertCommand = Me.OleDbInsertCommand1
        Me.DA_tbl_LIEN_CA.SelectCommand = Me.OleDbSelectCommand8
        Me.DA_tbl_LIEN_CA.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_LIEN_CA", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("CA_ADVERTISE_DATE", "CA_ADVERTISE_DATE"), New System.Data.Common.DataColumnMapping("CA_COURT_ACTION_FILED", "CA_COURT_ACTION_FILED"), New System.Data.Common.DataColumnMapping("CA_COURT_FILE_DATE", "CA_COURT_FILE_DATE"), New System.Data.Common.DataColumnMapping("CA_DMV_RECORD", "CA_DMV_RECORD"), New System.Data.Common.DataColumnMapping("CA_ID", "CA_ID"), New System.Data.Common.DataColumnMapping("CA_INF1126_PRINT", "CA_INF1126_PRINT"), New System.Data.Common.DataColumnMapping("CA_INF1126_RETURN", "CA_INF1126_RETURN"), New System.Data.Common.DataColumnMapping("CA_INVOICE_NUMBER", "CA_INVOICE_NUMBER"), New System.Data.Common.DataColumnMapping("CA_LIEN_SALE_APPROVED", "CA_LIEN_SALE_APPROVED"), New System.Data.Common.DataColumnMapping("CA_LSA_DATE", "CA_LSA_DATE"), New System.Data.Common.DataColumnMapping("CA_LSU_CONTACTED", "CA_LSU_CONTACTED"), New System.Data.Common.DataColumnMapping("CA_OPP_CLEAR_COURT", "CA_OPP_CLEAR_COURT"), New System.Data.Common.DataColumnMapping("CA_OPP_CLEAR_CVC22851", "CA_OPP_CLEAR_CVC22851"), New System.Data.Common.DataColumnMapping("CA_OPP_CLEAR_DATE", "CA_OPP_CLEAR_DATE"), New System.Data.Common.DataColumnMapping("CA_OPP_CLEAR_RELEASE", "CA_OPP_CLEAR_RELEASE"), New System.Data.Common.DataColumnMapping("CA_OPP_REQUEST_LS", "CA_OPP_REQUEST_LS"), New System.Data.Common.DataColumnMapping("CA_OPP_REQUEST_LS_DATE", "CA_OPP_REQUEST_LS_DATE"), New System.Data.Common.DataColumnMapping("CA_OPPOSITION", "CA_OPPOSITION"), New System.Data.Common.DataColumnMapping("CA_OPPOSITION_CLEARED", "CA_OPPOSITION_CLEARED"), New System.Data.Common.DataColumnMapping("CA_OPPOSITION_DATE", "CA_OPPOSITION_DATE"), New System.Data.Common.DataColumnMapping("CA_REG6xx_PRINT", "CA_REG6xx_PRINT"), New System.Data.Common.DataColumnMapping("CA_STOP", "CA_STOP"), New System.Data.Common.DataColumnMapping("CA_STOP_CLEARED", "CA_STOP_CLEARED")})})
        Me.DA_tbl_LIEN_CA.UpdateCommand = Me.OleDbUpdateCommand1
        '
        'OleDbDeleteCommand1
        '
        Me.OleDbDeleteCommand1.CommandText = "DELETE FROM tbl_LIEN_CA WHERE (CA_ID = ?)"
        Me.OleDbDeleteCommand1.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_CA_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CA_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbInsertCommand1
        '
        Me.OleDbInsertCommand1.CommandText = resources.GetString("OleDbInsertCommand1.CommandText")
        Me.OleDbInsertCommand1.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("CA_ADVERTISE_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "CA_ADVERTISE_DATE"), New System.Data.OleDb.OleDbParameter("CA_COURT_ACTION_FILED", System.Data.OleDb.OleDbType.[Boolean], 2, "CA_COURT_ACTION_FILED"), New System.Data.OleDb.OleDbParameter("CA_COURT_FILE_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "CA_COURT_FILE_DATE"), New System.Data.OleDb.OleDbParameter("CA_DMV_RECORD", System.Data.OleDb.OleDbType.[Boolean], 2, "CA_DMV_RECORD"), New System.Data.OleDb.OleDbParameter("CA_INF1126_PRINT", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "CA_INF1126_PRINT"), New System.Data.OleDb.OleDbParameter("CA_INF1126_RETURN", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "CA_INF1126_RETURN"), New System.Data.OleDb.OleDbParameter("CA_INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "CA_INVOICE_NUMBER"), New System.Data.OleDb.OleDbParameter("CA_LIEN_SALE_APPROVED", System.Data.OleDb.OleDbType.[Boolean], 2, "CA_LIEN_SALE_APPROVED"), New System.Data.OleDb.OleDbParameter("CA_LSA_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "CA_LSA_DATE"), New System.Data.OleDb.OleDbParameter("CA_LSU_CONTACTED", System.Data.OleDb.OleDbType.[Boolean], 2, "CA_LSU_CONTACTED"), New System.Data.OleDb.OleDbParameter("CA_OPP_CLEAR_COURT", System.Data.OleDb.OleDbType.[Boolean], 2, "CA_OPP_CLEAR_COURT"), New System.Data.OleDb.OleDbParameter("CA_OPP_CLEAR_CVC22851", System.Data.OleDb.OleDbType.[Boolean], 2, "CA_OPP_CLEAR_CVC22851"), New System.Data.OleDb.OleDbParameter("CA_OPP_CLEAR_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "CA_OPP_CLEAR_DATE"), New System.Data.OleDb.OleDbParameter("CA_OPP_CLEAR_RELEASE", System.Data.OleDb.OleDbType.[Boolean], 2, "CA_OPP_CLEAR_RELEASE"), New System.Data.OleDb.OleDbParameter("CA_OPP_REQUEST_LS", System.Data.OleDb.OleDbType.[Boolean], 2, "CA_OPP_REQUEST_LS"), New System.Data.OleDb.OleDbParameter("CA_OPP_REQUEST_LS_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "CA_OPP_REQUEST_LS_DATE"), New System.Data.OleDb.OleDbParameter("CA_OPPOSITION", System.Data.OleDb.OleDbType.[Boolean], 2, "CA_OPPOSITION"), New System.Data.OleDb.OleDbParameter("CA_OPPOSITION_CLEARED", System.Data.OleDb.OleDbType.[Boolean], 2, "CA_OPPOSITION_CLEARED"), New System.Data.OleDb.OleDbParameter("CA_OPPOSITION_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "CA_OPPOSITION_DATE"), New System.Data.OleDb.OleDbParameter("CA_REG6xx_PRINT", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "CA_REG6xx_PRINT"), New System.Data.OleDb.OleDbParameter("CA_STOP", System.Data.OleDb.OleDbType.[Boolean], 2, "CA_STOP"), New System.Data.OleDb.OleDbParameter("CA_STOP_CLEARED", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "CA_STOP_CLEARED")})
        '
        'OleDbSelectCommand8
        '
        Me.OleDbSelectCommand8.CommandText = resources.GetString("OleDbSelectCommand8.CommandText")
        Me.OleDbSelectCommand8.Connection = Me.OleDbConnection1
        '
        'OleDbUpdateCommand1
        '
        Me.OleDbUpdateCommand1.CommandText = resources.GetString("OleDbUpdateCommand1.CommandText")
        Me.OleDbUpdateCommand1.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("CA_ADVERTISE_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "CA_ADVERTISE_DATE"), New System.Data.OleDb.OleDbParameter("CA_COURT_ACTION_FILED", System.Data.OleDb.OleDbType.[Boolean], 2, "CA_COURT_ACTION_FILED"), New System.Data.OleDb.OleDbParameter("CA_COURT_FILE_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "CA_COURT_FILE_DATE"), New System.Data.OleDb.OleDbParameter("CA_DMV_RECORD", System.Data.OleDb.OleDbType.[Boolean], 2, "CA_DMV_RECORD"), New System.Data.OleDb.OleDbParameter("CA_INF1126_PRINT", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "CA_INF1126_PRINT"), New System.Data.OleDb.OleDbParameter("CA_INF1126_RETURN", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "CA_INF1126_RETURN"), New System.Data.OleDb.OleDbParameter("CA_INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "CA_INVOICE_NUMBER"), New System.Data.OleDb.OleDbParameter("CA_LIEN_SALE_APPROVED", System.Data.OleDb.OleDbType.[Boolean], 2, "CA_LIEN_SALE_APPROVED"), New System.Data.OleDb.OleDbParameter("CA_LSA_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "CA_LSA_DATE"), New System.Data.OleDb.OleDbParameter("CA_LSU_CONTACTED", System.Data.OleDb.OleDbType.[Boolean], 2, "CA_LSU_CONTACTED"), New System.Data.OleDb.OleDbParameter("CA_OPP_CLEAR_COURT", System.Data.OleDb.OleDbType.[Boolean], 2, "CA_OPP_CLEAR_COURT"), New System.Data.OleDb.OleDbParameter("CA_OPP_CLEAR_CVC22851", System.Data.OleDb.OleDbType.[Boolean], 2, "CA_OPP_CLEAR_CVC22851"), New System.Data.OleDb.OleDbParameter("CA_OPP_CLEAR_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "CA_OPP_CLEAR_DATE"), New System.Data.OleDb.OleDbParameter("CA_OPP_CLEAR_RELEASE", System.Data.OleDb.OleDbType.[Boolean], 2, "CA_OPP_CLEAR_RELEASE"), New System.Data.OleDb.OleDbParameter("CA_OPP_REQUEST_LS", System.Data.OleDb.OleDbType.[Boolean], 2, "CA_OPP_REQUEST_LS"), New System.Data.OleDb.OleDbParameter("CA_OPP_REQUEST_LS_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "CA_OPP_REQUEST_LS_DATE"), New System.Data.OleDb.OleDbParameter("CA_OPPOSITION", System.Data.OleDb.OleDbType.[Boolean], 2, "CA_OPPOSITION"), New System.Data.OleDb.OleDbParameter("CA_OPPOSITION_CLEARED", System.Data.OleDb.OleDbType.[Boolean], 2, "CA_OPPOSITION_CLEARED"), New System.Data.OleDb.OleDbParameter("CA_OPPOSITION_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "CA_OPPOSITION_DATE"), New System.Data.OleDb.OleDbParameter("CA_REG6xx_PRINT", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "CA_REG6xx_PRINT"), New System.Data.OleDb.OleDbParameter("CA_STOP", System.Data.OleDb.OleDbType.[Boolean], 2, "CA_STOP"), New System.Data.OleDb.OleDbParameter("CA_STOP_CLEARED", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "CA_STOP_CLEARED"), New System.Data.OleDb.OleDbParameter("Original_CA_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CA_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'DS_tbl_LIEN_CA1
        '
        Me.DS_tbl_LIEN_CA1.DataSetName = "DS_tbl_LIEN_CA"
        Me.DS_tbl_LIEN_CA1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_LIEN_CA1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DS_tbl_LIEN_CA2
        '
        Me.DS_tbl_LIEN_CA2.DataSetName = "DS_tbl_LIEN_CA"
        Me.DS_tbl_LIEN_CA2.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_LIEN_CA2.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DS_tbl_LIEN_IN1
        '
        Me.DS_tbl_LIEN_IN1.DataSetName = "DS_tbl_LIEN_IN"
        Me.DS_tbl_LIEN_IN1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_LIEN_IN1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DA_tbl_LIEN_IN
        '
        Me.DA_tbl_LIEN_IN.DeleteCommand = Me.OleDbDeleteCommand2
        Me.DA_tbl_LIEN_IN.InsertCommand = Me.OleDbInsertCommand2
        Me.DA_tbl_LIEN_IN.SelectCommand = Me.OleDbSelectCommand9
        Me.DA_tbl_LIEN_IN.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_LIEN_IN", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("IN_AUCTION_NOTIFY_DATE", "IN_AUCTION_NOTIFY_DATE"), New System.Data.Common.DataColumnMapping("IN_BMV_OWNER_INFO_DATE", "IN_BMV_OWNER_INFO_DATE"), New System.Data.Common.DataColumnMapping("IN_BMV_RESPONSE_DATE", "IN_BMV_RESPONSE_DATE"), New System.Data.Common.DataColumnMapping("IN_ID", "IN_ID"), New System.Data.Common.DataColumnMapping("IN_INVOICE_NUMBER", "IN_INVOICE_NUMBER"), New System.Data.Common.DataColumnMapping("IN_NO_IN_RECORD", "IN_NO_IN_RECORD"), New System.Data.Common.DataColumnMapping("IN_NO_OTHER_RECORD", "IN_NO_OTHER_RECORD"), New System.Data.Common.DataColumnMapping("IN_OWNER_NOTIFY_DATE", "IN_OWNER_NOTIFY_DATE"), New System.Data.Common.DataColumnMapping("IN_POLICE_CHECK", "IN_POLICE_CHECK"), New System.Data.Common.DataColumnMapping("IN_POLICE_CHECK_DATE", "IN_POLICE_CHECK_DATE"), New System.Data.Common.DataColumnMapping("IN_PUB_AFFIDAVIT", "IN_PUB_AFFIDAVIT"), New System.Data.Common.DataColumnMapping("IN_PUB_AFFIDAVIT_DATE", "IN_PUB_AFFIDAVIT_DATE"), New System.Data.Common.DataColumnMapping("IN_SEARCH_OTHER", "IN_SEARCH_OTHER"), New System.Data.Common.DataColumnMapping("IN_SEARCH_OTHER_DATE", "IN_SEARCH_OTHER_DATE")})})
        Me.DA_tbl_LIEN_IN.UpdateCommand = Me.OleDbUpdateCommand2
        '
        'OleDbDeleteCommand2
        '
        Me.OleDbDeleteCommand2.CommandText = "DELETE FROM tbl_LIEN_IN WHERE (IN_ID = ?)"
        Me.OleDbDeleteCommand2.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_IN_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "IN_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbInsertCommand2
        '
        Me.OleDbInsertCommand2.CommandText = resources.GetString("OleDbInsertCommand2.CommandText")
        Me.OleDbInsertCommand2.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("IN_AUCTION_NOTIFY_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "IN_AUCTION_NOTIFY_DATE"), New System.Data.OleDb.OleDbParameter("IN_BMV_OWNER_INFO_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "IN_BMV_OWNER_INFO_DATE"), New System.Data.OleDb.OleDbParameter("IN_BMV_RESPONSE_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "IN_BMV_RESPONSE_DATE"), New System.Data.OleDb.OleDbParameter("IN_INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "IN_INVOICE_NUMBER"), New System.Data.OleDb.OleDbParameter("IN_NO_IN_RECORD", System.Data.OleDb.OleDbType.[Boolean], 2, "IN_NO_IN_RECORD"), New System.Data.OleDb.OleDbParameter("IN_NO_OTHER_RECORD", System.Data.OleDb.OleDbType.[Boolean], 2, "IN_NO_OTHER_RECORD"), New System.Data.OleDb.OleDbParameter("IN_OWNER_NOTIFY_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "IN_OWNER_NOTIFY_DATE"), New System.Data.OleDb.OleDbParameter("IN_POLICE_CHECK", System.Data.OleDb.OleDbType.[Boolean], 2, "IN_POLICE_CHECK"), New System.Data.OleDb.OleDbParameter("IN_POLICE_CHECK_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "IN_POLICE_CHECK_DATE"), New System.Data.OleDb.OleDbParameter("IN_PUB_AFFIDAVIT", System.Data.OleDb.OleDbType.[Boolean], 2, "IN_PUB_AFFIDAVIT"), New System.Data.OleDb.OleDbParameter("IN_PUB_AFFIDAVIT_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "IN_PUB_AFFIDAVIT_DATE"), New System.Data.OleDb.OleDbParameter("IN_SEARCH_OTHER", System.Data.OleDb.OleDbType.[Boolean], 2, "IN_SEARCH_OTHER"), New System.Data.OleDb.OleDbParameter("IN_SEARCH_OTHER_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "IN_SEARCH_OTHER_DATE")})
        '
        'OleDbSelectCommand9
        '
        Me.OleDbSelectCommand9.CommandText = resources.GetString("OleDbSelectCommand9.CommandText")
        Me.OleDbSelectCommand9.Connection = Me.OleDbConnection1
        '
        'OleDbUpdateCommand2
        '
        Me.OleDbUpdateCommand2.CommandText = resources.GetString("OleDbUpdateCommand2.CommandText")
        Me.OleDbUpdateCommand2.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("IN_AUCTION_NOTIFY_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "IN_AUCTION_NOTIFY_DATE"), New System.Data.OleDb.OleDbParameter("IN_BMV_OWNER_INFO_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "IN_BMV_OWNER_INFO_DATE"), New System.Data.OleDb.OleDbParameter("IN_BMV_RESPONSE_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "IN_BMV_RESPONSE_DATE"), New System.Data.OleDb.OleDbParameter("IN_INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "IN_INVOICE_NUMBER"), New System.Data.OleDb.OleDbParameter("IN_NO_IN_RECORD", System.Data.OleDb.OleDbType.[Boolean], 2, "IN_NO_IN_RECORD"), New System.Data.OleDb.OleDbParameter("IN_NO_OTHER_RECORD", System.Data.OleDb.OleDbType.[Boolean], 2, "IN_NO_OTHER_RECORD"), New System.Data.OleDb.OleDbParameter("IN_OWNER_NOTIFY_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "IN_OWNER_NOTIFY_DATE"), New System.Data.OleDb.OleDbParameter("IN_POLICE_CHECK", System.Data.OleDb.OleDbType.[Boolean], 2, "IN_POLICE_CHECK"), New System.Data.OleDb.OleDbParameter("IN_POLICE_CHECK_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "IN_POLICE_CHECK_DATE"), New System.Data.OleDb.OleDbParameter("IN_PUB_AFFIDAVIT", System.Data.OleDb.OleDbType.[Boolean], 2, "IN_PUB_AFFIDAVIT"), New System.Data.OleDb.OleDbParameter("IN_PUB_AFFIDAVIT_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "IN_PUB_AFFIDAVIT_DATE"), New System.Data.OleDb.OleDbParameter("IN_SEARCH_OTHER", System.Data.OleDb.OleDbType.[Boolean], 2, "IN_SEARCH_OTHER"), New System.Data.OleDb.OleDbParameter("IN_SEARCH_OTHER_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "IN_SEARCH_OTHER_DATE"), New System.Data.OleDb.OleDbParameter("Original_IN_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "IN_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'DS_tbl_LIEN_IN2
        '
        Me.DS_tbl_LIEN_IN2.DataSetName = "DS_tbl_LIEN_IN"
        Me.DS_tbl_LIEN_IN2.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_LIEN_IN2.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'pnlControls
        '
        Me.pnlControls.Controls.Add(Me.dtpStartingDate)
        Me.pnlControls.Controls.Add(Me.Label1)
        Me.pnlControls.Controls.Add(Me.dtpClosingDate)
        Me.pnlControls.Controls.Add(Me.lblClosingDate)
        Me.pnlControls.Controls.Add(Me.btnViewSTD)
        Me.pnlControls.Controls.Add(Me.btnViewIMP)
        Me.pnlControls.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlControls.Location = New System.Drawing.Point(3, 3)
        Me.pnlControls.Name = "pnlControls"
        Me.pnlControls.Size = New System.Drawing.Size(502, 90)
        Me.pnlControls.TabIndex = 21
        '
        'dtpStartingDate
        '
        Me.dtpStartingDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpStartingDate.Location = New System.Drawing.Point(243, 3)
        Me.dtpStartingDate.Name = "dtpStartingDate"
        Me.dtpStartingDate.Size = New System.Drawing.Size(237, 22)
        Me.dtpStartingDate.TabIndex = 22
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(210, 16)
        Me.Label1.TabIndex = 21
        Me.Label1.Text = "Select the Statement Starting Date"
        '
        'dtpClosingDate
        '
        Me.dtpClosingDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpClosingDate.Location = New System.Drawing.Point(243, 31)
        Me.dtpClosingDate.Name = "dtpClosingDate"
        Me.dtpClosingDate.Size = New System.Drawing.Size(237, 22)
        Me.dtpClosingDate.TabIndex = 20
        '
        'lblClosingDate
        '
        Me.lblClosingDate.AutoSize = True
        Me.lblClosingDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblClosingDate.Location = New System.Drawing.Point(12, 36)
        Me.lblClosingDate.Name = "lblClosingDate"
        Me.lblClosingDate.Size = New System.Drawing.Size(210, 16)
        Me.lblClosingDate.TabIndex = 19
        Me.lblClosingDate.Text = "Select the Statement Closing Date"
        '
        'btnViewSTD
        '
        Me.btnViewSTD.ForeColor = System.Drawing.Color.Navy
        Me.btnViewSTD.Image = CType(resources.GetObject("btnViewSTD.Image"), System.Drawing.Image)
        Me.btnViewSTD.Location = New System.Drawing.Point(181, 59)
        Me.btnViewSTD.Name = "btnViewSTD"
        Me.btnViewSTD.Size = New System.Drawing.Size(195, 26)
        Me.btnViewSTD.TabIndex = 17
        Me.btnViewSTD.Text = "View Standard Tow Statements"
        Me.btnViewSTD.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnViewSTD.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'btnViewIMP
        '
        Me.btnViewIMP.ForeColor = System.Drawing.Color.Navy
        Me.btnViewIMP.Image = CType(resources.GetObject("btnViewIMP.Image"), System.Drawing.Image)
        Me.btnViewIMP.Location = New System.Drawing.Point(4, 59)
        Me.btnViewIMP.Name = "btnViewIMP"
        Me.btnViewIMP.Size = New System.Drawing.Size(171, 26)
        Me.btnViewIMP.TabIndex = 16
        Me.btnViewIMP.Text = "View Impound Statements"
        Me.btnViewIMP.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnViewIMP.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'OleDbSelectCommand10
        '
        Me.OleDbSelectCommand10.CommandText = "SELECT        VERSION_ID, VERSION_MAJOR, VERSION_DB, VERSION_BUILD, VERSION_4_1" &
    "62_35" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "FROM            tbl_VERSIONS"
        Me.OleDbSelectCommand10.Connection = Me.OleDbConnection1
        '
        'DA_tbl_VERSIONS
        '
        Me.DA_tbl_VERSIONS.SelectCommand = Me.OleDbSelectCommand10
        Me.DA_tbl_VERSIONS.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_VERSIONS", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("VERSION_ID", "VERSION_ID"), New System.Data.Common.DataColumnMapping("VERSION_MAJOR", "VERSION_MAJOR"), New System.Data.Common.DataColumnMapping("VERSION_DB", "VERSION_DB"), New System.Data.Common.DataColumnMapping("VERSION_BUILD", "VERSION_BUILD"), New System.Data.Common.DataColumnMapping("VERSION_4_162_35", "VERSION_4_162_35")})})
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TP_Billing)
        Me.TabControl1.Controls.Add(Me.TP_Collections)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(516, 660)
        Me.TabControl1.TabIndex = 22
        '
        'TP_Billing
        '
        Me.TP_Billing.Controls.Add(Me.pnlInvoceDetails)
        Me.TP_Billing.Controls.Add(Me.splCustomerInvoice)
        Me.TP_Billing.Controls.Add(Me.pnlCustomerList)
        Me.TP_Billing.Controls.Add(Me.pnlControls)
        Me.TP_Billing.Location = New System.Drawing.Point(4, 22)
        Me.TP_Billing.Name = "TP_Billing"
        Me.TP_Billing.Padding = New System.Windows.Forms.Padding(3)
        Me.TP_Billing.Size = New System.Drawing.Size(508, 634)
        Me.TP_Billing.TabIndex = 0
        Me.TP_Billing.Text = "Customer Billing"
        Me.TP_Billing.UseVisualStyleBackColor = True
        '
        'splCustomerInvoice
        '
        Me.splCustomerInvoice.Dock = System.Windows.Forms.DockStyle.Top
        Me.splCustomerInvoice.Location = New System.Drawing.Point(3, 341)
        Me.splCustomerInvoice.Name = "splCustomerInvoice"
        Me.splCustomerInvoice.Size = New System.Drawing.Size(502, 3)
        Me.splCustomerInvoice.TabIndex = 22
        Me.splCustomerInvoice.TabStop = False
        '
        'TP_Collections
        '
        Me.TP_Collections.Controls.Add(Me.COLlvwInvoiceList)
        Me.TP_Collections.Controls.Add(Me.COLpnlControls)
        Me.TP_Collections.Location = New System.Drawing.Point(4, 22)
        Me.TP_Collections.Name = "TP_Collections"
        Me.TP_Collections.Padding = New System.Windows.Forms.Padding(3)
        Me.TP_Collections.Size = New System.Drawing.Size(508, 634)
        Me.TP_Collections.TabIndex = 1
        Me.TP_Collections.Text = "Collections"
        Me.TP_Collections.UseVisualStyleBackColor = True
        '
        'COLlvwInvoiceList
        '
        Me.COLlvwInvoiceList.CheckBoxes = True
        Me.COLlvwInvoiceList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.COLcolInvoice, Me.COLcolReady, Me.COLcolDate, Me.COLcolBalance, Me.COLcolType})
        Me.COLlvwInvoiceList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.COLlvwInvoiceList.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.COLlvwInvoiceList.FullRowSelect = True
        Me.COLlvwInvoiceList.GridLines = True
        Me.COLlvwInvoiceList.Location = New System.Drawing.Point(3, 142)
        Me.COLlvwInvoiceList.Name = "COLlvwInvoiceList"
        Me.COLlvwInvoiceList.Size = New System.Drawing.Size(502, 489)
        Me.COLlvwInvoiceList.TabIndex = 23
        Me.COLlvwInvoiceList.TabStop = False
        Me.COLlvwInvoiceList.UseCompatibleStateImageBehavior = False
        Me.COLlvwInvoiceList.View = System.Windows.Forms.View.Details
        '
        'COLcolInvoice
        '
        Me.COLcolInvoice.Text = "INVOICE NUMBER"
        Me.COLcolInvoice.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.COLcolInvoice.Width = 120
        '
        'COLcolReady
        '
        Me.COLcolReady.Text = "READY"
        Me.COLcolReady.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'COLcolDate
        '
        Me.COLcolDate.Text = "DATE SENT"
        Me.COLcolDate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.COLcolDate.Width = 120
        '
        'COLcolBalance
        '
        Me.COLcolBalance.Text = "BALANCE DUE"
        Me.COLcolBalance.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.COLcolBalance.Width = 100
        '
        'COLcolType
        '
        Me.COLcolType.Text = "INVOICE TYPE"
        Me.COLcolType.Width = 100
        '
        'COLpnlControls
        '
        Me.COLpnlControls.Controls.Add(Me.COLlblReportDescription)
        Me.COLpnlControls.Controls.Add(Me.COLbtnSelectAll)
        Me.COLpnlControls.Controls.Add(Me.COLdtpDate)
        Me.COLpnlControls.Controls.Add(Me.COLcboActionType)
        Me.COLpnlControls.Controls.Add(Me.COLcboReportType)
        Me.COLpnlControls.Controls.Add(Me.COLbtnRunReport)
        Me.COLpnlControls.Controls.Add(Me.COLbtnExecute)
        Me.COLpnlControls.Dock = System.Windows.Forms.DockStyle.Top
        Me.COLpnlControls.Location = New System.Drawing.Point(3, 3)
        Me.COLpnlControls.Name = "COLpnlControls"
        Me.COLpnlControls.Size = New System.Drawing.Size(502, 139)
        Me.COLpnlControls.TabIndex = 22
        '
        'COLlblReportDescription
        '
        Me.COLlblReportDescription.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.COLlblReportDescription.Location = New System.Drawing.Point(5, 32)
        Me.COLlblReportDescription.Name = "COLlblReportDescription"
        Me.COLlblReportDescription.Size = New System.Drawing.Size(492, 40)
        Me.COLlblReportDescription.TabIndex = 25
        Me.COLlblReportDescription.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'COLbtnSelectAll
        '
        Me.COLbtnSelectAll.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.COLbtnSelectAll.ForeColor = System.Drawing.Color.Navy
        Me.COLbtnSelectAll.Image = CType(resources.GetObject("COLbtnSelectAll.Image"), System.Drawing.Image)
        Me.COLbtnSelectAll.Location = New System.Drawing.Point(5, 107)
        Me.COLbtnSelectAll.Name = "COLbtnSelectAll"
        Me.COLbtnSelectAll.Size = New System.Drawing.Size(100, 26)
        Me.COLbtnSelectAll.TabIndex = 4
        Me.COLbtnSelectAll.Text = "Check All"
        Me.COLbtnSelectAll.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.COLbtnSelectAll.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'COLdtpDate
        '
        Me.COLdtpDate.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.COLdtpDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.COLdtpDate.Location = New System.Drawing.Point(111, 107)
        Me.COLdtpDate.Name = "COLdtpDate"
        Me.COLdtpDate.Size = New System.Drawing.Size(280, 22)
        Me.COLdtpDate.TabIndex = 5
        '
        'COLcboActionType
        '
        Me.COLcboActionType.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.COLcboActionType.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.COLcboActionType.FormattingEnabled = True
        Me.COLcboActionType.Items.AddRange(New Object() {"Export list to CSV", "-", "Mark as Ready to Send to Collections", "Mark as Ready to Send to Collections + Set Date + Amount", "Mark as Ready + Set Date + Amount + Export", "Set Date Sent to Collections + Amount", "Set Date Sent to Collections + Amount + Export list to CSV"})
        Me.COLcboActionType.Location = New System.Drawing.Point(5, 77)
        Me.COLcboActionType.Name = "COLcboActionType"
        Me.COLcboActionType.Size = New System.Drawing.Size(386, 24)
        Me.COLcboActionType.TabIndex = 3
        '
        'COLcboReportType
        '
        Me.COLcboReportType.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.COLcboReportType.FormattingEnabled = True
        Me.COLcboReportType.Items.AddRange(New Object() {"Balance Due, Not Marked Ready", "Balance Due, Ready, No Submission Date", "Balance Due, Already Sent to Collections"})
        Me.COLcboReportType.Location = New System.Drawing.Point(5, 5)
        Me.COLcboReportType.Name = "COLcboReportType"
        Me.COLcboReportType.Size = New System.Drawing.Size(386, 24)
        Me.COLcboReportType.TabIndex = 1
        '
        'COLbtnRunReport
        '
        Me.COLbtnRunReport.ForeColor = System.Drawing.Color.Navy
        Me.COLbtnRunReport.Image = CType(resources.GetObject("COLbtnRunReport.Image"), System.Drawing.Image)
        Me.COLbtnRunReport.Location = New System.Drawing.Point(397, 3)
        Me.COLbtnRunReport.Name = "COLbtnRunReport"
        Me.COLbtnRunReport.Size = New System.Drawing.Size(100, 26)
        Me.COLbtnRunReport.TabIndex = 2
        Me.COLbtnRunReport.Text = "Run Report"
        Me.COLbtnRunReport.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.COLbtnRunReport.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'COLbtnExecute
        '
        Me.COLbtnExecute.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.COLbtnExecute.ForeColor = System.Drawing.Color.Navy
        Me.COLbtnExecute.Image = CType(resources.GetObject("COLbtnExecute.Image"), System.Drawing.Image)
        Me.COLbtnExecute.Location = New System.Drawing.Point(397, 75)
        Me.COLbtnExecute.Name = "COLbtnExecute"
        Me.COLbtnExecute.Size = New System.Drawing.Size(100, 26)
        Me.COLbtnExecute.TabIndex = 6
        Me.COLbtnExecute.Text = "Execute"
        Me.COLbtnExecute.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.COLbtnExecute.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'DA_tbl_RC_DATA
        '
        Me.DA_tbl_RC_DATA.DeleteCommand = Me.OleDbDeleteCommand11
        Me.DA_tbl_RC_DATA.InsertCommand = Me.OleDbInsertCommand11
        Me.DA_tbl_RC_DATA.SelectCommand = Me.OleDbSelectCommand20
        Me.DA_tbl_RC_DATA.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_RC_DATA", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("RC_DATA_ACCT_REFERENCE", "RC_DATA_ACCT_REFERENCE"), New System.Data.Common.DataColumnMapping("RC_DATA_CONDITION", "RC_DATA_CONDITION"), New System.Data.Common.DataColumnMapping("RC_DATA_DEPT_RECORD", "RC_DATA_DEPT_RECORD"), New System.Data.Common.DataColumnMapping("RC_DATA_DSP_CALL", "RC_DATA_DSP_CALL"), New System.Data.Common.DataColumnMapping("RC_DATA_HASKEYS", "RC_DATA_HASKEYS"), New System.Data.Common.DataColumnMapping("RC_DATA_ID", "RC_DATA_ID"), New System.Data.Common.DataColumnMapping("RC_DATA_IMP_INVOICE", "RC_DATA_IMP_INVOICE"), New System.Data.Common.DataColumnMapping("RC_DATA_PD_CODE", "RC_DATA_PD_CODE"), New System.Data.Common.DataColumnMapping("RC_DATA_REASON_CODE", "RC_DATA_REASON_CODE"), New System.Data.Common.DataColumnMapping("RC_DATA_STD_INVOICE", "RC_DATA_STD_INVOICE"), New System.Data.Common.DataColumnMapping("RC_DATA_ZONE_NUMBER", "RC_DATA_ZONE_NUMBER"), New System.Data.Common.DataColumnMapping("RC_DATA_COLLECTION_DATE", "RC_DATA_COLLECTION_DATE"), New System.Data.Common.DataColumnMapping("RC_DATA_COLLECTION_READY", "RC_DATA_COLLECTION_READY"), New System.Data.Common.DataColumnMapping("RC_DATA_TOW_METHOD", "RC_DATA_TOW_METHOD"), New System.Data.Common.DataColumnMapping("RC_DATA_RECEIPT_COMMENT", "RC_DATA_RECEIPT_COMMENT"), New System.Data.Common.DataColumnMapping("RC_DATA_COLLECTION_AMOUNT", "RC_DATA_COLLECTION_AMOUNT")})})
        Me.DA_tbl_RC_DATA.UpdateCommand = Me.OleDbUpdateCommand11
        '
        'OleDbDeleteCommand11
        '
        Me.OleDbDeleteCommand11.CommandText = "DELETE FROM `tbl_RC_DATA` WHERE ((`RC_DATA_ID` = ?))"
        Me.OleDbDeleteCommand11.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand11.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_RC_DATA_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "RC_DATA_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbInsertCommand11
        '
        Me.OleDbInsertCommand11.CommandText = resources.GetString("OleDbInsertCommand11.CommandText")
        Me.OleDbInsertCommand11.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand11.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("RC_DATA_ACCT_REFERENCE", System.Data.OleDb.OleDbType.VarWChar, 0, "RC_DATA_ACCT_REFERENCE"), New System.Data.OleDb.OleDbParameter("RC_DATA_CONDITION", System.Data.OleDb.OleDbType.VarWChar, 0, "RC_DATA_CONDITION"), New System.Data.OleDb.OleDbParameter("RC_DATA_DEPT_RECORD", System.Data.OleDb.OleDbType.VarWChar, 0, "RC_DATA_DEPT_RECORD"), New System.Data.OleDb.OleDbParameter("RC_DATA_DSP_CALL", System.Data.OleDb.OleDbType.VarWChar, 0, "RC_DATA_DSP_CALL"), New System.Data.OleDb.OleDbParameter("RC_DATA_HASKEYS", System.Data.OleDb.OleDbType.[Boolean], 0, "RC_DATA_HASKEYS"), New System.Data.OleDb.OleDbParameter("RC_DATA_IMP_INVOICE", System.Data.OleDb.OleDbType.VarWChar, 0, "RC_DATA_IMP_INVOICE"), New System.Data.OleDb.OleDbParameter("RC_DATA_PD_CODE", System.Data.OleDb.OleDbType.VarWChar, 0, "RC_DATA_PD_CODE"), New System.Data.OleDb.OleDbParameter("RC_DATA_REASON_CODE", System.Data.OleDb.OleDbType.VarWChar, 0, "RC_DATA_REASON_CODE"), New System.Data.OleDb.OleDbParameter("RC_DATA_STD_INVOICE", System.Data.OleDb.OleDbType.VarWChar, 0, "RC_DATA_STD_INVOICE"), New System.Data.OleDb.OleDbParameter("RC_DATA_ZONE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 0, "RC_DATA_ZONE_NUMBER"), New System.Data.OleDb.OleDbParameter("RC_DATA_COLLECTION_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "RC_DATA_COLLECTION_DATE"), New System.Data.OleDb.OleDbParameter("RC_DATA_COLLECTION_READY", System.Data.OleDb.OleDbType.[Boolean], 0, "RC_DATA_COLLECTION_READY"), New System.Data.OleDb.OleDbParameter("RC_DATA_TOW_METHOD", System.Data.OleDb.OleDbType.VarWChar, 0, "RC_DATA_TOW_METHOD"), New System.Data.OleDb.OleDbParameter("RC_DATA_RECEIPT_COMMENT", System.Data.OleDb.OleDbType.VarWChar, 0, "RC_DATA_RECEIPT_COMMENT"), New System.Data.OleDb.OleDbParameter("RC_DATA_COLLECTION_AMOUNT", System.Data.OleDb.OleDbType.Currency, 0, "RC_DATA_COLLECTION_AMOUNT")})
        '
        'OleDbSelectCommand20
        '
        Me.OleDbSelectCommand20.CommandText = resources.GetString("OleDbSelectCommand20.CommandText")
        Me.OleDbSelectCommand20.Connection = Me.OleDbConnection1
        '
        'OleDbUpdateCommand11
        '
        Me.OleDbUpdateCommand11.CommandText = resources.GetString("OleDbUpdateCommand11.CommandText")
        Me.OleDbUpdateCommand11.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand11.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("RC_DATA_ACCT_REFERENCE", System.Data.OleDb.OleDbType.VarWChar, 0, "RC_DATA_ACCT_REFERENCE"), New System.Data.OleDb.OleDbParameter("RC_DATA_CONDITION", System.Data.OleDb.OleDbType.VarWChar, 0, "RC_DATA_CONDITION"), New System.Data.OleDb.OleDbParameter("RC_DATA_DEPT_RECORD", System.Data.OleDb.OleDbType.VarWChar, 0, "RC_DATA_DEPT_RECORD"), New System.Data.OleDb.OleDbParameter("RC_DATA_DSP_CALL", System.Data.OleDb.OleDbType.VarWChar, 0, "RC_DATA_DSP_CALL"), New System.Data.OleDb.OleDbParameter("RC_DATA_HASKEYS", System.Data.OleDb.OleDbType.[Boolean], 0, "RC_DATA_HASKEYS"), New System.Data.OleDb.OleDbParameter("RC_DATA_IMP_INVOICE", System.Data.OleDb.OleDbType.VarWChar, 0, "RC_DATA_IMP_INVOICE"), New System.Data.OleDb.OleDbParameter("RC_DATA_PD_CODE", System.Data.OleDb.OleDbType.VarWChar, 0, "RC_DATA_PD_CODE"), New System.Data.OleDb.OleDbParameter("RC_DATA_REASON_CODE", System.Data.OleDb.OleDbType.VarWChar, 0, "RC_DATA_REASON_CODE"), New System.Data.OleDb.OleDbParameter("RC_DATA_STD_INVOICE", System.Data.OleDb.OleDbType.VarWChar, 0, "RC_DATA_STD_INVOICE"), New System.Data.OleDb.OleDbParameter("RC_DATA_ZONE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 0, "RC_DATA_ZONE_NUMBER"), New System.Data.OleDb.OleDbParameter("RC_DATA_COLLECTION_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "RC_DATA_COLLECTION_DATE"), New System.Data.OleDb.OleDbParameter("RC_DATA_COLLECTION_READY", System.Data.OleDb.OleDbType.[Boolean], 0, "RC_DATA_COLLECTION_READY"), New System.Data.OleDb.OleDbParameter("RC_DATA_TOW_METHOD", System.Data.OleDb.OleDbType.VarWChar, 0, "RC_DATA_TOW_METHOD"), New System.Data.OleDb.OleDbParameter("RC_DATA_RECEIPT_COMMENT", System.Data.OleDb.OleDbType.VarWChar, 0, "RC_DATA_RECEIPT_COMMENT"), New System.Data.OleDb.OleDbParameter("RC_DATA_COLLECTION_AMOUNT", System.Data.OleDb.OleDbType.Currency, 0, "RC_DATA_COLLECTION_AMOUNT"), New System.Data.OleDb.OleDbParameter("Original_RC_DATA_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "RC_DATA_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'DS_tbl_RC_DATA1
        '
        Me.DS_tbl_RC_DATA1.DataSetName = "DS_tbl_RC_DATA"
        Me.DS_tbl_RC_DATA1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_RC_DATA1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DA_tbl_TRANSPORTS
        '
        Me.DA_tbl_TRANSPORTS.DeleteCommand = Me.OleDbCommand1
        Me.DA_tbl_TRANSPORTS.InsertCommand = Me.OleDbCommand2
        Me.DA_tbl_TRANSPORTS.SelectCommand = Me.OleDbCommand3
        Me.DA_tbl_TRANSPORTS.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_TRANSPORTS", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("BASE_RATE", "BASE_RATE"), New System.Data.Common.DataColumnMapping("BILLING_NAME", "BILLING_NAME"), New System.Data.Common.DataColumnMapping("CALL_NUMBER", "CALL_NUMBER"), New System.Data.Common.DataColumnMapping("COLLECTIONS", "COLLECTIONS"), New System.Data.Common.DataColumnMapping("COMMENTS", "COMMENTS"), New System.Data.Common.DataColumnMapping("COMMISSION", "COMMISSION"), New System.Data.Common.DataColumnMapping("COMPANY_NAME", "COMPANY_NAME"), New System.Data.Common.DataColumnMapping("CONTACT_NAME", "CONTACT_NAME"), New System.Data.Common.DataColumnMapping("CONTACT_PHONE", "CONTACT_PHONE"), New System.Data.Common.DataColumnMapping("DROP_ADDRESS", "DROP_ADDRESS"), New System.Data.Common.DataColumnMapping("DROP_CITY", "DROP_CITY"), New System.Data.Common.DataColumnMapping("DROP_DISTANCE", "DROP_DISTANCE"), New System.Data.Common.DataColumnMapping("DROP_LOCATION", "DROP_LOCATION"), New System.Data.Common.DataColumnMapping("DROP_RATE", "DROP_RATE"), New System.Data.Common.DataColumnMapping("DROP_STATE", "DROP_STATE"), New System.Data.Common.DataColumnMapping("DROP_ZIP", "DROP_ZIP"), New System.Data.Common.DataColumnMapping("EMPLOYEE_CODE", "EMPLOYEE_CODE"), New System.Data.Common.DataColumnMapping("EXTRA_MILES", "EXTRA_MILES"), New System.Data.Common.DataColumnMapping("EXTRA_MILES_RATE", "EXTRA_MILES_RATE"), New System.Data.Common.DataColumnMapping("INVOICE_NUMBER", "INVOICE_NUMBER"), New System.Data.Common.DataColumnMapping("PICKUP_ADDRESS", "PICKUP_ADDRESS"), New System.Data.Common.DataColumnMapping("PICKUP_CITY", "PICKUP_CITY"), New System.Data.Common.DataColumnMapping("PICKUP_DISTANCE", "PICKUP_DISTANCE"), New System.Data.Common.DataColumnMapping("PICKUP_LOCATION", "PICKUP_LOCATION"), New System.Data.Common.DataColumnMapping("PICKUP_RATE", "PICKUP_RATE"), New System.Data.Common.DataColumnMapping("PICKUP_STATE", "PICKUP_STATE"), New System.Data.Common.DataColumnMapping("PICKUP_ZIP", "PICKUP_ZIP"), New System.Data.Common.DataColumnMapping("PO_NUMBER", "PO_NUMBER"), New System.Data.Common.DataColumnMapping("TAX_RATE", "TAX_RATE"), New System.Data.Common.DataColumnMapping("TOTAL_DISTANCE", "TOTAL_DISTANCE"), New System.Data.Common.DataColumnMapping("TOW_END", "TOW_END"), New System.Data.Common.DataColumnMapping("TOW_START", "TOW_START"), New System.Data.Common.DataColumnMapping("TRUCK_NUMBER", "TRUCK_NUMBER"), New System.Data.Common.DataColumnMapping("VEHICLE_BODY", "VEHICLE_BODY"), New System.Data.Common.DataColumnMapping("VEHICLE_COLOR", "VEHICLE_COLOR"), New System.Data.Common.DataColumnMapping("VEHICLE_DRIVER_NUMBER", "VEHICLE_DRIVER_NUMBER"), New System.Data.Common.DataColumnMapping("VEHICLE_DRIVER_STATE", "VEHICLE_DRIVER_STATE"), New System.Data.Common.DataColumnMapping("VEHICLE_LICENSE_NUMBER", "VEHICLE_LICENSE_NUMBER"), New System.Data.Common.DataColumnMapping("VEHICLE_LICENSE_STATE", "VEHICLE_LICENSE_STATE"), New System.Data.Common.DataColumnMapping("VEHICLE_LICENSE_TYPE", "VEHICLE_LICENSE_TYPE"), New System.Data.Common.DataColumnMapping("VEHICLE_LICENSE_YEAR", "VEHICLE_LICENSE_YEAR"), New System.Data.Common.DataColumnMapping("VEHICLE_MAKE", "VEHICLE_MAKE"), New System.Data.Common.DataColumnMapping("VEHICLE_MODEL", "VEHICLE_MODEL"), New System.Data.Common.DataColumnMapping("VEHICLE_VIN", "VEHICLE_VIN"), New System.Data.Common.DataColumnMapping("VEHICLE_YEAR", "VEHICLE_YEAR"), New System.Data.Common.DataColumnMapping("OWNER_NAME", "OWNER_NAME"), New System.Data.Common.DataColumnMapping("OWNER_ADDRESS", "OWNER_ADDRESS"), New System.Data.Common.DataColumnMapping("OWNER_CITY", "OWNER_CITY"), New System.Data.Common.DataColumnMapping("OWNER_STATE", "OWNER_STATE"), New System.Data.Common.DataColumnMapping("OWNER_ZIP", "OWNER_ZIP"), New System.Data.Common.DataColumnMapping("OWNER_PHONE", "OWNER_PHONE"), New System.Data.Common.DataColumnMapping("CALL_TIME", "CALL_TIME"), New System.Data.Common.DataColumnMapping("DROP_TIME_ACTUAL", "DROP_TIME_ACTUAL"), New System.Data.Common.DataColumnMapping("DROP_TIME_ESTIMATED", "DROP_TIME_ESTIMATED"), New System.Data.Common.DataColumnMapping("PICKUP_TIME_ACTUAL", "PICKUP_TIME_ACTUAL"), New System.Data.Common.DataColumnMapping("PICKUP_TIME_ESTIMATED", "PICKUP_TIME_ESTIMATED"), New System.Data.Common.DataColumnMapping("PICKUP_TIME_REQUESTED", "PICKUP_TIME_REQUESTED"), New System.Data.Common.DataColumnMapping("ODOMETER_END", "ODOMETER_END"), New System.Data.Common.DataColumnMapping("ODOMETER_START", "ODOMETER_START"), New System.Data.Common.DataColumnMapping("TRANS_LAST_UPDATED", "TRANS_LAST_UPDATED"), New System.Data.Common.DataColumnMapping("IS_PAID", "IS_PAID")})})
        Me.DA_tbl_TRANSPORTS.UpdateCommand = Me.OleDbCommand4
        '
        'OleDbCommand1
        '
        Me.OleDbCommand1.CommandText = "DELETE FROM tbl_TRANSPORTS" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "WHERE       " &
    " (INVOICE_NUMBER = ?)"
        Me.OleDbCommand1.Connection = Me.OleDbConnection1
        Me.OleDbCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "INVOICE_NUMBER", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbCommand2
        '
        Me.OleDbCommand2.CommandText = resources.GetString("OleDbCommand2.CommandText")
        Me.OleDbCommand2.Connection = Me.OleDbConnection1
        Me.OleDbCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("BASE_RATE", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(19, Byte), CType(0, Byte), "BASE_RATE", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("BILLING_NAME", System.Data.OleDb.OleDbType.VarWChar, 150, "BILLING_NAME"), New System.Data.OleDb.OleDbParameter("CALL_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "CALL_NUMBER"), New System.Data.OleDb.OleDbParameter("COLLECTIONS", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(19, Byte), CType(0, Byte), "COLLECTIONS", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("COMMENTS", System.Data.OleDb.OleDbType.VarWChar, 255, "COMMENTS"), New System.Data.OleDb.OleDbParameter("COMMISSION", System.Data.OleDb.OleDbType.[Boolean], 2, "COMMISSION"), New System.Data.OleDb.OleDbParameter("COMPANY_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, "COMPANY_NAME"), New System.Data.OleDb.OleDbParameter("CONTACT_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, "CONTACT_NAME"), New System.Data.OleDb.OleDbParameter("CONTACT_PHONE", System.Data.OleDb.OleDbType.VarWChar, 50, "CONTACT_PHONE"), New System.Data.OleDb.OleDbParameter("DROP_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 50, "DROP_ADDRESS"), New System.Data.OleDb.OleDbParameter("DROP_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "DROP_CITY"), New System.Data.OleDb.OleDbParameter("DROP_DISTANCE", System.Data.OleDb.OleDbType.[Single], 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(0, Byte), "DROP_DISTANCE", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("DROP_LOCATION", System.Data.OleDb.OleDbType.VarWChar, 50, "DROP_LOCATION"), New System.Data.OleDb.OleDbParameter("DROP_RATE", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(19, Byte), CType(0, Byte), "DROP_RATE", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("DROP_STATE", System.Data.OleDb.OleDbType.VarWChar, 2, "DROP_STATE"), New System.Data.OleDb.OleDbParameter("DROP_ZIP", System.Data.OleDb.OleDbType.VarWChar, 10, "DROP_ZIP"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_CODE", System.Data.OleDb.OleDbType.VarWChar, 50, "EMPLOYEE_CODE"), New System.Data.OleDb.OleDbParameter("EXTRA_MILES", System.Data.OleDb.OleDbType.[Single], 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(0, Byte), "EXTRA_MILES", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("EXTRA_MILES_RATE", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(19, Byte), CType(0, Byte), "EXTRA_MILES_RATE", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "INVOICE_NUMBER"), New System.Data.OleDb.OleDbParameter("PICKUP_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 50, "PICKUP_ADDRESS"), New System.Data.OleDb.OleDbParameter("PICKUP_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "PICKUP_CITY"), New System.Data.OleDb.OleDbParameter("PICKUP_DISTANCE", System.Data.OleDb.OleDbType.[Single], 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(0, Byte), "PICKUP_DISTANCE", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("PICKUP_LOCATION", System.Data.OleDb.OleDbType.VarWChar, 110, "PICKUP_LOCATION"), New System.Data.OleDb.OleDbParameter("PICKUP_RATE", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(19, Byte), CType(0, Byte), "PICKUP_RATE", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("PICKUP_STATE", System.Data.OleDb.OleDbType.VarWChar, 2, "PICKUP_STATE"), New System.Data.OleDb.OleDbParameter("PICKUP_ZIP", System.Data.OleDb.OleDbType.VarWChar, 10, "PICKUP_ZIP"), New System.Data.OleDb.OleDbParameter("PO_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "PO_NUMBER"), New System.Data.OleDb.OleDbParameter("TAX_RATE", System.Data.OleDb.OleDbType.[Single], 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(0, Byte), "TAX_RATE", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("TOTAL_DISTANCE", System.Data.OleDb.OleDbType.[Single], 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(0, Byte), "TOTAL_DISTANCE", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("TOW_END", System.Data.OleDb.OleDbType.[Date], 0, "TOW_END"), New System.Data.OleDb.OleDbParameter("TOW_START", System.Data.OleDb.OleDbType.[Date], 0, "TOW_START"), New System.Data.OleDb.OleDbParameter("TRUCK_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "TRUCK_NUMBER"), New System.Data.OleDb.OleDbParameter("VEHICLE_BODY", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_BODY"), New System.Data.OleDb.OleDbParameter("VEHICLE_COLOR", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_COLOR"), New System.Data.OleDb.OleDbParameter("VEHICLE_DRIVER_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_DRIVER_NUMBER"), New System.Data.OleDb.OleDbParameter("VEHICLE_DRIVER_STATE", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_DRIVER_STATE"), New System.Data.OleDb.OleDbParameter("VEHICLE_LICENSE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_LICENSE_NUMBER"), New System.Data.OleDb.OleDbParameter("VEHICLE_LICENSE_STATE", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_LICENSE_STATE"), New System.Data.OleDb.OleDbParameter("VEHICLE_LICENSE_TYPE", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_LICENSE_TYPE"), New System.Data.OleDb.OleDbParameter("VEHICLE_LICENSE_YEAR", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_LICENSE_YEAR"), New System.Data.OleDb.OleDbParameter("VEHICLE_MAKE", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_MAKE"), New System.Data.OleDb.OleDbParameter("VEHICLE_MODEL", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_MODEL"), New System.Data.OleDb.OleDbParameter("VEHICLE_VIN", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_VIN"), New System.Data.OleDb.OleDbParameter("VEHICLE_YEAR", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_YEAR"), New System.Data.OleDb.OleDbParameter("OWNER_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, "OWNER_NAME"), New System.Data.OleDb.OleDbParameter("OWNER_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 50, "OWNER_ADDRESS"), New System.Data.OleDb.OleDbParameter("OWNER_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "OWNER_CITY"), New System.Data.OleDb.OleDbParameter("OWNER_STATE", System.Data.OleDb.OleDbType.VarWChar, 10, "OWNER_STATE"), New System.Data.OleDb.OleDbParameter("OWNER_ZIP", System.Data.OleDb.OleDbType.VarWChar, 15, "OWNER_ZIP"), New System.Data.OleDb.OleDbParameter("OWNER_PHONE", System.Data.OleDb.OleDbType.VarWChar, 25, "OWNER_PHONE"), New System.Data.OleDb.OleDbParameter("CALL_TIME", System.Data.OleDb.OleDbType.[Date], 0, "CALL_TIME"), New System.Data.OleDb.OleDbParameter("DROP_TIME_ACTUAL", System.Data.OleDb.OleDbType.[Date], 0, "DROP_TIME_ACTUAL"), New System.Data.OleDb.OleDbParameter("DROP_TIME_ESTIMATED", System.Data.OleDb.OleDbType.[Date], 0, "DROP_TIME_ESTIMATED"), New System.Data.OleDb.OleDbParameter("PICKUP_TIME_ACTUAL", System.Data.OleDb.OleDbType.[Date], 0, "PICKUP_TIME_ACTUAL"), New System.Data.OleDb.OleDbParameter("PICKUP_TIME_ESTIMATED", System.Data.OleDb.OleDbType.[Date], 0, "PICKUP_TIME_ESTIMATED"), New System.Data.OleDb.OleDbParameter("PICKUP_TIME_REQUESTED", System.Data.OleDb.OleDbType.[Date], 0, "PICKUP_TIME_REQUESTED"), New System.Data.OleDb.OleDbParameter("ODOMETER_END", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(15, Byte), CType(0, Byte), "ODOMETER_END", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("ODOMETER_START", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(15, Byte), CType(0, Byte), "ODOMETER_START", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("TRANS_LAST_UPDATED", System.Data.OleDb.OleDbType.[Date], 0, "TRANS_LAST_UPDATED"), New System.Data.OleDb.OleDbParameter("IS_PAID", System.Data.OleDb.OleDbType.[Boolean], 2, "IS_PAID")})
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
        Me.OleDbCommand4.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("BASE_RATE", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(19, Byte), CType(0, Byte), "BASE_RATE", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("BILLING_NAME", System.Data.OleDb.OleDbType.VarWChar, 150, "BILLING_NAME"), New System.Data.OleDb.OleDbParameter("CALL_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "CALL_NUMBER"), New System.Data.OleDb.OleDbParameter("COLLECTIONS", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(19, Byte), CType(0, Byte), "COLLECTIONS", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("COMMENTS", System.Data.OleDb.OleDbType.VarWChar, 255, "COMMENTS"), New System.Data.OleDb.OleDbParameter("COMMISSION", System.Data.OleDb.OleDbType.[Boolean], 2, "COMMISSION"), New System.Data.OleDb.OleDbParameter("COMPANY_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, "COMPANY_NAME"), New System.Data.OleDb.OleDbParameter("CONTACT_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, "CONTACT_NAME"), New System.Data.OleDb.OleDbParameter("CONTACT_PHONE", System.Data.OleDb.OleDbType.VarWChar, 50, "CONTACT_PHONE"), New System.Data.OleDb.OleDbParameter("DROP_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 50, "DROP_ADDRESS"), New System.Data.OleDb.OleDbParameter("DROP_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "DROP_CITY"), New System.Data.OleDb.OleDbParameter("DROP_DISTANCE", System.Data.OleDb.OleDbType.[Single], 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(0, Byte), "DROP_DISTANCE", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("DROP_LOCATION", System.Data.OleDb.OleDbType.VarWChar, 50, "DROP_LOCATION"), New System.Data.OleDb.OleDbParameter("DROP_RATE", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(19, Byte), CType(0, Byte), "DROP_RATE", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("DROP_STATE", System.Data.OleDb.OleDbType.VarWChar, 2, "DROP_STATE"), New System.Data.OleDb.OleDbParameter("DROP_ZIP", System.Data.OleDb.OleDbType.VarWChar, 10, "DROP_ZIP"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_CODE", System.Data.OleDb.OleDbType.VarWChar, 50, "EMPLOYEE_CODE"), New System.Data.OleDb.OleDbParameter("EXTRA_MILES", System.Data.OleDb.OleDbType.[Single], 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(0, Byte), "EXTRA_MILES", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("EXTRA_MILES_RATE", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(19, Byte), CType(0, Byte), "EXTRA_MILES_RATE", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "INVOICE_NUMBER"), New System.Data.OleDb.OleDbParameter("PICKUP_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 50, "PICKUP_ADDRESS"), New System.Data.OleDb.OleDbParameter("PICKUP_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "PICKUP_CITY"), New System.Data.OleDb.OleDbParameter("PICKUP_DISTANCE", System.Data.OleDb.OleDbType.[Single], 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(0, Byte), "PICKUP_DISTANCE", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("PICKUP_LOCATION", System.Data.OleDb.OleDbType.VarWChar, 110, "PICKUP_LOCATION"), New System.Data.OleDb.OleDbParameter("PICKUP_RATE", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(19, Byte), CType(0, Byte), "PICKUP_RATE", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("PICKUP_STATE", System.Data.OleDb.OleDbType.VarWChar, 2, "PICKUP_STATE"), New System.Data.OleDb.OleDbParameter("PICKUP_ZIP", System.Data.OleDb.OleDbType.VarWChar, 10, "PICKUP_ZIP"), New System.Data.OleDb.OleDbParameter("PO_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "PO_NUMBER"), New System.Data.OleDb.OleDbParameter("TAX_RATE", System.Data.OleDb.OleDbType.[Single], 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(0, Byte), "TAX_RATE", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("TOTAL_DISTANCE", System.Data.OleDb.OleDbType.[Single], 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(0, Byte), "TOTAL_DISTANCE", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("TOW_END", System.Data.OleDb.OleDbType.[Date], 0, "TOW_END"), New System.Data.OleDb.OleDbParameter("TOW_START", System.Data.OleDb.OleDbType.[Date], 0, "TOW_START"), New System.Data.OleDb.OleDbParameter("TRUCK_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "TRUCK_NUMBER"), New System.Data.OleDb.OleDbParameter("VEHICLE_BODY", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_BODY"), New System.Data.OleDb.OleDbParameter("VEHICLE_COLOR", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_COLOR"), New System.Data.OleDb.OleDbParameter("VEHICLE_DRIVER_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_DRIVER_NUMBER"), New System.Data.OleDb.OleDbParameter("VEHICLE_DRIVER_STATE", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_DRIVER_STATE"), New System.Data.OleDb.OleDbParameter("VEHICLE_LICENSE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_LICENSE_NUMBER"), New System.Data.OleDb.OleDbParameter("VEHICLE_LICENSE_STATE", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_LICENSE_STATE"), New System.Data.OleDb.OleDbParameter("VEHICLE_LICENSE_TYPE", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_LICENSE_TYPE"), New System.Data.OleDb.OleDbParameter("VEHICLE_LICENSE_YEAR", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_LICENSE_YEAR"), New System.Data.OleDb.OleDbParameter("VEHICLE_MAKE", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_MAKE"), New System.Data.OleDb.OleDbParameter("VEHICLE_MODEL", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_MODEL"), New System.Data.OleDb.OleDbParameter("VEHICLE_VIN", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_VIN"), New System.Data.OleDb.OleDbParameter("VEHICLE_YEAR", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_YEAR"), New System.Data.OleDb.OleDbParameter("OWNER_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, "OWNER_NAME"), New System.Data.OleDb.OleDbParameter("OWNER_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 50, "OWNER_ADDRESS"), New System.Data.OleDb.OleDbParameter("OWNER_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "OWNER_CITY"), New System.Data.OleDb.OleDbParameter("OWNER_STATE", System.Data.OleDb.OleDbType.VarWChar, 10, "OWNER_STATE"), New System.Data.OleDb.OleDbParameter("OWNER_ZIP", System.Data.OleDb.OleDbType.VarWChar, 15, "OWNER_ZIP"), New System.Data.OleDb.OleDbParameter("OWNER_PHONE", System.Data.OleDb.OleDbType.VarWChar, 25, "OWNER_PHONE"), New System.Data.OleDb.OleDbParameter("CALL_TIME", System.Data.OleDb.OleDbType.[Date], 0, "CALL_TIME"), New System.Data.OleDb.OleDbParameter("DROP_TIME_ACTUAL", System.Data.OleDb.OleDbType.[Date], 0, "DROP_TIME_ACTUAL"), New System.Data.OleDb.OleDbParameter("DROP_TIME_ESTIMATED", System.Data.OleDb.OleDbType.[Date], 0, "DROP_TIME_ESTIMATED"), New System.Data.OleDb.OleDbParameter("PICKUP_TIME_ACTUAL", System.Data.OleDb.OleDbType.[Date], 0, "PICKUP_TIME_ACTUAL"), New System.Data.OleDb.OleDbParameter("PICKUP_TIME_ESTIMATED", System.Data.OleDb.OleDbType.[Date], 0, "PICKUP_TIME_ESTIMATED"), New System.Data.OleDb.OleDbParameter("PICKUP_TIME_REQUESTED", System.Data.OleDb.OleDbType.[Date], 0, "PICKUP_TIME_REQUESTED"), New System.Data.OleDb.OleDbParameter("ODOMETER_END", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(15, Byte), CType(0, Byte), "ODOMETER_END", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("ODOMETER_START", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(15, Byte), CType(0, Byte), "ODOMETER_START", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("TRANS_LAST_UPDATED", System.Data.OleDb.OleDbType.[Date], 0, "TRANS_LAST_UPDATED"), New System.Data.OleDb.OleDbParameter("IS_PAID", System.Data.OleDb.OleDbType.[Boolean], 2, "IS_PAID"), New System.Data.OleDb.OleDbParameter("Original_INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "INVOICE_NUMBER", System.Data.DataRowVersion.Original, Nothing)})
        '
        'DS_tbl_TRANSPORTS1
        '
        Me.DS_tbl_TRANSPORTS1.DataSetName = "DS_tbl_TRANSPORTS"
        Me.DS_tbl_TRANSPORTS1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_TRANSPORTS1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'BillingSoA
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(516, 660)
        Me.Controls.Add(Me.TabControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Menu = Me.MainMenu1
        Me.MinimizeBox = False
        Me.Name = "BillingSoA"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Customer Statement of Accounts"
        CType(Me.DS_IMP_Print_Data1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_TRN_Print_Data1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_BILLING1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_IMP_Print_Data2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_TRN_Print_Data2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_IMP_Print_Data3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_TRN_Print_Data3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlInvoceDetails.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.pnlCustomerList.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.DS_tbl_LIEN_CA1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_LIEN_CA2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_LIEN_IN1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_LIEN_IN2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlControls.ResumeLayout(False)
        Me.pnlControls.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TP_Billing.ResumeLayout(False)
        Me.TP_Collections.ResumeLayout(False)
        Me.COLpnlControls.ResumeLayout(False)
        CType(Me.DS_tbl_RC_DATA1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_TRANSPORTS1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
