Partial Class QBMain
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.OleDbConnection1 = New System.Data.OleDb.OleDbConnection()
        Me.DS_tbl_QB_PARAMETERS1 = New TowAdmin.DS_tbl_QB_PARAMETERS()
        Me.DS_tbl_IMPOUNDS1 = New TowAdmin.DS_tbl_IMPOUNDS()
        Me.DS_tbl_CHARGES_IMPOUND1 = New TowAdmin.DS_tbl_CHARGES_IMPOUND()
        Me.DS_tbl_TRANSPORTS1 = New TowAdmin.DS_tbl_TRANSPORTS()
        Me.DS_tbl_CHARGES_TRANSPORT1 = New TowAdmin.DS_tbl_CHARGES_TRANSPORT()
        Me.DS_tbl_PAYMENTS_IMPOUND1 = New TowAdmin.DS_tbl_PAYMENTS_IMPOUND()
        Me.DS_tbl_PAYMENTS_TRANSPORT1 = New TowAdmin.DS_tbl_PAYMENTS_TRANSPORT()
        Me.DS_tbl_CHARGES1 = New TowAdmin.DS_tbl_CHARGES()
        Me.DS_qry_IMPOUND_INFO1 = New TowAdmin.DS_qry_IMPOUND_INFO()
        Me.DS_qry_TRANSPORT_INFO1 = New TowAdmin.DS_qry_TRANSPORT_INFO()
        Me.DS_tbl_CHARGES_IMPOUND2 = New TowAdmin.DS_tbl_CHARGES_IMPOUND()
        Me.DS_tbl_CHARGES_TRANSPORT2 = New TowAdmin.DS_tbl_CHARGES_TRANSPORT()
        Me.DS_tbl_PAYMENTS_IMPOUND2 = New TowAdmin.DS_tbl_PAYMENTS_IMPOUND()
        Me.DS_tbl_PAYMENTS_TRANSPORT2 = New TowAdmin.DS_tbl_PAYMENTS_TRANSPORT()
        Me.DS_qry_IMPOUND_INFO2 = New TowAdmin.DS_qry_IMPOUND_INFO()
        Me.DS_qry_TRANSPORT_INFO2 = New TowAdmin.DS_qry_TRANSPORT_INFO()
        Me.DS_tbl_QB_HISTORY1 = New TowAdmin.DS_tbl_QB_HISTORY()
        Me.DS_tbl_QB_PPE1 = New TowAdmin.DS_tbl_QB_PPE()
        Me.OleDbCommand3 = New System.Data.OleDb.OleDbCommand("SELECT * FROM tbl_IMPOUNDS", Me.OleDbConnection1)
        Me.DA_tbl_IMPOUNDS = New System.Data.OleDb.OleDbDataAdapter()
        Me.DA_tbl_IMPOUNDS.SelectCommand = Me.OleDbCommand3
        Me.DA_tbl_IMPOUNDS.TableMappings.Add("Table", "tbl_IMPOUNDS")
        Me.OleDbSelectCommand2 = New System.Data.OleDb.OleDbCommand("SELECT * FROM tbl_TRANSPORTS", Me.OleDbConnection1)
        Me.DA_tbl_TRANSPORTS = New System.Data.OleDb.OleDbDataAdapter()
        Me.DA_tbl_TRANSPORTS.SelectCommand = Me.OleDbSelectCommand2
        Me.DA_tbl_TRANSPORTS.TableMappings.Add("Table", "tbl_TRANSPORTS")
        Me.OleDbSelectCommand3 = New System.Data.OleDb.OleDbCommand("SELECT * FROM tbl_PAYMENTS_IMPOUND", Me.OleDbConnection1)
        Me.DA_tbl_PAYMENTS_IMPOUND = New System.Data.OleDb.OleDbDataAdapter()
        Me.DA_tbl_PAYMENTS_IMPOUND.SelectCommand = Me.OleDbSelectCommand3
        Me.DA_tbl_PAYMENTS_IMPOUND.TableMappings.Add("Table", "tbl_PAYMENTS_IMPOUND")
        Me.OleDbSelectCommand4 = New System.Data.OleDb.OleDbCommand("SELECT * FROM tbl_PAYMENTS_TRANSPORT", Me.OleDbConnection1)
        Me.DA_tbl_PAYMENTS_TRANSPORT = New System.Data.OleDb.OleDbDataAdapter()
        Me.DA_tbl_PAYMENTS_TRANSPORT.SelectCommand = Me.OleDbSelectCommand4
        Me.DA_tbl_PAYMENTS_TRANSPORT.TableMappings.Add("Table", "tbl_PAYMENTS_TRANSPORT")
        Me.OleDbSelectCommand5 = New System.Data.OleDb.OleDbCommand("SELECT * FROM tbl_CHARGES", Me.OleDbConnection1)
        Me.DA_tbl_CHARGES = New System.Data.OleDb.OleDbDataAdapter()
        Me.DA_tbl_CHARGES.SelectCommand = Me.OleDbSelectCommand5
        Me.DA_tbl_CHARGES.TableMappings.Add("Table", "tbl_CHARGES")
        Me.OleDbSelectCommand6 = New System.Data.OleDb.OleDbCommand("SELECT * FROM qry_IMPOUND_INFO", Me.OleDbConnection1)
        Me.DA_qry_IMPOUND_INFO = New System.Data.OleDb.OleDbDataAdapter()
        Me.DA_qry_IMPOUND_INFO.SelectCommand = Me.OleDbSelectCommand6
        Me.DA_qry_IMPOUND_INFO.TableMappings.Add("Table", "qry_IMPOUND_INFO")
        Me.OleDbSelectCommand7 = New System.Data.OleDb.OleDbCommand("SELECT * FROM qry_TRANSPORT_INFO", Me.OleDbConnection1)
        Me.DA_qry_TRANSPORT_INFO = New System.Data.OleDb.OleDbDataAdapter()
        Me.DA_qry_TRANSPORT_INFO.SelectCommand = Me.OleDbSelectCommand7
        Me.DA_qry_TRANSPORT_INFO.TableMappings.Add("Table", "qry_TRANSPORT_INFO")
        Me.OleDbSelectCommand9 = New System.Data.OleDb.OleDbCommand("SELECT * FROM tbl_CHARGES_IMPOUND", Me.OleDbConnection1)
        Me.DA_tbl_CHARGES_IMPOUND = New System.Data.OleDb.OleDbDataAdapter()
        Me.DA_tbl_CHARGES_IMPOUND.SelectCommand = Me.OleDbSelectCommand9
        Me.DA_tbl_CHARGES_IMPOUND.TableMappings.Add("Table", "tbl_CHARGES_IMPOUND")
        Me.OleDbSelectCommand10 = New System.Data.OleDb.OleDbCommand("SELECT * FROM tbl_CHARGES_TRANSPORT", Me.OleDbConnection1)
        Me.DA_tbl_CHARGES_TRANSPORT = New System.Data.OleDb.OleDbDataAdapter()
        Me.DA_tbl_CHARGES_TRANSPORT.SelectCommand = Me.OleDbSelectCommand10
        Me.DA_tbl_CHARGES_TRANSPORT.TableMappings.Add("Table", "tbl_CHARGES_TRANSPORT")
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand("SELECT QB_ID, QB_DEFAULT_ACCOUNT, QB_DEFAULT_IMP_CUST, QB_DEFAULT_ITEM_BASE_DESC, QB_DEFAULT_ITEM_BASE_NAME, QB_DEFAULT_ITEM_MILEAGE_DESC, QB_DEFAULT_ITEM_MILEAGE_NAME, QB_DEFAULT_ITEM_MISC_DESC, QB_DEFAULT_ITEM_MISC_NAME, QB_DEFAULT_ITEM_STORAGE_DESC, QB_DEFAULT_ITEM_STORAGE_NAME, QB_DEFAULT_ITEM_TAX_DESC, QB_DEFAULT_ITEM_TAX_NAME, QB_DEFAULT_TAX_ACCOUNT, QB_DEFAULT_TRN_CUST, QB_EXPORT_LOC, QB_IMPORT_LOC, QB_INVOICE_OVERLAP, QB_SHOW_DISCLAIMER FROM tbl_QB_PARAMETERS", Me.OleDbConnection1)
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand("INSERT INTO tbl_QB_PARAMETERS (QB_DEFAULT_ACCOUNT, QB_DEFAULT_IMP_CUST, QB_DEFAULT_ITEM_BASE_DESC, QB_DEFAULT_ITEM_BASE_NAME, QB_DEFAULT_ITEM_MILEAGE_DESC, QB_DEFAULT_ITEM_MILEAGE_NAME, QB_DEFAULT_ITEM_MISC_DESC, QB_DEFAULT_ITEM_MISC_NAME, QB_DEFAULT_ITEM_STORAGE_DESC, QB_DEFAULT_ITEM_STORAGE_NAME, QB_DEFAULT_ITEM_TAX_DESC, QB_DEFAULT_ITEM_TAX_NAME, QB_DEFAULT_TAX_ACCOUNT, QB_DEFAULT_TRN_CUST, QB_EXPORT_LOC, QB_IMPORT_LOC, QB_INVOICE_OVERLAP, QB_SHOW_DISCLAIMER) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)", Me.OleDbConnection1)
        Me.OleDbInsertCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("QB_DEFAULT_ACCOUNT", System.Data.OleDb.OleDbType.VarWChar, 50, "QB_DEFAULT_ACCOUNT"), New System.Data.OleDb.OleDbParameter("QB_DEFAULT_IMP_CUST", System.Data.OleDb.OleDbType.VarWChar, 100, "QB_DEFAULT_IMP_CUST"), New System.Data.OleDb.OleDbParameter("QB_DEFAULT_ITEM_BASE_DESC", System.Data.OleDb.OleDbType.VarWChar, 100, "QB_DEFAULT_ITEM_BASE_DESC"), New System.Data.OleDb.OleDbParameter("QB_DEFAULT_ITEM_BASE_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, "QB_DEFAULT_ITEM_BASE_NAME"), New System.Data.OleDb.OleDbParameter("QB_DEFAULT_ITEM_MILEAGE_DESC", System.Data.OleDb.OleDbType.VarWChar, 100, "QB_DEFAULT_ITEM_MILEAGE_DESC"), New System.Data.OleDb.OleDbParameter("QB_DEFAULT_ITEM_MILEAGE_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, "QB_DEFAULT_ITEM_MILEAGE_NAME"), New System.Data.OleDb.OleDbParameter("QB_DEFAULT_ITEM_MISC_DESC", System.Data.OleDb.OleDbType.VarWChar, 100, "QB_DEFAULT_ITEM_MISC_DESC"), New System.Data.OleDb.OleDbParameter("QB_DEFAULT_ITEM_MISC_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, "QB_DEFAULT_ITEM_MISC_NAME"), New System.Data.OleDb.OleDbParameter("QB_DEFAULT_ITEM_STORAGE_DESC", System.Data.OleDb.OleDbType.VarWChar, 100, "QB_DEFAULT_ITEM_STORAGE_DESC"), New System.Data.OleDb.OleDbParameter("QB_DEFAULT_ITEM_STORAGE_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, "QB_DEFAULT_ITEM_STORAGE_NAME"), New System.Data.OleDb.OleDbParameter("QB_DEFAULT_ITEM_TAX_DESC", System.Data.OleDb.OleDbType.VarWChar, 100, "QB_DEFAULT_ITEM_TAX_DESC"), New System.Data.OleDb.OleDbParameter("QB_DEFAULT_ITEM_TAX_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, "QB_DEFAULT_ITEM_TAX_NAME"), New System.Data.OleDb.OleDbParameter("QB_DEFAULT_TAX_ACCOUNT", System.Data.OleDb.OleDbType.VarWChar, 50, "QB_DEFAULT_TAX_ACCOUNT"), New System.Data.OleDb.OleDbParameter("QB_DEFAULT_TRN_CUST", System.Data.OleDb.OleDbType.VarWChar, 100, "QB_DEFAULT_TRN_CUST"), New System.Data.OleDb.OleDbParameter("QB_EXPORT_LOC", System.Data.OleDb.OleDbType.VarWChar, 100, "QB_EXPORT_LOC"), New System.Data.OleDb.OleDbParameter("QB_IMPORT_LOC", System.Data.OleDb.OleDbType.VarWChar, 100, "QB_IMPORT_LOC"), New System.Data.OleDb.OleDbParameter("QB_INVOICE_OVERLAP", System.Data.OleDb.OleDbType.Boolean, 2, "QB_INVOICE_OVERLAP"), New System.Data.OleDb.OleDbParameter("QB_SHOW_DISCLAIMER", System.Data.OleDb.OleDbType.Boolean, 2, "QB_SHOW_DISCLAIMER")})
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand("UPDATE tbl_QB_PARAMETERS SET QB_DEFAULT_ACCOUNT = ?, QB_DEFAULT_IMP_CUST = ?, QB_DEFAULT_ITEM_BASE_DESC = ?, QB_DEFAULT_ITEM_BASE_NAME = ?, QB_DEFAULT_ITEM_MILEAGE_DESC = ?, QB_DEFAULT_ITEM_MILEAGE_NAME = ?, QB_DEFAULT_ITEM_MISC_DESC = ?, QB_DEFAULT_ITEM_MISC_NAME = ?, QB_DEFAULT_ITEM_STORAGE_DESC = ?, QB_DEFAULT_ITEM_STORAGE_NAME = ?, QB_DEFAULT_ITEM_TAX_DESC = ?, QB_DEFAULT_ITEM_TAX_NAME = ?, QB_DEFAULT_TAX_ACCOUNT = ?, QB_DEFAULT_TRN_CUST = ?, QB_EXPORT_LOC = ?, QB_IMPORT_LOC = ?, QB_INVOICE_OVERLAP = ?, QB_SHOW_DISCLAIMER = ? WHERE (QB_ID = ?)", Me.OleDbConnection1)
        Me.OleDbUpdateCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("QB_DEFAULT_ACCOUNT", System.Data.OleDb.OleDbType.VarWChar, 50, "QB_DEFAULT_ACCOUNT"), New System.Data.OleDb.OleDbParameter("QB_DEFAULT_IMP_CUST", System.Data.OleDb.OleDbType.VarWChar, 100, "QB_DEFAULT_IMP_CUST"), New System.Data.OleDb.OleDbParameter("QB_DEFAULT_ITEM_BASE_DESC", System.Data.OleDb.OleDbType.VarWChar, 100, "QB_DEFAULT_ITEM_BASE_DESC"), New System.Data.OleDb.OleDbParameter("QB_DEFAULT_ITEM_BASE_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, "QB_DEFAULT_ITEM_BASE_NAME"), New System.Data.OleDb.OleDbParameter("QB_DEFAULT_ITEM_MILEAGE_DESC", System.Data.OleDb.OleDbType.VarWChar, 100, "QB_DEFAULT_ITEM_MILEAGE_DESC"), New System.Data.OleDb.OleDbParameter("QB_DEFAULT_ITEM_MILEAGE_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, "QB_DEFAULT_ITEM_MILEAGE_NAME"), New System.Data.OleDb.OleDbParameter("QB_DEFAULT_ITEM_MISC_DESC", System.Data.OleDb.OleDbType.VarWChar, 100, "QB_DEFAULT_ITEM_MISC_DESC"), New System.Data.OleDb.OleDbParameter("QB_DEFAULT_ITEM_MISC_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, "QB_DEFAULT_ITEM_MISC_NAME"), New System.Data.OleDb.OleDbParameter("QB_DEFAULT_ITEM_STORAGE_DESC", System.Data.OleDb.OleDbType.VarWChar, 100, "QB_DEFAULT_ITEM_STORAGE_DESC"), New System.Data.OleDb.OleDbParameter("QB_DEFAULT_ITEM_STORAGE_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, "QB_DEFAULT_ITEM_STORAGE_NAME"), New System.Data.OleDb.OleDbParameter("QB_DEFAULT_ITEM_TAX_DESC", System.Data.OleDb.OleDbType.VarWChar, 100, "QB_DEFAULT_ITEM_TAX_DESC"), New System.Data.OleDb.OleDbParameter("QB_DEFAULT_ITEM_TAX_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, "QB_DEFAULT_ITEM_TAX_NAME"), New System.Data.OleDb.OleDbParameter("QB_DEFAULT_TAX_ACCOUNT", System.Data.OleDb.OleDbType.VarWChar, 50, "QB_DEFAULT_TAX_ACCOUNT"), New System.Data.OleDb.OleDbParameter("QB_DEFAULT_TRN_CUST", System.Data.OleDb.OleDbType.VarWChar, 100, "QB_DEFAULT_TRN_CUST"), New System.Data.OleDb.OleDbParameter("QB_EXPORT_LOC", System.Data.OleDb.OleDbType.VarWChar, 100, "QB_EXPORT_LOC"), New System.Data.OleDb.OleDbParameter("QB_IMPORT_LOC", System.Data.OleDb.OleDbType.VarWChar, 100, "QB_IMPORT_LOC"), New System.Data.OleDb.OleDbParameter("QB_INVOICE_OVERLAP", System.Data.OleDb.OleDbType.Boolean, 2, "QB_INVOICE_OVERLAP"), New System.Data.OleDb.OleDbParameter("QB_SHOW_DISCLAIMER", System.Data.OleDb.OleDbType.Boolean, 2, "QB_SHOW_DISCLAIMER"), New System.Data.OleDb.OleDbParameter("Original_QB_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "QB_ID", System.Data.DataRowVersion.Original, Nothing)})
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand("DELETE FROM tbl_QB_PARAMETERS WHERE (QB_ID = ?)", Me.OleDbConnection1)
        Me.OleDbDeleteCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_QB_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "QB_ID", System.Data.DataRowVersion.Original, Nothing)})
        Me.DA_tbl_QB_PARAMETERS = New System.Data.OleDb.OleDbDataAdapter()
        Me.DA_tbl_QB_PARAMETERS.SelectCommand = Me.OleDbSelectCommand1
        Me.DA_tbl_QB_PARAMETERS.InsertCommand = Me.OleDbInsertCommand1
        Me.DA_tbl_QB_PARAMETERS.UpdateCommand = Me.OleDbUpdateCommand1
        Me.DA_tbl_QB_PARAMETERS.DeleteCommand = Me.OleDbDeleteCommand1
        Me.DA_tbl_QB_PARAMETERS.TableMappings.Add("Table", "tbl_QB_PARAMETERS")
        Me.OleDbSelectCommand8 = New System.Data.OleDb.OleDbCommand("SELECT QB_HISTORY_ID, QB_HISTORY_ALIAS, QB_HISTORY_INVOICE, QB_HISTORY_PAYMENT_ID, QB_HISTORY_STATUS, QB_HISTORY_TRANS_DATE, QB_HISTORY_TYPE FROM tbl_QB_HISTORY", Me.OleDbConnection1)
        Me.OleDbInsertCommand6 = New System.Data.OleDb.OleDbCommand("INSERT INTO tbl_QB_HISTORY (QB_HISTORY_ALIAS, QB_HISTORY_INVOICE, QB_HISTORY_PAYMENT_ID, QB_HISTORY_STATUS, QB_HISTORY_TRANS_DATE, QB_HISTORY_TYPE) VALUES (?, ?, ?, ?, ?, ?)", Me.OleDbConnection1)
        Me.OleDbInsertCommand6.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("QB_HISTORY_ALIAS", System.Data.OleDb.OleDbType.VarWChar, 255, "QB_HISTORY_ALIAS"), New System.Data.OleDb.OleDbParameter("QB_HISTORY_INVOICE", System.Data.OleDb.OleDbType.VarWChar, 50, "QB_HISTORY_INVOICE"), New System.Data.OleDb.OleDbParameter("QB_HISTORY_PAYMENT_ID", System.Data.OleDb.OleDbType.[Integer], 0, "QB_HISTORY_PAYMENT_ID"), New System.Data.OleDb.OleDbParameter("QB_HISTORY_STATUS", System.Data.OleDb.OleDbType.[Integer], 0, "QB_HISTORY_STATUS"), New System.Data.OleDb.OleDbParameter("QB_HISTORY_TRANS_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "QB_HISTORY_TRANS_DATE"), New System.Data.OleDb.OleDbParameter("QB_HISTORY_TYPE", System.Data.OleDb.OleDbType.VarWChar, 50, "QB_HISTORY_TYPE")})
        Me.OleDbUpdateCommand6 = New System.Data.OleDb.OleDbCommand("UPDATE tbl_QB_HISTORY SET QB_HISTORY_ALIAS = ?, QB_HISTORY_INVOICE = ?, QB_HISTORY_PAYMENT_ID = ?, QB_HISTORY_STATUS = ?, QB_HISTORY_TRANS_DATE = ?, QB_HISTORY_TYPE = ? WHERE (QB_HISTORY_ID = ?)", Me.OleDbConnection1)
        Me.OleDbUpdateCommand6.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("QB_HISTORY_ALIAS", System.Data.OleDb.OleDbType.VarWChar, 255, "QB_HISTORY_ALIAS"), New System.Data.OleDb.OleDbParameter("QB_HISTORY_INVOICE", System.Data.OleDb.OleDbType.VarWChar, 50, "QB_HISTORY_INVOICE"), New System.Data.OleDb.OleDbParameter("QB_HISTORY_PAYMENT_ID", System.Data.OleDb.OleDbType.[Integer], 0, "QB_HISTORY_PAYMENT_ID"), New System.Data.OleDb.OleDbParameter("QB_HISTORY_STATUS", System.Data.OleDb.OleDbType.[Integer], 0, "QB_HISTORY_STATUS"), New System.Data.OleDb.OleDbParameter("QB_HISTORY_TRANS_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "QB_HISTORY_TRANS_DATE"), New System.Data.OleDb.OleDbParameter("QB_HISTORY_TYPE", System.Data.OleDb.OleDbType.VarWChar, 50, "QB_HISTORY_TYPE"), New System.Data.OleDb.OleDbParameter("Original_QB_HISTORY_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "QB_HISTORY_ID", System.Data.DataRowVersion.Original, Nothing)})
        Me.OleDbDeleteCommand6 = New System.Data.OleDb.OleDbCommand("DELETE FROM tbl_QB_HISTORY WHERE (QB_HISTORY_ID = ?)", Me.OleDbConnection1)
        Me.OleDbDeleteCommand6.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_QB_HISTORY_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "QB_HISTORY_ID", System.Data.DataRowVersion.Original, Nothing)})
        Me.DA_tbl_QB_HISTORY = New System.Data.OleDb.OleDbDataAdapter()
        Me.DA_tbl_QB_HISTORY.SelectCommand = Me.OleDbSelectCommand8
        Me.DA_tbl_QB_HISTORY.InsertCommand = Me.OleDbInsertCommand6
        Me.DA_tbl_QB_HISTORY.UpdateCommand = Me.OleDbUpdateCommand6
        Me.DA_tbl_QB_HISTORY.DeleteCommand = Me.OleDbDeleteCommand6
        Me.DA_tbl_QB_HISTORY.TableMappings.Add("Table", "tbl_QB_HISTORY")
        Me.OleDbSelectCommand11 = New System.Data.OleDb.OleDbCommand("SELECT QB_PPE_ID, QB_PPE_AMOUNT, QB_PPE_INVOICE, QB_PPE_PAYMENT_ID, QB_PPE_STATUS, QB_PPE_TYPE FROM tbl_QB_PPE", Me.OleDbConnection1)
        Me.OleDbInsertCommand7 = New System.Data.OleDb.OleDbCommand("INSERT INTO tbl_QB_PPE (QB_PPE_AMOUNT, QB_PPE_INVOICE, QB_PPE_PAYMENT_ID, QB_PPE_STATUS, QB_PPE_TYPE) VALUES (?, ?, ?, ?, ?)", Me.OleDbConnection1)
        Me.OleDbInsertCommand7.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("QB_PPE_AMOUNT", System.Data.OleDb.OleDbType.Currency, 0, "QB_PPE_AMOUNT"), New System.Data.OleDb.OleDbParameter("QB_PPE_INVOICE", System.Data.OleDb.OleDbType.VarWChar, 50, "QB_PPE_INVOICE"), New System.Data.OleDb.OleDbParameter("QB_PPE_PAYMENT_ID", System.Data.OleDb.OleDbType.[Integer], 0, "QB_PPE_PAYMENT_ID"), New System.Data.OleDb.OleDbParameter("QB_PPE_STATUS", System.Data.OleDb.OleDbType.[Integer], 0, "QB_PPE_STATUS"), New System.Data.OleDb.OleDbParameter("QB_PPE_TYPE", System.Data.OleDb.OleDbType.VarWChar, 50, "QB_PPE_TYPE")})
        Me.OleDbUpdateCommand7 = New System.Data.OleDb.OleDbCommand("UPDATE tbl_QB_PPE SET QB_PPE_AMOUNT = ?, QB_PPE_INVOICE = ?, QB_PPE_PAYMENT_ID = ?, QB_PPE_STATUS = ?, QB_PPE_TYPE = ? WHERE (QB_PPE_ID = ?)", Me.OleDbConnection1)
        Me.OleDbUpdateCommand7.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("QB_PPE_AMOUNT", System.Data.OleDb.OleDbType.Currency, 0, "QB_PPE_AMOUNT"), New System.Data.OleDb.OleDbParameter("QB_PPE_INVOICE", System.Data.OleDb.OleDbType.VarWChar, 50, "QB_PPE_INVOICE"), New System.Data.OleDb.OleDbParameter("QB_PPE_PAYMENT_ID", System.Data.OleDb.OleDbType.[Integer], 0, "QB_PPE_PAYMENT_ID"), New System.Data.OleDb.OleDbParameter("QB_PPE_STATUS", System.Data.OleDb.OleDbType.[Integer], 0, "QB_PPE_STATUS"), New System.Data.OleDb.OleDbParameter("QB_PPE_TYPE", System.Data.OleDb.OleDbType.VarWChar, 50, "QB_PPE_TYPE"), New System.Data.OleDb.OleDbParameter("Original_QB_PPE_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "QB_PPE_ID", System.Data.DataRowVersion.Original, Nothing)})
        Me.OleDbDeleteCommand7 = New System.Data.OleDb.OleDbCommand("DELETE FROM tbl_QB_PPE WHERE (QB_PPE_ID = ?)", Me.OleDbConnection1)
        Me.OleDbDeleteCommand7.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_QB_PPE_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "QB_PPE_ID", System.Data.DataRowVersion.Original, Nothing)})
        Me.DA_tbl_QB_PPE = New System.Data.OleDb.OleDbDataAdapter()
        Me.DA_tbl_QB_PPE.SelectCommand = Me.OleDbSelectCommand11
        Me.DA_tbl_QB_PPE.InsertCommand = Me.OleDbInsertCommand7
        Me.DA_tbl_QB_PPE.UpdateCommand = Me.OleDbUpdateCommand7
        Me.DA_tbl_QB_PPE.DeleteCommand = Me.OleDbDeleteCommand7
        Me.DA_tbl_QB_PPE.TableMappings.Add("Table", "tbl_QB_PPE")
        '
        'MainMenu1
        '
        Me.MainMenu1 = New System.Windows.Forms.MainMenu(Me.components)
        Me.mnuClose = New System.Windows.Forms.MenuItem("&Close")
        Me.mnuFile = New System.Windows.Forms.MenuItem("&File", New System.Windows.Forms.MenuItem() {Me.mnuClose})
        Me.mnuDefaultAccounts = New System.Windows.Forms.MenuItem("&Default Accounts...")
        Me.mnuHistory = New System.Windows.Forms.MenuItem("Export &History...")
        Me.mnuConfig = New System.Windows.Forms.MenuItem("&Configuration", New System.Windows.Forms.MenuItem() {Me.mnuDefaultAccounts, Me.mnuHistory})
        Me.mnuToU = New System.Windows.Forms.MenuItem("&Terms of Use and Caveats")
        Me.mnuViewChecklist = New System.Windows.Forms.MenuItem("&View Checklist")
        Me.mnuPrintChecklist = New System.Windows.Forms.MenuItem("&Print Checklist")
        Me.mnuHelp = New System.Windows.Forms.MenuItem("&Help", New System.Windows.Forms.MenuItem() {Me.mnuToU, Me.mnuViewChecklist, Me.mnuPrintChecklist})
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuFile, Me.mnuConfig, Me.mnuHelp})
        '
        'Controls
        '
        Me.pnlBase1 = New System.Windows.Forms.Panel()
        Me.pnlBase1.Name = "pnlBase1"
        Me.pnlBase1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlBase1.TabIndex = 0
        Me.splBase1Base2 = New System.Windows.Forms.Splitter()
        Me.splBase1Base2.Name = "splBase1Base2"
        Me.splBase1Base2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.splBase1Base2.TabIndex = 1
        Me.pnlBase2 = New System.Windows.Forms.Panel()
        Me.pnlBase2.Name = "pnlBase2"
        Me.pnlBase2.SetBounds(0, 0, 640, 72)
        Me.pnlBase2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlBase2.TabIndex = 2
        Me.gbxInvoiceList = New System.Windows.Forms.GroupBox()
        Me.gbxInvoiceList.Name = "gbxInvoiceList"
        Me.gbxInvoiceList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gbxInvoiceList.Text = "Invoices and Payments to Export"
        Me.gbxInvoiceList.TabIndex = 3
        Me.pnlBase1.Controls.Add(Me.gbxInvoiceList)
        Me.TC_Main = New System.Windows.Forms.TabControl()
        Me.TC_Main.Name = "TC_Main"
        Me.TC_Main.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TC_Main.TabIndex = 4
        Me.gbxInvoiceList.Controls.Add(Me.TC_Main)
        Me.TPImpound = New System.Windows.Forms.TabPage()
        Me.TPImpound.Name = "TPImpound"
        Me.TPImpound.Text = "Impounds"
        Me.TPImpound.TabIndex = 5
        Me.TPImpound.TabIndex = 0
        Me.TC_Main.Controls.Add(Me.TPImpound)
        Me.TPTransport = New System.Windows.Forms.TabPage()
        Me.TPTransport.Name = "TPTransport"
        Me.TPTransport.Text = "Standard Tows"
        Me.TPTransport.TabIndex = 6
        Me.TPTransport.TabIndex = 1
        Me.TC_Main.Controls.Add(Me.TPTransport)
        Me.TPPayment = New System.Windows.Forms.TabPage()
        Me.TPPayment.Name = "TPPayment"
        Me.TPPayment.Text = "Payments"
        Me.TPPayment.TabIndex = 7
        Me.TPPayment.TabIndex = 2
        Me.TC_Main.Controls.Add(Me.TPPayment)
        Me.IMPlblDateFrom = New System.Windows.Forms.Label()
        Me.IMPlblDateFrom.Name = "IMPlblDateFrom"
        Me.IMPlblDateFrom.SetBounds(8, 10, 40, 20)
        Me.IMPlblDateFrom.Text = "From"
        Me.IMPlblDateFrom.TabIndex = 8
        Me.TPImpound.Controls.Add(Me.IMPlblDateFrom)
        Me.IMPdtpDateFrom = New System.Windows.Forms.DateTimePicker()
        Me.IMPdtpDateFrom.Name = "IMPdtpDateFrom"
        Me.IMPdtpDateFrom.SetBounds(50, 8, 120, 20)
        Me.IMPdtpDateFrom.TabIndex = 9
        Me.IMPdtpDateFrom.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.TPImpound.Controls.Add(Me.IMPdtpDateFrom)
        Me.IMPlblDateTo = New System.Windows.Forms.Label()
        Me.IMPlblDateTo.Name = "IMPlblDateTo"
        Me.IMPlblDateTo.SetBounds(180, 10, 30, 20)
        Me.IMPlblDateTo.Text = "To"
        Me.IMPlblDateTo.TabIndex = 10
        Me.TPImpound.Controls.Add(Me.IMPlblDateTo)
        Me.IMPdtpDateTo = New System.Windows.Forms.DateTimePicker()
        Me.IMPdtpDateTo.Name = "IMPdtpDateTo"
        Me.IMPdtpDateTo.SetBounds(212, 8, 120, 20)
        Me.IMPdtpDateTo.TabIndex = 11
        Me.IMPdtpDateTo.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.TPImpound.Controls.Add(Me.IMPdtpDateTo)
        Me.IMPbtnDateSearch = New System.Windows.Forms.Button()
        Me.IMPbtnDateSearch.Name = "IMPbtnDateSearch"
        Me.IMPbtnDateSearch.SetBounds(340, 6, 120, 24)
        Me.IMPbtnDateSearch.Text = "Add Date Range"
        Me.IMPbtnDateSearch.TabIndex = 12
        Me.TPImpound.Controls.Add(Me.IMPbtnDateSearch)
        Me.IMPtxtAddInvoice = New System.Windows.Forms.TextBox()
        Me.IMPtxtAddInvoice.Name = "IMPtxtAddInvoice"
        Me.IMPtxtAddInvoice.SetBounds(8, 40, 162, 20)
        Me.IMPtxtAddInvoice.TabIndex = 13
        Me.TPImpound.Controls.Add(Me.IMPtxtAddInvoice)
        Me.IMPbtnAddInvoice = New System.Windows.Forms.Button()
        Me.IMPbtnAddInvoice.Name = "IMPbtnAddInvoice"
        Me.IMPbtnAddInvoice.SetBounds(180, 38, 90, 24)
        Me.IMPbtnAddInvoice.Text = "Add Invoice"
        Me.IMPbtnAddInvoice.TabIndex = 14
        Me.TPImpound.Controls.Add(Me.IMPbtnAddInvoice)
        Me.IMPbtnRemoveInvoice = New System.Windows.Forms.Button()
        Me.IMPbtnRemoveInvoice.Name = "IMPbtnRemoveInvoice"
        Me.IMPbtnRemoveInvoice.SetBounds(280, 38, 90, 24)
        Me.IMPbtnRemoveInvoice.Text = "Remove"
        Me.IMPbtnRemoveInvoice.TabIndex = 15
        Me.TPImpound.Controls.Add(Me.IMPbtnRemoveInvoice)
        Me.IMPcolInvoice = New System.Windows.Forms.ColumnHeader()
        Me.IMPcolInvoice.Text = "Invoice Number"
        Me.IMPcolInvoice.Width = 200
        Me.IMPlvwInvoiceList = New System.Windows.Forms.ListView()
        Me.IMPlvwInvoiceList.Name = "IMPlvwInvoiceList"
        Me.IMPlvwInvoiceList.SetBounds(8, 70, 600, 230)
        Me.IMPlvwInvoiceList.TabIndex = 16
        Me.IMPlvwInvoiceList.View = System.Windows.Forms.View.Details
        Me.IMPlvwInvoiceList.FullRowSelect = True
        Me.IMPlvwInvoiceList.MultiSelect = False
        Me.IMPlvwInvoiceList.HideSelection = False
        Me.IMPlvwInvoiceList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.IMPcolInvoice})
        Me.TPImpound.Controls.Add(Me.IMPlvwInvoiceList)
        Me.TRNlblDateFrom = New System.Windows.Forms.Label()
        Me.TRNlblDateFrom.Name = "TRNlblDateFrom"
        Me.TRNlblDateFrom.SetBounds(8, 10, 40, 20)
        Me.TRNlblDateFrom.Text = "From"
        Me.TRNlblDateFrom.TabIndex = 17
        Me.TPTransport.Controls.Add(Me.TRNlblDateFrom)
        Me.TRNdtpDateFrom = New System.Windows.Forms.DateTimePicker()
        Me.TRNdtpDateFrom.Name = "TRNdtpDateFrom"
        Me.TRNdtpDateFrom.SetBounds(50, 8, 120, 20)
        Me.TRNdtpDateFrom.TabIndex = 18
        Me.TRNdtpDateFrom.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.TPTransport.Controls.Add(Me.TRNdtpDateFrom)
        Me.TRNlblDateTo = New System.Windows.Forms.Label()
        Me.TRNlblDateTo.Name = "TRNlblDateTo"
        Me.TRNlblDateTo.SetBounds(180, 10, 30, 20)
        Me.TRNlblDateTo.Text = "To"
        Me.TRNlblDateTo.TabIndex = 19
        Me.TPTransport.Controls.Add(Me.TRNlblDateTo)
        Me.TRNdtpDateTo = New System.Windows.Forms.DateTimePicker()
        Me.TRNdtpDateTo.Name = "TRNdtpDateTo"
        Me.TRNdtpDateTo.SetBounds(212, 8, 120, 20)
        Me.TRNdtpDateTo.TabIndex = 20
        Me.TRNdtpDateTo.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.TPTransport.Controls.Add(Me.TRNdtpDateTo)
        Me.TRNbtnDateSearch = New System.Windows.Forms.Button()
        Me.TRNbtnDateSearch.Name = "TRNbtnDateSearch"
        Me.TRNbtnDateSearch.SetBounds(340, 6, 120, 24)
        Me.TRNbtnDateSearch.Text = "Add Date Range"
        Me.TRNbtnDateSearch.TabIndex = 21
        Me.TPTransport.Controls.Add(Me.TRNbtnDateSearch)
        Me.TRNtxtAddInvoice = New System.Windows.Forms.TextBox()
        Me.TRNtxtAddInvoice.Name = "TRNtxtAddInvoice"
        Me.TRNtxtAddInvoice.SetBounds(8, 40, 162, 20)
        Me.TRNtxtAddInvoice.TabIndex = 22
        Me.TPTransport.Controls.Add(Me.TRNtxtAddInvoice)
        Me.TRNbtnAddInvoice = New System.Windows.Forms.Button()
        Me.TRNbtnAddInvoice.Name = "TRNbtnAddInvoice"
        Me.TRNbtnAddInvoice.SetBounds(180, 38, 90, 24)
        Me.TRNbtnAddInvoice.Text = "Add Invoice"
        Me.TRNbtnAddInvoice.TabIndex = 23
        Me.TPTransport.Controls.Add(Me.TRNbtnAddInvoice)
        Me.TRNbtnRemoveInvoice = New System.Windows.Forms.Button()
        Me.TRNbtnRemoveInvoice.Name = "TRNbtnRemoveInvoice"
        Me.TRNbtnRemoveInvoice.SetBounds(280, 38, 90, 24)
        Me.TRNbtnRemoveInvoice.Text = "Remove"
        Me.TRNbtnRemoveInvoice.TabIndex = 24
        Me.TPTransport.Controls.Add(Me.TRNbtnRemoveInvoice)
        Me.TRNcolInvoice = New System.Windows.Forms.ColumnHeader()
        Me.TRNcolInvoice.Text = "Invoice Number"
        Me.TRNcolInvoice.Width = 200
        Me.TRNlvwInvoiceList = New System.Windows.Forms.ListView()
        Me.TRNlvwInvoiceList.Name = "TRNlvwInvoiceList"
        Me.TRNlvwInvoiceList.SetBounds(8, 70, 600, 230)
        Me.TRNlvwInvoiceList.TabIndex = 25
        Me.TRNlvwInvoiceList.View = System.Windows.Forms.View.Details
        Me.TRNlvwInvoiceList.FullRowSelect = True
        Me.TRNlvwInvoiceList.MultiSelect = False
        Me.TRNlvwInvoiceList.HideSelection = False
        Me.TRNlvwInvoiceList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.TRNcolInvoice})
        Me.TPTransport.Controls.Add(Me.TRNlvwInvoiceList)
        Me.radImpound = New System.Windows.Forms.RadioButton()
        Me.radImpound.Name = "radImpound"
        Me.radImpound.SetBounds(8, 6, 150, 22)
        Me.radImpound.Text = "Impound Payments"
        Me.radImpound.TabIndex = 26
        Me.radImpound.Checked = True
        Me.TPPayment.Controls.Add(Me.radImpound)
        Me.radTransport = New System.Windows.Forms.RadioButton()
        Me.radTransport.Name = "radTransport"
        Me.radTransport.SetBounds(160, 6, 170, 22)
        Me.radTransport.Text = "Standard Tow Payments"
        Me.radTransport.TabIndex = 27
        Me.TPPayment.Controls.Add(Me.radTransport)
        Me.PMTpnlBase1 = New System.Windows.Forms.Panel()
        Me.PMTpnlBase1.Name = "PMTpnlBase1"
        Me.PMTpnlBase1.SetBounds(340, 2, 290, 56)
        Me.PMTpnlBase1.TabIndex = 28
        Me.TPPayment.Controls.Add(Me.PMTpnlBase1)
        Me.PMTlblDateFrom = New System.Windows.Forms.Label()
        Me.PMTlblDateFrom.Name = "PMTlblDateFrom"
        Me.PMTlblDateFrom.SetBounds(0, 6, 40, 20)
        Me.PMTlblDateFrom.Text = "From"
        Me.PMTlblDateFrom.TabIndex = 29
        Me.PMTpnlBase1.Controls.Add(Me.PMTlblDateFrom)
        Me.PMTdtpDateFrom = New System.Windows.Forms.DateTimePicker()
        Me.PMTdtpDateFrom.Name = "PMTdtpDateFrom"
        Me.PMTdtpDateFrom.SetBounds(40, 4, 100, 20)
        Me.PMTdtpDateFrom.TabIndex = 30
        Me.PMTdtpDateFrom.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.PMTpnlBase1.Controls.Add(Me.PMTdtpDateFrom)
        Me.PMTlblDateTo = New System.Windows.Forms.Label()
        Me.PMTlblDateTo.Name = "PMTlblDateTo"
        Me.PMTlblDateTo.SetBounds(146, 6, 30, 20)
        Me.PMTlblDateTo.Text = "To"
        Me.PMTlblDateTo.TabIndex = 31
        Me.PMTpnlBase1.Controls.Add(Me.PMTlblDateTo)
        Me.PMTdtpDateTo = New System.Windows.Forms.DateTimePicker()
        Me.PMTdtpDateTo.Name = "PMTdtpDateTo"
        Me.PMTdtpDateTo.SetBounds(176, 4, 100, 20)
        Me.PMTdtpDateTo.TabIndex = 32
        Me.PMTdtpDateTo.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.PMTpnlBase1.Controls.Add(Me.PMTdtpDateTo)
        Me.PMTbtnDateSearch = New System.Windows.Forms.Button()
        Me.PMTbtnDateSearch.Name = "PMTbtnDateSearch"
        Me.PMTbtnDateSearch.SetBounds(0, 30, 140, 24)
        Me.PMTbtnDateSearch.Text = "Find by Date"
        Me.PMTbtnDateSearch.TabIndex = 33
        Me.PMTpnlBase1.Controls.Add(Me.PMTbtnDateSearch)
        Me.PMTtxtAddInvoice = New System.Windows.Forms.TextBox()
        Me.PMTtxtAddInvoice.Name = "PMTtxtAddInvoice"
        Me.PMTtxtAddInvoice.SetBounds(8, 34, 162, 20)
        Me.PMTtxtAddInvoice.TabIndex = 34
        Me.TPPayment.Controls.Add(Me.PMTtxtAddInvoice)
        Me.PMTbtnAddInvoice = New System.Windows.Forms.Button()
        Me.PMTbtnAddInvoice.Name = "PMTbtnAddInvoice"
        Me.PMTbtnAddInvoice.SetBounds(180, 32, 150, 24)
        Me.PMTbtnAddInvoice.Text = "Find Invoice Payments"
        Me.PMTbtnAddInvoice.TabIndex = 35
        Me.TPPayment.Controls.Add(Me.PMTbtnAddInvoice)
        Me.PMTcolSelectID = New System.Windows.Forms.ColumnHeader()
        Me.PMTcolSelectID.Text = "Payment ID"
        Me.PMTcolSelectID.Width = 70
        Me.PMTcolSelectType = New System.Windows.Forms.ColumnHeader()
        Me.PMTcolSelectType.Text = "Type"
        Me.PMTcolSelectType.Width = 40
        Me.PMTcolSelectInvoice = New System.Windows.Forms.ColumnHeader()
        Me.PMTcolSelectInvoice.Text = "Invoice"
        Me.PMTcolSelectInvoice.Width = 110
        Me.PMTcolSelectDate = New System.Windows.Forms.ColumnHeader()
        Me.PMTcolSelectDate.Text = "Date"
        Me.PMTcolSelectDate.Width = 70
        Me.PMTcolSelectAmount = New System.Windows.Forms.ColumnHeader()
        Me.PMTcolSelectAmount.Text = "Amount"
        Me.PMTcolSelectAmount.Width = 80
        Me.PMTlvwPaymentList = New System.Windows.Forms.ListView()
        Me.PMTlvwPaymentList.Name = "PMTlvwPaymentList"
        Me.PMTlvwPaymentList.SetBounds(8, 62, 300, 238)
        Me.PMTlvwPaymentList.TabIndex = 36
        Me.PMTlvwPaymentList.View = System.Windows.Forms.View.Details
        Me.PMTlvwPaymentList.FullRowSelect = True
        Me.PMTlvwPaymentList.MultiSelect = False
        Me.PMTlvwPaymentList.HideSelection = False
        Me.PMTlvwPaymentList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.PMTcolSelectID, Me.PMTcolSelectType, Me.PMTcolSelectInvoice, Me.PMTcolSelectDate, Me.PMTcolSelectAmount})
        Me.TPPayment.Controls.Add(Me.PMTlvwPaymentList)
        Me.PMTbtnAddSelected = New System.Windows.Forms.Button()
        Me.PMTbtnAddSelected.Name = "PMTbtnAddSelected"
        Me.PMTbtnAddSelected.SetBounds(316, 62, 60, 24)
        Me.PMTbtnAddSelected.Text = "Add >"
        Me.PMTbtnAddSelected.TabIndex = 37
        Me.TPPayment.Controls.Add(Me.PMTbtnAddSelected)
        Me.PMTbtnRemoveInvoice = New System.Windows.Forms.Button()
        Me.PMTbtnRemoveInvoice.Name = "PMTbtnRemoveInvoice"
        Me.PMTbtnRemoveInvoice.SetBounds(316, 92, 60, 24)
        Me.PMTbtnRemoveInvoice.Text = "Remove"
        Me.PMTbtnRemoveInvoice.TabIndex = 38
        Me.TPPayment.Controls.Add(Me.PMTbtnRemoveInvoice)
        Me.PMTcolPMTID = New System.Windows.Forms.ColumnHeader()
        Me.PMTcolPMTID.Text = "Payment ID"
        Me.PMTcolPMTID.Width = 70
        Me.PMTcolType = New System.Windows.Forms.ColumnHeader()
        Me.PMTcolType.Text = "Type"
        Me.PMTcolType.Width = 40
        Me.PMTcolInvoice = New System.Windows.Forms.ColumnHeader()
        Me.PMTcolInvoice.Text = "Invoice"
        Me.PMTcolInvoice.Width = 110
        Me.PMTcolAmount = New System.Windows.Forms.ColumnHeader()
        Me.PMTcolAmount.Text = "Amount"
        Me.PMTcolAmount.Width = 80
        Me.PMTlvwInvoiceList = New System.Windows.Forms.ListView()
        Me.PMTlvwInvoiceList.Name = "PMTlvwInvoiceList"
        Me.PMTlvwInvoiceList.SetBounds(384, 62, 240, 238)
        Me.PMTlvwInvoiceList.TabIndex = 39
        Me.PMTlvwInvoiceList.View = System.Windows.Forms.View.Details
        Me.PMTlvwInvoiceList.FullRowSelect = True
        Me.PMTlvwInvoiceList.MultiSelect = False
        Me.PMTlvwInvoiceList.HideSelection = False
        Me.PMTlvwInvoiceList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.PMTcolPMTID, Me.PMTcolType, Me.PMTcolInvoice, Me.PMTcolAmount})
        Me.TPPayment.Controls.Add(Me.PMTlvwInvoiceList)
        Me.lblDropLocationLabel = New System.Windows.Forms.Label()
        Me.lblDropLocationLabel.Name = "lblDropLocationLabel"
        Me.lblDropLocationLabel.SetBounds(8, 8, 100, 20)
        Me.lblDropLocationLabel.Text = "Export Location:"
        Me.lblDropLocationLabel.TabIndex = 40
        Me.pnlBase2.Controls.Add(Me.lblDropLocationLabel)
        Me.lblDropLocation = New System.Windows.Forms.Label()
        Me.lblDropLocation.Name = "lblDropLocation"
        Me.lblDropLocation.SetBounds(110, 8, 400, 20)
        Me.lblDropLocation.TabIndex = 41
        Me.pnlBase2.Controls.Add(Me.lblDropLocation)
        Me.btnSetDB = New System.Windows.Forms.Button()
        Me.btnSetDB.Name = "btnSetDB"
        Me.btnSetDB.SetBounds(8, 36, 120, 26)
        Me.btnSetDB.Text = "Set Location"
        Me.btnSetDB.TabIndex = 42
        Me.pnlBase2.Controls.Add(Me.btnSetDB)
        Me.btnExport = New System.Windows.Forms.Button()
        Me.btnExport.Name = "btnExport"
        Me.btnExport.SetBounds(420, 36, 100, 26)
        Me.btnExport.Text = "Export"
        Me.btnExport.TabIndex = 43
        Me.pnlBase2.Controls.Add(Me.btnExport)
        Me.btnClose = New System.Windows.Forms.Button()
        Me.btnClose.Name = "btnClose"
        Me.btnClose.SetBounds(528, 36, 100, 26)
        Me.btnClose.Text = "Close"
        Me.btnClose.TabIndex = 44
        Me.pnlBase2.Controls.Add(Me.btnClose)
        '
        'QBMain
        '
        Me.ClientSize = New System.Drawing.Size(640, 420)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.pnlBase1, Me.splBase1Base2, Me.pnlBase2})
        Me.Menu = Me.MainMenu1
        Me.MinimizeBox = False
        Me.Name = "QBMain"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Export to QuickBooks"
    End Sub

End Class
