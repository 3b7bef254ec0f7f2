Partial Class ReceivePayments
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ReceivePayments))
        Me.TC_Main = New System.Windows.Forms.TabControl()
        Me.TPStdTow = New System.Windows.Forms.TabPage()
        Me.STDpnlBase2 = New System.Windows.Forms.Panel()
        Me.STDbtnApply = New System.Windows.Forms.Button()
        Me.STDbtnNewPayment = New System.Windows.Forms.Button()
        Me.STDpnlBase1 = New System.Windows.Forms.Panel()
        Me.STDgbxDataInput = New System.Windows.Forms.GroupBox()
        Me.STDbtnCancel = New System.Windows.Forms.Button()
        Me.STDchkQBExport = New System.Windows.Forms.CheckBox()
        Me.STDlblReference = New System.Windows.Forms.Label()
        Me.STDlblType = New System.Windows.Forms.Label()
        Me.STDlblName = New System.Windows.Forms.Label()
        Me.STDlblCashier = New System.Windows.Forms.Label()
        Me.STDtxtReference_CheckNumber = New System.Windows.Forms.TextBox()
        Me.STDtxtCreditType = New System.Windows.Forms.TextBox()
        Me.STDtxtCashier_CheckName = New System.Windows.Forms.TextBox()
        Me.STDtxtName_CreditName = New System.Windows.Forms.TextBox()
        Me.STDchkCheck = New System.Windows.Forms.CheckBox()
        Me.STDchkCredit = New System.Windows.Forms.CheckBox()
        Me.STDchkCash = New System.Windows.Forms.CheckBox()
        Me.STDtxtTaxRate = New System.Windows.Forms.TextBox()
        Me.DS_tbl_COMPANY_INFO1 = New TowAdmin.DS_tbl_COMPANY_INFO()
        Me.STDchkTaxIncluded = New System.Windows.Forms.CheckBox()
        Me.STDlblTaxPaidText = New System.Windows.Forms.Label()
        Me.STDlblBaseText = New System.Windows.Forms.Label()
        Me.STDlblAmountText = New System.Windows.Forms.Label()
        Me.STDlblTax = New System.Windows.Forms.Label()
        Me.STDlblBase = New System.Windows.Forms.Label()
        Me.STDtxtAmountPaid = New System.Windows.Forms.TextBox()
        Me.STDdtpDate = New System.Windows.Forms.DateTimePicker()
        Me.STDgbxListview = New System.Windows.Forms.GroupBox()
        Me.STDlvwInvoiceList = New System.Windows.Forms.ListView()
        Me.STDcolInvoice = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.STDcolDate = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.STDcolBalanceDue = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.STDcolCustomerName = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.STDcolTaxRate = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.STDcolTaxPaid = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.STDgbxSearch = New System.Windows.Forms.GroupBox()
        Me.STDcboReceived = New System.Windows.Forms.ComboBox()
        Me.DS_tbl_BILLING1 = New TowAdmin.DS_tbl_BILLING()
        Me.STDbtnInvoiceSearch = New System.Windows.Forms.Button()
        Me.STDlblReceived = New System.Windows.Forms.Label()
        Me.STDtxtInvoice = New System.Windows.Forms.TextBox()
        Me.STDchkInvoice = New System.Windows.Forms.CheckBox()
        Me.TPImpound = New System.Windows.Forms.TabPage()
        Me.IMPpnlBase2 = New System.Windows.Forms.Panel()
        Me.IMPbtnApply = New System.Windows.Forms.Button()
        Me.IMPbtnNewPayment = New System.Windows.Forms.Button()
        Me.IMPpnlBase1 = New System.Windows.Forms.Panel()
        Me.IMPgbxDataInput = New System.Windows.Forms.GroupBox()
        Me.IMPbtnCancel = New System.Windows.Forms.Button()
        Me.IMPtxtTaxRate = New System.Windows.Forms.TextBox()
        Me.IMPchkTaxIncluded = New System.Windows.Forms.CheckBox()
        Me.IMPlblTaxPaidText = New System.Windows.Forms.Label()
        Me.IMPlblBaseText = New System.Windows.Forms.Label()
        Me.IMPlblAmountText = New System.Windows.Forms.Label()
        Me.IMPlblTax = New System.Windows.Forms.Label()
        Me.IMPlblBase = New System.Windows.Forms.Label()
        Me.IMPtxtAmountPaid = New System.Windows.Forms.TextBox()
        Me.IMPdtpDate = New System.Windows.Forms.DateTimePicker()
        Me.IMPlblType = New System.Windows.Forms.Label()
        Me.IMPlblCashier = New System.Windows.Forms.Label()
        Me.IMPlblName = New System.Windows.Forms.Label()
        Me.IMPchkQBExport = New System.Windows.Forms.CheckBox()
        Me.IMPlblReference = New System.Windows.Forms.Label()
        Me.IMPtxtReference_CheckNumber = New System.Windows.Forms.TextBox()
        Me.IMPtxtCreditType = New System.Windows.Forms.TextBox()
        Me.IMPtxtCashier_CheckName = New System.Windows.Forms.TextBox()
        Me.IMPtxtName_CreditName = New System.Windows.Forms.TextBox()
        Me.IMPchkCheck = New System.Windows.Forms.CheckBox()
        Me.IMPchkCredit = New System.Windows.Forms.CheckBox()
        Me.IMPchkCash = New System.Windows.Forms.CheckBox()
        Me.IMPgbxListview = New System.Windows.Forms.GroupBox()
        Me.IMPlvwInvoiceList = New System.Windows.Forms.ListView()
        Me.IMPcolInvoice = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.IMPcolDate = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.IMPcolBalanceDue = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.IMPcolAgency = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.IMPcolTaxRate = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.IMPcolTaxPaid = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.IMPgbxSearch = New System.Windows.Forms.GroupBox()
        Me.IMPlblReceived = New System.Windows.Forms.Label()
        Me.IMPbtnInvoiceSearch = New System.Windows.Forms.Button()
        Me.IMPcboReceivedProperty = New System.Windows.Forms.ComboBox()
        Me.DS_tbl_PROPERTY1 = New TowAdmin.DS_tbl_PROPERTY()
        Me.IMPradPublic = New System.Windows.Forms.RadioButton()
        Me.IMPradPrivate = New System.Windows.Forms.RadioButton()
        Me.IMPcboReceivedAgency = New System.Windows.Forms.ComboBox()
        Me.DS_tbl_AGENCY1 = New TowAdmin.DS_tbl_AGENCY()
        Me.IMPchkInvoice = New System.Windows.Forms.CheckBox()
        Me.IMPtxtInvoice = New System.Windows.Forms.TextBox()
        Me.OleDbConnection1 = New System.Data.OleDb.OleDbConnection()
        Me.DA_tbl_PAYMENTS_RECEIVED = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.DS_tbl_PAYMENTS_RECEIVED1 = New TowAdmin.DS_tbl_PAYMENTS_RECEIVED()
        Me.DA_tbl_PAYMENTS_IMPOUND = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbDeleteCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.DS_tbl_PAYMENTS_IMPOUND1 = New TowAdmin.DS_tbl_PAYMENTS_IMPOUND()
        Me.DA_tbl_PAYMENTS_TRANSPORT = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbDeleteCommand3 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand3 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand3 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand3 = New System.Data.OleDb.OleDbCommand()
        Me.DS_tbl_PAYMENTS_TRANSPORT1 = New TowAdmin.DS_tbl_PAYMENTS_TRANSPORT()
        Me.DA_tbl_BILLING = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbDeleteCommand4 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand4 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand4 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand4 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand5 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand5 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand5 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbDeleteCommand5 = New System.Data.OleDb.OleDbCommand()
        Me.DA_tbl_PROPERTY = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbSelectCommand6 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand6 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand6 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbDeleteCommand6 = New System.Data.OleDb.OleDbCommand()
        Me.DA_tbl_AGENCY = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbSelectCommand_IPD = New System.Data.OleDb.OleDbCommand()
        Me.DA_qry_IMPOUND_PRINT_DATA = New System.Data.OleDb.OleDbDataAdapter()
        Me.DS_qry_IMPOUND_PRINT_DATA1 = New TowAdmin.DS_qry_IMPOUND_PRINT_DATA()
        Me.DS_qry_IMPOUND_PRINT_DATA2 = New TowAdmin.DS_qry_IMPOUND_PRINT_DATA()
        Me.DS_qry_IMPOUND_PRINT_DATA3 = New TowAdmin.DS_qry_IMPOUND_PRINT_DATA()
        Me.DA_qry_TRANSPORT_PRINT_DATA = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbSelectCommand7 = New System.Data.OleDb.OleDbCommand()
        Me.DS_qry_TRANSPORT_PRINT_DATA1 = New TowAdmin.DS_qry_TRANSPORT_PRINT_DATA()
        Me.DS_qry_TRANSPORT_PRINT_DATA2 = New TowAdmin.DS_qry_TRANSPORT_PRINT_DATA()
        Me.DS_qry_TRANSPORT_PRINT_DATA3 = New TowAdmin.DS_qry_TRANSPORT_PRINT_DATA()
        Me.DA_tbl_LIEN_CA = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbDeleteCommand7 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand7 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand8 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand7 = New System.Data.OleDb.OleDbCommand()
        Me.DS_tbl_LIEN_CA1 = New TowAdmin.DS_tbl_LIEN_CA()
        Me.DA_tbl_LIEN_IN = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbDeleteCommand8 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand8 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand9 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand8 = New System.Data.OleDb.OleDbCommand()
        Me.DS_tbl_LIEN_IN1 = New TowAdmin.DS_tbl_LIEN_IN()
        Me.DS_tbl_LIEN_CA2 = New TowAdmin.DS_tbl_LIEN_CA()
        Me.DS_tbl_LIEN_IN2 = New TowAdmin.DS_tbl_LIEN_IN()
        Me.DA_qry_PAYMENTS_RECEIVED_TOTAL = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbSelectCommand10 = New System.Data.OleDb.OleDbCommand()
        Me.DS_qry_PAYMENTS_RECEIVED_TOTAL1 = New TowAdmin.DS_qry_PAYMENTS_RECEIVED_TOTAL()
        Me.DS_qry_PAYMENTS_RECEIVED_TOTAL2 = New TowAdmin.DS_qry_PAYMENTS_RECEIVED_TOTAL()
        Me.DA_tbl_COMPANY_INFO = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand3 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand4 = New System.Data.OleDb.OleDbCommand()
        Me.TC_Main.SuspendLayout()
        Me.TPStdTow.SuspendLayout()
        Me.STDpnlBase2.SuspendLayout()
        Me.STDpnlBase1.SuspendLayout()
        Me.STDgbxDataInput.SuspendLayout()
        CType(Me.DS_tbl_COMPANY_INFO1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.STDgbxListview.SuspendLayout()
        Me.STDgbxSearch.SuspendLayout()
        CType(Me.DS_tbl_BILLING1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TPImpound.SuspendLayout()
        Me.IMPpnlBase2.SuspendLayout()
        Me.IMPpnlBase1.SuspendLayout()
        Me.IMPgbxDataInput.SuspendLayout()
        Me.IMPgbxListview.SuspendLayout()
        Me.IMPgbxSearch.SuspendLayout()
        CType(Me.DS_tbl_PROPERTY1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_AGENCY1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_PAYMENTS_RECEIVED1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_PAYMENTS_IMPOUND1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_PAYMENTS_TRANSPORT1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_qry_IMPOUND_PRINT_DATA1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_qry_IMPOUND_PRINT_DATA2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_qry_IMPOUND_PRINT_DATA3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_qry_TRANSPORT_PRINT_DATA1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_qry_TRANSPORT_PRINT_DATA2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_qry_TRANSPORT_PRINT_DATA3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_LIEN_CA1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_LIEN_IN1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_LIEN_CA2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_LIEN_IN2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_qry_PAYMENTS_RECEIVED_TOTAL1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_qry_PAYMENTS_RECEIVED_TOTAL2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TC_Main
        '
        Me.TC_Main.Controls.Add(Me.TPStdTow)
        Me.TC_Main.Controls.Add(Me.TPImpound)
        Me.TC_Main.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TC_Main.Location = New System.Drawing.Point(0, 0)
        Me.TC_Main.Name = "TC_Main"
        Me.TC_Main.SelectedIndex = 0
        Me.TC_Main.Size = New System.Drawing.Size(547, 472)
        Me.TC_Main.TabIndex = 0
        '
        'TPStdTow
        '
        Me.TPStdTow.Controls.Add(Me.STDpnlBase2)
        Me.TPStdTow.Controls.Add(Me.STDpnlBase1)
        Me.TPStdTow.Location = New System.Drawing.Point(4, 22)
        Me.TPStdTow.Name = "TPStdTow"
        Me.TPStdTow.Size = New System.Drawing.Size(539, 446)
        Me.TPStdTow.TabIndex = 0
        Me.TPStdTow.Text = "Standard Tow Invoices"
        '
        'STDpnlBase2
        '
        Me.STDpnlBase2.Controls.Add(Me.STDbtnApply)
        Me.STDpnlBase2.Controls.Add(Me.STDbtnNewPayment)
        Me.STDpnlBase2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.STDpnlBase2.Location = New System.Drawing.Point(0, 396)
        Me.STDpnlBase2.Name = "STDpnlBase2"
        Me.STDpnlBase2.Size = New System.Drawing.Size(539, 50)
        Me.STDpnlBase2.TabIndex = 1
        '
        'STDbtnApply
        '
        Me.STDbtnApply.Enabled = False
        Me.STDbtnApply.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.STDbtnApply.Image = CType(resources.GetObject("STDbtnApply.Image"), System.Drawing.Image)
        Me.STDbtnApply.Location = New System.Drawing.Point(411, 13)
        Me.STDbtnApply.Name = "STDbtnApply"
        Me.STDbtnApply.Size = New System.Drawing.Size(120, 26)
        Me.STDbtnApply.TabIndex = 4
        Me.STDbtnApply.Text = "Apply Payment"
        Me.STDbtnApply.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.STDbtnApply.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'STDbtnNewPayment
        '
        Me.STDbtnNewPayment.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.STDbtnNewPayment.Image = CType(resources.GetObject("STDbtnNewPayment.Image"), System.Drawing.Image)
        Me.STDbtnNewPayment.Location = New System.Drawing.Point(9, 13)
        Me.STDbtnNewPayment.Name = "STDbtnNewPayment"
        Me.STDbtnNewPayment.Size = New System.Drawing.Size(104, 26)
        Me.STDbtnNewPayment.TabIndex = 2
        Me.STDbtnNewPayment.Text = "New Payment"
        Me.STDbtnNewPayment.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.STDbtnNewPayment.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'STDpnlBase1
        '
        Me.STDpnlBase1.Controls.Add(Me.STDgbxDataInput)
        Me.STDpnlBase1.Controls.Add(Me.STDgbxListview)
        Me.STDpnlBase1.Controls.Add(Me.STDgbxSearch)
        Me.STDpnlBase1.Dock = System.Windows.Forms.DockStyle.Top
        Me.STDpnlBase1.Location = New System.Drawing.Point(0, 0)
        Me.STDpnlBase1.Name = "STDpnlBase1"
        Me.STDpnlBase1.Size = New System.Drawing.Size(539, 396)
        Me.STDpnlBase1.TabIndex = 0
        '
        'STDgbxDataInput
        '
        Me.STDgbxDataInput.Controls.Add(Me.STDbtnCancel)
        Me.STDgbxDataInput.Controls.Add(Me.STDchkQBExport)
        Me.STDgbxDataInput.Controls.Add(Me.STDlblReference)
        Me.STDgbxDataInput.Controls.Add(Me.STDlblType)
        Me.STDgbxDataInput.Controls.Add(Me.STDlblName)
        Me.STDgbxDataInput.Controls.Add(Me.STDlblCashier)
        Me.STDgbxDataInput.Controls.Add(Me.STDtxtReference_CheckNumber)
        Me.STDgbxDataInput.Controls.Add(Me.STDtxtCreditType)
        Me.STDgbxDataInput.Controls.Add(Me.STDtxtCashier_CheckName)
        Me.STDgbxDataInput.Controls.Add(Me.STDtxtName_CreditName)
        Me.STDgbxDataInput.Controls.Add(Me.STDchkCheck)
        Me.STDgbxDataInput.Controls.Add(Me.STDchkCredit)
        Me.STDgbxDataInput.Controls.Add(Me.STDchkCash)
        Me.STDgbxDataInput.Controls.Add(Me.STDtxtTaxRate)
        Me.STDgbxDataInput.Controls.Add(Me.STDchkTaxIncluded)
        Me.STDgbxDataInput.Controls.Add(Me.STDlblTaxPaidText)
        Me.STDgbxDataInput.Controls.Add(Me.STDlblBaseText)
        Me.STDgbxDataInput.Controls.Add(Me.STDlblAmountText)
        Me.STDgbxDataInput.Controls.Add(Me.STDlblTax)
        Me.STDgbxDataInput.Controls.Add(Me.STDlblBase)
        Me.STDgbxDataInput.Controls.Add(Me.STDtxtAmountPaid)
        Me.STDgbxDataInput.Controls.Add(Me.STDdtpDate)
        Me.STDgbxDataInput.Dock = System.Windows.Forms.DockStyle.Fill
        Me.STDgbxDataInput.Enabled = False
        Me.STDgbxDataInput.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.STDgbxDataInput.ForeColor = System.Drawing.Color.Navy
        Me.STDgbxDataInput.Location = New System.Drawing.Point(0, 217)
        Me.STDgbxDataInput.Name = "STDgbxDataInput"
        Me.STDgbxDataInput.Size = New System.Drawing.Size(539, 179)
        Me.STDgbxDataInput.TabIndex = 3
        Me.STDgbxDataInput.TabStop = False
        Me.STDgbxDataInput.Text = "Payment Information"
        '
        'STDbtnCancel
        '
        Me.STDbtnCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.STDbtnCancel.Image = CType(resources.GetObject("STDbtnCancel.Image"), System.Drawing.Image)
        Me.STDbtnCancel.Location = New System.Drawing.Point(442, 147)
        Me.STDbtnCancel.Name = "STDbtnCancel"
        Me.STDbtnCancel.Size = New System.Drawing.Size(89, 26)
        Me.STDbtnCancel.TabIndex = 47
        Me.STDbtnCancel.Text = "Cancel"
        Me.STDbtnCancel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.STDbtnCancel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'STDchkQBExport
        '
        Me.STDchkQBExport.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.STDchkQBExport.ForeColor = System.Drawing.SystemColors.ControlText
        Me.STDchkQBExport.Location = New System.Drawing.Point(8, 151)
        Me.STDchkQBExport.Name = "STDchkQBExport"
        Me.STDchkQBExport.Size = New System.Drawing.Size(176, 24)
        Me.STDchkQBExport.TabIndex = 20
        Me.STDchkQBExport.Text = "Add to QB Export Queue"
        '
        'STDlblReference
        '
        Me.STDlblReference.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.STDlblReference.ForeColor = System.Drawing.SystemColors.ControlText
        Me.STDlblReference.Location = New System.Drawing.Point(272, 127)
        Me.STDlblReference.Name = "STDlblReference"
        Me.STDlblReference.Size = New System.Drawing.Size(88, 23)
        Me.STDlblReference.TabIndex = 28
        Me.STDlblReference.Text = "Reference #"
        Me.STDlblReference.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'STDlblType
        '
        Me.STDlblType.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.STDlblType.ForeColor = System.Drawing.SystemColors.ControlText
        Me.STDlblType.Location = New System.Drawing.Point(312, 151)
        Me.STDlblType.Name = "STDlblType"
        Me.STDlblType.Size = New System.Drawing.Size(72, 23)
        Me.STDlblType.TabIndex = 27
        Me.STDlblType.Text = "Card Type"
        Me.STDlblType.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.STDlblType.Visible = False
        '
        'STDlblName
        '
        Me.STDlblName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.STDlblName.ForeColor = System.Drawing.SystemColors.ControlText
        Me.STDlblName.Location = New System.Drawing.Point(80, 103)
        Me.STDlblName.Name = "STDlblName"
        Me.STDlblName.Size = New System.Drawing.Size(48, 23)
        Me.STDlblName.TabIndex = 25
        Me.STDlblName.Text = "Name"
        Me.STDlblName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'STDlblCashier
        '
        Me.STDlblCashier.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.STDlblCashier.ForeColor = System.Drawing.SystemColors.ControlText
        Me.STDlblCashier.Location = New System.Drawing.Point(72, 127)
        Me.STDlblCashier.Name = "STDlblCashier"
        Me.STDlblCashier.Size = New System.Drawing.Size(56, 23)
        Me.STDlblCashier.TabIndex = 22
        Me.STDlblCashier.Text = "Cashier"
        Me.STDlblCashier.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'STDtxtReference_CheckNumber
        '
        Me.STDtxtReference_CheckNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.STDtxtReference_CheckNumber.Location = New System.Drawing.Point(360, 127)
        Me.STDtxtReference_CheckNumber.Name = "STDtxtReference_CheckNumber"
        Me.STDtxtReference_CheckNumber.Size = New System.Drawing.Size(72, 22)
        Me.STDtxtReference_CheckNumber.TabIndex = 19
        Me.STDtxtReference_CheckNumber.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'STDtxtCreditType
        '
        Me.STDtxtCreditType.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.STDtxtCreditType.Location = New System.Drawing.Point(384, 151)
        Me.STDtxtCreditType.Name = "STDtxtCreditType"
        Me.STDtxtCreditType.Size = New System.Drawing.Size(48, 22)
        Me.STDtxtCreditType.TabIndex = 21
        Me.STDtxtCreditType.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.STDtxtCreditType.Visible = False
        '
        'STDtxtCashier_CheckName
        '
        Me.STDtxtCashier_CheckName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.STDtxtCashier_CheckName.Location = New System.Drawing.Point(128, 127)
        Me.STDtxtCashier_CheckName.Name = "STDtxtCashier_CheckName"
        Me.STDtxtCashier_CheckName.Size = New System.Drawing.Size(144, 22)
        Me.STDtxtCashier_CheckName.TabIndex = 18
        Me.STDtxtCashier_CheckName.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'STDtxtName_CreditName
        '
        Me.STDtxtName_CreditName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.STDtxtName_CreditName.Location = New System.Drawing.Point(128, 103)
        Me.STDtxtName_CreditName.Name = "STDtxtName_CreditName"
        Me.STDtxtName_CreditName.Size = New System.Drawing.Size(304, 22)
        Me.STDtxtName_CreditName.TabIndex = 17
        Me.STDtxtName_CreditName.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'STDchkCheck
        '
        Me.STDchkCheck.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.STDchkCheck.ForeColor = System.Drawing.SystemColors.ControlText
        Me.STDchkCheck.Location = New System.Drawing.Point(8, 127)
        Me.STDchkCheck.Name = "STDchkCheck"
        Me.STDchkCheck.Size = New System.Drawing.Size(70, 24)
        Me.STDchkCheck.TabIndex = 16
        Me.STDchkCheck.Text = "Check"
        '
        'STDchkCredit
        '
        Me.STDchkCredit.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.STDchkCredit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.STDchkCredit.Location = New System.Drawing.Point(8, 103)
        Me.STDchkCredit.Name = "STDchkCredit"
        Me.STDchkCredit.Size = New System.Drawing.Size(64, 24)
        Me.STDchkCredit.TabIndex = 15
        Me.STDchkCredit.Text = "Credit"
        '
        'STDchkCash
        '
        Me.STDchkCash.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.STDchkCash.ForeColor = System.Drawing.SystemColors.ControlText
        Me.STDchkCash.Location = New System.Drawing.Point(8, 79)
        Me.STDchkCash.Name = "STDchkCash"
        Me.STDchkCash.Size = New System.Drawing.Size(64, 24)
        Me.STDchkCash.TabIndex = 14
        Me.STDchkCash.Text = "Cash"
        '
        'STDtxtTaxRate
        '
        Me.STDtxtTaxRate.BackColor = System.Drawing.SystemColors.Control
        Me.STDtxtTaxRate.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_COMPANY_INFO1, "tbl_COMPANY_INFO.TAX_RATE", True))
        Me.STDtxtTaxRate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.STDtxtTaxRate.Location = New System.Drawing.Point(400, 21)
        Me.STDtxtTaxRate.Name = "STDtxtTaxRate"
        Me.STDtxtTaxRate.Size = New System.Drawing.Size(32, 22)
        Me.STDtxtTaxRate.TabIndex = 13
        Me.STDtxtTaxRate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'DS_tbl_COMPANY_INFO1
        '
        Me.DS_tbl_COMPANY_INFO1.DataSetName = "DS_tbl_COMPANY_INFO"
        Me.DS_tbl_COMPANY_INFO1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_COMPANY_INFO1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'STDchkTaxIncluded
        '
        Me.STDchkTaxIncluded.Checked = True
        Me.STDchkTaxIncluded.CheckState = System.Windows.Forms.CheckState.Checked
        Me.STDchkTaxIncluded.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.STDchkTaxIncluded.ForeColor = System.Drawing.SystemColors.ControlText
        Me.STDchkTaxIncluded.Location = New System.Drawing.Point(304, 21)
        Me.STDchkTaxIncluded.Name = "STDchkTaxIncluded"
        Me.STDchkTaxIncluded.Size = New System.Drawing.Size(96, 20)
        Me.STDchkTaxIncluded.TabIndex = 12
        Me.STDchkTaxIncluded.Text = "Retail PMT"
        '
        'STDlblTaxPaidText
        '
        Me.STDlblTaxPaidText.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.STDlblTaxPaidText.ForeColor = System.Drawing.SystemColors.ControlText
        Me.STDlblTaxPaidText.Location = New System.Drawing.Point(224, 53)
        Me.STDlblTaxPaidText.Name = "STDlblTaxPaidText"
        Me.STDlblTaxPaidText.Size = New System.Drawing.Size(64, 23)
        Me.STDlblTaxPaidText.TabIndex = 18
        Me.STDlblTaxPaidText.Text = "Tax Paid"
        Me.STDlblTaxPaidText.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'STDlblBaseText
        '
        Me.STDlblBaseText.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.STDlblBaseText.ForeColor = System.Drawing.SystemColors.ControlText
        Me.STDlblBaseText.Location = New System.Drawing.Point(64, 53)
        Me.STDlblBaseText.Name = "STDlblBaseText"
        Me.STDlblBaseText.Size = New System.Drawing.Size(72, 23)
        Me.STDlblBaseText.TabIndex = 17
        Me.STDlblBaseText.Text = "Base Paid"
        Me.STDlblBaseText.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'STDlblAmountText
        '
        Me.STDlblAmountText.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.STDlblAmountText.ForeColor = System.Drawing.SystemColors.ControlText
        Me.STDlblAmountText.Location = New System.Drawing.Point(136, 21)
        Me.STDlblAmountText.Name = "STDlblAmountText"
        Me.STDlblAmountText.Size = New System.Drawing.Size(88, 23)
        Me.STDlblAmountText.TabIndex = 15
        Me.STDlblAmountText.Text = "Amount Paid"
        Me.STDlblAmountText.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'STDlblTax
        '
        Me.STDlblTax.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.STDlblTax.ForeColor = System.Drawing.SystemColors.ControlText
        Me.STDlblTax.Location = New System.Drawing.Point(296, 53)
        Me.STDlblTax.Name = "STDlblTax"
        Me.STDlblTax.Size = New System.Drawing.Size(72, 23)
        Me.STDlblTax.TabIndex = 13
        Me.STDlblTax.Text = "0"
        Me.STDlblTax.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'STDlblBase
        '
        Me.STDlblBase.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.STDlblBase.ForeColor = System.Drawing.SystemColors.ControlText
        Me.STDlblBase.Location = New System.Drawing.Point(144, 53)
        Me.STDlblBase.Name = "STDlblBase"
        Me.STDlblBase.Size = New System.Drawing.Size(88, 23)
        Me.STDlblBase.TabIndex = 11
        Me.STDlblBase.Text = "0"
        Me.STDlblBase.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'STDtxtAmountPaid
        '
        Me.STDtxtAmountPaid.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.STDtxtAmountPaid.Location = New System.Drawing.Point(224, 21)
        Me.STDtxtAmountPaid.Name = "STDtxtAmountPaid"
        Me.STDtxtAmountPaid.Size = New System.Drawing.Size(72, 22)
        Me.STDtxtAmountPaid.TabIndex = 11
        Me.STDtxtAmountPaid.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'STDdtpDate
        '
        Me.STDdtpDate.CustomFormat = "MM/dd/yyyy HH:mm"
        Me.STDdtpDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.STDdtpDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.STDdtpDate.Location = New System.Drawing.Point(8, 21)
        Me.STDdtpDate.Name = "STDdtpDate"
        Me.STDdtpDate.Size = New System.Drawing.Size(128, 20)
        Me.STDdtpDate.TabIndex = 10
        '
        'STDgbxListview
        '
        Me.STDgbxListview.Controls.Add(Me.STDlvwInvoiceList)
        Me.STDgbxListview.Dock = System.Windows.Forms.DockStyle.Top
        Me.STDgbxListview.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.STDgbxListview.ForeColor = System.Drawing.Color.Navy
        Me.STDgbxListview.Location = New System.Drawing.Point(0, 79)
        Me.STDgbxListview.Name = "STDgbxListview"
        Me.STDgbxListview.Size = New System.Drawing.Size(539, 138)
        Me.STDgbxListview.TabIndex = 1
        Me.STDgbxListview.TabStop = False
        Me.STDgbxListview.Text = "Invoice Search Results"
        '
        'STDlvwInvoiceList
        '
        Me.STDlvwInvoiceList.CheckBoxes = True
        Me.STDlvwInvoiceList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.STDcolInvoice, Me.STDcolDate, Me.STDcolBalanceDue, Me.STDcolCustomerName, Me.STDcolTaxRate, Me.STDcolTaxPaid})
        Me.STDlvwInvoiceList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.STDlvwInvoiceList.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.STDlvwInvoiceList.FullRowSelect = True
        Me.STDlvwInvoiceList.GridLines = True
        Me.STDlvwInvoiceList.Location = New System.Drawing.Point(3, 18)
        Me.STDlvwInvoiceList.MultiSelect = False
        Me.STDlvwInvoiceList.Name = "STDlvwInvoiceList"
        Me.STDlvwInvoiceList.Size = New System.Drawing.Size(533, 117)
        Me.STDlvwInvoiceList.TabIndex = 9
        Me.STDlvwInvoiceList.UseCompatibleStateImageBehavior = False
        Me.STDlvwInvoiceList.View = System.Windows.Forms.View.Details
        '
        'STDcolInvoice
        '
        Me.STDcolInvoice.Text = "INVOICE NUMBER"
        Me.STDcolInvoice.Width = 120
        '
        'STDcolDate
        '
        Me.STDcolDate.Text = "DATE OF TOW"
        Me.STDcolDate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.STDcolDate.Width = 120
        '
        'STDcolBalanceDue
        '
        Me.STDcolBalanceDue.Text = "BALANCE DUE"
        Me.STDcolBalanceDue.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.STDcolBalanceDue.Width = 100
        '
        'STDcolCustomerName
        '
        Me.STDcolCustomerName.Text = "CUSTOMER NAME"
        Me.STDcolCustomerName.Width = 260
        '
        'STDcolTaxRate
        '
        Me.STDcolTaxRate.Text = "TAX_RATE"
        Me.STDcolTaxRate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.STDcolTaxRate.Width = 0
        '
        'STDcolTaxPaid
        '
        Me.STDcolTaxPaid.Text = "TAX_PAID"
        Me.STDcolTaxPaid.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.STDcolTaxPaid.Width = 0
        '
        'STDgbxSearch
        '
        Me.STDgbxSearch.Controls.Add(Me.STDcboReceived)
        Me.STDgbxSearch.Controls.Add(Me.STDbtnInvoiceSearch)
        Me.STDgbxSearch.Controls.Add(Me.STDlblReceived)
        Me.STDgbxSearch.Controls.Add(Me.STDtxtInvoice)
        Me.STDgbxSearch.Controls.Add(Me.STDchkInvoice)
        Me.STDgbxSearch.Dock = System.Windows.Forms.DockStyle.Top
        Me.STDgbxSearch.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.STDgbxSearch.ForeColor = System.Drawing.Color.Navy
        Me.STDgbxSearch.Location = New System.Drawing.Point(0, 0)
        Me.STDgbxSearch.Name = "STDgbxSearch"
        Me.STDgbxSearch.Size = New System.Drawing.Size(539, 79)
        Me.STDgbxSearch.TabIndex = 0
        Me.STDgbxSearch.TabStop = False
        Me.STDgbxSearch.Text = "Find Invoices"
        '
        'STDcboReceived
        '
        Me.STDcboReceived.DataSource = Me.DS_tbl_BILLING1
        Me.STDcboReceived.DisplayMember = "tbl_BILLING.BILLING_NAME"
        Me.STDcboReceived.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.STDcboReceived.Location = New System.Drawing.Point(110, 20)
        Me.STDcboReceived.Name = "STDcboReceived"
        Me.STDcboReceived.Size = New System.Drawing.Size(303, 21)
        Me.STDcboReceived.TabIndex = 5
        '
        'DS_tbl_BILLING1
        '
        Me.DS_tbl_BILLING1.DataSetName = "DS_tbl_BILLING"
        Me.DS_tbl_BILLING1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_BILLING1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'STDbtnInvoiceSearch
        '
        Me.STDbtnInvoiceSearch.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.STDbtnInvoiceSearch.Image = CType(resources.GetObject("STDbtnInvoiceSearch.Image"), System.Drawing.Image)
        Me.STDbtnInvoiceSearch.Location = New System.Drawing.Point(324, 47)
        Me.STDbtnInvoiceSearch.Name = "STDbtnInvoiceSearch"
        Me.STDbtnInvoiceSearch.Size = New System.Drawing.Size(89, 26)
        Me.STDbtnInvoiceSearch.TabIndex = 8
        Me.STDbtnInvoiceSearch.Text = "Search"
        Me.STDbtnInvoiceSearch.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.STDbtnInvoiceSearch.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'STDlblReceived
        '
        Me.STDlblReceived.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.STDlblReceived.ForeColor = System.Drawing.SystemColors.ControlText
        Me.STDlblReceived.Location = New System.Drawing.Point(6, 18)
        Me.STDlblReceived.Name = "STDlblReceived"
        Me.STDlblReceived.Size = New System.Drawing.Size(104, 23)
        Me.STDlblReceived.TabIndex = 0
        Me.STDlblReceived.Text = "Received From"
        Me.STDlblReceived.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'STDtxtInvoice
        '
        Me.STDtxtInvoice.Enabled = False
        Me.STDtxtInvoice.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.STDtxtInvoice.Location = New System.Drawing.Point(138, 46)
        Me.STDtxtInvoice.Name = "STDtxtInvoice"
        Me.STDtxtInvoice.Size = New System.Drawing.Size(180, 22)
        Me.STDtxtInvoice.TabIndex = 7
        Me.STDtxtInvoice.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'STDchkInvoice
        '
        Me.STDchkInvoice.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.STDchkInvoice.ForeColor = System.Drawing.SystemColors.ControlText
        Me.STDchkInvoice.Location = New System.Drawing.Point(8, 46)
        Me.STDchkInvoice.Name = "STDchkInvoice"
        Me.STDchkInvoice.Size = New System.Drawing.Size(130, 24)
        Me.STDchkInvoice.TabIndex = 6
        Me.STDchkInvoice.Text = "Specific Invoice"
        '
        'TPImpound
        '
        Me.TPImpound.Controls.Add(Me.IMPpnlBase2)
        Me.TPImpound.Controls.Add(Me.IMPpnlBase1)
        Me.TPImpound.Location = New System.Drawing.Point(4, 22)
        Me.TPImpound.Name = "TPImpound"
        Me.TPImpound.Size = New System.Drawing.Size(539, 446)
        Me.TPImpound.TabIndex = 1
        Me.TPImpound.Text = "Impound Invoices"
        '
        'IMPpnlBase2
        '
        Me.IMPpnlBase2.Controls.Add(Me.IMPbtnApply)
        Me.IMPpnlBase2.Controls.Add(Me.IMPbtnNewPayment)
        Me.IMPpnlBase2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.IMPpnlBase2.Location = New System.Drawing.Point(0, 396)
        Me.IMPpnlBase2.Name = "IMPpnlBase2"
        Me.IMPpnlBase2.Size = New System.Drawing.Size(539, 50)
        Me.IMPpnlBase2.TabIndex = 1
        '
        'IMPbtnApply
        '
        Me.IMPbtnApply.Enabled = False
        Me.IMPbtnApply.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IMPbtnApply.Image = CType(resources.GetObject("IMPbtnApply.Image"), System.Drawing.Image)
        Me.IMPbtnApply.Location = New System.Drawing.Point(411, 13)
        Me.IMPbtnApply.Name = "IMPbtnApply"
        Me.IMPbtnApply.Size = New System.Drawing.Size(120, 26)
        Me.IMPbtnApply.TabIndex = 4
        Me.IMPbtnApply.Text = "Apply Payment"
        Me.IMPbtnApply.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.IMPbtnApply.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'IMPbtnNewPayment
        '
        Me.IMPbtnNewPayment.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IMPbtnNewPayment.Image = CType(resources.GetObject("IMPbtnNewPayment.Image"), System.Drawing.Image)
        Me.IMPbtnNewPayment.Location = New System.Drawing.Point(9, 13)
        Me.IMPbtnNewPayment.Name = "IMPbtnNewPayment"
        Me.IMPbtnNewPayment.Size = New System.Drawing.Size(104, 26)
        Me.IMPbtnNewPayment.TabIndex = 2
        Me.IMPbtnNewPayment.Text = "New Payment"
        Me.IMPbtnNewPayment.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.IMPbtnNewPayment.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'IMPpnlBase1
        '
        Me.IMPpnlBase1.Controls.Add(Me.IMPgbxDataInput)
        Me.IMPpnlBase1.Controls.Add(Me.IMPgbxListview)
        Me.IMPpnlBase1.Controls.Add(Me.IMPgbxSearch)
        Me.IMPpnlBase1.Dock = System.Windows.Forms.DockStyle.Top
        Me.IMPpnlBase1.Location = New System.Drawing.Point(0, 0)
        Me.IMPpnlBase1.Name = "IMPpnlBase1"
        Me.IMPpnlBase1.Size = New System.Drawing.Size(539, 396)
        Me.IMPpnlBase1.TabIndex = 0
        '
        'IMPgbxDataInput
        '
        Me.IMPgbxDataInput.Controls.Add(Me.IMPbtnCancel)
        Me.IMPgbxDataInput.Controls.Add(Me.IMPtxtTaxRate)
        Me.IMPgbxDataInput.Controls.Add(Me.IMPchkTaxIncluded)
        Me.IMPgbxDataInput.Controls.Add(Me.IMPlblTaxPaidText)
        Me.IMPgbxDataInput.Controls.Add(Me.IMPlblBaseText)
        Me.IMPgbxDataInput.Controls.Add(Me.IMPlblAmountText)
        Me.IMPgbxDataInput.Controls.Add(Me.IMPlblTax)
        Me.IMPgbxDataInput.Controls.Add(Me.IMPlblBase)
        Me.IMPgbxDataInput.Controls.Add(Me.IMPtxtAmountPaid)
        Me.IMPgbxDataInput.Controls.Add(Me.IMPdtpDate)
        Me.IMPgbxDataInput.Controls.Add(Me.IMPlblType)
        Me.IMPgbxDataInput.Controls.Add(Me.IMPlblCashier)
        Me.IMPgbxDataInput.Controls.Add(Me.IMPlblName)
        Me.IMPgbxDataInput.Controls.Add(Me.IMPchkQBExport)
        Me.IMPgbxDataInput.Controls.Add(Me.IMPlblReference)
        Me.IMPgbxDataInput.Controls.Add(Me.IMPtxtReference_CheckNumber)
        Me.IMPgbxDataInput.Controls.Add(Me.IMPtxtCreditType)
        Me.IMPgbxDataInput.Controls.Add(Me.IMPtxtCashier_CheckName)
        Me.IMPgbxDataInput.Controls.Add(Me.IMPtxtName_CreditName)
        Me.IMPgbxDataInput.Controls.Add(Me.IMPchkCheck)
        Me.IMPgbxDataInput.Controls.Add(Me.IMPchkCredit)
        Me.IMPgbxDataInput.Controls.Add(Me.IMPchkCash)
        Me.IMPgbxDataInput.Dock = System.Windows.Forms.DockStyle.Fill
        Me.IMPgbxDataInput.Enabled = False
        Me.IMPgbxDataInput.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.IMPgbxDataInput.ForeColor = System.Drawing.Color.Navy
        Me.IMPgbxDataInput.Location = New System.Drawing.Point(0, 217)
        Me.IMPgbxDataInput.Name = "IMPgbxDataInput"
        Me.IMPgbxDataInput.Size = New System.Drawing.Size(539, 179)
        Me.IMPgbxDataInput.TabIndex = 3
        Me.IMPgbxDataInput.TabStop = False
        Me.IMPgbxDataInput.Text = "Payment Information"
        '
        'IMPbtnCancel
        '
        Me.IMPbtnCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IMPbtnCancel.Image = CType(resources.GetObject("IMPbtnCancel.Image"), System.Drawing.Image)
        Me.IMPbtnCancel.Location = New System.Drawing.Point(442, 147)
        Me.IMPbtnCancel.Name = "IMPbtnCancel"
        Me.IMPbtnCancel.Size = New System.Drawing.Size(89, 26)
        Me.IMPbtnCancel.TabIndex = 46
        Me.IMPbtnCancel.Text = "Cancel"
        Me.IMPbtnCancel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.IMPbtnCancel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'IMPtxtTaxRate
        '
        Me.IMPtxtTaxRate.BackColor = System.Drawing.SystemColors.Control
        Me.IMPtxtTaxRate.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_COMPANY_INFO1, "tbl_COMPANY_INFO.TAX_RATE", True))
        Me.IMPtxtTaxRate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IMPtxtTaxRate.Location = New System.Drawing.Point(400, 21)
        Me.IMPtxtTaxRate.Name = "IMPtxtTaxRate"
        Me.IMPtxtTaxRate.Size = New System.Drawing.Size(32, 22)
        Me.IMPtxtTaxRate.TabIndex = 14
        Me.IMPtxtTaxRate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'IMPchkTaxIncluded
        '
        Me.IMPchkTaxIncluded.Checked = True
        Me.IMPchkTaxIncluded.CheckState = System.Windows.Forms.CheckState.Checked
        Me.IMPchkTaxIncluded.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IMPchkTaxIncluded.ForeColor = System.Drawing.SystemColors.ControlText
        Me.IMPchkTaxIncluded.Location = New System.Drawing.Point(304, 21)
        Me.IMPchkTaxIncluded.Name = "IMPchkTaxIncluded"
        Me.IMPchkTaxIncluded.Size = New System.Drawing.Size(96, 20)
        Me.IMPchkTaxIncluded.TabIndex = 13
        Me.IMPchkTaxIncluded.Text = "Retail PMT"
        '
        'IMPlblTaxPaidText
        '
        Me.IMPlblTaxPaidText.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IMPlblTaxPaidText.ForeColor = System.Drawing.SystemColors.ControlText
        Me.IMPlblTaxPaidText.Location = New System.Drawing.Point(224, 53)
        Me.IMPlblTaxPaidText.Name = "IMPlblTaxPaidText"
        Me.IMPlblTaxPaidText.Size = New System.Drawing.Size(64, 23)
        Me.IMPlblTaxPaidText.TabIndex = 45
        Me.IMPlblTaxPaidText.Text = "Tax Paid"
        Me.IMPlblTaxPaidText.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'IMPlblBaseText
        '
        Me.IMPlblBaseText.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IMPlblBaseText.ForeColor = System.Drawing.SystemColors.ControlText
        Me.IMPlblBaseText.Location = New System.Drawing.Point(64, 53)
        Me.IMPlblBaseText.Name = "IMPlblBaseText"
        Me.IMPlblBaseText.Size = New System.Drawing.Size(72, 23)
        Me.IMPlblBaseText.TabIndex = 44
        Me.IMPlblBaseText.Text = "Base Paid"
        Me.IMPlblBaseText.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'IMPlblAmountText
        '
        Me.IMPlblAmountText.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IMPlblAmountText.ForeColor = System.Drawing.SystemColors.ControlText
        Me.IMPlblAmountText.Location = New System.Drawing.Point(136, 21)
        Me.IMPlblAmountText.Name = "IMPlblAmountText"
        Me.IMPlblAmountText.Size = New System.Drawing.Size(88, 23)
        Me.IMPlblAmountText.TabIndex = 42
        Me.IMPlblAmountText.Text = "Amount Paid"
        Me.IMPlblAmountText.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'IMPlblTax
        '
        Me.IMPlblTax.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IMPlblTax.ForeColor = System.Drawing.SystemColors.ControlText
        Me.IMPlblTax.Location = New System.Drawing.Point(296, 53)
        Me.IMPlblTax.Name = "IMPlblTax"
        Me.IMPlblTax.Size = New System.Drawing.Size(72, 23)
        Me.IMPlblTax.TabIndex = 40
        Me.IMPlblTax.Text = "0"
        Me.IMPlblTax.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'IMPlblBase
        '
        Me.IMPlblBase.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IMPlblBase.ForeColor = System.Drawing.SystemColors.ControlText
        Me.IMPlblBase.Location = New System.Drawing.Point(144, 53)
        Me.IMPlblBase.Name = "IMPlblBase"
        Me.IMPlblBase.Size = New System.Drawing.Size(88, 23)
        Me.IMPlblBase.TabIndex = 38
        Me.IMPlblBase.Text = "0"
        Me.IMPlblBase.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'IMPtxtAmountPaid
        '
        Me.IMPtxtAmountPaid.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IMPtxtAmountPaid.Location = New System.Drawing.Point(224, 21)
        Me.IMPtxtAmountPaid.Name = "IMPtxtAmountPaid"
        Me.IMPtxtAmountPaid.Size = New System.Drawing.Size(72, 22)
        Me.IMPtxtAmountPaid.TabIndex = 12
        Me.IMPtxtAmountPaid.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'IMPdtpDate
        '
        Me.IMPdtpDate.CustomFormat = "MM/dd/yyyy HH:mm"
        Me.IMPdtpDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IMPdtpDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.IMPdtpDate.Location = New System.Drawing.Point(8, 21)
        Me.IMPdtpDate.Name = "IMPdtpDate"
        Me.IMPdtpDate.Size = New System.Drawing.Size(128, 20)
        Me.IMPdtpDate.TabIndex = 11
        '
        'IMPlblType
        '
        Me.IMPlblType.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IMPlblType.ForeColor = System.Drawing.SystemColors.ControlText
        Me.IMPlblType.Location = New System.Drawing.Point(312, 151)
        Me.IMPlblType.Name = "IMPlblType"
        Me.IMPlblType.Size = New System.Drawing.Size(72, 23)
        Me.IMPlblType.TabIndex = 31
        Me.IMPlblType.Text = "Card Type"
        Me.IMPlblType.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.IMPlblType.Visible = False
        '
        'IMPlblCashier
        '
        Me.IMPlblCashier.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IMPlblCashier.ForeColor = System.Drawing.SystemColors.ControlText
        Me.IMPlblCashier.Location = New System.Drawing.Point(72, 127)
        Me.IMPlblCashier.Name = "IMPlblCashier"
        Me.IMPlblCashier.Size = New System.Drawing.Size(56, 23)
        Me.IMPlblCashier.TabIndex = 27
        Me.IMPlblCashier.Text = "Cashier"
        Me.IMPlblCashier.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'IMPlblName
        '
        Me.IMPlblName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IMPlblName.ForeColor = System.Drawing.SystemColors.ControlText
        Me.IMPlblName.Location = New System.Drawing.Point(80, 103)
        Me.IMPlblName.Name = "IMPlblName"
        Me.IMPlblName.Size = New System.Drawing.Size(48, 23)
        Me.IMPlblName.TabIndex = 29
        Me.IMPlblName.Text = "Name"
        Me.IMPlblName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
    End Sub

End Class
