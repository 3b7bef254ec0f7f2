<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class WS_TowWeb
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(WS_TowWeb))
        Me.OleDbConnection1 = New System.Data.OleDb.OleDbConnection()
        Me.DA_tbl_WS_TOWWEB = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.DA_tbl_WS_AUCTION_HISTORY = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbDeleteCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.DA_tbl_IMPOUNDS = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbDeleteCommand3 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand3 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand3 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand3 = New System.Data.OleDb.OleDbCommand()
        Me.DA_tbl_DB_PARAMETERS = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbDeleteCommand4 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand4 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand4 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand4 = New System.Data.OleDb.OleDbCommand()
        Me.DS_tbl_WS_TOWWEB1 = New TowAdmin.DS_tbl_WS_TOWWEB()
        Me.DS_tbl_WS_AUCTION_HISTORY1 = New TowAdmin.DS_tbl_WS_AUCTION_HISTORY()
        Me.DS_tbl_IMPOUNDS1 = New TowAdmin.DS_tbl_IMPOUNDS()
        Me.DS_tbl_DB_PARAMETERS1 = New TowAdmin.DS_tbl_DB_PARAMETERS()
        Me.lblField = New System.Windows.Forms.Label()
        Me.lblValue = New System.Windows.Forms.Label()
        Me.txtValue = New System.Windows.Forms.TextBox()
        Me.dtpValue = New System.Windows.Forms.DateTimePicker()
        Me.cboField = New System.Windows.Forms.ComboBox()
        Me.cboStatus = New System.Windows.Forms.ComboBox()
        Me.btnGo = New System.Windows.Forms.Button()
        Me.lblAuctionID = New System.Windows.Forms.Label()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.DS_tbl_WS_AUCTION_HISTORY2 = New TowAdmin.DS_tbl_WS_AUCTION_HISTORY()
        Me.WebBrowser = New System.Windows.Forms.WebBrowser()
        CType(Me.DS_tbl_WS_TOWWEB1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_WS_AUCTION_HISTORY1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_IMPOUNDS1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_DB_PARAMETERS1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_WS_AUCTION_HISTORY2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'OleDbConnection1
        '
        Me.OleDbConnection1.ConnectionString = resources.GetString("OleDbConnection1.ConnectionString")
        '
        'DA_tbl_WS_TOWWEB
        '
        Me.DA_tbl_WS_TOWWEB.DeleteCommand = Me.OleDbDeleteCommand1
        Me.DA_tbl_WS_TOWWEB.InsertCommand = Me.OleDbInsertCommand1
        Me.DA_tbl_WS_TOWWEB.SelectCommand = Me.OleDbSelectCommand1
        Me.DA_tbl_WS_TOWWEB.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_WS_TOWWEB", New System.Data.Common.DataColumnMapping() {
            New System.Data.Common.DataColumnMapping("WS_TOWWEB_AUCTION_ACTIVE", "WS_TOWWEB_AUCTION_ACTIVE"),
            New System.Data.Common.DataColumnMapping("WS_TOWWEB_AUCTION_ADDRESS", "WS_TOWWEB_AUCTION_ADDRESS"),
            New System.Data.Common.DataColumnMapping("WS_TOWWEB_AUCTION_CITY", "WS_TOWWEB_AUCTION_CITY"),
            New System.Data.Common.DataColumnMapping("WS_TOWWEB_AUCTION_COUNTY", "WS_TOWWEB_AUCTION_COUNTY"),
            New System.Data.Common.DataColumnMapping("WS_TOWWEB_AUCTION_STATE", "WS_TOWWEB_AUCTION_STATE"),
            New System.Data.Common.DataColumnMapping("WS_TOWWEB_AUCTION_ZIP", "WS_TOWWEB_AUCTION_ZIP"),
            New System.Data.Common.DataColumnMapping("WS_TOWWEB_COMPANY_NAME", "WS_TOWWEB_COMPANY_NAME"),
            New System.Data.Common.DataColumnMapping("WS_TOWWEB_COMPANY_PHONE", "WS_TOWWEB_COMPANY_PHONE"),
            New System.Data.Common.DataColumnMapping("WS_TOWWEB_ID", "WS_TOWWEB_ID"),
            New System.Data.Common.DataColumnMapping("WS_TOWWEB_MEMBER", "WS_TOWWEB_MEMBER"),
            New System.Data.Common.DataColumnMapping("WS_TOWWEB_MEMBER_ID", "WS_TOWWEB_MEMBER_ID"),
            New System.Data.Common.DataColumnMapping("WS_TOWWEB_LAST_SYNC", "WS_TOWWEB_LAST_SYNC")})})
        Me.DA_tbl_WS_TOWWEB.UpdateCommand = Me.OleDbUpdateCommand1
        '
        'OleDbDeleteCommand1
        '
        Me.OleDbDeleteCommand1.CommandText = "DELETE FROM `tbl_WS_TOWWEB` WHERE ((`WS_TOWWEB_ID` = ?))"
        Me.OleDbDeleteCommand1.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_WS_TOWWEB_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "WS_TOWWEB_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbInsertCommand1
        '
        Me.OleDbInsertCommand1.CommandText = resources.GetString("OleDbInsertCommand1.CommandText")
        Me.OleDbInsertCommand1.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {
            New System.Data.OleDb.OleDbParameter("WS_TOWWEB_AUCTION_ACTIVE", System.Data.OleDb.OleDbType.[Boolean], 0, "WS_TOWWEB_AUCTION_ACTIVE"),
            New System.Data.OleDb.OleDbParameter("WS_TOWWEB_AUCTION_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 0, "WS_TOWWEB_AUCTION_ADDRESS"),
            New System.Data.OleDb.OleDbParameter("WS_TOWWEB_AUCTION_CITY", System.Data.OleDb.OleDbType.VarWChar, 0, "WS_TOWWEB_AUCTION_CITY"),
            New System.Data.OleDb.OleDbParameter("WS_TOWWEB_AUCTION_COUNTY", System.Data.OleDb.OleDbType.VarWChar, 0, "WS_TOWWEB_AUCTION_COUNTY"),
            New System.Data.OleDb.OleDbParameter("WS_TOWWEB_AUCTION_STATE", System.Data.OleDb.OleDbType.VarWChar, 0, "WS_TOWWEB_AUCTION_STATE"),
            New System.Data.OleDb.OleDbParameter("WS_TOWWEB_AUCTION_ZIP", System.Data.OleDb.OleDbType.VarWChar, 0, "WS_TOWWEB_AUCTION_ZIP"),
            New System.Data.OleDb.OleDbParameter("WS_TOWWEB_COMPANY_NAME", System.Data.OleDb.OleDbType.VarWChar, 0, "WS_TOWWEB_COMPANY_NAME"),
            New System.Data.OleDb.OleDbParameter("WS_TOWWEB_COMPANY_PHONE", System.Data.OleDb.OleDbType.VarWChar, 0, "WS_TOWWEB_COMPANY_PHONE"),
            New System.Data.OleDb.OleDbParameter("WS_TOWWEB_MEMBER", System.Data.OleDb.OleDbType.[Boolean], 0, "WS_TOWWEB_MEMBER"),
            New System.Data.OleDb.OleDbParameter("WS_TOWWEB_MEMBER_ID", System.Data.OleDb.OleDbType.VarWChar, 0, "WS_TOWWEB_MEMBER_ID"),
            New System.Data.OleDb.OleDbParameter("WS_TOWWEB_LAST_SYNC", System.Data.OleDb.OleDbType.[Date], 0, "WS_TOWWEB_LAST_SYNC")})
        '
        'OleDbSelectCommand1
        '
        Me.OleDbSelectCommand1.CommandText = resources.GetString("OleDbSelectCommand1.CommandText")
        Me.OleDbSelectCommand1.Connection = Me.OleDbConnection1
        '
        'OleDbUpdateCommand1
        '
        Me.OleDbUpdateCommand1.CommandText = resources.GetString("OleDbUpdateCommand1.CommandText")
        Me.OleDbUpdateCommand1.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {
            New System.Data.OleDb.OleDbParameter("WS_TOWWEB_AUCTION_ACTIVE", System.Data.OleDb.OleDbType.[Boolean], 0, "WS_TOWWEB_AUCTION_ACTIVE"),
            New System.Data.OleDb.OleDbParameter("WS_TOWWEB_AUCTION_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 0, "WS_TOWWEB_AUCTION_ADDRESS"),
            New System.Data.OleDb.OleDbParameter("WS_TOWWEB_AUCTION_CITY", System.Data.OleDb.OleDbType.VarWChar, 0, "WS_TOWWEB_AUCTION_CITY"),
            New System.Data.OleDb.OleDbParameter("WS_TOWWEB_AUCTION_COUNTY", System.Data.OleDb.OleDbType.VarWChar, 0, "WS_TOWWEB_AUCTION_COUNTY"),
            New System.Data.OleDb.OleDbParameter("WS_TOWWEB_AUCTION_STATE", System.Data.OleDb.OleDbType.VarWChar, 0, "WS_TOWWEB_AUCTION_STATE"),
            New System.Data.OleDb.OleDbParameter("WS_TOWWEB_AUCTION_ZIP", System.Data.OleDb.OleDbType.VarWChar, 0, "WS_TOWWEB_AUCTION_ZIP"),
            New System.Data.OleDb.OleDbParameter("WS_TOWWEB_COMPANY_NAME", System.Data.OleDb.OleDbType.VarWChar, 0, "WS_TOWWEB_COMPANY_NAME"),
            New System.Data.OleDb.OleDbParameter("WS_TOWWEB_COMPANY_PHONE", System.Data.OleDb.OleDbType.VarWChar, 0, "WS_TOWWEB_COMPANY_PHONE"),
            New System.Data.OleDb.OleDbParameter("WS_TOWWEB_MEMBER", System.Data.OleDb.OleDbType.[Boolean], 0, "WS_TOWWEB_MEMBER"),
            New System.Data.OleDb.OleDbParameter("WS_TOWWEB_MEMBER_ID", System.Data.OleDb.OleDbType.VarWChar, 0, "WS_TOWWEB_MEMBER_ID"),
            New System.Data.OleDb.OleDbParameter("WS_TOWWEB_LAST_SYNC", System.Data.OleDb.OleDbType.[Date], 0, "WS_TOWWEB_LAST_SYNC"),
            New System.Data.OleDb.OleDbParameter("Original_WS_TOWWEB_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "WS_TOWWEB_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'DA_tbl_WS_AUCTION_HISTORY
        '
        Me.DA_tbl_WS_AUCTION_HISTORY.DeleteCommand = Me.OleDbDeleteCommand2
        Me.DA_tbl_WS_AUCTION_HISTORY.InsertCommand = Me.OleDbInsertCommand2
        Me.DA_tbl_WS_AUCTION_HISTORY.SelectCommand = Me.OleDbSelectCommand2
        Me.DA_tbl_WS_AUCTION_HISTORY.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_WS_AUCTION_HISTORY", New System.Data.Common.DataColumnMapping() {
            New System.Data.Common.DataColumnMapping("WS_AUCTION_HISTORY_AUCTION_DATE", "WS_AUCTION_HISTORY_AUCTION_DATE"),
            New System.Data.Common.DataColumnMapping("WS_AUCTION_HISTORY_AUCTION_ID", "WS_AUCTION_HISTORY_AUCTION_ID"),
            New System.Data.Common.DataColumnMapping("WS_AUCTION_HISTORY_FULL_VIN", "WS_AUCTION_HISTORY_FULL_VIN"),
            New System.Data.Common.DataColumnMapping("WS_AUCTION_HISTORY_ID", "WS_AUCTION_HISTORY_ID"),
            New System.Data.Common.DataColumnMapping("WS_AUCTION_HISTORY_INVOICE_NUMBER", "WS_AUCTION_HISTORY_INVOICE_NUMBER"),
            New System.Data.Common.DataColumnMapping("WS_AUCTION_HISTORY_MAKE", "WS_AUCTION_HISTORY_MAKE"),
            New System.Data.Common.DataColumnMapping("WS_AUCTION_HISTORY_MODEL", "WS_AUCTION_HISTORY_MODEL"),
            New System.Data.Common.DataColumnMapping("WS_AUCTION_HISTORY_STATUS", "WS_AUCTION_HISTORY_STATUS"),
            New System.Data.Common.DataColumnMapping("WS_AUCTION_HISTORY_UPLOAD_DATE", "WS_AUCTION_HISTORY_UPLOAD_DATE"),
            New System.Data.Common.DataColumnMapping("WS_AUCTION_HISTORY_VIN5", "WS_AUCTION_HISTORY_VIN5"),
            New System.Data.Common.DataColumnMapping("WS_AUCTION_HISTORY_YEAR", "WS_AUCTION_HISTORY_YEAR"),
            New System.Data.Common.DataColumnMapping("WS_AUCTION_HISTORY_INVENTORY_ID", "WS_AUCTION_HISTORY_INVENTORY_ID")})})
        Me.DA_tbl_WS_AUCTION_HISTORY.UpdateCommand = Me.OleDbUpdateCommand2
        '
        'OleDbDeleteCommand2
        '
        Me.OleDbDeleteCommand2.CommandText = "DELETE FROM tbl_WS_AUCTION_HISTORY WHERE (WS_AUCTION_HISTORY_ID = ?)"
        Me.OleDbDeleteCommand2.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_WS_AUCTION_HISTORY_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "WS_AUCTION_HISTORY_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbInsertCommand2
        '
        Me.OleDbInsertCommand2.CommandText = resources.GetString("OleDbInsertCommand2.CommandText")
        Me.OleDbInsertCommand2.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {
            New System.Data.OleDb.OleDbParameter("WS_AUCTION_HISTORY_AUCTION_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "WS_AUCTION_HISTORY_AUCTION_DATE"),
            New System.Data.OleDb.OleDbParameter("WS_AUCTION_HISTORY_AUCTION_ID", System.Data.OleDb.OleDbType.VarWChar, 50, "WS_AUCTION_HISTORY_AUCTION_ID"),
            New System.Data.OleDb.OleDbParameter("WS_AUCTION_HISTORY_FULL_VIN", System.Data.OleDb.OleDbType.VarWChar, 20, "WS_AUCTION_HISTORY_FULL_VIN"),
            New System.Data.OleDb.OleDbParameter("WS_AUCTION_HISTORY_INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "WS_AUCTION_HISTORY_INVOICE_NUMBER"),
            New System.Data.OleDb.OleDbParameter("WS_AUCTION_HISTORY_MAKE", System.Data.OleDb.OleDbType.VarWChar, 10, "WS_AUCTION_HISTORY_MAKE"),
            New System.Data.OleDb.OleDbParameter("WS_AUCTION_HISTORY_MODEL", System.Data.OleDb.OleDbType.VarWChar, 20, "WS_AUCTION_HISTORY_MODEL"),
            New System.Data.OleDb.OleDbParameter("WS_AUCTION_HISTORY_STATUS", System.Data.OleDb.OleDbType.[Decimal], 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "WS_AUCTION_HISTORY_STATUS", System.Data.DataRowVersion.Current, Nothing),
            New System.Data.OleDb.OleDbParameter("WS_AUCTION_HISTORY_UPLOAD_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "WS_AUCTION_HISTORY_UPLOAD_DATE"),
            New System.Data.OleDb.OleDbParameter("WS_AUCTION_HISTORY_VIN5", System.Data.OleDb.OleDbType.VarWChar, 5, "WS_AUCTION_HISTORY_VIN5"),
            New System.Data.OleDb.OleDbParameter("WS_AUCTION_HISTORY_YEAR", System.Data.OleDb.OleDbType.VarWChar, 4, "WS_AUCTION_HISTORY_YEAR"),
            New System.Data.OleDb.OleDbParameter("WS_AUCTION_HISTORY_INVENTORY_ID", System.Data.OleDb.OleDbType.VarWChar, 50, "WS_AUCTION_HISTORY_INVENTORY_ID")})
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
        Me.OleDbUpdateCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {
            New System.Data.OleDb.OleDbParameter("WS_AUCTION_HISTORY_AUCTION_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "WS_AUCTION_HISTORY_AUCTION_DATE"),
            New System.Data.OleDb.OleDbParameter("WS_AUCTION_HISTORY_AUCTION_ID", System.Data.OleDb.OleDbType.VarWChar, 50, "WS_AUCTION_HISTORY_AUCTION_ID"),
            New System.Data.OleDb.OleDbParameter("WS_AUCTION_HISTORY_FULL_VIN", System.Data.OleDb.OleDbType.VarWChar, 20, "WS_AUCTION_HISTORY_FULL_VIN"),
            New System.Data.OleDb.OleDbParameter("WS_AUCTION_HISTORY_INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "WS_AUCTION_HISTORY_INVOICE_NUMBER"),
            New System.Data.OleDb.OleDbParameter("WS_AUCTION_HISTORY_MAKE", System.Data.OleDb.OleDbType.VarWChar, 10, "WS_AUCTION_HISTORY_MAKE"),
            New System.Data.OleDb.OleDbParameter("WS_AUCTION_HISTORY_MODEL", System.Data.OleDb.OleDbType.VarWChar, 20, "WS_AUCTION_HISTORY_MODEL"),
            New System.Data.OleDb.OleDbParameter("WS_AUCTION_HISTORY_STATUS", System.Data.OleDb.OleDbType.[Decimal], 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "WS_AUCTION_HISTORY_STATUS", System.Data.DataRowVersion.Current, Nothing),
            New System.Data.OleDb.OleDbParameter("WS_AUCTION_HISTORY_UPLOAD_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "WS_AUCTION_HISTORY_UPLOAD_DATE"),
            New System.Data.OleDb.OleDbParameter("WS_AUCTION_HISTORY_VIN5", System.Data.OleDb.OleDbType.VarWChar, 5, "WS_AUCTION_HISTORY_VIN5"),
            New System.Data.OleDb.OleDbParameter("WS_AUCTION_HISTORY_YEAR", System.Data.OleDb.OleDbType.VarWChar, 4, "WS_AUCTION_HISTORY_YEAR"),
            New System.Data.OleDb.OleDbParameter("WS_AUCTION_HISTORY_INVENTORY_ID", System.Data.OleDb.OleDbType.VarWChar, 50, "WS_AUCTION_HISTORY_INVENTORY_ID"),
            New System.Data.OleDb.OleDbParameter("Original_WS_AUCTION_HISTORY_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "WS_AUCTION_HISTORY_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'DA_tbl_IMPOUNDS
        '
        Me.DA_tbl_IMPOUNDS.DeleteCommand = Me.OleDbDeleteCommand3
        Me.DA_tbl_IMPOUNDS.InsertCommand = Me.OleDbInsertCommand3
        Me.DA_tbl_IMPOUNDS.SelectCommand = Me.OleDbSelectCommand3
        Me.DA_tbl_IMPOUNDS.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_IMPOUNDS", New System.Data.Common.DataColumnMapping() {
            New System.Data.Common.DataColumnMapping("ABANDONED", "ABANDONED"),
            New System.Data.Common.DataColumnMapping("AGENCY_DAILY_RATE", "AGENCY_DAILY_RATE"),
            New System.Data.Common.DataColumnMapping("AGENCY_HOURLY_RATE", "AGENCY_HOURLY_RATE"),
            New System.Data.Common.DataColumnMapping("AGENCY_NAME", "AGENCY_NAME"),
            New System.Data.Common.DataColumnMapping("AGENT_NAME", "AGENT_NAME"),
            New System.Data.Common.DataColumnMapping("AUCTION_ADVERTISED", "AUCTION_ADVERTISED"),
            New System.Data.Common.DataColumnMapping("AUCTION_DATE", "AUCTION_DATE"),
            New System.Data.Common.DataColumnMapping("AUCTION_DRIVER_LICENSE", "AUCTION_DRIVER_LICENSE"),
            New System.Data.Common.DataColumnMapping("AUCTION_NAME", "AUCTION_NAME"),
            New System.Data.Common.DataColumnMapping("AUCTION_NAME_CITY", "AUCTION_NAME_CITY"),
            New System.Data.Common.DataColumnMapping("AUCTION_NAME_PHONE", "AUCTION_NAME_PHONE"),
            New System.Data.Common.DataColumnMapping("AUCTION_NAME_STATE", "AUCTION_NAME_STATE"),
            New System.Data.Common.DataColumnMapping("AUCTION_NAME_STREET", "AUCTION_NAME_STREET"),
            New System.Data.Common.DataColumnMapping("AUCTION_NAME_ZIP", "AUCTION_NAME_ZIP"),
            New System.Data.Common.DataColumnMapping("AUTHORIZED_AGENT", "AUTHORIZED_AGENT"),
            New System.Data.Common.DataColumnMapping("AVR_RETURNED", "AVR_RETURNED"),
            New System.Data.Common.DataColumnMapping("BILLING_NAME", "BILLING_NAME"),
            New System.Data.Common.DataColumnMapping("CALL_NUMBER", "CALL_NUMBER"),
            New System.Data.Common.DataColumnMapping("CERTIFIED_MAIL", "CERTIFIED_MAIL"),
            New System.Data.Common.DataColumnMapping("COLLECTIONS", "COLLECTIONS"),
            New System.Data.Common.DataColumnMapping("COMMENTS", "COMMENTS"),
            New System.Data.Common.DataColumnMapping("COMPANY_NAME", "COMPANY_NAME"),
            New System.Data.Common.DataColumnMapping("COURT_NAME", "COURT_NAME"),
            New System.Data.Common.DataColumnMapping("DROP_DISTANCE", "DROP_DISTANCE"),
            New System.Data.Common.DataColumnMapping("DROP_RATE", "DROP_RATE"),
            New System.Data.Common.DataColumnMapping("EMPLOYEE_NAME", "EMPLOYEE_NAME"),
            New System.Data.Common.DataColumnMapping("HOLD_TIME", "HOLD_TIME"),
            New System.Data.Common.DataColumnMapping("IMPOUND_END", "IMPOUND_END"),
            New System.Data.Common.DataColumnMapping("IMPOUND_LOC", "IMPOUND_LOC"),
            New System.Data.Common.DataColumnMapping("IMPOUND_LOC_CITY", "IMPOUND_LOC_CITY"),
            New System.Data.Common.DataColumnMapping("IMPOUND_LOC_ST_ADD", "IMPOUND_LOC_ST_ADD"),
            New System.Data.Common.DataColumnMapping("IMPOUND_LOC_STATE", "IMPOUND_LOC_STATE"),
            New System.Data.Common.DataColumnMapping("IMPOUND_LOC_ZIP", "IMPOUND_LOC_ZIP"),
            New System.Data.Common.DataColumnMapping("IMPOUND_START", "IMPOUND_START"),
            New System.Data.Common.DataColumnMapping("INCIDENT_NUMBER", "INCIDENT_NUMBER"),
            New System.Data.Common.DataColumnMapping("INFRACTION_NUMBER", "INFRACTION_NUMBER"),
            New System.Data.Common.DataColumnMapping("INVOICE_NUMBER", "INVOICE_NUMBER"),
            New System.Data.Common.DataColumnMapping("LO_ADDRESS", "LO_ADDRESS"),
            New System.Data.Common.DataColumnMapping("LO_CITY", "LO_CITY"),
            New System.Data.Common.DataColumnMapping("LO_NAME", "LO_NAME"),
            New System.Data.Common.DataColumnMapping("LO_PHONE", "LO_PHONE"),
            New System.Data.Common.DataColumnMapping("LO_STATE", "LO_STATE"),
            New System.Data.Common.DataColumnMapping("LO_ZIP", "LO_ZIP"),
            New System.Data.Common.DataColumnMapping("NO_STORAGE_LIMIT", "NO_STORAGE_LIMIT"),
            New System.Data.Common.DataColumnMapping("OFFICER_BADGE", "OFFICER_BADGE"),
            New System.Data.Common.DataColumnMapping("OFFICER_NAME", "OFFICER_NAME"),
            New System.Data.Common.DataColumnMapping("PAYMENT_DEPOSIT", "PAYMENT_DEPOSIT"),
            New System.Data.Common.DataColumnMapping("PICKUP_DISTANCE", "PICKUP_DISTANCE"),
            New System.Data.Common.DataColumnMapping("PICKUP_RATE", "PICKUP_RATE"),
            New System.Data.Common.DataColumnMapping("PO_NUMBER", "PO_NUMBER"),
            New System.Data.Common.DataColumnMapping("PRINT_AVR", "PRINT_AVR"),
            New System.Data.Common.DataColumnMapping("PRINT_NOCAS", "PRINT_NOCAS"),
            New System.Data.Common.DataColumnMapping("PRINT_NOI", "PRINT_NOI"),
            New System.Data.Common.DataColumnMapping("PRIVATE_TOW", "PRIVATE_TOW"),
            New System.Data.Common.DataColumnMapping("RELEASE_ALIAS", "RELEASE_ALIAS"),
            New System.Data.Common.DataColumnMapping("RELEASE_DATE", "RELEASE_DATE"),
            New System.Data.Common.DataColumnMapping("RELEASE_DRIVER_LICENSE", "RELEASE_DRIVER_LICENSE"),
            New System.Data.Common.DataColumnMapping("RELEASE_NAME", "RELEASE_NAME"),
            New System.Data.Common.DataColumnMapping("RELEASE_NAME_CITY", "RELEASE_NAME_CITY"),
            New System.Data.Common.DataColumnMapping("RELEASE_NAME_PHONE", "RELEASE_NAME_PHONE"),
            New System.Data.Common.DataColumnMapping("RELEASE_NAME_STATE", "RELEASE_NAME_STATE"),
            New System.Data.Common.DataColumnMapping("RELEASE_NAME_STREET", "RELEASE_NAME_STREET"),
            New System.Data.Common.DataColumnMapping("RELEASE_NAME_ZIP", "RELEASE_NAME_ZIP"),
            New System.Data.Common.DataColumnMapping("REMOVE_INVENTORY", "REMOVE_INVENTORY"),
            New System.Data.Common.DataColumnMapping("REMOVE_STORAGE", "REMOVE_STORAGE"),
            New System.Data.Common.DataColumnMapping("RFI", "RFI"),
            New System.Data.Common.DataColumnMapping("RO_ADDRESS", "RO_ADDRESS"),
            New System.Data.Common.DataColumnMapping("RO_CITY", "RO_CITY"),
            New System.Data.Common.DataColumnMapping("RO_NAME", "RO_NAME"),
            New System.Data.Common.DataColumnMapping("RO_PHONE", "RO_PHONE"),
            New System.Data.Common.DataColumnMapping("RO_STATE", "RO_STATE"),
            New System.Data.Common.DataColumnMapping("RO_ZIP", "RO_ZIP"),
            New System.Data.Common.DataColumnMapping("SALVAGE_VALUE", "SALVAGE_VALUE"),
            New System.Data.Common.DataColumnMapping("SO_ADDRESS", "SO_ADDRESS"),
            New System.Data.Common.DataColumnMapping("SO_CITY", "SO_CITY"),
            New System.Data.Common.DataColumnMapping("SO_NAME", "SO_NAME"),
            New System.Data.Common.DataColumnMapping("SO_PHONE", "SO_PHONE"),
            New System.Data.Common.DataColumnMapping("SO_STATE", "SO_STATE"),
            New System.Data.Common.DataColumnMapping("SO_ZIP", "SO_ZIP"),
            New System.Data.Common.DataColumnMapping("STORAGE_LOT", "STORAGE_LOT"),
            New System.Data.Common.DataColumnMapping("TAX_RATE", "TAX_RATE"),
            New System.Data.Common.DataColumnMapping("TRUCK_NUMBER", "TRUCK_NUMBER"),
            New System.Data.Common.DataColumnMapping("VEHICLE_BODY", "VEHICLE_BODY"),
            New System.Data.Common.DataColumnMapping("VEHICLE_COLOR", "VEHICLE_COLOR"),
            New System.Data.Common.DataColumnMapping("VEHICLE_DRIVER_NUMBER", "VEHICLE_DRIVER_NUMBER"),
            New System.Data.Common.DataColumnMapping("VEHICLE_DRIVER_STATE", "VEHICLE_DRIVER_STATE"),
            New System.Data.Common.DataColumnMapping("VEHICLE_ENGINE_NUMBER", "VEHICLE_ENGINE_NUMBER"),
            New System.Data.Common.DataColumnMapping("VEHICLE_LICENSE_NUMBER", "VEHICLE_LICENSE_NUMBER"),
            New System.Data.Common.DataColumnMapping("VEHICLE_LICENSE_STATE", "VEHICLE_LICENSE_STATE"),
            New System.Data.Common.DataColumnMapping("VEHICLE_LICENSE_TYPE", "VEHICLE_LICENSE_TYPE"),
            New System.Data.Common.DataColumnMapping("VEHICLE_LICENSE_YEAR", "VEHICLE_LICENSE_YEAR"),
            New System.Data.Common.DataColumnMapping("VEHICLE_MAKE", "VEHICLE_MAKE"),
            New System.Data.Common.DataColumnMapping("VEHICLE_MODEL", "VEHICLE_MODEL"),
            New System.Data.Common.DataColumnMapping("VEHICLE_VIN", "VEHICLE_VIN"),
            New System.Data.Common.DataColumnMapping("VEHICLE_YEAR", "VEHICLE_YEAR")})})
        Me.DA_tbl_IMPOUNDS.UpdateCommand = Me.OleDbUpdateCommand3
        '
        'OleDbDeleteCommand3
        '
        Me.OleDbDeleteCommand3.CommandText = "DELETE FROM tbl_IMPOUNDS WHERE (INVOICE_NUMBER = ?)"
        Me.OleDbDeleteCommand3.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand3.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "INVOICE_NUMBER", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbInsertCommand3
        '
        Me.OleDbInsertCommand3.CommandText = resources.GetString("OleDbInsertCommand3.CommandText")
        Me.OleDbInsertCommand3.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand3.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {
            New System.Data.OleDb.OleDbParameter("ABANDONED", System.Data.OleDb.OleDbType.[Boolean], 2, "ABANDONED"),
            New System.Data.OleDb.OleDbParameter("AGENCY_DAILY_RATE", System.Data.OleDb.OleDbType.Currency, 0, "AGENCY_DAILY_RATE"),
            New System.Data.OleDb.OleDbParameter("AGENCY_HOURLY_RATE", System.Data.OleDb.OleDbType.Currency, 0, "AGENCY_HOURLY_RATE"),
            New System.Data.OleDb.OleDbParameter("AGENCY_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, "AGENCY_NAME"),
            New System.Data.OleDb.OleDbParameter("AGENT_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, "AGENT_NAME"),
            New System.Data.OleDb.OleDbParameter("AUCTION_ADVERTISED", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "AUCTION_ADVERTISED"),
            New System.Data.OleDb.OleDbParameter("AUCTION_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "AUCTION_DATE"),
            New System.Data.OleDb.OleDbParameter("AUCTION_DRIVER_LICENSE", System.Data.OleDb.OleDbType.VarWChar, 30, "AUCTION_DRIVER_LICENSE"),
            New System.Data.OleDb.OleDbParameter("AUCTION_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, "AUCTION_NAME"),
            New System.Data.OleDb.OleDbParameter("AUCTION_NAME_CITY", System.Data.OleDb.OleDbType.VarWChar, 20, "AUCTION_NAME_CITY"),
            New System.Data.OleDb.OleDbParameter("AUCTION_NAME_PHONE", System.Data.OleDb.OleDbType.VarWChar, 50, "AUCTION_NAME_PHONE"),
            New System.Data.OleDb.OleDbParameter("AUCTION_NAME_STATE", System.Data.OleDb.OleDbType.VarWChar, 2, "AUCTION_NAME_STATE"),
            New System.Data.OleDb.OleDbParameter("AUCTION_NAME_STREET", System.Data.OleDb.OleDbType.VarWChar, 25, "AUCTION_NAME_STREET"),
            New System.Data.OleDb.OleDbParameter("AUCTION_NAME_ZIP", System.Data.OleDb.OleDbType.VarWChar, 10, "AUCTION_NAME_ZIP"),
            New System.Data.OleDb.OleDbParameter("AUTHORIZED_AGENT", System.Data.OleDb.OleDbType.VarWChar, 50, "AUTHORIZED_AGENT"),
            New System.Data.OleDb.OleDbParameter("AVR_RETURNED", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "AVR_RETURNED"),
            New System.Data.OleDb.OleDbParameter("BILLING_NAME", System.Data.OleDb.OleDbType.VarWChar, 150, "BILLING_NAME"),
            New System.Data.OleDb.OleDbParameter("CALL_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "CALL_NUMBER"),
            New System.Data.OleDb.OleDbParameter("CERTIFIED_MAIL", System.Data.OleDb.OleDbType.VarWChar, 50, "CERTIFIED_MAIL"),
            New System.Data.OleDb.OleDbParameter("COLLECTIONS", System.Data.OleDb.OleDbType.Currency, 0, "COLLECTIONS"),
            New System.Data.OleDb.OleDbParameter("COMMENTS", System.Data.OleDb.OleDbType.VarWChar, 255, "COMMENTS"),
            New System.Data.OleDb.OleDbParameter("COMPANY_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, "COMPANY_NAME"),
            New System.Data.OleDb.OleDbParameter("COURT_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, "COURT_NAME"),
            New System.Data.OleDb.OleDbParameter("DROP_DISTANCE", System.Data.OleDb.OleDbType.[Single], 0, "DROP_DISTANCE"),
            New System.Data.OleDb.OleDbParameter("DROP_RATE", System.Data.OleDb.OleDbType.Currency, 0, "DROP_RATE"),
            New System.Data.OleDb.OleDbParameter("EMPLOYEE_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, "EMPLOYEE_NAME"),
            New System.Data.OleDb.OleDbParameter("HOLD_TIME", System.Data.OleDb.OleDbType.[Single], 0, "HOLD_TIME"),
            New System.Data.OleDb.OleDbParameter("IMPOUND_END", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "IMPOUND_END"),
            New System.Data.OleDb.OleDbParameter("IMPOUND_LOC", System.Data.OleDb.OleDbType.VarWChar, 110, "IMPOUND_LOC"),
            New System.Data.OleDb.OleDbParameter("IMPOUND_LOC_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "IMPOUND_LOC_CITY"),
            New System.Data.OleDb.OleDbParameter("IMPOUND_LOC_ST_ADD", System.Data.OleDb.OleDbType.VarWChar, 50, "IMPOUND_LOC_ST_ADD"),
            New System.Data.OleDb.OleDbParameter("IMPOUND_LOC_STATE", System.Data.OleDb.OleDbType.VarWChar, 2, "IMPOUND_LOC_STATE"),
            New System.Data.OleDb.OleDbParameter("IMPOUND_LOC_ZIP", System.Data.OleDb.OleDbType.VarWChar, 10, "IMPOUND_LOC_ZIP"),
            New System.Data.OleDb.OleDbParameter("IMPOUND_START", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "IMPOUND_START"),
            New System.Data.OleDb.OleDbParameter("INCIDENT_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 30, "INCIDENT_NUMBER"),
            New System.Data.OleDb.OleDbParameter("INFRACTION_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 30, "INFRACTION_NUMBER"),
            New System.Data.OleDb.OleDbParameter("INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "INVOICE_NUMBER"),
            New System.Data.OleDb.OleDbParameter("LO_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 50, "LO_ADDRESS"),
            New System.Data.OleDb.OleDbParameter("LO_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "LO_CITY"),
            New System.Data.OleDb.OleDbParameter("LO_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, "LO_NAME"),
            New System.Data.OleDb.OleDbParameter("LO_PHONE", System.Data.OleDb.OleDbType.VarWChar, 50, "LO_PHONE"),
            New System.Data.OleDb.OleDbParameter("LO_STATE", System.Data.OleDb.OleDbType.VarWChar, 50, "LO_STATE"),
            New System.Data.OleDb.OleDbParameter("LO_ZIP", System.Data.OleDb.OleDbType.VarWChar, 50, "LO_ZIP"),
            New System.Data.OleDb.OleDbParameter("NO_STORAGE_LIMIT", System.Data.OleDb.OleDbType.[Boolean], 2, "NO_STORAGE_LIMIT"),
            New System.Data.OleDb.OleDbParameter("OFFICER_BADGE", System.Data.OleDb.OleDbType.VarWChar, 15, "OFFICER_BADGE"),
            New System.Data.OleDb.OleDbParameter("OFFICER_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, "OFFICER_NAME"),
            New System.Data.OleDb.OleDbParameter("PAYMENT_DEPOSIT", System.Data.OleDb.OleDbType.[Boolean], 2, "PAYMENT_DEPOSIT"),
            New System.Data.OleDb.OleDbParameter("PICKUP_DISTANCE", System.Data.OleDb.OleDbType.[Single], 0, "PICKUP_DISTANCE"),
            New System.Data.OleDb.OleDbParameter("PICKUP_RATE", System.Data.OleDb.OleDbType.Currency, 0, "PICKUP_RATE"),
            New System.Data.OleDb.OleDbParameter("PO_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "PO_NUMBER"),
            New System.Data.OleDb.OleDbParameter("PRINT_AVR", System.Data.OleDb.OleDbType.[Boolean], 2, "PRINT_AVR"),
            New System.Data.OleDb.OleDbParameter("PRINT_NOCAS", System.Data.OleDb.OleDbType.[Boolean], 2, "PRINT_NOCAS"),
            New System.Data.OleDb.OleDbParameter("PRINT_NOI", System.Data.OleDb.OleDbType.[Boolean], 2, "PRINT_NOI"),
            New System.Data.OleDb.OleDbParameter("PRIVATE_TOW", System.Data.OleDb.OleDbType.[Boolean], 2, "PRIVATE_TOW"),
            New System.Data.OleDb.OleDbParameter("RELEASE_ALIAS", System.Data.OleDb.OleDbType.VarWChar, 255, "RELEASE_ALIAS"),
            New System.Data.OleDb.OleDbParameter("RELEASE_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "RELEASE_DATE"),
            New System.Data.OleDb.OleDbParameter("RELEASE_DRIVER_LICENSE", System.Data.OleDb.OleDbType.VarWChar, 30, "RELEASE_DRIVER_LICENSE"),
            New System.Data.OleDb.OleDbParameter("RELEASE_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, "RELEASE_NAME"),
            New System.Data.OleDb.OleDbParameter("RELEASE_NAME_CITY", System.Data.OleDb.OleDbType.VarWChar, 20, "RELEASE_NAME_CITY"),
            New System.Data.OleDb.OleDbParameter("RELEASE_NAME_PHONE", System.Data.OleDb.OleDbType.VarWChar, 50, "RELEASE_NAME_PHONE"),
            New System.Data.OleDb.OleDbParameter("RELEASE_NAME_STATE", System.Data.OleDb.OleDbType.VarWChar, 2, "RELEASE_NAME_STATE"),
            New System.Data.OleDb.OleDbParameter("RELEASE_NAME_STREET", System.Data.OleDb.OleDbType.VarWChar, 25, "RELEASE_NAME_STREET"),
            New System.Data.OleDb.OleDbParameter("RELEASE_NAME_ZIP", System.Data.OleDb.OleDbType.VarWChar, 10, "RELEASE_NAME_ZIP"),
            New System.Data.OleDb.OleDbParameter("REMOVE_INVENTORY", System.Data.OleDb.OleDbType.[Boolean], 2, "REMOVE_INVENTORY"),
            New System.Data.OleDb.OleDbParameter("REMOVE_STORAGE", System.Data.OleDb.OleDbType.[Single], 0, "REMOVE_STORAGE"),
            New System.Data.OleDb.OleDbParameter("RFI", System.Data.OleDb.OleDbType.VarWChar, 255, "RFI"),
            New System.Data.OleDb.OleDbParameter("RO_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 50, "RO_ADDRESS"),
            New System.Data.OleDb.OleDbParameter("RO_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "RO_CITY"),
            New System.Data.OleDb.OleDbParameter("RO_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, "RO_NAME"),
            New System.Data.OleDb.OleDbParameter("RO_PHONE", System.Data.OleDb.OleDbType.VarWChar, 50, "RO_PHONE"),
            New System.Data.OleDb.OleDbParameter("RO_STATE", System.Data.OleDb.OleDbType.VarWChar, 50, "RO_STATE"),
            New System.Data.OleDb.OleDbParameter("RO_ZIP", System.Data.OleDb.OleDbType.VarWChar, 50, "RO_ZIP"),
            New System.Data.OleDb.OleDbParameter("SALVAGE_VALUE", System.Data.OleDb.OleDbType.Currency, 0, "SALVAGE_VALUE"),
            New System.Data.OleDb.OleDbParameter("SO_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 50, "SO_ADDRESS"),
            New System.Data.OleDb.OleDbParameter("SO_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "SO_CITY"),
            New System.Data.OleDb.OleDbParameter("SO_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, "SO_NAME"),
            New System.Data.OleDb.OleDbParameter("SO_PHONE", System.Data.OleDb.OleDbType.VarWChar, 50, "SO_PHONE"),
            New System.Data.OleDb.OleDbParameter("SO_STATE", System.Data.OleDb.OleDbType.VarWChar, 50, "SO_STATE"),
            New System.Data.OleDb.OleDbParameter("SO_ZIP", System.Data.OleDb.OleDbType.VarWChar, 50, "SO_ZIP"),
            New System.Data.OleDb.OleDbParameter("STORAGE_LOT", System.Data.OleDb.OleDbType.VarWChar, 50, "STORAGE_LOT"),
            New System.Data.OleDb.OleDbParameter("TAX_RATE", System.Data.OleDb.OleDbType.[Single], 0, "TAX_RATE"),
            New System.Data.OleDb.OleDbParameter("TRUCK_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "TRUCK_NUMBER"),
            New System.Data.OleDb.OleDbParameter("VEHICLE_BODY", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_BODY"),
            New System.Data.OleDb.OleDbParameter("VEHICLE_COLOR", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_COLOR"),
            New System.Data.OleDb.OleDbParameter("VEHICLE_DRIVER_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_DRIVER_NUMBER"),
            New System.Data.OleDb.OleDbParameter("VEHICLE_DRIVER_STATE", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_DRIVER_STATE"),
            New System.Data.OleDb.OleDbParameter("VEHICLE_ENGINE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_ENGINE_NUMBER"),
            New System.Data.OleDb.OleDbParameter("VEHICLE_LICENSE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_LICENSE_NUMBER"),
            New System.Data.OleDb.OleDbParameter("VEHICLE_LICENSE_STATE", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_LICENSE_STATE"),
            New System.Data.OleDb.OleDbParameter("VEHICLE_LICENSE_TYPE", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_LICENSE_TYPE"),
            New System.Data.OleDb.OleDbParameter("VEHICLE_LICENSE_YEAR", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_LICENSE_YEAR"),
            New System.Data.OleDb.OleDbParameter("VEHICLE_MAKE", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_MAKE"),
            New System.Data.OleDb.OleDbParameter("VEHICLE_MODEL", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_MODEL"),
            New System.Data.OleDb.OleDbParameter("VEHICLE_VIN", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_VIN"),
            New System.Data.OleDb.OleDbParameter("VEHICLE_YEAR", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_YEAR")})
        '
        'OleDbSelectCommand3
        '
        Me.OleDbSelectCommand3.CommandText = resources.GetString("OleDbSelectCommand3.CommandText")
        Me.OleDbSelectCommand3.Connection = Me.OleDbConnection1
        '
        'OleDbUpdateCommand3
        '
        Me.OleDbUpdateCommand3.CommandText = resources.GetString("OleDbUpdateCommand3.CommandText")
        Me.OleDbUpdateCommand3.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand3.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {
            New System.Data.OleDb.OleDbParameter("ABANDONED", System.Data.OleDb.OleDbType.[Boolean], 2, "ABANDONED"),
            New System.Data.OleDb.OleDbParameter("AGENCY_DAILY_RATE", System.Data.OleDb.OleDbType.Currency, 0, "AGENCY_DAILY_RATE"),
            New System.Data.OleDb.OleDbParameter("AGENCY_HOURLY_RATE", System.Data.OleDb.OleDbType.Currency, 0, "AGENCY_HOURLY_RATE"),
            New System.Data.OleDb.OleDbParameter("AGENCY_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, "AGENCY_NAME"),
            New System.Data.OleDb.OleDbParameter("AGENT_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, "AGENT_NAME"),
            New System.Data.OleDb.OleDbParameter("AUCTION_ADVERTISED", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "AUCTION_ADVERTISED"),
            New System.Data.OleDb.OleDbParameter("AUCTION_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "AUCTION_DATE"),
            New System.Data.OleDb.OleDbParameter("AUCTION_DRIVER_LICENSE", System.Data.OleDb.OleDbType.VarWChar, 30, "AUCTION_DRIVER_LICENSE"),
            New System.Data.OleDb.OleDbParameter("AUCTION_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, "AUCTION_NAME"),
            New System.Data.OleDb.OleDbParameter("AUCTION_NAME_CITY", System.Data.OleDb.OleDbType.VarWChar, 20, "AUCTION_NAME_CITY"),
            New System.Data.OleDb.OleDbParameter("AUCTION_NAME_PHONE", System.Data.OleDb.OleDbType.VarWChar, 50, "AUCTION_NAME_PHONE"),
            New System.Data.OleDb.OleDbParameter("AUCTION_NAME_STATE", System.Data.OleDb.OleDbType.VarWChar, 2, "AUCTION_NAME_STATE"),
            New System.Data.OleDb.OleDbParameter("AUCTION_NAME_STREET", System.Data.OleDb.OleDbType.VarWChar, 25, "AUCTION_NAME_STREET"),
            New System.Data.OleDb.OleDbParameter("AUCTION_NAME_ZIP", System.Data.OleDb.OleDbType.VarWChar, 10, "AUCTION_NAME_ZIP"),
            New System.Data.OleDb.OleDbParameter("AUTHORIZED_AGENT", System.Data.OleDb.OleDbType.VarWChar, 50, "AUTHORIZED_AGENT"),
            New System.Data.OleDb.OleDbParameter("AVR_RETURNED", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "AVR_RETURNED"),
            New System.Data.OleDb.OleDbParameter("BILLING_NAME", System.Data.OleDb.OleDbType.VarWChar, 150, "BILLING_NAME"),
            New System.Data.OleDb.OleDbParameter("CALL_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "CALL_NUMBER"),
            New System.Data.OleDb.OleDbParameter("CERTIFIED_MAIL", System.Data.OleDb.OleDbType.VarWChar, 50, "CERTIFIED_MAIL"),
            New System.Data.OleDb.OleDbParameter("COLLECTIONS", System.Data.OleDb.OleDbType.Currency, 0, "COLLECTIONS"),
            New System.Data.OleDb.OleDbParameter("COMMENTS", System.Data.OleDb.OleDbType.VarWChar, 255, "COMMENTS"),
            New System.Data.OleDb.OleDbParameter("COMPANY_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, "COMPANY_NAME"),
            New System.Data.OleDb.OleDbParameter("COURT_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, "COURT_NAME"),
            New System.Data.OleDb.OleDbParameter("DROP_DISTANCE", System.Data.OleDb.OleDbType.[Single], 0, "DROP_DISTANCE"),
            New System.Data.OleDb.OleDbParameter("DROP_RATE", System.Data.OleDb.OleDbType.Currency, 0, "DROP_RATE"),
            New System.Data.OleDb.OleDbParameter("EMPLOYEE_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, "EMPLOYEE_NAME"),
            New System.Data.OleDb.OleDbParameter("HOLD_TIME", System.Data.OleDb.OleDbType.[Single], 0, "HOLD_TIME"),
            New System.Data.OleDb.OleDbParameter("IMPOUND_END", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "IMPOUND_END"),
            New System.Data.OleDb.OleDbParameter("IMPOUND_LOC", System.Data.OleDb.OleDbType.VarWChar, 110, "IMPOUND_LOC"),
            New System.Data.OleDb.OleDbParameter("IMPOUND_LOC_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "IMPOUND_LOC_CITY"),
            New System.Data.OleDb.OleDbParameter("IMPOUND_LOC_ST_ADD", System.Data.OleDb.OleDbType.VarWChar, 50, "IMPOUND_LOC_ST_ADD"),
            New System.Data.OleDb.OleDbParameter("IMPOUND_LOC_STATE", System.Data.OleDb.OleDbType.VarWChar, 2, "IMPOUND_LOC_STATE"),
            New System.Data.OleDb.OleDbParameter("IMPOUND_LOC_ZIP", System.Data.OleDb.OleDbType.VarWChar, 10, "IMPOUND_LOC_ZIP"),
            New System.Data.OleDb.OleDbParameter("IMPOUND_START", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "IMPOUND_START"),
            New System.Data.OleDb.OleDbParameter("INCIDENT_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 30, "INCIDENT_NUMBER"),
            New System.Data.OleDb.OleDbParameter("INFRACTION_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 30, "INFRACTION_NUMBER"),
            New System.Data.OleDb.OleDbParameter("INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "INVOICE_NUMBER"),
            New System.Data.OleDb.OleDbParameter("LO_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 50, "LO_ADDRESS"),
            New System.Data.OleDb.OleDbParameter("LO_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "LO_CITY"),
            New System.Data.OleDb.OleDbParameter("LO_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, "LO_NAME"),
            New System.Data.OleDb.OleDbParameter("LO_PHONE", System.Data.OleDb.OleDbType.VarWChar, 50, "LO_PHONE"),
            New System.Data.OleDb.OleDbParameter("LO_STATE", System.Data.OleDb.OleDbType.VarWChar, 50, "LO_STATE"),
            New System.Data.OleDb.OleDbParameter("LO_ZIP", System.Data.OleDb.OleDbType.VarWChar, 50, "LO_ZIP"),
            New System.Data.OleDb.OleDbParameter("NO_STORAGE_LIMIT", System.Data.OleDb.OleDbType.[Boolean], 2, "NO_STORAGE_LIMIT"),
            New System.Data.OleDb.OleDbParameter("OFFICER_BADGE", System.Data.OleDb.OleDbType.VarWChar, 15, "OFFICER_BADGE"),
            New System.Data.OleDb.OleDbParameter("OFFICER_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, "OFFICER_NAME"),
            New System.Data.OleDb.OleDbParameter("PAYMENT_DEPOSIT", System.Data.OleDb.OleDbType.[Boolean], 2, "PAYMENT_DEPOSIT"),
            New System.Data.OleDb.OleDbParameter("PICKUP_DISTANCE", System.Data.OleDb.OleDbType.[Single], 0, "PICKUP_DISTANCE"),
            New System.Data.OleDb.OleDbParameter("PICKUP_RATE", System.Data.OleDb.OleDbType.Currency, 0, "PICKUP_RATE"),
            New System.Data.OleDb.OleDbParameter("PO_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "PO_NUMBER"),
            New System.Data.OleDb.OleDbParameter("PRINT_AVR", System.Data.OleDb.OleDbType.[Boolean], 2, "PRINT_AVR"),
            New System.Data.OleDb.OleDbParameter("PRINT_NOCAS", System.Data.OleDb.OleDbType.[Boolean], 2, "PRINT_NOCAS"),
            New System.Data.OleDb.OleDbParameter("PRINT_NOI", System.Data.OleDb.OleDbType.[Boolean], 2, "PRINT_NOI"),
            New System.Data.OleDb.OleDbParameter("PRIVATE_TOW", System.Data.OleDb.OleDbType.[Boolean], 2, "PRIVATE_TOW"),
            New System.Data.OleDb.OleDbParameter("RELEASE_ALIAS", System.Data.OleDb.OleDbType.VarWChar, 255, "RELEASE_ALIAS"),
            New System.Data.OleDb.OleDbParameter("RELEASE_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "RELEASE_DATE"),
            New System.Data.OleDb.OleDbParameter("RELEASE_DRIVER_LICENSE", System.Data.OleDb.OleDbType.VarWChar, 30, "RELEASE_DRIVER_LICENSE"),
            New System.Data.OleDb.OleDbParameter("RELEASE_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, "RELEASE_NAME"),
            New System.Data.OleDb.OleDbParameter("RELEASE_NAME_CITY", System.Data.OleDb.OleDbType.VarWChar, 20, "RELEASE_NAME_CITY"),
            New System.Data.OleDb.OleDbParameter("RELEASE_NAME_PHONE", System.Data.OleDb.OleDbType.VarWChar, 50, "RELEASE_NAME_PHONE"),
            New System.Data.OleDb.OleDbParameter("RELEASE_NAME_STATE", System.Data.OleDb.OleDbType.VarWChar, 2, "RELEASE_NAME_STATE"),
            New System.Data.OleDb.OleDbParameter("RELEASE_NAME_STREET", System.Data.OleDb.OleDbType.VarWChar, 25, "RELEASE_NAME_STREET"),
            New System.Data.OleDb.OleDbParameter("RELEASE_NAME_ZIP", System.Data.OleDb.OleDbType.VarWChar, 10, "RELEASE_NAME_ZIP"),
            New System.Data.OleDb.OleDbParameter("REMOVE_INVENTORY", System.Data.OleDb.OleDbType.[Boolean], 2, "REMOVE_INVENTORY"),
            New System.Data.OleDb.OleDbParameter("REMOVE_STORAGE", System.Data.OleDb.OleDbType.[Single], 0, "REMOVE_STORAGE"),
            New System.Data.OleDb.OleDbParameter("RFI", System.Data.OleDb.OleDbType.VarWChar, 255, "RFI"),
            New System.Data.OleDb.OleDbParameter("RO_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 50, "RO_ADDRESS"),
            New System.Data.OleDb.OleDbParameter("RO_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "RO_CITY"),
            New System.Data.OleDb.OleDbParameter("RO_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, "RO_NAME"),
            New System.Data.OleDb.OleDbParameter("RO_PHONE", System.Data.OleDb.OleDbType.VarWChar, 50, "RO_PHONE"),
            New System.Data.OleDb.OleDbParameter("RO_STATE", System.Data.OleDb.OleDbType.VarWChar, 50, "RO_STATE"),
            New System.Data.OleDb.OleDbParameter("RO_ZIP", System.Data.OleDb.OleDbType.VarWChar, 50, "RO_ZIP"),
            New System.Data.OleDb.OleDbParameter("SALVAGE_VALUE", System.Data.OleDb.OleDbType.Currency, 0, "SALVAGE_VALUE"),
            New System.Data.OleDb.OleDbParameter("SO_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 50, "SO_ADDRESS"),
            New System.Data.OleDb.OleDbParameter("SO_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "SO_CITY"),
            New System.Data.OleDb.OleDbParameter("SO_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, "SO_NAME"),
            New System.Data.OleDb.OleDbParameter("SO_PHONE", System.Data.OleDb.OleDbType.VarWChar, 50, "SO_PHONE"),
            New System.Data.OleDb.OleDbParameter("SO_STATE", System.Data.OleDb.OleDbType.VarWChar, 50, "SO_STATE"),
            New System.Data.OleDb.OleDbParameter("SO_ZIP", System.Data.OleDb.OleDbType.VarWChar, 50, "SO_ZIP"),
            New System.Data.OleDb.OleDbParameter("STORAGE_LOT", System.Data.OleDb.OleDbType.VarWChar, 50, "STORAGE_LOT"),
            New System.Data.OleDb.OleDbParameter("TAX_RATE", System.Data.OleDb.OleDbType.[Single], 0, "TAX_RATE"),
            New System.Data.OleDb.OleDbParameter("TRUCK_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "TRUCK_NUMBER"),
            New System.Data.OleDb.OleDbParameter("VEHICLE_BODY", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_BODY"),
            New System.Data.OleDb.OleDbParameter("VEHICLE_COLOR", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_COLOR"),
            New System.Data.OleDb.OleDbParameter("VEHICLE_DRIVER_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_DRIVER_NUMBER"),
            New System.Data.OleDb.OleDbParameter("VEHICLE_DRIVER_STATE", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_DRIVER_STATE"),
            New System.Data.OleDb.OleDbParameter("VEHICLE_ENGINE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_ENGINE_NUMBER"),
            New System.Data.OleDb.OleDbParameter("VEHICLE_LICENSE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_LICENSE_NUMBER"),
            New System.Data.OleDb.OleDbParameter("VEHICLE_LICENSE_STATE", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_LICENSE_STATE"),
            New System.Data.OleDb.OleDbParameter("VEHICLE_LICENSE_TYPE", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_LICENSE_TYPE"),
            New System.Data.OleDb.OleDbParameter("VEHICLE_LICENSE_YEAR", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_LICENSE_YEAR"),
            New System.Data.OleDb.OleDbParameter("VEHICLE_MAKE", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_MAKE"),
            New System.Data.OleDb.OleDbParameter("VEHICLE_MODEL", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_MODEL"),
            New System.Data.OleDb.OleDbParameter("VEHICLE_VIN", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_VIN"),
            New System.Data.OleDb.OleDbParameter("VEHICLE_YEAR", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_YEAR"),
            New System.Data.OleDb.OleDbParameter("Original_INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "INVOICE_NUMBER", System.Data.DataRowVersion.Original, Nothing)})
        '
        'DA_tbl_DB_PARAMETERS
        '
        Me.DA_tbl_DB_PARAMETERS.DeleteCommand = Me.OleDbDeleteCommand4
        Me.DA_tbl_DB_PARAMETERS.InsertCommand = Me.OleDbInsertCommand4
        Me.DA_tbl_DB_PARAMETERS.SelectCommand = Me.OleDbSelectCommand4
        Me.DA_tbl_DB_PARAMETERS.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_DB_PARAMETERS", New System.Data.Common.DataColumnMapping() {
            New System.Data.Common.DataColumnMapping("EXPIRATION_CODE1", "EXPIRATION_CODE1"),
            New System.Data.Common.DataColumnMapping("EXPIRATION_CODE2", "EXPIRATION_CODE2"),
            New System.Data.Common.DataColumnMapping("EXPIRATION_CODE3", "EXPIRATION_CODE3"),
            New System.Data.Common.DataColumnMapping("EXPIRATION_CODE4", "EXPIRATION_CODE4"),
            New System.Data.Common.DataColumnMapping("EXPIRATION_CODE5", "EXPIRATION_CODE5"),
            New System.Data.Common.DataColumnMapping("NETWORK_LOCATION", "NETWORK_LOCATION"),
            New System.Data.Common.DataColumnMapping("ROW_ID", "ROW_ID"),
            New System.Data.Common.DataColumnMapping("SHOW_CONFIG_WIZ", "SHOW_CONFIG_WIZ"),
            New System.Data.Common.DataColumnMapping("SHOW_HELP", "SHOW_HELP"),
            New System.Data.Common.DataColumnMapping("USE_NETWORK", "USE_NETWORK")})})
        Me.DA_tbl_DB_PARAMETERS.UpdateCommand = Me.OleDbUpdateCommand4
        '
        'OleDbDeleteCommand4
        '
        Me.OleDbDeleteCommand4.CommandText = "DELETE FROM tbl_DB_PARAMETERS WHERE (ROW_ID = ?)"
        Me.OleDbDeleteCommand4.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand4.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_ROW_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ROW_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbInsertCommand4
        '
        Me.OleDbInsertCommand4.CommandText = resources.GetString("OleDbInsertCommand4.CommandText")
        Me.OleDbInsertCommand4.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand4.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {
            New System.Data.OleDb.OleDbParameter("EXPIRATION_CODE1", System.Data.OleDb.OleDbType.VarWChar, 50, "EXPIRATION_CODE1"),
            New System.Data.OleDb.OleDbParameter("EXPIRATION_CODE2", System.Data.OleDb.OleDbType.VarWChar, 50, "EXPIRATION_CODE2"),
            New System.Data.OleDb.OleDbParameter("EXPIRATION_CODE3", System.Data.OleDb.OleDbType.VarWChar, 50, "EXPIRATION_CODE3"),
            New System.Data.OleDb.OleDbParameter("EXPIRATION_CODE4", System.Data.OleDb.OleDbType.VarWChar, 50, "EXPIRATION_CODE4"),
            New System.Data.OleDb.OleDbParameter("EXPIRATION_CODE5", System.Data.OleDb.OleDbType.VarWChar, 50, "EXPIRATION_CODE5"),
            New System.Data.OleDb.OleDbParameter("NETWORK_LOCATION", System.Data.OleDb.OleDbType.VarWChar, 250, "NETWORK_LOCATION"),
            New System.Data.OleDb.OleDbParameter("SHOW_CONFIG_WIZ", System.Data.OleDb.OleDbType.[Boolean], 2, "SHOW_CONFIG_WIZ"),
            New System.Data.OleDb.OleDbParameter("SHOW_HELP", System.Data.OleDb.OleDbType.[Boolean], 2, "SHOW_HELP"),
            New System.Data.OleDb.OleDbParameter("USE_NETWORK", System.Data.OleDb.OleDbType.[Boolean], 2, "USE_NETWORK")})
        '
        'OleDbSelectCommand4
        '
        Me.OleDbSelectCommand4.CommandText = "SELECT EXPIRATION_CODE1, EXPIRATION_CODE2, EXPIRATION_CODE3, EXPIRATION_CODE4, EXPIRATION_CODE5, NETWORK_LOCATION, ROW_ID, SHOW_CONFIG_WIZ, SHOW_HELP, USE_NETWORK FROM tbl_DB_PARAMETERS"
        Me.OleDbSelectCommand4.Connection = Me.OleDbConnection1
        '
        'OleDbUpdateCommand4
        '
        Me.OleDbUpdateCommand4.CommandText = resources.GetString("OleDbUpdateCommand4.CommandText")
        Me.OleDbUpdateCommand4.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand4.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {
            New System.Data.OleDb.OleDbParameter("EXPIRATION_CODE1", System.Data.OleDb.OleDbType.VarWChar, 50, "EXPIRATION_CODE1"),
            New System.Data.OleDb.OleDbParameter("EXPIRATION_CODE2", System.Data.OleDb.OleDbType.VarWChar, 50, "EXPIRATION_CODE2"),
            New System.Data.OleDb.OleDbParameter("EXPIRATION_CODE3", System.Data.OleDb.OleDbType.VarWChar, 50, "EXPIRATION_CODE3"),
            New System.Data.OleDb.OleDbParameter("EXPIRATION_CODE4", System.Data.OleDb.OleDbType.VarWChar, 50, "EXPIRATION_CODE4"),
            New System.Data.OleDb.OleDbParameter("EXPIRATION_CODE5", System.Data.OleDb.OleDbType.VarWChar, 50, "EXPIRATION_CODE5"),
            New System.Data.OleDb.OleDbParameter("NETWORK_LOCATION", System.Data.OleDb.OleDbType.VarWChar, 250, "NETWORK_LOCATION"),
            New System.Data.OleDb.OleDbParameter("SHOW_CONFIG_WIZ", System.Data.OleDb.OleDbType.[Boolean], 2, "SHOW_CONFIG_WIZ"),
            New System.Data.OleDb.OleDbParameter("SHOW_HELP", System.Data.OleDb.OleDbType.[Boolean], 2, "SHOW_HELP"),
            New System.Data.OleDb.OleDbParameter("USE_NETWORK", System.Data.OleDb.OleDbType.[Boolean], 2, "USE_NETWORK"),
            New System.Data.OleDb.OleDbParameter("Original_ROW_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ROW_ID", System.Data.DataRowVersion.Original, Nothing)})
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
        'DS_tbl_IMPOUNDS1
        '
        Me.DS_tbl_IMPOUNDS1.DataSetName = "DS_tbl_IMPOUNDS"
        Me.DS_tbl_IMPOUNDS1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_IMPOUNDS1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DS_tbl_DB_PARAMETERS1
        '
        Me.DS_tbl_DB_PARAMETERS1.DataSetName = "DS_tbl_DB_PARAMETERS"
        Me.DS_tbl_DB_PARAMETERS1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_DB_PARAMETERS1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'lblField
        '
        Me.lblField.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblField.Location = New System.Drawing.Point(8, 8)
        Me.lblField.Name = "lblField"
        Me.lblField.Size = New System.Drawing.Size(112, 23)
        Me.lblField.TabIndex = 30
        Me.lblField.Text = "Value to Change:"
        Me.lblField.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblValue
        '
        Me.lblValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblValue.Location = New System.Drawing.Point(8, 32)
        Me.lblValue.Name = "lblValue"
        Me.lblValue.Size = New System.Drawing.Size(80, 23)
        Me.lblValue.TabIndex = 31
        Me.lblValue.Text = "New Value:"
        Me.lblValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblValue.Visible = False
        '
        'txtValue
        '
        Me.txtValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValue.Location = New System.Drawing.Point(88, 32)
        Me.txtValue.Name = "txtValue"
        Me.txtValue.Size = New System.Drawing.Size(120, 22)
        Me.txtValue.TabIndex = 33
        Me.txtValue.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtValue.Visible = False
        '
        'dtpValue
        '
        Me.dtpValue.CustomFormat = "MM/dd/yyyy HH:mm"
        Me.dtpValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpValue.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpValue.Location = New System.Drawing.Point(88, 32)
        Me.dtpValue.Name = "dtpValue"
        Me.dtpValue.Size = New System.Drawing.Size(120, 20)
        Me.dtpValue.TabIndex = 34
        Me.dtpValue.Visible = False
        '
        'cboField
        '
        Me.cboField.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboField.Items.AddRange(New Object() {"DATE", "STATUS", "VIN", "MAKE", "MODEL", "YEAR", "-", "CANCEL"})
        Me.cboField.Location = New System.Drawing.Point(120, 8)
        Me.cboField.Name = "cboField"
        Me.cboField.Size = New System.Drawing.Size(88, 21)
        Me.cboField.TabIndex = 35
        '
        'cboStatus
        '
        Me.cboStatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboStatus.Items.AddRange(New Object() {"INACTIVE", "ACTIVE"})
        Me.cboStatus.Location = New System.Drawing.Point(88, 32)
        Me.cboStatus.Name = "cboStatus"
        Me.cboStatus.Size = New System.Drawing.Size(120, 24)
        Me.cboStatus.TabIndex = 36
        Me.cboStatus.Visible = False
        '
        'btnGo
        '
        Me.btnGo.Image = CType(resources.GetObject("btnGo.Image"), System.Drawing.Image)
        Me.btnGo.Location = New System.Drawing.Point(216, 32)
        Me.btnGo.Name = "btnGo"
        Me.btnGo.Size = New System.Drawing.Size(40, 26)
        Me.btnGo.TabIndex = 37
        '
        'lblAuctionID
        '
        Me.lblAuctionID.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAuctionID.ForeColor = System.Drawing.Color.Maroon
        Me.lblAuctionID.Location = New System.Drawing.Point(216, 8)
        Me.lblAuctionID.Name = "lblAuctionID"
        Me.lblAuctionID.Size = New System.Drawing.Size(96, 23)
        Me.lblAuctionID.TabIndex = 38
        Me.lblAuctionID.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnClose
        '
        Me.btnClose.Image = CType(resources.GetObject("btnClose.Image"), System.Drawing.Image)
        Me.btnClose.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnClose.Location = New System.Drawing.Point(264, 32)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(40, 26)
        Me.btnClose.TabIndex = 39
        '
        'DS_tbl_WS_AUCTION_HISTORY2
        '
        Me.DS_tbl_WS_AUCTION_HISTORY2.DataSetName = "DS_tbl_WS_AUCTION_HISTORY"
        Me.DS_tbl_WS_AUCTION_HISTORY2.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_WS_AUCTION_HISTORY2.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'WebBrowser
        '
        Me.WebBrowser.Location = New System.Drawing.Point(225, 19)
        Me.WebBrowser.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser.Name = "WebBrowser"
        Me.WebBrowser.Size = New System.Drawing.Size(20, 20)
        Me.WebBrowser.TabIndex = 40
        '
        'WS_TowWeb
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(312, 61)
        Me.Controls.Add(Me.dtpValue)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.lblAuctionID)
        Me.Controls.Add(Me.btnGo)
        Me.Controls.Add(Me.cboStatus)
        Me.Controls.Add(Me.cboField)
        Me.Controls.Add(Me.txtValue)
        Me.Controls.Add(Me.lblValue)
        Me.Controls.Add(Me.lblField)
        Me.Controls.Add(Me.WebBrowser)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "WS_TowWeb"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Update Cloud Auctions"
        Me.ControlBox = False
        CType(Me.DS_tbl_WS_TOWWEB1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_WS_AUCTION_HISTORY1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_IMPOUNDS1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_DB_PARAMETERS1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_WS_AUCTION_HISTORY2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents OleDbConnection1 As System.Data.OleDb.OleDbConnection
    Friend WithEvents DA_tbl_WS_TOWWEB As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents DA_tbl_WS_AUCTION_HISTORY As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents DA_tbl_IMPOUNDS As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents DA_tbl_DB_PARAMETERS As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents DS_tbl_WS_TOWWEB1 As TowAdmin.DS_tbl_WS_TOWWEB
    Friend WithEvents DS_tbl_WS_AUCTION_HISTORY1 As TowAdmin.DS_tbl_WS_AUCTION_HISTORY
    Friend WithEvents DS_tbl_IMPOUNDS1 As TowAdmin.DS_tbl_IMPOUNDS
    Friend WithEvents DS_tbl_DB_PARAMETERS1 As TowAdmin.DS_tbl_DB_PARAMETERS
    Friend WithEvents lblField As Label
    Friend WithEvents lblValue As Label
    Friend WithEvents txtValue As TextBox
    Friend WithEvents dtpValue As DateTimePicker
    Friend WithEvents cboField As ComboBox
    Friend WithEvents btnGo As Button
    Friend WithEvents cboStatus As ComboBox
    Friend WithEvents lblAuctionID As Label
    Friend WithEvents btnClose As Button
    Friend WithEvents DS_tbl_WS_AUCTION_HISTORY2 As DS_tbl_WS_AUCTION_HISTORY
    Friend WithEvents OleDbSelectCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents WebBrowser As System.Windows.Forms.WebBrowser
    Friend WithEvents OleDbDeleteCommand2 As System.Data.OleDb.OleDbCommand
End Class
