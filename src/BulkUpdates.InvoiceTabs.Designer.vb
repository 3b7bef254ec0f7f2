Partial Public Class BulkUpdates
    Inherits System.Windows.Forms.Form

    'NOTE: THE FOLLOWING PROCEDURE IS REQUIRED BY THE WINDOWS FORM DESIGNER
    'IT CAN BE MODIFIED USING THE WINDOWS FORM DESIGNER.  
    'DO NOT MODIFY IT USING THE CODE EDITOR.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(BulkUpdates))
        Me.MainMenu1 = New System.Windows.Forms.MainMenu(Me.components)
        Me.mnuFile = New System.Windows.Forms.MenuItem()
        Me.mnuClose = New System.Windows.Forms.MenuItem()
        Me.pnlBase1 = New System.Windows.Forms.Panel()
        Me.TabControl_Main = New System.Windows.Forms.TabControl()
        Me.TPImpound = New System.Windows.Forms.TabPage()
        Me.IMPpnlBase1 = New System.Windows.Forms.Panel()
        Me.IMPpnlBase102 = New System.Windows.Forms.Panel()
        Me.IMPgbxInvoiceList = New System.Windows.Forms.GroupBox()
        Me.IMPbtnRemoveInvoice = New System.Windows.Forms.Button()
        Me.IMPbtnAddInvoice = New System.Windows.Forms.Button()
        Me.IMPtxtAddInvoice = New System.Windows.Forms.TextBox()
        Me.IMPlvwInvoiceList = New System.Windows.Forms.ListView()
        Me.IMPcolInvoice = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.IMPpnlBase101 = New System.Windows.Forms.Panel()
        Me.IMPgbxChangeInvoice = New System.Windows.Forms.GroupBox()
        Me.IMPradKeep = New System.Windows.Forms.RadioButton()
        Me.IMPradRemove = New System.Windows.Forms.RadioButton()
        Me.IMPtxtNewValue = New System.Windows.Forms.TextBox()
        Me.IMPlblNewValue = New System.Windows.Forms.Label()
        Me.IMPdtpNewValue = New System.Windows.Forms.DateTimePicker()
        Me.IMPcboSelectField = New System.Windows.Forms.ComboBox()
        Me.IMPlblSelectField = New System.Windows.Forms.Label()
        Me.TPTransport = New System.Windows.Forms.TabPage()
        Me.TRNpnlBase1 = New System.Windows.Forms.Panel()
        Me.TRNpnlBase101 = New System.Windows.Forms.Panel()
        Me.TRNgbxInvoiceList = New System.Windows.Forms.GroupBox()
        Me.TRNbtnRemoveInvoice = New System.Windows.Forms.Button()
        Me.TRNbtnAddInvoice = New System.Windows.Forms.Button()
        Me.TRNtxtAddInvoice = New System.Windows.Forms.TextBox()
        Me.TRNlvwInvoiceList = New System.Windows.Forms.ListView()
        Me.TRNcolInvoice = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.TRNpnlBase102 = New System.Windows.Forms.Panel()
        Me.TRNgbxChangeInvoice = New System.Windows.Forms.GroupBox()
        Me.TRNradNo = New System.Windows.Forms.RadioButton()
        Me.TRNradYes = New System.Windows.Forms.RadioButton()
        Me.TRNtxtNewValue = New System.Windows.Forms.TextBox()
        Me.TRNlblNewValue = New System.Windows.Forms.Label()
        Me.TRNdtpNewValue = New System.Windows.Forms.DateTimePicker()
        Me.TRNlblSelectField = New System.Windows.Forms.Label()
        Me.TRNcboSelectField = New System.Windows.Forms.ComboBox()
        Me.TPDispatch = New System.Windows.Forms.TabPage()
        Me.DSPpnlBase1 = New System.Windows.Forms.Panel()
        Me.DSPpnlBase101 = New System.Windows.Forms.Panel()
        Me.DSPgbxInvoiceList = New System.Windows.Forms.GroupBox()
        Me.DSPbtnRemoveInvoice = New System.Windows.Forms.Button()
        Me.DSPbtnAddInvoice = New System.Windows.Forms.Button()
        Me.DSPtxtAddInvoice = New System.Windows.Forms.TextBox()
        Me.DSPlvwInvoiceList = New System.Windows.Forms.ListView()
        Me.DSPcolInvoice = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.DSPpnlBase102 = New System.Windows.Forms.Panel()
        Me.DSPgbxChangeInvoice = New System.Windows.Forms.GroupBox()
        Me.DSPradKeep = New System.Windows.Forms.RadioButton()
        Me.DSPradRemove = New System.Windows.Forms.RadioButton()
        Me.DSPcboNewValue = New System.Windows.Forms.ComboBox()
        Me.DSPtxtNewValue = New System.Windows.Forms.TextBox()
        Me.DSPlblNewValue = New System.Windows.Forms.Label()
        Me.DSPdtpNewValue = New System.Windows.Forms.DateTimePicker()
        Me.DSPlblSelectField = New System.Windows.Forms.Label()
        Me.DSPcboSelectField = New System.Windows.Forms.ComboBox()
        Me.pnlBase2 = New System.Windows.Forms.Panel()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.btnProceed = New System.Windows.Forms.Button()
        Me.OleDbConnection1 = New System.Data.OleDb.OleDbConnection()
        Me.DA_tbl_IMPOUNDS = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.DS_tbl_IMPOUNDS1 = New TowAdmin.DS_tbl_IMPOUNDS()
        Me.DA_tbl_TRANSPORTS = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbDeleteCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.DS_tbl_TRANSPORTS1 = New TowAdmin.DS_tbl_TRANSPORTS()
        Me.DA_tbl_DISPATCH = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbDeleteCommand3 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand3 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand3 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand3 = New System.Data.OleDb.OleDbCommand()
        Me.DS_tbl_DISPATCH1 = New TowAdmin.DS_tbl_DISPATCH()
        Me.DA_tbl_TEMPLATE_IMPOUNDS = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbDeleteCommand4 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand4 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand4 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand4 = New System.Data.OleDb.OleDbCommand()
        Me.DS_tbl_TEMPLATE_IMPOUNDS1 = New TowAdmin.DS_tbl_TEMPLATE_IMPOUNDS()
        Me.DA_tbl_TEMPLATE_TRANSPORTS = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbDeleteCommand5 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand5 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand5 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand5 = New System.Data.OleDb.OleDbCommand()
        Me.DS_tbl_TEMPLATE_TRANSPORTS1 = New TowAdmin.DS_tbl_TEMPLATE_TRANSPORTS()
        Me.DA_tbl_TEMPLATE_DISPATCH = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbDeleteCommand6 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand6 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand6 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand6 = New System.Data.OleDb.OleDbCommand()
        Me.DS_tbl_TEMPLATE_DISPATCH1 = New TowAdmin.DS_tbl_TEMPLATE_DISPATCH()
        Me.DA_tbl_TEMPLATE_CHARGES_IMPOUND = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbDeleteCommand7 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand7 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand7 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand7 = New System.Data.OleDb.OleDbCommand()
        Me.DS_tbl_TEMPLATE_CHARGES_IMPOUND1 = New TowAdmin.DS_tbl_TEMPLATE_CHARGES_IMPOUND()
        Me.DA_tbl_TEMPLATE_CHARGES_TRANSPORT = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbDeleteCommand8 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand8 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand8 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand8 = New System.Data.OleDb.OleDbCommand()
        Me.DS_tbl_TEMPLATE_CHARGES_TRANSPORT1 = New TowAdmin.DS_tbl_TEMPLATE_CHARGES_TRANSPORT()
        Me.DA_tbl_CHARGES_IMPOUND = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbDeleteCommand9 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand9 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand9 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand9 = New System.Data.OleDb.OleDbCommand()
        Me.DA_tbl_CHARGES_TRANSPORT = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbDeleteCommand10 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand10 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand10 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand10 = New System.Data.OleDb.OleDbCommand()
        Me.DS_tbl_CHARGES_IMPOUND1 = New TowAdmin.DS_tbl_CHARGES_IMPOUND()
        Me.DS_tbl_CHARGES_TRANSPORT1 = New TowAdmin.DS_tbl_CHARGES_TRANSPORT()
        Me.pnlBase1.SuspendLayout()
        Me.TabControl_Main.SuspendLayout()
        Me.TPImpound.SuspendLayout()
        Me.IMPpnlBase1.SuspendLayout()
        Me.IMPpnlBase102.SuspendLayout()
        Me.IMPgbxInvoiceList.SuspendLayout()
        Me.IMPpnlBase101.SuspendLayout()
        Me.IMPgbxChangeInvoice.SuspendLayout()
        Me.TPTransport.SuspendLayout()
        Me.TRNpnlBase1.SuspendLayout()
        Me.TRNpnlBase101.SuspendLayout()
        Me.TRNgbxInvoiceList.SuspendLayout()
        Me.TRNpnlBase102.SuspendLayout()
        Me.TRNgbxChangeInvoice.SuspendLayout()
        Me.TPDispatch.SuspendLayout()
        Me.DSPpnlBase1.SuspendLayout()
        Me.DSPpnlBase101.SuspendLayout()
        Me.DSPgbxInvoiceList.SuspendLayout()
        Me.DSPpnlBase102.SuspendLayout()
        Me.DSPgbxChangeInvoice.SuspendLayout()
        Me.pnlBase2.SuspendLayout()
        CType(Me.DS_tbl_IMPOUNDS1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_TRANSPORTS1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_DISPATCH1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_TEMPLATE_IMPOUNDS1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_TEMPLATE_TRANSPORTS1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_TEMPLATE_DISPATCH1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_TEMPLATE_CHARGES_IMPOUND1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_TEMPLATE_CHARGES_TRANSPORT1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_CHARGES_IMPOUND1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_CHARGES_TRANSPORT1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuFile})
        '
        'mnuFile
        '
        Me.mnuFile.Index = 0
        Me.mnuFile.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuClose})
        Me.mnuFile.Text = "File"
        '
        'mnuClose
        '
        Me.mnuClose.Index = 0
        Me.mnuClose.Text = "Close"
        '
        'pnlBase1
        '
        Me.pnlBase1.Controls.Add(Me.TabControl_Main)
        Me.pnlBase1.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlBase1.Location = New System.Drawing.Point(0, 0)
        Me.pnlBase1.Name = "pnlBase1"
        Me.pnlBase1.Size = New System.Drawing.Size(434, 216)
        Me.pnlBase1.TabIndex = 0
        '
        'TabControl_Main
        '
        Me.TabControl_Main.Controls.Add(Me.TPImpound)
        Me.TabControl_Main.Controls.Add(Me.TPTransport)
        Me.TabControl_Main.Controls.Add(Me.TPDispatch)
        Me.TabControl_Main.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl_Main.Location = New System.Drawing.Point(0, 0)
        Me.TabControl_Main.Name = "TabControl_Main"
        Me.TabControl_Main.SelectedIndex = 0
        Me.TabControl_Main.Size = New System.Drawing.Size(434, 216)
        Me.TabControl_Main.TabIndex = 0
        '
        'TPImpound
        '
        Me.TPImpound.Controls.Add(Me.IMPpnlBase1)
        Me.TPImpound.Location = New System.Drawing.Point(4, 22)
        Me.TPImpound.Name = "TPImpound"
        Me.TPImpound.Size = New System.Drawing.Size(426, 190)
        Me.TPImpound.TabIndex = 0
        Me.TPImpound.Text = "Impound"
        '
        'IMPpnlBase1
        '
        Me.IMPpnlBase1.Controls.Add(Me.IMPpnlBase102)
        Me.IMPpnlBase1.Controls.Add(Me.IMPpnlBase101)
        Me.IMPpnlBase1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.IMPpnlBase1.Location = New System.Drawing.Point(0, 0)
        Me.IMPpnlBase1.Name = "IMPpnlBase1"
        Me.IMPpnlBase1.Size = New System.Drawing.Size(426, 190)
        Me.IMPpnlBase1.TabIndex = 1
        '
        'IMPpnlBase102
        '
        Me.IMPpnlBase102.Controls.Add(Me.IMPgbxInvoiceList)
        Me.IMPpnlBase102.Dock = System.Windows.Forms.DockStyle.Fill
        Me.IMPpnlBase102.Location = New System.Drawing.Point(243, 0)
        Me.IMPpnlBase102.Name = "IMPpnlBase102"
        Me.IMPpnlBase102.Size = New System.Drawing.Size(183, 190)
        Me.IMPpnlBase102.TabIndex = 5
        '
        'IMPgbxInvoiceList
        '
        Me.IMPgbxInvoiceList.Controls.Add(Me.IMPbtnRemoveInvoice)
        Me.IMPgbxInvoiceList.Controls.Add(Me.IMPbtnAddInvoice)
        Me.IMPgbxInvoiceList.Controls.Add(Me.IMPtxtAddInvoice)
        Me.IMPgbxInvoiceList.Controls.Add(Me.IMPlvwInvoiceList)
        Me.IMPgbxInvoiceList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.IMPgbxInvoiceList.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IMPgbxInvoiceList.ForeColor = System.Drawing.Color.Navy
        Me.IMPgbxInvoiceList.Location = New System.Drawing.Point(0, 0)
        Me.IMPgbxInvoiceList.Name = "IMPgbxInvoiceList"
        Me.IMPgbxInvoiceList.Size = New System.Drawing.Size(183, 190)
        Me.IMPgbxInvoiceList.TabIndex = 0
        Me.IMPgbxInvoiceList.TabStop = False
        Me.IMPgbxInvoiceList.Text = "Update List"
        '
        'IMPbtnRemoveInvoice
        '
        Me.IMPbtnRemoveInvoice.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IMPbtnRemoveInvoice.Location = New System.Drawing.Point(96, 160)
        Me.IMPbtnRemoveInvoice.Name = "IMPbtnRemoveInvoice"
        Me.IMPbtnRemoveInvoice.Size = New System.Drawing.Size(75, 26)
        Me.IMPbtnRemoveInvoice.TabIndex = 3
        Me.IMPbtnRemoveInvoice.Text = "Remove"
        '
        'IMPbtnAddInvoice
        '
        Me.IMPbtnAddInvoice.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IMPbtnAddInvoice.Location = New System.Drawing.Point(8, 160)
        Me.IMPbtnAddInvoice.Name = "IMPbtnAddInvoice"
        Me.IMPbtnAddInvoice.Size = New System.Drawing.Size(75, 26)
        Me.IMPbtnAddInvoice.TabIndex = 2
        Me.IMPbtnAddInvoice.Text = "Add Invoice"
        '
        'IMPtxtAddInvoice
        '
        Me.IMPtxtAddInvoice.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IMPtxtAddInvoice.Location = New System.Drawing.Point(8, 136)
        Me.IMPtxtAddInvoice.Name = "IMPtxtAddInvoice"
        Me.IMPtxtAddInvoice.Size = New System.Drawing.Size(168, 20)
        Me.IMPtxtAddInvoice.TabIndex = 1
        Me.IMPtxtAddInvoice.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'IMPlvwInvoiceList
        '
        Me.IMPlvwInvoiceList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.IMPcolInvoice})
        Me.IMPlvwInvoiceList.Dock = System.Windows.Forms.DockStyle.Top
        Me.IMPlvwInvoiceList.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IMPlvwInvoiceList.FullRowSelect = True
        Me.IMPlvwInvoiceList.GridLines = True
        Me.IMPlvwInvoiceList.Location = New System.Drawing.Point(3, 18)
        Me.IMPlvwInvoiceList.Name = "IMPlvwInvoiceList"
        Me.IMPlvwInvoiceList.Size = New System.Drawing.Size(177, 110)
        Me.IMPlvwInvoiceList.TabIndex = 0
        Me.IMPlvwInvoiceList.TabStop = False
        Me.IMPlvwInvoiceList.UseCompatibleStateImageBehavior = False
        Me.IMPlvwInvoiceList.View = System.Windows.Forms.View.Details
        '
        'IMPcolInvoice
        '
        Me.IMPcolInvoice.Text = "INVOICE NUMBER"
        Me.IMPcolInvoice.Width = 150
        '
        'IMPpnlBase101
        '
        Me.IMPpnlBase101.Controls.Add(Me.IMPgbxChangeInvoice)
        Me.IMPpnlBase101.Dock = System.Windows.Forms.DockStyle.Left
        Me.IMPpnlBase101.Location = New System.Drawing.Point(0, 0)
        Me.IMPpnlBase101.Name = "IMPpnlBase101"
        Me.IMPpnlBase101.Size = New System.Drawing.Size(243, 190)
        Me.IMPpnlBase101.TabIndex = 3
        '
        'IMPgbxChangeInvoice
        '
        Me.IMPgbxChangeInvoice.Controls.Add(Me.IMPradKeep)
        Me.IMPgbxChangeInvoice.Controls.Add(Me.IMPradRemove)
        Me.IMPgbxChangeInvoice.Controls.Add(Me.IMPtxtNewValue)
        Me.IMPgbxChangeInvoice.Controls.Add(Me.IMPlblNewValue)
        Me.IMPgbxChangeInvoice.Controls.Add(Me.IMPdtpNewValue)
        Me.IMPgbxChangeInvoice.Controls.Add(Me.IMPcboSelectField)
        Me.IMPgbxChangeInvoice.Controls.Add(Me.IMPlblSelectField)
        Me.IMPgbxChangeInvoice.Dock = System.Windows.Forms.DockStyle.Fill
        Me.IMPgbxChangeInvoice.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IMPgbxChangeInvoice.ForeColor = System.Drawing.Color.Navy
        Me.IMPgbxChangeInvoice.Location = New System.Drawing.Point(0, 0)
        Me.IMPgbxChangeInvoice.Name = "IMPgbxChangeInvoice"
        Me.IMPgbxChangeInvoice.Size = New System.Drawing.Size(243, 190)
        Me.IMPgbxChangeInvoice.TabIndex = 0
        Me.IMPgbxChangeInvoice.TabStop = False
        Me.IMPgbxChangeInvoice.Text = "Change Invoices"
        '
        'IMPradKeep
        '
        Me.IMPradKeep.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IMPradKeep.ForeColor = System.Drawing.SystemColors.ControlText
        Me.IMPradKeep.Location = New System.Drawing.Point(8, 128)
        Me.IMPradKeep.Name = "IMPradKeep"
        Me.IMPradKeep.Size = New System.Drawing.Size(160, 24)
        Me.IMPradKeep.TabIndex = 20
        Me.IMPradKeep.Text = "No, Keep in Inventory"
        Me.IMPradKeep.Visible = False
        '
        'IMPradRemove
        '
        Me.IMPradRemove.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IMPradRemove.ForeColor = System.Drawing.SystemColors.ControlText
        Me.IMPradRemove.Location = New System.Drawing.Point(8, 104)
        Me.IMPradRemove.Name = "IMPradRemove"
        Me.IMPradRemove.Size = New System.Drawing.Size(192, 24)
        Me.IMPradRemove.TabIndex = 19
        Me.IMPradRemove.Text = "Yes, Remove from Inventory"
        Me.IMPradRemove.Visible = False
        '
        'IMPtxtNewValue
        '
        Me.IMPtxtNewValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IMPtxtNewValue.Location = New System.Drawing.Point(8, 104)
        Me.IMPtxtNewValue.Name = "IMPtxtNewValue"
        Me.IMPtxtNewValue.Size = New System.Drawing.Size(184, 22)
        Me.IMPtxtNewValue.TabIndex = 18
        Me.IMPtxtNewValue.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.IMPtxtNewValue.Visible = False
        '
        'IMPlblNewValue
        '
        Me.IMPlblNewValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IMPlblNewValue.ForeColor = System.Drawing.SystemColors.ControlText
        Me.IMPlblNewValue.Location = New System.Drawing.Point(8, 80)
        Me.IMPlblNewValue.Name = "IMPlblNewValue"
        Me.IMPlblNewValue.Size = New System.Drawing.Size(100, 23)
        Me.IMPlblNewValue.TabIndex = 17
        Me.IMPlblNewValue.Text = "New Value:"
        Me.IMPlblNewValue.Visible = False
        '
        'IMPdtpNewValue
        '
        Me.IMPdtpNewValue.CustomFormat = "dddd, MM/dd/yyyy HH:mm"
        Me.IMPdtpNewValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IMPdtpNewValue.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.IMPdtpNewValue.Location = New System.Drawing.Point(8, 104)
        Me.IMPdtpNewValue.Name = "IMPdtpNewValue"
        Me.IMPdtpNewValue.Size = New System.Drawing.Size(184, 20)
        Me.IMPdtpNewValue.TabIndex = 16
        Me.IMPdtpNewValue.Visible = False
        '
        'IMPcboSelectField
        '
        Me.IMPcboSelectField.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IMPcboSelectField.Items.AddRange(New Object() {"REMOVE FROM INVENTORY", "-", "START DATE/TIME", "END DATE DATE/TIME", "AUCTION DATE/TIME", "AUCTION ADVERTISED DATE", "RELEASE DATE/TIME", "-", "AGENCY NAME", "AUCTION BUYER NAME", "BILLING NAME", "CERTIFIED POSTAL #", "COMMENTS", "COMMISSION", "COMPANY NAME", "COURT NAME", "DISPATCH CALL NUMBER", "DRIVER LICENSE NUMBER", "DRIVER LICENSE STATE", "DRIVER NAME", "ENGINE NUMBER", "IMPOUND ADDRESS", "IMPOUND CITY", "IMPOUND LOCATION", "IMPOUND STATE", "INCIDENT NUMBER", "INFRACTION NUMBER", "INVOICE NUMBER", "LEGAL OWNER CITY", "LEGAL OWNER NAME", "LEGAL OWNER PHONE", "LEGAL OWNER STATE", "LEGAL OWNER ZIP CODE", "OFFICER BADGE NUMBER", "OFFICER NAME", "PO NUMBER", "PRIVATE ACCOUNT NAME", "REASON FOR IMPOUND", "REGISTERED OWNER CITY", "REGISTERED OWNER NAME", "REGISTERED OWNER PHONE", "REGISTERED OWNER STATE", "REGISTERED OWNER ZIP", "RELEASED TO NAME", "SELLERS REPORT CITY", "SELLERS REPORT NAME", "SELLERS REPORT PHONE", "SELLERS REPORT STATE", "SELLERS REPORT ZIP", "STORAGE LOT", "TRUCK NUMBER", "VEHICLE COLOR", "VEHICLE LICENSE NUMBER", "VEHICLE LICENSE STATE", "VEHICLE LICENSE TYPE", "VEHICLE LICENSE YEAR", "VEHICLE MAKE", "VEHICLE MODEL", "VEHICLE VALUE", "VEHICLE VIN", "VEHICLE YEAR"})
        Me.IMPcboSelectField.Location = New System.Drawing.Point(8, 48)
        Me.IMPcboSelectField.Name = "IMPcboSelectField"
        Me.IMPcboSelectField.Size = New System.Drawing.Size(229, 21)
        Me.IMPcboSelectField.TabIndex = 15
        '
        'IMPlblSelectField
        '
        Me.IMPlblSelectField.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IMPlblSelectField.ForeColor = System.Drawing.SystemColors.ControlText
        Me.IMPlblSelectField.Location = New System.Drawing.Point(8, 24)
        Me.IMPlblSelectField.Name = "IMPlblSelectField"
        Me.IMPlblSelectField.Size = New System.Drawing.Size(100, 23)
        Me.IMPlblSelectField.TabIndex = 0
        Me.IMPlblSelectField.Text = "Field to Update:"
        '
        'TPTransport
        '
        Me.TPTransport.Controls.Add(Me.TRNpnlBase1)
        Me.TPTransport.Location = New System.Drawing.Point(4, 22)
        Me.TPTransport.Name = "TPTransport"
        Me.TPTransport.Size = New System.Drawing.Size(426, 190)
        Me.TPTransport.TabIndex = 1
        Me.TPTransport.Text = "Standard Tow"
        '
        'TRNpnlBase1
        '
        Me.TRNpnlBase1.Controls.Add(Me.TRNpnlBase101)
        Me.TRNpnlBase1.Controls.Add(Me.TRNpnlBase102)
        Me.TRNpnlBase1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TRNpnlBase1.Location = New System.Drawing.Point(0, 0)
        Me.TRNpnlBase1.Name = "TRNpnlBase1"
        Me.TRNpnlBase1.Size = New System.Drawing.Size(426, 190)
        Me.TRNpnlBase1.TabIndex = 2
        '
        'TRNpnlBase101
        '
        Me.TRNpnlBase101.Controls.Add(Me.TRNgbxInvoiceList)
        Me.TRNpnlBase101.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TRNpnlBase101.Location = New System.Drawing.Point(243, 0)
        Me.TRNpnlBase101.Name = "TRNpnlBase101"
        Me.TRNpnlBase101.Size = New System.Drawing.Size(183, 190)
        Me.TRNpnlBase101.TabIndex = 5
        '
        'TRNgbxInvoiceList
        '
        Me.TRNgbxInvoiceList.Controls.Add(Me.TRNbtnRemoveInvoice)
        Me.TRNgbxInvoiceList.Controls.Add(Me.TRNbtnAddInvoice)
        Me.TRNgbxInvoiceList.Controls.Add(Me.TRNtxtAddInvoice)
        Me.TRNgbxInvoiceList.Controls.Add(Me.TRNlvwInvoiceList)
        Me.TRNgbxInvoiceList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TRNgbxInvoiceList.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TRNgbxInvoiceList.ForeColor = System.Drawing.Color.Navy
        Me.TRNgbxInvoiceList.Location = New System.Drawing.Point(0, 0)
        Me.TRNgbxInvoiceList.Name = "TRNgbxInvoiceList"
        Me.TRNgbxInvoiceList.Size = New System.Drawing.Size(183, 190)
        Me.TRNgbxInvoiceList.TabIndex = 0
        Me.TRNgbxInvoiceList.TabStop = False
        Me.TRNgbxInvoiceList.Text = "Update List"
        '
        'TRNbtnRemoveInvoice
        '
        Me.TRNbtnRemoveInvoice.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TRNbtnRemoveInvoice.Location = New System.Drawing.Point(96, 160)
        Me.TRNbtnRemoveInvoice.Name = "TRNbtnRemoveInvoice"
        Me.TRNbtnRemoveInvoice.Size = New System.Drawing.Size(75, 26)
        Me.TRNbtnRemoveInvoice.TabIndex = 3
        Me.TRNbtnRemoveInvoice.Text = "Remove"
        '
        'TRNbtnAddInvoice
        '
        Me.TRNbtnAddInvoice.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TRNbtnAddInvoice.Location = New System.Drawing.Point(8, 160)
        Me.TRNbtnAddInvoice.Name = "TRNbtnAddInvoice"
        Me.TRNbtnAddInvoice.Size = New System.Drawing.Size(75, 26)
        Me.TRNbtnAddInvoice.TabIndex = 2
        Me.TRNbtnAddInvoice.Text = "Add Invoice"
        '
        'TRNtxtAddInvoice
        '
        Me.TRNtxtAddInvoice.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TRNtxtAddInvoice.Location = New System.Drawing.Point(8, 136)
        Me.TRNtxtAddInvoice.Name = "TRNtxtAddInvoice"
        Me.TRNtxtAddInvoice.Size = New System.Drawing.Size(168, 20)
        Me.TRNtxtAddInvoice.TabIndex = 1
        Me.TRNtxtAddInvoice.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TRNlvwInvoiceList
        '
        Me.TRNlvwInvoiceList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.TRNcolInvoice})
        Me.TRNlvwInvoiceList.Dock = System.Windows.Forms.DockStyle.Top
        Me.TRNlvwInvoiceList.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TRNlvwInvoiceList.FullRowSelect = True
        Me.TRNlvwInvoiceList.GridLines = True
        Me.TRNlvwInvoiceList.Location = New System.Drawing.Point(3, 18)
        Me.TRNlvwInvoiceList.MultiSelect = False
        Me.TRNlvwInvoiceList.Name = "TRNlvwInvoiceList"
        Me.TRNlvwInvoiceList.Size = New System.Drawing.Size(177, 110)
        Me.TRNlvwInvoiceList.TabIndex = 0
        Me.TRNlvwInvoiceList.TabStop = False
        Me.TRNlvwInvoiceList.UseCompatibleStateImageBehavior = False
        Me.TRNlvwInvoiceList.View = System.Windows.Forms.View.Details
        '
        'TRNcolInvoice
        '
        Me.TRNcolInvoice.Text = "INVOICE NUMBER"
        Me.TRNcolInvoice.Width = 150
        '
        'TRNpnlBase102
        '
        Me.TRNpnlBase102.Controls.Add(Me.TRNgbxChangeInvoice)
        Me.TRNpnlBase102.Dock = System.Windows.Forms.DockStyle.Left
        Me.TRNpnlBase102.Location = New System.Drawing.Point(0, 0)
        Me.TRNpnlBase102.Name = "TRNpnlBase102"
        Me.TRNpnlBase102.Size = New System.Drawing.Size(243, 190)
        Me.TRNpnlBase102.TabIndex = 3
        '
        'TRNgbxChangeInvoice
        '
        Me.TRNgbxChangeInvoice.Controls.Add(Me.TRNradNo)
        Me.TRNgbxChangeInvoice.Controls.Add(Me.TRNradYes)
        Me.TRNgbxChangeInvoice.Controls.Add(Me.TRNtxtNewValue)
        Me.TRNgbxChangeInvoice.Controls.Add(Me.TRNlblNewValue)
        Me.TRNgbxChangeInvoice.Controls.Add(Me.TRNdtpNewValue)
        Me.TRNgbxChangeInvoice.Controls.Add(Me.TRNlblSelectField)
        Me.TRNgbxChangeInvoice.Controls.Add(Me.TRNcboSelectField)
        Me.TRNgbxChangeInvoice.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TRNgbxChangeInvoice.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TRNgbxChangeInvoice.ForeColor = System.Drawing.Color.Navy
        Me.TRNgbxChangeInvoice.Location = New System.Drawing.Point(0, 0)
        Me.TRNgbxChangeInvoice.Name = "TRNgbxChangeInvoice"
        Me.TRNgbxChangeInvoice.Size = New System.Drawing.Size(243, 190)
        Me.TRNgbxChangeInvoice.TabIndex = 0
        Me.TRNgbxChangeInvoice.TabStop = False
        Me.TRNgbxChangeInvoice.Text = "Change Invoices"
        '
        'TRNradNo
        '
        Me.TRNradNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TRNradNo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TRNradNo.Location = New System.Drawing.Point(8, 128)
        Me.TRNradNo.Name = "TRNradNo"
        Me.TRNradNo.Size = New System.Drawing.Size(160, 24)
        Me.TRNradNo.TabIndex = 59
        Me.TRNradNo.Text = "No"
        Me.TRNradNo.Visible = False
        '
        'TRNradYes
        '
        Me.TRNradYes.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TRNradYes.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TRNradYes.Location = New System.Drawing.Point(8, 104)
        Me.TRNradYes.Name = "TRNradYes"
        Me.TRNradYes.Size = New System.Drawing.Size(192, 24)
        Me.TRNradYes.TabIndex = 58
        Me.TRNradYes.Text = "Yes"
        Me.TRNradYes.Visible = False
        '
        'TRNtxtNewValue
        '
        Me.TRNtxtNewValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TRNtxtNewValue.Location = New System.Drawing.Point(8, 104)
        Me.TRNtxtNewValue.Name = "TRNtxtNewValue"
        Me.TRNtxtNewValue.Size = New System.Drawing.Size(184, 22)
        Me.TRNtxtNewValue.TabIndex = 18
        Me.TRNtxtNewValue.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TRNtxtNewValue.Visible = False
        '
        'TRNlblNewValue
        '
        Me.TRNlblNewValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TRNlblNewValue.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TRNlblNewValue.Location = New System.Drawing.Point(8, 80)
        Me.TRNlblNewValue.Name = "TRNlblNewValue"
        Me.TRNlblNewValue.Size = New System.Drawing.Size(100, 23)
        Me.TRNlblNewValue.TabIndex = 17
        Me.TRNlblNewValue.Text = "New Value:"
        Me.TRNlblNewValue.Visible = False
        '
        'TRNdtpNewValue
        '
        Me.TRNdtpNewValue.CustomFormat = "dddd, MM/dd/yyyy HH:mm"
        Me.TRNdtpNewValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TRNdtpNewValue.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.TRNdtpNewValue.Location = New System.Drawing.Point(8, 104)
        Me.TRNdtpNewValue.Name = "TRNdtpNewValue"
        Me.TRNdtpNewValue.Size = New System.Drawing.Size(184, 20)
        Me.TRNdtpNewValue.TabIndex = 16
        Me.TRNdtpNewValue.Visible = False
        '
        'TRNlblSelectField
        '
        Me.TRNlblSelectField.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TRNlblSelectField.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TRNlblSelectField.Location = New System.Drawing.Point(8, 24)
        Me.TRNlblSelectField.Name = "TRNlblSelectField"
        Me.TRNlblSelectField.Size = New System.Drawing.Size(100, 23)
        Me.TRNlblSelectField.TabIndex = 0
        Me.TRNlblSelectField.Text = "Field to Update:"
        '
        'TRNcboSelectField
        '
        Me.TRNcboSelectField.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TRNcboSelectField.Items.AddRange(New Object() {"START DATE/TIME", "END DATE DATE/TIME", "-", "BILLING NAME", "COMMENTS", "COMMISSION", "COMPANY NAME", "CONTACT NAME", "CONTACT PHONE", "DRIVER CODE", "DRIVER LICENSE NUMBER", "DROP ADDRESS", "DROP CITY", "DROP LOCATION", "DROP STATE", "DROP ZIP", "INVOICE NUMBER", "PICKUP ADDRESS", "PICKUP CITY", "PICKUP LOCATION", "PICKUP STATE", "PICKUP ZIP", "PO NUMBER", "TRUCK NUMBER", "VEHICLE COLOR", "VEHICLE MAKE", "VEHICLE MODEL", "VEHICLE PLATE NUMBER", "VEHICLE VIN", "VEHICLE YEAR"})
        Me.TRNcboSelectField.Location = New System.Drawing.Point(8, 48)
        Me.TRNcboSelectField.Name = "TRNcboSelectField"
        Me.TRNcboSelectField.Size = New System.Drawing.Size(229, 21)
        Me.TRNcboSelectField.TabIndex = 57
        '
        'TPDispatch
        '
        Me.TPDispatch.Controls.Add(Me.DSPpnlBase1)
        Me.TPDispatch.Location = New System.Drawing.Point(4, 22)
        Me.TPDispatch.Name = "TPDispatch"
        Me.TPDispatch.Size = New System.Drawing.Size(426, 190)
        Me.TPDispatch.TabIndex = 2
        Me.TPDispatch.Text = "Dispatch"
        '
        'DSPpnlBase1
        '
        Me.DSPpnlBase1.Controls.Add(Me.DSPpnlBase101)
        Me.DSPpnlBase1.Controls.Add(Me.DSPpnlBase102)
        Me.DSPpnlBase1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DSPpnlBase1.Location = New System.Drawing.Point(0, 0)
        Me.DSPpnlBase1.Name = "DSPpnlBase1"
        Me.DSPpnlBase1.Size = New System.Drawing.Size(426, 190)
        Me.DSPpnlBase1.TabIndex = 2
        '
        'DSPpnlBase101
        '
        Me.DSPpnlBase101.Controls.Add(Me.DSPgbxInvoiceList)
        Me.DSPpnlBase101.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DSPpnlBase101.Location = New System.Drawing.Point(243, 0)
        Me.DSPpnlBase101.Name = "DSPpnlBase101"
        Me.DSPpnlBase101.Size = New System.Drawing.Size(183, 190)
        Me.DSPpnlBase101.TabIndex = 5
        '
        'DSPgbxInvoiceList
        '
        Me.DSPgbxInvoiceList.Controls.Add(Me.DSPbtnRemoveInvoice)
        Me.DSPgbxInvoiceList.Controls.Add(Me.DSPbtnAddInvoice)
        Me.DSPgbxInvoiceList.Controls.Add(Me.DSPtxtAddInvoice)
        Me.DSPgbxInvoiceList.Controls.Add(Me.DSPlvwInvoiceList)
        Me.DSPgbxInvoiceList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DSPgbxInvoiceList.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DSPgbxInvoiceList.ForeColor = System.Drawing.Color.Navy
        Me.DSPgbxInvoiceList.Location = New System.Drawing.Point(0, 0)
        Me.DSPgbxInvoiceList.Name = "DSPgbxInvoiceList"
        Me.DSPgbxInvoiceList.Size = New System.Drawing.Size(183, 190)
        Me.DSPgbxInvoiceList.TabIndex = 0
        Me.DSPgbxInvoiceList.TabStop = False
        Me.DSPgbxInvoiceList.Text = "Update List"
        '
        'DSPbtnRemoveInvoice
        '
        Me.DSPbtnRemoveInvoice.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DSPbtnRemoveInvoice.Location = New System.Drawing.Point(96, 160)
        Me.DSPbtnRemoveInvoice.Name = "DSPbtnRemoveInvoice"
        Me.DSPbtnRemoveInvoice.Size = New System.Drawing.Size(75, 26)
        Me.DSPbtnRemoveInvoice.TabIndex = 3
        Me.DSPbtnRemoveInvoice.Text = "Remove"
        '
        'DSPbtnAddInvoice
        '
        Me.DSPbtnAddInvoice.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DSPbtnAddInvoice.Location = New System.Drawing.Point(8, 160)
        Me.DSPbtnAddInvoice.Name = "DSPbtnAddInvoice"
        Me.DSPbtnAddInvoice.Size = New System.Drawing.Size(75, 26)
        Me.DSPbtnAddInvoice.TabIndex = 2
        Me.DSPbtnAddInvoice.Text = "Add Call #"
        '
        'DSPtxtAddInvoice
        '
        Me.DSPtxtAddInvoice.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DSPtxtAddInvoice.Location = New System.Drawing.Point(8, 136)
        Me.DSPtxtAddInvoice.Name = "DSPtxtAddInvoice"
        Me.DSPtxtAddInvoice.Size = New System.Drawing.Size(168, 20)
        Me.DSPtxtAddInvoice.TabIndex = 1
        Me.DSPtxtAddInvoice.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'DSPlvwInvoiceList
        '
        Me.DSPlvwInvoiceList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.DSPcolInvoice})
        Me.DSPlvwInvoiceList.Dock = System.Windows.Forms.DockStyle.Top
        Me.DSPlvwInvoiceList.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DSPlvwInvoiceList.FullRowSelect = True
        Me.DSPlvwInvoiceList.GridLines = True
        Me.DSPlvwInvoiceList.Location = New System.Drawing.Point(3, 18)
        Me.DSPlvwInvoiceList.MultiSelect = False
        Me.DSPlvwInvoiceList.Name = "DSPlvwInvoiceList"
        Me.DSPlvwInvoiceList.Size = New System.Drawing.Size(177, 110)
        Me.DSPlvwInvoiceList.TabIndex = 0
        Me.DSPlvwInvoiceList.TabStop = False
        Me.DSPlvwInvoiceList.UseCompatibleStateImageBehavior = False
        Me.DSPlvwInvoiceList.View = System.Windows.Forms.View.Details
        '
        'DSPcolInvoice
        '
        Me.DSPcolInvoice.Text = "CALL NUMBER"
        Me.DSPcolInvoice.Width = 150
        '
        'DSPpnlBase102
        '
        Me.DSPpnlBase102.Controls.Add(Me.DSPgbxChangeInvoice)
        Me.DSPpnlBase102.Dock = System.Windows.Forms.DockStyle.Left
        Me.DSPpnlBase102.Location = New System.Drawing.Point(0, 0)
        Me.DSPpnlBase102.Name = "DSPpnlBase102"
        Me.DSPpnlBase102.Size = New System.Drawing.Size(243, 190)
        Me.DSPpnlBase102.TabIndex = 3
        '
        'DSPgbxChangeInvoice
        '
        Me.DSPgbxChangeInvoice.Controls.Add(Me.DSPradKeep)
        Me.DSPgbxChangeInvoice.Controls.Add(Me.DSPradRemove)
        Me.DSPgbxChangeInvoice.Controls.Add(Me.DSPcboNewValue)
        Me.DSPgbxChangeInvoice.Controls.Add(Me.DSPtxtNewValue)
        Me.DSPgbxChangeInvoice.Controls.Add(Me.DSPlblNewValue)
        Me.DSPgbxChangeInvoice.Controls.Add(Me.DSPdtpNewValue)
        Me.DSPgbxChangeInvoice.Controls.Add(Me.DSPlblSelectField)
        Me.DSPgbxChangeInvoice.Controls.Add(Me.DSPcboSelectField)
        Me.DSPgbxChangeInvoice.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DSPgbxChangeInvoice.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DSPgbxChangeInvoice.ForeColor = System.Drawing.Color.Navy
        Me.DSPgbxChangeInvoice.Location = New System.Drawing.Point(0, 0)
        Me.DSPgbxChangeInvoice.Name = "DSPgbxChangeInvoice"
        Me.DSPgbxChangeInvoice.Size = New System.Drawing.Size(243, 190)
        Me.DSPgbxChangeInvoice.TabIndex = 0
        Me.DSPgbxChangeInvoice.TabStop = False
        Me.DSPgbxChangeInvoice.Text = "Change Invoices"
        '
        'DSPradKeep
        '
        Me.DSPradKeep.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DSPradKeep.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DSPradKeep.Location = New System.Drawing.Point(8, 128)
        Me.DSPradKeep.Name = "DSPradKeep"
        Me.DSPradKeep.Size = New System.Drawing.Size(160, 24)
        Me.DSPradKeep.TabIndex = 97
        Me.DSPradKeep.Text = "No, Keep in Queue"
        Me.DSPradKeep.Visible = False
        '
        'DSPradRemove
        '
        Me.DSPradRemove.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DSPradRemove.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DSPradRemove.Location = New System.Drawing.Point(8, 104)
        Me.DSPradRemove.Name = "DSPradRemove"
        Me.DSPradRemove.Size = New System.Drawing.Size(192, 24)
        Me.DSPradRemove.TabIndex = 96
        Me.DSPradRemove.Text = "Yes, Remove from Queue"
        Me.DSPradRemove.Visible = False
        '
        'DSPcboNewValue
        '
        Me.DSPcboNewValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DSPcboNewValue.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DSPcboNewValue.Items.AddRange(New Object() {"QUEUED", "RESPONDING", "LOADING", "LOADED", "OFFLOADING", "COMPLETE", "CANCELLED"})
        Me.DSPcboNewValue.Location = New System.Drawing.Point(8, 104)
        Me.DSPcboNewValue.Name = "DSPcboNewValue"
        Me.DSPcboNewValue.Size = New System.Drawing.Size(184, 21)
        Me.DSPcboNewValue.TabIndex = 95
        Me.DSPcboNewValue.Visible = False
        '
        'DSPtxtNewValue
        '
        Me.DSPtxtNewValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DSPtxtNewValue.Location = New System.Drawing.Point(8, 104)
        Me.DSPtxtNewValue.Name = "DSPtxtNewValue"
        Me.DSPtxtNewValue.Size = New System.Drawing.Size(184, 22)
        Me.DSPtxtNewValue.TabIndex = 18
        Me.DSPtxtNewValue.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.DSPtxtNewValue.Visible = False
        '
        'DSPlblNewValue
        '
        Me.DSPlblNewValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DSPlblNewValue.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DSPlblNewValue.Location = New System.Drawing.Point(8, 80)
        Me.DSPlblNewValue.Name = "DSPlblNewValue"
        Me.DSPlblNewValue.Size = New System.Drawing.Size(100, 23)
        Me.DSPlblNewValue.TabIndex = 17
        Me.DSPlblNewValue.Text = "New Value:"
        Me.DSPlblNewValue.Visible = False
        '
        'DSPdtpNewValue
        '
        Me.DSPdtpNewValue.CustomFormat = "dddd, MM/dd/yyyy HH:mm"
        Me.DSPdtpNewValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DSPdtpNewValue.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DSPdtpNewValue.Location = New System.Drawing.Point(8, 104)
        Me.DSPdtpNewValue.Name = "DSPdtpNewValue"
        Me.DSPdtpNewValue.Size = New System.Drawing.Size(184, 20)
        Me.DSPdtpNewValue.TabIndex = 16
        Me.DSPdtpNewValue.Visible = False
        '
        'DSPlblSelectField
        '
        Me.DSPlblSelectField.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DSPlblSelectField.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DSPlblSelectField.Location = New System.Drawing.Point(8, 24)
        Me.DSPlblSelectField.Name = "DSPlblSelectField"
        Me.DSPlblSelectField.Size = New System.Drawing.Size(100, 23)
        Me.DSPlblSelectField.TabIndex = 0
        Me.DSPlblSelectField.Text = "Field to Update:"
        '
        'DSPcboSelectField
        '
        Me.DSPcboSelectField.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DSPcboSelectField.Items.AddRange(New Object() {"CURRENT STATUS", "ADD/REMOVE FROM QUEUE", "-", "PICKUP DATE/TIME", "DROP DATE/TIME", "-", "BILLING NAME", "COMMENTS", "COMPANY NAME", "CONTACT NAME", "CONTACT PHONE", "DRIVER LICENSE NUMBER", "DRIVER LICENSE STATE", "DROP ADDRESS", "DROP CITY", "DROP LOCATION", "DROP STATE", "DROP ZIP", "EMPLOYEE CODE", "INVOICE NUMBER", "PICKUP ADDRESS", "PICKUP CITY", "PICKUP LOCATION", "PICKUP STATE", "PICKUP ZIP", "PO NUMBER", "TRUCK NUMBER", "VEHICLE BODY", "VEHICLE COLOR", "VEHICLE MAKE", "VEHICLE MODEL", "VEHICLE PLATE NUMBER", "VEHICLE PLATE STATE", "VEHICLE PLATE TYPE", "VEHICLE PLATE YEAR", "VEHICLE VIN", "VEHICLE YEAR"})
        Me.DSPcboSelectField.Location = New System.Drawing.Point(8, 48)
        Me.DSPcboSelectField.Name = "DSPcboSelectField"
        Me.DSPcboSelectField.Size = New System.Drawing.Size(229, 21)
        Me.DSPcboSelectField.TabIndex = 94
        '
        'pnlBase2
        '
        Me.pnlBase2.Controls.Add(Me.btnClose)
        Me.pnlBase2.Controls.Add(Me.btnProceed)
        Me.pnlBase2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlBase2.Location = New System.Drawing.Point(0, 216)
        Me.pnlBase2.Name = "pnlBase2"
        Me.pnlBase2.Size = New System.Drawing.Size(434, 46)
        Me.pnlBase2.TabIndex = 2
        '
        'btnClose
        '
        Me.btnClose.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.ForeColor = System.Drawing.Color.Navy
        Me.btnClose.Image = CType(resources.GetObject("btnClose.Image"), System.Drawing.Image)
        Me.btnClose.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnClose.Location = New System.Drawing.Point(352, 8)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 26)
        Me.btnClose.TabIndex = 5
        Me.btnClose.Text = " Close"
        Me.btnClose.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnClose.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'btnProceed
        '
        Me.btnProceed.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnProceed.ForeColor = System.Drawing.Color.Navy
        Me.btnProceed.Image = CType(resources.GetObject("btnProceed.Image"), System.Drawing.Image)
        Me.btnProceed.Location = New System.Drawing.Point(8, 8)
        Me.btnProceed.Name = "btnProceed"
        Me.btnProceed.Size = New System.Drawing.Size(144, 26)
        Me.btnProceed.TabIndex = 4
        Me.btnProceed.Text = "Execute Bulk Update"
        Me.btnProceed.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnProceed.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'OleDbConnection1
        '
        Me.OleDbConnection1.ConnectionString = resources.GetString("OleDbConnection1.ConnectionString")
        '
        'DA_tbl_IMPOUNDS
        '
        Me.DA_tbl_IMPOUNDS.DeleteCommand = Me.OleDbDeleteCommand1
        Me.DA_tbl_IMPOUNDS.InsertCommand = Me.OleDbInsertCommand1
        Me.DA_tbl_IMPOUNDS.SelectCommand = Me.OleDbSelectCommand1
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
    End Sub

End Class
