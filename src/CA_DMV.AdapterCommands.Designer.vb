Partial Class CA_DMV
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CA_DMV))
        '
        'OleDbInsertCommand3
        '
        Me.OleDbInsertCommand3.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("IP_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 50, "IP_ADDRESS"), New System.Data.OleDb.OleDbParameter("IP_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "IP_CITY"), New System.Data.OleDb.OleDbParameter("IP_INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "IP_INVOICE_NUMBER"), New System.Data.OleDb.OleDbParameter("IP_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, "IP_NAME"), New System.Data.OleDb.OleDbParameter("IP_NOTES", System.Data.OleDb.OleDbType.VarWChar, 255, "IP_NOTES"), New System.Data.OleDb.OleDbParameter("IP_PHONE", System.Data.OleDb.OleDbType.VarWChar, 50, "IP_PHONE"), New System.Data.OleDb.OleDbParameter("IP_STATE", System.Data.OleDb.OleDbType.VarWChar, 50, "IP_STATE"), New System.Data.OleDb.OleDbParameter("IP_TYPE", System.Data.OleDb.OleDbType.VarWChar, 50, "IP_TYPE"), New System.Data.OleDb.OleDbParameter("IP_ZIP", System.Data.OleDb.OleDbType.VarWChar, 50, "IP_ZIP")})
        '
        'OleDbSelectCommand4
        '
        Me.OleDbSelectCommand4.CommandText = "SELECT IP_ADDRESS, IP_CITY, IP_ID, IP_INVOICE_NUMBER, IP_NAME, IP_NOTES, IP_PHONE" &
    ", IP_STATE, IP_TYPE, IP_ZIP FROM tbl_INTERESTED_PARTIES"
        Me.OleDbSelectCommand4.Connection = Me.OleDbConnection1
        '
        'OleDbUpdateCommand3
        '
        Me.OleDbUpdateCommand3.CommandText = "UPDATE tbl_INTERESTED_PARTIES SET IP_ADDRESS = ?, IP_CITY = ?, IP_INVOICE_NUMBER" &
    " = ?, IP_NAME = ?, IP_NOTES = ?, IP_PHONE = ?, IP_STATE = ?, IP_TYPE = ?, IP_ZIP" &
    " = ? WHERE (IP_ID = ?)"
        Me.OleDbUpdateCommand3.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand3.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("IP_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 50, "IP_ADDRESS"), New System.Data.OleDb.OleDbParameter("IP_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "IP_CITY"), New System.Data.OleDb.OleDbParameter("IP_INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "IP_INVOICE_NUMBER"), New System.Data.OleDb.OleDbParameter("IP_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, "IP_NAME"), New System.Data.OleDb.OleDbParameter("IP_NOTES", System.Data.OleDb.OleDbType.VarWChar, 255, "IP_NOTES"), New System.Data.OleDb.OleDbParameter("IP_PHONE", System.Data.OleDb.OleDbType.VarWChar, 50, "IP_PHONE"), New System.Data.OleDb.OleDbParameter("IP_STATE", System.Data.OleDb.OleDbType.VarWChar, 50, "IP_STATE"), New System.Data.OleDb.OleDbParameter("IP_TYPE", System.Data.OleDb.OleDbType.VarWChar, 50, "IP_TYPE"), New System.Data.OleDb.OleDbParameter("IP_ZIP", System.Data.OleDb.OleDbType.VarWChar, 50, "IP_ZIP"), New System.Data.OleDb.OleDbParameter("Original_IP_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "IP_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'DA_Linked_Files
        '
        Me.DA_Linked_Files.DeleteCommand = Me.OleDbDeleteCommand4
        Me.DA_Linked_Files.InsertCommand = Me.OleDbInsertCommand4
        Me.DA_Linked_Files.SelectCommand = Me.OleDbSelectCommand5
        Me.DA_Linked_Files.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_LINKED_FILES", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("LINKED_FILE_ID", "LINKED_FILE_ID"), New System.Data.Common.DataColumnMapping("LINKED_FILE_INVOICE_NUMBER", "LINKED_FILE_INVOICE_NUMBER"), New System.Data.Common.DataColumnMapping("LINKED_FILE_LOCATION", "LINKED_FILE_LOCATION"), New System.Data.Common.DataColumnMapping("LINKED_FILE_NAME", "LINKED_FILE_NAME"), New System.Data.Common.DataColumnMapping("LINKED_FILE_TYPE", "LINKED_FILE_TYPE")})})
        Me.DA_Linked_Files.UpdateCommand = Me.OleDbUpdateCommand4
        '
        'OleDbDeleteCommand4
        '
        Me.OleDbDeleteCommand4.CommandText = "DELETE FROM tbl_LINKED_FILES WHERE (LINKED_FILE_ID = ?)"
        Me.OleDbDeleteCommand4.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand4.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_LINKED_FILE_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "LINKED_FILE_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbInsertCommand4
        '
        Me.OleDbInsertCommand4.CommandText = "INSERT INTO tbl_LINKED_FILES(LINKED_FILE_INVOICE_NUMBER, LINKED_FILE_LOCATION, L" &
    "INKED_FILE_NAME, LINKED_FILE_TYPE) VALUES (?, ?, ?, ?)"
        Me.OleDbInsertCommand4.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand4.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("LINKED_FILE_INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "LINKED_FILE_INVOICE_NUMBER"), New System.Data.OleDb.OleDbParameter("LINKED_FILE_LOCATION", System.Data.OleDb.OleDbType.VarWChar, 255, "LINKED_FILE_LOCATION"), New System.Data.OleDb.OleDbParameter("LINKED_FILE_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "LINKED_FILE_NAME"), New System.Data.OleDb.OleDbParameter("LINKED_FILE_TYPE", System.Data.OleDb.OleDbType.VarWChar, 20, "LINKED_FILE_TYPE")})
        '
        'OleDbSelectCommand5
        '
        Me.OleDbSelectCommand5.CommandText = "SELECT LINKED_FILE_ID, LINKED_FILE_INVOICE_NUMBER, LINKED_FILE_LOCATION, LINKED_" &
    "FILE_NAME, LINKED_FILE_TYPE FROM tbl_LINKED_FILES"
        Me.OleDbSelectCommand5.Connection = Me.OleDbConnection1
        '
        'OleDbUpdateCommand4
        '
        Me.OleDbUpdateCommand4.CommandText = "UPDATE tbl_LINKED_FILES SET LINKED_FILE_INVOICE_NUMBER = ?, LINKED_FILE_LOCATION " &
    "= ?, LINKED_FILE_NAME = ?, LINKED_FILE_TYPE = ? WHERE (LINKED_FILE_ID = ?)"
        Me.OleDbUpdateCommand4.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand4.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("LINKED_FILE_INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "LINKED_FILE_INVOICE_NUMBER"), New System.Data.OleDb.OleDbParameter("LINKED_FILE_LOCATION", System.Data.OleDb.OleDbType.VarWChar, 255, "LINKED_FILE_LOCATION"), New System.Data.OleDb.OleDbParameter("LINKED_FILE_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "LINKED_FILE_NAME"), New System.Data.OleDb.OleDbParameter("LINKED_FILE_TYPE", System.Data.OleDb.OleDbType.VarWChar, 20, "LINKED_FILE_TYPE"), New System.Data.OleDb.OleDbParameter("Original_LINKED_FILE_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "LINKED_FILE_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'DA_tbl_LIEN_CA
        '
        Me.DA_tbl_LIEN_CA.DeleteCommand = Me.OleDbDeleteCommand5
        Me.DA_tbl_LIEN_CA.InsertCommand = Me.OleDbInsertCommand5
        Me.DA_tbl_LIEN_CA.SelectCommand = Me.OleDbSelectCommand6
        Me.DA_tbl_LIEN_CA.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_LIEN_CA", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("CA_ADVERTISE_DATE", "CA_ADVERTISE_DATE"), New System.Data.Common.DataColumnMapping("CA_COURT_ACTION_FILED", "CA_COURT_ACTION_FILED"), New System.Data.Common.DataColumnMapping("CA_COURT_FILE_DATE", "CA_COURT_FILE_DATE"), New System.Data.Common.DataColumnMapping("CA_DMV_RECORD", "CA_DMV_RECORD"), New System.Data.Common.DataColumnMapping("CA_ID", "CA_ID"), New System.Data.Common.DataColumnMapping("CA_INF1126_PRINT", "CA_INF1126_PRINT"), New System.Data.Common.DataColumnMapping("CA_INF1126_RETURN", "CA_INF1126_RETURN"), New System.Data.Common.DataColumnMapping("CA_INVOICE_NUMBER", "CA_INVOICE_NUMBER"), New System.Data.Common.DataColumnMapping("CA_LIEN_SALE_APPROVED", "CA_LIEN_SALE_APPROVED"), New System.Data.Common.DataColumnMapping("CA_LSA_DATE", "CA_LSA_DATE"), New System.Data.Common.DataColumnMapping("CA_LSU_CONTACTED", "CA_LSU_CONTACTED"), New System.Data.Common.DataColumnMapping("CA_OPP_CLEAR_COURT", "CA_OPP_CLEAR_COURT"), New System.Data.Common.DataColumnMapping("CA_OPP_CLEAR_CVC22851", "CA_OPP_CLEAR_CVC22851"), New System.Data.Common.DataColumnMapping("CA_OPP_CLEAR_DATE", "CA_OPP_CLEAR_DATE"), New System.Data.Common.DataColumnMapping("CA_OPP_CLEAR_RELEASE", "CA_OPP_CLEAR_RELEASE"), New System.Data.Common.DataColumnMapping("CA_OPP_REQUEST_LS", "CA_OPP_REQUEST_LS"), New System.Data.Common.DataColumnMapping("CA_OPP_REQUEST_LS_DATE", "CA_OPP_REQUEST_LS_DATE"), New System.Data.Common.DataColumnMapping("CA_OPPOSITION", "CA_OPPOSITION"), New System.Data.Common.DataColumnMapping("CA_OPPOSITION_CLEARED", "CA_OPPOSITION_CLEARED"), New System.Data.Common.DataColumnMapping("CA_OPPOSITION_DATE", "CA_OPPOSITION_DATE"), New System.Data.Common.DataColumnMapping("CA_REG6xx_PRINT", "CA_REG6xx_PRINT"), New System.Data.Common.DataColumnMapping("CA_STOP", "CA_STOP"), New System.Data.Common.DataColumnMapping("CA_STOP_CLEARED", "CA_STOP_CLEARED")})})
        Me.DA_tbl_LIEN_CA.UpdateCommand = Me.OleDbUpdateCommand5
        '
        'OleDbDeleteCommand5
        '
        Me.OleDbDeleteCommand5.CommandText = "DELETE FROM tbl_LIEN_CA WHERE (CA_ID = ?)"
        Me.OleDbDeleteCommand5.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand5.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_CA_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CA_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbInsertCommand5
        '
        Me.OleDbInsertCommand5.CommandText = resources.GetString("OleDbInsertCommand5.CommandText")
        Me.OleDbInsertCommand5.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand5.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("CA_ADVERTISE_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "CA_ADVERTISE_DATE"), New System.Data.OleDb.OleDbParameter("CA_COURT_ACTION_FILED", System.Data.OleDb.OleDbType.[Boolean], 2, "CA_COURT_ACTION_FILED"), New System.Data.OleDb.OleDbParameter("CA_COURT_FILE_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "CA_COURT_FILE_DATE"), New System.Data.OleDb.OleDbParameter("CA_DMV_RECORD", System.Data.OleDb.OleDbType.[Boolean], 2, "CA_DMV_RECORD"), New System.Data.OleDb.OleDbParameter("CA_INF1126_PRINT", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "CA_INF1126_PRINT"), New System.Data.OleDb.OleDbParameter("CA_INF1126_RETURN", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "CA_INF1126_RETURN"), New System.Data.OleDb.OleDbParameter("CA_INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "CA_INVOICE_NUMBER"), New System.Data.OleDb.OleDbParameter("CA_LIEN_SALE_APPROVED", System.Data.OleDb.OleDbType.[Boolean], 2, "CA_LIEN_SALE_APPROVED"), New System.Data.OleDb.OleDbParameter("CA_LSA_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "CA_LSA_DATE"), New System.Data.OleDb.OleDbParameter("CA_LSU_CONTACTED", System.Data.OleDb.OleDbType.[Boolean], 2, "CA_LSU_CONTACTED"), New System.Data.OleDb.OleDbParameter("CA_OPP_CLEAR_COURT", System.Data.OleDb.OleDbType.[Boolean], 2, "CA_OPP_CLEAR_COURT"), New System.Data.OleDb.OleDbParameter("CA_OPP_CLEAR_CVC22851", System.Data.OleDb.OleDbType.[Boolean], 2, "CA_OPP_CLEAR_CVC22851"), New System.Data.OleDb.OleDbParameter("CA_OPP_CLEAR_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "CA_OPP_CLEAR_DATE"), New System.Data.OleDb.OleDbParameter("CA_OPP_CLEAR_RELEASE", System.Data.OleDb.OleDbType.[Boolean], 2, "CA_OPP_CLEAR_RELEASE"), New System.Data.OleDb.OleDbParameter("CA_OPP_REQUEST_LS", System.Data.OleDb.OleDbType.[Boolean], 2, "CA_OPP_REQUEST_LS"), New System.Data.OleDb.OleDbParameter("CA_OPP_REQUEST_LS_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "CA_OPP_REQUEST_LS_DATE"), New System.Data.OleDb.OleDbParameter("CA_OPPOSITION", System.Data.OleDb.OleDbType.[Boolean], 2, "CA_OPPOSITION"), New System.Data.OleDb.OleDbParameter("CA_OPPOSITION_CLEARED", System.Data.OleDb.OleDbType.[Boolean], 2, "CA_OPPOSITION_CLEARED"), New System.Data.OleDb.OleDbParameter("CA_OPPOSITION_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "CA_OPPOSITION_DATE"), New System.Data.OleDb.OleDbParameter("CA_REG6xx_PRINT", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "CA_REG6xx_PRINT"), New System.Data.OleDb.OleDbParameter("CA_STOP", System.Data.OleDb.OleDbType.[Boolean], 2, "CA_STOP"), New System.Data.OleDb.OleDbParameter("CA_STOP_CLEARED", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "CA_STOP_CLEARED")})
        '
        'OleDbSelectCommand6
        '
        Me.OleDbSelectCommand6.CommandText = resources.GetString("OleDbSelectCommand6.CommandText")
        Me.OleDbSelectCommand6.Connection = Me.OleDbConnection1
        '
        'OleDbUpdateCommand5
        '
        Me.OleDbUpdateCommand5.CommandText = resources.GetString("OleDbUpdateCommand5.CommandText")
        Me.OleDbUpdateCommand5.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand5.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("CA_ADVERTISE_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "CA_ADVERTISE_DATE"), New System.Data.OleDb.OleDbParameter("CA_COURT_ACTION_FILED", System.Data.OleDb.OleDbType.[Boolean], 2, "CA_COURT_ACTION_FILED"), New System.Data.OleDb.OleDbParameter("CA_COURT_FILE_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "CA_COURT_FILE_DATE"), New System.Data.OleDb.OleDbParameter("CA_DMV_RECORD", System.Data.OleDb.OleDbType.[Boolean], 2, "CA_DMV_RECORD"), New System.Data.OleDb.OleDbParameter("CA_INF1126_PRINT", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "CA_INF1126_PRINT"), New System.Data.OleDb.OleDbParameter("CA_INF1126_RETURN", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "CA_INF1126_RETURN"), New System.Data.OleDb.OleDbParameter("CA_INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "CA_INVOICE_NUMBER"), New System.Data.OleDb.OleDbParameter("CA_LIEN_SALE_APPROVED", System.Data.OleDb.OleDbType.[Boolean], 2, "CA_LIEN_SALE_APPROVED"), New System.Data.OleDb.OleDbParameter("CA_LSA_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "CA_LSA_DATE"), New System.Data.OleDb.OleDbParameter("CA_LSU_CONTACTED", System.Data.OleDb.OleDbType.[Boolean], 2, "CA_LSU_CONTACTED"), New System.Data.OleDb.OleDbParameter("CA_OPP_CLEAR_COURT", System.Data.OleDb.OleDbType.[Boolean], 2, "CA_OPP_CLEAR_COURT"), New System.Data.OleDb.OleDbParameter("CA_OPP_CLEAR_CVC22851", System.Data.OleDb.OleDbType.[Boolean], 2, "CA_OPP_CLEAR_CVC22851"), New System.Data.OleDb.OleDbParameter("CA_OPP_CLEAR_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "CA_OPP_CLEAR_DATE"), New System.Data.OleDb.OleDbParameter("CA_OPP_CLEAR_RELEASE", System.Data.OleDb.OleDbType.[Boolean], 2, "CA_OPP_CLEAR_RELEASE"), New System.Data.OleDb.OleDbParameter("CA_OPP_REQUEST_LS", System.Data.OleDb.OleDbType.[Boolean], 2, "CA_OPP_REQUEST_LS"), New System.Data.OleDb.OleDbParameter("CA_OPP_REQUEST_LS_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "CA_OPP_REQUEST_LS_DATE"), New System.Data.OleDb.OleDbParameter("CA_OPPOSITION", System.Data.OleDb.OleDbType.[Boolean], 2, "CA_OPPOSITION"), New System.Data.OleDb.OleDbParameter("CA_OPPOSITION_CLEARED", System.Data.OleDb.OleDbType.[Boolean], 2, "CA_OPPOSITION_CLEARED"), New System.Data.OleDb.OleDbParameter("CA_OPPOSITION_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "CA_OPPOSITION_DATE"), New System.Data.OleDb.OleDbParameter("CA_REG6xx_PRINT", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "CA_REG6xx_PRINT"), New System.Data.OleDb.OleDbParameter("CA_STOP", System.Data.OleDb.OleDbType.[Boolean], 2, "CA_STOP"), New System.Data.OleDb.OleDbParameter("CA_STOP_CLEARED", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "CA_STOP_CLEARED"), New System.Data.OleDb.OleDbParameter("Original_CA_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CA_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'DA_tbl_COMPANY_INFO
        '
        Me.DA_tbl_COMPANY_INFO.DeleteCommand = Me.OleDbDeleteCommand
        Me.DA_tbl_COMPANY_INFO.InsertCommand = Me.OleDbInsertCommand
        Me.DA_tbl_COMPANY_INFO.SelectCommand = Me.OleDbSelectCommand7
        Me.DA_tbl_COMPANY_INFO.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_COMPANY_INFO", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("AUCTION_ADDRESS", "AUCTION_ADDRESS"), New System.Data.Common.DataColumnMapping("AUCTION_CITY", "AUCTION_CITY"), New System.Data.Common.DataColumnMapping("AUCTION_STATE", "AUCTION_STATE"), New System.Data.Common.DataColumnMapping("AUCTION_TIME", "AUCTION_TIME"), New System.Data.Common.DataColumnMapping("AUCTION_ZIP", "AUCTION_ZIP"), New System.Data.Common.DataColumnMapping("AUTHORIZED_AGENT", "AUTHORIZED_AGENT"), New System.Data.Common.DataColumnMapping("BASE_RATE", "BASE_RATE"), New System.Data.Common.DataColumnMapping("COMPANY_COUNTY", "COMPANY_COUNTY"), New System.Data.Common.DataColumnMapping("COMPANY_FAX", "COMPANY_FAX"), New System.Data.Common.DataColumnMapping("COMPANY_NAME", "COMPANY_NAME"), New System.Data.Common.DataColumnMapping("COMPANY_PHONE", "COMPANY_PHONE"), New System.Data.Common.DataColumnMapping("COMPANY_STATE", "COMPANY_STATE"), New System.Data.Common.DataColumnMapping("FINANCE_CHARGE", "FINANCE_CHARGE"), New System.Data.Common.DataColumnMapping("LATE_FEE", "LATE_FEE"), New System.Data.Common.DataColumnMapping("MAILING_ADDRESS", "MAILING_ADDRESS"), New System.Data.Common.DataColumnMapping("MAILING_CITY", "MAILING_CITY"), New System.Data.Common.DataColumnMapping("MAILING_STATE", "MAILING_STATE"), New System.Data.Common.DataColumnMapping("MAILING_ZIP", "MAILING_ZIP"), New System.Data.Common.DataColumnMapping("MILEAGE_RATE", "MILEAGE_RATE"), New System.Data.Common.DataColumnMapping("RTTO", "RTTO"), New System.Data.Common.DataColumnMapping("STREET_ADDRESS", "STREET_ADDRESS"), New System.Data.Common.DataColumnMapping("STREET_CITY", "STREET_CITY"), New System.Data.Common.DataColumnMapping("STREET_STATE", "STREET_STATE"), New System.Data.Common.DataColumnMapping("STREET_ZIP", "STREET_ZIP"), New System.Data.Common.DataColumnMapping("TAX_ID", "TAX_ID"), New System.Data.Common.DataColumnMapping("TAX_RATE", "TAX_RATE"), New System.Data.Common.DataColumnMapping("SECURITY_PWD_RESET", "SECURITY_PWD_RESET"), New System.Data.Common.DataColumnMapping("SECURITY_PWD_LIMIT_TIME", "SECURITY_PWD_LIMIT_TIME"), New System.Data.Common.DataColumnMapping("SECURITY_PWD_LIMIT_QTY", "SECURITY_PWD_LIMIT_QTY"), New System.Data.Common.DataColumnMapping("SECURITY_PWD_MINIMUM", "SECURITY_PWD_MINIMUM"), New System.Data.Common.DataColumnMapping("SECURITY_PWD_STRONG", "SECURITY_PWD_STRONG")})})
        Me.DA_tbl_COMPANY_INFO.UpdateCommand = Me.OleDbUpdateCommand
        '
        'OleDbSelectCommand7
        '
        Me.OleDbSelectCommand7.CommandText = resources.GetString("OleDbSelectCommand7.CommandText")
        Me.OleDbSelectCommand7.Connection = Me.OleDbConnection1
        '
        'DA_tbl_CHARGES
        '
        Me.DA_tbl_CHARGES.DeleteCommand = Me.OleDbDeleteCommand7
        Me.DA_tbl_CHARGES.InsertCommand = Me.OleDbInsertCommand7
        Me.DA_tbl_CHARGES.SelectCommand = Me.OleDbSelectCommand8
        Me.DA_tbl_CHARGES.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_CHARGES", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("CHARGE_BASE", "CHARGE_BASE"), New System.Data.Common.DataColumnMapping("CHARGE_CODE", "CHARGE_CODE"), New System.Data.Common.DataColumnMapping("CHARGE_DESCRIPTION", "CHARGE_DESCRIPTION"), New System.Data.Common.DataColumnMapping("CHARGE_TAX", "CHARGE_TAX")})})
        Me.DA_tbl_CHARGES.UpdateCommand = Me.OleDbUpdateCommand7
        '
        'OleDbDeleteCommand7
        '
        Me.OleDbDeleteCommand7.CommandText = "DELETE FROM tbl_CHARGES WHERE (CHARGE_CODE = ?)"
        Me.OleDbDeleteCommand7.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand7.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_CHARGE_CODE", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CHARGE_CODE", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbInsertCommand7
        '
        Me.OleDbInsertCommand7.CommandText = "INSERT INTO tbl_CHARGES(CHARGE_BASE, CHARGE_CODE, CHARGE_DESCRIPTION, CHARGE_TAX)" &
    " VALUES (?, ?, ?, ?)"
        Me.OleDbInsertCommand7.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand7.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("CHARGE_BASE", System.Data.OleDb.OleDbType.Currency, 0, "CHARGE_BASE"), New System.Data.OleDb.OleDbParameter("CHARGE_CODE", System.Data.OleDb.OleDbType.VarWChar, 50, "CHARGE_CODE"), New System.Data.OleDb.OleDbParameter("CHARGE_DESCRIPTION", System.Data.OleDb.OleDbType.VarWChar, 50, "CHARGE_DESCRIPTION"), New System.Data.OleDb.OleDbParameter("CHARGE_TAX", System.Data.OleDb.OleDbType.[Boolean], 2, "CHARGE_TAX")})
        '
        'OleDbSelectCommand8
        '
        Me.OleDbSelectCommand8.CommandText = "SELECT CHARGE_BASE, CHARGE_CODE, CHARGE_DESCRIPTION, CHARGE_TAX FROM tbl_CHARGES"
        Me.OleDbSelectCommand8.Connection = Me.OleDbConnection1
        '
        'OleDbUpdateCommand7
        '
        Me.OleDbUpdateCommand7.CommandText = "UPDATE tbl_CHARGES SET CHARGE_BASE = ?, CHARGE_CODE = ?, CHARGE_DESCRIPTION = ?," &
    " CHARGE_TAX = ? WHERE (CHARGE_CODE = ?)"
        Me.OleDbUpdateCommand7.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand7.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("CHARGE_BASE", System.Data.OleDb.OleDbType.Currency, 0, "CHARGE_BASE"), New System.Data.OleDb.OleDbParameter("CHARGE_CODE", System.Data.OleDb.OleDbType.VarWChar, 50, "CHARGE_CODE"), New System.Data.OleDb.OleDbParameter("CHARGE_DESCRIPTION", System.Data.OleDb.OleDbType.VarWChar, 50, "CHARGE_DESCRIPTION"), New System.Data.OleDb.OleDbParameter("CHARGE_TAX", System.Data.OleDb.OleDbType.[Boolean], 2, "CHARGE_TAX"), New System.Data.OleDb.OleDbParameter("Original_CHARGE_CODE", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CHARGE_CODE", System.Data.DataRowVersion.Original, Nothing)})
        '
        'DA_tbl_CHARGES_IMPOUND
        '
        Me.DA_tbl_CHARGES_IMPOUND.DeleteCommand = Me.OleDbDeleteCommand8
        Me.DA_tbl_CHARGES_IMPOUND.InsertCommand = Me.OleDbInsertCommand8
        Me.DA_tbl_CHARGES_IMPOUND.SelectCommand = Me.OleDbSelectCommand9
        Me.DA_tbl_CHARGES_IMPOUND.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_CHARGES_IMPOUND", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("CHARGE_BASE_RATE", "CHARGE_BASE_RATE"), New System.Data.Common.DataColumnMapping("CHARGE_CODE", "CHARGE_CODE"), New System.Data.Common.DataColumnMapping("CHARGE_COMMISSION", "CHARGE_COMMISSION"), New System.Data.Common.DataColumnMapping("CHARGE_DESCRIPTION", "CHARGE_DESCRIPTION"), New System.Data.Common.DataColumnMapping("CHARGE_ID", "CHARGE_ID"), New System.Data.Common.DataColumnMapping("CHARGE_QTY", "CHARGE_QTY"), New System.Data.Common.DataColumnMapping("CHARGE_TAX_RATE", "CHARGE_TAX_RATE"), New System.Data.Common.DataColumnMapping("INVOICE_NUMBER", "INVOICE_NUMBER")})})
        Me.DA_tbl_CHARGES_IMPOUND.UpdateCommand = Me.OleDbUpdateCommand8
        '
        'OleDbDeleteCommand8
        '
        Me.OleDbDeleteCommand8.CommandText = "DELETE FROM tbl_CHARGES_IMPOUND WHERE (CHARGE_ID = ?)"
        Me.OleDbDeleteCommand8.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand8.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_CHARGE_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CHARGE_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbInsertCommand8
        '
        Me.OleDbInsertCommand8.CommandText = "INSERT INTO tbl_CHARGES_IMPOUND(CHARGE_BASE_RATE, CHARGE_CODE, CHARGE_COMMISSION" &
    ", CHARGE_DESCRIPTION, CHARGE_QTY, CHARGE_TAX_RATE, INVOICE_NUMBER) VALUES (?, ?, " &
    "?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand8.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand8.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("CHARGE_BASE_RATE", System.Data.OleDb.OleDbType.Currency, 0, "CHARGE_BASE_RATE"), New System.Data.OleDb.OleDbParameter("CHARGE_CODE", System.Data.OleDb.OleDbType.VarWChar, 50, "CHARGE_CODE"), New System.Data.OleDb.OleDbParameter("CHARGE_COMMISSION", System.Data.OleDb.OleDbType.[Boolean], 2, "CHARGE_COMMISSION"), New System.Data.OleDb.OleDbParameter("CHARGE_DESCRIPTION", System.Data.OleDb.OleDbType.VarWChar, 50, "CHARGE_DESCRIPTION"), New System.Data.OleDb.OleDbParameter("CHARGE_QTY", System.Data.OleDb.OleDbType.[Single], 0, "CHARGE_QTY"), New System.Data.OleDb.OleDbParameter("CHARGE_TAX_RATE", System.Data.OleDb.OleDbType.[Single], 0, "CHARGE_TAX_RATE"), New System.Data.OleDb.OleDbParameter("INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "INVOICE_NUMBER")})
        '
        'OleDbSelectCommand9
        '
        Me.OleDbSelectCommand9.CommandText = "SELECT CHARGE_BASE_RATE, CHARGE_CODE, CHARGE_COMMISSION, CHARGE_DESCRIPTION, CHA" &
    "RGE_ID, CHARGE_QTY, CHARGE_TAX_RATE, INVOICE_NUMBER FROM tbl_CHARGES_IMPOUND"
        Me.OleDbSelectCommand9.Connection = Me.OleDbConnection1
        '
        'OleDbUpdateCommand8
        '
        Me.OleDbUpdateCommand8.CommandText = "UPDATE tbl_CHARGES_IMPOUND SET CHARGE_BASE_RATE = ?, CHARGE_CODE = ?, CHARGE_COMM" &
    "ISSION = ?, CHARGE_DESCRIPTION = ?, CHARGE_QTY = ?, CHARGE_TAX_RATE = ?, INVOICE" &
    "_NUMBER = ? WHERE (CHARGE_ID = ?)"
        Me.OleDbUpdateCommand8.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand8.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("CHARGE_BASE_RATE", System.Data.OleDb.OleDbType.Currency, 0, "CHARGE_BASE_RATE"), New System.Data.OleDb.OleDbParameter("CHARGE_CODE", System.Data.OleDb.OleDbType.VarWChar, 50, "CHARGE_CODE"), New System.Data.OleDb.OleDbParameter("CHARGE_COMMISSION", System.Data.OleDb.OleDbType.[Boolean], 2, "CHARGE_COMMISSION"), New System.Data.OleDb.OleDbParameter("CHARGE_DESCRIPTION", System.Data.OleDb.OleDbType.VarWChar, 50, "CHARGE_DESCRIPTION"), New System.Data.OleDb.OleDbParameter("CHARGE_QTY", System.Data.OleDb.OleDbType.[Single], 0, "CHARGE_QTY"), New System.Data.OleDb.OleDbParameter("CHARGE_TAX_RATE", System.Data.OleDb.OleDbType.[Single], 0, "CHARGE_TAX_RATE"), New System.Data.OleDb.OleDbParameter("INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "INVOICE_NUMBER"), New System.Data.OleDb.OleDbParameter("Original_CHARGE_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CHARGE_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'DA_tbl_BILLING
        '
        Me.DA_tbl_BILLING.DeleteCommand = Me.OleDbDeleteCommand9
        Me.DA_tbl_BILLING.InsertCommand = Me.OleDbInsertCommand9
        Me.DA_tbl_BILLING.SelectCommand = Me.OleDbSelectCommand10
        Me.DA_tbl_BILLING.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_BILLING", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("BILLING_ACCT_REP", "BILLING_ACCT_REP"), New System.Data.Common.DataColumnMapping("BILLING_ADDRESS", "BILLING_ADDRESS"), New System.Data.Common.DataColumnMapping("BILLING_BASE", "BILLING_BASE"), New System.Data.Common.DataColumnMapping("BILLING_BILLING_ADDRESS", "BILLING_BILLING_ADDRESS"), New System.Data.Common.DataColumnMapping("BILLING_BILLING_CITY", "BILLING_BILLING_CITY"), New System.Data.Common.DataColumnMapping("BILLING_BILLING_STATE", "BILLING_BILLING_STATE"), New System.Data.Common.DataColumnMapping("BILLING_BILLING_ZIP", "BILLING_BILLING_ZIP"), New System.Data.Common.DataColumnMapping("BILLING_CITY", "BILLING_CITY"), New System.Data.Common.DataColumnMapping("BILLING_CODE", "BILLING_CODE"), New System.Data.Common.DataColumnMapping("BILLING_COMMENTS", "BILLING_COMMENTS"), New System.Data.Common.DataColumnMapping("BILLING_COMPANY", "BILLING_COMPANY"), New System.Data.Common.DataColumnMapping("BILLING_DISCOUNT", "BILLING_DISCOUNT"), New System.Data.Common.DataColumnMapping("BILLING_DROP_RATE", "BILLING_DROP_RATE"), New System.Data.Common.DataColumnMapping("BILLING_EMAIL", "BILLING_EMAIL"), New System.Data.Common.DataColumnMapping("BILLING_FAX", "BILLING_FAX"), New System.Data.Common.DataColumnMapping("BILLING_MAILING_ADDRESS", "BILLING_MAILING_ADDRESS"), New System.Data.Common.DataColumnMapping("BILLING_MAILING_CITY", "BILLING_MAILING_CITY"), New System.Data.Common.DataColumnMapping("BILLING_MAILING_STATE", "BILLING_MAILING_STATE"), New System.Data.Common.DataColumnMapping("BILLING_MAILING_ZIP", "BILLING_MAILING_ZIP"), New System.Data.Common.DataColumnMapping("BILLING_METHOD", "BILLING_METHOD"), New System.Data.Common.DataColumnMapping("BILLING_NAME", "BILLING_NAME"), New System.Data.Common.DataColumnMapping("BILLING_PHONE", "BILLING_PHONE"), New System.Data.Common.DataColumnMapping("BILLING_PICKUP_RATE", "BILLING_PICKUP_RATE"), New System.Data.Common.DataColumnMapping("BILLING_RATE", "BILLING_RATE"), New System.Data.Common.DataColumnMapping("BILLING_SPID", "BILLING_SPID"), New System.Data.Common.DataColumnMapping("BILLING_STATE", "BILLING_STATE"), New System.Data.Common.DataColumnMapping("BILLING_ZIP", "BILLING_ZIP"), New System.Data.Common.DataColumnMapping("INACTIVE", "INACTIVE")})})
        Me.DA_tbl_BILLING.UpdateCommand = Me.OleDbUpdateCommand9
        '
        'OleDbDeleteCommand9
        '
        Me.OleDbDeleteCommand9.CommandText = "DELETE FROM tbl_BILLING WHERE (BILLING_CODE = ?)"
        Me.OleDbDeleteCommand9.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand9.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_BILLING_CODE", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "BILLING_CODE", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbInsertCommand9
        '
        Me.OleDbInsertCommand9.CommandText = resources.GetString("OleDbInsertCommand9.CommandText")
        Me.OleDbInsertCommand9.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand9.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("BILLING_ACCT_REP", System.Data.OleDb.OleDbType.VarWChar, 50, "BILLING_ACCT_REP"), New System.Data.OleDb.OleDbParameter("BILLING_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 255, "BILLING_ADDRESS"), New System.Data.OleDb.OleDbParameter("BILLING_BASE", System.Data.OleDb.OleDbType.Currency, 0, "BILLING_BASE"), New System.Data.OleDb.OleDbParameter("BILLING_BILLING_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 255, "BILLING_BILLING_ADDRESS"), New System.Data.OleDb.OleDbParameter("BILLING_BILLING_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "BILLING_BILLING_CITY"), New System.Data.OleDb.OleDbParameter("BILLING_BILLING_STATE", System.Data.OleDb.OleDbType.VarWChar, 25, "BILLING_BILLING_STATE"), New System.Data.OleDb.OleDbParameter("BILLING_BILLING_ZIP", System.Data.OleDb.OleDbType.VarWChar, 12, "BILLING_BILLING_ZIP"), New System.Data.OleDb.OleDbParameter("BILLING_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "BILLING_CITY"), New System.Data.OleDb.OleDbParameter("BILLING_CODE", System.Data.OleDb.OleDbType.VarWChar, 50, "BILLING_CODE"), New System.Data.OleDb.OleDbParameter("BILLING_COMMENTS", System.Data.OleDb.OleDbType.VarWChar, 255, "BILLING_COMMENTS"), New System.Data.OleDb.OleDbParameter("BILLING_COMPANY", System.Data.OleDb.OleDbType.VarWChar, 50, "BILLING_COMPANY"), New System.Data.OleDb.OleDbParameter("BILLING_DISCOUNT", System.Data.OleDb.OleDbType.[Double], 0, "BILLING_DISCOUNT"), New System.Data.OleDb.OleDbParameter("BILLING_DROP_RATE", System.Data.OleDb.OleDbType.Currency, 0, "BILLING_DROP_RATE"), New System.Data.OleDb.OleDbParameter("BILLING_EMAIL", System.Data.OleDb.OleDbType.VarWChar, 75, "BILLING_EMAIL"), New System.Data.OleDb.OleDbParameter("BILLING_FAX", System.Data.OleDb.OleDbType.VarWChar, 20, "BILLING_FAX"), New System.Data.OleDb.OleDbParameter("BILLING_MAILING_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 255, "BILLING_MAILING_ADDRESS"), New System.Data.OleDb.OleDbParameter("BILLING_MAILING_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "BILLING_MAILING_CITY"), New System.Data.OleDb.OleDbParameter("BILLING_MAILING_STATE", System.Data.OleDb.OleDbType.VarWChar, 25, "BILLING_MAILING_STATE"), New System.Data.OleDb.OleDbParameter("BILLING_MAILING_ZIP", System.Data.OleDb.OleDbType.VarWChar, 12, "BILLING_MAILING_ZIP"), New System.Data.OleDb.OleDbParameter("BILLING_METHOD", System.Data.OleDb.OleDbType.VarWChar, 50, "BILLING_METHOD"), New System.Data.OleDb.OleDbParameter("BILLING_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "BILLING_NAME"), New System.Data.OleDb.OleDbParameter("BILLING_PHONE", System.Data.OleDb.OleDbType.VarWChar, 20, "BILLING_PHONE"), New System.Data.OleDb.OleDbParameter("BILLING_PICKUP_RATE", System.Data.OleDb.OleDbType.Currency, 0, "BILLING_PICKUP_RATE"), New System.Data.OleDb.OleDbParameter("BILLING_RATE", System.Data.OleDb.OleDbType.Currency, 0, "BILLING_RATE"), New System.Data.OleDb.OleDbParameter("BILLING_SPID", System.Data.OleDb.OleDbType.VarWChar, 25, "BILLING_SPID"), New System.Data.OleDb.OleDbParameter("BILLING_STATE", System.Data.OleDb.OleDbType.VarWChar, 25, "BILLING_STATE"), New System.Data.OleDb.OleDbParameter("BILLING_ZIP", System.Data.OleDb.OleDbType.VarWChar, 12, "BILLING_ZIP"), New System.Data.OleDb.OleDbParameter("INACTIVE", System.Data.OleDb.OleDbType.[Boolean], 2, "INACTIVE")})
        '
        'OleDbSelectCommand10
        '
        Me.OleDbSelectCommand10.CommandText = resources.GetString("OleDbSelectCommand10.CommandText")
        Me.OleDbSelectCommand10.Connection = Me.OleDbConnection1
        '
        'OleDbUpdateCommand9
        '
        Me.OleDbUpdateCommand9.CommandText = resources.GetString("OleDbUpdateCommand9.CommandText")
        Me.OleDbUpdateCommand9.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand9.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("BILLING_ACCT_REP", System.Data.OleDb.OleDbType.VarWChar, 50, "BILLING_ACCT_REP"), New System.Data.OleDb.OleDbParameter("BILLING_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 255, "BILLING_ADDRESS"), New System.Data.OleDb.OleDbParameter("BILLING_BASE", System.Data.OleDb.OleDbType.Currency, 0, "BILLING_BASE"), New System.Data.OleDb.OleDbParameter("BILLING_BILLING_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 255, "BILLING_BILLING_ADDRESS"), New System.Data.OleDb.OleDbParameter("BILLING_BILLING_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "BILLING_BILLING_CITY"), New System.Data.OleDb.OleDbParameter("BILLING_BILLING_STATE", System.Data.OleDb.OleDbType.VarWChar, 25, "BILLING_BILLING_STATE"), New System.Data.OleDb.OleDbParameter("BILLING_BILLING_ZIP", System.Data.OleDb.OleDbType.VarWChar, 12, "BILLING_BILLING_ZIP"), New System.Data.OleDb.OleDbParameter("BILLING_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "BILLING_CITY"), New System.Data.OleDb.OleDbParameter("BILLING_CODE", System.Data.OleDb.OleDbType.VarWChar, 50, "BILLING_CODE"), New System.Data.OleDb.OleDbParameter("BILLING_COMMENTS", System.Data.OleDb.OleDbType.VarWChar, 255, "BILLING_COMMENTS"), New System.Data.OleDb.OleDbParameter("BILLING_COMPANY", System.Data.OleDb.OleDbType.VarWChar, 50, "BILLING_COMPANY"), New System.Data.OleDb.OleDbParameter("BILLING_DISCOUNT", System.Data.OleDb.OleDbType.[Double], 0, "BILLING_DISCOUNT"), New System.Data.OleDb.OleDbParameter("BILLING_DROP_RATE", System.Data.OleDb.OleDbType.Currency, 0, "BILLING_DROP_RATE"), New System.Data.OleDb.OleDbParameter("BILLING_EMAIL", System.Data.OleDb.OleDbType.VarWChar, 75, "BILLING_EMAIL"), New System.Data.OleDb.OleDbParameter("BILLING_FAX", System.Data.OleDb.OleDbType.VarWChar, 20, "BILLING_FAX"), New System.Data.OleDb.OleDbParameter("BILLING_MAILING_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 255, "BILLING_MAILING_ADDRESS"), New System.Data.OleDb.OleDbParameter("BILLING_MAILING_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "BILLING_MAILING_CITY"), New System.Data.OleDb.OleDbParameter("BILLING_MAILING_STATE", System.Data.OleDb.OleDbType.VarWChar, 25, "BILLING_MAILING_STATE"), New System.Data.OleDb.OleDbParameter("BILLING_MAILING_ZIP", System.Data.OleDb.OleDbType.VarWChar, 12, "BILLING_MAILING_ZIP"), New System.Data.OleDb.OleDbParameter("BILLING_METHOD", System.Data.OleDb.OleDbType.VarWChar, 50, "BILLING_METHOD"), New System.Data.OleDb.OleDbParameter("BILLING_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "BILLING_NAME"), New System.Data.OleDb.OleDbParameter("BILLING_PHONE", System.Data.OleDb.OleDbType.VarWChar, 20, "BILLING_PHONE"), New System.Data.OleDb.OleDbParameter("BILLING_PICKUP_RATE", System.Data.OleDb.OleDbType.Currency, 0, "BILLING_PICKUP_RATE"), New System.Data.OleDb.OleDbParameter("BILLING_RATE", System.Data.OleDb.OleDbType.Currency, 0, "BILLING_RATE"), New System.Data.OleDb.OleDbParameter("BILLING_SPID", System.Data.OleDb.OleDbType.VarWChar, 25, "BILLING_SPID"), New System.Data.OleDb.OleDbParameter("BILLING_STATE", System.Data.OleDb.OleDbType.VarWChar, 25, "BILLING_STATE"), New System.Data.OleDb.OleDbParameter("BILLING_ZIP", System.Data.OleDb.OleDbType.VarWChar, 12, "BILLING_ZIP"), New System.Data.OleDb.OleDbParameter("INACTIVE", System.Data.OleDb.OleDbType.[Boolean], 2, "INACTIVE"), New System.Data.OleDb.OleDbParameter("Original_BILLING_CODE", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "BILLING_CODE", System.Data.DataRowVersion.Original, Nothing)})
        '
        'DA_tbl_PAYMENTS_IMPOUND
        '
        Me.DA_tbl_PAYMENTS_IMPOUND.DeleteCommand = Me.OleDbDeleteCommand10
        Me.DA_tbl_PAYMENTS_IMPOUND.InsertCommand = Me.OleDbInsertCommand10
        Me.DA_tbl_PAYMENTS_IMPOUND.SelectCommand = Me.OleDbSelectCommand11
        Me.DA_tbl_PAYMENTS_IMPOUND.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_PAYMENTS_IMPOUND", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("INVOICE_NUMBER", "INVOICE_NUMBER"), New System.Data.Common.DataColumnMapping("PAYMENT_BASE_AMOUNT", "PAYMENT_BASE_AMOUNT"), New System.Data.Common.DataColumnMapping("PAYMENT_CASH", "PAYMENT_CASH"), New System.Data.Common.DataColumnMapping("PAYMENT_CHECK", "PAYMENT_CHECK"), New System.Data.Common.DataColumnMapping("PAYMENT_CHECK_NAME", "PAYMENT_CHECK_NAME"), New System.Data.Common.DataColumnMapping("PAYMENT_CHECK_NUMBER", "PAYMENT_CHECK_NUMBER"), New System.Data.Common.DataColumnMapping("PAYMENT_CREDIT_CARD", "PAYMENT_CREDIT_CARD"), New System.Data.Common.DataColumnMapping("PAYMENT_CREDIT_CARD_NAME", "PAYMENT_CREDIT_CARD_NAME"), New System.Data.Common.DataColumnMapping("PAYMENT_CREDIT_CARD_TYPE", "PAYMENT_CREDIT_CARD_TYPE"), New System.Data.Common.DataColumnMapping("PAYMENT_DATE", "PAYMENT_DATE"), New System.Data.Common.DataColumnMapping("PAYMENT_ID", "PAYMENT_ID"), New System.Data.Common.DataColumnMapping("PAYMENT_RECEIVED_ID", "PAYMENT_RECEIVED_ID"), New System.Data.Common.DataColumnMapping("PAYMENT_TAX_PAID", "PAYMENT_TAX_PAID")})})
        Me.DA_tbl_PAYMENTS_IMPOUND.UpdateCommand = Me.OleDbUpdateCommand10
        '
        'OleDbDeleteCommand10
        '
        Me.OleDbDeleteCommand10.CommandText = "DELETE FROM tbl_PAYMENTS_IMPOUND WHERE (PAYMENT_ID = ?)"
        Me.OleDbDeleteCommand10.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand10.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_PAYMENT_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PAYMENT_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbInsertCommand10
        '
        Me.OleDbInsertCommand10.CommandText = resources.GetString("OleDbInsertCommand10.CommandText")
        Me.OleDbInsertCommand10.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand10.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "INVOICE_NUMBER"), New System.Data.OleDb.OleDbParameter("PAYMENT_BASE_AMOUNT", System.Data.OleDb.OleDbType.Currency, 0, "PAYMENT_BASE_AMOUNT"), New System.Data.OleDb.OleDbParameter("PAYMENT_CASH", System.Data.OleDb.OleDbType.[Boolean], 2, "PAYMENT_CASH"), New System.Data.OleDb.OleDbParameter("PAYMENT_CHECK", System.Data.OleDb.OleDbType.[Boolean], 2, "PAYMENT_CHECK"), New System.Data.OleDb.OleDbParameter("PAYMENT_CHECK_NAME", System.Data.OleDb.OleDbType.VarWChar, 100, "PAYMENT_CHECK_NAME"), New System.Data.OleDb.OleDbParameter("PAYMENT_CHECK_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "PAYMENT_CHECK_NUMBER"), New System.Data.OleDb.OleDbParameter("PAYMENT_CREDIT_CARD", System.Data.OleDb.OleDbType.[Boolean], 2, "PAYMENT_CREDIT_CARD"), New System.Data.OleDb.OleDbParameter("PAYMENT_CREDIT_CARD_NAME", System.Data.OleDb.OleDbType.VarWChar, 100, "PAYMENT_CREDIT_CARD_NAME"), New System.Data.OleDb.OleDbParameter("PAYMENT_CREDIT_CARD_TYPE", System.Data.OleDb.OleDbType.VarWChar, 50, "PAYMENT_CREDIT_CARD_TYPE"), New System.Data.OleDb.OleDbParameter("PAYMENT_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "PAYMENT_DATE"), New System.Data.OleDb.OleDbParameter("PAYMENT_RECEIVED_ID", System.Data.OleDb.OleDbType.VarWChar, 24, "PAYMENT_RECEIVED_ID"), New System.Data.OleDb.OleDbParameter("PAYMENT_TAX_PAID", System.Data.OleDb.OleDbType.Currency, 0, "PAYMENT_TAX_PAID")})
        '
        'OleDbSelectCommand11
        '
        Me.OleDbSelectCommand11.CommandText = resources.GetString("OleDbSelectCommand11.CommandText")
        Me.OleDbSelectCommand11.Connection = Me.OleDbConnection1
        '
        'OleDbUpdateCommand10
        '
        Me.OleDbUpdateCommand10.CommandText = resources.GetString("OleDbUpdateCommand10.CommandText")
        Me.OleDbUpdateCommand10.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand10.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "INVOICE_NUMBER"), New System.Data.OleDb.OleDbParameter("PAYMENT_BASE_AMOUNT", System.Data.OleDb.OleDbType.Currency, 0, "PAYMENT_BASE_AMOUNT"), New System.Data.OleDb.OleDbParameter("PAYMENT_CASH", System.Data.OleDb.OleDbType.[Boolean], 2, "PAYMENT_CASH"), New System.Data.OleDb.OleDbParameter("PAYMENT_CHECK", System.Data.OleDb.OleDbType.[Boolean], 2, "PAYMENT_CHECK"), New System.Data.OleDb.OleDbParameter("PAYMENT_CHECK_NAME", System.Data.OleDb.OleDbType.VarWChar, 100, "PAYMENT_CHECK_NAME"), New System.Data.OleDb.OleDbParameter("PAYMENT_CHECK_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "PAYMENT_CHECK_NUMBER"), New System.Data.OleDb.OleDbParameter("PAYMENT_CREDIT_CARD", System.Data.OleDb.OleDbType.[Boolean], 2, "PAYMENT_CREDIT_CARD"), New System.Data.OleDb.OleDbParameter("PAYMENT_CREDIT_CARD_NAME", System.Data.OleDb.OleDbType.VarWChar, 100, "PAYMENT_CREDIT_CARD_NAME"), New System.Data.OleDb.OleDbParameter("PAYMENT_CREDIT_CARD_TYPE", System.Data.OleDb.OleDbType.VarWChar, 50, "PAYMENT_CREDIT_CARD_TYPE"), New System.Data.OleDb.OleDbParameter("PAYMENT_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "PAYMENT_DATE"), New System.Data.OleDb.OleDbParameter("PAYMENT_RECEIVED_ID", System.Data.OleDb.OleDbType.VarWChar, 24, "PAYMENT_RECEIVED_ID"), New System.Data.OleDb.OleDbParameter("PAYMENT_TAX_PAID", System.Data.OleDb.OleDbType.Currency, 0, "PAYMENT_TAX_PAID"), New System.Data.OleDb.OleDbParameter("Original_PAYMENT_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PAYMENT_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'DS_DLSConfig1
        '
        Me.DS_DLSConfig1.DataSetName = "DS_DLSConfig"
        Me.DS_DLSConfig1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_DLSConfig1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DS_IMP_Information1
        '
        Me.DS_IMP_Information1.DataSetName = "DS_IMP_Information"
        Me.DS_IMP_Information1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_IMP_Information1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DS_DLSData1
        '
        Me.DS_DLSData1.DataSetName = "DS_DLSData"
        Me.DS_DLSData1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_DLSData1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DS_IP1
        '
        Me.DS_IP1.DataSetName = "DS_IP"
        Me.DS_IP1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_IP1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DS_Linked_Files1
        '
        Me.DS_Linked_Files1.DataSetName = "DS_Linked_Files"
        Me.DS_Linked_Files1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_Linked_Files1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DS_tbl_LIEN_CA1
        '
        Me.DS_tbl_LIEN_CA1.DataSetName = "DS_tbl_LIEN_CA"
        Me.DS_tbl_LIEN_CA1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_LIEN_CA1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DS_tbl_COMPANY_INFO1
        '
        Me.DS_tbl_COMPANY_INFO1.DataSetName = "DS_tbl_COMPANY_INFO"
        Me.DS_tbl_COMPANY_INFO1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_COMPANY_INFO1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DS_tbl_CHARGES1
        '
        Me.DS_tbl_CHARGES1.DataSetName = "DS_tbl_CHARGES"
        Me.DS_tbl_CHARGES1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_CHARGES1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DS_tbl_CHARGES_IMPOUND1
        '
        Me.DS_tbl_CHARGES_IMPOUND1.DataSetName = "DS_tbl_CHARGES_IMPOUND"
        Me.DS_tbl_CHARGES_IMPOUND1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_CHARGES_IMPOUND1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DS_DLSData2
        '
        Me.DS_DLSData2.DataSetName = "DS_DLSData"
        Me.DS_DLSData2.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_DLSData2.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DS_tbl_BILLING1
        '
        Me.DS_tbl_BILLING1.DataSetName = "DS_tbl_BILLING"
        Me.DS_tbl_BILLING1.Locale = New System.Globalization.CultureInfo("en-US")

    End Sub

End Class
