Partial Public Class ResourceThreads
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ResourceThreads))
        Me.DA_COUNT_qry_TRANSPORT_INFO = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbSelectCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.oConnTowAdmin = New System.Data.OleDb.OleDbConnection()
        Me.DA_COUNT_qry_IMPOUND_INFO = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.DS_DSP_Find1 = New TowAdmin.DS_DSP_Find()
        Me.DA_COUNT_tbl_DISPATCH = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbSelectCommand4 = New System.Data.OleDb.OleDbCommand()
        Me.DA_COUNT_tbl_TASKS = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbSelectCommand3 = New System.Data.OleDb.OleDbCommand()
        Me.DS_Tasks1 = New TowAdmin.DS_Tasks()
        Me.DS_COUNT_qry_IMPOUND_INFO1 = New TowAdmin.DS_COUNT_qry_IMPOUND_INFO()
        Me.DS_COUNT_qry_TRANSPORT_INFO1 = New TowAdmin.DS_COUNT_qry_TRANSPORT_INFO()
        Me.DS_COUNT_tbl_DISPATCH1 = New TowAdmin.DS_COUNT_tbl_DISPATCH()
        Me.DS_COUNT_tbl_TASKS1 = New TowAdmin.DS_COUNT_tbl_TASKS()
        Me.DA_tbl_TASKS = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand5 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.DS_tbl_TASKS1 = New TowAdmin.DS_tbl_TASKS()
        Me.DA_tbl_TXTMSGS = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbDeleteCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand6 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.DS_tbl_TXTMSGS1 = New TowAdmin.DS_tbl_TXTMSGS()
        Me.DA_tbl_IMPOUNDS = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbSelectCommand7 = New System.Data.OleDb.OleDbCommand()
        Me.DS_tbl_IMPOUNDS1 = New TowAdmin.DS_tbl_IMPOUNDS()
        Me.DS_tbl_TASKS2 = New TowAdmin.DS_tbl_TASKS()
        Me.DA_tbl_DISPATCH = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbDeleteCommand6 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand6 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand11 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand6 = New System.Data.OleDb.OleDbCommand()
        Me.DS_tbl_DISPATCH1 = New TowAdmin.DS_tbl_DISPATCH()
        Me.DA_tbl_RC_DATA = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbDeleteCommand11 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand11 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand24 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand11 = New System.Data.OleDb.OleDbCommand()
        Me.DS_tbl_RC_DATA1 = New TowAdmin.DS_tbl_RC_DATA()
        Me.DA_tbl_WS_TOWWEB = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbDeleteCommand3 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand3 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand18 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand3 = New System.Data.OleDb.OleDbCommand()
        Me.DS_tbl_WS_TOWWEB1 = New TowAdmin.DS_tbl_WS_TOWWEB()
        Me.DA_tbl_EMPLOYEE = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbDeleteCommand8 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand8 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand8 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand8 = New System.Data.OleDb.OleDbCommand()
        Me.DS_tbl_TRUCK1 = New TowAdmin.DS_tbl_TRUCK()
        Me.DS_tbl_EMPLOYEE1 = New TowAdmin.DS_tbl_EMPLOYEE()
        Me.DA_tbl_TRUCK = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbDeleteCommand9 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand9 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand9 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand9 = New System.Data.OleDb.OleDbCommand()
        CType(Me.DS_DSP_Find1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_Tasks1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_COUNT_qry_IMPOUND_INFO1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_COUNT_qry_TRANSPORT_INFO1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_COUNT_tbl_DISPATCH1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_COUNT_tbl_TASKS1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_TASKS1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_TXTMSGS1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_IMPOUNDS1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_TASKS2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_DISPATCH1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_RC_DATA1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_WS_TOWWEB1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_TRUCK1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_EMPLOYEE1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DA_COUNT_qry_TRANSPORT_INFO
        '
        Me.DA_COUNT_qry_TRANSPORT_INFO.SelectCommand = Me.OleDbSelectCommand2
        Me.DA_COUNT_qry_TRANSPORT_INFO.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "qry_TRANSPORT_INFO", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("MyCount", "MyCount")})})
        '
        'OleDbSelectCommand2
        '
        Me.OleDbSelectCommand2.CommandText = "SELECT COUNT(INVOICE_NUMBER) AS MyCount FROM qry_TRANSPORT_INFO"
        Me.OleDbSelectCommand2.Connection = Me.oConnTowAdmin
        '
        'oConnTowAdmin
        '
        Me.oConnTowAdmin.ConnectionString = resources.GetString("oConnTowAdmin.ConnectionString")
        '
        'DA_COUNT_qry_IMPOUND_INFO
        '
        Me.DA_COUNT_qry_IMPOUND_INFO.SelectCommand = Me.OleDbSelectCommand1
        Me.DA_COUNT_qry_IMPOUND_INFO.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "qry_IMPOUND_INFO", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("MyCount", "MyCount")})})
        '
        'OleDbSelectCommand1
        '
        Me.OleDbSelectCommand1.CommandText = "SELECT COUNT(INVOICE_NUMBER) AS MyCount FROM qry_IMPOUND_INFO"
        Me.OleDbSelectCommand1.Connection = Me.oConnTowAdmin
        '
        'DS_DSP_Find1
        '
        Me.DS_DSP_Find1.DataSetName = "DS_DSP_Find"
        Me.DS_DSP_Find1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_DSP_Find1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DA_COUNT_tbl_DISPATCH
        '
        Me.DA_COUNT_tbl_DISPATCH.SelectCommand = Me.OleDbSelectCommand4
        Me.DA_COUNT_tbl_DISPATCH.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_DISPATCH", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("MyCount", "MyCount")})})
        '
        'OleDbSelectCommand4
        '
        Me.OleDbSelectCommand4.CommandText = "SELECT COUNT(CALL_NUMBER) AS MyCount FROM tbl_DISPATCH"
        Me.OleDbSelectCommand4.Connection = Me.oConnTowAdmin
        '
        'DA_COUNT_tbl_TASKS
        '
        Me.DA_COUNT_tbl_TASKS.SelectCommand = Me.OleDbSelectCommand3
        Me.DA_COUNT_tbl_TASKS.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_TASKS", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("MyCount", "MyCount")})})
        '
        'OleDbSelectCommand3
        '
        Me.OleDbSelectCommand3.CommandText = "SELECT COUNT(TASK_ID) AS MyCount FROM tbl_TASKS"
        Me.OleDbSelectCommand3.Connection = Me.oConnTowAdmin
        '
        'DS_Tasks1
        '
        Me.DS_Tasks1.DataSetName = "DS_Tasks"
        Me.DS_Tasks1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_Tasks1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DS_COUNT_qry_IMPOUND_INFO1
        '
        Me.DS_COUNT_qry_IMPOUND_INFO1.DataSetName = "DS_COUNT_qry_IMPOUND_INFO"
        Me.DS_COUNT_qry_IMPOUND_INFO1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_COUNT_qry_IMPOUND_INFO1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DS_COUNT_qry_TRANSPORT_INFO1
        '
        Me.DS_COUNT_qry_TRANSPORT_INFO1.DataSetName = "DS_COUNT_qry_TRANSPORT_INFO"
        Me.DS_COUNT_qry_TRANSPORT_INFO1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_COUNT_qry_TRANSPORT_INFO1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DS_COUNT_tbl_DISPATCH1
        '
        Me.DS_COUNT_tbl_DISPATCH1.DataSetName = "DS_COUNT_tbl_DISPATCH"
        Me.DS_COUNT_tbl_DISPATCH1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_COUNT_tbl_DISPATCH1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DS_COUNT_tbl_TASKS1
        '
        Me.DS_COUNT_tbl_TASKS1.DataSetName = "DS_COUNT_tbl_TASKS"
        Me.DS_COUNT_tbl_TASKS1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_COUNT_tbl_TASKS1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DA_tbl_TASKS
        '
        Me.DA_tbl_TASKS.DeleteCommand = Me.OleDbDeleteCommand1
        Me.DA_tbl_TASKS.InsertCommand = Me.OleDbInsertCommand1
        Me.DA_tbl_TASKS.SelectCommand = Me.OleDbSelectCommand5
        Me.DA_tbl_TASKS.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_TASKS", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("TASK_ASSIGNED_TO", "TASK_ASSIGNED_TO"), New System.Data.Common.DataColumnMapping("TASK_COMPLETE", "TASK_COMPLETE"), New System.Data.Common.DataColumnMapping("TASK_CREATED_BY", "TASK_CREATED_BY"), New System.Data.Common.DataColumnMapping("TASK_DESCRIPTION", "TASK_DESCRIPTION"), New System.Data.Common.DataColumnMapping("TASK_END_TIME", "TASK_END_TIME"), New System.Data.Common.DataColumnMapping("TASK_ID", "TASK_ID"), New System.Data.Common.DataColumnMapping("TASK_LOCATION", "TASK_LOCATION"), New System.Data.Common.DataColumnMapping("TASK_PRIORITY", "TASK_PRIORITY"), New System.Data.Common.DataColumnMapping("TASK_REMINDER", "TASK_REMINDER"), New System.Data.Common.DataColumnMapping("TASK_REMINDER_TIME", "TASK_REMINDER_TIME"), New System.Data.Common.DataColumnMapping("TASK_START_TIME", "TASK_START_TIME"), New System.Data.Common.DataColumnMapping("TASK_SUBJECT", "TASK_SUBJECT"), New System.Data.Common.DataColumnMapping("TASK_TYPE", "TASK_TYPE")})})
        Me.DA_tbl_TASKS.UpdateCommand = Me.OleDbUpdateCommand1
        '
        'OleDbDeleteCommand1
        '
        Me.OleDbDeleteCommand1.CommandText = "DELETE FROM tbl_TASKS WHERE (TASK_ID = ?)"
        Me.OleDbDeleteCommand1.Connection = Me.oConnTowAdmin
        Me.OleDbDeleteCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_TASK_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "TASK_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbInsertCommand1
        '
        Me.OleDbInsertCommand1.CommandText = resources.GetString("OleDbInsertCommand1.CommandText")
        Me.OleDbInsertCommand1.Connection = Me.oConnTowAdmin
        Me.OleDbInsertCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("TASK_ASSIGNED_TO", System.Data.OleDb.OleDbType.VarWChar, 50, "TASK_ASSIGNED_TO"), New System.Data.OleDb.OleDbParameter("TASK_COMPLETE", System.Data.OleDb.OleDbType.[Boolean], 2, "TASK_COMPLETE"), New System.Data.OleDb.OleDbParameter("TASK_CREATED_BY", System.Data.OleDb.OleDbType.VarWChar, 50, "TASK_CREATED_BY"), New System.Data.OleDb.OleDbParameter("TASK_DESCRIPTION", System.Data.OleDb.OleDbType.VarWChar, 255, "TASK_DESCRIPTION"), New System.Data.OleDb.OleDbParameter("TASK_END_TIME", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "TASK_END_TIME"), New System.Data.OleDb.OleDbParameter("TASK_LOCATION", System.Data.OleDb.OleDbType.VarWChar, 100, "TASK_LOCATION"), New System.Data.OleDb.OleDbParameter("TASK_PRIORITY", System.Data.OleDb.OleDbType.[Integer], 0, "TASK_PRIORITY"), New System.Data.OleDb.OleDbParameter("TASK_REMINDER", System.Data.OleDb.OleDbType.[Boolean], 2, "TASK_REMINDER"), New System.Data.OleDb.OleDbParameter("TASK_REMINDER_TIME", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "TASK_REMINDER_TIME"), New System.Data.OleDb.OleDbParameter("TASK_START_TIME", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "TASK_START_TIME"), New System.Data.OleDb.OleDbParameter("TASK_SUBJECT", System.Data.OleDb.OleDbType.VarWChar, 50, "TASK_SUBJECT"), New System.Data.OleDb.OleDbParameter("TASK_TYPE", System.Data.OleDb.OleDbType.VarWChar, 20, "TASK_TYPE")})
        '
        'OleDbSelectCommand5
        '
        Me.OleDbSelectCommand5.CommandText = resources.GetString("OleDbSelectCommand5.CommandText")
        Me.OleDbSelectCommand5.Connection = Me.oConnTowAdmin
        '
        'OleDbUpdateCommand1
        '
        Me.OleDbUpdateCommand1.CommandText = resources.GetString("OleDbUpdateCommand1.CommandText")
        Me.OleDbUpdateCommand1.Connection = Me.oConnTowAdmin
        Me.OleDbUpdateCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("TASK_ASSIGNED_TO", System.Data.OleDb.OleDbType.VarWChar, 50, "TASK_ASSIGNED_TO"), New System.Data.OleDb.OleDbParameter("TASK_COMPLETE", System.Data.OleDb.OleDbType.[Boolean], 2, "TASK_COMPLETE"), New System.Data.OleDb.OleDbParameter("TASK_CREATED_BY", System.Data.OleDb.OleDbType.VarWChar, 50, "TASK_CREATED_BY"), New System.Data.OleDb.OleDbParameter("TASK_DESCRIPTION", System.Data.OleDb.OleDbType.VarWChar, 255, "TASK_DESCRIPTION"), New System.Data.OleDb.OleDbParameter("TASK_END_TIME", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "TASK_END_TIME"), New System.Data.OleDb.OleDbParameter("TASK_LOCATION", System.Data.OleDb.OleDbType.VarWChar, 100, "TASK_LOCATION"), New System.Data.OleDb.OleDbParameter("TASK_PRIORITY", System.Data.OleDb.OleDbType.[Integer], 0, "TASK_PRIORITY"), New System.Data.OleDb.OleDbParameter("TASK_REMINDER", System.Data.OleDb.OleDbType.[Boolean], 2, "TASK_REMINDER"), New System.Data.OleDb.OleDbParameter("TASK_REMINDER_TIME", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "TASK_REMINDER_TIME"), New System.Data.OleDb.OleDbParameter("TASK_START_TIME", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "TASK_START_TIME"), New System.Data.OleDb.OleDbParameter("TASK_SUBJECT", System.Data.OleDb.OleDbType.VarWChar, 50, "TASK_SUBJECT"), New System.Data.OleDb.OleDbParameter("TASK_TYPE", System.Data.OleDb.OleDbType.VarWChar, 20, "TASK_TYPE"), New System.Data.OleDb.OleDbParameter("Original_TASK_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "TASK_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'DS_tbl_TASKS1
        '
        Me.DS_tbl_TASKS1.DataSetName = "DS_tbl_TASKS"
        Me.DS_tbl_TASKS1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_TASKS1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DA_tbl_TXTMSGS
        '
        Me.DA_tbl_TXTMSGS.DeleteCommand = Me.OleDbDeleteCommand2
        Me.DA_tbl_TXTMSGS.InsertCommand = Me.OleDbInsertCommand2
        Me.DA_tbl_TXTMSGS.SelectCommand = Me.OleDbSelectCommand6
        Me.DA_tbl_TXTMSGS.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_TXTMSGS", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("TXTMSG_BODY1", "TXTMSG_BODY1"), New System.Data.Common.DataColumnMapping("TXTMSG_BODY2", "TXTMSG_BODY2"), New System.Data.Common.DataColumnMapping("TXTMSG_DATE", "TXTMSG_DATE"), New System.Data.Common.DataColumnMapping("TXTMSG_ID", "TXTMSG_ID"), New System.Data.Common.DataColumnMapping("TXTMSG_RECIPIENT", "TXTMSG_RECIPIENT"), New System.Data.Common.DataColumnMapping("TXTMSG_STATUS", "TXTMSG_STATUS"), New System.Data.Common.DataColumnMapping("TXTMSG_SUBJECT", "TXTMSG_SUBJECT")})})
        Me.DA_tbl_TXTMSGS.UpdateCommand = Me.OleDbUpdateCommand2
        '
        'OleDbDeleteCommand2
        '
        Me.OleDbDeleteCommand2.CommandText = "DELETE FROM tbl_TXTMSGS WHERE (TXTMSG_ID = ?)"
        Me.OleDbDeleteCommand2.Connection = Me.oConnTowAdmin
        Me.OleDbDeleteCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_TXTMSG_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "TXTMSG_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbInsertCommand2
        '
        Me.OleDbInsertCommand2.CommandText = "INSERT INTO tbl_TXTMSGS(TXTMSG_BODY1, TXTMSG_BODY2, TXTMSG_DATE, TXTMSG_RECIPIENT" &
    ", TXTMSG_STATUS, TXTMSG_SUBJECT) VALUES (?, ?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand2.Connection = Me.oConnTowAdmin
        Me.OleDbInsertCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("TXTMSG_BODY1", System.Data.OleDb.OleDbType.VarWChar, 255, "TXTMSG_BODY1"), New System.Data.OleDb.OleDbParameter("TXTMSG_BODY2", System.Data.OleDb.OleDbType.VarWChar, 255, "TXTMSG_BODY2"), New System.Data.OleDb.OleDbParameter("TXTMSG_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "TXTMSG_DATE"), New System.Data.OleDb.OleDbParameter("TXTMSG_RECIPIENT", System.Data.OleDb.OleDbType.VarWChar, 50, "TXTMSG_RECIPIENT"), New System.Data.OleDb.OleDbParameter("TXTMSG_STATUS", System.Data.OleDb.OleDbType.[Integer], 0, "TXTMSG_STATUS"), New System.Data.OleDb.OleDbParameter("TXTMSG_SUBJECT", System.Data.OleDb.OleDbType.VarWChar, 50, "TXTMSG_SUBJECT")})
        '
        'OleDbSelectCommand6
        '
        Me.OleDbSelectCommand6.CommandText = "SELECT TXTMSG_BODY1, TXTMSG_BODY2, TXTMSG_DATE, TXTMSG_ID, TXTMSG_RECIPIENT, TXT" &
    "MSG_STATUS, TXTMSG_SUBJECT FROM tbl_TXTMSGS"
        Me.OleDbSelectCommand6.Connection = Me.oConnTowAdmin
        '
        'OleDbUpdateCommand2
        '
        Me.OleDbUpdateCommand2.CommandText = "UPDATE tbl_TXTMSGS SET TXTMSG_BODY1 = ?, TXTMSG_BODY2 = ?, TXTMSG_DATE = ?, TXTMS" &
    "G_RECIPIENT = ?, TXTMSG_STATUS = ?, TXTMSG_SUBJECT = ? WHERE (TXTMSG_ID = ?)"
        Me.OleDbUpdateCommand2.Connection = Me.oConnTowAdmin
        Me.OleDbUpdateCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("TXTMSG_BODY1", System.Data.OleDb.OleDbType.VarWChar, 255, "TXTMSG_BODY1"), New System.Data.OleDb.OleDbParameter("TXTMSG_BODY2", System.Data.OleDb.OleDbType.VarWChar, 255, "TXTMSG_BODY2"), New System.Data.OleDb.OleDbParameter("TXTMSG_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "TXTMSG_DATE"), New System.Data.OleDb.OleDbParameter("TXTMSG_RECIPIENT", System.Data.OleDb.OleDbType.VarWChar, 50, "TXTMSG_RECIPIENT"), New System.Data.OleDb.OleDbParameter("TXTMSG_STATUS", System.Data.OleDb.OleDbType.[Integer], 0, "TXTMSG_STATUS"), New System.Data.OleDb.OleDbParameter("TXTMSG_SUBJECT", System.Data.OleDb.OleDbType.VarWChar, 50, "TXTMSG_SUBJECT"), New System.Data.OleDb.OleDbParameter("Original_TXTMSG_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "TXTMSG_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'DS_tbl_TXTMSGS1
        '
        Me.DS_tbl_TXTMSGS1.DataSetName = "DS_tbl_TXTMSGS"
        Me.DS_tbl_TXTMSGS1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_TXTMSGS1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DA_tbl_IMPOUNDS
        '
        Me.DA_tbl_IMPOUNDS.SelectCommand = Me.OleDbSelectCommand7
        Me.DA_tbl_IMPOUNDS.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_IMPOUNDS", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("ABANDONED", "ABANDONED"), New System.Data.Common.DataColumnMapping("AGENCY_DAILY_RATE", "AGENCY_DAILY_RATE"), New System.Data.Common.DataColumnMapping("AGENCY_HOURLY_RATE", "AGENCY_HOURLY_RATE"), New System.Data.Common.DataColumnMapping("AGENCY_NAME", "AGENCY_NAME"), New System.Data.Common.DataColumnMapping("AGENT_NAME", "AGENT_NAME"), New System.Data.Common.DataColumnMapping("AUCTION_ADVERTISED", "AUCTION_ADVERTISED"), New System.Data.Common.DataColumnMapping("AUCTION_DATE", "AUCTION_DATE"), New System.Data.Common.DataColumnMapping("AUCTION_DRIVER_LICENSE", "AUCTION_DRIVER_LICENSE"), New System.Data.Common.DataColumnMapping("AUCTION_NAME", "AUCTION_NAME"), New System.Data.Common.DataColumnMapping("AUCTION_NAME_CITY", "AUCTION_NAME_CITY"), New System.Data.Common.DataColumnMapping("AUCTION_NAME_PHONE", "AUCTION_NAME_PHONE"), New System.Data.Common.DataColumnMapping("AUCTION_NAME_STATE", "AUCTION_NAME_STATE"), New System.Data.Common.DataColumnMapping("AUCTION_NAME_STREET", "AUCTION_NAME_STREET"), New System.Data.Common.DataColumnMapping("AUCTION_NAME_ZIP", "AUCTION_NAME_ZIP"), New System.Data.Common.DataColumnMapping("AUTHORIZED_AGENT", "AUTHORIZED_AGENT"), New System.Data.Common.DataColumnMapping("AVR_RETURNED", "AVR_RETURNED"), New System.Data.Common.DataColumnMapping("BILLING_NAME", "BILLING_NAME"), New System.Data.Common.DataColumnMapping("CALL_NUMBER", "CALL_NUMBER"), New System.Data.Common.DataColumnMapping("CERTIFIED_MAIL", "CERTIFIED_MAIL"), New System.Data.Common.DataColumnMapping("COLLECTIONS", "COLLECTIONS"), New System.Data.Common.DataColumnMapping("COMMENTS", "COMMENTS"), New System.Data.Common.DataColumnMapping("COMMISSION", "COMMISSION"), New System.Data.Common.DataColumnMapping("COMPANY_NAME", "COMPANY_NAME"), New System.Data.Common.DataColumnMapping("COURT_NAME", "COURT_NAME"), New System.Data.Common.DataColumnMapping("DROP_DISTANCE", "DROP_DISTANCE"), New System.Data.Common.DataColumnMapping("DROP_RATE", "DROP_RATE"), New System.Data.Common.DataColumnMapping("EMPLOYEE_NAME", "EMPLOYEE_NAME"), New System.Data.Common.DataColumnMapping("HOLD_TIME", "HOLD_TIME"), New System.Data.Common.DataColumnMapping("IMPOUND_END", "IMPOUND_END"), New System.Data.Common.DataColumnMapping("IMPOUND_LOC", "IMPOUND_LOC"), New System.Data.Common.DataColumnMapping("IMPOUND_LOC_CITY", "IMPOUND_LOC_CITY"), New System.Data.Common.DataColumnMapping("IMPOUND_LOC_ST_ADD", "IMPOUND_LOC_ST_ADD"), New System.Data.Common.DataColumnMapping("IMPOUND_LOC_STATE", "IMPOUND_LOC_STATE"), New System.Data.Common.DataColumnMapping("IMPOUND_LOC_ZIP", "IMPOUND_LOC_ZIP"), New System.Data.Common.DataColumnMapping("IMPOUND_START", "IMPOUND_START"), New System.Data.Common.DataColumnMapping("INCIDENT_NUMBER", "INCIDENT_NUMBER"), New System.Data.Common.DataColumnMapping("INFRACTION_NUMBER", "INFRACTION_NUMBER"), New System.Data.Common.DataColumnMapping("INVOICE_NUMBER", "INVOICE_NUMBER"), New System.Data.Common.DataColumnMapping("JUNK", "JUNK"), New System.Data.Common.DataColumnMapping("LO_ADDRESS", "LO_ADDRESS"), New System.Data.Common.DataColumnMapping("LO_CITY", "LO_CITY"), New System.Data.Common.DataColumnMapping("LO_NAME", "LO_NAME"), New System.Data.Common.DataColumnMapping("LO_PHONE", "LO_PHONE"), New System.Data.Common.DataColumnMapping("LO_STATE", "LO_STATE"), New System.Data.Common.DataColumnMapping("LO_ZIP", "LO_ZIP"), New System.Data.Common.DataColumnMapping("NO_STORAGE_LIMIT", "NO_STORAGE_LIMIT"), New System.Data.Common.DataColumnMapping("OFFICER_BADGE", "OFFICER_BADGE"), New System.Data.Common.DataColumnMapping("OFFICER_NAME", "OFFICER_NAME"), New System.Data.Common.DataColumnMapping("PAYMENT_DEPOSIT", "PAYMENT_DEPOSIT"), New System.Data.Common.DataColumnMapping("PICKUP_DISTANCE", "PICKUP_DISTANCE"), New System.Data.Common.DataColumnMapping("PICKUP_RATE", "PICKUP_RATE"), New System.Data.Common.DataColumnMapping("PO_NUMBER", "PO_NUMBER"), New System.Data.Common.DataColumnMapping("PRINT_AVR", "PRINT_AVR"), New System.Data.Common.DataColumnMapping("PRINT_NOCAS", "PRINT_NOCAS"), New System.Data.Common.DataColumnMapping("PRINT_NOI", "PRINT_NOI"), New System.Data.Common.DataColumnMapping("PRIVATE_TOW", "PRIVATE_TOW"), New System.Data.Common.DataColumnMapping("RELEASE_ALIAS", "RELEASE_ALIAS"), New System.Data.Common.DataColumnMapping("RELEASE_DATE", "RELEASE_DATE"), New System.Data.Common.DataColumnMapping("RELEASE_DRIVER_LICENSE", "RELEASE_DRIVER_LICENSE"), New System.Data.Common.DataColumnMapping("RELEASE_NAME", "RELEASE_NAME"), New System.Data.Common.DataColumnMapping("RELEASE_NAME_CITY", "RELEASE_NAME_CITY"), New System.Data.Common.DataColumnMapping("RELEASE_NAME_PHONE", "RELEASE_NAME_PHONE"), New System.Data.Common.DataColumnMapping("RELEASE_NAME_STATE", "RELEASE_NAME_STATE"), New System.Data.Common.DataColumnMapping("RELEASE_NAME_STREET", "RELEASE_NAME_STREET"), New System.Data.Common.DataColumnMapping("RELEASE_NAME_ZIP", "RELEASE_NAME_ZIP"), New System.Data.Common.DataColumnMapping("REMOVE_INVENTORY", "REMOVE_INVENTORY"), New System.Data.Common.DataColumnMapping("REMOVE_STORAGE", "REMOVE_STORAGE"), New System.Data.Common.DataColumnMapping("RFI", "RFI"), New System.Data.Common.DataColumnMapping("RO_ADDRESS", "RO_ADDRESS"), New System.Data.Common.DataColumnMapping("RO_CITY", "RO_CITY"), New System.Data.Common.DataColumnMapping("RO_NAME", "RO_NAME"), New System.Data.Common.DataColumnMapping("RO_PHONE", "RO_PHONE"), New System.Data.Common.DataColumnMapping("RO_STATE", "RO_STATE"), New System.Data.Common.DataColumnMapping("RO_ZIP", "RO_ZIP"), New System.Data.Common.DataColumnMapping("SALVAGE_VALUE", "SALVAGE_VALUE"), New System.Data.Common.DataColumnMapping("SO_ADDRESS", "SO_ADDRESS"), New System.Data.Common.DataColumnMapping("SO_CITY", "SO_CITY"), New System.Data.Common.DataColumnMapping("SO_NAME", "SO_NAME"), New System.Data.Common.DataColumnMapping("SO_PHONE", "SO_PHONE"), New System.Data.Common.DataColumnMapping("SO_STATE", "SO_STATE"), New System.Data.Common.DataColumnMapping("SO_ZIP", "SO_ZIP"), New System.Data.Common.DataColumnMapping("STORAGE_LOT", "STORAGE_LOT"), New System.Data.Common.DataColumnMapping("TAX_RATE", "TAX_RATE"), New System.Data.Common.DataColumnMapping("TRUCK_NUMBER", "TRUCK_NUMBER"), New System.Data.Common.DataColumnMapping("VEHICLE_BODY", "VEHICLE_BODY"), New System.Data.Common.DataColumnMapping("VEHICLE_COLOR", "VEHICLE_COLOR"), New System.Data.Common.DataColumnMapping("VEHICLE_DRIVER_NUMBER", "VEHICLE_DRIVER_NUMBER"), New System.Data.Common.DataColumnMapping("VEHICLE_DRIVER_STATE", "VEHICLE_DRIVER_STATE"), New System.Data.Common.DataColumnMapping("VEHICLE_LICENSE_NUMBER", "VEHICLE_LICENSE_NUMBER"), New System.Data.Common.DataColumnMapping("VEHICLE_LICENSE_STATE", "VEHICLE_LICENSE_STATE"), New System.Data.Common.DataColumnMapping("VEHICLE_LICENSE_TYPE", "VEHICLE_LICENSE_TYPE"), New System.Data.Common.DataColumnMapping("VEHICLE_LICENSE_YEAR", "VEHICLE_LICENSE_YEAR"), New System.Data.Common.DataColumnMapping("VEHICLE_MAKE", "VEHICLE_MAKE"), New System.Data.Common.DataColumnMapping("VEHICLE_MODEL", "VEHICLE_MODEL"), New System.Data.Common.DataColumnMapping("VEHICLE_VIN", "VEHICLE_VIN"), New System.Data.Common.DataColumnMapping("VEHICLE_YEAR", "VEHICLE_YEAR"), New System.Data.Common.DataColumnMapping("VEHICLE_ENGINE_NUMBER", "VEHICLE_ENGINE_NUMBER")})})
        '
        'OleDbSelectCommand7
        '
        Me.OleDbSelectCommand7.CommandText = resources.GetString("OleDbSelectCommand7.CommandText")
        Me.OleDbSelectCommand7.Connection = Me.oConnTowAdmin
        '
        'DS_tbl_IMPOUNDS1
        '
        Me.DS_tbl_IMPOUNDS1.DataSetName = "DS_tbl_IMPOUNDS"
        Me.DS_tbl_IMPOUNDS1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_IMPOUNDS1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DS_tbl_TASKS2
        '
        Me.DS_tbl_TASKS2.DataSetName = "DS_tbl_TASKS"
        Me.DS_tbl_TASKS2.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_TASKS2.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DA_tbl_DISPATCH
        '
        Me.DA_tbl_DISPATCH.DeleteCommand = Me.OleDbDeleteCommand6
        Me.DA_tbl_DISPATCH.InsertCommand = Me.OleDbInsertCommand6
        Me.DA_tbl_DISPATCH.SelectCommand = Me.OleDbSelectCommand11
        Me.DA_tbl_DISPATCH.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_DISPATCH", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("BASE_RATE", "BASE_RATE"), New System.Data.Common.DataColumnMapping("BILLING_NAME", "BILLING_NAME"), New System.Data.Common.DataColumnMapping("CALL_NUMBER", "CALL_NUMBER"), New System.Data.Common.DataColumnMapping("CALL_TIME", "CALL_TIME"), New System.Data.Common.DataColumnMapping("COMMENTS", "COMMENTS"), New System.Data.Common.DataColumnMapping("COMPANY_NAME", "COMPANY_NAME"), New System.Data.Common.DataColumnMapping("CONTACT_NAME", "CONTACT_NAME"), New System.Data.Common.DataColumnMapping("CONTACT_PHONE", "CONTACT_PHONE"), New System.Data.Common.DataColumnMapping("CURRENT_STATUS", "CURRENT_STATUS"), New System.Data.Common.DataColumnMapping("DISPATCH_COMPLETE", "DISPATCH_COMPLETE"), New System.Data.Common.DataColumnMapping("DROP_ADDRESS", "DROP_ADDRESS"), New System.Data.Common.DataColumnMapping("DROP_CITY", "DROP_CITY"), New System.Data.Common.DataColumnMapping("DROP_DISTANCE", "DROP_DISTANCE"), New System.Data.Common.DataColumnMapping("DROP_LOCATION", "DROP_LOCATION"), New System.Data.Common.DataColumnMapping("DROP_RATE", "DROP_RATE"), New System.Data.Common.DataColumnMapping("DROP_STATE", "DROP_STATE"), New System.Data.Common.DataColumnMapping("DROP_TIME_ACTUAL", "DROP_TIME_ACTUAL"), New System.Data.Common.DataColumnMapping("DROP_TIME_ESTIMATED", "DROP_TIME_ESTIMATED"), New System.Data.Common.DataColumnMapping("DROP_ZIP", "DROP_ZIP"), New System.Data.Common.DataColumnMapping("EMPLOYEE_CODE", "EMPLOYEE_CODE"), New System.Data.Common.DataColumnMapping("ESTIMATED_TRANSIT_TIME", "ESTIMATED_TRANSIT_TIME"), New System.Data.Common.DataColumnMapping("EXTRA_MILES", "EXTRA_MILES"), New System.Data.Common.DataColumnMapping("EXTRA_MILES_RATE", "EXTRA_MILES_RATE"), New System.Data.Common.DataColumnMapping("INVOICE_NUMBER", "INVOICE_NUMBER"), New System.Data.Common.DataColumnMapping("PICKUP_ADDRESS", "PICKUP_ADDRESS"), New System.Data.Common.DataColumnMapping("PICKUP_CITY", "PICKUP_CITY"), New System.Data.Common.DataColumnMapping("PICKUP_DISTANCE", "PICKUP_DISTANCE"), New System.Data.Common.DataColumnMapping("PICKUP_LOCATION", "PICKUP_LOCATION"), New System.Data.Common.DataColumnMapping("PICKUP_RATE", "PICKUP_RATE"), New System.Data.Common.DataColumnMapping("PICKUP_STATE", "PICKUP_STATE"), New System.Data.Common.DataColumnMapping("PICKUP_TIME_ACTUAL", "PICKUP_TIME_ACTUAL"), New System.Data.Common.DataColumnMapping("PICKUP_TIME_ESTIMATED", "PICKUP_TIME_ESTIMATED"), New System.Data.Common.DataColumnMapping("PICKUP_TIME_REQUESTED", "PICKUP_TIME_REQUESTED"), New System.Data.Common.DataColumnMapping("PICKUP_ZIP", "PICKUP_ZIP"), New System.Data.Common.DataColumnMapping("PO_NUMBER", "PO_NUMBER"), New System.Data.Common.DataColumnMapping("QUEUE_ORDER_CURRENT", "QUEUE_ORDER_CURRENT"), New System.Data.Common.DataColumnMapping("QUEUE_ORDER_NEW", "QUEUE_ORDER_NEW"), New System.Data.Common.DataColumnMapping("TAX_RATE", "TAX_RATE"), New System.Data.Common.DataColumnMapping("TOTAL_DISTANCE", "TOTAL_DISTANCE"), New System.Data.Common.DataColumnMapping("TRUCK_NUMBER", "TRUCK_NUMBER"), New System.Data.Common.DataColumnMapping("VEHICLE_BODY", "VEHICLE_BODY"), New System.Data.Common.DataColumnMapping("VEHICLE_COLOR", "VEHICLE_COLOR"), New System.Data.Common.DataColumnMapping("VEHICLE_DRIVER_NUMBER", "VEHICLE_DRIVER_NUMBER"), New System.Data.Common.DataColumnMapping("VEHICLE_DRIVER_STATE", "VEHICLE_DRIVER_STATE"), New System.Data.Common.DataColumnMapping("VEHICLE_LICENSE_NUMBER", "VEHICLE_LICENSE_NUMBER"), New System.Data.Common.DataColumnMapping("VEHICLE_LICENSE_STATE", "VEHICLE_LICENSE_STATE"), New System.Data.Common.DataColumnMapping("VEHICLE_LICENSE_TYPE", "VEHICLE_LICENSE_TYPE"), New System.Data.Common.DataColumnMapping("VEHICLE_LICENSE_YEAR", "VEHICLE_LICENSE_YEAR"), New System.Data.Common.DataColumnMapping("VEHICLE_MAKE", "VEHICLE_MAKE"), New System.Data.Common.DataColumnMapping("VEHICLE_MODEL", "VEHICLE_MODEL"), New System.Data.Common.DataColumnMapping("VEHICLE_VIN", "VEHICLE_VIN"), New System.Data.Common.DataColumnMapping("VEHICLE_YEAR", "VEHICLE_YEAR"), New System.Data.Common.DataColumnMapping("ACCT_REFERENCE", "ACCT_REFERENCE"), New System.Data.Common.DataColumnMapping("DEPT_RECORD", "DEPT_RECORD"), New System.Data.Common.DataColumnMapping("PD_CODE", "PD_CODE"), New System.Data.Common.DataColumnMapping("REASON_CODE", "REASON_CODE"), New System.Data.Common.DataColumnMapping("ZONE_NUMBER", "ZONE_NUMBER"), New System.Data.Common.DataColumnMapping("ODOMETER_END", "ODOMETER_END"), New System.Data.Common.DataColumnMapping("ODOMETER_START", "ODOMETER_START"), New System.Data.Common.DataColumnMapping("DISPATCH_LAST_UPDATED", "DISPATCH_LAST_UPDATED"), New System.Data.Common.DataColumnMapping("TDCOM_CALL_ID", "TDCOM_CALL_ID"), New System.Data.Common.DataColumnMapping("TDCOM_LOGISTICS_ID", "TDCOM_LOGISTICS_ID")})})
        Me.DA_tbl_DISPATCH.UpdateCommand = Me.OleDbUpdateCommand6
        '
        'OleDbDeleteCommand6
        '
        Me.OleDbDeleteCommand6.CommandText = "DELETE FROM `tbl_DISPATCH` WHERE ((`CALL_NUMBER` = ?))"
        Me.OleDbDeleteCommand6.Connection = Me.oConnTowAdmin
        Me.OleDbDeleteCommand6.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_CALL_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CALL_NUMBER", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbInsertCommand6
        '
        Me.OleDbInsertCommand6.CommandText = resources.GetString("OleDbInsertCommand6.CommandText")
        Me.OleDbInsertCommand6.Connection = Me.oConnTowAdmin
        Me.OleDbInsertCommand6.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("BASE_RATE", System.Data.OleDb.OleDbType.Currency, 0, "BASE_RATE"), New System.Data.OleDb.OleDbParameter("BILLING_NAME", System.Data.OleDb.OleDbType.VarWChar, 0, "BILLING_NAME"), New System.Data.OleDb.OleDbParameter("CALL_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 0, "CALL_NUMBER"), New System.Data.OleDb.OleDbParameter("CALL_TIME", System.Data.OleDb.OleDbType.[Date], 0, "CALL_TIME"), New System.Data.OleDb.OleDbParameter("COMMENTS", System.Data.OleDb.OleDbType.VarWChar, 0, "COMMENTS"), New System.Data.OleDb.OleDbParameter("COMPANY_NAME", System.Data.OleDb.OleDbType.VarWChar, 0, "COMPANY_NAME"), New System.Data.OleDb.OleDbParameter("CONTACT_NAME", System.Data.OleDb.OleDbType.VarWChar, 0, "CONTACT_NAME"), New System.Data.OleDb.OleDbParameter("CONTACT_PHONE", System.Data.OleDb.OleDbType.VarWChar, 0, "CONTACT_PHONE"), New System.Data.OleDb.OleDbParameter("CURRENT_STATUS", System.Data.OleDb.OleDbType.VarWChar, 0, "CURRENT_STATUS"), New System.Data.OleDb.OleDbParameter("DISPATCH_COMPLETE", System.Data.OleDb.OleDbType.[Boolean], 0, "DISPATCH_COMPLETE"), New System.Data.OleDb.OleDbParameter("DROP_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 0, "DROP_ADDRESS"), New System.Data.OleDb.OleDbParameter("DROP_CITY", System.Data.OleDb.OleDbType.VarWChar, 0, "DROP_CITY"), New System.Data.OleDb.OleDbParameter("DROP_DISTANCE", System.Data.OleDb.OleDbType.[Single], 0, "DROP_DISTANCE"), New System.Data.OleDb.OleDbParameter("DROP_LOCATION", System.Data.OleDb.OleDbType.VarWChar, 0, "DROP_LOCATION"), New System.Data.OleDb.OleDbParameter("DROP_RATE", System.Data.OleDb.OleDbType.Currency, 0, "DROP_RATE"), New System.Data.OleDb.OleDbParameter("DROP_STATE", System.Data.OleDb.OleDbType.VarWChar, 0, "DROP_STATE"), New System.Data.OleDb.OleDbParameter("DROP_TIME_ACTUAL", System.Data.OleDb.OleDbType.[Date], 0, "DROP_TIME_ACTUAL"), New System.Data.OleDb.OleDbParameter("DROP_TIME_ESTIMATED", System.Data.OleDb.OleDbType.[Date], 0, "DROP_TIME_ESTIMATED"), New System.Data.OleDb.OleDbParameter("DROP_ZIP", System.Data.OleDb.OleDbType.VarWChar, 0, "DROP_ZIP"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_CODE", System.Data.OleDb.OleDbType.VarWChar, 0, "EMPLOYEE_CODE"), New System.Data.OleDb.OleDbParameter("ESTIMATED_TRANSIT_TIME", System.Data.OleDb.OleDbType.[Single], 0, "ESTIMATED_TRANSIT_TIME"), New System.Data.OleDb.OleDbParameter("EXTRA_MILES", System.Data.OleDb.OleDbType.[Single], 0, "EXTRA_MILES"), New System.Data.OleDb.OleDbParameter("EXTRA_MILES_RATE", System.Data.OleDb.OleDbType.Currency, 0, "EXTRA_MILES_RATE"), New System.Data.OleDb.OleDbParameter("INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 0, "INVOICE_NUMBER"), New System.Data.OleDb.OleDbParameter("PICKUP_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 0, "PICKUP_ADDRESS"), New System.Data.OleDb.OleDbParameter("PICKUP_CITY", System.Data.OleDb.OleDbType.VarWChar, 0, "PICKUP_CITY"), New System.Data.OleDb.OleDbParameter("PICKUP_DISTANCE", System.Data.OleDb.OleDbType.[Single], 0, "PICKUP_DISTANCE"), New System.Data.OleDb.OleDbParameter("PICKUP_LOCATION", System.Data.OleDb.OleDbType.VarWChar, 0, "PICKUP_LOCATION"), New System.Data.OleDb.OleDbParameter("PICKUP_RATE", System.Data.OleDb.OleDbType.Currency, 0, "PICKUP_RATE"), New System.Data.OleDb.OleDbParameter("PICKUP_STATE", System.Data.OleDb.OleDbType.VarWChar, 0, "PICKUP_STATE"), New System.Data.OleDb.OleDbParameter("PICKUP_TIME_ACTUAL", System.Data.OleDb.OleDbType.[Date], 0, "PICKUP_TIME_ACTUAL"), New System.Data.OleDb.OleDbParameter("PICKUP_TIME_ESTIMATED", System.Data.OleDb.OleDbType.[Date], 0, "PICKUP_TIME_ESTIMATED"), New System.Data.OleDb.OleDbParameter("PICKUP_TIME_REQUESTED", System.Data.OleDb.OleDbType.[Date], 0, "PICKUP_TIME_REQUESTED"), New System.Data.OleDb.OleDbParameter("PICKUP_ZIP", System.Data.OleDb.OleDbType.VarWChar, 0, "PICKUP_ZIP"), New System.Data.OleDb.OleDbParameter("PO_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 0, "PO_NUMBER"), New System.Data.OleDb.OleDbParameter("QUEUE_ORDER_CURRENT", System.Data.OleDb.OleDbType.[Single], 0, "QUEUE_ORDER_CURRENT"), New System.Data.OleDb.OleDbParameter("QUEUE_ORDER_NEW", System.Data.OleDb.OleDbType.[Single], 0, "QUEUE_ORDER_NEW"), New System.Data.OleDb.OleDbParameter("TAX_RATE", System.Data.OleDb.OleDbType.[Single], 0, "TAX_RATE"), New System.Data.OleDb.OleDbParameter("TOTAL_DISTANCE", System.Data.OleDb.OleDbType.[Single], 0, "TOTAL_DISTANCE"), New System.Data.OleDb.OleDbParameter("TRUCK_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 0, "TRUCK_NUMBER"), New System.Data.OleDb.OleDbParameter("VEHICLE_BODY", System.Data.OleDb.OleDbType.VarWChar, 0, "VEHICLE_BODY"), New System.Data.OleDb.OleDbParameter("VEHICLE_COLOR", System.Data.OleDb.OleDbType.VarWChar, 0, "VEHICLE_COLOR"), New System.Data.OleDb.OleDbParameter("VEHICLE_DRIVER_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 0, "VEHICLE_DRIVER_NUMBER"), New System.Data.OleDb.OleDbParameter("VEHICLE_DRIVER_STATE", System.Data.OleDb.OleDbType.VarWChar, 0, "VEHICLE_DRIVER_STATE"), New System.Data.OleDb.OleDbParameter("VEHICLE_LICENSE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 0, "VEHICLE_LICENSE_NUMBER"), New System.Data.OleDb.OleDbParameter("VEHICLE_LICENSE_STATE", System.Data.OleDb.OleDbType.VarWChar, 0, "VEHICLE_LICENSE_STATE"), New System.Data.OleDb.OleDbParameter("VEHICLE_LICENSE_TYPE", System.Data.OleDb.OleDbType.VarWChar, 0, "VEHICLE_LICENSE_TYPE"), New System.Data.OleDb.OleDbParameter("VEHICLE_LICENSE_YEAR", System.Data.OleDb.OleDbType.VarWChar, 0, "VEHICLE_LICENSE_YEAR"), New System.Data.OleDb.OleDbParameter("VEHICLE_MAKE", System.Data.OleDb.OleDbType.VarWChar, 0, "VEHICLE_MAKE"), New System.Data.OleDb.OleDbParameter("VEHICLE_MODEL", System.Data.OleDb.OleDbType.VarWChar, 0, "VEHICLE_MODEL"), New System.Data.OleDb.OleDbParameter("VEHICLE_VIN", System.Data.OleDb.OleDbType.VarWChar, 0, "VEHICLE_VIN"), New System.Data.OleDb.OleDbParameter("VEHICLE_YEAR", System.Data.OleDb.OleDbType.VarWChar, 0, "VEHICLE_YEAR"), New System.Data.OleDb.OleDbParameter("ACCT_REFERENCE", System.Data.OleDb.OleDbType.VarWChar, 0, "ACCT_REFERENCE"), New System.Data.OleDb.OleDbParameter("DEPT_RECORD", System.Data.OleDb.OleDbType.VarWChar, 0, "DEPT_RECORD"), New System.Data.OleDb.OleDbParameter("PD_CODE", System.Data.OleDb.OleDbType.VarWChar, 0, "PD_CODE"), New System.Data.OleDb.OleDbParameter("REASON_CODE", System.Data.OleDb.OleDbType.VarWChar, 0, "REASON_CODE"), New System.Data.OleDb.OleDbParameter("ZONE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 0, "ZONE_NUMBER"), New System.Data.OleDb.OleDbParameter("ODOMETER_END", System.Data.OleDb.OleDbType.[Double], 0, "ODOMETER_END"), New System.Data.OleDb.OleDbParameter("ODOMETER_START", System.Data.OleDb.OleDbType.[Double], 0, "ODOMETER_START"), New System.Data.OleDb.OleDbParameter("DISPATCH_LAST_UPDATED", System.Data.OleDb.OleDbType.[Date], 0, "DISPATCH_LAST_UPDATED"), New System.Data.OleDb.OleDbParameter("TDCOM_CALL_ID", System.Data.OleDb.OleDbType.[Integer], 0, "TDCOM_CALL_ID"), New System.Data.OleDb.OleDbParameter("TDCOM_LOGISTICS_ID", System.Data.OleDb.OleDbType.[Integer], 0, "TDCOM_LOGISTICS_ID")})
        '
        'OleDbSelectCommand11
        '
        Me.OleDbSelectCommand11.CommandText = resources.GetString("OleDbSelectCommand11.CommandText")
        Me.OleDbSelectCommand11.Connection = Me.oConnTowAdmin
        '
        'OleDbUpdateCommand6
        '
        Me.OleDbUpdateCommand6.CommandText = resources.GetString("OleDbUpdateCommand6.CommandText")
        Me.OleDbUpdateCommand6.Connection = Me.oConnTowAdmin
        Me.OleDbUpdateCommand6.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("BASE_RATE", System.Data.OleDb.OleDbType.Currency, 0, "BASE_RATE"), New System.Data.OleDb.OleDbParameter("BILLING_NAME", System.Data.OleDb.OleDbType.VarWChar, 0, "BILLING_NAME"), New System.Data.OleDb.OleDbParameter("CALL_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 0, "CALL_NUMBER"), New System.Data.OleDb.OleDbParameter("CALL_TIME", System.Data.OleDb.OleDbType.[Date], 0, "CALL_TIME"), New System.Data.OleDb.OleDbParameter("COMMENTS", System.Data.OleDb.OleDbType.VarWChar, 0, "COMMENTS"), New System.Data.OleDb.OleDbParameter("COMPANY_NAME", System.Data.OleDb.OleDbType.VarWChar, 0, "COMPANY_NAME"), New System.Data.OleDb.OleDbParameter("CONTACT_NAME", System.Data.OleDb.OleDbType.VarWChar, 0, "CONTACT_NAME"), New System.Data.OleDb.OleDbParameter("CONTACT_PHONE", System.Data.OleDb.OleDbType.VarWChar, 0, "CONTACT_PHONE"), New System.Data.OleDb.OleDbParameter("CURRENT_STATUS", System.Data.OleDb.OleDbType.VarWChar, 0, "CURRENT_STATUS"), New System.Data.OleDb.OleDbParameter("DISPATCH_COMPLETE", System.Data.OleDb.OleDbType.[Boolean], 0, "DISPATCH_COMPLETE"), New System.Data.OleDb.OleDbParameter("DROP_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 0, "DROP_ADDRESS"), New System.Data.OleDb.OleDbParameter("DROP_CITY", System.Data.OleDb.OleDbType.VarWChar, 0, "DROP_CITY"), New System.Data.OleDb.OleDbParameter("DROP_DISTANCE", System.Data.OleDb.OleDbType.[Single], 0, "DROP_DISTANCE"), New System.Data.OleDb.OleDbParameter("DROP_LOCATION", System.Data.OleDb.OleDbType.VarWChar, 0, "DROP_LOCATION"), New System.Data.OleDb.OleDbParameter("DROP_RATE", System.Data.OleDb.OleDbType.Currency, 0, "DROP_RATE"), New System.Data.OleDb.OleDbParameter("DROP_STATE", System.Data.OleDb.OleDbType.VarWChar, 0, "DROP_STATE"), New System.Data.OleDb.OleDbParameter("DROP_TIME_ACTUAL", System.Data.OleDb.OleDbType.[Date], 0, "DROP_TIME_ACTUAL"), New System.Data.OleDb.OleDbParameter("DROP_TIME_ESTIMATED", System.Data.OleDb.OleDbType.[Date], 0, "DROP_TIME_ESTIMATED"), New System.Data.OleDb.OleDbParameter("DROP_ZIP", System.Data.OleDb.OleDbType.VarWChar, 0, "DROP_ZIP"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_CODE", System.Data.OleDb.OleDbType.VarWChar, 0, "EMPLOYEE_CODE"), New System.Data.OleDb.OleDbParameter("ESTIMATED_TRANSIT_TIME", System.Data.OleDb.OleDbType.[Single], 0, "ESTIMATED_TRANSIT_TIME"), New System.Data.OleDb.OleDbParameter("EXTRA_MILES", System.Data.OleDb.OleDbType.[Single], 0, "EXTRA_MILES"), New System.Data.OleDb.OleDbParameter("EXTRA_MILES_RATE", System.Data.OleDb.OleDbType.Currency, 0, "EXTRA_MILES_RATE"), New System.Data.OleDb.OleDbParameter("INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 0, "INVOICE_NUMBER"), New System.Data.OleDb.OleDbParameter("PICKUP_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 0, "PICKUP_ADDRESS"), New System.Data.OleDb.OleDbParameter("PICKUP_CITY", System.Data.OleDb.OleDbType.VarWChar, 0, "PICKUP_CITY"), New System.Data.OleDb.OleDbParameter("PICKUP_DISTANCE", System.Data.OleDb.OleDbType.[Single], 0, "PICKUP_DISTANCE"), New System.Data.OleDb.OleDbParameter("PICKUP_LOCATION", System.Data.OleDb.OleDbType.VarWChar, 0, "PICKUP_LOCATION"), New System.Data.OleDb.OleDbParameter("PICKUP_RATE", System.Data.OleDb.OleDbType.Currency, 0, "PICKUP_RATE"), New System.Data.OleDb.OleDbParameter("PICKUP_STATE", System.Data.OleDb.OleDbType.VarWChar, 0, "PICKUP_STATE"), New System.Data.OleDb.OleDbParameter("PICKUP_TIME_ACTUAL", System.Data.OleDb.OleDbType.[Date], 0, "PICKUP_TIME_ACTUAL"), New System.Data.OleDb.OleDbParameter("PICKUP_TIME_ESTIMATED", System.Data.OleDb.OleDbType.[Date], 0, "PICKUP_TIME_ESTIMATED"), New System.Data.OleDb.OleDbParameter("PICKUP_TIME_REQUESTED", System.Data.OleDb.OleDbType.[Date], 0, "PICKUP_TIME_REQUESTED"), New System.Data.OleDb.OleDbParameter("PICKUP_ZIP", System.Data.OleDb.OleDbType.VarWChar, 0, "PICKUP_ZIP"), New System.Data.OleDb.OleDbParameter("PO_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 0, "PO_NUMBER"), New System.Data.OleDb.OleDbParameter("QUEUE_ORDER_CURRENT", System.Data.OleDb.OleDbType.[Single], 0, "QUEUE_ORDER_CURRENT"), New System.Data.OleDb.OleDbParameter("QUEUE_ORDER_NEW", System.Data.OleDb.OleDbType.[Single], 0, "QUEUE_ORDER_NEW"), New System.Data.OleDb.OleDbParameter("TAX_RATE", System.Data.OleDb.OleDbType.[Single], 0, "TAX_RATE"), New System.Data.OleDb.OleDbParameter("TOTAL_DISTANCE", System.Data.OleDb.OleDbType.[Single], 0, "TOTAL_DISTANCE"), New System.Data.OleDb.OleDbParameter("TRUCK_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 0, "TRUCK_NUMBER"), New System.Data.OleDb.OleDbParameter("VEHICLE_BODY", System.Data.OleDb.OleDbType.VarWChar, 0, "VEHICLE_BODY"), New System.Data.OleDb.OleDbParameter("VEHICLE_COLOR", System.Data.OleDb.OleDbType.VarWChar, 0, "VEHICLE_COLOR"), New System.Data.OleDb.OleDbParameter("VEHICLE_DRIVER_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 0, "VEHICLE_DRIVER_NUMBER"), New System.Data.OleDb.OleDbParameter("VEHICLE_DRIVER_STATE", System.Data.OleDb.OleDbType.VarWChar, 0, "VEHICLE_DRIVER_STATE"), New System.Data.OleDb.OleDbParameter("VEHICLE_LICENSE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 0, "VEHICLE_LICENSE_NUMBER"), New System.Data.OleDb.OleDbParameter("VEHICLE_LICENSE_STATE", System.Data.OleDb.OleDbType.VarWChar, 0, "VEHICLE_LICENSE_STATE"), New System.Data.OleDb.OleDbParameter("VEHICLE_LICENSE_TYPE", System.Data.OleDb.OleDbType.VarWChar, 0, "VEHICLE_LICENSE_TYPE"), New System.Data.OleDb.OleDbParameter("VEHICLE_LICENSE_YEAR", System.Data.OleDb.OleDbType.VarWChar, 0, "VEHICLE_LICENSE_YEAR"), New System.Data.OleDb.OleDbParameter("VEHICLE_MAKE", System.Data.OleDb.OleDbType.VarWChar, 0, "VEHICLE_MAKE"), New System.Data.OleDb.OleDbParameter("VEHICLE_MODEL", System.Data.OleDb.OleDbType.VarWChar, 0, "VEHICLE_MODEL"), New System.Data.OleDb.OleDbParameter("VEHICLE_VIN", System.Data.OleDb.OleDbType.VarWChar, 0, "VEHICLE_VIN"), New System.Data.OleDb.OleDbParameter("VEHICLE_YEAR", System.Data.OleDb.OleDbType.VarWChar, 0, "VEHICLE_YEAR"), New System.Data.OleDb.OleDbParameter("ACCT_REFERENCE", System.Data.OleDb.OleDbType.VarWChar, 0, "ACCT_REFERENCE"), New System.Data.OleDb.OleDbParameter("DEPT_RECORD", System.Data.OleDb.OleDbType.VarWChar, 0, "DEPT_RECORD"), New System.Data.OleDb.OleDbParameter("PD_CODE", System.Data.OleDb.OleDbType.VarWChar, 0, "PD_CODE"), New System.Data.OleDb.OleDbParameter("REASON_CODE", System.Data.OleDb.OleDbType.VarWChar, 0, "REASON_CODE"), New System.Data.OleDb.OleDbParameter("ZONE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 0, "ZONE_NUMBER"), New System.Data.OleDb.OleDbParameter("ODOMETER_END", System.Data.OleDb.OleDbType.[Double], 0, "ODOMETER_END"), New System.Data.OleDb.OleDbParameter("ODOMETER_START", System.Data.OleDb.OleDbType.[Double], 0, "ODOMETER_START"), New System.Data.OleDb.OleDbParameter("DISPATCH_LAST_UPDATED", System.Data.OleDb.OleDbType.[Date], 0, "DISPATCH_LAST_UPDATED"), New System.Data.OleDb.OleDbParameter("TDCOM_CALL_ID", System.Data.OleDb.OleDbType.[Integer], 0, "TDCOM_CALL_ID"), New System.Data.OleDb.OleDbParameter("TDCOM_LOGISTICS_ID", System.Data.OleDb.OleDbType.[Integer], 0, "TDCOM_LOGISTICS_ID"), New System.Data.OleDb.OleDbParameter("Original_CALL_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CALL_NUMBER", System.Data.DataRowVersion.Original, Nothing)})
        '
        'DS_tbl_DISPATCH1
        '
        Me.DS_tbl_DISPATCH1.DataSetName = "DS_tbl_DISPATCH"
        Me.DS_tbl_DISPATCH1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_DISPATCH1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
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
        Me.OleDbDeleteCommand11.CommandText = "DELETE FROM `tbl_RC_DATA` WHERE ((`RC_DATA_ID` = ?))"
        Me.OleDbDeleteCommand11.Connection = Me.oConnTowAdmin
        Me.OleDbDeleteCommand11.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_RC_DATA_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "RC_DATA_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbInsertCommand11
        '
        Me.OleDbInsertCommand11.CommandText = resources.GetString("OleDbInsertCommand11.CommandText")
        Me.OleDbInsertCommand11.Connection = Me.oConnTowAdmin
        Me.OleDbInsertCommand11.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("RC_DATA_ACCT_REFERENCE", System.Data.OleDb.OleDbType.VarWChar, 0, "RC_DATA_ACCT_REFERENCE"), New System.Data.OleDb.OleDbParameter("RC_DATA_CONDITION", System.Data.OleDb.OleDbType.VarWChar, 0, "RC_DATA_CONDITION"), New System.Data.OleDb.OleDbParameter("RC_DATA_DEPT_RECORD", System.Data.OleDb.OleDbType.VarWChar, 0, "RC_DATA_DEPT_RECORD"), New System.Data.OleDb.OleDbParameter("RC_DATA_DSP_CALL", System.Data.OleDb.OleDbType.VarWChar, 0, "RC_DATA_DSP_CALL"), New System.Data.OleDb.OleDbParameter("RC_DATA_HASKEYS", System.Data.OleDb.OleDbType.[Boolean], 0, "RC_DATA_HASKEYS"), New System.Data.OleDb.OleDbParameter("RC_DATA_IMP_INVOICE", System.Data.OleDb.OleDbType.VarWChar, 0, "RC_DATA_IMP_INVOICE"), New System.Data.OleDb.OleDbParameter("RC_DATA_PD_CODE", System.Data.OleDb.OleDbType.VarWChar, 0, "RC_DATA_PD_CODE"), New System.Data.OleDb.OleDbParameter("RC_DATA_REASON_CODE", System.Data.OleDb.OleDbType.VarWChar, 0, "RC_DATA_REASON_CODE"), New System.Data.OleDb.OleDbParameter("RC_DATA_STD_INVOICE", System.Data.OleDb.OleDbType.VarWChar, 0, "RC_DATA_STD_INVOICE"), New System.Data.OleDb.OleDbParameter("RC_DATA_ZONE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 0, "RC_DATA_ZONE_NUMBER"), New System.Data.OleDb.OleDbParameter("RC_DATA_COLLECTION_DATE", System.Data.OleDb.OleDbType.[Date], 0, "RC_DATA_COLLECTION_DATE"), New System.Data.OleDb.OleDbParameter("RC_DATA_COLLECTION_READY", System.Data.OleDb.OleDbType.[Boolean], 0, "RC_DATA_COLLECTION_READY"), New System.Data.OleDb.OleDbParameter("RC_DATA_TOW_METHOD", System.Data.OleDb.OleDbType.VarWChar, 0, "RC_DATA_TOW_METHOD"), New System.Data.OleDb.OleDbParameter("RC_DATA_RECEIPT_COMMENT", System.Data.OleDb.OleDbType.VarWChar, 0, "RC_DATA_RECEIPT_COMMENT"), New System.Data.OleDb.OleDbParameter("RC_DATA_COLLECTION_AMOUNT", System.Data.OleDb.OleDbType.Currency, 0, "RC_DATA_COLLECTION_AMOUNT")})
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
        Me.OleDbUpdateCommand11.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("RC_DATA_ACCT_REFERENCE", System.Data.OleDb.OleDbType.VarWChar, 0, "RC_DATA_ACCT_REFERENCE"), New System.Data.OleDb.OleDbParameter("RC_DATA_CONDITION", System.Data.OleDb.OleDbType.VarWChar, 0, "RC_DATA_CONDITION"), New System.Data.OleDb.OleDbParameter("RC_DATA_DEPT_RECORD", System.Data.OleDb.OleDbType.VarWChar, 0, "RC_DATA_DEPT_RECORD"), New System.Data.OleDb.OleDbParameter("RC_DATA_DSP_CALL", System.Data.OleDb.OleDbType.VarWChar, 0, "RC_DATA_DSP_CALL"), New System.Data.OleDb.OleDbParameter("RC_DATA_HASKEYS", System.Data.OleDb.OleDbType.[Boolean], 0, "RC_DATA_HASKEYS"), New System.Data.OleDb.OleDbParameter("RC_DATA_IMP_INVOICE", System.Data.OleDb.OleDbType.VarWChar, 0, "RC_DATA_IMP_INVOICE"), New System.Data.OleDb.OleDbParameter("RC_DATA_PD_CODE", System.Data.OleDb.OleDbType.VarWChar, 0, "RC_DATA_PD_CODE"), New System.Data.OleDb.OleDbParameter("RC_DATA_REASON_CODE", System.Data.OleDb.OleDbType.VarWChar, 0, "RC_DATA_REASON_CODE"), New System.Data.OleDb.OleDbParameter("RC_DATA_STD_INVOICE", System.Data.OleDb.OleDbType.VarWChar, 0, "RC_DATA_STD_INVOICE"), New System.Data.OleDb.OleDbParameter("RC_DATA_ZONE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 0, "RC_DATA_ZONE_NUMBER"), New System.Data.OleDb.OleDbParameter("RC_DATA_COLLECTION_DATE", System.Data.OleDb.OleDbType.[Date], 0, "RC_DATA_COLLECTION_DATE"), New System.Data.OleDb.OleDbParameter("RC_DATA_COLLECTION_READY", System.Data.OleDb.OleDbType.[Boolean], 0, "RC_DATA_COLLECTION_READY"), New System.Data.OleDb.OleDbParameter("RC_DATA_TOW_METHOD", System.Data.OleDb.OleDbType.VarWChar, 0, "RC_DATA_TOW_METHOD"), New System.Data.OleDb.OleDbParameter("RC_DATA_RECEIPT_COMMENT", System.Data.OleDb.OleDbType.VarWChar, 0, "RC_DATA_RECEIPT_COMMENT"), New System.Data.OleDb.OleDbParameter("RC_DATA_COLLECTION_AMOUNT", System.Data.OleDb.OleDbType.Currency, 0, "RC_DATA_COLLECTION_AMOUNT"), New System.Data.OleDb.OleDbParameter("Original_RC_DATA_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "RC_DATA_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'DS_tbl_RC_DATA1
        '
        Me.DS_tbl_RC_DATA1.DataSetName = "DS_tbl_RC_DATA"
        Me.DS_tbl_RC_DATA1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_RC_DATA1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DA_tbl_WS_TOWWEB
        '
        Me.DA_tbl_WS_TOWWEB.DeleteCommand = Me.OleDbDeleteCommand3
        Me.DA_tbl_WS_TOWWEB.InsertCommand = Me.OleDbInsertCommand3
        Me.DA_tbl_WS_TOWWEB.SelectCommand = Me.OleDbSelectCommand18
        Me.DA_tbl_WS_TOWWEB.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_WS_TOWWEB", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("WS_TOWWEB_AUCTION_ACTIVE", "WS_TOWWEB_AUCTION_ACTIVE"), New System.Data.Common.DataColumnMapping("WS_TOWWEB_AUCTION_ADDRESS", "WS_TOWWEB_AUCTION_ADDRESS"), New System.Data.Common.DataColumnMapping("WS_TOWWEB_AUCTION_CITY", "WS_TOWWEB_AUCTION_CITY"), New System.Data.Common.DataColumnMapping("WS_TOWWEB_AUCTION_COUNTY", "WS_TOWWEB_AUCTION_COUNTY"), New System.Data.Common.DataColumnMapping("WS_TOWWEB_AUCTION_STATE", "WS_TOWWEB_AUCTION_STATE"), New System.Data.Common.DataColumnMapping("WS_TOWWEB_AUCTION_ZIP", "WS_TOWWEB_AUCTION_ZIP"), New System.Data.Common.DataColumnMapping("WS_TOWWEB_COMPANY_NAME", "WS_TOWWEB_COMPANY_NAME"), New System.Data.Common.DataColumnMapping("WS_TOWWEB_COMPANY_PHONE", "WS_TOWWEB_COMPANY_PHONE"), New System.Data.Common.DataColumnMapping("WS_TOWWEB_ID", "WS_TOWWEB_ID"), New System.Data.Common.DataColumnMapping("WS_TOWWEB_MEMBER", "WS_TOWWEB_MEMBER"), New System.Data.Common.DataColumnMapping("WS_TOWWEB_MEMBER_ID", "WS_TOWWEB_MEMBER_ID"), New System.Data.Common.DataColumnMapping("WS_TOWWEB_LAST_SYNC", "WS_TOWWEB_LAST_SYNC")})})
        Me.DA_tbl_WS_TOWWEB.UpdateCommand = Me.OleDbUpdateCommand3
        '
        'OleDbDeleteCommand3
        '
        Me.OleDbDeleteCommand3.CommandText = "DELETE FROM tbl_WS_TOWWEB" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "WHERE        (WS_TOWWEB_ID = ?)"
        Me.OleDbDeleteCommand3.Connection = Me.oConnTowAdmin
        Me.OleDbDeleteCommand3.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("WS_TOWWEB_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "WS_TOWWEB_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbInsertCommand3
        '
        Me.OleDbInsertCommand3.CommandText = resources.GetString("OleDbInsertCommand3.CommandText")
        Me.OleDbInsertCommand3.Connection = Me.oConnTowAdmin
        Me.OleDbInsertCommand3.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("WS_TOWWEB_AUCTION_ACTIVE", System.Data.OleDb.OleDbType.[Boolean], 2, "WS_TOWWEB_AUCTION_ACTIVE"), New System.Data.OleDb.OleDbParameter("WS_TOWWEB_AUCTION_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 50, "WS_TOWWEB_AUCTION_ADDRESS"), New System.Data.OleDb.OleDbParameter("WS_TOWWEB_AUCTION_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "WS_TOWWEB_AUCTION_CITY"), New System.Data.OleDb.OleDbParameter("WS_TOWWEB_AUCTION_COUNTY", System.Data.OleDb.OleDbType.VarWChar, 50, "WS_TOWWEB_AUCTION_COUNTY"), New System.Data.OleDb.OleDbParameter("WS_TOWWEB_AUCTION_STATE", System.Data.OleDb.OleDbType.VarWChar, 50, "WS_TOWWEB_AUCTION_STATE"), New System.Data.OleDb.OleDbParameter("WS_TOWWEB_AUCTION_ZIP", System.Data.OleDb.OleDbType.VarWChar, 50, "WS_TOWWEB_AUCTION_ZIP"), New System.Data.OleDb.OleDbParameter("WS_TOWWEB_COMPANY_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, "WS_TOWWEB_COMPANY_NAME"), New System.Data.OleDb.OleDbParameter("WS_TOWWEB_COMPANY_PHONE", System.Data.OleDb.OleDbType.VarWChar, 50, "WS_TOWWEB_COMPANY_PHONE"), New System.Data.OleDb.OleDbParameter("WS_TOWWEB_MEMBER", System.Data.OleDb.OleDbType.[Boolean], 2, "WS_TOWWEB_MEMBER"), New System.Data.OleDb.OleDbParameter("WS_TOWWEB_MEMBER_ID", System.Data.OleDb.OleDbType.VarWChar, 25, "WS_TOWWEB_MEMBER_ID"), New System.Data.OleDb.OleDbParameter("WS_TOWWEB_LAST_SYNC", System.Data.OleDb.OleDbType.[Date], 0, "WS_TOWWEB_LAST_SYNC")})
        '
        'OleDbSelectCommand18
        '
        Me.OleDbSelectCommand18.CommandText = resources.GetString("OleDbSelectCommand18.CommandText")
        Me.OleDbSelectCommand18.Connection = Me.oConnTowAdmin
        '
        'OleDbUpdateCommand3
        '
        Me.OleDbUpdateCommand3.CommandText = resources.GetString("OleDbUpdateCommand3.CommandText")
        Me.OleDbUpdateCommand3.Connection = Me.oConnTowAdmin
        Me.OleDbUpdateCommand3.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("WS_TOWWEB_AUCTION_ACTIVE", System.Data.OleDb.OleDbType.[Boolean], 2, "WS_TOWWEB_AUCTION_ACTIVE"), New System.Data.OleDb.OleDbParameter("WS_TOWWEB_AUCTION_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 50, "WS_TOWWEB_AUCTION_ADDRESS"), New System.Data.OleDb.OleDbParameter("WS_TOWWEB_AUCTION_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "WS_TOWWEB_AUCTION_CITY"), New System.Data.OleDb.OleDbParameter("WS_TOWWEB_AUCTION_COUNTY", System.Data.OleDb.OleDbType.VarWChar, 50, "WS_TOWWEB_AUCTION_COUNTY"), New System.Data.OleDb.OleDbParameter("WS_TOWWEB_AUCTION_STATE", System.Data.OleDb.OleDbType.VarWChar, 50, "WS_TOWWEB_AUCTION_STATE"), New System.Data.OleDb.OleDbParameter("WS_TOWWEB_AUCTION_ZIP", System.Data.OleDb.OleDbType.VarWChar, 50, "WS_TOWWEB_AUCTION_ZIP"), New System.Data.OleDb.OleDbParameter("WS_TOWWEB_COMPANY_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, "WS_TOWWEB_COMPANY_NAME"), New System.Data.OleDb.OleDbParameter("WS_TOWWEB_COMPANY_PHONE", System.Data.OleDb.OleDbType.VarWChar, 50, "WS_TOWWEB_COMPANY_PHONE"), New System.Data.OleDb.OleDbParameter("WS_TOWWEB_MEMBER", System.Data.OleDb.OleDbType.[Boolean], 2, "WS_TOWWEB_MEMBER"), New System.Data.OleDb.OleDbParameter("WS_TOWWEB_MEMBER_ID", System.Data.OleDb.OleDbType.VarWChar, 25, "WS_TOWWEB_MEMBER_ID"), New System.Data.OleDb.OleDbParameter("WS_TOWWEB_LAST_SYNC", System.Data.OleDb.OleDbType.[Date], 0, "WS_TOWWEB_LAST_SYNC"), New System.Data.OleDb.OleDbParameter("Original_WS_TOWWEB_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "WS_TOWWEB_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'DS_tbl_WS_TOWWEB1
        '
        Me.DS_tbl_WS_TOWWEB1.DataSetName = "DS_tbl_WS_TOWWEB"
        Me.DS_tbl_WS_TOWWEB1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_WS_TOWWEB1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DA_tbl_EMPLOYEE
        '
        Me.DA_tbl_EMPLOYEE.DeleteCommand = Me.OleDbDeleteCommand8
        Me.DA_tbl_EMPLOYEE.InsertCommand = Me.OleDbInsertCommand8
        Me.DA_tbl_EMPLOYEE.SelectCommand = Me.OleDbSelectCommand8
        Me.DA_tbl_EMPLOYEE.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_EMPLOYEE", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("EMPLOYEE_CODE", "EMPLOYEE_CODE"), New System.Data.Common.DataColumnMapping("EMPLOYEE_NAME", "EMPLOYEE_NAME"), New System.Data.Common.DataColumnMapping("EMPLOYEE_HOME_NUMBER", "EMPLOYEE_HOME_NUMBER"), New System.Data.Common.DataColumnMapping("EMPLOYEE_ADDRESS", "EMPLOYEE_ADDRESS"), New System.Data.Common.DataColumnMapping("EMPLOYEE_CITY", "EMPLOYEE_CITY"), New System.Data.Common.DataColumnMapping("EMPLOYEE_STATE", "EMPLOYEE_STATE"), New System.Data.Common.DataColumnMapping("EMPLOYEE_ZIP", "EMPLOYEE_ZIP"), New System.Data.Common.DataColumnMapping("EMPLOYEE_LICENSE", "EMPLOYEE_LICENSE"), New System.Data.Common.DataColumnMapping("EMPLOYEE_CONTACT", "EMPLOYEE_CONTACT"), New System.Data.Common.DataColumnMapping("EMPLOYEE_CONTACT_NUMBER", "EMPLOYEE_CONTACT_NUMBER"), New System.Data.Common.DataColumnMapping("COMMENTS", "COMMENTS"), New System.Data.Common.DataColumnMapping("INACTIVE", "INACTIVE"), New System.Data.Common.DataColumnMapping("EMPLOYEE_TEXT_ENABLED", "EMPLOYEE_TEXT_ENABLED"), New System.Data.Common.DataColumnMapping("EMPLOYEE_TEXT_NUMBER", "EMPLOYEE_TEXT_NUMBER"), New System.Data.Common.DataColumnMapping("EMPLOYEE_RATE", "EMPLOYEE_RATE"), New System.Data.Common.DataColumnMapping("EMPLOYEE_TDCOM_ID", "EMPLOYEE_TDCOM_ID")})})
        Me.DA_tbl_EMPLOYEE.UpdateCommand = Me.OleDbUpdateCommand8
        '
        'OleDbDeleteCommand8
        '
        Me.OleDbDeleteCommand8.CommandText = "DELETE FROM tbl_EMPLOYEE" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "WHERE        (EMPLOYEE_CODE = ?)"
        Me.OleDbDeleteCommand8.Connection = Me.oConnTowAdmin
        Me.OleDbDeleteCommand8.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("EMPLOYEE_CODE", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "EMPLOYEE_CODE", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbInsertCommand8
        '
        Me.OleDbInsertCommand8.CommandText = resources.GetString("OleDbInsertCommand8.CommandText")
        Me.OleDbInsertCommand8.Connection = Me.oConnTowAdmin
        Me.OleDbInsertCommand8.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("EMPLOYEE_CODE", System.Data.OleDb.OleDbType.VarWChar, 50, "EMPLOYEE_CODE"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_NAME", System.Data.OleDb.OleDbType.VarWChar, 150, "EMPLOYEE_NAME"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_HOME_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "EMPLOYEE_HOME_NUMBER"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 150, "EMPLOYEE_ADDRESS"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_CITY", System.Data.OleDb.OleDbType.VarWChar, 75, "EMPLOYEE_CITY"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_STATE", System.Data.OleDb.OleDbType.VarWChar, 25, "EMPLOYEE_STATE"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_ZIP", System.Data.OleDb.OleDbType.VarWChar, 20, "EMPLOYEE_ZIP"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_LICENSE", System.Data.OleDb.OleDbType.VarWChar, 50, "EMPLOYEE_LICENSE"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_CONTACT", System.Data.OleDb.OleDbType.VarWChar, 150, "EMPLOYEE_CONTACT"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_CONTACT_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "EMPLOYEE_CONTACT_NUMBER"), New System.Data.OleDb.OleDbParameter("COMMENTS", System.Data.OleDb.OleDbType.VarWChar, 255, "COMMENTS"), New System.Data.OleDb.OleDbParameter("INACTIVE", System.Data.OleDb.OleDbType.[Boolean], 2, "INACTIVE"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_TEXT_ENABLED", System.Data.OleDb.OleDbType.[Boolean], 2, "EMPLOYEE_TEXT_ENABLED"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_TEXT_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "EMPLOYEE_TEXT_NUMBER"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_RATE", System.Data.OleDb.OleDbType.[Integer], 0, "EMPLOYEE_RATE"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_TDCOM_ID", System.Data.OleDb.OleDbType.[Integer], 0, "EMPLOYEE_TDCOM_ID")})
        '
        'OleDbSelectCommand8
        '
        Me.OleDbSelectCommand8.CommandText = resources.GetString("OleDbSelectCommand8.CommandText")
        Me.OleDbSelectCommand8.Connection = Me.oConnTowAdmin
        '
        'OleDbUpdateCommand8
        '
        Me.OleDbUpdateCommand8.CommandText = resources.GetString("OleDbUpdateCommand8.CommandText")
        Me.OleDbUpdateCommand8.Connection = Me.oConnTowAdmin
        Me.OleDbUpdateCommand8.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("EMPLOYEE_CODE", System.Data.OleDb.OleDbType.VarWChar, 50, "EMPLOYEE_CODE"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_NAME", System.Data.OleDb.OleDbType.VarWChar, 150, "EMPLOYEE_NAME"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_HOME_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "EMPLOYEE_HOME_NUMBER"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 150, "EMPLOYEE_ADDRESS"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_CITY", System.Data.OleDb.OleDbType.VarWChar, 75, "EMPLOYEE_CITY"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_STATE", System.Data.OleDb.OleDbType.VarWChar, 25, "EMPLOYEE_STATE"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_ZIP", System.Data.OleDb.OleDbType.VarWChar, 20, "EMPLOYEE_ZIP"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_LICENSE", System.Data.OleDb.OleDbType.VarWChar, 50, "EMPLOYEE_LICENSE"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_CONTACT", System.Data.OleDb.OleDbType.VarWChar, 150, "EMPLOYEE_CONTACT"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_CONTACT_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "EMPLOYEE_CONTACT_NUMBER"), New System.Data.OleDb.OleDbParameter("COMMENTS", System.Data.OleDb.OleDbType.VarWChar, 255, "COMMENTS"), New System.Data.OleDb.OleDbParameter("INACTIVE", System.Data.OleDb.OleDbType.[Boolean], 2, "INACTIVE"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_TEXT_ENABLED", System.Data.OleDb.OleDbType.[Boolean], 2, "EMPLOYEE_TEXT_ENABLED"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_TEXT_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "EMPLOYEE_TEXT_NUMBER"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_RATE", System.Data.OleDb.OleDbType.[Integer], 0, "EMPLOYEE_RATE"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_TDCOM_ID", System.Data.OleDb.OleDbType.[Integer], 0, "EMPLOYEE_TDCOM_ID"), New System.Data.OleDb.OleDbParameter("Original_EMPLOYEE_CODE", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "EMPLOYEE_CODE", System.Data.DataRowVersion.Original, Nothing)})
        '
        'DS_tbl_TRUCK1
        '
        Me.DS_tbl_TRUCK1.DataSetName = "DS_tbl_TRUCK"
        Me.DS_tbl_TRUCK1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_TRUCK1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DS_tbl_EMPLOYEE1
        '
        Me.DS_tbl_EMPLOYEE1.DataSetName = "DS_tbl_EMPLOYEE"
        Me.DS_tbl_EMPLOYEE1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_EMPLOYEE1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DA_tbl_TRUCK
        '
        Me.DA_tbl_TRUCK.DeleteCommand = Me.OleDbDeleteCommand9
        Me.DA_tbl_TRUCK.InsertCommand = Me.OleDbInsertCommand9
        Me.DA_tbl_TRUCK.SelectCommand = Me.OleDbSelectCommand9
        Me.DA_tbl_TRUCK.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_TRUCK", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("TRUCK_NUMBER", "TRUCK_NUMBER"), New System.Data.Common.DataColumnMapping("TRUCK_VIN", "TRUCK_VIN"), New System.Data.Common.DataColumnMapping("TRUCK_MAKE", "TRUCK_MAKE"), New System.Data.Common.DataColumnMapping("TRUCK_MODEL", "TRUCK_MODEL"), New System.Data.Common.DataColumnMapping("TRUCK_YEAR", "TRUCK_YEAR"), New System.Data.Common.DataColumnMapping("TRUCK_BODY", "TRUCK_BODY"), New System.Data.Common.DataColumnMapping("TRUCK_COLOR", "TRUCK_COLOR"), New System.Data.Common.DataColumnMapping("TRUCK_LICENSE_NUMBER", "TRUCK_LICENSE_NUMBER"), New System.Data.Common.DataColumnMapping("TRUCK_LICENSE_STATE", "TRUCK_LICENSE_STATE"), New System.Data.Common.DataColumnMapping("TRUCK_LICENSE_YEAR", "TRUCK_LICENSE_YEAR"), New System.Data.Common.DataColumnMapping("TRUCK_LICENSE_TYPE", "TRUCK_LICENSE_TYPE"), New System.Data.Common.DataColumnMapping("TRUCK_COMMENTS", "TRUCK_COMMENTS"), New System.Data.Common.DataColumnMapping("INACTIVE", "INACTIVE"), New System.Data.Common.DataColumnMapping("TRUCK_TDCOM_ID", "TRUCK_TDCOM_ID")})})
        Me.DA_tbl_TRUCK.UpdateCommand = Me.OleDbUpdateCommand9
        '
        'OleDbDeleteCommand9
        '
        Me.OleDbDeleteCommand9.CommandText = "DELETE FROM tbl_TRUCK" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "WHERE        (TRUCK_NUMBER = ?)"
        Me.OleDbDeleteCommand9.Connection = Me.oConnTowAdmin
        Me.OleDbDeleteCommand9.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("TRUCK_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "TRUCK_NUMBER", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbInsertCommand9
        '
        Me.OleDbInsertCommand9.CommandText = resources.GetString("OleDbInsertCommand9.CommandText")
        Me.OleDbInsertCommand9.Connection = Me.oConnTowAdmin
        Me.OleDbInsertCommand9.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("TRUCK_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "TRUCK_NUMBER"), New System.Data.OleDb.OleDbParameter("TRUCK_VIN", System.Data.OleDb.OleDbType.VarWChar, 50, "TRUCK_VIN"), New System.Data.OleDb.OleDbParameter("TRUCK_MAKE", System.Data.OleDb.OleDbType.VarWChar, 50, "TRUCK_MAKE"), New System.Data.OleDb.OleDbParameter("TRUCK_MODEL", System.Data.OleDb.OleDbType.VarWChar, 50, "TRUCK_MODEL"), New System.Data.OleDb.OleDbParameter("TRUCK_YEAR", System.Data.OleDb.OleDbType.VarWChar, 50, "TRUCK_YEAR"), New System.Data.OleDb.OleDbParameter("TRUCK_BODY", System.Data.OleDb.OleDbType.VarWChar, 50, "TRUCK_BODY"), New System.Data.OleDb.OleDbParameter("TRUCK_COLOR", System.Data.OleDb.OleDbType.VarWChar, 50, "TRUCK_COLOR"), New System.Data.OleDb.OleDbParameter("TRUCK_LICENSE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "TRUCK_LICENSE_NUMBER"), New System.Data.OleDb.OleDbParameter("TRUCK_LICENSE_STATE", System.Data.OleDb.OleDbType.VarWChar, 50, "TRUCK_LICENSE_STATE"), New System.Data.OleDb.OleDbParameter("TRUCK_LICENSE_YEAR", System.Data.OleDb.OleDbType.VarWChar, 50, "TRUCK_LICENSE_YEAR"), New System.Data.OleDb.OleDbParameter("TRUCK_LICENSE_TYPE", System.Data.OleDb.OleDbType.VarWChar, 50, "TRUCK_LICENSE_TYPE"), New System.Data.OleDb.OleDbParameter("TRUCK_COMMENTS", System.Data.OleDb.OleDbType.VarWChar, 255, "TRUCK_COMMENTS"), New System.Data.OleDb.OleDbParameter("INACTIVE", System.Data.OleDb.OleDbType.[Boolean], 2, "INACTIVE"), New System.Data.OleDb.OleDbParameter("TRUCK_TDCOM_ID", System.Data.OleDb.OleDbType.[Integer], 0, "TRUCK_TDCOM_ID")})
        '
        'OleDbSelectCommand9
        '
        Me.OleDbSelectCommand9.CommandText = resources.GetString("OleDbSelectCommand9.CommandText")
        Me.OleDbSelectCommand9.Connection = Me.oConnTowAdmin
        '
        'OleDbUpdateCommand9
        '
        Me.OleDbUpdateCommand9.CommandText = resources.GetString("OleDbUpdateCommand9.CommandText")
        Me.OleDbUpdateCommand9.Connection = Me.oConnTowAdmin
        Me.OleDbUpdateCommand9.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("TRUCK_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "TRUCK_NUMBER"), New System.Data.OleDb.OleDbParameter("TRUCK_VIN", System.Data.OleDb.OleDbType.VarWChar, 50, "TRUCK_VIN"), New System.Data.OleDb.OleDbParameter("TRUCK_MAKE", System.Data.OleDb.OleDbType.VarWChar, 50, "TRUCK_MAKE"), New System.Data.OleDb.OleDbParameter("TRUCK_MODEL", System.Data.OleDb.OleDbType.VarWChar, 50, "TRUCK_MODEL"), New System.Data.OleDb.OleDbParameter("TRUCK_YEAR", System.Data.OleDb.OleDbType.VarWChar, 50, "TRUCK_YEAR"), New System.Data.OleDb.OleDbParameter("TRUCK_BODY", System.Data.OleDb.OleDbType.VarWChar, 50, "TRUCK_BODY"), New System.Data.OleDb.OleDbParameter("TRUCK_COLOR", System.Data.OleDb.OleDbType.VarWChar, 50, "TRUCK_COLOR"), New System.Data.OleDb.OleDbParameter("TRUCK_LICENSE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "TRUCK_LICENSE_NUMBER"), New System.Data.OleDb.OleDbParameter("TRUCK_LICENSE_STATE", System.Data.OleDb.OleDbType.VarWChar, 50, "TRUCK_LICENSE_STATE"), New System.Data.OleDb.OleDbParameter("TRUCK_LICENSE_YEAR", System.Data.OleDb.OleDbType.VarWChar, 50, "TRUCK_LICENSE_YEAR"), New System.Data.OleDb.OleDbParameter("TRUCK_LICENSE_TYPE", System.Data.OleDb.OleDbType.VarWChar, 50, "TRUCK_LICENSE_TYPE"), New System.Data.OleDb.OleDbParameter("TRUCK_COMMENTS", System.Data.OleDb.OleDbType.VarWChar, 255, "TRUCK_COMMENTS"), New System.Data.OleDb.OleDbParameter("INACTIVE", System.Data.OleDb.OleDbType.[Boolean], 2, "INACTIVE"), New System.Data.OleDb.OleDbParameter("TRUCK_TDCOM_ID", System.Data.OleDb.OleDbType.[Integer], 0, "TRUCK_TDCOM_ID"), New System.Data.OleDb.OleDbParameter("Original_TRUCK_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "TRUCK_NUMBER", System.Data.DataRowVersion.Original, Nothing)})
        '
        'ResourceThreads
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(292, 273)
        Me.Name = "ResourceThreads"
        Me.ShowInTaskbar = False
        Me.Text = "Tow Admin Resource Thread"
        CType(Me.DS_DSP_Find1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_Tasks1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_COUNT_qry_IMPOUND_INFO1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_COUNT_qry_TRANSPORT_INFO1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_COUNT_tbl_DISPATCH1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_COUNT_tbl_TASKS1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_TASKS1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_TXTMSGS1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_IMPOUNDS1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_TASKS2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_DISPATCH1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_RC_DATA1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_WS_TOWWEB1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_TRUCK1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_EMPLOYEE1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
