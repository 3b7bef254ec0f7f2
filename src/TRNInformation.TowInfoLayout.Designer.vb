Option Strict On
Option Explicit On

Imports System.Data.OleDb
Imports Telerik.WinControls.UI
Imports System.Drawing.Image
Imports Telerik.WinControls


Partial Public Class TRNInformation
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TRNInformation))
        Me.DA_IMP_Billing_Data.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_BILLING", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("BILLING_ADDRESS", "BILLING_ADDRESS"), New System.Data.Common.DataColumnMapping("BILLING_BASE", "BILLING_BASE"), New System.Data.Common.DataColumnMapping("BILLING_BILLING_ADDRESS", "BILLING_BILLING_ADDRESS"), New System.Data.Common.DataColumnMapping("BILLING_BILLING_CITY", "BILLING_BILLING_CITY"), New System.Data.Common.DataColumnMapping("BILLING_BILLING_STATE", "BILLING_BILLING_STATE"), New System.Data.Common.DataColumnMapping("BILLING_BILLING_ZIP", "BILLING_BILLING_ZIP"), New System.Data.Common.DataColumnMapping("BILLING_CITY", "BILLING_CITY"), New System.Data.Common.DataColumnMapping("BILLING_CODE", "BILLING_CODE"), New System.Data.Common.DataColumnMapping("BILLING_COMMENTS", "BILLING_COMMENTS"), New System.Data.Common.DataColumnMapping("BILLING_FAX", "BILLING_FAX"), New System.Data.Common.DataColumnMapping("BILLING_MAILING_ADDRESS", "BILLING_MAILING_ADDRESS"), New System.Data.Common.DataColumnMapping("BILLING_MAILING_CITY", "BILLING_MAILING_CITY"), New System.Data.Common.DataColumnMapping("BILLING_MAILING_STATE", "BILLING_MAILING_STATE"), New System.Data.Common.DataColumnMapping("BILLING_MAILING_ZIP", "BILLING_MAILING_ZIP"), New System.Data.Common.DataColumnMapping("BILLING_METHOD", "BILLING_METHOD"), New System.Data.Common.DataColumnMapping("BILLING_NAME", "BILLING_NAME"), New System.Data.Common.DataColumnMapping("BILLING_PHONE", "BILLING_PHONE"), New System.Data.Common.DataColumnMapping("BILLING_RATE", "BILLING_RATE"), New System.Data.Common.DataColumnMapping("BILLING_STATE", "BILLING_STATE"), New System.Data.Common.DataColumnMapping("BILLING_ZIP", "BILLING_ZIP"), New System.Data.Common.DataColumnMapping("INACTIVE", "INACTIVE")})})
        Me.OleDbSelectCommand11.CommandText = resources.GetString("OleDbSelectCommand11.CommandText")
        Me.OleDbSelectCommand11.Connection = Me.OleDbConnection1
        Me.DA_Agency_Info.SelectCommand = Me.OleDbSelectCommand2
        Me.DA_Agency_Info.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_AGENCY", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("AGENCY_CODE", "AGENCY_CODE"), New System.Data.Common.DataColumnMapping("AGENCY_DAILY_RATE", "AGENCY_DAILY_RATE"), New System.Data.Common.DataColumnMapping("AGENCY_HOURLY_RATE", "AGENCY_HOURLY_RATE"), New System.Data.Common.DataColumnMapping("AGENCY_NAME", "AGENCY_NAME"), New System.Data.Common.DataColumnMapping("INACTIVE", "INACTIVE")})})
        Me.OleDbSelectCommand2.CommandText = "SELECT AGENCY_CODE, AGENCY_DAILY_RATE, AGENCY_HOURLY_RATE, AGENCY_NAME, INACTIVE" &
    " FROM tbl_AGENCY WHERE (INACTIVE = 0) ORDER BY AGENCY_CODE"
        Me.OleDbSelectCommand2.Connection = Me.OleDbConnection1
        Me.DS_IMP_Agency_Info1.DataSetName = "DS_IMP_Agency_Info"
        Me.DS_IMP_Agency_Info1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_IMP_Agency_Info1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        Me.DS_IMP_Billing_Data1.DataSetName = "DS_IMP_Billing_Data"
        Me.DS_IMP_Billing_Data1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_IMP_Billing_Data1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        Me.DA_Employee_Info.SelectCommand = Me.OleDbSelectCommand4
        Me.DA_Employee_Info.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_EMPLOYEE", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("EMPLOYEE_CODE", "EMPLOYEE_CODE"), New System.Data.Common.DataColumnMapping("INACTIVE", "INACTIVE")})})
        Me.OleDbSelectCommand4.CommandText = "SELECT EMPLOYEE_CODE, INACTIVE FROM tbl_EMPLOYEE WHERE (INACTIVE = 0) ORDER BY E" &
    "MPLOYEE_CODE ASC"
        Me.OleDbSelectCommand4.Connection = Me.OleDbConnection1
        Me.DA_Court_Info.SelectCommand = Me.OleDbSelectCommand7
        Me.DA_Court_Info.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_COURT", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("COURT_CODE", "COURT_CODE"), New System.Data.Common.DataColumnMapping("COURT_NAME", "COURT_NAME"), New System.Data.Common.DataColumnMapping("INACTIVE", "INACTIVE")})})
        Me.OleDbSelectCommand7.CommandText = "SELECT COURT_CODE, COURT_NAME, INACTIVE FROM tbl_COURT WHERE (INACTIVE = 0) ORDE" &
    "R BY COURT_CODE"
        Me.OleDbSelectCommand7.Connection = Me.OleDbConnection1
        Me.DS_IMP_Employee_Info1.DataSetName = "DS_IMP_Employee_Info"
        Me.DS_IMP_Employee_Info1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_IMP_Employee_Info1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        Me.DA_Agent_Info.SelectCommand = Me.OleDbSelectCommand6
        Me.DA_Agent_Info.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_AGENT", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("AGENT_CODE", "AGENT_CODE"), New System.Data.Common.DataColumnMapping("AGENT_NAME", "AGENT_NAME"), New System.Data.Common.DataColumnMapping("INACTIVE", "INACTIVE")})})
        Me.OleDbSelectCommand6.CommandText = "SELECT AGENT_CODE, AGENT_NAME, INACTIVE FROM tbl_AGENT WHERE (INACTIVE = 0) ORDE" &
    "R BY AGENT_CODE ASC"
        Me.OleDbSelectCommand6.Connection = Me.OleDbConnection1
        Me.DA_tbl_COMPANY_INFO.DeleteCommand = Me.OleDbDeleteCommand
        Me.DA_tbl_COMPANY_INFO.InsertCommand = Me.OleDbInsertCommand
        Me.DA_tbl_COMPANY_INFO.SelectCommand = Me.OleDbSelectCommand3
        Me.DA_tbl_COMPANY_INFO.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_COMPANY_INFO", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("COMPANY_NAME", "COMPANY_NAME"), New System.Data.Common.DataColumnMapping("COMPANY_PHONE", "COMPANY_PHONE"), New System.Data.Common.DataColumnMapping("COMPANY_FAX", "COMPANY_FAX"), New System.Data.Common.DataColumnMapping("STREET_ADDRESS", "STREET_ADDRESS"), New System.Data.Common.DataColumnMapping("STREET_CITY", "STREET_CITY"), New System.Data.Common.DataColumnMapping("STREET_STATE", "STREET_STATE"), New System.Data.Common.DataColumnMapping("STREET_ZIP", "STREET_ZIP"), New System.Data.Common.DataColumnMapping("MAILING_ADDRESS", "MAILING_ADDRESS"), New System.Data.Common.DataColumnMapping("MAILING_CITY", "MAILING_CITY"), New System.Data.Common.DataColumnMapping("MAILING_STATE", "MAILING_STATE"), New System.Data.Common.DataColumnMapping("MAILING_ZIP", "MAILING_ZIP"), New System.Data.Common.DataColumnMapping("AUCTION_ADDRESS", "AUCTION_ADDRESS"), New System.Data.Common.DataColumnMapping("AUCTION_CITY", "AUCTION_CITY"), New System.Data.Common.DataColumnMapping("AUCTION_STATE", "AUCTION_STATE"), New System.Data.Common.DataColumnMapping("AUCTION_ZIP", "AUCTION_ZIP"), New System.Data.Common.DataColumnMapping("AUCTION_TIME", "AUCTION_TIME"), New System.Data.Common.DataColumnMapping("RTTO", "RTTO"), New System.Data.Common.DataColumnMapping("TAX_ID", "TAX_ID"), New System.Data.Common.DataColumnMapping("TAX_RATE", "TAX_RATE"), New System.Data.Common.DataColumnMapping("MILEAGE_RATE", "MILEAGE_RATE"), New System.Data.Common.DataColumnMapping("BASE_RATE", "BASE_RATE"), New System.Data.Common.DataColumnMapping("AUTHORIZED_AGENT", "AUTHORIZED_AGENT"), New System.Data.Common.DataColumnMapping("COMPANY_STATE", "COMPANY_STATE"), New System.Data.Common.DataColumnMapping("COMPANY_COUNTY", "COMPANY_COUNTY"), New System.Data.Common.DataColumnMapping("FINANCE_CHARGE", "FINANCE_CHARGE"), New System.Data.Common.DataColumnMapping("LATE_FEE", "LATE_FEE"), New System.Data.Common.DataColumnMapping("SECURITY_PWD_RESET", "SECURITY_PWD_RESET"), New System.Data.Common.DataColumnMapping("SECURITY_PWD_LIMIT_TIME", "SECURITY_PWD_LIMIT_TIME"), New System.Data.Common.DataColumnMapping("SECURITY_PWD_LIMIT_QTY", "SECURITY_PWD_LIMIT_QTY"), New System.Data.Common.DataColumnMapping("SECURITY_PWD_MINIMUM", "SECURITY_PWD_MINIMUM"), New System.Data.Common.DataColumnMapping("SECURITY_PWD_STRONG", "SECURITY_PWD_STRONG")})})
        Me.DA_tbl_COMPANY_INFO.UpdateCommand = Me.OleDbUpdateCommand
        Me.OleDbDeleteCommand.CommandText = "DELETE FROM tbl_COMPANY_INFO" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "WHERE        (C" &
    "OMPANY_NAME = ?)"
        Me.OleDbDeleteCommand.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("COMPANY_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "COMPANY_NAME", System.Data.DataRowVersion.Original, Nothing)})
        Me.OleDbInsertCommand.CommandText = resources.GetString("OleDbInsertCommand.CommandText")
        Me.OleDbInsertCommand.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("COMPANY_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, "COMPANY_NAME"), New System.Data.OleDb.OleDbParameter("COMPANY_PHONE", System.Data.OleDb.OleDbType.VarWChar, 50, "COMPANY_PHONE"), New System.Data.OleDb.OleDbParameter("COMPANY_FAX", System.Data.OleDb.OleDbType.VarWChar, 50, "COMPANY_FAX"), New System.Data.OleDb.OleDbParameter("STREET_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 50, "STREET_ADDRESS"), New System.Data.OleDb.OleDbParameter("STREET_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "STREET_CITY"), New System.Data.OleDb.OleDbParameter("STREET_STATE", System.Data.OleDb.OleDbType.VarWChar, 50, "STREET_STATE"), New System.Data.OleDb.OleDbParameter("STREET_ZIP", System.Data.OleDb.OleDbType.VarWChar, 50, "STREET_ZIP"), New System.Data.OleDb.OleDbParameter("MAILING_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 50, "MAILING_ADDRESS"), New System.Data.OleDb.OleDbParameter("MAILING_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "MAILING_CITY"), New System.Data.OleDb.OleDbParameter("MAILING_STATE", System.Data.OleDb.OleDbType.VarWChar, 50, "MAILING_STATE"), New System.Data.OleDb.OleDbParameter("MAILING_ZIP", System.Data.OleDb.OleDbType.VarWChar, 50, "MAILING_ZIP"), New System.Data.OleDb.OleDbParameter("AUCTION_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 50, "AUCTION_ADDRESS"), New System.Data.OleDb.OleDbParameter("AUCTION_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "AUCTION_CITY"), New System.Data.OleDb.OleDbParameter("AUCTION_STATE", System.Data.OleDb.OleDbType.VarWChar, 50, "AUCTION_STATE"), New System.Data.OleDb.OleDbParameter("AUCTION_ZIP", System.Data.OleDb.OleDbType.VarWChar, 50, "AUCTION_ZIP"), New System.Data.OleDb.OleDbParameter("AUCTION_TIME", System.Data.OleDb.OleDbType.VarWChar, 50, "AUCTION_TIME"), New System.Data.OleDb.OleDbParameter("RTTO", System.Data.OleDb.OleDbType.VarWChar, 50, "RTTO"), New System.Data.OleDb.OleDbParameter("TAX_ID", System.Data.OleDb.OleDbType.VarWChar, 50, "TAX_ID"), New System.Data.OleDb.OleDbParameter("TAX_RATE", System.Data.OleDb.OleDbType.[Single], 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(0, Byte), "TAX_RATE", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("MILEAGE_RATE", System.Data.OleDb.OleDbType.[Single], 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(0, Byte), "MILEAGE_RATE", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("BASE_RATE", System.Data.OleDb.OleDbType.[Single], 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(0, Byte), "BASE_RATE", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("AUTHORIZED_AGENT", System.Data.OleDb.OleDbType.VarWChar, 50, "AUTHORIZED_AGENT"), New System.Data.OleDb.OleDbParameter("COMPANY_STATE", System.Data.OleDb.OleDbType.VarWChar, 3, "COMPANY_STATE"), New System.Data.OleDb.OleDbParameter("COMPANY_COUNTY", System.Data.OleDb.OleDbType.VarWChar, 50, "COMPANY_COUNTY"), New System.Data.OleDb.OleDbParameter("FINANCE_CHARGE", System.Data.OleDb.OleDbType.[Single], 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(0, Byte), "FINANCE_CHARGE", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("LATE_FEE", System.Data.OleDb.OleDbType.[Single], 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(0, Byte), "LATE_FEE", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("SECURITY_PWD_RESET", System.Data.OleDb.OleDbType.[Integer], 0, "SECURITY_PWD_RESET"), New System.Data.OleDb.OleDbParameter("SECURITY_PWD_LIMIT_TIME", System.Data.OleDb.OleDbType.[Integer], 0, "SECURITY_PWD_LIMIT_TIME"), New System.Data.OleDb.OleDbParameter("SECURITY_PWD_LIMIT_QTY", System.Data.OleDb.OleDbType.[Integer], 0, "SECURITY_PWD_LIMIT_QTY"), New System.Data.OleDb.OleDbParameter("SECURITY_PWD_MINIMUM", System.Data.OleDb.OleDbType.[Integer], 0, "SECURITY_PWD_MINIMUM"), New System.Data.OleDb.OleDbParameter("SECURITY_PWD_STRONG", System.Data.OleDb.OleDbType.[Boolean], 2, "SECURITY_PWD_STRONG")})
        Me.OleDbSelectCommand3.CommandText = resources.GetString("OleDbSelectCommand3.CommandText")
        Me.OleDbSelectCommand3.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand.CommandText = resources.GetString("OleDbUpdateCommand.CommandText")
        Me.OleDbUpdateCommand.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("COMPANY_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, "COMPANY_NAME"), New System.Data.OleDb.OleDbParameter("COMPANY_PHONE", System.Data.OleDb.OleDbType.VarWChar, 50, "COMPANY_PHONE"), New System.Data.OleDb.OleDbParameter("COMPANY_FAX", System.Data.OleDb.OleDbType.VarWChar, 50, "COMPANY_FAX"), New System.Data.OleDb.OleDbParameter("STREET_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 50, "STREET_ADDRESS"), New System.Data.OleDb.OleDbParameter("STREET_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "STREET_CITY"), New System.Data.OleDb.OleDbParameter("STREET_STATE", System.Data.OleDb.OleDbType.VarWChar, 50, "STREET_STATE"), New System.Data.OleDb.OleDbParameter("STREET_ZIP", System.Data.OleDb.OleDbType.VarWChar, 50, "STREET_ZIP"), New System.Data.OleDb.OleDbParameter("MAILING_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 50, "MAILING_ADDRESS"), New System.Data.OleDb.OleDbParameter("MAILING_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "MAILING_CITY"), New System.Data.OleDb.OleDbParameter("MAILING_STATE", System.Data.OleDb.OleDbType.VarWChar, 50, "MAILING_STATE"), New System.Data.OleDb.OleDbParameter("MAILING_ZIP", System.Data.OleDb.OleDbType.VarWChar, 50, "MAILING_ZIP"), New System.Data.OleDb.OleDbParameter("AUCTION_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 50, "AUCTION_ADDRESS"), New System.Data.OleDb.OleDbParameter("AUCTION_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "AUCTION_CITY"), New System.Data.OleDb.OleDbParameter("AUCTION_STATE", System.Data.OleDb.OleDbType.VarWChar, 50, "AUCTION_STATE"), New System.Data.OleDb.OleDbParameter("AUCTION_ZIP", System.Data.OleDb.OleDbType.VarWChar, 50, "AUCTION_ZIP"), New System.Data.OleDb.OleDbParameter("AUCTION_TIME", System.Data.OleDb.OleDbType.VarWChar, 50, "AUCTION_TIME"), New System.Data.OleDb.OleDbParameter("RTTO", System.Data.OleDb.OleDbType.VarWChar, 50, "RTTO"), New System.Data.OleDb.OleDbParameter("TAX_ID", System.Data.OleDb.OleDbType.VarWChar, 50, "TAX_ID"), New System.Data.OleDb.OleDbParameter("TAX_RATE", System.Data.OleDb.OleDbType.[Single], 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(0, Byte), "TAX_RATE", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("MILEAGE_RATE", System.Data.OleDb.OleDbType.[Single], 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(0, Byte), "MILEAGE_RATE", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("BASE_RATE", System.Data.OleDb.OleDbType.[Single], 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(0, Byte), "BASE_RATE", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("AUTHORIZED_AGENT", System.Data.OleDb.OleDbType.VarWChar, 50, "AUTHORIZED_AGENT"), New System.Data.OleDb.OleDbParameter("COMPANY_STATE", System.Data.OleDb.OleDbType.VarWChar, 3, "COMPANY_STATE"), New System.Data.OleDb.OleDbParameter("COMPANY_COUNTY", System.Data.OleDb.OleDbType.VarWChar, 50, "COMPANY_COUNTY"), New System.Data.OleDb.OleDbParameter("FINANCE_CHARGE", System.Data.OleDb.OleDbType.[Single], 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(0, Byte), "FINANCE_CHARGE", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("LATE_FEE", System.Data.OleDb.OleDbType.[Single], 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(0, Byte), "LATE_FEE", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("SECURITY_PWD_RESET", System.Data.OleDb.OleDbType.[Integer], 0, "SECURITY_PWD_RESET"), New System.Data.OleDb.OleDbParameter("SECURITY_PWD_LIMIT_TIME", System.Data.OleDb.OleDbType.[Integer], 0, "SECURITY_PWD_LIMIT_TIME"), New System.Data.OleDb.OleDbParameter("SECURITY_PWD_LIMIT_QTY", System.Data.OleDb.OleDbType.[Integer], 0, "SECURITY_PWD_LIMIT_QTY"), New System.Data.OleDb.OleDbParameter("SECURITY_PWD_MINIMUM", System.Data.OleDb.OleDbType.[Integer], 0, "SECURITY_PWD_MINIMUM"), New System.Data.OleDb.OleDbParameter("SECURITY_PWD_STRONG", System.Data.OleDb.OleDbType.[Boolean], 2, "SECURITY_PWD_STRONG"), New System.Data.OleDb.OleDbParameter("Original_COMPANY_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "COMPANY_NAME", System.Data.DataRowVersion.Original, Nothing)})
        Me.DS_IMP_Agent_Info1.DataSetName = "DS_IMP_Agent_Info"
        Me.DS_IMP_Agent_Info1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_IMP_Agent_Info1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        Me.DS_IMP_Truck_Info1.DataSetName = "DS_IMP_Truck_Info"
        Me.DS_IMP_Truck_Info1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_IMP_Truck_Info1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        Me.DA_Linked_Files.DeleteCommand = Me.OleDbDeleteCommand2
        Me.DA_Linked_Files.InsertCommand = Me.OleDbInsertCommand2
        Me.DA_Linked_Files.SelectCommand = Me.OleDbSelectCommand8
        Me.DA_Linked_Files.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_LINKED_FILES", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("LINKED_FILE_ID", "LINKED_FILE_ID"), New System.Data.Common.DataColumnMapping("LINKED_FILE_INVOICE_NUMBER", "LINKED_FILE_INVOICE_NUMBER"), New System.Data.Common.DataColumnMapping("LINKED_FILE_LOCATION", "LINKED_FILE_LOCATION"), New System.Data.Common.DataColumnMapping("LINKED_FILE_NAME", "LINKED_FILE_NAME"), New System.Data.Common.DataColumnMapping("LINKED_FILE_TYPE", "LINKED_FILE_TYPE")})})
        Me.DA_Linked_Files.UpdateCommand = Me.OleDbUpdateCommand2
        Me.OleDbDeleteCommand2.CommandText = "DELETE FROM tbl_LINKED_FILES WHERE (LINKED_FILE_ID = ?)"
        Me.OleDbDeleteCommand2.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_LINKED_FILE_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "LINKED_FILE_ID", System.Data.DataRowVersion.Original, Nothing)})
        Me.OleDbInsertCommand2.CommandText = "INSERT INTO tbl_LINKED_FILES(LINKED_FILE_INVOICE_NUMBER, LINKED_FILE_LOCATION, L" &
    "INKED_FILE_NAME, LINKED_FILE_TYPE) VALUES (?, ?, ?, ?)"
        Me.OleDbInsertCommand2.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("LINKED_FILE_INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "LINKED_FILE_INVOICE_NUMBER"), New System.Data.OleDb.OleDbParameter("LINKED_FILE_LOCATION", System.Data.OleDb.OleDbType.VarWChar, 255, "LINKED_FILE_LOCATION"), New System.Data.OleDb.OleDbParameter("LINKED_FILE_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "LINKED_FILE_NAME"), New System.Data.OleDb.OleDbParameter("LINKED_FILE_TYPE", System.Data.OleDb.OleDbType.VarWChar, 20, "LINKED_FILE_TYPE")})
        Me.OleDbSelectCommand8.CommandText = "SELECT LINKED_FILE_ID, LINKED_FILE_INVOICE_NUMBER, LINKED_FILE_LOCATION, LINKED_" &
    "FILE_NAME, LINKED_FILE_TYPE FROM tbl_LINKED_FILES"
        Me.OleDbSelectCommand8.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand2.CommandText = "UPDATE tbl_LINKED_FILES SET LINKED_FILE_INVOICE_NUMBER = ?, LINKED_FILE_LOCATION" &
    " = ?, LINKED_FILE_NAME = ?, LINKED_FILE_TYPE = ? WHERE (LINKED_FILE_ID = ?)"
        Me.OleDbUpdateCommand2.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("LINKED_FILE_INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "LINKED_FILE_INVOICE_NUMBER"), New System.Data.OleDb.OleDbParameter("LINKED_FILE_LOCATION", System.Data.OleDb.OleDbType.VarWChar, 255, "LINKED_FILE_LOCATION"), New System.Data.OleDb.OleDbParameter("LINKED_FILE_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "LINKED_FILE_NAME"), New System.Data.OleDb.OleDbParameter("LINKED_FILE_TYPE", System.Data.OleDb.OleDbType.VarWChar, 20, "LINKED_FILE_TYPE"), New System.Data.OleDb.OleDbParameter("Original_LINKED_FILE_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "LINKED_FILE_ID", System.Data.DataRowVersion.Original, Nothing)})
        Me.DA_Truck_Info.SelectCommand = Me.OleDbSelectCommand5
        Me.DA_Truck_Info.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_TRUCK", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("TRUCK_NUMBER", "TRUCK_NUMBER"), New System.Data.Common.DataColumnMapping("INACTIVE", "INACTIVE")})})
        Me.OleDbSelectCommand5.CommandText = "SELECT TRUCK_NUMBER, INACTIVE FROM tbl_TRUCK WHERE (INACTIVE = 0) ORDER BY TRUCK_" &
    "NUMBER ASC"
        Me.OleDbSelectCommand5.Connection = Me.OleDbConnection1
        '
        'IMPpnlBase1
        '
        Me.IMPpnlBase1.Controls.Add(Me.IMPtbcMain)
        Me.IMPpnlBase1.Dock = System.Windows.Forms.DockStyle.Top
        Me.IMPpnlBase1.Location = New System.Drawing.Point(0, 0)
        Me.IMPpnlBase1.Name = "IMPpnlBase1"
        Me.IMPpnlBase1.Size = New System.Drawing.Size(744, 464)
        Me.IMPpnlBase1.TabIndex = 1
        '
        'IMPtbcMain
        '
        Me.IMPtbcMain.Controls.Add(Me.TPTowInfo)
        Me.IMPtbcMain.Controls.Add(Me.TPVehicleInfo)
        Me.IMPtbcMain.Controls.Add(Me.TPBillingInfo)
        Me.IMPtbcMain.Controls.Add(Me.TPMiscInfo)
        Me.IMPtbcMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.IMPtbcMain.Location = New System.Drawing.Point(0, 0)
        Me.IMPtbcMain.Name = "IMPtbcMain"
        Me.IMPtbcMain.SelectedIndex = 0
        Me.IMPtbcMain.Size = New System.Drawing.Size(744, 464)
        Me.IMPtbcMain.TabIndex = 1
        '
        'TPTowInfo
        '
        Me.TPTowInfo.Controls.Add(Me.TOWpnlInfo)
        Me.TPTowInfo.Controls.Add(Me.TOWpnlPickupDrop)
        Me.TPTowInfo.Location = New System.Drawing.Point(4, 22)
        Me.TPTowInfo.Name = "TPTowInfo"
        Me.TPTowInfo.Size = New System.Drawing.Size(736, 438)
        Me.TPTowInfo.TabIndex = 0
        Me.TPTowInfo.Text = "Tow Information"
        '
        'TOWpnlInfo
        '
        Me.TOWpnlInfo.Controls.Add(Me.TOWpnlTowInformation)
        Me.TOWpnlInfo.Controls.Add(Me.TOWgbxDispCodes)
        Me.TOWpnlInfo.Controls.Add(Me.TOWgbxDate)
        Me.TOWpnlInfo.Controls.Add(Me.TOWlblAgentNameData)
        Me.TOWpnlInfo.Controls.Add(Me.TOWlblCourtNameData)
        Me.TOWpnlInfo.Controls.Add(Me.TOWlblTruckNumberData)
        Me.TOWpnlInfo.Controls.Add(Me.TOWlblTruckNumber)
        Me.TOWpnlInfo.Controls.Add(Me.TOWlblDriverNameData)
        Me.TOWpnlInfo.Controls.Add(Me.TOWlblDriverName)
        Me.TOWpnlInfo.Controls.Add(Me.TOWlblDailyRateData)
        Me.TOWpnlInfo.Controls.Add(Me.TOWlblHourlyRateData)
        Me.TOWpnlInfo.Controls.Add(Me.TOWlblAgencyNameData)
        Me.TOWpnlInfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TOWpnlInfo.Location = New System.Drawing.Point(0, 152)
        Me.TOWpnlInfo.Name = "TOWpnlInfo"
        Me.TOWpnlInfo.Size = New System.Drawing.Size(736, 286)
        Me.TOWpnlInfo.TabIndex = 1
        '
        'TOWpnlTowInformation
        '
        Me.TOWpnlTowInformation.Controls.Add(Me.TOWgbxReceiptComments)
        Me.TOWpnlTowInformation.Controls.Add(Me.TOWgbxDateLoc)
        Me.TOWpnlTowInformation.Dock = System.Windows.Forms.DockStyle.Left
        Me.TOWpnlTowInformation.Location = New System.Drawing.Point(0, 80)
        Me.TOWpnlTowInformation.Name = "TOWpnlTowInformation"
        Me.TOWpnlTowInformation.Size = New System.Drawing.Size(366, 206)
        Me.TOWpnlTowInformation.TabIndex = 3
        '
        'TOWgbxReceiptComments
        '
        Me.TOWgbxReceiptComments.Controls.Add(Me.TOWtxtTowMethod)
        Me.TOWgbxReceiptComments.Controls.Add(Me.TOWlblTowMethod)
        Me.TOWgbxReceiptComments.Controls.Add(Me.TOWtxtReceiptComments)
        Me.TOWgbxReceiptComments.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TOWgbxReceiptComments.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.TOWgbxReceiptComments.ForeColor = System.Drawing.Color.Navy
        Me.TOWgbxReceiptComments.Location = New System.Drawing.Point(0, 104)
        Me.TOWgbxReceiptComments.Name = "TOWgbxReceiptComments"
        Me.TOWgbxReceiptComments.Size = New System.Drawing.Size(366, 102)
        Me.TOWgbxReceiptComments.TabIndex = 5
        Me.TOWgbxReceiptComments.TabStop = False
        Me.TOWgbxReceiptComments.Text = "Receipt Comments"
        '
        'TOWtxtTowMethod
        '
        Me.TOWtxtTowMethod.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_RC_DATA1, "tbl_RC_DATA.RC_DATA_TOW_METHOD", True))
        Me.TOWtxtTowMethod.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TOWtxtTowMethod.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWtxtTowMethod.Location = New System.Drawing.Point(216, 38)
        Me.TOWtxtTowMethod.Multiline = True
        Me.TOWtxtTowMethod.Name = "TOWtxtTowMethod"
        Me.TOWtxtTowMethod.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TOWtxtTowMethod.Size = New System.Drawing.Size(147, 61)
        Me.TOWtxtTowMethod.TabIndex = 38
        '
        'DS_tbl_RC_DATA1
        '
        Me.DS_tbl_RC_DATA1.DataSetName = "DS_tbl_RC_DATA"
        Me.DS_tbl_RC_DATA1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_RC_DATA1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'TOWlblTowMethod
        '
        Me.TOWlblTowMethod.Dock = System.Windows.Forms.DockStyle.Top
        Me.TOWlblTowMethod.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWlblTowMethod.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TOWlblTowMethod.Location = New System.Drawing.Point(216, 18)
        Me.TOWlblTowMethod.Name = "TOWlblTowMethod"
        Me.TOWlblTowMethod.Size = New System.Drawing.Size(147, 20)
        Me.TOWlblTowMethod.TabIndex = 78
        Me.TOWlblTowMethod.Text = "Towing Method"
        Me.TOWlblTowMethod.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'TOWtxtReceiptComments
        '
        Me.TOWtxtReceiptComments.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_RC_DATA1, "tbl_RC_DATA.RC_DATA_RECEIPT_COMMENT", True))
        Me.TOWtxtReceiptComments.Dock = System.Windows.Forms.DockStyle.Left
        Me.TOWtxtReceiptComments.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWtxtReceiptComments.Location = New System.Drawing.Point(3, 18)
        Me.TOWtxtReceiptComments.Multiline = True
        Me.TOWtxtReceiptComments.Name = "TOWtxtReceiptComments"
        Me.TOWtxtReceiptComments.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TOWtxtReceiptComments.Size = New System.Drawing.Size(213, 81)
        Me.TOWtxtReceiptComments.TabIndex = 37
        '
        'TOWgbxDateLoc
        '
        Me.TOWgbxDateLoc.Controls.Add(Me.TOWtxtContactPhone)
        Me.TOWgbxDateLoc.Controls.Add(Me.TOWtxtContactName)
        Me.TOWgbxDateLoc.Controls.Add(Me.TOWlblContactPhone)
        Me.TOWgbxDateLoc.Controls.Add(Me.TOWlblContactName)
        Me.TOWgbxDateLoc.Controls.Add(Me.TOWlblDriver)
        Me.TOWgbxDateLoc.Controls.Add(Me.TOWlblTruck)
        Me.TOWgbxDateLoc.Controls.Add(Me.TOWcboDriver)
        Me.TOWgbxDateLoc.Controls.Add(Me.TOWcboTruck)
        Me.TOWgbxDateLoc.Dock = System.Windows.Forms.DockStyle.Top
        Me.TOWgbxDateLoc.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.TOWgbxDateLoc.ForeColor = System.Drawing.Color.Navy
        Me.TOWgbxDateLoc.Location = New System.Drawing.Point(0, 0)
        Me.TOWgbxDateLoc.Name = "TOWgbxDateLoc"
        Me.TOWgbxDateLoc.Size = New System.Drawing.Size(366, 104)
        Me.TOWgbxDateLoc.TabIndex = 4
        Me.TOWgbxDateLoc.TabStop = False
        Me.TOWgbxDateLoc.Text = "Tow Information"
        '
        'TOWtxtContactPhone
        '
        Me.TOWtxtContactPhone.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TOWtxtContactPhone.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_TRANSPORTS1, "tbl_TRANSPORTS.CONTACT_PHONE", True))
        Me.TOWtxtContactPhone.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWtxtContactPhone.Location = New System.Drawing.Point(64, 76)
        Me.TOWtxtContactPhone.Name = "TOWtxtContactPhone"
        Me.TOWtxtContactPhone.Size = New System.Drawing.Size(120, 22)
        Me.TOWtxtContactPhone.TabIndex = 36
        Me.TOWtxtContactPhone.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'DS_tbl_TRANSPORTS1
        '
        Me.DS_tbl_TRANSPORTS1.DataSetName = "DS_tbl_TRANSPORTS"
        Me.DS_tbl_TRANSPORTS1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_TRANSPORTS1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'TOWtxtContactName
        '
        Me.TOWtxtContactName.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TOWtxtContactName.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_TRANSPORTS1, "tbl_TRANSPORTS.CONTACT_NAME", True))
        Me.TOWtxtContactName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWtxtContactName.Location = New System.Drawing.Point(64, 52)
        Me.TOWtxtContactName.Name = "TOWtxtContactName"
        Me.TOWtxtContactName.Size = New System.Drawing.Size(296, 22)
        Me.TOWtxtContactName.TabIndex = 35
        Me.TOWtxtContactName.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TOWlblContactPhone
        '
        Me.TOWlblContactPhone.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TOWlblContactPhone.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWlblContactPhone.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TOWlblContactPhone.Location = New System.Drawing.Point(8, 76)
        Me.TOWlblContactPhone.Name = "TOWlblContactPhone"
        Me.TOWlblContactPhone.Size = New System.Drawing.Size(56, 23)
        Me.TOWlblContactPhone.TabIndex = 67
        Me.TOWlblContactPhone.Text = "Phone #"
        Me.TOWlblContactPhone.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TOWlblContactName
        '
        Me.TOWlblContactName.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TOWlblContactName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWlblContactName.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TOWlblContactName.Location = New System.Drawing.Point(8, 52)
        Me.TOWlblContactName.Name = "TOWlblContactName"
        Me.TOWlblContactName.Size = New System.Drawing.Size(56, 23)
        Me.TOWlblContactName.TabIndex = 66
        Me.TOWlblContactName.Text = "Contact"
        Me.TOWlblContactName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TOWlblDriver
        '
        Me.TOWlblDriver.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWlblDriver.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TOWlblDriver.Location = New System.Drawing.Point(8, 24)
        Me.TOWlblDriver.Name = "TOWlblDriver"
        Me.TOWlblDriver.Size = New System.Drawing.Size(48, 23)
        Me.TOWlblDriver.TabIndex = 52
        Me.TOWlblDriver.Text = "Driver"
        Me.TOWlblDriver.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TOWlblTruck
        '
        Me.TOWlblTruck.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWlblTruck.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TOWlblTruck.Location = New System.Drawing.Point(150, 25)
        Me.TOWlblTruck.Name = "TOWlblTruck"
        Me.TOWlblTruck.Size = New System.Drawing.Size(48, 23)
        Me.TOWlblTruck.TabIndex = 53
        Me.TOWlblTruck.Text = "Truck"
        Me.TOWlblTruck.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TOWcboDriver
        '
        Me.TOWcboDriver.DataSource = Me.DS_IMP_Employee_Info1
        Me.TOWcboDriver.DisplayMember = "tbl_EMPLOYEE.EMPLOYEE_CODE"
        Me.TOWcboDriver.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWcboDriver.Location = New System.Drawing.Point(56, 24)
        Me.TOWcboDriver.Name = "TOWcboDriver"
        Me.TOWcboDriver.Size = New System.Drawing.Size(88, 24)
        Me.TOWcboDriver.TabIndex = 33
        '
        'TOWcboTruck
        '
        Me.TOWcboTruck.DataSource = Me.DS_IMP_Truck_Info1
        Me.TOWcboTruck.DisplayMember = "tbl_TRUCK.TRUCK_NUMBER"
        Me.TOWcboTruck.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWcboTruck.Location = New System.Drawing.Point(198, 25)
        Me.TOWcboTruck.Name = "TOWcboTruck"
        Me.TOWcboTruck.Size = New System.Drawing.Size(88, 24)
        Me.TOWcboTruck.TabIndex = 34
        '
        'TOWgbxDispCodes
        '
        Me.TOWgbxDispCodes.Controls.Add(Me.TOWlblHourlyRate)
        Me.TOWgbxDispCodes.Controls.Add(Me.TOWlblTaxRate)
        Me.TOWgbxDispCodes.Controls.Add(Me.TOWlblDataCondition)
        Me.TOWgbxDispCodes.Controls.Add(Me.TOWlblCondition)
        Me.TOWgbxDispCodes.Controls.Add(Me.TOWcboCondition)
        Me.TOWgbxDispCodes.Controls.Add(Me.TOWchkHasKeys)
        Me.TOWgbxDispCodes.Controls.Add(Me.TOWlblDataPDCode)
        Me.TOWgbxDispCodes.Controls.Add(Me.TOWlblDataAccountRef)
        Me.TOWgbxDispCodes.Controls.Add(Me.TOWlblDataReasonCode)
        Me.TOWgbxDispCodes.Controls.Add(Me.TOWtxtZone)
        Me.TOWgbxDispCodes.Controls.Add(Me.TOWtxtDispatchCallNumber)
        Me.TOWgbxDispCodes.Controls.Add(Me.TOWlblDispatchCallNumber)
        Me.TOWgbxDispCodes.Controls.Add(Me.TOWlblZone)
        Me.TOWgbxDispCodes.Controls.Add(Me.TOWtxtDept)
        Me.TOWgbxDispCodes.Controls.Add(Me.TOWlblDept)
        Me.TOWgbxDispCodes.Controls.Add(Me.TOWcboPDCode)
        Me.TOWgbxDispCodes.Controls.Add(Me.TOWcboReasonCode)
        Me.TOWgbxDispCodes.Controls.Add(Me.TOWcboAccountRef)
        Me.TOWgbxDispCodes.Controls.Add(Me.TOWtxtPDCode)
        Me.TOWgbxDispCodes.Controls.Add(Me.TOWlblPDCode)
        Me.TOWgbxDispCodes.Controls.Add(Me.TOWtxtAccountRef)
        Me.TOWgbxDispCodes.Controls.Add(Me.TOWlblAccountRef)
        Me.TOWgbxDispCodes.Controls.Add(Me.TOWtxtReasonCode)
        Me.TOWgbxDispCodes.Controls.Add(Me.TOWlblReasonCode)
        Me.TOWgbxDispCodes.Controls.Add(Me.TOWchkPDCode)
        Me.TOWgbxDispCodes.Controls.Add(Me.TOWchkReasonCode)
        Me.TOWgbxDispCodes.Controls.Add(Me.TOWchkAccountRef)
        Me.TOWgbxDispCodes.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.TOWgbxDispCodes.ForeColor = System.Drawing.Color.Navy
        Me.TOWgbxDispCodes.Location = New System.Drawing.Point(368, 80)
        Me.TOWgbxDispCodes.Name = "TOWgbxDispCodes"
        Me.TOWgbxDispCodes.Size = New System.Drawing.Size(366, 180)
        Me.TOWgbxDispCodes.TabIndex = 6
        Me.TOWgbxDispCodes.TabStop = False
        Me.TOWgbxDispCodes.Text = "Reporting Codes"
        '
        'TOWlblHourlyRate
        '
        Me.TOWlblHourlyRate.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_TRANSPORTS1, "tbl_TRANSPORTS.BASE_RATE", True))
        Me.TOWlblHourlyRate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWlblHourlyRate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TOWlblHourlyRate.Location = New System.Drawing.Point(20, 20)
        Me.TOWlblHourlyRate.Name = "TOWlblHourlyRate"
        Me.TOWlblHourlyRate.Size = New System.Drawing.Size(0, 0)
        Me.TOWlblHourlyRate.TabIndex = 102
        Me.TOWlblHourlyRate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TOWlblTaxRate
        '
        Me.TOWlblTaxRate.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_TRANSPORTS1, "tbl_TRANSPORTS.TAX_RATE", True))
        Me.TOWlblTaxRate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWlblTaxRate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TOWlblTaxRate.Location = New System.Drawing.Point(20, 20)
        Me.TOWlblTaxRate.Name = "TOWlblTaxRate"
        Me.TOWlblTaxRate.Size = New System.Drawing.Size(0, 0)
        Me.TOWlblTaxRate.TabIndex = 101
        Me.TOWlblTaxRate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TOWlblDataCondition
        '
        Me.TOWlblDataCondition.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_RC_DATA1, "tbl_RC_DATA.RC_DATA_CONDITION", True))
        Me.TOWlblDataCondition.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWlblDataCondition.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TOWlblDataCondition.Location = New System.Drawing.Point(20, 20)
        Me.TOWlblDataCondition.Name = "TOWlblDataCondition"
        Me.TOWlblDataCondition.Size = New System.Drawing.Size(0, 0)
        Me.TOWlblDataCondition.TabIndex = 100
        Me.TOWlblDataCondition.Text = "Fair"
        '
        'TOWlblCondition
        '
        Me.TOWlblCondition.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWlblCondition.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TOWlblCondition.Location = New System.Drawing.Point(8, 128)
        Me.TOWlblCondition.Name = "TOWlblCondition"
        Me.TOWlblCondition.Size = New System.Drawing.Size(112, 23)
        Me.TOWlblCondition.TabIndex = 99
        Me.TOWlblCondition.Text = "Vehicle Condition"
        Me.TOWlblCondition.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TOWcboCondition
        '
        Me.TOWcboCondition.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWcboCondition.Items.AddRange(New Object() {"Good", "Fair", "Poor", "Totaled"})
        Me.TOWcboCondition.Location = New System.Drawing.Point(128, 128)
        Me.TOWcboCondition.Name = "TOWcboCondition"
        Me.TOWcboCondition.Size = New System.Drawing.Size(88, 24)
        Me.TOWcboCondition.TabIndex = 50
        '
        'TOWchkHasKeys
        '
        Me.TOWchkHasKeys.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.DS_tbl_RC_DATA1, "tbl_RC_DATA.RC_DATA_HASKEYS", True))
        Me.TOWchkHasKeys.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWchkHasKeys.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TOWchkHasKeys.Location = New System.Drawing.Point(224, 128)
        Me.TOWchkHasKeys.Name = "TOWchkHasKeys"
        Me.TOWchkHasKeys.Size = New System.Drawing.Size(136, 24)
        Me.TOWchkHasKeys.TabIndex = 51
        Me.TOWchkHasKeys.Text = "  Key is Available"
        '
        'TOWlblDataPDCode
        '
        Me.TOWlblDataPDCode.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_REPORT_CODES3, "tbl_REPORT_CODES.REPORT_CODES_CODE", True))
        Me.TOWlblDataPDCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWlblDataPDCode.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TOWlblDataPDCode.Location = New System.Drawing.Point(20, 20)
        Me.TOWlblDataPDCode.Name = "TOWlblDataPDCode"
        Me.TOWlblDataPDCode.Size = New System.Drawing.Size(0, 0)
        Me.TOWlblDataPDCode.TabIndex = 96
        Me.TOWlblDataPDCode.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DS_tbl_REPORT_CODES3
        '
        Me.DS_tbl_REPORT_CODES3.DataSetName = "DS_tbl_REPORT_CODES"
        Me.DS_tbl_REPORT_CODES3.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_REPORT_CODES3.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'TOWlblDataAccountRef
        '
        Me.TOWlblDataAccountRef.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_REPORT_CODES1, "tbl_REPORT_CODES.REPORT_CODES_CODE", True))
        Me.TOWlblDataAccountRef.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWlblDataAccountRef.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TOWlblDataAccountRef.Location = New System.Drawing.Point(20, 20)
        Me.TOWlblDataAccountRef.Name = "TOWlblDataAccountRef"
        Me.TOWlblDataAccountRef.Size = New System.Drawing.Size(0, 0)
        Me.TOWlblDataAccountRef.TabIndex = 95
        Me.TOWlblDataAccountRef.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DS_tbl_REPORT_CODES1
        '
        Me.DS_tbl_REPORT_CODES1.DataSetName = "DS_tbl_REPORT_CODES"
        Me.DS_tbl_REPORT_CODES1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_REPORT_CODES1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'TOWlblDataReasonCode
        '
        Me.TOWlblDataReasonCode.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_REPORT_CODES2, "tbl_REPORT_CODES.REPORT_CODES_CODE", True))
        Me.TOWlblDataReasonCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWlblDataReasonCode.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TOWlblDataReasonCode.Location = New System.Drawing.Point(20, 20)
        Me.TOWlblDataReasonCode.Name = "TOWlblDataReasonCode"
        Me.TOWlblDataReasonCode.Size = New System.Drawing.Size(0, 0)
        Me.TOWlblDataReasonCode.TabIndex = 94
        Me.TOWlblDataReasonCode.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DS_tbl_REPORT_CODES2
        '
        Me.DS_tbl_REPORT_CODES2.DataSetName = "DS_tbl_REPORT_CODES"
        Me.DS_tbl_REPORT_CODES2.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_REPORT_CODES2.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'TOWtxtZone
        '
        Me.TOWtxtZone.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_RC_DATA1, "tbl_RC_DATA.RC_DATA_ZONE_NUMBER", True))
        Me.TOWtxtZone.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWtxtZone.Location = New System.Drawing.Point(272, 104)
        Me.TOWtxtZone.Name = "TOWtxtZone"
        Me.TOWtxtZone.Size = New System.Drawing.Size(88, 22)
        Me.TOWtxtZone.TabIndex = 49
        Me.TOWtxtZone.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TOWtxtDispatchCallNumber
        '
        Me.TOWtxtDispatchCallNumber.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_TRANSPORTS1, "tbl_TRANSPORTS.CALL_NUMBER", True))
        Me.TOWtxtDispatchCallNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWtxtDispatchCallNumber.Location = New System.Drawing.Point(104, 154)
        Me.TOWtxtDispatchCallNumber.Name = "TOWtxtDispatchCallNumber"
        Me.TOWtxtDispatchCallNumber.Size = New System.Drawing.Size(112, 22)
        Me.TOWtxtDispatchCallNumber.TabIndex = 52
        Me.TOWtxtDispatchCallNumber.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TOWlblDispatchCallNumber
        '
        Me.TOWlblDispatchCallNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWlblDispatchCallNumber.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TOWlblDispatchCallNumber.Location = New System.Drawing.Point(8, 154)
        Me.TOWlblDispatchCallNumber.Name = "TOWlblDispatchCallNumber"
        Me.TOWlblDispatchCallNumber.Size = New System.Drawing.Size(102, 23)
        Me.TOWlblDispatchCallNumber.TabIndex = 65
        Me.TOWlblDispatchCallNumber.Text = "Dispatch Call #"
        Me.TOWlblDispatchCallNumber.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TOWlblZone
        '
        Me.TOWlblZone.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWlblZone.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TOWlblZone.Location = New System.Drawing.Point(224, 104)
        Me.TOWlblZone.Name = "TOWlblZone"
        Me.TOWlblZone.Size = New System.Drawing.Size(48, 23)
        Me.TOWlblZone.TabIndex = 93
        Me.TOWlblZone.Text = "Zone #"
        Me.TOWlblZone.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TOWtxtDept
        '
        Me.TOWtxtDept.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_RC_DATA1, "tbl_RC_DATA.RC_DATA_DEPT_RECORD", True))
        Me.TOWtxtDept.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWtxtDept.Location = New System.Drawing.Point(104, 104)
        Me.TOWtxtDept.Name = "TOWtxtDept"
        Me.TOWtxtDept.Size = New System.Drawing.Size(112, 22)
        Me.TOWtxtDept.TabIndex = 48
        Me.TOWtxtDept.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TOWlblDept
        '
        Me.TOWlblDept.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWlblDept.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TOWlblDept.Location = New System.Drawing.Point(8, 104)
        Me.TOWlblDept.Name = "TOWlblDept"
        Me.TOWlblDept.Size = New System.Drawing.Size(102, 23)
        Me.TOWlblDept.TabIndex = 92
        Me.TOWlblDept.Text = "Dept. Record #"
        Me.TOWlblDept.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TOWcboPDCode
        '
        Me.TOWcboPDCode.DataSource = Me.DS_tbl_REPORT_CODES3
        Me.TOWcboPDCode.DisplayMember = "tbl_REPORT_CODES.REPORT_CODES_CODE"
        Me.TOWcboPDCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWcboPDCode.Location = New System.Drawing.Point(104, 72)
        Me.TOWcboPDCode.Name = "TOWcboPDCode"
        Me.TOWcboPDCode.Size = New System.Drawing.Size(112, 24)
        Me.TOWcboPDCode.TabIndex = 45
        '
        'TOWcboReasonCode
        '
        Me.TOWcboReasonCode.DataSource = Me.DS_tbl_REPORT_CODES2
        Me.TOWcboReasonCode.DisplayMember = "tbl_REPORT_CODES.REPORT_CODES_CODE"
        Me.TOWcboReasonCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWcboReasonCode.Location = New System.Drawing.Point(104, 48)
        Me.TOWcboReasonCode.Name = "TOWcboReasonCode"
        Me.TOWcboReasonCode.Size = New System.Drawing.Size(112, 24)
        Me.TOWcboReasonCode.TabIndex = 42
        '
        'TOWcboAccountRef
        '
        Me.TOWcboAccountRef.DataSource = Me.DS_tbl_REPORT_CODES1
        Me.TOWcboAccountRef.DisplayMember = "tbl_REPORT_CODES.REPORT_CODES_CODE"
        Me.TOWcboAccountRef.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWcboAccountRef.Location = New System.Drawing.Point(104, 24)
        Me.TOWcboAccountRef.Name = "TOWcboAccountRef"
        Me.TOWcboAccountRef.Size = New System.Drawing.Size(112, 24)
        Me.TOWcboAccountRef.TabIndex = 39
        '
        'TOWtxtPDCode
        '
        Me.TOWtxtPDCode.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_RC_DATA1, "tbl_RC_DATA.RC_DATA_PD_CODE", True))
        Me.TOWtxtPDCode.Enabled = False
        Me.TOWtxtPDCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWtxtPDCode.Location = New System.Drawing.Point(248, 72)
        Me.TOWtxtPDCode.Name = "TOWtxtPDCode"
        Me.TOWtxtPDCode.Size = New System.Drawing.Size(112, 22)
        Me.TOWtxtPDCode.TabIndex = 47
        Me.TOWtxtPDCode.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TOWlblPDCode
        '
        Me.TOWlblPDCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWlblPDCode.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TOWlblPDCode.Location = New System.Drawing.Point(40, 72)
        Me.TOWlblPDCode.Name = "TOWlblPDCode"
        Me.TOWlblPDCode.Size = New System.Drawing.Size(64, 23)
        Me.TOWlblPDCode.TabIndex = 89
        Me.TOWlblPDCode.Text = "PD Code"
        Me.TOWlblPDCode.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TOWtxtAccountRef
        '
        Me.TOWtxtAccountRef.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_RC_DATA1, "tbl_RC_DATA.RC_DATA_ACCT_REFERENCE", True))
        Me.TOWtxtAccountRef.Enabled = False
        Me.TOWtxtAccountRef.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWtxtAccountRef.Location = New System.Drawing.Point(248, 24)
        Me.TOWtxtAccountRef.Name = "TOWtxtAccountRef"
        Me.TOWtxtAccountRef.Size = New System.Drawing.Size(112, 22)
        Me.TOWtxtAccountRef.TabIndex = 41
        Me.TOWtxtAccountRef.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TOWlblAccountRef
        '
        Me.TOWlblAccountRef.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWlblAccountRef.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TOWlblAccountRef.Location = New System.Drawing.Point(8, 24)
        Me.TOWlblAccountRef.Name = "TOWlblAccountRef"
        Me.TOWlblAccountRef.Size = New System.Drawing.Size(96, 23)
        Me.TOWlblAccountRef.TabIndex = 88
        Me.TOWlblAccountRef.Text = "Account Ref #"
        Me.TOWlblAccountRef.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TOWtxtReasonCode
        '
        Me.TOWtxtReasonCode.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_RC_DATA1, "tbl_RC_DATA.RC_DATA_REASON_CODE", True))
    End Sub

End Class
