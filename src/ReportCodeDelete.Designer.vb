<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ReportCodeDelete
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents btnNo As System.Windows.Forms.Button
    Friend WithEvents btnYes As System.Windows.Forms.Button
    Friend WithEvents lblProceed As System.Windows.Forms.Label
    Friend WithEvents lblWarning As System.Windows.Forms.Label
    Friend WithEvents lblInvoiceNumber As System.Windows.Forms.Label
    Friend WithEvents OleDbConnection1 As System.Data.OleDb.OleDbConnection
    Friend WithEvents DA_tbl_REPORT_CODES As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents DS_tbl_REPORT_CODES1 As DS_tbl_REPORT_CODES
    Friend WithEvents DA_tbl_COMMISSION_RATE As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents DS_tbl_COMMISSION_RATE1 As DS_tbl_COMMISSION_RATE

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ReportCodeDelete))
        Me.btnNo = New System.Windows.Forms.Button()
        Me.btnYes = New System.Windows.Forms.Button()
        Me.lblProceed = New System.Windows.Forms.Label()
        Me.lblWarning = New System.Windows.Forms.Label()
        Me.lblInvoiceNumber = New System.Windows.Forms.Label()
        Me.OleDbConnection1 = New System.Data.OleDb.OleDbConnection()
        Me.DA_tbl_REPORT_CODES = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.DS_tbl_REPORT_CODES1 = New DS_tbl_REPORT_CODES()
        Me.DA_tbl_COMMISSION_RATE = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbDeleteCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.DS_tbl_COMMISSION_RATE1 = New DS_tbl_COMMISSION_RATE()
        CType(Me.DS_tbl_REPORT_CODES1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_COMMISSION_RATE1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnNo
        '
        Me.btnNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNo.ForeColor = System.Drawing.Color.Navy
        Me.btnNo.Location = New System.Drawing.Point(241, 120)
        Me.btnNo.Name = "btnNo"
        Me.btnNo.Size = New System.Drawing.Size(75, 26)
        Me.btnNo.TabIndex = 12
        Me.btnNo.Text = "No"
        '
        'btnYes
        '
        Me.btnYes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnYes.ForeColor = System.Drawing.Color.Navy
        Me.btnYes.Location = New System.Drawing.Point(12, 120)
        Me.btnYes.Name = "btnYes"
        Me.btnYes.Size = New System.Drawing.Size(75, 26)
        Me.btnYes.TabIndex = 13
        Me.btnYes.Text = "Yes"
        '
        'lblProceed
        '
        Me.lblProceed.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblProceed.ForeColor = System.Drawing.Color.Maroon
        Me.lblProceed.Location = New System.Drawing.Point(12, 85)
        Me.lblProceed.Name = "lblProceed"
        Me.lblProceed.Size = New System.Drawing.Size(304, 32)
        Me.lblProceed.TabIndex = 16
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
        Me.lblWarning.TabIndex = 15
        Me.lblWarning.Text = "YOU ARE ABOUT TO DELETE THIS CODE:"
        Me.lblWarning.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblInvoiceNumber
        '
        Me.lblInvoiceNumber.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblInvoiceNumber.ForeColor = System.Drawing.Color.Navy
        Me.lblInvoiceNumber.Location = New System.Drawing.Point(12, 31)
        Me.lblInvoiceNumber.Name = "lblInvoiceNumber"
        Me.lblInvoiceNumber.Size = New System.Drawing.Size(304, 48)
        Me.lblInvoiceNumber.TabIndex = 14
        Me.lblInvoiceNumber.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        'DS_tbl_COMMISSION_RATE1
        '
        Me.DS_tbl_COMMISSION_RATE1.DataSetName = "DS_tbl_COMMISSION_RATE"
        Me.DS_tbl_COMMISSION_RATE1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_COMMISSION_RATE1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'ReportCodeDelete
        '
        Me.AcceptButton = Me.btnNo
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(328, 155)
        Me.Controls.Add(Me.btnNo)
        Me.Controls.Add(Me.btnYes)
        Me.Controls.Add(Me.lblProceed)
        Me.Controls.Add(Me.lblWarning)
        Me.Controls.Add(Me.lblInvoiceNumber)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ReportCodeDelete"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Delete Report Code"
        Me.ControlBox = False
        CType(Me.DS_tbl_REPORT_CODES1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_COMMISSION_RATE1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
