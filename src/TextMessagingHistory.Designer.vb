<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TextMessagingHistory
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
    Friend WithEvents pnlBase1 As System.Windows.Forms.Panel
    Friend WithEvents pnlBase2 As System.Windows.Forms.Panel
    Friend WithEvents lvwHistory As System.Windows.Forms.ListView
    Friend WithEvents OleDbConnection1 As System.Data.OleDb.OleDbConnection
    Friend WithEvents DA_tbl_TXTMSGS As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents DS_TXTMSG1 As TowAdmin.DS_TXTMSG
    Friend WithEvents colTXTMSG_ID As System.Windows.Forms.ColumnHeader
    Friend WithEvents colTXTMSG_DATE As System.Windows.Forms.ColumnHeader
    Friend WithEvents colTXTMSG_RECIPIENT As System.Windows.Forms.ColumnHeader
    Friend WithEvents colTXTMSG_SUBJECT As System.Windows.Forms.ColumnHeader
    Friend WithEvents colTXTMSG_BODY As System.Windows.Forms.ColumnHeader
    Friend WithEvents colTXTMSG_STATUS As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents btnResend As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TextMessagingHistory))
        Me.pnlBase1 = New System.Windows.Forms.Panel()
        Me.lvwHistory = New System.Windows.Forms.ListView()
        Me.colTXTMSG_ID = New System.Windows.Forms.ColumnHeader()
        Me.colTXTMSG_STATUS = New System.Windows.Forms.ColumnHeader()
        Me.colTXTMSG_DATE = New System.Windows.Forms.ColumnHeader()
        Me.colTXTMSG_RECIPIENT = New System.Windows.Forms.ColumnHeader()
        Me.colTXTMSG_SUBJECT = New System.Windows.Forms.ColumnHeader()
        Me.colTXTMSG_BODY = New System.Windows.Forms.ColumnHeader()
        Me.pnlBase2 = New System.Windows.Forms.Panel()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnResend = New System.Windows.Forms.Button()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.OleDbConnection1 = New System.Data.OleDb.OleDbConnection()
        Me.DA_tbl_TXTMSGS = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.DS_TXTMSG1 = New DS_TXTMSG()
        Me.pnlBase1.SuspendLayout
        Me.pnlBase2.SuspendLayout
        CType(Me.DS_TXTMSG1,System.ComponentModel.ISupportInitialize).BeginInit
        Me.SuspendLayout
        '
        'pnlBase1
        '
        Me.pnlBase1.Controls.Add(Me.lvwHistory)
        Me.pnlBase1.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlBase1.Location = New System.Drawing.Point(0, 0)
        Me.pnlBase1.Name = "pnlBase1"
        Me.pnlBase1.Size = New System.Drawing.Size(692, 280)
        Me.pnlBase1.TabIndex = 0
        '
        'lvwHistory
        '
        Me.lvwHistory.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colTXTMSG_ID, Me.colTXTMSG_STATUS, Me.colTXTMSG_DATE, Me.colTXTMSG_RECIPIENT, Me.colTXTMSG_SUBJECT, Me.colTXTMSG_BODY})
        Me.lvwHistory.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvwHistory.FullRowSelect = true
        Me.lvwHistory.GridLines = true
        Me.lvwHistory.Location = New System.Drawing.Point(0, 0)
        Me.lvwHistory.MultiSelect = false
        Me.lvwHistory.Name = "lvwHistory"
        Me.lvwHistory.Size = New System.Drawing.Size(692, 280)
        Me.lvwHistory.TabIndex = 0
        Me.lvwHistory.UseCompatibleStateImageBehavior = false
        Me.lvwHistory.View = System.Windows.Forms.View.Details
        '
        'colTXTMSG_ID
        '
        Me.colTXTMSG_ID.Text = "MSGID"
        Me.colTXTMSG_ID.Width = 0
        '
        'colTXTMSG_STATUS
        '
        Me.colTXTMSG_STATUS.Text = "STATUS"
        Me.colTXTMSG_STATUS.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'colTXTMSG_DATE
        '
        Me.colTXTMSG_DATE.Text = "DATE SENT"
        Me.colTXTMSG_DATE.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.colTXTMSG_DATE.Width = 140
        '
        'colTXTMSG_RECIPIENT
        '
        Me.colTXTMSG_RECIPIENT.Text = "RECIPIENT"
        Me.colTXTMSG_RECIPIENT.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.colTXTMSG_RECIPIENT.Width = 190
        '
        'colTXTMSG_SUBJECT
        '
        Me.colTXTMSG_SUBJECT.Text = "SUBJECT"
        Me.colTXTMSG_SUBJECT.Width = 160
        '
        'colTXTMSG_BODY
        '
        Me.colTXTMSG_BODY.Text = "TEXT SENT"
        Me.colTXTMSG_BODY.Width = 240
        '
        'pnlBase2
        '
        Me.pnlBase2.Controls.Add(Me.btnCancel)
        Me.pnlBase2.Controls.Add(Me.btnResend)
        Me.pnlBase2.Controls.Add(Me.btnClose)
        Me.pnlBase2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlBase2.Location = New System.Drawing.Point(0, 280)
        Me.pnlBase2.Name = "pnlBase2"
        Me.pnlBase2.Size = New System.Drawing.Size(692, 43)
        Me.pnlBase2.TabIndex = 2
        '
        'btnCancel
        '
        Me.btnCancel.ForeColor = System.Drawing.Color.Navy
        Me.btnCancel.Image = CType(resources.GetObject("btnCancel.Image"),System.Drawing.Image)
        Me.btnCancel.Location = New System.Drawing.Point(93, 8)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 26)
        Me.btnCancel.TabIndex = 2
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCancel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'btnResend
        '
        Me.btnResend.ForeColor = System.Drawing.Color.Navy
        Me.btnResend.Image = CType(resources.GetObject("btnResend.Image"),System.Drawing.Image)
        Me.btnResend.Location = New System.Drawing.Point(12, 8)
        Me.btnResend.Name = "btnResend"
        Me.btnResend.Size = New System.Drawing.Size(75, 26)
        Me.btnResend.TabIndex = 1
        Me.btnResend.Text = "Resend"
        Me.btnResend.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnResend.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'btnClose
        '
        Me.btnClose.ForeColor = System.Drawing.Color.Navy
        Me.btnClose.Image = CType(resources.GetObject("btnClose.Image"),System.Drawing.Image)
        Me.btnClose.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnClose.Location = New System.Drawing.Point(605, 8)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 26)
        Me.btnClose.TabIndex = 0
        Me.btnClose.Text = " Close"
        Me.btnClose.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnClose.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'OleDbConnection1
        '
        Me.OleDbConnection1.ConnectionString = resources.GetString("OleDbConnection1.ConnectionString")
        '
        'DA_tbl_TXTMSGS
        '
        Me.DA_tbl_TXTMSGS.DeleteCommand = Me.OleDbDeleteCommand1
        Me.DA_tbl_TXTMSGS.InsertCommand = Me.OleDbInsertCommand1
        Me.DA_tbl_TXTMSGS.SelectCommand = Me.OleDbSelectCommand1
        Me.DA_tbl_TXTMSGS.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_TXTMSGS", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("TXTMSG_BODY1", "TXTMSG_BODY1"), New System.Data.Common.DataColumnMapping("TXTMSG_BODY2", "TXTMSG_BODY2"), New System.Data.Common.DataColumnMapping("TXTMSG_DATE", "TXTMSG_DATE"), New System.Data.Common.DataColumnMapping("TXTMSG_ID", "TXTMSG_ID"), New System.Data.Common.DataColumnMapping("TXTMSG_RECIPIENT", "TXTMSG_RECIPIENT"), New System.Data.Common.DataColumnMapping("TXTMSG_STATUS", "TXTMSG_STATUS"), New System.Data.Common.DataColumnMapping("TXTMSG_SUBJECT", "TXTMSG_SUBJECT")})})
        Me.DA_tbl_TXTMSGS.UpdateCommand = Me.OleDbUpdateCommand1
        '
        'OleDbDeleteCommand1
        '
        Me.OleDbDeleteCommand1.CommandText = "DELETE FROM tbl_TXTMSGS WHERE (TXTMSG_ID = ?)"
        Me.OleDbDeleteCommand1.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_TXTMSG_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, false, CType(0,Byte), CType(0,Byte), "TXTMSG_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbInsertCommand1
        '
        Me.OleDbInsertCommand1.CommandText = "INSERT INTO tbl_TXTMSGS(TXTMSG_BODY1, TXTMSG_BODY2, TXTMSG_DATE, TXTMSG_RECIPIEN"& _ 
        "T, TXTMSG_STATUS, TXTMSG_SUBJECT) VALUES (?, ?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand1.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("TXTMSG_BODY1", System.Data.OleDb.OleDbType.VarWChar, 255, "TXTMSG_BODY1"), New System.Data.OleDb.OleDbParameter("TXTMSG_BODY2", System.Data.OleDb.OleDbType.VarWChar, 255, "TXTMSG_BODY2"), New System.Data.OleDb.OleDbParameter("TXTMSG_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "TXTMSG_DATE"), New System.Data.OleDb.OleDbParameter("TXTMSG_RECIPIENT", System.Data.OleDb.OleDbType.VarWChar, 50, "TXTMSG_RECIPIENT"), New System.Data.OleDb.OleDbParameter("TXTMSG_STATUS", System.Data.OleDb.OleDbType.[Integer], 0, "TXTMSG_STATUS"), New System.Data.OleDb.OleDbParameter("TXTMSG_SUBJECT", System.Data.OleDb.OleDbType.VarWChar, 50, "TXTMSG_SUBJECT")})
        '
        'OleDbSelectCommand1
        '
        Me.OleDbSelectCommand1.CommandText = "SELECT TXTMSG_BODY1, TXTMSG_BODY2, TXTMSG_DATE, TXTMSG_ID, TXTMSG_RECIPIENT, TXT"& _ 
        "MSG_STATUS, TXTMSG_SUBJECT FROM tbl_TXTMSGS ORDER BY TXTMSG_DATE DESC"
        Me.OleDbSelectCommand1.Connection = Me.OleDbConnection1
        '
        'OleDbUpdateCommand1
        '
        Me.OleDbUpdateCommand1.CommandText = "UPDATE tbl_TXTMSGS SET TXTMSG_BODY1 = ?, TXTMSG_BODY2 = ?, TXTMSG_DATE = ?, TXTMS"& _ 
        "G_RECIPIENT = ?, TXTMSG_STATUS = ?, TXTMSG_SUBJECT = ? WHERE (TXTMSG_ID = ?)"
        Me.OleDbUpdateCommand1.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("TXTMSG_BODY1", System.Data.OleDb.OleDbType.VarWChar, 255, "TXTMSG_BODY1"), New System.Data.OleDb.OleDbParameter("TXTMSG_BODY2", System.Data.OleDb.OleDbType.VarWChar, 255, "TXTMSG_BODY2"), New System.Data.OleDb.OleDbParameter("TXTMSG_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "TXTMSG_DATE"), New System.Data.OleDb.OleDbParameter("TXTMSG_RECIPIENT", System.Data.OleDb.OleDbType.VarWChar, 50, "TXTMSG_RECIPIENT"), New System.Data.OleDb.OleDbParameter("TXTMSG_STATUS", System.Data.OleDb.OleDbType.[Integer], 0, "TXTMSG_STATUS"), New System.Data.OleDb.OleDbParameter("TXTMSG_SUBJECT", System.Data.OleDb.OleDbType.VarWChar, 50, "TXTMSG_SUBJECT"), New System.Data.OleDb.OleDbParameter("Original_TXTMSG_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, false, CType(0,Byte), CType(0,Byte), "TXTMSG_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'DS_TXTMSG1
        '
        Me.DS_TXTMSG1.DataSetName = "DS_TXTMSG"
        Me.DS_TXTMSG1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_TXTMSG1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'TextMessagingHistory
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(692, 323)
        Me.Controls.Add(Me.pnlBase2)
        Me.Controls.Add(Me.pnlBase1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = false
        Me.MinimizeBox = false
        Me.Name = "TextMessagingHistory"
        Me.ShowInTaskbar = false
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Text Messaging History"
        Me.ControlBox = false
        Me.pnlBase1.ResumeLayout(false)
        Me.pnlBase2.ResumeLayout(false)
        CType(Me.DS_TXTMSG1,System.ComponentModel.ISupportInitialize).EndInit
        Me.ResumeLayout(false)

End Sub
End Class
