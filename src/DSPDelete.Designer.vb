<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DSPDelete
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
    Friend WithEvents btnNo As System.Windows.Forms.Button
    Friend WithEvents btnYes As System.Windows.Forms.Button
    Friend WithEvents lblProceed As System.Windows.Forms.Label
    Friend WithEvents lblDescription As System.Windows.Forms.Label
    Friend WithEvents lblCallNumberData As System.Windows.Forms.Label
    Friend WithEvents OleDbConnection1 As OleDb.OleDbConnection
    Friend WithEvents OleDbDataAdapter1 As OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand1 As OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand1 As OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand1 As OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand1 As OleDb.OleDbCommand
    Friend WithEvents DS_DSP_Delete1 As TowAdmin.DS_DSP_Delete
    Friend WithEvents DA_tbl_SECLOG As OleDb.OleDbDataAdapter
    Friend WithEvents DS_tbl_SECLOG1 As TowAdmin.DS_tbl_SECLOG
    Friend WithEvents OleDbSelectCommand2 As OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand2 As OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand2 As OleDb.OleDbCommand
    Friend WithEvents lblWarning As Label
    Friend WithEvents OleDbDeleteCommand2 As OleDb.OleDbCommand

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DSPDelete))
        Me.btnNo = New System.Windows.Forms.Button()
        Me.btnYes = New System.Windows.Forms.Button()
        Me.lblProceed = New System.Windows.Forms.Label()
        Me.lblDescription = New System.Windows.Forms.Label()
        Me.lblCallNumberData = New System.Windows.Forms.Label()
        Me.DS_DSP_Delete1 = New TowAdmin.DS_DSP_Delete()
        Me.OleDbConnection1 = New System.Data.OleDb.OleDbConnection()
        Me.OleDbDataAdapter1 = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.DA_tbl_SECLOG = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbDeleteCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.DS_tbl_SECLOG1 = New TowAdmin.DS_tbl_SECLOG()
        Me.lblWarning = New System.Windows.Forms.Label()
        CType(Me.DS_DSP_Delete1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_SECLOG1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnNo
        '
        Me.btnNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNo.ForeColor = System.Drawing.Color.Navy
        Me.btnNo.Location = New System.Drawing.Point(241, 120)
        Me.btnNo.Name = "btnNo"
        Me.btnNo.Size = New System.Drawing.Size(75, 26)
        Me.btnNo.TabIndex = 0
        Me.btnNo.Text = "No"
        '
        'btnYes
        '
        Me.btnYes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnYes.ForeColor = System.Drawing.Color.Navy
        Me.btnYes.Location = New System.Drawing.Point(12, 120)
        Me.btnYes.Name = "btnYes"
        Me.btnYes.Size = New System.Drawing.Size(75, 26)
        Me.btnYes.TabIndex = 1
        Me.btnYes.Text = "Yes"
        '
        'lblProceed
        '
        Me.lblProceed.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblProceed.ForeColor = System.Drawing.Color.Maroon
        Me.lblProceed.Location = New System.Drawing.Point(12, 85)
        Me.lblProceed.Name = "lblProceed"
        Me.lblProceed.Size = New System.Drawing.Size(304, 32)
        Me.lblProceed.TabIndex = 8
        Me.lblProceed.Text = "ARE YOU SURE YOU WANT TO PROCEED WITH THIS DELETING THIS ITEM?"
        Me.lblProceed.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDescription
        '
        Me.lblDescription.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblDescription.ForeColor = System.Drawing.Color.Navy
        Me.lblDescription.Location = New System.Drawing.Point(12, 31)
        Me.lblDescription.Name = "lblDescription"
        Me.lblDescription.Size = New System.Drawing.Size(304, 48)
        Me.lblDescription.TabIndex = 7
        Me.lblDescription.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCallNumberData
        '
        Me.lblCallNumberData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_DSP_Delete1, "tbl_DISPATCH.CALL_NUMBER", True))
        Me.lblCallNumberData.Location = New System.Drawing.Point(20, 20)
        Me.lblCallNumberData.Name = "lblCallNumberData"
        Me.lblCallNumberData.Size = New System.Drawing.Size(0, 0)
        Me.lblCallNumberData.TabIndex = 9
        Me.lblCallNumberData.Text = "lblCallNumberData"
        '
        'DS_DSP_Delete1
        '
        Me.DS_DSP_Delete1.DataSetName = "DS_DSP_Delete"
        Me.DS_DSP_Delete1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_DSP_Delete1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'OleDbConnection1
        '
        Me.OleDbConnection1.ConnectionString = resources.GetString("OleDbConnection1.ConnectionString")
        '
        'OleDbDataAdapter1
        '
        Me.OleDbDataAdapter1.DeleteCommand = Me.OleDbDeleteCommand1
        Me.OleDbDataAdapter1.InsertCommand = Me.OleDbInsertCommand1
        Me.OleDbDataAdapter1.SelectCommand = Me.OleDbSelectCommand1
        Me.OleDbDataAdapter1.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_DISPATCH", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("CALL_NUMBER", "CALL_NUMBER")})})
        Me.OleDbDataAdapter1.UpdateCommand = Me.OleDbUpdateCommand1
        '
        'OleDbDeleteCommand1
        '
        Me.OleDbDeleteCommand1.CommandText = "DELETE FROM tbl_DISPATCH WHERE (CALL_NUMBER = ?)"
        Me.OleDbDeleteCommand1.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_CALL_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CALL_NUMBER", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbInsertCommand1
        '
        Me.OleDbInsertCommand1.CommandText = "INSERT INTO tbl_DISPATCH(CALL_NUMBER) VALUES (?)"
        Me.OleDbInsertCommand1.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("CALL_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "CALL_NUMBER")})
        '
        'OleDbSelectCommand1
        '
        Me.OleDbSelectCommand1.CommandText = "SELECT CALL_NUMBER FROM tbl_DISPATCH"
        Me.OleDbSelectCommand1.Connection = Me.OleDbConnection1
        '
        'OleDbUpdateCommand1
        '
        Me.OleDbUpdateCommand1.CommandText = "UPDATE tbl_DISPATCH SET CALL_NUMBER = ? WHERE (CALL_NUMBER = ?)"
        Me.OleDbUpdateCommand1.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("CALL_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "CALL_NUMBER"), New System.Data.OleDb.OleDbParameter("Original_CALL_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CALL_NUMBER", System.Data.DataRowVersion.Original, Nothing)})
        '
        'DA_tbl_SECLOG
        '
        Me.DA_tbl_SECLOG.DeleteCommand = Me.OleDbDeleteCommand2
        Me.DA_tbl_SECLOG.InsertCommand = Me.OleDbInsertCommand2
        Me.DA_tbl_SECLOG.SelectCommand = Me.OleDbSelectCommand2
        Me.DA_tbl_SECLOG.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_SECLOG", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("SECLOG_ALIAS", "SECLOG_ALIAS"), New System.Data.Common.DataColumnMapping("SECLOG_DATE", "SECLOG_DATE"), New System.Data.Common.DataColumnMapping("SECLOG_FIELD", "SECLOG_FIELD"), New System.Data.Common.DataColumnMapping("SECLOG_ID", "SECLOG_ID"), New System.Data.Common.DataColumnMapping("SECLOG_NEWVALUE", "SECLOG_NEWVALUE"), New System.Data.Common.DataColumnMapping("SECLOG_OLDVALUE", "SECLOG_OLDVALUE"), New System.Data.Common.DataColumnMapping("SECLOG_ROWID", "SECLOG_ROWID"), New System.Data.Common.DataColumnMapping("SECLOG_TABLE", "SECLOG_TABLE"), New System.Data.Common.DataColumnMapping("SECLOG_DID", "SECLOG_DID"), New System.Data.Common.DataColumnMapping("SECLOG_TID", "SECLOG_TID"), New System.Data.Common.DataColumnMapping("SECLOG_CLEAR", "SECLOG_CLEAR")})})
        Me.DA_tbl_SECLOG.UpdateCommand = Me.OleDbUpdateCommand2
        '
        'OleDbDeleteCommand2
        '
        Me.OleDbDeleteCommand2.CommandText = "DELETE FROM tbl_SECLOG" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "WHERE        (SECLOG_ID = ?)"
        Me.OleDbDeleteCommand2.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("SECLOG_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SECLOG_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbInsertCommand2
        '
        Me.OleDbInsertCommand2.CommandText = "INSERT INTO tbl_SECLOG(SECLOG_ALIAS, SECLOG_DATE, SECLOG_FIELD, SECLOG_NEWVALUE, SECLOG_OLDVALUE, SECLOG_ROWID, SECLOG_TABLE, SECLOG_DID, SECLOG_TID, SECLOG_CLEAR) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand2.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("SECLOG_ALIAS", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_ALIAS"), New System.Data.OleDb.OleDbParameter("SECLOG_DATE", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_DATE"), New System.Data.OleDb.OleDbParameter("SECLOG_FIELD", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_FIELD"), New System.Data.OleDb.OleDbParameter("SECLOG_NEWVALUE", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_NEWVALUE"), New System.Data.OleDb.OleDbParameter("SECLOG_OLDVALUE", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_OLDVALUE"), New System.Data.OleDb.OleDbParameter("SECLOG_ROWID", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_ROWID"), New System.Data.OleDb.OleDbParameter("SECLOG_TABLE", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_TABLE"), New System.Data.OleDb.OleDbParameter("SECLOG_DID", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_DID"), New System.Data.OleDb.OleDbParameter("SECLOG_TID", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_TID"), New System.Data.OleDb.OleDbParameter("SECLOG_CLEAR", System.Data.OleDb.OleDbType.[Boolean], 2, "SECLOG_CLEAR")})
        '
        'OleDbSelectCommand2
        '
        Me.OleDbSelectCommand2.CommandText = "SELECT SECLOG_ALIAS, SECLOG_DATE, SECLOG_FIELD, SECLOG_ID, SECLOG_NEWVALUE, SECLOG_OLDVALUE, SECLOG_TABLE, SECLOG_ROWID, SECLOG_DID, SECLOG_TID, SECLOG_CLEAR FROM tbl_SECLOG"
        Me.OleDbSelectCommand2.Connection = Me.OleDbConnection1
        '
        'OleDbUpdateCommand2
        '
        Me.OleDbUpdateCommand2.CommandText = "UPDATE tbl_SECLOG SET SECLOG_ALIAS = ?, SECLOG_DATE = ?, SECLOG_FIELD = ?, SECLOG_NEWVALUE = ?, SECLOG_OLDVALUE = ?, SECLOG_ROWID = ?, SECLOG_TABLE = ?, SECLOG_DID = ?, SECLOG_TID = ?, SECLOG_CLEAR = ? WHERE (SECLOG_ID = ?)"
        Me.OleDbUpdateCommand2.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("SECLOG_ALIAS", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_ALIAS"), New System.Data.OleDb.OleDbParameter("SECLOG_DATE", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_DATE"), New System.Data.OleDb.OleDbParameter("SECLOG_FIELD", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_FIELD"), New System.Data.OleDb.OleDbParameter("SECLOG_NEWVALUE", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_NEWVALUE"), New System.Data.OleDb.OleDbParameter("SECLOG_OLDVALUE", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_OLDVALUE"), New System.Data.OleDb.OleDbParameter("SECLOG_ROWID", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_ROWID"), New System.Data.OleDb.OleDbParameter("SECLOG_TABLE", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_TABLE"), New System.Data.OleDb.OleDbParameter("SECLOG_DID", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_DID"), New System.Data.OleDb.OleDbParameter("SECLOG_TID", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_TID"), New System.Data.OleDb.OleDbParameter("SECLOG_CLEAR", System.Data.OleDb.OleDbType.[Boolean], 2, "SECLOG_CLEAR"), New System.Data.OleDb.OleDbParameter("Original_SECLOG_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SECLOG_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'DS_tbl_SECLOG1
        '
        Me.DS_tbl_SECLOG1.DataSetName = "DS_tbl_SECLOG"
        Me.DS_tbl_SECLOG1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_SECLOG1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'lblWarning
        '
        Me.lblWarning.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblWarning.ForeColor = System.Drawing.Color.Maroon
        Me.lblWarning.Location = New System.Drawing.Point(12, 9)
        Me.lblWarning.Name = "lblWarning"
        Me.lblWarning.Size = New System.Drawing.Size(304, 16)
        Me.lblWarning.TabIndex = 15
        Me.lblWarning.Text = "YOU ARE ABOUT TO DELETE THIS CALL:"
        Me.lblWarning.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DSPDelete
        '
        Me.AcceptButton = Me.btnNo
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(328, 155)
        Me.Controls.Add(Me.lblWarning)
        Me.Controls.Add(Me.lblCallNumberData)
        Me.Controls.Add(Me.btnNo)
        Me.Controls.Add(Me.btnYes)
        Me.Controls.Add(Me.lblProceed)
        Me.Controls.Add(Me.lblDescription)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DSPDelete"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Delete Dispatch Call"
        Me.ControlBox = False
        CType(Me.DS_DSP_Delete1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_SECLOG1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
