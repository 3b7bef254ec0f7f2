<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ReportCodeAddEdit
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

    Private components As System.ComponentModel.IContainer

    Friend WithEvents OleDbConnection1 As System.Data.OleDb.OleDbConnection
    Friend WithEvents DA_tbl_REPORT_CODES As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents DS_tbl_REPORT_CODES1 As TowAdmin.DS_tbl_REPORT_CODES
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents chkInactive As System.Windows.Forms.CheckBox
    Friend WithEvents btnApply As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents lblCodeType As System.Windows.Forms.Label
    Friend WithEvents RPClblDescription As System.Windows.Forms.Label
    Friend WithEvents RPClblCodeID As System.Windows.Forms.Label
    Friend WithEvents RPCtxtDescription As System.Windows.Forms.TextBox
    Friend WithEvents RPCtxtCodeID As System.Windows.Forms.TextBox
    Friend WithEvents DA_tbl_COMMISSION_RATE As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents DS_tbl_COMMISSION_RATE1 As TowAdmin.DS_tbl_COMMISSION_RATE
    Friend WithEvents COMlblCodeID As System.Windows.Forms.Label
    Friend WithEvents COMlblDescription As System.Windows.Forms.Label
    Friend WithEvents COMtxtCodeID As System.Windows.Forms.TextBox
    Friend WithEvents COMtxtDescription As System.Windows.Forms.TextBox

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ReportCodeAddEdit))
        Me.OleDbConnection1 = New System.Data.OleDb.OleDbConnection()
        Me.DA_tbl_REPORT_CODES = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.DS_tbl_REPORT_CODES1 = New TowAdmin.DS_tbl_REPORT_CODES()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.COMtxtDescription = New System.Windows.Forms.TextBox()
        Me.DS_tbl_COMMISSION_RATE1 = New TowAdmin.DS_tbl_COMMISSION_RATE()
        Me.COMtxtCodeID = New System.Windows.Forms.TextBox()
        Me.COMlblDescription = New System.Windows.Forms.Label()
        Me.COMlblCodeID = New System.Windows.Forms.Label()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnApply = New System.Windows.Forms.Button()
        Me.lblCodeType = New System.Windows.Forms.Label()
        Me.RPClblDescription = New System.Windows.Forms.Label()
        Me.RPClblCodeID = New System.Windows.Forms.Label()
        Me.chkInactive = New System.Windows.Forms.CheckBox()
        Me.RPCtxtDescription = New System.Windows.Forms.TextBox()
        Me.RPCtxtCodeID = New System.Windows.Forms.TextBox()
        Me.DA_tbl_COMMISSION_RATE = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbDeleteCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand2 = New System.Data.OleDb.OleDbCommand()
        CType(Me.DS_tbl_REPORT_CODES1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.DS_tbl_COMMISSION_RATE1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'OleDbConnection1
        '
        Me.OleDbConnection1.ConnectionString = resources.GetString("OleDbConnection1.ConnectionString")
        '
        'DA_tbl_REPORT_CODES
        '
        Me.DA_tbl_REPORT_CODES.DeleteCommand = Me.OleDbDeleteCommand1
        Me.DA_tbl_REPORT_CODES.InsertCommand = Me.OleDbInsertCommand1
        Me.DA_tbl_REPORT_CODES.SelectCommand = Me.OleDbSelectCommand1
        Me.DA_tbl_REPORT_CODES.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_REPORT_CODES", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("REPORT_CODES_CODE", "REPORT_CODES_CODE"), New System.Data.Common.DataColumnMapping("REPORT_CODES_DESCRIPTION", "REPORT_CODES_DESCRIPTION"), New System.Data.Common.DataColumnMapping("REPORT_CODES_ID", "REPORT_CODES_ID"), New System.Data.Common.DataColumnMapping("REPORT_CODES_INACTIVE", "REPORT_CODES_INACTIVE"), New System.Data.Common.DataColumnMapping("REPORT_CODES_TYPE", "REPORT_CODES_TYPE")})})
        Me.DA_tbl_REPORT_CODES.UpdateCommand = Me.OleDbUpdateCommand1
        '
        'OleDbDeleteCommand1
        '
        Me.OleDbDeleteCommand1.CommandText = "DELETE FROM tbl_REPORT_CODES WHERE (REPORT_CODES_ID = ?)"
        Me.OleDbDeleteCommand1.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_REPORT_CODES_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "REPORT_CODES_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbInsertCommand1
        '
        Me.OleDbInsertCommand1.CommandText = "INSERT INTO tbl_REPORT_CODES(REPORT_CODES_CODE, REPORT_CODES_DESCRIPTION, REPORT_CODES_INACTIVE, REPORT_CODES_TYPE) VALUES (?, ?, ?, ?)"
        Me.OleDbInsertCommand1.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("REPORT_CODES_CODE", System.Data.OleDb.OleDbType.VarWChar, 25, "REPORT_CODES_CODE"), New System.Data.OleDb.OleDbParameter("REPORT_CODES_DESCRIPTION", System.Data.OleDb.OleDbType.VarWChar, 50, "REPORT_CODES_DESCRIPTION"), New System.Data.OleDb.OleDbParameter("REPORT_CODES_INACTIVE", System.Data.OleDb.OleDbType.[Boolean], 2, "REPORT_CODES_INACTIVE"), New System.Data.OleDb.OleDbParameter("REPORT_CODES_TYPE", System.Data.OleDb.OleDbType.[Integer], 0, "REPORT_CODES_TYPE")})
        '
        'OleDbSelectCommand1
        '
        Me.OleDbSelectCommand1.CommandText = "SELECT REPORT_CODES_CODE, REPORT_CODES_DESCRIPTION, REPORT_CODES_ID, REPORT_CODES_INACTIVE, REPORT_CODES_TYPE FROM tbl_REPORT_CODES"
        Me.OleDbSelectCommand1.Connection = Me.OleDbConnection1
        '
        'OleDbUpdateCommand1
        '
        Me.OleDbUpdateCommand1.CommandText = "UPDATE tbl_REPORT_CODES SET REPORT_CODES_CODE = ?, REPORT_CODES_DESCRIPTION = ?, REPORT_CODES_INACTIVE = ?, REPORT_CODES_TYPE = ? WHERE (REPORT_CODES_ID = ?)"
        Me.OleDbUpdateCommand1.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("REPORT_CODES_CODE", System.Data.OleDb.OleDbType.VarWChar, 25, "REPORT_CODES_CODE"), New System.Data.OleDb.OleDbParameter("REPORT_CODES_DESCRIPTION", System.Data.OleDb.OleDbType.VarWChar, 50, "REPORT_CODES_DESCRIPTION"), New System.Data.OleDb.OleDbParameter("REPORT_CODES_INACTIVE", System.Data.OleDb.OleDbType.[Boolean], 2, "REPORT_CODES_INACTIVE"), New System.Data.OleDb.OleDbParameter("REPORT_CODES_TYPE", System.Data.OleDb.OleDbType.[Integer], 0, "REPORT_CODES_TYPE"), New System.Data.OleDb.OleDbParameter("Original_REPORT_CODES_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "REPORT_CODES_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'DS_tbl_REPORT_CODES1
        '
        Me.DS_tbl_REPORT_CODES1.DataSetName = "DS_tbl_REPORT_CODES"
        Me.DS_tbl_REPORT_CODES1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_REPORT_CODES1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.COMtxtDescription)
        Me.GroupBox1.Controls.Add(Me.COMtxtCodeID)
        Me.GroupBox1.Controls.Add(Me.COMlblDescription)
        Me.GroupBox1.Controls.Add(Me.COMlblCodeID)
        Me.GroupBox1.Controls.Add(Me.btnCancel)
        Me.GroupBox1.Controls.Add(Me.btnApply)
        Me.GroupBox1.Controls.Add(Me.lblCodeType)
        Me.GroupBox1.Controls.Add(Me.RPClblDescription)
        Me.GroupBox1.Controls.Add(Me.RPClblCodeID)
        Me.GroupBox1.Controls.Add(Me.chkInactive)
        Me.GroupBox1.Controls.Add(Me.RPCtxtDescription)
        Me.GroupBox1.Controls.Add(Me.RPCtxtCodeID)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.GroupBox1.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(468, 112)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Report Code Information"
        '
        'COMtxtDescription
        '
        Me.COMtxtDescription.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_COMMISSION_RATE1, "tbl_COMMISSION_RATE.COMMISSION_RATE_DESCRIPTION", True))
        Me.COMtxtDescription.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.COMtxtDescription.ForeColor = System.Drawing.SystemColors.ControlText
        Me.COMtxtDescription.Location = New System.Drawing.Point(154, 49)
        Me.COMtxtDescription.Name = "COMtxtDescription"
        Me.COMtxtDescription.Size = New System.Drawing.Size(302, 22)
        Me.COMtxtDescription.TabIndex = 11
        Me.COMtxtDescription.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'DS_tbl_COMMISSION_RATE1
        '
        Me.DS_tbl_COMMISSION_RATE1.DataSetName = "DS_tbl_COMMISSION_RATE"
        Me.DS_tbl_COMMISSION_RATE1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_COMMISSION_RATE1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'COMtxtCodeID
        '
        Me.COMtxtCodeID.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_COMMISSION_RATE1, "tbl_COMMISSION_RATE.COMMISSION_RATE_RATE", True))
        Me.COMtxtCodeID.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.COMtxtCodeID.ForeColor = System.Drawing.SystemColors.ControlText
        Me.COMtxtCodeID.Location = New System.Drawing.Point(154, 21)
        Me.COMtxtCodeID.Name = "COMtxtCodeID"
        Me.COMtxtCodeID.Size = New System.Drawing.Size(104, 22)
        Me.COMtxtCodeID.TabIndex = 10
        Me.COMtxtCodeID.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'COMlblDescription
        '
        Me.COMlblDescription.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.COMlblDescription.ForeColor = System.Drawing.SystemColors.ControlText
        Me.COMlblDescription.Location = New System.Drawing.Point(12, 49)
        Me.COMlblDescription.Name = "COMlblDescription"
        Me.COMlblDescription.Size = New System.Drawing.Size(130, 23)
        Me.COMlblDescription.TabIndex = 9
        Me.COMlblDescription.Text = "Comm. Description"
        Me.COMlblDescription.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'COMlblCodeID
        '
        Me.COMlblCodeID.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.COMlblCodeID.ForeColor = System.Drawing.SystemColors.ControlText
        Me.COMlblCodeID.Location = New System.Drawing.Point(12, 21)
        Me.COMlblCodeID.Name = "COMlblCodeID"
        Me.COMlblCodeID.Size = New System.Drawing.Size(136, 23)
        Me.COMlblCodeID.TabIndex = 8
        Me.COMlblCodeID.Text = "Commission Rate (%)"
        Me.COMlblCodeID.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnCancel
        '
        Me.btnCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.Image = CType(resources.GetObject("btnCancel.Image"), System.Drawing.Image)
        Me.btnCancel.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnCancel.Location = New System.Drawing.Point(300, 77)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 26)
        Me.btnCancel.TabIndex = 7
        Me.btnCancel.Text = " Cancel"
        Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCancel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'btnApply
        '
        Me.btnApply.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnApply.Image = CType(resources.GetObject("btnApply.Image"), System.Drawing.Image)
        Me.btnApply.Location = New System.Drawing.Point(381, 77)
        Me.btnApply.Name = "btnApply"
        Me.btnApply.Size = New System.Drawing.Size(75, 26)
        Me.btnApply.TabIndex = 6
        Me.btnApply.Text = "Apply"
        Me.btnApply.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnApply.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'lblCodeType
        '
        Me.lblCodeType.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCodeType.ForeColor = System.Drawing.Color.Maroon
        Me.lblCodeType.Location = New System.Drawing.Point(264, 21)
        Me.lblCodeType.Name = "lblCodeType"
        Me.lblCodeType.Size = New System.Drawing.Size(192, 23)
        Me.lblCodeType.TabIndex = 5
        Me.lblCodeType.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'RPClblDescription
        '
        Me.RPClblDescription.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RPClblDescription.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RPClblDescription.Location = New System.Drawing.Point(12, 49)
        Me.RPClblDescription.Name = "RPClblDescription"
        Me.RPClblDescription.Size = New System.Drawing.Size(120, 23)
        Me.RPClblDescription.TabIndex = 4
        Me.RPClblDescription.Text = "Code Description"
        Me.RPClblDescription.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'RPClblCodeID
        '
        Me.RPClblCodeID.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RPClblCodeID.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RPClblCodeID.Location = New System.Drawing.Point(12, 21)
        Me.RPClblCodeID.Name = "RPClblCodeID"
        Me.RPClblCodeID.Size = New System.Drawing.Size(120, 23)
        Me.RPClblCodeID.TabIndex = 3
        Me.RPClblCodeID.Text = "Code ID Number"
        Me.RPClblCodeID.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkInactive
        '
        Me.chkInactive.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.DS_tbl_REPORT_CODES1, "tbl_REPORT_CODES.REPORT_CODES_INACTIVE", True))
        Me.chkInactive.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkInactive.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkInactive.Location = New System.Drawing.Point(12, 75)
        Me.chkInactive.Name = "chkInactive"
        Me.chkInactive.Size = New System.Drawing.Size(104, 24)
        Me.chkInactive.TabIndex = 2
        Me.chkInactive.Text = "Inactive"
        '
        'RPCtxtDescription
        '
        Me.RPCtxtDescription.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_REPORT_CODES1, "tbl_REPORT_CODES.REPORT_CODES_DESCRIPTION", True))
        Me.RPCtxtDescription.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RPCtxtDescription.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RPCtxtDescription.Location = New System.Drawing.Point(154, 49)
        Me.RPCtxtDescription.Name = "RPCtxtDescription"
        Me.RPCtxtDescription.Size = New System.Drawing.Size(302, 22)
        Me.RPCtxtDescription.TabIndex = 1
        Me.RPCtxtDescription.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RPCtxtCodeID
        '
        Me.RPCtxtCodeID.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_REPORT_CODES1, "tbl_REPORT_CODES.REPORT_CODES_CODE", True))
        Me.RPCtxtCodeID.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RPCtxtCodeID.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RPCtxtCodeID.Location = New System.Drawing.Point(154, 21)
        Me.RPCtxtCodeID.Name = "RPCtxtCodeID"
        Me.RPCtxtCodeID.Size = New System.Drawing.Size(104, 22)
        Me.RPCtxtCodeID.TabIndex = 0
        Me.RPCtxtCodeID.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'DA_tbl_COMMISSION_RATE
        '
        Me.DA_tbl_COMMISSION_RATE.DeleteCommand = Me.OleDbDeleteCommand2
        Me.DA_tbl_COMMISSION_RATE.InsertCommand = Me.OleDbInsertCommand2
        Me.DA_tbl_COMMISSION_RATE.SelectCommand = Me.OleDbSelectCommand2
        Me.DA_tbl_COMMISSION_RATE.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_COMMISSION_RATE", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("COMMISSION_RATE_DESCRIPTION", "COMMISSION_RATE_DESCRIPTION"), New System.Data.Common.DataColumnMapping("COMMISSION_RATE_ID", "COMMISSION_RATE_ID"), New System.Data.Common.DataColumnMapping("COMMISSION_RATE_RATE", "COMMISSION_RATE_RATE")})})
        Me.DA_tbl_COMMISSION_RATE.UpdateCommand = Me.OleDbUpdateCommand2
        '
        'OleDbDeleteCommand2
        '
        Me.OleDbDeleteCommand2.CommandText = "DELETE FROM tbl_COMMISSION_RATE WHERE (COMMISSION_RATE_ID = ?)"
        Me.OleDbDeleteCommand2.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_COMMISSION_RATE_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "COMMISSION_RATE_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbInsertCommand2
        '
        Me.OleDbInsertCommand2.CommandText = "INSERT INTO tbl_COMMISSION_RATE(COMMISSION_RATE_DESCRIPTION, COMMISSION_RATE_RATE) VALUES (?, ?)"
        Me.OleDbInsertCommand2.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("COMMISSION_RATE_DESCRIPTION", System.Data.OleDb.OleDbType.VarWChar, 50, "COMMISSION_RATE_DESCRIPTION"), New System.Data.OleDb.OleDbParameter("COMMISSION_RATE_RATE", System.Data.OleDb.OleDbType.[Double], 0, "COMMISSION_RATE_RATE")})
        '
        'OleDbSelectCommand2
        '
        Me.OleDbSelectCommand2.CommandText = "SELECT COMMISSION_RATE_DESCRIPTION, COMMISSION_RATE_ID, COMMISSION_RATE_RATE FROM tbl_COMMISSION_RATE"
        Me.OleDbSelectCommand2.Connection = Me.OleDbConnection1
        '
        'OleDbUpdateCommand2
        '
        Me.OleDbUpdateCommand2.CommandText = "UPDATE tbl_COMMISSION_RATE SET COMMISSION_RATE_DESCRIPTION = ?, COMMISSION_RATE_RATE = ? WHERE (COMMISSION_RATE_ID = ?)"
        Me.OleDbUpdateCommand2.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("COMMISSION_RATE_DESCRIPTION", System.Data.OleDb.OleDbType.VarWChar, 50, "COMMISSION_RATE_DESCRIPTION"), New System.Data.OleDb.OleDbParameter("COMMISSION_RATE_RATE", System.Data.OleDb.OleDbType.[Double], 0, "COMMISSION_RATE_RATE"), New System.Data.OleDb.OleDbParameter("Original_COMMISSION_RATE_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "COMMISSION_RATE_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'ReportCodeAddEdit
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(468, 112)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ReportCodeAddEdit"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Dispatch Report Codes"
        Me.ControlBox = False
        CType(Me.DS_tbl_REPORT_CODES1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.DS_tbl_COMMISSION_RATE1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
