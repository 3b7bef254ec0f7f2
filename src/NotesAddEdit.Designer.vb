<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class NotesAddEdit
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(NotesAddEdit))
        Me.gbxComments = New System.Windows.Forms.GroupBox()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.lblCount = New System.Windows.Forms.Label()
        Me.lblCharCount = New System.Windows.Forms.Label()
        Me.txtNotes = New System.Windows.Forms.TextBox()
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbConnection1 = New System.Data.OleDb.OleDbConnection()
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.DA_tbl_NOTES = New System.Data.OleDb.OleDbDataAdapter()
        Me.DS_tbl_NOTES1 = New TowAdmin.DS_tbl_NOTES()
        Me.DA_tbl_SECLOG = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbDeleteCommand14 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand14 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand23 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand14 = New System.Data.OleDb.OleDbCommand()
        Me.DS_tbl_SECLOG1 = New TowAdmin.DS_tbl_SECLOG()
        Me.gbxComments.SuspendLayout()
        CType(Me.DS_tbl_NOTES1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_SECLOG1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gbxComments
        '
        Me.gbxComments.Controls.Add(Me.btnSave)
        Me.gbxComments.Controls.Add(Me.btnCancel)
        Me.gbxComments.Controls.Add(Me.lblCount)
        Me.gbxComments.Controls.Add(Me.lblCharCount)
        Me.gbxComments.Controls.Add(Me.txtNotes)
        Me.gbxComments.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gbxComments.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.gbxComments.ForeColor = System.Drawing.Color.Navy
        Me.gbxComments.Location = New System.Drawing.Point(0, 0)
        Me.gbxComments.Name = "gbxComments"
        Me.gbxComments.Size = New System.Drawing.Size(434, 311)
        Me.gbxComments.TabIndex = 1
        Me.gbxComments.TabStop = False
        Me.gbxComments.Text = "Comments"
        '
        'btnSave
        '
        Me.btnSave.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSave.ForeColor = System.Drawing.Color.Navy
        Me.btnSave.Image = CType(resources.GetObject("btnSave.Image"), System.Drawing.Image)
        Me.btnSave.Location = New System.Drawing.Point(347, 274)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(75, 26)
        Me.btnSave.TabIndex = 1
        Me.btnSave.Text = "Save"
        Me.btnSave.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'btnCancel
        '
        Me.btnCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.ForeColor = System.Drawing.Color.Navy
        Me.btnCancel.Image = CType(resources.GetObject("btnCancel.Image"), System.Drawing.Image)
        Me.btnCancel.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnCancel.Location = New System.Drawing.Point(266, 274)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 26)
        Me.btnCancel.TabIndex = 2
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'lblCount
        '
        Me.lblCount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCount.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCount.Location = New System.Drawing.Point(63, 274)
        Me.lblCount.Name = "lblCount"
        Me.lblCount.Size = New System.Drawing.Size(48, 24)
        Me.lblCount.TabIndex = 6
        Me.lblCount.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCharCount
        '
        Me.lblCharCount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCharCount.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCharCount.Location = New System.Drawing.Point(12, 275)
        Me.lblCharCount.Name = "lblCharCount"
        Me.lblCharCount.Size = New System.Drawing.Size(56, 24)
        Me.lblCharCount.TabIndex = 5
        Me.lblCharCount.Text = "Count:  "
        Me.lblCharCount.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtNotes
        '
        Me.txtNotes.Dock = System.Windows.Forms.DockStyle.Top
        Me.txtNotes.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNotes.Location = New System.Drawing.Point(3, 18)
        Me.txtNotes.MaxLength = 255
        Me.txtNotes.Multiline = True
        Me.txtNotes.Name = "txtNotes"
        Me.txtNotes.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtNotes.Size = New System.Drawing.Size(428, 250)
        Me.txtNotes.TabIndex = 0
        '
        'OleDbSelectCommand1
        '
        Me.OleDbSelectCommand1.CommandText = "SELECT        NOTES_ID, NOTES_INVOICE, NOTES_DATE, NOTES_ALIAS, NOTES_COMMENTS, N" &
    "OTES_TYPE" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "FROM            tbl_NOTES"
        Me.OleDbSelectCommand1.Connection = Me.OleDbConnection1
        '
        'OleDbConnection1
        '
        Me.OleDbConnection1.ConnectionString = resources.GetString("OleDbConnection1.ConnectionString")
        '
        'OleDbInsertCommand1
        '
        Me.OleDbInsertCommand1.CommandText = "INSERT INTO [tbl_NOTES] ([NOTES_INVOICE], [NOTES_DATE], [NOTES_ALIAS], [NOTES_COM" &
    "MENTS], [NOTES_TYPE]) VALUES (?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand1.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("NOTES_INVOICE", System.Data.OleDb.OleDbType.VarWChar, 0, "NOTES_INVOICE"), New System.Data.OleDb.OleDbParameter("NOTES_DATE", System.Data.OleDb.OleDbType.[Date], 0, "NOTES_DATE"), New System.Data.OleDb.OleDbParameter("NOTES_ALIAS", System.Data.OleDb.OleDbType.VarWChar, 0, "NOTES_ALIAS"), New System.Data.OleDb.OleDbParameter("NOTES_COMMENTS", System.Data.OleDb.OleDbType.VarWChar, 0, "NOTES_COMMENTS"), New System.Data.OleDb.OleDbParameter("NOTES_TYPE", System.Data.OleDb.OleDbType.VarWChar, 0, "NOTES_TYPE")})
        '
        'OleDbUpdateCommand1
        '
        Me.OleDbUpdateCommand1.CommandText = "UPDATE [tbl_NOTES] SET [NOTES_INVOICE] = ?, [NOTES_DATE] = ?, [NOTES_ALIAS] = ?," &
    " [NOTES_COMMENTS] = ?, [NOTES_TYPE] = ? WHERE (([NOTES_ID] = ?))"
        Me.OleDbUpdateCommand1.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("NOTES_INVOICE", System.Data.OleDb.OleDbType.VarWChar, 0, "NOTES_INVOICE"), New System.Data.OleDb.OleDbParameter("NOTES_DATE", System.Data.OleDb.OleDbType.[Date], 0, "NOTES_DATE"), New System.Data.OleDb.OleDbParameter("NOTES_ALIAS", System.Data.OleDb.OleDbType.VarWChar, 0, "NOTES_ALIAS"), New System.Data.OleDb.OleDbParameter("NOTES_COMMENTS", System.Data.OleDb.OleDbType.VarWChar, 0, "NOTES_COMMENTS"), New System.Data.OleDb.OleDbParameter("NOTES_TYPE", System.Data.OleDb.OleDbType.VarWChar, 0, "NOTES_TYPE"), New System.Data.OleDb.OleDbParameter("Original_NOTES_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "NOTES_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbDeleteCommand1
        '
        Me.OleDbDeleteCommand1.CommandText = "DELETE FROM [tbl_NOTES] WHERE (([NOTES_ID] = ?))"
        Me.OleDbDeleteCommand1.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_NOTES_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "NOTES_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'DA_tbl_NOTES
        '
        Me.DA_tbl_NOTES.DeleteCommand = Me.OleDbDeleteCommand1
        Me.DA_tbl_NOTES.InsertCommand = Me.OleDbInsertCommand1
        Me.DA_tbl_NOTES.SelectCommand = Me.OleDbSelectCommand1
        Me.DA_tbl_NOTES.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_NOTES", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("NOTES_ID", "NOTES_ID"), New System.Data.Common.DataColumnMapping("NOTES_INVOICE", "NOTES_INVOICE"), New System.Data.Common.DataColumnMapping("NOTES_DATE", "NOTES_DATE"), New System.Data.Common.DataColumnMapping("NOTES_ALIAS", "NOTES_ALIAS"), New System.Data.Common.DataColumnMapping("NOTES_COMMENTS", "NOTES_COMMENTS"), New System.Data.Common.DataColumnMapping("NOTES_TYPE", "NOTES_TYPE")})})
        Me.DA_tbl_NOTES.UpdateCommand = Me.OleDbUpdateCommand1
        '
        'DS_tbl_NOTES1
        '
        Me.DS_tbl_NOTES1.DataSetName = "DS_tbl_NOTES"
        Me.DS_tbl_NOTES1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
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
        Me.OleDbDeleteCommand14.CommandText = "DELETE FROM [tbl_SECLOG] WHERE (([SECLOG_ID] = ?))"
        Me.OleDbDeleteCommand14.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand14.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_SECLOG_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SECLOG_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbInsertCommand14
        '
        Me.OleDbInsertCommand14.CommandText = "INSERT INTO tbl_SECLOG(SECLOG_ALIAS, SECLOG_DATE, SECLOG_FIELD, SECLOG_NEWVALUE, " &
    "SECLOG_OLDVALUE, SECLOG_TABLE, SECLOG_ROWID, SECLOG_DID, SECLOG_TID, SECLOG_CLEA" &
    "R) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand14.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand14.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("SECLOG_ALIAS", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_ALIAS"), New System.Data.OleDb.OleDbParameter("SECLOG_DATE", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_DATE"), New System.Data.OleDb.OleDbParameter("SECLOG_FIELD", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_FIELD"), New System.Data.OleDb.OleDbParameter("SECLOG_NEWVALUE", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_NEWVALUE"), New System.Data.OleDb.OleDbParameter("SECLOG_OLDVALUE", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_OLDVALUE"), New System.Data.OleDb.OleDbParameter("SECLOG_TABLE", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_TABLE"), New System.Data.OleDb.OleDbParameter("SECLOG_ROWID", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_ROWID"), New System.Data.OleDb.OleDbParameter("SECLOG_DID", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_DID"), New System.Data.OleDb.OleDbParameter("SECLOG_TID", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_TID"), New System.Data.OleDb.OleDbParameter("SECLOG_CLEAR", System.Data.OleDb.OleDbType.[Boolean], 2, "SECLOG_CLEAR")})
        '
        'OleDbSelectCommand23
        '
        Me.OleDbSelectCommand23.CommandText = "SELECT SECLOG_ALIAS, SECLOG_DATE, SECLOG_FIELD, SECLOG_ID, SECLOG_NEWVALUE, SECL" &
    "OG_OLDVALUE, SECLOG_TABLE, SECLOG_ROWID, SECLOG_DID, SECLOG_TID, SECLOG_CLEAR FR" &
    "OM tbl_SECLOG"
        Me.OleDbSelectCommand23.Connection = Me.OleDbConnection1
        '
        'OleDbUpdateCommand14
        '
        Me.OleDbUpdateCommand14.CommandText = "UPDATE tbl_SECLOG SET SECLOG_ALIAS = ?, SECLOG_DATE = ?, SECLOG_FIELD = ?, SECLO" &
    "G_NEWVALUE = ?, SECLOG_OLDVALUE = ?, SECLOG_TABLE = ?, SECLOG_ROWID = ?, SECLOG_" &
    "DID = ?, SECLOG_TID = ?, SECLOG_CLEAR = ? WHERE (SECLOG_ID = ?)"
        Me.OleDbUpdateCommand14.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand14.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("SECLOG_ALIAS", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_ALIAS"), New System.Data.OleDb.OleDbParameter("SECLOG_DATE", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_DATE"), New System.Data.OleDb.OleDbParameter("SECLOG_FIELD", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_FIELD"), New System.Data.OleDb.OleDbParameter("SECLOG_NEWVALUE", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_NEWVALUE"), New System.Data.OleDb.OleDbParameter("SECLOG_OLDVALUE", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_OLDVALUE"), New System.Data.OleDb.OleDbParameter("SECLOG_TABLE", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_TABLE"), New System.Data.OleDb.OleDbParameter("SECLOG_ROWID", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_ROWID"), New System.Data.OleDb.OleDbParameter("SECLOG_DID", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_DID"), New System.Data.OleDb.OleDbParameter("SECLOG_TID", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_TID"), New System.Data.OleDb.OleDbParameter("SECLOG_CLEAR", System.Data.OleDb.OleDbType.[Boolean], 2, "SECLOG_CLEAR"), New System.Data.OleDb.OleDbParameter("Original_SECLOG_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SECLOG_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'DS_tbl_SECLOG1
        '
        Me.DS_tbl_SECLOG1.DataSetName = "DS_tbl_SECLOG"
        Me.DS_tbl_SECLOG1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_SECLOG1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'NotesAddEdit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(434, 311)
        Me.Controls.Add(Me.gbxComments)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "NotesAddEdit"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Note Details"
        Me.ControlBox = False
        Me.gbxComments.ResumeLayout(False)
        Me.gbxComments.PerformLayout()
        CType(Me.DS_tbl_NOTES1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_SECLOG1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents gbxComments As System.Windows.Forms.GroupBox
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents lblCount As System.Windows.Forms.Label
    Friend WithEvents lblCharCount As System.Windows.Forms.Label
    Friend WithEvents txtNotes As System.Windows.Forms.TextBox
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents DA_tbl_NOTES As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbConnection1 As System.Data.OleDb.OleDbConnection
    Friend WithEvents DS_tbl_NOTES1 As TowAdmin.DS_tbl_NOTES
    Friend WithEvents DS_tbl_SECLOG1 As TowAdmin.DS_tbl_SECLOG
    Friend WithEvents DA_tbl_SECLOG As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbDeleteCommand14 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand14 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand23 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand14 As System.Data.OleDb.OleDbCommand
End Class
