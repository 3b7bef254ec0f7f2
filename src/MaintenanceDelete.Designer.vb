<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MaintenanceDelete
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

    Friend WithEvents DS_Truck_Info1 As DS_Truck_Info
    Friend WithEvents DS_Maintenance1 As DS_Maintenance
    Friend WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbConnection1 As System.Data.OleDb.OleDbConnection
    Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDataAdapter2 As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbDataAdapter1 As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents lblMAITruckNumber As System.Windows.Forms.Label
    Friend WithEvents lblMAIOdometer As System.Windows.Forms.Label
    Friend WithEvents lblMAIRowID As System.Windows.Forms.Label
    Friend WithEvents lblMAIFuel As System.Windows.Forms.Label
    Friend WithEvents lblMAIDescription As System.Windows.Forms.Label
    Friend WithEvents lblMAIDate As System.Windows.Forms.Label
    Friend WithEvents lblMAICost As System.Windows.Forms.Label
    Friend WithEvents lblChargeDescription As System.Windows.Forms.Label
    Friend WithEvents btnNo As System.Windows.Forms.Button
    Friend WithEvents btnYes As System.Windows.Forms.Button
    Friend WithEvents lblProceed As System.Windows.Forms.Label
    Friend WithEvents lblWarning As System.Windows.Forms.Label
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MaintenanceDelete))
        Me.DS_Truck_Info1 = New TowAdmin.DS_Truck_Info()
        Me.DS_Maintenance1 = New TowAdmin.DS_Maintenance()
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbConnection1 = New System.Data.OleDb.OleDbConnection()
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbDataAdapter2 = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbDataAdapter1 = New System.Data.OleDb.OleDbDataAdapter()
        Me.lblMAITruckNumber = New System.Windows.Forms.Label()
        Me.lblMAIOdometer = New System.Windows.Forms.Label()
        Me.lblMAIRowID = New System.Windows.Forms.Label()
        Me.lblMAIFuel = New System.Windows.Forms.Label()
        Me.lblMAIDescription = New System.Windows.Forms.Label()
        Me.lblMAIDate = New System.Windows.Forms.Label()
        Me.lblMAICost = New System.Windows.Forms.Label()
        Me.lblChargeDescription = New System.Windows.Forms.Label()
        Me.btnNo = New System.Windows.Forms.Button()
        Me.btnYes = New System.Windows.Forms.Button()
        Me.lblProceed = New System.Windows.Forms.Label()
        Me.lblWarning = New System.Windows.Forms.Label()
        CType(Me.DS_Truck_Info1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_Maintenance1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DS_Truck_Info1
        '
        Me.DS_Truck_Info1.DataSetName = "DS_Truck_Info"
        Me.DS_Truck_Info1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_Truck_Info1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DS_Maintenance1
        '
        Me.DS_Maintenance1.DataSetName = "DS_Maintenance"
        Me.DS_Maintenance1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_Maintenance1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'OleDbDeleteCommand1
        '
        Me.OleDbDeleteCommand1.CommandText = "DELETE FROM tbl_TRUCK_MAINTENANCE WHERE (MAINTENANCE_ID = ?)"
        Me.OleDbDeleteCommand1.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_MAINTENANCE_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "MAINTENANCE_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbConnection1
        '
        Me.OleDbConnection1.ConnectionString = resources.GetString("OleDbConnection1.ConnectionString")
        '
        'OleDbInsertCommand1
        '
        Me.OleDbInsertCommand1.CommandText = resources.GetString("OleDbInsertCommand1.CommandText")
        Me.OleDbInsertCommand1.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("MAINTENANCE_COST", System.Data.OleDb.OleDbType.[Currency], 0, "MAINTENANCE_COST"), New System.Data.OleDb.OleDbParameter("MAINTENANCE_EXPENSE_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "MAINTENANCE_EXPENSE_DATE"), New System.Data.OleDb.OleDbParameter("MAINTENANCE_EXPENSE_DESCRIPTION", System.Data.OleDb.OleDbType.VarWChar, 50, "MAINTENANCE_EXPENSE_DESCRIPTION"), New System.Data.OleDb.OleDbParameter("MAINTENANCE_FUEL", System.Data.OleDb.OleDbType.[Boolean], 2, "MAINTENANCE_FUEL"), New System.Data.OleDb.OleDbParameter("MAINTENANCE_ODOMETER", System.Data.OleDb.OleDbType.VarWChar, 50, "MAINTENANCE_ODOMETER"), New System.Data.OleDb.OleDbParameter("MAINTENANCE_TRUCK_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "MAINTENANCE_TRUCK_NUMBER")})
        '
        'OleDbUpdateCommand1
        '
        Me.OleDbUpdateCommand1.CommandText = resources.GetString("OleDbUpdateCommand1.CommandText")
        Me.OleDbUpdateCommand1.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("MAINTENANCE_COST", System.Data.OleDb.OleDbType.[Currency], 0, "MAINTENANCE_COST"), New System.Data.OleDb.OleDbParameter("MAINTENANCE_EXPENSE_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "MAINTENANCE_EXPENSE_DATE"), New System.Data.OleDb.OleDbParameter("MAINTENANCE_EXPENSE_DESCRIPTION", System.Data.OleDb.OleDbType.VarWChar, 50, "MAINTENANCE_EXPENSE_DESCRIPTION"), New System.Data.OleDb.OleDbParameter("MAINTENANCE_FUEL", System.Data.OleDb.OleDbType.[Boolean], 2, "MAINTENANCE_FUEL"), New System.Data.OleDb.OleDbParameter("MAINTENANCE_ODOMETER", System.Data.OleDb.OleDbType.VarWChar, 50, "MAINTENANCE_ODOMETER"), New System.Data.OleDb.OleDbParameter("MAINTENANCE_TRUCK_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "MAINTENANCE_TRUCK_NUMBER"), New System.Data.OleDb.OleDbParameter("Original_MAINTENANCE_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "MAINTENANCE_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbSelectCommand1
        '
        Me.OleDbSelectCommand1.CommandText = "SELECT MAINTENANCE_COST, MAINTENANCE_EXPENSE_DATE, MAINTENANCE_EXPENSE_DESCRIPTI" &
    "ON, MAINTENANCE_FUEL, MAINTENANCE_ID, MAINTENANCE_ODOMETER, MAINTENANCE_TRUCK_NU" &
    "MBER FROM tbl_TRUCK_MAINTENANCE"
        Me.OleDbSelectCommand1.Connection = Me.OleDbConnection1
        '
        'OleDbSelectCommand2
        '
        Me.OleDbSelectCommand2.CommandText = resources.GetString("OleDbSelectCommand2.CommandText")
        Me.OleDbSelectCommand2.Connection = Me.OleDbConnection1
        '
        'OleDbDataAdapter2
        '
        Me.OleDbDataAdapter2.SelectCommand = Me.OleDbSelectCommand2
        Me.OleDbDataAdapter2.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_TRUCK", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("INACTIVE", "INACTIVE"), New System.Data.Common.DataColumnMapping("TRUCK_BODY", "TRUCK_BODY"), New System.Data.Common.DataColumnMapping("TRUCK_COLOR", "TRUCK_COLOR"), New System.Data.Common.DataColumnMapping("TRUCK_COMMENTS", "TRUCK_COMMENTS"), New System.Data.Common.DataColumnMapping("TRUCK_LICENSE_NUMBER", "TRUCK_LICENSE_NUMBER"), New System.Data.Common.DataColumnMapping("TRUCK_LICENSE_STATE", "TRUCK_LICENSE_STATE"), New System.Data.Common.DataColumnMapping("TRUCK_LICENSE_TYPE", "TRUCK_LICENSE_TYPE"), New System.Data.Common.DataColumnMapping("TRUCK_LICENSE_YEAR", "TRUCK_LICENSE_YEAR"), New System.Data.Common.DataColumnMapping("TRUCK_MAKE", "TRUCK_MAKE"), New System.Data.Common.DataColumnMapping("TRUCK_MODEL", "TRUCK_MODEL"), New System.Data.Common.DataColumnMapping("TRUCK_NUMBER", "TRUCK_NUMBER"), New System.Data.Common.DataColumnMapping("TRUCK_VIN", "TRUCK_VIN"), New System.Data.Common.DataColumnMapping("TRUCK_YEAR", "TRUCK_YEAR")})})
        '
        'OleDbDataAdapter1
        '
        Me.OleDbDataAdapter1.DeleteCommand = Me.OleDbDeleteCommand1
        Me.OleDbDataAdapter1.InsertCommand = Me.OleDbInsertCommand1
        Me.OleDbDataAdapter1.SelectCommand = Me.OleDbSelectCommand1
        Me.OleDbDataAdapter1.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_TRUCK_MAINTENANCE", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("MAINTENANCE_COST", "MAINTENANCE_COST"), New System.Data.Common.DataColumnMapping("MAINTENANCE_EXPENSE_DATE", "MAINTENANCE_EXPENSE_DATE"), New System.Data.Common.DataColumnMapping("MAINTENANCE_EXPENSE_DESCRIPTION", "MAINTENANCE_EXPENSE_DESCRIPTION"), New System.Data.Common.DataColumnMapping("MAINTENANCE_FUEL", "MAINTENANCE_FUEL"), New System.Data.Common.DataColumnMapping("MAINTENANCE_ID", "MAINTENANCE_ID"), New System.Data.Common.DataColumnMapping("MAINTENANCE_ODOMETER", "MAINTENANCE_ODOMETER"), New System.Data.Common.DataColumnMapping("MAINTENANCE_TRUCK_NUMBER", "MAINTENANCE_TRUCK_NUMBER")})})
        Me.OleDbDataAdapter1.UpdateCommand = Me.OleDbUpdateCommand1
        '
        'lblMAITruckNumber
        '
        Me.lblMAITruckNumber.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Maintenance1, "tbl_TRUCK_MAINTENANCE.MAINTENANCE_TRUCK_NUMBER", True))
        Me.lblMAITruckNumber.Location = New System.Drawing.Point(20, 20)
        Me.lblMAITruckNumber.Name = "lblMAITruckNumber"
        Me.lblMAITruckNumber.Size = New System.Drawing.Size(0, 0)
        Me.lblMAITruckNumber.TabIndex = 15
        Me.lblMAITruckNumber.Text = "lblMAITruckNumber"
        '
        'lblMAIOdometer
        '
        Me.lblMAIOdometer.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Maintenance1, "tbl_TRUCK_MAINTENANCE.MAINTENANCE_ODOMETER", True))
        Me.lblMAIOdometer.Location = New System.Drawing.Point(20, 20)
        Me.lblMAIOdometer.Name = "lblMAIOdometer"
        Me.lblMAIOdometer.Size = New System.Drawing.Size(0, 0)
        Me.lblMAIOdometer.TabIndex = 14
        Me.lblMAIOdometer.Text = "lblMAIOdometer"
        '
        'lblMAIRowID
        '
        Me.lblMAIRowID.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Maintenance1, "tbl_TRUCK_MAINTENANCE.MAINTENANCE_ID", True))
        Me.lblMAIRowID.Location = New System.Drawing.Point(20, 20)
        Me.lblMAIRowID.Name = "lblMAIRowID"
        Me.lblMAIRowID.Size = New System.Drawing.Size(0, 0)
        Me.lblMAIRowID.TabIndex = 13
        Me.lblMAIRowID.Text = "lblMAIRowID"
        '
        'lblMAIFuel
        '
        Me.lblMAIFuel.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Maintenance1, "tbl_TRUCK_MAINTENANCE.MAINTENANCE_FUEL", True))
        Me.lblMAIFuel.Location = New System.Drawing.Point(20, 20)
        Me.lblMAIFuel.Name = "lblMAIFuel"
        Me.lblMAIFuel.Size = New System.Drawing.Size(0, 0)
        Me.lblMAIFuel.TabIndex = 12
        Me.lblMAIFuel.Text = "lblMAIFuel"
        '
        'lblMAIDescription
        '
        Me.lblMAIDescription.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Maintenance1, "tbl_TRUCK_MAINTENANCE.MAINTENANCE_EXPENSE_DESCRIPTION", True))
        Me.lblMAIDescription.Location = New System.Drawing.Point(20, 20)
        Me.lblMAIDescription.Name = "lblMAIDescription"
        Me.lblMAIDescription.Size = New System.Drawing.Size(0, 0)
        Me.lblMAIDescription.TabIndex = 11
        Me.lblMAIDescription.Text = "lblMAIDescription"
        '
        'lblMAIDate
        '
        Me.lblMAIDate.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Maintenance1, "tbl_TRUCK_MAINTENANCE.MAINTENANCE_EXPENSE_DATE", True))
        Me.lblMAIDate.Location = New System.Drawing.Point(20, 20)
        Me.lblMAIDate.Name = "lblMAIDate"
        Me.lblMAIDate.Size = New System.Drawing.Size(0, 0)
        Me.lblMAIDate.TabIndex = 10
        Me.lblMAIDate.Text = "lblMAIDate"
        '
        'lblMAICost
        '
        Me.lblMAICost.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Maintenance1, "tbl_TRUCK_MAINTENANCE.MAINTENANCE_COST", True))
        Me.lblMAICost.Location = New System.Drawing.Point(20, 20)
        Me.lblMAICost.Name = "lblMAICost"
        Me.lblMAICost.Size = New System.Drawing.Size(0, 0)
        Me.lblMAICost.TabIndex = 9
        Me.lblMAICost.Text = "lblMAICost"
        '
        'lblChargeDescription
        '
        Me.lblChargeDescription.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblChargeDescription.ForeColor = System.Drawing.Color.Navy
        Me.lblChargeDescription.Location = New System.Drawing.Point(12, 31)
        Me.lblChargeDescription.Name = "lblChargeDescription"
        Me.lblChargeDescription.Size = New System.Drawing.Size(304, 48)
        Me.lblChargeDescription.TabIndex = 21
        Me.lblChargeDescription.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnNo
        '
        Me.btnNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNo.ForeColor = System.Drawing.Color.Navy
        Me.btnNo.Location = New System.Drawing.Point(241, 120)
        Me.btnNo.Name = "btnNo"
        Me.btnNo.Size = New System.Drawing.Size(75, 26)
        Me.btnNo.TabIndex = 17
        Me.btnNo.Text = "No"
        '
        'btnYes
        '
        Me.btnYes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnYes.ForeColor = System.Drawing.Color.Navy
        Me.btnYes.Location = New System.Drawing.Point(12, 120)
        Me.btnYes.Name = "btnYes"
        Me.btnYes.Size = New System.Drawing.Size(75, 26)
        Me.btnYes.TabIndex = 18
        Me.btnYes.Text = "Yes"
        '
        'lblProceed
        '
        Me.lblProceed.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblProceed.ForeColor = System.Drawing.Color.Maroon
        Me.lblProceed.Location = New System.Drawing.Point(12, 85)
        Me.lblProceed.Name = "lblProceed"
        Me.lblProceed.Size = New System.Drawing.Size(304, 32)
        Me.lblProceed.TabIndex = 20
        Me.lblProceed.Text = "ARE YOU SURE YOU WANT TO PROCEED WITH THIS DELETING THIS ITEM?"
        Me.lblProceed.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblWarning
        '
        Me.lblWarning.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblWarning.ForeColor = System.Drawing.Color.Maroon
        Me.lblWarning.Location = New System.Drawing.Point(12, 9)
        Me.lblWarning.Name = "lblWarning"
        Me.lblWarning.Size = New System.Drawing.Size(304, 16)
        Me.lblWarning.TabIndex = 19
        Me.lblWarning.Text = "YOU ARE ABOUT TO DELETE THIS EXPENSE:"
        Me.lblWarning.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'MaintenanceDelete
        '
        Me.AcceptButton = Me.btnNo
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(328, 155)
        Me.Controls.Add(Me.lblChargeDescription)
        Me.Controls.Add(Me.btnNo)
        Me.Controls.Add(Me.btnYes)
        Me.Controls.Add(Me.lblProceed)
        Me.Controls.Add(Me.lblWarning)
        Me.Controls.Add(Me.lblMAITruckNumber)
        Me.Controls.Add(Me.lblMAIOdometer)
        Me.Controls.Add(Me.lblMAIRowID)
        Me.Controls.Add(Me.lblMAIFuel)
        Me.Controls.Add(Me.lblMAIDescription)
        Me.Controls.Add(Me.lblMAIDate)
        Me.Controls.Add(Me.lblMAICost)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "MaintenanceDelete"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Delete Maintenance Expense"
        Me.ControlBox = False
        CType(Me.DS_Truck_Info1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_Maintenance1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
