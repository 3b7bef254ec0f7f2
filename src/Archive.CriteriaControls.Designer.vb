Partial Class Archive
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Archive))
        Me.gbxCriteria = New System.Windows.Forms.GroupBox()
        Me.gbxCriteria2 = New System.Windows.Forms.GroupBox()
        Me.btnSearch = New System.Windows.Forms.Button()
        Me.radOptionDispatch = New System.Windows.Forms.RadioButton()
        Me.radOptionStdTow = New System.Windows.Forms.RadioButton()
        Me.radOptionImpound = New System.Windows.Forms.RadioButton()
        Me.gbxCriteria01 = New System.Windows.Forms.GroupBox()
        Me.radCriteriaNoDate = New System.Windows.Forms.RadioButton()
        Me.chkUnArchive = New System.Windows.Forms.CheckBox()
        Me.dtpEnd = New System.Windows.Forms.DateTimePicker()
        Me.dtpStart = New System.Windows.Forms.DateTimePicker()
        Me.txtInvoice = New System.Windows.Forms.TextBox()
        Me.radCriteriaDateRange = New System.Windows.Forms.RadioButton()
        Me.radCriteriaInvoice = New System.Windows.Forms.RadioButton()
        Me.gbxInvoiceList = New System.Windows.Forms.GroupBox()
        Me.lvwInvoiceList = New System.Windows.Forms.ListView()
        Me.colInvoiceNumber = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.colDate = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.btnCheckAll = New System.Windows.Forms.Button()
        Me.btnStart = New System.Windows.Forms.Button()
        Me.DA_tbl_IMPOUNDS = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbDeleteCommand = New System.Data.OleDb.OleDbCommand()
        Me.OleDbConnection1 = New System.Data.OleDb.OleDbConnection()
        Me.OleDbInsertCommand = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand3 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand = New System.Data.OleDb.OleDbCommand()
        Me.DS_tbl_IMPOUNDS1 = New TowAdmin.DS_tbl_IMPOUNDS()
        Me.DS_tbl_TRANSPORTS1 = New TowAdmin.DS_tbl_TRANSPORTS()
        Me.DA_tbl_TRANSPORTS = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbDeleteCommand3 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand3 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand4 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand3 = New System.Data.OleDb.OleDbCommand()
        Me.DA_tbl_INTERESTED_PARTIES = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbDeleteCommand4 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand4 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand5 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand4 = New System.Data.OleDb.OleDbCommand()
        Me.DS_tbl_INTERESTED_PARTIES1 = New TowAdmin.DS_tbl_INTERESTED_PARTIES()
        Me.DA_tbl_CHARGES_IMPOUND = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbDeleteCommand5 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand5 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand5 = New System.Data.OleDb.OleDbCommand()
        Me.DS_tbl_CHARGES_IMPOUND1 = New TowAdmin.DS_tbl_CHARGES_IMPOUND()
        Me.DA_tbl_DISPATCH = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand3 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand4 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand5 = New System.Data.OleDb.OleDbCommand()
        Me.DS_tbl_DISPATCH1 = New TowAdmin.DS_tbl_DISPATCH()
        Me.DA_tbl_CHARGES_TRANSPORT = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbDeleteCommand10 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand10 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand10 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand10 = New System.Data.OleDb.OleDbCommand()
        Me.DS_tbl_CHARGES_TRANSPORT1 = New TowAdmin.DS_tbl_CHARGES_TRANSPORT()
        Me.DS_tbl_RC_DATA1 = New TowAdmin.DS_tbl_RC_DATA()
        Me.DS_tbl_LIEN_SALE1 = New TowAdmin.DS_tbl_LIEN_SALE()
        Me.DA_tbl_NOTES = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbCommand6 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand7 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand8 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand9 = New System.Data.OleDb.OleDbCommand()
        Me.DA_tbl_RC_DATA = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbDeleteCommand11 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand11 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand20 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand11 = New System.Data.OleDb.OleDbCommand()
        Me.DA_tbl_LIEN_SALE = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbDeleteCommand13 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand13 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand22 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand13 = New System.Data.OleDb.OleDbCommand()
        Me.DA_tbl_LIEN_CA = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbDeleteCommand9 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand9 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand17 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand9 = New System.Data.OleDb.OleDbCommand()
        Me.DS_tbl_LIEN_CA1 = New TowAdmin.DS_tbl_LIEN_CA()
        Me.DA_tbl_LIEN_IN = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbCommand10 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand11 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand18 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand12 = New System.Data.OleDb.OleDbCommand()
        Me.DS_tbl_LIEN_IN1 = New TowAdmin.DS_tbl_LIEN_IN()
        Me.DS_tbl_NOTES1 = New TowAdmin.DS_tbl_NOTES()
        Me.btnSync = New System.Windows.Forms.Button()
        Me.chkTerms = New System.Windows.Forms.CheckBox()
        Me.lnkTerms = New System.Windows.Forms.LinkLabel()
        Me.DA_tbl_COMMISSION = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbDeleteCommand6 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand6 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand6 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand6 = New System.Data.OleDb.OleDbCommand()
        Me.DS_tbl_COMMISSION1 = New TowAdmin.DS_tbl_COMMISSION()
        Me.DS_tbl_LINKED_FILES1 = New TowAdmin.DS_tbl_LINKED_FILES()
        Me.DA_tbl_LINKED_FILES = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbCommand13 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand14 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand15 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand16 = New System.Data.OleDb.OleDbCommand()
        Me.DA_tbl_BILLING = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbCommand17 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand18 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand19 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand20 = New System.Data.OleDb.OleDbCommand()
        Me.DA_tbl_COMPANY_INFO = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbCommand21 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand22 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand23 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand24 = New System.Data.OleDb.OleDbCommand()
        Me.DS_tbl_COMPANY_INFO1 = New TowAdmin.DS_tbl_COMPANY_INFO()
        Me.DS_tbl_BILLING1 = New TowAdmin.DS_tbl_BILLING()
        Me.DA_tbl_EMPLOYEE = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbCommand25 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand26 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand27 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand28 = New System.Data.OleDb.OleDbCommand()
        Me.DA_tbl_TRUCK = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbDeleteCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.DS_tbl_TRUCK1 = New TowAdmin.DS_tbl_TRUCK()
        Me.DS_tbl_EMPLOYEE1 = New TowAdmin.DS_tbl_EMPLOYEE()
        Me.DA_tbl_PROPERTY = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbDeleteCommand8 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand8 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand8 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand8 = New System.Data.OleDb.OleDbCommand()
        Me.DS_tbl_PROPERTY1 = New TowAdmin.DS_tbl_PROPERTY()
        Me.DA_tbl_AGENCY = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbDeleteCommand7 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand7 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand7 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand7 = New System.Data.OleDb.OleDbCommand()
        Me.DS_tbl_AGENCY1 = New TowAdmin.DS_tbl_AGENCY()
        Me.DA_tbl_PAYMENTS_IMPOUND = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbCommand29 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand30 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand31 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand32 = New System.Data.OleDb.OleDbCommand()
        Me.DS_tbl_PAYMENTS_IMPOUND1 = New TowAdmin.DS_tbl_PAYMENTS_IMPOUND()
        Me.DA_tbl_PAYMENTS_TRANSPORT = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbCommand33 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand34 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand35 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand36 = New System.Data.OleDb.OleDbCommand()
        Me.DS_tbl_PAYMENTS_TRANSPORT1 = New TowAdmin.DS_tbl_PAYMENTS_TRANSPORT()
        Me.DS_tbl_CHARGES1 = New TowAdmin.DS_tbl_CHARGES()
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.DA_tbl_CHARGES = New System.Data.OleDb.OleDbDataAdapter()
        Me.DA_tbl_COURT = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbCommand37 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand38 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand39 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand40 = New System.Data.OleDb.OleDbCommand()
        Me.DS_tbl_COURT1 = New TowAdmin.DS_tbl_COURT()
        Me.DA_tbl_DB_PARAMETERS = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbCommand41 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand42 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand43 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand44 = New System.Data.OleDb.OleDbCommand()
        Me.DS_tbl_DB_PARAMETERS1 = New TowAdmin.DS_tbl_DB_PARAMETERS()
        Me.DA_tbl_REPORT_CODES = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbCommand45 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand46 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand47 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand48 = New System.Data.OleDb.OleDbCommand()
        Me.DS_tbl_REPORT_CODES1 = New TowAdmin.DS_tbl_REPORT_CODES()
        Me.DS_tbl_TRANSPORTS2 = New TowAdmin.DS_tbl_TRANSPORTS()
        Me.DS_tbl_REPORT_CODES2 = New TowAdmin.DS_tbl_REPORT_CODES()
        Me.DS_tbl_INTERESTED_PARTIES2 = New TowAdmin.DS_tbl_INTERESTED_PARTIES()
        Me.DS_tbl_PROPERTY2 = New TowAdmin.DS_tbl_PROPERTY()
        Me.DS_tbl_IMPOUNDS2 = New TowAdmin.DS_tbl_IMPOUNDS()
        Me.DS_tbl_PAYMENTS_TRANSPORT2 = New TowAdmin.DS_tbl_PAYMENTS_TRANSPORT()
        Me.DS_tbl_TRUCK2 = New TowAdmin.DS_tbl_TRUCK()
        Me.DS_tbl_PAYMENTS_IMPOUND2 = New TowAdmin.DS_tbl_PAYMENTS_IMPOUND()
        Me.DS_tbl_EMPLOYEE2 = New TowAdmin.DS_tbl_EMPLOYEE()
        Me.DS_tbl_COURT2 = New TowAdmin.DS_tbl_COURT()
        Me.DS_tbl_CHARGES_IMPOUND2 = New TowAdmin.DS_tbl_CHARGES_IMPOUND()
        Me.DS_tbl_AGENCY2 = New TowAdmin.DS_tbl_AGENCY()
        Me.DS_tbl_DISPATCH2 = New TowAdmin.DS_tbl_DISPATCH()
        Me.DS_tbl_DB_PARAMETERS2 = New TowAdmin.DS_tbl_DB_PARAMETERS()
        Me.DS_tbl_BILLING2 = New TowAdmin.DS_tbl_BILLING()
        Me.DS_tbl_COMPANY_INFO2 = New TowAdmin.DS_tbl_COMPANY_INFO()
        Me.DS_tbl_CHARGES_TRANSPORT2 = New TowAdmin.DS_tbl_CHARGES_TRANSPORT()
        Me.DS_tbl_COMMISSION2 = New TowAdmin.DS_tbl_COMMISSION()
        Me.DS_tbl_LIEN_CA2 = New TowAdmin.DS_tbl_LIEN_CA()
        Me.DS_tbl_LIEN_IN2 = New TowAdmin.DS_tbl_LIEN_IN()
        Me.DS_tbl_RC_DATA2 = New TowAdmin.DS_tbl_RC_DATA()
        Me.DS_tbl_LIEN_SALE2 = New TowAdmin.DS_tbl_LIEN_SALE()
        Me.DS_tbl_NOTES2 = New TowAdmin.DS_tbl_NOTES()
        Me.DS_tbl_LINKED_FILES2 = New TowAdmin.DS_tbl_LINKED_FILES()
        Me.DS_tbl_CHARGES2 = New TowAdmin.DS_tbl_CHARGES()
        Me.DS_tbl_RC_DATA3 = New TowAdmin.DS_tbl_RC_DATA()
        Me.DA_tbl_SECLOG = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbDeleteCommand14 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand14 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand23 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand14 = New System.Data.OleDb.OleDbCommand()
        Me.DS_tbl_SECLOG1 = New TowAdmin.DS_tbl_SECLOG()
        Me.DA_tbl_PRINT_AVR = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbCommand49 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand50 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand51 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand52 = New System.Data.OleDb.OleDbCommand()
        Me.DA_tbl_PRINT_NOTICE_OF_CUSTODY = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbCommand53 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand54 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand55 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand56 = New System.Data.OleDb.OleDbCommand()
        Me.DA_tbl_PRINT_NOTICE_OF_IMPOUND = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbCommand57 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand58 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand59 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand60 = New System.Data.OleDb.OleDbCommand()
        Me.DS_tbl_PRINT_NOTICE_OF_CUSTODY1 = New TowAdmin.DS_tbl_PRINT_NOTICE_OF_CUSTODY()
        Me.DS_tbl_PRINT_AVR1 = New TowAdmin.DS_tbl_PRINT_AVR()
        Me.DS_tbl_PRINT_NOTICE_OF_IMPOUND1 = New TowAdmin.DS_tbl_PRINT_NOTICE_OF_IMPOUND()
        Me.DS_tbl_PRINT_NOTICE_OF_IMPOUND2 = New TowAdmin.DS_tbl_PRINT_NOTICE_OF_IMPOUND()
        Me.DS_tbl_PRINT_AVR2 = New TowAdmin.DS_tbl_PRINT_AVR()
        Me.DS_tbl_PRINT_NOTICE_OF_CUSTODY2 = New TowAdmin.DS_tbl_PRINT_NOTICE_OF_CUSTODY()
        Me.DA_tbl_COMMISSION_RATE = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbCommand61 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand62 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand63 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand64 = New System.Data.OleDb.OleDbCommand()
        Me.DS_tbl_COMMISSION_RATE1 = New TowAdmin.DS_tbl_COMMISSION_RATE()
        Me.lblFound = New System.Windows.Forms.Label()
        Me.lblSelected = New System.Windows.Forms.Label()
        Me.gbxCriteria.SuspendLayout()
        Me.gbxCriteria2.SuspendLayout()
        Me.gbxCriteria01.SuspendLayout()
        Me.gbxInvoiceList.SuspendLayout()
        CType(Me.DS_tbl_IMPOUNDS1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_TRANSPORTS1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_INTERESTED_PARTIES1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_CHARGES_IMPOUND1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_DISPATCH1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_CHARGES_TRANSPORT1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_RC_DATA1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_LIEN_SALE1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_LIEN_CA1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_LIEN_IN1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_NOTES1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_COMMISSION1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_LINKED_FILES1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_COMPANY_INFO1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_BILLING1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_TRUCK1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_EMPLOYEE1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_PROPERTY1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_AGENCY1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_PAYMENTS_IMPOUND1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_PAYMENTS_TRANSPORT1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_CHARGES1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_COURT1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_DB_PARAMETERS1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_REPORT_CODES1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_TRANSPORTS2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_REPORT_CODES2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_INTERESTED_PARTIES2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_PROPERTY2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_IMPOUNDS2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_PAYMENTS_TRANSPORT2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_TRUCK2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_PAYMENTS_IMPOUND2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_EMPLOYEE2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_COURT2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_CHARGES_IMPOUND2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_AGENCY2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_DISPATCH2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_DB_PARAMETERS2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_BILLING2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_COMPANY_INFO2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_CHARGES_TRANSPORT2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_COMMISSION2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_LIEN_CA2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_LIEN_IN2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_RC_DATA2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_LIEN_SALE2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_NOTES2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_LINKED_FILES2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_CHARGES2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_RC_DATA3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_SECLOG1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_PRINT_NOTICE_OF_CUSTODY1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_PRINT_AVR1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_PRINT_NOTICE_OF_IMPOUND1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_PRINT_NOTICE_OF_IMPOUND2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_PRINT_AVR2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_PRINT_NOTICE_OF_CUSTODY2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_COMMISSION_RATE1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gbxCriteria
        '
        Me.gbxCriteria.Controls.Add(Me.gbxCriteria2)
        Me.gbxCriteria.Controls.Add(Me.gbxCriteria01)
        Me.gbxCriteria.Dock = System.Windows.Forms.DockStyle.Top
        Me.gbxCriteria.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbxCriteria.ForeColor = System.Drawing.Color.Navy
        Me.gbxCriteria.Location = New System.Drawing.Point(0, 0)
        Me.gbxCriteria.Name = "gbxCriteria"
        Me.gbxCriteria.Size = New System.Drawing.Size(437, 176)
        Me.gbxCriteria.TabIndex = 0
        Me.gbxCriteria.TabStop = False
        Me.gbxCriteria.Text = "Selection Criteria"
        '
        'gbxCriteria2
        '
        Me.gbxCriteria2.Controls.Add(Me.btnSearch)
        Me.gbxCriteria2.Controls.Add(Me.radOptionDispatch)
        Me.gbxCriteria2.Controls.Add(Me.radOptionStdTow)
        Me.gbxCriteria2.Controls.Add(Me.radOptionImpound)
        Me.gbxCriteria2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gbxCriteria2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbxCriteria2.ForeColor = System.Drawing.Color.Navy
        Me.gbxCriteria2.Location = New System.Drawing.Point(249, 18)
        Me.gbxCriteria2.Name = "gbxCriteria2"
        Me.gbxCriteria2.Size = New System.Drawing.Size(185, 155)
        Me.gbxCriteria2.TabIndex = 2
        Me.gbxCriteria2.TabStop = False
        Me.gbxCriteria2.Text = "Invoice Options"
        '
        'btnSearch
        '
        Me.btnSearch.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSearch.ForeColor = System.Drawing.Color.Navy
        Me.btnSearch.Image = CType(resources.GetObject("btnSearch.Image"), System.Drawing.Image)
        Me.btnSearch.Location = New System.Drawing.Point(40, 124)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(105, 25)
        Me.btnSearch.TabIndex = 12
        Me.btnSearch.Text = "Begin Search"
        Me.btnSearch.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnSearch.UseVisualStyleBackColor = True
        '
        'radOptionDispatch
        '
        Me.radOptionDispatch.AutoSize = True
        Me.radOptionDispatch.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radOptionDispatch.ForeColor = System.Drawing.SystemColors.ControlText
        Me.radOptionDispatch.Location = New System.Drawing.Point(6, 73)
        Me.radOptionDispatch.Name = "radOptionDispatch"
        Me.radOptionDispatch.Size = New System.Drawing.Size(112, 20)
        Me.radOptionDispatch.TabIndex = 11
        Me.radOptionDispatch.Text = "Dispatch Calls"
        Me.radOptionDispatch.UseVisualStyleBackColor = True
        '
        'radOptionStdTow
        '
        Me.radOptionStdTow.AutoSize = True
        Me.radOptionStdTow.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radOptionStdTow.ForeColor = System.Drawing.SystemColors.ControlText
        Me.radOptionStdTow.Location = New System.Drawing.Point(6, 47)
        Me.radOptionStdTow.Name = "radOptionStdTow"
        Me.radOptionStdTow.Size = New System.Drawing.Size(163, 20)
        Me.radOptionStdTow.TabIndex = 10
        Me.radOptionStdTow.Text = "Standard Tow Invoices"
        Me.radOptionStdTow.UseVisualStyleBackColor = True
        '
        'radOptionImpound
        '
        Me.radOptionImpound.AutoSize = True
        Me.radOptionImpound.Checked = True
        Me.radOptionImpound.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radOptionImpound.ForeColor = System.Drawing.SystemColors.ControlText
        Me.radOptionImpound.Location = New System.Drawing.Point(6, 21)
        Me.radOptionImpound.Name = "radOptionImpound"
        Me.radOptionImpound.Size = New System.Drawing.Size(131, 20)
        Me.radOptionImpound.TabIndex = 9
        Me.radOptionImpound.TabStop = True
        Me.radOptionImpound.Text = "Impound Invoices"
        Me.radOptionImpound.UseVisualStyleBackColor = True
        '
        'gbxCriteria01
        '
        Me.gbxCriteria01.Controls.Add(Me.radCriteriaNoDate)
        Me.gbxCriteria01.Controls.Add(Me.chkUnArchive)
        Me.gbxCriteria01.Controls.Add(Me.dtpEnd)
        Me.gbxCriteria01.Controls.Add(Me.dtpStart)
        Me.gbxCriteria01.Controls.Add(Me.txtInvoice)
        Me.gbxCriteria01.Controls.Add(Me.radCriteriaDateRange)
        Me.gbxCriteria01.Controls.Add(Me.radCriteriaInvoice)
        Me.gbxCriteria01.Dock = System.Windows.Forms.DockStyle.Left
        Me.gbxCriteria01.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbxCriteria01.ForeColor = System.Drawing.Color.Navy
        Me.gbxCriteria01.Location = New System.Drawing.Point(3, 18)
        Me.gbxCriteria01.Name = "gbxCriteria01"
        Me.gbxCriteria01.Size = New System.Drawing.Size(246, 155)
        Me.gbxCriteria01.TabIndex = 1
        Me.gbxCriteria01.TabStop = False
        Me.gbxCriteria01.Text = "Choose Search Critera"
        '
        'radCriteriaNoDate
        '
        Me.radCriteriaNoDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radCriteriaNoDate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.radCriteriaNoDate.Location = New System.Drawing.Point(126, 21)
        Me.radCriteriaNoDate.Name = "radCriteriaNoDate"
        Me.radCriteriaNoDate.Size = New System.Drawing.Size(114, 20)
        Me.radCriteriaNoDate.TabIndex = 10
        Me.radCriteriaNoDate.Text = "No Date Set"
        Me.radCriteriaNoDate.UseVisualStyleBackColor = True
        '
        'chkUnArchive
        '
        Me.chkUnArchive.AutoSize = True
        Me.chkUnArchive.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkUnArchive.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkUnArchive.Location = New System.Drawing.Point(9, 129)
        Me.chkUnArchive.Name = "chkUnArchive"
        Me.chkUnArchive.Size = New System.Drawing.Size(204, 20)
        Me.chkUnArchive.TabIndex = 9
        Me.chkUnArchive.Text = "Un-Archive (Reverse Archive)"
        Me.chkUnArchive.UseVisualStyleBackColor = True
        '
        'dtpEnd
        '
        Me.dtpEnd.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpEnd.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpEnd.Location = New System.Drawing.Point(126, 47)
        Me.dtpEnd.Name = "dtpEnd"
        Me.dtpEnd.Size = New System.Drawing.Size(114, 22)
        Me.dtpEnd.TabIndex = 6
        '
        'dtpStart
        '
        Me.dtpStart.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpStart.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpStart.Location = New System.Drawing.Point(6, 47)
        Me.dtpStart.Name = "dtpStart"
        Me.dtpStart.Size = New System.Drawing.Size(114, 22)
        Me.dtpStart.TabIndex = 5
        '
        'txtInvoice
        '
        Me.txtInvoice.Location = New System.Drawing.Point(9, 101)
        Me.txtInvoice.Name = "txtInvoice"
        Me.txtInvoice.Size = New System.Drawing.Size(231, 22)
        Me.txtInvoice.TabIndex = 8
        Me.txtInvoice.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'radCriteriaDateRange
        '
        Me.radCriteriaDateRange.Checked = True
        Me.radCriteriaDateRange.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radCriteriaDateRange.ForeColor = System.Drawing.SystemColors.ControlText
        Me.radCriteriaDateRange.Location = New System.Drawing.Point(9, 21)
        Me.radCriteriaDateRange.Name = "radCriteriaDateRange"
        Me.radCriteriaDateRange.Size = New System.Drawing.Size(111, 20)
        Me.radCriteriaDateRange.TabIndex = 4
        Me.radCriteriaDateRange.TabStop = True
        Me.radCriteriaDateRange.Text = "Date Range"
        Me.radCriteriaDateRange.UseVisualStyleBackColor = True
        '
        'radCriteriaInvoice
        '
        Me.radCriteriaInvoice.AutoSize = True
        Me.radCriteriaInvoice.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radCriteriaInvoice.ForeColor = System.Drawing.SystemColors.ControlText
        Me.radCriteriaInvoice.Location = New System.Drawing.Point(9, 75)
        Me.radCriteriaInvoice.Name = "radCriteriaInvoice"
        Me.radCriteriaInvoice.Size = New System.Drawing.Size(120, 20)
        Me.radCriteriaInvoice.TabIndex = 7
        Me.radCriteriaInvoice.Text = "Specific Invoice"
        Me.radCriteriaInvoice.UseVisualStyleBackColor = True
        '
        'gbxInvoiceList
        '
        Me.gbxInvoiceList.Controls.Add(Me.lvwInvoiceList)
        Me.gbxInvoiceList.Dock = System.Windows.Forms.DockStyle.Top
        Me.gbxInvoiceList.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbxInvoiceList.ForeColor = System.Drawing.Color.Navy
        Me.gbxInvoiceList.Location = New System.Drawing.Point(0, 176)
        Me.gbxInvoiceList.Name = "gbxInvoiceList"
        Me.gbxInvoiceList.Size = New System.Drawing.Size(437, 342)
        Me.gbxInvoiceList.TabIndex = 3
        Me.gbxInvoiceList.TabStop = False
        Me.gbxInvoiceList.Text = "Select Invoices to Transfer"
        '
        'lvwInvoiceList
        '
        Me.lvwInvoiceList.CheckBoxes = True
        Me.lvwInvoiceList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colInvoiceNumber, Me.colDate})
        Me.lvwInvoiceList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvwInvoiceList.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lvwInvoiceList.FullRowSelect = True
        Me.lvwInvoiceList.GridLines = True
        Me.lvwInvoiceList.Location = New System.Drawing.Point(3, 18)
        Me.lvwInvoiceList.Name = "lvwInvoiceList"
        Me.lvwInvoiceList.Size = New System.Drawing.Size(431, 321)
        Me.lvwInvoiceList.TabIndex = 2
        Me.lvwInvoiceList.UseCompatibleStateImageBehavior = False
        Me.lvwInvoiceList.View = System.Windows.Forms.View.Details
        '
        'colInvoiceNumber
        '
        Me.colInvoiceNumber.Text = "INVOICE NUMBER"
        Me.colInvoiceNumber.Width = 140
        '
        'colDate
        '
        Me.colDate.Text = "DATE"
        Me.colDate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.colDate.Width = 140
        '
        'btnCheckAll
        '
        Me.btnCheckAll.ForeColor = System.Drawing.Color.Navy
        Me.btnCheckAll.Image = CType(resources.GetObject("btnCheckAll.Image"), System.Drawing.Image)
        Me.btnCheckAll.Location = New System.Drawing.Point(12, 525)
        Me.btnCheckAll.Name = "btnCheckAll"
        Me.btnCheckAll.Size = New System.Drawing.Size(97, 25)
        Me.btnCheckAll.TabIndex = 13
        Me.btnCheckAll.Text = "Check All"
        Me.btnCheckAll.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnCheckAll.UseVisualStyleBackColor = True
        '
        'btnStart
        '
        Me.btnStart.Enabled = False
        Me.btnStart.ForeColor = System.Drawing.Color.Navy
        Me.btnStart.Image = CType(resources.GetObject("btnStart.Image"), System.Drawing.Image)
        Me.btnStart.Location = New System.Drawing.Point(328, 556)
        Me.btnStart.Name = "btnStart"
        Me.btnStart.Size = New System.Drawing.Size(97, 25)
        Me.btnStart.TabIndex = 16
        Me.btnStart.Text = "Start Archlve"
        Me.btnStart.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnStart.UseVisualStyleBackColor = True
        '
        'DA_tbl_IMPOUNDS
        '
        Me.DA_tbl_IMPOUNDS.DeleteCommand = Me.OleDbDeleteCommand
        Me.DA_tbl_IMPOUNDS.InsertCommand = Me.OleDbInsertCommand
        Me.DA_tbl_IMPOUNDS.SelectCommand = Me.OleDbSelectCommand3
        Me.DA_tbl_IMPOUNDS.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_IMPOUNDS", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("ABANDONED", "ABANDONED"), New System.Data.Common.DataColumnMapping("AGENCY_DAILY_RATE", "AGENCY_DAILY_RATE"), New System.Data.Common.DataColumnMapping("AGENCY_HOURLY_RATE", "AGENCY_HOURLY_RATE"), New System.Data.Common.DataColumnMapping("AGENCY_NAME", "AGENCY_NAME"), New System.Data.Common.DataColumnMapping("AGENT_NAME", "AGENT_NAME"), New System.Data.Common.DataColumnMapping("AUCTION_ADVERTISED", "AUCTION_ADVERTISED"), New System.Data.Common.DataColumnMapping("AUCTION_DATE", "AUCTION_DATE"), New System.Data.Common.DataColumnMapping("AUCTION_DRIVER_LICENSE", "AUCTION_DRIVER_LICENSE"), New System.Data.Common.DataColumnMapping("AUCTION_NAME", "AUCTION_NAME"), New System.Data.Common.DataColumnMapping("AUCTION_NAME_CITY", "AUCTION_NAME_CITY"), New System.Data.Common.DataColumnMapping("AUCTION_NAME_PHONE", "AUCTION_NAME_PHONE"), New System.Data.Common.DataColumnMapping("AUCTION_NAME_STATE", "AUCTION_NAME_STATE"), New System.Data.Common.DataColumnMapping("AUCTION_NAME_STREET", "AUCTION_NAME_STREET"), New System.Data.Common.DataColumnMapping("AUCTION_NAME_ZIP", "AUCTION_NAME_ZIP"), New System.Data.Common.DataColumnMapping("AUTHORIZED_AGENT", "AUTHORIZED_AGENT"), New System.Data.Common.DataColumnMapping("AVR_RETURNED", "AVR_RETURNED"), New System.Data.Common.DataColumnMapping("BILLING_NAME", "BILLING_NAME"), New System.Data.Common.DataColumnMapping("CALL_NUMBER", "CALL_NUMBER"), New System.Data.Common.DataColumnMapping("CERTIFIED_MAIL", "CERTIFIED_MAIL"), New System.Data.Common.DataColumnMapping("COLLECTIONS", "COLLECTIONS"), New System.Data.Common.DataColumnMapping("COMMENTS", "COMMENTS"), New System.Data.Common.DataColumnMapping("COMMISSION", "COMMISSION"), New System.Data.Common.DataColumnMapping("COMPANY_NAME", "COMPANY_NAME"), New System.Data.Common.DataColumnMapping("COURT_NAME", "COURT_NAME"), New System.Data.Common.DataColumnMapping("DROP_DISTANCE", "DROP_DISTANCE"), New System.Data.Common.DataColumnMapping("DROP_RATE", "DROP_RATE"), New System.Data.Common.DataColumnMapping("EMPLOYEE_NAME", "EMPLOYEE_NAME"), New System.Data.Common.DataColumnMapping("HOLD_TIME", "HOLD_TIME"), New System.Data.Common.DataColumnMapping("IMPOUND_END", "IMPOUND_END"), New System.Data.Common.DataColumnMapping("IMPOUND_LOC", "IMPOUND_LOC"), New System.Data.Common.DataColumnMapping("IMPOUND_LOC_CITY", "IMPOUND_LOC_CITY"), New System.Data.Common.DataColumnMapping("IMPOUND_LOC_ST_ADD", "IMPOUND_LOC_ST_ADD"), New System.Data.Common.DataColumnMapping("IMPOUND_LOC_STATE", "IMPOUND_LOC_STATE"), New System.Data.Common.DataColumnMapping("IMPOUND_LOC_ZIP", "IMPOUND_LOC_ZIP"), New System.Data.Common.DataColumnMapping("IMPOUND_START", "IMPOUND_START"), New System.Data.Common.DataColumnMapping("INCIDENT_NUMBER", "INCIDENT_NUMBER"), New System.Data.Common.DataColumnMapping("INFRACTION_NUMBER", "INFRACTION_NUMBER"), New System.Data.Common.DataColumnMapping("INVOICE_NUMBER", "INVOICE_NUMBER"), New System.Data.Common.DataColumnMapping("JUNK", "JUNK"), New System.Data.Common.DataColumnMapping("LO_ADDRESS", "LO_ADDRESS"), New System.Data.Common.DataColumnMapping("LO_CITY", "LO_CITY"), New System.Data.Common.DataColumnMapping("LO_NAME", "LO_NAME"), New System.Data.Common.DataColumnMapping("LO_PHONE", "LO_PHONE"), New System.Data.Common.DataColumnMapping("LO_STATE", "LO_STATE"), New System.Data.Common.DataColumnMapping("LO_ZIP", "LO_ZIP"), New System.Data.Common.DataColumnMapping("NO_STORAGE_LIMIT", "NO_STORAGE_LIMIT"), New System.Data.Common.DataColumnMapping("OFFICER_BADGE", "OFFICER_BADGE"), New System.Data.Common.DataColumnMapping("OFFICER_NAME", "OFFICER_NAME"), New System.Data.Common.DataColumnMapping("PAYMENT_DEPOSIT", "PAYMENT_DEPOSIT"), New System.Data.Common.DataColumnMapping("PICKUP_DISTANCE", "PICKUP_DISTANCE"), New System.Data.Common.DataColumnMapping("PICKUP_RATE", "PICKUP_RATE"), New System.Data.Common.DataColumnMapping("PO_NUMBER", "PO_NUMBER"), New System.Data.Common.DataColumnMapping("PRINT_AVR", "PRINT_AVR"), New System.Data.Common.DataColumnMapping("PRINT_NOCAS", "PRINT_NOCAS"), New System.Data.Common.DataColumnMapping("PRINT_NOI", "PRINT_NOI"), New System.Data.Common.DataColumnMapping("PRIVATE_TOW", "PRIVATE_TOW"), New System.Data.Common.DataColumnMapping("RELEASE_ALIAS", "RELEASE_ALIAS"), New System.Data.Common.DataColumnMapping("RELEASE_DATE", "RELEASE_DATE"), New System.Data.Common.DataColumnMapping("RELEASE_DRIVER_LICENSE", "RELEASE_DRIVER_LICENSE"), New System.Data.Common.DataColumnMapping("RELEASE_NAME", "RELEASE_NAME"), New System.Data.Common.DataColumnMapping("RELEASE_NAME_CITY", "RELEASE_NAME_CITY"), New System.Data.Common.DataColumnMapping("RELEASE_NAME_PHONE", "RELEASE_NAME_PHONE"), New System.Data.Common.DataColumnMapping("RELEASE_NAME_STATE", "RELEASE_NAME_STATE"), New System.Data.Common.DataColumnMapping("RELEASE_NAME_STREET", "RELEASE_NAME_STREET"), New System.Data.Common.DataColumnMapping("RELEASE_NAME_ZIP", "RELEASE_NAME_ZIP"), New System.Data.Common.DataColumnMapping("REMOVE_INVENTORY", "REMOVE_INVENTORY"), New System.Data.Common.DataColumnMapping("REMOVE_STORAGE", "REMOVE_STORAGE"), New System.Data.Common.DataColumnMapping("RFI", "RFI"), New System.Data.Common.DataColumnMapping("RO_ADDRESS", "RO_ADDRESS"), New System.Data.Common.DataColumnMapping("RO_CITY", "RO_CITY"), New System.Data.Common.DataColumnMapping("RO_NAME", "RO_NAME"), New System.Data.Common.DataColumnMapping("RO_PHONE", "RO_PHONE"), New System.Data.Common.DataColumnMapping("RO_STATE", "RO_STATE"), New System.Data.Common.DataColumnMapping("RO_ZIP", "RO_ZIP"), New System.Data.Common.DataColumnMapping("SALVAGE_VALUE", "SALVAGE_VALUE"), New System.Data.Common.DataColumnMapping("SO_ADDRESS", "SO_ADDRESS"), New System.Data.Common.DataColumnMapping("SO_CITY", "SO_CITY"), New System.Data.Common.DataColumnMapping("SO_NAME", "SO_NAME"), New System.Data.Common.DataColumnMapping("SO_PHONE", "SO_PHONE"), New System.Data.Common.DataColumnMapping("SO_STATE", "SO_STATE"), New System.Data.Common.DataColumnMapping("SO_ZIP", "SO_ZIP"), New System.Data.Common.DataColumnMapping("STORAGE_LOT", "STORAGE_LOT"), New System.Data.Common.DataColumnMapping("TAX_RATE", "TAX_RATE"), New System.Data.Common.DataColumnMapping("TRUCK_NUMBER", "TRUCK_NUMBER"), New System.Data.Common.DataColumnMapping("VEHICLE_BODY", "VEHICLE_BODY"), New System.Data.Common.DataColumnMapping("VEHICLE_COLOR", "VEHICLE_COLOR"), New System.Data.Common.DataColumnMapping("VEHICLE_DRIVER_NUMBER", "VEHICLE_DRIVER_NUMBER"), New System.Data.Common.DataColumnMapping("VEHICLE_DRIVER_STATE", "VEHICLE_DRIVER_STATE"), New System.Data.Common.DataColumnMapping("VEHICLE_LICENSE_NUMBER", "VEHICLE_LICENSE_NUMBER"), New System.Data.Common.DataColumnMapping("VEHICLE_LICENSE_STATE", "VEHICLE_LICENSE_STATE"), New System.Data.Common.DataColumnMapping("VEHICLE_LICENSE_TYPE", "VEHICLE_LICENSE_TYPE"), New System.Data.Common.DataColumnMapping("VEHICLE_LICENSE_YEAR", "VEHICLE_LICENSE_YEAR"), New System.Data.Common.DataColumnMapping("VEHICLE_MAKE", "VEHICLE_MAKE"), New System.Data.Common.DataColumnMapping("VEHICLE_MODEL", "VEHICLE_MODEL"), New System.Data.Common.DataColumnMapping("VEHICLE_VIN", "VEHICLE_VIN"), New System.Data.Common.DataColumnMapping("VEHICLE_YEAR", "VEHICLE_YEAR"), New System.Data.Common.DataColumnMapping("VEHICLE_ENGINE_NUMBER", "VEHICLE_ENGINE_NUMBER"), New System.Data.Common.DataColumnMapping("CALL_TIME", "CALL_TIME"), New System.Data.Common.DataColumnMapping("PICKUP_TIME_REQUESTED", "PICKUP_TIME_REQUESTED"), New System.Data.Common.DataColumnMapping("PICKUP_TIME_ESTIMATED", "PICKUP_TIME_ESTIMATED"), New System.Data.Common.DataColumnMapping("PICKUP_TIME_ACTUAL", "PICKUP_TIME_ACTUAL"), New System.Data.Common.DataColumnMapping("DROP_TIME_ESTIMATED", "DROP_TIME_ESTIMATED"), New System.Data.Common.DataColumnMapping("DROP_TIME_ACTUAL", "DROP_TIME_ACTUAL"), New System.Data.Common.DataColumnMapping("ODOMETER_END", "ODOMETER_END"), New System.Data.Common.DataColumnMapping("ODOMETER_START", "ODOMETER_START")})})
        Me.DA_tbl_IMPOUNDS.UpdateCommand = Me.OleDbUpdateCommand
        '
        'OleDbDeleteCommand
        '
        Me.OleDbDeleteCommand.CommandText = "DELETE FROM tbl_IMPOUNDS" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "WHERE        (INVOICE_NUMBER = ?)"
        Me.OleDbDeleteCommand.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "INVOICE_NUMBER", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbConnection1
        '
        Me.OleDbConnection1.ConnectionString = resources.GetString("OleDbConnection1.ConnectionString")
        '
        'OleDbInsertCommand
        '
        Me.OleDbInsertCommand.CommandText = resources.GetString("OleDbInsertCommand.CommandText")
        Me.OleDbInsertCommand.Connection = Me.OleDbConnection1
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()
        InitializeComponentPart7()
    End Sub

End Class
