Partial Class Reporting
    Inherits System.Windows.Forms.Form

    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents radDateRange As System.Windows.Forms.RadioButton
    Friend WithEvents DA_tbl_TRANSPORTS As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents DS_tbl_TRANSPORTS1 As TowAdmin.DS_tbl_TRANSPORTS
    Friend WithEvents DA_tbl_CHARGES_IMPOUND As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents DS_tbl_CHARGES_IMPOUND1 As TowAdmin.DS_tbl_CHARGES_IMPOUND
    Friend WithEvents DA_tbl_CHARGES_TRANSPORT As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents DS_tbl_CHARGES_TRANSPORT1 As TowAdmin.DS_tbl_CHARGES_TRANSPORT

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.OleDbConnection1 = New System.Data.OleDb.OleDbConnection()
        Me.DS_cds_INCOME1 = New TowAdmin.DS_cds_INCOME()
        Me.DS_tbl_PRINT_CONFIG1 = New TowAdmin.DS_tbl_PRINT_CONFIG()
        Me.DS_tbl_PAYMENTS_IMPOUND1 = New TowAdmin.DS_tbl_PAYMENTS_IMPOUND()
        Me.DS_tbl_PAYMENTS_TRANSPORT1 = New TowAdmin.DS_tbl_PAYMENTS_TRANSPORT()
        Me.DS_tbl_LIEN_CA1 = New TowAdmin.DS_tbl_LIEN_CA()
        Me.DS_tbl_LIEN_IN1 = New TowAdmin.DS_tbl_LIEN_IN()
        Me.DS_tbl_LIEN_CA2 = New TowAdmin.DS_tbl_LIEN_CA()
        Me.DS_tbl_LIEN_IN2 = New TowAdmin.DS_tbl_LIEN_IN()
        Me.DS_tbl_AGENCY1 = New TowAdmin.DS_tbl_AGENCY()
        Me.DS_tbl_RC_DATA1 = New TowAdmin.DS_tbl_RC_DATA()
        Me.DS_tbl_LIEN_SALE1 = New TowAdmin.DS_tbl_LIEN_SALE()
        Me.DS_IMP_Find_Results1 = New TowAdmin.DS_IMP_Find_Results()
        Me.DS_tbl_IMPOUNDS1 = New TowAdmin.DS_tbl_IMPOUNDS()
        Me.DS_tbl_DISPATCH1 = New TowAdmin.DS_tbl_DISPATCH()
        Me.DS_tbl_TRANSPORTS1 = New TowAdmin.DS_tbl_TRANSPORTS()
        Me.DS_tbl_CHARGES_IMPOUND1 = New TowAdmin.DS_tbl_CHARGES_IMPOUND()
        Me.DS_tbl_CHARGES_TRANSPORT1 = New TowAdmin.DS_tbl_CHARGES_TRANSPORT()
        '
        'DA_tbl_DISPATCH
        '
        Me.DA_tbl_DISPATCH = New System.Data.OleDb.OleDbDataAdapter()
        Me.DA_tbl_DISPATCH.SelectCommand = New System.Data.OleDb.OleDbCommand("SELECT * FROM tbl_DISPATCH", Me.OleDbConnection1)
        Me.DA_tbl_DISPATCH.TableMappings.Add("Table", "tbl_DISPATCH")
        '
        'DA_tbl_IMPOUNDS
        '
        Me.DA_tbl_IMPOUNDS = New System.Data.OleDb.OleDbDataAdapter()
        Me.DA_tbl_IMPOUNDS.SelectCommand = New System.Data.OleDb.OleDbCommand("SELECT * FROM tbl_IMPOUNDS", Me.OleDbConnection1)
        Me.DA_tbl_IMPOUNDS.TableMappings.Add("Table", "tbl_IMPOUNDS")
        '
        'DA_tbl_TRANSPORTS
        '
        Me.DA_tbl_TRANSPORTS = New System.Data.OleDb.OleDbDataAdapter()
        Me.DA_tbl_TRANSPORTS.SelectCommand = New System.Data.OleDb.OleDbCommand("SELECT * FROM tbl_TRANSPORTS", Me.OleDbConnection1)
        Me.DA_tbl_TRANSPORTS.TableMappings.Add("Table", "tbl_TRANSPORTS")
        '
        'DA_tbl_CHARGES_IMPOUND
        '
        Me.DA_tbl_CHARGES_IMPOUND = New System.Data.OleDb.OleDbDataAdapter()
        Me.DA_tbl_CHARGES_IMPOUND.SelectCommand = New System.Data.OleDb.OleDbCommand("SELECT * FROM tbl_CHARGES_IMPOUND", Me.OleDbConnection1)
        Me.DA_tbl_CHARGES_IMPOUND.TableMappings.Add("Table", "tbl_CHARGES_IMPOUND")
        '
        'DA_tbl_CHARGES_TRANSPORT
        '
        Me.DA_tbl_CHARGES_TRANSPORT = New System.Data.OleDb.OleDbDataAdapter()
        Me.DA_tbl_CHARGES_TRANSPORT.SelectCommand = New System.Data.OleDb.OleDbCommand("SELECT * FROM tbl_CHARGES_TRANSPORT", Me.OleDbConnection1)
        Me.DA_tbl_CHARGES_TRANSPORT.TableMappings.Add("Table", "tbl_CHARGES_TRANSPORT")
        '
        'DA_tbl_PAYMENTS_IMPOUND
        '
        Me.DA_tbl_PAYMENTS_IMPOUND = New System.Data.OleDb.OleDbDataAdapter()
        Me.DA_tbl_PAYMENTS_IMPOUND.SelectCommand = New System.Data.OleDb.OleDbCommand("SELECT * FROM tbl_PAYMENTS_IMPOUND", Me.OleDbConnection1)
        Me.DA_tbl_PAYMENTS_IMPOUND.TableMappings.Add("Table", "tbl_PAYMENTS_IMPOUND")
        '
        'DA_tbl_PAYMENTS_TRANSPORT
        '
        Me.DA_tbl_PAYMENTS_TRANSPORT = New System.Data.OleDb.OleDbDataAdapter()
        Me.DA_tbl_PAYMENTS_TRANSPORT.SelectCommand = New System.Data.OleDb.OleDbCommand("SELECT * FROM tbl_PAYMENTS_TRANSPORT", Me.OleDbConnection1)
        Me.DA_tbl_PAYMENTS_TRANSPORT.TableMappings.Add("Table", "tbl_PAYMENTS_TRANSPORT")
        '
        'DA_tbl_LIEN_CA
        '
        Me.DA_tbl_LIEN_CA = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbSelectCommand9 = New System.Data.OleDb.OleDbCommand("SELECT * FROM tbl_LIEN_CA", Me.OleDbConnection1)
        Me.DA_tbl_LIEN_CA.SelectCommand = Me.OleDbSelectCommand9
        Me.DA_tbl_LIEN_CA.TableMappings.Add("Table", "tbl_LIEN_CA")
        '
        'DA_tbl_LIEN_IN
        '
        Me.DA_tbl_LIEN_IN = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbSelectCommand10 = New System.Data.OleDb.OleDbCommand("SELECT * FROM tbl_LIEN_IN", Me.OleDbConnection1)
        Me.DA_tbl_LIEN_IN.SelectCommand = Me.OleDbSelectCommand10
        Me.DA_tbl_LIEN_IN.TableMappings.Add("Table", "tbl_LIEN_IN")
        '
        'DA_tbl_AGENCY
        '
        Me.DA_tbl_AGENCY = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbSelectCommand11 = New System.Data.OleDb.OleDbCommand("SELECT * FROM tbl_AGENCY", Me.OleDbConnection1)
        Me.DA_tbl_AGENCY.SelectCommand = Me.OleDbSelectCommand11
        Me.DA_tbl_AGENCY.TableMappings.Add("Table", "tbl_AGENCY")
        '
        'DA_tbl_RC_DATA
        '
        Me.DA_tbl_RC_DATA = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbSelectCommand12 = New System.Data.OleDb.OleDbCommand("SELECT * FROM tbl_RC_DATA", Me.OleDbConnection1)
        Me.DA_tbl_RC_DATA.SelectCommand = Me.OleDbSelectCommand12
        Me.DA_tbl_RC_DATA.TableMappings.Add("Table", "tbl_RC_DATA")
        '
        'DA_tbl_LIEN_SALE
        '
        Me.DA_tbl_LIEN_SALE = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbSelectCommand13 = New System.Data.OleDb.OleDbCommand("SELECT * FROM tbl_LIEN_SALE", Me.OleDbConnection1)
        Me.DA_tbl_LIEN_SALE.SelectCommand = Me.OleDbSelectCommand13
        Me.DA_tbl_LIEN_SALE.TableMappings.Add("Table", "tbl_LIEN_SALE")
        '
        'DA_Impound_Info
        '
        Me.DA_Impound_Info = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbCommand5 = New System.Data.OleDb.OleDbCommand("SELECT * FROM qry_IMPOUND_INFO", Me.OleDbConnection1)
        Me.DA_Impound_Info.SelectCommand = Me.OleDbCommand5
        Me.DA_Impound_Info.TableMappings.Add("Table", "qry_IMPOUND_INFO")
        '
        'DA_tbl_PRINT_CONFIG
        '
        Me.DA_tbl_PRINT_CONFIG = New System.Data.OleDb.OleDbDataAdapter()
        Me.DA_tbl_PRINT_CONFIG.DeleteCommand = New System.Data.OleDb.OleDbCommand()
        Me.DA_tbl_PRINT_CONFIG.DeleteCommand.CommandText = "DELETE FROM tbl_PRINT_CONFIG WHERE (PRINT_ID = ?)"
        Me.DA_tbl_PRINT_CONFIG.DeleteCommand.Connection = Me.OleDbConnection1
        Me.DA_tbl_PRINT_CONFIG.DeleteCommand.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_PRINT_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PRINT_ID", System.Data.DataRowVersion.Original, Nothing)})
        Me.DA_tbl_PRINT_CONFIG.InsertCommand = New System.Data.OleDb.OleDbCommand()
        Me.DA_tbl_PRINT_CONFIG.InsertCommand.CommandText = "INSERT INTO tbl_PRINT_CONFIG(PRINT_DEFAULT_PRINTER, PRINT_DEFAULT_TRAY, PRINT_ENV_" & _
        "PRINTER, PRINT_ENV_TRAY, PRINT_LABEL_PRINTER, PRINT_LABEL_TRAY) VALUES (?, ?, ?, " & _
        "?, ?, ?)"
        Me.DA_tbl_PRINT_CONFIG.InsertCommand.Connection = Me.OleDbConnection1
        Me.DA_tbl_PRINT_CONFIG.InsertCommand.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("PRINT_DEFAULT_PRINTER", System.Data.OleDb.OleDbType.VarWChar, 100, "PRINT_DEFAULT_PRINTER"), New System.Data.OleDb.OleDbParameter("PRINT_DEFAULT_TRAY", System.Data.OleDb.OleDbType.VarWChar, 50, "PRINT_DEFAULT_TRAY"), New System.Data.OleDb.OleDbParameter("PRINT_ENV_PRINTER", System.Data.OleDb.OleDbType.VarWChar, 100, "PRINT_ENV_PRINTER"), New System.Data.OleDb.OleDbParameter("PRINT_ENV_TRAY", System.Data.OleDb.OleDbType.VarWChar, 50, "PRINT_ENV_TRAY"), New System.Data.OleDb.OleDbParameter("PRINT_LABEL_PRINTER", System.Data.OleDb.OleDbType.VarWChar, 100, "PRINT_LABEL_PRINTER"), New System.Data.OleDb.OleDbParameter("PRINT_LABEL_TRAY", System.Data.OleDb.OleDbType.VarWChar, 50, "PRINT_LABEL_TRAY")})
        Me.DA_tbl_PRINT_CONFIG.SelectCommand = New System.Data.OleDb.OleDbCommand()
        Me.DA_tbl_PRINT_CONFIG.SelectCommand.CommandText = "SELECT PRINT_DEFAULT_PRINTER, PRINT_DEFAULT_TRAY, PRINT_ENV_PRINTER, PRINT_ENV_TRA" & _
        "Y, PRINT_ID, PRINT_LABEL_PRINTER, PRINT_LABEL_TRAY FROM tbl_PRINT_CONFIG"
        Me.DA_tbl_PRINT_CONFIG.SelectCommand.Connection = Me.OleDbConnection1
        Me.DA_tbl_PRINT_CONFIG.UpdateCommand = New System.Data.OleDb.OleDbCommand()
        Me.DA_tbl_PRINT_CONFIG.UpdateCommand.CommandText = "UPDATE tbl_PRINT_CONFIG SET PRINT_DEFAULT_PRINTER = ?, PRINT_DEFAULT_TRAY = ?, PRI" & _
        "NT_ENV_PRINTER = ?, PRINT_ENV_TRAY = ?, PRINT_LABEL_PRINTER = ?, PRINT_LABEL_TRAY" & _
        " = ? WHERE (PRINT_ID = ?)"
        Me.DA_tbl_PRINT_CONFIG.UpdateCommand.Connection = Me.OleDbConnection1
        Me.DA_tbl_PRINT_CONFIG.UpdateCommand.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("PRINT_DEFAULT_PRINTER", System.Data.OleDb.OleDbType.VarWChar, 100, "PRINT_DEFAULT_PRINTER"), New System.Data.OleDb.OleDbParameter("PRINT_DEFAULT_TRAY", System.Data.OleDb.OleDbType.VarWChar, 50, "PRINT_DEFAULT_TRAY"), New System.Data.OleDb.OleDbParameter("PRINT_ENV_PRINTER", System.Data.OleDb.OleDbType.VarWChar, 100, "PRINT_ENV_PRINTER"), New System.Data.OleDb.OleDbParameter("PRINT_ENV_TRAY", System.Data.OleDb.OleDbType.VarWChar, 50, "PRINT_ENV_TRAY"), New System.Data.OleDb.OleDbParameter("PRINT_LABEL_PRINTER", System.Data.OleDb.OleDbType.VarWChar, 100, "PRINT_LABEL_PRINTER"), New System.Data.OleDb.OleDbParameter("PRINT_LABEL_TRAY", System.Data.OleDb.OleDbType.VarWChar, 50, "PRINT_LABEL_TRAY"), New System.Data.OleDb.OleDbParameter("Original_PRINT_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PRINT_ID", System.Data.DataRowVersion.Original, Nothing)})
        Me.DA_tbl_PRINT_CONFIG.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_PRINT_CONFIG", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("PRINT_DEFAULT_PRINTER", "PRINT_DEFAULT_PRINTER"), New System.Data.Common.DataColumnMapping("PRINT_DEFAULT_TRAY", "PRINT_DEFAULT_TRAY"), New System.Data.Common.DataColumnMapping("PRINT_ENV_PRINTER", "PRINT_ENV_PRINTER"), New System.Data.Common.DataColumnMapping("PRINT_ENV_TRAY", "PRINT_ENV_TRAY"), New System.Data.Common.DataColumnMapping("PRINT_ID", "PRINT_ID"), New System.Data.Common.DataColumnMapping("PRINT_LABEL_PRINTER", "PRINT_LABEL_PRINTER"), New System.Data.Common.DataColumnMapping("PRINT_LABEL_TRAY", "PRINT_LABEL_TRAY")})})
        '
        'Controls
        '
        Dim lblSelectReport As New System.Windows.Forms.Label()
        Me.cboSelectReport = New System.Windows.Forms.ComboBox()
        Me.radSpecificDate = New System.Windows.Forms.RadioButton()
        Me.radDateRange = New System.Windows.Forms.RadioButton()
        Me.dtpStartDate = New System.Windows.Forms.DateTimePicker()
        Me.dtpEndDate = New System.Windows.Forms.DateTimePicker()
        Me.btnPrint = New System.Windows.Forms.Button()
        Me.btnExport = New System.Windows.Forms.Button()
        Me.btnCreateReportSet = New System.Windows.Forms.Button()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        lblSelectReport.Location = New System.Drawing.Point(16, 16)
        lblSelectReport.Size = New System.Drawing.Size(300, 20)
        lblSelectReport.Text = "Select Report"
        Me.cboSelectReport.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSelectReport.Items.AddRange(New Object() {"DAILY DETAILED SALES REPORT", "DAILY DISPATCH REPORT", "DAILY INCOME REPORT", "DAILY INCOME REPORT CONDENSED", "DAILY INVOICE ACTIVITY", "DAILY CHARGE ACTIVITY", "LIEN SALE WRITE-OFF - REASON", "LIEN SALE WRITE-OFF - PD CODE"})
        Me.cboSelectReport.Location = New System.Drawing.Point(16, 36)
        Me.cboSelectReport.Name = "cboSelectReport"
        Me.cboSelectReport.Size = New System.Drawing.Size(416, 24)
        Me.cboSelectReport.TabIndex = 0
        Me.radSpecificDate.Location = New System.Drawing.Point(16, 72)
        Me.radSpecificDate.Name = "radSpecificDate"
        Me.radSpecificDate.Size = New System.Drawing.Size(200, 24)
        Me.radSpecificDate.TabIndex = 1
        Me.radSpecificDate.Text = "Specific Date"
        Me.radDateRange.Location = New System.Drawing.Point(232, 72)
        Me.radDateRange.Name = "radDateRange"
        Me.radDateRange.Size = New System.Drawing.Size(200, 24)
        Me.radDateRange.TabIndex = 2
        Me.radDateRange.Text = "Date Range"
        Me.dtpStartDate.Location = New System.Drawing.Point(16, 100)
        Me.dtpStartDate.Name = "dtpStartDate"
        Me.dtpStartDate.Size = New System.Drawing.Size(200, 21)
        Me.dtpStartDate.TabIndex = 3
        Me.dtpEndDate.Enabled = False
        Me.dtpEndDate.Location = New System.Drawing.Point(232, 100)
        Me.dtpEndDate.Name = "dtpEndDate"
        Me.dtpEndDate.Size = New System.Drawing.Size(200, 21)
        Me.dtpEndDate.TabIndex = 4
        Me.btnPrint.Location = New System.Drawing.Point(16, 140)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(100, 26)
        Me.btnPrint.TabIndex = 5
        Me.btnPrint.Text = "Print Report"
        Me.btnExport.Location = New System.Drawing.Point(124, 140)
        Me.btnExport.Name = "btnExport"
        Me.btnExport.Size = New System.Drawing.Size(100, 26)
        Me.btnExport.TabIndex = 6
        Me.btnExport.Text = "Export Report"
        Me.btnCreateReportSet.Name = "btnCreateReportSet"
        Me.btnCreateReportSet.Visible = False
        Me.btnClose.Location = New System.Drawing.Point(332, 140)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(100, 26)
        Me.btnClose.TabIndex = 7
        Me.btnClose.Text = "Close"
        '
        'Reporting
        '
        Me.AcceptButton = Me.btnPrint
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(448, 182)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {lblSelectReport, Me.cboSelectReport, Me.radSpecificDate, Me.radDateRange, Me.dtpStartDate, Me.dtpEndDate, Me.btnPrint, Me.btnExport, Me.btnCreateReportSet, Me.btnClose})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Reporting"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Daily Reconciliation Reports"
        Me.ResumeLayout(False)

    End Sub

End Class
