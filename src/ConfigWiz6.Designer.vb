<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ConfigWiz6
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

    Friend WithEvents OleDbConnection1 As System.Data.OleDb.OleDbConnection
    Friend WithEvents btnUpdate As System.Windows.Forms.Button
    Friend WithEvents btnCancelAll As System.Windows.Forms.Button
    Friend WithEvents btnNavFirst As System.Windows.Forms.Button
    Friend WithEvents btnNavPrev As System.Windows.Forms.Button
    Friend WithEvents lblNavLocation As System.Windows.Forms.Label
    Friend WithEvents btnNavNext As System.Windows.Forms.Button
    Friend WithEvents btnLast As System.Windows.Forms.Button
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents chkInactive As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents lblAGENT_NAME As System.Windows.Forms.Label
    Friend WithEvents lblAGENT_ADDRESS As System.Windows.Forms.Label
    Friend WithEvents lblAGENT_CITY As System.Windows.Forms.Label
    Friend WithEvents lblAGENT_STATE As System.Windows.Forms.Label
    Friend WithEvents lblAGENT_ZIP As System.Windows.Forms.Label
    Friend WithEvents lblAGENT_DAILY_RATE As System.Windows.Forms.Label
    Friend WithEvents lblAGENT_HOURLY_RATE As System.Windows.Forms.Label
    Friend WithEvents lblInactiveData As System.Windows.Forms.Label
    Friend WithEvents lblPAMNotice As System.Windows.Forms.Label
    Friend WithEvents NULLlblMailingAddress As System.Windows.Forms.Label
    Friend WithEvents NULLlblMailingCity As System.Windows.Forms.Label
    Friend WithEvents NULLlblMailingState As System.Windows.Forms.Label
    Friend WithEvents NULLlblMailingZip As System.Windows.Forms.Label
    Friend WithEvents NULLlblOwnerAddress As System.Windows.Forms.Label
    Friend WithEvents NULLlblOwnerCity As System.Windows.Forms.Label
    Friend WithEvents NULLlblOwnerName As System.Windows.Forms.Label
    Friend WithEvents NULLlblOwnerPhone As System.Windows.Forms.Label
    Friend WithEvents NULLlblOwnerState As System.Windows.Forms.Label
    Friend WithEvents NULLlblOwnerZip As System.Windows.Forms.Label
    Friend WithEvents NULLlblDescription As System.Windows.Forms.Label
    Friend WithEvents NULLlblComments As System.Windows.Forms.Label
    Friend WithEvents NULLlblEffectiveDate As System.Windows.Forms.Label
    Friend WithEvents NULLlblRenewalDate As System.Windows.Forms.Label
    Friend WithEvents NULLlblType As System.Windows.Forms.Label
    Friend WithEvents NULLlblFax As System.Windows.Forms.Label
    Friend WithEvents NULLlblBillingCode As System.Windows.Forms.Label
    Friend WithEvents NULLlblBillingName As System.Windows.Forms.Label
    Friend WithEvents lblAGENT_CODE As System.Windows.Forms.Label
    Friend WithEvents lblAGENT_PHONE As System.Windows.Forms.Label
    Friend WithEvents txtAGENT_CODE As System.Windows.Forms.TextBox
    Friend WithEvents txtAGENT_PHONE As System.Windows.Forms.TextBox
    Friend WithEvents txtAGENT_ADDRESS As System.Windows.Forms.TextBox
    Friend WithEvents txtAGENT_CITY As System.Windows.Forms.TextBox
    Friend WithEvents txtAGENT_STATE As System.Windows.Forms.TextBox
    Friend WithEvents txtAGENT_ZIP As System.Windows.Forms.TextBox
    Friend WithEvents txtAGENT_NAME As System.Windows.Forms.TextBox
    Friend WithEvents txtAGENT_DAILY_RATE As System.Windows.Forms.TextBox
    Friend WithEvents txtAGENT_HOURLY_RATE As System.Windows.Forms.TextBox
    Friend WithEvents DA_tbl_PROPERTY As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents DS_tbl_PROPERTY1 As TowAdmin.DS_tbl_PROPERTY
    Friend WithEvents NULLlblDataCourtID As System.Windows.Forms.Label
    Friend WithEvents NULLlblCompany As System.Windows.Forms.Label

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ConfigWiz6))
        Me.OleDbConnection1 = New System.Data.OleDb.OleDbConnection()
        Me.btnUpdate = New System.Windows.Forms.Button()
        Me.btnCancelAll = New System.Windows.Forms.Button()
        Me.btnNavFirst = New System.Windows.Forms.Button()
        Me.btnNavPrev = New System.Windows.Forms.Button()
        Me.lblNavLocation = New System.Windows.Forms.Label()
        Me.btnNavNext = New System.Windows.Forms.Button()
        Me.btnLast = New System.Windows.Forms.Button()
        Me.btnAdd = New System.Windows.Forms.Button()
        Me.chkInactive = New System.Windows.Forms.CheckBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.lblAGENT_CODE = New System.Windows.Forms.Label()
        Me.txtAGENT_CODE = New System.Windows.Forms.TextBox()
        Me.DS_tbl_PROPERTY1 = New TowAdmin.DS_tbl_PROPERTY()
        Me.lblAGENT_PHONE = New System.Windows.Forms.Label()
        Me.txtAGENT_PHONE = New System.Windows.Forms.TextBox()
        Me.NULLlblBillingName = New System.Windows.Forms.Label()
        Me.NULLlblBillingCode = New System.Windows.Forms.Label()
        Me.NULLlblFax = New System.Windows.Forms.Label()
        Me.NULLlblType = New System.Windows.Forms.Label()
        Me.NULLlblRenewalDate = New System.Windows.Forms.Label()
        Me.NULLlblEffectiveDate = New System.Windows.Forms.Label()
        Me.NULLlblComments = New System.Windows.Forms.Label()
        Me.NULLlblDescription = New System.Windows.Forms.Label()
        Me.NULLlblOwnerZip = New System.Windows.Forms.Label()
        Me.NULLlblOwnerState = New System.Windows.Forms.Label()
        Me.NULLlblOwnerPhone = New System.Windows.Forms.Label()
        Me.NULLlblOwnerName = New System.Windows.Forms.Label()
        Me.NULLlblOwnerCity = New System.Windows.Forms.Label()
        Me.NULLlblOwnerAddress = New System.Windows.Forms.Label()
        Me.NULLlblMailingZip = New System.Windows.Forms.Label()
        Me.NULLlblMailingState = New System.Windows.Forms.Label()
        Me.NULLlblMailingCity = New System.Windows.Forms.Label()
        Me.NULLlblMailingAddress = New System.Windows.Forms.Label()
        Me.lblAGENT_ADDRESS = New System.Windows.Forms.Label()
        Me.lblAGENT_CITY = New System.Windows.Forms.Label()
        Me.txtAGENT_ADDRESS = New System.Windows.Forms.TextBox()
        Me.txtAGENT_CITY = New System.Windows.Forms.TextBox()
        Me.lblAGENT_STATE = New System.Windows.Forms.Label()
        Me.lblAGENT_ZIP = New System.Windows.Forms.Label()
        Me.txtAGENT_STATE = New System.Windows.Forms.TextBox()
        Me.txtAGENT_ZIP = New System.Windows.Forms.TextBox()
        Me.lblAGENT_NAME = New System.Windows.Forms.Label()
        Me.txtAGENT_NAME = New System.Windows.Forms.TextBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.lblAGENT_DAILY_RATE = New System.Windows.Forms.Label()
        Me.lblAGENT_HOURLY_RATE = New System.Windows.Forms.Label()
        Me.txtAGENT_DAILY_RATE = New System.Windows.Forms.TextBox()
        Me.txtAGENT_HOURLY_RATE = New System.Windows.Forms.TextBox()
        Me.lblInactiveData = New System.Windows.Forms.Label()
        Me.lblPAMNotice = New System.Windows.Forms.Label()
        Me.DA_tbl_PROPERTY = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.NULLlblDataCourtID = New System.Windows.Forms.Label()
        Me.NULLlblCompany = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        CType(Me.DS_tbl_PROPERTY1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'OleDbConnection1
        '
        Me.OleDbConnection1.ConnectionString = resources.GetString("OleDbConnection1.ConnectionString")
        '
        'btnUpdate
        '
        Me.btnUpdate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUpdate.ForeColor = System.Drawing.Color.Navy
        Me.btnUpdate.Image = CType(resources.GetObject("btnUpdate.Image"), System.Drawing.Image)
        Me.btnUpdate.Location = New System.Drawing.Point(293, 262)
        Me.btnUpdate.Name = "btnUpdate"
        Me.btnUpdate.Size = New System.Drawing.Size(75, 26)
        Me.btnUpdate.TabIndex = 11
        Me.btnUpdate.Text = "Next >>"
        Me.btnUpdate.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnUpdate.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'btnCancelAll
        '
        Me.btnCancelAll.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancelAll.ForeColor = System.Drawing.Color.Navy
        Me.btnCancelAll.Image = CType(resources.GetObject("btnCancelAll.Image"), System.Drawing.Image)
        Me.btnCancelAll.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnCancelAll.Location = New System.Drawing.Point(191, 262)
        Me.btnCancelAll.Name = "btnCancelAll"
        Me.btnCancelAll.Size = New System.Drawing.Size(96, 26)
        Me.btnCancelAll.TabIndex = 14
        Me.btnCancelAll.Text = " Exit Wizard"
        Me.btnCancelAll.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCancelAll.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'btnNavFirst
        '
        Me.btnNavFirst.ForeColor = System.Drawing.Color.Navy
        Me.btnNavFirst.Location = New System.Drawing.Point(67, 231)
        Me.btnNavFirst.Name = "btnNavFirst"
        Me.btnNavFirst.Size = New System.Drawing.Size(40, 23)
        Me.btnNavFirst.TabIndex = 15
        Me.btnNavFirst.Text = "<<"
        '
        'btnNavPrev
        '
        Me.btnNavPrev.ForeColor = System.Drawing.Color.Navy
        Me.btnNavPrev.Location = New System.Drawing.Point(107, 231)
        Me.btnNavPrev.Name = "btnNavPrev"
        Me.btnNavPrev.Size = New System.Drawing.Size(35, 23)
        Me.btnNavPrev.TabIndex = 16
        Me.btnNavPrev.Text = "<"
        '
        'lblNavLocation
        '
        Me.lblNavLocation.BackColor = System.Drawing.Color.White
        Me.lblNavLocation.ForeColor = System.Drawing.Color.Navy
        Me.lblNavLocation.Location = New System.Drawing.Point(139, 231)
        Me.lblNavLocation.Name = "lblNavLocation"
        Me.lblNavLocation.Size = New System.Drawing.Size(95, 23)
        Me.lblNavLocation.TabIndex = 23
        Me.lblNavLocation.Text = "No Records"
        Me.lblNavLocation.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnNavNext
        '
        Me.btnNavNext.ForeColor = System.Drawing.Color.Navy
        Me.btnNavNext.Location = New System.Drawing.Point(235, 231)
        Me.btnNavNext.Name = "btnNavNext"
        Me.btnNavNext.Size = New System.Drawing.Size(35, 23)
        Me.btnNavNext.TabIndex = 17
        Me.btnNavNext.Text = ">"
        '
        'btnLast
        '
        Me.btnLast.ForeColor = System.Drawing.Color.Navy
        Me.btnLast.Location = New System.Drawing.Point(267, 231)
        Me.btnLast.Name = "btnLast"
        Me.btnLast.Size = New System.Drawing.Size(40, 23)
        Me.btnLast.TabIndex = 18
        Me.btnLast.Text = ">>"
        '
        'btnAdd
        '
        Me.btnAdd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAdd.ForeColor = System.Drawing.Color.Navy
        Me.btnAdd.Image = CType(resources.GetObject("btnAdd.Image"), System.Drawing.Image)
        Me.btnAdd.Location = New System.Drawing.Point(8, 262)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(80, 26)
        Me.btnAdd.TabIndex = 12
        Me.btnAdd.Text = "Add New"
        Me.btnAdd.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAdd.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'chkInactive
        '
        Me.chkInactive.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkInactive.Location = New System.Drawing.Point(20, 20)
        Me.chkInactive.Name = "chkInactive"
        Me.chkInactive.Size = New System.Drawing.Size(0, 0)
        Me.chkInactive.TabIndex = 13
        Me.chkInactive.Text = "Agent Inactive"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lblAGENT_CODE)
        Me.GroupBox1.Controls.Add(Me.txtAGENT_CODE)
        Me.GroupBox1.Controls.Add(Me.lblAGENT_PHONE)
        Me.GroupBox1.Controls.Add(Me.txtAGENT_PHONE)
        Me.GroupBox1.Controls.Add(Me.NULLlblBillingName)
        Me.GroupBox1.Controls.Add(Me.NULLlblBillingCode)
        Me.GroupBox1.Controls.Add(Me.NULLlblFax)
        Me.GroupBox1.Controls.Add(Me.NULLlblType)
        Me.GroupBox1.Controls.Add(Me.NULLlblRenewalDate)
        Me.GroupBox1.Controls.Add(Me.NULLlblEffectiveDate)
        Me.GroupBox1.Controls.Add(Me.NULLlblComments)
        Me.GroupBox1.Controls.Add(Me.NULLlblDescription)
        Me.GroupBox1.Controls.Add(Me.NULLlblOwnerZip)
        Me.GroupBox1.Controls.Add(Me.NULLlblOwnerState)
        Me.GroupBox1.Controls.Add(Me.NULLlblOwnerPhone)
        Me.GroupBox1.Controls.Add(Me.NULLlblOwnerName)
        Me.GroupBox1.Controls.Add(Me.NULLlblOwnerCity)
        Me.GroupBox1.Controls.Add(Me.NULLlblOwnerAddress)
        Me.GroupBox1.Controls.Add(Me.NULLlblMailingZip)
        Me.GroupBox1.Controls.Add(Me.NULLlblMailingState)
        Me.GroupBox1.Controls.Add(Me.NULLlblMailingCity)
        Me.GroupBox1.Controls.Add(Me.NULLlblMailingAddress)
        Me.GroupBox1.Controls.Add(Me.lblAGENT_ADDRESS)
        Me.GroupBox1.Controls.Add(Me.lblAGENT_CITY)
        Me.GroupBox1.Controls.Add(Me.txtAGENT_ADDRESS)
        Me.GroupBox1.Controls.Add(Me.txtAGENT_CITY)
        Me.GroupBox1.Controls.Add(Me.lblAGENT_STATE)
        Me.GroupBox1.Controls.Add(Me.lblAGENT_ZIP)
        Me.GroupBox1.Controls.Add(Me.txtAGENT_STATE)
        Me.GroupBox1.Controls.Add(Me.txtAGENT_ZIP)
        Me.GroupBox1.Controls.Add(Me.lblAGENT_NAME)
        Me.GroupBox1.Controls.Add(Me.txtAGENT_NAME)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.GroupBox1.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(374, 128)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Private Property Information"
        '
        'lblAGENT_CODE
        '
        Me.lblAGENT_CODE.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAGENT_CODE.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAGENT_CODE.Location = New System.Drawing.Point(16, 24)
        Me.lblAGENT_CODE.Name = "lblAGENT_CODE"
        Me.lblAGENT_CODE.Size = New System.Drawing.Size(64, 23)
        Me.lblAGENT_CODE.TabIndex = 45
        Me.lblAGENT_CODE.Text = "Account #"
        Me.lblAGENT_CODE.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtAGENT_CODE
        '
        Me.txtAGENT_CODE.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_PROPERTY1, "tbl_PROPERTY.PROPERTY_ACCOUNT_NUMBER", True))
        Me.txtAGENT_CODE.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAGENT_CODE.Location = New System.Drawing.Point(80, 24)
        Me.txtAGENT_CODE.Name = "txtAGENT_CODE"
        Me.txtAGENT_CODE.Size = New System.Drawing.Size(120, 22)
        Me.txtAGENT_CODE.TabIndex = 2
        Me.txtAGENT_CODE.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'DS_tbl_PROPERTY1
        '
        Me.DS_tbl_PROPERTY1.DataSetName = "DS_tbl_PROPERTY"
        Me.DS_tbl_PROPERTY1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_PROPERTY1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'lblAGENT_PHONE
        '
        Me.lblAGENT_PHONE.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAGENT_PHONE.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAGENT_PHONE.Location = New System.Drawing.Point(200, 24)
        Me.lblAGENT_PHONE.Name = "lblAGENT_PHONE"
        Me.lblAGENT_PHONE.Size = New System.Drawing.Size(64, 23)
        Me.lblAGENT_PHONE.TabIndex = 46
        Me.lblAGENT_PHONE.Text = "Phone #"
        Me.lblAGENT_PHONE.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtAGENT_PHONE
        '
        Me.txtAGENT_PHONE.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_PROPERTY1, "tbl_PROPERTY.PROPERTY_PHONE", True))
        Me.txtAGENT_PHONE.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAGENT_PHONE.Location = New System.Drawing.Point(264, 24)
        Me.txtAGENT_PHONE.Name = "txtAGENT_PHONE"
        Me.txtAGENT_PHONE.Size = New System.Drawing.Size(104, 22)
        Me.txtAGENT_PHONE.TabIndex = 3
        Me.txtAGENT_PHONE.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'NULLlblBillingName
        '
        Me.NULLlblBillingName.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_PROPERTY1, "tbl_PROPERTY.PROPERTY_BILLING_NAME", True))
        Me.NULLlblBillingName.Location = New System.Drawing.Point(20, 20)
        Me.NULLlblBillingName.Name = "NULLlblBillingName"
        Me.NULLlblBillingName.Size = New System.Drawing.Size(0, 0)
        Me.NULLlblBillingName.TabIndex = 42
        '
        'NULLlblBillingCode
        '
        Me.NULLlblBillingCode.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_PROPERTY1, "tbl_PROPERTY.PROPERTY_BILLING_CODE", True))
        Me.NULLlblBillingCode.Location = New System.Drawing.Point(20, 20)
        Me.NULLlblBillingCode.Name = "NULLlblBillingCode"
        Me.NULLlblBillingCode.Size = New System.Drawing.Size(0, 0)
        Me.NULLlblBillingCode.TabIndex = 41
        '
        'NULLlblFax
        '
        Me.NULLlblFax.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_PROPERTY1, "tbl_PROPERTY.PROPERTY_FAX", True))
        Me.NULLlblFax.Location = New System.Drawing.Point(20, 20)
        Me.NULLlblFax.Name = "NULLlblFax"
        Me.NULLlblFax.Size = New System.Drawing.Size(0, 0)
        Me.NULLlblFax.TabIndex = 40
        '
        'NULLlblType
        '
        Me.NULLlblType.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_PROPERTY1, "tbl_PROPERTY.PROPERTY_CONTRACT_TYPE", True))
        Me.NULLlblType.Location = New System.Drawing.Point(20, 20)
        Me.NULLlblType.Name = "NULLlblType"
        Me.NULLlblType.Size = New System.Drawing.Size(0, 0)
        Me.NULLlblType.TabIndex = 39
        '
        'NULLlblRenewalDate
        '
        Me.NULLlblRenewalDate.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_PROPERTY1, "tbl_PROPERTY.PROPERTY_RENEWAL_DATE", True))
        Me.NULLlblRenewalDate.Location = New System.Drawing.Point(20, 20)
        Me.NULLlblRenewalDate.Name = "NULLlblRenewalDate"
        Me.NULLlblRenewalDate.Size = New System.Drawing.Size(0, 0)
        Me.NULLlblRenewalDate.TabIndex = 38
        '
        'NULLlblEffectiveDate
        '
        Me.NULLlblEffectiveDate.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_PROPERTY1, "tbl_PROPERTY.PROPERTY_EFFECTIVE_DATE", True))
        Me.NULLlblEffectiveDate.Location = New System.Drawing.Point(20, 20)
        Me.NULLlblEffectiveDate.Name = "NULLlblEffectiveDate"
        Me.NULLlblEffectiveDate.Size = New System.Drawing.Size(0, 0)
        Me.NULLlblEffectiveDate.TabIndex = 37
        '
        'NULLlblComments
        '
        Me.NULLlblComments.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_PROPERTY1, "tbl_PROPERTY.PROPERTY_COMMENTS", True))
        Me.NULLlblComments.Location = New System.Drawing.Point(20, 20)
        Me.NULLlblComments.Name = "NULLlblComments"
        Me.NULLlblComments.Size = New System.Drawing.Size(0, 0)
        Me.NULLlblComments.TabIndex = 36
        '
        'NULLlblDescription
        '
        Me.NULLlblDescription.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_PROPERTY1, "tbl_PROPERTY.PROPERTY_DESCRIPTION", True))
        Me.NULLlblDescription.Location = New System.Drawing.Point(20, 20)
        Me.NULLlblDescription.Name = "NULLlblDescription"
        Me.NULLlblDescription.Size = New System.Drawing.Size(0, 0)
        Me.NULLlblDescription.TabIndex = 35
        '
        'NULLlblOwnerZip
        '
        Me.NULLlblOwnerZip.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_PROPERTY1, "tbl_PROPERTY.PROPERTY_OWNER_ZIP", True))
        Me.NULLlblOwnerZip.Location = New System.Drawing.Point(20, 20)
        Me.NULLlblOwnerZip.Name = "NULLlblOwnerZip"
        Me.NULLlblOwnerZip.Size = New System.Drawing.Size(0, 0)
        Me.NULLlblOwnerZip.TabIndex = 34
        '
        'NULLlblOwnerState
        '
        Me.NULLlblOwnerState.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_PROPERTY1, "tbl_PROPERTY.PROPERTY_OWNER_STATE", True))
        Me.NULLlblOwnerState.Location = New System.Drawing.Point(20, 20)
        Me.NULLlblOwnerState.Name = "NULLlblOwnerState"
        Me.NULLlblOwnerState.Size = New System.Drawing.Size(0, 0)
        Me.NULLlblOwnerState.TabIndex = 33
        '
        'NULLlblOwnerPhone
        '
        Me.NULLlblOwnerPhone.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_PROPERTY1, "tbl_PROPERTY.PROPERTY_OWNER_PHONE", True))
        Me.NULLlblOwnerPhone.Location = New System.Drawing.Point(20, 20)
        Me.NULLlblOwnerPhone.Name = "NULLlblOwnerPhone"
        Me.NULLlblOwnerPhone.Size = New System.Drawing.Size(0, 0)
        Me.NULLlblOwnerPhone.TabIndex = 32
        '
        'NULLlblOwnerName
        '
        Me.NULLlblOwnerName.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_PROPERTY1, "tbl_PROPERTY.PROPERTY_OWNER_NAME", True))
        Me.NULLlblOwnerName.Location = New System.Drawing.Point(20, 20)
        Me.NULLlblOwnerName.Name = "NULLlblOwnerName"
        Me.NULLlblOwnerName.Size = New System.Drawing.Size(0, 0)
        Me.NULLlblOwnerName.TabIndex = 31
        '
        'NULLlblOwnerCity
        '
        Me.NULLlblOwnerCity.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_PROPERTY1, "tbl_PROPERTY.PROPERTY_OWNER_CITY", True))
        Me.NULLlblOwnerCity.Location = New System.Drawing.Point(20, 20)
        Me.NULLlblOwnerCity.Name = "NULLlblOwnerCity"
        Me.NULLlblOwnerCity.Size = New System.Drawing.Size(0, 0)
        Me.NULLlblOwnerCity.TabIndex = 30
        '
        'NULLlblOwnerAddress
        '
        Me.NULLlblOwnerAddress.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_PROPERTY1, "tbl_PROPERTY.PROPERTY_OWNER_ADDRESS", True))
        Me.NULLlblOwnerAddress.Location = New System.Drawing.Point(20, 20)
        Me.NULLlblOwnerAddress.Name = "NULLlblOwnerAddress"
        Me.NULLlblOwnerAddress.Size = New System.Drawing.Size(0, 0)
        Me.NULLlblOwnerAddress.TabIndex = 29
        '
        'NULLlblMailingZip
        '
        Me.NULLlblMailingZip.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_PROPERTY1, "tbl_PROPERTY.PROPERTY_MAILING_ZIP", True))
        Me.NULLlblMailingZip.Location = New System.Drawing.Point(20, 20)
        Me.NULLlblMailingZip.Name = "NULLlblMailingZip"
        Me.NULLlblMailingZip.Size = New System.Drawing.Size(0, 0)
        Me.NULLlblMailingZip.TabIndex = 28
        '
        'NULLlblMailingState
        '
        Me.NULLlblMailingState.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_PROPERTY1, "tbl_PROPERTY.PROPERTY_MAILING_STATE", True))
        Me.NULLlblMailingState.Location = New System.Drawing.Point(20, 20)
        Me.NULLlblMailingState.Name = "NULLlblMailingState"
        Me.NULLlblMailingState.Size = New System.Drawing.Size(0, 0)
        Me.NULLlblMailingState.TabIndex = 27
        '
        'NULLlblMailingCity
        '
        Me.NULLlblMailingCity.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_PROPERTY1, "tbl_PROPERTY.PROPERTY_MAILING_CITY", True))
        Me.NULLlblMailingCity.Location = New System.Drawing.Point(20, 20)
        Me.NULLlblMailingCity.Name = "NULLlblMailingCity"
        Me.NULLlblMailingCity.Size = New System.Drawing.Size(0, 0)
        Me.NULLlblMailingCity.TabIndex = 26
        '
        'NULLlblMailingAddress
        '
        Me.NULLlblMailingAddress.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_PROPERTY1, "tbl_PROPERTY.PROPERTY_MAILING_ADDRESS", True))
        Me.NULLlblMailingAddress.Location = New System.Drawing.Point(20, 20)
        Me.NULLlblMailingAddress.Name = "NULLlblMailingAddress"
        Me.NULLlblMailingAddress.Size = New System.Drawing.Size(0, 0)
        Me.NULLlblMailingAddress.TabIndex = 25
        '
        'lblAGENT_ADDRESS
        '
        Me.lblAGENT_ADDRESS.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAGENT_ADDRESS.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAGENT_ADDRESS.Location = New System.Drawing.Point(16, 72)
        Me.lblAGENT_ADDRESS.Name = "lblAGENT_ADDRESS"
        Me.lblAGENT_ADDRESS.Size = New System.Drawing.Size(64, 23)
        Me.lblAGENT_ADDRESS.TabIndex = 17
        Me.lblAGENT_ADDRESS.Text = "Address"
        Me.lblAGENT_ADDRESS.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblAGENT_CITY
        '
        Me.lblAGENT_CITY.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAGENT_CITY.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAGENT_CITY.Location = New System.Drawing.Point(16, 96)
        Me.lblAGENT_CITY.Name = "lblAGENT_CITY"
        Me.lblAGENT_CITY.Size = New System.Drawing.Size(32, 23)
        Me.lblAGENT_CITY.TabIndex = 18
        Me.lblAGENT_CITY.Text = "City"
        Me.lblAGENT_CITY.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtAGENT_ADDRESS
        '
        Me.txtAGENT_ADDRESS.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_PROPERTY1, "tbl_PROPERTY.PROPERTY_ADDRESS", True))
        Me.txtAGENT_ADDRESS.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAGENT_ADDRESS.Location = New System.Drawing.Point(80, 72)
        Me.txtAGENT_ADDRESS.Name = "txtAGENT_ADDRESS"
        Me.txtAGENT_ADDRESS.Size = New System.Drawing.Size(288, 22)
        Me.txtAGENT_ADDRESS.TabIndex = 5
        Me.txtAGENT_ADDRESS.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtAGENT_CITY
        '
        Me.txtAGENT_CITY.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_PROPERTY1, "tbl_PROPERTY.PROPERTY_CITY", True))
        Me.txtAGENT_CITY.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAGENT_CITY.Location = New System.Drawing.Point(48, 96)
        Me.txtAGENT_CITY.Name = "txtAGENT_CITY"
        Me.txtAGENT_CITY.Size = New System.Drawing.Size(152, 22)
        Me.txtAGENT_CITY.TabIndex = 6
        Me.txtAGENT_CITY.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblAGENT_STATE
        '
        Me.lblAGENT_STATE.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAGENT_STATE.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAGENT_STATE.Location = New System.Drawing.Point(200, 96)
        Me.lblAGENT_STATE.Name = "lblAGENT_STATE"
        Me.lblAGENT_STATE.Size = New System.Drawing.Size(40, 23)
        Me.lblAGENT_STATE.TabIndex = 23
        Me.lblAGENT_STATE.Text = "State"
        Me.lblAGENT_STATE.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblAGENT_ZIP
        '
        Me.lblAGENT_ZIP.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAGENT_ZIP.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAGENT_ZIP.Location = New System.Drawing.Point(272, 96)
        Me.lblAGENT_ZIP.Name = "lblAGENT_ZIP"
        Me.lblAGENT_ZIP.Size = New System.Drawing.Size(32, 23)
        Me.lblAGENT_ZIP.TabIndex = 24
        Me.lblAGENT_ZIP.Text = "Zip"
        Me.lblAGENT_ZIP.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtAGENT_STATE
        '
        Me.txtAGENT_STATE.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_PROPERTY1, "tbl_PROPERTY.PROPERTY_STATE", True))
        Me.txtAGENT_STATE.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAGENT_STATE.Location = New System.Drawing.Point(240, 96)
        Me.txtAGENT_STATE.Name = "txtAGENT_STATE"
        Me.txtAGENT_STATE.Size = New System.Drawing.Size(32, 22)
        Me.txtAGENT_STATE.TabIndex = 7
        Me.txtAGENT_STATE.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtAGENT_ZIP
        '
        Me.txtAGENT_ZIP.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_PROPERTY1, "tbl_PROPERTY.PROPERTY_ZIP", True))
        Me.txtAGENT_ZIP.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAGENT_ZIP.Location = New System.Drawing.Point(304, 96)
        Me.txtAGENT_ZIP.Name = "txtAGENT_ZIP"
        Me.txtAGENT_ZIP.Size = New System.Drawing.Size(64, 22)
        Me.txtAGENT_ZIP.TabIndex = 8
        Me.txtAGENT_ZIP.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblAGENT_NAME
        '
        Me.lblAGENT_NAME.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAGENT_NAME.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAGENT_NAME.Location = New System.Drawing.Point(16, 48)
        Me.lblAGENT_NAME.Name = "lblAGENT_NAME"
        Me.lblAGENT_NAME.Size = New System.Drawing.Size(104, 23)
        Me.lblAGENT_NAME.TabIndex = 15
        Me.lblAGENT_NAME.Text = "Property Name"
        Me.lblAGENT_NAME.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtAGENT_NAME
        '
        Me.txtAGENT_NAME.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_PROPERTY1, "tbl_PROPERTY.PROPERTY_NAME", True))
        Me.txtAGENT_NAME.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAGENT_NAME.Location = New System.Drawing.Point(120, 48)
        Me.txtAGENT_NAME.Name = "txtAGENT_NAME"
        Me.txtAGENT_NAME.Size = New System.Drawing.Size(248, 22)
        Me.txtAGENT_NAME.TabIndex = 4
        Me.txtAGENT_NAME.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.lblAGENT_DAILY_RATE)
        Me.GroupBox2.Controls.Add(Me.lblAGENT_HOURLY_RATE)
        Me.GroupBox2.Controls.Add(Me.txtAGENT_DAILY_RATE)
        Me.GroupBox2.Controls.Add(Me.txtAGENT_HOURLY_RATE)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.GroupBox2.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox2.Location = New System.Drawing.Point(0, 128)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(374, 56)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Property Rates"
        '
        'lblAGENT_DAILY_RATE
        '
        Me.lblAGENT_DAILY_RATE.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAGENT_DAILY_RATE.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAGENT_DAILY_RATE.Location = New System.Drawing.Point(168, 24)
        Me.lblAGENT_DAILY_RATE.Name = "lblAGENT_DAILY_RATE"
        Me.lblAGENT_DAILY_RATE.Size = New System.Drawing.Size(128, 23)
        Me.lblAGENT_DAILY_RATE.TabIndex = 20
        Me.lblAGENT_DAILY_RATE.Text = "Daily Storage Rate"
        Me.lblAGENT_DAILY_RATE.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblAGENT_HOURLY_RATE
        '
        Me.lblAGENT_HOURLY_RATE.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAGENT_HOURLY_RATE.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAGENT_HOURLY_RATE.Location = New System.Drawing.Point(16, 24)
        Me.lblAGENT_HOURLY_RATE.Name = "lblAGENT_HOURLY_RATE"
        Me.lblAGENT_HOURLY_RATE.Size = New System.Drawing.Size(80, 23)
        Me.lblAGENT_HOURLY_RATE.TabIndex = 21
        Me.lblAGENT_HOURLY_RATE.Text = "Hourly Rate"
        Me.lblAGENT_HOURLY_RATE.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtAGENT_DAILY_RATE
        '
        Me.txtAGENT_DAILY_RATE.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_PROPERTY1, "tbl_PROPERTY.PROPERTY_DAILY_RATE", True, System.Windows.Forms.DataSourceUpdateMode.OnValidation, Nothing, "C2"))
        Me.txtAGENT_DAILY_RATE.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAGENT_DAILY_RATE.Location = New System.Drawing.Point(296, 24)
        Me.txtAGENT_DAILY_RATE.Name = "txtAGENT_DAILY_RATE"
        Me.txtAGENT_DAILY_RATE.Size = New System.Drawing.Size(72, 22)
        Me.txtAGENT_DAILY_RATE.TabIndex = 10
        Me.txtAGENT_DAILY_RATE.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtAGENT_HOURLY_RATE
        '
        Me.txtAGENT_HOURLY_RATE.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_PROPERTY1, "tbl_PROPERTY.PROPERTY_HOURLY_RATE", True, System.Windows.Forms.DataSourceUpdateMode.OnValidation, Nothing, "C2"))
        Me.txtAGENT_HOURLY_RATE.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAGENT_HOURLY_RATE.Location = New System.Drawing.Point(96, 24)
        Me.txtAGENT_HOURLY_RATE.Name = "txtAGENT_HOURLY_RATE"
        Me.txtAGENT_HOURLY_RATE.Size = New System.Drawing.Size(72, 22)
        Me.txtAGENT_HOURLY_RATE.TabIndex = 9
        Me.txtAGENT_HOURLY_RATE.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblInactiveData
        '
        Me.lblInactiveData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_PROPERTY1, "tbl_PROPERTY.PROPERTY_INACTIVE", True))
        Me.lblInactiveData.Location = New System.Drawing.Point(24, 224)
        Me.lblInactiveData.Name = "lblInactiveData"
        Me.lblInactiveData.Size = New System.Drawing.Size(0, 0)
        Me.lblInactiveData.TabIndex = 34
        Me.lblInactiveData.Text = ""
        '
        'lblPAMNotice
        '
        Me.lblPAMNotice.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPAMNotice.ForeColor = System.Drawing.Color.Maroon
        Me.lblPAMNotice.Location = New System.Drawing.Point(7, 186)
        Me.lblPAMNotice.Name = "lblPAMNotice"
        Me.lblPAMNotice.Size = New System.Drawing.Size(360, 40)
        Me.lblPAMNotice.TabIndex = 35
        Me.lblPAMNotice.Text = "More detailed information is available through the Property Account Manager."
        Me.lblPAMNotice.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'DA_tbl_PROPERTY
        '
        Me.DA_tbl_PROPERTY.DeleteCommand = Me.OleDbDeleteCommand1
        Me.DA_tbl_PROPERTY.InsertCommand = Me.OleDbInsertCommand1
        Me.DA_tbl_PROPERTY.SelectCommand = Me.OleDbSelectCommand1
        Me.DA_tbl_PROPERTY.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_PROPERTY", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("PROPERTY_ACCOUNT_NUMBER", "PROPERTY_ACCOUNT_NUMBER"), New System.Data.Common.DataColumnMapping("PROPERTY_ADDRESS", "PROPERTY_ADDRESS"), New System.Data.Common.DataColumnMapping("PROPERTY_BILLING_CODE", "PROPERTY_BILLING_CODE"), New System.Data.Common.DataColumnMapping("PROPERTY_BILLING_NAME", "PROPERTY_BILLING_NAME"), New System.Data.Common.DataColumnMapping("PROPERTY_CITY", "PROPERTY_CITY"), New System.Data.Common.DataColumnMapping("PROPERTY_COMMENTS", "PROPERTY_COMMENTS"), New System.Data.Common.DataColumnMapping("PROPERTY_COMPANY", "PROPERTY_COMPANY"), New System.Data.Common.DataColumnMapping("PROPERTY_CONTRACT_TYPE", "PROPERTY_CONTRACT_TYPE"), New System.Data.Common.DataColumnMapping("PROPERTY_COURT", "PROPERTY_COURT"), New System.Data.Common.DataColumnMapping("PROPERTY_DAILY_RATE", "PROPERTY_DAILY_RATE"), New System.Data.Common.DataColumnMapping("PROPERTY_DESCRIPTION", "PROPERTY_DESCRIPTION"), New System.Data.Common.DataColumnMapping("PROPERTY_EFFECTIVE_DATE", "PROPERTY_EFFECTIVE_DATE"), New System.Data.Common.DataColumnMapping("PROPERTY_FAX", "PROPERTY_FAX"), New System.Data.Common.DataColumnMapping("PROPERTY_HOURLY_RATE", "PROPERTY_HOURLY_RATE"), New System.Data.Common.DataColumnMapping("PROPERTY_INACTIVE", "PROPERTY_INACTIVE"), New System.Data.Common.DataColumnMapping("PROPERTY_MAILING_ADDRESS", "PROPERTY_MAILING_ADDRESS"), New System.Data.Common.DataColumnMapping("PROPERTY_MAILING_CITY", "PROPERTY_MAILING_CITY"), New System.Data.Common.DataColumnMapping("PROPERTY_MAILING_STATE", "PROPERTY_MAILING_STATE"), New System.Data.Common.DataColumnMapping("PROPERTY_MAILING_ZIP", "PROPERTY_MAILING_ZIP"), New System.Data.Common.DataColumnMapping("PROPERTY_NAME", "PROPERTY_NAME"), New System.Data.Common.DataColumnMapping("PROPERTY_OWNER_ADDRESS", "PROPERTY_OWNER_ADDRESS"), New System.Data.Common.DataColumnMapping("PROPERTY_OWNER_CITY", "PROPERTY_OWNER_CITY"), New System.Data.Common.DataColumnMapping("PROPERTY_OWNER_NAME", "PROPERTY_OWNER_NAME"), New System.Data.Common.DataColumnMapping("PROPERTY_OWNER_PHONE", "PROPERTY_OWNER_PHONE"), New System.Data.Common.DataColumnMapping("PROPERTY_OWNER_STATE", "PROPERTY_OWNER_STATE"), New System.Data.Common.DataColumnMapping("PROPERTY_OWNER_ZIP", "PROPERTY_OWNER_ZIP"), New System.Data.Common.DataColumnMapping("PROPERTY_PHONE", "PROPERTY_PHONE"), New System.Data.Common.DataColumnMapping("PROPERTY_RENEWAL_DATE", "PROPERTY_RENEWAL_DATE"), New System.Data.Common.DataColumnMapping("PROPERTY_STATE", "PROPERTY_STATE"), New System.Data.Common.DataColumnMapping("PROPERTY_ZIP", "PROPERTY_ZIP")})})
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
        Me.OleDbInsertCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("PROPERTY_ACCOUNT_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "PROPERTY_ACCOUNT_NUMBER"), New System.Data.OleDb.OleDbParameter("PROPERTY_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 150, "PROPERTY_ADDRESS"), New System.Data.OleDb.OleDbParameter("PROPERTY_BILLING_CODE", System.Data.OleDb.OleDbType.VarWChar, 50, "PROPERTY_BILLING_CODE"), New System.Data.OleDb.OleDbParameter("PROPERTY_BILLING_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "PROPERTY_BILLING_NAME"), New System.Data.OleDb.OleDbParameter("PROPERTY_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "PROPERTY_CITY"), New System.Data.OleDb.OleDbParameter("PROPERTY_COMMENTS", System.Data.OleDb.OleDbType.VarWChar, 255, "PROPERTY_COMMENTS"), New System.Data.OleDb.OleDbParameter("PROPERTY_COMPANY", System.Data.OleDb.OleDbType.VarWChar, 50, "PROPERTY_COMPANY"), New System.Data.OleDb.OleDbParameter("PROPERTY_CONTRACT_TYPE", System.Data.OleDb.OleDbType.VarWChar, 50, "PROPERTY_CONTRACT_TYPE"), New System.Data.OleDb.OleDbParameter("PROPERTY_COURT", System.Data.OleDb.OleDbType.VarWChar, 50, "PROPERTY_COURT"), New System.Data.OleDb.OleDbParameter("PROPERTY_DAILY_RATE", System.Data.OleDb.OleDbType.Currency, 0, "PROPERTY_DAILY_RATE"), New System.Data.OleDb.OleDbParameter("PROPERTY_DESCRIPTION", System.Data.OleDb.OleDbType.VarWChar, 255, "PROPERTY_DESCRIPTION"), New System.Data.OleDb.OleDbParameter("PROPERTY_EFFECTIVE_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "PROPERTY_EFFECTIVE_DATE"), New System.Data.OleDb.OleDbParameter("PROPERTY_FAX", System.Data.OleDb.OleDbType.VarWChar, 50, "PROPERTY_FAX"), New System.Data.OleDb.OleDbParameter("PROPERTY_HOURLY_RATE", System.Data.OleDb.OleDbType.Currency, 0, "PROPERTY_HOURLY_RATE"), New System.Data.OleDb.OleDbParameter("PROPERTY_INACTIVE", System.Data.OleDb.OleDbType.Boolean, 2, "PROPERTY_INACTIVE"), New System.Data.OleDb.OleDbParameter("PROPERTY_MAILING_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 150, "PROPERTY_MAILING_ADDRESS"), New System.Data.OleDb.OleDbParameter("PROPERTY_MAILING_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "PROPERTY_MAILING_CITY"), New System.Data.OleDb.OleDbParameter("PROPERTY_MAILING_STATE", System.Data.OleDb.OleDbType.VarWChar, 50, "PROPERTY_MAILING_STATE"), New System.Data.OleDb.OleDbParameter("PROPERTY_MAILING_ZIP", System.Data.OleDb.OleDbType.VarWChar, 50, "PROPERTY_MAILING_ZIP"), New System.Data.OleDb.OleDbParameter("PROPERTY_NAME", System.Data.OleDb.OleDbType.VarWChar, 150, "PROPERTY_NAME"), New System.Data.OleDb.OleDbParameter("PROPERTY_OWNER_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 150, "PROPERTY_OWNER_ADDRESS"), New System.Data.OleDb.OleDbParameter("PROPERTY_OWNER_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "PROPERTY_OWNER_CITY"), New System.Data.OleDb.OleDbParameter("PROPERTY_OWNER_NAME", System.Data.OleDb.OleDbType.VarWChar, 150, "PROPERTY_OWNER_NAME"), New System.Data.OleDb.OleDbParameter("PROPERTY_OWNER_PHONE", System.Data.OleDb.OleDbType.VarWChar, 50, "PROPERTY_OWNER_PHONE"), New System.Data.OleDb.OleDbParameter("PROPERTY_OWNER_STATE", System.Data.OleDb.OleDbType.VarWChar, 50, "PROPERTY_OWNER_STATE"), New System.Data.OleDb.OleDbParameter("PROPERTY_OWNER_ZIP", System.Data.OleDb.OleDbType.VarWChar, 50, "PROPERTY_OWNER_ZIP"), New System.Data.OleDb.OleDbParameter("PROPERTY_PHONE", System.Data.OleDb.OleDbType.VarWChar, 50, "PROPERTY_PHONE"), New System.Data.OleDb.OleDbParameter("PROPERTY_RENEWAL_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "PROPERTY_RENEWAL_DATE"), New System.Data.OleDb.OleDbParameter("PROPERTY_STATE", System.Data.OleDb.OleDbType.VarWChar, 50, "PROPERTY_STATE"), New System.Data.OleDb.OleDbParameter("PROPERTY_ZIP", System.Data.OleDb.OleDbType.VarWChar, 50, "PROPERTY_ZIP")})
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
        Me.OleDbUpdateCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("PROPERTY_ACCOUNT_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "PROPERTY_ACCOUNT_NUMBER"), New System.Data.OleDb.OleDbParameter("PROPERTY_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 150, "PROPERTY_ADDRESS"), New System.Data.OleDb.OleDbParameter("PROPERTY_BILLING_CODE", System.Data.OleDb.OleDbType.VarWChar, 50, "PROPERTY_BILLING_CODE"), New System.Data.OleDb.OleDbParameter("PROPERTY_BILLING_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "PROPERTY_BILLING_NAME"), New System.Data.OleDb.OleDbParameter("PROPERTY_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "PROPERTY_CITY"), New System.Data.OleDb.OleDbParameter("PROPERTY_COMMENTS", System.Data.OleDb.OleDbType.VarWChar, 255, "PROPERTY_COMMENTS"), New System.Data.OleDb.OleDbParameter("PROPERTY_COMPANY", System.Data.OleDb.OleDbType.VarWChar, 50, "PROPERTY_COMPANY"), New System.Data.OleDb.OleDbParameter("PROPERTY_CONTRACT_TYPE", System.Data.OleDb.OleDbType.VarWChar, 50, "PROPERTY_CONTRACT_TYPE"), New System.Data.OleDb.OleDbParameter("PROPERTY_COURT", System.Data.OleDb.OleDbType.VarWChar, 50, "PROPERTY_COURT"), New System.Data.OleDb.OleDbParameter("PROPERTY_DAILY_RATE", System.Data.OleDb.OleDbType.Currency, 0, "PROPERTY_DAILY_RATE"), New System.Data.OleDb.OleDbParameter("PROPERTY_DESCRIPTION", System.Data.OleDb.OleDbType.VarWChar, 255, "PROPERTY_DESCRIPTION"), New System.Data.OleDb.OleDbParameter("PROPERTY_EFFECTIVE_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "PROPERTY_EFFECTIVE_DATE"), New System.Data.OleDb.OleDbParameter("PROPERTY_FAX", System.Data.OleDb.OleDbType.VarWChar, 50, "PROPERTY_FAX"), New System.Data.OleDb.OleDbParameter("PROPERTY_HOURLY_RATE", System.Data.OleDb.OleDbType.Currency, 0, "PROPERTY_HOURLY_RATE"), New System.Data.OleDb.OleDbParameter("PROPERTY_INACTIVE", System.Data.OleDb.OleDbType.Boolean, 2, "PROPERTY_INACTIVE"), New System.Data.OleDb.OleDbParameter("PROPERTY_MAILING_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 150, "PROPERTY_MAILING_ADDRESS"), New System.Data.OleDb.OleDbParameter("PROPERTY_MAILING_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "PROPERTY_MAILING_CITY"), New System.Data.OleDb.OleDbParameter("PROPERTY_MAILING_STATE", System.Data.OleDb.OleDbType.VarWChar, 50, "PROPERTY_MAILING_STATE"), New System.Data.OleDb.OleDbParameter("PROPERTY_MAILING_ZIP", System.Data.OleDb.OleDbType.VarWChar, 50, "PROPERTY_MAILING_ZIP"), New System.Data.OleDb.OleDbParameter("PROPERTY_NAME", System.Data.OleDb.OleDbType.VarWChar, 150, "PROPERTY_NAME"), New System.Data.OleDb.OleDbParameter("PROPERTY_OWNER_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 150, "PROPERTY_OWNER_ADDRESS"), New System.Data.OleDb.OleDbParameter("PROPERTY_OWNER_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "PROPERTY_OWNER_CITY"), New System.Data.OleDb.OleDbParameter("PROPERTY_OWNER_NAME", System.Data.OleDb.OleDbType.VarWChar, 150, "PROPERTY_OWNER_NAME"), New System.Data.OleDb.OleDbParameter("PROPERTY_OWNER_PHONE", System.Data.OleDb.OleDbType.VarWChar, 50, "PROPERTY_OWNER_PHONE"), New System.Data.OleDb.OleDbParameter("PROPERTY_OWNER_STATE", System.Data.OleDb.OleDbType.VarWChar, 50, "PROPERTY_OWNER_STATE"), New System.Data.OleDb.OleDbParameter("PROPERTY_OWNER_ZIP", System.Data.OleDb.OleDbType.VarWChar, 50, "PROPERTY_OWNER_ZIP"), New System.Data.OleDb.OleDbParameter("PROPERTY_PHONE", System.Data.OleDb.OleDbType.VarWChar, 50, "PROPERTY_PHONE"), New System.Data.OleDb.OleDbParameter("PROPERTY_RENEWAL_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "PROPERTY_RENEWAL_DATE"), New System.Data.OleDb.OleDbParameter("PROPERTY_STATE", System.Data.OleDb.OleDbType.VarWChar, 50, "PROPERTY_STATE"), New System.Data.OleDb.OleDbParameter("PROPERTY_ZIP", System.Data.OleDb.OleDbType.VarWChar, 50, "PROPERTY_ZIP"), New System.Data.OleDb.OleDbParameter("Original_PROPERTY_ACCOUNT_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PROPERTY_ACCOUNT_NUMBER", System.Data.DataRowVersion.Original, Nothing)})
        '
        'NULLlblDataCourtID
        '
        Me.NULLlblDataCourtID.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_PROPERTY1, "tbl_PROPERTY.PROPERTY_COURT", True))
        Me.NULLlblDataCourtID.Location = New System.Drawing.Point(20, 20)
        Me.NULLlblDataCourtID.Name = "NULLlblDataCourtID"
        Me.NULLlblDataCourtID.Size = New System.Drawing.Size(0, 0)
        Me.NULLlblDataCourtID.TabIndex = 36
        '
        'NULLlblCompany
        '
        Me.NULLlblCompany.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_PROPERTY1, "tbl_PROPERTY.PROPERTY_COMPANY", True))
        Me.NULLlblCompany.Location = New System.Drawing.Point(20, 20)
        Me.NULLlblCompany.Name = "NULLlblCompany"
        Me.NULLlblCompany.Size = New System.Drawing.Size(0, 0)
        Me.NULLlblCompany.TabIndex = 37
        '
        'ConfigWiz6
        '
        Me.AcceptButton = Me.btnUpdate
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(374, 292)
        Me.Controls.Add(Me.NULLlblCompany)
        Me.Controls.Add(Me.NULLlblDataCourtID)
        Me.Controls.Add(Me.lblPAMNotice)
        Me.Controls.Add(Me.lblInactiveData)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.chkInactive)
        Me.Controls.Add(Me.btnUpdate)
        Me.Controls.Add(Me.btnCancelAll)
        Me.Controls.Add(Me.btnNavFirst)
        Me.Controls.Add(Me.btnNavPrev)
        Me.Controls.Add(Me.lblNavLocation)
        Me.Controls.Add(Me.btnNavNext)
        Me.Controls.Add(Me.btnLast)
        Me.Controls.Add(Me.btnAdd)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "ConfigWiz6"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Configuration Wizard - Step 6: Private Property Information"
        Me.ControlBox = False
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.DS_tbl_PROPERTY1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
