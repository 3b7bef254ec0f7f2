Partial Class MaintenanceEdit
    Inherits System.Windows.Forms.Form

    Friend WithEvents OleDbConnection1 As System.Data.OleDb.OleDbConnection
    Friend WithEvents OleDbDataAdapter1 As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents DS_Maintenance1 As TowAdmin.DS_Maintenance
    Friend WithEvents OleDbDataAdapter2 As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents DS_Truck_Info1 As TowAdmin.DS_Truck_Info
    Friend WithEvents lblTruck As System.Windows.Forms.Label
    Friend WithEvents cboTruck As System.Windows.Forms.ComboBox
    Friend WithEvents lblDate As System.Windows.Forms.Label
    Friend WithEvents dtpDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblCost As System.Windows.Forms.Label
    Friend WithEvents txtCost As System.Windows.Forms.TextBox
    Friend WithEvents chkFuel As System.Windows.Forms.CheckBox
    Friend WithEvents lblOdometer As System.Windows.Forms.Label
    Friend WithEvents txtOdometer As System.Windows.Forms.TextBox
    Friend WithEvents lblDescription As System.Windows.Forms.Label
    Friend WithEvents txtDescription As System.Windows.Forms.TextBox
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.OleDbConnection1 = New System.Data.OleDb.OleDbConnection()
        Me.DS_Maintenance1 = New TowAdmin.DS_Maintenance()
        Me.DS_Truck_Info1 = New TowAdmin.DS_Truck_Info()
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand("SELECT MAINTENANCE_COST, MAINTENANCE_EXPENSE_DATE, MAINTENANCE_EXPENSE_DESCRIPTION, MAINTENANCE_FUEL, MAINTENANCE_ID, MAINTENANCE_ODOMETER, MAINTENANCE_TRUCK_NUMBER FROM tbl_TRUCK_MAINTENANCE WHERE MAINTENANCE_ID = ?", Me.OleDbConnection1)
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand("INSERT INTO tbl_TRUCK_MAINTENANCE(MAINTENANCE_COST, MAINTENANCE_EXPENSE_DATE, MAINTENANCE_EXPENSE_DESCRIPTION, MAINTENANCE_FUEL, MAINTENANCE_ODOMETER, MAINTENANCE_TRUCK_NUMBER) VALUES (?, ?, ?, ?, ?, ?)", Me.OleDbConnection1)
        Me.OleDbInsertCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("MAINTENANCE_COST", System.Data.OleDb.OleDbType.[Currency], 0, "MAINTENANCE_COST"), New System.Data.OleDb.OleDbParameter("MAINTENANCE_EXPENSE_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "MAINTENANCE_EXPENSE_DATE"), New System.Data.OleDb.OleDbParameter("MAINTENANCE_EXPENSE_DESCRIPTION", System.Data.OleDb.OleDbType.VarWChar, 50, "MAINTENANCE_EXPENSE_DESCRIPTION"), New System.Data.OleDb.OleDbParameter("MAINTENANCE_FUEL", System.Data.OleDb.OleDbType.[Boolean], 2, "MAINTENANCE_FUEL"), New System.Data.OleDb.OleDbParameter("MAINTENANCE_ODOMETER", System.Data.OleDb.OleDbType.VarWChar, 50, "MAINTENANCE_ODOMETER"), New System.Data.OleDb.OleDbParameter("MAINTENANCE_TRUCK_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "MAINTENANCE_TRUCK_NUMBER")})
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand("UPDATE tbl_TRUCK_MAINTENANCE SET MAINTENANCE_COST = ?, MAINTENANCE_EXPENSE_DATE = ?, MAINTENANCE_EXPENSE_DESCRIPTION = ?, MAINTENANCE_FUEL = ?, MAINTENANCE_ODOMETER = ?, MAINTENANCE_TRUCK_NUMBER = ? WHERE (MAINTENANCE_ID = ?)", Me.OleDbConnection1)
        Me.OleDbUpdateCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("MAINTENANCE_COST", System.Data.OleDb.OleDbType.[Currency], 0, "MAINTENANCE_COST"), New System.Data.OleDb.OleDbParameter("MAINTENANCE_EXPENSE_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "MAINTENANCE_EXPENSE_DATE"), New System.Data.OleDb.OleDbParameter("MAINTENANCE_EXPENSE_DESCRIPTION", System.Data.OleDb.OleDbType.VarWChar, 50, "MAINTENANCE_EXPENSE_DESCRIPTION"), New System.Data.OleDb.OleDbParameter("MAINTENANCE_FUEL", System.Data.OleDb.OleDbType.[Boolean], 2, "MAINTENANCE_FUEL"), New System.Data.OleDb.OleDbParameter("MAINTENANCE_ODOMETER", System.Data.OleDb.OleDbType.VarWChar, 50, "MAINTENANCE_ODOMETER"), New System.Data.OleDb.OleDbParameter("MAINTENANCE_TRUCK_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "MAINTENANCE_TRUCK_NUMBER"), New System.Data.OleDb.OleDbParameter("Original_MAINTENANCE_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "MAINTENANCE_ID", System.Data.DataRowVersion.Original, Nothing)})
        Me.OleDbDataAdapter1 = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbDataAdapter1.SelectCommand = Me.OleDbSelectCommand1
        Me.OleDbDataAdapter1.InsertCommand = Me.OleDbInsertCommand1
        Me.OleDbDataAdapter1.UpdateCommand = Me.OleDbUpdateCommand1
        Me.OleDbDataAdapter1.TableMappings.Add("Table", "tbl_TRUCK_MAINTENANCE")
        Me.OleDbDataAdapter2 = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbDataAdapter2.SelectCommand = New System.Data.OleDb.OleDbCommand("SELECT INACTIVE, TRUCK_BODY, TRUCK_COLOR, TRUCK_COMMENTS, TRUCK_LICENSE_NUMBER, TRUCK_LICENSE_STATE, TRUCK_LICENSE_TYPE, TRUCK_LICENSE_YEAR, TRUCK_MAKE, TRUCK_MODEL, TRUCK_NUMBER, TRUCK_VIN, TRUCK_YEAR FROM tbl_TRUCK", Me.OleDbConnection1)
        Me.OleDbDataAdapter2.TableMappings.Add("Table", "tbl_TRUCK")
        Me.lblTruck = New System.Windows.Forms.Label()
        Me.lblTruck.Name = "lblTruck"
        Me.lblTruck.SetBounds(12, 15, 100, 20)
        Me.lblTruck.Text = "Truck"
        Me.lblTruck.TabIndex = 0
        Me.cboTruck = New System.Windows.Forms.ComboBox()
        Me.cboTruck.Name = "cboTruck"
        Me.cboTruck.SetBounds(116, 12, 200, 22)
        Me.cboTruck.TabIndex = 1
        Me.cboTruck.DataSource = Me.DS_Truck_Info1
        Me.cboTruck.DisplayMember = "tbl_TRUCK.TRUCK_NUMBER"
        Me.lblDate = New System.Windows.Forms.Label()
        Me.lblDate.Name = "lblDate"
        Me.lblDate.SetBounds(12, 45, 100, 20)
        Me.lblDate.Text = "Expense Date"
        Me.lblDate.TabIndex = 2
        Me.dtpDate = New System.Windows.Forms.DateTimePicker()
        Me.dtpDate.Name = "dtpDate"
        Me.dtpDate.SetBounds(116, 42, 200, 22)
        Me.dtpDate.TabIndex = 3
        Me.dtpDate.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.lblCost = New System.Windows.Forms.Label()
        Me.lblCost.Name = "lblCost"
        Me.lblCost.SetBounds(12, 75, 100, 20)
        Me.lblCost.Text = "Cost"
        Me.lblCost.TabIndex = 4
        Me.txtCost = New System.Windows.Forms.TextBox()
        Me.txtCost.Name = "txtCost"
        Me.txtCost.SetBounds(116, 72, 200, 22)
        Me.txtCost.TabIndex = 5
        Me.chkFuel = New System.Windows.Forms.CheckBox()
        Me.chkFuel.Name = "chkFuel"
        Me.chkFuel.SetBounds(116, 102, 200, 22)
        Me.chkFuel.Text = "Fuel Purchase"
        Me.chkFuel.TabIndex = 6
        Me.lblOdometer = New System.Windows.Forms.Label()
        Me.lblOdometer.Name = "lblOdometer"
        Me.lblOdometer.SetBounds(12, 135, 100, 20)
        Me.lblOdometer.Text = "Odometer"
        Me.lblOdometer.TabIndex = 7
        Me.txtOdometer = New System.Windows.Forms.TextBox()
        Me.txtOdometer.Name = "txtOdometer"
        Me.txtOdometer.SetBounds(116, 132, 200, 22)
        Me.txtOdometer.TabIndex = 8
        Me.txtOdometer.MaxLength = 50
        Me.lblDescription = New System.Windows.Forms.Label()
        Me.lblDescription.Name = "lblDescription"
        Me.lblDescription.SetBounds(12, 165, 100, 20)
        Me.lblDescription.Text = "Description"
        Me.lblDescription.TabIndex = 9
        Me.txtDescription = New System.Windows.Forms.TextBox()
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.SetBounds(116, 162, 200, 22)
        Me.txtDescription.TabIndex = 10
        Me.txtDescription.MaxLength = 50
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnSave.Name = "btnSave"
        Me.btnSave.SetBounds(12, 198, 90, 26)
        Me.btnSave.Text = "Save"
        Me.btnSave.TabIndex = 11
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.SetBounds(226, 198, 90, 26)
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.TabIndex = 12
        '
        'MaintenanceEdit
        '
        Me.AcceptButton = Me.btnSave
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(330, 234)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblTruck, Me.cboTruck, Me.lblDate, Me.dtpDate, Me.lblCost, Me.txtCost, Me.chkFuel, Me.lblOdometer, Me.txtOdometer, Me.lblDescription, Me.txtDescription, Me.btnSave, Me.btnCancel})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "MaintenanceEdit"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Edit Vehicle Expenditure"
    End Sub

End Class
