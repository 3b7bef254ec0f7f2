<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ConfigWizFinal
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

    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents OleDbConnection1 As System.Data.OleDb.OleDbConnection
    Friend WithEvents DS_DB_Parameters1 As TowAdmin.DS_DB_Parameters
    Friend WithEvents DA_tbl_DB_PARAMETERS As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ConfigWizFinal))
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.OleDbConnection1 = New System.Data.OleDb.OleDbConnection()
        Me.DA_tbl_DB_PARAMETERS = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.DS_DB_Parameters1 = New TowAdmin.DS_DB_Parameters()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_DB_Parameters1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(160, 80)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(416, 48)
        Me.Label4.TabIndex = 19
        Me.Label4.Text = "If you need to change any information in the future, each component of the Wizard" & _
            " can be found under the 'Configuration' m" & _
            "enu, as well as the option to re-run the Configuration Wizard."
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Navy
        Me.Label1.Location = New System.Drawing.Point(160, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(416, 24)
        Me.Label1.TabIndex = 18
        Me.Label1.Text = "Congratulations!"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'PictureBox1
        '
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(8, 8)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(144, 152)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 17
        Me.PictureBox1.TabStop = False
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Navy
        Me.Label2.Location = New System.Drawing.Point(160, 136)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(336, 24)
        Me.Label2.TabIndex = 20
        Me.Label2.Text = "Enjoy!"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label2.Visible = False
        '
        'btnClose
        '
        Me.btnClose.ForeColor = System.Drawing.Color.Navy
        Me.btnClose.Image = CType(resources.GetObject("btnClose.Image"), System.Drawing.Image)
        Me.btnClose.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnClose.Location = New System.Drawing.Point(504, 136)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 26)
        Me.btnClose.TabIndex = 21
        Me.btnClose.Text = " Close"
        Me.btnClose.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnClose.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Navy
        Me.Label3.Location = New System.Drawing.Point(232, 32)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(280, 40)
        Me.Label3.TabIndex = 22
        Me.Label3.Text = "You have completed customizing the TALVETIA Tow Administrator!"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopCenter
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
        Me.DA_tbl_DB_PARAMETERS.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_DB_PARAMETERS", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("EXPIRATION_CODE1", "EXPIRATION_CODE1"), New System.Data.Common.DataColumnMapping("EXPIRATION_CODE2", "EXPIRATION_CODE2"), New System.Data.Common.DataColumnMapping("EXPIRATION_CODE3", "EXPIRATION_CODE3"), New System.Data.Common.DataColumnMapping("EXPIRATION_CODE4", "EXPIRATION_CODE4"), New System.Data.Common.DataColumnMapping("EXPIRATION_CODE5", "EXPIRATION_CODE5"), New System.Data.Common.DataColumnMapping("NETWORK_LOCATION", "NETWORK_LOCATION"), New System.Data.Common.DataColumnMapping("ROW_ID", "ROW_ID"), New System.Data.Common.DataColumnMapping("SHOW_CONFIG_WIZ", "SHOW_CONFIG_WIZ"), New System.Data.Common.DataColumnMapping("SHOW_HELP", "SHOW_HELP"), New System.Data.Common.DataColumnMapping("USE_NETWORK", "USE_NETWORK")})})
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
        Me.OleDbInsertCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("EXPIRATION_CODE1", System.Data.OleDb.OleDbType.VarWChar, 50, "EXPIRATION_CODE1"), New System.Data.OleDb.OleDbParameter("EXPIRATION_CODE2", System.Data.OleDb.OleDbType.VarWChar, 50, "EXPIRATION_CODE2"), New System.Data.OleDb.OleDbParameter("EXPIRATION_CODE3", System.Data.OleDb.OleDbType.VarWChar, 50, "EXPIRATION_CODE3"), New System.Data.OleDb.OleDbParameter("EXPIRATION_CODE4", System.Data.OleDb.OleDbType.VarWChar, 50, "EXPIRATION_CODE4"), New System.Data.OleDb.OleDbParameter("EXPIRATION_CODE5", System.Data.OleDb.OleDbType.VarWChar, 50, "EXPIRATION_CODE5"), New System.Data.OleDb.OleDbParameter("NETWORK_LOCATION", System.Data.OleDb.OleDbType.VarWChar, 250, "NETWORK_LOCATION"), New System.Data.OleDb.OleDbParameter("SHOW_CONFIG_WIZ", System.Data.OleDb.OleDbType.[Boolean], 2, "SHOW_CONFIG_WIZ"), New System.Data.OleDb.OleDbParameter("SHOW_HELP", System.Data.OleDb.OleDbType.[Boolean], 2, "SHOW_HELP"), New System.Data.OleDb.OleDbParameter("USE_NETWORK", System.Data.OleDb.OleDbType.[Boolean], 2, "USE_NETWORK")})
        '
        'OleDbSelectCommand1
        '
        Me.OleDbSelectCommand1.CommandText = "SELECT EXPIRATION_CODE1, EXPIRATION_CODE2, EXPIRATION_CODE3, EXPIRATION_CODE4, E" & _
            "XPIRATION_CODE5, NETWORK_LOCATION, ROW_ID, SHOW_CONFIG_WIZ, SHOW_HELP, USE_NETWO" & _
            "RK FROM tbl_DB_PARAMETERS"
        Me.OleDbSelectCommand1.Connection = Me.OleDbConnection1
        '
        'OleDbUpdateCommand1
        '
        Me.OleDbUpdateCommand1.CommandText = resources.GetString("OleDbUpdateCommand1.CommandText")
        Me.OleDbUpdateCommand1.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("EXPIRATION_CODE1", System.Data.OleDb.OleDbType.VarWChar, 50, "EXPIRATION_CODE1"), New System.Data.OleDb.OleDbParameter("EXPIRATION_CODE2", System.Data.OleDb.OleDbType.VarWChar, 50, "EXPIRATION_CODE2"), New System.Data.OleDb.OleDbParameter("EXPIRATION_CODE3", System.Data.OleDb.OleDbType.VarWChar, 50, "EXPIRATION_CODE3"), New System.Data.OleDb.OleDbParameter("EXPIRATION_CODE4", System.Data.OleDb.OleDbType.VarWChar, 50, "EXPIRATION_CODE4"), New System.Data.OleDb.OleDbParameter("EXPIRATION_CODE5", System.Data.OleDb.OleDbType.VarWChar, 50, "EXPIRATION_CODE5"), New System.Data.OleDb.OleDbParameter("NETWORK_LOCATION", System.Data.OleDb.OleDbType.VarWChar, 250, "NETWORK_LOCATION"), New System.Data.OleDb.OleDbParameter("SHOW_CONFIG_WIZ", System.Data.OleDb.OleDbType.[Boolean], 2, "SHOW_CONFIG_WIZ"), New System.Data.OleDb.OleDbParameter("SHOW_HELP", System.Data.OleDb.OleDbType.[Boolean], 2, "SHOW_HELP"), New System.Data.OleDb.OleDbParameter("USE_NETWORK", System.Data.OleDb.OleDbType.[Boolean], 2, "USE_NETWORK"), New System.Data.OleDb.OleDbParameter("Original_ROW_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ROW_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'DS_DB_Parameters1
        '
        Me.DS_DB_Parameters1.DataSetName = "DS_DB_Parameters"
        Me.DS_DB_Parameters1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_DB_Parameters1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'ConfigWizFinal
        '
        Me.AcceptButton = Me.btnClose
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(584, 165)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ConfigWizFinal"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TALVETIA Tow Administrator Configuration Wizard - Congratulations!"
        Me.ControlBox = False
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_DB_Parameters1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
