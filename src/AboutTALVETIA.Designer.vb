<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AboutTALVETIA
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

    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents lnkTowAdminCom As System.Windows.Forms.LinkLabel
    Friend WithEvents lnkSupport As System.Windows.Forms.LinkLabel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtDiag As System.Windows.Forms.TextBox
    Friend WithEvents DS_tbl_IMPOUNDS1 As TowAdmin.DS_tbl_IMPOUNDS
    Friend WithEvents DA_tbl_IMPOUNDS As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbConnection1 As System.Data.OleDb.OleDbConnection
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents DS_tbl_TRANSPORTS1 As TowAdmin.DS_tbl_TRANSPORTS
    Friend WithEvents DS_tbl_DISPATCH1 As TowAdmin.DS_tbl_DISPATCH
    Friend WithEvents DS_tbl_TEMPLATE_IMPOUNDS1 As TowAdmin.DS_tbl_TEMPLATE_IMPOUNDS
    Friend WithEvents DS_tbl_TEMPLATE_CHARGES_IMPOUND1 As TowAdmin.DS_tbl_TEMPLATE_CHARGES_IMPOUND
    Friend WithEvents DS_tbl_TEMPLATE_CHARGES_TRANSPORT1 As TowAdmin.DS_tbl_TEMPLATE_CHARGES_TRANSPORT
    Friend WithEvents DS_tbl_TEMPLATE_TRANSPORTS1 As TowAdmin.DS_tbl_TEMPLATE_TRANSPORTS
    Friend WithEvents DS_tbl_CHARGES_IMPOUND1 As TowAdmin.DS_tbl_CHARGES_IMPOUND
    Friend WithEvents DS_tbl_TEMPLATE_DISPATCH1 As TowAdmin.DS_tbl_TEMPLATE_DISPATCH
    Friend WithEvents DA_tbl_VERSIONS As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand2 As System.Data.OleDb.OleDbCommand

    'NOTE: The following procedure is required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AboutTALVETIA))
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.lnkTowAdminCom = New System.Windows.Forms.LinkLabel
        Me.lnkSupport = New System.Windows.Forms.LinkLabel
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.btnClose = New System.Windows.Forms.Button
        Me.txtDiag = New System.Windows.Forms.TextBox
        Me.DS_tbl_IMPOUNDS1 = New TowAdmin.DS_tbl_IMPOUNDS
        Me.DA_tbl_IMPOUNDS = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbConnection1 = New System.Data.OleDb.OleDbConnection
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand
        Me.DS_tbl_TRANSPORTS1 = New TowAdmin.DS_tbl_TRANSPORTS
        Me.DS_tbl_DISPATCH1 = New TowAdmin.DS_tbl_DISPATCH
        Me.DS_tbl_TEMPLATE_IMPOUNDS1 = New TowAdmin.DS_tbl_TEMPLATE_IMPOUNDS
        Me.DS_tbl_TEMPLATE_CHARGES_IMPOUND1 = New TowAdmin.DS_tbl_TEMPLATE_CHARGES_IMPOUND
        Me.DS_tbl_TEMPLATE_CHARGES_TRANSPORT1 = New TowAdmin.DS_tbl_TEMPLATE_CHARGES_TRANSPORT
        Me.DS_tbl_TEMPLATE_TRANSPORTS1 = New TowAdmin.DS_tbl_TEMPLATE_TRANSPORTS
        Me.DS_tbl_CHARGES_IMPOUND1 = New TowAdmin.DS_tbl_CHARGES_IMPOUND
        Me.DS_tbl_TEMPLATE_DISPATCH1 = New TowAdmin.DS_tbl_TEMPLATE_DISPATCH
        Me.DA_tbl_VERSIONS = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand2 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand2 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand2 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand2 = New System.Data.OleDb.OleDbCommand
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.DS_tbl_IMPOUNDS1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_TRANSPORTS1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_DISPATCH1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_TEMPLATE_IMPOUNDS1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_TEMPLATE_CHARGES_IMPOUND1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_TEMPLATE_CHARGES_TRANSPORT1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_TEMPLATE_TRANSPORTS1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_CHARGES_IMPOUND1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_TEMPLATE_DISPATCH1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(8, 8)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(144, 152)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 13
        Me.PictureBox1.TabStop = False
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label8)
        Me.GroupBox3.Controls.Add(Me.Label7)
        Me.GroupBox3.Controls.Add(Me.lnkTowAdminCom)
        Me.GroupBox3.Controls.Add(Me.lnkSupport)
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.GroupBox3.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox3.Location = New System.Drawing.Point(8, 296)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(576, 88)
        Me.GroupBox3.TabIndex = 14
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Online Support"
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(12, 64)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(552, 16)
        Me.Label8.TabIndex = 7
        Me.Label8.Text = "MELROTIA is a Registered Trademark of the TALVETIA Corporation."
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(16, 48)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(552, 16)
        Me.Label7.TabIndex = 5
        Me.Label7.Text = "Microsoft and .Net Framework are Trademarks and Registered Trademarks of the Microsoft Corporation."
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lnkTowAdminCom
        '
        Me.lnkTowAdminCom.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lnkTowAdminCom.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkTowAdminCom.LinkColor = System.Drawing.Color.Navy
        Me.lnkTowAdminCom.Location = New System.Drawing.Point(371, 24)
        Me.lnkTowAdminCom.Name = "lnkTowAdminCom"
        Me.lnkTowAdminCom.Size = New System.Drawing.Size(136, 23)
        Me.lnkTowAdminCom.TabIndex = 4
        Me.lnkTowAdminCom.TabStop = True
        Me.lnkTowAdminCom.Text = "www.TowAdmin.example"
        '
        'lnkSupport
        '
        Me.lnkSupport.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lnkSupport.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkSupport.LinkColor = System.Drawing.Color.Navy
        Me.lnkSupport.Location = New System.Drawing.Point(125, 24)
        Me.lnkSupport.Name = "lnkSupport"
        Me.lnkSupport.Size = New System.Drawing.Size(160, 23)
        Me.lnkSupport.TabIndex = 2
        Me.lnkSupport.TabStop = True
        Me.lnkSupport.Text = "support@TowAdmin.example"
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(307, 24)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(64, 23)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "Internet:"
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(69, 24)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(56, 23)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "E-mail:"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.GroupBox1.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox1.Location = New System.Drawing.Point(160, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(424, 152)
        Me.GroupBox1.TabIndex = 15
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "TALVETIA Tow Administrator"
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(16, 96)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(400, 48)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Built using cutting edge programming software, and utilizing Microsoft's .Net Framework, the Tow Administrator is one of the most advanced software applications available."
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(16, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(400, 64)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = resources.GetString("Label1.Text")
        Me.Label1.UseMnemonic = False
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(16, 24)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(552, 64)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = resources.GetString("Label5.Text")
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(16, 96)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(552, 16)
        Me.Label6.TabIndex = 3
        Me.Label6.Text = "TALVETIA is determined to be Your Technology Solution Provider!™"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.GroupBox2.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox2.Location = New System.Drawing.Point(8, 168)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(576, 120)
        Me.GroupBox2.TabIndex = 16
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "The TALVETIA Mission"
        '
        'btnClose
        '
        Me.btnClose.ForeColor = System.Drawing.Color.Navy
        Me.btnClose.Image = CType(resources.GetObject("btnClose.Image"), System.Drawing.Image)
        Me.btnClose.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnClose.Location = New System.Drawing.Point(496, 392)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 26)
        Me.btnClose.TabIndex = 17
        Me.btnClose.Text = " Close"
        Me.btnClose.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnClose.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'txtDiag
        '
        Me.txtDiag.Location = New System.Drawing.Point(8, 392)
        Me.txtDiag.Multiline = True
        Me.txtDiag.Name = "txtDiag"
        Me.txtDiag.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtDiag.Size = New System.Drawing.Size(480, 24)
        Me.txtDiag.TabIndex = 18
        Me.txtDiag.Visible = False
        '
        'DS_tbl_IMPOUNDS1
        '
        Me.DS_tbl_IMPOUNDS1.DataSetName = "DS_tbl_IMPOUNDS"
        Me.DS_tbl_IMPOUNDS1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_IMPOUNDS1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DA_tbl_IMPOUNDS
        '
        Me.DA_tbl_IMPOUNDS.DeleteCommand = Me.OleDbDeleteCommand1
        Me.DA_tbl_IMPOUNDS.InsertCommand = Me.OleDbInsertCommand1
        Me.DA_tbl_IMPOUNDS.SelectCommand = Me.OleDbSelectCommand1
        Me.DA_tbl_IMPOUNDS.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_IMPOUNDS", New System.Data.Common.DataColumnMapping() { _
            New System.Data.Common.DataColumnMapping("ABANDONED", "ABANDONED"), _
            New System.Data.Common.DataColumnMapping("AGENCY_DAILY_RATE", "AGENCY_DAILY_RATE"), _
            New System.Data.Common.DataColumnMapping("AGENCY_HOURLY_RATE", "AGENCY_HOURLY_RATE"), _
            New System.Data.Common.DataColumnMapping("AGENCY_NAME", "AGENCY_NAME"), _
            New System.Data.Common.DataColumnMapping("AGENT_NAME", "AGENT_NAME"), _
            New System.Data.Common.DataColumnMapping("AUCTION_ADVERTISED", "AUCTION_ADVERTISED"), _
            New System.Data.Common.DataColumnMapping("AUCTION_DATE", "AUCTION_DATE"), _
            New System.Data.Common.DataColumnMapping("AUCTION_DRIVER_LICENSE", "AUCTION_DRIVER_LICENSE"), _
            New System.Data.Common.DataColumnMapping("AUCTION_NAME", "AUCTION_NAME"), _
            New System.Data.Common.DataColumnMapping("AUCTION_NAME_CITY", "AUCTION_NAME_CITY"), _
            New System.Data.Common.DataColumnMapping("AUCTION_NAME_PHONE", "AUCTION_NAME_PHONE"), _
            New System.Data.Common.DataColumnMapping("AUCTION_NAME_STATE", "AUCTION_NAME_STATE"), _
            New System.Data.Common.DataColumnMapping("AUCTION_NAME_STREET", "AUCTION_NAME_STREET"), _
            New System.Data.Common.DataColumnMapping("AUCTION_NAME_ZIP", "AUCTION_NAME_ZIP"), _
            New System.Data.Common.DataColumnMapping("AUTHORIZED_AGENT", "AUTHORIZED_AGENT"), _
            New System.Data.Common.DataColumnMapping("AVR_RETURNED", "AVR_RETURNED"), _
            New System.Data.Common.DataColumnMapping("BILLING_NAME", "BILLING_NAME"), _
            New System.Data.Common.DataColumnMapping("CALL_NUMBER", "CALL_NUMBER"), _
            New System.Data.Common.DataColumnMapping("CERTIFIED_MAIL", "CERTIFIED_MAIL"), _
            New System.Data.Common.DataColumnMapping("COLLECTIONS", "COLLECTIONS"), _
            New System.Data.Common.DataColumnMapping("COMMENTS", "COMMENTS"), _
            New System.Data.Common.DataColumnMapping("COMMISSION", "COMMISSION"), _
            New System.Data.Common.DataColumnMapping("COMPANY_NAME", "COMPANY_NAME"), _
            New System.Data.Common.DataColumnMapping("COURT_NAME", "COURT_NAME"), _
            New System.Data.Common.DataColumnMapping("DROP_DISTANCE", "DROP_DISTANCE"), _
            New System.Data.Common.DataColumnMapping("DROP_RATE", "DROP_RATE"), _
            New System.Data.Common.DataColumnMapping("EMPLOYEE_NAME", "EMPLOYEE_NAME"), _
            New System.Data.Common.DataColumnMapping("HOLD_TIME", "HOLD_TIME"), _
            New System.Data.Common.DataColumnMapping("IMPOUND_END", "IMPOUND_END"), _
            New System.Data.Common.DataColumnMapping("IMPOUND_LOC", "IMPOUND_LOC"), _
            New System.Data.Common.DataColumnMapping("IMPOUND_LOC_CITY", "IMPOUND_LOC_CITY"), _
            New System.Data.Common.DataColumnMapping("IMPOUND_LOC_ST_ADD", "IMPOUND_LOC_ST_ADD"), _
            New System.Data.Common.DataColumnMapping("IMPOUND_LOC_STATE", "IMPOUND_LOC_STATE"), _
            New System.Data.Common.DataColumnMapping("IMPOUND_LOC_ZIP", "IMPOUND_LOC_ZIP"), _
            New System.Data.Common.DataColumnMapping("IMPOUND_START", "IMPOUND_START"), _
            New System.Data.Common.DataColumnMapping("INCIDENT_NUMBER", "INCIDENT_NUMBER"), _
            New System.Data.Common.DataColumnMapping("INFRACTION_NUMBER", "INFRACTION_NUMBER"), _
            New System.Data.Common.DataColumnMapping("INVOICE_NUMBER", "INVOICE_NUMBER"), _
            New System.Data.Common.DataColumnMapping("JUNK", "JUNK"), _
            New System.Data.Common.DataColumnMapping("LO_ADDRESS", "LO_ADDRESS"), _
            New System.Data.Common.DataColumnMapping("LO_CITY", "LO_CITY"), _
            New System.Data.Common.DataColumnMapping("LO_NAME", "LO_NAME"), _
            New System.Data.Common.DataColumnMapping("LO_PHONE", "LO_PHONE"), _
            New System.Data.Common.DataColumnMapping("LO_STATE", "LO_STATE"), _
            New System.Data.Common.DataColumnMapping("LO_ZIP", "LO_ZIP"), _
            New System.Data.Common.DataColumnMapping("NO_STORAGE_LIMIT", "NO_STORAGE_LIMIT"), _
            New System.Data.Common.DataColumnMapping("OFFICER_BADGE", "OFFICER_BADGE"), _
            New System.Data.Common.DataColumnMapping("OFFICER_NAME", "OFFICER_NAME"), _
            New System.Data.Common.DataColumnMapping("PAYMENT_DEPOSIT", "PAYMENT_DEPOSIT"), _
            New System.Data.Common.DataColumnMapping("PICKUP_DISTANCE", "PICKUP_DISTANCE"), _
            New System.Data.Common.DataColumnMapping("PICKUP_RATE", "PICKUP_RATE"), _
            New System.Data.Common.DataColumnMapping("PO_NUMBER", "PO_NUMBER"), _
            New System.Data.Common.DataColumnMapping("PRINT_AVR", "PRINT_AVR"), _
            New System.Data.Common.DataColumnMapping("PRINT_NOCAS", "PRINT_NOCAS"), _
            New System.Data.Common.DataColumnMapping("PRINT_NOI", "PRINT_NOI"), _
            New System.Data.Common.DataColumnMapping("PRIVATE_TOW", "PRIVATE_TOW"), _
            New System.Data.Common.DataColumnMapping("RELEASE_ALIAS", "RELEASE_ALIAS"), _
            New System.Data.Common.DataColumnMapping("RELEASE_DATE", "RELEASE_DATE"), _
            New System.Data.Common.DataColumnMapping("RELEASE_DRIVER_LICENSE", "RELEASE_DRIVER_LICENSE"), _
            New System.Data.Common.DataColumnMapping("RELEASE_NAME", "RELEASE_NAME"), _
            New System.Data.Common.DataColumnMapping("RELEASE_NAME_CITY", "RELEASE_NAME_CITY"), _
            New System.Data.Common.DataColumnMapping("RELEASE_NAME_PHONE", "RELEASE_NAME_PHONE"), _
            New System.Data.Common.DataColumnMapping("RELEASE_NAME_STATE", "RELEASE_NAME_STATE"), _
            New System.Data.Common.DataColumnMapping("RELEASE_NAME_STREET", "RELEASE_NAME_STREET"), _
            New System.Data.Common.DataColumnMapping("RELEASE_NAME_ZIP", "RELEASE_NAME_ZIP"), _
            New System.Data.Common.DataColumnMapping("REMOVE_INVENTORY", "REMOVE_INVENTORY"), _
            New System.Data.Common.DataColumnMapping("REMOVE_STORAGE", "REMOVE_STORAGE"), _
            New System.Data.Common.DataColumnMapping("RFI", "RFI"), _
            New System.Data.Common.DataColumnMapping("RO_ADDRESS", "RO_ADDRESS"), _
            New System.Data.Common.DataColumnMapping("RO_CITY", "RO_CITY"), _
            New System.Data.Common.DataColumnMapping("RO_NAME", "RO_NAME"), _
            New System.Data.Common.DataColumnMapping("RO_PHONE", "RO_PHONE"), _
            New System.Data.Common.DataColumnMapping("RO_STATE", "RO_STATE"), _
            New System.Data.Common.DataColumnMapping("RO_ZIP", "RO_ZIP"), _
            New System.Data.Common.DataColumnMapping("SALVAGE_VALUE", "SALVAGE_VALUE"), _
            New System.Data.Common.DataColumnMapping("SO_ADDRESS", "SO_ADDRESS"), _
            New System.Data.Common.DataColumnMapping("SO_CITY", "SO_CITY"), _
            New System.Data.Common.DataColumnMapping("SO_NAME", "SO_NAME"), _
            New System.Data.Common.DataColumnMapping("SO_PHONE", "SO_PHONE"), _
            New System.Data.Common.DataColumnMapping("SO_STATE", "SO_STATE"), _
            New System.Data.Common.DataColumnMapping("SO_ZIP", "SO_ZIP"), _
            New System.Data.Common.DataColumnMapping("STORAGE_LOT", "STORAGE_LOT"), _
            New System.Data.Common.DataColumnMapping("TAX_RATE", "TAX_RATE"), _
            New System.Data.Common.DataColumnMapping("TRUCK_NUMBER", "TRUCK_NUMBER"), _
            New System.Data.Common.DataColumnMapping("VEHICLE_BODY", "VEHICLE_BODY"), _
            New System.Data.Common.DataColumnMapping("VEHICLE_COLOR", "VEHICLE_COLOR"), _
            New System.Data.Common.DataColumnMapping("VEHICLE_DRIVER_NUMBER", "VEHICLE_DRIVER_NUMBER"), _
            New System.Data.Common.DataColumnMapping("VEHICLE_DRIVER_STATE", "VEHICLE_DRIVER_STATE"), _
            New System.Data.Common.DataColumnMapping("VEHICLE_LICENSE_NUMBER", "VEHICLE_LICENSE_NUMBER"), _
            New System.Data.Common.DataColumnMapping("VEHICLE_LICENSE_STATE", "VEHICLE_LICENSE_STATE"), _
            New System.Data.Common.DataColumnMapping("VEHICLE_LICENSE_TYPE", "VEHICLE_LICENSE_TYPE"), _
            New System.Data.Common.DataColumnMapping("VEHICLE_LICENSE_YEAR", "VEHICLE_LICENSE_YEAR"), _
            New System.Data.Common.DataColumnMapping("VEHICLE_MAKE", "VEHICLE_MAKE"), _
            New System.Data.Common.DataColumnMapping("VEHICLE_MODEL", "VEHICLE_MODEL"), _
            New System.Data.Common.DataColumnMapping("VEHICLE_VIN", "VEHICLE_VIN"), _
            New System.Data.Common.DataColumnMapping("VEHICLE_YEAR", "VEHICLE_YEAR"), _
            New System.Data.Common.DataColumnMapping("VEHICLE_ENGINE_NUMBER", "VEHICLE_ENGINE_NUMBER")})})
        Me.DA_tbl_IMPOUNDS.UpdateCommand = Me.OleDbUpdateCommand1
        '
        'OleDbDeleteCommand1
        '
        Me.OleDbDeleteCommand1.CommandText = "DELETE FROM tbl_IMPOUNDS WHERE (INVOICE_NUMBER = ?)"
        Me.OleDbDeleteCommand1.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "INVOICE_NUMBER", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbConnection1
        '
        Me.OleDbConnection1.ConnectionString = resources.GetString("OleDbConnection1.ConnectionString")
        '
        'OleDbInsertCommand1
        '
        Me.OleDbInsertCommand1.CommandText = resources.GetString("OleDbInsertCommand1.CommandText")
        Me.OleDbInsertCommand1.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() { _
            New System.Data.OleDb.OleDbParameter("INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "INVOICE_NUMBER"), _
            New System.Data.OleDb.OleDbParameter("CALL_TIME", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "CALL_TIME"), _
            New System.Data.OleDb.OleDbParameter("DROP_TIME_ACTUAL", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "DROP_TIME_ACTUAL"), _
            New System.Data.OleDb.OleDbParameter("DROP_TIME_ESTIMATED", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "DROP_TIME_ESTIMATED"), _
            New System.Data.OleDb.OleDbParameter("PICKUP_TIME_ACTUAL", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "PICKUP_TIME_ACTUAL"), _
            New System.Data.OleDb.OleDbParameter("PICKUP_TIME_ESTIMATED", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "PICKUP_TIME_ESTIMATED"), _
            New System.Data.OleDb.OleDbParameter("PICKUP_TIME_REQUESTED", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "PICKUP_TIME_REQUESTED"), _
            New System.Data.OleDb.OleDbParameter("ODOMETER_END", System.Data.OleDb.OleDbType.[Double], 0, "ODOMETER_END"), _
            New System.Data.OleDb.OleDbParameter("ODOMETER_START", System.Data.OleDb.OleDbType.[Double], 0, "ODOMETER_START")})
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
        Me.OleDbUpdateCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() { _
            New System.Data.OleDb.OleDbParameter("INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "INVOICE_NUMBER"), _
            New System.Data.OleDb.OleDbParameter("CALL_TIME", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "CALL_TIME"), _
            New System.Data.OleDb.OleDbParameter("DROP_TIME_ACTUAL", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "DROP_TIME_ACTUAL"), _
            New System.Data.OleDb.OleDbParameter("DROP_TIME_ESTIMATED", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "DROP_TIME_ESTIMATED"), _
            New System.Data.OleDb.OleDbParameter("PICKUP_TIME_ACTUAL", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "PICKUP_TIME_ACTUAL"), _
            New System.Data.OleDb.OleDbParameter("PICKUP_TIME_ESTIMATED", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "PICKUP_TIME_ESTIMATED"), _
            New System.Data.OleDb.OleDbParameter("PICKUP_TIME_REQUESTED", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "PICKUP_TIME_REQUESTED"), _
            New System.Data.OleDb.OleDbParameter("ODOMETER_END", System.Data.OleDb.OleDbType.[Double], 0, "ODOMETER_END"), _
            New System.Data.OleDb.OleDbParameter("ODOMETER_START", System.Data.OleDb.OleDbType.[Double], 0, "ODOMETER_START"), _
            New System.Data.OleDb.OleDbParameter("Original_INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "INVOICE_NUMBER", System.Data.DataRowVersion.Original, Nothing)})
        '
        'DS_tbl_TRANSPORTS1
        '
        Me.DS_tbl_TRANSPORTS1.DataSetName = "DS_tbl_TRANSPORTS"
        Me.DS_tbl_TRANSPORTS1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_TRANSPORTS1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DS_tbl_DISPATCH1
        '
        Me.DS_tbl_DISPATCH1.DataSetName = "DS_tbl_DISPATCH"
        Me.DS_tbl_DISPATCH1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_DISPATCH1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DS_tbl_TEMPLATE_IMPOUNDS1
        '
        Me.DS_tbl_TEMPLATE_IMPOUNDS1.DataSetName = "DS_tbl_TEMPLATE_IMPOUNDS"
        Me.DS_tbl_TEMPLATE_IMPOUNDS1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_TEMPLATE_IMPOUNDS1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DS_tbl_TEMPLATE_CHARGES_IMPOUND1
        '
        Me.DS_tbl_TEMPLATE_CHARGES_IMPOUND1.DataSetName = "DS_tbl_TEMPLATE_CHARGES_IMPOUND"
        Me.DS_tbl_TEMPLATE_CHARGES_IMPOUND1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_TEMPLATE_CHARGES_IMPOUND1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DS_tbl_TEMPLATE_CHARGES_TRANSPORT1
        '
        Me.DS_tbl_TEMPLATE_CHARGES_TRANSPORT1.DataSetName = "DS_tbl_TEMPLATE_CHARGES_TRANSPORT"
        Me.DS_tbl_TEMPLATE_CHARGES_TRANSPORT1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_TEMPLATE_CHARGES_TRANSPORT1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DS_tbl_TEMPLATE_TRANSPORTS1
        '
        Me.DS_tbl_TEMPLATE_TRANSPORTS1.DataSetName = "DS_tbl_TEMPLATE_TRANSPORTS"
        Me.DS_tbl_TEMPLATE_TRANSPORTS1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_TEMPLATE_TRANSPORTS1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DS_tbl_CHARGES_IMPOUND1
        '
        Me.DS_tbl_CHARGES_IMPOUND1.DataSetName = "DS_tbl_CHARGES_IMPOUND"
        Me.DS_tbl_CHARGES_IMPOUND1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_CHARGES_IMPOUND1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DS_tbl_TEMPLATE_DISPATCH1
        '
        Me.DS_tbl_TEMPLATE_DISPATCH1.DataSetName = "DS_tbl_TEMPLATE_DISPATCH"
        Me.DS_tbl_TEMPLATE_DISPATCH1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_TEMPLATE_DISPATCH1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DA_tbl_VERSIONS
        '
        Me.DA_tbl_VERSIONS.DeleteCommand = Me.OleDbDeleteCommand2
        Me.DA_tbl_VERSIONS.InsertCommand = Me.OleDbInsertCommand2
        Me.DA_tbl_VERSIONS.SelectCommand = Me.OleDbSelectCommand2
        Me.DA_tbl_VERSIONS.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_VERSIONS", New System.Data.Common.DataColumnMapping() { _
            New System.Data.Common.DataColumnMapping("VERSION_BUILD", "VERSION_BUILD"), _
            New System.Data.Common.DataColumnMapping("VERSION_DB", "VERSION_DB"), _
            New System.Data.Common.DataColumnMapping("VERSION_ID", "VERSION_ID"), _
            New System.Data.Common.DataColumnMapping("VERSION_MAJOR", "VERSION_MAJOR")})})
        Me.DA_tbl_VERSIONS.UpdateCommand = Me.OleDbUpdateCommand2
        '
        'OleDbDeleteCommand2
        '
        Me.OleDbDeleteCommand2.CommandText = "DELETE FROM tbl_VERSIONS WHERE (VERSION_ID = ?)"
        Me.OleDbDeleteCommand2.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_VERSION_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "VERSION_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbInsertCommand2
        '
        Me.OleDbInsertCommand2.CommandText = "INSERT INTO tbl_VERSIONS(VERSION_BUILD, VERSION_DB, VERSION_MAJOR) VALUES (?, ?, ?)"
        Me.OleDbInsertCommand2.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() { _
            New System.Data.OleDb.OleDbParameter("VERSION_BUILD", System.Data.OleDb.OleDbType.[Integer], 0, "VERSION_BUILD"), _
            New System.Data.OleDb.OleDbParameter("VERSION_DB", System.Data.OleDb.OleDbType.[Integer], 0, "VERSION_DB"), _
            New System.Data.OleDb.OleDbParameter("VERSION_MAJOR", System.Data.OleDb.OleDbType.[Integer], 0, "VERSION_MAJOR")})
        '
        'OleDbSelectCommand2
        '
        Me.OleDbSelectCommand2.CommandText = "SELECT VERSION_BUILD, VERSION_DB, VERSION_ID, VERSION_MAJOR FROM tbl_VERSIONS"
        Me.OleDbSelectCommand2.Connection = Me.OleDbConnection1
        '
        'OleDbUpdateCommand2
        '
        Me.OleDbUpdateCommand2.CommandText = "UPDATE tbl_VERSIONS SET VERSION_BUILD = ?, VERSION_DB = ?, VERSION_MAJOR = ? WHERE (VERSION_ID = ?)"
        Me.OleDbUpdateCommand2.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() { _
            New System.Data.OleDb.OleDbParameter("VERSION_BUILD", System.Data.OleDb.OleDbType.[Integer], 0, "VERSION_BUILD"), _
            New System.Data.OleDb.OleDbParameter("VERSION_DB", System.Data.OleDb.OleDbType.[Integer], 0, "VERSION_DB"), _
            New System.Data.OleDb.OleDbParameter("VERSION_MAJOR", System.Data.OleDb.OleDbType.[Integer], 0, "VERSION_MAJOR"), _
            New System.Data.OleDb.OleDbParameter("Original_VERSION_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "VERSION_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'AboutTALVETIA
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(592, 421)
        Me.Controls.Add(Me.txtDiag)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "AboutTALVETIA"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "About TALVETIA Tow Administrator"
        Me.ControlBox = False
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.DS_tbl_IMPOUNDS1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_TRANSPORTS1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_DISPATCH1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_TEMPLATE_IMPOUNDS1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_TEMPLATE_CHARGES_IMPOUND1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_TEMPLATE_CHARGES_TRANSPORT1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_TEMPLATE_TRANSPORTS1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_CHARGES_IMPOUND1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_TEMPLATE_DISPATCH1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
