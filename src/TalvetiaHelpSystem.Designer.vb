<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TalvetiaHelpSystem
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TalvetiaHelpSystem))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.chkShowHelp = New System.Windows.Forms.CheckBox()
        Me.OleDbConnection1 = New System.Data.OleDb.OleDbConnection()
        Me.DA_tbl_DB_PARAMETERS = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.DS_tbl_DB_PARAMETERS1 = New DS_tbl_DB_PARAMETERS()
        Me.RadPdfViewer1 = New Telerik.WinControls.UI.RadPdfViewer()
        Me.Panel1.SuspendLayout()
        CType(Me.DS_tbl_DB_PARAMETERS1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadPdfViewer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.btnClose)
        Me.Panel1.Controls.Add(Me.chkShowHelp)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 383)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(851, 38)
        Me.Panel1.TabIndex = 4
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.Enabled = False
        Me.btnClose.ForeColor = System.Drawing.Color.Navy
        Me.btnClose.Image = CType(resources.GetObject("btnClose.Image"), System.Drawing.Image)
        Me.btnClose.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnClose.Location = New System.Drawing.Point(764, 6)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 26)
        Me.btnClose.TabIndex = 2
        Me.btnClose.Text = " Close"
        Me.btnClose.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnClose.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'chkShowHelp
        '
        Me.chkShowHelp.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkShowHelp.Location = New System.Drawing.Point(12, 8)
        Me.chkShowHelp.Name = "chkShowHelp"
        Me.chkShowHelp.Size = New System.Drawing.Size(594, 24)
        Me.chkShowHelp.TabIndex = 0
        Me.chkShowHelp.Text = "I accept the TALVETIA Tow Administrator End User License Agreement"
        '
        'OleDbConnection1
        '
        Me.OleDbConnection1.ConnectionString = resources.GetString("OleDbConnection1.ConnectionString")
        '
        'DA_tbl_DB_PARAMETERS
        '
        Me.DA_tbl_DB_PARAMETERS.DeleteCommand = Me.OleDbDeleteCommand1
        Me.DA_tbl_DB_PARAMETERS.InsertCommand = Me.OleDbInsertCommand1
        Me.DA_tbl_DB_PARAMETERS.SelectCommand = Me.OleDbSelectCommand1
        Me.DA_tbl_DB_PARAMETERS.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_DB_PARAMETERS", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("EXPIRATION_CODE1", "EXPIRATION_CODE1"), New System.Data.Common.DataColumnMapping("EXPIRATION_CODE2", "EXPIRATION_CODE2"), New System.Data.Common.DataColumnMapping("EXPIRATION_CODE3", "EXPIRATION_CODE3"), New System.Data.Common.DataColumnMapping("EXPIRATION_CODE4", "EXPIRATION_CODE4"), New System.Data.Common.DataColumnMapping("EXPIRATION_CODE5", "EXPIRATION_CODE5"), New System.Data.Common.DataColumnMapping("NETWORK_LOCATION", "NETWORK_LOCATION"), New System.Data.Common.DataColumnMapping("ROW_ID", "ROW_ID"), New System.Data.Common.DataColumnMapping("SHOW_CONFIG_WIZ", "SHOW_CONFIG_WIZ"), New System.Data.Common.DataColumnMapping("SHOW_HELP", "SHOW_HELP"), New System.Data.Common.DataColumnMapping("SQL_SERVER_ID", "SQL_SERVER_ID"), New System.Data.Common.DataColumnMapping("SQL_WORKSTATION_ID", "SQL_WORKSTATION_ID"), New System.Data.Common.DataColumnMapping("USE_NETWORK", "USE_NETWORK"), New System.Data.Common.DataColumnMapping("USE_SQL", "USE_SQL")})})
        Me.DA_tbl_DB_PARAMETERS.UpdateCommand = Me.OleDbUpdateCommand1
        '
        'OleDbDeleteCommand1
        '
        Me.OleDbDeleteCommand1.CommandText = "DELETE FROM tbl_DB_PARAMETERS WHERE (ROW_ID = ?)"
        Me.OleDbDeleteCommand1.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_ROW_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ROW_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbInsertCommand1
        '
        Me.OleDbInsertCommand1.CommandText = resources.GetString("OleDbInsertCommand1.CommandText")
        Me.OleDbInsertCommand1.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("EXPIRATION_CODE1", System.Data.OleDb.OleDbType.VarWChar, 50, "EXPIRATION_CODE1"), New System.Data.OleDb.OleDbParameter("EXPIRATION_CODE2", System.Data.OleDb.OleDbType.VarWChar, 50, "EXPIRATION_CODE2"), New System.Data.OleDb.OleDbParameter("EXPIRATION_CODE3", System.Data.OleDb.OleDbType.VarWChar, 50, "EXPIRATION_CODE3"), New System.Data.OleDb.OleDbParameter("EXPIRATION_CODE4", System.Data.OleDb.OleDbType.VarWChar, 50, "EXPIRATION_CODE4"), New System.Data.OleDb.OleDbParameter("EXPIRATION_CODE5", System.Data.OleDb.OleDbType.VarWChar, 50, "EXPIRATION_CODE5"), New System.Data.OleDb.OleDbParameter("NETWORK_LOCATION", System.Data.OleDb.OleDbType.VarWChar, 250, "NETWORK_LOCATION"), New System.Data.OleDb.OleDbParameter("SHOW_CONFIG_WIZ", System.Data.OleDb.OleDbType.[Boolean], 2, "SHOW_CONFIG_WIZ"), New System.Data.OleDb.OleDbParameter("SHOW_HELP", System.Data.OleDb.OleDbType.[Boolean], 2, "SHOW_HELP"), New System.Data.OleDb.OleDbParameter("SQL_SERVER_ID", System.Data.OleDb.OleDbType.VarWChar, 50, "SQL_SERVER_ID"), New System.Data.OleDb.OleDbParameter("SQL_WORKSTATION_ID", System.Data.OleDb.OleDbType.VarWChar, 50, "SQL_WORKSTATION_ID"), New System.Data.OleDb.OleDbParameter("USE_NETWORK", System.Data.OleDb.OleDbType.[Boolean], 2, "USE_NETWORK"), New System.Data.OleDb.OleDbParameter("USE_SQL", System.Data.OleDb.OleDbType.[Boolean], 2, "USE_SQL")})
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
        Me.OleDbUpdateCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("EXPIRATION_CODE1", System.Data.OleDb.OleDbType.VarWChar, 50, "EXPIRATION_CODE1"), New System.Data.OleDb.OleDbParameter("EXPIRATION_CODE2", System.Data.OleDb.OleDbType.VarWChar, 50, "EXPIRATION_CODE2"), New System.Data.OleDb.OleDbParameter("EXPIRATION_CODE3", System.Data.OleDb.OleDbType.VarWChar, 50, "EXPIRATION_CODE3"), New System.Data.OleDb.OleDbParameter("EXPIRATION_CODE4", System.Data.OleDb.OleDbType.VarWChar, 50, "EXPIRATION_CODE4"), New System.Data.OleDb.OleDbParameter("EXPIRATION_CODE5", System.Data.OleDb.OleDbType.VarWChar, 50, "EXPIRATION_CODE5"), New System.Data.OleDb.OleDbParameter("NETWORK_LOCATION", System.Data.OleDb.OleDbType.VarWChar, 250, "NETWORK_LOCATION"), New System.Data.OleDb.OleDbParameter("SHOW_CONFIG_WIZ", System.Data.OleDb.OleDbType.[Boolean], 2, "SHOW_CONFIG_WIZ"), New System.Data.OleDb.OleDbParameter("SHOW_HELP", System.Data.OleDb.OleDbType.[Boolean], 2, "SHOW_HELP"), New System.Data.OleDb.OleDbParameter("SQL_SERVER_ID", System.Data.OleDb.OleDbType.VarWChar, 50, "SQL_SERVER_ID"), New System.Data.OleDb.OleDbParameter("SQL_WORKSTATION_ID", System.Data.OleDb.OleDbType.VarWChar, 50, "SQL_WORKSTATION_ID"), New System.Data.OleDb.OleDbParameter("USE_NETWORK", System.Data.OleDb.OleDbType.[Boolean], 2, "USE_NETWORK"), New System.Data.OleDb.OleDbParameter("USE_SQL", System.Data.OleDb.OleDbType.[Boolean], 2, "USE_SQL"), New System.Data.OleDb.OleDbParameter("Original_ROW_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ROW_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'DS_tbl_DB_PARAMETERS1
        '
        Me.DS_tbl_DB_PARAMETERS1.DataSetName = "DS_tbl_DB_PARAMETERS"
        Me.DS_tbl_DB_PARAMETERS1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_DB_PARAMETERS1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'RadPdfViewer1
        '
        Me.RadPdfViewer1.AutoScroll = True
        Me.RadPdfViewer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RadPdfViewer1.EnableAnalytics = False
        Me.RadPdfViewer1.EnableThumbnails = False
        Me.RadPdfViewer1.Location = New System.Drawing.Point(0, 0)
        Me.RadPdfViewer1.Name = "RadPdfViewer1"
        Me.RadPdfViewer1.Size = New System.Drawing.Size(851, 383)
        Me.RadPdfViewer1.TabIndex = 5
        Me.RadPdfViewer1.ThumbnailsScaleFactor = 0.15!
        '
        'TalvetiaHelpSystem
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(851, 421)
        Me.Controls.Add(Me.RadPdfViewer1)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "TalvetiaHelpSystem"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TALVETIA Tow Administrator End User License Agreement"
        Me.TopMost = True
        Me.Panel1.ResumeLayout(False)
        CType(Me.DS_tbl_DB_PARAMETERS1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadPdfViewer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents chkShowHelp As System.Windows.Forms.CheckBox
    Friend WithEvents OleDbConnection1 As System.Data.OleDb.OleDbConnection
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents DA_tbl_DB_PARAMETERS As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents RadPdfViewer1 As Telerik.WinControls.UI.RadPdfViewer
    Friend WithEvents DS_tbl_DB_PARAMETERS1 As DS_tbl_DB_PARAMETERS
End Class
