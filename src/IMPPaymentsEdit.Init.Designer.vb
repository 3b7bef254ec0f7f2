Partial Class IMPPaymentsEdit
    Inherits System.Windows.Forms.Form

    ' The designer code of this form. It creates the
    ' controls and adapters that the other pieces declare, laid out as on the standard tow payment form.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbDeleteCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand3 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand3 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand3 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbDeleteCommand3 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand4 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand4 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand4 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbDeleteCommand4 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand5 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand5 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand5 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbDeleteCommand5 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand6 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand6 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand6 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbDeleteCommand6 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand7 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbConnection1 = New System.Data.OleDb.OleDbConnection()
        Me.DA_Tax_Rate = New System.Data.OleDb.OleDbDataAdapter()
        Me.DA_IMP_Deposit = New System.Data.OleDb.OleDbDataAdapter()
        Me.DA_tbl_IMPOUNDS = New System.Data.OleDb.OleDbDataAdapter()
        Me.DA_tbl_QB_HISTORY = New System.Data.OleDb.OleDbDataAdapter()
        Me.DA_tbl_QB_PPE = New System.Data.OleDb.OleDbDataAdapter()
        Me.DA_tbl_SECLOG = New System.Data.OleDb.OleDbDataAdapter()
        Me.DS_IMP_Payments_Edit1 = New DS_IMP_Payments_Edit()
        Me.DS_Tax_Rate1 = New DS_Tax_Rate()
        Me.DS_IMP_Deposit1 = New DS_IMP_Deposit()
        Me.DS_tbl_IMPOUNDS1 = New DS_tbl_IMPOUNDS()
        Me.DS_tbl_QB_HISTORY1 = New DS_tbl_QB_HISTORY()
        Me.DS_tbl_QB_PPE1 = New DS_tbl_QB_PPE()
        Me.DS_tbl_SECLOG1 = New DS_tbl_SECLOG()
        Me.lblPaymentID = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.chkQBExport = New System.Windows.Forms.CheckBox()
        Me.lblCreditData = New System.Windows.Forms.Label()
        Me.lblCheckData = New System.Windows.Forms.Label()
        Me.lblCashData = New System.Windows.Forms.Label()
        Me.lblTaxRate = New System.Windows.Forms.Label()
        Me.cboCompanyName = New System.Windows.Forms.ComboBox()
        Me.lblCheckNumber = New System.Windows.Forms.Label()
        Me.lblType = New System.Windows.Forms.Label()
        Me.lblCreditName = New System.Windows.Forms.Label()
        Me.lblCheckName = New System.Windows.Forms.Label()
        Me.txtCheckNumber = New System.Windows.Forms.TextBox()
        Me.txtCreditType = New System.Windows.Forms.TextBox()
        Me.txtCheckName = New System.Windows.Forms.TextBox()
        Me.txtCreditName = New System.Windows.Forms.TextBox()
        Me.chkCheck = New System.Windows.Forms.CheckBox()
        Me.chkCredit = New System.Windows.Forms.CheckBox()
        Me.chkCash = New System.Windows.Forms.CheckBox()
        Me.chkDeposit = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnUseRO = New System.Windows.Forms.Button()
        Me.btnUseLO = New System.Windows.Forms.Button()
        Me.btnUseRelease = New System.Windows.Forms.Button()
        Me.btnUseAuction = New System.Windows.Forms.Button()
        Me.btnUpdate = New System.Windows.Forms.Button()
        Me.btnCancelAll = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.txtTaxRate = New System.Windows.Forms.TextBox()
        Me.chkTaxIncluded = New System.Windows.Forms.CheckBox()
        Me.lblTaxData = New System.Windows.Forms.Label()
        Me.lblBaseData = New System.Windows.Forms.Label()
        Me.lblTaxPaidText = New System.Windows.Forms.Label()
        Me.lblBaseText = New System.Windows.Forms.Label()
        Me.lblAmountText = New System.Windows.Forms.Label()
        Me.lblTax = New System.Windows.Forms.Label()
        Me.lblBase = New System.Windows.Forms.Label()
        Me.txtAmountPaid = New System.Windows.Forms.TextBox()
        Me.dtpDate = New System.Windows.Forms.DateTimePicker()
        Me.lblInvoiceNumberData = New System.Windows.Forms.Label()
        Me.lblInvoiceNumber = New System.Windows.Forms.Label()
        Me.OleDbDataAdapter1 = New System.Data.OleDb.OleDbDataAdapter()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.DS_IMP_Payments_Edit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_Tax_Rate1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_IMP_Deposit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_IMPOUNDS1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_QB_HISTORY1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_QB_PPE1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_SECLOG1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'OleDbDataAdapter1
        '
        Me.OleDbDataAdapter1.SelectCommand = Me.OleDbSelectCommand1
        Me.OleDbDataAdapter1.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_PAYMENTS_IMPOUND")})
        Me.OleDbDataAdapter1.UpdateCommand = Me.OleDbUpdateCommand1
        '
        'OleDbSelectCommand1
        '
        Me.OleDbSelectCommand1.CommandText = "SELECT INVOICE_NUMBER, PAYMENT_BASE_AMOUNT, PAYMENT_CASH, PAYMENT_CHECK, PAYMENT" & _
            "_CHECK_NAME, PAYMENT_CHECK_NUMBER, PAYMENT_CREDIT_CARD, PAYMENT_CREDIT_CARD_NAME" & _
            ", PAYMENT_CREDIT_CARD_TYPE, PAYMENT_DATE, PAYMENT_ID, PAYMENT_RECEIVED_ID, PAYME" & _
            "NT_TAX_PAID FROM tbl_PAYMENTS_IMPOUND"
        Me.OleDbSelectCommand1.Connection = Me.OleDbConnection1
        '
        'OleDbUpdateCommand1
        '
        Me.OleDbUpdateCommand1.CommandText = "UPDATE tbl_PAYMENTS_IMPOUND SET INVOICE_NUMBER = ?, PAYMENT_BASE_AMOUNT = ?, PAY" & _
            "MENT_CASH = ?, PAYMENT_CHECK = ?, PAYMENT_CHECK_NAME = ?, PAYMENT_CHECK_NUMBER =" & _
            " ?, PAYMENT_CREDIT_CARD = ?, PAYMENT_CREDIT_CARD_NAME = ?, PAYMENT_CREDIT_CARD_T" & _
            "YPE = ?, PAYMENT_DATE = ?, PAYMENT_ID = ?, PAYMENT_RECEIVED_ID = ?, PAYMENT_TAX_" & _
            "PAID = ? WHERE (PAYMENT_ID = ?)"
        Me.OleDbUpdateCommand1.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 255, "INVOICE_NUMBER"), New System.Data.OleDb.OleDbParameter("PAYMENT_BASE_AMOUNT", System.Data.OleDb.OleDbType.Currency, 0, "PAYMENT_BASE_AMOUNT"), New System.Data.OleDb.OleDbParameter("PAYMENT_CASH", System.Data.OleDb.OleDbType.[Boolean], 2, "PAYMENT_CASH"), New System.Data.OleDb.OleDbParameter("PAYMENT_CHECK", System.Data.OleDb.OleDbType.[Boolean], 2, "PAYMENT_CHECK"), New System.Data.OleDb.OleDbParameter("PAYMENT_CHECK_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "PAYMENT_CHECK_NAME"), New System.Data.OleDb.OleDbParameter("PAYMENT_CHECK_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 255, "PAYMENT_CHECK_NUMBER"), New System.Data.OleDb.OleDbParameter("PAYMENT_CREDIT_CARD", System.Data.OleDb.OleDbType.[Boolean], 2, "PAYMENT_CREDIT_CARD"), New System.Data.OleDb.OleDbParameter("PAYMENT_CREDIT_CARD_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "PAYMENT_CREDIT_CARD_NAME"), New System.Data.OleDb.OleDbParameter("PAYMENT_CREDIT_CARD_TYPE", System.Data.OleDb.OleDbType.VarWChar, 255, "PAYMENT_CREDIT_CARD_TYPE"), New System.Data.OleDb.OleDbParameter("PAYMENT_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "PAYMENT_DATE"), New System.Data.OleDb.OleDbParameter("PAYMENT_ID", System.Data.OleDb.OleDbType.[Integer], 0, "PAYMENT_ID"), New System.Data.OleDb.OleDbParameter("PAYMENT_RECEIVED_ID", System.Data.OleDb.OleDbType.VarWChar, 255, "PAYMENT_RECEIVED_ID"), New System.Data.OleDb.OleDbParameter("PAYMENT_TAX_PAID", System.Data.OleDb.OleDbType.Currency, 0, "PAYMENT_TAX_PAID"), New System.Data.OleDb.OleDbParameter("Original_PAYMENT_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PAYMENT_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'DA_Tax_Rate
        '
        Me.DA_Tax_Rate.SelectCommand = Me.OleDbSelectCommand2
        Me.DA_Tax_Rate.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_COMPANY_INFO")})
        '
        'OleDbSelectCommand2
        '
        Me.OleDbSelectCommand2.CommandText = "SELECT COMPANY_NAME, TAX_RATE FROM tbl_COMPANY_INFO"
        Me.OleDbSelectCommand2.Connection = Me.OleDbConnection1
        '
        'DA_IMP_Deposit
        '
        Me.DA_IMP_Deposit.SelectCommand = Me.OleDbSelectCommand3
        Me.DA_IMP_Deposit.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_IMPOUNDS")})
        Me.DA_IMP_Deposit.UpdateCommand = Me.OleDbUpdateCommand2
        '
        'OleDbSelectCommand3
        '
        Me.OleDbSelectCommand3.CommandText = "SELECT PAYMENT_DEPOSIT, INVOICE_NUMBER, RO_NAME, LO_NAME, SO_NAME, RELEASE_NAME," & _
            " AUCTION_NAME, REMOVE_INVENTORY FROM tbl_IMPOUNDS"
        Me.OleDbSelectCommand3.Connection = Me.OleDbConnection1
        '
        'OleDbUpdateCommand2
        '
        Me.OleDbUpdateCommand2.CommandText = "UPDATE tbl_IMPOUNDS SET PAYMENT_DEPOSIT = ?, INVOICE_NUMBER = ?, RO_NAME = ?, LO" & _
            "_NAME = ?, SO_NAME = ?, RELEASE_NAME = ?, AUCTION_NAME = ?, REMOVE_INVENTORY = ?" & _
            " WHERE (INVOICE_NUMBER = ?)"
        Me.OleDbUpdateCommand2.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("PAYMENT_DEPOSIT", System.Data.OleDb.OleDbType.[Boolean], 2, "PAYMENT_DEPOSIT"), New System.Data.OleDb.OleDbParameter("INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 255, "INVOICE_NUMBER"), New System.Data.OleDb.OleDbParameter("RO_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "RO_NAME"), New System.Data.OleDb.OleDbParameter("LO_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "LO_NAME"), New System.Data.OleDb.OleDbParameter("SO_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "SO_NAME"), New System.Data.OleDb.OleDbParameter("RELEASE_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "RELEASE_NAME"), New System.Data.OleDb.OleDbParameter("AUCTION_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "AUCTION_NAME"), New System.Data.OleDb.OleDbParameter("REMOVE_INVENTORY", System.Data.OleDb.OleDbType.[Boolean], 2, "REMOVE_INVENTORY"), New System.Data.OleDb.OleDbParameter("Original_INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "INVOICE_NUMBER", System.Data.DataRowVersion.Original, Nothing)})
        '
        'DA_tbl_IMPOUNDS
        '
        Me.DA_tbl_IMPOUNDS.SelectCommand = Me.OleDbSelectCommand4
        Me.DA_tbl_IMPOUNDS.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_IMPOUNDS")})
        Me.DA_tbl_IMPOUNDS.UpdateCommand = Me.OleDbUpdateCommand3
        '
        'OleDbSelectCommand4
        '
        Me.OleDbSelectCommand4.CommandText = "SELECT * FROM tbl_IMPOUNDS"
        Me.OleDbSelectCommand4.Connection = Me.OleDbConnection1
        '
        'OleDbUpdateCommand3
        '
        Me.OleDbUpdateCommand3.CommandText = "UPDATE tbl_IMPOUNDS SET ABANDONED = ?, AGENCY_DAILY_RATE = ?, AGENCY_HOURLY_RATE" & _
            " = ?, AGENCY_NAME = ?, AGENT_NAME = ?, AUCTION_ADVERTISED = ?, AUCTION_DATE = ?," & _
            " AUCTION_DRIVER_LICENSE = ?, AUCTION_NAME = ?, AUCTION_NAME_CITY = ?, AUCTION_NA" & _
            "ME_PHONE = ?, AUCTION_NAME_STATE = ?, AUCTION_NAME_STREET = ?, AUCTION_NAME_ZIP " & _
            "= ?, AUTHORIZED_AGENT = ?, AVR_RETURNED = ?, BILLING_NAME = ?, CALL_NUMBER = ?, " & _
            "CERTIFIED_MAIL = ?, COLLECTIONS = ?, COMMENTS = ?, COMMISSION = ?, COMPANY_NAME " & _
            "= ?, COURT_NAME = ?, DROP_DISTANCE = ?, DROP_RATE = ?, EMPLOYEE_NAME = ?, HOLD_T" & _
            "IME = ?, IMPOUND_END = ?, IMPOUND_LOC = ?, IMPOUND_LOC_CITY = ?, IMPOUND_LOC_ST_" & _
            "ADD = ?, IMPOUND_LOC_STATE = ?, IMPOUND_LOC_ZIP = ?, IMPOUND_START = ?, INCIDENT" & _
            "_NUMBER = ?, INFRACTION_NUMBER = ?, INVOICE_NUMBER = ?, JUNK = ?, LO_ADDRESS = ?" & _
            ", LO_CITY = ?, LO_NAME = ?, LO_PHONE = ?, LO_STATE = ?, LO_ZIP = ?, NO_STORAGE_L" & _
            "IMIT = ?, OFFICER_BADGE = ?, OFFICER_NAME = ?, PAYMENT_DEPOSIT = ?, PICKUP_DISTA" & _
            "NCE = ?, PICKUP_RATE = ?, PO_NUMBER = ?, PRINT_AVR = ?, PRINT_NOCAS = ?, PRINT_N" & _
            "OI = ?, PRIVATE_TOW = ?, RELEASE_ALIAS = ?, RELEASE_DATE = ?, RELEASE_DRIVER_LIC" & _
            "ENSE = ?, RELEASE_NAME = ?, RELEASE_NAME_CITY = ?, RELEASE_NAME_PHONE = ?, RELEA" & _
            "SE_NAME_STATE = ?, RELEASE_NAME_STREET = ?, RELEASE_NAME_ZIP = ?, REMOVE_INVENTO" & _
            "RY = ?, REMOVE_STORAGE = ?, RFI = ?, RO_ADDRESS = ?, RO_CITY = ?, RO_NAME = ?, R" & _
            "O_PHONE = ?, RO_STATE = ?, RO_ZIP = ?, SALVAGE_VALUE = ?, SO_ADDRESS = ?, SO_CIT" & _
            "Y = ?, SO_NAME = ?, SO_PHONE = ?, SO_STATE = ?, SO_ZIP = ?, STORAGE_LOT = ?, TAX" & _
            "_RATE = ?, TRUCK_NUMBER = ?, VEHICLE_BODY = ?, VEHICLE_COLOR = ?, VEHICLE_DRIVER" & _
            "_NUMBER = ?, VEHICLE_DRIVER_STATE = ?, VEHICLE_ENGINE_NUMBER = ?, VEHICLE_LICENS" & _
            "E_NUMBER = ?, VEHICLE_LICENSE_STATE = ?, VEHICLE_LICENSE_TYPE = ?, VEHICLE_LICEN" & _
            "SE_YEAR = ?, VEHICLE_MAKE = ?, VEHICLE_MODEL = ?, VEHICLE_VIN = ?, VEHICLE_YEAR " & _
            "= ?, CALL_TIME = ?, DROP_TIME_ACTUAL = ?, DROP_TIME_ESTIMATED = ?, PICKUP_TIME_A" & _
            "CTUAL = ?, PICKUP_TIME_ESTIMATED = ?, PICKUP_TIME_REQUESTED = ?, ODOMETER_END = " & _
            "?, ODOMETER_START = ? WHERE (INVOICE_NUMBER = ?)"
        Me.OleDbUpdateCommand3.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand3.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("ABANDONED", System.Data.OleDb.OleDbType.[Boolean], 2, "ABANDONED"), New System.Data.OleDb.OleDbParameter("AGENCY_DAILY_RATE", System.Data.OleDb.OleDbType.Currency, 0, "AGENCY_DAILY_RATE"), New System.Data.OleDb.OleDbParameter("AGENCY_HOURLY_RATE", System.Data.OleDb.OleDbType.Currency, 0, "AGENCY_HOURLY_RATE"), New System.Data.OleDb.OleDbParameter("AGENCY_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "AGENCY_NAME"), New System.Data.OleDb.OleDbParameter("AGENT_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "AGENT_NAME"), New System.Data.OleDb.OleDbParameter("AUCTION_ADVERTISED", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "AUCTION_ADVERTISED"), New System.Data.OleDb.OleDbParameter("AUCTION_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "AUCTION_DATE"), New System.Data.OleDb.OleDbParameter("AUCTION_DRIVER_LICENSE", System.Data.OleDb.OleDbType.VarWChar, 255, "AUCTION_DRIVER_LICENSE"), New System.Data.OleDb.OleDbParameter("AUCTION_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "AUCTION_NAME"), New System.Data.OleDb.OleDbParameter("AUCTION_NAME_CITY", System.Data.OleDb.OleDbType.VarWChar, 255, "AUCTION_NAME_CITY"), New System.Data.OleDb.OleDbParameter("AUCTION_NAME_PHONE", System.Data.OleDb.OleDbType.VarWChar, 255, "AUCTION_NAME_PHONE"), New System.Data.OleDb.OleDbParameter("AUCTION_NAME_STATE", System.Data.OleDb.OleDbType.VarWChar, 255, "AUCTION_NAME_STATE"), New System.Data.OleDb.OleDbParameter("AUCTION_NAME_STREET", System.Data.OleDb.OleDbType.VarWChar, 255, "AUCTION_NAME_STREET"), New System.Data.OleDb.OleDbParameter("AUCTION_NAME_ZIP", System.Data.OleDb.OleDbType.VarWChar, 255, "AUCTION_NAME_ZIP"), New System.Data.OleDb.OleDbParameter("AUTHORIZED_AGENT", System.Data.OleDb.OleDbType.VarWChar, 255, "AUTHORIZED_AGENT"), New System.Data.OleDb.OleDbParameter("AVR_RETURNED", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "AVR_RETURNED"), New System.Data.OleDb.OleDbParameter("BILLING_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "BILLING_NAME"), New System.Data.OleDb.OleDbParameter("CALL_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 255, "CALL_NUMBER"), New System.Data.OleDb.OleDbParameter("CERTIFIED_MAIL", System.Data.OleDb.OleDbType.VarWChar, 255, "CERTIFIED_MAIL"), New System.Data.OleDb.OleDbParameter("COLLECTIONS", System.Data.OleDb.OleDbType.Currency, 0, "COLLECTIONS"), New System.Data.OleDb.OleDbParameter("COMMENTS", System.Data.OleDb.OleDbType.VarWChar, 255, "COMMENTS"), New System.Data.OleDb.OleDbParameter("COMMISSION", System.Data.OleDb.OleDbType.[Boolean], 2, "COMMISSION"), New System.Data.OleDb.OleDbParameter("COMPANY_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "COMPANY_NAME"), New System.Data.OleDb.OleDbParameter("COURT_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "COURT_NAME"), New System.Data.OleDb.OleDbParameter("DROP_DISTANCE", System.Data.OleDb.OleDbType.[Single], 0, "DROP_DISTANCE"), New System.Data.OleDb.OleDbParameter("DROP_RATE", System.Data.OleDb.OleDbType.Currency, 0, "DROP_RATE"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "EMPLOYEE_NAME"), New System.Data.OleDb.OleDbParameter("HOLD_TIME", System.Data.OleDb.OleDbType.[Single], 0, "HOLD_TIME"), New System.Data.OleDb.OleDbParameter("IMPOUND_END", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "IMPOUND_END"), New System.Data.OleDb.OleDbParameter("IMPOUND_LOC", System.Data.OleDb.OleDbType.VarWChar, 255, "IMPOUND_LOC"), New System.Data.OleDb.OleDbParameter("IMPOUND_LOC_CITY", System.Data.OleDb.OleDbType.VarWChar, 255, "IMPOUND_LOC_CITY"), New System.Data.OleDb.OleDbParameter("IMPOUND_LOC_ST_ADD", System.Data.OleDb.OleDbType.VarWChar, 255, "IMPOUND_LOC_ST_ADD"), New System.Data.OleDb.OleDbParameter("IMPOUND_LOC_STATE", System.Data.OleDb.OleDbType.VarWChar, 255, "IMPOUND_LOC_STATE"), New System.Data.OleDb.OleDbParameter("IMPOUND_LOC_ZIP", System.Data.OleDb.OleDbType.VarWChar, 255, "IMPOUND_LOC_ZIP"), New System.Data.OleDb.OleDbParameter("IMPOUND_START", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "IMPOUND_START"), New System.Data.OleDb.OleDbParameter("INCIDENT_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 255, "INCIDENT_NUMBER"), New System.Data.OleDb.OleDbParameter("INFRACTION_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 255, "INFRACTION_NUMBER"), New System.Data.OleDb.OleDbParameter("INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 255, "INVOICE_NUMBER"), New System.Data.OleDb.OleDbParameter("JUNK", System.Data.OleDb.OleDbType.[Boolean], 2, "JUNK"), New System.Data.OleDb.OleDbParameter("LO_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 255, "LO_ADDRESS"), New System.Data.OleDb.OleDbParameter("LO_CITY", System.Data.OleDb.OleDbType.VarWChar, 255, "LO_CITY"), New System.Data.OleDb.OleDbParameter("LO_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "LO_NAME"), New System.Data.OleDb.OleDbParameter("LO_PHONE", System.Data.OleDb.OleDbType.VarWChar, 255, "LO_PHONE"), New System.Data.OleDb.OleDbParameter("LO_STATE", System.Data.OleDb.OleDbType.VarWChar, 255, "LO_STATE"), New System.Data.OleDb.OleDbParameter("LO_ZIP", System.Data.OleDb.OleDbType.VarWChar, 255, "LO_ZIP"), New System.Data.OleDb.OleDbParameter("NO_STORAGE_LIMIT", System.Data.OleDb.OleDbType.[Boolean], 2, "NO_STORAGE_LIMIT"), New System.Data.OleDb.OleDbParameter("OFFICER_BADGE", System.Data.OleDb.OleDbType.VarWChar, 255, "OFFICER_BADGE"), New System.Data.OleDb.OleDbParameter("OFFICER_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "OFFICER_NAME"), New System.Data.OleDb.OleDbParameter("PAYMENT_DEPOSIT", System.Data.OleDb.OleDbType.[Boolean], 2, "PAYMENT_DEPOSIT"), New System.Data.OleDb.OleDbParameter("PICKUP_DISTANCE", System.Data.OleDb.OleDbType.[Single], 0, "PICKUP_DISTANCE"), New System.Data.OleDb.OleDbParameter("PICKUP_RATE", System.Data.OleDb.OleDbType.Currency, 0, "PICKUP_RATE"), New System.Data.OleDb.OleDbParameter("PO_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 255, "PO_NUMBER"), New System.Data.OleDb.OleDbParameter("PRINT_AVR", System.Data.OleDb.OleDbType.[Boolean], 2, "PRINT_AVR"), New System.Data.OleDb.OleDbParameter("PRINT_NOCAS", System.Data.OleDb.OleDbType.[Boolean], 2, "PRINT_NOCAS"), New System.Data.OleDb.OleDbParameter("PRINT_NOI", System.Data.OleDb.OleDbType.[Boolean], 2, "PRINT_NOI"), New System.Data.OleDb.OleDbParameter("PRIVATE_TOW", System.Data.OleDb.OleDbType.[Boolean], 2, "PRIVATE_TOW"), New System.Data.OleDb.OleDbParameter("RELEASE_ALIAS", System.Data.OleDb.OleDbType.VarWChar, 255, "RELEASE_ALIAS"), New System.Data.OleDb.OleDbParameter("RELEASE_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "RELEASE_DATE"), New System.Data.OleDb.OleDbParameter("RELEASE_DRIVER_LICENSE", System.Data.OleDb.OleDbType.VarWChar, 255, "RELEASE_DRIVER_LICENSE"), New System.Data.OleDb.OleDbParameter("RELEASE_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "RELEASE_NAME"), New System.Data.OleDb.OleDbParameter("RELEASE_NAME_CITY", System.Data.OleDb.OleDbType.VarWChar, 255, "RELEASE_NAME_CITY"), New System.Data.OleDb.OleDbParameter("RELEASE_NAME_PHONE", System.Data.OleDb.OleDbType.VarWChar, 255, "RELEASE_NAME_PHONE"), New System.Data.OleDb.OleDbParameter("RELEASE_NAME_STATE", System.Data.OleDb.OleDbType.VarWChar, 255, "RELEASE_NAME_STATE"), New System.Data.OleDb.OleDbParameter("RELEASE_NAME_STREET", System.Data.OleDb.OleDbType.VarWChar, 255, "RELEASE_NAME_STREET"), New System.Data.OleDb.OleDbParameter("RELEASE_NAME_ZIP", System.Data.OleDb.OleDbType.VarWChar, 255, "RELEASE_NAME_ZIP"), New System.Data.OleDb.OleDbParameter("REMOVE_INVENTORY", System.Data.OleDb.OleDbType.[Boolean], 2, "REMOVE_INVENTORY"), New System.Data.OleDb.OleDbParameter("REMOVE_STORAGE", System.Data.OleDb.OleDbType.[Single], 0, "REMOVE_STORAGE"), New System.Data.OleDb.OleDbParameter("RFI", System.Data.OleDb.OleDbType.VarWChar, 255, "RFI"), New System.Data.OleDb.OleDbParameter("RO_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 255, "RO_ADDRESS"), New System.Data.OleDb.OleDbParameter("RO_CITY", System.Data.OleDb.OleDbType.VarWChar, 255, "RO_CITY"), New System.Data.OleDb.OleDbParameter("RO_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "RO_NAME"), New System.Data.OleDb.OleDbParameter("RO_PHONE", System.Data.OleDb.OleDbType.VarWChar, 255, "RO_PHONE"), New System.Data.OleDb.OleDbParameter("RO_STATE", System.Data.OleDb.OleDbType.VarWChar, 255, "RO_STATE"), New System.Data.OleDb.OleDbParameter("RO_ZIP", System.Data.OleDb.OleDbType.VarWChar, 255, "RO_ZIP"), New System.Data.OleDb.OleDbParameter("SALVAGE_VALUE", System.Data.OleDb.OleDbType.Currency, 0, "SALVAGE_VALUE"), New System.Data.OleDb.OleDbParameter("SO_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 255, "SO_ADDRESS"), New System.Data.OleDb.OleDbParameter("SO_CITY", System.Data.OleDb.OleDbType.VarWChar, 255, "SO_CITY"), New System.Data.OleDb.OleDbParameter("SO_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "SO_NAME"), New System.Data.OleDb.OleDbParameter("SO_PHONE", System.Data.OleDb.OleDbType.VarWChar, 255, "SO_PHONE"), New System.Data.OleDb.OleDbParameter("SO_STATE", System.Data.OleDb.OleDbType.VarWChar, 255, "SO_STATE"), New System.Data.OleDb.OleDbParameter("SO_ZIP", System.Data.OleDb.OleDbType.VarWChar, 255, "SO_ZIP"), New System.Data.OleDb.OleDbParameter("STORAGE_LOT", System.Data.OleDb.OleDbType.VarWChar, 255, "STORAGE_LOT"), New System.Data.OleDb.OleDbParameter("TAX_RATE", System.Data.OleDb.OleDbType.[Single], 0, "TAX_RATE"), New System.Data.OleDb.OleDbParameter("TRUCK_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 255, "TRUCK_NUMBER"), New System.Data.OleDb.OleDbParameter("VEHICLE_BODY", System.Data.OleDb.OleDbType.VarWChar, 255, "VEHICLE_BODY"), New System.Data.OleDb.OleDbParameter("VEHICLE_COLOR", System.Data.OleDb.OleDbType.VarWChar, 255, "VEHICLE_COLOR"), New System.Data.OleDb.OleDbParameter("VEHICLE_DRIVER_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 255, "VEHICLE_DRIVER_NUMBER"), New System.Data.OleDb.OleDbParameter("VEHICLE_DRIVER_STATE", System.Data.OleDb.OleDbType.VarWChar, 255, "VEHICLE_DRIVER_STATE"), New System.Data.OleDb.OleDbParameter("VEHICLE_ENGINE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 255, "VEHICLE_ENGINE_NUMBER"), New System.Data.OleDb.OleDbParameter("VEHICLE_LICENSE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 255, "VEHICLE_LICENSE_NUMBER"), New System.Data.OleDb.OleDbParameter("VEHICLE_LICENSE_STATE", System.Data.OleDb.OleDbType.VarWChar, 255, "VEHICLE_LICENSE_STATE"), New System.Data.OleDb.OleDbParameter("VEHICLE_LICENSE_TYPE", System.Data.OleDb.OleDbType.VarWChar, 255, "VEHICLE_LICENSE_TYPE"), New System.Data.OleDb.OleDbParameter("VEHICLE_LICENSE_YEAR", System.Data.OleDb.OleDbType.VarWChar, 255, "VEHICLE_LICENSE_YEAR"), New System.Data.OleDb.OleDbParameter("VEHICLE_MAKE", System.Data.OleDb.OleDbType.VarWChar, 255, "VEHICLE_MAKE"), New System.Data.OleDb.OleDbParameter("VEHICLE_MODEL", System.Data.OleDb.OleDbType.VarWChar, 255, "VEHICLE_MODEL"), New System.Data.OleDb.OleDbParameter("VEHICLE_VIN", System.Data.OleDb.OleDbType.VarWChar, 255, "VEHICLE_VIN"), New System.Data.OleDb.OleDbParameter("VEHICLE_YEAR", System.Data.OleDb.OleDbType.VarWChar, 255, "VEHICLE_YEAR"), New System.Data.OleDb.OleDbParameter("CALL_TIME", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "CALL_TIME"), New System.Data.OleDb.OleDbParameter("DROP_TIME_ACTUAL", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "DROP_TIME_ACTUAL"), New System.Data.OleDb.OleDbParameter("DROP_TIME_ESTIMATED", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "DROP_TIME_ESTIMATED"), New System.Data.OleDb.OleDbParameter("PICKUP_TIME_ACTUAL", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "PICKUP_TIME_ACTUAL"), New System.Data.OleDb.OleDbParameter("PICKUP_TIME_ESTIMATED", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "PICKUP_TIME_ESTIMATED"), New System.Data.OleDb.OleDbParameter("PICKUP_TIME_REQUESTED", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "PICKUP_TIME_REQUESTED"), New System.Data.OleDb.OleDbParameter("ODOMETER_END", System.Data.OleDb.OleDbType.[Single], 0, "ODOMETER_END"), New System.Data.OleDb.OleDbParameter("ODOMETER_START", System.Data.OleDb.OleDbType.[Single], 0, "ODOMETER_START"), New System.Data.OleDb.OleDbParameter("Original_INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "INVOICE_NUMBER", System.Data.DataRowVersion.Original, Nothing)})
        '
        'DA_tbl_QB_HISTORY
        '
        Me.DA_tbl_QB_HISTORY.SelectCommand = Me.OleDbSelectCommand5
        Me.DA_tbl_QB_HISTORY.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_QB_HISTORY")})
        '
        'OleDbSelectCommand5
        '
        Me.OleDbSelectCommand5.CommandText = "SELECT QB_HISTORY_ALIAS, QB_HISTORY_ID, QB_HISTORY_INVOICE, QB_HISTORY_PAYMENT_I" & _
            "D, QB_HISTORY_STATUS, QB_HISTORY_TRANS_DATE, QB_HISTORY_TYPE FROM tbl_QB_HISTORY"
        Me.OleDbSelectCommand5.Connection = Me.OleDbConnection1
        '
        'DA_tbl_QB_PPE
        '
        Me.DA_tbl_QB_PPE.InsertCommand = Me.OleDbInsertCommand5
        Me.DA_tbl_QB_PPE.SelectCommand = Me.OleDbSelectCommand6
        Me.DA_tbl_QB_PPE.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_QB_PPE")})
        Me.DA_tbl_QB_PPE.UpdateCommand = Me.OleDbUpdateCommand5
        '
        'OleDbSelectCommand6
        '
        Me.OleDbSelectCommand6.CommandText = "SELECT QB_PPE_AMOUNT, QB_PPE_ID, QB_PPE_INVOICE, QB_PPE_PAYMENT_ID, QB_PPE_STATU" & _
            "S, QB_PPE_TYPE FROM tbl_QB_PPE"
        Me.OleDbSelectCommand6.Connection = Me.OleDbConnection1
        '
        'OleDbInsertCommand5
        '
        Me.OleDbInsertCommand5.CommandText = "INSERT INTO tbl_QB_PPE(QB_PPE_AMOUNT, QB_PPE_INVOICE, QB_PPE_PAYMENT_ID, QB_PPE_" & _
            "STATUS, QB_PPE_TYPE) VALUES (?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand5.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand5.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("QB_PPE_AMOUNT", System.Data.OleDb.OleDbType.Currency, 0, "QB_PPE_AMOUNT"), New System.Data.OleDb.OleDbParameter("QB_PPE_INVOICE", System.Data.OleDb.OleDbType.VarWChar, 255, "QB_PPE_INVOICE"), New System.Data.OleDb.OleDbParameter("QB_PPE_PAYMENT_ID", System.Data.OleDb.OleDbType.[Integer], 0, "QB_PPE_PAYMENT_ID"), New System.Data.OleDb.OleDbParameter("QB_PPE_STATUS", System.Data.OleDb.OleDbType.[Integer], 0, "QB_PPE_STATUS"), New System.Data.OleDb.OleDbParameter("QB_PPE_TYPE", System.Data.OleDb.OleDbType.VarWChar, 255, "QB_PPE_TYPE")})
        '
        'OleDbUpdateCommand5
        '
        Me.OleDbUpdateCommand5.CommandText = "UPDATE tbl_QB_PPE SET QB_PPE_AMOUNT = ?, QB_PPE_INVOICE = ?, QB_PPE_PAYMENT_ID =" & _
            " ?, QB_PPE_STATUS = ?, QB_PPE_TYPE = ? WHERE (QB_PPE_ID = ?)"
        Me.OleDbUpdateCommand5.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand5.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("QB_PPE_AMOUNT", System.Data.OleDb.OleDbType.Currency, 0, "QB_PPE_AMOUNT"), New System.Data.OleDb.OleDbParameter("QB_PPE_INVOICE", System.Data.OleDb.OleDbType.VarWChar, 255, "QB_PPE_INVOICE"), New System.Data.OleDb.OleDbParameter("QB_PPE_PAYMENT_ID", System.Data.OleDb.OleDbType.[Integer], 0, "QB_PPE_PAYMENT_ID"), New System.Data.OleDb.OleDbParameter("QB_PPE_STATUS", System.Data.OleDb.OleDbType.[Integer], 0, "QB_PPE_STATUS"), New System.Data.OleDb.OleDbParameter("QB_PPE_TYPE", System.Data.OleDb.OleDbType.VarWChar, 255, "QB_PPE_TYPE"), New System.Data.OleDb.OleDbParameter("Original_QB_PPE_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "QB_PPE_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'DA_tbl_SECLOG
        '
        Me.DA_tbl_SECLOG.InsertCommand = Me.OleDbInsertCommand6
        Me.DA_tbl_SECLOG.SelectCommand = Me.OleDbSelectCommand7
        Me.DA_tbl_SECLOG.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_SECLOG")})
        '
        'OleDbSelectCommand7
        '
        Me.OleDbSelectCommand7.CommandText = "SELECT SECLOG_ALIAS, SECLOG_DATE, SECLOG_FIELD, SECLOG_NEWVALUE, SECLOG_OLDVALUE" & _
            ", SECLOG_ROWID, SECLOG_TABLE, SECLOG_DID, SECLOG_TID, SECLOG_CLEAR, SECLOG_ID FR" & _
            "OM tbl_SECLOG"
        Me.OleDbSelectCommand7.Connection = Me.OleDbConnection1
        '
        'OleDbInsertCommand6
        '
        Me.OleDbInsertCommand6.CommandText = "INSERT INTO tbl_SECLOG(SECLOG_ALIAS, SECLOG_DATE, SECLOG_FIELD, SECLOG_NEWVALUE," & _
            " SECLOG_OLDVALUE, SECLOG_ROWID, SECLOG_TABLE, SECLOG_DID, SECLOG_TID, SECLOG_CLE" & _
            "AR) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand6.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand6.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("SECLOG_ALIAS", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_ALIAS"), New System.Data.OleDb.OleDbParameter("SECLOG_DATE", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_DATE"), New System.Data.OleDb.OleDbParameter("SECLOG_FIELD", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_FIELD"), New System.Data.OleDb.OleDbParameter("SECLOG_NEWVALUE", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_NEWVALUE"), New System.Data.OleDb.OleDbParameter("SECLOG_OLDVALUE", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_OLDVALUE"), New System.Data.OleDb.OleDbParameter("SECLOG_ROWID", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_ROWID"), New System.Data.OleDb.OleDbParameter("SECLOG_TABLE", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_TABLE"), New System.Data.OleDb.OleDbParameter("SECLOG_DID", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_DID"), New System.Data.OleDb.OleDbParameter("SECLOG_TID", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_TID"), New System.Data.OleDb.OleDbParameter("SECLOG_CLEAR", System.Data.OleDb.OleDbType.[Boolean], 2, "SECLOG_CLEAR")})
        '
        'DS_IMP_Payments_Edit1
        '
        Me.DS_IMP_Payments_Edit1.DataSetName = "DS_IMP_Payments_Edit"
        Me.DS_IMP_Payments_Edit1.Locale = New System.Globalization.CultureInfo("en-US")
        '
        'DS_Tax_Rate1
        '
        Me.DS_Tax_Rate1.DataSetName = "DS_Tax_Rate"
        Me.DS_Tax_Rate1.Locale = New System.Globalization.CultureInfo("en-US")
        '
        'DS_IMP_Deposit1
        '
        Me.DS_IMP_Deposit1.DataSetName = "DS_IMP_Deposit"
        Me.DS_IMP_Deposit1.Locale = New System.Globalization.CultureInfo("en-US")
        '
        'DS_tbl_IMPOUNDS1
        '
        Me.DS_tbl_IMPOUNDS1.DataSetName = "DS_tbl_IMPOUNDS"
        Me.DS_tbl_IMPOUNDS1.Locale = New System.Globalization.CultureInfo("en-US")
        '
        'DS_tbl_QB_HISTORY1
        '
        Me.DS_tbl_QB_HISTORY1.DataSetName = "DS_tbl_QB_HISTORY"
        Me.DS_tbl_QB_HISTORY1.Locale = New System.Globalization.CultureInfo("en-US")
        '
        'DS_tbl_QB_PPE1
        '
        Me.DS_tbl_QB_PPE1.DataSetName = "DS_tbl_QB_PPE"
        Me.DS_tbl_QB_PPE1.Locale = New System.Globalization.CultureInfo("en-US")
        '
        'DS_tbl_SECLOG1
        '
        Me.DS_tbl_SECLOG1.DataSetName = "DS_tbl_SECLOG"
        Me.DS_tbl_SECLOG1.Locale = New System.Globalization.CultureInfo("en-US")
        'lblPaymentID
        '
        Me.lblPaymentID.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_IMP_Payments_Edit1, "tbl_PAYMENTS_IMPOUND.PAYMENT_ID", True))
        Me.lblPaymentID.Location = New System.Drawing.Point(20, 20)
        Me.lblPaymentID.Name = "lblPaymentID"
        Me.lblPaymentID.Size = New System.Drawing.Size(0, 0)
        Me.lblPaymentID.TabIndex = 23
        Me.lblPaymentID.Text = "lblPaymentID"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.chkDeposit)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.btnUseRO)
        Me.GroupBox2.Controls.Add(Me.btnUseLO)
        Me.GroupBox2.Controls.Add(Me.btnUseRelease)
        Me.GroupBox2.Controls.Add(Me.btnUseAuction)
        Me.GroupBox2.Controls.Add(Me.chkQBExport)
        Me.GroupBox2.Controls.Add(Me.lblCreditData)
        Me.GroupBox2.Controls.Add(Me.lblCheckData)
        Me.GroupBox2.Controls.Add(Me.lblCashData)
        Me.GroupBox2.Controls.Add(Me.lblTaxRate)
        Me.GroupBox2.Controls.Add(Me.cboCompanyName)
        Me.GroupBox2.Controls.Add(Me.lblCheckNumber)
        Me.GroupBox2.Controls.Add(Me.lblType)
        Me.GroupBox2.Controls.Add(Me.lblCreditName)
        Me.GroupBox2.Controls.Add(Me.lblCheckName)
        Me.GroupBox2.Controls.Add(Me.txtCheckNumber)
        Me.GroupBox2.Controls.Add(Me.txtCreditType)
        Me.GroupBox2.Controls.Add(Me.txtCheckName)
        Me.GroupBox2.Controls.Add(Me.txtCreditName)
        Me.GroupBox2.Controls.Add(Me.chkCheck)
        Me.GroupBox2.Controls.Add(Me.chkCredit)
        Me.GroupBox2.Controls.Add(Me.chkCash)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox2.Location = New System.Drawing.Point(0, 88)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(448, 120)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Payment Details"
        '
        'chkQBExport
        '
        Me.chkQBExport.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkQBExport.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkQBExport.Location = New System.Drawing.Point(16, 88)
        Me.chkQBExport.Name = "chkQBExport"
        Me.chkQBExport.Size = New System.Drawing.Size(176, 24)
        Me.chkQBExport.TabIndex = 12
        Me.chkQBExport.Text = "Add to QB Export Queue"
        '
        'lblCreditData
        '
        Me.lblCreditData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_IMP_Payments_Edit1, "tbl_PAYMENTS_IMPOUND.PAYMENT_CREDIT_CARD", True))
        Me.lblCreditData.Location = New System.Drawing.Point(200, 20)
        Me.lblCreditData.Name = "lblCreditData"
        Me.lblCreditData.Size = New System.Drawing.Size(0, 0)
        Me.lblCreditData.TabIndex = 16
        Me.lblCreditData.Text = "lblCreditData"
        '
        'lblCheckData
        '
        Me.lblCheckData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_IMP_Payments_Edit1, "tbl_PAYMENTS_IMPOUND.PAYMENT_CHECK", True))
        Me.lblCheckData.Location = New System.Drawing.Point(200, 20)
        Me.lblCheckData.Name = "lblCheckData"
        Me.lblCheckData.Size = New System.Drawing.Size(0, 0)
        Me.lblCheckData.TabIndex = 15
        Me.lblCheckData.Text = "lblCheckData"
        '
        'lblCashData
        '
        Me.lblCashData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_IMP_Payments_Edit1, "tbl_PAYMENTS_IMPOUND.PAYMENT_CASH", True))
        Me.lblCashData.Location = New System.Drawing.Point(200, 20)
        Me.lblCashData.Name = "lblCashData"
        Me.lblCashData.Size = New System.Drawing.Size(0, 0)
        Me.lblCashData.TabIndex = 14
        Me.lblCashData.Text = "lblCashData"
        '
        'lblTaxRate
        '
        Me.lblTaxRate.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Tax_Rate1, "tbl_COMPANY_INFO.TAX_RATE", True))
        Me.lblTaxRate.Location = New System.Drawing.Point(200, 20)
        Me.lblTaxRate.Name = "lblTaxRate"
        Me.lblTaxRate.Size = New System.Drawing.Size(0, 0)
        Me.lblTaxRate.TabIndex = 13
        Me.lblTaxRate.Text = "lblTaxRate"
        '
        'cboCompanyName
        '
        Me.cboCompanyName.DataSource = Me.DS_Tax_Rate1
        Me.cboCompanyName.DisplayMember = "tbl_COMPANY_INFO.COMPANY_NAME"
        Me.cboCompanyName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboCompanyName.Location = New System.Drawing.Point(200, 20)
        Me.cboCompanyName.Name = "cboCompanyName"
        Me.cboCompanyName.Size = New System.Drawing.Size(0, 21)
        Me.cboCompanyName.TabIndex = 12
        Me.cboCompanyName.TabStop = False
        '
        'lblCheckNumber
        '
        Me.lblCheckNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCheckNumber.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCheckNumber.Location = New System.Drawing.Point(208, 56)
        Me.lblCheckNumber.Name = "lblCheckNumber"
        Me.lblCheckNumber.Size = New System.Drawing.Size(88, 23)
        Me.lblCheckNumber.TabIndex = 10
        Me.lblCheckNumber.Text = "Reference #"
        Me.lblCheckNumber.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblType
        '
        Me.lblType.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblType.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblType.Location = New System.Drawing.Point(320, 88)
        Me.lblType.Name = "lblType"
        Me.lblType.Size = New System.Drawing.Size(72, 23)
        Me.lblType.TabIndex = 9
        Me.lblType.Text = "Card Type"
        Me.lblType.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblType.Visible = False
        '
        'lblCreditName
        '
        Me.lblCreditName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCreditName.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCreditName.Location = New System.Drawing.Point(208, 24)
        Me.lblCreditName.Name = "lblCreditName"
        Me.lblCreditName.Size = New System.Drawing.Size(48, 23)
        Me.lblCreditName.TabIndex = 8
        Me.lblCreditName.Text = "Name"
        Me.lblCreditName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCheckName
        '
        Me.lblCheckName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCheckName.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCheckName.Location = New System.Drawing.Point(16, 56)
        Me.lblCheckName.Name = "lblCheckName"
        Me.lblCheckName.Size = New System.Drawing.Size(56, 23)
        Me.lblCheckName.TabIndex = 7
        Me.lblCheckName.Text = "Cashier"
        Me.lblCheckName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCheckNumber
        '
        Me.txtCheckNumber.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_IMP_Payments_Edit1, "tbl_PAYMENTS_IMPOUND.PAYMENT_CHECK_NUMBER", True))
        Me.txtCheckNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCheckNumber.Location = New System.Drawing.Point(296, 56)
        Me.txtCheckNumber.MaxLength = 50
        Me.txtCheckNumber.Name = "txtCheckNumber"
        Me.txtCheckNumber.Size = New System.Drawing.Size(144, 22)
        Me.txtCheckNumber.TabIndex = 11
        Me.txtCheckNumber.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtCreditType
        '
        Me.txtCreditType.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_IMP_Payments_Edit1, "tbl_PAYMENTS_IMPOUND.PAYMENT_CREDIT_CARD_TYPE", True))
        Me.txtCreditType.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCreditType.Location = New System.Drawing.Point(392, 88)
        Me.txtCreditType.Name = "txtCreditType"
        Me.txtCreditType.Size = New System.Drawing.Size(48, 22)
        Me.txtCreditType.TabIndex = 8
        Me.txtCreditType.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtCreditType.Visible = False
        '
        'txtCheckName
        '
        Me.txtCheckName.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_IMP_Payments_Edit1, "tbl_PAYMENTS_IMPOUND.PAYMENT_CHECK_NAME", True))
        Me.txtCheckName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCheckName.Location = New System.Drawing.Point(72, 56)
        Me.txtCheckName.MaxLength = 100
        Me.txtCheckName.Name = "txtCheckName"
        Me.txtCheckName.Size = New System.Drawing.Size(136, 22)
        Me.txtCheckName.TabIndex = 10
        Me.txtCheckName.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtCreditName
        '
        Me.txtCreditName.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_IMP_Payments_Edit1, "tbl_PAYMENTS_IMPOUND.PAYMENT_CREDIT_CARD_NAME", True))
        Me.txtCreditName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCreditName.Location = New System.Drawing.Point(256, 24)
        Me.txtCreditName.MaxLength = 100
        Me.txtCreditName.Name = "txtCreditName"
        Me.txtCreditName.Size = New System.Drawing.Size(184, 22)
        Me.txtCreditName.TabIndex = 9
        Me.txtCreditName.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'chkCheck
        '
        Me.chkCheck.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCheck.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkCheck.Location = New System.Drawing.Point(144, 24)
        Me.chkCheck.Name = "chkCheck"
        Me.chkCheck.Size = New System.Drawing.Size(64, 24)
        Me.chkCheck.TabIndex = 7
        Me.chkCheck.Text = "Check"
        '
        'chkCredit
        '
        Me.chkCredit.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCredit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkCredit.Location = New System.Drawing.Point(80, 24)
        Me.chkCredit.Name = "chkCredit"
        Me.chkCredit.Size = New System.Drawing.Size(64, 24)
        Me.chkCredit.TabIndex = 6
        Me.chkCredit.Text = "Credit"
        '
        'chkCash
        '
        Me.chkCash.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCash.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkCash.Location = New System.Drawing.Point(16, 24)
        Me.chkCash.Name = "chkCash"
        Me.chkCash.Size = New System.Drawing.Size(64, 24)
        Me.chkCash.TabIndex = 5
        Me.chkCash.Text = "Cash"
        '
        'btnUpdate
        '
        Me.btnUpdate.ForeColor = System.Drawing.Color.Navy
        Me.btnUpdate.Location = New System.Drawing.Point(368, 214)
        Me.btnUpdate.Name = "btnUpdate"
        Me.btnUpdate.Size = New System.Drawing.Size(75, 26)
        Me.btnUpdate.TabIndex = 13
        Me.btnUpdate.Text = "Apply"
        Me.btnUpdate.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnUpdate.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'btnCancelAll
        '
        Me.btnCancelAll.ForeColor = System.Drawing.Color.Navy
        Me.btnCancelAll.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnCancelAll.Location = New System.Drawing.Point(288, 214)
        Me.btnCancelAll.Name = "btnCancelAll"
        Me.btnCancelAll.Size = New System.Drawing.Size(75, 26)
        Me.btnCancelAll.TabIndex = 14
        Me.btnCancelAll.Text = " Close"
        Me.btnCancelAll.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCancelAll.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txtTaxRate)
        Me.GroupBox1.Controls.Add(Me.chkTaxIncluded)
        Me.GroupBox1.Controls.Add(Me.lblTaxData)
        Me.GroupBox1.Controls.Add(Me.lblBaseData)
        Me.GroupBox1.Controls.Add(Me.lblTaxPaidText)
        Me.GroupBox1.Controls.Add(Me.lblBaseText)
        Me.GroupBox1.Controls.Add(Me.lblAmountText)
        Me.GroupBox1.Controls.Add(Me.lblTax)
        Me.GroupBox1.Controls.Add(Me.lblBase)
        Me.GroupBox1.Controls.Add(Me.txtAmountPaid)
        Me.GroupBox1.Controls.Add(Me.dtpDate)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(448, 88)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Payment Data"
        '
        'txtTaxRate
        '
        Me.txtTaxRate.BackColor = System.Drawing.SystemColors.Control
        Me.txtTaxRate.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Tax_Rate1, "tbl_COMPANY_INFO.TAX_RATE", True))
        Me.txtTaxRate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTaxRate.Location = New System.Drawing.Point(408, 24)
        Me.txtTaxRate.Name = "txtTaxRate"
        Me.txtTaxRate.Size = New System.Drawing.Size(32, 22)
        Me.txtTaxRate.TabIndex = 11
        Me.txtTaxRate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '
        '
        'chkTaxIncluded
        '
        Me.chkTaxIncluded.Checked = True
        Me.chkTaxIncluded.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkTaxIncluded.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkTaxIncluded.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkTaxIncluded.Location = New System.Drawing.Point(312, 24)
        Me.chkTaxIncluded.Name = "chkTaxIncluded"
        Me.chkTaxIncluded.Size = New System.Drawing.Size(96, 20)
        Me.chkTaxIncluded.TabIndex = 4
        Me.chkTaxIncluded.Text = "Retail PMT"
        '
        'lblTaxData
        '
        Me.lblTaxData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_IMP_Payments_Edit1, "tbl_PAYMENTS_IMPOUND.PAYMENT_TAX_PAID", True))
        Me.lblTaxData.Location = New System.Drawing.Point(20, 60)
        Me.lblTaxData.Name = "lblTaxData"
        Me.lblTaxData.Size = New System.Drawing.Size(0, 0)
        Me.lblTaxData.TabIndex = 8
        Me.lblTaxData.Text = "lblTaxData"
        '
        'lblBaseData
        '
        Me.lblBaseData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_IMP_Payments_Edit1, "tbl_PAYMENTS_IMPOUND.PAYMENT_BASE_AMOUNT", True))
        Me.lblBaseData.Location = New System.Drawing.Point(20, 60)
        Me.lblBaseData.Name = "lblBaseData"
        Me.lblBaseData.Size = New System.Drawing.Size(0, 0)
        Me.lblBaseData.TabIndex = 7
        Me.lblBaseData.Text = "lblBaseData"
        '
        'lblTaxPaidText
        '
        Me.lblTaxPaidText.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTaxPaidText.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTaxPaidText.Location = New System.Drawing.Point(232, 56)
        Me.lblTaxPaidText.Name = "lblTaxPaidText"
        Me.lblTaxPaidText.Size = New System.Drawing.Size(64, 23)
        Me.lblTaxPaidText.TabIndex = 6
        Me.lblTaxPaidText.Text = "Tax Paid"
        Me.lblTaxPaidText.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblBaseText
        '
        Me.lblBaseText.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBaseText.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBaseText.Location = New System.Drawing.Point(72, 56)
        Me.lblBaseText.Name = "lblBaseText"
        Me.lblBaseText.Size = New System.Drawing.Size(72, 23)
        Me.lblBaseText.TabIndex = 5
        Me.lblBaseText.Text = "Base Paid"
        Me.lblBaseText.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblAmountText
        '
        Me.lblAmountText.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAmountText.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAmountText.Location = New System.Drawing.Point(144, 24)
        Me.lblAmountText.Name = "lblAmountText"
        Me.lblAmountText.Size = New System.Drawing.Size(88, 23)
        Me.lblAmountText.TabIndex = 4
        Me.lblAmountText.Text = "Amount Paid"
        Me.lblAmountText.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblTax
        '
        Me.lblTax.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTax.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTax.Location = New System.Drawing.Point(304, 56)
        Me.lblTax.Name = "lblTax"
        Me.lblTax.Size = New System.Drawing.Size(72, 23)
        Me.lblTax.TabIndex = 3
        Me.lblTax.Text = "0"
        Me.lblTax.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblBase
        '
        Me.lblBase.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBase.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBase.Location = New System.Drawing.Point(152, 56)
        Me.lblBase.Name = "lblBase"
        Me.lblBase.Size = New System.Drawing.Size(88, 23)
        Me.lblBase.TabIndex = 2
        Me.lblBase.Text = "0"
        Me.lblBase.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtAmountPaid
        '
        Me.txtAmountPaid.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAmountPaid.Location = New System.Drawing.Point(232, 24)
        Me.txtAmountPaid.Name = "txtAmountPaid"
        Me.txtAmountPaid.Size = New System.Drawing.Size(72, 22)
        Me.txtAmountPaid.TabIndex = 3
        Me.txtAmountPaid.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'dtpDate
        '
        Me.dtpDate.CustomFormat = "MM/dd/yyyy HH:mm"
        Me.dtpDate.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_IMP_Payments_Edit1, "tbl_PAYMENTS_IMPOUND.PAYMENT_DATE", True))
        Me.dtpDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpDate.Location = New System.Drawing.Point(16, 24)
        Me.dtpDate.Name = "dtpDate"
        Me.dtpDate.Size = New System.Drawing.Size(128, 20)
        Me.dtpDate.TabIndex = 2
        '
        'lblInvoiceNumberData
        '
        Me.lblInvoiceNumberData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_IMP_Payments_Edit1, "tbl_PAYMENTS_IMPOUND.INVOICE_NUMBER", True))
        Me.lblInvoiceNumberData.Location = New System.Drawing.Point(20, 20)
        Me.lblInvoiceNumberData.Name = "lblInvoiceNumberData"
        Me.lblInvoiceNumberData.Size = New System.Drawing.Size(0, 0)
        Me.lblInvoiceNumberData.TabIndex = 18
        Me.lblInvoiceNumberData.Text = "lblInvoiceNumberData"
        '
        'lblInvoiceNumber
        '
        Me.lblInvoiceNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInvoiceNumber.ForeColor = System.Drawing.Color.DarkGreen
        Me.lblInvoiceNumber.Location = New System.Drawing.Point(8, 216)
        Me.lblInvoiceNumber.Name = "lblInvoiceNumber"
        Me.lblInvoiceNumber.Size = New System.Drawing.Size(280, 23)
        Me.lblInvoiceNumber.TabIndex = 17
        '
        '
        'chkDeposit
        '
        Me.chkDeposit.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.DS_IMP_Deposit1, "tbl_IMPOUNDS.PAYMENT_DEPOSIT", True))
        Me.chkDeposit.Location = New System.Drawing.Point(208, 88)
        Me.chkDeposit.Name = "chkDeposit"
        Me.chkDeposit.Size = New System.Drawing.Size(104, 24)
        Me.chkDeposit.TabIndex = 20
        Me.chkDeposit.Text = "Deposit"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(16, 120)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(64, 20)
        Me.Label1.Text = "Use Name:"

        '
        'btnUseRO
        '
        Me.btnUseRO.Location = New System.Drawing.Point(88, 116)
        Me.btnUseRO.Name = "btnUseRO"
        Me.btnUseRO.Size = New System.Drawing.Size(68, 24)
        Me.btnUseRO.TabIndex = 21
        Me.btnUseRO.Text = "RO"
        '
        'btnUseLO
        '
        Me.btnUseLO.Location = New System.Drawing.Point(160, 116)
        Me.btnUseLO.Name = "btnUseLO"
        Me.btnUseLO.Size = New System.Drawing.Size(68, 24)
        Me.btnUseLO.TabIndex = 22
        Me.btnUseLO.Text = "LO"
        '
        'btnUseRelease
        '
        Me.btnUseRelease.Location = New System.Drawing.Point(232, 116)
        Me.btnUseRelease.Name = "btnUseRelease"
        Me.btnUseRelease.Size = New System.Drawing.Size(68, 24)
        Me.btnUseRelease.TabIndex = 23
        Me.btnUseRelease.Text = "Release"
        '
        'btnUseAuction
        '
        Me.btnUseAuction.Location = New System.Drawing.Point(304, 116)
        Me.btnUseAuction.Name = "btnUseAuction"
        Me.btnUseAuction.Size = New System.Drawing.Size(68, 24)
        Me.btnUseAuction.TabIndex = 24
        Me.btnUseAuction.Text = "Auction"
        '
        'IMPPaymentsEdit
        '
        Me.AcceptButton = Me.btnUpdate
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(448, 245)
        Me.Controls.Add(Me.lblPaymentID)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.btnUpdate)
        Me.Controls.Add(Me.btnCancelAll)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.lblInvoiceNumberData)
        Me.Controls.Add(Me.lblInvoiceNumber)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "IMPPaymentsEdit"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Edit Payment"
        Me.ControlBox = False
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.DS_IMP_Payments_Edit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_Tax_Rate1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_IMP_Deposit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_IMPOUNDS1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_QB_HISTORY1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_QB_PPE1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_SECLOG1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
