<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ClearPrintQueue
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
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents DS_Clear_Print_Queue1 As TowAdmin.DS_Clear_Print_Queue
    Friend WithEvents lblPrintAVRData As System.Windows.Forms.Label
    Friend WithEvents lblPrintNOCASData As System.Windows.Forms.Label
    Friend WithEvents lblPrintNOIData As System.Windows.Forms.Label
    Friend WithEvents lblClearQueue As System.Windows.Forms.Label
    Friend WithEvents OleDbDataAdapter2 As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents DS_Print_NOI1 As TowAdmin.DS_Print_NOI
    Friend WithEvents OleDbDataAdapter3 As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents DS_Print_NOCAS1 As TowAdmin.DS_Print_NOCAS
    Friend WithEvents OleDbDataAdapter4 As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents DS_Print_AVR1 As TowAdmin.DS_Print_AVR
    Friend WithEvents lblNOIInvoice As System.Windows.Forms.Label
    Friend WithEvents lblNOCASInvoice As System.Windows.Forms.Label
    Friend WithEvents lblAVRInvoice As System.Windows.Forms.Label
    Friend WithEvents lblNOIDate As System.Windows.Forms.Label
    Friend WithEvents lblNOCASDate As System.Windows.Forms.Label
    Friend WithEvents lblAVRDate As System.Windows.Forms.Label
    Friend WithEvents lblAVRReturnData As System.Windows.Forms.Label
    Friend WithEvents lblInvoiceData As System.Windows.Forms.Label
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ClearPrintQueue))
        Me.OleDbConnection1 = New System.Data.OleDb.OleDbConnection()
        Me.OleDbDataAdapter1 = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.DS_Clear_Print_Queue1 = New TowAdmin.DS_Clear_Print_Queue()
        Me.lblPrintAVRData = New System.Windows.Forms.Label()
        Me.lblPrintNOCASData = New System.Windows.Forms.Label()
        Me.lblPrintNOIData = New System.Windows.Forms.Label()
        Me.lblClearQueue = New System.Windows.Forms.Label()
        Me.OleDbDataAdapter2 = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbDeleteCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.DS_Print_NOI1 = New TowAdmin.DS_Print_NOI()
        Me.OleDbDataAdapter3 = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbDeleteCommand3 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand3 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand3 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand3 = New System.Data.OleDb.OleDbCommand()
        Me.DS_Print_NOCAS1 = New TowAdmin.DS_Print_NOCAS()
        Me.OleDbDataAdapter4 = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbDeleteCommand4 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand4 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand4 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand4 = New System.Data.OleDb.OleDbCommand()
        Me.DS_Print_AVR1 = New TowAdmin.DS_Print_AVR()
        Me.lblNOIInvoice = New System.Windows.Forms.Label()
        Me.lblNOCASInvoice = New System.Windows.Forms.Label()
        Me.lblAVRInvoice = New System.Windows.Forms.Label()
        Me.lblNOIDate = New System.Windows.Forms.Label()
        Me.lblNOCASDate = New System.Windows.Forms.Label()
        Me.lblAVRDate = New System.Windows.Forms.Label()
        Me.lblInvoiceData = New System.Windows.Forms.Label()
        Me.lblAVRReturnData = New System.Windows.Forms.Label()
        CType(Me.DS_Clear_Print_Queue1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_Print_NOI1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_Print_NOCAS1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_Print_AVR1, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.OleDbDataAdapter1.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_IMPOUNDS", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("INVOICE_NUMBER", "INVOICE_NUMBER"), New System.Data.Common.DataColumnMapping("PRINT_AVR", "PRINT_AVR"), New System.Data.Common.DataColumnMapping("PRINT_NOCAS", "PRINT_NOCAS"), New System.Data.Common.DataColumnMapping("PRINT_NOI", "PRINT_NOI"), New System.Data.Common.DataColumnMapping("ABANDONED", "ABANDONED"), New System.Data.Common.DataColumnMapping("REMOVE_INVENTORY", "REMOVE_INVENTORY"), New System.Data.Common.DataColumnMapping("HOLD_TIME", "HOLD_TIME"), New System.Data.Common.DataColumnMapping("AVR_RETURNED", "AVR_RETURNED")})})
        Me.OleDbDataAdapter1.UpdateCommand = Me.OleDbUpdateCommand1
        '
        'OleDbDeleteCommand1
        '
        Me.OleDbDeleteCommand1.CommandText = "DELETE FROM tbl_IMPOUNDS WHERE (INVOICE_NUMBER = ?)"
        Me.OleDbDeleteCommand1.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "INVOICE_NUMBER", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbInsertCommand1
        '
        Me.OleDbInsertCommand1.CommandText = "INSERT INTO tbl_IMPOUNDS(INVOICE_NUMBER, PRINT_AVR, PRINT_NOCAS, PRINT_NOI, ABAND" & _
            "ONED, REMOVE_INVENTORY, HOLD_TIME, AVR_RETURNED) VALUES (?, ?, ?, ?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand1.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "INVOICE_NUMBER"), New System.Data.OleDb.OleDbParameter("PRINT_AVR", System.Data.OleDb.OleDbType.Boolean, 2, "PRINT_AVR"), New System.Data.OleDb.OleDbParameter("PRINT_NOCAS", System.Data.OleDb.OleDbType.Boolean, 2, "PRINT_NOCAS"), New System.Data.OleDb.OleDbParameter("PRINT_NOI", System.Data.OleDb.OleDbType.Boolean, 2, "PRINT_NOI"), New System.Data.OleDb.OleDbParameter("ABANDONED", System.Data.OleDb.OleDbType.Boolean, 2, "ABANDONED"), New System.Data.OleDb.OleDbParameter("REMOVE_INVENTORY", System.Data.OleDb.OleDbType.Boolean, 2, "REMOVE_INVENTORY"), New System.Data.OleDb.OleDbParameter("HOLD_TIME", System.Data.OleDb.OleDbType.[Single], 0, "HOLD_TIME"), New System.Data.OleDb.OleDbParameter("AVR_RETURNED", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "AVR_RETURNED")})
        '
        'OleDbSelectCommand1
        '
        Me.OleDbSelectCommand1.CommandText = "SELECT INVOICE_NUMBER, PRINT_AVR, PRINT_NOCAS, PRINT_NOI, ABANDONED, REMOVE_INV" & _
            "ENTORY, HOLD_TIME, AVR_RETURNED FROM tbl_IMPOUNDS"
        Me.OleDbSelectCommand1.Connection = Me.OleDbConnection1
        '
        'OleDbUpdateCommand1
        '
        Me.OleDbUpdateCommand1.CommandText = "UPDATE tbl_IMPOUNDS SET INVOICE_NUMBER = ?, PRINT_AVR = ?, PRINT_NOCAS = ?, PRIN" & _
            "T_NOI = ?, ABANDONED = ?, REMOVE_INVENTORY = ?, HOLD_TIME = ?, AVR_RETURNED = ?" & _
            " WHERE (INVOICE_NUMBER = ?)"
        Me.OleDbUpdateCommand1.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "INVOICE_NUMBER"), New System.Data.OleDb.OleDbParameter("PRINT_AVR", System.Data.OleDb.OleDbType.Boolean, 2, "PRINT_AVR"), New System.Data.OleDb.OleDbParameter("PRINT_NOCAS", System.Data.OleDb.OleDbType.Boolean, 2, "PRINT_NOCAS"), New System.Data.OleDb.OleDbParameter("PRINT_NOI", System.Data.OleDb.OleDbType.Boolean, 2, "PRINT_NOI"), New System.Data.OleDb.OleDbParameter("ABANDONED", System.Data.OleDb.OleDbType.Boolean, 2, "ABANDONED"), New System.Data.OleDb.OleDbParameter("REMOVE_INVENTORY", System.Data.OleDb.OleDbType.Boolean, 2, "REMOVE_INVENTORY"), New System.Data.OleDb.OleDbParameter("HOLD_TIME", System.Data.OleDb.OleDbType.[Single], 0, "HOLD_TIME"), New System.Data.OleDb.OleDbParameter("AVR_RETURNED", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "AVR_RETURNED"), New System.Data.OleDb.OleDbParameter("Original_INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "INVOICE_NUMBER", System.Data.DataRowVersion.Original, Nothing)})
        '
        'DS_Clear_Print_Queue1
        '
        Me.DS_Clear_Print_Queue1.DataSetName = "DS_Clear_Print_Queue"
        Me.DS_Clear_Print_Queue1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_Clear_Print_Queue1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'lblPrintAVRData
        '
        Me.lblPrintAVRData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Clear_Print_Queue1, "tbl_IMPOUNDS.PRINT_AVR", True))
        Me.lblPrintAVRData.Location = New System.Drawing.Point(20, 20)
        Me.lblPrintAVRData.Name = "lblPrintAVRData"
        Me.lblPrintAVRData.Size = New System.Drawing.Size(0, 0)
        Me.lblPrintAVRData.TabIndex = 0
        '
        'lblPrintNOCASData
        '
        Me.lblPrintNOCASData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Clear_Print_Queue1, "tbl_IMPOUNDS.PRINT_NOCAS", True))
        Me.lblPrintNOCASData.Location = New System.Drawing.Point(20, 20)
        Me.lblPrintNOCASData.Name = "lblPrintNOCASData"
        Me.lblPrintNOCASData.Size = New System.Drawing.Size(0, 0)
        Me.lblPrintNOCASData.TabIndex = 1
        '
        'lblPrintNOIData
        '
        Me.lblPrintNOIData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Clear_Print_Queue1, "tbl_IMPOUNDS.PRINT_NOI", True))
        Me.lblPrintNOIData.Location = New System.Drawing.Point(20, 20)
        Me.lblPrintNOIData.Name = "lblPrintNOIData"
        Me.lblPrintNOIData.Size = New System.Drawing.Size(0, 0)
        Me.lblPrintNOIData.TabIndex = 2
        '
        'lblClearQueue
        '
        Me.lblClearQueue.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblClearQueue.ForeColor = System.Drawing.Color.Navy
        Me.lblClearQueue.Location = New System.Drawing.Point(8, 8)
        Me.lblClearQueue.Name = "lblClearQueue"
        Me.lblClearQueue.Size = New System.Drawing.Size(144, 23)
        Me.lblClearQueue.TabIndex = 3
        Me.lblClearQueue.Text = "Clearing Queue..."
        '
        'OleDbDataAdapter2
        '
        Me.OleDbDataAdapter2.DeleteCommand = Me.OleDbDeleteCommand2
        Me.OleDbDataAdapter2.InsertCommand = Me.OleDbInsertCommand2
        Me.OleDbDataAdapter2.SelectCommand = Me.OleDbSelectCommand2
        Me.OleDbDataAdapter2.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_PRINT_NOTICE_OF_IMPOUND", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("INVOICE_NUMBER", "INVOICE_NUMBER"), New System.Data.Common.DataColumnMapping("PRINT_DATE", "PRINT_DATE"), New System.Data.Common.DataColumnMapping("PRINT_ID", "PRINT_ID")})})
        Me.OleDbDataAdapter2.UpdateCommand = Me.OleDbUpdateCommand2
        '
        'OleDbDeleteCommand2
        '
        Me.OleDbDeleteCommand2.CommandText = "DELETE FROM tbl_PRINT_NOTICE_OF_IMPOUND WHERE (PRINT_ID = ?)"
        Me.OleDbDeleteCommand2.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_PRINT_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PRINT_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbInsertCommand2
        '
        Me.OleDbInsertCommand2.CommandText = "INSERT INTO tbl_PRINT_NOTICE_OF_IMPOUND(INVOICE_NUMBER, PRINT_DATE) VALUES (?, ?)"
        Me.OleDbInsertCommand2.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "INVOICE_NUMBER"), New System.Data.OleDb.OleDbParameter("PRINT_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "PRINT_DATE")})
        '
        'OleDbSelectCommand2
        '
        Me.OleDbSelectCommand2.CommandText = "SELECT INVOICE_NUMBER, PRINT_DATE, PRINT_ID FROM tbl_PRINT_NOTICE_OF_IMPOUND"
        Me.OleDbSelectCommand2.Connection = Me.OleDbConnection1
        '
        'OleDbUpdateCommand2
        '
        Me.OleDbUpdateCommand2.CommandText = "UPDATE tbl_PRINT_NOTICE_OF_IMPOUND SET INVOICE_NUMBER = ?, PRINT_DATE = ? WHERE " & _
            "(PRINT_ID = ?)"
        Me.OleDbUpdateCommand2.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "INVOICE_NUMBER"), New System.Data.OleDb.OleDbParameter("PRINT_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "PRINT_DATE"), New System.Data.OleDb.OleDbParameter("Original_PRINT_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PRINT_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'DS_Print_NOI1
        '
        Me.DS_Print_NOI1.DataSetName = "DS_Print_NOI"
        Me.DS_Print_NOI1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_Print_NOI1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'OleDbDataAdapter3
        '
        Me.OleDbDataAdapter3.DeleteCommand = Me.OleDbDeleteCommand3
        Me.OleDbDataAdapter3.InsertCommand = Me.OleDbInsertCommand3
        Me.OleDbDataAdapter3.SelectCommand = Me.OleDbSelectCommand3
        Me.OleDbDataAdapter3.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_PRINT_NOTICE_OF_CUSTODY", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("PRINT_ID", "PRINT_ID"), New System.Data.Common.DataColumnMapping("INVOICE_NUMBER", "INVOICE_NUMBER"), New System.Data.Common.DataColumnMapping("PRINT_DATE", "PRINT_DATE")})})
        Me.OleDbDataAdapter3.UpdateCommand = Me.OleDbUpdateCommand3
        '
        'OleDbDeleteCommand3
        '
        Me.OleDbDeleteCommand3.CommandText = "DELETE FROM tbl_PRINT_NOTICE_OF_CUSTODY WHERE (PRINT_ID = ?)"
        Me.OleDbDeleteCommand3.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand3.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_PRINT_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PRINT_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbInsertCommand3
        '
        Me.OleDbInsertCommand3.CommandText = "INSERT INTO tbl_PRINT_NOTICE_OF_CUSTODY(INVOICE_NUMBER, PRINT_DATE) VALUES (?, ?)"
        Me.OleDbInsertCommand3.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand3.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "INVOICE_NUMBER"), New System.Data.OleDb.OleDbParameter("PRINT_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "PRINT_DATE")})
        '
        'OleDbSelectCommand3
        '
        Me.OleDbSelectCommand3.CommandText = "SELECT PRINT_ID, INVOICE_NUMBER, PRINT_DATE FROM tbl_PRINT_NOTICE_OF_CUSTODY"
        Me.OleDbSelectCommand3.Connection = Me.OleDbConnection1
        '
        'OleDbUpdateCommand3
        '
        Me.OleDbUpdateCommand3.CommandText = "UPDATE tbl_PRINT_NOTICE_OF_CUSTODY SET INVOICE_NUMBER = ?, PRINT_DATE = ? WHERE " & _
            "(PRINT_ID = ?)"
        Me.OleDbUpdateCommand3.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand3.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "INVOICE_NUMBER"), New System.Data.OleDb.OleDbParameter("PRINT_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "PRINT_DATE"), New System.Data.OleDb.OleDbParameter("Original_PRINT_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PRINT_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'DS_Print_NOCAS1
        '
        Me.DS_Print_NOCAS1.DataSetName = "DS_Print_NOCAS"
        Me.DS_Print_NOCAS1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_Print_NOCAS1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'OleDbDataAdapter4
        '
        Me.OleDbDataAdapter4.DeleteCommand = Me.OleDbDeleteCommand4
        Me.OleDbDataAdapter4.InsertCommand = Me.OleDbInsertCommand4
        Me.OleDbDataAdapter4.SelectCommand = Me.OleDbSelectCommand4
        Me.OleDbDataAdapter4.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_PRINT_AVR", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("PRINT_ID", "PRINT_ID"), New System.Data.Common.DataColumnMapping("INVOICE_NUMBER", "INVOICE_NUMBER"), New System.Data.Common.DataColumnMapping("PRINT_DATE", "PRINT_DATE")})})
        Me.OleDbDataAdapter4.UpdateCommand = Me.OleDbUpdateCommand4
        '
        'OleDbDeleteCommand4
        '
        Me.OleDbDeleteCommand4.CommandText = "DELETE FROM tbl_PRINT_AVR WHERE (PRINT_ID = ?)"
        Me.OleDbDeleteCommand4.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand4.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_PRINT_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PRINT_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbInsertCommand4
        '
        Me.OleDbInsertCommand4.CommandText = "INSERT INTO tbl_PRINT_AVR(INVOICE_NUMBER, PRINT_DATE) VALUES (?, ?)"
        Me.OleDbInsertCommand4.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand4.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "INVOICE_NUMBER"), New System.Data.OleDb.OleDbParameter("PRINT_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "PRINT_DATE")})
        '
        'OleDbSelectCommand4
        '
        Me.OleDbSelectCommand4.CommandText = "SELECT PRINT_ID, INVOICE_NUMBER, PRINT_DATE FROM tbl_PRINT_AVR"
        Me.OleDbSelectCommand4.Connection = Me.OleDbConnection1
        '
        'OleDbUpdateCommand4
        '
        Me.OleDbUpdateCommand4.CommandText = "UPDATE tbl_PRINT_AVR SET INVOICE_NUMBER = ?, PRINT_DATE = ? WHERE (PRINT_ID = ?)"
        Me.OleDbUpdateCommand4.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand4.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "INVOICE_NUMBER"), New System.Data.OleDb.OleDbParameter("PRINT_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "PRINT_DATE"), New System.Data.OleDb.OleDbParameter("Original_PRINT_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PRINT_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'DS_Print_AVR1
        '
        Me.DS_Print_AVR1.DataSetName = "DS_Print_AVR"
        Me.DS_Print_AVR1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_Print_AVR1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'lblNOIInvoice
        '
        Me.lblNOIInvoice.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Print_NOI1, "tbl_PRINT_NOTICE_OF_IMPOUND.INVOICE_NUMBER", True))
        Me.lblNOIInvoice.Location = New System.Drawing.Point(20, 20)
        Me.lblNOIInvoice.Name = "lblNOIInvoice"
        Me.lblNOIInvoice.Size = New System.Drawing.Size(0, 0)
        Me.lblNOIInvoice.TabIndex = 4
        Me.lblNOIInvoice.Text = "Label1"
        '
        'lblNOCASInvoice
        '
        Me.lblNOCASInvoice.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Print_NOCAS1, "tbl_PRINT_NOTICE_OF_CUSTODY.INVOICE_NUMBER", True))
        Me.lblNOCASInvoice.Location = New System.Drawing.Point(20, 20)
        Me.lblNOCASInvoice.Name = "lblNOCASInvoice"
        Me.lblNOCASInvoice.Size = New System.Drawing.Size(0, 0)
        Me.lblNOCASInvoice.TabIndex = 5
        Me.lblNOCASInvoice.Text = "Label2"
        '
        'lblAVRInvoice
        '
        Me.lblAVRInvoice.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Print_AVR1, "tbl_PRINT_AVR.INVOICE_NUMBER", True))
        Me.lblAVRInvoice.Location = New System.Drawing.Point(20, 20)
        Me.lblAVRInvoice.Name = "lblAVRInvoice"
        Me.lblAVRInvoice.Size = New System.Drawing.Size(0, 0)
        Me.lblAVRInvoice.TabIndex = 6
        Me.lblAVRInvoice.Text = "Label3"
        '
        'lblNOIDate
        '
        Me.lblNOIDate.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Print_NOI1, "tbl_PRINT_NOTICE_OF_IMPOUND.PRINT_DATE", True))
        Me.lblNOIDate.Location = New System.Drawing.Point(20, 20)
        Me.lblNOIDate.Name = "lblNOIDate"
        Me.lblNOIDate.Size = New System.Drawing.Size(0, 0)
        Me.lblNOIDate.TabIndex = 7
        Me.lblNOIDate.Text = "Label4"
        '
        'lblNOCASDate
        '
        Me.lblNOCASDate.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Print_NOCAS1, "tbl_PRINT_NOTICE_OF_CUSTODY.PRINT_DATE", True))
        Me.lblNOCASDate.Location = New System.Drawing.Point(20, 20)
        Me.lblNOCASDate.Name = "lblNOCASDate"
        Me.lblNOCASDate.Size = New System.Drawing.Size(0, 0)
        Me.lblNOCASDate.TabIndex = 8
        Me.lblNOCASDate.Text = "Label5"
        '
        'lblAVRDate
        '
        Me.lblAVRDate.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Print_AVR1, "tbl_PRINT_AVR.PRINT_DATE", True))
        Me.lblAVRDate.Location = New System.Drawing.Point(20, 20)
        Me.lblAVRDate.Name = "lblAVRDate"
        Me.lblAVRDate.Size = New System.Drawing.Size(0, 0)
        Me.lblAVRDate.TabIndex = 9
        Me.lblAVRDate.Text = "Label6"
        '
        'lblInvoiceData
        '
        Me.lblInvoiceData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Clear_Print_Queue1, "tbl_IMPOUNDS.INVOICE_NUMBER", True))
        Me.lblInvoiceData.Location = New System.Drawing.Point(20, 20)
        Me.lblInvoiceData.Name = "lblInvoiceData"
        Me.lblInvoiceData.Size = New System.Drawing.Size(0, 0)
        Me.lblInvoiceData.TabIndex = 10
        Me.lblInvoiceData.Text = "Label1"
        '
        'lblAVRReturnData
        '
        Me.lblAVRReturnData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Clear_Print_Queue1, "tbl_IMPOUNDS.AVR_RETURNED", True))
        Me.lblAVRReturnData.Location = New System.Drawing.Point(20, 20)
        Me.lblAVRReturnData.Name = "lblAVRReturnData"
        Me.lblAVRReturnData.Size = New System.Drawing.Size(0, 0)
        Me.lblAVRReturnData.TabIndex = 11
        '
        'ClearPrintQueue
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(152, 29)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblAVRReturnData)
        Me.Controls.Add(Me.lblInvoiceData)
        Me.Controls.Add(Me.lblAVRDate)
        Me.Controls.Add(Me.lblNOCASDate)
        Me.Controls.Add(Me.lblNOIDate)
        Me.Controls.Add(Me.lblAVRInvoice)
        Me.Controls.Add(Me.lblNOCASInvoice)
        Me.Controls.Add(Me.lblNOIInvoice)
        Me.Controls.Add(Me.lblClearQueue)
        Me.Controls.Add(Me.lblPrintNOIData)
        Me.Controls.Add(Me.lblPrintNOCASData)
        Me.Controls.Add(Me.lblPrintAVRData)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ClearPrintQueue"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Clear Print Queue"
        CType(Me.DS_Clear_Print_Queue1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_Print_NOI1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_Print_NOCAS1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_Print_AVR1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
