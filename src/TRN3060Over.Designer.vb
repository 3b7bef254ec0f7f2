<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TRN3060Over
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
    Friend WithEvents OleDbConnection1 As System.Data.OleDb.OleDbConnection
    Friend WithEvents OleDbDataAdapter1 As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents DS_306090_Over1 As TowAdmin.DS_306090_Over
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btn3060Over As System.Windows.Forms.Button
    Friend WithEvents btn6090Over As System.Windows.Forms.Button
    Friend WithEvents btn90Over As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents DS_tbl_PRINT_CONFIG1 As TowAdmin.DS_tbl_PRINT_CONFIG
    Friend WithEvents DA_tbl_PRINT_CONFIG As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TRN3060Over))
        Me.OleDbConnection1 = New System.Data.OleDb.OleDbConnection
        Me.OleDbDataAdapter1 = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand
        Me.DS_306090_Over1 = New TowAdmin.DS_306090_Over
        Me.btn3060Over = New System.Windows.Forms.Button
        Me.btn6090Over = New System.Windows.Forms.Button
        Me.btn90Over = New System.Windows.Forms.Button
        Me.btnClose = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.DS_tbl_PRINT_CONFIG1 = New TowAdmin.DS_tbl_PRINT_CONFIG
        Me.DA_tbl_PRINT_CONFIG = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand2 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand
        CType(Me.DS_306090_Over1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.DS_tbl_PRINT_CONFIG1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'OleDbConnection1
        '
        Me.OleDbConnection1.ConnectionString = resources.GetString("OleDbConnection1.ConnectionString")
        '
        'OleDbDataAdapter1
        '
        Me.OleDbDataAdapter1.SelectCommand = Me.OleDbSelectCommand1
        Me.OleDbDataAdapter1.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "qry_TRANSPORT_PRINT_DATA", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("AUCTION_ADDRESS", "AUCTION_ADDRESS"), New System.Data.Common.DataColumnMapping("AUCTION_CITY", "AUCTION_CITY"), New System.Data.Common.DataColumnMapping("AUCTION_STATE", "AUCTION_STATE"), New System.Data.Common.DataColumnMapping("AUCTION_TIME", "AUCTION_TIME"), New System.Data.Common.DataColumnMapping("AUCTION_ZIP", "AUCTION_ZIP"), New System.Data.Common.DataColumnMapping("AUTHORIZED_AGENT", "AUTHORIZED_AGENT"), New System.Data.Common.DataColumnMapping("BILLING_ADDRESS", "BILLING_ADDRESS"), New System.Data.Common.DataColumnMapping("BILLING_CITY", "BILLING_CITY"), New System.Data.Common.DataColumnMapping("BILLING_CODE", "BILLING_CODE"), New System.Data.Common.DataColumnMapping("BILLING_NAME", "BILLING_NAME"), New System.Data.Common.DataColumnMapping("BILLING_PHONE", "BILLING_PHONE"), New System.Data.Common.DataColumnMapping("BILLING_STATE", "BILLING_STATE"), New System.Data.Common.DataColumnMapping("BILLING_ZIP", "BILLING_ZIP"), New System.Data.Common.DataColumnMapping("COMBINED_CHARGES", "COMBINED_CHARGES"), New System.Data.Common.DataColumnMapping("COMMENTS", "COMMENTS"), New System.Data.Common.DataColumnMapping("COMPANY_FAX", "COMPANY_FAX"), New System.Data.Common.DataColumnMapping("COMPANY_NAME", "COMPANY_NAME"), New System.Data.Common.DataColumnMapping("COMPANY_PHONE", "COMPANY_PHONE"), New System.Data.Common.DataColumnMapping("CONTACT_NAME", "CONTACT_NAME"), New System.Data.Common.DataColumnMapping("CONTACT_PHONE", "CONTACT_PHONE"), New System.Data.Common.DataColumnMapping("DROP_ADDRESS", "DROP_ADDRESS"), New System.Data.Common.DataColumnMapping("DROP_CITY", "DROP_CITY"), New System.Data.Common.DataColumnMapping("DROP_LOCATION", "DROP_LOCATION"), New System.Data.Common.DataColumnMapping("EMPLOYEE_CODE", "EMPLOYEE_CODE"), New System.Data.Common.DataColumnMapping("EXTRA_MILES", "EXTRA_MILES"), New System.Data.Common.DataColumnMapping("EXTRA_MILES_RATE", "EXTRA_MILES_RATE"), New System.Data.Common.DataColumnMapping("INACTIVE", "INACTIVE"), New System.Data.Common.DataColumnMapping("INVOICE_NUMBER", "INVOICE_NUMBER"), New System.Data.Common.DataColumnMapping("MAILING_ADDRESS", "MAILING_ADDRESS"), New System.Data.Common.DataColumnMapping("MAILING_CITY", "MAILING_CITY"), New System.Data.Common.DataColumnMapping("MAILING_STATE", "MAILING_STATE"), New System.Data.Common.DataColumnMapping("MAILING_ZIP", "MAILING_ZIP"), New System.Data.Common.DataColumnMapping("MILEAGE_RATE", "MILEAGE_RATE"), New System.Data.Common.DataColumnMapping("PAYMENT_BASE_AMOUNT", "PAYMENT_BASE_AMOUNT"), New System.Data.Common.DataColumnMapping("PAYMENT_TAX_PAID", "PAYMENT_TAX_PAID"), New System.Data.Common.DataColumnMapping("PAYMENTS_TOTAL", "PAYMENTS_TOTAL"), New System.Data.Common.DataColumnMapping("PICKUP_ADDRESS", "PICKUP_ADDRESS"), New System.Data.Common.DataColumnMapping("PICKUP_CITY", "PICKUP_CITY"), New System.Data.Common.DataColumnMapping("PICKUP_LOCATION", "PICKUP_LOCATION"), New System.Data.Common.DataColumnMapping("PO_NUMBER", "PO_NUMBER"), New System.Data.Common.DataColumnMapping("RTTO", "RTTO"), New System.Data.Common.DataColumnMapping("STREET_ADDRESS", "STREET_ADDRESS"), New System.Data.Common.DataColumnMapping("STREET_CITY", "STREET_CITY"), New System.Data.Common.DataColumnMapping("STREET_STATE", "STREET_STATE"), New System.Data.Common.DataColumnMapping("STREET_ZIP", "STREET_ZIP"), New System.Data.Common.DataColumnMapping("TAX_ID", "TAX_ID"), New System.Data.Common.DataColumnMapping("tbl_COMPANY_INFO.BASE_RATE", "tbl_COMPANY_INFO.BASE_RATE"), New System.Data.Common.DataColumnMapping("tbl_COMPANY_INFO.TAX_RATE", "tbl_COMPANY_INFO.TAX_RATE"), New System.Data.Common.DataColumnMapping("tbl_TRANSPORTS.BASE_RATE", "tbl_TRANSPORTS.BASE_RATE"), New System.Data.Common.DataColumnMapping("tbl_TRANSPORTS.TAX_RATE", "tbl_TRANSPORTS.TAX_RATE"), New System.Data.Common.DataColumnMapping("TOTAL_ALL", "TOTAL_ALL"), New System.Data.Common.DataColumnMapping("TOTAL_CHARGE", "TOTAL_CHARGE"), New System.Data.Common.DataColumnMapping("TOTAL_DISTANCE", "TOTAL_DISTANCE"), New System.Data.Common.DataColumnMapping("TOTAL_TAX", "TOTAL_TAX"), New System.Data.Common.DataColumnMapping("TOW_END", "TOW_END"), New System.Data.Common.DataColumnMapping("TOW_START", "TOW_START"), New System.Data.Common.DataColumnMapping("TRUCK_NUMBER", "TRUCK_NUMBER"), New System.Data.Common.DataColumnMapping("VEHICLE_BODY", "VEHICLE_BODY"), New System.Data.Common.DataColumnMapping("VEHICLE_COLOR", "VEHICLE_COLOR"), New System.Data.Common.DataColumnMapping("VEHICLE_DRIVER_NUMBER", "VEHICLE_DRIVER_NUMBER"), New System.Data.Common.DataColumnMapping("VEHICLE_DRIVER_STATE", "VEHICLE_DRIVER_STATE"), New System.Data.Common.DataColumnMapping("VEHICLE_LICENSE_NUMBER", "VEHICLE_LICENSE_NUMBER"), New System.Data.Common.DataColumnMapping("VEHICLE_LICENSE_STATE", "VEHICLE_LICENSE_STATE"), New System.Data.Common.DataColumnMapping("VEHICLE_LICENSE_TYPE", "VEHICLE_LICENSE_TYPE"), New System.Data.Common.DataColumnMapping("VEHICLE_LICENSE_YEAR", "VEHICLE_LICENSE_YEAR"), New System.Data.Common.DataColumnMapping("VEHICLE_MAKE", "VEHICLE_MAKE"), New System.Data.Common.DataColumnMapping("VEHICLE_MODEL", "VEHICLE_MODEL"), New System.Data.Common.DataColumnMapping("VEHICLE_VIN", "VEHICLE_VIN"), New System.Data.Common.DataColumnMapping("VEHICLE_YEAR", "VEHICLE_YEAR"), New System.Data.Common.DataColumnMapping("SUM_PAYMENT_BASE", "SUM_PAYMENT_BASE"), New System.Data.Common.DataColumnMapping("SUM_PAYMENT_TAX", "SUM_PAYMENT_TAX"), New System.Data.Common.DataColumnMapping("SUM_PAYMENT_TOTAL", "SUM_PAYMENT_TOTAL"), New System.Data.Common.DataColumnMapping("SUM_CHARGES_TOTAL", "SUM_CHARGES_TOTAL"), New System.Data.Common.DataColumnMapping("SUM_CHARGES_BASE", "SUM_CHARGES_BASE"), New System.Data.Common.DataColumnMapping("SUM_CHARGES_TAX", "SUM_CHARGES_TAX"), New System.Data.Common.DataColumnMapping("COLLECTIONS", "COLLECTIONS"), New System.Data.Common.DataColumnMapping("DROP_DISTANCE", "DROP_DISTANCE"), New System.Data.Common.DataColumnMapping("DROP_RATE", "DROP_RATE"), New System.Data.Common.DataColumnMapping("PICKUP_DISTANCE", "PICKUP_DISTANCE"), New System.Data.Common.DataColumnMapping("PICKUP_RATE", "PICKUP_RATE")})})
        '
        'OleDbSelectCommand1
        '
        Me.OleDbSelectCommand1.CommandText = resources.GetString("OleDbSelectCommand1.CommandText")
        Me.OleDbSelectCommand1.Connection = Me.OleDbConnection1
        '
        'DS_306090_Over1
        '
        Me.DS_306090_Over1.DataSetName = "DS_306090_Over"
        Me.DS_306090_Over1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_306090_Over1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'btn3060Over
        '
        Me.btn3060Over.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn3060Over.ForeColor = System.Drawing.Color.Navy
        Me.btn3060Over.Location = New System.Drawing.Point(16, 24)
        Me.btn3060Over.Name = "btn3060Over"
        Me.btn3060Over.Size = New System.Drawing.Size(208, 23)
        Me.btn3060Over.TabIndex = 0
        Me.btn3060Over.Text = "Print 30 - 60 Days Overdue Report"
        '
        'btn6090Over
        '
        Me.btn6090Over.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn6090Over.ForeColor = System.Drawing.Color.Navy
        Me.btn6090Over.Location = New System.Drawing.Point(16, 56)
        Me.btn6090Over.Name = "btn6090Over"
        Me.btn6090Over.Size = New System.Drawing.Size(208, 23)
        Me.btn6090Over.TabIndex = 1
        Me.btn6090Over.Text = "Print 60 - 90 Days Overdue Report"
        '
        'btn90Over
        '
        Me.btn90Over.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn90Over.ForeColor = System.Drawing.Color.Navy
        Me.btn90Over.Location = New System.Drawing.Point(16, 88)
        Me.btn90Over.Name = "btn90Over"
        Me.btn90Over.Size = New System.Drawing.Size(208, 23)
        Me.btn90Over.TabIndex = 2
        Me.btn90Over.Text = "Print 90+ Days Overdue Report"
        '
        'btnClose
        '
        Me.btnClose.ForeColor = System.Drawing.Color.Navy
        Me.btnClose.Image = CType(resources.GetObject("btnClose.Image"), System.Drawing.Image)
        Me.btnClose.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnClose.Location = New System.Drawing.Point(83, 136)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 26)
        Me.btnClose.TabIndex = 3
        Me.btnClose.Text = " Close"
        Me.btnClose.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnClose.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.btn6090Over)
        Me.GroupBox1.Controls.Add(Me.btn90Over)
        Me.GroupBox1.Controls.Add(Me.btn3060Over)
        Me.GroupBox1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.GroupBox1.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox1.Location = New System.Drawing.Point(0, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(240, 120)
        Me.GroupBox1.TabIndex = 4
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Overdue Invoice Reports"
        '
        'DS_tbl_PRINT_CONFIG1
        '
        Me.DS_tbl_PRINT_CONFIG1.DataSetName = "DS_tbl_PRINT_CONFIG"
        Me.DS_tbl_PRINT_CONFIG1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_PRINT_CONFIG1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DA_tbl_PRINT_CONFIG
        '
        Me.DA_tbl_PRINT_CONFIG.DeleteCommand = Me.OleDbDeleteCommand1
        Me.DA_tbl_PRINT_CONFIG.InsertCommand = Me.OleDbInsertCommand1
        Me.DA_tbl_PRINT_CONFIG.SelectCommand = Me.OleDbSelectCommand2
        Me.DA_tbl_PRINT_CONFIG.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_PRINT_CONFIG", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("PRINT_DEFAULT_PRINTER", "PRINT_DEFAULT_PRINTER"), New System.Data.Common.DataColumnMapping("PRINT_DEFAULT_TRAY", "PRINT_DEFAULT_TRAY"), New System.Data.Common.DataColumnMapping("PRINT_ENV_PRINTER", "PRINT_ENV_PRINTER"), New System.Data.Common.DataColumnMapping("PRINT_ENV_TRAY", "PRINT_ENV_TRAY"), New System.Data.Common.DataColumnMapping("PRINT_ID", "PRINT_ID"), New System.Data.Common.DataColumnMapping("PRINT_LABEL_PRINTER", "PRINT_LABEL_PRINTER"), New System.Data.Common.DataColumnMapping("PRINT_LABEL_TRAY", "PRINT_LABEL_TRAY")})})
        Me.DA_tbl_PRINT_CONFIG.UpdateCommand = Me.OleDbUpdateCommand1
        '
        'OleDbDeleteCommand1
        '
        Me.OleDbDeleteCommand1.CommandText = "DELETE FROM tbl_PRINT_CONFIG WHERE (PRINT_ID = ?)"
        Me.OleDbDeleteCommand1.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_PRINT_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PRINT_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbInsertCommand1
        '
        Me.OleDbInsertCommand1.CommandText = "INSERT INTO tbl_PRINT_CONFIG(PRINT_DEFAULT_PRINTER, PRINT_DEFAULT_TRAY, PRINT_ENV_" & _
            "PRINTER, PRINT_ENV_TRAY, PRINT_LABEL_PRINTER, PRINT_LABEL_TRAY) VALUES (?, ?, ?, " & _
            "?, ?, ?)"
        Me.OleDbInsertCommand1.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("PRINT_DEFAULT_PRINTER", System.Data.OleDb.OleDbType.VarWChar, 100, "PRINT_DEFAULT_PRINTER"), New System.Data.OleDb.OleDbParameter("PRINT_DEFAULT_TRAY", System.Data.OleDb.OleDbType.VarWChar, 50, "PRINT_DEFAULT_TRAY"), New System.Data.OleDb.OleDbParameter("PRINT_ENV_PRINTER", System.Data.OleDb.OleDbType.VarWChar, 100, "PRINT_ENV_PRINTER"), New System.Data.OleDb.OleDbParameter("PRINT_ENV_TRAY", System.Data.OleDb.OleDbType.VarWChar, 50, "PRINT_ENV_TRAY"), New System.Data.OleDb.OleDbParameter("PRINT_LABEL_PRINTER", System.Data.OleDb.OleDbType.VarWChar, 100, "PRINT_LABEL_PRINTER"), New System.Data.OleDb.OleDbParameter("PRINT_LABEL_TRAY", System.Data.OleDb.OleDbType.VarWChar, 50, "PRINT_LABEL_TRAY")})
        '
        'OleDbSelectCommand2
        '
        Me.OleDbSelectCommand2.CommandText = "SELECT PRINT_DEFAULT_PRINTER, PRINT_DEFAULT_TRAY, PRINT_ENV_PRINTER, PRINT_ENV_TR" & _
            "AY, PRINT_ID, PRINT_LABEL_PRINTER, PRINT_LABEL_TRAY FROM tbl_PRINT_CONFIG"
        Me.OleDbSelectCommand2.Connection = Me.OleDbConnection1
        '
        'OleDbUpdateCommand1
        '
        Me.OleDbUpdateCommand1.CommandText = "UPDATE tbl_PRINT_CONFIG SET PRINT_DEFAULT_PRINTER = ?, PRINT_DEFAULT_TRAY = ?, PR" & _
            "INT_ENV_PRINTER = ?, PRINT_ENV_TRAY = ?, PRINT_LABEL_PRINTER = ?, PRINT_LABEL_TR" & _
            "AY = ? WHERE (PRINT_ID = ?)"
        Me.OleDbUpdateCommand1.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("PRINT_DEFAULT_PRINTER", System.Data.OleDb.OleDbType.VarWChar, 100, "PRINT_DEFAULT_PRINTER"), New System.Data.OleDb.OleDbParameter("PRINT_DEFAULT_TRAY", System.Data.OleDb.OleDbType.VarWChar, 50, "PRINT_DEFAULT_TRAY"), New System.Data.OleDb.OleDbParameter("PRINT_ENV_PRINTER", System.Data.OleDb.OleDbType.VarWChar, 100, "PRINT_ENV_PRINTER"), New System.Data.OleDb.OleDbParameter("PRINT_ENV_TRAY", System.Data.OleDb.OleDbType.VarWChar, 50, "PRINT_ENV_TRAY"), New System.Data.OleDb.OleDbParameter("PRINT_LABEL_PRINTER", System.Data.OleDb.OleDbType.VarWChar, 100, "PRINT_LABEL_PRINTER"), New System.Data.OleDb.OleDbParameter("PRINT_LABEL_TRAY", System.Data.OleDb.OleDbType.VarWChar, 50, "PRINT_LABEL_TRAY"), New System.Data.OleDb.OleDbParameter("Original_PRINT_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PRINT_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'TRN3060Over
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(240, 165)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btnClose)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "TRN3060Over"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Overdue Standard Tow Invoices"
        Me.ControlBox = False
        CType(Me.DS_306090_Over1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.DS_tbl_PRINT_CONFIG1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
