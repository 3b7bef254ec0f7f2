<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class IPDelete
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
    Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbConnection1 As System.Data.OleDb.OleDbConnection
    Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents DS_IP1 As TowAdmin.DS_IP
    Friend WithEvents DA_IP As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents btnNo As System.Windows.Forms.Button
    Friend WithEvents btnYes As System.Windows.Forms.Button
    Friend WithEvents lblWarning As System.Windows.Forms.Label
    Friend WithEvents lblProceed As System.Windows.Forms.Label
    Friend WithEvents lblDescription As System.Windows.Forms.Label
    Friend WithEvents lblInvoiceNumberData As System.Windows.Forms.Label
    Friend WithEvents DA_tbl_SECLOG As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbDeleteCommand14 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand14 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand23 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand14 As System.Data.OleDb.OleDbCommand
    Friend WithEvents DS_tbl_SECLOG1 As TowAdmin.DS_tbl_SECLOG
    Friend WithEvents lblInvoiceNumber As System.Windows.Forms.Label

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(IPDelete))
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbConnection1 = New System.Data.OleDb.OleDbConnection()
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.DS_IP1 = New TowAdmin.DS_IP()
        Me.DA_IP = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.btnNo = New System.Windows.Forms.Button()
        Me.btnYes = New System.Windows.Forms.Button()
        Me.lblProceed = New System.Windows.Forms.Label()
        Me.lblWarning = New System.Windows.Forms.Label()
        Me.lblDescription = New System.Windows.Forms.Label()
        Me.lblInvoiceNumberData = New System.Windows.Forms.Label()
        Me.lblInvoiceNumber = New System.Windows.Forms.Label()
        Me.DA_tbl_SECLOG = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbDeleteCommand14 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand14 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand23 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand14 = New System.Data.OleDb.OleDbCommand()
        Me.DS_tbl_SECLOG1 = New TowAdmin.DS_tbl_SECLOG()
        CType(Me.DS_IP1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_SECLOG1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'OleDbInsertCommand1
        '
        Me.OleDbInsertCommand1.CommandText = "INSERT INTO tbl_INTERESTED_PARTIES(IP_ADDRESS, IP_CITY, IP_NAME, IP_NOTES, IP_PH" &
    "ONE, IP_STATE, IP_TYPE, IP_ZIP, IP_INVOICE_NUMBER) VALUES (?, ?, ?, ?, ?, ?, ?, " &
    "?, ?)"
        Me.OleDbInsertCommand1.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("IP_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 150, "IP_ADDRESS"), New System.Data.OleDb.OleDbParameter("IP_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "IP_CITY"), New System.Data.OleDb.OleDbParameter("IP_NAME", System.Data.OleDb.OleDbType.VarWChar, 150, "IP_NAME"), New System.Data.OleDb.OleDbParameter("IP_NOTES", System.Data.OleDb.OleDbType.VarWChar, 255, "IP_NOTES"), New System.Data.OleDb.OleDbParameter("IP_PHONE", System.Data.OleDb.OleDbType.VarWChar, 20, "IP_PHONE"), New System.Data.OleDb.OleDbParameter("IP_STATE", System.Data.OleDb.OleDbType.VarWChar, 25, "IP_STATE"), New System.Data.OleDb.OleDbParameter("IP_TYPE", System.Data.OleDb.OleDbType.VarWChar, 50, "IP_TYPE"), New System.Data.OleDb.OleDbParameter("IP_ZIP", System.Data.OleDb.OleDbType.VarWChar, 12, "IP_ZIP"), New System.Data.OleDb.OleDbParameter("IP_INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "IP_INVOICE_NUMBER")})
        '
        'OleDbConnection1
        '
        Me.OleDbConnection1.ConnectionString = resources.GetString("OleDbConnection1.ConnectionString")
        '
        'OleDbUpdateCommand1
        '
        Me.OleDbUpdateCommand1.CommandText = "UPDATE tbl_INTERESTED_PARTIES SET IP_ADDRESS = ?, IP_CITY = ?, IP_NAME = ?, IP_N" &
    "OTES = ?, IP_PHONE = ?, IP_STATE = ?, IP_TYPE = ?, IP_ZIP = ?, IP_INVOICE_NUMBER" &
    " = ? WHERE (IP_ID = ?)"
        Me.OleDbUpdateCommand1.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("IP_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 150, "IP_ADDRESS"), New System.Data.OleDb.OleDbParameter("IP_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "IP_CITY"), New System.Data.OleDb.OleDbParameter("IP_NAME", System.Data.OleDb.OleDbType.VarWChar, 150, "IP_NAME"), New System.Data.OleDb.OleDbParameter("IP_NOTES", System.Data.OleDb.OleDbType.VarWChar, 255, "IP_NOTES"), New System.Data.OleDb.OleDbParameter("IP_PHONE", System.Data.OleDb.OleDbType.VarWChar, 20, "IP_PHONE"), New System.Data.OleDb.OleDbParameter("IP_STATE", System.Data.OleDb.OleDbType.VarWChar, 25, "IP_STATE"), New System.Data.OleDb.OleDbParameter("IP_TYPE", System.Data.OleDb.OleDbType.VarWChar, 50, "IP_TYPE"), New System.Data.OleDb.OleDbParameter("IP_ZIP", System.Data.OleDb.OleDbType.VarWChar, 12, "IP_ZIP"), New System.Data.OleDb.OleDbParameter("IP_INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "IP_INVOICE_NUMBER"), New System.Data.OleDb.OleDbParameter("Original_IP_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "IP_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbDeleteCommand1
        '
        Me.OleDbDeleteCommand1.CommandText = "DELETE FROM tbl_INTERESTED_PARTIES WHERE (IP_ID = ?)"
        Me.OleDbDeleteCommand1.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_IP_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "IP_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'DS_IP1
        '
        Me.DS_IP1.DataSetName = "DS_IP"
        Me.DS_IP1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_IP1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DA_IP
        '
        Me.DA_IP.DeleteCommand = Me.OleDbDeleteCommand1
        Me.DA_IP.InsertCommand = Me.OleDbInsertCommand1
        Me.DA_IP.SelectCommand = Me.OleDbSelectCommand1
        Me.DA_IP.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_INTERESTED_PARTIES", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("IP_ADDRESS", "IP_ADDRESS"), New System.Data.Common.DataColumnMapping("IP_CITY", "IP_CITY"), New System.Data.Common.DataColumnMapping("IP_ID", "IP_ID"), New System.Data.Common.DataColumnMapping("IP_NAME", "IP_NAME"), New System.Data.Common.DataColumnMapping("IP_NOTES", "IP_NOTES"), New System.Data.Common.DataColumnMapping("IP_PHONE", "IP_PHONE"), New System.Data.Common.DataColumnMapping("IP_STATE", "IP_STATE"), New System.Data.Common.DataColumnMapping("IP_TYPE", "IP_TYPE"), New System.Data.Common.DataColumnMapping("IP_ZIP", "IP_ZIP"), New System.Data.Common.DataColumnMapping("IP_INVOICE_NUMBER", "IP_INVOICE_NUMBER")})})
        Me.DA_IP.UpdateCommand = Me.OleDbUpdateCommand1
        '
        'OleDbSelectCommand1
        '
        Me.OleDbSelectCommand1.CommandText = "SELECT IP_ADDRESS, IP_CITY, IP_ID, IP_NAME, IP_NOTES, IP_PHONE, IP_STATE, IP_TYP" &
    "E, IP_ZIP, IP_INVOICE_NUMBER FROM tbl_INTERESTED_PARTIES"
        Me.OleDbSelectCommand1.Connection = Me.OleDbConnection1
        '
        'btnNo
        '
        Me.btnNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNo.ForeColor = System.Drawing.Color.Navy
        Me.btnNo.Location = New System.Drawing.Point(256, 112)
        Me.btnNo.Name = "btnNo"
        Me.btnNo.Size = New System.Drawing.Size(75, 26)
        Me.btnNo.TabIndex = 6
        Me.btnNo.Text = "No"
        '
        'btnYes
        '
        Me.btnYes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnYes.ForeColor = System.Drawing.Color.Navy
        Me.btnYes.Location = New System.Drawing.Point(16, 112)
        Me.btnYes.Name = "btnYes"
        Me.btnYes.Size = New System.Drawing.Size(75, 26)
        Me.btnYes.TabIndex = 8
        Me.btnYes.Text = "Yes"
        '
        'lblProceed
        '
        Me.lblProceed.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProceed.ForeColor = System.Drawing.Color.Maroon
        Me.lblProceed.Location = New System.Drawing.Point(8, 72)
        Me.lblProceed.Name = "lblProceed"
        Me.lblProceed.Size = New System.Drawing.Size(328, 32)
        Me.lblProceed.TabIndex = 11
        Me.lblProceed.Text = "ARE YOU SURE YOU WANT TO PROCEED WITH THIS DELETE?"
        Me.lblProceed.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblWarning
        '
        Me.lblWarning.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWarning.ForeColor = System.Drawing.Color.Maroon
        Me.lblWarning.Location = New System.Drawing.Point(8, 8)
        Me.lblWarning.Name = "lblWarning"
        Me.lblWarning.Size = New System.Drawing.Size(328, 16)
        Me.lblWarning.TabIndex = 10
        Me.lblWarning.Text = "YOU ARE ABOUT TO DELETE THIS PARTY:"
        Me.lblWarning.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDescription
        '
        Me.lblDescription.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_IP1, "tbl_INTERESTED_PARTIES.IP_NAME", True))
        Me.lblDescription.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDescription.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDescription.Location = New System.Drawing.Point(16, 24)
        Me.lblDescription.Name = "lblDescription"
        Me.lblDescription.Size = New System.Drawing.Size(0, 0)
        Me.lblDescription.TabIndex = 9
        Me.lblDescription.Text = "lblDescription"
        '
        'lblInvoiceNumberData
        '
        Me.lblInvoiceNumberData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_IP1, "tbl_INTERESTED_PARTIES.IP_INVOICE_NUMBER", True))
        Me.lblInvoiceNumberData.Location = New System.Drawing.Point(16, 24)
        Me.lblInvoiceNumberData.Name = "lblInvoiceNumberData"
        Me.lblInvoiceNumberData.Size = New System.Drawing.Size(0, 0)
        Me.lblInvoiceNumberData.TabIndex = 7
        '
        'lblInvoiceNumber
        '
        Me.lblInvoiceNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInvoiceNumber.ForeColor = System.Drawing.Color.Navy
        Me.lblInvoiceNumber.Location = New System.Drawing.Point(8, 24)
        Me.lblInvoiceNumber.Name = "lblInvoiceNumber"
        Me.lblInvoiceNumber.Size = New System.Drawing.Size(328, 48)
        Me.lblInvoiceNumber.TabIndex = 5
        Me.lblInvoiceNumber.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        Me.OleDbDeleteCommand14.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_SECLOG_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SECLOG_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbInsertCommand14
        '
        Me.OleDbInsertCommand14.CommandText = "INSERT INTO tbl_SECLOG(SECLOG_ALIAS, SECLOG_DATE, SECLOG_FIELD, SECLOG_NEWVALUE," &
    " SECLOG_OLDVALUE, SECLOG_TABLE, SECLOG_ROWID, SECLOG_DID, SECLOG_TID, SECLOG_CLE" &
    "AR) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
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
        'IPDelete
        '
        Me.AcceptButton = Me.btnNo
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(344, 147)
        Me.Controls.Add(Me.btnNo)
        Me.Controls.Add(Me.btnYes)
        Me.Controls.Add(Me.lblProceed)
        Me.Controls.Add(Me.lblWarning)
        Me.Controls.Add(Me.lblDescription)
        Me.Controls.Add(Me.lblInvoiceNumberData)
        Me.Controls.Add(Me.lblInvoiceNumber)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "IPDelete"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Delete Interested Party"
        Me.ControlBox = False
        CType(Me.DS_IP1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_SECLOG1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
