<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AddressVerification
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If components IsNot Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents pnlBase1 As System.Windows.Forms.Panel
    Friend WithEvents pnlBase2 As System.Windows.Forms.Panel
    Friend WithEvents lvwAddressList As System.Windows.Forms.ListView
    Friend WithEvents colInvoice As System.Windows.Forms.ColumnHeader
    Friend WithEvents colStreet As System.Windows.Forms.ColumnHeader
    Friend WithEvents colCity As System.Windows.Forms.ColumnHeader
    Friend WithEvents colState As System.Windows.Forms.ColumnHeader
    Friend WithEvents colZip As System.Windows.Forms.ColumnHeader
    Friend WithEvents colProblem As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents btnScan As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnCorrect As System.Windows.Forms.Button
    Friend WithEvents OleDbConnection1 As System.Data.OleDb.OleDbConnection
    Friend WithEvents DA_tbl_IMPOUNDS As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents DS_tbl_IMPOUNDS1 As TowAdmin.DS_tbl_IMPOUNDS
    Friend WithEvents DA_tbl_INTERESTED_PARTIES As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents DS_tbl_INTERESTED_PARTIES1 As TowAdmin.DS_tbl_INTERESTED_PARTIES

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AddressVerification))
        Me.pnlBase1 = New System.Windows.Forms.Panel()
        Me.btnCorrect = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnScan = New System.Windows.Forms.Button()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.pnlBase2 = New System.Windows.Forms.Panel()
        Me.lvwAddressList = New System.Windows.Forms.ListView()
        Me.colInvoice = New System.Windows.Forms.ColumnHeader()
        Me.colProblem = New System.Windows.Forms.ColumnHeader()
        Me.colStreet = New System.Windows.Forms.ColumnHeader()
        Me.colCity = New System.Windows.Forms.ColumnHeader()
        Me.colState = New System.Windows.Forms.ColumnHeader()
        Me.colZip = New System.Windows.Forms.ColumnHeader()
        Me.OleDbConnection1 = New System.Data.OleDb.OleDbConnection()
        Me.DA_tbl_IMPOUNDS = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.DS_tbl_IMPOUNDS1 = New TowAdmin.DS_tbl_IMPOUNDS()
        Me.DA_tbl_INTERESTED_PARTIES = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbDeleteCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.DS_tbl_INTERESTED_PARTIES1 = New TowAdmin.DS_tbl_INTERESTED_PARTIES()
        Me.pnlBase1.SuspendLayout()
        Me.pnlBase2.SuspendLayout()
        CType(Me.DS_tbl_IMPOUNDS1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_INTERESTED_PARTIES1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlBase1
        '
        Me.pnlBase1.Controls.Add(Me.btnCorrect)
        Me.pnlBase1.Controls.Add(Me.Label1)
        Me.pnlBase1.Controls.Add(Me.btnScan)
        Me.pnlBase1.Controls.Add(Me.btnClose)
        Me.pnlBase1.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlBase1.Location = New System.Drawing.Point(0, 0)
        Me.pnlBase1.Name = "pnlBase1"
        Me.pnlBase1.Size = New System.Drawing.Size(792, 40)
        Me.pnlBase1.TabIndex = 0
        '
        'btnCorrect
        '
        Me.btnCorrect.ForeColor = System.Drawing.Color.Navy
        Me.btnCorrect.Location = New System.Drawing.Point(336, 7)
        Me.btnCorrect.Name = "btnCorrect"
        Me.btnCorrect.Size = New System.Drawing.Size(136, 26)
        Me.btnCorrect.TabIndex = 3
        Me.btnCorrect.Text = "Correct All Issues Found"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label1.Location = New System.Drawing.Point(8, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(248, 23)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Scan Invoices for Address Anomolies"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnScan
        '
        Me.btnScan.ForeColor = System.Drawing.Color.Navy
        Me.btnScan.Location = New System.Drawing.Point(256, 7)
        Me.btnScan.Name = "btnScan"
        Me.btnScan.Size = New System.Drawing.Size(75, 26)
        Me.btnScan.TabIndex = 1
        Me.btnScan.Text = "Begin Scan"
        '
        'btnClose
        '
        Me.btnClose.ForeColor = System.Drawing.Color.Navy
        Me.btnClose.Location = New System.Drawing.Point(712, 7)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 26)
        Me.btnClose.TabIndex = 0
        Me.btnClose.Text = "Close"
        '
        'pnlBase2
        '
        Me.pnlBase2.Controls.Add(Me.lvwAddressList)
        Me.pnlBase2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlBase2.Location = New System.Drawing.Point(0, 40)
        Me.pnlBase2.Name = "pnlBase2"
        Me.pnlBase2.Size = New System.Drawing.Size(792, 433)
        Me.pnlBase2.TabIndex = 1
        '
        'lvwAddressList
        '
        Me.lvwAddressList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colInvoice, Me.colProblem, Me.colStreet, Me.colCity, Me.colState, Me.colZip})
        Me.lvwAddressList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvwAddressList.FullRowSelect = True
        Me.lvwAddressList.GridLines = True
        Me.lvwAddressList.Location = New System.Drawing.Point(0, 0)
        Me.lvwAddressList.Name = "lvwAddressList"
        Me.lvwAddressList.Size = New System.Drawing.Size(792, 433)
        Me.lvwAddressList.TabIndex = 0
        Me.lvwAddressList.UseCompatibleStateImageBehavior = False
        Me.lvwAddressList.View = System.Windows.Forms.View.Details
        '
        'colInvoice
        '
        Me.colInvoice.Text = "INVOICE NUMBER"
        Me.colInvoice.Width = 120
        '
        'colProblem
        '
        Me.colProblem.Text = "PROBLEM DETECTED"
        Me.colProblem.Width = 220
        '
        'colStreet
        '
        Me.colStreet.Text = "STREET ADDRESS"
        Me.colStreet.Width = 200
        '
        'colCity
        '
        Me.colCity.Text = "CITY"
        Me.colCity.Width = 110
        '
        'colState
        '
        Me.colState.Text = "STATE"
        Me.colState.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.colState.Width = 50
        '
        'colZip
        '
        Me.colZip.Text = "ZIP CODE"
        Me.colZip.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.colZip.Width = 75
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
        Me.DA_tbl_IMPOUNDS.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_IMPOUNDS", New System.Data.Common.DataColumnMapping() {
            New System.Data.Common.DataColumnMapping("ABANDONED", "ABANDONED"),
            New System.Data.Common.DataColumnMapping("AGENCY_DAILY_RATE", "AGENCY_DAILY_RATE"),
            New System.Data.Common.DataColumnMapping("AGENCY_HOURLY_RATE", "AGENCY_HOURLY_RATE"),
            New System.Data.Common.DataColumnMapping("AGENCY_NAME", "AGENCY_NAME"),
            New System.Data.Common.DataColumnMapping("AGENT_NAME", "AGENT_NAME"),
            New System.Data.Common.DataColumnMapping("AUCTION_ADVERTISED", "AUCTION_ADVERTISED"),
            New System.Data.Common.DataColumnMapping("AUCTION_DATE", "AUCTION_DATE"),
            New System.Data.Common.DataColumnMapping("AUCTION_DRIVER_LICENSE", "AUCTION_DRIVER_LICENSE"),
            New System.Data.Common.DataColumnMapping("AUCTION_NAME", "AUCTION_NAME"),
            New System.Data.Common.DataColumnMapping("AUCTION_NAME_CITY", "AUCTION_NAME_CITY"),
            New System.Data.Common.DataColumnMapping("AUCTION_NAME_PHONE", "AUCTION_NAME_PHONE"),
            New System.Data.Common.DataColumnMapping("AUCTION_NAME_STATE", "AUCTION_NAME_STATE"),
            New System.Data.Common.DataColumnMapping("AUCTION_NAME_STREET", "AUCTION_NAME_STREET"),
            New System.Data.Common.DataColumnMapping("AUCTION_NAME_ZIP", "AUCTION_NAME_ZIP"),
            New System.Data.Common.DataColumnMapping("AUTHORIZED_AGENT", "AUTHORIZED_AGENT"),
            New System.Data.Common.DataColumnMapping("AVR_RETURNED", "AVR_RETURNED"),
            New System.Data.Common.DataColumnMapping("BILLING_NAME", "BILLING_NAME"),
            New System.Data.Common.DataColumnMapping("CALL_NUMBER", "CALL_NUMBER"),
            New System.Data.Common.DataColumnMapping("CERTIFIED_MAIL", "CERTIFIED_MAIL"),
            New System.Data.Common.DataColumnMapping("COLLECTIONS", "COLLECTIONS"),
            New System.Data.Common.DataColumnMapping("COMMENTS", "COMMENTS"),
            New System.Data.Common.DataColumnMapping("COMMISSION", "COMMISSION"),
            New System.Data.Common.DataColumnMapping("COMPANY_NAME", "COMPANY_NAME"),
            New System.Data.Common.DataColumnMapping("COURT_NAME", "COURT_NAME"),
            New System.Data.Common.DataColumnMapping("DROP_DISTANCE", "DROP_DISTANCE"),
            New System.Data.Common.DataColumnMapping("DROP_RATE", "DROP_RATE"),
            New System.Data.Common.DataColumnMapping("EMPLOYEE_NAME", "EMPLOYEE_NAME"),
            New System.Data.Common.DataColumnMapping("HOLD_TIME", "HOLD_TIME"),
            New System.Data.Common.DataColumnMapping("IMPOUND_END", "IMPOUND_END"),
            New System.Data.Common.DataColumnMapping("IMPOUND_LOC", "IMPOUND_LOC"),
            New System.Data.Common.DataColumnMapping("IMPOUND_LOC_CITY", "IMPOUND_LOC_CITY"),
            New System.Data.Common.DataColumnMapping("IMPOUND_LOC_ST_ADD", "IMPOUND_LOC_ST_ADD"),
            New System.Data.Common.DataColumnMapping("IMPOUND_LOC_STATE", "IMPOUND_LOC_STATE"),
            New System.Data.Common.DataColumnMapping("IMPOUND_LOC_ZIP", "IMPOUND_LOC_ZIP"),
            New System.Data.Common.DataColumnMapping("IMPOUND_START", "IMPOUND_START"),
            New System.Data.Common.DataColumnMapping("INCIDENT_NUMBER", "INCIDENT_NUMBER"),
            New System.Data.Common.DataColumnMapping("INFRACTION_NUMBER", "INFRACTION_NUMBER"),
            New System.Data.Common.DataColumnMapping("INVOICE_NUMBER", "INVOICE_NUMBER"),
            New System.Data.Common.DataColumnMapping("JUNK", "JUNK"),
            New System.Data.Common.DataColumnMapping("LO_ADDRESS", "LO_ADDRESS"),
            New System.Data.Common.DataColumnMapping("LO_CITY", "LO_CITY"),
            New System.Data.Common.DataColumnMapping("LO_NAME", "LO_NAME"),
            New System.Data.Common.DataColumnMapping("LO_PHONE", "LO_PHONE"),
            New System.Data.Common.DataColumnMapping("LO_STATE", "LO_STATE"),
            New System.Data.Common.DataColumnMapping("LO_ZIP", "LO_ZIP"),
            New System.Data.Common.DataColumnMapping("NO_STORAGE_LIMIT", "NO_STORAGE_LIMIT"),
            New System.Data.Common.DataColumnMapping("OFFICER_BADGE", "OFFICER_BADGE"),
            New System.Data.Common.DataColumnMapping("OFFICER_NAME", "OFFICER_NAME"),
            New System.Data.Common.DataColumnMapping("PAYMENT_DEPOSIT", "PAYMENT_DEPOSIT"),
            New System.Data.Common.DataColumnMapping("PICKUP_DISTANCE", "PICKUP_DISTANCE"),
            New System.Data.Common.DataColumnMapping("PICKUP_RATE", "PICKUP_RATE"),
            New System.Data.Common.DataColumnMapping("PO_NUMBER", "PO_NUMBER"),
            New System.Data.Common.DataColumnMapping("PRINT_AVR", "PRINT_AVR"),
            New System.Data.Common.DataColumnMapping("PRINT_NOCAS", "PRINT_NOCAS"),
            New System.Data.Common.DataColumnMapping("PRINT_NOI", "PRINT_NOI"),
            New System.Data.Common.DataColumnMapping("PRIVATE_TOW", "PRIVATE_TOW"),
            New System.Data.Common.DataColumnMapping("RELEASE_ALIAS", "RELEASE_ALIAS"),
            New System.Data.Common.DataColumnMapping("RELEASE_DATE", "RELEASE_DATE"),
            New System.Data.Common.DataColumnMapping("RELEASE_DRIVER_LICENSE", "RELEASE_DRIVER_LICENSE"),
            New System.Data.Common.DataColumnMapping("RELEASE_NAME", "RELEASE_NAME"),
            New System.Data.Common.DataColumnMapping("RELEASE_NAME_CITY", "RELEASE_NAME_CITY"),
            New System.Data.Common.DataColumnMapping("RELEASE_NAME_PHONE", "RELEASE_NAME_PHONE"),
            New System.Data.Common.DataColumnMapping("RELEASE_NAME_STATE", "RELEASE_NAME_STATE"),
            New System.Data.Common.DataColumnMapping("RELEASE_NAME_STREET", "RELEASE_NAME_STREET"),
            New System.Data.Common.DataColumnMapping("RELEASE_NAME_ZIP", "RELEASE_NAME_ZIP"),
            New System.Data.Common.DataColumnMapping("REMOVE_INVENTORY", "REMOVE_INVENTORY"),
            New System.Data.Common.DataColumnMapping("REMOVE_STORAGE", "REMOVE_STORAGE"),
            New System.Data.Common.DataColumnMapping("RFI", "RFI"),
            New System.Data.Common.DataColumnMapping("RO_ADDRESS", "RO_ADDRESS"),
            New System.Data.Common.DataColumnMapping("RO_CITY", "RO_CITY"),
            New System.Data.Common.DataColumnMapping("RO_NAME", "RO_NAME"),
            New System.Data.Common.DataColumnMapping("RO_PHONE", "RO_PHONE"),
            New System.Data.Common.DataColumnMapping("RO_STATE", "RO_STATE"),
            New System.Data.Common.DataColumnMapping("RO_ZIP", "RO_ZIP"),
            New System.Data.Common.DataColumnMapping("SALVAGE_VALUE", "SALVAGE_VALUE"),
            New System.Data.Common.DataColumnMapping("SO_ADDRESS", "SO_ADDRESS"),
            New System.Data.Common.DataColumnMapping("SO_CITY", "SO_CITY"),
            New System.Data.Common.DataColumnMapping("SO_NAME", "SO_NAME"),
            New System.Data.Common.DataColumnMapping("SO_PHONE", "SO_PHONE"),
            New System.Data.Common.DataColumnMapping("SO_STATE", "SO_STATE"),
            New System.Data.Common.DataColumnMapping("SO_ZIP", "SO_ZIP"),
            New System.Data.Common.DataColumnMapping("STORAGE_LOT", "STORAGE_LOT"),
            New System.Data.Common.DataColumnMapping("TAX_RATE", "TAX_RATE"),
            New System.Data.Common.DataColumnMapping("TRUCK_NUMBER", "TRUCK_NUMBER"),
            New System.Data.Common.DataColumnMapping("VEHICLE_BODY", "VEHICLE_BODY"),
            New System.Data.Common.DataColumnMapping("VEHICLE_COLOR", "VEHICLE_COLOR"),
            New System.Data.Common.DataColumnMapping("VEHICLE_DRIVER_NUMBER", "VEHICLE_DRIVER_NUMBER"),
            New System.Data.Common.DataColumnMapping("VEHICLE_DRIVER_STATE", "VEHICLE_DRIVER_STATE"),
            New System.Data.Common.DataColumnMapping("VEHICLE_LICENSE_NUMBER", "VEHICLE_LICENSE_NUMBER"),
            New System.Data.Common.DataColumnMapping("VEHICLE_LICENSE_STATE", "VEHICLE_LICENSE_STATE"),
            New System.Data.Common.DataColumnMapping("VEHICLE_LICENSE_TYPE", "VEHICLE_LICENSE_TYPE"),
            New System.Data.Common.DataColumnMapping("VEHICLE_LICENSE_YEAR", "VEHICLE_LICENSE_YEAR"),
            New System.Data.Common.DataColumnMapping("VEHICLE_MAKE", "VEHICLE_MAKE"),
            New System.Data.Common.DataColumnMapping("VEHICLE_MODEL", "VEHICLE_MODEL"),
            New System.Data.Common.DataColumnMapping("VEHICLE_VIN", "VEHICLE_VIN"),
            New System.Data.Common.DataColumnMapping("VEHICLE_YEAR", "VEHICLE_YEAR"),
            New System.Data.Common.DataColumnMapping("VEHICLE_ENGINE_NUMBER", "VEHICLE_ENGINE_NUMBER")})})
        Me.DA_tbl_IMPOUNDS.UpdateCommand = Me.OleDbUpdateCommand1
        '
        'OleDbDeleteCommand1
        '
        Me.OleDbDeleteCommand1.CommandText = "DELETE FROM tbl_IMPOUNDS WHERE (INVOICE_NUMBER = ?)"
        Me.OleDbDeleteCommand1.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "INVOICE_NUMBER", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbInsertCommand1
        '
        Me.OleDbInsertCommand1.CommandText = resources.GetString("OleDbInsertCommand1.CommandText")
        Me.OleDbInsertCommand1.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {
            New System.Data.OleDb.OleDbParameter("ABANDONED", System.Data.OleDb.OleDbType.[Boolean], 2, "ABANDONED"),
            New System.Data.OleDb.OleDbParameter("AGENCY_DAILY_RATE", System.Data.OleDb.OleDbType.Currency, 0, "AGENCY_DAILY_RATE"),
            New System.Data.OleDb.OleDbParameter("AGENCY_HOURLY_RATE", System.Data.OleDb.OleDbType.Currency, 0, "AGENCY_HOURLY_RATE"),
            New System.Data.OleDb.OleDbParameter("AGENCY_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, "AGENCY_NAME"),
            New System.Data.OleDb.OleDbParameter("AGENT_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, "AGENT_NAME"),
            New System.Data.OleDb.OleDbParameter("AUCTION_ADVERTISED", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "AUCTION_ADVERTISED"),
            New System.Data.OleDb.OleDbParameter("AUCTION_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "AUCTION_DATE"),
            New System.Data.OleDb.OleDbParameter("AUCTION_DRIVER_LICENSE", System.Data.OleDb.OleDbType.VarWChar, 30, "AUCTION_DRIVER_LICENSE"),
            New System.Data.OleDb.OleDbParameter("AUCTION_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, "AUCTION_NAME"),
            New System.Data.OleDb.OleDbParameter("AUCTION_NAME_CITY", System.Data.OleDb.OleDbType.VarWChar, 20, "AUCTION_NAME_CITY"),
            New System.Data.OleDb.OleDbParameter("AUCTION_NAME_PHONE", System.Data.OleDb.OleDbType.VarWChar, 50, "AUCTION_NAME_PHONE"),
            New System.Data.OleDb.OleDbParameter("AUCTION_NAME_STATE", System.Data.OleDb.OleDbType.VarWChar, 2, "AUCTION_NAME_STATE"),
            New System.Data.OleDb.OleDbParameter("AUCTION_NAME_STREET", System.Data.OleDb.OleDbType.VarWChar, 25, "AUCTION_NAME_STREET"),
            New System.Data.OleDb.OleDbParameter("AUCTION_NAME_ZIP", System.Data.OleDb.OleDbType.VarWChar, 10, "AUCTION_NAME_ZIP"),
            New System.Data.OleDb.OleDbParameter("AUTHORIZED_AGENT", System.Data.OleDb.OleDbType.VarWChar, 50, "AUTHORIZED_AGENT"),
            New System.Data.OleDb.OleDbParameter("AVR_RETURNED", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "AVR_RETURNED"),
            New System.Data.OleDb.OleDbParameter("BILLING_NAME", System.Data.OleDb.OleDbType.VarWChar, 150, "BILLING_NAME"),
            New System.Data.OleDb.OleDbParameter("CALL_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "CALL_NUMBER"),
            New System.Data.OleDb.OleDbParameter("CERTIFIED_MAIL", System.Data.OleDb.OleDbType.VarWChar, 50, "CERTIFIED_MAIL"),
            New System.Data.OleDb.OleDbParameter("COLLECTIONS", System.Data.OleDb.OleDbType.Currency, 0, "COLLECTIONS"),
            New System.Data.OleDb.OleDbParameter("COMMENTS", System.Data.OleDb.OleDbType.VarWChar, 255, "COMMENTS"),
            New System.Data.OleDb.OleDbParameter("COMMISSION", System.Data.OleDb.OleDbType.[Boolean], 2, "COMMISSION"),
            New System.Data.OleDb.OleDbParameter("COMPANY_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, "COMPANY_NAME"),
            New System.Data.OleDb.OleDbParameter("COURT_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, "COURT_NAME"),
            New System.Data.OleDb.OleDbParameter("DROP_DISTANCE", System.Data.OleDb.OleDbType.[Single], 0, "DROP_DISTANCE"),
            New System.Data.OleDb.OleDbParameter("DROP_RATE", System.Data.OleDb.OleDbType.Currency, 0, "DROP_RATE"),
            New System.Data.OleDb.OleDbParameter("EMPLOYEE_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, "EMPLOYEE_NAME"),
            New System.Data.OleDb.OleDbParameter("HOLD_TIME", System.Data.OleDb.OleDbType.[Single], 0, "HOLD_TIME"),
            New System.Data.OleDb.OleDbParameter("IMPOUND_END", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "IMPOUND_END"),
            New System.Data.OleDb.OleDbParameter("IMPOUND_LOC", System.Data.OleDb.OleDbType.VarWChar, 110, "IMPOUND_LOC"),
            New System.Data.OleDb.OleDbParameter("IMPOUND_LOC_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "IMPOUND_LOC_CITY"),
            New System.Data.OleDb.OleDbParameter("IMPOUND_LOC_ST_ADD", System.Data.OleDb.OleDbType.VarWChar, 50, "IMPOUND_LOC_ST_ADD"),
            New System.Data.OleDb.OleDbParameter("IMPOUND_LOC_STATE", System.Data.OleDb.OleDbType.VarWChar, 2, "IMPOUND_LOC_STATE"),
            New System.Data.OleDb.OleDbParameter("IMPOUND_LOC_ZIP", System.Data.OleDb.OleDbType.VarWChar, 10, "IMPOUND_LOC_ZIP"),
            New System.Data.OleDb.OleDbParameter("IMPOUND_START", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "IMPOUND_START"),
            New System.Data.OleDb.OleDbParameter("INCIDENT_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 30, "INCIDENT_NUMBER"),
            New System.Data.OleDb.OleDbParameter("INFRACTION_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 30, "INFRACTION_NUMBER"),
            New System.Data.OleDb.OleDbParameter("INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "INVOICE_NUMBER"),
            New System.Data.OleDb.OleDbParameter("JUNK", System.Data.OleDb.OleDbType.[Boolean], 2, "JUNK"),
            New System.Data.OleDb.OleDbParameter("LO_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 50, "LO_ADDRESS"),
            New System.Data.OleDb.OleDbParameter("LO_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "LO_CITY"),
            New System.Data.OleDb.OleDbParameter("LO_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, "LO_NAME"),
            New System.Data.OleDb.OleDbParameter("LO_PHONE", System.Data.OleDb.OleDbType.VarWChar, 50, "LO_PHONE"),
            New System.Data.OleDb.OleDbParameter("LO_STATE", System.Data.OleDb.OleDbType.VarWChar, 50, "LO_STATE"),
            New System.Data.OleDb.OleDbParameter("LO_ZIP", System.Data.OleDb.OleDbType.VarWChar, 50, "LO_ZIP"),
            New System.Data.OleDb.OleDbParameter("NO_STORAGE_LIMIT", System.Data.OleDb.OleDbType.[Boolean], 2, "NO_STORAGE_LIMIT"),
            New System.Data.OleDb.OleDbParameter("OFFICER_BADGE", System.Data.OleDb.OleDbType.VarWChar, 15, "OFFICER_BADGE"),
            New System.Data.OleDb.OleDbParameter("OFFICER_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, "OFFICER_NAME"),
            New System.Data.OleDb.OleDbParameter("PAYMENT_DEPOSIT", System.Data.OleDb.OleDbType.[Boolean], 2, "PAYMENT_DEPOSIT"),
            New System.Data.OleDb.OleDbParameter("PICKUP_DISTANCE", System.Data.OleDb.OleDbType.[Single], 0, "PICKUP_DISTANCE"),
            New System.Data.OleDb.OleDbParameter("PICKUP_RATE", System.Data.OleDb.OleDbType.Currency, 0, "PICKUP_RATE"),
            New System.Data.OleDb.OleDbParameter("PO_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "PO_NUMBER"),
            New System.Data.OleDb.OleDbParameter("PRINT_AVR", System.Data.OleDb.OleDbType.[Boolean], 2, "PRINT_AVR"),
            New System.Data.OleDb.OleDbParameter("PRINT_NOCAS", System.Data.OleDb.OleDbType.[Boolean], 2, "PRINT_NOCAS"),
            New System.Data.OleDb.OleDbParameter("PRINT_NOI", System.Data.OleDb.OleDbType.[Boolean], 2, "PRINT_NOI"),
            New System.Data.OleDb.OleDbParameter("PRIVATE_TOW", System.Data.OleDb.OleDbType.[Boolean], 2, "PRIVATE_TOW"),
            New System.Data.OleDb.OleDbParameter("RELEASE_ALIAS", System.Data.OleDb.OleDbType.VarWChar, 255, "RELEASE_ALIAS"),
            New System.Data.OleDb.OleDbParameter("RELEASE_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "RELEASE_DATE"),
            New System.Data.OleDb.OleDbParameter("RELEASE_DRIVER_LICENSE", System.Data.OleDb.OleDbType.VarWChar, 30, "RELEASE_DRIVER_LICENSE"),
            New System.Data.OleDb.OleDbParameter("RELEASE_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, "RELEASE_NAME"),
            New System.Data.OleDb.OleDbParameter("RELEASE_NAME_CITY", System.Data.OleDb.OleDbType.VarWChar, 20, "RELEASE_NAME_CITY"),
            New System.Data.OleDb.OleDbParameter("RELEASE_NAME_PHONE", System.Data.OleDb.OleDbType.VarWChar, 50, "RELEASE_NAME_PHONE"),
            New System.Data.OleDb.OleDbParameter("RELEASE_NAME_STATE", System.Data.OleDb.OleDbType.VarWChar, 2, "RELEASE_NAME_STATE"),
            New System.Data.OleDb.OleDbParameter("RELEASE_NAME_STREET", System.Data.OleDb.OleDbType.VarWChar, 25, "RELEASE_NAME_STREET"),
            New System.Data.OleDb.OleDbParameter("RELEASE_NAME_ZIP", System.Data.OleDb.OleDbType.VarWChar, 10, "RELEASE_NAME_ZIP"),
            New System.Data.OleDb.OleDbParameter("REMOVE_INVENTORY", System.Data.OleDb.OleDbType.[Boolean], 2, "REMOVE_INVENTORY"),
            New System.Data.OleDb.OleDbParameter("REMOVE_STORAGE", System.Data.OleDb.OleDbType.[Single], 0, "REMOVE_STORAGE"),
            New System.Data.OleDb.OleDbParameter("RFI", System.Data.OleDb.OleDbType.VarWChar, 255, "RFI"),
            New System.Data.OleDb.OleDbParameter("RO_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 50, "RO_ADDRESS"),
            New System.Data.OleDb.OleDbParameter("RO_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "RO_CITY"),
            New System.Data.OleDb.OleDbParameter("RO_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, "RO_NAME"),
            New System.Data.OleDb.OleDbParameter("RO_PHONE", System.Data.OleDb.OleDbType.VarWChar, 50, "RO_PHONE"),
            New System.Data.OleDb.OleDbParameter("RO_STATE", System.Data.OleDb.OleDbType.VarWChar, 50, "RO_STATE"),
            New System.Data.OleDb.OleDbParameter("RO_ZIP", System.Data.OleDb.OleDbType.VarWChar, 50, "RO_ZIP"),
            New System.Data.OleDb.OleDbParameter("SALVAGE_VALUE", System.Data.OleDb.OleDbType.Currency, 0, "SALVAGE_VALUE"),
            New System.Data.OleDb.OleDbParameter("SO_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 50, "SO_ADDRESS"),
            New System.Data.OleDb.OleDbParameter("SO_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "SO_CITY"),
            New System.Data.OleDb.OleDbParameter("SO_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, "SO_NAME"),
            New System.Data.OleDb.OleDbParameter("SO_PHONE", System.Data.OleDb.OleDbType.VarWChar, 50, "SO_PHONE"),
            New System.Data.OleDb.OleDbParameter("SO_STATE", System.Data.OleDb.OleDbType.VarWChar, 50, "SO_STATE"),
            New System.Data.OleDb.OleDbParameter("SO_ZIP", System.Data.OleDb.OleDbType.VarWChar, 50, "SO_ZIP"),
            New System.Data.OleDb.OleDbParameter("STORAGE_LOT", System.Data.OleDb.OleDbType.VarWChar, 50, "STORAGE_LOT"),
            New System.Data.OleDb.OleDbParameter("TAX_RATE", System.Data.OleDb.OleDbType.[Single], 0, "TAX_RATE"),
            New System.Data.OleDb.OleDbParameter("TRUCK_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "TRUCK_NUMBER"),
            New System.Data.OleDb.OleDbParameter("VEHICLE_BODY", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_BODY"),
            New System.Data.OleDb.OleDbParameter("VEHICLE_COLOR", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_COLOR"),
            New System.Data.OleDb.OleDbParameter("VEHICLE_DRIVER_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_DRIVER_NUMBER"),
            New System.Data.OleDb.OleDbParameter("VEHICLE_DRIVER_STATE", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_DRIVER_STATE"),
            New System.Data.OleDb.OleDbParameter("VEHICLE_LICENSE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_LICENSE_NUMBER"),
            New System.Data.OleDb.OleDbParameter("VEHICLE_LICENSE_STATE", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_LICENSE_STATE"),
            New System.Data.OleDb.OleDbParameter("VEHICLE_LICENSE_TYPE", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_LICENSE_TYPE"),
            New System.Data.OleDb.OleDbParameter("VEHICLE_LICENSE_YEAR", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_LICENSE_YEAR"),
            New System.Data.OleDb.OleDbParameter("VEHICLE_MAKE", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_MAKE"),
            New System.Data.OleDb.OleDbParameter("VEHICLE_MODEL", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_MODEL"),
            New System.Data.OleDb.OleDbParameter("VEHICLE_VIN", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_VIN"),
            New System.Data.OleDb.OleDbParameter("VEHICLE_YEAR", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_YEAR"),
            New System.Data.OleDb.OleDbParameter("VEHICLE_ENGINE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_ENGINE_NUMBER"),
            New System.Data.OleDb.OleDbParameter("CALL_TIME", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "CALL_TIME"),
            New System.Data.OleDb.OleDbParameter("DROP_TIME_ACTUAL", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "DROP_TIME_ACTUAL"),
            New System.Data.OleDb.OleDbParameter("DROP_TIME_ESTIMATED", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "DROP_TIME_ESTIMATED"),
            New System.Data.OleDb.OleDbParameter("PICKUP_TIME_ACTUAL", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "PICKUP_TIME_ACTUAL"),
            New System.Data.OleDb.OleDbParameter("PICKUP_TIME_ESTIMATED", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "PICKUP_TIME_ESTIMATED"),
            New System.Data.OleDb.OleDbParameter("PICKUP_TIME_REQUESTED", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "PICKUP_TIME_REQUESTED"),
            New System.Data.OleDb.OleDbParameter("ODOMETER_END", System.Data.OleDb.OleDbType.[Double], 0, "ODOMETER_END"),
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
        Me.OleDbUpdateCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {
            New System.Data.OleDb.OleDbParameter("ABANDONED", System.Data.OleDb.OleDbType.[Boolean], 2, "ABANDONED"),
            New System.Data.OleDb.OleDbParameter("AGENCY_DAILY_RATE", System.Data.OleDb.OleDbType.Currency, 0, "AGENCY_DAILY_RATE"),
            New System.Data.OleDb.OleDbParameter("AGENCY_HOURLY_RATE", System.Data.OleDb.OleDbType.Currency, 0, "AGENCY_HOURLY_RATE"),
            New System.Data.OleDb.OleDbParameter("AGENCY_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, "AGENCY_NAME"),
            New System.Data.OleDb.OleDbParameter("AGENT_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, "AGENT_NAME"),
            New System.Data.OleDb.OleDbParameter("AUCTION_ADVERTISED", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "AUCTION_ADVERTISED"),
            New System.Data.OleDb.OleDbParameter("AUCTION_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "AUCTION_DATE"),
            New System.Data.OleDb.OleDbParameter("AUCTION_DRIVER_LICENSE", System.Data.OleDb.OleDbType.VarWChar, 30, "AUCTION_DRIVER_LICENSE"),
            New System.Data.OleDb.OleDbParameter("AUCTION_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, "AUCTION_NAME"),
            New System.Data.OleDb.OleDbParameter("AUCTION_NAME_CITY", System.Data.OleDb.OleDbType.VarWChar, 20, "AUCTION_NAME_CITY"),
            New System.Data.OleDb.OleDbParameter("AUCTION_NAME_PHONE", System.Data.OleDb.OleDbType.VarWChar, 50, "AUCTION_NAME_PHONE"),
            New System.Data.OleDb.OleDbParameter("AUCTION_NAME_STATE", System.Data.OleDb.OleDbType.VarWChar, 2, "AUCTION_NAME_STATE"),
            New System.Data.OleDb.OleDbParameter("AUCTION_NAME_STREET", System.Data.OleDb.OleDbType.VarWChar, 25, "AUCTION_NAME_STREET"),
            New System.Data.OleDb.OleDbParameter("AUCTION_NAME_ZIP", System.Data.OleDb.OleDbType.VarWChar, 10, "AUCTION_NAME_ZIP"),
            New System.Data.OleDb.OleDbParameter("AUTHORIZED_AGENT", System.Data.OleDb.OleDbType.VarWChar, 50, "AUTHORIZED_AGENT"),
            New System.Data.OleDb.OleDbParameter("AVR_RETURNED", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "AVR_RETURNED"),
            New System.Data.OleDb.OleDbParameter("BILLING_NAME", System.Data.OleDb.OleDbType.VarWChar, 150, "BILLING_NAME"),
            New System.Data.OleDb.OleDbParameter("CALL_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "CALL_NUMBER"),
            New System.Data.OleDb.OleDbParameter("CERTIFIED_MAIL", System.Data.OleDb.OleDbType.VarWChar, 50, "CERTIFIED_MAIL"),
            New System.Data.OleDb.OleDbParameter("COLLECTIONS", System.Data.OleDb.OleDbType.Currency, 0, "COLLECTIONS"),
            New System.Data.OleDb.OleDbParameter("COMMENTS", System.Data.OleDb.OleDbType.VarWChar, 255, "COMMENTS"),
            New System.Data.OleDb.OleDbParameter("COMMISSION", System.Data.OleDb.OleDbType.[Boolean], 2, "COMMISSION"),
            New System.Data.OleDb.OleDbParameter("COMPANY_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, "COMPANY_NAME"),
            New System.Data.OleDb.OleDbParameter("COURT_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, "COURT_NAME"),
            New System.Data.OleDb.OleDbParameter("DROP_DISTANCE", System.Data.OleDb.OleDbType.[Single], 0, "DROP_DISTANCE"),
            New System.Data.OleDb.OleDbParameter("DROP_RATE", System.Data.OleDb.OleDbType.Currency, 0, "DROP_RATE"),
            New System.Data.OleDb.OleDbParameter("EMPLOYEE_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, "EMPLOYEE_NAME"),
            New System.Data.OleDb.OleDbParameter("HOLD_TIME", System.Data.OleDb.OleDbType.[Single], 0, "HOLD_TIME"),
            New System.Data.OleDb.OleDbParameter("IMPOUND_END", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "IMPOUND_END"),
            New System.Data.OleDb.OleDbParameter("IMPOUND_LOC", System.Data.OleDb.OleDbType.VarWChar, 110, "IMPOUND_LOC"),
            New System.Data.OleDb.OleDbParameter("IMPOUND_LOC_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "IMPOUND_LOC_CITY"),
            New System.Data.OleDb.OleDbParameter("IMPOUND_LOC_ST_ADD", System.Data.OleDb.OleDbType.VarWChar, 50, "IMPOUND_LOC_ST_ADD"),
            New System.Data.OleDb.OleDbParameter("IMPOUND_LOC_STATE", System.Data.OleDb.OleDbType.VarWChar, 2, "IMPOUND_LOC_STATE"),
            New System.Data.OleDb.OleDbParameter("IMPOUND_LOC_ZIP", System.Data.OleDb.OleDbType.VarWChar, 10, "IMPOUND_LOC_ZIP"),
            New System.Data.OleDb.OleDbParameter("IMPOUND_START", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "IMPOUND_START"),
            New System.Data.OleDb.OleDbParameter("INCIDENT_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 30, "INCIDENT_NUMBER"),
            New System.Data.OleDb.OleDbParameter("INFRACTION_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 30, "INFRACTION_NUMBER"),
            New System.Data.OleDb.OleDbParameter("INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "INVOICE_NUMBER"),
            New System.Data.OleDb.OleDbParameter("JUNK", System.Data.OleDb.OleDbType.[Boolean], 2, "JUNK"),
            New System.Data.OleDb.OleDbParameter("LO_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 50, "LO_ADDRESS"),
            New System.Data.OleDb.OleDbParameter("LO_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "LO_CITY"),
            New System.Data.OleDb.OleDbParameter("LO_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, "LO_NAME"),
            New System.Data.OleDb.OleDbParameter("LO_PHONE", System.Data.OleDb.OleDbType.VarWChar, 50, "LO_PHONE"),
            New System.Data.OleDb.OleDbParameter("LO_STATE", System.Data.OleDb.OleDbType.VarWChar, 50, "LO_STATE"),
            New System.Data.OleDb.OleDbParameter("LO_ZIP", System.Data.OleDb.OleDbType.VarWChar, 50, "LO_ZIP"),
            New System.Data.OleDb.OleDbParameter("NO_STORAGE_LIMIT", System.Data.OleDb.OleDbType.[Boolean], 2, "NO_STORAGE_LIMIT"),
            New System.Data.OleDb.OleDbParameter("OFFICER_BADGE", System.Data.OleDb.OleDbType.VarWChar, 15, "OFFICER_BADGE"),
            New System.Data.OleDb.OleDbParameter("OFFICER_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, "OFFICER_NAME"),
            New System.Data.OleDb.OleDbParameter("PAYMENT_DEPOSIT", System.Data.OleDb.OleDbType.[Boolean], 2, "PAYMENT_DEPOSIT"),
            New System.Data.OleDb.OleDbParameter("PICKUP_DISTANCE", System.Data.OleDb.OleDbType.[Single], 0, "PICKUP_DISTANCE"),
            New System.Data.OleDb.OleDbParameter("PICKUP_RATE", System.Data.OleDb.OleDbType.Currency, 0, "PICKUP_RATE"),
            New System.Data.OleDb.OleDbParameter("PO_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "PO_NUMBER"),
            New System.Data.OleDb.OleDbParameter("PRINT_AVR", System.Data.OleDb.OleDbType.[Boolean], 2, "PRINT_AVR"),
            New System.Data.OleDb.OleDbParameter("PRINT_NOCAS", System.Data.OleDb.OleDbType.[Boolean], 2, "PRINT_NOCAS"),
            New System.Data.OleDb.OleDbParameter("PRINT_NOI", System.Data.OleDb.OleDbType.[Boolean], 2, "PRINT_NOI"),
            New System.Data.OleDb.OleDbParameter("PRIVATE_TOW", System.Data.OleDb.OleDbType.[Boolean], 2, "PRIVATE_TOW"),
            New System.Data.OleDb.OleDbParameter("RELEASE_ALIAS", System.Data.OleDb.OleDbType.VarWChar, 255, "RELEASE_ALIAS"),
            New System.Data.OleDb.OleDbParameter("RELEASE_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "RELEASE_DATE"),
            New System.Data.OleDb.OleDbParameter("RELEASE_DRIVER_LICENSE", System.Data.OleDb.OleDbType.VarWChar, 30, "RELEASE_DRIVER_LICENSE"),
            New System.Data.OleDb.OleDbParameter("RELEASE_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, "RELEASE_NAME"),
            New System.Data.OleDb.OleDbParameter("RELEASE_NAME_CITY", System.Data.OleDb.OleDbType.VarWChar, 20, "RELEASE_NAME_CITY"),
            New System.Data.OleDb.OleDbParameter("RELEASE_NAME_PHONE", System.Data.OleDb.OleDbType.VarWChar, 50, "RELEASE_NAME_PHONE"),
            New System.Data.OleDb.OleDbParameter("RELEASE_NAME_STATE", System.Data.OleDb.OleDbType.VarWChar, 2, "RELEASE_NAME_STATE"),
            New System.Data.OleDb.OleDbParameter("RELEASE_NAME_STREET", System.Data.OleDb.OleDbType.VarWChar, 25, "RELEASE_NAME_STREET"),
            New System.Data.OleDb.OleDbParameter("RELEASE_NAME_ZIP", System.Data.OleDb.OleDbType.VarWChar, 10, "RELEASE_NAME_ZIP"),
            New System.Data.OleDb.OleDbParameter("REMOVE_INVENTORY", System.Data.OleDb.OleDbType.[Boolean], 2, "REMOVE_INVENTORY"),
            New System.Data.OleDb.OleDbParameter("REMOVE_STORAGE", System.Data.OleDb.OleDbType.[Single], 0, "REMOVE_STORAGE"),
            New System.Data.OleDb.OleDbParameter("RFI", System.Data.OleDb.OleDbType.VarWChar, 255, "RFI"),
            New System.Data.OleDb.OleDbParameter("RO_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 50, "RO_ADDRESS"),
            New System.Data.OleDb.OleDbParameter("RO_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "RO_CITY"),
            New System.Data.OleDb.OleDbParameter("RO_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, "RO_NAME"),
            New System.Data.OleDb.OleDbParameter("RO_PHONE", System.Data.OleDb.OleDbType.VarWChar, 50, "RO_PHONE"),
            New System.Data.OleDb.OleDbParameter("RO_STATE", System.Data.OleDb.OleDbType.VarWChar, 50, "RO_STATE"),
            New System.Data.OleDb.OleDbParameter("RO_ZIP", System.Data.OleDb.OleDbType.VarWChar, 50, "RO_ZIP"),
            New System.Data.OleDb.OleDbParameter("SALVAGE_VALUE", System.Data.OleDb.OleDbType.Currency, 0, "SALVAGE_VALUE"),
            New System.Data.OleDb.OleDbParameter("SO_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 50, "SO_ADDRESS"),
            New System.Data.OleDb.OleDbParameter("SO_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "SO_CITY"),
            New System.Data.OleDb.OleDbParameter("SO_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, "SO_NAME"),
            New System.Data.OleDb.OleDbParameter("SO_PHONE", System.Data.OleDb.OleDbType.VarWChar, 50, "SO_PHONE"),
            New System.Data.OleDb.OleDbParameter("SO_STATE", System.Data.OleDb.OleDbType.VarWChar, 50, "SO_STATE"),
            New System.Data.OleDb.OleDbParameter("SO_ZIP", System.Data.OleDb.OleDbType.VarWChar, 50, "SO_ZIP"),
            New System.Data.OleDb.OleDbParameter("STORAGE_LOT", System.Data.OleDb.OleDbType.VarWChar, 50, "STORAGE_LOT"),
            New System.Data.OleDb.OleDbParameter("TAX_RATE", System.Data.OleDb.OleDbType.[Single], 0, "TAX_RATE"),
            New System.Data.OleDb.OleDbParameter("TRUCK_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "TRUCK_NUMBER"),
            New System.Data.OleDb.OleDbParameter("VEHICLE_BODY", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_BODY"),
            New System.Data.OleDb.OleDbParameter("VEHICLE_COLOR", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_COLOR"),
            New System.Data.OleDb.OleDbParameter("VEHICLE_DRIVER_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_DRIVER_NUMBER"),
            New System.Data.OleDb.OleDbParameter("VEHICLE_DRIVER_STATE", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_DRIVER_STATE"),
            New System.Data.OleDb.OleDbParameter("VEHICLE_LICENSE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_LICENSE_NUMBER"),
            New System.Data.OleDb.OleDbParameter("VEHICLE_LICENSE_STATE", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_LICENSE_STATE"),
            New System.Data.OleDb.OleDbParameter("VEHICLE_LICENSE_TYPE", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_LICENSE_TYPE"),
            New System.Data.OleDb.OleDbParameter("VEHICLE_LICENSE_YEAR", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_LICENSE_YEAR"),
            New System.Data.OleDb.OleDbParameter("VEHICLE_MAKE", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_MAKE"),
            New System.Data.OleDb.OleDbParameter("VEHICLE_MODEL", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_MODEL"),
            New System.Data.OleDb.OleDbParameter("VEHICLE_VIN", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_VIN"),
            New System.Data.OleDb.OleDbParameter("VEHICLE_YEAR", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_YEAR"),
            New System.Data.OleDb.OleDbParameter("VEHICLE_ENGINE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_ENGINE_NUMBER"),
            New System.Data.OleDb.OleDbParameter("CALL_TIME", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "CALL_TIME"),
            New System.Data.OleDb.OleDbParameter("DROP_TIME_ACTUAL", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "DROP_TIME_ACTUAL"),
            New System.Data.OleDb.OleDbParameter("DROP_TIME_ESTIMATED", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "DROP_TIME_ESTIMATED"),
            New System.Data.OleDb.OleDbParameter("PICKUP_TIME_ACTUAL", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "PICKUP_TIME_ACTUAL"),
            New System.Data.OleDb.OleDbParameter("PICKUP_TIME_ESTIMATED", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "PICKUP_TIME_ESTIMATED"),
            New System.Data.OleDb.OleDbParameter("PICKUP_TIME_REQUESTED", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "PICKUP_TIME_REQUESTED"),
            New System.Data.OleDb.OleDbParameter("ODOMETER_END", System.Data.OleDb.OleDbType.[Double], 0, "ODOMETER_END"),
            New System.Data.OleDb.OleDbParameter("ODOMETER_START", System.Data.OleDb.OleDbType.[Double], 0, "ODOMETER_START"),
            New System.Data.OleDb.OleDbParameter("Original_INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "INVOICE_NUMBER", System.Data.DataRowVersion.Original, Nothing)})
        '
        'DS_tbl_IMPOUNDS1
        '
        Me.DS_tbl_IMPOUNDS1.DataSetName = "DS_tbl_IMPOUNDS"
        Me.DS_tbl_IMPOUNDS1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_IMPOUNDS1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DA_tbl_INTERESTED_PARTIES
        '
        Me.DA_tbl_INTERESTED_PARTIES.DeleteCommand = Me.OleDbDeleteCommand2
        Me.DA_tbl_INTERESTED_PARTIES.InsertCommand = Me.OleDbInsertCommand2
        Me.DA_tbl_INTERESTED_PARTIES.SelectCommand = Me.OleDbSelectCommand2
        Me.DA_tbl_INTERESTED_PARTIES.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_INTERESTED_PARTIES", New System.Data.Common.DataColumnMapping() {
            New System.Data.Common.DataColumnMapping("IP_ADDRESS", "IP_ADDRESS"),
            New System.Data.Common.DataColumnMapping("IP_CITY", "IP_CITY"),
            New System.Data.Common.DataColumnMapping("IP_ID", "IP_ID"),
            New System.Data.Common.DataColumnMapping("IP_INVOICE_NUMBER", "IP_INVOICE_NUMBER"),
            New System.Data.Common.DataColumnMapping("IP_NAME", "IP_NAME"),
            New System.Data.Common.DataColumnMapping("IP_NOTES", "IP_NOTES"),
            New System.Data.Common.DataColumnMapping("IP_PHONE", "IP_PHONE"),
            New System.Data.Common.DataColumnMapping("IP_STATE", "IP_STATE"),
            New System.Data.Common.DataColumnMapping("IP_TYPE", "IP_TYPE"),
            New System.Data.Common.DataColumnMapping("IP_ZIP", "IP_ZIP")})})
        Me.DA_tbl_INTERESTED_PARTIES.UpdateCommand = Me.OleDbUpdateCommand2
        '
        'OleDbDeleteCommand2
        '
        Me.OleDbDeleteCommand2.CommandText = "DELETE FROM tbl_INTERESTED_PARTIES WHERE (IP_ID = ?)"
        Me.OleDbDeleteCommand2.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_IP_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "IP_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbInsertCommand2
        '
        Me.OleDbInsertCommand2.CommandText = "INSERT INTO tbl_INTERESTED_PARTIES(IP_ADDRESS, IP_CITY, IP_INVOICE_NUMBER, IP_NAME, IP_NOTES, IP_PHONE, IP_STATE, IP_TYPE, IP_ZIP) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand2.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {
            New System.Data.OleDb.OleDbParameter("IP_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 50, "IP_ADDRESS"),
            New System.Data.OleDb.OleDbParameter("IP_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "IP_CITY"),
            New System.Data.OleDb.OleDbParameter("IP_INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "IP_INVOICE_NUMBER"),
            New System.Data.OleDb.OleDbParameter("IP_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, "IP_NAME"),
            New System.Data.OleDb.OleDbParameter("IP_NOTES", System.Data.OleDb.OleDbType.VarWChar, 255, "IP_NOTES"),
            New System.Data.OleDb.OleDbParameter("IP_PHONE", System.Data.OleDb.OleDbType.VarWChar, 50, "IP_PHONE"),
            New System.Data.OleDb.OleDbParameter("IP_STATE", System.Data.OleDb.OleDbType.VarWChar, 50, "IP_STATE"),
            New System.Data.OleDb.OleDbParameter("IP_TYPE", System.Data.OleDb.OleDbType.VarWChar, 50, "IP_TYPE"),
            New System.Data.OleDb.OleDbParameter("IP_ZIP", System.Data.OleDb.OleDbType.VarWChar, 50, "IP_ZIP")})
        '
        'OleDbSelectCommand2
        '
        Me.OleDbSelectCommand2.CommandText = "SELECT IP_ADDRESS, IP_CITY, IP_ID, IP_INVOICE_NUMBER, IP_NAME, IP_NOTES, IP_PHONE, IP_STATE, IP_TYPE, IP_ZIP FROM tbl_INTERESTED_PARTIES"
        Me.OleDbSelectCommand2.Connection = Me.OleDbConnection1
        '
        'OleDbUpdateCommand2
        '
        Me.OleDbUpdateCommand2.CommandText = "UPDATE tbl_INTERESTED_PARTIES SET IP_ADDRESS = ?, IP_CITY = ?, IP_INVOICE_NUMBER = ?, IP_NAME = ?, IP_NOTES = ?, IP_PHONE = ?, IP_STATE = ?, IP_TYPE = ?, IP_ZIP = ? WHERE (IP_ID = ?)"
        Me.OleDbUpdateCommand2.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {
            New System.Data.OleDb.OleDbParameter("IP_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 50, "IP_ADDRESS"),
            New System.Data.OleDb.OleDbParameter("IP_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "IP_CITY"),
            New System.Data.OleDb.OleDbParameter("IP_INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "IP_INVOICE_NUMBER"),
            New System.Data.OleDb.OleDbParameter("IP_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, "IP_NAME"),
            New System.Data.OleDb.OleDbParameter("IP_NOTES", System.Data.OleDb.OleDbType.VarWChar, 255, "IP_NOTES"),
            New System.Data.OleDb.OleDbParameter("IP_PHONE", System.Data.OleDb.OleDbType.VarWChar, 50, "IP_PHONE"),
            New System.Data.OleDb.OleDbParameter("IP_STATE", System.Data.OleDb.OleDbType.VarWChar, 50, "IP_STATE"),
            New System.Data.OleDb.OleDbParameter("IP_TYPE", System.Data.OleDb.OleDbType.VarWChar, 50, "IP_TYPE"),
            New System.Data.OleDb.OleDbParameter("IP_ZIP", System.Data.OleDb.OleDbType.VarWChar, 50, "IP_ZIP"),
            New System.Data.OleDb.OleDbParameter("Original_IP_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "IP_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'DS_tbl_INTERESTED_PARTIES1
        '
        Me.DS_tbl_INTERESTED_PARTIES1.DataSetName = "DS_tbl_INTERESTED_PARTIES"
        Me.DS_tbl_INTERESTED_PARTIES1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_INTERESTED_PARTIES1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'AddressVerification
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(792, 473)
        Me.ControlBox = False
        Me.Controls.Add(Me.pnlBase2)
        Me.Controls.Add(Me.pnlBase1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "AddressVerification"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Address Verification Tool"
        Me.pnlBase1.ResumeLayout(False)
        Me.pnlBase2.ResumeLayout(False)
        CType(Me.DS_tbl_IMPOUNDS1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_INTERESTED_PARTIES1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
