Imports CALCULATIONS.CalculationFunctions
Imports CUSTOM_ENTITIES.IMPOUND_INFO
Imports GlobalDefinitions.VEHICLE_INFO
Imports System.Data.OleDb
Imports System.Drawing.Color
Imports GlobalDefinitions.OWNER_INFO

Partial Public Class IMPInformation
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart10()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(IMPInformation))
        Me.OleDbInsertCommand13.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("LIEN_SALE_AMOUNT", System.Data.OleDb.OleDbType.[Double], 0, "LIEN_SALE_AMOUNT"), New System.Data.OleDb.OleDbParameter("LIEN_SALE_BUYER_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, "LIEN_SALE_BUYER_NAME"), New System.Data.OleDb.OleDbParameter("LIEN_SALE_DATE", System.Data.OleDb.OleDbType.[DBTimeStamp], 0, "LIEN_SALE_DATE"), New System.Data.OleDb.OleDbParameter("LIEN_SALE_INVOICE", System.Data.OleDb.OleDbType.VarWChar, 50, "LIEN_SALE_INVOICE"), New System.Data.OleDb.OleDbParameter("LIEN_SALE_REASON", System.Data.OleDb.OleDbType.VarWChar, 50, "LIEN_SALE_REASON"), New System.Data.OleDb.OleDbParameter("LIEN_SALE_WRITEOFF", System.Data.OleDb.OleDbType.[Boolean], 2, "LIEN_SALE_WRITEOFF")})
        '
        'OleDbSelectCommand22
        '
        Me.OleDbSelectCommand22.CommandText = "SELECT LIEN_SALE_AMOUNT, LIEN_SALE_BUYER_NAME, LIEN_SALE_DATE, LIEN_SALE_ID, LIEN_" & _
        "SALE_INVOICE, LIEN_SALE_REASON, LIEN_SALE_WRITEOFF FROM tbl_LIEN_SALE"
        Me.OleDbSelectCommand22.Connection = Me.OleDbConnection1
        '
        'OleDbUpdateCommand13
        '
        Me.OleDbUpdateCommand13.CommandText = "UPDATE tbl_LIEN_SALE SET LIEN_SALE_AMOUNT = ?, LIEN_SALE_BUYER_NAME = ?, LIEN_SALE" & _
        "_DATE = ?, LIEN_SALE_INVOICE = ?, LIEN_SALE_REASON = ?, LIEN_SALE_WRITEOFF = ? W" & _
        "HERE (LIEN_SALE_ID = ?)"
        Me.OleDbUpdateCommand13.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand13.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("LIEN_SALE_AMOUNT", System.Data.OleDb.OleDbType.[Double], 0, "LIEN_SALE_AMOUNT"), New System.Data.OleDb.OleDbParameter("LIEN_SALE_BUYER_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, "LIEN_SALE_BUYER_NAME"), New System.Data.OleDb.OleDbParameter("LIEN_SALE_DATE", System.Data.OleDb.OleDbType.[DBTimeStamp], 0, "LIEN_SALE_DATE"), New System.Data.OleDb.OleDbParameter("LIEN_SALE_INVOICE", System.Data.OleDb.OleDbType.VarWChar, 50, "LIEN_SALE_INVOICE"), New System.Data.OleDb.OleDbParameter("LIEN_SALE_REASON", System.Data.OleDb.OleDbType.VarWChar, 50, "LIEN_SALE_REASON"), New System.Data.OleDb.OleDbParameter("LIEN_SALE_WRITEOFF", System.Data.OleDb.OleDbType.[Boolean], 2, "LIEN_SALE_WRITEOFF"), New System.Data.OleDb.OleDbParameter("Original_LIEN_SALE_ID", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "LIEN_SALE_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'DA_tbl_SECLOG
        '
        Me.DA_tbl_SECLOG.DeleteCommand = Me.OleDbDeleteCommand14
        Me.DA_tbl_SECLOG.InsertCommand = Me.OleDbInsertCommand14
        Me.DA_tbl_SECLOG.SelectCommand = Me.OleDbSelectCommand23
        Me.DA_tbl_SECLOG.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_SECLOG", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("SECLOG_ALIAS", "SECLOG_ALIAS"), New System.Data.Common.DataColumnMapping("SECLOG_DATE", "SECLOG_DATE"), New System.Data.Common.DataColumnMapping("SECLOG_FIELD", "SECLOG_FIELD"), New System.Data.Common.DataColumnMapping("SECLOG_ID", "SECLOG_ID"), New System.Data.Common.DataColumnMapping("SECLOG_NEWVALUE", "SECLOG_NEWVALUE"), New System.Data.Common.DataColumnMapping("SECLOG_OLDVALUE", "SECLOG_OLDVALUE"), New System.Data.Common.DataColumnMapping("SECLOG_TABLE", "SECLOG_TABLE"), New System.Data.Common.DataColumnMapping("SECLOG_ROWID", "SECLOG_ROWID"), New System.Data.Common.DataColumnMapping("SECLOG_DID", "SECLOG_DID"), New System.Data.Common.DataColumnMapping("SECLOG_TID", "SECLOG_TID"), New System.Data.Common.DataColumnMapping("SECLOG_CLEAR", "SECLOG_CLEAR")})})
        Me.DA_tbl_SECLOG.UpdateCommand = Me.OleDbUpdateCommand14
        '
        'OleDbDeleteCommand14
        '
        Me.OleDbDeleteCommand14.CommandText = "DELETE FROM tbl_SECLOG WHERE (SECLOG_ID = ?)"
        Me.OleDbDeleteCommand14.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand14.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_SECLOG_ID", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SECLOG_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbInsertCommand14
        '
        Me.OleDbInsertCommand14.CommandText = "INSERT INTO tbl_SECLOG(SECLOG_ALIAS, SECLOG_DATE, SECLOG_FIELD, SECLOG_NEWVALUE, " & _
        "SECLOG_OLDVALUE, SECLOG_TABLE, SECLOG_ROWID, SECLOG_DID, SECLOG_TID, SECLOG_CLEAR" & _
        ") VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand14.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand14.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("SECLOG_ALIAS", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_ALIAS"), New System.Data.OleDb.OleDbParameter("SECLOG_DATE", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_DATE"), New System.Data.OleDb.OleDbParameter("SECLOG_FIELD", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_FIELD"), New System.Data.OleDb.OleDbParameter("SECLOG_NEWVALUE", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_NEWVALUE"), New System.Data.OleDb.OleDbParameter("SECLOG_OLDVALUE", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_OLDVALUE"), New System.Data.OleDb.OleDbParameter("SECLOG_TABLE", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_TABLE"), New System.Data.OleDb.OleDbParameter("SECLOG_ROWID", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_ROWID"), New System.Data.OleDb.OleDbParameter("SECLOG_DID", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_DID"), New System.Data.OleDb.OleDbParameter("SECLOG_TID", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_TID"), New System.Data.OleDb.OleDbParameter("SECLOG_CLEAR", System.Data.OleDb.OleDbType.[Boolean], 2, "SECLOG_CLEAR")})
        '
        'OleDbSelectCommand23
        '
        Me.OleDbSelectCommand23.CommandText = "SELECT SECLOG_ALIAS, SECLOG_DATE, SECLOG_FIELD, SECLOG_ID, SECLOG_NEWVALUE, SECLO" & _
        "G_OLDVALUE, SECLOG_TABLE, SECLOG_ROWID, SECLOG_DID, SECLOG_TID, SECLOG_CLEAR FRO" & _
        "M tbl_SECLOG"
        Me.OleDbSelectCommand23.Connection = Me.OleDbConnection1
        '
        'OleDbUpdateCommand14
        '
        Me.OleDbUpdateCommand14.CommandText = "UPDATE tbl_SECLOG SET SECLOG_ALIAS = ?, SECLOG_DATE = ?, SECLOG_FIELD = ?, SECLOG" & _
        "_NEWVALUE = ?, SECLOG_OLDVALUE = ?, SECLOG_TABLE = ?, SECLOG_ROWID = ?, SECLOG_D" & _
        "ID = ?, SECLOG_TID = ?, SECLOG_CLEAR = ? WHERE (SECLOG_ID = ?)"
        Me.OleDbUpdateCommand14.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand14.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("SECLOG_ALIAS", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_ALIAS"), New System.Data.OleDb.OleDbParameter("SECLOG_DATE", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_DATE"), New System.Data.OleDb.OleDbParameter("SECLOG_FIELD", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_FIELD"), New System.Data.OleDb.OleDbParameter("SECLOG_NEWVALUE", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_NEWVALUE"), New System.Data.OleDb.OleDbParameter("SECLOG_OLDVALUE", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_OLDVALUE"), New System.Data.OleDb.OleDbParameter("SECLOG_TABLE", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_TABLE"), New System.Data.OleDb.OleDbParameter("SECLOG_ROWID", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_ROWID"), New System.Data.OleDb.OleDbParameter("SECLOG_DID", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_DID"), New System.Data.OleDb.OleDbParameter("SECLOG_TID", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_TID"), New System.Data.OleDb.OleDbParameter("SECLOG_CLEAR", System.Data.OleDb.OleDbType.[Boolean], 2, "SECLOG_CLEAR"), New System.Data.OleDb.OleDbParameter("Original_SECLOG_ID", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SECLOG_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'DS_tbl_SECLOG1
        '
        Me.DS_tbl_SECLOG1.DataSetName = "DS_tbl_SECLOG"
        Me.DS_tbl_SECLOG1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_SECLOG1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DA_tbl_NOTES
        '
        Me.DA_tbl_NOTES.DeleteCommand = Me.OleDbCommand1
        Me.DA_tbl_NOTES.InsertCommand = Me.OleDbCommand5
        Me.DA_tbl_NOTES.SelectCommand = Me.OleDbCommand6
        Me.DA_tbl_NOTES.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_NOTES", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("NOTES_ID", "NOTES_ID"), New System.Data.Common.DataColumnMapping("NOTES_INVOICE", "NOTES_INVOICE"), New System.Data.Common.DataColumnMapping("NOTES_DATE", "NOTES_DATE"), New System.Data.Common.DataColumnMapping("NOTES_ALIAS", "NOTES_ALIAS"), New System.Data.Common.DataColumnMapping("NOTES_COMMENTS", "NOTES_COMMENTS"), New System.Data.Common.DataColumnMapping("NOTES_TYPE", "NOTES_TYPE")})})
        Me.DA_tbl_NOTES.UpdateCommand = Me.OleDbCommand7
        '
        'OleDbCommand1
        '
        Me.OleDbCommand1.CommandText = "DELETE FROM [tbl_NOTES] WHERE (([NOTES_ID] = ?))"
        Me.OleDbCommand1.Connection = Me.OleDbConnection1
        Me.OleDbCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_NOTES_ID", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "NOTES_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbCommand5
        '
        Me.OleDbCommand5.CommandText = "INSERT INTO [tbl_NOTES] ([NOTES_INVOICE], [NOTES_DATE], [NOTES_ALIAS], [NOTES_COM" & _
        "MENTS], [NOTES_TYPE]) VALUES (?, ?, ?, ?, ?)"
        Me.OleDbCommand5.Connection = Me.OleDbConnection1
        Me.OleDbCommand5.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("NOTES_INVOICE", System.Data.OleDb.OleDbType.VarWChar, 0, "NOTES_INVOICE"), New System.Data.OleDb.OleDbParameter("NOTES_DATE", System.Data.OleDb.OleDbType.[DBTimeStamp], 0, "NOTES_DATE"), New System.Data.OleDb.OleDbParameter("NOTES_ALIAS", System.Data.OleDb.OleDbType.VarWChar, 0, "NOTES_ALIAS"), New System.Data.OleDb.OleDbParameter("NOTES_COMMENTS", System.Data.OleDb.OleDbType.VarWChar, 0, "NOTES_COMMENTS"), New System.Data.OleDb.OleDbParameter("NOTES_TYPE", System.Data.OleDb.OleDbType.VarWChar, 0, "NOTES_TYPE")})
        '
        'OleDbCommand6
        '
        Me.OleDbCommand6.CommandText = "SELECT        NOTES_ID, NOTES_INVOICE, NOTES_DATE, NOTES_ALIAS, NOTES_COMMENTS," & _
        " NOTES_TYPE" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "FROM            tbl_NOTES"
        Me.OleDbCommand6.Connection = Me.OleDbConnection1
        '
        'OleDbCommand7
        '
        Me.OleDbCommand7.CommandText = "UPDATE [tbl_NOTES] SET [NOTES_INVOICE] = ?, [NOTES_DATE] = ?, [NOTES_ALIAS] = ?, " & _
        "[NOTES_COMMENTS] = ?, [NOTES_TYPE] = ? WHERE (([NOTES_ID] = ?))"
        Me.OleDbCommand7.Connection = Me.OleDbConnection1
        Me.OleDbCommand7.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("NOTES_INVOICE", System.Data.OleDb.OleDbType.VarWChar, 0, "NOTES_INVOICE"), New System.Data.OleDb.OleDbParameter("NOTES_DATE", System.Data.OleDb.OleDbType.[DBTimeStamp], 0, "NOTES_DATE"), New System.Data.OleDb.OleDbParameter("NOTES_ALIAS", System.Data.OleDb.OleDbType.VarWChar, 0, "NOTES_ALIAS"), New System.Data.OleDb.OleDbParameter("NOTES_COMMENTS", System.Data.OleDb.OleDbType.VarWChar, 0, "NOTES_COMMENTS"), New System.Data.OleDb.OleDbParameter("NOTES_TYPE", System.Data.OleDb.OleDbType.VarWChar, 0, "NOTES_TYPE"), New System.Data.OleDb.OleDbParameter("Original_NOTES_ID", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "NOTES_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'DS_tbl_NOTES1
        '
        Me.DS_tbl_NOTES1.DataSetName = "DS_tbl_NOTES"
        Me.DS_tbl_NOTES1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DS_tbl_CHARGES_IMPOUND1
        '
        Me.DS_tbl_CHARGES_IMPOUND1.DataSetName = "DS_tbl_CHARGES_IMPOUND"
        Me.DS_tbl_CHARGES_IMPOUND1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_CHARGES_IMPOUND1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DA_tbl_CHARGES_IMPOUND
        '
        Me.DA_tbl_CHARGES_IMPOUND.DeleteCommand = Me.OleDbCommand8
        Me.DA_tbl_CHARGES_IMPOUND.InsertCommand = Me.OleDbCommand9
        Me.DA_tbl_CHARGES_IMPOUND.SelectCommand = Me.OleDbCommand10
        Me.DA_tbl_CHARGES_IMPOUND.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_CHARGES_IMPOUND", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("CHARGE_BASE_RATE", "CHARGE_BASE_RATE"), New System.Data.Common.DataColumnMapping("CHARGE_CODE", "CHARGE_CODE"), New System.Data.Common.DataColumnMapping("CHARGE_COMMISSION", "CHARGE_COMMISSION"), New System.Data.Common.DataColumnMapping("CHARGE_DESCRIPTION", "CHARGE_DESCRIPTION"), New System.Data.Common.DataColumnMapping("CHARGE_ID", "CHARGE_ID"), New System.Data.Common.DataColumnMapping("CHARGE_QTY", "CHARGE_QTY"), New System.Data.Common.DataColumnMapping("CHARGE_TAX_RATE", "CHARGE_TAX_RATE"), New System.Data.Common.DataColumnMapping("INVOICE_NUMBER", "INVOICE_NUMBER")})})
        Me.DA_tbl_CHARGES_IMPOUND.UpdateCommand = Me.OleDbCommand11
        '
        'OleDbCommand8
        '
        Me.OleDbCommand8.CommandText = "DELETE FROM tbl_CHARGES_IMPOUND" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "WHERE        (CHARGE_ID = ?)"
        Me.OleDbCommand8.Connection = Me.OleDbConnection1
        Me.OleDbCommand8.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("CHARGE_ID", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CHARGE_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbCommand9
        '
        Me.OleDbCommand9.CommandText = resources.GetString("OleDbCommand9.CommandText")
        Me.OleDbCommand9.Connection = Me.OleDbConnection1
        Me.OleDbCommand9.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("CHARGE_BASE_RATE", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(19, Byte), CType(0, Byte), "CHARGE_BASE_RATE", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("CHARGE_CODE", System.Data.OleDb.OleDbType.VarWChar, 50, "CHARGE_CODE"), New System.Data.OleDb.OleDbParameter("CHARGE_COMMISSION", System.Data.OleDb.OleDbType.[Boolean], 2, "CHARGE_COMMISSION"), New System.Data.OleDb.OleDbParameter("CHARGE_DESCRIPTION", System.Data.OleDb.OleDbType.VarWChar, 50, "CHARGE_DESCRIPTION"), New System.Data.OleDb.OleDbParameter("CHARGE_QTY", System.Data.OleDb.OleDbType.[Single], 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(0, Byte), "CHARGE_QTY", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("CHARGE_TAX_RATE", System.Data.OleDb.OleDbType.[Single], 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(0, Byte), "CHARGE_TAX_RATE", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "INVOICE_NUMBER")})
        '
        'OleDbCommand10
        '
        Me.OleDbCommand10.CommandText = "SELECT CHARGE_BASE_RATE, CHARGE_CODE, CHARGE_COMMISSION, CHARGE_DESCRIPTION, CHAR" & _
        "GE_ID, CHARGE_QTY, CHARGE_TAX_RATE, INVOICE_NUMBER FROM tbl_CHARGES_IMPOUND"
        Me.OleDbCommand10.Connection = Me.OleDbConnection1
        '
        'OleDbCommand11
        '
        Me.OleDbCommand11.CommandText = resources.GetString("OleDbCommand11.CommandText")
        Me.OleDbCommand11.Connection = Me.OleDbConnection1
        Me.OleDbCommand11.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("CHARGE_BASE_RATE", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(19, Byte), CType(0, Byte), "CHARGE_BASE_RATE", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("CHARGE_CODE", System.Data.OleDb.OleDbType.VarWChar, 50, "CHARGE_CODE"), New System.Data.OleDb.OleDbParameter("CHARGE_COMMISSION", System.Data.OleDb.OleDbType.[Boolean], 2, "CHARGE_COMMISSION"), New System.Data.OleDb.OleDbParameter("CHARGE_DESCRIPTION", System.Data.OleDb.OleDbType.VarWChar, 50, "CHARGE_DESCRIPTION"), New System.Data.OleDb.OleDbParameter("CHARGE_QTY", System.Data.OleDb.OleDbType.[Single], 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(0, Byte), "CHARGE_QTY", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("CHARGE_TAX_RATE", System.Data.OleDb.OleDbType.[Single], 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(0, Byte), "CHARGE_TAX_RATE", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "INVOICE_NUMBER"), New System.Data.OleDb.OleDbParameter("Original_CHARGE_ID", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CHARGE_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'DA_tbl_PRINT_MGR
        '
        Me.DA_tbl_PRINT_MGR.DeleteCommand = Me.OleDbDeleteCommand15
        Me.DA_tbl_PRINT_MGR.InsertCommand = Me.OleDbInsertCommand15
        Me.DA_tbl_PRINT_MGR.SelectCommand = Me.OleDbSelectCommand27
        Me.DA_tbl_PRINT_MGR.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_PRINT_MGR", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("PRINT_MGR_DATE", "PRINT_MGR_DATE"), New System.Data.Common.DataColumnMapping("PRINT_MGR_ID", "PRINT_MGR_ID"), New System.Data.Common.DataColumnMapping("PRINT_MGR_INVOICE", "PRINT_MGR_INVOICE"), New System.Data.Common.DataColumnMapping("PRINT_MGR_QTY", "PRINT_MGR_QTY"), New System.Data.Common.DataColumnMapping("PRINT_MGR_REPORT", "PRINT_MGR_REPORT"), New System.Data.Common.DataColumnMapping("PRINT_MGR_STATUS", "PRINT_MGR_STATUS")})})
        Me.DA_tbl_PRINT_MGR.UpdateCommand = Me.OleDbUpdateCommand15
        '
        'OleDbDeleteCommand15
        '
        Me.OleDbDeleteCommand15.CommandText = "DELETE FROM tbl_PRINT_MGR WHERE (PRINT_MGR_ID = ?)"
        Me.OleDbDeleteCommand15.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand15.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_PRINT_MGR_ID", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PRINT_MGR_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbInsertCommand15
        '
        Me.OleDbInsertCommand15.CommandText = "INSERT INTO tbl_PRINT_MGR(PRINT_MGR_DATE, PRINT_MGR_INVOICE, PRINT_MGR_QTY, PRINT" & _
        "_MGR_REPORT, PRINT_MGR_STATUS) VALUES (?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand15.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand15.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("PRINT_MGR_DATE", System.Data.OleDb.OleDbType.[DBTimeStamp], 0, "PRINT_MGR_DATE"), New System.Data.OleDb.OleDbParameter("PRINT_MGR_INVOICE", System.Data.OleDb.OleDbType.VarWChar, 50, "PRINT_MGR_INVOICE"), New System.Data.OleDb.OleDbParameter("PRINT_MGR_QTY", System.Data.OleDb.OleDbType.Integer, 0, "PRINT_MGR_QTY"), New System.Data.OleDb.OleDbParameter("PRINT_MGR_REPORT", System.Data.OleDb.OleDbType.VarWChar, 50, "PRINT_MGR_REPORT"), New System.Data.OleDb.OleDbParameter("PRINT_MGR_STATUS", System.Data.OleDb.OleDbType.Integer, 0, "PRINT_MGR_STATUS")})
        '
        'OleDbSelectCommand27
        '
        Me.OleDbSelectCommand27.CommandText = "SELECT PRINT_MGR_DATE, PRINT_MGR_ID, PRINT_MGR_INVOICE, PRINT_MGR_QTY, PRINT_MGR_" & _
        "REPORT, PRINT_MGR_STATUS FROM tbl_PRINT_MGR"
        Me.OleDbSelectCommand27.Connection = Me.OleDbConnection1
        '
        'OleDbUpdateCommand15
        '
        Me.OleDbUpdateCommand15.CommandText = "UPDATE tbl_PRINT_MGR SET PRINT_MGR_DATE = ?, PRINT_MGR_INVOICE = ?, PRINT_MGR_QTY" & _
        " = ?, PRINT_MGR_REPORT = ?, PRINT_MGR_STATUS = ? WHERE (PRINT_MGR_ID = ?)"
        Me.OleDbUpdateCommand15.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand15.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("PRINT_MGR_DATE", System.Data.OleDb.OleDbType.[DBTimeStamp], 0, "PRINT_MGR_DATE"), New System.Data.OleDb.OleDbParameter("PRINT_MGR_INVOICE", System.Data.OleDb.OleDbType.VarWChar, 50, "PRINT_MGR_INVOICE"), New System.Data.OleDb.OleDbParameter("PRINT_MGR_QTY", System.Data.OleDb.OleDbType.Integer, 0, "PRINT_MGR_QTY"), New System.Data.OleDb.OleDbParameter("PRINT_MGR_REPORT", System.Data.OleDb.OleDbType.VarWChar, 50, "PRINT_MGR_REPORT"), New System.Data.OleDb.OleDbParameter("PRINT_MGR_STATUS", System.Data.OleDb.OleDbType.Integer, 0, "PRINT_MGR_STATUS"), New System.Data.OleDb.OleDbParameter("Original_PRINT_MGR_ID", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PRINT_MGR_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'DS_tbl_PRINT_MGR1
        '
        Me.DS_tbl_PRINT_MGR1.DataSetName = "DS_tbl_PRINT_MGR"
        Me.DS_tbl_PRINT_MGR1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_PRINT_MGR1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'IMPInformation
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(742, 493)
        Me.Controls.Add(Me.IMPpnlBase2)
        Me.Controls.Add(Me.IMPpnlBase1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "IMPInformation"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Impound Invoice - Detailed Information"
        Me.ControlBox = False
        Me.IMPpnlBase1.ResumeLayout(False)
        Me.IMPtbcMain.ResumeLayout(False)
        Me.TPTowInfo.ResumeLayout(False)
        Me.TOWpnlInfo.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.TOWgbxReceiptComments.ResumeLayout(False)
        Me.TOWgbxReceiptComments.PerformLayout()
        CType(Me.DS_tbl_RC_DATA1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TOWgbxDispCodes.ResumeLayout(False)
        Me.TOWgbxDispCodes.PerformLayout()
        CType(Me.DS_tbl_REPORT_CODES3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_REPORT_CODES1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_REPORT_CODES2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TOWgbxMiscInfo.ResumeLayout(False)
        Me.TOWgbxMiscInfo.PerformLayout()
        CType(Me.DS_tbl_IMPOUNDS1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_IMP_Court_Info1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_IMP_Truck_Info1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_IMP_Employee_Info1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.TOWgbxRFI.ResumeLayout(False)
        Me.TOWgbxRFI.PerformLayout()
        Me.TOWgbxImpoundLoc.ResumeLayout(False)
        Me.TOWgbxImpoundLoc.PerformLayout()
        CType(Me.DS_IMP_Billing_Data1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_PROPERTY1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TOWgbxAgency.ResumeLayout(False)
        Me.TOWgbxAgency.PerformLayout()
        CType(Me.DS_tbl_AGENCY1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TOWgbxDateLoc.ResumeLayout(False)
        Me.TPVehicleInfo.ResumeLayout(False)
        Me.VEHpnlVehicleInfo.ResumeLayout(False)
        Me.VEHpnlLicense.ResumeLayout(False)
        Me.VEHgbxLicense.ResumeLayout(False)
        Me.VEHgbxLicense.PerformLayout()
        Me.VEHpnlVehicleData.ResumeLayout(False)
        Me.VEHgbxVehicleData.ResumeLayout(False)
        Me.VEHgbxVehicleData.PerformLayout()
        Me.VEHpnlVINDecoder2.ResumeLayout(False)
        Me.VEHpnlVINDecoder.ResumeLayout(False)
        Me.VEHgbxVINDecoder.ResumeLayout(False)
        Me.VEHgbxVINDecoder.PerformLayout()
        Me.VEHpnlVINDecoder1.ResumeLayout(False)
        Me.TPOwnerInfo.ResumeLayout(False)
        Me.OWNpnlOwnerInfo.ResumeLayout(False)
        Me.OWNpnlIP.ResumeLayout(False)
        Me.OWNgbxIP.ResumeLayout(False)
        Me.OWNpnlIPList.ResumeLayout(False)
        Me.OWNpnlSRO.ResumeLayout(False)
        Me.OWNgbxSRO.ResumeLayout(False)
        Me.OWNgbxSRO.PerformLayout()
        Me.OWNpnlLO.ResumeLayout(False)
        Me.OWNgbxLO.ResumeLayout(False)
        Me.OWNgbxLO.PerformLayout()
        Me.OWNpnlRO.ResumeLayout(False)
        Me.OWNgbxRO.ResumeLayout(False)
        Me.OWNgbxRO.PerformLayout()
        Me.TPStorageInfo.ResumeLayout(False)
        Me.STOpnlAuctionInfo.ResumeLayout(False)
        Me.STOpnlBuyer.ResumeLayout(False)
        Me.STOgbxBuyer.ResumeLayout(False)
        Me.STOgbxBuyer.PerformLayout()
        CType(Me.DS_tbl_REPORT_CODES4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_LIEN_SALE1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_IMP_Billing_Data2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.STOpnlAuctionDate.ResumeLayout(False)
        Me.STOgbxAuction.ResumeLayout(False)
        Me.STOgbxAuction.PerformLayout()
        Me.STOpnlReleaseInfo.ResumeLayout(False)
        Me.STOpnlRedeemer.ResumeLayout(False)
        Me.STOgbxRedeemer.ResumeLayout(False)
        Me.STOgbxRedeemer.PerformLayout()
        Me.STOpnlReleaseDate.ResumeLayout(False)
        Me.STOgbxReleaseDate.ResumeLayout(False)
        Me.STOgbxReleaseDate.PerformLayout()
        Me.STOpnlStorageInfo.ResumeLayout(False)
        Me.STOgbxStorageInfo.ResumeLayout(False)
        Me.STOgbxStorageInfo.PerformLayout()
        Me.TPBillingInfo.ResumeLayout(False)
        Me.BILpnlPayment.ResumeLayout(False)
        Me.BILgbxPayment.ResumeLayout(False)
        Me.BILpnlPaymentList.ResumeLayout(False)
        Me.BILpnlPaymentList.PerformLayout()
        Me.BILpnlMiscCharges.ResumeLayout(False)
        Me.BILgbxMiscCharges.ResumeLayout(False)
        Me.BILpnlChargeList.ResumeLayout(False)
        Me.BILpnlNameBase.ResumeLayout(False)
        Me.BILpnlBase.ResumeLayout(False)
        Me.BILpnlBaseRate.ResumeLayout(False)
        Me.BILgbxBase.ResumeLayout(False)
        Me.BILgbxBase.PerformLayout()
        Me.BILpnlMileage.ResumeLayout(False)
        Me.BILgbxMileage.ResumeLayout(False)
        Me.BILgbxMileage.PerformLayout()
        Me.BILpnlBillingName.ResumeLayout(False)
        Me.BILgbxBillingName.ResumeLayout(False)
        Me.BILgbxBillingName.PerformLayout()
        Me.TPMiscInfo.ResumeLayout(False)
        Me.MSCgbxCommission.ResumeLayout(False)
        Me.MSCpnlCommission.ResumeLayout(False)
        Me.MSCpnlCommission.PerformLayout()
        CType(Me.DS_tbl_COMMISSION_RATE1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MSCgbxCallInfo.ResumeLayout(False)
        Me.MSCpnlBase1.ResumeLayout(False)
        Me.MSCpnlFiles.ResumeLayout(False)
        CType(Me.DS_Linked_Files1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MSCgbxFiles.ResumeLayout(False)
        Me.MSCpnlComments.ResumeLayout(False)
        Me.MSCgbxNotes.ResumeLayout(False)
        Me.MSCgbxNotes.PerformLayout()
        Me.MSCgbxComments.ResumeLayout(False)
        Me.MSCgbxComments.PerformLayout()
        CType(Me.DS_Property1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.IMPpnlBase2.ResumeLayout(False)
        Me.IMPpnlBase2.PerformLayout()
        CType(Me.DS_IMP_Company_Info1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_IMP_Charges1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_IMP_Payments1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_IP1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_WS_TOWWEB1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_WS_AUCTION_HISTORY1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_DB_PARAMETERS1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_COMMISSION1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_LIEN_CA1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_LIEN_IN1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_qry_IMPOUND_INFO_CALC1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_SECLOG1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_NOTES1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_CHARGES_IMPOUND1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
