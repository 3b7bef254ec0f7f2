Partial Public Class MainWindow
    Inherits System.Windows.Forms.Form


#Region " Windows Form Designer generated code "
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart16()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainWindow))
        '
        'DS_tbl_LIEN_IN1
        '
        Me.DS_tbl_LIEN_IN1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DA_tbl_LIEN_IN
        '
        Me.DA_tbl_LIEN_IN.DeleteCommand = Me.OleDbDeleteCommand7
        Me.DA_tbl_LIEN_IN.InsertCommand = Me.OleDbInsertCommand7
        Me.DA_tbl_LIEN_IN.SelectCommand = Me.OleDbSelectCommand22
        Me.DA_tbl_LIEN_IN.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_LIEN_IN", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("IN_AUCTION_NOTIFY_DATE", "IN_AUCTION_NOTIFY_DATE"), New System.Data.Common.DataColumnMapping("IN_BMV_OWNER_INFO_DATE", "IN_BMV_OWNER_INFO_DATE"), New System.Data.Common.DataColumnMapping("IN_BMV_RESPONSE_DATE", "IN_BMV_RESPONSE_DATE"), New System.Data.Common.DataColumnMapping("IN_ID", "IN_ID"), New System.Data.Common.DataColumnMapping("IN_INVOICE_NUMBER", "IN_INVOICE_NUMBER"), New System.Data.Common.DataColumnMapping("IN_NO_IN_RECORD", "IN_NO_IN_RECORD"), New System.Data.Common.DataColumnMapping("IN_NO_OTHER_RECORD", "IN_NO_OTHER_RECORD"), New System.Data.Common.DataColumnMapping("IN_OWNER_NOTIFY_DATE", "IN_OWNER_NOTIFY_DATE"), New System.Data.Common.DataColumnMapping("IN_POLICE_CHECK", "IN_POLICE_CHECK"), New System.Data.Common.DataColumnMapping("IN_POLICE_CHECK_DATE", "IN_POLICE_CHECK_DATE"), New System.Data.Common.DataColumnMapping("IN_PUB_AFFIDAVIT", "IN_PUB_AFFIDAVIT"), New System.Data.Common.DataColumnMapping("IN_PUB_AFFIDAVIT_DATE", "IN_PUB_AFFIDAVIT_DATE"), New System.Data.Common.DataColumnMapping("IN_SEARCH_OTHER", "IN_SEARCH_OTHER"), New System.Data.Common.DataColumnMapping("IN_SEARCH_OTHER_DATE", "IN_SEARCH_OTHER_DATE")})})
        Me.DA_tbl_LIEN_IN.UpdateCommand = Me.OleDbUpdateCommand7
        '
        'OleDbDeleteCommand7
        '
        Me.OleDbDeleteCommand7.CommandText = "DELETE FROM tbl_LIEN_IN WHERE (IN_ID = ?)"
        Me.OleDbDeleteCommand7.Connection = Me.oConnTowAdmin
        Me.OleDbDeleteCommand7.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_IN_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "IN_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbInsertCommand7
        '
        Me.OleDbInsertCommand7.CommandText = resources.GetString("OleDbInsertCommand7.CommandText")
        Me.OleDbInsertCommand7.Connection = Me.oConnTowAdmin
        Me.OleDbInsertCommand7.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("IN_AUCTION_NOTIFY_DATE", System.Data.OleDb.OleDbType.[DBTimeStamp], 0, "IN_AUCTION_NOTIFY_DATE"), New System.Data.OleDb.OleDbParameter("IN_BMV_OWNER_INFO_DATE", System.Data.OleDb.OleDbType.[DBTimeStamp], 0, "IN_BMV_OWNER_INFO_DATE"), New System.Data.OleDb.OleDbParameter("IN_BMV_RESPONSE_DATE", System.Data.OleDb.OleDbType.[DBTimeStamp], 0, "IN_BMV_RESPONSE_DATE"), New System.Data.OleDb.OleDbParameter("IN_INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "IN_INVOICE_NUMBER"), New System.Data.OleDb.OleDbParameter("IN_NO_IN_RECORD", System.Data.OleDb.OleDbType.[Boolean], 2, "IN_NO_IN_RECORD"), New System.Data.OleDb.OleDbParameter("IN_NO_OTHER_RECORD", System.Data.OleDb.OleDbType.[Boolean], 2, "IN_NO_OTHER_RECORD"), New System.Data.OleDb.OleDbParameter("IN_OWNER_NOTIFY_DATE", System.Data.OleDb.OleDbType.[DBTimeStamp], 0, "IN_OWNER_NOTIFY_DATE"), New System.Data.OleDb.OleDbParameter("IN_POLICE_CHECK", System.Data.OleDb.OleDbType.[Boolean], 2, "IN_POLICE_CHECK"), New System.Data.OleDb.OleDbParameter("IN_POLICE_CHECK_DATE", System.Data.OleDb.OleDbType.[DBTimeStamp], 0, "IN_POLICE_CHECK_DATE"), New System.Data.OleDb.OleDbParameter("IN_PUB_AFFIDAVIT", System.Data.OleDb.OleDbType.[Boolean], 2, "IN_PUB_AFFIDAVIT"), New System.Data.OleDb.OleDbParameter("IN_PUB_AFFIDAVIT_DATE", System.Data.OleDb.OleDbType.[DBTimeStamp], 0, "IN_PUB_AFFIDAVIT_DATE"), New System.Data.OleDb.OleDbParameter("IN_SEARCH_OTHER", System.Data.OleDb.OleDbType.[Boolean], 2, "IN_SEARCH_OTHER"), New System.Data.OleDb.OleDbParameter("IN_SEARCH_OTHER_DATE", System.Data.OleDb.OleDbType.[DBTimeStamp], 0, "IN_SEARCH_OTHER_DATE")})
        '
        'OleDbSelectCommand22
        '
        Me.OleDbSelectCommand22.CommandText = resources.GetString("OleDbSelectCommand22.CommandText")
        Me.OleDbSelectCommand22.Connection = Me.oConnTowAdmin
        '
        'OleDbUpdateCommand7
        '
        Me.OleDbUpdateCommand7.CommandText = resources.GetString("OleDbUpdateCommand7.CommandText")
        Me.OleDbUpdateCommand7.Connection = Me.oConnTowAdmin
        Me.OleDbUpdateCommand7.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("IN_AUCTION_NOTIFY_DATE", System.Data.OleDb.OleDbType.[DBTimeStamp], 0, "IN_AUCTION_NOTIFY_DATE"), New System.Data.OleDb.OleDbParameter("IN_BMV_OWNER_INFO_DATE", System.Data.OleDb.OleDbType.[DBTimeStamp], 0, "IN_BMV_OWNER_INFO_DATE"), New System.Data.OleDb.OleDbParameter("IN_BMV_RESPONSE_DATE", System.Data.OleDb.OleDbType.[DBTimeStamp], 0, "IN_BMV_RESPONSE_DATE"), New System.Data.OleDb.OleDbParameter("IN_INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "IN_INVOICE_NUMBER"), New System.Data.OleDb.OleDbParameter("IN_NO_IN_RECORD", System.Data.OleDb.OleDbType.[Boolean], 2, "IN_NO_IN_RECORD"), New System.Data.OleDb.OleDbParameter("IN_NO_OTHER_RECORD", System.Data.OleDb.OleDbType.[Boolean], 2, "IN_NO_OTHER_RECORD"), New System.Data.OleDb.OleDbParameter("IN_OWNER_NOTIFY_DATE", System.Data.OleDb.OleDbType.[DBTimeStamp], 0, "IN_OWNER_NOTIFY_DATE"), New System.Data.OleDb.OleDbParameter("IN_POLICE_CHECK", System.Data.OleDb.OleDbType.[Boolean], 2, "IN_POLICE_CHECK"), New System.Data.OleDb.OleDbParameter("IN_POLICE_CHECK_DATE", System.Data.OleDb.OleDbType.[DBTimeStamp], 0, "IN_POLICE_CHECK_DATE"), New System.Data.OleDb.OleDbParameter("IN_PUB_AFFIDAVIT", System.Data.OleDb.OleDbType.[Boolean], 2, "IN_PUB_AFFIDAVIT"), New System.Data.OleDb.OleDbParameter("IN_PUB_AFFIDAVIT_DATE", System.Data.OleDb.OleDbType.[DBTimeStamp], 0, "IN_PUB_AFFIDAVIT_DATE"), New System.Data.OleDb.OleDbParameter("IN_SEARCH_OTHER", System.Data.OleDb.OleDbType.[Boolean], 2, "IN_SEARCH_OTHER"), New System.Data.OleDb.OleDbParameter("IN_SEARCH_OTHER_DATE", System.Data.OleDb.OleDbType.[DBTimeStamp], 0, "IN_SEARCH_OTHER_DATE"), New System.Data.OleDb.OleDbParameter("Original_IN_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "IN_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'DA_tbl_IMPOUNDS_MultiUse
        '
        Me.DA_tbl_IMPOUNDS_MultiUse.SelectCommand = Me.OleDbSelectCommand23
        Me.DA_tbl_IMPOUNDS_MultiUse.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_IMPOUNDS", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("IMPOUND_LOT", "IMPOUND_LOT")})})
        '
        'OleDbSelectCommand23
        '
        Me.OleDbSelectCommand23.CommandText = "SELECT STORAGE_LOT AS IMPOUND_LOT FROM tbl_IMPOUNDS"
        Me.OleDbSelectCommand23.Connection = Me.oConnTowAdmin
        '
        'DA_tbl_RC_DATA
        '
        Me.DA_tbl_RC_DATA.DeleteCommand = Me.OleDbDeleteCommand11
        Me.DA_tbl_RC_DATA.InsertCommand = Me.OleDbInsertCommand11
        Me.DA_tbl_RC_DATA.SelectCommand = Me.OleDbSelectCommand24
        Me.DA_tbl_RC_DATA.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_RC_DATA", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("RC_DATA_ACCT_REFERENCE", "RC_DATA_ACCT_REFERENCE"), New System.Data.Common.DataColumnMapping("RC_DATA_CONDITION", "RC_DATA_CONDITION"), New System.Data.Common.DataColumnMapping("RC_DATA_DEPT_RECORD", "RC_DATA_DEPT_RECORD"), New System.Data.Common.DataColumnMapping("RC_DATA_DSP_CALL", "RC_DATA_DSP_CALL"), New System.Data.Common.DataColumnMapping("RC_DATA_HASKEYS", "RC_DATA_HASKEYS"), New System.Data.Common.DataColumnMapping("RC_DATA_ID", "RC_DATA_ID"), New System.Data.Common.DataColumnMapping("RC_DATA_IMP_INVOICE", "RC_DATA_IMP_INVOICE"), New System.Data.Common.DataColumnMapping("RC_DATA_PD_CODE", "RC_DATA_PD_CODE"), New System.Data.Common.DataColumnMapping("RC_DATA_REASON_CODE", "RC_DATA_REASON_CODE"), New System.Data.Common.DataColumnMapping("RC_DATA_STD_INVOICE", "RC_DATA_STD_INVOICE"), New System.Data.Common.DataColumnMapping("RC_DATA_ZONE_NUMBER", "RC_DATA_ZONE_NUMBER"), New System.Data.Common.DataColumnMapping("RC_DATA_COLLECTION_DATE", "RC_DATA_COLLECTION_DATE"), New System.Data.Common.DataColumnMapping("RC_DATA_COLLECTION_READY", "RC_DATA_COLLECTION_READY"), New System.Data.Common.DataColumnMapping("RC_DATA_TOW_METHOD", "RC_DATA_TOW_METHOD"), New System.Data.Common.DataColumnMapping("RC_DATA_RECEIPT_COMMENT", "RC_DATA_RECEIPT_COMMENT"), New System.Data.Common.DataColumnMapping("RC_DATA_COLLECTION_AMOUNT", "RC_DATA_COLLECTION_AMOUNT")})})
        Me.DA_tbl_RC_DATA.UpdateCommand = Me.OleDbUpdateCommand11
        '
        'OleDbDeleteCommand11
        '
        Me.OleDbDeleteCommand11.CommandText = "DELETE FROM tbl_RC_DATA" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "WHERE        (RC_DATA_ID = ?)"
        Me.OleDbDeleteCommand11.Connection = Me.oConnTowAdmin
        Me.OleDbDeleteCommand11.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("RC_DATA_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "RC_DATA_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbInsertCommand11
        '
        Me.OleDbInsertCommand11.CommandText = resources.GetString("OleDbInsertCommand11.CommandText")
        Me.OleDbInsertCommand11.Connection = Me.oConnTowAdmin
        Me.OleDbInsertCommand11.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("RC_DATA_ACCT_REFERENCE", System.Data.OleDb.OleDbType.VarWChar, 50, "RC_DATA_ACCT_REFERENCE"), New System.Data.OleDb.OleDbParameter("RC_DATA_CONDITION", System.Data.OleDb.OleDbType.VarWChar, 10, "RC_DATA_CONDITION"), New System.Data.OleDb.OleDbParameter("RC_DATA_DEPT_RECORD", System.Data.OleDb.OleDbType.VarWChar, 50, "RC_DATA_DEPT_RECORD"), New System.Data.OleDb.OleDbParameter("RC_DATA_DSP_CALL", System.Data.OleDb.OleDbType.VarWChar, 50, "RC_DATA_DSP_CALL"), New System.Data.OleDb.OleDbParameter("RC_DATA_HASKEYS", System.Data.OleDb.OleDbType.[Boolean], 2, "RC_DATA_HASKEYS"), New System.Data.OleDb.OleDbParameter("RC_DATA_IMP_INVOICE", System.Data.OleDb.OleDbType.VarWChar, 50, "RC_DATA_IMP_INVOICE"), New System.Data.OleDb.OleDbParameter("RC_DATA_PD_CODE", System.Data.OleDb.OleDbType.VarWChar, 50, "RC_DATA_PD_CODE"), New System.Data.OleDb.OleDbParameter("RC_DATA_REASON_CODE", System.Data.OleDb.OleDbType.VarWChar, 50, "RC_DATA_REASON_CODE"), New System.Data.OleDb.OleDbParameter("RC_DATA_STD_INVOICE", System.Data.OleDb.OleDbType.VarWChar, 50, "RC_DATA_STD_INVOICE"), New System.Data.OleDb.OleDbParameter("RC_DATA_ZONE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "RC_DATA_ZONE_NUMBER"), New System.Data.OleDb.OleDbParameter("RC_DATA_COLLECTION_DATE", System.Data.OleDb.OleDbType.[Date], 0, "RC_DATA_COLLECTION_DATE"), New System.Data.OleDb.OleDbParameter("RC_DATA_COLLECTION_READY", System.Data.OleDb.OleDbType.[Boolean], 2, "RC_DATA_COLLECTION_READY"), New System.Data.OleDb.OleDbParameter("RC_DATA_TOW_METHOD", System.Data.OleDb.OleDbType.VarWChar, 255, "RC_DATA_TOW_METHOD"), New System.Data.OleDb.OleDbParameter("RC_DATA_RECEIPT_COMMENT", System.Data.OleDb.OleDbType.VarWChar, 255, "RC_DATA_RECEIPT_COMMENT"), New System.Data.OleDb.OleDbParameter("RC_DATA_COLLECTION_AMOUNT", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(19, Byte), CType(0, Byte), "RC_DATA_COLLECTION_AMOUNT", System.Data.DataRowVersion.Current, Nothing)})
        '
        'OleDbSelectCommand24
        '
        Me.OleDbSelectCommand24.CommandText = resources.GetString("OleDbSelectCommand24.CommandText")
        Me.OleDbSelectCommand24.Connection = Me.oConnTowAdmin
        '
        'OleDbUpdateCommand11
        '
        Me.OleDbUpdateCommand11.CommandText = resources.GetString("OleDbUpdateCommand11.CommandText")
        Me.OleDbUpdateCommand11.Connection = Me.oConnTowAdmin
        Me.OleDbUpdateCommand11.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("RC_DATA_ACCT_REFERENCE", System.Data.OleDb.OleDbType.VarWChar, 50, "RC_DATA_ACCT_REFERENCE"), New System.Data.OleDb.OleDbParameter("RC_DATA_CONDITION", System.Data.OleDb.OleDbType.VarWChar, 10, "RC_DATA_CONDITION"), New System.Data.OleDb.OleDbParameter("RC_DATA_DEPT_RECORD", System.Data.OleDb.OleDbType.VarWChar, 50, "RC_DATA_DEPT_RECORD"), New System.Data.OleDb.OleDbParameter("RC_DATA_DSP_CALL", System.Data.OleDb.OleDbType.VarWChar, 50, "RC_DATA_DSP_CALL"), New System.Data.OleDb.OleDbParameter("RC_DATA_HASKEYS", System.Data.OleDb.OleDbType.[Boolean], 2, "RC_DATA_HASKEYS"), New System.Data.OleDb.OleDbParameter("RC_DATA_IMP_INVOICE", System.Data.OleDb.OleDbType.VarWChar, 50, "RC_DATA_IMP_INVOICE"), New System.Data.OleDb.OleDbParameter("RC_DATA_PD_CODE", System.Data.OleDb.OleDbType.VarWChar, 50, "RC_DATA_PD_CODE"), New System.Data.OleDb.OleDbParameter("RC_DATA_REASON_CODE", System.Data.OleDb.OleDbType.VarWChar, 50, "RC_DATA_REASON_CODE"), New System.Data.OleDb.OleDbParameter("RC_DATA_STD_INVOICE", System.Data.OleDb.OleDbType.VarWChar, 50, "RC_DATA_STD_INVOICE"), New System.Data.OleDb.OleDbParameter("RC_DATA_ZONE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "RC_DATA_ZONE_NUMBER"), New System.Data.OleDb.OleDbParameter("RC_DATA_COLLECTION_DATE", System.Data.OleDb.OleDbType.[Date], 0, "RC_DATA_COLLECTION_DATE"), New System.Data.OleDb.OleDbParameter("RC_DATA_COLLECTION_READY", System.Data.OleDb.OleDbType.[Boolean], 2, "RC_DATA_COLLECTION_READY"), New System.Data.OleDb.OleDbParameter("RC_DATA_TOW_METHOD", System.Data.OleDb.OleDbType.VarWChar, 255, "RC_DATA_TOW_METHOD"), New System.Data.OleDb.OleDbParameter("RC_DATA_RECEIPT_COMMENT", System.Data.OleDb.OleDbType.VarWChar, 255, "RC_DATA_RECEIPT_COMMENT"), New System.Data.OleDb.OleDbParameter("RC_DATA_COLLECTION_AMOUNT", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(19, Byte), CType(0, Byte), "RC_DATA_COLLECTION_AMOUNT", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("Original_RC_DATA_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "RC_DATA_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'DS_tbl_RC_DATA1
        '
        Me.DS_tbl_RC_DATA1.DataSetName = "DS_tbl_RC_DATA"
        Me.DS_tbl_RC_DATA1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_RC_DATA1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'OleDbSelectCommand25
        '
        Me.OleDbSelectCommand25.CommandText = "SELECT LIEN_SALE_AMOUNT, LIEN_SALE_BUYER_NAME, LIEN_SALE_DATE, LIEN_SALE_ID, LIEN" & _
            "_SALE_WRITEOFF FROM tbl_LIEN_SALE"
        Me.OleDbSelectCommand25.Connection = Me.oConnTowAdmin
        '
        'OleDbInsertCommand12
        '
        Me.OleDbInsertCommand12.CommandText = "INSERT INTO tbl_LIEN_SALE(LIEN_SALE_AMOUNT, LIEN_SALE_BUYER_NAME, LIEN_SALE_DATE," & _
            " LIEN_SALE_WRITEOFF) VALUES (?, ?, ?, ?)"
        Me.OleDbInsertCommand12.Connection = Me.oConnTowAdmin
        Me.OleDbInsertCommand12.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("LIEN_SALE_AMOUNT", System.Data.OleDb.OleDbType.[Double], 0, "LIEN_SALE_AMOUNT"), New System.Data.OleDb.OleDbParameter("LIEN_SALE_BUYER_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, "LIEN_SALE_BUYER_NAME"), New System.Data.OleDb.OleDbParameter("LIEN_SALE_DATE", System.Data.OleDb.OleDbType.[DBTimeStamp], 0, "LIEN_SALE_DATE"), New System.Data.OleDb.OleDbParameter("LIEN_SALE_WRITEOFF", System.Data.OleDb.OleDbType.[Boolean], 2, "LIEN_SALE_WRITEOFF")})
        '
        'OleDbUpdateCommand12
        '
        Me.OleDbUpdateCommand12.CommandText = resources.GetString("OleDbUpdateCommand12.CommandText")
        Me.OleDbUpdateCommand12.Connection = Me.oConnTowAdmin
        Me.OleDbUpdateCommand12.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("LIEN_SALE_AMOUNT", System.Data.OleDb.OleDbType.[Double], 0, "LIEN_SALE_AMOUNT"), New System.Data.OleDb.OleDbParameter("LIEN_SALE_BUYER_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, "LIEN_SALE_BUYER_NAME"), New System.Data.OleDb.OleDbParameter("LIEN_SALE_DATE", System.Data.OleDb.OleDbType.[DBTimeStamp], 0, "LIEN_SALE_DATE"), New System.Data.OleDb.OleDbParameter("LIEN_SALE_WRITEOFF", System.Data.OleDb.OleDbType.[Boolean], 2, "LIEN_SALE_WRITEOFF"), New System.Data.OleDb.OleDbParameter("Original_LIEN_SALE_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "LIEN_SALE_ID", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_LIEN_SALE_AMOUNT", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "LIEN_SALE_AMOUNT", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_LIEN_SALE_AMOUNT1", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "LIEN_SALE_AMOUNT", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_LIEN_SALE_BUYER_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "LIEN_SALE_BUYER_NAME", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_LIEN_SALE_BUYER_NAME1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "LIEN_SALE_BUYER_NAME", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_LIEN_SALE_DATE", System.Data.OleDb.OleDbType.[DBTimeStamp], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "LIEN_SALE_DATE", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_LIEN_SALE_DATE1", System.Data.OleDb.OleDbType.[DBTimeStamp], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "LIEN_SALE_DATE", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_LIEN_SALE_WRITEOFF", System.Data.OleDb.OleDbType.[Boolean], 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "LIEN_SALE_WRITEOFF", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbDeleteCommand12
        '
        Me.OleDbDeleteCommand12.CommandText = resources.GetString("OleDbDeleteCommand12.CommandText")
        Me.OleDbDeleteCommand12.Connection = Me.oConnTowAdmin
        Me.OleDbDeleteCommand12.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_LIEN_SALE_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "LIEN_SALE_ID", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_LIEN_SALE_AMOUNT", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "LIEN_SALE_AMOUNT", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_LIEN_SALE_AMOUNT1", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "LIEN_SALE_AMOUNT", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_LIEN_SALE_BUYER_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "LIEN_SALE_BUYER_NAME", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_LIEN_SALE_BUYER_NAME1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "LIEN_SALE_BUYER_NAME", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_LIEN_SALE_DATE", System.Data.OleDb.OleDbType.[DBTimeStamp], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "LIEN_SALE_DATE", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_LIEN_SALE_DATE1", System.Data.OleDb.OleDbType.[DBTimeStamp], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "LIEN_SALE_DATE", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_LIEN_SALE_WRITEOFF", System.Data.OleDb.OleDbType.[Boolean], 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "LIEN_SALE_WRITEOFF", System.Data.DataRowVersion.Original, Nothing)})
        '
        'DA_tbl_LIEN_SALE
        '
        Me.DA_tbl_LIEN_SALE.DeleteCommand = Me.OleDbDeleteCommand12
        Me.DA_tbl_LIEN_SALE.InsertCommand = Me.OleDbInsertCommand12
        Me.DA_tbl_LIEN_SALE.SelectCommand = Me.OleDbSelectCommand25
        Me.DA_tbl_LIEN_SALE.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_LIEN_SALE", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("LIEN_SALE_AMOUNT", "LIEN_SALE_AMOUNT"), New System.Data.Common.DataColumnMapping("LIEN_SALE_BUYER_NAME", "LIEN_SALE_BUYER_NAME"), New System.Data.Common.DataColumnMapping("LIEN_SALE_DATE", "LIEN_SALE_DATE"), New System.Data.Common.DataColumnMapping("LIEN_SALE_ID", "LIEN_SALE_ID"), New System.Data.Common.DataColumnMapping("LIEN_SALE_WRITEOFF", "LIEN_SALE_WRITEOFF")})})
        Me.DA_tbl_LIEN_SALE.UpdateCommand = Me.OleDbUpdateCommand12
        '
        'DS_tbl_LIEN_SALE1
        '
        Me.DS_tbl_LIEN_SALE1.DataSetName = "DS_tbl_LIEN_SALE"
        Me.DS_tbl_LIEN_SALE1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_LIEN_SALE1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DS_tbl_VERSIONS1
        '
        Me.DS_tbl_VERSIONS1.DataSetName = "DS_tbl_VERSIONS"
        Me.DS_tbl_VERSIONS1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DA_tbl_NOTES
        '
        Me.DA_tbl_NOTES.DeleteCommand = Me.OleDbCommand2
        Me.DA_tbl_NOTES.InsertCommand = Me.OleDbCommand3
        Me.DA_tbl_NOTES.SelectCommand = Me.OleDbCommand4
        Me.DA_tbl_NOTES.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_NOTES", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("NOTES_ID", "NOTES_ID"), New System.Data.Common.DataColumnMapping("NOTES_INVOICE", "NOTES_INVOICE"), New System.Data.Common.DataColumnMapping("NOTES_DATE", "NOTES_DATE"), New System.Data.Common.DataColumnMapping("NOTES_ALIAS", "NOTES_ALIAS"), New System.Data.Common.DataColumnMapping("NOTES_COMMENTS", "NOTES_COMMENTS")})})
        Me.DA_tbl_NOTES.UpdateCommand = Me.OleDbCommand5
        '
        'OleDbCommand2
        '
        Me.OleDbCommand2.CommandText = "DELETE FROM [tbl_NOTES] WHERE (([NOTES_ID] = ?))"
        Me.OleDbCommand2.Connection = Me.oConnTowAdmin
        Me.OleDbCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_NOTES_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "NOTES_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbCommand3
        '
        Me.OleDbCommand3.CommandText = "INSERT INTO [tbl_NOTES] ([NOTES_INVOICE], [NOTES_DATE], [NOTES_ALIAS], [NOTES_COMM" & _
            "ENTS]) VALUES (?, ?, ?, ?)"
        Me.OleDbCommand3.Connection = Me.oConnTowAdmin
        Me.OleDbCommand3.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("NOTES_INVOICE", System.Data.OleDb.OleDbType.VarWChar, 0, "NOTES_INVOICE"), New System.Data.OleDb.OleDbParameter("NOTES_DATE", System.Data.OleDb.OleDbType.[DBTimeStamp], 0, "NOTES_DATE"), New System.Data.OleDb.OleDbParameter("NOTES_ALIAS", System.Data.OleDb.OleDbType.VarWChar, 0, "NOTES_ALIAS"), New System.Data.OleDb.OleDbParameter("NOTES_COMMENTS", System.Data.OleDb.OleDbType.VarWChar, 0, "NOTES_COMMENTS")})
        '
        'OleDbCommand4
        '
        Me.OleDbCommand4.CommandText = "SELECT        NOTES_ID, NOTES_INVOICE, NOTES_DATE, NOTES_ALIAS, NOTES_COMMENTS" & _
            Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "FROM            tbl_NOTES"
        Me.OleDbCommand4.Connection = Me.oConnTowAdmin
        '
        'OleDbCommand5
        '
        Me.OleDbCommand5.CommandText = "UPDATE [tbl_NOTES] SET [NOTES_INVOICE] = ?, [NOTES_DATE] = ?, [NOTES_ALIAS] = ?, " & _
            "[NOTES_COMMENTS] = ? WHERE (([NOTES_ID] = ?))"
        Me.OleDbCommand5.Connection = Me.oConnTowAdmin
        Me.OleDbCommand5.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("NOTES_INVOICE", System.Data.OleDb.OleDbType.VarWChar, 0, "NOTES_INVOICE"), New System.Data.OleDb.OleDbParameter("NOTES_DATE", System.Data.OleDb.OleDbType.[DBTimeStamp], 0, "NOTES_DATE"), New System.Data.OleDb.OleDbParameter("NOTES_ALIAS", System.Data.OleDb.OleDbType.VarWChar, 0, "NOTES_ALIAS"), New System.Data.OleDb.OleDbParameter("NOTES_COMMENTS", System.Data.OleDb.OleDbType.VarWChar, 0, "NOTES_COMMENTS"), New System.Data.OleDb.OleDbParameter("Original_NOTES_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "NOTES_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'DA_tbl_LINKED_FILES
        '
        Me.DA_tbl_LINKED_FILES.DeleteCommand = Me.OleDbDeleteCommand
        Me.DA_tbl_LINKED_FILES.InsertCommand = Me.OleDbInsertCommand
        Me.DA_tbl_LINKED_FILES.SelectCommand = Me.OleDbSelectCommand
        Me.DA_tbl_LINKED_FILES.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_LINKED_FILES", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("LINKED_FILE_ID", "LINKED_FILE_ID"), New System.Data.Common.DataColumnMapping("LINKED_FILE_INVOICE_NUMBER", "LINKED_FILE_INVOICE_NUMBER"), New System.Data.Common.DataColumnMapping("LINKED_FILE_NAME", "LINKED_FILE_NAME"), New System.Data.Common.DataColumnMapping("LINKED_FILE_LOCATION", "LINKED_FILE_LOCATION"), New System.Data.Common.DataColumnMapping("LINKED_FILE_TYPE", "LINKED_FILE_TYPE")})})
        Me.DA_tbl_LINKED_FILES.UpdateCommand = Me.OleDbUpdateCommand
        '
        'OleDbDeleteCommand
        '
        Me.OleDbDeleteCommand.CommandText = "DELETE FROM [tbl_LINKED_FILES] WHERE (([LINKED_FILE_ID] = ?))"
        Me.OleDbDeleteCommand.Connection = Me.oConnTowAdmin
        Me.OleDbDeleteCommand.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_LINKED_FILE_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "LINKED_FILE_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbInsertCommand
        '
        Me.OleDbInsertCommand.CommandText = "INSERT INTO [tbl_LINKED_FILES] ([LINKED_FILE_INVOICE_NUMBER], [LINKED_FILE_NAME]," & _
            " [LINKED_FILE_LOCATION], [LINKED_FILE_TYPE]) VALUES (?, ?, ?, ?)"
        Me.OleDbInsertCommand.Connection = Me.oConnTowAdmin
        Me.OleDbInsertCommand.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("LINKED_FILE_INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 0, "LINKED_FILE_INVOICE_NUMBER"), New System.Data.OleDb.OleDbParameter("LINKED_FILE_NAME", System.Data.OleDb.OleDbType.VarWChar, 0, "LINKED_FILE_NAME"), New System.Data.OleDb.OleDbParameter("LINKED_FILE_LOCATION", System.Data.OleDb.OleDbType.VarWChar, 0, "LINKED_FILE_LOCATION"), New System.Data.OleDb.OleDbParameter("LINKED_FILE_TYPE", System.Data.OleDb.OleDbType.VarWChar, 0, "LINKED_FILE_TYPE")})
        '
        'OleDbSelectCommand
        '
        Me.OleDbSelectCommand.CommandText = "SELECT        LINKED_FILE_ID, LINKED_FILE_INVOICE_NUMBER, LINKED_FILE_NAME, LIN" & _
            "KED_FILE_LOCATION, LINKED_FILE_TYPE" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "FROM            tbl_LINK" & _
            "ED_FILES"
        Me.OleDbSelectCommand.Connection = Me.oConnTowAdmin
        '
        'OleDbUpdateCommand
        '
        Me.OleDbUpdateCommand.CommandText = "UPDATE [tbl_LINKED_FILES] SET [LINKED_FILE_INVOICE_NUMBER] = ?, [LINKED_FILE_NAME" & _
            "] = ?, [LINKED_FILE_LOCATION] = ?, [LINKED_FILE_TYPE] = ? WHERE (([LINKED_FILE_I" & _
            "D] = ?))"
        Me.OleDbUpdateCommand.Connection = Me.oConnTowAdmin
        Me.OleDbUpdateCommand.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("LINKED_FILE_INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "LINKED_FILE_INVOICE_NUMBER"), New System.Data.OleDb.OleDbParameter("LINKED_FILE_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "LINKED_FILE_NAME"), New System.Data.OleDb.OleDbParameter("LINKED_FILE_LOCATION", System.Data.OleDb.OleDbType.VarWChar, 255, "LINKED_FILE_LOCATION"), New System.Data.OleDb.OleDbParameter("LINKED_FILE_TYPE", System.Data.OleDb.OleDbType.VarWChar, 20, "LINKED_FILE_TYPE"), New System.Data.OleDb.OleDbParameter("Original_LINKED_FILE_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "LINKED_FILE_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'DS_tbl_NOTES1
        '
        Me.DS_tbl_NOTES1.DataSetName = "DS_tbl_NOTES"
        Me.DS_tbl_NOTES1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DS_tbl_LINKED_FILES1
        '
        Me.DS_tbl_LINKED_FILES1.DataSetName = "DS_tbl_LINKED_FILES"
        Me.DS_tbl_LINKED_FILES1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'OleDbSelectCommand21
        '
        Me.OleDbSelectCommand21.CommandText = resources.GetString("OleDbSelectCommand21.CommandText")
        Me.OleDbSelectCommand21.Connection = Me.oConnTowAdmin
        '
        'OleDbInsertCommand5
        '
        Me.OleDbInsertCommand5.CommandText = resources.GetString("OleDbInsertCommand5.CommandText")
        Me.OleDbInsertCommand5.Connection = Me.oConnTowAdmin
        Me.OleDbInsertCommand5.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("DEFAULT_AUTOGEN_SEQ_IMP", System.Data.OleDb.OleDbType.[Boolean], 2, "DEFAULT_AUTOGEN_SEQ_IMP"), New System.Data.OleDb.OleDbParameter("DEFAULT_AUTOGEN_SEQ_TRN", System.Data.OleDb.OleDbType.[Boolean], 2, "DEFAULT_AUTOGEN_SEQ_TRN"), New System.Data.OleDb.OleDbParameter("DEFAULT_AUTOGEN_SEQ_DSP", System.Data.OleDb.OleDbType.[Boolean], 2, "DEFAULT_AUTOGEN_SEQ_DSP"), New System.Data.OleDb.OleDbParameter("DEFAULT_AUTOGEN_SEED_IMP", System.Data.OleDb.OleDbType.[Integer], 0, "DEFAULT_AUTOGEN_SEED_IMP"), New System.Data.OleDb.OleDbParameter("DEFAULT_AUTOGEN_SEED_TRN", System.Data.OleDb.OleDbType.[Integer], 0, "DEFAULT_AUTOGEN_SEED_TRN"), New System.Data.OleDb.OleDbParameter("DEFAULT_AUTOGEN_SEED_DSP", System.Data.OleDb.OleDbType.[Integer], 0, "DEFAULT_AUTOGEN_SEED_DSP"), New System.Data.OleDb.OleDbParameter("DEFAULT_AUTOGEN_BYPASS_IMP", System.Data.OleDb.OleDbType.[Boolean], 2, "DEFAULT_AUTOGEN_BYPASS_IMP"), New System.Data.OleDb.OleDbParameter("DEFAULT_AUTOGEN_BYPASS_TRN", System.Data.OleDb.OleDbType.[Boolean], 2, "DEFAULT_AUTOGEN_BYPASS_TRN"), New System.Data.OleDb.OleDbParameter("DEFAULT_AUTOGEN_BYPASS_DSP", System.Data.OleDb.OleDbType.[Boolean], 2, "DEFAULT_AUTOGEN_BYPASS_DSP"), New System.Data.OleDb.OleDbParameter("DEFAULT_COMMISSION", System.Data.OleDb.OleDbType.[Boolean], 2, "DEFAULT_COMMISSION"), New System.Data.OleDb.OleDbParameter("DEFAULT_DSP_VIEW", System.Data.OleDb.OleDbType.[Integer], 0, "DEFAULT_DSP_VIEW"), New System.Data.OleDb.OleDbParameter("DEFAULT_DSP_VIEW_BYTRUCK", System.Data.OleDb.OleDbType.[Boolean], 2, "DEFAULT_DSP_VIEW_BYTRUCK"), New System.Data.OleDb.OleDbParameter("DEFAULT_MAP_USE_LOCAL", System.Data.OleDb.OleDbType.[Boolean], 2, "DEFAULT_MAP_USE_LOCAL"), New System.Data.OleDb.OleDbParameter("DEFAULT_MAP_USE_MAPPOINT", System.Data.OleDb.OleDbType.[Boolean], 2, "DEFAULT_MAP_USE_MAPPOINT"), New System.Data.OleDb.OleDbParameter("DEFAULT_SUPPRESS_ALERT", System.Data.OleDb.OleDbType.[Boolean], 2, "DEFAULT_SUPPRESS_ALERT"), New System.Data.OleDb.OleDbParameter("DEFAULT_PROXY", System.Data.OleDb.OleDbType.VarWChar, 50, "DEFAULT_PROXY")})
        '
        'OleDbUpdateCommand5
        '
        Me.OleDbUpdateCommand5.CommandText = resources.GetString("OleDbUpdateCommand5.CommandText")
        Me.OleDbUpdateCommand5.Connection = Me.oConnTowAdmin
        Me.OleDbUpdateCommand5.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("DEFAULT_AUTOGEN_SEQ_IMP", System.Data.OleDb.OleDbType.[Boolean], 2, "DEFAULT_AUTOGEN_SEQ_IMP"), New System.Data.OleDb.OleDbParameter("DEFAULT_AUTOGEN_SEQ_TRN", System.Data.OleDb.OleDbType.[Boolean], 2, "DEFAULT_AUTOGEN_SEQ_TRN"), New System.Data.OleDb.OleDbParameter("DEFAULT_AUTOGEN_SEQ_DSP", System.Data.OleDb.OleDbType.[Boolean], 2, "DEFAULT_AUTOGEN_SEQ_DSP"), New System.Data.OleDb.OleDbParameter("DEFAULT_AUTOGEN_SEED_IMP", System.Data.OleDb.OleDbType.[Integer], 0, "DEFAULT_AUTOGEN_SEED_IMP"), New System.Data.OleDb.OleDbParameter("DEFAULT_AUTOGEN_SEED_TRN", System.Data.OleDb.OleDbType.[Integer], 0, "DEFAULT_AUTOGEN_SEED_TRN"), New System.Data.OleDb.OleDbParameter("DEFAULT_AUTOGEN_SEED_DSP", System.Data.OleDb.OleDbType.[Integer], 0, "DEFAULT_AUTOGEN_SEED_DSP"), New System.Data.OleDb.OleDbParameter("DEFAULT_AUTOGEN_BYPASS_IMP", System.Data.OleDb.OleDbType.[Boolean], 2, "DEFAULT_AUTOGEN_BYPASS_IMP"), New System.Data.OleDb.OleDbParameter("DEFAULT_AUTOGEN_BYPASS_TRN", System.Data.OleDb.OleDbType.[Boolean], 2, "DEFAULT_AUTOGEN_BYPASS_TRN"), New System.Data.OleDb.OleDbParameter("DEFAULT_AUTOGEN_BYPASS_DSP", System.Data.OleDb.OleDbType.[Boolean], 2, "DEFAULT_AUTOGEN_BYPASS_DSP"), New System.Data.OleDb.OleDbParameter("DEFAULT_COMMISSION", System.Data.OleDb.OleDbType.[Boolean], 2, "DEFAULT_COMMISSION"), New System.Data.OleDb.OleDbParameter("DEFAULT_DSP_VIEW", System.Data.OleDb.OleDbType.[Integer], 0, "DEFAULT_DSP_VIEW"), New System.Data.OleDb.OleDbParameter("DEFAULT_DSP_VIEW_BYTRUCK", System.Data.OleDb.OleDbType.[Boolean], 2, "DEFAULT_DSP_VIEW_BYTRUCK"), New System.Data.OleDb.OleDbParameter("DEFAULT_MAP_USE_LOCAL", System.Data.OleDb.OleDbType.[Boolean], 2, "DEFAULT_MAP_USE_LOCAL"), New System.Data.OleDb.OleDbParameter("DEFAULT_MAP_USE_MAPPOINT", System.Data.OleDb.OleDbType.[Boolean], 2, "DEFAULT_MAP_USE_MAPPOINT"), New System.Data.OleDb.OleDbParameter("DEFAULT_SUPPRESS_ALERT", System.Data.OleDb.OleDbType.[Boolean], 2, "DEFAULT_SUPPRESS_ALERT"), New System.Data.OleDb.OleDbParameter("DEFAULT_PROXY", System.Data.OleDb.OleDbType.VarWChar, 50, "DEFAULT_PROXY"), New System.Data.OleDb.OleDbParameter("Original_DEFAULT_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "DEFAULT_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbDeleteCommand5
        '
        Me.OleDbDeleteCommand5.CommandText = "DELETE FROM tbl_DEFAULT_SETTINGS" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "WHERE        (DEFAULT_ID = ?)"
        Me.OleDbDeleteCommand5.Connection = Me.oConnTowAdmin
        Me.OleDbDeleteCommand5.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("DEFAULT_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "DEFAULT_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'DA_tbl_DEFAULT_SETTINGS
        '
        Me.DA_tbl_DEFAULT_SETTINGS.DeleteCommand = Me.OleDbDeleteCommand5
        Me.DA_tbl_DEFAULT_SETTINGS.InsertCommand = Me.OleDbInsertCommand5
        Me.DA_tbl_DEFAULT_SETTINGS.SelectCommand = Me.OleDbSelectCommand21
        Me.DA_tbl_DEFAULT_SETTINGS.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_DEFAULT_SETTINGS", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("DEFAULT_ID", "DEFAULT_ID"), New System.Data.Common.DataColumnMapping("DEFAULT_AUTOGEN_SEQ_IMP", "DEFAULT_AUTOGEN_SEQ_IMP"), New System.Data.Common.DataColumnMapping("DEFAULT_AUTOGEN_SEQ_TRN", "DEFAULT_AUTOGEN_SEQ_TRN"), New System.Data.Common.DataColumnMapping("DEFAULT_AUTOGEN_SEQ_DSP", "DEFAULT_AUTOGEN_SEQ_DSP"), New System.Data.Common.DataColumnMapping("DEFAULT_AUTOGEN_SEED_IMP", "DEFAULT_AUTOGEN_SEED_IMP"), New System.Data.Common.DataColumnMapping("DEFAULT_AUTOGEN_SEED_TRN", "DEFAULT_AUTOGEN_SEED_TRN"), New System.Data.Common.DataColumnMapping("DEFAULT_AUTOGEN_SEED_DSP", "DEFAULT_AUTOGEN_SEED_DSP"), New System.Data.Common.DataColumnMapping("DEFAULT_AUTOGEN_BYPASS_IMP", "DEFAULT_AUTOGEN_BYPASS_IMP"), New System.Data.Common.DataColumnMapping("DEFAULT_AUTOGEN_BYPASS_TRN", "DEFAULT_AUTOGEN_BYPASS_TRN"), New System.Data.Common.DataColumnMapping("DEFAULT_AUTOGEN_BYPASS_DSP", "DEFAULT_AUTOGEN_BYPASS_DSP"), New System.Data.Common.DataColumnMapping("DEFAULT_COMMISSION", "DEFAULT_COMMISSION"), New System.Data.Common.DataColumnMapping("DEFAULT_DSP_VIEW", "DEFAULT_DSP_VIEW"), New System.Data.Common.DataColumnMapping("DEFAULT_DSP_VIEW_BYTRUCK", "DEFAULT_DSP_VIEW_BYTRUCK"), New System.Data.Common.DataColumnMapping("DEFAULT_MAP_USE_LOCAL", "DEFAULT_MAP_USE_LOCAL"), New System.Data.Common.DataColumnMapping("DEFAULT_MAP_USE_MAPPOINT", "DEFAULT_MAP_USE_MAPPOINT"), New System.Data.Common.DataColumnMapping("DEFAULT_SUPPRESS_ALERT", "DEFAULT_SUPPRESS_ALERT"), New System.Data.Common.DataColumnMapping("DEFAULT_PROXY", "DEFAULT_PROXY")})})
        Me.DA_tbl_DEFAULT_SETTINGS.UpdateCommand = Me.OleDbUpdateCommand5
        '
        'DA_tbl_VERSIONS
        '
        Me.DA_tbl_VERSIONS.SelectCommand = Me.OleDbSelectCommand14
        Me.DA_tbl_VERSIONS.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_VERSIONS", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("VERSION_BUILD", "VERSION_BUILD"), New System.Data.Common.DataColumnMapping("VERSION_DB", "VERSION_DB"), New System.Data.Common.DataColumnMapping("VERSION_MAJOR", "VERSION_MAJOR"), New System.Data.Common.DataColumnMapping("VERSION_4_162_35", "VERSION_4_162_35"), New System.Data.Common.DataColumnMapping("VERSION_ID", "VERSION_ID")})})
        '
        'OleDbSelectCommand14
        '
        Me.OleDbSelectCommand14.CommandText = "SELECT        VERSION_BUILD, VERSION_DB, VERSION_MAJOR, VERSION_4_162_35, VE" & _
            "RSION_ID" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "FROM            tbl_VERSIONS"
        Me.OleDbSelectCommand14.Connection = Me.oConnTowAdmin
        '
        'DA_tbl_PRINT_MGR
        '
        Me.DA_tbl_PRINT_MGR.DeleteCommand = Me.OleDbDeleteCommand14
        Me.DA_tbl_PRINT_MGR.InsertCommand = Me.OleDbInsertCommand14
        Me.DA_tbl_PRINT_MGR.SelectCommand = Me.OleDbSelectCommand26
        Me.DA_tbl_PRINT_MGR.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_PRINT_MGR", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("PRINT_MGR_DATE", "PRINT_MGR_DATE"), New System.Data.Common.DataColumnMapping("PRINT_MGR_ID", "PRINT_MGR_ID"), New System.Data.Common.DataColumnMapping("PRINT_MGR_INVOICE", "PRINT_MGR_INVOICE"), New System.Data.Common.DataColumnMapping("PRINT_MGR_QTY", "PRINT_MGR_QTY"), New System.Data.Common.DataColumnMapping("PRINT_MGR_REPORT", "PRINT_MGR_REPORT"), New System.Data.Common.DataColumnMapping("PRINT_MGR_STATUS", "PRINT_MGR_STATUS")})})
        Me.DA_tbl_PRINT_MGR.UpdateCommand = Me.OleDbUpdateCommand14
        '
        'OleDbDeleteCommand14
        '
        Me.OleDbDeleteCommand14.CommandText = "DELETE FROM tbl_PRINT_MGR WHERE (PRINT_MGR_ID = ?)"
        Me.OleDbDeleteCommand14.Connection = Me.oConnTowAdmin
        Me.OleDbDeleteCommand14.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_PRINT_MGR_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PRINT_MGR_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbInsertCommand14
        '
        Me.OleDbInsertCommand14.CommandText = "INSERT INTO tbl_PRINT_MGR(PRINT_MGR_DATE, PRINT_MGR_INVOICE, PRINT_MGR_QTY, PRINT_" & _
            "MGR_REPORT, PRINT_MGR_STATUS) VALUES (?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand14.Connection = Me.oConnTowAdmin
        Me.OleDbInsertCommand14.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("PRINT_MGR_DATE", System.Data.OleDb.OleDbType.[DBTimeStamp], 0, "PRINT_MGR_DATE"), New System.Data.OleDb.OleDbParameter("PRINT_MGR_INVOICE", System.Data.OleDb.OleDbType.VarWChar, 50, "PRINT_MGR_INVOICE"), New System.Data.OleDb.OleDbParameter("PRINT_MGR_QTY", System.Data.OleDb.OleDbType.[Integer], 0, "PRINT_MGR_QTY"), New System.Data.OleDb.OleDbParameter("PRINT_MGR_REPORT", System.Data.OleDb.OleDbType.VarWChar, 50, "PRINT_MGR_REPORT"), New System.Data.OleDb.OleDbParameter("PRINT_MGR_STATUS", System.Data.OleDb.OleDbType.[Integer], 0, "PRINT_MGR_STATUS")})
        '
        'OleDbSelectCommand26
        '
        Me.OleDbSelectCommand26.CommandText = "SELECT PRINT_MGR_DATE, PRINT_MGR_ID, PRINT_MGR_INVOICE, PRINT_MGR_QTY, PRINT_MGR_" & _
            "REPORT, PRINT_MGR_STATUS FROM tbl_PRINT_MGR"
        Me.OleDbSelectCommand26.Connection = Me.oConnTowAdmin
        '
        'OleDbUpdateCommand14
        '
        Me.OleDbUpdateCommand14.CommandText = "UPDATE tbl_PRINT_MGR SET PRINT_MGR_DATE = ?, PRINT_MGR_INVOICE = ?, PRINT_MGR_QTY" & _
            " = ?, PRINT_MGR_REPORT = ?, PRINT_MGR_STATUS = ? WHERE (PRINT_MGR_ID = ?)"
        Me.OleDbUpdateCommand14.Connection = Me.oConnTowAdmin
        Me.OleDbUpdateCommand14.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("PRINT_MGR_DATE", System.Data.OleDb.OleDbType.[DBTimeStamp], 0, "PRINT_MGR_DATE"), New System.Data.OleDb.OleDbParameter("PRINT_MGR_INVOICE", System.Data.OleDb.OleDbType.VarWChar, 50, "PRINT_MGR_INVOICE"), New System.Data.OleDb.OleDbParameter("PRINT_MGR_QTY", System.Data.OleDb.OleDbType.[Integer], 0, "PRINT_MGR_QTY"), New System.Data.OleDb.OleDbParameter("PRINT_MGR_REPORT", System.Data.OleDb.OleDbType.VarWChar, 50, "PRINT_MGR_REPORT"), New System.Data.OleDb.OleDbParameter("PRINT_MGR_STATUS", System.Data.OleDb.OleDbType.[Integer], 0, "PRINT_MGR_STATUS"), New System.Data.OleDb.OleDbParameter("Original_PRINT_MGR_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PRINT_MGR_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'DS_tbl_PRINT_MGR1
        '
        Me.DS_tbl_PRINT_MGR1.DataSetName = "DS_tbl_PRINT_MGR"
        Me.DS_tbl_PRINT_MGR1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_PRINT_MGR1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'MainWindow
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(1008, 708)
        Me.ControlBox = False
        Me.Controls.Add(Me.MasterTab)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Menu = Me.MainMenu1
        Me.Name = "MainWindow"
        Me.Text = "TALVETIA Tow Administrator"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.MasterTab.ResumeLayout(False)
        Me.TPMainMenu.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.DS_TRN_Charges_Table1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_306090_Over1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_Company_Info1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_DB_PARAMETERS1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_SECURITY1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TPInventory.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.DS_Inventory1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_IMPOUNDS_storage_lot1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TPSearch.ResumeLayout(False)
        Me.SearchTab.ResumeLayout(False)
        Me.TPImpoundSearch.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox11.ResumeLayout(False)
        CType(Me.DS_IMP_Find_Results1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.TPTransportSearch.ResumeLayout(False)
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox12.ResumeLayout(False)
        CType(Me.DS_TRN_Find_Results1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.TPDispatchSearch.ResumeLayout(False)
        Me.GroupBox19.ResumeLayout(False)
        Me.GroupBox18.ResumeLayout(False)
        Me.FNDDSPgbxCriteria.ResumeLayout(False)
        Me.FNDDSPgbxCriteria.PerformLayout()
        CType(Me.DS_DSP_Find1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TPDispatch.ResumeLayout(False)
        Me.DispatchTab.ResumeLayout(False)
        Me.TPDispatchSummary.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox21.ResumeLayout(False)
        Me.DSPpnlPanel1.ResumeLayout(False)
        CType(Me.DS_DSP_Queue_Single1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_DSP_Queue_All1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DSPgbxCallQueue.ResumeLayout(False)
        Me.TPDispatchOnline.ResumeLayout(False)
        Me.TCMapGPS.ResumeLayout(False)
        Me.TPMaps.ResumeLayout(False)
        Me.DSPpnlMaps2.ResumeLayout(False)
        Me.DSPpnlMaps1.ResumeLayout(False)
        Me.TPGPS.ResumeLayout(False)
        Me.DSPpnlGPS2.ResumeLayout(False)
        Me.TPDispatchDetails.ResumeLayout(False)
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox13.PerformLayout()
        CType(Me.DS_DSP_Details1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TPImpound.ResumeLayout(False)
        Me.ImpoundTab.ResumeLayout(False)
        Me.TPImpoundDetails.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        CType(Me.DS_Impound_Info1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TPTransport.ResumeLayout(False)
        Me.TransportTab.ResumeLayout(False)
        Me.TPTransportDetails.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        CType(Me.DS_Transport_Info1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TPResources.ResumeLayout(False)
        Me.ResourcesTab.ResumeLayout(False)
        Me.TPResourcesCalendar.ResumeLayout(False)
        Me.GroupBox15.ResumeLayout(False)
        Me.RESCALpnlBase2.ResumeLayout(False)
        Me.RESCALgbx3.ResumeLayout(False)
        Me.RESCALpnlBase4.ResumeLayout(False)
        Me.TasksApptTab.ResumeLayout(False)
        Me.TPAppointments.ResumeLayout(False)
        Me.RESCALpnlAppt2.ResumeLayout(False)
        Me.RESCALpnlAppt1.ResumeLayout(False)
        Me.RESCALpnlAppt1.PerformLayout()
        Me.TPTasks.ResumeLayout(False)
        Me.RESCALpnlTask2.ResumeLayout(False)
        Me.RESCALpnlTask1.ResumeLayout(False)
        Me.RESCALpnlTask1.PerformLayout()
        Me.RESCALpnlBase1.ResumeLayout(False)
        Me.GroupBox16.ResumeLayout(False)
        Me.GroupBox17.ResumeLayout(False)
        Me.TPResourcesTowWeb.ResumeLayout(False)
        Me.GroupBox14.ResumeLayout(False)
        Me.RESTWBpnlBase2.ResumeLayout(False)
        Me.RESTWBpnlBase1.ResumeLayout(False)
        CType(Me.DS_INT_Favorite1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_DB_Parameters1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_MAIN_Print_AVR1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_MAIN_Print_NOI1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_MAIN_Print_NOCAS1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_Lien_CA1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_Tasks1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_WS_TOWWEB1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_WS_AUCTION_HISTORY1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_DEFAULT_SETTINGS1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_DISPATCH1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_LIEN_IN1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_RC_DATA1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_LIEN_SALE1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_VERSIONS1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_NOTES1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_LINKED_FILES1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_PRINT_MGR1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
#End Region

End Class
