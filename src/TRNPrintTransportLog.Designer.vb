<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TRNPrintTransportLog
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

    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents OleDbConnection1 As System.Data.OleDb.OleDbConnection
    Friend WithEvents lblCompanyName As System.Windows.Forms.Label
    Friend WithEvents cboCompanyName As System.Windows.Forms.ComboBox
    Friend WithEvents lblCompanyNameData As System.Windows.Forms.Label
    Friend WithEvents OleDbSelectCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents DS_TRN_Print_Data1 As TowAdmin.DS_TRN_Print_Data
    Friend WithEvents lblEnd As System.Windows.Forms.Label
    Friend WithEvents lblStart As System.Windows.Forms.Label
    Friend WithEvents dtpEnd As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpStart As System.Windows.Forms.DateTimePicker
    Friend WithEvents DA_tbl_COMPANY_INFO As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents DS_tbl_COMPANY_INFO1 As TowAdmin.DS_tbl_COMPANY_INFO
    Friend WithEvents DA_qry_TRANSPORT_PRINT_DATA As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents DS_tbl_PRINT_CONFIG1 As TowAdmin.DS_tbl_PRINT_CONFIG
    Friend WithEvents DA_tbl_PRINT_CONFIG As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents radStandardTow As System.Windows.Forms.RadioButton
    Friend WithEvents radImpound As System.Windows.Forms.RadioButton
    Friend WithEvents DS_IMP_Print_Data1 As TowAdmin.DS_IMP_Print_Data
    Friend WithEvents OleDbDataAdapter1 As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbCommand5 As System.Data.OleDb.OleDbCommand
    Friend WithEvents DA_tbl_VERSIONS As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents chkLienReport As System.Windows.Forms.CheckBox
    Friend WithEvents OleDbCommand4 As System.Data.OleDb.OleDbCommand

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TRNPrintTransportLog))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.radStandardTow = New System.Windows.Forms.RadioButton
        Me.radImpound = New System.Windows.Forms.RadioButton
        Me.lblCompanyNameData = New System.Windows.Forms.Label
        Me.DS_tbl_COMPANY_INFO1 = New TowAdmin.DS_tbl_COMPANY_INFO
        Me.cboCompanyName = New System.Windows.Forms.ComboBox
        Me.lblCompanyName = New System.Windows.Forms.Label
        Me.lblEnd = New System.Windows.Forms.Label
        Me.lblStart = New System.Windows.Forms.Label
        Me.dtpEnd = New System.Windows.Forms.DateTimePicker
        Me.dtpStart = New System.Windows.Forms.DateTimePicker
        Me.btnPrint = New System.Windows.Forms.Button
        Me.btnClose = New System.Windows.Forms.Button
        Me.OleDbConnection1 = New System.Data.OleDb.OleDbConnection
        Me.DA_tbl_COMPANY_INFO = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand
        Me.DA_qry_TRANSPORT_PRINT_DATA = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbSelectCommand2 = New System.Data.OleDb.OleDbCommand
        Me.DS_TRN_Print_Data1 = New TowAdmin.DS_TRN_Print_Data
        Me.DS_tbl_PRINT_CONFIG1 = New TowAdmin.DS_tbl_PRINT_CONFIG
        Me.DA_tbl_PRINT_CONFIG = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbCommand2 = New System.Data.OleDb.OleDbCommand
        Me.OleDbCommand3 = New System.Data.OleDb.OleDbCommand
        Me.OleDbCommand4 = New System.Data.OleDb.OleDbCommand
        Me.DS_IMP_Print_Data1 = New TowAdmin.DS_IMP_Print_Data
        Me.OleDbDataAdapter1 = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbCommand5 = New System.Data.OleDb.OleDbCommand
        Me.DA_tbl_VERSIONS = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbSelectCommand3 = New System.Data.OleDb.OleDbCommand
        Me.chkLienReport = New System.Windows.Forms.CheckBox
        Me.GroupBox1.SuspendLayout()
        CType(Me.DS_tbl_COMPANY_INFO1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_TRN_Print_Data1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_PRINT_CONFIG1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_IMP_Print_Data1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.chkLienReport)
        Me.GroupBox1.Controls.Add(Me.radStandardTow)
        Me.GroupBox1.Controls.Add(Me.radImpound)
        Me.GroupBox1.Controls.Add(Me.lblCompanyNameData)
        Me.GroupBox1.Controls.Add(Me.cboCompanyName)
        Me.GroupBox1.Controls.Add(Me.lblCompanyName)
        Me.GroupBox1.Controls.Add(Me.lblEnd)
        Me.GroupBox1.Controls.Add(Me.lblStart)
        Me.GroupBox1.Controls.Add(Me.dtpEnd)
        Me.GroupBox1.Controls.Add(Me.dtpStart)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(334, 184)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Select Date Range and Report"
        '
        'radStandardTow
        '
        Me.radStandardTow.AutoSize = True
        Me.radStandardTow.Location = New System.Drawing.Point(158, 120)
        Me.radStandardTow.Name = "radStandardTow"
        Me.radStandardTow.Size = New System.Drawing.Size(142, 20)
        Me.radStandardTow.TabIndex = 9
        Me.radStandardTow.TabStop = True
        Me.radStandardTow.Text = "Standard Tow Log"
        Me.radStandardTow.UseVisualStyleBackColor = True
        '
        'radImpound
        '
        Me.radImpound.AutoSize = True
        Me.radImpound.Checked = True
        Me.radImpound.Location = New System.Drawing.Point(26, 120)
        Me.radImpound.Name = "radImpound"
        Me.radImpound.Size = New System.Drawing.Size(110, 20)
        Me.radImpound.TabIndex = 8
        Me.radImpound.TabStop = True
        Me.radImpound.Text = "Impound Log"
        Me.radImpound.UseVisualStyleBackColor = True
        '
        'lblCompanyNameData
        '
        Me.lblCompanyNameData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_COMPANY_INFO1, "tbl_COMPANY_INFO.COMPANY_NAME", True))
        Me.lblCompanyNameData.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCompanyNameData.Location = New System.Drawing.Point(300, 150)
        Me.lblCompanyNameData.Name = "lblCompanyNameData"
        Me.lblCompanyNameData.Size = New System.Drawing.Size(0, 0)
        Me.lblCompanyNameData.TabIndex = 7
        Me.lblCompanyNameData.Text = "Label4"
        '
        'DS_tbl_COMPANY_INFO1
        '
        Me.DS_tbl_COMPANY_INFO1.DataSetName = "DS_tbl_COMPANY_INFO"
        Me.DS_tbl_COMPANY_INFO1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_COMPANY_INFO1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'cboCompanyName
        '
        Me.cboCompanyName.DataSource = Me.DS_tbl_COMPANY_INFO1
        Me.cboCompanyName.DisplayMember = "tbl_COMPANY_INFO.COMPANY_NAME"
        Me.cboCompanyName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboCompanyName.Location = New System.Drawing.Point(104, 24)
        Me.cboCompanyName.Name = "cboCompanyName"
        Me.cboCompanyName.Size = New System.Drawing.Size(224, 21)
        Me.cboCompanyName.TabIndex = 6
        '
        'lblCompanyName
        '
        Me.lblCompanyName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCompanyName.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCompanyName.Location = New System.Drawing.Point(8, 24)
        Me.lblCompanyName.Name = "lblCompanyName"
        Me.lblCompanyName.Size = New System.Drawing.Size(96, 23)
        Me.lblCompanyName.TabIndex = 5
        Me.lblCompanyName.Text = "Company"
        '
        'lblEnd
        '
        Me.lblEnd.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEnd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblEnd.Location = New System.Drawing.Point(8, 88)
        Me.lblEnd.Name = "lblEnd"
        Me.lblEnd.Size = New System.Drawing.Size(96, 23)
        Me.lblEnd.TabIndex = 4
        Me.lblEnd.Text = "Ending Date"
        '
        'lblStart
        '
        Me.lblStart.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStart.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblStart.Location = New System.Drawing.Point(8, 56)
        Me.lblStart.Name = "lblStart"
        Me.lblStart.Size = New System.Drawing.Size(96, 23)
        Me.lblStart.TabIndex = 3
        Me.lblStart.Text = "Starting Date"
        '
        'dtpEnd
        '
        Me.dtpEnd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpEnd.Location = New System.Drawing.Point(104, 88)
        Me.dtpEnd.Name = "dtpEnd"
        Me.dtpEnd.Size = New System.Drawing.Size(224, 20)
        Me.dtpEnd.TabIndex = 1
        '
        'dtpStart
        '
        Me.dtpStart.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpStart.Location = New System.Drawing.Point(104, 56)
        Me.dtpStart.Name = "dtpStart"
        Me.dtpStart.Size = New System.Drawing.Size(224, 20)
        Me.dtpStart.TabIndex = 0
        '
        'btnPrint
        '
        Me.btnPrint.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPrint.ForeColor = System.Drawing.Color.Navy
        Me.btnPrint.Location = New System.Drawing.Point(12, 198)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(75, 26)
        Me.btnPrint.TabIndex = 2
        Me.btnPrint.Text = "Print Log"
        '
        'btnClose
        '
        Me.btnClose.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.ForeColor = System.Drawing.Color.Navy
        Me.btnClose.Image = CType(resources.GetObject("btnClose.Image"), System.Drawing.Image)
        Me.btnClose.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnClose.Location = New System.Drawing.Point(247, 198)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 26)
        Me.btnClose.TabIndex = 1
        Me.btnClose.Text = " Close"
        Me.btnClose.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnClose.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'OleDbConnection1
        '
        Me.OleDbConnection1.ConnectionString = resources.GetString("OleDbConnection1.ConnectionString")
        '
        'DA_tbl_COMPANY_INFO
        '
        Me.DA_tbl_COMPANY_INFO.DeleteCommand = Me.OleDbDeleteCommand1
        Me.DA_tbl_COMPANY_INFO.InsertCommand = Me.OleDbInsertCommand1
        Me.DA_tbl_COMPANY_INFO.SelectCommand = Me.OleDbSelectCommand1
        Me.DA_tbl_COMPANY_INFO.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_COMPANY_INFO", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("AUCTION_ADDRESS", "AUCTION_ADDRESS"), New System.Data.Common.DataColumnMapping("AUCTION_CITY", "AUCTION_CITY"), New System.Data.Common.DataColumnMapping("AUCTION_STATE", "AUCTION_STATE"), New System.Data.Common.DataColumnMapping("AUCTION_TIME", "AUCTION_TIME"), New System.Data.Common.DataColumnMapping("AUCTION_ZIP", "AUCTION_ZIP"), New System.Data.Common.DataColumnMapping("BASE_RATE", "BASE_RATE"), New System.Data.Common.DataColumnMapping("COMPANY_FAX", "COMPANY_FAX"), New System.Data.Common.DataColumnMapping("COMPANY_NAME", "COMPANY_NAME"), New System.Data.Common.DataColumnMapping("COMPANY_PHONE", "COMPANY_PHONE"), New System.Data.Common.DataColumnMapping("MAILING_ADDRESS", "MAILING_ADDRESS"), New System.Data.Common.DataColumnMapping("MAILING_CITY", "MAILING_CITY"), New System.Data.Common.DataColumnMapping("MAILING_STATE", "MAILING_STATE"), New System.Data.Common.DataColumnMapping("MAILING_ZIP", "MAILING_ZIP"), New System.Data.Common.DataColumnMapping("MILEAGE_RATE", "MILEAGE_RATE"), New System.Data.Common.DataColumnMapping("RTTO", "RTTO"), New System.Data.Common.DataColumnMapping("STREET_ADDRESS", "STREET_ADDRESS"), New System.Data.Common.DataColumnMapping("STREET_CITY", "STREET_CITY"), New System.Data.Common.DataColumnMapping("STREET_STATE", "STREET_STATE"), New System.Data.Common.DataColumnMapping("STREET_ZIP", "STREET_ZIP"), New System.Data.Common.DataColumnMapping("TAX_ID", "TAX_ID"), New System.Data.Common.DataColumnMapping("TAX_RATE", "TAX_RATE"), New System.Data.Common.DataColumnMapping("AUTHORIZED_AGENT", "AUTHORIZED_AGENT"), New System.Data.Common.DataColumnMapping("COMPANY_COUNTY", "COMPANY_COUNTY"), New System.Data.Common.DataColumnMapping("COMPANY_STATE", "COMPANY_STATE"), New System.Data.Common.DataColumnMapping("FINANCE_CHARGE", "FINANCE_CHARGE"), New System.Data.Common.DataColumnMapping("LATE_FEE", "LATE_FEE")})})
        Me.DA_tbl_COMPANY_INFO.UpdateCommand = Me.OleDbUpdateCommand1
        '
        'OleDbDeleteCommand1
        '
        Me.OleDbDeleteCommand1.CommandText = "DELETE FROM tbl_COMPANY_INFO WHERE (COMPANY_NAME = ?)"
        Me.OleDbDeleteCommand1.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_COMPANY_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "COMPANY_NAME", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbInsertCommand1
        '
        Me.OleDbInsertCommand1.CommandText = resources.GetString("OleDbInsertCommand1.CommandText")
        Me.OleDbInsertCommand1.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("AUCTION_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 50, "AUCTION_ADDRESS"), New System.Data.OleDb.OleDbParameter("AUCTION_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "AUCTION_CITY"), New System.Data.OleDb.OleDbParameter("AUCTION_STATE", System.Data.OleDb.OleDbType.VarWChar, 50, "AUCTION_STATE"), New System.Data.OleDb.OleDbParameter("AUCTION_TIME", System.Data.OleDb.OleDbType.VarWChar, 50, "AUCTION_TIME"), New System.Data.OleDb.OleDbParameter("AUCTION_ZIP", System.Data.OleDb.OleDbType.VarWChar, 50, "AUCTION_ZIP"), New System.Data.OleDb.OleDbParameter("BASE_RATE", System.Data.OleDb.OleDbType.[Single], 0, "BASE_RATE"), New System.Data.OleDb.OleDbParameter("COMPANY_FAX", System.Data.OleDb.OleDbType.VarWChar, 50, "COMPANY_FAX"), New System.Data.OleDb.OleDbParameter("COMPANY_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, "COMPANY_NAME"), New System.Data.OleDb.OleDbParameter("COMPANY_PHONE", System.Data.OleDb.OleDbType.VarWChar, 50, "COMPANY_PHONE"), New System.Data.OleDb.OleDbParameter("MAILING_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 50, "MAILING_ADDRESS"), New System.Data.OleDb.OleDbParameter("MAILING_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "MAILING_CITY"), New System.Data.OleDb.OleDbParameter("MAILING_STATE", System.Data.OleDb.OleDbType.VarWChar, 50, "MAILING_STATE"), New System.Data.OleDb.OleDbParameter("MAILING_ZIP", System.Data.OleDb.OleDbType.VarWChar, 50, "MAILING_ZIP"), New System.Data.OleDb.OleDbParameter("MILEAGE_RATE", System.Data.OleDb.OleDbType.[Single], 0, "MILEAGE_RATE"), New System.Data.OleDb.OleDbParameter("RTTO", System.Data.OleDb.OleDbType.VarWChar, 50, "RTTO"), New System.Data.OleDb.OleDbParameter("STREET_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 50, "STREET_ADDRESS"), New System.Data.OleDb.OleDbParameter("STREET_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "STREET_CITY"), New System.Data.OleDb.OleDbParameter("STREET_STATE", System.Data.OleDb.OleDbType.VarWChar, 50, "STREET_STATE"), New System.Data.OleDb.OleDbParameter("STREET_ZIP", System.Data.OleDb.OleDbType.VarWChar, 50, "STREET_ZIP"), New System.Data.OleDb.OleDbParameter("TAX_ID", System.Data.OleDb.OleDbType.VarWChar, 50, "TAX_ID"), New System.Data.OleDb.OleDbParameter("TAX_RATE", System.Data.OleDb.OleDbType.[Single], 0, "TAX_RATE"), New System.Data.OleDb.OleDbParameter("AUTHORIZED_AGENT", System.Data.OleDb.OleDbType.VarWChar, 50, "AUTHORIZED_AGENT"), New System.Data.OleDb.OleDbParameter("COMPANY_COUNTY", System.Data.OleDb.OleDbType.VarWChar, 50, "COMPANY_COUNTY"), New System.Data.OleDb.OleDbParameter("COMPANY_STATE", System.Data.OleDb.OleDbType.VarWChar, 2, "COMPANY_STATE"), New System.Data.OleDb.OleDbParameter("FINANCE_CHARGE", System.Data.OleDb.OleDbType.[Single], 0, "FINANCE_CHARGE"), New System.Data.OleDb.OleDbParameter("LATE_FEE", System.Data.OleDb.OleDbType.[Single], 0, "LATE_FEE")})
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
        Me.OleDbUpdateCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("AUCTION_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 50, "AUCTION_ADDRESS"), New System.Data.OleDb.OleDbParameter("AUCTION_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "AUCTION_CITY"), New System.Data.OleDb.OleDbParameter("AUCTION_STATE", System.Data.OleDb.OleDbType.VarWChar, 50, "AUCTION_STATE"), New System.Data.OleDb.OleDbParameter("AUCTION_TIME", System.Data.OleDb.OleDbType.VarWChar, 50, "AUCTION_TIME"), New System.Data.OleDb.OleDbParameter("AUCTION_ZIP", System.Data.OleDb.OleDbType.VarWChar, 50, "AUCTION_ZIP"), New System.Data.OleDb.OleDbParameter("BASE_RATE", System.Data.OleDb.OleDbType.[Single], 0, "BASE_RATE"), New System.Data.OleDb.OleDbParameter("COMPANY_FAX", System.Data.OleDb.OleDbType.VarWChar, 50, "COMPANY_FAX"), New System.Data.OleDb.OleDbParameter("COMPANY_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, "COMPANY_NAME"), New System.Data.OleDb.OleDbParameter("COMPANY_PHONE", System.Data.OleDb.OleDbType.VarWChar, 50, "COMPANY_PHONE"), New System.Data.OleDb.OleDbParameter("MAILING_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 50, "MAILING_ADDRESS"), New System.Data.OleDb.OleDbParameter("MAILING_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "MAILING_CITY"), New System.Data.OleDb.OleDbParameter("MAILING_STATE", System.Data.OleDb.OleDbType.VarWChar, 50, "MAILING_STATE"), New System.Data.OleDb.OleDbParameter("MAILING_ZIP", System.Data.OleDb.OleDbType.VarWChar, 50, "MAILING_ZIP"), New System.Data.OleDb.OleDbParameter("MILEAGE_RATE", System.Data.OleDb.OleDbType.[Single], 0, "MILEAGE_RATE"), New System.Data.OleDb.OleDbParameter("RTTO", System.Data.OleDb.OleDbType.VarWChar, 50, "RTTO"), New System.Data.OleDb.OleDbParameter("STREET_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 50, "STREET_ADDRESS"), New System.Data.OleDb.OleDbParameter("STREET_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "STREET_CITY"), New System.Data.OleDb.OleDbParameter("STREET_STATE", System.Data.OleDb.OleDbType.VarWChar, 50, "STREET_STATE"), New System.Data.OleDb.OleDbParameter("STREET_ZIP", System.Data.OleDb.OleDbType.VarWChar, 50, "STREET_ZIP"), New System.Data.OleDb.OleDbParameter("TAX_ID", System.Data.OleDb.OleDbType.VarWChar, 50, "TAX_ID"), New System.Data.OleDb.OleDbParameter("TAX_RATE", System.Data.OleDb.OleDbType.[Single], 0, "TAX_RATE"), New System.Data.OleDb.OleDbParameter("AUTHORIZED_AGENT", System.Data.OleDb.OleDbType.VarWChar, 50, "AUTHORIZED_AGENT"), New System.Data.OleDb.OleDbParameter("COMPANY_COUNTY", System.Data.OleDb.OleDbType.VarWChar, 50, "COMPANY_COUNTY"), New System.Data.OleDb.OleDbParameter("COMPANY_STATE", System.Data.OleDb.OleDbType.VarWChar, 2, "COMPANY_STATE"), New System.Data.OleDb.OleDbParameter("FINANCE_CHARGE", System.Data.OleDb.OleDbType.[Single], 0, "FINANCE_CHARGE"), New System.Data.OleDb.OleDbParameter("LATE_FEE", System.Data.OleDb.OleDbType.[Single], 0, "LATE_FEE"), New System.Data.OleDb.OleDbParameter("Original_COMPANY_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "COMPANY_NAME", System.Data.DataRowVersion.Original, Nothing)})
        '
        'DA_qry_TRANSPORT_PRINT_DATA
        '
        Me.DA_qry_TRANSPORT_PRINT_DATA.SelectCommand = Me.OleDbSelectCommand2
        Me.DA_qry_TRANSPORT_PRINT_DATA.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "qry_TRANSPORT_PRINT_DATA", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("AUCTION_ADDRESS", "AUCTION_ADDRESS"), New System.Data.Common.DataColumnMapping("AUCTION_CITY", "AUCTION_CITY"), New System.Data.Common.DataColumnMapping("AUCTION_STATE", "AUCTION_STATE"), New System.Data.Common.DataColumnMapping("AUCTION_TIME", "AUCTION_TIME"), New System.Data.Common.DataColumnMapping("AUCTION_ZIP", "AUCTION_ZIP"), New System.Data.Common.DataColumnMapping("AUTHORIZED_AGENT", "AUTHORIZED_AGENT"), New System.Data.Common.DataColumnMapping("BILLING_ADDRESS", "BILLING_ADDRESS"), New System.Data.Common.DataColumnMapping("BILLING_CITY", "BILLING_CITY"), New System.Data.Common.DataColumnMapping("BILLING_CODE", "BILLING_CODE"), New System.Data.Common.DataColumnMapping("BILLING_NAME", "BILLING_NAME"), New System.Data.Common.DataColumnMapping("BILLING_PHONE", "BILLING_PHONE"), New System.Data.Common.DataColumnMapping("BILLING_STATE", "BILLING_STATE"), New System.Data.Common.DataColumnMapping("BILLING_ZIP", "BILLING_ZIP"), New System.Data.Common.DataColumnMapping("COLLECTIONS", "COLLECTIONS"), New System.Data.Common.DataColumnMapping("COMBINED_CHARGES", "COMBINED_CHARGES"), New System.Data.Common.DataColumnMapping("COMMENTS", "COMMENTS"), New System.Data.Common.DataColumnMapping("COMPANY_FAX", "COMPANY_FAX"), New System.Data.Common.DataColumnMapping("COMPANY_NAME", "COMPANY_NAME"), New System.Data.Common.DataColumnMapping("COMPANY_PHONE", "COMPANY_PHONE"), New System.Data.Common.DataColumnMapping("CONTACT_NAME", "CONTACT_NAME"), New System.Data.Common.DataColumnMapping("CONTACT_PHONE", "CONTACT_PHONE"), New System.Data.Common.DataColumnMapping("DROP_ADDRESS", "DROP_ADDRESS"), New System.Data.Common.DataColumnMapping("DROP_CITY", "DROP_CITY"), New System.Data.Common.DataColumnMapping("DROP_DISTANCE", "DROP_DISTANCE"), New System.Data.Common.DataColumnMapping("DROP_LOCATION", "DROP_LOCATION"), New System.Data.Common.DataColumnMapping("DROP_RATE", "DROP_RATE"), New System.Data.Common.DataColumnMapping("DROP_STATE", "DROP_STATE"), New System.Data.Common.DataColumnMapping("DROP_ZIP", "DROP_ZIP"), New System.Data.Common.DataColumnMapping("EMPLOYEE_CODE", "EMPLOYEE_CODE"), New System.Data.Common.DataColumnMapping("EXTRA_MILES", "EXTRA_MILES"), New System.Data.Common.DataColumnMapping("EXTRA_MILES_RATE", "EXTRA_MILES_RATE"), New System.Data.Common.DataColumnMapping("INACTIVE", "INACTIVE"), New System.Data.Common.DataColumnMapping("INVOICE_NUMBER", "INVOICE_NUMBER"), New System.Data.Common.DataColumnMapping("MAILING_ADDRESS", "MAILING_ADDRESS"), New System.Data.Common.DataColumnMapping("MAILING_CITY", "MAILING_CITY"), New System.Data.Common.DataColumnMapping("MAILING_STATE", "MAILING_STATE"), New System.Data.Common.DataColumnMapping("MAILING_ZIP", "MAILING_ZIP"), New System.Data.Common.DataColumnMapping("MILEAGE_RATE", "MILEAGE_RATE"), New System.Data.Common.DataColumnMapping("PAYMENT_BASE_AMOUNT", "PAYMENT_BASE_AMOUNT"), New System.Data.Common.DataColumnMapping("PAYMENT_TAX_PAID", "PAYMENT_TAX_PAID"), New System.Data.Common.DataColumnMapping("PAYMENTS_TOTAL", "PAYMENTS_TOTAL"), New System.Data.Common.DataColumnMapping("PICKUP_ADDRESS", "PICKUP_ADDRESS"), New System.Data.Common.DataColumnMapping("PICKUP_CITY", "PICKUP_CITY"), New System.Data.Common.DataColumnMapping("PICKUP_DISTANCE", "PICKUP_DISTANCE"), New System.Data.Common.DataColumnMapping("PICKUP_LOCATION", "PICKUP_LOCATION"), New System.Data.Common.DataColumnMapping("PICKUP_RATE", "PICKUP_RATE"), New System.Data.Common.DataColumnMapping("PICKUP_STATE", "PICKUP_STATE"), New System.Data.Common.DataColumnMapping("PICKUP_ZIP", "PICKUP_ZIP"), New System.Data.Common.DataColumnMapping("PO_NUMBER", "PO_NUMBER"), New System.Data.Common.DataColumnMapping("RTTO", "RTTO"), New System.Data.Common.DataColumnMapping("STREET_ADDRESS", "STREET_ADDRESS"), New System.Data.Common.DataColumnMapping("STREET_CITY", "STREET_CITY"), New System.Data.Common.DataColumnMapping("STREET_STATE", "STREET_STATE"), New System.Data.Common.DataColumnMapping("STREET_ZIP", "STREET_ZIP"), New System.Data.Common.DataColumnMapping("TAX_ID", "TAX_ID"), New System.Data.Common.DataColumnMapping("tbl_COMPANY_INFO.BASE_RATE", "tbl_COMPANY_INFO.BASE_RATE"), New System.Data.Common.DataColumnMapping("tbl_COMPANY_INFO.TAX_RATE", "tbl_COMPANY_INFO.TAX_RATE"), New System.Data.Common.DataColumnMapping("tbl_TRANSPORTS.BASE_RATE", "tbl_TRANSPORTS.BASE_RATE"), New System.Data.Common.DataColumnMapping("tbl_TRANSPORTS.TAX_RATE", "tbl_TRANSPORTS.TAX_RATE"), New System.Data.Common.DataColumnMapping("TOTAL_ALL", "TOTAL_ALL"), New System.Data.Common.DataColumnMapping("TOTAL_CHARGE", "TOTAL_CHARGE"), New System.Data.Common.DataColumnMapping("TOTAL_DISTANCE", "TOTAL_DISTANCE"), New System.Data.Common.DataColumnMapping("TOTAL_TAX", "TOTAL_TAX"), New System.Data.Common.DataColumnMapping("TOW_END", "TOW_END"), New System.Data.Common.DataColumnMapping("TOW_START", "TOW_START"), New System.Data.Common.DataColumnMapping("TRUCK_NUMBER", "TRUCK_NUMBER"), New System.Data.Common.DataColumnMapping("VEHICLE_BODY", "VEHICLE_BODY"), New System.Data.Common.DataColumnMapping("VEHICLE_COLOR", "VEHICLE_COLOR"), New System.Data.Common.DataColumnMapping("VEHICLE_DRIVER_NUMBER", "VEHICLE_DRIVER_NUMBER"), New System.Data.Common.DataColumnMapping("VEHICLE_DRIVER_STATE", "VEHICLE_DRIVER_STATE"), New System.Data.Common.DataColumnMapping("VEHICLE_LICENSE_NUMBER", "VEHICLE_LICENSE_NUMBER"), New System.Data.Common.DataColumnMapping("VEHICLE_LICENSE_STATE", "VEHICLE_LICENSE_STATE"), New System.Data.Common.DataColumnMapping("VEHICLE_LICENSE_TYPE", "VEHICLE_LICENSE_TYPE"), New System.Data.Common.DataColumnMapping("VEHICLE_LICENSE_YEAR", "VEHICLE_LICENSE_YEAR"), New System.Data.Common.DataColumnMapping("VEHICLE_MAKE", "VEHICLE_MAKE"), New System.Data.Common.DataColumnMapping("VEHICLE_MODEL", "VEHICLE_MODEL"), New System.Data.Common.DataColumnMapping("VEHICLE_VIN", "VEHICLE_VIN"), New System.Data.Common.DataColumnMapping("VEHICLE_YEAR", "VEHICLE_YEAR")})})
        '
        'OleDbSelectCommand2
        '
        Me.OleDbSelectCommand2.CommandText = resources.GetString("OleDbSelectCommand2.CommandText")
        Me.OleDbSelectCommand2.Connection = Me.OleDbConnection1
        '
        'DS_TRN_Print_Data1
        '
        Me.DS_TRN_Print_Data1.DataSetName = "DS_TRN_Print_Data"
        Me.DS_TRN_Print_Data1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_TRN_Print_Data1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DS_tbl_PRINT_CONFIG1
        '
        Me.DS_tbl_PRINT_CONFIG1.DataSetName = "DS_tbl_PRINT_CONFIG"
        Me.DS_tbl_PRINT_CONFIG1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_PRINT_CONFIG1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DA_tbl_PRINT_CONFIG
        '
        Me.DA_tbl_PRINT_CONFIG.DeleteCommand = Me.OleDbCommand1
        Me.DA_tbl_PRINT_CONFIG.InsertCommand = Me.OleDbCommand2
        Me.DA_tbl_PRINT_CONFIG.SelectCommand = Me.OleDbCommand3
        Me.DA_tbl_PRINT_CONFIG.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_PRINT_CONFIG", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("PRINT_DEFAULT_PRINTER", "PRINT_DEFAULT_PRINTER"), New System.Data.Common.DataColumnMapping("PRINT_DEFAULT_TRAY", "PRINT_DEFAULT_TRAY"), New System.Data.Common.DataColumnMapping("PRINT_ENV_PRINTER", "PRINT_ENV_PRINTER"), New System.Data.Common.DataColumnMapping("PRINT_ENV_TRAY", "PRINT_ENV_TRAY"), New System.Data.Common.DataColumnMapping("PRINT_ID", "PRINT_ID"), New System.Data.Common.DataColumnMapping("PRINT_LABEL_PRINTER", "PRINT_LABEL_PRINTER"), New System.Data.Common.DataColumnMapping("PRINT_LABEL_TRAY", "PRINT_LABEL_TRAY")})})
        Me.DA_tbl_PRINT_CONFIG.UpdateCommand = Me.OleDbCommand4
        '
        'OleDbCommand1
        '
        Me.OleDbCommand1.CommandText = "DELETE FROM tbl_PRINT_CONFIG WHERE (PRINT_ID = ?)"
        Me.OleDbCommand1.Connection = Me.OleDbConnection1
        Me.OleDbCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_PRINT_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PRINT_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbCommand2
        '
        Me.OleDbCommand2.CommandText = "INSERT INTO tbl_PRINT_CONFIG(PRINT_DEFAULT_PRINTER, PRINT_DEFAULT_TRAY, PRINT_ENV_PRINTER, PRINT_ENV_TRAY, PRINT_LABEL_PRINTER, PRINT_LABEL_TRAY) VALUES (?, ?, ?, ?, ?, ?)"
        Me.OleDbCommand2.Connection = Me.OleDbConnection1
        Me.OleDbCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("PRINT_DEFAULT_PRINTER", System.Data.OleDb.OleDbType.VarWChar, 100, "PRINT_DEFAULT_PRINTER"), New System.Data.OleDb.OleDbParameter("PRINT_DEFAULT_TRAY", System.Data.OleDb.OleDbType.VarWChar, 50, "PRINT_DEFAULT_TRAY"), New System.Data.OleDb.OleDbParameter("PRINT_ENV_PRINTER", System.Data.OleDb.OleDbType.VarWChar, 100, "PRINT_ENV_PRINTER"), New System.Data.OleDb.OleDbParameter("PRINT_ENV_TRAY", System.Data.OleDb.OleDbType.VarWChar, 50, "PRINT_ENV_TRAY"), New System.Data.OleDb.OleDbParameter("PRINT_LABEL_PRINTER", System.Data.OleDb.OleDbType.VarWChar, 100, "PRINT_LABEL_PRINTER"), New System.Data.OleDb.OleDbParameter("PRINT_LABEL_TRAY", System.Data.OleDb.OleDbType.VarWChar, 50, "PRINT_LABEL_TRAY")})
        '
        'OleDbCommand3
        '
        Me.OleDbCommand3.CommandText = "SELECT PRINT_DEFAULT_PRINTER, PRINT_DEFAULT_TRAY, PRINT_ENV_PRINTER, PRINT_ENV_TRAY, PRINT_ID, PRINT_LABEL_PRINTER, PRINT_LABEL_TRAY FROM tbl_PRINT_CONFIG"
        Me.OleDbCommand3.Connection = Me.OleDbConnection1
        '
        'OleDbCommand4
        '
        Me.OleDbCommand4.CommandText = "UPDATE tbl_PRINT_CONFIG SET PRINT_DEFAULT_PRINTER = ?, PRINT_DEFAULT_TRAY = ?, PRINT_ENV_PRINTER = ?, PRINT_ENV_TRAY = ?, PRINT_LABEL_PRINTER = ?, PRINT_LABEL_TRAY = ? WHERE (PRINT_ID = ?)"
        Me.OleDbCommand4.Connection = Me.OleDbConnection1
        Me.OleDbCommand4.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("PRINT_DEFAULT_PRINTER", System.Data.OleDb.OleDbType.VarWChar, 100, "PRINT_DEFAULT_PRINTER"), New System.Data.OleDb.OleDbParameter("PRINT_DEFAULT_TRAY", System.Data.OleDb.OleDbType.VarWChar, 50, "PRINT_DEFAULT_TRAY"), New System.Data.OleDb.OleDbParameter("PRINT_ENV_PRINTER", System.Data.OleDb.OleDbType.VarWChar, 100, "PRINT_ENV_PRINTER"), New System.Data.OleDb.OleDbParameter("PRINT_ENV_TRAY", System.Data.OleDb.OleDbType.VarWChar, 50, "PRINT_ENV_TRAY"), New System.Data.OleDb.OleDbParameter("PRINT_LABEL_PRINTER", System.Data.OleDb.OleDbType.VarWChar, 100, "PRINT_LABEL_PRINTER"), New System.Data.OleDb.OleDbParameter("PRINT_LABEL_TRAY", System.Data.OleDb.OleDbType.VarWChar, 50, "PRINT_LABEL_TRAY"), New System.Data.OleDb.OleDbParameter("Original_PRINT_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PRINT_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'DS_IMP_Print_Data1
        '
        Me.DS_IMP_Print_Data1.DataSetName = "DS_IMP_Print_Data"
        Me.DS_IMP_Print_Data1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_IMP_Print_Data1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'OleDbDataAdapter1
        '
        Me.OleDbDataAdapter1.SelectCommand = Me.OleDbCommand5
        Me.OleDbDataAdapter1.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "qry_IMPOUND_PRINT_DATA", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("ABANDONED", "ABANDONED")})})
        '
        'OleDbCommand5
        '
        Me.OleDbCommand5.CommandText = resources.GetString("OleDbCommand5.CommandText")
        Me.OleDbCommand5.Connection = Me.OleDbConnection1
        '
        'DA_tbl_VERSIONS
        '
        Me.DA_tbl_VERSIONS.SelectCommand = Me.OleDbSelectCommand3
        Me.DA_tbl_VERSIONS.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_VERSIONS", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("VERSION_ID", "VERSION_ID"), New System.Data.Common.DataColumnMapping("VERSION_MAJOR", "VERSION_MAJOR"), New System.Data.Common.DataColumnMapping("VERSION_DB", "VERSION_DB"), New System.Data.Common.DataColumnMapping("VERSION_BUILD", "VERSION_BUILD"), New System.Data.Common.DataColumnMapping("VERSION_4_162_35", "VERSION_4_162_35")})})
        '
        'OleDbSelectCommand3
        '
        Me.OleDbSelectCommand3.CommandText = "SELECT        VERSION_ID, VERSION_MAJOR, VERSION_DB, VERSION_BUILD, VERSION_4_162_35" & vbCrLf & "FROM            tbl_VERSIONS"
        Me.OleDbSelectCommand3.Connection = Me.OleDbConnection1
        '
        'chkLienReport
        '
        Me.chkLienReport.AutoSize = True
        Me.chkLienReport.Location = New System.Drawing.Point(46, 150)
        Me.chkLienReport.Name = "chkLienReport"
        Me.chkLienReport.Size = New System.Drawing.Size(243, 20)
        Me.chkLienReport.TabIndex = 11
        Me.chkLienReport.Text = "Lien Write-Off / Collections Report"
        Me.chkLienReport.UseVisualStyleBackColor = True
        '
        'TRNPrintTransportLog
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(334, 236)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btnPrint)
        Me.Controls.Add(Me.btnClose)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "TRNPrintTransportLog"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Print Tow Log"
        Me.ControlBox = False
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.DS_tbl_COMPANY_INFO1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_TRN_Print_Data1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_PRINT_CONFIG1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_IMP_Print_Data1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
