Partial Class DSPInformation
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart6()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DSPInformation))
        '
        'DA_tbl_COMPANY_INFO
        '
        Me.DA_tbl_COMPANY_INFO.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_COMPANY_INFO", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("AUCTION_ADDRESS", "AUCTION_ADDRESS"), New System.Data.Common.DataColumnMapping("AUCTION_CITY", "AUCTION_CITY"), New System.Data.Common.DataColumnMapping("AUCTION_STATE", "AUCTION_STATE"), New System.Data.Common.DataColumnMapping("AUCTION_TIME", "AUCTION_TIME"), New System.Data.Common.DataColumnMapping("AUCTION_ZIP", "AUCTION_ZIP"), New System.Data.Common.DataColumnMapping("AUTHORIZED_AGENT", "AUTHORIZED_AGENT"), New System.Data.Common.DataColumnMapping("BASE_RATE", "BASE_RATE"), New System.Data.Common.DataColumnMapping("COMPANY_COUNTY", "COMPANY_COUNTY"), New System.Data.Common.DataColumnMapping("COMPANY_FAX", "COMPANY_FAX"), New System.Data.Common.DataColumnMapping("COMPANY_NAME", "COMPANY_NAME"), New System.Data.Common.DataColumnMapping("COMPANY_PHONE", "COMPANY_PHONE"), New System.Data.Common.DataColumnMapping("COMPANY_STATE", "COMPANY_STATE"), New System.Data.Common.DataColumnMapping("FINANCE_CHARGE", "FINANCE_CHARGE"), New System.Data.Common.DataColumnMapping("LATE_FEE", "LATE_FEE"), New System.Data.Common.DataColumnMapping("MAILING_ADDRESS", "MAILING_ADDRESS"), New System.Data.Common.DataColumnMapping("MAILING_CITY", "MAILING_CITY"), New System.Data.Common.DataColumnMapping("MAILING_STATE", "MAILING_STATE"), New System.Data.Common.DataColumnMapping("MAILING_ZIP", "MAILING_ZIP"), New System.Data.Common.DataColumnMapping("MILEAGE_RATE", "MILEAGE_RATE"), New System.Data.Common.DataColumnMapping("RTTO", "RTTO"), New System.Data.Common.DataColumnMapping("STREET_ADDRESS", "STREET_ADDRESS"), New System.Data.Common.DataColumnMapping("STREET_CITY", "STREET_CITY"), New System.Data.Common.DataColumnMapping("STREET_STATE", "STREET_STATE"), New System.Data.Common.DataColumnMapping("STREET_ZIP", "STREET_ZIP"), New System.Data.Common.DataColumnMapping("TAX_ID", "TAX_ID"), New System.Data.Common.DataColumnMapping("TAX_RATE", "TAX_RATE"), New System.Data.Common.DataColumnMapping("SECURITY_PWD_RESET", "SECURITY_PWD_RESET"), New System.Data.Common.DataColumnMapping("SECURITY_PWD_LIMIT_TIME", "SECURITY_PWD_LIMIT_TIME"), New System.Data.Common.DataColumnMapping("SECURITY_PWD_LIMIT_QTY", "SECURITY_PWD_LIMIT_QTY"), New System.Data.Common.DataColumnMapping("SECURITY_PWD_MINIMUM", "SECURITY_PWD_MINIMUM"), New System.Data.Common.DataColumnMapping("SECURITY_PWD_STRONG", "SECURITY_PWD_STRONG")})})
        Me.DA_tbl_COMPANY_INFO.UpdateCommand = Me.OleDbUpdateCommand4
        '
        'OleDbDeleteCommand4
        '
        Me.OleDbDeleteCommand4.CommandText = "DELETE FROM tbl_COMPANY_INFO" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "WHERE        (COMPANY_NAME = ?)"
        Me.OleDbDeleteCommand4.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand4.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("COMPANY_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "COMPANY_NAME", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbInsertCommand4
        '
        Me.OleDbInsertCommand4.CommandText = resources.GetString("OleDbInsertCommand4.CommandText")
        Me.OleDbInsertCommand4.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand4.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("AUCTION_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 50, "AUCTION_ADDRESS"), New System.Data.OleDb.OleDbParameter("AUCTION_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "AUCTION_CITY"), New System.Data.OleDb.OleDbParameter("AUCTION_STATE", System.Data.OleDb.OleDbType.VarWChar, 50, "AUCTION_STATE"), New System.Data.OleDb.OleDbParameter("AUCTION_TIME", System.Data.OleDb.OleDbType.VarWChar, 50, "AUCTION_TIME"), New System.Data.OleDb.OleDbParameter("AUCTION_ZIP", System.Data.OleDb.OleDbType.VarWChar, 50, "AUCTION_ZIP"), New System.Data.OleDb.OleDbParameter("AUTHORIZED_AGENT", System.Data.OleDb.OleDbType.VarWChar, 50, "AUTHORIZED_AGENT"), New System.Data.OleDb.OleDbParameter("BASE_RATE", System.Data.OleDb.OleDbType.[Single], 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(0, Byte), "BASE_RATE", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("COMPANY_COUNTY", System.Data.OleDb.OleDbType.VarWChar, 50, "COMPANY_COUNTY"), New System.Data.OleDb.OleDbParameter("COMPANY_FAX", System.Data.OleDb.OleDbType.VarWChar, 50, "COMPANY_FAX"), New System.Data.OleDb.OleDbParameter("COMPANY_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, "COMPANY_NAME"), New System.Data.OleDb.OleDbParameter("COMPANY_PHONE", System.Data.OleDb.OleDbType.VarWChar, 50, "COMPANY_PHONE"), New System.Data.OleDb.OleDbParameter("COMPANY_STATE", System.Data.OleDb.OleDbType.VarWChar, 3, "COMPANY_STATE"), New System.Data.OleDb.OleDbParameter("FINANCE_CHARGE", System.Data.OleDb.OleDbType.[Single], 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(0, Byte), "FINANCE_CHARGE", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("LATE_FEE", System.Data.OleDb.OleDbType.[Single], 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(0, Byte), "LATE_FEE", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("MAILING_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 50, "MAILING_ADDRESS"), New System.Data.OleDb.OleDbParameter("MAILING_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "MAILING_CITY"), New System.Data.OleDb.OleDbParameter("MAILING_STATE", System.Data.OleDb.OleDbType.VarWChar, 50, "MAILING_STATE"), New System.Data.OleDb.OleDbParameter("MAILING_ZIP", System.Data.OleDb.OleDbType.VarWChar, 50, "MAILING_ZIP"), New System.Data.OleDb.OleDbParameter("MILEAGE_RATE", System.Data.OleDb.OleDbType.[Single], 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(0, Byte), "MILEAGE_RATE", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("RTTO", System.Data.OleDb.OleDbType.VarWChar, 50, "RTTO"), New System.Data.OleDb.OleDbParameter("STREET_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 50, "STREET_ADDRESS"), New System.Data.OleDb.OleDbParameter("STREET_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "STREET_CITY"), New System.Data.OleDb.OleDbParameter("STREET_STATE", System.Data.OleDb.OleDbType.VarWChar, 50, "STREET_STATE"), New System.Data.OleDb.OleDbParameter("STREET_ZIP", System.Data.OleDb.OleDbType.VarWChar, 50, "STREET_ZIP"), New System.Data.OleDb.OleDbParameter("TAX_ID", System.Data.OleDb.OleDbType.VarWChar, 50, "TAX_ID"), New System.Data.OleDb.OleDbParameter("TAX_RATE", System.Data.OleDb.OleDbType.[Single], 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(0, Byte), "TAX_RATE", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("SECURITY_PWD_RESET", System.Data.OleDb.OleDbType.[Integer], 0, "SECURITY_PWD_RESET"), New System.Data.OleDb.OleDbParameter("SECURITY_PWD_LIMIT_TIME", System.Data.OleDb.OleDbType.[Integer], 0, "SECURITY_PWD_LIMIT_TIME"), New System.Data.OleDb.OleDbParameter("SECURITY_PWD_LIMIT_QTY", System.Data.OleDb.OleDbType.[Integer], 0, "SECURITY_PWD_LIMIT_QTY"), New System.Data.OleDb.OleDbParameter("SECURITY_PWD_MINIMUM", System.Data.OleDb.OleDbType.[Integer], 0, "SECURITY_PWD_MINIMUM"), New System.Data.OleDb.OleDbParameter("SECURITY_PWD_STRONG", System.Data.OleDb.OleDbType.[Boolean], 2, "SECURITY_PWD_STRONG")})
        '
        'OleDbSelectCommand4
        '
        Me.OleDbSelectCommand4.CommandText = resources.GetString("OleDbSelectCommand4.CommandText")
        Me.OleDbSelectCommand4.Connection = Me.OleDbConnection1
        '
        'OleDbUpdateCommand4
        '
        Me.OleDbUpdateCommand4.CommandText = resources.GetString("OleDbUpdateCommand4.CommandText")
        Me.OleDbUpdateCommand4.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand4.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("AUCTION_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 50, "AUCTION_ADDRESS"), New System.Data.OleDb.OleDbParameter("AUCTION_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "AUCTION_CITY"), New System.Data.OleDb.OleDbParameter("AUCTION_STATE", System.Data.OleDb.OleDbType.VarWChar, 50, "AUCTION_STATE"), New System.Data.OleDb.OleDbParameter("AUCTION_TIME", System.Data.OleDb.OleDbType.VarWChar, 50, "AUCTION_TIME"), New System.Data.OleDb.OleDbParameter("AUCTION_ZIP", System.Data.OleDb.OleDbType.VarWChar, 50, "AUCTION_ZIP"), New System.Data.OleDb.OleDbParameter("AUTHORIZED_AGENT", System.Data.OleDb.OleDbType.VarWChar, 50, "AUTHORIZED_AGENT"), New System.Data.OleDb.OleDbParameter("BASE_RATE", System.Data.OleDb.OleDbType.[Single], 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(0, Byte), "BASE_RATE", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("COMPANY_COUNTY", System.Data.OleDb.OleDbType.VarWChar, 50, "COMPANY_COUNTY"), New System.Data.OleDb.OleDbParameter("COMPANY_FAX", System.Data.OleDb.OleDbType.VarWChar, 50, "COMPANY_FAX"), New System.Data.OleDb.OleDbParameter("COMPANY_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, "COMPANY_NAME"), New System.Data.OleDb.OleDbParameter("COMPANY_PHONE", System.Data.OleDb.OleDbType.VarWChar, 50, "COMPANY_PHONE"), New System.Data.OleDb.OleDbParameter("COMPANY_STATE", System.Data.OleDb.OleDbType.VarWChar, 3, "COMPANY_STATE"), New System.Data.OleDb.OleDbParameter("FINANCE_CHARGE", System.Data.OleDb.OleDbType.[Single], 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(0, Byte), "FINANCE_CHARGE", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("LATE_FEE", System.Data.OleDb.OleDbType.[Single], 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(0, Byte), "LATE_FEE", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("MAILING_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 50, "MAILING_ADDRESS"), New System.Data.OleDb.OleDbParameter("MAILING_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "MAILING_CITY"), New System.Data.OleDb.OleDbParameter("MAILING_STATE", System.Data.OleDb.OleDbType.VarWChar, 50, "MAILING_STATE"), New System.Data.OleDb.OleDbParameter("MAILING_ZIP", System.Data.OleDb.OleDbType.VarWChar, 50, "MAILING_ZIP"), New System.Data.OleDb.OleDbParameter("MILEAGE_RATE", System.Data.OleDb.OleDbType.[Single], 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(0, Byte), "MILEAGE_RATE", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("RTTO", System.Data.OleDb.OleDbType.VarWChar, 50, "RTTO"), New System.Data.OleDb.OleDbParameter("STREET_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 50, "STREET_ADDRESS"), New System.Data.OleDb.OleDbParameter("STREET_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "STREET_CITY"), New System.Data.OleDb.OleDbParameter("STREET_STATE", System.Data.OleDb.OleDbType.VarWChar, 50, "STREET_STATE"), New System.Data.OleDb.OleDbParameter("STREET_ZIP", System.Data.OleDb.OleDbType.VarWChar, 50, "STREET_ZIP"), New System.Data.OleDb.OleDbParameter("TAX_ID", System.Data.OleDb.OleDbType.VarWChar, 50, "TAX_ID"), New System.Data.OleDb.OleDbParameter("TAX_RATE", System.Data.OleDb.OleDbType.[Single], 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(0, Byte), "TAX_RATE", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("SECURITY_PWD_RESET", System.Data.OleDb.OleDbType.[Integer], 0, "SECURITY_PWD_RESET"), New System.Data.OleDb.OleDbParameter("SECURITY_PWD_LIMIT_TIME", System.Data.OleDb.OleDbType.[Integer], 0, "SECURITY_PWD_LIMIT_TIME"), New System.Data.OleDb.OleDbParameter("SECURITY_PWD_LIMIT_QTY", System.Data.OleDb.OleDbType.[Integer], 0, "SECURITY_PWD_LIMIT_QTY"), New System.Data.OleDb.OleDbParameter("SECURITY_PWD_MINIMUM", System.Data.OleDb.OleDbType.[Integer], 0, "SECURITY_PWD_MINIMUM"), New System.Data.OleDb.OleDbParameter("SECURITY_PWD_STRONG", System.Data.OleDb.OleDbType.[Boolean], 2, "SECURITY_PWD_STRONG"), New System.Data.OleDb.OleDbParameter("Original_COMPANY_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "COMPANY_NAME", System.Data.DataRowVersion.Original, Nothing)})
        '
        'DA_tbl_LINKED_FILES
        '
        Me.DA_tbl_LINKED_FILES.DeleteCommand = Me.OleDbDeleteCommand5
        Me.DA_tbl_LINKED_FILES.InsertCommand = Me.OleDbInsertCommand5
        Me.DA_tbl_LINKED_FILES.SelectCommand = Me.OleDbSelectCommand5
        Me.DA_tbl_LINKED_FILES.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_LINKED_FILES", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("LINKED_FILE_ID", "LINKED_FILE_ID"), New System.Data.Common.DataColumnMapping("LINKED_FILE_INVOICE_NUMBER", "LINKED_FILE_INVOICE_NUMBER"), New System.Data.Common.DataColumnMapping("LINKED_FILE_LOCATION", "LINKED_FILE_LOCATION"), New System.Data.Common.DataColumnMapping("LINKED_FILE_NAME", "LINKED_FILE_NAME"), New System.Data.Common.DataColumnMapping("LINKED_FILE_TYPE", "LINKED_FILE_TYPE")})})
        Me.DA_tbl_LINKED_FILES.UpdateCommand = Me.OleDbUpdateCommand5
        '
        'OleDbDeleteCommand5
        '
        Me.OleDbDeleteCommand5.CommandText = "DELETE FROM tbl_LINKED_FILES WHERE (LINKED_FILE_ID = ?)"
        Me.OleDbDeleteCommand5.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand5.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_LINKED_FILE_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "LINKED_FILE_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbInsertCommand5
        '
        Me.OleDbInsertCommand5.CommandText = "INSERT INTO tbl_LINKED_FILES(LINKED_FILE_INVOICE_NUMBER, LINKED_FILE_LOCATION, LI" &
    "NKED_FILE_NAME, LINKED_FILE_TYPE) VALUES (?, ?, ?, ?)"
        Me.OleDbInsertCommand5.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand5.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("LINKED_FILE_INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "LINKED_FILE_INVOICE_NUMBER"), New System.Data.OleDb.OleDbParameter("LINKED_FILE_LOCATION", System.Data.OleDb.OleDbType.VarWChar, 255, "LINKED_FILE_LOCATION"), New System.Data.OleDb.OleDbParameter("LINKED_FILE_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "LINKED_FILE_NAME"), New System.Data.OleDb.OleDbParameter("LINKED_FILE_TYPE", System.Data.OleDb.OleDbType.VarWChar, 20, "LINKED_FILE_TYPE")})
        '
        'OleDbSelectCommand5
        '
        Me.OleDbSelectCommand5.CommandText = "SELECT LINKED_FILE_ID, LINKED_FILE_INVOICE_NUMBER, LINKED_FILE_LOCATION, LINKED_" &
    "FILE_NAME, LINKED_FILE_TYPE FROM tbl_LINKED_FILES"
        Me.OleDbSelectCommand5.Connection = Me.OleDbConnection1
        '
        'OleDbUpdateCommand5
        '
        Me.OleDbUpdateCommand5.CommandText = "UPDATE tbl_LINKED_FILES SET LINKED_FILE_INVOICE_NUMBER = ?, LINKED_FILE_LOCATION" &
    " = ?, LINKED_FILE_NAME = ?, LINKED_FILE_TYPE = ? WHERE (LINKED_FILE_ID = ?)"
        Me.OleDbUpdateCommand5.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand5.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("LINKED_FILE_INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "LINKED_FILE_INVOICE_NUMBER"), New System.Data.OleDb.OleDbParameter("LINKED_FILE_LOCATION", System.Data.OleDb.OleDbType.VarWChar, 255, "LINKED_FILE_LOCATION"), New System.Data.OleDb.OleDbParameter("LINKED_FILE_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "LINKED_FILE_NAME"), New System.Data.OleDb.OleDbParameter("LINKED_FILE_TYPE", System.Data.OleDb.OleDbType.VarWChar, 20, "LINKED_FILE_TYPE"), New System.Data.OleDb.OleDbParameter("Original_LINKED_FILE_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "LINKED_FILE_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'DA_tbl_EMPLOYEE
        '
        Me.DA_tbl_EMPLOYEE.DeleteCommand = Me.OleDbDeleteCommand6
        Me.DA_tbl_EMPLOYEE.InsertCommand = Me.OleDbInsertCommand6
        Me.DA_tbl_EMPLOYEE.SelectCommand = Me.OleDbSelectCommand6
        Me.DA_tbl_EMPLOYEE.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_EMPLOYEE", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("COMMENTS", "COMMENTS"), New System.Data.Common.DataColumnMapping("EMPLOYEE_ADDRESS", "EMPLOYEE_ADDRESS"), New System.Data.Common.DataColumnMapping("EMPLOYEE_CITY", "EMPLOYEE_CITY"), New System.Data.Common.DataColumnMapping("EMPLOYEE_CODE", "EMPLOYEE_CODE"), New System.Data.Common.DataColumnMapping("EMPLOYEE_CONTACT", "EMPLOYEE_CONTACT"), New System.Data.Common.DataColumnMapping("EMPLOYEE_CONTACT_NUMBER", "EMPLOYEE_CONTACT_NUMBER"), New System.Data.Common.DataColumnMapping("EMPLOYEE_HOME_NUMBER", "EMPLOYEE_HOME_NUMBER"), New System.Data.Common.DataColumnMapping("EMPLOYEE_LICENSE", "EMPLOYEE_LICENSE"), New System.Data.Common.DataColumnMapping("EMPLOYEE_NAME", "EMPLOYEE_NAME"), New System.Data.Common.DataColumnMapping("EMPLOYEE_STATE", "EMPLOYEE_STATE"), New System.Data.Common.DataColumnMapping("EMPLOYEE_TEXT_ENABLED", "EMPLOYEE_TEXT_ENABLED"), New System.Data.Common.DataColumnMapping("EMPLOYEE_TEXT_NUMBER", "EMPLOYEE_TEXT_NUMBER"), New System.Data.Common.DataColumnMapping("EMPLOYEE_ZIP", "EMPLOYEE_ZIP"), New System.Data.Common.DataColumnMapping("INACTIVE", "INACTIVE"), New System.Data.Common.DataColumnMapping("EMPLOYEE_RATE", "EMPLOYEE_RATE"), New System.Data.Common.DataColumnMapping("EMPLOYEE_TDCOM_ID", "EMPLOYEE_TDCOM_ID")})})
        Me.DA_tbl_EMPLOYEE.UpdateCommand = Me.OleDbUpdateCommand6
        '
        'OleDbDeleteCommand6
        '
        Me.OleDbDeleteCommand6.CommandText = "DELETE FROM tbl_EMPLOYEE" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "WHERE        (EMPLOYEE_CODE = ?)"
        Me.OleDbDeleteCommand6.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand6.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("EMPLOYEE_CODE", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "EMPLOYEE_CODE", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbInsertCommand6
        '
        Me.OleDbInsertCommand6.CommandText = resources.GetString("OleDbInsertCommand6.CommandText")
        Me.OleDbInsertCommand6.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand6.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("COMMENTS", System.Data.OleDb.OleDbType.VarWChar, 255, "COMMENTS"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 150, "EMPLOYEE_ADDRESS"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_CITY", System.Data.OleDb.OleDbType.VarWChar, 75, "EMPLOYEE_CITY"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_CODE", System.Data.OleDb.OleDbType.VarWChar, 50, "EMPLOYEE_CODE"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_CONTACT", System.Data.OleDb.OleDbType.VarWChar, 150, "EMPLOYEE_CONTACT"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_CONTACT_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "EMPLOYEE_CONTACT_NUMBER"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_HOME_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "EMPLOYEE_HOME_NUMBER"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_LICENSE", System.Data.OleDb.OleDbType.VarWChar, 50, "EMPLOYEE_LICENSE"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_NAME", System.Data.OleDb.OleDbType.VarWChar, 150, "EMPLOYEE_NAME"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_STATE", System.Data.OleDb.OleDbType.VarWChar, 25, "EMPLOYEE_STATE"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_TEXT_ENABLED", System.Data.OleDb.OleDbType.[Boolean], 2, "EMPLOYEE_TEXT_ENABLED"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_TEXT_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "EMPLOYEE_TEXT_NUMBER"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_ZIP", System.Data.OleDb.OleDbType.VarWChar, 20, "EMPLOYEE_ZIP"), New System.Data.OleDb.OleDbParameter("INACTIVE", System.Data.OleDb.OleDbType.[Boolean], 2, "INACTIVE"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_RATE", System.Data.OleDb.OleDbType.[Integer], 0, "EMPLOYEE_RATE"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_TDCOM_ID", System.Data.OleDb.OleDbType.[Integer], 0, "EMPLOYEE_TDCOM_ID")})
        '
        'OleDbSelectCommand6
        '
        Me.OleDbSelectCommand6.CommandText = resources.GetString("OleDbSelectCommand6.CommandText")
        Me.OleDbSelectCommand6.Connection = Me.OleDbConnection1
        '
        'OleDbUpdateCommand6
        '
        Me.OleDbUpdateCommand6.CommandText = resources.GetString("OleDbUpdateCommand6.CommandText")
        Me.OleDbUpdateCommand6.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand6.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("COMMENTS", System.Data.OleDb.OleDbType.VarWChar, 255, "COMMENTS"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 150, "EMPLOYEE_ADDRESS"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_CITY", System.Data.OleDb.OleDbType.VarWChar, 75, "EMPLOYEE_CITY"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_CODE", System.Data.OleDb.OleDbType.VarWChar, 50, "EMPLOYEE_CODE"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_CONTACT", System.Data.OleDb.OleDbType.VarWChar, 150, "EMPLOYEE_CONTACT"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_CONTACT_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "EMPLOYEE_CONTACT_NUMBER"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_HOME_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "EMPLOYEE_HOME_NUMBER"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_LICENSE", System.Data.OleDb.OleDbType.VarWChar, 50, "EMPLOYEE_LICENSE"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_NAME", System.Data.OleDb.OleDbType.VarWChar, 150, "EMPLOYEE_NAME"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_STATE", System.Data.OleDb.OleDbType.VarWChar, 25, "EMPLOYEE_STATE"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_TEXT_ENABLED", System.Data.OleDb.OleDbType.[Boolean], 2, "EMPLOYEE_TEXT_ENABLED"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_TEXT_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "EMPLOYEE_TEXT_NUMBER"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_ZIP", System.Data.OleDb.OleDbType.VarWChar, 20, "EMPLOYEE_ZIP"), New System.Data.OleDb.OleDbParameter("INACTIVE", System.Data.OleDb.OleDbType.[Boolean], 2, "INACTIVE"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_RATE", System.Data.OleDb.OleDbType.[Integer], 0, "EMPLOYEE_RATE"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_TDCOM_ID", System.Data.OleDb.OleDbType.[Integer], 0, "EMPLOYEE_TDCOM_ID"), New System.Data.OleDb.OleDbParameter("Original_EMPLOYEE_CODE", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "EMPLOYEE_CODE", System.Data.DataRowVersion.Original, Nothing)})
        '
        'DA_tbl_TRUCK
        '
        Me.DA_tbl_TRUCK.DeleteCommand = Me.OleDbDeleteCommand2
        Me.DA_tbl_TRUCK.InsertCommand = Me.OleDbInsertCommand2
        Me.DA_tbl_TRUCK.SelectCommand = Me.OleDbSelectCommand2
        Me.DA_tbl_TRUCK.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_TRUCK", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("INACTIVE", "INACTIVE"), New System.Data.Common.DataColumnMapping("TRUCK_BODY", "TRUCK_BODY"), New System.Data.Common.DataColumnMapping("TRUCK_COLOR", "TRUCK_COLOR"), New System.Data.Common.DataColumnMapping("TRUCK_COMMENTS", "TRUCK_COMMENTS"), New System.Data.Common.DataColumnMapping("TRUCK_LICENSE_NUMBER", "TRUCK_LICENSE_NUMBER"), New System.Data.Common.DataColumnMapping("TRUCK_LICENSE_STATE", "TRUCK_LICENSE_STATE"), New System.Data.Common.DataColumnMapping("TRUCK_LICENSE_TYPE", "TRUCK_LICENSE_TYPE"), New System.Data.Common.DataColumnMapping("TRUCK_LICENSE_YEAR", "TRUCK_LICENSE_YEAR"), New System.Data.Common.DataColumnMapping("TRUCK_MAKE", "TRUCK_MAKE"), New System.Data.Common.DataColumnMapping("TRUCK_MODEL", "TRUCK_MODEL"), New System.Data.Common.DataColumnMapping("TRUCK_NUMBER", "TRUCK_NUMBER"), New System.Data.Common.DataColumnMapping("TRUCK_VIN", "TRUCK_VIN"), New System.Data.Common.DataColumnMapping("TRUCK_YEAR", "TRUCK_YEAR"), New System.Data.Common.DataColumnMapping("TRUCK_TDCOM_ID", "TRUCK_TDCOM_ID")})})
        Me.DA_tbl_TRUCK.UpdateCommand = Me.OleDbUpdateCommand2
        '
        'OleDbDeleteCommand2
        '
        Me.OleDbDeleteCommand2.CommandText = "DELETE FROM tbl_TRUCK" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "WHERE        (TRUCK_NUMBER = ?)"
        Me.OleDbDeleteCommand2.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("TRUCK_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "TRUCK_NUMBER", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbInsertCommand2
        '
        Me.OleDbInsertCommand2.CommandText = resources.GetString("OleDbInsertCommand2.CommandText")
        Me.OleDbInsertCommand2.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("INACTIVE", System.Data.OleDb.OleDbType.[Boolean], 2, "INACTIVE"), New System.Data.OleDb.OleDbParameter("TRUCK_BODY", System.Data.OleDb.OleDbType.VarWChar, 50, "TRUCK_BODY"), New System.Data.OleDb.OleDbParameter("TRUCK_COLOR", System.Data.OleDb.OleDbType.VarWChar, 50, "TRUCK_COLOR"), New System.Data.OleDb.OleDbParameter("TRUCK_COMMENTS", System.Data.OleDb.OleDbType.VarWChar, 255, "TRUCK_COMMENTS"), New System.Data.OleDb.OleDbParameter("TRUCK_LICENSE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "TRUCK_LICENSE_NUMBER"), New System.Data.OleDb.OleDbParameter("TRUCK_LICENSE_STATE", System.Data.OleDb.OleDbType.VarWChar, 50, "TRUCK_LICENSE_STATE"), New System.Data.OleDb.OleDbParameter("TRUCK_LICENSE_TYPE", System.Data.OleDb.OleDbType.VarWChar, 50, "TRUCK_LICENSE_TYPE"), New System.Data.OleDb.OleDbParameter("TRUCK_LICENSE_YEAR", System.Data.OleDb.OleDbType.VarWChar, 50, "TRUCK_LICENSE_YEAR"), New System.Data.OleDb.OleDbParameter("TRUCK_MAKE", System.Data.OleDb.OleDbType.VarWChar, 50, "TRUCK_MAKE"), New System.Data.OleDb.OleDbParameter("TRUCK_MODEL", System.Data.OleDb.OleDbType.VarWChar, 50, "TRUCK_MODEL"), New System.Data.OleDb.OleDbParameter("TRUCK_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "TRUCK_NUMBER"), New System.Data.OleDb.OleDbParameter("TRUCK_VIN", System.Data.OleDb.OleDbType.VarWChar, 50, "TRUCK_VIN"), New System.Data.OleDb.OleDbParameter("TRUCK_YEAR", System.Data.OleDb.OleDbType.VarWChar, 50, "TRUCK_YEAR"), New System.Data.OleDb.OleDbParameter("TRUCK_TDCOM_ID", System.Data.OleDb.OleDbType.[Integer], 0, "TRUCK_TDCOM_ID")})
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
        Me.OleDbUpdateCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("INACTIVE", System.Data.OleDb.OleDbType.[Boolean], 2, "INACTIVE"), New System.Data.OleDb.OleDbParameter("TRUCK_BODY", System.Data.OleDb.OleDbType.VarWChar, 50, "TRUCK_BODY"), New System.Data.OleDb.OleDbParameter("TRUCK_COLOR", System.Data.OleDb.OleDbType.VarWChar, 50, "TRUCK_COLOR"), New System.Data.OleDb.OleDbParameter("TRUCK_COMMENTS", System.Data.OleDb.OleDbType.VarWChar, 255, "TRUCK_COMMENTS"), New System.Data.OleDb.OleDbParameter("TRUCK_LICENSE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "TRUCK_LICENSE_NUMBER"), New System.Data.OleDb.OleDbParameter("TRUCK_LICENSE_STATE", System.Data.OleDb.OleDbType.VarWChar, 50, "TRUCK_LICENSE_STATE"), New System.Data.OleDb.OleDbParameter("TRUCK_LICENSE_TYPE", System.Data.OleDb.OleDbType.VarWChar, 50, "TRUCK_LICENSE_TYPE"), New System.Data.OleDb.OleDbParameter("TRUCK_LICENSE_YEAR", System.Data.OleDb.OleDbType.VarWChar, 50, "TRUCK_LICENSE_YEAR"), New System.Data.OleDb.OleDbParameter("TRUCK_MAKE", System.Data.OleDb.OleDbType.VarWChar, 50, "TRUCK_MAKE"), New System.Data.OleDb.OleDbParameter("TRUCK_MODEL", System.Data.OleDb.OleDbType.VarWChar, 50, "TRUCK_MODEL"), New System.Data.OleDb.OleDbParameter("TRUCK_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "TRUCK_NUMBER"), New System.Data.OleDb.OleDbParameter("TRUCK_VIN", System.Data.OleDb.OleDbType.VarWChar, 50, "TRUCK_VIN"), New System.Data.OleDb.OleDbParameter("TRUCK_YEAR", System.Data.OleDb.OleDbType.VarWChar, 50, "TRUCK_YEAR"), New System.Data.OleDb.OleDbParameter("TRUCK_TDCOM_ID", System.Data.OleDb.OleDbType.[Integer], 0, "TRUCK_TDCOM_ID"), New System.Data.OleDb.OleDbParameter("Original_TRUCK_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "TRUCK_NUMBER", System.Data.DataRowVersion.Original, Nothing)})
        '
        'DA_tbl_AGENCY
        '
        Me.DA_tbl_AGENCY.DeleteCommand = Me.OleDbDeleteCommand7
        Me.DA_tbl_AGENCY.InsertCommand = Me.OleDbInsertCommand7
        Me.DA_tbl_AGENCY.SelectCommand = Me.OleDbSelectCommand7
        Me.DA_tbl_AGENCY.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_AGENCY", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("AGENCY_ADDRESS", "AGENCY_ADDRESS"), New System.Data.Common.DataColumnMapping("AGENCY_CITY", "AGENCY_CITY"), New System.Data.Common.DataColumnMapping("AGENCY_CODE", "AGENCY_CODE"), New System.Data.Common.DataColumnMapping("AGENCY_COURT", "AGENCY_COURT"), New System.Data.Common.DataColumnMapping("AGENCY_DAILY_RATE", "AGENCY_DAILY_RATE"), New System.Data.Common.DataColumnMapping("AGENCY_HOURLY_RATE", "AGENCY_HOURLY_RATE"), New System.Data.Common.DataColumnMapping("AGENCY_NAME", "AGENCY_NAME"), New System.Data.Common.DataColumnMapping("AGENCY_PHONE", "AGENCY_PHONE"), New System.Data.Common.DataColumnMapping("AGENCY_STATE", "AGENCY_STATE"), New System.Data.Common.DataColumnMapping("AGENCY_ZIP", "AGENCY_ZIP"), New System.Data.Common.DataColumnMapping("INACTIVE", "INACTIVE")})})
        Me.DA_tbl_AGENCY.UpdateCommand = Me.OleDbUpdateCommand7
        '
        'OleDbDeleteCommand7
        '
        Me.OleDbDeleteCommand7.CommandText = "DELETE FROM tbl_AGENCY WHERE (AGENCY_CODE = ?)"
        Me.OleDbDeleteCommand7.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand7.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_AGENCY_CODE", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "AGENCY_CODE", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbInsertCommand7
        '
        Me.OleDbInsertCommand7.CommandText = resources.GetString("OleDbInsertCommand7.CommandText")
        Me.OleDbInsertCommand7.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand7.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("AGENCY_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 50, "AGENCY_ADDRESS"), New System.Data.OleDb.OleDbParameter("AGENCY_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "AGENCY_CITY"), New System.Data.OleDb.OleDbParameter("AGENCY_CODE", System.Data.OleDb.OleDbType.VarWChar, 50, "AGENCY_CODE"), New System.Data.OleDb.OleDbParameter("AGENCY_COURT", System.Data.OleDb.OleDbType.VarWChar, 50, "AGENCY_COURT"), New System.Data.OleDb.OleDbParameter("AGENCY_DAILY_RATE", System.Data.OleDb.OleDbType.Currency, 0, "AGENCY_DAILY_RATE"), New System.Data.OleDb.OleDbParameter("AGENCY_HOURLY_RATE", System.Data.OleDb.OleDbType.Currency, 0, "AGENCY_HOURLY_RATE"), New System.Data.OleDb.OleDbParameter("AGENCY_NAME", System.Data.OleDb.OleDbType.VarWChar, 100, "AGENCY_NAME"), New System.Data.OleDb.OleDbParameter("AGENCY_PHONE", System.Data.OleDb.OleDbType.VarWChar, 50, "AGENCY_PHONE"), New System.Data.OleDb.OleDbParameter("AGENCY_STATE", System.Data.OleDb.OleDbType.VarWChar, 50, "AGENCY_STATE"), New System.Data.OleDb.OleDbParameter("AGENCY_ZIP", System.Data.OleDb.OleDbType.VarWChar, 50, "AGENCY_ZIP"), New System.Data.OleDb.OleDbParameter("INACTIVE", System.Data.OleDb.OleDbType.[Boolean], 2, "INACTIVE")})
        '
        'OleDbSelectCommand7
        '
        Me.OleDbSelectCommand7.CommandText = "SELECT AGENCY_ADDRESS, AGENCY_CITY, AGENCY_CODE, AGENCY_COURT, AGENCY_DAILY_RATE," &
    " AGENCY_HOURLY_RATE, AGENCY_NAME, AGENCY_PHONE, AGENCY_STATE, AGENCY_ZIP, INACTIV" &
    "E FROM tbl_AGENCY"
        Me.OleDbSelectCommand7.Connection = Me.OleDbConnection1
        '
        'OleDbUpdateCommand7
        '
        Me.OleDbUpdateCommand7.CommandText = resources.GetString("OleDbUpdateCommand7.CommandText")
        Me.OleDbUpdateCommand7.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand7.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("AGENCY_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 50, "AGENCY_ADDRESS"), New System.Data.OleDb.OleDbParameter("AGENCY_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "AGENCY_CITY"), New System.Data.OleDb.OleDbParameter("AGENCY_CODE", System.Data.OleDb.OleDbType.VarWChar, 50, "AGENCY_CODE"), New System.Data.OleDb.OleDbParameter("AGENCY_COURT", System.Data.OleDb.OleDbType.VarWChar, 50, "AGENCY_COURT"), New System.Data.OleDb.OleDbParameter("AGENCY_DAILY_RATE", System.Data.OleDb.OleDbType.Currency, 0, "AGENCY_DAILY_RATE"), New System.Data.OleDb.OleDbParameter("AGENCY_HOURLY_RATE", System.Data.OleDb.OleDbType.Currency, 0, "AGENCY_HOURLY_RATE"), New System.Data.OleDb.OleDbParameter("AGENCY_NAME", System.Data.OleDb.OleDbType.VarWChar, 100, "AGENCY_NAME"), New System.Data.OleDb.OleDbParameter("AGENCY_PHONE", System.Data.OleDb.OleDbType.VarWChar, 50, "AGENCY_PHONE"), New System.Data.OleDb.OleDbParameter("AGENCY_STATE", System.Data.OleDb.OleDbType.VarWChar, 50, "AGENCY_STATE"), New System.Data.OleDb.OleDbParameter("AGENCY_ZIP", System.Data.OleDb.OleDbType.VarWChar, 50, "AGENCY_ZIP"), New System.Data.OleDb.OleDbParameter("INACTIVE", System.Data.OleDb.OleDbType.[Boolean], 2, "INACTIVE"), New System.Data.OleDb.OleDbParameter("Original_AGENCY_CODE", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "AGENCY_CODE", System.Data.DataRowVersion.Original, Nothing)})
        '
        'DA_tbl_PROPERTY
        '
        Me.DA_tbl_PROPERTY.DeleteCommand = Me.OleDbDeleteCommand8
        Me.DA_tbl_PROPERTY.InsertCommand = Me.OleDbInsertCommand8
        Me.DA_tbl_PROPERTY.SelectCommand = Me.OleDbSelectCommand8
        Me.DA_tbl_PROPERTY.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_PROPERTY", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("PROPERTY_ACCOUNT_NUMBER", "PROPERTY_ACCOUNT_NUMBER"), New System.Data.Common.DataColumnMapping("PROPERTY_ADDRESS", "PROPERTY_ADDRESS"), New System.Data.Common.DataColumnMapping("PROPERTY_BILLING_CODE", "PROPERTY_BILLING_CODE"), New System.Data.Common.DataColumnMapping("PROPERTY_BILLING_NAME", "PROPERTY_BILLING_NAME"), New System.Data.Common.DataColumnMapping("PROPERTY_CITY", "PROPERTY_CITY"), New System.Data.Common.DataColumnMapping("PROPERTY_COMMENTS", "PROPERTY_COMMENTS"), New System.Data.Common.DataColumnMapping("PROPERTY_COMPANY", "PROPERTY_COMPANY"), New System.Data.Common.DataColumnMapping("PROPERTY_CONTRACT_TYPE", "PROPERTY_CONTRACT_TYPE"), New System.Data.Common.DataColumnMapping("PROPERTY_COURT", "PROPERTY_COURT"), New System.Data.Common.DataColumnMapping("PROPERTY_DAILY_RATE", "PROPERTY_DAILY_RATE"), New System.Data.Common.DataColumnMapping("PROPERTY_DESCRIPTION", "PROPERTY_DESCRIPTION"), New System.Data.Common.DataColumnMapping("PROPERTY_EFFECTIVE_DATE", "PROPERTY_EFFECTIVE_DATE"), New System.Data.Common.DataColumnMapping("PROPERTY_FAX", "PROPERTY_FAX"), New System.Data.Common.DataColumnMapping("PROPERTY_HOURLY_RATE", "PROPERTY_HOURLY_RATE"), New System.Data.Common.DataColumnMapping("PROPERTY_INACTIVE", "PROPERTY_INACTIVE"), New System.Data.Common.DataColumnMapping("PROPERTY_MAILING_ADDRESS", "PROPERTY_MAILING_ADDRESS"), New System.Data.Common.DataColumnMapping("PROPERTY_MAILING_CITY", "PROPERTY_MAILING_CITY"), New System.Data.Common.DataColumnMapping("PROPERTY_MAILING_STATE", "PROPERTY_MAILING_STATE"), New System.Data.Common.DataColumnMapping("PROPERTY_MAILING_ZIP", "PROPERTY_MAILING_ZIP"), New System.Data.Common.DataColumnMapping("PROPERTY_NAME", "PROPERTY_NAME"), New System.Data.Common.DataColumnMapping("PROPERTY_OWNER_ADDRESS", "PROPERTY_OWNER_ADDRESS"), New System.Data.Common.DataColumnMapping("PROPERTY_OWNER_CITY", "PROPERTY_OWNER_CITY"), New System.Data.Common.DataColumnMapping("PROPERTY_OWNER_NAME", "PROPERTY_OWNER_NAME"), New System.Data.Common.DataColumnMapping("PROPERTY_OWNER_PHONE", "PROPERTY_OWNER_PHONE"), New System.Data.Common.DataColumnMapping("PROPERTY_OWNER_STATE", "PROPERTY_OWNER_STATE"), New System.Data.Common.DataColumnMapping("PROPERTY_OWNER_ZIP", "PROPERTY_OWNER_ZIP"), New System.Data.Common.DataColumnMapping("PROPERTY_PHONE", "PROPERTY_PHONE"), New System.Data.Common.DataColumnMapping("PROPERTY_RENEWAL_DATE", "PROPERTY_RENEWAL_DATE"), New System.Data.Common.DataColumnMapping("PROPERTY_STATE", "PROPERTY_STATE"), New System.Data.Common.DataColumnMapping("PROPERTY_ZIP", "PROPERTY_ZIP")})})
        Me.DA_tbl_PROPERTY.UpdateCommand = Me.OleDbUpdateCommand8
        '
        'OleDbDeleteCommand8
        '
        Me.OleDbDeleteCommand8.CommandText = "DELETE FROM tbl_PROPERTY WHERE (PROPERTY_ACCOUNT_NUMBER = ?)"
        Me.OleDbDeleteCommand8.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand8.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_PROPERTY_ACCOUNT_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PROPERTY_ACCOUNT_NUMBER", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbInsertCommand8
        '
        Me.OleDbInsertCommand8.CommandText = resources.GetString("OleDbInsertCommand8.CommandText")
        Me.OleDbInsertCommand8.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand8.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("PROPERTY_ACCOUNT_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "PROPERTY_ACCOUNT_NUMBER"), New System.Data.OleDb.OleDbParameter("PROPERTY_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 150, "PROPERTY_ADDRESS"), New System.Data.OleDb.OleDbParameter("PROPERTY_BILLING_CODE", System.Data.OleDb.OleDbType.VarWChar, 50, "PROPERTY_BILLING_CODE"), New System.Data.OleDb.OleDbParameter("PROPERTY_BILLING_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "PROPERTY_BILLING_NAME"), New System.Data.OleDb.OleDbParameter("PROPERTY_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "PROPERTY_CITY"), New System.Data.OleDb.OleDbParameter("PROPERTY_COMMENTS", System.Data.OleDb.OleDbType.VarWChar, 255, "PROPERTY_COMMENTS"), New System.Data.OleDb.OleDbParameter("PROPERTY_COMPANY", System.Data.OleDb.OleDbType.VarWChar, 50, "PROPERTY_COMPANY"), New System.Data.OleDb.OleDbParameter("PROPERTY_CONTRACT_TYPE", System.Data.OleDb.OleDbType.VarWChar, 50, "PROPERTY_CONTRACT_TYPE"), New System.Data.OleDb.OleDbParameter("PROPERTY_COURT", System.Data.OleDb.OleDbType.VarWChar, 50, "PROPERTY_COURT"), New System.Data.OleDb.OleDbParameter("PROPERTY_DAILY_RATE", System.Data.OleDb.OleDbType.Currency, 0, "PROPERTY_DAILY_RATE"), New System.Data.OleDb.OleDbParameter("PROPERTY_DESCRIPTION", System.Data.OleDb.OleDbType.VarWChar, 255, "PROPERTY_DESCRIPTION"), New System.Data.OleDb.OleDbParameter("PROPERTY_EFFECTIVE_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "PROPERTY_EFFECTIVE_DATE"), New System.Data.OleDb.OleDbParameter("PROPERTY_FAX", System.Data.OleDb.OleDbType.VarWChar, 50, "PROPERTY_FAX"), New System.Data.OleDb.OleDbParameter("PROPERTY_HOURLY_RATE", System.Data.OleDb.OleDbType.Currency, 0, "PROPERTY_HOURLY_RATE"), New System.Data.OleDb.OleDbParameter("PROPERTY_INACTIVE", System.Data.OleDb.OleDbType.[Boolean], 2, "PROPERTY_INACTIVE"), New System.Data.OleDb.OleDbParameter("PROPERTY_MAILING_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 150, "PROPERTY_MAILING_ADDRESS"), New System.Data.OleDb.OleDbParameter("PROPERTY_MAILING_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "PROPERTY_MAILING_CITY"), New System.Data.OleDb.OleDbParameter("PROPERTY_MAILING_STATE", System.Data.OleDb.OleDbType.VarWChar, 50, "PROPERTY_MAILING_STATE"), New System.Data.OleDb.OleDbParameter("PROPERTY_MAILING_ZIP", System.Data.OleDb.OleDbType.VarWChar, 50, "PROPERTY_MAILING_ZIP"), New System.Data.OleDb.OleDbParameter("PROPERTY_NAME", System.Data.OleDb.OleDbType.VarWChar, 150, "PROPERTY_NAME"), New System.Data.OleDb.OleDbParameter("PROPERTY_OWNER_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 150, "PROPERTY_OWNER_ADDRESS"), New System.Data.OleDb.OleDbParameter("PROPERTY_OWNER_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "PROPERTY_OWNER_CITY"), New System.Data.OleDb.OleDbParameter("PROPERTY_OWNER_NAME", System.Data.OleDb.OleDbType.VarWChar, 150, "PROPERTY_OWNER_NAME"), New System.Data.OleDb.OleDbParameter("PROPERTY_OWNER_PHONE", System.Data.OleDb.OleDbType.VarWChar, 50, "PROPERTY_OWNER_PHONE"), New System.Data.OleDb.OleDbParameter("PROPERTY_OWNER_STATE", System.Data.OleDb.OleDbType.VarWChar, 50, "PROPERTY_OWNER_STATE"), New System.Data.OleDb.OleDbParameter("PROPERTY_OWNER_ZIP", System.Data.OleDb.OleDbType.VarWChar, 50, "PROPERTY_OWNER_ZIP"), New System.Data.OleDb.OleDbParameter("PROPERTY_PHONE", System.Data.OleDb.OleDbType.VarWChar, 50, "PROPERTY_PHONE"), New System.Data.OleDb.OleDbParameter("PROPERTY_RENEWAL_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "PROPERTY_RENEWAL_DATE"), New System.Data.OleDb.OleDbParameter("PROPERTY_STATE", System.Data.OleDb.OleDbType.VarWChar, 50, "PROPERTY_STATE"), New System.Data.OleDb.OleDbParameter("PROPERTY_ZIP", System.Data.OleDb.OleDbType.VarWChar, 50, "PROPERTY_ZIP")})
        '
        'OleDbSelectCommand8
        '
        Me.OleDbSelectCommand8.CommandText = resources.GetString("OleDbSelectCommand8.CommandText")
        Me.OleDbSelectCommand8.Connection = Me.OleDbConnection1
        '
        'OleDbUpdateCommand8
        '
        Me.OleDbUpdateCommand8.CommandText = resources.GetString("OleDbUpdateCommand8.CommandText")
        Me.OleDbUpdateCommand8.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand8.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("PROPERTY_ACCOUNT_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "PROPERTY_ACCOUNT_NUMBER"), New System.Data.OleDb.OleDbParameter("PROPERTY_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 150, "PROPERTY_ADDRESS"), New System.Data.OleDb.OleDbParameter("PROPERTY_BILLING_CODE", System.Data.OleDb.OleDbType.VarWChar, 50, "PROPERTY_BILLING_CODE"), New System.Data.OleDb.OleDbParameter("PROPERTY_BILLING_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "PROPERTY_BILLING_NAME"), New System.Data.OleDb.OleDbParameter("PROPERTY_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "PROPERTY_CITY"), New System.Data.OleDb.OleDbParameter("PROPERTY_COMMENTS", System.Data.OleDb.OleDbType.VarWChar, 255, "PROPERTY_COMMENTS"), New System.Data.OleDb.OleDbParameter("PROPERTY_COMPANY", System.Data.OleDb.OleDbType.VarWChar, 50, "PROPERTY_COMPANY"), New System.Data.OleDb.OleDbParameter("PROPERTY_CONTRACT_TYPE", System.Data.OleDb.OleDbType.VarWChar, 50, "PROPERTY_CONTRACT_TYPE"), New System.Data.OleDb.OleDbParameter("PROPERTY_COURT", System.Data.OleDb.OleDbType.VarWChar, 50, "PROPERTY_COURT"), New System.Data.OleDb.OleDbParameter("PROPERTY_DAILY_RATE", System.Data.OleDb.OleDbType.Currency, 0, "PROPERTY_DAILY_RATE"), New System.Data.OleDb.OleDbParameter("PROPERTY_DESCRIPTION", System.Data.OleDb.OleDbType.VarWChar, 255, "PROPERTY_DESCRIPTION"), New System.Data.OleDb.OleDbParameter("PROPERTY_EFFECTIVE_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "PROPERTY_EFFECTIVE_DATE"), New System.Data.OleDb.OleDbParameter("PROPERTY_FAX", System.Data.OleDb.OleDbType.VarWChar, 50, "PROPERTY_FAX"), New System.Data.OleDb.OleDbParameter("PROPERTY_HOURLY_RATE", System.Data.OleDb.OleDbType.Currency, 0, "PROPERTY_HOURLY_RATE"), New System.Data.OleDb.OleDbParameter("PROPERTY_INACTIVE", System.Data.OleDb.OleDbType.[Boolean], 2, "PROPERTY_INACTIVE"), New System.Data.OleDb.OleDbParameter("PROPERTY_MAILING_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 150, "PROPERTY_MAILING_ADDRESS"), New System.Data.OleDb.OleDbParameter("PROPERTY_MAILING_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "PROPERTY_MAILING_CITY"), New System.Data.OleDb.OleDbParameter("PROPERTY_MAILING_STATE", System.Data.OleDb.OleDbType.VarWChar, 50, "PROPERTY_MAILING_STATE"), New System.Data.OleDb.OleDbParameter("PROPERTY_MAILING_ZIP", System.Data.OleDb.OleDbType.VarWChar, 50, "PROPERTY_MAILING_ZIP"), New System.Data.OleDb.OleDbParameter("PROPERTY_NAME", System.Data.OleDb.OleDbType.VarWChar, 150, "PROPERTY_NAME"), New System.Data.OleDb.OleDbParameter("PROPERTY_OWNER_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 150, "PROPERTY_OWNER_ADDRESS"), New System.Data.OleDb.OleDbParameter("PROPERTY_OWNER_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "PROPERTY_OWNER_CITY"), New System.Data.OleDb.OleDbParameter("PROPERTY_OWNER_NAME", System.Data.OleDb.OleDbType.VarWChar, 150, "PROPERTY_OWNER_NAME"), New System.Data.OleDb.OleDbParameter("PROPERTY_OWNER_PHONE", System.Data.OleDb.OleDbType.VarWChar, 50, "PROPERTY_OWNER_PHONE"), New System.Data.OleDb.OleDbParameter("PROPERTY_OWNER_STATE", System.Data.OleDb.OleDbType.VarWChar, 50, "PROPERTY_OWNER_STATE"), New System.Data.OleDb.OleDbParameter("PROPERTY_OWNER_ZIP", System.Data.OleDb.OleDbType.VarWChar, 50, "PROPERTY_OWNER_ZIP"), New System.Data.OleDb.OleDbParameter("PROPERTY_PHONE", System.Data.OleDb.OleDbType.VarWChar, 50, "PROPERTY_PHONE"), New System.Data.OleDb.OleDbParameter("PROPERTY_RENEWAL_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "PROPERTY_RENEWAL_DATE"), New System.Data.OleDb.OleDbParameter("PROPERTY_STATE", System.Data.OleDb.OleDbType.VarWChar, 50, "PROPERTY_STATE"), New System.Data.OleDb.OleDbParameter("PROPERTY_ZIP", System.Data.OleDb.OleDbType.VarWChar, 50, "PROPERTY_ZIP"), New System.Data.OleDb.OleDbParameter("Original_PROPERTY_ACCOUNT_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PROPERTY_ACCOUNT_NUMBER", System.Data.DataRowVersion.Original, Nothing)})
        '
        'DS_tbl_LINKED_FILES2
        '
        Me.DS_tbl_LINKED_FILES2.DataSetName = "DS_tbl_LINKED_FILES"
        Me.DS_tbl_LINKED_FILES2.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_LINKED_FILES2.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DS_tbl_BILLING3
        '
        Me.DS_tbl_BILLING3.DataSetName = "DS_tbl_BILLING"
        Me.DS_tbl_BILLING3.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_BILLING3.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DS_tbl_PROPERTY2
        '
        Me.DS_tbl_PROPERTY2.DataSetName = "DS_tbl_PROPERTY"
        Me.DS_tbl_PROPERTY2.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_PROPERTY2.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DS_tbl_PROPERTY3
        '
        Me.DS_tbl_PROPERTY3.DataSetName = "DS_tbl_PROPERTY"
        Me.DS_tbl_PROPERTY3.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_PROPERTY3.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DS_tbl_TRUCK2
        '
        Me.DS_tbl_TRUCK2.DataSetName = "DS_tbl_TRUCK"
        Me.DS_tbl_TRUCK2.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_TRUCK2.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DS_tbl_EMPLOYEE2
        '
        Me.DS_tbl_EMPLOYEE2.DataSetName = "DS_tbl_EMPLOYEE"
        Me.DS_tbl_EMPLOYEE2.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_EMPLOYEE2.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DA_tbl_REPORT_CODES
        '
        Me.DA_tbl_REPORT_CODES.DeleteCommand = Me.OleDbDeleteCommand9
        Me.DA_tbl_REPORT_CODES.InsertCommand = Me.OleDbInsertCommand9
        Me.DA_tbl_REPORT_CODES.SelectCommand = Me.OleDbSelectCommand9
        Me.DA_tbl_REPORT_CODES.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_REPORT_CODES", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("REPORT_CODES_CODE", "REPORT_CODES_CODE"), New System.Data.Common.DataColumnMapping("REPORT_CODES_DESCRIPTION", "REPORT_CODES_DESCRIPTION"), New System.Data.Common.DataColumnMapping("REPORT_CODES_ID", "REPORT_CODES_ID"), New System.Data.Common.DataColumnMapping("REPORT_CODES_INACTIVE", "REPORT_CODES_INACTIVE"), New System.Data.Common.DataColumnMapping("REPORT_CODES_TYPE", "REPORT_CODES_TYPE")})})
        Me.DA_tbl_REPORT_CODES.UpdateCommand = Me.OleDbUpdateCommand9
        '
        'OleDbDeleteCommand9
        '
        Me.OleDbDeleteCommand9.CommandText = "DELETE FROM tbl_REPORT_CODES WHERE (REPORT_CODES_ID = ?)"
        Me.OleDbDeleteCommand9.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand9.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_REPORT_CODES_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "REPORT_CODES_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbInsertCommand9
        '
        Me.OleDbInsertCommand9.CommandText = "INSERT INTO tbl_REPORT_CODES(REPORT_CODES_CODE, REPORT_CODES_DESCRIPTION, REPORT_" &
    "CODES_INACTIVE, REPORT_CODES_TYPE) VALUES (?, ?, ?, ?)"
        Me.OleDbInsertCommand9.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand9.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("REPORT_CODES_CODE", System.Data.OleDb.OleDbType.VarWChar, 25, "REPORT_CODES_CODE"), New System.Data.OleDb.OleDbParameter("REPORT_CODES_DESCRIPTION", System.Data.OleDb.OleDbType.VarWChar, 50, "REPORT_CODES_DESCRIPTION"), New System.Data.OleDb.OleDbParameter("REPORT_CODES_INACTIVE", System.Data.OleDb.OleDbType.[Boolean], 2, "REPORT_CODES_INACTIVE"), New System.Data.OleDb.OleDbParameter("REPORT_CODES_TYPE", System.Data.OleDb.OleDbType.[Integer], 0, "REPORT_CODES_TYPE")})
        '
        'OleDbSelectCommand9
        '
        Me.OleDbSelectCommand9.CommandText = "SELECT REPORT_CODES_CODE, REPORT_CODES_DESCRIPTION, REPORT_CODES_ID, REPORT_CODES" &
    "_INACTIVE, REPORT_CODES_TYPE FROM tbl_REPORT_CODES"
        Me.OleDbSelectCommand9.Connection = Me.OleDbConnection1
        '
        'OleDbUpdateCommand9
        '
        Me.OleDbUpdateCommand9.CommandText = "UPDATE tbl_REPORT_CODES SET REPORT_CODES_CODE = ?, REPORT_CODES_DESCRIPTION = ?," &
    " REPORT_CODES_INACTIVE = ?, REPORT_CODES_TYPE = ? WHERE (REPORT_CODES_ID = ?)"
        Me.OleDbUpdateCommand9.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand9.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("REPORT_CODES_CODE", System.Data.OleDb.OleDbType.VarWChar, 25, "REPORT_CODES_CODE"), New System.Data.OleDb.OleDbParameter("REPORT_CODES_DESCRIPTION", System.Data.OleDb.OleDbType.VarWChar, 50, "REPORT_CODES_DESCRIPTION"), New System.Data.OleDb.OleDbParameter("REPORT_CODES_INACTIVE", System.Data.OleDb.OleDbType.[Boolean], 2, "REPORT_CODES_INACTIVE"), New System.Data.OleDb.OleDbParameter("REPORT_CODES_TYPE", System.Data.OleDb.OleDbType.[Integer], 0, "REPORT_CODES_TYPE"), New System.Data.OleDb.OleDbParameter("Original_REPORT_CODES_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "REPORT_CODES_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'DA_tbl_RC_DATA
        '
        Me.DA_tbl_RC_DATA.DeleteCommand = Me.OleDbDeleteCommand10
        Me.DA_tbl_RC_DATA.InsertCommand = Me.OleDbInsertCommand10
        Me.DA_tbl_RC_DATA.SelectCommand = Me.OleDbSelectCommand10
        Me.DA_tbl_RC_DATA.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_RC_DATA", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("RC_DATA_ACCT_REFERENCE", "RC_DATA_ACCT_REFERENCE"), New System.Data.Common.DataColumnMapping("RC_DATA_CONDITION", "RC_DATA_CONDITION"), New System.Data.Common.DataColumnMapping("RC_DATA_DEPT_RECORD", "RC_DATA_DEPT_RECORD"), New System.Data.Common.DataColumnMapping("RC_DATA_DSP_CALL", "RC_DATA_DSP_CALL"), New System.Data.Common.DataColumnMapping("RC_DATA_HASKEYS", "RC_DATA_HASKEYS"), New System.Data.Common.DataColumnMapping("RC_DATA_ID", "RC_DATA_ID"), New System.Data.Common.DataColumnMapping("RC_DATA_IMP_INVOICE", "RC_DATA_IMP_INVOICE"), New System.Data.Common.DataColumnMapping("RC_DATA_PD_CODE", "RC_DATA_PD_CODE"), New System.Data.Common.DataColumnMapping("RC_DATA_REASON_CODE", "RC_DATA_REASON_CODE"), New System.Data.Common.DataColumnMapping("RC_DATA_STD_INVOICE", "RC_DATA_STD_INVOICE"), New System.Data.Common.DataColumnMapping("RC_DATA_ZONE_NUMBER", "RC_DATA_ZONE_NUMBER"), New System.Data.Common.DataColumnMapping("RC_DATA_COLLECTION_DATE", "RC_DATA_COLLECTION_DATE"), New System.Data.Common.DataColumnMapping("RC_DATA_COLLECTION_READY", "RC_DATA_COLLECTION_READY"), New System.Data.Common.DataColumnMapping("RC_DATA_TOW_METHOD", "RC_DATA_TOW_METHOD"), New System.Data.Common.DataColumnMapping("RC_DATA_RECEIPT_COMMENT", "RC_DATA_RECEIPT_COMMENT")})})
        Me.DA_tbl_RC_DATA.UpdateCommand = Me.OleDbUpdateCommand10
        '
        'OleDbDeleteCommand10
        '
        Me.OleDbDeleteCommand10.CommandText = "DELETE FROM [tbl_RC_DATA] WHERE (([RC_DATA_ID] = ?))"
        Me.OleDbDeleteCommand10.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand10.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_RC_DATA_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "RC_DATA_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbInsertCommand10
        '
        Me.OleDbInsertCommand10.CommandText = resources.GetString("OleDbInsertCommand10.CommandText")
        Me.OleDbInsertCommand10.Connection = Me.OleDbConnection1

    End Sub

End Class
