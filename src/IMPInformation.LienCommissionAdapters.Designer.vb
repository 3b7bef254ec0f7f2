Partial Class IMPInformation
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart9()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(IMPInformation))
        Me.OleDbDeleteCommand3.CommandText = "DELETE FROM `tbl_WS_TOWWEB` WHERE ((`WS_TOWWEB_ID` = ?))"
        Me.OleDbDeleteCommand3.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand3.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_WS_TOWWEB_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "WS_TOWWEB_ID", System.Data.DataRowVersion.Original, Nothing)})
        Me.OleDbInsertCommand3.CommandText = resources.GetString("OleDbInsertCommand3.CommandText")
        Me.OleDbInsertCommand3.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand3.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("WS_TOWWEB_AUCTION_ACTIVE", System.Data.OleDb.OleDbType.[Boolean], 0, "WS_TOWWEB_AUCTION_ACTIVE"), New System.Data.OleDb.OleDbParameter("WS_TOWWEB_AUCTION_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 0, "WS_TOWWEB_AUCTION_ADDRESS"), New System.Data.OleDb.OleDbParameter("WS_TOWWEB_AUCTION_CITY", System.Data.OleDb.OleDbType.VarWChar, 0, "WS_TOWWEB_AUCTION_CITY"), New System.Data.OleDb.OleDbParameter("WS_TOWWEB_AUCTION_COUNTY", System.Data.OleDb.OleDbType.VarWChar, 0, "WS_TOWWEB_AUCTION_COUNTY"), New System.Data.OleDb.OleDbParameter("WS_TOWWEB_AUCTION_STATE", System.Data.OleDb.OleDbType.VarWChar, 0, "WS_TOWWEB_AUCTION_STATE"), New System.Data.OleDb.OleDbParameter("WS_TOWWEB_AUCTION_ZIP", System.Data.OleDb.OleDbType.VarWChar, 0, "WS_TOWWEB_AUCTION_ZIP"), New System.Data.OleDb.OleDbParameter("WS_TOWWEB_COMPANY_NAME", System.Data.OleDb.OleDbType.VarWChar, 0, "WS_TOWWEB_COMPANY_NAME"), New System.Data.OleDb.OleDbParameter("WS_TOWWEB_COMPANY_PHONE", System.Data.OleDb.OleDbType.VarWChar, 0, "WS_TOWWEB_COMPANY_PHONE"), New System.Data.OleDb.OleDbParameter("WS_TOWWEB_MEMBER", System.Data.OleDb.OleDbType.[Boolean], 0, "WS_TOWWEB_MEMBER"), New System.Data.OleDb.OleDbParameter("WS_TOWWEB_MEMBER_ID", System.Data.OleDb.OleDbType.VarWChar, 0, "WS_TOWWEB_MEMBER_ID"), New System.Data.OleDb.OleDbParameter("WS_TOWWEB_LAST_SYNC", System.Data.OleDb.OleDbType.[Date], 0, "WS_TOWWEB_LAST_SYNC")})
        Me.OleDbSelectCommand12.CommandText = resources.GetString("OleDbSelectCommand12.CommandText")
        Me.OleDbSelectCommand12.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand3.CommandText = resources.GetString("OleDbUpdateCommand3.CommandText")
        Me.OleDbUpdateCommand3.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand3.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("WS_TOWWEB_AUCTION_ACTIVE", System.Data.OleDb.OleDbType.[Boolean], 0, "WS_TOWWEB_AUCTION_ACTIVE"), New System.Data.OleDb.OleDbParameter("WS_TOWWEB_AUCTION_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 0, "WS_TOWWEB_AUCTION_ADDRESS"), New System.Data.OleDb.OleDbParameter("WS_TOWWEB_AUCTION_CITY", System.Data.OleDb.OleDbType.VarWChar, 0, "WS_TOWWEB_AUCTION_CITY"), New System.Data.OleDb.OleDbParameter("WS_TOWWEB_AUCTION_COUNTY", System.Data.OleDb.OleDbType.VarWChar, 0, "WS_TOWWEB_AUCTION_COUNTY"), New System.Data.OleDb.OleDbParameter("WS_TOWWEB_AUCTION_STATE", System.Data.OleDb.OleDbType.VarWChar, 0, "WS_TOWWEB_AUCTION_STATE"), New System.Data.OleDb.OleDbParameter("WS_TOWWEB_AUCTION_ZIP", System.Data.OleDb.OleDbType.VarWChar, 0, "WS_TOWWEB_AUCTION_ZIP"), New System.Data.OleDb.OleDbParameter("WS_TOWWEB_COMPANY_NAME", System.Data.OleDb.OleDbType.VarWChar, 0, "WS_TOWWEB_COMPANY_NAME"), New System.Data.OleDb.OleDbParameter("WS_TOWWEB_COMPANY_PHONE", System.Data.OleDb.OleDbType.VarWChar, 0, "WS_TOWWEB_COMPANY_PHONE"), New System.Data.OleDb.OleDbParameter("WS_TOWWEB_MEMBER", System.Data.OleDb.OleDbType.[Boolean], 0, "WS_TOWWEB_MEMBER"), New System.Data.OleDb.OleDbParameter("WS_TOWWEB_MEMBER_ID", System.Data.OleDb.OleDbType.VarWChar, 0, "WS_TOWWEB_MEMBER_ID"), New System.Data.OleDb.OleDbParameter("WS_TOWWEB_LAST_SYNC", System.Data.OleDb.OleDbType.[Date], 0, "WS_TOWWEB_LAST_SYNC"), New System.Data.OleDb.OleDbParameter("Original_WS_TOWWEB_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "WS_TOWWEB_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'DS_tbl_WS_TOWWEB1
        '
        Me.DS_tbl_WS_TOWWEB1.DataSetName = "DS_tbl_WS_TOWWEB"
        Me.DS_tbl_WS_TOWWEB1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_WS_TOWWEB1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DS_tbl_WS_AUCTION_HISTORY1
        '
        Me.DS_tbl_WS_AUCTION_HISTORY1.DataSetName = "DS_tbl_WS_AUCTION_HISTORY"
        Me.DS_tbl_WS_AUCTION_HISTORY1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_WS_AUCTION_HISTORY1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DA_tbl_WS_AUCTION_HISTORY
        '
        Me.DA_tbl_WS_AUCTION_HISTORY.DeleteCommand = Me.OleDbDeleteCommand4
        Me.DA_tbl_WS_AUCTION_HISTORY.InsertCommand = Me.OleDbInsertCommand4
        Me.DA_tbl_WS_AUCTION_HISTORY.SelectCommand = Me.OleDbSelectCommand13
        Me.DA_tbl_WS_AUCTION_HISTORY.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_WS_AUCTION_HISTORY", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("WS_AUCTION_HISTORY_AUCTION_DATE", "WS_AUCTION_HISTORY_AUCTION_DATE"), New System.Data.Common.DataColumnMapping("WS_AUCTION_HISTORY_AUCTION_ID", "WS_AUCTION_HISTORY_AUCTION_ID"), New System.Data.Common.DataColumnMapping("WS_AUCTION_HISTORY_FULL_VIN", "WS_AUCTION_HISTORY_FULL_VIN"), New System.Data.Common.DataColumnMapping("WS_AUCTION_HISTORY_ID", "WS_AUCTION_HISTORY_ID"), New System.Data.Common.DataColumnMapping("WS_AUCTION_HISTORY_INVOICE_NUMBER", "WS_AUCTION_HISTORY_INVOICE_NUMBER"), New System.Data.Common.DataColumnMapping("WS_AUCTION_HISTORY_MAKE", "WS_AUCTION_HISTORY_MAKE"), New System.Data.Common.DataColumnMapping("WS_AUCTION_HISTORY_MODEL", "WS_AUCTION_HISTORY_MODEL"), New System.Data.Common.DataColumnMapping("WS_AUCTION_HISTORY_STATUS", "WS_AUCTION_HISTORY_STATUS"), New System.Data.Common.DataColumnMapping("WS_AUCTION_HISTORY_UPLOAD_DATE", "WS_AUCTION_HISTORY_UPLOAD_DATE"), New System.Data.Common.DataColumnMapping("WS_AUCTION_HISTORY_VIN5", "WS_AUCTION_HISTORY_VIN5"), New System.Data.Common.DataColumnMapping("WS_AUCTION_HISTORY_YEAR", "WS_AUCTION_HISTORY_YEAR"), New System.Data.Common.DataColumnMapping("WS_AUCTION_HISTORY_INVENTORY_ID", "WS_AUCTION_HISTORY_INVENTORY_ID")})})
        Me.DA_tbl_WS_AUCTION_HISTORY.UpdateCommand = Me.OleDbUpdateCommand4
        '
        'OleDbDeleteCommand4
        '
        Me.OleDbDeleteCommand4.CommandText = "DELETE FROM tbl_WS_AUCTION_HISTORY WHERE (WS_AUCTION_HISTORY_ID = ?)"
        Me.OleDbDeleteCommand4.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand4.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_WS_AUCTION_HISTORY_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "WS_AUCTION_HISTORY_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbInsertCommand4
        '
        Me.OleDbInsertCommand4.CommandText = resources.GetString("OleDbInsertCommand4.CommandText")
        Me.OleDbInsertCommand4.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand4.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("WS_AUCTION_HISTORY_AUCTION_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "WS_AUCTION_HISTORY_AUCTION_DATE"), New System.Data.OleDb.OleDbParameter("WS_AUCTION_HISTORY_AUCTION_ID", System.Data.OleDb.OleDbType.VarWChar, 50, "WS_AUCTION_HISTORY_AUCTION_ID"), New System.Data.OleDb.OleDbParameter("WS_AUCTION_HISTORY_FULL_VIN", System.Data.OleDb.OleDbType.VarWChar, 20, "WS_AUCTION_HISTORY_FULL_VIN"), New System.Data.OleDb.OleDbParameter("WS_AUCTION_HISTORY_INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "WS_AUCTION_HISTORY_INVOICE_NUMBER"), New System.Data.OleDb.OleDbParameter("WS_AUCTION_HISTORY_MAKE", System.Data.OleDb.OleDbType.VarWChar, 10, "WS_AUCTION_HISTORY_MAKE"), New System.Data.OleDb.OleDbParameter("WS_AUCTION_HISTORY_MODEL", System.Data.OleDb.OleDbType.VarWChar, 20, "WS_AUCTION_HISTORY_MODEL"), New System.Data.OleDb.OleDbParameter("WS_AUCTION_HISTORY_STATUS", System.Data.OleDb.OleDbType.[Decimal], 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "WS_AUCTION_HISTORY_STATUS", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("WS_AUCTION_HISTORY_UPLOAD_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "WS_AUCTION_HISTORY_UPLOAD_DATE"), New System.Data.OleDb.OleDbParameter("WS_AUCTION_HISTORY_VIN5", System.Data.OleDb.OleDbType.VarWChar, 5, "WS_AUCTION_HISTORY_VIN5"), New System.Data.OleDb.OleDbParameter("WS_AUCTION_HISTORY_YEAR", System.Data.OleDb.OleDbType.VarWChar, 4, "WS_AUCTION_HISTORY_YEAR"), New System.Data.OleDb.OleDbParameter("WS_AUCTION_HISTORY_INVENTORY_ID", System.Data.OleDb.OleDbType.VarWChar, 50, "WS_AUCTION_HISTORY_INVENTORY_ID")})
        '
        'OleDbSelectCommand13
        '
        Me.OleDbSelectCommand13.CommandText = resources.GetString("OleDbSelectCommand13.CommandText")
        Me.OleDbSelectCommand13.Connection = Me.OleDbConnection1
        '
        'OleDbUpdateCommand4
        '
        Me.OleDbUpdateCommand4.CommandText = resources.GetString("OleDbUpdateCommand4.CommandText")
        Me.OleDbUpdateCommand4.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand4.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("WS_AUCTION_HISTORY_AUCTION_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "WS_AUCTION_HISTORY_AUCTION_DATE"), New System.Data.OleDb.OleDbParameter("WS_AUCTION_HISTORY_AUCTION_ID", System.Data.OleDb.OleDbType.VarWChar, 50, "WS_AUCTION_HISTORY_AUCTION_ID"), New System.Data.OleDb.OleDbParameter("WS_AUCTION_HISTORY_FULL_VIN", System.Data.OleDb.OleDbType.VarWChar, 20, "WS_AUCTION_HISTORY_FULL_VIN"), New System.Data.OleDb.OleDbParameter("WS_AUCTION_HISTORY_INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "WS_AUCTION_HISTORY_INVOICE_NUMBER"), New System.Data.OleDb.OleDbParameter("WS_AUCTION_HISTORY_MAKE", System.Data.OleDb.OleDbType.VarWChar, 10, "WS_AUCTION_HISTORY_MAKE"), New System.Data.OleDb.OleDbParameter("WS_AUCTION_HISTORY_MODEL", System.Data.OleDb.OleDbType.VarWChar, 20, "WS_AUCTION_HISTORY_MODEL"), New System.Data.OleDb.OleDbParameter("WS_AUCTION_HISTORY_STATUS", System.Data.OleDb.OleDbType.[Decimal], 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "WS_AUCTION_HISTORY_STATUS", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("WS_AUCTION_HISTORY_UPLOAD_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "WS_AUCTION_HISTORY_UPLOAD_DATE"), New System.Data.OleDb.OleDbParameter("WS_AUCTION_HISTORY_VIN5", System.Data.OleDb.OleDbType.VarWChar, 5, "WS_AUCTION_HISTORY_VIN5"), New System.Data.OleDb.OleDbParameter("WS_AUCTION_HISTORY_YEAR", System.Data.OleDb.OleDbType.VarWChar, 4, "WS_AUCTION_HISTORY_YEAR"), New System.Data.OleDb.OleDbParameter("WS_AUCTION_HISTORY_INVENTORY_ID", System.Data.OleDb.OleDbType.VarWChar, 50, "WS_AUCTION_HISTORY_INVENTORY_ID"), New System.Data.OleDb.OleDbParameter("Original_WS_AUCTION_HISTORY_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "WS_AUCTION_HISTORY_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'DA_tbl_DB_PARAMETERS
        '
        Me.DA_tbl_DB_PARAMETERS.DeleteCommand = Me.OleDbDeleteCommand5
        Me.DA_tbl_DB_PARAMETERS.InsertCommand = Me.OleDbInsertCommand5
        Me.DA_tbl_DB_PARAMETERS.SelectCommand = Me.OleDbSelectCommand14
        Me.DA_tbl_DB_PARAMETERS.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_DB_PARAMETERS", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("EXPIRATION_CODE1", "EXPIRATION_CODE1"), New System.Data.Common.DataColumnMapping("EXPIRATION_CODE2", "EXPIRATION_CODE2"), New System.Data.Common.DataColumnMapping("EXPIRATION_CODE3", "EXPIRATION_CODE3"), New System.Data.Common.DataColumnMapping("EXPIRATION_CODE4", "EXPIRATION_CODE4"), New System.Data.Common.DataColumnMapping("EXPIRATION_CODE5", "EXPIRATION_CODE5"), New System.Data.Common.DataColumnMapping("NETWORK_LOCATION", "NETWORK_LOCATION"), New System.Data.Common.DataColumnMapping("ROW_ID", "ROW_ID"), New System.Data.Common.DataColumnMapping("SHOW_CONFIG_WIZ", "SHOW_CONFIG_WIZ"), New System.Data.Common.DataColumnMapping("SHOW_HELP", "SHOW_HELP"), New System.Data.Common.DataColumnMapping("USE_NETWORK", "USE_NETWORK")})})
        Me.DA_tbl_DB_PARAMETERS.UpdateCommand = Me.OleDbUpdateCommand5
        '
        'OleDbDeleteCommand5
        '
        Me.OleDbDeleteCommand5.CommandText = "DELETE FROM tbl_DB_PARAMETERS WHERE (ROW_ID = ?)"
        Me.OleDbDeleteCommand5.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand5.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_ROW_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ROW_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbInsertCommand5
        '
        Me.OleDbInsertCommand5.CommandText = resources.GetString("OleDbInsertCommand5.CommandText")
        Me.OleDbInsertCommand5.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand5.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("EXPIRATION_CODE1", System.Data.OleDb.OleDbType.VarWChar, 50, "EXPIRATION_CODE1"), New System.Data.OleDb.OleDbParameter("EXPIRATION_CODE2", System.Data.OleDb.OleDbType.VarWChar, 50, "EXPIRATION_CODE2"), New System.Data.OleDb.OleDbParameter("EXPIRATION_CODE3", System.Data.OleDb.OleDbType.VarWChar, 50, "EXPIRATION_CODE3"), New System.Data.OleDb.OleDbParameter("EXPIRATION_CODE4", System.Data.OleDb.OleDbType.VarWChar, 50, "EXPIRATION_CODE4"), New System.Data.OleDb.OleDbParameter("EXPIRATION_CODE5", System.Data.OleDb.OleDbType.VarWChar, 50, "EXPIRATION_CODE5"), New System.Data.OleDb.OleDbParameter("NETWORK_LOCATION", System.Data.OleDb.OleDbType.VarWChar, 250, "NETWORK_LOCATION"), New System.Data.OleDb.OleDbParameter("SHOW_CONFIG_WIZ", System.Data.OleDb.OleDbType.[Boolean], 2, "SHOW_CONFIG_WIZ"), New System.Data.OleDb.OleDbParameter("SHOW_HELP", System.Data.OleDb.OleDbType.[Boolean], 2, "SHOW_HELP"), New System.Data.OleDb.OleDbParameter("USE_NETWORK", System.Data.OleDb.OleDbType.[Boolean], 2, "USE_NETWORK")})
        '
        'OleDbSelectCommand14
        '
        Me.OleDbSelectCommand14.CommandText = "SELECT EXPIRATION_CODE1, EXPIRATION_CODE2, EXPIRATION_CODE3, EXPIRATION_CODE4, EX" &
    "PIRATION_CODE5, NETWORK_LOCATION, ROW_ID, SHOW_CONFIG_WIZ, SHOW_HELP, USE_NETWOR" &
    "K FROM tbl_DB_PARAMETERS"
        Me.OleDbSelectCommand14.Connection = Me.OleDbConnection1
        '
        'OleDbUpdateCommand5
        '
        Me.OleDbUpdateCommand5.CommandText = resources.GetString("OleDbUpdateCommand5.CommandText")
        Me.OleDbUpdateCommand5.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand5.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("EXPIRATION_CODE1", System.Data.OleDb.OleDbType.VarWChar, 50, "EXPIRATION_CODE1"), New System.Data.OleDb.OleDbParameter("EXPIRATION_CODE2", System.Data.OleDb.OleDbType.VarWChar, 50, "EXPIRATION_CODE2"), New System.Data.OleDb.OleDbParameter("EXPIRATION_CODE3", System.Data.OleDb.OleDbType.VarWChar, 50, "EXPIRATION_CODE3"), New System.Data.OleDb.OleDbParameter("EXPIRATION_CODE4", System.Data.OleDb.OleDbType.VarWChar, 50, "EXPIRATION_CODE4"), New System.Data.OleDb.OleDbParameter("EXPIRATION_CODE5", System.Data.OleDb.OleDbType.VarWChar, 50, "EXPIRATION_CODE5"), New System.Data.OleDb.OleDbParameter("NETWORK_LOCATION", System.Data.OleDb.OleDbType.VarWChar, 250, "NETWORK_LOCATION"), New System.Data.OleDb.OleDbParameter("SHOW_CONFIG_WIZ", System.Data.OleDb.OleDbType.[Boolean], 2, "SHOW_CONFIG_WIZ"), New System.Data.OleDb.OleDbParameter("SHOW_HELP", System.Data.OleDb.OleDbType.[Boolean], 2, "SHOW_HELP"), New System.Data.OleDb.OleDbParameter("USE_NETWORK", System.Data.OleDb.OleDbType.[Boolean], 2, "USE_NETWORK"), New System.Data.OleDb.OleDbParameter("Original_ROW_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ROW_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'DS_tbl_DB_PARAMETERS1
        '
        Me.DS_tbl_DB_PARAMETERS1.DataSetName = "DS_tbl_DB_PARAMETERS"
        Me.DS_tbl_DB_PARAMETERS1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_DB_PARAMETERS1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DA_tbl_COMMISSION
        '
        Me.DA_tbl_COMMISSION.DeleteCommand = Me.OleDbDeleteCommand6
        Me.DA_tbl_COMMISSION.InsertCommand = Me.OleDbInsertCommand6
        Me.DA_tbl_COMMISSION.SelectCommand = Me.OleDbSelectCommand15
        Me.DA_tbl_COMMISSION.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_COMMISSION", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("COMMISSION_AMOUNT", "COMMISSION_AMOUNT"), New System.Data.Common.DataColumnMapping("COMMISSION_DATE", "COMMISSION_DATE"), New System.Data.Common.DataColumnMapping("COMMISSION_DESCRIPTION", "COMMISSION_DESCRIPTION"), New System.Data.Common.DataColumnMapping("COMMISSION_DRIVER_ID", "COMMISSION_DRIVER_ID"), New System.Data.Common.DataColumnMapping("COMMISSION_DUE", "COMMISSION_DUE"), New System.Data.Common.DataColumnMapping("COMMISSION_ID", "COMMISSION_ID"), New System.Data.Common.DataColumnMapping("COMMISSION_INVOICE", "COMMISSION_INVOICE"), New System.Data.Common.DataColumnMapping("COMMISSION_RATE", "COMMISSION_RATE"), New System.Data.Common.DataColumnMapping("COMMISSION_RATE_ID", "COMMISSION_RATE_ID"), New System.Data.Common.DataColumnMapping("COMMISSION_TYPE", "COMMISSION_TYPE")})})
        Me.DA_tbl_COMMISSION.UpdateCommand = Me.OleDbUpdateCommand6
        '
        'OleDbDeleteCommand6
        '
        Me.OleDbDeleteCommand6.CommandText = "DELETE FROM tbl_COMMISSION WHERE (COMMISSION_ID = ?)"
        Me.OleDbDeleteCommand6.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand6.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_COMMISSION_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "COMMISSION_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbInsertCommand6
        '
        Me.OleDbInsertCommand6.CommandText = resources.GetString("OleDbInsertCommand6.CommandText")
        Me.OleDbInsertCommand6.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand6.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("COMMISSION_AMOUNT", System.Data.OleDb.OleDbType.Currency, 0, "COMMISSION_AMOUNT"), New System.Data.OleDb.OleDbParameter("COMMISSION_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "COMMISSION_DATE"), New System.Data.OleDb.OleDbParameter("COMMISSION_DESCRIPTION", System.Data.OleDb.OleDbType.VarWChar, 50, "COMMISSION_DESCRIPTION"), New System.Data.OleDb.OleDbParameter("COMMISSION_DRIVER_ID", System.Data.OleDb.OleDbType.VarWChar, 50, "COMMISSION_DRIVER_ID"), New System.Data.OleDb.OleDbParameter("COMMISSION_DUE", System.Data.OleDb.OleDbType.Currency, 0, "COMMISSION_DUE"), New System.Data.OleDb.OleDbParameter("COMMISSION_INVOICE", System.Data.OleDb.OleDbType.VarWChar, 50, "COMMISSION_INVOICE"), New System.Data.OleDb.OleDbParameter("COMMISSION_RATE", System.Data.OleDb.OleDbType.[Double], 0, "COMMISSION_RATE"), New System.Data.OleDb.OleDbParameter("COMMISSION_RATE_ID", System.Data.OleDb.OleDbType.[Integer], 0, "COMMISSION_RATE_ID"), New System.Data.OleDb.OleDbParameter("COMMISSION_TYPE", System.Data.OleDb.OleDbType.VarWChar, 3, "COMMISSION_TYPE")})
        '
        'OleDbSelectCommand15
        '
        Me.OleDbSelectCommand15.CommandText = resources.GetString("OleDbSelectCommand15.CommandText")
        Me.OleDbSelectCommand15.Connection = Me.OleDbConnection1
        '
        'OleDbUpdateCommand6
        '
        Me.OleDbUpdateCommand6.CommandText = resources.GetString("OleDbUpdateCommand6.CommandText")
        Me.OleDbUpdateCommand6.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand6.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("COMMISSION_AMOUNT", System.Data.OleDb.OleDbType.Currency, 0, "COMMISSION_AMOUNT"), New System.Data.OleDb.OleDbParameter("COMMISSION_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "COMMISSION_DATE"), New System.Data.OleDb.OleDbParameter("COMMISSION_DESCRIPTION", System.Data.OleDb.OleDbType.VarWChar, 50, "COMMISSION_DESCRIPTION"), New System.Data.OleDb.OleDbParameter("COMMISSION_DRIVER_ID", System.Data.OleDb.OleDbType.VarWChar, 50, "COMMISSION_DRIVER_ID"), New System.Data.OleDb.OleDbParameter("COMMISSION_DUE", System.Data.OleDb.OleDbType.Currency, 0, "COMMISSION_DUE"), New System.Data.OleDb.OleDbParameter("COMMISSION_INVOICE", System.Data.OleDb.OleDbType.VarWChar, 50, "COMMISSION_INVOICE"), New System.Data.OleDb.OleDbParameter("COMMISSION_RATE", System.Data.OleDb.OleDbType.[Double], 0, "COMMISSION_RATE"), New System.Data.OleDb.OleDbParameter("COMMISSION_RATE_ID", System.Data.OleDb.OleDbType.[Integer], 0, "COMMISSION_RATE_ID"), New System.Data.OleDb.OleDbParameter("COMMISSION_TYPE", System.Data.OleDb.OleDbType.VarWChar, 3, "COMMISSION_TYPE"), New System.Data.OleDb.OleDbParameter("Original_COMMISSION_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "COMMISSION_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'DS_tbl_COMMISSION1
        '
        Me.DS_tbl_COMMISSION1.DataSetName = "DS_tbl_COMMISSION"
        Me.DS_tbl_COMMISSION1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_COMMISSION1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DA_tbl_COMMISSION_RATE
        '
        Me.DA_tbl_COMMISSION_RATE.DeleteCommand = Me.OleDbDeleteCommand7
        Me.DA_tbl_COMMISSION_RATE.InsertCommand = Me.OleDbInsertCommand7
        Me.DA_tbl_COMMISSION_RATE.SelectCommand = Me.OleDbSelectCommand16
        Me.DA_tbl_COMMISSION_RATE.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_COMMISSION_RATE", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("COMMISSION_RATE_DESCRIPTION", "COMMISSION_RATE_DESCRIPTION"), New System.Data.Common.DataColumnMapping("COMMISSION_RATE_ID", "COMMISSION_RATE_ID"), New System.Data.Common.DataColumnMapping("COMMISSION_RATE_RATE", "COMMISSION_RATE_RATE")})})
        Me.DA_tbl_COMMISSION_RATE.UpdateCommand = Me.OleDbUpdateCommand7
        '
        'OleDbDeleteCommand7
        '
        Me.OleDbDeleteCommand7.CommandText = "DELETE FROM tbl_COMMISSION_RATE WHERE (COMMISSION_RATE_ID = ?)"
        Me.OleDbDeleteCommand7.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand7.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_COMMISSION_RATE_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "COMMISSION_RATE_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbInsertCommand7
        '
        Me.OleDbInsertCommand7.CommandText = "INSERT INTO tbl_COMMISSION_RATE(COMMISSION_RATE_DESCRIPTION, COMMISSION_RATE_RATE" &
    ") VALUES (?, ?)"
        Me.OleDbInsertCommand7.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand7.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("COMMISSION_RATE_DESCRIPTION", System.Data.OleDb.OleDbType.VarWChar, 50, "COMMISSION_RATE_DESCRIPTION"), New System.Data.OleDb.OleDbParameter("COMMISSION_RATE_RATE", System.Data.OleDb.OleDbType.[Double], 0, "COMMISSION_RATE_RATE")})
        '
        'OleDbSelectCommand16
        '
        Me.OleDbSelectCommand16.CommandText = "SELECT COMMISSION_RATE_DESCRIPTION, COMMISSION_RATE_ID, COMMISSION_RATE_RATE FRO" &
    "M tbl_COMMISSION_RATE"
        Me.OleDbSelectCommand16.Connection = Me.OleDbConnection1
        '
        'OleDbUpdateCommand7
        '
        Me.OleDbUpdateCommand7.CommandText = "UPDATE tbl_COMMISSION_RATE SET COMMISSION_RATE_DESCRIPTION = ?, COMMISSION_RATE_R" &
    "ATE = ? WHERE (COMMISSION_RATE_ID = ?)"
        Me.OleDbUpdateCommand7.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand7.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("COMMISSION_RATE_DESCRIPTION", System.Data.OleDb.OleDbType.VarWChar, 50, "COMMISSION_RATE_DESCRIPTION"), New System.Data.OleDb.OleDbParameter("COMMISSION_RATE_RATE", System.Data.OleDb.OleDbType.[Double], 0, "COMMISSION_RATE_RATE"), New System.Data.OleDb.OleDbParameter("Original_COMMISSION_RATE_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "COMMISSION_RATE_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'DA_tbl_LIEN_CA
        '
        Me.DA_tbl_LIEN_CA.DeleteCommand = Me.OleDbDeleteCommand9
        Me.DA_tbl_LIEN_CA.InsertCommand = Me.OleDbInsertCommand9
        Me.DA_tbl_LIEN_CA.SelectCommand = Me.OleDbSelectCommand17
        Me.DA_tbl_LIEN_CA.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_LIEN_CA", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("CA_ADVERTISE_DATE", "CA_ADVERTISE_DATE"), New System.Data.Common.DataColumnMapping("CA_COURT_ACTION_FILED", "CA_COURT_ACTION_FILED"), New System.Data.Common.DataColumnMapping("CA_COURT_FILE_DATE", "CA_COURT_FILE_DATE"), New System.Data.Common.DataColumnMapping("CA_DMV_RECORD", "CA_DMV_RECORD"), New System.Data.Common.DataColumnMapping("CA_ID", "CA_ID"), New System.Data.Common.DataColumnMapping("CA_INF1126_PRINT", "CA_INF1126_PRINT"), New System.Data.Common.DataColumnMapping("CA_INF1126_RETURN", "CA_INF1126_RETURN"), New System.Data.Common.DataColumnMapping("CA_INVOICE_NUMBER", "CA_INVOICE_NUMBER"), New System.Data.Common.DataColumnMapping("CA_LIEN_SALE_APPROVED", "CA_LIEN_SALE_APPROVED"), New System.Data.Common.DataColumnMapping("CA_LSA_DATE", "CA_LSA_DATE"), New System.Data.Common.DataColumnMapping("CA_LSU_CONTACTED", "CA_LSU_CONTACTED"), New System.Data.Common.DataColumnMapping("CA_OPP_CLEAR_COURT", "CA_OPP_CLEAR_COURT"), New System.Data.Common.DataColumnMapping("CA_OPP_CLEAR_CVC22851", "CA_OPP_CLEAR_CVC22851"), New System.Data.Common.DataColumnMapping("CA_OPP_CLEAR_DATE", "CA_OPP_CLEAR_DATE"), New System.Data.Common.DataColumnMapping("CA_OPP_CLEAR_RELEASE", "CA_OPP_CLEAR_RELEASE"), New System.Data.Common.DataColumnMapping("CA_OPP_REQUEST_LS", "CA_OPP_REQUEST_LS"), New System.Data.Common.DataColumnMapping("CA_OPP_REQUEST_LS_DATE", "CA_OPP_REQUEST_LS_DATE"), New System.Data.Common.DataColumnMapping("CA_OPPOSITION", "CA_OPPOSITION"), New System.Data.Common.DataColumnMapping("CA_OPPOSITION_CLEARED", "CA_OPPOSITION_CLEARED"), New System.Data.Common.DataColumnMapping("CA_OPPOSITION_DATE", "CA_OPPOSITION_DATE"), New System.Data.Common.DataColumnMapping("CA_REG6xx_PRINT", "CA_REG6xx_PRINT"), New System.Data.Common.DataColumnMapping("CA_STOP", "CA_STOP"), New System.Data.Common.DataColumnMapping("CA_STOP_CLEARED", "CA_STOP_CLEARED")})})
        Me.DA_tbl_LIEN_CA.UpdateCommand = Me.OleDbUpdateCommand9
        '
        'OleDbDeleteCommand9
        '
        Me.OleDbDeleteCommand9.CommandText = "DELETE FROM tbl_LIEN_CA WHERE (CA_ID = ?)"
        Me.OleDbDeleteCommand9.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand9.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_CA_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CA_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbInsertCommand9
        '
        Me.OleDbInsertCommand9.CommandText = resources.GetString("OleDbInsertCommand9.CommandText")
        Me.OleDbInsertCommand9.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand9.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("CA_ADVERTISE_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "CA_ADVERTISE_DATE"), New System.Data.OleDb.OleDbParameter("CA_COURT_ACTION_FILED", System.Data.OleDb.OleDbType.[Boolean], 2, "CA_COURT_ACTION_FILED"), New System.Data.OleDb.OleDbParameter("CA_COURT_FILE_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "CA_COURT_FILE_DATE"), New System.Data.OleDb.OleDbParameter("CA_DMV_RECORD", System.Data.OleDb.OleDbType.[Boolean], 2, "CA_DMV_RECORD"), New System.Data.OleDb.OleDbParameter("CA_INF1126_PRINT", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "CA_INF1126_PRINT"), New System.Data.OleDb.OleDbParameter("CA_INF1126_RETURN", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "CA_INF1126_RETURN"), New System.Data.OleDb.OleDbParameter("CA_INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "CA_INVOICE_NUMBER"), New System.Data.OleDb.OleDbParameter("CA_LIEN_SALE_APPROVED", System.Data.OleDb.OleDbType.[Boolean], 2, "CA_LIEN_SALE_APPROVED"), New System.Data.OleDb.OleDbParameter("CA_LSA_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "CA_LSA_DATE"), New System.Data.OleDb.OleDbParameter("CA_LSU_CONTACTED", System.Data.OleDb.OleDbType.[Boolean], 2, "CA_LSU_CONTACTED"), New System.Data.OleDb.OleDbParameter("CA_OPP_CLEAR_COURT", System.Data.OleDb.OleDbType.[Boolean], 2, "CA_OPP_CLEAR_COURT"), New System.Data.OleDb.OleDbParameter("CA_OPP_CLEAR_CVC22851", System.Data.OleDb.OleDbType.[Boolean], 2, "CA_OPP_CLEAR_CVC22851"), New System.Data.OleDb.OleDbParameter("CA_OPP_CLEAR_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "CA_OPP_CLEAR_DATE"), New System.Data.OleDb.OleDbParameter("CA_OPP_CLEAR_RELEASE", System.Data.OleDb.OleDbType.[Boolean], 2, "CA_OPP_CLEAR_RELEASE"), New System.Data.OleDb.OleDbParameter("CA_OPP_REQUEST_LS", System.Data.OleDb.OleDbType.[Boolean], 2, "CA_OPP_REQUEST_LS"), New System.Data.OleDb.OleDbParameter("CA_OPP_REQUEST_LS_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "CA_OPP_REQUEST_LS_DATE"), New System.Data.OleDb.OleDbParameter("CA_OPPOSITION", System.Data.OleDb.OleDbType.[Boolean], 2, "CA_OPPOSITION"), New System.Data.OleDb.OleDbParameter("CA_OPPOSITION_CLEARED", System.Data.OleDb.OleDbType.[Boolean], 2, "CA_OPPOSITION_CLEARED"), New System.Data.OleDb.OleDbParameter("CA_OPPOSITION_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "CA_OPPOSITION_DATE"), New System.Data.OleDb.OleDbParameter("CA_REG6xx_PRINT", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "CA_REG6xx_PRINT"), New System.Data.OleDb.OleDbParameter("CA_STOP", System.Data.OleDb.OleDbType.[Boolean], 2, "CA_STOP"), New System.Data.OleDb.OleDbParameter("CA_STOP_CLEARED", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "CA_STOP_CLEARED")})
        '
        'OleDbSelectCommand17
        '
        Me.OleDbSelectCommand17.CommandText = resources.GetString("OleDbSelectCommand17.CommandText")
        Me.OleDbSelectCommand17.Connection = Me.OleDbConnection1
        '
        'OleDbUpdateCommand9
        '
        Me.OleDbUpdateCommand9.CommandText = resources.GetString("OleDbUpdateCommand9.CommandText")
        Me.OleDbUpdateCommand9.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand9.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("CA_ADVERTISE_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "CA_ADVERTISE_DATE"), New System.Data.OleDb.OleDbParameter("CA_COURT_ACTION_FILED", System.Data.OleDb.OleDbType.[Boolean], 2, "CA_COURT_ACTION_FILED"), New System.Data.OleDb.OleDbParameter("CA_COURT_FILE_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "CA_COURT_FILE_DATE"), New System.Data.OleDb.OleDbParameter("CA_DMV_RECORD", System.Data.OleDb.OleDbType.[Boolean], 2, "CA_DMV_RECORD"), New System.Data.OleDb.OleDbParameter("CA_INF1126_PRINT", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "CA_INF1126_PRINT"), New System.Data.OleDb.OleDbParameter("CA_INF1126_RETURN", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "CA_INF1126_RETURN"), New System.Data.OleDb.OleDbParameter("CA_INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "CA_INVOICE_NUMBER"), New System.Data.OleDb.OleDbParameter("CA_LIEN_SALE_APPROVED", System.Data.OleDb.OleDbType.[Boolean], 2, "CA_LIEN_SALE_APPROVED"), New System.Data.OleDb.OleDbParameter("CA_LSA_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "CA_LSA_DATE"), New System.Data.OleDb.OleDbParameter("CA_LSU_CONTACTED", System.Data.OleDb.OleDbType.[Boolean], 2, "CA_LSU_CONTACTED"), New System.Data.OleDb.OleDbParameter("CA_OPP_CLEAR_COURT", System.Data.OleDb.OleDbType.[Boolean], 2, "CA_OPP_CLEAR_COURT"), New System.Data.OleDb.OleDbParameter("CA_OPP_CLEAR_CVC22851", System.Data.OleDb.OleDbType.[Boolean], 2, "CA_OPP_CLEAR_CVC22851"), New System.Data.OleDb.OleDbParameter("CA_OPP_CLEAR_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "CA_OPP_CLEAR_DATE"), New System.Data.OleDb.OleDbParameter("CA_OPP_CLEAR_RELEASE", System.Data.OleDb.OleDbType.[Boolean], 2, "CA_OPP_CLEAR_RELEASE"), New System.Data.OleDb.OleDbParameter("CA_OPP_REQUEST_LS", System.Data.OleDb.OleDbType.[Boolean], 2, "CA_OPP_REQUEST_LS"), New System.Data.OleDb.OleDbParameter("CA_OPP_REQUEST_LS_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "CA_OPP_REQUEST_LS_DATE"), New System.Data.OleDb.OleDbParameter("CA_OPPOSITION", System.Data.OleDb.OleDbType.[Boolean], 2, "CA_OPPOSITION"), New System.Data.OleDb.OleDbParameter("CA_OPPOSITION_CLEARED", System.Data.OleDb.OleDbType.[Boolean], 2, "CA_OPPOSITION_CLEARED"), New System.Data.OleDb.OleDbParameter("CA_OPPOSITION_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "CA_OPPOSITION_DATE"), New System.Data.OleDb.OleDbParameter("CA_REG6xx_PRINT", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "CA_REG6xx_PRINT"), New System.Data.OleDb.OleDbParameter("CA_STOP", System.Data.OleDb.OleDbType.[Boolean], 2, "CA_STOP"), New System.Data.OleDb.OleDbParameter("CA_STOP_CLEARED", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "CA_STOP_CLEARED"), New System.Data.OleDb.OleDbParameter("Original_CA_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CA_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'DS_tbl_LIEN_CA1
        '
        Me.DS_tbl_LIEN_CA1.DataSetName = "DS_tbl_LIEN_CA"
        Me.DS_tbl_LIEN_CA1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_LIEN_CA1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DA_tbl_LIEN_IN
        '
        Me.DA_tbl_LIEN_IN.DeleteCommand = Me.OleDbDeleteCommand10
        Me.DA_tbl_LIEN_IN.InsertCommand = Me.OleDbInsertCommand10
        Me.DA_tbl_LIEN_IN.SelectCommand = Me.OleDbSelectCommand18
        Me.DA_tbl_LIEN_IN.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_LIEN_IN", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("IN_AUCTION_NOTIFY_DATE", "IN_AUCTION_NOTIFY_DATE"), New System.Data.Common.DataColumnMapping("IN_BMV_OWNER_INFO_DATE", "IN_BMV_OWNER_INFO_DATE"), New System.Data.Common.DataColumnMapping("IN_BMV_RESPONSE_DATE", "IN_BMV_RESPONSE_DATE"), New System.Data.Common.DataColumnMapping("IN_ID", "IN_ID"), New System.Data.Common.DataColumnMapping("IN_INVOICE_NUMBER", "IN_INVOICE_NUMBER"), New System.Data.Common.DataColumnMapping("IN_NO_IN_RECORD", "IN_NO_IN_RECORD"), New System.Data.Common.DataColumnMapping("IN_NO_OTHER_RECORD", "IN_NO_OTHER_RECORD"), New System.Data.Common.DataColumnMapping("IN_OWNER_NOTIFY_DATE", "IN_OWNER_NOTIFY_DATE"), New System.Data.Common.DataColumnMapping("IN_POLICE_CHECK", "IN_POLICE_CHECK"), New System.Data.Common.DataColumnMapping("IN_POLICE_CHECK_DATE", "IN_POLICE_CHECK_DATE"), New System.Data.Common.DataColumnMapping("IN_PUB_AFFIDAVIT", "IN_PUB_AFFIDAVIT"), New System.Data.Common.DataColumnMapping("IN_PUB_AFFIDAVIT_DATE", "IN_PUB_AFFIDAVIT_DATE"), New System.Data.Common.DataColumnMapping("IN_SEARCH_OTHER", "IN_SEARCH_OTHER"), New System.Data.Common.DataColumnMapping("IN_SEARCH_OTHER_DATE", "IN_SEARCH_OTHER_DATE")})})
        Me.DA_tbl_LIEN_IN.UpdateCommand = Me.OleDbUpdateCommand10
        '
        'OleDbDeleteCommand10
        '
        Me.OleDbDeleteCommand10.CommandText = "DELETE FROM tbl_LIEN_IN WHERE (IN_ID = ?)"
        Me.OleDbDeleteCommand10.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand10.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_IN_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "IN_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbInsertCommand10
        '
        Me.OleDbInsertCommand10.CommandText = resources.GetString("OleDbInsertCommand10.CommandText")
        Me.OleDbInsertCommand10.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand10.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("IN_AUCTION_NOTIFY_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "IN_AUCTION_NOTIFY_DATE"), New System.Data.OleDb.OleDbParameter("IN_BMV_OWNER_INFO_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "IN_BMV_OWNER_INFO_DATE"), New System.Data.OleDb.OleDbParameter("IN_BMV_RESPONSE_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "IN_BMV_RESPONSE_DATE"), New System.Data.OleDb.OleDbParameter("IN_INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "IN_INVOICE_NUMBER"), New System.Data.OleDb.OleDbParameter("IN_NO_IN_RECORD", System.Data.OleDb.OleDbType.[Boolean], 2, "IN_NO_IN_RECORD"), New System.Data.OleDb.OleDbParameter("IN_NO_OTHER_RECORD", System.Data.OleDb.OleDbType.[Boolean], 2, "IN_NO_OTHER_RECORD"), New System.Data.OleDb.OleDbParameter("IN_OWNER_NOTIFY_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "IN_OWNER_NOTIFY_DATE"), New System.Data.OleDb.OleDbParameter("IN_POLICE_CHECK", System.Data.OleDb.OleDbType.[Boolean], 2, "IN_POLICE_CHECK"), New System.Data.OleDb.OleDbParameter("IN_POLICE_CHECK_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "IN_POLICE_CHECK_DATE"), New System.Data.OleDb.OleDbParameter("IN_PUB_AFFIDAVIT", System.Data.OleDb.OleDbType.[Boolean], 2, "IN_PUB_AFFIDAVIT"), New System.Data.OleDb.OleDbParameter("IN_PUB_AFFIDAVIT_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "IN_PUB_AFFIDAVIT_DATE"), New System.Data.OleDb.OleDbParameter("IN_SEARCH_OTHER", System.Data.OleDb.OleDbType.[Boolean], 2, "IN_SEARCH_OTHER"), New System.Data.OleDb.OleDbParameter("IN_SEARCH_OTHER_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "IN_SEARCH_OTHER_DATE")})
        '
        'OleDbSelectCommand18
        '
        Me.OleDbSelectCommand18.CommandText = resources.GetString("OleDbSelectCommand18.CommandText")
        Me.OleDbSelectCommand18.Connection = Me.OleDbConnection1
        '
        'OleDbUpdateCommand10
        '
        Me.OleDbUpdateCommand10.CommandText = resources.GetString("OleDbUpdateCommand10.CommandText")
        Me.OleDbUpdateCommand10.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand10.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("IN_AUCTION_NOTIFY_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "IN_AUCTION_NOTIFY_DATE"), New System.Data.OleDb.OleDbParameter("IN_BMV_OWNER_INFO_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "IN_BMV_OWNER_INFO_DATE"), New System.Data.OleDb.OleDbParameter("IN_BMV_RESPONSE_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "IN_BMV_RESPONSE_DATE"), New System.Data.OleDb.OleDbParameter("IN_INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "IN_INVOICE_NUMBER"), New System.Data.OleDb.OleDbParameter("IN_NO_IN_RECORD", System.Data.OleDb.OleDbType.[Boolean], 2, "IN_NO_IN_RECORD"), New System.Data.OleDb.OleDbParameter("IN_NO_OTHER_RECORD", System.Data.OleDb.OleDbType.[Boolean], 2, "IN_NO_OTHER_RECORD"), New System.Data.OleDb.OleDbParameter("IN_OWNER_NOTIFY_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "IN_OWNER_NOTIFY_DATE"), New System.Data.OleDb.OleDbParameter("IN_POLICE_CHECK", System.Data.OleDb.OleDbType.[Boolean], 2, "IN_POLICE_CHECK"), New System.Data.OleDb.OleDbParameter("IN_POLICE_CHECK_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "IN_POLICE_CHECK_DATE"), New System.Data.OleDb.OleDbParameter("IN_PUB_AFFIDAVIT", System.Data.OleDb.OleDbType.[Boolean], 2, "IN_PUB_AFFIDAVIT"), New System.Data.OleDb.OleDbParameter("IN_PUB_AFFIDAVIT_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "IN_PUB_AFFIDAVIT_DATE"), New System.Data.OleDb.OleDbParameter("IN_SEARCH_OTHER", System.Data.OleDb.OleDbType.[Boolean], 2, "IN_SEARCH_OTHER"), New System.Data.OleDb.OleDbParameter("IN_SEARCH_OTHER_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "IN_SEARCH_OTHER_DATE"), New System.Data.OleDb.OleDbParameter("Original_IN_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "IN_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'DS_tbl_LIEN_IN1
        '
        Me.DS_tbl_LIEN_IN1.DataSetName = "DS_tbl_LIEN_IN"
        Me.DS_tbl_LIEN_IN1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_LIEN_IN1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DA_qry_IMPOUND_INFO_CALC
        '
        Me.DA_qry_IMPOUND_INFO_CALC.SelectCommand = Me.OleDbSelectCommand19
        Me.DA_qry_IMPOUND_INFO_CALC.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "qry_IMPOUND_INFO_CALC", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("COMPANY_NAME", "COMPANY_NAME"), New System.Data.Common.DataColumnMapping("INVOICE_NUMBER", "INVOICE_NUMBER"), New System.Data.Common.DataColumnMapping("MILES_CHARGED", "MILES_CHARGED"), New System.Data.Common.DataColumnMapping("PAYMENT_BASE_AMOUNT", "PAYMENT_BASE_AMOUNT"), New System.Data.Common.DataColumnMapping("PAYMENT_TAX_PAID", "PAYMENT_TAX_PAID"), New System.Data.Common.DataColumnMapping("PAYMENTS_TOTAL", "PAYMENTS_TOTAL"), New System.Data.Common.DataColumnMapping("TOTAL_ALL", "TOTAL_ALL"), New System.Data.Common.DataColumnMapping("TOTAL_CHARGE", "TOTAL_CHARGE"), New System.Data.Common.DataColumnMapping("TOTAL_TAX", "TOTAL_TAX")})})
        '
        'OleDbSelectCommand19
        '
        Me.OleDbSelectCommand19.CommandText = "SELECT COMPANY_NAME, INVOICE_NUMBER, MILES_CHARGED, PAYMENT_BASE_AMOUNT, PAYMENT" &
    "_TAX_PAID, PAYMENTS_TOTAL, TOTAL_ALL, TOTAL_CHARGE, TOTAL_TAX FROM qry_IMPOUND_IN" &
    "FO_CALC"
        Me.OleDbSelectCommand19.Connection = Me.OleDbConnection1
        '
        'DS_qry_IMPOUND_INFO_CALC1
        '
        Me.DS_qry_IMPOUND_INFO_CALC1.DataSetName = "DS_qry_IMPOUND_INFO_CALC"
        Me.DS_qry_IMPOUND_INFO_CALC1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_qry_IMPOUND_INFO_CALC1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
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
        Me.OleDbDeleteCommand11.CommandText = "DELETE FROM [tbl_RC_DATA] WHERE (([RC_DATA_ID] = ?))"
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
        Me.OleDbUpdateCommand11.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("RC_DATA_ACCT_REFERENCE", System.Data.OleDb.OleDbType.VarWChar, 50, "RC_DATA_ACCT_REFERENCE"), New System.Data.OleDb.OleDbParameter("RC_DATA_CONDITION", System.Data.OleDb.OleDbType.VarWChar, 10, "RC_DATA_CONDITION"), New System.Data.OleDb.OleDbParameter("RC_DATA_DEPT_RECORD", System.Data.OleDb.OleDbType.VarWChar, 50, "RC_DATA_DEPT_RECORD"), New System.Data.OleDb.OleDbParameter("RC_DATA_DSP_CALL", System.Data.OleDb.OleDbType.VarWChar, 50, "RC_DATA_DSP_CALL"), New System.Data.OleDb.OleDbParameter("RC_DATA_HASKEYS", System.Data.OleDb.OleDbType.[Boolean], 2, "RC_DATA_HASKEYS"), New System.Data.OleDb.OleDbParameter("RC_DATA_IMP_INVOICE", System.Data.OleDb.OleDbType.VarWChar, 50, "RC_DATA_IMP_INVOICE"), New System.Data.OleDb.OleDbParameter("RC_DATA_PD_CODE", System.Data.OleDb.OleDbType.VarWChar, 50, "RC_DATA_PD_CODE"), New System.Data.OleDb.OleDbParameter("RC_DATA_REASON_CODE", System.Data.OleDb.OleDbType.VarWChar, 50, "RC_DATA_REASON_CODE"), New System.Data.OleDb.OleDbParameter("RC_DATA_STD_INVOICE", System.Data.OleDb.OleDbType.VarWChar, 50, "RC_DATA_STD_INVOICE"), New System.Data.OleDb.OleDbParameter("RC_DATA_ZONE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "RC_DATA_ZONE_NUMBER"), New System.Data.OleDb.OleDbParameter("RC_DATA_COLLECTION_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "RC_DATA_COLLECTION_DATE"), New System.Data.OleDb.OleDbParameter("RC_DATA_COLLECTION_READY", System.Data.OleDb.OleDbType.[Boolean], 2, "RC_DATA_COLLECTION_READY"), New System.Data.OleDb.OleDbParameter("RC_DATA_TOW_METHOD", System.Data.OleDb.OleDbType.VarWChar, 255, "RC_DATA_TOW_METHOD"), New System.Data.OleDb.OleDbParameter("RC_DATA_RECEIPT_COMMENT", System.Data.OleDb.OleDbType.VarWChar, 255, "RC_DATA_RECEIPT_COMMENT"), New System.Data.OleDb.OleDbParameter("RC_DATA_COLLECTION_AMOUNT", System.Data.OleDb.OleDbType.Currency, 0, "RC_DATA_COLLECTION_AMOUNT"), New System.Data.OleDb.OleDbParameter("Original_RC_DATA_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "RC_DATA_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'DA_tbl_REPORT_CODES
        '
        Me.DA_tbl_REPORT_CODES.DeleteCommand = Me.OleDbDeleteCommand12
        Me.DA_tbl_REPORT_CODES.InsertCommand = Me.OleDbInsertCommand12
        Me.DA_tbl_REPORT_CODES.SelectCommand = Me.OleDbSelectCommand21
        Me.DA_tbl_REPORT_CODES.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_REPORT_CODES", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("REPORT_CODES_CODE", "REPORT_CODES_CODE"), New System.Data.Common.DataColumnMapping("REPORT_CODES_DESCRIPTION", "REPORT_CODES_DESCRIPTION"), New System.Data.Common.DataColumnMapping("REPORT_CODES_ID", "REPORT_CODES_ID"), New System.Data.Common.DataColumnMapping("REPORT_CODES_INACTIVE", "REPORT_CODES_INACTIVE"), New System.Data.Common.DataColumnMapping("REPORT_CODES_TYPE", "REPORT_CODES_TYPE")})})
        Me.DA_tbl_REPORT_CODES.UpdateCommand = Me.OleDbUpdateCommand12
        '
        'OleDbDeleteCommand12
        '
        Me.OleDbDeleteCommand12.CommandText = "DELETE FROM tbl_REPORT_CODES WHERE (REPORT_CODES_ID = ?)"
        Me.OleDbDeleteCommand12.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand12.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_REPORT_CODES_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "REPORT_CODES_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbInsertCommand12
        '
        Me.OleDbInsertCommand12.CommandText = "INSERT INTO tbl_REPORT_CODES(REPORT_CODES_CODE, REPORT_CODES_DESCRIPTION, REPORT_" &
    "CODES_INACTIVE, REPORT_CODES_TYPE) VALUES (?, ?, ?, ?)"
        Me.OleDbInsertCommand12.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand12.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("REPORT_CODES_CODE", System.Data.OleDb.OleDbType.VarWChar, 25, "REPORT_CODES_CODE"), New System.Data.OleDb.OleDbParameter("REPORT_CODES_DESCRIPTION", System.Data.OleDb.OleDbType.VarWChar, 50, "REPORT_CODES_DESCRIPTION"), New System.Data.OleDb.OleDbParameter("REPORT_CODES_INACTIVE", System.Data.OleDb.OleDbType.[Boolean], 2, "REPORT_CODES_INACTIVE"), New System.Data.OleDb.OleDbParameter("REPORT_CODES_TYPE", System.Data.OleDb.OleDbType.[Integer], 0, "REPORT_CODES_TYPE")})
        '
        'OleDbSelectCommand21
        '
        Me.OleDbSelectCommand21.CommandText = "SELECT REPORT_CODES_CODE, REPORT_CODES_DESCRIPTION, REPORT_CODES_ID, REPORT_CODES" &
    "_INACTIVE, REPORT_CODES_TYPE FROM tbl_REPORT_CODES"
        Me.OleDbSelectCommand21.Connection = Me.OleDbConnection1
        '
        'OleDbUpdateCommand12
        '
        Me.OleDbUpdateCommand12.CommandText = "UPDATE tbl_REPORT_CODES SET REPORT_CODES_CODE = ?, REPORT_CODES_DESCRIPTION = ?, " &
    "REPORT_CODES_INACTIVE = ?, REPORT_CODES_TYPE = ? WHERE (REPORT_CODES_ID = ?)"
        Me.OleDbUpdateCommand12.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand12.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("REPORT_CODES_CODE", System.Data.OleDb.OleDbType.VarWChar, 25, "REPORT_CODES_CODE"), New System.Data.OleDb.OleDbParameter("REPORT_CODES_DESCRIPTION", System.Data.OleDb.OleDbType.VarWChar, 50, "REPORT_CODES_DESCRIPTION"), New System.Data.OleDb.OleDbParameter("REPORT_CODES_INACTIVE", System.Data.OleDb.OleDbType.[Boolean], 2, "REPORT_CODES_INACTIVE"), New System.Data.OleDb.OleDbParameter("REPORT_CODES_TYPE", System.Data.OleDb.OleDbType.[Integer], 0, "REPORT_CODES_TYPE"), New System.Data.OleDb.OleDbParameter("Original_REPORT_CODES_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "REPORT_CODES_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'DA_tbl_LIEN_SALE
        '
        Me.DA_tbl_LIEN_SALE.DeleteCommand = Me.OleDbDeleteCommand13
        Me.DA_tbl_LIEN_SALE.InsertCommand = Me.OleDbInsertCommand13
        Me.DA_tbl_LIEN_SALE.SelectCommand = Me.OleDbSelectCommand22
        Me.DA_tbl_LIEN_SALE.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_LIEN_SALE", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("LIEN_SALE_AMOUNT", "LIEN_SALE_AMOUNT"), New System.Data.Common.DataColumnMapping("LIEN_SALE_BUYER_NAME", "LIEN_SALE_BUYER_NAME"), New System.Data.Common.DataColumnMapping("LIEN_SALE_DATE", "LIEN_SALE_DATE"), New System.Data.Common.DataColumnMapping("LIEN_SALE_ID", "LIEN_SALE_ID"), New System.Data.Common.DataColumnMapping("LIEN_SALE_INVOICE", "LIEN_SALE_INVOICE"), New System.Data.Common.DataColumnMapping("LIEN_SALE_REASON", "LIEN_SALE_REASON"), New System.Data.Common.DataColumnMapping("LIEN_SALE_WRITEOFF", "LIEN_SALE_WRITEOFF")})})
        Me.DA_tbl_LIEN_SALE.UpdateCommand = Me.OleDbUpdateCommand13
        '
        'OleDbDeleteCommand13
        '
        Me.OleDbDeleteCommand13.CommandText = "DELETE FROM tbl_LIEN_SALE WHERE (LIEN_SALE_ID = ?)"
        Me.OleDbDeleteCommand13.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand13.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_LIEN_SALE_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "LIEN_SALE_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbInsertCommand13
        '
        Me.OleDbInsertCommand13.CommandText = "INSERT INTO tbl_LIEN_SALE(LIEN_SALE_AMOUNT, LIEN_SALE_BUYER_NAME, LIEN_SALE_DATE, " &
    "LIEN_SALE_INVOICE, LIEN_SALE_REASON, LIEN_SALE_WRITEOFF) VALUES (?, ?, ?, ?, ?, ?" &
    ")"
        Me.OleDbInsertCommand13.Connection = Me.OleDbConnection1
    End Sub

End Class
