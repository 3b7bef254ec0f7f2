<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TaskDelete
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
    Friend WithEvents OleDbConnection1 As System.Data.OleDb.OleDbConnection
    Friend WithEvents lblChargeDescription As System.Windows.Forms.Label
    Friend WithEvents btnNo As System.Windows.Forms.Button
    Friend WithEvents btnYes As System.Windows.Forms.Button
    Friend WithEvents lblProceed As System.Windows.Forms.Label
    Friend WithEvents lblWarning As System.Windows.Forms.Label
    Friend WithEvents DS_Tasks1 As TowAdmin.DS_Tasks
    Friend WithEvents DA_Tasks As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TaskDelete))
        Me.OleDbConnection1 = New System.Data.OleDb.OleDbConnection()
        Me.lblChargeDescription = New System.Windows.Forms.Label()
        Me.btnNo = New System.Windows.Forms.Button()
        Me.btnYes = New System.Windows.Forms.Button()
        Me.lblProceed = New System.Windows.Forms.Label()
        Me.lblWarning = New System.Windows.Forms.Label()
        Me.DS_Tasks1 = New TowAdmin.DS_Tasks()
        Me.DA_Tasks = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand()
        CType(Me.DS_Tasks1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'OleDbConnection1
        '
        Me.OleDbConnection1.ConnectionString = resources.GetString("OleDbConnection1.ConnectionString")
        '
        'lblChargeDescription
        '
        Me.lblChargeDescription.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblChargeDescription.ForeColor = System.Drawing.Color.Navy
        Me.lblChargeDescription.Location = New System.Drawing.Point(12, 31)
        Me.lblChargeDescription.Name = "lblChargeDescription"
        Me.lblChargeDescription.Size = New System.Drawing.Size(304, 48)
        Me.lblChargeDescription.TabIndex = 26
        Me.lblChargeDescription.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnNo
        '
        Me.btnNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNo.ForeColor = System.Drawing.Color.Navy
        Me.btnNo.Location = New System.Drawing.Point(241, 120)
        Me.btnNo.Name = "btnNo"
        Me.btnNo.Size = New System.Drawing.Size(75, 26)
        Me.btnNo.TabIndex = 22
        Me.btnNo.Text = "No"
        '
        'btnYes
        '
        Me.btnYes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnYes.ForeColor = System.Drawing.Color.Navy
        Me.btnYes.Location = New System.Drawing.Point(12, 120)
        Me.btnYes.Name = "btnYes"
        Me.btnYes.Size = New System.Drawing.Size(75, 26)
        Me.btnYes.TabIndex = 23
        Me.btnYes.Text = "Yes"
        '
        'lblProceed
        '
        Me.lblProceed.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblProceed.ForeColor = System.Drawing.Color.Maroon
        Me.lblProceed.Location = New System.Drawing.Point(12, 85)
        Me.lblProceed.Name = "lblProceed"
        Me.lblProceed.Size = New System.Drawing.Size(304, 32)
        Me.lblProceed.TabIndex = 25
        Me.lblProceed.Text = "ARE YOU SURE YOU WANT TO PROCEED WITH THIS DELETING THIS ITEM?"
        Me.lblProceed.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblWarning
        '
        Me.lblWarning.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblWarning.ForeColor = System.Drawing.Color.Maroon
        Me.lblWarning.Location = New System.Drawing.Point(12, 9)
        Me.lblWarning.Name = "lblWarning"
        Me.lblWarning.Size = New System.Drawing.Size(304, 16)
        Me.lblWarning.TabIndex = 24
        Me.lblWarning.Text = "YOU ARE ABOUT TO DELETE THIS ACTIVITY:"
        Me.lblWarning.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DS_Tasks1
        '
        Me.DS_Tasks1.DataSetName = "DS_Tasks"
        Me.DS_Tasks1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_Tasks1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DA_Tasks
        '
        Me.DA_Tasks.DeleteCommand = Me.OleDbDeleteCommand1
        Me.DA_Tasks.InsertCommand = Me.OleDbInsertCommand1
        Me.DA_Tasks.SelectCommand = Me.OleDbSelectCommand1
        Me.DA_Tasks.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_TASKS", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("TASK_ASSIGNED_TO", "TASK_ASSIGNED_TO"), New System.Data.Common.DataColumnMapping("TASK_COMPLETE", "TASK_COMPLETE"), New System.Data.Common.DataColumnMapping("TASK_CREATED_BY", "TASK_CREATED_BY"), New System.Data.Common.DataColumnMapping("TASK_DESCRIPTION", "TASK_DESCRIPTION"), New System.Data.Common.DataColumnMapping("TASK_END_TIME", "TASK_END_TIME"), New System.Data.Common.DataColumnMapping("TASK_ID", "TASK_ID"), New System.Data.Common.DataColumnMapping("TASK_LOCATION", "TASK_LOCATION"), New System.Data.Common.DataColumnMapping("TASK_PRIORITY", "TASK_PRIORITY"), New System.Data.Common.DataColumnMapping("TASK_START_TIME", "TASK_START_TIME"), New System.Data.Common.DataColumnMapping("TASK_SUBJECT", "TASK_SUBJECT"), New System.Data.Common.DataColumnMapping("TASK_TYPE", "TASK_TYPE")})})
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
        Me.OleDbInsertCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("TASK_ASSIGNED_TO", System.Data.OleDb.OleDbType.VarWChar, 50, "TASK_ASSIGNED_TO"), New System.Data.OleDb.OleDbParameter("TASK_COMPLETE", System.Data.OleDb.OleDbType.[Boolean], 2, "TASK_COMPLETE"), New System.Data.OleDb.OleDbParameter("TASK_CREATED_BY", System.Data.OleDb.OleDbType.VarWChar, 50, "TASK_CREATED_BY"), New System.Data.OleDb.OleDbParameter("TASK_DESCRIPTION", System.Data.OleDb.OleDbType.VarWChar, 255, "TASK_DESCRIPTION"), New System.Data.OleDb.OleDbParameter("TASK_END_TIME", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "TASK_END_TIME"), New System.Data.OleDb.OleDbParameter("TASK_LOCATION", System.Data.OleDb.OleDbType.VarWChar, 100, "TASK_LOCATION"), New System.Data.OleDb.OleDbParameter("TASK_PRIORITY", System.Data.OleDb.OleDbType.[Integer], 0, "TASK_PRIORITY"), New System.Data.OleDb.OleDbParameter("TASK_START_TIME", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "TASK_START_TIME"), New System.Data.OleDb.OleDbParameter("TASK_SUBJECT", System.Data.OleDb.OleDbType.VarWChar, 50, "TASK_SUBJECT"), New System.Data.OleDb.OleDbParameter("TASK_TYPE", System.Data.OleDb.OleDbType.VarWChar, 20, "TASK_TYPE")})
        '
        'OleDbSelectCommand1
        '
        Me.OleDbSelectCommand1.CommandText = "SELECT TASK_ASSIGNED_TO, TASK_COMPLETE, TASK_CREATED_BY, TASK_DESCRIPTION, TASK_" &
    "END_TIME, TASK_ID, TASK_LOCATION, TASK_PRIORITY, TASK_START_TIME, TASK_SUBJECT," &
    " TASK_TYPE FROM tbl_TASKS"
        Me.OleDbSelectCommand1.Connection = Me.OleDbConnection1
        '
        'OleDbUpdateCommand1
        '
        Me.OleDbUpdateCommand1.CommandText = resources.GetString("OleDbUpdateCommand1.CommandText")
        Me.OleDbUpdateCommand1.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("TASK_ASSIGNED_TO", System.Data.OleDb.OleDbType.VarWChar, 50, "TASK_ASSIGNED_TO"), New System.Data.OleDb.OleDbParameter("TASK_COMPLETE", System.Data.OleDb.OleDbType.[Boolean], 2, "TASK_COMPLETE"), New System.Data.OleDb.OleDbParameter("TASK_CREATED_BY", System.Data.OleDb.OleDbType.VarWChar, 50, "TASK_CREATED_BY"), New System.Data.OleDb.OleDbParameter("TASK_DESCRIPTION", System.Data.OleDb.OleDbType.VarWChar, 255, "TASK_DESCRIPTION"), New System.Data.OleDb.OleDbParameter("TASK_END_TIME", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "TASK_END_TIME"), New System.Data.OleDb.OleDbParameter("TASK_LOCATION", System.Data.OleDb.OleDbType.VarWChar, 100, "TASK_LOCATION"), New System.Data.OleDb.OleDbParameter("TASK_PRIORITY", System.Data.OleDb.OleDbType.[Integer], 0, "TASK_PRIORITY"), New System.Data.OleDb.OleDbParameter("TASK_START_TIME", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "TASK_START_TIME"), New System.Data.OleDb.OleDbParameter("TASK_SUBJECT", System.Data.OleDb.OleDbType.VarWChar, 50, "TASK_SUBJECT"), New System.Data.OleDb.OleDbParameter("TASK_TYPE", System.Data.OleDb.OleDbType.VarWChar, 20, "TASK_TYPE"), New System.Data.OleDb.OleDbParameter("Original_TASK_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "TASK_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'TaskDelete
        '
        Me.AcceptButton = Me.btnNo
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(328, 155)
        Me.Controls.Add(Me.lblChargeDescription)
        Me.Controls.Add(Me.btnNo)
        Me.Controls.Add(Me.btnYes)
        Me.Controls.Add(Me.lblProceed)
        Me.Controls.Add(Me.lblWarning)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "TaskDelete"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Delete Existing Task"
        Me.ControlBox = False
        CType(Me.DS_Tasks1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
