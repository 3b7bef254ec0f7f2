<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Maintenance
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
    Friend WithEvents DS_Maintenance1 As DS_Maintenance
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents OleDbDataAdapter2 As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents DS_Truck_Info1 As DS_Truck_Info
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents btnView As System.Windows.Forms.Button
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents btnEdit As System.Windows.Forms.Button
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    Friend WithEvents lvwHRowID As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvwHTruckNumber As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvwHDate As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvwHFuel As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvwHCost As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvwHOdometer As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvwHComments As System.Windows.Forms.ColumnHeader
    Friend WithEvents dtpStart As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpEnd As System.Windows.Forms.DateTimePicker
    Friend WithEvents cboTruck As System.Windows.Forms.ComboBox
    Friend WithEvents lblSelectDate As System.Windows.Forms.Label
    Friend WithEvents lblSelectDate2 As System.Windows.Forms.Label
    Friend WithEvents lblMAICost As System.Windows.Forms.Label
    Friend WithEvents lblMAIDate As System.Windows.Forms.Label
    Friend WithEvents lblMAIDescription As System.Windows.Forms.Label
    Friend WithEvents lblMAIFuel As System.Windows.Forms.Label
    Friend WithEvents lblMAIRowID As System.Windows.Forms.Label
    Friend WithEvents lblMAIOdometer As System.Windows.Forms.Label
    Friend WithEvents lblMAITruckNumber As System.Windows.Forms.Label
    Friend WithEvents lvwMaintenance As System.Windows.Forms.ListView
    Friend WithEvents lblRecordsReturned As System.Windows.Forms.Label
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents radSelectAll As System.Windows.Forms.RadioButton
    Friend WithEvents radSelectTruck As System.Windows.Forms.RadioButton

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Maintenance))
        Me.OleDbConnection1 = New System.Data.OleDb.OleDbConnection
        Me.OleDbDataAdapter1 = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand
        Me.DS_Maintenance1 = New DS_Maintenance
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.lvwMaintenance = New System.Windows.Forms.ListView
        Me.lvwHRowID = New System.Windows.Forms.ColumnHeader
        Me.lvwHTruckNumber = New System.Windows.Forms.ColumnHeader
        Me.lvwHDate = New System.Windows.Forms.ColumnHeader
        Me.lvwHCost = New System.Windows.Forms.ColumnHeader
        Me.lvwHFuel = New System.Windows.Forms.ColumnHeader
        Me.lvwHOdometer = New System.Windows.Forms.ColumnHeader
        Me.lvwHComments = New System.Windows.Forms.ColumnHeader
        Me.btnDelete = New System.Windows.Forms.Button
        Me.btnEdit = New System.Windows.Forms.Button
        Me.btnAdd = New System.Windows.Forms.Button
        Me.lblSelectDate2 = New System.Windows.Forms.Label
        Me.lblSelectDate = New System.Windows.Forms.Label
        Me.btnPrint = New System.Windows.Forms.Button
        Me.btnView = New System.Windows.Forms.Button
        Me.cboTruck = New System.Windows.Forms.ComboBox
        Me.DS_Truck_Info1 = New DS_Truck_Info
        Me.dtpEnd = New System.Windows.Forms.DateTimePicker
        Me.dtpStart = New System.Windows.Forms.DateTimePicker
        Me.OleDbDataAdapter2 = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbSelectCommand2 = New System.Data.OleDb.OleDbCommand
        Me.btnClose = New System.Windows.Forms.Button
        Me.lblMAICost = New System.Windows.Forms.Label
        Me.lblMAIDate = New System.Windows.Forms.Label
        Me.lblMAIDescription = New System.Windows.Forms.Label
        Me.lblMAIFuel = New System.Windows.Forms.Label
        Me.lblMAIRowID = New System.Windows.Forms.Label
        Me.lblMAIOdometer = New System.Windows.Forms.Label
        Me.lblMAITruckNumber = New System.Windows.Forms.Label
        Me.lblRecordsReturned = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.radSelectTruck = New System.Windows.Forms.RadioButton
        Me.radSelectAll = New System.Windows.Forms.RadioButton
        CType(Me.DS_Maintenance1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.DS_Truck_Info1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'OleDbConnection1
        '
        Me.OleDbConnection1.ConnectionString = resources.GetString("OleDbConnection1.ConnectionString")
        '
        'OleDbDataAdapter1
        '
        Me.OleDbDataAdapter1.SelectCommand = Me.OleDbSelectCommand1
        Me.OleDbDataAdapter1.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_TRUCK_MAINTENANCE", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("MAINTENANCE_COST", "MAINTENANCE_COST"), New System.Data.Common.DataColumnMapping("MAINTENANCE_EXPENSE_DATE", "MAINTENANCE_EXPENSE_DATE"), New System.Data.Common.DataColumnMapping("MAINTENANCE_EXPENSE_DESCRIPTION", "MAINTENANCE_EXPENSE_DESCRIPTION"), New System.Data.Common.DataColumnMapping("MAINTENANCE_FUEL", "MAINTENANCE_FUEL"), New System.Data.Common.DataColumnMapping("MAINTENANCE_ID", "MAINTENANCE_ID"), New System.Data.Common.DataColumnMapping("MAINTENANCE_ODOMETER", "MAINTENANCE_ODOMETER"), New System.Data.Common.DataColumnMapping("MAINTENANCE_TRUCK_NUMBER", "MAINTENANCE_TRUCK_NUMBER")})})
        '
        'OleDbSelectCommand1
        '
        Me.OleDbSelectCommand1.CommandText = resources.GetString("OleDbSelectCommand1.CommandText")
        Me.OleDbSelectCommand1.Connection = Me.OleDbConnection1
        '
        'DS_Maintenance1
        '
        Me.DS_Maintenance1.DataSetName = "DS_Maintenance"
        Me.DS_Maintenance1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_Maintenance1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lvwMaintenance)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(592, 280)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Vehicle Maintenance"
        '
        'lvwMaintenance
        '
        Me.lvwMaintenance.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.lvwHRowID, Me.lvwHTruckNumber, Me.lvwHDate, Me.lvwHCost, Me.lvwHFuel, Me.lvwHOdometer, Me.lvwHComments})
        Me.lvwMaintenance.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvwMaintenance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lvwMaintenance.FullRowSelect = True
        Me.lvwMaintenance.GridLines = True
        Me.lvwMaintenance.Location = New System.Drawing.Point(3, 18)
        Me.lvwMaintenance.MultiSelect = False
        Me.lvwMaintenance.Name = "lvwMaintenance"
        Me.lvwMaintenance.Size = New System.Drawing.Size(586, 259)
        Me.lvwMaintenance.TabIndex = 0
        Me.lvwMaintenance.UseCompatibleStateImageBehavior = False
        Me.lvwMaintenance.View = System.Windows.Forms.View.Details
        '
        'lvwHRowID
        '
        Me.lvwHRowID.Text = "RowID"
        Me.lvwHRowID.Width = 0
        '
        'lvwHTruckNumber
        '
        Me.lvwHTruckNumber.Text = "TRUCK #"
        Me.lvwHTruckNumber.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lvwHDate
        '
        Me.lvwHDate.Text = "DATE"
        Me.lvwHDate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.lvwHDate.Width = 80
        '
        'lvwHCost
        '
        Me.lvwHCost.Text = "COST"
        Me.lvwHCost.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lvwHFuel
        '
        Me.lvwHFuel.Text = "FUEL"
        Me.lvwHFuel.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lvwHOdometer
        '
        Me.lvwHOdometer.Text = "ODOMETER"
        Me.lvwHOdometer.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.lvwHOdometer.Width = 90
        '
        'lvwHComments
        '
        Me.lvwHComments.Text = "COMMENTS"
        Me.lvwHComments.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.lvwHComments.Width = 300
        '
        'btnDelete
        '
        Me.btnDelete.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDelete.ForeColor = System.Drawing.Color.Navy
        Me.btnDelete.Image = CType(resources.GetObject("btnDelete.Image"), System.Drawing.Image)
        Me.btnDelete.Location = New System.Drawing.Point(12, 341)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(75, 26)
        Me.btnDelete.TabIndex = 11
        Me.btnDelete.Text = "Delete"
        Me.btnDelete.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnDelete.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'btnEdit
        '
        Me.btnEdit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEdit.ForeColor = System.Drawing.Color.Navy
        Me.btnEdit.Location = New System.Drawing.Point(12, 309)
        Me.btnEdit.Name = "btnEdit"
        Me.btnEdit.Size = New System.Drawing.Size(75, 26)
        Me.btnEdit.TabIndex = 10
        Me.btnEdit.Text = "Edit"
        '
        'btnAdd
        '
        Me.btnAdd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAdd.ForeColor = System.Drawing.Color.Navy
        Me.btnAdd.Location = New System.Drawing.Point(12, 283)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(75, 26)
        Me.btnAdd.TabIndex = 9
        Me.btnAdd.Text = "Add"
        '
        'lblSelectDate2
        '
        Me.lblSelectDate2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSelectDate2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSelectDate2.Location = New System.Drawing.Point(392, 312)
        Me.lblSelectDate2.Name = "lblSelectDate2"
        Me.lblSelectDate2.Size = New System.Drawing.Size(24, 23)
        Me.lblSelectDate2.TabIndex = 8
        Me.lblSelectDate2.Text = "to"
        Me.lblSelectDate2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblSelectDate
        '
        Me.lblSelectDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSelectDate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSelectDate.Location = New System.Drawing.Point(304, 288)
        Me.lblSelectDate.Name = "lblSelectDate"
        Me.lblSelectDate.Size = New System.Drawing.Size(200, 23)
        Me.lblSelectDate.TabIndex = 7
        Me.lblSelectDate.Text = "Select Date Range"
        '
        'btnPrint
        '
        Me.btnPrint.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPrint.ForeColor = System.Drawing.Color.Navy
        Me.btnPrint.Location = New System.Drawing.Point(505, 309)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(75, 26)
        Me.btnPrint.TabIndex = 5
        Me.btnPrint.Text = "Print Report"
        '
        'btnView
        '
        Me.btnView.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnView.ForeColor = System.Drawing.Color.Navy
        Me.btnView.Location = New System.Drawing.Point(505, 283)
        Me.btnView.Name = "btnView"
        Me.btnView.Size = New System.Drawing.Size(75, 26)
        Me.btnView.TabIndex = 4
        Me.btnView.Text = "View Report"
        '
        'cboTruck
        '
        Me.cboTruck.DataSource = Me.DS_Truck_Info1.tbl_TRUCK
        Me.cboTruck.DisplayMember = "TRUCK_NUMBER"
        Me.cboTruck.Enabled = False
        Me.cboTruck.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboTruck.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboTruck.Location = New System.Drawing.Point(216, 312)
        Me.cboTruck.Name = "cboTruck"
        Me.cboTruck.Size = New System.Drawing.Size(80, 24)
        Me.cboTruck.TabIndex = 3
        '
        'DS_Truck_Info1
        '
        Me.DS_Truck_Info1.DataSetName = "DS_Truck_Info"
        Me.DS_Truck_Info1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_Truck_Info1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'dtpEnd
        '
        Me.dtpEnd.CalendarFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpEnd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpEnd.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dtpEnd.Location = New System.Drawing.Point(416, 312)
        Me.dtpEnd.Name = "dtpEnd"
        Me.dtpEnd.Size = New System.Drawing.Size(88, 20)
        Me.dtpEnd.TabIndex = 2
        '
        'dtpStart
        '
        Me.dtpStart.CalendarFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpStart.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpStart.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dtpStart.Location = New System.Drawing.Point(304, 312)
        Me.dtpStart.Name = "dtpStart"
        Me.dtpStart.Size = New System.Drawing.Size(88, 20)
        Me.dtpStart.TabIndex = 1
        '
        'OleDbDataAdapter2
        '
        Me.OleDbDataAdapter2.SelectCommand = Me.OleDbSelectCommand2
        Me.OleDbDataAdapter2.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_TRUCK", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("INACTIVE", "INACTIVE"), New System.Data.Common.DataColumnMapping("TRUCK_BODY", "TRUCK_BODY"), New System.Data.Common.DataColumnMapping("TRUCK_COLOR", "TRUCK_COLOR"), New System.Data.Common.DataColumnMapping("TRUCK_COMMENTS", "TRUCK_COMMENTS"), New System.Data.Common.DataColumnMapping("TRUCK_LICENSE_NUMBER", "TRUCK_LICENSE_NUMBER"), New System.Data.Common.DataColumnMapping("TRUCK_LICENSE_STATE", "TRUCK_LICENSE_STATE"), New System.Data.Common.DataColumnMapping("TRUCK_LICENSE_TYPE", "TRUCK_LICENSE_TYPE"), New System.Data.Common.DataColumnMapping("TRUCK_LICENSE_YEAR", "TRUCK_LICENSE_YEAR"), New System.Data.Common.DataColumnMapping("TRUCK_MAKE", "TRUCK_MAKE"), New System.Data.Common.DataColumnMapping("TRUCK_MODEL", "TRUCK_MODEL"), New System.Data.Common.DataColumnMapping("TRUCK_NUMBER", "TRUCK_NUMBER"), New System.Data.Common.DataColumnMapping("TRUCK_VIN", "TRUCK_VIN"), New System.Data.Common.DataColumnMapping("TRUCK_YEAR", "TRUCK_YEAR")})})
        '
        'OleDbSelectCommand2
        '
        Me.OleDbSelectCommand2.CommandText = resources.GetString("OleDbSelectCommand2.CommandText")
        Me.OleDbSelectCommand2.Connection = Me.OleDbConnection1
        '
        'btnClose
        '
        Me.btnClose.ForeColor = System.Drawing.Color.Navy
        Me.btnClose.Image = CType(resources.GetObject("btnClose.Image"), System.Drawing.Image)
        Me.btnClose.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnClose.Location = New System.Drawing.Point(505, 341)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 26)
        Me.btnClose.TabIndex = 1
        Me.btnClose.Text = " Close"
        Me.btnClose.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnClose.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'lblMAICost
        '
        Me.lblMAICost.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Maintenance1, "tbl_TRUCK_MAINTENANCE.MAINTENANCE_COST", True))
        Me.lblMAICost.Location = New System.Drawing.Point(20, 20)
        Me.lblMAICost.Name = "lblMAICost"
        Me.lblMAICost.Size = New System.Drawing.Size(0, 0)
        Me.lblMAICost.TabIndex = 2
        Me.lblMAICost.Text = "lblMAICost"
        '
        'lblMAIDate
        '
        Me.lblMAIDate.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Maintenance1, "tbl_TRUCK_MAINTENANCE.MAINTENANCE_EXPENSE_DATE", True))
        Me.lblMAIDate.Location = New System.Drawing.Point(20, 20)
        Me.lblMAIDate.Name = "lblMAIDate"
        Me.lblMAIDate.Size = New System.Drawing.Size(0, 0)
        Me.lblMAIDate.TabIndex = 3
        Me.lblMAIDate.Text = "lblMAIDate"
        '
        'lblMAIDescription
        '
        Me.lblMAIDescription.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Maintenance1, "tbl_TRUCK_MAINTENANCE.MAINTENANCE_EXPENSE_DESCRIPTION", True))
        Me.lblMAIDescription.Location = New System.Drawing.Point(20, 20)
        Me.lblMAIDescription.Name = "lblMAIDescription"
        Me.lblMAIDescription.Size = New System.Drawing.Size(0, 0)
        Me.lblMAIDescription.TabIndex = 4
        Me.lblMAIDescription.Text = "lblMAIDescription"
        '
        'lblMAIFuel
        '
        Me.lblMAIFuel.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Maintenance1, "tbl_TRUCK_MAINTENANCE.MAINTENANCE_FUEL", True))
        Me.lblMAIFuel.Location = New System.Drawing.Point(20, 20)
        Me.lblMAIFuel.Name = "lblMAIFuel"
        Me.lblMAIFuel.Size = New System.Drawing.Size(0, 0)
        Me.lblMAIFuel.TabIndex = 5
        Me.lblMAIFuel.Text = "lblMAIFuel"
        '
        'lblMAIRowID
        '
        Me.lblMAIRowID.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Maintenance1, "tbl_TRUCK_MAINTENANCE.MAINTENANCE_ID", True))
        Me.lblMAIRowID.Location = New System.Drawing.Point(20, 20)
        Me.lblMAIRowID.Name = "lblMAIRowID"
        Me.lblMAIRowID.Size = New System.Drawing.Size(0, 0)
        Me.lblMAIRowID.TabIndex = 6
        Me.lblMAIRowID.Text = "lblMAIRowID"
        '
        'lblMAIOdometer
        '
        Me.lblMAIOdometer.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Maintenance1, "tbl_TRUCK_MAINTENANCE.MAINTENANCE_ODOMETER", True))
        Me.lblMAIOdometer.Location = New System.Drawing.Point(20, 20)
        Me.lblMAIOdometer.Name = "lblMAIOdometer"
        Me.lblMAIOdometer.Size = New System.Drawing.Size(0, 0)
        Me.lblMAIOdometer.TabIndex = 7
        Me.lblMAIOdometer.Text = "lblMAIOdometer"
        '
        'lblMAITruckNumber
        '
        Me.lblMAITruckNumber.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Maintenance1, "tbl_TRUCK_MAINTENANCE.MAINTENANCE_TRUCK_NUMBER", True))
        Me.lblMAITruckNumber.Location = New System.Drawing.Point(20, 20)
        Me.lblMAITruckNumber.Name = "lblMAITruckNumber"
        Me.lblMAITruckNumber.Size = New System.Drawing.Size(0, 0)
        Me.lblMAITruckNumber.TabIndex = 8
        Me.lblMAITruckNumber.Text = "lblMAITruckNumber"
        '
        'lblRecordsReturned
        '
        Me.lblRecordsReturned.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRecordsReturned.ForeColor = System.Drawing.Color.DarkGreen
        Me.lblRecordsReturned.Location = New System.Drawing.Point(96, 344)
        Me.lblRecordsReturned.Name = "lblRecordsReturned"
        Me.lblRecordsReturned.Size = New System.Drawing.Size(408, 23)
        Me.lblRecordsReturned.TabIndex = 9
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.radSelectTruck)
        Me.Panel1.Controls.Add(Me.radSelectAll)
        Me.Panel1.Location = New System.Drawing.Point(96, 280)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(120, 56)
        Me.Panel1.TabIndex = 12
        '
        'radSelectTruck
        '
        Me.radSelectTruck.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radSelectTruck.Location = New System.Drawing.Point(8, 32)
        Me.radSelectTruck.Name = "radSelectTruck"
        Me.radSelectTruck.Size = New System.Drawing.Size(104, 24)
        Me.radSelectTruck.TabIndex = 1
        Me.radSelectTruck.Text = "Select Truck"
        '
        'radSelectAll
        '
        Me.radSelectAll.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radSelectAll.Location = New System.Drawing.Point(8, 8)
        Me.radSelectAll.Name = "radSelectAll"
        Me.radSelectAll.Size = New System.Drawing.Size(104, 24)
        Me.radSelectAll.TabIndex = 0
        Me.radSelectAll.Text = "View All"
        '
        'Maintenance
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(592, 376)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.lblRecordsReturned)
        Me.Controls.Add(Me.lblMAITruckNumber)
        Me.Controls.Add(Me.lblMAIOdometer)
        Me.Controls.Add(Me.lblMAIRowID)
        Me.Controls.Add(Me.lblMAIFuel)
        Me.Controls.Add(Me.lblMAIDescription)
        Me.Controls.Add(Me.lblMAIDate)
        Me.Controls.Add(Me.lblMAICost)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btnPrint)
        Me.Controls.Add(Me.btnView)
        Me.Controls.Add(Me.btnEdit)
        Me.Controls.Add(Me.btnAdd)
        Me.Controls.Add(Me.lblSelectDate2)
        Me.Controls.Add(Me.lblSelectDate)
        Me.Controls.Add(Me.dtpEnd)
        Me.Controls.Add(Me.cboTruck)
        Me.Controls.Add(Me.dtpStart)
        Me.Controls.Add(Me.btnDelete)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Maintenance"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Vehicle Maintenance"
        Me.ControlBox = False
        CType(Me.DS_Maintenance1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.DS_Truck_Info1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
