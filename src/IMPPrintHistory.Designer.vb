<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class IMPPrintHistory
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

    Friend WithEvents OleDbConnection1 As System.Data.OleDb.OleDbConnection
    Friend WithEvents OleDbDataAdapter1 As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbDataAdapter2 As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbDataAdapter3 As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents DS_Print_NOI1 As TowAdmin.DS_Print_NOI
    Friend WithEvents DS_Print_NOCAS1 As TowAdmin.DS_Print_NOCAS
    Friend WithEvents DS_Print_AVR1 As TowAdmin.DS_Print_AVR
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents NOIPrintID As System.Windows.Forms.ColumnHeader
    Friend WithEvents NOIInvoiceNumber As System.Windows.Forms.ColumnHeader
    Friend WithEvents NOIDatePrinted As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnClose As Button
    Friend WithEvents NOCASPrintID As System.Windows.Forms.ColumnHeader
    Friend WithEvents NOCASInvoiceNumber As System.Windows.Forms.ColumnHeader
    Friend WithEvents NOCASDatePrinted As System.Windows.Forms.ColumnHeader
    Friend WithEvents AVRPrintID As System.Windows.Forms.ColumnHeader
    Friend WithEvents AVRInvoiceNumber As System.Windows.Forms.ColumnHeader
    Friend WithEvents AVRDatePrinted As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvwNOI As System.Windows.Forms.ListView
    Friend WithEvents lvwNOCAS As System.Windows.Forms.ListView
    Friend WithEvents lvwAVR As System.Windows.Forms.ListView
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents dgdNOI As DataGrid
    Friend WithEvents btnSaveNOI As Button
    Friend WithEvents btnSaveNOCAS As Button
    Friend WithEvents btnSaveAVR As Button
    Friend WithEvents dgdNOCAS As DataGrid
    Friend WithEvents dgdAVR As DataGrid
    Friend WithEvents OleDbSelectCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents DataGridTableStyle1 As DataGridTableStyle
    Friend WithEvents DataGridTableStyle2 As DataGridTableStyle
    Friend WithEvents DataGridTableStyle3 As DataGridTableStyle
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Splitter1 As Splitter
    Friend WithEvents Panel2 As Panel
    Friend WithEvents Splitter2 As Splitter
    Friend WithEvents Panel3 As Panel
    Friend WithEvents btnRepair As Button

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(IMPPrintHistory))
        Me.OleDbConnection1 = New System.Data.OleDb.OleDbConnection()
        Me.OleDbDataAdapter1 = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbDataAdapter2 = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbDeleteCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbDataAdapter3 = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbDeleteCommand3 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand3 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand3 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand3 = New System.Data.OleDb.OleDbCommand()
        Me.DS_Print_NOI1 = New TowAdmin.DS_Print_NOI()
        Me.DS_Print_NOCAS1 = New TowAdmin.DS_Print_NOCAS()
        Me.DS_Print_AVR1 = New TowAdmin.DS_Print_AVR()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.dgdNOI = New System.Windows.Forms.DataGrid()
        Me.DataGridTableStyle1 = New System.Windows.Forms.DataGridTableStyle()
        Me.btnSaveNOI = New System.Windows.Forms.Button()
        Me.lvwNOI = New System.Windows.Forms.ListView()
        Me.NOIPrintID = New System.Windows.Forms.ColumnHeader()
        Me.NOIInvoiceNumber = New System.Windows.Forms.ColumnHeader()
        Me.NOIDatePrinted = New System.Windows.Forms.ColumnHeader()
        Me.dgdNOCAS = New System.Windows.Forms.DataGrid()
        Me.DataGridTableStyle2 = New System.Windows.Forms.DataGridTableStyle()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.btnSaveNOCAS = New System.Windows.Forms.Button()
        Me.lvwNOCAS = New System.Windows.Forms.ListView()
        Me.NOCASPrintID = New System.Windows.Forms.ColumnHeader()
        Me.NOCASInvoiceNumber = New System.Windows.Forms.ColumnHeader()
        Me.NOCASDatePrinted = New System.Windows.Forms.ColumnHeader()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.dgdAVR = New System.Windows.Forms.DataGrid()
        Me.DataGridTableStyle3 = New System.Windows.Forms.DataGridTableStyle()
        Me.btnSaveAVR = New System.Windows.Forms.Button()
        Me.lvwAVR = New System.Windows.Forms.ListView()
        Me.AVRPrintID = New System.Windows.Forms.ColumnHeader()
        Me.AVRInvoiceNumber = New System.Windows.Forms.ColumnHeader()
        Me.AVRDatePrinted = New System.Windows.Forms.ColumnHeader()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Splitter1 = New System.Windows.Forms.Splitter()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Splitter2 = New System.Windows.Forms.Splitter()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.btnRepair = New System.Windows.Forms.Button()
        CType(Me.DS_Print_NOI1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_Print_NOCAS1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_Print_AVR1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.dgdNOI, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgdNOCAS, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.dgdAVR, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'OleDbConnection1
        '
        Me.OleDbConnection1.ConnectionString = resources.GetString("OleDbConnection1.ConnectionString")
        '
        'OleDbDataAdapter1
        '
        Me.OleDbDataAdapter1.DeleteCommand = Me.OleDbDeleteCommand1
        Me.OleDbDataAdapter1.InsertCommand = Me.OleDbInsertCommand1
        Me.OleDbDataAdapter1.SelectCommand = Me.OleDbSelectCommand1
        Me.OleDbDataAdapter1.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_PRINT_NOTICE_OF_IMPOUND", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("PRINT_ID", "PRINT_ID"), New System.Data.Common.DataColumnMapping("INVOICE_NUMBER", "INVOICE_NUMBER"), New System.Data.Common.DataColumnMapping("PRINT_DATE", "PRINT_DATE")})})
        Me.OleDbDataAdapter1.UpdateCommand = Me.OleDbUpdateCommand1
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
        Me.OleDbSelectCommand1.CommandText = "SELECT PRINT_ID, INVOICE_NUMBER, PRINT_DATE FROM tbl_PRINT_NOTICE_OF_IMPOUND ORDER BY PRINT_DATE"
        Me.OleDbSelectCommand1.Connection = Me.OleDbConnection1
        '
        'OleDbUpdateCommand1
        '
        Me.OleDbUpdateCommand1.CommandText = "UPDATE tbl_PRINT_NOTICE_OF_IMPOUND SET INVOICE_NUMBER = ?, PRINT_DATE = ? WHERE (PRINT_ID = ?)"
        Me.OleDbUpdateCommand1.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "INVOICE_NUMBER"), New System.Data.OleDb.OleDbParameter("PRINT_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "PRINT_DATE"), New System.Data.OleDb.OleDbParameter("Original_PRINT_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PRINT_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbDataAdapter2
        '
        Me.OleDbDataAdapter2.DeleteCommand = Me.OleDbDeleteCommand2
        Me.OleDbDataAdapter2.InsertCommand = Me.OleDbInsertCommand2
        Me.OleDbDataAdapter2.SelectCommand = Me.OleDbSelectCommand2
        Me.OleDbDataAdapter2.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_PRINT_NOTICE_OF_CUSTODY", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("PRINT_ID", "PRINT_ID"), New System.Data.Common.DataColumnMapping("INVOICE_NUMBER", "INVOICE_NUMBER"), New System.Data.Common.DataColumnMapping("PRINT_DATE", "PRINT_DATE")})})
        Me.OleDbDataAdapter2.UpdateCommand = Me.OleDbUpdateCommand2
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
        Me.OleDbSelectCommand2.CommandText = "SELECT PRINT_ID, INVOICE_NUMBER, PRINT_DATE FROM tbl_PRINT_NOTICE_OF_CUSTODY ORDER BY PRINT_DATE"
        Me.OleDbSelectCommand2.Connection = Me.OleDbConnection1
        '
        'OleDbUpdateCommand2
        '
        Me.OleDbUpdateCommand2.CommandText = "UPDATE tbl_PRINT_NOTICE_OF_CUSTODY SET INVOICE_NUMBER = ?, PRINT_DATE = ? WHERE (PRINT_ID = ?)"
        Me.OleDbUpdateCommand2.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "INVOICE_NUMBER"), New System.Data.OleDb.OleDbParameter("PRINT_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "PRINT_DATE"), New System.Data.OleDb.OleDbParameter("Original_PRINT_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PRINT_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbDataAdapter3
        '
        Me.OleDbDataAdapter3.DeleteCommand = Me.OleDbDeleteCommand3
        Me.OleDbDataAdapter3.InsertCommand = Me.OleDbInsertCommand3
        Me.OleDbDataAdapter3.SelectCommand = Me.OleDbSelectCommand3
        Me.OleDbDataAdapter3.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_PRINT_AVR", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("PRINT_ID", "PRINT_ID"), New System.Data.Common.DataColumnMapping("INVOICE_NUMBER", "INVOICE_NUMBER"), New System.Data.Common.DataColumnMapping("PRINT_DATE", "PRINT_DATE")})})
        Me.OleDbDataAdapter3.UpdateCommand = Me.OleDbUpdateCommand3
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
        Me.OleDbSelectCommand3.CommandText = "SELECT PRINT_ID, INVOICE_NUMBER, PRINT_DATE FROM tbl_PRINT_AVR ORDER BY PRINT_DATE"
        Me.OleDbSelectCommand3.Connection = Me.OleDbConnection1
        '
        'OleDbUpdateCommand3
        '
        Me.OleDbUpdateCommand3.CommandText = "UPDATE tbl_PRINT_AVR SET INVOICE_NUMBER = ?, PRINT_DATE = ? WHERE (PRINT_ID = ?)"
        Me.OleDbUpdateCommand3.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand3.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "INVOICE_NUMBER"), New System.Data.OleDb.OleDbParameter("PRINT_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "PRINT_DATE"), New System.Data.OleDb.OleDbParameter("Original_PRINT_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PRINT_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'DS_Print_NOI1
        '
        Me.DS_Print_NOI1.DataSetName = "DS_Print_NOI"
        Me.DS_Print_NOI1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_Print_NOI1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DS_Print_NOCAS1
        '
        Me.DS_Print_NOCAS1.DataSetName = "DS_Print_NOCAS"
        Me.DS_Print_NOCAS1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_Print_NOCAS1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DS_Print_AVR1
        '
        Me.DS_Print_AVR1.DataSetName = "DS_Print_AVR"
        Me.DS_Print_AVR1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_Print_AVR1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.dgdNOI)
        Me.GroupBox1.Controls.Add(Me.btnSaveNOI)
        Me.GroupBox1.Controls.Add(Me.lvwNOI)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(328, 96)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Notice of Vehicle Impound"
        '
        'dgdNOI
        '
        Me.dgdNOI.CaptionFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgdNOI.CaptionVisible = False
        Me.dgdNOI.ColumnHeadersVisible = False
        Me.dgdNOI.DataMember = "tbl_PRINT_NOTICE_OF_IMPOUND"
        Me.dgdNOI.DataSource = Me.DS_Print_NOI1
        Me.dgdNOI.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgdNOI.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.dgdNOI.Location = New System.Drawing.Point(6, 21)
        Me.dgdNOI.Name = "dgdNOI"
        Me.dgdNOI.Size = New System.Drawing.Size(268, 64)
        Me.dgdNOI.TabIndex = 4
        Me.dgdNOI.TableStyles.AddRange(New System.Windows.Forms.DataGridTableStyle() {Me.DataGridTableStyle1})
        '
        'DataGridTableStyle1
        '
        Me.DataGridTableStyle1.DataGrid = Me.dgdNOI
        Me.DataGridTableStyle1.HeaderForeColor = System.Drawing.SystemColors.ControlText
        '
        'btnSaveNOI
        '
        Me.btnSaveNOI.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSaveNOI.ForeColor = System.Drawing.Color.Navy
        Me.btnSaveNOI.Location = New System.Drawing.Point(280, 35)
        Me.btnSaveNOI.Name = "btnSaveNOI"
        Me.btnSaveNOI.Size = New System.Drawing.Size(40, 26)
        Me.btnSaveNOI.TabIndex = 3
        Me.btnSaveNOI.Text = "Save"
        '
        'lvwNOI
        '
        Me.lvwNOI.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.NOIPrintID, Me.NOIInvoiceNumber, Me.NOIDatePrinted})
        Me.lvwNOI.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lvwNOI.FullRowSelect = True
        Me.lvwNOI.GridLines = True
        Me.lvwNOI.Location = New System.Drawing.Point(8, 24)
        Me.lvwNOI.MultiSelect = False
        Me.lvwNOI.Name = "lvwNOI"
        Me.lvwNOI.Size = New System.Drawing.Size(0, 0)
        Me.lvwNOI.TabIndex = 0
        Me.lvwNOI.UseCompatibleStateImageBehavior = False
        Me.lvwNOI.View = System.Windows.Forms.View.Details
        '
        'NOIPrintID
        '
        Me.NOIPrintID.Text = "PRINT ID"
        Me.NOIPrintID.Width = 0
        '
        'NOIInvoiceNumber
        '
        Me.NOIInvoiceNumber.Text = "INVOICE #"
        Me.NOIInvoiceNumber.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NOIInvoiceNumber.Width = 70
        '
        'NOIDatePrinted
        '
        Me.NOIDatePrinted.Text = "DATE PRINTED"
        Me.NOIDatePrinted.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NOIDatePrinted.Width = 170
        '
        'dgdNOCAS
        '
        Me.dgdNOCAS.CaptionFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgdNOCAS.CaptionVisible = False
        Me.dgdNOCAS.ColumnHeadersVisible = False
        Me.dgdNOCAS.DataMember = "tbl_PRINT_NOTICE_OF_CUSTODY"
        Me.dgdNOCAS.DataSource = Me.DS_Print_NOCAS1
        Me.dgdNOCAS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgdNOCAS.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.dgdNOCAS.Location = New System.Drawing.Point(6, 21)
        Me.dgdNOCAS.Name = "dgdNOCAS"
        Me.dgdNOCAS.Size = New System.Drawing.Size(268, 64)
        Me.dgdNOCAS.TabIndex = 5
        Me.dgdNOCAS.TableStyles.AddRange(New System.Windows.Forms.DataGridTableStyle() {Me.DataGridTableStyle2})
        '
        'DataGridTableStyle2
        '
        Me.DataGridTableStyle2.DataGrid = Me.dgdNOCAS
        Me.DataGridTableStyle2.HeaderForeColor = System.Drawing.SystemColors.ControlText
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.dgdNOCAS)
        Me.GroupBox2.Controls.Add(Me.btnSaveNOCAS)
        Me.GroupBox2.Controls.Add(Me.lvwNOCAS)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox2.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(328, 93)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Notice of Custody and Sale"
        '
        'btnSaveNOCAS
        '
        Me.btnSaveNOCAS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSaveNOCAS.ForeColor = System.Drawing.Color.Navy
        Me.btnSaveNOCAS.Location = New System.Drawing.Point(280, 33)
        Me.btnSaveNOCAS.Name = "btnSaveNOCAS"
        Me.btnSaveNOCAS.Size = New System.Drawing.Size(40, 26)
        Me.btnSaveNOCAS.TabIndex = 2
        Me.btnSaveNOCAS.Text = "Save"
        '
        'lvwNOCAS
        '
        Me.lvwNOCAS.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.NOCASPrintID, Me.NOCASInvoiceNumber, Me.NOCASDatePrinted})
        Me.lvwNOCAS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lvwNOCAS.FullRowSelect = True
        Me.lvwNOCAS.GridLines = True
        Me.lvwNOCAS.Location = New System.Drawing.Point(8, 24)
        Me.lvwNOCAS.Name = "lvwNOCAS"
        Me.lvwNOCAS.Size = New System.Drawing.Size(0, 0)
        Me.lvwNOCAS.TabIndex = 0
        Me.lvwNOCAS.UseCompatibleStateImageBehavior = False
        Me.lvwNOCAS.View = System.Windows.Forms.View.Details
        '
        'NOCASPrintID
        '
        Me.NOCASPrintID.Text = "PRINT ID"
        Me.NOCASPrintID.Width = 0
        '
        'NOCASInvoiceNumber
        '
        Me.NOCASInvoiceNumber.Text = "INVOICE #"
        Me.NOCASInvoiceNumber.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NOCASInvoiceNumber.Width = 70
        '
        'NOCASDatePrinted
        '
        Me.NOCASDatePrinted.Text = "DATE PRINTED"
        Me.NOCASDatePrinted.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NOCASDatePrinted.Width = 170
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.dgdAVR)
        Me.GroupBox3.Controls.Add(Me.btnSaveAVR)
        Me.GroupBox3.Controls.Add(Me.lvwAVR)
        Me.GroupBox3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox3.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(328, 93)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Abandoned Vehicle Report"
        '
        'dgdAVR
        '
        Me.dgdAVR.CaptionFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgdAVR.CaptionVisible = False
        Me.dgdAVR.ColumnHeadersVisible = False
        Me.dgdAVR.DataMember = "tbl_PRINT_AVR"
        Me.dgdAVR.DataSource = Me.DS_Print_AVR1
        Me.dgdAVR.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgdAVR.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.dgdAVR.Location = New System.Drawing.Point(6, 21)
        Me.dgdAVR.Name = "dgdAVR"
        Me.dgdAVR.Size = New System.Drawing.Size(268, 64)
        Me.dgdAVR.TabIndex = 5
        Me.dgdAVR.TableStyles.AddRange(New System.Windows.Forms.DataGridTableStyle() {Me.DataGridTableStyle3})
        '
        'DataGridTableStyle3
        '
        Me.DataGridTableStyle3.DataGrid = Me.dgdAVR
        Me.DataGridTableStyle3.HeaderForeColor = System.Drawing.SystemColors.ControlText
        '
        'btnSaveAVR
        '
        Me.btnSaveAVR.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSaveAVR.ForeColor = System.Drawing.Color.Navy
        Me.btnSaveAVR.Location = New System.Drawing.Point(280, 33)
        Me.btnSaveAVR.Name = "btnSaveAVR"
        Me.btnSaveAVR.Size = New System.Drawing.Size(40, 26)
        Me.btnSaveAVR.TabIndex = 3
        Me.btnSaveAVR.Text = "Save"
        '
        'lvwAVR
        '
        Me.lvwAVR.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.AVRPrintID, Me.AVRInvoiceNumber, Me.AVRDatePrinted})
        Me.lvwAVR.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lvwAVR.FullRowSelect = True
        Me.lvwAVR.GridLines = True
        Me.lvwAVR.Location = New System.Drawing.Point(8, 24)
        Me.lvwAVR.Name = "lvwAVR"
        Me.lvwAVR.Size = New System.Drawing.Size(0, 0)
        Me.lvwAVR.TabIndex = 0
        Me.lvwAVR.UseCompatibleStateImageBehavior = False
        Me.lvwAVR.View = System.Windows.Forms.View.Details
        '
        'AVRPrintID
        '
        Me.AVRPrintID.Text = "PRINT ID"
        Me.AVRPrintID.Width = 0
        '
        'AVRInvoiceNumber
        '
        Me.AVRInvoiceNumber.Text = "INVOICE #"
        Me.AVRInvoiceNumber.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.AVRInvoiceNumber.Width = 70
        '
        'AVRDatePrinted
        '
        Me.AVRDatePrinted.Text = "DATE PRINTED"
        Me.AVRDatePrinted.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.AVRDatePrinted.Width = 170
        '
        'btnClose
        '
        Me.btnClose.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.ForeColor = System.Drawing.Color.Navy
        Me.btnClose.Image = CType(resources.GetObject("btnClose.Image"), System.Drawing.Image)
        Me.btnClose.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnClose.Location = New System.Drawing.Point(244, 294)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(72, 26)
        Me.btnClose.TabIndex = 3
        Me.btnClose.Text = " Close"
        Me.btnClose.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnClose.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(328, 96)
        Me.Panel1.TabIndex = 4
        '
        'Splitter1
        '
        Me.Splitter1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Splitter1.Location = New System.Drawing.Point(0, 96)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(328, 3)
        Me.Splitter1.TabIndex = 5
        Me.Splitter1.TabStop = False
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.GroupBox2)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 99)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(328, 93)
        Me.Panel2.TabIndex = 6
        '
        'Splitter2
        '
        Me.Splitter2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Splitter2.Location = New System.Drawing.Point(0, 192)
        Me.Splitter2.Name = "Splitter2"
        Me.Splitter2.Size = New System.Drawing.Size(328, 3)
        Me.Splitter2.TabIndex = 7
        Me.Splitter2.TabStop = False
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.GroupBox3)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(0, 195)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(328, 93)
        Me.Panel3.TabIndex = 8
        '
        'btnRepair
        '
        Me.btnRepair.ForeColor = System.Drawing.Color.Navy
        Me.btnRepair.Location = New System.Drawing.Point(12, 294)
        Me.btnRepair.Name = "btnRepair"
        Me.btnRepair.Size = New System.Drawing.Size(75, 26)
        Me.btnRepair.TabIndex = 9
        Me.btnRepair.Text = "Bulk Repair"
        '
        'IMPPrintHistory
        '
        Me.AcceptButton = Me.btnClose
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(328, 329)
        Me.Controls.Add(Me.btnRepair)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Splitter2)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Splitter1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.btnClose)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "IMPPrintHistory"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Print History"
        Me.ControlBox = False
        CType(Me.DS_Print_NOI1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_Print_NOCAS1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_Print_AVR1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.dgdNOI, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgdNOCAS, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        CType(Me.dgdAVR, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
