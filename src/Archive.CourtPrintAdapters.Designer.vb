Imports System.Data.OleDb

Partial Public Class Archive
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart6()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Archive))
        Me.OleDbCommand29.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("PAYMENT_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PAYMENT_ID", System.Data.DataRowVersion.Original, Nothing)})
        Me.OleDbCommand30.CommandText = resources.GetString("OleDbCommand30.CommandText")
        Me.OleDbCommand30.Connection = Me.OleDbConnection1
        Me.OleDbCommand30.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "INVOICE_NUMBER"), New System.Data.OleDb.OleDbParameter("PAYMENT_BASE_AMOUNT", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(19, Byte), CType(0, Byte), "P" & _
            "AYMENT_BASE_AMOUNT", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("PAYMENT_CASH", System.Data.OleDb.OleDbType.[Boolean], 2, "PAYMENT_CASH"), New System.Data.OleDb.OleDbParameter("PAYMENT_CHECK", System.Data.OleDb.OleDbType.[Boolean], 2, "PAYMENT_CHECK"), New System.Data.OleDb.OleDbParameter("PAYMENT_CHECK_NAME", System.Data.OleDb.OleDbType.VarWChar, 100, "PAYMENT_CHECK_NAME"), New System.Data.OleDb.OleDbParameter("PAYMENT_CHECK_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 10, "PAYMENT_CHECK_NUMBER"), New System.Data.OleDb.OleDbParameter("PAYMENT_CREDIT_CARD", System.Data.OleDb.OleDbType.[Boolean], 2, "PAYMENT_CREDIT_CARD"), New System.Data.OleDb.OleDbParameter("PAYMENT_CREDIT_CARD_NAME", System.Data.OleDb.OleDbType.VarWChar, 100, "PAYMENT_CREDIT_CARD_NAME"), New System.Data.OleDb.OleDbParameter("PAYMENT_CREDIT_CARD_TYPE", System.Data.OleDb.OleDbType.VarWChar, 50, "PAYMENT_CREDIT_CARD_TYPE"), New System.Data.OleDb.OleDbParameter("PAYMENT_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "PAYMENT_DATE"), New System.Data.OleDb.OleDbParameter("PAYMENT_RECEIVED_ID", System.Data.OleDb.OleDbType.VarWChar, 24, "PAYMENT_RECEIVED_ID"), New System.Data.OleDb.OleDbParameter("PAYMENT_TAX_PAID", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(19, Byte), CType(0, Byte), "PAYMENT_TAX_PAID", System.Data.DataRowVersion.Current, Nothing)})
        Me.OleDbCommand31.CommandText = resources.GetString("OleDbCommand31.CommandText")
        Me.OleDbCommand31.Connection = Me.OleDbConnection1
        Me.OleDbCommand32.CommandText = resources.GetString("OleDbCommand32.CommandText")
        Me.OleDbCommand32.Connection = Me.OleDbConnection1
        Me.OleDbCommand32.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "INVOICE_NUMBER"), New System.Data.OleDb.OleDbParameter("PAYMENT_BASE_AMOUNT", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(19, Byte), CType(0, Byte), "P" & _
            "AYMENT_BASE_AMOUNT", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("PAYMENT_CASH", System.Data.OleDb.OleDbType.[Boolean], 2, "PAYMENT_CASH"), New System.Data.OleDb.OleDbParameter("PAYMENT_CHECK", System.Data.OleDb.OleDbType.[Boolean], 2, "PAYMENT_CHECK"), New System.Data.OleDb.OleDbParameter("PAYMENT_CHECK_NAME", System.Data.OleDb.OleDbType.VarWChar, 100, "PAYMENT_CHECK_NAME"), New System.Data.OleDb.OleDbParameter("PAYMENT_CHECK_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 10, "PAYMENT_CHECK_NUMBER"), New System.Data.OleDb.OleDbParameter("PAYMENT_CREDIT_CARD", System.Data.OleDb.OleDbType.[Boolean], 2, "PAYMENT_CREDIT_CARD"), New System.Data.OleDb.OleDbParameter("PAYMENT_CREDIT_CARD_NAME", System.Data.OleDb.OleDbType.VarWChar, 100, "PAYMENT_CREDIT_CARD_NAME"), New System.Data.OleDb.OleDbParameter("PAYMENT_CREDIT_CARD_TYPE", System.Data.OleDb.OleDbType.VarWChar, 50, "PAYMENT_CREDIT_CARD_TYPE"), New System.Data.OleDb.OleDbParameter("PAYMENT_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "PAYMENT_DATE"), New System.Data.OleDb.OleDbParameter("PAYMENT_RECEIVED_ID", System.Data.OleDb.OleDbType.VarWChar, 24, "PAYMENT_RECEIVED_ID"), New System.Data.OleDb.OleDbParameter("PAYMENT_TAX_PAID", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(19, Byte), CType(0, Byte), "PAYMENT_TAX_PAID", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("Original_PAYMENT_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PAYMENT_ID", System.Data.DataRowVersion.Original, Nothing)})
        Me.DS_tbl_PAYMENTS_IMPOUND1.DataSetName = "DS_tbl_PAYMENTS_IMPOUND"
        Me.DS_tbl_PAYMENTS_IMPOUND1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_PAYMENTS_IMPOUND1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        Me.DA_tbl_PAYMENTS_TRANSPORT.DeleteCommand = Me.OleDbCommand33
        Me.DA_tbl_PAYMENTS_TRANSPORT.InsertCommand = Me.OleDbCommand34
        Me.DA_tbl_PAYMENTS_TRANSPORT.SelectCommand = Me.OleDbCommand35
        Me.DA_tbl_PAYMENTS_TRANSPORT.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_PAYMENTS_TRANSPORT", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("INVOICE_NUMBER", "INVOICE_NUMBER"), New System.Data.Common.DataColumnMapping("PAYMENT_BASE_AMOUNT", "PAYMENT_BASE_AMOUNT"), New System.Data.Common.DataColumnMapping("PAYMENT_CASH", "PAYMENT_CASH"), New System.Data.Common.DataColumnMapping("PAYMENT_CHECK", "PAYMENT_CHECK"), New System.Data.Common.DataColumnMapping("PAYMENT_CHECK_NAME", "PAYMENT_CHECK_NAME"), New System.Data.Common.DataColumnMapping("PAYMENT_CHECK_NUMBER", "PAYMENT_CHECK_NUMBER"), New System.Data.Common.DataColumnMapping("PAYMENT_CREDIT_CARD", "PAYMENT_CREDIT_CARD"), New System.Data.Common.DataColumnMapping("PAYMENT_CREDIT_CARD_NAME", "PAYMENT_CREDIT_CARD_NAME"), New System.Data.Common.DataColumnMapping("PAYMENT_CREDIT_CARD_TYPE", "PAYMENT_CREDIT_CARD_TYPE"), New System.Data.Common.DataColumnMapping("PAYMENT_DATE", "PAYMENT_DATE"), New System.Data.Common.DataColumnMapping("PAYMENT_ID", "PAYMENT_ID"), New System.Data.Common.DataColumnMapping("PAYMENT_RECEIVED_ID", "PAYMENT_RECEIVED_ID"), New System.Data.Common.DataColumnMapping("PAYMENT_TAX_PAID", "PAYMENT_TAX_PAID")})})
        Me.DA_tbl_PAYMENTS_TRANSPORT.UpdateCommand = Me.OleDbCommand36
        Me.OleDbCommand33.CommandText = "DELETE FROM tbl_PAYMENTS_TRANSPORT" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "WHERE        (PAYMENT_ID = ?)"
        Me.OleDbCommand33.Connection = Me.OleDbConnection1
        Me.OleDbCommand33.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("PAYMENT_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PAYMENT_ID", System.Data.DataRowVersion.Original, Nothing)})
        Me.OleDbCommand34.CommandText = resources.GetString("OleDbCommand34.CommandText")
        Me.OleDbCommand34.Connection = Me.OleDbConnection1
        Me.OleDbCommand34.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "INVOICE_NUMBER"), New System.Data.OleDb.OleDbParameter("PAYMENT_BASE_AMOUNT", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(19, Byte), CType(0, Byte), "P" & _
            "AYMENT_BASE_AMOUNT", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("PAYMENT_CASH", System.Data.OleDb.OleDbType.[Boolean], 2, "PAYMENT_CASH"), New System.Data.OleDb.OleDbParameter("PAYMENT_CHECK", System.Data.OleDb.OleDbType.[Boolean], 2, "PAYMENT_CHECK"), New System.Data.OleDb.OleDbParameter("PAYMENT_CHECK_NAME", System.Data.OleDb.OleDbType.VarWChar, 100, "PAYMENT_CHECK_NAME"), New System.Data.OleDb.OleDbParameter("PAYMENT_CHECK_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 10, "PAYMENT_CHECK_NUMBER"), New System.Data.OleDb.OleDbParameter("PAYMENT_CREDIT_CARD", System.Data.OleDb.OleDbType.[Boolean], 2, "PAYMENT_CREDIT_CARD"), New System.Data.OleDb.OleDbParameter("PAYMENT_CREDIT_CARD_NAME", System.Data.OleDb.OleDbType.VarWChar, 100, "PAYMENT_CREDIT_CARD_NAME"), New System.Data.OleDb.OleDbParameter("PAYMENT_CREDIT_CARD_TYPE", System.Data.OleDb.OleDbType.VarWChar, 50, "PAYMENT_CREDIT_CARD_TYPE"), New System.Data.OleDb.OleDbParameter("PAYMENT_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "PAYMENT_DATE"), New System.Data.OleDb.OleDbParameter("PAYMENT_RECEIVED_ID", System.Data.OleDb.OleDbType.VarWChar, 24, "PAYMENT_RECEIVED_ID"), New System.Data.OleDb.OleDbParameter("PAYMENT_TAX_PAID", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(19, Byte), CType(0, Byte), "PAYMENT_TAX_PAID", System.Data.DataRowVersion.Current, Nothing)})
        Me.OleDbCommand35.CommandText = resources.GetString("OleDbCommand35.CommandText")
        Me.OleDbCommand35.Connection = Me.OleDbConnection1
        Me.OleDbCommand36.CommandText = resources.GetString("OleDbCommand36.CommandText")
        Me.OleDbCommand36.Connection = Me.OleDbConnection1
        Me.OleDbCommand36.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "INVOICE_NUMBER"), New System.Data.OleDb.OleDbParameter("PAYMENT_BASE_AMOUNT", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(19, Byte), CType(0, Byte), "P" & _
            "AYMENT_BASE_AMOUNT", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("PAYMENT_CASH", System.Data.OleDb.OleDbType.[Boolean], 2, "PAYMENT_CASH"), New System.Data.OleDb.OleDbParameter("PAYMENT_CHECK", System.Data.OleDb.OleDbType.[Boolean], 2, "PAYMENT_CHECK"), New System.Data.OleDb.OleDbParameter("PAYMENT_CHECK_NAME", System.Data.OleDb.OleDbType.VarWChar, 100, "PAYMENT_CHECK_NAME"), New System.Data.OleDb.OleDbParameter("PAYMENT_CHECK_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 10, "PAYMENT_CHECK_NUMBER"), New System.Data.OleDb.OleDbParameter("PAYMENT_CREDIT_CARD", System.Data.OleDb.OleDbType.[Boolean], 2, "PAYMENT_CREDIT_CARD"), New System.Data.OleDb.OleDbParameter("PAYMENT_CREDIT_CARD_NAME", System.Data.OleDb.OleDbType.VarWChar, 100, "PAYMENT_CREDIT_CARD_NAME"), New System.Data.OleDb.OleDbParameter("PAYMENT_CREDIT_CARD_TYPE", System.Data.OleDb.OleDbType.VarWChar, 50, "PAYMENT_CREDIT_CARD_TYPE"), New System.Data.OleDb.OleDbParameter("PAYMENT_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "PAYMENT_DATE"), New System.Data.OleDb.OleDbParameter("PAYMENT_RECEIVED_ID", System.Data.OleDb.OleDbType.VarWChar, 24, "PAYMENT_RECEIVED_ID"), New System.Data.OleDb.OleDbParameter("PAYMENT_TAX_PAID", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(19, Byte), CType(0, Byte), "PAYMENT_TAX_PAID", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("Original_PAYMENT_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PAYMENT_ID", System.Data.DataRowVersion.Original, Nothing)})
        Me.DS_tbl_PAYMENTS_TRANSPORT1.DataSetName = "DS_tbl_PAYMENTS_TRANSPORT"
        Me.DS_tbl_PAYMENTS_TRANSPORT1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_PAYMENTS_TRANSPORT1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        Me.DS_tbl_CHARGES1.DataSetName = "DS_tbl_CHARGES"
        Me.DS_tbl_CHARGES1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_CHARGES1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        Me.OleDbSelectCommand1.CommandText = "SELECT        CHARGE_CODE, CHARGE_DESCRIPTION, CHARGE_BASE, CHARGE_TAX" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "FROM            tbl_CHAR" & _
            "GES"
        Me.OleDbSelectCommand1.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand1.CommandText = "INSERT INTO `tbl_CHARGES` (`CHARGE_CODE`, `CHARGE_DESCRIPTION`, `CHARGE_BASE`, `C" & _
            "HARGE_TAX`) VALUES (?, ?, ?, ?)"
        Me.OleDbInsertCommand1.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("CHARGE_CODE", System.Data.OleDb.OleDbType.VarWChar, 0, "CHARGE_CODE"), New System.Data.OleDb.OleDbParameter("CHARGE_DESCRIPTION", System.Data.OleDb.OleDbType.VarWChar, 0, "CHARGE_DESCRIPTION"), New System.Data.OleDb.OleDbParameter("CHARGE_BASE", System.Data.OleDb.OleDbType.Currency, 0, "CHARGE_BASE"), New System.Data.OleDb.OleDbParameter("CHARGE_TAX", System.Data.OleDb.OleDbType.[Boolean], 0, "CHARGE_TAX")})
        Me.OleDbUpdateCommand1.CommandText = "UPDATE `tbl_CHARGES` SET `CHARGE_CODE` = ?, `CHARGE_DESCRIPTION` = ?, `CHARGE_BAS" & _
            "E` = ?, `CHARGE_TAX` = ? WHERE ((`CHARGE_CODE` = ?))"
        Me.OleDbUpdateCommand1.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("CHARGE_CODE", System.Data.OleDb.OleDbType.VarWChar, 0, "CHARGE_CODE"), New System.Data.OleDb.OleDbParameter("CHARGE_DESCRIPTION", System.Data.OleDb.OleDbType.VarWChar, 0, "CHARGE_DESCRIPTION"), New System.Data.OleDb.OleDbParameter("CHARGE_BASE", System.Data.OleDb.OleDbType.Currency, 0, "CHARGE_BASE"), New System.Data.OleDb.OleDbParameter("CHARGE_TAX", System.Data.OleDb.OleDbType.[Boolean], 0, "CHARGE_TAX"), New System.Data.OleDb.OleDbParameter("Original_CHARGE_CODE", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CHARGE_CODE", System.Data.DataRowVersion.Original, Nothing)})
        Me.OleDbDeleteCommand1.CommandText = "DELETE FROM `tbl_CHARGES` WHERE ((`CHARGE_CODE` = ?))"
        Me.OleDbDeleteCommand1.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_CHARGE_CODE", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CHARGE_CODE", System.Data.DataRowVersion.Original, Nothing)})
        Me.DA_tbl_CHARGES.DeleteCommand = Me.OleDbDeleteCommand1
        Me.DA_tbl_CHARGES.InsertCommand = Me.OleDbInsertCommand1
        Me.DA_tbl_CHARGES.SelectCommand = Me.OleDbSelectCommand1
        Me.DA_tbl_CHARGES.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_CHARGES", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("CHARGE_CODE", "CHARGE_CODE"), New System.Data.Common.DataColumnMapping("CHARGE_DESCRIPTION", "CHARGE_DESCRIPTION"), New System.Data.Common.DataColumnMapping("CHARGE_BASE", "CHARGE_BASE"), New System.Data.Common.DataColumnMapping("CHARGE_TAX", "CHARGE_TAX")})})
        Me.DA_tbl_CHARGES.UpdateCommand = Me.OleDbUpdateCommand1
        Me.DA_tbl_COURT.DeleteCommand = Me.OleDbCommand37
        Me.DA_tbl_COURT.InsertCommand = Me.OleDbCommand38
        Me.DA_tbl_COURT.SelectCommand = Me.OleDbCommand39
        Me.DA_tbl_COURT.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_COURT", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("COURT_ADDRESS", "COURT_ADDRESS"), New System.Data.Common.DataColumnMapping("COURT_CITY", "COURT_CITY"), New System.Data.Common.DataColumnMapping("COURT_CODE", "COURT_CODE"), New System.Data.Common.DataColumnMapping("COURT_NAME", "COURT_NAME"), New System.Data.Common.DataColumnMapping("COURT_PHONE", "COURT_PHONE"), New System.Data.Common.DataColumnMapping("COURT_STATE", "COURT_STATE"), New System.Data.Common.DataColumnMapping("COURT_ZIP", "COURT_ZIP"), New System.Data.Common.DataColumnMapping("INACTIVE", "INACTIVE")})})
        Me.DA_tbl_COURT.UpdateCommand = Me.OleDbCommand40
        Me.OleDbCommand37.CommandText = "DELETE FROM tbl_COURT" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "WHERE        (COURT_CODE = ?)"
        Me.OleDbCommand37.Connection = Me.OleDbConnection1
        Me.OleDbCommand37.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("COURT_CODE", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "COURT_CODE", System.Data.DataRowVersion.Original, Nothing)})
        Me.OleDbCommand38.CommandText = "INSERT INTO tbl_COURT" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                         (COURT_ADDRESS, COURT_CITY, COURT_CODE, COURT_NAM" & _
            "E, COURT_PHONE, COURT_STATE, COURT_ZIP, INACTIVE)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "VALUES        (?, ?, ?, ?" & _
            ", ?, ?, ?, ?)"
        Me.OleDbCommand38.Connection = Me.OleDbConnection1
        Me.OleDbCommand38.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("COURT_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 50, "COURT_ADDRESS"), New System.Data.OleDb.OleDbParameter("COURT_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "COURT_CITY"), New System.Data.OleDb.OleDbParameter("COURT_CODE", System.Data.OleDb.OleDbType.VarWChar, 50, "COURT_CODE"), New System.Data.OleDb.OleDbParameter("COURT_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, "COURT_NAME"), New System.Data.OleDb.OleDbParameter("COURT_PHONE", System.Data.OleDb.OleDbType.VarWChar, 50, "COURT_PHONE"), New System.Data.OleDb.OleDbParameter("COURT_STATE", System.Data.OleDb.OleDbType.VarWChar, 50, "COURT_STATE"), New System.Data.OleDb.OleDbParameter("COURT_ZIP", System.Data.OleDb.OleDbType.VarWChar, 50, "COURT_ZIP"), New System.Data.OleDb.OleDbParameter("INACTIVE", System.Data.OleDb.OleDbType.[Boolean], 2, "INACTIVE")})
        Me.OleDbCommand39.CommandText = "SELECT COURT_ADDRESS, COURT_CITY, COURT_CODE, COURT_NAME, COURT_PHONE, COURT_STAT" & _
            "E, COURT_ZIP, INACTIVE FROM tbl_COURT"
        Me.OleDbCommand39.Connection = Me.OleDbConnection1
        Me.OleDbCommand40.CommandText = resources.GetString("OleDbCommand40.CommandText")
        Me.OleDbCommand40.Connection = Me.OleDbConnection1
        Me.OleDbCommand40.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("COURT_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 50, "COURT_ADDRESS"), New System.Data.OleDb.OleDbParameter("COURT_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "COURT_CITY"), New System.Data.OleDb.OleDbParameter("COURT_CODE", System.Data.OleDb.OleDbType.VarWChar, 50, "COURT_CODE"), New System.Data.OleDb.OleDbParameter("COURT_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, "COURT_NAME"), New System.Data.OleDb.OleDbParameter("COURT_PHONE", System.Data.OleDb.OleDbType.VarWChar, 50, "COURT_PHONE"), New System.Data.OleDb.OleDbParameter("COURT_STATE", System.Data.OleDb.OleDbType.VarWChar, 50, "COURT_STATE"), New System.Data.OleDb.OleDbParameter("COURT_ZIP", System.Data.OleDb.OleDbType.VarWChar, 50, "COURT_ZIP"), New System.Data.OleDb.OleDbParameter("INACTIVE", System.Data.OleDb.OleDbType.[Boolean], 2, "INACTIVE"), New System.Data.OleDb.OleDbParameter("Original_COURT_CODE", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "COURT_CODE", System.Data.DataRowVersion.Original, Nothing)})
        Me.DS_tbl_COURT1.DataSetName = "DS_tbl_COURT"
        Me.DS_tbl_COURT1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_COURT1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        Me.DA_tbl_DB_PARAMETERS.DeleteCommand = Me.OleDbCommand41
        Me.DA_tbl_DB_PARAMETERS.InsertCommand = Me.OleDbCommand42
        Me.DA_tbl_DB_PARAMETERS.SelectCommand = Me.OleDbCommand43
        Me.DA_tbl_DB_PARAMETERS.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_DB_PARAMETERS", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("EXPIRATION_CODE1", "EXPIRATION_CODE1"), New System.Data.Common.DataColumnMapping("EXPIRATION_CODE2", "EXPIRATION_CODE2"), New System.Data.Common.DataColumnMapping("EXPIRATION_CODE3", "EXPIRATION_CODE3"), New System.Data.Common.DataColumnMapping("EXPIRATION_CODE4", "EXPIRATION_CODE4"), New System.Data.Common.DataColumnMapping("EXPIRATION_CODE5", "EXPIRATION_CODE5"), New System.Data.Common.DataColumnMapping("NETWORK_LOCATION", "NETWORK_LOCATION"), New System.Data.Common.DataColumnMapping("ROW_ID", "ROW_ID"), New System.Data.Common.DataColumnMapping("SHOW_CONFIG_WIZ", "SHOW_CONFIG_WIZ"), New System.Data.Common.DataColumnMapping("SHOW_HELP", "SHOW_HELP"), New System.Data.Common.DataColumnMapping("USE_NETWORK", "USE_NETWORK"), New System.Data.Common.DataColumnMapping("USE_SQL", "USE_SQL"), New System.Data.Common.DataColumnMapping("SQL_SERVER_ID", "SQL_SERVER_ID"), New System.Data.Common.DataColumnMapping("SQL_WORKSTATION_ID", "SQL_WORKSTATION_ID"), New System.Data.Common.DataColumnMapping("USE_NETWORK_LF", "USE_NETWORK_LF"), New System.Data.Common.DataColumnMapping("LF_NETWORK_LOCATION", "LF_NETWORK_LOCATION")})})
        Me.DA_tbl_DB_PARAMETERS.UpdateCommand = Me.OleDbCommand44
        Me.OleDbCommand41.CommandText = "DELETE FROM `tbl_DB_PARAMETERS` WHERE ((`ROW_ID` = ?))"
        Me.OleDbCommand41.Connection = Me.OleDbConnection1
        Me.OleDbCommand41.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_ROW_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ROW_ID", System.Data.DataRowVersion.Original, Nothing)})
        Me.OleDbCommand42.CommandText = resources.GetString("OleDbCommand42.CommandText")
        Me.OleDbCommand42.Connection = Me.OleDbConnection1
        Me.OleDbCommand42.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("EXPIRATION_CODE1", System.Data.OleDb.OleDbType.VarWChar, 0, "EXPIRATION_CODE1"), New System.Data.OleDb.OleDbParameter("EXPIRATION_CODE2", System.Data.OleDb.OleDbType.VarWChar, 0, "EXPIRATION_CODE2"), New System.Data.OleDb.OleDbParameter("EXPIRATION_CODE3", System.Data.OleDb.OleDbType.VarWChar, 0, "EXPIRATION_CODE3"), New System.Data.OleDb.OleDbParameter("EXPIRATION_CODE4", System.Data.OleDb.OleDbType.VarWChar, 0, "EXPIRATION_CODE4"), New System.Data.OleDb.OleDbParameter("EXPIRATION_CODE5", System.Data.OleDb.OleDbType.VarWChar, 0, "EXPIRATION_CODE5"), New System.Data.OleDb.OleDbParameter("NETWORK_LOCATION", System.Data.OleDb.OleDbType.VarWChar, 0, "NETWORK_LOCATION"), New System.Data.OleDb.OleDbParameter("SHOW_CONFIG_WIZ", System.Data.OleDb.OleDbType.[Boolean], 0, "SHOW_CONFIG_WIZ"), New System.Data.OleDb.OleDbParameter("SHOW_HELP", System.Data.OleDb.OleDbType.[Boolean], 0, "SHOW_HELP"), New System.Data.OleDb.OleDbParameter("USE_NETWORK", System.Data.OleDb.OleDbType.[Boolean], 0, "USE_NETWORK"), New System.Data.OleDb.OleDbParameter("USE_SQL", System.Data.OleDb.OleDbType.[Boolean], 0, "USE_SQL"), New System.Data.OleDb.OleDbParameter("SQL_SERVER_ID", System.Data.OleDb.OleDbType.VarWChar, 0, "SQL_SERVER_ID"), New System.Data.OleDb.OleDbParameter("SQL_WORKSTATION_ID", System.Data.OleDb.OleDbType.VarWChar, 0, "SQL_WORKSTATION_ID"), New System.Data.OleDb.OleDbParameter("USE_NETWORK_LF", System.Data.OleDb.OleDbType.[Boolean], 0, "USE_NETWORK_LF"), New System.Data.OleDb.OleDbParameter("LF_NETWORK_LOCATION", System.Data.OleDb.OleDbType.VarWChar, 0, "LF_NETWORK_LOCATION")})
        Me.OleDbCommand43.CommandText = resources.GetString("OleDbCommand43.CommandText")
        Me.OleDbCommand43.Connection = Me.OleDbConnection1
        Me.OleDbCommand44.CommandText = resources.GetString("OleDbCommand44.CommandText")
        Me.OleDbCommand44.Connection = Me.OleDbConnection1
        Me.OleDbCommand44.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("EXPIRATION_CODE1", System.Data.OleDb.OleDbType.VarWChar, 0, "EXPIRATION_CODE1"), New System.Data.OleDb.OleDbParameter("EXPIRATION_CODE2", System.Data.OleDb.OleDbType.VarWChar, 0, "EXPIRATION_CODE2"), New System.Data.OleDb.OleDbParameter("EXPIRATION_CODE3", System.Data.OleDb.OleDbType.VarWChar, 0, "EXPIRATION_CODE3"), New System.Data.OleDb.OleDbParameter("EXPIRATION_CODE4", System.Data.OleDb.OleDbType.VarWChar, 0, "EXPIRATION_CODE4"), New System.Data.OleDb.OleDbParameter("EXPIRATION_CODE5", System.Data.OleDb.OleDbType.VarWChar, 0, "EXPIRATION_CODE5"), New System.Data.OleDb.OleDbParameter("NETWORK_LOCATION", System.Data.OleDb.OleDbType.VarWChar, 0, "NETWORK_LOCATION"), New System.Data.OleDb.OleDbParameter("SHOW_CONFIG_WIZ", System.Data.OleDb.OleDbType.[Boolean], 0, "SHOW_CONFIG_WIZ"), New System.Data.OleDb.OleDbParameter("SHOW_HELP", System.Data.OleDb.OleDbType.[Boolean], 0, "SHOW_HELP"), New System.Data.OleDb.OleDbParameter("USE_NETWORK", System.Data.OleDb.OleDbType.[Boolean], 0, "USE_NETWORK"), New System.Data.OleDb.OleDbParameter("USE_SQL", System.Data.OleDb.OleDbType.[Boolean], 0, "USE_SQL"), New System.Data.OleDb.OleDbParameter("SQL_SERVER_ID", System.Data.OleDb.OleDbType.VarWChar, 0, "SQL_SERVER_ID"), New System.Data.OleDb.OleDbParameter("SQL_WORKSTATION_ID", System.Data.OleDb.OleDbType.VarWChar, 0, "SQL_WORKSTATION_ID"), New System.Data.OleDb.OleDbParameter("USE_NETWORK_LF", System.Data.OleDb.OleDbType.[Boolean], 0, "USE_NETWORK_LF"), New System.Data.OleDb.OleDbParameter("LF_NETWORK_LOCATION", System.Data.OleDb.OleDbType.VarWChar, 0, "LF_NETWORK_LOCATION"), New System.Data.OleDb.OleDbParameter("Original_ROW_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ROW_ID", System.Data.DataRowVersion.Original, Nothing)})
        Me.DS_tbl_DB_PARAMETERS1.DataSetName = "DS_tbl_DB_PARAMETERS"
        Me.DS_tbl_DB_PARAMETERS1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_DB_PARAMETERS1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        Me.DA_tbl_REPORT_CODES.DeleteCommand = Me.OleDbCommand45
        Me.DA_tbl_REPORT_CODES.InsertCommand = Me.OleDbCommand46
        Me.DA_tbl_REPORT_CODES.SelectCommand = Me.OleDbCommand47
        Me.DA_tbl_REPORT_CODES.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_REPORT_CODES", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("REPORT_CODES_CODE", "REPORT_CODES_CODE"), New System.Data.Common.DataColumnMapping("REPORT_CODES_DESCRIPTION", "REPORT_CODES_DESCRIPTION"), New System.Data.Common.DataColumnMapping("REPORT_CODES_ID", "REPORT_CODES_ID"), New System.Data.Common.DataColumnMapping("REPORT_CODES_INACTIVE", "REPORT_CODES_INACTIVE"), New System.Data.Common.DataColumnMapping("REPORT_CODES_TYPE", "REPORT_CODES_TYPE")})})
        Me.DA_tbl_REPORT_CODES.UpdateCommand = Me.OleDbCommand48
        Me.OleDbCommand45.CommandText = "DELETE FROM tbl_REPORT_CODES" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "WHERE        (REPORT_CODES_ID = ?)"
        Me.OleDbCommand45.Connection = Me.OleDbConnection1
        Me.OleDbCommand45.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("REPORT_CODES_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "REPORT_CODES_ID", System.Data.DataRowVersion.Original, Nothing)})
        Me.OleDbCommand46.CommandText = "INSERT INTO tbl_REPORT_CODES" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                         (REPORT_CODES_CODE, REPOR" & _
            "T_CODES_DESCRIPTION, REPORT_CODES_INACTIVE, REPORT_CODES_TYPE)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "VALUES        (?, ?" & _
            ", ?, ?)"
        Me.OleDbCommand46.Connection = Me.OleDbConnection1
        Me.OleDbCommand46.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("REPORT_CODES_CODE", System.Data.OleDb.OleDbType.VarWChar, 25, "REPORT_CODES_CODE"), New System.Data.OleDb.OleDbParameter("REPORT_CODES_DESCRIPTION", System.Data.OleDb.OleDbType.VarWChar, 50, "REPORT_CODES_DESCRIPTION"), New System.Data.OleDb.OleDbParameter("REPORT_CODES_INACTIVE", System.Data.OleDb.OleDbType.[Boolean], 2, "REPORT_CODES_INACTIVE"), New System.Data.OleDb.OleDbParameter("REPORT_CODES_TYPE", System.Data.OleDb.OleDbType.[Integer], 0, "REPORT_CODES_TYPE")})
        Me.OleDbCommand47.CommandText = "SELECT        REPORT_CODES_CODE, REPORT_CODES_DESCRIPTION, REPORT_CODES_ID, REP" & _
            "ORT_CODES_INACTIVE, REPORT_CODES_TYPE" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "FROM            tbl_REPORT_CODES"
        Me.OleDbCommand47.Connection = Me.OleDbConnection1
        Me.OleDbCommand48.CommandText = "UPDATE       tbl_REPORT_CODES" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "SET                REPORT_CODES_CODE = ?, REPORT_CO" & _
            "DES_DESCRIPTION = ?, REPORT_CODES_INACTIVE = ?, REPORT_CODES_TYPE = ?" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "WHERE        (REPORT_CODES_ID = ?)"
        Me.OleDbCommand48.Connection = Me.OleDbConnection1
        Me.OleDbCommand48.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("REPORT_CODES_CODE", System.Data.OleDb.OleDbType.VarWChar, 25, "REPORT_CODES_CODE"), New System.Data.OleDb.OleDbParameter("REPORT_CODES_DESCRIPTION", System.Data.OleDb.OleDbType.VarWChar, 50, "REPORT_CODES_DESCRIPTION"), New System.Data.OleDb.OleDbParameter("REPORT_CODES_INACTIVE", System.Data.OleDb.OleDbType.[Boolean], 2, "REPORT_CODES_INACTIVE"), New System.Data.OleDb.OleDbParameter("REPORT_CODES_TYPE", System.Data.OleDb.OleDbType.[Integer], 0, "REPORT_CODES_TYPE"), New System.Data.OleDb.OleDbParameter("Original_REPORT_CODES_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "REPORT_CODES_ID", System.Data.DataRowVersion.Original, Nothing)})
        Me.DS_tbl_REPORT_CODES1.DataSetName = "DS_tbl_REPORT_CODES"
        Me.DS_tbl_REPORT_CODES1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_REPORT_CODES1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        Me.DS_tbl_TRANSPORTS2.DataSetName = "DS_tbl_TRANSPORTS"
        Me.DS_tbl_TRANSPORTS2.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_TRANSPORTS2.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        Me.DS_tbl_REPORT_CODES2.DataSetName = "DS_tbl_REPORT_CODES"
        Me.DS_tbl_REPORT_CODES2.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_REPORT_CODES2.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        Me.DS_tbl_INTERESTED_PARTIES2.DataSetName = "DS_tbl_INTERESTED_PARTIES"
        Me.DS_tbl_INTERESTED_PARTIES2.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_INTERESTED_PARTIES2.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        Me.DS_tbl_PROPERTY2.DataSetName = "DS_tbl_PROPERTY"
        Me.DS_tbl_PROPERTY2.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_PROPERTY2.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        Me.DS_tbl_IMPOUNDS2.DataSetName = "DS_tbl_IMPOUNDS"
        Me.DS_tbl_IMPOUNDS2.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_IMPOUNDS2.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        Me.DS_tbl_PAYMENTS_TRANSPORT2.DataSetName = "DS_tbl_PAYMENTS_TRANSPORT"
        Me.DS_tbl_PAYMENTS_TRANSPORT2.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_PAYMENTS_TRANSPORT2.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        Me.DS_tbl_TRUCK2.DataSetName = "DS_tbl_TRUCK"
        Me.DS_tbl_TRUCK2.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_TRUCK2.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        Me.DS_tbl_PAYMENTS_IMPOUND2.DataSetName = "DS_tbl_PAYMENTS_IMPOUND"
        Me.DS_tbl_PAYMENTS_IMPOUND2.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_PAYMENTS_IMPOUND2.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        Me.DS_tbl_EMPLOYEE2.DataSetName = "DS_tbl_EMPLOYEE"
        Me.DS_tbl_EMPLOYEE2.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_EMPLOYEE2.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        Me.DS_tbl_COURT2.DataSetName = "DS_tbl_COURT"
        Me.DS_tbl_COURT2.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_COURT2.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        Me.DS_tbl_CHARGES_IMPOUND2.DataSetName = "DS_tbl_CHARGES_IMPOUND"
        Me.DS_tbl_CHARGES_IMPOUND2.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_CHARGES_IMPOUND2.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        Me.DS_tbl_AGENCY2.DataSetName = "DS_tbl_AGENCY"
        Me.DS_tbl_AGENCY2.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_AGENCY2.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        Me.DS_tbl_DISPATCH2.DataSetName = "DS_tbl_DISPATCH"
        Me.DS_tbl_DISPATCH2.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_DISPATCH2.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        Me.DS_tbl_DB_PARAMETERS2.DataSetName = "DS_tbl_DB_PARAMETERS"
        Me.DS_tbl_DB_PARAMETERS2.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_DB_PARAMETERS2.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        Me.DS_tbl_BILLING2.DataSetName = "DS_tbl_BILLING"
        Me.DS_tbl_BILLING2.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_BILLING2.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        Me.DS_tbl_COMPANY_INFO2.DataSetName = "DS_tbl_COMPANY_INFO"
        Me.DS_tbl_COMPANY_INFO2.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_COMPANY_INFO2.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        Me.DS_tbl_CHARGES_TRANSPORT2.DataSetName = "DS_tbl_CHARGES_TRANSPORT"
        Me.DS_tbl_CHARGES_TRANSPORT2.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_CHARGES_TRANSPORT2.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        Me.DS_tbl_COMMISSION2.DataSetName = "DS_tbl_COMMISSION"
        Me.DS_tbl_COMMISSION2.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_COMMISSION2.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        Me.DS_tbl_LIEN_CA2.DataSetName = "DS_tbl_LIEN_CA"
        Me.DS_tbl_LIEN_CA2.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_LIEN_CA2.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        Me.DS_tbl_LIEN_IN2.DataSetName = "DS_tbl_LIEN_IN"
        Me.DS_tbl_LIEN_IN2.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_LIEN_IN2.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        Me.DS_tbl_RC_DATA2.DataSetName = "DS_tbl_RC_DATA"
        Me.DS_tbl_RC_DATA2.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_RC_DATA2.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        Me.DS_tbl_LIEN_SALE2.DataSetName = "DS_tbl_LIEN_SALE"
        Me.DS_tbl_LIEN_SALE2.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_LIEN_SALE2.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        Me.DS_tbl_NOTES2.DataSetName = "DS_tbl_NOTES"
        Me.DS_tbl_NOTES2.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        Me.DS_tbl_LINKED_FILES2.DataSetName = "DS_tbl_LINKED_FILES"
        Me.DS_tbl_LINKED_FILES2.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_LINKED_FILES2.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        Me.DS_tbl_CHARGES2.DataSetName = "DS_tbl_CHARGES"
        Me.DS_tbl_CHARGES2.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_CHARGES2.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        Me.DS_tbl_RC_DATA3.DataSetName = "DS_tbl_RC_DATA"
        Me.DS_tbl_RC_DATA3.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_RC_DATA3.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        Me.DA_tbl_SECLOG.DeleteCommand = Me.OleDbDeleteCommand14
        Me.DA_tbl_SECLOG.InsertCommand = Me.OleDbInsertCommand14
        Me.DA_tbl_SECLOG.SelectCommand = Me.OleDbSelectCommand23
        Me.DA_tbl_SECLOG.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_SECLOG", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("SECLOG_ALIAS", "SECLOG_ALIAS"), New System.Data.Common.DataColumnMapping("SECLOG_DATE", "SECLOG_DATE"), New System.Data.Common.DataColumnMapping("SECLOG_FIELD", "SECLOG_FIELD"), New System.Data.Common.DataColumnMapping("SECLOG_ID", "SECLOG_ID"), New System.Data.Common.DataColumnMapping("SECLOG_NEWVALUE", "SECLOG_NEWVALUE"), New System.Data.Common.DataColumnMapping("SECLOG_OLDVALUE", "SECLOG_OLDVALUE"), New System.Data.Common.DataColumnMapping("SECLOG_TABLE", "SECLOG_TABLE"), New System.Data.Common.DataColumnMapping("SECLOG_ROWID", "SECLOG_ROWID"), New System.Data.Common.DataColumnMapping("SECLOG_DID", "SECLOG_DID"), New System.Data.Common.DataColumnMapping("SECLOG_TID", "SECLOG_TID"), New System.Data.Common.DataColumnMapping("SECLOG_CLEAR", "SECLOG_CLEAR")})})
        Me.DA_tbl_SECLOG.UpdateCommand = Me.OleDbUpdateCommand14
        Me.OleDbDeleteCommand14.CommandText = "DELETE FROM [tbl_SECLOG] WHERE (([SECLOG_ID] = ?))"
        Me.OleDbDeleteCommand14.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand14.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_SECLOG_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SECLOG_ID", System.Data.DataRowVersion.Original, Nothing)})
        Me.OleDbInsertCommand14.CommandText = "INSERT INTO tbl_SECLOG(SECLOG_ALIAS, SECLOG_DATE, SECLOG_FIELD, SECLOG_NEWVALUE, " & _
            "SECLOG_OLDVALUE, SECLOG_TABLE, SECLOG_ROWID, SECLOG_DID, SECLOG_TID, SECLOG_CLEA" & _
            "R) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand14.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand14.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("SECLOG_ALIAS", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_ALIAS"), New System.Data.OleDb.OleDbParameter("SECLOG_DATE", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_DATE"), New System.Data.OleDb.OleDbParameter("SECLOG_FIELD", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_FIELD"), New System.Data.OleDb.OleDbParameter("SECLOG_NEWVALUE", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_NEWVALUE"), New System.Data.OleDb.OleDbParameter("SECLOG_OLDVALUE", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_OLDVALUE"), New System.Data.OleDb.OleDbParameter("SECLOG_TABLE", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_TABLE"), New System.Data.OleDb.OleDbParameter("SECLOG_ROWID", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_ROWID"), New System.Data.OleDb.OleDbParameter("SECLOG_DID", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_DID"), New System.Data.OleDb.OleDbParameter("SECLOG_TID", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_TID"), New System.Data.OleDb.OleDbParameter("SECLOG_CLEAR", System.Data.OleDb.OleDbType.[Boolean], 2, "SECLOG_CLEAR")})
        Me.OleDbSelectCommand23.CommandText = "SELECT SECLOG_ALIAS, SECLOG_DATE, SECLOG_FIELD, SECLOG_ID, SECLOG_NEWVALUE, SECLO" & _
            "G_OLDVALUE, SECLOG_TABLE, SECLOG_ROWID, SECLOG_DID, SECLOG_TID, SECLOG_CLEAR FRO" & _
            "M tbl_SECLOG"
        Me.OleDbSelectCommand23.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand14.CommandText = "UPDATE tbl_SECLOG SET SECLOG_ALIAS = ?, SECLOG_DATE = ?, SECLOG_FIELD = ?, SECLOG" & _
            "_NEWVALUE = ?, SECLOG_OLDVALUE = ?, SECLOG_TABLE = ?, SECLOG_ROWID = ?, SECLOG_D" & _
            "ID = ?, SECLOG_TID = ?, SECLOG_CLEAR = ? WHERE (SECLOG_ID = ?)"
        Me.OleDbUpdateCommand14.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand14.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("SECLOG_ALIAS", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_ALIAS"), New System.Data.OleDb.OleDbParameter("SECLOG_DATE", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_DATE"), New System.Data.OleDb.OleDbParameter("SECLOG_FIELD", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_FIELD"), New System.Data.OleDb.OleDbParameter("SECLOG_NEWVALUE", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_NEWVALUE"), New System.Data.OleDb.OleDbParameter("SECLOG_OLDVALUE", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_OLDVALUE"), New System.Data.OleDb.OleDbParameter("SECLOG_TABLE", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_TABLE"), New System.Data.OleDb.OleDbParameter("SECLOG_ROWID", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_ROWID"), New System.Data.OleDb.OleDbParameter("SECLOG_DID", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_DID"), New System.Data.OleDb.OleDbParameter("SECLOG_TID", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_TID"), New System.Data.OleDb.OleDbParameter("SECLOG_CLEAR", System.Data.OleDb.OleDbType.[Boolean], 2, "SECLOG_CLEAR"), New System.Data.OleDb.OleDbParameter("Original_SECLOG_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SECLOG_ID", System.Data.DataRowVersion.Original, Nothing)})
        Me.DS_tbl_SECLOG1.DataSetName = "DS_tbl_SECLOG"
        Me.DS_tbl_SECLOG1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_SECLOG1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        Me.DA_tbl_PRINT_AVR.DeleteCommand = Me.OleDbCommand49
        Me.DA_tbl_PRINT_AVR.InsertCommand = Me.OleDbCommand50
        Me.DA_tbl_PRINT_AVR.SelectCommand = Me.OleDbCommand51
        Me.DA_tbl_PRINT_AVR.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_PRINT_AVR", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("INVOICE_NUMBER", "INVOICE_NUMBER"), New System.Data.Common.DataColumnMapping("PRINT_DATE", "PRINT_DATE"), New System.Data.Common.DataColumnMapping("PRINT_ID", "PRINT_ID")})})
        Me.DA_tbl_PRINT_AVR.UpdateCommand = Me.OleDbCommand52
        Me.OleDbCommand49.CommandText = "DELETE FROM tbl_PRINT_AVR WHERE (PRINT_ID = ?)"
        Me.OleDbCommand49.Connection = Me.OleDbConnection1
        Me.OleDbCommand49.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_PRINT_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PRINT_ID", System.Data.DataRowVersion.Original, Nothing)})
        Me.OleDbCommand50.CommandText = "INSERT INTO tbl_PRINT_AVR(INVOICE_NUMBER, PRINT_DATE) VALUES (?, ?)"
        Me.OleDbCommand50.Connection = Me.OleDbConnection1
        Me.OleDbCommand50.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "INVOICE_NUMBER"), New System.Data.OleDb.OleDbParameter("PRINT_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "PRINT_DATE")})
        Me.OleDbCommand51.CommandText = "SELECT INVOICE_NUMBER, PRINT_DATE, PRINT_ID FROM tbl_PRINT_AVR"
        Me.OleDbCommand51.Connection = Me.OleDbConnection1
        Me.OleDbCommand52.CommandText = "UPDATE tbl_PRINT_AVR SET INVOICE_NUMBER = ?, PRINT_DATE = ? WHERE (PRINT_ID = ?)"
        Me.OleDbCommand52.Connection = Me.OleDbConnection1
        Me.OleDbCommand52.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "INVOICE_NUMBER"), New System.Data.OleDb.OleDbParameter("PRINT_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "PRINT_DATE"), New System.Data.OleDb.OleDbParameter("Original_PRINT_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PRINT_ID", System.Data.DataRowVersion.Original, Nothing)})
        Me.DA_tbl_PRINT_NOTICE_OF_CUSTODY.DeleteCommand = Me.OleDbCommand53
        Me.DA_tbl_PRINT_NOTICE_OF_CUSTODY.InsertCommand = Me.OleDbCommand54
        Me.DA_tbl_PRINT_NOTICE_OF_CUSTODY.SelectCommand = Me.OleDbCommand55
        Me.DA_tbl_PRINT_NOTICE_OF_CUSTODY.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_PRINT_NOTICE_OF_CUSTODY", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("INVOICE_NUMBER", "INVOICE_NUMBER"), New System.Data.Common.DataColumnMapping("PRINT_DATE", "PRINT_DATE"), New System.Data.Common.DataColumnMapping("PRINT_ID", "PRINT_ID")})})
        Me.DA_tbl_PRINT_NOTICE_OF_CUSTODY.UpdateCommand = Me.OleDbCommand56
        Me.OleDbCommand53.CommandText = "DELETE FROM tbl_PRINT_NOTICE_OF_CUSTODY WHERE (PRINT_ID = ?)"
        Me.OleDbCommand53.Connection = Me.OleDbConnection1
        Me.OleDbCommand53.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_PRINT_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PRINT_ID", System.Data.DataRowVersion.Original, Nothing)})
        Me.OleDbCommand54.CommandText = "INSERT INTO tbl_PRINT_NOTICE_OF_CUSTODY(INVOICE_NUMBER, PRINT_DATE) VALUES (?, ?)"
        Me.OleDbCommand54.Connection = Me.OleDbConnection1
        Me.OleDbCommand54.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "INVOICE_NUMBER"), New System.Data.OleDb.OleDbParameter("PRINT_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "PRINT_DATE")})
        Me.OleDbCommand55.CommandText = "SELECT INVOICE_NUMBER, PRINT_DATE, PRINT_ID FROM tbl_PRINT_NOTICE_OF_CUSTODY"
        Me.OleDbCommand55.Connection = Me.OleDbConnection1
        Me.OleDbCommand56.CommandText = "UPDATE tbl_PRINT_NOTICE_OF_CUSTODY SET INVOICE_NUMBER = ?, PRINT_DATE = ? WHERE (" & _
            "PRINT_ID = ?)"
        Me.OleDbCommand56.Connection = Me.OleDbConnection1
        Me.OleDbCommand56.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "INVOICE_NUMBER"), New System.Data.OleDb.OleDbParameter("PRINT_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "PRINT_DATE"), New System.Data.OleDb.OleDbParameter("Original_PRINT_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PRINT_ID", System.Data.DataRowVersion.Original, Nothing)})
        Me.DA_tbl_PRINT_NOTICE_OF_IMPOUND.DeleteCommand = Me.OleDbCommand57
        Me.DA_tbl_PRINT_NOTICE_OF_IMPOUND.InsertCommand = Me.OleDbCommand58
        Me.DA_tbl_PRINT_NOTICE_OF_IMPOUND.SelectCommand = Me.OleDbCommand59
        Me.DA_tbl_PRINT_NOTICE_OF_IMPOUND.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_PRINT_NOTICE_OF_IMPOUND", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("INVOICE_NUMBER", "INVOICE_NUMBER"), New System.Data.Common.DataColumnMapping("PRINT_DATE", "PRINT_DATE"), New System.Data.Common.DataColumnMapping("PRINT_ID", "PRINT_ID")})})
        Me.DA_tbl_PRINT_NOTICE_OF_IMPOUND.UpdateCommand = Me.OleDbCommand60
        Me.OleDbCommand57.CommandText = "DELETE FROM tbl_PRINT_NOTICE_OF_IMPOUND WHERE (PRINT_ID = ?)"
        Me.OleDbCommand57.Connection = Me.OleDbConnection1
        Me.OleDbCommand57.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_PRINT_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PRINT_ID", System.Data.DataRowVersion.Original, Nothing)})
        Me.OleDbCommand58.CommandText = "INSERT INTO tbl_PRINT_NOTICE_OF_IMPOUND(INVOICE_NUMBER, PRINT_DATE) VALUES (?, ?)"
        Me.OleDbCommand58.Connection = Me.OleDbConnection1
        Me.OleDbCommand58.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "INVOICE_NUMBER"), New System.Data.OleDb.OleDbParameter("PRINT_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "PRINT_DATE")})
        Me.OleDbCommand59.CommandText = "SELECT INVOICE_NUMBER, PRINT_DATE, PRINT_ID FROM tbl_PRINT_NOTICE_OF_IMPOUND"
        Me.OleDbCommand59.Connection = Me.OleDbConnection1
        Me.OleDbCommand60.CommandText = "UPDATE tbl_PRINT_NOTICE_OF_IMPOUND SET INVOICE_NUMBER = ?, PRINT_DATE = ? WHERE (" & _
            "PRINT_ID = ?)"
        Me.OleDbCommand60.Connection = Me.OleDbConnection1
    End Sub

End Class
