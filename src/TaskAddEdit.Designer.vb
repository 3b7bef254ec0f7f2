<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TaskAddEdit
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If components IsNot Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents OleDbConnection1 As System.Data.OleDb.OleDbConnection
    Friend WithEvents DA_Tasks As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents DS_Tasks1 As TowAdmin.DS_Tasks
    Friend WithEvents pnlBase1 As System.Windows.Forms.Panel
    Friend WithEvents pnlBase2 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents cboAssignTo As System.Windows.Forms.ComboBox
    Friend WithEvents chkComplete As System.Windows.Forms.CheckBox
    Friend WithEvents lblDescription As System.Windows.Forms.Label
    Friend WithEvents lblSubject As System.Windows.Forms.Label
    Friend WithEvents cboPriority As System.Windows.Forms.ComboBox
    Friend WithEvents lblPriority As System.Windows.Forms.Label
    Friend WithEvents lblLocation As System.Windows.Forms.Label
    Friend WithEvents lblAssignTo As System.Windows.Forms.Label
    Friend WithEvents lblCreatedBy As System.Windows.Forms.Label
    Friend WithEvents lblEnd As System.Windows.Forms.Label
    Friend WithEvents lblStart As System.Windows.Forms.Label
    Friend WithEvents dtpEnd As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpStart As System.Windows.Forms.DateTimePicker
    Friend WithEvents DatatxtDescription As System.Windows.Forms.TextBox
    Friend WithEvents DatatxtSubject As System.Windows.Forms.TextBox
    Friend WithEvents DatatxtLocation As System.Windows.Forms.TextBox
    Friend WithEvents DatatxtAssignTo As System.Windows.Forms.TextBox
    Friend WithEvents DatalblStart As System.Windows.Forms.Label
    Friend WithEvents DatalblEnd As System.Windows.Forms.Label
    Friend WithEvents DatalblPriority As System.Windows.Forms.Label
    Friend WithEvents DatalblCreatedBy As System.Windows.Forms.Label
    Friend WithEvents btnApply As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents DA_Employee As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents DS_Employee_Info1 As TowAdmin.DS_Employee_Info
    Friend WithEvents DatalblEmployeeName As System.Windows.Forms.Label
    Friend WithEvents DatalblTaskType As System.Windows.Forms.Label
    Friend WithEvents DatalblTaskID As System.Windows.Forms.Label
    Friend WithEvents DatalblTaskComplete As System.Windows.Forms.Label
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents chkReminder As System.Windows.Forms.CheckBox
    Friend WithEvents cboReminder As System.Windows.Forms.ComboBox

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TaskAddEdit))
        Me.OleDbConnection1 = New System.Data.OleDb.OleDbConnection()
        Me.DA_Tasks = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.DS_Tasks1 = New TowAdmin.DS_Tasks()
        Me.pnlBase1 = New System.Windows.Forms.Panel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.cboReminder = New System.Windows.Forms.ComboBox()
        Me.chkReminder = New System.Windows.Forms.CheckBox()
        Me.DatalblTaskComplete = New System.Windows.Forms.Label()
        Me.DatalblTaskID = New System.Windows.Forms.Label()
        Me.DatalblTaskType = New System.Windows.Forms.Label()
        Me.DatalblEmployeeName = New System.Windows.Forms.Label()
        Me.DS_Employee_Info1 = New TowAdmin.DS_Employee_Info()
        Me.DatalblCreatedBy = New System.Windows.Forms.Label()
        Me.DatalblPriority = New System.Windows.Forms.Label()
        Me.DatalblEnd = New System.Windows.Forms.Label()
        Me.DatalblStart = New System.Windows.Forms.Label()
        Me.cboAssignTo = New System.Windows.Forms.ComboBox()
        Me.DatatxtDescription = New System.Windows.Forms.TextBox()
        Me.DatatxtSubject = New System.Windows.Forms.TextBox()
        Me.lblDescription = New System.Windows.Forms.Label()
        Me.lblSubject = New System.Windows.Forms.Label()
        Me.lblLocation = New System.Windows.Forms.Label()
        Me.DatatxtLocation = New System.Windows.Forms.TextBox()
        Me.lblAssignTo = New System.Windows.Forms.Label()
        Me.DatatxtAssignTo = New System.Windows.Forms.TextBox()
        Me.lblCreatedBy = New System.Windows.Forms.Label()
        Me.lblEnd = New System.Windows.Forms.Label()
        Me.lblStart = New System.Windows.Forms.Label()
        Me.dtpEnd = New System.Windows.Forms.DateTimePicker()
        Me.dtpStart = New System.Windows.Forms.DateTimePicker()
        Me.cboPriority = New System.Windows.Forms.ComboBox()
        Me.lblPriority = New System.Windows.Forms.Label()
        Me.chkComplete = New System.Windows.Forms.CheckBox()
        Me.pnlBase2 = New System.Windows.Forms.Panel()
        Me.btnApply = New System.Windows.Forms.Button()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.DA_Employee = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbSelectCommand2 = New System.Data.OleDb.OleDbCommand()
        CType(Me.DS_Tasks1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlBase1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.DS_Employee_Info1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlBase2.SuspendLayout()
        Me.SuspendLayout()
        '
        'OleDbConnection1
        '
        Me.OleDbConnection1.ConnectionString = resources.GetString("OleDbConnection1.ConnectionString")
        '
        'DA_Tasks
        '
        Me.DA_Tasks.DeleteCommand = Me.OleDbDeleteCommand1
        Me.DA_Tasks.InsertCommand = Me.OleDbInsertCommand1
        Me.DA_Tasks.SelectCommand = Me.OleDbSelectCommand1
        Me.DA_Tasks.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_TASKS", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("TASK_ASSIGNED_TO", "TASK_ASSIGNED_TO"), New System.Data.Common.DataColumnMapping("TASK_COMPLETE", "TASK_COMPLETE"), New System.Data.Common.DataColumnMapping("TASK_CREATED_BY", "TASK_CREATED_BY"), New System.Data.Common.DataColumnMapping("TASK_DESCRIPTION", "TASK_DESCRIPTION"), New System.Data.Common.DataColumnMapping("TASK_END_TIME", "TASK_END_TIME"), New System.Data.Common.DataColumnMapping("TASK_ID", "TASK_ID"), New System.Data.Common.DataColumnMapping("TASK_LOCATION", "TASK_LOCATION"), New System.Data.Common.DataColumnMapping("TASK_PRIORITY", "TASK_PRIORITY"), New System.Data.Common.DataColumnMapping("TASK_REMINDER", "TASK_REMINDER"), New System.Data.Common.DataColumnMapping("TASK_REMINDER_TIME", "TASK_REMINDER_TIME"), New System.Data.Common.DataColumnMapping("TASK_START_TIME", "TASK_START_TIME"), New System.Data.Common.DataColumnMapping("TASK_SUBJECT", "TASK_SUBJECT"), New System.Data.Common.DataColumnMapping("TASK_TYPE", "TASK_TYPE")})})
        Me.DA_Tasks.UpdateCommand = Me.OleDbUpdateCommand1
        '
        'OleDbDeleteCommand1
        '
        Me.OleDbDeleteCommand1.CommandText = "DELETE FROM tbl_TASKS WHERE (TASK_ID = ?)"
        Me.OleDbDeleteCommand1.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_TASK_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "TASK_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbInsertCommand1
        '
        Me.OleDbInsertCommand1.CommandText = resources.GetString("OleDbInsertCommand1.CommandText")
        Me.OleDbInsertCommand1.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("TASK_ASSIGNED_TO", System.Data.OleDb.OleDbType.VarWChar, 50, "TASK_ASSIGNED_TO"), New System.Data.OleDb.OleDbParameter("TASK_COMPLETE", System.Data.OleDb.OleDbType.[Boolean], 2, "TASK_COMPLETE"), New System.Data.OleDb.OleDbParameter("TASK_CREATED_BY", System.Data.OleDb.OleDbType.VarWChar, 50, "TASK_CREATED_BY"), New System.Data.OleDb.OleDbParameter("TASK_DESCRIPTION", System.Data.OleDb.OleDbType.VarWChar, 255, "TASK_DESCRIPTION"), New System.Data.OleDb.OleDbParameter("TASK_END_TIME", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "TASK_END_TIME"), New System.Data.OleDb.OleDbParameter("TASK_LOCATION", System.Data.OleDb.OleDbType.VarWChar, 100, "TASK_LOCATION"), New System.Data.OleDb.OleDbParameter("TASK_PRIORITY", System.Data.OleDb.OleDbType.[Integer], 0, "TASK_PRIORITY"), New System.Data.OleDb.OleDbParameter("TASK_REMINDER", System.Data.OleDb.OleDbType.[Boolean], 2, "TASK_REMINDER"), New System.Data.OleDb.OleDbParameter("TASK_REMINDER_TIME", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "TASK_REMINDER_TIME"), New System.Data.OleDb.OleDbParameter("TASK_START_TIME", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "TASK_START_TIME"), New System.Data.OleDb.OleDbParameter("TASK_SUBJECT", System.Data.OleDb.OleDbType.VarWChar, 50, "TASK_SUBJECT"), New System.Data.OleDb.OleDbParameter("TASK_TYPE", System.Data.OleDb.OleDbType.VarWChar, 20, "TASK_TYPE")})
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
        Me.OleDbUpdateCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("TASK_ASSIGNED_TO", System.Data.OleDb.OleDbType.VarWChar, 50, "TASK_ASSIGNED_TO"), New System.Data.OleDb.OleDbParameter("TASK_COMPLETE", System.Data.OleDb.OleDbType.[Boolean], 2, "TASK_COMPLETE"), New System.Data.OleDb.OleDbParameter("TASK_CREATED_BY", System.Data.OleDb.OleDbType.VarWChar, 50, "TASK_CREATED_BY"), New System.Data.OleDb.OleDbParameter("TASK_DESCRIPTION", System.Data.OleDb.OleDbType.VarWChar, 255, "TASK_DESCRIPTION"), New System.Data.OleDb.OleDbParameter("TASK_END_TIME", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "TASK_END_TIME"), New System.Data.OleDb.OleDbParameter("TASK_LOCATION", System.Data.OleDb.OleDbType.VarWChar, 100, "TASK_LOCATION"), New System.Data.OleDb.OleDbParameter("TASK_PRIORITY", System.Data.OleDb.OleDbType.[Integer], 0, "TASK_PRIORITY"), New System.Data.OleDb.OleDbParameter("TASK_REMINDER", System.Data.OleDb.OleDbType.[Boolean], 2, "TASK_REMINDER"), New System.Data.OleDb.OleDbParameter("TASK_REMINDER_TIME", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "TASK_REMINDER_TIME"), New System.Data.OleDb.OleDbParameter("TASK_START_TIME", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "TASK_START_TIME"), New System.Data.OleDb.OleDbParameter("TASK_SUBJECT", System.Data.OleDb.OleDbType.VarWChar, 50, "TASK_SUBJECT"), New System.Data.OleDb.OleDbParameter("TASK_TYPE", System.Data.OleDb.OleDbType.VarWChar, 20, "TASK_TYPE"), New System.Data.OleDb.OleDbParameter("Original_TASK_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "TASK_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'DS_Tasks1
        '
        Me.DS_Tasks1.DataSetName = "DS_Tasks"
        Me.DS_Tasks1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_Tasks1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'pnlBase1
        '
        Me.pnlBase1.Controls.Add(Me.GroupBox1)
        Me.pnlBase1.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlBase1.Location = New System.Drawing.Point(0, 0)
        Me.pnlBase1.Name = "pnlBase1"
        Me.pnlBase1.Size = New System.Drawing.Size(354, 334)
        Me.pnlBase1.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.cboReminder)
        Me.GroupBox1.Controls.Add(Me.chkReminder)
        Me.GroupBox1.Controls.Add(Me.DatalblTaskComplete)
        Me.GroupBox1.Controls.Add(Me.DatalblTaskID)
        Me.GroupBox1.Controls.Add(Me.DatalblTaskType)
        Me.GroupBox1.Controls.Add(Me.DatalblEmployeeName)
        Me.GroupBox1.Controls.Add(Me.DatalblCreatedBy)
        Me.GroupBox1.Controls.Add(Me.DatalblPriority)
        Me.GroupBox1.Controls.Add(Me.DatalblEnd)
        Me.GroupBox1.Controls.Add(Me.DatalblStart)
        Me.GroupBox1.Controls.Add(Me.cboAssignTo)
        Me.GroupBox1.Controls.Add(Me.DatatxtDescription)
        Me.GroupBox1.Controls.Add(Me.DatatxtSubject)
        Me.GroupBox1.Controls.Add(Me.lblDescription)
        Me.GroupBox1.Controls.Add(Me.lblSubject)
        Me.GroupBox1.Controls.Add(Me.lblLocation)
        Me.GroupBox1.Controls.Add(Me.DatatxtLocation)
        Me.GroupBox1.Controls.Add(Me.lblAssignTo)
        Me.GroupBox1.Controls.Add(Me.DatatxtAssignTo)
        Me.GroupBox1.Controls.Add(Me.lblCreatedBy)
        Me.GroupBox1.Controls.Add(Me.lblEnd)
        Me.GroupBox1.Controls.Add(Me.lblStart)
        Me.GroupBox1.Controls.Add(Me.dtpEnd)
        Me.GroupBox1.Controls.Add(Me.dtpStart)
        Me.GroupBox1.Controls.Add(Me.cboPriority)
        Me.GroupBox1.Controls.Add(Me.lblPriority)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(354, 334)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Activity Details"
        '
        'cboReminder
        '
        Me.cboReminder.Enabled = False
        Me.cboReminder.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboReminder.Items.AddRange(New Object() {"5 Minutes Prior", "15 Minutes Prior", "30 Minutes Prior", "45 Minutes Prior", "1 Hour Prior", "2 Hours Prior", "3 Hours Prior", "4 Hours Prior", "8 Hours Prior", "12 Hours Prior", "1 Day Prior", "2 Days Prior", "3 Days Prior", "4 Days Prior", "5 Days Prior", "6 Days Prior", "1 Week Prior"})
        Me.cboReminder.Location = New System.Drawing.Point(221, 100)
        Me.cboReminder.Name = "cboReminder"
        Me.cboReminder.Size = New System.Drawing.Size(121, 24)
        Me.cboReminder.TabIndex = 5
        '
        'chkReminder
        '
        Me.chkReminder.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkReminder.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkReminder.Location = New System.Drawing.Point(111, 100)
        Me.chkReminder.Name = "chkReminder"
        Me.chkReminder.Size = New System.Drawing.Size(104, 24)
        Me.chkReminder.TabIndex = 4
        Me.chkReminder.Text = "Remind Me"
        '
        'DatalblTaskComplete
        '
        Me.DatalblTaskComplete.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Tasks1, "tbl_TASKS.TASK_COMPLETE", True))
        Me.DatalblTaskComplete.Location = New System.Drawing.Point(20, 20)
        Me.DatalblTaskComplete.Name = "DatalblTaskComplete"
        Me.DatalblTaskComplete.Size = New System.Drawing.Size(0, 0)
        Me.DatalblTaskComplete.TabIndex = 40
        '
        'DatalblTaskID
        '
        Me.DatalblTaskID.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Tasks1, "tbl_TASKS.TASK_ID", True))
        Me.DatalblTaskID.Location = New System.Drawing.Point(20, 20)
        Me.DatalblTaskID.Name = "DatalblTaskID"
        Me.DatalblTaskID.Size = New System.Drawing.Size(0, 0)
        Me.DatalblTaskID.TabIndex = 39
        '
        'DatalblTaskType
        '
        Me.DatalblTaskType.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Tasks1, "tbl_TASKS.TASK_TYPE", True))
        Me.DatalblTaskType.Location = New System.Drawing.Point(20, 20)
        Me.DatalblTaskType.Name = "DatalblTaskType"
        Me.DatalblTaskType.Size = New System.Drawing.Size(0, 0)
        Me.DatalblTaskType.TabIndex = 38
        '
        'DatalblEmployeeName
        '
        Me.DatalblEmployeeName.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Employee_Info1, "tbl_EMPLOYEE.EMPLOYEE_NAME", True))
        Me.DatalblEmployeeName.Location = New System.Drawing.Point(20, 20)
        Me.DatalblEmployeeName.Name = "DatalblEmployeeName"
        Me.DatalblEmployeeName.Size = New System.Drawing.Size(0, 0)
        Me.DatalblEmployeeName.TabIndex = 37
        '
        'DS_Employee_Info1
        '
        Me.DS_Employee_Info1.DataSetName = "DS_Employee_Info"
        Me.DS_Employee_Info1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_Employee_Info1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DatalblCreatedBy
        '
        Me.DatalblCreatedBy.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Tasks1, "tbl_TASKS.TASK_CREATED_BY", True))
        Me.DatalblCreatedBy.Location = New System.Drawing.Point(20, 20)
        Me.DatalblCreatedBy.Name = "DatalblCreatedBy"
        Me.DatalblCreatedBy.Size = New System.Drawing.Size(0, 0)
        Me.DatalblCreatedBy.TabIndex = 36
        '
        'DatalblPriority
        '
        Me.DatalblPriority.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Tasks1, "tbl_TASKS.TASK_PRIORITY", True))
        Me.DatalblPriority.Location = New System.Drawing.Point(20, 20)
        Me.DatalblPriority.Name = "DatalblPriority"
        Me.DatalblPriority.Size = New System.Drawing.Size(0, 0)
        Me.DatalblPriority.TabIndex = 35
        '
        'DatalblEnd
        '
        Me.DatalblEnd.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Tasks1, "tbl_TASKS.TASK_END_TIME", True))
        Me.DatalblEnd.Location = New System.Drawing.Point(20, 20)
        Me.DatalblEnd.Name = "DatalblEnd"
        Me.DatalblEnd.Size = New System.Drawing.Size(0, 0)
        Me.DatalblEnd.TabIndex = 34
        '
        'DatalblStart
        '
        Me.DatalblStart.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Tasks1, "tbl_TASKS.TASK_START_TIME", True))
        Me.DatalblStart.Location = New System.Drawing.Point(20, 20)
        Me.DatalblStart.Name = "DatalblStart"
        Me.DatalblStart.Size = New System.Drawing.Size(0, 0)
        Me.DatalblStart.TabIndex = 33
        '
        'cboAssignTo
        '
        Me.cboAssignTo.DataSource = Me.DS_Employee_Info1
        Me.cboAssignTo.DisplayMember = "tbl_EMPLOYEE.EMPLOYEE_CODE"
        Me.cboAssignTo.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboAssignTo.Location = New System.Drawing.Point(106, 276)
        Me.cboAssignTo.Name = "cboAssignTo"
        Me.cboAssignTo.Size = New System.Drawing.Size(75, 24)
        Me.cboAssignTo.TabIndex = 8
        '
        'DatatxtDescription
        '
        Me.DatatxtDescription.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Tasks1, "tbl_TASKS.TASK_DESCRIPTION", True))
        Me.DatatxtDescription.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DatatxtDescription.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DatatxtDescription.Location = New System.Drawing.Point(12, 130)
        Me.DatatxtDescription.Multiline = True
        Me.DatatxtDescription.Name = "DatatxtDescription"
        Me.DatatxtDescription.Size = New System.Drawing.Size(330, 112)
        Me.DatatxtDescription.TabIndex = 6
        '
        'DatatxtSubject
        '
        Me.DatatxtSubject.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Tasks1, "tbl_TASKS.TASK_SUBJECT", True))
        Me.DatatxtSubject.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DatatxtSubject.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DatatxtSubject.Location = New System.Drawing.Point(74, 72)
        Me.DatatxtSubject.Name = "DatatxtSubject"
        Me.DatatxtSubject.Size = New System.Drawing.Size(268, 22)
        Me.DatatxtSubject.TabIndex = 3
        '
        'lblDescription
        '
        Me.lblDescription.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDescription.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDescription.Location = New System.Drawing.Point(12, 100)
        Me.lblDescription.Name = "lblDescription"
        Me.lblDescription.Size = New System.Drawing.Size(100, 23)
        Me.lblDescription.TabIndex = 28
        Me.lblDescription.Text = "Description"
        Me.lblDescription.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblSubject
        '
        Me.lblSubject.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSubject.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSubject.Location = New System.Drawing.Point(12, 72)
        Me.lblSubject.Name = "lblSubject"
        Me.lblSubject.Size = New System.Drawing.Size(56, 23)
        Me.lblSubject.TabIndex = 27
        Me.lblSubject.Text = "Subject"
        Me.lblSubject.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblLocation
        '
        Me.lblLocation.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLocation.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLocation.Location = New System.Drawing.Point(12, 248)
        Me.lblLocation.Name = "lblLocation"
        Me.lblLocation.Size = New System.Drawing.Size(64, 23)
        Me.lblLocation.TabIndex = 24
        Me.lblLocation.Text = "Location"
        Me.lblLocation.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DatatxtLocation
        '
        Me.DatatxtLocation.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Tasks1, "tbl_TASKS.TASK_LOCATION", True))
        Me.DatatxtLocation.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DatatxtLocation.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DatatxtLocation.Location = New System.Drawing.Point(82, 248)
        Me.DatatxtLocation.Name = "DatatxtLocation"
        Me.DatatxtLocation.Size = New System.Drawing.Size(260, 22)
        Me.DatatxtLocation.TabIndex = 7
        '
        'lblAssignTo
        '
        Me.lblAssignTo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAssignTo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAssignTo.Location = New System.Drawing.Point(12, 276)
        Me.lblAssignTo.Name = "lblAssignTo"
        Me.lblAssignTo.Size = New System.Drawing.Size(88, 23)
        Me.lblAssignTo.TabIndex = 22
        Me.lblAssignTo.Text = "Assigned To"
        Me.lblAssignTo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DatatxtAssignTo
        '
        Me.DatatxtAssignTo.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Tasks1, "tbl_TASKS.TASK_ASSIGNED_TO", True))
        Me.DatatxtAssignTo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DatatxtAssignTo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DatatxtAssignTo.Location = New System.Drawing.Point(187, 276)
        Me.DatatxtAssignTo.Name = "DatatxtAssignTo"
        Me.DatatxtAssignTo.Size = New System.Drawing.Size(155, 22)
        Me.DatatxtAssignTo.TabIndex = 9
        '
        'lblCreatedBy
        '
        Me.lblCreatedBy.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCreatedBy.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCreatedBy.Location = New System.Drawing.Point(12, 303)
        Me.lblCreatedBy.Name = "lblCreatedBy"
        Me.lblCreatedBy.Size = New System.Drawing.Size(227, 24)
        Me.lblCreatedBy.TabIndex = 20
        Me.lblCreatedBy.Text = "Created By Administrator"
        Me.lblCreatedBy.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblEnd
        '
        Me.lblEnd.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEnd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblEnd.Location = New System.Drawing.Point(12, 47)
        Me.lblEnd.Name = "lblEnd"
        Me.lblEnd.Size = New System.Drawing.Size(100, 23)
        Me.lblEnd.TabIndex = 19
        Me.lblEnd.Text = "End Date Time"
        Me.lblEnd.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblStart
        '
        Me.lblStart.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStart.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblStart.Location = New System.Drawing.Point(12, 21)
        Me.lblStart.Name = "lblStart"
        Me.lblStart.Size = New System.Drawing.Size(100, 23)
        Me.lblStart.TabIndex = 18
        Me.lblStart.Text = "Start Date Time"
        Me.lblStart.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dtpEnd
        '
        Me.dtpEnd.CustomFormat = "dddd,   MM/dd/yyyy   HH:mm"
        Me.dtpEnd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpEnd.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpEnd.Location = New System.Drawing.Point(118, 46)
        Me.dtpEnd.Name = "dtpEnd"
        Me.dtpEnd.Size = New System.Drawing.Size(224, 20)
        Me.dtpEnd.TabIndex = 2
        '
        'dtpStart
        '
        Me.dtpStart.CustomFormat = "dddd,   MM/dd/yyyy   HH:mm"
        Me.dtpStart.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpStart.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpStart.Location = New System.Drawing.Point(118, 20)
        Me.dtpStart.Name = "dtpStart"
        Me.dtpStart.Size = New System.Drawing.Size(224, 20)
        Me.dtpStart.TabIndex = 1
        '
        'cboPriority
        '
        Me.cboPriority.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboPriority.Items.AddRange(New Object() {"1", "2", "3", "4"})
        Me.cboPriority.Location = New System.Drawing.Point(302, 304)
        Me.cboPriority.Name = "cboPriority"
        Me.cboPriority.Size = New System.Drawing.Size(40, 24)
        Me.cboPriority.TabIndex = 10
        '
        'lblPriority
        '
        Me.lblPriority.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPriority.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPriority.Location = New System.Drawing.Point(245, 304)
        Me.lblPriority.Name = "lblPriority"
        Me.lblPriority.Size = New System.Drawing.Size(51, 23)
        Me.lblPriority.TabIndex = 25
        Me.lblPriority.Text = "Priority"
        Me.lblPriority.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkComplete
        '
        Me.chkComplete.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkComplete.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkComplete.Location = New System.Drawing.Point(12, 8)
        Me.chkComplete.Name = "chkComplete"
        Me.chkComplete.Size = New System.Drawing.Size(88, 24)
        Me.chkComplete.TabIndex = 11
        Me.chkComplete.Text = "Complete"
        '
        'pnlBase2
        '
        Me.pnlBase2.Controls.Add(Me.btnApply)
        Me.pnlBase2.Controls.Add(Me.btnClose)
        Me.pnlBase2.Controls.Add(Me.chkComplete)
        Me.pnlBase2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlBase2.Location = New System.Drawing.Point(0, 334)
        Me.pnlBase2.Name = "pnlBase2"
        Me.pnlBase2.Size = New System.Drawing.Size(354, 38)
        Me.pnlBase2.TabIndex = 2
        '
        'btnApply
        '
        Me.btnApply.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnApply.ForeColor = System.Drawing.Color.Navy
        Me.btnApply.Image = CType(resources.GetObject("btnApply.Image"), System.Drawing.Image)
        Me.btnApply.Location = New System.Drawing.Point(267, 6)
        Me.btnApply.Name = "btnApply"
        Me.btnApply.Size = New System.Drawing.Size(75, 26)
        Me.btnApply.TabIndex = 12
        Me.btnApply.Text = "Apply"
        Me.btnApply.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnApply.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'btnClose
        '
        Me.btnClose.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.ForeColor = System.Drawing.Color.Navy
        Me.btnClose.Image = CType(resources.GetObject("btnClose.Image"), System.Drawing.Image)
        Me.btnClose.Location = New System.Drawing.Point(187, 6)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 26)
        Me.btnClose.TabIndex = 13
        Me.btnClose.Text = " Close"
        Me.btnClose.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnClose.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'DA_Employee
        '
        Me.DA_Employee.SelectCommand = Me.OleDbSelectCommand2
        Me.DA_Employee.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_EMPLOYEE", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("COMMENTS", "COMMENTS"), New System.Data.Common.DataColumnMapping("EMPLOYEE_ADDRESS", "EMPLOYEE_ADDRESS"), New System.Data.Common.DataColumnMapping("EMPLOYEE_CITY", "EMPLOYEE_CITY"), New System.Data.Common.DataColumnMapping("EMPLOYEE_CODE", "EMPLOYEE_CODE"), New System.Data.Common.DataColumnMapping("EMPLOYEE_CONTACT", "EMPLOYEE_CONTACT"), New System.Data.Common.DataColumnMapping("EMPLOYEE_CONTACT_NUMBER", "EMPLOYEE_CONTACT_NUMBER"), New System.Data.Common.DataColumnMapping("EMPLOYEE_HOME_NUMBER", "EMPLOYEE_HOME_NUMBER"), New System.Data.Common.DataColumnMapping("EMPLOYEE_LICENSE", "EMPLOYEE_LICENSE"), New System.Data.Common.DataColumnMapping("EMPLOYEE_NAME", "EMPLOYEE_NAME"), New System.Data.Common.DataColumnMapping("EMPLOYEE_STATE", "EMPLOYEE_STATE"), New System.Data.Common.DataColumnMapping("EMPLOYEE_TEXT_ENABLED", "EMPLOYEE_TEXT_ENABLED"), New System.Data.Common.DataColumnMapping("EMPLOYEE_TEXT_NUMBER", "EMPLOYEE_TEXT_NUMBER"), New System.Data.Common.DataColumnMapping("EMPLOYEE_ZIP", "EMPLOYEE_ZIP"), New System.Data.Common.DataColumnMapping("INACTIVE", "INACTIVE")})})
        '
        'OleDbSelectCommand2
        '
        Me.OleDbSelectCommand2.CommandText = resources.GetString("OleDbSelectCommand2.CommandText")
        Me.OleDbSelectCommand2.Connection = Me.OleDbConnection1
        '
        'TaskAddEdit
        '
        Me.AcceptButton = Me.btnApply
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(354, 372)
        Me.Controls.Add(Me.pnlBase2)
        Me.Controls.Add(Me.pnlBase1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "TaskAddEdit"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Add New"
        Me.ControlBox = False
        CType(Me.DS_Tasks1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlBase1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.DS_Employee_Info1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlBase2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
