<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class WA_BulkRepair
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

    Friend WithEvents pnlBase1 As System.Windows.Forms.Panel
    Friend WithEvents pnlBase2 As System.Windows.Forms.Panel
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents MasterTab As System.Windows.Forms.TabControl
    Friend WithEvents TP_NOI As System.Windows.Forms.TabPage
    Friend WithEvents TP_NOCAS As System.Windows.Forms.TabPage
    Friend WithEvents TP_AVR As System.Windows.Forms.TabPage
    Friend WithEvents OleDbConnection1 As System.Data.OleDb.OleDbConnection
    Friend WithEvents DA_tbl_PRINT_NOTICE_OF_IMPOUND As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents DA_tbl_PRINT_NOTICE_OF_CUSTODY As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents DA_tbl_PRINT_AVR As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents DS_Print_NOI1 As DS_Print_NOI
    Friend WithEvents DS_Print_NOCAS1 As DS_Print_NOCAS
    Friend WithEvents DS_Print_AVR1 As DS_Print_AVR
    Friend WithEvents btnSaveAll As System.Windows.Forms.Button
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents DataGrid1 As System.Windows.Forms.DataGrid
    Friend WithEvents DataGridTableStyle1 As System.Windows.Forms.DataGridTableStyle
    Friend WithEvents DataGridTextBoxColumn1 As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents DataGridTextBoxColumn2 As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents DataGridTextBoxColumn3 As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents DataGrid2 As System.Windows.Forms.DataGrid
    Friend WithEvents DataGridTableStyle2 As System.Windows.Forms.DataGridTableStyle
    Friend WithEvents DataGridTextBoxColumn4 As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents DataGridTextBoxColumn5 As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents DataGridTextBoxColumn6 As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents DataGrid3 As System.Windows.Forms.DataGrid
    Friend WithEvents DataGridTableStyle3 As System.Windows.Forms.DataGridTableStyle
    Friend WithEvents DataGridTextBoxColumn7 As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents DataGridTextBoxColumn8 As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents DataGridTextBoxColumn9 As System.Windows.Forms.DataGridTextBoxColumn
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(WA_BulkRepair))
        Me.pnlBase1 = New System.Windows.Forms.Panel()
        Me.MasterTab = New System.Windows.Forms.TabControl()
        Me.TP_NOI = New System.Windows.Forms.TabPage()
        Me.DataGrid1 = New System.Windows.Forms.DataGrid()
        Me.DS_Print_NOI1 = New TowAdmin.DS_Print_NOI()
        Me.DataGridTableStyle1 = New System.Windows.Forms.DataGridTableStyle()
        Me.DataGridTextBoxColumn1 = New System.Windows.Forms.DataGridTextBoxColumn()
        Me.DataGridTextBoxColumn2 = New System.Windows.Forms.DataGridTextBoxColumn()
        Me.DataGridTextBoxColumn3 = New System.Windows.Forms.DataGridTextBoxColumn()
        Me.TP_AVR = New System.Windows.Forms.TabPage()
        Me.DataGrid3 = New System.Windows.Forms.DataGrid()
        Me.DS_Print_AVR1 = New TowAdmin.DS_Print_AVR()
        Me.DataGridTableStyle3 = New System.Windows.Forms.DataGridTableStyle()
        Me.DataGridTextBoxColumn7 = New System.Windows.Forms.DataGridTextBoxColumn()
        Me.DataGridTextBoxColumn8 = New System.Windows.Forms.DataGridTextBoxColumn()
        Me.DataGridTextBoxColumn9 = New System.Windows.Forms.DataGridTextBoxColumn()
        Me.TP_NOCAS = New System.Windows.Forms.TabPage()
        Me.DataGrid2 = New System.Windows.Forms.DataGrid()
        Me.DS_Print_NOCAS1 = New TowAdmin.DS_Print_NOCAS()
        Me.DataGridTableStyle2 = New System.Windows.Forms.DataGridTableStyle()
        Me.DataGridTextBoxColumn4 = New System.Windows.Forms.DataGridTextBoxColumn()
        Me.DataGridTextBoxColumn5 = New System.Windows.Forms.DataGridTextBoxColumn()
        Me.DataGridTextBoxColumn6 = New System.Windows.Forms.DataGridTextBoxColumn()
        Me.pnlBase2 = New System.Windows.Forms.Panel()
        Me.btnSaveAll = New System.Windows.Forms.Button()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.OleDbConnection1 = New System.Data.OleDb.OleDbConnection()
        Me.DA_tbl_PRINT_NOTICE_OF_IMPOUND = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.DA_tbl_PRINT_NOTICE_OF_CUSTODY = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbDeleteCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.DA_tbl_PRINT_AVR = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbDeleteCommand3 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand3 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand3 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand3 = New System.Data.OleDb.OleDbCommand()
        Me.pnlBase1.SuspendLayout()
        Me.MasterTab.SuspendLayout()
        Me.TP_NOI.SuspendLayout()
        CType(Me.DataGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_Print_NOI1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TP_AVR.SuspendLayout()
        CType(Me.DataGrid3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_Print_AVR1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TP_NOCAS.SuspendLayout()
        CType(Me.DataGrid2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_Print_NOCAS1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlBase2.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlBase1
        '
        Me.pnlBase1.Controls.Add(Me.MasterTab)
        Me.pnlBase1.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlBase1.Location = New System.Drawing.Point(0, 0)
        Me.pnlBase1.Name = "pnlBase1"
        Me.pnlBase1.Size = New System.Drawing.Size(742, 480)
        Me.pnlBase1.TabIndex = 0
        '
        'MasterTab
        '
        Me.MasterTab.Controls.Add(Me.TP_NOI)
        Me.MasterTab.Controls.Add(Me.TP_AVR)
        Me.MasterTab.Controls.Add(Me.TP_NOCAS)
        Me.MasterTab.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MasterTab.Location = New System.Drawing.Point(0, 0)
        Me.MasterTab.Name = "MasterTab"
        Me.MasterTab.SelectedIndex = 0
        Me.MasterTab.Size = New System.Drawing.Size(742, 480)
        Me.MasterTab.TabIndex = 0
        '
        'TP_NOI
        '
        Me.TP_NOI.Controls.Add(Me.DataGrid1)
        Me.TP_NOI.Location = New System.Drawing.Point(4, 22)
        Me.TP_NOI.Name = "TP_NOI"
        Me.TP_NOI.Size = New System.Drawing.Size(734, 454)
        Me.TP_NOI.TabIndex = 0
        Me.TP_NOI.Text = "Print History - Notice of Impound"
        '
        'DataGrid1
        '
        Me.DataGrid1.DataMember = "tbl_PRINT_NOTICE_OF_IMPOUND"
        Me.DataGrid1.DataSource = Me.DS_Print_NOI1
        Me.DataGrid1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGrid1.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.DataGrid1.Location = New System.Drawing.Point(0, 0)
        Me.DataGrid1.Name = "DataGrid1"
        Me.DataGrid1.Size = New System.Drawing.Size(734, 454)
        Me.DataGrid1.TabIndex = 7
        Me.DataGrid1.TableStyles.AddRange(New System.Windows.Forms.DataGridTableStyle() {Me.DataGridTableStyle1})
        '
        'DS_Print_NOI1
        '
        Me.DS_Print_NOI1.DataSetName = "DS_Print_NOI"
        Me.DS_Print_NOI1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_Print_NOI1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DataGridTableStyle1
        '
        Me.DataGridTableStyle1.DataGrid = Me.DataGrid1
        Me.DataGridTableStyle1.GridColumnStyles.AddRange(New System.Windows.Forms.DataGridColumnStyle() {Me.DataGridTextBoxColumn1, Me.DataGridTextBoxColumn2, Me.DataGridTextBoxColumn3})
        Me.DataGridTableStyle1.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.DataGridTableStyle1.MappingName = "tbl_PRINT_NOTICE_OF_IMPOUND"
        '
        'DataGridTextBoxColumn1
        '
        Me.DataGridTextBoxColumn1.Format = ""
        Me.DataGridTextBoxColumn1.FormatInfo = Nothing
        Me.DataGridTextBoxColumn1.HeaderText = "PRINT ID"
        Me.DataGridTextBoxColumn1.MappingName = "PRINT_ID"
        Me.DataGridTextBoxColumn1.Width = 75
        '
        'DataGridTextBoxColumn2
        '
        Me.DataGridTextBoxColumn2.Format = ""
        Me.DataGridTextBoxColumn2.FormatInfo = Nothing
        Me.DataGridTextBoxColumn2.HeaderText = "INVOICE"
        Me.DataGridTextBoxColumn2.MappingName = "INVOICE_NUMBER"
        Me.DataGridTextBoxColumn2.Width = 75
        '
        'DataGridTextBoxColumn3
        '
        Me.DataGridTextBoxColumn3.Format = "MM/dd/yyyy HH:mm:ss"
        Me.DataGridTextBoxColumn3.FormatInfo = Nothing
        Me.DataGridTextBoxColumn3.HeaderText = "DATE/TIME"
        Me.DataGridTextBoxColumn3.MappingName = "PRINT_DATE"
        Me.DataGridTextBoxColumn3.Width = 150
        '
        'TP_AVR
        '
        Me.TP_AVR.Controls.Add(Me.DataGrid3)
        Me.TP_AVR.Location = New System.Drawing.Point(4, 22)
        Me.TP_AVR.Name = "TP_AVR"
        Me.TP_AVR.Size = New System.Drawing.Size(734, 454)
        Me.TP_AVR.TabIndex = 2
        Me.TP_AVR.Text = "Print History - AVR"
        '
        'DataGrid3
        '
        Me.DataGrid3.DataMember = "tbl_PRINT_AVR"
        Me.DataGrid3.DataSource = Me.DS_Print_AVR1
        Me.DataGrid3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGrid3.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.DataGrid3.Location = New System.Drawing.Point(0, 0)
        Me.DataGrid3.Name = "DataGrid3"
        Me.DataGrid3.Size = New System.Drawing.Size(734, 454)
        Me.DataGrid3.TabIndex = 0
        Me.DataGrid3.TableStyles.AddRange(New System.Windows.Forms.DataGridTableStyle() {Me.DataGridTableStyle3})
        '
        'DS_Print_AVR1
        '
        Me.DS_Print_AVR1.DataSetName = "DS_Print_AVR"
        Me.DS_Print_AVR1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_Print_AVR1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DataGridTableStyle3
        '
        Me.DataGridTableStyle3.DataGrid = Me.DataGrid3
        Me.DataGridTableStyle3.GridColumnStyles.AddRange(New System.Windows.Forms.DataGridColumnStyle() {Me.DataGridTextBoxColumn7, Me.DataGridTextBoxColumn8, Me.DataGridTextBoxColumn9})
        Me.DataGridTableStyle3.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.DataGridTableStyle3.MappingName = "tbl_PRINT_AVR"
        '
        'DataGridTextBoxColumn7
        '
        Me.DataGridTextBoxColumn7.Format = ""
        Me.DataGridTextBoxColumn7.FormatInfo = Nothing
        Me.DataGridTextBoxColumn7.HeaderText = "PRINT ID"
        Me.DataGridTextBoxColumn7.MappingName = "PRINT_ID"
        Me.DataGridTextBoxColumn7.Width = 75
        '
        'DataGridTextBoxColumn8
        '
        Me.DataGridTextBoxColumn8.Format = ""
        Me.DataGridTextBoxColumn8.FormatInfo = Nothing
        Me.DataGridTextBoxColumn8.HeaderText = "INVOICE"
        Me.DataGridTextBoxColumn8.MappingName = "INVOICE_NUMBER"
        Me.DataGridTextBoxColumn8.Width = 75
        '
        'DataGridTextBoxColumn9
        '
        Me.DataGridTextBoxColumn9.Format = "MM/dd/yyyy HH:mm:ss"
        Me.DataGridTextBoxColumn9.FormatInfo = Nothing
        Me.DataGridTextBoxColumn9.HeaderText = "DATE/TIME"
        Me.DataGridTextBoxColumn9.MappingName = "PRINT_DATE"
        Me.DataGridTextBoxColumn9.Width = 150
        '
        'TP_NOCAS
        '
        Me.TP_NOCAS.Controls.Add(Me.DataGrid2)
        Me.TP_NOCAS.Location = New System.Drawing.Point(4, 22)
        Me.TP_NOCAS.Name = "TP_NOCAS"
        Me.TP_NOCAS.Size = New System.Drawing.Size(734, 454)
        Me.TP_NOCAS.TabIndex = 1
        Me.TP_NOCAS.Text = "Print History - Notice of Custory"
        '
        'DataGrid2
        '
        Me.DataGrid2.DataMember = "tbl_PRINT_NOTICE_OF_CUSTODY"
        Me.DataGrid2.DataSource = Me.DS_Print_NOCAS1
        Me.DataGrid2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGrid2.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.DataGrid2.Location = New System.Drawing.Point(0, 0)
        Me.DataGrid2.Name = "DataGrid2"
        Me.DataGrid2.Size = New System.Drawing.Size(734, 454)
        Me.DataGrid2.TabIndex = 0
        Me.DataGrid2.TableStyles.AddRange(New System.Windows.Forms.DataGridTableStyle() {Me.DataGridTableStyle2})
        '
        'DS_Print_NOCAS1
        '
        Me.DS_Print_NOCAS1.DataSetName = "DS_Print_NOCAS"
        Me.DS_Print_NOCAS1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_Print_NOCAS1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DataGridTableStyle2
        '
        Me.DataGridTableStyle2.DataGrid = Me.DataGrid2
        Me.DataGridTableStyle2.GridColumnStyles.AddRange(New System.Windows.Forms.DataGridColumnStyle() {Me.DataGridTextBoxColumn4, Me.DataGridTextBoxColumn5, Me.DataGridTextBoxColumn6})
        Me.DataGridTableStyle2.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.DataGridTableStyle2.MappingName = "tbl_PRINT_NOTICE_OF_CUSTODY"
        '
        'DataGridTextBoxColumn4
        '
        Me.DataGridTextBoxColumn4.Format = ""
        Me.DataGridTextBoxColumn4.FormatInfo = Nothing
        Me.DataGridTextBoxColumn4.HeaderText = "PRINT ID"
        Me.DataGridTextBoxColumn4.MappingName = "PRINT_ID"
        Me.DataGridTextBoxColumn4.Width = 75
        '
        'DataGridTextBoxColumn5
        '
        Me.DataGridTextBoxColumn5.Format = ""
        Me.DataGridTextBoxColumn5.FormatInfo = Nothing
        Me.DataGridTextBoxColumn5.HeaderText = "INVOICE"
        Me.DataGridTextBoxColumn5.MappingName = "INVOICE_NUMBER"
        Me.DataGridTextBoxColumn5.Width = 75
        '
        'DataGridTextBoxColumn6
        '
        Me.DataGridTextBoxColumn6.Format = "MM/dd/yyyy HH:mm:ss"
        Me.DataGridTextBoxColumn6.FormatInfo = Nothing
        Me.DataGridTextBoxColumn6.HeaderText = "DATE/TIME"
        Me.DataGridTextBoxColumn6.MappingName = "PRINT_DATE"
        Me.DataGridTextBoxColumn6.Width = 150
        '
        'pnlBase2
        '
        Me.pnlBase2.Controls.Add(Me.btnSaveAll)
        Me.pnlBase2.Controls.Add(Me.btnClose)
        Me.pnlBase2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlBase2.Location = New System.Drawing.Point(0, 480)
        Me.pnlBase2.Name = "pnlBase2"
        Me.pnlBase2.Size = New System.Drawing.Size(742, 38)
        Me.pnlBase2.TabIndex = 2
        '
        'btnSaveAll
        '
        Me.btnSaveAll.ForeColor = System.Drawing.Color.Navy
        Me.btnSaveAll.Image = CType(resources.GetObject("btnSaveAll.Image"), System.Drawing.Image)
        Me.btnSaveAll.Location = New System.Drawing.Point(12, 6)
        Me.btnSaveAll.Name = "btnSaveAll"
        Me.btnSaveAll.Size = New System.Drawing.Size(75, 26)
        Me.btnSaveAll.TabIndex = 1
        Me.btnSaveAll.Text = "Save All"
        Me.btnSaveAll.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSaveAll.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'btnClose
        '
        Me.btnClose.ForeColor = System.Drawing.Color.Navy
        Me.btnClose.Image = CType(resources.GetObject("btnClose.Image"), System.Drawing.Image)
        Me.btnClose.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnClose.Location = New System.Drawing.Point(655, 6)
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
        'DA_tbl_PRINT_NOTICE_OF_IMPOUND
        '
        Me.DA_tbl_PRINT_NOTICE_OF_IMPOUND.DeleteCommand = Me.OleDbDeleteCommand1
        Me.DA_tbl_PRINT_NOTICE_OF_IMPOUND.InsertCommand = Me.OleDbInsertCommand1
        Me.DA_tbl_PRINT_NOTICE_OF_IMPOUND.SelectCommand = Me.OleDbSelectCommand1
        Me.DA_tbl_PRINT_NOTICE_OF_IMPOUND.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_PRINT_NOTICE_OF_IMPOUND", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("INVOICE_NUMBER", "INVOICE_NUMBER"), New System.Data.Common.DataColumnMapping("PRINT_DATE", "PRINT_DATE"), New System.Data.Common.DataColumnMapping("PRINT_ID", "PRINT_ID")})})
        Me.DA_tbl_PRINT_NOTICE_OF_IMPOUND.UpdateCommand = Me.OleDbUpdateCommand1
        '
        'OleDbDeleteCommand1
        '
        Me.OleDbDeleteCommand1.CommandText = "DELETE FROM tbl_PRINT_NOTICE_OF_IMPOUND WHERE (PRINT_ID = ?)"
        Me.OleDbDeleteCommand1.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_PRINT_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PRINT_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbInsertCommand1
        '
        Me.OleDbInsertCommand1.CommandText = "INSERT INTO tbl_PRINT_NOTICE_OF_IMPOUND(INVOICE_NUMBER, PRINT_DATE) VALUES (?, ?)"
        Me.OleDbInsertCommand1.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "INVOICE_NUMBER"), New System.Data.OleDb.OleDbParameter("PRINT_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "PRINT_DATE")})
        '
        'OleDbSelectCommand1
        '
        Me.OleDbSelectCommand1.CommandText = "SELECT INVOICE_NUMBER, PRINT_DATE, PRINT_ID FROM tbl_PRINT_NOTICE_OF_IMPOUND"
        Me.OleDbSelectCommand1.Connection = Me.OleDbConnection1
        '
        'OleDbUpdateCommand1
        '
        Me.OleDbUpdateCommand1.CommandText = "UPDATE tbl_PRINT_NOTICE_OF_IMPOUND SET INVOICE_NUMBER = ?, PRINT_DATE = ? WHERE ("& _
    "PRINT_ID = ?)"
        Me.OleDbUpdateCommand1.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "INVOICE_NUMBER"), New System.Data.OleDb.OleDbParameter("PRINT_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "PRINT_DATE"), New System.Data.OleDb.OleDbParameter("Original_PRINT_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PRINT_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'DA_tbl_PRINT_NOTICE_OF_CUSTODY
        '
        Me.DA_tbl_PRINT_NOTICE_OF_CUSTODY.DeleteCommand = Me.OleDbDeleteCommand2
        Me.DA_tbl_PRINT_NOTICE_OF_CUSTODY.InsertCommand = Me.OleDbInsertCommand2
        Me.DA_tbl_PRINT_NOTICE_OF_CUSTODY.SelectCommand = Me.OleDbSelectCommand2
        Me.DA_tbl_PRINT_NOTICE_OF_CUSTODY.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_PRINT_NOTICE_OF_CUSTODY", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("INVOICE_NUMBER", "INVOICE_NUMBER"), New System.Data.Common.DataColumnMapping("PRINT_DATE", "PRINT_DATE"), New System.Data.Common.DataColumnMapping("PRINT_ID", "PRINT_ID")})})
        Me.DA_tbl_PRINT_NOTICE_OF_CUSTODY.UpdateCommand = Me.OleDbUpdateCommand2
        '
        'OleDbDeleteCommand2
        '
        Me.OleDbDeleteCommand2.CommandText = "DELETE FROM tbl_PRINT_NOTICE_OF_CUSTODY WHERE (PRINT_ID = ?)"
        Me.OleDbDeleteCommand2.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_PRINT_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PRINT_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbInsertCommand2
        '
        Me.OleDbInsertCommand2.CommandText = "INSERT INTO tbl_PRINT_NOTICE_OF_CUSTODY(INVOICE_NUMBER, PRINT_DATE) VALUES (?, ?)"
        Me.OleDbInsertCommand2.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "INVOICE_NUMBER"), New System.Data.OleDb.OleDbParameter("PRINT_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "PRINT_DATE")})
        '
        'OleDbSelectCommand2
        '
        Me.OleDbSelectCommand2.CommandText = "SELECT INVOICE_NUMBER, PRINT_DATE, PRINT_ID FROM tbl_PRINT_NOTICE_OF_CUSTODY"
        Me.OleDbSelectCommand2.Connection = Me.OleDbConnection1
        '
        'OleDbUpdateCommand2
        '
        Me.OleDbUpdateCommand2.CommandText = "UPDATE tbl_PRINT_NOTICE_OF_CUSTODY SET INVOICE_NUMBER = ?, PRINT_DATE = ? WHERE ("& _
    "PRINT_ID = ?)"
        Me.OleDbUpdateCommand2.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "INVOICE_NUMBER"), New System.Data.OleDb.OleDbParameter("PRINT_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "PRINT_DATE"), New System.Data.OleDb.OleDbParameter("Original_PRINT_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PRINT_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'DA_tbl_PRINT_AVR
        '
        Me.DA_tbl_PRINT_AVR.DeleteCommand = Me.OleDbDeleteCommand3
        Me.DA_tbl_PRINT_AVR.InsertCommand = Me.OleDbInsertCommand3
        Me.DA_tbl_PRINT_AVR.SelectCommand = Me.OleDbSelectCommand3
        Me.DA_tbl_PRINT_AVR.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_PRINT_AVR", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("INVOICE_NUMBER", "INVOICE_NUMBER"), New System.Data.Common.DataColumnMapping("PRINT_DATE", "PRINT_DATE"), New System.Data.Common.DataColumnMapping("PRINT_ID", "PRINT_ID")})})
        Me.DA_tbl_PRINT_AVR.UpdateCommand = Me.OleDbUpdateCommand3
        '
        'OleDbDeleteCommand3
        '
        Me.OleDbDeleteCommand3.CommandText = "DELETE FROM tbl_PRINT_AVR WHERE (PRINT_ID = ?)"
        Me.OleDbDeleteCommand3.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand3.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_PRINT_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PRINT_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbInsertCommand3
        '
        Me.OleDbInsertCommand3.CommandText = "INSERT INTO tbl_PRINT_AVR(INVOICE_NUMBER, PRINT_DATE) VALUES (?, ?)"
        Me.OleDbInsertCommand3.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand3.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "INVOICE_NUMBER"), New System.Data.OleDb.OleDbParameter("PRINT_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "PRINT_DATE")})
        '
        'OleDbSelectCommand3
        '
        Me.OleDbSelectCommand3.CommandText = "SELECT INVOICE_NUMBER, PRINT_DATE, PRINT_ID FROM tbl_PRINT_AVR"
        Me.OleDbSelectCommand3.Connection = Me.OleDbConnection1
        '
        'OleDbUpdateCommand3
        '
        Me.OleDbUpdateCommand3.CommandText = "UPDATE tbl_PRINT_AVR SET INVOICE_NUMBER = ?, PRINT_DATE = ? WHERE (PRINT_ID = ?)"
        Me.OleDbUpdateCommand3.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand3.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "INVOICE_NUMBER"), New System.Data.OleDb.OleDbParameter("PRINT_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "PRINT_DATE"), New System.Data.OleDb.OleDbParameter("Original_PRINT_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PRINT_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'WA_BulkRepair
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(742, 518)
        Me.Controls.Add(Me.pnlBase2)
        Me.Controls.Add(Me.pnlBase1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "WA_BulkRepair"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Bulk Data Repair"
        Me.ControlBox = False
        Me.pnlBase1.ResumeLayout(False)
        Me.MasterTab.ResumeLayout(False)
        Me.TP_NOI.ResumeLayout(False)
        CType(Me.DataGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_Print_NOI1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TP_AVR.ResumeLayout(False)
        CType(Me.DataGrid3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_Print_AVR1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TP_NOCAS.ResumeLayout(False)
        CType(Me.DataGrid2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_Print_NOCAS1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlBase2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
