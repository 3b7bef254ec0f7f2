Imports System.Data.OleDb
Partial Class PropertyManager
	Inherits System.Windows.Forms.Form
	
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PropertyManager))
		Me.PAMpnlBase1 = New System.Windows.Forms.Panel()
		Me.TabControl1 = New System.Windows.Forms.TabControl()
		Me.TPSummary = New System.Windows.Forms.TabPage()
		Me.PAMpnlListview = New System.Windows.Forms.Panel()
		Me.PAMlvwSummary = New System.Windows.Forms.ListView()
		Me.PAMcolAccount = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
		Me.PAMcolName = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
		Me.PAMcolPhone = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
		Me.PAMcolFax = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
		Me.PAMcolBillingName = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
		Me.PAMcolEffective = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
		Me.PAMcolRenewal = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
		Me.PAMcolAddress = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
		Me.PAMcolCity = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
		Me.PAMcolState = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
		Me.PAMcolZIP = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
		Me.PAMcolNotes = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
		Me.PAMcolCompany = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
		Me.PAMpnlFilter = New System.Windows.Forms.Panel()
		Me.PAMchkShowInactive = New System.Windows.Forms.CheckBox()
		Me.PAMbtnExecute = New System.Windows.Forms.Button()
		Me.PAMcboFilterList = New System.Windows.Forms.ComboBox()
		Me.PAMtxtFilterCriteria = New System.Windows.Forms.TextBox()
		Me.PAMlblFilterCriteria = New System.Windows.Forms.Label()
		Me.PAMlblFilterList = New System.Windows.Forms.Label()
		Me.TPDetails = New System.Windows.Forms.TabPage()
		Me.PAMpnlDetailsBase = New System.Windows.Forms.Panel()
		Me.PAMpnlLinked = New System.Windows.Forms.Panel()
		Me.PAMgbxFiles = New System.Windows.Forms.GroupBox()
		Me.PAMpnlLinkedFiles = New System.Windows.Forms.Panel()
		Me.PAMlblLinkedFileNameData = New System.Windows.Forms.Label()
		Me.DS_Linked_Files1 = New TowAdmin.DS_Linked_Files()
		Me.PAMlblLinkedFileTypeData = New System.Windows.Forms.Label()
		Me.PAMlblLinkedFileInvoiceNumberData = New System.Windows.Forms.Label()
		Me.PAMlblLinkedFileLocationData = New System.Windows.Forms.Label()
		Me.PAMlvwFileNameLoc = New System.Windows.Forms.ListView()
		Me.PAMlvwRowID = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
		Me.PAMlvwFileName = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
		Me.PAMlvwFileLocation = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
		Me.PAMbtnLinkedRemove = New System.Windows.Forms.Button()
		Me.PAMbtnLinkedOpen = New System.Windows.Forms.Button()
		Me.PAMbtnLinkedAdd = New System.Windows.Forms.Button()
		Me.PAMpnlComments = New System.Windows.Forms.Panel()
		Me.PAMgbxComments = New System.Windows.Forms.GroupBox()
		Me.PAMtxtComments = New System.Windows.Forms.TextBox()
		Me.DS_tbl_PROPERTY2 = New TowAdmin.DS_tbl_PROPERTY()
		Me.PAMpnlDescriptionIP = New System.Windows.Forms.Panel()
		Me.PAMpnlIP = New System.Windows.Forms.Panel()
		Me.PAMgbxIP = New System.Windows.Forms.GroupBox()
		Me.PAMbtnAgentDelete = New System.Windows.Forms.Button()
		Me.PAMbtnAgentEdit = New System.Windows.Forms.Button()
		Me.PAMbtnAgentAdd = New System.Windows.Forms.Button()
		Me.PAMpnlIPList = New System.Windows.Forms.Panel()
		Me.PAMlvwIP = New System.Windows.Forms.ListView()
		Me.PAMlvwIP_ID = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
		Me.PAMlvwIP_Name = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
		Me.PAMlvwIP_Notes = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
		Me.PAMpnlDescription = New System.Windows.Forms.Panel()
		Me.PAMgbxDesciption = New System.Windows.Forms.GroupBox()
		Me.PAMtxtDescription = New System.Windows.Forms.TextBox()
		Me.PAMpnlOwner = New System.Windows.Forms.Panel()
		Me.PAMgbxOwner = New System.Windows.Forms.GroupBox()
		Me.PAMlblOwnerPhone = New System.Windows.Forms.Label()
		Me.PAMlblOwnerZip = New System.Windows.Forms.Label()
		Me.PAMlblOwnerState = New System.Windows.Forms.Label()
		Me.PAMlblOwnerCity = New System.Windows.Forms.Label()
		Me.PAMlblOwnerAddress = New System.Windows.Forms.Label()
		Me.PAMlblOwnerName = New System.Windows.Forms.Label()
		Me.PAMtxtOwnerPhone = New System.Windows.Forms.TextBox()
		Me.PAMtxtOwnerZip = New System.Windows.Forms.TextBox()
		Me.PAMtxtOwnerState = New System.Windows.Forms.TextBox()
		Me.PAMtxtOwnerCity = New System.Windows.Forms.TextBox()
		Me.PAMtxtOwnerAddress = New System.Windows.Forms.TextBox()
		Me.PAMtxtOwnerName = New System.Windows.Forms.TextBox()
		Me.PAMlblContractType = New System.Windows.Forms.Label()
		Me.PAMtxtContractType = New System.Windows.Forms.TextBox()
		Me.PAMpnlAddress = New System.Windows.Forms.Panel()
		Me.PAMpnlMailing = New System.Windows.Forms.Panel()
		Me.PAMgbxMailingAddress = New System.Windows.Forms.GroupBox()
		Me.PAMtxtMailingZip = New System.Windows.Forms.TextBox()
		Me.PAMtxtMailingState = New System.Windows.Forms.TextBox()
		Me.PAMtxtMailingCity = New System.Windows.Forms.TextBox()
		Me.PAMtxtMailingAddress = New System.Windows.Forms.TextBox()
		Me.PAMlblMailingZip = New System.Windows.Forms.Label()
		Me.PAMlblMailingState = New System.Windows.Forms.Label()
		Me.PAMlblMailingCity = New System.Windows.Forms.Label()
		Me.PAMlblMailingAddress = New System.Windows.Forms.Label()
		Me.PAMpnlStreetAddress = New System.Windows.Forms.Panel()
		Me.PAMgbxStreetAddress = New System.Windows.Forms.GroupBox()
		Me.PAMtxtStreetZip = New System.Windows.Forms.TextBox()
		Me.PAMtxtStreetState = New System.Windows.Forms.TextBox()
		Me.PAMtxtStreetCity = New System.Windows.Forms.TextBox()
		Me.PAMtxtStreetAddress = New System.Windows.Forms.TextBox()
		Me.PAMlblStreetZip = New System.Windows.Forms.Label()
		Me.PAMlblStreetState = New System.Windows.Forms.Label()
		Me.PAMlblStreetCity = New System.Windows.Forms.Label()
		Me.PAMlblStreetAddress = New System.Windows.Forms.Label()
		Me.PAMpnlCommon = New System.Windows.Forms.Panel()
		Me.PAMgbxCommonInfo = New System.Windows.Forms.GroupBox()
		Me.lblDataCourtID = New System.Windows.Forms.Label()
		Me.radClearCourt = New System.Windows.Forms.RadioButton()
		Me.lblCourtFullName = New System.Windows.Forms.Label()
		Me.DS_tbl_COURT1 = New TowAdmin.DS_tbl_COURT()
		Me.cboCourtID = New System.Windows.Forms.ComboBox()
		Me.lblCourtID = New System.Windows.Forms.Label()
		Me.PAMtxtDailyRate = New System.Windows.Forms.TextBox()
		Me.PAMlblDailyRate = New System.Windows.Forms.Label()
		Me.PAMlblPropertyBillingCodeData = New System.Windows.Forms.Label()
		Me.PAMlblBillingNameData = New System.Windows.Forms.Label()
		Me.DS_tbl_BILLING1 = New TowAdmin.DS_tbl_BILLING()
		Me.PAMbtnSaveDate = New System.Windows.Forms.Button()
		Me.PAMlblRenewalDateData = New System.Windows.Forms.Label()
		Me.PAMlblEffectiveDateData = New System.Windows.Forms.Label()
		Me.PAMlblInactiveData = New System.Windows.Forms.Label()
		Me.PAMchkInactive = New System.Windows.Forms.CheckBox()
		Me.PAMbtnAddBilling = New System.Windows.Forms.Button()
		Me.PAMlblPropertyBillingNameData = New System.Windows.Forms.Label()
		Me.PAMcboBillingName = New System.Windows.Forms.ComboBox()
		Me.PAMtxtPropertyName = New System.Windows.Forms.TextBox()
		Me.PAMtxtBaseRate = New System.Windows.Forms.TextBox()
		Me.PAMdtpRenewal = New System.Windows.Forms.DateTimePicker()
		Me.PAMdtpEffective = New System.Windows.Forms.DateTimePicker()
		Me.PAMlblBillingName = New System.Windows.Forms.Label()
		Me.PAMlblRenewalDate = New System.Windows.Forms.Label()
		Me.PAMlblEffectiveDate = New System.Windows.Forms.Label()
		Me.PAMlblPropertyName = New System.Windows.Forms.Label()
		Me.PAMlblBaseRate = New System.Windows.Forms.Label()
		Me.PAMtxtPhone = New System.Windows.Forms.TextBox()
		Me.PAMlblPhone = New System.Windows.Forms.Label()
		Me.PAMlblFax = New System.Windows.Forms.Label()
		Me.PAMtxtFax = New System.Windows.Forms.TextBox()
		Me.DS_IP1 = New TowAdmin.DS_IP()
		Me.PAMpnlBase2 = New System.Windows.Forms.Panel()
		Me.PAMtxtAccountNumber = New System.Windows.Forms.TextBox()
		Me.PAMcboCompany = New System.Windows.Forms.ComboBox()
		Me.DS_Company1 = New TowAdmin.DS_Company()
		Me.PAMlblCompany = New System.Windows.Forms.Label()
		Me.PAMbtnAddNew = New System.Windows.Forms.Button()
		Me.PAMbtnDetails = New System.Windows.Forms.Button()
		Me.PAMbtnCancel = New System.Windows.Forms.Button()
		Me.PAMbtnApply = New System.Windows.Forms.Button()
		Me.OleDbConnection1 = New System.Data.OleDb.OleDbConnection()
		Me.DA_tbl_PROPERTY = New System.Data.OleDb.OleDbDataAdapter()
		Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand()
		Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand()
		Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand()
		Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand()
		Me.DA_IP = New System.Data.OleDb.OleDbDataAdapter()
		Me.OleDbSelectCommand2 = New System.Data.OleDb.OleDbCommand()
		Me.DA_Linked_Files = New System.Data.OleDb.OleDbDataAdapter()
		Me.OleDbDeleteCommand2 = New System.Data.OleDb.OleDbCommand()
		Me.OleDbInsertCommand2 = New System.Data.OleDb.OleDbCommand()
		Me.OleDbSelectCommand3 = New System.Data.OleDb.OleDbCommand()
		Me.OleDbUpdateCommand2 = New System.Data.OleDb.OleDbCommand()
		Me.DA_tbl_BILLING = New System.Data.OleDb.OleDbDataAdapter()
		Me.OleDbDeleteCommand4 = New System.Data.OleDb.OleDbCommand()
		Me.OleDbInsertCommand4 = New System.Data.OleDb.OleDbCommand()
		Me.OleDbSelectCommand4 = New System.Data.OleDb.OleDbCommand()
		Me.OleDbUpdateCommand4 = New System.Data.OleDb.OleDbCommand()
		Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
		Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
		Me.MainMenu1 = New System.Windows.Forms.MainMenu(Me.components)
		Me.mnuFile = New System.Windows.Forms.MenuItem()
		Me.mnuNew = New System.Windows.Forms.MenuItem()
		Me.mnuOpen = New System.Windows.Forms.MenuItem()
		Me.MenuItem1 = New System.Windows.Forms.MenuItem()
		Me.mnuValidate = New System.Windows.Forms.MenuItem()
		Me.mnuSave = New System.Windows.Forms.MenuItem()
		Me.mnuDelete = New System.Windows.Forms.MenuItem()
		Me.MenuItem2 = New System.Windows.Forms.MenuItem()
		Me.mnuClose = New System.Windows.Forms.MenuItem()
		Me.mnuPrint = New System.Windows.Forms.MenuItem()
		Me.mnuExportAddressBook = New System.Windows.Forms.MenuItem()
		Me.mnuPrintAddressBook = New System.Windows.Forms.MenuItem()
		Me.mnuPrintAddressBook_ByName = New System.Windows.Forms.MenuItem()
		Me.mnuPrintAddressBook_ByNumber = New System.Windows.Forms.MenuItem()
		Me.MenuItem3 = New System.Windows.Forms.MenuItem()
		Me.mnuPC_S01 = New System.Windows.Forms.MenuItem()
		Me.mnuPC_S02 = New System.Windows.Forms.MenuItem()
		Me.DA_Company = New System.Data.OleDb.OleDbDataAdapter()
		Me.OleDbSelectCommand5 = New System.Data.OleDb.OleDbCommand()
		Me.DS_Print_Property1 = New TowAdmin.DS_Print_Property()
		Me.DA_tbl_COURT = New System.Data.OleDb.OleDbDataAdapter()
		Me.OleDbDeleteCommand3 = New System.Data.OleDb.OleDbCommand()
		Me.OleDbInsertCommand3 = New System.Data.OleDb.OleDbCommand()
		Me.OleDbSelectCommand6 = New System.Data.OleDb.OleDbCommand()
		Me.OleDbUpdateCommand3 = New System.Data.OleDb.OleDbCommand()
		Me.DS_tbl_PROPERTY1 = New TowAdmin.DS_tbl_PROPERTY()
		Me.DS_tbl_PROPERTY3 = New TowAdmin.DS_tbl_PROPERTY()
		Me.OleDbCommand1 = New System.Data.OleDb.OleDbCommand()
		Me.PAMpnlBase1.SuspendLayout()
		Me.TabControl1.SuspendLayout()
		Me.TPSummary.SuspendLayout()
		Me.PAMpnlListview.SuspendLayout()
		Me.PAMpnlFilter.SuspendLayout()
		Me.TPDetails.SuspendLayout()
		Me.PAMpnlDetailsBase.SuspendLayout()
		Me.PAMpnlLinked.SuspendLayout()
		Me.PAMgbxFiles.SuspendLayout()
		Me.PAMpnlLinkedFiles.SuspendLayout()
		CType(Me.DS_Linked_Files1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.PAMpnlComments.SuspendLayout()
		Me.PAMgbxComments.SuspendLayout()
		CType(Me.DS_tbl_PROPERTY2, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.PAMpnlDescriptionIP.SuspendLayout()
		Me.PAMpnlIP.SuspendLayout()
		Me.PAMgbxIP.SuspendLayout()
		Me.PAMpnlIPList.SuspendLayout()
		Me.PAMpnlDescription.SuspendLayout()
		Me.PAMgbxDesciption.SuspendLayout()
		Me.PAMpnlOwner.SuspendLayout()
		Me.PAMgbxOwner.SuspendLayout()
		Me.PAMpnlAddress.SuspendLayout()
		Me.PAMpnlMailing.SuspendLayout()
		Me.PAMgbxMailingAddress.SuspendLayout()
		Me.PAMpnlStreetAddress.SuspendLayout()
		Me.PAMgbxStreetAddress.SuspendLayout()
		Me.PAMpnlCommon.SuspendLayout()
		Me.PAMgbxCommonInfo.SuspendLayout()
		CType(Me.DS_tbl_COURT1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.DS_tbl_BILLING1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.DS_IP1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.PAMpnlBase2.SuspendLayout()
		CType(Me.DS_Company1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.DS_Print_Property1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.DS_tbl_PROPERTY1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.DS_tbl_PROPERTY3, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'PAMpnlBase1
		'
		Me.PAMpnlBase1.Controls.Add(Me.TabControl1)
		Me.PAMpnlBase1.Dock = System.Windows.Forms.DockStyle.Top
		Me.PAMpnlBase1.Location = New System.Drawing.Point(0, 0)
		Me.PAMpnlBase1.Name = "PAMpnlBase1"
		Me.PAMpnlBase1.Size = New System.Drawing.Size(742, 464)
		Me.PAMpnlBase1.TabIndex = 1
		'
		'TabControl1
		'
		Me.TabControl1.Controls.Add(Me.TPSummary)
		Me.TabControl1.Controls.Add(Me.TPDetails)
		Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
		Me.TabControl1.Location = New System.Drawing.Point(0, 0)
		Me.TabControl1.Name = "TabControl1"
		Me.TabControl1.SelectedIndex = 0
		Me.TabControl1.Size = New System.Drawing.Size(742, 464)
		Me.TabControl1.TabIndex = 1
		'
		'TPSummary
		'
		Me.TPSummary.Controls.Add(Me.PAMpnlListview)
		Me.TPSummary.Controls.Add(Me.PAMpnlFilter)
		Me.TPSummary.Location = New System.Drawing.Point(4, 22)
		Me.TPSummary.Name = "TPSummary"
		Me.TPSummary.Size = New System.Drawing.Size(734, 438)
		Me.TPSummary.TabIndex = 0
		Me.TPSummary.Text = "Property Summary"
		'
		'PAMpnlListview
		'
		Me.PAMpnlListview.Controls.Add(Me.PAMlvwSummary)
		Me.PAMpnlListview.Dock = System.Windows.Forms.DockStyle.Fill
		Me.PAMpnlListview.Location = New System.Drawing.Point(0, 40)
		Me.PAMpnlListview.Name = "PAMpnlListview"
		Me.PAMpnlListview.Size = New System.Drawing.Size(734, 398)
		Me.PAMpnlListview.TabIndex = 2
		'
		'PAMlvwSummary
		'
		Me.PAMlvwSummary.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.PAMcolAccount, Me.PAMcolName, Me.PAMcolPhone, Me.PAMcolFax, Me.PAMcolBillingName, Me.PAMcolEffective, Me.PAMcolRenewal, Me.PAMcolAddress, Me.PAMcolCity, Me.PAMcolState, Me.PAMcolZIP, Me.PAMcolNotes, Me.PAMcolCompany})
		Me.PAMlvwSummary.Dock = System.Windows.Forms.DockStyle.Fill
		Me.PAMlvwSummary.FullRowSelect = True
		Me.PAMlvwSummary.GridLines = True
		Me.PAMlvwSummary.Location = New System.Drawing.Point(0, 0)
		Me.PAMlvwSummary.Name = "PAMlvwSummary"
		Me.PAMlvwSummary.Size = New System.Drawing.Size(734, 398)
		Me.PAMlvwSummary.TabIndex = 1
		Me.PAMlvwSummary.UseCompatibleStateImageBehavior = False
		Me.PAMlvwSummary.View = System.Windows.Forms.View.Details
		'
		'PAMcolAccount
		'
		Me.PAMcolAccount.Text = "ACCOUNT NUMBER"
		Me.PAMcolAccount.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		Me.PAMcolAccount.Width = 120
		'
		'PAMcolName
		'
		Me.PAMcolName.Text = "PROPERTY NAME"
		Me.PAMcolName.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		Me.PAMcolName.Width = 225
		'
		'PAMcolPhone
		'
		Me.PAMcolPhone.Text = "PHONE"
		Me.PAMcolPhone.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		Me.PAMcolPhone.Width = 85
		'
		'PAMcolFax
		'
		Me.PAMcolFax.Text = "FAX"
		Me.PAMcolFax.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		Me.PAMcolFax.Width = 85
		'
		'PAMcolBillingName
		'
		Me.PAMcolBillingName.Text = "BILLING NAME"
		Me.PAMcolBillingName.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		Me.PAMcolBillingName.Width = 200
		'
		'PAMcolEffective
		'
		Me.PAMcolEffective.Text = "EFFECTIVE DATE"
		Me.PAMcolEffective.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		Me.PAMcolEffective.Width = 120
		'
		'PAMcolRenewal
		'
		Me.PAMcolRenewal.Text = "RENEWAL DATE"
		Me.PAMcolRenewal.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		Me.PAMcolRenewal.Width = 120
		'
		'PAMcolAddress
		'
		Me.PAMcolAddress.Text = "STREET ADDRESS"
		Me.PAMcolAddress.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		Me.PAMcolAddress.Width = 200
		'
		'PAMcolCity
		'
		Me.PAMcolCity.Text = "CITY"
		Me.PAMcolCity.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		Me.PAMcolCity.Width = 180
		'
		'PAMcolState
		'
		Me.PAMcolState.Text = "STATE"
		Me.PAMcolState.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		Me.PAMcolState.Width = 50
		'
		'PAMcolZIP
		'
		Me.PAMcolZIP.Text = "ZIP CODE"
		Me.PAMcolZIP.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		Me.PAMcolZIP.Width = 85
		'
		'PAMcolNotes
		'
		Me.PAMcolNotes.Text = "NOTES"
		Me.PAMcolNotes.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		Me.PAMcolNotes.Width = 400
		'
		'PAMcolCompany
		'
		Me.PAMcolCompany.Text = "COMPANY"
		Me.PAMcolCompany.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		Me.PAMcolCompany.Width = 140
		'
		'PAMpnlFilter
		'
		Me.PAMpnlFilter.Controls.Add(Me.PAMchkShowInactive)
		Me.PAMpnlFilter.Controls.Add(Me.PAMbtnExecute)
		Me.PAMpnlFilter.Controls.Add(Me.PAMcboFilterList)
		Me.PAMpnlFilter.Controls.Add(Me.PAMtxtFilterCriteria)
		Me.PAMpnlFilter.Controls.Add(Me.PAMlblFilterCriteria)
		Me.PAMpnlFilter.Controls.Add(Me.PAMlblFilterList)
		Me.PAMpnlFilter.Dock = System.Windows.Forms.DockStyle.Top
		Me.PAMpnlFilter.Location = New System.Drawing.Point(0, 0)
		Me.PAMpnlFilter.Name = "PAMpnlFilter"
		Me.PAMpnlFilter.Size = New System.Drawing.Size(734, 40)
		Me.PAMpnlFilter.TabIndex = 0
		'
		'PAMchkShowInactive
		'
		Me.PAMchkShowInactive.Location = New System.Drawing.Point(632, 8)
		Me.PAMchkShowInactive.Name = "PAMchkShowInactive"
		Me.PAMchkShowInactive.Size = New System.Drawing.Size(96, 24)
		Me.PAMchkShowInactive.TabIndex = 6
		Me.PAMchkShowInactive.Text = "Show Inactive"
		'
		'PAMbtnExecute
		'
		Me.PAMbtnExecute.ForeColor = System.Drawing.Color.Navy
		Me.PAMbtnExecute.Image = CType(resources.GetObject("PAMbtnExecute.Image"), System.Drawing.Image)
		Me.PAMbtnExecute.Location = New System.Drawing.Point(550, 7)
		Me.PAMbtnExecute.Name = "PAMbtnExecute"
		Me.PAMbtnExecute.Size = New System.Drawing.Size(75, 26)
		Me.PAMbtnExecute.TabIndex = 5
		Me.PAMbtnExecute.Text = "Execute"
		Me.PAMbtnExecute.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.PAMbtnExecute.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
		'
		'PAMcboFilterList
		'
		Me.PAMcboFilterList.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PAMcboFilterList.Items.AddRange(New Object() {"NO FILTER", "-", "PROPERTY NAME", "BILLING NAME", "OWNER NAME", "-", "ACCOUNT NUMBER", "COMMENTS", "CONTRACT TYPE", "PHYSICAL ADDRESS", "PHYSICAL CITY", "PHYSICAL STATE", "PHYSICAL ZIP", "PROPERTY DESCRIPTION"})
		Me.PAMcboFilterList.Location = New System.Drawing.Point(96, 8)
		Me.PAMcboFilterList.Name = "PAMcboFilterList"
		Me.PAMcboFilterList.Size = New System.Drawing.Size(152, 21)
		Me.PAMcboFilterList.TabIndex = 3
		'
		'PAMtxtFilterCriteria
		'
		Me.PAMtxtFilterCriteria.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PAMtxtFilterCriteria.Location = New System.Drawing.Point(344, 8)
		Me.PAMtxtFilterCriteria.Name = "PAMtxtFilterCriteria"
		Me.PAMtxtFilterCriteria.Size = New System.Drawing.Size(200, 21)
		Me.PAMtxtFilterCriteria.TabIndex = 4
		'
		'PAMlblFilterCriteria
		'
		Me.PAMlblFilterCriteria.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PAMlblFilterCriteria.Location = New System.Drawing.Point(256, 8)
		Me.PAMlblFilterCriteria.Name = "PAMlblFilterCriteria"
		Me.PAMlblFilterCriteria.Size = New System.Drawing.Size(88, 23)
		Me.PAMlblFilterCriteria.TabIndex = 2
		Me.PAMlblFilterCriteria.Text = "Filter Criteria:"
		Me.PAMlblFilterCriteria.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'PAMlblFilterList
		'
		Me.PAMlblFilterList.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PAMlblFilterList.Location = New System.Drawing.Point(8, 8)
		Me.PAMlblFilterList.Name = "PAMlblFilterList"
		Me.PAMlblFilterList.Size = New System.Drawing.Size(88, 23)
		Me.PAMlblFilterList.TabIndex = 0
		Me.PAMlblFilterList.Text = "Filter list on:"
		Me.PAMlblFilterList.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'TPDetails
		'
		Me.TPDetails.Controls.Add(Me.PAMpnlDetailsBase)
		Me.TPDetails.Location = New System.Drawing.Point(4, 22)
		Me.TPDetails.Name = "TPDetails"
		Me.TPDetails.Size = New System.Drawing.Size(734, 438)
		Me.TPDetails.TabIndex = 1
		Me.TPDetails.Text = "Property Details"
		Me.TPDetails.Visible = False
		'
		'PAMpnlDetailsBase
		'
		Me.PAMpnlDetailsBase.Controls.Add(Me.PAMpnlLinked)
		Me.PAMpnlDetailsBase.Controls.Add(Me.PAMpnlComments)
		Me.PAMpnlDetailsBase.Controls.Add(Me.PAMpnlDescriptionIP)
		Me.PAMpnlDetailsBase.Controls.Add(Me.PAMpnlOwner)
		Me.PAMpnlDetailsBase.Controls.Add(Me.PAMpnlAddress)
		Me.PAMpnlDetailsBase.Controls.Add(Me.PAMpnlCommon)
		Me.PAMpnlDetailsBase.Dock = System.Windows.Forms.DockStyle.Fill
		Me.PAMpnlDetailsBase.Location = New System.Drawing.Point(0, 0)
		Me.PAMpnlDetailsBase.Name = "PAMpnlDetailsBase"
		Me.PAMpnlDetailsBase.Size = New System.Drawing.Size(734, 438)
		Me.PAMpnlDetailsBase.TabIndex = 0
		'
		'PAMpnlLinked
		'
		Me.PAMpnlLinked.Controls.Add(Me.PAMgbxFiles)
		Me.PAMpnlLinked.Dock = System.Windows.Forms.DockStyle.Fill
		Me.PAMpnlLinked.Location = New System.Drawing.Point(367, 320)
		Me.PAMpnlLinked.Name = "PAMpnlLinked"
		Me.PAMpnlLinked.Size = New System.Drawing.Size(367, 118)
		Me.PAMpnlLinked.TabIndex = 10
		'
		'PAMgbxFiles
		'
		Me.PAMgbxFiles.Controls.Add(Me.PAMpnlLinkedFiles)
		Me.PAMgbxFiles.Controls.Add(Me.PAMbtnLinkedRemove)
		Me.PAMgbxFiles.Controls.Add(Me.PAMbtnLinkedOpen)
		Me.PAMgbxFiles.Controls.Add(Me.PAMbtnLinkedAdd)
		Me.PAMgbxFiles.Dock = System.Windows.Forms.DockStyle.Fill
		Me.PAMgbxFiles.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
		Me.PAMgbxFiles.ForeColor = System.Drawing.Color.Navy
		Me.PAMgbxFiles.Location = New System.Drawing.Point(0, 0)
		Me.PAMgbxFiles.Name = "PAMgbxFiles"
		Me.PAMgbxFiles.Size = New System.Drawing.Size(367, 118)
		Me.PAMgbxFiles.TabIndex = 7
		Me.PAMgbxFiles.TabStop = False
		Me.PAMgbxFiles.Text = "Linked Files"
		'
		'PAMpnlLinkedFiles
		'
		Me.PAMpnlLinkedFiles.Controls.Add(Me.PAMlblLinkedFileNameData)
		Me.PAMpnlLinkedFiles.Controls.Add(Me.PAMlblLinkedFileTypeData)
		Me.PAMpnlLinkedFiles.Controls.Add(Me.PAMlblLinkedFileInvoiceNumberData)
		Me.PAMpnlLinkedFiles.Controls.Add(Me.PAMlblLinkedFileLocationData)
		Me.PAMpnlLinkedFiles.Controls.Add(Me.PAMlvwFileNameLoc)
		Me.PAMpnlLinkedFiles.Dock = System.Windows.Forms.DockStyle.Top
		Me.PAMpnlLinkedFiles.Location = New System.Drawing.Point(3, 18)
		Me.PAMpnlLinkedFiles.Name = "PAMpnlLinkedFiles"
		Me.PAMpnlLinkedFiles.Size = New System.Drawing.Size(361, 66)
		Me.PAMpnlLinkedFiles.TabIndex = 9
		'
		'PAMlblLinkedFileNameData
		'
		Me.PAMlblLinkedFileNameData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Linked_Files1, "tbl_LINKED_FILES.LINKED_FILE_NAME", True))
		Me.PAMlblLinkedFileNameData.Location = New System.Drawing.Point(20, 20)
		Me.PAMlblLinkedFileNameData.Name = "PAMlblLinkedFileNameData"
		Me.PAMlblLinkedFileNameData.Size = New System.Drawing.Size(0, 0)
		Me.PAMlblLinkedFileNameData.TabIndex = 8
		'
		'DS_Linked_Files1
		'
		Me.DS_Linked_Files1.DataSetName = "DS_Linked_Files"
		Me.DS_Linked_Files1.Locale = New System.Globalization.CultureInfo("en-US")
		Me.DS_Linked_Files1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
		'
		'PAMlblLinkedFileTypeData
		'
		Me.PAMlblLinkedFileTypeData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Linked_Files1, "tbl_LINKED_FILES.LINKED_FILE_TYPE", True))
		Me.PAMlblLinkedFileTypeData.Location = New System.Drawing.Point(20, 20)
		Me.PAMlblLinkedFileTypeData.Name = "PAMlblLinkedFileTypeData"
		Me.PAMlblLinkedFileTypeData.Size = New System.Drawing.Size(0, 0)
		Me.PAMlblLinkedFileTypeData.TabIndex = 7
		'
		'PAMlblLinkedFileInvoiceNumberData
		'
		Me.PAMlblLinkedFileInvoiceNumberData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Linked_Files1, "tbl_LINKED_FILES.LINKED_FILE_INVOICE_NUMBER", True))
		Me.PAMlblLinkedFileInvoiceNumberData.Location = New System.Drawing.Point(20, 20)
		Me.PAMlblLinkedFileInvoiceNumberData.Name = "PAMlblLinkedFileInvoiceNumberData"
		Me.PAMlblLinkedFileInvoiceNumberData.Size = New System.Drawing.Size(0, 0)
		Me.PAMlblLinkedFileInvoiceNumberData.TabIndex = 6
		'
		'PAMlblLinkedFileLocationData
		'
		Me.PAMlblLinkedFileLocationData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Linked_Files1, "tbl_LINKED_FILES.LINKED_FILE_LOCATION", True))
		Me.PAMlblLinkedFileLocationData.Location = New System.Drawing.Point(20, 20)
		Me.PAMlblLinkedFileLocationData.Name = "PAMlblLinkedFileLocationData"
		Me.PAMlblLinkedFileLocationData.Size = New System.Drawing.Size(0, 0)
		Me.PAMlblLinkedFileLocationData.TabIndex = 5
		'
		'PAMlvwFileNameLoc
		'
		Me.PAMlvwFileNameLoc.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.PAMlvwRowID, Me.PAMlvwFileName, Me.PAMlvwFileLocation})
		Me.PAMlvwFileNameLoc.Dock = System.Windows.Forms.DockStyle.Fill
		Me.PAMlvwFileNameLoc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PAMlvwFileNameLoc.FullRowSelect = True
		Me.PAMlvwFileNameLoc.GridLines = True
		Me.PAMlvwFileNameLoc.Location = New System.Drawing.Point(0, 0)
		Me.PAMlvwFileNameLoc.MultiSelect = False
		Me.PAMlvwFileNameLoc.Name = "PAMlvwFileNameLoc"
		Me.PAMlvwFileNameLoc.Size = New System.Drawing.Size(361, 66)
		Me.PAMlvwFileNameLoc.TabIndex = 4
		Me.PAMlvwFileNameLoc.TabStop = False
		Me.PAMlvwFileNameLoc.UseCompatibleStateImageBehavior = False
		Me.PAMlvwFileNameLoc.View = System.Windows.Forms.View.Details
		'
		'PAMlvwRowID
		'
		Me.PAMlvwRowID.Text = "ROWID"
		Me.PAMlvwRowID.Width = 0
		'
		'PAMlvwFileName
		'
		Me.PAMlvwFileName.Text = "FILE NAME"
		Me.PAMlvwFileName.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		Me.PAMlvwFileName.Width = 130
		'
		'PAMlvwFileLocation
		'
		Me.PAMlvwFileLocation.Text = "FILE LOCATION"
		Me.PAMlvwFileLocation.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		Me.PAMlvwFileLocation.Width = 220
		'
		'PAMbtnLinkedRemove
		'
		Me.PAMbtnLinkedRemove.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PAMbtnLinkedRemove.ForeColor = System.Drawing.Color.Navy
		Me.PAMbtnLinkedRemove.Location = New System.Drawing.Point(284, 90)
		Me.PAMbtnLinkedRemove.Name = "PAMbtnLinkedRemove"
		Me.PAMbtnLinkedRemove.Size = New System.Drawing.Size(75, 26)
		Me.PAMbtnLinkedRemove.TabIndex = 39
		Me.PAMbtnLinkedRemove.Text = "Remove"
		'
		'PAMbtnLinkedOpen
		'
		Me.PAMbtnLinkedOpen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PAMbtnLinkedOpen.ForeColor = System.Drawing.Color.Navy
		Me.PAMbtnLinkedOpen.Location = New System.Drawing.Point(87, 90)
		Me.PAMbtnLinkedOpen.Name = "PAMbtnLinkedOpen"
		Me.PAMbtnLinkedOpen.Size = New System.Drawing.Size(75, 26)
		Me.PAMbtnLinkedOpen.TabIndex = 38
		Me.PAMbtnLinkedOpen.Text = "Open"
		'
		'PAMbtnLinkedAdd
		'
		Me.PAMbtnLinkedAdd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PAMbtnLinkedAdd.ForeColor = System.Drawing.Color.Navy
		Me.PAMbtnLinkedAdd.Location = New System.Drawing.Point(6, 90)
		Me.PAMbtnLinkedAdd.Name = "PAMbtnLinkedAdd"
		Me.PAMbtnLinkedAdd.Size = New System.Drawing.Size(75, 26)
		Me.PAMbtnLinkedAdd.TabIndex = 37
		Me.PAMbtnLinkedAdd.Text = "Add"
		'
		'PAMpnlComments
		'
		Me.PAMpnlComments.Controls.Add(Me.PAMgbxComments)
		Me.PAMpnlComments.Dock = System.Windows.Forms.DockStyle.Top
		Me.PAMpnlComments.Location = New System.Drawing.Point(367, 259)
		Me.PAMpnlComments.Name = "PAMpnlComments"
		Me.PAMpnlComments.Size = New System.Drawing.Size(367, 61)
		Me.PAMpnlComments.TabIndex = 8
		'
		'PAMgbxComments
		'
		Me.PAMgbxComments.Controls.Add(Me.PAMtxtComments)
		Me.PAMgbxComments.Dock = System.Windows.Forms.DockStyle.Fill
		Me.PAMgbxComments.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
		Me.PAMgbxComments.ForeColor = System.Drawing.Color.Navy
		Me.PAMgbxComments.Location = New System.Drawing.Point(0, 0)
		Me.PAMgbxComments.Name = "PAMgbxComments"
		Me.PAMgbxComments.Size = New System.Drawing.Size(367, 61)
		Me.PAMgbxComments.TabIndex = 5
		Me.PAMgbxComments.TabStop = False
		Me.PAMgbxComments.Text = "Comments"
		'
		'PAMtxtComments
		'
		Me.PAMtxtComments.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_PROPERTY2, "tbl_PROPERTY.PROPERTY_COMMENTS", True))
		Me.PAMtxtComments.Dock = System.Windows.Forms.DockStyle.Fill
		Me.PAMtxtComments.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PAMtxtComments.Location = New System.Drawing.Point(3, 18)
		Me.PAMtxtComments.Multiline = True
		Me.PAMtxtComments.Name = "PAMtxtComments"
		Me.PAMtxtComments.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
		Me.PAMtxtComments.Size = New System.Drawing.Size(361, 40)
		Me.PAMtxtComments.TabIndex = 33
		'
		'DS_tbl_PROPERTY2
		'
		Me.DS_tbl_PROPERTY2.DataSetName = "DS_tbl_PROPERTY"
		Me.DS_tbl_PROPERTY2.Locale = New System.Globalization.CultureInfo("en-US")
		Me.DS_tbl_PROPERTY2.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
		'
		'PAMpnlDescriptionIP
		'
		Me.PAMpnlDescriptionIP.Controls.Add(Me.PAMpnlIP)
		Me.PAMpnlDescriptionIP.Controls.Add(Me.PAMpnlDescription)
		Me.PAMpnlDescriptionIP.Dock = System.Windows.Forms.DockStyle.Left
		Me.PAMpnlDescriptionIP.Location = New System.Drawing.Point(0, 259)
		Me.PAMpnlDescriptionIP.Name = "PAMpnlDescriptionIP"
		Me.PAMpnlDescriptionIP.Size = New System.Drawing.Size(367, 179)
		Me.PAMpnlDescriptionIP.TabIndex = 6
		'
		'PAMpnlIP
		'
		Me.PAMpnlIP.Controls.Add(Me.PAMgbxIP)
		Me.PAMpnlIP.Dock = System.Windows.Forms.DockStyle.Fill
		Me.PAMpnlIP.Location = New System.Drawing.Point(0, 61)
		Me.PAMpnlIP.Name = "PAMpnlIP"
		Me.PAMpnlIP.Size = New System.Drawing.Size(367, 118)
		Me.PAMpnlIP.TabIndex = 4
		'
		'PAMgbxIP
		'
		Me.PAMgbxIP.Controls.Add(Me.PAMbtnAgentDelete)
		Me.PAMgbxIP.Controls.Add(Me.PAMbtnAgentEdit)
		Me.PAMgbxIP.Controls.Add(Me.PAMbtnAgentAdd)
		Me.PAMgbxIP.Controls.Add(Me.PAMpnlIPList)
		Me.PAMgbxIP.Dock = System.Windows.Forms.DockStyle.Fill
		Me.PAMgbxIP.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
		Me.PAMgbxIP.ForeColor = System.Drawing.Color.Navy
		Me.PAMgbxIP.Location = New System.Drawing.Point(0, 0)
		Me.PAMgbxIP.Name = "PAMgbxIP"
		Me.PAMgbxIP.Size = New System.Drawing.Size(367, 118)
		Me.PAMgbxIP.TabIndex = 6
		Me.PAMgbxIP.TabStop = False
		Me.PAMgbxIP.Text = "Authorized Agents for Property"
		'
		'PAMbtnAgentDelete
		'
		Me.PAMbtnAgentDelete.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PAMbtnAgentDelete.ForeColor = System.Drawing.Color.Navy
		Me.PAMbtnAgentDelete.Location = New System.Drawing.Point(286, 90)
		Me.PAMbtnAgentDelete.Name = "PAMbtnAgentDelete"
		Me.PAMbtnAgentDelete.Size = New System.Drawing.Size(75, 26)
		Me.PAMbtnAgentDelete.TabIndex = 36
		Me.PAMbtnAgentDelete.Text = "Delete"
		'
		'PAMbtnAgentEdit
		'
		Me.PAMbtnAgentEdit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PAMbtnAgentEdit.ForeColor = System.Drawing.Color.Navy
		Me.PAMbtnAgentEdit.Location = New System.Drawing.Point(89, 90)
		Me.PAMbtnAgentEdit.Name = "PAMbtnAgentEdit"
		Me.PAMbtnAgentEdit.Size = New System.Drawing.Size(75, 26)
		Me.PAMbtnAgentEdit.TabIndex = 35
		Me.PAMbtnAgentEdit.Text = "View/Edit"
		'
		'PAMbtnAgentAdd
		'
		Me.PAMbtnAgentAdd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PAMbtnAgentAdd.ForeColor = System.Drawing.Color.Navy
		Me.PAMbtnAgentAdd.Location = New System.Drawing.Point(8, 90)
		Me.PAMbtnAgentAdd.Name = "PAMbtnAgentAdd"
		Me.PAMbtnAgentAdd.Size = New System.Drawing.Size(75, 26)
		Me.PAMbtnAgentAdd.TabIndex = 34
		Me.PAMbtnAgentAdd.Text = "Add"
		'
		'PAMpnlIPList
		'
		Me.PAMpnlIPList.Controls.Add(Me.PAMlvwIP)
		Me.PAMpnlIPList.Dock = System.Windows.Forms.DockStyle.Top
		Me.PAMpnlIPList.Location = New System.Drawing.Point(3, 18)
		Me.PAMpnlIPList.Name = "PAMpnlIPList"
		Me.PAMpnlIPList.Size = New System.Drawing.Size(361, 66)
		Me.PAMpnlIPList.TabIndex = 19
		'
		'PAMlvwIP
		'
		Me.PAMlvwIP.AllowColumnReorder = True
		Me.PAMlvwIP.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.PAMlvwIP_ID, Me.PAMlvwIP_Name, Me.PAMlvwIP_Notes})
		Me.PAMlvwIP.Dock = System.Windows.Forms.DockStyle.Fill
		Me.PAMlvwIP.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PAMlvwIP.FullRowSelect = True
		Me.PAMlvwIP.GridLines = True
		Me.PAMlvwIP.Location = New System.Drawing.Point(0, 0)
		Me.PAMlvwIP.MultiSelect = False
		Me.PAMlvwIP.Name = "PAMlvwIP"
		Me.PAMlvwIP.Size = New System.Drawing.Size(361, 66)
		Me.PAMlvwIP.TabIndex = 21
		Me.PAMlvwIP.TabStop = False
		Me.PAMlvwIP.UseCompatibleStateImageBehavior = False
		Me.PAMlvwIP.View = System.Windows.Forms.View.Details
		'
		'PAMlvwIP_ID
		'
		Me.PAMlvwIP_ID.Text = "ID"
		Me.PAMlvwIP_ID.Width = 0
		'
		'PAMlvwIP_Name
		'
		Me.PAMlvwIP_Name.Text = "NAME"
		Me.PAMlvwIP_Name.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		Me.PAMlvwIP_Name.Width = 165
		'
		'PAMlvwIP_Notes
		'
		Me.PAMlvwIP_Notes.Text = "NOTES"
		Me.PAMlvwIP_Notes.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		Me.PAMlvwIP_Notes.Width = 190
		'
		'PAMpnlDescription
		'
		Me.PAMpnlDescription.Controls.Add(Me.PAMgbxDesciption)
		Me.PAMpnlDescription.Dock = System.Windows.Forms.DockStyle.Top
		Me.PAMpnlDescription.Location = New System.Drawing.Point(0, 0)
		Me.PAMpnlDescription.Name = "PAMpnlDescription"
		Me.PAMpnlDescription.Size = New System.Drawing.Size(367, 61)
		Me.PAMpnlDescription.TabIndex = 2
		'
		'PAMgbxDesciption
		'
		Me.PAMgbxDesciption.Controls.Add(Me.PAMtxtDescription)
		Me.PAMgbxDesciption.Dock = System.Windows.Forms.DockStyle.Fill
		Me.PAMgbxDesciption.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
		Me.PAMgbxDesciption.ForeColor = System.Drawing.Color.Navy
		Me.PAMgbxDesciption.Location = New System.Drawing.Point(0, 0)
		Me.PAMgbxDesciption.Name = "PAMgbxDesciption"
		Me.PAMgbxDesciption.Size = New System.Drawing.Size(367, 61)
		Me.PAMgbxDesciption.TabIndex = 4
		Me.PAMgbxDesciption.TabStop = False
		Me.PAMgbxDesciption.Text = "Property Description"
		'
		'PAMtxtDescription
		'
		Me.PAMtxtDescription.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_PROPERTY2, "tbl_PROPERTY.PROPERTY_DESCRIPTION", True))
		Me.PAMtxtDescription.Dock = System.Windows.Forms.DockStyle.Fill
		Me.PAMtxtDescription.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PAMtxtDescription.Location = New System.Drawing.Point(3, 18)
		Me.PAMtxtDescription.Multiline = True
		Me.PAMtxtDescription.Name = "PAMtxtDescription"
		Me.PAMtxtDescription.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
		Me.PAMtxtDescription.Size = New System.Drawing.Size(361, 40)
		Me.PAMtxtDescription.TabIndex = 32
		'
		'PAMpnlOwner
		'
		Me.PAMpnlOwner.Controls.Add(Me.PAMgbxOwner)
		Me.PAMpnlOwner.Dock = System.Windows.Forms.DockStyle.Top
		Me.PAMpnlOwner.Location = New System.Drawing.Point(0, 190)
		Me.PAMpnlOwner.Name = "PAMpnlOwner"
		Me.PAMpnlOwner.Size = New System.Drawing.Size(734, 69)
		Me.PAMpnlOwner.TabIndex = 4
		'
		'PAMgbxOwner
		'
		Me.PAMgbxOwner.Controls.Add(Me.PAMlblOwnerPhone)
		Me.PAMgbxOwner.Controls.Add(Me.PAMlblOwnerZip)
		Me.PAMgbxOwner.Controls.Add(Me.PAMlblOwnerState)
		Me.PAMgbxOwner.Controls.Add(Me.PAMlblOwnerCity)
		Me.PAMgbxOwner.Controls.Add(Me.PAMlblOwnerAddress)
		Me.PAMgbxOwner.Controls.Add(Me.PAMlblOwnerName)
		Me.PAMgbxOwner.Controls.Add(Me.PAMtxtOwnerPhone)
		Me.PAMgbxOwner.Controls.Add(Me.PAMtxtOwnerZip)
		Me.PAMgbxOwner.Controls.Add(Me.PAMtxtOwnerState)
		Me.PAMgbxOwner.Controls.Add(Me.PAMtxtOwnerCity)
		Me.PAMgbxOwner.Controls.Add(Me.PAMtxtOwnerAddress)
		Me.PAMgbxOwner.Controls.Add(Me.PAMtxtOwnerName)
		Me.PAMgbxOwner.Controls.Add(Me.PAMlblContractType)
		Me.PAMgbxOwner.Controls.Add(Me.PAMtxtContractType)
		Me.PAMgbxOwner.Dock = System.Windows.Forms.DockStyle.Fill
		Me.PAMgbxOwner.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
		Me.PAMgbxOwner.ForeColor = System.Drawing.Color.Navy
		Me.PAMgbxOwner.Location = New System.Drawing.Point(0, 0)
		Me.PAMgbxOwner.Name = "PAMgbxOwner"
		Me.PAMgbxOwner.Size = New System.Drawing.Size(734, 69)
		Me.PAMgbxOwner.TabIndex = 3
		Me.PAMgbxOwner.TabStop = False
		Me.PAMgbxOwner.Text = "Property Owner Information"
		'
		'PAMlblOwnerPhone
		'
		Me.PAMlblOwnerPhone.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PAMlblOwnerPhone.ForeColor = System.Drawing.SystemColors.ControlText
		Me.PAMlblOwnerPhone.Location = New System.Drawing.Point(8, 40)
		Me.PAMlblOwnerPhone.Name = "PAMlblOwnerPhone"
		Me.PAMlblOwnerPhone.Size = New System.Drawing.Size(48, 16)
		Me.PAMlblOwnerPhone.TabIndex = 11
		Me.PAMlblOwnerPhone.Text = "Phone"
		Me.PAMlblOwnerPhone.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'PAMlblOwnerZip
		'
		Me.PAMlblOwnerZip.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PAMlblOwnerZip.ForeColor = System.Drawing.SystemColors.ControlText
		Me.PAMlblOwnerZip.Location = New System.Drawing.Point(607, 40)
		Me.PAMlblOwnerZip.Name = "PAMlblOwnerZip"
		Me.PAMlblOwnerZip.Size = New System.Drawing.Size(32, 23)
		Me.PAMlblOwnerZip.TabIndex = 10
		Me.PAMlblOwnerZip.Text = "Zip"
		Me.PAMlblOwnerZip.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'PAMlblOwnerState
		'
		Me.PAMlblOwnerState.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PAMlblOwnerState.ForeColor = System.Drawing.SystemColors.ControlText
		Me.PAMlblOwnerState.Location = New System.Drawing.Point(535, 41)
		Me.PAMlblOwnerState.Name = "PAMlblOwnerState"
		Me.PAMlblOwnerState.Size = New System.Drawing.Size(40, 23)
		Me.PAMlblOwnerState.TabIndex = 9
		Me.PAMlblOwnerState.Text = "State"
		Me.PAMlblOwnerState.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'PAMlblOwnerCity
		'
		Me.PAMlblOwnerCity.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PAMlblOwnerCity.ForeColor = System.Drawing.SystemColors.ControlText
		Me.PAMlblOwnerCity.Location = New System.Drawing.Point(376, 40)
		Me.PAMlblOwnerCity.Name = "PAMlblOwnerCity"
		Me.PAMlblOwnerCity.Size = New System.Drawing.Size(32, 16)
		Me.PAMlblOwnerCity.TabIndex = 8
		Me.PAMlblOwnerCity.Text = "City"
		Me.PAMlblOwnerCity.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'PAMlblOwnerAddress
		'
		Me.PAMlblOwnerAddress.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PAMlblOwnerAddress.ForeColor = System.Drawing.SystemColors.ControlText
		Me.PAMlblOwnerAddress.Location = New System.Drawing.Point(376, 16)
		Me.PAMlblOwnerAddress.Name = "PAMlblOwnerAddress"
		Me.PAMlblOwnerAddress.Size = New System.Drawing.Size(56, 23)
		Me.PAMlblOwnerAddress.TabIndex = 7
		Me.PAMlblOwnerAddress.Text = "Address"
		Me.PAMlblOwnerAddress.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'PAMlblOwnerName
		'
		Me.PAMlblOwnerName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PAMlblOwnerName.ForeColor = System.Drawing.SystemColors.ControlText
		Me.PAMlblOwnerName.Location = New System.Drawing.Point(8, 16)
		Me.PAMlblOwnerName.Name = "PAMlblOwnerName"
		Me.PAMlblOwnerName.Size = New System.Drawing.Size(48, 23)
		Me.PAMlblOwnerName.TabIndex = 6
		Me.PAMlblOwnerName.Text = "Name"
		Me.PAMlblOwnerName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'PAMtxtOwnerPhone
		'
		Me.PAMtxtOwnerPhone.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_PROPERTY2, "tbl_PROPERTY.PROPERTY_OWNER_PHONE", True))
		Me.PAMtxtOwnerPhone.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PAMtxtOwnerPhone.Location = New System.Drawing.Point(56, 40)
		Me.PAMtxtOwnerPhone.Name = "PAMtxtOwnerPhone"
		Me.PAMtxtOwnerPhone.Size = New System.Drawing.Size(112, 22)
		Me.PAMtxtOwnerPhone.TabIndex = 27
		Me.PAMtxtOwnerPhone.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'PAMtxtOwnerZip
		'
		Me.PAMtxtOwnerZip.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_PROPERTY2, "tbl_PROPERTY.PROPERTY_OWNER_ZIP", True))
		Me.PAMtxtOwnerZip.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PAMtxtOwnerZip.Location = New System.Drawing.Point(640, 40)
		Me.PAMtxtOwnerZip.Name = "PAMtxtOwnerZip"
		Me.PAMtxtOwnerZip.Size = New System.Drawing.Size(88, 22)
		Me.PAMtxtOwnerZip.TabIndex = 32
		Me.PAMtxtOwnerZip.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'PAMtxtOwnerState
		'
		Me.PAMtxtOwnerState.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_PROPERTY2, "tbl_PROPERTY.PROPERTY_OWNER_STATE", True))
		Me.PAMtxtOwnerState.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PAMtxtOwnerState.Location = New System.Drawing.Point(575, 40)
		Me.PAMtxtOwnerState.Name = "PAMtxtOwnerState"
		Me.PAMtxtOwnerState.Size = New System.Drawing.Size(32, 22)
		Me.PAMtxtOwnerState.TabIndex = 31
		Me.PAMtxtOwnerState.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'PAMtxtOwnerCity
		'
		Me.PAMtxtOwnerCity.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_PROPERTY2, "tbl_PROPERTY.PROPERTY_OWNER_CITY", True))
		Me.PAMtxtOwnerCity.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PAMtxtOwnerCity.Location = New System.Drawing.Point(407, 40)
		Me.PAMtxtOwnerCity.Name = "PAMtxtOwnerCity"
		Me.PAMtxtOwnerCity.Size = New System.Drawing.Size(128, 22)
		Me.PAMtxtOwnerCity.TabIndex = 30
		Me.PAMtxtOwnerCity.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'PAMtxtOwnerAddress
		'
		Me.PAMtxtOwnerAddress.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_PROPERTY2, "tbl_PROPERTY.PROPERTY_OWNER_ADDRESS", True))
		Me.PAMtxtOwnerAddress.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PAMtxtOwnerAddress.Location = New System.Drawing.Point(440, 16)
		Me.PAMtxtOwnerAddress.Name = "PAMtxtOwnerAddress"
		Me.PAMtxtOwnerAddress.Size = New System.Drawing.Size(288, 22)
		Me.PAMtxtOwnerAddress.TabIndex = 29
		Me.PAMtxtOwnerAddress.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'PAMtxtOwnerName
		'
		Me.PAMtxtOwnerName.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_PROPERTY2, "tbl_PROPERTY.PROPERTY_OWNER_NAME", True))
		Me.PAMtxtOwnerName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PAMtxtOwnerName.Location = New System.Drawing.Point(56, 16)
		Me.PAMtxtOwnerName.Name = "PAMtxtOwnerName"
		Me.PAMtxtOwnerName.Size = New System.Drawing.Size(312, 22)
		Me.PAMtxtOwnerName.TabIndex = 26
		Me.PAMtxtOwnerName.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'PAMlblContractType
		'
		Me.PAMlblContractType.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PAMlblContractType.ForeColor = System.Drawing.SystemColors.ControlText
		Me.PAMlblContractType.Location = New System.Drawing.Point(176, 40)
		Me.PAMlblContractType.Name = "PAMlblContractType"
		Me.PAMlblContractType.Size = New System.Drawing.Size(96, 16)
		Me.PAMlblContractType.TabIndex = 62
		Me.PAMlblContractType.Text = "Contract Type"
		'
		'PAMtxtContractType
		'
		Me.PAMtxtContractType.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_PROPERTY2, "tbl_PROPERTY.PROPERTY_CONTRACT_TYPE", True))
		Me.PAMtxtContractType.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PAMtxtContractType.Location = New System.Drawing.Point(272, 40)
		Me.PAMtxtContractType.Name = "PAMtxtContractType"
		Me.PAMtxtContractType.Size = New System.Drawing.Size(96, 22)
		Me.PAMtxtContractType.TabIndex = 28
		Me.PAMtxtContractType.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'PAMpnlAddress
		'
		Me.PAMpnlAddress.Controls.Add(Me.PAMpnlMailing)
		Me.PAMpnlAddress.Controls.Add(Me.PAMpnlStreetAddress)
		Me.PAMpnlAddress.Dock = System.Windows.Forms.DockStyle.Top
		Me.PAMpnlAddress.Location = New System.Drawing.Point(0, 121)
		Me.PAMpnlAddress.Name = "PAMpnlAddress"
		Me.PAMpnlAddress.Size = New System.Drawing.Size(734, 69)
		Me.PAMpnlAddress.TabIndex = 2
		'
		'PAMpnlMailing
		'
		Me.PAMpnlMailing.Controls.Add(Me.PAMgbxMailingAddress)
		Me.PAMpnlMailing.Dock = System.Windows.Forms.DockStyle.Fill
		Me.PAMpnlMailing.Location = New System.Drawing.Point(367, 0)
		Me.PAMpnlMailing.Name = "PAMpnlMailing"
		Me.PAMpnlMailing.Size = New System.Drawing.Size(367, 69)
		Me.PAMpnlMailing.TabIndex = 2
		'
		'PAMgbxMailingAddress
		'
		Me.PAMgbxMailingAddress.Controls.Add(Me.PAMtxtMailingZip)
		Me.PAMgbxMailingAddress.Controls.Add(Me.PAMtxtMailingState)
		Me.PAMgbxMailingAddress.Controls.Add(Me.PAMtxtMailingCity)
		Me.PAMgbxMailingAddress.Controls.Add(Me.PAMtxtMailingAddress)
		Me.PAMgbxMailingAddress.Controls.Add(Me.PAMlblMailingZip)
		Me.PAMgbxMailingAddress.Controls.Add(Me.PAMlblMailingState)
		Me.PAMgbxMailingAddress.Controls.Add(Me.PAMlblMailingCity)
		Me.PAMgbxMailingAddress.Controls.Add(Me.PAMlblMailingAddress)
		Me.PAMgbxMailingAddress.Dock = System.Windows.Forms.DockStyle.Fill
		Me.PAMgbxMailingAddress.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
		Me.PAMgbxMailingAddress.ForeColor = System.Drawing.Color.Navy
		Me.PAMgbxMailingAddress.Location = New System.Drawing.Point(0, 0)
		Me.PAMgbxMailingAddress.Name = "PAMgbxMailingAddress"
		Me.PAMgbxMailingAddress.Size = New System.Drawing.Size(367, 69)
		Me.PAMgbxMailingAddress.TabIndex = 2
		Me.PAMgbxMailingAddress.TabStop = False
		Me.PAMgbxMailingAddress.Text = "Property Mailing Address"
		'
		'PAMtxtMailingZip
		'
		Me.PAMtxtMailingZip.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_PROPERTY2, "tbl_PROPERTY.PROPERTY_MAILING_ZIP", True))
		Me.PAMtxtMailingZip.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PAMtxtMailingZip.Location = New System.Drawing.Point(272, 40)
		Me.PAMtxtMailingZip.Name = "PAMtxtMailingZip"
		Me.PAMtxtMailingZip.Size = New System.Drawing.Size(89, 22)
		Me.PAMtxtMailingZip.TabIndex = 25
		Me.PAMtxtMailingZip.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'PAMtxtMailingState
		'
		Me.PAMtxtMailingState.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_PROPERTY2, "tbl_PROPERTY.PROPERTY_MAILING_STATE", True))
		Me.PAMtxtMailingState.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PAMtxtMailingState.Location = New System.Drawing.Point(208, 40)
		Me.PAMtxtMailingState.Name = "PAMtxtMailingState"
		Me.PAMtxtMailingState.Size = New System.Drawing.Size(32, 22)
		Me.PAMtxtMailingState.TabIndex = 24
		Me.PAMtxtMailingState.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'PAMtxtMailingCity
		'
		Me.PAMtxtMailingCity.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_PROPERTY2, "tbl_PROPERTY.PROPERTY_MAILING_CITY", True))
		Me.PAMtxtMailingCity.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PAMtxtMailingCity.Location = New System.Drawing.Point(40, 40)
		Me.PAMtxtMailingCity.Name = "PAMtxtMailingCity"
		Me.PAMtxtMailingCity.Size = New System.Drawing.Size(128, 22)
		Me.PAMtxtMailingCity.TabIndex = 23
		Me.PAMtxtMailingCity.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'PAMtxtMailingAddress
		'
		Me.PAMtxtMailingAddress.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_PROPERTY2, "tbl_PROPERTY.PROPERTY_MAILING_ADDRESS", True))
		Me.PAMtxtMailingAddress.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PAMtxtMailingAddress.Location = New System.Drawing.Point(72, 16)
		Me.PAMtxtMailingAddress.Name = "PAMtxtMailingAddress"
		Me.PAMtxtMailingAddress.Size = New System.Drawing.Size(289, 22)
		Me.PAMtxtMailingAddress.TabIndex = 22
		Me.PAMtxtMailingAddress.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'PAMlblMailingZip
		'
		Me.PAMlblMailingZip.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PAMlblMailingZip.ForeColor = System.Drawing.SystemColors.ControlText
		Me.PAMlblMailingZip.Location = New System.Drawing.Point(240, 40)
		Me.PAMlblMailingZip.Name = "PAMlblMailingZip"
		Me.PAMlblMailingZip.Size = New System.Drawing.Size(32, 23)
		Me.PAMlblMailingZip.TabIndex = 14
		Me.PAMlblMailingZip.Text = "Zip"
		Me.PAMlblMailingZip.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'PAMlblMailingState
		'
		Me.PAMlblMailingState.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PAMlblMailingState.ForeColor = System.Drawing.SystemColors.ControlText
		Me.PAMlblMailingState.Location = New System.Drawing.Point(168, 40)
		Me.PAMlblMailingState.Name = "PAMlblMailingState"
		Me.PAMlblMailingState.Size = New System.Drawing.Size(40, 23)
		Me.PAMlblMailingState.TabIndex = 13
		Me.PAMlblMailingState.Text = "State"
		Me.PAMlblMailingState.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'PAMlblMailingCity
		'
		Me.PAMlblMailingCity.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PAMlblMailingCity.ForeColor = System.Drawing.SystemColors.ControlText
		Me.PAMlblMailingCity.Location = New System.Drawing.Point(8, 40)
		Me.PAMlblMailingCity.Name = "PAMlblMailingCity"
		Me.PAMlblMailingCity.Size = New System.Drawing.Size(32, 23)
		Me.PAMlblMailingCity.TabIndex = 12
		Me.PAMlblMailingCity.Text = "City"
		Me.PAMlblMailingCity.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'PAMlblMailingAddress
		'
		Me.PAMlblMailingAddress.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PAMlblMailingAddress.ForeColor = System.Drawing.SystemColors.ControlText
		Me.PAMlblMailingAddress.Location = New System.Drawing.Point(8, 16)
		Me.PAMlblMailingAddress.Name = "PAMlblMailingAddress"
		Me.PAMlblMailingAddress.Size = New System.Drawing.Size(64, 23)
		Me.PAMlblMailingAddress.TabIndex = 11
		Me.PAMlblMailingAddress.Text = "Address"
		Me.PAMlblMailingAddress.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'PAMpnlStreetAddress
		'
		Me.PAMpnlStreetAddress.Controls.Add(Me.PAMgbxStreetAddress)
		Me.PAMpnlStreetAddress.Dock = System.Windows.Forms.DockStyle.Left
		Me.PAMpnlStreetAddress.Location = New System.Drawing.Point(0, 0)
		Me.PAMpnlStreetAddress.Name = "PAMpnlStreetAddress"
		Me.PAMpnlStreetAddress.Size = New System.Drawing.Size(367, 69)
		Me.PAMpnlStreetAddress.TabIndex = 0
		'
		'PAMgbxStreetAddress
		'
		Me.PAMgbxStreetAddress.Controls.Add(Me.PAMtxtStreetZip)
		Me.PAMgbxStreetAddress.Controls.Add(Me.PAMtxtStreetState)
		Me.PAMgbxStreetAddress.Controls.Add(Me.PAMtxtStreetCity)
		Me.PAMgbxStreetAddress.Controls.Add(Me.PAMtxtStreetAddress)
		Me.PAMgbxStreetAddress.Controls.Add(Me.PAMlblStreetZip)
		Me.PAMgbxStreetAddress.Controls.Add(Me.PAMlblStreetState)
		Me.PAMgbxStreetAddress.Controls.Add(Me.PAMlblStreetCity)
		Me.PAMgbxStreetAddress.Controls.Add(Me.PAMlblStreetAddress)
		Me.PAMgbxStreetAddress.Dock = System.Windows.Forms.DockStyle.Fill
		Me.PAMgbxStreetAddress.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
		Me.PAMgbxStreetAddress.ForeColor = System.Drawing.Color.Navy
		Me.PAMgbxStreetAddress.Location = New System.Drawing.Point(0, 0)
		Me.PAMgbxStreetAddress.Name = "PAMgbxStreetAddress"
		Me.PAMgbxStreetAddress.Size = New System.Drawing.Size(367, 69)
		Me.PAMgbxStreetAddress.TabIndex = 1
		Me.PAMgbxStreetAddress.TabStop = False
		Me.PAMgbxStreetAddress.Text = "Property Street Address"
		'
		'PAMtxtStreetZip
		'
		Me.PAMtxtStreetZip.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_PROPERTY2, "tbl_PROPERTY.PROPERTY_ZIP", True))
		Me.PAMtxtStreetZip.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PAMtxtStreetZip.Location = New System.Drawing.Point(272, 40)
		Me.PAMtxtStreetZip.Name = "PAMtxtStreetZip"
		Me.PAMtxtStreetZip.Size = New System.Drawing.Size(88, 22)
		Me.PAMtxtStreetZip.TabIndex = 21
		Me.PAMtxtStreetZip.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'PAMtxtStreetState
		'
		Me.PAMtxtStreetState.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_PROPERTY2, "tbl_PROPERTY.PROPERTY_STATE", True))
		Me.PAMtxtStreetState.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PAMtxtStreetState.Location = New System.Drawing.Point(208, 40)
		Me.PAMtxtStreetState.Name = "PAMtxtStreetState"
		Me.PAMtxtStreetState.Size = New System.Drawing.Size(32, 22)
		Me.PAMtxtStreetState.TabIndex = 20
		Me.PAMtxtStreetState.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'PAMtxtStreetCity
		'
		Me.PAMtxtStreetCity.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_PROPERTY2, "tbl_PROPERTY.PROPERTY_CITY", True))
		Me.PAMtxtStreetCity.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PAMtxtStreetCity.Location = New System.Drawing.Point(40, 40)
		Me.PAMtxtStreetCity.Name = "PAMtxtStreetCity"
		Me.PAMtxtStreetCity.Size = New System.Drawing.Size(128, 22)
		Me.PAMtxtStreetCity.TabIndex = 19
		Me.PAMtxtStreetCity.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'PAMtxtStreetAddress
		'
		Me.PAMtxtStreetAddress.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_PROPERTY2, "tbl_PROPERTY.PROPERTY_ADDRESS", True))
		Me.PAMtxtStreetAddress.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PAMtxtStreetAddress.Location = New System.Drawing.Point(72, 16)
		Me.PAMtxtStreetAddress.Name = "PAMtxtStreetAddress"
		Me.PAMtxtStreetAddress.Size = New System.Drawing.Size(288, 22)
		Me.PAMtxtStreetAddress.TabIndex = 18
		Me.PAMtxtStreetAddress.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'PAMlblStreetZip
		'
		Me.PAMlblStreetZip.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PAMlblStreetZip.ForeColor = System.Drawing.SystemColors.ControlText
		Me.PAMlblStreetZip.Location = New System.Drawing.Point(240, 40)
		Me.PAMlblStreetZip.Name = "PAMlblStreetZip"
		Me.PAMlblStreetZip.Size = New System.Drawing.Size(32, 23)
		Me.PAMlblStreetZip.TabIndex = 14
		Me.PAMlblStreetZip.Text = "Zip"
		Me.PAMlblStreetZip.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'PAMlblStreetState
		'
		Me.PAMlblStreetState.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PAMlblStreetState.ForeColor = System.Drawing.SystemColors.ControlText
		Me.PAMlblStreetState.Location = New System.Drawing.Point(168, 40)
		Me.PAMlblStreetState.Name = "PAMlblStreetState"
		Me.PAMlblStreetState.Size = New System.Drawing.Size(40, 23)
		Me.PAMlblStreetState.TabIndex = 13
		Me.PAMlblStreetState.Text = "State"
		Me.PAMlblStreetState.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'PAMlblStreetCity
		'
		Me.PAMlblStreetCity.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PAMlblStreetCity.ForeColor = System.Drawing.SystemColors.ControlText
		Me.PAMlblStreetCity.Location = New System.Drawing.Point(8, 40)
		Me.PAMlblStreetCity.Name = "PAMlblStreetCity"
		Me.PAMlblStreetCity.Size = New System.Drawing.Size(32, 23)
		Me.PAMlblStreetCity.TabIndex = 12
		Me.PAMlblStreetCity.Text = "City"
		Me.PAMlblStreetCity.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'PAMlblStreetAddress
		'
		Me.PAMlblStreetAddress.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PAMlblStreetAddress.ForeColor = System.Drawing.SystemColors.ControlText
		Me.PAMlblStreetAddress.Location = New System.Drawing.Point(8, 16)
		Me.PAMlblStreetAddress.Name = "PAMlblStreetAddress"
		Me.PAMlblStreetAddress.Size = New System.Drawing.Size(64, 23)
		Me.PAMlblStreetAddress.TabIndex = 11
		Me.PAMlblStreetAddress.Text = "Address"
		Me.PAMlblStreetAddress.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'PAMpnlCommon
		'
		Me.PAMpnlCommon.Controls.Add(Me.PAMgbxCommonInfo)
		Me.PAMpnlCommon.Dock = System.Windows.Forms.DockStyle.Top
		Me.PAMpnlCommon.Location = New System.Drawing.Point(0, 0)
		Me.PAMpnlCommon.Name = "PAMpnlCommon"
		Me.PAMpnlCommon.Size = New System.Drawing.Size(734, 121)
		Me.PAMpnlCommon.TabIndex = 0
		'
		'PAMgbxCommonInfo
		'
		Me.PAMgbxCommonInfo.Controls.Add(Me.lblDataCourtID)
		Me.PAMgbxCommonInfo.Controls.Add(Me.radClearCourt)
		Me.PAMgbxCommonInfo.Controls.Add(Me.lblCourtFullName)
		Me.PAMgbxCommonInfo.Controls.Add(Me.cboCourtID)
		Me.PAMgbxCommonInfo.Controls.Add(Me.lblCourtID)
		Me.PAMgbxCommonInfo.Controls.Add(Me.PAMtxtDailyRate)
		Me.PAMgbxCommonInfo.Controls.Add(Me.PAMlblDailyRate)
		Me.PAMgbxCommonInfo.Controls.Add(Me.PAMlblPropertyBillingCodeData)
		Me.PAMgbxCommonInfo.Controls.Add(Me.PAMlblBillingNameData)
		Me.PAMgbxCommonInfo.Controls.Add(Me.PAMbtnSaveDate)
		Me.PAMgbxCommonInfo.Controls.Add(Me.PAMlblRenewalDateData)
		Me.PAMgbxCommonInfo.Controls.Add(Me.PAMlblEffectiveDateData)
		Me.PAMgbxCommonInfo.Controls.Add(Me.PAMlblInactiveData)
		Me.PAMgbxCommonInfo.Controls.Add(Me.PAMchkInactive)
		Me.PAMgbxCommonInfo.Controls.Add(Me.PAMbtnAddBilling)
		Me.PAMgbxCommonInfo.Controls.Add(Me.PAMlblPropertyBillingNameData)
		Me.PAMgbxCommonInfo.Controls.Add(Me.PAMcboBillingName)
		Me.PAMgbxCommonInfo.Controls.Add(Me.PAMtxtPropertyName)
		Me.PAMgbxCommonInfo.Controls.Add(Me.PAMtxtBaseRate)
		Me.PAMgbxCommonInfo.Controls.Add(Me.PAMdtpRenewal)
		Me.PAMgbxCommonInfo.Controls.Add(Me.PAMdtpEffective)
		Me.PAMgbxCommonInfo.Controls.Add(Me.PAMlblBillingName)
		Me.PAMgbxCommonInfo.Controls.Add(Me.PAMlblRenewalDate)
		Me.PAMgbxCommonInfo.Controls.Add(Me.PAMlblEffectiveDate)
		Me.PAMgbxCommonInfo.Controls.Add(Me.PAMlblPropertyName)
		Me.PAMgbxCommonInfo.Controls.Add(Me.PAMlblBaseRate)
		Me.PAMgbxCommonInfo.Controls.Add(Me.PAMtxtPhone)
		Me.PAMgbxCommonInfo.Controls.Add(Me.PAMlblPhone)
		Me.PAMgbxCommonInfo.Controls.Add(Me.PAMlblFax)
		Me.PAMgbxCommonInfo.Controls.Add(Me.PAMtxtFax)
		Me.PAMgbxCommonInfo.Dock = System.Windows.Forms.DockStyle.Fill
		Me.PAMgbxCommonInfo.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
		Me.PAMgbxCommonInfo.ForeColor = System.Drawing.Color.Navy
		Me.PAMgbxCommonInfo.Location = New System.Drawing.Point(0, 0)
		Me.PAMgbxCommonInfo.Name = "PAMgbxCommonInfo"
		Me.PAMgbxCommonInfo.Size = New System.Drawing.Size(734, 121)
		Me.PAMgbxCommonInfo.TabIndex = 0
		Me.PAMgbxCommonInfo.TabStop = False
		Me.PAMgbxCommonInfo.Text = "Property Information"
		'
		'lblDataCourtID
		'
		Me.lblDataCourtID.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_PROPERTY2, "tbl_PROPERTY.PROPERTY_COURT", True))
		Me.lblDataCourtID.Location = New System.Drawing.Point(20, 20)
		Me.lblDataCourtID.Name = "lblDataCourtID"
		Me.lblDataCourtID.Size = New System.Drawing.Size(0, 0)
		Me.lblDataCourtID.TabIndex = 85
		'
		'radClearCourt
		'
		Me.radClearCourt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.radClearCourt.ForeColor = System.Drawing.SystemColors.ControlText
		Me.radClearCourt.Location = New System.Drawing.Point(376, 88)
		Me.radClearCourt.Name = "radClearCourt"
		Me.radClearCourt.Size = New System.Drawing.Size(96, 27)
		Me.radClearCourt.TabIndex = 84
		Me.radClearCourt.Text = "Clear Court"
		'
		'lblCourtFullName
		'
		Me.lblCourtFullName.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_COURT1.tbl_COURT, "COURT_NAME", True))
		Me.lblCourtFullName.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
		Me.lblCourtFullName.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblCourtFullName.Location = New System.Drawing.Point(222, 75)
		Me.lblCourtFullName.Name = "lblCourtFullName"
		Me.lblCourtFullName.Size = New System.Drawing.Size(146, 40)
		Me.lblCourtFullName.TabIndex = 83
		Me.lblCourtFullName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'DS_tbl_COURT1
		'
		Me.DS_tbl_COURT1.DataSetName = "DS_tbl_COURT"
		Me.DS_tbl_COURT1.Locale = New System.Globalization.CultureInfo("en-US")
		Me.DS_tbl_COURT1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
		'
		'cboCourtID
		'
		Me.cboCourtID.DataSource = Me.DS_tbl_COURT1.tbl_COURT
		Me.cboCourtID.DisplayMember = "COURT_CODE"
		Me.cboCourtID.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cboCourtID.Location = New System.Drawing.Point(264, 48)
		Me.cboCourtID.Name = "cboCourtID"
		Me.cboCourtID.Size = New System.Drawing.Size(104, 24)
		Me.cboCourtID.TabIndex = 10
		'
		'lblCourtID
		'
		Me.lblCourtID.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblCourtID.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblCourtID.Location = New System.Drawing.Point(222, 48)
		Me.lblCourtID.Name = "lblCourtID"
		Me.lblCourtID.Size = New System.Drawing.Size(40, 23)
		Me.lblCourtID.TabIndex = 82
		Me.lblCourtID.Text = "Court"
		Me.lblCourtID.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'PAMtxtDailyRate
		'
		Me.PAMtxtDailyRate.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_PROPERTY2, "tbl_PROPERTY.PROPERTY_DAILY_RATE", True, System.Windows.Forms.DataSourceUpdateMode.OnValidation, Nothing, "C2"))
		Me.PAMtxtDailyRate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PAMtxtDailyRate.Location = New System.Drawing.Point(576, 64)
		Me.PAMtxtDailyRate.Name = "PAMtxtDailyRate"
		Me.PAMtxtDailyRate.Size = New System.Drawing.Size(56, 22)
		Me.PAMtxtDailyRate.TabIndex = 14
		Me.PAMtxtDailyRate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'PAMlblDailyRate
		'
		Me.PAMlblDailyRate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PAMlblDailyRate.ForeColor = System.Drawing.SystemColors.ControlText
		Me.PAMlblDailyRate.Location = New System.Drawing.Point(504, 64)
		Me.PAMlblDailyRate.Name = "PAMlblDailyRate"
		Me.PAMlblDailyRate.Size = New System.Drawing.Size(72, 23)
		Me.PAMlblDailyRate.TabIndex = 80
		Me.PAMlblDailyRate.Text = "Daily Rate"
		Me.PAMlblDailyRate.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'PAMlblPropertyBillingCodeData
		'
		Me.PAMlblPropertyBillingCodeData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_PROPERTY2, "tbl_PROPERTY.PROPERTY_BILLING_CODE", True))
		Me.PAMlblPropertyBillingCodeData.Location = New System.Drawing.Point(20, 20)
		Me.PAMlblPropertyBillingCodeData.Name = "PAMlblPropertyBillingCodeData"
		Me.PAMlblPropertyBillingCodeData.Size = New System.Drawing.Size(0, 0)
		Me.PAMlblPropertyBillingCodeData.TabIndex = 78
		'
		'PAMlblBillingNameData
		'
		Me.PAMlblBillingNameData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_BILLING1.tbl_BILLING, "BILLING_NAME", True))
		Me.PAMlblBillingNameData.Location = New System.Drawing.Point(20, 20)
		Me.PAMlblBillingNameData.Name = "PAMlblBillingNameData"
		Me.PAMlblBillingNameData.Size = New System.Drawing.Size(0, 0)
		Me.PAMlblBillingNameData.TabIndex = 77
		'
		'DS_tbl_BILLING1
		'
		Me.DS_tbl_BILLING1.DataSetName = "DS_tbl_BILLING"
		Me.DS_tbl_BILLING1.Locale = New System.Globalization.CultureInfo("en-US")
		Me.DS_tbl_BILLING1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
		'
		'PAMbtnSaveDate
		'
		Me.PAMbtnSaveDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PAMbtnSaveDate.Location = New System.Drawing.Point(640, 64)
		Me.PAMbtnSaveDate.Name = "PAMbtnSaveDate"
		Me.PAMbtnSaveDate.Size = New System.Drawing.Size(88, 22)
		Me.PAMbtnSaveDate.TabIndex = 17
		Me.PAMbtnSaveDate.Text = "Save Dates"
		'
		'PAMlblRenewalDateData
		'
		Me.PAMlblRenewalDateData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_PROPERTY2, "tbl_PROPERTY.PROPERTY_RENEWAL_DATE", True))
		Me.PAMlblRenewalDateData.Location = New System.Drawing.Point(20, 20)
		Me.PAMlblRenewalDateData.Name = "PAMlblRenewalDateData"
		Me.PAMlblRenewalDateData.Size = New System.Drawing.Size(0, 0)
		Me.PAMlblRenewalDateData.TabIndex = 75
		'
		'PAMlblEffectiveDateData
		'
		Me.PAMlblEffectiveDateData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_PROPERTY2, "tbl_PROPERTY.PROPERTY_EFFECTIVE_DATE", True))
		Me.PAMlblEffectiveDateData.Location = New System.Drawing.Point(20, 20)
		Me.PAMlblEffectiveDateData.Name = "PAMlblEffectiveDateData"
		Me.PAMlblEffectiveDateData.Size = New System.Drawing.Size(0, 0)
		Me.PAMlblEffectiveDateData.TabIndex = 74
		'
		'PAMlblInactiveData
		'
		Me.PAMlblInactiveData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_PROPERTY2, "tbl_PROPERTY.PROPERTY_INACTIVE", True))
		Me.PAMlblInactiveData.Location = New System.Drawing.Point(20, 20)
		Me.PAMlblInactiveData.Name = "PAMlblInactiveData"
		Me.PAMlblInactiveData.Size = New System.Drawing.Size(0, 0)
		Me.PAMlblInactiveData.TabIndex = 73
		'
		'PAMchkInactive
		'
		Me.PAMchkInactive.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PAMchkInactive.ForeColor = System.Drawing.SystemColors.ControlText
		Me.PAMchkInactive.Location = New System.Drawing.Point(640, 92)
		Me.PAMchkInactive.Name = "PAMchkInactive"
		Me.PAMchkInactive.Size = New System.Drawing.Size(88, 20)
		Me.PAMchkInactive.TabIndex = 18
		Me.PAMchkInactive.TabStop = False
		Me.PAMchkInactive.Text = "Inactive"
		Me.PAMchkInactive.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'PAMbtnAddBilling
		'
		Me.PAMbtnAddBilling.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PAMbtnAddBilling.ForeColor = System.Drawing.Color.Navy
		Me.PAMbtnAddBilling.Location = New System.Drawing.Point(179, 49)
		Me.PAMbtnAddBilling.Name = "PAMbtnAddBilling"
		Me.PAMbtnAddBilling.Size = New System.Drawing.Size(40, 23)
		Me.PAMbtnAddBilling.TabIndex = 10
		Me.PAMbtnAddBilling.Text = "Add"
		'
		'PAMlblPropertyBillingNameData
		'
		Me.PAMlblPropertyBillingNameData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_PROPERTY2, "tbl_PROPERTY.PROPERTY_BILLING_NAME", True))
		Me.PAMlblPropertyBillingNameData.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
		Me.PAMlblPropertyBillingNameData.ForeColor = System.Drawing.SystemColors.ControlText
		Me.PAMlblPropertyBillingNameData.Location = New System.Drawing.Point(8, 75)
		Me.PAMlblPropertyBillingNameData.Name = "PAMlblPropertyBillingNameData"
		Me.PAMlblPropertyBillingNameData.Size = New System.Drawing.Size(211, 40)
		Me.PAMlblPropertyBillingNameData.TabIndex = 70
		Me.PAMlblPropertyBillingNameData.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'PAMcboBillingName
		'
		Me.PAMcboBillingName.DataSource = Me.DS_tbl_BILLING1.tbl_BILLING
		Me.PAMcboBillingName.DisplayMember = "BILLING_NAME"
		Me.PAMcboBillingName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PAMcboBillingName.Location = New System.Drawing.Point(56, 48)
		Me.PAMcboBillingName.Name = "PAMcboBillingName"
		Me.PAMcboBillingName.Size = New System.Drawing.Size(117, 24)
		Me.PAMcboBillingName.TabIndex = 9
		'
		'PAMtxtPropertyName
		'
		Me.PAMtxtPropertyName.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_PROPERTY2, "tbl_PROPERTY.PROPERTY_NAME", True))
		Me.PAMtxtPropertyName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PAMtxtPropertyName.Location = New System.Drawing.Point(119, 20)
		Me.PAMtxtPropertyName.Name = "PAMtxtPropertyName"
		Me.PAMtxtPropertyName.Size = New System.Drawing.Size(249, 22)
		Me.PAMtxtPropertyName.TabIndex = 8
		Me.PAMtxtPropertyName.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'PAMtxtBaseRate
		'
		Me.PAMtxtBaseRate.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_PROPERTY2, "tbl_PROPERTY.PROPERTY_HOURLY_RATE", True, System.Windows.Forms.DataSourceUpdateMode.OnValidation, Nothing, "C2"))
		Me.PAMtxtBaseRate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PAMtxtBaseRate.Location = New System.Drawing.Point(448, 64)
		Me.PAMtxtBaseRate.Name = "PAMtxtBaseRate"
		Me.PAMtxtBaseRate.Size = New System.Drawing.Size(56, 22)
		Me.PAMtxtBaseRate.TabIndex = 13
		Me.PAMtxtBaseRate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'PAMdtpRenewal
		'
		Me.PAMdtpRenewal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PAMdtpRenewal.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
		Me.PAMdtpRenewal.Location = New System.Drawing.Point(640, 40)
		Me.PAMdtpRenewal.Name = "PAMdtpRenewal"
		Me.PAMdtpRenewal.Size = New System.Drawing.Size(88, 20)
		Me.PAMdtpRenewal.TabIndex = 16
		'
		'PAMdtpEffective
		'
		Me.PAMdtpEffective.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PAMdtpEffective.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
		Me.PAMdtpEffective.Location = New System.Drawing.Point(640, 16)
		Me.PAMdtpEffective.Name = "PAMdtpEffective"
		Me.PAMdtpEffective.Size = New System.Drawing.Size(88, 20)
		Me.PAMdtpEffective.TabIndex = 15
		'
		'PAMlblBillingName
		'
		Me.PAMlblBillingName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PAMlblBillingName.ForeColor = System.Drawing.SystemColors.ControlText
		Me.PAMlblBillingName.Location = New System.Drawing.Point(8, 48)
		Me.PAMlblBillingName.Name = "PAMlblBillingName"
		Me.PAMlblBillingName.Size = New System.Drawing.Size(48, 23)
		Me.PAMlblBillingName.TabIndex = 63
		Me.PAMlblBillingName.Text = "Billing"
		Me.PAMlblBillingName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'PAMlblRenewalDate
		'
		Me.PAMlblRenewalDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PAMlblRenewalDate.ForeColor = System.Drawing.SystemColors.ControlText
		Me.PAMlblRenewalDate.Location = New System.Drawing.Point(544, 40)
		Me.PAMlblRenewalDate.Name = "PAMlblRenewalDate"
		Me.PAMlblRenewalDate.Size = New System.Drawing.Size(96, 23)
		Me.PAMlblRenewalDate.TabIndex = 61
		Me.PAMlblRenewalDate.Text = "Renewal Date"
		Me.PAMlblRenewalDate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'PAMlblEffectiveDate
		'
		Me.PAMlblEffectiveDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PAMlblEffectiveDate.ForeColor = System.Drawing.SystemColors.ControlText
		Me.PAMlblEffectiveDate.Location = New System.Drawing.Point(544, 16)
		Me.PAMlblEffectiveDate.Name = "PAMlblEffectiveDate"
		Me.PAMlblEffectiveDate.Size = New System.Drawing.Size(96, 23)
		Me.PAMlblEffectiveDate.TabIndex = 60
		Me.PAMlblEffectiveDate.Text = "Effective Date"
		Me.PAMlblEffectiveDate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'PAMlblPropertyName
		'
		Me.PAMlblPropertyName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PAMlblPropertyName.ForeColor = System.Drawing.SystemColors.ControlText
		Me.PAMlblPropertyName.Location = New System.Drawing.Point(8, 21)
		Me.PAMlblPropertyName.Name = "PAMlblPropertyName"
		Me.PAMlblPropertyName.Size = New System.Drawing.Size(103, 23)
		Me.PAMlblPropertyName.TabIndex = 59
		Me.PAMlblPropertyName.Text = "Property Name"
		'
		'PAMlblBaseRate
		'
		Me.PAMlblBaseRate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PAMlblBaseRate.ForeColor = System.Drawing.SystemColors.ControlText
		Me.PAMlblBaseRate.Location = New System.Drawing.Point(376, 64)
		Me.PAMlblBaseRate.Name = "PAMlblBaseRate"
		Me.PAMlblBaseRate.Size = New System.Drawing.Size(72, 23)
		Me.PAMlblBaseRate.TabIndex = 58
		Me.PAMlblBaseRate.Text = "Base Rate"
		Me.PAMlblBaseRate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'PAMtxtPhone
		'
		Me.PAMtxtPhone.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_PROPERTY2, "tbl_PROPERTY.PROPERTY_PHONE", True))
		Me.PAMtxtPhone.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PAMtxtPhone.Location = New System.Drawing.Point(424, 16)
		Me.PAMtxtPhone.Name = "PAMtxtPhone"
		Me.PAMtxtPhone.Size = New System.Drawing.Size(112, 22)
		Me.PAMtxtPhone.TabIndex = 11
		Me.PAMtxtPhone.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'PAMlblPhone
		'
		Me.PAMlblPhone.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PAMlblPhone.ForeColor = System.Drawing.SystemColors.ControlText
		Me.PAMlblPhone.Location = New System.Drawing.Point(376, 16)
		Me.PAMlblPhone.Name = "PAMlblPhone"
		Me.PAMlblPhone.Size = New System.Drawing.Size(48, 23)
		Me.PAMlblPhone.TabIndex = 54
		Me.PAMlblPhone.Text = "Phone"
		Me.PAMlblPhone.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'PAMlblFax
		'
		Me.PAMlblFax.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PAMlblFax.ForeColor = System.Drawing.SystemColors.ControlText
		Me.PAMlblFax.Location = New System.Drawing.Point(376, 40)
		Me.PAMlblFax.Name = "PAMlblFax"
		Me.PAMlblFax.Size = New System.Drawing.Size(48, 23)
		Me.PAMlblFax.TabIndex = 55
		Me.PAMlblFax.Text = "Fax"
		Me.PAMlblFax.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'PAMtxtFax
		'
		Me.PAMtxtFax.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_PROPERTY2, "tbl_PROPERTY.PROPERTY_FAX", True))
		Me.PAMtxtFax.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PAMtxtFax.Location = New System.Drawing.Point(424, 40)
		Me.PAMtxtFax.Name = "PAMtxtFax"
		Me.PAMtxtFax.Size = New System.Drawing.Size(112, 22)
		Me.PAMtxtFax.TabIndex = 12
		Me.PAMtxtFax.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'DS_IP1
		'
		Me.DS_IP1.DataSetName = "DS_IP"
		Me.DS_IP1.Locale = New System.Globalization.CultureInfo("en-US")
		Me.DS_IP1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
		'
		'PAMpnlBase2
		'
		Me.PAMpnlBase2.Controls.Add(Me.PAMtxtAccountNumber)
		Me.PAMpnlBase2.Controls.Add(Me.PAMcboCompany)
		Me.PAMpnlBase2.Controls.Add(Me.PAMlblCompany)
		Me.PAMpnlBase2.Controls.Add(Me.PAMbtnAddNew)
		Me.PAMpnlBase2.Controls.Add(Me.PAMbtnDetails)
		Me.PAMpnlBase2.Controls.Add(Me.PAMbtnCancel)
		Me.PAMpnlBase2.Controls.Add(Me.PAMbtnApply)
		Me.PAMpnlBase2.Dock = System.Windows.Forms.DockStyle.Fill
		Me.PAMpnlBase2.Location = New System.Drawing.Point(0, 464)
		Me.PAMpnlBase2.Name = "PAMpnlBase2"
		Me.PAMpnlBase2.Size = New System.Drawing.Size(742, 38)
		Me.PAMpnlBase2.TabIndex = 3
		'
		'PAMtxtAccountNumber
		'
		Me.PAMtxtAccountNumber.BackColor = System.Drawing.SystemColors.Control
		Me.PAMtxtAccountNumber.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.PAMtxtAccountNumber.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_PROPERTY2, "tbl_PROPERTY.PROPERTY_ACCOUNT_NUMBER", True))
		Me.PAMtxtAccountNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PAMtxtAccountNumber.ForeColor = System.Drawing.Color.DarkGreen
		Me.PAMtxtAccountNumber.Location = New System.Drawing.Point(172, 12)
		Me.PAMtxtAccountNumber.Name = "PAMtxtAccountNumber"
		Me.PAMtxtAccountNumber.Size = New System.Drawing.Size(192, 15)
		Me.PAMtxtAccountNumber.TabIndex = 11
		Me.PAMtxtAccountNumber.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'PAMcboCompany
		'
		Me.PAMcboCompany.DataSource = Me.DS_Company1.tbl_COMPANY_INFO
		Me.PAMcboCompany.DisplayMember = "COMPANY_NAME"
		Me.PAMcboCompany.Location = New System.Drawing.Point(372, 11)
		Me.PAMcboCompany.Name = "PAMcboCompany"
		Me.PAMcboCompany.Size = New System.Drawing.Size(196, 21)
		Me.PAMcboCompany.TabIndex = 10
		'
		'DS_Company1
		'
		Me.DS_Company1.DataSetName = "DS_Company"
		Me.DS_Company1.Locale = New System.Globalization.CultureInfo("en-US")
		Me.DS_Company1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
		'
		'PAMlblCompany
		'
		Me.PAMlblCompany.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_PROPERTY2, "tbl_PROPERTY.PROPERTY_COMPANY", True))
		Me.PAMlblCompany.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PAMlblCompany.ForeColor = System.Drawing.Color.DarkGreen
		Me.PAMlblCompany.Location = New System.Drawing.Point(20, 20)
		Me.PAMlblCompany.Name = "PAMlblCompany"
		Me.PAMlblCompany.Size = New System.Drawing.Size(0, 0)
		Me.PAMlblCompany.TabIndex = 9
		Me.PAMlblCompany.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'PAMbtnAddNew
		'
		Me.PAMbtnAddNew.ForeColor = System.Drawing.Color.Navy
		Me.PAMbtnAddNew.Location = New System.Drawing.Point(93, 7)
		Me.PAMbtnAddNew.Name = "PAMbtnAddNew"
		Me.PAMbtnAddNew.Size = New System.Drawing.Size(75, 26)
		Me.PAMbtnAddNew.TabIndex = 7
		Me.PAMbtnAddNew.Text = "Add New"
		'
		'PAMbtnDetails
		'
		Me.PAMbtnDetails.ForeColor = System.Drawing.Color.Navy
		Me.PAMbtnDetails.Location = New System.Drawing.Point(12, 6)
		Me.PAMbtnDetails.Name = "PAMbtnDetails"
		Me.PAMbtnDetails.Size = New System.Drawing.Size(75, 26)
		Me.PAMbtnDetails.TabIndex = 6
		Me.PAMbtnDetails.Text = "View Details"
		'
		'PAMbtnCancel
		'
		Me.PAMbtnCancel.ForeColor = System.Drawing.Color.Navy
		Me.PAMbtnCancel.Image = CType(resources.GetObject("PAMbtnCancel.Image"), System.Drawing.Image)
		Me.PAMbtnCancel.ImageAlign = System.Drawing.ContentAlignment.TopCenter
		Me.PAMbtnCancel.Location = New System.Drawing.Point(574, 6)
		Me.PAMbtnCancel.Name = "PAMbtnCancel"
		Me.PAMbtnCancel.Size = New System.Drawing.Size(75, 26)
		Me.PAMbtnCancel.TabIndex = 5
		Me.PAMbtnCancel.Text = " Close"
		Me.PAMbtnCancel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.PAMbtnCancel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
		'
		'PAMbtnApply
		'
		Me.PAMbtnApply.Enabled = False
		Me.PAMbtnApply.ForeColor = System.Drawing.Color.Navy
		Me.PAMbtnApply.Image = CType(resources.GetObject("PAMbtnApply.Image"), System.Drawing.Image)
		Me.PAMbtnApply.Location = New System.Drawing.Point(655, 6)
		Me.PAMbtnApply.Name = "PAMbtnApply"
		Me.PAMbtnApply.Size = New System.Drawing.Size(75, 26)
		Me.PAMbtnApply.TabIndex = 4
		Me.PAMbtnApply.Text = "Apply"
		Me.PAMbtnApply.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.PAMbtnApply.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
		'
		'OleDbConnection1
		'
		Me.OleDbConnection1.ConnectionString = resources.GetString("OleDbConnection1.ConnectionString")
		'
		'DA_tbl_PROPERTY
		'
		Me.DA_tbl_PROPERTY.DeleteCommand = Me.OleDbDeleteCommand1
		Me.DA_tbl_PROPERTY.InsertCommand = Me.OleDbInsertCommand1
		Me.DA_tbl_PROPERTY.SelectCommand = Me.OleDbSelectCommand1
		Me.DA_tbl_PROPERTY.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_PROPERTY", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("PROPERTY_ACCOUNT_NUMBER", "PROPERTY_ACCOUNT_NUMBER"), New System.Data.Common.DataColumnMapping("PROPERTY_ADDRESS", "PROPERTY_ADDRESS"), New System.Data.Common.DataColumnMapping("PROPERTY_BILLING_CODE", "PROPERTY_BILLING_CODE"), New System.Data.Common.DataColumnMapping("PROPERTY_BILLING_NAME", "PROPERTY_BILLING_NAME"), New System.Data.Common.DataColumnMapping("PROPERTY_CITY", "PROPERTY_CITY"), New System.Data.Common.DataColumnMapping("PROPERTY_COMMENTS", "PROPERTY_COMMENTS"), New System.Data.Common.DataColumnMapping("PROPERTY_CONTRACT_TYPE", "PROPERTY_CONTRACT_TYPE"), New System.Data.Common.DataColumnMapping("PROPERTY_COURT", "PROPERTY_COURT"), New System.Data.Common.DataColumnMapping("PROPERTY_DAILY_RATE", "PROPERTY_DAILY_RATE"), New System.Data.Common.DataColumnMapping("PROPERTY_DESCRIPTION", "PROPERTY_DESCRIPTION"), New System.Data.Common.DataColumnMapping("PROPERTY_EFFECTIVE_DATE", "PROPERTY_EFFECTIVE_DATE"), New System.Data.Common.DataColumnMapping("PROPERTY_FAX", "PROPERTY_FAX"), New System.Data.Common.DataColumnMapping("PROPERTY_HOURLY_RATE", "PROPERTY_HOURLY_RATE"), New System.Data.Common.DataColumnMapping("PROPERTY_INACTIVE", "PROPERTY_INACTIVE"), New System.Data.Common.DataColumnMapping("PROPERTY_MAILING_ADDRESS", "PROPERTY_MAILING_ADDRESS"), New System.Data.Common.DataColumnMapping("PROPERTY_MAILING_CITY", "PROPERTY_MAILING_CITY"), New System.Data.Common.DataColumnMapping("PROPERTY_MAILING_STATE", "PROPERTY_MAILING_STATE"), New System.Data.Common.DataColumnMapping("PROPERTY_MAILING_ZIP", "PROPERTY_MAILING_ZIP"), New System.Data.Common.DataColumnMapping("PROPERTY_NAME", "PROPERTY_NAME"), New System.Data.Common.DataColumnMapping("PROPERTY_OWNER_ADDRESS", "PROPERTY_OWNER_ADDRESS"), New System.Data.Common.DataColumnMapping("PROPERTY_OWNER_CITY", "PROPERTY_OWNER_CITY"), New System.Data.Common.DataColumnMapping("PROPERTY_OWNER_NAME", "PROPERTY_OWNER_NAME"), New System.Data.Common.DataColumnMapping("PROPERTY_OWNER_PHONE", "PROPERTY_OWNER_PHONE"), New System.Data.Common.DataColumnMapping("PROPERTY_OWNER_STATE", "PROPERTY_OWNER_STATE"), New System.Data.Common.DataColumnMapping("PROPERTY_OWNER_ZIP", "PROPERTY_OWNER_ZIP"), New System.Data.Common.DataColumnMapping("PROPERTY_PHONE", "PROPERTY_PHONE"), New System.Data.Common.DataColumnMapping("PROPERTY_RENEWAL_DATE", "PROPERTY_RENEWAL_DATE"), New System.Data.Common.DataColumnMapping("PROPERTY_STATE", "PROPERTY_STATE"), New System.Data.Common.DataColumnMapping("PROPERTY_ZIP", "PROPERTY_ZIP"), New System.Data.Common.DataColumnMapping("PROPERTY_COMPANY", "PROPERTY_COMPANY")})})
		Me.DA_tbl_PROPERTY.UpdateCommand = Me.OleDbUpdateCommand1
		'
		'OleDbDeleteCommand1
		'
		Me.OleDbDeleteCommand1.CommandText = "DELETE FROM tbl_PROPERTY WHERE (PROPERTY_ACCOUNT_NUMBER = ?)"
		Me.OleDbDeleteCommand1.Connection = Me.OleDbConnection1
		Me.OleDbDeleteCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_PROPERTY_ACCOUNT_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PROPERTY_ACCOUNT_NUMBER", System.Data.DataRowVersion.Original, Nothing)})
		'
		'OleDbInsertCommand1
		'
		Me.OleDbInsertCommand1.CommandText = resources.GetString("OleDbInsertCommand1.CommandText")
		Me.OleDbInsertCommand1.Connection = Me.OleDbConnection1
		Me.OleDbInsertCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("PROPERTY_ACCOUNT_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "PROPERTY_ACCOUNT_NUMBER"), New System.Data.OleDb.OleDbParameter("PROPERTY_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 150, "PROPERTY_ADDRESS"), New System.Data.OleDb.OleDbParameter("PROPERTY_BILLING_CODE", System.Data.OleDb.OleDbType.VarWChar, 50, "PROPERTY_BILLING_CODE"), New System.Data.OleDb.OleDbParameter("PROPERTY_BILLING_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "PROPERTY_BILLING_NAME"), New System.Data.OleDb.OleDbParameter("PROPERTY_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "PROPERTY_CITY"), New System.Data.OleDb.OleDbParameter("PROPERTY_COMMENTS", System.Data.OleDb.OleDbType.VarWChar, 255, "PROPERTY_COMMENTS"), New System.Data.OleDb.OleDbParameter("PROPERTY_CONTRACT_TYPE", System.Data.OleDb.OleDbType.VarWChar, 50, "PROPERTY_CONTRACT_TYPE"), New System.Data.OleDb.OleDbParameter("PROPERTY_COURT", System.Data.OleDb.OleDbType.VarWChar, 50, "PROPERTY_COURT"), New System.Data.OleDb.OleDbParameter("PROPERTY_DAILY_RATE", System.Data.OleDb.OleDbType.Currency, 0, "PROPERTY_DAILY_RATE"), New System.Data.OleDb.OleDbParameter("PROPERTY_DESCRIPTION", System.Data.OleDb.OleDbType.VarWChar, 255, "PROPERTY_DESCRIPTION"), New System.Data.OleDb.OleDbParameter("PROPERTY_EFFECTIVE_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "PROPERTY_EFFECTIVE_DATE"), New System.Data.OleDb.OleDbParameter("PROPERTY_FAX", System.Data.OleDb.OleDbType.VarWChar, 50, "PROPERTY_FAX"), New System.Data.OleDb.OleDbParameter("PROPERTY_HOURLY_RATE", System.Data.OleDb.OleDbType.Currency, 0, "PROPERTY_HOURLY_RATE"), New System.Data.OleDb.OleDbParameter("PROPERTY_INACTIVE", System.Data.OleDb.OleDbType.Boolean, 2, "PROPERTY_INACTIVE"), New System.Data.OleDb.OleDbParameter("PROPERTY_MAILING_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 150, "PROPERTY_MAILING_ADDRESS"), New System.Data.OleDb.OleDbParameter("PROPERTY_MAILING_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "PROPERTY_MAILING_CITY"), New System.Data.OleDb.OleDbParameter("PROPERTY_MAILING_STATE", System.Data.OleDb.OleDbType.VarWChar, 50, "PROPERTY_MAILING_STATE"), New System.Data.OleDb.OleDbParameter("PROPERTY_MAILING_ZIP", System.Data.OleDb.OleDbType.VarWChar, 50, "PROPERTY_MAILING_ZIP"), New System.Data.OleDb.OleDbParameter("PROPERTY_NAME", System.Data.OleDb.OleDbType.VarWChar, 150, "PROPERTY_NAME"), New System.Data.OleDb.OleDbParameter("PROPERTY_OWNER_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 150, "PROPERTY_OWNER_ADDRESS"), New System.Data.OleDb.OleDbParameter("PROPERTY_OWNER_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "PROPERTY_OWNER_CITY"), New System.Data.OleDb.OleDbParameter("PROPERTY_OWNER_NAME", System.Data.OleDb.OleDbType.VarWChar, 150, "PROPERTY_OWNER_NAME"), New System.Data.OleDb.OleDbParameter("PROPERTY_OWNER_PHONE", System.Data.OleDb.OleDbType.VarWChar, 50, "PROPERTY_OWNER_PHONE"), New System.Data.OleDb.OleDbParameter("PROPERTY_OWNER_STATE", System.Data.OleDb.OleDbType.VarWChar, 50, "PROPERTY_OWNER_STATE"), New System.Data.OleDb.OleDbParameter("PROPERTY_OWNER_ZIP", System.Data.OleDb.OleDbType.VarWChar, 50, "PROPERTY_OWNER_ZIP"), New System.Data.OleDb.OleDbParameter("PROPERTY_PHONE", System.Data.OleDb.OleDbType.VarWChar, 50, "PROPERTY_PHONE"), New System.Data.OleDb.OleDbParameter("PROPERTY_RENEWAL_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "PROPERTY_RENEWAL_DATE"), New System.Data.OleDb.OleDbParameter("PROPERTY_STATE", System.Data.OleDb.OleDbType.VarWChar, 50, "PROPERTY_STATE"), New System.Data.OleDb.OleDbParameter("PROPERTY_ZIP", System.Data.OleDb.OleDbType.VarWChar, 50, "PROPERTY_ZIP"), New System.Data.OleDb.OleDbParameter("PROPERTY_COMPANY", System.Data.OleDb.OleDbType.VarWChar, 50, "PROPERTY_COMPANY")})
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
		Me.OleDbUpdateCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("PROPERTY_ACCOUNT_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "PROPERTY_ACCOUNT_NUMBER"), New System.Data.OleDb.OleDbParameter("PROPERTY_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 150, "PROPERTY_ADDRESS"), New System.Data.OleDb.OleDbParameter("PROPERTY_BILLING_CODE", System.Data.OleDb.OleDbType.VarWChar, 50, "PROPERTY_BILLING_CODE"), New System.Data.OleDb.OleDbParameter("PROPERTY_BILLING_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "PROPERTY_BILLING_NAME"), New System.Data.OleDb.OleDbParameter("PROPERTY_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "PROPERTY_CITY"), New System.Data.OleDb.OleDbParameter("PROPERTY_COMMENTS", System.Data.OleDb.OleDbType.VarWChar, 255, "PROPERTY_COMMENTS"), New System.Data.OleDb.OleDbParameter("PROPERTY_CONTRACT_TYPE", System.Data.OleDb.OleDbType.VarWChar, 50, "PROPERTY_CONTRACT_TYPE"), New System.Data.OleDb.OleDbParameter("PROPERTY_COURT", System.Data.OleDb.OleDbType.VarWChar, 50, "PROPERTY_COURT"), New System.Data.OleDb.OleDbParameter("PROPERTY_DAILY_RATE", System.Data.OleDb.OleDbType.Currency, 0, "PROPERTY_DAILY_RATE"), New System.Data.OleDb.OleDbParameter("PROPERTY_DESCRIPTION", System.Data.OleDb.OleDbType.VarWChar, 255, "PROPERTY_DESCRIPTION"), New System.Data.OleDb.OleDbParameter("PROPERTY_EFFECTIVE_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "PROPERTY_EFFECTIVE_DATE"), New System.Data.OleDb.OleDbParameter("PROPERTY_FAX", System.Data.OleDb.OleDbType.VarWChar, 50, "PROPERTY_FAX"), New System.Data.OleDb.OleDbParameter("PROPERTY_HOURLY_RATE", System.Data.OleDb.OleDbType.Currency, 0, "PROPERTY_HOURLY_RATE"), New System.Data.OleDb.OleDbParameter("PROPERTY_INACTIVE", System.Data.OleDb.OleDbType.Boolean, 2, "PROPERTY_INACTIVE"), New System.Data.OleDb.OleDbParameter("PROPERTY_MAILING_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 150, "PROPERTY_MAILING_ADDRESS"), New System.Data.OleDb.OleDbParameter("PROPERTY_MAILING_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "PROPERTY_MAILING_CITY"), New System.Data.OleDb.OleDbParameter("PROPERTY_MAILING_STATE", System.Data.OleDb.OleDbType.VarWChar, 50, "PROPERTY_MAILING_STATE"), New System.Data.OleDb.OleDbParameter("PROPERTY_MAILING_ZIP", System.Data.OleDb.OleDbType.VarWChar, 50, "PROPERTY_MAILING_ZIP"), New System.Data.OleDb.OleDbParameter("PROPERTY_NAME", System.Data.OleDb.OleDbType.VarWChar, 150, "PROPERTY_NAME"), New System.Data.OleDb.OleDbParameter("PROPERTY_OWNER_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 150, "PROPERTY_OWNER_ADDRESS"), New System.Data.OleDb.OleDbParameter("PROPERTY_OWNER_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "PROPERTY_OWNER_CITY"), New System.Data.OleDb.OleDbParameter("PROPERTY_OWNER_NAME", System.Data.OleDb.OleDbType.VarWChar, 150, "PROPERTY_OWNER_NAME"), New System.Data.OleDb.OleDbParameter("PROPERTY_OWNER_PHONE", System.Data.OleDb.OleDbType.VarWChar, 50, "PROPERTY_OWNER_PHONE"), New System.Data.OleDb.OleDbParameter("PROPERTY_OWNER_STATE", System.Data.OleDb.OleDbType.VarWChar, 50, "PROPERTY_OWNER_STATE"), New System.Data.OleDb.OleDbParameter("PROPERTY_OWNER_ZIP", System.Data.OleDb.OleDbType.VarWChar, 50, "PROPERTY_OWNER_ZIP"), New System.Data.OleDb.OleDbParameter("PROPERTY_PHONE", System.Data.OleDb.OleDbType.VarWChar, 50, "PROPERTY_PHONE"), New System.Data.OleDb.OleDbParameter("PROPERTY_RENEWAL_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "PROPERTY_RENEWAL_DATE"), New System.Data.OleDb.OleDbParameter("PROPERTY_STATE", System.Data.OleDb.OleDbType.VarWChar, 50, "PROPERTY_STATE"), New System.Data.OleDb.OleDbParameter("PROPERTY_ZIP", System.Data.OleDb.OleDbType.VarWChar, 50, "PROPERTY_ZIP"), New System.Data.OleDb.OleDbParameter("PROPERTY_COMPANY", System.Data.OleDb.OleDbType.VarWChar, 50, "PROPERTY_COMPANY"), New System.Data.OleDb.OleDbParameter("Original_PROPERTY_ACCOUNT_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PROPERTY_ACCOUNT_NUMBER", System.Data.DataRowVersion.Original, Nothing)})
		'
		'DA_IP
		'
		Me.DA_IP.SelectCommand = Me.OleDbSelectCommand2
		Me.DA_IP.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_INTERESTED_PARTIES", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("IP_ADDRESS", "IP_ADDRESS"), New System.Data.Common.DataColumnMapping("IP_CITY", "IP_CITY"), New System.Data.Common.DataColumnMapping("IP_ID", "IP_ID"), New System.Data.Common.DataColumnMapping("IP_NAME", "IP_NAME"), New System.Data.Common.DataColumnMapping("IP_NOTES", "IP_NOTES"), New System.Data.Common.DataColumnMapping("IP_PHONE", "IP_PHONE"), New System.Data.Common.DataColumnMapping("IP_STATE", "IP_STATE"), New System.Data.Common.DataColumnMapping("IP_TYPE", "IP_TYPE"), New System.Data.Common.DataColumnMapping("IP_ZIP", "IP_ZIP"), New System.Data.Common.DataColumnMapping("IP_INVOICE_NUMBER", "IP_INVOICE_NUMBER")})})
		Me.DA_IP.UpdateCommand = Me.OleDbCommand1
		'
		'OleDbSelectCommand2
		'
		Me.OleDbSelectCommand2.CommandText = "SELECT IP_ADDRESS, IP_CITY, IP_ID, IP_NAME, IP_NOTES, IP_PHONE, IP_STATE, IP_TYPE" & _
			", IP_ZIP, IP_INVOICE_NUMBER FROM tbl_INTERESTED_PARTIES"
		Me.OleDbSelectCommand2.Connection = Me.OleDbConnection1
		'
		'DA_Linked_Files
		'
		Me.DA_Linked_Files.DeleteCommand = Me.OleDbDeleteCommand2
		Me.DA_Linked_Files.InsertCommand = Me.OleDbInsertCommand2
		Me.DA_Linked_Files.SelectCommand = Me.OleDbSelectCommand3
		Me.DA_Linked_Files.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_LINKED_FILES", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("LINKED_FILE_ID", "LINKED_FILE_ID"), New System.Data.Common.DataColumnMapping("LINKED_FILE_INVOICE_NUMBER", "LINKED_FILE_INVOICE_NUMBER"), New System.Data.Common.DataColumnMapping("LINKED_FILE_LOCATION", "LINKED_FILE_LOCATION"), New System.Data.Common.DataColumnMapping("LINKED_FILE_NAME", "LINKED_FILE_NAME"), New System.Data.Common.DataColumnMapping("LINKED_FILE_TYPE", "LINKED_FILE_TYPE")})})
		Me.DA_Linked_Files.UpdateCommand = Me.OleDbUpdateCommand2
		'
		'OleDbDeleteCommand2
		'
		Me.OleDbDeleteCommand2.CommandText = "DELETE FROM tbl_LINKED_FILES WHERE (LINKED_FILE_ID = ?)"
		Me.OleDbDeleteCommand2.Connection = Me.OleDbConnection1
		Me.OleDbDeleteCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_LINKED_FILE_ID", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "LINKED_FILE_ID", System.Data.DataRowVersion.Original, Nothing)})
		'
		'OleDbInsertCommand2
		'
		Me.OleDbInsertCommand2.CommandText = "INSERT INTO tbl_LINKED_FILES(LINKED_FILE_INVOICE_NUMBER, LINKED_FILE_LOCATION, LI" & _
			"NKED_FILE_NAME, LINKED_FILE_TYPE) VALUES (?, ?, ?, ?)"
		Me.OleDbInsertCommand2.Connection = Me.OleDbConnection1
		Me.OleDbInsertCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("LINKED_FILE_INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "LINKED_FILE_INVOICE_NUMBER"), New System.Data.OleDb.OleDbParameter("LINKED_FILE_LOCATION", System.Data.OleDb.OleDbType.VarWChar, 255, "LINKED_FILE_LOCATION"), New System.Data.OleDb.OleDbParameter("LINKED_FILE_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "LINKED_FILE_NAME"), New System.Data.OleDb.OleDbParameter("LINKED_FILE_TYPE", System.Data.OleDb.OleDbType.VarWChar, 20, "LINKED_FILE_TYPE")})
		'
		'OleDbSelectCommand3
		'
		Me.OleDbSelectCommand3.CommandText = "SELECT LINKED_FILE_ID, LINKED_FILE_INVOICE_NUMBER, LINKED_FILE_LOCATION, LINKED_F" & _
			"ILE_NAME, LINKED_FILE_TYPE FROM tbl_LINKED_FILES"
		Me.OleDbSelectCommand3.Connection = Me.OleDbConnection1
		'
		'OleDbUpdateCommand2
		'
		Me.OleDbUpdateCommand2.CommandText = "UPDATE tbl_LINKED_FILES SET LINKED_FILE_INVOICE_NUMBER = ?, LINKED_FILE_LOCATION " & _
			"= ?, LINKED_FILE_NAME = ?, LINKED_FILE_TYPE = ? WHERE (LINKED_FILE_ID = ?)"
		Me.OleDbUpdateCommand2.Connection = Me.OleDbConnection1
		Me.OleDbUpdateCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("LINKED_FILE_INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "LINKED_FILE_INVOICE_NUMBER"), New System.Data.OleDb.OleDbParameter("LINKED_FILE_LOCATION", System.Data.OleDb.OleDbType.VarWChar, 255, "LINKED_FILE_LOCATION"), New System.Data.OleDb.OleDbParameter("LINKED_FILE_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "LINKED_FILE_NAME"), New System.Data.OleDb.OleDbParameter("LINKED_FILE_TYPE", System.Data.OleDb.OleDbType.VarWChar, 20, "LINKED_FILE_TYPE"), New System.Data.OleDb.OleDbParameter("Original_LINKED_FILE_ID", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "LINKED_FILE_ID", System.Data.DataRowVersion.Original, Nothing)})
		'
		'DA_tbl_BILLING
		'
		Me.DA_tbl_BILLING.DeleteCommand = Me.OleDbDeleteCommand4
		Me.DA_tbl_BILLING.InsertCommand = Me.OleDbInsertCommand4
		Me.DA_tbl_BILLING.SelectCommand = Me.OleDbSelectCommand4
		Me.DA_tbl_BILLING.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_BILLING", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("BILLING_ADDRESS", "BILLING_ADDRESS"), New System.Data.Common.DataColumnMapping("BILLING_BASE", "BILLING_BASE"), New System.Data.Common.DataColumnMapping("BILLING_BILLING_ADDRESS", "BILLING_BILLING_ADDRESS"), New System.Data.Common.DataColumnMapping("BILLING_BILLING_CITY", "BILLING_BILLING_CITY"), New System.Data.Common.DataColumnMapping("BILLING_BILLING_STATE", "BILLING_BILLING_STATE"), New System.Data.Common.DataColumnMapping("BILLING_BILLING_ZIP", "BILLING_BILLING_ZIP"), New System.Data.Common.DataColumnMapping("BILLING_CITY", "BILLING_CITY"), New System.Data.Common.DataColumnMapping("BILLING_CODE", "BILLING_CODE"), New System.Data.Common.DataColumnMapping("BILLING_FAX", "BILLING_FAX"), New System.Data.Common.DataColumnMapping("BILLING_MAILING_ADDRESS", "BILLING_MAILING_ADDRESS"), New System.Data.Common.DataColumnMapping("BILLING_MAILING_CITY", "BILLING_MAILING_CITY"), New System.Data.Common.DataColumnMapping("BILLING_MAILING_STATE", "BILLING_MAILING_STATE"), New System.Data.Common.DataColumnMapping("BILLING_MAILING_ZIP", "BILLING_MAILING_ZIP"), New System.Data.Common.DataColumnMapping("BILLING_METHOD", "BILLING_METHOD"), New System.Data.Common.DataColumnMapping("BILLING_NAME", "BILLING_NAME"), New System.Data.Common.DataColumnMapping("BILLING_PHONE", "BILLING_PHONE"), New System.Data.Common.DataColumnMapping("BILLING_RATE", "BILLING_RATE"), New System.Data.Common.DataColumnMapping("BILLING_STATE", "BILLING_STATE"), New System.Data.Common.DataColumnMapping("BILLING_ZIP", "BILLING_ZIP"), New System.Data.Common.DataColumnMapping("INACTIVE", "INACTIVE"), New System.Data.Common.DataColumnMapping("BILLING_COMMENTS", "BILLING_COMMENTS"), New System.Data.Common.DataColumnMapping("BILLING_COMPANY", "BILLING_COMPANY"), New System.Data.Common.DataColumnMapping("BILLING_DISCOUNT", "BILLING_DISCOUNT"), New System.Data.Common.DataColumnMapping("BILLING_DROP_RATE", "BILLING_DROP_RATE"), New System.Data.Common.DataColumnMapping("BILLING_EMAIL", "BILLING_EMAIL"), New System.Data.Common.DataColumnMapping("BILLING_PICKUP_RATE", "BILLING_PICKUP_RATE"), New System.Data.Common.DataColumnMapping("BILLING_SPID", "BILLING_SPID"), New System.Data.Common.DataColumnMapping("BILLING_ACCT_REP", "BILLING_ACCT_REP")})})
		Me.DA_tbl_BILLING.UpdateCommand = Me.OleDbUpdateCommand4
		'
		'OleDbDeleteCommand4
		'
		Me.OleDbDeleteCommand4.CommandText = "DELETE FROM tbl_BILLING WHERE (BILLING_CODE = ?)"
		Me.OleDbDeleteCommand4.Connection = Me.OleDbConnection1
		Me.OleDbDeleteCommand4.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_BILLING_CODE", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "BILLING_CODE", System.Data.DataRowVersion.Original, Nothing)})
		'
		'OleDbInsertCommand4
		'
		Me.OleDbInsertCommand4.CommandText = resources.GetString("OleDbInsertCommand4.CommandText")
		Me.OleDbInsertCommand4.Connection = Me.OleDbConnection1
		Me.OleDbInsertCommand4.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("BILLING_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 255, "BILLING_ADDRESS"), New System.Data.OleDb.OleDbParameter("BILLING_BASE", System.Data.OleDb.OleDbType.Currency, 0, "BILLING_BASE"), New System.Data.OleDb.OleDbParameter("BILLING_BILLING_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 255, "BILLING_BILLING_ADDRESS"), New System.Data.OleDb.OleDbParameter("BILLING_BILLING_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "BILLING_BILLING_CITY"), New System.Data.OleDb.OleDbParameter("BILLING_BILLING_STATE", System.Data.OleDb.OleDbType.VarWChar, 25, "BILLING_BILLING_STATE"), New System.Data.OleDb.OleDbParameter("BILLING_BILLING_ZIP", System.Data.OleDb.OleDbType.VarWChar, 12, "BILLING_BILLING_ZIP"), New System.Data.OleDb.OleDbParameter("BILLING_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "BILLING_CITY"), New System.Data.OleDb.OleDbParameter("BILLING_CODE", System.Data.OleDb.OleDbType.VarWChar, 50, "BILLING_CODE"), New System.Data.OleDb.OleDbParameter("BILLING_FAX", System.Data.OleDb.OleDbType.VarWChar, 20, "BILLING_FAX"), New System.Data.OleDb.OleDbParameter("BILLING_MAILING_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 255, "BILLING_MAILING_ADDRESS"), New System.Data.OleDb.OleDbParameter("BILLING_MAILING_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "BILLING_MAILING_CITY"), New System.Data.OleDb.OleDbParameter("BILLING_MAILING_STATE", System.Data.OleDb.OleDbType.VarWChar, 25, "BILLING_MAILING_STATE"), New System.Data.OleDb.OleDbParameter("BILLING_MAILING_ZIP", System.Data.OleDb.OleDbType.VarWChar, 12, "BILLING_MAILING_ZIP"), New System.Data.OleDb.OleDbParameter("BILLING_METHOD", System.Data.OleDb.OleDbType.VarWChar, 50, "BILLING_METHOD"), New System.Data.OleDb.OleDbParameter("BILLING_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "BILLING_NAME"), New System.Data.OleDb.OleDbParameter("BILLING_PHONE", System.Data.OleDb.OleDbType.VarWChar, 20, "BILLING_PHONE"), New System.Data.OleDb.OleDbParameter("BILLING_RATE", System.Data.OleDb.OleDbType.Currency, 0, "BILLING_RATE"), New System.Data.OleDb.OleDbParameter("BILLING_STATE", System.Data.OleDb.OleDbType.VarWChar, 25, "BILLING_STATE"), New System.Data.OleDb.OleDbParameter("BILLING_ZIP", System.Data.OleDb.OleDbType.VarWChar, 12, "BILLING_ZIP"), New System.Data.OleDb.OleDbParameter("INACTIVE", System.Data.OleDb.OleDbType.Boolean, 2, "INACTIVE"), New System.Data.OleDb.OleDbParameter("BILLING_COMMENTS", System.Data.OleDb.OleDbType.VarWChar, 255, "BILLING_COMMENTS"), New System.Data.OleDb.OleDbParameter("BILLING_COMPANY", System.Data.OleDb.OleDbType.VarWChar, 50, "BILLING_COMPANY"), New System.Data.OleDb.OleDbParameter("BILLING_DISCOUNT", System.Data.OleDb.OleDbType.[Double], 0, "BILLING_DISCOUNT"), New System.Data.OleDb.OleDbParameter("BILLING_DROP_RATE", System.Data.OleDb.OleDbType.Currency, 0, "BILLING_DROP_RATE"), New System.Data.OleDb.OleDbParameter("BILLING_EMAIL", System.Data.OleDb.OleDbType.VarWChar, 75, "BILLING_EMAIL"), New System.Data.OleDb.OleDbParameter("BILLING_PICKUP_RATE", System.Data.OleDb.OleDbType.Currency, 0, "BILLING_PICKUP_RATE"), New System.Data.OleDb.OleDbParameter("BILLING_SPID", System.Data.OleDb.OleDbType.VarWChar, 25, "BILLING_SPID"), New System.Data.OleDb.OleDbParameter("BILLING_ACCT_REP", System.Data.OleDb.OleDbType.VarWChar, 50, "BILLING_ACCT_REP")})
		'
		'OleDbSelectCommand4
		'
		Me.OleDbSelectCommand4.CommandText = resources.GetString("OleDbSelectCommand4.CommandText")
		Me.OleDbSelectCommand4.Connection = Me.OleDbConnection1
		'
		'OleDbUpdateCommand4
		'
		Me.OleDbUpdateCommand4.CommandText = resources.GetString("OleDbUpdateCommand4.CommandText")
		Me.OleDbUpdateCommand4.Connection = Me.OleDbConnection1
		Me.OleDbUpdateCommand4.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("BILLING_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 255, "BILLING_ADDRESS"), New System.Data.OleDb.OleDbParameter("BILLING_BASE", System.Data.OleDb.OleDbType.Currency, 0, "BILLING_BASE"), New System.Data.OleDb.OleDbParameter("BILLING_BILLING_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 255, "BILLING_BILLING_ADDRESS"), New System.Data.OleDb.OleDbParameter("BILLING_BILLING_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "BILLING_BILLING_CITY"), New System.Data.OleDb.OleDbParameter("BILLING_BILLING_STATE", System.Data.OleDb.OleDbType.VarWChar, 25, "BILLING_BILLING_STATE"), New System.Data.OleDb.OleDbParameter("BILLING_BILLING_ZIP", System.Data.OleDb.OleDbType.VarWChar, 12, "BILLING_BILLING_ZIP"), New System.Data.OleDb.OleDbParameter("BILLING_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "BILLING_CITY"), New System.Data.OleDb.OleDbParameter("BILLING_CODE", System.Data.OleDb.OleDbType.VarWChar, 50, "BILLING_CODE"), New System.Data.OleDb.OleDbParameter("BILLING_FAX", System.Data.OleDb.OleDbType.VarWChar, 20, "BILLING_FAX"), New System.Data.OleDb.OleDbParameter("BILLING_MAILING_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 255, "BILLING_MAILING_ADDRESS"), New System.Data.OleDb.OleDbParameter("BILLING_MAILING_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "BILLING_MAILING_CITY"), New System.Data.OleDb.OleDbParameter("BILLING_MAILING_STATE", System.Data.OleDb.OleDbType.VarWChar, 25, "BILLING_MAILING_STATE"), New System.Data.OleDb.OleDbParameter("BILLING_MAILING_ZIP", System.Data.OleDb.OleDbType.VarWChar, 12, "BILLING_MAILING_ZIP"), New System.Data.OleDb.OleDbParameter("BILLING_METHOD", System.Data.OleDb.OleDbType.VarWChar, 50, "BILLING_METHOD"), New System.Data.OleDb.OleDbParameter("BILLING_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "BILLING_NAME"), New System.Data.OleDb.OleDbParameter("BILLING_PHONE", System.Data.OleDb.OleDbType.VarWChar, 20, "BILLING_PHONE"), New System.Data.OleDb.OleDbParameter("BILLING_RATE", System.Data.OleDb.OleDbType.Currency, 0, "BILLING_RATE"), New System.Data.OleDb.OleDbParameter("BILLING_STATE", System.Data.OleDb.OleDbType.VarWChar, 25, "BILLING_STATE"), New System.Data.OleDb.OleDbParameter("BILLING_ZIP", System.Data.OleDb.OleDbType.VarWChar, 12, "BILLING_ZIP"), New System.Data.OleDb.OleDbParameter("INACTIVE", System.Data.OleDb.OleDbType.Boolean, 2, "INACTIVE"), New System.Data.OleDb.OleDbParameter("BILLING_COMMENTS", System.Data.OleDb.OleDbType.VarWChar, 255, "BILLING_COMMENTS"), New System.Data.OleDb.OleDbParameter("BILLING_COMPANY", System.Data.OleDb.OleDbType.VarWChar, 50, "BILLING_COMPANY"), New System.Data.OleDb.OleDbParameter("BILLING_DISCOUNT", System.Data.OleDb.OleDbType.[Double], 0, "BILLING_DISCOUNT"), New System.Data.OleDb.OleDbParameter("BILLING_DROP_RATE", System.Data.OleDb.OleDbType.Currency, 0, "BILLING_DROP_RATE"), New System.Data.OleDb.OleDbParameter("BILLING_EMAIL", System.Data.OleDb.OleDbType.VarWChar, 75, "BILLING_EMAIL"), New System.Data.OleDb.OleDbParameter("BILLING_PICKUP_RATE", System.Data.OleDb.OleDbType.Currency, 0, "BILLING_PICKUP_RATE"), New System.Data.OleDb.OleDbParameter("BILLING_SPID", System.Data.OleDb.OleDbType.VarWChar, 25, "BILLING_SPID"), New System.Data.OleDb.OleDbParameter("BILLING_ACCT_REP", System.Data.OleDb.OleDbType.VarWChar, 50, "BILLING_ACCT_REP"), New System.Data.OleDb.OleDbParameter("Original_BILLING_CODE", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "BILLING_CODE", System.Data.DataRowVersion.Original, Nothing)})
		'
		'MainMenu1
		'
		Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuFile, Me.mnuPrint})
		'
		'mnuFile
		'
		Me.mnuFile.Index = 0
		Me.mnuFile.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuNew, Me.mnuOpen, Me.MenuItem1, Me.mnuValidate, Me.mnuSave, Me.mnuDelete, Me.MenuItem2, Me.mnuClose})
		Me.mnuFile.Text = "File"
		'
		'mnuNew
		'
		Me.mnuNew.Index = 0
		Me.mnuNew.Text = "New"
		'
		'mnuOpen
		'
		Me.mnuOpen.Index = 1
		Me.mnuOpen.Text = "Open"
		'
		'MenuItem1
		'
		Me.MenuItem1.Index = 2
		Me.MenuItem1.Text = "-"
		'
		'mnuValidate
		'
		Me.mnuValidate.Index = 3
		Me.mnuValidate.Text = "Validate PAM"
		'
		'mnuSave
		'
		Me.mnuSave.Enabled = False
		Me.mnuSave.Index = 4
		Me.mnuSave.Text = "Save"
		'
		'mnuDelete
		'
		Me.mnuDelete.Index = 5
		Me.mnuDelete.Text = "Delete"
		'
		'MenuItem2
		'
		Me.MenuItem2.Index = 6
		Me.MenuItem2.Text = "-"
		'
		'mnuClose
		'
		Me.mnuClose.Index = 7
		Me.mnuClose.Text = "Close"
		'
		'mnuPrint
		'
		Me.mnuPrint.Index = 1
		Me.mnuPrint.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuExportAddressBook, Me.mnuPrintAddressBook, Me.MenuItem3, Me.mnuPC_S01, Me.mnuPC_S02})
		Me.mnuPrint.Text = "Print/Export"
		'
		'mnuExportAddressBook
		'
		Me.mnuExportAddressBook.Index = 0
		Me.mnuExportAddressBook.Text = "Export Address Book"
		'
		'mnuPrintAddressBook
		'
		Me.mnuPrintAddressBook.Index = 1
		Me.mnuPrintAddressBook.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuPrintAddressBook_ByName, Me.mnuPrintAddressBook_ByNumber})
		Me.mnuPrintAddressBook.Text = "Property Address Book"
		'
		'mnuPrintAddressBook_ByName
		'
		Me.mnuPrintAddressBook_ByName.Index = 0
		Me.mnuPrintAddressBook_ByName.Text = "Order by Account Name"
		'
		'mnuPrintAddressBook_ByNumber
		'
		Me.mnuPrintAddressBook_ByNumber.Index = 1
		Me.mnuPrintAddressBook_ByNumber.Text = "Order by Account Number"
		'
		'MenuItem3
		'
		Me.MenuItem3.Index = 2
		Me.MenuItem3.Text = "-"
		'
		'mnuPC_S01
		'
		Me.mnuPC_S01.Index = 3
		Me.mnuPC_S01.Text = "Private Contract - Style 1"
		'
		'mnuPC_S02
		'
		Me.mnuPC_S02.Enabled = False
		Me.mnuPC_S02.Index = 4
		Me.mnuPC_S02.Text = "Private Contract - Style 2"
		Me.mnuPC_S02.Visible = False
		'
		'DA_Company
		'
		Me.DA_Company.SelectCommand = Me.OleDbSelectCommand5
		Me.DA_Company.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_COMPANY_INFO", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("AUCTION_ADDRESS", "AUCTION_ADDRESS"), New System.Data.Common.DataColumnMapping("AUCTION_CITY", "AUCTION_CITY"), New System.Data.Common.DataColumnMapping("AUCTION_STATE", "AUCTION_STATE"), New System.Data.Common.DataColumnMapping("AUCTION_TIME", "AUCTION_TIME"), New System.Data.Common.DataColumnMapping("AUCTION_ZIP", "AUCTION_ZIP"), New System.Data.Common.DataColumnMapping("AUTHORIZED_AGENT", "AUTHORIZED_AGENT"), New System.Data.Common.DataColumnMapping("BASE_RATE", "BASE_RATE"), New System.Data.Common.DataColumnMapping("COMPANY_COUNTY", "COMPANY_COUNTY"), New System.Data.Common.DataColumnMapping("COMPANY_FAX", "COMPANY_FAX"), New System.Data.Common.DataColumnMapping("COMPANY_NAME", "COMPANY_NAME"), New System.Data.Common.DataColumnMapping("COMPANY_PHONE", "COMPANY_PHONE"), New System.Data.Common.DataColumnMapping("COMPANY_STATE", "COMPANY_STATE"), New System.Data.Common.DataColumnMapping("FINANCE_CHARGE", "FINANCE_CHARGE"), New System.Data.Common.DataColumnMapping("LATE_FEE", "LATE_FEE"), New System.Data.Common.DataColumnMapping("MAILING_ADDRESS", "MAILING_ADDRESS"), New System.Data.Common.DataColumnMapping("MAILING_CITY", "MAILING_CITY"), New System.Data.Common.DataColumnMapping("MAILING_STATE", "MAILING_STATE"), New System.Data.Common.DataColumnMapping("MAILING_ZIP", "MAILING_ZIP"), New System.Data.Common.DataColumnMapping("MILEAGE_RATE", "MILEAGE_RATE"), New System.Data.Common.DataColumnMapping("RTTO", "RTTO"), New System.Data.Common.DataColumnMapping("STREET_ADDRESS", "STREET_ADDRESS"), New System.Data.Common.DataColumnMapping("STREET_CITY", "STREET_CITY"), New System.Data.Common.DataColumnMapping("STREET_STATE", "STREET_STATE"), New System.Data.Common.DataColumnMapping("STREET_ZIP", "STREET_ZIP"), New System.Data.Common.DataColumnMapping("TAX_ID", "TAX_ID"), New System.Data.Common.DataColumnMapping("TAX_RATE", "TAX_RATE")})})
		'
		'OleDbSelectCommand5
		'
		Me.OleDbSelectCommand5.CommandText = resources.GetString("OleDbSelectCommand5.CommandText")
		Me.OleDbSelectCommand5.Connection = Me.OleDbConnection1
		'
		'DS_Print_Property1
		'
		Me.DS_Print_Property1.DataSetName = "DS_Print_Property"
		Me.DS_Print_Property1.Locale = New System.Globalization.CultureInfo("en-US")
		Me.DS_Print_Property1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
		'
		'DA_tbl_COURT
		'
		Me.DA_tbl_COURT.DeleteCommand = Me.OleDbDeleteCommand3
		Me.DA_tbl_COURT.InsertCommand = Me.OleDbInsertCommand3
		Me.DA_tbl_COURT.SelectCommand = Me.OleDbSelectCommand6
		Me.DA_tbl_COURT.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_COURT", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("COURT_ADDRESS", "COURT_ADDRESS"), New System.Data.Common.DataColumnMapping("COURT_CITY", "COURT_CITY"), New System.Data.Common.DataColumnMapping("COURT_CODE", "COURT_CODE"), New System.Data.Common.DataColumnMapping("COURT_NAME", "COURT_NAME"), New System.Data.Common.DataColumnMapping("COURT_PHONE", "COURT_PHONE"), New System.Data.Common.DataColumnMapping("COURT_STATE", "COURT_STATE"), New System.Data.Common.DataColumnMapping("COURT_ZIP", "COURT_ZIP"), New System.Data.Common.DataColumnMapping("INACTIVE", "INACTIVE")})})
		Me.DA_tbl_COURT.UpdateCommand = Me.OleDbUpdateCommand3
		'
		'OleDbDeleteCommand3
		'
		Me.OleDbDeleteCommand3.CommandText = "DELETE FROM tbl_COURT WHERE (COURT_CODE = ?)"
		Me.OleDbDeleteCommand3.Connection = Me.OleDbConnection1
		Me.OleDbDeleteCommand3.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_COURT_CODE", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "COURT_CODE", System.Data.DataRowVersion.Original, Nothing)})
		'
		'OleDbInsertCommand3
		'
		Me.OleDbInsertCommand3.CommandText = "INSERT INTO tbl_COURT(COURT_ADDRESS, COURT_CITY, COURT_CODE, COURT_NAME, COURT_PH" & _
			"ONE, COURT_STATE, COURT_ZIP, INACTIVE) VALUES (?, ?, ?, ?, ?, ?, ?, ?)"
		Me.OleDbInsertCommand3.Connection = Me.OleDbConnection1
		Me.OleDbInsertCommand3.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("COURT_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 50, "COURT_ADDRESS"), New System.Data.OleDb.OleDbParameter("COURT_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "COURT_CITY"), New System.Data.OleDb.OleDbParameter("COURT_CODE", System.Data.OleDb.OleDbType.VarWChar, 50, "COURT_CODE"), New System.Data.OleDb.OleDbParameter("COURT_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, "COURT_NAME"), New System.Data.OleDb.OleDbParameter("COURT_PHONE", System.Data.OleDb.OleDbType.VarWChar, 50, "COURT_PHONE"), New System.Data.OleDb.OleDbParameter("COURT_STATE", System.Data.OleDb.OleDbType.VarWChar, 50, "COURT_STATE"), New System.Data.OleDb.OleDbParameter("COURT_ZIP", System.Data.OleDb.OleDbType.VarWChar, 50, "COURT_ZIP"), New System.Data.OleDb.OleDbParameter("INACTIVE", System.Data.OleDb.OleDbType.Boolean, 2, "INACTIVE")})
		'
		'OleDbSelectCommand6
		'
		Me.OleDbSelectCommand6.CommandText = "SELECT COURT_ADDRESS, COURT_CITY, COURT_CODE, COURT_NAME, COURT_PHONE, COURT_STA" & _
			"TE, COURT_ZIP, INACTIVE FROM tbl_COURT WHERE (INACTIVE = 0)"
		Me.OleDbSelectCommand6.Connection = Me.OleDbConnection1
		'
		'OleDbUpdateCommand3
		'
		Me.OleDbUpdateCommand3.CommandText = "UPDATE tbl_COURT SET COURT_ADDRESS = ?, COURT_CITY = ?, COURT_CODE = ?, COURT_NAM" & _
			"E = ?, COURT_PHONE = ?, COURT_STATE = ?, COURT_ZIP = ?, INACTIVE = ? WHERE (COUR" & _
			"T_CODE = ?)"
		Me.OleDbUpdateCommand3.Connection = Me.OleDbConnection1
		Me.OleDbUpdateCommand3.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("COURT_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 50, "COURT_ADDRESS"), New System.Data.OleDb.OleDbParameter("COURT_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "COURT_CITY"), New System.Data.OleDb.OleDbParameter("COURT_CODE", System.Data.OleDb.OleDbType.VarWChar, 50, "COURT_CODE"), New System.Data.OleDb.OleDbParameter("COURT_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, "COURT_NAME"), New System.Data.OleDb.OleDbParameter("COURT_PHONE", System.Data.OleDb.OleDbType.VarWChar, 50, "COURT_PHONE"), New System.Data.OleDb.OleDbParameter("COURT_STATE", System.Data.OleDb.OleDbType.VarWChar, 50, "COURT_STATE"), New System.Data.OleDb.OleDbParameter("COURT_ZIP", System.Data.OleDb.OleDbType.VarWChar, 50, "COURT_ZIP"), New System.Data.OleDb.OleDbParameter("INACTIVE", System.Data.OleDb.OleDbType.Boolean, 2, "INACTIVE"), New System.Data.OleDb.OleDbParameter("Original_COURT_CODE", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "COURT_CODE", System.Data.DataRowVersion.Original, Nothing)})
		'
		'DS_tbl_PROPERTY1
		'
		Me.DS_tbl_PROPERTY1.DataSetName = "DS_tbl_PROPERTY"
		Me.DS_tbl_PROPERTY1.Locale = New System.Globalization.CultureInfo("en-US")
		Me.DS_tbl_PROPERTY1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
		'
		'DS_tbl_PROPERTY3
		'
		Me.DS_tbl_PROPERTY3.DataSetName = "DS_tbl_PROPERTY"
		Me.DS_tbl_PROPERTY3.Locale = New System.Globalization.CultureInfo("en-US")
		Me.DS_tbl_PROPERTY3.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
		'
		'OleDbCommand1
		'
		Me.OleDbCommand1.Connection = Me.OleDbConnection1
		'
		'PropertyManager
		'
		Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
		Me.ClientSize = New System.Drawing.Size(742, 502)
		Me.Controls.Add(Me.PAMpnlBase2)
		Me.Controls.Add(Me.PAMpnlBase1)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.MaximizeBox = False
		Me.Menu = Me.MainMenu1
		Me.Name = "PropertyManager"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "Property Account Manager"
		Me.PAMpnlBase1.ResumeLayout(False)
		Me.TabControl1.ResumeLayout(False)
		Me.TPSummary.ResumeLayout(False)
		Me.PAMpnlListview.ResumeLayout(False)
		Me.PAMpnlFilter.ResumeLayout(False)
		Me.PAMpnlFilter.PerformLayout()
		Me.TPDetails.ResumeLayout(False)
		Me.PAMpnlDetailsBase.ResumeLayout(False)
		Me.PAMpnlLinked.ResumeLayout(False)
		Me.PAMgbxFiles.ResumeLayout(False)
		Me.PAMpnlLinkedFiles.ResumeLayout(False)
		CType(Me.DS_Linked_Files1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.PAMpnlComments.ResumeLayout(False)
		Me.PAMgbxComments.ResumeLayout(False)
		Me.PAMgbxComments.PerformLayout()
		CType(Me.DS_tbl_PROPERTY2, System.ComponentModel.ISupportInitialize).EndInit()
		Me.PAMpnlDescriptionIP.ResumeLayout(False)
		Me.PAMpnlIP.ResumeLayout(False)
		Me.PAMgbxIP.ResumeLayout(False)
		Me.PAMpnlIPList.ResumeLayout(False)
		Me.PAMpnlDescription.ResumeLayout(False)
		Me.PAMgbxDesciption.ResumeLayout(False)
		Me.PAMgbxDesciption.PerformLayout()
		Me.PAMpnlOwner.ResumeLayout(False)
		Me.PAMgbxOwner.ResumeLayout(False)
		Me.PAMgbxOwner.PerformLayout()
		Me.PAMpnlAddress.ResumeLayout(False)
		Me.PAMpnlMailing.ResumeLayout(False)
		Me.PAMgbxMailingAddress.ResumeLayout(False)
		Me.PAMgbxMailingAddress.PerformLayout()
		Me.PAMpnlStreetAddress.ResumeLayout(False)
		Me.PAMgbxStreetAddress.ResumeLayout(False)
		Me.PAMgbxStreetAddress.PerformLayout()
		Me.PAMpnlCommon.ResumeLayout(False)
		Me.PAMgbxCommonInfo.ResumeLayout(False)
		Me.PAMgbxCommonInfo.PerformLayout()
		CType(Me.DS_tbl_COURT1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.DS_tbl_BILLING1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.DS_IP1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.PAMpnlBase2.ResumeLayout(False)
		Me.PAMpnlBase2.PerformLayout()
		CType(Me.DS_Company1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.DS_Print_Property1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.DS_tbl_PROPERTY1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.DS_tbl_PROPERTY3, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub
End Class
