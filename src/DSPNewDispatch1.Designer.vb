Partial Class DSPNewDispatch1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents btnAddNew As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btnAutoNumber As System.Windows.Forms.Button
    Friend WithEvents txtCopyInvoice As System.Windows.Forms.TextBox
    Friend WithEvents radCopyInvoice As System.Windows.Forms.RadioButton
    Friend WithEvents radUseTemplate As System.Windows.Forms.RadioButton
    Friend WithEvents cboTemplates As System.Windows.Forms.ComboBox
    Friend WithEvents chkQuickCreate As System.Windows.Forms.CheckBox
    Friend WithEvents OleDbConnection1 As System.Data.OleDb.OleDbConnection
    Friend WithEvents DA_tbl_DISPATCH As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents DS_tbl_DISPATCH1 As TowAdmin.DS_tbl_DISPATCH
    Friend WithEvents DA_tbl_TEMPLATE_DISPATCH As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents DS_tbl_TEMPLATE_DISPATCH1 As TowAdmin.DS_tbl_TEMPLATE_DISPATCH
    Friend WithEvents DS_tbl_DISPATCH2 As TowAdmin.DS_tbl_DISPATCH
    Friend WithEvents txtInvoiceNumber As System.Windows.Forms.TextBox
    Friend WithEvents DA_tbl_DISPATCH_max_CALL_NUMBER As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents DS_tbl_DISPATCH_max_CALL_NUMBER1 As TowAdmin.DS_tbl_DISPATCH_max_CALL_NUMBER
    Friend WithEvents DS_tbl_DISPATCH_max_CALL_NUMBER2 As TowAdmin.DS_tbl_DISPATCH_max_CALL_NUMBER
    Friend WithEvents OleDbSelectCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents lblAutoType As System.Windows.Forms.Label
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DSPNewDispatch1))
        Me.btnAddNew = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.lblAutoType = New System.Windows.Forms.Label()
        Me.txtInvoiceNumber = New System.Windows.Forms.TextBox()
        Me.btnAutoNumber = New System.Windows.Forms.Button()
        Me.txtCopyInvoice = New System.Windows.Forms.TextBox()
        Me.radCopyInvoice = New System.Windows.Forms.RadioButton()
        Me.radUseTemplate = New System.Windows.Forms.RadioButton()
        Me.cboTemplates = New System.Windows.Forms.ComboBox()
        Me.DS_tbl_TEMPLATE_DISPATCH1 = New TowAdmin.DS_tbl_TEMPLATE_DISPATCH()
        Me.chkQuickCreate = New System.Windows.Forms.CheckBox()
        Me.DS_tbl_DISPATCH1 = New TowAdmin.DS_tbl_DISPATCH()
        Me.OleDbConnection1 = New System.Data.OleDb.OleDbConnection()
        Me.DA_tbl_DISPATCH = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.DA_tbl_TEMPLATE_DISPATCH = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbDeleteCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.DS_tbl_DISPATCH2 = New TowAdmin.DS_tbl_DISPATCH()
        Me.DA_tbl_DISPATCH_max_CALL_NUMBER = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbSelectCommand3 = New System.Data.OleDb.OleDbCommand()
        Me.DS_tbl_DISPATCH_max_CALL_NUMBER1 = New TowAdmin.DS_tbl_DISPATCH_max_CALL_NUMBER()
        Me.DS_tbl_DISPATCH_max_CALL_NUMBER2 = New TowAdmin.DS_tbl_DISPATCH_max_CALL_NUMBER()
        Me.GroupBox1.SuspendLayout()
        CType(Me.DS_tbl_TEMPLATE_DISPATCH1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_DISPATCH1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_DISPATCH2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_DISPATCH_max_CALL_NUMBER1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_DISPATCH_max_CALL_NUMBER2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnAddNew
        '
        Me.btnAddNew.ForeColor = System.Drawing.Color.Navy
        Me.btnAddNew.Image = CType(resources.GetObject("btnAddNew.Image"), System.Drawing.Image)
        Me.btnAddNew.Location = New System.Drawing.Point(179, 181)
        Me.btnAddNew.Name = "btnAddNew"
        Me.btnAddNew.Size = New System.Drawing.Size(75, 26)
        Me.btnAddNew.TabIndex = 2
        Me.btnAddNew.Text = "Create"
        Me.btnAddNew.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAddNew.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'btnCancel
        '
        Me.btnCancel.ForeColor = System.Drawing.Color.Navy
        Me.btnCancel.Image = CType(resources.GetObject("btnCancel.Image"), System.Drawing.Image)
        Me.btnCancel.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnCancel.Location = New System.Drawing.Point(12, 181)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 26)
        Me.btnCancel.TabIndex = 3
        Me.btnCancel.Text = " Cancel"
        Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCancel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lblAutoType)
        Me.GroupBox1.Controls.Add(Me.txtInvoiceNumber)
        Me.GroupBox1.Controls.Add(Me.btnAutoNumber)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(266, 85)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Please Enter Call Number"
        '
        'lblAutoType
        '
        Me.lblAutoType.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAutoType.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAutoType.Location = New System.Drawing.Point(142, 49)
        Me.lblAutoType.Name = "lblAutoType"
        Me.lblAutoType.Size = New System.Drawing.Size(112, 28)
        Me.lblAutoType.TabIndex = 10
        Me.lblAutoType.Text = "Auto-Number Type: Sequential"
        Me.lblAutoType.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtInvoiceNumber
        '
        Me.txtInvoiceNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInvoiceNumber.Location = New System.Drawing.Point(12, 21)
        Me.txtInvoiceNumber.Name = "txtInvoiceNumber"
        Me.txtInvoiceNumber.Size = New System.Drawing.Size(242, 22)
        Me.txtInvoiceNumber.TabIndex = 4
        Me.txtInvoiceNumber.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btnAutoNumber
        '
        Me.btnAutoNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAutoNumber.ForeColor = System.Drawing.Color.Navy
        Me.btnAutoNumber.Location = New System.Drawing.Point(12, 49)
        Me.btnAutoNumber.Name = "btnAutoNumber"
        Me.btnAutoNumber.Size = New System.Drawing.Size(88, 26)
        Me.btnAutoNumber.TabIndex = 1
        Me.btnAutoNumber.Text = "Auto-Number"
        '
        'txtCopyInvoice
        '
        Me.txtCopyInvoice.Enabled = False
        Me.txtCopyInvoice.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCopyInvoice.Location = New System.Drawing.Point(110, 121)
        Me.txtCopyInvoice.Name = "txtCopyInvoice"
        Me.txtCopyInvoice.Size = New System.Drawing.Size(144, 22)
        Me.txtCopyInvoice.TabIndex = 8
        Me.txtCopyInvoice.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'radCopyInvoice
        '
        Me.radCopyInvoice.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radCopyInvoice.ForeColor = System.Drawing.SystemColors.ControlText
        Me.radCopyInvoice.Location = New System.Drawing.Point(12, 121)
        Me.radCopyInvoice.Name = "radCopyInvoice"
        Me.radCopyInvoice.Size = New System.Drawing.Size(96, 24)
        Me.radCopyInvoice.TabIndex = 7
        Me.radCopyInvoice.Text = "Copy Call"
        '
        'radUseTemplate
        '
        Me.radUseTemplate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radUseTemplate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.radUseTemplate.Location = New System.Drawing.Point(12, 91)
        Me.radUseTemplate.Name = "radUseTemplate"
        Me.radUseTemplate.Size = New System.Drawing.Size(96, 24)
        Me.radUseTemplate.TabIndex = 5
        Me.radUseTemplate.Text = "Use Template"
        '
        'cboTemplates
        '
        Me.cboTemplates.DataSource = Me.DS_tbl_TEMPLATE_DISPATCH1.tbl_TEMPLATE_DISPATCH
        Me.cboTemplates.DisplayMember = "TEMPLATE_NAME"
        Me.cboTemplates.Enabled = False
        Me.cboTemplates.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboTemplates.Location = New System.Drawing.Point(110, 91)
        Me.cboTemplates.Name = "cboTemplates"
        Me.cboTemplates.Size = New System.Drawing.Size(144, 24)
        Me.cboTemplates.TabIndex = 6
        '
        'DS_tbl_TEMPLATE_DISPATCH1
        '
        Me.DS_tbl_TEMPLATE_DISPATCH1.DataSetName = "DS_tbl_TEMPLATE_DISPATCH"
        Me.DS_tbl_TEMPLATE_DISPATCH1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_TEMPLATE_DISPATCH1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'chkQuickCreate
        '
        Me.chkQuickCreate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkQuickCreate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkQuickCreate.Location = New System.Drawing.Point(12, 151)
        Me.chkQuickCreate.Name = "chkQuickCreate"
        Me.chkQuickCreate.Size = New System.Drawing.Size(96, 24)
        Me.chkQuickCreate.TabIndex = 9
        Me.chkQuickCreate.Text = "Quick Create"
        '
        'DS_tbl_DISPATCH1
        '
        Me.DS_tbl_DISPATCH1.DataSetName = "DS_tbl_DISPATCH"
        Me.DS_tbl_DISPATCH1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_DISPATCH1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'OleDbConnection1
        '
        Me.OleDbConnection1.ConnectionString = resources.GetString("OleDbConnection1.ConnectionString")
        '
        'DA_tbl_DISPATCH
        '
        Me.DA_tbl_DISPATCH.DeleteCommand = Me.OleDbDeleteCommand1
        Me.DA_tbl_DISPATCH.InsertCommand = Me.OleDbInsertCommand1
        Me.DA_tbl_DISPATCH.SelectCommand = Me.OleDbSelectCommand1
        Me.DA_tbl_DISPATCH.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_DISPATCH", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("BASE_RATE", "BASE_RATE"), New System.Data.Common.DataColumnMapping("BILLING_NAME", "BILLING_NAME"), New System.Data.Common.DataColumnMapping("CALL_NUMBER", "CALL_NUMBER"), New System.Data.Common.DataColumnMapping("CALL_TIME", "CALL_TIME"), New System.Data.Common.DataColumnMapping("COMMENTS", "COMMENTS"), New System.Data.Common.DataColumnMapping("COMPANY_NAME", "COMPANY_NAME"), New System.Data.Common.DataColumnMapping("CONTACT_NAME", "CONTACT_NAME"), New System.Data.Common.DataColumnMapping("CONTACT_PHONE", "CONTACT_PHONE"), New System.Data.Common.DataColumnMapping("CURRENT_STATUS", "CURRENT_STATUS"), New System.Data.Common.DataColumnMapping("DISPATCH_COMPLETE", "DISPATCH_COMPLETE"), New System.Data.Common.DataColumnMapping("DROP_ADDRESS", "DROP_ADDRESS"), New System.Data.Common.DataColumnMapping("DROP_CITY", "DROP_CITY"), New System.Data.Common.DataColumnMapping("DROP_DISTANCE", "DROP_DISTANCE"), New System.Data.Common.DataColumnMapping("DROP_LOCATION", "DROP_LOCATION"), New System.Data.Common.DataColumnMapping("DROP_RATE", "DROP_RATE"), New System.Data.Common.DataColumnMapping("DROP_STATE", "DROP_STATE"), New System.Data.Common.DataColumnMapping("DROP_TIME_ACTUAL", "DROP_TIME_ACTUAL"), New System.Data.Common.DataColumnMapping("DROP_TIME_ESTIMATED", "DROP_TIME_ESTIMATED"), New System.Data.Common.DataColumnMapping("DROP_ZIP", "DROP_ZIP"), New System.Data.Common.DataColumnMapping("EMPLOYEE_CODE", "EMPLOYEE_CODE"), New System.Data.Common.DataColumnMapping("ESTIMATED_TRANSIT_TIME", "ESTIMATED_TRANSIT_TIME"), New System.Data.Common.DataColumnMapping("EXTRA_MILES", "EXTRA_MILES"), New System.Data.Common.DataColumnMapping("EXTRA_MILES_RATE", "EXTRA_MILES_RATE"), New System.Data.Common.DataColumnMapping("INVOICE_NUMBER", "INVOICE_NUMBER"), New System.Data.Common.DataColumnMapping("PICKUP_ADDRESS", "PICKUP_ADDRESS"), New System.Data.Common.DataColumnMapping("PICKUP_CITY", "PICKUP_CITY"), New System.Data.Common.DataColumnMapping("PICKUP_DISTANCE", "PICKUP_DISTANCE"), New System.Data.Common.DataColumnMapping("PICKUP_LOCATION", "PICKUP_LOCATION"), New System.Data.Common.DataColumnMapping("PICKUP_RATE", "PICKUP_RATE"), New System.Data.Common.DataColumnMapping("PICKUP_STATE", "PICKUP_STATE"), New System.Data.Common.DataColumnMapping("PICKUP_TIME_ACTUAL", "PICKUP_TIME_ACTUAL"), New System.Data.Common.DataColumnMapping("PICKUP_TIME_ESTIMATED", "PICKUP_TIME_ESTIMATED"), New System.Data.Common.DataColumnMapping("PICKUP_TIME_REQUESTED", "PICKUP_TIME_REQUESTED"), New System.Data.Common.DataColumnMapping("PICKUP_ZIP", "PICKUP_ZIP"), New System.Data.Common.DataColumnMapping("PO_NUMBER", "PO_NUMBER"), New System.Data.Common.DataColumnMapping("QUEUE_ORDER_CURRENT", "QUEUE_ORDER_CURRENT"), New System.Data.Common.DataColumnMapping("QUEUE_ORDER_NEW", "QUEUE_ORDER_NEW"), New System.Data.Common.DataColumnMapping("TAX_RATE", "TAX_RATE"), New System.Data.Common.DataColumnMapping("TOTAL_DISTANCE", "TOTAL_DISTANCE"), New System.Data.Common.DataColumnMapping("TRUCK_NUMBER", "TRUCK_NUMBER"), New System.Data.Common.DataColumnMapping("VEHICLE_BODY", "VEHICLE_BODY"), New System.Data.Common.DataColumnMapping("VEHICLE_COLOR", "VEHICLE_COLOR"), New System.Data.Common.DataColumnMapping("VEHICLE_DRIVER_NUMBER", "VEHICLE_DRIVER_NUMBER"), New System.Data.Common.DataColumnMapping("VEHICLE_DRIVER_STATE", "VEHICLE_DRIVER_STATE"), New System.Data.Common.DataColumnMapping("VEHICLE_LICENSE_NUMBER", "VEHICLE_LICENSE_NUMBER"), New System.Data.Common.DataColumnMapping("VEHICLE_LICENSE_STATE", "VEHICLE_LICENSE_STATE"), New System.Data.Common.DataColumnMapping("VEHICLE_LICENSE_TYPE", "VEHICLE_LICENSE_TYPE"), New System.Data.Common.DataColumnMapping("VEHICLE_LICENSE_YEAR", "VEHICLE_LICENSE_YEAR"), New System.Data.Common.DataColumnMapping("VEHICLE_MAKE", "VEHICLE_MAKE"), New System.Data.Common.DataColumnMapping("VEHICLE_MODEL", "VEHICLE_MODEL"), New System.Data.Common.DataColumnMapping("VEHICLE_VIN", "VEHICLE_VIN"), New System.Data.Common.DataColumnMapping("VEHICLE_YEAR", "VEHICLE_YEAR"), New System.Data.Common.DataColumnMapping("ACCT_REFERENCE", "ACCT_REFERENCE"), New System.Data.Common.DataColumnMapping("DEPT_RECORD", "DEPT_RECORD"), New System.Data.Common.DataColumnMapping("PD_CODE", "PD_CODE"), New System.Data.Common.DataColumnMapping("REASON_CODE", "REASON_CODE"), New System.Data.Common.DataColumnMapping("ZONE_NUMBER", "ZONE_NUMBER"), New System.Data.Common.DataColumnMapping("ODOMETER_END", "ODOMETER_END"), New System.Data.Common.DataColumnMapping("ODOMETER_START", "ODOMETER_START"), New System.Data.Common.DataColumnMapping("DISPATCH_LAST_UPDATED", "DISPATCH_LAST_UPDATED"), New System.Data.Common.DataColumnMapping("TDCOM_CALL_ID", "TDCOM_CALL_ID"), New System.Data.Common.DataColumnMapping("TDCOM_LOGISTICS_ID", "TDCOM_LOGISTICS_ID")})})
        Me.DA_tbl_DISPATCH.UpdateCommand = Me.OleDbUpdateCommand1
        '
        'OleDbDeleteCommand1
        '
        Me.OleDbDeleteCommand1.CommandText = "DELETE FROM tbl_DISPATCH" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "WHERE        (CALL_NUMBER = ?)"
        Me.OleDbDeleteCommand1.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("CALL_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CALL_NUMBER", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbInsertCommand1
        '
        Me.OleDbInsertCommand1.CommandText = resources.GetString("OleDbInsertCommand1.CommandText")
        Me.OleDbInsertCommand1.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("BASE_RATE", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(19, Byte), CType(0, Byte), "BASE_RATE", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("BILLING_NAME", System.Data.OleDb.OleDbType.VarWChar, 150, "BILLING_NAME"), New System.Data.OleDb.OleDbParameter("CALL_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "CALL_NUMBER"), New System.Data.OleDb.OleDbParameter("CALL_TIME", System.Data.OleDb.OleDbType.[DBTimeStamp], 0, "CALL_TIME"), New System.Data.OleDb.OleDbParameter("COMMENTS", System.Data.OleDb.OleDbType.VarWChar, 255, "COMMENTS"), New System.Data.OleDb.OleDbParameter("COMPANY_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, "COMPANY_NAME"), New System.Data.OleDb.OleDbParameter("CONTACT_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, "CONTACT_NAME"), New System.Data.OleDb.OleDbParameter("CONTACT_PHONE", System.Data.OleDb.OleDbType.VarWChar, 50, "CONTACT_PHONE"), New System.Data.OleDb.OleDbParameter("CURRENT_STATUS", System.Data.OleDb.OleDbType.VarWChar, 20, "CURRENT_STATUS"), New System.Data.OleDb.OleDbParameter("DISPATCH_COMPLETE", System.Data.OleDb.OleDbType.[Boolean], 2, "DISPATCH_COMPLETE"), New System.Data.OleDb.OleDbParameter("DROP_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 50, "DROP_ADDRESS"), New System.Data.OleDb.OleDbParameter("DROP_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "DROP_CITY"), New System.Data.OleDb.OleDbParameter("DROP_DISTANCE", System.Data.OleDb.OleDbType.[Single], 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(0, Byte), "DROP_DISTANCE", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("DROP_LOCATION", System.Data.OleDb.OleDbType.VarWChar, 50, "DROP_LOCATION"), New System.Data.OleDb.OleDbParameter("DROP_RATE", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(19, Byte), CType(0, Byte), "DROP_RATE", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("DROP_STATE", System.Data.OleDb.OleDbType.VarWChar, 2, "DROP_STATE"), New System.Data.OleDb.OleDbParameter("DROP_TIME_ACTUAL", System.Data.OleDb.OleDbType.[DBTimeStamp], 0, "DROP_TIME_ACTUAL"), New System.Data.OleDb.OleDbParameter("DROP_TIME_ESTIMATED", System.Data.OleDb.OleDbType.[DBTimeStamp], 0, "DROP_TIME_ESTIMATED"), New System.Data.OleDb.OleDbParameter("DROP_ZIP", System.Data.OleDb.OleDbType.VarWChar, 10, "DROP_ZIP"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_CODE", System.Data.OleDb.OleDbType.VarWChar, 50, "EMPLOYEE_CODE"), New System.Data.OleDb.OleDbParameter("ESTIMATED_TRANSIT_TIME", System.Data.OleDb.OleDbType.[Single], 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(0, Byte), "ESTIMATED_TRANSIT_TIME", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("EXTRA_MILES", System.Data.OleDb.OleDbType.[Single], 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(0, Byte), "EXTRA_MILES", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("EXTRA_MILES_RATE", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(19, Byte), CType(0, Byte), "EXTRA_MILES_RATE", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "INVOICE_NUMBER"), New System.Data.OleDb.OleDbParameter("PICKUP_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 50, "PICKUP_ADDRESS"), New System.Data.OleDb.OleDbParameter("PICKUP_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "PICKUP_CITY"), New System.Data.OleDb.OleDbParameter("PICKUP_DISTANCE", System.Data.OleDb.OleDbType.[Single], 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(0, Byte), "PICKUP_DISTANCE", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("PICKUP_LOCATION", System.Data.OleDb.OleDbType.VarWChar, 110, "PICKUP_LOCATION"), New System.Data.OleDb.OleDbParameter("PICKUP_RATE", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(19, Byte), CType(0, Byte), "PICKUP_RATE", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("PICKUP_STATE", System.Data.OleDb.OleDbType.VarWChar, 2, "PICKUP_STATE"), New System.Data.OleDb.OleDbParameter("PICKUP_TIME_ACTUAL", System.Data.OleDb.OleDbType.[DBTimeStamp], 0, "PICKUP_TIME_ACTUAL"), New System.Data.OleDb.OleDbParameter("PICKUP_TIME_ESTIMATED", System.Data.OleDb.OleDbType.[DBTimeStamp], 0, "PICKUP_TIME_ESTIMATED"), New System.Data.OleDb.OleDbParameter("PICKUP_TIME_REQUESTED", System.Data.OleDb.OleDbType.[DBTimeStamp], 0, "PICKUP_TIME_REQUESTED"), New System.Data.OleDb.OleDbParameter("PICKUP_ZIP", System.Data.OleDb.OleDbType.VarWChar, 10, "PICKUP_ZIP"), New System.Data.OleDb.OleDbParameter("PO_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "PO_NUMBER"), New System.Data.OleDb.OleDbParameter("QUEUE_ORDER_CURRENT", System.Data.OleDb.OleDbType.[Single], 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(0, Byte), "QUEUE_ORDER_CURRENT", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("QUEUE_ORDER_NEW", System.Data.OleDb.OleDbType.[Single], 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(0, Byte), "QUEUE_ORDER_NEW", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("TAX_RATE", System.Data.OleDb.OleDbType.[Single], 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(0, Byte), "TAX_RATE", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("TOTAL_DISTANCE", System.Data.OleDb.OleDbType.[Single], 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(0, Byte), "TOTAL_DISTANCE", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("TRUCK_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "TRUCK_NUMBER"), New System.Data.OleDb.OleDbParameter("VEHICLE_BODY", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_BODY"), New System.Data.OleDb.OleDbParameter("VEHICLE_COLOR", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_COLOR"), New System.Data.OleDb.OleDbParameter("VEHICLE_DRIVER_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_DRIVER_NUMBER"), New System.Data.OleDb.OleDbParameter("VEHICLE_DRIVER_STATE", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_DRIVER_STATE"), New System.Data.OleDb.OleDbParameter("VEHICLE_LICENSE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_LICENSE_NUMBER"), New System.Data.OleDb.OleDbParameter("VEHICLE_LICENSE_STATE", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_LICENSE_STATE"), New System.Data.OleDb.OleDbParameter("VEHICLE_LICENSE_TYPE", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_LICENSE_TYPE"), New System.Data.OleDb.OleDbParameter("VEHICLE_LICENSE_YEAR", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_LICENSE_YEAR"), New System.Data.OleDb.OleDbParameter("VEHICLE_MAKE", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_MAKE"), New System.Data.OleDb.OleDbParameter("VEHICLE_MODEL", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_MODEL"), New System.Data.OleDb.OleDbParameter("VEHICLE_VIN", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_VIN"), New System.Data.OleDb.OleDbParameter("VEHICLE_YEAR", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_YEAR"), New System.Data.OleDb.OleDbParameter("ACCT_REFERENCE", System.Data.OleDb.OleDbType.VarWChar, 50, "ACCT_REFERENCE"), New System.Data.OleDb.OleDbParameter("DEPT_RECORD", System.Data.OleDb.OleDbType.VarWChar, 50, "DEPT_RECORD"), New System.Data.OleDb.OleDbParameter("PD_CODE", System.Data.OleDb.OleDbType.VarWChar, 50, "PD_CODE"), New System.Data.OleDb.OleDbParameter("REASON_CODE", System.Data.OleDb.OleDbType.VarWChar, 50, "REASON_CODE"), New System.Data.OleDb.OleDbParameter("ZONE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "ZONE_NUMBER"), New System.Data.OleDb.OleDbParameter("ODOMETER_END", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(15, Byte), CType(0, Byte), "ODOMETER_END", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("ODOMETER_START", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(15, Byte), CType(0, Byte), "ODOMETER_START", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("DISPATCH_LAST_UPDATED", System.Data.OleDb.OleDbType.[DBTimeStamp], 0, "DISPATCH_LAST_UPDATED"), New System.Data.OleDb.OleDbParameter("TDCOM_CALL_ID", System.Data.OleDb.OleDbType.[Integer], 0, "TDCOM_CALL_ID"), New System.Data.OleDb.OleDbParameter("TDCOM_LOGISTICS_ID", System.Data.OleDb.OleDbType.[Integer], 0, "TDCOM_LOGISTICS_ID")})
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
        Me.OleDbUpdateCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("BASE_RATE", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(19, Byte), CType(0, Byte), "BASE_RATE", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("BILLING_NAME", System.Data.OleDb.OleDbType.VarWChar, 150, "BILLING_NAME"), New System.Data.OleDb.OleDbParameter("CALL_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "CALL_NUMBER"), New System.Data.OleDb.OleDbParameter("CALL_TIME", System.Data.OleDb.OleDbType.[DBTimeStamp], 0, "CALL_TIME"), New System.Data.OleDb.OleDbParameter("COMMENTS", System.Data.OleDb.OleDbType.VarWChar, 255, "COMMENTS"), New System.Data.OleDb.OleDbParameter("COMPANY_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, "COMPANY_NAME"), New System.Data.OleDb.OleDbParameter("CONTACT_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, "CONTACT_NAME"), New System.Data.OleDb.OleDbParameter("CONTACT_PHONE", System.Data.OleDb.OleDbType.VarWChar, 50, "CONTACT_PHONE"), New System.Data.OleDb.OleDbParameter("CURRENT_STATUS", System.Data.OleDb.OleDbType.VarWChar, 20, "CURRENT_STATUS"), New System.Data.OleDb.OleDbParameter("DISPATCH_COMPLETE", System.Data.OleDb.OleDbType.[Boolean], 2, "DISPATCH_COMPLETE"), New System.Data.OleDb.OleDbParameter("DROP_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 50, "DROP_ADDRESS"), New System.Data.OleDb.OleDbParameter("DROP_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "DROP_CITY"), New System.Data.OleDb.OleDbParameter("DROP_DISTANCE", System.Data.OleDb.OleDbType.[Single], 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(0, Byte), "DROP_DISTANCE", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("DROP_LOCATION", System.Data.OleDb.OleDbType.VarWChar, 50, "DROP_LOCATION"), New System.Data.OleDb.OleDbParameter("DROP_RATE", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(19, Byte), CType(0, Byte), "DROP_RATE", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("DROP_STATE", System.Data.OleDb.OleDbType.VarWChar, 2, "DROP_STATE"), New System.Data.OleDb.OleDbParameter("DROP_TIME_ACTUAL", System.Data.OleDb.OleDbType.[DBTimeStamp], 0, "DROP_TIME_ACTUAL"), New System.Data.OleDb.OleDbParameter("DROP_TIME_ESTIMATED", System.Data.OleDb.OleDbType.[DBTimeStamp], 0, "DROP_TIME_ESTIMATED"), New System.Data.OleDb.OleDbParameter("DROP_ZIP", System.Data.OleDb.OleDbType.VarWChar, 10, "DROP_ZIP"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_CODE", System.Data.OleDb.OleDbType.VarWChar, 50, "EMPLOYEE_CODE"), New System.Data.OleDb.OleDbParameter("ESTIMATED_TRANSIT_TIME", System.Data.OleDb.OleDbType.[Single], 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(0, Byte), "ESTIMATED_TRANSIT_TIME", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("EXTRA_MILES", System.Data.OleDb.OleDbType.[Single], 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(0, Byte), "EXTRA_MILES", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("EXTRA_MILES_RATE", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(19, Byte), CType(0, Byte), "EXTRA_MILES_RATE", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "INVOICE_NUMBER"), New System.Data.OleDb.OleDbParameter("PICKUP_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 50, "PICKUP_ADDRESS"), New System.Data.OleDb.OleDbParameter("PICKUP_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "PICKUP_CITY"), New System.Data.OleDb.OleDbParameter("PICKUP_DISTANCE", System.Data.OleDb.OleDbType.[Single], 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(0, Byte), "PICKUP_DISTANCE", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("PICKUP_LOCATION", System.Data.OleDb.OleDbType.VarWChar, 110, "PICKUP_LOCATION"), New System.Data.OleDb.OleDbParameter("PICKUP_RATE", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(19, Byte), CType(0, Byte), "PICKUP_RATE", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("PICKUP_STATE", System.Data.OleDb.OleDbType.VarWChar, 2, "PICKUP_STATE"), New System.Data.OleDb.OleDbParameter("PICKUP_TIME_ACTUAL", System.Data.OleDb.OleDbType.[DBTimeStamp], 0, "PICKUP_TIME_ACTUAL"), New System.Data.OleDb.OleDbParameter("PICKUP_TIME_ESTIMATED", System.Data.OleDb.OleDbType.[DBTimeStamp], 0, "PICKUP_TIME_ESTIMATED"), New System.Data.OleDb.OleDbParameter("PICKUP_TIME_REQUESTED", System.Data.OleDb.OleDbType.[DBTimeStamp], 0, "PICKUP_TIME_REQUESTED"), New System.Data.OleDb.OleDbParameter("PICKUP_ZIP", System.Data.OleDb.OleDbType.VarWChar, 10, "PICKUP_ZIP"), New System.Data.OleDb.OleDbParameter("PO_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "PO_NUMBER"), New System.Data.OleDb.OleDbParameter("QUEUE_ORDER_CURRENT", System.Data.OleDb.OleDbType.[Single], 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(0, Byte), "QUEUE_ORDER_CURRENT", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("QUEUE_ORDER_NEW", System.Data.OleDb.OleDbType.[Single], 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(0, Byte), "QUEUE_ORDER_NEW", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("TAX_RATE", System.Data.OleDb.OleDbType.[Single], 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(0, Byte), "TAX_RATE", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("TOTAL_DISTANCE", System.Data.OleDb.OleDbType.[Single], 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(0, Byte), "TOTAL_DISTANCE", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("TRUCK_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "TRUCK_NUMBER"), New System.Data.OleDb.OleDbParameter("VEHICLE_BODY", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_BODY"), New System.Data.OleDb.OleDbParameter("VEHICLE_COLOR", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_COLOR"), New System.Data.OleDb.OleDbParameter("VEHICLE_DRIVER_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_DRIVER_NUMBER"), New System.Data.OleDb.OleDbParameter("VEHICLE_DRIVER_STATE", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_DRIVER_STATE"), New System.Data.OleDb.OleDbParameter("VEHICLE_LICENSE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_LICENSE_NUMBER"), New System.Data.OleDb.OleDbParameter("VEHICLE_LICENSE_STATE", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_LICENSE_STATE"), New System.Data.OleDb.OleDbParameter("VEHICLE_LICENSE_TYPE", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_LICENSE_TYPE"), New System.Data.OleDb.OleDbParameter("VEHICLE_LICENSE_YEAR", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_LICENSE_YEAR"), New System.Data.OleDb.OleDbParameter("VEHICLE_MAKE", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_MAKE"), New System.Data.OleDb.OleDbParameter("VEHICLE_MODEL", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_MODEL"), New System.Data.OleDb.OleDbParameter("VEHICLE_VIN", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_VIN"), New System.Data.OleDb.OleDbParameter("VEHICLE_YEAR", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_YEAR"), New System.Data.OleDb.OleDbParameter("ACCT_REFERENCE", System.Data.OleDb.OleDbType.VarWChar, 50, "ACCT_REFERENCE"), New System.Data.OleDb.OleDbParameter("DEPT_RECORD", System.Data.OleDb.OleDbType.VarWChar, 50, "DEPT_RECORD"), New System.Data.OleDb.OleDbParameter("PD_CODE", System.Data.OleDb.OleDbType.VarWChar, 50, "PD_CODE"), New System.Data.OleDb.OleDbParameter("REASON_CODE", System.Data.OleDb.OleDbType.VarWChar, 50, "REASON_CODE"), New System.Data.OleDb.OleDbParameter("ZONE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "ZONE_NUMBER"), New System.Data.OleDb.OleDbParameter("ODOMETER_END", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(15, Byte), CType(0, Byte), "ODOMETER_END", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("ODOMETER_START", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(15, Byte), CType(0, Byte), "ODOMETER_START", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("DISPATCH_LAST_UPDATED", System.Data.OleDb.OleDbType.[DBTimeStamp], 0, "DISPATCH_LAST_UPDATED"), New System.Data.OleDb.OleDbParameter("TDCOM_CALL_ID", System.Data.OleDb.OleDbType.[Integer], 0, "TDCOM_CALL_ID"), New System.Data.OleDb.OleDbParameter("TDCOM_LOGISTICS_ID", System.Data.OleDb.OleDbType.[Integer], 0, "TDCOM_LOGISTICS_ID"), New System.Data.OleDb.OleDbParameter("Original_CALL_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CALL_NUMBER", System.Data.DataRowVersion.Original, Nothing)})
        '
        'DA_tbl_TEMPLATE_DISPATCH
        '
        Me.DA_tbl_TEMPLATE_DISPATCH.DeleteCommand = Me.OleDbDeleteCommand2
        Me.DA_tbl_TEMPLATE_DISPATCH.InsertCommand = Me.OleDbInsertCommand2
        Me.DA_tbl_TEMPLATE_DISPATCH.SelectCommand = Me.OleDbSelectCommand2
        Me.DA_tbl_TEMPLATE_DISPATCH.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_TEMPLATE_DISPATCH", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("BASE_RATE", "BASE_RATE"), New System.Data.Common.DataColumnMapping("BILLING_NAME", "BILLING_NAME"), New System.Data.Common.DataColumnMapping("CALL_TIME", "CALL_TIME"), New System.Data.Common.DataColumnMapping("COMMENTS", "COMMENTS"), New System.Data.Common.DataColumnMapping("COMPANY_NAME", "COMPANY_NAME"), New System.Data.Common.DataColumnMapping("CONTACT_NAME", "CONTACT_NAME"), New System.Data.Common.DataColumnMapping("CONTACT_PHONE", "CONTACT_PHONE"), New System.Data.Common.DataColumnMapping("CURRENT_STATUS", "CURRENT_STATUS"), New System.Data.Common.DataColumnMapping("DISPATCH_COMPLETE", "DISPATCH_COMPLETE"), New System.Data.Common.DataColumnMapping("DROP_ADDRESS", "DROP_ADDRESS"), New System.Data.Common.DataColumnMapping("DROP_CITY", "DROP_CITY"), New System.Data.Common.DataColumnMapping("DROP_DISTANCE", "DROP_DISTANCE"), New System.Data.Common.DataColumnMapping("DROP_LOCATION", "DROP_LOCATION"), New System.Data.Common.DataColumnMapping("DROP_RATE", "DROP_RATE"), New System.Data.Common.DataColumnMapping("DROP_STATE", "DROP_STATE"), New System.Data.Common.DataColumnMapping("DROP_TIME_ACTUAL", "DROP_TIME_ACTUAL"), New System.Data.Common.DataColumnMapping("DROP_TIME_ESTIMATED", "DROP_TIME_ESTIMATED"), New System.Data.Common.DataColumnMapping("DROP_ZIP", "DROP_ZIP"), New System.Data.Common.DataColumnMapping("EMPLOYEE_CODE", "EMPLOYEE_CODE"), New System.Data.Common.DataColumnMapping("ESTIMATED_TRANSIT_TIME", "ESTIMATED_TRANSIT_TIME"), New System.Data.Common.DataColumnMapping("EXTRA_MILES", "EXTRA_MILES"), New System.Data.Common.DataColumnMapping("EXTRA_MILES_RATE", "EXTRA_MILES_RATE"), New System.Data.Common.DataColumnMapping("INVOICE_NUMBER", "INVOICE_NUMBER"), New System.Data.Common.DataColumnMapping("PICKUP_ADDRESS", "PICKUP_ADDRESS"), New System.Data.Common.DataColumnMapping("PICKUP_CITY", "PICKUP_CITY"), New System.Data.Common.DataColumnMapping("PICKUP_DISTANCE", "PICKUP_DISTANCE"), New System.Data.Common.DataColumnMapping("PICKUP_LOCATION", "PICKUP_LOCATION"), New System.Data.Common.DataColumnMapping("PICKUP_RATE", "PICKUP_RATE"), New System.Data.Common.DataColumnMapping("PICKUP_STATE", "PICKUP_STATE"), New System.Data.Common.DataColumnMapping("PICKUP_TIME_ACTUAL", "PICKUP_TIME_ACTUAL"), New System.Data.Common.DataColumnMapping("PICKUP_TIME_ESTIMATED", "PICKUP_TIME_ESTIMATED"), New System.Data.Common.DataColumnMapping("PICKUP_TIME_REQUESTED", "PICKUP_TIME_REQUESTED"), New System.Data.Common.DataColumnMapping("PICKUP_ZIP", "PICKUP_ZIP"), New System.Data.Common.DataColumnMapping("PO_NUMBER", "PO_NUMBER"), New System.Data.Common.DataColumnMapping("QUEUE_ORDER_CURRENT", "QUEUE_ORDER_CURRENT"), New System.Data.Common.DataColumnMapping("QUEUE_ORDER_NEW", "QUEUE_ORDER_NEW"), New System.Data.Common.DataColumnMapping("TAX_RATE", "TAX_RATE"), New System.Data.Common.DataColumnMapping("TEMPLATE_NAME", "TEMPLATE_NAME"), New System.Data.Common.DataColumnMapping("TOTAL_DISTANCE", "TOTAL_DISTANCE"), New System.Data.Common.DataColumnMapping("TRUCK_NUMBER", "TRUCK_NUMBER"), New System.Data.Common.DataColumnMapping("VEHICLE_BODY", "VEHICLE_BODY"), New System.Data.Common.DataColumnMapping("VEHICLE_COLOR", "VEHICLE_COLOR"), New System.Data.Common.DataColumnMapping("VEHICLE_DRIVER_NUMBER", "VEHICLE_DRIVER_NUMBER"), New System.Data.Common.DataColumnMapping("VEHICLE_DRIVER_STATE", "VEHICLE_DRIVER_STATE"), New System.Data.Common.DataColumnMapping("VEHICLE_LICENSE_NUMBER", "VEHICLE_LICENSE_NUMBER"), New System.Data.Common.DataColumnMapping("VEHICLE_LICENSE_STATE", "VEHICLE_LICENSE_STATE"), New System.Data.Common.DataColumnMapping("VEHICLE_LICENSE_TYPE", "VEHICLE_LICENSE_TYPE"), New System.Data.Common.DataColumnMapping("VEHICLE_LICENSE_YEAR", "VEHICLE_LICENSE_YEAR"), New System.Data.Common.DataColumnMapping("VEHICLE_MAKE", "VEHICLE_MAKE"), New System.Data.Common.DataColumnMapping("VEHICLE_MODEL", "VEHICLE_MODEL"), New System.Data.Common.DataColumnMapping("VEHICLE_VIN", "VEHICLE_VIN"), New System.Data.Common.DataColumnMapping("VEHICLE_YEAR", "VEHICLE_YEAR"), New System.Data.Common.DataColumnMapping("ACCT_REFERENCE", "ACCT_REFERENCE"), New System.Data.Common.DataColumnMapping("DEPT_RECORD", "DEPT_RECORD"), New System.Data.Common.DataColumnMapping("PD_CODE", "PD_CODE"), New System.Data.Common.DataColumnMapping("REASON_CODE", "REASON_CODE"), New System.Data.Common.DataColumnMapping("ZONE_NUMBER", "ZONE_NUMBER")})})
        Me.DA_tbl_TEMPLATE_DISPATCH.UpdateCommand = Me.OleDbUpdateCommand2
        '
        'OleDbDeleteCommand2
        '
        Me.OleDbDeleteCommand2.CommandText = "DELETE FROM tbl_TEMPLATE_DISPATCH WHERE (TEMPLATE_NAME = ?)"
        Me.OleDbDeleteCommand2.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_TEMPLATE_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "TEMPLATE_NAME", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbInsertCommand2
        '
        Me.OleDbInsertCommand2.CommandText = resources.GetString("OleDbInsertCommand2.CommandText")
        Me.OleDbInsertCommand2.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("BASE_RATE", System.Data.OleDb.OleDbType.Currency, 0, "BASE_RATE"), New System.Data.OleDb.OleDbParameter("BILLING_NAME", System.Data.OleDb.OleDbType.VarWChar, 150, "BILLING_NAME"), New System.Data.OleDb.OleDbParameter("CALL_TIME", System.Data.OleDb.OleDbType.[DBTimeStamp], 0, "CALL_TIME"), New System.Data.OleDb.OleDbParameter("COMMENTS", System.Data.OleDb.OleDbType.VarWChar, 255, "COMMENTS"), New System.Data.OleDb.OleDbParameter("COMPANY_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, "COMPANY_NAME"), New System.Data.OleDb.OleDbParameter("CONTACT_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, "CONTACT_NAME"), New System.Data.OleDb.OleDbParameter("CONTACT_PHONE", System.Data.OleDb.OleDbType.VarWChar, 50, "CONTACT_PHONE"), New System.Data.OleDb.OleDbParameter("CURRENT_STATUS", System.Data.OleDb.OleDbType.VarWChar, 20, "CURRENT_STATUS"), New System.Data.OleDb.OleDbParameter("DISPATCH_COMPLETE", System.Data.OleDb.OleDbType.[Boolean], 2, "DISPATCH_COMPLETE"), New System.Data.OleDb.OleDbParameter("DROP_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 50, "DROP_ADDRESS"), New System.Data.OleDb.OleDbParameter("DROP_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "DROP_CITY"), New System.Data.OleDb.OleDbParameter("DROP_DISTANCE", System.Data.OleDb.OleDbType.[Single], 0, "DROP_DISTANCE"), New System.Data.OleDb.OleDbParameter("DROP_LOCATION", System.Data.OleDb.OleDbType.VarWChar, 50, "DROP_LOCATION"), New System.Data.OleDb.OleDbParameter("DROP_RATE", System.Data.OleDb.OleDbType.Currency, 0, "DROP_RATE"), New System.Data.OleDb.OleDbParameter("DROP_STATE", System.Data.OleDb.OleDbType.VarWChar, 2, "DROP_STATE"), New System.Data.OleDb.OleDbParameter("DROP_TIME_ACTUAL", System.Data.OleDb.OleDbType.[DBTimeStamp], 0, "DROP_TIME_ACTUAL"), New System.Data.OleDb.OleDbParameter("DROP_TIME_ESTIMATED", System.Data.OleDb.OleDbType.[DBTimeStamp], 0, "DROP_TIME_ESTIMATED"), New System.Data.OleDb.OleDbParameter("DROP_ZIP", System.Data.OleDb.OleDbType.VarWChar, 10, "DROP_ZIP"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_CODE", System.Data.OleDb.OleDbType.VarWChar, 50, "EMPLOYEE_CODE"), New System.Data.OleDb.OleDbParameter("ESTIMATED_TRANSIT_TIME", System.Data.OleDb.OleDbType.[Single], 0, "ESTIMATED_TRANSIT_TIME"), New System.Data.OleDb.OleDbParameter("EXTRA_MILES", System.Data.OleDb.OleDbType.[Single], 0, "EXTRA_MILES"), New System.Data.OleDb.OleDbParameter("EXTRA_MILES_RATE", System.Data.OleDb.OleDbType.Currency, 0, "EXTRA_MILES_RATE"), New System.Data.OleDb.OleDbParameter("INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "INVOICE_NUMBER"), New System.Data.OleDb.OleDbParameter("PICKUP_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 50, "PICKUP_ADDRESS"), New System.Data.OleDb.OleDbParameter("PICKUP_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "PICKUP_CITY"), New System.Data.OleDb.OleDbParameter("PICKUP_DISTANCE", System.Data.OleDb.OleDbType.[Single], 0, "PICKUP_DISTANCE"), New System.Data.OleDb.OleDbParameter("PICKUP_LOCATION", System.Data.OleDb.OleDbType.VarWChar, 110, "PICKUP_LOCATION"), New System.Data.OleDb.OleDbParameter("PICKUP_RATE", System.Data.OleDb.OleDbType.Currency, 0, "PICKUP_RATE"), New System.Data.OleDb.OleDbParameter("PICKUP_STATE", System.Data.OleDb.OleDbType.VarWChar, 2, "PICKUP_STATE"), New System.Data.OleDb.OleDbParameter("PICKUP_TIME_ACTUAL", System.Data.OleDb.OleDbType.[DBTimeStamp], 0, "PICKUP_TIME_ACTUAL"), New System.Data.OleDb.OleDbParameter("PICKUP_TIME_ESTIMATED", System.Data.OleDb.OleDbType.[DBTimeStamp], 0, "PICKUP_TIME_ESTIMATED"), New System.Data.OleDb.OleDbParameter("PICKUP_TIME_REQUESTED", System.Data.OleDb.OleDbType.[DBTimeStamp], 0, "PICKUP_TIME_REQUESTED"), New System.Data.OleDb.OleDbParameter("PICKUP_ZIP", System.Data.OleDb.OleDbType.VarWChar, 10, "PICKUP_ZIP"), New System.Data.OleDb.OleDbParameter("PO_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "PO_NUMBER"), New System.Data.OleDb.OleDbParameter("QUEUE_ORDER_CURRENT", System.Data.OleDb.OleDbType.[Single], 0, "QUEUE_ORDER_CURRENT"), New System.Data.OleDb.OleDbParameter("QUEUE_ORDER_NEW", System.Data.OleDb.OleDbType.[Single], 0, "QUEUE_ORDER_NEW"), New System.Data.OleDb.OleDbParameter("TAX_RATE", System.Data.OleDb.OleDbType.[Single], 0, "TAX_RATE"), New System.Data.OleDb.OleDbParameter("TEMPLATE_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, "TEMPLATE_NAME"), New System.Data.OleDb.OleDbParameter("TOTAL_DISTANCE", System.Data.OleDb.OleDbType.[Single], 0, "TOTAL_DISTANCE"), New System.Data.OleDb.OleDbParameter("TRUCK_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "TRUCK_NUMBER"), New System.Data.OleDb.OleDbParameter("VEHICLE_BODY", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_BODY"), New System.Data.OleDb.OleDbParameter("VEHICLE_COLOR", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_COLOR"), New System.Data.OleDb.OleDbParameter("VEHICLE_DRIVER_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_DRIVER_NUMBER"), New System.Data.OleDb.OleDbParameter("VEHICLE_DRIVER_STATE", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_DRIVER_STATE"), New System.Data.OleDb.OleDbParameter("VEHICLE_LICENSE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_LICENSE_NUMBER"), New System.Data.OleDb.OleDbParameter("VEHICLE_LICENSE_STATE", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_LICENSE_STATE"), New System.Data.OleDb.OleDbParameter("VEHICLE_LICENSE_TYPE", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_LICENSE_TYPE"), New System.Data.OleDb.OleDbParameter("VEHICLE_LICENSE_YEAR", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_LICENSE_YEAR"), New System.Data.OleDb.OleDbParameter("VEHICLE_MAKE", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_MAKE"), New System.Data.OleDb.OleDbParameter("VEHICLE_MODEL", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_MODEL"), New System.Data.OleDb.OleDbParameter("VEHICLE_VIN", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_VIN"), New System.Data.OleDb.OleDbParameter("VEHICLE_YEAR", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_YEAR"), New System.Data.OleDb.OleDbParameter("ACCT_REFERENCE", System.Data.OleDb.OleDbType.VarWChar, 50, "ACCT_REFERENCE"), New System.Data.OleDb.OleDbParameter("DEPT_RECORD", System.Data.OleDb.OleDbType.VarWChar, 50, "DEPT_RECORD"), New System.Data.OleDb.OleDbParameter("PD_CODE", System.Data.OleDb.OleDbType.VarWChar, 50, "PD_CODE"), New System.Data.OleDb.OleDbParameter("REASON_CODE", System.Data.OleDb.OleDbType.VarWChar, 50, "REASON_CODE"), New System.Data.OleDb.OleDbParameter("ZONE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "ZONE_NUMBER")})
        '
        'OleDbSelectCommand2
        '
        Me.OleDbSelectCommand2.CommandText = resources.GetString("OleDbSelectCommand2.CommandText")
        Me.OleDbSelectCommand2.Connection = Me.OleDbConnection1
        '
        'OleDbUpdateCommand2
        '
        Me.OleDbUpdateCommand2.CommandText = resources.GetString("OleDbUpdateCommand2.CommandText")
        Me.OleDbUpdateCommand2.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("BASE_RATE", System.Data.OleDb.OleDbType.Currency, 0, "BASE_RATE"), New System.Data.OleDb.OleDbParameter("BILLING_NAME", System.Data.OleDb.OleDbType.VarWChar, 150, "BILLING_NAME"), New System.Data.OleDb.OleDbParameter("CALL_TIME", System.Data.OleDb.OleDbType.[DBTimeStamp], 0, "CALL_TIME"), New System.Data.OleDb.OleDbParameter("COMMENTS", System.Data.OleDb.OleDbType.VarWChar, 255, "COMMENTS"), New System.Data.OleDb.OleDbParameter("COMPANY_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, "COMPANY_NAME"), New System.Data.OleDb.OleDbParameter("CONTACT_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, "CONTACT_NAME"), New System.Data.OleDb.OleDbParameter("CONTACT_PHONE", System.Data.OleDb.OleDbType.VarWChar, 50, "CONTACT_PHONE"), New System.Data.OleDb.OleDbParameter("CURRENT_STATUS", System.Data.OleDb.OleDbType.VarWChar, 20, "CURRENT_STATUS"), New System.Data.OleDb.OleDbParameter("DISPATCH_COMPLETE", System.Data.OleDb.OleDbType.[Boolean], 2, "DISPATCH_COMPLETE"), New System.Data.OleDb.OleDbParameter("DROP_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 50, "DROP_ADDRESS"), New System.Data.OleDb.OleDbParameter("DROP_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "DROP_CITY"), New System.Data.OleDb.OleDbParameter("DROP_DISTANCE", System.Data.OleDb.OleDbType.[Single], 0, "DROP_DISTANCE"), New System.Data.OleDb.OleDbParameter("DROP_LOCATION", System.Data.OleDb.OleDbType.VarWChar, 50, "DROP_LOCATION"), New System.Data.OleDb.OleDbParameter("DROP_RATE", System.Data.OleDb.OleDbType.Currency, 0, "DROP_RATE"), New System.Data.OleDb.OleDbParameter("DROP_STATE", System.Data.OleDb.OleDbType.VarWChar, 2, "DROP_STATE"), New System.Data.OleDb.OleDbParameter("DROP_TIME_ACTUAL", System.Data.OleDb.OleDbType.[DBTimeStamp], 0, "DROP_TIME_ACTUAL"), New System.Data.OleDb.OleDbParameter("DROP_TIME_ESTIMATED", System.Data.OleDb.OleDbType.[DBTimeStamp], 0, "DROP_TIME_ESTIMATED"), New System.Data.OleDb.OleDbParameter("DROP_ZIP", System.Data.OleDb.OleDbType.VarWChar, 10, "DROP_ZIP"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_CODE", System.Data.OleDb.OleDbType.VarWChar, 50, "EMPLOYEE_CODE"), New System.Data.OleDb.OleDbParameter("ESTIMATED_TRANSIT_TIME", System.Data.OleDb.OleDbType.[Single], 0, "ESTIMATED_TRANSIT_TIME"), New System.Data.OleDb.OleDbParameter("EXTRA_MILES", System.Data.OleDb.OleDbType.[Single], 0, "EXTRA_MILES"), New System.Data.OleDb.OleDbParameter("EXTRA_MILES_RATE", System.Data.OleDb.OleDbType.Currency, 0, "EXTRA_MILES_RATE"), New System.Data.OleDb.OleDbParameter("INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "INVOICE_NUMBER"), New System.Data.OleDb.OleDbParameter("PICKUP_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 50, "PICKUP_ADDRESS"), New System.Data.OleDb.OleDbParameter("PICKUP_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "PICKUP_CITY"), New System.Data.OleDb.OleDbParameter("PICKUP_DISTANCE", System.Data.OleDb.OleDbType.[Single], 0, "PICKUP_DISTANCE"), New System.Data.OleDb.OleDbParameter("PICKUP_LOCATION", System.Data.OleDb.OleDbType.VarWChar, 110, "PICKUP_LOCATION"), New System.Data.OleDb.OleDbParameter("PICKUP_RATE", System.Data.OleDb.OleDbType.Currency, 0, "PICKUP_RATE"), New System.Data.OleDb.OleDbParameter("PICKUP_STATE", System.Data.OleDb.OleDbType.VarWChar, 2, "PICKUP_STATE"), New System.Data.OleDb.OleDbParameter("PICKUP_TIME_ACTUAL", System.Data.OleDb.OleDbType.[DBTimeStamp], 0, "PICKUP_TIME_ACTUAL"), New System.Data.OleDb.OleDbParameter("PICKUP_TIME_ESTIMATED", System.Data.OleDb.OleDbType.[DBTimeStamp], 0, "PICKUP_TIME_ESTIMATED"), New System.Data.OleDb.OleDbParameter("PICKUP_TIME_REQUESTED", System.Data.OleDb.OleDbType.[DBTimeStamp], 0, "PICKUP_TIME_REQUESTED"), New System.Data.OleDb.OleDbParameter("PICKUP_ZIP", System.Data.OleDb.OleDbType.VarWChar, 10, "PICKUP_ZIP"), New System.Data.OleDb.OleDbParameter("PO_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "PO_NUMBER"), New System.Data.OleDb.OleDbParameter("QUEUE_ORDER_CURRENT", System.Data.OleDb.OleDbType.[Single], 0, "QUEUE_ORDER_CURRENT"), New System.Data.OleDb.OleDbParameter("QUEUE_ORDER_NEW", System.Data.OleDb.OleDbType.[Single], 0, "QUEUE_ORDER_NEW"), New System.Data.OleDb.OleDbParameter("TAX_RATE", System.Data.OleDb.OleDbType.[Single], 0, "TAX_RATE"), New System.Data.OleDb.OleDbParameter("TEMPLATE_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, "TEMPLATE_NAME"), New System.Data.OleDb.OleDbParameter("TOTAL_DISTANCE", System.Data.OleDb.OleDbType.[Single], 0, "TOTAL_DISTANCE"), New System.Data.OleDb.OleDbParameter("TRUCK_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "TRUCK_NUMBER"), New System.Data.OleDb.OleDbParameter("VEHICLE_BODY", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_BODY"), New System.Data.OleDb.OleDbParameter("VEHICLE_COLOR", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_COLOR"), New System.Data.OleDb.OleDbParameter("VEHICLE_DRIVER_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_DRIVER_NUMBER"), New System.Data.OleDb.OleDbParameter("VEHICLE_DRIVER_STATE", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_DRIVER_STATE"), New System.Data.OleDb.OleDbParameter("VEHICLE_LICENSE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_LICENSE_NUMBER"), New System.Data.OleDb.OleDbParameter("VEHICLE_LICENSE_STATE", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_LICENSE_STATE"), New System.Data.OleDb.OleDbParameter("VEHICLE_LICENSE_TYPE", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_LICENSE_TYPE"), New System.Data.OleDb.OleDbParameter("VEHICLE_LICENSE_YEAR", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_LICENSE_YEAR"), New System.Data.OleDb.OleDbParameter("VEHICLE_MAKE", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_MAKE"), New System.Data.OleDb.OleDbParameter("VEHICLE_MODEL", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_MODEL"), New System.Data.OleDb.OleDbParameter("VEHICLE_VIN", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_VIN"), New System.Data.OleDb.OleDbParameter("VEHICLE_YEAR", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_YEAR"), New System.Data.OleDb.OleDbParameter("ACCT_REFERENCE", System.Data.OleDb.OleDbType.VarWChar, 50, "ACCT_REFERENCE"), New System.Data.OleDb.OleDbParameter("DEPT_RECORD", System.Data.OleDb.OleDbType.VarWChar, 50, "DEPT_RECORD"), New System.Data.OleDb.OleDbParameter("PD_CODE", System.Data.OleDb.OleDbType.VarWChar, 50, "PD_CODE"), New System.Data.OleDb.OleDbParameter("REASON_CODE", System.Data.OleDb.OleDbType.VarWChar, 50, "REASON_CODE"), New System.Data.OleDb.OleDbParameter("ZONE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "ZONE_NUMBER"), New System.Data.OleDb.OleDbParameter("Original_TEMPLATE_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "TEMPLATE_NAME", System.Data.DataRowVersion.Original, Nothing)})
        '
        'DS_tbl_DISPATCH2
        '
        Me.DS_tbl_DISPATCH2.DataSetName = "DS_tbl_DISPATCH"
        Me.DS_tbl_DISPATCH2.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_DISPATCH2.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DA_tbl_DISPATCH_max_CALL_NUMBER
        '
        Me.DA_tbl_DISPATCH_max_CALL_NUMBER.SelectCommand = Me.OleDbSelectCommand3
        Me.DA_tbl_DISPATCH_max_CALL_NUMBER.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_DISPATCH", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("max_CALL_NUMBER", "max_CALL_NUMBER")})})
        '
        'OleDbSelectCommand3
        '
        Me.OleDbSelectCommand3.CommandText = "SELECT MAX(CDBL(CALL_NUMBER)) AS max_CALL_NUMBER FROM tbl_DISPATCH"
        Me.OleDbSelectCommand3.Connection = Me.OleDbConnection1
        '
        'DS_tbl_DISPATCH_max_CALL_NUMBER1
        '
        Me.DS_tbl_DISPATCH_max_CALL_NUMBER1.DataSetName = "DS_tbl_DISPATCH_max_CALL_NUMBER"
        Me.DS_tbl_DISPATCH_max_CALL_NUMBER1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_DISPATCH_max_CALL_NUMBER1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DS_tbl_DISPATCH_max_CALL_NUMBER2
        '
        Me.DS_tbl_DISPATCH_max_CALL_NUMBER2.DataSetName = "DS_tbl_DISPATCH_max_CALL_NUMBER"
        Me.DS_tbl_DISPATCH_max_CALL_NUMBER2.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_DISPATCH_max_CALL_NUMBER2.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DSPNewDispatch1
        '
        Me.AcceptButton = Me.btnAddNew
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(266, 216)
        Me.Controls.Add(Me.btnAddNew)
        Me.Controls.Add(Me.txtCopyInvoice)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.radCopyInvoice)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.radUseTemplate)
        Me.Controls.Add(Me.cboTemplates)
        Me.Controls.Add(Me.chkQuickCreate)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DSPNewDispatch1"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Create New Dispatch Call"
        Me.ControlBox = False
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.DS_tbl_TEMPLATE_DISPATCH1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_DISPATCH1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_DISPATCH2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_DISPATCH_max_CALL_NUMBER1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_DISPATCH_max_CALL_NUMBER2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
